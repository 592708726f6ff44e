' Fills the unit-label lookup tables, lays out the device monitor and diagnostics grids, sets
' graph scale defaults and binds the automatic-setpoint controls, then saves and loads form
' settings as a comma-separated text file. LoadSettings and SaveSettings share one file layout:
' one ID,Use,Name line per device row, then a graph maximum line, a graph minimum line, a
' chart-clear flag line and a font line. The grid rows must exist before LoadSettings runs,
' because it writes cells by row index and ends with ResizeDGVRows, which reads row 0. Closing the
' form stops requests, closes the serial port and saves port, logger and form settings before
' setting mFormClosing. The font, port and log menu handlers apply a dialog's result and save
' straight away.
Option Strict Off
Option Explicit On
Option Infer Off

Imports System.Deployment.Application

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Load・FormClosing "

    '-----------------------------------------------------------------------
    ' □テーブルの初期化
    '-----------------------------------------------------------------------

    Private Sub InitTablePressLabel()

        '**圧力オフセット****************************************************
        mHTLabelPressOfs(0) = "G"
        ' The offset table uses sparse numeric keys rather than a 0-based run, so a lookup only
        ' succeeds for the exact keys set here; the entry for 32768 maps to empty text.
        mHTLabelPressOfs(1) = "A"
        mHTLabelPressOfs(16384) = "D"
        mHTLabelPressOfs(32768) = ""

        '**圧力単位(英語表記)************************************************
        mHTLabelPress(0) = "PSI"
        mHTLabelPress(1) = "PSI"
        mHTLabelPress(2) = "Torr"
        mHTLabelPress(3) = "Bar"
        mHTLabelPress(4) = "mbar"
        mHTLabelPress(5) = "Pa"
        mHTLabelPress(6) = "kPa"
        mHTLabelPress(7) = "MPa"
        mHTLabelPress(8) = "inHg@0Cﾟ"
        mHTLabelPress(9) = "mmHg@0Cﾟ"
        mHTLabelPress(10) = "inH20@4Cﾟ"
        mHTLabelPress(11) = "PSID"
        mHTLabelPress(12) = "mTorr"
        mHTLabelPress(13) = "cmH2O@4ﾟC"
        mHTLabelPress(14) = "kg/cm"
        mHTLabelPress(15) = "mmH2O@4ﾟC"

        '**選択された圧力単位に対応した表記**********************************
        mHTUnitsPress(0) = mHTLabelPress(0)
        ' Entry 0 above copies mHTLabelPress(0), so it reads "PSI", and entry 255 at the end
        ' copies entry 0 again; both rely on the label table having been filled earlier in this
        ' same method.
        mHTUnitsPress(1) = ""
        mHTUnitsPress(2) = "Pa"
        mHTUnitsPress(3) = "hPa"
        mHTUnitsPress(4) = "kPa"
        mHTUnitsPress(5) = "MPa"
        mHTUnitsPress(6) = "mbar"
        mHTUnitsPress(7) = "bar"
        mHTUnitsPress(8) = "g/cm2"
        mHTUnitsPress(9) = "kg/cm"
        mHTUnitsPress(10) = "PSI"
        mHTUnitsPress(11) = "PSF"
        mHTUnitsPress(12) = "mTorr"
        mHTUnitsPress(13) = "torr"
        mHTUnitsPress(14) = "mmHg"
        mHTUnitsPress(15) = "inHg"
        mHTUnitsPress(16) = "mmH2O"
        mHTUnitsPress(17) = "mmH2O"
        mHTUnitsPress(18) = "cmH2O"
        mHTUnitsPress(19) = "cmH2O"
        mHTUnitsPress(20) = "inH2O"
        mHTUnitsPress(21) = "inH2O"
        mHTUnitsPress(22) = "atm"
        mHTUnitsPress(23) = "m asl"
        mHTUnitsPress(24) = "ft asl"
        mHTUnitsPress(61) = "V"
        mHTUnitsPress(62) = "count"
        mHTUnitsPress(63) = "%"
        ' Key 255 is an alias of key 0, so both keys give the same text; keys 25 to 60 are never
        ' set.
        mHTUnitsPress(255) = mHTUnitsPress(0)

    End Sub

    ''' <summary>
    ''' Fills the temperature label and display-unit tables; as with pressure, entry 0 of the units
    ''' table is copied from the label table, so the label entries must be written first.
    ''' </summary>
    Private Sub InitTableTempLabel()

        '**温度単位(英語表記)************************************************
        mHTLabelTemp(0) = "ﾟC"
        ' Label keys step by 16 (0, 16, 32, 48), so only these four keys resolve.
        mHTLabelTemp(16) = "K"
        mHTLabelTemp(32) = "ﾟF"
        mHTLabelTemp(48) = "ﾟR"

        '**選択された温度単位に対応した表記**********************************
        mHTUnitsTemp(0) = mHTLabelTemp(0)
        ' Key 1 maps to empty text here and in every other units table, so a lookup on key 1 shows
        ' no unit.
        mHTUnitsTemp(1) = ""
        mHTUnitsTemp(2) = "ﾟC"
        mHTUnitsTemp(3) = "ﾟF"
        mHTUnitsTemp(4) = "K"
        mHTUnitsTemp(5) = "ﾟRa"
        mHTUnitsTemp(255) = mHTUnitsTemp(0)

    End Sub

    ''' <summary>
    ''' Fills the volume-flow label and display-unit tables; units entry 0 takes mHTLabelVolume(0),
    ''' "CCM", and entry 255 repeats that value.
    ''' </summary>
    Private Sub InitTableVolumeLabel()

        '**体積(英語表記)***************************************************
        mHTLabelVolume(0) = "CCM"
        ' Label keys are sparse, in pairs 64 apart (0 and 64, 256 and 320, and so on); several of
        ' the upper keys map to empty text.
        mHTLabelVolume(64) = "CCH"
        mHTLabelVolume(256) = "uL/m"
        mHTLabelVolume(320) = "L/s"
        mHTLabelVolume(512) = "LPM"
        mHTLabelVolume(576) = "m3/d"
        mHTLabelVolume(768) = "in3/m"
        mHTLabelVolume(832) = "%"
        mHTLabelVolume(1024) = "CFH"
        mHTLabelVolume(1088) = "kg/m"
        mHTLabelVolume(1280) = "m3/h"
        mHTLabelVolume(1344) = "kg/h"
        mHTLabelVolume(1536) = "CFM"
        mHTLabelVolume(1600) = "mL/s"
        mHTLabelVolume(1792) = "US GPM"
        mHTLabelVolume(1856) = "CCS"
        mHTLabelVolume(2048) = "US GPH"
        mHTLabelVolume(2112) = "mL/h"
        mHTLabelVolume(2304) = "g/s"
        mHTLabelVolume(2368) = "lb/h"
        mHTLabelVolume(2560) = "g/m"
        mHTLabelVolume(2624) = ""
        mHTLabelVolume(2816) = "g/h"
        mHTLabelVolume(2880) = ""
        mHTLabelVolume(3072) = "mg/m"
        mHTLabelVolume(3136) = ""
        mHTLabelVolume(3328) = "L/h"
        mHTLabelVolume(3392) = ""
        mHTLabelVolume(3584) = "oz/s"
        mHTLabelVolume(3648) = ""
        mHTLabelVolume(3840) = "mL/m"
        mHTLabelVolume(3904) = ""

        '**選択された体積単位に対応した表記**********************************
        mHTUnitsVolume(0) = mHTLabelVolume(0)
        ' Display-unit keys run 0 to 19, with 62, 63 and 255 as extra keys; keys 20 to 61 are
        ' never set.
        mHTUnitsVolume(1) = ""
        mHTUnitsVolume(2) = "uL/m"
        mHTUnitsVolume(3) = "mL/s"
        mHTUnitsVolume(4) = "mL/m"
        mHTUnitsVolume(5) = "mL/h"
        mHTUnitsVolume(6) = "L/s"
        mHTUnitsVolume(7) = "LPM"
        mHTUnitsVolume(8) = "L/h"
        mHTUnitsVolume(9) = "US GPM"
        mHTUnitsVolume(10) = "US GPH"
        mHTUnitsVolume(11) = "CCS"
        mHTUnitsVolume(12) = "CCM"
        mHTUnitsVolume(13) = "cm3/h"
        mHTUnitsVolume(14) = "m3/m"
        mHTUnitsVolume(15) = "m3/h"
        mHTUnitsVolume(16) = "m3/d"
        mHTUnitsVolume(17) = "in3/m"
        mHTUnitsVolume(18) = "CFM"
        mHTUnitsVolume(19) = "CFH"
        mHTUnitsVolume(62) = "count"
        mHTUnitsVolume(63) = "%"
        mHTUnitsVolume(255) = mHTUnitsVolume(0)

    End Sub

    ''' <summary>
    ''' Fills the mass-flow label and display-unit tables; units entry 0 and entry 255 both end up
    ''' as "SCCM", copied from mHTLabelMass(0).
    ''' </summary>
    Private Sub InitTableMassLabel()

        '**質量(英語表記)***************************************************
        mHTLabelMass(0) = "SCCM"
        ' Label keys come in pairs 128 apart (0 and 128, 4096 and 4224, and so on); keys 57472 and
        ' 61568 map to empty text.
        mHTLabelMass(128) = "SL/h"
        mHTLabelMass(4096) = "SuL/m"
        mHTLabelMass(4224) = "SmL/m"
        mHTLabelMass(8192) = "SLPM"
        mHTLabelMass(8320) = "g/s"
        mHTLabelMass(12288) = "Sin3/m"
        mHTLabelMass(12416) = "Sm3/h"
        mHTLabelMass(16384) = "SCFH"
        mHTLabelMass(16512) = "SCCH"
        mHTLabelMass(20480) = "Nm3/h"
        mHTLabelMass(20608) = "NL/h"
        mHTLabelMass(24576) = "SCFM"
        mHTLabelMass(24704) = "NL/s"
        mHTLabelMass(28672) = "g/m"
        mHTLabelMass(28800) = "Sm3/d"
        mHTLabelMass(32768) = "g/h"
        mHTLabelMass(32896) = "NmL/m"
        mHTLabelMass(36864) = "kg/m"
        mHTLabelMass(36992) = "SCCS"
        mHTLabelMass(40960) = "kg/h"
        mHTLabelMass(41088) = "NmL/h"
        mHTLabelMass(45056) = "lb/m"
        mHTLabelMass(45184) = "SL/s"
        mHTLabelMass(49152) = "lb/h"
        mHTLabelMass(49280) = "SmL/s"
        mHTLabelMass(53248) = "mg/m"
        mHTLabelMass(53376) = "mg/s"
        mHTLabelMass(57344) = "NLPM"
        mHTLabelMass(57472) = ""
        mHTLabelMass(61440) = "NCCM"
        mHTLabelMass(61568) = ""

        '**選択された質量単位に対応した表記**********************************
        mHTUnitsMass(0) = mHTLabelMass(0)
        ' The units keys have gaps: 9, 10, 21 to 31, 39, 40 and 47 to 61 are never set, so looking
        ' them up finds nothing.
        mHTUnitsMass(1) = ""
        mHTUnitsMass(2) = "SuL/m"
        mHTUnitsMass(3) = "SmL/s"
        mHTUnitsMass(4) = "SmL/m"
        mHTUnitsMass(5) = "SmL/h"
        mHTUnitsMass(6) = "SL/s"
        mHTUnitsMass(7) = "SLPM"
        mHTUnitsMass(8) = "SL/h"
        mHTUnitsMass(11) = "SCCS"
        mHTUnitsMass(12) = "SCCM"
        mHTUnitsMass(13) = "Scm3/h"
        mHTUnitsMass(14) = "Sm3/m"
        mHTUnitsMass(15) = "Sm3/h"
        mHTUnitsMass(16) = "Sm3/d"
        mHTUnitsMass(17) = "Sin3/m"
        mHTUnitsMass(18) = "SCFM"
        mHTUnitsMass(19) = "SCFH"
        mHTUnitsMass(20) = "kSCFM"
        mHTUnitsMass(32) = "NuL/m"
        mHTUnitsMass(33) = "NmL/s"
        mHTUnitsMass(34) = "NmL/m"
        mHTUnitsMass(35) = "NmL/h"
        mHTUnitsMass(36) = "NL/s"
        mHTUnitsMass(37) = "NLPM"
        mHTUnitsMass(38) = "NL/h"
        mHTUnitsMass(41) = "NCCS"
        mHTUnitsMass(42) = "NCCM"
        mHTUnitsMass(43) = "Ncm3/h"
        mHTUnitsMass(44) = "Nm3/m"
        mHTUnitsMass(45) = "Nm3/h"
        mHTUnitsMass(46) = "Nm3/d"
        mHTUnitsMass(62) = "count"
        mHTUnitsMass(63) = "%"
        mHTUnitsMass(64) = "mg/s"
        mHTUnitsMass(65) = "mg/m"
        mHTUnitsMass(66) = "g/s"
        mHTUnitsMass(67) = "g/m"
        mHTUnitsMass(68) = "g/h"
        mHTUnitsMass(69) = "kg/m"
        mHTUnitsMass(70) = "kg/h"
        mHTUnitsMass(71) = "oz/s"
        mHTUnitsMass(72) = "oz/m"
        mHTUnitsMass(73) = "lb/m"
        mHTUnitsMass(74) = "lb/h"
        mHTUnitsMass(255) = mHTUnitsMass(0)

    End Sub

#End Region

#Region " 関数 "

#Region " ■ DataGridView 関連 "

    '-----------------------------------------------------------------------
    ' □DataGridView初期化・リセット
    '-----------------------------------------------------------------------
    Private Sub InitDataGridView()

        ' Rows are sized and filled here before any other method in this file touches dgvMonitor1
        ' by row index.
        With dgvMonitor1
            .RowTemplate.Height = HEIGHT_DGV_MONI
            CType(.Columns("ColumnUse"), DataGridViewCheckBoxColumn).ThreeState = False
            ' Adds MAX_DEVICE rows in one call; the loop below and LoadSettings, SaveSettings and
            ' ResetMonitor all index these rows from 0 to MAX_DEVICE_INDEX.
            .Rows.Add(MAX_DEVICE)
        End With

        '-------------------------------------------------------------------
        ' 行の背景色・ID・名称の設定
        '-------------------------------------------------------------------
        Dim intIndex As Integer
        For intIndex = 0 To MAX_DEVICE_INDEX

            '交互に色を変更
            If intIndex Mod 2 <> 0 Then
                ' Only odd rows get the light grey; even rows keep the grid's default background,
                ' which gives alternating stripes (row 0 default, row 1 grey, row 2 default, and
                ' so on).
                dgvMonitor1.Rows(intIndex).DefaultCellStyle.BackColor = Color.FromArgb(244, 244, 244)
            End If

            '各デバイスのIDと名称設定
            ' ※ID,名称共にIndex順に定義
            dgvMonitor1("ColumnID", intIndex).Value = mNameID(intIndex)
            ' Name starts out equal to the ID, and LoadSettings later replaces it only when the
            ' saved name field is not empty.
            dgvMonitor1("ColumnName", intIndex).Value = mNameID(intIndex)

            ' Each device starts in the COMSTAT_STOP state before any communication begins.
            SetLogStatus(intIndex, COMSTAT_STOP)

            'データ初期化
            ResetData(intIndex)

            'ID-Index 設定
            mHTIndexID(mNameID(intIndex)) = intIndex

        Next

        '-------------------------------------------------------------------
        ' 測定項目1～4をCheckBoxに表示されるように設定
        '-------------------------------------------------------------------
        chkDisp1.Text = dgvMonitor1.Columns("ColumnDisp1").HeaderText
        ' The checkbox captions are copied from the column headers, so renaming a header in the
        ' designer also renames its checkbox.
        chkDisp2.Text = dgvMonitor1.Columns("ColumnDisp2").HeaderText
        chkDisp3.Text = dgvMonitor1.Columns("ColumnDisp3").HeaderText
        chkDisp4.Text = dgvMonitor1.Columns("ColumnDisp4").HeaderText

        '選択解除
        dgvMonitor1.CurrentCell = Nothing

        '-------------------------------------------------------------------
        ' DGV - 診断情報
        '-------------------------------------------------------------------
        With dgvDiag
            .RowTemplate.Height = HEIGHT_DGV_DIAG
            .Rows.Add(MAXROW_DGV_DIAG)
        End With
        ' Clearing CurrentCell removes the default selection highlight that appears once rows are
        ' added.
        dgvDiag.CurrentCell = Nothing

    End Sub

    ''' <summary>
    ''' Clears the shown values on every row and then lowers mBlnResetMonitor, so a caller that sets
    ''' the flag gets exactly one reset.
    ''' </summary>
    Private Sub ResetMonitor()

        '一覧上の現在値表示Reset
        Dim intIndex As Integer
        For intIndex = 0 To MAX_DEVICE_INDEX
            ResetData(intIndex)
        Next

        ' The flag is cleared only after all rows are reset.
        mBlnResetMonitor = False

    End Sub

    ''' <summary>
    ''' Puts placeholder text in one row: "0.00" in the four measurement columns and "---" in
    ''' setpoint and gas; the values are strings, not numbers.
    ''' </summary>
    Private Sub ResetData(ByVal _index As Integer)

        dgvMonitor1("ColumnDisp1", _index).Value = "0.00"
        dgvMonitor1("ColumnDisp2", _index).Value = "0.00"
        dgvMonitor1("ColumnDisp3", _index).Value = "0.00"
        dgvMonitor1("ColumnDisp4", _index).Value = "0.00"
        dgvMonitor1("ColumnSetpt", _index).Value = "---"
        dgvMonitor1("ColumnGas", _index).Value = "---"

    End Sub

    '-----------------------------------------------------------------------
    ' □グラフ設定
    '-----------------------------------------------------------------------
    Private Sub InitGraphRange()

        ' The display range entries scale by powers of ten: entry n has a bound of 10^(6-n) times
        ' 1.3 and a step of 10^-n. For example, entry 2 gets max 13000, min -13000 and step 0.01.
        With Me

            '***目盛設定***************************************************
            Dim sngDispFix As Single = 1.3F
            '最大流量
            nudFlowMH.Value = 120
            '最小流量
            nudFlowML.Value = -5
            '印字有効桁数
            nudAxisFlow.Value = 3
            '印字周期
            nudAxisTime.Value = 100

            '***表示範囲***************************************************
            mDispRange(0).DispMax = 1000000.0F * sngDispFix
            ' Each bound is multiplied by sngDispFix (1.3) to leave 30 percent headroom, so entry
            ' 0 spans -1,300,000 to 1,300,000 rather than plus or minus 1,000,000.
            mDispRange(0).DispMin = -1000000.0F * sngDispFix
            mDispRange(0).DispStep = 1
            mDispRange(1).DispMax = 100000.0F * sngDispFix
            mDispRange(1).DispMin = -100000.0F * sngDispFix
            mDispRange(1).DispStep = 0.1
            mDispRange(2).DispMax = 10000.0F * sngDispFix
            mDispRange(2).DispMin = -10000.0F * sngDispFix
            mDispRange(2).DispStep = 0.01
            mDispRange(3).DispMax = 1000.0F * sngDispFix
            mDispRange(3).DispMin = -1000.0F * sngDispFix
            mDispRange(3).DispStep = 0.001
            mDispRange(4).DispMax = 100.0F * sngDispFix
            mDispRange(4).DispMin = -100.0F * sngDispFix
            mDispRange(4).DispStep = 0.0001
            mDispRange(5).DispMax = 10.0F * sngDispFix
            mDispRange(5).DispMin = -10.0F * sngDispFix
            mDispRange(5).DispStep = 0.00001

        End With

    End Sub

#End Region

#Region " ■ Timer 関連 "

    '-----------------------------------------------------------------------
    ' □Timerインスタンスの設定
    '-----------------------------------------------------------------------
    Private Sub InitAutoSetpt()

        'Timer1
        mAutoSetpt(0).SetPoint = txtUserSetptAuto11
        ' Each of the six mAutoSetpt entries is bound to its own text box (setpoint), numeric box
        ' (control time) and label (setpoint number). The entry index is zero-based while the
        ' control suffix runs 11 to 16.
        mAutoSetpt(0).ControlTime = nudUserSetptAuto11
        mAutoSetpt(0).SetPtNumber = lblUserSetptAuto11

        'Timer2
        mAutoSetpt(1).SetPoint = txtUserSetptAuto12
        mAutoSetpt(1).ControlTime = nudUserSetptAuto12
        mAutoSetpt(1).SetPtNumber = lblUserSetptAuto12

        'Timer3
        mAutoSetpt(2).SetPoint = txtUserSetptAuto13
        mAutoSetpt(2).ControlTime = nudUserSetptAuto13
        mAutoSetpt(2).SetPtNumber = lblUserSetptAuto13

        'Timer4
        mAutoSetpt(3).SetPoint = txtUserSetptAuto14
        mAutoSetpt(3).ControlTime = nudUserSetptAuto14
        mAutoSetpt(3).SetPtNumber = lblUserSetptAuto14

        'Timer5
        mAutoSetpt(4).SetPoint = txtUserSetptAuto15
        mAutoSetpt(4).ControlTime = nudUserSetptAuto15
        mAutoSetpt(4).SetPtNumber = lblUserSetptAuto15

        'Timer6
        mAutoSetpt(5).SetPoint = txtUserSetptAuto16
        mAutoSetpt(5).ControlTime = nudUserSetptAuto16
        mAutoSetpt(5).SetPtNumber = lblUserSetptAuto16

    End Sub

#End Region

#End Region

#Region " イベントプロシージャ "

    '-----------------------------------------------------------------------
    ' □フォーム閉じる
    '-----------------------------------------------------------------------
    Private Sub frmMain_FormClosing(ByVal sender As Object, _
                                    ByVal e As FormClosingEventArgs) Handles Me.FormClosing

        'データ要求先に停止命令
        RequestStop()

        '動作中であればポートを閉じる
        If mSerialPort.IsOpen Then
            ' The port is closed only when it is open; PortClosed follows so the form can update
            ' its state after the close.
            mSerialPort.PortClose()
            PortClosed()
        End If

        '設定を保存
        mSerialPort.SaveSettings()
        ' Only logger 0 saves its settings; the other loggers copy folder, method and timestamp
        ' from it in mnuLogSettingsN_Click.
        mDataLog(0).SaveSettings()

        '画面関連設定保存
        SaveSettings()

        'PG終了済み設定
        mFormClosing = True

    End Sub

    ''' <summary>
    ''' Returns True only when the settings file existed and was read. When the file is missing, row
    ''' 0's Use box is checked instead. Either way, row heights are recalculated at the end.
    ''' </summary>
    Private Function LoadSettings() As Boolean

        Dim blnResult As Boolean = False
        ' The path is built as mSettingFolder, a backslash when the folder lacks one, then
        ' SystemPath and the file name; SaveSettings builds the same path.
        Dim strFileName As String = FILETITLE_FORM & FILEEXT_FORM
        Dim strPath As String = ""
        Dim fnt As Font = Nothing

        'ファイルパス組立
        strPath = mSettingFolder

        If Microsoft.VisualBasic.Right(strPath, 1) <> "\" Then
            strPath &= "\"
        End If
        strPath &= SystemPath & strFileName

        If System.IO.File.Exists(strPath) Then

            Dim strBuf As String = ""

            'ファイル読込
            Using reader As New System.IO.StreamReader(strPath, mEncoding)
                ' Reads the whole file in one pass using mEncoding, which is also the encoding
                ' SaveSettings writes with.
                strBuf = reader.ReadToEnd()
            End Using

            'データ分割
            strBuf = strBuf.Replace(vbCrLf, vbCr).Replace(vbLf, vbCr)
            ' CRLF and bare LF are both turned into CR before splitting, so any line-ending style
            ' gives one element per line. Because SaveSettings ends with a line break, the array
            ' also holds an empty last element.
            Dim strBufArray() As String = strBuf.Split(CChar(vbCr))

            'ID順データ設定
            Dim strLineArry() As String
            Dim intIndex As Integer
            ' With a short file, only as many rows are set as there are lines, including the
            ' trailing empty one, which splits to a single field and so changes nothing.
            Dim intRowMAX As Integer = strBufArray.Length - 1
            ' When the file holds at least MAX_DEVICE lines, the loop stops at MAX_DEVICE_INDEX,
            ' giving one pass per grid row; a shorter file sets only the rows it holds.
            If MAX_DEVICE <= strBufArray.Length Then
                intRowMAX = MAX_DEVICE_INDEX
            End If
            For intIndex = 0 To intRowMAX
                ' Fields follow the ID,Use,Name order that SaveSettings writes. Field 0, the ID,
                ' is not used: lines are matched to rows by position, not by ID.
                strLineArry = strBufArray(intIndex).Split(CChar(","))

                '有効/無効の設定
                If 1 < strLineArry.Length Then
                    ' Only the exact text "True" checks the box; "False", "true" or any other
                    ' value unchecks it.
                    If strLineArry(1).ToString = "True" Then
                        dgvMonitor1("ColumnUse", intIndex).Value = True
                    Else
                        dgvMonitor1("ColumnUse", intIndex).Value = False
                    End If
                End If

                '名称設定
                If 2 < strLineArry.Length Then
                    ' An empty saved name keeps the row's current name, which InitDataGridView set
                    ' to the ID.
                    If strLineArry(2).ToString <> "" Then
                        dgvMonitor1("ColumnName", intIndex).Value = strLineArry(2).ToString
                    End If
                End If

            Next
            ' Success is reported once the device lines are read, whether or not the graph lines
            ' below are present.
            blnResult = True

            'グラフ用の設定読込
            If 28 < strBufArray.Length Then

                ' 最大値設定
                strLineArry = strBufArray(26).Split(CChar(","))
                ' The graph lines are read from the fixed positions 26, 27 and 28. These match the
                ' layout SaveSettings writes only when MAX_DEVICE is 26, because the graph lines
                ' follow the device lines directly.
                With nudFlowMH
                    ' Maximum and Minimum are set before Value so that the saved value lands
                    ' inside the restored range; NumericUpDown rejects a Value outside its bounds.
                    If IsNumeric(strLineArry(1)) Then .Maximum = CInt(strLineArry(1))
                    If IsNumeric(strLineArry(2)) Then .Minimum = CInt(strLineArry(2))
                    If IsNumeric(strLineArry(3)) Then .DecimalPlaces = CInt(strLineArry(3))
                    ' CInt rounds, so a fractional saved value becomes a whole number here;
                    ' non-numeric fields leave that property unchanged.
                    If IsNumeric(strLineArry(0)) Then .Value = CInt(strLineArry(0))
                End With

                ' 最小値設定
                strLineArry = strBufArray(27).Split(CChar(","))
                With nudFlowML
                    If IsNumeric(strLineArry(1)) Then .Maximum = CInt(strLineArry(1))
                    If IsNumeric(strLineArry(2)) Then .Minimum = CInt(strLineArry(2))
                    If IsNumeric(strLineArry(3)) Then .DecimalPlaces = CInt(strLineArry(3))
                    If IsNumeric(strLineArry(0)) Then .Value = CInt(strLineArry(0))
                End With

                ' 表示クリア
                If strBufArray(28) = "True" Then
                    ' As with the Use flag, only the exact text "True" checks the clear-chart box.
                    chkGraphClear.Checked = True
                Else
                    chkGraphClear.Checked = False
                End If

            End If

        Else

            '***Default表示**********************************************
            'Index(0)のチェックボックスを有効にし、表示されるように変更
            dgvMonitor1("ColumnUse", 0).Value = True

        End If

        'DataGridView-表示行高さ計算
        ResizeDGVRows()

        ' False means defaults were used because no settings file was found.
        Return blnResult

    End Function

    ''' <summary>
    ''' Writes the whole settings file over any old one. When the file is missing it is created
    ''' first through CreateFile; if creation fails, nothing is written.
    ''' </summary>
    Public Sub SaveSettings()

        Dim blnResult As Boolean = False
        Dim strPath As String = ""
        Dim strFileName As String = FILETITLE_FORM & FILEEXT_FORM

        strPath = mSettingFolder

        ' The path rules match LoadSettings, so both methods read and write the same file.
        If Microsoft.VisualBasic.Right(strPath, 1) <> "\" Then
            strPath &= "\"
        End If
        strPath &= SystemPath

        'ファイルの存在確認

        blnResult = System.IO.File.Exists(strPath & strFileName)

        If blnResult = False Then
            blnResult = CreateFile(strPath, strFileName)
        End If

        If blnResult Then
            ' Append is False, so each save replaces the previous contents in full.
            Using writer As New System.IO.StreamWriter(strPath & strFileName, False, mEncoding)

                'デバイス毎データ保存
                Dim intIndex As Integer
                For intIndex = 0 To MAX_DEVICE_INDEX
                    ' Concatenating the Boolean Use value gives "True" or "False", which is the
                    ' text LoadSettings checks for. A cell with no value gives an empty field,
                    ' which loads back as unchecked.
                    writer.WriteLine(dgvMonitor1("ColumnID", intIndex).Value & "," & _
                                     dgvMonitor1("ColumnUse", intIndex).Value & "," & _
                                     dgvMonitor1("ColumnName", intIndex).Value)

                Next

                'グラフ用設定
                ' 最大値
                writer.WriteLine(CStr(nudFlowMH.Value) & "," & CStr(nudFlowMH.Maximum) & "," & _
                                 CStr(nudFlowMH.Minimum) & "," & CStr(nudFlowMH.DecimalPlaces))
                ' 最小値
                writer.WriteLine(CStr(nudFlowML.Value) & "," & CStr(nudFlowML.Maximum) & "," & _
                                 CStr(nudFlowML.Minimum) & "," & CStr(nudFlowML.DecimalPlaces))
                ' チャートのクリア
                writer.WriteLine(chkGraphClear.Checked)


                'フォント保存
                With dgvMonitor1.Columns("ColumnDisp1").DefaultCellStyle
                    ' Only ColumnDisp1's font is saved, because InitCellStyleDisp gives the same
                    ' font to all of the display columns. The style and unit enums are written
                    ' through CStr.
                    writer.WriteLine(.Font.Name & "," & CStr(.Font.Size) & "," & _
                                     CStr(.Font.Style) & "," & CStr(.Font.Unit))
                End With

            End Using
        End If

    End Sub

    ''' <summary>
    ''' Returns whether the file exists after the attempt. Any exception while creating the folder
    ''' or file is shown as a warning and not rethrown, so callers see only False.
    ''' </summary>
    Private Function CreateFile(ByVal _filePath As String, _
                                ByVal _fileTitle As String) As Boolean

        Dim stmData As System.IO.FileStream = Nothing

        Try
            If System.IO.File.Exists(_filePath & _fileTitle) = False Then
                '共通フォルダ作成
                Try
                    ' CreateDirectory does nothing when the folder already exists, so this also
                    ' works on an existing folder. File.Create leaves an empty file that
                    ' SaveSettings then overwrites.
                    System.IO.Directory.CreateDirectory(_filePath)
                    stmData = System.IO.File.Create(_filePath & _fileTitle)
                Finally
                    If Not (stmData Is Nothing) Then
                        stmData.Close()
                    End If
                End Try
            End If
        Catch ex As Exception
            ' Failures are reported to the user and then swallowed; the final File.Exists check
            ' decides the result.
            ShowWarningMessage(ex, Me.Name, "CreateFile - " & _fileTitle)
        Finally
            If Not (stmData Is Nothing) Then
                stmData.Dispose()
            End If
        End Try

        Return System.IO.File.Exists(_filePath & _fileTitle)

    End Function

    ''' <summary>
    ''' Application.Exit raises FormClosing, so the stop request, port close and settings save in
    ''' frmMain_FormClosing still run.
    ''' </summary>
    Private Sub mnuFileExit_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles mnuFileExit.Click

        'Exit Flowviewer
        Application.Exit()

    End Sub

    '*******************************************************************************
    ' Procedure Name: Change Display Measurement Font
    ' Arguments     : Object Sender, EventArgs Events
    ' Returns       : None
    ' Description   : Enables User to Change Font of Measurement on Display
    '*******************************************************************************
    Private Sub mnuDispSettingsDisp1_Click(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs)

        'ダイアログオープン
        Using font_dialog As New FontDialog

            '値設定
            InitFontDialog(font_dialog, dgvMonitor1.Columns("ColumnDisp1").DefaultCellStyle)
            ' Cancel leaves before any font change or save; the Using block still disposes the
            ' dialog.
            If font_dialog.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            'CellStyle設定
            Dim font As New Font(font_dialog.Font.Name, _
                                 font_dialog.Font.Size, _
                                 font_dialog.Font.Style, _
                                 font_dialog.Font.Unit)

            ' A new Font is built from the dialog's name, size, style and unit, and then given to
            ' all eight listed columns.
            InitCellStyleDisp(font)  '<-- ここでFontを変更

            ' Saving straight after the change keeps the file's font line in step with the grid;
            ' the rows are then resized to fit the new font.
            SaveSettings()

            'DataGridView-表示行高さ計算
            ResizeDGVRows()

        End Using

    End Sub

    ''' <summary>
    ''' Presets the dialog from the given cell style's font and colour. MaxSize is limited to
    ''' HEIGHT_DGV_MONI, the row height the monitor grid starts with.
    ''' </summary>
    Private Sub InitFontDialog(ByRef _frm As FontDialog, _
                               ByVal _cell As DataGridViewCellStyle)

        'テキストボックスのフォントとカラーでFontDialogを初期化する
        With _frm
            .AllowVerticalFonts = False
            .FontMustExist = True
            .MaxSize = HEIGHT_DGV_MONI
            .MinSize = 10
            .Font = _cell.Font
            .ShowColor = True
            .Color = _cell.ForeColor
        End With
    End Sub

    ''' <summary>
    ''' The same Font instance is shared by the four measurement columns and the setpoint, name, ID
    ''' and state columns.
    ''' </summary>
    Private Sub InitCellStyleDisp(ByVal _style As Font)

        'ColumnThis.DefaultCellStyleを変更
        dgvMonitor1.Columns("ColumnDisp1").DefaultCellStyle.Font = _style
        dgvMonitor1.Columns("ColumnDisp2").DefaultCellStyle.Font = _style
        dgvMonitor1.Columns("ColumnDisp3").DefaultCellStyle.Font = _style
        dgvMonitor1.Columns("ColumnDisp4").DefaultCellStyle.Font = _style

        'ColumnSetpt, ColumnName, ColumnID, ColumnState
        dgvMonitor1.Columns("ColumnSetpt").DefaultCellStyle.Font = _style
        dgvMonitor1.Columns("ColumnName").DefaultCellStyle.Font = _style
        dgvMonitor1.Columns("ColumnID").DefaultCellStyle.Font = _style
        dgvMonitor1.Columns("ColumnState").DefaultCellStyle.Font = _style

    End Sub

    ''' <summary>
    ''' Sets every row to the largest whole font size among columns 2 onward, plus a fixed 16-unit
    ''' margin.
    ''' </summary>
    Private Sub ResizeDGVRows()

        Const cIntMarginHeight As Integer = 16  'GridViewMonitor1の各行高さからフォント高さをマイナスした値
        Dim intBaseRowHeight As Integer = 0

        '各行の表示行高さを決定
        '3列目以降のフォントの最大サイズを基準とする
        Dim intColumn As Integer
        ' Columns 0 and 1 are skipped; the largest size is taken from column 2 onward. CInt
        ' rounds, so sizes 9, 12 and 14.25 give a base of 14 and a row height of 30.
        For intColumn = 2 To dgvMonitor1.ColumnCount - 1
            If intBaseRowHeight < dgvMonitor1.Columns(intColumn).DefaultCellStyle.Font.Size Then
                intBaseRowHeight = CInt(dgvMonitor1.Columns(intColumn).DefaultCellStyle.Font.Size)
            End If
        Next

        ' Row 0 serves as the sample: when its height already matches, no row is changed. This
        ' needs at least one row, which InitDataGridView provides.
        If dgvMonitor1.Rows(0).Height <> intBaseRowHeight + cIntMarginHeight Then
            Dim intIndex As Integer

            For intIndex = 0 To dgvMonitor1.Rows.Count - 1
                dgvMonitor1.Rows(intIndex).Height = intBaseRowHeight + cIntMarginHeight
            Next
        End If

    End Sub

    ''' <summary>
    ''' The dialog gets the shared mSerialPort object to edit. Settings are saved and the status bar
    ''' refreshed whether the dialog was accepted or cancelled.
    ''' </summary>
    Private Sub mnuPortSettingsDeviceN_Click(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) Handles mnuPortSettings.Click

        '通信設定ダイアログ表示
        '登録初期値をParamterとしてDialogに設定
        Using dialog_com_set As New frmPortSettings(mSerialPort)
            dialog_com_set.ShowDialog()
        End Using

        'Portは常に一つ
        mSerialPort.SaveSettings()

        'ステータスバー更新
        SetCommPortName(mSerialPort.PortName)
        ' The request cycle is shown with an "ms" suffix, for example 500 shows as "500ms".
        SetCommRequestCycle(CStr(mSerialPort.RequestCycle) & "ms")

    End Sub

    ''' <summary>
    ''' Edits logger 0 through its dialog, saves it, and then copies its save folder, save method
    ''' and timestamp setting to every other logger.
    ''' </summary>
    Private Sub mnuLogSettingsN_Click(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) Handles mnuLogSettings.Click

        ' データログ設定画面
        '登録初期値をParamterとしてDialogに設定
        Using dialog_log_set As New frmLogSettings(mDataLog(0))
            dialog_log_set.ShowDialog()
        End Using

        mDataLog(0).SaveSettings()

        'Dataロガーの設定反映
        Dim intIndex As Integer
        ' The loop starts at 1 because logger 0 is the source; with a single logger it does not
        ' run.
        For intIndex = 1 To mDataLog.Length - 1
            mDataLog(intIndex).SaveFolder = mDataLog(0).SaveFolder
            mDataLog(intIndex).SaveMethod = mDataLog(0).SaveMethod
            mDataLog(intIndex).TimeStamp = mDataLog(0).TimeStamp
        Next

        'ステータスバー更新
        SetLogTerm(0)

    End Sub

#End Region

End Class

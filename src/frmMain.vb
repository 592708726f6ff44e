' Declares the main form's shared constants, its field storage and the designer-managed controls,
' with no executable logic of its own. The constants come in groups: form and status-strip
' dimensions, file naming parts, tab page positions, status captions, row numbers into the request
' start/stop flag array, grid column positions and register masks. The fields hold the serial-port
' and timer objects, the gas table and request array, logging periods, and a recorded size or
' position for many controls. The closing block of Friend WithEvents fields gives the event-wired
' labels, buttons, combo boxes, numeric inputs and graph controls that the other parts of this
' partial class use.
Imports System
Imports System.IO.Directory
Imports System.IO.File
Imports System.IO.Path
Imports System.IO.SearchOption
Imports FlowViewer.clsCnv

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The width and height constants are Public, so other classes can size against the same
    ''' numbers. STATUS_STRIP_WIDTH is 16 less than MAIN_FORM_WIDTH (1008 against 1024).
    ''' </summary>
    Public Const MY_SHORT_NAME As String = "FV2"                            'PG識別名
    Public Const MAIN_FORM_WIDTH As Integer = 1024
    Public Const MAIN_FORM_HEIGHT As Integer = 736
    Public Const STATUS_STRIP_WIDTH As Integer = 1008
    Public Const STATUS_STRIP_HEIGHT As Integer = 27
    ''' <summary>
    ''' These are compile-time switches. Because they are Const, any branch that tests them is fixed
    ''' when the program is built, and changing one needs a rebuild.
    ''' </summary>
    Private Const ENABLE_TAB_ADMIN As Boolean = False
    Private Const ENABLE_TAB_REGISTER As Boolean = True
    Private Const ENABLE_REG_WRITE As Boolean = True
    ''' <summary>
    ''' Both extensions include the leading dot, so a base name plus one of them forms a complete
    ''' file name without extra separators.
    ''' </summary>
    Public Const FILEEXT_FORM As String = ".dat"
    Public Const FILEEXT_DIAG As String = ".csv"
    ''' <summary>
    ''' The trailing backslash lets the folder be joined by plain concatenation: FILEPATH_SYST &amp;
    ''' FILETITLE_FORM &amp; FILEEXT_FORM gives "System\env_form.dat", a path relative to the
    ''' current directory.
    ''' </summary>
    Private Const FILEPATH_SYST As String = "System\"
    Private Const FILETITLE_FORM As String = "env_form"
    ''' <summary>
    ''' 932 is the Windows code page number for Shift JIS, in the form
    ''' System.Text.Encoding.GetEncoding accepts. The &amp; suffix makes the literal a Long, and it
    ''' is narrowed to this Integer constant without loss.
    ''' </summary>
    Private Const ENCODE_SHIFTJIS As Integer = 932&

#Region "定数"
    Private Const CAPTION_BUTTON_OPEN As String = "ポートオープン"         'ボタンキャプション
    Private Const CAPTION_BUTTON_CLOSE As String = "ポートクローズ"         'ボタンキャプション
    Private Const CAPTION_BUTTON_START As String = "実行"                   'ボタンキャプション
    Private Const CAPTION_BUTTON_STOP As String = "停止"                    'ボタンキャプション
    Private Const CAPTION_LOGTITLE As String = "No,日付,時間"              'ログタイトル
    ''' <summary>
    ''' These are zero-based tab page positions. Inserting or removing a page before one of them
    ''' shifts every later index, so they have to be renumbered together.
    ''' </summary>
    Private Const TABPAGE_MONITOR1 As Integer = 0
    Private Const TABPAGE_GRAPHIC As Integer = 1
    Private Const TABPAGE_CONTROL As Integer = 2
    Private Const TABPAGE_REGISTER As Integer = 3
    Private Const TABPAGE_ADMIN As Integer = 4
    ''' <summary>
    ''' The two constants must stay one apart. A zero-based index running from 0 to MAX_DEVICE_INDEX
    ''' (25) covers exactly MAX_DEVICE (26) slots.
    ''' </summary>
    Private Const MAX_DEVICE As Integer = 26                                '最大デバイス数
    Private Const MAX_DEVICE_INDEX As Integer = 25                          '最大デバイスインデックス数
    Private Const MAX_DISPDATA_DIGIT As Integer = 7
    Private Const MAX_RECORD As Integer = 100
    Private Const COMSTAT_DISCONNECT As String = "クローズ"
    Private Const COMSTAT_CONNECTED As String = "オープン"
    Private Const COMSTAT_STOP As String = "停止"                           '停止キャプション
    Private Const COMSTAT_WAIT As String = "待機中"                         '待機中キャプション
    Private Const COMSTAT_RUNNING As String = "監視中"                     '実行中キャプション
    Private Const COMSTAT_NOREPLY As String = "無応答"                     '無応答キャプション
    Private Const COMSTAT_MONITOR As String = "モニタ"
    Private Const REQUEST_RETRY As Integer = 4                              'リクエストリトライ数
    Private Const ERR_NOREPLY_COUNT As Integer = 10                         'デバイス無応答カウント数
    Private Const DISABLE_SCROLLBAR As String = "-----"                     'データ選択スクロールバーカウント無効
    Private Const HEIGHT_DGV_MONI As Integer = 28                           '監視DGV行高
    Private Const HEIGHT_DGV_DIAG As Integer = 18                           'アイレーDGV行高
    ''' <summary>
    ''' Register numbering starts at 1 here, unlike the zero-based tab, grid and request indices in
    ''' this file.
    ''' </summary>
    Private Const START_REGISTER As Integer = 1                             'アイレーレジスタ開始行
    Private Const MAX_REGISTER As Integer = 204                             'アイレーレジスタ行数
    Private Const MAXROW_DGV_DIAG As Integer = 51                           'アイレーDGVデフォルト行数
    ''' <summary>
    ''' Calibration roles are bound to fixed single-letter unit IDs: the controller is "C", the
    ''' reference meter "B" and the device under calibration "A".
    ''' </summary>
    Private Const CALIBRATOR_CONTROLLER_ID As String = "C"                  'キャリブレータ＿コントローラー
    Private Const CALIBRATOR_METER_ID As String = "B"                       'キャリブレータ＿基準デバイス
    Private Const CALIBRATION_DEVICE_ID As String = "A"                     'キャリブレータ＿校正デバイス
    ''' <summary>
    ''' This is an Integer constant, so a product with it stays in Integer arithmetic. 64000 times
    ''' any factor above 33554 exceeds Integer.MaxValue (64000 × 33555 = 2,147,520,000).
    ''' </summary>
    Private Const SETPOINT_GAIN_FS As Integer = 64000                       '設定値フルスケール変換用ゲイン

#Region "User制御スタート・ストップリクエスト行番号定義"
    '''--------------------------------------------------------------------------------
    ''' <summary>   User制御スタート・ストップリクエスト行番号定義. </summary>
    '''--------------------------------------------------------------------------------
    Private Const REQRS_USER_ZEROBAND As Integer = 0
    ''' <summary>
    ''' User request rows run continuously from 0 (REQRS_USER_ZEROBAND) to 12 (REQRS_USER_COMMAND),
    ''' which makes 13 rows. The calibration rows start at the very next number.
    ''' </summary>
    Private Const REQRS_USER_FLOWAVE As Integer = 1
    Private Const REQRS_USER_PRESSAVE As Integer = 2
    Private Const REQRS_USER_SETPT As Integer = 3
    Private Const REQRS_USER_TARE As Integer = 4
    Private Const REQRS_USER_RESET As Integer = 5
    Private Const REQRS_USER_GAS As Integer = 6
    Private Const REQRS_USER_ID As Integer = 7
    Private Const REQRS_USER_SCALE As Integer = 8
    Private Const REQRS_USER_LABEL As Integer = 9
    Private Const REQRS_USER_LOCK As Integer = 10
    Private Const REQRS_USER_UNLOCK As Integer = 11
    Private Const REQRS_USER_COMMAND As Integer = 12
#End Region

#Region "Cali制御スタート・ストップリクエスト行番号定義"
    '''--------------------------------------------------------------------------------
    ''' <summary>   Cali制御スタート・ストップリクエスト行番号定義. </summary>
    '''--------------------------------------------------------------------------------
    Private Const REQRS_CALI As Integer = 13
    ''' <summary>
    ''' Calibration request rows continue directly after the user rows, from 13 (REQRS_CALI) to 23
    ''' (REQRS_CALI_RD_LINEARITY). That gives 11 rows and no gaps.
    ''' </summary>
    Private Const REQRS_CALI_TARE As Integer = 14
    Private Const REQRS_CALI_RESET As Integer = 15
    Private Const REQRS_CALI_FLOWGAIN As Integer = 16
    Private Const REQRS_CALI_LINEARITY As Integer = 17
    Private Const REQRS_CALI_AVERAGING As Integer = 18
    Private Const REQRS_CALI_PRESSOFST As Integer = 19
    Private Const REQRS_CALI_SETPT As Integer = 20
    Private Const REQRS_CALI_RD_APSENS As Integer = 21
    Private Const REQRS_CALI_RD_FLOWGAIN As Integer = 22
    Private Const REQRS_CALI_RD_LINEARITY As Integer = 23
#End Region

    ''' <summary>
    ''' This constant must equal the highest request row plus one: 13 user rows plus 11 calibration
    ''' rows gives 24, which covers indices 0 to 23. Adding a row means raising this value, or that
    ''' row's index falls outside an array sized by it.
    ''' </summary>
    Private Const REQRS_LENGTH As Integer = 24                              'リクエストストップフラグ配列の数
    ''' <summary>
    ''' This mask keeps bits 15 to 12 and bit 6 of the register value. For example, &amp;H1234 And
    ''' &amp;HF040 gives &amp;H1000.
    ''' </summary>
    Private Const MASK_REG74_MODEL As Integer = &HF040&                     '型式取得用マスクデータ
    ''' <summary>
    ''' This mask keeps the low six bits (range 0 to 63), which do not overlap the model mask. For
    ''' example, &amp;H1234 And &amp;H3F gives &amp;H34, which is 52.
    ''' </summary>
    Private Const MASK_REG74_YEAR As Integer = &H3F                         '出荷年月取得用マスクデータ
    ''' <summary>
    ''' Only label numbers 2 to 5 are named here. Other values have no constant in this file.
    ''' </summary>
    Private Const UNITLABEL_PRESSURE As Integer = 2
    Private Const UNITLABEL_TEMPERATURE As Integer = 3
    Private Const UNITLABEL_VOLUME As Integer = 4
    Private Const UNITLABEL_MASSFLOW As Integer = 5
    ''' <summary>
    ''' These two are Public, so other classes can compare a device's function version against the
    ''' same thresholds.
    ''' </summary>
    Public Const FUNC5V_ENABLE_VER As Integer = 5                           'ファンクションVer5以降
    Public Const FUNC6V_ENABLE_VER As Integer = 6                           'ファンクションVer6以降

#Region "DataGridView関連定義"
    ''' <summary>
    ''' These are zero-based column positions in the monitor grid, from the check column at 0 to the
    ''' status column at 9. Reordering the grid's columns means renumbering these constants to
    ''' match.
    ''' </summary>
    Private Const DGV_INDEX_CHECK As Integer = 0
    Private Const DGV_INDEX_ID As Integer = 1
    Private Const DGV_INDEX_NAME As Integer = 2
    Private Const DGV_INDEX_FLUID As Integer = 3
    Private Const DGV_INDEX_MASS As Integer = 4
    Private Const DGV_INDEX_VOLUME As Integer = 5
    Private Const DGV_INDEX_PRESS As Integer = 6
    Private Const DGV_INDEX_TEMP As Integer = 7
    Private Const DGV_INDEX_SETPT As Integer = 8
    Private Const DGV_INDEX_STATUS As Integer = 9
#End Region

#End Region

#Region "変数"
    ''' <summary>
    ''' The serial port and the log-finish timer are wrapper objects. Both fields are Nothing until
    ''' something assigns them.
    ''' </summary>
    Private mSerialPort As clsSerialPort
    Private mTimerLogFinish As clsThreadTimer
    ''' <summary>
    ''' This array is Public so other classes can read the gas table. It is declared without bounds,
    ''' so it is Nothing until it is allocated with ReDim or assigned.
    ''' </summary>
    Public mGasTable() As String                                            'ガステーブル
    ''' <summary>
    ''' The request array is also declared without bounds, so it is Nothing until it is allocated.
    ''' </summary>
    Private mCmdRequest() As Struct_Request
    ''' <summary>
    ''' The log period fields start at the default value of Date until they are set, so code that
    ''' reads them first needs to allow for that value.
    ''' </summary>
    Private mLogPeriodMinStr As Date
    Private mLogPeriodMinEnd As Date
    Private mLogDevicesA() As String
    Private mBlnLogFinish As Boolean
    ''' <summary>
    ''' Each mSize_ field stores the size of the control named in its suffix. Each mPosi_ field
    ''' below it likewise stores one control's position, and every field is tied to its control by
    ''' name alone.
    ''' </summary>
    Private mSize_frmMain As Structure_Size
    Private mSize_tabMain As Structure_Size
    Private mSize_dgvMonitor1 As Structure_Size
    Private mSize_dgvDiag As Structure_Size
    Private mSize_picGraph As Structure_Size
    Private mSize_hscGraph As Structure_Size
    Private mPosi_btnPortOpen As Structure_Position
    Private mPosi_btnRequestStart As Structure_Position
    Private mPosi_btnResetMonitor As Structure_Position
    Private mPosi_btnSetptAuto1Start As Structure_Position
    Private mPosi_chkMonitorMode As Structure_Position
    Private mPosi_chkGraphClear As Structure_Position
    Private mPosi_lblFlowMH As Structure_Position
    Private mPosi_lblFlowML As Structure_Position
    Private mPosi_lblData2L As Structure_Position
    Private mPosi_nudFlowMH As Structure_Position
    Private mPosi_nudFlowML As Structure_Position
    Private mPosi_nudPresH As Structure_Position
    Private mPosi_nudPresL As Structure_Position
    Private mPosi_nudTempH As Structure_Position
    Private mPosi_nudTempL As Structure_Position
    Private mPosi_chkDisp1 As Structure_Position
    Private mPosi_chkDisp2 As Structure_Position
    Private mPosi_chkDisp3 As Structure_Position
    Private mPosi_chkDisp4 As Structure_Position
    Private mPosi_chkDisp5 As Structure_Position
    Private mPosi_lblPenWidth As Structure_Position
    Private mPosi_nudPenWidth As Structure_Position
    Private mPosi_lblDrawXOffset As Structure_Position
    Private mPosi_nudDrawXOffset As Structure_Position
    Private mPosi_lblGraphicZoom As Structure_Position                  'Ver2.3.3Z
    Private mPosi_nudGraphicZoom As Structure_Position                  'Ver2.3.3Z
    Private mPosi_hscGraph As Structure_Position
    Private mPosi_lblScrollBar As Structure_Position
    Private mPosi_nudAxisFlow As Structure_Position
    Private mPosi_lblAxisFlow As Structure_Position
    Private mPosi_chkScrollBar As Structure_Position
    Private mPosi_grpDiag As Structure_Position                         'Ver2.3.3
    Private mPosi_lblGraMassUnit As Structure_Position                        'Ver2.3.2G
    Private mPosi_lblGraPressUnit As Structure_Position                        'Ver2.3.2G
    Private mPosi_lblGraTempUnit As Structure_Position                        'Ver2.3.2G
    Private mPosi_lblDataCnt As Structure_Position                      'Ver2.3.2G
    Private mPosi_lblDataCntLabel As Structure_Position                 'Ver2.3.2G
    Private mPosi_lblGraGas As Structure_Position                    'Ver2.3.2Z
    Private mPosi_nudAxisTime As Structure_Position
    Private mPosi_lblAxisTime As Structure_Position
    Private mPosi_lblAxisTime2 As Structure_Position
    Private mPosi_lblUserReceived As Structure_Position                 'Ver2.3.2G
    Private mPosi_txtCaliCommand As Structure_Position
    Private mPosi_btnCaliSend As Structure_Position
    Private mPosi_lblCaliReceived As Structure_Position
    Private mPosi_cmbDiagUnit As Structure_Position                     'Ver2.3.2I
    Private mPosi_btnDiagRead As Structure_Position                     'Ver2.3.2I
    Private mPosi_btnDiagSave As Structure_Position                     'Ver2.3.2J
    Private mPosi_lblDiagReg As Structure_Position                      'Ver2.3.2K
    Private mPosi_nudDiagReg As Structure_Position                      'Ver2.3.2K
    Private mPosi_txtDiagCmd As Structure_Position                      'Ver2.3.2L
    Private mPosi_btnDiagWrite As Structure_Position                    'Ver2.3.2L
    Private mPosi_txtDiagReceived As Structure_Position                 'Ver2.3.2K
    Private mPosi_dtpLogStart As Structure_Position                     'Ver2.3.3
    Private mPosi_dtpLogTerm As Structure_Position                      'Ver2.3.3
    Private mPosi_lblLogTerm As Structure_Position                      'Ver2.3.3
    Private mPosi_btnDrawTerm As Structure_Position                     'Ver2.3.3
    ''' <summary>
    ''' Per-connection receive state: a text buffer, a timestamp and an integer counter, all
    ''' starting at their type defaults (Nothing, the default Date and 0).
    ''' </summary>
    Private mRecvBuff As String
    Private mdtLast As Date
    Private mRecvOut As Integer

#Region "デバッグ"
    Private mDebugIdx As Integer
#End Region

#Region "PG終了処理用"
    ''' <summary>
    ''' This region keeps the register grid's row count and the values chosen for a pending setpoint
    ''' and gas number.
    ''' </summary>
    Private mDgvDiagRow As Integer      'アイレーレジスタDataGridView行数
    Private mNewSetpoint As String      '新規設定値（ReceiveSuccess時のキャリブレータコントローラ設定値更新用）
    Private mNewGasNumber As Integer    '新規設定ガスNo.
#End Region

#End Region

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The controls below are Friend WithEvents fields, so their events can be handled with Handles
    ''' clauses elsewhere in the class. Names ending in 1 and 2 form parallel sets, for example
    ''' lblUserMass1 and lblUserMass2.
    ''' </summary>
    Friend WithEvents lblUserPress1 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents lblUserMass1 As System.Windows.Forms.Label
    Friend WithEvents lblUserMassUnit1 As System.Windows.Forms.Label
    Friend WithEvents lblUserVolumeUnit1 As System.Windows.Forms.Label
    Friend WithEvents lblUserPressUnit1 As System.Windows.Forms.Label
    Friend WithEvents lblUserSetpt1 As System.Windows.Forms.Label
    Friend WithEvents lblUserTemp1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents lblUserVolume2 As System.Windows.Forms.Label
    Friend WithEvents lblUserTempUnit2 As System.Windows.Forms.Label
    Friend WithEvents lblUserPress2 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents lblUserMass2 As System.Windows.Forms.Label
    Friend WithEvents lblUserMassUnit2 As System.Windows.Forms.Label
    Friend WithEvents lblUserVolumeUnit2 As System.Windows.Forms.Label
    Friend WithEvents lblUserPressUnit2 As System.Windows.Forms.Label
    Friend WithEvents lblUserSetpt2 As System.Windows.Forms.Label
    Friend WithEvents lblUserTemp2 As System.Windows.Forms.Label
    Friend WithEvents lblUserScale2 As System.Windows.Forms.Label
    Friend WithEvents cmbUserUnitID2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblUserScale1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnUserFlowAveWr2 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnUserPressAveWr2 As System.Windows.Forms.Button
    Friend WithEvents btnUserZeroBandWr2 As System.Windows.Forms.Button
    Friend WithEvents nudUserFlowAve2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudUserZeroBand2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudUserPressAve2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnUserTare2 As System.Windows.Forms.Button
    Friend WithEvents btnUserGasWr2 As System.Windows.Forms.Button
    Friend WithEvents cmbUserGasSelect2 As System.Windows.Forms.ComboBox
    Friend WithEvents btnUserSetptWr2 As System.Windows.Forms.Button
    Friend WithEvents lblUserSetptCap2 As System.Windows.Forms.Label
    Friend WithEvents btnRequestStart As System.Windows.Forms.Button
    Friend WithEvents lblGas1 As System.Windows.Forms.Label
    Friend WithEvents lblGas2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCaliFlowFSC As System.Windows.Forms.Label
    Friend WithEvents lblCaliFlow75C As System.Windows.Forms.Label
    Friend WithEvents lblCaliFlow50C As System.Windows.Forms.Label
    Friend WithEvents lblCaliFlow25C As System.Windows.Forms.Label
    Friend WithEvents btnCaliFlowNC As System.Windows.Forms.Button
    Friend WithEvents btnCaliFlowFSC As System.Windows.Forms.Button
    Friend WithEvents btnCaliFlow75C As System.Windows.Forms.Button
    Friend WithEvents btnCaliFlow50C As System.Windows.Forms.Button
    Friend WithEvents btnCaliFlow25C As System.Windows.Forms.Button
    Friend WithEvents btnCalFlow00C As System.Windows.Forms.Button
    Friend WithEvents lblCaliFSC As System.Windows.Forms.Label
    Friend WithEvents lblCaliFSB As System.Windows.Forms.Label
    Friend WithEvents lblCaliFSA As System.Windows.Forms.Label
    Friend WithEvents btnCaliStart As System.Windows.Forms.Button
    Friend WithEvents lblCaliGasB As System.Windows.Forms.Label
    Friend WithEvents lblCaliGasC As System.Windows.Forms.Label
    Friend WithEvents lblCaliGasA As System.Windows.Forms.Label
    Friend WithEvents lblCaliNewGain1 As System.Windows.Forms.Label
    Friend WithEvents txtCaliCurrGainA As System.Windows.Forms.TextBox
    Friend WithEvents txtCaliFlowNC As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCaliFlowNA As System.Windows.Forms.TextBox
    Friend WithEvents btnCaliFlowNA As System.Windows.Forms.Button
    Friend WithEvents btnCaliFlow00A As System.Windows.Forms.Button
    ''' <summary>
    ''' Graph-tab controls: display checkboxes, axis and range inputs, a scroll bar, the drawing
    ''' PictureBox and the zoom and offset inputs.
    ''' </summary>
    Friend WithEvents chkScrollBar As System.Windows.Forms.CheckBox
    Friend WithEvents lblDataCntLabel As System.Windows.Forms.Label
    Friend WithEvents lblDataCnt As System.Windows.Forms.Label
    Friend WithEvents lblGraMassUnit As System.Windows.Forms.Label
    Friend WithEvents hscGraph As System.Windows.Forms.HScrollBar
    Friend WithEvents chkDisp4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisp3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisp2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisp1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblAxisFlow As System.Windows.Forms.Label
    Friend WithEvents nudAxisFlow As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkGraphClear As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblFlowMH As System.Windows.Forms.Label
    Friend WithEvents lblFlowML As System.Windows.Forms.Label
    Friend WithEvents nudFlowML As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFlowMH As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbDeviceName As System.Windows.Forms.ComboBox
    Friend WithEvents picGraph As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' These controls are for the automatic setpoint sequence: a repeat-count input, a text box for
    ''' the running count and its start button.
    ''' </summary>
    Friend WithEvents nudUserSetptAutoRepeat1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtUserSetptAutoRepeat1Count As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btnSetptAuto1Start As System.Windows.Forms.Button
    Friend WithEvents lblDrawXOffset As System.Windows.Forms.Label
    Friend WithEvents nudDrawXOffset As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudGraphicZoom As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblGraphicZoom As System.Windows.Forms.Label

End Class

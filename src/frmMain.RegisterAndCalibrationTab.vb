' Reads and unpacks device registers for the form, drives the register diagnostic grid, and queues
' calibration requests. The Read_* helpers fetch a raw integer through Read_RegN, or reply text
' through mSerialPort, then split it into bit fields or space-separated tokens. btnDiagRead_Click
' uses Read_SoftVer to choose a register range and reads each register with retries. It fills
' dgvDiag through SetDgvDiag, which also records the last written cell in mDgvDiagColumnReg,
' mDgvDiagColumnVal and mDgvDiagRow so either path can restore its colors. The calibration
' handlers do no port I/O themselves; they fill id and val of mCmdRequest slots, while the
' calculator derives a new gain from measured and displayed flow. mBlnStopReadRegisterAll is the
' flag shared between a running scan and other handlers to end it.
Option Explicit On
Imports System
Imports System.IO
Imports Microsoft.VisualBasic
Imports System.Convert
Imports System.Globalization    'Culture
Imports System.Security.Permissions

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when Read_RegN succeeds; on failure _FS is not assigned and keeps the
    ''' caller's value.
    ''' </summary>
    Private Function Read_RegFS(ByVal _id As String, ByVal _reg As Integer, ByRef _FS As Double, Optional ByRef _reply As String = "") As Boolean
        Read_RegFS = False
        Dim _code As Integer = 0
        If Read_RegN(_id, _reg, _code, _reply) Then
            ' Bits 4 to 15 (mask 65520) give a value scaled by 500 / 1024, and bits 0 to 2 give a
            ' power of ten to divide by; bit 3 is dropped by both masks. Example: code 2051 gives
            ' 2048 * 500 / 1024 = 1000, exponent 3, so _FS = 1000 / 10^3 = 1.0. CInt rounds the
            ' scaled value before the division.
            Dim _tmpFS As Integer = CInt((_code And 65520) * 500 / 1024)
            _FS = _tmpFS / (10 ^ (_code And 7))
            Read_RegFS = True
        End If
    End Function

    'ユニットスイッチ.  R45
    Private Function Read_Reg45(ByVal _id As String, _
                       ByRef _mass As Integer, _
                       Optional ByRef _volume As Integer = 0, _
                       Optional ByRef _press As Integer = 0, _
                       Optional ByRef _temp As Integer = 0, _
                       Optional ByRef _reply As String = "") As Boolean
        Read_Reg45 = False
        Dim _code As Integer = 0
        If Read_RegN(_id, 45, _code, _reply) Then
            ' Each output keeps its bits in place rather than shifted down: _press takes bits 0 to
            ' 3, _temp bits 4 and 5 (so 0, 16, 32 or 48), _volume bits 6 and 8 to 11, and _mass
            ' bit 7 plus bits 12 to 15, so callers must compare against masked values, not small
            ' indexes. On a failed read every output keeps its prior value.
            _press = _code And 15
            _temp = _code And 48
            _volume = _code And 3904
            _mass = _code And 61568
            Read_Reg45 = True
        End If
    End Function

    '動作設定レジスタ R46.   Read Only ． 書き込み時には R51を使用する．
    'Return True = OK.
    'Return False = NG.
    '_zeroBand:  (value / 10 = [0.1 %FS] )
    '_GasIndex:  0 = Air .  1 = N2 .  2 = 02 .  3 = Ar     
    Private Function Read_Reg46(ByVal _id As String, _
                                ByRef _zeroBand As Double, _
                                ByRef _gasIndex As Integer, _
                                Optional ByRef _reply As String = "") As Boolean
        Read_Reg46 = False
        Dim _code As Integer = 0
        If Read_RegN(_id, 46, _code, _reply) Then
            ' Shifting the masked upper byte right by 10 keeps only bits 10 to 15, so the band
            ' runs 0.0 to 6.3 in steps of 0.1. Example: code 10241 gives 10240 >> 10 = 10, so
            ' _zeroBand = 1.0, and the low byte gives _gasIndex = 1.
            _zeroBand = ((_code And 65280) >> 10) / 10
            _gasIndex = _code And 255
            Read_Reg46 = True
        End If
    End Function

    'Reg47 平均化の設定
    ' 1～250 回を設定可能 A/D 変換の精度で 512 回が最小となる
    '_flowAve = Lower 8 bit: FLOW ave set
    '_pressAve = Upper 8 bit: PRESS ave set
    Private Function Read_Reg47(ByVal _id As String, ByRef _flowAve As Integer, ByRef _pressAve As Integer, Optional ByRef _reply As String = "") As Boolean
        Read_Reg47 = False
        Dim _code As Integer = 0
        If Read_RegN(_id, 47, _code, _reply) Then
            ' Shift binds tighter than And, so this is (code >> 8) And 255. A zero count in either
            ' byte is reported as 1. Example: code 2565 gives press 10 and flow 5.
            _pressAve = _code >> 8 And 255
            If _pressAve = 0 Then _pressAve = 1
            _flowAve = _code And 255
            If _flowAve = 0 Then _flowAve = 1
            Read_Reg47 = True
        Else
            ' A failed read also reports 1 for both, so callers never receive a zero count from
            ' this function.
            _pressAve = 1
            _flowAve = 1
        End If
    End Function

    'Read Unit label R34 ～ R28 Ascii  R34: Unit info. R33:Date.  R32: Version. R31: Lo Byte.  R30: Hi Byte. R29; space. R28 'V'
    '_labelIdx: 0 ～ 40.  Unit$(_labelIdx) = _label
    'Returun False if unit index string is illegal.
    Private Function Read_UnitLabel(ByVal _id As String, ByVal _kind As Integer, ByRef _labelIdx As Integer, Optional ByRef _fs As Double = 0, Optional ByRef _label As String = "", Optional ByRef _reply As String = "") As Boolean
        Read_UnitLabel = False
        If mSerialPort.ReadUnitLabel(_id, _kind.ToString, _reply) Then
            ' The reply is split on single spaces, so doubled spaces create empty tokens and shift
            ' field positions; at least four tokens are needed. Token 1 gives _fs, token 2 gives
            ' _labelIdx and token 3 gives _label; the result is True if either number parses, and
            ' _label is set even when neither does.
            Dim _tmp() As String = _reply.Split(" "c)
            If IsArray(_tmp) AndAlso 4 <= _tmp.Length Then
                _tmp(2) = _tmp(2).Trim
                If IsNumeric(_tmp(2)) Then
                    _labelIdx = CInt(_tmp(2))
                    Read_UnitLabel = True
                End If
                _tmp(1) = _tmp(1).Trim
                If IsNumeric(_tmp(1)) Then
                    _fs = CDbl(_tmp(1))
                    Read_UnitLabel = True
                End If
                _tmp(3) = _tmp(3).Trim
                _label = _tmp(3)
            End If
        End If
    End Function

    Private Function Read_SoftVer(ByVal _id As String, ByRef _ver As String, Optional ByRef _major As Integer = 0, Optional ByRef _reply As String = "") As Boolean
        Read_SoftVer = False
        Dim _verNumber As String = ""
        ' The result is the port's read status alone: if the reply does not start with _id, which
        ' cannot match when _id is longer than one character, the call still returns True but
        ' leaves _ver and _major unchanged.
        Read_SoftVer = mSerialPort.ReadSoftVer(_id, _verNumber)    'Return Firm version numbers. if Read OK.
        If Read_SoftVer Then
            If Strings.Left(_verNumber, 1) = _id Then
                _verNumber = Mid(_verNumber, 2)
                _verNumber = _verNumber.Trim
                ' After the id is stripped and the text trimmed, the first space-separated token
                ' becomes _ver and the text before its first 'v' becomes _major. Example: reply
                ' "A8v12 x" with id "A" gives _ver "8v12" and _major 8. A first token with no
                ' leading number makes CInt throw to the caller.
                Dim _tmp() As String = _verNumber.Split(" "c)
                If 0 < _tmp.Count Then
                    _ver = _tmp(0)
                    Dim _tmpStr() As String = _tmp(0).Split("v"c)
                    If 0 < _tmpStr.Count Then _major = CInt(_tmpStr(0))
                End If
            End If
        End If
    End Function

    'Diag設定-Reciev. text box when typing Key.
    Private Sub txtDiagReceived_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDiagReceived.KeyDown
        Dim _returnOK As Boolean = False
        Dim _txtReceived As String = ""

        ' Only the exact chord Ctrl+Shift+Enter sends, so plain Enter still edits the box. The
        ' whole box text goes out as a raw command with an empty id and focus moves to the write
        ' button; the reply lands in a local and is not displayed by this handler.
        If e.KeyData = (Keys.Control Or Keys.Shift Or Keys.Enter) Then
            If Not IsPortOpen() Then Exit Sub
            Try
                _returnOK = mSerialPort.WriteCommand("", txtDiagReceived.Text, _txtReceived)
                btnDiagWrite.Focus()
            Catch ex As Exception
                ShowWarningMessage(ex, Me.Name, "txtDiagReceived")
            End Try
        End If
    End Sub

    'Diag設定-レジスタValueの読み込みをする．
    Private Sub btnDiagRead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDiagRead.Click
        ' RETRY = 3 allows four reads per register. _lastVal holds the previous read of the
        ' current register so that most registers are accepted only when two consecutive reads
        ' agree.
        Dim _returnOK As Boolean = False
        Dim _noResponse As Boolean = False
        Dim RETRY As Integer = 3
        Dim _tryCount As Integer = 0
        Dim _txtReceived As String = ""
        Dim _regVal As String = ""
        Dim _lastVal As String = ""
        Dim _reg As Integer
        Dim _i As Integer
        Dim _msg As String = ""
        Dim _start_reg As Integer
        Dim _end_reg As Integer
        Dim _softVer As String = ""

        If Not IsPortOpen() Then Exit Sub
        ' A monitor reset while no scan runs must not stop this one.
        mBlnStopReadRegisterAll = False

        Try
            ' The grid is blanked before anything is read, so an aborted scan leaves values only
            ' for the registers reached so far.
            ClearDgvDiag(MAX_REGISTER)
            If cmbDiagUnit.SelectedIndex = -1 Then
                _msg = "ユニットを選択してください。"
            Else
                '応答なし3回で中止
                If Not mSerialPort.ReadReg(CStr(cmbDiagUnit.SelectedItem), "8", _txtReceived) Then
                    ' Register 8 is read once as a probe; with no answer the scan never starts.
                    _msg = "応答がありません。読み込みを中止しました。"
                Else
                    'テーブルの背景色を元に戻す
                    If mDgvDiagColumnReg <> "" Then
                        ' Undo the red highlight SetDgvDiag put on the last written cell,
                        ' returning it to black register text and blue value text.
                        dgvDiag(mDgvDiagColumnReg, mDgvDiagRow).Style.ForeColor = Color.Black
                        dgvDiag(mDgvDiagColumnVal, mDgvDiagRow).Style.ForeColor = Color.Blue
                    End If
                    Dim _verMajor As Integer
                    ' Firmware major 8 extends the range to 201; 6, 7 and any other major use 5 to
                    ' 153; if the version cannot be read, 8 to 79 is scanned. Read_SoftVer can
                    ' return True without setting _verMajor, which then stays 0 and falls to Case
                    ' Else.
                    If Read_SoftVer(CStr(cmbDiagUnit.SelectedItem), _softVer, _verMajor) Then
                        Select Case _verMajor
                            Case 6, 7
                                _start_reg = 5
                                _end_reg = 153
                            Case 8
                                _start_reg = 5
                                _end_reg = 201
                            Case Else
                                _start_reg = 5
                                _end_reg = 153
                        End Select
                    Else
                        _start_reg = 8
                        _end_reg = 79
                    End If
                    For _reg = _start_reg To _end_reg
                        ' Blanking the cell first shows which register is in progress.
                        SetDgvDiag(_reg, "", MAX_REGISTER)
                        _regVal = ""
                        For _i = 0 To RETRY
                            ' A closed port ends the attempts for this register and sets the stop
                            ' flag, so the outer loop ends after this register too.
                            If Not IsPortOpen() Then
                                mBlnStopReadRegisterAll = True
                                Exit For
                            End If
                            _returnOK = mSerialPort.ReadReg(CStr(cmbDiagUnit.SelectedItem), _reg.ToString, _txtReceived)
                            txtDiagReceived.Text = _txtReceived
                            If _returnOK AndAlso 0 < InStr(_txtReceived, "=") Then
                                ' The value is the trimmed text after the last '='. A reply with a
                                ' good status but no '=' is retried without touching _lastVal.
                                Dim _idx As Integer = InStrRev(_txtReceived, "=") + 1
                                _regVal = Trim(Mid(_txtReceived, _idx))
                                'SW設定の場合.
                                Select Case _reg
                                    ' Switch-setting registers accept the first read; every other
                                    ' register needs two equal reads in a row. Example: reads 12,
                                    ' 13, 13 stop at the third; reads 12, 13, 14, 15 run out and
                                    ' 15 is shown. An empty value after '=' equals the reset
                                    ' _lastVal and is accepted on the first read.
                                    Case 1 To 11, 13, 14, 15, 105 To 110
                                        Exit For
                                    Case Else
                                        If _regVal = _lastVal Then Exit For
                                End Select
                                _lastVal = _regVal
                            Else
                                ' A failed read aborts the whole scan, not just this register: its
                                ' cell shows Miss and the no-response message follows.
                                If Not _returnOK Then
                                    _noResponse = True
                                    Exit For
                                End If
                            End If
                            ' This lets other handlers run during the scan, including any that set
                            ' mBlnStopReadRegisterAll.
                            System.Windows.Forms.Application.DoEvents()
                        Next
                        'Table View R0 ～ R127
                        If Not _returnOK Then _regVal = "Miss"
                        ' _returnOK reflects only the last attempt, so Miss appears when that
                        ' attempt failed.
                        SetDgvDiag(_reg, _regVal, MAX_REGISTER)
                        System.Windows.Forms.Application.DoEvents()
                        ' Reset so the next register's first read is never compared with this
                        ' register's value.
                        _lastVal = ""
                        ' The stop flag is checked once per register, so a stop request takes
                        ' effect only after the current register has been written to the grid.
                        If mBlnStopReadRegisterAll Then
                            _msg = "読み込みを中止しました。"
                            Exit For
                        ElseIf _noResponse Then
                            _msg = "応答がありません。読み込みを中止しました。"
                            Exit For
                        End If
                    Next
                    If _msg = "" Then _msg = "読み込みました。"
                End If
            End If
            MessageBox.Show(_msg, Me.Name & "-レジスタ", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Catch ex As Exception
            ShowWarningMessage(ex, Me.Name, "btnDiagRead_Click")
        End Try
        ' Clearing the flag after the scan, including after a caught exception, keeps a stop
        ' request from carrying into the next scan.
        mBlnStopReadRegisterAll = False
    End Sub

    'DGVDiag Cell change for read and write reg.
    'レジスタの書き込みを１レジスタ/回 担当
    Private Sub btnDiagCommand_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDiagWrite.Click
        Dim _returnOK As Boolean = False
        Dim _RETRY As Integer
        Dim _txtReceived As String = ""
        Dim _regVal As String = ""

        If Not IsPortOpen() Then Exit Sub

        Try
            ' A write needs a selected unit and numeric text in txtDiagCmd; otherwise the click
            ' does nothing and shows no message.
            If cmbDiagUnit.SelectedIndex <> -1 AndAlso IsNumeric(txtDiagCmd.Text) Then
                If MsgBoxResult.Yes = MsgBox("レジスタの値を変更します。よろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "[確認]レジスタ値変更") Then
                    ' Up to three writes. Success means the text after the last '=' in the reply
                    ' equals the typed text as strings, so typed "010" against a reply value of
                    ' "10" counts as a mismatch and is retried.
                    For _RETRY = 0 To 2
                        _returnOK = mSerialPort.WriteReg(CStr(cmbDiagUnit.SelectedItem), nudDiagReg.Value.ToString, txtDiagCmd.Text, _txtReceived)
                        txtDiagReceived.Text = _txtReceived
                        If _returnOK AndAlso 0 < InStrRev(_txtReceived, "=") Then
                            Dim _idx As Integer = InStrRev(_txtReceived, "=") + 1
                            _regVal = Trim(Mid(_txtReceived, _idx))
                            If _regVal = txtDiagCmd.Text Then Exit For
                        End If
                    Next
                    ' Exit For leaves _RETRY at 0 to 2; only when all three attempts miss does the
                    ' For loop leave it at 3, and the cell then shows Miss.
                    If 2 < _RETRY Then _regVal = "Miss"
                    ' State "W" makes SetDgvDiag paint this register red and remember it for later
                    ' recoloring.
                    SetDgvDiag(System.Convert.ToInt32(nudDiagReg.Value), _regVal, MAX_REGISTER, "W")
                End If
            End If
        Catch ex As Exception
            ShowWarningMessage(ex, Me.Name, "btnDiagCommand_Click")
        End Try
    End Sub

    Private Sub btnDiagSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDiagSave.Click
        Dim _saveFolder As String = ""
        Dim _fnameWithoutExt As String
        Dim _fname As String

        ' Nothing is saved without a selected unit or when mDataLog(0).CheckPath fails, and
        ' neither case shows a message.
        If cmbDiagUnit.SelectedIndex = -1 Then Exit Sub
        If mDataLog(0).CheckPath() Then
            _saveFolder = mDataLog(0).SaveFolder
            Dim _since As Date = Date.Now
            _fnameWithoutExt = "Reg-" & cmbDiagUnit.SelectedItem & "-" & _since.ToString("yyyyMMddHHmmss")
            ' SaveFolder is joined by plain concatenation, so it must already end with a path
            ' separator. The timestamp is to the second and the writer opens in append mode, so a
            ' second save within the same second appends to the same file.
            _fname = _saveFolder & _fnameWithoutExt & FILEEXT_DIAG
            Using _SW As New IO.StreamWriter(_fname, True, mEncoding)
                Dim i, _offset As Integer
                Dim _line As String
                ' One "register,value" line per grid row, block A first, then B, C and D. An index
                ' past the rows of its block would address a missing row and throw out of this
                ' handler, since no Try surrounds it.
                For i = 0 To MAX_REGISTER - 1
                    Select Case i
                        ' Register index i is written from column block i \ MAXROW_DGV_DIAG, at row i minus
                        ' that block's offset.
                        Case Is < MAXROW_DGV_DIAG
                            _offset = 0
                            _line = dgvDiag("ColumnRegA", i - _offset).Value & "," & dgvDiag("ColumnValA", i - _offset).Value
                            _SW.WriteLine(_line)
                        Case Is < (MAXROW_DGV_DIAG * 2)
                            _offset = MAXROW_DGV_DIAG
                            _line = dgvDiag("ColumnRegB", i - _offset).Value & "," & dgvDiag("ColumnValB", i - _offset).Value
                            _SW.WriteLine(_line)
                        Case Is < (MAXROW_DGV_DIAG * 3)
                            _offset = MAXROW_DGV_DIAG * 2
                            _line = dgvDiag("ColumnRegC", i - _offset).Value & "," & dgvDiag("ColumnValC", i - _offset).Value
                            _SW.WriteLine(_line)
                        Case Else
                            _offset = MAXROW_DGV_DIAG * 3
                            _line = dgvDiag("ColumnRegD", i - _offset).Value & "," & dgvDiag("ColumnValD", i - _offset).Value
                            _SW.WriteLine(_line)
                    End Select
                Next
            End Using
            Dim _msg As String
            _msg = _saveFolder & ControlChars.NewLine & _fnameWithoutExt & ".csv で保存しました"
            MessageBox.Show(_msg, Me.Name & "-btnDiagSave_Click", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If
    End Sub

    Private Sub SetDgvDiag(ByVal _reg As Integer, ByVal _val As String, ByVal _max_reg As Integer, Optional ByVal _state As String = "R")
        Dim _offset As Integer
        Dim _Max As Integer
        Dim _strCol1, _strCol2 As String

        ' Each of the four column pairs holds a quarter of _max_reg registers, numbered from 1;
        ' CInt rounds the quarter. Register reg lands in the first block whose upper bound it does
        ' not exceed, at row reg minus the block offset minus 1. Example with _max_reg 200: Max
        ' 50, reg 5 goes to A row 4, reg 51 to B row 0, reg 153 to D row 2 and reg 201 to D row
        ' 50.
        _Max = CInt(_max_reg / 4)
        Try
            Select Case _reg
                Case Is <= _Max
                    _strCol1 = "ColumnRegA"
                    _strCol2 = "ColumnValA"
                    _offset = 0
                Case Is <= (_Max * 2)
                    _strCol1 = "ColumnRegB"
                    _strCol2 = "ColumnValB"
                    _offset = _Max
                Case Is <= (_Max * 3)
                    _strCol1 = "ColumnRegC"
                    _strCol2 = "ColumnValC"
                    _offset = _Max * 2
                Case Else
                    _strCol1 = "ColumnRegD"
                    _strCol2 = "ColumnValD"
                    _offset = _Max * 3
            End Select
            ' Any grid error, such as reg 0 giving row -1 or a row past the end of the grid, is
            ' swallowed by the empty Catch, so the cell is simply not updated.
            dgvDiag(_strCol1, _reg - _offset - 1).Value = _reg
            dgvDiag(_strCol2, _reg - _offset - 1).Value = _val

            ' For writes, the previous highlight returns to normal colors and the new cell pair
            ' turns red; the column names and row are stored so the next write or a full read can
            ' undo it.
            If _state = "W" Then
                If mDgvDiagColumnReg <> "" Then
                    dgvDiag(mDgvDiagColumnReg, mDgvDiagRow).Style.ForeColor = Color.Black
                    dgvDiag(mDgvDiagColumnVal, mDgvDiagRow).Style.ForeColor = Color.Blue
                End If
                'カレントセルの背景色を変える
                dgvDiag(_strCol1, _reg - _offset - 1).Style.ForeColor = Color.Red
                dgvDiag(_strCol2, _reg - _offset - 1).Style.ForeColor = Color.Red
                mDgvDiagColumnReg = _strCol1
                mDgvDiagColumnVal = _strCol2
                mDgvDiagRow = _reg - _offset - 1
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ClearDgvDiag(ByVal _max_reg As Integer)
        Dim i, Max As Integer

        ' Rows 0 to Max inclusive are blanked in all eight columns, one more row than a quarter of
        ' _max_reg; if the grid is shorter, the exception stops clearing at the first missing row
        ' and is ignored.
        Max = CInt(_max_reg / 4)
        Try
            For i = 0 To Max
                dgvDiag("ColumnRegA", i).Value = ""
                dgvDiag("ColumnValA", i).Value = ""
                dgvDiag("ColumnRegB", i).Value = ""
                dgvDiag("ColumnValB", i).Value = ""
                dgvDiag("ColumnRegC", i).Value = ""
                dgvDiag("ColumnValC", i).Value = ""
                dgvDiag("ColumnRegD", i).Value = ""
                dgvDiag("ColumnValD", i).Value = ""
            Next
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnCalStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCaliStart.Click
        ' None of the calibration handlers send anything over the port: each fills the id and val
        ' of one mCmdRequest slot, using id "A" in the A handlers and "C" in the C handlers.
        mCmdRequest(REQRS_CALI).id = "A"
        mCmdRequest(REQRS_CALI).val = ""
    End Sub

    Private Sub btnCaliTareA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCaliTareA.Click
        mCmdRequest(REQRS_CALI_TARE).id = "A"
        mCmdRequest(REQRS_CALI_TARE).val = "$$V"
    End Sub

    Private Sub btnCalGetAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCaliGetAll.Click
        mCmdRequest(REQRS_CALI_RD_FLOWGAIN).id = "A"
        mCmdRequest(REQRS_CALI_RD_FLOWGAIN).val = ""
    End Sub

    Private Sub btnCaliCalculate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCaliCalculate.Click
        Dim _actualFlow As Double = 0
        Dim _dispFlow As Double = 0
        Dim _currGain As Double = 0
        Dim _newGain As Integer = 0

        ' Blank or non-numeric fields leave their value at 0, which fails the check below, so both
        ' result labels keep their previous text.
        If "" <> txtCaliActualFlowB.Text Then
            If IsNumeric(txtCaliActualFlowB.Text) Then _actualFlow = CDbl(txtCaliActualFlowB.Text)
        End If
        If "" <> txtCaliCurrDispA.Text Then
            If IsNumeric(txtCaliCurrDispA.Text) Then _dispFlow = CDbl(txtCaliCurrDispA.Text)
        End If
        If "" <> txtCaliCurrGainA.Text Then
            If IsNumeric(txtCaliCurrGainA.Text) Then _currGain = CDbl(txtCaliCurrGainA.Text)
        End If

        'Calcrate New Gain. 
        If 0 < _actualFlow AndAlso 0 < _dispFlow AndAlso 0 <= _currGain Then
            Dim _newGain2 As Double

            ' The new gain g satisfies g / 32768 + 1 = actual / displayed * (current / 32768 + 1).
            ' Example: actual 105, displayed 100, current 0 give (1.05 * 1 - 1) * 32768 = 1638.4,
            ' shown as 1638; a display above the actual flow gives a negative gain.
            _newGain2 = (_actualFlow / _dispFlow * ((_currGain / 32768) + 1) - 1) * 32768
            lblCaliNewGainA.Text = CStr(CInt(_newGain2))
            ' The factor is shown as 1 + gain * 2 / 65535; for 1638.4 that is 1.05000.
            lblCaliNewGain1.Text = (_newGain2 * 2 / 65535 + 1).ToString("0.00000")
        End If
    End Sub

    Private Sub btnCaliFlow00A_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCaliFlow00A.Click
        ' Every fixed setpoint button overwrites the single REQRS_CALI_SETPT slot, so the slot
        ' holds the value from the latest click.
        mCmdRequest(REQRS_CALI_SETPT).id = "A"
        mCmdRequest(REQRS_CALI_SETPT).val = "0"
    End Sub

    Private Sub btnCaliFlow25A_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCaliFlow25A.Click
        mCmdRequest(REQRS_CALI_SETPT).id = "A"
        mCmdRequest(REQRS_CALI_SETPT).val = "16000"
    End Sub

    Private Sub btnCaliFlow50A_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCaliFlow50A.Click
        mCmdRequest(REQRS_CALI_SETPT).id = "A"
        mCmdRequest(REQRS_CALI_SETPT).val = "32000"
    End Sub

    Private Sub btnCaliFlow75A_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCaliFlow75A.Click
        mCmdRequest(REQRS_CALI_SETPT).id = "A"
        mCmdRequest(REQRS_CALI_SETPT).val = "48000"
    End Sub

    Private Sub btnCaliFlowFSA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCaliFlowFSA.Click
        mCmdRequest(REQRS_CALI_SETPT).id = "A"
        mCmdRequest(REQRS_CALI_SETPT).val = CStr(SETPOINT_GAIN_FS)
    End Sub

    Private Sub btnCaliFlowOVA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCaliFlowOVA.Click
        mCmdRequest(REQRS_CALI_SETPT).id = "A"
        ' 65535 is the largest unsigned 16-bit value, above every other fixed step here.
        mCmdRequest(REQRS_CALI_SETPT).val = "65535"
    End Sub

    Private Sub btnCaliFlowNA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCaliFlowNA.Click
        ' The full-scale label must be numeric and CInt must round it to a positive integer; a
        ' value below 0.5 counts as missing and prompts the user to press the start button.
        If IsNumeric(lblCaliFSA.Text) AndAlso 0 < CInt(lblCaliFSA.Text) Then
            ' Empty or non-numeric flow text is ignored without a message.
            If txtCaliFlowNA.Text <> "" Then
                If IsNumeric(txtCaliFlowNA.Text) Then
                    mCmdRequest(REQRS_CALI_SETPT).id = "A"
                    ' Scales a desired flow to the raw setpoint range as flow * SETPOINT_GAIN_FS /
                    ' full scale. Example: full scale 10 and flow 5 give half of SETPOINT_GAIN_FS.
                    ' CStr keeps any fraction, so the queued text may not be an integer.
                    mCmdRequest(REQRS_CALI_SETPT).val = CStr(CDbl(txtCaliFlowNA.Text) * SETPOINT_GAIN_FS / CDbl(lblCaliFSA.Text))
                End If
            End If
        Else
            MessageBox.Show(btnCaliStart.Text & "ボタンを押して製品情報を取得してください。")
        End If
    End Sub

    'ゲインを上書きしてSWを戻す。
    Private Sub btnCalW26A_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCaliW26A.Click
        ' The computed gain label must hold a number; CInt re-rounds it so an integer string is
        ' queued.
        If "" <> lblCaliNewGainA.Text And IsNumeric(lblCaliNewGainA.Text) Then
            mCmdRequest(REQRS_CALI_FLOWGAIN).id = "A"
            mCmdRequest(REQRS_CALI_FLOWGAIN).val = CStr(CInt(lblCaliNewGainA.Text))
        End If
    End Sub

    '直線性の補正値上書き
    Private Sub btnCaliW43A_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCaliW43A.Click
        mCmdRequest(REQRS_CALI_LINEARITY).id = "A"
        ' The control's value is queued as text, with no range check beyond the control's own
        ' limits.
        mCmdRequest(REQRS_CALI_LINEARITY).val = CStr(nudCaliLinearGainA.Value)
    End Sub

    Private Sub btnCalW33A_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCaliW33A.Click
        mCmdRequest(REQRS_CALI_PRESSOFST).id = "A"
        mCmdRequest(REQRS_CALI_PRESSOFST).val = CStr(nudCaliReg33A.Value)
    End Sub

    Private Sub btnCalW47A_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCaliW47A.Click
        mCmdRequest(REQRS_CALI_AVERAGING).id = "A"
        ' Packs the layout Read_Reg47 unpacks: pressure count in the upper byte, flow count in the
        ' lower. Example: press 10 and flow 5 give 2565. Both must stay within 0 to 255 or the
        ' bytes overlap.
        mCmdRequest(REQRS_CALI_AVERAGING).val = CStr((CLng(nudCaliAvePressA.Value) << 8) + nudCaliAveFlowA.Value)
    End Sub

    Private Sub btnCalAveMinA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCaliAveMinA.Click
        ' Only the controls change; nothing is queued until the averaging write button is pressed.
        Me.nudCaliAvePressA.Value = nudCaliAvePressA.Minimum
        Me.nudCaliAveFlowA.Value = nudCaliAveFlowA.Minimum
    End Sub

    Private Sub btnCalAveMaxA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCaliAveMaxA.Click
        nudCaliAvePressA.Value = nudCaliAvePressA.Maximum
        nudCaliAveFlowA.Value = nudCaliAveFlowA.Maximum
    End Sub

    ''' <summary>
    ''' Handles both the 25C and 12C buttons, so both queue 16000 for unit C.
    ''' </summary>
    Private Sub btnCalFlow25C_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCaliFlow25C.Click, btnCaliFlow12C.Click
        mCmdRequest(REQRS_CALI_SETPT).id = "C"
        mCmdRequest(REQRS_CALI_SETPT).val = "16000"
    End Sub

    Private Sub btnCalFlow50C_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCaliFlow50C.Click
        mCmdRequest(REQRS_CALI_SETPT).id = "C"
        mCmdRequest(REQRS_CALI_SETPT).val = "32000"
    End Sub

    Private Sub btnCalFlow75C_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCaliFlow75C.Click
        mCmdRequest(REQRS_CALI_SETPT).id = "C"
        mCmdRequest(REQRS_CALI_SETPT).val = "48000"
    End Sub

    Private Sub btnCalFlowFSC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCaliFlowFSC.Click
        mCmdRequest(REQRS_CALI_SETPT).id = "C"
        mCmdRequest(REQRS_CALI_SETPT).val = CStr(SETPOINT_GAIN_FS)
    End Sub

    Private Sub btnCalFlow00C_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalFlow00C.Click
        mCmdRequest(REQRS_CALI_SETPT).id = "C"
        mCmdRequest(REQRS_CALI_SETPT).val = "0"
    End Sub

    Private Sub btnCalFlowNC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCaliFlowNC.Click
        ' Same scaling and prompt as the unit A version, but using unit C's full-scale label and
        ' flow text.
        If IsNumeric(lblCaliFSC.Text) AndAlso 0 < CInt(lblCaliFSC.Text) Then
            If txtCaliFlowNC.Text <> "" Then
                If IsNumeric(txtCaliFlowNC.Text) Then
                    mCmdRequest(REQRS_CALI_SETPT).id = "C"
                    mCmdRequest(REQRS_CALI_SETPT).val = CStr(CDbl(txtCaliFlowNC.Text) * SETPOINT_GAIN_FS / CDbl(lblCaliFSC.Text))
                End If
            End If
        Else
            MessageBox.Show(btnCaliStart.Text & "ボタンを押して製品情報を取得してください。")
        End If
    End Sub

    Private Sub txtCaliCommand_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCaliCommand.KeyDown
        Dim _returnOK As Boolean = False
        Dim _txtReceived As String = ""

        ' The port check runs before the key test, so with the port closed every keystroke returns
        ' early. With it open, only plain Enter sends the box text as a raw command with an empty
        ' id, and the reply goes to dispHistory.
        If Not IsPortOpen() Then Exit Sub

        Try
            If e.KeyData = Keys.Enter Then
                _returnOK = mSerialPort.WriteCommand("", txtCaliCommand.Text, _txtReceived)
                dispHistory(_txtReceived)
                txtCaliCommand.Focus()
            End If
        Catch ex As Exception
            ShowWarningMessage(ex, Me.Name, "txtCaliCommand_KeyDown")
        End Try
    End Sub

    Private Sub btnCaliSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCaliSend.Click
        Dim _returnOK As Boolean = False
        Dim _txtReceived As String = ""

        If Not IsPortOpen() Then Exit Sub

        Try
            ' Same raw send as pressing Enter in txtCaliCommand, except that focus moves to the
            ' button.
            _returnOK = mSerialPort.WriteCommand("", txtCaliCommand.Text, _txtReceived)
            dispHistory(_txtReceived)
            btnCaliSend.Focus()
        Catch ex As Exception
            ShowWarningMessage(ex, Me.Name, "btnCaliSend_Click")
        End Try
    End Sub

End Class

' Covers the form's calibration register readout, calibration history box, receive-log toggle,
' monitor grid editing, chart x-offset and disposal. Double-clicking an enabled row's setpoint or
' fluid cell opens a dialog, then compares the result with the grid value. A change is stored as
' an id and value pair in mCmdRequest, which this code only writes. ChangeSetPoint and
' ChangeGasNumber are read right after their dialogs close, so whatever they hold then decides the
' request. pDrawXOffset gives the chart's starting x-offset, which is zero whenever scrolling, a
' log start time or a finished log applies.
Imports System.IO.Ports
Imports FlowViewer.clsDevice
Imports FlowViewer.clsUnit
Imports FlowViewer.Common
Imports FlowViewer.SignalBuilder

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private Sub Get_MonitorRegister()
        '--- Read RegNumber 8,9,10,11,13,31 value --- [2020/08/27]
        Dim slave As String = "A"
        ' Each of registers 8, 9, 10, 11, 13 and 31 on slave "A" is read in turn. The label's text
        ' is the starting value, and whatever val holds after Read_RegN is written back to the
        ' same label.
        Dim start_address As Integer = 8
        ' The label text is converted implicitly to Integer, so the label must hold numeric text
        ' or the conversion fails before any read.
        Dim val As Integer = lblCaliRegVal8.Text
        Dim str As String = ""
        Read_RegN(slave, start_address, val, str)
        lblCaliRegVal8.Text = val

        slave = "A"
        start_address = 9
        val = lblCaliRegVal9.Text
        str = ""
        Read_RegN(slave, start_address, val, str)
        lblCaliRegVal9.Text = val

        slave = "A"
        start_address = 10
        val = lblCaliRegVal10.Text
        str = ""
        Read_RegN(slave, start_address, val, str)
        lblCaliRegVal10.Text = val

        slave = "A"
        start_address = 11
        val = lblCaliRegVal11.Text
        str = ""
        Read_RegN(slave, start_address, val, str)
        lblCaliRegVal11.Text = val

        slave = "A"
        start_address = 13
        val = lblCaliRegVal13.Text
        str = ""
        Read_RegN(slave, start_address, val, str)
        lblCaliRegVal13.Text = val

        slave = "A"
        start_address = 31
        val = lblCaliRegVal31.Text
        str = ""
        Read_RegN(slave, start_address, val, str)
        lblCaliRegVal31.Text = val
    End Sub

    '----------------------------------
    ' 顯示History
    '----------------------------------
    Private Sub dispHistory(ByVal _text As String)
        ' Each entry ends with vbCrLf, so every call adds exactly one line.
        rtbCaliHistory.Text += _text & vbCrLf
        ' MaxLength is at least the text length, so the caret lands at the end and ScrollToCaret
        ' brings the newest line into view.
        rtbCaliHistory.SelectionStart = rtbCaliHistory.MaxLength
        rtbCaliHistory.Focus()
        rtbCaliHistory.ScrollToCaret()
    End Sub

    '--- Clear History.
    Private Sub btnCaliClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCaliClear.Click
        rtbCaliHistory.Clear()
    End Sub

    '--- [2016/11/30]
    Private Sub chkReceiveLog_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkReceiveLog.CheckedChanged
        ' Unchecking both disables and hides the receive log.
        rtbReceiveLog.Enabled = chkReceiveLog.Checked
        rtbReceiveLog.Visible = chkReceiveLog.Checked
    End Sub

    Private Sub dgvMonitor1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvMonitor1.CellDoubleClick
        Dim dgv As DataGridView = CType(sender, DataGridView)
        ' Only rows whose check column is True respond, and only a selected setpoint or fluid cell
        ' does anything.
        If dgv(DGV_INDEX_CHECK, dgv.CurrentRow.Index).Value = True Then
            Dim unit As clsUnit
            Dim unitId As String, oldSetpoint As String, oldGas As String
            If dgv(DGV_INDEX_SETPT, dgv.CurrentRow.Index).Selected Then
                oldSetpoint = dgv(DGV_INDEX_SETPT, dgv.CurrentRow.Index).Value
                ' A non-numeric setpoint cell opens no dialog and queues nothing.
                If IsNumeric(oldSetpoint) Then
                    unitId = dgv(DGV_INDEX_ID, dgv.CurrentRow.Index).Value
                    Using frm As New frmSetPoint(unitId, oldSetpoint)
                        ' Exit Sub inside Using still disposes the dialog, and a cancelled dialog
                        ' leaves mCmdRequest unchanged.
                        If frm.ShowDialog() <> DialogResult.OK Then Exit Sub
                    End Using
                    ' A request is queued only when the dialog was accepted and the value changed. Slot 3 carries
                    ' setpoint changes, and a later edit overwrites a request still pending in
                    ' that slot.
                    If oldSetpoint <> ChangeSetPoint Then
                        mCmdRequest(REQRS_USER_SETPT).id = unitId
                        mCmdRequest(REQRS_USER_SETPT).val = ChangeSetPoint
                    End If
                End If
            ElseIf dgv(DGV_INDEX_FLUID, dgv.CurrentRow.Index).Selected Then
                oldGas = dgv(DGV_INDEX_FLUID, dgv.CurrentRow.Index).Value
                unitId = dgv(DGV_INDEX_ID, dgv.CurrentRow.Index).Value
                ' The unit comes from mHTUnitInfo by its grid id. Its SoftVerMajor is passed to
                ' the gas dialog.
                unit = CType(mHTUnitInfo(unitId), clsUnit)
                Using frm As New frmGasSelect(unitId, oldGas, unit.SoftVerMajor)
                    If frm.ShowDialog() <> DialogResult.OK Then Exit Sub
                End Using
                ' Compares names, not numbers: the old cell text is checked against mGasTable at
                ' the chosen index.
                If oldGas <> mGasTable(ChangeGasNumber) Then
                    mCmdRequest(REQRS_USER_GAS).id = unitId
                    ' The gas request value is "$$" plus the number, so choosing gas 5 queues
                    ' "$$5".
                    mCmdRequest(REQRS_USER_GAS).val = "$$" & CStr(ChangeGasNumber)
                End If
            End If
        End If
    End Sub

    '--- [2018/06/05]
    Public Property ChangeSetPoint() As String
        Set(ByVal value As String)
            mNewSetpoint = value
        End Set
        Get
            Return mNewSetpoint
        End Get
    End Property

    '--- [2019/01/28]
    Public Property ChangeGasNumber() As Integer
        Set(ByVal value As Integer)
            mNewGasNumber = value
        End Set
        Get
            Return mNewGasNumber
        End Get
    End Property

    Private Property pDeviceIndex() As Int32
        Set(ByVal Value As Int32)
            mDeviceIndex = Value
        End Set
        Get
            Return mDeviceIndex
        End Get
    End Property

    '--- 2018/07/11
    '--- 1. 避免曲線接續畫畫時畫到圖外面
    '--- 2. 避免曲線接續畫畫時造成畫面過度閃動
    '--- 3. 情況一
    '------- 如果捲軸已勾選啟動，畫入的每點座標固定0秒
    '--- 4. 情況二
    '------- 如果Log Start有設定時間，就不是接續畫畫，畫入的每點座標固定0秒，(就是繪圖時就收到Log時間從新開始畫)
    '--- 5. 情況三
    '------- 如果有要求Log，資料驅動就會設定mBlnLogFinish = True，此源起於要求記錄log。
    '------- 畫入的每點座標固定0秒，(就是繪圖時要求Log時要隨時從新開始畫，否則就會畫到圖外面)
    '--- 6. 情況SysTickTimer_Elapsed，資料處理會自動執行並把資料取走，可不理會。
    '------- 但SysTickTimer_Elapsed卻也是呼叫繪圖主程式
    '--- 7. 每點座標固定秒數零，能意減低主程式因接續畫畫過度閃動的原因。
    Private ReadOnly Property pDrawXOffset() As Integer
        Get
            ' Checks run in this order and the first match returns 0. Only when scrolling, log
            ' start and mBlnLogFinish are all off does nudDrawXOffset apply.
            If chkScrollBar.Checked Then Return 0 '--- 情況一
            If dtpLogStart.Checked Then Return 0 '--- 情況二
            If mBlnLogFinish = True Then Return 0 '--- 情況三
            ' nudDrawXOffset.Value is a Decimal and is converted implicitly to Integer here.
            Return nudDrawXOffset.Value '--- 情況四
        End Get
    End Property

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

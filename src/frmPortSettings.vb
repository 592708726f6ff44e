Option Explicit On
Option Infer Off
Public Class frmPortSettings
    ''' <summary>
    ''' The caller's settings object, which the dialog edits in place; Cancel leaves it unchanged.
    ''' </summary>
    Private mSerialPort As clsSerialPort

    Public Sub New(ByVal _serialPort As clsSerialPort)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        mSerialPort = _serialPort
    End Sub

    Private Sub frmPortSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The machine's ports, and the current name when it is not among them.
            cmbPortName.Items.AddRange(System.IO.Ports.SerialPort.GetPortNames())
            ' Adding the current name means it can still be selected below when this machine lacks
            ' that port.
            If Not cmbPortName.Items.Contains(mSerialPort.PortName) Then cmbPortName.Items.Add(mSerialPort.PortName)
            cmbPortName.SelectedItem = mSerialPort.PortName
            cmbBaudRate.SelectedItem = mSerialPort.BaudRate.ToString
            cmbDataBits.SelectedItem = mSerialPort.DataBits.ToString
            cmbParity.SelectedItem = mSerialPort.Parity
            cmbStopBits.SelectedItem = mSerialPort.StopBits
            ' Clamped because a NumericUpDown throws on a value outside Minimum..Maximum; a cycle
            ' below Minimum shows as Minimum.
            nudRequestCycle.Value = Math.Min(Math.Max(mSerialPort.RequestCycle, nudRequestCycle.Minimum), nudRequestCycle.Maximum)
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, Me.Name, "frmPortSettings_Load")
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' A setting is written only when the user chose one; an empty name or an unselected
            ' list (index -1) keeps the current value.
            If cmbPortName.Text <> "" Then mSerialPort.PortName = cmbPortName.Text
            If cmbBaudRate.SelectedIndex <> -1 Then
                mSerialPort.BaudRate = cmbBaudRate.Text
                ' The list position is stored beside the rate text.
                mSerialPort.BaudRateIndex = cmbBaudRate.SelectedIndex
            End If
            If cmbDataBits.SelectedIndex <> -1 Then mSerialPort.DataBits = cmbDataBits.Text
            If cmbParity.SelectedIndex <> -1 Then mSerialPort.Parity = cmbParity.Text
            If cmbStopBits.SelectedIndex <> -1 Then mSerialPort.StopBits = cmbStopBits.Text
            mSerialPort.RequestCycle = Convert.ToInt32(nudRequestCycle.Value)
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, Me.Name, "btnOK_Click")
        End Try
        ' The dialog closes even after a failed assignment, so settings written before the failure
        ' stay applied.
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class

' Edits a clsDataLog object in a dialog: loading copies its values into the controls, and OK
' writes the controls back into the same object. Each radio button's Tag holds the code stored for
' that choice. ReflectSettings turns a stored code back into a checked button and falls back to a
' default button for unknown codes. The two duration buttons decide whether the minutes box or the
' start/end time boxes can be edited. Exceptions go to frmMain.ShowWarningMessage and are not
' rethrown, and Cancel closes without changing the object.
Option Explicit On
Option Infer Off
Public Class frmLogSettings
    ''' <summary>
    ''' The form keeps the caller's object, so the assignments in btnOK_Click change the caller's
    ''' settings directly.
    ''' </summary>
    Private mDataLog As clsDataLog
    Private mDeviceName As String = ""

    Public Sub New(ByRef _datalog As clsDataLog)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Try
            mDataLog = _datalog
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, Me.Name, "New")
        End Try
    End Sub

    Private Sub frmLogSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The controls are filled before the title is set.
            Call ReflectSettings()
            Me.Text = Me.Text + " " & mDeviceName
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, Me.Name, "frmLogSettings_Load")
        End Try
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Try
            Using fbd As New FolderBrowserDialog()
                If System.Windows.Forms.DialogResult.OK = fbd.ShowDialog() Then
                    txtSaveFolder.Text = fbd.SelectedPath
                    ' Makes the folder end with a backslash, so "C:\Logs" becomes "C:\Logs\",
                    ' while a drive root such as "C:\" is left as it is.
                    If Strings.Right(txtSaveFolder.Text, 1) <> "\" Then
                        txtSaveFolder.Text += "\"
                    End If
                End If
            End Using
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, Me.Name, "btnBrowse_Click")
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' Each pair of radio buttons stores the Tag of the checked button, and the other
            ' button's Tag is taken whenever the first one is not checked.
            mDataLog.SaveFolder = txtSaveFolder.Text
            If rdoSaveMethodEvery.Checked Then
                mDataLog.SaveMethod = rdoSaveMethodEvery.Tag
            Else
                mDataLog.SaveMethod = rdoSaveMethodContinuance.Tag
            End If
            If rdoTimeStampPC.Checked Then
                mDataLog.TimeStamp = rdoTimeStampPC.Tag
            Else
                mDataLog.TimeStamp = rdoTimeStampZero.Tag
            End If
            If rdoDurMinutes.Checked Then
                mDataLog.LogMethod = rdoDurMinutes.Tag
            Else
                mDataLog.LogMethod = rdoDurTime.Tag
            End If
            mDataLog.LogMinutes = Convert.ToInt32(nudDurMinute.Value)
            ' The hour and minute boxes become a time of day with zero seconds, so 8 and 30 give
            ' 08:30:00.
            mDataLog.LogStartTime = New System.TimeSpan(Convert.ToInt32(nudMonStrH.Value), Convert.ToInt32(nudMonStrM.Value), 0)
            mDataLog.LogEndTime = New System.TimeSpan(Convert.ToInt32(nudMonEndH.Value), Convert.ToInt32(nudMonEndM.Value), 0)

            If rdoLogIntervalSync.Checked Then
                mDataLog.LogCycle = rdoLogIntervalSync.Tag
            Else
                mDataLog.LogCycle = rdoLogIntervalFree.Tag
            End If
            mDataLog.LogCycleSec = Convert.ToSingle(nudLogInterval.Value)

        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, Me.Name, "btnOK_Click")
        End Try
        ' Close is outside the Try, so the dialog closes on success and on error, and fields
        ' assigned before a failure keep their new values.
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' ログ設定の状態を反映
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReflectSettings()
        Try
            txtSaveFolder.Text = mDataLog.SaveFolder
            ' A stored code that matches no Tag falls to Case Else, which checks that pair's
            ' default button.
            Dim tmp As Integer = mDataLog.SaveMethod
            Select Case tmp
                Case rdoSaveMethodEvery.Tag
                    rdoSaveMethodEvery.Checked = True
                Case rdoSaveMethodContinuance.Tag
                    rdoSaveMethodContinuance.Checked = True
                Case Else
                    rdoSaveMethodContinuance.Checked = True
            End Select
            tmp = mDataLog.TimeStamp
            Select Case tmp
                Case rdoTimeStampPC.Tag
                    rdoTimeStampPC.Checked = True
                Case rdoTimeStampZero.Tag
                    rdoTimeStampZero.Checked = True
                Case Else
                    rdoTimeStampPC.Checked = True
            End Select

            tmp = mDataLog.LogMethod
            Select Case tmp
                Case rdoDurMinutes.Tag
                    rdoDurMinutes.Checked = True
                Case rdoDurTime.Tag
                    rdoDurTime.Checked = True
                Case Else
                    rdoDurMinutes.Checked = True
            End Select
            ' NumericUpDown throws when a value is outside its Minimum/Maximum range, and the
            ' Catch then skips every later assignment in this method.
            nudDurMinute.Value = mDataLog.LogMinutes
            Dim ts As System.TimeSpan
            ts = mDataLog.LogStartTime
            nudMonStrH.Value = ts.Hours
            nudMonStrM.Value = ts.Minutes
            ts = mDataLog.LogEndTime
            nudMonEndH.Value = ts.Hours
            nudMonEndM.Value = ts.Minutes

            tmp = mDataLog.LogCycle
            Select Case tmp
                Case rdoLogIntervalSync.Tag
                    rdoLogIntervalSync.Checked = True
                Case rdoLogIntervalFree.Tag
                    rdoLogIntervalFree.Checked = True
                Case Else
                    rdoLogIntervalSync.Checked = True
            End Select
            ' Values below the box's minimum are raised to it, so a minimum of 1 shows a stored
            ' 0.5 as 1. This value is only written back to the object if the user presses OK.
            If Convert.ToSingle(nudLogInterval.Minimum) <= mDataLog.LogCycleSec Then
                nudLogInterval.Value = mDataLog.LogCycleSec
            Else
                nudLogInterval.Value = nudLogInterval.Minimum
            End If
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, Me.Name, "ReflectSettings")
        End Try
    End Sub

    ''' <summary>
    ''' 指定時間のとき
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdoDurMinutes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDurMinutes.CheckedChanged
        ' The handler ignores the Checked state and enables only the minutes box, which locks the
        ' four start/end boxes.
        nudDurMinute.Enabled = True
        nudMonStrH.Enabled = False
        nudMonStrM.Enabled = False
        nudMonEndH.Enabled = False
        nudMonEndM.Enabled = False
    End Sub

    ''' <summary>
    ''' 期間指定のとき
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdoDurTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDurTime.CheckedChanged
        ' This is the reverse of rdoDurMinutes_CheckedChanged: the start/end boxes are enabled and
        ' the minutes box is locked.
        nudDurMinute.Enabled = False
        nudMonStrH.Enabled = True
        nudMonStrM.Enabled = True
        nudMonEndH.Enabled = True
        nudMonEndM.Enabled = True
    End Sub


End Class

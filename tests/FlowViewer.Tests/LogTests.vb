' Runs the logger against the shared device and reads back the CSV files it writes, one folder
' FV2_<id> per unit under a fresh temp folder, decoded as code page 932. Settings go in through
' the real dialog, whose handler fills its fields and presses OK. The tests then poll until enough
' rows exist. One test sets a clsDataLog's private start time directly, and one checks the
' settings files left after closing.
Imports System.IO
Imports System.Text

<Collection("device")>
Public Class LogTests
    Private Shared ReadOnly ShiftJis As Encoding = Encoding.GetEncoding(932)

    ''' <summary>Sets the log settings through 設定 > ログ設定 and its OK button.</summary>
    Private Shared Sub SetLog(ByVal f As FlowViewer.frmMain, ByVal folder As String, ByVal setup As Action(Of FlowViewer.frmLogSettings))
        ' The handler is registered before the menu click so it is in place when the dialog
        ' appears; it sets the folder, then the caller's choices, then presses OK.
        UiThread.WhenShown(Of FlowViewer.frmLogSettings)(Sub(d)
                                                            d.txtSaveFolder.Text = folder
                                                            setup(d)
                                                            d.btnOK.PerformClick()
                                                        End Sub)
        f.mnuLogSettings.PerformClick()
    End Sub

    Private Shared Function NewFolder() As String
        ' The trailing slash matters because LogLines joins the folder and FV2_<id> with no
        ' separator, and the same text goes into the dialog's folder field.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "fvlog-" & Guid.NewGuid().ToString("N")) & "/"
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    Private Shared Function LogLines(ByVal folder As String, ByVal id As String) As String()
        ' Returns an empty array while the unit folder or its first CSV file does not exist yet,
        ' so polling conditions can call it before the first write.
        Dim files() As String = If(Directory.Exists(folder & "FV2_" & id), Directory.GetFiles(folder & "FV2_" & id, "*.csv"), New String() {})
        If files.Length = 0 Then Return New String() {}
        ' FileShare.ReadWrite lets the file be read while the program still holds it open for
        ' writing.
        Using fs As New FileStream(files(0), FileMode.Open, FileAccess.Read, FileShare.ReadWrite), r As New StreamReader(fs, ShiftJis)
            ' Splitting on both line ends and dropping empty entries means a trailing line end
            ' adds no line.
            Return r.ReadToEnd().Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

    <Fact>
    Public Sub ARunWithSpanZeroLogsEachUnitToTheNewFolderUntilStopped()
        UiThread.Run(Sub()
                         Dim f = UiThread.OpenWith("A", "B")
                         Dim folder As String = NewFolder()
                         SetLog(f, folder, Sub(d)
                                               d.rdoSaveMethodEvery.Checked = True
                                               d.rdoTimeStampPC.Checked = True
                                               d.rdoDurMinutes.Checked = True
                                               d.nudDurMinute.Value = 0
                                               d.rdoLogIntervalSync.Checked = True
                                           End Sub)
                         Dim gridA() As String = Nothing
                         UiThread.RunRequests(f, Function()
                                                     ' Four lines mean the header and three rows.
                                                     If LogLines(folder, "B").Length < 4 Then Return False
                                                     gridA = {"ColumnDisp1", "ColumnDisp2", "ColumnDisp3", "ColumnDisp4", "ColumnSetpt", "ColumnGas"}.Select(Function(c) Cell(f, c, "A")).ToArray()
                                                     Return True
                                                 End Function)
                         Dim a() As String = LogLines(folder, "A")
                         Dim b() As String = LogLines(folder, "B")
                         Assert.Equal("No,日付,時間,マスフロー,体積流量,圧力,温度,セットポイント,流体", a(0))
                         Assert.True(b.Length >= 4, String.Join(" | ", b))
                         ' The columns after No, date and time must match A's grid cells, in the
                         ' header's order: mass, volume, pressure, temperature, setpoint, fluid.
                         Assert.Equal(String.Join(",", gridA), String.Join(",", a.Last().Split(","c).Skip(3)))
                         Assert.Equal("1", a(1).Split(","c)(0))
                         ' B is a liquid meter: no mass field (0), volume 5.02 × 14.696 / 14.85 ≈
                         ' 4.968, pressure 14.7 + 0.3 × 0.5 = 14.85, and no setpoint (---).
                         Assert.Equal("0,4.968,14.85,25.00,---,Water", String.Join(",", b(1).Split(","c).Skip(3)))
                     End Sub)
    End Sub

    <Fact>
    Public Sub EveryNSecondsWritesRowsOnlyInsideTheWindowAndNSecondsApart()
        UiThread.Run(Sub()
                         Dim f = UiThread.OpenWith("A")
                         ' A window that opens in two minutes: the run waits and writes no row.
                         Dim folder As String = NewFolder()
                         Dim opens As DateTime = DateTime.Now.AddMinutes(2)
                         SetLog(f, folder, Sub(d)
                                               d.rdoSaveMethodEvery.Checked = True
                                               d.rdoTimeStampZero.Checked = True
                                               d.rdoDurTime.Checked = True
                                               d.nudMonStrH.Value = opens.Hour
                                               d.nudMonStrM.Value = opens.Minute
                                               d.nudMonEndH.Value = 23
                                               d.nudMonEndM.Value = 59
                                               d.rdoLogIntervalFree.Checked = True
                                               d.nudLogInterval.Value = 0.5D
                                           End Sub)
                         Dim waitUntil As DateTime = DateTime.Now.AddSeconds(3)
                         UiThread.RunRequests(f, Function() DateTime.Now > waitUntil)
                         ' One line is the header alone: the file exists before the window opens,
                         ' but it holds no row.
                         Assert.Equal(1, LogLines(folder, "A").Length)
                         ' A window that is open: rows 2 seconds apart, counted from the run's start.
                         folder = NewFolder()
                         ' Only the window start and the interval change; the zero-based stamps
                         ' expected below depend on the first call's choices still holding.
                         SetLog(f, folder, Sub(d)
                                               d.nudMonStrH.Value = 0
                                               d.nudMonStrM.Value = 0
                                               d.nudLogInterval.Value = 2
                                           End Sub)
                         UiThread.RunRequests(f, Function() LogLines(folder, "A").Length >= 4)
                         ' The third field is the time since the run's start, so with a 2 s
                         ' interval the first rows read 0, 2 and 4 seconds.
                         Assert.Equal({"00:00:00", "00:00:02", "00:00:04"}, LogLines(folder, "A").Skip(1).Take(3).Select(Function(l) l.Split(","c)(2)).ToArray())
                     End Sub)
    End Sub

    <Fact>
    Public Sub TimeFromTheStartCountsHoursPastADay()
        UiThread.Run(Sub()
                         Dim log As New FlowViewer.clsDataLog(0) With {.TimeStamp = FlowViewer.clsDataLog.TIMESTAMP_ZEROSTART}
                         ' Setting the private start time to 25 h 2 min ago removes any need to
                         ' wait.
                         log.GetType().GetField("mStartDateTime", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(log, DateTime.Now.AddHours(-25).AddMinutes(-2))
                         Dim d As String = "", t As String = ""
                         log.GetTimeStamp(d, t)
                         ' Hours run past 24 instead of wrapping into a day; the few milliseconds
                         ' since the set still read as 00 seconds.
                         Assert.Equal("25:02:00", t)
                     End Sub)
    End Sub

    <Fact>
    Public Sub ClosingAfterARunOfUnderASecondSavesTheSettings()
        UiThread.Run(Sub()
                         Dim f = UiThread.OpenWith("A")
                         Dim start As DateTime = DateTime.Now
                         ' The condition is true on its first check, so the run ends almost at
                         ' once and the close follows.
                         UiThread.RunRequests(f, Function() True)
                         f.Close()
                         Dim system As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "FlowViewer", "System")
                         For Each name As String In {"env_port.dat", "env_logger0.dat", "env_form.dat"}
                             Assert.True(File.GetLastWriteTime(Path.Combine(system, name)) >= start.AddSeconds(-1), name)
                         Next
                     End Sub)
    End Sub
End Class

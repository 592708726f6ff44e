<Collection("device")>
Public Class UserTests
    Private ReadOnly mDevice As StandInDevice

    Public Sub New(ByVal device As StandInDevice)
        mDevice = device
    End Sub

    Private Function Sent(ByVal since As DateTime, ByVal command As String) As Boolean
        ' True if the exact command text appears among those logged at or after since; no partial
        ' match.
        Return mDevice.Commands(since).Contains(command)
    End Function

    <Fact>
    Public Sub ThePanelsCommandsReachTheUnitAndItsStateShows()
        UiThread.Run(Sub()
                         Dim f = UiThread.OpenWith("A")
                         f.tabMain.SelectedIndex = 2
                         ' Taken before any click so that Sent(t, ...) cannot match commands left
                         ' by an earlier test on the shared device.
                         Dim t As DateTime = DateTime.Now
                         Dim total As Double
                         Dim shown() As Object = Nothing
                         UiThread.RunSteps(f, 60,
                            Stage(Sub() f.cmbUserUnitID1.SelectedItem = "A", Function() f.lblUserScale1.Text = "100SLPM" AndAlso f.lblUserMassUnit1.Text = "SLPM"),
                            Stage(Sub()
                                      shown = {f.nudUserZeroBand1.Value, f.nudUserFlowAve1.Value, f.nudUserPressAve1.Value}
                                      f.btnUserTare1.PerformClick()
                                  End Sub, Function() Sent(t, "A$$V") AndAlso Cell(f, "ColumnDisp1", "A") = "0.00"),
                            Stage(Sub()
                                      f.nudUserSetpt1.Value = 40
                                      f.btnUserSetptWr1.PerformClick()
                                  End Sub, Function() Sent(t, "A25600") AndAlso Cell(f, "ColumnSetpt", "A") = "40.00" AndAlso CDbl(Cell(f, "ColumnDisp1", "A")) > 39),
                            Stage(Sub()
                                      ' The running total is read before the reset so the
                                      ' condition can require it to fall.
                                      total = CDbl(f.lblUserTotal1.Text)
                                      f.btnUserReset1.PerformClick()
                                  End Sub, Function() Sent(t, "A$$T") AndAlso CDbl(f.lblUserTotal1.Text) < total),
                            Stage(Sub()
                                      ' Zero band and flow average each have their own write
                                      ' button; the condition checks both resulting register
                                      ' writes, 124 and 47.
                                      f.nudUserZeroBand1.Value = 1.5D
                                      f.btnUserZeroBandWr1.PerformClick()
                                      f.nudUserFlowAve1.Value = 20
                                      f.btnUserFlowAveWr1.PerformClick()
                                  End Sub, Function() Sent(t, "A$$W124=60") AndAlso Sent(t, "A$$W47=1044")),
                            Stage(Sub()
                                      ' The pressure average also writes register 47, so the
                                      ' condition looks for a second W47 value that differs from
                                      ' the one the flow average sent.
                                      f.nudUserPressAve1.Value = 6
                                      f.btnUserPressAveWr1.PerformClick()
                                      ' UserClick is used rather than setting Checked, so the
                                      ' panel reacts as it does to a real click and sends the lock
                                      ' command.
                                      UiThread.UserClick(f.chkUserLock1)
                                  End Sub, Function() Sent(t, "A$$W47=1556") AndAlso Sent(t, "A$$L")),
                            Stage(Sub()
                                      f.cmbUserCategory1.SelectedIndex = 0
                                      f.cmbUserGasSelect1.SelectedItem = "Ar"
                                      f.btnUserGasWr1.PerformClick()
                                      ' Text in the command box goes to the unit unchanged; the
                                      ' condition finds the logged line that pairs this command
                                      ' with the unit's reply.
                                      f.txtUserCommand1.Text = "A$$R125"
                                      f.btnUserCommand1.PerformClick()
                                  End Sub, Function() Sent(t, "A$$1") AndAlso mDevice.Lines(t).Any(Function(l) l.Item2 = "A$$R125 -> A 125 = 1")),
                            Stage(Sub() f.btnUserValveClose1.PerformClick(), Function() Sent(t, "A0") AndAlso Cell(f, "ColumnSetpt", "A") = "0.00"),
                            Stage(Sub()
                                      ' Chosen again, the unit shows what it now holds.
                                      f.nudUserZeroBand1.Value = 0
                                      ' Clearing the selection first makes choosing "A" again a
                                      ' real change, and the zero band was set to 0 so a reload
                                      ' from the unit is visible in the condition.
                                      f.cmbUserUnitID1.SelectedIndex = -1
                                      f.cmbUserUnitID1.SelectedItem = "A"
                                  End Sub, Function() f.nudUserZeroBand1.Value = 1.5D AndAlso f.nudUserFlowAve1.Value = 20 AndAlso f.nudUserPressAve1.Value = 6 AndAlso f.chkUserLock1.Checked),
                            Stage(Sub() UiThread.UserClick(f.chkUserLock1), Function() Sent(t, "A$$U")))
                         Assert.Equal({0.5D, 10D, 4D}, shown)
                     End Sub)
    End Sub

    <Fact>
    Public Sub TheAutomaticSetpointSequenceStepsAndStops()
        UiThread.Run(Sub()
                         Dim f = UiThread.OpenWith("A")
                         f.tabMain.SelectedIndex = 2
                         ' Only the first two steps are filled, 20 then 30 with a value of 1 each;
                         ' steps 3 to 6 are blanked, so the sequence ends after two steps and the
                         ' unit is set back to 0.
                         f.txtUserSetptAuto11.Text = "20"
                         f.nudUserSetptAuto11.Value = 1
                         f.txtUserSetptAuto12.Text = "30"
                         f.nudUserSetptAuto12.Value = 1
                         For Each box In {f.txtUserSetptAuto13, f.txtUserSetptAuto14, f.txtUserSetptAuto15, f.txtUserSetptAuto16}
                             box.Text = ""
                         Next
                         f.nudUserSetptAutoRepeat1.Value = 1
                         ' t covers the whole test for the final order check; t2 later marks when
                         ' the sequence is started.
                         Dim t As DateTime = DateTime.Now
                         Dim t2 As DateTime
                         UiThread.RunSteps(f, 40,
                            Stage(Sub() f.cmbUserUnitID1.SelectedItem = "A", Function() f.btnUserSetptAuto1Start.Enabled),
                            Stage(Sub() f.btnUserSetptAuto1Start.PerformClick(), Function() f.btnUserSetptAuto1Start.Enabled),
                            Stage(Sub()
                                      t2 = DateTime.Now
                                      f.btnSetptAuto1Start.PerformClick()
                                  End Sub, Function() Sent(t2, "A12800")),
                            Stage(Sub() f.btnUserSetptAuto1Stop.PerformClick(), Function() Sent(t2, "A0") AndAlso f.btnUserSetptAuto1Start.Enabled))
                         ' 20, then 30 (19200 counts), then 0 when the steps run out.
                         Dim setpoints = mDevice.Commands(t).Where(Function(c) c = "A12800" OrElse c = "A19200" OrElse c = "A0").ToList()
                         ' The filter keeps only the three setpoint strings in the order sent, and
                         ' Take(3) checks that the first three are step 1, step 2, then zero.
                         Assert.Equal({"A12800", "A19200", "A0"}, setpoints.Take(3).ToArray())
                     End Sub)
    End Sub

    ''' <summary>Double-clicks a cell of unit A's row in the monitor list, as the user does.</summary>
    Private Shared Sub DoubleClickCell(ByVal f As FlowViewer.frmMain, ByVal column As Integer)
        ' Setting CurrentCell first makes the double-clicked cell the current one, as a real
        ' double-click would; row 0 is unit A's row.
        f.dgvMonitor1.CurrentCell = f.dgvMonitor1(column, 0)
        ' OnCellDoubleClick is protected, so it is found through reflection with NonPublic and
        ' Instance and invoked with the same column and row 0.
        f.dgvMonitor1.GetType().GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.dgvMonitor1, {New DataGridViewCellEventArgs(column, 0)})
    End Sub

    <Fact>
    Public Sub TheMonitorListsSetpointAndGasDialogsQueueTheChange()
        UiThread.Run(Sub()
                         Dim f = UiThread.OpenWith("A")
                         Dim t As DateTime = DateTime.Now
                         Dim until As DateTime
                         Dim shown As Decimal
                         UiThread.RunSteps(f, 40,
                            Stage(Sub() Return, Function() Cell(f, "ColumnSetpt", "A") <> "---"),
                            Stage(Sub()
                                      ' The dialog handler is registered before the double-click
                                      ' that opens the dialog, so it is in place when the dialog
                                      ' appears.
                                      UiThread.WhenShown(Of FlowViewer.frmSetPoint)(Sub(d)
                                                                                       d.nudSetptValue.Value = 25
                                                                                       d.btnSetptWrite.PerformClick()
                                                                                   End Sub)
                                      ' Column 8 opens the setpoint dialog and column 3 the gas
                                      ' dialog, as these stages show.
                                      DoubleClickCell(f, 8)
                                  End Sub, Function() Sent(t, "A16000") AndAlso Cell(f, "ColumnSetpt", "A") = "25.00"),
                            Stage(Sub()
                                      ' Opened again and written as it shows, the setpoint stays.
                                      UiThread.WhenShown(Of FlowViewer.frmSetPoint)(Sub(d)
                                                                                       shown = d.nudSetptValue.Value
                                                                                       d.btnSetptWrite.PerformClick()
                                                                                   End Sub)
                                      DoubleClickCell(f, 8)
                                      ' The condition holds only after a full second, which gives
                                      ' any command from the second write time to arrive and
                                      ' change the cell before it is checked.
                                      until = DateTime.Now.AddSeconds(1)
                                  End Sub, Function() DateTime.Now > until AndAlso Cell(f, "ColumnSetpt", "A") = "25.00"),
                            Stage(Sub()
                                      UiThread.WhenShown(Of FlowViewer.frmGasSelect)(Sub(d)
                                                                                        d.cmbSelectGasCategory.SelectedIndex = 0
                                                                                        d.cmbSelectGas.SelectedItem = "C-75"
                                                                                        d.btnSetptWrite.PerformClick()
                                                                                    End Sub)
                                      DoubleClickCell(f, 3)
                                  End Sub, Function() Sent(t, "A$$24") AndAlso Cell(f, "ColumnGas", "A") = "C-75"),
                            Stage(Sub() f.btnUserValveClose1.PerformClick(), Function() True))
                         Assert.Equal(25D, shown)
                     End Sub)
    End Sub

    <Fact>
    Public Sub CancelInTheSetpointAndGasDialogsQueuesNothing()
        UiThread.Run(Sub()
                         Dim f = UiThread.OpenWith("A")
                         Dim t As DateTime
                         Dim until As DateTime
                         UiThread.RunSteps(f, 40,
                            Stage(Sub() Return, Function() Cell(f, "ColumnSetpt", "A") <> "---" AndAlso Cell(f, "ColumnGas", "A") <> "---"),
                            Stage(Sub()
                                      t = DateTime.Now
                                      ' Both dialogs are opened and cancelled within one stage,
                                      ' each with its handler registered before its double-click.
                                      UiThread.WhenShown(Of FlowViewer.frmSetPoint)(Sub(d) d.btnSetptCancel.PerformClick())
                                      DoubleClickCell(f, 8)
                                      UiThread.WhenShown(Of FlowViewer.frmGasSelect)(Sub(d) d.btnSetptCancel.PerformClick())
                                      DoubleClickCell(f, 3)
                                      ' The wait of 1.5 seconds gives any command from either
                                      ' dialog time to be logged before the assertion.
                                      until = DateTime.Now.AddSeconds(1.5)
                                  End Sub, Function() DateTime.Now > until))
                         ' Only the bare "A" command and A$$R reads are filtered out, so any
                         ' setpoint or gas write sent after a cancel makes this set non-empty.
                         Assert.Empty(mDevice.Commands(t).Where(Function(c) c <> "A" AndAlso Not c.StartsWith("A$$R")))
                     End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingALockedUnitOnAPanelSendsNoLockCommand()
        UiThread.Run(Sub()
                         Dim f = UiThread.OpenWith("A")
                         f.tabMain.SelectedIndex = 2
                         f.cmbUserUnitID3.SelectedIndex = -1
                         f.chkUserLock3.Checked = False
                         Dim t, t2, until As DateTime
                         t = DateTime.Now
                         UiThread.RunSteps(f, 40,
                            Stage(Sub() f.cmbUserUnitID1.SelectedItem = "A", Function() f.lblUserScale1.Text = "100SLPM"),
                            Stage(Sub() UiThread.UserClick(f.chkUserLock1), Function() Sent(t, "A$$L")),
                            Stage(Sub()
                                      ' t2 is taken after panel 1 locked the unit, so later lock
                                      ' or unlock commands are counted from here.
                                      t2 = DateTime.Now
                                      f.cmbUserUnitID3.SelectedItem = "A"
                                  End Sub, Function() f.lblUserScale3.Text = "100SLPM"),
                            Stage(Sub() until = DateTime.Now.AddSeconds(0.5), Function() DateTime.Now > until),
                            Stage(Sub() UiThread.UserClick(f.chkUserLock1), Function() Sent(t2, "A$$U")))
                         Assert.True(f.chkUserLock3.Checked)
                         ' Exactly one lock or unlock since t2, the A$$U from panel 1; choosing
                         ' the locked unit on panel 3 shows it locked but sends neither.
                         Assert.Equal(1, mDevice.Commands(t2).Where(Function(c) c = "A$$L" OrElse c = "A$$U").Count)
                     End Sub)
    End Sub

    <Fact>
    Public Sub AnAveragingWriteIsSkippedWhenTheR47ReadFails()
        UiThread.Run(Sub()
                         ' E does not implement R47: its read gets no "=".
                         Dim f = UiThread.OpenWith("A", "E")
                         f.tabMain.SelectedIndex = 2
                         Dim t As DateTime
                         UiThread.RunSteps(f, 40,
                            Stage(Sub() Return, Function() Cell(f, "ColumnState", "E") = "監視中"),
                            Stage(Sub() f.cmbUserUnitID2.SelectedItem = "E", Function() f.lblUserScale2.Text = "100SLPM"),
                            Stage(Sub()
                                      t = DateTime.Now
                                      f.nudUserFlowAve2.Value = 30
                                      f.btnUserFlowAveWr2.PerformClick()
                                  End Sub, Function()
                                               Dim c = mDevice.Commands(t)
                                               ' The condition needs the R47 read and at least one
                                               ' command after its last occurrence, so the form has
                                               ' moved on past the failed read before the
                                               ' assertion.
                                               Return c.Contains("E$$R47") AndAlso c.LastIndexOf("E$$R47") < c.Count - 1
                                           End Function))
                         ' With the R47 read failing, the form sends no register 47 write for unit
                         ' E.
                         Assert.DoesNotContain(mDevice.Commands(t), Function(c) c.StartsWith("E$$W47"))
                     End Sub)
    End Sub
End Class

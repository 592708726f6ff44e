''' <summary>
''' Polls units on the shared device and checks the monitor grid's cells. It also checks the timing
''' of polls, as logged by the device process. The fixture arrives through the constructor, so a
''' test can list the commands received since a time mark.
''' </summary>
<Collection("device")>
Public Class MonitorTests
    Private ReadOnly mDevice As StandInDevice

    Public Sub New(ByVal device As StandInDevice)
        mDevice = device
    End Sub

    <Fact>
    Public Sub RequestsShowTheUnitsReadingsInTheirRows()
        UiThread.Run(Sub()
                         Dim f = UiThread.OpenWith("A", "B")
                         Dim rowA(), rowB() As String
                         UiThread.RunRequests(f, Function()
                                                     ' The cells are copied on the first poll where both
                                                     ' rows read 監視中, so the values compared all come
                                                     ' from that one poll.
                                                     If Cell(f, "ColumnState", "A") <> "監視中" OrElse Cell(f, "ColumnState", "B") <> "監視中" Then Return False
                                                     ' For A, the mass 0.20 is the bias 0.002 × full
                                                     ' scale 100.0, and the pressure 14.70 is 14.7 at
                                                     ' zero flow.
                                                     rowA = {"ColumnGas", "ColumnDisp1", "ColumnDisp2", "ColumnDisp3", "ColumnDisp4", "ColumnSetpt"}.Select(Function(c) Cell(f, c, "A")).ToArray()
                                                     rowB = {"ColumnGas", "ColumnDisp1", "ColumnDisp2", "ColumnDisp3", "ColumnSetpt"}.Select(Function(c) Cell(f, c, "B")).ToArray()
                                                     Return True
                                                 End Function)
                         ' A: a mass controller at setpoint 0 shows its zero offset; B: a liquid meter at half scale.
                         Assert.Equal({"N2", "0.20", "0.20", "14.70", "25.00", "0.00"}, rowA)
                         ' B's flow is 5 of full scale 10.00, so its reading is 5.02 and its
                         ' pressure 14.85. Its volume is 5.02 × 14.696 / 14.85 ≈ 4.968. A liquid
                         ' data line has no mass field, shown as 0.
                         Assert.Equal({"Water", "0", "4.968", "14.85", "---"}, rowB)
                         ' Monitor reset clears the rows.
                         f.btnResetMonitor.PerformClick()
                         Assert.Equal({"---", "0.00"}, {Cell(f, "ColumnGas", "A"), Cell(f, "ColumnDisp3", "A")})
                     End Sub)
    End Sub

    <Fact>
    Public Sub AUnitThatDoesNotAnswerIsPassedOverAndTheOthersKeepTheirCycle()
        UiThread.Run(Sub()
                         Dim f = UiThread.OpenWith("A", "D")
                         Dim start As DateTime = DateTime.Now
                         Dim states() As String = Nothing
                         ' D's model-info read stalls the loop for some seconds; then A is polled every
                         ' other cycle of 100 ms, with D passed over in between.
                         UiThread.RunRequests(f, Function()
                                                     ' A bare "A" is a data poll, the ID with nothing
                                                     ' after it; the wait lasts until eight have arrived
                                                     ' since the mark.
                                                     If mDevice.Commands(start).Where(Function(c) c = "A").Count < 8 Then Return False
                                                     states = {Cell(f, "ColumnState", "A"), Cell(f, "ColumnState", "D")}
                                                     Return True
                                                 End Function, 40)
                         Assert.Equal({"監視中", "無応答"}, states)
                         Dim polls = mDevice.Lines(start).Where(Function(l) l.Item2.StartsWith("A -> ")).Select(Function(l) l.Item1).ToList()
                         Dim gaps = polls.Zip(polls.Skip(1), Function(a, b) (b - a).TotalMilliseconds).ToList()
                         ' Each gap between two A data polls must exceed 120 ms, more than one 100
                         ' ms cycle.
                         Assert.True(gaps.Min() > 120, String.Join(", ", gaps))
                     End Sub)
    End Sub
End Class

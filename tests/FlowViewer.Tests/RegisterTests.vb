' Works the register tab against the shared device: reading all of a unit's registers, reading
' after a monitor reset, an empty cell for a reply without "=", writing after a confirmation, and
' saving the table as CSV. The grid holds registers 1 to 204 in four column pairs of 51 rows.
' Message boxes are answered in advance.
Imports System.IO

<Collection("device")>
Public Class RegisterTests
    Private ReadOnly mDevice As StandInDevice

    Public Sub New(ByVal device As StandInDevice)
        mDevice = device
    End Sub

    ''' <summary>The value shown for a register: 51 rows, in the column pairs A to D.</summary>
    Private Shared Function Shown(ByVal f As FlowViewer.frmMain, ByVal reg As Integer) As String
        ' Register 153 gives 152 \ 51 = 2, column C, at row 152 Mod 51 = 50; register 154 lands in
        ' column D, row 0.
        Return CStr(f.dgvDiag("ColumnVal" & "ABCD"((reg - 1) \ 51), (reg - 1) Mod 51).Value)
    End Function

    ''' <summary>The register tab with the port open, requests stopped, and the unit chosen.</summary>
    Private Shared Function RegisterTab(ByVal id As String) As FlowViewer.frmMain
        Dim f = UiThread.OpenWith("A")
        f.tabMain.SelectedIndex = 3
        f.cmbDiagUnit.SelectedItem = id
        Return f
    End Function

    Private Shared Sub ReadAll(ByVal f As FlowViewer.frmMain)
        ' The answer is queued before the click that shows the message box.
        UiThread.AnswerMessageBox(DialogResult.OK)
        f.btnDiagRead.PerformClick()
    End Sub

    <Fact>
    Public Sub ReadShowsEveryRegisterOfTheUnit()
        UiThread.Run(Sub()
                         Dim f = RegisterTab("A")
                         ' 28696 is (7 << 12) Or 24 for A's MC type code 7, and 10065 is 10000
                         ' plus 65, the character code of A.
                         ReadAll(f)
                         ' A version 6 unit: registers 5 to 153.
                         Assert.Equal({"", "0", "2049", "28696", "10065", "0", ""}, {Shown(f, 4), Shown(f, 5), Shown(f, 32), Shown(f, 74), Shown(f, 76), Shown(f, 153), Shown(f, 154)})
                     End Sub)
    End Sub

    <Fact>
    Public Sub AFirstReadAfterAMonitorResetReadsToTheEnd()
        UiThread.Run(Sub()
                         Dim f = RegisterTab("A")
                         f.btnResetMonitor.PerformClick()
                         ReadAll(f)
                         Assert.Equal("0", Shown(f, 153))
                     End Sub)
    End Sub

    <Fact>
    Public Sub ARegisterWhoseReplyHasNoEqualsShowsNoValue()
        UiThread.Run(Sub()
                         Dim f = RegisterTab("A")
                         ReadAll(f)
                         ' R119 holds 0; R120 is not implemented by the unit.
                         Assert.Equal({"0", ""}, {Shown(f, 119), Shown(f, 120)})
                     End Sub)
    End Sub

    <Fact>
    Public Sub WriteSendsTheValueAfterConfirmationAndShowsItsEcho()
        UiThread.Run(Sub()
                         ' The form opens with A, but the register tab is pointed at C, a mass
                         ' meter.
                         Dim f = RegisterTab("C")
                         Dim t As DateTime = DateTime.Now
                         ' Mistakes the code's own checks catch: a value that is no number, no unit.
                         f.nudDiagReg.Value = 47
                         f.txtDiagCmd.Text = "abc"
                         f.btnDiagWrite.PerformClick()
                         f.txtDiagCmd.Text = "1290"
                         f.cmbDiagUnit.SelectedIndex = -1
                         f.btnDiagWrite.PerformClick()
                         ' Neither bad attempt, the text abc or no unit chosen, may send anything
                         ' to the device.
                         Assert.Empty(mDevice.Commands(t))
                         f.cmbDiagUnit.SelectedItem = "C"
                         UiThread.AnswerMessageBox(DialogResult.Yes)
                         f.btnDiagWrite.PerformClick()
                         ' The reply pads the register number to three digits, and this exchange
                         ' must be the only line logged since the mark.
                         Assert.Equal({"C$$W47=1290 -> C 047 = 1290"}, mDevice.Lines(t).Select(Function(l) l.Item2).ToArray())
                         Assert.Equal("1290", Shown(f, 47))
                     End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesTheTableToTheLogFolder()
        UiThread.Run(Sub()
                         Dim f = RegisterTab("A")
                         ' A known pair in row 0 of column A gives the file a first line to check.
                         f.dgvDiag("ColumnRegA", 0).Value = 1
                         f.dgvDiag("ColumnValA", 0).Value = "7"
                         Dim log As FlowViewer.clsDataLog = CType(UiThread.Field(f, "mDataLog"), FlowViewer.clsDataLog())(0)
                         Dim folder As String = Path.Combine(Path.GetTempPath(), "fvreg-" & Guid.NewGuid().ToString("N")) & "/"
                         ' The folder is not created here, so the save must create it before
                         ' Directory.GetFiles can find the file.
                         log.SaveFolder = folder
                         UiThread.AnswerMessageBox(DialogResult.OK)
                         f.btnDiagSave.PerformClick()
                         Dim files() As String = Directory.GetFiles(folder, "Reg-A-*.csv")
                         Assert.Single(files)
                         Assert.Matches("Reg-A-\d{14}\.csv$", files(0))
                         Dim lines() As String = File.ReadAllLines(files(0), Text.Encoding.GetEncoding(932))
                         ' 204 lines, one per row of the four 51-row column pairs, each holding a
                         ' register and then its value.
                         Assert.Equal(204, lines.Length)
                         Assert.Equal("1,7", lines(0))
                         For i As Integer = 0 To 203
                             Assert.Equal(f.dgvDiag("ColumnReg" & "ABCD"(i \ 51), i Mod 51).Value & "," & Shown(f, i + 1), lines(i))
                         Next
                     End Sub)
    End Sub
End Class

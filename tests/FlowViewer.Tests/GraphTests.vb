' Checks the graph tab against the shared device: new samples must raise the chosen unit's count
' and redraw the picture, a round ending on a silent unit must still redraw, the date pickers must
' follow the shown unit, and scale settings must survive a restart. Graph objects are read by
' reflection from the form's private mGraphic array.
Imports System.Reflection

<Collection("device")>
Public Class GraphTests
    Private Shared Function Graph(ByVal f As FlowViewer.frmMain, ByVal id As String) As FlowViewer.clsGraphic
        ' The array is indexed from the letter A, so "B" gives element 1 and "C" element 2.
        Return CType(UiThread.Field(f, "mGraphic"), FlowViewer.clsGraphic())(AscW(id) - AscW("A"c))
    End Function

    <Fact>
    Public Sub PolledSamplesReachTheChosenUnitsGraphAndAreDrawn()
        UiThread.Run(Sub()
                         Dim f = UiThread.OpenWith("A")
                         f.tabMain.SelectedIndex = 1
                         ' With the image cleared, a non-null image later can only come from a new
                         ' draw.
                         f.picGraph.Image = Nothing
                         Dim before As Integer = Graph(f, "A").StoreIndex
                         ' Three samples past the count taken above, so samples stored before this
                         ' test cannot satisfy the wait.
                         UiThread.RunRequests(f, Function() Graph(f, "A").StoreIndex >= before + 3 AndAlso f.picGraph.Image IsNot Nothing)
                         Assert.Equal("A", f.cmbDeviceName.Text)
                         Assert.True(Graph(f, "A").StoreIndex >= before + 3)
                         Assert.Equal(CStr(Graph(f, "A").StoreIndex), f.lblDataCnt.Text)
                         Assert.NotNull(f.picGraph.Image)
                         f.tabMain.SelectedIndex = 0
                     End Sub)
    End Sub

    <Fact>
    Public Sub TheGraphIsRedrawnWhenTheRoundEndsOnAUnitThatDoesNotAnswer()
        UiThread.Run(Sub()
                         ' D, last in the list, is not held by the stand-in and is passed over.
                         Dim f = UiThread.OpenWith("A", "D")
                         ' The first stage only waits for D's state cell to read 無応答; the second
                         ' shows the graph tab with the first listed unit, clears the picture and
                         ' waits for a new draw.
                         UiThread.RunSteps(f, 40,
                            Stage(Sub() Return, Function() Cell(f, "ColumnState", "D") = "無応答"),
                            Stage(Sub()
                                      f.tabMain.SelectedIndex = 1
                                      f.cmbDeviceName.SelectedIndex = 0
                                      f.picGraph.Image = Nothing
                                  End Sub, Function() f.picGraph.Image IsNot Nothing))
                         f.tabMain.SelectedIndex = 0
                     End Sub)
    End Sub

    <Fact>
    Public Sub TheDatePickersTakeTheShownUnitsSpan()
        UiThread.Run(Sub()
                         Dim f = UiThread.OpenWith("A")
                         ' Two stored samples give A's graph a span of its own before the form is
                         ' opened with B.
                         UiThread.RunRequests(f, Function() Graph(f, "A").StoreIndex >= 2)
                         ' B alone, shown first in the graph's list: its span, not A's, bounds the pickers.
                         f = UiThread.OpenWith("B")
                         f.tabMain.SelectedIndex = 1
                         Dim start As DateTime = DateTime.Now
                         ' Waits until B's last sample is more than 1.5 s past the mark, so B's
                         ' span is newer than anything stored during the earlier wait.
                         UiThread.RunRequests(f, Function() Graph(f, "B").FinishDateTime > start.AddSeconds(1.5))
                         f.tabMain.SelectedIndex = 0
                         Assert.Equal(Graph(f, "B").FinishDateTime, f.dtpLogTerm.MaxDate)
                     End Sub)
    End Sub

    <Fact>
    Public Sub AReadingWithNoDecimalPointSetsWholeNumberScales()
        UiThread.Run(Sub()
                         Dim f = UiThread.MainForm()
                         ' The private method is called directly with a seven-digit reading that
                         ' holds no decimal point.
                         f.GetType().GetMethod("DrawGraphic_FormInit", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {"1234567", "0"})
                         Assert.Equal(0, f.nudFlowMH.DecimalPlaces)
                         Assert.Equal(1D, f.nudFlowMH.Increment)
                     End Sub)
    End Sub

    <Fact>
    Public Sub TheFlowScalesAndClearFlagAreRestoredAtTheNextStart()
        UiThread.Run(Sub()
                         Dim f = UiThread.MainForm()
                         f.nudFlowMH.Value = 80
                         f.nudFlowML.Value = -3
                         f.chkGraphClear.Checked = Not f.chkGraphClear.Checked
                         Dim clear As Boolean = f.chkGraphClear.Checked
                         f.Close()
                         f = UiThread.MainForm()
                         Assert.Equal({80D, -3D}, {f.nudFlowMH.Value, f.nudFlowML.Value})
                         Assert.Equal(clear, f.chkGraphClear.Checked)
                     End Sub)
    End Sub
End Class

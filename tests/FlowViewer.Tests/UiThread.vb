Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test body on one long-lived STA thread, so the program's default form instance
''' (My.Forms, kept per thread) is the same one in every test, as it is in the running program.
''' </summary>
Public Module UiThread
    Private ReadOnly mQueue As New BlockingCollection(Of Action)
    Private mThread As Thread

    Public Sub Run(ByVal body As Action)
        SyncLock mQueue
            If mThread Is Nothing Then
                mThread = New Thread(Sub()
                                         For Each a As Action In mQueue.GetConsumingEnumerable()
                                             a()
                                         Next
                                     End Sub)
                mThread.IsBackground = True
                mThread.SetApartmentState(ApartmentState.STA)
                mThread.Start()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim(False)
            mQueue.Add(Sub()
                           Try
                               body()
                           Catch ex As Exception
                               failure = ex
                           Finally
                               done.Set()
                           End Try
                       End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>The program's own main form, shown as the program shows it.</summary>
    Public Function MainForm() As FlowViewer.frmMain
        Dim f As FlowViewer.frmMain = FlowViewer.My.MyProject.Forms.frmMain
        If Not f.Visible Then f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>A private field of the form, such as its clsSerialPort.</summary>
    Public Function Field(ByVal f As Object, ByVal name As String) As Object
        Return f.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(f)
    End Function

    ''' <summary>Ticks exactly the given units, points the port at the stand-in and opens it.</summary>
    Public Function OpenWith(ByVal ParamArray ids() As String) As FlowViewer.frmMain
        Dim f = MainForm()
        For i As Integer = 0 To 25
            f.dgvMonitor1("ColumnUse", i).Value = ids.Contains(f.dgvMonitor1("ColumnID", i).Value)
        Next
        Dim port As FlowViewer.clsSerialPort = Field(f, "mSerialPort")
        If Not port.IsOpen Then
            port.PortName = StandInDevice.PortName
            f.btnPortOpen.PerformClick()
        End If
        Return f
    End Function

    ''' <summary>
    ''' Starts requests with the program's own button and stops them with it once done() holds or
    ''' the time is up (LogRun keeps the UI thread until then, running a timer through DoEvents).
    ''' </summary>
    Public Sub RunRequests(ByVal f As FlowViewer.frmMain, ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 30)
        Dim deadline As DateTime = DateTime.Now.AddSeconds(seconds)
        Using t As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   If done() OrElse DateTime.Now > deadline Then
                                       t.Stop()
                                       If f.btnRequestStart.Text = "停止" Then f.btnRequestStart.PerformClick()
                                   End If
                               End Sub
            t.Start()
            f.btnRequestStart.PerformClick()
        End Using
    End Sub

    ''' <summary>Runs act on the first open form of type T once it shows (a modal dialog too).</summary>
    Public Sub WhenShown(Of T As Form)(ByVal act As Action(Of T))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dlg As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   If dlg IsNot Nothing AndAlso dlg.Visible Then
                                       timer.Dispose()
                                       act(dlg)
                                   End If
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>A step for RunSteps: what to do, then what must hold before the next step.</summary>
    Public Function Stage(ByVal act As Action, ByVal until As Func(Of Boolean)) As Tuple(Of Action, Func(Of Boolean))
        Return Tuple.Create(act, until)
    End Function

    ''' <summary>Runs requests and takes the steps one after another while they run; fails at a step that does not finish.</summary>
    Public Sub RunSteps(ByVal f As FlowViewer.frmMain, ByVal seconds As Integer, ByVal ParamArray steps() As Tuple(Of Action, Func(Of Boolean)))
        Dim i As Integer = 0
        Dim begun As Boolean = False
        RunRequests(f, Function()
                           If Not begun Then
                               begun = True
                               steps(i).Item1.Invoke()
                           ElseIf steps(i).Item2.Invoke() Then
                               i += 1
                               begun = False
                           End If
                           Return i >= steps.Length
                       End Function, seconds)
        Assert.True(i >= steps.Length, "step " & (i + 1) & " of " & steps.Length & " did not finish")
    End Sub

    ''' <summary>A click as the user gives it (a check box toggles itself, then raises Click).</summary>
    Public Sub UserClick(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Answers the next message box that shows with the given result.</summary>
    Public Sub AnswerMessageBox(ByVal result As DialogResult)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.GetType().Name = "MessageBoxForm" AndAlso x.Visible)
                                   If box IsNot Nothing Then
                                       timer.Dispose()
                                       box.DialogResult = result
                                   End If
                               End Sub
        timer.Start()
    End Sub

    Public Function Cell(ByVal f As FlowViewer.frmMain, ByVal column As String, ByVal id As String) As String
        Return CStr(f.dgvMonitor1(column, AscW(id) - AscW("A"c)).Value)
    End Function
End Module

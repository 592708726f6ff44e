Imports System.Collections.Concurrent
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
End Module

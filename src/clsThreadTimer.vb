''' <summary>
''' Two small timers call a named method on a target object by late binding, passing a copied
''' argument array. clsThreadTimer wraps System.Threading.Timer, which is created stopped and
''' started with a due time and a period. clsServerTimer wraps an auto-resetting
''' System.Timers.Timer, which is started with only an interval. In both, TTStop halts the timer and
''' CallBack runs on a thread-pool thread, so the target method runs off the UI thread.
''' </summary>
Public Class clsThreadTimer
    Private mCallBackObject As New Object
    Private mCallBackMethod As String = ""
    ''' <summary>
    ''' Stays Nothing when no arguments are given, so CallByName then calls the method with no
    ''' arguments.
    ''' </summary>
    Private mCallBackParam() As Object
    Private mTimer As System.Threading.Timer

    Public Sub New(ByVal _callBackObject As Object _
                   , ByVal _callBackMethod As String _
                   , Optional ByVal _callBackParam() As Object = Nothing)
        Try
            mCallBackObject = _callBackObject
            mCallBackMethod = _callBackMethod

            If _callBackParam Is Nothing Then

            Else
                ' Copies the elements into a new array so that later changes to the caller's array
                ' do not reach the timer.
                ReDim mCallBackParam(_callBackParam.Length - 1)
                For i As Integer = 0 To _callBackParam.Length - 1
                    mCallBackParam(i) = _callBackParam(i)
                Next
            End If

            Dim tcb As New System.Threading.TimerCallback(AddressOf CallBack)
            ' Infinite for both due time and period creates the timer stopped; nothing fires until
            ' TTRun.
            mTimer = New System.Threading.Timer(tcb, Nothing, System.Threading.Timeout.Infinite, System.Threading.Timeout.Infinite)
        Catch oExcept As Exception
            MessageBox.Show(oExcept.Message, "clsThreadTimer.New" _
                      , MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' _dueTime is the delay before the first call and _period the gap between calls, both in
    ''' milliseconds; a period of Infinite gives a single call.
    ''' </summary>
    Public Sub TTRun(ByVal _dueTime As Integer, ByVal _period As Integer)

        mTimer.Change(_dueTime, _period)
    End Sub
    'タイマーを停止する
    Public Sub TTStop()
        'タイマーの停止
        mTimer.Change(System.Threading.Timeout.Infinite, System.Threading.Timeout.Infinite)
    End Sub

    'コールバック
    Public Sub CallBack()
        Try
            ' Each tick calls the method by name, so a renamed or misspelt method fails only at
            ' run time, shown here in a message box.
            CallByName(mCallBackObject, mCallBackMethod, CallType.Method, mCallBackParam)
        Catch oExcept As Exception
            MessageBox.Show(oExcept.Message, "clsThreadTimer.CallBack" _
                      , MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class

Public Class clsServerTimer
    Private mCallBackObject As New Object
    Private mCallBackMethod As String = ""
    Private mCallBackParam() As Object
    Private mTimer As System.Timers.Timer

    Public Sub New(ByVal _callBackObject As Object _
                   , ByVal _callBackMethod As String _
                   , Optional ByVal _callBackParam() As Object = Nothing)
        Try
            mCallBackObject = _callBackObject
            mCallBackMethod = _callBackMethod

            If _callBackParam Is Nothing Then

            Else
                ReDim mCallBackParam(_callBackParam.Length - 1)
                For i As Integer = 0 To _callBackParam.Length - 1
                    mCallBackParam(i) = _callBackParam(i)
                Next
            End If

            mTimer = New System.Timers.Timer
            ' CallBack takes no parameters; VB's relaxed delegates let it handle Elapsed without
            ' the sender and event arguments.
            AddHandler mTimer.Elapsed, AddressOf CallBack
            mTimer.AutoReset = True
        Catch oExcept As Exception
            MessageBox.Show(oExcept.Message, "clsTimersTimer.New" _
                      , MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' The interval must be positive, as System.Timers.Timer requires. Re-calling TTRun while
    ''' running changes the interval in place.
    ''' </summary>
    Public Sub TTRun(ByVal _period As Integer)

        mTimer.Interval = _period
        mTimer.Enabled = True
    End Sub
    'タイマーを停止する
    Public Sub TTStop()
        'タイマーの停止
        mTimer.Enabled = False
    End Sub

    'コールバック
    Public Sub CallBack()
        Try
            ' Exceptions from the target are shown in a message box and swallowed, so the timer
            ' keeps ticking.
            CallByName(mCallBackObject, mCallBackMethod, CallType.Method, mCallBackParam)
        Catch oExcept As Exception
            MessageBox.Show(oExcept.Message, "clsTimersTimer.CallBack" _
                      , MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class

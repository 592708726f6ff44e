' Starts socat with a linked pty pair and the FlowDevice program on one end. Each line the program
' prints is recorded with its arrival time. Tests read these lines back, filtered by a time mark,
' to see which commands reached the device and what it replied.
Imports System.Diagnostics
Imports System.IO

''' <summary>
''' The stand-in device (stubs/FlowDevice) on one end of a socat pty pair; the program opens the
''' other end, PortName. Every line the device logs is kept with the time it came.
''' </summary>
Public Class StandInDevice
    Implements IDisposable

    Public Const PortName As String = "/dev/ttyUSB92"
    Private Const DevicePort As String = "/dev/ttyUSB93"
    Private ReadOnly mSocat As Process
    Private ReadOnly mDevice As Process
    Private ReadOnly mLog As New List(Of Tuple(Of DateTime, String))

    Public Sub New()
        ' raw and echo=0 keep the pty from echoing or reworking characters, so each CR-ended
        ' command passes as sent.
        mSocat = Process.Start(New ProcessStartInfo("socat", "pty,link=" & PortName & ",raw,echo=0 pty,link=" & DevicePort & ",raw,echo=0") With {.UseShellExecute = False})
        ' Waits up to 5 s, 50 tries of 100 ms, for socat to make both links.
        For i As Integer = 1 To 50
            If File.Exists(DevicePort) AndAlso File.Exists(PortName) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FlowDevice.exe")
        ' Units A, B, C and E are listed; D is not, so the device never answers it. E leaves
        ' register 47 out.
        mDevice = New Process With {.StartInfo = New ProcessStartInfo("mono", """" & exe & """ " & DevicePort & " A:MC:T B:L C:M E:MC:-47") With {
            .UseShellExecute = False, .RedirectStandardOutput = True}}
        AddHandler mDevice.OutputDataReceived, Sub(s, e)
                                                   If e.Data Is Nothing Then Return
                                                   SyncLock mLog
                                                       mLog.Add(Tuple.Create(DateTime.Now, e.Data))
                                                   End SyncLock
                                               End Sub
        mDevice.Start()
        mDevice.BeginOutputReadLine()
        ' The program prints its port banner only after opening the port; this waits up to 10 s
        ' for that first line.
        For i As Integer = 1 To 100
            If Lines().Count > 0 Then Exit For
            Threading.Thread.Sleep(100)
        Next
    End Sub

    ''' <summary>The commands the device got since a mark, as "cmd -> reply" lines.</summary>
    Public Function Lines(Optional ByVal since As DateTime = Nothing) As List(Of Tuple(Of DateTime, String))
        SyncLock mLog
            Return mLog.Where(Function(l) l.Item1 >= since).ToList()
        End SyncLock
    End Function

    Public Function Commands(Optional ByVal since As DateTime = Nothing) As List(Of String)
        ' Keeps the text before " -> ", which is the command with its unit ID.
        Return Lines(since).Select(Function(l) l.Item2.Split(New String() {" -> "}, StringSplitOptions.None)(0)).ToList()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The device is stopped before socat. Errors from a process already gone are ignored.
        For Each p As Process In {mDevice, mSocat}
            Try
                If Not p.HasExited Then p.Kill()
            Catch
            End Try
        Next
    End Sub
End Class

''' <summary>
''' Every class marked Collection("device") shares one StandInDevice, and xUnit runs their tests one
''' at a time rather than side by side.
''' </summary>
<CollectionDefinition("device")>
Public Class DeviceCollection
    Implements ICollectionFixture(Of StandInDevice)
End Class

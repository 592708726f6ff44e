' Stand-in for the flow meters and controllers on FlowViewer's serial line (the real devices are
' hardware and are not rebuilt here). It opens one end of a serial port (a socat pty pair here)
' and answers each command ending in CR with one line ending in CR, for several units at once.
' Every unit keeps its registers and state in memory, and each reply is computed from them.
'
' Usage: FlowDevice.exe PORT ID:TYPE[:T][:-n] ...   e.g.  FlowDevice.exe /dev/ttyUSB91 A:MC:T B:L C:M
'   TYPE is M, MC, MB, MCR (mass) or L, LC, LB, LCR (liquid); a C in it makes a controller,
'   :T gives the unit a totalizer and :-n leaves register n out of it (its read and write get a
'   reply with no "="). A unit ID that is not listed gets no answer.
Imports System.Globalization
Imports System.IO.Ports

Public Class FlowUnit
    Public ReadOnly Id As String
    Public ReadOnly ModelType As String
    Public ReadOnly Registers As New Dictionary(Of Integer, Integer)
    ''' <summary>Registers that the unit does not implement: their read has no "=".</summary>
    Public ReadOnly Reserved As New List(Of Integer) From {120, 121, 122, 123}
    Public Flow As Double               ' actual flow, in full-scale units
    Public SetPoint As Double
    Public Total As Double
    Public Tare As Double
    Public Const Bias As Double = 0.002 ' sensor zero offset, as a share of full scale
    Private mLast As DateTime = DateTime.Now

    Public Sub New(ByVal id As String, ByVal modelType As String, ByVal options As IEnumerable(Of String))
        Me.Id = id
        Me.ModelType = modelType
        Dim totalizer As Boolean = options.Contains("T")
        Reserved.AddRange(options.Where(Function(o) o.StartsWith("-")).Select(Function(o) -CInt(o)))
        Dim code As Integer = New Dictionary(Of String, Integer) From {
            {"M", 6}, {"MC", 7}, {"L", 8}, {"LC", 9}, {"MB", 12}, {"MCR", 13}, {"LB", 14}, {"LCR", 15}}(modelType)
        For r As Integer = 0 To 255
            Registers(r) = 0
        Next
        Registers(74) = (code << 12) Or 24          ' model type, made in 2024
        Registers(75) = 315                         ' made on 3/15
        Registers(77) = 25                          ' calibrated in 2025
        Registers(78) = 1104                        ' on 11/04
        Registers(76) = 10000 + AscW(id)            ' serial number
        Registers(32) = If(IsLiquid, 2050, 2049)    ' flow full scale: 10.00 or 100.0
        Registers(40) = 2049                        ' pressure full scale: 100.0
        Registers(45) = 8192 Or 512                 ' SLPM, LPM, PSI, degC
        Registers(20) = If(IsController, &H100, 0)
        Registers(48) = If(totalizer, &H100, 0)
        Registers(46) = (20 << 8) Or 8              ' zero band 0.5 %, gas N2
        Registers(47) = (4 << 8) Or 10              ' pressure and flow averaging
        Registers(38) = 1                           ' absolute pressure
        Registers(124) = 20
        Registers(125) = 8
        ' A meter sees a steady line flow of half its full scale.
        If Not IsController Then Flow = FullScale / 2
    End Sub

    Public ReadOnly Property IsLiquid As Boolean
        Get
            Return ModelType.StartsWith("L")
        End Get
    End Property
    Public ReadOnly Property IsController As Boolean
        Get
            Return ModelType.Contains("C")
        End Get
    End Property
    Public ReadOnly Property HasTotalizer As Boolean
        Get
            Return (Registers(48) And &H300) <> 0
        End Get
    End Property
    Public ReadOnly Property FullScale As Double
        Get
            Return ScaleOf(Registers(32))
        End Get
    End Property
    ''' <summary>A full scale as a register holds it: value bits in the upper 12, decimals in the lower 3.</summary>
    Private Shared Function ScaleOf(ByVal v As Integer) As Double
        Return CInt((v And &HFFF0) * 500 / 1024) / 10 ^ (v And 7)
    End Function

    ''' <summary>Moves the flow toward the setpoint and adds it to the total, for the time since the last call.</summary>
    Public Sub Advance(ByVal now As DateTime)
        Dim dt As Double = (now - mLast).TotalSeconds
        mLast = now
        If IsController Then Flow += (SetPoint - Flow) * (1 - Math.Exp(-dt / 0.5))
        Total += Reading() * dt / 60
    End Sub

    Public Function Reading() As Double
        Return Flow + Bias * FullScale - Tare
    End Function
    Public Function Pressure() As Double
        Return 14.7 + 0.3 * Flow / FullScale
    End Function
    Public Function Temperature() As Double
        Return 25.0
    End Function

    Private Function Num(ByVal v As Double, ByVal decimals As Integer) As String
        Dim f As String = "000." & New String("0"c, decimals)
        Return v.ToString("+" & f & ";-" & f, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>The data line: ID, pressure, temperature, volume, [mass], [setpoint], [total].</summary>
    Public Function DataLine() As String
        Dim dec As Integer = If(FullScale >= 100, 2, 3)
        Dim mass As Double = Reading()
        ' Volumetric flow at the line's pressure and temperature, from the standard flow.
        Dim volume As Double = mass * (14.696 / Pressure()) * ((Temperature() + 273.15) / 298.15)
        Dim fields As New List(Of String) From {Id, Num(Pressure(), 2), Num(Temperature(), 2), Num(volume, dec)}
        If Not IsLiquid Then fields.Add(Num(mass, dec))
        If IsController Then fields.Add(Num(SetPoint, dec))
        If HasTotalizer Then fields.Add(Num(Total, 1))
        Return String.Join(" ", fields)
    End Function

    Private Function RegLine(ByVal r As Integer) As String
        Return Id & " " & r.ToString("000") & " = " & Registers(r).ToString()
    End Function

    ''' <summary>The reply to one command (the text after the unit ID).</summary>
    Public Function Answer(ByVal cmd As String) As String
        Advance(DateTime.Now)
        Dim n As Integer
        If cmd = "" Then Return DataLine()
        If cmd.StartsWith("$$R") AndAlso Integer.TryParse(cmd.Substring(3), n) Then
            If Not Registers.ContainsKey(n) OrElse Reserved.Contains(n) Then Return Id & " ?"
            Return RegLine(n)
        End If
        If cmd.StartsWith("$$W") Then
            Dim parts() As String = cmd.Substring(3).Split("="c)
            Dim v As Integer
            If parts.Length <> 2 OrElse Not Integer.TryParse(parts(0), n) OrElse Not Integer.TryParse(parts(1), v) _
                OrElse Not Registers.ContainsKey(n) OrElse Reserved.Contains(n) Then Return Id & " ?"
            Registers(n) = v
            ' R124 sets the zero band, which R46 shows in its upper bits.
            If n = 124 Then Registers(46) = ((v And &HFF) << 8) Or (Registers(46) And &HFF)
            Return RegLine(n)
        End If
        Select Case cmd
            Case "$$V" : Tare += Reading() : Return DataLine()
            Case "$$T" : Total = 0 : Return DataLine()
            Case "$$L" : Registers(18) = Registers(18) Or &H4000 : Return DataLine()
            Case "$$U" : Registers(18) = Registers(18) And Not &H4000 : Return DataLine()
            Case "ve" : Return Id & " 6v12.0 2025-11-04"
        End Select
        If cmd.StartsWith("$$") AndAlso Integer.TryParse(cmd.Substring(2), n) Then
            If n < 0 OrElse n > 255 Then Return Id & " ?"
            Registers(46) = (Registers(46) And &HFF00) Or n
            Registers(125) = n
            Return DataLine()
        End If
        If cmd.StartsWith("fpf ") AndAlso Integer.TryParse(cmd.Substring(4), n) Then
            Select Case n
                Case 2 : Return Id & " " & ScaleOf(Registers(40)).ToString(CultureInfo.InvariantCulture) & " 10 PSIA"
                Case 3 : Return Id & " 100 2 C"
                Case 4 : Return Id & " " & FullScale.ToString(CultureInfo.InvariantCulture) & " 7 LPM"
                Case 5 : Return Id & " " & FullScale.ToString(CultureInfo.InvariantCulture) & " 7 SLPM"
            End Select
            Return Id & " ?"
        End If
        If Integer.TryParse(cmd, n) AndAlso n >= 0 Then
            ' A setpoint in counts: 64000 is full scale.
            If IsController Then SetPoint = n * FullScale / 64000
            Return DataLine()
        End If
        Return Id & " ?"
    End Function
End Class

Public Module Program
    Public Function Main(ByVal args() As String) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: FlowDevice PORT ID:TYPE[:T][:-n] ...")
            Return 2
        End If
        Dim units As New Dictionary(Of String, FlowUnit)
        For Each a As String In args.Skip(1)
            Dim p() As String = a.Split(":"c)
            units(p(0)) = New FlowUnit(p(0), p(1).ToUpperInvariant(), p.Skip(2).Select(Function(o) o.ToUpperInvariant()))
        Next
        Using port As New SerialPort(args(0), 19200, Parity.None, 8, StopBits.One)
            port.Open()
            Console.WriteLine("FlowDevice on " & args(0) & ": " & String.Join(" ", units.Values.Select(Function(u) u.Id & ":" & u.ModelType)))
            Dim line As New System.Text.StringBuilder
            Do
                Dim c As Integer = port.ReadChar()
                If c = 13 Then
                    Dim cmd As String = line.ToString().TrimStart(ChrW(10))
                    line.Clear()
                    Dim unit As FlowUnit = Nothing
                    If cmd.Length > 0 AndAlso units.TryGetValue(cmd.Substring(0, 1), unit) Then
                        Dim reply As String = unit.Answer(cmd.Substring(1))
                        port.Write(reply & vbCr)
                        Console.WriteLine(cmd & " -> " & reply)
                    Else
                        Console.WriteLine(cmd & " -> (no answer)")
                    End If
                ElseIf c >= 0 Then
                    line.Append(ChrW(c))
                End If
            Loop
        End Using
    End Function
End Module

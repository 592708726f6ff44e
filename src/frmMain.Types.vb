' Declares private delegate signatures and value-type records for the form. The records group a
' setpoint row's controls and timing, communication counters and rates, request fields, display
' ranges, a position, a size and a logging term.
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The three delegate types differ only in taking no argument, one Integer or one String.
    ''' </summary>
    Private Delegate Sub MethodDelegate0()
    Private Delegate Sub MethodDelegate1(ByVal _integer As Integer)
    Private Delegate Sub MethodDelegate2(ByVal _string As String)

    ''' <summary>
    ''' As a Structure, a copy shares the same control references, but EndDateTime and ControlStop
    ''' change only in the copy assigned to.
    ''' </summary>
    Private Structure Struct_AutoSetpt
        Public SetPtNumber As System.Windows.Forms.Label
        Public SetPoint As System.Windows.Forms.TextBox
        Public ControlTime As System.Windows.Forms.NumericUpDown
        Public EndDateTime As DateTime
        Public ControlStop As Boolean
    End Structure

    Private Structure Struct_Debug
        Public sendAll As Long
        Public retry As Long
        Public recvOK As Long
        Public recvNG As Long
        ''' <summary>
        ''' The rates are Single, separate from the Long counters above them.
        ''' </summary>
        Public rateOK As Single
        Public rateNG As Single
    End Structure

    Private Structure Struct_Request
        Public cmd As Integer
        Public id As String
        Public val As String
    End Structure

    Private Structure Structure_DispRange
        Public DispMax As Double
        Public DispMin As Double
        Public DispStep As Double
    End Structure

    Private Structure Structure_Position
        Public posiL As Integer
        Public posiT As Integer
    End Structure

    Private Structure Structure_Size
        Public sizeH As Integer
        Public sizeW As Integer
    End Structure

    Private Structure Structure_Term
        Public logStart As DateTime
        Public logEnd As DateTime
        Public logUnLimit As Boolean
    End Structure

End Class

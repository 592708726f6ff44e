' Holds the identity, calibration full-scale values, display labels, settings, option flags and
' latest readings of one device unit in memory, with no I/O or validation. Six private structures
' group the data. All properties except UnitId map one-to-one onto a member of one of those
' structures, so a value set through a property comes back unchanged from its getter. The
' constructor gives most members neutral defaults before any property is used. An exception raised
' during that step is reported through frmMain.ShowWarningMessage instead of being passed to the
' caller.
Option Strict On
Option Explicit On

Public Class clsUnit
    ''' <summary>
    ''' Passed to frmMain.ShowWarningMessage so a warning names the class it came from.
    ''' </summary>
    Private Const CLASS_NAME As String = "clsUnit"

    ''' <summary>
    ''' Not touched by New, so it stays Nothing until UnitId is assigned.
    ''' </summary>
    Private mUnitID As String
    ''' <summary>
    ''' These fields hold structures, which are value types stored inline in the object. The
    ''' properties assign to a member of the field itself, as in mModelInfo.SerialNum = value, so
    ''' the stored data changes in place. If a structure were handed out through a property instead,
    ''' the caller would get a copy, and member assignments would be lost.
    ''' </summary>
    Private mModelInfo As Struct_ModelInfo
    Private mUnitFullScale As Struct_UnitFullScale
    Private mUnitLabel As Structure_Label
    Private mSetting As Structure_Setting
    Private mOption As Structure_Option
    Private mMonitor As Structure_Monitor

    ''' <summary>
    ''' New sets eight of these ten members. FSFlowUnit and FSFlowDP keep the structure defaults,
    ''' Nothing and 0, until their properties are set.
    ''' </summary>
    Private Structure Struct_ModelInfo
        Dim ModelType As String
        Dim SerialNum As Integer
        Dim Manufacture As String
        Dim LastCali As String
        Dim SoftVer As String
        Dim SoftVerMajor As Integer
        Dim FSPress As Double
        Dim FSFlow As Double
        Dim FSFlowUnit As String
        Dim FSFlowDP As Integer
    End Structure

    ''' <summary>
    ''' Per-unit full-scale values, reached through the UFS properties; all four are zero after
    ''' construction.
    ''' </summary>
    Private Structure Struct_UnitFullScale
        Dim UFSPress As Double
        Dim UFSTemp As Double
        Dim UFSVolume As Double
        Dim UFSMass As Double
    End Structure

    ''' <summary>
    ''' Holds display strings, all empty after construction. The properties reach Mass, Volume,
    ''' Press, Temp and Total here.
    ''' </summary>
    Private Structure Structure_Label
        Dim Mass As String
        Dim Volume As String
        Dim Press As String
        Dim Temp As String
        Dim Setpt As String
        Dim Total As String
    End Structure

    ''' <summary>
    ''' Latest readings as Double. The property names differ from the member names: MassFlow uses
    ''' Mass, Pressure uses Press, Temperature uses Temp, TotalFlow uses Total and SetPoint uses
    ''' Setpt.
    ''' </summary>
    Private Structure Structure_Monitor
        Dim Mass As Double
        Dim Volume As Double
        Dim Press As Double
        Dim Temp As Double
        Dim Setpt As Double
        Dim Total As Double
    End Structure

    ''' <summary>
    ''' Both flags start False, so a new unit reports neither option until a caller sets it.
    ''' </summary>
    Private Structure Structure_Option
        Dim Controller As Boolean
        Dim Totalizer As Boolean
    End Structure

    ''' <summary>
    ''' FlowAve and PressAve start at 1 and GasName at "Air". GasIndex is not assigned in New and
    ''' keeps its default of 0.
    ''' </summary>
    Private Structure Structure_Setting
        Dim FlowAve As Integer
        Dim PressAve As Integer
        Dim ZeroBand As Double
        Dim GasName As String
        Dim GasIndex As Integer
    End Structure

    ''' <summary>
    ''' Fills the structures one block at a time, and each With block writes straight into the
    ''' field. The order of the blocks does not matter, because no block reads a value that another
    ''' block writes.
    ''' </summary>
    Public Sub New()
        Try
            With mModelInfo
                .ModelType = ""
                .SerialNum = 0
                .Manufacture = ""
                .LastCali = ""
                .SoftVer = ""
                .SoftVerMajor = 0
                .FSFlow = 0
                .FSPress = 0
            End With

            With mUnitFullScale
                .UFSPress = 0
                .UFSTemp = 0
                .UFSVolume = 0
                .UFSMass = 0
            End With

            With mUnitLabel
                .Mass = ""
                .Volume = ""
                .Press = ""
                .Temp = ""
                .Setpt = ""
                .Total = ""
            End With

            With mSetting
                .FlowAve = 1
                .PressAve = 1
                ' 0.0F is a Single literal; Option Strict allows the widening to Double, and zero
                ' converts exactly.
                .ZeroBand = 0.0F
                .GasName = "Air"
            End With

            With mOption
                .Controller = False
                .Totalizer = False
            End With

            With mMonitor
                .Mass = 0.0F
                .Volume = 0.0F
                .Press = 0.0F
                .Temp = 0.0F
                .Setpt = 0.0F
                .Total = 0.0F
            End With
        Catch ex As Exception
            ' The failure is reported but not rethrown, so the object is still created. Any member
            ' not yet assigned keeps its language default.
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "New")
        End Try
    End Sub

    ''' <summary>
    ''' A plain string with no format check; an empty string or Nothing is stored as given.
    ''' </summary>
    Public Property UnitId() As String
        Get
            Return mUnitID
        End Get
        Set(ByVal value As String)
            mUnitID = value
        End Set
    End Property

#Region "Model Info"
    Public Property ModelType() As String
        Get
            Return mModelInfo.ModelType
        End Get
        Set(ByVal value As String)
            mModelInfo.ModelType = value
        End Set
    End Property

    Public Property SerialNum() As Integer
        Get
            Return mModelInfo.SerialNum
        End Get
        Set(ByVal value As Integer)
            mModelInfo.SerialNum = value
        End Set
    End Property

    Public Property Manufacture() As String
        Get
            Return mModelInfo.Manufacture
        End Get
        Set(ByVal value As String)
            mModelInfo.Manufacture = value
        End Set
    End Property

    Public Property LastCali() As String
        Get
            Return mModelInfo.LastCali
        End Get
        Set(ByVal value As String)
            mModelInfo.LastCali = value
        End Set
    End Property

    Public Property SoftVer() As String
        Get
            Return mModelInfo.SoftVer
        End Get
        Set(ByVal value As String)
            mModelInfo.SoftVer = value
        End Set
    End Property

    Public Property SoftVerMajor() As Integer
        Get
            Return mModelInfo.SoftVerMajor
        End Get
        Set(ByVal value As Integer)
            mModelInfo.SoftVerMajor = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given. No range check ties it to FSFlowUnit or FSFlowDP, so a caller must set
    ''' those separately.
    ''' </summary>
    Public Property FSFlow() As Double
        Get
            Return mModelInfo.FSFlow
        End Get
        Set(ByVal value As Double)
            mModelInfo.FSFlow = value
        End Set
    End Property

    Public Property FSFlowUnit() As String
        Get
            Return mModelInfo.FSFlowUnit
        End Get
        Set(ByVal value As String)
            mModelInfo.FSFlowUnit = value
        End Set
    End Property

    Public Property FSFlowDP() As Integer
        Get
            Return mModelInfo.FSFlowDP
        End Get
        Set(ByVal value As Integer)
            mModelInfo.FSFlowDP = value
        End Set
    End Property

    Public Property FSPress() As Double
        Get
            Return mModelInfo.FSPress
        End Get
        Set(ByVal value As Double)
            mModelInfo.FSPress = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' The four UFS properties read and write mUnitFullScale. They are separate from the FS values
    ''' in mModelInfo, and setting one group never changes the other.
    ''' </summary>
    Public Property UFSPress() As Double
        Get
            Return mUnitFullScale.UFSPress
        End Get
        Set(ByVal value As Double)
            mUnitFullScale.UFSPress = value
        End Set
    End Property

    Public Property UFSTemp() As Double
        Get
            Return mUnitFullScale.UFSTemp
        End Get
        Set(ByVal value As Double)
            mUnitFullScale.UFSTemp = value
        End Set
    End Property

    Public Property UFSVolume() As Double
        Get
            Return mUnitFullScale.UFSVolume
        End Get
        Set(ByVal value As Double)
            mUnitFullScale.UFSVolume = value
        End Set
    End Property

    Public Property UFSMass() As Double
        Get
            Return mUnitFullScale.UFSMass
        End Get
        Set(ByVal value As Double)
            mUnitFullScale.UFSMass = value
        End Set
    End Property

#Region "Monitor"
#Region "Label"
    ''' <summary>
    ''' The Label properties only store and return text. Nothing here formats a reading with its
    ''' label.
    ''' </summary>
    Public Property LabelPress() As String
        Get
            Return mUnitLabel.Press
        End Get
        Set(ByVal value As String)
            mUnitLabel.Press = value
        End Set
    End Property

    Public Property LabelTemp() As String
        Get
            Return mUnitLabel.Temp
        End Get
        Set(ByVal value As String)
            mUnitLabel.Temp = value
        End Set
    End Property

    Public Property LabelVolume() As String
        Get
            Return mUnitLabel.Volume
        End Get
        Set(ByVal value As String)
            mUnitLabel.Volume = value
        End Set
    End Property

    Public Property LabelMass() As String
        Get
            Return mUnitLabel.Mass
        End Get
        Set(ByVal value As String)
            mUnitLabel.Mass = value
        End Set
    End Property

    Public Property LabelTotal() As String
        Get
            Return mUnitLabel.Total
        End Get
        Set(ByVal value As String)
            mUnitLabel.Total = value
        End Set
    End Property
#End Region

#Region "Setting"
    ''' <summary>
    ''' AveFlow reads and writes FlowAve, and AvePress reads and writes PressAve. Both start at 1,
    ''' and any Integer, including zero or a negative number, is accepted.
    ''' </summary>
    Public Property AveFlow() As Integer
        Get
            Return mSetting.FlowAve
        End Get
        Set(ByVal value As Integer)
            mSetting.FlowAve = value
        End Set
    End Property

    Public Property AvePress() As Integer
        Get
            Return mSetting.PressAve
        End Get
        Set(ByVal value As Integer)
            mSetting.PressAve = value
        End Set
    End Property

    ''' <summary>
    ''' Starts at 0 and is stored as given. The class never compares it with a reading.
    ''' </summary>
    Public Property ZeroBand() As Double
        Get
            Return mSetting.ZeroBand
        End Get
        Set(ByVal value As Double)
            mSetting.ZeroBand = value
        End Set
    End Property

    ''' <summary>
    ''' ガス名
    ''' </summary>
    Public Property GasName() As String
        Get
            Return mSetting.GasName
        End Get
        Set(ByVal value As String)
            mSetting.GasName = value
        End Set
    End Property

    ''' <summary>
    ''' Kept apart from GasName, so setting one never updates the other.
    ''' </summary>
    Public Property GasIndex() As Integer
        Get
            Return mSetting.GasIndex
        End Get
        Set(ByVal value As Integer)
            mSetting.GasIndex = value
        End Set
    End Property

    ''' <summary>
    ''' Controller and Totalizer only store flags. No other member of the class reads them.
    ''' </summary>
    Public Property Controller() As Boolean
        Get
            Return mOption.Controller
        End Get
        Set(ByVal value As Boolean)
            mOption.Controller = value
        End Set
    End Property

    Public Property Totalizer() As Boolean
        Get
            Return mOption.Totalizer
        End Get
        Set(ByVal value As Boolean)
            mOption.Totalizer = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Stores whatever value was last assigned. Nothing is converted, averaged or checked against
    ''' UFSMass or FSFlow.
    ''' </summary>
    Public Property MassFlow() As Double
        Get
            Return mMonitor.Mass
        End Get
        Set(ByVal value As Double)
            mMonitor.Mass = value
        End Set
    End Property

    Public Property Volume() As Double
        Get
            Return mMonitor.Volume
        End Get
        Set(ByVal value As Double)
            mMonitor.Volume = value
        End Set
    End Property

    Public Property Pressure() As Double
        Get
            Return mMonitor.Press
        End Get
        Set(ByVal value As Double)
            mMonitor.Press = value
        End Set
    End Property

    Public Property Temperature() As Double
        Get
            Return mMonitor.Temp
        End Get
        Set(ByVal value As Double)
            mMonitor.Temp = value
        End Set
    End Property

    ''' <summary>
    ''' The total is stored as given, not accumulated here from MassFlow.
    ''' </summary>
    Public Property TotalFlow() As Double
        Get
            Return mMonitor.Total
        End Get
        Set(ByVal value As Double)
            mMonitor.Total = value
        End Set
    End Property

    ''' <summary>
    ''' SetPoint uses mMonitor.Setpt. It is separate from the settings structure and is zero after
    ''' construction.
    ''' </summary>
    Public Property SetPoint() As Double
        Get
            Return mMonitor.Setpt
        End Get
        Set(ByVal value As Double)
            mMonitor.Setpt = value
        End Set
    End Property
#End Region

End Class

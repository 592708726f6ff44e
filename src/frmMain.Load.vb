' Main window for a program that polls devices through a serial port wrapper and logs and graphs
' what they return. On load it removes one tab page, forces the form to a fixed size and records
' the sizes and positions of its controls, and fills lookup tables: a unit object per letter ID,
' model type names, gas names and full-scale values. It then creates the port object and one data
' log and one graph object per device index, and applies saved settings. The tables are Hashtables
' plus one array, filled here and shared with the rest of this partial class. frmMain_Load fixes
' the order of these steps, and mFormLoad becomes True only after all of them have run.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>Main frame Graph Class</summary>
    Private mGraphic(MAX_DEVICE_INDEX) As clsGraphic

    ''' <summary>AssemblyName</summary>
    Private mAssembly As Reflection.Assembly = Me.GetType.Assembly

    ''' <summary>
    ''' Field initializers run in declaration order, so mAssembly is already set when this line
    ''' reads it; moving this line above mAssembly would read Nothing and throw.
    ''' </summary>
    Private mAssemblyName As String = mAssembly.GetName.Name

    ''' <summary>
    ''' Only the base folder is stored here; the roaming application data path is resolved once,
    ''' when the form is constructed.
    ''' </summary>
    Private mSettingFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)

    ''' <summary>
    ''' The code page comes from ENCODE_SHIFTJIS, and GetEncoding throws at construction if the
    ''' runtime does not support that code page, so the form would fail to open.
    ''' </summary>
    Private mEncoding As System.Text.Encoding = System.Text.Encoding.GetEncoding(ENCODE_SHIFTJIS)

    ''' <summary>app path</summary>
    Private mAppPath As String = My.Application.Info.DirectoryPath


    ''' <summary>Datalog X </summary>
    Private mDataLog(MAX_DEVICE_INDEX) As clsDataLog

    ''' <summary>Unit Class </summary>
    Private mUnits(MAX_DEVICE_INDEX) As clsUnit

    ''' <summary>Name ID </summary>
    Public mNameID() As String = New String() {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}

    ''' <summary>Index Name ID </summary>
    Private mHTIndexID As New Hashtable

    ''' <summary>Unit Info Table based on NameID </summary>
    Private mHTUnitInfo As New Hashtable

    ''' <summary>Model Type Table </summary>
    Private mHTModelType As New Hashtable

    ''' <summary>Full Scale Table based on Model</summary>
    Private mHTFSTable As New Hashtable

    ''' <summary>Label Target</summary>
    Private mHTLabelPress As New Hashtable
    ''' <summary>
    ''' These tables start empty; nothing in frmMain_Load writes to mHTLabelPressOfs or to the
    ''' mHTUnits tables.
    ''' </summary>
    Private mHTLabelPressOfs As New Hashtable
    Private mHTLabelTemp As New Hashtable
    Private mHTLabelVolume As New Hashtable
    Private mHTLabelMass As New Hashtable

    ''' <summary>Unit Table</summary>
    Private mHTUnitsPress As New Hashtable
    Private mHTUnitsTemp As New Hashtable
    Private mHTUnitsVolume As New Hashtable
    Private mHTUnitsMass As New Hashtable

    ''' <summary>Gas List</summary>
    ''' <remarks>
    ''' A jagged array with one inner list per device. Each inner array is Nothing until it is
    ''' assigned, and devices may hold lists of different lengths.
    ''' </remarks>
    Public mGasList()() As Integer = New Integer()() _
    {
    New Integer() _
    {
    &H0, &H1, &H2, &H3, &H4, &H5, &H6, &H7, &H8, &H9, &HA, &HB, &HC, &HD, &HE, &HF, _
    &H10, &H11, &H12, &H13, &H14, &H15, &H16, &H17, &H18, &H19, &H1A, _
    &H1B, &H1C, &H1D, &H1E, &H1F, &H20, &H21, &H22, &H23, &H24 _
    },
    New Integer() _
    {
    &H91, &H92, &H93, &H94, &H95, &H96, &H97, &H98, &H99, &H9A, &H9B, &H9C, &H9D, &H9E, &H9F, &HA0, &HA1, &HA2, &HA3 _
    },
    New Integer() _
    {
    &HA4, &HA5, &HA6, &HA7, &HA8, &HA9, &HAA, &HAB, &HAC, &HAD, &HAE, &HAF, &HB0, &HB1, &HB2 _
    },
    New Integer() _
    {
    &H1D, &HCE _
    },
    New Integer() _
    {
    &HB9, &HBA, &HBB, &HBC, &HBD, &HBE, &HBF, &HC0, &HC1, &HC2, &HC3, &HC4 _
    },
    New Integer() _
    {
    &HB3, &HB4, &HB5, &HB6, &HB7, &HB8 _
    },
    New Integer() _
    {
    &HC5, &HC6, &HC7 _
    },
    New Integer() _
    {
    &H20, &H50, &H51, &H52, &H53, &H54, &H21, &H55, &H22, &H1F, &H1E, &H24, &H56, &H23 _
    },
    New Integer() _
    {
    &HE, &H0, &H1, &H10, &HD, &H4, &H3, &H3C, &H5, &HF, &H7, &H6, &H11, &H2, &HA, &H8, &H9, &HB, &HC, &H13, &H12 _
    },
    New Integer() _
    {
    &H64, &H65, &H66, &H67, &H68, &H69, &H6A, &H6B, &H6C, &H6D, &H6E, &H6F, &H70, &H71, &H72, &H73, &H74, &H75 _
    },
    New Integer() _
    {
    &HC8, &HC9, &HCA, &HCB, &HCC, &HCD _
    },
    New Integer() _
    {
    &H17, &H16, &H15, &H8C, &H8D, &H14, &H8E, &H18, &H19, &H8F, &H1A, &H90, &H1B, &H1C _
    }
    }

    ''' <summary>
    ''' Set True only at the end of frmMain_Load, so it stays False throughout the setup calls
    ''' there.
    ''' </summary>
    Private mFormLoad As Boolean = False
    Private mWindowResize As Boolean = False

#Region "#### Timer Event"

#End Region 'Timer Event

#Region "#### Event"


#End Region 'Event

#Region "#### Constant"

#End Region 'Constant

#Region "#### Variable"

    ''' <summary>
    ''' Sized with MAX_DEVICE rather than MAX_DEVICE_INDEX. A VB array declared with an upper bound
    ''' N holds N+1 elements.
    ''' </summary>
    Private mNoReplyTimes(MAX_DEVICE) As Integer

    Private mDeviceIndex As Integer = 0
    Private mLogInterval(MAX_DEVICE_INDEX) As DateTime

    ''' <summary>
    ''' Starts at the moment the form is constructed, so a check of the form "Now &gt;=
    ''' mNextGetFluid" is already true on its first test.
    ''' </summary>
    Private mNextGetFluid As DateTime = DateTime.Now
    Private mBlnRequestLog As Boolean = False

    Private mBlnRequestGraph As Boolean = False
    Private mBlnResetMonitor As Boolean = False

    Private mBlnStopReadRegisterAll As Boolean = False

    Private Property rtbHistReceive As Object

#End Region 'Variable

#Region "#### Private Structure"

    ''' <summary>
    ''' The upper bound is 6, so this holds seven Structure_DispRange values with indices 0 to 6.
    ''' mAutoSetpt below holds six, with indices 0 to 5.
    ''' </summary>
    Private mDispRange(6) As Structure_DispRange

    Private mAutoSetpt(5) As Struct_AutoSetpt
    Private mAutoSetptStart As Boolean = False
    Private mAutoSetptIndex As Integer = 0

    Private mRecvFlag As Boolean = False

    Private mFormClosing As Boolean = False

#End Region 'Private Structure

#Region "#### debug use structre"

    Private DEBUG_LOG As Integer = 0
    Private mDebugID As Integer = 0
    Private mDebugIdx1 As Integer = 0
    Private mDebugIdx2 As Integer = 0
    Private mDebugIdx3 As Integer = 0

    Private mDebugA(MAX_DEVICE) As Struct_Debug
    ''' <summary>
    ''' 10001 integers, indices 0 to 10000, allocated with the form whether or not debugging is
    ''' used.
    ''' </summary>
    Private mDebugB(10000) As Integer
    Private mDebugAdj As Integer = 0
#End Region

#Region "#### Diagnostic Variable"

    Private mDgvDiagColumnReg As String = ""
    Private mDgvDiagColumnVal As String = ""

#End Region

#Region "#### Private Methods"

    ''' <summary>
    ''' Order matters here. The tables and the port object must exist before LoadSettings runs, and
    ''' the graph objects take picGraph's size only after backUpControlPosition has forced the form
    ''' to its fixed size.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '' Disable PC-VC tab
        ' Removes the fifth page, and the pages after it shift down by one index. This throws
        ' ArgumentOutOfRangeException if the designer holds fewer than five pages.
        tabMain.TabPages.RemoveAt(TABPAGE_ADMIN)


        ' Makes the diagnostic register controls visible. DisableAdmin later changes only their
        ' Enabled state, not their visibility.
        lblDiagReg.Visible = True
        nudDiagReg.Visible = True
        txtDiagCmd.Visible = True
        txtDiagCmd.Enabled = True
        btnDiagWrite.Visible = True
        btnDiagWrite.Enabled = True
        ' Caps the register selector so that a register number above MAX_REGISTER cannot be
        ' entered.
        nudDiagReg.Maximum = MAX_REGISTER

        ' Must run before any layout change, because it first sets the fixed form size and then
        ' records the sizes and positions that result.
        Call Me.backUpControlPosition()

        ' Init Hash Table
        Call InitHashTable()
        ' Each Init call writes entries by key, so calling one again overwrites its entries rather
        ' than adding duplicates.
        Call InitTableModelNameHeader()
        Call InitTableGases()
        Call InitTableScale()
        Call InitTablePressLabel()
        Call InitTableTempLabel()
        Call InitTableVolumeLabel()
        Call InitTableMassLabel()
        Call InitAutoSetpt()
        Call InitDataGridView()

        ''Init Chart Range
        Call InitGraphRange()

        ' Create Instance
        mSerialPort = New clsSerialPort

        ' Serial Port Name
        Call SetCommPortName(mSerialPort.PortName)

        ' Setting 
        Call SetCommRequestCycle(mSerialPort.RequestCycle & "ms")


        ' Loop bounds are inclusive, so this fills all MAX_DEVICE_INDEX+1 slots of mDataLog and
        ' mGraphic. Each object gets its own index w, and each graph gets the picture size and
        ' zoom value in effect at this point.
        For w As Integer = 0 To MAX_DEVICE_INDEX
            mDataLog(w) = New clsDataLog(w)
            mGraphic(w) = New clsGraphic(Me.picGraph.Height, picGraph.Width, w, Me.nudGraphicZoom.Value)
        Next

        ' Starts in the disconnected state, because the port object was only just created and has
        ' not been opened.
        Call SetCommStatus(COMSTAT_DISCONNECT)

        Call SetLogTerm(0)

        ' Runs after the controls, tables and per-device objects exist, so saved values have
        ' something to apply to. The Enabled and Visible lines after it read checkbox states that
        ' may have been restored here.
        Call LoadSettings()

        ' Disable ScrollBar
        Me.chkScrollBar.Enabled = False
        ' The term picker and draw button are usable only when a log start time is checked. The
        ' scrollbar is usable only when it is not, so the two stay mutually exclusive.
        Me.dtpLogTerm.Enabled = Me.dtpLogStart.Checked
        Me.btnDrawTerm.Enabled = Me.dtpLogStart.Checked
        Me.hscGraph.Enabled = Not Me.dtpLogStart.Checked

        Me.rtbReceiveLog.Enabled = Me.chkReceiveLog.Checked
        Me.rtbReceiveLog.Visible = Me.chkReceiveLog.Checked

        ' ReDim with upper bound MAX_DEVICE_INDEX-1 gives MAX_DEVICE_INDEX elements, one fewer
        ' than mDataLog and mGraphic. It also discards any earlier contents.
        ReDim mCmdRequest(MAX_DEVICE_INDEX - 1)
        Call Me.UserTabReady(False)
        Me.Text = Application.ProductName
        ' CurrentDeployment throws when the application was not network deployed, so it is read
        ' only inside this check. Otherwise the title is just the product name.
        If System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then
            With System.Deployment.Application.ApplicationDeployment.CurrentDeployment.CurrentVersion
                Me.Text &= " - " & .Major.ToString & "." & .Minor.ToString & "." & .Build.ToString & "." & .Revision
            End With
        End If
        ' Last statement, so the flag is True only after every setup step above has finished
        ' without throwing.
        mFormLoad = True
    End Sub

    '' Disable Admin Tab
    Private Sub DisableAdmin(ByVal _state As Boolean)
        ' Despite the method's name, passing True enables these diagnostic controls and passing
        ' False disables them. Visibility is left unchanged.
        Me.cmbDiagUnit.Enabled = _state
        Me.btnDiagRead.Enabled = _state
        Me.btnDiagSave.Enabled = _state
        Me.txtDiagReceived.Enabled = _state
        Me.lblDiagReg.Enabled = _state
        Me.nudDiagReg.Enabled = _state
        Me.btnDiagWrite.Enabled = _state
    End Sub

    Private Sub backUpControlPosition()
        ' set the main form size
        Me.Width = MAIN_FORM_WIDTH
        ' The form and status strip are forced to the fixed constants before anything is recorded,
        ' so the values saved below do not depend on the designer size or the screen.
        Me.Height = MAIN_FORM_HEIGHT
        Me.sstStatus.Width = STATUS_STRIP_WIDTH
        Me.sstStatus.Height = STATUS_STRIP_HEIGHT

        '' place all control's original size to variables
        Me.mSize_frmMain.sizeW = Me.Width
        ' Records width and height for the form and five controls. The status strip is resized
        ' above but its size is not recorded.
        Me.mSize_frmMain.sizeH = Me.Height
        Me.mSize_tabMain.sizeW = Me.tabMain.Width
        Me.mSize_tabMain.sizeH = Me.tabMain.Height
        Me.mSize_dgvMonitor1.sizeW = Me.dgvMonitor1.Width
        Me.mSize_dgvMonitor1.sizeH = Me.dgvMonitor1.Height
        Me.mSize_picGraph.sizeW = Me.picGraph.Width
        Me.mSize_picGraph.sizeH = Me.picGraph.Height
        Me.mSize_hscGraph.sizeW = Me.hscGraph.Width
        Me.mSize_hscGraph.sizeH = Me.hscGraph.Height
        Me.mSize_dgvDiag.sizeW = Me.dgvDiag.Width
        Me.mSize_dgvDiag.sizeH = Me.dgvDiag.Height


        '' place all control's original position to variables
        Me.mPosi_btnPortOpen.posiL = Me.btnPortOpen.Left
        ' Records left and top for each listed control. A control not listed here has no saved
        ' position.
        Me.mPosi_btnPortOpen.posiT = Me.btnPortOpen.Top
        Me.mPosi_btnRequestStart.posiL = Me.btnRequestStart.Left
        Me.mPosi_btnRequestStart.posiT = Me.btnRequestStart.Top
        Me.mPosi_btnResetMonitor.posiL = Me.btnResetMonitor.Left
        Me.mPosi_btnResetMonitor.posiT = Me.btnResetMonitor.Top
        Me.mPosi_btnSetptAuto1Start.posiT = Me.btnSetptAuto1Start.Top
        Me.mPosi_btnSetptAuto1Start.posiL = Me.btnSetptAuto1Start.Left
        Me.mPosi_chkGraphClear.posiL = Me.chkGraphClear.Left
        Me.mPosi_chkGraphClear.posiT = Me.chkGraphClear.Top
        Me.mPosi_chkDisp1.posiL = Me.chkDisp1.Left
        Me.mPosi_chkDisp1.posiT = Me.chkDisp1.Top
        Me.mPosi_chkDisp2.posiL = Me.chkDisp2.Left
        Me.mPosi_chkDisp2.posiT = Me.chkDisp2.Top
        Me.mPosi_chkDisp3.posiL = Me.chkDisp3.Left
        Me.mPosi_chkDisp3.posiT = Me.chkDisp3.Top
        Me.mPosi_chkDisp4.posiL = Me.chkDisp4.Left
        Me.mPosi_chkDisp4.posiT = Me.chkDisp4.Top
        Me.mPosi_chkDisp5.posiL = Me.chkDisp5.Left
        Me.mPosi_chkDisp5.posiT = Me.chkDisp5.Top
        Me.mPosi_lblPenWidth.posiL = Me.lblPenWidth.Left
        Me.mPosi_lblPenWidth.posiT = Me.lblPenWidth.Top
        Me.mPosi_nudPenWidth.posiL = Me.nudPenWidth.Left
        Me.mPosi_nudPenWidth.posiT = Me.nudPenWidth.Top
        Me.mPosi_lblDrawXOffset.posiL = Me.lblDrawXOffset.Left
        Me.mPosi_lblDrawXOffset.posiT = Me.lblDrawXOffset.Top
        Me.mPosi_nudDrawXOffset.posiL = Me.nudDrawXOffset.Left
        Me.mPosi_nudDrawXOffset.posiT = Me.nudDrawXOffset.Top
        Me.mPosi_lblGraphicZoom.posiL = Me.lblGraphicZoom.Left
        Me.mPosi_lblGraphicZoom.posiT = Me.lblGraphicZoom.Top
        Me.mPosi_nudGraphicZoom.posiL = Me.nudGraphicZoom.Left
        Me.mPosi_nudGraphicZoom.posiT = Me.nudGraphicZoom.Top
        Me.mPosi_lblFlowMH.posiL = Me.lblFlowMH.Left
        Me.mPosi_lblFlowMH.posiT = Me.lblFlowMH.Top
        Me.mPosi_lblFlowML.posiL = Me.lblFlowML.Left
        Me.mPosi_lblFlowML.posiT = Me.lblFlowML.Top
        Me.mPosi_nudFlowMH.posiL = Me.nudFlowMH.Left
        Me.mPosi_nudFlowMH.posiT = Me.nudFlowMH.Top
        Me.mPosi_nudFlowML.posiL = Me.nudFlowML.Left
        Me.mPosi_nudFlowML.posiT = Me.nudFlowML.Top
        Me.mPosi_nudPresH.posiL = Me.nudPresH.Left
        Me.mPosi_nudPresH.posiT = Me.nudPresH.Top
        Me.mPosi_nudPresL.posiL = Me.nudPresL.Left
        Me.mPosi_nudPresL.posiT = Me.nudPresL.Top
        Me.mPosi_nudTempH.posiL = Me.nudTempH.Left
        Me.mPosi_nudTempH.posiT = Me.nudTempH.Top
        Me.mPosi_nudTempL.posiL = Me.nudTempL.Left
        Me.mPosi_nudTempL.posiT = Me.nudTempL.Top
        Me.mPosi_hscGraph.posiT = Me.hscGraph.Top
        Me.mPosi_hscGraph.posiL = Me.hscGraph.Left
        Me.mPosi_chkScrollBar.posiT = Me.chkScrollBar.Top
        Me.mPosi_chkScrollBar.posiL = Me.chkScrollBar.Left
        Me.mPosi_nudAxisFlow.posiT = Me.nudAxisFlow.Top
        Me.mPosi_nudAxisFlow.posiL = Me.nudAxisFlow.Left
        Me.mPosi_lblAxisFlow.posiT = Me.lblAxisFlow.Top
        Me.mPosi_lblAxisFlow.posiL = Me.lblAxisFlow.Left
        Me.mPosi_lblGraGas.posiT = Me.lblGraGas.Top
        Me.mPosi_lblGraGas.posiL = Me.lblGraGas.Left
        Me.mPosi_nudAxisTime.posiT = Me.nudAxisTime.Top
        Me.mPosi_nudAxisTime.posiL = Me.nudAxisTime.Left
        Me.mPosi_lblAxisTime.posiT = Me.lblAxisTime.Top
        Me.mPosi_lblAxisTime.posiL = Me.lblAxisTime.Left
        Me.mPosi_lblAxisTime2.posiT = Me.lblAxisTime2.Top
        Me.mPosi_lblAxisTime2.posiL = Me.lblAxisTime2.Left
        Me.mPosi_lblGraMassUnit.posiT = Me.lblGraMassUnit.Top
        Me.mPosi_lblGraMassUnit.posiL = Me.lblGraMassUnit.Left
        Me.mPosi_lblGraPressUnit.posiT = Me.lblGraPressUnit.Top
        Me.mPosi_lblGraPressUnit.posiL = Me.lblGraPressUnit.Left
        Me.mPosi_lblGraTempUnit.posiT = Me.lblGraTempUnit.Top
        Me.mPosi_lblGraTempUnit.posiL = Me.lblGraTempUnit.Left
        Me.mPosi_lblDataCnt.posiT = Me.lblDataCnt.Top
        Me.mPosi_lblDataCnt.posiL = Me.lblDataCnt.Left
        Me.mPosi_lblDataCntLabel.posiT = Me.lblDataCntLabel.Top
        Me.mPosi_lblDataCntLabel.posiL = Me.lblDataCntLabel.Left
        Me.mPosi_txtCaliCommand.posiT = Me.txtCaliCommand.Top
        Me.mPosi_txtCaliCommand.posiL = Me.txtCaliCommand.Left
        Me.mPosi_btnCaliSend.posiT = Me.btnCaliSend.Top
        Me.mPosi_btnCaliSend.posiL = Me.btnCaliSend.Left
        Me.mPosi_cmbDiagUnit.posiT = Me.cmbDiagUnit.Top
        Me.mPosi_cmbDiagUnit.posiL = Me.cmbDiagUnit.Left
        Me.mPosi_btnDiagRead.posiT = Me.btnDiagRead.Top
        Me.mPosi_btnDiagRead.posiL = Me.btnDiagRead.Left
        Me.mPosi_btnDiagSave.posiT = Me.btnDiagSave.Top
        Me.mPosi_btnDiagSave.posiL = Me.btnDiagSave.Left
        Me.mPosi_lblDiagReg.posiT = Me.lblDiagReg.Top
        Me.mPosi_lblDiagReg.posiL = Me.lblDiagReg.Left
        Me.mPosi_nudDiagReg.posiT = Me.nudDiagReg.Top
        Me.mPosi_nudDiagReg.posiL = Me.nudDiagReg.Left
        Me.mPosi_txtDiagCmd.posiT = Me.txtDiagCmd.Top
        Me.mPosi_txtDiagCmd.posiL = Me.txtDiagCmd.Left
        Me.mPosi_btnDiagWrite.posiT = Me.btnDiagWrite.Top
        Me.mPosi_btnDiagWrite.posiL = Me.btnDiagWrite.Left
        Me.mPosi_txtDiagReceived.posiT = Me.txtDiagReceived.Top
        Me.mPosi_txtDiagReceived.posiL = Me.txtDiagReceived.Left
        Me.mPosi_dtpLogStart.posiT = Me.dtpLogStart.Top
        Me.mPosi_dtpLogStart.posiL = Me.dtpLogStart.Left
        Me.mPosi_dtpLogTerm.posiT = Me.dtpLogTerm.Top
        Me.mPosi_dtpLogTerm.posiL = Me.dtpLogTerm.Left
        Me.mPosi_lblLogTerm.posiT = Me.lblLogTerm.Top
        Me.mPosi_lblLogTerm.posiL = Me.lblLogTerm.Left
        Me.mPosi_btnDrawTerm.posiT = Me.btnDrawTerm.Top
        Me.mPosi_btnDrawTerm.posiL = Me.btnDrawTerm.Left

    End Sub

#Region "#### init Method"

    ''' <summary>Init Hash Table</summary>
    Private Sub InitHashTable()
        ' Creates 26 entries, keyed "A" through "Z". Hashtable string keys compare
        ' case-sensitively by default, so a lookup with "a" returns Nothing.
        For i As Integer = 0 To mNameID.Length - 1
            mHTUnitInfo(mNameID(i)) = New clsUnit
        Next
    End Sub

    ''' <summary>Init Table Model Name Header</summary>
    Private Sub InitTableModelNameHeader()
        'Name Table
        mHTModelType(&H0) = "P"  ' XXP  =Pressure  Module
        ' Keys step by &H1000, and each also has a companion key &H40 higher. In this table every
        ' companion key maps to an empty string, so a lookup by a companion key yields "" rather
        ' than Nothing.
        mHTModelType(&H40) = ""
        mHTModelType(&H1000) = "PC"
        mHTModelType(&H1040) = ""
        mHTModelType(&H2000) = ""
        mHTModelType(&H2040) = ""
        mHTModelType(&H3000) = ""
        mHTModelType(&H3040) = ""
        ' Hashtable matches boxed values by Equals, so a lookup must pass an Integer. For example,
        ' an Integer &H5000 finds "VC", but the same number as a Long finds nothing.
        mHTModelType(&H4000) = "V"  '  VC = Volume
        mHTModelType(&H4040) = ""
        mHTModelType(&H5000) = "VC"
        mHTModelType(&H5040) = ""
        mHTModelType(&H6000) = "M"  '  MC = Mass
        mHTModelType(&H6040) = ""
        mHTModelType(&H7000) = "MC"
        mHTModelType(&H7040) = ""
        mHTModelType(&H8000) = "L" ' LC = Low flow
        mHTModelType(&H8040) = ""
        mHTModelType(&H9000) = "LC"
        mHTModelType(&H9040) = ""
        mHTModelType(&HA000) = "PB" ' Baro
        mHTModelType(&HA040) = ""
        mHTModelType(&HB000) = "PCR" ' PC Relay
        mHTModelType(&HB040) = ""
        mHTModelType(&HC000) = "MB"
        mHTModelType(&HC040) = ""
        mHTModelType(&HD000) = "MCR"
        mHTModelType(&HD040) = ""
        mHTModelType(&HE000) = "LB"
        mHTModelType(&HE040) = ""
        mHTModelType(&HF000) = "LCR"
        ' The MASK_REG74_MODEL key is assigned last, so if its value equals one of the keys above,
        ' it replaces that entry's name with "".
        mHTModelType(MASK_REG74_MODEL) = ""
    End Sub

    ''' <summary>Init Gases Table</summary>
    Private Sub InitTableGases()
        ' ReDim without Preserve allocates 256 slots, indices 0 to &HFF, all Nothing. Any gas code
        ' in that range can be indexed without throwing, and a code without a name assigned below
        ' gives Nothing.
        ReDim mGasTable(&HFF)
        mGasTable(&HE) = "C2H2"
        mGasTable(&H0) = "Air"
        mGasTable(&H1) = "Ar"
        mGasTable(&H10) = "i-C4H10"
        mGasTable(&HD) = "n-C4H10"
        mGasTable(&H4) = "CO2"
        mGasTable(&H3) = "CO"
        mGasTable(&H3C) = "D2"
        mGasTable(&H5) = "C2H6"
        mGasTable(&HF) = "C2H4"
        mGasTable(&H7) = "He"
        mGasTable(&H6) = "H2"
        mGasTable(&H11) = "Kr"
        mGasTable(&H2) = "CH4"
        mGasTable(&HA) = "Ne"
        mGasTable(&H8) = "N2"
        mGasTable(&H9) = "N2O"
        mGasTable(&HB) = "O2"
        mGasTable(&HC) = "C3H8"
        mGasTable(&H13) = "SF6"
        mGasTable(&H12) = "Xe"

        ' Codes are assigned grouped by name rather than in numeric order. Each inner array of
        ' mGasList lists the codes of one group in this same order; for example, the fourth list
        ' holds &H1D and &HCE, which name P-5 and P-10 at the end of this method.
        mGasTable(&H20) = "NH3"
        mGasTable(&H50) = "1Butene"
        mGasTable(&H51) = "cButene"
        mGasTable(&H52) = "iButene"
        mGasTable(&H53) = "tButene"
        mGasTable(&H54) = "COS"
        mGasTable(&H21) = "CI2"
        mGasTable(&H55) = "CH3OCH3"
        mGasTable(&H22) = "H2S"
        mGasTable(&H1F) = "NF3"
        mGasTable(&H1E) = "NO"
        mGasTable(&H24) = "C3H6"
        mGasTable(&H56) = "SiH4"
        mGasTable(&H23) = "SO2"

        mGasTable(&H64) = "R-11"
        mGasTable(&H65) = "R-115"
        mGasTable(&H66) = "R-116"
        mGasTable(&H67) = "R-124"
        mGasTable(&H68) = "R-125"
        mGasTable(&H69) = "R-134A"
        mGasTable(&H6A) = "R-14"
        mGasTable(&H6B) = "R-142b"
        mGasTable(&H6C) = "R-143a"
        mGasTable(&H6D) = "R-152a"
        mGasTable(&H6E) = "R-22"
        mGasTable(&H6F) = "R-23"
        mGasTable(&H70) = "R-32"
        mGasTable(&H71) = "RC-318"
        mGasTable(&H72) = "R-404A"
        mGasTable(&H73) = "R-407C"
        mGasTable(&H74) = "R-410A"
        mGasTable(&H75) = "R-507A"

        mGasTable(&H17) = "C-2"   'Special Gas
        mGasTable(&H16) = "C-8"
        mGasTable(&H15) = "C-10"
        mGasTable(&H8C) = "C-15"
        mGasTable(&H8D) = "C-20"
        mGasTable(&H14) = "C-25"
        mGasTable(&H8E) = "C-50"
        mGasTable(&H18) = "C-75"
        mGasTable(&H19) = "He-25"
        mGasTable(&H8F) = "He-50"
        mGasTable(&H1A) = "He-75"
        mGasTable(&H90) = "He-90"
        mGasTable(&H1B) = "A1025"
        mGasTable(&H1C) = "Star29"

        mGasTable(&H91) = "Bio-5M"
        mGasTable(&H92) = "Bio-10M"
        mGasTable(&H93) = "Bio-15M"
        mGasTable(&H94) = "Bio-20M"
        mGasTable(&H95) = "Bio-25M"
        mGasTable(&H96) = "Bio-30M"
        mGasTable(&H97) = "Bio-35M"
        mGasTable(&H98) = "Bio-40M"
        mGasTable(&H99) = "Bio-45M"
        mGasTable(&H9A) = "Bio-50M"
        mGasTable(&H9B) = "Bio-55M"
        mGasTable(&H9C) = "Bio-60M"
        mGasTable(&H9D) = "Bio-65M"
        mGasTable(&H9E) = "Bio-70M"
        mGasTable(&H9F) = "Bio-75M"
        mGasTable(&HA0) = "Bio-80M"
        mGasTable(&HA1) = "Bio-85M"
        mGasTable(&HA2) = "Bio-90M"
        mGasTable(&HA3) = "Bio-95M"

        mGasTable(&HA4) = "EAN-32"
        mGasTable(&HA5) = "EAN"
        mGasTable(&HA6) = "EAN-40"
        mGasTable(&HA7) = "HeOx-20"
        mGasTable(&HA8) = "HeOx-21"
        mGasTable(&HA9) = "HeOx-30"
        mGasTable(&HAA) = "HeOx-40"
        mGasTable(&HAB) = "HeOx-50"
        mGasTable(&HAC) = "HeOx-60"
        mGasTable(&HAD) = "HeOx-80"
        mGasTable(&HAE) = "HeOx-99"
        mGasTable(&HAF) = "EA-40"
        mGasTable(&HB0) = "EA-60"
        mGasTable(&HB1) = "EA-80"
        mGasTable(&HB2) = "Metabol"

        mGasTable(&HB3) = "LG-4.5"
        mGasTable(&HB4) = "LG-6"
        mGasTable(&HB5) = "LG-7"
        mGasTable(&HB6) = "LG-9"
        mGasTable(&HB7) = "HeNe-9"
        mGasTable(&HB8) = "LG-9.4"

        mGasTable(&HB9) = "SynGas-1"
        mGasTable(&HBA) = "SynGas-2"
        mGasTable(&HBB) = "SynGas-3"
        mGasTable(&HBC) = "SynGas-4"
        mGasTable(&HBD) = "NatGas-1"
        mGasTable(&HBE) = "NatGas-2"
        mGasTable(&HBF) = "NatGas-3"
        mGasTable(&HC0) = "CoalGas"
        mGasTable(&HC1) = "Endo"
        mGasTable(&HC2) = "HHO"
        mGasTable(&HC3) = "HD-5"
        mGasTable(&HC4) = "HD-10"
        mGasTable(&HC5) = "OCG-89"
        mGasTable(&HC6) = "OCG-93"
        mGasTable(&HC7) = "OCG-95"
        mGasTable(&HC8) = "FG-1"
        mGasTable(&HC9) = "FG-2"
        mGasTable(&HCA) = "FG-3"
        mGasTable(&HCB) = "FG-4"
        mGasTable(&HCC) = "FG-5"
        mGasTable(&HCD) = "FG-6"
        ' &H1D sits in the same numeric range as the first block, but it is named here, next to
        ' &HCE.
        mGasTable(&H1D) = "P-5"
        mGasTable(&HCE) = "P-10"
    End Sub

    ''' <summary>Init FS Label Table</summary>
    Private Sub InitTableScale()
        ' Each line below halves the entry written just before it, so the lines must stay in this
        ' order; a missing key reads as Nothing from a Hashtable. Tracing from 16000: &H4000 is
        ' 8000, &H1000 is 2000, &H100 is 125 and &H10 is 7.8125.
        mHTFSTable(&H8000) = 16000.0   '' Max
        ' The value comes back from the Hashtable as Object, and the late-bound division by 2
        ' gives a Double.
        mHTFSTable(&H4000) = mHTFSTable(&H8000) / 2
        mHTFSTable(&H2000) = mHTFSTable(&H4000) / 2 ' 4000
        mHTFSTable(&H1000) = mHTFSTable(&H2000) / 2 ' 2000
        mHTFSTable(&H800) = mHTFSTable(&H1000) / 2
        mHTFSTable(&H400) = mHTFSTable(&H800) / 2
        mHTFSTable(&H200) = mHTFSTable(&H400) / 2
        mHTFSTable(&H100) = mHTFSTable(&H200) / 2
        mHTFSTable(&H80) = mHTFSTable(&H100) / 2
        mHTFSTable(&H40) = mHTFSTable(&H80) / 2
        mHTFSTable(&H20) = mHTFSTable(&H40) / 2
        mHTFSTable(&H10) = mHTFSTable(&H20) / 2
        ' Keys &H8 and below map to 0 rather than continuing the halving.
        mHTFSTable(&H8) = 0
        mHTFSTable(&H4) = 0
        mHTFSTable(&H2) = 0
        mHTFSTable(&H1) = 0
        mHTFSTable(&H0) = 0
    End Sub


#End Region

#End Region

End Class

Partial Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLogSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPortSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.dgvMonitor1 = New System.Windows.Forms.DataGridView()
        Me.ColumnUse = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumnID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnGas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnDisp1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnDisp2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnDisp3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnDisp4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnSetpt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnState = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.nudGraphicZoom = New System.Windows.Forms.NumericUpDown()
        Me.lblDrawXOffset = New System.Windows.Forms.Label()
        Me.lblGraphicZoom = New System.Windows.Forms.Label()
        Me.lblPenWidth = New System.Windows.Forms.Label()
        Me.nudDrawXOffset = New System.Windows.Forms.NumericUpDown()
        Me.nudPenWidth = New System.Windows.Forms.NumericUpDown()
        Me.chkDisp5 = New System.Windows.Forms.CheckBox()
        Me.lblGraFS = New System.Windows.Forms.Label()
        Me.lblLogTerm = New System.Windows.Forms.Label()
        Me.btnDrawTerm = New System.Windows.Forms.Button()
        Me.dtpLogTerm = New System.Windows.Forms.DateTimePicker()
        Me.dtpLogStart = New System.Windows.Forms.DateTimePicker()
        Me.lblAxisTime2 = New System.Windows.Forms.Label()
        Me.lblAxisTime = New System.Windows.Forms.Label()
        Me.nudAxisTime = New System.Windows.Forms.NumericUpDown()
        Me.lblGraTempUnit = New System.Windows.Forms.Label()
        Me.lblGraPressUnit = New System.Windows.Forms.Label()
        Me.nudTempL = New System.Windows.Forms.NumericUpDown()
        Me.nudTempH = New System.Windows.Forms.NumericUpDown()
        Me.nudPresL = New System.Windows.Forms.NumericUpDown()
        Me.nudPresH = New System.Windows.Forms.NumericUpDown()
        Me.lblGraGas = New System.Windows.Forms.Label()
        Me.chkScrollBar = New System.Windows.Forms.CheckBox()
        Me.lblDataCntLabel = New System.Windows.Forms.Label()
        Me.lblDataCnt = New System.Windows.Forms.Label()
        Me.lblGraMassUnit = New System.Windows.Forms.Label()
        Me.hscGraph = New System.Windows.Forms.HScrollBar()
        Me.chkDisp4 = New System.Windows.Forms.CheckBox()
        Me.chkDisp3 = New System.Windows.Forms.CheckBox()
        Me.chkDisp2 = New System.Windows.Forms.CheckBox()
        Me.chkDisp1 = New System.Windows.Forms.CheckBox()
        Me.lblAxisFlow = New System.Windows.Forms.Label()
        Me.nudAxisFlow = New System.Windows.Forms.NumericUpDown()
        Me.chkGraphClear = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblFlowMH = New System.Windows.Forms.Label()
        Me.lblFlowML = New System.Windows.Forms.Label()
        Me.nudFlowML = New System.Windows.Forms.NumericUpDown()
        Me.nudFlowMH = New System.Windows.Forms.NumericUpDown()
        Me.cmbDeviceName = New System.Windows.Forms.ComboBox()
        Me.picGraph = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtUserCommand3 = New System.Windows.Forms.TextBox()
        Me.nudUserSetpt3 = New System.Windows.Forms.NumericUpDown()
        Me.btnUserValveClose3 = New System.Windows.Forms.Button()
        Me.btnUserSetptWr3 = New System.Windows.Forms.Button()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.lblUserSetptCap3 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.btnUserGasWr3 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cmbUserCategory3 = New System.Windows.Forms.ComboBox()
        Me.cmbUserGasSelect3 = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.btnUserCommand3 = New System.Windows.Forms.Button()
        Me.btnUserReset3 = New System.Windows.Forms.Button()
        Me.btnUserFlowAveWr3 = New System.Windows.Forms.Button()
        Me.cmbUserUnitID3 = New System.Windows.Forms.ComboBox()
        Me.chkUserLock3 = New System.Windows.Forms.CheckBox()
        Me.lblUserScale3 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.lblUserTotal3 = New System.Windows.Forms.Label()
        Me.lblUserVolume3 = New System.Windows.Forms.Label()
        Me.lblUserTempUnit3 = New System.Windows.Forms.Label()
        Me.lblUserPress3 = New System.Windows.Forms.Label()
        Me.lblGas3 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.lblUserMass3 = New System.Windows.Forms.Label()
        Me.lblUserTotalUnit3 = New System.Windows.Forms.Label()
        Me.lblUserMassUnit3 = New System.Windows.Forms.Label()
        Me.lblUserVolumeUnit3 = New System.Windows.Forms.Label()
        Me.lblUserPressUnit3 = New System.Windows.Forms.Label()
        Me.lblUserSetpt3 = New System.Windows.Forms.Label()
        Me.lblUserTemp3 = New System.Windows.Forms.Label()
        Me.btnUserPressAveWr3 = New System.Windows.Forms.Button()
        Me.btnUserTare3 = New System.Windows.Forms.Button()
        Me.btnUserZeroBandWr3 = New System.Windows.Forms.Button()
        Me.nudUserFlowAve3 = New System.Windows.Forms.NumericUpDown()
        Me.nudUserPressAve3 = New System.Windows.Forms.NumericUpDown()
        Me.nudUserZeroBand3 = New System.Windows.Forms.NumericUpDown()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtUserCommand2 = New System.Windows.Forms.TextBox()
        Me.nudUserSetpt2 = New System.Windows.Forms.NumericUpDown()
        Me.btnUserValveClose2 = New System.Windows.Forms.Button()
        Me.btnUserSetptWr2 = New System.Windows.Forms.Button()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.lblUserSetptCap2 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.btnUserGasWr2 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbUserCategory2 = New System.Windows.Forms.ComboBox()
        Me.cmbUserGasSelect2 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnUserCommand2 = New System.Windows.Forms.Button()
        Me.btnUserReset2 = New System.Windows.Forms.Button()
        Me.btnUserFlowAveWr2 = New System.Windows.Forms.Button()
        Me.cmbUserUnitID2 = New System.Windows.Forms.ComboBox()
        Me.chkUserLock2 = New System.Windows.Forms.CheckBox()
        Me.lblUserScale2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblUserTotal2 = New System.Windows.Forms.Label()
        Me.lblUserVolume2 = New System.Windows.Forms.Label()
        Me.lblUserTempUnit2 = New System.Windows.Forms.Label()
        Me.lblUserPress2 = New System.Windows.Forms.Label()
        Me.lblGas2 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.lblUserMass2 = New System.Windows.Forms.Label()
        Me.lblUserTotalUnit2 = New System.Windows.Forms.Label()
        Me.lblUserMassUnit2 = New System.Windows.Forms.Label()
        Me.lblUserVolumeUnit2 = New System.Windows.Forms.Label()
        Me.lblUserPressUnit2 = New System.Windows.Forms.Label()
        Me.lblUserSetpt2 = New System.Windows.Forms.Label()
        Me.lblUserTemp2 = New System.Windows.Forms.Label()
        Me.btnUserPressAveWr2 = New System.Windows.Forms.Button()
        Me.btnUserTare2 = New System.Windows.Forms.Button()
        Me.btnUserZeroBandWr2 = New System.Windows.Forms.Button()
        Me.nudUserFlowAve2 = New System.Windows.Forms.NumericUpDown()
        Me.nudUserPressAve2 = New System.Windows.Forms.NumericUpDown()
        Me.nudUserZeroBand2 = New System.Windows.Forms.NumericUpDown()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtUserCommand1 = New System.Windows.Forms.TextBox()
        Me.btnUserValveClose1 = New System.Windows.Forms.Button()
        Me.nudUserSetpt1 = New System.Windows.Forms.NumericUpDown()
        Me.chkUserLock1 = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnUserSetptWr1 = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lblUserSetptCap1 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnUserFlowAveWr1 = New System.Windows.Forms.Button()
        Me.btnUserGasWr1 = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.lblUserScale1 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lblUserTotal1 = New System.Windows.Forms.Label()
        Me.lblUserVolume1 = New System.Windows.Forms.Label()
        Me.lblUserTempUnit1 = New System.Windows.Forms.Label()
        Me.lblUserPress1 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblGas1 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.lblUserMass1 = New System.Windows.Forms.Label()
        Me.lblUserTotalUnit1 = New System.Windows.Forms.Label()
        Me.lblUserMassUnit1 = New System.Windows.Forms.Label()
        Me.lblUserVolumeUnit1 = New System.Windows.Forms.Label()
        Me.lblUserPressUnit1 = New System.Windows.Forms.Label()
        Me.lblUserSetpt1 = New System.Windows.Forms.Label()
        Me.lblUserTemp1 = New System.Windows.Forms.Label()
        Me.btnUserPressAveWr1 = New System.Windows.Forms.Button()
        Me.cmbUserUnitID1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbUserCategory1 = New System.Windows.Forms.ComboBox()
        Me.cmbUserGasSelect1 = New System.Windows.Forms.ComboBox()
        Me.btnUserZeroBandWr1 = New System.Windows.Forms.Button()
        Me.btnUserCommand1 = New System.Windows.Forms.Button()
        Me.btnUserReset1 = New System.Windows.Forms.Button()
        Me.nudUserFlowAve1 = New System.Windows.Forms.NumericUpDown()
        Me.btnUserTare1 = New System.Windows.Forms.Button()
        Me.nudUserZeroBand1 = New System.Windows.Forms.NumericUpDown()
        Me.nudUserPressAve1 = New System.Windows.Forms.NumericUpDown()
        Me.grpUserSetpt1 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtUserSetptAutoRepeat1Count = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.nudUserSetptAutoRepeat1 = New System.Windows.Forms.NumericUpDown()
        Me.txtUserSetptAuto11 = New System.Windows.Forms.TextBox()
        Me.txtUserSetptAuto12 = New System.Windows.Forms.TextBox()
        Me.lblUserSetptAuto15 = New System.Windows.Forms.Label()
        Me.lblUserSetptAuto11 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.nudUserSetptAuto13 = New System.Windows.Forms.NumericUpDown()
        Me.nudUserSetptAuto16 = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.nudUserSetptAuto11 = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtUserSetptAuto13 = New System.Windows.Forms.TextBox()
        Me.txtUserSetptAuto14 = New System.Windows.Forms.TextBox()
        Me.txtUserSetptAuto16 = New System.Windows.Forms.TextBox()
        Me.lblUserSetptAuto16 = New System.Windows.Forms.Label()
        Me.txtUserSetptAuto15 = New System.Windows.Forms.TextBox()
        Me.lblUserSetptAuto14 = New System.Windows.Forms.Label()
        Me.lblUserSetptAuto12 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.btnUserSetptAuto1Start = New System.Windows.Forms.Button()
        Me.nudUserSetptAuto14 = New System.Windows.Forms.NumericUpDown()
        Me.nudUserSetptAuto15 = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnUserSetptAuto1Stop = New System.Windows.Forms.Button()
        Me.nudUserSetptAuto12 = New System.Windows.Forms.NumericUpDown()
        Me.lblUserSetptAuto13 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.chkReceiveLog = New System.Windows.Forms.CheckBox()
        Me.rtbReceiveLog = New System.Windows.Forms.RichTextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.txtDiagReceived = New System.Windows.Forms.TextBox()
        Me.nudDiagReg = New System.Windows.Forms.NumericUpDown()
        Me.cmbDiagUnit = New System.Windows.Forms.ComboBox()
        Me.btnDiagSave = New System.Windows.Forms.Button()
        Me.btnDiagRead = New System.Windows.Forms.Button()
        Me.txtDiagCmd = New System.Windows.Forms.TextBox()
        Me.lblDiagReg = New System.Windows.Forms.Label()
        Me.btnDiagWrite = New System.Windows.Forms.Button()
        Me.dgvDiag = New System.Windows.Forms.DataGridView()
        Me.ColumnRegA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnValA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnRegB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnValB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnRegC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnValC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnRegD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnValD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.lblCaliRegNum20 = New System.Windows.Forms.Label()
        Me.lblCaliRegNum83 = New System.Windows.Forms.Label()
        Me.lblCaliRegNum132 = New System.Windows.Forms.Label()
        Me.lblCaliRegNum131 = New System.Windows.Forms.Label()
        Me.lblCaliRegNum6 = New System.Windows.Forms.Label()
        Me.lblCaliRegVal20 = New System.Windows.Forms.Label()
        Me.lblCaliRegVal83 = New System.Windows.Forms.Label()
        Me.lblCaliRegVal132 = New System.Windows.Forms.Label()
        Me.lblCaliRegVal131 = New System.Windows.Forms.Label()
        Me.lblCaliRegName20 = New System.Windows.Forms.Label()
        Me.lblCaliRegName83 = New System.Windows.Forms.Label()
        Me.lblCaliRegName132 = New System.Windows.Forms.Label()
        Me.lblCaliRegVal6 = New System.Windows.Forms.Label()
        Me.chkCaliReg20 = New System.Windows.Forms.CheckBox()
        Me.lblCaliRegName131 = New System.Windows.Forms.Label()
        Me.lblCaliRegName6 = New System.Windows.Forms.Label()
        Me.btnCaliW83A = New System.Windows.Forms.Button()
        Me.btnCaliW132A = New System.Windows.Forms.Button()
        Me.nudCaliRegSet83 = New System.Windows.Forms.NumericUpDown()
        Me.btnCaliW131A = New System.Windows.Forms.Button()
        Me.nudCaliRegSet132 = New System.Windows.Forms.NumericUpDown()
        Me.nudCaliRegSet131 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.lblCaliRegNum82 = New System.Windows.Forms.Label()
        Me.lblCaliRegNum130 = New System.Windows.Forms.Label()
        Me.lblCaliRegNum129 = New System.Windows.Forms.Label()
        Me.lblCaliRegNum5 = New System.Windows.Forms.Label()
        Me.lblCaliRegVal82 = New System.Windows.Forms.Label()
        Me.lblCaliRegVal130 = New System.Windows.Forms.Label()
        Me.lblCaliRegVal129 = New System.Windows.Forms.Label()
        Me.lblCaliRegName82 = New System.Windows.Forms.Label()
        Me.lblCaliRegName130 = New System.Windows.Forms.Label()
        Me.lblCaliRegVal5 = New System.Windows.Forms.Label()
        Me.lblCaliRegName129 = New System.Windows.Forms.Label()
        Me.lblCaliRegName5 = New System.Windows.Forms.Label()
        Me.btnCaliW82A = New System.Windows.Forms.Button()
        Me.btnCaliW130A = New System.Windows.Forms.Button()
        Me.nudCaliRegSet82 = New System.Windows.Forms.NumericUpDown()
        Me.btnCaliW129A = New System.Windows.Forms.Button()
        Me.nudCaliRegSet130 = New System.Windows.Forms.NumericUpDown()
        Me.nudCaliRegSet129 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.lblCaliRegName31 = New System.Windows.Forms.Label()
        Me.lblCaliRegName13 = New System.Windows.Forms.Label()
        Me.lblCaliRegName11 = New System.Windows.Forms.Label()
        Me.lblCaliRegName10 = New System.Windows.Forms.Label()
        Me.lblCaliRegNum31 = New System.Windows.Forms.Label()
        Me.lblCaliRegNum13 = New System.Windows.Forms.Label()
        Me.lblCaliRegVal31 = New System.Windows.Forms.Label()
        Me.lblCaliRegVal13 = New System.Windows.Forms.Label()
        Me.lblCaliRegNum11 = New System.Windows.Forms.Label()
        Me.lblCaliRegVal11 = New System.Windows.Forms.Label()
        Me.lblCaliRegVal10 = New System.Windows.Forms.Label()
        Me.lblCaliRegNum10 = New System.Windows.Forms.Label()
        Me.lblCaliRegVal9 = New System.Windows.Forms.Label()
        Me.lblCaliRegVal8 = New System.Windows.Forms.Label()
        Me.lblCaliRegNum9 = New System.Windows.Forms.Label()
        Me.lblCaliRegName9 = New System.Windows.Forms.Label()
        Me.lblCaliRegName8 = New System.Windows.Forms.Label()
        Me.lblCaliRegNum8 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.txtCaliFlowNA = New System.Windows.Forms.TextBox()
        Me.btnCaliFlowNA = New System.Windows.Forms.Button()
        Me.btnCaliFlow00A = New System.Windows.Forms.Button()
        Me.btnCaliFlowOVA = New System.Windows.Forms.Button()
        Me.btnCaliFlow25A = New System.Windows.Forms.Button()
        Me.btnCaliFlowFSA = New System.Windows.Forms.Button()
        Me.btnCaliFlow50A = New System.Windows.Forms.Button()
        Me.btnCaliFlow75A = New System.Windows.Forms.Button()
        Me.btnCaliStart = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.txtCaliFlowNC = New System.Windows.Forms.TextBox()
        Me.lblCaliFlowFSC = New System.Windows.Forms.Label()
        Me.lblCaliFlow75C = New System.Windows.Forms.Label()
        Me.lblCaliFlow50C = New System.Windows.Forms.Label()
        Me.lblCaliFlow12C = New System.Windows.Forms.Label()
        Me.lblCaliFlow25C = New System.Windows.Forms.Label()
        Me.btnCaliFlowFSC = New System.Windows.Forms.Button()
        Me.btnCaliFlow75C = New System.Windows.Forms.Button()
        Me.btnCaliFlowNC = New System.Windows.Forms.Button()
        Me.btnCaliFlow50C = New System.Windows.Forms.Button()
        Me.btnCaliFlow12C = New System.Windows.Forms.Button()
        Me.btnCaliFlow25C = New System.Windows.Forms.Button()
        Me.btnCalFlow00C = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.rtbCaliHistory = New System.Windows.Forms.RichTextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblCaliGasB = New System.Windows.Forms.Label()
        Me.lblCaliFSB = New System.Windows.Forms.Label()
        Me.lblCaliVolumeB = New System.Windows.Forms.Label()
        Me.lblCaliTempUnitB = New System.Windows.Forms.Label()
        Me.lblCaliPressB = New System.Windows.Forms.Label()
        Me.lblCaliMassB = New System.Windows.Forms.Label()
        Me.lblCaliMassUnitB = New System.Windows.Forms.Label()
        Me.lblCaliVolumeUnitB = New System.Windows.Forms.Label()
        Me.lblCaliPressUnitB = New System.Windows.Forms.Label()
        Me.lblCaliTempB = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblCaliGasC = New System.Windows.Forms.Label()
        Me.lblCaliFSC = New System.Windows.Forms.Label()
        Me.lblCaliVolumeC = New System.Windows.Forms.Label()
        Me.lblCaliTempUnitC = New System.Windows.Forms.Label()
        Me.lblCaliPressC = New System.Windows.Forms.Label()
        Me.lblCaliSetptUnitC = New System.Windows.Forms.Label()
        Me.lblCaliMassC = New System.Windows.Forms.Label()
        Me.lblCaliMassUnitC = New System.Windows.Forms.Label()
        Me.lblCaliVolumeUnitC = New System.Windows.Forms.Label()
        Me.lblCaliPressUnitC = New System.Windows.Forms.Label()
        Me.lblCaliSetptC = New System.Windows.Forms.Label()
        Me.lblCaliTempC = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblCaliGasA = New System.Windows.Forms.Label()
        Me.lblCaliFSA = New System.Windows.Forms.Label()
        Me.lblCaliTotalA = New System.Windows.Forms.Label()
        Me.lblCaliVolumeA = New System.Windows.Forms.Label()
        Me.lblCaliTempUnitA = New System.Windows.Forms.Label()
        Me.btnCaliTareA = New System.Windows.Forms.Button()
        Me.lblCaliPressA = New System.Windows.Forms.Label()
        Me.lblCaliSetptUnitA = New System.Windows.Forms.Label()
        Me.lblCaliMassA = New System.Windows.Forms.Label()
        Me.lblCaliTotalUnitA = New System.Windows.Forms.Label()
        Me.lblCaliMassUnitA = New System.Windows.Forms.Label()
        Me.lblCaliVolumeUnitA = New System.Windows.Forms.Label()
        Me.lblCaliPressUnitA = New System.Windows.Forms.Label()
        Me.lblCaliSetptA = New System.Windows.Forms.Label()
        Me.lblCaliTempA = New System.Windows.Forms.Label()
        Me.grpCali2 = New System.Windows.Forms.GroupBox()
        Me.nudCaliAvePressA = New System.Windows.Forms.NumericUpDown()
        Me.nudCaliAveFlowA = New System.Windows.Forms.NumericUpDown()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.btnCaliW47A = New System.Windows.Forms.Button()
        Me.btnCaliAveMaxA = New System.Windows.Forms.Button()
        Me.btnCaliAveMinA = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnCaliW33A = New System.Windows.Forms.Button()
        Me.nudCaliReg33A = New System.Windows.Forms.NumericUpDown()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.grbFlowLinearity = New System.Windows.Forms.GroupBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.lblCalReg43 = New System.Windows.Forms.Label()
        Me.nudCaliLinearGainA = New System.Windows.Forms.NumericUpDown()
        Me.btnCaliW43A = New System.Windows.Forms.Button()
        Me.grbFlowGain = New System.Windows.Forms.GroupBox()
        Me.txtCaliCurrGainA = New System.Windows.Forms.TextBox()
        Me.lblCaliNewGain1 = New System.Windows.Forms.Label()
        Me.lblCaliNewGainA = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCaliCurrDispA = New System.Windows.Forms.TextBox()
        Me.txtCaliActualFlowB = New System.Windows.Forms.TextBox()
        Me.btnCaliW26A = New System.Windows.Forms.Button()
        Me.btnCaliCalculate = New System.Windows.Forms.Button()
        Me.btnCaliGetAll = New System.Windows.Forms.Button()
        Me.txtCaliCommand = New System.Windows.Forms.TextBox()
        Me.btnCaliClear = New System.Windows.Forms.Button()
        Me.btnCaliSend = New System.Windows.Forms.Button()
        Me.btnResetMonitor = New System.Windows.Forms.Button()
        Me.btnPortOpen = New System.Windows.Forms.Button()
        Me.tssPortName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sstStatus = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssState = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssRequestCycle = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssTerm = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssMessage = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssDebugA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssDebugB = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssDebugC = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssDebugD = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ReceivePort = New System.IO.Ports.SerialPort(Me.components)
        Me.btnRequestStart = New System.Windows.Forms.Button()
        Me.btnUserUnlock2 = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.btnSetptAuto1Start = New System.Windows.Forms.Button()
        Me.MenuStrip.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgvMonitor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.nudGraphicZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDrawXOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPenWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAxisTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTempL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTempH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPresL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPresH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAxisFlow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFlowML, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFlowMH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.nudUserSetpt3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        CType(Me.nudUserFlowAve3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudUserPressAve3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudUserZeroBand3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.nudUserSetpt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.nudUserFlowAve2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudUserPressAve2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudUserZeroBand2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.nudUserSetpt1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.nudUserFlowAve1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudUserZeroBand1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudUserPressAve1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUserSetpt1.SuspendLayout()
        CType(Me.nudUserSetptAutoRepeat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudUserSetptAuto13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudUserSetptAuto16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudUserSetptAuto11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudUserSetptAuto14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudUserSetptAuto15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudUserSetptAuto12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.nudDiagReg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDiag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.nudCaliRegSet83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCaliRegSet132, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCaliRegSet131, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        CType(Me.nudCaliRegSet82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCaliRegSet130, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCaliRegSet129, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grpCali2.SuspendLayout()
        CType(Me.nudCaliAvePressA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCaliAveFlowA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nudCaliReg33A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbFlowLinearity.SuspendLayout()
        CType(Me.nudCaliLinearGainA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbFlowGain.SuspendLayout()
        Me.sstStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.ImageScalingSize = New System.Drawing.Size(40, 40)
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuSettings})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1008, 28)
        Me.MenuStrip.TabIndex = 0
        Me.MenuStrip.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(53, 24)
        Me.mnuFile.Text = "ファイル"
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.Size = New System.Drawing.Size(116, 22)
        Me.mnuFileExit.Text = "終了 (&X)"
        '
        'mnuSettings
        '
        Me.mnuSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLogSettings, Me.ToolStripSeparator2, Me.mnuPortSettings})
        Me.mnuSettings.Name = "mnuSettings"
        Me.mnuSettings.Size = New System.Drawing.Size(43, 24)
        Me.mnuSettings.Text = "設定"
        '
        'mnuLogSettings
        '
        Me.mnuLogSettings.Name = "mnuLogSettings"
        Me.mnuLogSettings.Size = New System.Drawing.Size(124, 22)
        Me.mnuLogSettings.Text = "ログ設定"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(121, 6)
        '
        'mnuPortSettings
        '
        Me.mnuPortSettings.Name = "mnuPortSettings"
        Me.mnuPortSettings.Size = New System.Drawing.Size(124, 22)
        Me.mnuPortSettings.Text = "ポート設定"
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.TabPage1)
        Me.tabMain.Controls.Add(Me.TabPage2)
        Me.tabMain.Controls.Add(Me.TabPage3)
        Me.tabMain.Controls.Add(Me.TabPage4)
        Me.tabMain.Controls.Add(Me.TabPage5)
        Me.tabMain.Location = New System.Drawing.Point(0, 29)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(1008, 608)
        Me.tabMain.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgvMonitor1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1000, 582)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "モニター一覧"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dgvMonitor1
        '
        Me.dgvMonitor1.AllowUserToAddRows = False
        Me.dgvMonitor1.AllowUserToDeleteRows = False
        Me.dgvMonitor1.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMonitor1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvMonitor1.ColumnHeadersHeight = 28
        Me.dgvMonitor1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnUse, Me.ColumnID, Me.ColumnName, Me.ColumnGas, Me.ColumnDisp1, Me.ColumnDisp2, Me.ColumnDisp3, Me.ColumnDisp4, Me.ColumnSetpt, Me.ColumnState})
        Me.dgvMonitor1.Location = New System.Drawing.Point(0, 0)
        Me.dgvMonitor1.MultiSelect = False
        Me.dgvMonitor1.Name = "dgvMonitor1"
        Me.dgvMonitor1.RowHeadersWidth = 28
        Me.dgvMonitor1.RowTemplate.Height = 30
        Me.dgvMonitor1.Size = New System.Drawing.Size(997, 586)
        Me.dgvMonitor1.TabIndex = 0
        '
        'ColumnUse
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.NullValue = False
        Me.ColumnUse.DefaultCellStyle = DataGridViewCellStyle2
        Me.ColumnUse.HeaderText = "監視"
        Me.ColumnUse.MinimumWidth = 50
        Me.ColumnUse.Name = "ColumnUse"
        Me.ColumnUse.Width = 50
        '
        'ColumnID
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ColumnID.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColumnID.HeaderText = "ID"
        Me.ColumnID.MinimumWidth = 30
        Me.ColumnID.Name = "ColumnID"
        Me.ColumnID.ReadOnly = True
        Me.ColumnID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnID.Width = 30
        '
        'ColumnName
        '
        Me.ColumnName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ColumnName.DefaultCellStyle = DataGridViewCellStyle4
        Me.ColumnName.HeaderText = "機器名"
        Me.ColumnName.MinimumWidth = 120
        Me.ColumnName.Name = "ColumnName"
        Me.ColumnName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnGas
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ColumnGas.DefaultCellStyle = DataGridViewCellStyle5
        Me.ColumnGas.HeaderText = "流体"
        Me.ColumnGas.MinimumWidth = 80
        Me.ColumnGas.Name = "ColumnGas"
        Me.ColumnGas.ReadOnly = True
        Me.ColumnGas.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnGas.Width = 80
        '
        'ColumnDisp1
        '
        Me.ColumnDisp1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.DarkViolet
        DataGridViewCellStyle6.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ColumnDisp1.DefaultCellStyle = DataGridViewCellStyle6
        Me.ColumnDisp1.HeaderText = "マスフロー"
        Me.ColumnDisp1.MinimumWidth = 80
        Me.ColumnDisp1.Name = "ColumnDisp1"
        Me.ColumnDisp1.ReadOnly = True
        Me.ColumnDisp1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnDisp2
        '
        Me.ColumnDisp2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.CornflowerBlue
        DataGridViewCellStyle7.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ColumnDisp2.DefaultCellStyle = DataGridViewCellStyle7
        Me.ColumnDisp2.HeaderText = "体積流量"
        Me.ColumnDisp2.MinimumWidth = 80
        Me.ColumnDisp2.Name = "ColumnDisp2"
        Me.ColumnDisp2.ReadOnly = True
        Me.ColumnDisp2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnDisp3
        '
        Me.ColumnDisp3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle8.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ColumnDisp3.DefaultCellStyle = DataGridViewCellStyle8
        Me.ColumnDisp3.HeaderText = "圧力"
        Me.ColumnDisp3.MinimumWidth = 80
        Me.ColumnDisp3.Name = "ColumnDisp3"
        Me.ColumnDisp3.ReadOnly = True
        Me.ColumnDisp3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnDisp4
        '
        Me.ColumnDisp4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.OrangeRed
        DataGridViewCellStyle9.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ColumnDisp4.DefaultCellStyle = DataGridViewCellStyle9
        Me.ColumnDisp4.HeaderText = "温度"
        Me.ColumnDisp4.MinimumWidth = 80
        Me.ColumnDisp4.Name = "ColumnDisp4"
        Me.ColumnDisp4.ReadOnly = True
        Me.ColumnDisp4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnSetpt
        '
        Me.ColumnSetpt.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ColumnSetpt.DefaultCellStyle = DataGridViewCellStyle10
        Me.ColumnSetpt.HeaderText = "セットポイント"
        Me.ColumnSetpt.MinimumWidth = 80
        Me.ColumnSetpt.Name = "ColumnSetpt"
        Me.ColumnSetpt.ReadOnly = True
        Me.ColumnSetpt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnState
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ColumnState.DefaultCellStyle = DataGridViewCellStyle11
        Me.ColumnState.HeaderText = "状態"
        Me.ColumnState.MinimumWidth = 85
        Me.ColumnState.Name = "ColumnState"
        Me.ColumnState.ReadOnly = True
        Me.ColumnState.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnState.Width = 85
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.nudGraphicZoom)
        Me.TabPage2.Controls.Add(Me.lblDrawXOffset)
        Me.TabPage2.Controls.Add(Me.lblGraphicZoom)
        Me.TabPage2.Controls.Add(Me.lblPenWidth)
        Me.TabPage2.Controls.Add(Me.nudDrawXOffset)
        Me.TabPage2.Controls.Add(Me.nudPenWidth)
        Me.TabPage2.Controls.Add(Me.chkDisp5)
        Me.TabPage2.Controls.Add(Me.lblGraFS)
        Me.TabPage2.Controls.Add(Me.lblLogTerm)
        Me.TabPage2.Controls.Add(Me.btnDrawTerm)
        Me.TabPage2.Controls.Add(Me.dtpLogTerm)
        Me.TabPage2.Controls.Add(Me.dtpLogStart)
        Me.TabPage2.Controls.Add(Me.lblAxisTime2)
        Me.TabPage2.Controls.Add(Me.lblAxisTime)
        Me.TabPage2.Controls.Add(Me.nudAxisTime)
        Me.TabPage2.Controls.Add(Me.lblGraTempUnit)
        Me.TabPage2.Controls.Add(Me.lblGraPressUnit)
        Me.TabPage2.Controls.Add(Me.nudTempL)
        Me.TabPage2.Controls.Add(Me.nudTempH)
        Me.TabPage2.Controls.Add(Me.nudPresL)
        Me.TabPage2.Controls.Add(Me.nudPresH)
        Me.TabPage2.Controls.Add(Me.lblGraGas)
        Me.TabPage2.Controls.Add(Me.chkScrollBar)
        Me.TabPage2.Controls.Add(Me.lblDataCntLabel)
        Me.TabPage2.Controls.Add(Me.lblDataCnt)
        Me.TabPage2.Controls.Add(Me.lblGraMassUnit)
        Me.TabPage2.Controls.Add(Me.hscGraph)
        Me.TabPage2.Controls.Add(Me.chkDisp4)
        Me.TabPage2.Controls.Add(Me.chkDisp3)
        Me.TabPage2.Controls.Add(Me.chkDisp2)
        Me.TabPage2.Controls.Add(Me.chkDisp1)
        Me.TabPage2.Controls.Add(Me.lblAxisFlow)
        Me.TabPage2.Controls.Add(Me.nudAxisFlow)
        Me.TabPage2.Controls.Add(Me.chkGraphClear)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.lblFlowMH)
        Me.TabPage2.Controls.Add(Me.lblFlowML)
        Me.TabPage2.Controls.Add(Me.nudFlowML)
        Me.TabPage2.Controls.Add(Me.nudFlowMH)
        Me.TabPage2.Controls.Add(Me.cmbDeviceName)
        Me.TabPage2.Controls.Add(Me.picGraph)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(1000, 582)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "グラフ"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'nudGraphicZoom
        '
        Me.nudGraphicZoom.DecimalPlaces = 1
        Me.nudGraphicZoom.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudGraphicZoom.Location = New System.Drawing.Point(895, 340)
        Me.nudGraphicZoom.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudGraphicZoom.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudGraphicZoom.Name = "nudGraphicZoom"
        Me.nudGraphicZoom.Size = New System.Drawing.Size(49, 23)
        Me.nudGraphicZoom.TabIndex = 32
        Me.nudGraphicZoom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudGraphicZoom.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblDrawXOffset
        '
        Me.lblDrawXOffset.AutoSize = True
        Me.lblDrawXOffset.Location = New System.Drawing.Point(893, 415)
        Me.lblDrawXOffset.Name = "lblDrawXOffset"
        Me.lblDrawXOffset.Size = New System.Drawing.Size(53, 12)
        Me.lblDrawXOffset.TabIndex = 31
        Me.lblDrawXOffset.Text = "描画位置"
        Me.lblDrawXOffset.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGraphicZoom
        '
        Me.lblGraphicZoom.AutoSize = True
        Me.lblGraphicZoom.Location = New System.Drawing.Point(893, 325)
        Me.lblGraphicZoom.Name = "lblGraphicZoom"
        Me.lblGraphicZoom.Size = New System.Drawing.Size(53, 12)
        Me.lblGraphicZoom.TabIndex = 31
        Me.lblGraphicZoom.Text = "拡大縮小"
        Me.lblGraphicZoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPenWidth
        '
        Me.lblPenWidth.AutoSize = True
        Me.lblPenWidth.Location = New System.Drawing.Point(893, 369)
        Me.lblPenWidth.Name = "lblPenWidth"
        Me.lblPenWidth.Size = New System.Drawing.Size(36, 12)
        Me.lblPenWidth.TabIndex = 31
        Me.lblPenWidth.Text = "ペン幅"
        Me.lblPenWidth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudDrawXOffset
        '
        Me.nudDrawXOffset.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudDrawXOffset.Location = New System.Drawing.Point(895, 432)
        Me.nudDrawXOffset.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudDrawXOffset.Name = "nudDrawXOffset"
        Me.nudDrawXOffset.Size = New System.Drawing.Size(49, 23)
        Me.nudDrawXOffset.TabIndex = 30
        Me.nudDrawXOffset.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudDrawXOffset.Value = New Decimal(New Integer() {24, 0, 0, 0})
        '
        'nudPenWidth
        '
        Me.nudPenWidth.Location = New System.Drawing.Point(895, 386)
        Me.nudPenWidth.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudPenWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPenWidth.Name = "nudPenWidth"
        Me.nudPenWidth.Size = New System.Drawing.Size(49, 23)
        Me.nudPenWidth.TabIndex = 30
        Me.nudPenWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudPenWidth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkDisp5
        '
        Me.chkDisp5.AutoSize = True
        Me.chkDisp5.Checked = True
        Me.chkDisp5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDisp5.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkDisp5.ForeColor = System.Drawing.Color.Silver
        Me.chkDisp5.Location = New System.Drawing.Point(895, 246)
        Me.chkDisp5.Name = "chkDisp5"
        Me.chkDisp5.Size = New System.Drawing.Size(84, 22)
        Me.chkDisp5.TabIndex = 15
        Me.chkDisp5.Text = "Set point"
        Me.chkDisp5.UseVisualStyleBackColor = True
        '
        'lblGraFS
        '
        Me.lblGraFS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGraFS.Location = New System.Drawing.Point(296, 22)
        Me.lblGraFS.Name = "lblGraFS"
        Me.lblGraFS.Size = New System.Drawing.Size(96, 24)
        Me.lblGraFS.TabIndex = 14
        Me.lblGraFS.Text = "---"
        Me.lblGraFS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLogTerm
        '
        Me.lblLogTerm.AutoSize = True
        Me.lblLogTerm.Location = New System.Drawing.Point(455, 560)
        Me.lblLogTerm.Name = "lblLogTerm"
        Me.lblLogTerm.Size = New System.Drawing.Size(11, 12)
        Me.lblLogTerm.TabIndex = 16
        Me.lblLogTerm.Text = "<"
        '
        'btnDrawTerm
        '
        Me.btnDrawTerm.Location = New System.Drawing.Point(589, 554)
        Me.btnDrawTerm.Name = "btnDrawTerm"
        Me.btnDrawTerm.Size = New System.Drawing.Size(69, 22)
        Me.btnDrawTerm.TabIndex = 27
        Me.btnDrawTerm.Text = "期間表示"
        Me.btnDrawTerm.UseVisualStyleBackColor = True
        '
        'dtpLogTerm
        '
        Me.dtpLogTerm.CustomFormat = "MM/dd HH:mm:ss"
        Me.dtpLogTerm.Enabled = False
        Me.dtpLogTerm.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpLogTerm.Location = New System.Drawing.Point(472, 556)
        Me.dtpLogTerm.Name = "dtpLogTerm"
        Me.dtpLogTerm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dtpLogTerm.ShowUpDown = True
        Me.dtpLogTerm.Size = New System.Drawing.Size(111, 23)
        Me.dtpLogTerm.TabIndex = 26
        '
        'dtpLogStart
        '
        Me.dtpLogStart.Checked = False
        Me.dtpLogStart.CustomFormat = "MM/dd HH:mm:ss"
        Me.dtpLogStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpLogStart.Location = New System.Drawing.Point(338, 556)
        Me.dtpLogStart.Name = "dtpLogStart"
        Me.dtpLogStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dtpLogStart.ShowCheckBox = True
        Me.dtpLogStart.ShowUpDown = True
        Me.dtpLogStart.Size = New System.Drawing.Size(111, 23)
        Me.dtpLogStart.TabIndex = 25
        '
        'lblAxisTime2
        '
        Me.lblAxisTime2.Location = New System.Drawing.Point(644, 15)
        Me.lblAxisTime2.Name = "lblAxisTime2"
        Me.lblAxisTime2.Size = New System.Drawing.Size(60, 23)
        Me.lblAxisTime2.TabIndex = 3
        Me.lblAxisTime2.Text = "データ毎"
        Me.lblAxisTime2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAxisTime
        '
        Me.lblAxisTime.Location = New System.Drawing.Point(496, 28)
        Me.lblAxisTime.Name = "lblAxisTime"
        Me.lblAxisTime.Size = New System.Drawing.Size(83, 23)
        Me.lblAxisTime.TabIndex = 3
        Me.lblAxisTime.Text = "時間軸表示"
        Me.lblAxisTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudAxisTime
        '
        Me.nudAxisTime.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudAxisTime.Location = New System.Drawing.Point(585, 15)
        Me.nudAxisTime.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudAxisTime.Name = "nudAxisTime"
        Me.nudAxisTime.Size = New System.Drawing.Size(53, 23)
        Me.nudAxisTime.TabIndex = 12
        Me.nudAxisTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudAxisTime.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'lblGraTempUnit
        '
        Me.lblGraTempUnit.ForeColor = System.Drawing.Color.Black
        Me.lblGraTempUnit.Location = New System.Drawing.Point(8, 106)
        Me.lblGraTempUnit.Name = "lblGraTempUnit"
        Me.lblGraTempUnit.Size = New System.Drawing.Size(55, 18)
        Me.lblGraTempUnit.TabIndex = 3
        Me.lblGraTempUnit.Text = "[℃]"
        Me.lblGraTempUnit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGraPressUnit
        '
        Me.lblGraPressUnit.ForeColor = System.Drawing.Color.Black
        Me.lblGraPressUnit.Location = New System.Drawing.Point(8, 69)
        Me.lblGraPressUnit.Name = "lblGraPressUnit"
        Me.lblGraPressUnit.Size = New System.Drawing.Size(55, 12)
        Me.lblGraPressUnit.TabIndex = 3
        Me.lblGraPressUnit.Text = "[PSIA]"
        Me.lblGraPressUnit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudTempL
        '
        Me.nudTempL.DecimalPlaces = 2
        Me.nudTempL.ForeColor = System.Drawing.Color.OrangeRed
        Me.nudTempL.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudTempL.Location = New System.Drawing.Point(8, 487)
        Me.nudTempL.Maximum = New Decimal(New Integer() {190, 0, 0, 0})
        Me.nudTempL.Minimum = New Decimal(New Integer() {24, 0, 0, -2147483648})
        Me.nudTempL.Name = "nudTempL"
        Me.nudTempL.Size = New System.Drawing.Size(55, 23)
        Me.nudTempL.TabIndex = 18
        Me.nudTempL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudTempL.ThousandsSeparator = True
        '
        'nudTempH
        '
        Me.nudTempH.BackColor = System.Drawing.Color.White
        Me.nudTempH.DecimalPlaces = 2
        Me.nudTempH.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudTempH.ForeColor = System.Drawing.Color.OrangeRed
        Me.nudTempH.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudTempH.Location = New System.Drawing.Point(8, 84)
        Me.nudTempH.Maximum = New Decimal(New Integer() {110, 0, 0, 0})
        Me.nudTempH.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.nudTempH.Name = "nudTempH"
        Me.nudTempH.Size = New System.Drawing.Size(55, 23)
        Me.nudTempH.TabIndex = 14
        Me.nudTempH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudTempH.ThousandsSeparator = True
        Me.nudTempH.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'nudPresL
        '
        Me.nudPresL.DecimalPlaces = 2
        Me.nudPresL.ForeColor = System.Drawing.Color.DarkSeaGreen
        Me.nudPresL.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudPresL.Location = New System.Drawing.Point(8, 512)
        InitializeGraphAndUserTab()
        InitializeUserTab()
        InitializeRegisterTab()
        InitializeCalibrationTab()
        InitializeStatusStrip()
    End Sub

#End Region

End Class

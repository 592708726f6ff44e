Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは、Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeGraphAndUserTab()
        '
        'nudPresL
        '
        Me.nudPresL.Name = "nudPresL"
        Me.nudPresL.Size = New System.Drawing.Size(55, 19)
        Me.nudPresL.TabIndex = 19
        Me.nudPresL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudPresL.ThousandsSeparator = True
        '
        'nudPresH
        '
        Me.nudPresH.BackColor = System.Drawing.Color.White
        Me.nudPresH.DecimalPlaces = 2
        Me.nudPresH.ForeColor = System.Drawing.Color.DarkSeaGreen
        Me.nudPresH.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudPresH.Location = New System.Drawing.Point(8, 47)
        Me.nudPresH.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudPresH.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudPresH.Name = "nudPresH"
        Me.nudPresH.Size = New System.Drawing.Size(55, 19)
        Me.nudPresH.TabIndex = 16
        Me.nudPresH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudPresH.ThousandsSeparator = True
        Me.nudPresH.Value = New Decimal(New Integer() {160, 0, 0, 0})
        '
        'lblGraGas
        '
        Me.lblGraGas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGraGas.Location = New System.Drawing.Point(400, 22)
        Me.lblGraGas.Name = "lblGraGas"
        Me.lblGraGas.Size = New System.Drawing.Size(49, 20)
        Me.lblGraGas.TabIndex = 13
        Me.lblGraGas.Text = "---"
        Me.lblGraGas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkScrollBar
        '
        Me.chkScrollBar.AutoSize = True
        Me.chkScrollBar.Location = New System.Drawing.Point(747, 558)
        Me.chkScrollBar.Name = "chkScrollBar"
        Me.chkScrollBar.Size = New System.Drawing.Size(144, 16)
        Me.chkScrollBar.TabIndex = 25
        Me.chkScrollBar.Text = "ログ中スクロールバー使用"
        Me.chkScrollBar.UseVisualStyleBackColor = True
        '
        'lblDataCntLabel
        '
        Me.lblDataCntLabel.AutoSize = True
        Me.lblDataCntLabel.Location = New System.Drawing.Point(899, 554)
        Me.lblDataCntLabel.Name = "lblDataCntLabel"
        Me.lblDataCntLabel.Size = New System.Drawing.Size(45, 12)
        Me.lblDataCntLabel.TabIndex = 11
        Me.lblDataCntLabel.Text = "データ数"
        Me.lblDataCntLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDataCnt
        '
        Me.lblDataCnt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDataCnt.Location = New System.Drawing.Point(895, 534)
        Me.lblDataCnt.Name = "lblDataCnt"
        Me.lblDataCnt.Size = New System.Drawing.Size(49, 17)
        Me.lblDataCnt.TabIndex = 11
        Me.lblDataCnt.Text = "0"
        Me.lblDataCnt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGraMassUnit
        '
        Me.lblGraMassUnit.ForeColor = System.Drawing.Color.Black
        Me.lblGraMassUnit.Location = New System.Drawing.Point(903, 69)
        Me.lblGraMassUnit.Name = "lblGraMassUnit"
        Me.lblGraMassUnit.Size = New System.Drawing.Size(66, 12)
        Me.lblGraMassUnit.TabIndex = 3
        Me.lblGraMassUnit.Text = "[CCM/LPM]"
        Me.lblGraMassUnit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hscGraph
        '
        Me.hscGraph.LargeChange = 100
        Me.hscGraph.Location = New System.Drawing.Point(72, 534)
        Me.hscGraph.Maximum = 60000
        Me.hscGraph.Name = "hscGraph"
        Me.hscGraph.Size = New System.Drawing.Size(820, 17)
        Me.hscGraph.TabIndex = 29
        '
        'chkDisp4
        '
        Me.chkDisp4.AutoSize = True
        Me.chkDisp4.Checked = True
        Me.chkDisp4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDisp4.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkDisp4.ForeColor = System.Drawing.Color.OrangeRed
        Me.chkDisp4.Location = New System.Drawing.Point(895, 212)
        Me.chkDisp4.Name = "chkDisp4"
        Me.chkDisp4.Size = New System.Drawing.Size(61, 22)
        Me.chkDisp4.TabIndex = 23
        Me.chkDisp4.Text = "Temp"
        Me.chkDisp4.UseVisualStyleBackColor = True
        '
        'chkDisp3
        '
        Me.chkDisp3.AutoSize = True
        Me.chkDisp3.Checked = True
        Me.chkDisp3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDisp3.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkDisp3.ForeColor = System.Drawing.Color.DarkSeaGreen
        Me.chkDisp3.Location = New System.Drawing.Point(895, 178)
        Me.chkDisp3.Name = "chkDisp3"
        Me.chkDisp3.Size = New System.Drawing.Size(62, 22)
        Me.chkDisp3.TabIndex = 22
        Me.chkDisp3.Text = "Press"
        Me.chkDisp3.UseVisualStyleBackColor = True
        '
        'chkDisp2
        '
        Me.chkDisp2.AutoSize = True
        Me.chkDisp2.Checked = True
        Me.chkDisp2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDisp2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkDisp2.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.chkDisp2.Location = New System.Drawing.Point(895, 144)
        Me.chkDisp2.Name = "chkDisp2"
        Me.chkDisp2.Size = New System.Drawing.Size(74, 22)
        Me.chkDisp2.TabIndex = 21
        Me.chkDisp2.Text = "Volume"
        Me.chkDisp2.UseVisualStyleBackColor = True
        '
        'chkDisp1
        '
        Me.chkDisp1.AutoSize = True
        Me.chkDisp1.Checked = True
        Me.chkDisp1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDisp1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkDisp1.ForeColor = System.Drawing.Color.DarkViolet
        Me.chkDisp1.Location = New System.Drawing.Point(895, 110)
        Me.chkDisp1.Name = "chkDisp1"
        Me.chkDisp1.Size = New System.Drawing.Size(60, 22)
        Me.chkDisp1.TabIndex = 20
        Me.chkDisp1.Text = "Mass"
        Me.chkDisp1.UseVisualStyleBackColor = True
        '
        'lblAxisFlow
        '
        Me.lblAxisFlow.Location = New System.Drawing.Point(711, 23)
        Me.lblAxisFlow.Name = "lblAxisFlow"
        Me.lblAxisFlow.Size = New System.Drawing.Size(60, 19)
        Me.lblAxisFlow.TabIndex = 3
        Me.lblAxisFlow.Text = "補助線"
        Me.lblAxisFlow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudAxisFlow
        '
        Me.nudAxisFlow.Location = New System.Drawing.Point(777, 23)
        Me.nudAxisFlow.Maximum = New Decimal(New Integer() {11, 0, 0, 0})
        Me.nudAxisFlow.Name = "nudAxisFlow"
        Me.nudAxisFlow.Size = New System.Drawing.Size(44, 19)
        Me.nudAxisFlow.TabIndex = 13
        Me.nudAxisFlow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudAxisFlow.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'chkGraphClear
        '
        Me.chkGraphClear.AutoSize = True
        Me.chkGraphClear.Location = New System.Drawing.Point(71, 558)
        Me.chkGraphClear.Name = "chkGraphClear"
        Me.chkGraphClear.Size = New System.Drawing.Size(127, 16)
        Me.chkGraphClear.TabIndex = 24
        Me.chkGraphClear.Text = "開始時にグラフをクリア"
        Me.chkGraphClear.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(67, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 19)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "機器選択"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFlowMH
        '
        Me.lblFlowMH.Location = New System.Drawing.Point(895, 28)
        Me.lblFlowMH.Name = "lblFlowMH"
        Me.lblFlowMH.Size = New System.Drawing.Size(74, 19)
        Me.lblFlowMH.TabIndex = 3
        Me.lblFlowMH.Text = "最大値"
        Me.lblFlowMH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFlowML
        '
        Me.lblFlowML.Location = New System.Drawing.Point(897, 492)
        Me.lblFlowML.Name = "lblFlowML"
        Me.lblFlowML.Size = New System.Drawing.Size(72, 19)
        Me.lblFlowML.TabIndex = 3
        Me.lblFlowML.Text = "最小値"
        Me.lblFlowML.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudFlowML
        '
        Me.nudFlowML.DecimalPlaces = 2
        Me.nudFlowML.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudFlowML.Location = New System.Drawing.Point(895, 512)
        Me.nudFlowML.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudFlowML.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudFlowML.Name = "nudFlowML"
        Me.nudFlowML.Size = New System.Drawing.Size(74, 19)
        Me.nudFlowML.TabIndex = 15
        Me.nudFlowML.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudFlowML.ThousandsSeparator = True
        Me.nudFlowML.Value = New Decimal(New Integer() {5, 0, 0, -2147483648})
        '
        'nudFlowMH
        '
        Me.nudFlowMH.DecimalPlaces = 2
        Me.nudFlowMH.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudFlowMH.Location = New System.Drawing.Point(895, 47)
        Me.nudFlowMH.Maximum = New Decimal(New Integer() {6000, 0, 0, 0})
        Me.nudFlowMH.Name = "nudFlowMH"
        Me.nudFlowMH.Size = New System.Drawing.Size(74, 19)
        Me.nudFlowMH.TabIndex = 14
        Me.nudFlowMH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudFlowMH.ThousandsSeparator = True
        Me.nudFlowMH.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'cmbDeviceName
        '
        Me.cmbDeviceName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDeviceName.FormattingEnabled = True
        Me.cmbDeviceName.Location = New System.Drawing.Point(137, 22)
        Me.cmbDeviceName.Name = "cmbDeviceName"
        Me.cmbDeviceName.Size = New System.Drawing.Size(153, 20)
        Me.cmbDeviceName.TabIndex = 11
        '
        'picGraph
        '
        Me.picGraph.BackColor = System.Drawing.Color.Black
        Me.picGraph.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGraph.Location = New System.Drawing.Point(69, 47)
        Me.picGraph.Name = "picGraph"
        Me.picGraph.Size = New System.Drawing.Size(820, 484)
        Me.picGraph.TabIndex = 1
        Me.picGraph.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel4)
        Me.TabPage3.Controls.Add(Me.Panel3)
        Me.TabPage3.Controls.Add(Me.Panel1)
        Me.TabPage3.Controls.Add(Me.chkReceiveLog)
        Me.TabPage3.Controls.Add(Me.rtbReceiveLog)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1000, 582)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "ユーザー"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.txtUserCommand3)
        Me.Panel4.Controls.Add(Me.nudUserSetpt3)
        Me.Panel4.Controls.Add(Me.btnUserValveClose3)
        Me.Panel4.Controls.Add(Me.btnUserSetptWr3)
        Me.Panel4.Controls.Add(Me.Label56)
        Me.Panel4.Controls.Add(Me.lblUserSetptCap3)
        Me.Panel4.Controls.Add(Me.Label39)
        Me.Panel4.Controls.Add(Me.Label25)
        Me.Panel4.Controls.Add(Me.btnUserGasWr3)
        Me.Panel4.Controls.Add(Me.Label26)
        Me.Panel4.Controls.Add(Me.cmbUserCategory3)
        Me.Panel4.Controls.Add(Me.cmbUserGasSelect3)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Controls.Add(Me.btnUserCommand3)
        Me.Panel4.Controls.Add(Me.btnUserReset3)
        Me.Panel4.Controls.Add(Me.btnUserFlowAveWr3)
        Me.Panel4.Controls.Add(Me.cmbUserUnitID3)
        Me.Panel4.Controls.Add(Me.chkUserLock3)
        Me.Panel4.Controls.Add(Me.lblUserScale3)
        Me.Panel4.Controls.Add(Me.Label29)
        Me.Panel4.Controls.Add(Me.Label30)
        Me.Panel4.Controls.Add(Me.GroupBox13)
        Me.Panel4.Controls.Add(Me.btnUserPressAveWr3)
        Me.Panel4.Controls.Add(Me.btnUserTare3)
        Me.Panel4.Controls.Add(Me.btnUserZeroBandWr3)
        Me.Panel4.Controls.Add(Me.nudUserFlowAve3)
        Me.Panel4.Controls.Add(Me.nudUserPressAve3)
        Me.Panel4.Controls.Add(Me.nudUserZeroBand3)
        Me.Panel4.Location = New System.Drawing.Point(8, 295)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(488, 276)
        Me.Panel4.TabIndex = 218
        '
        'txtUserCommand3
        '
        Me.txtUserCommand3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtUserCommand3.Location = New System.Drawing.Point(12, 223)
        Me.txtUserCommand3.Name = "txtUserCommand3"
        Me.txtUserCommand3.Size = New System.Drawing.Size(138, 20)
        Me.txtUserCommand3.TabIndex = 115
        Me.txtUserCommand3.Tag = "3"
        Me.txtUserCommand3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudUserSetpt3
        '
        Me.nudUserSetpt3.DecimalPlaces = 2
        Me.nudUserSetpt3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudUserSetpt3.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudUserSetpt3.Location = New System.Drawing.Point(330, 239)
        Me.nudUserSetpt3.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
        Me.nudUserSetpt3.Name = "nudUserSetpt3"
        Me.nudUserSetpt3.Size = New System.Drawing.Size(74, 22)
        Me.nudUserSetpt3.TabIndex = 220
        Me.nudUserSetpt3.Tag = "3"
        Me.nudUserSetpt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnUserValveClose3
        '
        Me.btnUserValveClose3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserValveClose3.Location = New System.Drawing.Point(408, 213)
        Me.btnUserValveClose3.Name = "btnUserValveClose3"
        Me.btnUserValveClose3.Size = New System.Drawing.Size(64, 22)
        Me.btnUserValveClose3.TabIndex = 212
        Me.btnUserValveClose3.Tag = "3"
        Me.btnUserValveClose3.Text = "VClose"
        Me.btnUserValveClose3.UseVisualStyleBackColor = True
        '
        'btnUserSetptWr3
        '
        Me.btnUserSetptWr3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserSetptWr3.Location = New System.Drawing.Point(408, 239)
        Me.btnUserSetptWr3.Name = "btnUserSetptWr3"
        Me.btnUserSetptWr3.Size = New System.Drawing.Size(64, 22)
        Me.btnUserSetptWr3.TabIndex = 212
        Me.btnUserSetptWr3.Tag = "3"
        Me.btnUserSetptWr3.Text = "Write"
        Me.btnUserSetptWr3.UseVisualStyleBackColor = True
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.Location = New System.Drawing.Point(244, 214)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(161, 13)
        Me.Label56.TabIndex = 90
        Me.Label56.Tag = "2"
        Me.Label56.Text = "＜ コントローラー流量設定 ＞"
        '
        'lblUserSetptCap3
        '
        Me.lblUserSetptCap3.AutoSize = True
        Me.lblUserSetptCap3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserSetptCap3.Location = New System.Drawing.Point(243, 241)
        Me.lblUserSetptCap3.Name = "lblUserSetptCap3"
        Me.lblUserSetptCap3.Size = New System.Drawing.Size(87, 13)
        Me.lblUserSetptCap3.TabIndex = 90
        Me.lblUserSetptCap3.Tag = "3"
        Me.lblUserSetptCap3.Text = "SETPT(SLPM)"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.Location = New System.Drawing.Point(245, 53)
        Me.Label39.Margin = New System.Windows.Forms.Padding(0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(75, 13)
        Me.Label39.TabIndex = 211
        Me.Label39.Tag = "1"
        Me.Label39.Text = "ガスカテゴリー"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(244, 80)
        Me.Label25.Margin = New System.Windows.Forms.Padding(0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 13)
        Me.Label25.TabIndex = 211
        Me.Label25.Tag = "1"
        Me.Label25.Text = "ガス種"
        '
        'btnUserGasWr3
        '
        Me.btnUserGasWr3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserGasWr3.Location = New System.Drawing.Point(408, 76)
        Me.btnUserGasWr3.Name = "btnUserGasWr3"
        Me.btnUserGasWr3.Size = New System.Drawing.Size(64, 22)
        Me.btnUserGasWr3.TabIndex = 202
        Me.btnUserGasWr3.Tag = "3"
        Me.btnUserGasWr3.Text = "Write"
        Me.btnUserGasWr3.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(244, 120)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(78, 13)
        Me.Label26.TabIndex = 94
        Me.Label26.Tag = "2"
        Me.Label26.Text = "ZERO BAND "
        '
        'cmbUserCategory3
        '
        Me.cmbUserCategory3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbUserCategory3.FormattingEnabled = True
        Me.cmbUserCategory3.Items.AddRange(New Object() {"Standard", "Bioreactor", "Breathing", "Chromatography", "Fuel", "Laser", "O2 Concentrator", "Pure Corrosives", "Pure Non-Corrosives", "Refrigerants", "Stack", "Welding"})
        Me.cmbUserCategory3.Location = New System.Drawing.Point(330, 50)
        Me.cmbUserCategory3.Name = "cmbUserCategory3"
        Me.cmbUserCategory3.Size = New System.Drawing.Size(142, 21)
        Me.cmbUserCategory3.TabIndex = 201
        Me.cmbUserCategory3.Tag = "3"
        '
        'cmbUserGasSelect3
        '
        Me.cmbUserGasSelect3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbUserGasSelect3.FormattingEnabled = True
        Me.cmbUserGasSelect3.Items.AddRange(New Object() {"Air", "Ar", "CH4", "CO", "CO2", "C2H6", "H2", "He", "N2", "N2O", "Ne", "O2", "C3H8", "n-C4H10", "C2H2", "C2H4", "i-C4H10", "Kr", "Xe", "SF6", "C-25", "C-10", "C-8", "C-2", "C-75", "He-25", "He-75", "A1025", "Star29", "P-5"})
        Me.cmbUserGasSelect3.Location = New System.Drawing.Point(330, 77)
        Me.cmbUserGasSelect3.Name = "cmbUserGasSelect3"
        Me.cmbUserGasSelect3.Size = New System.Drawing.Size(73, 21)
        Me.cmbUserGasSelect3.TabIndex = 201
        Me.cmbUserGasSelect3.Tag = "3"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(244, 176)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(59, 13)
        Me.Label27.TabIndex = 100
        Me.Label27.Tag = "2"
        Me.Label27.Text = "流量平均"
        '
        'btnUserCommand3
        '
        Me.btnUserCommand3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserCommand3.Location = New System.Drawing.Point(156, 221)
        Me.btnUserCommand3.Name = "btnUserCommand3"
        Me.btnUserCommand3.Size = New System.Drawing.Size(80, 24)
        Me.btnUserCommand3.TabIndex = 210
        Me.btnUserCommand3.Tag = "3"
        Me.btnUserCommand3.Text = "コマンド発行"
        Me.btnUserCommand3.UseVisualStyleBackColor = True
        '
        'btnUserReset3
        '
        Me.btnUserReset3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserReset3.Location = New System.Drawing.Point(156, 194)
        Me.btnUserReset3.Name = "btnUserReset3"
        Me.btnUserReset3.Size = New System.Drawing.Size(80, 24)
        Me.btnUserReset3.TabIndex = 210
        Me.btnUserReset3.Tag = "3"
        Me.btnUserReset3.Text = "積算リセット"
        Me.btnUserReset3.UseVisualStyleBackColor = True
        '
        'btnUserFlowAveWr3
        '
        Me.btnUserFlowAveWr3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserFlowAveWr3.Location = New System.Drawing.Point(408, 173)
        Me.btnUserFlowAveWr3.Name = "btnUserFlowAveWr3"
        Me.btnUserFlowAveWr3.Size = New System.Drawing.Size(64, 22)
        Me.btnUserFlowAveWr3.TabIndex = 208
        Me.btnUserFlowAveWr3.Tag = "3"
        Me.btnUserFlowAveWr3.Text = "Write"
        Me.btnUserFlowAveWr3.UseVisualStyleBackColor = True
        '
        'cmbUserUnitID3
        '
        Me.cmbUserUnitID3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUserUnitID3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbUserUnitID3.FormattingEnabled = True
        Me.cmbUserUnitID3.Items.AddRange(New Object() {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.cmbUserUnitID3.Location = New System.Drawing.Point(330, 14)
        Me.cmbUserUnitID3.Name = "cmbUserUnitID3"
        Me.cmbUserUnitID3.Size = New System.Drawing.Size(56, 21)
        Me.cmbUserUnitID3.TabIndex = 200
        Me.cmbUserUnitID3.Tag = "3"
        '
        'chkUserLock3
        '
        Me.chkUserLock3.AutoSize = True
        Me.chkUserLock3.BackColor = System.Drawing.Color.Gainsboro
        Me.chkUserLock3.Location = New System.Drawing.Point(3, 251)
        Me.chkUserLock3.Name = "chkUserLock3"
        Me.chkUserLock3.Size = New System.Drawing.Size(233, 18)
        Me.chkUserLock3.TabIndex = 111
        Me.chkUserLock3.Tag = "3"
        Me.chkUserLock3.Text = "本体でのボタン操作による設定変更をロック"
        Me.chkUserLock3.UseCompatibleTextRendering = True
        Me.chkUserLock3.UseVisualStyleBackColor = False
        '
        'lblUserScale3
        '
        Me.lblUserScale3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUserScale3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblUserScale3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserScale3.Location = New System.Drawing.Point(393, 13)
        Me.lblUserScale3.Name = "lblUserScale3"
        Me.lblUserScale3.Size = New System.Drawing.Size(80, 23)
        Me.lblUserScale3.TabIndex = 82
        Me.lblUserScale3.Tag = "3"
        Me.lblUserScale3.Text = "--- ----"
        Me.lblUserScale3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(244, 18)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(41, 12)
        Me.Label29.TabIndex = 6
        Me.Label29.Text = "Unit ID"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(244, 148)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(59, 13)
        Me.Label30.TabIndex = 97
        Me.Label30.Tag = "2"
        Me.Label30.Text = "圧力平均"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label34)
        Me.GroupBox13.Controls.Add(Me.Label37)
        Me.GroupBox13.Controls.Add(Me.lblUserTotal3)
        Me.GroupBox13.Controls.Add(Me.lblUserVolume3)
        Me.GroupBox13.Controls.Add(Me.lblUserTempUnit3)
        Me.GroupBox13.Controls.Add(Me.lblUserPress3)
        Me.GroupBox13.Controls.Add(Me.lblGas3)
        Me.GroupBox13.Controls.Add(Me.Label46)
        Me.GroupBox13.Controls.Add(Me.lblUserMass3)
        Me.GroupBox13.Controls.Add(Me.lblUserTotalUnit3)
        Me.GroupBox13.Controls.Add(Me.lblUserMassUnit3)
        Me.GroupBox13.Controls.Add(Me.lblUserVolumeUnit3)
        Me.GroupBox13.Controls.Add(Me.lblUserPressUnit3)
        Me.GroupBox13.Controls.Add(Me.lblUserSetpt3)
        Me.GroupBox13.Controls.Add(Me.lblUserTemp3)
        Me.GroupBox13.Location = New System.Drawing.Point(12, 4)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(224, 186)
        Me.GroupBox13.TabIndex = 83
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Tag = "2"
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(64, 119)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(86, 20)
        Me.Label34.TabIndex = 16
        Me.Label34.Tag = "3"
        Me.Label34.Text = "Mass Flow"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.Location = New System.Drawing.Point(152, 102)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(68, 16)
        Me.Label37.TabIndex = 15
        Me.Label37.Tag = "3"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label37.Visible = False
        '
        'lblUserTotal3
        '
        Me.lblUserTotal3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserTotal3.Location = New System.Drawing.Point(156, 140)
        Me.lblUserTotal3.Name = "lblUserTotal3"
        Me.lblUserTotal3.Size = New System.Drawing.Size(60, 20)
        Me.lblUserTotal3.TabIndex = 14
        Me.lblUserTotal3.Tag = "3"
        Me.lblUserTotal3.Text = "0.0000"
        Me.lblUserTotal3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblUserVolume3
        '
        Me.lblUserVolume3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserVolume3.Location = New System.Drawing.Point(8, 140)
        Me.lblUserVolume3.Name = "lblUserVolume3"
        Me.lblUserVolume3.Size = New System.Drawing.Size(60, 20)
        Me.lblUserVolume3.TabIndex = 14
        Me.lblUserVolume3.Tag = "3"
        Me.lblUserVolume3.Text = "0.0000"
        Me.lblUserVolume3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblUserTempUnit3
        '
        Me.lblUserTempUnit3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserTempUnit3.Location = New System.Drawing.Point(78, 12)
        Me.lblUserTempUnit3.Name = "lblUserTempUnit3"
        Me.lblUserTempUnit3.Size = New System.Drawing.Size(68, 20)
        Me.lblUserTempUnit3.TabIndex = 14
        Me.lblUserTempUnit3.Tag = "3"
        Me.lblUserTempUnit3.Text = "℃"
        Me.lblUserTempUnit3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblUserPress3
        '
        Me.lblUserPress3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserPress3.Location = New System.Drawing.Point(8, 34)
        Me.lblUserPress3.Name = "lblUserPress3"
        Me.lblUserPress3.Size = New System.Drawing.Size(60, 20)
        Me.lblUserPress3.TabIndex = 14
        Me.lblUserPress3.Tag = "3"
        Me.lblUserPress3.Text = "0.0000"
        Me.lblUserPress3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGas3
        '
        Me.lblGas3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGas3.Location = New System.Drawing.Point(152, 87)
        Me.lblGas3.Name = "lblGas3"
        Me.lblGas3.Size = New System.Drawing.Size(72, 16)
        Me.lblGas3.TabIndex = 14
        Me.lblGas3.Tag = "3"
        Me.lblGas3.Text = "gas"
        Me.lblGas3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.Location = New System.Drawing.Point(152, 12)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(68, 20)
        Me.Label46.TabIndex = 14
        Me.Label46.Tag = "3"
        Me.Label46.Text = "Setpt"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblUserMass3
        '
        Me.lblUserMass3.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserMass3.Location = New System.Drawing.Point(10, 72)
        Me.lblUserMass3.Name = "lblUserMass3"
        Me.lblUserMass3.Size = New System.Drawing.Size(140, 48)
        Me.lblUserMass3.TabIndex = 14
        Me.lblUserMass3.Tag = "3"
        Me.lblUserMass3.Text = "0.0000"
        Me.lblUserMass3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserTotalUnit3
        '
        Me.lblUserTotalUnit3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserTotalUnit3.Location = New System.Drawing.Point(152, 162)
        Me.lblUserTotalUnit3.Name = "lblUserTotalUnit3"
        Me.lblUserTotalUnit3.Size = New System.Drawing.Size(68, 20)
        Me.lblUserTotalUnit3.TabIndex = 14
        Me.lblUserTotalUnit3.Tag = "3"
        Me.lblUserTotalUnit3.Text = "Total"
        Me.lblUserTotalUnit3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblUserMassUnit3
        '
        Me.lblUserMassUnit3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserMassUnit3.Location = New System.Drawing.Point(152, 72)
        Me.lblUserMassUnit3.Name = "lblUserMassUnit3"
        Me.lblUserMassUnit3.Size = New System.Drawing.Size(68, 16)
        Me.lblUserMassUnit3.TabIndex = 14
        Me.lblUserMassUnit3.Tag = "3"
        Me.lblUserMassUnit3.Text = "Mass"
        Me.lblUserMassUnit3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUserVolumeUnit3
        '
        Me.lblUserVolumeUnit3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserVolumeUnit3.Location = New System.Drawing.Point(4, 162)
        Me.lblUserVolumeUnit3.Name = "lblUserVolumeUnit3"
        Me.lblUserVolumeUnit3.Size = New System.Drawing.Size(68, 20)
        Me.lblUserVolumeUnit3.TabIndex = 14
        Me.lblUserVolumeUnit3.Tag = "3"
        Me.lblUserVolumeUnit3.Text = "Volume"
        Me.lblUserVolumeUnit3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblUserPressUnit3
        '
        Me.lblUserPressUnit3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserPressUnit3.Location = New System.Drawing.Point(4, 12)
        Me.lblUserPressUnit3.Name = "lblUserPressUnit3"
        Me.lblUserPressUnit3.Size = New System.Drawing.Size(68, 20)
        Me.lblUserPressUnit3.TabIndex = 14
        Me.lblUserPressUnit3.Tag = "3"
        Me.lblUserPressUnit3.Text = "PSIA"
        Me.lblUserPressUnit3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblUserSetpt3
        '
        Me.lblUserSetpt3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserSetpt3.Location = New System.Drawing.Point(156, 34)
        Me.lblUserSetpt3.Name = "lblUserSetpt3"
        Me.lblUserSetpt3.Size = New System.Drawing.Size(60, 20)
        Me.lblUserSetpt3.TabIndex = 14
        Me.lblUserSetpt3.Tag = "3"
        Me.lblUserSetpt3.Text = "0.0000"
        Me.lblUserSetpt3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUserTemp3
        '
        Me.lblUserTemp3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserTemp3.Location = New System.Drawing.Point(82, 34)
        Me.lblUserTemp3.Name = "lblUserTemp3"
        Me.lblUserTemp3.Size = New System.Drawing.Size(60, 20)
        Me.lblUserTemp3.TabIndex = 14
        Me.lblUserTemp3.Tag = "3"
        Me.lblUserTemp3.Text = "0.0000"
        Me.lblUserTemp3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnUserPressAveWr3
        '
        Me.btnUserPressAveWr3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserPressAveWr3.Location = New System.Drawing.Point(408, 145)
        Me.btnUserPressAveWr3.Name = "btnUserPressAveWr3"
        Me.btnUserPressAveWr3.Size = New System.Drawing.Size(64, 22)
        Me.btnUserPressAveWr3.TabIndex = 206
        Me.btnUserPressAveWr3.Tag = "3"
        Me.btnUserPressAveWr3.Text = "Write"
        Me.btnUserPressAveWr3.UseVisualStyleBackColor = True
        '
        'btnUserTare3
        '
        Me.btnUserTare3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserTare3.Location = New System.Drawing.Point(12, 194)
        Me.btnUserTare3.Name = "btnUserTare3"
        Me.btnUserTare3.Size = New System.Drawing.Size(64, 24)
        Me.btnUserTare3.TabIndex = 209
        Me.btnUserTare3.Tag = "3"
        Me.btnUserTare3.Text = "Tare V"
        Me.btnUserTare3.UseVisualStyleBackColor = True
        '
        'btnUserZeroBandWr3
        '
        Me.btnUserZeroBandWr3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserZeroBandWr3.Location = New System.Drawing.Point(408, 117)
        Me.btnUserZeroBandWr3.Name = "btnUserZeroBandWr3"
        Me.btnUserZeroBandWr3.Size = New System.Drawing.Size(64, 22)
        Me.btnUserZeroBandWr3.TabIndex = 204
        Me.btnUserZeroBandWr3.Tag = "3"
        Me.btnUserZeroBandWr3.Text = "Write"
        Me.btnUserZeroBandWr3.UseVisualStyleBackColor = True
        '
        'nudUserFlowAve3
        '
        Me.nudUserFlowAve3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudUserFlowAve3.Location = New System.Drawing.Point(336, 174)
        Me.nudUserFlowAve3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudUserFlowAve3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudUserFlowAve3.Name = "nudUserFlowAve3"
        Me.nudUserFlowAve3.Size = New System.Drawing.Size(68, 20)
        Me.nudUserFlowAve3.TabIndex = 207
        Me.nudUserFlowAve3.Tag = "3"
        Me.nudUserFlowAve3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudUserFlowAve3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudUserPressAve3
        '
        Me.nudUserPressAve3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudUserPressAve3.Location = New System.Drawing.Point(336, 146)
        Me.nudUserPressAve3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudUserPressAve3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudUserPressAve3.Name = "nudUserPressAve3"
        Me.nudUserPressAve3.Size = New System.Drawing.Size(68, 20)
        Me.nudUserPressAve3.TabIndex = 205
        Me.nudUserPressAve3.Tag = "3"
        Me.nudUserPressAve3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudUserPressAve3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudUserZeroBand3
        '
        Me.nudUserZeroBand3.DecimalPlaces = 1
        Me.nudUserZeroBand3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudUserZeroBand3.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudUserZeroBand3.Location = New System.Drawing.Point(336, 118)
        Me.nudUserZeroBand3.Maximum = New Decimal(New Integer() {32, 0, 0, 65536})
        Me.nudUserZeroBand3.Name = "nudUserZeroBand3"
        Me.nudUserZeroBand3.Size = New System.Drawing.Size(69, 20)
        Me.nudUserZeroBand3.TabIndex = 203
        Me.nudUserZeroBand3.Tag = "3"
        Me.nudUserZeroBand3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.txtUserCommand2)
        Me.Panel3.Controls.Add(Me.nudUserSetpt2)
        Me.Panel3.Controls.Add(Me.btnUserValveClose2)
        Me.Panel3.Controls.Add(Me.btnUserSetptWr2)
        Me.Panel3.Controls.Add(Me.Label54)
        Me.Panel3.Controls.Add(Me.lblUserSetptCap2)
        Me.Panel3.Controls.Add(Me.Label28)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.btnUserGasWr2)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.cmbUserCategory2)
        Me.Panel3.Controls.Add(Me.cmbUserGasSelect2)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.btnUserCommand2)
        Me.Panel3.Controls.Add(Me.btnUserReset2)
        Me.Panel3.Controls.Add(Me.btnUserFlowAveWr2)
        Me.Panel3.Controls.Add(Me.cmbUserUnitID2)
        Me.Panel3.Controls.Add(Me.chkUserLock2)
        Me.Panel3.Controls.Add(Me.lblUserScale2)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.GroupBox6)
        Me.Panel3.Controls.Add(Me.btnUserPressAveWr2)
        Me.Panel3.Controls.Add(Me.btnUserTare2)
        Me.Panel3.Controls.Add(Me.btnUserZeroBandWr2)
        Me.Panel3.Controls.Add(Me.nudUserFlowAve2)
        Me.Panel3.Controls.Add(Me.nudUserPressAve2)
        Me.Panel3.Controls.Add(Me.nudUserZeroBand2)
        Me.Panel3.Location = New System.Drawing.Point(8, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(488, 276)
        Me.Panel3.TabIndex = 218
        '
        'txtUserCommand2
        '
        Me.txtUserCommand2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtUserCommand2.Location = New System.Drawing.Point(12, 223)
        Me.txtUserCommand2.Name = "txtUserCommand2"
        Me.txtUserCommand2.Size = New System.Drawing.Size(138, 20)
        Me.txtUserCommand2.TabIndex = 115
        Me.txtUserCommand2.Tag = "2"
        Me.txtUserCommand2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudUserSetpt2
        '
        Me.nudUserSetpt2.DecimalPlaces = 2
        Me.nudUserSetpt2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudUserSetpt2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudUserSetpt2.Location = New System.Drawing.Point(330, 239)
        Me.nudUserSetpt2.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
        Me.nudUserSetpt2.Name = "nudUserSetpt2"
        Me.nudUserSetpt2.Size = New System.Drawing.Size(74, 22)
        Me.nudUserSetpt2.TabIndex = 219
        Me.nudUserSetpt2.Tag = "2"
        Me.nudUserSetpt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnUserValveClose2
        '
        Me.btnUserValveClose2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserValveClose2.Location = New System.Drawing.Point(408, 213)
        Me.btnUserValveClose2.Name = "btnUserValveClose2"
        Me.btnUserValveClose2.Size = New System.Drawing.Size(64, 22)
        Me.btnUserValveClose2.TabIndex = 212
        Me.btnUserValveClose2.Tag = "2"
        Me.btnUserValveClose2.Text = "VClose"
        Me.btnUserValveClose2.UseVisualStyleBackColor = True
        '
        'btnUserSetptWr2
        '
        Me.btnUserSetptWr2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserSetptWr2.Location = New System.Drawing.Point(408, 239)
        Me.btnUserSetptWr2.Name = "btnUserSetptWr2"
        Me.btnUserSetptWr2.Size = New System.Drawing.Size(64, 22)
        Me.btnUserSetptWr2.TabIndex = 212
        Me.btnUserSetptWr2.Tag = "2"
        Me.btnUserSetptWr2.Text = "Write"
        Me.btnUserSetptWr2.UseVisualStyleBackColor = True
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.Location = New System.Drawing.Point(244, 214)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(161, 13)
        Me.Label54.TabIndex = 90
        Me.Label54.Tag = "2"
        Me.Label54.Text = "＜ コントローラー流量設定 ＞"
        '
        'lblUserSetptCap2
        '
        Me.lblUserSetptCap2.AutoSize = True
        Me.lblUserSetptCap2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserSetptCap2.Location = New System.Drawing.Point(243, 244)
        Me.lblUserSetptCap2.Name = "lblUserSetptCap2"
        Me.lblUserSetptCap2.Size = New System.Drawing.Size(87, 13)
        Me.lblUserSetptCap2.TabIndex = 90
        Me.lblUserSetptCap2.Tag = "2"
        Me.lblUserSetptCap2.Text = "SETPT(SLPM)"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(245, 53)
        Me.Label28.Margin = New System.Windows.Forms.Padding(0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(75, 13)
        Me.Label28.TabIndex = 211
        Me.Label28.Tag = "1"
        Me.Label28.Text = "ガスカテゴリー"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(244, 80)
        Me.Label23.Margin = New System.Windows.Forms.Padding(0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(40, 13)
        Me.Label23.TabIndex = 211
        Me.Label23.Tag = "1"
        Me.Label23.Text = "ガス種"
        '
        'btnUserGasWr2
        '
        Me.btnUserGasWr2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserGasWr2.Location = New System.Drawing.Point(408, 76)
        Me.btnUserGasWr2.Name = "btnUserGasWr2"
        Me.btnUserGasWr2.Size = New System.Drawing.Size(64, 22)
        Me.btnUserGasWr2.TabIndex = 202
        Me.btnUserGasWr2.Tag = "2"
        Me.btnUserGasWr2.Text = "Write"
        Me.btnUserGasWr2.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(244, 120)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 13)
        Me.Label9.TabIndex = 94
        Me.Label9.Tag = "2"
        Me.Label9.Text = "ZERO BAND "
        '
        'cmbUserCategory2
        '
        Me.cmbUserCategory2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbUserCategory2.FormattingEnabled = True
        Me.cmbUserCategory2.Items.AddRange(New Object() {"Standard", "Bioreactor", "Breathing", "Chromatography", "Fuel", "Laser", "O2 Concentrator", "Pure Corrosives", "Pure Non-Corrosives", "Refrigerants", "Stack", "Welding"})
        Me.cmbUserCategory2.Location = New System.Drawing.Point(330, 50)
        Me.cmbUserCategory2.Name = "cmbUserCategory2"
        Me.cmbUserCategory2.Size = New System.Drawing.Size(142, 21)
        Me.cmbUserCategory2.TabIndex = 201
        Me.cmbUserCategory2.Tag = "2"
        '
        'cmbUserGasSelect2
        '
        Me.cmbUserGasSelect2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbUserGasSelect2.FormattingEnabled = True
        Me.cmbUserGasSelect2.Items.AddRange(New Object() {"Air", "Ar", "CH4", "CO", "CO2", "C2H6", "H2", "He", "N2", "N2O", "Ne", "O2", "C3H8", "n-C4H10", "C2H2", "C2H4", "i-C4H10", "Kr", "Xe", "SF6", "C-25", "C-10", "C-8", "C-2", "C-75", "He-25", "He-75", "A1025", "Star29", "P-5"})
        Me.cmbUserGasSelect2.Location = New System.Drawing.Point(330, 77)
        Me.cmbUserGasSelect2.Name = "cmbUserGasSelect2"
        Me.cmbUserGasSelect2.Size = New System.Drawing.Size(73, 21)
        Me.cmbUserGasSelect2.TabIndex = 201
        Me.cmbUserGasSelect2.Tag = "2"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(244, 176)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 13)
        Me.Label10.TabIndex = 100
        Me.Label10.Tag = "2"
        Me.Label10.Text = "流量平均"
        '
        'btnUserCommand2
        '
        Me.btnUserCommand2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserCommand2.Location = New System.Drawing.Point(156, 221)
        Me.btnUserCommand2.Name = "btnUserCommand2"
        Me.btnUserCommand2.Size = New System.Drawing.Size(80, 24)
        Me.btnUserCommand2.TabIndex = 210
        Me.btnUserCommand2.Tag = "2"
        Me.btnUserCommand2.Text = "コマンド発行"
        Me.btnUserCommand2.UseVisualStyleBackColor = True
        '
        'btnUserReset2
        '
        Me.btnUserReset2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserReset2.Location = New System.Drawing.Point(156, 194)
        Me.btnUserReset2.Name = "btnUserReset2"
        Me.btnUserReset2.Size = New System.Drawing.Size(80, 24)
        Me.btnUserReset2.TabIndex = 210
        Me.btnUserReset2.Tag = "2"
        Me.btnUserReset2.Text = "積算リセット"
        Me.btnUserReset2.UseVisualStyleBackColor = True
        '
        'btnUserFlowAveWr2
        '
        Me.btnUserFlowAveWr2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserFlowAveWr2.Location = New System.Drawing.Point(408, 173)
        Me.btnUserFlowAveWr2.Name = "btnUserFlowAveWr2"
        Me.btnUserFlowAveWr2.Size = New System.Drawing.Size(64, 22)
        Me.btnUserFlowAveWr2.TabIndex = 208
        Me.btnUserFlowAveWr2.Tag = "2"
        Me.btnUserFlowAveWr2.Text = "Write"
        Me.btnUserFlowAveWr2.UseVisualStyleBackColor = True
        '
        'cmbUserUnitID2
        '
        Me.cmbUserUnitID2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUserUnitID2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbUserUnitID2.FormattingEnabled = True
        Me.cmbUserUnitID2.Items.AddRange(New Object() {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.cmbUserUnitID2.Location = New System.Drawing.Point(330, 14)
        Me.cmbUserUnitID2.Name = "cmbUserUnitID2"
        Me.cmbUserUnitID2.Size = New System.Drawing.Size(56, 21)
        Me.cmbUserUnitID2.TabIndex = 200
        Me.cmbUserUnitID2.Tag = "2"
        '
        'chkUserLock2
        '
        Me.chkUserLock2.AutoSize = True
        Me.chkUserLock2.BackColor = System.Drawing.Color.Gainsboro
        Me.chkUserLock2.Location = New System.Drawing.Point(3, 251)
        Me.chkUserLock2.Name = "chkUserLock2"
        Me.chkUserLock2.Size = New System.Drawing.Size(233, 18)
        Me.chkUserLock2.TabIndex = 111
        Me.chkUserLock2.Tag = "2"
        Me.chkUserLock2.Text = "本体でのボタン操作による設定変更をロック"
        Me.chkUserLock2.UseCompatibleTextRendering = True
        Me.chkUserLock2.UseVisualStyleBackColor = False
        '
        'lblUserScale2
        '
        Me.lblUserScale2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUserScale2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblUserScale2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserScale2.Location = New System.Drawing.Point(392, 13)
        Me.lblUserScale2.Name = "lblUserScale2"
        Me.lblUserScale2.Size = New System.Drawing.Size(80, 23)
        Me.lblUserScale2.TabIndex = 82
        Me.lblUserScale2.Tag = "2"
        Me.lblUserScale2.Text = "--- ----"
        Me.lblUserScale2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(244, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Unit ID"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(244, 148)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 13)
        Me.Label11.TabIndex = 97
        Me.Label11.Tag = "2"
        Me.Label11.Text = "圧力平均"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.lblUserTotal2)
        Me.GroupBox6.Controls.Add(Me.lblUserVolume2)
        Me.GroupBox6.Controls.Add(Me.lblUserTempUnit2)
        Me.GroupBox6.Controls.Add(Me.lblUserPress2)
        Me.GroupBox6.Controls.Add(Me.lblGas2)
        Me.GroupBox6.Controls.Add(Me.Label67)
        Me.GroupBox6.Controls.Add(Me.lblUserMass2)
        Me.GroupBox6.Controls.Add(Me.lblUserTotalUnit2)
        Me.GroupBox6.Controls.Add(Me.lblUserMassUnit2)
        Me.GroupBox6.Controls.Add(Me.lblUserVolumeUnit2)
        Me.GroupBox6.Controls.Add(Me.lblUserPressUnit2)
        Me.GroupBox6.Controls.Add(Me.lblUserSetpt2)
        Me.GroupBox6.Controls.Add(Me.lblUserTemp2)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(224, 186)
        Me.GroupBox6.TabIndex = 83
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Tag = "2"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(64, 119)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(86, 20)
        Me.Label21.TabIndex = 16
        Me.Label21.Tag = "2"
        Me.Label21.Text = "Mass Flow"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(152, 102)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(72, 16)
        Me.Label19.TabIndex = 15
        Me.Label19.Tag = "2"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.Visible = False
        '
        'lblUserTotal2
        '
        Me.lblUserTotal2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserTotal2.Location = New System.Drawing.Point(156, 140)
        Me.lblUserTotal2.Name = "lblUserTotal2"
        Me.lblUserTotal2.Size = New System.Drawing.Size(60, 20)
        Me.lblUserTotal2.TabIndex = 14
    End Sub

End Class

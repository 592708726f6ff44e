Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeUserTab()
        Me.lblUserTotal2.Tag = "2"
        Me.lblUserTotal2.Text = "0.0000"
        Me.lblUserTotal2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblUserVolume2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserVolume2.Location = New System.Drawing.Point(8, 140)
        Me.lblUserVolume2.Name = "lblUserVolume2"
        Me.lblUserVolume2.Size = New System.Drawing.Size(60, 24)
        Me.lblUserVolume2.TabIndex = 15
        Me.lblUserVolume2.Tag = "2"
        Me.lblUserVolume2.Text = "0.0000"
        Me.lblUserVolume2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblUserTempUnit2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserTempUnit2.Location = New System.Drawing.Point(78, 16)
        Me.lblUserTempUnit2.Name = "lblUserTempUnit2"
        Me.lblUserTempUnit2.Size = New System.Drawing.Size(68, 24)
        Me.lblUserTempUnit2.TabIndex = 15
        Me.lblUserTempUnit2.Tag = "2"
        Me.lblUserTempUnit2.Text = "℃"
        Me.lblUserTempUnit2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblUserPress2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserPress2.Location = New System.Drawing.Point(8, 34)
        Me.lblUserPress2.Name = "lblUserPress2"
        Me.lblUserPress2.Size = New System.Drawing.Size(60, 24)
        Me.lblUserPress2.TabIndex = 15
        Me.lblUserPress2.Tag = "2"
        Me.lblUserPress2.Text = "0.0000"
        Me.lblUserPress2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblGas2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGas2.Location = New System.Drawing.Point(152, 87)
        Me.lblGas2.Name = "lblGas2"
        Me.lblGas2.Size = New System.Drawing.Size(72, 16)
        Me.lblGas2.TabIndex = 15
        Me.lblGas2.Tag = "2"
        Me.lblGas2.Text = "gas"
        Me.lblGas2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label67.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label67.Location = New System.Drawing.Point(152, 16)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(68, 24)
        Me.Label67.TabIndex = 15
        Me.Label67.Tag = "2"
        Me.Label67.Text = "Setpt"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblUserMass2.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserMass2.Location = New System.Drawing.Point(10, 72)
        Me.lblUserMass2.Name = "lblUserMass2"
        Me.lblUserMass2.Size = New System.Drawing.Size(140, 48)
        Me.lblUserMass2.TabIndex = 15
        Me.lblUserMass2.Tag = "2"
        Me.lblUserMass2.Text = "0.0000"
        Me.lblUserMass2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblUserTotalUnit2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserTotalUnit2.Location = New System.Drawing.Point(152, 162)
        Me.lblUserTotalUnit2.Name = "lblUserTotalUnit2"
        Me.lblUserTotalUnit2.Size = New System.Drawing.Size(68, 24)
        Me.lblUserTotalUnit2.TabIndex = 15
        Me.lblUserTotalUnit2.Tag = "2"
        Me.lblUserTotalUnit2.Text = "Total"
        Me.lblUserTotalUnit2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblUserMassUnit2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserMassUnit2.Location = New System.Drawing.Point(152, 72)
        Me.lblUserMassUnit2.Name = "lblUserMassUnit2"
        Me.lblUserMassUnit2.Size = New System.Drawing.Size(68, 16)
        Me.lblUserMassUnit2.TabIndex = 15
        Me.lblUserMassUnit2.Tag = "2"
        Me.lblUserMassUnit2.Text = "Mass"
        Me.lblUserMassUnit2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUserVolumeUnit2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserVolumeUnit2.Location = New System.Drawing.Point(4, 162)
        Me.lblUserVolumeUnit2.Name = "lblUserVolumeUnit2"
        Me.lblUserVolumeUnit2.Size = New System.Drawing.Size(68, 24)
        Me.lblUserVolumeUnit2.TabIndex = 15
        Me.lblUserVolumeUnit2.Tag = "2"
        Me.lblUserVolumeUnit2.Text = "Volume"
        Me.lblUserVolumeUnit2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblUserPressUnit2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserPressUnit2.Location = New System.Drawing.Point(4, 16)
        Me.lblUserPressUnit2.Name = "lblUserPressUnit2"
        Me.lblUserPressUnit2.Size = New System.Drawing.Size(68, 24)
        Me.lblUserPressUnit2.TabIndex = 15
        Me.lblUserPressUnit2.Tag = "2"
        Me.lblUserPressUnit2.Text = "PSIA"
        Me.lblUserPressUnit2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblUserSetpt2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserSetpt2.Location = New System.Drawing.Point(156, 34)
        Me.lblUserSetpt2.Name = "lblUserSetpt2"
        Me.lblUserSetpt2.Size = New System.Drawing.Size(60, 24)
        Me.lblUserSetpt2.TabIndex = 15
        Me.lblUserSetpt2.Tag = "2"
        Me.lblUserSetpt2.Text = "0.0000"
        Me.lblUserSetpt2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblUserTemp2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserTemp2.Location = New System.Drawing.Point(82, 34)
        Me.lblUserTemp2.Name = "lblUserTemp2"
        Me.lblUserTemp2.Size = New System.Drawing.Size(60, 24)
        Me.lblUserTemp2.TabIndex = 15
        Me.lblUserTemp2.Tag = "2"
        Me.lblUserTemp2.Text = "0.0000"
        Me.lblUserTemp2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.btnUserPressAveWr2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserPressAveWr2.Location = New System.Drawing.Point(408, 145)
        Me.btnUserPressAveWr2.Name = "btnUserPressAveWr2"
        Me.btnUserPressAveWr2.Size = New System.Drawing.Size(64, 20)
        Me.btnUserPressAveWr2.TabIndex = 206
        Me.btnUserPressAveWr2.Tag = "2"
        Me.btnUserPressAveWr2.Text = "Write"
        Me.btnUserPressAveWr2.UseVisualStyleBackColor = True
        Me.btnUserTare2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserTare2.Location = New System.Drawing.Point(16, 194)
        Me.btnUserTare2.Name = "btnUserTare2"
        Me.btnUserTare2.Size = New System.Drawing.Size(64, 26)
        Me.btnUserTare2.TabIndex = 209
        Me.btnUserTare2.Tag = "2"
        Me.btnUserTare2.Text = "Tare V"
        Me.btnUserTare2.UseVisualStyleBackColor = True
        Me.btnUserZeroBandWr2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserZeroBandWr2.Location = New System.Drawing.Point(408, 117)
        Me.btnUserZeroBandWr2.Name = "btnUserZeroBandWr2"
        Me.btnUserZeroBandWr2.Size = New System.Drawing.Size(64, 20)
        Me.btnUserZeroBandWr2.TabIndex = 204
        Me.btnUserZeroBandWr2.Tag = "2"
        Me.btnUserZeroBandWr2.Text = "Write"
        Me.btnUserZeroBandWr2.UseVisualStyleBackColor = True
        Me.nudUserFlowAve2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudUserFlowAve2.Location = New System.Drawing.Point(336, 174)
        Me.nudUserFlowAve2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudUserFlowAve2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudUserFlowAve2.Name = "nudUserFlowAve2"
        Me.nudUserFlowAve2.Size = New System.Drawing.Size(68, 24)
        Me.nudUserFlowAve2.TabIndex = 207
        Me.nudUserFlowAve2.Tag = "2"
        Me.nudUserFlowAve2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudUserFlowAve2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudUserPressAve2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudUserPressAve2.Location = New System.Drawing.Point(336, 146)
        Me.nudUserPressAve2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudUserPressAve2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudUserPressAve2.Name = "nudUserPressAve2"
        Me.nudUserPressAve2.Size = New System.Drawing.Size(68, 24)
        Me.nudUserPressAve2.TabIndex = 205
        Me.nudUserPressAve2.Tag = "2"
        Me.nudUserPressAve2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudUserPressAve2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudUserZeroBand2.DecimalPlaces = 1
        Me.nudUserZeroBand2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudUserZeroBand2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudUserZeroBand2.Location = New System.Drawing.Point(336, 118)
        Me.nudUserZeroBand2.Maximum = New Decimal(New Integer() {32, 0, 0, 65536})
        Me.nudUserZeroBand2.Name = "nudUserZeroBand2"
        Me.nudUserZeroBand2.Size = New System.Drawing.Size(69, 24)
        Me.nudUserZeroBand2.TabIndex = 203
        Me.nudUserZeroBand2.Tag = "2"
        Me.nudUserZeroBand2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.txtUserCommand1)
        Me.Panel1.Controls.Add(Me.btnUserValveClose1)
        Me.Panel1.Controls.Add(Me.nudUserSetpt1)
        Me.Panel1.Controls.Add(Me.chkUserLock1)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.btnUserSetptWr1)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.lblUserSetptCap1)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.btnUserFlowAveWr1)
        Me.Panel1.Controls.Add(Me.btnUserGasWr1)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.lblUserScale1)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.btnUserPressAveWr1)
        Me.Panel1.Controls.Add(Me.cmbUserUnitID1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cmbUserCategory1)
        Me.Panel1.Controls.Add(Me.cmbUserGasSelect1)
        Me.Panel1.Controls.Add(Me.btnUserZeroBandWr1)
        Me.Panel1.Controls.Add(Me.btnUserCommand1)
        Me.Panel1.Controls.Add(Me.btnUserReset1)
        Me.Panel1.Controls.Add(Me.nudUserFlowAve1)
        Me.Panel1.Controls.Add(Me.btnUserTare1)
        Me.Panel1.Controls.Add(Me.nudUserZeroBand1)
        Me.Panel1.Controls.Add(Me.nudUserPressAve1)
        Me.Panel1.Controls.Add(Me.grpUserSetpt1)
        Me.Panel1.Location = New System.Drawing.Point(501, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(488, 415)
        Me.Panel1.TabIndex = 217
        Me.txtUserCommand1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtUserCommand1.Location = New System.Drawing.Point(16, 223)
        Me.txtUserCommand1.Name = "txtUserCommand1"
        Me.txtUserCommand1.Size = New System.Drawing.Size(138, 24)
        Me.txtUserCommand1.TabIndex = 115
        Me.txtUserCommand1.Tag = "1"
        Me.txtUserCommand1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.btnUserValveClose1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserValveClose1.Location = New System.Drawing.Point(408, 207)
        Me.btnUserValveClose1.Name = "btnUserValveClose1"
        Me.btnUserValveClose1.Size = New System.Drawing.Size(64, 20)
        Me.btnUserValveClose1.TabIndex = 222
        Me.btnUserValveClose1.Tag = "1"
        Me.btnUserValveClose1.Text = "VClose"
        Me.btnUserValveClose1.UseVisualStyleBackColor = True
        Me.nudUserSetpt1.DecimalPlaces = 2
        Me.nudUserSetpt1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudUserSetpt1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudUserSetpt1.Location = New System.Drawing.Point(330, 234)
        Me.nudUserSetpt1.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
        Me.nudUserSetpt1.Name = "nudUserSetpt1"
        Me.nudUserSetpt1.Size = New System.Drawing.Size(74, 20)
        Me.nudUserSetpt1.TabIndex = 221
        Me.nudUserSetpt1.Tag = "1"
        Me.nudUserSetpt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chkUserLock1.AutoSize = True
        Me.chkUserLock1.BackColor = System.Drawing.Color.Gainsboro
        Me.chkUserLock1.Location = New System.Drawing.Point(3, 392)
        Me.chkUserLock1.Name = "chkUserLock1"
        Me.chkUserLock1.Size = New System.Drawing.Size(233, 18)
        Me.chkUserLock1.TabIndex = 111
        Me.chkUserLock1.Tag = "1"
        Me.chkUserLock1.Text = "本体でのボタン操作による設定変更をロック"
        Me.chkUserLock1.UseCompatibleTextRendering = True
        Me.chkUserLock1.UseVisualStyleBackColor = False
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(244, 214)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(161, 12)
        Me.Label17.TabIndex = 90
        Me.Label17.Tag = "2"
        Me.Label17.Text = "＜ コントローラー流量設定 ＞"
        Me.btnUserSetptWr1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserSetptWr1.Location = New System.Drawing.Point(408, 233)
        Me.btnUserSetptWr1.Name = "btnUserSetptWr1"
        Me.btnUserSetptWr1.Size = New System.Drawing.Size(64, 20)
        Me.btnUserSetptWr1.TabIndex = 112
        Me.btnUserSetptWr1.Tag = "1"
        Me.btnUserSetptWr1.Text = "Write"
        Me.btnUserSetptWr1.UseVisualStyleBackColor = True
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(244, 120)
        Me.Label36.Margin = New System.Windows.Forms.Padding(0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(74, 12)
        Me.Label36.TabIndex = 64
        Me.Label36.Tag = "1"
        Me.Label36.Text = "ZERO BAND"
        Me.lblUserSetptCap1.AutoSize = True
        Me.lblUserSetptCap1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserSetptCap1.Location = New System.Drawing.Point(243, 239)
        Me.lblUserSetptCap1.Name = "lblUserSetptCap1"
        Me.lblUserSetptCap1.Size = New System.Drawing.Size(87, 12)
        Me.lblUserSetptCap1.TabIndex = 60
        Me.lblUserSetptCap1.Tag = "1"
        Me.lblUserSetptCap1.Text = "SETPT(SLPM)"
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(244, 176)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(59, 12)
        Me.Label32.TabIndex = 70
        Me.Label32.Tag = "1"
        Me.Label32.Text = "流量平均"
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(245, 53)
        Me.Label38.Margin = New System.Windows.Forms.Padding(0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(75, 12)
        Me.Label38.TabIndex = 103
        Me.Label38.Tag = "1"
        Me.Label38.Text = "ガスカテゴリー"
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(244, 80)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 12)
        Me.Label7.TabIndex = 103
        Me.Label7.Tag = "1"
        Me.Label7.Text = "ガス種"
        Me.btnUserFlowAveWr1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserFlowAveWr1.Location = New System.Drawing.Point(408, 173)
        Me.btnUserFlowAveWr1.Name = "btnUserFlowAveWr1"
        Me.btnUserFlowAveWr1.Size = New System.Drawing.Size(64, 20)
        Me.btnUserFlowAveWr1.TabIndex = 108
        Me.btnUserFlowAveWr1.Tag = "1"
        Me.btnUserFlowAveWr1.Text = "Write"
        Me.btnUserFlowAveWr1.UseVisualStyleBackColor = True
        Me.btnUserGasWr1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserGasWr1.Location = New System.Drawing.Point(408, 76)
        Me.btnUserGasWr1.Name = "btnUserGasWr1"
        Me.btnUserGasWr1.Size = New System.Drawing.Size(64, 20)
        Me.btnUserGasWr1.TabIndex = 102
        Me.btnUserGasWr1.Tag = "1"
        Me.btnUserGasWr1.Text = "Write"
        Me.btnUserGasWr1.UseVisualStyleBackColor = True
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(244, 148)
        Me.Label31.Margin = New System.Windows.Forms.Padding(0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(59, 12)
        Me.Label31.TabIndex = 67
        Me.Label31.Tag = "1"
        Me.Label31.Text = "圧力平均"
        Me.lblUserScale1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUserScale1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblUserScale1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserScale1.Location = New System.Drawing.Point(393, 12)
        Me.lblUserScale1.Name = "lblUserScale1"
        Me.lblUserScale1.Size = New System.Drawing.Size(80, 22)
        Me.lblUserScale1.TabIndex = 52
        Me.lblUserScale1.Tag = "1"
        Me.lblUserScale1.Text = "--- ----"
        Me.lblUserScale1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GroupBox5.Controls.Add(Me.lblUserTotal1)
        Me.GroupBox5.Controls.Add(Me.lblUserVolume1)
        Me.GroupBox5.Controls.Add(Me.lblUserTempUnit1)
        Me.GroupBox5.Controls.Add(Me.lblUserPress1)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.lblGas1)
        Me.GroupBox5.Controls.Add(Me.Label55)
        Me.GroupBox5.Controls.Add(Me.lblUserMass1)
        Me.GroupBox5.Controls.Add(Me.lblUserTotalUnit1)
        Me.GroupBox5.Controls.Add(Me.lblUserMassUnit1)
        Me.GroupBox5.Controls.Add(Me.lblUserVolumeUnit1)
        Me.GroupBox5.Controls.Add(Me.lblUserPressUnit1)
        Me.GroupBox5.Controls.Add(Me.lblUserSetpt1)
        Me.GroupBox5.Controls.Add(Me.lblUserTemp1)
        Me.GroupBox5.Location = New System.Drawing.Point(16, 4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(224, 186)
        Me.GroupBox5.TabIndex = 53
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Tag = "1"
        Me.lblUserTotal1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserTotal1.Location = New System.Drawing.Point(156, 140)
        Me.lblUserTotal1.Margin = New System.Windows.Forms.Padding(0)
        Me.lblUserTotal1.Name = "lblUserTotal1"
        Me.lblUserTotal1.Size = New System.Drawing.Size(60, 24)
        Me.lblUserTotal1.TabIndex = 15
        Me.lblUserTotal1.Tag = "1"
        Me.lblUserTotal1.Text = "0.0000"
        Me.lblUserTotal1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblUserVolume1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserVolume1.Location = New System.Drawing.Point(8, 140)
        Me.lblUserVolume1.Margin = New System.Windows.Forms.Padding(0)
        Me.lblUserVolume1.Name = "lblUserVolume1"
        Me.lblUserVolume1.Size = New System.Drawing.Size(60, 24)
        Me.lblUserVolume1.TabIndex = 15
        Me.lblUserVolume1.Tag = "1"
        Me.lblUserVolume1.Text = "0.0000"
        Me.lblUserVolume1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblUserTempUnit1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserTempUnit1.Location = New System.Drawing.Point(78, 16)
        Me.lblUserTempUnit1.Margin = New System.Windows.Forms.Padding(0)
        Me.lblUserTempUnit1.Name = "lblUserTempUnit1"
        Me.lblUserTempUnit1.Size = New System.Drawing.Size(68, 24)
        Me.lblUserTempUnit1.TabIndex = 15
        Me.lblUserTempUnit1.Tag = "1"
        Me.lblUserTempUnit1.Text = "℃"
        Me.lblUserTempUnit1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblUserPress1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserPress1.Location = New System.Drawing.Point(8, 34)
        Me.lblUserPress1.Margin = New System.Windows.Forms.Padding(0)
        Me.lblUserPress1.Name = "lblUserPress1"
        Me.lblUserPress1.Size = New System.Drawing.Size(60, 24)
        Me.lblUserPress1.TabIndex = 15
        Me.lblUserPress1.Tag = "1"
        Me.lblUserPress1.Text = "0.0000"
        Me.lblUserPress1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(152, 102)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(68, 16)
        Me.Label15.TabIndex = 15
        Me.Label15.Tag = "1"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Visible = False
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(64, 119)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(86, 24)
        Me.Label13.TabIndex = 15
        Me.Label13.Tag = "1"
        Me.Label13.Text = "Mass Flow"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGas1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGas1.Location = New System.Drawing.Point(152, 87)
        Me.lblGas1.Name = "lblGas1"
        Me.lblGas1.Size = New System.Drawing.Size(72, 16)
        Me.lblGas1.TabIndex = 15
        Me.lblGas1.Tag = "1"
        Me.lblGas1.Text = "gas"
        Me.lblGas1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label55.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.Location = New System.Drawing.Point(152, 16)
        Me.Label55.Margin = New System.Windows.Forms.Padding(0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(68, 24)
        Me.Label55.TabIndex = 15
        Me.Label55.Tag = "1"
        Me.Label55.Text = "Setpt"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblUserMass1.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserMass1.Location = New System.Drawing.Point(10, 72)
        Me.lblUserMass1.Name = "lblUserMass1"
        Me.lblUserMass1.Size = New System.Drawing.Size(140, 48)
        Me.lblUserMass1.TabIndex = 15
        Me.lblUserMass1.Tag = "1"
        Me.lblUserMass1.Text = "0.0000"
        Me.lblUserMass1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblUserTotalUnit1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserTotalUnit1.Location = New System.Drawing.Point(152, 162)
        Me.lblUserTotalUnit1.Margin = New System.Windows.Forms.Padding(0)
        Me.lblUserTotalUnit1.Name = "lblUserTotalUnit1"
        Me.lblUserTotalUnit1.Size = New System.Drawing.Size(68, 24)
        Me.lblUserTotalUnit1.TabIndex = 15
        Me.lblUserTotalUnit1.Tag = "1"
        Me.lblUserTotalUnit1.Text = "Total"
        Me.lblUserTotalUnit1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblUserMassUnit1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserMassUnit1.Location = New System.Drawing.Point(152, 72)
        Me.lblUserMassUnit1.Name = "lblUserMassUnit1"
        Me.lblUserMassUnit1.Size = New System.Drawing.Size(68, 16)
        Me.lblUserMassUnit1.TabIndex = 15
        Me.lblUserMassUnit1.Tag = "1"
        Me.lblUserMassUnit1.Text = "Mass"
        Me.lblUserMassUnit1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUserVolumeUnit1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserVolumeUnit1.Location = New System.Drawing.Point(4, 162)
        Me.lblUserVolumeUnit1.Margin = New System.Windows.Forms.Padding(0)
        Me.lblUserVolumeUnit1.Name = "lblUserVolumeUnit1"
        Me.lblUserVolumeUnit1.Size = New System.Drawing.Size(68, 24)
        Me.lblUserVolumeUnit1.TabIndex = 15
        Me.lblUserVolumeUnit1.Tag = "1"
        Me.lblUserVolumeUnit1.Text = "Volume"
        Me.lblUserVolumeUnit1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblUserPressUnit1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserPressUnit1.Location = New System.Drawing.Point(4, 16)
        Me.lblUserPressUnit1.Margin = New System.Windows.Forms.Padding(0)
        Me.lblUserPressUnit1.Name = "lblUserPressUnit1"
        Me.lblUserPressUnit1.Size = New System.Drawing.Size(68, 24)
        Me.lblUserPressUnit1.TabIndex = 15
        Me.lblUserPressUnit1.Tag = "1"
        Me.lblUserPressUnit1.Text = "mmH2OA"
        Me.lblUserPressUnit1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblUserSetpt1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserSetpt1.Location = New System.Drawing.Point(156, 34)
        Me.lblUserSetpt1.Margin = New System.Windows.Forms.Padding(0)
        Me.lblUserSetpt1.Name = "lblUserSetpt1"
        Me.lblUserSetpt1.Size = New System.Drawing.Size(60, 24)
        Me.lblUserSetpt1.TabIndex = 15
        Me.lblUserSetpt1.Tag = "1"
        Me.lblUserSetpt1.Text = "0.0000"
        Me.lblUserSetpt1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblUserTemp1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserTemp1.Location = New System.Drawing.Point(82, 34)
        Me.lblUserTemp1.Margin = New System.Windows.Forms.Padding(0)
        Me.lblUserTemp1.Name = "lblUserTemp1"
        Me.lblUserTemp1.Size = New System.Drawing.Size(60, 24)
        Me.lblUserTemp1.TabIndex = 15
        Me.lblUserTemp1.Tag = "1"
        Me.lblUserTemp1.Text = "0.0000"
        Me.lblUserTemp1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.btnUserPressAveWr1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserPressAveWr1.Location = New System.Drawing.Point(408, 145)
        Me.btnUserPressAveWr1.Name = "btnUserPressAveWr1"
        Me.btnUserPressAveWr1.Size = New System.Drawing.Size(64, 20)
        Me.btnUserPressAveWr1.TabIndex = 106
        Me.btnUserPressAveWr1.Tag = "1"
        Me.btnUserPressAveWr1.Text = "Write"
        Me.btnUserPressAveWr1.UseVisualStyleBackColor = True
        Me.cmbUserUnitID1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUserUnitID1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbUserUnitID1.FormattingEnabled = True
        Me.cmbUserUnitID1.Items.AddRange(New Object() {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.cmbUserUnitID1.Location = New System.Drawing.Point(330, 15)
        Me.cmbUserUnitID1.Name = "cmbUserUnitID1"
        Me.cmbUserUnitID1.Size = New System.Drawing.Size(56, 19)
        Me.cmbUserUnitID1.TabIndex = 5
        Me.cmbUserUnitID1.Tag = "1"
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(244, 18)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Unit ID"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmbUserCategory1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbUserCategory1.FormattingEnabled = True
        Me.cmbUserCategory1.Items.AddRange(New Object() {"Standard", "Bioreactor", "Breathing", "Chromatography", "Fuel", "Laser", "O2 Concentrator", "Pure Corrosives", "Pure Non-Corrosives", "Refrigerants", "Stack", "Welding"})
        Me.cmbUserCategory1.Location = New System.Drawing.Point(331, 50)
        Me.cmbUserCategory1.Name = "cmbUserCategory1"
        Me.cmbUserCategory1.Size = New System.Drawing.Size(142, 19)
        Me.cmbUserCategory1.TabIndex = 101
        Me.cmbUserCategory1.Tag = "1"
        Me.cmbUserGasSelect1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbUserGasSelect1.FormattingEnabled = True
        Me.cmbUserGasSelect1.Items.AddRange(New Object() {"Air", "Ar", "CH4", "CO", "CO2", "C2H6", "H2", "He", "N2", "N2O", "Ne", "O2", "C3H8", "n-C4H10", "C2H2", "C2H4", "i-C4H10", "Kr", "Xe", "SF6", "C-25", "C-10", "C-8", "C-2", "C-75", "He-25", "He-75", "A1025", "Star29", "P-5"})
        Me.cmbUserGasSelect1.Location = New System.Drawing.Point(330, 77)
        Me.cmbUserGasSelect1.Name = "cmbUserGasSelect1"
        Me.cmbUserGasSelect1.Size = New System.Drawing.Size(73, 19)
        Me.cmbUserGasSelect1.TabIndex = 101
        Me.cmbUserGasSelect1.Tag = "1"
        Me.btnUserZeroBandWr1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserZeroBandWr1.Location = New System.Drawing.Point(408, 117)
        Me.btnUserZeroBandWr1.Name = "btnUserZeroBandWr1"
        Me.btnUserZeroBandWr1.Size = New System.Drawing.Size(64, 20)
        Me.btnUserZeroBandWr1.TabIndex = 104
        Me.btnUserZeroBandWr1.Tag = "1"
        Me.btnUserZeroBandWr1.Text = "Write"
        Me.btnUserZeroBandWr1.UseVisualStyleBackColor = True
        Me.btnUserCommand1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserCommand1.Location = New System.Drawing.Point(156, 221)
        Me.btnUserCommand1.Name = "btnUserCommand1"
        Me.btnUserCommand1.Size = New System.Drawing.Size(80, 26)
        Me.btnUserCommand1.TabIndex = 110
        Me.btnUserCommand1.Tag = "1"
        Me.btnUserCommand1.Text = "コマンド発行"
        Me.btnUserCommand1.UseVisualStyleBackColor = True
        Me.btnUserReset1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserReset1.Location = New System.Drawing.Point(156, 194)
        Me.btnUserReset1.Name = "btnUserReset1"
        Me.btnUserReset1.Size = New System.Drawing.Size(80, 26)
        Me.btnUserReset1.TabIndex = 110
        Me.btnUserReset1.Tag = "1"
        Me.btnUserReset1.Text = "積算リセット"
        Me.btnUserReset1.UseVisualStyleBackColor = True
        Me.nudUserFlowAve1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudUserFlowAve1.Location = New System.Drawing.Point(336, 174)
        Me.nudUserFlowAve1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudUserFlowAve1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudUserFlowAve1.Name = "nudUserFlowAve1"
        Me.nudUserFlowAve1.Size = New System.Drawing.Size(68, 24)
        Me.nudUserFlowAve1.TabIndex = 107
        Me.nudUserFlowAve1.Tag = "1"
        Me.nudUserFlowAve1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudUserFlowAve1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.btnUserTare1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserTare1.Location = New System.Drawing.Point(16, 194)
        Me.btnUserTare1.Name = "btnUserTare1"
        Me.btnUserTare1.Size = New System.Drawing.Size(64, 26)
        Me.btnUserTare1.TabIndex = 109
        Me.btnUserTare1.Tag = "1"
        Me.btnUserTare1.Text = "Tare V"
        Me.btnUserTare1.UseVisualStyleBackColor = True
        Me.nudUserZeroBand1.DecimalPlaces = 1
        Me.nudUserZeroBand1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudUserZeroBand1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudUserZeroBand1.Location = New System.Drawing.Point(336, 118)
        Me.nudUserZeroBand1.Maximum = New Decimal(New Integer() {32, 0, 0, 65536})
        Me.nudUserZeroBand1.Name = "nudUserZeroBand1"
        Me.nudUserZeroBand1.Size = New System.Drawing.Size(68, 24)
        Me.nudUserZeroBand1.TabIndex = 103
        Me.nudUserZeroBand1.Tag = "1"
        Me.nudUserZeroBand1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudUserPressAve1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudUserPressAve1.Location = New System.Drawing.Point(336, 146)
        Me.nudUserPressAve1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudUserPressAve1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudUserPressAve1.Name = "nudUserPressAve1"
        Me.nudUserPressAve1.Size = New System.Drawing.Size(68, 24)
        Me.nudUserPressAve1.TabIndex = 105
        Me.nudUserPressAve1.Tag = "1"
        Me.nudUserPressAve1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudUserPressAve1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.grpUserSetpt1.Controls.Add(Me.Label24)
        Me.grpUserSetpt1.Controls.Add(Me.txtUserSetptAutoRepeat1Count)
        Me.grpUserSetpt1.Controls.Add(Me.Label8)
        Me.grpUserSetpt1.Controls.Add(Me.nudUserSetptAutoRepeat1)
        Me.grpUserSetpt1.Controls.Add(Me.txtUserSetptAuto11)
        Me.grpUserSetpt1.Controls.Add(Me.txtUserSetptAuto12)
        Me.grpUserSetpt1.Controls.Add(Me.lblUserSetptAuto15)
        Me.grpUserSetpt1.Controls.Add(Me.lblUserSetptAuto11)
        Me.grpUserSetpt1.Controls.Add(Me.Label22)
        Me.grpUserSetpt1.Controls.Add(Me.nudUserSetptAuto13)
        Me.grpUserSetpt1.Controls.Add(Me.nudUserSetptAuto16)
        Me.grpUserSetpt1.Controls.Add(Me.Label16)
        Me.grpUserSetpt1.Controls.Add(Me.nudUserSetptAuto11)
        Me.grpUserSetpt1.Controls.Add(Me.Label12)
        Me.grpUserSetpt1.Controls.Add(Me.txtUserSetptAuto13)
        Me.grpUserSetpt1.Controls.Add(Me.txtUserSetptAuto14)
        Me.grpUserSetpt1.Controls.Add(Me.txtUserSetptAuto16)
        Me.grpUserSetpt1.Controls.Add(Me.lblUserSetptAuto16)
        Me.grpUserSetpt1.Controls.Add(Me.txtUserSetptAuto15)
        Me.grpUserSetpt1.Controls.Add(Me.lblUserSetptAuto14)
        Me.grpUserSetpt1.Controls.Add(Me.lblUserSetptAuto12)
        Me.grpUserSetpt1.Controls.Add(Me.Label20)
        Me.grpUserSetpt1.Controls.Add(Me.btnUserSetptAuto1Start)
        Me.grpUserSetpt1.Controls.Add(Me.nudUserSetptAuto14)
        Me.grpUserSetpt1.Controls.Add(Me.nudUserSetptAuto15)
        Me.grpUserSetpt1.Controls.Add(Me.Label14)
        Me.grpUserSetpt1.Controls.Add(Me.btnUserSetptAuto1Stop)
        Me.grpUserSetpt1.Controls.Add(Me.nudUserSetptAuto12)
        Me.grpUserSetpt1.Controls.Add(Me.lblUserSetptAuto13)
        Me.grpUserSetpt1.Controls.Add(Me.Label18)
        Me.grpUserSetpt1.Location = New System.Drawing.Point(16, 255)
        Me.grpUserSetpt1.Name = "grpUserSetpt1"
        Me.grpUserSetpt1.Size = New System.Drawing.Size(454, 131)
        Me.grpUserSetpt1.TabIndex = 59
        Me.grpUserSetpt1.TabStop = False
        Me.grpUserSetpt1.Tag = "1"
        Me.grpUserSetpt1.Text = "流量自動制御 ※コントローラーのみ"
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.900001!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(65, 106)
        Me.Label24.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(10, 11)
        Me.Label24.TabIndex = 133
        Me.Label24.Text = "/"
        Me.txtUserSetptAutoRepeat1Count.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserSetptAutoRepeat1Count.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.900001!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtUserSetptAutoRepeat1Count.Location = New System.Drawing.Point(31, 102)
        Me.txtUserSetptAutoRepeat1Count.Margin = New System.Windows.Forms.Padding(1)
        Me.txtUserSetptAutoRepeat1Count.Name = "txtUserSetptAutoRepeat1Count"
        Me.txtUserSetptAutoRepeat1Count.ReadOnly = True
        Me.txtUserSetptAutoRepeat1Count.Size = New System.Drawing.Size(30, 19)
        Me.txtUserSetptAutoRepeat1Count.TabIndex = 132
        Me.txtUserSetptAutoRepeat1Count.Text = "0"
        Me.txtUserSetptAutoRepeat1Count.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(125, 107)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 131
        Me.Label8.Tag = "1"
        Me.Label8.Text = "回繰り返す"
        Me.nudUserSetptAutoRepeat1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.900001!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudUserSetptAutoRepeat1.Location = New System.Drawing.Point(79, 102)
        Me.nudUserSetptAutoRepeat1.Margin = New System.Windows.Forms.Padding(1)
        Me.nudUserSetptAutoRepeat1.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nudUserSetptAutoRepeat1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudUserSetptAutoRepeat1.Name = "nudUserSetptAutoRepeat1"
        Me.nudUserSetptAutoRepeat1.Size = New System.Drawing.Size(42, 19)
        Me.nudUserSetptAutoRepeat1.TabIndex = 130
        Me.nudUserSetptAutoRepeat1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudUserSetptAutoRepeat1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtUserSetptAuto11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtUserSetptAuto11.Location = New System.Drawing.Point(31, 20)
        Me.txtUserSetptAuto11.Name = "txtUserSetptAuto11"
        Me.txtUserSetptAuto11.Size = New System.Drawing.Size(85, 24)
        Me.txtUserSetptAuto11.TabIndex = 115
        Me.txtUserSetptAuto11.Tag = "1"
        Me.txtUserSetptAuto11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtUserSetptAuto12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtUserSetptAuto12.Location = New System.Drawing.Point(31, 48)
        Me.txtUserSetptAuto12.Name = "txtUserSetptAuto12"
        Me.txtUserSetptAuto12.Size = New System.Drawing.Size(85, 24)
        Me.txtUserSetptAuto12.TabIndex = 117
        Me.txtUserSetptAuto12.Tag = "2"
        Me.txtUserSetptAuto12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblUserSetptAuto15.AutoSize = True
        Me.lblUserSetptAuto15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserSetptAuto15.Location = New System.Drawing.Point(236, 52)
        Me.lblUserSetptAuto15.Name = "lblUserSetptAuto15"
        Me.lblUserSetptAuto15.Size = New System.Drawing.Size(10, 12)
        Me.lblUserSetptAuto15.TabIndex = 67
        Me.lblUserSetptAuto15.Tag = "1"
        Me.lblUserSetptAuto15.Text = "5"
        Me.lblUserSetptAuto11.AutoSize = True
        Me.lblUserSetptAuto11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserSetptAuto11.Location = New System.Drawing.Point(9, 24)
        Me.lblUserSetptAuto11.Name = "lblUserSetptAuto11"
        Me.lblUserSetptAuto11.Size = New System.Drawing.Size(10, 12)
        Me.lblUserSetptAuto11.TabIndex = 67
        Me.lblUserSetptAuto11.Tag = "1"
        Me.lblUserSetptAuto11.Text = "1"
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(423, 82)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(16, 12)
        Me.Label22.TabIndex = 67
        Me.Label22.Tag = "1"
        Me.Label22.Text = "秒"
        Me.nudUserSetptAuto13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudUserSetptAuto13.Location = New System.Drawing.Point(122, 77)
        Me.nudUserSetptAuto13.Maximum = New Decimal(New Integer() {49999, 0, 0, 0})
        Me.nudUserSetptAuto13.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudUserSetptAuto13.Name = "nudUserSetptAuto13"
        Me.nudUserSetptAuto13.Size = New System.Drawing.Size(68, 24)
        Me.nudUserSetptAuto13.TabIndex = 120
        Me.nudUserSetptAuto13.Tag = "3"
        Me.nudUserSetptAuto13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudUserSetptAuto13.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudUserSetptAuto16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudUserSetptAuto16.Location = New System.Drawing.Point(349, 77)
        Me.nudUserSetptAuto16.Maximum = New Decimal(New Integer() {49999, 0, 0, 0})
        Me.nudUserSetptAuto16.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudUserSetptAuto16.Name = "nudUserSetptAuto16"
        Me.nudUserSetptAuto16.Size = New System.Drawing.Size(68, 24)
        Me.nudUserSetptAuto16.TabIndex = 126
        Me.nudUserSetptAuto16.Tag = "6"
        Me.nudUserSetptAuto16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudUserSetptAuto16.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(196, 82)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 12)
        Me.Label16.TabIndex = 67
        Me.Label16.Tag = "1"
        Me.Label16.Text = "秒"
        Me.nudUserSetptAuto11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudUserSetptAuto11.Location = New System.Drawing.Point(122, 20)
        Me.nudUserSetptAuto11.Maximum = New Decimal(New Integer() {49999, 0, 0, 0})
        Me.nudUserSetptAuto11.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudUserSetptAuto11.Name = "nudUserSetptAuto11"
        Me.nudUserSetptAuto11.Size = New System.Drawing.Size(68, 24)
        Me.nudUserSetptAuto11.TabIndex = 116
        Me.nudUserSetptAuto11.Tag = "1"
        Me.nudUserSetptAuto11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudUserSetptAuto11.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(196, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 12)
        Me.Label12.TabIndex = 67
        Me.Label12.Tag = "1"
        Me.Label12.Text = "秒"
        Me.txtUserSetptAuto13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtUserSetptAuto13.Location = New System.Drawing.Point(31, 77)
        Me.txtUserSetptAuto13.Name = "txtUserSetptAuto13"
        Me.txtUserSetptAuto13.Size = New System.Drawing.Size(85, 24)
        Me.txtUserSetptAuto13.TabIndex = 119
        Me.txtUserSetptAuto13.Tag = "3"
        Me.txtUserSetptAuto13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtUserSetptAuto14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtUserSetptAuto14.Location = New System.Drawing.Point(258, 20)
        Me.txtUserSetptAuto14.Name = "txtUserSetptAuto14"
        Me.txtUserSetptAuto14.Size = New System.Drawing.Size(85, 24)
        Me.txtUserSetptAuto14.TabIndex = 121
        Me.txtUserSetptAuto14.Tag = "4"
        Me.txtUserSetptAuto14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtUserSetptAuto16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtUserSetptAuto16.Location = New System.Drawing.Point(258, 77)
        Me.txtUserSetptAuto16.Name = "txtUserSetptAuto16"
        Me.txtUserSetptAuto16.Size = New System.Drawing.Size(85, 24)
        Me.txtUserSetptAuto16.TabIndex = 125
        Me.txtUserSetptAuto16.Tag = "6"
        Me.txtUserSetptAuto16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblUserSetptAuto16.AutoSize = True
        Me.lblUserSetptAuto16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserSetptAuto16.Location = New System.Drawing.Point(236, 80)
        Me.lblUserSetptAuto16.Name = "lblUserSetptAuto16"
        Me.lblUserSetptAuto16.Size = New System.Drawing.Size(10, 12)
        Me.lblUserSetptAuto16.TabIndex = 67
        Me.lblUserSetptAuto16.Tag = "1"
        Me.lblUserSetptAuto16.Text = "6"
        Me.txtUserSetptAuto15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtUserSetptAuto15.Location = New System.Drawing.Point(258, 48)
        Me.txtUserSetptAuto15.Name = "txtUserSetptAuto15"
        Me.txtUserSetptAuto15.Size = New System.Drawing.Size(85, 24)
        Me.txtUserSetptAuto15.TabIndex = 123
        Me.txtUserSetptAuto15.Tag = "5"
        Me.txtUserSetptAuto15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblUserSetptAuto14.AutoSize = True
        Me.lblUserSetptAuto14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserSetptAuto14.Location = New System.Drawing.Point(236, 24)
        Me.lblUserSetptAuto14.Name = "lblUserSetptAuto14"
        Me.lblUserSetptAuto14.Size = New System.Drawing.Size(10, 12)
        Me.lblUserSetptAuto14.TabIndex = 67
        Me.lblUserSetptAuto14.Tag = "1"
        Me.lblUserSetptAuto14.Text = "4"
        Me.lblUserSetptAuto12.AutoSize = True
        Me.lblUserSetptAuto12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserSetptAuto12.Location = New System.Drawing.Point(9, 52)
        Me.lblUserSetptAuto12.Name = "lblUserSetptAuto12"
        Me.lblUserSetptAuto12.Size = New System.Drawing.Size(10, 12)
        Me.lblUserSetptAuto12.TabIndex = 67
        Me.lblUserSetptAuto12.Tag = "1"
        Me.lblUserSetptAuto12.Text = "2"
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(423, 53)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(16, 12)
        Me.Label20.TabIndex = 67
        Me.Label20.Tag = "1"
        Me.Label20.Text = "秒"
        Me.btnUserSetptAuto1Start.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserSetptAuto1Start.Location = New System.Drawing.Point(298, 104)
        Me.btnUserSetptAuto1Start.Name = "btnUserSetptAuto1Start"
        Me.btnUserSetptAuto1Start.Size = New System.Drawing.Size(58, 20)
        Me.btnUserSetptAuto1Start.TabIndex = 127
    End Sub

End Class

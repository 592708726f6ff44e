Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeRegisterTab()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        '
        'btnUserSetptAuto1Start
        '
        Me.btnUserSetptAuto1Start.Tag = "1"
        Me.btnUserSetptAuto1Start.Text = "開始"
        Me.btnUserSetptAuto1Start.UseVisualStyleBackColor = True
        '
        'nudUserSetptAuto14
        '
        Me.nudUserSetptAuto14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudUserSetptAuto14.Location = New System.Drawing.Point(349, 22)
        Me.nudUserSetptAuto14.Maximum = New Decimal(New Integer() {49999, 0, 0, 0})
        Me.nudUserSetptAuto14.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudUserSetptAuto14.Name = "nudUserSetptAuto14"
        Me.nudUserSetptAuto14.Size = New System.Drawing.Size(68, 23)
        Me.nudUserSetptAuto14.TabIndex = 122
        Me.nudUserSetptAuto14.Tag = "4"
        Me.nudUserSetptAuto14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudUserSetptAuto14.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudUserSetptAuto15
        '
        Me.nudUserSetptAuto15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudUserSetptAuto15.Location = New System.Drawing.Point(349, 48)
        Me.nudUserSetptAuto15.Maximum = New Decimal(New Integer() {49999, 0, 0, 0})
        Me.nudUserSetptAuto15.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudUserSetptAuto15.Name = "nudUserSetptAuto15"
        Me.nudUserSetptAuto15.Size = New System.Drawing.Size(68, 23)
        Me.nudUserSetptAuto15.TabIndex = 124
        Me.nudUserSetptAuto15.Tag = "5"
        Me.nudUserSetptAuto15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudUserSetptAuto15.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(196, 53)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 12)
        Me.Label14.TabIndex = 67
        Me.Label14.Tag = "1"
        Me.Label14.Text = "秒"
        '
        'btnUserSetptAuto1Stop
        '
        Me.btnUserSetptAuto1Stop.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserSetptAuto1Stop.Location = New System.Drawing.Point(362, 104)
        Me.btnUserSetptAuto1Stop.Name = "btnUserSetptAuto1Stop"
        Me.btnUserSetptAuto1Stop.Size = New System.Drawing.Size(86, 23)
        Me.btnUserSetptAuto1Stop.TabIndex = 128
        Me.btnUserSetptAuto1Stop.Tag = "1"
        Me.btnUserSetptAuto1Stop.Text = "停止/ｸﾛｰｽﾞ"
        Me.btnUserSetptAuto1Stop.UseVisualStyleBackColor = True
        '
        'nudUserSetptAuto12
        '
        Me.nudUserSetptAuto12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudUserSetptAuto12.Location = New System.Drawing.Point(122, 48)
        Me.nudUserSetptAuto12.Maximum = New Decimal(New Integer() {49999, 0, 0, 0})
        Me.nudUserSetptAuto12.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudUserSetptAuto12.Name = "nudUserSetptAuto12"
        Me.nudUserSetptAuto12.Size = New System.Drawing.Size(68, 23)
        Me.nudUserSetptAuto12.TabIndex = 118
        Me.nudUserSetptAuto12.Tag = "2"
        Me.nudUserSetptAuto12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudUserSetptAuto12.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblUserSetptAuto13
        '
        Me.lblUserSetptAuto13.AutoSize = True
        Me.lblUserSetptAuto13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserSetptAuto13.Location = New System.Drawing.Point(9, 80)
        Me.lblUserSetptAuto13.Name = "lblUserSetptAuto13"
        Me.lblUserSetptAuto13.Size = New System.Drawing.Size(8, 12)
        Me.lblUserSetptAuto13.TabIndex = 67
        Me.lblUserSetptAuto13.Tag = "1"
        Me.lblUserSetptAuto13.Text = "3"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(423, 27)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(23, 12)
        Me.Label18.TabIndex = 67
        Me.Label18.Tag = "1"
        Me.Label18.Text = "秒"
        '
        'chkReceiveLog
        '
        Me.chkReceiveLog.AutoSize = True
        Me.chkReceiveLog.Location = New System.Drawing.Point(501, 427)
        Me.chkReceiveLog.Name = "chkReceiveLog"
        Me.chkReceiveLog.Size = New System.Drawing.Size(90, 16)
        Me.chkReceiveLog.TabIndex = 215
        Me.chkReceiveLog.Text = "受信ログ表示"
        Me.chkReceiveLog.UseVisualStyleBackColor = True
        Me.chkReceiveLog.Visible = False
        '
        'rtbReceiveLog
        '
        Me.rtbReceiveLog.Location = New System.Drawing.Point(501, 449)
        Me.rtbReceiveLog.Name = "rtbReceiveLog"
        Me.rtbReceiveLog.Size = New System.Drawing.Size(488, 122)
        Me.rtbReceiveLog.TabIndex = 216
        Me.rtbReceiveLog.Text = ""
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.txtDiagReceived)
        Me.TabPage4.Controls.Add(Me.nudDiagReg)
        Me.TabPage4.Controls.Add(Me.cmbDiagUnit)
        Me.TabPage4.Controls.Add(Me.btnDiagSave)
        Me.TabPage4.Controls.Add(Me.btnDiagRead)
        Me.TabPage4.Controls.Add(Me.txtDiagCmd)
        Me.TabPage4.Controls.Add(Me.lblDiagReg)
        Me.TabPage4.Controls.Add(Me.btnDiagWrite)
        Me.TabPage4.Controls.Add(Me.dgvDiag)
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1000, 582)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "レジスタ"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'txtDiagReceived
        '
        Me.txtDiagReceived.BackColor = System.Drawing.Color.Black
        Me.txtDiagReceived.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDiagReceived.ForeColor = System.Drawing.Color.Cyan
        Me.txtDiagReceived.Location = New System.Drawing.Point(187, 555)
        Me.txtDiagReceived.Name = "txtDiagReceived"
        Me.txtDiagReceived.Size = New System.Drawing.Size(595, 22)
        Me.txtDiagReceived.TabIndex = 406
        '
        'nudDiagReg
        '
        Me.nudDiagReg.Location = New System.Drawing.Point(817, 555)
        Me.nudDiagReg.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nudDiagReg.Minimum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.nudDiagReg.Name = "nudDiagReg"
        Me.nudDiagReg.Size = New System.Drawing.Size(49, 22)
        Me.nudDiagReg.TabIndex = 403
        Me.nudDiagReg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudDiagReg.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'cmbDiagUnit
        '
        Me.cmbDiagUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDiagUnit.FormattingEnabled = True
        Me.cmbDiagUnit.Items.AddRange(New Object() {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.cmbDiagUnit.Location = New System.Drawing.Point(3, 555)
        Me.cmbDiagUnit.Name = "cmbDiagUnit"
        Me.cmbDiagUnit.Size = New System.Drawing.Size(68, 23)
        Me.cmbDiagUnit.TabIndex = 400
        '
        'btnDiagSave
        '
        Me.btnDiagSave.Location = New System.Drawing.Point(132, 551)
        Me.btnDiagSave.Name = "btnDiagSave"
        Me.btnDiagSave.Size = New System.Drawing.Size(49, 30)
        Me.btnDiagSave.TabIndex = 402
        Me.btnDiagSave.Text = "Save"
        Me.btnDiagSave.UseVisualStyleBackColor = True
        '
        'btnDiagRead
        '
        Me.btnDiagRead.Location = New System.Drawing.Point(77, 551)
        Me.btnDiagRead.Name = "btnDiagRead"
        Me.btnDiagRead.Size = New System.Drawing.Size(49, 30)
        Me.btnDiagRead.TabIndex = 401
        Me.btnDiagRead.Text = "Read"
        Me.btnDiagRead.UseVisualStyleBackColor = True
        '
        'txtDiagCmd
        '
        Me.txtDiagCmd.Location = New System.Drawing.Point(872, 555)
        Me.txtDiagCmd.Name = "txtDiagCmd"
        Me.txtDiagCmd.Size = New System.Drawing.Size(70, 22)
        Me.txtDiagCmd.TabIndex = 404
        '
        'lblDiagReg
        '
        Me.lblDiagReg.AutoSize = True
        Me.lblDiagReg.BackColor = System.Drawing.Color.Transparent
        Me.lblDiagReg.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDiagReg.ForeColor = System.Drawing.Color.Black
        Me.lblDiagReg.Location = New System.Drawing.Point(788, 558)
        Me.lblDiagReg.Name = "lblDiagReg"
        Me.lblDiagReg.Size = New System.Drawing.Size(15, 16)
        Me.lblDiagReg.TabIndex = 111
        Me.lblDiagReg.Text = "Reg"
        Me.lblDiagReg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDiagReg.Visible = False
        '
        'btnDiagWrite
        '
        Me.btnDiagWrite.Enabled = False
        Me.btnDiagWrite.Location = New System.Drawing.Point(948, 551)
        Me.btnDiagWrite.Name = "btnDiagWrite"
        Me.btnDiagWrite.Size = New System.Drawing.Size(49, 30)
        Me.btnDiagWrite.TabIndex = 405
        Me.btnDiagWrite.Text = "Write"
        Me.btnDiagWrite.UseVisualStyleBackColor = True
        '
        'dgvDiag
        '
        Me.dgvDiag.AllowUserToAddRows = False
        Me.dgvDiag.AllowUserToDeleteRows = False
        Me.dgvDiag.AllowUserToResizeRows = False
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle44.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle44.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle44.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle44.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle44.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle44.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDiag.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle44
        Me.dgvDiag.ColumnHeadersHeight = 27
        Me.dgvDiag.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnRegA, Me.ColumnValA, Me.ColumnRegB, Me.ColumnValB, Me.ColumnRegC, Me.ColumnValC, Me.ColumnRegD, Me.ColumnValD})
        Me.dgvDiag.Location = New System.Drawing.Point(0, 0)
        Me.dgvDiag.MultiSelect = False
        Me.dgvDiag.Name = "dgvDiag"
        Me.dgvDiag.RowHeadersWidth = 27
        Me.dgvDiag.RowTemplate.Height = 30
        Me.dgvDiag.Size = New System.Drawing.Size(997, 549)
        Me.dgvDiag.TabIndex = 127
        '
        'ColumnRegA
        '
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle45.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle45.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle45.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle45.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ColumnRegA.DefaultCellStyle = DataGridViewCellStyle45
        Me.ColumnRegA.HeaderText = "No."
        Me.ColumnRegA.MinimumWidth = 50
        Me.ColumnRegA.Name = "ColumnRegA"
        Me.ColumnRegA.ReadOnly = True
        Me.ColumnRegA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnRegA.Width = 70
        '
        'ColumnValA
        '
        Me.ColumnValA.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle48.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle48.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle48.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ColumnValA.DefaultCellStyle = DataGridViewCellStyle48
        Me.ColumnValA.HeaderText = "Val"
        Me.ColumnValA.MinimumWidth = 80
        Me.ColumnValA.Name = "ColumnValA"
        Me.ColumnValA.ReadOnly = True
        Me.ColumnValA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnRegB
        '
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle46.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle46.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle46.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ColumnRegB.DefaultCellStyle = DataGridViewCellStyle46
        Me.ColumnRegB.HeaderText = "No."
        Me.ColumnRegB.MinimumWidth = 50
        Me.ColumnRegB.Name = "ColumnRegB"
        Me.ColumnRegB.ReadOnly = True
        Me.ColumnRegB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnRegB.Width = 70
        '
        'ColumnValB
        '
        Me.ColumnValB.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle47.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle47.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle47.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ColumnValB.DefaultCellStyle = DataGridViewCellStyle47
        Me.ColumnValB.HeaderText = "Val"
        Me.ColumnValB.MinimumWidth = 80
        Me.ColumnValB.Name = "ColumnValB"
        Me.ColumnValB.ReadOnly = True
        Me.ColumnValB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnRegC
        '
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle49.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle49.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle49.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle49.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ColumnRegC.DefaultCellStyle = DataGridViewCellStyle49
        Me.ColumnRegC.HeaderText = "No."
        Me.ColumnRegC.MinimumWidth = 50
        Me.ColumnRegC.Name = "ColumnRegC"
        Me.ColumnRegC.ReadOnly = True
        Me.ColumnRegC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnRegC.Width = 70
        '
        'ColumnValC
        '
        Me.ColumnValC.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle50.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle50.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle50.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ColumnValC.DefaultCellStyle = DataGridViewCellStyle50
        Me.ColumnValC.HeaderText = "Val"
        Me.ColumnValC.MinimumWidth = 80
        Me.ColumnValC.Name = "ColumnValC"
        Me.ColumnValC.ReadOnly = True
        Me.ColumnValC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnRegD
        '
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle51.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle51.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle51.ForeColor = System.Drawing.Color.Black
        Me.ColumnRegD.DefaultCellStyle = DataGridViewCellStyle51
        Me.ColumnRegD.HeaderText = "No."
        Me.ColumnRegD.MinimumWidth = 50
        Me.ColumnRegD.Name = "ColumnRegD"
        Me.ColumnRegD.ReadOnly = True
        Me.ColumnRegD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnRegD.Width = 70
        '
        'ColumnValD
        '
        Me.ColumnValD.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle52.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle52.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle52.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ColumnValD.DefaultCellStyle = DataGridViewCellStyle52
        Me.ColumnValD.HeaderText = "Val"
        Me.ColumnValD.MinimumWidth = 85
        Me.ColumnValD.Name = "ColumnValD"
        Me.ColumnValD.ReadOnly = True
        Me.ColumnValD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox12)
        Me.TabPage5.Controls.Add(Me.GroupBox11)
        Me.TabPage5.Controls.Add(Me.GroupBox10)
        Me.TabPage5.Controls.Add(Me.GroupBox9)
        Me.TabPage5.Controls.Add(Me.btnCaliStart)
        Me.TabPage5.Controls.Add(Me.GroupBox8)
        Me.TabPage5.Controls.Add(Me.GroupBox7)
        Me.TabPage5.Controls.Add(Me.GroupBox4)
        Me.TabPage5.Controls.Add(Me.GroupBox3)
        Me.TabPage5.Controls.Add(Me.GroupBox1)
        Me.TabPage5.Controls.Add(Me.grpCali2)
        Me.TabPage5.Controls.Add(Me.GroupBox2)
        Me.TabPage5.Controls.Add(Me.grbFlowLinearity)
        Me.TabPage5.Controls.Add(Me.grbFlowGain)
        Me.TabPage5.Controls.Add(Me.txtCaliCommand)
        Me.TabPage5.Controls.Add(Me.btnCaliClear)
        Me.TabPage5.Controls.Add(Me.btnCaliSend)
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1000, 582)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "キャリブレーション"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.lblCaliRegNum20)
        Me.GroupBox12.Controls.Add(Me.lblCaliRegNum83)
        Me.GroupBox12.Controls.Add(Me.lblCaliRegNum132)
        Me.GroupBox12.Controls.Add(Me.lblCaliRegNum131)
        Me.GroupBox12.Controls.Add(Me.lblCaliRegNum6)
        Me.GroupBox12.Controls.Add(Me.lblCaliRegVal20)
        Me.GroupBox12.Controls.Add(Me.lblCaliRegVal83)
        Me.GroupBox12.Controls.Add(Me.lblCaliRegVal132)
        Me.GroupBox12.Controls.Add(Me.lblCaliRegVal131)
        Me.GroupBox12.Controls.Add(Me.lblCaliRegName20)
        Me.GroupBox12.Controls.Add(Me.lblCaliRegName83)
        Me.GroupBox12.Controls.Add(Me.lblCaliRegName132)
        Me.GroupBox12.Controls.Add(Me.lblCaliRegVal6)
        Me.GroupBox12.Controls.Add(Me.chkCaliReg20)
        Me.GroupBox12.Controls.Add(Me.lblCaliRegName131)
        Me.GroupBox12.Controls.Add(Me.lblCaliRegName6)
        Me.GroupBox12.Controls.Add(Me.btnCaliW83A)
        Me.GroupBox12.Controls.Add(Me.btnCaliW132A)
        Me.GroupBox12.Controls.Add(Me.nudCaliRegSet83)
        Me.GroupBox12.Controls.Add(Me.btnCaliW131A)
        Me.GroupBox12.Controls.Add(Me.nudCaliRegSet132)
        Me.GroupBox12.Controls.Add(Me.nudCaliRegSet131)
        Me.GroupBox12.Location = New System.Drawing.Point(354, 408)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(340, 165)
        Me.GroupBox12.TabIndex = 513
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Secondary Analog Output"
        '
        'lblCaliRegNum20
        '
        Me.lblCaliRegNum20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegNum20.Location = New System.Drawing.Point(6, 137)
        Me.lblCaliRegNum20.Name = "lblCaliRegNum20"
        Me.lblCaliRegNum20.Size = New System.Drawing.Size(32, 23)
        Me.lblCaliRegNum20.TabIndex = 541
        Me.lblCaliRegNum20.Text = "20"
        Me.lblCaliRegNum20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliRegNum83
        '
        Me.lblCaliRegNum83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegNum83.Location = New System.Drawing.Point(6, 88)
        Me.lblCaliRegNum83.Name = "lblCaliRegNum83"
        Me.lblCaliRegNum83.Size = New System.Drawing.Size(32, 23)
        Me.lblCaliRegNum83.TabIndex = 541
        Me.lblCaliRegNum83.Text = "83"
        Me.lblCaliRegNum83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliRegNum132
        '
        Me.lblCaliRegNum132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegNum132.Location = New System.Drawing.Point(6, 61)
        Me.lblCaliRegNum132.Name = "lblCaliRegNum132"
        Me.lblCaliRegNum132.Size = New System.Drawing.Size(32, 23)
        Me.lblCaliRegNum132.TabIndex = 541
        Me.lblCaliRegNum132.Text = "132"
        Me.lblCaliRegNum132.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliRegNum131
        '
        Me.lblCaliRegNum131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegNum131.Location = New System.Drawing.Point(6, 42)
        Me.lblCaliRegNum131.Name = "lblCaliRegNum131"
        Me.lblCaliRegNum131.Size = New System.Drawing.Size(32, 23)
        Me.lblCaliRegNum131.TabIndex = 541
        Me.lblCaliRegNum131.Text = "131"
        Me.lblCaliRegNum131.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliRegNum6
        '
        Me.lblCaliRegNum6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegNum6.Location = New System.Drawing.Point(6, 15)
        Me.lblCaliRegNum6.Name = "lblCaliRegNum6"
        Me.lblCaliRegNum6.Size = New System.Drawing.Size(32, 23)
        Me.lblCaliRegNum6.TabIndex = 542
        Me.lblCaliRegNum6.Text = "6"
        Me.lblCaliRegNum6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliRegVal20
        '
        Me.lblCaliRegVal20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegVal20.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblCaliRegVal20.Location = New System.Drawing.Point(148, 137)
        Me.lblCaliRegVal20.Name = "lblCaliRegVal20"
        Me.lblCaliRegVal20.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblCaliRegVal20.Size = New System.Drawing.Size(56, 23)
        Me.lblCaliRegVal20.TabIndex = 543
        Me.lblCaliRegVal20.Text = "65535"
        Me.lblCaliRegVal20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaliRegVal83
        '
        Me.lblCaliRegVal83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegVal83.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblCaliRegVal83.Location = New System.Drawing.Point(148, 88)
        Me.lblCaliRegVal83.Name = "lblCaliRegVal83"
        Me.lblCaliRegVal83.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblCaliRegVal83.Size = New System.Drawing.Size(56, 23)
        Me.lblCaliRegVal83.TabIndex = 543
        Me.lblCaliRegVal83.Text = "65535"
        Me.lblCaliRegVal83.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaliRegVal132
        '
        Me.lblCaliRegVal132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegVal132.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblCaliRegVal132.Location = New System.Drawing.Point(148, 61)
        Me.lblCaliRegVal132.Name = "lblCaliRegVal132"
        Me.lblCaliRegVal132.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblCaliRegVal132.Size = New System.Drawing.Size(56, 23)
        Me.lblCaliRegVal132.TabIndex = 543
        Me.lblCaliRegVal132.Text = "65535"
        Me.lblCaliRegVal132.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaliRegVal131
        '
        Me.lblCaliRegVal131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegVal131.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblCaliRegVal131.Location = New System.Drawing.Point(148, 42)
        Me.lblCaliRegVal131.Name = "lblCaliRegVal131"
        Me.lblCaliRegVal131.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblCaliRegVal131.Size = New System.Drawing.Size(56, 23)
        Me.lblCaliRegVal131.TabIndex = 543
        Me.lblCaliRegVal131.Text = "65535"
        Me.lblCaliRegVal131.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaliRegName20
        '
        Me.lblCaliRegName20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegName20.Location = New System.Drawing.Point(37, 137)
        Me.lblCaliRegName20.Name = "lblCaliRegName20"
        Me.lblCaliRegName20.Size = New System.Drawing.Size(112, 23)
        Me.lblCaliRegName20.TabIndex = 539
        Me.lblCaliRegName20.Text = "Output Definitions"
        Me.lblCaliRegName20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCaliRegName83
        '
        Me.lblCaliRegName83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegName83.Location = New System.Drawing.Point(37, 88)
        Me.lblCaliRegName83.Name = "lblCaliRegName83"
        Me.lblCaliRegName83.Size = New System.Drawing.Size(112, 23)
        Me.lblCaliRegName83.TabIndex = 539
        Me.lblCaliRegName83.Text = "Output Override"
        Me.lblCaliRegName83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCaliRegName132
        '
        Me.lblCaliRegName132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegName132.Location = New System.Drawing.Point(37, 61)
        Me.lblCaliRegName132.Name = "lblCaliRegName132"
        Me.lblCaliRegName132.Size = New System.Drawing.Size(112, 23)
        Me.lblCaliRegName132.TabIndex = 539
        Me.lblCaliRegName132.Text = "Output Scale"
        Me.lblCaliRegName132.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCaliRegVal6
        '
        Me.lblCaliRegVal6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegVal6.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblCaliRegVal6.Location = New System.Drawing.Point(148, 15)
        Me.lblCaliRegVal6.Name = "lblCaliRegVal6"
        Me.lblCaliRegVal6.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblCaliRegVal6.Size = New System.Drawing.Size(56, 23)
        Me.lblCaliRegVal6.TabIndex = 538
        Me.lblCaliRegVal6.Text = "65535"
        Me.lblCaliRegVal6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkCaliReg20
        '
        Me.chkCaliReg20.AutoSize = True
        Me.chkCaliReg20.Location = New System.Drawing.Point(6, 118)
        Me.chkCaliReg20.Name = "chkCaliReg20"
        Me.chkCaliReg20.Size = New System.Drawing.Size(246, 16)
        Me.chkCaliReg20.TabIndex = 537
        Me.chkCaliReg20.Text = "Primary / Secondary Forced Analog Output"
        Me.chkCaliReg20.UseVisualStyleBackColor = True
        '
        'lblCaliRegName131
        '
        Me.lblCaliRegName131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegName131.Location = New System.Drawing.Point(37, 42)
        Me.lblCaliRegName131.Name = "lblCaliRegName131"
        Me.lblCaliRegName131.Size = New System.Drawing.Size(112, 23)
        Me.lblCaliRegName131.TabIndex = 539
        Me.lblCaliRegName131.Text = "Output Offset"
        Me.lblCaliRegName131.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCaliRegName6
        '
        Me.lblCaliRegName6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegName6.Location = New System.Drawing.Point(37, 15)
        Me.lblCaliRegName6.Name = "lblCaliRegName6"
        Me.lblCaliRegName6.Size = New System.Drawing.Size(112, 23)
        Me.lblCaliRegName6.TabIndex = 540
        Me.lblCaliRegName6.Text = "Output Value"
        Me.lblCaliRegName6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCaliW83A
        '
        Me.btnCaliW83A.Location = New System.Drawing.Point(273, 88)
        Me.btnCaliW83A.Name = "btnCaliW83A"
        Me.btnCaliW83A.Size = New System.Drawing.Size(56, 23)
        Me.btnCaliW83A.TabIndex = 536
        Me.btnCaliW83A.Text = "Write"
        Me.btnCaliW83A.UseVisualStyleBackColor = True
        '
        'btnCaliW132A
        '
        Me.btnCaliW132A.Location = New System.Drawing.Point(273, 61)
        Me.btnCaliW132A.Name = "btnCaliW132A"
        Me.btnCaliW132A.Size = New System.Drawing.Size(56, 23)
        Me.btnCaliW132A.TabIndex = 536
        Me.btnCaliW132A.Text = "Write"
        Me.btnCaliW132A.UseVisualStyleBackColor = True
        '
        'nudCaliRegSet83
        '
        Me.nudCaliRegSet83.Location = New System.Drawing.Point(203, 88)
        Me.nudCaliRegSet83.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.nudCaliRegSet83.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCaliRegSet83.Name = "nudCaliRegSet83"
        Me.nudCaliRegSet83.Size = New System.Drawing.Size(64, 22)
        Me.nudCaliRegSet83.TabIndex = 531
        Me.nudCaliRegSet83.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudCaliRegSet83.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'btnCaliW131A
        '
        Me.btnCaliW131A.Location = New System.Drawing.Point(273, 42)
        Me.btnCaliW131A.Name = "btnCaliW131A"
        Me.btnCaliW131A.Size = New System.Drawing.Size(56, 23)
        Me.btnCaliW131A.TabIndex = 536
        Me.btnCaliW131A.Text = "Write"
        Me.btnCaliW131A.UseVisualStyleBackColor = True
        '
        'nudCaliRegSet132
        '
        Me.nudCaliRegSet132.Location = New System.Drawing.Point(203, 61)
        Me.nudCaliRegSet132.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.nudCaliRegSet132.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCaliRegSet132.Name = "nudCaliRegSet132"
        Me.nudCaliRegSet132.Size = New System.Drawing.Size(64, 22)
        Me.nudCaliRegSet132.TabIndex = 531
        Me.nudCaliRegSet132.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudCaliRegSet132.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'nudCaliRegSet131
        '
        Me.nudCaliRegSet131.Location = New System.Drawing.Point(203, 42)
        Me.nudCaliRegSet131.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.nudCaliRegSet131.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCaliRegSet131.Name = "nudCaliRegSet131"
        Me.nudCaliRegSet131.Size = New System.Drawing.Size(64, 22)
        Me.nudCaliRegSet131.TabIndex = 531
        Me.nudCaliRegSet131.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudCaliRegSet131.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.lblCaliRegNum82)
        Me.GroupBox11.Controls.Add(Me.lblCaliRegNum130)
        Me.GroupBox11.Controls.Add(Me.lblCaliRegNum129)
        Me.GroupBox11.Controls.Add(Me.lblCaliRegNum5)
        Me.GroupBox11.Controls.Add(Me.lblCaliRegVal82)
        Me.GroupBox11.Controls.Add(Me.lblCaliRegVal130)
        Me.GroupBox11.Controls.Add(Me.lblCaliRegVal129)
        Me.GroupBox11.Controls.Add(Me.lblCaliRegName82)
        Me.GroupBox11.Controls.Add(Me.lblCaliRegName130)
        Me.GroupBox11.Controls.Add(Me.lblCaliRegVal5)
        Me.GroupBox11.Controls.Add(Me.lblCaliRegName129)
        Me.GroupBox11.Controls.Add(Me.lblCaliRegName5)
        Me.GroupBox11.Controls.Add(Me.btnCaliW82A)
        Me.GroupBox11.Controls.Add(Me.btnCaliW130A)
        Me.GroupBox11.Controls.Add(Me.nudCaliRegSet82)
        Me.GroupBox11.Controls.Add(Me.btnCaliW129A)
        Me.GroupBox11.Controls.Add(Me.nudCaliRegSet130)
        Me.GroupBox11.Controls.Add(Me.nudCaliRegSet129)
        Me.GroupBox11.Location = New System.Drawing.Point(8, 408)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(340, 136)
        Me.GroupBox11.TabIndex = 513
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Primary Analog Output"
        '
        'lblCaliRegNum82
        '
        Me.lblCaliRegNum82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegNum82.Location = New System.Drawing.Point(6, 88)
        Me.lblCaliRegNum82.Name = "lblCaliRegNum82"
        Me.lblCaliRegNum82.Size = New System.Drawing.Size(32, 23)
        Me.lblCaliRegNum82.TabIndex = 541
        Me.lblCaliRegNum82.Text = "82"
        Me.lblCaliRegNum82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliRegNum130
        '
        Me.lblCaliRegNum130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegNum130.Location = New System.Drawing.Point(6, 61)
        Me.lblCaliRegNum130.Name = "lblCaliRegNum130"
        Me.lblCaliRegNum130.Size = New System.Drawing.Size(32, 23)
        Me.lblCaliRegNum130.TabIndex = 541
        Me.lblCaliRegNum130.Text = "130"
        Me.lblCaliRegNum130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliRegNum129
        '
        Me.lblCaliRegNum129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegNum129.Location = New System.Drawing.Point(6, 42)
        Me.lblCaliRegNum129.Name = "lblCaliRegNum129"
        Me.lblCaliRegNum129.Size = New System.Drawing.Size(32, 23)
        Me.lblCaliRegNum129.TabIndex = 541
        Me.lblCaliRegNum129.Text = "129"
        Me.lblCaliRegNum129.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliRegNum5
        '
        Me.lblCaliRegNum5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegNum5.Location = New System.Drawing.Point(6, 15)
        Me.lblCaliRegNum5.Name = "lblCaliRegNum5"
        Me.lblCaliRegNum5.Size = New System.Drawing.Size(32, 23)
        Me.lblCaliRegNum5.TabIndex = 542
        Me.lblCaliRegNum5.Text = "5"
        Me.lblCaliRegNum5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliRegVal82
        '
        Me.lblCaliRegVal82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegVal82.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblCaliRegVal82.Location = New System.Drawing.Point(148, 88)
        Me.lblCaliRegVal82.Name = "lblCaliRegVal82"
        Me.lblCaliRegVal82.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblCaliRegVal82.Size = New System.Drawing.Size(56, 23)
        Me.lblCaliRegVal82.TabIndex = 543
        Me.lblCaliRegVal82.Text = "65535"
        Me.lblCaliRegVal82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaliRegVal130
        '
        Me.lblCaliRegVal130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegVal130.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblCaliRegVal130.Location = New System.Drawing.Point(148, 61)
        Me.lblCaliRegVal130.Name = "lblCaliRegVal130"
        Me.lblCaliRegVal130.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblCaliRegVal130.Size = New System.Drawing.Size(56, 23)
        Me.lblCaliRegVal130.TabIndex = 543
        Me.lblCaliRegVal130.Text = "65535"
        Me.lblCaliRegVal130.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaliRegVal129
        '
        Me.lblCaliRegVal129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegVal129.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblCaliRegVal129.Location = New System.Drawing.Point(148, 42)
        Me.lblCaliRegVal129.Name = "lblCaliRegVal129"
        Me.lblCaliRegVal129.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblCaliRegVal129.Size = New System.Drawing.Size(56, 23)
        Me.lblCaliRegVal129.TabIndex = 543
        Me.lblCaliRegVal129.Text = "65535"
        Me.lblCaliRegVal129.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaliRegName82
        '
        Me.lblCaliRegName82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegName82.Location = New System.Drawing.Point(37, 88)
        Me.lblCaliRegName82.Name = "lblCaliRegName82"
        Me.lblCaliRegName82.Size = New System.Drawing.Size(112, 23)
        Me.lblCaliRegName82.TabIndex = 539
        Me.lblCaliRegName82.Text = "Output Override"
        Me.lblCaliRegName82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCaliRegName130
        '
        Me.lblCaliRegName130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegName130.Location = New System.Drawing.Point(37, 61)
        Me.lblCaliRegName130.Name = "lblCaliRegName130"
        Me.lblCaliRegName130.Size = New System.Drawing.Size(112, 23)
        Me.lblCaliRegName130.TabIndex = 539
        Me.lblCaliRegName130.Text = "Output Scale"
        Me.lblCaliRegName130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCaliRegVal5
        '
        Me.lblCaliRegVal5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegVal5.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblCaliRegVal5.Location = New System.Drawing.Point(148, 15)
        Me.lblCaliRegVal5.Name = "lblCaliRegVal5"
        Me.lblCaliRegVal5.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblCaliRegVal5.Size = New System.Drawing.Size(56, 23)
        Me.lblCaliRegVal5.TabIndex = 538
        Me.lblCaliRegVal5.Text = "65535"
        Me.lblCaliRegVal5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaliRegName129
        '
        Me.lblCaliRegName129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegName129.Location = New System.Drawing.Point(37, 42)
        Me.lblCaliRegName129.Name = "lblCaliRegName129"
        Me.lblCaliRegName129.Size = New System.Drawing.Size(112, 23)
        Me.lblCaliRegName129.TabIndex = 539
        Me.lblCaliRegName129.Text = "Output Offset"
        Me.lblCaliRegName129.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCaliRegName5
        '
        Me.lblCaliRegName5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegName5.Location = New System.Drawing.Point(37, 15)
        Me.lblCaliRegName5.Name = "lblCaliRegName5"
        Me.lblCaliRegName5.Size = New System.Drawing.Size(112, 23)
        Me.lblCaliRegName5.TabIndex = 540
        Me.lblCaliRegName5.Text = "Output Value"
        Me.lblCaliRegName5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCaliW82A
        '
        Me.btnCaliW82A.Location = New System.Drawing.Point(273, 88)
        Me.btnCaliW82A.Name = "btnCaliW82A"
        Me.btnCaliW82A.Size = New System.Drawing.Size(56, 23)
        Me.btnCaliW82A.TabIndex = 536
        Me.btnCaliW82A.Text = "Write"
        Me.btnCaliW82A.UseVisualStyleBackColor = True
        '
        'btnCaliW130A
        '
        Me.btnCaliW130A.Location = New System.Drawing.Point(273, 61)
        Me.btnCaliW130A.Name = "btnCaliW130A"
        Me.btnCaliW130A.Size = New System.Drawing.Size(56, 23)
        Me.btnCaliW130A.TabIndex = 536
        Me.btnCaliW130A.Text = "Write"
        Me.btnCaliW130A.UseVisualStyleBackColor = True
        '
        'nudCaliRegSet82
        '
        Me.nudCaliRegSet82.Location = New System.Drawing.Point(203, 88)
        Me.nudCaliRegSet82.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.nudCaliRegSet82.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCaliRegSet82.Name = "nudCaliRegSet82"
        Me.nudCaliRegSet82.Size = New System.Drawing.Size(64, 22)
        Me.nudCaliRegSet82.TabIndex = 531
        Me.nudCaliRegSet82.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudCaliRegSet82.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'btnCaliW129A
        '
        Me.btnCaliW129A.Location = New System.Drawing.Point(273, 42)
        Me.btnCaliW129A.Name = "btnCaliW129A"
        Me.btnCaliW129A.Size = New System.Drawing.Size(56, 23)
        Me.btnCaliW129A.TabIndex = 536
        Me.btnCaliW129A.Text = "Write"
        Me.btnCaliW129A.UseVisualStyleBackColor = True
        '
        'nudCaliRegSet130
        '
        Me.nudCaliRegSet130.Location = New System.Drawing.Point(203, 61)
        Me.nudCaliRegSet130.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.nudCaliRegSet130.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCaliRegSet130.Name = "nudCaliRegSet130"
        Me.nudCaliRegSet130.Size = New System.Drawing.Size(64, 22)
        Me.nudCaliRegSet130.TabIndex = 531
        Me.nudCaliRegSet130.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudCaliRegSet130.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'nudCaliRegSet129
        '
        Me.nudCaliRegSet129.Location = New System.Drawing.Point(203, 42)
        Me.nudCaliRegSet129.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.nudCaliRegSet129.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCaliRegSet129.Name = "nudCaliRegSet129"
        Me.nudCaliRegSet129.Size = New System.Drawing.Size(64, 22)
        Me.nudCaliRegSet129.TabIndex = 531
        Me.nudCaliRegSet129.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudCaliRegSet129.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.lblCaliRegName31)
        Me.GroupBox10.Controls.Add(Me.lblCaliRegName13)
        Me.GroupBox10.Controls.Add(Me.lblCaliRegName11)
        Me.GroupBox10.Controls.Add(Me.lblCaliRegName10)
        Me.GroupBox10.Controls.Add(Me.lblCaliRegNum31)
        Me.GroupBox10.Controls.Add(Me.lblCaliRegNum13)
        Me.GroupBox10.Controls.Add(Me.lblCaliRegVal31)
        Me.GroupBox10.Controls.Add(Me.lblCaliRegVal13)
        Me.GroupBox10.Controls.Add(Me.lblCaliRegNum11)
        Me.GroupBox10.Controls.Add(Me.lblCaliRegVal11)
        Me.GroupBox10.Controls.Add(Me.lblCaliRegVal10)
        Me.GroupBox10.Controls.Add(Me.lblCaliRegNum10)
        Me.GroupBox10.Controls.Add(Me.lblCaliRegVal9)
        Me.GroupBox10.Controls.Add(Me.lblCaliRegVal8)
        Me.GroupBox10.Controls.Add(Me.lblCaliRegNum9)
        Me.GroupBox10.Controls.Add(Me.lblCaliRegName9)
        Me.GroupBox10.Controls.Add(Me.lblCaliRegName8)
        Me.GroupBox10.Controls.Add(Me.lblCaliRegNum8)
        Me.GroupBox10.Location = New System.Drawing.Point(700, 408)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(292, 165)
        Me.GroupBox10.TabIndex = 152
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Register Value"
        '
        'lblCaliRegName31
        '
        Me.lblCaliRegName31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegName31.Location = New System.Drawing.Point(64, 118)
        Me.lblCaliRegName31.Name = "lblCaliRegName31"
        Me.lblCaliRegName31.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblCaliRegName31.Size = New System.Drawing.Size(112, 23)
        Me.lblCaliRegName31.TabIndex = 0
        Me.lblCaliRegName31.Text = "Volumetric Tare"
        Me.lblCaliRegName31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCaliRegName13
        '
        Me.lblCaliRegName13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegName13.Location = New System.Drawing.Point(64, 99)
        Me.lblCaliRegName13.Name = "lblCaliRegName13"
        Me.lblCaliRegName13.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblCaliRegName13.Size = New System.Drawing.Size(112, 23)
        Me.lblCaliRegName13.TabIndex = 0
        Me.lblCaliRegName13.Text = "AP Sensor bridge"
        Me.lblCaliRegName13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCaliRegName11
        '
        Me.lblCaliRegName11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegName11.Location = New System.Drawing.Point(64, 80)
        Me.lblCaliRegName11.Name = "lblCaliRegName11"
        Me.lblCaliRegName11.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblCaliRegName11.Size = New System.Drawing.Size(112, 23)
        Me.lblCaliRegName11.TabIndex = 0
        Me.lblCaliRegName11.Text = "DP Sensor bridge"
        Me.lblCaliRegName11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCaliRegName10
        '
        Me.lblCaliRegName10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegName10.Location = New System.Drawing.Point(64, 61)
        Me.lblCaliRegName10.Name = "lblCaliRegName10"
        Me.lblCaliRegName10.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblCaliRegName10.Size = New System.Drawing.Size(112, 23)
        Me.lblCaliRegName10.TabIndex = 0
        Me.lblCaliRegName10.Text = "DP Sensor"
        Me.lblCaliRegName10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCaliRegNum31
        '
        Me.lblCaliRegNum31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegNum31.Location = New System.Drawing.Point(16, 118)
        Me.lblCaliRegNum31.Name = "lblCaliRegNum31"
        Me.lblCaliRegNum31.Size = New System.Drawing.Size(48, 23)
        Me.lblCaliRegNum31.TabIndex = 0
        Me.lblCaliRegNum31.Text = "31"
        Me.lblCaliRegNum31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliRegNum13
        '
        Me.lblCaliRegNum13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegNum13.Location = New System.Drawing.Point(16, 99)
        Me.lblCaliRegNum13.Name = "lblCaliRegNum13"
        Me.lblCaliRegNum13.Size = New System.Drawing.Size(48, 23)
        Me.lblCaliRegNum13.TabIndex = 0
        Me.lblCaliRegNum13.Text = "13"
        Me.lblCaliRegNum13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliRegVal31
        '
        Me.lblCaliRegVal31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegVal31.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblCaliRegVal31.Location = New System.Drawing.Point(174, 118)
        Me.lblCaliRegVal31.Name = "lblCaliRegVal31"
        Me.lblCaliRegVal31.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblCaliRegVal31.Size = New System.Drawing.Size(96, 23)
        Me.lblCaliRegVal31.TabIndex = 0
        Me.lblCaliRegVal31.Text = "65535"
        Me.lblCaliRegVal31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaliRegVal13
        '
        Me.lblCaliRegVal13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegVal13.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblCaliRegVal13.Location = New System.Drawing.Point(174, 99)
        Me.lblCaliRegVal13.Name = "lblCaliRegVal13"
        Me.lblCaliRegVal13.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblCaliRegVal13.Size = New System.Drawing.Size(96, 23)
        Me.lblCaliRegVal13.TabIndex = 0
        Me.lblCaliRegVal13.Text = "65535"
        Me.lblCaliRegVal13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaliRegNum11
        '
        Me.lblCaliRegNum11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegNum11.Location = New System.Drawing.Point(16, 80)
        Me.lblCaliRegNum11.Name = "lblCaliRegNum11"
        Me.lblCaliRegNum11.Size = New System.Drawing.Size(48, 23)
        Me.lblCaliRegNum11.TabIndex = 0
        Me.lblCaliRegNum11.Text = "11"
        Me.lblCaliRegNum11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliRegVal11
        '
        Me.lblCaliRegVal11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegVal11.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblCaliRegVal11.Location = New System.Drawing.Point(174, 80)
        Me.lblCaliRegVal11.Name = "lblCaliRegVal11"
        Me.lblCaliRegVal11.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblCaliRegVal11.Size = New System.Drawing.Size(96, 23)
        Me.lblCaliRegVal11.TabIndex = 0
        Me.lblCaliRegVal11.Text = "65535"
        Me.lblCaliRegVal11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaliRegVal10
        '
        Me.lblCaliRegVal10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegVal10.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblCaliRegVal10.Location = New System.Drawing.Point(174, 61)
        Me.lblCaliRegVal10.Name = "lblCaliRegVal10"
        Me.lblCaliRegVal10.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblCaliRegVal10.Size = New System.Drawing.Size(96, 23)
        Me.lblCaliRegVal10.TabIndex = 0
        Me.lblCaliRegVal10.Text = "65535"
        Me.lblCaliRegVal10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaliRegNum10
        '
        Me.lblCaliRegNum10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegNum10.Location = New System.Drawing.Point(16, 61)
        Me.lblCaliRegNum10.Name = "lblCaliRegNum10"
        Me.lblCaliRegNum10.Size = New System.Drawing.Size(48, 23)
        Me.lblCaliRegNum10.TabIndex = 0
        Me.lblCaliRegNum10.Text = "10"
        Me.lblCaliRegNum10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliRegVal9
        '
        Me.lblCaliRegVal9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegVal9.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblCaliRegVal9.Location = New System.Drawing.Point(174, 42)
        Me.lblCaliRegVal9.Name = "lblCaliRegVal9"
        Me.lblCaliRegVal9.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblCaliRegVal9.Size = New System.Drawing.Size(96, 23)
        Me.lblCaliRegVal9.TabIndex = 0
        Me.lblCaliRegVal9.Text = "65535"
        Me.lblCaliRegVal9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaliRegVal8
        '
        Me.lblCaliRegVal8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegVal8.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblCaliRegVal8.Location = New System.Drawing.Point(174, 15)
        Me.lblCaliRegVal8.Name = "lblCaliRegVal8"
        Me.lblCaliRegVal8.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.lblCaliRegVal8.Size = New System.Drawing.Size(96, 23)
        Me.lblCaliRegVal8.TabIndex = 0
        Me.lblCaliRegVal8.Text = "65535"
        Me.lblCaliRegVal8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaliRegNum9
        '
        Me.lblCaliRegNum9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegNum9.Location = New System.Drawing.Point(16, 42)
        Me.lblCaliRegNum9.Name = "lblCaliRegNum9"
        Me.lblCaliRegNum9.Size = New System.Drawing.Size(48, 23)
        Me.lblCaliRegNum9.TabIndex = 0
        Me.lblCaliRegNum9.Text = "9"
        Me.lblCaliRegNum9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliRegName9
        '
        Me.lblCaliRegName9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegName9.Location = New System.Drawing.Point(64, 42)
        Me.lblCaliRegName9.Name = "lblCaliRegName9"
        Me.lblCaliRegName9.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblCaliRegName9.Size = New System.Drawing.Size(112, 23)
        Me.lblCaliRegName9.TabIndex = 0
        Me.lblCaliRegName9.Text = "Tempertature"
        Me.lblCaliRegName9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCaliRegName8
        '
        Me.lblCaliRegName8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegName8.Location = New System.Drawing.Point(64, 15)
        Me.lblCaliRegName8.Name = "lblCaliRegName8"
        Me.lblCaliRegName8.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblCaliRegName8.Size = New System.Drawing.Size(112, 23)
        Me.lblCaliRegName8.TabIndex = 0
        Me.lblCaliRegName8.Text = "AP Sensor"
        Me.lblCaliRegName8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCaliRegNum8
        '
        Me.lblCaliRegNum8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliRegNum8.Location = New System.Drawing.Point(16, 15)
        Me.lblCaliRegNum8.Name = "lblCaliRegNum8"
        Me.lblCaliRegNum8.Size = New System.Drawing.Size(48, 23)
        Me.lblCaliRegNum8.TabIndex = 0
        Me.lblCaliRegNum8.Text = "8"
        Me.lblCaliRegNum8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.txtCaliFlowNA)
        Me.GroupBox9.Controls.Add(Me.btnCaliFlowNA)
        Me.GroupBox9.Controls.Add(Me.btnCaliFlow00A)
        Me.GroupBox9.Controls.Add(Me.btnCaliFlowOVA)
        Me.GroupBox9.Controls.Add(Me.btnCaliFlow25A)
        Me.GroupBox9.Controls.Add(Me.btnCaliFlowFSA)
        Me.GroupBox9.Controls.Add(Me.btnCaliFlow50A)
        Me.GroupBox9.Controls.Add(Me.btnCaliFlow75A)
        Me.GroupBox9.Location = New System.Drawing.Point(460, 180)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(234, 108)
        Me.GroupBox9.TabIndex = 15
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Set Point (Controller only)"
        '
        'txtCaliFlowNA
        '
        Me.txtCaliFlowNA.Location = New System.Drawing.Point(84, 78)
        Me.txtCaliFlowNA.Name = "txtCaliFlowNA"
        Me.txtCaliFlowNA.Size = New System.Drawing.Size(64, 22)
        Me.txtCaliFlowNA.TabIndex = 519
        Me.txtCaliFlowNA.Text = "0"
        Me.txtCaliFlowNA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnCaliFlowNA
        '
        Me.btnCaliFlowNA.Location = New System.Drawing.Point(154, 76)
        Me.btnCaliFlowNA.Name = "btnCaliFlowNA"
        Me.btnCaliFlowNA.Size = New System.Drawing.Size(64, 15)
        Me.btnCaliFlowNA.TabIndex = 520
        Me.btnCaliFlowNA.Text = "SetPt"
        Me.btnCaliFlowNA.UseVisualStyleBackColor = True
        '
        'btnCaliFlow00A
        '
        Me.btnCaliFlow00A.Location = New System.Drawing.Point(8, 18)
        Me.btnCaliFlow00A.Name = "btnCaliFlow00A"
        Me.btnCaliFlow00A.Size = New System.Drawing.Size(64, 15)
        Me.btnCaliFlow00A.TabIndex = 513
        Me.btnCaliFlow00A.Text = "0%"
        Me.btnCaliFlow00A.UseVisualStyleBackColor = True
        '
    End Sub
End Class

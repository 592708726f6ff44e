Option Strict On

Imports System.Threading.Thread
Imports System.Diagnostics.Process
Imports System.ComponentModel

Partial Public Class frmMain

    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeStatusStrip()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.sstStatus.Location = New System.Drawing.Point(0, 670)
        Me.sstStatus.Name = "sstStatus"
        Me.sstStatus.Size = New System.Drawing.Size(STATUS_STRIP_WIDTH, STATUS_STRIP_HEIGHT)
        Me.sstStatus.TabIndex = 5
        Me.sstStatus.Text = "StatusStrip1"
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripStatusLabel1.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(68, STATUS_STRIP_HEIGHT)
        Me.ToolStripStatusLabel1.Text = "ポート番号:"
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripStatusLabel2.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(35, STATUS_STRIP_HEIGHT)
        Me.ToolStripStatusLabel2.Text = "状態:"
        Me.tssState.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tssState.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tssState.Margin = New System.Windows.Forms.Padding(0)
        Me.tssState.Name = "tssState"
        Me.tssState.Size = New System.Drawing.Size(37, STATUS_STRIP_HEIGHT)
        Me.tssState.Text = "-----"
        Me.tssState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel3.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripStatusLabel3.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(35, STATUS_STRIP_HEIGHT)
        Me.ToolStripStatusLabel3.Text = "周期:"
        Me.tssRequestCycle.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tssRequestCycle.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tssRequestCycle.Margin = New System.Windows.Forms.Padding(0)
        Me.tssRequestCycle.Name = "tssRequestCycle"
        Me.tssRequestCycle.Size = New System.Drawing.Size(37, STATUS_STRIP_HEIGHT)
        Me.tssRequestCycle.Text = "-----"
        Me.tssRequestCycle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel4.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripStatusLabel4.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(57, STATUS_STRIP_HEIGHT)
        Me.ToolStripStatusLabel4.Text = "計測時間:"
        Me.tssTerm.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tssTerm.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tssTerm.Margin = New System.Windows.Forms.Padding(0)
        Me.tssTerm.Name = "tssTerm"
        Me.tssTerm.Size = New System.Drawing.Size(67, STATUS_STRIP_HEIGHT)
        Me.tssTerm.Text = "-----/-----"
        Me.tssMessage.AutoSize = False
        Me.tssMessage.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tssMessage.DoubleClickEnabled = True
        Me.tssMessage.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tssMessage.Margin = New System.Windows.Forms.Padding(0)
        Me.tssMessage.Name = "tssMessage"
        Me.tssMessage.Size = New System.Drawing.Size(220, STATUS_STRIP_HEIGHT)
        Me.tssMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tssDebugA.AutoSize = False
        Me.tssDebugA.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tssDebugA.ForeColor = System.Drawing.SystemColors.Control
        Me.tssDebugA.Name = "tssDebugA"
        Me.tssDebugA.Size = New System.Drawing.Size(20, 22)
        Me.tssDebugA.Text = "01"
        Me.tssDebugA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tssDebugB.AutoSize = False
        Me.tssDebugB.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tssDebugB.ForeColor = System.Drawing.SystemColors.Control
        Me.tssDebugB.Name = "tssDebugB"
        Me.tssDebugB.Size = New System.Drawing.Size(50, 22)
        Me.tssDebugB.Text = "100.000"
        Me.tssDebugB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tssDebugC.AutoSize = False
        Me.tssDebugC.BackColor = System.Drawing.SystemColors.Control
        Me.tssDebugC.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tssDebugC.ForeColor = System.Drawing.SystemColors.Control
        Me.tssDebugC.Name = "tssDebugC"
        Me.tssDebugC.Size = New System.Drawing.Size(50, 22)
        Me.tssDebugC.Text = "0.000"
        Me.tssDebugC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tssDebugD.AutoSize = False
        Me.tssDebugD.DoubleClickEnabled = True
        Me.tssDebugD.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tssDebugD.ForeColor = System.Drawing.SystemColors.Control
        Me.tssDebugD.Name = "tssDebugD"
        Me.tssDebugD.Size = New System.Drawing.Size(50, 22)
        Me.tssDebugD.Text = "0000000"
        Me.tssDebugD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRequestStart.Enabled = False
        Me.btnRequestStart.Location = New System.Drawing.Point(107, 643)
        Me.btnRequestStart.Name = "btnRequestStart"
        Me.btnRequestStart.Size = New System.Drawing.Size(75, 23)
        Me.btnRequestStart.TabIndex = 1
        Me.btnRequestStart.Text = CAPTION_BUTTON_START
        Me.btnRequestStart.UseVisualStyleBackColor = True
        Me.btnUserUnlock2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserUnlock2.Location = New System.Drawing.Point(84, 18)
        Me.btnUserUnlock2.Name = "btnUserUnlock2"
        Me.btnUserUnlock2.Size = New System.Drawing.Size(72, 26)
        Me.btnUserUnlock2.TabIndex = 58
        Me.btnUserUnlock2.Tag = "1"
        Me.btnUserUnlock2.Text = "ロック解除"
        Me.btnUserUnlock2.UseVisualStyleBackColor = True
        Me.btnSetptAuto1Start.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSetptAuto1Start.Location = New System.Drawing.Point(804, 644)
        Me.btnSetptAuto1Start.Name = "btnSetptAuto1Start"
        Me.btnSetptAuto1Start.Size = New System.Drawing.Size(88, 23)
        Me.btnSetptAuto1Start.TabIndex = 128
        Me.btnSetptAuto1Start.Tag = "1"
        Me.btnSetptAuto1Start.Text = "流量自動制御"
        Me.btnSetptAuto1Start.UseVisualStyleBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 697)
        Me.Controls.Add(Me.btnSetptAuto1Start)
        Me.Controls.Add(Me.tabMain)
        Me.Controls.Add(Me.btnRequestStart)
        Me.Controls.Add(Me.btnResetMonitor)
        Me.Controls.Add(Me.btnPortOpen)
        Me.Controls.Add(Me.sstStatus)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FlowViewer2"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.tabMain.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgvMonitor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.nudGraphicZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDrawXOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPenWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAxisTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTempL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTempH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPresL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPresH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAxisFlow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFlowML, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFlowMH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.nudUserSetpt3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        CType(Me.nudUserFlowAve3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudUserPressAve3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudUserZeroBand3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.nudUserSetpt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.nudUserFlowAve2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudUserPressAve2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudUserZeroBand2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.nudUserSetpt1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.nudUserFlowAve1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudUserZeroBand1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudUserPressAve1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUserSetpt1.ResumeLayout(False)
        Me.grpUserSetpt1.PerformLayout()
        CType(Me.nudUserSetptAutoRepeat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudUserSetptAuto13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudUserSetptAuto16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudUserSetptAuto11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudUserSetptAuto14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudUserSetptAuto15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudUserSetptAuto12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.nudDiagReg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDiag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.nudCaliRegSet83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCaliRegSet132, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCaliRegSet131, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        CType(Me.nudCaliRegSet82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCaliRegSet130, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCaliRegSet129, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.grpCali2.ResumeLayout(False)
        Me.grpCali2.PerformLayout()
        CType(Me.nudCaliAvePressA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCaliAveFlowA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.nudCaliReg33A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbFlowLinearity.ResumeLayout(False)
        Me.grbFlowLinearity.PerformLayout()
        CType(Me.nudCaliLinearGainA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbFlowGain.ResumeLayout(False)
        Me.grbFlowGain.PerformLayout()
        Me.sstStatus.ResumeLayout(False)
        Me.sstStatus.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

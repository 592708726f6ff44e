<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogSettings
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogSettings))
        Me.fbdSaveFolder = New System.Windows.Forms.FolderBrowserDialog()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rdoSaveMethodContinuance = New System.Windows.Forms.RadioButton()
        Me.rdoSaveMethodEvery = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtSaveFolder = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rdoTimeStampZero = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rdoTimeStampPC = New System.Windows.Forms.RadioButton()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.nudMonEndM = New System.Windows.Forms.NumericUpDown()
        Me.nudMonStrM = New System.Windows.Forms.NumericUpDown()
        Me.nudMonEndH = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nudMonStrH = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.rdoDurTime = New System.Windows.Forms.RadioButton()
        Me.rdoDurMinutes = New System.Windows.Forms.RadioButton()
        Me.nudDurMinute = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.nudLogInterval = New System.Windows.Forms.NumericUpDown()
        Me.rdoLogIntervalFree = New System.Windows.Forms.RadioButton()
        Me.rdoLogIntervalSync = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.nudMonEndM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMonStrM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMonEndH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMonStrH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDurMinute, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.nudLogInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(327, 22)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowse.TabIndex = 0
        Me.btnBrowse.Text = "フォルダ"
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.rdoSaveMethodContinuance)
        Me.GroupBox1.Controls.Add(Me.rdoSaveMethodEvery)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 197)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(408, 105)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ログ保存方法"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(376, 12)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "※4　最大件数を超えた場合は新規にファイルを自動生成して記録を続けます。"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(255, 12)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "※3　1 ファイルに保存する最大件数は60000件です。"
        '
        'rdoSaveMethodContinuance
        '
        Me.rdoSaveMethodContinuance.AutoSize = True
        Me.rdoSaveMethodContinuance.Location = New System.Drawing.Point(18, 40)
        Me.rdoSaveMethodContinuance.Name = "rdoSaveMethodContinuance"
        Me.rdoSaveMethodContinuance.Size = New System.Drawing.Size(328, 16)
        Me.rdoSaveMethodContinuance.TabIndex = 5
        Me.rdoSaveMethodContinuance.Tag = "1"
        Me.rdoSaveMethodContinuance.Text = "連続保存　（1 ファイルに最大件数になるまでデータを保存します）"
        Me.rdoSaveMethodContinuance.UseVisualStyleBackColor = True
        '
        'rdoSaveMethodEvery
        '
        Me.rdoSaveMethodEvery.AutoSize = True
        Me.rdoSaveMethodEvery.Checked = True
        Me.rdoSaveMethodEvery.Location = New System.Drawing.Point(18, 18)
        Me.rdoSaveMethodEvery.Name = "rdoSaveMethodEvery"
        Me.rdoSaveMethodEvery.Size = New System.Drawing.Size(239, 16)
        Me.rdoSaveMethodEvery.TabIndex = 4
        Me.rdoSaveMethodEvery.TabStop = True
        Me.rdoSaveMethodEvery.Tag = "0"
        Me.rdoSaveMethodEvery.Text = "1 計測毎に保存　（ログ時間を1計測とします）"
        Me.rdoSaveMethodEvery.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtSaveFolder)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.btnBrowse)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(408, 78)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ログ保存先"
        '
        'txtSaveFolder
        '
        Me.txtSaveFolder.Location = New System.Drawing.Point(6, 18)
        Me.txtSaveFolder.Multiline = True
        Me.txtSaveFolder.Name = "txtSaveFolder"
        Me.txtSaveFolder.ReadOnly = True
        Me.txtSaveFolder.Size = New System.Drawing.Size(315, 30)
        Me.txtSaveFolder.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(297, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "※1　ファイル名はID番号_ + 年月日時分秒 . csv となります。"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rdoTimeStampZero)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.rdoTimeStampPC)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 96)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(408, 95)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ログ時間の書き出し"
        '
        'rdoTimeStampZero
        '
        Me.rdoTimeStampZero.AutoSize = True
        Me.rdoTimeStampZero.Location = New System.Drawing.Point(18, 43)
        Me.rdoTimeStampZero.Name = "rdoTimeStampZero"
        Me.rdoTimeStampZero.Size = New System.Drawing.Size(155, 16)
        Me.rdoTimeStampZero.TabIndex = 3
        Me.rdoTimeStampZero.Tag = "1"
        Me.rdoTimeStampZero.Text = "開始時点を 00:00:00 とする"
        Me.rdoTimeStampZero.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(260, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "※2　時間の書き出しは 時：分：秒 の形式となります。"
        '
        'rdoTimeStampPC
        '
        Me.rdoTimeStampPC.AutoSize = True
        Me.rdoTimeStampPC.Checked = True
        Me.rdoTimeStampPC.Location = New System.Drawing.Point(18, 21)
        Me.rdoTimeStampPC.Name = "rdoTimeStampPC"
        Me.rdoTimeStampPC.Size = New System.Drawing.Size(151, 16)
        Me.rdoTimeStampPC.TabIndex = 2
        Me.rdoTimeStampPC.TabStop = True
        Me.rdoTimeStampPC.Tag = "0"
        Me.rdoTimeStampPC.Text = "コンピューターの時計と同期"
        Me.rdoTimeStampPC.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(751, 275)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 17
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(670, 275)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 16
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.nudMonEndM)
        Me.GroupBox4.Controls.Add(Me.nudMonStrM)
        Me.GroupBox4.Controls.Add(Me.nudMonEndH)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.nudMonStrH)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.rdoDurTime)
        Me.GroupBox4.Controls.Add(Me.rdoDurMinutes)
        Me.GroupBox4.Controls.Add(Me.nudDurMinute)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox4.Location = New System.Drawing.Point(426, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(400, 78)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ログ時間"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(204, 51)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(11, 12)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "-"
        '
        'nudMonEndM
        '
        Me.nudMonEndM.Location = New System.Drawing.Point(280, 49)
        Me.nudMonEndM.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudMonEndM.Name = "nudMonEndM"
        Me.nudMonEndM.Size = New System.Drawing.Size(44, 19)
        Me.nudMonEndM.TabIndex = 12
        Me.nudMonEndM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudMonEndM.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'nudMonStrM
        '
        Me.nudMonStrM.Location = New System.Drawing.Point(154, 49)
        Me.nudMonStrM.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudMonStrM.Name = "nudMonStrM"
        Me.nudMonStrM.Size = New System.Drawing.Size(44, 19)
        Me.nudMonStrM.TabIndex = 10
        Me.nudMonStrM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudMonStrM.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'nudMonEndH
        '
        Me.nudMonEndH.Location = New System.Drawing.Point(221, 49)
        Me.nudMonEndH.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudMonEndH.Name = "nudMonEndH"
        Me.nudMonEndH.Size = New System.Drawing.Size(44, 19)
        Me.nudMonEndH.TabIndex = 11
        Me.nudMonEndH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudMonEndH.Value = New Decimal(New Integer() {17, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(267, 52)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(11, 12)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "："
        '
        'nudMonStrH
        '
        Me.nudMonStrH.Location = New System.Drawing.Point(95, 49)
        Me.nudMonStrH.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudMonStrH.Name = "nudMonStrH"
        Me.nudMonStrH.Size = New System.Drawing.Size(44, 19)
        Me.nudMonStrH.TabIndex = 9
        Me.nudMonStrH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudMonStrH.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(141, 52)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(11, 12)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(155, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(168, 12)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "分間　（ 0 は停止されるまで継続）"
        '
        'rdoDurTime
        '
        Me.rdoDurTime.AutoSize = True
        Me.rdoDurTime.Location = New System.Drawing.Point(18, 49)
        Me.rdoDurTime.Name = "rdoDurTime"
        Me.rdoDurTime.Size = New System.Drawing.Size(71, 16)
        Me.rdoDurTime.TabIndex = 8
        Me.rdoDurTime.Tag = "1"
        Me.rdoDurTime.Text = "期間指定"
        Me.rdoDurTime.UseVisualStyleBackColor = True
        '
        'rdoDurMinutes
        '
        Me.rdoDurMinutes.AutoSize = True
        Me.rdoDurMinutes.Checked = True
        Me.rdoDurMinutes.Location = New System.Drawing.Point(18, 20)
        Me.rdoDurMinutes.Name = "rdoDurMinutes"
        Me.rdoDurMinutes.Size = New System.Drawing.Size(71, 16)
        Me.rdoDurMinutes.TabIndex = 6
        Me.rdoDurMinutes.TabStop = True
        Me.rdoDurMinutes.Tag = "0"
        Me.rdoDurMinutes.Text = "時間指定"
        Me.rdoDurMinutes.UseVisualStyleBackColor = True
        '
        'nudDurMinute
        '
        Me.nudDurMinute.Location = New System.Drawing.Point(95, 18)
        Me.nudDurMinute.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.nudDurMinute.Name = "nudDurMinute"
        Me.nudDurMinute.Size = New System.Drawing.Size(57, 19)
        Me.nudDurMinute.TabIndex = 7
        Me.nudDurMinute.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudDurMinute.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.nudLogInterval)
        Me.GroupBox5.Controls.Add(Me.rdoLogIntervalFree)
        Me.GroupBox5.Controls.Add(Me.rdoLogIntervalSync)
        Me.GroupBox5.Location = New System.Drawing.Point(426, 96)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(400, 95)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "データログ／グラフ描画周期"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 68)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(371, 12)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "※5　複数接続の場合、1台あたりの周期は上記時間×接続台数となります。"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(141, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "秒間隔"
        '
        'nudLogInterval
        '
        Me.nudLogInterval.DecimalPlaces = 1
        Me.nudLogInterval.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudLogInterval.Location = New System.Drawing.Point(83, 42)
        Me.nudLogInterval.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.nudLogInterval.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudLogInterval.Name = "nudLogInterval"
        Me.nudLogInterval.Size = New System.Drawing.Size(56, 19)
        Me.nudLogInterval.TabIndex = 15
        Me.nudLogInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudLogInterval.Value = New Decimal(New Integer() {10, 0, 0, 65536})
        '
        'rdoLogIntervalFree
        '
        Me.rdoLogIntervalFree.AutoSize = True
        Me.rdoLogIntervalFree.Location = New System.Drawing.Point(18, 43)
        Me.rdoLogIntervalFree.Name = "rdoLogIntervalFree"
        Me.rdoLogIntervalFree.Size = New System.Drawing.Size(68, 16)
        Me.rdoLogIntervalFree.TabIndex = 14
        Me.rdoLogIntervalFree.Tag = "1"
        Me.rdoLogIntervalFree.Text = "1台あたり"
        Me.rdoLogIntervalFree.UseVisualStyleBackColor = True
        '
        'rdoLogIntervalSync
        '
        Me.rdoLogIntervalSync.AutoSize = True
        Me.rdoLogIntervalSync.Checked = True
        Me.rdoLogIntervalSync.Location = New System.Drawing.Point(18, 21)
        Me.rdoLogIntervalSync.Name = "rdoLogIntervalSync"
        Me.rdoLogIntervalSync.Size = New System.Drawing.Size(103, 16)
        Me.rdoLogIntervalSync.TabIndex = 13
        Me.rdoLogIntervalSync.TabStop = True
        Me.rdoLogIntervalSync.Tag = "0"
        Me.rdoLogIntervalSync.Text = "通信周期と同期"
        Me.rdoLogIntervalSync.UseVisualStyleBackColor = True
        '
        'frmLogSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(832, 312)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ログ設定"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.nudMonEndM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMonStrM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMonEndH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMonStrH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDurMinute, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.nudLogInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fbdSaveFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rdoSaveMethodContinuance As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSaveMethodEvery As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoTimeStampZero As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdoTimeStampPC As System.Windows.Forms.RadioButton
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents txtSaveFolder As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents nudDurMinute As System.Windows.Forms.NumericUpDown
    Friend WithEvents rdoDurTime As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDurMinutes As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents nudMonEndM As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMonStrM As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMonEndH As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents nudMonStrH As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents nudLogInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents rdoLogIntervalFree As System.Windows.Forms.RadioButton
    Friend WithEvents rdoLogIntervalSync As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label

End Class

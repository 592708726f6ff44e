<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPortSettings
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblPortName = New System.Windows.Forms.Label()
        Me.cmbPortName = New System.Windows.Forms.ComboBox()
        Me.lblBaudRate = New System.Windows.Forms.Label()
        Me.cmbBaudRate = New System.Windows.Forms.ComboBox()
        Me.lblDataBits = New System.Windows.Forms.Label()
        Me.cmbDataBits = New System.Windows.Forms.ComboBox()
        Me.lblParity = New System.Windows.Forms.Label()
        Me.cmbParity = New System.Windows.Forms.ComboBox()
        Me.lblStopBits = New System.Windows.Forms.Label()
        Me.cmbStopBits = New System.Windows.Forms.ComboBox()
        Me.lblRequestCycle = New System.Windows.Forms.Label()
        Me.nudRequestCycle = New System.Windows.Forms.NumericUpDown()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.nudRequestCycle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPortName
        '
        Me.lblPortName.AutoSize = True
        Me.lblPortName.Location = New System.Drawing.Point(12, 18)
        Me.lblPortName.Name = "lblPortName"
        Me.lblPortName.TabIndex = 0
        Me.lblPortName.Text = "ポート"
        '
        'cmbPortName
        '
        Me.cmbPortName.Location = New System.Drawing.Point(140, 15)
        Me.cmbPortName.Name = "cmbPortName"
        Me.cmbPortName.Size = New System.Drawing.Size(120, 20)
        Me.cmbPortName.TabIndex = 1
        Me.cmbPortName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'lblBaudRate
        '
        Me.lblBaudRate.AutoSize = True
        Me.lblBaudRate.Location = New System.Drawing.Point(12, 48)
        Me.lblBaudRate.Name = "lblBaudRate"
        Me.lblBaudRate.TabIndex = 2
        Me.lblBaudRate.Text = "ボーレート"
        '
        'cmbBaudRate
        '
        Me.cmbBaudRate.Location = New System.Drawing.Point(140, 45)
        Me.cmbBaudRate.Name = "cmbBaudRate"
        Me.cmbBaudRate.Size = New System.Drawing.Size(120, 20)
        Me.cmbBaudRate.TabIndex = 3
        Me.cmbBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBaudRate.Items.AddRange(New Object() {"9600", "19200", "38400", "57600", "115200"})
        '
        'lblDataBits
        '
        Me.lblDataBits.AutoSize = True
        Me.lblDataBits.Location = New System.Drawing.Point(12, 78)
        Me.lblDataBits.Name = "lblDataBits"
        Me.lblDataBits.TabIndex = 4
        Me.lblDataBits.Text = "データビット"
        '
        'cmbDataBits
        '
        Me.cmbDataBits.Location = New System.Drawing.Point(140, 75)
        Me.cmbDataBits.Name = "cmbDataBits"
        Me.cmbDataBits.Size = New System.Drawing.Size(120, 20)
        Me.cmbDataBits.TabIndex = 5
        Me.cmbDataBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDataBits.Items.AddRange(New Object() {"7", "8"})
        '
        'lblParity
        '
        Me.lblParity.AutoSize = True
        Me.lblParity.Location = New System.Drawing.Point(12, 108)
        Me.lblParity.Name = "lblParity"
        Me.lblParity.TabIndex = 6
        Me.lblParity.Text = "パリティ"
        '
        'cmbParity
        '
        Me.cmbParity.Location = New System.Drawing.Point(140, 105)
        Me.cmbParity.Name = "cmbParity"
        Me.cmbParity.Size = New System.Drawing.Size(120, 20)
        Me.cmbParity.TabIndex = 7
        Me.cmbParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParity.Items.AddRange(New Object() {"なし", "奇数", "偶数"})
        '
        'lblStopBits
        '
        Me.lblStopBits.AutoSize = True
        Me.lblStopBits.Location = New System.Drawing.Point(12, 138)
        Me.lblStopBits.Name = "lblStopBits"
        Me.lblStopBits.TabIndex = 8
        Me.lblStopBits.Text = "ストップビット"
        '
        'cmbStopBits
        '
        Me.cmbStopBits.Location = New System.Drawing.Point(140, 135)
        Me.cmbStopBits.Name = "cmbStopBits"
        Me.cmbStopBits.Size = New System.Drawing.Size(120, 20)
        Me.cmbStopBits.TabIndex = 9
        Me.cmbStopBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStopBits.Items.AddRange(New Object() {"1", "2"})
        '
        'lblRequestCycle
        '
        Me.lblRequestCycle.AutoSize = True
        Me.lblRequestCycle.Location = New System.Drawing.Point(12, 168)
        Me.lblRequestCycle.Name = "lblRequestCycle"
        Me.lblRequestCycle.TabIndex = 10
        Me.lblRequestCycle.Text = "リクエスト周期 (ms)"
        '
        'nudRequestCycle
        '
        Me.nudRequestCycle.Location = New System.Drawing.Point(140, 165)
        Me.nudRequestCycle.Name = "nudRequestCycle"
        Me.nudRequestCycle.Size = New System.Drawing.Size(120, 20)
        Me.nudRequestCycle.TabIndex = 11
        Me.nudRequestCycle.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudRequestCycle.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudRequestCycle.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(104, 200)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 12
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(185, 200)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmPortSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(272, 235)
        Me.Controls.Add(Me.lblPortName)
        Me.Controls.Add(Me.cmbPortName)
        Me.Controls.Add(Me.lblBaudRate)
        Me.Controls.Add(Me.cmbBaudRate)
        Me.Controls.Add(Me.lblDataBits)
        Me.Controls.Add(Me.cmbDataBits)
        Me.Controls.Add(Me.lblParity)
        Me.Controls.Add(Me.cmbParity)
        Me.Controls.Add(Me.lblStopBits)
        Me.Controls.Add(Me.cmbStopBits)
        Me.Controls.Add(Me.lblRequestCycle)
        Me.Controls.Add(Me.nudRequestCycle)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPortSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ポート設定"
        CType(Me.nudRequestCycle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblPortName As System.Windows.Forms.Label
    Friend WithEvents cmbPortName As System.Windows.Forms.ComboBox
    Friend WithEvents lblBaudRate As System.Windows.Forms.Label
    Friend WithEvents cmbBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents lblDataBits As System.Windows.Forms.Label
    Friend WithEvents cmbDataBits As System.Windows.Forms.ComboBox
    Friend WithEvents lblParity As System.Windows.Forms.Label
    Friend WithEvents cmbParity As System.Windows.Forms.ComboBox
    Friend WithEvents lblStopBits As System.Windows.Forms.Label
    Friend WithEvents cmbStopBits As System.Windows.Forms.ComboBox
    Friend WithEvents lblRequestCycle As System.Windows.Forms.Label
    Friend WithEvents nudRequestCycle As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetPoint
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblUnitID = New System.Windows.Forms.Label
        Me.btnSetptWrite = New System.Windows.Forms.Button
        Me.btnSetptCancel = New System.Windows.Forms.Button
        Me.lblSetptValue = New System.Windows.Forms.Label
        Me.nudSetptValue = New System.Windows.Forms.NumericUpDown
        CType(Me.nudSetptValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblUnitID
        '
        Me.lblUnitID.AutoSize = True
        Me.lblUnitID.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUnitID.Location = New System.Drawing.Point(12, 9)
        Me.lblUnitID.Name = "lblUnitID"
        Me.lblUnitID.Size = New System.Drawing.Size(40, 16)
        Me.lblUnitID.TabIndex = 0
        Me.lblUnitID.Text = "Unit "
        '
        'btnSetptWrite
        '
        Me.btnSetptWrite.Location = New System.Drawing.Point(125, 36)
        Me.btnSetptWrite.Name = "btnSetptWrite"
        Me.btnSetptWrite.Size = New System.Drawing.Size(72, 27)
        Me.btnSetptWrite.TabIndex = 1
        Me.btnSetptWrite.Text = "Write"
        Me.btnSetptWrite.UseVisualStyleBackColor = True
        '
        'btnSetptCancel
        '
        Me.btnSetptCancel.Location = New System.Drawing.Point(203, 36)
        Me.btnSetptCancel.Name = "btnSetptCancel"
        Me.btnSetptCancel.Size = New System.Drawing.Size(72, 27)
        Me.btnSetptCancel.TabIndex = 1
        Me.btnSetptCancel.Text = "Cancel"
        Me.btnSetptCancel.UseVisualStyleBackColor = True
        '
        'lblSetptValue
        '
        Me.lblSetptValue.AutoSize = True
        Me.lblSetptValue.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSetptValue.Location = New System.Drawing.Point(91, 9)
        Me.lblSetptValue.Name = "lblSetptValue"
        Me.lblSetptValue.Size = New System.Drawing.Size(94, 16)
        Me.lblSetptValue.TabIndex = 0
        Me.lblSetptValue.Text = "セットポイント "
        '
        'nudSetptValue
        '
        Me.nudSetptValue.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudSetptValue.Location = New System.Drawing.Point(12, 35)
        Me.nudSetptValue.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
        Me.nudSetptValue.Name = "nudSetptValue"
        Me.nudSetptValue.Size = New System.Drawing.Size(103, 28)
        Me.nudSetptValue.TabIndex = 3
        Me.nudSetptValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frmSetPoint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 74)
        Me.Controls.Add(Me.nudSetptValue)
        Me.Controls.Add(Me.btnSetptCancel)
        Me.Controls.Add(Me.btnSetptWrite)
        Me.Controls.Add(Me.lblSetptValue)
        Me.Controls.Add(Me.lblUnitID)
        Me.Name = "frmSetPoint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "セットポイント"
        CType(Me.nudSetptValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblUnitID As System.Windows.Forms.Label
    Friend WithEvents btnSetptWrite As System.Windows.Forms.Button
    Friend WithEvents btnSetptCancel As System.Windows.Forms.Button
    Friend WithEvents lblSetptValue As System.Windows.Forms.Label
    Friend WithEvents nudSetptValue As System.Windows.Forms.NumericUpDown
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGasSelect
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
        Me.cmbSelectGasCategory = New System.Windows.Forms.ComboBox()
        Me.cmbSelectGas = New System.Windows.Forms.ComboBox()
        Me.btnSetptCancel = New System.Windows.Forms.Button()
        Me.btnSetptWrite = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblPresentGas = New System.Windows.Forms.Label()
        Me.lblUnitID = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmbSelectGasCategory
        '
        Me.cmbSelectGasCategory.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbSelectGasCategory.FormattingEnabled = True
        Me.cmbSelectGasCategory.Items.AddRange(New Object() {"Standard", "Bioreactor", "Breathing", "Chromatography", "Fuel", "Laser", "O2 Concentrator", "Pure Corrosives", "Pure Non-Corrosives", "Refrigerants", "Stack", "Welding"})
        Me.cmbSelectGasCategory.Location = New System.Drawing.Point(77, 36)
        Me.cmbSelectGasCategory.Name = "cmbSelectGasCategory"
        Me.cmbSelectGasCategory.Size = New System.Drawing.Size(195, 21)
        Me.cmbSelectGasCategory.TabIndex = 0
        '
        'cmbSelectGas
        '
        Me.cmbSelectGas.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbSelectGas.FormattingEnabled = True
        Me.cmbSelectGas.Location = New System.Drawing.Point(77, 63)
        Me.cmbSelectGas.Name = "cmbSelectGas"
        Me.cmbSelectGas.Size = New System.Drawing.Size(194, 21)
        Me.cmbSelectGas.TabIndex = 1
        '
        'btnSetptCancel
        '
        Me.btnSetptCancel.Location = New System.Drawing.Point(199, 90)
        Me.btnSetptCancel.Name = "btnSetptCancel"
        Me.btnSetptCancel.Size = New System.Drawing.Size(72, 27)
        Me.btnSetptCancel.TabIndex = 3
        Me.btnSetptCancel.Text = "Cancel"
        Me.btnSetptCancel.UseVisualStyleBackColor = True
        '
        'btnSetptWrite
        '
        Me.btnSetptWrite.Location = New System.Drawing.Point(121, 90)
        Me.btnSetptWrite.Name = "btnSetptWrite"
        Me.btnSetptWrite.Size = New System.Drawing.Size(72, 27)
        Me.btnSetptWrite.TabIndex = 2
        Me.btnSetptWrite.Text = "Write"
        Me.btnSetptWrite.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "カテゴリー"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "ガス"
        '
        'lblPresentGas
        '
        Me.lblPresentGas.AutoSize = True
        Me.lblPresentGas.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPresentGas.Location = New System.Drawing.Point(91, 9)
        Me.lblPresentGas.Name = "lblPresentGas"
        Me.lblPresentGas.Size = New System.Drawing.Size(102, 16)
        Me.lblPresentGas.TabIndex = 6
        Me.lblPresentGas.Text = "現在選択ガス "
        '
        'lblUnitID
        '
        Me.lblUnitID.AutoSize = True
        Me.lblUnitID.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUnitID.Location = New System.Drawing.Point(12, 9)
        Me.lblUnitID.Name = "lblUnitID"
        Me.lblUnitID.Size = New System.Drawing.Size(40, 16)
        Me.lblUnitID.TabIndex = 5
        Me.lblUnitID.Text = "Unit "
        '
        'frmGasSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 124)
        Me.Controls.Add(Me.lblPresentGas)
        Me.Controls.Add(Me.lblUnitID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSetptCancel)
        Me.Controls.Add(Me.btnSetptWrite)
        Me.Controls.Add(Me.cmbSelectGas)
        Me.Controls.Add(Me.cmbSelectGasCategory)
        Me.Name = "frmGasSelect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ガス選択"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbSelectGasCategory As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSelectGas As System.Windows.Forms.ComboBox
    Friend WithEvents btnSetptCancel As System.Windows.Forms.Button
    Friend WithEvents btnSetptWrite As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblPresentGas As System.Windows.Forms.Label
    Friend WithEvents lblUnitID As System.Windows.Forms.Label
End Class

Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeCalibrationTab()
        Me.btnCaliFlowOVA.Location = New System.Drawing.Point(154, 47)
        Me.btnCaliFlowOVA.Name = "btnCaliFlowOVA"
        Me.btnCaliFlowOVA.Size = New System.Drawing.Size(64, 23)
        Me.btnCaliFlowOVA.TabIndex = 518
        Me.btnCaliFlowOVA.Text = "102.4%"
        Me.btnCaliFlowOVA.UseVisualStyleBackColor = True
        '
        'btnCaliFlow25A
        '
        Me.btnCaliFlow25A.Location = New System.Drawing.Point(84, 18)
        Me.btnCaliFlow25A.Name = "btnCaliFlow25A"
        Me.btnCaliFlow25A.Size = New System.Drawing.Size(64, 23)
        Me.btnCaliFlow25A.TabIndex = 514
        Me.btnCaliFlow25A.Text = "25%"
        Me.btnCaliFlow25A.UseVisualStyleBackColor = True
        '
        'btnCaliFlowFSA
        '
        Me.btnCaliFlowFSA.Location = New System.Drawing.Point(84, 47)
        Me.btnCaliFlowFSA.Name = "btnCaliFlowFSA"
        Me.btnCaliFlowFSA.Size = New System.Drawing.Size(64, 23)
        Me.btnCaliFlowFSA.TabIndex = 517
        Me.btnCaliFlowFSA.Text = "100%"
        Me.btnCaliFlowFSA.UseVisualStyleBackColor = True
        '
        'btnCaliFlow50A
        '
        Me.btnCaliFlow50A.Location = New System.Drawing.Point(154, 18)
        Me.btnCaliFlow50A.Name = "btnCaliFlow50A"
        Me.btnCaliFlow50A.Size = New System.Drawing.Size(64, 23)
        Me.btnCaliFlow50A.TabIndex = 515
        Me.btnCaliFlow50A.Text = "50%"
        Me.btnCaliFlow50A.UseVisualStyleBackColor = True
        '
        'btnCaliFlow75A
        '
        Me.btnCaliFlow75A.Location = New System.Drawing.Point(14, 47)
        Me.btnCaliFlow75A.Name = "btnCaliFlow75A"
        Me.btnCaliFlow75A.Size = New System.Drawing.Size(64, 23)
        Me.btnCaliFlow75A.TabIndex = 516
        Me.btnCaliFlow75A.Text = "75%"
        Me.btnCaliFlow75A.UseVisualStyleBackColor = True
        '
        'btnCaliStart
        '
        Me.btnCaliStart.Location = New System.Drawing.Point(8, 550)
        Me.btnCaliStart.Name = "btnCaliStart"
        Me.btnCaliStart.Size = New System.Drawing.Size(80, 26)
        Me.btnCaliStart.TabIndex = 507
        Me.btnCaliStart.Text = "Cal.Start"
        Me.btnCaliStart.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.txtCaliFlowNC)
        Me.GroupBox8.Controls.Add(Me.lblCaliFlowFSC)
        Me.GroupBox8.Controls.Add(Me.lblCaliFlow75C)
        Me.GroupBox8.Controls.Add(Me.lblCaliFlow50C)
        Me.GroupBox8.Controls.Add(Me.lblCaliFlow12C)
        Me.GroupBox8.Controls.Add(Me.lblCaliFlow25C)
        Me.GroupBox8.Controls.Add(Me.btnCaliFlowFSC)
        Me.GroupBox8.Controls.Add(Me.btnCaliFlow75C)
        Me.GroupBox8.Controls.Add(Me.btnCaliFlowNC)
        Me.GroupBox8.Controls.Add(Me.btnCaliFlow50C)
        Me.GroupBox8.Controls.Add(Me.btnCaliFlow12C)
        Me.GroupBox8.Controls.Add(Me.btnCaliFlow25C)
        Me.GroupBox8.Controls.Add(Me.btnCalFlow00C)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 180)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(220, 222)
        Me.GroupBox8.TabIndex = 15
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Calibrator Set Point"
        '
        'txtCaliFlowNC
        '
        Me.txtCaliFlowNC.Location = New System.Drawing.Point(6, 158)
        Me.txtCaliFlowNC.Name = "txtCaliFlowNC"
        Me.txtCaliFlowNC.Size = New System.Drawing.Size(64, 19)
        Me.txtCaliFlowNC.TabIndex = 504
        Me.txtCaliFlowNC.Text = "0"
        Me.txtCaliFlowNC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCaliFlowFSC
        '
        Me.lblCaliFlowFSC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliFlowFSC.Location = New System.Drawing.Point(6, 130)
        Me.lblCaliFlowFSC.Name = "lblCaliFlowFSC"
        Me.lblCaliFlowFSC.Size = New System.Drawing.Size(64, 21)
        Me.lblCaliFlowFSC.TabIndex = 18
        Me.lblCaliFlowFSC.Text = "100"
        Me.lblCaliFlowFSC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliFlow75C
        '
        Me.lblCaliFlow75C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliFlow75C.Location = New System.Drawing.Point(6, 102)
        Me.lblCaliFlow75C.Name = "lblCaliFlow75C"
        Me.lblCaliFlow75C.Size = New System.Drawing.Size(64, 21)
        Me.lblCaliFlow75C.TabIndex = 18
        Me.lblCaliFlow75C.Text = "75"
        Me.lblCaliFlow75C.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliFlow50C
        '
        Me.lblCaliFlow50C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliFlow50C.Location = New System.Drawing.Point(6, 74)
        Me.lblCaliFlow50C.Name = "lblCaliFlow50C"
        Me.lblCaliFlow50C.Size = New System.Drawing.Size(64, 21)
        Me.lblCaliFlow50C.TabIndex = 18
        Me.lblCaliFlow50C.Text = "50"
        Me.lblCaliFlow50C.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliFlow12C
        '
        Me.lblCaliFlow12C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliFlow12C.Location = New System.Drawing.Point(6, 18)
        Me.lblCaliFlow12C.Name = "lblCaliFlow12C"
        Me.lblCaliFlow12C.Size = New System.Drawing.Size(64, 21)
        Me.lblCaliFlow12C.TabIndex = 18
        Me.lblCaliFlow12C.Text = "12.5"
        Me.lblCaliFlow12C.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliFlow25C
        '
        Me.lblCaliFlow25C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliFlow25C.Location = New System.Drawing.Point(6, 46)
        Me.lblCaliFlow25C.Name = "lblCaliFlow25C"
        Me.lblCaliFlow25C.Size = New System.Drawing.Size(64, 21)
        Me.lblCaliFlow25C.TabIndex = 18
        Me.lblCaliFlow25C.Text = "25"
        Me.lblCaliFlow25C.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCaliFlowFSC
        '
        Me.btnCaliFlowFSC.Location = New System.Drawing.Point(76, 130)
        Me.btnCaliFlowFSC.Name = "btnCaliFlowFSC"
        Me.btnCaliFlowFSC.Size = New System.Drawing.Size(64, 23)
        Me.btnCaliFlowFSC.TabIndex = 503
        Me.btnCaliFlowFSC.Text = "100%"
        Me.btnCaliFlowFSC.UseVisualStyleBackColor = True
        '
        'btnCaliFlow75C
        '
        Me.btnCaliFlow75C.Location = New System.Drawing.Point(76, 102)
        Me.btnCaliFlow75C.Name = "btnCaliFlow75C"
        Me.btnCaliFlow75C.Size = New System.Drawing.Size(64, 23)
        Me.btnCaliFlow75C.TabIndex = 502
        Me.btnCaliFlow75C.Text = "75%"
        Me.btnCaliFlow75C.UseVisualStyleBackColor = True
        '
        'btnCaliFlowNC
        '
        Me.btnCaliFlowNC.Location = New System.Drawing.Point(76, 158)
        Me.btnCaliFlowNC.Name = "btnCaliFlowNC"
        Me.btnCaliFlowNC.Size = New System.Drawing.Size(64, 23)
        Me.btnCaliFlowNC.TabIndex = 505
        Me.btnCaliFlowNC.Text = "SetPt"
        Me.btnCaliFlowNC.UseVisualStyleBackColor = True
        '
        'btnCaliFlow50C
        '
        Me.btnCaliFlow50C.Location = New System.Drawing.Point(76, 74)
        Me.btnCaliFlow50C.Name = "btnCaliFlow50C"
        Me.btnCaliFlow50C.Size = New System.Drawing.Size(64, 23)
        Me.btnCaliFlow50C.TabIndex = 501
        Me.btnCaliFlow50C.Text = "50%"
        Me.btnCaliFlow50C.UseVisualStyleBackColor = True
        '
        'btnCaliFlow12C
        '
        Me.btnCaliFlow12C.Location = New System.Drawing.Point(76, 18)
        Me.btnCaliFlow12C.Name = "btnCaliFlow12C"
        Me.btnCaliFlow12C.Size = New System.Drawing.Size(64, 23)
        Me.btnCaliFlow12C.TabIndex = 500
        Me.btnCaliFlow12C.Text = "12.5%"
        Me.btnCaliFlow12C.UseVisualStyleBackColor = True
        '
        'btnCaliFlow25C
        '
        Me.btnCaliFlow25C.Location = New System.Drawing.Point(76, 46)
        Me.btnCaliFlow25C.Name = "btnCaliFlow25C"
        Me.btnCaliFlow25C.Size = New System.Drawing.Size(64, 23)
        Me.btnCaliFlow25C.TabIndex = 500
        Me.btnCaliFlow25C.Text = "25%"
        Me.btnCaliFlow25C.UseVisualStyleBackColor = True
        '
        'btnCalFlow00C
        '
        Me.btnCalFlow00C.Location = New System.Drawing.Point(146, 18)
        Me.btnCalFlow00C.Name = "btnCalFlow00C"
        Me.btnCalFlow00C.Size = New System.Drawing.Size(64, 23)
        Me.btnCalFlow00C.TabIndex = 506
        Me.btnCalFlow00C.Text = "0%"
        Me.btnCalFlow00C.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.rtbCaliHistory)
        Me.GroupBox7.Location = New System.Drawing.Point(234, 180)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(220, 222)
        Me.GroupBox7.TabIndex = 14
        Me.GroupBox7.TabStop = False
        '
        'rtbCaliHistory
        '
        Me.rtbCaliHistory.BackColor = System.Drawing.Color.White
        Me.rtbCaliHistory.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbCaliHistory.ForeColor = System.Drawing.Color.Black
        Me.rtbCaliHistory.Location = New System.Drawing.Point(6, 12)
        Me.rtbCaliHistory.Name = "rtbCaliHistory"
        Me.rtbCaliHistory.ReadOnly = True
        Me.rtbCaliHistory.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rtbCaliHistory.Size = New System.Drawing.Size(208, 204)
        Me.rtbCaliHistory.TabIndex = 509
        Me.rtbCaliHistory.Text = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblCaliGasB)
        Me.GroupBox4.Controls.Add(Me.lblCaliFSB)
        Me.GroupBox4.Controls.Add(Me.lblCaliVolumeB)
        Me.GroupBox4.Controls.Add(Me.lblCaliTempUnitB)
        Me.GroupBox4.Controls.Add(Me.lblCaliPressB)
        Me.GroupBox4.Controls.Add(Me.lblCaliMassB)
        Me.GroupBox4.Controls.Add(Me.lblCaliMassUnitB)
        Me.GroupBox4.Controls.Add(Me.lblCaliVolumeUnitB)
        Me.GroupBox4.Controls.Add(Me.lblCaliPressUnitB)
        Me.GroupBox4.Controls.Add(Me.lblCaliTempB)
        Me.GroupBox4.Location = New System.Drawing.Point(234, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(220, 171)
        Me.GroupBox4.TabIndex = 12
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Calibrator - B: Flow meter"
        '
        'lblCaliGasB
        '
        Me.lblCaliGasB.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliGasB.Location = New System.Drawing.Point(153, 73)
        Me.lblCaliGasB.Name = "lblCaliGasB"
        Me.lblCaliGasB.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliGasB.TabIndex = 18
        Me.lblCaliGasB.Text = "gas"
        '
        'lblCaliFSB
        '
        Me.lblCaliFSB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliFSB.Location = New System.Drawing.Point(156, 144)
        Me.lblCaliFSB.Name = "lblCaliFSB"
        Me.lblCaliFSB.Size = New System.Drawing.Size(58, 21)
        Me.lblCaliFSB.TabIndex = 19
        Me.lblCaliFSB.Text = "0"
        Me.lblCaliFSB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliVolumeB
        '
        Me.lblCaliVolumeB.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliVolumeB.Location = New System.Drawing.Point(5, 127)
        Me.lblCaliVolumeB.Name = "lblCaliVolumeB"
        Me.lblCaliVolumeB.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliVolumeB.TabIndex = 14
        Me.lblCaliVolumeB.Text = "0.0000"
        Me.lblCaliVolumeB.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblCaliTempUnitB
        '
        Me.lblCaliTempUnitB.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliTempUnitB.Location = New System.Drawing.Point(80, 15)
        Me.lblCaliTempUnitB.Name = "lblCaliTempUnitB"
        Me.lblCaliTempUnitB.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliTempUnitB.TabIndex = 14
        Me.lblCaliTempUnitB.Text = "℃"
        Me.lblCaliTempUnitB.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCaliPressB
        '
        Me.lblCaliPressB.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliPressB.Location = New System.Drawing.Point(6, 34)
        Me.lblCaliPressB.Name = "lblCaliPressB"
        Me.lblCaliPressB.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliPressB.TabIndex = 14
        Me.lblCaliPressB.Text = "0.0000"
        Me.lblCaliPressB.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCaliMassB
        '
        Me.lblCaliMassB.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliMassB.Location = New System.Drawing.Point(55, 67)
        Me.lblCaliMassB.Name = "lblCaliMassB"
        Me.lblCaliMassB.Size = New System.Drawing.Size(95, 30)
        Me.lblCaliMassB.TabIndex = 14
        Me.lblCaliMassB.Text = "0.0000"
        Me.lblCaliMassB.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblCaliMassUnitB
        '
        Me.lblCaliMassUnitB.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliMassUnitB.Location = New System.Drawing.Point(59, 97)
        Me.lblCaliMassUnitB.Name = "lblCaliMassUnitB"
        Me.lblCaliMassUnitB.Size = New System.Drawing.Size(91, 19)
        Me.lblCaliMassUnitB.TabIndex = 14
        Me.lblCaliMassUnitB.Text = "Mass"
        Me.lblCaliMassUnitB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliVolumeUnitB
        '
        Me.lblCaliVolumeUnitB.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliVolumeUnitB.Location = New System.Drawing.Point(5, 146)
        Me.lblCaliVolumeUnitB.Name = "lblCaliVolumeUnitB"
        Me.lblCaliVolumeUnitB.Size = New System.Drawing.Size(58, 19)
        Me.lblCaliVolumeUnitB.TabIndex = 14
        Me.lblCaliVolumeUnitB.Text = "Volume"
        Me.lblCaliVolumeUnitB.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblCaliPressUnitB
        '
        Me.lblCaliPressUnitB.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliPressUnitB.Location = New System.Drawing.Point(6, 15)
        Me.lblCaliPressUnitB.Name = "lblCaliPressUnitB"
        Me.lblCaliPressUnitB.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliPressUnitB.TabIndex = 14
        Me.lblCaliPressUnitB.Text = "PSIA"
        Me.lblCaliPressUnitB.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCaliTempB
        '
        Me.lblCaliTempB.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliTempB.Location = New System.Drawing.Point(80, 34)
        Me.lblCaliTempB.Name = "lblCaliTempB"
        Me.lblCaliTempB.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliTempB.TabIndex = 14
        Me.lblCaliTempB.Text = "0.0000"
        Me.lblCaliTempB.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblCaliGasC)
        Me.GroupBox3.Controls.Add(Me.lblCaliFSC)
        Me.GroupBox3.Controls.Add(Me.lblCaliVolumeC)
        Me.GroupBox3.Controls.Add(Me.lblCaliTempUnitC)
        Me.GroupBox3.Controls.Add(Me.lblCaliPressC)
        Me.GroupBox3.Controls.Add(Me.lblCaliSetptUnitC)
        Me.GroupBox3.Controls.Add(Me.lblCaliMassC)
        Me.GroupBox3.Controls.Add(Me.lblCaliMassUnitC)
        Me.GroupBox3.Controls.Add(Me.lblCaliVolumeUnitC)
        Me.GroupBox3.Controls.Add(Me.lblCaliPressUnitC)
        Me.GroupBox3.Controls.Add(Me.lblCaliSetptC)
        Me.GroupBox3.Controls.Add(Me.lblCaliTempC)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(220, 171)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Calibrator - C: Flow controller"
        '
        'lblCaliGasC
        '
        Me.lblCaliGasC.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliGasC.Location = New System.Drawing.Point(153, 73)
        Me.lblCaliGasC.Name = "lblCaliGasC"
        Me.lblCaliGasC.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliGasC.TabIndex = 17
        Me.lblCaliGasC.Text = "gas"
        '
        'lblCaliFSC
        '
        Me.lblCaliFSC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliFSC.Location = New System.Drawing.Point(156, 144)
        Me.lblCaliFSC.Name = "lblCaliFSC"
        Me.lblCaliFSC.Size = New System.Drawing.Size(58, 21)
        Me.lblCaliFSC.TabIndex = 18
        Me.lblCaliFSC.Text = "0"
        Me.lblCaliFSC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliVolumeC
        '
        Me.lblCaliVolumeC.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliVolumeC.Location = New System.Drawing.Point(5, 127)
        Me.lblCaliVolumeC.Name = "lblCaliVolumeC"
        Me.lblCaliVolumeC.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliVolumeC.TabIndex = 14
        Me.lblCaliVolumeC.Text = "0.0000"
        Me.lblCaliVolumeC.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblCaliTempUnitC
        '
        Me.lblCaliTempUnitC.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliTempUnitC.Location = New System.Drawing.Point(80, 15)
        Me.lblCaliTempUnitC.Name = "lblCaliTempUnitC"
        Me.lblCaliTempUnitC.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliTempUnitC.TabIndex = 14
        Me.lblCaliTempUnitC.Text = "℃"
        Me.lblCaliTempUnitC.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCaliPressC
        '
        Me.lblCaliPressC.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliPressC.Location = New System.Drawing.Point(6, 34)
        Me.lblCaliPressC.Name = "lblCaliPressC"
        Me.lblCaliPressC.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliPressC.TabIndex = 14
        Me.lblCaliPressC.Text = "0.0000"
        Me.lblCaliPressC.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCaliSetptUnitC
        '
        Me.lblCaliSetptUnitC.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliSetptUnitC.Location = New System.Drawing.Point(153, 15)
        Me.lblCaliSetptUnitC.Name = "lblCaliSetptUnitC"
        Me.lblCaliSetptUnitC.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliSetptUnitC.TabIndex = 14
        Me.lblCaliSetptUnitC.Text = "Setpt"
        Me.lblCaliSetptUnitC.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCaliMassC
        '
        Me.lblCaliMassC.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliMassC.Location = New System.Drawing.Point(55, 67)
        Me.lblCaliMassC.Name = "lblCaliMassC"
        Me.lblCaliMassC.Size = New System.Drawing.Size(95, 30)
        Me.lblCaliMassC.TabIndex = 14
        Me.lblCaliMassC.Text = "0.0000"
        Me.lblCaliMassC.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblCaliMassUnitC
        '
        Me.lblCaliMassUnitC.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliMassUnitC.Location = New System.Drawing.Point(59, 97)
        Me.lblCaliMassUnitC.Name = "lblCaliMassUnitC"
        Me.lblCaliMassUnitC.Size = New System.Drawing.Size(91, 19)
        Me.lblCaliMassUnitC.TabIndex = 14
        Me.lblCaliMassUnitC.Text = "Mass"
        Me.lblCaliMassUnitC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliVolumeUnitC
        '
        Me.lblCaliVolumeUnitC.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliVolumeUnitC.Location = New System.Drawing.Point(5, 146)
        Me.lblCaliVolumeUnitC.Name = "lblCaliVolumeUnitC"
        Me.lblCaliVolumeUnitC.Size = New System.Drawing.Size(58, 19)
        Me.lblCaliVolumeUnitC.TabIndex = 14
        Me.lblCaliVolumeUnitC.Text = "Volume"
        Me.lblCaliVolumeUnitC.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblCaliPressUnitC
        '
        Me.lblCaliPressUnitC.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliPressUnitC.Location = New System.Drawing.Point(6, 15)
        Me.lblCaliPressUnitC.Name = "lblCaliPressUnitC"
        Me.lblCaliPressUnitC.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliPressUnitC.TabIndex = 14
        Me.lblCaliPressUnitC.Text = "PSIA"
        Me.lblCaliPressUnitC.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCaliSetptC
        '
        Me.lblCaliSetptC.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliSetptC.Location = New System.Drawing.Point(153, 34)
        Me.lblCaliSetptC.Name = "lblCaliSetptC"
        Me.lblCaliSetptC.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliSetptC.TabIndex = 14
        Me.lblCaliSetptC.Text = "0.0000"
        Me.lblCaliSetptC.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCaliTempC
        '
        Me.lblCaliTempC.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliTempC.Location = New System.Drawing.Point(80, 34)
        Me.lblCaliTempC.Name = "lblCaliTempC"
        Me.lblCaliTempC.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliTempC.TabIndex = 14
        Me.lblCaliTempC.Text = "0.0000"
        Me.lblCaliTempC.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblCaliGasA)
        Me.GroupBox1.Controls.Add(Me.lblCaliFSA)
        Me.GroupBox1.Controls.Add(Me.lblCaliTotalA)
        Me.GroupBox1.Controls.Add(Me.lblCaliVolumeA)
        Me.GroupBox1.Controls.Add(Me.lblCaliTempUnitA)
        Me.GroupBox1.Controls.Add(Me.btnCaliTareA)
        Me.GroupBox1.Controls.Add(Me.lblCaliPressA)
        Me.GroupBox1.Controls.Add(Me.lblCaliSetptUnitA)
        Me.GroupBox1.Controls.Add(Me.lblCaliMassA)
        Me.GroupBox1.Controls.Add(Me.lblCaliTotalUnitA)
        Me.GroupBox1.Controls.Add(Me.lblCaliMassUnitA)
        Me.GroupBox1.Controls.Add(Me.lblCaliVolumeUnitA)
        Me.GroupBox1.Controls.Add(Me.lblCaliPressUnitA)
        Me.GroupBox1.Controls.Add(Me.lblCaliSetptA)
        Me.GroupBox1.Controls.Add(Me.lblCaliTempA)
        Me.GroupBox1.Location = New System.Drawing.Point(460, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(234, 171)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Device - A"
        '
        'lblCaliGasA
        '
        Me.lblCaliGasA.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliGasA.Location = New System.Drawing.Point(171, 73)
        Me.lblCaliGasA.Name = "lblCaliGasA"
        Me.lblCaliGasA.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliGasA.TabIndex = 19
        Me.lblCaliGasA.Text = "gas"
        '
        'lblCaliFSA
        '
        Me.lblCaliFSA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliFSA.Location = New System.Drawing.Point(170, 144)
        Me.lblCaliFSA.Name = "lblCaliFSA"
        Me.lblCaliFSA.Size = New System.Drawing.Size(58, 21)
        Me.lblCaliFSA.TabIndex = 19
        Me.lblCaliFSA.Text = "0"
        Me.lblCaliFSA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliTotalA
        '
        Me.lblCaliTotalA.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliTotalA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCaliTotalA.Location = New System.Drawing.Point(89, 127)
        Me.lblCaliTotalA.Name = "lblCaliTotalA"
        Me.lblCaliTotalA.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliTotalA.TabIndex = 14
        Me.lblCaliTotalA.Text = "0.0000"
        Me.lblCaliTotalA.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblCaliVolumeA
        '
        Me.lblCaliVolumeA.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliVolumeA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCaliVolumeA.Location = New System.Drawing.Point(5, 127)
        Me.lblCaliVolumeA.Name = "lblCaliVolumeA"
        Me.lblCaliVolumeA.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliVolumeA.TabIndex = 14
        Me.lblCaliVolumeA.Text = "0.0000"
        Me.lblCaliVolumeA.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblCaliTempUnitA
        '
        Me.lblCaliTempUnitA.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliTempUnitA.ForeColor = System.Drawing.Color.Black
        Me.lblCaliTempUnitA.Location = New System.Drawing.Point(89, 15)
        Me.lblCaliTempUnitA.Name = "lblCaliTempUnitA"
        Me.lblCaliTempUnitA.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliTempUnitA.TabIndex = 14
        Me.lblCaliTempUnitA.Text = "℃"
        Me.lblCaliTempUnitA.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnCaliTareA
        '
        Me.btnCaliTareA.Location = New System.Drawing.Point(174, 102)
        Me.btnCaliTareA.Name = "btnCaliTareA"
        Me.btnCaliTareA.Size = New System.Drawing.Size(56, 26)
        Me.btnCaliTareA.TabIndex = 512
        Me.btnCaliTareA.Text = "Tare"
        Me.btnCaliTareA.UseVisualStyleBackColor = True
        '
        'lblCaliPressA
        '
        Me.lblCaliPressA.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliPressA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCaliPressA.Location = New System.Drawing.Point(6, 34)
        Me.lblCaliPressA.Name = "lblCaliPressA"
        Me.lblCaliPressA.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliPressA.TabIndex = 14
        Me.lblCaliPressA.Text = "0.0000"
        Me.lblCaliPressA.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCaliSetptUnitA
        '
        Me.lblCaliSetptUnitA.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliSetptUnitA.ForeColor = System.Drawing.Color.Black
        Me.lblCaliSetptUnitA.Location = New System.Drawing.Point(171, 15)
        Me.lblCaliSetptUnitA.Name = "lblCaliSetptUnitA"
        Me.lblCaliSetptUnitA.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliSetptUnitA.TabIndex = 14
        Me.lblCaliSetptUnitA.Text = "Setpt"
        Me.lblCaliSetptUnitA.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCaliMassA
        '
        Me.lblCaliMassA.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliMassA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCaliMassA.Location = New System.Drawing.Point(64, 67)
        Me.lblCaliMassA.Name = "lblCaliMassA"
        Me.lblCaliMassA.Size = New System.Drawing.Size(95, 30)
        Me.lblCaliMassA.TabIndex = 14
        Me.lblCaliMassA.Text = "0.0000"
        Me.lblCaliMassA.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblCaliTotalUnitA
        '
        Me.lblCaliTotalUnitA.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliTotalUnitA.ForeColor = System.Drawing.Color.Black
        Me.lblCaliTotalUnitA.Location = New System.Drawing.Point(89, 146)
        Me.lblCaliTotalUnitA.Name = "lblCaliTotalUnitA"
        Me.lblCaliTotalUnitA.Size = New System.Drawing.Size(58, 19)
        Me.lblCaliTotalUnitA.TabIndex = 14
        Me.lblCaliTotalUnitA.Text = "Total"
        Me.lblCaliTotalUnitA.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblCaliMassUnitA
        '
        Me.lblCaliMassUnitA.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliMassUnitA.Location = New System.Drawing.Point(68, 97)
        Me.lblCaliMassUnitA.Name = "lblCaliMassUnitA"
        Me.lblCaliMassUnitA.Size = New System.Drawing.Size(91, 19)
        Me.lblCaliMassUnitA.TabIndex = 14
        Me.lblCaliMassUnitA.Text = "Mass"
        Me.lblCaliMassUnitA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaliVolumeUnitA
        '
        Me.lblCaliVolumeUnitA.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliVolumeUnitA.ForeColor = System.Drawing.Color.Black
        Me.lblCaliVolumeUnitA.Location = New System.Drawing.Point(5, 146)
        Me.lblCaliVolumeUnitA.Name = "lblCaliVolumeUnitA"
        Me.lblCaliVolumeUnitA.Size = New System.Drawing.Size(58, 19)
        Me.lblCaliVolumeUnitA.TabIndex = 14
        Me.lblCaliVolumeUnitA.Text = "Volume"
        Me.lblCaliVolumeUnitA.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblCaliPressUnitA
        '
        Me.lblCaliPressUnitA.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliPressUnitA.ForeColor = System.Drawing.Color.Black
        Me.lblCaliPressUnitA.Location = New System.Drawing.Point(6, 15)
        Me.lblCaliPressUnitA.Name = "lblCaliPressUnitA"
        Me.lblCaliPressUnitA.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliPressUnitA.TabIndex = 14
        Me.lblCaliPressUnitA.Text = "PSIA"
        Me.lblCaliPressUnitA.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCaliSetptA
        '
        Me.lblCaliSetptA.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliSetptA.Location = New System.Drawing.Point(171, 34)
        Me.lblCaliSetptA.Name = "lblCaliSetptA"
        Me.lblCaliSetptA.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliSetptA.TabIndex = 14
        Me.lblCaliSetptA.Text = "0.0000"
        Me.lblCaliSetptA.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCaliTempA
        '
        Me.lblCaliTempA.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliTempA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCaliTempA.Location = New System.Drawing.Point(89, 34)
        Me.lblCaliTempA.Name = "lblCaliTempA"
        Me.lblCaliTempA.Size = New System.Drawing.Size(57, 19)
        Me.lblCaliTempA.TabIndex = 14
        Me.lblCaliTempA.Text = "0.0000"
        Me.lblCaliTempA.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'grpCali2
        '
        Me.grpCali2.Controls.Add(Me.nudCaliAvePressA)
        Me.grpCali2.Controls.Add(Me.nudCaliAveFlowA)
        Me.grpCali2.Controls.Add(Me.Label43)
        Me.grpCali2.Controls.Add(Me.Label42)
        Me.grpCali2.Controls.Add(Me.btnCaliW47A)
        Me.grpCali2.Controls.Add(Me.btnCaliAveMaxA)
        Me.grpCali2.Controls.Add(Me.btnCaliAveMinA)
        Me.grpCali2.Location = New System.Drawing.Point(700, 294)
        Me.grpCali2.Name = "grpCali2"
        Me.grpCali2.Size = New System.Drawing.Size(292, 108)
        Me.grpCali2.TabIndex = 12
        Me.grpCali2.TabStop = False
        Me.grpCali2.Text = "Averaging - Reg.47"
        '
        'nudCaliAvePressA
        '
        Me.nudCaliAvePressA.Location = New System.Drawing.Point(138, 21)
        Me.nudCaliAvePressA.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudCaliAvePressA.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCaliAvePressA.Name = "nudCaliAvePressA"
        Me.nudCaliAvePressA.Size = New System.Drawing.Size(74, 19)
        Me.nudCaliAvePressA.TabIndex = 531
        Me.nudCaliAvePressA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudCaliAvePressA.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudCaliAveFlowA
        '
        Me.nudCaliAveFlowA.Location = New System.Drawing.Point(138, 46)
        Me.nudCaliAveFlowA.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudCaliAveFlowA.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCaliAveFlowA.Name = "nudCaliAveFlowA"
        Me.nudCaliAveFlowA.Size = New System.Drawing.Size(74, 19)
        Me.nudCaliAveFlowA.TabIndex = 532
        Me.nudCaliAveFlowA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudCaliAveFlowA.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(23, 23)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(107, 12)
        Me.Label43.TabIndex = 7
        Me.Label43.Text = "Pressure Averaging:"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(44, 48)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(86, 12)
        Me.Label42.TabIndex = 7
        Me.Label42.Text = "Flow Averaging:"
        '
        'btnCaliW47A
        '
        Me.btnCaliW47A.Location = New System.Drawing.Point(198, 72)
        Me.btnCaliW47A.Name = "btnCaliW47A"
        Me.btnCaliW47A.Size = New System.Drawing.Size(80, 26)
        Me.btnCaliW47A.TabIndex = 535
        Me.btnCaliW47A.Text = "Write"
        Me.btnCaliW47A.UseVisualStyleBackColor = True
        '
        'btnCaliAveMaxA
        '
        Me.btnCaliAveMaxA.Location = New System.Drawing.Point(87, 72)
        Me.btnCaliAveMaxA.Name = "btnCaliAveMaxA"
        Me.btnCaliAveMaxA.Size = New System.Drawing.Size(56, 26)
        Me.btnCaliAveMaxA.TabIndex = 534
        Me.btnCaliAveMaxA.Text = "Max"
        Me.btnCaliAveMaxA.UseVisualStyleBackColor = True
        '
        'btnCaliAveMinA
        '
        Me.btnCaliAveMinA.Location = New System.Drawing.Point(25, 73)
        Me.btnCaliAveMinA.Name = "btnCaliAveMinA"
        Me.btnCaliAveMinA.Size = New System.Drawing.Size(56, 26)
        Me.btnCaliAveMinA.TabIndex = 533
        Me.btnCaliAveMinA.Text = "Min"
        Me.btnCaliAveMinA.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.btnCaliW33A)
        Me.GroupBox2.Controls.Add(Me.nudCaliReg33A)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Location = New System.Drawing.Point(700, 237)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(292, 51)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Pressure Offset - Reg.33"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(198, 129)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(84, 26)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Write"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'btnCaliW33A
        '
        Me.btnCaliW33A.Location = New System.Drawing.Point(198, 16)
        Me.btnCaliW33A.Name = "btnCaliW33A"
        Me.btnCaliW33A.Size = New System.Drawing.Size(80, 26)
        Me.btnCaliW33A.TabIndex = 530
        Me.btnCaliW33A.Text = "Write"
        Me.btnCaliW33A.UseVisualStyleBackColor = True
        '
        'nudCaliReg33A
        '
        Me.nudCaliReg33A.Location = New System.Drawing.Point(92, 20)
        Me.nudCaliReg33A.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudCaliReg33A.Name = "nudCaliReg33A"
        Me.nudCaliReg33A.Size = New System.Drawing.Size(100, 19)
        Me.nudCaliReg33A.TabIndex = 529
        Me.nudCaliReg33A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(50, 23)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(36, 12)
        Me.Label33.TabIndex = 6
        Me.Label33.Text = "Value:"
        '
        'grbFlowLinearity
        '
        Me.grbFlowLinearity.Controls.Add(Me.Button6)
        Me.grbFlowLinearity.Controls.Add(Me.lblCalReg43)
        Me.grbFlowLinearity.Controls.Add(Me.nudCaliLinearGainA)
        Me.grbFlowLinearity.Controls.Add(Me.btnCaliW43A)
        Me.grbFlowLinearity.Location = New System.Drawing.Point(700, 180)
        Me.grbFlowLinearity.Name = "grbFlowLinearity"
        Me.grbFlowLinearity.Size = New System.Drawing.Size(292, 51)
        Me.grbFlowLinearity.TabIndex = 12
        Me.grbFlowLinearity.TabStop = False
        Me.grbFlowLinearity.Text = "Flow Linearity (100% of F.S. flow) - Reg.43"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(198, 129)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(84, 26)
        Me.Button6.TabIndex = 4
        Me.Button6.Text = "Write"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'lblCalReg43
        '
        Me.lblCalReg43.AutoSize = True
        Me.lblCalReg43.Location = New System.Drawing.Point(50, 26)
        Me.lblCalReg43.Name = "lblCalReg43"
        Me.lblCalReg43.Size = New System.Drawing.Size(36, 12)
        Me.lblCalReg43.TabIndex = 6
        Me.lblCalReg43.Text = "Value:"
        '
        'nudCaliLinearGainA
        '
        Me.nudCaliLinearGainA.Location = New System.Drawing.Point(92, 23)
        Me.nudCaliLinearGainA.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudCaliLinearGainA.Name = "nudCaliLinearGainA"
        Me.nudCaliLinearGainA.Size = New System.Drawing.Size(100, 19)
        Me.nudCaliLinearGainA.TabIndex = 527
        Me.nudCaliLinearGainA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudCaliLinearGainA.Value = New Decimal(New Integer() {32768, 0, 0, 0})
        '
        'btnCaliW43A
        '
        Me.btnCaliW43A.Location = New System.Drawing.Point(198, 19)
        Me.btnCaliW43A.Name = "btnCaliW43A"
        Me.btnCaliW43A.Size = New System.Drawing.Size(80, 26)
        Me.btnCaliW43A.TabIndex = 528
        Me.btnCaliW43A.Text = "Write"
        Me.btnCaliW43A.UseVisualStyleBackColor = True
        '
        'grbFlowGain
        '
        Me.grbFlowGain.Controls.Add(Me.txtCaliCurrGainA)
        Me.grbFlowGain.Controls.Add(Me.lblCaliNewGain1)
        Me.grbFlowGain.Controls.Add(Me.lblCaliNewGainA)
        Me.grbFlowGain.Controls.Add(Me.Label4)
        Me.grbFlowGain.Controls.Add(Me.Label45)
        Me.grbFlowGain.Controls.Add(Me.Label35)
        Me.grbFlowGain.Controls.Add(Me.Label3)
        Me.grbFlowGain.Controls.Add(Me.Label2)
        Me.grbFlowGain.Controls.Add(Me.txtCaliCurrDispA)
        Me.grbFlowGain.Controls.Add(Me.txtCaliActualFlowB)
        Me.grbFlowGain.Controls.Add(Me.btnCaliW26A)
        Me.grbFlowGain.Controls.Add(Me.btnCaliCalculate)
        Me.grbFlowGain.Controls.Add(Me.btnCaliGetAll)
        Me.grbFlowGain.Location = New System.Drawing.Point(700, 3)
        Me.grbFlowGain.Name = "grbFlowGain"
        Me.grbFlowGain.Size = New System.Drawing.Size(292, 171)
        Me.grbFlowGain.TabIndex = 12
        Me.grbFlowGain.TabStop = False
        Me.grbFlowGain.Text = "Flow Gain (25% of F.S. flow) - Reg.26"
        '
        'txtCaliCurrGainA
        '
        Me.txtCaliCurrGainA.Location = New System.Drawing.Point(92, 75)
        Me.txtCaliCurrGainA.Name = "txtCaliCurrGainA"
        Me.txtCaliCurrGainA.Size = New System.Drawing.Size(100, 19)
        Me.txtCaliCurrGainA.TabIndex = 523
        '
        'lblCaliNewGain1
        '
        Me.lblCaliNewGain1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCaliNewGain1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliNewGain1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCaliNewGain1.Location = New System.Drawing.Point(92, 114)
        Me.lblCaliNewGain1.Name = "lblCaliNewGain1"
        Me.lblCaliNewGain1.Size = New System.Drawing.Size(100, 19)
        Me.lblCaliNewGain1.TabIndex = 10
        Me.lblCaliNewGain1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCaliNewGainA
        '
        Me.lblCaliNewGainA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaliNewGainA.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaliNewGainA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCaliNewGainA.Location = New System.Drawing.Point(92, 136)
        Me.lblCaliNewGainA.Name = "lblCaliNewGainA"
        Me.lblCaliNewGainA.Size = New System.Drawing.Size(100, 19)
        Me.lblCaliNewGainA.TabIndex = 8
        Me.lblCaliNewGainA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(30, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "New Gain:"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(18, 139)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(66, 12)
        Me.Label45.TabIndex = 7
        Me.Label45.Text = "Addr. Value:"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(14, 80)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(72, 12)
        Me.Label35.TabIndex = 7
        Me.Label35.Text = "Current Gain:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(31, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Indicated:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(46, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 12)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Actual:"
        '
        'txtCaliCurrDispA
        '
        Me.txtCaliCurrDispA.Location = New System.Drawing.Point(92, 52)
        Me.txtCaliCurrDispA.Name = "txtCaliCurrDispA"
        Me.txtCaliCurrDispA.Size = New System.Drawing.Size(100, 19)
        Me.txtCaliCurrDispA.TabIndex = 522
        '
        'txtCaliActualFlowB
        '
        Me.txtCaliActualFlowB.Location = New System.Drawing.Point(92, 27)
        Me.txtCaliActualFlowB.Name = "txtCaliActualFlowB"
        Me.txtCaliActualFlowB.Size = New System.Drawing.Size(100, 19)
        Me.txtCaliActualFlowB.TabIndex = 521
        '
        'btnCaliW26A
        '
        Me.btnCaliW26A.Location = New System.Drawing.Point(198, 132)
        Me.btnCaliW26A.Name = "btnCaliW26A"
        Me.btnCaliW26A.Size = New System.Drawing.Size(80, 26)
        Me.btnCaliW26A.TabIndex = 526
        Me.btnCaliW26A.Text = "Write"
        Me.btnCaliW26A.UseVisualStyleBackColor = True
        '
        'btnCaliCalculate
        '
        Me.btnCaliCalculate.Location = New System.Drawing.Point(198, 102)
        Me.btnCaliCalculate.Name = "btnCaliCalculate"
        Me.btnCaliCalculate.Size = New System.Drawing.Size(80, 26)
        Me.btnCaliCalculate.TabIndex = 525
        Me.btnCaliCalculate.Text = "Calclate"
        Me.btnCaliCalculate.UseVisualStyleBackColor = True
        '
        'btnCaliGetAll
        '
        Me.btnCaliGetAll.Location = New System.Drawing.Point(198, 71)
        Me.btnCaliGetAll.Name = "btnCaliGetAll"
        Me.btnCaliGetAll.Size = New System.Drawing.Size(80, 26)
        Me.btnCaliGetAll.TabIndex = 524
        Me.btnCaliGetAll.Text = "Get All"
        Me.btnCaliGetAll.UseVisualStyleBackColor = True
        '
        'txtCaliCommand
        '
        Me.txtCaliCommand.Location = New System.Drawing.Point(460, 383)
        Me.txtCaliCommand.Name = "txtCaliCommand"
        Me.txtCaliCommand.Size = New System.Drawing.Size(166, 19)
        Me.txtCaliCommand.TabIndex = 510
        '
        'btnCaliClear
        '
        Me.btnCaliClear.Location = New System.Drawing.Point(460, 351)
        Me.btnCaliClear.Name = "btnCaliClear"
        Me.btnCaliClear.Size = New System.Drawing.Size(48, 26)
        Me.btnCaliClear.TabIndex = 508
        Me.btnCaliClear.Text = "Clear"
        Me.btnCaliClear.UseVisualStyleBackColor = True
        '
        'btnCaliSend
        '
        Me.btnCaliSend.Location = New System.Drawing.Point(632, 379)
        Me.btnCaliSend.Name = "btnCaliSend"
        Me.btnCaliSend.Size = New System.Drawing.Size(48, 26)
        Me.btnCaliSend.TabIndex = 511
        Me.btnCaliSend.Text = "Send"
        Me.btnCaliSend.UseVisualStyleBackColor = True
        '
        'btnResetMonitor
        '
        Me.btnResetMonitor.Location = New System.Drawing.Point(921, 643)
        Me.btnResetMonitor.Name = "btnResetMonitor"
        Me.btnResetMonitor.Size = New System.Drawing.Size(75, 23)
        Me.btnResetMonitor.TabIndex = 2
        Me.btnResetMonitor.Text = "リセット"
        Me.btnResetMonitor.UseVisualStyleBackColor = True
        '
        'btnPortOpen
        '
        Me.btnPortOpen.Location = New System.Drawing.Point(12, 643)
        Me.btnPortOpen.Name = "btnPortOpen"
        Me.btnPortOpen.Size = New System.Drawing.Size(89, 23)
        Me.btnPortOpen.TabIndex = 0
        Me.btnPortOpen.Text = CAPTION_BUTTON_OPEN
        Me.btnPortOpen.UseVisualStyleBackColor = True
        '
        'tssPortName
        '
        Me.tssPortName.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tssPortName.DoubleClickEnabled = True
        Me.tssPortName.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tssPortName.Margin = New System.Windows.Forms.Padding(0)
        Me.tssPortName.Name = "tssPortName"
        Me.tssPortName.Size = New System.Drawing.Size(37, STATUS_STRIP_HEIGHT)
        Me.tssPortName.Text = "-----"
        Me.tssPortName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'sstStatus
        '
        Me.sstStatus.ImageScalingSize = New System.Drawing.Size(40, 40)
        Me.sstStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.tssPortName, Me.ToolStripStatusLabel2, Me.tssState, Me.ToolStripStatusLabel3, Me.tssRequestCycle, Me.ToolStripStatusLabel4, Me.tssTerm, Me.tssMessage, Me.tssDebugA, Me.tssDebugB, Me.tssDebugC, Me.tssDebugD})
    End Sub
End Class

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Txt_IWCR_Waste_130)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Lbl_IWCR_Waste_80)
        Me.GB_IWCR_Waste_28.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_28.Location = New System.Drawing.Point(17, 9)
        Me.GB_IWCR_Waste_28.Name = "GB_IWCR_Waste_28"
        Me.GB_IWCR_Waste_28.Size = New System.Drawing.Size(877, 135)
        Me.GB_IWCR_Waste_28.TabIndex = 0
        Me.GB_IWCR_Waste_28.TabStop = False
        Me.GB_IWCR_Waste_28.Text = "照合確認"
        Me.GB_IWCR_Waste_28.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'P_Manifest_IndustrialWaste_Construction_Relation_Waste
        '
        Me.P_Manifest_IndustrialWaste_Construction_Relation_Waste.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.P_Manifest_IndustrialWaste_Construction_Relation_Waste.Location = New System.Drawing.Point(336, 98)
        Me.P_Manifest_IndustrialWaste_Construction_Relation_Waste.Name = "P_Manifest_IndustrialWaste_Construction_Relation_Waste"
        Me.P_Manifest_IndustrialWaste_Construction_Relation_Waste.Size = New System.Drawing.Size(10, 25)
        Me.P_Manifest_IndustrialWaste_Construction_Relation_Waste.TabIndex = 18
        '
        'Lbl_IWCR_Waste_85
        '
        Me.Lbl_IWCR_Waste_85.AutoSize = True
        Me.Lbl_IWCR_Waste_85.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_85.Location = New System.Drawing.Point(218, 15)
        Me.Lbl_IWCR_Waste_85.Name = "Lbl_IWCR_Waste_85"
        Me.Lbl_IWCR_Waste_85.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_IWCR_Waste_85.TabIndex = 1
        Me.Lbl_IWCR_Waste_85.Text = "年月日"
        '
        'Lbl_IWCR_Waste_84
        '
        Me.Lbl_IWCR_Waste_84.AutoSize = True
        Me.Lbl_IWCR_Waste_84.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_84.Location = New System.Drawing.Point(63, 15)
        Me.Lbl_IWCR_Waste_84.Name = "Lbl_IWCR_Waste_84"
        Me.Lbl_IWCR_Waste_84.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_84.TabIndex = 0
        Me.Lbl_IWCR_Waste_84.Text = "名前"
        '
        'Txt_IWCR_Waste_135
        '
        Me.Txt_IWCR_Waste_135.Location = New System.Drawing.Point(65, 106)
        Me.Txt_IWCR_Waste_135.Name = "Txt_IWCR_Waste_135"
        Me.Txt_IWCR_Waste_135.Size = New System.Drawing.Size(149, 19)
        Me.Txt_IWCR_Waste_135.TabIndex = 15
        Me.Txt_IWCR_Waste_135.Text = "9999/99/99"
        '
        'Txt_IWCR_Waste_133
        '
        Me.Txt_IWCR_Waste_133.Location = New System.Drawing.Point(65, 83)
        Me.Txt_IWCR_Waste_133.Name = "Txt_IWCR_Waste_133"
        Me.Txt_IWCR_Waste_133.Size = New System.Drawing.Size(149, 19)
        Me.Txt_IWCR_Waste_133.TabIndex = 11
        Me.Txt_IWCR_Waste_133.Text = "9999/99/99"
        '
        'Txt_IWCR_Waste_131
        '
        Me.Txt_IWCR_Waste_131.Location = New System.Drawing.Point(65, 59)
        Me.Txt_IWCR_Waste_131.Name = "Txt_IWCR_Waste_131"
        Me.Txt_IWCR_Waste_131.Size = New System.Drawing.Size(149, 19)
        Me.Txt_IWCR_Waste_131.TabIndex = 7
        Me.Txt_IWCR_Waste_131.Text = "9999/99/99"
        '
        'Txt_IWCR_Waste_129
        '
        Me.Txt_IWCR_Waste_129.Location = New System.Drawing.Point(65, 34)
        Me.Txt_IWCR_Waste_129.Name = "Txt_IWCR_Waste_129"
        Me.Txt_IWCR_Waste_129.Size = New System.Drawing.Size(149, 19)
        Me.Txt_IWCR_Waste_129.TabIndex = 3
        Me.Txt_IWCR_Waste_129.Text = "9999/99/99"
        '
        'Btn_IWCR_Waste_10
        '
        Me.Btn_IWCR_Waste_10.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_10.Image = My.Resources.Resources.T3
        Me.Btn_IWCR_Waste_10.Location = New System.Drawing.Point(296, 108)
        Me.Btn_IWCR_Waste_10.Name = "Btn_IWCR_Waste_10"
        Me.Btn_IWCR_Waste_10.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_10.TabIndex = 17
        Me.Btn_IWCR_Waste_10.TabStop = False
        Me.Btn_IWCR_Waste_10.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_136
        '
        Me.Txt_IWCR_Waste_136.Location = New System.Drawing.Point(220, 107)
        Me.Txt_IWCR_Waste_136.Name = "Txt_IWCR_Waste_136"
        Me.Txt_IWCR_Waste_136.Size = New System.Drawing.Size(76, 19)
        Me.Txt_IWCR_Waste_136.TabIndex = 16
        Me.Txt_IWCR_Waste_136.Text = "9999/99/99"
        '
        'Lbl_IWCR_Waste_83
        '
        Me.Lbl_IWCR_Waste_83.AutoSize = True
        Me.Lbl_IWCR_Waste_83.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_83.Location = New System.Drawing.Point(14, 109)
        Me.Lbl_IWCR_Waste_83.Name = "Lbl_IWCR_Waste_83"
        Me.Lbl_IWCR_Waste_83.Size = New System.Drawing.Size(24, 12)
        Me.Lbl_IWCR_Waste_83.TabIndex = 14
        Me.Lbl_IWCR_Waste_83.Text = "E票"
        '
        'Btn_IWCR_Waste_9
        '
        Me.Btn_IWCR_Waste_9.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_9.Image = My.Resources.Resources.T3
        Me.Btn_IWCR_Waste_9.Location = New System.Drawing.Point(296, 83)
        Me.Btn_IWCR_Waste_9.Name = "Btn_IWCR_Waste_9"
        Me.Btn_IWCR_Waste_9.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_9.TabIndex = 13
        Me.Btn_IWCR_Waste_9.TabStop = False
        Me.Btn_IWCR_Waste_9.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_134
        '
        Me.Txt_IWCR_Waste_134.Location = New System.Drawing.Point(220, 82)
        Me.Txt_IWCR_Waste_134.Name = "Txt_IWCR_Waste_134"
        Me.Txt_IWCR_Waste_134.Size = New System.Drawing.Size(76, 19)
        Me.Txt_IWCR_Waste_134.TabIndex = 12
        Me.Txt_IWCR_Waste_134.Text = "9999/99/99"
        '
        'Lbl_IWCR_Waste_82
        '
        Me.Lbl_IWCR_Waste_82.AutoSize = True
        Me.Lbl_IWCR_Waste_82.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_82.Location = New System.Drawing.Point(13, 85)
        Me.Lbl_IWCR_Waste_82.Name = "Lbl_IWCR_Waste_82"
        Me.Lbl_IWCR_Waste_82.Size = New System.Drawing.Size(25, 12)
        Me.Lbl_IWCR_Waste_82.TabIndex = 10
        Me.Lbl_IWCR_Waste_82.Text = "D票"
        '
        'Btn_IWCR_Waste_8
        '
        Me.Btn_IWCR_Waste_8.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_8.Image = My.Resources.Resources.T3
        Me.Btn_IWCR_Waste_8.Location = New System.Drawing.Point(296, 59)
        Me.Btn_IWCR_Waste_8.Name = "Btn_IWCR_Waste_8"
        Me.Btn_IWCR_Waste_8.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_8.TabIndex = 9
        Me.Btn_IWCR_Waste_8.TabStop = False
        Me.Btn_IWCR_Waste_8.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_132
        '
        Me.Txt_IWCR_Waste_132.Location = New System.Drawing.Point(220, 58)
        Me.Txt_IWCR_Waste_132.Name = "Txt_IWCR_Waste_132"
        Me.Txt_IWCR_Waste_132.Size = New System.Drawing.Size(76, 19)
        Me.Txt_IWCR_Waste_132.TabIndex = 8
        Me.Txt_IWCR_Waste_132.Text = "9999/99/99"
        '
        'Lbl_IWCR_Waste_81
        '
        Me.Lbl_IWCR_Waste_81.AutoSize = True
        Me.Lbl_IWCR_Waste_81.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_81.Location = New System.Drawing.Point(13, 62)
        Me.Lbl_IWCR_Waste_81.Name = "Lbl_IWCR_Waste_81"
        Me.Lbl_IWCR_Waste_81.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_IWCR_Waste_81.TabIndex = 6
        Me.Lbl_IWCR_Waste_81.Text = "B2票"
        '
        'Btn_IWCR_Waste_7
        '
        Me.Btn_IWCR_Waste_7.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_7.Image = My.Resources.Resources.T3
        Me.Btn_IWCR_Waste_7.Location = New System.Drawing.Point(296, 35)
        Me.Btn_IWCR_Waste_7.Name = "Btn_IWCR_Waste_7"
        Me.Btn_IWCR_Waste_7.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_7.TabIndex = 5
        Me.Btn_IWCR_Waste_7.TabStop = False
        Me.Btn_IWCR_Waste_7.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_130
        '
        Me.Txt_IWCR_Waste_130.Location = New System.Drawing.Point(220, 34)
        Me.Txt_IWCR_Waste_130.Name = "Txt_IWCR_Waste_130"
        Me.Txt_IWCR_Waste_130.Size = New System.Drawing.Size(76, 19)
        Me.Txt_IWCR_Waste_130.TabIndex = 4
        Me.Txt_IWCR_Waste_130.Text = "9999/99/99"
        '
        'Lbl_IWCR_Waste_80
        '
        Me.Lbl_IWCR_Waste_80.AutoSize = True
        Me.Lbl_IWCR_Waste_80.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_80.Location = New System.Drawing.Point(13, 37)
        Me.Lbl_IWCR_Waste_80.Name = "Lbl_IWCR_Waste_80"
        Me.Lbl_IWCR_Waste_80.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_IWCR_Waste_80.TabIndex = 2
        Me.Lbl_IWCR_Waste_80.Text = "B1票"
        '
        'GB_IWCR_Waste_1
        '
        Me.GB_IWCR_Waste_1.BackColor = System.Drawing.SystemColors.Control
        Me.GB_IWCR_Waste_1.Border3D = False
        Me.GB_IWCR_Waste_1.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_1.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_1.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_1.BorderWidth = 1
        Me.GB_IWCR_Waste_1.Controls.Add(Me.Txt_IWCR_Waste_6)
        Me.GB_IWCR_Waste_1.Controls.Add(Me.Lbl_IWCR_Waste_6)
        Me.GB_IWCR_Waste_1.Controls.Add(Me.GB_IWCR_Waste_2)
        Me.GB_IWCR_Waste_1.Controls.Add(Me.Txt_IWCR_Waste_2)
        Me.GB_IWCR_Waste_1.Controls.Add(Me.Lbl_IWCR_Waste_2)
        Me.GB_IWCR_Waste_1.Controls.Add(Me.Txt_IWCR_Waste_5)
        Me.GB_IWCR_Waste_1.Controls.Add(Me.Lbl_IWCR_Waste_5)
        Me.GB_IWCR_Waste_1.Controls.Add(Me.Btn_IWCR_Waste_1)
        Me.GB_IWCR_Waste_1.Controls.Add(Me.Lbl_IWCR_Waste_1)
        Me.GB_IWCR_Waste_1.Controls.Add(Me.Txt_IWCR_Waste_1)
        Me.GB_IWCR_Waste_1.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_1.Location = New System.Drawing.Point(0, 0)
        Me.GB_IWCR_Waste_1.Name = "GB_IWCR_Waste_1"
        Me.GB_IWCR_Waste_1.Size = New System.Drawing.Size(921, 85)
        Me.GB_IWCR_Waste_1.TabIndex = 0
        Me.GB_IWCR_Waste_1.TabStop = False
        Me.GB_IWCR_Waste_1.Text = "交付"
        Me.GB_IWCR_Waste_1.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Txt_IWCR_Waste_6
        '
        Me.Txt_IWCR_Waste_6.Location = New System.Drawing.Point(372, 59)
        Me.Txt_IWCR_Waste_6.Name = "Txt_IWCR_Waste_6"
        Me.Txt_IWCR_Waste_6.Size = New System.Drawing.Size(195, 19)
        Me.Txt_IWCR_Waste_6.TabIndex = 9
        Me.Txt_IWCR_Waste_6.Text = "01234567890123456789012345"
        '
        'Lbl_IWCR_Waste_6
        '
        Me.Lbl_IWCR_Waste_6.AutoSize = True
        Me.Lbl_IWCR_Waste_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_6.Location = New System.Drawing.Point(229, 63)
        Me.Lbl_IWCR_Waste_6.Name = "Lbl_IWCR_Waste_6"
        Me.Lbl_IWCR_Waste_6.Size = New System.Drawing.Size(139, 12)
        Me.Lbl_IWCR_Waste_6.TabIndex = 8
        Me.Lbl_IWCR_Waste_6.Text = "事前協議　番号/年月日等"
        '
        'GB_IWCR_Waste_2
        '
        Me.GB_IWCR_Waste_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_2.Border3D = False
        Me.GB_IWCR_Waste_2.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_2.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_2.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_2.BorderWidth = 1
        Me.GB_IWCR_Waste_2.Controls.Add(Me.Txt_IWCR_Waste_3)
        Me.GB_IWCR_Waste_2.Controls.Add(Me.Lbl_IWCR_Waste_3)
        Me.GB_IWCR_Waste_2.Controls.Add(Me.Lbl_IWCR_Waste_4)
        Me.GB_IWCR_Waste_2.Controls.Add(Me.Txt_IWCR_Waste_4)
        Me.GB_IWCR_Waste_2.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_2.Location = New System.Drawing.Point(407, 12)
        Me.GB_IWCR_Waste_2.Name = "GB_IWCR_Waste_2"
        Me.GB_IWCR_Waste_2.Size = New System.Drawing.Size(494, 41)
        Me.GB_IWCR_Waste_2.TabIndex = 5
        Me.GB_IWCR_Waste_2.TabStop = False
        Me.GB_IWCR_Waste_2.Text = "交付担当者"
        Me.GB_IWCR_Waste_2.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Txt_IWCR_Waste_3
        '
        Me.Txt_IWCR_Waste_3.Location = New System.Drawing.Point(48, 16)
        Me.Txt_IWCR_Waste_3.Name = "Txt_IWCR_Waste_3"
        Me.Txt_IWCR_Waste_3.Size = New System.Drawing.Size(118, 19)
        Me.Txt_IWCR_Waste_3.TabIndex = 1
        '
        'Lbl_IWCR_Waste_3
        '
        Me.Lbl_IWCR_Waste_3.AutoSize = True
        Me.Lbl_IWCR_Waste_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_3.Location = New System.Drawing.Point(13, 19)
        Me.Lbl_IWCR_Waste_3.Name = "Lbl_IWCR_Waste_3"
        Me.Lbl_IWCR_Waste_3.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_3.TabIndex = 0
        Me.Lbl_IWCR_Waste_3.Text = "所属"
        '
        'Lbl_IWCR_Waste_4
        '
        Me.Lbl_IWCR_Waste_4.AutoSize = True
        Me.Lbl_IWCR_Waste_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_4.Location = New System.Drawing.Point(213, 19)
        Me.Lbl_IWCR_Waste_4.Name = "Lbl_IWCR_Waste_4"
        Me.Lbl_IWCR_Waste_4.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_4.TabIndex = 2
        Me.Lbl_IWCR_Waste_4.Text = "氏名"
        '
        'Txt_IWCR_Waste_4
        '
        Me.Txt_IWCR_Waste_4.Location = New System.Drawing.Point(248, 16)
        Me.Txt_IWCR_Waste_4.Name = "Txt_IWCR_Waste_4"
        Me.Txt_IWCR_Waste_4.Size = New System.Drawing.Size(118, 19)
        Me.Txt_IWCR_Waste_4.TabIndex = 3
        '
        'Txt_IWCR_Waste_2
        '
        Me.Txt_IWCR_Waste_2.Location = New System.Drawing.Point(290, 28)
        Me.Txt_IWCR_Waste_2.Name = "Txt_IWCR_Waste_2"
        Me.Txt_IWCR_Waste_2.Size = New System.Drawing.Size(78, 19)
        Me.Txt_IWCR_Waste_2.TabIndex = 4
        Me.Txt_IWCR_Waste_2.Text = "12345678901"
        '
        'Lbl_IWCR_Waste_2
        '
        Me.Lbl_IWCR_Waste_2.AutoSize = True
        Me.Lbl_IWCR_Waste_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_2.Location = New System.Drawing.Point(230, 31)
        Me.Lbl_IWCR_Waste_2.Name = "Lbl_IWCR_Waste_2"
        Me.Lbl_IWCR_Waste_2.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_2.TabIndex = 3
        Me.Lbl_IWCR_Waste_2.Text = "交付番号"
        '
        'Txt_IWCR_Waste_5
        '
        Me.Txt_IWCR_Waste_5.Location = New System.Drawing.Point(68, 59)
        Me.Txt_IWCR_Waste_5.Name = "Txt_IWCR_Waste_5"
        Me.Txt_IWCR_Waste_5.Size = New System.Drawing.Size(102, 19)
        Me.Txt_IWCR_Waste_5.TabIndex = 7
        Me.Txt_IWCR_Waste_5.Text = "012345678901234"
        '
        'Lbl_IWCR_Waste_5
        '
        Me.Lbl_IWCR_Waste_5.AutoSize = True
        Me.Lbl_IWCR_Waste_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_5.Location = New System.Drawing.Point(9, 63)
        Me.Lbl_IWCR_Waste_5.Name = "Lbl_IWCR_Waste_5"
        Me.Lbl_IWCR_Waste_5.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_5.TabIndex = 6
        Me.Lbl_IWCR_Waste_5.Text = "整理番号"
        '
        'Btn_IWCR_Waste_1
        '
        Me.Btn_IWCR_Waste_1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_1.Image = My.Resources.Resources.T3
        Me.Btn_IWCR_Waste_1.Location = New System.Drawing.Point(120, 29)
        Me.Btn_IWCR_Waste_1.Name = "Btn_IWCR_Waste_1"
        Me.Btn_IWCR_Waste_1.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_1.TabIndex = 2
        Me.Btn_IWCR_Waste_1.TabStop = False
        Me.Btn_IWCR_Waste_1.UseVisualStyleBackColor = True
        '
        'Lbl_IWCR_Waste_1
        '
        Me.Lbl_IWCR_Waste_1.AutoSize = True
        Me.Lbl_IWCR_Waste_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_1.Location = New System.Drawing.Point(9, 31)
        Me.Lbl_IWCR_Waste_1.Name = "Lbl_IWCR_Waste_1"
        Me.Lbl_IWCR_Waste_1.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_1.TabIndex = 0
        Me.Lbl_IWCR_Waste_1.Text = "日付"
        '
        'Txt_IWCR_Waste_1
        '
        Me.Txt_IWCR_Waste_1.Location = New System.Drawing.Point(44, 28)
        Me.Txt_IWCR_Waste_1.Name = "Txt_IWCR_Waste_1"
        Me.Txt_IWCR_Waste_1.Size = New System.Drawing.Size(76, 19)
        Me.Txt_IWCR_Waste_1.TabIndex = 1
        Me.Txt_IWCR_Waste_1.Text = "9999/99/99"
        '
        'GB_Manifest_IndustrialWaste_A_Transshipment
        '
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.Border3D = False
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.BorderColor = System.Drawing.Color.White
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.BorderWidth = 1
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.Controls.Add(Me.TabControl2)
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.Controls.Add(Me.GB_A_Transshipment_1)
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.GBBackColor = System.Drawing.SystemColors.Control
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.Location = New System.Drawing.Point(1208, 109)
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.Name = "GB_Manifest_IndustrialWaste_A_Transshipment"
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.Size = New System.Drawing.Size(921, 579)
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.TabIndex = 2
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.TabStop = False
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.Text = "産業廃棄物管理票(マニフェスト) 積替用"
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Controls.Add(Me.TabPage9)
        Me.TabControl2.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl2.Location = New System.Drawing.Point(0, 49)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(921, 524)
        Me.TabControl2.TabIndex = 2
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage6.Controls.Add(Me.GB_A_Transshipment_6)
        Me.TabPage6.Controls.Add(Me.GB_A_Transshipment_5)
        Me.TabPage6.Controls.Add(Me.GB_A_Transshipment_4)
        Me.TabPage6.Controls.Add(Me.GB_A_Transshipment_3)
        Me.TabPage6.Controls.Add(Me.GB_A_Transshipment_2)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(913, 498)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "事業者"
        '
        'GB_A_Transshipment_6
        '
        Me.GB_A_Transshipment_6.Border3D = False
        Me.GB_A_Transshipment_6.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_6.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_6.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_6.BorderWidth = 1
        Me.GB_A_Transshipment_6.Controls.Add(Me.Lbl_Transshipment_20)
        Me.GB_A_Transshipment_6.Controls.Add(Me.Txt_Transshipment_24)
        Me.GB_A_Transshipment_6.Controls.Add(Me.Txt_Transshipment_23)
        Me.GB_A_Transshipment_6.Controls.Add(Me.Chk_Transshipment_4)
        Me.GB_A_Transshipment_6.Controls.Add(Me.Chk_Transshipment_3)
        Me.GB_A_Transshipment_6.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_6.Location = New System.Drawing.Point(17, 354)
        Me.GB_A_Transshipment_6.Name = "GB_A_Transshipment_6"
        Me.GB_A_Transshipment_6.Size = New System.Drawing.Size(877, 68)
        Me.GB_A_Transshipment_6.TabIndex = 4
        Me.GB_A_Transshipment_6.TabStop = False
        Me.GB_A_Transshipment_6.Text = "最終処分の場所"
        Me.GB_A_Transshipment_6.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Lbl_Transshipment_20
        '
        Me.Lbl_Transshipment_20.AutoSize = True
        Me.Lbl_Transshipment_20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_20.Location = New System.Drawing.Point(8, 16)
        Me.Lbl_Transshipment_20.Name = "Lbl_Transshipment_20"
        Me.Lbl_Transshipment_20.Size = New System.Drawing.Size(137, 12)
        Me.Lbl_Transshipment_20.TabIndex = 0
        Me.Lbl_Transshipment_20.Text = "名称／所在地／電話番号"
        '
        'Txt_Transshipment_24
        '
        Me.Txt_Transshipment_24.Location = New System.Drawing.Point(294, 37)
        Me.Txt_Transshipment_24.Name = "Txt_Transshipment_24"
        Me.Txt_Transshipment_24.Size = New System.Drawing.Size(561, 19)
        Me.Txt_Transshipment_24.TabIndex = 4
        '
        'Txt_Transshipment_23
        '
        Me.Txt_Transshipment_23.Location = New System.Drawing.Point(162, 12)
        Me.Txt_Transshipment_23.Name = "Txt_Transshipment_23"
        Me.Txt_Transshipment_23.Size = New System.Drawing.Size(693, 19)
        Me.Txt_Transshipment_23.TabIndex = 1
        '
        'Chk_Transshipment_4
        '
        Me.Chk_Transshipment_4.AutoSize = True
        Me.Chk_Transshipment_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_4.Location = New System.Drawing.Point(162, 37)
        Me.Chk_Transshipment_4.Name = "Chk_Transshipment_4"
        Me.Chk_Transshipment_4.Size = New System.Drawing.Size(108, 16)
        Me.Chk_Transshipment_4.TabIndex = 3
        Me.Chk_Transshipment_4.Text = "当欄記載のとおり"
        Me.Chk_Transshipment_4.UseVisualStyleBackColor = False
        '
        'Chk_Transshipment_3
        '
        Me.Chk_Transshipment_3.AutoSize = True
        Me.Chk_Transshipment_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_3.Location = New System.Drawing.Point(10, 37)
        Me.Chk_Transshipment_3.Name = "Chk_Transshipment_3"
        Me.Chk_Transshipment_3.Size = New System.Drawing.Size(144, 16)
        Me.Chk_Transshipment_3.TabIndex = 2
        Me.Chk_Transshipment_3.Text = "委託契約書記載のとおり"
        Me.Chk_Transshipment_3.UseVisualStyleBackColor = False
        '
        'GB_A_Transshipment_5
        '
        Me.GB_A_Transshipment_5.Border3D = False
        Me.GB_A_Transshipment_5.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_5.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_5.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_5.BorderWidth = 1
        Me.GB_A_Transshipment_5.Controls.Add(Me.Txt_Transshipment_22)
        Me.GB_A_Transshipment_5.Controls.Add(Me.Chk_Transshipment_2)
        Me.GB_A_Transshipment_5.Controls.Add(Me.Chk_Transshipment_1)
        Me.GB_A_Transshipment_5.Controls.Add(Me.Lbl_Transshipment_19)
        Me.GB_A_Transshipment_5.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_5.Location = New System.Drawing.Point(17, 271)
        Me.GB_A_Transshipment_5.Name = "GB_A_Transshipment_5"
        Me.GB_A_Transshipment_5.Size = New System.Drawing.Size(877, 73)
        Me.GB_A_Transshipment_5.TabIndex = 3
        Me.GB_A_Transshipment_5.TabStop = False
        Me.GB_A_Transshipment_5.Text = "中間処理産業廃棄物"
        Me.GB_A_Transshipment_5.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Txt_Transshipment_22
        '
        Me.Txt_Transshipment_22.Location = New System.Drawing.Point(294, 45)
        Me.Txt_Transshipment_22.Name = "Txt_Transshipment_22"
        Me.Txt_Transshipment_22.Size = New System.Drawing.Size(561, 19)
        Me.Txt_Transshipment_22.TabIndex = 3
        '
        'Chk_Transshipment_2
        '
        Me.Chk_Transshipment_2.AutoSize = True
        Me.Chk_Transshipment_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_2.Location = New System.Drawing.Point(162, 47)
        Me.Chk_Transshipment_2.Name = "Chk_Transshipment_2"
        Me.Chk_Transshipment_2.Size = New System.Drawing.Size(108, 16)
        Me.Chk_Transshipment_2.TabIndex = 2
        Me.Chk_Transshipment_2.Text = "当欄記載のとおり"
        Me.Chk_Transshipment_2.UseVisualStyleBackColor = False
        '
        'Chk_Transshipment_1
        '
        Me.Chk_Transshipment_1.AutoSize = True
        Me.Chk_Transshipment_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_1.Location = New System.Drawing.Point(10, 47)
        Me.Chk_Transshipment_1.Name = "Chk_Transshipment_1"
        Me.Chk_Transshipment_1.Size = New System.Drawing.Size(108, 16)
        Me.Chk_Transshipment_1.TabIndex = 1
        Me.Chk_Transshipment_1.Text = "帳簿記載のとおり"
        Me.Chk_Transshipment_1.UseVisualStyleBackColor = False
        '
        'Lbl_Transshipment_19
        '
        Me.Lbl_Transshipment_19.AutoSize = True
        Me.Lbl_Transshipment_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_19.Location = New System.Drawing.Point(8, 23)
        Me.Lbl_Transshipment_19.Name = "Lbl_Transshipment_19"
        Me.Lbl_Transshipment_19.Size = New System.Drawing.Size(397, 12)
        Me.Lbl_Transshipment_19.TabIndex = 0
        Me.Lbl_Transshipment_19.Text = "管理票交付者(処分委託者)の氏名又は名称及び管理票の交付番号(登録番号)"
        '
        'GB_A_Transshipment_4
        '
        Me.GB_A_Transshipment_4.Border3D = False
        Me.GB_A_Transshipment_4.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_4.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_4.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_4.BorderWidth = 1
        Me.GB_A_Transshipment_4.Controls.Add(Me.Txt_Transshipment_21)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Txt_Transshipment_20)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Txt_Transshipment_18)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Txt_Transshipment_17)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Lbl_Transshipment_18)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Lbl_Transshipment_17)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Lbl_Transshipment_15)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Lbl_Transshipment_14)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Txt_Transshipment_19)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Lbl_Transshipment_16)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Txt_Transshipment_16)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Txt_Transshipment_15)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Lbl_Transshipment_13)
        Me.GB_A_Transshipment_4.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_4.Location = New System.Drawing.Point(17, 137)
        Me.GB_A_Transshipment_4.Name = "GB_A_Transshipment_4"
        Me.GB_A_Transshipment_4.Size = New System.Drawing.Size(877, 124)
        Me.GB_A_Transshipment_4.TabIndex = 2
        Me.GB_A_Transshipment_4.TabStop = False
        Me.GB_A_Transshipment_4.Text = "産業廃棄物"
        Me.GB_A_Transshipment_4.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Txt_Transshipment_21
        '
        Me.Txt_Transshipment_21.Location = New System.Drawing.Point(756, 95)
        Me.Txt_Transshipment_21.Name = "Txt_Transshipment_21"
        Me.Txt_Transshipment_21.Size = New System.Drawing.Size(99, 19)
        Me.Txt_Transshipment_21.TabIndex = 12
        '
        'Txt_Transshipment_20
        '
        Me.Txt_Transshipment_20.Location = New System.Drawing.Point(622, 95)
        Me.Txt_Transshipment_20.Name = "Txt_Transshipment_20"
        Me.Txt_Transshipment_20.Size = New System.Drawing.Size(99, 19)
        Me.Txt_Transshipment_20.TabIndex = 10
        '
        'Txt_Transshipment_18
        '
        Me.Txt_Transshipment_18.Location = New System.Drawing.Point(756, 43)
        Me.Txt_Transshipment_18.Name = "Txt_Transshipment_18"
        Me.Txt_Transshipment_18.Size = New System.Drawing.Size(99, 19)
        Me.Txt_Transshipment_18.TabIndex = 6
        '
        'Txt_Transshipment_17
        '
        Me.Txt_Transshipment_17.Location = New System.Drawing.Point(622, 43)
        Me.Txt_Transshipment_17.Name = "Txt_Transshipment_17"
        Me.Txt_Transshipment_17.Size = New System.Drawing.Size(99, 19)
        Me.Txt_Transshipment_17.TabIndex = 4
        '
        'Lbl_Transshipment_18
        '
        Me.Lbl_Transshipment_18.AutoSize = True
        Me.Lbl_Transshipment_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_18.Location = New System.Drawing.Point(754, 79)
        Me.Lbl_Transshipment_18.Name = "Lbl_Transshipment_18"
        Me.Lbl_Transshipment_18.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_18.TabIndex = 11
        Me.Lbl_Transshipment_18.Text = "処分方法"
        '
        'Lbl_Transshipment_17
        '
        Me.Lbl_Transshipment_17.AutoSize = True
        Me.Lbl_Transshipment_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_17.Location = New System.Drawing.Point(620, 79)
        Me.Lbl_Transshipment_17.Name = "Lbl_Transshipment_17"
        Me.Lbl_Transshipment_17.Size = New System.Drawing.Size(65, 12)
        Me.Lbl_Transshipment_17.TabIndex = 9
        Me.Lbl_Transshipment_17.Text = "有害物質等"
        '
        'Lbl_Transshipment_15
        '
        Me.Lbl_Transshipment_15.AutoSize = True
        Me.Lbl_Transshipment_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_15.Location = New System.Drawing.Point(754, 26)
        Me.Lbl_Transshipment_15.Name = "Lbl_Transshipment_15"
        Me.Lbl_Transshipment_15.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_15.TabIndex = 5
        Me.Lbl_Transshipment_15.Text = "荷姿"
        '
        'Lbl_Transshipment_14
        '
        Me.Lbl_Transshipment_14.AutoSize = True
        Me.Lbl_Transshipment_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_14.Location = New System.Drawing.Point(620, 27)
        Me.Lbl_Transshipment_14.Name = "Lbl_Transshipment_14"
        Me.Lbl_Transshipment_14.Size = New System.Drawing.Size(83, 12)
        Me.Lbl_Transshipment_14.TabIndex = 3
        Me.Lbl_Transshipment_14.Text = "数量(及び単位)"
        '
        'Txt_Transshipment_19
        '
        Me.Txt_Transshipment_19.Location = New System.Drawing.Point(51, 95)
        Me.Txt_Transshipment_19.Name = "Txt_Transshipment_19"
        Me.Txt_Transshipment_19.Size = New System.Drawing.Size(532, 19)
        Me.Txt_Transshipment_19.TabIndex = 8
        '
        'Lbl_Transshipment_16
        '
        Me.Lbl_Transshipment_16.AutoSize = True
        Me.Lbl_Transshipment_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_16.Location = New System.Drawing.Point(15, 76)
        Me.Lbl_Transshipment_16.Name = "Lbl_Transshipment_16"
        Me.Lbl_Transshipment_16.Size = New System.Drawing.Size(99, 12)
        Me.Lbl_Transshipment_16.TabIndex = 7
        Me.Lbl_Transshipment_16.Text = "産業廃棄物の名称"
        '
        'Txt_Transshipment_16
        '
        Me.Txt_Transshipment_16.Location = New System.Drawing.Point(51, 43)
        Me.Txt_Transshipment_16.Name = "Txt_Transshipment_16"
        Me.Txt_Transshipment_16.Size = New System.Drawing.Size(532, 19)
        Me.Txt_Transshipment_16.TabIndex = 2
        '
        'Txt_Transshipment_15
        '
        Me.Txt_Transshipment_15.Location = New System.Drawing.Point(51, 20)
        Me.Txt_Transshipment_15.Name = "Txt_Transshipment_15"
        Me.Txt_Transshipment_15.Size = New System.Drawing.Size(532, 19)
        Me.Txt_Transshipment_15.TabIndex = 1
        '
        'Lbl_Transshipment_13
        '
        Me.Lbl_Transshipment_13.AutoSize = True
        Me.Lbl_Transshipment_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_13.Location = New System.Drawing.Point(15, 23)
        Me.Lbl_Transshipment_13.Name = "Lbl_Transshipment_13"
        Me.Lbl_Transshipment_13.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_13.TabIndex = 0
        Me.Lbl_Transshipment_13.Text = "種類"
        '
        'GB_A_Transshipment_3
        '
        Me.GB_A_Transshipment_3.Border3D = False
        Me.GB_A_Transshipment_3.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_3.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_3.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_3.BorderWidth = 1
        Me.GB_A_Transshipment_3.Controls.Add(Me.Txt_Transshipment_14)
        Me.GB_A_Transshipment_3.Controls.Add(Me.Txt_Transshipment_13)
        Me.GB_A_Transshipment_3.Controls.Add(Me.Lbl_Transshipment_12)
        Me.GB_A_Transshipment_3.Controls.Add(Me.Txt_Transshipment_12)
        Me.GB_A_Transshipment_3.Controls.Add(Me.Lbl_Transshipment_11)
        Me.GB_A_Transshipment_3.Controls.Add(Me.Txt_Transshipment_11)
        Me.GB_A_Transshipment_3.Controls.Add(Me.Lbl_Transshipment_10)
        Me.GB_A_Transshipment_3.Controls.Add(Me.Txt_Transshipment_10)
        Me.GB_A_Transshipment_3.Controls.Add(Me.Lbl_Transshipment_9)
        Me.GB_A_Transshipment_3.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_3.Location = New System.Drawing.Point(464, 13)
        Me.GB_A_Transshipment_3.Name = "GB_A_Transshipment_3"
        Me.GB_A_Transshipment_3.Size = New System.Drawing.Size(430, 115)
        Me.GB_A_Transshipment_3.TabIndex = 1
        Me.GB_A_Transshipment_3.TabStop = False
        Me.GB_A_Transshipment_3.Text = "事業場(排出事業場)"
        Me.GB_A_Transshipment_3.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Txt_Transshipment_14
        '
        Me.Txt_Transshipment_14.Location = New System.Drawing.Point(55, 87)
        Me.Txt_Transshipment_14.Name = "Txt_Transshipment_14"
        Me.Txt_Transshipment_14.Size = New System.Drawing.Size(369, 19)
        Me.Txt_Transshipment_14.TabIndex = 8
        '
        'Txt_Transshipment_13
        '
        Me.Txt_Transshipment_13.Location = New System.Drawing.Point(55, 66)
        Me.Txt_Transshipment_13.Name = "Txt_Transshipment_13"
        Me.Txt_Transshipment_13.Size = New System.Drawing.Size(369, 19)
        Me.Txt_Transshipment_13.TabIndex = 7
        Me.Txt_Transshipment_13.Text = "〇〇県〇〇市〇〇町1-1"
        '
        'Lbl_Transshipment_12
        '
        Me.Lbl_Transshipment_12.AutoSize = True
        Me.Lbl_Transshipment_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_12.Location = New System.Drawing.Point(8, 71)
        Me.Lbl_Transshipment_12.Name = "Lbl_Transshipment_12"
        Me.Lbl_Transshipment_12.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Transshipment_12.TabIndex = 6
        Me.Lbl_Transshipment_12.Text = "所在地"
        '
        'Txt_Transshipment_12
        '
        Me.Txt_Transshipment_12.Location = New System.Drawing.Point(197, 40)
        Me.Txt_Transshipment_12.Name = "Txt_Transshipment_12"
        Me.Txt_Transshipment_12.Size = New System.Drawing.Size(227, 19)
        Me.Txt_Transshipment_12.TabIndex = 5
        Me.Txt_Transshipment_12.Text = "012-345-6789 1234"
        '
        'Lbl_Transshipment_11
        '
        Me.Lbl_Transshipment_11.AutoSize = True
        Me.Lbl_Transshipment_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_11.Location = New System.Drawing.Point(138, 44)
        Me.Lbl_Transshipment_11.Name = "Lbl_Transshipment_11"
        Me.Lbl_Transshipment_11.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_11.TabIndex = 4
        Me.Lbl_Transshipment_11.Text = "電話番号"
        '
        'Txt_Transshipment_11
        '
        Me.Txt_Transshipment_11.Location = New System.Drawing.Point(55, 40)
        Me.Txt_Transshipment_11.Name = "Txt_Transshipment_11"
        Me.Txt_Transshipment_11.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Transshipment_11.TabIndex = 3
        Me.Txt_Transshipment_11.Text = "999-9999"
        '
        'Lbl_Transshipment_10
        '
        Me.Lbl_Transshipment_10.AutoSize = True
        Me.Lbl_Transshipment_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_10.Location = New System.Drawing.Point(8, 44)
        Me.Lbl_Transshipment_10.Name = "Lbl_Transshipment_10"
        Me.Lbl_Transshipment_10.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Transshipment_10.TabIndex = 2
        Me.Lbl_Transshipment_10.Text = "〒"
        '
        'Txt_Transshipment_10
        '
        Me.Txt_Transshipment_10.Location = New System.Drawing.Point(55, 16)
        Me.Txt_Transshipment_10.Name = "Txt_Transshipment_10"
        Me.Txt_Transshipment_10.Size = New System.Drawing.Size(369, 19)
        Me.Txt_Transshipment_10.TabIndex = 1
        '
        'Lbl_Transshipment_9
        '
        Me.Lbl_Transshipment_9.AutoSize = True
        Me.Lbl_Transshipment_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_9.Location = New System.Drawing.Point(8, 19)
        Me.Lbl_Transshipment_9.Name = "Lbl_Transshipment_9"
        Me.Lbl_Transshipment_9.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_9.TabIndex = 0
        Me.Lbl_Transshipment_9.Text = "名称"
        '
        'GB_A_Transshipment_2
        '
        Me.GB_A_Transshipment_2.Border3D = False
        Me.GB_A_Transshipment_2.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_2.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_2.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_2.BorderWidth = 1
        Me.GB_A_Transshipment_2.Controls.Add(Me.Txt_Transshipment_9)
        Me.GB_A_Transshipment_2.Controls.Add(Me.Txt_Transshipment_8)
        Me.GB_A_Transshipment_2.Controls.Add(Me.Lbl_Transshipment_8)
        Me.GB_A_Transshipment_2.Controls.Add(Me.Txt_Transshipment_7)
        Me.GB_A_Transshipment_2.Controls.Add(Me.Lbl_Transshipment_7)
        Me.GB_A_Transshipment_2.Controls.Add(Me.Txt_Transshipment_6)
        Me.GB_A_Transshipment_2.Controls.Add(Me.Lbl_Transshipment_6)
        Me.GB_A_Transshipment_2.Controls.Add(Me.Txt_Transshipment_5)
        Me.GB_A_Transshipment_2.Controls.Add(Me.Lbl_Transshipment_5)
        Me.GB_A_Transshipment_2.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_2.Location = New System.Drawing.Point(17, 13)
        Me.GB_A_Transshipment_2.Name = "GB_A_Transshipment_2"
        Me.GB_A_Transshipment_2.Size = New System.Drawing.Size(430, 115)
        Me.GB_A_Transshipment_2.TabIndex = 0
        Me.GB_A_Transshipment_2.TabStop = False
        Me.GB_A_Transshipment_2.Text = "事業者(排出者)"
        Me.GB_A_Transshipment_2.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Txt_Transshipment_9
        '
        Me.Txt_Transshipment_9.Location = New System.Drawing.Point(89, 87)
        Me.Txt_Transshipment_9.Name = "Txt_Transshipment_9"
        Me.Txt_Transshipment_9.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Transshipment_9.TabIndex = 8
        '
        'Txt_Transshipment_8
        '
        Me.Txt_Transshipment_8.Location = New System.Drawing.Point(89, 66)
        Me.Txt_Transshipment_8.Name = "Txt_Transshipment_8"
        Me.Txt_Transshipment_8.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Transshipment_8.TabIndex = 7
        Me.Txt_Transshipment_8.Text = "〇〇県〇〇市〇〇町1-1"
        '
        'Lbl_Transshipment_8
        '
        Me.Lbl_Transshipment_8.AutoSize = True
        Me.Lbl_Transshipment_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_8.Location = New System.Drawing.Point(8, 71)
        Me.Lbl_Transshipment_8.Name = "Lbl_Transshipment_8"
        Me.Lbl_Transshipment_8.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_8.TabIndex = 6
        Me.Lbl_Transshipment_8.Text = "住所"
        '
        'Txt_Transshipment_7
        '
        Me.Txt_Transshipment_7.Location = New System.Drawing.Point(234, 40)
        Me.Txt_Transshipment_7.Name = "Txt_Transshipment_7"
        Me.Txt_Transshipment_7.Size = New System.Drawing.Size(183, 19)
        Me.Txt_Transshipment_7.TabIndex = 5
        Me.Txt_Transshipment_7.Text = "012-345-6789 1234"
        '
        'Lbl_Transshipment_7
        '
        Me.Lbl_Transshipment_7.AutoSize = True
        Me.Lbl_Transshipment_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_7.Location = New System.Drawing.Point(175, 44)
        Me.Lbl_Transshipment_7.Name = "Lbl_Transshipment_7"
        Me.Lbl_Transshipment_7.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_7.TabIndex = 4
        Me.Lbl_Transshipment_7.Text = "電話番号"
        '
        'Txt_Transshipment_6
        '
        Me.Txt_Transshipment_6.Location = New System.Drawing.Point(89, 40)
        Me.Txt_Transshipment_6.Name = "Txt_Transshipment_6"
    End Sub

End Class

Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        '
        'Lbl_Transshipment_21
        '
        Me.Lbl_Transshipment_21.TabIndex = 0
        Me.Lbl_Transshipment_21.Text = "氏名又は名称"
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage8.Controls.Add(Me.GB_A_Transshipment_19)
        Me.TabPage8.Controls.Add(Me.GB_A_Transshipment_18)
        Me.TabPage8.Controls.Add(Me.GB_A_Transshipment_17)
        Me.TabPage8.Controls.Add(Me.GB_A_Transshipment_16)
        Me.TabPage8.Controls.Add(Me.GB_A_Transshipment_15)
        Me.TabPage8.Controls.Add(Me.GB_A_Transshipment_14)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(913, 498)
        Me.TabPage8.TabIndex = 2
        Me.TabPage8.Text = "運搬の受託"
        '
        'GB_A_Transshipment_19
        '
        Me.GB_A_Transshipment_19.Border3D = False
        Me.GB_A_Transshipment_19.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_19.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_19.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_19.BorderWidth = 1
        Me.GB_A_Transshipment_19.Controls.Add(Me.Txt_Transshipment_78)
        Me.GB_A_Transshipment_19.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_19.Location = New System.Drawing.Point(17, 386)
        Me.GB_A_Transshipment_19.Name = "GB_A_Transshipment_19"
        Me.GB_A_Transshipment_19.Size = New System.Drawing.Size(877, 56)
        Me.GB_A_Transshipment_19.TabIndex = 5
        Me.GB_A_Transshipment_19.TabStop = False
        Me.GB_A_Transshipment_19.Text = "備考・通信欄"
        Me.GB_A_Transshipment_19.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GroundColor
        '
        'Txt_Transshipment_78
        '
        Me.Txt_Transshipment_78.Location = New System.Drawing.Point(11, 21)
        Me.Txt_Transshipment_78.Name = "Txt_Transshipment_78"
        Me.Txt_Transshipment_78.Size = New System.Drawing.Size(834, 19)
        Me.Txt_Transshipment_78.TabIndex = 0
        '
        'GB_A_Transshipment_18
        '
        Me.GB_A_Transshipment_18.Border3D = False
        Me.GB_A_Transshipment_18.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_18.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_18.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_18.BorderWidth = 1
        Me.GB_A_Transshipment_18.Controls.Add(Me.Lbl_Transshipment_65)
        Me.GB_A_Transshipment_18.Controls.Add(Me.Lbl_Transshipment_67)
        Me.GB_A_Transshipment_18.Controls.Add(Me.Lbl_Transshipment_66)
        Me.GB_A_Transshipment_18.Controls.Add(Me.Txt_Transshipment_77)
        Me.GB_A_Transshipment_18.Controls.Add(Me.Txt_Transshipment_76)
        Me.GB_A_Transshipment_18.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_18.Location = New System.Drawing.Point(17, 296)
        Me.GB_A_Transshipment_18.Name = "GB_A_Transshipment_18"
        Me.GB_A_Transshipment_18.Size = New System.Drawing.Size(877, 80)
        Me.GB_A_Transshipment_18.TabIndex = 4
        Me.GB_A_Transshipment_18.TabStop = False
        Me.GB_A_Transshipment_18.Text = "最終処分を行った場所"
        Me.GB_A_Transshipment_18.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GroundColor
        '
        'Lbl_Transshipment_65
        '
        Me.Lbl_Transshipment_65.AutoSize = True
        Me.Lbl_Transshipment_65.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_65.Location = New System.Drawing.Point(146, 16)
        Me.Lbl_Transshipment_65.Name = "Lbl_Transshipment_65"
        Me.Lbl_Transshipment_65.Size = New System.Drawing.Size(295, 12)
        Me.Lbl_Transshipment_65.TabIndex = 0
        Me.Lbl_Transshipment_65.Text = "(委託契約書記載の場所にあっては委託契約書記載の番号)"
        '
        'Lbl_Transshipment_67
        '
        Me.Lbl_Transshipment_67.AutoSize = True
        Me.Lbl_Transshipment_67.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_67.Location = New System.Drawing.Point(13, 59)
        Me.Lbl_Transshipment_67.Name = "Lbl_Transshipment_67"
        Me.Lbl_Transshipment_67.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Transshipment_67.TabIndex = 3
        Me.Lbl_Transshipment_67.Text = "所在地"
        '
        'Lbl_Transshipment_66
        '
        Me.Lbl_Transshipment_66.AutoSize = True
        Me.Lbl_Transshipment_66.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_66.Location = New System.Drawing.Point(13, 37)
        Me.Lbl_Transshipment_66.Name = "Lbl_Transshipment_66"
        Me.Lbl_Transshipment_66.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_Transshipment_66.TabIndex = 1
        Me.Lbl_Transshipment_66.Text = "名称／電話番号"
        '
        'Txt_Transshipment_77
        '
        Me.Txt_Transshipment_77.Location = New System.Drawing.Point(148, 56)
        Me.Txt_Transshipment_77.Name = "Txt_Transshipment_77"
        Me.Txt_Transshipment_77.Size = New System.Drawing.Size(699, 19)
        Me.Txt_Transshipment_77.TabIndex = 4
        '
        'Txt_Transshipment_76
        '
        Me.Txt_Transshipment_76.Location = New System.Drawing.Point(148, 35)
        Me.Txt_Transshipment_76.Name = "Txt_Transshipment_76"
        Me.Txt_Transshipment_76.Size = New System.Drawing.Size(699, 19)
        Me.Txt_Transshipment_76.TabIndex = 2
        '
        'GB_A_Transshipment_17
        '
        Me.GB_A_Transshipment_17.Border3D = False
        Me.GB_A_Transshipment_17.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_17.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_17.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_17.BorderWidth = 1
        Me.GB_A_Transshipment_17.Controls.Add(Me.Btn_Transshipment_6)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Txt_Transshipment_75)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Lbl_Transshipment_64)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Btn_Transshipment_5)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Txt_Transshipment_74)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Lbl_Transshipment_63)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Txt_Transshipment_73)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Txt_Transshipment_72)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Lbl_Transshipment_62)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Lbl_Transshipment_61)
        Me.GB_A_Transshipment_17.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_17.Location = New System.Drawing.Point(17, 222)
        Me.GB_A_Transshipment_17.Name = "GB_A_Transshipment_17"
        Me.GB_A_Transshipment_17.Size = New System.Drawing.Size(877, 63)
        Me.GB_A_Transshipment_17.TabIndex = 3
        Me.GB_A_Transshipment_17.TabStop = False
        Me.GB_A_Transshipment_17.Text = "処分の受託"
        Me.GB_A_Transshipment_17.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GroundColor
        '
        'Btn_Transshipment_6
        '
        Me.Btn_Transshipment_6.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_6.Image = My.Resources.Resources.T3
        Me.Btn_Transshipment_6.Location = New System.Drawing.Point(830, 36)
        Me.Btn_Transshipment_6.Name = "Btn_Transshipment_6"
        Me.Btn_Transshipment_6.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_6.TabIndex = 9
        Me.Btn_Transshipment_6.TabStop = False
        Me.Btn_Transshipment_6.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_75
        '
        Me.Txt_Transshipment_75.Location = New System.Drawing.Point(754, 35)
        Me.Txt_Transshipment_75.Name = "Txt_Transshipment_75"
        Me.Txt_Transshipment_75.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_75.TabIndex = 8
        Me.Txt_Transshipment_75.Text = "9999/99/99"
        '
        'Lbl_Transshipment_64
        '
        Me.Lbl_Transshipment_64.AutoSize = True
        Me.Lbl_Transshipment_64.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_64.Location = New System.Drawing.Point(629, 38)
        Me.Lbl_Transshipment_64.Name = "Lbl_Transshipment_64"
        Me.Lbl_Transshipment_64.Size = New System.Drawing.Size(113, 12)
        Me.Lbl_Transshipment_64.TabIndex = 7
        Me.Lbl_Transshipment_64.Text = "最終処分終了年月日"
        '
        'Btn_Transshipment_5
        '
        Me.Btn_Transshipment_5.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_5.Image = My.Resources.Resources.T3
        Me.Btn_Transshipment_5.Location = New System.Drawing.Point(830, 14)
        Me.Btn_Transshipment_5.Name = "Btn_Transshipment_5"
        Me.Btn_Transshipment_5.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_5.TabIndex = 6
        Me.Btn_Transshipment_5.TabStop = False
        Me.Btn_Transshipment_5.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_74
        '
        Me.Txt_Transshipment_74.Location = New System.Drawing.Point(754, 13)
        Me.Txt_Transshipment_74.Name = "Txt_Transshipment_74"
        Me.Txt_Transshipment_74.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_74.TabIndex = 5
        Me.Txt_Transshipment_74.Text = "9999/99/99"
        '
        'Lbl_Transshipment_63
        '
        Me.Lbl_Transshipment_63.AutoSize = True
        Me.Lbl_Transshipment_63.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_63.Location = New System.Drawing.Point(629, 16)
        Me.Lbl_Transshipment_63.Name = "Lbl_Transshipment_63"
        Me.Lbl_Transshipment_63.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_Transshipment_63.TabIndex = 4
        Me.Lbl_Transshipment_63.Text = "処分終了年月日"
        '
        'Txt_Transshipment_73
        '
        Me.Txt_Transshipment_73.Location = New System.Drawing.Point(148, 35)
        Me.Txt_Transshipment_73.Name = "Txt_Transshipment_73"
        Me.Txt_Transshipment_73.Size = New System.Drawing.Size(460, 19)
        Me.Txt_Transshipment_73.TabIndex = 3
        '
        'Txt_Transshipment_72
        '
        Me.Txt_Transshipment_72.Location = New System.Drawing.Point(148, 13)
        Me.Txt_Transshipment_72.Name = "Txt_Transshipment_72"
        Me.Txt_Transshipment_72.Size = New System.Drawing.Size(460, 19)
        Me.Txt_Transshipment_72.TabIndex = 1
        '
        'Lbl_Transshipment_62
        '
        Me.Lbl_Transshipment_62.AutoSize = True
        Me.Lbl_Transshipment_62.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_62.Location = New System.Drawing.Point(13, 38)
        Me.Lbl_Transshipment_62.Name = "Lbl_Transshipment_62"
        Me.Lbl_Transshipment_62.Size = New System.Drawing.Size(107, 12)
        Me.Lbl_Transshipment_62.TabIndex = 2
        Me.Lbl_Transshipment_62.Text = "(処分担当者の氏名)"
        '
        'Lbl_Transshipment_61
        '
        Me.Lbl_Transshipment_61.AutoSize = True
        Me.Lbl_Transshipment_61.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_61.Location = New System.Drawing.Point(13, 18)
        Me.Lbl_Transshipment_61.Name = "Lbl_Transshipment_61"
        Me.Lbl_Transshipment_61.Size = New System.Drawing.Size(129, 12)
        Me.Lbl_Transshipment_61.TabIndex = 0
        Me.Lbl_Transshipment_61.Text = "(受託者の氏名又は名称)"
        '
        'GB_A_Transshipment_16
        '
        Me.GB_A_Transshipment_16.Border3D = False
        Me.GB_A_Transshipment_16.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_16.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_16.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_16.BorderWidth = 1
        Me.GB_A_Transshipment_16.Controls.Add(Me.Txt_Transshipment_71)
        Me.GB_A_Transshipment_16.Controls.Add(Me.Btn_Transshipment_4)
        Me.GB_A_Transshipment_16.Controls.Add(Me.Txt_Transshipment_70)
        Me.GB_A_Transshipment_16.Controls.Add(Me.Lbl_Transshipment_60)
        Me.GB_A_Transshipment_16.Controls.Add(Me.Lbl_Transshipment_59)
        Me.GB_A_Transshipment_16.Controls.Add(Me.Txt_Transshipment_69)
        Me.GB_A_Transshipment_16.Controls.Add(Me.Txt_Transshipment_68)
        Me.GB_A_Transshipment_16.Controls.Add(Me.Lbl_Transshipment_58)
        Me.GB_A_Transshipment_16.Controls.Add(Me.Lbl_Transshipment_57)
        Me.GB_A_Transshipment_16.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_16.Location = New System.Drawing.Point(17, 154)
        Me.GB_A_Transshipment_16.Name = "GB_A_Transshipment_16"
        Me.GB_A_Transshipment_16.Size = New System.Drawing.Size(877, 63)
        Me.GB_A_Transshipment_16.TabIndex = 2
        Me.GB_A_Transshipment_16.TabStop = False
        Me.GB_A_Transshipment_16.Text = "運搬の受託(区間3)"
        Me.GB_A_Transshipment_16.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GroundColor
        '
        'Txt_Transshipment_71
        '
        Me.Txt_Transshipment_71.Location = New System.Drawing.Point(754, 35)
        Me.Txt_Transshipment_71.Name = "Txt_Transshipment_71"
        Me.Txt_Transshipment_71.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_71.TabIndex = 8
        '
        'Btn_Transshipment_4
        '
        Me.Btn_Transshipment_4.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_4.Image = My.Resources.Resources.T3
        Me.Btn_Transshipment_4.Location = New System.Drawing.Point(830, 14)
        Me.Btn_Transshipment_4.Name = "Btn_Transshipment_4"
        Me.Btn_Transshipment_4.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_4.TabIndex = 7
        Me.Btn_Transshipment_4.TabStop = False
        Me.Btn_Transshipment_4.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_70
        '
        Me.Txt_Transshipment_70.Location = New System.Drawing.Point(754, 13)
        Me.Txt_Transshipment_70.Name = "Txt_Transshipment_70"
        Me.Txt_Transshipment_70.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_70.TabIndex = 6
        Me.Txt_Transshipment_70.Text = "9999/99/99"
        '
        'Lbl_Transshipment_60
        '
        Me.Lbl_Transshipment_60.AutoSize = True
        Me.Lbl_Transshipment_60.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_60.Location = New System.Drawing.Point(629, 37)
        Me.Lbl_Transshipment_60.Name = "Lbl_Transshipment_60"
        Me.Lbl_Transshipment_60.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_Transshipment_60.TabIndex = 5
        Me.Lbl_Transshipment_60.Text = "有価物拾集量"
        '
        'Lbl_Transshipment_59
        '
        Me.Lbl_Transshipment_59.AutoSize = True
        Me.Lbl_Transshipment_59.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_59.Location = New System.Drawing.Point(629, 17)
        Me.Lbl_Transshipment_59.Name = "Lbl_Transshipment_59"
        Me.Lbl_Transshipment_59.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_Transshipment_59.TabIndex = 4
        Me.Lbl_Transshipment_59.Text = "運搬終了年月日"
        '
        'Txt_Transshipment_69
        '
        Me.Txt_Transshipment_69.Location = New System.Drawing.Point(148, 35)
        Me.Txt_Transshipment_69.Name = "Txt_Transshipment_69"
        Me.Txt_Transshipment_69.Size = New System.Drawing.Size(460, 19)
        Me.Txt_Transshipment_69.TabIndex = 3
        '
        'Txt_Transshipment_68
        '
        Me.Txt_Transshipment_68.Location = New System.Drawing.Point(148, 13)
        Me.Txt_Transshipment_68.Name = "Txt_Transshipment_68"
        Me.Txt_Transshipment_68.Size = New System.Drawing.Size(460, 19)
        Me.Txt_Transshipment_68.TabIndex = 1
        '
        'Lbl_Transshipment_58
        '
        Me.Lbl_Transshipment_58.AutoSize = True
        Me.Lbl_Transshipment_58.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_58.Location = New System.Drawing.Point(13, 38)
        Me.Lbl_Transshipment_58.Name = "Lbl_Transshipment_58"
        Me.Lbl_Transshipment_58.Size = New System.Drawing.Size(107, 12)
        Me.Lbl_Transshipment_58.TabIndex = 2
        Me.Lbl_Transshipment_58.Text = "(運搬担当者の氏名)"
        '
        'Lbl_Transshipment_57
        '
        Me.Lbl_Transshipment_57.AutoSize = True
        Me.Lbl_Transshipment_57.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_57.Location = New System.Drawing.Point(13, 18)
        Me.Lbl_Transshipment_57.Name = "Lbl_Transshipment_57"
        Me.Lbl_Transshipment_57.Size = New System.Drawing.Size(129, 12)
        Me.Lbl_Transshipment_57.TabIndex = 0
        Me.Lbl_Transshipment_57.Text = "(受託者の氏名又は名称)"
        '
        'GB_A_Transshipment_15
        '
        Me.GB_A_Transshipment_15.Border3D = False
        Me.GB_A_Transshipment_15.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_15.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_15.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_15.BorderWidth = 1
        Me.GB_A_Transshipment_15.Controls.Add(Me.Txt_Transshipment_67)
        Me.GB_A_Transshipment_15.Controls.Add(Me.Btn_Transshipment_3)
        Me.GB_A_Transshipment_15.Controls.Add(Me.Txt_Transshipment_66)
        Me.GB_A_Transshipment_15.Controls.Add(Me.Lbl_Transshipment_56)
        Me.GB_A_Transshipment_15.Controls.Add(Me.Lbl_Transshipment_55)
        Me.GB_A_Transshipment_15.Controls.Add(Me.Txt_Transshipment_65)
        Me.GB_A_Transshipment_15.Controls.Add(Me.Txt_Transshipment_64)
        Me.GB_A_Transshipment_15.Controls.Add(Me.Lbl_Transshipment_54)
        Me.GB_A_Transshipment_15.Controls.Add(Me.Lbl_Transshipment_53)
        Me.GB_A_Transshipment_15.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_15.Location = New System.Drawing.Point(17, 83)
        Me.GB_A_Transshipment_15.Name = "GB_A_Transshipment_15"
        Me.GB_A_Transshipment_15.Size = New System.Drawing.Size(877, 63)
        Me.GB_A_Transshipment_15.TabIndex = 1
        Me.GB_A_Transshipment_15.TabStop = False
        Me.GB_A_Transshipment_15.Text = "運搬の受託(区間2)"
        Me.GB_A_Transshipment_15.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GroundColor
        '
        'Txt_Transshipment_67
        '
        Me.Txt_Transshipment_67.Location = New System.Drawing.Point(754, 35)
        Me.Txt_Transshipment_67.Name = "Txt_Transshipment_67"
        Me.Txt_Transshipment_67.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_67.TabIndex = 8
        '
        'Btn_Transshipment_3
        '
        Me.Btn_Transshipment_3.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_3.Image = My.Resources.Resources.T3
        Me.Btn_Transshipment_3.Location = New System.Drawing.Point(830, 14)
        Me.Btn_Transshipment_3.Name = "Btn_Transshipment_3"
        Me.Btn_Transshipment_3.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_3.TabIndex = 7
        Me.Btn_Transshipment_3.TabStop = False
        Me.Btn_Transshipment_3.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_66
        '
        Me.Txt_Transshipment_66.Location = New System.Drawing.Point(754, 13)
        Me.Txt_Transshipment_66.Name = "Txt_Transshipment_66"
        Me.Txt_Transshipment_66.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_66.TabIndex = 6
        Me.Txt_Transshipment_66.Text = "9999/99/99"
        '
        'Lbl_Transshipment_56
        '
        Me.Lbl_Transshipment_56.AutoSize = True
        Me.Lbl_Transshipment_56.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_56.Location = New System.Drawing.Point(629, 37)
        Me.Lbl_Transshipment_56.Name = "Lbl_Transshipment_56"
        Me.Lbl_Transshipment_56.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_Transshipment_56.TabIndex = 5
        Me.Lbl_Transshipment_56.Text = "有価物拾集量"
        '
        'Lbl_Transshipment_55
        '
        Me.Lbl_Transshipment_55.AutoSize = True
        Me.Lbl_Transshipment_55.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_55.Location = New System.Drawing.Point(629, 17)
        Me.Lbl_Transshipment_55.Name = "Lbl_Transshipment_55"
        Me.Lbl_Transshipment_55.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_Transshipment_55.TabIndex = 4
        Me.Lbl_Transshipment_55.Text = "運搬終了年月日"
        '
        'Txt_Transshipment_65
        '
        Me.Txt_Transshipment_65.Location = New System.Drawing.Point(148, 35)
        Me.Txt_Transshipment_65.Name = "Txt_Transshipment_65"
        Me.Txt_Transshipment_65.Size = New System.Drawing.Size(460, 19)
        Me.Txt_Transshipment_65.TabIndex = 3
        '
        'Txt_Transshipment_64
        '
        Me.Txt_Transshipment_64.Location = New System.Drawing.Point(148, 13)
        Me.Txt_Transshipment_64.Name = "Txt_Transshipment_64"
        Me.Txt_Transshipment_64.Size = New System.Drawing.Size(460, 19)
        Me.Txt_Transshipment_64.TabIndex = 1
        '
        'Lbl_Transshipment_54
        '
        Me.Lbl_Transshipment_54.AutoSize = True
        Me.Lbl_Transshipment_54.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_54.Location = New System.Drawing.Point(13, 38)
        Me.Lbl_Transshipment_54.Name = "Lbl_Transshipment_54"
        Me.Lbl_Transshipment_54.Size = New System.Drawing.Size(107, 12)
        Me.Lbl_Transshipment_54.TabIndex = 2
        Me.Lbl_Transshipment_54.Text = "(運搬担当者の氏名)"
        '
        'Lbl_Transshipment_53
        '
        Me.Lbl_Transshipment_53.AutoSize = True
        Me.Lbl_Transshipment_53.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_53.Location = New System.Drawing.Point(13, 18)
        Me.Lbl_Transshipment_53.Name = "Lbl_Transshipment_53"
        Me.Lbl_Transshipment_53.Size = New System.Drawing.Size(129, 12)
        Me.Lbl_Transshipment_53.TabIndex = 0
        Me.Lbl_Transshipment_53.Text = "(受託者の氏名又は名称)"
        '
        'GB_A_Transshipment_14
        '
        Me.GB_A_Transshipment_14.Border3D = False
        Me.GB_A_Transshipment_14.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_14.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_14.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_14.BorderWidth = 1
        Me.GB_A_Transshipment_14.Controls.Add(Me.Txt_Transshipment_63)
        Me.GB_A_Transshipment_14.Controls.Add(Me.Btn_Transshipment_2)
        Me.GB_A_Transshipment_14.Controls.Add(Me.Txt_Transshipment_62)
        Me.GB_A_Transshipment_14.Controls.Add(Me.Lbl_Transshipment_52)
        Me.GB_A_Transshipment_14.Controls.Add(Me.Lbl_Transshipment_51)
        Me.GB_A_Transshipment_14.Controls.Add(Me.Txt_Transshipment_61)
        Me.GB_A_Transshipment_14.Controls.Add(Me.Txt_Transshipment_60)
        Me.GB_A_Transshipment_14.Controls.Add(Me.Lbl_Transshipment_50)
        Me.GB_A_Transshipment_14.Controls.Add(Me.Lbl_Transshipment_49)
        Me.GB_A_Transshipment_14.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_14.Location = New System.Drawing.Point(17, 13)
        Me.GB_A_Transshipment_14.Name = "GB_A_Transshipment_14"
        Me.GB_A_Transshipment_14.Size = New System.Drawing.Size(877, 63)
        Me.GB_A_Transshipment_14.TabIndex = 0
        Me.GB_A_Transshipment_14.TabStop = False
        Me.GB_A_Transshipment_14.Text = "運搬の受託(区間1)"
        Me.GB_A_Transshipment_14.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GroundColor
        '
        'Txt_Transshipment_63
        '
        Me.Txt_Transshipment_63.Location = New System.Drawing.Point(754, 35)
        Me.Txt_Transshipment_63.Name = "Txt_Transshipment_63"
        Me.Txt_Transshipment_63.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_63.TabIndex = 8
        '
        'Btn_Transshipment_2
        '
        Me.Btn_Transshipment_2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_2.Image = My.Resources.Resources.T3
        Me.Btn_Transshipment_2.Location = New System.Drawing.Point(830, 14)
        Me.Btn_Transshipment_2.Name = "Btn_Transshipment_2"
        Me.Btn_Transshipment_2.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_2.TabIndex = 7
        Me.Btn_Transshipment_2.TabStop = False
        Me.Btn_Transshipment_2.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_62
        '
        Me.Txt_Transshipment_62.Location = New System.Drawing.Point(754, 13)
        Me.Txt_Transshipment_62.Name = "Txt_Transshipment_62"
        Me.Txt_Transshipment_62.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_62.TabIndex = 6
        Me.Txt_Transshipment_62.Text = "9999/99/99"
        '
        'Lbl_Transshipment_52
        '
        Me.Lbl_Transshipment_52.AutoSize = True
        Me.Lbl_Transshipment_52.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_52.Location = New System.Drawing.Point(629, 38)
        Me.Lbl_Transshipment_52.Name = "Lbl_Transshipment_52"
        Me.Lbl_Transshipment_52.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_Transshipment_52.TabIndex = 5
        Me.Lbl_Transshipment_52.Text = "有価物拾集量"
        '
        'Lbl_Transshipment_51
        '
        Me.Lbl_Transshipment_51.AutoSize = True
        Me.Lbl_Transshipment_51.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_51.Location = New System.Drawing.Point(629, 18)
        Me.Lbl_Transshipment_51.Name = "Lbl_Transshipment_51"
        Me.Lbl_Transshipment_51.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_Transshipment_51.TabIndex = 4
        Me.Lbl_Transshipment_51.Text = "運搬終了年月日"
        '
        'Txt_Transshipment_61
        '
        Me.Txt_Transshipment_61.Location = New System.Drawing.Point(148, 35)
        Me.Txt_Transshipment_61.Name = "Txt_Transshipment_61"
        Me.Txt_Transshipment_61.Size = New System.Drawing.Size(460, 19)
        Me.Txt_Transshipment_61.TabIndex = 3
        '
        'Txt_Transshipment_60
        '
        Me.Txt_Transshipment_60.Location = New System.Drawing.Point(148, 13)
        Me.Txt_Transshipment_60.Name = "Txt_Transshipment_60"
        Me.Txt_Transshipment_60.Size = New System.Drawing.Size(460, 19)
        Me.Txt_Transshipment_60.TabIndex = 1
        '
        'Lbl_Transshipment_50
        '
        Me.Lbl_Transshipment_50.AutoSize = True
        Me.Lbl_Transshipment_50.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_50.Location = New System.Drawing.Point(13, 38)
        Me.Lbl_Transshipment_50.Name = "Lbl_Transshipment_50"
        Me.Lbl_Transshipment_50.Size = New System.Drawing.Size(107, 12)
        Me.Lbl_Transshipment_50.TabIndex = 2
        Me.Lbl_Transshipment_50.Text = "(運搬担当者の氏名)"
        '
        'Lbl_Transshipment_49
        '
        Me.Lbl_Transshipment_49.AutoSize = True
        Me.Lbl_Transshipment_49.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_49.Location = New System.Drawing.Point(13, 18)
        Me.Lbl_Transshipment_49.Name = "Lbl_Transshipment_49"
        Me.Lbl_Transshipment_49.Size = New System.Drawing.Size(129, 12)
        Me.Lbl_Transshipment_49.TabIndex = 0
        Me.Lbl_Transshipment_49.Text = "(受託者の氏名又は名称)"
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage9.Controls.Add(Me.GB_A_Transshipment_20)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(913, 498)
        Me.TabPage9.TabIndex = 3
        Me.TabPage9.Text = "照合確認"
        '
        'GB_A_Transshipment_20
        '
        Me.GB_A_Transshipment_20.Border3D = False
        Me.GB_A_Transshipment_20.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_20.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_20.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_20.BorderWidth = 1
        Me.GB_A_Transshipment_20.Controls.Add(Me.P_Manifest_IndustrialWaste_A_Transshipment)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Btn_Transshipment_11)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Txt_Transshipment_83)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Lbl_Transshipment_72)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Btn_Transshipment_10)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Txt_Transshipment_82)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Lbl_Transshipment_71)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Btn_Transshipment_9)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Txt_Transshipment_81)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Lbl_Transshipment_70)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Btn_Transshipment_8)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Txt_Transshipment_80)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Lbl_Transshipment_69)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Btn_Transshipment_7)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Txt_Transshipment_79)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Lbl_Transshipment_68)
        Me.GB_A_Transshipment_20.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_20.Location = New System.Drawing.Point(13, 12)
        Me.GB_A_Transshipment_20.Name = "GB_A_Transshipment_20"
        Me.GB_A_Transshipment_20.Size = New System.Drawing.Size(865, 145)
        Me.GB_A_Transshipment_20.TabIndex = 0
        Me.GB_A_Transshipment_20.TabStop = False
        Me.GB_A_Transshipment_20.Text = "照合確認"
        Me.GB_A_Transshipment_20.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GroundColor
        '
        'P_Manifest_IndustrialWaste_A_Transshipment
        '
        Me.P_Manifest_IndustrialWaste_A_Transshipment.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.P_Manifest_IndustrialWaste_A_Transshipment.Location = New System.Drawing.Point(171, 120)
        Me.P_Manifest_IndustrialWaste_A_Transshipment.Name = "P_Manifest_IndustrialWaste_A_Transshipment"
        Me.P_Manifest_IndustrialWaste_A_Transshipment.Size = New System.Drawing.Size(18, 14)
        Me.P_Manifest_IndustrialWaste_A_Transshipment.TabIndex = 15
        '
        'Btn_Transshipment_11
        '
        Me.Btn_Transshipment_11.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_11.Image = My.Resources.Resources.T3
        Me.Btn_Transshipment_11.Location = New System.Drawing.Point(128, 118)
        Me.Btn_Transshipment_11.Name = "Btn_Transshipment_11"
        Me.Btn_Transshipment_11.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_11.TabIndex = 14
        Me.Btn_Transshipment_11.TabStop = False
        Me.Btn_Transshipment_11.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_83
        '
        Me.Txt_Transshipment_83.Location = New System.Drawing.Point(52, 117)
        Me.Txt_Transshipment_83.Name = "Txt_Transshipment_83"
        Me.Txt_Transshipment_83.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_83.TabIndex = 13
        Me.Txt_Transshipment_83.Text = "9999/99/99"
        '
        'Lbl_Transshipment_72
        '
        Me.Lbl_Transshipment_72.AutoSize = True
        Me.Lbl_Transshipment_72.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_72.Location = New System.Drawing.Point(13, 121)
        Me.Lbl_Transshipment_72.Name = "Lbl_Transshipment_72"
        Me.Lbl_Transshipment_72.Size = New System.Drawing.Size(28, 12)
        Me.Lbl_Transshipment_72.TabIndex = 12
        Me.Lbl_Transshipment_72.Text = "E 票"
        '
        'Btn_Transshipment_10
        '
        Me.Btn_Transshipment_10.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_10.Image = My.Resources.Resources.T3
        Me.Btn_Transshipment_10.Location = New System.Drawing.Point(128, 94)
        Me.Btn_Transshipment_10.Name = "Btn_Transshipment_10"
        Me.Btn_Transshipment_10.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_10.TabIndex = 11
        Me.Btn_Transshipment_10.TabStop = False
        Me.Btn_Transshipment_10.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_82
        '
        Me.Txt_Transshipment_82.Location = New System.Drawing.Point(52, 93)
        Me.Txt_Transshipment_82.Name = "Txt_Transshipment_82"
        Me.Txt_Transshipment_82.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_82.TabIndex = 10
        Me.Txt_Transshipment_82.Text = "9999/99/99"
        '
        'Lbl_Transshipment_71
        '
        Me.Lbl_Transshipment_71.AutoSize = True
        Me.Lbl_Transshipment_71.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_71.Location = New System.Drawing.Point(13, 96)
        Me.Lbl_Transshipment_71.Name = "Lbl_Transshipment_71"
        Me.Lbl_Transshipment_71.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_71.TabIndex = 9
        Me.Lbl_Transshipment_71.Text = "D 票"
        '
        'Btn_Transshipment_9
        '
        Me.Btn_Transshipment_9.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_9.Image = My.Resources.Resources.T3
        Me.Btn_Transshipment_9.Location = New System.Drawing.Point(128, 69)
        Me.Btn_Transshipment_9.Name = "Btn_Transshipment_9"
        Me.Btn_Transshipment_9.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_9.TabIndex = 8
        Me.Btn_Transshipment_9.TabStop = False
        Me.Btn_Transshipment_9.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_81
        '
        Me.Txt_Transshipment_81.Location = New System.Drawing.Point(52, 68)
        Me.Txt_Transshipment_81.Name = "Txt_Transshipment_81"
        Me.Txt_Transshipment_81.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_81.TabIndex = 7
        Me.Txt_Transshipment_81.Text = "9999/99/99"
        '
        'Lbl_Transshipment_70
        '
        Me.Lbl_Transshipment_70.AutoSize = True
        Me.Lbl_Transshipment_70.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_70.Location = New System.Drawing.Point(13, 72)
        Me.Lbl_Transshipment_70.Name = "Lbl_Transshipment_70"
        Me.Lbl_Transshipment_70.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Transshipment_70.TabIndex = 6
        Me.Lbl_Transshipment_70.Text = "B6票"
        '
        'Btn_Transshipment_8
        '
        Me.Btn_Transshipment_8.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_8.Image = My.Resources.Resources.T3
        Me.Btn_Transshipment_8.Location = New System.Drawing.Point(128, 45)
        Me.Btn_Transshipment_8.Name = "Btn_Transshipment_8"
        Me.Btn_Transshipment_8.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_8.TabIndex = 5
        Me.Btn_Transshipment_8.TabStop = False
        Me.Btn_Transshipment_8.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_80
        '
        Me.Txt_Transshipment_80.Location = New System.Drawing.Point(52, 44)
        Me.Txt_Transshipment_80.Name = "Txt_Transshipment_80"
        Me.Txt_Transshipment_80.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_80.TabIndex = 4
        Me.Txt_Transshipment_80.Text = "9999/99/99"
        '
        'Lbl_Transshipment_69
        '
        Me.Lbl_Transshipment_69.AutoSize = True
        Me.Lbl_Transshipment_69.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_69.Location = New System.Drawing.Point(13, 47)
        Me.Lbl_Transshipment_69.Name = "Lbl_Transshipment_69"
        Me.Lbl_Transshipment_69.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Transshipment_69.TabIndex = 3
        Me.Lbl_Transshipment_69.Text = "B4票"
        '
        'Btn_Transshipment_7
        '
        Me.Btn_Transshipment_7.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_7.Image = My.Resources.Resources.T3
        Me.Btn_Transshipment_7.Location = New System.Drawing.Point(128, 21)
        Me.Btn_Transshipment_7.Name = "Btn_Transshipment_7"
        Me.Btn_Transshipment_7.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_7.TabIndex = 2
        Me.Btn_Transshipment_7.TabStop = False
        Me.Btn_Transshipment_7.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_79
        '
        Me.Txt_Transshipment_79.Location = New System.Drawing.Point(52, 20)
        Me.Txt_Transshipment_79.Name = "Txt_Transshipment_79"
        Me.Txt_Transshipment_79.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_79.TabIndex = 1
        Me.Txt_Transshipment_79.Text = "9999/99/99"
        '
        'Lbl_Transshipment_68
        '
        Me.Lbl_Transshipment_68.AutoSize = True
        Me.Lbl_Transshipment_68.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_68.Location = New System.Drawing.Point(13, 23)
        Me.Lbl_Transshipment_68.Name = "Lbl_Transshipment_68"
        Me.Lbl_Transshipment_68.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Transshipment_68.TabIndex = 0
        Me.Lbl_Transshipment_68.Text = "B2票"
        '
        'GB_A_Transshipment_1
        '
        Me.GB_A_Transshipment_1.BackColor = System.Drawing.SystemColors.Control
        Me.GB_A_Transshipment_1.Border3D = False
        Me.GB_A_Transshipment_1.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_1.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_1.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_1.BorderWidth = 1
        Me.GB_A_Transshipment_1.Controls.Add(Me.Txt_Transshipment_2)
        Me.GB_A_Transshipment_1.Controls.Add(Me.Lbl_Transshipment_2)
        Me.GB_A_Transshipment_1.Controls.Add(Me.Txt_Transshipment_4)
        Me.GB_A_Transshipment_1.Controls.Add(Me.Lbl_Transshipment_4)
        Me.GB_A_Transshipment_1.Controls.Add(Me.Txt_Transshipment_3)
        Me.GB_A_Transshipment_1.Controls.Add(Me.Lbl_Transshipment_3)
        Me.GB_A_Transshipment_1.Controls.Add(Me.Btn_Transshipment_1)
        Me.GB_A_Transshipment_1.Controls.Add(Me.Lbl_Transshipment_1)
        Me.GB_A_Transshipment_1.Controls.Add(Me.Txt_Transshipment_1)
        Me.GB_A_Transshipment_1.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_1.Location = New System.Drawing.Point(0, 0)
        Me.GB_A_Transshipment_1.Name = "GB_A_Transshipment_1"
        Me.GB_A_Transshipment_1.Size = New System.Drawing.Size(921, 43)
        Me.GB_A_Transshipment_1.TabIndex = 1
        Me.GB_A_Transshipment_1.TabStop = False
        Me.GB_A_Transshipment_1.Text = "交付"
        Me.GB_A_Transshipment_1.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GroundColor
        '
        'Txt_Transshipment_2
        '
        Me.Txt_Transshipment_2.Location = New System.Drawing.Point(214, 17)
        Me.Txt_Transshipment_2.Name = "Txt_Transshipment_2"
        Me.Txt_Transshipment_2.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Transshipment_2.TabIndex = 4
        Me.Txt_Transshipment_2.Text = "12345678901"
        '
        'Lbl_Transshipment_2
        '
        Me.Lbl_Transshipment_2.AutoSize = True
        Me.Lbl_Transshipment_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_2.Location = New System.Drawing.Point(156, 20)
        Me.Lbl_Transshipment_2.Name = "Lbl_Transshipment_2"
        Me.Lbl_Transshipment_2.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_2.TabIndex = 3
        Me.Lbl_Transshipment_2.Text = "交付番号"
        '
        'Txt_Transshipment_4
        '
        Me.Txt_Transshipment_4.Location = New System.Drawing.Point(524, 17)
        Me.Txt_Transshipment_4.Name = "Txt_Transshipment_4"
        Me.Txt_Transshipment_4.Size = New System.Drawing.Size(118, 19)
        Me.Txt_Transshipment_4.TabIndex = 8
        '
        'Lbl_Transshipment_4
        '
        Me.Lbl_Transshipment_4.AutoSize = True
        Me.Lbl_Transshipment_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_4.Location = New System.Drawing.Point(454, 20)
        Me.Lbl_Transshipment_4.Name = "Lbl_Transshipment_4"
        Me.Lbl_Transshipment_4.Size = New System.Drawing.Size(65, 12)
        Me.Lbl_Transshipment_4.TabIndex = 7
        Me.Lbl_Transshipment_4.Text = "交付担当者"
        '
        'Txt_Transshipment_3
        '
        Me.Txt_Transshipment_3.Location = New System.Drawing.Point(375, 17)
        Me.Txt_Transshipment_3.Name = "Txt_Transshipment_3"
        Me.Txt_Transshipment_3.Size = New System.Drawing.Size(58, 19)
        Me.Txt_Transshipment_3.TabIndex = 6
        Me.Txt_Transshipment_3.Text = "99999999"
        '
        'Lbl_Transshipment_3
        '
        Me.Lbl_Transshipment_3.AutoSize = True
        Me.Lbl_Transshipment_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_3.Location = New System.Drawing.Point(316, 20)
        Me.Lbl_Transshipment_3.Name = "Lbl_Transshipment_3"
    End Sub

End Class

Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart13()
        '
        'Txt_Transshipment_6
        '
        Me.Txt_Transshipment_6.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Transshipment_6.TabIndex = 3
        Me.Txt_Transshipment_6.Text = "999-9999"
        '
        'Lbl_Transshipment_6
        '
        Me.Lbl_Transshipment_6.AutoSize = True
        Me.Lbl_Transshipment_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_6.Location = New System.Drawing.Point(8, 44)
        Me.Lbl_Transshipment_6.Name = "Lbl_Transshipment_6"
        Me.Lbl_Transshipment_6.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Transshipment_6.TabIndex = 2
        Me.Lbl_Transshipment_6.Text = "〒"
        '
        'Txt_Transshipment_5
        '
        Me.Txt_Transshipment_5.Location = New System.Drawing.Point(89, 16)
        Me.Txt_Transshipment_5.Name = "Txt_Transshipment_5"
        Me.Txt_Transshipment_5.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Transshipment_5.TabIndex = 1
        '
        'Lbl_Transshipment_5
        '
        Me.Lbl_Transshipment_5.AutoSize = True
        Me.Lbl_Transshipment_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_5.Location = New System.Drawing.Point(8, 19)
        Me.Lbl_Transshipment_5.Name = "Lbl_Transshipment_5"
        Me.Lbl_Transshipment_5.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_Transshipment_5.TabIndex = 0
        Me.Lbl_Transshipment_5.Text = "氏名又は名称"
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage7.Controls.Add(Me.GB_A_Transshipment_13)
        Me.TabPage7.Controls.Add(Me.GB_A_Transshipment_12)
        Me.TabPage7.Controls.Add(Me.GB_A_Transshipment_11)
        Me.TabPage7.Controls.Add(Me.GB_A_Transshipment_10)
        Me.TabPage7.Controls.Add(Me.GB_A_Transshipment_9)
        Me.TabPage7.Controls.Add(Me.GB_A_Transshipment_8)
        Me.TabPage7.Controls.Add(Me.GB_A_Transshipment_7)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(913, 498)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "運搬受託者"
        '
        'GB_A_Transshipment_13
        '
        Me.GB_A_Transshipment_13.Border3D = False
        Me.GB_A_Transshipment_13.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_13.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_13.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_13.BorderWidth = 1
        Me.GB_A_Transshipment_13.Controls.Add(Me.Txt_Transshipment_59)
        Me.GB_A_Transshipment_13.Controls.Add(Me.Txt_Transshipment_58)
        Me.GB_A_Transshipment_13.Controls.Add(Me.Lbl_Transshipment_48)
        Me.GB_A_Transshipment_13.Controls.Add(Me.Txt_Transshipment_57)
        Me.GB_A_Transshipment_13.Controls.Add(Me.Lbl_Transshipment_47)
        Me.GB_A_Transshipment_13.Controls.Add(Me.Txt_Transshipment_56)
        Me.GB_A_Transshipment_13.Controls.Add(Me.Lbl_Transshipment_46)
        Me.GB_A_Transshipment_13.Controls.Add(Me.Txt_Transshipment_55)
        Me.GB_A_Transshipment_13.Controls.Add(Me.Lbl_Transshipment_45)
        Me.GB_A_Transshipment_13.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_13.Location = New System.Drawing.Point(17, 374)
        Me.GB_A_Transshipment_13.Name = "GB_A_Transshipment_13"
        Me.GB_A_Transshipment_13.Size = New System.Drawing.Size(430, 115)
        Me.GB_A_Transshipment_13.TabIndex = 6
        Me.GB_A_Transshipment_13.TabStop = False
        Me.GB_A_Transshipment_13.Text = "処分受託者"
        Me.GB_A_Transshipment_13.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Round
        '
        'Txt_Transshipment_59
        '
        Me.Txt_Transshipment_59.Location = New System.Drawing.Point(89, 90)
        Me.Txt_Transshipment_59.Name = "Txt_Transshipment_59"
        Me.Txt_Transshipment_59.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Transshipment_59.TabIndex = 8
        '
        'Txt_Transshipment_58
        '
        Me.Txt_Transshipment_58.Location = New System.Drawing.Point(89, 69)
        Me.Txt_Transshipment_58.Name = "Txt_Transshipment_58"
        Me.Txt_Transshipment_58.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Transshipment_58.TabIndex = 7
        Me.Txt_Transshipment_58.Text = "見本県例示市架空町1-2-3"
        '
        'Lbl_Transshipment_48
        '
        Me.Lbl_Transshipment_48.AutoSize = True
        Me.Lbl_Transshipment_48.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_48.Location = New System.Drawing.Point(8, 74)
        Me.Lbl_Transshipment_48.Name = "Lbl_Transshipment_48"
        Me.Lbl_Transshipment_48.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_48.TabIndex = 6
        Me.Lbl_Transshipment_48.Text = "住所"
        '
        'Txt_Transshipment_57
        '
        Me.Txt_Transshipment_57.Location = New System.Drawing.Point(234, 43)
        Me.Txt_Transshipment_57.Name = "Txt_Transshipment_57"
        Me.Txt_Transshipment_57.Size = New System.Drawing.Size(183, 19)
        Me.Txt_Transshipment_57.TabIndex = 5
        Me.Txt_Transshipment_57.Text = "000-000-0000 1234"
        '
        'Lbl_Transshipment_47
        '
        Me.Lbl_Transshipment_47.AutoSize = True
        Me.Lbl_Transshipment_47.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_47.Location = New System.Drawing.Point(175, 47)
        Me.Lbl_Transshipment_47.Name = "Lbl_Transshipment_47"
        Me.Lbl_Transshipment_47.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_47.TabIndex = 4
        Me.Lbl_Transshipment_47.Text = "電話番号"
        '
        'Txt_Transshipment_56
        '
        Me.Txt_Transshipment_56.Location = New System.Drawing.Point(89, 43)
        Me.Txt_Transshipment_56.Name = "Txt_Transshipment_56"
        Me.Txt_Transshipment_56.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Transshipment_56.TabIndex = 3
        Me.Txt_Transshipment_56.Text = "999-9999"
        '
        'Lbl_Transshipment_46
        '
        Me.Lbl_Transshipment_46.AutoSize = True
        Me.Lbl_Transshipment_46.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_46.Location = New System.Drawing.Point(8, 47)
        Me.Lbl_Transshipment_46.Name = "Lbl_Transshipment_46"
        Me.Lbl_Transshipment_46.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Transshipment_46.TabIndex = 2
        Me.Lbl_Transshipment_46.Text = "〒"
        '
        'Txt_Transshipment_55
        '
        Me.Txt_Transshipment_55.Location = New System.Drawing.Point(89, 19)
        Me.Txt_Transshipment_55.Name = "Txt_Transshipment_55"
        Me.Txt_Transshipment_55.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Transshipment_55.TabIndex = 1
        '
        'Lbl_Transshipment_45
        '
        Me.Lbl_Transshipment_45.AutoSize = True
        Me.Lbl_Transshipment_45.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_45.Location = New System.Drawing.Point(8, 23)
        Me.Lbl_Transshipment_45.Name = "Lbl_Transshipment_45"
        Me.Lbl_Transshipment_45.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_Transshipment_45.TabIndex = 0
        Me.Lbl_Transshipment_45.Text = "氏名又は名称"
        '
        'GB_A_Transshipment_12
        '
        Me.GB_A_Transshipment_12.Border3D = False
        Me.GB_A_Transshipment_12.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_12.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_12.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_12.BorderWidth = 1
        Me.GB_A_Transshipment_12.Controls.Add(Me.Chk_Transshipment_10)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Chk_Transshipment_9)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Txt_Transshipment_54)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Txt_Transshipment_53)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Lbl_Transshipment_44)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Txt_Transshipment_52)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Lbl_Transshipment_43)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Txt_Transshipment_51)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Lbl_Transshipment_42)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Txt_Transshipment_50)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Lbl_Transshipment_41)
        Me.GB_A_Transshipment_12.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_12.Location = New System.Drawing.Point(464, 255)
        Me.GB_A_Transshipment_12.Name = "GB_A_Transshipment_12"
        Me.GB_A_Transshipment_12.Size = New System.Drawing.Size(430, 115)
        Me.GB_A_Transshipment_12.TabIndex = 5
        Me.GB_A_Transshipment_12.TabStop = False
        Me.GB_A_Transshipment_12.Text = "運搬先の事業場"
        Me.GB_A_Transshipment_12.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Round
        '
        'Chk_Transshipment_10
        '
        Me.Chk_Transshipment_10.AutoSize = True
        Me.Chk_Transshipment_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_10.Location = New System.Drawing.Point(204, 0)
        Me.Chk_Transshipment_10.Name = "Chk_Transshipment_10"
        Me.Chk_Transshipment_10.Size = New System.Drawing.Size(72, 16)
        Me.Chk_Transshipment_10.TabIndex = 1
        Me.Chk_Transshipment_10.Text = "積替保管"
        Me.Chk_Transshipment_10.UseVisualStyleBackColor = False
        '
        'Chk_Transshipment_9
        '
        Me.Chk_Transshipment_9.AutoSize = True
        Me.Chk_Transshipment_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_9.Location = New System.Drawing.Point(126, 0)
        Me.Chk_Transshipment_9.Name = "Chk_Transshipment_9"
        Me.Chk_Transshipment_9.Size = New System.Drawing.Size(72, 16)
        Me.Chk_Transshipment_9.TabIndex = 0
        Me.Chk_Transshipment_9.Text = "処分施設"
        Me.Chk_Transshipment_9.UseVisualStyleBackColor = False
        '
        'Txt_Transshipment_54
        '
        Me.Txt_Transshipment_54.Location = New System.Drawing.Point(55, 90)
        Me.Txt_Transshipment_54.Name = "Txt_Transshipment_54"
        Me.Txt_Transshipment_54.Size = New System.Drawing.Size(363, 19)
        Me.Txt_Transshipment_54.TabIndex = 10
        '
        'Txt_Transshipment_53
        '
        Me.Txt_Transshipment_53.Location = New System.Drawing.Point(55, 69)
        Me.Txt_Transshipment_53.Name = "Txt_Transshipment_53"
        Me.Txt_Transshipment_53.Size = New System.Drawing.Size(363, 19)
        Me.Txt_Transshipment_53.TabIndex = 9
        Me.Txt_Transshipment_53.Text = "見本県例示市架空町1-2-3"
        '
        'Lbl_Transshipment_44
        '
        Me.Lbl_Transshipment_44.AutoSize = True
        Me.Lbl_Transshipment_44.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_44.Location = New System.Drawing.Point(8, 74)
        Me.Lbl_Transshipment_44.Name = "Lbl_Transshipment_44"
        Me.Lbl_Transshipment_44.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Transshipment_44.TabIndex = 8
        Me.Lbl_Transshipment_44.Text = "所在地"
        '
        'Txt_Transshipment_52
        '
        Me.Txt_Transshipment_52.Location = New System.Drawing.Point(193, 43)
        Me.Txt_Transshipment_52.Name = "Txt_Transshipment_52"
        Me.Txt_Transshipment_52.Size = New System.Drawing.Size(225, 19)
        Me.Txt_Transshipment_52.TabIndex = 7
        Me.Txt_Transshipment_52.Text = "000-000-0000 1234"
        '
        'Lbl_Transshipment_43
        '
        Me.Lbl_Transshipment_43.AutoSize = True
        Me.Lbl_Transshipment_43.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_43.Location = New System.Drawing.Point(124, 47)
        Me.Lbl_Transshipment_43.Name = "Lbl_Transshipment_43"
        Me.Lbl_Transshipment_43.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_43.TabIndex = 6
        Me.Lbl_Transshipment_43.Text = "電話番号"
        '
        'Txt_Transshipment_51
        '
        Me.Txt_Transshipment_51.Location = New System.Drawing.Point(55, 43)
        Me.Txt_Transshipment_51.Name = "Txt_Transshipment_51"
        Me.Txt_Transshipment_51.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Transshipment_51.TabIndex = 5
        Me.Txt_Transshipment_51.Text = "999-9999"
        '
        'Lbl_Transshipment_42
        '
        Me.Lbl_Transshipment_42.AutoSize = True
        Me.Lbl_Transshipment_42.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_42.Location = New System.Drawing.Point(8, 47)
        Me.Lbl_Transshipment_42.Name = "Lbl_Transshipment_42"
        Me.Lbl_Transshipment_42.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Transshipment_42.TabIndex = 4
        Me.Lbl_Transshipment_42.Text = "〒"
        '
        'Txt_Transshipment_50
        '
        Me.Txt_Transshipment_50.Location = New System.Drawing.Point(55, 19)
        Me.Txt_Transshipment_50.Name = "Txt_Transshipment_50"
        Me.Txt_Transshipment_50.Size = New System.Drawing.Size(363, 19)
        Me.Txt_Transshipment_50.TabIndex = 3
        '
        'Lbl_Transshipment_41
        '
        Me.Lbl_Transshipment_41.AutoSize = True
        Me.Lbl_Transshipment_41.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_41.Location = New System.Drawing.Point(8, 23)
        Me.Lbl_Transshipment_41.Name = "Lbl_Transshipment_41"
        Me.Lbl_Transshipment_41.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_41.TabIndex = 2
        Me.Lbl_Transshipment_41.Text = "名称"
        '
        'GB_A_Transshipment_11
        '
        Me.GB_A_Transshipment_11.Border3D = False
        Me.GB_A_Transshipment_11.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_11.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_11.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_11.BorderWidth = 1
        Me.GB_A_Transshipment_11.Controls.Add(Me.Txt_Transshipment_49)
        Me.GB_A_Transshipment_11.Controls.Add(Me.Txt_Transshipment_48)
        Me.GB_A_Transshipment_11.Controls.Add(Me.Lbl_Transshipment_40)
        Me.GB_A_Transshipment_11.Controls.Add(Me.Txt_Transshipment_47)
        Me.GB_A_Transshipment_11.Controls.Add(Me.Lbl_Transshipment_39)
        Me.GB_A_Transshipment_11.Controls.Add(Me.Txt_Transshipment_46)
        Me.GB_A_Transshipment_11.Controls.Add(Me.Lbl_Transshipment_38)
        Me.GB_A_Transshipment_11.Controls.Add(Me.Txt_Transshipment_45)
        Me.GB_A_Transshipment_11.Controls.Add(Me.Lbl_Transshipment_37)
        Me.GB_A_Transshipment_11.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_11.Location = New System.Drawing.Point(17, 255)
        Me.GB_A_Transshipment_11.Name = "GB_A_Transshipment_11"
        Me.GB_A_Transshipment_11.Size = New System.Drawing.Size(430, 115)
        Me.GB_A_Transshipment_11.TabIndex = 4
        Me.GB_A_Transshipment_11.TabStop = False
        Me.GB_A_Transshipment_11.Text = "運搬受託者(区間3)"
        Me.GB_A_Transshipment_11.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Round
        '
        'Txt_Transshipment_49
        '
        Me.Txt_Transshipment_49.Location = New System.Drawing.Point(89, 90)
        Me.Txt_Transshipment_49.Name = "Txt_Transshipment_49"
        Me.Txt_Transshipment_49.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Transshipment_49.TabIndex = 8
        '
        'Txt_Transshipment_48
        '
        Me.Txt_Transshipment_48.Location = New System.Drawing.Point(89, 69)
        Me.Txt_Transshipment_48.Name = "Txt_Transshipment_48"
        Me.Txt_Transshipment_48.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Transshipment_48.TabIndex = 7
        Me.Txt_Transshipment_48.Text = "見本県例示市架空町1-2-3"
        '
        'Lbl_Transshipment_40
        '
        Me.Lbl_Transshipment_40.AutoSize = True
        Me.Lbl_Transshipment_40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_40.Location = New System.Drawing.Point(8, 74)
        Me.Lbl_Transshipment_40.Name = "Lbl_Transshipment_40"
        Me.Lbl_Transshipment_40.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_40.TabIndex = 6
        Me.Lbl_Transshipment_40.Text = "住所"
        '
        'Txt_Transshipment_47
        '
        Me.Txt_Transshipment_47.Location = New System.Drawing.Point(234, 43)
        Me.Txt_Transshipment_47.Name = "Txt_Transshipment_47"
        Me.Txt_Transshipment_47.Size = New System.Drawing.Size(183, 19)
        Me.Txt_Transshipment_47.TabIndex = 5
        Me.Txt_Transshipment_47.Text = "000-000-0000 1234"
        '
        'Lbl_Transshipment_39
        '
        Me.Lbl_Transshipment_39.AutoSize = True
        Me.Lbl_Transshipment_39.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_39.Location = New System.Drawing.Point(175, 47)
        Me.Lbl_Transshipment_39.Name = "Lbl_Transshipment_39"
        Me.Lbl_Transshipment_39.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_39.TabIndex = 4
        Me.Lbl_Transshipment_39.Text = "電話番号"
        '
        'Txt_Transshipment_46
        '
        Me.Txt_Transshipment_46.Location = New System.Drawing.Point(89, 43)
        Me.Txt_Transshipment_46.Name = "Txt_Transshipment_46"
        Me.Txt_Transshipment_46.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Transshipment_46.TabIndex = 3
        Me.Txt_Transshipment_46.Text = "999-9999"
        '
        'Lbl_Transshipment_38
        '
        Me.Lbl_Transshipment_38.AutoSize = True
        Me.Lbl_Transshipment_38.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_38.Location = New System.Drawing.Point(8, 47)
        Me.Lbl_Transshipment_38.Name = "Lbl_Transshipment_38"
        Me.Lbl_Transshipment_38.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Transshipment_38.TabIndex = 2
        Me.Lbl_Transshipment_38.Text = "〒"
        '
        'Txt_Transshipment_45
        '
        Me.Txt_Transshipment_45.Location = New System.Drawing.Point(89, 19)
        Me.Txt_Transshipment_45.Name = "Txt_Transshipment_45"
        Me.Txt_Transshipment_45.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Transshipment_45.TabIndex = 1
        '
        'Lbl_Transshipment_37
        '
        Me.Lbl_Transshipment_37.AutoSize = True
        Me.Lbl_Transshipment_37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_37.Location = New System.Drawing.Point(8, 23)
        Me.Lbl_Transshipment_37.Name = "Lbl_Transshipment_37"
        Me.Lbl_Transshipment_37.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_Transshipment_37.TabIndex = 0
        Me.Lbl_Transshipment_37.Text = "氏名又は名称"
        '
        'GB_A_Transshipment_10
        '
        Me.GB_A_Transshipment_10.Border3D = False
        Me.GB_A_Transshipment_10.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_10.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_10.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_10.BorderWidth = 1
        Me.GB_A_Transshipment_10.Controls.Add(Me.Chk_Transshipment_8)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Chk_Transshipment_7)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Txt_Transshipment_44)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Txt_Transshipment_43)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Lbl_Transshipment_36)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Txt_Transshipment_42)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Lbl_Transshipment_35)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Txt_Transshipment_41)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Lbl_Transshipment_34)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Txt_Transshipment_40)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Lbl_Transshipment_33)
        Me.GB_A_Transshipment_10.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_10.Location = New System.Drawing.Point(464, 134)
        Me.GB_A_Transshipment_10.Name = "GB_A_Transshipment_10"
        Me.GB_A_Transshipment_10.Size = New System.Drawing.Size(430, 115)
        Me.GB_A_Transshipment_10.TabIndex = 3
        Me.GB_A_Transshipment_10.TabStop = False
        Me.GB_A_Transshipment_10.Text = "運搬先の事業場"
        Me.GB_A_Transshipment_10.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Round
        '
        'Chk_Transshipment_8
        '
        Me.Chk_Transshipment_8.AutoSize = True
        Me.Chk_Transshipment_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_8.Location = New System.Drawing.Point(204, 0)
        Me.Chk_Transshipment_8.Name = "Chk_Transshipment_8"
        Me.Chk_Transshipment_8.Size = New System.Drawing.Size(72, 16)
        Me.Chk_Transshipment_8.TabIndex = 1
        Me.Chk_Transshipment_8.Text = "積替保管"
        Me.Chk_Transshipment_8.UseVisualStyleBackColor = False
        '
        'Chk_Transshipment_7
        '
        Me.Chk_Transshipment_7.AutoSize = True
        Me.Chk_Transshipment_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_7.Location = New System.Drawing.Point(126, 0)
        Me.Chk_Transshipment_7.Name = "Chk_Transshipment_7"
        Me.Chk_Transshipment_7.Size = New System.Drawing.Size(72, 16)
        Me.Chk_Transshipment_7.TabIndex = 0
        Me.Chk_Transshipment_7.Text = "処分施設"
        Me.Chk_Transshipment_7.UseVisualStyleBackColor = False
        '
        'Txt_Transshipment_44
        '
        Me.Txt_Transshipment_44.Location = New System.Drawing.Point(55, 90)
        Me.Txt_Transshipment_44.Name = "Txt_Transshipment_44"
        Me.Txt_Transshipment_44.Size = New System.Drawing.Size(363, 19)
        Me.Txt_Transshipment_44.TabIndex = 10
        '
        'Txt_Transshipment_43
        '
        Me.Txt_Transshipment_43.Location = New System.Drawing.Point(55, 69)
        Me.Txt_Transshipment_43.Name = "Txt_Transshipment_43"
        Me.Txt_Transshipment_43.Size = New System.Drawing.Size(363, 19)
        Me.Txt_Transshipment_43.TabIndex = 9
        Me.Txt_Transshipment_43.Text = "見本県例示市架空町1-2-3"
        '
        'Lbl_Transshipment_36
        '
        Me.Lbl_Transshipment_36.AutoSize = True
        Me.Lbl_Transshipment_36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_36.Location = New System.Drawing.Point(8, 74)
        Me.Lbl_Transshipment_36.Name = "Lbl_Transshipment_36"
        Me.Lbl_Transshipment_36.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Transshipment_36.TabIndex = 8
        Me.Lbl_Transshipment_36.Text = "所在地"
        '
        'Txt_Transshipment_42
        '
        Me.Txt_Transshipment_42.Location = New System.Drawing.Point(193, 43)
        Me.Txt_Transshipment_42.Name = "Txt_Transshipment_42"
        Me.Txt_Transshipment_42.Size = New System.Drawing.Size(225, 19)
        Me.Txt_Transshipment_42.TabIndex = 7
        Me.Txt_Transshipment_42.Text = "000-000-0000 1234"
        '
        'Lbl_Transshipment_35
        '
        Me.Lbl_Transshipment_35.AutoSize = True
        Me.Lbl_Transshipment_35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_35.Location = New System.Drawing.Point(124, 47)
        Me.Lbl_Transshipment_35.Name = "Lbl_Transshipment_35"
        Me.Lbl_Transshipment_35.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_35.TabIndex = 6
        Me.Lbl_Transshipment_35.Text = "電話番号"
        '
        'Txt_Transshipment_41
        '
        Me.Txt_Transshipment_41.Location = New System.Drawing.Point(55, 43)
        Me.Txt_Transshipment_41.Name = "Txt_Transshipment_41"
        Me.Txt_Transshipment_41.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Transshipment_41.TabIndex = 5
        Me.Txt_Transshipment_41.Text = "999-9999"
        '
        'Lbl_Transshipment_34
        '
        Me.Lbl_Transshipment_34.AutoSize = True
        Me.Lbl_Transshipment_34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_34.Location = New System.Drawing.Point(8, 47)
        Me.Lbl_Transshipment_34.Name = "Lbl_Transshipment_34"
        Me.Lbl_Transshipment_34.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Transshipment_34.TabIndex = 4
        Me.Lbl_Transshipment_34.Text = "〒"
        '
        'Txt_Transshipment_40
        '
        Me.Txt_Transshipment_40.Location = New System.Drawing.Point(55, 19)
        Me.Txt_Transshipment_40.Name = "Txt_Transshipment_40"
        Me.Txt_Transshipment_40.Size = New System.Drawing.Size(363, 19)
        Me.Txt_Transshipment_40.TabIndex = 3
        '
        'Lbl_Transshipment_33
        '
        Me.Lbl_Transshipment_33.AutoSize = True
        Me.Lbl_Transshipment_33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_33.Location = New System.Drawing.Point(8, 23)
        Me.Lbl_Transshipment_33.Name = "Lbl_Transshipment_33"
        Me.Lbl_Transshipment_33.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_33.TabIndex = 2
        Me.Lbl_Transshipment_33.Text = "名称"
        '
        'GB_A_Transshipment_9
        '
        Me.GB_A_Transshipment_9.Border3D = False
        Me.GB_A_Transshipment_9.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_9.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_9.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_9.BorderWidth = 1
        Me.GB_A_Transshipment_9.Controls.Add(Me.Txt_Transshipment_39)
        Me.GB_A_Transshipment_9.Controls.Add(Me.Txt_Transshipment_38)
        Me.GB_A_Transshipment_9.Controls.Add(Me.Lbl_Transshipment_32)
        Me.GB_A_Transshipment_9.Controls.Add(Me.Txt_Transshipment_37)
        Me.GB_A_Transshipment_9.Controls.Add(Me.Lbl_Transshipment_31)
        Me.GB_A_Transshipment_9.Controls.Add(Me.Txt_Transshipment_36)
        Me.GB_A_Transshipment_9.Controls.Add(Me.Lbl_Transshipment_30)
        Me.GB_A_Transshipment_9.Controls.Add(Me.Txt_Transshipment_35)
        Me.GB_A_Transshipment_9.Controls.Add(Me.Lbl_Transshipment_29)
        Me.GB_A_Transshipment_9.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_9.Location = New System.Drawing.Point(17, 134)
        Me.GB_A_Transshipment_9.Name = "GB_A_Transshipment_9"
        Me.GB_A_Transshipment_9.Size = New System.Drawing.Size(430, 115)
        Me.GB_A_Transshipment_9.TabIndex = 2
        Me.GB_A_Transshipment_9.TabStop = False
        Me.GB_A_Transshipment_9.Text = "運搬受託者(区間2)"
        Me.GB_A_Transshipment_9.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Round
        '
        'Txt_Transshipment_39
        '
        Me.Txt_Transshipment_39.Location = New System.Drawing.Point(89, 90)
        Me.Txt_Transshipment_39.Name = "Txt_Transshipment_39"
        Me.Txt_Transshipment_39.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Transshipment_39.TabIndex = 8
        '
        'Txt_Transshipment_38
        '
        Me.Txt_Transshipment_38.Location = New System.Drawing.Point(89, 69)
        Me.Txt_Transshipment_38.Name = "Txt_Transshipment_38"
        Me.Txt_Transshipment_38.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Transshipment_38.TabIndex = 7
        Me.Txt_Transshipment_38.Text = "見本県例示市架空町1-2-3"
        '
        'Lbl_Transshipment_32
        '
        Me.Lbl_Transshipment_32.AutoSize = True
        Me.Lbl_Transshipment_32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_32.Location = New System.Drawing.Point(8, 74)
        Me.Lbl_Transshipment_32.Name = "Lbl_Transshipment_32"
        Me.Lbl_Transshipment_32.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_32.TabIndex = 6
        Me.Lbl_Transshipment_32.Text = "住所"
        '
        'Txt_Transshipment_37
        '
        Me.Txt_Transshipment_37.Location = New System.Drawing.Point(234, 43)
        Me.Txt_Transshipment_37.Name = "Txt_Transshipment_37"
        Me.Txt_Transshipment_37.Size = New System.Drawing.Size(183, 19)
        Me.Txt_Transshipment_37.TabIndex = 5
        Me.Txt_Transshipment_37.Text = "000-000-0000 1234"
        '
        'Lbl_Transshipment_31
        '
        Me.Lbl_Transshipment_31.AutoSize = True
        Me.Lbl_Transshipment_31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_31.Location = New System.Drawing.Point(175, 47)
        Me.Lbl_Transshipment_31.Name = "Lbl_Transshipment_31"
        Me.Lbl_Transshipment_31.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_31.TabIndex = 4
        Me.Lbl_Transshipment_31.Text = "電話番号"
        '
        'Txt_Transshipment_36
        '
        Me.Txt_Transshipment_36.Location = New System.Drawing.Point(89, 43)
        Me.Txt_Transshipment_36.Name = "Txt_Transshipment_36"
        Me.Txt_Transshipment_36.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Transshipment_36.TabIndex = 3
        Me.Txt_Transshipment_36.Text = "999-9999"
        '
        'Lbl_Transshipment_30
        '
        Me.Lbl_Transshipment_30.AutoSize = True
        Me.Lbl_Transshipment_30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_30.Location = New System.Drawing.Point(8, 47)
        Me.Lbl_Transshipment_30.Name = "Lbl_Transshipment_30"
        Me.Lbl_Transshipment_30.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Transshipment_30.TabIndex = 2
        Me.Lbl_Transshipment_30.Text = "〒"
        '
        'Txt_Transshipment_35
        '
        Me.Txt_Transshipment_35.Location = New System.Drawing.Point(89, 19)
        Me.Txt_Transshipment_35.Name = "Txt_Transshipment_35"
        Me.Txt_Transshipment_35.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Transshipment_35.TabIndex = 1
        '
        'Lbl_Transshipment_29
        '
        Me.Lbl_Transshipment_29.AutoSize = True
        Me.Lbl_Transshipment_29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_29.Location = New System.Drawing.Point(8, 23)
        Me.Lbl_Transshipment_29.Name = "Lbl_Transshipment_29"
        Me.Lbl_Transshipment_29.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_Transshipment_29.TabIndex = 0
        Me.Lbl_Transshipment_29.Text = "氏名又は名称"
        '
        'GB_A_Transshipment_8
        '
        Me.GB_A_Transshipment_8.Border3D = False
        Me.GB_A_Transshipment_8.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_8.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_8.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_8.BorderWidth = 1
        Me.GB_A_Transshipment_8.Controls.Add(Me.Chk_Transshipment_6)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Chk_Transshipment_5)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Txt_Transshipment_34)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Txt_Transshipment_33)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Lbl_Transshipment_28)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Txt_Transshipment_32)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Lbl_Transshipment_27)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Txt_Transshipment_31)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Lbl_Transshipment_26)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Txt_Transshipment_30)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Lbl_Transshipment_25)
        Me.GB_A_Transshipment_8.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_8.Location = New System.Drawing.Point(464, 13)
        Me.GB_A_Transshipment_8.Name = "GB_A_Transshipment_8"
        Me.GB_A_Transshipment_8.Size = New System.Drawing.Size(430, 115)
        Me.GB_A_Transshipment_8.TabIndex = 1
        Me.GB_A_Transshipment_8.TabStop = False
        Me.GB_A_Transshipment_8.Text = "運搬先の事業場"
        Me.GB_A_Transshipment_8.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Round
        '
        'Chk_Transshipment_6
        '
        Me.Chk_Transshipment_6.AutoSize = True
        Me.Chk_Transshipment_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_6.Location = New System.Drawing.Point(204, 0)
        Me.Chk_Transshipment_6.Name = "Chk_Transshipment_6"
        Me.Chk_Transshipment_6.Size = New System.Drawing.Size(72, 16)
        Me.Chk_Transshipment_6.TabIndex = 1
        Me.Chk_Transshipment_6.Text = "積替保管"
        Me.Chk_Transshipment_6.UseVisualStyleBackColor = False
        '
        'Chk_Transshipment_5
        '
        Me.Chk_Transshipment_5.AutoSize = True
        Me.Chk_Transshipment_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_5.Location = New System.Drawing.Point(126, 0)
        Me.Chk_Transshipment_5.Name = "Chk_Transshipment_5"
        Me.Chk_Transshipment_5.Size = New System.Drawing.Size(72, 16)
        Me.Chk_Transshipment_5.TabIndex = 0
        Me.Chk_Transshipment_5.Text = "処分施設"
        Me.Chk_Transshipment_5.UseVisualStyleBackColor = False
        '
        'Txt_Transshipment_34
        '
        Me.Txt_Transshipment_34.Location = New System.Drawing.Point(55, 90)
        Me.Txt_Transshipment_34.Name = "Txt_Transshipment_34"
        Me.Txt_Transshipment_34.Size = New System.Drawing.Size(363, 19)
        Me.Txt_Transshipment_34.TabIndex = 10
        '
        'Txt_Transshipment_33
        '
        Me.Txt_Transshipment_33.Location = New System.Drawing.Point(55, 69)
        Me.Txt_Transshipment_33.Name = "Txt_Transshipment_33"
        Me.Txt_Transshipment_33.Size = New System.Drawing.Size(363, 19)
        Me.Txt_Transshipment_33.TabIndex = 9
        Me.Txt_Transshipment_33.Text = "見本県例示市架空町1-2-3"
        '
        'Lbl_Transshipment_28
        '
        Me.Lbl_Transshipment_28.AutoSize = True
        Me.Lbl_Transshipment_28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_28.Location = New System.Drawing.Point(8, 74)
        Me.Lbl_Transshipment_28.Name = "Lbl_Transshipment_28"
        Me.Lbl_Transshipment_28.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Transshipment_28.TabIndex = 8
        Me.Lbl_Transshipment_28.Text = "所在地"
        '
        'Txt_Transshipment_32
        '
        Me.Txt_Transshipment_32.Location = New System.Drawing.Point(193, 43)
        Me.Txt_Transshipment_32.Name = "Txt_Transshipment_32"
        Me.Txt_Transshipment_32.Size = New System.Drawing.Size(225, 19)
        Me.Txt_Transshipment_32.TabIndex = 7
        Me.Txt_Transshipment_32.Text = "000-000-0000 1234"
        '
        'Lbl_Transshipment_27
        '
        Me.Lbl_Transshipment_27.AutoSize = True
        Me.Lbl_Transshipment_27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_27.Location = New System.Drawing.Point(124, 47)
        Me.Lbl_Transshipment_27.Name = "Lbl_Transshipment_27"
        Me.Lbl_Transshipment_27.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_27.TabIndex = 6
        Me.Lbl_Transshipment_27.Text = "電話番号"
        '
        'Txt_Transshipment_31
        '
        Me.Txt_Transshipment_31.Location = New System.Drawing.Point(55, 43)
        Me.Txt_Transshipment_31.Name = "Txt_Transshipment_31"
        Me.Txt_Transshipment_31.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Transshipment_31.TabIndex = 5
        Me.Txt_Transshipment_31.Text = "999-9999"
        '
        'Lbl_Transshipment_26
        '
        Me.Lbl_Transshipment_26.AutoSize = True
        Me.Lbl_Transshipment_26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_26.Location = New System.Drawing.Point(8, 47)
        Me.Lbl_Transshipment_26.Name = "Lbl_Transshipment_26"
        Me.Lbl_Transshipment_26.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Transshipment_26.TabIndex = 4
        Me.Lbl_Transshipment_26.Text = "〒"
        '
        'Txt_Transshipment_30
        '
        Me.Txt_Transshipment_30.Location = New System.Drawing.Point(55, 19)
        Me.Txt_Transshipment_30.Name = "Txt_Transshipment_30"
        Me.Txt_Transshipment_30.Size = New System.Drawing.Size(363, 19)
        Me.Txt_Transshipment_30.TabIndex = 3
        '
        'Lbl_Transshipment_25
        '
        Me.Lbl_Transshipment_25.AutoSize = True
        Me.Lbl_Transshipment_25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_25.Location = New System.Drawing.Point(8, 23)
        Me.Lbl_Transshipment_25.Name = "Lbl_Transshipment_25"
        Me.Lbl_Transshipment_25.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_25.TabIndex = 2
        Me.Lbl_Transshipment_25.Text = "名称"
        '
        'GB_A_Transshipment_7
        '
        Me.GB_A_Transshipment_7.Border3D = False
        Me.GB_A_Transshipment_7.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_7.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_7.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_7.BorderWidth = 1
        Me.GB_A_Transshipment_7.Controls.Add(Me.Txt_Transshipment_29)
        Me.GB_A_Transshipment_7.Controls.Add(Me.Txt_Transshipment_28)
        Me.GB_A_Transshipment_7.Controls.Add(Me.Lbl_Transshipment_24)
        Me.GB_A_Transshipment_7.Controls.Add(Me.Txt_Transshipment_27)
        Me.GB_A_Transshipment_7.Controls.Add(Me.Lbl_Transshipment_23)
        Me.GB_A_Transshipment_7.Controls.Add(Me.Txt_Transshipment_26)
        Me.GB_A_Transshipment_7.Controls.Add(Me.Lbl_Transshipment_22)
        Me.GB_A_Transshipment_7.Controls.Add(Me.Txt_Transshipment_25)
        Me.GB_A_Transshipment_7.Controls.Add(Me.Lbl_Transshipment_21)
        Me.GB_A_Transshipment_7.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_7.Location = New System.Drawing.Point(17, 13)
        Me.GB_A_Transshipment_7.Name = "GB_A_Transshipment_7"
        Me.GB_A_Transshipment_7.Size = New System.Drawing.Size(430, 115)
        Me.GB_A_Transshipment_7.TabIndex = 0
        Me.GB_A_Transshipment_7.TabStop = False
        Me.GB_A_Transshipment_7.Text = "運搬受託者(区間1)"
        Me.GB_A_Transshipment_7.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Round
        '
        'Txt_Transshipment_29
        '
        Me.Txt_Transshipment_29.Location = New System.Drawing.Point(89, 90)
        Me.Txt_Transshipment_29.Name = "Txt_Transshipment_29"
        Me.Txt_Transshipment_29.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Transshipment_29.TabIndex = 8
        '
        'Txt_Transshipment_28
        '
        Me.Txt_Transshipment_28.Location = New System.Drawing.Point(89, 69)
        Me.Txt_Transshipment_28.Name = "Txt_Transshipment_28"
        Me.Txt_Transshipment_28.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Transshipment_28.TabIndex = 7
        Me.Txt_Transshipment_28.Text = "見本県例示市架空町1-2-3"
        '
        'Lbl_Transshipment_24
        '
        Me.Lbl_Transshipment_24.AutoSize = True
        Me.Lbl_Transshipment_24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_24.Location = New System.Drawing.Point(8, 74)
        Me.Lbl_Transshipment_24.Name = "Lbl_Transshipment_24"
        Me.Lbl_Transshipment_24.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_24.TabIndex = 6
        Me.Lbl_Transshipment_24.Text = "住所"
        '
        'Txt_Transshipment_27
        '
        Me.Txt_Transshipment_27.Location = New System.Drawing.Point(234, 43)
        Me.Txt_Transshipment_27.Name = "Txt_Transshipment_27"
        Me.Txt_Transshipment_27.Size = New System.Drawing.Size(183, 19)
        Me.Txt_Transshipment_27.TabIndex = 5
        Me.Txt_Transshipment_27.Text = "000-000-0000 1234"
        '
        'Lbl_Transshipment_23
        '
        Me.Lbl_Transshipment_23.AutoSize = True
        Me.Lbl_Transshipment_23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_23.Location = New System.Drawing.Point(175, 47)
        Me.Lbl_Transshipment_23.Name = "Lbl_Transshipment_23"
        Me.Lbl_Transshipment_23.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_23.TabIndex = 4
        Me.Lbl_Transshipment_23.Text = "電話番号"
        '
        'Txt_Transshipment_26
        '
        Me.Txt_Transshipment_26.Location = New System.Drawing.Point(89, 43)
        Me.Txt_Transshipment_26.Name = "Txt_Transshipment_26"
        Me.Txt_Transshipment_26.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Transshipment_26.TabIndex = 3
        Me.Txt_Transshipment_26.Text = "999-9999"
        '
        'Lbl_Transshipment_22
        '
        Me.Lbl_Transshipment_22.AutoSize = True
        Me.Lbl_Transshipment_22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_22.Location = New System.Drawing.Point(8, 47)
        Me.Lbl_Transshipment_22.Name = "Lbl_Transshipment_22"
        Me.Lbl_Transshipment_22.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Transshipment_22.TabIndex = 2
        Me.Lbl_Transshipment_22.Text = "〒"
        '
        'Txt_Transshipment_25
        '
        Me.Txt_Transshipment_25.Location = New System.Drawing.Point(89, 19)
        Me.Txt_Transshipment_25.Name = "Txt_Transshipment_25"
        Me.Txt_Transshipment_25.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Transshipment_25.TabIndex = 1
        '
        'Lbl_Transshipment_21
        '
        Me.Lbl_Transshipment_21.AutoSize = True
        Me.Lbl_Transshipment_21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_21.Location = New System.Drawing.Point(8, 23)
        Me.Lbl_Transshipment_21.Name = "Lbl_Transshipment_21"
        Me.Lbl_Transshipment_21.Size = New System.Drawing.Size(75, 12)
    End Sub
End Class

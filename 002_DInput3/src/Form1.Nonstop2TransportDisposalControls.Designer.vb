Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        '
        'Chk_IndustrialWaste2_2
        '
        Me.Chk_IndustrialWaste2_2.Size = New System.Drawing.Size(108, 16)
        Me.Chk_IndustrialWaste2_2.TabIndex = 2
        Me.Chk_IndustrialWaste2_2.Text = "当欄記載のとおり"
        Me.Chk_IndustrialWaste2_2.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_1
        '
        Me.Chk_IndustrialWaste2_1.AutoSize = True
        Me.Chk_IndustrialWaste2_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_1.Location = New System.Drawing.Point(10, 18)
        Me.Chk_IndustrialWaste2_1.Name = "Chk_IndustrialWaste2_1"
        Me.Chk_IndustrialWaste2_1.Size = New System.Drawing.Size(108, 16)
        Me.Chk_IndustrialWaste2_1.TabIndex = 1
        Me.Chk_IndustrialWaste2_1.Text = "帳簿記載のとおり"
        Me.Chk_IndustrialWaste2_1.UseVisualStyleBackColor = False
        '
        'GB_A_Nonstop2_7
        '
        Me.GB_A_Nonstop2_7.Border3D = False
        Me.GB_A_Nonstop2_7.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop2_7.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop2_7.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop2_7.BorderWidth = 1
        Me.GB_A_Nonstop2_7.Controls.Add(Me.Lbl_Nonstop2_23)
        Me.GB_A_Nonstop2_7.Controls.Add(Me.Lbl_Nonstop2_22)
        Me.GB_A_Nonstop2_7.Controls.Add(Me.Lbl_Nonstop2_21)
        Me.GB_A_Nonstop2_7.Controls.Add(Me.Txt_Nonstop2_37)
        Me.GB_A_Nonstop2_7.Controls.Add(Me.Txt_Nonstop2_36)
        Me.GB_A_Nonstop2_7.Controls.Add(Me.Txt_Nonstop2_35)
        Me.GB_A_Nonstop2_7.Controls.Add(Me.Chk_IndustrialWaste2_4)
        Me.GB_A_Nonstop2_7.Controls.Add(Me.Chk_IndustrialWaste2_3)
        Me.GB_A_Nonstop2_7.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop2_7.Location = New System.Drawing.Point(17, 82)
        Me.GB_A_Nonstop2_7.Name = "GB_A_Nonstop2_7"
        Me.GB_A_Nonstop2_7.Size = New System.Drawing.Size(877, 83)
        Me.GB_A_Nonstop2_7.TabIndex = 5
        Me.GB_A_Nonstop2_7.TabStop = False
        Me.GB_A_Nonstop2_7.Text = "最終処分の場所"
        Me.GB_A_Nonstop2_7.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Border
        '
        'Lbl_Nonstop2_23
        '
        Me.Lbl_Nonstop2_23.AutoSize = True
        Me.Lbl_Nonstop2_23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_23.Location = New System.Drawing.Point(160, 61)
        Me.Lbl_Nonstop2_23.Name = "Lbl_Nonstop2_23"
        Me.Lbl_Nonstop2_23.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop2_23.TabIndex = 44
        Me.Lbl_Nonstop2_23.Text = "電話番号"
        '
        'Lbl_Nonstop2_22
        '
        Me.Lbl_Nonstop2_22.AutoSize = True
        Me.Lbl_Nonstop2_22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_22.Location = New System.Drawing.Point(160, 38)
        Me.Lbl_Nonstop2_22.Name = "Lbl_Nonstop2_22"
        Me.Lbl_Nonstop2_22.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Nonstop2_22.TabIndex = 43
        Me.Lbl_Nonstop2_22.Text = "所在地"
        '
        'Lbl_Nonstop2_21
        '
        Me.Lbl_Nonstop2_21.AutoSize = True
        Me.Lbl_Nonstop2_21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_21.Location = New System.Drawing.Point(160, 16)
        Me.Lbl_Nonstop2_21.Name = "Lbl_Nonstop2_21"
        Me.Lbl_Nonstop2_21.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop2_21.TabIndex = 42
        Me.Lbl_Nonstop2_21.Text = "名称"
        '
        'Txt_Nonstop2_37
        '
        Me.Txt_Nonstop2_37.Location = New System.Drawing.Point(222, 58)
        Me.Txt_Nonstop2_37.Name = "Txt_Nonstop2_37"
        Me.Txt_Nonstop2_37.Size = New System.Drawing.Size(639, 19)
        Me.Txt_Nonstop2_37.TabIndex = 41
        '
        'Txt_Nonstop2_36
        '
        Me.Txt_Nonstop2_36.Location = New System.Drawing.Point(222, 35)
        Me.Txt_Nonstop2_36.Name = "Txt_Nonstop2_36"
        Me.Txt_Nonstop2_36.Size = New System.Drawing.Size(639, 19)
        Me.Txt_Nonstop2_36.TabIndex = 40
        '
        'Txt_Nonstop2_35
        '
        Me.Txt_Nonstop2_35.Location = New System.Drawing.Point(222, 13)
        Me.Txt_Nonstop2_35.Name = "Txt_Nonstop2_35"
        Me.Txt_Nonstop2_35.Size = New System.Drawing.Size(639, 19)
        Me.Txt_Nonstop2_35.TabIndex = 39
        '
        'Chk_IndustrialWaste2_4
        '
        Me.Chk_IndustrialWaste2_4.AutoSize = True
        Me.Chk_IndustrialWaste2_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_4.Location = New System.Drawing.Point(9, 40)
        Me.Chk_IndustrialWaste2_4.Name = "Chk_IndustrialWaste2_4"
        Me.Chk_IndustrialWaste2_4.Size = New System.Drawing.Size(108, 16)
        Me.Chk_IndustrialWaste2_4.TabIndex = 38
        Me.Chk_IndustrialWaste2_4.Text = "当欄記載のとおり"
        Me.Chk_IndustrialWaste2_4.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_3
        '
        Me.Chk_IndustrialWaste2_3.AutoSize = True
        Me.Chk_IndustrialWaste2_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_3.Location = New System.Drawing.Point(9, 18)
        Me.Chk_IndustrialWaste2_3.Name = "Chk_IndustrialWaste2_3"
        Me.Chk_IndustrialWaste2_3.Size = New System.Drawing.Size(144, 16)
        Me.Chk_IndustrialWaste2_3.TabIndex = 37
        Me.Chk_IndustrialWaste2_3.Text = "委託契約書記載のとおり"
        Me.Chk_IndustrialWaste2_3.UseVisualStyleBackColor = False
        '
        'TabPage2_4
        '
        Me.TabPage2_4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2_4.Controls.Add(Me.GB_A_Nonstop2_13)
        Me.TabPage2_4.Controls.Add(Me.GB_A_Nonstop2_11)
        Me.TabPage2_4.Controls.Add(Me.GB_A_Nonstop2_10)
        Me.TabPage2_4.Controls.Add(Me.GB_A_Nonstop2_9)
        Me.TabPage2_4.Controls.Add(Me.GB_A_Nonstop2_8)
        Me.TabPage2_4.Controls.Add(Me.GB_A_Nonstop2_14)
        Me.TabPage2_4.Controls.Add(Me.GB_A_Nonstop2_12)
        Me.TabPage2_4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2_4.Name = "TabPage2_4"
        Me.TabPage2_4.Size = New System.Drawing.Size(913, 498)
        Me.TabPage2_4.TabIndex = 3
        Me.TabPage2_4.Text = "運搬・処分"
        '
        'GB_A_Nonstop2_13
        '
        Me.GB_A_Nonstop2_13.Border3D = False
        Me.GB_A_Nonstop2_13.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop2_13.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop2_13.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop2_13.BorderWidth = 1
        Me.GB_A_Nonstop2_13.Controls.Add(Me.Btn_Nonstop2_4)
        Me.GB_A_Nonstop2_13.Controls.Add(Me.Txt_Nonstop2_65)
        Me.GB_A_Nonstop2_13.Controls.Add(Me.Lbl_Nonstop2_47)
        Me.GB_A_Nonstop2_13.Controls.Add(Me.Btn_Nonstop2_3)
        Me.GB_A_Nonstop2_13.Controls.Add(Me.Txt_Nonstop2_64)
        Me.GB_A_Nonstop2_13.Controls.Add(Me.Lbl_Nonstop2_46)
        Me.GB_A_Nonstop2_13.Controls.Add(Me.Txt_Nonstop2_63)
        Me.GB_A_Nonstop2_13.Controls.Add(Me.Txt_Nonstop2_62)
        Me.GB_A_Nonstop2_13.Controls.Add(Me.Lbl_Nonstop2_45)
        Me.GB_A_Nonstop2_13.Controls.Add(Me.Lbl_Nonstop2_44)
        Me.GB_A_Nonstop2_13.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop2_13.Location = New System.Drawing.Point(17, 320)
        Me.GB_A_Nonstop2_13.Name = "GB_A_Nonstop2_13"
        Me.GB_A_Nonstop2_13.Size = New System.Drawing.Size(877, 63)
        Me.GB_A_Nonstop2_13.TabIndex = 15
        Me.GB_A_Nonstop2_13.TabStop = False
        Me.GB_A_Nonstop2_13.Text = "処分の受託"
        Me.GB_A_Nonstop2_13.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Border
        '
        'Btn_Nonstop2_4
        '
        Me.Btn_Nonstop2_4.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop2_4.Image = My.Resources.Resources.T3
        Me.Btn_Nonstop2_4.Location = New System.Drawing.Point(840, 36)
        Me.Btn_Nonstop2_4.Name = "Btn_Nonstop2_4"
        Me.Btn_Nonstop2_4.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop2_4.TabIndex = 17
        Me.Btn_Nonstop2_4.TabStop = False
        Me.Btn_Nonstop2_4.UseVisualStyleBackColor = True
        '
        'Txt_Nonstop2_65
        '
        Me.Txt_Nonstop2_65.Location = New System.Drawing.Point(764, 35)
        Me.Txt_Nonstop2_65.Name = "Txt_Nonstop2_65"
        Me.Txt_Nonstop2_65.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Nonstop2_65.TabIndex = 16
        Me.Txt_Nonstop2_65.Text = "9999/99/99"
        '
        'Lbl_Nonstop2_47
        '
        Me.Lbl_Nonstop2_47.AutoSize = True
        Me.Lbl_Nonstop2_47.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_47.Location = New System.Drawing.Point(638, 38)
        Me.Lbl_Nonstop2_47.Name = "Lbl_Nonstop2_47"
        Me.Lbl_Nonstop2_47.Size = New System.Drawing.Size(113, 12)
        Me.Lbl_Nonstop2_47.TabIndex = 15
        Me.Lbl_Nonstop2_47.Text = "最終処分終了年月日"
        '
        'Btn_Nonstop2_3
        '
        Me.Btn_Nonstop2_3.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop2_3.Image = My.Resources.Resources.T3
        Me.Btn_Nonstop2_3.Location = New System.Drawing.Point(840, 14)
        Me.Btn_Nonstop2_3.Name = "Btn_Nonstop2_3"
        Me.Btn_Nonstop2_3.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop2_3.TabIndex = 14
        Me.Btn_Nonstop2_3.TabStop = False
        Me.Btn_Nonstop2_3.UseVisualStyleBackColor = True
        '
        'Txt_Nonstop2_64
        '
        Me.Txt_Nonstop2_64.Location = New System.Drawing.Point(764, 13)
        Me.Txt_Nonstop2_64.Name = "Txt_Nonstop2_64"
        Me.Txt_Nonstop2_64.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Nonstop2_64.TabIndex = 13
        Me.Txt_Nonstop2_64.Text = "9999/99/99"
        '
        'Lbl_Nonstop2_46
        '
        Me.Lbl_Nonstop2_46.AutoSize = True
        Me.Lbl_Nonstop2_46.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_46.Location = New System.Drawing.Point(638, 18)
        Me.Lbl_Nonstop2_46.Name = "Lbl_Nonstop2_46"
        Me.Lbl_Nonstop2_46.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_Nonstop2_46.TabIndex = 11
        Me.Lbl_Nonstop2_46.Text = "処分終了年月日"
        '
        'Txt_Nonstop2_63
        '
        Me.Txt_Nonstop2_63.Location = New System.Drawing.Point(148, 35)
        Me.Txt_Nonstop2_63.Name = "Txt_Nonstop2_63"
        Me.Txt_Nonstop2_63.Size = New System.Drawing.Size(481, 19)
        Me.Txt_Nonstop2_63.TabIndex = 10
        '
        'Txt_Nonstop2_62
        '
        Me.Txt_Nonstop2_62.Location = New System.Drawing.Point(148, 13)
        Me.Txt_Nonstop2_62.Name = "Txt_Nonstop2_62"
        Me.Txt_Nonstop2_62.Size = New System.Drawing.Size(481, 19)
        Me.Txt_Nonstop2_62.TabIndex = 9
        '
        'Lbl_Nonstop2_45
        '
        Me.Lbl_Nonstop2_45.AutoSize = True
        Me.Lbl_Nonstop2_45.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_45.Location = New System.Drawing.Point(13, 38)
        Me.Lbl_Nonstop2_45.Name = "Lbl_Nonstop2_45"
        Me.Lbl_Nonstop2_45.Size = New System.Drawing.Size(107, 12)
        Me.Lbl_Nonstop2_45.TabIndex = 8
        Me.Lbl_Nonstop2_45.Text = "(処分担当者の氏名)"
        '
        'Lbl_Nonstop2_44
        '
        Me.Lbl_Nonstop2_44.AutoSize = True
        Me.Lbl_Nonstop2_44.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_44.Location = New System.Drawing.Point(13, 18)
        Me.Lbl_Nonstop2_44.Name = "Lbl_Nonstop2_44"
        Me.Lbl_Nonstop2_44.Size = New System.Drawing.Size(129, 12)
        Me.Lbl_Nonstop2_44.TabIndex = 7
        Me.Lbl_Nonstop2_44.Text = "(受託者の氏名又は名称)"
        '
        'GB_A_Nonstop2_11
        '
        Me.GB_A_Nonstop2_11.Border3D = False
        Me.GB_A_Nonstop2_11.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop2_11.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop2_11.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop2_11.BorderWidth = 1
        Me.GB_A_Nonstop2_11.Controls.Add(Me.Txt_Nonstop2_57)
        Me.GB_A_Nonstop2_11.Controls.Add(Me.Txt_Nonstop2_56)
        Me.GB_A_Nonstop2_11.Controls.Add(Me.Lbl_Nonstop2_39)
        Me.GB_A_Nonstop2_11.Controls.Add(Me.Txt_Nonstop2_55)
        Me.GB_A_Nonstop2_11.Controls.Add(Me.Lbl_Nonstop2_38)
        Me.GB_A_Nonstop2_11.Controls.Add(Me.Txt_Nonstop2_54)
        Me.GB_A_Nonstop2_11.Controls.Add(Me.Lbl_Nonstop2_37)
        Me.GB_A_Nonstop2_11.Controls.Add(Me.Txt_Nonstop2_53)
        Me.GB_A_Nonstop2_11.Controls.Add(Me.Lbl_Nonstop2_36)
        Me.GB_A_Nonstop2_11.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop2_11.Location = New System.Drawing.Point(464, 130)
        Me.GB_A_Nonstop2_11.Name = "GB_A_Nonstop2_11"
        Me.GB_A_Nonstop2_11.Size = New System.Drawing.Size(430, 115)
        Me.GB_A_Nonstop2_11.TabIndex = 14
        Me.GB_A_Nonstop2_11.TabStop = False
        Me.GB_A_Nonstop2_11.Text = "積替え又は保管"
        Me.GB_A_Nonstop2_11.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Border
        '
        'Txt_Nonstop2_57
        '
        Me.Txt_Nonstop2_57.Location = New System.Drawing.Point(55, 87)
        Me.Txt_Nonstop2_57.Name = "Txt_Nonstop2_57"
        Me.Txt_Nonstop2_57.Size = New System.Drawing.Size(363, 19)
        Me.Txt_Nonstop2_57.TabIndex = 17
        '
        'Txt_Nonstop2_56
        '
        Me.Txt_Nonstop2_56.Location = New System.Drawing.Point(55, 66)
        Me.Txt_Nonstop2_56.Name = "Txt_Nonstop2_56"
        Me.Txt_Nonstop2_56.Size = New System.Drawing.Size(363, 19)
        Me.Txt_Nonstop2_56.TabIndex = 16
        Me.Txt_Nonstop2_56.Text = "サンプル県見本市架空町1-2-3"
        '
        'Lbl_Nonstop2_39
        '
        Me.Lbl_Nonstop2_39.AutoSize = True
        Me.Lbl_Nonstop2_39.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_39.Location = New System.Drawing.Point(8, 71)
        Me.Lbl_Nonstop2_39.Name = "Lbl_Nonstop2_39"
        Me.Lbl_Nonstop2_39.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Nonstop2_39.TabIndex = 15
        Me.Lbl_Nonstop2_39.Text = "所在地"
        '
        'Txt_Nonstop2_55
        '
        Me.Txt_Nonstop2_55.Location = New System.Drawing.Point(193, 40)
        Me.Txt_Nonstop2_55.Name = "Txt_Nonstop2_55"
        Me.Txt_Nonstop2_55.Size = New System.Drawing.Size(225, 19)
        Me.Txt_Nonstop2_55.TabIndex = 11
        Me.Txt_Nonstop2_55.Text = "000-000-0000 0000"
        '
        'Lbl_Nonstop2_38
        '
        Me.Lbl_Nonstop2_38.AutoSize = True
        Me.Lbl_Nonstop2_38.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_38.Location = New System.Drawing.Point(134, 44)
        Me.Lbl_Nonstop2_38.Name = "Lbl_Nonstop2_38"
        Me.Lbl_Nonstop2_38.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop2_38.TabIndex = 10
        Me.Lbl_Nonstop2_38.Text = "電話番号"
        '
        'Txt_Nonstop2_54
        '
        Me.Txt_Nonstop2_54.Location = New System.Drawing.Point(55, 40)
        Me.Txt_Nonstop2_54.Name = "Txt_Nonstop2_54"
        Me.Txt_Nonstop2_54.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Nonstop2_54.TabIndex = 9
        Me.Txt_Nonstop2_54.Text = "999-9999"
        '
        'Lbl_Nonstop2_37
        '
        Me.Lbl_Nonstop2_37.AutoSize = True
        Me.Lbl_Nonstop2_37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_37.Location = New System.Drawing.Point(8, 44)
        Me.Lbl_Nonstop2_37.Name = "Lbl_Nonstop2_37"
        Me.Lbl_Nonstop2_37.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Nonstop2_37.TabIndex = 8
        Me.Lbl_Nonstop2_37.Text = "〒"
        '
        'Txt_Nonstop2_53
        '
        Me.Txt_Nonstop2_53.Location = New System.Drawing.Point(55, 16)
        Me.Txt_Nonstop2_53.Name = "Txt_Nonstop2_53"
        Me.Txt_Nonstop2_53.Size = New System.Drawing.Size(363, 19)
        Me.Txt_Nonstop2_53.TabIndex = 7
        '
        'Lbl_Nonstop2_36
        '
        Me.Lbl_Nonstop2_36.AutoSize = True
        Me.Lbl_Nonstop2_36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_36.Location = New System.Drawing.Point(8, 20)
        Me.Lbl_Nonstop2_36.Name = "Lbl_Nonstop2_36"
        Me.Lbl_Nonstop2_36.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop2_36.TabIndex = 6
        Me.Lbl_Nonstop2_36.Text = "名称"
        '
        'GB_A_Nonstop2_10
        '
        Me.GB_A_Nonstop2_10.Border3D = False
        Me.GB_A_Nonstop2_10.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop2_10.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop2_10.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop2_10.BorderWidth = 1
        Me.GB_A_Nonstop2_10.Controls.Add(Me.Txt_Nonstop2_52)
        Me.GB_A_Nonstop2_10.Controls.Add(Me.Txt_Nonstop2_51)
        Me.GB_A_Nonstop2_10.Controls.Add(Me.Lbl_Nonstop2_35)
        Me.GB_A_Nonstop2_10.Controls.Add(Me.Txt_Nonstop2_50)
        Me.GB_A_Nonstop2_10.Controls.Add(Me.Lbl_Nonstop2_34)
        Me.GB_A_Nonstop2_10.Controls.Add(Me.Txt_Nonstop2_49)
        Me.GB_A_Nonstop2_10.Controls.Add(Me.Lbl_Nonstop2_33)
        Me.GB_A_Nonstop2_10.Controls.Add(Me.Txt_Nonstop2_48)
        Me.GB_A_Nonstop2_10.Controls.Add(Me.Lbl_Nonstop2_32)
        Me.GB_A_Nonstop2_10.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop2_10.Location = New System.Drawing.Point(17, 130)
        Me.GB_A_Nonstop2_10.Name = "GB_A_Nonstop2_10"
        Me.GB_A_Nonstop2_10.Size = New System.Drawing.Size(430, 115)
        Me.GB_A_Nonstop2_10.TabIndex = 13
        Me.GB_A_Nonstop2_10.TabStop = False
        Me.GB_A_Nonstop2_10.Text = "処分受託者"
        Me.GB_A_Nonstop2_10.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Border
        '
        'Txt_Nonstop2_52
        '
        Me.Txt_Nonstop2_52.Location = New System.Drawing.Point(89, 87)
        Me.Txt_Nonstop2_52.Name = "Txt_Nonstop2_52"
        Me.Txt_Nonstop2_52.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Nonstop2_52.TabIndex = 17
        '
        'Txt_Nonstop2_51
        '
        Me.Txt_Nonstop2_51.Location = New System.Drawing.Point(89, 66)
        Me.Txt_Nonstop2_51.Name = "Txt_Nonstop2_51"
        Me.Txt_Nonstop2_51.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Nonstop2_51.TabIndex = 16
        Me.Txt_Nonstop2_51.Text = "サンプル県見本市架空町1-2-3"
        '
        'Lbl_Nonstop2_35
        '
        Me.Lbl_Nonstop2_35.AutoSize = True
        Me.Lbl_Nonstop2_35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_35.Location = New System.Drawing.Point(8, 71)
        Me.Lbl_Nonstop2_35.Name = "Lbl_Nonstop2_35"
        Me.Lbl_Nonstop2_35.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop2_35.TabIndex = 15
        Me.Lbl_Nonstop2_35.Text = "住所"
        '
        'Txt_Nonstop2_50
        '
        Me.Txt_Nonstop2_50.Location = New System.Drawing.Point(234, 40)
        Me.Txt_Nonstop2_50.Name = "Txt_Nonstop2_50"
        Me.Txt_Nonstop2_50.Size = New System.Drawing.Size(183, 19)
        Me.Txt_Nonstop2_50.TabIndex = 11
        Me.Txt_Nonstop2_50.Text = "000-000-0000 0000"
        '
        'Lbl_Nonstop2_34
        '
        Me.Lbl_Nonstop2_34.AutoSize = True
        Me.Lbl_Nonstop2_34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_34.Location = New System.Drawing.Point(175, 44)
        Me.Lbl_Nonstop2_34.Name = "Lbl_Nonstop2_34"
        Me.Lbl_Nonstop2_34.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop2_34.TabIndex = 10
        Me.Lbl_Nonstop2_34.Text = "電話番号"
        '
        'Txt_Nonstop2_49
        '
        Me.Txt_Nonstop2_49.Location = New System.Drawing.Point(89, 40)
        Me.Txt_Nonstop2_49.Name = "Txt_Nonstop2_49"
        Me.Txt_Nonstop2_49.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Nonstop2_49.TabIndex = 9
        Me.Txt_Nonstop2_49.Text = "999-9999"
        '
        'Lbl_Nonstop2_33
        '
        Me.Lbl_Nonstop2_33.AutoSize = True
        Me.Lbl_Nonstop2_33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_33.Location = New System.Drawing.Point(8, 44)
        Me.Lbl_Nonstop2_33.Name = "Lbl_Nonstop2_33"
        Me.Lbl_Nonstop2_33.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Nonstop2_33.TabIndex = 8
        Me.Lbl_Nonstop2_33.Text = "〒"
        '
        'Txt_Nonstop2_48
        '
        Me.Txt_Nonstop2_48.Location = New System.Drawing.Point(89, 16)
        Me.Txt_Nonstop2_48.Name = "Txt_Nonstop2_48"
        Me.Txt_Nonstop2_48.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Nonstop2_48.TabIndex = 7
        '
        'Lbl_Nonstop2_32
        '
        Me.Lbl_Nonstop2_32.AutoSize = True
        Me.Lbl_Nonstop2_32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_32.Location = New System.Drawing.Point(8, 20)
        Me.Lbl_Nonstop2_32.Name = "Lbl_Nonstop2_32"
        Me.Lbl_Nonstop2_32.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_Nonstop2_32.TabIndex = 6
        Me.Lbl_Nonstop2_32.Text = "氏名又は名称"
        '
        'GB_A_Nonstop2_9
        '
        Me.GB_A_Nonstop2_9.Border3D = False
        Me.GB_A_Nonstop2_9.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop2_9.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop2_9.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop2_9.BorderWidth = 1
        Me.GB_A_Nonstop2_9.Controls.Add(Me.Txt_Nonstop2_47)
        Me.GB_A_Nonstop2_9.Controls.Add(Me.Txt_Nonstop2_46)
        Me.GB_A_Nonstop2_9.Controls.Add(Me.Lbl_Nonstop2_31)
        Me.GB_A_Nonstop2_9.Controls.Add(Me.Txt_Nonstop2_45)
        Me.GB_A_Nonstop2_9.Controls.Add(Me.Lbl_Nonstop2_30)
        Me.GB_A_Nonstop2_9.Controls.Add(Me.Txt_Nonstop2_44)
        Me.GB_A_Nonstop2_9.Controls.Add(Me.Lbl_Nonstop2_29)
        Me.GB_A_Nonstop2_9.Controls.Add(Me.Txt_Nonstop2_43)
        Me.GB_A_Nonstop2_9.Controls.Add(Me.Lbl_Nonstop2_28)
        Me.GB_A_Nonstop2_9.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop2_9.Location = New System.Drawing.Point(464, 9)
        Me.GB_A_Nonstop2_9.Name = "GB_A_Nonstop2_9"
        Me.GB_A_Nonstop2_9.Size = New System.Drawing.Size(430, 115)
        Me.GB_A_Nonstop2_9.TabIndex = 12
        Me.GB_A_Nonstop2_9.TabStop = False
        Me.GB_A_Nonstop2_9.Text = "運搬先の事業場(処分事業場)"
        Me.GB_A_Nonstop2_9.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Border
        '
        'Txt_Nonstop2_47
        '
        Me.Txt_Nonstop2_47.Location = New System.Drawing.Point(55, 87)
        Me.Txt_Nonstop2_47.Name = "Txt_Nonstop2_47"
        Me.Txt_Nonstop2_47.Size = New System.Drawing.Size(363, 19)
        Me.Txt_Nonstop2_47.TabIndex = 17
        '
        'Txt_Nonstop2_46
        '
        Me.Txt_Nonstop2_46.Location = New System.Drawing.Point(55, 66)
        Me.Txt_Nonstop2_46.Name = "Txt_Nonstop2_46"
        Me.Txt_Nonstop2_46.Size = New System.Drawing.Size(363, 19)
        Me.Txt_Nonstop2_46.TabIndex = 16
        Me.Txt_Nonstop2_46.Text = "サンプル県見本市架空町1-2-3"
        '
        'Lbl_Nonstop2_31
        '
        Me.Lbl_Nonstop2_31.AutoSize = True
        Me.Lbl_Nonstop2_31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_31.Location = New System.Drawing.Point(8, 71)
        Me.Lbl_Nonstop2_31.Name = "Lbl_Nonstop2_31"
        Me.Lbl_Nonstop2_31.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Nonstop2_31.TabIndex = 15
        Me.Lbl_Nonstop2_31.Text = "所在地"
        '
        'Txt_Nonstop2_45
        '
        Me.Txt_Nonstop2_45.Location = New System.Drawing.Point(193, 40)
        Me.Txt_Nonstop2_45.Name = "Txt_Nonstop2_45"
        Me.Txt_Nonstop2_45.Size = New System.Drawing.Size(225, 19)
        Me.Txt_Nonstop2_45.TabIndex = 11
        Me.Txt_Nonstop2_45.Text = "000-000-0000 0000"
        '
        'Lbl_Nonstop2_30
        '
        Me.Lbl_Nonstop2_30.AutoSize = True
        Me.Lbl_Nonstop2_30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_30.Location = New System.Drawing.Point(134, 44)
        Me.Lbl_Nonstop2_30.Name = "Lbl_Nonstop2_30"
        Me.Lbl_Nonstop2_30.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop2_30.TabIndex = 10
        Me.Lbl_Nonstop2_30.Text = "電話番号"
        '
        'Txt_Nonstop2_44
        '
        Me.Txt_Nonstop2_44.Location = New System.Drawing.Point(55, 40)
        Me.Txt_Nonstop2_44.Name = "Txt_Nonstop2_44"
        Me.Txt_Nonstop2_44.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Nonstop2_44.TabIndex = 9
        Me.Txt_Nonstop2_44.Text = "999-9999"
        '
        'Lbl_Nonstop2_29
        '
        Me.Lbl_Nonstop2_29.AutoSize = True
        Me.Lbl_Nonstop2_29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_29.Location = New System.Drawing.Point(8, 44)
        Me.Lbl_Nonstop2_29.Name = "Lbl_Nonstop2_29"
        Me.Lbl_Nonstop2_29.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Nonstop2_29.TabIndex = 8
        Me.Lbl_Nonstop2_29.Text = "〒"
        '
        'Txt_Nonstop2_43
        '
        Me.Txt_Nonstop2_43.Location = New System.Drawing.Point(55, 16)
        Me.Txt_Nonstop2_43.Name = "Txt_Nonstop2_43"
        Me.Txt_Nonstop2_43.Size = New System.Drawing.Size(363, 19)
        Me.Txt_Nonstop2_43.TabIndex = 7
        '
        'Lbl_Nonstop2_28
        '
        Me.Lbl_Nonstop2_28.AutoSize = True
        Me.Lbl_Nonstop2_28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_28.Location = New System.Drawing.Point(8, 20)
        Me.Lbl_Nonstop2_28.Name = "Lbl_Nonstop2_28"
        Me.Lbl_Nonstop2_28.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop2_28.TabIndex = 6
        Me.Lbl_Nonstop2_28.Text = "名称"
        '
        'GB_A_Nonstop2_8
        '
        Me.GB_A_Nonstop2_8.Border3D = False
        Me.GB_A_Nonstop2_8.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop2_8.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop2_8.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop2_8.BorderWidth = 1
        Me.GB_A_Nonstop2_8.Controls.Add(Me.Txt_Nonstop2_42)
        Me.GB_A_Nonstop2_8.Controls.Add(Me.Txt_Nonstop2_41)
        Me.GB_A_Nonstop2_8.Controls.Add(Me.Lbl_Nonstop2_27)
        Me.GB_A_Nonstop2_8.Controls.Add(Me.Txt_Nonstop2_40)
        Me.GB_A_Nonstop2_8.Controls.Add(Me.Lbl_Nonstop2_26)
        Me.GB_A_Nonstop2_8.Controls.Add(Me.Txt_Nonstop2_39)
        Me.GB_A_Nonstop2_8.Controls.Add(Me.Lbl_Nonstop2_25)
        Me.GB_A_Nonstop2_8.Controls.Add(Me.Txt_Nonstop2_38)
        Me.GB_A_Nonstop2_8.Controls.Add(Me.Lbl_Nonstop2_24)
        Me.GB_A_Nonstop2_8.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop2_8.Location = New System.Drawing.Point(17, 9)
        Me.GB_A_Nonstop2_8.Name = "GB_A_Nonstop2_8"
        Me.GB_A_Nonstop2_8.Size = New System.Drawing.Size(430, 115)
        Me.GB_A_Nonstop2_8.TabIndex = 11
        Me.GB_A_Nonstop2_8.TabStop = False
        Me.GB_A_Nonstop2_8.Text = "運搬受託者"
        Me.GB_A_Nonstop2_8.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Border
        '
        'Txt_Nonstop2_42
        '
        Me.Txt_Nonstop2_42.Location = New System.Drawing.Point(89, 87)
        Me.Txt_Nonstop2_42.Name = "Txt_Nonstop2_42"
        Me.Txt_Nonstop2_42.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Nonstop2_42.TabIndex = 17
        '
        'Txt_Nonstop2_41
        '
        Me.Txt_Nonstop2_41.Location = New System.Drawing.Point(89, 66)
        Me.Txt_Nonstop2_41.Name = "Txt_Nonstop2_41"
        Me.Txt_Nonstop2_41.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Nonstop2_41.TabIndex = 16
        Me.Txt_Nonstop2_41.Text = "サンプル県見本市架空町1-2-3"
        '
        'Lbl_Nonstop2_27
        '
        Me.Lbl_Nonstop2_27.AutoSize = True
        Me.Lbl_Nonstop2_27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_27.Location = New System.Drawing.Point(8, 71)
        Me.Lbl_Nonstop2_27.Name = "Lbl_Nonstop2_27"
        Me.Lbl_Nonstop2_27.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop2_27.TabIndex = 15
        Me.Lbl_Nonstop2_27.Text = "住所"
        '
        'Txt_Nonstop2_40
        '
        Me.Txt_Nonstop2_40.Location = New System.Drawing.Point(234, 40)
        Me.Txt_Nonstop2_40.Name = "Txt_Nonstop2_40"
        Me.Txt_Nonstop2_40.Size = New System.Drawing.Size(183, 19)
        Me.Txt_Nonstop2_40.TabIndex = 11
        Me.Txt_Nonstop2_40.Text = "000-000-0000 0000"
        '
        'Lbl_Nonstop2_26
        '
        Me.Lbl_Nonstop2_26.AutoSize = True
        Me.Lbl_Nonstop2_26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_26.Location = New System.Drawing.Point(175, 44)
        Me.Lbl_Nonstop2_26.Name = "Lbl_Nonstop2_26"
        Me.Lbl_Nonstop2_26.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop2_26.TabIndex = 10
        Me.Lbl_Nonstop2_26.Text = "電話番号"
        '
        'Txt_Nonstop2_39
        '
        Me.Txt_Nonstop2_39.Location = New System.Drawing.Point(89, 40)
        Me.Txt_Nonstop2_39.Name = "Txt_Nonstop2_39"
        Me.Txt_Nonstop2_39.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Nonstop2_39.TabIndex = 9
        Me.Txt_Nonstop2_39.Text = "999-9999"
        '
        'Lbl_Nonstop2_25
        '
        Me.Lbl_Nonstop2_25.AutoSize = True
        Me.Lbl_Nonstop2_25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_25.Location = New System.Drawing.Point(8, 44)
        Me.Lbl_Nonstop2_25.Name = "Lbl_Nonstop2_25"
        Me.Lbl_Nonstop2_25.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Nonstop2_25.TabIndex = 8
        Me.Lbl_Nonstop2_25.Text = "〒"
        '
        'Txt_Nonstop2_38
        '
        Me.Txt_Nonstop2_38.Location = New System.Drawing.Point(89, 16)
        Me.Txt_Nonstop2_38.Name = "Txt_Nonstop2_38"
        Me.Txt_Nonstop2_38.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Nonstop2_38.TabIndex = 7
        '
        'Lbl_Nonstop2_24
        '
        Me.Lbl_Nonstop2_24.AutoSize = True
        Me.Lbl_Nonstop2_24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_24.Location = New System.Drawing.Point(8, 20)
        Me.Lbl_Nonstop2_24.Name = "Lbl_Nonstop2_24"
        Me.Lbl_Nonstop2_24.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_Nonstop2_24.TabIndex = 6
        Me.Lbl_Nonstop2_24.Text = "氏名又は名称"
        '
        'GB_A_Nonstop2_14
        '
        Me.GB_A_Nonstop2_14.Border3D = False
        Me.GB_A_Nonstop2_14.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop2_14.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop2_14.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop2_14.BorderWidth = 1
        Me.GB_A_Nonstop2_14.Controls.Add(Me.Label2_66)
        Me.GB_A_Nonstop2_14.Controls.Add(Me.Lbl_Nonstop2_50)
        Me.GB_A_Nonstop2_14.Controls.Add(Me.Lbl_Nonstop2_49)
        Me.GB_A_Nonstop2_14.Controls.Add(Me.Lbl_Nonstop2_48)
        Me.GB_A_Nonstop2_14.Controls.Add(Me.Txt_Nonstop2_68)
        Me.GB_A_Nonstop2_14.Controls.Add(Me.Txt_Nonstop2_67)
        Me.GB_A_Nonstop2_14.Controls.Add(Me.Txt_Nonstop2_66)
        Me.GB_A_Nonstop2_14.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop2_14.Location = New System.Drawing.Point(17, 389)
        Me.GB_A_Nonstop2_14.Name = "GB_A_Nonstop2_14"
        Me.GB_A_Nonstop2_14.Size = New System.Drawing.Size(877, 104)
        Me.GB_A_Nonstop2_14.TabIndex = 10
        Me.GB_A_Nonstop2_14.TabStop = False
        Me.GB_A_Nonstop2_14.Text = "最終処分を行った場所"
        Me.GB_A_Nonstop2_14.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Border
        '
        'Label2_66
        '
        Me.Label2_66.AutoSize = True
        Me.Label2_66.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2_66.Location = New System.Drawing.Point(146, 16)
        Me.Label2_66.Name = "Label2_66"
        Me.Label2_66.Size = New System.Drawing.Size(295, 12)
        Me.Label2_66.TabIndex = 51
        Me.Label2_66.Text = "(委託契約書記載の場所にあっては委託契約書記載の番号)"
        '
        'Lbl_Nonstop2_50
        '
        Me.Lbl_Nonstop2_50.AutoSize = True
        Me.Lbl_Nonstop2_50.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_50.Location = New System.Drawing.Point(13, 80)
        Me.Lbl_Nonstop2_50.Name = "Lbl_Nonstop2_50"
        Me.Lbl_Nonstop2_50.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop2_50.TabIndex = 50
        Me.Lbl_Nonstop2_50.Text = "電話番号"
        '
        'Lbl_Nonstop2_49
        '
        Me.Lbl_Nonstop2_49.AutoSize = True
        Me.Lbl_Nonstop2_49.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_49.Location = New System.Drawing.Point(13, 59)
        Me.Lbl_Nonstop2_49.Name = "Lbl_Nonstop2_49"
        Me.Lbl_Nonstop2_49.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Nonstop2_49.TabIndex = 49
        Me.Lbl_Nonstop2_49.Text = "所在地"
        '
        'Lbl_Nonstop2_48
        '
        Me.Lbl_Nonstop2_48.AutoSize = True
        Me.Lbl_Nonstop2_48.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_48.Location = New System.Drawing.Point(13, 37)
        Me.Lbl_Nonstop2_48.Name = "Lbl_Nonstop2_48"
        Me.Lbl_Nonstop2_48.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop2_48.TabIndex = 48
        Me.Lbl_Nonstop2_48.Text = "名称"
        '
        'Txt_Nonstop2_68
        '
        Me.Txt_Nonstop2_68.Location = New System.Drawing.Point(148, 77)
        Me.Txt_Nonstop2_68.Name = "Txt_Nonstop2_68"
        Me.Txt_Nonstop2_68.Size = New System.Drawing.Size(481, 19)
        Me.Txt_Nonstop2_68.TabIndex = 47
        '
        'Txt_Nonstop2_67
        '
        Me.Txt_Nonstop2_67.Location = New System.Drawing.Point(148, 56)
        Me.Txt_Nonstop2_67.Name = "Txt_Nonstop2_67"
        Me.Txt_Nonstop2_67.Size = New System.Drawing.Size(481, 19)
        Me.Txt_Nonstop2_67.TabIndex = 46
        '
        'Txt_Nonstop2_66
        '
        Me.Txt_Nonstop2_66.Location = New System.Drawing.Point(148, 35)
        Me.Txt_Nonstop2_66.Name = "Txt_Nonstop2_66"
        Me.Txt_Nonstop2_66.Size = New System.Drawing.Size(481, 19)
        Me.Txt_Nonstop2_66.TabIndex = 45
        '
        'GB_A_Nonstop2_12
        '
        Me.GB_A_Nonstop2_12.Border3D = False
        Me.GB_A_Nonstop2_12.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop2_12.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop2_12.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop2_12.BorderWidth = 1
        Me.GB_A_Nonstop2_12.Controls.Add(Me.Txt_Nonstop2_61)
        Me.GB_A_Nonstop2_12.Controls.Add(Me.Btn_Nonstop2_2)
        Me.GB_A_Nonstop2_12.Controls.Add(Me.Txt_Nonstop2_60)
        Me.GB_A_Nonstop2_12.Controls.Add(Me.Lbl_Nonstop2_43)
        Me.GB_A_Nonstop2_12.Controls.Add(Me.Lbl_Nonstop2_42)
        Me.GB_A_Nonstop2_12.Controls.Add(Me.Txt_Nonstop2_59)
        Me.GB_A_Nonstop2_12.Controls.Add(Me.Txt_Nonstop2_58)
        Me.GB_A_Nonstop2_12.Controls.Add(Me.Lbl_Nonstop2_41)
        Me.GB_A_Nonstop2_12.Controls.Add(Me.Lbl_Nonstop2_40)
        Me.GB_A_Nonstop2_12.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop2_12.Location = New System.Drawing.Point(17, 251)
        Me.GB_A_Nonstop2_12.Name = "GB_A_Nonstop2_12"
        Me.GB_A_Nonstop2_12.Size = New System.Drawing.Size(877, 63)
        Me.GB_A_Nonstop2_12.TabIndex = 8
        Me.GB_A_Nonstop2_12.TabStop = False
        Me.GB_A_Nonstop2_12.Text = "運搬の受託"
        Me.GB_A_Nonstop2_12.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Border
        '
        'Txt_Nonstop2_61
        '
        Me.Txt_Nonstop2_61.Location = New System.Drawing.Point(764, 35)
        Me.Txt_Nonstop2_61.Name = "Txt_Nonstop2_61"
        Me.Txt_Nonstop2_61.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Nonstop2_61.TabIndex = 15
        '
        'Btn_Nonstop2_2
        '
        Me.Btn_Nonstop2_2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop2_2.Image = My.Resources.Resources.T3
        Me.Btn_Nonstop2_2.Location = New System.Drawing.Point(840, 14)
        Me.Btn_Nonstop2_2.Name = "Btn_Nonstop2_2"
        Me.Btn_Nonstop2_2.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop2_2.TabIndex = 14
        Me.Btn_Nonstop2_2.TabStop = False
        Me.Btn_Nonstop2_2.UseVisualStyleBackColor = True
        '
        'Txt_Nonstop2_60
        '
        Me.Txt_Nonstop2_60.Location = New System.Drawing.Point(764, 13)
        Me.Txt_Nonstop2_60.Name = "Txt_Nonstop2_60"
        Me.Txt_Nonstop2_60.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Nonstop2_60.TabIndex = 13
        Me.Txt_Nonstop2_60.Text = "9999/99/99"
        '
        'Lbl_Nonstop2_43
        '
        Me.Lbl_Nonstop2_43.AutoSize = True
        Me.Lbl_Nonstop2_43.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_43.Location = New System.Drawing.Point(638, 38)
        Me.Lbl_Nonstop2_43.Name = "Lbl_Nonstop2_43"
        Me.Lbl_Nonstop2_43.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_Nonstop2_43.TabIndex = 12
        Me.Lbl_Nonstop2_43.Text = "有価物拾集量"
        '
        'Lbl_Nonstop2_42
        '
        Me.Lbl_Nonstop2_42.AutoSize = True
        Me.Lbl_Nonstop2_42.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_42.Location = New System.Drawing.Point(638, 18)
        Me.Lbl_Nonstop2_42.Name = "Lbl_Nonstop2_42"
        Me.Lbl_Nonstop2_42.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_Nonstop2_42.TabIndex = 11
        Me.Lbl_Nonstop2_42.Text = "運搬終了年月日"
        '
        'Txt_Nonstop2_59
        '
        Me.Txt_Nonstop2_59.Location = New System.Drawing.Point(148, 35)
        Me.Txt_Nonstop2_59.Name = "Txt_Nonstop2_59"
        Me.Txt_Nonstop2_59.Size = New System.Drawing.Size(481, 19)
        Me.Txt_Nonstop2_59.TabIndex = 10
        '
        'Txt_Nonstop2_58
        '
        Me.Txt_Nonstop2_58.Location = New System.Drawing.Point(148, 13)
        Me.Txt_Nonstop2_58.Name = "Txt_Nonstop2_58"
        Me.Txt_Nonstop2_58.Size = New System.Drawing.Size(481, 19)
        Me.Txt_Nonstop2_58.TabIndex = 9
        '
        'Lbl_Nonstop2_41
        '
        Me.Lbl_Nonstop2_41.AutoSize = True
        Me.Lbl_Nonstop2_41.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_41.Location = New System.Drawing.Point(13, 38)
        Me.Lbl_Nonstop2_41.Name = "Lbl_Nonstop2_41"
        Me.Lbl_Nonstop2_41.Size = New System.Drawing.Size(107, 12)
        Me.Lbl_Nonstop2_41.TabIndex = 8
        Me.Lbl_Nonstop2_41.Text = "(運搬担当者の氏名)"
        '
        'Lbl_Nonstop2_40
        '
        Me.Lbl_Nonstop2_40.AutoSize = True
        Me.Lbl_Nonstop2_40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_40.Location = New System.Drawing.Point(13, 18)
        Me.Lbl_Nonstop2_40.Name = "Lbl_Nonstop2_40"
        Me.Lbl_Nonstop2_40.Size = New System.Drawing.Size(129, 12)
        Me.Lbl_Nonstop2_40.TabIndex = 7
        Me.Lbl_Nonstop2_40.Text = "(受託者の氏名又は名称)"
        '
        'TabPage2_5
        '
        Me.TabPage2_5.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2_5.Controls.Add(Me.GB_A_Nonstop2_15)
        Me.TabPage2_5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2_5.Name = "TabPage2_5"
        Me.TabPage2_5.Size = New System.Drawing.Size(913, 498)
        Me.TabPage2_5.TabIndex = 4
        Me.TabPage2_5.Text = "照合確認"
        '
        'GB_A_Nonstop2_15
        '
        Me.GB_A_Nonstop2_15.Border3D = False
        Me.GB_A_Nonstop2_15.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop2_15.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop2_15.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop2_15.BorderWidth = 1
        Me.GB_A_Nonstop2_15.Controls.Add(Me.P_Manifest_IndustrialWaste_A_Nonstop2)
        Me.GB_A_Nonstop2_15.Controls.Add(Me.Btn_Nonstop2_7)
        Me.GB_A_Nonstop2_15.Controls.Add(Me.Txt_Nonstop2_71)
        Me.GB_A_Nonstop2_15.Controls.Add(Me.Lbl_Nonstop2_53)
        Me.GB_A_Nonstop2_15.Controls.Add(Me.Btn_Nonstop2_6)
        Me.GB_A_Nonstop2_15.Controls.Add(Me.Txt_Nonstop2_70)
        Me.GB_A_Nonstop2_15.Controls.Add(Me.Lbl_Nonstop2_52)
        Me.GB_A_Nonstop2_15.Controls.Add(Me.Btn_Nonstop2_5)
        Me.GB_A_Nonstop2_15.Controls.Add(Me.Txt_Nonstop2_69)
        Me.GB_A_Nonstop2_15.Controls.Add(Me.Lbl_Nonstop2_51)
        Me.GB_A_Nonstop2_15.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop2_15.Location = New System.Drawing.Point(17, 9)
    End Sub

End Class

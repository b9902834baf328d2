Partial Class Form1
    Inherits System.Windows.Forms.Form

    '注: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart17()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'Txt_Nonstop_45
        '
        Txt_Nonstop_45.Size = New Size(225, 19)
        Txt_Nonstop_45.TabIndex = 11
        Txt_Nonstop_45.Text = "000-000-0000 1234"
        '
        'Lbl_Nonstop_30
        '
        Lbl_Nonstop_30.AutoSize = True
        Lbl_Nonstop_30.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Lbl_Nonstop_30.Location = New Point(134, 44)
        Lbl_Nonstop_30.Name = "Lbl_Nonstop_30"
        Lbl_Nonstop_30.Size = New Size(53, 12)
        Lbl_Nonstop_30.TabIndex = 10
        Lbl_Nonstop_30.Text = "電話番号"
        '
        'Txt_Nonstop_44
        '
        Txt_Nonstop_44.Location = New Point(55, 40)
        Txt_Nonstop_44.Name = "Txt_Nonstop_44"
        Txt_Nonstop_44.Size = New Size(59, 19)
        Txt_Nonstop_44.TabIndex = 9
        Txt_Nonstop_44.Text = "999-9999"
        '
        'Lbl_Nonstop_29
        '
        Lbl_Nonstop_29.AutoSize = True
        Lbl_Nonstop_29.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Lbl_Nonstop_29.Location = New Point(8, 44)
        Lbl_Nonstop_29.Name = "Lbl_Nonstop_29"
        Lbl_Nonstop_29.Size = New Size(17, 12)
        Lbl_Nonstop_29.TabIndex = 8
        Lbl_Nonstop_29.Text = "〒"
        '
        'Txt_Nonstop_43
        '
        Txt_Nonstop_43.Location = New Point(55, 16)
        Txt_Nonstop_43.Name = "Txt_Nonstop_43"
        Txt_Nonstop_43.Size = New Size(363, 19)
        Txt_Nonstop_43.TabIndex = 7
        '
        'Lbl_Nonstop_28
        '
        Lbl_Nonstop_28.AutoSize = True
        Lbl_Nonstop_28.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Lbl_Nonstop_28.Location = New Point(8, 20)
        Lbl_Nonstop_28.Name = "Lbl_Nonstop_28"
        Lbl_Nonstop_28.Size = New Size(29, 12)
        Lbl_Nonstop_28.TabIndex = 6
        Lbl_Nonstop_28.Text = "名称"
        '
        'GB_A_Nonstop_8
        '
        GB_A_Nonstop_8.Border3D = False
        GB_A_Nonstop_8.Border3DStyle = Border3DStyle.Adjust
        GB_A_Nonstop_8.BorderColor = Color.White
        GB_A_Nonstop_8.BorderStyle = ButtonBorderStyle.Solid
        GB_A_Nonstop_8.BorderWidth = 1
        GB_A_Nonstop_8.Controls.Add(Txt_Nonstop_42)
        GB_A_Nonstop_8.Controls.Add(Txt_Nonstop_41)
        GB_A_Nonstop_8.Controls.Add(Lbl_Nonstop_27)
        GB_A_Nonstop_8.Controls.Add(Txt_Nonstop_40)
        GB_A_Nonstop_8.Controls.Add(Lbl_Nonstop_26)
        GB_A_Nonstop_8.Controls.Add(Txt_Nonstop_39)
        GB_A_Nonstop_8.Controls.Add(Lbl_Nonstop_25)
        GB_A_Nonstop_8.Controls.Add(Txt_Nonstop_38)
        GB_A_Nonstop_8.Controls.Add(Lbl_Nonstop_24)
        GB_A_Nonstop_8.GBBackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        GB_A_Nonstop_8.Location = New Point(17, 9)
        GB_A_Nonstop_8.Name = "GB_A_Nonstop_8"
        GB_A_Nonstop_8.Size = New Size(430, 115)
        GB_A_Nonstop_8.TabIndex = 11
        GB_A_Nonstop_8.TabStop = False
        GB_A_Nonstop_8.Text = "運搬受託者"
        GB_A_Nonstop_8.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Normal
        '
        'Txt_Nonstop_42
        '
        Txt_Nonstop_42.Location = New Point(89, 87)
        Txt_Nonstop_42.Name = "Txt_Nonstop_42"
        Txt_Nonstop_42.Size = New Size(328, 19)
        Txt_Nonstop_42.TabIndex = 17
        '
        'Txt_Nonstop_41
        '
        Txt_Nonstop_41.Location = New Point(89, 66)
        Txt_Nonstop_41.Name = "Txt_Nonstop_41"
        Txt_Nonstop_41.Size = New Size(328, 19)
        Txt_Nonstop_41.TabIndex = 16
        Txt_Nonstop_41.Text = "東京都千代田区見本町1-2-3"
        '
        'Lbl_Nonstop_27
        '
        Lbl_Nonstop_27.AutoSize = True
        Lbl_Nonstop_27.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Lbl_Nonstop_27.Location = New Point(8, 71)
        Lbl_Nonstop_27.Name = "Lbl_Nonstop_27"
        Lbl_Nonstop_27.Size = New Size(29, 12)
        Lbl_Nonstop_27.TabIndex = 15
        Lbl_Nonstop_27.Text = "住所"
        '
        'Txt_Nonstop_40
        '
        Txt_Nonstop_40.Location = New Point(234, 40)
        Txt_Nonstop_40.Name = "Txt_Nonstop_40"
        Txt_Nonstop_40.Size = New Size(183, 19)
        Txt_Nonstop_40.TabIndex = 11
        Txt_Nonstop_40.Text = "000-000-0000 1234"
        '
        'Lbl_Nonstop_26
        '
        Lbl_Nonstop_26.AutoSize = True
        Lbl_Nonstop_26.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Lbl_Nonstop_26.Location = New Point(175, 44)
        Lbl_Nonstop_26.Name = "Lbl_Nonstop_26"
        Lbl_Nonstop_26.Size = New Size(53, 12)
        Lbl_Nonstop_26.TabIndex = 10
        Lbl_Nonstop_26.Text = "電話番号"
        '
        'Txt_Nonstop_39
        '
        Txt_Nonstop_39.Location = New Point(89, 40)
        Txt_Nonstop_39.Name = "Txt_Nonstop_39"
        Txt_Nonstop_39.Size = New Size(59, 19)
        Txt_Nonstop_39.TabIndex = 9
        Txt_Nonstop_39.Text = "999-9999"
        '
        'Lbl_Nonstop_25
        '
        Lbl_Nonstop_25.AutoSize = True
        Lbl_Nonstop_25.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Lbl_Nonstop_25.Location = New Point(8, 44)
        Lbl_Nonstop_25.Name = "Lbl_Nonstop_25"
        Lbl_Nonstop_25.Size = New Size(17, 12)
        Lbl_Nonstop_25.TabIndex = 8
        Lbl_Nonstop_25.Text = "〒"
        '
        'Txt_Nonstop_38
        '
        Txt_Nonstop_38.Location = New Point(89, 16)
        Txt_Nonstop_38.Name = "Txt_Nonstop_38"
        Txt_Nonstop_38.Size = New Size(328, 19)
        Txt_Nonstop_38.TabIndex = 7
        '
        'Lbl_Nonstop_24
        '
        Lbl_Nonstop_24.AutoSize = True
        Lbl_Nonstop_24.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Lbl_Nonstop_24.Location = New Point(8, 20)
        Lbl_Nonstop_24.Name = "Lbl_Nonstop_24"
        Lbl_Nonstop_24.Size = New Size(75, 12)
        Lbl_Nonstop_24.TabIndex = 6
        Lbl_Nonstop_24.Text = "氏名又は名称"
        '
        'GB_A_Nonstop_14
        '
        GB_A_Nonstop_14.Border3D = False
        GB_A_Nonstop_14.Border3DStyle = Border3DStyle.Adjust
        GB_A_Nonstop_14.BorderColor = Color.White
        GB_A_Nonstop_14.BorderStyle = ButtonBorderStyle.Solid
        GB_A_Nonstop_14.BorderWidth = 1
        GB_A_Nonstop_14.Controls.Add(Label66)
        GB_A_Nonstop_14.Controls.Add(Lbl_Nonstop_50)
        GB_A_Nonstop_14.Controls.Add(Lbl_Nonstop_49)
        GB_A_Nonstop_14.Controls.Add(Lbl_Nonstop_48)
        GB_A_Nonstop_14.Controls.Add(Txt_Nonstop_68)
        GB_A_Nonstop_14.Controls.Add(Txt_Nonstop_67)
        GB_A_Nonstop_14.Controls.Add(Txt_Nonstop_66)
        GB_A_Nonstop_14.GBBackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        GB_A_Nonstop_14.Location = New Point(17, 389)
        GB_A_Nonstop_14.Name = "GB_A_Nonstop_14"
        GB_A_Nonstop_14.Size = New Size(877, 104)
        GB_A_Nonstop_14.TabIndex = 10
        GB_A_Nonstop_14.TabStop = False
        GB_A_Nonstop_14.Text = "最終処分を行った場所"
        GB_A_Nonstop_14.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Normal
        '
        'Label66
        '
        Label66.AutoSize = True
        Label66.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Label66.Location = New Point(146, 16)
        Label66.Name = "Label66"
        Label66.Size = New Size(295, 12)
        Label66.TabIndex = 51
        Label66.Text = "(委託契約書記載の場所にあっては委託契約書記載の番号)"
        '
        'Lbl_Nonstop_50
        '
        Lbl_Nonstop_50.AutoSize = True
        Lbl_Nonstop_50.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Lbl_Nonstop_50.Location = New Point(13, 80)
        Lbl_Nonstop_50.Name = "Lbl_Nonstop_50"
        Lbl_Nonstop_50.Size = New Size(53, 12)
        Lbl_Nonstop_50.TabIndex = 50
        Lbl_Nonstop_50.Text = "電話番号"
        '
        'Lbl_Nonstop_49
        '
        Lbl_Nonstop_49.AutoSize = True
        Lbl_Nonstop_49.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Lbl_Nonstop_49.Location = New Point(13, 59)
        Lbl_Nonstop_49.Name = "Lbl_Nonstop_49"
        Lbl_Nonstop_49.Size = New Size(41, 12)
        Lbl_Nonstop_49.TabIndex = 49
        Lbl_Nonstop_49.Text = "所在地"
        '
        'Lbl_Nonstop_48
        '
        Lbl_Nonstop_48.AutoSize = True
        Lbl_Nonstop_48.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Lbl_Nonstop_48.Location = New Point(13, 37)
        Lbl_Nonstop_48.Name = "Lbl_Nonstop_48"
        Lbl_Nonstop_48.Size = New Size(29, 12)
        Lbl_Nonstop_48.TabIndex = 48
        Lbl_Nonstop_48.Text = "名称"
        '
        'Txt_Nonstop_68
        '
        Txt_Nonstop_68.Location = New Point(148, 77)
        Txt_Nonstop_68.Name = "Txt_Nonstop_68"
        Txt_Nonstop_68.Size = New Size(481, 19)
        Txt_Nonstop_68.TabIndex = 47
        '
        'Txt_Nonstop_67
        '
        Txt_Nonstop_67.Location = New Point(148, 56)
        Txt_Nonstop_67.Name = "Txt_Nonstop_67"
        Txt_Nonstop_67.Size = New Size(481, 19)
        Txt_Nonstop_67.TabIndex = 46
        '
        'Txt_Nonstop_66
        '
        Txt_Nonstop_66.Location = New Point(148, 35)
        Txt_Nonstop_66.Name = "Txt_Nonstop_66"
        Txt_Nonstop_66.Size = New Size(481, 19)
        Txt_Nonstop_66.TabIndex = 45
        '
        'GB_A_Nonstop_12
        '
        GB_A_Nonstop_12.Border3D = False
        GB_A_Nonstop_12.Border3DStyle = Border3DStyle.Adjust
        GB_A_Nonstop_12.BorderColor = Color.White
        GB_A_Nonstop_12.BorderStyle = ButtonBorderStyle.Solid
        GB_A_Nonstop_12.BorderWidth = 1
        GB_A_Nonstop_12.Controls.Add(Txt_Nonstop_61)
        GB_A_Nonstop_12.Controls.Add(Btn_Nonstop_2)
        GB_A_Nonstop_12.Controls.Add(Txt_Nonstop_60)
        GB_A_Nonstop_12.Controls.Add(Lbl_Nonstop_43)
        GB_A_Nonstop_12.Controls.Add(Lbl_Nonstop_42)
        GB_A_Nonstop_12.Controls.Add(Txt_Nonstop_59)
        GB_A_Nonstop_12.Controls.Add(Txt_Nonstop_58)
        GB_A_Nonstop_12.Controls.Add(Lbl_Nonstop_41)
        GB_A_Nonstop_12.Controls.Add(Lbl_Nonstop_40)
        GB_A_Nonstop_12.GBBackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        GB_A_Nonstop_12.Location = New Point(17, 251)
        GB_A_Nonstop_12.Name = "GB_A_Nonstop_12"
        GB_A_Nonstop_12.Size = New Size(877, 63)
        GB_A_Nonstop_12.TabIndex = 8
        GB_A_Nonstop_12.TabStop = False
        GB_A_Nonstop_12.Text = "運搬の受託"
        GB_A_Nonstop_12.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Normal
        '
        'Txt_Nonstop_61
        '
        Txt_Nonstop_61.Location = New Point(764, 35)
        Txt_Nonstop_61.Name = "Txt_Nonstop_61"
        Txt_Nonstop_61.Size = New Size(76, 19)
        Txt_Nonstop_61.TabIndex = 15
        '
        'Btn_Nonstop_2
        '
        Btn_Nonstop_2.Font = New Font("MS UI Gothic", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Btn_Nonstop_2.Image = My.Resources.Resources.T3
        Btn_Nonstop_2.Location = New Point(840, 14)
        Btn_Nonstop_2.Name = "Btn_Nonstop_2"
        Btn_Nonstop_2.Size = New Size(17, 18)
        Btn_Nonstop_2.TabIndex = 14
        Btn_Nonstop_2.TabStop = False
        Btn_Nonstop_2.UseVisualStyleBackColor = True
        '
        'Txt_Nonstop_60
        '
        Txt_Nonstop_60.Location = New Point(764, 13)
        Txt_Nonstop_60.Name = "Txt_Nonstop_60"
        Txt_Nonstop_60.Size = New Size(76, 19)
        Txt_Nonstop_60.TabIndex = 13
        Txt_Nonstop_60.Text = "9999/99/99"
        '
        'Lbl_Nonstop_43
        '
        Lbl_Nonstop_43.AutoSize = True
        Lbl_Nonstop_43.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Lbl_Nonstop_43.Location = New Point(638, 38)
        Lbl_Nonstop_43.Name = "Lbl_Nonstop_43"
        Lbl_Nonstop_43.Size = New Size(77, 12)
        Lbl_Nonstop_43.TabIndex = 12
        Lbl_Nonstop_43.Text = "有価物拾集量"
        '
        'Lbl_Nonstop_42
        '
        Lbl_Nonstop_42.AutoSize = True
        Lbl_Nonstop_42.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Lbl_Nonstop_42.Location = New Point(638, 18)
        Lbl_Nonstop_42.Name = "Lbl_Nonstop_42"
        Lbl_Nonstop_42.Size = New Size(89, 12)
        Lbl_Nonstop_42.TabIndex = 11
        Lbl_Nonstop_42.Text = "運搬終了年月日"
        '
        'Txt_Nonstop_59
        '
        Txt_Nonstop_59.Location = New Point(148, 35)
        Txt_Nonstop_59.Name = "Txt_Nonstop_59"
        Txt_Nonstop_59.Size = New Size(481, 19)
        Txt_Nonstop_59.TabIndex = 10
        '
        'Txt_Nonstop_58
        '
        Txt_Nonstop_58.Location = New Point(148, 13)
        Txt_Nonstop_58.Name = "Txt_Nonstop_58"
        Txt_Nonstop_58.Size = New Size(481, 19)
        Txt_Nonstop_58.TabIndex = 9
        '
        'Lbl_Nonstop_41
        '
        Lbl_Nonstop_41.AutoSize = True
        Lbl_Nonstop_41.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Lbl_Nonstop_41.Location = New Point(13, 38)
        Lbl_Nonstop_41.Name = "Lbl_Nonstop_41"
        Lbl_Nonstop_41.Size = New Size(107, 12)
        Lbl_Nonstop_41.TabIndex = 8
        Lbl_Nonstop_41.Text = "(運搬担当者の氏名)"
        '
        'Lbl_Nonstop_40
        '
        Lbl_Nonstop_40.AutoSize = True
        Lbl_Nonstop_40.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Lbl_Nonstop_40.Location = New Point(13, 18)
        Lbl_Nonstop_40.Name = "Lbl_Nonstop_40"
        Lbl_Nonstop_40.Size = New Size(129, 12)
        Lbl_Nonstop_40.TabIndex = 7
        Lbl_Nonstop_40.Text = "(受託者の氏名又は名称)"
        '
        'TabPage5
        '
        TabPage5.BackColor = SystemColors.Control
        TabPage5.Controls.Add(GB_A_Nonstop_15)
        TabPage5.Location = New Point(4, 22)
        TabPage5.Name = "TabPage5"
        TabPage5.Size = New Size(913, 498)
        TabPage5.TabIndex = 4
        TabPage5.Text = "照合確認"
        '
        'GB_A_Nonstop_15
        '
        GB_A_Nonstop_15.Border3D = False
        GB_A_Nonstop_15.Border3DStyle = Border3DStyle.Adjust
        GB_A_Nonstop_15.BorderColor = Color.White
        GB_A_Nonstop_15.BorderStyle = ButtonBorderStyle.Solid
        GB_A_Nonstop_15.BorderWidth = 1
        GB_A_Nonstop_15.Controls.Add(P_Manifest_IndustrialWaste_A_Nonstop)
        GB_A_Nonstop_15.Controls.Add(Btn_Nonstop_7)
        GB_A_Nonstop_15.Controls.Add(Txt_Nonstop_71)
        GB_A_Nonstop_15.Controls.Add(Lbl_Nonstop_53)
        GB_A_Nonstop_15.Controls.Add(Btn_Nonstop_6)
        GB_A_Nonstop_15.Controls.Add(Txt_Nonstop_70)
        GB_A_Nonstop_15.Controls.Add(Lbl_Nonstop_52)
        GB_A_Nonstop_15.Controls.Add(Btn_Nonstop_5)
        GB_A_Nonstop_15.Controls.Add(Txt_Nonstop_69)
        GB_A_Nonstop_15.Controls.Add(Lbl_Nonstop_51)
        GB_A_Nonstop_15.GBBackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        GB_A_Nonstop_15.Location = New Point(17, 9)
        GB_A_Nonstop_15.Name = "GB_A_Nonstop_15"
        GB_A_Nonstop_15.Size = New Size(877, 100)
        GB_A_Nonstop_15.TabIndex = 0
        GB_A_Nonstop_15.TabStop = False
        GB_A_Nonstop_15.Text = "照合確認"
        GB_A_Nonstop_15.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Normal
        '
        'P_Manifest_IndustrialWaste_A_Nonstop
        '
        P_Manifest_IndustrialWaste_A_Nonstop.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        P_Manifest_IndustrialWaste_A_Nonstop.Location = New Point(171, 73)
        P_Manifest_IndustrialWaste_A_Nonstop.Name = "P_Manifest_IndustrialWaste_A_Nonstop"
        P_Manifest_IndustrialWaste_A_Nonstop.Size = New Size(18, 15)
        P_Manifest_IndustrialWaste_A_Nonstop.TabIndex = 24
        '
        'Btn_Nonstop_7
        '
        Btn_Nonstop_7.Font = New Font("MS UI Gothic", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Btn_Nonstop_7.Image = My.Resources.Resources.T3
        Btn_Nonstop_7.Location = New Point(128, 69)
        Btn_Nonstop_7.Name = "Btn_Nonstop_7"
        Btn_Nonstop_7.Size = New Size(17, 18)
        Btn_Nonstop_7.TabIndex = 23
        Btn_Nonstop_7.TabStop = False
        Btn_Nonstop_7.UseVisualStyleBackColor = True
        '
        'Txt_Nonstop_71
        '
        Txt_Nonstop_71.Location = New Point(52, 68)
        Txt_Nonstop_71.Name = "Txt_Nonstop_71"
        Txt_Nonstop_71.Size = New Size(76, 19)
        Txt_Nonstop_71.TabIndex = 22
        Txt_Nonstop_71.Text = "9999/99/99"
        '
        'Lbl_Nonstop_53
        '
        Lbl_Nonstop_53.AutoSize = True
        Lbl_Nonstop_53.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Lbl_Nonstop_53.Location = New Point(13, 72)
        Lbl_Nonstop_53.Name = "Lbl_Nonstop_53"
        Lbl_Nonstop_53.Size = New Size(28, 12)
        Lbl_Nonstop_53.TabIndex = 21
        Lbl_Nonstop_53.Text = "E 票"
        '
        'Btn_Nonstop_6
        '
        Btn_Nonstop_6.Font = New Font("MS UI Gothic", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Btn_Nonstop_6.Image = My.Resources.Resources.T3
        Btn_Nonstop_6.Location = New Point(128, 45)
        Btn_Nonstop_6.Name = "Btn_Nonstop_6"
        Btn_Nonstop_6.Size = New Size(17, 18)
        Btn_Nonstop_6.TabIndex = 20
        Btn_Nonstop_6.TabStop = False
        Btn_Nonstop_6.UseVisualStyleBackColor = True
        '
        'Txt_Nonstop_70
        '
        Txt_Nonstop_70.Location = New Point(52, 44)
        Txt_Nonstop_70.Name = "Txt_Nonstop_70"
        Txt_Nonstop_70.Size = New Size(76, 19)
        Txt_Nonstop_70.TabIndex = 19
        Txt_Nonstop_70.Text = "9999/99/99"
        '
        'Lbl_Nonstop_52
        '
        Lbl_Nonstop_52.AutoSize = True
        Lbl_Nonstop_52.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Lbl_Nonstop_52.Location = New Point(13, 47)
        Lbl_Nonstop_52.Name = "Lbl_Nonstop_52"
        Lbl_Nonstop_52.Size = New Size(29, 12)
        Lbl_Nonstop_52.TabIndex = 18
        Lbl_Nonstop_52.Text = "D 票"
        '
        'Btn_Nonstop_5
        '
        Btn_Nonstop_5.Font = New Font("MS UI Gothic", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Btn_Nonstop_5.Image = My.Resources.Resources.T3
        Btn_Nonstop_5.Location = New Point(128, 21)
        Btn_Nonstop_5.Name = "Btn_Nonstop_5"
        Btn_Nonstop_5.Size = New Size(17, 18)
        Btn_Nonstop_5.TabIndex = 17
        Btn_Nonstop_5.TabStop = False
        Btn_Nonstop_5.UseVisualStyleBackColor = True
        '
        'Txt_Nonstop_69
        '
        Txt_Nonstop_69.Location = New Point(52, 20)
        Txt_Nonstop_69.Name = "Txt_Nonstop_69"
        Txt_Nonstop_69.Size = New Size(76, 19)
        Txt_Nonstop_69.TabIndex = 16
        Txt_Nonstop_69.Text = "9999/99/99"
        '
        'Lbl_Nonstop_51
        '
        Lbl_Nonstop_51.AutoSize = True
        Lbl_Nonstop_51.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Lbl_Nonstop_51.Location = New Point(13, 23)
        Lbl_Nonstop_51.Name = "Lbl_Nonstop_51"
        Lbl_Nonstop_51.Size = New Size(31, 12)
        Lbl_Nonstop_51.TabIndex = 15
        Lbl_Nonstop_51.Text = "B2票"
        '
        'GB_Grant
        '
        GB_Grant.BackColor = SystemColors.Control
        GB_Grant.Border3D = False
        GB_Grant.Border3DStyle = Border3DStyle.Adjust
        GB_Grant.BorderColor = Color.White
        GB_Grant.BorderStyle = ButtonBorderStyle.Solid
        GB_Grant.BorderWidth = 1
        GB_Grant.Controls.Add(Txt_Nonstop_2)
        GB_Grant.Controls.Add(Lbl_Nonstop_2)
        GB_Grant.Controls.Add(Txt_Nonstop_4)
        GB_Grant.Controls.Add(Lbl_Nonstop_4)
        GB_Grant.Controls.Add(Txt_Nonstop_3)
        GB_Grant.Controls.Add(Lbl_Nonstop_3)
        GB_Grant.Controls.Add(Btn_Nonstop_1)
        GB_Grant.Controls.Add(Lbl_Nonstop_1)
        GB_Grant.Controls.Add(Txt_Nonstop_1)
        GB_Grant.GBBackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        GB_Grant.Location = New Point(0, 0)
        GB_Grant.Name = "GB_Grant"
        GB_Grant.Size = New Size(921, 43)
        GB_Grant.TabIndex = 0
        GB_Grant.TabStop = False
        GB_Grant.Text = "交付"
        GB_Grant.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Normal
        '
        'Txt_Nonstop_2
        '
        Txt_Nonstop_2.Location = New Point(214, 17)
        Txt_Nonstop_2.Name = "Txt_Nonstop_2"
        Txt_Nonstop_2.Size = New Size(78, 19)
        Txt_Nonstop_2.TabIndex = 4
        Txt_Nonstop_2.Text = "12345678901"
        '
        'Lbl_Nonstop_2
        '
        Lbl_Nonstop_2.AutoSize = True
        Lbl_Nonstop_2.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Lbl_Nonstop_2.Location = New Point(156, 20)
        Lbl_Nonstop_2.Name = "Lbl_Nonstop_2"
        Lbl_Nonstop_2.Size = New Size(53, 12)
        Lbl_Nonstop_2.TabIndex = 3
        Lbl_Nonstop_2.Text = "交付番号"
        '
        'Txt_Nonstop_4
        '
        Txt_Nonstop_4.Location = New Point(524, 17)
        Txt_Nonstop_4.Name = "Txt_Nonstop_4"
        Txt_Nonstop_4.Size = New Size(118, 19)
        Txt_Nonstop_4.TabIndex = 8
        '
        'Lbl_Nonstop_4
        '
        Lbl_Nonstop_4.AutoSize = True
        Lbl_Nonstop_4.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Lbl_Nonstop_4.Location = New Point(454, 20)
        Lbl_Nonstop_4.Name = "Lbl_Nonstop_4"
        Lbl_Nonstop_4.Size = New Size(65, 12)
        Lbl_Nonstop_4.TabIndex = 7
        Lbl_Nonstop_4.Text = "交付担当者"
        '
        'Txt_Nonstop_3
        '
        Txt_Nonstop_3.Location = New Point(375, 17)
        Txt_Nonstop_3.Name = "Txt_Nonstop_3"
        Txt_Nonstop_3.Size = New Size(58, 19)
        Txt_Nonstop_3.TabIndex = 6
        Txt_Nonstop_3.Text = "99999999"
        '
        'Lbl_Nonstop_3
        '
        Lbl_Nonstop_3.AutoSize = True
        Lbl_Nonstop_3.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Lbl_Nonstop_3.Location = New Point(316, 20)
        Lbl_Nonstop_3.Name = "Lbl_Nonstop_3"
        Lbl_Nonstop_3.Size = New Size(53, 12)
        Lbl_Nonstop_3.TabIndex = 5
        Lbl_Nonstop_3.Text = "整理番号"
        '
        'Btn_Nonstop_1
        '
        Btn_Nonstop_1.Font = New Font("MS UI Gothic", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        Btn_Nonstop_1.Image = My.Resources.Resources.T3
        Btn_Nonstop_1.Location = New Point(117, 18)
        Btn_Nonstop_1.Name = "Btn_Nonstop_1"
        Btn_Nonstop_1.Size = New Size(17, 18)
        Btn_Nonstop_1.TabIndex = 2
        Btn_Nonstop_1.TabStop = False
        Btn_Nonstop_1.UseVisualStyleBackColor = True
        '
        'Lbl_Nonstop_1
        '
        Lbl_Nonstop_1.AutoSize = True
        Lbl_Nonstop_1.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Lbl_Nonstop_1.Location = New Point(6, 20)
        Lbl_Nonstop_1.Name = "Lbl_Nonstop_1"
        Lbl_Nonstop_1.Size = New Size(29, 12)
        Lbl_Nonstop_1.TabIndex = 0
        Lbl_Nonstop_1.Text = "日付"
        '
        'Txt_Nonstop_1
        '
        Txt_Nonstop_1.Location = New Point(41, 17)
        Txt_Nonstop_1.Name = "Txt_Nonstop_1"
        Txt_Nonstop_1.Size = New Size(76, 19)
        Txt_Nonstop_1.TabIndex = 1
        Txt_Nonstop_1.Text = "9999/99/99"
        '
        'Form1
        '
        AutoScaleDimensions = New SizeF(6.0!, 12.0!)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(937, 714)
        Controls.Add(Panel1)
        Controls.Add(GB_Manifest_ClericalWastes)
        Controls.Add(GB_Manifest_IndustrialWaste_A_Nonstop2)
        Controls.Add(GB_Manifest_Wastes)
        Controls.Add(GB_Manifest_IndustrialWaste_Construction_Relation_Waste)
        Controls.Add(GB_Manifest_IndustrialWaste_A_Transshipment)
        Controls.Add(GB_Manifest_IndustrialWaste_A_Nonstop)
        Controls.Add(Txt_ReadFileName)
        Controls.Add(Lbl_ReadFileName)
        Controls.Add(StatusStrip1)
        Controls.Add(MenuStrip)
        FormBorderStyle = FormBorderStyle.Fixed3D
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        KeyPreview = True
        MaximizeBox = False
        Name = "Form1"
        StartPosition = FormStartPosition.CenterScreen
        Text = "読込データ印刷"
        Panel1.ResumeLayout(False)
        Panel1.PerformLayout()
        CType(NUD_DispData, ComponentModel.ISupportInitialize).EndInit()
        MenuStrip.ResumeLayout(False)
        MenuStrip.PerformLayout()
        StatusStrip1.ResumeLayout(False)
        StatusStrip1.PerformLayout()
        GB_Manifest_ClericalWastes.ResumeLayout(False)
        GB_CW_CTIC.ResumeLayout(False)
        GB_CW_CTIC.PerformLayout()
        GB_CW_KindQuantity.ResumeLayout(False)
        GB_CW_KindQuantity.PerformLayout()
        GB_CW_Destination.ResumeLayout(False)
        GB_CW_Destination.PerformLayout()
        GB_CW_KQ_1.ResumeLayout(False)
        GB_CW_KQ_1.PerformLayout()
        GB_CW_DischargeOfficePerson.ResumeLayout(False)
        GB_CW_DischargeOfficePerson.PerformLayout()
        GB_CW_DenpyouCreater.ResumeLayout(False)
        GB_CW_DenpyouCreater.PerformLayout()
        GB_CW_Create.ResumeLayout(False)
        GB_CW_Create.PerformLayout()
        GB_Manifest_IndustrialWaste_A_Nonstop2.ResumeLayout(False)
        GB_Grant2.ResumeLayout(False)
        GB_Grant2.PerformLayout()
        TabControl2_1.ResumeLayout(False)
        TabPage2_1.ResumeLayout(False)
        GB_A_Nonstop2_1.ResumeLayout(False)
        GB_A_Nonstop2_1.PerformLayout()
        GB_A_Nonstop2_2.ResumeLayout(False)
        GB_A_Nonstop2_2.PerformLayout()
        TabPage2_2.ResumeLayout(False)
        GB_A_Nonstop2_3.ResumeLayout(False)
        GB_A_Nonstop2_3.PerformLayout()
        GB_A_Nonstop2_5.ResumeLayout(False)
        GB_A_Nonstop2_5.PerformLayout()
        GB_A_Nonstop2_4.ResumeLayout(False)
        GB_A_Nonstop2_4.PerformLayout()
        TabPage2_3.ResumeLayout(False)
        GB_A_Nonstop2_6.ResumeLayout(False)
        GB_A_Nonstop2_6.PerformLayout()
        GB_A_Nonstop2_7.ResumeLayout(False)
        GB_A_Nonstop2_7.PerformLayout()
        TabPage2_4.ResumeLayout(False)
        GB_A_Nonstop2_13.ResumeLayout(False)
        GB_A_Nonstop2_13.PerformLayout()
        GB_A_Nonstop2_11.ResumeLayout(False)
        GB_A_Nonstop2_11.PerformLayout()
        GB_A_Nonstop2_10.ResumeLayout(False)
        GB_A_Nonstop2_10.PerformLayout()
        GB_A_Nonstop2_9.ResumeLayout(False)
        GB_A_Nonstop2_9.PerformLayout()
        GB_A_Nonstop2_8.ResumeLayout(False)
        GB_A_Nonstop2_8.PerformLayout()
        GB_A_Nonstop2_14.ResumeLayout(False)
        GB_A_Nonstop2_14.PerformLayout()
        GB_A_Nonstop2_12.ResumeLayout(False)
        GB_A_Nonstop2_12.PerformLayout()
        TabPage2_5.ResumeLayout(False)
        GB_A_Nonstop2_15.ResumeLayout(False)
        GB_A_Nonstop2_15.PerformLayout()
        GB_Manifest_Wastes.ResumeLayout(False)
        GB_CTIC.ResumeLayout(False)
        GB_CTIC.PerformLayout()
        GB_R.ResumeLayout(False)
        GB_R.PerformLayout()
        GB_KindQuantity.ResumeLayout(False)
        GB_KindQuantity.PerformLayout()
        GB_KQ_1.ResumeLayout(False)
        GB_KQ_1.PerformLayout()
        GB_DischargeOfficePerson.ResumeLayout(False)
        GB_DischargeOfficePerson.PerformLayout()
        GB_SIN.ResumeLayout(False)
        GB_SIN.PerformLayout()
        GB_DenpyouCreater.ResumeLayout(False)
        GB_DenpyouCreater.PerformLayout()
        GB_Create.ResumeLayout(False)
        GB_Create.PerformLayout()
        GB_Manifest_IndustrialWaste_Construction_Relation_Waste.ResumeLayout(False)
        TabControl3.ResumeLayout(False)
        TabPage10.ResumeLayout(False)
        GB_IWCR_Waste_4.ResumeLayout(False)
        GB_IWCR_Waste_4.PerformLayout()
        GB_IWCR_Waste_3.ResumeLayout(False)
        GB_IWCR_Waste_3.PerformLayout()
        TabPage11.ResumeLayout(False)
        GB_IWCR_Waste_5.ResumeLayout(False)
        GB_IWCR_Waste_5.PerformLayout()
        GB_IWCR_Waste_10.ResumeLayout(False)
        GB_IWCR_Waste_10.PerformLayout()
        GB_IWCR_Waste_9.ResumeLayout(False)
        GB_IWCR_Waste_9.PerformLayout()
        GB_IWCR_Waste_8.ResumeLayout(False)
        GB_IWCR_Waste_8.PerformLayout()
        GB_IWCR_Waste_7.ResumeLayout(False)
        GB_IWCR_Waste_7.PerformLayout()
        GB_IWCR_Waste_6.ResumeLayout(False)
        GB_IWCR_Waste_6.PerformLayout()
        TabPage12.ResumeLayout(False)
        GB_IWCR_Waste_12.ResumeLayout(False)
        GB_IWCR_Waste_12.PerformLayout()
        GB_IWCR_Waste_11.ResumeLayout(False)
        GB_IWCR_Waste_11.PerformLayout()
        TabPage13.ResumeLayout(False)
        GB_IWCR_Waste_16.ResumeLayout(False)
        GB_IWCR_Waste_16.PerformLayout()
        GB_IWCR_Waste_14.ResumeLayout(False)
        GB_IWCR_Waste_14.PerformLayout()
        GB_IWCR_Waste_15.ResumeLayout(False)
        GB_IWCR_Waste_15.PerformLayout()
        GB_IWCR_Waste_13.ResumeLayout(False)
        GB_IWCR_Waste_13.PerformLayout()
        TabPage14.ResumeLayout(False)
        GB_IWCR_Waste_24.ResumeLayout(False)
        GB_IWCR_Waste_24.PerformLayout()
        GB_IWCR_Waste_23.ResumeLayout(False)
        GB_IWCR_Waste_23.PerformLayout()
        GB_IWCR_Waste_22.ResumeLayout(False)
        GB_IWCR_Waste_22.PerformLayout()
        GB_IWCR_Waste_21.ResumeLayout(False)
        GB_IWCR_Waste_21.PerformLayout()
        GB_IWCR_Waste_17.ResumeLayout(False)
        GB_IWCR_Waste_17.PerformLayout()
        GB_IWCR_Waste_18.ResumeLayout(False)
        GB_IWCR_Waste_20.ResumeLayout(False)
        GB_IWCR_Waste_20.PerformLayout()
        GB_IWCR_Waste_19.ResumeLayout(False)
        GB_IWCR_Waste_19.PerformLayout()
        TabPage15.ResumeLayout(False)
        GB_IWCR_Waste_27.ResumeLayout(False)
        GB_IWCR_Waste_27.PerformLayout()
        GB_IWCR_Waste_26.ResumeLayout(False)
        GB_IWCR_Waste_26.PerformLayout()
        GB_IWCR_Waste_25.ResumeLayout(False)
        GB_IWCR_Waste_25.PerformLayout()
        TabPage16.ResumeLayout(False)
        GB_IWCR_Waste_28.ResumeLayout(False)
        GB_IWCR_Waste_28.PerformLayout()
        GB_IWCR_Waste_1.ResumeLayout(False)
        GB_IWCR_Waste_1.PerformLayout()
        GB_IWCR_Waste_2.ResumeLayout(False)
        GB_IWCR_Waste_2.PerformLayout()
        GB_Manifest_IndustrialWaste_A_Transshipment.ResumeLayout(False)
        TabControl2.ResumeLayout(False)
        TabPage6.ResumeLayout(False)
        GB_A_Transshipment_6.ResumeLayout(False)
        GB_A_Transshipment_6.PerformLayout()
        GB_A_Transshipment_5.ResumeLayout(False)
        GB_A_Transshipment_5.PerformLayout()
        GB_A_Transshipment_4.ResumeLayout(False)
        GB_A_Transshipment_4.PerformLayout()
        GB_A_Transshipment_3.ResumeLayout(False)
        GB_A_Transshipment_3.PerformLayout()
        GB_A_Transshipment_2.ResumeLayout(False)
        GB_A_Transshipment_2.PerformLayout()
        TabPage7.ResumeLayout(False)
        GB_A_Transshipment_13.ResumeLayout(False)
        GB_A_Transshipment_13.PerformLayout()
        GB_A_Transshipment_12.ResumeLayout(False)
        GB_A_Transshipment_12.PerformLayout()
        GB_A_Transshipment_11.ResumeLayout(False)
        GB_A_Transshipment_11.PerformLayout()
        GB_A_Transshipment_10.ResumeLayout(False)
        GB_A_Transshipment_10.PerformLayout()
        GB_A_Transshipment_9.ResumeLayout(False)
        GB_A_Transshipment_9.PerformLayout()
        GB_A_Transshipment_8.ResumeLayout(False)
        GB_A_Transshipment_8.PerformLayout()
        GB_A_Transshipment_7.ResumeLayout(False)
        GB_A_Transshipment_7.PerformLayout()
        TabPage8.ResumeLayout(False)
        GB_A_Transshipment_19.ResumeLayout(False)
        GB_A_Transshipment_19.PerformLayout()
        GB_A_Transshipment_18.ResumeLayout(False)
        GB_A_Transshipment_18.PerformLayout()
        GB_A_Transshipment_17.ResumeLayout(False)
        GB_A_Transshipment_17.PerformLayout()
        GB_A_Transshipment_16.ResumeLayout(False)
        GB_A_Transshipment_16.PerformLayout()
        GB_A_Transshipment_15.ResumeLayout(False)
        GB_A_Transshipment_15.PerformLayout()
        GB_A_Transshipment_14.ResumeLayout(False)
        GB_A_Transshipment_14.PerformLayout()
        TabPage9.ResumeLayout(False)
        GB_A_Transshipment_20.ResumeLayout(False)
        GB_A_Transshipment_20.PerformLayout()
        GB_A_Transshipment_1.ResumeLayout(False)
        GB_A_Transshipment_1.PerformLayout()
        GB_Manifest_IndustrialWaste_A_Nonstop.ResumeLayout(False)
        TabControl1.ResumeLayout(False)
        TabPage1.ResumeLayout(False)
        GB_A_Nonstop_1.ResumeLayout(False)
        GB_A_Nonstop_1.PerformLayout()
        GB_A_Nonstop_2.ResumeLayout(False)
        GB_A_Nonstop_2.PerformLayout()
        TabPage2.ResumeLayout(False)
        GB_A_Nonstop_3.ResumeLayout(False)
        GB_A_Nonstop_3.PerformLayout()
        GB_A_Nonstop_5.ResumeLayout(False)
        GB_A_Nonstop_5.PerformLayout()
        GB_A_Nonstop_4.ResumeLayout(False)
        GB_A_Nonstop_4.PerformLayout()
        TabPage3.ResumeLayout(False)
        GB_A_Nonstop_6.ResumeLayout(False)
        GB_A_Nonstop_6.PerformLayout()
        GB_A_Nonstop_7.ResumeLayout(False)
        GB_A_Nonstop_7.PerformLayout()
        TabPage4.ResumeLayout(False)
        GB_A_Nonstop_13.ResumeLayout(False)
        GB_A_Nonstop_13.PerformLayout()
        GB_A_Nonstop_11.ResumeLayout(False)
        GB_A_Nonstop_11.PerformLayout()
        GB_A_Nonstop_10.ResumeLayout(False)
        GB_A_Nonstop_10.PerformLayout()
        GB_A_Nonstop_9.ResumeLayout(False)
        GB_A_Nonstop_9.PerformLayout()
        GB_A_Nonstop_8.ResumeLayout(False)
        GB_A_Nonstop_8.PerformLayout()
        GB_A_Nonstop_14.ResumeLayout(False)
        GB_A_Nonstop_14.PerformLayout()
        GB_A_Nonstop_12.ResumeLayout(False)
        GB_A_Nonstop_12.PerformLayout()
        TabPage5.ResumeLayout(False)
        GB_A_Nonstop_15.ResumeLayout(False)
        GB_A_Nonstop_15.PerformLayout()
        GB_Grant.ResumeLayout(False)
        GB_Grant.PerformLayout()
        ResumeLayout(False)
        PerformLayout()

    End Sub

End Class

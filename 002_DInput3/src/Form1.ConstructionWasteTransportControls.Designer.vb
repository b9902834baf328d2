Partial Class Form1
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Me.Chk_IWCR_Waste_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_6.Location = New System.Drawing.Point(6, 164)
        Me.Chk_IWCR_Waste_6.Name = "Chk_IWCR_Waste_6"
        Me.Chk_IWCR_Waste_6.Size = New System.Drawing.Size(80, 16)
        Me.Chk_IWCR_Waste_6.TabIndex = 12
        Me.Chk_IWCR_Waste_6.Text = "06 金属くず"
        Me.Chk_IWCR_Waste_6.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_5
        '
        Me.Chk_IWCR_Waste_5.AutoSize = True
        Me.Chk_IWCR_Waste_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_5.Location = New System.Drawing.Point(6, 139)
        Me.Chk_IWCR_Waste_5.Name = "Chk_IWCR_Waste_5"
        Me.Chk_IWCR_Waste_5.Size = New System.Drawing.Size(114, 16)
        Me.Chk_IWCR_Waste_5.TabIndex = 10
        Me.Chk_IWCR_Waste_5.Text = "05 廃プラスチック類"
        Me.Chk_IWCR_Waste_5.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_4
        '
        Me.Chk_IWCR_Waste_4.AutoSize = True
        Me.Chk_IWCR_Waste_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_4.Location = New System.Drawing.Point(6, 114)
        Me.Chk_IWCR_Waste_4.Name = "Chk_IWCR_Waste_4"
        Me.Chk_IWCR_Waste_4.Size = New System.Drawing.Size(125, 16)
        Me.Chk_IWCR_Waste_4.TabIndex = 8
        Me.Chk_IWCR_Waste_4.Text = "04 ガラス・陶磁器くず"
        Me.Chk_IWCR_Waste_4.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_3
        '
        Me.Chk_IWCR_Waste_3.AutoSize = True
        Me.Chk_IWCR_Waste_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_3.Location = New System.Drawing.Point(6, 89)
        Me.Chk_IWCR_Waste_3.Name = "Chk_IWCR_Waste_3"
        Me.Chk_IWCR_Waste_3.Size = New System.Drawing.Size(113, 16)
        Me.Chk_IWCR_Waste_3.TabIndex = 6
        Me.Chk_IWCR_Waste_3.Text = "03 その他がれき類"
        Me.Chk_IWCR_Waste_3.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_2
        '
        Me.Chk_IWCR_Waste_2.AutoSize = True
        Me.Chk_IWCR_Waste_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_2.Location = New System.Drawing.Point(6, 64)
        Me.Chk_IWCR_Waste_2.Name = "Chk_IWCR_Waste_2"
        Me.Chk_IWCR_Waste_2.Size = New System.Drawing.Size(93, 16)
        Me.Chk_IWCR_Waste_2.TabIndex = 4
        Me.Chk_IWCR_Waste_2.Text = "02 アスコンがら"
        Me.Chk_IWCR_Waste_2.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_1
        '
        Me.Chk_IWCR_Waste_1.AutoSize = True
        Me.Chk_IWCR_Waste_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_1.Location = New System.Drawing.Point(6, 39)
        Me.Chk_IWCR_Waste_1.Name = "Chk_IWCR_Waste_1"
        Me.Chk_IWCR_Waste_1.Size = New System.Drawing.Size(108, 16)
        Me.Chk_IWCR_Waste_1.TabIndex = 2
        Me.Chk_IWCR_Waste_1.Text = "01 コンクリートがら"
        Me.Chk_IWCR_Waste_1.UseVisualStyleBackColor = False
        '
        'Cmb_IWCR_Waste_1
        '
        Me.Cmb_IWCR_Waste_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_IWCR_Waste_1.FormattingEnabled = True
        Me.Cmb_IWCR_Waste_1.Location = New System.Drawing.Point(74, 17)
        Me.Cmb_IWCR_Waste_1.Name = "Cmb_IWCR_Waste_1"
        Me.Cmb_IWCR_Waste_1.Size = New System.Drawing.Size(147, 20)
        Me.Cmb_IWCR_Waste_1.TabIndex = 2
        Me.Cmb_IWCR_Waste_1.TabStop = False
        '
        'Txt_IWCR_Waste_17
        '
        Me.Txt_IWCR_Waste_17.Location = New System.Drawing.Point(48, 17)
        Me.Txt_IWCR_Waste_17.Name = "Txt_IWCR_Waste_17"
        Me.Txt_IWCR_Waste_17.Size = New System.Drawing.Size(22, 19)
        Me.Txt_IWCR_Waste_17.TabIndex = 1
        '
        'Lbl_IWCR_Waste_17
        '
        Me.Lbl_IWCR_Waste_17.AutoSize = True
        Me.Lbl_IWCR_Waste_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_17.Location = New System.Drawing.Point(13, 22)
        Me.Lbl_IWCR_Waste_17.Name = "Lbl_IWCR_Waste_17"
        Me.Lbl_IWCR_Waste_17.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_17.TabIndex = 0
        Me.Lbl_IWCR_Waste_17.Text = "単位"
        '
        'TabPage12
        '
        Me.TabPage12.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage12.Controls.Add(Me.GB_IWCR_Waste_12)
        Me.TabPage12.Controls.Add(Me.GB_IWCR_Waste_11)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(913, 455)
        Me.TabPage12.TabIndex = 2
        Me.TabPage12.Text = "中間処理・最終処分"
        '
        'GB_IWCR_Waste_12
        '
        Me.GB_IWCR_Waste_12.Border3D = False
        Me.GB_IWCR_Waste_12.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_12.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_12.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_12.BorderWidth = 1
        Me.GB_IWCR_Waste_12.Controls.Add(Me.Txt_IWCR_Waste_69)
        Me.GB_IWCR_Waste_12.Controls.Add(Me.Cmb_IWCR_Waste_3)
        Me.GB_IWCR_Waste_12.Controls.Add(Me.Lbl_IWCR_Waste_32)
        Me.GB_IWCR_Waste_12.Controls.Add(Me.Txt_IWCR_Waste_68)
        Me.GB_IWCR_Waste_12.Controls.Add(Me.Lbl_IWCR_Waste_31)
        Me.GB_IWCR_Waste_12.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_12.Location = New System.Drawing.Point(17, 83)
        Me.GB_IWCR_Waste_12.Name = "GB_IWCR_Waste_12"
        Me.GB_IWCR_Waste_12.Size = New System.Drawing.Size(877, 68)
        Me.GB_IWCR_Waste_12.TabIndex = 1
        Me.GB_IWCR_Waste_12.TabStop = False
        Me.GB_IWCR_Waste_12.Text = "最終処分(埋立処分、再生等)の場所(予定)　所在地/名称"
        Me.GB_IWCR_Waste_12.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Txt_IWCR_Waste_69
        '
        Me.Txt_IWCR_Waste_69.Location = New System.Drawing.Point(93, 40)
        Me.Txt_IWCR_Waste_69.Name = "Txt_IWCR_Waste_69"
        Me.Txt_IWCR_Waste_69.Size = New System.Drawing.Size(21, 19)
        Me.Txt_IWCR_Waste_69.TabIndex = 23
        Me.Txt_IWCR_Waste_69.Text = "9"
        Me.Txt_IWCR_Waste_69.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cmb_IWCR_Waste_3
        '
        Me.Cmb_IWCR_Waste_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_IWCR_Waste_3.FormattingEnabled = True
        Me.Cmb_IWCR_Waste_3.Location = New System.Drawing.Point(118, 40)
        Me.Cmb_IWCR_Waste_3.Name = "Cmb_IWCR_Waste_3"
        Me.Cmb_IWCR_Waste_3.Size = New System.Drawing.Size(144, 20)
        Me.Cmb_IWCR_Waste_3.TabIndex = 22
        Me.Cmb_IWCR_Waste_3.TabStop = False
        '
        'Lbl_IWCR_Waste_32
        '
        Me.Lbl_IWCR_Waste_32.AutoSize = True
        Me.Lbl_IWCR_Waste_32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_32.Location = New System.Drawing.Point(37, 43)
        Me.Lbl_IWCR_Waste_32.Name = "Lbl_IWCR_Waste_32"
        Me.Lbl_IWCR_Waste_32.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_32.TabIndex = 21
        Me.Lbl_IWCR_Waste_32.Text = "記載種類"
        '
        'Txt_IWCR_Waste_68
        '
        Me.Txt_IWCR_Waste_68.Location = New System.Drawing.Point(93, 16)
        Me.Txt_IWCR_Waste_68.Name = "Txt_IWCR_Waste_68"
        Me.Txt_IWCR_Waste_68.Size = New System.Drawing.Size(771, 19)
        Me.Txt_IWCR_Waste_68.TabIndex = 20
        Me.Txt_IWCR_Waste_68.Text = "99999999"
        '
        'Lbl_IWCR_Waste_31
        '
        Me.Lbl_IWCR_Waste_31.AutoSize = True
        Me.Lbl_IWCR_Waste_31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_31.Location = New System.Drawing.Point(19, 19)
        Me.Lbl_IWCR_Waste_31.Name = "Lbl_IWCR_Waste_31"
        Me.Lbl_IWCR_Waste_31.Size = New System.Drawing.Size(71, 12)
        Me.Lbl_IWCR_Waste_31.TabIndex = 0
        Me.Lbl_IWCR_Waste_31.Text = "所在地/名称"
        '
        'GB_IWCR_Waste_11
        '
        Me.GB_IWCR_Waste_11.Border3D = False
        Me.GB_IWCR_Waste_11.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_11.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_11.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_11.BorderWidth = 1
        Me.GB_IWCR_Waste_11.Controls.Add(Me.Txt_IWCR_Waste_67)
        Me.GB_IWCR_Waste_11.Controls.Add(Me.Cmb_IWCR_Waste_2)
        Me.GB_IWCR_Waste_11.Controls.Add(Me.Lbl_IWCR_Waste_30)
        Me.GB_IWCR_Waste_11.Controls.Add(Me.Txt_IWCR_Waste_66)
        Me.GB_IWCR_Waste_11.Controls.Add(Me.Lbl_IWCR_Waste_29)
        Me.GB_IWCR_Waste_11.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_11.Location = New System.Drawing.Point(17, 9)
        Me.GB_IWCR_Waste_11.Name = "GB_IWCR_Waste_11"
        Me.GB_IWCR_Waste_11.Size = New System.Drawing.Size(877, 68)
        Me.GB_IWCR_Waste_11.TabIndex = 0
        Me.GB_IWCR_Waste_11.TabStop = False
        Me.GB_IWCR_Waste_11.Text = "中間処理産業廃棄物"
        Me.GB_IWCR_Waste_11.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Txt_IWCR_Waste_67
        '
        Me.Txt_IWCR_Waste_67.Location = New System.Drawing.Point(234, 40)
        Me.Txt_IWCR_Waste_67.Name = "Txt_IWCR_Waste_67"
        Me.Txt_IWCR_Waste_67.Size = New System.Drawing.Size(21, 19)
        Me.Txt_IWCR_Waste_67.TabIndex = 23
        Me.Txt_IWCR_Waste_67.Text = "9"
        Me.Txt_IWCR_Waste_67.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cmb_IWCR_Waste_2
        '
        Me.Cmb_IWCR_Waste_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_IWCR_Waste_2.FormattingEnabled = True
        Me.Cmb_IWCR_Waste_2.Location = New System.Drawing.Point(259, 40)
        Me.Cmb_IWCR_Waste_2.Name = "Cmb_IWCR_Waste_2"
        Me.Cmb_IWCR_Waste_2.Size = New System.Drawing.Size(190, 20)
        Me.Cmb_IWCR_Waste_2.TabIndex = 22
        Me.Cmb_IWCR_Waste_2.TabStop = False
        '
        'Lbl_IWCR_Waste_30
        '
        Me.Lbl_IWCR_Waste_30.AutoSize = True
        Me.Lbl_IWCR_Waste_30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_30.Location = New System.Drawing.Point(175, 43)
        Me.Lbl_IWCR_Waste_30.Name = "Lbl_IWCR_Waste_30"
        Me.Lbl_IWCR_Waste_30.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_30.TabIndex = 21
        Me.Lbl_IWCR_Waste_30.Text = "記載種類"
        '
        'Txt_IWCR_Waste_66
        '
        Me.Txt_IWCR_Waste_66.Location = New System.Drawing.Point(234, 16)
        Me.Txt_IWCR_Waste_66.Name = "Txt_IWCR_Waste_66"
        Me.Txt_IWCR_Waste_66.Size = New System.Drawing.Size(630, 19)
        Me.Txt_IWCR_Waste_66.TabIndex = 20
        Me.Txt_IWCR_Waste_66.Text = "99999999"
        '
        'Lbl_IWCR_Waste_29
        '
        Me.Lbl_IWCR_Waste_29.AutoSize = True
        Me.Lbl_IWCR_Waste_29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_29.Location = New System.Drawing.Point(19, 19)
        Me.Lbl_IWCR_Waste_29.Name = "Lbl_IWCR_Waste_29"
        Me.Lbl_IWCR_Waste_29.Size = New System.Drawing.Size(209, 12)
        Me.Lbl_IWCR_Waste_29.TabIndex = 0
        Me.Lbl_IWCR_Waste_29.Text = "管理票交付者　及び　管理票の交付番号"
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage13.Controls.Add(Me.GB_IWCR_Waste_16)
        Me.TabPage13.Controls.Add(Me.GB_IWCR_Waste_14)
        Me.TabPage13.Controls.Add(Me.GB_IWCR_Waste_15)
        Me.TabPage13.Controls.Add(Me.GB_IWCR_Waste_13)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(913, 455)
        Me.TabPage13.TabIndex = 3
        Me.TabPage13.Text = "運搬委託者"
        '
        'GB_IWCR_Waste_16
        '
        Me.GB_IWCR_Waste_16.Border3D = False
        Me.GB_IWCR_Waste_16.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_16.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_16.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_16.BorderWidth = 1
        Me.GB_IWCR_Waste_16.Controls.Add(Me.Btn_IWCR_Waste_3)
        Me.GB_IWCR_Waste_16.Controls.Add(Me.Txt_IWCR_Waste_89)
        Me.GB_IWCR_Waste_16.Controls.Add(Me.Lbl_IWCR_Waste_50)
        Me.GB_IWCR_Waste_16.Controls.Add(Me.Txt_IWCR_Waste_88)
        Me.GB_IWCR_Waste_16.Controls.Add(Me.Txt_IWCR_Waste_87)
        Me.GB_IWCR_Waste_16.Controls.Add(Me.Lbl_IWCR_Waste_49)
        Me.GB_IWCR_Waste_16.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_16.Location = New System.Drawing.Point(464, 197)
        Me.GB_IWCR_Waste_16.Name = "GB_IWCR_Waste_16"
        Me.GB_IWCR_Waste_16.Size = New System.Drawing.Size(430, 180)
        Me.GB_IWCR_Waste_16.TabIndex = 3
        Me.GB_IWCR_Waste_16.TabStop = False
        Me.GB_IWCR_Waste_16.Text = "運搬の受託(2)"
        Me.GB_IWCR_Waste_16.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Btn_IWCR_Waste_3
        '
        Me.Btn_IWCR_Waste_3.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_3.Image = My.Resources.Resources.T3
        Me.Btn_IWCR_Waste_3.Location = New System.Drawing.Point(199, 88)
        Me.Btn_IWCR_Waste_3.Name = "Btn_IWCR_Waste_3"
        Me.Btn_IWCR_Waste_3.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_3.TabIndex = 5
        Me.Btn_IWCR_Waste_3.TabStop = False
        Me.Btn_IWCR_Waste_3.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_89
        '
        Me.Txt_IWCR_Waste_89.Location = New System.Drawing.Point(123, 87)
        Me.Txt_IWCR_Waste_89.Name = "Txt_IWCR_Waste_89"
        Me.Txt_IWCR_Waste_89.Size = New System.Drawing.Size(76, 19)
        Me.Txt_IWCR_Waste_89.TabIndex = 4
        Me.Txt_IWCR_Waste_89.Text = "9999/99/99"
        '
        'Lbl_IWCR_Waste_50
        '
        Me.Lbl_IWCR_Waste_50.AutoSize = True
        Me.Lbl_IWCR_Waste_50.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_50.Location = New System.Drawing.Point(14, 92)
        Me.Lbl_IWCR_Waste_50.Name = "Lbl_IWCR_Waste_50"
        Me.Lbl_IWCR_Waste_50.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_IWCR_Waste_50.TabIndex = 3
        Me.Lbl_IWCR_Waste_50.Text = "運搬終了年月日"
        '
        'Txt_IWCR_Waste_88
        '
        Me.Txt_IWCR_Waste_88.Location = New System.Drawing.Point(16, 64)
        Me.Txt_IWCR_Waste_88.Name = "Txt_IWCR_Waste_88"
        Me.Txt_IWCR_Waste_88.Size = New System.Drawing.Size(408, 19)
        Me.Txt_IWCR_Waste_88.TabIndex = 2
        '
        'Txt_IWCR_Waste_87
        '
        Me.Txt_IWCR_Waste_87.Location = New System.Drawing.Point(16, 42)
        Me.Txt_IWCR_Waste_87.Name = "Txt_IWCR_Waste_87"
        Me.Txt_IWCR_Waste_87.Size = New System.Drawing.Size(408, 19)
        Me.Txt_IWCR_Waste_87.TabIndex = 1
        '
        'Lbl_IWCR_Waste_49
        '
        Me.Lbl_IWCR_Waste_49.AutoSize = True
        Me.Lbl_IWCR_Waste_49.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_49.Location = New System.Drawing.Point(14, 21)
        Me.Lbl_IWCR_Waste_49.Name = "Lbl_IWCR_Waste_49"
        Me.Lbl_IWCR_Waste_49.Size = New System.Drawing.Size(225, 12)
        Me.Lbl_IWCR_Waste_49.TabIndex = 0
        Me.Lbl_IWCR_Waste_49.Text = "会社名及び運搬担当者名(署名又は受領印)"
        '
        'GB_IWCR_Waste_14
        '
        Me.GB_IWCR_Waste_14.Border3D = False
        Me.GB_IWCR_Waste_14.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_14.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_14.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_14.BorderWidth = 1
        Me.GB_IWCR_Waste_14.Controls.Add(Me.Btn_IWCR_Waste_2)
        Me.GB_IWCR_Waste_14.Controls.Add(Me.Txt_IWCR_Waste_79)
        Me.GB_IWCR_Waste_14.Controls.Add(Me.Lbl_IWCR_Waste_41)
        Me.GB_IWCR_Waste_14.Controls.Add(Me.Txt_IWCR_Waste_78)
        Me.GB_IWCR_Waste_14.Controls.Add(Me.Txt_IWCR_Waste_77)
        Me.GB_IWCR_Waste_14.Controls.Add(Me.Lbl_IWCR_Waste_40)
        Me.GB_IWCR_Waste_14.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_14.Location = New System.Drawing.Point(464, 9)
        Me.GB_IWCR_Waste_14.Name = "GB_IWCR_Waste_14"
        Me.GB_IWCR_Waste_14.Size = New System.Drawing.Size(430, 180)
        Me.GB_IWCR_Waste_14.TabIndex = 1
        Me.GB_IWCR_Waste_14.TabStop = False
        Me.GB_IWCR_Waste_14.Text = "運搬の受託(1)"
        Me.GB_IWCR_Waste_14.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Btn_IWCR_Waste_2
        '
        Me.Btn_IWCR_Waste_2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_2.Image = My.Resources.Resources.T3
        Me.Btn_IWCR_Waste_2.Location = New System.Drawing.Point(199, 88)
        Me.Btn_IWCR_Waste_2.Name = "Btn_IWCR_Waste_2"
        Me.Btn_IWCR_Waste_2.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_2.TabIndex = 5
        Me.Btn_IWCR_Waste_2.TabStop = False
        Me.Btn_IWCR_Waste_2.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_79
        '
        Me.Txt_IWCR_Waste_79.Location = New System.Drawing.Point(123, 87)
        Me.Txt_IWCR_Waste_79.Name = "Txt_IWCR_Waste_79"
        Me.Txt_IWCR_Waste_79.Size = New System.Drawing.Size(76, 19)
        Me.Txt_IWCR_Waste_79.TabIndex = 4
        Me.Txt_IWCR_Waste_79.Text = "9999/99/99"
        '
        'Lbl_IWCR_Waste_41
        '
        Me.Lbl_IWCR_Waste_41.AutoSize = True
        Me.Lbl_IWCR_Waste_41.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_41.Location = New System.Drawing.Point(14, 92)
        Me.Lbl_IWCR_Waste_41.Name = "Lbl_IWCR_Waste_41"
        Me.Lbl_IWCR_Waste_41.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_IWCR_Waste_41.TabIndex = 3
        Me.Lbl_IWCR_Waste_41.Text = "運搬終了年月日"
        '
        'Txt_IWCR_Waste_78
        '
        Me.Txt_IWCR_Waste_78.Location = New System.Drawing.Point(16, 64)
        Me.Txt_IWCR_Waste_78.Name = "Txt_IWCR_Waste_78"
        Me.Txt_IWCR_Waste_78.Size = New System.Drawing.Size(408, 19)
        Me.Txt_IWCR_Waste_78.TabIndex = 2
        '
        'Txt_IWCR_Waste_77
        '
        Me.Txt_IWCR_Waste_77.Location = New System.Drawing.Point(16, 42)
        Me.Txt_IWCR_Waste_77.Name = "Txt_IWCR_Waste_77"
        Me.Txt_IWCR_Waste_77.Size = New System.Drawing.Size(408, 19)
        Me.Txt_IWCR_Waste_77.TabIndex = 1
        '
        'Lbl_IWCR_Waste_40
        '
        Me.Lbl_IWCR_Waste_40.AutoSize = True
        Me.Lbl_IWCR_Waste_40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_40.Location = New System.Drawing.Point(14, 21)
        Me.Lbl_IWCR_Waste_40.Name = "Lbl_IWCR_Waste_40"
        Me.Lbl_IWCR_Waste_40.Size = New System.Drawing.Size(225, 12)
        Me.Lbl_IWCR_Waste_40.TabIndex = 0
        Me.Lbl_IWCR_Waste_40.Text = "会社名及び運搬担当者名(署名又は受領印)"
        '
        'GB_IWCR_Waste_15
        '
        Me.GB_IWCR_Waste_15.Border3D = False
        Me.GB_IWCR_Waste_15.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_15.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_15.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_15.BorderWidth = 1
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Txt_IWCR_Waste_86)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Lbl_IWCR_Waste_48)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Txt_IWCR_Waste_85)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Lbl_IWCR_Waste_47)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Cmb_IWCR_Waste_5)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Txt_IWCR_Waste_84)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Lbl_IWCR_Waste_46)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Lbl_IWCR_Waste_44)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Txt_IWCR_Waste_82)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Txt_IWCR_Waste_81)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Lbl_IWCR_Waste_43)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Txt_IWCR_Waste_83)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Lbl_IWCR_Waste_45)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Txt_IWCR_Waste_80)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Lbl_IWCR_Waste_42)
        Me.GB_IWCR_Waste_15.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_15.Location = New System.Drawing.Point(17, 197)
        Me.GB_IWCR_Waste_15.Name = "GB_IWCR_Waste_15"
        Me.GB_IWCR_Waste_15.Size = New System.Drawing.Size(430, 182)
        Me.GB_IWCR_Waste_15.TabIndex = 2
        Me.GB_IWCR_Waste_15.TabStop = False
        Me.GB_IWCR_Waste_15.Text = "運搬受託者（収集運搬業者）(2)"
        Me.GB_IWCR_Waste_15.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Txt_IWCR_Waste_86
        '
        Me.Txt_IWCR_Waste_86.Location = New System.Drawing.Point(116, 154)
        Me.Txt_IWCR_Waste_86.Name = "Txt_IWCR_Waste_86"
        Me.Txt_IWCR_Waste_86.Size = New System.Drawing.Size(136, 19)
        Me.Txt_IWCR_Waste_86.TabIndex = 14
        '
        'Lbl_IWCR_Waste_48
        '
        Me.Lbl_IWCR_Waste_48.AutoSize = True
        Me.Lbl_IWCR_Waste_48.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_48.Location = New System.Drawing.Point(9, 159)
        Me.Lbl_IWCR_Waste_48.Name = "Lbl_IWCR_Waste_48"
        Me.Lbl_IWCR_Waste_48.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_48.TabIndex = 13
        Me.Lbl_IWCR_Waste_48.Text = "車種"
        '
        'Txt_IWCR_Waste_85
        '
        Me.Txt_IWCR_Waste_85.Location = New System.Drawing.Point(116, 131)
        Me.Txt_IWCR_Waste_85.Name = "Txt_IWCR_Waste_85"
        Me.Txt_IWCR_Waste_85.Size = New System.Drawing.Size(136, 19)
        Me.Txt_IWCR_Waste_85.TabIndex = 12
        '
        'Lbl_IWCR_Waste_47
        '
        Me.Lbl_IWCR_Waste_47.AutoSize = True
        Me.Lbl_IWCR_Waste_47.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_47.Location = New System.Drawing.Point(9, 136)
        Me.Lbl_IWCR_Waste_47.Name = "Lbl_IWCR_Waste_47"
        Me.Lbl_IWCR_Waste_47.Size = New System.Drawing.Size(101, 12)
        Me.Lbl_IWCR_Waste_47.TabIndex = 11
        Me.Lbl_IWCR_Waste_47.Text = "収集運搬車両番号"
        '
        'Cmb_IWCR_Waste_5
        '
        Me.Cmb_IWCR_Waste_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_IWCR_Waste_5.FormattingEnabled = True
        Me.Cmb_IWCR_Waste_5.Location = New System.Drawing.Point(147, 107)
        Me.Cmb_IWCR_Waste_5.Name = "Cmb_IWCR_Waste_5"
        Me.Cmb_IWCR_Waste_5.Size = New System.Drawing.Size(103, 20)
        Me.Cmb_IWCR_Waste_5.TabIndex = 10
        Me.Cmb_IWCR_Waste_5.TabStop = False
        '
        'Txt_IWCR_Waste_84
        '
        Me.Txt_IWCR_Waste_84.Location = New System.Drawing.Point(116, 107)
        Me.Txt_IWCR_Waste_84.Name = "Txt_IWCR_Waste_84"
        Me.Txt_IWCR_Waste_84.Size = New System.Drawing.Size(27, 19)
        Me.Txt_IWCR_Waste_84.TabIndex = 9
        Me.Txt_IWCR_Waste_84.Text = "0"
        Me.Txt_IWCR_Waste_84.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_IWCR_Waste_46
        '
        Me.Lbl_IWCR_Waste_46.AutoSize = True
        Me.Lbl_IWCR_Waste_46.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_46.Location = New System.Drawing.Point(9, 112)
        Me.Lbl_IWCR_Waste_46.Name = "Lbl_IWCR_Waste_46"
        Me.Lbl_IWCR_Waste_46.Size = New System.Drawing.Size(68, 12)
        Me.Lbl_IWCR_Waste_46.TabIndex = 8
        Me.Lbl_IWCR_Waste_46.Text = "積替え・保管"
        '
        'Lbl_IWCR_Waste_44
        '
        Me.Lbl_IWCR_Waste_44.AutoSize = True
        Me.Lbl_IWCR_Waste_44.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_44.Location = New System.Drawing.Point(9, 66)
        Me.Lbl_IWCR_Waste_44.Name = "Lbl_IWCR_Waste_44"
        Me.Lbl_IWCR_Waste_44.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_IWCR_Waste_44.TabIndex = 4
        Me.Lbl_IWCR_Waste_44.Text = "氏名又は名称"
        '
        'Txt_IWCR_Waste_82
        '
        Me.Txt_IWCR_Waste_82.Location = New System.Drawing.Point(116, 61)
        Me.Txt_IWCR_Waste_82.Name = "Txt_IWCR_Waste_82"
        Me.Txt_IWCR_Waste_82.Size = New System.Drawing.Size(308, 19)
        Me.Txt_IWCR_Waste_82.TabIndex = 5
        '
        'Txt_IWCR_Waste_81
        '
        Me.Txt_IWCR_Waste_81.Location = New System.Drawing.Point(116, 39)
        Me.Txt_IWCR_Waste_81.Name = "Txt_IWCR_Waste_81"
        Me.Txt_IWCR_Waste_81.Size = New System.Drawing.Size(308, 19)
        Me.Txt_IWCR_Waste_81.TabIndex = 3
        Me.Txt_IWCR_Waste_81.Text = "東京都架空区見本町1-2-3"
        '
        'Lbl_IWCR_Waste_43
        '
        Me.Lbl_IWCR_Waste_43.AutoSize = True
        Me.Lbl_IWCR_Waste_43.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_43.Location = New System.Drawing.Point(9, 44)
        Me.Lbl_IWCR_Waste_43.Name = "Lbl_IWCR_Waste_43"
        Me.Lbl_IWCR_Waste_43.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_43.TabIndex = 2
        Me.Lbl_IWCR_Waste_43.Text = "住所"
        '
        'Txt_IWCR_Waste_83
        '
        Me.Txt_IWCR_Waste_83.Location = New System.Drawing.Point(116, 83)
        Me.Txt_IWCR_Waste_83.Name = "Txt_IWCR_Waste_83"
        Me.Txt_IWCR_Waste_83.Size = New System.Drawing.Size(106, 19)
        Me.Txt_IWCR_Waste_83.TabIndex = 7
        Me.Txt_IWCR_Waste_83.Text = "000-000-0000 1234"
        '
        'Lbl_IWCR_Waste_45
        '
        Me.Lbl_IWCR_Waste_45.AutoSize = True
        Me.Lbl_IWCR_Waste_45.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_45.Location = New System.Drawing.Point(9, 88)
        Me.Lbl_IWCR_Waste_45.Name = "Lbl_IWCR_Waste_45"
        Me.Lbl_IWCR_Waste_45.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_45.TabIndex = 6
        Me.Lbl_IWCR_Waste_45.Text = "電話番号"
        '
        'Txt_IWCR_Waste_80
        '
        Me.Txt_IWCR_Waste_80.Location = New System.Drawing.Point(116, 18)
        Me.Txt_IWCR_Waste_80.Name = "Txt_IWCR_Waste_80"
        Me.Txt_IWCR_Waste_80.Size = New System.Drawing.Size(59, 19)
        Me.Txt_IWCR_Waste_80.TabIndex = 1
        Me.Txt_IWCR_Waste_80.Text = "999-9999"
        '
        'Lbl_IWCR_Waste_42
        '
        Me.Lbl_IWCR_Waste_42.AutoSize = True
        Me.Lbl_IWCR_Waste_42.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_42.Location = New System.Drawing.Point(9, 23)
        Me.Lbl_IWCR_Waste_42.Name = "Lbl_IWCR_Waste_42"
        Me.Lbl_IWCR_Waste_42.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_IWCR_Waste_42.TabIndex = 0
        Me.Lbl_IWCR_Waste_42.Text = "〒"
        '
        'GB_IWCR_Waste_13
        '
        Me.GB_IWCR_Waste_13.Border3D = False
        Me.GB_IWCR_Waste_13.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_13.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_13.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_13.BorderWidth = 1
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Txt_IWCR_Waste_76)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Lbl_IWCR_Waste_39)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Txt_IWCR_Waste_75)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Lbl_IWCR_Waste_38)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Cmb_IWCR_Waste_4)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Txt_IWCR_Waste_74)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Lbl_IWCR_Waste_37)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Lbl_IWCR_Waste_35)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Txt_IWCR_Waste_72)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Txt_IWCR_Waste_71)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Lbl_IWCR_Waste_34)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Txt_IWCR_Waste_73)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Lbl_IWCR_Waste_36)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Txt_IWCR_Waste_70)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Lbl_IWCR_Waste_33)
        Me.GB_IWCR_Waste_13.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_13.Location = New System.Drawing.Point(17, 9)
        Me.GB_IWCR_Waste_13.Name = "GB_IWCR_Waste_13"
        Me.GB_IWCR_Waste_13.Size = New System.Drawing.Size(430, 182)
        Me.GB_IWCR_Waste_13.TabIndex = 0
        Me.GB_IWCR_Waste_13.TabStop = False
        Me.GB_IWCR_Waste_13.Text = "運搬受託者（収集運搬業者）(1)"
        Me.GB_IWCR_Waste_13.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Txt_IWCR_Waste_76
        '
        Me.Txt_IWCR_Waste_76.Location = New System.Drawing.Point(116, 154)
        Me.Txt_IWCR_Waste_76.Name = "Txt_IWCR_Waste_76"
        Me.Txt_IWCR_Waste_76.Size = New System.Drawing.Size(136, 19)
        Me.Txt_IWCR_Waste_76.TabIndex = 14
        '
        'Lbl_IWCR_Waste_39
        '
        Me.Lbl_IWCR_Waste_39.AutoSize = True
        Me.Lbl_IWCR_Waste_39.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_39.Location = New System.Drawing.Point(9, 159)
        Me.Lbl_IWCR_Waste_39.Name = "Lbl_IWCR_Waste_39"
        Me.Lbl_IWCR_Waste_39.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_39.TabIndex = 13
        Me.Lbl_IWCR_Waste_39.Text = "車種"
        '
        'Txt_IWCR_Waste_75
        '
        Me.Txt_IWCR_Waste_75.Location = New System.Drawing.Point(116, 131)
        Me.Txt_IWCR_Waste_75.Name = "Txt_IWCR_Waste_75"
        Me.Txt_IWCR_Waste_75.Size = New System.Drawing.Size(136, 19)
        Me.Txt_IWCR_Waste_75.TabIndex = 12
        '
        'Lbl_IWCR_Waste_38
        '
        Me.Lbl_IWCR_Waste_38.AutoSize = True
        Me.Lbl_IWCR_Waste_38.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_38.Location = New System.Drawing.Point(9, 136)
        Me.Lbl_IWCR_Waste_38.Name = "Lbl_IWCR_Waste_38"
        Me.Lbl_IWCR_Waste_38.Size = New System.Drawing.Size(101, 12)
        Me.Lbl_IWCR_Waste_38.TabIndex = 11
        Me.Lbl_IWCR_Waste_38.Text = "収集運搬車両番号"
        '
        'Cmb_IWCR_Waste_4
        '
        Me.Cmb_IWCR_Waste_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_IWCR_Waste_4.FormattingEnabled = True
        Me.Cmb_IWCR_Waste_4.Location = New System.Drawing.Point(147, 107)
        Me.Cmb_IWCR_Waste_4.Name = "Cmb_IWCR_Waste_4"
        Me.Cmb_IWCR_Waste_4.Size = New System.Drawing.Size(103, 20)
        Me.Cmb_IWCR_Waste_4.TabIndex = 10
        Me.Cmb_IWCR_Waste_4.TabStop = False
        '
        'Txt_IWCR_Waste_74
        '
        Me.Txt_IWCR_Waste_74.Location = New System.Drawing.Point(116, 107)
        Me.Txt_IWCR_Waste_74.Name = "Txt_IWCR_Waste_74"
        Me.Txt_IWCR_Waste_74.Size = New System.Drawing.Size(27, 19)
        Me.Txt_IWCR_Waste_74.TabIndex = 9
        Me.Txt_IWCR_Waste_74.Text = "0"
        Me.Txt_IWCR_Waste_74.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_IWCR_Waste_37
        '
        Me.Lbl_IWCR_Waste_37.AutoSize = True
        Me.Lbl_IWCR_Waste_37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_37.Location = New System.Drawing.Point(9, 112)
        Me.Lbl_IWCR_Waste_37.Name = "Lbl_IWCR_Waste_37"
        Me.Lbl_IWCR_Waste_37.Size = New System.Drawing.Size(68, 12)
        Me.Lbl_IWCR_Waste_37.TabIndex = 8
        Me.Lbl_IWCR_Waste_37.Text = "積替え・保管"
        '
        'Lbl_IWCR_Waste_35
        '
        Me.Lbl_IWCR_Waste_35.AutoSize = True
        Me.Lbl_IWCR_Waste_35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_35.Location = New System.Drawing.Point(9, 66)
        Me.Lbl_IWCR_Waste_35.Name = "Lbl_IWCR_Waste_35"
        Me.Lbl_IWCR_Waste_35.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_IWCR_Waste_35.TabIndex = 4
        Me.Lbl_IWCR_Waste_35.Text = "氏名又は名称"
        '
        'Txt_IWCR_Waste_72
        '
        Me.Txt_IWCR_Waste_72.Location = New System.Drawing.Point(116, 61)
        Me.Txt_IWCR_Waste_72.Name = "Txt_IWCR_Waste_72"
        Me.Txt_IWCR_Waste_72.Size = New System.Drawing.Size(308, 19)
        Me.Txt_IWCR_Waste_72.TabIndex = 5
        '
        'Txt_IWCR_Waste_71
        '
        Me.Txt_IWCR_Waste_71.Location = New System.Drawing.Point(116, 39)
        Me.Txt_IWCR_Waste_71.Name = "Txt_IWCR_Waste_71"
        Me.Txt_IWCR_Waste_71.Size = New System.Drawing.Size(308, 19)
        Me.Txt_IWCR_Waste_71.TabIndex = 3
        Me.Txt_IWCR_Waste_71.Text = "東京都架空区見本町1-2-3"
        '
        'Lbl_IWCR_Waste_34
        '
        Me.Lbl_IWCR_Waste_34.AutoSize = True
        Me.Lbl_IWCR_Waste_34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_34.Location = New System.Drawing.Point(9, 44)
        Me.Lbl_IWCR_Waste_34.Name = "Lbl_IWCR_Waste_34"
        Me.Lbl_IWCR_Waste_34.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_34.TabIndex = 2
        Me.Lbl_IWCR_Waste_34.Text = "住所"
        '
        'Txt_IWCR_Waste_73
        '
        Me.Txt_IWCR_Waste_73.Location = New System.Drawing.Point(116, 83)
        Me.Txt_IWCR_Waste_73.Name = "Txt_IWCR_Waste_73"
        Me.Txt_IWCR_Waste_73.Size = New System.Drawing.Size(106, 19)
        Me.Txt_IWCR_Waste_73.TabIndex = 7
        Me.Txt_IWCR_Waste_73.Text = "000-000-0000 1234"
        '
        'Lbl_IWCR_Waste_36
        '
        Me.Lbl_IWCR_Waste_36.AutoSize = True
        Me.Lbl_IWCR_Waste_36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_36.Location = New System.Drawing.Point(9, 88)
        Me.Lbl_IWCR_Waste_36.Name = "Lbl_IWCR_Waste_36"
        Me.Lbl_IWCR_Waste_36.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_36.TabIndex = 6
        Me.Lbl_IWCR_Waste_36.Text = "電話番号"
        '
        'Txt_IWCR_Waste_70
        '
        Me.Txt_IWCR_Waste_70.Location = New System.Drawing.Point(116, 18)
        Me.Txt_IWCR_Waste_70.Name = "Txt_IWCR_Waste_70"
        Me.Txt_IWCR_Waste_70.Size = New System.Drawing.Size(59, 19)
        Me.Txt_IWCR_Waste_70.TabIndex = 1
        Me.Txt_IWCR_Waste_70.Text = "999-9999"
        '
        'Lbl_IWCR_Waste_33
        '
        Me.Lbl_IWCR_Waste_33.AutoSize = True
        Me.Lbl_IWCR_Waste_33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_33.Location = New System.Drawing.Point(9, 23)
        Me.Lbl_IWCR_Waste_33.Name = "Lbl_IWCR_Waste_33"
        Me.Lbl_IWCR_Waste_33.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_IWCR_Waste_33.TabIndex = 0
        Me.Lbl_IWCR_Waste_33.Text = "〒"
        '
        'TabPage14
        '
        Me.TabPage14.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage14.Controls.Add(Me.GB_IWCR_Waste_24)
        Me.TabPage14.Controls.Add(Me.GB_IWCR_Waste_23)
        Me.TabPage14.Controls.Add(Me.GB_IWCR_Waste_22)
        Me.TabPage14.Controls.Add(Me.GB_IWCR_Waste_21)
        Me.TabPage14.Controls.Add(Me.GB_IWCR_Waste_17)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(913, 455)
        Me.TabPage14.TabIndex = 4
        Me.TabPage14.Text = "運搬先・処分受託"
        '
        'GB_IWCR_Waste_24
        '
        Me.GB_IWCR_Waste_24.Border3D = False
        Me.GB_IWCR_Waste_24.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_24.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_24.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_24.BorderWidth = 1
        Me.GB_IWCR_Waste_24.Controls.Add(Me.Btn_IWCR_Waste_5)
        Me.GB_IWCR_Waste_24.Controls.Add(Me.Txt_IWCR_Waste_114)
        Me.GB_IWCR_Waste_24.Controls.Add(Me.Lbl_IWCR_Waste_77)
        Me.GB_IWCR_Waste_24.Controls.Add(Me.Txt_IWCR_Waste_113)
        Me.GB_IWCR_Waste_24.Controls.Add(Me.Txt_IWCR_Waste_112)
        Me.GB_IWCR_Waste_24.Controls.Add(Me.Lbl_IWCR_Waste_76)
        Me.GB_IWCR_Waste_24.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_24.Location = New System.Drawing.Point(359, 310)
        Me.GB_IWCR_Waste_24.Name = "GB_IWCR_Waste_24"
        Me.GB_IWCR_Waste_24.Size = New System.Drawing.Size(330, 130)
        Me.GB_IWCR_Waste_24.TabIndex = 4
        Me.GB_IWCR_Waste_24.TabStop = False
        Me.GB_IWCR_Waste_24.Text = "処分の受託（処分）"
        Me.GB_IWCR_Waste_24.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Btn_IWCR_Waste_5
        '
        Me.Btn_IWCR_Waste_5.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_5.Image = My.Resources.Resources.T3
        Me.Btn_IWCR_Waste_5.Location = New System.Drawing.Point(155, 80)
        Me.Btn_IWCR_Waste_5.Name = "Btn_IWCR_Waste_5"
        Me.Btn_IWCR_Waste_5.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_5.TabIndex = 5
        Me.Btn_IWCR_Waste_5.TabStop = False
        Me.Btn_IWCR_Waste_5.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_114
        '
        Me.Txt_IWCR_Waste_114.Location = New System.Drawing.Point(79, 79)
        Me.Txt_IWCR_Waste_114.Name = "Txt_IWCR_Waste_114"
        Me.Txt_IWCR_Waste_114.Size = New System.Drawing.Size(76, 19)
        Me.Txt_IWCR_Waste_114.TabIndex = 4
        Me.Txt_IWCR_Waste_114.Text = "9999/99/99"
        '
        'Lbl_IWCR_Waste_77
        '
        Me.Lbl_IWCR_Waste_77.AutoSize = True
        Me.Lbl_IWCR_Waste_77.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_77.Location = New System.Drawing.Point(9, 84)
        Me.Lbl_IWCR_Waste_77.Name = "Lbl_IWCR_Waste_77"
        Me.Lbl_IWCR_Waste_77.Size = New System.Drawing.Size(65, 12)
        Me.Lbl_IWCR_Waste_77.TabIndex = 3
        Me.Lbl_IWCR_Waste_77.Text = "処分終了日"
        '
        'Txt_IWCR_Waste_113
        '
        Me.Txt_IWCR_Waste_113.Location = New System.Drawing.Point(11, 56)
        Me.Txt_IWCR_Waste_113.Name = "Txt_IWCR_Waste_113"
        Me.Txt_IWCR_Waste_113.Size = New System.Drawing.Size(306, 19)
        Me.Txt_IWCR_Waste_113.TabIndex = 2
        '
        'Txt_IWCR_Waste_112
        '
        Me.Txt_IWCR_Waste_112.Location = New System.Drawing.Point(11, 35)
        Me.Txt_IWCR_Waste_112.Name = "Txt_IWCR_Waste_112"
        Me.Txt_IWCR_Waste_112.Size = New System.Drawing.Size(306, 19)
        Me.Txt_IWCR_Waste_112.TabIndex = 1
        '
        'Lbl_IWCR_Waste_76
        '
        Me.Lbl_IWCR_Waste_76.AutoSize = True
        Me.Lbl_IWCR_Waste_76.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_76.Location = New System.Drawing.Point(9, 18)
        Me.Lbl_IWCR_Waste_76.Name = "Lbl_IWCR_Waste_76"
        Me.Lbl_IWCR_Waste_76.Size = New System.Drawing.Size(225, 12)
        Me.Lbl_IWCR_Waste_76.TabIndex = 0
        Me.Lbl_IWCR_Waste_76.Text = "会社名及び運搬担当者名(署名又は受領印)"
        '
        'GB_IWCR_Waste_23
        '
        Me.GB_IWCR_Waste_23.Border3D = False
        Me.GB_IWCR_Waste_23.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_23.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_23.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_23.BorderWidth = 1
        Me.GB_IWCR_Waste_23.Controls.Add(Me.Btn_IWCR_Waste_4)
        Me.GB_IWCR_Waste_23.Controls.Add(Me.Txt_IWCR_Waste_111)
        Me.GB_IWCR_Waste_23.Controls.Add(Me.Lbl_IWCR_Waste_75)
        Me.GB_IWCR_Waste_23.Controls.Add(Me.Txt_IWCR_Waste_110)
        Me.GB_IWCR_Waste_23.Controls.Add(Me.Txt_IWCR_Waste_109)
        Me.GB_IWCR_Waste_23.Controls.Add(Me.Lbl_IWCR_Waste_74)
        Me.GB_IWCR_Waste_23.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_23.Location = New System.Drawing.Point(17, 310)
        Me.GB_IWCR_Waste_23.Name = "GB_IWCR_Waste_23"
        Me.GB_IWCR_Waste_23.Size = New System.Drawing.Size(330, 130)
        Me.GB_IWCR_Waste_23.TabIndex = 3
        Me.GB_IWCR_Waste_23.TabStop = False
        Me.GB_IWCR_Waste_23.Text = "処分の受託（受領）"
        Me.GB_IWCR_Waste_23.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Btn_IWCR_Waste_4
        '
        Me.Btn_IWCR_Waste_4.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_4.Image = My.Resources.Resources.T3
        Me.Btn_IWCR_Waste_4.Location = New System.Drawing.Point(135, 80)
        Me.Btn_IWCR_Waste_4.Name = "Btn_IWCR_Waste_4"
        Me.Btn_IWCR_Waste_4.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_4.TabIndex = 5
        Me.Btn_IWCR_Waste_4.TabStop = False
        Me.Btn_IWCR_Waste_4.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_111
        '
        Me.Txt_IWCR_Waste_111.Location = New System.Drawing.Point(59, 79)
        Me.Txt_IWCR_Waste_111.Name = "Txt_IWCR_Waste_111"
        Me.Txt_IWCR_Waste_111.Size = New System.Drawing.Size(76, 19)
        Me.Txt_IWCR_Waste_111.TabIndex = 4
        Me.Txt_IWCR_Waste_111.Text = "9999/99/99"
        '
        'Lbl_IWCR_Waste_75
        '
        Me.Lbl_IWCR_Waste_75.AutoSize = True
        Me.Lbl_IWCR_Waste_75.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_75.Location = New System.Drawing.Point(9, 84)
        Me.Lbl_IWCR_Waste_75.Name = "Lbl_IWCR_Waste_75"
    End Sub
End Class

Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        '
        'Lbl_IWCR_Waste_75
        '
        Me.Lbl_IWCR_Waste_75.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_IWCR_Waste_75.TabIndex = 3
        Me.Lbl_IWCR_Waste_75.Text = "受領日"
        '
        'Txt_IWCR_Waste_110
        '
        Me.Txt_IWCR_Waste_110.Location = New System.Drawing.Point(11, 56)
        Me.Txt_IWCR_Waste_110.Name = "Txt_IWCR_Waste_110"
        Me.Txt_IWCR_Waste_110.Size = New System.Drawing.Size(306, 19)
        Me.Txt_IWCR_Waste_110.TabIndex = 2
        '
        'Txt_IWCR_Waste_109
        '
        Me.Txt_IWCR_Waste_109.Location = New System.Drawing.Point(11, 35)
        Me.Txt_IWCR_Waste_109.Name = "Txt_IWCR_Waste_109"
        Me.Txt_IWCR_Waste_109.Size = New System.Drawing.Size(306, 19)
        Me.Txt_IWCR_Waste_109.TabIndex = 1
        '
        'Lbl_IWCR_Waste_74
        '
        Me.Lbl_IWCR_Waste_74.AutoSize = True
        Me.Lbl_IWCR_Waste_74.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_74.Location = New System.Drawing.Point(9, 18)
        Me.Lbl_IWCR_Waste_74.Name = "Lbl_IWCR_Waste_74"
        Me.Lbl_IWCR_Waste_74.Size = New System.Drawing.Size(225, 12)
        Me.Lbl_IWCR_Waste_74.TabIndex = 0
        Me.Lbl_IWCR_Waste_74.Text = "会社名及び運搬担当者名(署名又は受領印)"
        '
        'GB_IWCR_Waste_22
        '
        Me.GB_IWCR_Waste_22.Border3D = False
        Me.GB_IWCR_Waste_22.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_22.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_22.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_22.BorderWidth = 1
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Cmb_IWCR_Waste_7)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Txt_IWCR_Waste_108)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Lbl_IWCR_Waste_73)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Txt_IWCR_Waste_107)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Lbl_IWCR_Waste_72)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Cmb_IWCR_Waste_6)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Txt_IWCR_Waste_106)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Lbl_IWCR_Waste_71)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Txt_IWCR_Waste_104)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Lbl_IWCR_Waste_69)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Txt_IWCR_Waste_105)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Lbl_IWCR_Waste_70)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Txt_IWCR_Waste_103)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Lbl_IWCR_Waste_68)
        Me.GB_IWCR_Waste_22.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_22.Location = New System.Drawing.Point(464, 126)
        Me.GB_IWCR_Waste_22.Name = "GB_IWCR_Waste_22"
        Me.GB_IWCR_Waste_22.Size = New System.Drawing.Size(430, 134)
        Me.GB_IWCR_Waste_22.TabIndex = 2
        Me.GB_IWCR_Waste_22.TabStop = False
        Me.GB_IWCR_Waste_22.Text = "積替え又は保管"
        Me.GB_IWCR_Waste_22.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GRADATION_STYLE_RightLine
        '
        'Cmb_IWCR_Waste_7
        '
        Me.Cmb_IWCR_Waste_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_IWCR_Waste_7.FormattingEnabled = True
        Me.Cmb_IWCR_Waste_7.Location = New System.Drawing.Point(267, 106)
        Me.Cmb_IWCR_Waste_7.Name = "Cmb_IWCR_Waste_7"
        Me.Cmb_IWCR_Waste_7.Size = New System.Drawing.Size(155, 20)
        Me.Cmb_IWCR_Waste_7.TabIndex = 13
        Me.Cmb_IWCR_Waste_7.TabStop = False
        '
        'Txt_IWCR_Waste_108
        '
        Me.Txt_IWCR_Waste_108.Location = New System.Drawing.Point(247, 106)
        Me.Txt_IWCR_Waste_108.Name = "Txt_IWCR_Waste_108"
        Me.Txt_IWCR_Waste_108.Size = New System.Drawing.Size(16, 19)
        Me.Txt_IWCR_Waste_108.TabIndex = 12
        Me.Txt_IWCR_Waste_108.Text = "9"
        Me.Txt_IWCR_Waste_108.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_IWCR_Waste_73
        '
        Me.Lbl_IWCR_Waste_73.AutoSize = True
        Me.Lbl_IWCR_Waste_73.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_73.Location = New System.Drawing.Point(214, 111)
        Me.Lbl_IWCR_Waste_73.Name = "Lbl_IWCR_Waste_73"
        Me.Lbl_IWCR_Waste_73.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_73.TabIndex = 11
        Me.Lbl_IWCR_Waste_73.Text = "単位"
        '
        'Txt_IWCR_Waste_107
        '
        Me.Txt_IWCR_Waste_107.Location = New System.Drawing.Point(103, 106)
        Me.Txt_IWCR_Waste_107.Name = "Txt_IWCR_Waste_107"
        Me.Txt_IWCR_Waste_107.Size = New System.Drawing.Size(46, 19)
        Me.Txt_IWCR_Waste_107.TabIndex = 10
        Me.Txt_IWCR_Waste_107.Text = "999999"
        Me.Txt_IWCR_Waste_107.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_IWCR_Waste_72
        '
        Me.Lbl_IWCR_Waste_72.AutoSize = True
        Me.Lbl_IWCR_Waste_72.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_72.Location = New System.Drawing.Point(9, 111)
        Me.Lbl_IWCR_Waste_72.Name = "Lbl_IWCR_Waste_72"
        Me.Lbl_IWCR_Waste_72.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_72.TabIndex = 9
        Me.Lbl_IWCR_Waste_72.Text = "実績数量"
        '
        'Cmb_IWCR_Waste_6
        '
        Me.Cmb_IWCR_Waste_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_IWCR_Waste_6.FormattingEnabled = True
        Me.Cmb_IWCR_Waste_6.Location = New System.Drawing.Point(125, 83)
        Me.Cmb_IWCR_Waste_6.Name = "Cmb_IWCR_Waste_6"
        Me.Cmb_IWCR_Waste_6.Size = New System.Drawing.Size(103, 20)
        Me.Cmb_IWCR_Waste_6.TabIndex = 8
        Me.Cmb_IWCR_Waste_6.TabStop = False
        '
        'Txt_IWCR_Waste_106
        '
        Me.Txt_IWCR_Waste_106.Location = New System.Drawing.Point(103, 83)
        Me.Txt_IWCR_Waste_106.Name = "Txt_IWCR_Waste_106"
        Me.Txt_IWCR_Waste_106.Size = New System.Drawing.Size(18, 19)
        Me.Txt_IWCR_Waste_106.TabIndex = 7
        Me.Txt_IWCR_Waste_106.Text = "9"
        Me.Txt_IWCR_Waste_106.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_IWCR_Waste_71
        '
        Me.Lbl_IWCR_Waste_71.AutoSize = True
        Me.Lbl_IWCR_Waste_71.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_71.Location = New System.Drawing.Point(9, 88)
        Me.Lbl_IWCR_Waste_71.Name = "Lbl_IWCR_Waste_71"
        Me.Lbl_IWCR_Waste_71.Size = New System.Drawing.Size(65, 12)
        Me.Lbl_IWCR_Waste_71.TabIndex = 6
        Me.Lbl_IWCR_Waste_71.Text = "有価物拾集"
        '
        'Txt_IWCR_Waste_104
        '
        Me.Txt_IWCR_Waste_104.Location = New System.Drawing.Point(103, 39)
        Me.Txt_IWCR_Waste_104.Name = "Txt_IWCR_Waste_104"
        Me.Txt_IWCR_Waste_104.Size = New System.Drawing.Size(321, 19)
        Me.Txt_IWCR_Waste_104.TabIndex = 3
        Me.Txt_IWCR_Waste_104.Text = "東京都港区見本町1-2-3"
        '
        'Lbl_IWCR_Waste_69
        '
        Me.Lbl_IWCR_Waste_69.AutoSize = True
        Me.Lbl_IWCR_Waste_69.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_69.Location = New System.Drawing.Point(9, 44)
        Me.Lbl_IWCR_Waste_69.Name = "Lbl_IWCR_Waste_69"
        Me.Lbl_IWCR_Waste_69.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_IWCR_Waste_69.TabIndex = 2
        Me.Lbl_IWCR_Waste_69.Text = "所在地"
        '
        'Txt_IWCR_Waste_105
        '
        Me.Txt_IWCR_Waste_105.Location = New System.Drawing.Point(103, 61)
        Me.Txt_IWCR_Waste_105.Name = "Txt_IWCR_Waste_105"
        Me.Txt_IWCR_Waste_105.Size = New System.Drawing.Size(140, 19)
        Me.Txt_IWCR_Waste_105.TabIndex = 5
        Me.Txt_IWCR_Waste_105.Text = "000-000-0000 0000"
        '
        'Lbl_IWCR_Waste_70
        '
        Me.Lbl_IWCR_Waste_70.AutoSize = True
        Me.Lbl_IWCR_Waste_70.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_70.Location = New System.Drawing.Point(9, 64)
        Me.Lbl_IWCR_Waste_70.Name = "Lbl_IWCR_Waste_70"
        Me.Lbl_IWCR_Waste_70.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_70.TabIndex = 4
        Me.Lbl_IWCR_Waste_70.Text = "電話番号"
        '
        'Txt_IWCR_Waste_103
        '
        Me.Txt_IWCR_Waste_103.Location = New System.Drawing.Point(103, 18)
        Me.Txt_IWCR_Waste_103.Name = "Txt_IWCR_Waste_103"
        Me.Txt_IWCR_Waste_103.Size = New System.Drawing.Size(59, 19)
        Me.Txt_IWCR_Waste_103.TabIndex = 1
        Me.Txt_IWCR_Waste_103.Text = "999-9999"
        '
        'Lbl_IWCR_Waste_68
        '
        Me.Lbl_IWCR_Waste_68.AutoSize = True
        Me.Lbl_IWCR_Waste_68.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_68.Location = New System.Drawing.Point(9, 23)
        Me.Lbl_IWCR_Waste_68.Name = "Lbl_IWCR_Waste_68"
        Me.Lbl_IWCR_Waste_68.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_IWCR_Waste_68.TabIndex = 0
        Me.Lbl_IWCR_Waste_68.Text = "〒"
        '
        'GB_IWCR_Waste_21
        '
        Me.GB_IWCR_Waste_21.Border3D = False
        Me.GB_IWCR_Waste_21.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_21.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_21.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_21.BorderWidth = 1
        Me.GB_IWCR_Waste_21.Controls.Add(Me.Lbl_IWCR_Waste_66)
        Me.GB_IWCR_Waste_21.Controls.Add(Me.Txt_IWCR_Waste_101)
        Me.GB_IWCR_Waste_21.Controls.Add(Me.Txt_IWCR_Waste_100)
        Me.GB_IWCR_Waste_21.Controls.Add(Me.Lbl_IWCR_Waste_65)
        Me.GB_IWCR_Waste_21.Controls.Add(Me.Txt_IWCR_Waste_102)
        Me.GB_IWCR_Waste_21.Controls.Add(Me.Lbl_IWCR_Waste_67)
        Me.GB_IWCR_Waste_21.Controls.Add(Me.Txt_IWCR_Waste_99)
        Me.GB_IWCR_Waste_21.Controls.Add(Me.Lbl_IWCR_Waste_64)
        Me.GB_IWCR_Waste_21.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_21.Location = New System.Drawing.Point(464, 9)
        Me.GB_IWCR_Waste_21.Name = "GB_IWCR_Waste_21"
        Me.GB_IWCR_Waste_21.Size = New System.Drawing.Size(430, 110)
        Me.GB_IWCR_Waste_21.TabIndex = 1
        Me.GB_IWCR_Waste_21.TabStop = False
        Me.GB_IWCR_Waste_21.Text = "処分受託者（処分業者）"
        Me.GB_IWCR_Waste_21.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GRADATION_STYLE_RightLine
        '
        'Lbl_IWCR_Waste_66
        '
        Me.Lbl_IWCR_Waste_66.AutoSize = True
        Me.Lbl_IWCR_Waste_66.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_66.Location = New System.Drawing.Point(9, 66)
        Me.Lbl_IWCR_Waste_66.Name = "Lbl_IWCR_Waste_66"
        Me.Lbl_IWCR_Waste_66.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_IWCR_Waste_66.TabIndex = 4
        Me.Lbl_IWCR_Waste_66.Text = "氏名又は名称"
        '
        'Txt_IWCR_Waste_101
        '
        Me.Txt_IWCR_Waste_101.Location = New System.Drawing.Point(103, 61)
        Me.Txt_IWCR_Waste_101.Name = "Txt_IWCR_Waste_101"
        Me.Txt_IWCR_Waste_101.Size = New System.Drawing.Size(321, 19)
        Me.Txt_IWCR_Waste_101.TabIndex = 5
        '
        'Txt_IWCR_Waste_100
        '
        Me.Txt_IWCR_Waste_100.Location = New System.Drawing.Point(103, 39)
        Me.Txt_IWCR_Waste_100.Name = "Txt_IWCR_Waste_100"
        Me.Txt_IWCR_Waste_100.Size = New System.Drawing.Size(321, 19)
        Me.Txt_IWCR_Waste_100.TabIndex = 3
        Me.Txt_IWCR_Waste_100.Text = "東京都港区見本町1-2-3"
        '
        'Lbl_IWCR_Waste_65
        '
        Me.Lbl_IWCR_Waste_65.AutoSize = True
        Me.Lbl_IWCR_Waste_65.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_65.Location = New System.Drawing.Point(9, 44)
        Me.Lbl_IWCR_Waste_65.Name = "Lbl_IWCR_Waste_65"
        Me.Lbl_IWCR_Waste_65.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_65.TabIndex = 2
        Me.Lbl_IWCR_Waste_65.Text = "住所"
        '
        'Txt_IWCR_Waste_102
        '
        Me.Txt_IWCR_Waste_102.Location = New System.Drawing.Point(103, 83)
        Me.Txt_IWCR_Waste_102.Name = "Txt_IWCR_Waste_102"
        Me.Txt_IWCR_Waste_102.Size = New System.Drawing.Size(140, 19)
        Me.Txt_IWCR_Waste_102.TabIndex = 7
        Me.Txt_IWCR_Waste_102.Text = "000-000-0000 0000"
        '
        'Lbl_IWCR_Waste_67
        '
        Me.Lbl_IWCR_Waste_67.AutoSize = True
        Me.Lbl_IWCR_Waste_67.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_67.Location = New System.Drawing.Point(9, 88)
        Me.Lbl_IWCR_Waste_67.Name = "Lbl_IWCR_Waste_67"
        Me.Lbl_IWCR_Waste_67.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_67.TabIndex = 6
        Me.Lbl_IWCR_Waste_67.Text = "電話番号"
        '
        'Txt_IWCR_Waste_99
        '
        Me.Txt_IWCR_Waste_99.Location = New System.Drawing.Point(103, 18)
        Me.Txt_IWCR_Waste_99.Name = "Txt_IWCR_Waste_99"
        Me.Txt_IWCR_Waste_99.Size = New System.Drawing.Size(59, 19)
        Me.Txt_IWCR_Waste_99.TabIndex = 1
        Me.Txt_IWCR_Waste_99.Text = "999-9999"
        '
        'Lbl_IWCR_Waste_64
        '
        Me.Lbl_IWCR_Waste_64.AutoSize = True
        Me.Lbl_IWCR_Waste_64.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_64.Location = New System.Drawing.Point(9, 23)
        Me.Lbl_IWCR_Waste_64.Name = "Lbl_IWCR_Waste_64"
        Me.Lbl_IWCR_Waste_64.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_IWCR_Waste_64.TabIndex = 0
        Me.Lbl_IWCR_Waste_64.Text = "〒"
        '
        'GB_IWCR_Waste_17
        '
        Me.GB_IWCR_Waste_17.Border3D = False
        Me.GB_IWCR_Waste_17.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_17.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_17.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_17.BorderWidth = 1
        Me.GB_IWCR_Waste_17.Controls.Add(Me.GB_IWCR_Waste_18)
        Me.GB_IWCR_Waste_17.Controls.Add(Me.Lbl_IWCR_Waste_62)
        Me.GB_IWCR_Waste_17.Controls.Add(Me.Txt_IWCR_Waste_92)
        Me.GB_IWCR_Waste_17.Controls.Add(Me.Txt_IWCR_Waste_91)
        Me.GB_IWCR_Waste_17.Controls.Add(Me.Lbl_IWCR_Waste_61)
        Me.GB_IWCR_Waste_17.Controls.Add(Me.Txt_IWCR_Waste_93)
        Me.GB_IWCR_Waste_17.Controls.Add(Me.Lbl_IWCR_Waste_63)
        Me.GB_IWCR_Waste_17.Controls.Add(Me.Txt_IWCR_Waste_90)
        Me.GB_IWCR_Waste_17.Controls.Add(Me.Lbl_IWCR_Waste_60)
        Me.GB_IWCR_Waste_17.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_17.Location = New System.Drawing.Point(17, 9)
        Me.GB_IWCR_Waste_17.Name = "GB_IWCR_Waste_17"
        Me.GB_IWCR_Waste_17.Size = New System.Drawing.Size(430, 296)
        Me.GB_IWCR_Waste_17.TabIndex = 0
        Me.GB_IWCR_Waste_17.TabStop = False
        Me.GB_IWCR_Waste_17.Text = "運搬先の事業場（処分業者の処理施設）"
        Me.GB_IWCR_Waste_17.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GRADATION_STYLE_RightLine
        '
        'GB_IWCR_Waste_18
        '
        Me.GB_IWCR_Waste_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_18.Border3D = False
        Me.GB_IWCR_Waste_18.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_18.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_18.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_18.BorderWidth = 1
        Me.GB_IWCR_Waste_18.Controls.Add(Me.GB_IWCR_Waste_20)
        Me.GB_IWCR_Waste_18.Controls.Add(Me.GB_IWCR_Waste_19)
        Me.GB_IWCR_Waste_18.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_18.Location = New System.Drawing.Point(11, 110)
        Me.GB_IWCR_Waste_18.Name = "GB_IWCR_Waste_18"
        Me.GB_IWCR_Waste_18.Size = New System.Drawing.Size(405, 180)
        Me.GB_IWCR_Waste_18.TabIndex = 8
        Me.GB_IWCR_Waste_18.TabStop = False
        Me.GB_IWCR_Waste_18.Text = "処分方法"
        Me.GB_IWCR_Waste_18.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GRADATION_STYLE_RightLine
        '
        'GB_IWCR_Waste_20
        '
        Me.GB_IWCR_Waste_20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_20.Border3D = False
        Me.GB_IWCR_Waste_20.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_20.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_20.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_20.BorderWidth = 1
        Me.GB_IWCR_Waste_20.Controls.Add(Me.Chk_IWCR_Waste_53)
        Me.GB_IWCR_Waste_20.Controls.Add(Me.Chk_IWCR_Waste_52)
        Me.GB_IWCR_Waste_20.Controls.Add(Me.Chk_IWCR_Waste_51)
        Me.GB_IWCR_Waste_20.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_20.Location = New System.Drawing.Point(250, 19)
        Me.GB_IWCR_Waste_20.Name = "GB_IWCR_Waste_20"
        Me.GB_IWCR_Waste_20.Size = New System.Drawing.Size(149, 155)
        Me.GB_IWCR_Waste_20.TabIndex = 1
        Me.GB_IWCR_Waste_20.TabStop = False
        Me.GB_IWCR_Waste_20.Text = "最終処分"
        Me.GB_IWCR_Waste_20.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GRADATION_STYLE_RightLine
        '
        'Chk_IWCR_Waste_53
        '
        Me.Chk_IWCR_Waste_53.AutoSize = True
        Me.Chk_IWCR_Waste_53.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_53.Location = New System.Drawing.Point(10, 62)
        Me.Chk_IWCR_Waste_53.Name = "Chk_IWCR_Waste_53"
        Me.Chk_IWCR_Waste_53.Size = New System.Drawing.Size(72, 16)
        Me.Chk_IWCR_Waste_53.TabIndex = 2
        Me.Chk_IWCR_Waste_53.Text = "3. 遮断型"
        Me.Chk_IWCR_Waste_53.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_52
        '
        Me.Chk_IWCR_Waste_52.AutoSize = True
        Me.Chk_IWCR_Waste_52.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_52.Location = New System.Drawing.Point(10, 40)
        Me.Chk_IWCR_Waste_52.Name = "Chk_IWCR_Waste_52"
        Me.Chk_IWCR_Waste_52.Size = New System.Drawing.Size(72, 16)
        Me.Chk_IWCR_Waste_52.TabIndex = 1
        Me.Chk_IWCR_Waste_52.Text = "2. 管理型"
        Me.Chk_IWCR_Waste_52.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_51
        '
        Me.Chk_IWCR_Waste_51.AutoSize = True
        Me.Chk_IWCR_Waste_51.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_51.Location = New System.Drawing.Point(10, 18)
        Me.Chk_IWCR_Waste_51.Name = "Chk_IWCR_Waste_51"
        Me.Chk_IWCR_Waste_51.Size = New System.Drawing.Size(72, 16)
        Me.Chk_IWCR_Waste_51.TabIndex = 0
        Me.Chk_IWCR_Waste_51.Text = "1. 安定型"
        Me.Chk_IWCR_Waste_51.UseVisualStyleBackColor = False
        '
        'GB_IWCR_Waste_19
        '
        Me.GB_IWCR_Waste_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_19.Border3D = False
        Me.GB_IWCR_Waste_19.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_19.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_19.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_19.BorderWidth = 1
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Txt_IWCR_Waste_98)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Txt_IWCR_Waste_97)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Chk_IWCR_Waste_50)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Chk_IWCR_Waste_49)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Txt_IWCR_Waste_96)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Txt_IWCR_Waste_95)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Txt_IWCR_Waste_94)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Chk_IWCR_Waste_48)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Chk_IWCR_Waste_47)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Chk_IWCR_Waste_46)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Chk_IWCR_Waste_45)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Chk_IWCR_Waste_44)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Chk_IWCR_Waste_43)
        Me.GB_IWCR_Waste_19.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_19.Location = New System.Drawing.Point(6, 19)
        Me.GB_IWCR_Waste_19.Name = "GB_IWCR_Waste_19"
        Me.GB_IWCR_Waste_19.Size = New System.Drawing.Size(235, 155)
        Me.GB_IWCR_Waste_19.TabIndex = 0
        Me.GB_IWCR_Waste_19.TabStop = False
        Me.GB_IWCR_Waste_19.Text = "中間処理"
        Me.GB_IWCR_Waste_19.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GRADATION_STYLE_RightLine
        '
        'Txt_IWCR_Waste_98
        '
        Me.Txt_IWCR_Waste_98.Location = New System.Drawing.Point(159, 41)
        Me.Txt_IWCR_Waste_98.Name = "Txt_IWCR_Waste_98"
        Me.Txt_IWCR_Waste_98.Size = New System.Drawing.Size(44, 19)
        Me.Txt_IWCR_Waste_98.TabIndex = 12
        '
        'Txt_IWCR_Waste_97
        '
        Me.Txt_IWCR_Waste_97.Location = New System.Drawing.Point(159, 18)
        Me.Txt_IWCR_Waste_97.Name = "Txt_IWCR_Waste_97"
        Me.Txt_IWCR_Waste_97.Size = New System.Drawing.Size(44, 19)
        Me.Txt_IWCR_Waste_97.TabIndex = 10
        '
        'Chk_IWCR_Waste_50
        '
        Me.Chk_IWCR_Waste_50.AutoSize = True
        Me.Chk_IWCR_Waste_50.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_50.Location = New System.Drawing.Point(121, 40)
        Me.Chk_IWCR_Waste_50.Name = "Chk_IWCR_Waste_50"
        Me.Chk_IWCR_Waste_50.Size = New System.Drawing.Size(32, 16)
        Me.Chk_IWCR_Waste_50.TabIndex = 11
        Me.Chk_IWCR_Waste_50.Text = "8."
        Me.Chk_IWCR_Waste_50.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_49
        '
        Me.Chk_IWCR_Waste_49.AutoSize = True
        Me.Chk_IWCR_Waste_49.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_49.Location = New System.Drawing.Point(121, 18)
        Me.Chk_IWCR_Waste_49.Name = "Chk_IWCR_Waste_49"
        Me.Chk_IWCR_Waste_49.Size = New System.Drawing.Size(32, 16)
        Me.Chk_IWCR_Waste_49.TabIndex = 9
        Me.Chk_IWCR_Waste_49.Text = "7."
        Me.Chk_IWCR_Waste_49.UseVisualStyleBackColor = False
        '
        'Txt_IWCR_Waste_96
        '
        Me.Txt_IWCR_Waste_96.Location = New System.Drawing.Point(47, 128)
        Me.Txt_IWCR_Waste_96.Name = "Txt_IWCR_Waste_96"
        Me.Txt_IWCR_Waste_96.Size = New System.Drawing.Size(44, 19)
        Me.Txt_IWCR_Waste_96.TabIndex = 8
        '
        'Txt_IWCR_Waste_95
        '
        Me.Txt_IWCR_Waste_95.Location = New System.Drawing.Point(47, 105)
        Me.Txt_IWCR_Waste_95.Name = "Txt_IWCR_Waste_95"
        Me.Txt_IWCR_Waste_95.Size = New System.Drawing.Size(44, 19)
        Me.Txt_IWCR_Waste_95.TabIndex = 6
        '
        'Txt_IWCR_Waste_94
        '
        Me.Txt_IWCR_Waste_94.Location = New System.Drawing.Point(47, 81)
        Me.Txt_IWCR_Waste_94.Name = "Txt_IWCR_Waste_94"
        Me.Txt_IWCR_Waste_94.Size = New System.Drawing.Size(44, 19)
        Me.Txt_IWCR_Waste_94.TabIndex = 4
        '
        'Chk_IWCR_Waste_48
        '
        Me.Chk_IWCR_Waste_48.AutoSize = True
        Me.Chk_IWCR_Waste_48.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_48.Location = New System.Drawing.Point(10, 128)
        Me.Chk_IWCR_Waste_48.Name = "Chk_IWCR_Waste_48"
        Me.Chk_IWCR_Waste_48.Size = New System.Drawing.Size(32, 16)
        Me.Chk_IWCR_Waste_48.TabIndex = 7
        Me.Chk_IWCR_Waste_48.Text = "6."
        Me.Chk_IWCR_Waste_48.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_47
        '
        Me.Chk_IWCR_Waste_47.AutoSize = True
        Me.Chk_IWCR_Waste_47.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_47.Location = New System.Drawing.Point(10, 106)
        Me.Chk_IWCR_Waste_47.Name = "Chk_IWCR_Waste_47"
        Me.Chk_IWCR_Waste_47.Size = New System.Drawing.Size(32, 16)
        Me.Chk_IWCR_Waste_47.TabIndex = 5
        Me.Chk_IWCR_Waste_47.Text = "5."
        Me.Chk_IWCR_Waste_47.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_46
        '
        Me.Chk_IWCR_Waste_46.AutoSize = True
        Me.Chk_IWCR_Waste_46.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_46.Location = New System.Drawing.Point(10, 84)
        Me.Chk_IWCR_Waste_46.Name = "Chk_IWCR_Waste_46"
        Me.Chk_IWCR_Waste_46.Size = New System.Drawing.Size(32, 16)
        Me.Chk_IWCR_Waste_46.TabIndex = 3
        Me.Chk_IWCR_Waste_46.Text = "4."
        Me.Chk_IWCR_Waste_46.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_45
        '
        Me.Chk_IWCR_Waste_45.AutoSize = True
        Me.Chk_IWCR_Waste_45.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_45.Location = New System.Drawing.Point(10, 62)
        Me.Chk_IWCR_Waste_45.Name = "Chk_IWCR_Waste_45"
        Me.Chk_IWCR_Waste_45.Size = New System.Drawing.Size(60, 16)
        Me.Chk_IWCR_Waste_45.TabIndex = 2
        Me.Chk_IWCR_Waste_45.Text = "3. 破砕"
        Me.Chk_IWCR_Waste_45.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_44
        '
        Me.Chk_IWCR_Waste_44.AutoSize = True
        Me.Chk_IWCR_Waste_44.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_44.Location = New System.Drawing.Point(10, 40)
        Me.Chk_IWCR_Waste_44.Name = "Chk_IWCR_Waste_44"
        Me.Chk_IWCR_Waste_44.Size = New System.Drawing.Size(60, 16)
        Me.Chk_IWCR_Waste_44.TabIndex = 1
        Me.Chk_IWCR_Waste_44.Text = "2. 焼却"
        Me.Chk_IWCR_Waste_44.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_43
        '
        Me.Chk_IWCR_Waste_43.AutoSize = True
        Me.Chk_IWCR_Waste_43.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_43.Location = New System.Drawing.Point(10, 18)
        Me.Chk_IWCR_Waste_43.Name = "Chk_IWCR_Waste_43"
        Me.Chk_IWCR_Waste_43.Size = New System.Drawing.Size(60, 16)
        Me.Chk_IWCR_Waste_43.TabIndex = 0
        Me.Chk_IWCR_Waste_43.Text = "1. 脱水"
        Me.Chk_IWCR_Waste_43.UseVisualStyleBackColor = False
        '
        'Lbl_IWCR_Waste_62
        '
        Me.Lbl_IWCR_Waste_62.AutoSize = True
        Me.Lbl_IWCR_Waste_62.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_62.Location = New System.Drawing.Point(9, 66)
        Me.Lbl_IWCR_Waste_62.Name = "Lbl_IWCR_Waste_62"
        Me.Lbl_IWCR_Waste_62.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_62.TabIndex = 4
        Me.Lbl_IWCR_Waste_62.Text = "名称"
        '
        'Txt_IWCR_Waste_92
        '
        Me.Txt_IWCR_Waste_92.Location = New System.Drawing.Point(116, 61)
        Me.Txt_IWCR_Waste_92.Name = "Txt_IWCR_Waste_92"
        Me.Txt_IWCR_Waste_92.Size = New System.Drawing.Size(300, 19)
        Me.Txt_IWCR_Waste_92.TabIndex = 5
        '
        'Txt_IWCR_Waste_91
        '
        Me.Txt_IWCR_Waste_91.Location = New System.Drawing.Point(116, 39)
        Me.Txt_IWCR_Waste_91.Name = "Txt_IWCR_Waste_91"
        Me.Txt_IWCR_Waste_91.Size = New System.Drawing.Size(300, 19)
        Me.Txt_IWCR_Waste_91.TabIndex = 3
        Me.Txt_IWCR_Waste_91.Text = "東京都港区見本町1-2-3"
        '
        'Lbl_IWCR_Waste_61
        '
        Me.Lbl_IWCR_Waste_61.AutoSize = True
        Me.Lbl_IWCR_Waste_61.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_61.Location = New System.Drawing.Point(9, 44)
        Me.Lbl_IWCR_Waste_61.Name = "Lbl_IWCR_Waste_61"
        Me.Lbl_IWCR_Waste_61.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_IWCR_Waste_61.TabIndex = 2
        Me.Lbl_IWCR_Waste_61.Text = "所在地"
        '
        'Txt_IWCR_Waste_93
        '
        Me.Txt_IWCR_Waste_93.Location = New System.Drawing.Point(116, 83)
        Me.Txt_IWCR_Waste_93.Name = "Txt_IWCR_Waste_93"
        Me.Txt_IWCR_Waste_93.Size = New System.Drawing.Size(140, 19)
        Me.Txt_IWCR_Waste_93.TabIndex = 7
        Me.Txt_IWCR_Waste_93.Text = "000-000-0000 0000"
        '
        'Lbl_IWCR_Waste_63
        '
        Me.Lbl_IWCR_Waste_63.AutoSize = True
        Me.Lbl_IWCR_Waste_63.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_63.Location = New System.Drawing.Point(9, 88)
        Me.Lbl_IWCR_Waste_63.Name = "Lbl_IWCR_Waste_63"
        Me.Lbl_IWCR_Waste_63.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_63.TabIndex = 6
        Me.Lbl_IWCR_Waste_63.Text = "電話番号"
        '
        'Txt_IWCR_Waste_90
        '
        Me.Txt_IWCR_Waste_90.Location = New System.Drawing.Point(116, 18)
        Me.Txt_IWCR_Waste_90.Name = "Txt_IWCR_Waste_90"
        Me.Txt_IWCR_Waste_90.Size = New System.Drawing.Size(59, 19)
        Me.Txt_IWCR_Waste_90.TabIndex = 1
        Me.Txt_IWCR_Waste_90.Text = "999-9999"
        '
        'Lbl_IWCR_Waste_60
        '
        Me.Lbl_IWCR_Waste_60.AutoSize = True
        Me.Lbl_IWCR_Waste_60.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_60.Location = New System.Drawing.Point(9, 23)
        Me.Lbl_IWCR_Waste_60.Name = "Lbl_IWCR_Waste_60"
        Me.Lbl_IWCR_Waste_60.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_IWCR_Waste_60.TabIndex = 0
        Me.Lbl_IWCR_Waste_60.Text = "〒"
        '
        'TabPage15
        '
        Me.TabPage15.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage15.Controls.Add(Me.GB_IWCR_Waste_27)
        Me.TabPage15.Controls.Add(Me.GB_IWCR_Waste_26)
        Me.TabPage15.Controls.Add(Me.GB_IWCR_Waste_25)
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Size = New System.Drawing.Size(913, 455)
        Me.TabPage15.TabIndex = 5
        Me.TabPage15.Text = "最終処分"
        '
        'GB_IWCR_Waste_27
        '
        Me.GB_IWCR_Waste_27.Border3D = False
        Me.GB_IWCR_Waste_27.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_27.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_27.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_27.BorderWidth = 1
        Me.GB_IWCR_Waste_27.Controls.Add(Me.Txt_IWCR_Waste_128)
        Me.GB_IWCR_Waste_27.Controls.Add(Me.Txt_IWCR_Waste_127)
        Me.GB_IWCR_Waste_27.Controls.Add(Me.Txt_IWCR_Waste_126)
        Me.GB_IWCR_Waste_27.Controls.Add(Me.Txt_IWCR_Waste_125)
        Me.GB_IWCR_Waste_27.Controls.Add(Me.Txt_IWCR_Waste_124)
        Me.GB_IWCR_Waste_27.Controls.Add(Me.Txt_IWCR_Waste_123)
        Me.GB_IWCR_Waste_27.Controls.Add(Me.Txt_IWCR_Waste_122)
        Me.GB_IWCR_Waste_27.Controls.Add(Me.Txt_IWCR_Waste_121)
        Me.GB_IWCR_Waste_27.Controls.Add(Me.Txt_IWCR_Waste_120)
        Me.GB_IWCR_Waste_27.Controls.Add(Me.Txt_IWCR_Waste_119)
        Me.GB_IWCR_Waste_27.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_27.Location = New System.Drawing.Point(17, 184)
        Me.GB_IWCR_Waste_27.Name = "GB_IWCR_Waste_27"
        Me.GB_IWCR_Waste_27.Size = New System.Drawing.Size(366, 252)
        Me.GB_IWCR_Waste_27.TabIndex = 2
        Me.GB_IWCR_Waste_27.TabStop = False
        Me.GB_IWCR_Waste_27.Text = "追加記載事項"
        Me.GB_IWCR_Waste_27.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GRADATION_STYLE_RightLine
        '
        'Txt_IWCR_Waste_128
        '
        Me.Txt_IWCR_Waste_128.Location = New System.Drawing.Point(8, 223)
        Me.Txt_IWCR_Waste_128.Name = "Txt_IWCR_Waste_128"
        Me.Txt_IWCR_Waste_128.Size = New System.Drawing.Size(349, 19)
        Me.Txt_IWCR_Waste_128.TabIndex = 9
        '
        'Txt_IWCR_Waste_127
        '
        Me.Txt_IWCR_Waste_127.Location = New System.Drawing.Point(8, 197)
        Me.Txt_IWCR_Waste_127.Name = "Txt_IWCR_Waste_127"
        Me.Txt_IWCR_Waste_127.Size = New System.Drawing.Size(349, 19)
        Me.Txt_IWCR_Waste_127.TabIndex = 8
        '
        'Txt_IWCR_Waste_126
        '
        Me.Txt_IWCR_Waste_126.Location = New System.Drawing.Point(8, 173)
        Me.Txt_IWCR_Waste_126.Name = "Txt_IWCR_Waste_126"
        Me.Txt_IWCR_Waste_126.Size = New System.Drawing.Size(349, 19)
        Me.Txt_IWCR_Waste_126.TabIndex = 7
        '
        'Txt_IWCR_Waste_125
        '
        Me.Txt_IWCR_Waste_125.Location = New System.Drawing.Point(8, 149)
        Me.Txt_IWCR_Waste_125.Name = "Txt_IWCR_Waste_125"
        Me.Txt_IWCR_Waste_125.Size = New System.Drawing.Size(349, 19)
        Me.Txt_IWCR_Waste_125.TabIndex = 6
        '
        'Txt_IWCR_Waste_124
        '
        Me.Txt_IWCR_Waste_124.Location = New System.Drawing.Point(8, 126)
        Me.Txt_IWCR_Waste_124.Name = "Txt_IWCR_Waste_124"
        Me.Txt_IWCR_Waste_124.Size = New System.Drawing.Size(349, 19)
        Me.Txt_IWCR_Waste_124.TabIndex = 5
        '
        'Txt_IWCR_Waste_123
        '
        Me.Txt_IWCR_Waste_123.Location = New System.Drawing.Point(8, 105)
        Me.Txt_IWCR_Waste_123.Name = "Txt_IWCR_Waste_123"
        Me.Txt_IWCR_Waste_123.Size = New System.Drawing.Size(349, 19)
        Me.Txt_IWCR_Waste_123.TabIndex = 4
        '
        'Txt_IWCR_Waste_122
        '
        Me.Txt_IWCR_Waste_122.Location = New System.Drawing.Point(8, 83)
        Me.Txt_IWCR_Waste_122.Name = "Txt_IWCR_Waste_122"
        Me.Txt_IWCR_Waste_122.Size = New System.Drawing.Size(349, 19)
        Me.Txt_IWCR_Waste_122.TabIndex = 3
        '
        'Txt_IWCR_Waste_121
        '
        Me.Txt_IWCR_Waste_121.Location = New System.Drawing.Point(8, 62)
        Me.Txt_IWCR_Waste_121.Name = "Txt_IWCR_Waste_121"
        Me.Txt_IWCR_Waste_121.Size = New System.Drawing.Size(349, 19)
        Me.Txt_IWCR_Waste_121.TabIndex = 2
        '
        'Txt_IWCR_Waste_120
        '
        Me.Txt_IWCR_Waste_120.Location = New System.Drawing.Point(8, 41)
        Me.Txt_IWCR_Waste_120.Name = "Txt_IWCR_Waste_120"
        Me.Txt_IWCR_Waste_120.Size = New System.Drawing.Size(349, 19)
        Me.Txt_IWCR_Waste_120.TabIndex = 1
        '
        'Txt_IWCR_Waste_119
        '
        Me.Txt_IWCR_Waste_119.Location = New System.Drawing.Point(8, 18)
        Me.Txt_IWCR_Waste_119.Name = "Txt_IWCR_Waste_119"
        Me.Txt_IWCR_Waste_119.Size = New System.Drawing.Size(349, 19)
        Me.Txt_IWCR_Waste_119.TabIndex = 0
        '
        'GB_IWCR_Waste_26
        '
        Me.GB_IWCR_Waste_26.Border3D = False
        Me.GB_IWCR_Waste_26.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_26.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_26.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_26.BorderWidth = 1
        Me.GB_IWCR_Waste_26.Controls.Add(Me.Txt_IWCR_Waste_118)
        Me.GB_IWCR_Waste_26.Controls.Add(Me.Txt_IWCR_Waste_117)
        Me.GB_IWCR_Waste_26.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_26.Location = New System.Drawing.Point(17, 107)
        Me.GB_IWCR_Waste_26.Name = "GB_IWCR_Waste_26"
        Me.GB_IWCR_Waste_26.Size = New System.Drawing.Size(877, 71)
        Me.GB_IWCR_Waste_26.TabIndex = 1
        Me.GB_IWCR_Waste_26.TabStop = False
        Me.GB_IWCR_Waste_26.Text = "最終処分（埋立処分、再生等）を行った場所　所在地/名称（委託契約書記載の最終処分場所につ" & _
            "いては、処分先№でも可）"
        Me.GB_IWCR_Waste_26.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GRADATION_STYLE_RightLine
        '
        'Txt_IWCR_Waste_118
        '
        Me.Txt_IWCR_Waste_118.Location = New System.Drawing.Point(8, 44)
        Me.Txt_IWCR_Waste_118.Name = "Txt_IWCR_Waste_118"
        Me.Txt_IWCR_Waste_118.Size = New System.Drawing.Size(854, 19)
        Me.Txt_IWCR_Waste_118.TabIndex = 1
        '
        'Txt_IWCR_Waste_117
        '
        Me.Txt_IWCR_Waste_117.Location = New System.Drawing.Point(8, 21)
        Me.Txt_IWCR_Waste_117.Name = "Txt_IWCR_Waste_117"
        Me.Txt_IWCR_Waste_117.Size = New System.Drawing.Size(854, 19)
        Me.Txt_IWCR_Waste_117.TabIndex = 0
        '
        'GB_IWCR_Waste_25
        '
        Me.GB_IWCR_Waste_25.Border3D = False
        Me.GB_IWCR_Waste_25.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_25.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_25.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_25.BorderWidth = 1
        Me.GB_IWCR_Waste_25.Controls.Add(Me.Btn_IWCR_Waste_6)
        Me.GB_IWCR_Waste_25.Controls.Add(Me.Txt_IWCR_Waste_115)
        Me.GB_IWCR_Waste_25.Controls.Add(Me.Lbl_IWCR_Waste_78)
        Me.GB_IWCR_Waste_25.Controls.Add(Me.Txt_IWCR_Waste_116)
        Me.GB_IWCR_Waste_25.Controls.Add(Me.Lbl_IWCR_Waste_79)
        Me.GB_IWCR_Waste_25.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_25.Location = New System.Drawing.Point(17, 9)
        Me.GB_IWCR_Waste_25.Name = "GB_IWCR_Waste_25"
        Me.GB_IWCR_Waste_25.Size = New System.Drawing.Size(238, 92)
        Me.GB_IWCR_Waste_25.TabIndex = 0
        Me.GB_IWCR_Waste_25.TabStop = False
        Me.GB_IWCR_Waste_25.Text = "最終処分終了日（埋立処分、再生等）"
        Me.GB_IWCR_Waste_25.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GRADATION_STYLE_RightLine
        '
        'Btn_IWCR_Waste_6
        '
        Me.Btn_IWCR_Waste_6.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_6.Image = My.Resources.Resources.T3
        Me.Btn_IWCR_Waste_6.Location = New System.Drawing.Point(128, 19)
        Me.Btn_IWCR_Waste_6.Name = "Btn_IWCR_Waste_6"
        Me.Btn_IWCR_Waste_6.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_6.TabIndex = 2
        Me.Btn_IWCR_Waste_6.TabStop = False
        Me.Btn_IWCR_Waste_6.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_115
        '
        Me.Txt_IWCR_Waste_115.Location = New System.Drawing.Point(52, 18)
        Me.Txt_IWCR_Waste_115.Name = "Txt_IWCR_Waste_115"
        Me.Txt_IWCR_Waste_115.Size = New System.Drawing.Size(76, 19)
        Me.Txt_IWCR_Waste_115.TabIndex = 1
        Me.Txt_IWCR_Waste_115.Text = "9999/99/99"
        '
        'Lbl_IWCR_Waste_78
        '
        Me.Lbl_IWCR_Waste_78.AutoSize = True
        Me.Lbl_IWCR_Waste_78.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_78.Location = New System.Drawing.Point(5, 21)
        Me.Lbl_IWCR_Waste_78.Name = "Lbl_IWCR_Waste_78"
        Me.Lbl_IWCR_Waste_78.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_IWCR_Waste_78.TabIndex = 0
        Me.Lbl_IWCR_Waste_78.Text = "年月日"
        '
        'Txt_IWCR_Waste_116
        '
        Me.Txt_IWCR_Waste_116.Location = New System.Drawing.Point(8, 61)
        Me.Txt_IWCR_Waste_116.Name = "Txt_IWCR_Waste_116"
        Me.Txt_IWCR_Waste_116.Size = New System.Drawing.Size(206, 19)
        Me.Txt_IWCR_Waste_116.TabIndex = 4
        '
        'Lbl_IWCR_Waste_79
        '
        Me.Lbl_IWCR_Waste_79.AutoSize = True
        Me.Lbl_IWCR_Waste_79.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_79.Location = New System.Drawing.Point(6, 44)
        Me.Lbl_IWCR_Waste_79.Name = "Lbl_IWCR_Waste_79"
        Me.Lbl_IWCR_Waste_79.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_IWCR_Waste_79.TabIndex = 3
        Me.Lbl_IWCR_Waste_79.Text = "確認者"
        '
        'TabPage16
        '
        Me.TabPage16.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage16.Controls.Add(Me.GB_IWCR_Waste_28)
        Me.TabPage16.Location = New System.Drawing.Point(4, 22)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Size = New System.Drawing.Size(913, 455)
        Me.TabPage16.TabIndex = 6
        Me.TabPage16.Text = "照合・確認日"
        '
        'GB_IWCR_Waste_28
        '
        Me.GB_IWCR_Waste_28.Border3D = False
        Me.GB_IWCR_Waste_28.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_28.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_28.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_28.BorderWidth = 1
        Me.GB_IWCR_Waste_28.Controls.Add(Me.P_Manifest_IndustrialWaste_Construction_Relation_Waste)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Lbl_IWCR_Waste_85)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Lbl_IWCR_Waste_84)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Txt_IWCR_Waste_135)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Txt_IWCR_Waste_133)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Txt_IWCR_Waste_131)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Txt_IWCR_Waste_129)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Btn_IWCR_Waste_10)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Txt_IWCR_Waste_136)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Lbl_IWCR_Waste_83)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Btn_IWCR_Waste_9)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Txt_IWCR_Waste_134)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Lbl_IWCR_Waste_82)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Btn_IWCR_Waste_8)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Txt_IWCR_Waste_132)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Lbl_IWCR_Waste_81)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Btn_IWCR_Waste_7)
    End Sub
End Class

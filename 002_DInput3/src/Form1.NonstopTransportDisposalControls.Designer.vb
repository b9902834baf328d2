Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart16()

        '
        'Chk_IndustrialWaste_Kind1_14
        '
        Me.Chk_IndustrialWaste_Kind1_14.Size = New System.Drawing.Size(82, 16)
        Me.Chk_IndustrialWaste_Kind1_14.TabIndex = 13
        Me.Chk_IndustrialWaste_Kind1_14.Text = "1400 鉱さい"
        Me.Chk_IndustrialWaste_Kind1_14.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1_13
        '
        Me.Chk_IndustrialWaste_Kind1_13.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1_13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_IndustrialWaste_Kind1_13.Location = New System.Drawing.Point(216, 39)
        Me.Chk_IndustrialWaste_Kind1_13.Name = "Chk_IndustrialWaste_Kind1_13"
        Me.Chk_IndustrialWaste_Kind1_13.Size = New System.Drawing.Size(193, 16)
        Me.Chk_IndustrialWaste_Kind1_13.TabIndex = 12
        Me.Chk_IndustrialWaste_Kind1_13.Text = "1300 ガラス・コンクリート・陶磁器くず"
        Me.Chk_IndustrialWaste_Kind1_13.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1_12
        '
        Me.Chk_IndustrialWaste_Kind1_12.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1_12.Location = New System.Drawing.Point(216, 18)
        Me.Chk_IndustrialWaste_Kind1_12.Name = "Chk_IndustrialWaste_Kind1_12"
        Me.Chk_IndustrialWaste_Kind1_12.Size = New System.Drawing.Size(92, 16)
        Me.Chk_IndustrialWaste_Kind1_12.TabIndex = 11
        Me.Chk_IndustrialWaste_Kind1_12.Text = "1200 金属くず"
        Me.Chk_IndustrialWaste_Kind1_12.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1_11
        '
        Me.Chk_IndustrialWaste_Kind1_11.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1_11.Location = New System.Drawing.Point(6, 228)
        Me.Chk_IndustrialWaste_Kind1_11.Name = "Chk_IndustrialWaste_Kind1_11"
        Me.Chk_IndustrialWaste_Kind1_11.Size = New System.Drawing.Size(87, 16)
        Me.Chk_IndustrialWaste_Kind1_11.TabIndex = 10
        Me.Chk_IndustrialWaste_Kind1_11.Text = "1100 ゴムくず"
        Me.Chk_IndustrialWaste_Kind1_11.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1_10
        '
        Me.Chk_IndustrialWaste_Kind1_10.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1_10.Location = New System.Drawing.Point(6, 207)
        Me.Chk_IndustrialWaste_Kind1_10.Name = "Chk_IndustrialWaste_Kind1_10"
        Me.Chk_IndustrialWaste_Kind1_10.Size = New System.Drawing.Size(120, 16)
        Me.Chk_IndustrialWaste_Kind1_10.TabIndex = 9
        Me.Chk_IndustrialWaste_Kind1_10.Text = "1000 動植物性残さ"
        Me.Chk_IndustrialWaste_Kind1_10.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1_9
        '
        Me.Chk_IndustrialWaste_Kind1_9.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1_9.Location = New System.Drawing.Point(6, 186)
        Me.Chk_IndustrialWaste_Kind1_9.Name = "Chk_IndustrialWaste_Kind1_9"
        Me.Chk_IndustrialWaste_Kind1_9.Size = New System.Drawing.Size(92, 16)
        Me.Chk_IndustrialWaste_Kind1_9.TabIndex = 8
        Me.Chk_IndustrialWaste_Kind1_9.Text = "0900 繊維くず"
        Me.Chk_IndustrialWaste_Kind1_9.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1_8
        '
        Me.Chk_IndustrialWaste_Kind1_8.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1_8.Location = New System.Drawing.Point(6, 165)
        Me.Chk_IndustrialWaste_Kind1_8.Name = "Chk_IndustrialWaste_Kind1_8"
        Me.Chk_IndustrialWaste_Kind1_8.Size = New System.Drawing.Size(80, 16)
        Me.Chk_IndustrialWaste_Kind1_8.TabIndex = 7
        Me.Chk_IndustrialWaste_Kind1_8.Text = "0800 木くず"
        Me.Chk_IndustrialWaste_Kind1_8.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1_7
        '
        Me.Chk_IndustrialWaste_Kind1_7.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1_7.Location = New System.Drawing.Point(6, 144)
        Me.Chk_IndustrialWaste_Kind1_7.Name = "Chk_IndustrialWaste_Kind1_7"
        Me.Chk_IndustrialWaste_Kind1_7.Size = New System.Drawing.Size(80, 16)
        Me.Chk_IndustrialWaste_Kind1_7.TabIndex = 6
        Me.Chk_IndustrialWaste_Kind1_7.Text = "0700 紙くず"
        Me.Chk_IndustrialWaste_Kind1_7.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1_6
        '
        Me.Chk_IndustrialWaste_Kind1_6.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1_6.Location = New System.Drawing.Point(6, 123)
        Me.Chk_IndustrialWaste_Kind1_6.Name = "Chk_IndustrialWaste_Kind1_6"
        Me.Chk_IndustrialWaste_Kind1_6.Size = New System.Drawing.Size(126, 16)
        Me.Chk_IndustrialWaste_Kind1_6.TabIndex = 5
        Me.Chk_IndustrialWaste_Kind1_6.Text = "0600 廃プラスチック類"
        Me.Chk_IndustrialWaste_Kind1_6.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1_5
        '
        Me.Chk_IndustrialWaste_Kind1_5.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1_5.Location = New System.Drawing.Point(6, 102)
        Me.Chk_IndustrialWaste_Kind1_5.Name = "Chk_IndustrialWaste_Kind1_5"
        Me.Chk_IndustrialWaste_Kind1_5.Size = New System.Drawing.Size(99, 16)
        Me.Chk_IndustrialWaste_Kind1_5.TabIndex = 4
        Me.Chk_IndustrialWaste_Kind1_5.Text = "0500 廃アルカリ"
        Me.Chk_IndustrialWaste_Kind1_5.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1_4
        '
        Me.Chk_IndustrialWaste_Kind1_4.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1_4.Location = New System.Drawing.Point(6, 81)
        Me.Chk_IndustrialWaste_Kind1_4.Name = "Chk_IndustrialWaste_Kind1_4"
        Me.Chk_IndustrialWaste_Kind1_4.Size = New System.Drawing.Size(76, 16)
        Me.Chk_IndustrialWaste_Kind1_4.TabIndex = 3
        Me.Chk_IndustrialWaste_Kind1_4.Text = "0400 廃酸"
        Me.Chk_IndustrialWaste_Kind1_4.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1_3
        '
        Me.Chk_IndustrialWaste_Kind1_3.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1_3.Location = New System.Drawing.Point(6, 60)
        Me.Chk_IndustrialWaste_Kind1_3.Name = "Chk_IndustrialWaste_Kind1_3"
        Me.Chk_IndustrialWaste_Kind1_3.Size = New System.Drawing.Size(76, 16)
        Me.Chk_IndustrialWaste_Kind1_3.TabIndex = 2
        Me.Chk_IndustrialWaste_Kind1_3.Text = "0300 廃油"
        Me.Chk_IndustrialWaste_Kind1_3.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1_2
        '
        Me.Chk_IndustrialWaste_Kind1_2.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1_2.Location = New System.Drawing.Point(6, 39)
        Me.Chk_IndustrialWaste_Kind1_2.Name = "Chk_IndustrialWaste_Kind1_2"
        Me.Chk_IndustrialWaste_Kind1_2.Size = New System.Drawing.Size(76, 16)
        Me.Chk_IndustrialWaste_Kind1_2.TabIndex = 1
        Me.Chk_IndustrialWaste_Kind1_2.Text = "0200 汚泥"
        Me.Chk_IndustrialWaste_Kind1_2.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1_1
        '
        Me.Chk_IndustrialWaste_Kind1_1.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1_1.Location = New System.Drawing.Point(6, 18)
        Me.Chk_IndustrialWaste_Kind1_1.Name = "Chk_IndustrialWaste_Kind1_1"
        Me.Chk_IndustrialWaste_Kind1_1.Size = New System.Drawing.Size(91, 16)
        Me.Chk_IndustrialWaste_Kind1_1.TabIndex = 0
        Me.Chk_IndustrialWaste_Kind1_1.Text = "0100 燃えがら"
        Me.Chk_IndustrialWaste_Kind1_1.UseVisualStyleBackColor = False
        '
        'Txt_Nonstop_32
        '
        Me.Txt_Nonstop_32.Location = New System.Drawing.Point(11, 446)
        Me.Txt_Nonstop_32.Name = "Txt_Nonstop_32"
        Me.Txt_Nonstop_32.Size = New System.Drawing.Size(171, 19)
        Me.Txt_Nonstop_32.TabIndex = 21
        '
        'Txt_Nonstop_31
        '
        Me.Txt_Nonstop_31.Location = New System.Drawing.Point(11, 425)
        Me.Txt_Nonstop_31.Name = "Txt_Nonstop_31"
        Me.Txt_Nonstop_31.Size = New System.Drawing.Size(171, 19)
        Me.Txt_Nonstop_31.TabIndex = 20
        '
        'Txt_Nonstop_30
        '
        Me.Txt_Nonstop_30.Location = New System.Drawing.Point(11, 404)
        Me.Txt_Nonstop_30.Name = "Txt_Nonstop_30"
        Me.Txt_Nonstop_30.Size = New System.Drawing.Size(171, 19)
        Me.Txt_Nonstop_30.TabIndex = 19
        '
        'Lbl_Nonstop_18
        '
        Me.Lbl_Nonstop_18.AutoSize = True
        Me.Lbl_Nonstop_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_18.Location = New System.Drawing.Point(9, 386)
        Me.Lbl_Nonstop_18.Name = "Lbl_Nonstop_18"
        Me.Lbl_Nonstop_18.Size = New System.Drawing.Size(71, 12)
        Me.Lbl_Nonstop_18.TabIndex = 18
        Me.Lbl_Nonstop_18.Text = "備考・通信欄"
        '
        'Txt_Nonstop_29
        '
        Me.Txt_Nonstop_29.Location = New System.Drawing.Point(551, 348)
        Me.Txt_Nonstop_29.Name = "Txt_Nonstop_29"
        Me.Txt_Nonstop_29.Size = New System.Drawing.Size(100, 19)
        Me.Txt_Nonstop_29.TabIndex = 17
        '
        'Txt_Nonstop_28
        '
        Me.Txt_Nonstop_28.Location = New System.Drawing.Point(551, 327)
        Me.Txt_Nonstop_28.Name = "Txt_Nonstop_28"
        Me.Txt_Nonstop_28.Size = New System.Drawing.Size(100, 19)
        Me.Txt_Nonstop_28.TabIndex = 16
        '
        'Lbl_Nonstop_17
        '
        Me.Lbl_Nonstop_17.AutoSize = True
        Me.Lbl_Nonstop_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_17.Location = New System.Drawing.Point(552, 311)
        Me.Lbl_Nonstop_17.Name = "Lbl_Nonstop_17"
        Me.Lbl_Nonstop_17.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_17.TabIndex = 15
        Me.Lbl_Nonstop_17.Text = "処分方法"
        '
        'Txt_Nonstop_27
        '
        Me.Txt_Nonstop_27.Location = New System.Drawing.Point(433, 348)
        Me.Txt_Nonstop_27.Name = "Txt_Nonstop_27"
        Me.Txt_Nonstop_27.Size = New System.Drawing.Size(100, 19)
        Me.Txt_Nonstop_27.TabIndex = 14
        '
        'Txt_Nonstop_26
        '
        Me.Txt_Nonstop_26.Location = New System.Drawing.Point(433, 327)
        Me.Txt_Nonstop_26.Name = "Txt_Nonstop_26"
        Me.Txt_Nonstop_26.Size = New System.Drawing.Size(100, 19)
        Me.Txt_Nonstop_26.TabIndex = 13
        '
        'Lbl_Nonstop_16
        '
        Me.Lbl_Nonstop_16.AutoSize = True
        Me.Lbl_Nonstop_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_16.Location = New System.Drawing.Point(434, 311)
        Me.Lbl_Nonstop_16.Name = "Lbl_Nonstop_16"
        Me.Lbl_Nonstop_16.Size = New System.Drawing.Size(65, 12)
        Me.Lbl_Nonstop_16.TabIndex = 12
        Me.Lbl_Nonstop_16.Text = "有害物質等"
        '
        'Txt_Nonstop_25
        '
        Me.Txt_Nonstop_25.Location = New System.Drawing.Point(247, 327)
        Me.Txt_Nonstop_25.Name = "Txt_Nonstop_25"
        Me.Txt_Nonstop_25.Size = New System.Drawing.Size(168, 19)
        Me.Txt_Nonstop_25.TabIndex = 11
        '
        'Lbl_Nonstop_15
        '
        Me.Lbl_Nonstop_15.AutoSize = True
        Me.Lbl_Nonstop_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_15.Location = New System.Drawing.Point(248, 311)
        Me.Lbl_Nonstop_15.Name = "Lbl_Nonstop_15"
        Me.Lbl_Nonstop_15.Size = New System.Drawing.Size(99, 12)
        Me.Lbl_Nonstop_15.TabIndex = 10
        Me.Lbl_Nonstop_15.Text = "産業廃棄物の名称"
        '
        'Txt_Nonstop_24
        '
        Me.Txt_Nonstop_24.Location = New System.Drawing.Point(129, 348)
        Me.Txt_Nonstop_24.Name = "Txt_Nonstop_24"
        Me.Txt_Nonstop_24.Size = New System.Drawing.Size(100, 19)
        Me.Txt_Nonstop_24.TabIndex = 9
        '
        'Txt_Nonstop_23
        '
        Me.Txt_Nonstop_23.Location = New System.Drawing.Point(129, 327)
        Me.Txt_Nonstop_23.Name = "Txt_Nonstop_23"
        Me.Txt_Nonstop_23.Size = New System.Drawing.Size(100, 19)
        Me.Txt_Nonstop_23.TabIndex = 8
        '
        'Lbl_Nonstop_14
        '
        Me.Lbl_Nonstop_14.AutoSize = True
        Me.Lbl_Nonstop_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_14.Location = New System.Drawing.Point(127, 311)
        Me.Lbl_Nonstop_14.Name = "Lbl_Nonstop_14"
        Me.Lbl_Nonstop_14.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop_14.TabIndex = 7
        Me.Lbl_Nonstop_14.Text = "荷姿"
        '
        'Txt_Nonstop_22
        '
        Me.Txt_Nonstop_22.Location = New System.Drawing.Point(11, 348)
        Me.Txt_Nonstop_22.Name = "Txt_Nonstop_22"
        Me.Txt_Nonstop_22.Size = New System.Drawing.Size(100, 19)
        Me.Txt_Nonstop_22.TabIndex = 6
        '
        'Txt_Nonstop_21
        '
        Me.Txt_Nonstop_21.Location = New System.Drawing.Point(11, 327)
        Me.Txt_Nonstop_21.Name = "Txt_Nonstop_21"
        Me.Txt_Nonstop_21.Size = New System.Drawing.Size(100, 19)
        Me.Txt_Nonstop_21.TabIndex = 5
        '
        'Lbl_Nonstop_13
        '
        Me.Lbl_Nonstop_13.AutoSize = True
        Me.Lbl_Nonstop_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_13.Location = New System.Drawing.Point(9, 311)
        Me.Lbl_Nonstop_13.Name = "Lbl_Nonstop_13"
        Me.Lbl_Nonstop_13.Size = New System.Drawing.Size(83, 12)
        Me.Lbl_Nonstop_13.TabIndex = 4
        Me.Lbl_Nonstop_13.Text = "数量(及び単位)"
        '
        'Chk_IndustrialWaste_Kind2
        '
        Me.Chk_IndustrialWaste_Kind2.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2.Location = New System.Drawing.Point(448, 18)
        Me.Chk_IndustrialWaste_Kind2.Name = "Chk_IndustrialWaste_Kind2"
        Me.Chk_IndustrialWaste_Kind2.Size = New System.Drawing.Size(164, 16)
        Me.Chk_IndustrialWaste_Kind2.TabIndex = 3
        Me.Chk_IndustrialWaste_Kind2.Text = "種類(特別管理産業廃棄物)"
        Me.Chk_IndustrialWaste_Kind2.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1
        '
        Me.Chk_IndustrialWaste_Kind1.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1.Location = New System.Drawing.Point(14, 18)
        Me.Chk_IndustrialWaste_Kind1.Name = "Chk_IndustrialWaste_Kind1"
        Me.Chk_IndustrialWaste_Kind1.Size = New System.Drawing.Size(150, 16)
        Me.Chk_IndustrialWaste_Kind1.TabIndex = 1
        Me.Chk_IndustrialWaste_Kind1.Text = "種類(普通の産業廃棄物)"
        Me.Chk_IndustrialWaste_Kind1.UseVisualStyleBackColor = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.GB_A_Nonstop_6)
        Me.TabPage3.Controls.Add(Me.GB_A_Nonstop_7)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(913, 498)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "中間処理・最終処分"
        '
        'GB_A_Nonstop_6
        '
        Me.GB_A_Nonstop_6.Border3D = False
        Me.GB_A_Nonstop_6.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_6.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_6.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_6.BorderWidth = 1
        Me.GB_A_Nonstop_6.Controls.Add(Me.Lbl_Nonstop_20)
        Me.GB_A_Nonstop_6.Controls.Add(Me.Lbl_Nonstop_19)
        Me.GB_A_Nonstop_6.Controls.Add(Me.Txt_Nonstop_34)
        Me.GB_A_Nonstop_6.Controls.Add(Me.Txt_Nonstop_33)
        Me.GB_A_Nonstop_6.Controls.Add(Me.Chk_IndustrialWaste_2)
        Me.GB_A_Nonstop_6.Controls.Add(Me.Chk_IndustrialWaste_1)
        Me.GB_A_Nonstop_6.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_6.Location = New System.Drawing.Point(17, 9)
        Me.GB_A_Nonstop_6.Name = "GB_A_Nonstop_6"
        Me.GB_A_Nonstop_6.Size = New System.Drawing.Size(877, 66)
        Me.GB_A_Nonstop_6.TabIndex = 4
        Me.GB_A_Nonstop_6.TabStop = False
        Me.GB_A_Nonstop_6.Text = "中間処理産業廃棄物"
        Me.GB_A_Nonstop_6.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.UseOtherColor
        '
        'Lbl_Nonstop_20
        '
        Me.Lbl_Nonstop_20.AutoSize = True
        Me.Lbl_Nonstop_20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_20.Location = New System.Drawing.Point(160, 42)
        Me.Lbl_Nonstop_20.Name = "Lbl_Nonstop_20"
        Me.Lbl_Nonstop_20.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_20.TabIndex = 38
        Me.Lbl_Nonstop_20.Text = "交付番号"
        '
        'Lbl_Nonstop_19
        '
        Me.Lbl_Nonstop_19.AutoSize = True
        Me.Lbl_Nonstop_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_19.Location = New System.Drawing.Point(160, 17)
        Me.Lbl_Nonstop_19.Name = "Lbl_Nonstop_19"
        Me.Lbl_Nonstop_19.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop_19.TabIndex = 37
        Me.Lbl_Nonstop_19.Text = "名称"
        '
        'Txt_Nonstop_34
        '
        Me.Txt_Nonstop_34.Location = New System.Drawing.Point(222, 38)
        Me.Txt_Nonstop_34.Name = "Txt_Nonstop_34"
        Me.Txt_Nonstop_34.Size = New System.Drawing.Size(639, 19)
        Me.Txt_Nonstop_34.TabIndex = 36
        '
        'Txt_Nonstop_33
        '
        Me.Txt_Nonstop_33.Location = New System.Drawing.Point(222, 13)
        Me.Txt_Nonstop_33.Name = "Txt_Nonstop_33"
        Me.Txt_Nonstop_33.Size = New System.Drawing.Size(639, 19)
        Me.Txt_Nonstop_33.TabIndex = 35
        '
        'Chk_IndustrialWaste_2
        '
        Me.Chk_IndustrialWaste_2.AutoSize = True
        Me.Chk_IndustrialWaste_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_2.Location = New System.Drawing.Point(10, 40)
        Me.Chk_IndustrialWaste_2.Name = "Chk_IndustrialWaste_2"
        Me.Chk_IndustrialWaste_2.Size = New System.Drawing.Size(108, 16)
        Me.Chk_IndustrialWaste_2.TabIndex = 2
        Me.Chk_IndustrialWaste_2.Text = "当欄記載のとおり"
        Me.Chk_IndustrialWaste_2.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_1
        '
        Me.Chk_IndustrialWaste_1.AutoSize = True
        Me.Chk_IndustrialWaste_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_1.Location = New System.Drawing.Point(10, 18)
        Me.Chk_IndustrialWaste_1.Name = "Chk_IndustrialWaste_1"
        Me.Chk_IndustrialWaste_1.Size = New System.Drawing.Size(108, 16)
        Me.Chk_IndustrialWaste_1.TabIndex = 1
        Me.Chk_IndustrialWaste_1.Text = "帳簿記載のとおり"
        Me.Chk_IndustrialWaste_1.UseVisualStyleBackColor = False
        '
        'GB_A_Nonstop_7
        '
        Me.GB_A_Nonstop_7.Border3D = False
        Me.GB_A_Nonstop_7.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_7.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_7.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_7.BorderWidth = 1
        Me.GB_A_Nonstop_7.Controls.Add(Me.Lbl_Nonstop_23)
        Me.GB_A_Nonstop_7.Controls.Add(Me.Lbl_Nonstop_22)
        Me.GB_A_Nonstop_7.Controls.Add(Me.Lbl_Nonstop_21)
        Me.GB_A_Nonstop_7.Controls.Add(Me.Txt_Nonstop_37)
        Me.GB_A_Nonstop_7.Controls.Add(Me.Txt_Nonstop_36)
        Me.GB_A_Nonstop_7.Controls.Add(Me.Txt_Nonstop_35)
        Me.GB_A_Nonstop_7.Controls.Add(Me.Chk_IndustrialWaste_4)
        Me.GB_A_Nonstop_7.Controls.Add(Me.Chk_IndustrialWaste_3)
        Me.GB_A_Nonstop_7.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_7.Location = New System.Drawing.Point(17, 82)
        Me.GB_A_Nonstop_7.Name = "GB_A_Nonstop_7"
        Me.GB_A_Nonstop_7.Size = New System.Drawing.Size(877, 83)
        Me.GB_A_Nonstop_7.TabIndex = 5
        Me.GB_A_Nonstop_7.TabStop = False
        Me.GB_A_Nonstop_7.Text = "最終処分の場所"
        Me.GB_A_Nonstop_7.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.UseOtherColor
        '
        'Lbl_Nonstop_23
        '
        Me.Lbl_Nonstop_23.AutoSize = True
        Me.Lbl_Nonstop_23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_23.Location = New System.Drawing.Point(160, 61)
        Me.Lbl_Nonstop_23.Name = "Lbl_Nonstop_23"
        Me.Lbl_Nonstop_23.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_23.TabIndex = 44
        Me.Lbl_Nonstop_23.Text = "電話番号"
        '
        'Lbl_Nonstop_22
        '
        Me.Lbl_Nonstop_22.AutoSize = True
        Me.Lbl_Nonstop_22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_22.Location = New System.Drawing.Point(160, 38)
        Me.Lbl_Nonstop_22.Name = "Lbl_Nonstop_22"
        Me.Lbl_Nonstop_22.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Nonstop_22.TabIndex = 43
        Me.Lbl_Nonstop_22.Text = "所在地"
        '
        'Lbl_Nonstop_21
        '
        Me.Lbl_Nonstop_21.AutoSize = True
        Me.Lbl_Nonstop_21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_21.Location = New System.Drawing.Point(160, 16)
        Me.Lbl_Nonstop_21.Name = "Lbl_Nonstop_21"
        Me.Lbl_Nonstop_21.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop_21.TabIndex = 42
        Me.Lbl_Nonstop_21.Text = "名称"
        '
        'Txt_Nonstop_37
        '
        Me.Txt_Nonstop_37.Location = New System.Drawing.Point(222, 58)
        Me.Txt_Nonstop_37.Name = "Txt_Nonstop_37"
        Me.Txt_Nonstop_37.Size = New System.Drawing.Size(639, 19)
        Me.Txt_Nonstop_37.TabIndex = 41
        '
        'Txt_Nonstop_36
        '
        Me.Txt_Nonstop_36.Location = New System.Drawing.Point(222, 35)
        Me.Txt_Nonstop_36.Name = "Txt_Nonstop_36"
        Me.Txt_Nonstop_36.Size = New System.Drawing.Size(639, 19)
        Me.Txt_Nonstop_36.TabIndex = 40
        '
        'Txt_Nonstop_35
        '
        Me.Txt_Nonstop_35.Location = New System.Drawing.Point(222, 13)
        Me.Txt_Nonstop_35.Name = "Txt_Nonstop_35"
        Me.Txt_Nonstop_35.Size = New System.Drawing.Size(639, 19)
        Me.Txt_Nonstop_35.TabIndex = 39
        '
        'Chk_IndustrialWaste_4
        '
        Me.Chk_IndustrialWaste_4.AutoSize = True
        Me.Chk_IndustrialWaste_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_4.Location = New System.Drawing.Point(9, 40)
        Me.Chk_IndustrialWaste_4.Name = "Chk_IndustrialWaste_4"
        Me.Chk_IndustrialWaste_4.Size = New System.Drawing.Size(108, 16)
        Me.Chk_IndustrialWaste_4.TabIndex = 38
        Me.Chk_IndustrialWaste_4.Text = "当欄記載のとおり"
        Me.Chk_IndustrialWaste_4.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_3
        '
        Me.Chk_IndustrialWaste_3.AutoSize = True
        Me.Chk_IndustrialWaste_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_3.Location = New System.Drawing.Point(9, 18)
        Me.Chk_IndustrialWaste_3.Name = "Chk_IndustrialWaste_3"
        Me.Chk_IndustrialWaste_3.Size = New System.Drawing.Size(144, 16)
        Me.Chk_IndustrialWaste_3.TabIndex = 37
        Me.Chk_IndustrialWaste_3.Text = "委託契約書記載のとおり"
        Me.Chk_IndustrialWaste_3.UseVisualStyleBackColor = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.GB_A_Nonstop_13)
        Me.TabPage4.Controls.Add(Me.GB_A_Nonstop_11)
        Me.TabPage4.Controls.Add(Me.GB_A_Nonstop_10)
        Me.TabPage4.Controls.Add(Me.GB_A_Nonstop_9)
        Me.TabPage4.Controls.Add(Me.GB_A_Nonstop_8)
        Me.TabPage4.Controls.Add(Me.GB_A_Nonstop_14)
        Me.TabPage4.Controls.Add(Me.GB_A_Nonstop_12)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(913, 498)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "運搬・処分"
        '
        'GB_A_Nonstop_13
        '
        Me.GB_A_Nonstop_13.Border3D = False
        Me.GB_A_Nonstop_13.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_13.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_13.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_13.BorderWidth = 1
        Me.GB_A_Nonstop_13.Controls.Add(Me.Btn_Nonstop_4)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Txt_Nonstop_65)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Lbl_Nonstop_47)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Btn_Nonstop_3)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Txt_Nonstop_64)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Lbl_Nonstop_46)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Txt_Nonstop_63)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Txt_Nonstop_62)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Lbl_Nonstop_45)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Lbl_Nonstop_44)
        Me.GB_A_Nonstop_13.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_13.Location = New System.Drawing.Point(17, 320)
        Me.GB_A_Nonstop_13.Name = "GB_A_Nonstop_13"
        Me.GB_A_Nonstop_13.Size = New System.Drawing.Size(877, 63)
        Me.GB_A_Nonstop_13.TabIndex = 15
        Me.GB_A_Nonstop_13.TabStop = False
        Me.GB_A_Nonstop_13.Text = "処分の受託"
        Me.GB_A_Nonstop_13.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.UseOtherColor
        '
        'Btn_Nonstop_4
        '
        Me.Btn_Nonstop_4.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_4.Image = My.Resources.Resources.T3
        Me.Btn_Nonstop_4.Location = New System.Drawing.Point(840, 36)
        Me.Btn_Nonstop_4.Name = "Btn_Nonstop_4"
        Me.Btn_Nonstop_4.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_4.TabIndex = 17
        Me.Btn_Nonstop_4.TabStop = False
        Me.Btn_Nonstop_4.UseVisualStyleBackColor = True
        '
        'Txt_Nonstop_65
        '
        Me.Txt_Nonstop_65.Location = New System.Drawing.Point(764, 35)
        Me.Txt_Nonstop_65.Name = "Txt_Nonstop_65"
        Me.Txt_Nonstop_65.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Nonstop_65.TabIndex = 16
        Me.Txt_Nonstop_65.Text = "9999/99/99"
        '
        'Lbl_Nonstop_47
        '
        Me.Lbl_Nonstop_47.AutoSize = True
        Me.Lbl_Nonstop_47.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_47.Location = New System.Drawing.Point(638, 38)
        Me.Lbl_Nonstop_47.Name = "Lbl_Nonstop_47"
        Me.Lbl_Nonstop_47.Size = New System.Drawing.Size(113, 12)
        Me.Lbl_Nonstop_47.TabIndex = 15
        Me.Lbl_Nonstop_47.Text = "最終処分終了年月日"
        '
        'Btn_Nonstop_3
        '
        Me.Btn_Nonstop_3.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_3.Image = My.Resources.Resources.T3
        Me.Btn_Nonstop_3.Location = New System.Drawing.Point(840, 14)
        Me.Btn_Nonstop_3.Name = "Btn_Nonstop_3"
        Me.Btn_Nonstop_3.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_3.TabIndex = 14
        Me.Btn_Nonstop_3.TabStop = False
        Me.Btn_Nonstop_3.UseVisualStyleBackColor = True
        '
        'Txt_Nonstop_64
        '
        Me.Txt_Nonstop_64.Location = New System.Drawing.Point(764, 13)
        Me.Txt_Nonstop_64.Name = "Txt_Nonstop_64"
        Me.Txt_Nonstop_64.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Nonstop_64.TabIndex = 13
        Me.Txt_Nonstop_64.Text = "9999/99/99"
        '
        'Lbl_Nonstop_46
        '
        Me.Lbl_Nonstop_46.AutoSize = True
        Me.Lbl_Nonstop_46.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_46.Location = New System.Drawing.Point(638, 18)
        Me.Lbl_Nonstop_46.Name = "Lbl_Nonstop_46"
        Me.Lbl_Nonstop_46.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_Nonstop_46.TabIndex = 11
        Me.Lbl_Nonstop_46.Text = "処分終了年月日"
        '
        'Txt_Nonstop_63
        '
        Me.Txt_Nonstop_63.Location = New System.Drawing.Point(148, 35)
        Me.Txt_Nonstop_63.Name = "Txt_Nonstop_63"
        Me.Txt_Nonstop_63.Size = New System.Drawing.Size(481, 19)
        Me.Txt_Nonstop_63.TabIndex = 10
        '
        'Txt_Nonstop_62
        '
        Me.Txt_Nonstop_62.Location = New System.Drawing.Point(148, 13)
        Me.Txt_Nonstop_62.Name = "Txt_Nonstop_62"
        Me.Txt_Nonstop_62.Size = New System.Drawing.Size(481, 19)
        Me.Txt_Nonstop_62.TabIndex = 9
        '
        'Lbl_Nonstop_45
        '
        Me.Lbl_Nonstop_45.AutoSize = True
        Me.Lbl_Nonstop_45.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_45.Location = New System.Drawing.Point(13, 38)
        Me.Lbl_Nonstop_45.Name = "Lbl_Nonstop_45"
        Me.Lbl_Nonstop_45.Size = New System.Drawing.Size(107, 12)
        Me.Lbl_Nonstop_45.TabIndex = 8
        Me.Lbl_Nonstop_45.Text = "(処分担当者の氏名)"
        '
        'Lbl_Nonstop_44
        '
        Me.Lbl_Nonstop_44.AutoSize = True
        Me.Lbl_Nonstop_44.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_44.Location = New System.Drawing.Point(13, 18)
        Me.Lbl_Nonstop_44.Name = "Lbl_Nonstop_44"
        Me.Lbl_Nonstop_44.Size = New System.Drawing.Size(129, 12)
        Me.Lbl_Nonstop_44.TabIndex = 7
        Me.Lbl_Nonstop_44.Text = "(受託者の氏名又は名称)"
        '
        'GB_A_Nonstop_11
        '
        Me.GB_A_Nonstop_11.Border3D = False
        Me.GB_A_Nonstop_11.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_11.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_11.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_11.BorderWidth = 1
        Me.GB_A_Nonstop_11.Controls.Add(Me.Txt_Nonstop_57)
        Me.GB_A_Nonstop_11.Controls.Add(Me.Txt_Nonstop_56)
        Me.GB_A_Nonstop_11.Controls.Add(Me.Lbl_Nonstop_39)
        Me.GB_A_Nonstop_11.Controls.Add(Me.Txt_Nonstop_55)
        Me.GB_A_Nonstop_11.Controls.Add(Me.Lbl_Nonstop_38)
        Me.GB_A_Nonstop_11.Controls.Add(Me.Txt_Nonstop_54)
        Me.GB_A_Nonstop_11.Controls.Add(Me.Lbl_Nonstop_37)
        Me.GB_A_Nonstop_11.Controls.Add(Me.Txt_Nonstop_53)
        Me.GB_A_Nonstop_11.Controls.Add(Me.Lbl_Nonstop_36)
        Me.GB_A_Nonstop_11.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_11.Location = New System.Drawing.Point(464, 130)
        Me.GB_A_Nonstop_11.Name = "GB_A_Nonstop_11"
        Me.GB_A_Nonstop_11.Size = New System.Drawing.Size(430, 115)
        Me.GB_A_Nonstop_11.TabIndex = 14
        Me.GB_A_Nonstop_11.TabStop = False
        Me.GB_A_Nonstop_11.Text = "積替え又は保管"
        Me.GB_A_Nonstop_11.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.UseOtherColor
        '
        'Txt_Nonstop_57
        '
        Me.Txt_Nonstop_57.Location = New System.Drawing.Point(55, 87)
        Me.Txt_Nonstop_57.Name = "Txt_Nonstop_57"
        Me.Txt_Nonstop_57.Size = New System.Drawing.Size(363, 19)
        Me.Txt_Nonstop_57.TabIndex = 17
        '
        'Txt_Nonstop_56
        '
        Me.Txt_Nonstop_56.Location = New System.Drawing.Point(55, 66)
        Me.Txt_Nonstop_56.Name = "Txt_Nonstop_56"
        Me.Txt_Nonstop_56.Size = New System.Drawing.Size(363, 19)
        Me.Txt_Nonstop_56.TabIndex = 16
        Me.Txt_Nonstop_56.Text = "東京都見本市架空町1-2-3"
        '
        'Lbl_Nonstop_39
        '
        Me.Lbl_Nonstop_39.AutoSize = True
        Me.Lbl_Nonstop_39.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_39.Location = New System.Drawing.Point(8, 71)
        Me.Lbl_Nonstop_39.Name = "Lbl_Nonstop_39"
        Me.Lbl_Nonstop_39.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Nonstop_39.TabIndex = 15
        Me.Lbl_Nonstop_39.Text = "所在地"
        '
        'Txt_Nonstop_55
        '
        Me.Txt_Nonstop_55.Location = New System.Drawing.Point(193, 40)
        Me.Txt_Nonstop_55.Name = "Txt_Nonstop_55"
        Me.Txt_Nonstop_55.Size = New System.Drawing.Size(225, 19)
        Me.Txt_Nonstop_55.TabIndex = 11
        Me.Txt_Nonstop_55.Text = "000-000-0000 0000"
        '
        'Lbl_Nonstop_38
        '
        Me.Lbl_Nonstop_38.AutoSize = True
        Me.Lbl_Nonstop_38.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_38.Location = New System.Drawing.Point(134, 44)
        Me.Lbl_Nonstop_38.Name = "Lbl_Nonstop_38"
        Me.Lbl_Nonstop_38.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_38.TabIndex = 10
        Me.Lbl_Nonstop_38.Text = "電話番号"
        '
        'Txt_Nonstop_54
        '
        Me.Txt_Nonstop_54.Location = New System.Drawing.Point(55, 40)
        Me.Txt_Nonstop_54.Name = "Txt_Nonstop_54"
        Me.Txt_Nonstop_54.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Nonstop_54.TabIndex = 9
        Me.Txt_Nonstop_54.Text = "999-9999"
        '
        'Lbl_Nonstop_37
        '
        Me.Lbl_Nonstop_37.AutoSize = True
        Me.Lbl_Nonstop_37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_37.Location = New System.Drawing.Point(8, 44)
        Me.Lbl_Nonstop_37.Name = "Lbl_Nonstop_37"
        Me.Lbl_Nonstop_37.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Nonstop_37.TabIndex = 8
        Me.Lbl_Nonstop_37.Text = "〒"
        '
        'Txt_Nonstop_53
        '
        Me.Txt_Nonstop_53.Location = New System.Drawing.Point(55, 16)
        Me.Txt_Nonstop_53.Name = "Txt_Nonstop_53"
        Me.Txt_Nonstop_53.Size = New System.Drawing.Size(363, 19)
        Me.Txt_Nonstop_53.TabIndex = 7
        '
        'Lbl_Nonstop_36
        '
        Me.Lbl_Nonstop_36.AutoSize = True
        Me.Lbl_Nonstop_36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_36.Location = New System.Drawing.Point(8, 20)
        Me.Lbl_Nonstop_36.Name = "Lbl_Nonstop_36"
        Me.Lbl_Nonstop_36.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop_36.TabIndex = 6
        Me.Lbl_Nonstop_36.Text = "名称"
        '
        'GB_A_Nonstop_10
        '
        Me.GB_A_Nonstop_10.Border3D = False
        Me.GB_A_Nonstop_10.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_10.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_10.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_10.BorderWidth = 1
        Me.GB_A_Nonstop_10.Controls.Add(Me.Txt_Nonstop_52)
        Me.GB_A_Nonstop_10.Controls.Add(Me.Txt_Nonstop_51)
        Me.GB_A_Nonstop_10.Controls.Add(Me.Lbl_Nonstop_35)
        Me.GB_A_Nonstop_10.Controls.Add(Me.Txt_Nonstop_50)
        Me.GB_A_Nonstop_10.Controls.Add(Me.Lbl_Nonstop_34)
        Me.GB_A_Nonstop_10.Controls.Add(Me.Txt_Nonstop_49)
        Me.GB_A_Nonstop_10.Controls.Add(Me.Lbl_Nonstop_33)
        Me.GB_A_Nonstop_10.Controls.Add(Me.Txt_Nonstop_48)
        Me.GB_A_Nonstop_10.Controls.Add(Me.Lbl_Nonstop_32)
        Me.GB_A_Nonstop_10.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_10.Location = New System.Drawing.Point(17, 130)
        Me.GB_A_Nonstop_10.Name = "GB_A_Nonstop_10"
        Me.GB_A_Nonstop_10.Size = New System.Drawing.Size(430, 115)
        Me.GB_A_Nonstop_10.TabIndex = 13
        Me.GB_A_Nonstop_10.TabStop = False
        Me.GB_A_Nonstop_10.Text = "処分受託者"
        Me.GB_A_Nonstop_10.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.UseOtherColor
        '
        'Txt_Nonstop_52
        '
        Me.Txt_Nonstop_52.Location = New System.Drawing.Point(89, 87)
        Me.Txt_Nonstop_52.Name = "Txt_Nonstop_52"
        Me.Txt_Nonstop_52.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Nonstop_52.TabIndex = 17
        '
        'Txt_Nonstop_51
        '
        Me.Txt_Nonstop_51.Location = New System.Drawing.Point(89, 66)
        Me.Txt_Nonstop_51.Name = "Txt_Nonstop_51"
        Me.Txt_Nonstop_51.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Nonstop_51.TabIndex = 16
        Me.Txt_Nonstop_51.Text = "東京都見本市架空町1-2-3"
        '
        'Lbl_Nonstop_35
        '
        Me.Lbl_Nonstop_35.AutoSize = True
        Me.Lbl_Nonstop_35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_35.Location = New System.Drawing.Point(8, 71)
        Me.Lbl_Nonstop_35.Name = "Lbl_Nonstop_35"
        Me.Lbl_Nonstop_35.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop_35.TabIndex = 15
        Me.Lbl_Nonstop_35.Text = "住所"
        '
        'Txt_Nonstop_50
        '
        Me.Txt_Nonstop_50.Location = New System.Drawing.Point(234, 40)
        Me.Txt_Nonstop_50.Name = "Txt_Nonstop_50"
        Me.Txt_Nonstop_50.Size = New System.Drawing.Size(183, 19)
        Me.Txt_Nonstop_50.TabIndex = 11
        Me.Txt_Nonstop_50.Text = "000-000-0000 0000"
        '
        'Lbl_Nonstop_34
        '
        Me.Lbl_Nonstop_34.AutoSize = True
        Me.Lbl_Nonstop_34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_34.Location = New System.Drawing.Point(175, 44)
        Me.Lbl_Nonstop_34.Name = "Lbl_Nonstop_34"
        Me.Lbl_Nonstop_34.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_34.TabIndex = 10
        Me.Lbl_Nonstop_34.Text = "電話番号"
        '
        'Txt_Nonstop_49
        '
        Me.Txt_Nonstop_49.Location = New System.Drawing.Point(89, 40)
        Me.Txt_Nonstop_49.Name = "Txt_Nonstop_49"
        Me.Txt_Nonstop_49.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Nonstop_49.TabIndex = 9
        Me.Txt_Nonstop_49.Text = "999-9999"
        '
        'Lbl_Nonstop_33
        '
        Me.Lbl_Nonstop_33.AutoSize = True
        Me.Lbl_Nonstop_33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_33.Location = New System.Drawing.Point(8, 44)
        Me.Lbl_Nonstop_33.Name = "Lbl_Nonstop_33"
        Me.Lbl_Nonstop_33.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Nonstop_33.TabIndex = 8
        Me.Lbl_Nonstop_33.Text = "〒"
        '
        'Txt_Nonstop_48
        '
        Me.Txt_Nonstop_48.Location = New System.Drawing.Point(89, 16)
        Me.Txt_Nonstop_48.Name = "Txt_Nonstop_48"
        Me.Txt_Nonstop_48.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Nonstop_48.TabIndex = 7
        '
        'Lbl_Nonstop_32
        '
        Me.Lbl_Nonstop_32.AutoSize = True
        Me.Lbl_Nonstop_32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_32.Location = New System.Drawing.Point(8, 20)
        Me.Lbl_Nonstop_32.Name = "Lbl_Nonstop_32"
        Me.Lbl_Nonstop_32.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_Nonstop_32.TabIndex = 6
        Me.Lbl_Nonstop_32.Text = "氏名又は名称"
        '
        'GB_A_Nonstop_9
        '
        Me.GB_A_Nonstop_9.Border3D = False
        Me.GB_A_Nonstop_9.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_9.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_9.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_9.BorderWidth = 1
        Me.GB_A_Nonstop_9.Controls.Add(Me.Txt_Nonstop_47)
        Me.GB_A_Nonstop_9.Controls.Add(Me.Txt_Nonstop_46)
        Me.GB_A_Nonstop_9.Controls.Add(Me.Lbl_Nonstop_31)
        Me.GB_A_Nonstop_9.Controls.Add(Me.Txt_Nonstop_45)
        Me.GB_A_Nonstop_9.Controls.Add(Me.Lbl_Nonstop_30)
        Me.GB_A_Nonstop_9.Controls.Add(Me.Txt_Nonstop_44)
        Me.GB_A_Nonstop_9.Controls.Add(Me.Lbl_Nonstop_29)
        Me.GB_A_Nonstop_9.Controls.Add(Me.Txt_Nonstop_43)
        Me.GB_A_Nonstop_9.Controls.Add(Me.Lbl_Nonstop_28)
        Me.GB_A_Nonstop_9.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_9.Location = New System.Drawing.Point(464, 9)
        Me.GB_A_Nonstop_9.Name = "GB_A_Nonstop_9"
        Me.GB_A_Nonstop_9.Size = New System.Drawing.Size(430, 115)
        Me.GB_A_Nonstop_9.TabIndex = 12
        Me.GB_A_Nonstop_9.TabStop = False
        Me.GB_A_Nonstop_9.Text = "運搬先の事業場(処分事業場)"
        Me.GB_A_Nonstop_9.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.UseOtherColor
        '
        'Txt_Nonstop_47
        '
        Me.Txt_Nonstop_47.Location = New System.Drawing.Point(55, 87)
        Me.Txt_Nonstop_47.Name = "Txt_Nonstop_47"
        Me.Txt_Nonstop_47.Size = New System.Drawing.Size(363, 19)
        Me.Txt_Nonstop_47.TabIndex = 17
        '
        'Txt_Nonstop_46
        '
        Me.Txt_Nonstop_46.Location = New System.Drawing.Point(55, 66)
        Me.Txt_Nonstop_46.Name = "Txt_Nonstop_46"
        Me.Txt_Nonstop_46.Size = New System.Drawing.Size(363, 19)
        Me.Txt_Nonstop_46.TabIndex = 16
        Me.Txt_Nonstop_46.Text = "東京都見本市架空町1-2-3"
        '
        'Lbl_Nonstop_31
        '
        Me.Lbl_Nonstop_31.AutoSize = True
        Me.Lbl_Nonstop_31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_31.Location = New System.Drawing.Point(8, 71)
        Me.Lbl_Nonstop_31.Name = "Lbl_Nonstop_31"
        Me.Lbl_Nonstop_31.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Nonstop_31.TabIndex = 15
        Me.Lbl_Nonstop_31.Text = "所在地"
        '
        'Txt_Nonstop_45
        '
        Me.Txt_Nonstop_45.Location = New System.Drawing.Point(193, 40)
        Me.Txt_Nonstop_45.Name = "Txt_Nonstop_45"

    End Sub

End Class

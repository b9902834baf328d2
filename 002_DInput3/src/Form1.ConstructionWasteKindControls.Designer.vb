Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャはフォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        '
        'Chk_IWCR_Waste_33
        '
        Me.Chk_IWCR_Waste_33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_33.Location = New System.Drawing.Point(6, 112)
        Me.Chk_IWCR_Waste_33.Name = "Chk_IWCR_Waste_33"
        Me.Chk_IWCR_Waste_33.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_33.TabIndex = 5
        Me.Chk_IWCR_Waste_33.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_32
        '
        Me.Chk_IWCR_Waste_32.AutoSize = True
        Me.Chk_IWCR_Waste_32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_32.Location = New System.Drawing.Point(6, 89)
        Me.Chk_IWCR_Waste_32.Name = "Chk_IWCR_Waste_32"
        Me.Chk_IWCR_Waste_32.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_32.TabIndex = 3
        Me.Chk_IWCR_Waste_32.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_31
        '
        Me.Chk_IWCR_Waste_31.AutoSize = True
        Me.Chk_IWCR_Waste_31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_31.Location = New System.Drawing.Point(6, 66)
        Me.Chk_IWCR_Waste_31.Name = "Chk_IWCR_Waste_31"
        Me.Chk_IWCR_Waste_31.Size = New System.Drawing.Size(66, 16)
        Me.Chk_IWCR_Waste_31.TabIndex = 2
        Me.Chk_IWCR_Waste_31.Text = "3 液　状"
        Me.Chk_IWCR_Waste_31.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_30
        '
        Me.Chk_IWCR_Waste_30.AutoSize = True
        Me.Chk_IWCR_Waste_30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_30.Location = New System.Drawing.Point(6, 43)
        Me.Chk_IWCR_Waste_30.Name = "Chk_IWCR_Waste_30"
        Me.Chk_IWCR_Waste_30.Size = New System.Drawing.Size(66, 16)
        Me.Chk_IWCR_Waste_30.TabIndex = 1
        Me.Chk_IWCR_Waste_30.Text = "2 泥　状"
        Me.Chk_IWCR_Waste_30.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_29
        '
        Me.Chk_IWCR_Waste_29.AutoSize = True
        Me.Chk_IWCR_Waste_29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_29.Location = New System.Drawing.Point(6, 20)
        Me.Chk_IWCR_Waste_29.Name = "Chk_IWCR_Waste_29"
        Me.Chk_IWCR_Waste_29.Size = New System.Drawing.Size(70, 16)
        Me.Chk_IWCR_Waste_29.TabIndex = 0
        Me.Chk_IWCR_Waste_29.Text = "1 固形型"
        Me.Chk_IWCR_Waste_29.UseVisualStyleBackColor = False
        '
        'GB_IWCR_Waste_8
        '
        Me.GB_IWCR_Waste_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_8.Border3D = False
        Me.GB_IWCR_Waste_8.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_8.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_8.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_8.BorderWidth = 1
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Txt_IWCR_Waste_57)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Txt_IWCR_Waste_55)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Lbl_IWCR_Waste_28)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Txt_IWCR_Waste_53)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Txt_IWCR_Waste_51)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Txt_IWCR_Waste_49)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Txt_IWCR_Waste_58)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Txt_IWCR_Waste_56)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Txt_IWCR_Waste_54)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Txt_IWCR_Waste_52)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Txt_IWCR_Waste_50)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Txt_IWCR_Waste_48)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Lbl_IWCR_Waste_27)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Chk_IWCR_Waste_28)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Chk_IWCR_Waste_27)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Chk_IWCR_Waste_26)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Chk_IWCR_Waste_25)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Chk_IWCR_Waste_24)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Chk_IWCR_Waste_23)
        Me.GB_IWCR_Waste_8.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_8.Location = New System.Drawing.Point(11, 243)
        Me.GB_IWCR_Waste_8.Name = "GB_IWCR_Waste_8"
        Me.GB_IWCR_Waste_8.Size = New System.Drawing.Size(238, 186)
        Me.GB_IWCR_Waste_8.TabIndex = 5
        Me.GB_IWCR_Waste_8.TabStop = False
        Me.GB_IWCR_Waste_8.Text = "特別管理産廃"
        Me.GB_IWCR_Waste_8.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.None
        '
        'Txt_IWCR_Waste_57
        '
        Me.Txt_IWCR_Waste_57.Location = New System.Drawing.Point(27, 155)
        Me.Txt_IWCR_Waste_57.Name = "Txt_IWCR_Waste_57"
        Me.Txt_IWCR_Waste_57.Size = New System.Drawing.Size(127, 19)
        Me.Txt_IWCR_Waste_57.TabIndex = 17
        '
        'Txt_IWCR_Waste_55
        '
        Me.Txt_IWCR_Waste_55.Location = New System.Drawing.Point(27, 132)
        Me.Txt_IWCR_Waste_55.Name = "Txt_IWCR_Waste_55"
        Me.Txt_IWCR_Waste_55.Size = New System.Drawing.Size(127, 19)
        Me.Txt_IWCR_Waste_55.TabIndex = 14
        '
        'Lbl_IWCR_Waste_28
        '
        Me.Lbl_IWCR_Waste_28.AutoSize = True
        Me.Lbl_IWCR_Waste_28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_28.Location = New System.Drawing.Point(183, 21)
        Me.Lbl_IWCR_Waste_28.Name = "Lbl_IWCR_Waste_28"
        Me.Lbl_IWCR_Waste_28.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_28.TabIndex = 1
        Me.Lbl_IWCR_Waste_28.Text = "数量"
        '
        'Txt_IWCR_Waste_53
        '
        Me.Txt_IWCR_Waste_53.Location = New System.Drawing.Point(27, 109)
        Me.Txt_IWCR_Waste_53.Name = "Txt_IWCR_Waste_53"
        Me.Txt_IWCR_Waste_53.Size = New System.Drawing.Size(127, 19)
        Me.Txt_IWCR_Waste_53.TabIndex = 11
        '
        'Txt_IWCR_Waste_51
        '
        Me.Txt_IWCR_Waste_51.Location = New System.Drawing.Point(27, 86)
        Me.Txt_IWCR_Waste_51.Name = "Txt_IWCR_Waste_51"
        Me.Txt_IWCR_Waste_51.Size = New System.Drawing.Size(127, 19)
        Me.Txt_IWCR_Waste_51.TabIndex = 8
        '
        'Txt_IWCR_Waste_49
        '
        Me.Txt_IWCR_Waste_49.Location = New System.Drawing.Point(27, 63)
        Me.Txt_IWCR_Waste_49.Name = "Txt_IWCR_Waste_49"
        Me.Txt_IWCR_Waste_49.Size = New System.Drawing.Size(127, 19)
        Me.Txt_IWCR_Waste_49.TabIndex = 5
        '
        'Txt_IWCR_Waste_58
        '
        Me.Txt_IWCR_Waste_58.Location = New System.Drawing.Point(185, 155)
        Me.Txt_IWCR_Waste_58.Name = "Txt_IWCR_Waste_58"
        Me.Txt_IWCR_Waste_58.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_58.TabIndex = 18
        Me.Txt_IWCR_Waste_58.Text = "9999"
        Me.Txt_IWCR_Waste_58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_56
        '
        Me.Txt_IWCR_Waste_56.Location = New System.Drawing.Point(185, 132)
        Me.Txt_IWCR_Waste_56.Name = "Txt_IWCR_Waste_56"
        Me.Txt_IWCR_Waste_56.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_56.TabIndex = 15
        Me.Txt_IWCR_Waste_56.Text = "9999"
        Me.Txt_IWCR_Waste_56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_54
        '
        Me.Txt_IWCR_Waste_54.Location = New System.Drawing.Point(185, 109)
        Me.Txt_IWCR_Waste_54.Name = "Txt_IWCR_Waste_54"
        Me.Txt_IWCR_Waste_54.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_54.TabIndex = 12
        Me.Txt_IWCR_Waste_54.Text = "9999"
        Me.Txt_IWCR_Waste_54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_52
        '
        Me.Txt_IWCR_Waste_52.Location = New System.Drawing.Point(185, 86)
        Me.Txt_IWCR_Waste_52.Name = "Txt_IWCR_Waste_52"
        Me.Txt_IWCR_Waste_52.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_52.TabIndex = 9
        Me.Txt_IWCR_Waste_52.Text = "9999"
        Me.Txt_IWCR_Waste_52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_50
        '
        Me.Txt_IWCR_Waste_50.Location = New System.Drawing.Point(185, 63)
        Me.Txt_IWCR_Waste_50.Name = "Txt_IWCR_Waste_50"
        Me.Txt_IWCR_Waste_50.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_50.TabIndex = 6
        Me.Txt_IWCR_Waste_50.Text = "9999"
        Me.Txt_IWCR_Waste_50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_48
        '
        Me.Txt_IWCR_Waste_48.Location = New System.Drawing.Point(185, 40)
        Me.Txt_IWCR_Waste_48.Name = "Txt_IWCR_Waste_48"
        Me.Txt_IWCR_Waste_48.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_48.TabIndex = 3
        Me.Txt_IWCR_Waste_48.Text = "9999"
        Me.Txt_IWCR_Waste_48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_IWCR_Waste_27
        '
        Me.Lbl_IWCR_Waste_27.AutoSize = True
        Me.Lbl_IWCR_Waste_27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_27.Location = New System.Drawing.Point(25, 20)
        Me.Lbl_IWCR_Waste_27.Name = "Lbl_IWCR_Waste_27"
        Me.Lbl_IWCR_Waste_27.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_27.TabIndex = 0
        Me.Lbl_IWCR_Waste_27.Text = "品目"
        '
        'Chk_IWCR_Waste_28
        '
        Me.Chk_IWCR_Waste_28.AutoSize = True
        Me.Chk_IWCR_Waste_28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_28.Location = New System.Drawing.Point(6, 158)
        Me.Chk_IWCR_Waste_28.Name = "Chk_IWCR_Waste_28"
        Me.Chk_IWCR_Waste_28.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_28.TabIndex = 16
        Me.Chk_IWCR_Waste_28.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_27
        '
        Me.Chk_IWCR_Waste_27.AutoSize = True
        Me.Chk_IWCR_Waste_27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_27.Location = New System.Drawing.Point(6, 135)
        Me.Chk_IWCR_Waste_27.Name = "Chk_IWCR_Waste_27"
        Me.Chk_IWCR_Waste_27.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_27.TabIndex = 13
        Me.Chk_IWCR_Waste_27.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_26
        '
        Me.Chk_IWCR_Waste_26.AutoSize = True
        Me.Chk_IWCR_Waste_26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_26.Location = New System.Drawing.Point(6, 112)
        Me.Chk_IWCR_Waste_26.Name = "Chk_IWCR_Waste_26"
        Me.Chk_IWCR_Waste_26.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_26.TabIndex = 10
        Me.Chk_IWCR_Waste_26.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_25
        '
        Me.Chk_IWCR_Waste_25.AutoSize = True
        Me.Chk_IWCR_Waste_25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_25.Location = New System.Drawing.Point(6, 89)
        Me.Chk_IWCR_Waste_25.Name = "Chk_IWCR_Waste_25"
        Me.Chk_IWCR_Waste_25.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_25.TabIndex = 7
        Me.Chk_IWCR_Waste_25.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_24
        '
        Me.Chk_IWCR_Waste_24.AutoSize = True
        Me.Chk_IWCR_Waste_24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_24.Location = New System.Drawing.Point(6, 66)
        Me.Chk_IWCR_Waste_24.Name = "Chk_IWCR_Waste_24"
        Me.Chk_IWCR_Waste_24.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_24.TabIndex = 4
        Me.Chk_IWCR_Waste_24.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_23
        '
        Me.Chk_IWCR_Waste_23.AutoSize = True
        Me.Chk_IWCR_Waste_23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_23.Location = New System.Drawing.Point(6, 43)
        Me.Chk_IWCR_Waste_23.Name = "Chk_IWCR_Waste_23"
        Me.Chk_IWCR_Waste_23.Size = New System.Drawing.Size(88, 16)
        Me.Chk_IWCR_Waste_23.TabIndex = 2
        Me.Chk_IWCR_Waste_23.Text = "21 廃石綿等"
        Me.Chk_IWCR_Waste_23.UseVisualStyleBackColor = False
        '
        'GB_IWCR_Waste_7
        '
        Me.GB_IWCR_Waste_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_7.Border3D = False
        Me.GB_IWCR_Waste_7.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_7.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_7.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_7.BorderWidth = 1
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Lbl_IWCR_Waste_26)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Lbl_IWCR_Waste_25)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Txt_IWCR_Waste_47)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Txt_IWCR_Waste_46)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Txt_IWCR_Waste_44)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Txt_IWCR_Waste_42)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Txt_IWCR_Waste_40)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Lbl_IWCR_Waste_23)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Txt_IWCR_Waste_45)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Txt_IWCR_Waste_43)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Txt_IWCR_Waste_41)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Chk_IWCR_Waste_22)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Chk_IWCR_Waste_21)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Txt_IWCR_Waste_39)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Txt_IWCR_Waste_38)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Txt_IWCR_Waste_37)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Txt_IWCR_Waste_36)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Txt_IWCR_Waste_35)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Txt_IWCR_Waste_34)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Lbl_IWCR_Waste_24)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Lbl_IWCR_Waste_22)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Chk_IWCR_Waste_20)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Chk_IWCR_Waste_19)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Chk_IWCR_Waste_18)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Chk_IWCR_Waste_17)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Chk_IWCR_Waste_16)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Chk_IWCR_Waste_15)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Chk_IWCR_Waste_14)
        Me.GB_IWCR_Waste_7.Controls.Add(Me.Chk_IWCR_Waste_13)
        Me.GB_IWCR_Waste_7.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_7.Location = New System.Drawing.Point(449, 46)
        Me.GB_IWCR_Waste_7.Name = "GB_IWCR_Waste_7"
        Me.GB_IWCR_Waste_7.Size = New System.Drawing.Size(427, 192)
        Me.GB_IWCR_Waste_7.TabIndex = 4
        Me.GB_IWCR_Waste_7.TabStop = False
        Me.GB_IWCR_Waste_7.Text = "管理型品目"
        Me.GB_IWCR_Waste_7.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.None
        '
        'Lbl_IWCR_Waste_26
        '
        Me.Lbl_IWCR_Waste_26.AutoSize = True
        Me.Lbl_IWCR_Waste_26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_IWCR_Waste_26.Location = New System.Drawing.Point(249, 164)
        Me.Lbl_IWCR_Waste_26.Name = "Lbl_IWCR_Waste_26"
        Me.Lbl_IWCR_Waste_26.Size = New System.Drawing.Size(99, 12)
        Me.Lbl_IWCR_Waste_26.TabIndex = 27
        Me.Lbl_IWCR_Waste_26.Text = "総重量又は総容量"
        '
        'Lbl_IWCR_Waste_25
        '
        Me.Lbl_IWCR_Waste_25.AutoSize = True
        Me.Lbl_IWCR_Waste_25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_25.Location = New System.Drawing.Point(381, 17)
        Me.Lbl_IWCR_Waste_25.Name = "Lbl_IWCR_Waste_25"
        Me.Lbl_IWCR_Waste_25.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_25.TabIndex = 15
        Me.Lbl_IWCR_Waste_25.Text = "数量"
        '
        'Txt_IWCR_Waste_47
        '
        Me.Txt_IWCR_Waste_47.Location = New System.Drawing.Point(383, 162)
        Me.Txt_IWCR_Waste_47.Name = "Txt_IWCR_Waste_47"
        Me.Txt_IWCR_Waste_47.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_47.TabIndex = 28
        Me.Txt_IWCR_Waste_47.Text = "9999"
        Me.Txt_IWCR_Waste_47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_46
        '
        Me.Txt_IWCR_Waste_46.Location = New System.Drawing.Point(383, 112)
        Me.Txt_IWCR_Waste_46.Name = "Txt_IWCR_Waste_46"
        Me.Txt_IWCR_Waste_46.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_46.TabIndex = 26
        Me.Txt_IWCR_Waste_46.Text = "9999"
        Me.Txt_IWCR_Waste_46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_44
        '
        Me.Txt_IWCR_Waste_44.Location = New System.Drawing.Point(383, 87)
        Me.Txt_IWCR_Waste_44.Name = "Txt_IWCR_Waste_44"
        Me.Txt_IWCR_Waste_44.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_44.TabIndex = 23
        Me.Txt_IWCR_Waste_44.Text = "9999"
        Me.Txt_IWCR_Waste_44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_42
        '
        Me.Txt_IWCR_Waste_42.Location = New System.Drawing.Point(383, 62)
        Me.Txt_IWCR_Waste_42.Name = "Txt_IWCR_Waste_42"
        Me.Txt_IWCR_Waste_42.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_42.TabIndex = 20
        Me.Txt_IWCR_Waste_42.Text = "9999"
        Me.Txt_IWCR_Waste_42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_40
        '
        Me.Txt_IWCR_Waste_40.Location = New System.Drawing.Point(383, 37)
        Me.Txt_IWCR_Waste_40.Name = "Txt_IWCR_Waste_40"
        Me.Txt_IWCR_Waste_40.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_40.TabIndex = 17
        Me.Txt_IWCR_Waste_40.Text = "9999"
        Me.Txt_IWCR_Waste_40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_IWCR_Waste_23
        '
        Me.Lbl_IWCR_Waste_23.AutoSize = True
        Me.Lbl_IWCR_Waste_23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_23.Location = New System.Drawing.Point(183, 17)
        Me.Lbl_IWCR_Waste_23.Name = "Lbl_IWCR_Waste_23"
        Me.Lbl_IWCR_Waste_23.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_23.TabIndex = 1
        Me.Lbl_IWCR_Waste_23.Text = "数量"
        '
        'Txt_IWCR_Waste_45
        '
        Me.Txt_IWCR_Waste_45.Location = New System.Drawing.Point(250, 112)
        Me.Txt_IWCR_Waste_45.Name = "Txt_IWCR_Waste_45"
        Me.Txt_IWCR_Waste_45.Size = New System.Drawing.Size(127, 19)
        Me.Txt_IWCR_Waste_45.TabIndex = 25
        '
        'Txt_IWCR_Waste_43
        '
        Me.Txt_IWCR_Waste_43.Location = New System.Drawing.Point(250, 87)
        Me.Txt_IWCR_Waste_43.Name = "Txt_IWCR_Waste_43"
        Me.Txt_IWCR_Waste_43.Size = New System.Drawing.Size(127, 19)
        Me.Txt_IWCR_Waste_43.TabIndex = 22
        '
        'Txt_IWCR_Waste_41
        '
        Me.Txt_IWCR_Waste_41.Location = New System.Drawing.Point(250, 62)
        Me.Txt_IWCR_Waste_41.Name = "Txt_IWCR_Waste_41"
        Me.Txt_IWCR_Waste_41.Size = New System.Drawing.Size(127, 19)
        Me.Txt_IWCR_Waste_41.TabIndex = 19
        '
        'Chk_IWCR_Waste_22
        '
        Me.Chk_IWCR_Waste_22.AutoSize = True
        Me.Chk_IWCR_Waste_22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_22.Location = New System.Drawing.Point(229, 114)
        Me.Chk_IWCR_Waste_22.Name = "Chk_IWCR_Waste_22"
        Me.Chk_IWCR_Waste_22.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_22.TabIndex = 24
        Me.Chk_IWCR_Waste_22.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_21
        '
        Me.Chk_IWCR_Waste_21.AutoSize = True
        Me.Chk_IWCR_Waste_21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_21.Location = New System.Drawing.Point(229, 89)
        Me.Chk_IWCR_Waste_21.Name = "Chk_IWCR_Waste_21"
        Me.Chk_IWCR_Waste_21.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_21.TabIndex = 21
        Me.Chk_IWCR_Waste_21.UseVisualStyleBackColor = False
        '
        'Txt_IWCR_Waste_39
        '
        Me.Txt_IWCR_Waste_39.Location = New System.Drawing.Point(185, 162)
        Me.Txt_IWCR_Waste_39.Name = "Txt_IWCR_Waste_39"
        Me.Txt_IWCR_Waste_39.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_39.TabIndex = 13
        Me.Txt_IWCR_Waste_39.Text = "9999"
        Me.Txt_IWCR_Waste_39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_38
        '
        Me.Txt_IWCR_Waste_38.Location = New System.Drawing.Point(185, 137)
        Me.Txt_IWCR_Waste_38.Name = "Txt_IWCR_Waste_38"
        Me.Txt_IWCR_Waste_38.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_38.TabIndex = 11
        Me.Txt_IWCR_Waste_38.Text = "9999"
        Me.Txt_IWCR_Waste_38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_37
        '
        Me.Txt_IWCR_Waste_37.Location = New System.Drawing.Point(185, 112)
        Me.Txt_IWCR_Waste_37.Name = "Txt_IWCR_Waste_37"
        Me.Txt_IWCR_Waste_37.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_37.TabIndex = 9
        Me.Txt_IWCR_Waste_37.Text = "9999"
        Me.Txt_IWCR_Waste_37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_36
        '
        Me.Txt_IWCR_Waste_36.Location = New System.Drawing.Point(185, 87)
        Me.Txt_IWCR_Waste_36.Name = "Txt_IWCR_Waste_36"
        Me.Txt_IWCR_Waste_36.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_36.TabIndex = 7
        Me.Txt_IWCR_Waste_36.Text = "9999"
        Me.Txt_IWCR_Waste_36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_35
        '
        Me.Txt_IWCR_Waste_35.Location = New System.Drawing.Point(185, 62)
        Me.Txt_IWCR_Waste_35.Name = "Txt_IWCR_Waste_35"
        Me.Txt_IWCR_Waste_35.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_35.TabIndex = 5
        Me.Txt_IWCR_Waste_35.Text = "9999"
        Me.Txt_IWCR_Waste_35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_34
        '
        Me.Txt_IWCR_Waste_34.Location = New System.Drawing.Point(185, 37)
        Me.Txt_IWCR_Waste_34.Name = "Txt_IWCR_Waste_34"
        Me.Txt_IWCR_Waste_34.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_34.TabIndex = 3
        Me.Txt_IWCR_Waste_34.Text = "9999"
        Me.Txt_IWCR_Waste_34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_IWCR_Waste_24
        '
        Me.Lbl_IWCR_Waste_24.AutoSize = True
        Me.Lbl_IWCR_Waste_24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_24.Location = New System.Drawing.Point(248, 17)
        Me.Lbl_IWCR_Waste_24.Name = "Lbl_IWCR_Waste_24"
        Me.Lbl_IWCR_Waste_24.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_24.TabIndex = 14
        Me.Lbl_IWCR_Waste_24.Text = "品目"
        '
        'Lbl_IWCR_Waste_22
        '
        Me.Lbl_IWCR_Waste_22.AutoSize = True
        Me.Lbl_IWCR_Waste_22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_22.Location = New System.Drawing.Point(23, 20)
        Me.Lbl_IWCR_Waste_22.Name = "Lbl_IWCR_Waste_22"
        Me.Lbl_IWCR_Waste_22.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_22.TabIndex = 0
        Me.Lbl_IWCR_Waste_22.Text = "品目"
        '
        'Chk_IWCR_Waste_20
        '
        Me.Chk_IWCR_Waste_20.AutoSize = True
        Me.Chk_IWCR_Waste_20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_20.Location = New System.Drawing.Point(229, 64)
        Me.Chk_IWCR_Waste_20.Name = "Chk_IWCR_Waste_20"
        Me.Chk_IWCR_Waste_20.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_20.TabIndex = 18
        Me.Chk_IWCR_Waste_20.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_19
        '
        Me.Chk_IWCR_Waste_19.AutoSize = True
        Me.Chk_IWCR_Waste_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_19.Location = New System.Drawing.Point(229, 39)
        Me.Chk_IWCR_Waste_19.Name = "Chk_IWCR_Waste_19"
        Me.Chk_IWCR_Waste_19.Size = New System.Drawing.Size(148, 16)
        Me.Chk_IWCR_Waste_19.TabIndex = 16
        Me.Chk_IWCR_Waste_19.Text = "17 石綿含有産業廃棄物"
        Me.Chk_IWCR_Waste_19.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_18
        '
        Me.Chk_IWCR_Waste_18.AutoSize = True
        Me.Chk_IWCR_Waste_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_18.Location = New System.Drawing.Point(6, 164)
        Me.Chk_IWCR_Waste_18.Name = "Chk_IWCR_Waste_18"
        Me.Chk_IWCR_Waste_18.Size = New System.Drawing.Size(130, 16)
        Me.Chk_IWCR_Waste_18.TabIndex = 12
        Me.Chk_IWCR_Waste_18.Text = "16 混合(管理型含む)"
        Me.Chk_IWCR_Waste_18.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_17
        '
        Me.Chk_IWCR_Waste_17.AutoSize = True
        Me.Chk_IWCR_Waste_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_17.Location = New System.Drawing.Point(6, 139)
        Me.Chk_IWCR_Waste_17.Name = "Chk_IWCR_Waste_17"
        Me.Chk_IWCR_Waste_17.Size = New System.Drawing.Size(105, 16)
        Me.Chk_IWCR_Waste_17.TabIndex = 10
        Me.Chk_IWCR_Waste_17.Text = "15 廃石膏ボード"
        Me.Chk_IWCR_Waste_17.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_16
        '
        Me.Chk_IWCR_Waste_16.AutoSize = True
        Me.Chk_IWCR_Waste_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_16.Location = New System.Drawing.Point(6, 114)
        Me.Chk_IWCR_Waste_16.Name = "Chk_IWCR_Waste_16"
        Me.Chk_IWCR_Waste_16.Size = New System.Drawing.Size(80, 16)
        Me.Chk_IWCR_Waste_16.TabIndex = 8
        Me.Chk_IWCR_Waste_16.Text = "14 繊維くず"
        Me.Chk_IWCR_Waste_16.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_15
        '
        Me.Chk_IWCR_Waste_15.AutoSize = True
        Me.Chk_IWCR_Waste_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_15.Location = New System.Drawing.Point(6, 89)
        Me.Chk_IWCR_Waste_15.Name = "Chk_IWCR_Waste_15"
        Me.Chk_IWCR_Waste_15.Size = New System.Drawing.Size(68, 16)
        Me.Chk_IWCR_Waste_15.TabIndex = 6
        Me.Chk_IWCR_Waste_15.Text = "13 木くず"
        Me.Chk_IWCR_Waste_15.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_14
        '
        Me.Chk_IWCR_Waste_14.AutoSize = True
        Me.Chk_IWCR_Waste_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_14.Location = New System.Drawing.Point(6, 64)
        Me.Chk_IWCR_Waste_14.Name = "Chk_IWCR_Waste_14"
        Me.Chk_IWCR_Waste_14.Size = New System.Drawing.Size(68, 16)
        Me.Chk_IWCR_Waste_14.TabIndex = 4
        Me.Chk_IWCR_Waste_14.Text = "12 紙くず"
        Me.Chk_IWCR_Waste_14.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_13
        '
        Me.Chk_IWCR_Waste_13.AutoSize = True
        Me.Chk_IWCR_Waste_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_13.Location = New System.Drawing.Point(6, 39)
        Me.Chk_IWCR_Waste_13.Name = "Chk_IWCR_Waste_13"
        Me.Chk_IWCR_Waste_13.Size = New System.Drawing.Size(88, 16)
        Me.Chk_IWCR_Waste_13.TabIndex = 2
        Me.Chk_IWCR_Waste_13.Text = "11 建設汚泥"
        Me.Chk_IWCR_Waste_13.UseVisualStyleBackColor = False
        '
        'GB_IWCR_Waste_6
        '
        Me.GB_IWCR_Waste_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_6.Border3D = False
        Me.GB_IWCR_Waste_6.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_6.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_6.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_6.BorderWidth = 1
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Lbl_IWCR_Waste_21)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Txt_IWCR_Waste_33)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Txt_IWCR_Waste_31)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Txt_IWCR_Waste_29)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Txt_IWCR_Waste_27)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Txt_IWCR_Waste_25)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Txt_IWCR_Waste_24)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Lbl_IWCR_Waste_19)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Txt_IWCR_Waste_32)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Txt_IWCR_Waste_30)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Txt_IWCR_Waste_28)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Txt_IWCR_Waste_26)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Chk_IWCR_Waste_12)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Chk_IWCR_Waste_11)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Chk_IWCR_Waste_10)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Chk_IWCR_Waste_9)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Txt_IWCR_Waste_23)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Txt_IWCR_Waste_22)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Txt_IWCR_Waste_21)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Txt_IWCR_Waste_20)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Txt_IWCR_Waste_19)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Txt_IWCR_Waste_18)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Lbl_IWCR_Waste_20)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Lbl_IWCR_Waste_18)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Chk_IWCR_Waste_8)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Chk_IWCR_Waste_7)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Chk_IWCR_Waste_6)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Chk_IWCR_Waste_5)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Chk_IWCR_Waste_4)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Chk_IWCR_Waste_3)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Chk_IWCR_Waste_2)
        Me.GB_IWCR_Waste_6.Controls.Add(Me.Chk_IWCR_Waste_1)
        Me.GB_IWCR_Waste_6.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_6.Location = New System.Drawing.Point(11, 46)
        Me.GB_IWCR_Waste_6.Name = "GB_IWCR_Waste_6"
        Me.GB_IWCR_Waste_6.Size = New System.Drawing.Size(427, 191)
        Me.GB_IWCR_Waste_6.TabIndex = 3
        Me.GB_IWCR_Waste_6.TabStop = False
        Me.GB_IWCR_Waste_6.Text = "安定型品目"
        Me.GB_IWCR_Waste_6.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.None
        '
        'Lbl_IWCR_Waste_21
        '
        Me.Lbl_IWCR_Waste_21.AutoSize = True
        Me.Lbl_IWCR_Waste_21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_21.Location = New System.Drawing.Point(381, 20)
        Me.Lbl_IWCR_Waste_21.Name = "Lbl_IWCR_Waste_21"
        Me.Lbl_IWCR_Waste_21.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_21.TabIndex = 15
        Me.Lbl_IWCR_Waste_21.Text = "数量"
        '
        'Txt_IWCR_Waste_33
        '
        Me.Txt_IWCR_Waste_33.Location = New System.Drawing.Point(383, 162)
        Me.Txt_IWCR_Waste_33.Name = "Txt_IWCR_Waste_33"
        Me.Txt_IWCR_Waste_33.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_33.TabIndex = 31
        Me.Txt_IWCR_Waste_33.Text = "9999"
        Me.Txt_IWCR_Waste_33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_31
        '
        Me.Txt_IWCR_Waste_31.Location = New System.Drawing.Point(383, 137)
        Me.Txt_IWCR_Waste_31.Name = "Txt_IWCR_Waste_31"
        Me.Txt_IWCR_Waste_31.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_31.TabIndex = 28
        Me.Txt_IWCR_Waste_31.Text = "9999"
        Me.Txt_IWCR_Waste_31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_29
        '
        Me.Txt_IWCR_Waste_29.Location = New System.Drawing.Point(383, 112)
        Me.Txt_IWCR_Waste_29.Name = "Txt_IWCR_Waste_29"
        Me.Txt_IWCR_Waste_29.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_29.TabIndex = 25
        Me.Txt_IWCR_Waste_29.Text = "9999"
        Me.Txt_IWCR_Waste_29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_27
        '
        Me.Txt_IWCR_Waste_27.Location = New System.Drawing.Point(383, 87)
        Me.Txt_IWCR_Waste_27.Name = "Txt_IWCR_Waste_27"
        Me.Txt_IWCR_Waste_27.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_27.TabIndex = 22
        Me.Txt_IWCR_Waste_27.Text = "9999"
        Me.Txt_IWCR_Waste_27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_25
        '
        Me.Txt_IWCR_Waste_25.Location = New System.Drawing.Point(383, 62)
        Me.Txt_IWCR_Waste_25.Name = "Txt_IWCR_Waste_25"
        Me.Txt_IWCR_Waste_25.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_25.TabIndex = 19
        Me.Txt_IWCR_Waste_25.Text = "9999"
        Me.Txt_IWCR_Waste_25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_24
        '
        Me.Txt_IWCR_Waste_24.Location = New System.Drawing.Point(383, 37)
        Me.Txt_IWCR_Waste_24.Name = "Txt_IWCR_Waste_24"
        Me.Txt_IWCR_Waste_24.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_24.TabIndex = 17
        Me.Txt_IWCR_Waste_24.Text = "9999"
        Me.Txt_IWCR_Waste_24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_IWCR_Waste_19
        '
        Me.Lbl_IWCR_Waste_19.AutoSize = True
        Me.Lbl_IWCR_Waste_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_19.Location = New System.Drawing.Point(183, 20)
        Me.Lbl_IWCR_Waste_19.Name = "Lbl_IWCR_Waste_19"
        Me.Lbl_IWCR_Waste_19.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_19.TabIndex = 1
        Me.Lbl_IWCR_Waste_19.Text = "数量"
        '
        'Txt_IWCR_Waste_32
        '
        Me.Txt_IWCR_Waste_32.Location = New System.Drawing.Point(250, 162)
        Me.Txt_IWCR_Waste_32.Name = "Txt_IWCR_Waste_32"
        Me.Txt_IWCR_Waste_32.Size = New System.Drawing.Size(127, 19)
        Me.Txt_IWCR_Waste_32.TabIndex = 30
        '
        'Txt_IWCR_Waste_30
        '
        Me.Txt_IWCR_Waste_30.Location = New System.Drawing.Point(250, 137)
        Me.Txt_IWCR_Waste_30.Name = "Txt_IWCR_Waste_30"
        Me.Txt_IWCR_Waste_30.Size = New System.Drawing.Size(127, 19)
        Me.Txt_IWCR_Waste_30.TabIndex = 27
        '
        'Txt_IWCR_Waste_28
        '
        Me.Txt_IWCR_Waste_28.Location = New System.Drawing.Point(250, 112)
        Me.Txt_IWCR_Waste_28.Name = "Txt_IWCR_Waste_28"
        Me.Txt_IWCR_Waste_28.Size = New System.Drawing.Size(127, 19)
        Me.Txt_IWCR_Waste_28.TabIndex = 24
        '
        'Txt_IWCR_Waste_26
        '
        Me.Txt_IWCR_Waste_26.Location = New System.Drawing.Point(250, 87)
        Me.Txt_IWCR_Waste_26.Name = "Txt_IWCR_Waste_26"
        Me.Txt_IWCR_Waste_26.Size = New System.Drawing.Size(127, 19)
        Me.Txt_IWCR_Waste_26.TabIndex = 21
        '
        'Chk_IWCR_Waste_12
        '
        Me.Chk_IWCR_Waste_12.AutoSize = True
        Me.Chk_IWCR_Waste_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_12.Location = New System.Drawing.Point(229, 164)
        Me.Chk_IWCR_Waste_12.Name = "Chk_IWCR_Waste_12"
        Me.Chk_IWCR_Waste_12.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_12.TabIndex = 29
        Me.Chk_IWCR_Waste_12.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_11
        '
        Me.Chk_IWCR_Waste_11.AutoSize = True
        Me.Chk_IWCR_Waste_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_11.Location = New System.Drawing.Point(229, 139)
        Me.Chk_IWCR_Waste_11.Name = "Chk_IWCR_Waste_11"
        Me.Chk_IWCR_Waste_11.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_11.TabIndex = 26
        Me.Chk_IWCR_Waste_11.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_10
        '
        Me.Chk_IWCR_Waste_10.AutoSize = True
        Me.Chk_IWCR_Waste_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_10.Location = New System.Drawing.Point(229, 114)
        Me.Chk_IWCR_Waste_10.Name = "Chk_IWCR_Waste_10"
        Me.Chk_IWCR_Waste_10.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_10.TabIndex = 23
        Me.Chk_IWCR_Waste_10.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_9
        '
        Me.Chk_IWCR_Waste_9.AutoSize = True
        Me.Chk_IWCR_Waste_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_9.Location = New System.Drawing.Point(229, 89)
        Me.Chk_IWCR_Waste_9.Name = "Chk_IWCR_Waste_9"
        Me.Chk_IWCR_Waste_9.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_9.TabIndex = 20
        Me.Chk_IWCR_Waste_9.UseVisualStyleBackColor = False
        '
        'Txt_IWCR_Waste_23
        '
        Me.Txt_IWCR_Waste_23.Location = New System.Drawing.Point(185, 162)
        Me.Txt_IWCR_Waste_23.Name = "Txt_IWCR_Waste_23"
        Me.Txt_IWCR_Waste_23.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_23.TabIndex = 13
        Me.Txt_IWCR_Waste_23.Text = "9999"
        Me.Txt_IWCR_Waste_23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_22
        '
        Me.Txt_IWCR_Waste_22.Location = New System.Drawing.Point(185, 137)
        Me.Txt_IWCR_Waste_22.Name = "Txt_IWCR_Waste_22"
        Me.Txt_IWCR_Waste_22.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_22.TabIndex = 11
        Me.Txt_IWCR_Waste_22.Text = "9999"
        Me.Txt_IWCR_Waste_22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_21
        '
        Me.Txt_IWCR_Waste_21.Location = New System.Drawing.Point(185, 112)
        Me.Txt_IWCR_Waste_21.Name = "Txt_IWCR_Waste_21"
        Me.Txt_IWCR_Waste_21.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_21.TabIndex = 9
        Me.Txt_IWCR_Waste_21.Text = "9999"
        Me.Txt_IWCR_Waste_21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_20
        '
        Me.Txt_IWCR_Waste_20.Location = New System.Drawing.Point(185, 87)
        Me.Txt_IWCR_Waste_20.Name = "Txt_IWCR_Waste_20"
        Me.Txt_IWCR_Waste_20.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_20.TabIndex = 7
        Me.Txt_IWCR_Waste_20.Text = "9999"
        Me.Txt_IWCR_Waste_20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_19
        '
        Me.Txt_IWCR_Waste_19.Location = New System.Drawing.Point(185, 62)
        Me.Txt_IWCR_Waste_19.Name = "Txt_IWCR_Waste_19"
        Me.Txt_IWCR_Waste_19.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_19.TabIndex = 5
        Me.Txt_IWCR_Waste_19.Text = "9999"
        Me.Txt_IWCR_Waste_19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_IWCR_Waste_18
        '
        Me.Txt_IWCR_Waste_18.Location = New System.Drawing.Point(185, 37)
        Me.Txt_IWCR_Waste_18.Name = "Txt_IWCR_Waste_18"
        Me.Txt_IWCR_Waste_18.Size = New System.Drawing.Size(29, 19)
        Me.Txt_IWCR_Waste_18.TabIndex = 3
        Me.Txt_IWCR_Waste_18.Text = "9999"
        Me.Txt_IWCR_Waste_18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_IWCR_Waste_20
        '
        Me.Lbl_IWCR_Waste_20.AutoSize = True
        Me.Lbl_IWCR_Waste_20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_20.Location = New System.Drawing.Point(248, 20)
        Me.Lbl_IWCR_Waste_20.Name = "Lbl_IWCR_Waste_20"
        Me.Lbl_IWCR_Waste_20.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_20.TabIndex = 14
        Me.Lbl_IWCR_Waste_20.Text = "品目"
        '
        'Lbl_IWCR_Waste_18
        '
        Me.Lbl_IWCR_Waste_18.AutoSize = True
        Me.Lbl_IWCR_Waste_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_18.Location = New System.Drawing.Point(25, 20)
        Me.Lbl_IWCR_Waste_18.Name = "Lbl_IWCR_Waste_18"
        Me.Lbl_IWCR_Waste_18.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_18.TabIndex = 0
        Me.Lbl_IWCR_Waste_18.Text = "品目"
        '
        'Chk_IWCR_Waste_8
        '
        Me.Chk_IWCR_Waste_8.AutoSize = True
        Me.Chk_IWCR_Waste_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_8.Location = New System.Drawing.Point(229, 64)
        Me.Chk_IWCR_Waste_8.Name = "Chk_IWCR_Waste_8"
        Me.Chk_IWCR_Waste_8.Size = New System.Drawing.Size(148, 16)
        Me.Chk_IWCR_Waste_8.TabIndex = 18
        Me.Chk_IWCR_Waste_8.Text = "08 石綿含有産業廃棄物"
        Me.Chk_IWCR_Waste_8.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_7
        '
        Me.Chk_IWCR_Waste_7.AutoSize = True
        Me.Chk_IWCR_Waste_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_7.Location = New System.Drawing.Point(229, 39)
        Me.Chk_IWCR_Waste_7.Name = "Chk_IWCR_Waste_7"
        Me.Chk_IWCR_Waste_7.Size = New System.Drawing.Size(133, 16)
        Me.Chk_IWCR_Waste_7.TabIndex = 16
        Me.Chk_IWCR_Waste_7.Text = "07 混合（安定型のみ）"
        Me.Chk_IWCR_Waste_7.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_6
        '
        Me.Chk_IWCR_Waste_6.AutoSize = True
    End Sub
End Class

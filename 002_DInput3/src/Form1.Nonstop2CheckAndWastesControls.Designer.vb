Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        '
        'GB_A_Nonstop2_15
        '
        Me.GB_A_Nonstop2_15.Name = "GB_A_Nonstop2_15"
        Me.GB_A_Nonstop2_15.Size = New System.Drawing.Size(877, 100)
        Me.GB_A_Nonstop2_15.TabIndex = 0
        Me.GB_A_Nonstop2_15.TabStop = False
        Me.GB_A_Nonstop2_15.Text = "照合確認"
        Me.GB_A_Nonstop2_15.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.XP
        '
        'P_Manifest_IndustrialWaste_A_Nonstop2
        '
        Me.P_Manifest_IndustrialWaste_A_Nonstop2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.P_Manifest_IndustrialWaste_A_Nonstop2.Location = New System.Drawing.Point(171, 73)
        Me.P_Manifest_IndustrialWaste_A_Nonstop2.Name = "P_Manifest_IndustrialWaste_A_Nonstop2"
        Me.P_Manifest_IndustrialWaste_A_Nonstop2.Size = New System.Drawing.Size(18, 15)
        Me.P_Manifest_IndustrialWaste_A_Nonstop2.TabIndex = 24
        '
        'Btn_Nonstop2_7
        '
        Me.Btn_Nonstop2_7.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop2_7.Image = My.Resources.Resources.T3
        Me.Btn_Nonstop2_7.Location = New System.Drawing.Point(128, 69)
        Me.Btn_Nonstop2_7.Name = "Btn_Nonstop2_7"
        Me.Btn_Nonstop2_7.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop2_7.TabIndex = 23
        Me.Btn_Nonstop2_7.TabStop = False
        Me.Btn_Nonstop2_7.UseVisualStyleBackColor = True
        '
        'Txt_Nonstop2_71
        '
        Me.Txt_Nonstop2_71.Location = New System.Drawing.Point(52, 68)
        Me.Txt_Nonstop2_71.Name = "Txt_Nonstop2_71"
        Me.Txt_Nonstop2_71.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Nonstop2_71.TabIndex = 22
        Me.Txt_Nonstop2_71.Text = "9999/99/99"
        '
        'Lbl_Nonstop2_53
        '
        Me.Lbl_Nonstop2_53.AutoSize = True
        Me.Lbl_Nonstop2_53.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_53.Location = New System.Drawing.Point(13, 72)
        Me.Lbl_Nonstop2_53.Name = "Lbl_Nonstop2_53"
        Me.Lbl_Nonstop2_53.Size = New System.Drawing.Size(28, 12)
        Me.Lbl_Nonstop2_53.TabIndex = 21
        Me.Lbl_Nonstop2_53.Text = "E 票"
        '
        'Btn_Nonstop2_6
        '
        Me.Btn_Nonstop2_6.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop2_6.Image = My.Resources.Resources.T3
        Me.Btn_Nonstop2_6.Location = New System.Drawing.Point(128, 45)
        Me.Btn_Nonstop2_6.Name = "Btn_Nonstop2_6"
        Me.Btn_Nonstop2_6.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop2_6.TabIndex = 20
        Me.Btn_Nonstop2_6.TabStop = False
        Me.Btn_Nonstop2_6.UseVisualStyleBackColor = True
        '
        'Txt_Nonstop2_70
        '
        Me.Txt_Nonstop2_70.Location = New System.Drawing.Point(52, 44)
        Me.Txt_Nonstop2_70.Name = "Txt_Nonstop2_70"
        Me.Txt_Nonstop2_70.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Nonstop2_70.TabIndex = 19
        Me.Txt_Nonstop2_70.Text = "9999/99/99"
        '
        'Lbl_Nonstop2_52
        '
        Me.Lbl_Nonstop2_52.AutoSize = True
        Me.Lbl_Nonstop2_52.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_52.Location = New System.Drawing.Point(13, 47)
        Me.Lbl_Nonstop2_52.Name = "Lbl_Nonstop2_52"
        Me.Lbl_Nonstop2_52.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop2_52.TabIndex = 18
        Me.Lbl_Nonstop2_52.Text = "D 票"
        '
        'Btn_Nonstop2_5
        '
        Me.Btn_Nonstop2_5.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop2_5.Image = My.Resources.Resources.T3
        Me.Btn_Nonstop2_5.Location = New System.Drawing.Point(128, 21)
        Me.Btn_Nonstop2_5.Name = "Btn_Nonstop2_5"
        Me.Btn_Nonstop2_5.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop2_5.TabIndex = 17
        Me.Btn_Nonstop2_5.TabStop = False
        Me.Btn_Nonstop2_5.UseVisualStyleBackColor = True
        '
        'Txt_Nonstop2_69
        '
        Me.Txt_Nonstop2_69.Location = New System.Drawing.Point(52, 20)
        Me.Txt_Nonstop2_69.Name = "Txt_Nonstop2_69"
        Me.Txt_Nonstop2_69.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Nonstop2_69.TabIndex = 16
        Me.Txt_Nonstop2_69.Text = "9999/99/99"
        '
        'Lbl_Nonstop2_51
        '
        Me.Lbl_Nonstop2_51.AutoSize = True
        Me.Lbl_Nonstop2_51.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_51.Location = New System.Drawing.Point(13, 23)
        Me.Lbl_Nonstop2_51.Name = "Lbl_Nonstop2_51"
        Me.Lbl_Nonstop2_51.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Nonstop2_51.TabIndex = 15
        Me.Lbl_Nonstop2_51.Text = "B2票"
        '
        'GB_Manifest_Wastes
        '
        Me.GB_Manifest_Wastes.BackColor = System.Drawing.SystemColors.Control
        Me.GB_Manifest_Wastes.Border3D = False
        Me.GB_Manifest_Wastes.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_Manifest_Wastes.BorderColor = System.Drawing.Color.White
        Me.GB_Manifest_Wastes.BorderStyle = System.Windows.Forms.ButtonBorderStyle.None
        Me.GB_Manifest_Wastes.BorderWidth = 1
        Me.GB_Manifest_Wastes.Controls.Add(Me.GB_CTIC)
        Me.GB_Manifest_Wastes.Controls.Add(Me.GB_KindQuantity)
        Me.GB_Manifest_Wastes.Controls.Add(Me.GB_DischargeOfficePerson)
        Me.GB_Manifest_Wastes.Controls.Add(Me.GB_Create)
        Me.GB_Manifest_Wastes.GBBackColor = System.Drawing.SystemColors.Control
        Me.GB_Manifest_Wastes.Location = New System.Drawing.Point(1008, 109)
        Me.GB_Manifest_Wastes.Name = "GB_Manifest_Wastes"
        Me.GB_Manifest_Wastes.Size = New System.Drawing.Size(921, 579)
        Me.GB_Manifest_Wastes.TabIndex = 0
        Me.GB_Manifest_Wastes.TabStop = False
        Me.GB_Manifest_Wastes.Text = "一般廃棄物管理票"
        Me.GB_Manifest_Wastes.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.XP
        '
        'GB_CTIC
        '
        Me.GB_CTIC.BackColor = System.Drawing.SystemColors.Control
        Me.GB_CTIC.Border3D = False
        Me.GB_CTIC.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CTIC.BorderColor = System.Drawing.Color.White
        Me.GB_CTIC.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CTIC.BorderWidth = 1
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_10)
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_09)
        Me.GB_CTIC.Controls.Add(Me.GB_R)
        Me.GB_CTIC.Controls.Add(Me.Cmb_CarStyle)
        Me.GB_CTIC.Controls.Add(Me.Cmb_TransshipmentNo)
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_11)
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_04)
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_08)
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_07)
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_06)
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_05)
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_03)
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_02)
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_01)
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_11)
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_10)
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_09)
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_04)
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_08)
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_07)
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_06)
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_05)
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_03)
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_02)
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_01)
        Me.GB_CTIC.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CTIC.Location = New System.Drawing.Point(0, 402)
        Me.GB_CTIC.Name = "GB_CTIC"
        Me.GB_CTIC.Size = New System.Drawing.Size(921, 169)
        Me.GB_CTIC.TabIndex = 3
        Me.GB_CTIC.TabStop = False
        Me.GB_CTIC.Text = "収集・運搬業者"
        Me.GB_CTIC.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.XP
        '
        'Txt_CTIC_10
        '
        Me.Txt_CTIC_10.Location = New System.Drawing.Point(705, 43)
        Me.Txt_CTIC_10.Name = "Txt_CTIC_10"
        Me.Txt_CTIC_10.Size = New System.Drawing.Size(15, 19)
        Me.Txt_CTIC_10.TabIndex = 20
        Me.Txt_CTIC_10.Text = "9"
        Me.Txt_CTIC_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CTIC_09
        '
        Me.Txt_CTIC_09.Location = New System.Drawing.Point(705, 18)
        Me.Txt_CTIC_09.Name = "Txt_CTIC_09"
        Me.Txt_CTIC_09.Size = New System.Drawing.Size(15, 19)
        Me.Txt_CTIC_09.TabIndex = 17
        Me.Txt_CTIC_09.Text = "9"
        Me.Txt_CTIC_09.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GB_R
        '
        Me.GB_R.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_R.Border3D = False
        Me.GB_R.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_R.BorderColor = System.Drawing.Color.White
        Me.GB_R.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_R.BorderWidth = 1
        Me.GB_R.Controls.Add(Me.Txt_R_2)
        Me.GB_R.Controls.Add(Me.Txt_R_1)
        Me.GB_R.Controls.Add(Me.Lbl_R_Day)
        Me.GB_R.Controls.Add(Me.Lbl_R_Month)
        Me.GB_R.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_R.Location = New System.Drawing.Point(642, 98)
        Me.GB_R.Name = "GB_R"
        Me.GB_R.Size = New System.Drawing.Size(155, 51)
        Me.GB_R.TabIndex = 24
        Me.GB_R.TabStop = False
        Me.GB_R.Text = "受領印"
        Me.GB_R.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.XP
        '
        'Txt_R_2
        '
        Me.Txt_R_2.Location = New System.Drawing.Point(97, 22)
        Me.Txt_R_2.Name = "Txt_R_2"
        Me.Txt_R_2.Size = New System.Drawing.Size(20, 19)
        Me.Txt_R_2.TabIndex = 3
        Me.Txt_R_2.Text = "99"
        Me.Txt_R_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_R_1
        '
        Me.Txt_R_1.Location = New System.Drawing.Point(32, 22)
        Me.Txt_R_1.Name = "Txt_R_1"
        Me.Txt_R_1.Size = New System.Drawing.Size(18, 19)
        Me.Txt_R_1.TabIndex = 1
        Me.Txt_R_1.Text = "99"
        Me.Txt_R_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_R_Day
        '
        Me.Lbl_R_Day.AutoSize = True
        Me.Lbl_R_Day.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_R_Day.Location = New System.Drawing.Point(74, 25)
        Me.Lbl_R_Day.Name = "Lbl_R_Day"
        Me.Lbl_R_Day.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_R_Day.TabIndex = 2
        Me.Lbl_R_Day.Text = "日"
        '
        'Lbl_R_Month
        '
        Me.Lbl_R_Month.AutoSize = True
        Me.Lbl_R_Month.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_R_Month.Location = New System.Drawing.Point(9, 25)
        Me.Lbl_R_Month.Name = "Lbl_R_Month"
        Me.Lbl_R_Month.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_R_Month.TabIndex = 0
        Me.Lbl_R_Month.Text = "月"
        '
        'Cmb_CarStyle
        '
        Me.Cmb_CarStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_CarStyle.FormattingEnabled = True
        Me.Cmb_CarStyle.Location = New System.Drawing.Point(724, 43)
        Me.Cmb_CarStyle.Name = "Cmb_CarStyle"
        Me.Cmb_CarStyle.Size = New System.Drawing.Size(116, 20)
        Me.Cmb_CarStyle.TabIndex = 21
        Me.Cmb_CarStyle.TabStop = False
        '
        'Cmb_TransshipmentNo
        '
        Me.Cmb_TransshipmentNo.BackColor = System.Drawing.SystemColors.Window
        Me.Cmb_TransshipmentNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_TransshipmentNo.FormattingEnabled = True
        Me.Cmb_TransshipmentNo.Location = New System.Drawing.Point(724, 18)
        Me.Cmb_TransshipmentNo.Name = "Cmb_TransshipmentNo"
        Me.Cmb_TransshipmentNo.Size = New System.Drawing.Size(116, 20)
        Me.Cmb_TransshipmentNo.TabIndex = 18
        Me.Cmb_TransshipmentNo.TabStop = False
        '
        'Txt_CTIC_11
        '
        Me.Txt_CTIC_11.Location = New System.Drawing.Point(705, 68)
        Me.Txt_CTIC_11.Name = "Txt_CTIC_11"
        Me.Txt_CTIC_11.Size = New System.Drawing.Size(28, 19)
        Me.Txt_CTIC_11.TabIndex = 23
        Me.Txt_CTIC_11.Text = "99"
        Me.Txt_CTIC_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CTIC_04
        '
        Me.Txt_CTIC_04.Location = New System.Drawing.Point(77, 94)
        Me.Txt_CTIC_04.Name = "Txt_CTIC_04"
        Me.Txt_CTIC_04.Size = New System.Drawing.Size(67, 19)
        Me.Txt_CTIC_04.TabIndex = 7
        Me.Txt_CTIC_04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CTIC_08
        '
        Me.Txt_CTIC_08.Location = New System.Drawing.Point(348, 94)
        Me.Txt_CTIC_08.Name = "Txt_CTIC_08"
        Me.Txt_CTIC_08.Size = New System.Drawing.Size(142, 19)
        Me.Txt_CTIC_08.TabIndex = 15
        '
        'Txt_CTIC_07
        '
        Me.Txt_CTIC_07.Location = New System.Drawing.Point(349, 68)
        Me.Txt_CTIC_07.Name = "Txt_CTIC_07"
        Me.Txt_CTIC_07.Size = New System.Drawing.Size(207, 19)
        Me.Txt_CTIC_07.TabIndex = 13
        '
        'Txt_CTIC_06
        '
        Me.Txt_CTIC_06.Location = New System.Drawing.Point(349, 43)
        Me.Txt_CTIC_06.Name = "Txt_CTIC_06"
        Me.Txt_CTIC_06.Size = New System.Drawing.Size(207, 19)
        Me.Txt_CTIC_06.TabIndex = 11
        Me.Txt_CTIC_06.Text = "見本県見本市架空町1-2-3"
        '
        'Txt_CTIC_05
        '
        Me.Txt_CTIC_05.Location = New System.Drawing.Point(349, 18)
        Me.Txt_CTIC_05.Name = "Txt_CTIC_05"
        Me.Txt_CTIC_05.Size = New System.Drawing.Size(59, 19)
        Me.Txt_CTIC_05.TabIndex = 9
        '
        'Txt_CTIC_03
        '
        Me.Txt_CTIC_03.Location = New System.Drawing.Point(77, 68)
        Me.Txt_CTIC_03.Name = "Txt_CTIC_03"
        Me.Txt_CTIC_03.Size = New System.Drawing.Size(135, 19)
        Me.Txt_CTIC_03.TabIndex = 5
        '
        'Txt_CTIC_02
        '
        Me.Txt_CTIC_02.Location = New System.Drawing.Point(77, 43)
        Me.Txt_CTIC_02.Name = "Txt_CTIC_02"
        Me.Txt_CTIC_02.Size = New System.Drawing.Size(135, 19)
        Me.Txt_CTIC_02.TabIndex = 3
        '
        'Txt_CTIC_01
        '
        Me.Txt_CTIC_01.Location = New System.Drawing.Point(142, 18)
        Me.Txt_CTIC_01.Name = "Txt_CTIC_01"
        Me.Txt_CTIC_01.Size = New System.Drawing.Size(70, 19)
        Me.Txt_CTIC_01.TabIndex = 1
        Me.Txt_CTIC_01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_CTIC_11
        '
        Me.Lbl_CTIC_11.AutoSize = True
        Me.Lbl_CTIC_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_11.Location = New System.Drawing.Point(640, 71)
        Me.Lbl_CTIC_11.Name = "Lbl_CTIC_11"
        Me.Lbl_CTIC_11.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CTIC_11.TabIndex = 22
        Me.Lbl_CTIC_11.Text = "車両重量"
        '
        'Lbl_CTIC_10
        '
        Me.Lbl_CTIC_10.AutoSize = True
        Me.Lbl_CTIC_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_10.Location = New System.Drawing.Point(640, 46)
        Me.Lbl_CTIC_10.Name = "Lbl_CTIC_10"
        Me.Lbl_CTIC_10.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_CTIC_10.TabIndex = 19
        Me.Lbl_CTIC_10.Text = "車種"
        '
        'Lbl_CTIC_09
        '
        Me.Lbl_CTIC_09.AutoSize = True
        Me.Lbl_CTIC_09.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_09.Location = New System.Drawing.Point(640, 21)
        Me.Lbl_CTIC_09.Name = "Lbl_CTIC_09"
        Me.Lbl_CTIC_09.Size = New System.Drawing.Size(59, 12)
        Me.Lbl_CTIC_09.TabIndex = 16
        Me.Lbl_CTIC_09.Text = "積替・保管"
        '
        'Lbl_CTIC_04
        '
        Me.Lbl_CTIC_04.AutoSize = True
        Me.Lbl_CTIC_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_04.Location = New System.Drawing.Point(12, 97)
        Me.Lbl_CTIC_04.Name = "Lbl_CTIC_04"
        Me.Lbl_CTIC_04.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CTIC_04.TabIndex = 6
        Me.Lbl_CTIC_04.Text = "業者番号"
        '
        'Lbl_CTIC_08
        '
        Me.Lbl_CTIC_08.AutoSize = True
        Me.Lbl_CTIC_08.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_08.Location = New System.Drawing.Point(302, 97)
        Me.Lbl_CTIC_08.Name = "Lbl_CTIC_08"
        Me.Lbl_CTIC_08.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_CTIC_08.TabIndex = 14
        Me.Lbl_CTIC_08.Text = "☎"
        '
        'Lbl_CTIC_07
        '
        Me.Lbl_CTIC_07.AutoSize = True
        Me.Lbl_CTIC_07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_07.Location = New System.Drawing.Point(302, 71)
        Me.Lbl_CTIC_07.Name = "Lbl_CTIC_07"
        Me.Lbl_CTIC_07.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_CTIC_07.TabIndex = 12
        Me.Lbl_CTIC_07.Text = "業者名"
        '
        'Lbl_CTIC_06
        '
        Me.Lbl_CTIC_06.AutoSize = True
        Me.Lbl_CTIC_06.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_06.Location = New System.Drawing.Point(302, 46)
        Me.Lbl_CTIC_06.Name = "Lbl_CTIC_06"
        Me.Lbl_CTIC_06.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_CTIC_06.TabIndex = 10
        Me.Lbl_CTIC_06.Text = "住所"
        '
        'Lbl_CTIC_05
        '
        Me.Lbl_CTIC_05.AutoSize = True
        Me.Lbl_CTIC_05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_05.Location = New System.Drawing.Point(302, 21)
        Me.Lbl_CTIC_05.Name = "Lbl_CTIC_05"
        Me.Lbl_CTIC_05.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_CTIC_05.TabIndex = 8
        Me.Lbl_CTIC_05.Text = "〒"
        '
        'Lbl_CTIC_03
        '
        Me.Lbl_CTIC_03.AutoSize = True
        Me.Lbl_CTIC_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_03.Location = New System.Drawing.Point(12, 71)
        Me.Lbl_CTIC_03.Name = "Lbl_CTIC_03"
        Me.Lbl_CTIC_03.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CTIC_03.TabIndex = 4
        Me.Lbl_CTIC_03.Text = "車両番号"
        '
        'Lbl_CTIC_02
        '
        Me.Lbl_CTIC_02.AutoSize = True
        Me.Lbl_CTIC_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_02.Location = New System.Drawing.Point(12, 46)
        Me.Lbl_CTIC_02.Name = "Lbl_CTIC_02"
        Me.Lbl_CTIC_02.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CTIC_02.TabIndex = 2
        Me.Lbl_CTIC_02.Text = "運転者名"
        '
        'Lbl_CTIC_01
        '
        Me.Lbl_CTIC_01.AutoSize = True
        Me.Lbl_CTIC_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_01.Location = New System.Drawing.Point(12, 21)
        Me.Lbl_CTIC_01.Name = "Lbl_CTIC_01"
        Me.Lbl_CTIC_01.Size = New System.Drawing.Size(124, 12)
        Me.Lbl_CTIC_01.TabIndex = 0
        Me.Lbl_CTIC_01.Text = "持込み事業者登録番号"
        '
        'GB_KindQuantity
        '
        Me.GB_KindQuantity.BackColor = System.Drawing.SystemColors.Control
        Me.GB_KindQuantity.Border3D = False
        Me.GB_KindQuantity.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_KindQuantity.BorderColor = System.Drawing.Color.White
        Me.GB_KindQuantity.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_KindQuantity.BorderWidth = 1
        Me.GB_KindQuantity.Controls.Add(Me.Lbl_KQ_K01)
        Me.GB_KindQuantity.Controls.Add(Me.GB_KQ_1)
        Me.GB_KindQuantity.Controls.Add(Me.Txt_KQ_All)
        Me.GB_KindQuantity.Controls.Add(Me.Lbl_KQ_All)
        Me.GB_KindQuantity.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_KindQuantity.Location = New System.Drawing.Point(474, 51)
        Me.GB_KindQuantity.Name = "GB_KindQuantity"
        Me.GB_KindQuantity.Size = New System.Drawing.Size(447, 345)
        Me.GB_KindQuantity.TabIndex = 2
        Me.GB_KindQuantity.TabStop = False
        Me.GB_KindQuantity.Text = "事務系一般廃棄物種類・量（㎏）"
        Me.GB_KindQuantity.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.XP
        '
        'Lbl_KQ_K01
        '
        Me.Lbl_KQ_K01.AutoSize = True
        Me.Lbl_KQ_K01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_K01.Location = New System.Drawing.Point(330, 29)
        Me.Lbl_KQ_K01.Name = "Lbl_KQ_K01"
        Me.Lbl_KQ_K01.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_KQ_K01.TabIndex = 3
        Me.Lbl_KQ_K01.Text = "Kg"
        '
        'GB_KQ_1
        '
        Me.GB_KQ_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_KQ_1.Border3D = False
        Me.GB_KQ_1.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_KQ_1.BorderColor = System.Drawing.Color.White
        Me.GB_KQ_1.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_KQ_1.BorderWidth = 1
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_01_1)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_K11)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_K10)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_K09)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_K08)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_K07)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_K06)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_K05)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_K04)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_K03)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_K02)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_N_10)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_10)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_N_09)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_09)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_N_08)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_08)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_V_10)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_V_09)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_V_08)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_V_07)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_V_06)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_V_05)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_V_04)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_V_03)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_V_02)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_V_01)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_07)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_06)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_05)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_04)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_03)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_02)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_01)
        Me.GB_KQ_1.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_KQ_1.Location = New System.Drawing.Point(17, 57)
        Me.GB_KQ_1.Name = "GB_KQ_1"
        Me.GB_KQ_1.Size = New System.Drawing.Size(413, 276)
        Me.GB_KQ_1.TabIndex = 0
        Me.GB_KQ_1.TabStop = False
        Me.GB_KQ_1.Text = "内　訳"
        Me.GB_KQ_1.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.XP
        '
        'Lbl_KQ_01_1
        '
        Me.Lbl_KQ_01_1.AutoSize = True
        Me.Lbl_KQ_01_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_01_1.Font = New System.Drawing.Font("MS UI Gothic", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_KQ_01_1.Location = New System.Drawing.Point(54, 14)
        Me.Lbl_KQ_01_1.Name = "Lbl_KQ_01_1"
        Me.Lbl_KQ_01_1.Size = New System.Drawing.Size(71, 8)
        Me.Lbl_KQ_01_1.TabIndex = 0
        Me.Lbl_KQ_01_1.Text = "ちゅう                  かい"
        '
        'Lbl_KQ_K11
        '
        Me.Lbl_KQ_K11.AutoSize = True
        Me.Lbl_KQ_K11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_K11.Location = New System.Drawing.Point(313, 246)
        Me.Lbl_KQ_K11.Name = "Lbl_KQ_K11"
        Me.Lbl_KQ_K11.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_KQ_K11.TabIndex = 32
        Me.Lbl_KQ_K11.Text = "Kg"
        '
        'Lbl_KQ_K10
        '
        Me.Lbl_KQ_K10.AutoSize = True
        Me.Lbl_KQ_K10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_K10.Location = New System.Drawing.Point(313, 221)
        Me.Lbl_KQ_K10.Name = "Lbl_KQ_K10"
        Me.Lbl_KQ_K10.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_KQ_K10.TabIndex = 28
        Me.Lbl_KQ_K10.Text = "Kg"
        '
        'Lbl_KQ_K09
        '
        Me.Lbl_KQ_K09.AutoSize = True
        Me.Lbl_KQ_K09.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_K09.Location = New System.Drawing.Point(313, 197)
        Me.Lbl_KQ_K09.Name = "Lbl_KQ_K09"
        Me.Lbl_KQ_K09.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_KQ_K09.TabIndex = 24
        Me.Lbl_KQ_K09.Text = "Kg"
        '
        'Lbl_KQ_K08
        '
        Me.Lbl_KQ_K08.AutoSize = True
        Me.Lbl_KQ_K08.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_K08.Location = New System.Drawing.Point(313, 172)
        Me.Lbl_KQ_K08.Name = "Lbl_KQ_K08"
        Me.Lbl_KQ_K08.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_KQ_K08.TabIndex = 20
        Me.Lbl_KQ_K08.Text = "Kg"
        '
        'Lbl_KQ_K07
        '
        Me.Lbl_KQ_K07.AutoSize = True
        Me.Lbl_KQ_K07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_K07.Location = New System.Drawing.Point(313, 147)
        Me.Lbl_KQ_K07.Name = "Lbl_KQ_K07"
        Me.Lbl_KQ_K07.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_KQ_K07.TabIndex = 17
        Me.Lbl_KQ_K07.Text = "Kg"
        '
        'Lbl_KQ_K06
        '
        Me.Lbl_KQ_K06.AutoSize = True
        Me.Lbl_KQ_K06.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_K06.Location = New System.Drawing.Point(313, 122)
        Me.Lbl_KQ_K06.Name = "Lbl_KQ_K06"
        Me.Lbl_KQ_K06.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_KQ_K06.TabIndex = 14
        Me.Lbl_KQ_K06.Text = "Kg"
        '
        'Lbl_KQ_K05
        '
        Me.Lbl_KQ_K05.AutoSize = True
        Me.Lbl_KQ_K05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_K05.Location = New System.Drawing.Point(313, 98)
        Me.Lbl_KQ_K05.Name = "Lbl_KQ_K05"
        Me.Lbl_KQ_K05.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_KQ_K05.TabIndex = 11
        Me.Lbl_KQ_K05.Text = "Kg"
        '
        'Lbl_KQ_K04
        '
        Me.Lbl_KQ_K04.AutoSize = True
        Me.Lbl_KQ_K04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_K04.Location = New System.Drawing.Point(313, 73)
        Me.Lbl_KQ_K04.Name = "Lbl_KQ_K04"
        Me.Lbl_KQ_K04.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_KQ_K04.TabIndex = 8
        Me.Lbl_KQ_K04.Text = "Kg"
        '
        'Lbl_KQ_K03
        '
        Me.Lbl_KQ_K03.AutoSize = True
        Me.Lbl_KQ_K03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_K03.Location = New System.Drawing.Point(313, 48)
        Me.Lbl_KQ_K03.Name = "Lbl_KQ_K03"
        Me.Lbl_KQ_K03.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_KQ_K03.TabIndex = 5
        Me.Lbl_KQ_K03.Text = "Kg"
        '
        'Lbl_KQ_K02
        '
        Me.Lbl_KQ_K02.AutoSize = True
        Me.Lbl_KQ_K02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_K02.Location = New System.Drawing.Point(313, 25)
        Me.Lbl_KQ_K02.Name = "Lbl_KQ_K02"
        Me.Lbl_KQ_K02.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_KQ_K02.TabIndex = 2
        Me.Lbl_KQ_K02.Text = "Kg"
        '
        'Txt_KQ_N_10
        '
        Me.Txt_KQ_N_10.Location = New System.Drawing.Point(68, 243)
        Me.Txt_KQ_N_10.Name = "Txt_KQ_N_10"
        Me.Txt_KQ_N_10.Size = New System.Drawing.Size(84, 19)
        Me.Txt_KQ_N_10.TabIndex = 30
        '
        'Lbl_KQ_10
        '
        Me.Lbl_KQ_10.AutoSize = True
        Me.Lbl_KQ_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_10.Location = New System.Drawing.Point(39, 246)
        Me.Lbl_KQ_10.Name = "Lbl_KQ_10"
        Me.Lbl_KQ_10.Size = New System.Drawing.Size(125, 12)
        Me.Lbl_KQ_10.TabIndex = 29
        Me.Lbl_KQ_10.Text = "10 (　　　　　　　　　　　　)"
        '
        'Txt_KQ_N_09
        '
        Me.Txt_KQ_N_09.Location = New System.Drawing.Point(68, 218)
        Me.Txt_KQ_N_09.Name = "Txt_KQ_N_09"
        Me.Txt_KQ_N_09.Size = New System.Drawing.Size(84, 19)
        Me.Txt_KQ_N_09.TabIndex = 26
        '
        'Lbl_KQ_09
        '
        Me.Lbl_KQ_09.AutoSize = True
        Me.Lbl_KQ_09.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_09.Location = New System.Drawing.Point(39, 221)
        Me.Lbl_KQ_09.Name = "Lbl_KQ_09"
        Me.Lbl_KQ_09.Size = New System.Drawing.Size(125, 12)
        Me.Lbl_KQ_09.TabIndex = 25
        Me.Lbl_KQ_09.Text = "09 (　　　　　　　　　　　　)"
        '
        'Txt_KQ_N_08
        '
        Me.Txt_KQ_N_08.Location = New System.Drawing.Point(68, 194)
        Me.Txt_KQ_N_08.Name = "Txt_KQ_N_08"
        Me.Txt_KQ_N_08.Size = New System.Drawing.Size(84, 19)
        Me.Txt_KQ_N_08.TabIndex = 22
        '
        'Lbl_KQ_08
        '
        Me.Lbl_KQ_08.AutoSize = True
        Me.Lbl_KQ_08.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_08.Location = New System.Drawing.Point(39, 197)
        Me.Lbl_KQ_08.Name = "Lbl_KQ_08"
        Me.Lbl_KQ_08.Size = New System.Drawing.Size(125, 12)
        Me.Lbl_KQ_08.TabIndex = 21
        Me.Lbl_KQ_08.Text = "08 (　　　　　　　　　　　　)"
        '
        'Txt_KQ_V_10
        '
        Me.Txt_KQ_V_10.Location = New System.Drawing.Point(244, 243)
        Me.Txt_KQ_V_10.Name = "Txt_KQ_V_10"
        Me.Txt_KQ_V_10.Size = New System.Drawing.Size(63, 19)
        Me.Txt_KQ_V_10.TabIndex = 31
        Me.Txt_KQ_V_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_KQ_V_09
        '
        Me.Txt_KQ_V_09.Location = New System.Drawing.Point(244, 219)
        Me.Txt_KQ_V_09.Name = "Txt_KQ_V_09"
        Me.Txt_KQ_V_09.Size = New System.Drawing.Size(63, 19)
        Me.Txt_KQ_V_09.TabIndex = 27
        Me.Txt_KQ_V_09.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_KQ_V_08
        '
        Me.Txt_KQ_V_08.Location = New System.Drawing.Point(244, 194)
        Me.Txt_KQ_V_08.Name = "Txt_KQ_V_08"
        Me.Txt_KQ_V_08.Size = New System.Drawing.Size(63, 19)
        Me.Txt_KQ_V_08.TabIndex = 23
        Me.Txt_KQ_V_08.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_KQ_V_07
        '
        Me.Txt_KQ_V_07.Location = New System.Drawing.Point(244, 169)
        Me.Txt_KQ_V_07.Name = "Txt_KQ_V_07"
        Me.Txt_KQ_V_07.Size = New System.Drawing.Size(63, 19)
        Me.Txt_KQ_V_07.TabIndex = 19
        Me.Txt_KQ_V_07.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_KQ_V_06
        '
        Me.Txt_KQ_V_06.Location = New System.Drawing.Point(244, 144)
        Me.Txt_KQ_V_06.Name = "Txt_KQ_V_06"
        Me.Txt_KQ_V_06.Size = New System.Drawing.Size(63, 19)
        Me.Txt_KQ_V_06.TabIndex = 16
        Me.Txt_KQ_V_06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_KQ_V_05
        '
        Me.Txt_KQ_V_05.Location = New System.Drawing.Point(244, 119)
        Me.Txt_KQ_V_05.Name = "Txt_KQ_V_05"
        Me.Txt_KQ_V_05.Size = New System.Drawing.Size(63, 19)
        Me.Txt_KQ_V_05.TabIndex = 13
        Me.Txt_KQ_V_05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_KQ_V_04
        '
        Me.Txt_KQ_V_04.Location = New System.Drawing.Point(244, 95)
        Me.Txt_KQ_V_04.Name = "Txt_KQ_V_04"
        Me.Txt_KQ_V_04.Size = New System.Drawing.Size(63, 19)
        Me.Txt_KQ_V_04.TabIndex = 10
        Me.Txt_KQ_V_04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_KQ_V_03
        '
        Me.Txt_KQ_V_03.Location = New System.Drawing.Point(244, 70)
        Me.Txt_KQ_V_03.Name = "Txt_KQ_V_03"
        Me.Txt_KQ_V_03.Size = New System.Drawing.Size(63, 19)
        Me.Txt_KQ_V_03.TabIndex = 7
        Me.Txt_KQ_V_03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_KQ_V_02
        '
        Me.Txt_KQ_V_02.Location = New System.Drawing.Point(244, 45)
        Me.Txt_KQ_V_02.Name = "Txt_KQ_V_02"
        Me.Txt_KQ_V_02.Size = New System.Drawing.Size(63, 19)
        Me.Txt_KQ_V_02.TabIndex = 4
        Me.Txt_KQ_V_02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_KQ_V_01
        '
        Me.Txt_KQ_V_01.Location = New System.Drawing.Point(244, 22)
        Me.Txt_KQ_V_01.Name = "Txt_KQ_V_01"
        Me.Txt_KQ_V_01.Size = New System.Drawing.Size(63, 19)
        Me.Txt_KQ_V_01.TabIndex = 1
        Me.Txt_KQ_V_01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_KQ_07
        '
        Me.Lbl_KQ_07.AutoSize = True
        Me.Lbl_KQ_07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_07.Location = New System.Drawing.Point(39, 172)
        Me.Lbl_KQ_07.Name = "Lbl_KQ_07"
        Me.Lbl_KQ_07.Size = New System.Drawing.Size(84, 12)
        Me.Lbl_KQ_07.TabIndex = 18
        Me.Lbl_KQ_07.Text = "07 し　さ 、ふ　さ"
        '
        'Lbl_KQ_06
        '
        Me.Lbl_KQ_06.AutoSize = True
        Me.Lbl_KQ_06.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_06.Location = New System.Drawing.Point(39, 147)
        Me.Lbl_KQ_06.Name = "Lbl_KQ_06"
        Me.Lbl_KQ_06.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_KQ_06.TabIndex = 15
        Me.Lbl_KQ_06.Text = "06 道路公園ごみ"
        '
        'Lbl_KQ_05
        '
        Me.Lbl_KQ_05.AutoSize = True
        Me.Lbl_KQ_05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_05.Location = New System.Drawing.Point(39, 122)
        Me.Lbl_KQ_05.Name = "Lbl_KQ_05"
        Me.Lbl_KQ_05.Size = New System.Drawing.Size(93, 12)
        Me.Lbl_KQ_05.TabIndex = 12
        Me.Lbl_KQ_05.Text = "05 焼　却　残　灰"
        '
        'Lbl_KQ_04
        '
        Me.Lbl_KQ_04.AutoSize = True
        Me.Lbl_KQ_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_04.Location = New System.Drawing.Point(39, 98)
        Me.Lbl_KQ_04.Name = "Lbl_KQ_04"
        Me.Lbl_KQ_04.Size = New System.Drawing.Size(85, 12)
        Me.Lbl_KQ_04.TabIndex = 9
        Me.Lbl_KQ_04.Text = "04 繊　維　く　ず"
        '
        'Lbl_KQ_03
        '
        Me.Lbl_KQ_03.AutoSize = True
        Me.Lbl_KQ_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_03.Location = New System.Drawing.Point(39, 73)
        Me.Lbl_KQ_03.Name = "Lbl_KQ_03"
        Me.Lbl_KQ_03.Size = New System.Drawing.Size(81, 12)
        Me.Lbl_KQ_03.TabIndex = 6
        Me.Lbl_KQ_03.Text = "03 木　　く　　ず"
        '
        'Lbl_KQ_02
        '
        Me.Lbl_KQ_02.AutoSize = True
        Me.Lbl_KQ_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_02.Location = New System.Drawing.Point(39, 48)
        Me.Lbl_KQ_02.Name = "Lbl_KQ_02"
        Me.Lbl_KQ_02.Size = New System.Drawing.Size(81, 12)
        Me.Lbl_KQ_02.TabIndex = 3
        Me.Lbl_KQ_02.Text = "02 紙　　く　　ず"
        '
        'Lbl_KQ_01
        '
        Me.Lbl_KQ_01.AutoSize = True
        Me.Lbl_KQ_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_01.Location = New System.Drawing.Point(39, 25)
        Me.Lbl_KQ_01.Name = "Lbl_KQ_01"
        Me.Lbl_KQ_01.Size = New System.Drawing.Size(85, 12)
        Me.Lbl_KQ_01.TabIndex = 1
        Me.Lbl_KQ_01.Text = "01 厨　　　　　芥"
        '
        'Txt_KQ_All
        '
        Me.Txt_KQ_All.Location = New System.Drawing.Point(261, 26)
        Me.Txt_KQ_All.Name = "Txt_KQ_All"
        Me.Txt_KQ_All.Size = New System.Drawing.Size(63, 19)
        Me.Txt_KQ_All.TabIndex = 1
        Me.Txt_KQ_All.Text = "999999"
        Me.Txt_KQ_All.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_KQ_All
        '
        Me.Lbl_KQ_All.AutoSize = True
        Me.Lbl_KQ_All.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_All.Location = New System.Drawing.Point(59, 29)
        Me.Lbl_KQ_All.Name = "Lbl_KQ_All"
        Me.Lbl_KQ_All.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_KQ_All.TabIndex = 0
        Me.Lbl_KQ_All.Text = "全体量"
        '
        'GB_DischargeOfficePerson
        '
        Me.GB_DischargeOfficePerson.BackColor = System.Drawing.SystemColors.Control
        Me.GB_DischargeOfficePerson.Border3D = False
        Me.GB_DischargeOfficePerson.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_DischargeOfficePerson.BorderColor = System.Drawing.Color.White
        Me.GB_DischargeOfficePerson.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_DischargeOfficePerson.BorderWidth = 1
        Me.GB_DischargeOfficePerson.Controls.Add(Me.GB_SIN)
        Me.GB_DischargeOfficePerson.Controls.Add(Me.Txt_DOP_DPName2)
        Me.GB_DischargeOfficePerson.Controls.Add(Me.Txt_DOP_DPName1)
        Me.GB_DischargeOfficePerson.Controls.Add(Me.Txt_DOP_DPAddress2)
        Me.GB_DischargeOfficePerson.Controls.Add(Me.Txt_DOP_DPAddress1)
        Me.GB_DischargeOfficePerson.Controls.Add(Me.Txt_DOP_DPNo)
        Me.GB_DischargeOfficePerson.Controls.Add(Me.Txt_DOP_TelNo)
        Me.GB_DischargeOfficePerson.Controls.Add(Me.Txt_DOP_TypeOfIndustry)
        Me.GB_DischargeOfficePerson.Controls.Add(Me.Txt_DOP_EName)
        Me.GB_DischargeOfficePerson.Controls.Add(Me.Txt_DOP_Address)
        Me.GB_DischargeOfficePerson.Controls.Add(Me.Txt_DOP_Zip)
        Me.GB_DischargeOfficePerson.Controls.Add(Me.GB_DenpyouCreater)
        Me.GB_DischargeOfficePerson.Controls.Add(Me.LB_DOP_08)
        Me.GB_DischargeOfficePerson.Controls.Add(Me.LB_DOP_07)
        Me.GB_DischargeOfficePerson.Controls.Add(Me.LB_DOP_06)
        Me.GB_DischargeOfficePerson.Controls.Add(Me.LB_DOP_05)
        Me.GB_DischargeOfficePerson.Controls.Add(Me.LB_DOP_04)
        Me.GB_DischargeOfficePerson.Controls.Add(Me.LB_DOP_03)
        Me.GB_DischargeOfficePerson.Controls.Add(Me.LB_DOP_02)
        Me.GB_DischargeOfficePerson.Controls.Add(Me.LB_DOP_01)
        Me.GB_DischargeOfficePerson.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_DischargeOfficePerson.Location = New System.Drawing.Point(0, 51)
        Me.GB_DischargeOfficePerson.Name = "GB_DischargeOfficePerson"
        Me.GB_DischargeOfficePerson.Size = New System.Drawing.Size(458, 345)
        Me.GB_DischargeOfficePerson.TabIndex = 1
        Me.GB_DischargeOfficePerson.TabStop = False
        Me.GB_DischargeOfficePerson.Text = "排　出　事　業　者"
        Me.GB_DischargeOfficePerson.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.XP
        '
        'GB_SIN
        '
        Me.GB_SIN.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_SIN.Border3D = False
        Me.GB_SIN.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_SIN.BorderColor = System.Drawing.Color.White
        Me.GB_SIN.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_SIN.BorderWidth = 1
        Me.GB_SIN.Controls.Add(Me.Txt_S_Day)
        Me.GB_SIN.Controls.Add(Me.Txt_S_Month)
        Me.GB_SIN.Controls.Add(Me.Lbl_S_Day)
    End Sub

End Class

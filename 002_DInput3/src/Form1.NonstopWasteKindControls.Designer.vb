Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart15()
        '
        'Lbl_Transshipment_3
        '
        Me.Lbl_Transshipment_3.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_3.TabIndex = 5
        Me.Lbl_Transshipment_3.Text = "整理番号"
        '
        'Btn_Transshipment_1
        '
        Me.Btn_Transshipment_1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_1.Image = My.Resources.Resources.T3
        Me.Btn_Transshipment_1.Location = New System.Drawing.Point(117, 18)
        Me.Btn_Transshipment_1.Name = "Btn_Transshipment_1"
        Me.Btn_Transshipment_1.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_1.TabIndex = 2
        Me.Btn_Transshipment_1.TabStop = False
        Me.Btn_Transshipment_1.UseVisualStyleBackColor = True
        '
        'Lbl_Transshipment_1
        '
        Me.Lbl_Transshipment_1.AutoSize = True
        Me.Lbl_Transshipment_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_1.Location = New System.Drawing.Point(6, 20)
        Me.Lbl_Transshipment_1.Name = "Lbl_Transshipment_1"
        Me.Lbl_Transshipment_1.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_1.TabIndex = 0
        Me.Lbl_Transshipment_1.Text = "日付"
        '
        'Txt_Transshipment_1
        '
        Me.Txt_Transshipment_1.Location = New System.Drawing.Point(41, 17)
        Me.Txt_Transshipment_1.Name = "Txt_Transshipment_1"
        Me.Txt_Transshipment_1.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_1.TabIndex = 1
        Me.Txt_Transshipment_1.Text = "9999/99/99"
        '
        'GB_Manifest_IndustrialWaste_A_Nonstop
        '
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.Border3D = False
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.BorderColor = System.Drawing.Color.White
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.BorderWidth = 1
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.Controls.Add(Me.TabControl1)
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.Controls.Add(Me.GB_Grant)
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.GBBackColor = System.Drawing.SystemColors.Control
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.Location = New System.Drawing.Point(1108, 109)
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.Name = "GB_Manifest_IndustrialWaste_A_Nonstop"
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.Size = New System.Drawing.Size(921, 579)
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.TabIndex = 1
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.TabStop = False
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.Text = "産業廃棄物管理票（マニフェスト） 直行用"
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.FIXED_NOCOLOR
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl1.Location = New System.Drawing.Point(0, 49)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(921, 524)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GB_A_Nonstop_1)
        Me.TabPage1.Controls.Add(Me.GB_A_Nonstop_2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(913, 498)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "事業者"
        '
        'GB_A_Nonstop_1
        '
        Me.GB_A_Nonstop_1.Border3D = False
        Me.GB_A_Nonstop_1.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_1.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_1.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_1.BorderWidth = 1
        Me.GB_A_Nonstop_1.Controls.Add(Me.Txt_Nonstop_9)
        Me.GB_A_Nonstop_1.Controls.Add(Me.Txt_Nonstop_8)
        Me.GB_A_Nonstop_1.Controls.Add(Me.Lbl_Nonstop_8)
        Me.GB_A_Nonstop_1.Controls.Add(Me.Txt_Nonstop_7)
        Me.GB_A_Nonstop_1.Controls.Add(Me.Lbl_Nonstop_7)
        Me.GB_A_Nonstop_1.Controls.Add(Me.Txt_Nonstop_6)
        Me.GB_A_Nonstop_1.Controls.Add(Me.Lbl_Nonstop_6)
        Me.GB_A_Nonstop_1.Controls.Add(Me.Txt_Nonstop_5)
        Me.GB_A_Nonstop_1.Controls.Add(Me.Lbl_Nonstop_5)
        Me.GB_A_Nonstop_1.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_1.Location = New System.Drawing.Point(17, 9)
        Me.GB_A_Nonstop_1.Name = "GB_A_Nonstop_1"
        Me.GB_A_Nonstop_1.Size = New System.Drawing.Size(430, 115)
        Me.GB_A_Nonstop_1.TabIndex = 1
        Me.GB_A_Nonstop_1.TabStop = False
        Me.GB_A_Nonstop_1.Text = "事業者(排出者)"
        Me.GB_A_Nonstop_1.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.FIXED_NOCOLOR
        '
        'Txt_Nonstop_9
        '
        Me.Txt_Nonstop_9.Location = New System.Drawing.Point(89, 88)
        Me.Txt_Nonstop_9.Name = "Txt_Nonstop_9"
        Me.Txt_Nonstop_9.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Nonstop_9.TabIndex = 17
        '
        'Txt_Nonstop_8
        '
        Me.Txt_Nonstop_8.Location = New System.Drawing.Point(89, 67)
        Me.Txt_Nonstop_8.Name = "Txt_Nonstop_8"
        Me.Txt_Nonstop_8.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Nonstop_8.TabIndex = 16
        Me.Txt_Nonstop_8.Text = "東京都架空区見本町1-2-3"
        '
        'Lbl_Nonstop_8
        '
        Me.Lbl_Nonstop_8.AutoSize = True
        Me.Lbl_Nonstop_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_8.Location = New System.Drawing.Point(8, 72)
        Me.Lbl_Nonstop_8.Name = "Lbl_Nonstop_8"
        Me.Lbl_Nonstop_8.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop_8.TabIndex = 15
        Me.Lbl_Nonstop_8.Text = "住所"
        '
        'Txt_Nonstop_7
        '
        Me.Txt_Nonstop_7.Location = New System.Drawing.Point(234, 41)
        Me.Txt_Nonstop_7.Name = "Txt_Nonstop_7"
        Me.Txt_Nonstop_7.Size = New System.Drawing.Size(183, 19)
        Me.Txt_Nonstop_7.TabIndex = 11
        Me.Txt_Nonstop_7.Text = "000-000-0000 0000"
        '
        'Lbl_Nonstop_7
        '
        Me.Lbl_Nonstop_7.AutoSize = True
        Me.Lbl_Nonstop_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_7.Location = New System.Drawing.Point(175, 44)
        Me.Lbl_Nonstop_7.Name = "Lbl_Nonstop_7"
        Me.Lbl_Nonstop_7.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_7.TabIndex = 10
        Me.Lbl_Nonstop_7.Text = "電話番号"
        '
        'Txt_Nonstop_6
        '
        Me.Txt_Nonstop_6.Location = New System.Drawing.Point(89, 41)
        Me.Txt_Nonstop_6.Name = "Txt_Nonstop_6"
        Me.Txt_Nonstop_6.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Nonstop_6.TabIndex = 9
        Me.Txt_Nonstop_6.Text = "999-9999"
        '
        'Lbl_Nonstop_6
        '
        Me.Lbl_Nonstop_6.AutoSize = True
        Me.Lbl_Nonstop_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_6.Location = New System.Drawing.Point(8, 44)
        Me.Lbl_Nonstop_6.Name = "Lbl_Nonstop_6"
        Me.Lbl_Nonstop_6.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Nonstop_6.TabIndex = 8
        Me.Lbl_Nonstop_6.Text = "〒"
        '
        'Txt_Nonstop_5
        '
        Me.Txt_Nonstop_5.Location = New System.Drawing.Point(89, 17)
        Me.Txt_Nonstop_5.Name = "Txt_Nonstop_5"
        Me.Txt_Nonstop_5.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Nonstop_5.TabIndex = 7
        '
        'Lbl_Nonstop_5
        '
        Me.Lbl_Nonstop_5.AutoSize = True
        Me.Lbl_Nonstop_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_5.Location = New System.Drawing.Point(8, 20)
        Me.Lbl_Nonstop_5.Name = "Lbl_Nonstop_5"
        Me.Lbl_Nonstop_5.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_Nonstop_5.TabIndex = 6
        Me.Lbl_Nonstop_5.Text = "氏名又は名称"
        '
        'GB_A_Nonstop_2
        '
        Me.GB_A_Nonstop_2.Border3D = False
        Me.GB_A_Nonstop_2.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_2.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_2.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_2.BorderWidth = 1
        Me.GB_A_Nonstop_2.Controls.Add(Me.Txt_Nonstop_14)
        Me.GB_A_Nonstop_2.Controls.Add(Me.Txt_Nonstop_13)
        Me.GB_A_Nonstop_2.Controls.Add(Me.Lbl_Nonstop_12)
        Me.GB_A_Nonstop_2.Controls.Add(Me.Txt_Nonstop_12)
        Me.GB_A_Nonstop_2.Controls.Add(Me.Lbl_Nonstop_11)
        Me.GB_A_Nonstop_2.Controls.Add(Me.Txt_Nonstop_11)
        Me.GB_A_Nonstop_2.Controls.Add(Me.Lbl_Nonstop_10)
        Me.GB_A_Nonstop_2.Controls.Add(Me.Txt_Nonstop_10)
        Me.GB_A_Nonstop_2.Controls.Add(Me.Lbl_Nonstop_9)
        Me.GB_A_Nonstop_2.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_2.Location = New System.Drawing.Point(17, 129)
        Me.GB_A_Nonstop_2.Name = "GB_A_Nonstop_2"
        Me.GB_A_Nonstop_2.Size = New System.Drawing.Size(430, 115)
        Me.GB_A_Nonstop_2.TabIndex = 2
        Me.GB_A_Nonstop_2.TabStop = False
        Me.GB_A_Nonstop_2.Text = "事業場(排出事業場)"
        Me.GB_A_Nonstop_2.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.FIXED_NOCOLOR
        '
        'Txt_Nonstop_14
        '
        Me.Txt_Nonstop_14.Location = New System.Drawing.Point(89, 88)
        Me.Txt_Nonstop_14.Name = "Txt_Nonstop_14"
        Me.Txt_Nonstop_14.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Nonstop_14.TabIndex = 8
        '
        'Txt_Nonstop_13
        '
        Me.Txt_Nonstop_13.Location = New System.Drawing.Point(89, 67)
        Me.Txt_Nonstop_13.Name = "Txt_Nonstop_13"
        Me.Txt_Nonstop_13.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Nonstop_13.TabIndex = 7
        Me.Txt_Nonstop_13.Text = "東京都架空区見本町1-2-3"
        '
        'Lbl_Nonstop_12
        '
        Me.Lbl_Nonstop_12.AutoSize = True
        Me.Lbl_Nonstop_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_12.Location = New System.Drawing.Point(8, 72)
        Me.Lbl_Nonstop_12.Name = "Lbl_Nonstop_12"
        Me.Lbl_Nonstop_12.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Nonstop_12.TabIndex = 6
        Me.Lbl_Nonstop_12.Text = "所在地"
        '
        'Txt_Nonstop_12
        '
        Me.Txt_Nonstop_12.Location = New System.Drawing.Point(234, 41)
        Me.Txt_Nonstop_12.Name = "Txt_Nonstop_12"
        Me.Txt_Nonstop_12.Size = New System.Drawing.Size(183, 19)
        Me.Txt_Nonstop_12.TabIndex = 5
        Me.Txt_Nonstop_12.Text = "000-000-0000 0000"
        '
        'Lbl_Nonstop_11
        '
        Me.Lbl_Nonstop_11.AutoSize = True
        Me.Lbl_Nonstop_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_11.Location = New System.Drawing.Point(175, 44)
        Me.Lbl_Nonstop_11.Name = "Lbl_Nonstop_11"
        Me.Lbl_Nonstop_11.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_11.TabIndex = 4
        Me.Lbl_Nonstop_11.Text = "電話番号"
        '
        'Txt_Nonstop_11
        '
        Me.Txt_Nonstop_11.Location = New System.Drawing.Point(89, 41)
        Me.Txt_Nonstop_11.Name = "Txt_Nonstop_11"
        Me.Txt_Nonstop_11.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Nonstop_11.TabIndex = 3
        Me.Txt_Nonstop_11.Text = "999-9999"
        '
        'Lbl_Nonstop_10
        '
        Me.Lbl_Nonstop_10.AutoSize = True
        Me.Lbl_Nonstop_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_10.Location = New System.Drawing.Point(8, 44)
        Me.Lbl_Nonstop_10.Name = "Lbl_Nonstop_10"
        Me.Lbl_Nonstop_10.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Nonstop_10.TabIndex = 2
        Me.Lbl_Nonstop_10.Text = "〒"
        '
        'Txt_Nonstop_10
        '
        Me.Txt_Nonstop_10.Location = New System.Drawing.Point(89, 17)
        Me.Txt_Nonstop_10.Name = "Txt_Nonstop_10"
        Me.Txt_Nonstop_10.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Nonstop_10.TabIndex = 1
        '
        'Lbl_Nonstop_9
        '
        Me.Lbl_Nonstop_9.AutoSize = True
        Me.Lbl_Nonstop_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_9.Location = New System.Drawing.Point(8, 19)
        Me.Lbl_Nonstop_9.Name = "Lbl_Nonstop_9"
        Me.Lbl_Nonstop_9.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop_9.TabIndex = 0
        Me.Lbl_Nonstop_9.Text = "名称"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GB_A_Nonstop_3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(913, 498)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "産業廃棄物"
        '
        'GB_A_Nonstop_3
        '
        Me.GB_A_Nonstop_3.Border3D = False
        Me.GB_A_Nonstop_3.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_3.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_3.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_3.BorderWidth = 1
        Me.GB_A_Nonstop_3.Controls.Add(Me.GB_A_Nonstop_5)
        Me.GB_A_Nonstop_3.Controls.Add(Me.GB_A_Nonstop_4)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_32)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_31)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_30)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Lbl_Nonstop_18)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_29)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_28)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Lbl_Nonstop_17)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_27)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_26)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Lbl_Nonstop_16)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_25)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Lbl_Nonstop_15)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_24)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_23)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Lbl_Nonstop_14)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_22)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_21)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Lbl_Nonstop_13)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Chk_IndustrialWaste_Kind2)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Chk_IndustrialWaste_Kind1)
        Me.GB_A_Nonstop_3.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_3.Location = New System.Drawing.Point(17, 9)
        Me.GB_A_Nonstop_3.Name = "GB_A_Nonstop_3"
        Me.GB_A_Nonstop_3.Size = New System.Drawing.Size(877, 485)
        Me.GB_A_Nonstop_3.TabIndex = 0
        Me.GB_A_Nonstop_3.TabStop = False
        Me.GB_A_Nonstop_3.Text = "産業廃棄物"
        Me.GB_A_Nonstop_3.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.FIXED_NOCOLOR
        '
        'GB_A_Nonstop_5
        '
        Me.GB_A_Nonstop_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_5.Border3D = False
        Me.GB_A_Nonstop_5.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_5.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_5.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_5.BorderWidth = 1
        Me.GB_A_Nonstop_5.Controls.Add(Me.Txt_Nonstop_20)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Txt_Nonstop_19)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Txt_Nonstop_18)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Txt_Nonstop_17)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Chk_IndustrialWaste_Kind2_22)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Chk_IndustrialWaste_Kind2_21)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Chk_IndustrialWaste_Kind2_20)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Chk_IndustrialWaste_Kind2_19)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Chk_IndustrialWaste_Kind2_18)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Chk_IndustrialWaste_Kind2_17)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Chk_IndustrialWaste_Kind2_16)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Chk_IndustrialWaste_Kind2_15)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Chk_IndustrialWaste_Kind2_14)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Chk_IndustrialWaste_Kind2_13)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Chk_IndustrialWaste_Kind2_12)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Chk_IndustrialWaste_Kind2_11)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Chk_IndustrialWaste_Kind2_10)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Chk_IndustrialWaste_Kind2_9)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Chk_IndustrialWaste_Kind2_8)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Chk_IndustrialWaste_Kind2_7)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Chk_IndustrialWaste_Kind2_6)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Chk_IndustrialWaste_Kind2_5)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Chk_IndustrialWaste_Kind2_4)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Chk_IndustrialWaste_Kind2_3)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Chk_IndustrialWaste_Kind2_2)
        Me.GB_A_Nonstop_5.Controls.Add(Me.Chk_IndustrialWaste_Kind2_1)
        Me.GB_A_Nonstop_5.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_5.Location = New System.Drawing.Point(442, 40)
        Me.GB_A_Nonstop_5.Name = "GB_A_Nonstop_5"
        Me.GB_A_Nonstop_5.Size = New System.Drawing.Size(426, 254)
        Me.GB_A_Nonstop_5.TabIndex = 4
        Me.GB_A_Nonstop_5.TabStop = False
        Me.GB_A_Nonstop_5.Text = "特別管理産業廃棄物"
        Me.GB_A_Nonstop_5.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.FIXED_NOCOLOR
        '
        'Txt_Nonstop_20
        '
        Me.Txt_Nonstop_20.Location = New System.Drawing.Point(234, 226)
        Me.Txt_Nonstop_20.Name = "Txt_Nonstop_20"
        Me.Txt_Nonstop_20.Size = New System.Drawing.Size(130, 19)
        Me.Txt_Nonstop_20.TabIndex = 25
        '
        'Txt_Nonstop_19
        '
        Me.Txt_Nonstop_19.Location = New System.Drawing.Point(234, 205)
        Me.Txt_Nonstop_19.Name = "Txt_Nonstop_19"
        Me.Txt_Nonstop_19.Size = New System.Drawing.Size(130, 19)
        Me.Txt_Nonstop_19.TabIndex = 23
        '
        'Txt_Nonstop_18
        '
        Me.Txt_Nonstop_18.Location = New System.Drawing.Point(234, 184)
        Me.Txt_Nonstop_18.Name = "Txt_Nonstop_18"
        Me.Txt_Nonstop_18.Size = New System.Drawing.Size(130, 19)
        Me.Txt_Nonstop_18.TabIndex = 21
        '
        'Txt_Nonstop_17
        '
        Me.Txt_Nonstop_17.Location = New System.Drawing.Point(234, 163)
        Me.Txt_Nonstop_17.Name = "Txt_Nonstop_17"
        Me.Txt_Nonstop_17.Size = New System.Drawing.Size(130, 19)
        Me.Txt_Nonstop_17.TabIndex = 19
        '
        'Chk_IndustrialWaste_Kind2_22
        '
        Me.Chk_IndustrialWaste_Kind2_22.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2_22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2_22.Location = New System.Drawing.Point(216, 228)
        Me.Chk_IndustrialWaste_Kind2_22.Name = "Chk_IndustrialWaste_Kind2_22"
        Me.Chk_IndustrialWaste_Kind2_22.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IndustrialWaste_Kind2_22.TabIndex = 24
        Me.Chk_IndustrialWaste_Kind2_22.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind2_21
        '
        Me.Chk_IndustrialWaste_Kind2_21.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2_21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2_21.Location = New System.Drawing.Point(216, 207)
        Me.Chk_IndustrialWaste_Kind2_21.Name = "Chk_IndustrialWaste_Kind2_21"
        Me.Chk_IndustrialWaste_Kind2_21.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IndustrialWaste_Kind2_21.TabIndex = 22
        Me.Chk_IndustrialWaste_Kind2_21.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind2_20
        '
        Me.Chk_IndustrialWaste_Kind2_20.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2_20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2_20.Location = New System.Drawing.Point(216, 186)
        Me.Chk_IndustrialWaste_Kind2_20.Name = "Chk_IndustrialWaste_Kind2_20"
        Me.Chk_IndustrialWaste_Kind2_20.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IndustrialWaste_Kind2_20.TabIndex = 20
        Me.Chk_IndustrialWaste_Kind2_20.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind2_19
        '
        Me.Chk_IndustrialWaste_Kind2_19.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2_19.Location = New System.Drawing.Point(216, 165)
        Me.Chk_IndustrialWaste_Kind2_19.Name = "Chk_IndustrialWaste_Kind2_19"
        Me.Chk_IndustrialWaste_Kind2_19.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IndustrialWaste_Kind2_19.TabIndex = 18
        Me.Chk_IndustrialWaste_Kind2_19.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind2_18
        '
        Me.Chk_IndustrialWaste_Kind2_18.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2_18.Location = New System.Drawing.Point(216, 144)
        Me.Chk_IndustrialWaste_Kind2_18.Name = "Chk_IndustrialWaste_Kind2_18"
        Me.Chk_IndustrialWaste_Kind2_18.Size = New System.Drawing.Size(144, 16)
        Me.Chk_IndustrialWaste_Kind2_18.TabIndex = 17
        Me.Chk_IndustrialWaste_Kind2_18.Text = "7430 13号廃棄物(有害)"
        Me.Chk_IndustrialWaste_Kind2_18.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind2_17
        '
        Me.Chk_IndustrialWaste_Kind2_17.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2_17.Location = New System.Drawing.Point(216, 123)
        Me.Chk_IndustrialWaste_Kind2_17.Name = "Chk_IndustrialWaste_Kind2_17"
        Me.Chk_IndustrialWaste_Kind2_17.Size = New System.Drawing.Size(123, 16)
        Me.Chk_IndustrialWaste_Kind2_17.TabIndex = 16
        Me.Chk_IndustrialWaste_Kind2_17.Text = "7429 ばいじん(有害)"
        Me.Chk_IndustrialWaste_Kind2_17.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind2_16
        '
        Me.Chk_IndustrialWaste_Kind2_16.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2_16.Location = New System.Drawing.Point(216, 102)
        Me.Chk_IndustrialWaste_Kind2_16.Name = "Chk_IndustrialWaste_Kind2_16"
        Me.Chk_IndustrialWaste_Kind2_16.Size = New System.Drawing.Size(131, 16)
        Me.Chk_IndustrialWaste_Kind2_16.TabIndex = 15
        Me.Chk_IndustrialWaste_Kind2_16.Text = "7428 廃アルカリ(有害)"
        Me.Chk_IndustrialWaste_Kind2_16.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind2_15
        '
        Me.Chk_IndustrialWaste_Kind2_15.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2_15.Location = New System.Drawing.Point(216, 81)
        Me.Chk_IndustrialWaste_Kind2_15.Name = "Chk_IndustrialWaste_Kind2_15"
        Me.Chk_IndustrialWaste_Kind2_15.Size = New System.Drawing.Size(108, 16)
        Me.Chk_IndustrialWaste_Kind2_15.TabIndex = 14
        Me.Chk_IndustrialWaste_Kind2_15.Text = "7427 廃酸(有害)"
        Me.Chk_IndustrialWaste_Kind2_15.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind2_14
        '
        Me.Chk_IndustrialWaste_Kind2_14.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2_14.Location = New System.Drawing.Point(216, 60)
        Me.Chk_IndustrialWaste_Kind2_14.Name = "Chk_IndustrialWaste_Kind2_14"
        Me.Chk_IndustrialWaste_Kind2_14.Size = New System.Drawing.Size(108, 16)
        Me.Chk_IndustrialWaste_Kind2_14.TabIndex = 13
        Me.Chk_IndustrialWaste_Kind2_14.Text = "7426 汚泥(有害)"
        Me.Chk_IndustrialWaste_Kind2_14.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind2_13
        '
        Me.Chk_IndustrialWaste_Kind2_13.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2_13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_IndustrialWaste_Kind2_13.Location = New System.Drawing.Point(216, 39)
        Me.Chk_IndustrialWaste_Kind2_13.Name = "Chk_IndustrialWaste_Kind2_13"
        Me.Chk_IndustrialWaste_Kind2_13.Size = New System.Drawing.Size(108, 16)
        Me.Chk_IndustrialWaste_Kind2_13.TabIndex = 12
        Me.Chk_IndustrialWaste_Kind2_13.Text = "7425 廃油(有害)"
        Me.Chk_IndustrialWaste_Kind2_13.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind2_12
        '
        Me.Chk_IndustrialWaste_Kind2_12.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2_12.Location = New System.Drawing.Point(216, 18)
        Me.Chk_IndustrialWaste_Kind2_12.Name = "Chk_IndustrialWaste_Kind2_12"
        Me.Chk_IndustrialWaste_Kind2_12.Size = New System.Drawing.Size(123, 16)
        Me.Chk_IndustrialWaste_Kind2_12.TabIndex = 11
        Me.Chk_IndustrialWaste_Kind2_12.Text = "7424 燃えがら(有害)"
        Me.Chk_IndustrialWaste_Kind2_12.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind2_11
        '
        Me.Chk_IndustrialWaste_Kind2_11.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2_11.Location = New System.Drawing.Point(6, 228)
        Me.Chk_IndustrialWaste_Kind2_11.Name = "Chk_IndustrialWaste_Kind2_11"
        Me.Chk_IndustrialWaste_Kind2_11.Size = New System.Drawing.Size(114, 16)
        Me.Chk_IndustrialWaste_Kind2_11.TabIndex = 10
        Me.Chk_IndustrialWaste_Kind2_11.Text = "7423 鉱さい(有害)"
        Me.Chk_IndustrialWaste_Kind2_11.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind2_10
        '
        Me.Chk_IndustrialWaste_Kind2_10.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2_10.Location = New System.Drawing.Point(6, 207)
        Me.Chk_IndustrialWaste_Kind2_10.Name = "Chk_IndustrialWaste_Kind2_10"
        Me.Chk_IndustrialWaste_Kind2_10.Size = New System.Drawing.Size(124, 16)
        Me.Chk_IndustrialWaste_Kind2_10.TabIndex = 9
        Me.Chk_IndustrialWaste_Kind2_10.Text = "7422 指定下水汚泥"
        Me.Chk_IndustrialWaste_Kind2_10.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind2_9
        '
        Me.Chk_IndustrialWaste_Kind2_9.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2_9.Location = New System.Drawing.Point(6, 186)
        Me.Chk_IndustrialWaste_Kind2_9.Name = "Chk_IndustrialWaste_Kind2_9"
        Me.Chk_IndustrialWaste_Kind2_9.Size = New System.Drawing.Size(100, 16)
        Me.Chk_IndustrialWaste_Kind2_9.TabIndex = 8
        Me.Chk_IndustrialWaste_Kind2_9.Text = "7421 廃石綿等"
        Me.Chk_IndustrialWaste_Kind2_9.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind2_8
        '
        Me.Chk_IndustrialWaste_Kind2_8.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2_8.Location = New System.Drawing.Point(6, 165)
        Me.Chk_IndustrialWaste_Kind2_8.Name = "Chk_IndustrialWaste_Kind2_8"
        Me.Chk_IndustrialWaste_Kind2_8.Size = New System.Drawing.Size(87, 16)
        Me.Chk_IndustrialWaste_Kind2_8.TabIndex = 7
        Me.Chk_IndustrialWaste_Kind2_8.Text = "7410 PCB等"
        Me.Chk_IndustrialWaste_Kind2_8.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind2_7
        '
        Me.Chk_IndustrialWaste_Kind2_7.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2_7.Location = New System.Drawing.Point(6, 144)
        Me.Chk_IndustrialWaste_Kind2_7.Name = "Chk_IndustrialWaste_Kind2_7"
        Me.Chk_IndustrialWaste_Kind2_7.Size = New System.Drawing.Size(124, 16)
        Me.Chk_IndustrialWaste_Kind2_7.TabIndex = 6
        Me.Chk_IndustrialWaste_Kind2_7.Text = "7300 感染性廃棄物"
        Me.Chk_IndustrialWaste_Kind2_7.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind2_6
        '
        Me.Chk_IndustrialWaste_Kind2_6.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2_6.Location = New System.Drawing.Point(6, 123)
        Me.Chk_IndustrialWaste_Kind2_6.Name = "Chk_IndustrialWaste_Kind2_6"
        Me.Chk_IndustrialWaste_Kind2_6.Size = New System.Drawing.Size(131, 16)
        Me.Chk_IndustrialWaste_Kind2_6.TabIndex = 5
        Me.Chk_IndustrialWaste_Kind2_6.Text = "7210 強アルカリ(有害)"
        Me.Chk_IndustrialWaste_Kind2_6.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind2_5
        '
        Me.Chk_IndustrialWaste_Kind2_5.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2_5.Location = New System.Drawing.Point(6, 102)
        Me.Chk_IndustrialWaste_Kind2_5.Name = "Chk_IndustrialWaste_Kind2_5"
        Me.Chk_IndustrialWaste_Kind2_5.Size = New System.Drawing.Size(99, 16)
        Me.Chk_IndustrialWaste_Kind2_5.TabIndex = 4
        Me.Chk_IndustrialWaste_Kind2_5.Text = "7200 強アルカリ"
        Me.Chk_IndustrialWaste_Kind2_5.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind2_4
        '
        Me.Chk_IndustrialWaste_Kind2_4.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2_4.Location = New System.Drawing.Point(6, 81)
        Me.Chk_IndustrialWaste_Kind2_4.Name = "Chk_IndustrialWaste_Kind2_4"
        Me.Chk_IndustrialWaste_Kind2_4.Size = New System.Drawing.Size(108, 16)
        Me.Chk_IndustrialWaste_Kind2_4.TabIndex = 3
        Me.Chk_IndustrialWaste_Kind2_4.Text = "7110 強酸(有害)"
        Me.Chk_IndustrialWaste_Kind2_4.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind2_3
        '
        Me.Chk_IndustrialWaste_Kind2_3.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2_3.Location = New System.Drawing.Point(6, 60)
        Me.Chk_IndustrialWaste_Kind2_3.Name = "Chk_IndustrialWaste_Kind2_3"
        Me.Chk_IndustrialWaste_Kind2_3.Size = New System.Drawing.Size(76, 16)
        Me.Chk_IndustrialWaste_Kind2_3.TabIndex = 2
        Me.Chk_IndustrialWaste_Kind2_3.Text = "7100 強酸"
        Me.Chk_IndustrialWaste_Kind2_3.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind2_2
        '
        Me.Chk_IndustrialWaste_Kind2_2.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2_2.Location = New System.Drawing.Point(6, 39)
        Me.Chk_IndustrialWaste_Kind2_2.Name = "Chk_IndustrialWaste_Kind2_2"
        Me.Chk_IndustrialWaste_Kind2_2.Size = New System.Drawing.Size(144, 16)
        Me.Chk_IndustrialWaste_Kind2_2.TabIndex = 1
        Me.Chk_IndustrialWaste_Kind2_2.Text = "7010 引火性廃油(有害)"
        Me.Chk_IndustrialWaste_Kind2_2.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind2_1
        '
        Me.Chk_IndustrialWaste_Kind2_1.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2_1.Location = New System.Drawing.Point(6, 18)
        Me.Chk_IndustrialWaste_Kind2_1.Name = "Chk_IndustrialWaste_Kind2_1"
        Me.Chk_IndustrialWaste_Kind2_1.Size = New System.Drawing.Size(112, 16)
        Me.Chk_IndustrialWaste_Kind2_1.TabIndex = 0
        Me.Chk_IndustrialWaste_Kind2_1.Text = "7000 引火性廃油"
        Me.Chk_IndustrialWaste_Kind2_1.UseVisualStyleBackColor = False
        '
        'GB_A_Nonstop_4
        '
        Me.GB_A_Nonstop_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_4.Border3D = False
        Me.GB_A_Nonstop_4.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_4.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_4.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_4.BorderWidth = 1
        Me.GB_A_Nonstop_4.Controls.Add(Me.Txt_Nonstop_16)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Txt_Nonstop_15)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Chk_IndustrialWaste_Kind1_22)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Chk_IndustrialWaste_Kind1_21)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Chk_IndustrialWaste_Kind1_20)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Chk_IndustrialWaste_Kind1_19)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Chk_IndustrialWaste_Kind1_18)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Chk_IndustrialWaste_Kind1_17)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Chk_IndustrialWaste_Kind1_16)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Chk_IndustrialWaste_Kind1_15)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Chk_IndustrialWaste_Kind1_14)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Chk_IndustrialWaste_Kind1_13)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Chk_IndustrialWaste_Kind1_12)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Chk_IndustrialWaste_Kind1_11)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Chk_IndustrialWaste_Kind1_10)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Chk_IndustrialWaste_Kind1_9)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Chk_IndustrialWaste_Kind1_8)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Chk_IndustrialWaste_Kind1_7)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Chk_IndustrialWaste_Kind1_6)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Chk_IndustrialWaste_Kind1_5)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Chk_IndustrialWaste_Kind1_4)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Chk_IndustrialWaste_Kind1_3)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Chk_IndustrialWaste_Kind1_2)
        Me.GB_A_Nonstop_4.Controls.Add(Me.Chk_IndustrialWaste_Kind1_1)
        Me.GB_A_Nonstop_4.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_4.Location = New System.Drawing.Point(8, 40)
        Me.GB_A_Nonstop_4.Name = "GB_A_Nonstop_4"
        Me.GB_A_Nonstop_4.Size = New System.Drawing.Size(426, 254)
        Me.GB_A_Nonstop_4.TabIndex = 2
        Me.GB_A_Nonstop_4.TabStop = False
        Me.GB_A_Nonstop_4.Text = "普通の産業廃棄物"
        Me.GB_A_Nonstop_4.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.FIXED_NOCOLOR
        '
        'Txt_Nonstop_16
        '
        Me.Txt_Nonstop_16.Location = New System.Drawing.Point(234, 226)
        Me.Txt_Nonstop_16.Name = "Txt_Nonstop_16"
        Me.Txt_Nonstop_16.Size = New System.Drawing.Size(130, 19)
        Me.Txt_Nonstop_16.TabIndex = 23
        '
        'Txt_Nonstop_15
        '
        Me.Txt_Nonstop_15.Location = New System.Drawing.Point(234, 205)
        Me.Txt_Nonstop_15.Name = "Txt_Nonstop_15"
        Me.Txt_Nonstop_15.Size = New System.Drawing.Size(130, 19)
        Me.Txt_Nonstop_15.TabIndex = 21
        '
        'Chk_IndustrialWaste_Kind1_22
        '
        Me.Chk_IndustrialWaste_Kind1_22.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1_22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1_22.Location = New System.Drawing.Point(216, 228)
        Me.Chk_IndustrialWaste_Kind1_22.Name = "Chk_IndustrialWaste_Kind1_22"
        Me.Chk_IndustrialWaste_Kind1_22.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IndustrialWaste_Kind1_22.TabIndex = 22
        Me.Chk_IndustrialWaste_Kind1_22.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1_21
        '
        Me.Chk_IndustrialWaste_Kind1_21.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1_21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1_21.Location = New System.Drawing.Point(216, 207)
        Me.Chk_IndustrialWaste_Kind1_21.Name = "Chk_IndustrialWaste_Kind1_21"
        Me.Chk_IndustrialWaste_Kind1_21.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IndustrialWaste_Kind1_21.TabIndex = 20
        Me.Chk_IndustrialWaste_Kind1_21.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1_20
        '
        Me.Chk_IndustrialWaste_Kind1_20.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1_20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1_20.Location = New System.Drawing.Point(216, 186)
        Me.Chk_IndustrialWaste_Kind1_20.Name = "Chk_IndustrialWaste_Kind1_20"
        Me.Chk_IndustrialWaste_Kind1_20.Size = New System.Drawing.Size(148, 16)
        Me.Chk_IndustrialWaste_Kind1_20.TabIndex = 19
        Me.Chk_IndustrialWaste_Kind1_20.Text = "4000 動物系固形不要物"
        Me.Chk_IndustrialWaste_Kind1_20.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1_19
        '
        Me.Chk_IndustrialWaste_Kind1_19.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1_19.Location = New System.Drawing.Point(216, 165)
        Me.Chk_IndustrialWaste_Kind1_19.Name = "Chk_IndustrialWaste_Kind1_19"
        Me.Chk_IndustrialWaste_Kind1_19.Size = New System.Drawing.Size(112, 16)
        Me.Chk_IndustrialWaste_Kind1_19.TabIndex = 18
        Me.Chk_IndustrialWaste_Kind1_19.Text = "1900 13号廃棄物"
        Me.Chk_IndustrialWaste_Kind1_19.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1_18
        '
        Me.Chk_IndustrialWaste_Kind1_18.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1_18.Location = New System.Drawing.Point(216, 144)
        Me.Chk_IndustrialWaste_Kind1_18.Name = "Chk_IndustrialWaste_Kind1_18"
        Me.Chk_IndustrialWaste_Kind1_18.Size = New System.Drawing.Size(91, 16)
        Me.Chk_IndustrialWaste_Kind1_18.TabIndex = 17
        Me.Chk_IndustrialWaste_Kind1_18.Text = "1800 ばいじん"
        Me.Chk_IndustrialWaste_Kind1_18.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1_17
        '
        Me.Chk_IndustrialWaste_Kind1_17.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1_17.Location = New System.Drawing.Point(216, 123)
        Me.Chk_IndustrialWaste_Kind1_17.Name = "Chk_IndustrialWaste_Kind1_17"
        Me.Chk_IndustrialWaste_Kind1_17.Size = New System.Drawing.Size(110, 16)
        Me.Chk_IndustrialWaste_Kind1_17.TabIndex = 16
        Me.Chk_IndustrialWaste_Kind1_17.Text = "1700 家畜の死体"
        Me.Chk_IndustrialWaste_Kind1_17.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1_16
        '
        Me.Chk_IndustrialWaste_Kind1_16.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1_16.Location = New System.Drawing.Point(216, 102)
        Me.Chk_IndustrialWaste_Kind1_16.Name = "Chk_IndustrialWaste_Kind1_16"
        Me.Chk_IndustrialWaste_Kind1_16.Size = New System.Drawing.Size(118, 16)
        Me.Chk_IndustrialWaste_Kind1_16.TabIndex = 15
        Me.Chk_IndustrialWaste_Kind1_16.Text = "1600 家畜のふん尿"
        Me.Chk_IndustrialWaste_Kind1_16.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1_15
        '
        Me.Chk_IndustrialWaste_Kind1_15.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1_15.Location = New System.Drawing.Point(216, 81)
        Me.Chk_IndustrialWaste_Kind1_15.Name = "Chk_IndustrialWaste_Kind1_15"
        Me.Chk_IndustrialWaste_Kind1_15.Size = New System.Drawing.Size(94, 16)
        Me.Chk_IndustrialWaste_Kind1_15.TabIndex = 14
        Me.Chk_IndustrialWaste_Kind1_15.Text = "1500 がれき類"
        Me.Chk_IndustrialWaste_Kind1_15.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1_14
        '
        Me.Chk_IndustrialWaste_Kind1_14.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1_14.Location = New System.Drawing.Point(216, 60)
        Me.Chk_IndustrialWaste_Kind1_14.Name = "Chk_IndustrialWaste_Kind1_14"
    End Sub

End Class

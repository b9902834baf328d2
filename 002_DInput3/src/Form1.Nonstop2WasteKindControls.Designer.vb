Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()

        Me.GB_A_Nonstop2_5.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop2_5.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop2_5.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop2_5.BorderWidth = 1
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Txt_Nonstop2_20)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Txt_Nonstop2_19)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Txt_Nonstop2_18)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Chk_IndustrialWaste2_Kind2_22)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Chk_IndustrialWaste2_Kind2_21)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Chk_IndustrialWaste2_Kind2_20)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Chk_IndustrialWaste2_Kind2_19)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Chk_IndustrialWaste2_Kind2_18)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Chk_IndustrialWaste2_Kind2_17)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Chk_IndustrialWaste2_Kind2_16)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Chk_IndustrialWaste2_Kind2_15)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Chk_IndustrialWaste2_Kind2_14)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Chk_IndustrialWaste2_Kind2_13)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Chk_IndustrialWaste2_Kind2_12)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Chk_IndustrialWaste2_Kind2_11)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Chk_IndustrialWaste2_Kind2_10)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Chk_IndustrialWaste2_Kind2_9)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Chk_IndustrialWaste2_Kind2_8)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Chk_IndustrialWaste2_Kind2_7)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Chk_IndustrialWaste2_Kind2_6)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Chk_IndustrialWaste2_Kind2_5)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Chk_IndustrialWaste2_Kind2_4)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Chk_IndustrialWaste2_Kind2_3)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Chk_IndustrialWaste2_Kind2_2)
        Me.GB_A_Nonstop2_5.Controls.Add(Me.Chk_IndustrialWaste2_Kind2_1)
        Me.GB_A_Nonstop2_5.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop2_5.Location = New System.Drawing.Point(442, 40)
        Me.GB_A_Nonstop2_5.Name = "GB_A_Nonstop2_5"
        Me.GB_A_Nonstop2_5.Size = New System.Drawing.Size(426, 254)
        Me.GB_A_Nonstop2_5.TabIndex = 4
        Me.GB_A_Nonstop2_5.TabStop = False
        Me.GB_A_Nonstop2_5.Text = "特別管理産業廃棄物"
        Me.GB_A_Nonstop2_5.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Color123
        '
        'Txt_Nonstop2_20
        '
        Me.Txt_Nonstop2_20.Location = New System.Drawing.Point(234, 226)
        Me.Txt_Nonstop2_20.Name = "Txt_Nonstop2_20"
        Me.Txt_Nonstop2_20.Size = New System.Drawing.Size(130, 19)
        Me.Txt_Nonstop2_20.TabIndex = 25
        '
        'Txt_Nonstop2_19
        '
        Me.Txt_Nonstop2_19.Location = New System.Drawing.Point(234, 205)
        Me.Txt_Nonstop2_19.Name = "Txt_Nonstop2_19"
        Me.Txt_Nonstop2_19.Size = New System.Drawing.Size(130, 19)
        Me.Txt_Nonstop2_19.TabIndex = 23
        '
        'Txt_Nonstop2_18
        '
        Me.Txt_Nonstop2_18.Location = New System.Drawing.Point(234, 184)
        Me.Txt_Nonstop2_18.Name = "Txt_Nonstop2_18"
        Me.Txt_Nonstop2_18.Size = New System.Drawing.Size(130, 19)
        Me.Txt_Nonstop2_18.TabIndex = 21
        '
        'Chk_IndustrialWaste2_Kind2_22
        '
        Me.Chk_IndustrialWaste2_Kind2_22.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2_22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2_22.Location = New System.Drawing.Point(216, 228)
        Me.Chk_IndustrialWaste2_Kind2_22.Name = "Chk_IndustrialWaste2_Kind2_22"
        Me.Chk_IndustrialWaste2_Kind2_22.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IndustrialWaste2_Kind2_22.TabIndex = 24
        Me.Chk_IndustrialWaste2_Kind2_22.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind2_21
        '
        Me.Chk_IndustrialWaste2_Kind2_21.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2_21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2_21.Location = New System.Drawing.Point(216, 207)
        Me.Chk_IndustrialWaste2_Kind2_21.Name = "Chk_IndustrialWaste2_Kind2_21"
        Me.Chk_IndustrialWaste2_Kind2_21.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IndustrialWaste2_Kind2_21.TabIndex = 22
        Me.Chk_IndustrialWaste2_Kind2_21.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind2_20
        '
        Me.Chk_IndustrialWaste2_Kind2_20.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2_20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2_20.Location = New System.Drawing.Point(216, 186)
        Me.Chk_IndustrialWaste2_Kind2_20.Name = "Chk_IndustrialWaste2_Kind2_20"
        Me.Chk_IndustrialWaste2_Kind2_20.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IndustrialWaste2_Kind2_20.TabIndex = 20
        Me.Chk_IndustrialWaste2_Kind2_20.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind2_19
        '
        Me.Chk_IndustrialWaste2_Kind2_19.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2_19.Location = New System.Drawing.Point(216, 165)
        Me.Chk_IndustrialWaste2_Kind2_19.Name = "Chk_IndustrialWaste2_Kind2_19"
        Me.Chk_IndustrialWaste2_Kind2_19.Size = New System.Drawing.Size(100, 16)
        Me.Chk_IndustrialWaste2_Kind2_19.TabIndex = 18
        Me.Chk_IndustrialWaste2_Kind2_19.Text = "7440 廃水銀等"
        Me.Chk_IndustrialWaste2_Kind2_19.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind2_18
        '
        Me.Chk_IndustrialWaste2_Kind2_18.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2_18.Location = New System.Drawing.Point(216, 144)
        Me.Chk_IndustrialWaste2_Kind2_18.Name = "Chk_IndustrialWaste2_Kind2_18"
        Me.Chk_IndustrialWaste2_Kind2_18.Size = New System.Drawing.Size(144, 16)
        Me.Chk_IndustrialWaste2_Kind2_18.TabIndex = 17
        Me.Chk_IndustrialWaste2_Kind2_18.Text = "7430 13号廃棄物(有害)"
        Me.Chk_IndustrialWaste2_Kind2_18.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind2_17
        '
        Me.Chk_IndustrialWaste2_Kind2_17.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2_17.Location = New System.Drawing.Point(216, 123)
        Me.Chk_IndustrialWaste2_Kind2_17.Name = "Chk_IndustrialWaste2_Kind2_17"
        Me.Chk_IndustrialWaste2_Kind2_17.Size = New System.Drawing.Size(123, 16)
        Me.Chk_IndustrialWaste2_Kind2_17.TabIndex = 16
        Me.Chk_IndustrialWaste2_Kind2_17.Text = "7429 ばいじん(有害)"
        Me.Chk_IndustrialWaste2_Kind2_17.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind2_16
        '
        Me.Chk_IndustrialWaste2_Kind2_16.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2_16.Location = New System.Drawing.Point(216, 102)
        Me.Chk_IndustrialWaste2_Kind2_16.Name = "Chk_IndustrialWaste2_Kind2_16"
        Me.Chk_IndustrialWaste2_Kind2_16.Size = New System.Drawing.Size(131, 16)
        Me.Chk_IndustrialWaste2_Kind2_16.TabIndex = 15
        Me.Chk_IndustrialWaste2_Kind2_16.Text = "7428 廃アルカリ(有害)"
        Me.Chk_IndustrialWaste2_Kind2_16.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind2_15
        '
        Me.Chk_IndustrialWaste2_Kind2_15.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2_15.Location = New System.Drawing.Point(216, 81)
        Me.Chk_IndustrialWaste2_Kind2_15.Name = "Chk_IndustrialWaste2_Kind2_15"
        Me.Chk_IndustrialWaste2_Kind2_15.Size = New System.Drawing.Size(108, 16)
        Me.Chk_IndustrialWaste2_Kind2_15.TabIndex = 14
        Me.Chk_IndustrialWaste2_Kind2_15.Text = "7427 廃酸(有害)"
        Me.Chk_IndustrialWaste2_Kind2_15.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind2_14
        '
        Me.Chk_IndustrialWaste2_Kind2_14.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2_14.Location = New System.Drawing.Point(216, 60)
        Me.Chk_IndustrialWaste2_Kind2_14.Name = "Chk_IndustrialWaste2_Kind2_14"
        Me.Chk_IndustrialWaste2_Kind2_14.Size = New System.Drawing.Size(108, 16)
        Me.Chk_IndustrialWaste2_Kind2_14.TabIndex = 13
        Me.Chk_IndustrialWaste2_Kind2_14.Text = "7426 汚泥(有害)"
        Me.Chk_IndustrialWaste2_Kind2_14.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind2_13
        '
        Me.Chk_IndustrialWaste2_Kind2_13.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2_13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_IndustrialWaste2_Kind2_13.Location = New System.Drawing.Point(216, 39)
        Me.Chk_IndustrialWaste2_Kind2_13.Name = "Chk_IndustrialWaste2_Kind2_13"
        Me.Chk_IndustrialWaste2_Kind2_13.Size = New System.Drawing.Size(108, 16)
        Me.Chk_IndustrialWaste2_Kind2_13.TabIndex = 12
        Me.Chk_IndustrialWaste2_Kind2_13.Text = "7425 廃油(有害)"
        Me.Chk_IndustrialWaste2_Kind2_13.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind2_12
        '
        Me.Chk_IndustrialWaste2_Kind2_12.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2_12.Location = New System.Drawing.Point(216, 18)
        Me.Chk_IndustrialWaste2_Kind2_12.Name = "Chk_IndustrialWaste2_Kind2_12"
        Me.Chk_IndustrialWaste2_Kind2_12.Size = New System.Drawing.Size(123, 16)
        Me.Chk_IndustrialWaste2_Kind2_12.TabIndex = 11
        Me.Chk_IndustrialWaste2_Kind2_12.Text = "7424 燃えがら(有害)"
        Me.Chk_IndustrialWaste2_Kind2_12.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind2_11
        '
        Me.Chk_IndustrialWaste2_Kind2_11.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2_11.Location = New System.Drawing.Point(6, 228)
        Me.Chk_IndustrialWaste2_Kind2_11.Name = "Chk_IndustrialWaste2_Kind2_11"
        Me.Chk_IndustrialWaste2_Kind2_11.Size = New System.Drawing.Size(114, 16)
        Me.Chk_IndustrialWaste2_Kind2_11.TabIndex = 10
        Me.Chk_IndustrialWaste2_Kind2_11.Text = "7423 鉱さい(有害)"
        Me.Chk_IndustrialWaste2_Kind2_11.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind2_10
        '
        Me.Chk_IndustrialWaste2_Kind2_10.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2_10.Location = New System.Drawing.Point(6, 207)
        Me.Chk_IndustrialWaste2_Kind2_10.Name = "Chk_IndustrialWaste2_Kind2_10"
        Me.Chk_IndustrialWaste2_Kind2_10.Size = New System.Drawing.Size(124, 16)
        Me.Chk_IndustrialWaste2_Kind2_10.TabIndex = 9
        Me.Chk_IndustrialWaste2_Kind2_10.Text = "7422 指定下水汚泥"
        Me.Chk_IndustrialWaste2_Kind2_10.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind2_9
        '
        Me.Chk_IndustrialWaste2_Kind2_9.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2_9.Location = New System.Drawing.Point(6, 186)
        Me.Chk_IndustrialWaste2_Kind2_9.Name = "Chk_IndustrialWaste2_Kind2_9"
        Me.Chk_IndustrialWaste2_Kind2_9.Size = New System.Drawing.Size(100, 16)
        Me.Chk_IndustrialWaste2_Kind2_9.TabIndex = 8
        Me.Chk_IndustrialWaste2_Kind2_9.Text = "7421 廃石綿等"
        Me.Chk_IndustrialWaste2_Kind2_9.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind2_8
        '
        Me.Chk_IndustrialWaste2_Kind2_8.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2_8.Location = New System.Drawing.Point(6, 165)
        Me.Chk_IndustrialWaste2_Kind2_8.Name = "Chk_IndustrialWaste2_Kind2_8"
        Me.Chk_IndustrialWaste2_Kind2_8.Size = New System.Drawing.Size(87, 16)
        Me.Chk_IndustrialWaste2_Kind2_8.TabIndex = 7
        Me.Chk_IndustrialWaste2_Kind2_8.Text = "7410 PCB等"
        Me.Chk_IndustrialWaste2_Kind2_8.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind2_7
        '
        Me.Chk_IndustrialWaste2_Kind2_7.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2_7.Location = New System.Drawing.Point(6, 144)
        Me.Chk_IndustrialWaste2_Kind2_7.Name = "Chk_IndustrialWaste2_Kind2_7"
        Me.Chk_IndustrialWaste2_Kind2_7.Size = New System.Drawing.Size(124, 16)
        Me.Chk_IndustrialWaste2_Kind2_7.TabIndex = 6
        Me.Chk_IndustrialWaste2_Kind2_7.Text = "7300 感染性廃棄物"
        Me.Chk_IndustrialWaste2_Kind2_7.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind2_6
        '
        Me.Chk_IndustrialWaste2_Kind2_6.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2_6.Location = New System.Drawing.Point(6, 123)
        Me.Chk_IndustrialWaste2_Kind2_6.Name = "Chk_IndustrialWaste2_Kind2_6"
        Me.Chk_IndustrialWaste2_Kind2_6.Size = New System.Drawing.Size(131, 16)
        Me.Chk_IndustrialWaste2_Kind2_6.TabIndex = 5
        Me.Chk_IndustrialWaste2_Kind2_6.Text = "7210 強アルカリ(有害)"
        Me.Chk_IndustrialWaste2_Kind2_6.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind2_5
        '
        Me.Chk_IndustrialWaste2_Kind2_5.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2_5.Location = New System.Drawing.Point(6, 102)
        Me.Chk_IndustrialWaste2_Kind2_5.Name = "Chk_IndustrialWaste2_Kind2_5"
        Me.Chk_IndustrialWaste2_Kind2_5.Size = New System.Drawing.Size(99, 16)
        Me.Chk_IndustrialWaste2_Kind2_5.TabIndex = 4
        Me.Chk_IndustrialWaste2_Kind2_5.Text = "7200 強アルカリ"
        Me.Chk_IndustrialWaste2_Kind2_5.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind2_4
        '
        Me.Chk_IndustrialWaste2_Kind2_4.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2_4.Location = New System.Drawing.Point(6, 81)
        Me.Chk_IndustrialWaste2_Kind2_4.Name = "Chk_IndustrialWaste2_Kind2_4"
        Me.Chk_IndustrialWaste2_Kind2_4.Size = New System.Drawing.Size(108, 16)
        Me.Chk_IndustrialWaste2_Kind2_4.TabIndex = 3
        Me.Chk_IndustrialWaste2_Kind2_4.Text = "7110 強酸(有害)"
        Me.Chk_IndustrialWaste2_Kind2_4.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind2_3
        '
        Me.Chk_IndustrialWaste2_Kind2_3.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2_3.Location = New System.Drawing.Point(6, 60)
        Me.Chk_IndustrialWaste2_Kind2_3.Name = "Chk_IndustrialWaste2_Kind2_3"
        Me.Chk_IndustrialWaste2_Kind2_3.Size = New System.Drawing.Size(76, 16)
        Me.Chk_IndustrialWaste2_Kind2_3.TabIndex = 2
        Me.Chk_IndustrialWaste2_Kind2_3.Text = "7100 強酸"
        Me.Chk_IndustrialWaste2_Kind2_3.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind2_2
        '
        Me.Chk_IndustrialWaste2_Kind2_2.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2_2.Location = New System.Drawing.Point(6, 39)
        Me.Chk_IndustrialWaste2_Kind2_2.Name = "Chk_IndustrialWaste2_Kind2_2"
        Me.Chk_IndustrialWaste2_Kind2_2.Size = New System.Drawing.Size(144, 16)
        Me.Chk_IndustrialWaste2_Kind2_2.TabIndex = 1
        Me.Chk_IndustrialWaste2_Kind2_2.Text = "7010 引火性廃油(有害)"
        Me.Chk_IndustrialWaste2_Kind2_2.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind2_1
        '
        Me.Chk_IndustrialWaste2_Kind2_1.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2_1.Location = New System.Drawing.Point(6, 18)
        Me.Chk_IndustrialWaste2_Kind2_1.Name = "Chk_IndustrialWaste2_Kind2_1"
        Me.Chk_IndustrialWaste2_Kind2_1.Size = New System.Drawing.Size(112, 16)
        Me.Chk_IndustrialWaste2_Kind2_1.TabIndex = 0
        Me.Chk_IndustrialWaste2_Kind2_1.Text = "7000 引火性廃油"
        Me.Chk_IndustrialWaste2_Kind2_1.UseVisualStyleBackColor = False
        '
        'GB_A_Nonstop2_4
        '
        Me.GB_A_Nonstop2_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop2_4.Border3D = False
        Me.GB_A_Nonstop2_4.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop2_4.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop2_4.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop2_4.BorderWidth = 1
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Txt_Nonstop2_16)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Txt_Nonstop2_15)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Chk_IndustrialWaste2_Kind1_22)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Chk_IndustrialWaste2_Kind1_21)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Chk_IndustrialWaste2_Kind1_20)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Chk_IndustrialWaste2_Kind1_19)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Chk_IndustrialWaste2_Kind1_18)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Chk_IndustrialWaste2_Kind1_17)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Chk_IndustrialWaste2_Kind1_16)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Chk_IndustrialWaste2_Kind1_15)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Chk_IndustrialWaste2_Kind1_14)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Chk_IndustrialWaste2_Kind1_13)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Chk_IndustrialWaste2_Kind1_12)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Chk_IndustrialWaste2_Kind1_11)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Chk_IndustrialWaste2_Kind1_10)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Chk_IndustrialWaste2_Kind1_9)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Chk_IndustrialWaste2_Kind1_8)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Chk_IndustrialWaste2_Kind1_7)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Chk_IndustrialWaste2_Kind1_6)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Chk_IndustrialWaste2_Kind1_5)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Chk_IndustrialWaste2_Kind1_4)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Chk_IndustrialWaste2_Kind1_3)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Chk_IndustrialWaste2_Kind1_2)
        Me.GB_A_Nonstop2_4.Controls.Add(Me.Chk_IndustrialWaste2_Kind1_1)
        Me.GB_A_Nonstop2_4.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop2_4.Location = New System.Drawing.Point(8, 40)
        Me.GB_A_Nonstop2_4.Name = "GB_A_Nonstop2_4"
        Me.GB_A_Nonstop2_4.Size = New System.Drawing.Size(426, 254)
        Me.GB_A_Nonstop2_4.TabIndex = 2
        Me.GB_A_Nonstop2_4.TabStop = False
        Me.GB_A_Nonstop2_4.Text = "普通の産業廃棄物"
        Me.GB_A_Nonstop2_4.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Color123
        '
        'Txt_Nonstop2_16
        '
        Me.Txt_Nonstop2_16.Location = New System.Drawing.Point(234, 226)
        Me.Txt_Nonstop2_16.Name = "Txt_Nonstop2_16"
        Me.Txt_Nonstop2_16.Size = New System.Drawing.Size(130, 19)
        Me.Txt_Nonstop2_16.TabIndex = 23
        '
        'Txt_Nonstop2_15
        '
        Me.Txt_Nonstop2_15.Location = New System.Drawing.Point(234, 205)
        Me.Txt_Nonstop2_15.Name = "Txt_Nonstop2_15"
        Me.Txt_Nonstop2_15.Size = New System.Drawing.Size(130, 19)
        Me.Txt_Nonstop2_15.TabIndex = 21
        '
        'Chk_IndustrialWaste2_Kind1_22
        '
        Me.Chk_IndustrialWaste2_Kind1_22.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1_22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1_22.Location = New System.Drawing.Point(216, 228)
        Me.Chk_IndustrialWaste2_Kind1_22.Name = "Chk_IndustrialWaste2_Kind1_22"
        Me.Chk_IndustrialWaste2_Kind1_22.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IndustrialWaste2_Kind1_22.TabIndex = 22
        Me.Chk_IndustrialWaste2_Kind1_22.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind1_21
        '
        Me.Chk_IndustrialWaste2_Kind1_21.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1_21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1_21.Location = New System.Drawing.Point(216, 207)
        Me.Chk_IndustrialWaste2_Kind1_21.Name = "Chk_IndustrialWaste2_Kind1_21"
        Me.Chk_IndustrialWaste2_Kind1_21.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IndustrialWaste2_Kind1_21.TabIndex = 20
        Me.Chk_IndustrialWaste2_Kind1_21.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind1_20
        '
        Me.Chk_IndustrialWaste2_Kind1_20.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1_20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1_20.Location = New System.Drawing.Point(216, 186)
        Me.Chk_IndustrialWaste2_Kind1_20.Name = "Chk_IndustrialWaste2_Kind1_20"
        Me.Chk_IndustrialWaste2_Kind1_20.Size = New System.Drawing.Size(148, 16)
        Me.Chk_IndustrialWaste2_Kind1_20.TabIndex = 19
        Me.Chk_IndustrialWaste2_Kind1_20.Text = "4000 動物系固形不要物"
        Me.Chk_IndustrialWaste2_Kind1_20.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind1_19
        '
        Me.Chk_IndustrialWaste2_Kind1_19.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1_19.Location = New System.Drawing.Point(216, 165)
        Me.Chk_IndustrialWaste2_Kind1_19.Name = "Chk_IndustrialWaste2_Kind1_19"
        Me.Chk_IndustrialWaste2_Kind1_19.Size = New System.Drawing.Size(112, 16)
        Me.Chk_IndustrialWaste2_Kind1_19.TabIndex = 18
        Me.Chk_IndustrialWaste2_Kind1_19.Text = "1900 13号廃棄物"
        Me.Chk_IndustrialWaste2_Kind1_19.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind1_18
        '
        Me.Chk_IndustrialWaste2_Kind1_18.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1_18.Location = New System.Drawing.Point(216, 144)
        Me.Chk_IndustrialWaste2_Kind1_18.Name = "Chk_IndustrialWaste2_Kind1_18"
        Me.Chk_IndustrialWaste2_Kind1_18.Size = New System.Drawing.Size(91, 16)
        Me.Chk_IndustrialWaste2_Kind1_18.TabIndex = 17
        Me.Chk_IndustrialWaste2_Kind1_18.Text = "1800 ばいじん"
        Me.Chk_IndustrialWaste2_Kind1_18.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind1_17
        '
        Me.Chk_IndustrialWaste2_Kind1_17.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1_17.Location = New System.Drawing.Point(216, 123)
        Me.Chk_IndustrialWaste2_Kind1_17.Name = "Chk_IndustrialWaste2_Kind1_17"
        Me.Chk_IndustrialWaste2_Kind1_17.Size = New System.Drawing.Size(110, 16)
        Me.Chk_IndustrialWaste2_Kind1_17.TabIndex = 16
        Me.Chk_IndustrialWaste2_Kind1_17.Text = "1700 家畜の死体"
        Me.Chk_IndustrialWaste2_Kind1_17.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind1_16
        '
        Me.Chk_IndustrialWaste2_Kind1_16.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1_16.Location = New System.Drawing.Point(216, 102)
        Me.Chk_IndustrialWaste2_Kind1_16.Name = "Chk_IndustrialWaste2_Kind1_16"
        Me.Chk_IndustrialWaste2_Kind1_16.Size = New System.Drawing.Size(118, 16)
        Me.Chk_IndustrialWaste2_Kind1_16.TabIndex = 15
        Me.Chk_IndustrialWaste2_Kind1_16.Text = "1600 家畜のふん尿"
        Me.Chk_IndustrialWaste2_Kind1_16.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind1_15
        '
        Me.Chk_IndustrialWaste2_Kind1_15.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1_15.Location = New System.Drawing.Point(216, 81)
        Me.Chk_IndustrialWaste2_Kind1_15.Name = "Chk_IndustrialWaste2_Kind1_15"
        Me.Chk_IndustrialWaste2_Kind1_15.Size = New System.Drawing.Size(94, 16)
        Me.Chk_IndustrialWaste2_Kind1_15.TabIndex = 14
        Me.Chk_IndustrialWaste2_Kind1_15.Text = "1500 がれき類"
        Me.Chk_IndustrialWaste2_Kind1_15.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind1_14
        '
        Me.Chk_IndustrialWaste2_Kind1_14.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1_14.Location = New System.Drawing.Point(216, 60)
        Me.Chk_IndustrialWaste2_Kind1_14.Name = "Chk_IndustrialWaste2_Kind1_14"
        Me.Chk_IndustrialWaste2_Kind1_14.Size = New System.Drawing.Size(82, 16)
        Me.Chk_IndustrialWaste2_Kind1_14.TabIndex = 13
        Me.Chk_IndustrialWaste2_Kind1_14.Text = "1400 鉱さい"
        Me.Chk_IndustrialWaste2_Kind1_14.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind1_13
        '
        Me.Chk_IndustrialWaste2_Kind1_13.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1_13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_IndustrialWaste2_Kind1_13.Location = New System.Drawing.Point(216, 39)
        Me.Chk_IndustrialWaste2_Kind1_13.Name = "Chk_IndustrialWaste2_Kind1_13"
        Me.Chk_IndustrialWaste2_Kind1_13.Size = New System.Drawing.Size(193, 16)
        Me.Chk_IndustrialWaste2_Kind1_13.TabIndex = 12
        Me.Chk_IndustrialWaste2_Kind1_13.Text = "1300 ガラス・コンクリート・陶磁器くず"
        Me.Chk_IndustrialWaste2_Kind1_13.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind1_12
        '
        Me.Chk_IndustrialWaste2_Kind1_12.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1_12.Location = New System.Drawing.Point(216, 18)
        Me.Chk_IndustrialWaste2_Kind1_12.Name = "Chk_IndustrialWaste2_Kind1_12"
        Me.Chk_IndustrialWaste2_Kind1_12.Size = New System.Drawing.Size(92, 16)
        Me.Chk_IndustrialWaste2_Kind1_12.TabIndex = 11
        Me.Chk_IndustrialWaste2_Kind1_12.Text = "1200 金属くず"
        Me.Chk_IndustrialWaste2_Kind1_12.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind1_11
        '
        Me.Chk_IndustrialWaste2_Kind1_11.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1_11.Location = New System.Drawing.Point(6, 228)
        Me.Chk_IndustrialWaste2_Kind1_11.Name = "Chk_IndustrialWaste2_Kind1_11"
        Me.Chk_IndustrialWaste2_Kind1_11.Size = New System.Drawing.Size(87, 16)
        Me.Chk_IndustrialWaste2_Kind1_11.TabIndex = 10
        Me.Chk_IndustrialWaste2_Kind1_11.Text = "1100 ゴムくず"
        Me.Chk_IndustrialWaste2_Kind1_11.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind1_10
        '
        Me.Chk_IndustrialWaste2_Kind1_10.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1_10.Location = New System.Drawing.Point(6, 207)
        Me.Chk_IndustrialWaste2_Kind1_10.Name = "Chk_IndustrialWaste2_Kind1_10"
        Me.Chk_IndustrialWaste2_Kind1_10.Size = New System.Drawing.Size(120, 16)
        Me.Chk_IndustrialWaste2_Kind1_10.TabIndex = 9
        Me.Chk_IndustrialWaste2_Kind1_10.Text = "1000 動植物性残さ"
        Me.Chk_IndustrialWaste2_Kind1_10.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind1_9
        '
        Me.Chk_IndustrialWaste2_Kind1_9.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1_9.Location = New System.Drawing.Point(6, 186)
        Me.Chk_IndustrialWaste2_Kind1_9.Name = "Chk_IndustrialWaste2_Kind1_9"
        Me.Chk_IndustrialWaste2_Kind1_9.Size = New System.Drawing.Size(92, 16)
        Me.Chk_IndustrialWaste2_Kind1_9.TabIndex = 8
        Me.Chk_IndustrialWaste2_Kind1_9.Text = "0900 繊維くず"
        Me.Chk_IndustrialWaste2_Kind1_9.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind1_8
        '
        Me.Chk_IndustrialWaste2_Kind1_8.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1_8.Location = New System.Drawing.Point(6, 165)
        Me.Chk_IndustrialWaste2_Kind1_8.Name = "Chk_IndustrialWaste2_Kind1_8"
        Me.Chk_IndustrialWaste2_Kind1_8.Size = New System.Drawing.Size(80, 16)
        Me.Chk_IndustrialWaste2_Kind1_8.TabIndex = 7
        Me.Chk_IndustrialWaste2_Kind1_8.Text = "0800 木くず"
        Me.Chk_IndustrialWaste2_Kind1_8.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind1_7
        '
        Me.Chk_IndustrialWaste2_Kind1_7.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1_7.Location = New System.Drawing.Point(6, 144)
        Me.Chk_IndustrialWaste2_Kind1_7.Name = "Chk_IndustrialWaste2_Kind1_7"
        Me.Chk_IndustrialWaste2_Kind1_7.Size = New System.Drawing.Size(80, 16)
        Me.Chk_IndustrialWaste2_Kind1_7.TabIndex = 6
        Me.Chk_IndustrialWaste2_Kind1_7.Text = "0700 紙くず"
        Me.Chk_IndustrialWaste2_Kind1_7.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind1_6
        '
        Me.Chk_IndustrialWaste2_Kind1_6.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1_6.Location = New System.Drawing.Point(6, 123)
        Me.Chk_IndustrialWaste2_Kind1_6.Name = "Chk_IndustrialWaste2_Kind1_6"
        Me.Chk_IndustrialWaste2_Kind1_6.Size = New System.Drawing.Size(126, 16)
        Me.Chk_IndustrialWaste2_Kind1_6.TabIndex = 5
        Me.Chk_IndustrialWaste2_Kind1_6.Text = "0600 廃プラスチック類"
        Me.Chk_IndustrialWaste2_Kind1_6.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind1_5
        '
        Me.Chk_IndustrialWaste2_Kind1_5.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1_5.Location = New System.Drawing.Point(6, 102)
        Me.Chk_IndustrialWaste2_Kind1_5.Name = "Chk_IndustrialWaste2_Kind1_5"
        Me.Chk_IndustrialWaste2_Kind1_5.Size = New System.Drawing.Size(99, 16)
        Me.Chk_IndustrialWaste2_Kind1_5.TabIndex = 4
        Me.Chk_IndustrialWaste2_Kind1_5.Text = "0500 廃アルカリ"
        Me.Chk_IndustrialWaste2_Kind1_5.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind1_4
        '
        Me.Chk_IndustrialWaste2_Kind1_4.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1_4.Location = New System.Drawing.Point(6, 81)
        Me.Chk_IndustrialWaste2_Kind1_4.Name = "Chk_IndustrialWaste2_Kind1_4"
        Me.Chk_IndustrialWaste2_Kind1_4.Size = New System.Drawing.Size(76, 16)
        Me.Chk_IndustrialWaste2_Kind1_4.TabIndex = 3
        Me.Chk_IndustrialWaste2_Kind1_4.Text = "0400 廃酸"
        Me.Chk_IndustrialWaste2_Kind1_4.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind1_3
        '
        Me.Chk_IndustrialWaste2_Kind1_3.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1_3.Location = New System.Drawing.Point(6, 60)
        Me.Chk_IndustrialWaste2_Kind1_3.Name = "Chk_IndustrialWaste2_Kind1_3"
        Me.Chk_IndustrialWaste2_Kind1_3.Size = New System.Drawing.Size(76, 16)
        Me.Chk_IndustrialWaste2_Kind1_3.TabIndex = 2
        Me.Chk_IndustrialWaste2_Kind1_3.Text = "0300 廃油"
        Me.Chk_IndustrialWaste2_Kind1_3.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind1_2
        '
        Me.Chk_IndustrialWaste2_Kind1_2.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1_2.Location = New System.Drawing.Point(6, 39)
        Me.Chk_IndustrialWaste2_Kind1_2.Name = "Chk_IndustrialWaste2_Kind1_2"
        Me.Chk_IndustrialWaste2_Kind1_2.Size = New System.Drawing.Size(76, 16)
        Me.Chk_IndustrialWaste2_Kind1_2.TabIndex = 1
        Me.Chk_IndustrialWaste2_Kind1_2.Text = "0200 汚泥"
        Me.Chk_IndustrialWaste2_Kind1_2.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind1_1
        '
        Me.Chk_IndustrialWaste2_Kind1_1.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1_1.Location = New System.Drawing.Point(6, 18)
        Me.Chk_IndustrialWaste2_Kind1_1.Name = "Chk_IndustrialWaste2_Kind1_1"
        Me.Chk_IndustrialWaste2_Kind1_1.Size = New System.Drawing.Size(91, 16)
        Me.Chk_IndustrialWaste2_Kind1_1.TabIndex = 0
        Me.Chk_IndustrialWaste2_Kind1_1.Text = "0100 燃えがら"
        Me.Chk_IndustrialWaste2_Kind1_1.UseVisualStyleBackColor = False
        '
        'Lbl_Nonstop2_18
        '
        Me.Lbl_Nonstop2_18.AutoSize = True
        Me.Lbl_Nonstop2_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_18.Location = New System.Drawing.Point(9, 382)
        Me.Lbl_Nonstop2_18.Name = "Lbl_Nonstop2_18"
        Me.Lbl_Nonstop2_18.Size = New System.Drawing.Size(71, 12)
        Me.Lbl_Nonstop2_18.TabIndex = 18
        Me.Lbl_Nonstop2_18.Text = "備考・通信欄"
        '
        'Txt_Nonstop2_29
        '
        Me.Txt_Nonstop2_29.Location = New System.Drawing.Point(551, 348)
        Me.Txt_Nonstop2_29.Name = "Txt_Nonstop2_29"
        Me.Txt_Nonstop2_29.Size = New System.Drawing.Size(100, 19)
        Me.Txt_Nonstop2_29.TabIndex = 17
        '
        'Txt_Nonstop2_28
        '
        Me.Txt_Nonstop2_28.Location = New System.Drawing.Point(551, 327)
        Me.Txt_Nonstop2_28.Name = "Txt_Nonstop2_28"
        Me.Txt_Nonstop2_28.Size = New System.Drawing.Size(100, 19)
        Me.Txt_Nonstop2_28.TabIndex = 16
        '
        'Lbl_Nonstop2_17
        '
        Me.Lbl_Nonstop2_17.AutoSize = True
        Me.Lbl_Nonstop2_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_17.Location = New System.Drawing.Point(552, 311)
        Me.Lbl_Nonstop2_17.Name = "Lbl_Nonstop2_17"
        Me.Lbl_Nonstop2_17.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop2_17.TabIndex = 15
        Me.Lbl_Nonstop2_17.Text = "処分方法"
        '
        'Txt_Nonstop2_27
        '
        Me.Txt_Nonstop2_27.Location = New System.Drawing.Point(433, 348)
        Me.Txt_Nonstop2_27.Name = "Txt_Nonstop2_27"
        Me.Txt_Nonstop2_27.Size = New System.Drawing.Size(100, 19)
        Me.Txt_Nonstop2_27.TabIndex = 14
        '
        'Txt_Nonstop2_26
        '
        Me.Txt_Nonstop2_26.Location = New System.Drawing.Point(433, 327)
        Me.Txt_Nonstop2_26.Name = "Txt_Nonstop2_26"
        Me.Txt_Nonstop2_26.Size = New System.Drawing.Size(100, 19)
        Me.Txt_Nonstop2_26.TabIndex = 13
        '
        'Lbl_Nonstop2_16
        '
        Me.Lbl_Nonstop2_16.AutoSize = True
        Me.Lbl_Nonstop2_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_16.Location = New System.Drawing.Point(434, 311)
        Me.Lbl_Nonstop2_16.Name = "Lbl_Nonstop2_16"
        Me.Lbl_Nonstop2_16.Size = New System.Drawing.Size(65, 12)
        Me.Lbl_Nonstop2_16.TabIndex = 12
        Me.Lbl_Nonstop2_16.Text = "有害物質等"
        '
        'Txt_Nonstop2_25
        '
        Me.Txt_Nonstop2_25.Location = New System.Drawing.Point(247, 327)
        Me.Txt_Nonstop2_25.Name = "Txt_Nonstop2_25"
        Me.Txt_Nonstop2_25.Size = New System.Drawing.Size(168, 19)
        Me.Txt_Nonstop2_25.TabIndex = 11
        '
        'Lbl_Nonstop2_15
        '
        Me.Lbl_Nonstop2_15.AutoSize = True
        Me.Lbl_Nonstop2_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_15.Location = New System.Drawing.Point(248, 311)
        Me.Lbl_Nonstop2_15.Name = "Lbl_Nonstop2_15"
        Me.Lbl_Nonstop2_15.Size = New System.Drawing.Size(99, 12)
        Me.Lbl_Nonstop2_15.TabIndex = 10
        Me.Lbl_Nonstop2_15.Text = "産業廃棄物の名称"
        '
        'Txt_Nonstop2_24
        '
        Me.Txt_Nonstop2_24.Location = New System.Drawing.Point(129, 348)
        Me.Txt_Nonstop2_24.Name = "Txt_Nonstop2_24"
        Me.Txt_Nonstop2_24.Size = New System.Drawing.Size(100, 19)
        Me.Txt_Nonstop2_24.TabIndex = 9
        '
        'Txt_Nonstop2_23
        '
        Me.Txt_Nonstop2_23.Location = New System.Drawing.Point(129, 327)
        Me.Txt_Nonstop2_23.Name = "Txt_Nonstop2_23"
        Me.Txt_Nonstop2_23.Size = New System.Drawing.Size(100, 19)
        Me.Txt_Nonstop2_23.TabIndex = 8
        '
        'Lbl_Nonstop2_14
        '
        Me.Lbl_Nonstop2_14.AutoSize = True
        Me.Lbl_Nonstop2_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_14.Location = New System.Drawing.Point(127, 311)
        Me.Lbl_Nonstop2_14.Name = "Lbl_Nonstop2_14"
        Me.Lbl_Nonstop2_14.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop2_14.TabIndex = 7
        Me.Lbl_Nonstop2_14.Text = "荷姿"
        '
        'Txt_Nonstop2_22
        '
        Me.Txt_Nonstop2_22.Location = New System.Drawing.Point(11, 348)
        Me.Txt_Nonstop2_22.Name = "Txt_Nonstop2_22"
        Me.Txt_Nonstop2_22.Size = New System.Drawing.Size(100, 19)
        Me.Txt_Nonstop2_22.TabIndex = 6
        '
        'Txt_Nonstop2_21
        '
        Me.Txt_Nonstop2_21.Location = New System.Drawing.Point(11, 327)
        Me.Txt_Nonstop2_21.Name = "Txt_Nonstop2_21"
        Me.Txt_Nonstop2_21.Size = New System.Drawing.Size(100, 19)
        Me.Txt_Nonstop2_21.TabIndex = 5
        '
        'Lbl_Nonstop2_13
        '
        Me.Lbl_Nonstop2_13.AutoSize = True
        Me.Lbl_Nonstop2_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_13.Location = New System.Drawing.Point(9, 311)
        Me.Lbl_Nonstop2_13.Name = "Lbl_Nonstop2_13"
        Me.Lbl_Nonstop2_13.Size = New System.Drawing.Size(83, 12)
        Me.Lbl_Nonstop2_13.TabIndex = 4
        Me.Lbl_Nonstop2_13.Text = "数量(及び単位)"
        '
        'Chk_IndustrialWaste2_Kind2
        '
        Me.Chk_IndustrialWaste2_Kind2.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind2.Location = New System.Drawing.Point(448, 18)
        Me.Chk_IndustrialWaste2_Kind2.Name = "Chk_IndustrialWaste2_Kind2"
        Me.Chk_IndustrialWaste2_Kind2.Size = New System.Drawing.Size(164, 16)
        Me.Chk_IndustrialWaste2_Kind2.TabIndex = 3
        Me.Chk_IndustrialWaste2_Kind2.Text = "種類(特別管理産業廃棄物)"
        Me.Chk_IndustrialWaste2_Kind2.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind1
        '
        Me.Chk_IndustrialWaste2_Kind1.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind1.Location = New System.Drawing.Point(14, 18)
        Me.Chk_IndustrialWaste2_Kind1.Name = "Chk_IndustrialWaste2_Kind1"
        Me.Chk_IndustrialWaste2_Kind1.Size = New System.Drawing.Size(150, 16)
        Me.Chk_IndustrialWaste2_Kind1.TabIndex = 1
        Me.Chk_IndustrialWaste2_Kind1.Text = "種類(普通の産業廃棄物)"
        Me.Chk_IndustrialWaste2_Kind1.UseVisualStyleBackColor = False
        '
        'TabPage2_3
        '
        Me.TabPage2_3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2_3.Controls.Add(Me.GB_A_Nonstop2_6)
        Me.TabPage2_3.Controls.Add(Me.GB_A_Nonstop2_7)
        Me.TabPage2_3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2_3.Name = "TabPage2_3"
        Me.TabPage2_3.Size = New System.Drawing.Size(913, 498)
        Me.TabPage2_3.TabIndex = 2
        Me.TabPage2_3.Text = "中間処理・最終処分"
        '
        'GB_A_Nonstop2_6
        '
        Me.GB_A_Nonstop2_6.Border3D = False
        Me.GB_A_Nonstop2_6.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop2_6.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop2_6.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop2_6.BorderWidth = 1
        Me.GB_A_Nonstop2_6.Controls.Add(Me.Lbl_Nonstop2_20)
        Me.GB_A_Nonstop2_6.Controls.Add(Me.Lbl_Nonstop2_19)
        Me.GB_A_Nonstop2_6.Controls.Add(Me.Txt_Nonstop2_34)
        Me.GB_A_Nonstop2_6.Controls.Add(Me.Txt_Nonstop2_33)
        Me.GB_A_Nonstop2_6.Controls.Add(Me.Chk_IndustrialWaste2_2)
        Me.GB_A_Nonstop2_6.Controls.Add(Me.Chk_IndustrialWaste2_1)
        Me.GB_A_Nonstop2_6.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop2_6.Location = New System.Drawing.Point(17, 9)
        Me.GB_A_Nonstop2_6.Name = "GB_A_Nonstop2_6"
        Me.GB_A_Nonstop2_6.Size = New System.Drawing.Size(877, 66)
        Me.GB_A_Nonstop2_6.TabIndex = 4
        Me.GB_A_Nonstop2_6.TabStop = False
        Me.GB_A_Nonstop2_6.Text = "中間処理産業廃棄物"
        Me.GB_A_Nonstop2_6.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Color123
        '
        'Lbl_Nonstop2_20
        '
        Me.Lbl_Nonstop2_20.AutoSize = True
        Me.Lbl_Nonstop2_20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_20.Location = New System.Drawing.Point(160, 42)
        Me.Lbl_Nonstop2_20.Name = "Lbl_Nonstop2_20"
        Me.Lbl_Nonstop2_20.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop2_20.TabIndex = 38
        Me.Lbl_Nonstop2_20.Text = "交付番号"
        '
        'Lbl_Nonstop2_19
        '
        Me.Lbl_Nonstop2_19.AutoSize = True
        Me.Lbl_Nonstop2_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_19.Location = New System.Drawing.Point(160, 17)
        Me.Lbl_Nonstop2_19.Name = "Lbl_Nonstop2_19"
        Me.Lbl_Nonstop2_19.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop2_19.TabIndex = 37
        Me.Lbl_Nonstop2_19.Text = "名称"
        '
        'Txt_Nonstop2_34
        '
        Me.Txt_Nonstop2_34.Location = New System.Drawing.Point(222, 38)
        Me.Txt_Nonstop2_34.Name = "Txt_Nonstop2_34"
        Me.Txt_Nonstop2_34.Size = New System.Drawing.Size(639, 19)
        Me.Txt_Nonstop2_34.TabIndex = 36
        '
        'Txt_Nonstop2_33
        '
        Me.Txt_Nonstop2_33.Location = New System.Drawing.Point(222, 13)
        Me.Txt_Nonstop2_33.Name = "Txt_Nonstop2_33"
        Me.Txt_Nonstop2_33.Size = New System.Drawing.Size(639, 19)
        Me.Txt_Nonstop2_33.TabIndex = 35
        '
        'Chk_IndustrialWaste2_2
        '
        Me.Chk_IndustrialWaste2_2.AutoSize = True
        Me.Chk_IndustrialWaste2_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_2.Location = New System.Drawing.Point(10, 40)
        Me.Chk_IndustrialWaste2_2.Name = "Chk_IndustrialWaste2_2"
    End Sub
End Class

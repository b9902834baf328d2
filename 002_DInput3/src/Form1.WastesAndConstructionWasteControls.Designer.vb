Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Me.GB_SIN.Controls.Add(Me.Lbl_S_Month)
        Me.GB_SIN.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_SIN.Location = New System.Drawing.Point(358, 248)
        Me.GB_SIN.Name = "GB_SIN"
        Me.GB_SIN.Size = New System.Drawing.Size(88, 91)
        Me.GB_SIN.TabIndex = 19
        Me.GB_SIN.TabStop = False
        Me.GB_SIN.Text = "検印"
        Me.GB_SIN.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Txt_S_Day
        '
        Me.Txt_S_Day.Location = New System.Drawing.Point(38, 41)
        Me.Txt_S_Day.Name = "Txt_S_Day"
        Me.Txt_S_Day.Size = New System.Drawing.Size(21, 19)
        Me.Txt_S_Day.TabIndex = 3
        Me.Txt_S_Day.Text = "99"
        Me.Txt_S_Day.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_S_Month
        '
        Me.Txt_S_Month.Location = New System.Drawing.Point(38, 18)
        Me.Txt_S_Month.Name = "Txt_S_Month"
        Me.Txt_S_Month.Size = New System.Drawing.Size(21, 19)
        Me.Txt_S_Month.TabIndex = 1
        Me.Txt_S_Month.Text = "99"
        Me.Txt_S_Month.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_S_Day
        '
        Me.Lbl_S_Day.AutoSize = True
        Me.Lbl_S_Day.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_S_Day.Location = New System.Drawing.Point(15, 46)
        Me.Lbl_S_Day.Name = "Lbl_S_Day"
        Me.Lbl_S_Day.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_S_Day.TabIndex = 2
        Me.Lbl_S_Day.Text = "日"
        '
        'Lbl_S_Month
        '
        Me.Lbl_S_Month.AutoSize = True
        Me.Lbl_S_Month.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_S_Month.Location = New System.Drawing.Point(15, 21)
        Me.Lbl_S_Month.Name = "Lbl_S_Month"
        Me.Lbl_S_Month.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_S_Month.TabIndex = 0
        Me.Lbl_S_Month.Text = "月"
        '
        'Txt_DOP_DPName2
        '
        Me.Txt_DOP_DPName2.Location = New System.Drawing.Point(97, 223)
        Me.Txt_DOP_DPName2.Name = "Txt_DOP_DPName2"
        Me.Txt_DOP_DPName2.Size = New System.Drawing.Size(349, 19)
        Me.Txt_DOP_DPName2.TabIndex = 17
        '
        'Txt_DOP_DPName1
        '
        Me.Txt_DOP_DPName1.Location = New System.Drawing.Point(98, 196)
        Me.Txt_DOP_DPName1.Name = "Txt_DOP_DPName1"
        Me.Txt_DOP_DPName1.Size = New System.Drawing.Size(348, 19)
        Me.Txt_DOP_DPName1.TabIndex = 16
        '
        'Txt_DOP_DPAddress2
        '
        Me.Txt_DOP_DPAddress2.Location = New System.Drawing.Point(98, 171)
        Me.Txt_DOP_DPAddress2.Name = "Txt_DOP_DPAddress2"
        Me.Txt_DOP_DPAddress2.Size = New System.Drawing.Size(348, 19)
        Me.Txt_DOP_DPAddress2.TabIndex = 14
        '
        'Txt_DOP_DPAddress1
        '
        Me.Txt_DOP_DPAddress1.Location = New System.Drawing.Point(98, 148)
        Me.Txt_DOP_DPAddress1.Name = "Txt_DOP_DPAddress1"
        Me.Txt_DOP_DPAddress1.Size = New System.Drawing.Size(348, 19)
        Me.Txt_DOP_DPAddress1.TabIndex = 13
        Me.Txt_DOP_DPAddress1.Text = "見本県見本市見本町1-2-3"
        '
        'Txt_DOP_DPNo
        '
        Me.Txt_DOP_DPNo.Location = New System.Drawing.Point(97, 122)
        Me.Txt_DOP_DPNo.Name = "Txt_DOP_DPNo"
        Me.Txt_DOP_DPNo.Size = New System.Drawing.Size(55, 19)
        Me.Txt_DOP_DPNo.TabIndex = 11
        Me.Txt_DOP_DPNo.Text = "0123456"
        Me.Txt_DOP_DPNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_DOP_TelNo
        '
        Me.Txt_DOP_TelNo.Location = New System.Drawing.Point(316, 93)
        Me.Txt_DOP_TelNo.Name = "Txt_DOP_TelNo"
        Me.Txt_DOP_TelNo.Size = New System.Drawing.Size(130, 19)
        Me.Txt_DOP_TelNo.TabIndex = 9
        Me.Txt_DOP_TelNo.Text = "000-000-0000 1234"
        '
        'Txt_DOP_TypeOfIndustry
        '
        Me.Txt_DOP_TypeOfIndustry.Location = New System.Drawing.Point(80, 93)
        Me.Txt_DOP_TypeOfIndustry.Name = "Txt_DOP_TypeOfIndustry"
        Me.Txt_DOP_TypeOfIndustry.Size = New System.Drawing.Size(194, 19)
        Me.Txt_DOP_TypeOfIndustry.TabIndex = 7
        Me.Txt_DOP_TypeOfIndustry.Text = "一般廃棄物収集運搬処理業"
        '
        'Txt_DOP_EName
        '
        Me.Txt_DOP_EName.Location = New System.Drawing.Point(80, 68)
        Me.Txt_DOP_EName.Name = "Txt_DOP_EName"
        Me.Txt_DOP_EName.Size = New System.Drawing.Size(366, 19)
        Me.Txt_DOP_EName.TabIndex = 5
        '
        'Txt_DOP_Address
        '
        Me.Txt_DOP_Address.Location = New System.Drawing.Point(80, 43)
        Me.Txt_DOP_Address.Name = "Txt_DOP_Address"
        Me.Txt_DOP_Address.Size = New System.Drawing.Size(366, 19)
        Me.Txt_DOP_Address.TabIndex = 3
        Me.Txt_DOP_Address.Text = "見本県見本市見本町1-2-3"
        '
        'Txt_DOP_Zip
        '
        Me.Txt_DOP_Zip.Location = New System.Drawing.Point(80, 18)
        Me.Txt_DOP_Zip.Name = "Txt_DOP_Zip"
        Me.Txt_DOP_Zip.Size = New System.Drawing.Size(59, 19)
        Me.Txt_DOP_Zip.TabIndex = 1
        Me.Txt_DOP_Zip.Text = "999-9999"
        '
        'GB_DenpyouCreater
        '
        Me.GB_DenpyouCreater.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_DenpyouCreater.Border3D = False
        Me.GB_DenpyouCreater.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_DenpyouCreater.BorderColor = System.Drawing.Color.White
        Me.GB_DenpyouCreater.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_DenpyouCreater.BorderWidth = 1
        Me.GB_DenpyouCreater.Controls.Add(Me.Txt_C_TelNo)
        Me.GB_DenpyouCreater.Controls.Add(Me.Txt_C_Name)
        Me.GB_DenpyouCreater.Controls.Add(Me.Txt_C_Affiliation)
        Me.GB_DenpyouCreater.Controls.Add(Me.Lbl_DC_03)
        Me.GB_DenpyouCreater.Controls.Add(Me.Lbl_DC_02)
        Me.GB_DenpyouCreater.Controls.Add(Me.Lbl_DC_01)
        Me.GB_DenpyouCreater.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_DenpyouCreater.Location = New System.Drawing.Point(17, 248)
        Me.GB_DenpyouCreater.Name = "GB_DenpyouCreater"
        Me.GB_DenpyouCreater.Size = New System.Drawing.Size(335, 91)
        Me.GB_DenpyouCreater.TabIndex = 18
        Me.GB_DenpyouCreater.TabStop = False
        Me.GB_DenpyouCreater.Text = "伝票作成者"
        Me.GB_DenpyouCreater.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Txt_C_TelNo
        '
        Me.Txt_C_TelNo.Location = New System.Drawing.Point(62, 66)
        Me.Txt_C_TelNo.Name = "Txt_C_TelNo"
        Me.Txt_C_TelNo.Size = New System.Drawing.Size(267, 19)
        Me.Txt_C_TelNo.TabIndex = 5
        '
        'Txt_C_Name
        '
        Me.Txt_C_Name.Location = New System.Drawing.Point(62, 41)
        Me.Txt_C_Name.Name = "Txt_C_Name"
        Me.Txt_C_Name.Size = New System.Drawing.Size(267, 19)
        Me.Txt_C_Name.TabIndex = 3
        '
        'Txt_C_Affiliation
        '
        Me.Txt_C_Affiliation.Location = New System.Drawing.Point(62, 18)
        Me.Txt_C_Affiliation.Name = "Txt_C_Affiliation"
        Me.Txt_C_Affiliation.Size = New System.Drawing.Size(267, 19)
        Me.Txt_C_Affiliation.TabIndex = 1
        '
        'Lbl_DC_03
        '
        Me.Lbl_DC_03.AutoSize = True
        Me.Lbl_DC_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_DC_03.Location = New System.Drawing.Point(9, 69)
        Me.Lbl_DC_03.Name = "Lbl_DC_03"
        Me.Lbl_DC_03.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_DC_03.TabIndex = 4
        Me.Lbl_DC_03.Text = "☎"
        '
        'Lbl_DC_02
        '
        Me.Lbl_DC_02.AutoSize = True
        Me.Lbl_DC_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_DC_02.Location = New System.Drawing.Point(9, 46)
        Me.Lbl_DC_02.Name = "Lbl_DC_02"
        Me.Lbl_DC_02.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_DC_02.TabIndex = 2
        Me.Lbl_DC_02.Text = "氏名"
        '
        'Lbl_DC_01
        '
        Me.Lbl_DC_01.AutoSize = True
        Me.Lbl_DC_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_DC_01.Location = New System.Drawing.Point(9, 21)
        Me.Lbl_DC_01.Name = "Lbl_DC_01"
        Me.Lbl_DC_01.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_DC_01.TabIndex = 0
        Me.Lbl_DC_01.Text = "所属"
        '
        'LB_DOP_08
        '
        Me.LB_DOP_08.AutoSize = True
        Me.LB_DOP_08.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_DOP_08.Location = New System.Drawing.Point(14, 203)
        Me.LB_DOP_08.Name = "LB_DOP_08"
        Me.LB_DOP_08.Size = New System.Drawing.Size(77, 12)
        Me.LB_DOP_08.TabIndex = 15
        Me.LB_DOP_08.Text = "排出場所名称"
        '
        'LB_DOP_07
        '
        Me.LB_DOP_07.AutoSize = True
        Me.LB_DOP_07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_DOP_07.Location = New System.Drawing.Point(15, 151)
        Me.LB_DOP_07.Name = "LB_DOP_07"
        Me.LB_DOP_07.Size = New System.Drawing.Size(77, 12)
        Me.LB_DOP_07.TabIndex = 12
        Me.LB_DOP_07.Text = "排出場所住所"
        '
        'LB_DOP_06
        '
        Me.LB_DOP_06.AutoSize = True
        Me.LB_DOP_06.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_DOP_06.Location = New System.Drawing.Point(14, 126)
        Me.LB_DOP_06.Name = "LB_DOP_06"
        Me.LB_DOP_06.Size = New System.Drawing.Size(77, 12)
        Me.LB_DOP_06.TabIndex = 10
        Me.LB_DOP_06.Text = "排出場所番号"
        '
        'LB_DOP_05
        '
        Me.LB_DOP_05.AutoSize = True
        Me.LB_DOP_05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_DOP_05.Location = New System.Drawing.Point(291, 96)
        Me.LB_DOP_05.Name = "LB_DOP_05"
        Me.LB_DOP_05.Size = New System.Drawing.Size(17, 12)
        Me.LB_DOP_05.TabIndex = 0
        Me.LB_DOP_05.Text = "☎"
        '
        'LB_DOP_04
        '
        Me.LB_DOP_04.AutoSize = True
        Me.LB_DOP_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_DOP_04.Location = New System.Drawing.Point(14, 96)
        Me.LB_DOP_04.Name = "LB_DOP_04"
        Me.LB_DOP_04.Size = New System.Drawing.Size(41, 12)
        Me.LB_DOP_04.TabIndex = 6
        Me.LB_DOP_04.Text = "（業種）"
        '
        'LB_DOP_03
        '
        Me.LB_DOP_03.AutoSize = True
        Me.LB_DOP_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_DOP_03.Location = New System.Drawing.Point(14, 71)
        Me.LB_DOP_03.Name = "LB_DOP_03"
        Me.LB_DOP_03.Size = New System.Drawing.Size(53, 12)
        Me.LB_DOP_03.TabIndex = 4
        Me.LB_DOP_03.Text = "事業者名"
        '
        'LB_DOP_02
        '
        Me.LB_DOP_02.AutoSize = True
        Me.LB_DOP_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_DOP_02.Location = New System.Drawing.Point(14, 46)
        Me.LB_DOP_02.Name = "LB_DOP_02"
        Me.LB_DOP_02.Size = New System.Drawing.Size(29, 12)
        Me.LB_DOP_02.TabIndex = 2
        Me.LB_DOP_02.Text = "住所"
        '
        'LB_DOP_01
        '
        Me.LB_DOP_01.AutoSize = True
        Me.LB_DOP_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_DOP_01.Location = New System.Drawing.Point(14, 21)
        Me.LB_DOP_01.Name = "LB_DOP_01"
        Me.LB_DOP_01.Size = New System.Drawing.Size(17, 12)
        Me.LB_DOP_01.TabIndex = 0
        Me.LB_DOP_01.Text = "〒"
        '
        'GB_Create
        '
        Me.GB_Create.BackColor = System.Drawing.SystemColors.Control
        Me.GB_Create.Border3D = False
        Me.GB_Create.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_Create.BorderColor = System.Drawing.Color.White
        Me.GB_Create.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_Create.BorderWidth = 1
        Me.GB_Create.Controls.Add(Me.Txt_CreateTime)
        Me.GB_Create.Controls.Add(Me.Btn_CreateDate)
        Me.GB_Create.Controls.Add(Me.Lbl_CreateDate)
        Me.GB_Create.Controls.Add(Me.Txt_CreateDate)
        Me.GB_Create.Controls.Add(Me.Txt_PrintNo)
        Me.GB_Create.Controls.Add(Me.Lbl_PrintNo1)
        Me.GB_Create.Controls.Add(Me.Lbl_CreateTime)
        Me.GB_Create.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_Create.Location = New System.Drawing.Point(0, 0)
        Me.GB_Create.Name = "GB_Create"
        Me.GB_Create.Size = New System.Drawing.Size(458, 43)
        Me.GB_Create.TabIndex = 0
        Me.GB_Create.TabStop = False
        Me.GB_Create.Text = "伝票作成"
        Me.GB_Create.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Txt_CreateTime
        '
        Me.Txt_CreateTime.Location = New System.Drawing.Point(146, 18)
        Me.Txt_CreateTime.MaxLength = 2
        Me.Txt_CreateTime.Name = "Txt_CreateTime"
        Me.Txt_CreateTime.Size = New System.Drawing.Size(26, 19)
        Me.Txt_CreateTime.TabIndex = 3
        Me.Txt_CreateTime.Text = "99"
        Me.Txt_CreateTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Btn_CreateDate
        '
        Me.Btn_CreateDate.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CreateDate.Image = My.Resources.Resources.T3
        Me.Btn_CreateDate.Location = New System.Drawing.Point(123, 18)
        Me.Btn_CreateDate.Name = "Btn_CreateDate"
        Me.Btn_CreateDate.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CreateDate.TabIndex = 2
        Me.Btn_CreateDate.TabStop = False
        Me.Btn_CreateDate.UseVisualStyleBackColor = True
        '
        'Lbl_CreateDate
        '
        Me.Lbl_CreateDate.AutoSize = True
        Me.Lbl_CreateDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CreateDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_CreateDate.Location = New System.Drawing.Point(14, 21)
        Me.Lbl_CreateDate.Name = "Lbl_CreateDate"
        Me.Lbl_CreateDate.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_CreateDate.TabIndex = 0
        Me.Lbl_CreateDate.Text = "日付"
        '
        'Txt_CreateDate
        '
        Me.Txt_CreateDate.Location = New System.Drawing.Point(49, 17)
        Me.Txt_CreateDate.Name = "Txt_CreateDate"
        Me.Txt_CreateDate.Size = New System.Drawing.Size(74, 19)
        Me.Txt_CreateDate.TabIndex = 1
        Me.Txt_CreateDate.Text = "9999/99/99"
        '
        'Txt_PrintNo
        '
        Me.Txt_PrintNo.Location = New System.Drawing.Point(387, 18)
        Me.Txt_PrintNo.Name = "Txt_PrintNo"
        Me.Txt_PrintNo.Size = New System.Drawing.Size(44, 19)
        Me.Txt_PrintNo.TabIndex = 6
        Me.Txt_PrintNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_PrintNo1
        '
        Me.Lbl_PrintNo1.AutoSize = True
        Me.Lbl_PrintNo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_PrintNo1.Location = New System.Drawing.Point(329, 21)
        Me.Lbl_PrintNo1.Name = "Lbl_PrintNo1"
        Me.Lbl_PrintNo1.Size = New System.Drawing.Size(117, 12)
        Me.Lbl_PrintNo1.TabIndex = 5
        Me.Lbl_PrintNo1.Text = "発行番号(　　　　　　　)"
        '
        'Lbl_CreateTime
        '
        Me.Lbl_CreateTime.AutoSize = True
        Me.Lbl_CreateTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CreateTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_CreateTime.Location = New System.Drawing.Point(178, 21)
        Me.Lbl_CreateTime.Name = "Lbl_CreateTime"
        Me.Lbl_CreateTime.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_CreateTime.TabIndex = 4
        Me.Lbl_CreateTime.Text = "時"
        '
        'GB_Manifest_IndustrialWaste_Construction_Relation_Waste
        '
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.BackColor = System.Drawing.SystemColors.Control
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.Border3D = False
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.BorderColor = System.Drawing.Color.White
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.BorderWidth = 1
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.Controls.Add(Me.TabControl3)
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.Controls.Add(Me.GB_IWCR_Waste_1)
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.GBBackColor = System.Drawing.SystemColors.Control
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.Location = New System.Drawing.Point(1108, 109)
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.Name = "GB_Manifest_IndustrialWaste_Construction_Relation_Waste"
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.Size = New System.Drawing.Size(921, 579)
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.TabIndex = 4
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.TabStop = False
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.Text = "産業廃棄物管理票(建設関連廃棄物マニフェスト)"
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage10)
        Me.TabControl3.Controls.Add(Me.TabPage11)
        Me.TabControl3.Controls.Add(Me.TabPage12)
        Me.TabControl3.Controls.Add(Me.TabPage13)
        Me.TabControl3.Controls.Add(Me.TabPage14)
        Me.TabControl3.Controls.Add(Me.TabPage15)
        Me.TabControl3.Controls.Add(Me.TabPage16)
        Me.TabControl3.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl3.Location = New System.Drawing.Point(0, 92)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(921, 481)
        Me.TabControl3.TabIndex = 1
        '
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage10.Controls.Add(Me.GB_IWCR_Waste_4)
        Me.TabPage10.Controls.Add(Me.GB_IWCR_Waste_3)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(913, 455)
        Me.TabPage10.TabIndex = 0
        Me.TabPage10.Text = "排出事業者"
        '
        'GB_IWCR_Waste_4
        '
        Me.GB_IWCR_Waste_4.Border3D = False
        Me.GB_IWCR_Waste_4.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_4.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_4.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_4.BorderWidth = 1
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Lbl_IWCR_Waste_15)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Txt_IWCR_Waste_15)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Txt_IWCR_Waste_14)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Lbl_IWCR_Waste_14)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Txt_IWCR_Waste_16)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Lbl_IWCR_Waste_16)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Txt_IWCR_Waste_13)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Lbl_IWCR_Waste_13)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Txt_IWCR_Waste_12)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Lbl_IWCR_Waste_12)
        Me.GB_IWCR_Waste_4.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_4.Location = New System.Drawing.Point(464, 9)
        Me.GB_IWCR_Waste_4.Name = "GB_IWCR_Waste_4"
        Me.GB_IWCR_Waste_4.Size = New System.Drawing.Size(430, 142)
        Me.GB_IWCR_Waste_4.TabIndex = 1
        Me.GB_IWCR_Waste_4.TabStop = False
        Me.GB_IWCR_Waste_4.Text = "事業場"
        Me.GB_IWCR_Waste_4.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Lbl_IWCR_Waste_15
        '
        Me.Lbl_IWCR_Waste_15.AutoSize = True
        Me.Lbl_IWCR_Waste_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_15.Location = New System.Drawing.Point(8, 91)
        Me.Lbl_IWCR_Waste_15.Name = "Lbl_IWCR_Waste_15"
        Me.Lbl_IWCR_Waste_15.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_15.TabIndex = 6
        Me.Lbl_IWCR_Waste_15.Text = "名称"
        '
        'Txt_IWCR_Waste_15
        '
        Me.Txt_IWCR_Waste_15.Location = New System.Drawing.Point(101, 88)
        Me.Txt_IWCR_Waste_15.Name = "Txt_IWCR_Waste_15"
        Me.Txt_IWCR_Waste_15.Size = New System.Drawing.Size(323, 19)
        Me.Txt_IWCR_Waste_15.TabIndex = 7
        '
        'Txt_IWCR_Waste_14
        '
        Me.Txt_IWCR_Waste_14.Location = New System.Drawing.Point(101, 64)
        Me.Txt_IWCR_Waste_14.Name = "Txt_IWCR_Waste_14"
        Me.Txt_IWCR_Waste_14.Size = New System.Drawing.Size(323, 19)
        Me.Txt_IWCR_Waste_14.TabIndex = 5
        Me.Txt_IWCR_Waste_14.Text = "見本県見本市見本町1-2-3"
        '
        'Lbl_IWCR_Waste_14
        '
        Me.Lbl_IWCR_Waste_14.AutoSize = True
        Me.Lbl_IWCR_Waste_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_14.Location = New System.Drawing.Point(8, 67)
        Me.Lbl_IWCR_Waste_14.Name = "Lbl_IWCR_Waste_14"
        Me.Lbl_IWCR_Waste_14.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_IWCR_Waste_14.TabIndex = 4
        Me.Lbl_IWCR_Waste_14.Text = "所在地"
        '
        'Txt_IWCR_Waste_16
        '
        Me.Txt_IWCR_Waste_16.Location = New System.Drawing.Point(101, 112)
        Me.Txt_IWCR_Waste_16.Name = "Txt_IWCR_Waste_16"
        Me.Txt_IWCR_Waste_16.Size = New System.Drawing.Size(140, 19)
        Me.Txt_IWCR_Waste_16.TabIndex = 9
        Me.Txt_IWCR_Waste_16.Text = "000-000-0000 1234"
        '
        'Lbl_IWCR_Waste_16
        '
        Me.Lbl_IWCR_Waste_16.AutoSize = True
        Me.Lbl_IWCR_Waste_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_16.Location = New System.Drawing.Point(8, 115)
        Me.Lbl_IWCR_Waste_16.Name = "Lbl_IWCR_Waste_16"
        Me.Lbl_IWCR_Waste_16.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_16.TabIndex = 8
        Me.Lbl_IWCR_Waste_16.Text = "電話番号"
        '
        'Txt_IWCR_Waste_13
        '
        Me.Txt_IWCR_Waste_13.Location = New System.Drawing.Point(99, 40)
        Me.Txt_IWCR_Waste_13.Name = "Txt_IWCR_Waste_13"
        Me.Txt_IWCR_Waste_13.Size = New System.Drawing.Size(59, 19)
        Me.Txt_IWCR_Waste_13.TabIndex = 3
        Me.Txt_IWCR_Waste_13.Text = "999-9999"
        '
        'Lbl_IWCR_Waste_13
        '
        Me.Lbl_IWCR_Waste_13.AutoSize = True
        Me.Lbl_IWCR_Waste_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_13.Location = New System.Drawing.Point(8, 43)
        Me.Lbl_IWCR_Waste_13.Name = "Lbl_IWCR_Waste_13"
        Me.Lbl_IWCR_Waste_13.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_IWCR_Waste_13.TabIndex = 2
        Me.Lbl_IWCR_Waste_13.Text = "〒"
        '
        'Txt_IWCR_Waste_12
        '
        Me.Txt_IWCR_Waste_12.Location = New System.Drawing.Point(99, 16)
        Me.Txt_IWCR_Waste_12.Name = "Txt_IWCR_Waste_12"
        Me.Txt_IWCR_Waste_12.Size = New System.Drawing.Size(325, 19)
        Me.Txt_IWCR_Waste_12.TabIndex = 1
        '
        'Lbl_IWCR_Waste_12
        '
        Me.Lbl_IWCR_Waste_12.AutoSize = True
        Me.Lbl_IWCR_Waste_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_12.Location = New System.Drawing.Point(8, 19)
        Me.Lbl_IWCR_Waste_12.Name = "Lbl_IWCR_Waste_12"
        Me.Lbl_IWCR_Waste_12.Size = New System.Drawing.Size(85, 12)
        Me.Lbl_IWCR_Waste_12.TabIndex = 0
        Me.Lbl_IWCR_Waste_12.Text = "事業場(作業所)"
        '
        'GB_IWCR_Waste_3
        '
        Me.GB_IWCR_Waste_3.Border3D = False
        Me.GB_IWCR_Waste_3.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_3.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_3.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_3.BorderWidth = 1
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Lbl_IWCR_Waste_10)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Txt_IWCR_Waste_10)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Txt_IWCR_Waste_9)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Lbl_IWCR_Waste_9)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Txt_IWCR_Waste_11)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Lbl_IWCR_Waste_11)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Txt_IWCR_Waste_8)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Lbl_IWCR_Waste_8)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Txt_IWCR_Waste_7)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Lbl_IWCR_Waste_7)
        Me.GB_IWCR_Waste_3.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_3.Location = New System.Drawing.Point(17, 9)
        Me.GB_IWCR_Waste_3.Name = "GB_IWCR_Waste_3"
        Me.GB_IWCR_Waste_3.Size = New System.Drawing.Size(430, 142)
        Me.GB_IWCR_Waste_3.TabIndex = 0
        Me.GB_IWCR_Waste_3.TabStop = False
        Me.GB_IWCR_Waste_3.Text = "事業者"
        Me.GB_IWCR_Waste_3.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Lbl_IWCR_Waste_10
        '
        Me.Lbl_IWCR_Waste_10.AutoSize = True
        Me.Lbl_IWCR_Waste_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_10.Location = New System.Drawing.Point(8, 91)
        Me.Lbl_IWCR_Waste_10.Name = "Lbl_IWCR_Waste_10"
        Me.Lbl_IWCR_Waste_10.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_IWCR_Waste_10.TabIndex = 6
        Me.Lbl_IWCR_Waste_10.Text = "氏名又は名称"
        '
        'Txt_IWCR_Waste_10
        '
        Me.Txt_IWCR_Waste_10.Location = New System.Drawing.Point(101, 88)
        Me.Txt_IWCR_Waste_10.Name = "Txt_IWCR_Waste_10"
        Me.Txt_IWCR_Waste_10.Size = New System.Drawing.Size(323, 19)
        Me.Txt_IWCR_Waste_10.TabIndex = 7
        '
        'Txt_IWCR_Waste_9
        '
        Me.Txt_IWCR_Waste_9.Location = New System.Drawing.Point(101, 64)
        Me.Txt_IWCR_Waste_9.Name = "Txt_IWCR_Waste_9"
        Me.Txt_IWCR_Waste_9.Size = New System.Drawing.Size(323, 19)
        Me.Txt_IWCR_Waste_9.TabIndex = 5
        Me.Txt_IWCR_Waste_9.Text = "見本県見本市見本町1-2-3"
        '
        'Lbl_IWCR_Waste_9
        '
        Me.Lbl_IWCR_Waste_9.AutoSize = True
        Me.Lbl_IWCR_Waste_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_9.Location = New System.Drawing.Point(8, 67)
        Me.Lbl_IWCR_Waste_9.Name = "Lbl_IWCR_Waste_9"
        Me.Lbl_IWCR_Waste_9.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_9.TabIndex = 4
        Me.Lbl_IWCR_Waste_9.Text = "住所"
        '
        'Txt_IWCR_Waste_11
        '
        Me.Txt_IWCR_Waste_11.Location = New System.Drawing.Point(101, 112)
        Me.Txt_IWCR_Waste_11.Name = "Txt_IWCR_Waste_11"
        Me.Txt_IWCR_Waste_11.Size = New System.Drawing.Size(140, 19)
        Me.Txt_IWCR_Waste_11.TabIndex = 9
        Me.Txt_IWCR_Waste_11.Text = "000-000-0000 1234"
        '
        'Lbl_IWCR_Waste_11
        '
        Me.Lbl_IWCR_Waste_11.AutoSize = True
        Me.Lbl_IWCR_Waste_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_11.Location = New System.Drawing.Point(8, 115)
        Me.Lbl_IWCR_Waste_11.Name = "Lbl_IWCR_Waste_11"
        Me.Lbl_IWCR_Waste_11.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_11.TabIndex = 8
        Me.Lbl_IWCR_Waste_11.Text = "電話番号"
        '
        'Txt_IWCR_Waste_8
        '
        Me.Txt_IWCR_Waste_8.Location = New System.Drawing.Point(101, 40)
        Me.Txt_IWCR_Waste_8.Name = "Txt_IWCR_Waste_8"
        Me.Txt_IWCR_Waste_8.Size = New System.Drawing.Size(59, 19)
        Me.Txt_IWCR_Waste_8.TabIndex = 3
        Me.Txt_IWCR_Waste_8.Text = "999-9999"
        '
        'Lbl_IWCR_Waste_8
        '
        Me.Lbl_IWCR_Waste_8.AutoSize = True
        Me.Lbl_IWCR_Waste_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_8.Location = New System.Drawing.Point(8, 43)
        Me.Lbl_IWCR_Waste_8.Name = "Lbl_IWCR_Waste_8"
        Me.Lbl_IWCR_Waste_8.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_IWCR_Waste_8.TabIndex = 2
        Me.Lbl_IWCR_Waste_8.Text = "〒"
        '
        'Txt_IWCR_Waste_7
        '
        Me.Txt_IWCR_Waste_7.Location = New System.Drawing.Point(101, 16)
        Me.Txt_IWCR_Waste_7.Name = "Txt_IWCR_Waste_7"
        Me.Txt_IWCR_Waste_7.Size = New System.Drawing.Size(323, 19)
        Me.Txt_IWCR_Waste_7.TabIndex = 1
        '
        'Lbl_IWCR_Waste_7
        '
        Me.Lbl_IWCR_Waste_7.AutoSize = True
        Me.Lbl_IWCR_Waste_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_7.Location = New System.Drawing.Point(8, 19)
        Me.Lbl_IWCR_Waste_7.Name = "Lbl_IWCR_Waste_7"
        Me.Lbl_IWCR_Waste_7.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_IWCR_Waste_7.TabIndex = 0
        Me.Lbl_IWCR_Waste_7.Text = "事業者"
        '
        'TabPage11
        '
        Me.TabPage11.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage11.Controls.Add(Me.GB_IWCR_Waste_5)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(913, 455)
        Me.TabPage11.TabIndex = 1
        Me.TabPage11.Text = "産業廃棄物の種類"
        '
        'GB_IWCR_Waste_5
        '
        Me.GB_IWCR_Waste_5.Border3D = False
        Me.GB_IWCR_Waste_5.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_5.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_5.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_5.BorderWidth = 1
        Me.GB_IWCR_Waste_5.Controls.Add(Me.GB_IWCR_Waste_10)
        Me.GB_IWCR_Waste_5.Controls.Add(Me.GB_IWCR_Waste_9)
        Me.GB_IWCR_Waste_5.Controls.Add(Me.GB_IWCR_Waste_8)
        Me.GB_IWCR_Waste_5.Controls.Add(Me.GB_IWCR_Waste_7)
        Me.GB_IWCR_Waste_5.Controls.Add(Me.GB_IWCR_Waste_6)
        Me.GB_IWCR_Waste_5.Controls.Add(Me.Cmb_IWCR_Waste_1)
        Me.GB_IWCR_Waste_5.Controls.Add(Me.Txt_IWCR_Waste_17)
        Me.GB_IWCR_Waste_5.Controls.Add(Me.Lbl_IWCR_Waste_17)
        Me.GB_IWCR_Waste_5.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_5.Location = New System.Drawing.Point(13, 9)
        Me.GB_IWCR_Waste_5.Name = "GB_IWCR_Waste_5"
        Me.GB_IWCR_Waste_5.Size = New System.Drawing.Size(887, 436)
        Me.GB_IWCR_Waste_5.TabIndex = 0
        Me.GB_IWCR_Waste_5.TabStop = False
        Me.GB_IWCR_Waste_5.Text = "産業廃棄物の種類"
        Me.GB_IWCR_Waste_5.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'GB_IWCR_Waste_10
        '
        Me.GB_IWCR_Waste_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_10.Border3D = False
        Me.GB_IWCR_Waste_10.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_10.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_10.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_10.BorderWidth = 1
        Me.GB_IWCR_Waste_10.Controls.Add(Me.Chk_IWCR_Waste_42)
        Me.GB_IWCR_Waste_10.Controls.Add(Me.Txt_IWCR_Waste_65)
        Me.GB_IWCR_Waste_10.Controls.Add(Me.Txt_IWCR_Waste_64)
        Me.GB_IWCR_Waste_10.Controls.Add(Me.Txt_IWCR_Waste_63)
        Me.GB_IWCR_Waste_10.Controls.Add(Me.Chk_IWCR_Waste_41)
        Me.GB_IWCR_Waste_10.Controls.Add(Me.Chk_IWCR_Waste_40)
        Me.GB_IWCR_Waste_10.Controls.Add(Me.Chk_IWCR_Waste_39)
        Me.GB_IWCR_Waste_10.Controls.Add(Me.Chk_IWCR_Waste_38)
        Me.GB_IWCR_Waste_10.Controls.Add(Me.Chk_IWCR_Waste_37)
        Me.GB_IWCR_Waste_10.Controls.Add(Me.Chk_IWCR_Waste_36)
        Me.GB_IWCR_Waste_10.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_10.Location = New System.Drawing.Point(449, 243)
        Me.GB_IWCR_Waste_10.Name = "GB_IWCR_Waste_10"
        Me.GB_IWCR_Waste_10.Size = New System.Drawing.Size(111, 186)
        Me.GB_IWCR_Waste_10.TabIndex = 7
        Me.GB_IWCR_Waste_10.TabStop = False
        Me.GB_IWCR_Waste_10.Text = "荷姿"
        Me.GB_IWCR_Waste_10.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Chk_IWCR_Waste_42
        '
        Me.Chk_IWCR_Waste_42.AutoSize = True
        Me.Chk_IWCR_Waste_42.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_42.Location = New System.Drawing.Point(6, 158)
        Me.Chk_IWCR_Waste_42.Name = "Chk_IWCR_Waste_42"
        Me.Chk_IWCR_Waste_42.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_42.TabIndex = 8
        Me.Chk_IWCR_Waste_42.UseVisualStyleBackColor = False
        '
        'Txt_IWCR_Waste_65
        '
        Me.Txt_IWCR_Waste_65.Location = New System.Drawing.Point(27, 155)
        Me.Txt_IWCR_Waste_65.Name = "Txt_IWCR_Waste_65"
        Me.Txt_IWCR_Waste_65.Size = New System.Drawing.Size(64, 19)
        Me.Txt_IWCR_Waste_65.TabIndex = 9
        '
        'Txt_IWCR_Waste_64
        '
        Me.Txt_IWCR_Waste_64.Location = New System.Drawing.Point(27, 132)
        Me.Txt_IWCR_Waste_64.Name = "Txt_IWCR_Waste_64"
        Me.Txt_IWCR_Waste_64.Size = New System.Drawing.Size(64, 19)
        Me.Txt_IWCR_Waste_64.TabIndex = 7
        '
        'Txt_IWCR_Waste_63
        '
        Me.Txt_IWCR_Waste_63.Location = New System.Drawing.Point(27, 109)
        Me.Txt_IWCR_Waste_63.Name = "Txt_IWCR_Waste_63"
        Me.Txt_IWCR_Waste_63.Size = New System.Drawing.Size(64, 19)
        Me.Txt_IWCR_Waste_63.TabIndex = 5
        '
        'Chk_IWCR_Waste_41
        '
        Me.Chk_IWCR_Waste_41.AutoSize = True
        Me.Chk_IWCR_Waste_41.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_41.Location = New System.Drawing.Point(6, 135)
        Me.Chk_IWCR_Waste_41.Name = "Chk_IWCR_Waste_41"
        Me.Chk_IWCR_Waste_41.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_41.TabIndex = 6
        Me.Chk_IWCR_Waste_41.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_40
        '
        Me.Chk_IWCR_Waste_40.AutoSize = True
        Me.Chk_IWCR_Waste_40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_40.Location = New System.Drawing.Point(6, 112)
        Me.Chk_IWCR_Waste_40.Name = "Chk_IWCR_Waste_40"
        Me.Chk_IWCR_Waste_40.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_40.TabIndex = 4
        Me.Chk_IWCR_Waste_40.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_39
        '
        Me.Chk_IWCR_Waste_39.AutoSize = True
        Me.Chk_IWCR_Waste_39.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_39.Location = New System.Drawing.Point(6, 89)
        Me.Chk_IWCR_Waste_39.Name = "Chk_IWCR_Waste_39"
        Me.Chk_IWCR_Waste_39.Size = New System.Drawing.Size(46, 16)
        Me.Chk_IWCR_Waste_39.TabIndex = 3
        Me.Chk_IWCR_Waste_39.Text = "4 袋"
        Me.Chk_IWCR_Waste_39.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_38
        '
        Me.Chk_IWCR_Waste_38.AutoSize = True
        Me.Chk_IWCR_Waste_38.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_38.Location = New System.Drawing.Point(6, 66)
        Me.Chk_IWCR_Waste_38.Name = "Chk_IWCR_Waste_38"
        Me.Chk_IWCR_Waste_38.Size = New System.Drawing.Size(73, 16)
        Me.Chk_IWCR_Waste_38.TabIndex = 2
        Me.Chk_IWCR_Waste_38.Text = "3 ドラム缶"
        Me.Chk_IWCR_Waste_38.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_37
        '
        Me.Chk_IWCR_Waste_37.AutoSize = True
        Me.Chk_IWCR_Waste_37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_37.Location = New System.Drawing.Point(6, 43)
        Me.Chk_IWCR_Waste_37.Name = "Chk_IWCR_Waste_37"
        Me.Chk_IWCR_Waste_37.Size = New System.Drawing.Size(70, 16)
        Me.Chk_IWCR_Waste_37.TabIndex = 1
        Me.Chk_IWCR_Waste_37.Text = "2 コンテナ"
        Me.Chk_IWCR_Waste_37.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_36
        '
        Me.Chk_IWCR_Waste_36.AutoSize = True
        Me.Chk_IWCR_Waste_36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_36.Location = New System.Drawing.Point(6, 20)
        Me.Chk_IWCR_Waste_36.Name = "Chk_IWCR_Waste_36"
        Me.Chk_IWCR_Waste_36.Size = New System.Drawing.Size(52, 16)
        Me.Chk_IWCR_Waste_36.TabIndex = 0
        Me.Chk_IWCR_Waste_36.Text = "1 バラ"
        Me.Chk_IWCR_Waste_36.UseVisualStyleBackColor = False
        '
        'GB_IWCR_Waste_9
        '
        Me.GB_IWCR_Waste_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_9.Border3D = False
        Me.GB_IWCR_Waste_9.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_9.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_9.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_9.BorderWidth = 1
        Me.GB_IWCR_Waste_9.Controls.Add(Me.Chk_IWCR_Waste_35)
        Me.GB_IWCR_Waste_9.Controls.Add(Me.Txt_IWCR_Waste_62)
        Me.GB_IWCR_Waste_9.Controls.Add(Me.Txt_IWCR_Waste_61)
        Me.GB_IWCR_Waste_9.Controls.Add(Me.Txt_IWCR_Waste_60)
        Me.GB_IWCR_Waste_9.Controls.Add(Me.Txt_IWCR_Waste_59)
        Me.GB_IWCR_Waste_9.Controls.Add(Me.Chk_IWCR_Waste_34)
        Me.GB_IWCR_Waste_9.Controls.Add(Me.Chk_IWCR_Waste_33)
        Me.GB_IWCR_Waste_9.Controls.Add(Me.Chk_IWCR_Waste_32)
        Me.GB_IWCR_Waste_9.Controls.Add(Me.Chk_IWCR_Waste_31)
        Me.GB_IWCR_Waste_9.Controls.Add(Me.Chk_IWCR_Waste_30)
        Me.GB_IWCR_Waste_9.Controls.Add(Me.Chk_IWCR_Waste_29)
        Me.GB_IWCR_Waste_9.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_9.Location = New System.Drawing.Point(255, 243)
        Me.GB_IWCR_Waste_9.Name = "GB_IWCR_Waste_9"
        Me.GB_IWCR_Waste_9.Size = New System.Drawing.Size(183, 186)
        Me.GB_IWCR_Waste_9.TabIndex = 6
        Me.GB_IWCR_Waste_9.TabStop = False
        Me.GB_IWCR_Waste_9.Text = "形状"
        Me.GB_IWCR_Waste_9.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Chk_IWCR_Waste_35
        '
        Me.Chk_IWCR_Waste_35.AutoSize = True
        Me.Chk_IWCR_Waste_35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_35.Location = New System.Drawing.Point(6, 158)
        Me.Chk_IWCR_Waste_35.Name = "Chk_IWCR_Waste_35"
        Me.Chk_IWCR_Waste_35.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_35.TabIndex = 9
        Me.Chk_IWCR_Waste_35.UseVisualStyleBackColor = False
        '
        'Txt_IWCR_Waste_62
        '
        Me.Txt_IWCR_Waste_62.Location = New System.Drawing.Point(27, 155)
        Me.Txt_IWCR_Waste_62.Name = "Txt_IWCR_Waste_62"
        Me.Txt_IWCR_Waste_62.Size = New System.Drawing.Size(64, 19)
        Me.Txt_IWCR_Waste_62.TabIndex = 10
        '
        'Txt_IWCR_Waste_61
        '
        Me.Txt_IWCR_Waste_61.Location = New System.Drawing.Point(27, 132)
        Me.Txt_IWCR_Waste_61.Name = "Txt_IWCR_Waste_61"
        Me.Txt_IWCR_Waste_61.Size = New System.Drawing.Size(64, 19)
        Me.Txt_IWCR_Waste_61.TabIndex = 8
        '
        'Txt_IWCR_Waste_60
        '
        Me.Txt_IWCR_Waste_60.Location = New System.Drawing.Point(27, 109)
        Me.Txt_IWCR_Waste_60.Name = "Txt_IWCR_Waste_60"
        Me.Txt_IWCR_Waste_60.Size = New System.Drawing.Size(64, 19)
        Me.Txt_IWCR_Waste_60.TabIndex = 6
        '
        'Txt_IWCR_Waste_59
        '
        Me.Txt_IWCR_Waste_59.Location = New System.Drawing.Point(27, 86)
        Me.Txt_IWCR_Waste_59.Name = "Txt_IWCR_Waste_59"
        Me.Txt_IWCR_Waste_59.Size = New System.Drawing.Size(64, 19)
        Me.Txt_IWCR_Waste_59.TabIndex = 4
        '
        'Chk_IWCR_Waste_34
        '
        Me.Chk_IWCR_Waste_34.AutoSize = True
        Me.Chk_IWCR_Waste_34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_34.Location = New System.Drawing.Point(6, 135)
        Me.Chk_IWCR_Waste_34.Name = "Chk_IWCR_Waste_34"
        Me.Chk_IWCR_Waste_34.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_34.TabIndex = 7
        Me.Chk_IWCR_Waste_34.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_33
        '
        Me.Chk_IWCR_Waste_33.AutoSize = True
    End Sub
End Class

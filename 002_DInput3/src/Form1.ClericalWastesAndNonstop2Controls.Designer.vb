Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()

        '
        'Txt_CW_KQ_V_05
        '
        Me.Txt_CW_KQ_V_05.Name = "Txt_CW_KQ_V_05"
        Me.Txt_CW_KQ_V_05.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_V_05.TabIndex = 13
        Me.Txt_CW_KQ_V_05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_KQ_V_04
        '
        Me.Txt_CW_KQ_V_04.Location = New System.Drawing.Point(244, 95)
        Me.Txt_CW_KQ_V_04.Name = "Txt_CW_KQ_V_04"
        Me.Txt_CW_KQ_V_04.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_V_04.TabIndex = 10
        Me.Txt_CW_KQ_V_04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_KQ_V_03
        '
        Me.Txt_CW_KQ_V_03.Location = New System.Drawing.Point(244, 70)
        Me.Txt_CW_KQ_V_03.Name = "Txt_CW_KQ_V_03"
        Me.Txt_CW_KQ_V_03.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_V_03.TabIndex = 7
        Me.Txt_CW_KQ_V_03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_KQ_V_02
        '
        Me.Txt_CW_KQ_V_02.Location = New System.Drawing.Point(244, 45)
        Me.Txt_CW_KQ_V_02.Name = "Txt_CW_KQ_V_02"
        Me.Txt_CW_KQ_V_02.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_V_02.TabIndex = 4
        Me.Txt_CW_KQ_V_02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_KQ_V_01
        '
        Me.Txt_CW_KQ_V_01.Location = New System.Drawing.Point(244, 22)
        Me.Txt_CW_KQ_V_01.Name = "Txt_CW_KQ_V_01"
        Me.Txt_CW_KQ_V_01.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_V_01.TabIndex = 1
        Me.Txt_CW_KQ_V_01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_CW_KQ_07
        '
        Me.Lbl_CW_KQ_07.AutoSize = True
        Me.Lbl_CW_KQ_07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_07.Location = New System.Drawing.Point(39, 172)
        Me.Lbl_CW_KQ_07.Name = "Lbl_CW_KQ_07"
        Me.Lbl_CW_KQ_07.Size = New System.Drawing.Size(119, 12)
        Me.Lbl_CW_KQ_07.TabIndex = 18
        Me.Lbl_CW_KQ_07.Text = "7 (　　　　　　　　　　　　)"
        '
        'Lbl_CW_KQ_06
        '
        Me.Lbl_CW_KQ_06.AutoSize = True
        Me.Lbl_CW_KQ_06.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_06.Location = New System.Drawing.Point(39, 147)
        Me.Lbl_CW_KQ_06.Name = "Lbl_CW_KQ_06"
        Me.Lbl_CW_KQ_06.Size = New System.Drawing.Size(119, 12)
        Me.Lbl_CW_KQ_06.TabIndex = 15
        Me.Lbl_CW_KQ_06.Text = "6 (　　　　　　　　　　　　)"
        '
        'Lbl_CW_KQ_05
        '
        Me.Lbl_CW_KQ_05.AutoSize = True
        Me.Lbl_CW_KQ_05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_05.Location = New System.Drawing.Point(39, 122)
        Me.Lbl_CW_KQ_05.Name = "Lbl_CW_KQ_05"
        Me.Lbl_CW_KQ_05.Size = New System.Drawing.Size(83, 12)
        Me.Lbl_CW_KQ_05.TabIndex = 12
        Me.Lbl_CW_KQ_05.Text = "5 大　型　ご　み"
        '
        'Lbl_CW_KQ_04
        '
        Me.Lbl_CW_KQ_04.AutoSize = True
        Me.Lbl_CW_KQ_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_04.Location = New System.Drawing.Point(39, 98)
        Me.Lbl_CW_KQ_04.Name = "Lbl_CW_KQ_04"
        Me.Lbl_CW_KQ_04.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_CW_KQ_04.TabIndex = 9
        Me.Lbl_CW_KQ_04.Text = "4 紙　　く　　ず"
        '
        'Lbl_CW_KQ_03
        '
        Me.Lbl_CW_KQ_03.AutoSize = True
        Me.Lbl_CW_KQ_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_03.Location = New System.Drawing.Point(39, 73)
        Me.Lbl_CW_KQ_03.Name = "Lbl_CW_KQ_03"
        Me.Lbl_CW_KQ_03.Size = New System.Drawing.Size(93, 12)
        Me.Lbl_CW_KQ_03.TabIndex = 6
        Me.Lbl_CW_KQ_03.Text = "3 刈草 ・  剪定枝"
        '
        'Lbl_CW_KQ_02
        '
        Me.Lbl_CW_KQ_02.AutoSize = True
        Me.Lbl_CW_KQ_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_02.Location = New System.Drawing.Point(39, 48)
        Me.Lbl_CW_KQ_02.Name = "Lbl_CW_KQ_02"
        Me.Lbl_CW_KQ_02.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_CW_KQ_02.TabIndex = 3
        Me.Lbl_CW_KQ_02.Text = "2 木　　く　　ず"
        '
        'Lbl_CW_KQ_01
        '
        Me.Lbl_CW_KQ_01.AutoSize = True
        Me.Lbl_CW_KQ_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_01.Location = New System.Drawing.Point(39, 25)
        Me.Lbl_CW_KQ_01.Name = "Lbl_CW_KQ_01"
        Me.Lbl_CW_KQ_01.Size = New System.Drawing.Size(79, 12)
        Me.Lbl_CW_KQ_01.TabIndex = 1
        Me.Lbl_CW_KQ_01.Text = "1 生　　ご　　み"
        '
        'Txt_CW_KQ_All
        '
        Me.Txt_CW_KQ_All.Location = New System.Drawing.Point(261, 22)
        Me.Txt_CW_KQ_All.Name = "Txt_CW_KQ_All"
        Me.Txt_CW_KQ_All.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_All.TabIndex = 1
        Me.Txt_CW_KQ_All.Text = "999999"
        Me.Txt_CW_KQ_All.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_CW_KQ_All
        '
        Me.Lbl_CW_KQ_All.AutoSize = True
        Me.Lbl_CW_KQ_All.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_All.Location = New System.Drawing.Point(59, 25)
        Me.Lbl_CW_KQ_All.Name = "Lbl_CW_KQ_All"
        Me.Lbl_CW_KQ_All.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_CW_KQ_All.TabIndex = 0
        Me.Lbl_CW_KQ_All.Text = "全体量"
        '
        'GB_CW_DischargeOfficePerson
        '
        Me.GB_CW_DischargeOfficePerson.BackColor = System.Drawing.SystemColors.Control
        Me.GB_CW_DischargeOfficePerson.Border3D = False
        Me.GB_CW_DischargeOfficePerson.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_DischargeOfficePerson.BorderColor = System.Drawing.Color.White
        Me.GB_CW_DischargeOfficePerson.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_DischargeOfficePerson.BorderWidth = 1
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.Txt_CW_DOP_DPName2)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.Txt_CW_DOP_DPName1)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.Txt_CW_DOP_DPAddress2)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.Txt_CW_DOP_DPAddress1)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.Txt_CW_DOP_TelNo)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.Txt_CW_DOP_EName)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.Txt_CW_DOP_Address)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.Txt_CW_DOP_Zip)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.GB_CW_DenpyouCreater)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.LB_CW_DOP_08)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.LB_CW_DOP_07)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.LB_CW_DOP_05)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.LB_CW_DOP_03)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.LB_CW_DOP_02)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.LB_CW_DOP_01)
        Me.GB_CW_DischargeOfficePerson.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_DischargeOfficePerson.Location = New System.Drawing.Point(0, 51)
        Me.GB_CW_DischargeOfficePerson.Name = "GB_CW_DischargeOfficePerson"
        Me.GB_CW_DischargeOfficePerson.Size = New System.Drawing.Size(458, 328)
        Me.GB_CW_DischargeOfficePerson.TabIndex = 1
        Me.GB_CW_DischargeOfficePerson.TabStop = False
        Me.GB_CW_DischargeOfficePerson.Text = "排　出　事　業　者"
        Me.GB_CW_DischargeOfficePerson.TextBackStyle = Global.NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.NSDGroupBox_Lower
        '
        'Txt_CW_DOP_DPName2
        '
        Me.Txt_CW_DOP_DPName2.Location = New System.Drawing.Point(98, 198)
        Me.Txt_CW_DOP_DPName2.Name = "Txt_CW_DOP_DPName2"
        Me.Txt_CW_DOP_DPName2.Size = New System.Drawing.Size(348, 19)
        Me.Txt_CW_DOP_DPName2.TabIndex = 17
        '
        'Txt_CW_DOP_DPName1
        '
        Me.Txt_CW_DOP_DPName1.Location = New System.Drawing.Point(98, 171)
        Me.Txt_CW_DOP_DPName1.Name = "Txt_CW_DOP_DPName1"
        Me.Txt_CW_DOP_DPName1.Size = New System.Drawing.Size(348, 19)
        Me.Txt_CW_DOP_DPName1.TabIndex = 16
        '
        'Txt_CW_DOP_DPAddress2
        '
        Me.Txt_CW_DOP_DPAddress2.Location = New System.Drawing.Point(98, 146)
        Me.Txt_CW_DOP_DPAddress2.Name = "Txt_CW_DOP_DPAddress2"
        Me.Txt_CW_DOP_DPAddress2.Size = New System.Drawing.Size(348, 19)
        Me.Txt_CW_DOP_DPAddress2.TabIndex = 14
        '
        'Txt_CW_DOP_DPAddress1
        '
        Me.Txt_CW_DOP_DPAddress1.Location = New System.Drawing.Point(98, 123)
        Me.Txt_CW_DOP_DPAddress1.Name = "Txt_CW_DOP_DPAddress1"
        Me.Txt_CW_DOP_DPAddress1.Size = New System.Drawing.Size(348, 19)
        Me.Txt_CW_DOP_DPAddress1.TabIndex = 13
        Me.Txt_CW_DOP_DPAddress1.Text = "見本県見本市見本町1-1"
        '
        'Txt_CW_DOP_TelNo
        '
        Me.Txt_CW_DOP_TelNo.Location = New System.Drawing.Point(98, 93)
        Me.Txt_CW_DOP_TelNo.Name = "Txt_CW_DOP_TelNo"
        Me.Txt_CW_DOP_TelNo.Size = New System.Drawing.Size(130, 19)
        Me.Txt_CW_DOP_TelNo.TabIndex = 9
        Me.Txt_CW_DOP_TelNo.Text = "000-000-0000 0000"
        '
        'Txt_CW_DOP_EName
        '
        Me.Txt_CW_DOP_EName.Location = New System.Drawing.Point(98, 68)
        Me.Txt_CW_DOP_EName.Name = "Txt_CW_DOP_EName"
        Me.Txt_CW_DOP_EName.Size = New System.Drawing.Size(348, 19)
        Me.Txt_CW_DOP_EName.TabIndex = 5
        '
        'Txt_CW_DOP_Address
        '
        Me.Txt_CW_DOP_Address.Location = New System.Drawing.Point(98, 43)
        Me.Txt_CW_DOP_Address.Name = "Txt_CW_DOP_Address"
        Me.Txt_CW_DOP_Address.Size = New System.Drawing.Size(348, 19)
        Me.Txt_CW_DOP_Address.TabIndex = 3
        Me.Txt_CW_DOP_Address.Text = "見本県見本市見本町1-1"
        '
        'Txt_CW_DOP_Zip
        '
        Me.Txt_CW_DOP_Zip.Location = New System.Drawing.Point(98, 18)
        Me.Txt_CW_DOP_Zip.Name = "Txt_CW_DOP_Zip"
        Me.Txt_CW_DOP_Zip.Size = New System.Drawing.Size(59, 19)
        Me.Txt_CW_DOP_Zip.TabIndex = 1
        Me.Txt_CW_DOP_Zip.Text = "999-9999"
        '
        'GB_CW_DenpyouCreater
        '
        Me.GB_CW_DenpyouCreater.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_DenpyouCreater.Border3D = False
        Me.GB_CW_DenpyouCreater.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_DenpyouCreater.BorderColor = System.Drawing.Color.White
        Me.GB_CW_DenpyouCreater.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_DenpyouCreater.BorderWidth = 1
        Me.GB_CW_DenpyouCreater.Controls.Add(Me.Txt_CW_C_TelNo)
        Me.GB_CW_DenpyouCreater.Controls.Add(Me.Txt_CW_C_Name)
        Me.GB_CW_DenpyouCreater.Controls.Add(Me.Lbl_CW_DC_03)
        Me.GB_CW_DenpyouCreater.Controls.Add(Me.Lbl_CW_DC_02)
        Me.GB_CW_DenpyouCreater.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_DenpyouCreater.Location = New System.Drawing.Point(17, 248)
        Me.GB_CW_DenpyouCreater.Name = "GB_CW_DenpyouCreater"
        Me.GB_CW_DenpyouCreater.Size = New System.Drawing.Size(429, 71)
        Me.GB_CW_DenpyouCreater.TabIndex = 18
        Me.GB_CW_DenpyouCreater.TabStop = False
        Me.GB_CW_DenpyouCreater.Text = "伝票作成者"
        Me.GB_CW_DenpyouCreater.TextBackStyle = Global.NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.NSDGroupBox_Lower
        '
        'Txt_CW_C_TelNo
        '
        Me.Txt_CW_C_TelNo.Location = New System.Drawing.Point(81, 41)
        Me.Txt_CW_C_TelNo.Name = "Txt_CW_C_TelNo"
        Me.Txt_CW_C_TelNo.Size = New System.Drawing.Size(267, 19)
        Me.Txt_CW_C_TelNo.TabIndex = 5
        '
        'Txt_CW_C_Name
        '
        Me.Txt_CW_C_Name.Location = New System.Drawing.Point(81, 18)
        Me.Txt_CW_C_Name.Name = "Txt_CW_C_Name"
        Me.Txt_CW_C_Name.Size = New System.Drawing.Size(267, 19)
        Me.Txt_CW_C_Name.TabIndex = 3
        '
        'Lbl_CW_DC_03
        '
        Me.Lbl_CW_DC_03.AutoSize = True
        Me.Lbl_CW_DC_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_DC_03.Location = New System.Drawing.Point(9, 46)
        Me.Lbl_CW_DC_03.Name = "Lbl_CW_DC_03"
        Me.Lbl_CW_DC_03.Size = New System.Drawing.Size(25, 12)
        Me.Lbl_CW_DC_03.TabIndex = 4
        Me.Lbl_CW_DC_03.Text = "TEL"
        '
        'Lbl_CW_DC_02
        '
        Me.Lbl_CW_DC_02.AutoSize = True
        Me.Lbl_CW_DC_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_DC_02.Location = New System.Drawing.Point(9, 21)
        Me.Lbl_CW_DC_02.Name = "Lbl_CW_DC_02"
        Me.Lbl_CW_DC_02.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_CW_DC_02.TabIndex = 2
        Me.Lbl_CW_DC_02.Text = "氏名"
        '
        'LB_CW_DOP_08
        '
        Me.LB_CW_DOP_08.AutoSize = True
        Me.LB_CW_DOP_08.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_CW_DOP_08.Location = New System.Drawing.Point(14, 174)
        Me.LB_CW_DOP_08.Name = "LB_CW_DOP_08"
        Me.LB_CW_DOP_08.Size = New System.Drawing.Size(77, 12)
        Me.LB_CW_DOP_08.TabIndex = 15
        Me.LB_CW_DOP_08.Text = "排出場所名称"
        '
        'LB_CW_DOP_07
        '
        Me.LB_CW_DOP_07.AutoSize = True
        Me.LB_CW_DOP_07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_CW_DOP_07.Location = New System.Drawing.Point(14, 126)
        Me.LB_CW_DOP_07.Name = "LB_CW_DOP_07"
        Me.LB_CW_DOP_07.Size = New System.Drawing.Size(77, 12)
        Me.LB_CW_DOP_07.TabIndex = 12
        Me.LB_CW_DOP_07.Text = "排出場所住所"
        '
        'LB_CW_DOP_05
        '
        Me.LB_CW_DOP_05.AutoSize = True
        Me.LB_CW_DOP_05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_CW_DOP_05.Location = New System.Drawing.Point(14, 96)
        Me.LB_CW_DOP_05.Name = "LB_CW_DOP_05"
        Me.LB_CW_DOP_05.Size = New System.Drawing.Size(25, 12)
        Me.LB_CW_DOP_05.TabIndex = 0
        Me.LB_CW_DOP_05.Text = "TEL"
        '
        'LB_CW_DOP_03
        '
        Me.LB_CW_DOP_03.AutoSize = True
        Me.LB_CW_DOP_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_CW_DOP_03.Location = New System.Drawing.Point(14, 71)
        Me.LB_CW_DOP_03.Name = "LB_CW_DOP_03"
        Me.LB_CW_DOP_03.Size = New System.Drawing.Size(53, 12)
        Me.LB_CW_DOP_03.TabIndex = 4
        Me.LB_CW_DOP_03.Text = "事業者名"
        '
        'LB_CW_DOP_02
        '
        Me.LB_CW_DOP_02.AutoSize = True
        Me.LB_CW_DOP_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_CW_DOP_02.Location = New System.Drawing.Point(14, 46)
        Me.LB_CW_DOP_02.Name = "LB_CW_DOP_02"
        Me.LB_CW_DOP_02.Size = New System.Drawing.Size(29, 12)
        Me.LB_CW_DOP_02.TabIndex = 2
        Me.LB_CW_DOP_02.Text = "住所"
        '
        'LB_CW_DOP_01
        '
        Me.LB_CW_DOP_01.AutoSize = True
        Me.LB_CW_DOP_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_CW_DOP_01.Location = New System.Drawing.Point(14, 21)
        Me.LB_CW_DOP_01.Name = "LB_CW_DOP_01"
        Me.LB_CW_DOP_01.Size = New System.Drawing.Size(17, 12)
        Me.LB_CW_DOP_01.TabIndex = 0
        Me.LB_CW_DOP_01.Text = "〒"
        '
        'GB_CW_Create
        '
        Me.GB_CW_Create.BackColor = System.Drawing.SystemColors.Control
        Me.GB_CW_Create.Border3D = False
        Me.GB_CW_Create.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_Create.BorderColor = System.Drawing.Color.White
        Me.GB_CW_Create.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_Create.BorderWidth = 1
        Me.GB_CW_Create.Controls.Add(Me.Btn_CW_CreateDate)
        Me.GB_CW_Create.Controls.Add(Me.Lbl_CW_CreateDate)
        Me.GB_CW_Create.Controls.Add(Me.Txt_CW_CreateDate)
        Me.GB_CW_Create.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_Create.Location = New System.Drawing.Point(0, 0)
        Me.GB_CW_Create.Name = "GB_CW_Create"
        Me.GB_CW_Create.Size = New System.Drawing.Size(458, 43)
        Me.GB_CW_Create.TabIndex = 0
        Me.GB_CW_Create.TabStop = False
        Me.GB_CW_Create.Text = "伝票作成"
        Me.GB_CW_Create.TextBackStyle = Global.NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.NSDGroupBox_Lower
        '
        'Btn_CW_CreateDate
        '
        Me.Btn_CW_CreateDate.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CW_CreateDate.Image = My.Resources.Resources.T3
        Me.Btn_CW_CreateDate.Location = New System.Drawing.Point(123, 18)
        Me.Btn_CW_CreateDate.Name = "Btn_CW_CreateDate"
        Me.Btn_CW_CreateDate.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CW_CreateDate.TabIndex = 2
        Me.Btn_CW_CreateDate.TabStop = False
        Me.Btn_CW_CreateDate.UseVisualStyleBackColor = True
        '
        'Lbl_CW_CreateDate
        '
        Me.Lbl_CW_CreateDate.AutoSize = True
        Me.Lbl_CW_CreateDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CreateDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_CW_CreateDate.Location = New System.Drawing.Point(14, 21)
        Me.Lbl_CW_CreateDate.Name = "Lbl_CW_CreateDate"
        Me.Lbl_CW_CreateDate.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_CW_CreateDate.TabIndex = 0
        Me.Lbl_CW_CreateDate.Text = "日付"
        '
        'Txt_CW_CreateDate
        '
        Me.Txt_CW_CreateDate.Location = New System.Drawing.Point(49, 17)
        Me.Txt_CW_CreateDate.Name = "Txt_CW_CreateDate"
        Me.Txt_CW_CreateDate.Size = New System.Drawing.Size(74, 19)
        Me.Txt_CW_CreateDate.TabIndex = 1
        Me.Txt_CW_CreateDate.Text = "9999/99/99"
        '
        'GB_Manifest_IndustrialWaste_A_Nonstop2
        '
        Me.GB_Manifest_IndustrialWaste_A_Nonstop2.Border3D = False
        Me.GB_Manifest_IndustrialWaste_A_Nonstop2.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_Manifest_IndustrialWaste_A_Nonstop2.BorderColor = System.Drawing.Color.White
        Me.GB_Manifest_IndustrialWaste_A_Nonstop2.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_Manifest_IndustrialWaste_A_Nonstop2.BorderWidth = 1
        Me.GB_Manifest_IndustrialWaste_A_Nonstop2.Controls.Add(Me.GB_Grant2)
        Me.GB_Manifest_IndustrialWaste_A_Nonstop2.Controls.Add(Me.TabControl2_1)
        Me.GB_Manifest_IndustrialWaste_A_Nonstop2.GBBackColor = System.Drawing.SystemColors.Control
        Me.GB_Manifest_IndustrialWaste_A_Nonstop2.Location = New System.Drawing.Point(1208, 68)
        Me.GB_Manifest_IndustrialWaste_A_Nonstop2.Name = "GB_Manifest_IndustrialWaste_A_Nonstop2"
        Me.GB_Manifest_IndustrialWaste_A_Nonstop2.Size = New System.Drawing.Size(921, 579)
        Me.GB_Manifest_IndustrialWaste_A_Nonstop2.TabIndex = 24
        Me.GB_Manifest_IndustrialWaste_A_Nonstop2.TabStop = False
        Me.GB_Manifest_IndustrialWaste_A_Nonstop2.Text = "産業廃棄物管理票（マニフェスト） 直行用"
        Me.GB_Manifest_IndustrialWaste_A_Nonstop2.TextBackStyle = Global.NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.NSDGroupBox_Lower
        '
        'GB_Grant2
        '
        Me.GB_Grant2.BackColor = System.Drawing.SystemColors.Control
        Me.GB_Grant2.Border3D = False
        Me.GB_Grant2.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_Grant2.BorderColor = System.Drawing.Color.White
        Me.GB_Grant2.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_Grant2.BorderWidth = 1
        Me.GB_Grant2.Controls.Add(Me.Txt_Nonstop2_2)
        Me.GB_Grant2.Controls.Add(Me.Lbl_Nonstop2_2)
        Me.GB_Grant2.Controls.Add(Me.Txt_Nonstop2_4)
        Me.GB_Grant2.Controls.Add(Me.Lbl_Nonstop2_4)
        Me.GB_Grant2.Controls.Add(Me.Txt_Nonstop2_3)
        Me.GB_Grant2.Controls.Add(Me.Lbl_Nonstop2_3)
        Me.GB_Grant2.Controls.Add(Me.Btn_Nonstop2_1)
        Me.GB_Grant2.Controls.Add(Me.Lbl_Nonstop2_1)
        Me.GB_Grant2.Controls.Add(Me.Txt_Nonstop2_1)
        Me.GB_Grant2.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_Grant2.Location = New System.Drawing.Point(0, 0)
        Me.GB_Grant2.Name = "GB_Grant2"
        Me.GB_Grant2.Size = New System.Drawing.Size(921, 43)
        Me.GB_Grant2.TabIndex = 0
        Me.GB_Grant2.TabStop = False
        Me.GB_Grant2.Text = "交付"
        Me.GB_Grant2.TextBackStyle = Global.NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.NSDGroupBox_Lower
        '
        'Txt_Nonstop2_2
        '
        Me.Txt_Nonstop2_2.Location = New System.Drawing.Point(214, 17)
        Me.Txt_Nonstop2_2.Name = "Txt_Nonstop2_2"
        Me.Txt_Nonstop2_2.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Nonstop2_2.TabIndex = 4
        Me.Txt_Nonstop2_2.Text = "12345678901"
        '
        'Lbl_Nonstop2_2
        '
        Me.Lbl_Nonstop2_2.AutoSize = True
        Me.Lbl_Nonstop2_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_2.Location = New System.Drawing.Point(156, 20)
        Me.Lbl_Nonstop2_2.Name = "Lbl_Nonstop2_2"
        Me.Lbl_Nonstop2_2.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop2_2.TabIndex = 3
        Me.Lbl_Nonstop2_2.Text = "交付番号"
        '
        'Txt_Nonstop2_4
        '
        Me.Txt_Nonstop2_4.Location = New System.Drawing.Point(524, 17)
        Me.Txt_Nonstop2_4.Name = "Txt_Nonstop2_4"
        Me.Txt_Nonstop2_4.Size = New System.Drawing.Size(118, 19)
        Me.Txt_Nonstop2_4.TabIndex = 8
        '
        'Lbl_Nonstop2_4
        '
        Me.Lbl_Nonstop2_4.AutoSize = True
        Me.Lbl_Nonstop2_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_4.Location = New System.Drawing.Point(454, 20)
        Me.Lbl_Nonstop2_4.Name = "Lbl_Nonstop2_4"
        Me.Lbl_Nonstop2_4.Size = New System.Drawing.Size(65, 12)
        Me.Lbl_Nonstop2_4.TabIndex = 7
        Me.Lbl_Nonstop2_4.Text = "交付担当者"
        '
        'Txt_Nonstop2_3
        '
        Me.Txt_Nonstop2_3.Location = New System.Drawing.Point(375, 17)
        Me.Txt_Nonstop2_3.Name = "Txt_Nonstop2_3"
        Me.Txt_Nonstop2_3.Size = New System.Drawing.Size(58, 19)
        Me.Txt_Nonstop2_3.TabIndex = 6
        Me.Txt_Nonstop2_3.Text = "99999999"
        '
        'Lbl_Nonstop2_3
        '
        Me.Lbl_Nonstop2_3.AutoSize = True
        Me.Lbl_Nonstop2_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_3.Location = New System.Drawing.Point(316, 20)
        Me.Lbl_Nonstop2_3.Name = "Lbl_Nonstop2_3"
        Me.Lbl_Nonstop2_3.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop2_3.TabIndex = 5
        Me.Lbl_Nonstop2_3.Text = "整理番号"
        '
        'Btn_Nonstop2_1
        '
        Me.Btn_Nonstop2_1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop2_1.Image = My.Resources.Resources.T3
        Me.Btn_Nonstop2_1.Location = New System.Drawing.Point(117, 18)
        Me.Btn_Nonstop2_1.Name = "Btn_Nonstop2_1"
        Me.Btn_Nonstop2_1.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop2_1.TabIndex = 2
        Me.Btn_Nonstop2_1.TabStop = False
        Me.Btn_Nonstop2_1.UseVisualStyleBackColor = True
        '
        'Lbl_Nonstop2_1
        '
        Me.Lbl_Nonstop2_1.AutoSize = True
        Me.Lbl_Nonstop2_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_1.Location = New System.Drawing.Point(6, 20)
        Me.Lbl_Nonstop2_1.Name = "Lbl_Nonstop2_1"
        Me.Lbl_Nonstop2_1.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop2_1.TabIndex = 0
        Me.Lbl_Nonstop2_1.Text = "日付"
        '
        'Txt_Nonstop2_1
        '
        Me.Txt_Nonstop2_1.Location = New System.Drawing.Point(41, 17)
        Me.Txt_Nonstop2_1.Name = "Txt_Nonstop2_1"
        Me.Txt_Nonstop2_1.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Nonstop2_1.TabIndex = 1
        Me.Txt_Nonstop2_1.Text = "9999/99/99"
        '
        'TabControl2_1
        '
        Me.TabControl2_1.Controls.Add(Me.TabPage2_1)
        Me.TabControl2_1.Controls.Add(Me.TabPage2_2)
        Me.TabControl2_1.Controls.Add(Me.TabPage2_3)
        Me.TabControl2_1.Controls.Add(Me.TabPage2_4)
        Me.TabControl2_1.Controls.Add(Me.TabPage2_5)
        Me.TabControl2_1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl2_1.Location = New System.Drawing.Point(0, 49)
        Me.TabControl2_1.Name = "TabControl2_1"
        Me.TabControl2_1.SelectedIndex = 0
        Me.TabControl2_1.Size = New System.Drawing.Size(921, 524)
        Me.TabControl2_1.TabIndex = 1
        '
        'TabPage2_1
        '
        Me.TabPage2_1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2_1.Controls.Add(Me.GB_A_Nonstop2_1)
        Me.TabPage2_1.Controls.Add(Me.GB_A_Nonstop2_2)
        Me.TabPage2_1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2_1.Name = "TabPage2_1"
        Me.TabPage2_1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2_1.Size = New System.Drawing.Size(913, 498)
        Me.TabPage2_1.TabIndex = 0
        Me.TabPage2_1.Text = "事業者"
        '
        'GB_A_Nonstop2_1
        '
        Me.GB_A_Nonstop2_1.Border3D = False
        Me.GB_A_Nonstop2_1.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop2_1.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop2_1.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop2_1.BorderWidth = 1
        Me.GB_A_Nonstop2_1.Controls.Add(Me.Txt_Nonstop2_9)
        Me.GB_A_Nonstop2_1.Controls.Add(Me.Txt_Nonstop2_8)
        Me.GB_A_Nonstop2_1.Controls.Add(Me.Lbl_Nonstop2_8)
        Me.GB_A_Nonstop2_1.Controls.Add(Me.Txt_Nonstop2_7)
        Me.GB_A_Nonstop2_1.Controls.Add(Me.Lbl_Nonstop2_7)
        Me.GB_A_Nonstop2_1.Controls.Add(Me.Txt_Nonstop2_6)
        Me.GB_A_Nonstop2_1.Controls.Add(Me.Lbl_Nonstop2_6)
        Me.GB_A_Nonstop2_1.Controls.Add(Me.Txt_Nonstop2_5)
        Me.GB_A_Nonstop2_1.Controls.Add(Me.Lbl_Nonstop2_5)
        Me.GB_A_Nonstop2_1.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop2_1.Location = New System.Drawing.Point(17, 9)
        Me.GB_A_Nonstop2_1.Name = "GB_A_Nonstop2_1"
        Me.GB_A_Nonstop2_1.Size = New System.Drawing.Size(430, 115)
        Me.GB_A_Nonstop2_1.TabIndex = 1
        Me.GB_A_Nonstop2_1.TabStop = False
        Me.GB_A_Nonstop2_1.Text = "事業者(排出者)"
        Me.GB_A_Nonstop2_1.TextBackStyle = Global.NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.NSDGroupBox_Lower
        '
        'Txt_Nonstop2_9
        '
        Me.Txt_Nonstop2_9.Location = New System.Drawing.Point(89, 88)
        Me.Txt_Nonstop2_9.Name = "Txt_Nonstop2_9"
        Me.Txt_Nonstop2_9.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Nonstop2_9.TabIndex = 17
        '
        'Txt_Nonstop2_8
        '
        Me.Txt_Nonstop2_8.Location = New System.Drawing.Point(89, 67)
        Me.Txt_Nonstop2_8.Name = "Txt_Nonstop2_8"
        Me.Txt_Nonstop2_8.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Nonstop2_8.TabIndex = 16
        Me.Txt_Nonstop2_8.Text = "見本県見本市見本町1-1"
        '
        'Lbl_Nonstop2_8
        '
        Me.Lbl_Nonstop2_8.AutoSize = True
        Me.Lbl_Nonstop2_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_8.Location = New System.Drawing.Point(8, 72)
        Me.Lbl_Nonstop2_8.Name = "Lbl_Nonstop2_8"
        Me.Lbl_Nonstop2_8.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop2_8.TabIndex = 15
        Me.Lbl_Nonstop2_8.Text = "住所"
        '
        'Txt_Nonstop2_7
        '
        Me.Txt_Nonstop2_7.Location = New System.Drawing.Point(234, 41)
        Me.Txt_Nonstop2_7.Name = "Txt_Nonstop2_7"
        Me.Txt_Nonstop2_7.Size = New System.Drawing.Size(183, 19)
        Me.Txt_Nonstop2_7.TabIndex = 11
        Me.Txt_Nonstop2_7.Text = "000-000-0000 0000"
        '
        'Lbl_Nonstop2_7
        '
        Me.Lbl_Nonstop2_7.AutoSize = True
        Me.Lbl_Nonstop2_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_7.Location = New System.Drawing.Point(175, 44)
        Me.Lbl_Nonstop2_7.Name = "Lbl_Nonstop2_7"
        Me.Lbl_Nonstop2_7.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop2_7.TabIndex = 10
        Me.Lbl_Nonstop2_7.Text = "電話番号"
        '
        'Txt_Nonstop2_6
        '
        Me.Txt_Nonstop2_6.Location = New System.Drawing.Point(89, 41)
        Me.Txt_Nonstop2_6.Name = "Txt_Nonstop2_6"
        Me.Txt_Nonstop2_6.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Nonstop2_6.TabIndex = 9
        Me.Txt_Nonstop2_6.Text = "999-9999"
        '
        'Lbl_Nonstop2_6
        '
        Me.Lbl_Nonstop2_6.AutoSize = True
        Me.Lbl_Nonstop2_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_6.Location = New System.Drawing.Point(8, 44)
        Me.Lbl_Nonstop2_6.Name = "Lbl_Nonstop2_6"
        Me.Lbl_Nonstop2_6.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Nonstop2_6.TabIndex = 8
        Me.Lbl_Nonstop2_6.Text = "〒"
        '
        'Txt_Nonstop2_5
        '
        Me.Txt_Nonstop2_5.Location = New System.Drawing.Point(89, 17)
        Me.Txt_Nonstop2_5.Name = "Txt_Nonstop2_5"
        Me.Txt_Nonstop2_5.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Nonstop2_5.TabIndex = 7
        '
        'Lbl_Nonstop2_5
        '
        Me.Lbl_Nonstop2_5.AutoSize = True
        Me.Lbl_Nonstop2_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_5.Location = New System.Drawing.Point(8, 20)
        Me.Lbl_Nonstop2_5.Name = "Lbl_Nonstop2_5"
        Me.Lbl_Nonstop2_5.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_Nonstop2_5.TabIndex = 6
        Me.Lbl_Nonstop2_5.Text = "氏名又は名称"
        '
        'GB_A_Nonstop2_2
        '
        Me.GB_A_Nonstop2_2.Border3D = False
        Me.GB_A_Nonstop2_2.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop2_2.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop2_2.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop2_2.BorderWidth = 1
        Me.GB_A_Nonstop2_2.Controls.Add(Me.Txt_Nonstop2_14)
        Me.GB_A_Nonstop2_2.Controls.Add(Me.Txt_Nonstop2_13)
        Me.GB_A_Nonstop2_2.Controls.Add(Me.Lbl_Nonstop2_12)
        Me.GB_A_Nonstop2_2.Controls.Add(Me.Txt_Nonstop2_12)
        Me.GB_A_Nonstop2_2.Controls.Add(Me.Lbl_Nonstop2_11)
        Me.GB_A_Nonstop2_2.Controls.Add(Me.Txt_Nonstop2_11)
        Me.GB_A_Nonstop2_2.Controls.Add(Me.Lbl_Nonstop2_10)
        Me.GB_A_Nonstop2_2.Controls.Add(Me.Txt_Nonstop2_10)
        Me.GB_A_Nonstop2_2.Controls.Add(Me.Lbl_Nonstop2_9)
        Me.GB_A_Nonstop2_2.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop2_2.Location = New System.Drawing.Point(17, 129)
        Me.GB_A_Nonstop2_2.Name = "GB_A_Nonstop2_2"
        Me.GB_A_Nonstop2_2.Size = New System.Drawing.Size(430, 115)
        Me.GB_A_Nonstop2_2.TabIndex = 2
        Me.GB_A_Nonstop2_2.TabStop = False
        Me.GB_A_Nonstop2_2.Text = "事業場(排出事業場)"
        Me.GB_A_Nonstop2_2.TextBackStyle = Global.NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.NSDGroupBox_Lower
        '
        'Txt_Nonstop2_14
        '
        Me.Txt_Nonstop2_14.Location = New System.Drawing.Point(89, 88)
        Me.Txt_Nonstop2_14.Name = "Txt_Nonstop2_14"
        Me.Txt_Nonstop2_14.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Nonstop2_14.TabIndex = 8
        '
        'Txt_Nonstop2_13
        '
        Me.Txt_Nonstop2_13.Location = New System.Drawing.Point(89, 67)
        Me.Txt_Nonstop2_13.Name = "Txt_Nonstop2_13"
        Me.Txt_Nonstop2_13.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Nonstop2_13.TabIndex = 7
        Me.Txt_Nonstop2_13.Text = "見本県見本市見本町1-1"
        '
        'Lbl_Nonstop2_12
        '
        Me.Lbl_Nonstop2_12.AutoSize = True
        Me.Lbl_Nonstop2_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_12.Location = New System.Drawing.Point(8, 72)
        Me.Lbl_Nonstop2_12.Name = "Lbl_Nonstop2_12"
        Me.Lbl_Nonstop2_12.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Nonstop2_12.TabIndex = 6
        Me.Lbl_Nonstop2_12.Text = "所在地"
        '
        'Txt_Nonstop2_12
        '
        Me.Txt_Nonstop2_12.Location = New System.Drawing.Point(234, 41)
        Me.Txt_Nonstop2_12.Name = "Txt_Nonstop2_12"
        Me.Txt_Nonstop2_12.Size = New System.Drawing.Size(183, 19)
        Me.Txt_Nonstop2_12.TabIndex = 5
        Me.Txt_Nonstop2_12.Text = "000-000-0000 0000"
        '
        'Lbl_Nonstop2_11
        '
        Me.Lbl_Nonstop2_11.AutoSize = True
        Me.Lbl_Nonstop2_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_11.Location = New System.Drawing.Point(175, 44)
        Me.Lbl_Nonstop2_11.Name = "Lbl_Nonstop2_11"
        Me.Lbl_Nonstop2_11.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop2_11.TabIndex = 4
        Me.Lbl_Nonstop2_11.Text = "電話番号"
        '
        'Txt_Nonstop2_11
        '
        Me.Txt_Nonstop2_11.Location = New System.Drawing.Point(89, 41)
        Me.Txt_Nonstop2_11.Name = "Txt_Nonstop2_11"
        Me.Txt_Nonstop2_11.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Nonstop2_11.TabIndex = 3
        Me.Txt_Nonstop2_11.Text = "999-9999"
        '
        'Lbl_Nonstop2_10
        '
        Me.Lbl_Nonstop2_10.AutoSize = True
        Me.Lbl_Nonstop2_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_10.Location = New System.Drawing.Point(8, 44)
        Me.Lbl_Nonstop2_10.Name = "Lbl_Nonstop2_10"
        Me.Lbl_Nonstop2_10.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Nonstop2_10.TabIndex = 2
        Me.Lbl_Nonstop2_10.Text = "〒"
        '
        'Txt_Nonstop2_10
        '
        Me.Txt_Nonstop2_10.Location = New System.Drawing.Point(89, 17)
        Me.Txt_Nonstop2_10.Name = "Txt_Nonstop2_10"
        Me.Txt_Nonstop2_10.Size = New System.Drawing.Size(328, 19)
        Me.Txt_Nonstop2_10.TabIndex = 1
        '
        'Lbl_Nonstop2_9
        '
        Me.Lbl_Nonstop2_9.AutoSize = True
        Me.Lbl_Nonstop2_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop2_9.Location = New System.Drawing.Point(8, 19)
        Me.Lbl_Nonstop2_9.Name = "Lbl_Nonstop2_9"
        Me.Lbl_Nonstop2_9.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop2_9.TabIndex = 0
        Me.Lbl_Nonstop2_9.Text = "名称"
        '
        'TabPage2_2
        '
        Me.TabPage2_2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2_2.Controls.Add(Me.GB_A_Nonstop2_3)
        Me.TabPage2_2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2_2.Name = "TabPage2_2"
        Me.TabPage2_2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2_2.Size = New System.Drawing.Size(913, 498)
        Me.TabPage2_2.TabIndex = 1
        Me.TabPage2_2.Text = "産業廃棄物"
        '
        'GB_A_Nonstop2_3
        '
        Me.GB_A_Nonstop2_3.Border3D = False
        Me.GB_A_Nonstop2_3.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop2_3.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop2_3.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop2_3.BorderWidth = 1
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Txt_Nonstop2_32)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Txt_Nonstop2_31)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Txt_Nonstop2_30)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Chk_IndustrialWaste2_Kind3_4)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Chk_IndustrialWaste2_Kind3_3)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Chk_IndustrialWaste2_Kind3_2)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Chk_IndustrialWaste2_Kind3_1)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.GB_A_Nonstop2_5)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.GB_A_Nonstop2_4)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Lbl_Nonstop2_18)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Txt_Nonstop2_29)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Txt_Nonstop2_28)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Lbl_Nonstop2_17)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Txt_Nonstop2_27)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Txt_Nonstop2_26)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Lbl_Nonstop2_16)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Txt_Nonstop2_25)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Lbl_Nonstop2_15)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Txt_Nonstop2_24)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Txt_Nonstop2_23)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Lbl_Nonstop2_14)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Txt_Nonstop2_22)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Txt_Nonstop2_21)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Lbl_Nonstop2_13)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Chk_IndustrialWaste2_Kind2)
        Me.GB_A_Nonstop2_3.Controls.Add(Me.Chk_IndustrialWaste2_Kind1)
        Me.GB_A_Nonstop2_3.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop2_3.Location = New System.Drawing.Point(17, 9)
        Me.GB_A_Nonstop2_3.Name = "GB_A_Nonstop2_3"
        Me.GB_A_Nonstop2_3.Size = New System.Drawing.Size(877, 485)
        Me.GB_A_Nonstop2_3.TabIndex = 0
        Me.GB_A_Nonstop2_3.TabStop = False
        Me.GB_A_Nonstop2_3.Text = "産業廃棄物"
        Me.GB_A_Nonstop2_3.TextBackStyle = Global.NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.NSDGroupBox_Lower
        '
        'Txt_Nonstop2_32
        '
        Me.Txt_Nonstop2_32.Location = New System.Drawing.Point(177, 439)
        Me.Txt_Nonstop2_32.Name = "Txt_Nonstop2_32"
        Me.Txt_Nonstop2_32.Size = New System.Drawing.Size(171, 19)
        Me.Txt_Nonstop2_32.TabIndex = 21
        '
        'Txt_Nonstop2_31
        '
        Me.Txt_Nonstop2_31.Location = New System.Drawing.Point(177, 418)
        Me.Txt_Nonstop2_31.Name = "Txt_Nonstop2_31"
        Me.Txt_Nonstop2_31.Size = New System.Drawing.Size(171, 19)
        Me.Txt_Nonstop2_31.TabIndex = 20
        '
        'Txt_Nonstop2_30
        '
        Me.Txt_Nonstop2_30.Location = New System.Drawing.Point(177, 397)
        Me.Txt_Nonstop2_30.Name = "Txt_Nonstop2_30"
        Me.Txt_Nonstop2_30.Size = New System.Drawing.Size(171, 19)
        Me.Txt_Nonstop2_30.TabIndex = 19
        '
        'Chk_IndustrialWaste2_Kind3_4
        '
        Me.Chk_IndustrialWaste2_Kind3_4.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind3_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind3_4.Location = New System.Drawing.Point(11, 463)
        Me.Chk_IndustrialWaste2_Kind3_4.Name = "Chk_IndustrialWaste2_Kind3_4"
        Me.Chk_IndustrialWaste2_Kind3_4.Size = New System.Drawing.Size(108, 16)
        Me.Chk_IndustrialWaste2_Kind3_4.TabIndex = 25
        Me.Chk_IndustrialWaste2_Kind3_4.Text = "特定産業廃棄物"
        Me.Chk_IndustrialWaste2_Kind3_4.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind3_3
        '
        Me.Chk_IndustrialWaste2_Kind3_3.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind3_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind3_3.Location = New System.Drawing.Point(11, 441)
        Me.Chk_IndustrialWaste2_Kind3_3.Name = "Chk_IndustrialWaste2_Kind3_3"
        Me.Chk_IndustrialWaste2_Kind3_3.Size = New System.Drawing.Size(132, 16)
        Me.Chk_IndustrialWaste2_Kind3_3.TabIndex = 24
        Me.Chk_IndustrialWaste2_Kind3_3.Text = "石綿含有産業廃棄物"
        Me.Chk_IndustrialWaste2_Kind3_3.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind3_2
        '
        Me.Chk_IndustrialWaste2_Kind3_2.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind3_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind3_2.Location = New System.Drawing.Point(11, 422)
        Me.Chk_IndustrialWaste2_Kind3_2.Name = "Chk_IndustrialWaste2_Kind3_2"
        Me.Chk_IndustrialWaste2_Kind3_2.Size = New System.Drawing.Size(123, 16)
        Me.Chk_IndustrialWaste2_Kind3_2.TabIndex = 23
        Me.Chk_IndustrialWaste2_Kind3_2.Text = "水銀含有ばいじん等"
        Me.Chk_IndustrialWaste2_Kind3_2.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste2_Kind3_1
        '
        Me.Chk_IndustrialWaste2_Kind3_1.AutoSize = True
        Me.Chk_IndustrialWaste2_Kind3_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste2_Kind3_1.Location = New System.Drawing.Point(11, 400)
        Me.Chk_IndustrialWaste2_Kind3_1.Name = "Chk_IndustrialWaste2_Kind3_1"
        Me.Chk_IndustrialWaste2_Kind3_1.Size = New System.Drawing.Size(156, 16)
        Me.Chk_IndustrialWaste2_Kind3_1.TabIndex = 22
        Me.Chk_IndustrialWaste2_Kind3_1.Text = "水銀使用製品産業廃棄物"
        Me.Chk_IndustrialWaste2_Kind3_1.UseVisualStyleBackColor = False
        '
        'GB_A_Nonstop2_5
        '
        Me.GB_A_Nonstop2_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop2_5.Border3D = False
    End Sub


End Class

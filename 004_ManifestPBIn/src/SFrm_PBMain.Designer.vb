Partial Class SFrm_PBMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SFrm_PBMain))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.TSMI_File = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_Write = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_New = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMI_End = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_Visible = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_InputTxtSize = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_InputTxtSize_01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_InputTxtSize_02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_InputTxtSize_03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_InputTxtSize_04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_InputTxtSize_05 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_InputTxtSize_06 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_DispColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMI_DispSize = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_Size_Normal = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_Size_Middle = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_Size_Large = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_Tool = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_ChangeNo = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_HELP = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_HELP_Contents = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMI_HELP_HP = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMI_HELP_Version = New System.Windows.Forms.ToolStripMenuItem()
        Me.Lbl_WriteCount = New System.Windows.Forms.Label()
        Me.Btn_Write = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GB_Search = New NSDGroupBox.NSDGroupBox()
        Me.P_Search = New System.Windows.Forms.Panel()
        Me.P_NUD = New System.Windows.Forms.Panel()
        Me.NUD_DispData = New System.Windows.Forms.NumericUpDown()
        Me.Btn_FirstData = New System.Windows.Forms.Button()
        Me.Btn_NextData = New System.Windows.Forms.Button()
        Me.Btn_BeforeData = New System.Windows.Forms.Button()
        Me.Lbl_MaxDataCount = New System.Windows.Forms.Label()
        Me.Btn_LastData = New System.Windows.Forms.Button()
        Me.Txt_Search05 = New System.Windows.Forms.TextBox()
        Me.Txt_Search04 = New System.Windows.Forms.TextBox()
        Me.Txt_Search03 = New System.Windows.Forms.TextBox()
        Me.Txt_Search02 = New System.Windows.Forms.TextBox()
        Me.Cmb_SearchKeyName = New System.Windows.Forms.ComboBox()
        Me.Txt_Search01 = New System.Windows.Forms.TextBox()
        Me.Btn_HelpList = New System.Windows.Forms.Button()
        Me.GB_Main = New NSDGroupBox.NSDGroupBox()
        Me.Lbl_ZipCode = New System.Windows.Forms.Label()
        Me.Txt_LastWriteDay = New System.Windows.Forms.TextBox()
        Me.Lbl_LastWriteDay = New System.Windows.Forms.Label()
        Me.Btn_Gyousyu_Write = New System.Windows.Forms.Button()
        Me.Btn_Gyousyu = New System.Windows.Forms.Button()
        Me.Lbl_Collection_No = New System.Windows.Forms.Label()
        Me.Lbl_DE_Place_No = New System.Windows.Forms.Label()
        Me.Lbl_Gyousyu = New System.Windows.Forms.Label()
        Me.Txt_Collection_No = New System.Windows.Forms.TextBox()
        Me.Txt_DE_Place_No = New System.Windows.Forms.TextBox()
        Me.Txt_Gyousyu = New System.Windows.Forms.TextBox()
        Me.Btn_ZipCode = New System.Windows.Forms.Button()
        Me.Btn_KanaName = New System.Windows.Forms.Button()
        Me.Btn_Memo = New System.Windows.Forms.Button()
        Me.Btn_Mail = New System.Windows.Forms.Button()
        Me.Btn_Web = New System.Windows.Forms.Button()
        Me.Lbl_EMail = New System.Windows.Forms.Label()
        Me.Txt_EMail = New System.Windows.Forms.TextBox()
        Me.Lbl_URL = New System.Windows.Forms.Label()
        Me.Txt_URL = New System.Windows.Forms.TextBox()
        Me.Txt_Memo = New System.Windows.Forms.TextBox()
        Me.Lbl_Memo = New System.Windows.Forms.Label()
        Me.Lbl_EditKind = New System.Windows.Forms.Label()
        Me.Cmb_UseKind = New System.Windows.Forms.ComboBox()
        Me.Txt_UseKind = New System.Windows.Forms.TextBox()
        Me.Lbl_UseKind = New System.Windows.Forms.Label()
        Me.Txt_TelNo1 = New System.Windows.Forms.TextBox()
        Me.Txt_KanaName = New System.Windows.Forms.TextBox()
        Me.Lbl_Name = New System.Windows.Forms.Label()
        Me.Lbl_PersonalName = New System.Windows.Forms.Label()
        Me.Lbl_No = New System.Windows.Forms.Label()
        Me.Txt_No = New System.Windows.Forms.TextBox()
        Me.Txt_Bunrui = New System.Windows.Forms.TextBox()
        Me.Lbl_Address = New System.Windows.Forms.Label()
        Me.Txt_TelNo2 = New System.Windows.Forms.TextBox()
        Me.Lbl_TelNo1 = New System.Windows.Forms.Label()
        Me.Txt_FaxNo = New System.Windows.Forms.TextBox()
        Me.Lbl_FaxNo = New System.Windows.Forms.Label()
        Me.Lbl_TelNo2 = New System.Windows.Forms.Label()
        Me.Txt_Address2 = New System.Windows.Forms.TextBox()
        Me.Txt_Name = New System.Windows.Forms.TextBox()
        Me.Txt_Address1 = New System.Windows.Forms.TextBox()
        Me.Lbl_Bunrui = New System.Windows.Forms.Label()
        Me.Txt_ZipCode = New System.Windows.Forms.TextBox()
        Me.Txt_PersonalName = New System.Windows.Forms.TextBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GB_Search.SuspendLayout()
        Me.P_Search.SuspendLayout()
        Me.P_NUD.SuspendLayout()
        CType(Me.NUD_DispData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_Main.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 691)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(560, 23)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 9
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 18)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_File, Me.TSMI_Visible, Me.TSMI_Tool, Me.TSMI_HELP})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(560, 24)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "ファイル(&F)"
        '
        'TSMI_File
        '
        Me.TSMI_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_Write, Me.TSMI_New, Me.ToolStripSeparator1, Me.TSMI_End})
        Me.TSMI_File.Name = "TSMI_File"
        Me.TSMI_File.Size = New System.Drawing.Size(67, 20)
        Me.TSMI_File.Text = "ファイル(&F)"
        '
        'TSMI_Write
        '
        Me.TSMI_Write.Name = "TSMI_Write"
        Me.TSMI_Write.Size = New System.Drawing.Size(117, 22)
        Me.TSMI_Write.Text = "登録(&W)"
        '
        'TSMI_New
        '
        Me.TSMI_New.Name = "TSMI_New"
        Me.TSMI_New.Size = New System.Drawing.Size(117, 22)
        Me.TSMI_New.Text = "新規(&N)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(114, 6)
        '
        'TSMI_End
        '
        Me.TSMI_End.Name = "TSMI_End"
        Me.TSMI_End.Size = New System.Drawing.Size(117, 22)
        Me.TSMI_End.Text = "終了(&X)"
        '
        'TSMI_Visible
        '
        Me.TSMI_Visible.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_InputTxtSize, Me.TSMI_DispColor, Me.ToolStripSeparator2, Me.TSMI_DispSize})
        Me.TSMI_Visible.Name = "TSMI_Visible"
        Me.TSMI_Visible.Size = New System.Drawing.Size(58, 20)
        Me.TSMI_Visible.Text = "表示(&V)"
        '
        'TSMI_InputTxtSize
        '
        Me.TSMI_InputTxtSize.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_InputTxtSize_01, Me.TSMI_InputTxtSize_02, Me.TSMI_InputTxtSize_03, Me.TSMI_InputTxtSize_04, Me.TSMI_InputTxtSize_05, Me.TSMI_InputTxtSize_06})
        Me.TSMI_InputTxtSize.Name = "TSMI_InputTxtSize"
        Me.TSMI_InputTxtSize.Size = New System.Drawing.Size(182, 22)
        Me.TSMI_InputTxtSize.Text = "入力テキストのサイズ(&I)"
        '
        'TSMI_InputTxtSize_01
        '
        Me.TSMI_InputTxtSize_01.Name = "TSMI_InputTxtSize_01"
        Me.TSMI_InputTxtSize_01.Size = New System.Drawing.Size(114, 22)
        Me.TSMI_InputTxtSize_01.Text = "標準"
        '
        'TSMI_InputTxtSize_02
        '
        Me.TSMI_InputTxtSize_02.Name = "TSMI_InputTxtSize_02"
        Me.TSMI_InputTxtSize_02.Size = New System.Drawing.Size(114, 22)
        Me.TSMI_InputTxtSize_02.Text = "01Point"
        '
        'TSMI_InputTxtSize_03
        '
        Me.TSMI_InputTxtSize_03.Name = "TSMI_InputTxtSize_03"
        Me.TSMI_InputTxtSize_03.Size = New System.Drawing.Size(114, 22)
        Me.TSMI_InputTxtSize_03.Text = "02Point"
        '
        'TSMI_InputTxtSize_04
        '
        Me.TSMI_InputTxtSize_04.Name = "TSMI_InputTxtSize_04"
        Me.TSMI_InputTxtSize_04.Size = New System.Drawing.Size(114, 22)
        Me.TSMI_InputTxtSize_04.Text = "03Point"
        '
        'TSMI_InputTxtSize_05
        '
        Me.TSMI_InputTxtSize_05.Name = "TSMI_InputTxtSize_05"
        Me.TSMI_InputTxtSize_05.Size = New System.Drawing.Size(114, 22)
        Me.TSMI_InputTxtSize_05.Text = "04Point"
        '
        'TSMI_InputTxtSize_06
        '
        Me.TSMI_InputTxtSize_06.Name = "TSMI_InputTxtSize_06"
        Me.TSMI_InputTxtSize_06.Size = New System.Drawing.Size(114, 22)
        Me.TSMI_InputTxtSize_06.Text = "05Point"
        '
        'TSMI_DispColor
        '
        Me.TSMI_DispColor.Name = "TSMI_DispColor"
        Me.TSMI_DispColor.Size = New System.Drawing.Size(182, 22)
        Me.TSMI_DispColor.Text = "色の設定(&C)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(179, 6)
        '
        'TSMI_DispSize
        '
        Me.TSMI_DispSize.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_Size_Normal, Me.TSMI_Size_Middle, Me.TSMI_Size_Large})
        Me.TSMI_DispSize.Name = "TSMI_DispSize"
        Me.TSMI_DispSize.Size = New System.Drawing.Size(182, 22)
        Me.TSMI_DispSize.Text = "画面サイズ(&S)"
        '
        'TSMI_Size_Normal
        '
        Me.TSMI_Size_Normal.Name = "TSMI_Size_Normal"
        Me.TSMI_Size_Normal.Size = New System.Drawing.Size(98, 22)
        Me.TSMI_Size_Normal.Text = "標準"
        '
        'TSMI_Size_Middle
        '
        Me.TSMI_Size_Middle.Name = "TSMI_Size_Middle"
        Me.TSMI_Size_Middle.Size = New System.Drawing.Size(98, 22)
        Me.TSMI_Size_Middle.Text = "中"
        '
        'TSMI_Size_Large
        '
        Me.TSMI_Size_Large.Name = "TSMI_Size_Large"
        Me.TSMI_Size_Large.Size = New System.Drawing.Size(98, 22)
        Me.TSMI_Size_Large.Text = "大"
        '
        'TSMI_Tool
        '
        Me.TSMI_Tool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_ChangeNo})
        Me.TSMI_Tool.Name = "TSMI_Tool"
        Me.TSMI_Tool.Size = New System.Drawing.Size(60, 20)
        Me.TSMI_Tool.Text = "ツール(&T)"
        '
        'TSMI_ChangeNo
        '
        Me.TSMI_ChangeNo.Name = "TSMI_ChangeNo"
        Me.TSMI_ChangeNo.Size = New System.Drawing.Size(126, 22)
        Me.TSMI_ChangeNo.Text = "№変更(&C)"
        '
        'TSMI_HELP
        '
        Me.TSMI_HELP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_HELP_Contents, Me.ToolStripSeparator9, Me.TSMI_HELP_HP, Me.ToolStripSeparator8, Me.TSMI_HELP_Version})
        Me.TSMI_HELP.Name = "TSMI_HELP"
        Me.TSMI_HELP.Size = New System.Drawing.Size(65, 20)
        Me.TSMI_HELP.Text = "ヘルプ(&H)"
        '
        'TSMI_HELP_Contents
        '
        Me.TSMI_HELP_Contents.Name = "TSMI_HELP_Contents"
        Me.TSMI_HELP_Contents.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.TSMI_HELP_Contents.Size = New System.Drawing.Size(241, 22)
        Me.TSMI_HELP_Contents.Text = "ヘルプ(&H)"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(238, 6)
        '
        'TSMI_HELP_HP
        '
        Me.TSMI_HELP_HP.Image = CType(resources.GetObject("TSMI_HELP_HP.Image"), System.Drawing.Image)
        Me.TSMI_HELP_HP.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSMI_HELP_HP.Name = "TSMI_HELP_HP"
        Me.TSMI_HELP_HP.Size = New System.Drawing.Size(241, 22)
        Me.TSMI_HELP_HP.Text = "ミドリ工房のホームページ(&N)"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(238, 6)
        '
        'TSMI_HELP_Version
        '
        Me.TSMI_HELP_Version.Name = "TSMI_HELP_Version"
        Me.TSMI_HELP_Version.Size = New System.Drawing.Size(241, 22)
        Me.TSMI_HELP_Version.Text = "バージョン情報(&A)..."
        '
        'Lbl_WriteCount
        '
        Me.Lbl_WriteCount.AutoSize = True
        Me.Lbl_WriteCount.Location = New System.Drawing.Point(10, 6)
        Me.Lbl_WriteCount.Name = "Lbl_WriteCount"
        Me.Lbl_WriteCount.Size = New System.Drawing.Size(67, 12)
        Me.Lbl_WriteCount.TabIndex = 0
        Me.Lbl_WriteCount.Text = "登録数(n件)"
        '
        'Btn_Write
        '
        Me.Btn_Write.Location = New System.Drawing.Point(497, 3)
        Me.Btn_Write.Name = "Btn_Write"
        Me.Btn_Write.Size = New System.Drawing.Size(56, 19)
        Me.Btn_Write.TabIndex = 1
        Me.Btn_Write.Text = "登録"
        Me.Btn_Write.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.Btn_Write)
        Me.Panel1.Controls.Add(Me.Lbl_WriteCount)
        Me.Panel1.Location = New System.Drawing.Point(0, 92)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(553, 25)
        Me.Panel1.TabIndex = 0
        '
        'GB_Search
        '
        Me.GB_Search.Border3D = False
        Me.GB_Search.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_Search.BorderColor = System.Drawing.Color.White
        Me.GB_Search.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_Search.BorderWidth = 1
        Me.GB_Search.Controls.Add(Me.P_Search)
        Me.GB_Search.Controls.Add(Me.Txt_Search05)
        Me.GB_Search.Controls.Add(Me.Txt_Search04)
        Me.GB_Search.Controls.Add(Me.Txt_Search03)
        Me.GB_Search.Controls.Add(Me.Txt_Search02)
        Me.GB_Search.Controls.Add(Me.Cmb_SearchKeyName)
        Me.GB_Search.Controls.Add(Me.Txt_Search01)
        Me.GB_Search.Controls.Add(Me.Btn_HelpList)
        Me.GB_Search.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_Search.Location = New System.Drawing.Point(6, 29)
        Me.GB_Search.Name = "GB_Search"
        Me.GB_Search.Size = New System.Drawing.Size(547, 63)
        Me.GB_Search.TabIndex = 1
        Me.GB_Search.TabStop = False
        Me.GB_Search.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Auto
        '
        'P_Search
        '
        Me.P_Search.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.P_Search.Controls.Add(Me.P_NUD)
        Me.P_Search.Controls.Add(Me.Btn_FirstData)
        Me.P_Search.Controls.Add(Me.Btn_NextData)
        Me.P_Search.Controls.Add(Me.Btn_BeforeData)
        Me.P_Search.Controls.Add(Me.Lbl_MaxDataCount)
        Me.P_Search.Controls.Add(Me.Btn_LastData)
        Me.P_Search.Location = New System.Drawing.Point(150, 37)
        Me.P_Search.Name = "P_Search"
        Me.P_Search.Size = New System.Drawing.Size(375, 20)
        Me.P_Search.TabIndex = 3
        '
        'P_NUD
        '
        Me.P_NUD.Controls.Add(Me.NUD_DispData)
        Me.P_NUD.Location = New System.Drawing.Point(111, 1)
        Me.P_NUD.Name = "P_NUD"
        Me.P_NUD.Size = New System.Drawing.Size(78, 20)
        Me.P_NUD.TabIndex = 6
        '
        'NUD_DispData
        '
        Me.NUD_DispData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NUD_DispData.ForeColor = System.Drawing.Color.Black
        Me.NUD_DispData.Location = New System.Drawing.Point(0, 0)
        Me.NUD_DispData.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NUD_DispData.Name = "NUD_DispData"
        Me.NUD_DispData.Size = New System.Drawing.Size(78, 19)
        Me.NUD_DispData.TabIndex = 0
        Me.NUD_DispData.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Btn_FirstData
        '
        Me.Btn_FirstData.ForeColor = System.Drawing.Color.Black
        Me.Btn_FirstData.Location = New System.Drawing.Point(1, 0)
        Me.Btn_FirstData.Name = "Btn_FirstData"
        Me.Btn_FirstData.Size = New System.Drawing.Size(56, 19)
        Me.Btn_FirstData.TabIndex = 0
        Me.Btn_FirstData.Text = "|<先頭"
        Me.Btn_FirstData.UseVisualStyleBackColor = True
        '
        'Btn_NextData
        '
        Me.Btn_NextData.ForeColor = System.Drawing.Color.Black
        Me.Btn_NextData.Location = New System.Drawing.Point(271, 0)
        Me.Btn_NextData.Name = "Btn_NextData"
        Me.Btn_NextData.Size = New System.Drawing.Size(47, 19)
        Me.Btn_NextData.TabIndex = 4
        Me.Btn_NextData.Text = "次へ>"
        Me.Btn_NextData.UseVisualStyleBackColor = True
        '
        'Btn_BeforeData
        '
        Me.Btn_BeforeData.ForeColor = System.Drawing.Color.Black
        Me.Btn_BeforeData.Location = New System.Drawing.Point(59, 0)
        Me.Btn_BeforeData.Name = "Btn_BeforeData"
        Me.Btn_BeforeData.Size = New System.Drawing.Size(48, 19)
        Me.Btn_BeforeData.TabIndex = 1
        Me.Btn_BeforeData.Text = "<前へ"
        Me.Btn_BeforeData.UseVisualStyleBackColor = True
        '
        'Lbl_MaxDataCount
        '
        Me.Lbl_MaxDataCount.ForeColor = System.Drawing.Color.Black
        Me.Lbl_MaxDataCount.Location = New System.Drawing.Point(192, 3)
        Me.Lbl_MaxDataCount.Name = "Lbl_MaxDataCount"
        Me.Lbl_MaxDataCount.Size = New System.Drawing.Size(78, 14)
        Me.Lbl_MaxDataCount.TabIndex = 3
        Me.Lbl_MaxDataCount.Text = "/999999"
        '
        'Btn_LastData
        '
        Me.Btn_LastData.ForeColor = System.Drawing.Color.Black
        Me.Btn_LastData.Location = New System.Drawing.Point(321, 0)
        Me.Btn_LastData.Name = "Btn_LastData"
        Me.Btn_LastData.Size = New System.Drawing.Size(53, 19)
        Me.Btn_LastData.TabIndex = 5
        Me.Btn_LastData.Text = "最終>|"
        Me.Btn_LastData.UseVisualStyleBackColor = True
        '
        'Txt_Search05
        '
        Me.Txt_Search05.HideSelection = False
        Me.Txt_Search05.Location = New System.Drawing.Point(553, 87)
        Me.Txt_Search05.Name = "Txt_Search05"
        Me.Txt_Search05.Size = New System.Drawing.Size(260, 19)
        Me.Txt_Search05.TabIndex = 34
        '
        'Txt_Search04
        '
        Me.Txt_Search04.HideSelection = False
        Me.Txt_Search04.Location = New System.Drawing.Point(553, 62)
        Me.Txt_Search04.Name = "Txt_Search04"
        Me.Txt_Search04.Size = New System.Drawing.Size(260, 19)
        Me.Txt_Search04.TabIndex = 33
        '
        'Txt_Search03
        '
        Me.Txt_Search03.HideSelection = False
        Me.Txt_Search03.Location = New System.Drawing.Point(553, 37)
        Me.Txt_Search03.Name = "Txt_Search03"
        Me.Txt_Search03.Size = New System.Drawing.Size(260, 19)
        Me.Txt_Search03.TabIndex = 32
        '
        'Txt_Search02
        '
        Me.Txt_Search02.HideSelection = False
        Me.Txt_Search02.Location = New System.Drawing.Point(553, 16)
        Me.Txt_Search02.Name = "Txt_Search02"
        Me.Txt_Search02.Size = New System.Drawing.Size(260, 19)
        Me.Txt_Search02.TabIndex = 31
        '
        'Cmb_SearchKeyName
        '
        Me.Cmb_SearchKeyName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_SearchKeyName.FormattingEnabled = True
        Me.Cmb_SearchKeyName.Location = New System.Drawing.Point(6, 16)
        Me.Cmb_SearchKeyName.Name = "Cmb_SearchKeyName"
        Me.Cmb_SearchKeyName.Size = New System.Drawing.Size(138, 20)
        Me.Cmb_SearchKeyName.TabIndex = 2
        '
        'Txt_Search01
        '
        Me.Txt_Search01.Location = New System.Drawing.Point(150, 16)
        Me.Txt_Search01.Name = "Txt_Search01"
        Me.Txt_Search01.Size = New System.Drawing.Size(375, 19)
        Me.Txt_Search01.TabIndex = 0
        '
        'Btn_HelpList
        '
        Me.Btn_HelpList.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_HelpList.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_HelpList.Location = New System.Drawing.Point(527, 16)
        Me.Btn_HelpList.Name = "Btn_HelpList"
        Me.Btn_HelpList.Size = New System.Drawing.Size(17, 18)
        Me.Btn_HelpList.TabIndex = 1
        Me.Btn_HelpList.TabStop = False
        Me.Btn_HelpList.UseVisualStyleBackColor = False
        '
        'GB_Main
        '
        Me.GB_Main.Border3D = False
        Me.GB_Main.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_Main.BorderColor = System.Drawing.Color.White
        Me.GB_Main.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_Main.BorderWidth = 1
        Me.GB_Main.Controls.Add(Me.Lbl_ZipCode)
        Me.GB_Main.Controls.Add(Me.Txt_LastWriteDay)
        Me.GB_Main.Controls.Add(Me.Lbl_LastWriteDay)
        Me.GB_Main.Controls.Add(Me.Btn_Gyousyu_Write)
        Me.GB_Main.Controls.Add(Me.Btn_Gyousyu)
        Me.GB_Main.Controls.Add(Me.Lbl_Collection_No)
        Me.GB_Main.Controls.Add(Me.Lbl_DE_Place_No)
        Me.GB_Main.Controls.Add(Me.Lbl_Gyousyu)
        Me.GB_Main.Controls.Add(Me.Txt_Collection_No)
        Me.GB_Main.Controls.Add(Me.Txt_DE_Place_No)
        Me.GB_Main.Controls.Add(Me.Txt_Gyousyu)
        Me.GB_Main.Controls.Add(Me.Btn_ZipCode)
        Me.GB_Main.Controls.Add(Me.Btn_KanaName)
        Me.GB_Main.Controls.Add(Me.Btn_Memo)
        Me.GB_Main.Controls.Add(Me.Btn_Mail)
        Me.GB_Main.Controls.Add(Me.Btn_Web)
        Me.GB_Main.Controls.Add(Me.Lbl_EMail)
        Me.GB_Main.Controls.Add(Me.Txt_EMail)
        Me.GB_Main.Controls.Add(Me.Lbl_URL)
        Me.GB_Main.Controls.Add(Me.Txt_URL)
        Me.GB_Main.Controls.Add(Me.Txt_Memo)
        Me.GB_Main.Controls.Add(Me.Lbl_Memo)
        Me.GB_Main.Controls.Add(Me.Lbl_EditKind)
        Me.GB_Main.Controls.Add(Me.Cmb_UseKind)
        Me.GB_Main.Controls.Add(Me.Txt_UseKind)
        Me.GB_Main.Controls.Add(Me.Lbl_UseKind)
        Me.GB_Main.Controls.Add(Me.Txt_TelNo1)
        Me.GB_Main.Controls.Add(Me.Txt_KanaName)
        Me.GB_Main.Controls.Add(Me.Lbl_Name)
        Me.GB_Main.Controls.Add(Me.Lbl_PersonalName)
        Me.GB_Main.Controls.Add(Me.Lbl_No)
        Me.GB_Main.Controls.Add(Me.Txt_No)
        Me.GB_Main.Controls.Add(Me.Txt_Bunrui)
        Me.GB_Main.Controls.Add(Me.Lbl_Address)
        Me.GB_Main.Controls.Add(Me.Txt_TelNo2)
        Me.GB_Main.Controls.Add(Me.Lbl_TelNo1)
        Me.GB_Main.Controls.Add(Me.Txt_FaxNo)
        Me.GB_Main.Controls.Add(Me.Lbl_FaxNo)
        Me.GB_Main.Controls.Add(Me.Lbl_TelNo2)
        Me.GB_Main.Controls.Add(Me.Txt_Address2)
        Me.GB_Main.Controls.Add(Me.Txt_Name)
        Me.GB_Main.Controls.Add(Me.Txt_Address1)
        Me.GB_Main.Controls.Add(Me.Lbl_Bunrui)
        Me.GB_Main.Controls.Add(Me.Txt_ZipCode)
        Me.GB_Main.Controls.Add(Me.Txt_PersonalName)
        Me.GB_Main.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_Main.Location = New System.Drawing.Point(6, 120)
        Me.GB_Main.Name = "GB_Main"
        Me.GB_Main.Size = New System.Drawing.Size(547, 568)
        Me.GB_Main.TabIndex = 0
        Me.GB_Main.TabStop = False
        Me.GB_Main.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Auto
        '
        'Lbl_ZipCode
        '
        Me.Lbl_ZipCode.AutoSize = True
        Me.Lbl_ZipCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_ZipCode.Location = New System.Drawing.Point(11, 126)
        Me.Lbl_ZipCode.Name = "Lbl_ZipCode"
        Me.Lbl_ZipCode.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_ZipCode.TabIndex = 9
        Me.Lbl_ZipCode.Text = "郵便番号(&D)："
        '
        'Txt_LastWriteDay
        '
        Me.Txt_LastWriteDay.Location = New System.Drawing.Point(139, 539)
        Me.Txt_LastWriteDay.Name = "Txt_LastWriteDay"
        Me.Txt_LastWriteDay.Size = New System.Drawing.Size(74, 19)
        Me.Txt_LastWriteDay.TabIndex = 42
        '
        'Lbl_LastWriteDay
        '
        Me.Lbl_LastWriteDay.AutoSize = True
        Me.Lbl_LastWriteDay.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_LastWriteDay.Location = New System.Drawing.Point(11, 541)
        Me.Lbl_LastWriteDay.Name = "Lbl_LastWriteDay"
        Me.Lbl_LastWriteDay.Size = New System.Drawing.Size(47, 12)
        Me.Lbl_LastWriteDay.TabIndex = 41
        Me.Lbl_LastWriteDay.Text = "更新日："
        '
        'Btn_Gyousyu_Write
        '
        Me.Btn_Gyousyu_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Gyousyu_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Gyousyu_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Gyousyu_Write.ImageKey = "(なし)"
        Me.Btn_Gyousyu_Write.Location = New System.Drawing.Point(268, 273)
        Me.Btn_Gyousyu_Write.Name = "Btn_Gyousyu_Write"
        Me.Btn_Gyousyu_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Gyousyu_Write.TabIndex = 22
        Me.Btn_Gyousyu_Write.TabStop = False
        Me.Btn_Gyousyu_Write.UseVisualStyleBackColor = False
        '
        'Btn_Gyousyu
        '
        Me.Btn_Gyousyu.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Gyousyu.Location = New System.Drawing.Point(251, 273)
        Me.Btn_Gyousyu.Name = "Btn_Gyousyu"
        Me.Btn_Gyousyu.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Gyousyu.TabIndex = 21
        Me.Btn_Gyousyu.TabStop = False
        Me.Btn_Gyousyu.UseVisualStyleBackColor = True
        '
        'Lbl_Collection_No
        '
        Me.Lbl_Collection_No.AutoSize = True
        Me.Lbl_Collection_No.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Collection_No.Location = New System.Drawing.Point(11, 326)
        Me.Lbl_Collection_No.Name = "Lbl_Collection_No"
        Me.Lbl_Collection_No.Size = New System.Drawing.Size(76, 12)
        Me.Lbl_Collection_No.TabIndex = 25
        Me.Lbl_Collection_No.Text = "業者番号(&M)："
        '
        'Lbl_DE_Place_No
        '
        Me.Lbl_DE_Place_No.AutoSize = True
        Me.Lbl_DE_Place_No.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_DE_Place_No.Location = New System.Drawing.Point(11, 301)
        Me.Lbl_DE_Place_No.Name = "Lbl_DE_Place_No"
        Me.Lbl_DE_Place_No.Size = New System.Drawing.Size(97, 12)
        Me.Lbl_DE_Place_No.TabIndex = 23
        Me.Lbl_DE_Place_No.Text = "排出場所番号(&L)："
        '
        'Lbl_Gyousyu
        '
        Me.Lbl_Gyousyu.AutoSize = True
        Me.Lbl_Gyousyu.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Gyousyu.Location = New System.Drawing.Point(11, 276)
        Me.Lbl_Gyousyu.Name = "Lbl_Gyousyu"
        Me.Lbl_Gyousyu.Size = New System.Drawing.Size(50, 12)
        Me.Lbl_Gyousyu.TabIndex = 19
        Me.Lbl_Gyousyu.Text = "業種(&K)："
        '
        'Txt_Collection_No
        '
        Me.Txt_Collection_No.Location = New System.Drawing.Point(139, 323)
        Me.Txt_Collection_No.Name = "Txt_Collection_No"
        Me.Txt_Collection_No.Size = New System.Drawing.Size(112, 19)
        Me.Txt_Collection_No.TabIndex = 26
        '
        'Txt_DE_Place_No
        '
        Me.Txt_DE_Place_No.Location = New System.Drawing.Point(139, 298)
        Me.Txt_DE_Place_No.Name = "Txt_DE_Place_No"
        Me.Txt_DE_Place_No.Size = New System.Drawing.Size(112, 19)
        Me.Txt_DE_Place_No.TabIndex = 24
        '
        'Txt_Gyousyu
        '
        Me.Txt_Gyousyu.Location = New System.Drawing.Point(139, 273)
        Me.Txt_Gyousyu.Name = "Txt_Gyousyu"
        Me.Txt_Gyousyu.Size = New System.Drawing.Size(112, 19)
        Me.Txt_Gyousyu.TabIndex = 20
        '
        'Btn_ZipCode
        '
        Me.Btn_ZipCode.Enabled = False
        Me.Btn_ZipCode.Location = New System.Drawing.Point(228, 123)
        Me.Btn_ZipCode.Name = "Btn_ZipCode"
        Me.Btn_ZipCode.Size = New System.Drawing.Size(87, 19)
        Me.Btn_ZipCode.TabIndex = 43
        Me.Btn_ZipCode.Text = "郵便番号(&D)"
        Me.Btn_ZipCode.UseVisualStyleBackColor = True
        Me.Btn_ZipCode.Visible = False
        '
        'Btn_KanaName
        '
        Me.Btn_KanaName.Location = New System.Drawing.Point(11, 100)
        Me.Btn_KanaName.Name = "Btn_KanaName"
        Me.Btn_KanaName.Size = New System.Drawing.Size(76, 19)
        Me.Btn_KanaName.TabIndex = 7
        Me.Btn_KanaName.Text = "フリガナ(&C)"
        Me.Btn_KanaName.UseVisualStyleBackColor = True
        '
        'Btn_Memo
        '
        Me.Btn_Memo.ForeColor = System.Drawing.Color.Black
        Me.Btn_Memo.Location = New System.Drawing.Point(474, 421)
        Me.Btn_Memo.Name = "Btn_Memo"
        Me.Btn_Memo.Size = New System.Drawing.Size(64, 19)
        Me.Btn_Memo.TabIndex = 37
        Me.Btn_Memo.Text = "Memo"
        Me.Btn_Memo.UseVisualStyleBackColor = True
        '
        'Btn_Mail
        '
        Me.Btn_Mail.ForeColor = System.Drawing.Color.Black
        Me.Btn_Mail.Location = New System.Drawing.Point(474, 396)
        Me.Btn_Mail.Name = "Btn_Mail"
        Me.Btn_Mail.Size = New System.Drawing.Size(64, 19)
        Me.Btn_Mail.TabIndex = 34
        Me.Btn_Mail.Text = "Mail"
        Me.Btn_Mail.UseVisualStyleBackColor = True
        '
        'Btn_Web
        '
        Me.Btn_Web.ForeColor = System.Drawing.Color.Black
        Me.Btn_Web.Location = New System.Drawing.Point(474, 371)
        Me.Btn_Web.Name = "Btn_Web"
        Me.Btn_Web.Size = New System.Drawing.Size(64, 19)
        Me.Btn_Web.TabIndex = 31
        Me.Btn_Web.Text = "Web"
        Me.Btn_Web.UseVisualStyleBackColor = True
        '
        'Lbl_EMail
        '
        Me.Lbl_EMail.AutoSize = True
        Me.Lbl_EMail.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_EMail.Location = New System.Drawing.Point(11, 399)
        Me.Lbl_EMail.Name = "Lbl_EMail"
        Me.Lbl_EMail.Size = New System.Drawing.Size(97, 12)
        Me.Lbl_EMail.TabIndex = 32
        Me.Lbl_EMail.Text = "E-Mailアドレス(&Q)："
        '
        'Txt_EMail
        '
        Me.Txt_EMail.Location = New System.Drawing.Point(139, 396)
        Me.Txt_EMail.Name = "Txt_EMail"
        Me.Txt_EMail.Size = New System.Drawing.Size(329, 19)
        Me.Txt_EMail.TabIndex = 33
        '
        'Lbl_URL
        '
        Me.Lbl_URL.AutoSize = True
        Me.Lbl_URL.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_URL.Location = New System.Drawing.Point(11, 374)
        Me.Lbl_URL.Name = "Lbl_URL"
        Me.Lbl_URL.Size = New System.Drawing.Size(86, 12)
        Me.Lbl_URL.TabIndex = 29
        Me.Lbl_URL.Text = "ホームページ(&P)："
        '
        'Txt_URL
        '
        Me.Txt_URL.Location = New System.Drawing.Point(139, 371)
        Me.Txt_URL.Name = "Txt_URL"
        Me.Txt_URL.Size = New System.Drawing.Size(329, 19)
        Me.Txt_URL.TabIndex = 30
        '
        'Txt_Memo
        '
        Me.Txt_Memo.Location = New System.Drawing.Point(139, 421)
        Me.Txt_Memo.Multiline = True
        Me.Txt_Memo.Name = "Txt_Memo"
        Me.Txt_Memo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Txt_Memo.Size = New System.Drawing.Size(329, 87)
        Me.Txt_Memo.TabIndex = 36
        Me.Txt_Memo.WordWrap = False
        '
        'Lbl_Memo
        '
        Me.Lbl_Memo.AutoSize = True
        Me.Lbl_Memo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Memo.Location = New System.Drawing.Point(11, 424)
        Me.Lbl_Memo.Name = "Lbl_Memo"
        Me.Lbl_Memo.Size = New System.Drawing.Size(44, 12)
        Me.Lbl_Memo.TabIndex = 35
        Me.Lbl_Memo.Text = "メモ(&R)："
        '
        'Lbl_EditKind
        '
        Me.Lbl_EditKind.AutoSize = True
        Me.Lbl_EditKind.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_EditKind.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_EditKind.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_EditKind.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_EditKind.Location = New System.Drawing.Point(8, 9)
        Me.Lbl_EditKind.Name = "Lbl_EditKind"
        Me.Lbl_EditKind.Size = New System.Drawing.Size(56, 17)
        Me.Lbl_EditKind.TabIndex = 0
        Me.Lbl_EditKind.Text = "Label1"
        Me.Lbl_EditKind.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cmb_UseKind
        '
        Me.Cmb_UseKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_UseKind.FormattingEnabled = True
        Me.Cmb_UseKind.Location = New System.Drawing.Point(164, 514)
        Me.Cmb_UseKind.Name = "Cmb_UseKind"
        Me.Cmb_UseKind.Size = New System.Drawing.Size(78, 20)
        Me.Cmb_UseKind.TabIndex = 40
        '
        'Txt_UseKind
        '
        Me.Txt_UseKind.Location = New System.Drawing.Point(139, 514)
        Me.Txt_UseKind.Name = "Txt_UseKind"
        Me.Txt_UseKind.Size = New System.Drawing.Size(23, 19)
        Me.Txt_UseKind.TabIndex = 39
        '
        'Lbl_UseKind
        '
        Me.Lbl_UseKind.AutoSize = True
        Me.Lbl_UseKind.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_UseKind.Location = New System.Drawing.Point(11, 517)
        Me.Lbl_UseKind.Name = "Lbl_UseKind"
        Me.Lbl_UseKind.Size = New System.Drawing.Size(74, 12)
        Me.Lbl_UseKind.TabIndex = 38
        Me.Lbl_UseKind.Text = "使用種類(&Z)："
        '
        'Txt_TelNo1
        '
        Me.Txt_TelNo1.Location = New System.Drawing.Point(139, 198)
        Me.Txt_TelNo1.Name = "Txt_TelNo1"
        Me.Txt_TelNo1.Size = New System.Drawing.Size(112, 19)
        Me.Txt_TelNo1.TabIndex = 14
        '
        'Txt_KanaName
        '
        Me.Txt_KanaName.Location = New System.Drawing.Point(139, 100)
        Me.Txt_KanaName.Name = "Txt_KanaName"
        Me.Txt_KanaName.Size = New System.Drawing.Size(347, 19)
        Me.Txt_KanaName.TabIndex = 8
        '
        'Lbl_Name
        '
        Me.Lbl_Name.AutoSize = True
        Me.Lbl_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Name.Location = New System.Drawing.Point(11, 57)
        Me.Lbl_Name.Name = "Lbl_Name"
        Me.Lbl_Name.Size = New System.Drawing.Size(51, 12)
        Me.Lbl_Name.TabIndex = 3
        Me.Lbl_Name.Text = "名称(&A)："
        '
        'Lbl_PersonalName
        '
        Me.Lbl_PersonalName.AutoSize = True
        Me.Lbl_PersonalName.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_PersonalName.Location = New System.Drawing.Point(11, 80)
        Me.Lbl_PersonalName.Name = "Lbl_PersonalName"
        Me.Lbl_PersonalName.Size = New System.Drawing.Size(51, 12)
        Me.Lbl_PersonalName.TabIndex = 5
        Me.Lbl_PersonalName.Text = "名前(&B)："
        '
        'Lbl_No
        '
        Me.Lbl_No.AutoSize = True
        Me.Lbl_No.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_No.Location = New System.Drawing.Point(11, 34)
        Me.Lbl_No.Name = "Lbl_No"
        Me.Lbl_No.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_No.TabIndex = 1
        Me.Lbl_No.Text = "事業所№(&N)："
        '
        'Txt_No
        '
        Me.Txt_No.Location = New System.Drawing.Point(139, 31)
        Me.Txt_No.Name = "Txt_No"
        Me.Txt_No.Size = New System.Drawing.Size(74, 19)
        Me.Txt_No.TabIndex = 2
        '
        'Txt_Bunrui
        '
        Me.Txt_Bunrui.Location = New System.Drawing.Point(139, 346)
        Me.Txt_Bunrui.Name = "Txt_Bunrui"
        Me.Txt_Bunrui.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Bunrui.TabIndex = 28
        '
        'Lbl_Address
        '
        Me.Lbl_Address.AutoSize = True
        Me.Lbl_Address.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Address.Location = New System.Drawing.Point(11, 151)
        Me.Lbl_Address.Name = "Lbl_Address"
        Me.Lbl_Address.Size = New System.Drawing.Size(50, 12)
        Me.Lbl_Address.TabIndex = 11
        Me.Lbl_Address.Text = "住所(&E)："
        '
        'Txt_TelNo2
        '
        Me.Txt_TelNo2.Location = New System.Drawing.Point(139, 248)
        Me.Txt_TelNo2.Name = "Txt_TelNo2"
        Me.Txt_TelNo2.Size = New System.Drawing.Size(112, 19)
        Me.Txt_TelNo2.TabIndex = 18
        '
        'Lbl_TelNo1
        '
        Me.Lbl_TelNo1.AutoSize = True
        Me.Lbl_TelNo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_TelNo1.Location = New System.Drawing.Point(11, 201)
        Me.Lbl_TelNo1.Name = "Lbl_TelNo1"
        Me.Lbl_TelNo1.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_TelNo1.TabIndex = 14
        Me.Lbl_TelNo1.Text = "電話番号(&G)："
        '
        'Txt_FaxNo
        '
        Me.Txt_FaxNo.Location = New System.Drawing.Point(139, 223)
        Me.Txt_FaxNo.Name = "Txt_FaxNo"
        Me.Txt_FaxNo.Size = New System.Drawing.Size(112, 19)
        Me.Txt_FaxNo.TabIndex = 16
        '
        'Lbl_FaxNo
        '
        Me.Lbl_FaxNo.AutoSize = True
        Me.Lbl_FaxNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_FaxNo.Location = New System.Drawing.Point(11, 226)
        Me.Lbl_FaxNo.Name = "Lbl_FaxNo"
        Me.Lbl_FaxNo.Size = New System.Drawing.Size(68, 12)
        Me.Lbl_FaxNo.TabIndex = 15
        Me.Lbl_FaxNo.Text = "FAX番号(&I)："
        '
        'Lbl_TelNo2
        '
        Me.Lbl_TelNo2.AutoSize = True
        Me.Lbl_TelNo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_TelNo2.Location = New System.Drawing.Point(11, 251)
        Me.Lbl_TelNo2.Name = "Lbl_TelNo2"
        Me.Lbl_TelNo2.Size = New System.Drawing.Size(80, 12)
        Me.Lbl_TelNo2.TabIndex = 17
        Me.Lbl_TelNo2.Text = "電話番号2(&J)："
        '
        'Txt_Address2
        '
        Me.Txt_Address2.Location = New System.Drawing.Point(139, 173)
        Me.Txt_Address2.Name = "Txt_Address2"
        Me.Txt_Address2.Size = New System.Drawing.Size(347, 19)
        Me.Txt_Address2.TabIndex = 13
        '
        'Txt_Name
        '
        Me.Txt_Name.Location = New System.Drawing.Point(139, 54)
        Me.Txt_Name.Name = "Txt_Name"
        Me.Txt_Name.Size = New System.Drawing.Size(347, 19)
        Me.Txt_Name.TabIndex = 4
        '
        'Txt_Address1
        '
        Me.Txt_Address1.Location = New System.Drawing.Point(139, 148)
        Me.Txt_Address1.Name = "Txt_Address1"
        Me.Txt_Address1.Size = New System.Drawing.Size(347, 19)
        Me.Txt_Address1.TabIndex = 12
        '
        'Lbl_Bunrui
        '
        Me.Lbl_Bunrui.AutoSize = True
        Me.Lbl_Bunrui.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Bunrui.Location = New System.Drawing.Point(11, 349)
        Me.Lbl_Bunrui.Name = "Lbl_Bunrui"
        Me.Lbl_Bunrui.Size = New System.Drawing.Size(51, 12)
        Me.Lbl_Bunrui.TabIndex = 27
        Me.Lbl_Bunrui.Text = "分類(&O)："
        '
        'Txt_ZipCode
        '
        Me.Txt_ZipCode.Location = New System.Drawing.Point(139, 123)
        Me.Txt_ZipCode.Name = "Txt_ZipCode"
        Me.Txt_ZipCode.Size = New System.Drawing.Size(74, 19)
        Me.Txt_ZipCode.TabIndex = 10
        '
        'Txt_PersonalName
        '
        Me.Txt_PersonalName.Location = New System.Drawing.Point(139, 77)
        Me.Txt_PersonalName.Name = "Txt_PersonalName"
        Me.Txt_PersonalName.Size = New System.Drawing.Size(347, 19)
        Me.Txt_PersonalName.TabIndex = 6
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'SFrm_PBMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 714)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GB_Search)
        Me.Controls.Add(Me.GB_Main)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "SFrm_PBMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GB_Search.ResumeLayout(False)
        Me.GB_Search.PerformLayout()
        Me.P_Search.ResumeLayout(False)
        Me.P_NUD.ResumeLayout(False)
        CType(Me.NUD_DispData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_Main.ResumeLayout(False)
        Me.GB_Main.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

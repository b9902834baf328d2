Partial Class SFrm_PrnMain
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SFrm_PrnMain))
        Me.Lbl_TableName = New System.Windows.Forms.Label()
        Me.Cmb_Table = New System.Windows.Forms.ComboBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.TSMI_File = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_PrintOut = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.TSMI_PrintLayout = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_SerPrinter = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_HELP = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_HELP_Contents = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMI_HELP_HP = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMI_HELP_Version = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PBar_Out = New System.Windows.Forms.ProgressBar()
        Me.Btn_PrintOut = New System.Windows.Forms.Button()
        Me.WA_01 = New WaitAnime.WaitAnime()
        Me.GB_PrintStyle = New NSDGroupBox.NSDGroupBox()
        Me.RB_PrintStyle03 = New System.Windows.Forms.RadioButton()
        Me.RB_PrintStyle01 = New System.Windows.Forms.RadioButton()
        Me.RB_PrintStyle02 = New System.Windows.Forms.RadioButton()
        Me.GB_SelectOut = New NSDGroupBox.NSDGroupBox()
        Me.Cmb_DataKind = New System.Windows.Forms.ComboBox()
        Me.Txt_DataKind = New System.Windows.Forms.TextBox()
        Me.Lbl_DataKind = New System.Windows.Forms.Label()
        Me.GB_SelectIn = New NSDGroupBox.NSDGroupBox()
        Me.Chk_AutoNoCount = New System.Windows.Forms.CheckBox()
        Me.P_SelectOut = New System.Windows.Forms.Panel()
        Me.Lbl_Dummy = New System.Windows.Forms.Label()
        Me.GB_Start = New NSDGroupBox.NSDGroupBox()
        Me.Btn_Start_Help_05 = New System.Windows.Forms.Button()
        Me.Btn_Start_Help_04 = New System.Windows.Forms.Button()
        Me.Btn_Start_Help_03 = New System.Windows.Forms.Button()
        Me.Btn_Start_Help_02 = New System.Windows.Forms.Button()
        Me.Btn_Start_Help_01 = New System.Windows.Forms.Button()
        Me.Txt_Start_05 = New System.Windows.Forms.TextBox()
        Me.Txt_Start_04 = New System.Windows.Forms.TextBox()
        Me.Txt_Start_03 = New System.Windows.Forms.TextBox()
        Me.Txt_Start_02 = New System.Windows.Forms.TextBox()
        Me.Txt_Start_01 = New System.Windows.Forms.TextBox()
        Me.Lbl_Start_05 = New System.Windows.Forms.Label()
        Me.Lbl_Start_04 = New System.Windows.Forms.Label()
        Me.Lbl_Start_03 = New System.Windows.Forms.Label()
        Me.Lbl_Start_02 = New System.Windows.Forms.Label()
        Me.Lbl_Start_01 = New System.Windows.Forms.Label()
        Me.GB_End = New NSDGroupBox.NSDGroupBox()
        Me.Btn_End_Help_05 = New System.Windows.Forms.Button()
        Me.Btn_End_Help_04 = New System.Windows.Forms.Button()
        Me.Btn_End_Help_03 = New System.Windows.Forms.Button()
        Me.Btn_End_Help_02 = New System.Windows.Forms.Button()
        Me.Btn_End_Help_01 = New System.Windows.Forms.Button()
        Me.Txt_End_05 = New System.Windows.Forms.TextBox()
        Me.Txt_End_04 = New System.Windows.Forms.TextBox()
        Me.Txt_End_03 = New System.Windows.Forms.TextBox()
        Me.Txt_End_02 = New System.Windows.Forms.TextBox()
        Me.Txt_End_01 = New System.Windows.Forms.TextBox()
        Me.Lbl_End_05 = New System.Windows.Forms.Label()
        Me.Lbl_End_04 = New System.Windows.Forms.Label()
        Me.Lbl_End_03 = New System.Windows.Forms.Label()
        Me.Lbl_End_02 = New System.Windows.Forms.Label()
        Me.Lbl_End_01 = New System.Windows.Forms.Label()
        Me.RB_SelectOut02 = New System.Windows.Forms.RadioButton()
        Me.RB_SelectOut01 = New System.Windows.Forms.RadioButton()
        Me.Lbl_Key = New System.Windows.Forms.Label()
        Me.Cmb_Key = New System.Windows.Forms.ComboBox()
        Me.Cmb_DataType = New System.Windows.Forms.ComboBox()
        Me.Lbl_DataStyle = New System.Windows.Forms.Label()
        Me.GB_PrintCheck = New NSDGroupBox.NSDGroupBox()
        Me.RB_Check1 = New System.Windows.Forms.RadioButton()
        Me.RB_Check2 = New System.Windows.Forms.RadioButton()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GB_PrintStyle.SuspendLayout()
        Me.GB_SelectOut.SuspendLayout()
        Me.GB_SelectIn.SuspendLayout()
        Me.P_SelectOut.SuspendLayout()
        Me.GB_Start.SuspendLayout()
        Me.GB_End.SuspendLayout()
        Me.GB_PrintCheck.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lbl_TableName
        '
        Me.Lbl_TableName.AutoSize = True
        Me.Lbl_TableName.Enabled = False
        Me.Lbl_TableName.Location = New System.Drawing.Point(559, 32)
        Me.Lbl_TableName.Name = "Lbl_TableName"
        Me.Lbl_TableName.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_TableName.TabIndex = 0
        Me.Lbl_TableName.Text = "台帳名(&A)："
        Me.Lbl_TableName.Visible = False
        '
        'Cmb_Table
        '
        Me.Cmb_Table.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Table.Enabled = False
        Me.Cmb_Table.FormattingEnabled = True
        Me.Cmb_Table.Location = New System.Drawing.Point(650, 29)
        Me.Cmb_Table.Name = "Cmb_Table"
        Me.Cmb_Table.Size = New System.Drawing.Size(339, 20)
        Me.Cmb_Table.TabIndex = 1
        Me.Cmb_Table.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_File, Me.TSMI_Visible, Me.TSMI_Tool, Me.TSMI_HELP})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(517, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TSMI_File
        '
        Me.TSMI_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_PrintOut, Me.ToolStripSeparator1, Me.TSMI_End})
        Me.TSMI_File.Name = "TSMI_File"
        Me.TSMI_File.Size = New System.Drawing.Size(67, 20)
        Me.TSMI_File.Text = "ファイル(&F)"
        '
        'TSMI_PrintOut
        '
        Me.TSMI_PrintOut.Name = "TSMI_PrintOut"
        Me.TSMI_PrintOut.Size = New System.Drawing.Size(113, 22)
        Me.TSMI_PrintOut.Text = "印刷(&P)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(110, 6)
        '
        'TSMI_End
        '
        Me.TSMI_End.Name = "TSMI_End"
        Me.TSMI_End.Size = New System.Drawing.Size(113, 22)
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
        Me.TSMI_Tool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_PrintLayout, Me.TSMI_SerPrinter})
        Me.TSMI_Tool.Name = "TSMI_Tool"
        Me.TSMI_Tool.Size = New System.Drawing.Size(60, 20)
        Me.TSMI_Tool.Text = "ツール(&T)"
        '
        'TSMI_PrintLayout
        '
        Me.TSMI_PrintLayout.Name = "TSMI_PrintLayout"
        Me.TSMI_PrintLayout.Size = New System.Drawing.Size(156, 22)
        Me.TSMI_PrintLayout.Text = "レイアウト設定(&L)"
        '
        'TSMI_SerPrinter
        '
        Me.TSMI_SerPrinter.Name = "TSMI_SerPrinter"
        Me.TSMI_SerPrinter.Size = New System.Drawing.Size(156, 22)
        Me.TSMI_SerPrinter.Text = "印刷設定(&P)"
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
        Me.TSMI_HELP_HP.Text = "サンプル社のホームページ(&N)"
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
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 734)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(517, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'PBar_Out
        '
        Me.PBar_Out.Location = New System.Drawing.Point(9, 704)
        Me.PBar_Out.Name = "PBar_Out"
        Me.PBar_Out.Size = New System.Drawing.Size(498, 15)
        Me.PBar_Out.TabIndex = 6
        '
        'Btn_PrintOut
        '
        Me.Btn_PrintOut.Location = New System.Drawing.Point(432, 669)
        Me.Btn_PrintOut.Name = "Btn_PrintOut"
        Me.Btn_PrintOut.Size = New System.Drawing.Size(76, 29)
        Me.Btn_PrintOut.TabIndex = 7
        Me.Btn_PrintOut.Text = "印刷"
        Me.Btn_PrintOut.UseVisualStyleBackColor = True
        '
        'WA_01
        '
        Me.WA_01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WA_01.BackColor = System.Drawing.Color.DarkGray
        Me.WA_01.BrushColor = System.Drawing.Color.Black
        Me.WA_01.Enabled = False
        Me.WA_01.Location = New System.Drawing.Point(9, 669)
        Me.WA_01.Margin = New System.Windows.Forms.Padding(0)
        Me.WA_01.Name = "WA_01"
        Me.WA_01.PaintEllipseStyle = WaitAnime.WaitAnime.PAINT_ELLIPSE_STYLE.Pie
        Me.WA_01.PaintStyle = WaitAnime.WaitAnime.PAINT_STYLE.Pie
        Me.WA_01.PieBackColor = System.Drawing.Color.White
        Me.WA_01.Size = New System.Drawing.Size(23, 22)
        Me.WA_01.SweepAngle = 36
        Me.WA_01.TabIndex = 5
        Me.WA_01.TimerEnabled = False
        Me.WA_01.TimerInterval = 100
        Me.WA_01.Visible = False
        '
        'GB_PrintStyle
        '
        Me.GB_PrintStyle.BackColor = System.Drawing.SystemColors.Control
        Me.GB_PrintStyle.Border3D = False
        Me.GB_PrintStyle.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_PrintStyle.BorderColor = System.Drawing.Color.White
        Me.GB_PrintStyle.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_PrintStyle.BorderWidth = 1
        Me.GB_PrintStyle.Controls.Add(Me.RB_PrintStyle03)
        Me.GB_PrintStyle.Controls.Add(Me.RB_PrintStyle01)
        Me.GB_PrintStyle.Controls.Add(Me.RB_PrintStyle02)
        Me.GB_PrintStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GB_PrintStyle.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_PrintStyle.Location = New System.Drawing.Point(10, 508)
        Me.GB_PrintStyle.Name = "GB_PrintStyle"
        Me.GB_PrintStyle.Size = New System.Drawing.Size(498, 44)
        Me.GB_PrintStyle.TabIndex = 3
        Me.GB_PrintStyle.TabStop = False
        Me.GB_PrintStyle.Text = "発行区分"
        Me.GB_PrintStyle.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.NoBack
        '
        'RB_PrintStyle03
        '
        Me.RB_PrintStyle03.AutoSize = True
        Me.RB_PrintStyle03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.RB_PrintStyle03.ForeColor = System.Drawing.Color.Black
        Me.RB_PrintStyle03.Location = New System.Drawing.Point(228, 18)
        Me.RB_PrintStyle03.Name = "RB_PrintStyle03"
        Me.RB_PrintStyle03.Size = New System.Drawing.Size(68, 16)
        Me.RB_PrintStyle03.TabIndex = 2
        Me.RB_PrintStyle03.Text = "全て発行"
        Me.RB_PrintStyle03.UseVisualStyleBackColor = False
        '
        'RB_PrintStyle01
        '
        Me.RB_PrintStyle01.AutoSize = True
        Me.RB_PrintStyle01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.RB_PrintStyle01.Checked = True
        Me.RB_PrintStyle01.ForeColor = System.Drawing.Color.Black
        Me.RB_PrintStyle01.Location = New System.Drawing.Point(26, 18)
        Me.RB_PrintStyle01.Name = "RB_PrintStyle01"
        Me.RB_PrintStyle01.Size = New System.Drawing.Size(71, 16)
        Me.RB_PrintStyle01.TabIndex = 0
        Me.RB_PrintStyle01.TabStop = True
        Me.RB_PrintStyle01.Text = "新規発行"
        Me.RB_PrintStyle01.UseVisualStyleBackColor = False
        '
        'RB_PrintStyle02
        '
        Me.RB_PrintStyle02.AutoSize = True
        Me.RB_PrintStyle02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.RB_PrintStyle02.ForeColor = System.Drawing.Color.Black
        Me.RB_PrintStyle02.Location = New System.Drawing.Point(136, 18)
        Me.RB_PrintStyle02.Name = "RB_PrintStyle02"
        Me.RB_PrintStyle02.Size = New System.Drawing.Size(59, 16)
        Me.RB_PrintStyle02.TabIndex = 1
        Me.RB_PrintStyle02.Text = "再発行"
        Me.RB_PrintStyle02.UseVisualStyleBackColor = False
        '
        'GB_SelectOut
        '
        Me.GB_SelectOut.BackColor = System.Drawing.SystemColors.Control
        Me.GB_SelectOut.Border3D = False
        Me.GB_SelectOut.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_SelectOut.BorderColor = System.Drawing.Color.White
        Me.GB_SelectOut.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_SelectOut.BorderWidth = 1
        Me.GB_SelectOut.Controls.Add(Me.Cmb_DataKind)
        Me.GB_SelectOut.Controls.Add(Me.Txt_DataKind)
        Me.GB_SelectOut.Controls.Add(Me.Lbl_DataKind)
        Me.GB_SelectOut.Controls.Add(Me.GB_SelectIn)
        Me.GB_SelectOut.Controls.Add(Me.Lbl_Key)
        Me.GB_SelectOut.Controls.Add(Me.Cmb_Key)
        Me.GB_SelectOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GB_SelectOut.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_SelectOut.Location = New System.Drawing.Point(10, 59)
        Me.GB_SelectOut.Name = "GB_SelectOut"
        Me.GB_SelectOut.Size = New System.Drawing.Size(498, 423)
        Me.GB_SelectOut.TabIndex = 2
        Me.GB_SelectOut.TabStop = False
        Me.GB_SelectOut.Text = "出力範囲"
        Me.GB_SelectOut.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.NoBack
        '
        'Cmb_DataKind
        '
        Me.Cmb_DataKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_DataKind.FormattingEnabled = True
        Me.Cmb_DataKind.Location = New System.Drawing.Point(114, 393)
        Me.Cmb_DataKind.Name = "Cmb_DataKind"
        Me.Cmb_DataKind.Size = New System.Drawing.Size(250, 20)
        Me.Cmb_DataKind.TabIndex = 5
        '
        'Txt_DataKind
        '
        Me.Txt_DataKind.Location = New System.Drawing.Point(80, 393)
        Me.Txt_DataKind.Name = "Txt_DataKind"
        Me.Txt_DataKind.Size = New System.Drawing.Size(28, 19)
        Me.Txt_DataKind.TabIndex = 4
        Me.Txt_DataKind.Text = "0"
        '
        'Lbl_DataKind
        '
        Me.Lbl_DataKind.AutoSize = True
        Me.Lbl_DataKind.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_DataKind.ForeColor = System.Drawing.Color.Black
        Me.Lbl_DataKind.Location = New System.Drawing.Point(16, 397)
        Me.Lbl_DataKind.Name = "Lbl_DataKind"
        Me.Lbl_DataKind.Size = New System.Drawing.Size(57, 12)
        Me.Lbl_DataKind.TabIndex = 3
        Me.Lbl_DataKind.Text = "データ種類"
        '
        'GB_SelectIn
        '
        Me.GB_SelectIn.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_SelectIn.Border3D = False
        Me.GB_SelectIn.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_SelectIn.BorderColor = System.Drawing.Color.White
        Me.GB_SelectIn.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_SelectIn.BorderWidth = 1
        Me.GB_SelectIn.Controls.Add(Me.Chk_AutoNoCount)
        Me.GB_SelectIn.Controls.Add(Me.P_SelectOut)
        Me.GB_SelectIn.Controls.Add(Me.RB_SelectOut02)
        Me.GB_SelectIn.Controls.Add(Me.RB_SelectOut01)
        Me.GB_SelectIn.GBBackColor = System.Drawing.SystemColors.Control
        Me.GB_SelectIn.Location = New System.Drawing.Point(13, 46)
        Me.GB_SelectIn.Name = "GB_SelectIn"
        Me.GB_SelectIn.Size = New System.Drawing.Size(478, 341)
        Me.GB_SelectIn.TabIndex = 2
        Me.GB_SelectIn.TabStop = False
        Me.GB_SelectIn.Text = "範囲選択"
        Me.GB_SelectIn.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.NoBack
        '
        'Chk_AutoNoCount
        '
        Me.Chk_AutoNoCount.AutoSize = True
        Me.Chk_AutoNoCount.BackColor = System.Drawing.SystemColors.Control
        Me.Chk_AutoNoCount.Checked = True
        Me.Chk_AutoNoCount.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_AutoNoCount.Enabled = False
        Me.Chk_AutoNoCount.ForeColor = System.Drawing.Color.Black
        Me.Chk_AutoNoCount.Location = New System.Drawing.Point(9, 18)
        Me.Chk_AutoNoCount.Name = "Chk_AutoNoCount"
        Me.Chk_AutoNoCount.Size = New System.Drawing.Size(96, 16)
        Me.Chk_AutoNoCount.TabIndex = 4
        Me.Chk_AutoNoCount.Text = "桁数自動調整"
        Me.Chk_AutoNoCount.UseVisualStyleBackColor = False
        '
        'P_SelectOut
        '
        Me.P_SelectOut.BackColor = System.Drawing.SystemColors.Control
        Me.P_SelectOut.Controls.Add(Me.Lbl_Dummy)
        Me.P_SelectOut.Controls.Add(Me.GB_Start)
        Me.P_SelectOut.Controls.Add(Me.GB_End)
        Me.P_SelectOut.Enabled = False
        Me.P_SelectOut.Location = New System.Drawing.Point(9, 40)
        Me.P_SelectOut.Name = "P_SelectOut"
        Me.P_SelectOut.Size = New System.Drawing.Size(460, 268)
        Me.P_SelectOut.TabIndex = 3
        '
        'Lbl_Dummy
        '
        Me.Lbl_Dummy.AutoSize = True
        Me.Lbl_Dummy.Location = New System.Drawing.Point(388, 154)
        Me.Lbl_Dummy.Name = "Lbl_Dummy"
        Me.Lbl_Dummy.Size = New System.Drawing.Size(0, 12)
        Me.Lbl_Dummy.TabIndex = 4
        Me.Lbl_Dummy.Visible = False
        '
        'GB_Start
        '
        Me.GB_Start.BackColor = System.Drawing.SystemColors.Control
        Me.GB_Start.Border3D = False
        Me.GB_Start.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_Start.BorderColor = System.Drawing.Color.White
        Me.GB_Start.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_Start.BorderWidth = 1
        Me.GB_Start.Controls.Add(Me.Btn_Start_Help_05)
        Me.GB_Start.Controls.Add(Me.Btn_Start_Help_04)
        Me.GB_Start.Controls.Add(Me.Btn_Start_Help_03)
        Me.GB_Start.Controls.Add(Me.Btn_Start_Help_02)
        Me.GB_Start.Controls.Add(Me.Btn_Start_Help_01)
        Me.GB_Start.Controls.Add(Me.Txt_Start_05)
        Me.GB_Start.Controls.Add(Me.Txt_Start_04)
        Me.GB_Start.Controls.Add(Me.Txt_Start_03)
        Me.GB_Start.Controls.Add(Me.Txt_Start_02)
        Me.GB_Start.Controls.Add(Me.Txt_Start_01)
        Me.GB_Start.Controls.Add(Me.Lbl_Start_05)
        Me.GB_Start.Controls.Add(Me.Lbl_Start_04)
        Me.GB_Start.Controls.Add(Me.Lbl_Start_03)
        Me.GB_Start.Controls.Add(Me.Lbl_Start_02)
        Me.GB_Start.Controls.Add(Me.Lbl_Start_01)
        Me.GB_Start.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_Start.Location = New System.Drawing.Point(3, 3)
        Me.GB_Start.Name = "GB_Start"
        Me.GB_Start.Size = New System.Drawing.Size(457, 141)
        Me.GB_Start.TabIndex = 2
        Me.GB_Start.TabStop = False
        Me.GB_Start.Text = "開始"
        Me.GB_Start.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.NoBack
        '
        'Btn_Start_Help_05
        '
        Me.Btn_Start_Help_05.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Start_Help_05.Location = New System.Drawing.Point(415, 116)
        Me.Btn_Start_Help_05.Name = "Btn_Start_Help_05"
        Me.Btn_Start_Help_05.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Start_Help_05.TabIndex = 15
        Me.Btn_Start_Help_05.TabStop = False
        Me.Btn_Start_Help_05.UseVisualStyleBackColor = True
        '
        'Btn_Start_Help_04
        '
        Me.Btn_Start_Help_04.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Start_Help_04.Location = New System.Drawing.Point(415, 90)
        Me.Btn_Start_Help_04.Name = "Btn_Start_Help_04"
        Me.Btn_Start_Help_04.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Start_Help_04.TabIndex = 14
        Me.Btn_Start_Help_04.TabStop = False
        Me.Btn_Start_Help_04.UseVisualStyleBackColor = True
        '
        'Btn_Start_Help_03
        '
        Me.Btn_Start_Help_03.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Start_Help_03.Location = New System.Drawing.Point(415, 66)
        Me.Btn_Start_Help_03.Name = "Btn_Start_Help_03"
        Me.Btn_Start_Help_03.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Start_Help_03.TabIndex = 13
        Me.Btn_Start_Help_03.TabStop = False
        Me.Btn_Start_Help_03.UseVisualStyleBackColor = True
        '
        'Btn_Start_Help_02
        '
        Me.Btn_Start_Help_02.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Start_Help_02.Location = New System.Drawing.Point(415, 40)
        Me.Btn_Start_Help_02.Name = "Btn_Start_Help_02"
        Me.Btn_Start_Help_02.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Start_Help_02.TabIndex = 12
        Me.Btn_Start_Help_02.TabStop = False
        Me.Btn_Start_Help_02.UseVisualStyleBackColor = True
        '
        'Btn_Start_Help_01
        '
        Me.Btn_Start_Help_01.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Start_Help_01.Location = New System.Drawing.Point(425, 16)
        Me.Btn_Start_Help_01.Name = "Btn_Start_Help_01"
        Me.Btn_Start_Help_01.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Start_Help_01.TabIndex = 11
        Me.Btn_Start_Help_01.TabStop = False
        Me.Btn_Start_Help_01.UseVisualStyleBackColor = True
        '
        'Txt_Start_05
        '
        Me.Txt_Start_05.Location = New System.Drawing.Point(74, 116)
        Me.Txt_Start_05.Name = "Txt_Start_05"
        Me.Txt_Start_05.Size = New System.Drawing.Size(342, 19)
        Me.Txt_Start_05.TabIndex = 9
        '
        'Txt_Start_04
        '
        Me.Txt_Start_04.Location = New System.Drawing.Point(74, 90)
        Me.Txt_Start_04.Name = "Txt_Start_04"
        Me.Txt_Start_04.Size = New System.Drawing.Size(342, 19)
        Me.Txt_Start_04.TabIndex = 8
        '
        'Txt_Start_03
        '
        Me.Txt_Start_03.Location = New System.Drawing.Point(74, 65)
        Me.Txt_Start_03.Name = "Txt_Start_03"
        Me.Txt_Start_03.Size = New System.Drawing.Size(342, 19)
        Me.Txt_Start_03.TabIndex = 7
        '
        'Txt_Start_02
        '
        Me.Txt_Start_02.Location = New System.Drawing.Point(74, 40)
        Me.Txt_Start_02.Name = "Txt_Start_02"
        Me.Txt_Start_02.Size = New System.Drawing.Size(342, 19)
        Me.Txt_Start_02.TabIndex = 6
        '
        'Txt_Start_01
        '
        Me.Txt_Start_01.Location = New System.Drawing.Point(74, 15)
        Me.Txt_Start_01.Name = "Txt_Start_01"
        Me.Txt_Start_01.Size = New System.Drawing.Size(352, 19)
        Me.Txt_Start_01.TabIndex = 5
        '
        'Lbl_Start_05
        '
        Me.Lbl_Start_05.AutoSize = True
        Me.Lbl_Start_05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Start_05.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Start_05.Location = New System.Drawing.Point(6, 104)
        Me.Lbl_Start_05.Name = "Lbl_Start_05"
        Me.Lbl_Start_05.Size = New System.Drawing.Size(38, 12)
        Me.Lbl_Start_05.TabIndex = 4
        Me.Lbl_Start_05.Text = "Label5"
        '
        'Lbl_Start_04
        '
        Me.Lbl_Start_04.AutoSize = True
        Me.Lbl_Start_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Start_04.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Start_04.Location = New System.Drawing.Point(6, 82)
        Me.Lbl_Start_04.Name = "Lbl_Start_04"
        Me.Lbl_Start_04.Size = New System.Drawing.Size(38, 12)
        Me.Lbl_Start_04.TabIndex = 3
        Me.Lbl_Start_04.Text = "Label4"
        '
        'Lbl_Start_03
        '
        Me.Lbl_Start_03.AutoSize = True
        Me.Lbl_Start_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Start_03.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Start_03.Location = New System.Drawing.Point(6, 60)
        Me.Lbl_Start_03.Name = "Lbl_Start_03"
        Me.Lbl_Start_03.Size = New System.Drawing.Size(38, 12)
        Me.Lbl_Start_03.TabIndex = 2
        Me.Lbl_Start_03.Text = "Label3"
        '
        'Lbl_Start_02
        '
        Me.Lbl_Start_02.AutoSize = True
        Me.Lbl_Start_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Start_02.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Start_02.Location = New System.Drawing.Point(6, 36)
        Me.Lbl_Start_02.Name = "Lbl_Start_02"
        Me.Lbl_Start_02.Size = New System.Drawing.Size(38, 12)
        Me.Lbl_Start_02.TabIndex = 1
        Me.Lbl_Start_02.Text = "Label2"
        '
        'Lbl_Start_01
        '
        Me.Lbl_Start_01.AutoSize = True
        Me.Lbl_Start_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Start_01.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Start_01.Location = New System.Drawing.Point(6, 15)
        Me.Lbl_Start_01.Name = "Lbl_Start_01"
        Me.Lbl_Start_01.Size = New System.Drawing.Size(38, 12)
        Me.Lbl_Start_01.TabIndex = 0
        Me.Lbl_Start_01.Text = "Label2"
        '
        'GB_End
        '
        Me.GB_End.BackColor = System.Drawing.SystemColors.Control
        Me.GB_End.Border3D = False
        Me.GB_End.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_End.BorderColor = System.Drawing.Color.White
        Me.GB_End.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_End.BorderWidth = 1
        Me.GB_End.Controls.Add(Me.Btn_End_Help_05)
        Me.GB_End.Controls.Add(Me.Btn_End_Help_04)
        Me.GB_End.Controls.Add(Me.Btn_End_Help_03)
        Me.GB_End.Controls.Add(Me.Btn_End_Help_02)
        Me.GB_End.Controls.Add(Me.Btn_End_Help_01)
        Me.GB_End.Controls.Add(Me.Txt_End_05)
        Me.GB_End.Controls.Add(Me.Txt_End_04)
        Me.GB_End.Controls.Add(Me.Txt_End_03)
        Me.GB_End.Controls.Add(Me.Txt_End_02)
        Me.GB_End.Controls.Add(Me.Txt_End_01)
        Me.GB_End.Controls.Add(Me.Lbl_End_05)
        Me.GB_End.Controls.Add(Me.Lbl_End_04)
        Me.GB_End.Controls.Add(Me.Lbl_End_03)
        Me.GB_End.Controls.Add(Me.Lbl_End_02)
        Me.GB_End.Controls.Add(Me.Lbl_End_01)
        Me.GB_End.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_End.Location = New System.Drawing.Point(3, 166)
        Me.GB_End.Name = "GB_End"
        Me.GB_End.Size = New System.Drawing.Size(457, 141)
        Me.GB_End.TabIndex = 3
        Me.GB_End.TabStop = False
        Me.GB_End.Text = "終了"
        Me.GB_End.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.NoBack
        '
        'Btn_End_Help_05
        '
        Me.Btn_End_Help_05.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_End_Help_05.Location = New System.Drawing.Point(415, 116)
        Me.Btn_End_Help_05.Name = "Btn_End_Help_05"
        Me.Btn_End_Help_05.Size = New System.Drawing.Size(17, 18)
        Me.Btn_End_Help_05.TabIndex = 15
        Me.Btn_End_Help_05.TabStop = False
        Me.Btn_End_Help_05.UseVisualStyleBackColor = True
        '
        'Btn_End_Help_04
        '
        Me.Btn_End_Help_04.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_End_Help_04.Location = New System.Drawing.Point(415, 90)
        Me.Btn_End_Help_04.Name = "Btn_End_Help_04"
        Me.Btn_End_Help_04.Size = New System.Drawing.Size(17, 18)
        Me.Btn_End_Help_04.TabIndex = 14
        Me.Btn_End_Help_04.TabStop = False
        Me.Btn_End_Help_04.UseVisualStyleBackColor = True
        '
        'Btn_End_Help_03
        '
        Me.Btn_End_Help_03.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_End_Help_03.Location = New System.Drawing.Point(415, 63)
        Me.Btn_End_Help_03.Name = "Btn_End_Help_03"
        Me.Btn_End_Help_03.Size = New System.Drawing.Size(17, 18)
        Me.Btn_End_Help_03.TabIndex = 13
        Me.Btn_End_Help_03.TabStop = False
        Me.Btn_End_Help_03.UseVisualStyleBackColor = True
        '
        'Btn_End_Help_02
        '
        Me.Btn_End_Help_02.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_End_Help_02.Location = New System.Drawing.Point(415, 39)
        Me.Btn_End_Help_02.Name = "Btn_End_Help_02"
        Me.Btn_End_Help_02.Size = New System.Drawing.Size(17, 18)
        Me.Btn_End_Help_02.TabIndex = 12
        Me.Btn_End_Help_02.TabStop = False
        Me.Btn_End_Help_02.UseVisualStyleBackColor = True
        '
        'Btn_End_Help_01
        '
        Me.Btn_End_Help_01.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_End_Help_01.Location = New System.Drawing.Point(415, 15)
        Me.Btn_End_Help_01.Name = "Btn_End_Help_01"
        Me.Btn_End_Help_01.Size = New System.Drawing.Size(17, 18)
        Me.Btn_End_Help_01.TabIndex = 11
        Me.Btn_End_Help_01.TabStop = False
        Me.Btn_End_Help_01.UseVisualStyleBackColor = True
        '
        'Txt_End_05
        '
        Me.Txt_End_05.Location = New System.Drawing.Point(74, 116)
        Me.Txt_End_05.Name = "Txt_End_05"
        Me.Txt_End_05.Size = New System.Drawing.Size(390, 19)
        Me.Txt_End_05.TabIndex = 9
        '
        'Txt_End_04
        '
        Me.Txt_End_04.Location = New System.Drawing.Point(74, 90)
        Me.Txt_End_04.Name = "Txt_End_04"
        Me.Txt_End_04.Size = New System.Drawing.Size(342, 19)
        Me.Txt_End_04.TabIndex = 8
        '
        'Txt_End_03
        '
        Me.Txt_End_03.Location = New System.Drawing.Point(74, 65)
        Me.Txt_End_03.Name = "Txt_End_03"
        Me.Txt_End_03.Size = New System.Drawing.Size(342, 19)
        Me.Txt_End_03.TabIndex = 7
        '
        'Txt_End_02
        '
        Me.Txt_End_02.Location = New System.Drawing.Point(74, 40)
        Me.Txt_End_02.Name = "Txt_End_02"
        Me.Txt_End_02.Size = New System.Drawing.Size(342, 19)
        Me.Txt_End_02.TabIndex = 6
        '
        'Txt_End_01
        '
        Me.Txt_End_01.Location = New System.Drawing.Point(74, 15)
        Me.Txt_End_01.Name = "Txt_End_01"
        Me.Txt_End_01.Size = New System.Drawing.Size(342, 19)
        Me.Txt_End_01.TabIndex = 5
        '
        'Lbl_End_05
        '
        Me.Lbl_End_05.AutoSize = True
        Me.Lbl_End_05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_End_05.ForeColor = System.Drawing.Color.Black
        Me.Lbl_End_05.Location = New System.Drawing.Point(6, 104)
        Me.Lbl_End_05.Name = "Lbl_End_05"
        Me.Lbl_End_05.Size = New System.Drawing.Size(38, 12)
        Me.Lbl_End_05.TabIndex = 4
        Me.Lbl_End_05.Text = "Label5"
        '
        'Lbl_End_04
        '
        Me.Lbl_End_04.AutoSize = True
        Me.Lbl_End_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_End_04.ForeColor = System.Drawing.Color.Black
        Me.Lbl_End_04.Location = New System.Drawing.Point(6, 82)
        Me.Lbl_End_04.Name = "Lbl_End_04"
        Me.Lbl_End_04.Size = New System.Drawing.Size(38, 12)
        Me.Lbl_End_04.TabIndex = 3
        Me.Lbl_End_04.Text = "Label4"
        '
        'Lbl_End_03
        '
        Me.Lbl_End_03.AutoSize = True
        Me.Lbl_End_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_End_03.ForeColor = System.Drawing.Color.Black
        Me.Lbl_End_03.Location = New System.Drawing.Point(6, 60)
        Me.Lbl_End_03.Name = "Lbl_End_03"
        Me.Lbl_End_03.Size = New System.Drawing.Size(38, 12)
        Me.Lbl_End_03.TabIndex = 2
        Me.Lbl_End_03.Text = "Label3"
        '
        'Lbl_End_02
        '
        Me.Lbl_End_02.AutoSize = True
        Me.Lbl_End_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_End_02.ForeColor = System.Drawing.Color.Black
        Me.Lbl_End_02.Location = New System.Drawing.Point(6, 36)
        Me.Lbl_End_02.Name = "Lbl_End_02"
        Me.Lbl_End_02.Size = New System.Drawing.Size(38, 12)
        Me.Lbl_End_02.TabIndex = 1
        Me.Lbl_End_02.Text = "Label2"
        '
        'Lbl_End_01
        '
        Me.Lbl_End_01.AutoSize = True
        Me.Lbl_End_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_End_01.ForeColor = System.Drawing.Color.Black
        Me.Lbl_End_01.Location = New System.Drawing.Point(6, 15)
        Me.Lbl_End_01.Name = "Lbl_End_01"
        Me.Lbl_End_01.Size = New System.Drawing.Size(38, 12)
        Me.Lbl_End_01.TabIndex = 0
        Me.Lbl_End_01.Text = "Label2"
        '
        'RB_SelectOut02
        '
        Me.RB_SelectOut02.AutoSize = True
        Me.RB_SelectOut02.BackColor = System.Drawing.SystemColors.Control
        Me.RB_SelectOut02.Checked = True
        Me.RB_SelectOut02.Enabled = False
        Me.RB_SelectOut02.ForeColor = System.Drawing.Color.Black
        Me.RB_SelectOut02.Location = New System.Drawing.Point(392, 17)
        Me.RB_SelectOut02.Name = "RB_SelectOut02"
        Me.RB_SelectOut02.Size = New System.Drawing.Size(71, 16)
        Me.RB_SelectOut02.TabIndex = 2
        Me.RB_SelectOut02.TabStop = True
        Me.RB_SelectOut02.Text = "選択範囲"
        Me.RB_SelectOut02.UseVisualStyleBackColor = False
        Me.RB_SelectOut02.Visible = False
        '
        'RB_SelectOut01
        '
        Me.RB_SelectOut01.AutoSize = True
        Me.RB_SelectOut01.BackColor = System.Drawing.SystemColors.Control
        Me.RB_SelectOut01.Enabled = False
        Me.RB_SelectOut01.ForeColor = System.Drawing.Color.Black
        Me.RB_SelectOut01.Location = New System.Drawing.Point(327, 18)
        Me.RB_SelectOut01.Name = "RB_SelectOut01"
        Me.RB_SelectOut01.Size = New System.Drawing.Size(59, 16)
        Me.RB_SelectOut01.TabIndex = 1
        Me.RB_SelectOut01.Text = "全範囲"
        Me.RB_SelectOut01.UseVisualStyleBackColor = False
        Me.RB_SelectOut01.Visible = False
        '
        'Lbl_Key
        '
        Me.Lbl_Key.AutoSize = True
        Me.Lbl_Key.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Key.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Key.Location = New System.Drawing.Point(6, 20)
        Me.Lbl_Key.Name = "Lbl_Key"
        Me.Lbl_Key.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_Key.TabIndex = 0
        Me.Lbl_Key.Text = "検索項目(&B)："
        '
        'Cmb_Key
        '
        Me.Cmb_Key.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Key.FormattingEnabled = True
        Me.Cmb_Key.Location = New System.Drawing.Point(93, 17)
        Me.Cmb_Key.Name = "Cmb_Key"
        Me.Cmb_Key.Size = New System.Drawing.Size(396, 20)
        Me.Cmb_Key.TabIndex = 1
        '
        'Cmb_DataType
        '
        Me.Cmb_DataType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_DataType.FormattingEnabled = True
        Me.Cmb_DataType.Location = New System.Drawing.Point(103, 33)
        Me.Cmb_DataType.Name = "Cmb_DataType"
        Me.Cmb_DataType.Size = New System.Drawing.Size(396, 20)
        Me.Cmb_DataType.TabIndex = 1
        '
        'Lbl_DataStyle
        '
        Me.Lbl_DataStyle.AutoSize = True
        Me.Lbl_DataStyle.Location = New System.Drawing.Point(12, 36)
        Me.Lbl_DataStyle.Name = "Lbl_DataStyle"
        Me.Lbl_DataStyle.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_DataStyle.TabIndex = 0
        Me.Lbl_DataStyle.Text = "伝票種類(&D)："
        '
        'GB_PrintCheck
        '
        Me.GB_PrintCheck.BackColor = System.Drawing.SystemColors.Control
        Me.GB_PrintCheck.Border3D = False
        Me.GB_PrintCheck.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_PrintCheck.BorderColor = System.Drawing.Color.White
        Me.GB_PrintCheck.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_PrintCheck.BorderWidth = 1
        Me.GB_PrintCheck.Controls.Add(Me.RB_Check1)
        Me.GB_PrintCheck.Controls.Add(Me.RB_Check2)
        Me.GB_PrintCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GB_PrintCheck.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_PrintCheck.Location = New System.Drawing.Point(10, 577)
        Me.GB_PrintCheck.Name = "GB_PrintCheck"
        Me.GB_PrintCheck.Size = New System.Drawing.Size(498, 44)
        Me.GB_PrintCheck.TabIndex = 4
        Me.GB_PrintCheck.TabStop = False
        Me.GB_PrintCheck.Text = "印刷確認"
        Me.GB_PrintCheck.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.NoBack
        '
        'RB_Check1
        '
        Me.RB_Check1.AutoSize = True
        Me.RB_Check1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.RB_Check1.Checked = True
        Me.RB_Check1.ForeColor = System.Drawing.Color.Black
        Me.RB_Check1.Location = New System.Drawing.Point(26, 18)
        Me.RB_Check1.Name = "RB_Check1"
        Me.RB_Check1.Size = New System.Drawing.Size(112, 16)
        Me.RB_Check1.TabIndex = 0
        Me.RB_Check1.TabStop = True
        Me.RB_Check1.Text = "印刷前の確認なし"
        Me.RB_Check1.UseVisualStyleBackColor = False
        '
        'RB_Check2
        '
        Me.RB_Check2.AutoSize = True
        Me.RB_Check2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.RB_Check2.ForeColor = System.Drawing.Color.Black
        Me.RB_Check2.Location = New System.Drawing.Point(171, 18)
        Me.RB_Check2.Name = "RB_Check2"
        Me.RB_Check2.Size = New System.Drawing.Size(139, 16)
        Me.RB_Check2.TabIndex = 1
        Me.RB_Check2.Text = "印刷する前に確認を行う"
        Me.RB_Check2.UseVisualStyleBackColor = False
        '
        'SFrm_PrnMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(517, 756)
        Me.Controls.Add(Me.GB_PrintCheck)
        Me.Controls.Add(Me.Lbl_DataStyle)
        Me.Controls.Add(Me.GB_PrintStyle)
        Me.Controls.Add(Me.Cmb_DataType)
        Me.Controls.Add(Me.WA_01)
        Me.Controls.Add(Me.Btn_PrintOut)
        Me.Controls.Add(Me.PBar_Out)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GB_SelectOut)
        Me.Controls.Add(Me.Cmb_Table)
        Me.Controls.Add(Me.Lbl_TableName)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "SFrm_PrnMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "伝票印刷"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GB_PrintStyle.ResumeLayout(False)
        Me.GB_PrintStyle.PerformLayout()
        Me.GB_SelectOut.ResumeLayout(False)
        Me.GB_SelectOut.PerformLayout()
        Me.GB_SelectIn.ResumeLayout(False)
        Me.GB_SelectIn.PerformLayout()
        Me.P_SelectOut.ResumeLayout(False)
        Me.P_SelectOut.PerformLayout()
        Me.GB_Start.ResumeLayout(False)
        Me.GB_Start.PerformLayout()
        Me.GB_End.ResumeLayout(False)
        Me.GB_End.PerformLayout()
        Me.GB_PrintCheck.ResumeLayout(False)
        Me.GB_PrintCheck.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.RedoToolStripMenuItem.Text = "やり直し(&R)"
        Me.RedoToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(186, 6)
        Me.ToolStripSeparator6.Visible = False
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = CType(resources.GetObject("CutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CutToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.CutToolStripMenuItem.Text = "切り取り(&T)"
        Me.CutToolStripMenuItem.Visible = False
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.CopyToolStripMenuItem.Text = "コピー(&C)"
        Me.CopyToolStripMenuItem.Visible = False
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.PasteToolStripMenuItem.Text = "貼り付け(&P)"
        Me.PasteToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(186, 6)
        Me.ToolStripSeparator7.Visible = False
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Enabled = False
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.SelectAllToolStripMenuItem.Text = "すべて選択(&A)"
        Me.SelectAllToolStripMenuItem.Visible = False
        '
        'TSMI_Visible
        '
        Me.TSMI_Visible.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_InputTxtSize, Me.TSMI_DispColor, Me.ToolStripSeparator10, Me.TSMI_DispSize})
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
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(179, 6)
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
        'Tool_ToolStripMenuItem1
        '
        Me.Tool_ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_SettingFileList, Me.ToolStripSeparator3, Me.TSMI_ReadDataStructure, Me.ToolStripSeparator4, Me.TSMI_PrintLayout, Me.TSMI_SerPrinter, Me.Option_ToolStripMenuItem, Me.KanriPg_TSS, Me.KanriPG_TSMI})
        Me.Tool_ToolStripMenuItem1.Name = "Tool_ToolStripMenuItem1"
        Me.Tool_ToolStripMenuItem1.Size = New System.Drawing.Size(60, 20)
        Me.Tool_ToolStripMenuItem1.Text = "ツール(&T)"
        '
        'TSMI_SettingFileList
        '
        Me.TSMI_SettingFileList.Name = "TSMI_SettingFileList"
        Me.TSMI_SettingFileList.Size = New System.Drawing.Size(205, 22)
        Me.TSMI_SettingFileList.Text = "設定ファイルリストの設定(&S)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(202, 6)
        '
        'TSMI_ReadDataStructure
        '
        Me.TSMI_ReadDataStructure.Name = "TSMI_ReadDataStructure"
        Me.TSMI_ReadDataStructure.Size = New System.Drawing.Size(205, 22)
        Me.TSMI_ReadDataStructure.Text = "読込データ構造設定(&D)"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(202, 6)
        '
        'TSMI_PrintLayout
        '
        Me.TSMI_PrintLayout.Name = "TSMI_PrintLayout"
        Me.TSMI_PrintLayout.Size = New System.Drawing.Size(205, 22)
        Me.TSMI_PrintLayout.Text = "レイアウト設定(&L)"
        '
        'TSMI_SerPrinter
        '
        Me.TSMI_SerPrinter.Name = "TSMI_SerPrinter"
        Me.TSMI_SerPrinter.Size = New System.Drawing.Size(205, 22)
        Me.TSMI_SerPrinter.Text = "印刷設定(&P)"
        '
        'Option_ToolStripMenuItem
        '
        Me.Option_ToolStripMenuItem.Name = "Option_ToolStripMenuItem"
        Me.Option_ToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.Option_ToolStripMenuItem.Text = "オプション(&O)"
        Me.Option_ToolStripMenuItem.Visible = False
        '
        'KanriPg_TSS
        '
        Me.KanriPg_TSS.Name = "KanriPg_TSS"
        Me.KanriPg_TSS.Size = New System.Drawing.Size(202, 6)
        '
        'KanriPG_TSMI
        '
        Me.KanriPG_TSMI.Name = "KanriPG_TSMI"
        Me.KanriPG_TSMI.Size = New System.Drawing.Size(205, 22)
        Me.KanriPG_TSMI.Text = "管理台帳登録(&K)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HELP_ContentsToolStripMenuItem, Me.ToolStripSeparator9, Me.HPToolStripMenuItem, Me.ToolStripSeparator8, Me.ToolStripMenuItem2})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(65, 20)
        Me.ToolStripMenuItem1.Text = "ヘルプ(&H)"
        '
        'HELP_ContentsToolStripMenuItem
        '
        Me.HELP_ContentsToolStripMenuItem.Name = "HELP_ContentsToolStripMenuItem"
        Me.HELP_ContentsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.HELP_ContentsToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.HELP_ContentsToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(238, 6)
        '
        'HPToolStripMenuItem
        '
        Me.HPToolStripMenuItem.Image = CType(resources.GetObject("HPToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HPToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.HPToolStripMenuItem.Name = "HPToolStripMenuItem"
        Me.HPToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.HPToolStripMenuItem.Text = "架空商会のホームページ(&N)"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(238, 6)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(241, 22)
        Me.ToolStripMenuItem2.Text = "バージョン情報(&A)..."
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 692)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(937, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 21
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        '
        'Lbl_ReadFileName
        '
        Me.Lbl_ReadFileName.AutoSize = True
        Me.Lbl_ReadFileName.Location = New System.Drawing.Point(6, 85)
        Me.Lbl_ReadFileName.Name = "Lbl_ReadFileName"
        Me.Lbl_ReadFileName.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_ReadFileName.TabIndex = 22
        Me.Lbl_ReadFileName.Text = "読込ファイル名"
        '
        'Txt_ReadFileName
        '
        Me.Txt_ReadFileName.Location = New System.Drawing.Point(91, 82)
        Me.Txt_ReadFileName.Name = "Txt_ReadFileName"
        Me.Txt_ReadFileName.ReadOnly = True
        Me.Txt_ReadFileName.Size = New System.Drawing.Size(839, 19)
        Me.Txt_ReadFileName.TabIndex = 23
        Me.Txt_ReadFileName.TabStop = False
        '
        'GB_Manifest_ClericalWastes
        '
        Me.GB_Manifest_ClericalWastes.BackColor = System.Drawing.SystemColors.Control
        Me.GB_Manifest_ClericalWastes.Border3D = False
        Me.GB_Manifest_ClericalWastes.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_Manifest_ClericalWastes.BorderColor = System.Drawing.Color.White
        Me.GB_Manifest_ClericalWastes.BorderStyle = System.Windows.Forms.ButtonBorderStyle.None
        Me.GB_Manifest_ClericalWastes.BorderWidth = 1
        Me.GB_Manifest_ClericalWastes.Controls.Add(Me.GB_CW_CTIC)
        Me.GB_Manifest_ClericalWastes.Controls.Add(Me.GB_CW_KindQuantity)
        Me.GB_Manifest_ClericalWastes.Controls.Add(Me.GB_CW_DischargeOfficePerson)
        Me.GB_Manifest_ClericalWastes.Controls.Add(Me.GB_CW_Create)
        Me.GB_Manifest_ClericalWastes.GBBackColor = System.Drawing.SystemColors.Control
        Me.GB_Manifest_ClericalWastes.Location = New System.Drawing.Point(8, 109)
        Me.GB_Manifest_ClericalWastes.Name = "GB_Manifest_ClericalWastes"
        Me.GB_Manifest_ClericalWastes.Size = New System.Drawing.Size(921, 579)
        Me.GB_Manifest_ClericalWastes.TabIndex = 25
        Me.GB_Manifest_ClericalWastes.TabStop = False
        Me.GB_Manifest_ClericalWastes.Text = "一般廃棄物管理票"
        Me.GB_Manifest_ClericalWastes.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.NotFill
        '
        'GB_CW_CTIC
        '
        Me.GB_CW_CTIC.BackColor = System.Drawing.SystemColors.Control
        Me.GB_CW_CTIC.Border3D = False
        Me.GB_CW_CTIC.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_CTIC.BorderColor = System.Drawing.Color.White
        Me.GB_CW_CTIC.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_CTIC.BorderWidth = 1
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_00)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_00)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_15)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_15)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_14)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_14)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_13)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_13)
        Me.GB_CW_CTIC.Controls.Add(Me.Btn_CW_CTIC_12)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_12)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_12)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_11)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_11)
        Me.GB_CW_CTIC.Controls.Add(Me.Btn_CW_CTIC_10)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_10)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_10)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_08_01)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_06)
        Me.GB_CW_CTIC.Controls.Add(Me.Cmb_CW_CarStyle)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_08)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_09)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_02)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_01)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_05)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_07)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_04)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_03)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_06)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_08)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_09)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_02)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_01)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_05)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_07)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_04)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_03)
        Me.GB_CW_CTIC.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_CTIC.Location = New System.Drawing.Point(0, 385)
        Me.GB_CW_CTIC.Name = "GB_CW_CTIC"
        Me.GB_CW_CTIC.Size = New System.Drawing.Size(921, 186)
        Me.GB_CW_CTIC.TabIndex = 3
        Me.GB_CW_CTIC.TabStop = False
        Me.GB_CW_CTIC.Text = "収集・運搬業者"
        Me.GB_CW_CTIC.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.NotFill
        '
        'Txt_CW_CTIC_00
        '
        Me.Txt_CW_CTIC_00.Location = New System.Drawing.Point(83, 18)
        Me.Txt_CW_CTIC_00.Name = "Txt_CW_CTIC_00"
        Me.Txt_CW_CTIC_00.Size = New System.Drawing.Size(59, 19)
        Me.Txt_CW_CTIC_00.TabIndex = 41
        Me.Txt_CW_CTIC_00.Text = "999-9999"
        '
        'Lbl_CW_CTIC_00
        '
        Me.Lbl_CW_CTIC_00.AutoSize = True
        Me.Lbl_CW_CTIC_00.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_00.Location = New System.Drawing.Point(12, 21)
        Me.Lbl_CW_CTIC_00.Name = "Lbl_CW_CTIC_00"
        Me.Lbl_CW_CTIC_00.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_CW_CTIC_00.TabIndex = 40
        Me.Lbl_CW_CTIC_00.Text = "〒"
        '
        'Txt_CW_CTIC_15
        '
        Me.Txt_CW_CTIC_15.Location = New System.Drawing.Point(735, 149)
        Me.Txt_CW_CTIC_15.Name = "Txt_CW_CTIC_15"
        Me.Txt_CW_CTIC_15.Size = New System.Drawing.Size(142, 19)
        Me.Txt_CW_CTIC_15.TabIndex = 39
        '
        'Lbl_CW_CTIC_15
        '
        Me.Lbl_CW_CTIC_15.AutoSize = True
        Me.Lbl_CW_CTIC_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_15.Location = New System.Drawing.Point(613, 153)
        Me.Lbl_CW_CTIC_15.Name = "Lbl_CW_CTIC_15"
        Me.Lbl_CW_CTIC_15.Size = New System.Drawing.Size(54, 12)
        Me.Lbl_CW_CTIC_15.TabIndex = 38
        Me.Lbl_CW_CTIC_15.Text = "累計（Kg）"
        '
        'Txt_CW_CTIC_14
        '
        Me.Txt_CW_CTIC_14.Location = New System.Drawing.Point(735, 127)
        Me.Txt_CW_CTIC_14.Name = "Txt_CW_CTIC_14"
        Me.Txt_CW_CTIC_14.Size = New System.Drawing.Size(142, 19)
        Me.Txt_CW_CTIC_14.TabIndex = 37
        '
        'Lbl_CW_CTIC_14
        '
        Me.Lbl_CW_CTIC_14.AutoSize = True
        Me.Lbl_CW_CTIC_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_14.Location = New System.Drawing.Point(613, 131)
        Me.Lbl_CW_CTIC_14.Name = "Lbl_CW_CTIC_14"
        Me.Lbl_CW_CTIC_14.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CW_CTIC_14.TabIndex = 36
        Me.Lbl_CW_CTIC_14.Text = "累計（社）"
        '
        'Txt_CW_CTIC_13
        '
        Me.Txt_CW_CTIC_13.Location = New System.Drawing.Point(735, 106)
        Me.Txt_CW_CTIC_13.Name = "Txt_CW_CTIC_13"
        Me.Txt_CW_CTIC_13.Size = New System.Drawing.Size(142, 19)
        Me.Txt_CW_CTIC_13.TabIndex = 35
        '
        'Lbl_CW_CTIC_13
        '
        Me.Lbl_CW_CTIC_13.AutoSize = True
        Me.Lbl_CW_CTIC_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_13.Location = New System.Drawing.Point(613, 110)
        Me.Lbl_CW_CTIC_13.Name = "Lbl_CW_CTIC_13"
        Me.Lbl_CW_CTIC_13.Size = New System.Drawing.Size(101, 12)
        Me.Lbl_CW_CTIC_13.TabIndex = 34
        Me.Lbl_CW_CTIC_13.Text = "検印（排出事業者）"
        '
        'Btn_CW_CTIC_12
        '
        Me.Btn_CW_CTIC_12.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CW_CTIC_12.Image = Global.DInput3.My.Resources.Resources.T3
        Me.Btn_CW_CTIC_12.Location = New System.Drawing.Point(813, 81)
        Me.Btn_CW_CTIC_12.Name = "Btn_CW_CTIC_12"
        Me.Btn_CW_CTIC_12.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CW_CTIC_12.TabIndex = 33
        Me.Btn_CW_CTIC_12.TabStop = False
        Me.Btn_CW_CTIC_12.UseVisualStyleBackColor = True
        '
        'Lbl_CW_CTIC_12
        '
        Me.Lbl_CW_CTIC_12.AutoSize = True
        Me.Lbl_CW_CTIC_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_CW_CTIC_12.Location = New System.Drawing.Point(613, 84)
        Me.Lbl_CW_CTIC_12.Name = "Lbl_CW_CTIC_12"
        Me.Lbl_CW_CTIC_12.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_CW_CTIC_12.TabIndex = 31
        Me.Lbl_CW_CTIC_12.Text = "処理施設受入日"
        '
        'Txt_CW_CTIC_12
        '
        Me.Txt_CW_CTIC_12.Location = New System.Drawing.Point(735, 81)
        Me.Txt_CW_CTIC_12.Name = "Txt_CW_CTIC_12"
        Me.Txt_CW_CTIC_12.Size = New System.Drawing.Size(74, 19)
        Me.Txt_CW_CTIC_12.TabIndex = 32
        Me.Txt_CW_CTIC_12.Text = "9999/99/99"
        '
        'Txt_CW_CTIC_11
        '
        Me.Txt_CW_CTIC_11.Location = New System.Drawing.Point(735, 60)
        Me.Txt_CW_CTIC_11.Name = "Txt_CW_CTIC_11"
        Me.Txt_CW_CTIC_11.Size = New System.Drawing.Size(142, 19)
        Me.Txt_CW_CTIC_11.TabIndex = 30
        '
        'Lbl_CW_CTIC_11
        '
        Me.Lbl_CW_CTIC_11.AutoSize = True
        Me.Lbl_CW_CTIC_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_11.Location = New System.Drawing.Point(613, 64)
        Me.Lbl_CW_CTIC_11.Name = "Lbl_CW_CTIC_11"
        Me.Lbl_CW_CTIC_11.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_CW_CTIC_11.TabIndex = 29
        Me.Lbl_CW_CTIC_11.Text = "処理施設受入印"
        '
        'Btn_CW_CTIC_10
        '
        Me.Btn_CW_CTIC_10.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CW_CTIC_10.Image = Global.DInput3.My.Resources.Resources.T3
        Me.Btn_CW_CTIC_10.Location = New System.Drawing.Point(813, 35)
        Me.Btn_CW_CTIC_10.Name = "Btn_CW_CTIC_10"
        Me.Btn_CW_CTIC_10.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CW_CTIC_10.TabIndex = 28
        Me.Btn_CW_CTIC_10.TabStop = False
        Me.Btn_CW_CTIC_10.UseVisualStyleBackColor = True
        '
        'Lbl_CW_CTIC_10
        '
        Me.Lbl_CW_CTIC_10.AutoSize = True
        Me.Lbl_CW_CTIC_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_CW_CTIC_10.Location = New System.Drawing.Point(613, 38)
        Me.Lbl_CW_CTIC_10.Name = "Lbl_CW_CTIC_10"
        Me.Lbl_CW_CTIC_10.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_CW_CTIC_10.TabIndex = 26
        Me.Lbl_CW_CTIC_10.Text = "受領日"
        '
        'Txt_CW_CTIC_10
        '
        Me.Txt_CW_CTIC_10.Location = New System.Drawing.Point(735, 35)
        Me.Txt_CW_CTIC_10.Name = "Txt_CW_CTIC_10"
        Me.Txt_CW_CTIC_10.Size = New System.Drawing.Size(74, 19)
        Me.Txt_CW_CTIC_10.TabIndex = 27
        Me.Txt_CW_CTIC_10.Text = "9999/99/99"
        '
        'Lbl_CW_CTIC_08_01
        '
        Me.Lbl_CW_CTIC_08_01.AutoSize = True
        Me.Lbl_CW_CTIC_08_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_08_01.Location = New System.Drawing.Point(485, 71)
        Me.Lbl_CW_CTIC_08_01.Name = "Lbl_CW_CTIC_08_01"
        Me.Lbl_CW_CTIC_08_01.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_CTIC_08_01.TabIndex = 25
        Me.Lbl_CW_CTIC_08_01.Text = "Kg"
        '
        'Txt_CW_CTIC_06
        '
        Me.Txt_CW_CTIC_06.Location = New System.Drawing.Point(412, 18)
        Me.Txt_CW_CTIC_06.Name = "Txt_CW_CTIC_06"
        Me.Txt_CW_CTIC_06.Size = New System.Drawing.Size(15, 19)
        Me.Txt_CW_CTIC_06.TabIndex = 20
        Me.Txt_CW_CTIC_06.Text = "9"
        Me.Txt_CW_CTIC_06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cmb_CW_CarStyle
        '
        Me.Cmb_CW_CarStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_CW_CarStyle.FormattingEnabled = True
        Me.Cmb_CW_CarStyle.Location = New System.Drawing.Point(431, 18)
        Me.Cmb_CW_CarStyle.Name = "Cmb_CW_CarStyle"
        Me.Cmb_CW_CarStyle.Size = New System.Drawing.Size(116, 20)
        Me.Cmb_CW_CarStyle.TabIndex = 21
        Me.Cmb_CW_CarStyle.TabStop = False
        '
        'Txt_CW_CTIC_08
        '
        Me.Txt_CW_CTIC_08.Location = New System.Drawing.Point(412, 68)
        Me.Txt_CW_CTIC_08.Name = "Txt_CW_CTIC_08"
        Me.Txt_CW_CTIC_08.Size = New System.Drawing.Size(67, 19)
        Me.Txt_CW_CTIC_08.TabIndex = 7
        Me.Txt_CW_CTIC_08.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_CTIC_09
        '
        Me.Txt_CW_CTIC_09.Location = New System.Drawing.Point(735, 14)
        Me.Txt_CW_CTIC_09.Name = "Txt_CW_CTIC_09"
        Me.Txt_CW_CTIC_09.Size = New System.Drawing.Size(142, 19)
        Me.Txt_CW_CTIC_09.TabIndex = 15
        '
        'Txt_CW_CTIC_02
        '
        Me.Txt_CW_CTIC_02.Location = New System.Drawing.Point(83, 70)
        Me.Txt_CW_CTIC_02.Name = "Txt_CW_CTIC_02"
        Me.Txt_CW_CTIC_02.Size = New System.Drawing.Size(207, 19)
        Me.Txt_CW_CTIC_02.TabIndex = 13
        '
        'Txt_CW_CTIC_01
        '
        Me.Txt_CW_CTIC_01.Location = New System.Drawing.Point(83, 44)
        Me.Txt_CW_CTIC_01.Name = "Txt_CW_CTIC_01"
        Me.Txt_CW_CTIC_01.Size = New System.Drawing.Size(207, 19)
        Me.Txt_CW_CTIC_01.TabIndex = 11
        Me.Txt_CW_CTIC_01.Text = "東京都見本区架空町1-2-3"
        '
        'Txt_CW_CTIC_05
        '
        Me.Txt_CW_CTIC_05.Location = New System.Drawing.Point(83, 157)
        Me.Txt_CW_CTIC_05.Name = "Txt_CW_CTIC_05"
        Me.Txt_CW_CTIC_05.Size = New System.Drawing.Size(135, 19)
        Me.Txt_CW_CTIC_05.TabIndex = 9
        '
        'Txt_CW_CTIC_07
        '
        Me.Txt_CW_CTIC_07.Location = New System.Drawing.Point(412, 42)
        Me.Txt_CW_CTIC_07.Name = "Txt_CW_CTIC_07"
        Me.Txt_CW_CTIC_07.Size = New System.Drawing.Size(135, 19)
        Me.Txt_CW_CTIC_07.TabIndex = 5
        '
        'Txt_CW_CTIC_04
        '
        Me.Txt_CW_CTIC_04.Location = New System.Drawing.Point(83, 133)
        Me.Txt_CW_CTIC_04.Name = "Txt_CW_CTIC_04"
        Me.Txt_CW_CTIC_04.Size = New System.Drawing.Size(135, 19)
        Me.Txt_CW_CTIC_04.TabIndex = 3
        '
        'Txt_CW_CTIC_03
        '
        Me.Txt_CW_CTIC_03.Location = New System.Drawing.Point(83, 99)
        Me.Txt_CW_CTIC_03.Name = "Txt_CW_CTIC_03"
        Me.Txt_CW_CTIC_03.Size = New System.Drawing.Size(26, 19)
        Me.Txt_CW_CTIC_03.TabIndex = 1
        Me.Txt_CW_CTIC_03.Text = "999"
        Me.Txt_CW_CTIC_03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_CW_CTIC_06
        '
        Me.Lbl_CW_CTIC_06.AutoSize = True
        Me.Lbl_CW_CTIC_06.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_06.Location = New System.Drawing.Point(347, 21)
        Me.Lbl_CW_CTIC_06.Name = "Lbl_CW_CTIC_06"
        Me.Lbl_CW_CTIC_06.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_CW_CTIC_06.TabIndex = 19
        Me.Lbl_CW_CTIC_06.Text = "車種"
        '
        'Lbl_CW_CTIC_08
        '
        Me.Lbl_CW_CTIC_08.AutoSize = True
        Me.Lbl_CW_CTIC_08.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_08.Location = New System.Drawing.Point(347, 73)
        Me.Lbl_CW_CTIC_08.Name = "Lbl_CW_CTIC_08"
        Me.Lbl_CW_CTIC_08.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CW_CTIC_08.TabIndex = 6
        Me.Lbl_CW_CTIC_08.Text = "車両重量"
        '
        'Lbl_CW_CTIC_09
        '
        Me.Lbl_CW_CTIC_09.AutoSize = True
        Me.Lbl_CW_CTIC_09.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_09.Location = New System.Drawing.Point(613, 18)
        Me.Lbl_CW_CTIC_09.Name = "Lbl_CW_CTIC_09"
        Me.Lbl_CW_CTIC_09.Size = New System.Drawing.Size(101, 12)
        Me.Lbl_CW_CTIC_09.TabIndex = 14
        Me.Lbl_CW_CTIC_09.Text = "受領印（許可業者）"
        '
        'Lbl_CW_CTIC_02
        '
        Me.Lbl_CW_CTIC_02.AutoSize = True
        Me.Lbl_CW_CTIC_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_02.Location = New System.Drawing.Point(12, 73)
        Me.Lbl_CW_CTIC_02.Name = "Lbl_CW_CTIC_02"
        Me.Lbl_CW_CTIC_02.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CW_CTIC_02.TabIndex = 12
        Me.Lbl_CW_CTIC_02.Text = "事業者名"
        '
        'Lbl_CW_CTIC_01
        '
        Me.Lbl_CW_CTIC_01.AutoSize = True
        Me.Lbl_CW_CTIC_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_01.Location = New System.Drawing.Point(12, 47)
        Me.Lbl_CW_CTIC_01.Name = "Lbl_CW_CTIC_01"
        Me.Lbl_CW_CTIC_01.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_CW_CTIC_01.TabIndex = 10
        Me.Lbl_CW_CTIC_01.Text = "住所"
        '
        'Lbl_CW_CTIC_05
        '
        Me.Lbl_CW_CTIC_05.AutoSize = True
        Me.Lbl_CW_CTIC_05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_05.Location = New System.Drawing.Point(12, 160)
        Me.Lbl_CW_CTIC_05.Name = "Lbl_CW_CTIC_05"
        Me.Lbl_CW_CTIC_05.Size = New System.Drawing.Size(65, 12)
        Me.Lbl_CW_CTIC_05.TabIndex = 8
        Me.Lbl_CW_CTIC_05.Text = "運転者 TEL"
        '
        'Lbl_CW_CTIC_07
        '
        Me.Lbl_CW_CTIC_07.AutoSize = True
        Me.Lbl_CW_CTIC_07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_07.Location = New System.Drawing.Point(347, 47)
        Me.Lbl_CW_CTIC_07.Name = "Lbl_CW_CTIC_07"
        Me.Lbl_CW_CTIC_07.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CW_CTIC_07.TabIndex = 4
        Me.Lbl_CW_CTIC_07.Text = "車両番号"
        '
        'Lbl_CW_CTIC_04
        '
        Me.Lbl_CW_CTIC_04.AutoSize = True
        Me.Lbl_CW_CTIC_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_04.Location = New System.Drawing.Point(12, 138)
        Me.Lbl_CW_CTIC_04.Name = "Lbl_CW_CTIC_04"
        Me.Lbl_CW_CTIC_04.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CW_CTIC_04.TabIndex = 2
        Me.Lbl_CW_CTIC_04.Text = "運転者名"
        '
        'Lbl_CW_CTIC_03
        '
        Me.Lbl_CW_CTIC_03.AutoSize = True
        Me.Lbl_CW_CTIC_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_03.Location = New System.Drawing.Point(12, 102)
        Me.Lbl_CW_CTIC_03.Name = "Lbl_CW_CTIC_03"
        Me.Lbl_CW_CTIC_03.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CW_CTIC_03.TabIndex = 0
        Me.Lbl_CW_CTIC_03.Text = "許可番号"
        '
        'GB_CW_KindQuantity
        '
        Me.GB_CW_KindQuantity.BackColor = System.Drawing.SystemColors.Control
        Me.GB_CW_KindQuantity.Border3D = False
        Me.GB_CW_KindQuantity.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_KindQuantity.BorderColor = System.Drawing.Color.White
        Me.GB_CW_KindQuantity.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_KindQuantity.BorderWidth = 1
        Me.GB_CW_KindQuantity.Controls.Add(Me.GB_CW_Destination)
        Me.GB_CW_KindQuantity.Controls.Add(Me.Lbl_CW_KQ_K01)
        Me.GB_CW_KindQuantity.Controls.Add(Me.GB_CW_KQ_1)
        Me.GB_CW_KindQuantity.Controls.Add(Me.Txt_CW_KQ_All)
        Me.GB_CW_KindQuantity.Controls.Add(Me.Lbl_CW_KQ_All)
        Me.GB_CW_KindQuantity.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_KindQuantity.Location = New System.Drawing.Point(474, 51)
        Me.GB_CW_KindQuantity.Name = "GB_CW_KindQuantity"
        Me.GB_CW_KindQuantity.Size = New System.Drawing.Size(447, 328)
        Me.GB_CW_KindQuantity.TabIndex = 2
        Me.GB_CW_KindQuantity.TabStop = False
        Me.GB_CW_KindQuantity.Text = "事務系一般廃棄物種類・量（㎏）"
        Me.GB_CW_KindQuantity.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.NotFill
        '
        'GB_CW_Destination
        '
        Me.GB_CW_Destination.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_Destination.Border3D = False
        Me.GB_CW_Destination.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_Destination.BorderColor = System.Drawing.Color.White
        Me.GB_CW_Destination.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_Destination.BorderWidth = 1
        Me.GB_CW_Destination.Controls.Add(Me.Cmb_CW_Destination)
        Me.GB_CW_Destination.Controls.Add(Me.Txt_CW_D_DestinationName)
        Me.GB_CW_Destination.Controls.Add(Me.Txt_CW_D_Destination)
        Me.GB_CW_Destination.Controls.Add(Me.Lbl_CW_D_Destination)
        Me.GB_CW_Destination.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_Destination.Location = New System.Drawing.Point(17, 255)
        Me.GB_CW_Destination.Name = "GB_CW_Destination"
        Me.GB_CW_Destination.Size = New System.Drawing.Size(413, 65)
        Me.GB_CW_Destination.TabIndex = 19
        Me.GB_CW_Destination.TabStop = False
        Me.GB_CW_Destination.Text = "搬入先"
        Me.GB_CW_Destination.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.NotFill
        '
        'Cmb_CW_Destination
        '
        Me.Cmb_CW_Destination.BackColor = System.Drawing.SystemColors.Window
        Me.Cmb_CW_Destination.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_CW_Destination.FormattingEnabled = True
        Me.Cmb_CW_Destination.Location = New System.Drawing.Point(92, 15)
        Me.Cmb_CW_Destination.Name = "Cmb_CW_Destination"
        Me.Cmb_CW_Destination.Size = New System.Drawing.Size(214, 20)
        Me.Cmb_CW_Destination.TabIndex = 19
        Me.Cmb_CW_Destination.TabStop = False
        '
        'Txt_CW_D_DestinationName
        '
        Me.Txt_CW_D_DestinationName.Location = New System.Drawing.Point(92, 39)
        Me.Txt_CW_D_DestinationName.Name = "Txt_CW_D_DestinationName"
        Me.Txt_CW_D_DestinationName.Size = New System.Drawing.Size(126, 19)
        Me.Txt_CW_D_DestinationName.TabIndex = 3
        Me.Txt_CW_D_DestinationName.Text = "99"
        '
        'Txt_CW_D_Destination
        '
        Me.Txt_CW_D_Destination.Location = New System.Drawing.Point(62, 15)
        Me.Txt_CW_D_Destination.Name = "Txt_CW_D_Destination"
        Me.Txt_CW_D_Destination.Size = New System.Drawing.Size(21, 19)
        Me.Txt_CW_D_Destination.TabIndex = 1
        Me.Txt_CW_D_Destination.Text = "99"
        Me.Txt_CW_D_Destination.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_CW_D_Destination
        '
        Me.Lbl_CW_D_Destination.AutoSize = True
        Me.Lbl_CW_D_Destination.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_D_Destination.Location = New System.Drawing.Point(15, 18)
        Me.Lbl_CW_D_Destination.Name = "Lbl_CW_D_Destination"
        Me.Lbl_CW_D_Destination.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_CW_D_Destination.TabIndex = 0
        Me.Lbl_CW_D_Destination.Text = "搬入先"
        '
        'Lbl_CW_KQ_K01
        '
        Me.Lbl_CW_KQ_K01.AutoSize = True
        Me.Lbl_CW_KQ_K01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K01.Location = New System.Drawing.Point(330, 25)
        Me.Lbl_CW_KQ_K01.Name = "Lbl_CW_KQ_K01"
        Me.Lbl_CW_KQ_K01.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K01.TabIndex = 3
        Me.Lbl_CW_KQ_K01.Text = "Kg"
        '
        'GB_CW_KQ_1
        '
        Me.GB_CW_KQ_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_KQ_1.Border3D = False
        Me.GB_CW_KQ_1.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_KQ_1.BorderColor = System.Drawing.Color.White
        Me.GB_CW_KQ_1.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_KQ_1.BorderWidth = 1
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_K08)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_K07)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_K06)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_K05)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_K04)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_K03)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_K02)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_N_07)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_N_06)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_V_07)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_V_06)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_V_05)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_V_04)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_V_03)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_V_02)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_V_01)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_07)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_06)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_05)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_04)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_03)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_02)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_01)
        Me.GB_CW_KQ_1.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_KQ_1.Location = New System.Drawing.Point(17, 47)
        Me.GB_CW_KQ_1.Name = "GB_CW_KQ_1"
        Me.GB_CW_KQ_1.Size = New System.Drawing.Size(413, 198)
        Me.GB_CW_KQ_1.TabIndex = 0
        Me.GB_CW_KQ_1.TabStop = False
        Me.GB_CW_KQ_1.Text = "内　訳"
        Me.GB_CW_KQ_1.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.NotFill
        '
        'Lbl_CW_KQ_K08
        '
        Me.Lbl_CW_KQ_K08.AutoSize = True
        Me.Lbl_CW_KQ_K08.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K08.Location = New System.Drawing.Point(313, 172)
        Me.Lbl_CW_KQ_K08.Name = "Lbl_CW_KQ_K08"
        Me.Lbl_CW_KQ_K08.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K08.TabIndex = 20
        Me.Lbl_CW_KQ_K08.Text = "Kg"
        '
        'Lbl_CW_KQ_K07
        '
        Me.Lbl_CW_KQ_K07.AutoSize = True
        Me.Lbl_CW_KQ_K07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K07.Location = New System.Drawing.Point(313, 147)
        Me.Lbl_CW_KQ_K07.Name = "Lbl_CW_KQ_K07"
        Me.Lbl_CW_KQ_K07.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K07.TabIndex = 17
        Me.Lbl_CW_KQ_K07.Text = "Kg"
        '
        'Lbl_CW_KQ_K06
        '
        Me.Lbl_CW_KQ_K06.AutoSize = True
        Me.Lbl_CW_KQ_K06.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K06.Location = New System.Drawing.Point(313, 122)
        Me.Lbl_CW_KQ_K06.Name = "Lbl_CW_KQ_K06"
        Me.Lbl_CW_KQ_K06.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K06.TabIndex = 14
        Me.Lbl_CW_KQ_K06.Text = "Kg"
        '
        'Lbl_CW_KQ_K05
        '
        Me.Lbl_CW_KQ_K05.AutoSize = True
        Me.Lbl_CW_KQ_K05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K05.Location = New System.Drawing.Point(313, 98)
        Me.Lbl_CW_KQ_K05.Name = "Lbl_CW_KQ_K05"
        Me.Lbl_CW_KQ_K05.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K05.TabIndex = 11
        Me.Lbl_CW_KQ_K05.Text = "Kg"
        '
        'Lbl_CW_KQ_K04
        '
        Me.Lbl_CW_KQ_K04.AutoSize = True
        Me.Lbl_CW_KQ_K04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K04.Location = New System.Drawing.Point(313, 73)
        Me.Lbl_CW_KQ_K04.Name = "Lbl_CW_KQ_K04"
        Me.Lbl_CW_KQ_K04.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K04.TabIndex = 8
        Me.Lbl_CW_KQ_K04.Text = "Kg"
        '
        'Lbl_CW_KQ_K03
        '
        Me.Lbl_CW_KQ_K03.AutoSize = True
        Me.Lbl_CW_KQ_K03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K03.Location = New System.Drawing.Point(313, 48)
        Me.Lbl_CW_KQ_K03.Name = "Lbl_CW_KQ_K03"
        Me.Lbl_CW_KQ_K03.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K03.TabIndex = 5
        Me.Lbl_CW_KQ_K03.Text = "Kg"
        '
        'Lbl_CW_KQ_K02
        '
        Me.Lbl_CW_KQ_K02.AutoSize = True
        Me.Lbl_CW_KQ_K02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K02.Location = New System.Drawing.Point(313, 25)
        Me.Lbl_CW_KQ_K02.Name = "Lbl_CW_KQ_K02"
        Me.Lbl_CW_KQ_K02.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K02.TabIndex = 2
        Me.Lbl_CW_KQ_K02.Text = "Kg"
        '
        'Txt_CW_KQ_N_07
        '
        Me.Txt_CW_KQ_N_07.Location = New System.Drawing.Point(59, 169)
        Me.Txt_CW_KQ_N_07.Name = "Txt_CW_KQ_N_07"
        Me.Txt_CW_KQ_N_07.Size = New System.Drawing.Size(84, 19)
        Me.Txt_CW_KQ_N_07.TabIndex = 26
        '
        'Txt_CW_KQ_N_06
        '
        Me.Txt_CW_KQ_N_06.Location = New System.Drawing.Point(59, 144)
        Me.Txt_CW_KQ_N_06.Name = "Txt_CW_KQ_N_06"
        Me.Txt_CW_KQ_N_06.Size = New System.Drawing.Size(84, 19)
        Me.Txt_CW_KQ_N_06.TabIndex = 22
        '
        'Txt_CW_KQ_V_07
        '
        Me.Txt_CW_KQ_V_07.Location = New System.Drawing.Point(244, 169)
        Me.Txt_CW_KQ_V_07.Name = "Txt_CW_KQ_V_07"
        Me.Txt_CW_KQ_V_07.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_V_07.TabIndex = 19
        Me.Txt_CW_KQ_V_07.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_KQ_V_06
        '
        Me.Txt_CW_KQ_V_06.Location = New System.Drawing.Point(244, 144)
        Me.Txt_CW_KQ_V_06.Name = "Txt_CW_KQ_V_06"
        Me.Txt_CW_KQ_V_06.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_V_06.TabIndex = 16
        Me.Txt_CW_KQ_V_06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_KQ_V_05
        '
        Me.Txt_CW_KQ_V_05.Location = New System.Drawing.Point(244, 119)
    End Sub

End Class

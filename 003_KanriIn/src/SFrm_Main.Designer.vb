<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SFrm_Main
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SFrm_Main))
        Me.Lbl_Message = New System.Windows.Forms.Label()
        Me.Txt_DataFolder = New System.Windows.Forms.TextBox()
        Me.Btn_DataFolder = New System.Windows.Forms.Button()
        Me.Chk_DataFolder = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.TSMI_File = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_Write = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMI_End = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_Tool = New System.Windows.Forms.ToolStripMenuItem()
        Me.DDM_TSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.DII_TSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.DIW_TSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.KS_TSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.Color_TSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchKeyRefresh_TSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataManeger_TSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataInit_TSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadOtherData_TSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataBackup_TSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HELP_ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.HPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.UpLicense_TSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.P_Init = New System.Windows.Forms.Panel()
        Me.Lbl_Parsent = New System.Windows.Forms.Label()
        Me.PB_1 = New System.Windows.Forms.ProgressBar()
        Me.Lbl_ReadCount = New System.Windows.Forms.Label()
        Me.Lbl_Title = New System.Windows.Forms.Label()
        Me.Lbl_RootFolder_MyComputer = New System.Windows.Forms.Label()
        Me.Chk_RootFolder_MyComputer = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1.SuspendLayout()
        Me.P_Init.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lbl_Message
        '
        Me.Lbl_Message.AutoSize = True
        Me.Lbl_Message.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Message.Location = New System.Drawing.Point(12, 224)
        Me.Lbl_Message.Name = "Lbl_Message"
        Me.Lbl_Message.Size = New System.Drawing.Size(357, 24)
        Me.Lbl_Message.TabIndex = 3
        Me.Lbl_Message.Text = "※データ用フォルダは、このシステムで使用する専用のフォルダを指定します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "専用" & _
    "フォルダが存在しない場合は、作成してください。"
        '
        'Txt_DataFolder
        '
        Me.Txt_DataFolder.Location = New System.Drawing.Point(12, 64)
        Me.Txt_DataFolder.Multiline = True
        Me.Txt_DataFolder.Name = "Txt_DataFolder"
        Me.Txt_DataFolder.Size = New System.Drawing.Size(504, 157)
        Me.Txt_DataFolder.TabIndex = 2
        '
        'Btn_DataFolder
        '
        Me.Btn_DataFolder.Location = New System.Drawing.Point(455, 38)
        Me.Btn_DataFolder.Name = "Btn_DataFolder"
        Me.Btn_DataFolder.Size = New System.Drawing.Size(59, 23)
        Me.Btn_DataFolder.TabIndex = 1
        Me.Btn_DataFolder.Text = "参照"
        Me.Btn_DataFolder.UseVisualStyleBackColor = True
        '
        'Chk_DataFolder
        '
        Me.Chk_DataFolder.AutoSize = True
        Me.Chk_DataFolder.Checked = True
        Me.Chk_DataFolder.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_DataFolder.Location = New System.Drawing.Point(12, 42)
        Me.Chk_DataFolder.Name = "Chk_DataFolder"
        Me.Chk_DataFolder.Size = New System.Drawing.Size(99, 16)
        Me.Chk_DataFolder.TabIndex = 0
        Me.Chk_DataFolder.Text = "データ用フォルダ"
        Me.Chk_DataFolder.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_File, Me.TSMI_Tool, Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(526, 24)
        Me.MenuStrip1.TabIndex = 8
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TSMI_File
        '
        Me.TSMI_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_Write, Me.ToolStripSeparator1, Me.TSMI_End})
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
        'TSMI_Tool
        '
        Me.TSMI_Tool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DDM_TSMI, Me.DII_TSMI, Me.DIW_TSMI, Me.KS_TSMI, Me.Color_TSMI, Me.SearchKeyRefresh_TSMI, Me.DataManeger_TSMI, Me.DataInit_TSMI, Me.ReadOtherData_TSMI, Me.DataBackup_TSMI})
        Me.TSMI_Tool.Enabled = False
        Me.TSMI_Tool.Name = "TSMI_Tool"
        Me.TSMI_Tool.Size = New System.Drawing.Size(60, 20)
        Me.TSMI_Tool.Text = "ツール(&T)"
        '
        'DDM_TSMI
        '
        Me.DDM_TSMI.Name = "DDM_TSMI"
        Me.DDM_TSMI.Size = New System.Drawing.Size(185, 22)
        Me.DDM_TSMI.Text = "伝票移動順設定(&B)"
        '
        'DII_TSMI
        '
        Me.DII_TSMI.Name = "DII_TSMI"
        Me.DII_TSMI.Size = New System.Drawing.Size(185, 22)
        Me.DII_TSMI.Text = "入力コントロール設定(&I)"
        '
        'DIW_TSMI
        '
        Me.DIW_TSMI.Name = "DIW_TSMI"
        Me.DIW_TSMI.Size = New System.Drawing.Size(185, 22)
        Me.DIW_TSMI.Text = "入力＆登録設定(&D)"
        '
        'KS_TSMI
        '
        Me.KS_TSMI.Name = "KS_TSMI"
        Me.KS_TSMI.Size = New System.Drawing.Size(185, 22)
        Me.KS_TSMI.Text = "キー設定(&K)"
        '
        'Color_TSMI
        '
        Me.Color_TSMI.Enabled = False
        Me.Color_TSMI.Name = "Color_TSMI"
        Me.Color_TSMI.Size = New System.Drawing.Size(185, 22)
        Me.Color_TSMI.Text = "色の設定(&C)"
        Me.Color_TSMI.Visible = False
        '
        'SearchKeyRefresh_TSMI
        '
        Me.SearchKeyRefresh_TSMI.Name = "SearchKeyRefresh_TSMI"
        Me.SearchKeyRefresh_TSMI.Size = New System.Drawing.Size(185, 22)
        Me.SearchKeyRefresh_TSMI.Text = "検索キーの再構築(&S)"
        '
        'DataManeger_TSMI
        '
        Me.DataManeger_TSMI.Enabled = False
        Me.DataManeger_TSMI.Name = "DataManeger_TSMI"
        Me.DataManeger_TSMI.Size = New System.Drawing.Size(185, 22)
        Me.DataManeger_TSMI.Text = "データマネージャー"
        Me.DataManeger_TSMI.Visible = False
        '
        'DataInit_TSMI
        '
        Me.DataInit_TSMI.Name = "DataInit_TSMI"
        Me.DataInit_TSMI.Size = New System.Drawing.Size(185, 22)
        Me.DataInit_TSMI.Text = "データ初期化(&R)"
        '
        'ReadOtherData_TSMI
        '
        Me.ReadOtherData_TSMI.Name = "ReadOtherData_TSMI"
        Me.ReadOtherData_TSMI.Size = New System.Drawing.Size(185, 22)
        Me.ReadOtherData_TSMI.Text = "外部データ取込(&G)"
        '
        'DataBackup_TSMI
        '
        Me.DataBackup_TSMI.Name = "DataBackup_TSMI"
        Me.DataBackup_TSMI.Size = New System.Drawing.Size(185, 22)
        Me.DataBackup_TSMI.Text = "バックアップ(&A)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HELP_ContentsToolStripMenuItem, Me.ToolStripSeparator9, Me.HPToolStripMenuItem, Me.ToolStripSeparator8, Me.UpLicense_TSMI, Me.ToolStripMenuItem2})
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
        Me.HPToolStripMenuItem.Text = "サンプル技研のホームページ(&N)"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(238, 6)
        '
        'UpLicense_TSMI
        '
        Me.UpLicense_TSMI.Name = "UpLicense_TSMI"
        Me.UpLicense_TSMI.Size = New System.Drawing.Size(241, 22)
        Me.UpLicense_TSMI.Text = "ライセンスのアップグレード(&U)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(241, 22)
        Me.ToolStripMenuItem2.Text = "バージョン情報(&A)..."
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(376, 342)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 5
        Me.OK_Button.Text = "登録"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(449, 342)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 6
        Me.Cancel_Button.Text = "終了"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 374)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(526, 22)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'P_Init
        '
        Me.P_Init.Controls.Add(Me.Lbl_Parsent)
        Me.P_Init.Controls.Add(Me.PB_1)
        Me.P_Init.Controls.Add(Me.Lbl_ReadCount)
        Me.P_Init.Controls.Add(Me.Lbl_Title)
        Me.P_Init.Enabled = False
        Me.P_Init.Location = New System.Drawing.Point(14, 302)
        Me.P_Init.Name = "P_Init"
        Me.P_Init.Size = New System.Drawing.Size(344, 61)
        Me.P_Init.TabIndex = 4
        Me.P_Init.Visible = False
        '
        'Lbl_Parsent
        '
        Me.Lbl_Parsent.AutoSize = True
        Me.Lbl_Parsent.Location = New System.Drawing.Point(6, 41)
        Me.Lbl_Parsent.Name = "Lbl_Parsent"
        Me.Lbl_Parsent.Size = New System.Drawing.Size(23, 12)
        Me.Lbl_Parsent.TabIndex = 3
        Me.Lbl_Parsent.Text = "aaa"
        '
        'PB_1
        '
        Me.PB_1.Location = New System.Drawing.Point(3, 23)
        Me.PB_1.Name = "PB_1"
        Me.PB_1.Size = New System.Drawing.Size(333, 13)
        Me.PB_1.TabIndex = 2
        '
        'Lbl_ReadCount
        '
        Me.Lbl_ReadCount.AutoSize = True
        Me.Lbl_ReadCount.Location = New System.Drawing.Point(111, 8)
        Me.Lbl_ReadCount.Name = "Lbl_ReadCount"
        Me.Lbl_ReadCount.Size = New System.Drawing.Size(23, 12)
        Me.Lbl_ReadCount.TabIndex = 1
        Me.Lbl_ReadCount.Text = "aaa"
        '
        'Lbl_Title
        '
        Me.Lbl_Title.AutoSize = True
        Me.Lbl_Title.Location = New System.Drawing.Point(3, 8)
        Me.Lbl_Title.Name = "Lbl_Title"
        Me.Lbl_Title.Size = New System.Drawing.Size(103, 12)
        Me.Lbl_Title.TabIndex = 0
        Me.Lbl_Title.Text = "初期データの作成中"
        '
        'Lbl_RootFolder_MyComputer
        '
        Me.Lbl_RootFolder_MyComputer.AutoSize = True
        Me.Lbl_RootFolder_MyComputer.Location = New System.Drawing.Point(34, 280)
        Me.Lbl_RootFolder_MyComputer.Name = "Lbl_RootFolder_MyComputer"
        Me.Lbl_RootFolder_MyComputer.Size = New System.Drawing.Size(348, 12)
        Me.Lbl_RootFolder_MyComputer.TabIndex = 10
        Me.Lbl_RootFolder_MyComputer.Text = " (ルートがデスクトップでは正常に表示されないときにONでご利用ください。)"
        '
        'Chk_RootFolder_MyComputer
        '
        Me.Chk_RootFolder_MyComputer.AutoSize = True
        Me.Chk_RootFolder_MyComputer.Location = New System.Drawing.Point(14, 261)
        Me.Chk_RootFolder_MyComputer.Name = "Chk_RootFolder_MyComputer"
        Me.Chk_RootFolder_MyComputer.Size = New System.Drawing.Size(246, 16)
        Me.Chk_RootFolder_MyComputer.TabIndex = 9
        Me.Chk_RootFolder_MyComputer.Text = "参照フォルダーのルートをマイコンピュータにする。"
        Me.Chk_RootFolder_MyComputer.UseVisualStyleBackColor = True
        '
        'SFrm_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(526, 396)
        Me.Controls.Add(Me.Lbl_RootFolder_MyComputer)
        Me.Controls.Add(Me.Chk_RootFolder_MyComputer)
        Me.Controls.Add(Me.P_Init)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Lbl_Message)
        Me.Controls.Add(Me.Txt_DataFolder)
        Me.Controls.Add(Me.Btn_DataFolder)
        Me.Controls.Add(Me.Chk_DataFolder)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "SFrm_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "管理台帳登録"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.P_Init.ResumeLayout(False)
        Me.P_Init.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lbl_Message As System.Windows.Forms.Label
    Friend WithEvents Txt_DataFolder As System.Windows.Forms.TextBox
    Friend WithEvents Btn_DataFolder As System.Windows.Forms.Button
    Friend WithEvents Chk_DataFolder As System.Windows.Forms.CheckBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents TSMI_File As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMI_Write As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMI_End As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMI_Tool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents DDM_TSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DII_TSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DIW_TSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KS_TSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Color_TSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchKeyRefresh_TSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataManeger_TSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataInit_TSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadOtherData_TSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataBackup_TSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents P_Init As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Parsent As System.Windows.Forms.Label
    Friend WithEvents PB_1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Lbl_ReadCount As System.Windows.Forms.Label
    Friend WithEvents Lbl_Title As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HELP_ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpLicense_TSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lbl_RootFolder_MyComputer As System.Windows.Forms.Label
    Friend WithEvents Chk_RootFolder_MyComputer As System.Windows.Forms.CheckBox

End Class

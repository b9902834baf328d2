<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_CommandLineBat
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.Btn_Set_03 = New System.Windows.Forms.Button
        Me.Btn_Set_02 = New System.Windows.Forms.Button
        Me.Cmb_Pattern = New System.Windows.Forms.ComboBox
        Me.Lbl_Set_06 = New System.Windows.Forms.Label
        Me.Txt_Set_03 = New System.Windows.Forms.TextBox
        Me.Lbl_Set_04 = New System.Windows.Forms.Label
        Me.Txt_Set_02 = New System.Windows.Forms.TextBox
        Me.Lbl_Set_02 = New System.Windows.Forms.Label
        Me.GB_BatFile = New System.Windows.Forms.GroupBox
        Me.Txt_BatName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GB_Folder = New System.Windows.Forms.GroupBox
        Me.Txt_SelectFolder = New System.Windows.Forms.TextBox
        Me.RB_SelectFolder = New System.Windows.Forms.RadioButton
        Me.RB_Desktop = New System.Windows.Forms.RadioButton
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GB_BatFile.SuspendLayout()
        Me.GB_Folder.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(316, 396)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 9
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "作成"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Btn_Set_03
        '
        Me.Btn_Set_03.Location = New System.Drawing.Point(392, 106)
        Me.Btn_Set_03.Name = "Btn_Set_03"
        Me.Btn_Set_03.Size = New System.Drawing.Size(72, 23)
        Me.Btn_Set_03.TabIndex = 5
        Me.Btn_Set_03.Text = "参照"
        Me.Btn_Set_03.UseVisualStyleBackColor = True
        '
        'Btn_Set_02
        '
        Me.Btn_Set_02.Location = New System.Drawing.Point(391, 12)
        Me.Btn_Set_02.Name = "Btn_Set_02"
        Me.Btn_Set_02.Size = New System.Drawing.Size(72, 23)
        Me.Btn_Set_02.TabIndex = 2
        Me.Btn_Set_02.Text = "参照"
        Me.Btn_Set_02.UseVisualStyleBackColor = True
        '
        'Cmb_Pattern
        '
        Me.Cmb_Pattern.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Pattern.FormattingEnabled = True
        Me.Cmb_Pattern.Location = New System.Drawing.Point(145, 200)
        Me.Cmb_Pattern.Name = "Cmb_Pattern"
        Me.Cmb_Pattern.Size = New System.Drawing.Size(235, 20)
        Me.Cmb_Pattern.TabIndex = 7
        '
        'Lbl_Set_06
        '
        Me.Lbl_Set_06.AutoSize = True
        Me.Lbl_Set_06.Location = New System.Drawing.Point(9, 203)
        Me.Lbl_Set_06.Name = "Lbl_Set_06"
        Me.Lbl_Set_06.Size = New System.Drawing.Size(130, 12)
        Me.Lbl_Set_06.TabIndex = 6
        Me.Lbl_Set_06.Text = "プリンター設定パターン(&P)："
        '
        'Txt_Set_03
        '
        Me.Txt_Set_03.AllowDrop = True
        Me.Txt_Set_03.Location = New System.Drawing.Point(7, 130)
        Me.Txt_Set_03.Multiline = True
        Me.Txt_Set_03.Name = "Txt_Set_03"
        Me.Txt_Set_03.Size = New System.Drawing.Size(456, 64)
        Me.Txt_Set_03.TabIndex = 4
        '
        'Lbl_Set_04
        '
        Me.Lbl_Set_04.AutoSize = True
        Me.Lbl_Set_04.Location = New System.Drawing.Point(6, 115)
        Me.Lbl_Set_04.Name = "Lbl_Set_04"
        Me.Lbl_Set_04.Size = New System.Drawing.Size(117, 12)
        Me.Lbl_Set_04.TabIndex = 3
        Me.Lbl_Set_04.Text = "既定のデータファイル(&D)"
        '
        'Txt_Set_02
        '
        Me.Txt_Set_02.AllowDrop = True
        Me.Txt_Set_02.Location = New System.Drawing.Point(8, 36)
        Me.Txt_Set_02.Multiline = True
        Me.Txt_Set_02.Name = "Txt_Set_02"
        Me.Txt_Set_02.Size = New System.Drawing.Size(456, 64)
        Me.Txt_Set_02.TabIndex = 1
        '
        'Lbl_Set_02
        '
        Me.Lbl_Set_02.AutoSize = True
        Me.Lbl_Set_02.Location = New System.Drawing.Point(5, 21)
        Me.Lbl_Set_02.Name = "Lbl_Set_02"
        Me.Lbl_Set_02.Size = New System.Drawing.Size(138, 12)
        Me.Lbl_Set_02.TabIndex = 0
        Me.Lbl_Set_02.Text = "データレイアウトファイル名(&F)"
        '
        'GB_BatFile
        '
        Me.GB_BatFile.Controls.Add(Me.Txt_BatName)
        Me.GB_BatFile.Controls.Add(Me.Label1)
        Me.GB_BatFile.Controls.Add(Me.GB_Folder)
        Me.GB_BatFile.Location = New System.Drawing.Point(12, 229)
        Me.GB_BatFile.Name = "GB_BatFile"
        Me.GB_BatFile.Size = New System.Drawing.Size(451, 153)
        Me.GB_BatFile.TabIndex = 8
        Me.GB_BatFile.TabStop = False
        Me.GB_BatFile.Text = "バッチファイル名"
        '
        'Txt_BatName
        '
        Me.Txt_BatName.AllowDrop = True
        Me.Txt_BatName.Location = New System.Drawing.Point(83, 118)
        Me.Txt_BatName.Name = "Txt_BatName"
        Me.Txt_BatName.Size = New System.Drawing.Size(352, 19)
        Me.Txt_BatName.TabIndex = 2
        Me.Txt_BatName.Text = "新しいバッチ名"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 121)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ファイル名(&I)："
        '
        'GB_Folder
        '
        Me.GB_Folder.Controls.Add(Me.Txt_SelectFolder)
        Me.GB_Folder.Controls.Add(Me.RB_SelectFolder)
        Me.GB_Folder.Controls.Add(Me.RB_Desktop)
        Me.GB_Folder.Location = New System.Drawing.Point(11, 22)
        Me.GB_Folder.Name = "GB_Folder"
        Me.GB_Folder.Size = New System.Drawing.Size(430, 86)
        Me.GB_Folder.TabIndex = 0
        Me.GB_Folder.TabStop = False
        Me.GB_Folder.Text = "作成フォルダ"
        '
        'Txt_SelectFolder
        '
        Me.Txt_SelectFolder.AllowDrop = True
        Me.Txt_SelectFolder.Location = New System.Drawing.Point(23, 62)
        Me.Txt_SelectFolder.Name = "Txt_SelectFolder"
        Me.Txt_SelectFolder.ReadOnly = True
        Me.Txt_SelectFolder.Size = New System.Drawing.Size(401, 19)
        Me.Txt_SelectFolder.TabIndex = 2
        '
        'RB_SelectFolder
        '
        Me.RB_SelectFolder.AutoSize = True
        Me.RB_SelectFolder.Location = New System.Drawing.Point(8, 40)
        Me.RB_SelectFolder.Name = "RB_SelectFolder"
        Me.RB_SelectFolder.Size = New System.Drawing.Size(97, 16)
        Me.RB_SelectFolder.TabIndex = 1
        Me.RB_SelectFolder.Text = "指定フォルダ(&S)"
        Me.RB_SelectFolder.UseVisualStyleBackColor = True
        '
        'RB_Desktop
        '
        Me.RB_Desktop.AutoSize = True
        Me.RB_Desktop.Checked = True
        Me.RB_Desktop.Location = New System.Drawing.Point(8, 18)
        Me.RB_Desktop.Name = "RB_Desktop"
        Me.RB_Desktop.Size = New System.Drawing.Size(89, 16)
        Me.RB_Desktop.TabIndex = 0
        Me.RB_Desktop.TabStop = True
        Me.RB_Desktop.Text = "デスクトップ(&E)"
        Me.RB_Desktop.UseVisualStyleBackColor = True
        '
        'Dialog_CommandLineBat
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(474, 434)
        Me.Controls.Add(Me.GB_BatFile)
        Me.Controls.Add(Me.Btn_Set_03)
        Me.Controls.Add(Me.Btn_Set_02)
        Me.Controls.Add(Me.Cmb_Pattern)
        Me.Controls.Add(Me.Lbl_Set_06)
        Me.Controls.Add(Me.Txt_Set_03)
        Me.Controls.Add(Me.Lbl_Set_04)
        Me.Controls.Add(Me.Txt_Set_02)
        Me.Controls.Add(Me.Lbl_Set_02)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_CommandLineBat"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "コマンドライン用バッチファイルの作成"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GB_BatFile.ResumeLayout(False)
        Me.GB_BatFile.PerformLayout()
        Me.GB_Folder.ResumeLayout(False)
        Me.GB_Folder.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Btn_Set_03 As System.Windows.Forms.Button
    Friend WithEvents Btn_Set_02 As System.Windows.Forms.Button
    Friend WithEvents Cmb_Pattern As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Set_06 As System.Windows.Forms.Label
    Friend WithEvents Txt_Set_03 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Set_04 As System.Windows.Forms.Label
    Friend WithEvents Txt_Set_02 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Set_02 As System.Windows.Forms.Label
    Friend WithEvents GB_BatFile As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_BatName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GB_Folder As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_SelectFolder As System.Windows.Forms.TextBox
    Friend WithEvents RB_SelectFolder As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Desktop As System.Windows.Forms.RadioButton

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_Backup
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Lbl_Kind = New System.Windows.Forms.Label()
        Me.Cmb_Kind = New System.Windows.Forms.ComboBox()
        Me.Lbl_Contents = New System.Windows.Forms.Label()
        Me.Cmb_Contents = New System.Windows.Forms.ComboBox()
        Me.Txt_Folder = New System.Windows.Forms.TextBox()
        Me.Btn_Folder = New System.Windows.Forms.Button()
        Me.PB_Copy = New System.Windows.Forms.ProgressBar()
        Me.Lbl_CopySize = New System.Windows.Forms.Label()
        Me.Lbl_Parsent = New System.Windows.Forms.Label()
        Me.PB_AllFile = New System.Windows.Forms.ProgressBar()
        Me.Lbl_AllFile = New System.Windows.Forms.Label()
        Me.Lbl_PersentAllFile = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Enabled = False
        Me.OK_Button.Location = New System.Drawing.Point(283, 358)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 12
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(356, 358)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 13
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Lbl_Kind
        '
        Me.Lbl_Kind.AutoSize = True
        Me.Lbl_Kind.Location = New System.Drawing.Point(12, 15)
        Me.Lbl_Kind.Name = "Lbl_Kind"
        Me.Lbl_Kind.Size = New System.Drawing.Size(85, 12)
        Me.Lbl_Kind.TabIndex = 0
        Me.Lbl_Kind.Text = "バックアップ種類："
        '
        'Cmb_Kind
        '
        Me.Cmb_Kind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Kind.FormattingEnabled = True
        Me.Cmb_Kind.Location = New System.Drawing.Point(122, 12)
        Me.Cmb_Kind.Name = "Cmb_Kind"
        Me.Cmb_Kind.Size = New System.Drawing.Size(301, 20)
        Me.Cmb_Kind.TabIndex = 1
        '
        'Lbl_Contents
        '
        Me.Lbl_Contents.AutoSize = True
        Me.Lbl_Contents.Location = New System.Drawing.Point(12, 45)
        Me.Lbl_Contents.Name = "Lbl_Contents"
        Me.Lbl_Contents.Size = New System.Drawing.Size(35, 12)
        Me.Lbl_Contents.TabIndex = 2
        Me.Lbl_Contents.Text = "内容："
        '
        'Cmb_Contents
        '
        Me.Cmb_Contents.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Contents.FormattingEnabled = True
        Me.Cmb_Contents.Location = New System.Drawing.Point(122, 42)
        Me.Cmb_Contents.Name = "Cmb_Contents"
        Me.Cmb_Contents.Size = New System.Drawing.Size(301, 20)
        Me.Cmb_Contents.TabIndex = 3
        '
        'Txt_Folder
        '
        Me.Txt_Folder.Location = New System.Drawing.Point(12, 97)
        Me.Txt_Folder.Multiline = True
        Me.Txt_Folder.Name = "Txt_Folder"
        Me.Txt_Folder.Size = New System.Drawing.Size(411, 172)
        Me.Txt_Folder.TabIndex = 5
        '
        'Btn_Folder
        '
        Me.Btn_Folder.Location = New System.Drawing.Point(352, 68)
        Me.Btn_Folder.Name = "Btn_Folder"
        Me.Btn_Folder.Size = New System.Drawing.Size(71, 23)
        Me.Btn_Folder.TabIndex = 4
        Me.Btn_Folder.Text = "参照"
        Me.Btn_Folder.UseVisualStyleBackColor = True
        '
        'PB_Copy
        '
        Me.PB_Copy.Location = New System.Drawing.Point(14, 326)
        Me.PB_Copy.Name = "PB_Copy"
        Me.PB_Copy.Size = New System.Drawing.Size(409, 17)
        Me.PB_Copy.TabIndex = 10
        '
        'Lbl_CopySize
        '
        Me.Lbl_CopySize.AutoSize = True
        Me.Lbl_CopySize.Location = New System.Drawing.Point(12, 311)
        Me.Lbl_CopySize.Name = "Lbl_CopySize"
        Me.Lbl_CopySize.Size = New System.Drawing.Size(106, 12)
        Me.Lbl_CopySize.TabIndex = 9
        Me.Lbl_CopySize.Text = "1ファイルのコピー状況"
        '
        'Lbl_Parsent
        '
        Me.Lbl_Parsent.AutoSize = True
        Me.Lbl_Parsent.Location = New System.Drawing.Point(386, 311)
        Me.Lbl_Parsent.Name = "Lbl_Parsent"
        Me.Lbl_Parsent.Size = New System.Drawing.Size(25, 12)
        Me.Lbl_Parsent.TabIndex = 11
        Me.Lbl_Parsent.Text = "(0%)"
        '
        'PB_AllFile
        '
        Me.PB_AllFile.Location = New System.Drawing.Point(14, 291)
        Me.PB_AllFile.Name = "PB_AllFile"
        Me.PB_AllFile.Size = New System.Drawing.Size(409, 17)
        Me.PB_AllFile.TabIndex = 7
        '
        'Lbl_AllFile
        '
        Me.Lbl_AllFile.AutoSize = True
        Me.Lbl_AllFile.Location = New System.Drawing.Point(12, 276)
        Me.Lbl_AllFile.Name = "Lbl_AllFile"
        Me.Lbl_AllFile.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_AllFile.TabIndex = 6
        Me.Lbl_AllFile.Text = "全体の状況"
        '
        'Lbl_PersentAllFile
        '
        Me.Lbl_PersentAllFile.AutoSize = True
        Me.Lbl_PersentAllFile.Location = New System.Drawing.Point(386, 276)
        Me.Lbl_PersentAllFile.Name = "Lbl_PersentAllFile"
        Me.Lbl_PersentAllFile.Size = New System.Drawing.Size(25, 12)
        Me.Lbl_PersentAllFile.TabIndex = 8
        Me.Lbl_PersentAllFile.Text = "(0%)"
        '
        'Dialog_Backup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 390)
        Me.Controls.Add(Me.Lbl_Parsent)
        Me.Controls.Add(Me.PB_Copy)
        Me.Controls.Add(Me.Lbl_PersentAllFile)
        Me.Controls.Add(Me.Lbl_CopySize)
        Me.Controls.Add(Me.Lbl_AllFile)
        Me.Controls.Add(Me.PB_AllFile)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Btn_Folder)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Txt_Folder)
        Me.Controls.Add(Me.Cmb_Contents)
        Me.Controls.Add(Me.Lbl_Contents)
        Me.Controls.Add(Me.Cmb_Kind)
        Me.Controls.Add(Me.Lbl_Kind)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_Backup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "バックアップ&復元"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Lbl_Kind As System.Windows.Forms.Label
    Friend WithEvents Cmb_Kind As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Contents As System.Windows.Forms.Label
    Friend WithEvents Cmb_Contents As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_Folder As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Folder As System.Windows.Forms.Button
    Friend WithEvents PB_Copy As System.Windows.Forms.ProgressBar
    Friend WithEvents Lbl_CopySize As System.Windows.Forms.Label
    Friend WithEvents Lbl_Parsent As System.Windows.Forms.Label
    Friend WithEvents PB_AllFile As System.Windows.Forms.ProgressBar
    Friend WithEvents Lbl_AllFile As System.Windows.Forms.Label
    Friend WithEvents Lbl_PersentAllFile As System.Windows.Forms.Label
End Class

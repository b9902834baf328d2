<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_SetDataFolder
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
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Txt_DataFolder = New System.Windows.Forms.TextBox()
        Me.Btn_DataFolder = New System.Windows.Forms.Button()
        Me.Lbl_Message = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lbl_RootFolder_MyComputer = New System.Windows.Forms.Label()
        Me.Chk_RootFolder_MyComputer = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.None
        Me.OK_Button.Location = New System.Drawing.Point(396, 275)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(469, 275)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Txt_DataFolder
        '
        Me.Txt_DataFolder.Location = New System.Drawing.Point(6, 34)
        Me.Txt_DataFolder.Multiline = True
        Me.Txt_DataFolder.Name = "Txt_DataFolder"
        Me.Txt_DataFolder.Size = New System.Drawing.Size(527, 157)
        Me.Txt_DataFolder.TabIndex = 4
        '
        'Btn_DataFolder
        '
        Me.Btn_DataFolder.Location = New System.Drawing.Point(474, 5)
        Me.Btn_DataFolder.Name = "Btn_DataFolder"
        Me.Btn_DataFolder.Size = New System.Drawing.Size(59, 23)
        Me.Btn_DataFolder.TabIndex = 3
        Me.Btn_DataFolder.Text = "参照"
        Me.Btn_DataFolder.UseVisualStyleBackColor = True
        '
        'Lbl_Message
        '
        Me.Lbl_Message.AutoSize = True
        Me.Lbl_Message.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Message.Location = New System.Drawing.Point(7, 200)
        Me.Lbl_Message.Name = "Lbl_Message"
        Me.Lbl_Message.Size = New System.Drawing.Size(375, 24)
        Me.Lbl_Message.TabIndex = 5
        Me.Lbl_Message.Text = "※インポート先フォルダは、このシステムで使用する専用のフォルダを指定します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "専用フォルダが存在しない場合は、作成してください。"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(4, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "インポート先フォルダ"
        '
        'Lbl_RootFolder_MyComputer
        '
        Me.Lbl_RootFolder_MyComputer.AutoSize = True
        Me.Lbl_RootFolder_MyComputer.Location = New System.Drawing.Point(25, 252)
        Me.Lbl_RootFolder_MyComputer.Name = "Lbl_RootFolder_MyComputer"
        Me.Lbl_RootFolder_MyComputer.Size = New System.Drawing.Size(348, 12)
        Me.Lbl_RootFolder_MyComputer.TabIndex = 12
        Me.Lbl_RootFolder_MyComputer.Text = " (ルートがデスクトップでは正常に表示されないときにONでご利用ください。)"
        '
        'Chk_RootFolder_MyComputer
        '
        Me.Chk_RootFolder_MyComputer.AutoSize = True
        Me.Chk_RootFolder_MyComputer.Location = New System.Drawing.Point(5, 233)
        Me.Chk_RootFolder_MyComputer.Name = "Chk_RootFolder_MyComputer"
        Me.Chk_RootFolder_MyComputer.Size = New System.Drawing.Size(246, 16)
        Me.Chk_RootFolder_MyComputer.TabIndex = 11
        Me.Chk_RootFolder_MyComputer.Text = "参照フォルダーのルートをマイコンピュータにする。"
        Me.Chk_RootFolder_MyComputer.UseVisualStyleBackColor = True
        '
        'Dialog_SetDataFolder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(545, 308)
        Me.Controls.Add(Me.Lbl_RootFolder_MyComputer)
        Me.Controls.Add(Me.Chk_RootFolder_MyComputer)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lbl_Message)
        Me.Controls.Add(Me.Txt_DataFolder)
        Me.Controls.Add(Me.Btn_DataFolder)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_SetDataFolder"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "データ用フォルダの指定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Txt_DataFolder As System.Windows.Forms.TextBox
    Friend WithEvents Btn_DataFolder As System.Windows.Forms.Button
    Friend WithEvents Lbl_Message As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_RootFolder_MyComputer As System.Windows.Forms.Label
    Friend WithEvents Chk_RootFolder_MyComputer As System.Windows.Forms.CheckBox

End Class

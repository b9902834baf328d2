<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_ChangeNo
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
        Me.Lbl_Old = New System.Windows.Forms.Label()
        Me.Lbl_NewNo = New System.Windows.Forms.Label()
        Me.Txt_Old = New System.Windows.Forms.TextBox()
        Me.Txt_NewNo = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(15, 67)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 4
        Me.OK_Button.Text = "登録"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(88, 67)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 5
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Lbl_Old
        '
        Me.Lbl_Old.AutoSize = True
        Me.Lbl_Old.Location = New System.Drawing.Point(12, 9)
        Me.Lbl_Old.Name = "Lbl_Old"
        Me.Lbl_Old.Size = New System.Drawing.Size(57, 12)
        Me.Lbl_Old.TabIndex = 0
        Me.Lbl_Old.Text = "現在の№："
        '
        'Lbl_NewNo
        '
        Me.Lbl_NewNo.AutoSize = True
        Me.Lbl_NewNo.Location = New System.Drawing.Point(12, 34)
        Me.Lbl_NewNo.Name = "Lbl_NewNo"
        Me.Lbl_NewNo.Size = New System.Drawing.Size(54, 12)
        Me.Lbl_NewNo.TabIndex = 2
        Me.Lbl_NewNo.Text = "新しい№："
        '
        'Txt_Old
        '
        Me.Txt_Old.Location = New System.Drawing.Point(78, 6)
        Me.Txt_Old.Name = "Txt_Old"
        Me.Txt_Old.ReadOnly = True
        Me.Txt_Old.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Old.TabIndex = 1
        '
        'Txt_NewNo
        '
        Me.Txt_NewNo.Location = New System.Drawing.Point(78, 31)
        Me.Txt_NewNo.Name = "Txt_NewNo"
        Me.Txt_NewNo.Size = New System.Drawing.Size(80, 19)
        Me.Txt_NewNo.TabIndex = 3
        '
        'Dialog_ChangeNo
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(178, 101)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Txt_NewNo)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Txt_Old)
        Me.Controls.Add(Me.Lbl_NewNo)
        Me.Controls.Add(Me.Lbl_Old)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_ChangeNo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dialog_ChangeNo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Lbl_Old As System.Windows.Forms.Label
    Friend WithEvents Lbl_NewNo As System.Windows.Forms.Label
    Friend WithEvents Txt_Old As System.Windows.Forms.TextBox
    Friend WithEvents Txt_NewNo As System.Windows.Forms.TextBox

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_Font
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Lbl_ItemName = New System.Windows.Forms.Label()
        Me.Lbl_Sample = New System.Windows.Forms.Label()
        Me.Btn_Font = New System.Windows.Forms.Button()
        Me.Btn_Init = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lbl_ItemName
        '
        Me.Lbl_ItemName.Location = New System.Drawing.Point(16, 12)
        Me.Lbl_ItemName.Name = "Lbl_ItemName"
        Me.Lbl_ItemName.Size = New System.Drawing.Size(368, 20)
        Me.Lbl_ItemName.TabIndex = 0
        '
        'Lbl_Sample
        '
        Me.Lbl_Sample.BackColor = System.Drawing.Color.White
        Me.Lbl_Sample.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Sample.Location = New System.Drawing.Point(16, 36)
        Me.Lbl_Sample.Name = "Lbl_Sample"
        Me.Lbl_Sample.Size = New System.Drawing.Size(368, 72)
        Me.Lbl_Sample.TabIndex = 1
        Me.Lbl_Sample.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Btn_Font
        '
        Me.Btn_Font.Location = New System.Drawing.Point(16, 116)
        Me.Btn_Font.Name = "Btn_Font"
        Me.Btn_Font.Size = New System.Drawing.Size(110, 23)
        Me.Btn_Font.TabIndex = 2
        Me.Btn_Font.Text = "フォントの選択(&F)"
        '
        'Btn_Init
        '
        Me.Btn_Init.Location = New System.Drawing.Point(132, 116)
        Me.Btn_Init.Name = "Btn_Init"
        Me.Btn_Init.Size = New System.Drawing.Size(110, 23)
        Me.Btn_Init.TabIndex = 3
        Me.Btn_Init.Text = "標準に戻す(&S)"
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(228, 152)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 4
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(309, 152)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 5
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Dialog_Font
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(400, 188)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Btn_Init)
        Me.Controls.Add(Me.Btn_Font)
        Me.Controls.Add(Me.Lbl_Sample)
        Me.Controls.Add(Me.Lbl_ItemName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_Font"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "フォントの設定"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lbl_ItemName As System.Windows.Forms.Label
    Friend WithEvents Lbl_Sample As System.Windows.Forms.Label
    Friend WithEvents Btn_Font As System.Windows.Forms.Button
    Friend WithEvents Btn_Init As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

End Class

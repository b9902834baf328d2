<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_Color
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
        Me.Lbl_Color_0 = New System.Windows.Forms.Label()
        Me.Btn_Color_0 = New System.Windows.Forms.Button()
        Me.Lbl_Color_1 = New System.Windows.Forms.Label()
        Me.Btn_Color_1 = New System.Windows.Forms.Button()
        Me.Lbl_Color_2 = New System.Windows.Forms.Label()
        Me.Btn_Color_2 = New System.Windows.Forms.Button()
        Me.Lbl_Color_3 = New System.Windows.Forms.Label()
        Me.Btn_Color_3 = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lbl_Color_0
        '
        Me.Lbl_Color_0.Location = New System.Drawing.Point(16, 21)
        Me.Lbl_Color_0.Name = "Lbl_Color_0"
        Me.Lbl_Color_0.Size = New System.Drawing.Size(160, 16)
        Me.Lbl_Color_0.TabIndex = 0
        Me.Lbl_Color_0.Text = "入力項目の背景色"
        '
        'Btn_Color_0
        '
        Me.Btn_Color_0.Location = New System.Drawing.Point(184, 16)
        Me.Btn_Color_0.Name = "Btn_Color_0"
        Me.Btn_Color_0.Size = New System.Drawing.Size(120, 24)
        Me.Btn_Color_0.TabIndex = 1
        Me.Btn_Color_0.UseVisualStyleBackColor = False
        '
        'Lbl_Color_1
        '
        Me.Lbl_Color_1.Location = New System.Drawing.Point(16, 53)
        Me.Lbl_Color_1.Name = "Lbl_Color_1"
        Me.Lbl_Color_1.Size = New System.Drawing.Size(160, 16)
        Me.Lbl_Color_1.TabIndex = 2
        Me.Lbl_Color_1.Text = "入力項目の文字色"
        '
        'Btn_Color_1
        '
        Me.Btn_Color_1.Location = New System.Drawing.Point(184, 48)
        Me.Btn_Color_1.Name = "Btn_Color_1"
        Me.Btn_Color_1.Size = New System.Drawing.Size(120, 24)
        Me.Btn_Color_1.TabIndex = 3
        Me.Btn_Color_1.UseVisualStyleBackColor = False
        '
        'Lbl_Color_2
        '
        Me.Lbl_Color_2.Location = New System.Drawing.Point(16, 85)
        Me.Lbl_Color_2.Name = "Lbl_Color_2"
        Me.Lbl_Color_2.Size = New System.Drawing.Size(160, 16)
        Me.Lbl_Color_2.TabIndex = 4
        Me.Lbl_Color_2.Text = "タイトルの文字色"
        '
        'Btn_Color_2
        '
        Me.Btn_Color_2.Location = New System.Drawing.Point(184, 80)
        Me.Btn_Color_2.Name = "Btn_Color_2"
        Me.Btn_Color_2.Size = New System.Drawing.Size(120, 24)
        Me.Btn_Color_2.TabIndex = 5
        Me.Btn_Color_2.UseVisualStyleBackColor = False
        '
        'Lbl_Color_3
        '
        Me.Lbl_Color_3.Location = New System.Drawing.Point(16, 117)
        Me.Lbl_Color_3.Name = "Lbl_Color_3"
        Me.Lbl_Color_3.Size = New System.Drawing.Size(160, 16)
        Me.Lbl_Color_3.TabIndex = 6
        Me.Lbl_Color_3.Text = "書換え入力項目の背景色"
        '
        'Btn_Color_3
        '
        Me.Btn_Color_3.Location = New System.Drawing.Point(184, 112)
        Me.Btn_Color_3.Name = "Btn_Color_3"
        Me.Btn_Color_3.Size = New System.Drawing.Size(120, 24)
        Me.Btn_Color_3.TabIndex = 7
        Me.Btn_Color_3.UseVisualStyleBackColor = False
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(148, 148)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 8
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(229, 148)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 9
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Dialog_Color
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(320, 184)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Lbl_Color_0)
        Me.Controls.Add(Me.Btn_Color_0)
        Me.Controls.Add(Me.Lbl_Color_1)
        Me.Controls.Add(Me.Btn_Color_1)
        Me.Controls.Add(Me.Lbl_Color_2)
        Me.Controls.Add(Me.Btn_Color_2)
        Me.Controls.Add(Me.Lbl_Color_3)
        Me.Controls.Add(Me.Btn_Color_3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_Color"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "色の設定"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lbl_Color_0 As System.Windows.Forms.Label
    Friend WithEvents Btn_Color_0 As System.Windows.Forms.Button
    Friend WithEvents Lbl_Color_1 As System.Windows.Forms.Label
    Friend WithEvents Btn_Color_1 As System.Windows.Forms.Button
    Friend WithEvents Lbl_Color_2 As System.Windows.Forms.Label
    Friend WithEvents Btn_Color_2 As System.Windows.Forms.Button
    Friend WithEvents Lbl_Color_3 As System.Windows.Forms.Label
    Friend WithEvents Btn_Color_3 As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

End Class

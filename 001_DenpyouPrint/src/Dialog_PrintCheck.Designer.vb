<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_PrintCheck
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
        Me.RB_01 = New System.Windows.Forms.RadioButton()
        Me.RB_03 = New System.Windows.Forms.RadioButton()
        Me.RB_02 = New System.Windows.Forms.RadioButton()
        Me.RB_04 = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(72, 117)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 4
        Me.OK_Button.Text = "OK"
        '
        'RB_01
        '
        Me.RB_01.AutoSize = True
        Me.RB_01.Checked = True
        Me.RB_01.Location = New System.Drawing.Point(22, 12)
        Me.RB_01.Name = "RB_01"
        Me.RB_01.Size = New System.Drawing.Size(128, 16)
        Me.RB_01.TabIndex = 0
        Me.RB_01.TabStop = True
        Me.RB_01.Text = "1枚目の伝票を印刷。"
        Me.RB_01.UseVisualStyleBackColor = True
        '
        'RB_03
        '
        Me.RB_03.AutoSize = True
        Me.RB_03.Location = New System.Drawing.Point(22, 56)
        Me.RB_03.Name = "RB_03"
        Me.RB_03.Size = New System.Drawing.Size(140, 16)
        Me.RB_03.TabIndex = 2
        Me.RB_03.TabStop = True
        Me.RB_03.Text = "伝票を印刷を中止する。"
        Me.RB_03.UseVisualStyleBackColor = True
        '
        'RB_02
        '
        Me.RB_02.AutoSize = True
        Me.RB_02.Location = New System.Drawing.Point(22, 34)
        Me.RB_02.Name = "RB_02"
        Me.RB_02.Size = New System.Drawing.Size(140, 16)
        Me.RB_02.TabIndex = 1
        Me.RB_02.TabStop = True
        Me.RB_02.Text = "伝票を印刷を中止する。"
        Me.RB_02.UseVisualStyleBackColor = True
        '
        'RB_04
        '
        Me.RB_04.AutoSize = True
        Me.RB_04.Location = New System.Drawing.Point(22, 78)
        Me.RB_04.Name = "RB_04"
        Me.RB_04.Size = New System.Drawing.Size(140, 16)
        Me.RB_04.TabIndex = 3
        Me.RB_04.TabStop = True
        Me.RB_04.Text = "伝票を印刷を中止する。"
        Me.RB_04.UseVisualStyleBackColor = True
        '
        'Dialog_PrintCheck
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(214, 150)
        Me.Controls.Add(Me.RB_04)
        Me.Controls.Add(Me.RB_02)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.RB_03)
        Me.Controls.Add(Me.RB_01)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_PrintCheck"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "印刷確認"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents RB_01 As RadioButton
    Friend WithEvents RB_03 As RadioButton
    Friend WithEvents RB_02 As RadioButton
    Friend WithEvents RB_04 As RadioButton
End Class

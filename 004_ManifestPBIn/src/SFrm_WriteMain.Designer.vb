<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SFrm_WriteMain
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
        Me.P_Input = New System.Windows.Forms.Panel()
        Me.Btn_Write = New System.Windows.Forms.Button()
        Me.Btn_End = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'P_Input
        '
        Me.P_Input.AutoScroll = True
        Me.P_Input.Location = New System.Drawing.Point(0, 0)
        Me.P_Input.Name = "P_Input"
        Me.P_Input.Size = New System.Drawing.Size(384, 230)
        Me.P_Input.TabIndex = 0
        '
        'Btn_Write
        '
        Me.Btn_Write.Location = New System.Drawing.Point(216, 236)
        Me.Btn_Write.Name = "Btn_Write"
        Me.Btn_Write.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Write.TabIndex = 1
        Me.Btn_Write.Text = "登録"
        '
        'Btn_End
        '
        Me.Btn_End.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_End.Location = New System.Drawing.Point(297, 236)
        Me.Btn_End.Name = "Btn_End"
        Me.Btn_End.Size = New System.Drawing.Size(75, 23)
        Me.Btn_End.TabIndex = 2
        Me.Btn_End.Text = "閉じる"
        '
        'SFrm_WriteMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Btn_End
        Me.ClientSize = New System.Drawing.Size(384, 267)
        Me.Controls.Add(Me.P_Input)
        Me.Controls.Add(Me.Btn_Write)
        Me.Controls.Add(Me.Btn_End)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SFrm_WriteMain"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SFrm_WriteMain"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents P_Input As System.Windows.Forms.Panel
    Friend WithEvents Btn_Write As System.Windows.Forms.Button
    Friend WithEvents Btn_End As System.Windows.Forms.Button

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_DenpyouNo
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
        Me.Lbl_Style = New System.Windows.Forms.Label()
        Me.Cmb_Style = New System.Windows.Forms.ComboBox()
        Me.Lbl_StartNo = New System.Windows.Forms.Label()
        Me.NUD_StartNo = New System.Windows.Forms.NumericUpDown()
        CType(Me.NUD_StartNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(160, 80)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 4
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(233, 80)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 5
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Lbl_Style
        '
        Me.Lbl_Style.AutoSize = True
        Me.Lbl_Style.Location = New System.Drawing.Point(12, 15)
        Me.Lbl_Style.Name = "Lbl_Style"
        Me.Lbl_Style.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_Style.TabIndex = 0
        Me.Lbl_Style.Text = "伝票№の形式(&S)"
        '
        'Cmb_Style
        '
        Me.Cmb_Style.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Style.Location = New System.Drawing.Point(130, 12)
        Me.Cmb_Style.Name = "Cmb_Style"
        Me.Cmb_Style.Size = New System.Drawing.Size(170, 20)
        Me.Cmb_Style.TabIndex = 1
        '
        'Lbl_StartNo
        '
        Me.Lbl_StartNo.AutoSize = True
        Me.Lbl_StartNo.Location = New System.Drawing.Point(12, 45)
        Me.Lbl_StartNo.Name = "Lbl_StartNo"
        Me.Lbl_StartNo.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_StartNo.TabIndex = 2
        Me.Lbl_StartNo.Text = "開始番号(&N)"
        '
        'NUD_StartNo
        '
        Me.NUD_StartNo.Location = New System.Drawing.Point(130, 43)
        Me.NUD_StartNo.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NUD_StartNo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_StartNo.Name = "NUD_StartNo"
        Me.NUD_StartNo.Size = New System.Drawing.Size(100, 19)
        Me.NUD_StartNo.TabIndex = 3
        Me.NUD_StartNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD_StartNo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Dialog_DenpyouNo
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(312, 113)
        Me.Controls.Add(Me.Lbl_Style)
        Me.Controls.Add(Me.Cmb_Style)
        Me.Controls.Add(Me.Lbl_StartNo)
        Me.Controls.Add(Me.NUD_StartNo)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_DenpyouNo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "自社伝票№の設定"
        CType(Me.NUD_StartNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Lbl_Style As System.Windows.Forms.Label
    Friend WithEvents Cmb_Style As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_StartNo As System.Windows.Forms.Label
    Friend WithEvents NUD_StartNo As System.Windows.Forms.NumericUpDown

End Class

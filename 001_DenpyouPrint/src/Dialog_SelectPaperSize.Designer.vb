<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_SelectPaperSize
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.GB_Select = New System.Windows.Forms.GroupBox
        Me.Lbl_SelectValue = New System.Windows.Forms.Label
        Me.NUD_SelectValue = New System.Windows.Forms.NumericUpDown
        Me.RB_Select02 = New System.Windows.Forms.RadioButton
        Me.RB_Select01 = New System.Windows.Forms.RadioButton
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GB_Select.SuspendLayout()
        CType(Me.NUD_SelectValue, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(82, 113)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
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
        'GB_Select
        '
        Me.GB_Select.Controls.Add(Me.Lbl_SelectValue)
        Me.GB_Select.Controls.Add(Me.NUD_SelectValue)
        Me.GB_Select.Controls.Add(Me.RB_Select02)
        Me.GB_Select.Controls.Add(Me.RB_Select01)
        Me.GB_Select.Location = New System.Drawing.Point(12, 12)
        Me.GB_Select.Name = "GB_Select"
        Me.GB_Select.Size = New System.Drawing.Size(218, 92)
        Me.GB_Select.TabIndex = 0
        Me.GB_Select.TabStop = False
        Me.GB_Select.Text = "用紙の選択方法"
        '
        'Lbl_SelectValue
        '
        Me.Lbl_SelectValue.AutoSize = True
        Me.Lbl_SelectValue.Location = New System.Drawing.Point(94, 66)
        Me.Lbl_SelectValue.Name = "Lbl_SelectValue"
        Me.Lbl_SelectValue.Size = New System.Drawing.Size(38, 12)
        Me.Lbl_SelectValue.TabIndex = 3
        Me.Lbl_SelectValue.Text = "Label1"
        '
        'NUD_SelectValue
        '
        Me.NUD_SelectValue.DecimalPlaces = 1
        Me.NUD_SelectValue.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_SelectValue.Location = New System.Drawing.Point(34, 62)
        Me.NUD_SelectValue.Name = "NUD_SelectValue"
        Me.NUD_SelectValue.Size = New System.Drawing.Size(49, 19)
        Me.NUD_SelectValue.TabIndex = 2
        Me.NUD_SelectValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RB_Select02
        '
        Me.RB_Select02.AutoSize = True
        Me.RB_Select02.Location = New System.Drawing.Point(15, 40)
        Me.RB_Select02.Name = "RB_Select02"
        Me.RB_Select02.Size = New System.Drawing.Size(126, 16)
        Me.RB_Select02.TabIndex = 1
        Me.RB_Select02.TabStop = True
        Me.RB_Select02.Text = "指定幅の用紙を選択"
        Me.RB_Select02.UseVisualStyleBackColor = True
        '
        'RB_Select01
        '
        Me.RB_Select01.AutoSize = True
        Me.RB_Select01.Location = New System.Drawing.Point(15, 18)
        Me.RB_Select01.Name = "RB_Select01"
        Me.RB_Select01.Size = New System.Drawing.Size(166, 16)
        Me.RB_Select01.TabIndex = 0
        Me.RB_Select01.TabStop = True
        Me.RB_Select01.Text = "最も横幅が大きい用紙を選択"
        Me.RB_Select01.UseVisualStyleBackColor = True
        '
        'Dialog_SelectPaperSize
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(240, 151)
        Me.Controls.Add(Me.GB_Select)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_SelectPaperSize"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "用紙の自動検索"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GB_Select.ResumeLayout(False)
        Me.GB_Select.PerformLayout()
        CType(Me.NUD_SelectValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GB_Select As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_SelectValue As System.Windows.Forms.Label
    Friend WithEvents NUD_SelectValue As System.Windows.Forms.NumericUpDown
    Friend WithEvents RB_Select02 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Select01 As System.Windows.Forms.RadioButton

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_SettingReadDataConditions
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Lbl_Name = New System.Windows.Forms.Label()
        Me.Lbl_NameValue = New System.Windows.Forms.Label()
        Me.Lbl_S_Value = New System.Windows.Forms.Label()
        Me.Txt_Condition = New System.Windows.Forms.TextBox()
        Me.Lbl_Calc = New System.Windows.Forms.Label()
        Me.Cmb_Calc = New System.Windows.Forms.ComboBox()
        Me.Lbl_Change = New System.Windows.Forms.Label()
        Me.Cmb_ChangeItem = New System.Windows.Forms.ComboBox()
        Me.Lbl_ChangeValue = New System.Windows.Forms.Label()
        Me.Txt_ChangeValue = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(277, 189)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 10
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
        'Lbl_Name
        '
        Me.Lbl_Name.AutoSize = True
        Me.Lbl_Name.Location = New System.Drawing.Point(12, 9)
        Me.Lbl_Name.Name = "Lbl_Name"
        Me.Lbl_Name.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Name.TabIndex = 0
        Me.Lbl_Name.Text = "項目名"
        '
        'Lbl_NameValue
        '
        Me.Lbl_NameValue.AutoSize = True
        Me.Lbl_NameValue.BackColor = System.Drawing.Color.White
        Me.Lbl_NameValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_NameValue.Location = New System.Drawing.Point(59, 9)
        Me.Lbl_NameValue.Name = "Lbl_NameValue"
        Me.Lbl_NameValue.Size = New System.Drawing.Size(43, 14)
        Me.Lbl_NameValue.TabIndex = 1
        Me.Lbl_NameValue.Text = "項目名"
        Me.Lbl_NameValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_S_Value
        '
        Me.Lbl_S_Value.AutoSize = True
        Me.Lbl_S_Value.Location = New System.Drawing.Point(12, 43)
        Me.Lbl_S_Value.Name = "Lbl_S_Value"
        Me.Lbl_S_Value.Size = New System.Drawing.Size(247, 12)
        Me.Lbl_S_Value.TabIndex = 2
        Me.Lbl_S_Value.Text = "条件値(複数の場合は、カンマ(,)で区切ります。)(&A)"
        '
        'Txt_Condition
        '
        Me.Txt_Condition.Location = New System.Drawing.Point(13, 58)
        Me.Txt_Condition.Name = "Txt_Condition"
        Me.Txt_Condition.Size = New System.Drawing.Size(410, 19)
        Me.Txt_Condition.TabIndex = 3
        '
        'Lbl_Calc
        '
        Me.Lbl_Calc.AutoSize = True
        Me.Lbl_Calc.Location = New System.Drawing.Point(12, 90)
        Me.Lbl_Calc.Name = "Lbl_Calc"
        Me.Lbl_Calc.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_Calc.TabIndex = 4
        Me.Lbl_Calc.Text = "条件式(&C)："
        '
        'Cmb_Calc
        '
        Me.Cmb_Calc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Calc.FormattingEnabled = True
        Me.Cmb_Calc.Location = New System.Drawing.Point(81, 87)
        Me.Cmb_Calc.Name = "Cmb_Calc"
        Me.Cmb_Calc.Size = New System.Drawing.Size(151, 20)
        Me.Cmb_Calc.TabIndex = 5
        '
        'Lbl_Change
        '
        Me.Lbl_Change.AutoSize = True
        Me.Lbl_Change.Location = New System.Drawing.Point(12, 127)
        Me.Lbl_Change.Name = "Lbl_Change"
        Me.Lbl_Change.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_Change.TabIndex = 6
        Me.Lbl_Change.Text = "変更先(&D)："
        '
        'Cmb_ChangeItem
        '
        Me.Cmb_ChangeItem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_ChangeItem.FormattingEnabled = True
        Me.Cmb_ChangeItem.Location = New System.Drawing.Point(81, 124)
        Me.Cmb_ChangeItem.Name = "Cmb_ChangeItem"
        Me.Cmb_ChangeItem.Size = New System.Drawing.Size(339, 20)
        Me.Cmb_ChangeItem.TabIndex = 7
        '
        'Lbl_ChangeValue
        '
        Me.Lbl_ChangeValue.AutoSize = True
        Me.Lbl_ChangeValue.Location = New System.Drawing.Point(12, 161)
        Me.Lbl_ChangeValue.Name = "Lbl_ChangeValue"
        Me.Lbl_ChangeValue.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_ChangeValue.TabIndex = 8
        Me.Lbl_ChangeValue.Text = "変更値(&V)："
        '
        'Txt_ChangeValue
        '
        Me.Txt_ChangeValue.Location = New System.Drawing.Point(81, 157)
        Me.Txt_ChangeValue.Name = "Txt_ChangeValue"
        Me.Txt_ChangeValue.Size = New System.Drawing.Size(339, 19)
        Me.Txt_ChangeValue.TabIndex = 9
        '
        'Dialog_SettingReadDataConditions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(435, 227)
        Me.Controls.Add(Me.Txt_ChangeValue)
        Me.Controls.Add(Me.Lbl_ChangeValue)
        Me.Controls.Add(Me.Cmb_ChangeItem)
        Me.Controls.Add(Me.Lbl_Change)
        Me.Controls.Add(Me.Cmb_Calc)
        Me.Controls.Add(Me.Lbl_Calc)
        Me.Controls.Add(Me.Txt_Condition)
        Me.Controls.Add(Me.Lbl_S_Value)
        Me.Controls.Add(Me.Lbl_NameValue)
        Me.Controls.Add(Me.Lbl_Name)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_SettingReadDataConditions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "条件設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Lbl_Name As System.Windows.Forms.Label
    Friend WithEvents Lbl_NameValue As System.Windows.Forms.Label
    Friend WithEvents Lbl_S_Value As System.Windows.Forms.Label
    Friend WithEvents Txt_Condition As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Calc As System.Windows.Forms.Label
    Friend WithEvents Cmb_Calc As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Change As System.Windows.Forms.Label
    Friend WithEvents Cmb_ChangeItem As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_ChangeValue As System.Windows.Forms.Label
    Friend WithEvents Txt_ChangeValue As System.Windows.Forms.TextBox

End Class

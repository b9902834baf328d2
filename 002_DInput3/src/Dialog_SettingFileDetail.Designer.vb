<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_SettingFileDetail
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Lbl_Set_01 = New System.Windows.Forms.Label()
        Me.Txt_Set_01 = New System.Windows.Forms.TextBox()
        Me.Lbl_Set_02 = New System.Windows.Forms.Label()
        Me.Txt_Set_02 = New System.Windows.Forms.TextBox()
        Me.Lbl_Set_03 = New System.Windows.Forms.Label()
        Me.Cmb_DataSelectStyle = New System.Windows.Forms.ComboBox()
        Me.Txt_Set_03 = New System.Windows.Forms.TextBox()
        Me.Lbl_Set_04 = New System.Windows.Forms.Label()
        Me.Txt_Set_04 = New System.Windows.Forms.TextBox()
        Me.Lbl_Set_05 = New System.Windows.Forms.Label()
        Me.Lbl_Set_06 = New System.Windows.Forms.Label()
        Me.Cmb_Pattern = New System.Windows.Forms.ComboBox()
        Me.Btn_Set_02 = New System.Windows.Forms.Button()
        Me.Btn_DataStyle = New System.Windows.Forms.Button()
        Me.Btn_Set_03 = New System.Windows.Forms.Button()
        Me.Btn_Set_04 = New System.Windows.Forms.Button()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(323, 450)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 16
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
        'Lbl_Set_01
        '
        Me.Lbl_Set_01.AutoSize = True
        Me.Lbl_Set_01.Location = New System.Drawing.Point(7, 12)
        Me.Lbl_Set_01.Name = "Lbl_Set_01"
        Me.Lbl_Set_01.Size = New System.Drawing.Size(57, 12)
        Me.Lbl_Set_01.TabIndex = 0
        Me.Lbl_Set_01.Text = "設定名(&N)"
        '
        'Txt_Set_01
        '
        Me.Txt_Set_01.Location = New System.Drawing.Point(9, 27)
        Me.Txt_Set_01.Name = "Txt_Set_01"
        Me.Txt_Set_01.Size = New System.Drawing.Size(457, 19)
        Me.Txt_Set_01.TabIndex = 1
        '
        'Lbl_Set_02
        '
        Me.Lbl_Set_02.AutoSize = True
        Me.Lbl_Set_02.Location = New System.Drawing.Point(7, 56)
        Me.Lbl_Set_02.Name = "Lbl_Set_02"
        Me.Lbl_Set_02.Size = New System.Drawing.Size(138, 12)
        Me.Lbl_Set_02.TabIndex = 2
        Me.Lbl_Set_02.Text = "データレイアウトファイル名(&F)"
        '
        'Txt_Set_02
        '
        Me.Txt_Set_02.AllowDrop = True
        Me.Txt_Set_02.Location = New System.Drawing.Point(10, 71)
        Me.Txt_Set_02.Multiline = True
        Me.Txt_Set_02.Name = "Txt_Set_02"
        Me.Txt_Set_02.Size = New System.Drawing.Size(456, 64)
        Me.Txt_Set_02.TabIndex = 3
        '
        'Lbl_Set_03
        '
        Me.Lbl_Set_03.AutoSize = True
        Me.Lbl_Set_03.Location = New System.Drawing.Point(8, 160)
        Me.Lbl_Set_03.Name = "Lbl_Set_03"
        Me.Lbl_Set_03.Size = New System.Drawing.Size(140, 12)
        Me.Lbl_Set_03.TabIndex = 5
        Me.Lbl_Set_03.Text = "データファイルの選択方法(&S)"
        '
        'Cmb_DataSelectStyle
        '
        Me.Cmb_DataSelectStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_DataSelectStyle.FormattingEnabled = True
        Me.Cmb_DataSelectStyle.Location = New System.Drawing.Point(9, 175)
        Me.Cmb_DataSelectStyle.Name = "Cmb_DataSelectStyle"
        Me.Cmb_DataSelectStyle.Size = New System.Drawing.Size(454, 20)
        Me.Cmb_DataSelectStyle.TabIndex = 6
        '
        'Txt_Set_03
        '
        Me.Txt_Set_03.AllowDrop = True
        Me.Txt_Set_03.Location = New System.Drawing.Point(8, 235)
        Me.Txt_Set_03.Multiline = True
        Me.Txt_Set_03.Name = "Txt_Set_03"
        Me.Txt_Set_03.Size = New System.Drawing.Size(456, 64)
        Me.Txt_Set_03.TabIndex = 9
        '
        'Lbl_Set_04
        '
        Me.Lbl_Set_04.AutoSize = True
        Me.Lbl_Set_04.Location = New System.Drawing.Point(7, 220)
        Me.Lbl_Set_04.Name = "Lbl_Set_04"
        Me.Lbl_Set_04.Size = New System.Drawing.Size(117, 12)
        Me.Lbl_Set_04.TabIndex = 8
        Me.Lbl_Set_04.Text = "既定のデータファイル(&D)"
        '
        'Txt_Set_04
        '
        Me.Txt_Set_04.AllowDrop = True
        Me.Txt_Set_04.Location = New System.Drawing.Point(9, 329)
        Me.Txt_Set_04.Multiline = True
        Me.Txt_Set_04.Name = "Txt_Set_04"
        Me.Txt_Set_04.Size = New System.Drawing.Size(456, 64)
        Me.Txt_Set_04.TabIndex = 12
        '
        'Lbl_Set_05
        '
        Me.Lbl_Set_05.AutoSize = True
        Me.Lbl_Set_05.Location = New System.Drawing.Point(7, 314)
        Me.Lbl_Set_05.Name = "Lbl_Set_05"
        Me.Lbl_Set_05.Size = New System.Drawing.Size(143, 12)
        Me.Lbl_Set_05.TabIndex = 11
        Me.Lbl_Set_05.Text = "読込データの移動フォルダ(&M)"
        '
        'Lbl_Set_06
        '
        Me.Lbl_Set_06.AutoSize = True
        Me.Lbl_Set_06.Location = New System.Drawing.Point(8, 411)
        Me.Lbl_Set_06.Name = "Lbl_Set_06"
        Me.Lbl_Set_06.Size = New System.Drawing.Size(130, 12)
        Me.Lbl_Set_06.TabIndex = 14
        Me.Lbl_Set_06.Text = "プリンター設定パターン(&P)："
        '
        'Cmb_Pattern
        '
        Me.Cmb_Pattern.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Pattern.FormattingEnabled = True
        Me.Cmb_Pattern.Location = New System.Drawing.Point(144, 408)
        Me.Cmb_Pattern.Name = "Cmb_Pattern"
        Me.Cmb_Pattern.Size = New System.Drawing.Size(235, 20)
        Me.Cmb_Pattern.TabIndex = 15
        '
        'Btn_Set_02
        '
        Me.Btn_Set_02.Location = New System.Drawing.Point(393, 47)
        Me.Btn_Set_02.Name = "Btn_Set_02"
        Me.Btn_Set_02.Size = New System.Drawing.Size(72, 23)
        Me.Btn_Set_02.TabIndex = 4
        Me.Btn_Set_02.Text = "参照"
        Me.Btn_Set_02.UseVisualStyleBackColor = True
        '
        'Btn_DataStyle
        '
        Me.Btn_DataStyle.Location = New System.Drawing.Point(393, 151)
        Me.Btn_DataStyle.Name = "Btn_DataStyle"
        Me.Btn_DataStyle.Size = New System.Drawing.Size(72, 23)
        Me.Btn_DataStyle.TabIndex = 7
        Me.Btn_DataStyle.Text = "詳細"
        Me.Btn_DataStyle.UseVisualStyleBackColor = True
        '
        'Btn_Set_03
        '
        Me.Btn_Set_03.Location = New System.Drawing.Point(393, 211)
        Me.Btn_Set_03.Name = "Btn_Set_03"
        Me.Btn_Set_03.Size = New System.Drawing.Size(72, 23)
        Me.Btn_Set_03.TabIndex = 10
        Me.Btn_Set_03.Text = "参照"
        Me.Btn_Set_03.UseVisualStyleBackColor = True
        '
        'Btn_Set_04
        '
        Me.Btn_Set_04.Location = New System.Drawing.Point(393, 303)
        Me.Btn_Set_04.Name = "Btn_Set_04"
        Me.Btn_Set_04.Size = New System.Drawing.Size(72, 23)
        Me.Btn_Set_04.TabIndex = 13
        Me.Btn_Set_04.Text = "参照"
        Me.Btn_Set_04.UseVisualStyleBackColor = True
        '
        'Dialog_SettingFileDetail
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(481, 488)
        Me.Controls.Add(Me.Btn_Set_04)
        Me.Controls.Add(Me.Btn_Set_03)
        Me.Controls.Add(Me.Btn_DataStyle)
        Me.Controls.Add(Me.Btn_Set_02)
        Me.Controls.Add(Me.Cmb_Pattern)
        Me.Controls.Add(Me.Lbl_Set_06)
        Me.Controls.Add(Me.Txt_Set_04)
        Me.Controls.Add(Me.Lbl_Set_05)
        Me.Controls.Add(Me.Txt_Set_03)
        Me.Controls.Add(Me.Lbl_Set_04)
        Me.Controls.Add(Me.Cmb_DataSelectStyle)
        Me.Controls.Add(Me.Lbl_Set_03)
        Me.Controls.Add(Me.Txt_Set_02)
        Me.Controls.Add(Me.Lbl_Set_02)
        Me.Controls.Add(Me.Txt_Set_01)
        Me.Controls.Add(Me.Lbl_Set_01)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_SettingFileDetail"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "設定ファイルの"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Lbl_Set_01 As System.Windows.Forms.Label
    Friend WithEvents Txt_Set_01 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Set_02 As System.Windows.Forms.Label
    Friend WithEvents Txt_Set_02 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Set_03 As System.Windows.Forms.Label
    Friend WithEvents Cmb_DataSelectStyle As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_Set_03 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Set_04 As System.Windows.Forms.Label
    Friend WithEvents Txt_Set_04 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Set_05 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Set_06 As System.Windows.Forms.Label
    Friend WithEvents Cmb_Pattern As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_Set_02 As System.Windows.Forms.Button
    Friend WithEvents Btn_DataStyle As System.Windows.Forms.Button
    Friend WithEvents Btn_Set_03 As System.Windows.Forms.Button
    Friend WithEvents Btn_Set_04 As System.Windows.Forms.Button
End Class

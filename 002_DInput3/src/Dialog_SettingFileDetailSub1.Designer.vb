<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_SettingFileDetailSub1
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
        Me.GB_Fix = New System.Windows.Forms.GroupBox()
        Me.NUD_FixStartNo = New System.Windows.Forms.NumericUpDown()
        Me.Txt_FixValue = New System.Windows.Forms.TextBox()
        Me.Lbl_Fix02 = New System.Windows.Forms.Label()
        Me.Lbl_Fix01 = New System.Windows.Forms.Label()
        Me.GB_Date = New System.Windows.Forms.GroupBox()
        Me.P_Date = New System.Windows.Forms.Panel()
        Me.Lbl_Date04 = New System.Windows.Forms.Label()
        Me.NUD_Date01 = New System.Windows.Forms.NumericUpDown()
        Me.Cmb_Date02 = New System.Windows.Forms.ComboBox()
        Me.Cmb_Date01 = New System.Windows.Forms.ComboBox()
        Me.Lbl_Date03 = New System.Windows.Forms.Label()
        Me.Lbl_Date01 = New System.Windows.Forms.Label()
        Me.Lbl_Date02 = New System.Windows.Forms.Label()
        Me.Chk_Date = New System.Windows.Forms.CheckBox()
        Me.Lbl_ExName = New System.Windows.Forms.Label()
        Me.Txt_ExName = New System.Windows.Forms.TextBox()
        Me.Btn_FileCheck = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GB_Fix.SuspendLayout()
        CType(Me.NUD_FixStartNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_Date.SuspendLayout()
        Me.P_Date.SuspendLayout()
        CType(Me.NUD_Date01, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(277, 228)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 5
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
        'GB_Fix
        '
        Me.GB_Fix.Controls.Add(Me.NUD_FixStartNo)
        Me.GB_Fix.Controls.Add(Me.Txt_FixValue)
        Me.GB_Fix.Controls.Add(Me.Lbl_Fix02)
        Me.GB_Fix.Controls.Add(Me.Lbl_Fix01)
        Me.GB_Fix.Location = New System.Drawing.Point(11, 10)
        Me.GB_Fix.Name = "GB_Fix"
        Me.GB_Fix.Size = New System.Drawing.Size(408, 70)
        Me.GB_Fix.TabIndex = 0
        Me.GB_Fix.TabStop = False
        Me.GB_Fix.Text = "固定値"
        '
        'NUD_FixStartNo
        '
        Me.NUD_FixStartNo.Location = New System.Drawing.Point(95, 41)
        Me.NUD_FixStartNo.Maximum = New Decimal(New Integer() {1024, 0, 0, 0})
        Me.NUD_FixStartNo.Name = "NUD_FixStartNo"
        Me.NUD_FixStartNo.Size = New System.Drawing.Size(49, 19)
        Me.NUD_FixStartNo.TabIndex = 3
        Me.NUD_FixStartNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_FixValue
        '
        Me.Txt_FixValue.Location = New System.Drawing.Point(95, 16)
        Me.Txt_FixValue.Name = "Txt_FixValue"
        Me.Txt_FixValue.Size = New System.Drawing.Size(201, 19)
        Me.Txt_FixValue.TabIndex = 1
        '
        'Lbl_Fix02
        '
        Me.Lbl_Fix02.AutoSize = True
        Me.Lbl_Fix02.Location = New System.Drawing.Point(15, 43)
        Me.Lbl_Fix02.Name = "Lbl_Fix02"
        Me.Lbl_Fix02.Size = New System.Drawing.Size(74, 12)
        Me.Lbl_Fix02.TabIndex = 2
        Me.Lbl_Fix02.Text = "開始位置(&S)："
        '
        'Lbl_Fix01
        '
        Me.Lbl_Fix01.AutoSize = True
        Me.Lbl_Fix01.Location = New System.Drawing.Point(15, 19)
        Me.Lbl_Fix01.Name = "Lbl_Fix01"
        Me.Lbl_Fix01.Size = New System.Drawing.Size(39, 12)
        Me.Lbl_Fix01.TabIndex = 0
        Me.Lbl_Fix01.Text = "値(&V)："
        '
        'GB_Date
        '
        Me.GB_Date.Controls.Add(Me.P_Date)
        Me.GB_Date.Controls.Add(Me.Chk_Date)
        Me.GB_Date.Location = New System.Drawing.Point(13, 89)
        Me.GB_Date.Name = "GB_Date"
        Me.GB_Date.Size = New System.Drawing.Size(405, 100)
        Me.GB_Date.TabIndex = 1
        Me.GB_Date.TabStop = False
        '
        'P_Date
        '
        Me.P_Date.Controls.Add(Me.Lbl_Date04)
        Me.P_Date.Controls.Add(Me.NUD_Date01)
        Me.P_Date.Controls.Add(Me.Cmb_Date02)
        Me.P_Date.Controls.Add(Me.Cmb_Date01)
        Me.P_Date.Controls.Add(Me.Lbl_Date03)
        Me.P_Date.Controls.Add(Me.Lbl_Date01)
        Me.P_Date.Controls.Add(Me.Lbl_Date02)
        Me.P_Date.Enabled = False
        Me.P_Date.Location = New System.Drawing.Point(35, 22)
        Me.P_Date.Name = "P_Date"
        Me.P_Date.Size = New System.Drawing.Size(364, 71)
        Me.P_Date.TabIndex = 1
        '
        'Lbl_Date04
        '
        Me.Lbl_Date04.AutoSize = True
        Me.Lbl_Date04.Location = New System.Drawing.Point(142, 52)
        Me.Lbl_Date04.Name = "Lbl_Date04"
        Me.Lbl_Date04.Size = New System.Drawing.Size(119, 12)
        Me.Lbl_Date04.TabIndex = 6
        Me.Lbl_Date04.Text = "文字目から確認します。"
        '
        'NUD_Date01
        '
        Me.NUD_Date01.Location = New System.Drawing.Point(87, 48)
        Me.NUD_Date01.Maximum = New Decimal(New Integer() {1024, 0, 0, 0})
        Me.NUD_Date01.Name = "NUD_Date01"
        Me.NUD_Date01.Size = New System.Drawing.Size(49, 19)
        Me.NUD_Date01.TabIndex = 5
        Me.NUD_Date01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cmb_Date02
        '
        Me.Cmb_Date02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Date02.FormattingEnabled = True
        Me.Cmb_Date02.Location = New System.Drawing.Point(87, 26)
        Me.Cmb_Date02.Name = "Cmb_Date02"
        Me.Cmb_Date02.Size = New System.Drawing.Size(274, 20)
        Me.Cmb_Date02.TabIndex = 3
        '
        'Cmb_Date01
        '
        Me.Cmb_Date01.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cmb_Date01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Date01.FormattingEnabled = True
        Me.Cmb_Date01.Location = New System.Drawing.Point(87, 3)
        Me.Cmb_Date01.Name = "Cmb_Date01"
        Me.Cmb_Date01.Size = New System.Drawing.Size(274, 20)
        Me.Cmb_Date01.TabIndex = 1
        '
        'Lbl_Date03
        '
        Me.Lbl_Date03.AutoSize = True
        Me.Lbl_Date03.Location = New System.Drawing.Point(6, 52)
        Me.Lbl_Date03.Name = "Lbl_Date03"
        Me.Lbl_Date03.Size = New System.Drawing.Size(74, 12)
        Me.Lbl_Date03.TabIndex = 4
        Me.Lbl_Date03.Text = "開始位置(&T)："
        '
        'Lbl_Date01
        '
        Me.Lbl_Date01.AutoSize = True
        Me.Lbl_Date01.Location = New System.Drawing.Point(6, 6)
        Me.Lbl_Date01.Name = "Lbl_Date01"
        Me.Lbl_Date01.Size = New System.Drawing.Size(46, 12)
        Me.Lbl_Date01.TabIndex = 0
        Me.Lbl_Date01.Text = "型式(&I)："
        '
        'Lbl_Date02
        '
        Me.Lbl_Date02.AutoSize = True
        Me.Lbl_Date02.Location = New System.Drawing.Point(6, 29)
        Me.Lbl_Date02.Name = "Lbl_Date02"
        Me.Lbl_Date02.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_Date02.TabIndex = 2
        Me.Lbl_Date02.Text = "確認方法(&C)："
        '
        'Chk_Date
        '
        Me.Chk_Date.AutoSize = True
        Me.Chk_Date.Location = New System.Drawing.Point(15, 0)
        Me.Chk_Date.Name = "Chk_Date"
        Me.Chk_Date.Size = New System.Drawing.Size(213, 16)
        Me.Chk_Date.TabIndex = 0
        Me.Chk_Date.Text = "ファイル名に日付情報が含まれている(&D)"
        Me.Chk_Date.UseVisualStyleBackColor = True
        '
        'Lbl_ExName
        '
        Me.Lbl_ExName.AutoSize = True
        Me.Lbl_ExName.Location = New System.Drawing.Point(12, 198)
        Me.Lbl_ExName.Name = "Lbl_ExName"
        Me.Lbl_ExName.Size = New System.Drawing.Size(62, 12)
        Me.Lbl_ExName.TabIndex = 2
        Me.Lbl_ExName.Text = "拡張子(&E)："
        '
        'Txt_ExName
        '
        Me.Txt_ExName.Location = New System.Drawing.Point(106, 195)
        Me.Txt_ExName.Name = "Txt_ExName"
        Me.Txt_ExName.Size = New System.Drawing.Size(167, 19)
        Me.Txt_ExName.TabIndex = 3
        '
        'Btn_FileCheck
        '
        Me.Btn_FileCheck.Location = New System.Drawing.Point(14, 231)
        Me.Btn_FileCheck.Name = "Btn_FileCheck"
        Me.Btn_FileCheck.Size = New System.Drawing.Size(86, 21)
        Me.Btn_FileCheck.TabIndex = 4
        Me.Btn_FileCheck.Text = "ファイル確認"
        Me.Btn_FileCheck.UseVisualStyleBackColor = True
        '
        'Dialog_SettingFileDetailSub1
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(435, 266)
        Me.Controls.Add(Me.Btn_FileCheck)
        Me.Controls.Add(Me.Txt_ExName)
        Me.Controls.Add(Me.Lbl_ExName)
        Me.Controls.Add(Me.GB_Date)
        Me.Controls.Add(Me.GB_Fix)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_SettingFileDetailSub1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "読込ファイルのファイル名設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GB_Fix.ResumeLayout(False)
        Me.GB_Fix.PerformLayout()
        CType(Me.NUD_FixStartNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_Date.ResumeLayout(False)
        Me.GB_Date.PerformLayout()
        Me.P_Date.ResumeLayout(False)
        Me.P_Date.PerformLayout()
        CType(Me.NUD_Date01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GB_Fix As System.Windows.Forms.GroupBox
    Friend WithEvents NUD_FixStartNo As System.Windows.Forms.NumericUpDown
    Friend WithEvents Txt_FixValue As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Fix02 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Fix01 As System.Windows.Forms.Label
    Friend WithEvents GB_Date As System.Windows.Forms.GroupBox
    Friend WithEvents P_Date As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Date04 As System.Windows.Forms.Label
    Friend WithEvents NUD_Date01 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cmb_Date02 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Date01 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Date03 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Date01 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Date02 As System.Windows.Forms.Label
    Friend WithEvents Chk_Date As System.Windows.Forms.CheckBox
    Friend WithEvents Lbl_ExName As System.Windows.Forms.Label
    Friend WithEvents Txt_ExName As System.Windows.Forms.TextBox
    Friend WithEvents Btn_FileCheck As System.Windows.Forms.Button

End Class

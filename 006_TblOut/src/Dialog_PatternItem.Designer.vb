<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_PatternItem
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
        Me.Lbl_Name = New System.Windows.Forms.Label()
        Me.Txt_Name = New System.Windows.Forms.TextBox()
        Me.GB_01 = New System.Windows.Forms.GroupBox()
        Me.NUD_AddCount = New System.Windows.Forms.NumericUpDown()
        Me.NUD_StartNo = New System.Windows.Forms.NumericUpDown()
        Me.Lbl_AddCount = New System.Windows.Forms.Label()
        Me.Lbl_StartNo = New System.Windows.Forms.Label()
        Me.Lbl_ItemName = New System.Windows.Forms.Label()
        Me.Txt_ItemName = New System.Windows.Forms.TextBox()
        Me.GB_02 = New System.Windows.Forms.GroupBox()
        Me.Txt_FixValue = New System.Windows.Forms.TextBox()
        Me.GB_03 = New System.Windows.Forms.GroupBox()
        Me.Txt_ExcelDisp = New System.Windows.Forms.TextBox()
        Me.Lbl_ExcelDisp = New System.Windows.Forms.Label()
        Me.Lbl_OutDisp = New System.Windows.Forms.Label()
        Me.Txt_OutDisp = New System.Windows.Forms.TextBox()
        Me.GB_01.SuspendLayout()
        CType(Me.NUD_AddCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_StartNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_02.SuspendLayout()
        Me.GB_03.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Location = New System.Drawing.Point(259, 297)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 7
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(332, 297)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 8
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Lbl_Name
        '
        Me.Lbl_Name.AutoSize = True
        Me.Lbl_Name.Location = New System.Drawing.Point(12, 38)
        Me.Lbl_Name.Name = "Lbl_Name"
        Me.Lbl_Name.Size = New System.Drawing.Size(85, 12)
        Me.Lbl_Name.TabIndex = 2
        Me.Lbl_Name.Text = "出力タイトル(&T)："
        '
        'Txt_Name
        '
        Me.Txt_Name.Location = New System.Drawing.Point(112, 34)
        Me.Txt_Name.Name = "Txt_Name"
        Me.Txt_Name.Size = New System.Drawing.Size(288, 19)
        Me.Txt_Name.TabIndex = 3
        '
        'GB_01
        '
        Me.GB_01.Controls.Add(Me.NUD_AddCount)
        Me.GB_01.Controls.Add(Me.NUD_StartNo)
        Me.GB_01.Controls.Add(Me.Lbl_AddCount)
        Me.GB_01.Controls.Add(Me.Lbl_StartNo)
        Me.GB_01.Location = New System.Drawing.Point(14, 64)
        Me.GB_01.Name = "GB_01"
        Me.GB_01.Size = New System.Drawing.Size(385, 72)
        Me.GB_01.TabIndex = 4
        Me.GB_01.TabStop = False
        Me.GB_01.Text = "連番の設定"
        '
        'NUD_AddCount
        '
        Me.NUD_AddCount.Location = New System.Drawing.Point(98, 43)
        Me.NUD_AddCount.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUD_AddCount.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.NUD_AddCount.Name = "NUD_AddCount"
        Me.NUD_AddCount.Size = New System.Drawing.Size(66, 19)
        Me.NUD_AddCount.TabIndex = 3
        Me.NUD_AddCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD_AddCount.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUD_StartNo
        '
        Me.NUD_StartNo.Location = New System.Drawing.Point(98, 18)
        Me.NUD_StartNo.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUD_StartNo.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.NUD_StartNo.Name = "NUD_StartNo"
        Me.NUD_StartNo.Size = New System.Drawing.Size(66, 19)
        Me.NUD_StartNo.TabIndex = 1
        Me.NUD_StartNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD_StartNo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Lbl_AddCount
        '
        Me.Lbl_AddCount.AutoSize = True
        Me.Lbl_AddCount.Location = New System.Drawing.Point(15, 45)
        Me.Lbl_AddCount.Name = "Lbl_AddCount"
        Me.Lbl_AddCount.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_AddCount.TabIndex = 2
        Me.Lbl_AddCount.Text = "増加数(&A)："
        '
        'Lbl_StartNo
        '
        Me.Lbl_StartNo.AutoSize = True
        Me.Lbl_StartNo.Location = New System.Drawing.Point(15, 20)
        Me.Lbl_StartNo.Name = "Lbl_StartNo"
        Me.Lbl_StartNo.Size = New System.Drawing.Size(74, 12)
        Me.Lbl_StartNo.TabIndex = 0
        Me.Lbl_StartNo.Text = "開始番号(&S)："
        '
        'Lbl_ItemName
        '
        Me.Lbl_ItemName.AutoSize = True
        Me.Lbl_ItemName.Location = New System.Drawing.Point(12, 9)
        Me.Lbl_ItemName.Name = "Lbl_ItemName"
        Me.Lbl_ItemName.Size = New System.Drawing.Size(47, 12)
        Me.Lbl_ItemName.TabIndex = 0
        Me.Lbl_ItemName.Text = "項目名："
        '
        'Txt_ItemName
        '
        Me.Txt_ItemName.Location = New System.Drawing.Point(112, 6)
        Me.Txt_ItemName.Name = "Txt_ItemName"
        Me.Txt_ItemName.ReadOnly = True
        Me.Txt_ItemName.Size = New System.Drawing.Size(288, 19)
        Me.Txt_ItemName.TabIndex = 1
        Me.Txt_ItemName.TabStop = False
        '
        'GB_02
        '
        Me.GB_02.Controls.Add(Me.Txt_FixValue)
        Me.GB_02.Location = New System.Drawing.Point(14, 142)
        Me.GB_02.Name = "GB_02"
        Me.GB_02.Size = New System.Drawing.Size(386, 47)
        Me.GB_02.TabIndex = 5
        Me.GB_02.TabStop = False
        Me.GB_02.Text = "ダミー列の固定値"
        '
        'Txt_FixValue
        '
        Me.Txt_FixValue.Location = New System.Drawing.Point(17, 18)
        Me.Txt_FixValue.Name = "Txt_FixValue"
        Me.Txt_FixValue.Size = New System.Drawing.Size(362, 19)
        Me.Txt_FixValue.TabIndex = 0
        '
        'GB_03
        '
        Me.GB_03.Controls.Add(Me.Txt_ExcelDisp)
        Me.GB_03.Controls.Add(Me.Lbl_ExcelDisp)
        Me.GB_03.Controls.Add(Me.Lbl_OutDisp)
        Me.GB_03.Controls.Add(Me.Txt_OutDisp)
        Me.GB_03.Location = New System.Drawing.Point(14, 207)
        Me.GB_03.Name = "GB_03"
        Me.GB_03.Size = New System.Drawing.Size(386, 69)
        Me.GB_03.TabIndex = 6
        Me.GB_03.TabStop = False
        Me.GB_03.Text = "表示形式"
        '
        'Txt_ExcelDisp
        '
        Me.Txt_ExcelDisp.Location = New System.Drawing.Point(98, 41)
        Me.Txt_ExcelDisp.Name = "Txt_ExcelDisp"
        Me.Txt_ExcelDisp.Size = New System.Drawing.Size(281, 19)
        Me.Txt_ExcelDisp.TabIndex = 3
        '
        'Lbl_ExcelDisp
        '
        Me.Lbl_ExcelDisp.AutoSize = True
        Me.Lbl_ExcelDisp.Location = New System.Drawing.Point(15, 44)
        Me.Lbl_ExcelDisp.Name = "Lbl_ExcelDisp"
        Me.Lbl_ExcelDisp.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_ExcelDisp.TabIndex = 2
        Me.Lbl_ExcelDisp.Text = "Excel出力用："
        '
        'Lbl_OutDisp
        '
        Me.Lbl_OutDisp.AutoSize = True
        Me.Lbl_OutDisp.Location = New System.Drawing.Point(15, 21)
        Me.Lbl_OutDisp.Name = "Lbl_OutDisp"
        Me.Lbl_OutDisp.Size = New System.Drawing.Size(71, 12)
        Me.Lbl_OutDisp.TabIndex = 0
        Me.Lbl_OutDisp.Text = "画面出力用："
        '
        'Txt_OutDisp
        '
        Me.Txt_OutDisp.Location = New System.Drawing.Point(98, 18)
        Me.Txt_OutDisp.Name = "Txt_OutDisp"
        Me.Txt_OutDisp.Size = New System.Drawing.Size(281, 19)
        Me.Txt_OutDisp.TabIndex = 1
        '
        'Dialog_PatternItem
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(408, 330)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.GB_03)
        Me.Controls.Add(Me.GB_02)
        Me.Controls.Add(Me.Txt_ItemName)
        Me.Controls.Add(Me.Lbl_ItemName)
        Me.Controls.Add(Me.GB_01)
        Me.Controls.Add(Me.Txt_Name)
        Me.Controls.Add(Me.Lbl_Name)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_PatternItem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "項目の詳細"
        Me.GB_01.ResumeLayout(False)
        Me.GB_01.PerformLayout()
        CType(Me.NUD_AddCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_StartNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_02.ResumeLayout(False)
        Me.GB_02.PerformLayout()
        Me.GB_03.ResumeLayout(False)
        Me.GB_03.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Lbl_Name As System.Windows.Forms.Label
    Friend WithEvents Txt_Name As System.Windows.Forms.TextBox
    Friend WithEvents GB_01 As System.Windows.Forms.GroupBox
    Friend WithEvents NUD_AddCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD_StartNo As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lbl_AddCount As System.Windows.Forms.Label
    Friend WithEvents Lbl_StartNo As System.Windows.Forms.Label
    Friend WithEvents Lbl_ItemName As System.Windows.Forms.Label
    Friend WithEvents Txt_ItemName As System.Windows.Forms.TextBox
    Friend WithEvents GB_02 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_FixValue As System.Windows.Forms.TextBox
    Friend WithEvents GB_03 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_OutDisp As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_OutDisp As System.Windows.Forms.Label
    Friend WithEvents Txt_ExcelDisp As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_ExcelDisp As System.Windows.Forms.Label

End Class

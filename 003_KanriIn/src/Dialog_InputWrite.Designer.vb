<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_InputWrite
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
        Me.Chk_All_02 = New System.Windows.Forms.CheckBox()
        Me.Chk_All_01 = New System.Windows.Forms.CheckBox()
        Me.GB_CodeInput = New System.Windows.Forms.GroupBox()
        Me.DGV_Code = New System.Windows.Forms.DataGridView()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Chk_All_05 = New System.Windows.Forms.CheckBox()
        Me.Chk_All_03 = New System.Windows.Forms.CheckBox()
        Me.Chk_All_04 = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Chk_Denpyou_03 = New System.Windows.Forms.CheckBox()
        Me.Chk_Denpyou_02 = New System.Windows.Forms.CheckBox()
        Me.Chk_Denpyou_01 = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.NUD_ListCount03 = New System.Windows.Forms.NumericUpDown()
        Me.NUD_ListCount02 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NUD_ListCount01 = New System.Windows.Forms.NumericUpDown()
        Me.Lbl_List = New System.Windows.Forms.Label()
        Me.GB_CodeInput.SuspendLayout()
        CType(Me.DGV_Code, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.NUD_ListCount03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_ListCount02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_ListCount01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Location = New System.Drawing.Point(365, 231)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(438, 231)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Chk_All_02
        '
        Me.Chk_All_02.AutoSize = True
        Me.Chk_All_02.Location = New System.Drawing.Point(14, 37)
        Me.Chk_All_02.Name = "Chk_All_02"
        Me.Chk_All_02.Size = New System.Drawing.Size(185, 16)
        Me.Chk_All_02.TabIndex = 1
        Me.Chk_All_02.Text = "最終項目入力後に登録を行う(&B)"
        Me.Chk_All_02.UseVisualStyleBackColor = True
        '
        'Chk_All_01
        '
        Me.Chk_All_01.AutoSize = True
        Me.Chk_All_01.Location = New System.Drawing.Point(14, 15)
        Me.Chk_All_01.Name = "Chk_All_01"
        Me.Chk_All_01.Size = New System.Drawing.Size(186, 16)
        Me.Chk_All_01.TabIndex = 0
        Me.Chk_All_01.Text = "登録後は新規入力状態にする(&A)"
        Me.Chk_All_01.UseVisualStyleBackColor = True
        '
        'GB_CodeInput
        '
        Me.GB_CodeInput.Controls.Add(Me.DGV_Code)
        Me.GB_CodeInput.Location = New System.Drawing.Point(12, 3)
        Me.GB_CodeInput.Name = "GB_CodeInput"
        Me.GB_CodeInput.Size = New System.Drawing.Size(474, 167)
        Me.GB_CodeInput.TabIndex = 3
        Me.GB_CodeInput.TabStop = False
        Me.GB_CodeInput.Text = "桁数指定"
        '
        'DGV_Code
        '
        Me.DGV_Code.AllowUserToAddRows = False
        Me.DGV_Code.AllowUserToDeleteRows = False
        Me.DGV_Code.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Code.Location = New System.Drawing.Point(10, 17)
        Me.DGV_Code.Name = "DGV_Code"
        Me.DGV_Code.RowHeadersVisible = False
        Me.DGV_Code.RowTemplate.Height = 21
        Me.DGV_Code.Size = New System.Drawing.Size(457, 143)
        Me.DGV_Code.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(497, 209)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Chk_All_05)
        Me.TabPage1.Controls.Add(Me.Chk_All_03)
        Me.TabPage1.Controls.Add(Me.Chk_All_04)
        Me.TabPage1.Controls.Add(Me.Chk_All_02)
        Me.TabPage1.Controls.Add(Me.Chk_All_01)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(489, 183)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "全登録設定"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Chk_All_05
        '
        Me.Chk_All_05.AutoSize = True
        Me.Chk_All_05.Location = New System.Drawing.Point(14, 102)
        Me.Chk_All_05.Name = "Chk_All_05"
        Me.Chk_All_05.Size = New System.Drawing.Size(383, 16)
        Me.Chk_All_05.TabIndex = 4
        Me.Chk_All_05.Text = "読込データを反映して新規入力状態に移行するかのメッセージ確認を行う(&E)"
        Me.Chk_All_05.UseVisualStyleBackColor = True
        '
        'Chk_All_03
        '
        Me.Chk_All_03.AutoSize = True
        Me.Chk_All_03.Location = New System.Drawing.Point(14, 58)
        Me.Chk_All_03.Name = "Chk_All_03"
        Me.Chk_All_03.Size = New System.Drawing.Size(206, 16)
        Me.Chk_All_03.TabIndex = 2
        Me.Chk_All_03.Text = "登録前に確認メッセージを表示する(&C)"
        Me.Chk_All_03.UseVisualStyleBackColor = True
        '
        'Chk_All_04
        '
        Me.Chk_All_04.AutoSize = True
        Me.Chk_All_04.Location = New System.Drawing.Point(14, 80)
        Me.Chk_All_04.Name = "Chk_All_04"
        Me.Chk_All_04.Size = New System.Drawing.Size(190, 16)
        Me.Chk_All_04.TabIndex = 3
        Me.Chk_All_04.Text = "各台帳の№を自動割り振りする(&D)"
        Me.Chk_All_04.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Chk_Denpyou_03)
        Me.TabPage2.Controls.Add(Me.Chk_Denpyou_02)
        Me.TabPage2.Controls.Add(Me.Chk_Denpyou_01)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(489, 183)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "伝票入力設定"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Chk_Denpyou_03
        '
        Me.Chk_Denpyou_03.AutoSize = True
        Me.Chk_Denpyou_03.Location = New System.Drawing.Point(14, 59)
        Me.Chk_Denpyou_03.Name = "Chk_Denpyou_03"
        Me.Chk_Denpyou_03.Size = New System.Drawing.Size(172, 16)
        Me.Chk_Denpyou_03.TabIndex = 3
        Me.Chk_Denpyou_03.Text = "日付はパソコンの日付にする(&C)"
        Me.Chk_Denpyou_03.UseVisualStyleBackColor = True
        '
        'Chk_Denpyou_02
        '
        Me.Chk_Denpyou_02.AutoSize = True
        Me.Chk_Denpyou_02.Location = New System.Drawing.Point(14, 37)
        Me.Chk_Denpyou_02.Name = "Chk_Denpyou_02"
        Me.Chk_Denpyou_02.Size = New System.Drawing.Size(198, 16)
        Me.Chk_Denpyou_02.TabIndex = 2
        Me.Chk_Denpyou_02.Text = "変更登録は新規発行対象にする(&B)"
        Me.Chk_Denpyou_02.UseVisualStyleBackColor = True
        '
        'Chk_Denpyou_01
        '
        Me.Chk_Denpyou_01.AutoSize = True
        Me.Chk_Denpyou_01.Location = New System.Drawing.Point(14, 15)
        Me.Chk_Denpyou_01.Name = "Chk_Denpyou_01"
        Me.Chk_Denpyou_01.Size = New System.Drawing.Size(137, 16)
        Me.Chk_Denpyou_01.TabIndex = 1
        Me.Chk_Denpyou_01.Text = "登録後に印刷を行う(&A)"
        Me.Chk_Denpyou_01.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GB_CodeInput)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(489, 183)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "コード入力設定"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.NUD_ListCount03)
        Me.TabPage4.Controls.Add(Me.NUD_ListCount02)
        Me.TabPage4.Controls.Add(Me.Label2)
        Me.TabPage4.Controls.Add(Me.Label1)
        Me.TabPage4.Controls.Add(Me.NUD_ListCount01)
        Me.TabPage4.Controls.Add(Me.Lbl_List)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(489, 183)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "件数設定"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'NUD_ListCount03
        '
        Me.NUD_ListCount03.Location = New System.Drawing.Point(234, 58)
        Me.NUD_ListCount03.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NUD_ListCount03.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NUD_ListCount03.Name = "NUD_ListCount03"
        Me.NUD_ListCount03.Size = New System.Drawing.Size(72, 19)
        Me.NUD_ListCount03.TabIndex = 5
        Me.NUD_ListCount03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD_ListCount03.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'NUD_ListCount02
        '
        Me.NUD_ListCount02.Location = New System.Drawing.Point(234, 33)
        Me.NUD_ListCount02.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NUD_ListCount02.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NUD_ListCount02.Name = "NUD_ListCount02"
        Me.NUD_ListCount02.Size = New System.Drawing.Size(72, 19)
        Me.NUD_ListCount02.TabIndex = 3
        Me.NUD_ListCount02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD_ListCount02.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(182, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "台帳保守で1度に検索できる件数(&C)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(184, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "画面出力時に1度に出力する件数(&B)"
        '
        'NUD_ListCount01
        '
        Me.NUD_ListCount01.Location = New System.Drawing.Point(234, 9)
        Me.NUD_ListCount01.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NUD_ListCount01.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NUD_ListCount01.Name = "NUD_ListCount01"
        Me.NUD_ListCount01.Size = New System.Drawing.Size(72, 19)
        Me.NUD_ListCount01.TabIndex = 1
        Me.NUD_ListCount01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD_ListCount01.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Lbl_List
        '
        Me.Lbl_List.AutoSize = True
        Me.Lbl_List.Location = New System.Drawing.Point(13, 11)
        Me.Lbl_List.Name = "Lbl_List"
        Me.Lbl_List.Size = New System.Drawing.Size(149, 12)
        Me.Lbl_List.TabIndex = 0
        Me.Lbl_List.Text = "一覧で1度に検索する件数(&A)"
        '
        'Dialog_InputWrite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(517, 266)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_InputWrite"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "入力＆登録設定"
        Me.GB_CodeInput.ResumeLayout(False)
        CType(Me.DGV_Code, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.NUD_ListCount03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_ListCount02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_ListCount01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GB_CodeInput As System.Windows.Forms.GroupBox
    Friend WithEvents DGV_Code As System.Windows.Forms.DataGridView
    Friend WithEvents Chk_All_02 As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Lbl_List As System.Windows.Forms.Label
    Friend WithEvents NUD_ListCount01 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Chk_All_04 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_All_03 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NUD_ListCount03 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD_ListCount02 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Chk_All_01 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Denpyou_03 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Denpyou_02 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Denpyou_01 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_All_05 As System.Windows.Forms.CheckBox

End Class

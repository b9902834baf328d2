<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_SettingReadDataStyle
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
        Me.NUD_TitleRowCount = New System.Windows.Forms.NumericUpDown()
        Me.Lbl_01 = New System.Windows.Forms.Label()
        Me.DGV_1 = New System.Windows.Forms.DataGridView()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.P_Std01 = New System.Windows.Forms.Panel()
        Me.Btn_GetDataLayoutInfo = New System.Windows.Forms.Button()
        Me.Lbl_02_1 = New System.Windows.Forms.Label()
        Me.Btn_R01 = New System.Windows.Forms.Button()
        Me.Txt_CsvFile = New System.Windows.Forms.TextBox()
        Me.Btn_FDetail = New System.Windows.Forms.Button()
        Me.Btn_StdChange = New System.Windows.Forms.Button()
        Me.P_Std02 = New System.Windows.Forms.Panel()
        Me.Btn_DelAllCol = New System.Windows.Forms.Button()
        Me.Btn_InsertCol = New System.Windows.Forms.Button()
        Me.Btn_MoveRightCol = New System.Windows.Forms.Button()
        Me.Btn_MoveLeftCol = New System.Windows.Forms.Button()
        Me.Btn_OutSample = New System.Windows.Forms.Button()
        Me.Btn_DelCol = New System.Windows.Forms.Button()
        Me.Btn_AddCol = New System.Windows.Forms.Button()
        Me.Lbl_02 = New System.Windows.Forms.Label()
        Me.Cmb_StdFile = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.DGV_2 = New System.Windows.Forms.DataGridView()
        Me.Btn_ReturnStd = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.NUD_TitleRowCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.P_Std01.SuspendLayout()
        Me.P_Std02.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DGV_2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(712, 519)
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
        'NUD_TitleRowCount
        '
        Me.NUD_TitleRowCount.Location = New System.Drawing.Point(91, 12)
        Me.NUD_TitleRowCount.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUD_TitleRowCount.Name = "NUD_TitleRowCount"
        Me.NUD_TitleRowCount.Size = New System.Drawing.Size(41, 19)
        Me.NUD_TitleRowCount.TabIndex = 1
        Me.NUD_TitleRowCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_01
        '
        Me.Lbl_01.AutoSize = True
        Me.Lbl_01.Location = New System.Drawing.Point(6, 14)
        Me.Lbl_01.Name = "Lbl_01"
        Me.Lbl_01.Size = New System.Drawing.Size(85, 12)
        Me.Lbl_01.TabIndex = 0
        Me.Lbl_01.Text = "タイトル行数(&T)："
        '
        'DGV_1
        '
        Me.DGV_1.AllowUserToAddRows = False
        Me.DGV_1.AllowUserToDeleteRows = False
        Me.DGV_1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_1.Location = New System.Drawing.Point(8, 133)
        Me.DGV_1.Name = "DGV_1"
        Me.DGV_1.ReadOnly = True
        Me.DGV_1.RowHeadersVisible = False
        Me.DGV_1.RowTemplate.Height = 21
        Me.DGV_1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_1.Size = New System.Drawing.Size(825, 335)
        Me.DGV_1.TabIndex = 8
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(847, 500)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.P_Std01)
        Me.TabPage1.Controls.Add(Me.Btn_FDetail)
        Me.TabPage1.Controls.Add(Me.Btn_StdChange)
        Me.TabPage1.Controls.Add(Me.P_Std02)
        Me.TabPage1.Controls.Add(Me.Lbl_02)
        Me.TabPage1.Controls.Add(Me.Cmb_StdFile)
        Me.TabPage1.Controls.Add(Me.DGV_1)
        Me.TabPage1.Controls.Add(Me.Lbl_01)
        Me.TabPage1.Controls.Add(Me.NUD_TitleRowCount)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(839, 474)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "読込位置設定"
        '
        'P_Std01
        '
        Me.P_Std01.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Std01.Controls.Add(Me.Btn_GetDataLayoutInfo)
        Me.P_Std01.Controls.Add(Me.Lbl_02_1)
        Me.P_Std01.Controls.Add(Me.Btn_R01)
        Me.P_Std01.Controls.Add(Me.Txt_CsvFile)
        Me.P_Std01.Location = New System.Drawing.Point(50, 6)
        Me.P_Std01.Name = "P_Std01"
        Me.P_Std01.Size = New System.Drawing.Size(745, 62)
        Me.P_Std01.TabIndex = 7
        '
        'Btn_GetDataLayoutInfo
        '
        Me.Btn_GetDataLayoutInfo.Enabled = False
        Me.Btn_GetDataLayoutInfo.Location = New System.Drawing.Point(0, 42)
        Me.Btn_GetDataLayoutInfo.Name = "Btn_GetDataLayoutInfo"
        Me.Btn_GetDataLayoutInfo.Size = New System.Drawing.Size(172, 20)
        Me.Btn_GetDataLayoutInfo.TabIndex = 3
        Me.Btn_GetDataLayoutInfo.Text = "データレイアウト情報の取込(&G)"
        Me.Btn_GetDataLayoutInfo.UseVisualStyleBackColor = True
        '
        'Lbl_02_1
        '
        Me.Lbl_02_1.AutoSize = True
        Me.Lbl_02_1.Location = New System.Drawing.Point(0, 4)
        Me.Lbl_02_1.Name = "Lbl_02_1"
        Me.Lbl_02_1.Size = New System.Drawing.Size(68, 12)
        Me.Lbl_02_1.TabIndex = 0
        Me.Lbl_02_1.Text = "CSVファイル："
        '
        'Btn_R01
        '
        Me.Btn_R01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_R01.Location = New System.Drawing.Point(662, 1)
        Me.Btn_R01.Name = "Btn_R01"
        Me.Btn_R01.Size = New System.Drawing.Size(80, 20)
        Me.Btn_R01.TabIndex = 2
        Me.Btn_R01.Text = "参照"
        Me.Btn_R01.UseVisualStyleBackColor = True
        '
        'Txt_CsvFile
        '
        Me.Txt_CsvFile.AllowDrop = True
        Me.Txt_CsvFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_CsvFile.Location = New System.Drawing.Point(0, 21)
        Me.Txt_CsvFile.Name = "Txt_CsvFile"
        Me.Txt_CsvFile.ReadOnly = True
        Me.Txt_CsvFile.Size = New System.Drawing.Size(742, 19)
        Me.Txt_CsvFile.TabIndex = 1
        '
        'Btn_FDetail
        '
        Me.Btn_FDetail.Location = New System.Drawing.Point(418, 44)
        Me.Btn_FDetail.Name = "Btn_FDetail"
        Me.Btn_FDetail.Size = New System.Drawing.Size(97, 20)
        Me.Btn_FDetail.TabIndex = 5
        Me.Btn_FDetail.Text = "ファイル詳細(&D)"
        Me.Btn_FDetail.UseVisualStyleBackColor = True
        '
        'Btn_StdChange
        '
        Me.Btn_StdChange.Enabled = False
        Me.Btn_StdChange.Location = New System.Drawing.Point(288, 44)
        Me.Btn_StdChange.Name = "Btn_StdChange"
        Me.Btn_StdChange.Size = New System.Drawing.Size(124, 20)
        Me.Btn_StdChange.TabIndex = 4
        Me.Btn_StdChange.Text = "設定基準の変更(&C)"
        Me.Btn_StdChange.UseVisualStyleBackColor = True
        '
        'P_Std02
        '
        Me.P_Std02.Controls.Add(Me.Btn_DelAllCol)
        Me.P_Std02.Controls.Add(Me.Btn_InsertCol)
        Me.P_Std02.Controls.Add(Me.Btn_MoveRightCol)
        Me.P_Std02.Controls.Add(Me.Btn_MoveLeftCol)
        Me.P_Std02.Controls.Add(Me.Btn_OutSample)
        Me.P_Std02.Controls.Add(Me.Btn_DelCol)
        Me.P_Std02.Controls.Add(Me.Btn_AddCol)
        Me.P_Std02.Location = New System.Drawing.Point(91, 70)
        Me.P_Std02.Name = "P_Std02"
        Me.P_Std02.Size = New System.Drawing.Size(486, 57)
        Me.P_Std02.TabIndex = 6
        '
        'Btn_DelAllCol
        '
        Me.Btn_DelAllCol.Location = New System.Drawing.Point(247, 3)
        Me.Btn_DelAllCol.Name = "Btn_DelAllCol"
        Me.Btn_DelAllCol.Size = New System.Drawing.Size(94, 20)
        Me.Btn_DelAllCol.TabIndex = 6
        Me.Btn_DelAllCol.Text = "全列の削除(&B)"
        Me.Btn_DelAllCol.UseVisualStyleBackColor = True
        '
        'Btn_InsertCol
        '
        Me.Btn_InsertCol.Enabled = False
        Me.Btn_InsertCol.Location = New System.Drawing.Point(83, 3)
        Me.Btn_InsertCol.Name = "Btn_InsertCol"
        Me.Btn_InsertCol.Size = New System.Drawing.Size(77, 20)
        Me.Btn_InsertCol.TabIndex = 1
        Me.Btn_InsertCol.Text = "列の挿入(&I)"
        Me.Btn_InsertCol.UseVisualStyleBackColor = True
        '
        'Btn_MoveRightCol
        '
        Me.Btn_MoveRightCol.Image = My.Resources.Resources.T_RIGHT3_T
        Me.Btn_MoveRightCol.Location = New System.Drawing.Point(28, 28)
        Me.Btn_MoveRightCol.Name = "Btn_MoveRightCol"
        Me.Btn_MoveRightCol.Size = New System.Drawing.Size(22, 20)
        Me.Btn_MoveRightCol.TabIndex = 5
        Me.Btn_MoveRightCol.UseVisualStyleBackColor = True
        '
        'Btn_MoveLeftCol
        '
        Me.Btn_MoveLeftCol.Image = My.Resources.Resources.T_LEFT3_T
        Me.Btn_MoveLeftCol.Location = New System.Drawing.Point(0, 28)
        Me.Btn_MoveLeftCol.Name = "Btn_MoveLeftCol"
        Me.Btn_MoveLeftCol.Size = New System.Drawing.Size(22, 20)
        Me.Btn_MoveLeftCol.TabIndex = 4
        Me.Btn_MoveLeftCol.UseVisualStyleBackColor = True
        '
        'Btn_OutSample
        '
        Me.Btn_OutSample.Location = New System.Drawing.Point(347, 3)
        Me.Btn_OutSample.Name = "Btn_OutSample"
        Me.Btn_OutSample.Size = New System.Drawing.Size(136, 20)
        Me.Btn_OutSample.TabIndex = 3
        Me.Btn_OutSample.Text = "サンプルファイルの出力(&O)"
        Me.Btn_OutSample.UseVisualStyleBackColor = True
        '
        'Btn_DelCol
        '
        Me.Btn_DelCol.Enabled = False
        Me.Btn_DelCol.Location = New System.Drawing.Point(166, 3)
        Me.Btn_DelCol.Name = "Btn_DelCol"
        Me.Btn_DelCol.Size = New System.Drawing.Size(77, 20)
        Me.Btn_DelCol.TabIndex = 2
        Me.Btn_DelCol.Text = "列の削除(&R)"
        Me.Btn_DelCol.UseVisualStyleBackColor = True
        '
        'Btn_AddCol
        '
        Me.Btn_AddCol.Location = New System.Drawing.Point(0, 3)
        Me.Btn_AddCol.Name = "Btn_AddCol"
        Me.Btn_AddCol.Size = New System.Drawing.Size(77, 20)
        Me.Btn_AddCol.TabIndex = 0
        Me.Btn_AddCol.Text = "列の追加(&A)"
        Me.Btn_AddCol.UseVisualStyleBackColor = True
        '
        'Lbl_02
        '
        Me.Lbl_02.AutoSize = True
        Me.Lbl_02.Location = New System.Drawing.Point(6, 47)
        Me.Lbl_02.Name = "Lbl_02"
        Me.Lbl_02.Size = New System.Drawing.Size(74, 12)
        Me.Lbl_02.TabIndex = 2
        Me.Lbl_02.Text = "設定基準(&S)："
        '
        'Cmb_StdFile
        '
        Me.Cmb_StdFile.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_StdFile.FormattingEnabled = True
        Me.Cmb_StdFile.Location = New System.Drawing.Point(91, 44)
        Me.Cmb_StdFile.Name = "Cmb_StdFile"
        Me.Cmb_StdFile.Size = New System.Drawing.Size(183, 20)
        Me.Cmb_StdFile.TabIndex = 3
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.DGV_2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(839, 474)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "読込データ変更設定"
        '
        'DGV_2
        '
        Me.DGV_2.AllowUserToAddRows = False
        Me.DGV_2.AllowUserToDeleteRows = False
        Me.DGV_2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_2.Location = New System.Drawing.Point(6, 6)
        Me.DGV_2.MultiSelect = False
        Me.DGV_2.Name = "DGV_2"
        Me.DGV_2.RowHeadersWidth = 400
        Me.DGV_2.RowTemplate.Height = 21
        Me.DGV_2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DGV_2.Size = New System.Drawing.Size(827, 465)
        Me.DGV_2.TabIndex = 6
        '
        'Btn_ReturnStd
        '
        Me.Btn_ReturnStd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_ReturnStd.Location = New System.Drawing.Point(12, 522)
        Me.Btn_ReturnStd.Name = "Btn_ReturnStd"
        Me.Btn_ReturnStd.Size = New System.Drawing.Size(97, 21)
        Me.Btn_ReturnStd.TabIndex = 6
        Me.Btn_ReturnStd.Text = "標準に戻す"
        Me.Btn_ReturnStd.UseVisualStyleBackColor = True
        '
        'Dialog_SettingReadDataStyle
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(870, 557)
        Me.Controls.Add(Me.Btn_ReturnStd)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MinimizeBox = False
        Me.Name = "Dialog_SettingReadDataStyle"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "読込データ構造設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.NUD_TitleRowCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.P_Std01.ResumeLayout(False)
        Me.P_Std01.PerformLayout()
        Me.P_Std02.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DGV_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents NUD_TitleRowCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lbl_01 As System.Windows.Forms.Label
    Friend WithEvents DGV_1 As System.Windows.Forms.DataGridView
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents DGV_2 As System.Windows.Forms.DataGridView
    Friend WithEvents Btn_R01 As System.Windows.Forms.Button
    Friend WithEvents Btn_DelCol As System.Windows.Forms.Button
    Friend WithEvents Btn_AddCol As System.Windows.Forms.Button
    Friend WithEvents Lbl_02 As System.Windows.Forms.Label
    Friend WithEvents Cmb_StdFile As System.Windows.Forms.ComboBox
    Friend WithEvents P_Std02 As System.Windows.Forms.Panel
    Friend WithEvents P_Std01 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_02_1 As System.Windows.Forms.Label
    Friend WithEvents Btn_StdChange As System.Windows.Forms.Button
    Friend WithEvents Btn_FDetail As System.Windows.Forms.Button
    Friend WithEvents Btn_OutSample As System.Windows.Forms.Button
    Friend WithEvents Btn_MoveLeftCol As System.Windows.Forms.Button
    Friend WithEvents Btn_MoveRightCol As System.Windows.Forms.Button
    Friend WithEvents Btn_InsertCol As System.Windows.Forms.Button
    Friend WithEvents Btn_GetDataLayoutInfo As System.Windows.Forms.Button
    Friend WithEvents Txt_CsvFile As System.Windows.Forms.TextBox
    Friend WithEvents Btn_ReturnStd As System.Windows.Forms.Button
    Friend WithEvents Btn_DelAllCol As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_PrnCoord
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Cmb_Pattern = New System.Windows.Forms.ComboBox()
        Me.GB_Margin = New System.Windows.Forms.GroupBox()
        Me.NUD_Margin_Top = New System.Windows.Forms.NumericUpDown()
        Me.Lbl_Margin_Top = New System.Windows.Forms.Label()
        Me.NUD_Margin_Left = New System.Windows.Forms.NumericUpDown()
        Me.Lbl_Margin_Left = New System.Windows.Forms.Label()
        Me.GB_Item = New System.Windows.Forms.GroupBox()
        Me.Btn_ReturnStd = New System.Windows.Forms.Button()
        Me.DGV_Item = New System.Windows.Forms.DataGridView()
        Me.Btn_Image01 = New System.Windows.Forms.Button()
        Me.Btn_Image02 = New System.Windows.Forms.Button()
        Me.Btn_SetCheck = New System.Windows.Forms.Button()
        Me.Btn_AllFont = New System.Windows.Forms.Button()
        Me.Lbl_AllFont = New System.Windows.Forms.Label()
        Me.GB_AllFont = New System.Windows.Forms.GroupBox()
        Me.Btn_Printer = New System.Windows.Forms.Button()
        Me.GB_Image = New System.Windows.Forms.GroupBox()
        Me.Cmb_Image01 = New System.Windows.Forms.ComboBox()
        Me.Lbl_Image01 = New System.Windows.Forms.Label()
        Me.GB_EraStyle = New System.Windows.Forms.GroupBox()
        Me.Cmb_EraStyle = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GB_Margin.SuspendLayout()
        CType(Me.NUD_Margin_Top, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Margin_Left, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_Item.SuspendLayout()
        CType(Me.DGV_Item, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_AllFont.SuspendLayout()
        Me.GB_Image.SuspendLayout()
        Me.GB_EraStyle.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(381, 638)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 9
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "設定パターン名(&N)："
        '
        'Cmb_Pattern
        '
        Me.Cmb_Pattern.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Pattern.FormattingEnabled = True
        Me.Cmb_Pattern.Location = New System.Drawing.Point(121, 10)
        Me.Cmb_Pattern.Name = "Cmb_Pattern"
        Me.Cmb_Pattern.Size = New System.Drawing.Size(244, 20)
        Me.Cmb_Pattern.TabIndex = 1
        '
        'GB_Margin
        '
        Me.GB_Margin.Controls.Add(Me.NUD_Margin_Top)
        Me.GB_Margin.Controls.Add(Me.Lbl_Margin_Top)
        Me.GB_Margin.Controls.Add(Me.NUD_Margin_Left)
        Me.GB_Margin.Controls.Add(Me.Lbl_Margin_Left)
        Me.GB_Margin.Location = New System.Drawing.Point(14, 42)
        Me.GB_Margin.Name = "GB_Margin"
        Me.GB_Margin.Size = New System.Drawing.Size(510, 49)
        Me.GB_Margin.TabIndex = 3
        Me.GB_Margin.TabStop = False
        Me.GB_Margin.Text = "印刷マージン(単位：mm)"
        '
        'NUD_Margin_Top
        '
        Me.NUD_Margin_Top.DecimalPlaces = 2
        Me.NUD_Margin_Top.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NUD_Margin_Top.Location = New System.Drawing.Point(203, 18)
        Me.NUD_Margin_Top.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NUD_Margin_Top.Minimum = New Decimal(New Integer() {300, 0, 0, -2147483648})
        Me.NUD_Margin_Top.Name = "NUD_Margin_Top"
        Me.NUD_Margin_Top.Size = New System.Drawing.Size(82, 19)
        Me.NUD_Margin_Top.TabIndex = 3
        Me.NUD_Margin_Top.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Margin_Top
        '
        Me.Lbl_Margin_Top.AutoSize = True
        Me.Lbl_Margin_Top.Location = New System.Drawing.Point(160, 21)
        Me.Lbl_Margin_Top.Name = "Lbl_Margin_Top"
        Me.Lbl_Margin_Top.Size = New System.Drawing.Size(38, 12)
        Me.Lbl_Margin_Top.TabIndex = 2
        Me.Lbl_Margin_Top.Text = "上(&T)："
        '
        'NUD_Margin_Left
        '
        Me.NUD_Margin_Left.DecimalPlaces = 2
        Me.NUD_Margin_Left.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NUD_Margin_Left.Location = New System.Drawing.Point(59, 18)
        Me.NUD_Margin_Left.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NUD_Margin_Left.Minimum = New Decimal(New Integer() {300, 0, 0, -2147483648})
        Me.NUD_Margin_Left.Name = "NUD_Margin_Left"
        Me.NUD_Margin_Left.Size = New System.Drawing.Size(82, 19)
        Me.NUD_Margin_Left.TabIndex = 1
        Me.NUD_Margin_Left.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Margin_Left
        '
        Me.Lbl_Margin_Left.AutoSize = True
        Me.Lbl_Margin_Left.Location = New System.Drawing.Point(16, 21)
        Me.Lbl_Margin_Left.Name = "Lbl_Margin_Left"
        Me.Lbl_Margin_Left.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_Margin_Left.TabIndex = 0
        Me.Lbl_Margin_Left.Text = "左(&L)："
        '
        'GB_Item
        '
        Me.GB_Item.Controls.Add(Me.Btn_ReturnStd)
        Me.GB_Item.Controls.Add(Me.DGV_Item)
        Me.GB_Item.Location = New System.Drawing.Point(14, 199)
        Me.GB_Item.Name = "GB_Item"
        Me.GB_Item.Size = New System.Drawing.Size(510, 254)
        Me.GB_Item.TabIndex = 6
        Me.GB_Item.TabStop = False
        Me.GB_Item.Text = "各項目印字位置(単位：mm)"
        '
        'Btn_ReturnStd
        '
        Me.Btn_ReturnStd.Location = New System.Drawing.Point(419, 13)
        Me.Btn_ReturnStd.Name = "Btn_ReturnStd"
        Me.Btn_ReturnStd.Size = New System.Drawing.Size(85, 29)
        Me.Btn_ReturnStd.TabIndex = 1
        Me.Btn_ReturnStd.Text = "標準に戻す"
        Me.Btn_ReturnStd.UseVisualStyleBackColor = True
        '
        'DGV_Item
        '
        Me.DGV_Item.AllowUserToAddRows = False
        Me.DGV_Item.AllowUserToDeleteRows = False
        Me.DGV_Item.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Item.Location = New System.Drawing.Point(6, 45)
        Me.DGV_Item.MultiSelect = False
        Me.DGV_Item.Name = "DGV_Item"
        Me.DGV_Item.RowTemplate.Height = 21
        Me.DGV_Item.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DGV_Item.Size = New System.Drawing.Size(498, 203)
        Me.DGV_Item.TabIndex = 0
        '
        'Btn_Image01
        '
        Me.Btn_Image01.Location = New System.Drawing.Point(18, 44)
        Me.Btn_Image01.Name = "Btn_Image01"
        Me.Btn_Image01.Size = New System.Drawing.Size(475, 34)
        Me.Btn_Image01.TabIndex = 2
        Me.Btn_Image01.Text = "サンプルデータでの印刷イメージ表示"
        Me.Btn_Image01.UseVisualStyleBackColor = True
        '
        'Btn_Image02
        '
        Me.Btn_Image02.Location = New System.Drawing.Point(18, 84)
        Me.Btn_Image02.Name = "Btn_Image02"
        Me.Btn_Image02.Size = New System.Drawing.Size(475, 34)
        Me.Btn_Image02.TabIndex = 3
        Me.Btn_Image02.Text = "入力中データでの印刷イメージ表示"
        Me.Btn_Image02.UseVisualStyleBackColor = True
        '
        'Btn_SetCheck
        '
        Me.Btn_SetCheck.Location = New System.Drawing.Point(14, 459)
        Me.Btn_SetCheck.Name = "Btn_SetCheck"
        Me.Btn_SetCheck.Size = New System.Drawing.Size(509, 34)
        Me.Btn_SetCheck.TabIndex = 7
        Me.Btn_SetCheck.Text = "設定確認"
        Me.Btn_SetCheck.UseVisualStyleBackColor = True
        '
        'Btn_AllFont
        '
        Me.Btn_AllFont.Location = New System.Drawing.Point(18, 18)
        Me.Btn_AllFont.Name = "Btn_AllFont"
        Me.Btn_AllFont.Size = New System.Drawing.Size(94, 21)
        Me.Btn_AllFont.TabIndex = 0
        Me.Btn_AllFont.Text = "フォント(&F)"
        Me.Btn_AllFont.UseVisualStyleBackColor = True
        '
        'Lbl_AllFont
        '
        Me.Lbl_AllFont.AutoSize = True
        Me.Lbl_AllFont.Location = New System.Drawing.Point(118, 22)
        Me.Lbl_AllFont.Name = "Lbl_AllFont"
        Me.Lbl_AllFont.Size = New System.Drawing.Size(50, 12)
        Me.Lbl_AllFont.TabIndex = 1
        Me.Lbl_AllFont.Text = "フォント名"
        '
        'GB_AllFont
        '
        Me.GB_AllFont.Controls.Add(Me.Lbl_AllFont)
        Me.GB_AllFont.Controls.Add(Me.Btn_AllFont)
        Me.GB_AllFont.Location = New System.Drawing.Point(14, 97)
        Me.GB_AllFont.Name = "GB_AllFont"
        Me.GB_AllFont.Size = New System.Drawing.Size(510, 45)
        Me.GB_AllFont.TabIndex = 4
        Me.GB_AllFont.TabStop = False
        Me.GB_AllFont.Text = "全体のフォント"
        '
        'Btn_Printer
        '
        Me.Btn_Printer.Location = New System.Drawing.Point(393, 5)
        Me.Btn_Printer.Name = "Btn_Printer"
        Me.Btn_Printer.Size = New System.Drawing.Size(131, 29)
        Me.Btn_Printer.TabIndex = 2
        Me.Btn_Printer.Text = "プリンター設定"
        Me.Btn_Printer.UseVisualStyleBackColor = True
        '
        'GB_Image
        '
        Me.GB_Image.Controls.Add(Me.Cmb_Image01)
        Me.GB_Image.Controls.Add(Me.Btn_Image02)
        Me.GB_Image.Controls.Add(Me.Btn_Image01)
        Me.GB_Image.Controls.Add(Me.Lbl_Image01)
        Me.GB_Image.Location = New System.Drawing.Point(14, 499)
        Me.GB_Image.Name = "GB_Image"
        Me.GB_Image.Size = New System.Drawing.Size(510, 127)
        Me.GB_Image.TabIndex = 8
        Me.GB_Image.TabStop = False
        Me.GB_Image.Text = "イメージ表示"
        '
        'Cmb_Image01
        '
        Me.Cmb_Image01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Image01.FormattingEnabled = True
        Me.Cmb_Image01.Location = New System.Drawing.Point(94, 18)
        Me.Cmb_Image01.Name = "Cmb_Image01"
        Me.Cmb_Image01.Size = New System.Drawing.Size(84, 20)
        Me.Cmb_Image01.TabIndex = 1
        '
        'Lbl_Image01
        '
        Me.Lbl_Image01.AutoSize = True
        Me.Lbl_Image01.Location = New System.Drawing.Point(16, 21)
        Me.Lbl_Image01.Name = "Lbl_Image01"
        Me.Lbl_Image01.Size = New System.Drawing.Size(72, 12)
        Me.Lbl_Image01.TabIndex = 0
        Me.Lbl_Image01.Text = "表示イメージ："
        '
        'GB_EraStyle
        '
        Me.GB_EraStyle.Controls.Add(Me.Cmb_EraStyle)
        Me.GB_EraStyle.Location = New System.Drawing.Point(14, 148)
        Me.GB_EraStyle.Name = "GB_EraStyle"
        Me.GB_EraStyle.Size = New System.Drawing.Size(510, 45)
        Me.GB_EraStyle.TabIndex = 5
        Me.GB_EraStyle.TabStop = False
        Me.GB_EraStyle.Text = "印刷時の年表記"
        '
        'Cmb_EraStyle
        '
        Me.Cmb_EraStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_EraStyle.FormattingEnabled = True
        Me.Cmb_EraStyle.Location = New System.Drawing.Point(18, 18)
        Me.Cmb_EraStyle.Name = "Cmb_EraStyle"
        Me.Cmb_EraStyle.Size = New System.Drawing.Size(486, 20)
        Me.Cmb_EraStyle.TabIndex = 2
        '
        'Dialog_PrnCoord
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(539, 676)
        Me.Controls.Add(Me.GB_EraStyle)
        Me.Controls.Add(Me.GB_Image)
        Me.Controls.Add(Me.Btn_Printer)
        Me.Controls.Add(Me.GB_AllFont)
        Me.Controls.Add(Me.Btn_SetCheck)
        Me.Controls.Add(Me.GB_Item)
        Me.Controls.Add(Me.GB_Margin)
        Me.Controls.Add(Me.Cmb_Pattern)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_PrnCoord"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "印刷レイアウトの設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GB_Margin.ResumeLayout(False)
        Me.GB_Margin.PerformLayout()
        CType(Me.NUD_Margin_Top, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Margin_Left, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_Item.ResumeLayout(False)
        CType(Me.DGV_Item, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_AllFont.ResumeLayout(False)
        Me.GB_AllFont.PerformLayout()
        Me.GB_Image.ResumeLayout(False)
        Me.GB_Image.PerformLayout()
        Me.GB_EraStyle.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Cmb_Pattern As System.Windows.Forms.ComboBox
    Friend WithEvents GB_Margin As System.Windows.Forms.GroupBox
    Friend WithEvents NUD_Margin_Top As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lbl_Margin_Top As System.Windows.Forms.Label
    Friend WithEvents NUD_Margin_Left As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lbl_Margin_Left As System.Windows.Forms.Label
    Friend WithEvents GB_Item As System.Windows.Forms.GroupBox
    Friend WithEvents DGV_Item As System.Windows.Forms.DataGridView
    Friend WithEvents Btn_Image01 As System.Windows.Forms.Button
    Friend WithEvents Btn_Image02 As System.Windows.Forms.Button
    Friend WithEvents Btn_SetCheck As System.Windows.Forms.Button
    Friend WithEvents Lbl_AllFont As System.Windows.Forms.Label
    Friend WithEvents Btn_AllFont As System.Windows.Forms.Button
    Friend WithEvents GB_AllFont As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_Printer As System.Windows.Forms.Button
    Friend WithEvents GB_Image As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb_Image01 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Image01 As System.Windows.Forms.Label
    Friend WithEvents Btn_ReturnStd As System.Windows.Forms.Button
    Friend WithEvents GB_EraStyle As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb_EraStyle As System.Windows.Forms.ComboBox
End Class

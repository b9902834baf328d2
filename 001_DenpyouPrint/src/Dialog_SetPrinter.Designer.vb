<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_SetPrinter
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
        Me.Cmb_Pattern = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GB_Printer = New System.Windows.Forms.GroupBox()
        Me.Chk_PrintUnit = New System.Windows.Forms.CheckBox()
        Me.GB_PaperSize = New System.Windows.Forms.GroupBox()
        Me.Lbl_Paper_H_Value = New System.Windows.Forms.Label()
        Me.Lbl_Paper_W_Value = New System.Windows.Forms.Label()
        Me.Lbl_Paper_Height = New System.Windows.Forms.Label()
        Me.Lbl_Paper_Width = New System.Windows.Forms.Label()
        Me.Lbl_Paper02 = New System.Windows.Forms.Label()
        Me.Lbl_Paper01 = New System.Windows.Forms.Label()
        Me.RB_PaperUnit02 = New System.Windows.Forms.RadioButton()
        Me.RB_PaperUnit01 = New System.Windows.Forms.RadioButton()
        Me.Cmb_Resolutions = New System.Windows.Forms.ComboBox()
        Me.Chk_Resolutions = New System.Windows.Forms.CheckBox()
        Me.GB_Landscape = New System.Windows.Forms.GroupBox()
        Me.RB_Landscape02 = New System.Windows.Forms.RadioButton()
        Me.RB_Landscape01 = New System.Windows.Forms.RadioButton()
        Me.Chk_Landscape = New System.Windows.Forms.CheckBox()
        Me.Btn_PaperAutoSearch = New System.Windows.Forms.Button()
        Me.Cmb_PaperKind = New System.Windows.Forms.ComboBox()
        Me.Chk_PaperKind = New System.Windows.Forms.CheckBox()
        Me.Cmb_PaperSources = New System.Windows.Forms.ComboBox()
        Me.Chk_PaperSources = New System.Windows.Forms.CheckBox()
        Me.Btn_PrinterProperty = New System.Windows.Forms.Button()
        Me.Cmb_PrinterName = New System.Windows.Forms.ComboBox()
        Me.Lbl_PrinterName = New System.Windows.Forms.Label()
        Me.Btn_LayOut = New System.Windows.Forms.Button()
        Me.Chk_NumberPrint = New System.Windows.Forms.CheckBox()
        Me.GB_Sub01 = New System.Windows.Forms.GroupBox()
        Me.Chk_ImagePrint = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GB_Printer.SuspendLayout()
        Me.GB_PaperSize.SuspendLayout()
        Me.GB_Landscape.SuspendLayout()
        Me.GB_Sub01.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(377, 493)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 4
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
        'Cmb_Pattern
        '
        Me.Cmb_Pattern.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Pattern.FormattingEnabled = True
        Me.Cmb_Pattern.Location = New System.Drawing.Point(116, 12)
        Me.Cmb_Pattern.Name = "Cmb_Pattern"
        Me.Cmb_Pattern.Size = New System.Drawing.Size(244, 20)
        Me.Cmb_Pattern.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "設定パターン名(&A)："
        '
        'GB_Printer
        '
        Me.GB_Printer.Controls.Add(Me.GB_Sub01)
        Me.GB_Printer.Controls.Add(Me.Chk_PrintUnit)
        Me.GB_Printer.Controls.Add(Me.GB_PaperSize)
        Me.GB_Printer.Controls.Add(Me.Cmb_Resolutions)
        Me.GB_Printer.Controls.Add(Me.Chk_Resolutions)
        Me.GB_Printer.Controls.Add(Me.GB_Landscape)
        Me.GB_Printer.Controls.Add(Me.Btn_PaperAutoSearch)
        Me.GB_Printer.Controls.Add(Me.Cmb_PaperKind)
        Me.GB_Printer.Controls.Add(Me.Chk_PaperKind)
        Me.GB_Printer.Controls.Add(Me.Cmb_PaperSources)
        Me.GB_Printer.Controls.Add(Me.Chk_PaperSources)
        Me.GB_Printer.Controls.Add(Me.Btn_PrinterProperty)
        Me.GB_Printer.Controls.Add(Me.Cmb_PrinterName)
        Me.GB_Printer.Controls.Add(Me.Lbl_PrinterName)
        Me.GB_Printer.Location = New System.Drawing.Point(7, 38)
        Me.GB_Printer.Name = "GB_Printer"
        Me.GB_Printer.Size = New System.Drawing.Size(517, 449)
        Me.GB_Printer.TabIndex = 3
        Me.GB_Printer.TabStop = False
        Me.GB_Printer.Text = "プリンター"
        '
        'Chk_PrintUnit
        '
        Me.Chk_PrintUnit.AutoSize = True
        Me.Chk_PrintUnit.Location = New System.Drawing.Point(12, 336)
        Me.Chk_PrintUnit.Name = "Chk_PrintUnit"
        Me.Chk_PrintUnit.Size = New System.Drawing.Size(193, 16)
        Me.Chk_PrintUnit.TabIndex = 12
        Me.Chk_PrintUnit.Text = "1伝票ごとにプリンタを初期化する(&C)"
        Me.Chk_PrintUnit.UseVisualStyleBackColor = True
        '
        'GB_PaperSize
        '
        Me.GB_PaperSize.Controls.Add(Me.Lbl_Paper_H_Value)
        Me.GB_PaperSize.Controls.Add(Me.Lbl_Paper_W_Value)
        Me.GB_PaperSize.Controls.Add(Me.Lbl_Paper_Height)
        Me.GB_PaperSize.Controls.Add(Me.Lbl_Paper_Width)
        Me.GB_PaperSize.Controls.Add(Me.Lbl_Paper02)
        Me.GB_PaperSize.Controls.Add(Me.Lbl_Paper01)
        Me.GB_PaperSize.Controls.Add(Me.RB_PaperUnit02)
        Me.GB_PaperSize.Controls.Add(Me.RB_PaperUnit01)
        Me.GB_PaperSize.Location = New System.Drawing.Point(110, 161)
        Me.GB_PaperSize.Name = "GB_PaperSize"
        Me.GB_PaperSize.Size = New System.Drawing.Size(398, 74)
        Me.GB_PaperSize.TabIndex = 8
        Me.GB_PaperSize.TabStop = False
        Me.GB_PaperSize.Text = "用紙の説明"
        '
        'Lbl_Paper_H_Value
        '
        Me.Lbl_Paper_H_Value.AutoSize = True
        Me.Lbl_Paper_H_Value.BackColor = System.Drawing.Color.White
        Me.Lbl_Paper_H_Value.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_Paper_H_Value.Location = New System.Drawing.Point(261, 49)
        Me.Lbl_Paper_H_Value.Name = "Lbl_Paper_H_Value"
        Me.Lbl_Paper_H_Value.Size = New System.Drawing.Size(27, 14)
        Me.Lbl_Paper_H_Value.TabIndex = 7
        Me.Lbl_Paper_H_Value.Text = "高さ"
        Me.Lbl_Paper_H_Value.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Paper_W_Value
        '
        Me.Lbl_Paper_W_Value.AutoSize = True
        Me.Lbl_Paper_W_Value.BackColor = System.Drawing.Color.White
        Me.Lbl_Paper_W_Value.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_Paper_W_Value.Location = New System.Drawing.Point(120, 49)
        Me.Lbl_Paper_W_Value.Name = "Lbl_Paper_W_Value"
        Me.Lbl_Paper_W_Value.Size = New System.Drawing.Size(19, 14)
        Me.Lbl_Paper_W_Value.TabIndex = 5
        Me.Lbl_Paper_W_Value.Text = "幅"
        Me.Lbl_Paper_W_Value.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Paper_Height
        '
        Me.Lbl_Paper_Height.AutoSize = True
        Me.Lbl_Paper_Height.Location = New System.Drawing.Point(230, 51)
        Me.Lbl_Paper_Height.Name = "Lbl_Paper_Height"
        Me.Lbl_Paper_Height.Size = New System.Drawing.Size(25, 12)
        Me.Lbl_Paper_Height.TabIndex = 6
        Me.Lbl_Paper_Height.Text = "高さ"
        Me.Lbl_Paper_Height.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_Paper_Width
        '
        Me.Lbl_Paper_Width.AutoSize = True
        Me.Lbl_Paper_Width.Location = New System.Drawing.Point(97, 51)
        Me.Lbl_Paper_Width.Name = "Lbl_Paper_Width"
        Me.Lbl_Paper_Width.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Paper_Width.TabIndex = 4
        Me.Lbl_Paper_Width.Text = "幅"
        Me.Lbl_Paper_Width.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_Paper02
        '
        Me.Lbl_Paper02.AutoSize = True
        Me.Lbl_Paper02.Location = New System.Drawing.Point(15, 51)
        Me.Lbl_Paper02.Name = "Lbl_Paper02"
        Me.Lbl_Paper02.Size = New System.Drawing.Size(58, 12)
        Me.Lbl_Paper02.TabIndex = 3
        Me.Lbl_Paper02.Text = "用紙サイズ"
        Me.Lbl_Paper02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_Paper01
        '
        Me.Lbl_Paper01.AutoSize = True
        Me.Lbl_Paper01.Location = New System.Drawing.Point(15, 22)
        Me.Lbl_Paper01.Name = "Lbl_Paper01"
        Me.Lbl_Paper01.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Paper01.TabIndex = 0
        Me.Lbl_Paper01.Text = "単位"
        '
        'RB_PaperUnit02
        '
        Me.RB_PaperUnit02.AutoSize = True
        Me.RB_PaperUnit02.Checked = True
        Me.RB_PaperUnit02.Location = New System.Drawing.Point(232, 19)
        Me.RB_PaperUnit02.Name = "RB_PaperUnit02"
        Me.RB_PaperUnit02.Size = New System.Drawing.Size(107, 16)
        Me.RB_PaperUnit02.TabIndex = 2
        Me.RB_PaperUnit02.TabStop = True
        Me.RB_PaperUnit02.Text = "ヤードポンド法(&E)"
        Me.RB_PaperUnit02.UseVisualStyleBackColor = True
        '
        'RB_PaperUnit01
        '
        Me.RB_PaperUnit01.AutoSize = True
        Me.RB_PaperUnit01.Location = New System.Drawing.Point(99, 19)
        Me.RB_PaperUnit01.Name = "RB_PaperUnit01"
        Me.RB_PaperUnit01.Size = New System.Drawing.Size(88, 16)
        Me.RB_PaperUnit01.TabIndex = 1
        Me.RB_PaperUnit01.Text = "メートル法(&M)"
        Me.RB_PaperUnit01.UseVisualStyleBackColor = True
        '
        'Cmb_Resolutions
        '
        Me.Cmb_Resolutions.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Resolutions.FormattingEnabled = True
        Me.Cmb_Resolutions.Location = New System.Drawing.Point(107, 300)
        Me.Cmb_Resolutions.Name = "Cmb_Resolutions"
        Me.Cmb_Resolutions.Size = New System.Drawing.Size(404, 20)
        Me.Cmb_Resolutions.TabIndex = 11
        '
        'Chk_Resolutions
        '
        Me.Chk_Resolutions.AutoSize = True
        Me.Chk_Resolutions.Location = New System.Drawing.Point(12, 302)
        Me.Chk_Resolutions.Name = "Chk_Resolutions"
        Me.Chk_Resolutions.Size = New System.Drawing.Size(82, 16)
        Me.Chk_Resolutions.TabIndex = 10
        Me.Chk_Resolutions.Text = "解像度(&R)："
        Me.Chk_Resolutions.UseVisualStyleBackColor = True
        '
        'GB_Landscape
        '
        Me.GB_Landscape.Controls.Add(Me.RB_Landscape02)
        Me.GB_Landscape.Controls.Add(Me.RB_Landscape01)
        Me.GB_Landscape.Controls.Add(Me.Chk_Landscape)
        Me.GB_Landscape.Location = New System.Drawing.Point(6, 241)
        Me.GB_Landscape.Name = "GB_Landscape"
        Me.GB_Landscape.Size = New System.Drawing.Size(502, 46)
        Me.GB_Landscape.TabIndex = 9
        Me.GB_Landscape.TabStop = False
        '
        'RB_Landscape02
        '
        Me.RB_Landscape02.AutoSize = True
        Me.RB_Landscape02.Location = New System.Drawing.Point(123, 22)
        Me.RB_Landscape02.Name = "RB_Landscape02"
        Me.RB_Landscape02.Size = New System.Drawing.Size(35, 16)
        Me.RB_Landscape02.TabIndex = 2
        Me.RB_Landscape02.TabStop = True
        Me.RB_Landscape02.Text = "横"
        Me.RB_Landscape02.UseVisualStyleBackColor = True
        '
        'RB_Landscape01
        '
        Me.RB_Landscape01.AutoSize = True
        Me.RB_Landscape01.Location = New System.Drawing.Point(23, 22)
        Me.RB_Landscape01.Name = "RB_Landscape01"
        Me.RB_Landscape01.Size = New System.Drawing.Size(35, 16)
        Me.RB_Landscape01.TabIndex = 1
        Me.RB_Landscape01.TabStop = True
        Me.RB_Landscape01.Text = "縦"
        Me.RB_Landscape01.UseVisualStyleBackColor = True
        '
        'Chk_Landscape
        '
        Me.Chk_Landscape.AutoSize = True
        Me.Chk_Landscape.Location = New System.Drawing.Point(6, 0)
        Me.Chk_Landscape.Name = "Chk_Landscape"
        Me.Chk_Landscape.Size = New System.Drawing.Size(99, 16)
        Me.Chk_Landscape.TabIndex = 1
        Me.Chk_Landscape.Text = "用紙の向き(&L)："
        Me.Chk_Landscape.UseVisualStyleBackColor = True
        '
        'Btn_PaperAutoSearch
        '
        Me.Btn_PaperAutoSearch.Location = New System.Drawing.Point(408, 101)
        Me.Btn_PaperAutoSearch.Name = "Btn_PaperAutoSearch"
        Me.Btn_PaperAutoSearch.Size = New System.Drawing.Size(103, 25)
        Me.Btn_PaperAutoSearch.TabIndex = 7
        Me.Btn_PaperAutoSearch.Text = "用紙の自動検索"
        Me.Btn_PaperAutoSearch.UseVisualStyleBackColor = True
        '
        'Cmb_PaperKind
        '
        Me.Cmb_PaperKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_PaperKind.FormattingEnabled = True
        Me.Cmb_PaperKind.Location = New System.Drawing.Point(107, 130)
        Me.Cmb_PaperKind.Name = "Cmb_PaperKind"
        Me.Cmb_PaperKind.Size = New System.Drawing.Size(404, 20)
        Me.Cmb_PaperKind.TabIndex = 6
        '
        'Chk_PaperKind
        '
        Me.Chk_PaperKind.AutoSize = True
        Me.Chk_PaperKind.Location = New System.Drawing.Point(12, 132)
        Me.Chk_PaperKind.Name = "Chk_PaperKind"
        Me.Chk_PaperKind.Size = New System.Drawing.Size(69, 16)
        Me.Chk_PaperKind.TabIndex = 5
        Me.Chk_PaperKind.Text = "用紙(&P)："
        Me.Chk_PaperKind.UseVisualStyleBackColor = True
        '
        'Cmb_PaperSources
        '
        Me.Cmb_PaperSources.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_PaperSources.FormattingEnabled = True
        Me.Cmb_PaperSources.Location = New System.Drawing.Point(107, 73)
        Me.Cmb_PaperSources.Name = "Cmb_PaperSources"
        Me.Cmb_PaperSources.Size = New System.Drawing.Size(404, 20)
        Me.Cmb_PaperSources.TabIndex = 4
        '
        'Chk_PaperSources
        '
        Me.Chk_PaperSources.AutoSize = True
        Me.Chk_PaperSources.Location = New System.Drawing.Point(12, 75)
        Me.Chk_PaperSources.Name = "Chk_PaperSources"
        Me.Chk_PaperSources.Size = New System.Drawing.Size(93, 16)
        Me.Chk_PaperSources.TabIndex = 3
        Me.Chk_PaperSources.Text = "給紙方法(&K)："
        Me.Chk_PaperSources.UseVisualStyleBackColor = True
        '
        'Btn_PrinterProperty
        '
        Me.Btn_PrinterProperty.Location = New System.Drawing.Point(438, 12)
        Me.Btn_PrinterProperty.Name = "Btn_PrinterProperty"
        Me.Btn_PrinterProperty.Size = New System.Drawing.Size(73, 25)
        Me.Btn_PrinterProperty.TabIndex = 2
        Me.Btn_PrinterProperty.Text = "プロパティ"
        Me.Btn_PrinterProperty.UseVisualStyleBackColor = True
        '
        'Cmb_PrinterName
        '
        Me.Cmb_PrinterName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_PrinterName.FormattingEnabled = True
        Me.Cmb_PrinterName.Location = New System.Drawing.Point(6, 40)
        Me.Cmb_PrinterName.Name = "Cmb_PrinterName"
        Me.Cmb_PrinterName.Size = New System.Drawing.Size(505, 20)
        Me.Cmb_PrinterName.TabIndex = 1
        '
        'Lbl_PrinterName
        '
        Me.Lbl_PrinterName.AutoSize = True
        Me.Lbl_PrinterName.Location = New System.Drawing.Point(6, 25)
        Me.Lbl_PrinterName.Name = "Lbl_PrinterName"
        Me.Lbl_PrinterName.Size = New System.Drawing.Size(82, 12)
        Me.Lbl_PrinterName.TabIndex = 0
        Me.Lbl_PrinterName.Text = "プリンター名(&N)："
        '
        'Btn_LayOut
        '
        Me.Btn_LayOut.Location = New System.Drawing.Point(389, 7)
        Me.Btn_LayOut.Name = "Btn_LayOut"
        Me.Btn_LayOut.Size = New System.Drawing.Size(131, 29)
        Me.Btn_LayOut.TabIndex = 2
        Me.Btn_LayOut.Text = "レイアウト設定"
        Me.Btn_LayOut.UseVisualStyleBackColor = True
        '
        'Chk_NumberPrint
        '
        Me.Chk_NumberPrint.AutoSize = True
        Me.Chk_NumberPrint.Location = New System.Drawing.Point(18, 18)
        Me.Chk_NumberPrint.Name = "Chk_NumberPrint"
        Me.Chk_NumberPrint.Size = New System.Drawing.Size(139, 16)
        Me.Chk_NumberPrint.TabIndex = 0
        Me.Chk_NumberPrint.Text = "印刷枚数を指定する(&S)"
        Me.Chk_NumberPrint.UseVisualStyleBackColor = True
        '
        'GB_Sub01
        '
        Me.GB_Sub01.Controls.Add(Me.Chk_ImagePrint)
        Me.GB_Sub01.Controls.Add(Me.Chk_NumberPrint)
        Me.GB_Sub01.Location = New System.Drawing.Point(12, 367)
        Me.GB_Sub01.Name = "GB_Sub01"
        Me.GB_Sub01.Size = New System.Drawing.Size(497, 67)
        Me.GB_Sub01.TabIndex = 13
        Me.GB_Sub01.TabStop = False
        Me.GB_Sub01.Text = "伝票入力からの印刷時のみ有効な設定"
        '
        'Chk_ImagePrint
        '
        Me.Chk_ImagePrint.AutoSize = True
        Me.Chk_ImagePrint.Location = New System.Drawing.Point(18, 40)
        Me.Chk_ImagePrint.Name = "Chk_ImagePrint"
        Me.Chk_ImagePrint.Size = New System.Drawing.Size(148, 16)
        Me.Chk_ImagePrint.TabIndex = 1
        Me.Chk_ImagePrint.Text = "伝票イメージも印刷する(&I)"
        Me.Chk_ImagePrint.UseVisualStyleBackColor = True
        '
        'Dialog_SetPrinter
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(535, 531)
        Me.Controls.Add(Me.Btn_LayOut)
        Me.Controls.Add(Me.GB_Printer)
        Me.Controls.Add(Me.Cmb_Pattern)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_SetPrinter"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "プリンター設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GB_Printer.ResumeLayout(False)
        Me.GB_Printer.PerformLayout()
        Me.GB_PaperSize.ResumeLayout(False)
        Me.GB_PaperSize.PerformLayout()
        Me.GB_Landscape.ResumeLayout(False)
        Me.GB_Landscape.PerformLayout()
        Me.GB_Sub01.ResumeLayout(False)
        Me.GB_Sub01.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Cmb_Pattern As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GB_Printer As System.Windows.Forms.GroupBox
    Friend WithEvents GB_PaperSize As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Paper_H_Value As System.Windows.Forms.Label
    Friend WithEvents Lbl_Paper_W_Value As System.Windows.Forms.Label
    Friend WithEvents Lbl_Paper_Height As System.Windows.Forms.Label
    Friend WithEvents Lbl_Paper_Width As System.Windows.Forms.Label
    Friend WithEvents Lbl_Paper02 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Paper01 As System.Windows.Forms.Label
    Friend WithEvents RB_PaperUnit02 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_PaperUnit01 As System.Windows.Forms.RadioButton
    Friend WithEvents Cmb_Resolutions As System.Windows.Forms.ComboBox
    Friend WithEvents Chk_Resolutions As System.Windows.Forms.CheckBox
    Friend WithEvents GB_Landscape As System.Windows.Forms.GroupBox
    Friend WithEvents RB_Landscape02 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Landscape01 As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_Landscape As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_PaperAutoSearch As System.Windows.Forms.Button
    Friend WithEvents Cmb_PaperKind As System.Windows.Forms.ComboBox
    Friend WithEvents Chk_PaperKind As System.Windows.Forms.CheckBox
    Friend WithEvents Cmb_PaperSources As System.Windows.Forms.ComboBox
    Friend WithEvents Chk_PaperSources As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_PrinterProperty As System.Windows.Forms.Button
    Friend WithEvents Cmb_PrinterName As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_PrinterName As System.Windows.Forms.Label
    Friend WithEvents Btn_LayOut As System.Windows.Forms.Button
    Friend WithEvents Chk_PrintUnit As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_NumberPrint As System.Windows.Forms.CheckBox
    Friend WithEvents GB_Sub01 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_ImagePrint As System.Windows.Forms.CheckBox
End Class

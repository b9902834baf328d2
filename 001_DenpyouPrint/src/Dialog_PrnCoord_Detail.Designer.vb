<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_PrnCoord_Detail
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
        Me.Lbl_Width01 = New System.Windows.Forms.Label()
        Me.NUD_Width = New System.Windows.Forms.NumericUpDown()
        Me.Lbl_Width02 = New System.Windows.Forms.Label()
        Me.GB_Width = New System.Windows.Forms.GroupBox()
        Me.RB_Width03 = New System.Windows.Forms.RadioButton()
        Me.RB_Width02 = New System.Windows.Forms.RadioButton()
        Me.RB_Width01 = New System.Windows.Forms.RadioButton()
        Me.Lbl_Row = New System.Windows.Forms.Label()
        Me.NUD_Row = New System.Windows.Forms.NumericUpDown()
        Me.GB_Row = New System.Windows.Forms.GroupBox()
        Me.RB_Row03 = New System.Windows.Forms.RadioButton()
        Me.RB_Row02 = New System.Windows.Forms.RadioButton()
        Me.RB_Row01 = New System.Windows.Forms.RadioButton()
        Me.GB_W = New System.Windows.Forms.GroupBox()
        Me.GB_Horizontal = New System.Windows.Forms.GroupBox()
        Me.P_Horizontal02 = New System.Windows.Forms.Panel()
        Me.NUD_InputCount = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lbl_InputCount = New System.Windows.Forms.Label()
        Me.GB_Width2 = New System.Windows.Forms.GroupBox()
        Me.RB_Input02 = New System.Windows.Forms.RadioButton()
        Me.RB_Input01 = New System.Windows.Forms.RadioButton()
        Me.P_Horizontal01 = New System.Windows.Forms.Panel()
        Me.RB_Horizontal02 = New System.Windows.Forms.RadioButton()
        Me.RB_Horizontal01 = New System.Windows.Forms.RadioButton()
        Me.NUD_StringSpace = New System.Windows.Forms.NumericUpDown()
        Me.Lbl_Width03 = New System.Windows.Forms.Label()
        Me.GB_R = New System.Windows.Forms.GroupBox()
        Me.GB_Cricle = New System.Windows.Forms.GroupBox()
        Me.NUD_LineWidth = New System.Windows.Forms.NumericUpDown()
        Me.Lbl_C_LineWidth = New System.Windows.Forms.Label()
        Me.NUD_C_Height = New System.Windows.Forms.NumericUpDown()
        Me.NUD_C_Width = New System.Windows.Forms.NumericUpDown()
        Me.Lbl_C_Height = New System.Windows.Forms.Label()
        Me.Lbl_C_Width = New System.Windows.Forms.Label()
        Me.Btn_ReturnStd = New System.Windows.Forms.Button()
        Me.GB_X = New System.Windows.Forms.GroupBox()
        Me.Lbl_X_Width = New System.Windows.Forms.Label()
        Me.NUD_X_Width = New System.Windows.Forms.NumericUpDown()
        Me.Lbl_X_Height = New System.Windows.Forms.Label()
        Me.NUD_X_Height = New System.Windows.Forms.NumericUpDown()
        Me.Lbl_X_LineWidth = New System.Windows.Forms.Label()
        Me.NUD_X_LineWidth = New System.Windows.Forms.NumericUpDown()
        Me.Lbl_X_Style = New System.Windows.Forms.Label()
        Me.Cmb_X_Style = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.NUD_Width, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_Width.SuspendLayout()
        CType(Me.NUD_Row, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_Row.SuspendLayout()
        Me.GB_W.SuspendLayout()
        Me.GB_Horizontal.SuspendLayout()
        Me.P_Horizontal02.SuspendLayout()
        CType(Me.NUD_InputCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_Width2.SuspendLayout()
        Me.P_Horizontal01.SuspendLayout()
        CType(Me.NUD_StringSpace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_R.SuspendLayout()
        Me.GB_Cricle.SuspendLayout()
        CType(Me.NUD_LineWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_C_Height, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_C_Width, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_X.SuspendLayout()
        CType(Me.NUD_X_Width, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_X_Height, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_X_LineWidth, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(376, 439)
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
        'Lbl_Width01
        '
        Me.Lbl_Width01.AutoSize = True
        Me.Lbl_Width01.Location = New System.Drawing.Point(5, 5)
        Me.Lbl_Width01.Name = "Lbl_Width01"
        Me.Lbl_Width01.Size = New System.Drawing.Size(76, 12)
        Me.Lbl_Width01.TabIndex = 1
        Me.Lbl_Width01.Text = "文字列幅(&W)："
        '
        'NUD_Width
        '
        Me.NUD_Width.DecimalPlaces = 1
        Me.NUD_Width.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_Width.Location = New System.Drawing.Point(87, 3)
        Me.NUD_Width.Name = "NUD_Width"
        Me.NUD_Width.Size = New System.Drawing.Size(50, 19)
        Me.NUD_Width.TabIndex = 2
        Me.NUD_Width.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Width02
        '
        Me.Lbl_Width02.AutoSize = True
        Me.Lbl_Width02.Location = New System.Drawing.Point(143, 5)
        Me.Lbl_Width02.Name = "Lbl_Width02"
        Me.Lbl_Width02.Size = New System.Drawing.Size(68, 12)
        Me.Lbl_Width02.TabIndex = 3
        Me.Lbl_Width02.Text = "(0：指定なし)"
        '
        'GB_Width
        '
        Me.GB_Width.Controls.Add(Me.RB_Width03)
        Me.GB_Width.Controls.Add(Me.RB_Width02)
        Me.GB_Width.Controls.Add(Me.RB_Width01)
        Me.GB_Width.Location = New System.Drawing.Point(87, 28)
        Me.GB_Width.Name = "GB_Width"
        Me.GB_Width.Size = New System.Drawing.Size(354, 48)
        Me.GB_Width.TabIndex = 4
        Me.GB_Width.TabStop = False
        Me.GB_Width.Text = "横揃いの設定"
        '
        'RB_Width03
        '
        Me.RB_Width03.AutoSize = True
        Me.RB_Width03.Location = New System.Drawing.Point(166, 18)
        Me.RB_Width03.Name = "RB_Width03"
        Me.RB_Width03.Size = New System.Drawing.Size(57, 16)
        Me.RB_Width03.TabIndex = 2
        Me.RB_Width03.TabStop = True
        Me.RB_Width03.Text = "右揃い"
        Me.RB_Width03.UseVisualStyleBackColor = True
        '
        'RB_Width02
        '
        Me.RB_Width02.AutoSize = True
        Me.RB_Width02.Location = New System.Drawing.Point(99, 18)
        Me.RB_Width02.Name = "RB_Width02"
        Me.RB_Width02.Size = New System.Drawing.Size(47, 16)
        Me.RB_Width02.TabIndex = 1
        Me.RB_Width02.TabStop = True
        Me.RB_Width02.Text = "中央"
        Me.RB_Width02.UseVisualStyleBackColor = True
        '
        'RB_Width01
        '
        Me.RB_Width01.AutoSize = True
        Me.RB_Width01.Location = New System.Drawing.Point(16, 18)
        Me.RB_Width01.Name = "RB_Width01"
        Me.RB_Width01.Size = New System.Drawing.Size(57, 16)
        Me.RB_Width01.TabIndex = 0
        Me.RB_Width01.TabStop = True
        Me.RB_Width01.Text = "左揃い"
        Me.RB_Width01.UseVisualStyleBackColor = True
        '
        'Lbl_Row
        '
        Me.Lbl_Row.AutoSize = True
        Me.Lbl_Row.Location = New System.Drawing.Point(11, 24)
        Me.Lbl_Row.Name = "Lbl_Row"
        Me.Lbl_Row.Size = New System.Drawing.Size(51, 12)
        Me.Lbl_Row.TabIndex = 0
        Me.Lbl_Row.Text = "行数(&H)："
        '
        'NUD_Row
        '
        Me.NUD_Row.DecimalPlaces = 1
        Me.NUD_Row.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_Row.Location = New System.Drawing.Point(93, 22)
        Me.NUD_Row.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_Row.Name = "NUD_Row"
        Me.NUD_Row.Size = New System.Drawing.Size(50, 19)
        Me.NUD_Row.TabIndex = 1
        Me.NUD_Row.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD_Row.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GB_Row
        '
        Me.GB_Row.Controls.Add(Me.RB_Row03)
        Me.GB_Row.Controls.Add(Me.RB_Row02)
        Me.GB_Row.Controls.Add(Me.RB_Row01)
        Me.GB_Row.Location = New System.Drawing.Point(93, 47)
        Me.GB_Row.Name = "GB_Row"
        Me.GB_Row.Size = New System.Drawing.Size(402, 48)
        Me.GB_Row.TabIndex = 2
        Me.GB_Row.TabStop = False
        Me.GB_Row.Text = "縦揃いの設定"
        '
        'RB_Row03
        '
        Me.RB_Row03.AutoSize = True
        Me.RB_Row03.Location = New System.Drawing.Point(166, 18)
        Me.RB_Row03.Name = "RB_Row03"
        Me.RB_Row03.Size = New System.Drawing.Size(57, 16)
        Me.RB_Row03.TabIndex = 2
        Me.RB_Row03.TabStop = True
        Me.RB_Row03.Text = "下揃い"
        Me.RB_Row03.UseVisualStyleBackColor = True
        '
        'RB_Row02
        '
        Me.RB_Row02.AutoSize = True
        Me.RB_Row02.Location = New System.Drawing.Point(99, 18)
        Me.RB_Row02.Name = "RB_Row02"
        Me.RB_Row02.Size = New System.Drawing.Size(47, 16)
        Me.RB_Row02.TabIndex = 1
        Me.RB_Row02.TabStop = True
        Me.RB_Row02.Text = "中央"
        Me.RB_Row02.UseVisualStyleBackColor = True
        '
        'RB_Row01
        '
        Me.RB_Row01.AutoSize = True
        Me.RB_Row01.Location = New System.Drawing.Point(16, 18)
        Me.RB_Row01.Name = "RB_Row01"
        Me.RB_Row01.Size = New System.Drawing.Size(57, 16)
        Me.RB_Row01.TabIndex = 0
        Me.RB_Row01.TabStop = True
        Me.RB_Row01.Text = "上揃い"
        Me.RB_Row01.UseVisualStyleBackColor = True
        '
        'GB_W
        '
        Me.GB_W.Controls.Add(Me.GB_Horizontal)
        Me.GB_W.Controls.Add(Me.NUD_StringSpace)
        Me.GB_W.Controls.Add(Me.Lbl_Width03)
        Me.GB_W.Location = New System.Drawing.Point(12, 12)
        Me.GB_W.Name = "GB_W"
        Me.GB_W.Size = New System.Drawing.Size(507, 307)
        Me.GB_W.TabIndex = 0
        Me.GB_W.TabStop = False
        Me.GB_W.Text = "横の設定"
        '
        'GB_Horizontal
        '
        Me.GB_Horizontal.Controls.Add(Me.P_Horizontal02)
        Me.GB_Horizontal.Controls.Add(Me.P_Horizontal01)
        Me.GB_Horizontal.Controls.Add(Me.RB_Horizontal02)
        Me.GB_Horizontal.Controls.Add(Me.RB_Horizontal01)
        Me.GB_Horizontal.Location = New System.Drawing.Point(13, 18)
        Me.GB_Horizontal.Name = "GB_Horizontal"
        Me.GB_Horizontal.Size = New System.Drawing.Size(488, 252)
        Me.GB_Horizontal.TabIndex = 0
        Me.GB_Horizontal.TabStop = False
        Me.GB_Horizontal.Text = "印刷幅と横揃い設定"
        '
        'P_Horizontal02
        '
        Me.P_Horizontal02.Controls.Add(Me.NUD_InputCount)
        Me.P_Horizontal02.Controls.Add(Me.Label1)
        Me.P_Horizontal02.Controls.Add(Me.Lbl_InputCount)
        Me.P_Horizontal02.Controls.Add(Me.GB_Width2)
        Me.P_Horizontal02.Location = New System.Drawing.Point(38, 163)
        Me.P_Horizontal02.Name = "P_Horizontal02"
        Me.P_Horizontal02.Size = New System.Drawing.Size(444, 80)
        Me.P_Horizontal02.TabIndex = 2
        '
        'NUD_InputCount
        '
        Me.NUD_InputCount.Location = New System.Drawing.Point(87, 3)
        Me.NUD_InputCount.Name = "NUD_InputCount"
        Me.NUD_InputCount.Size = New System.Drawing.Size(50, 19)
        Me.NUD_InputCount.TabIndex = 0
        Me.NUD_InputCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(143, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "(0：指定なし)"
        '
        'Lbl_InputCount
        '
        Me.Lbl_InputCount.AutoSize = True
        Me.Lbl_InputCount.Location = New System.Drawing.Point(5, 5)
        Me.Lbl_InputCount.Name = "Lbl_InputCount"
        Me.Lbl_InputCount.Size = New System.Drawing.Size(62, 12)
        Me.Lbl_InputCount.TabIndex = 5
        Me.Lbl_InputCount.Text = "固定数(&F)："
        '
        'GB_Width2
        '
        Me.GB_Width2.Controls.Add(Me.RB_Input02)
        Me.GB_Width2.Controls.Add(Me.RB_Input01)
        Me.GB_Width2.Location = New System.Drawing.Point(87, 28)
        Me.GB_Width2.Name = "GB_Width2"
        Me.GB_Width2.Size = New System.Drawing.Size(354, 48)
        Me.GB_Width2.TabIndex = 2
        Me.GB_Width2.TabStop = False
        Me.GB_Width2.Text = "横揃いの設定"
        '
        'RB_Input02
        '
        Me.RB_Input02.AutoSize = True
        Me.RB_Input02.Location = New System.Drawing.Point(99, 18)
        Me.RB_Input02.Name = "RB_Input02"
        Me.RB_Input02.Size = New System.Drawing.Size(57, 16)
        Me.RB_Input02.TabIndex = 1
        Me.RB_Input02.TabStop = True
        Me.RB_Input02.Text = "右揃い"
        Me.RB_Input02.UseVisualStyleBackColor = True
        '
        'RB_Input01
        '
        Me.RB_Input01.AutoSize = True
        Me.RB_Input01.Location = New System.Drawing.Point(16, 18)
        Me.RB_Input01.Name = "RB_Input01"
        Me.RB_Input01.Size = New System.Drawing.Size(57, 16)
        Me.RB_Input01.TabIndex = 0
        Me.RB_Input01.TabStop = True
        Me.RB_Input01.Text = "左揃い"
        Me.RB_Input01.UseVisualStyleBackColor = True
        '
        'P_Horizontal01
        '
        Me.P_Horizontal01.Controls.Add(Me.NUD_Width)
        Me.P_Horizontal01.Controls.Add(Me.Lbl_Width02)
        Me.P_Horizontal01.Controls.Add(Me.Lbl_Width01)
        Me.P_Horizontal01.Controls.Add(Me.GB_Width)
        Me.P_Horizontal01.Location = New System.Drawing.Point(38, 40)
        Me.P_Horizontal01.Name = "P_Horizontal01"
        Me.P_Horizontal01.Size = New System.Drawing.Size(444, 81)
        Me.P_Horizontal01.TabIndex = 0
        '
        'RB_Horizontal02
        '
        Me.RB_Horizontal02.AutoSize = True
        Me.RB_Horizontal02.Location = New System.Drawing.Point(16, 138)
        Me.RB_Horizontal02.Name = "RB_Horizontal02"
        Me.RB_Horizontal02.Size = New System.Drawing.Size(127, 16)
        Me.RB_Horizontal02.TabIndex = 1
        Me.RB_Horizontal02.TabStop = True
        Me.RB_Horizontal02.Text = "文字数固定での指定"
        Me.RB_Horizontal02.UseVisualStyleBackColor = True
        '
        'RB_Horizontal01
        '
        Me.RB_Horizontal01.AutoSize = True
        Me.RB_Horizontal01.Location = New System.Drawing.Point(16, 18)
        Me.RB_Horizontal01.Name = "RB_Horizontal01"
        Me.RB_Horizontal01.Size = New System.Drawing.Size(139, 16)
        Me.RB_Horizontal01.TabIndex = 0
        Me.RB_Horizontal01.TabStop = True
        Me.RB_Horizontal01.Text = "基準文字列幅での指定"
        Me.RB_Horizontal01.UseVisualStyleBackColor = True
        '
        'NUD_StringSpace
        '
        Me.NUD_StringSpace.DecimalPlaces = 1
        Me.NUD_StringSpace.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_StringSpace.Location = New System.Drawing.Point(94, 278)
        Me.NUD_StringSpace.Name = "NUD_StringSpace"
        Me.NUD_StringSpace.Size = New System.Drawing.Size(50, 19)
        Me.NUD_StringSpace.TabIndex = 2
        Me.NUD_StringSpace.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Width03
        '
        Me.Lbl_Width03.AutoSize = True
        Me.Lbl_Width03.Location = New System.Drawing.Point(12, 280)
        Me.Lbl_Width03.Name = "Lbl_Width03"
        Me.Lbl_Width03.Size = New System.Drawing.Size(50, 12)
        Me.Lbl_Width03.TabIndex = 1
        Me.Lbl_Width03.Text = "字間(&S)："
        '
        'GB_R
        '
        Me.GB_R.Controls.Add(Me.Lbl_Row)
        Me.GB_R.Controls.Add(Me.NUD_Row)
        Me.GB_R.Controls.Add(Me.GB_Row)
        Me.GB_R.Location = New System.Drawing.Point(12, 325)
        Me.GB_R.Name = "GB_R"
        Me.GB_R.Size = New System.Drawing.Size(507, 105)
        Me.GB_R.TabIndex = 1
        Me.GB_R.TabStop = False
        Me.GB_R.Text = "縦の設定"
        '
        'GB_Cricle
        '
        Me.GB_Cricle.Controls.Add(Me.NUD_LineWidth)
        Me.GB_Cricle.Controls.Add(Me.Lbl_C_LineWidth)
        Me.GB_Cricle.Controls.Add(Me.NUD_C_Height)
        Me.GB_Cricle.Controls.Add(Me.NUD_C_Width)
        Me.GB_Cricle.Controls.Add(Me.Lbl_C_Height)
        Me.GB_Cricle.Controls.Add(Me.Lbl_C_Width)
        Me.GB_Cricle.Location = New System.Drawing.Point(591, 48)
        Me.GB_Cricle.Name = "GB_Cricle"
        Me.GB_Cricle.Size = New System.Drawing.Size(507, 120)
        Me.GB_Cricle.TabIndex = 2
        Me.GB_Cricle.TabStop = False
        Me.GB_Cricle.Text = "円の設定"
        '
        'NUD_LineWidth
        '
        Me.NUD_LineWidth.DecimalPlaces = 1
        Me.NUD_LineWidth.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_LineWidth.Location = New System.Drawing.Point(93, 85)
        Me.NUD_LineWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_LineWidth.Name = "NUD_LineWidth"
        Me.NUD_LineWidth.Size = New System.Drawing.Size(50, 19)
        Me.NUD_LineWidth.TabIndex = 5
        Me.NUD_LineWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD_LineWidth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Lbl_C_LineWidth
        '
        Me.Lbl_C_LineWidth.AutoSize = True
        Me.Lbl_C_LineWidth.Location = New System.Drawing.Point(18, 87)
        Me.Lbl_C_LineWidth.Name = "Lbl_C_LineWidth"
        Me.Lbl_C_LineWidth.Size = New System.Drawing.Size(59, 12)
        Me.Lbl_C_LineWidth.TabIndex = 4
        Me.Lbl_C_LineWidth.Text = "線の幅(&L)："
        '
        'NUD_C_Height
        '
        Me.NUD_C_Height.DecimalPlaces = 1
        Me.NUD_C_Height.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_C_Height.Location = New System.Drawing.Point(94, 53)
        Me.NUD_C_Height.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_C_Height.Name = "NUD_C_Height"
        Me.NUD_C_Height.Size = New System.Drawing.Size(50, 19)
        Me.NUD_C_Height.TabIndex = 3
        Me.NUD_C_Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD_C_Height.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUD_C_Width
        '
        Me.NUD_C_Width.DecimalPlaces = 1
        Me.NUD_C_Width.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_C_Width.Location = New System.Drawing.Point(94, 23)
        Me.NUD_C_Width.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_C_Width.Name = "NUD_C_Width"
        Me.NUD_C_Width.Size = New System.Drawing.Size(50, 19)
        Me.NUD_C_Width.TabIndex = 1
        Me.NUD_C_Width.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD_C_Width.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Lbl_C_Height
        '
        Me.Lbl_C_Height.AutoSize = True
        Me.Lbl_C_Height.Location = New System.Drawing.Point(17, 55)
        Me.Lbl_C_Height.Name = "Lbl_C_Height"
        Me.Lbl_C_Height.Size = New System.Drawing.Size(69, 12)
        Me.Lbl_C_Height.TabIndex = 2
        Me.Lbl_C_Height.Text = "縦の高さ(&H)："
        '
        'Lbl_C_Width
        '
        Me.Lbl_C_Width.AutoSize = True
        Me.Lbl_C_Width.Location = New System.Drawing.Point(17, 25)
        Me.Lbl_C_Width.Name = "Lbl_C_Width"
        Me.Lbl_C_Width.Size = New System.Drawing.Size(52, 12)
        Me.Lbl_C_Width.TabIndex = 0
        Me.Lbl_C_Width.Text = "横幅(&W)："
        '
        'Btn_ReturnStd
        '
        Me.Btn_ReturnStd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_ReturnStd.Location = New System.Drawing.Point(12, 442)
        Me.Btn_ReturnStd.Name = "Btn_ReturnStd"
        Me.Btn_ReturnStd.Size = New System.Drawing.Size(77, 21)
        Me.Btn_ReturnStd.TabIndex = 4
        Me.Btn_ReturnStd.Text = "標準に戻す"
        Me.Btn_ReturnStd.UseVisualStyleBackColor = True
        '
        'GB_X
        '
        Me.GB_X.Controls.Add(Me.Cmb_X_Style)
        Me.GB_X.Controls.Add(Me.Lbl_X_Style)
        Me.GB_X.Controls.Add(Me.NUD_X_LineWidth)
        Me.GB_X.Controls.Add(Me.Lbl_X_LineWidth)
        Me.GB_X.Controls.Add(Me.NUD_X_Height)
        Me.GB_X.Controls.Add(Me.Lbl_X_Height)
        Me.GB_X.Controls.Add(Me.NUD_X_Width)
        Me.GB_X.Controls.Add(Me.Lbl_X_Width)
        Me.GB_X.Location = New System.Drawing.Point(591, 184)
        Me.GB_X.Name = "GB_X"
        Me.GB_X.Size = New System.Drawing.Size(507, 120)
        Me.GB_X.TabIndex = 3
        Me.GB_X.TabStop = False
        Me.GB_X.Text = "斜線の設定"
        '
        'Lbl_X_Width
        '
        Me.Lbl_X_Width.AutoSize = True
        Me.Lbl_X_Width.Location = New System.Drawing.Point(17, 47)
        Me.Lbl_X_Width.Name = "Lbl_X_Width"
        Me.Lbl_X_Width.Size = New System.Drawing.Size(52, 12)
        Me.Lbl_X_Width.TabIndex = 2
        Me.Lbl_X_Width.Text = "横幅(&W)："
        '
        'NUD_X_Width
        '
        Me.NUD_X_Width.DecimalPlaces = 1
        Me.NUD_X_Width.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_X_Width.Location = New System.Drawing.Point(94, 45)
        Me.NUD_X_Width.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUD_X_Width.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_X_Width.Name = "NUD_X_Width"
        Me.NUD_X_Width.Size = New System.Drawing.Size(60, 19)
        Me.NUD_X_Width.TabIndex = 3
        Me.NUD_X_Width.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD_X_Width.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Lbl_X_Height
        '
        Me.Lbl_X_Height.AutoSize = True
        Me.Lbl_X_Height.Location = New System.Drawing.Point(18, 72)
        Me.Lbl_X_Height.Name = "Lbl_X_Height"
        Me.Lbl_X_Height.Size = New System.Drawing.Size(69, 12)
        Me.Lbl_X_Height.TabIndex = 4
        Me.Lbl_X_Height.Text = "縦の高さ(&H)："
        '
        'NUD_X_Height
        '
        Me.NUD_X_Height.DecimalPlaces = 1
        Me.NUD_X_Height.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_X_Height.Location = New System.Drawing.Point(94, 70)
        Me.NUD_X_Height.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_X_Height.Name = "NUD_X_Height"
        Me.NUD_X_Height.Size = New System.Drawing.Size(60, 19)
        Me.NUD_X_Height.TabIndex = 5
        Me.NUD_X_Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD_X_Height.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Lbl_X_LineWidth
        '
        Me.Lbl_X_LineWidth.AutoSize = True
        Me.Lbl_X_LineWidth.Location = New System.Drawing.Point(18, 98)
        Me.Lbl_X_LineWidth.Name = "Lbl_X_LineWidth"
        Me.Lbl_X_LineWidth.Size = New System.Drawing.Size(59, 12)
        Me.Lbl_X_LineWidth.TabIndex = 6
        Me.Lbl_X_LineWidth.Text = "線の幅(&L)："
        '
        'NUD_X_LineWidth
        '
        Me.NUD_X_LineWidth.DecimalPlaces = 1
        Me.NUD_X_LineWidth.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_X_LineWidth.Location = New System.Drawing.Point(94, 96)
        Me.NUD_X_LineWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_X_LineWidth.Name = "NUD_X_LineWidth"
        Me.NUD_X_LineWidth.Size = New System.Drawing.Size(60, 19)
        Me.NUD_X_LineWidth.TabIndex = 7
        Me.NUD_X_LineWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD_X_LineWidth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Lbl_X_Style
        '
        Me.Lbl_X_Style.AutoSize = True
        Me.Lbl_X_Style.Location = New System.Drawing.Point(18, 19)
        Me.Lbl_X_Style.Name = "Lbl_X_Style"
        Me.Lbl_X_Style.Size = New System.Drawing.Size(62, 12)
        Me.Lbl_X_Style.TabIndex = 0
        Me.Lbl_X_Style.Text = "スタイル(&S)："
        '
        'Cmb_X_Style
        '
        Me.Cmb_X_Style.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_X_Style.FormattingEnabled = True
        Me.Cmb_X_Style.Location = New System.Drawing.Point(94, 16)
        Me.Cmb_X_Style.Name = "Cmb_X_Style"
        Me.Cmb_X_Style.Size = New System.Drawing.Size(184, 20)
        Me.Cmb_X_Style.TabIndex = 1
        '
        'Dialog_PrnCoord_Detail
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(534, 477)
        Me.Controls.Add(Me.GB_X)
        Me.Controls.Add(Me.Btn_ReturnStd)
        Me.Controls.Add(Me.GB_Cricle)
        Me.Controls.Add(Me.GB_R)
        Me.Controls.Add(Me.GB_W)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_PrnCoord_Detail"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "詳細設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.NUD_Width, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_Width.ResumeLayout(False)
        Me.GB_Width.PerformLayout()
        CType(Me.NUD_Row, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_Row.ResumeLayout(False)
        Me.GB_Row.PerformLayout()
        Me.GB_W.ResumeLayout(False)
        Me.GB_W.PerformLayout()
        Me.GB_Horizontal.ResumeLayout(False)
        Me.GB_Horizontal.PerformLayout()
        Me.P_Horizontal02.ResumeLayout(False)
        Me.P_Horizontal02.PerformLayout()
        CType(Me.NUD_InputCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_Width2.ResumeLayout(False)
        Me.GB_Width2.PerformLayout()
        Me.P_Horizontal01.ResumeLayout(False)
        Me.P_Horizontal01.PerformLayout()
        CType(Me.NUD_StringSpace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_R.ResumeLayout(False)
        Me.GB_R.PerformLayout()
        Me.GB_Cricle.ResumeLayout(False)
        Me.GB_Cricle.PerformLayout()
        CType(Me.NUD_LineWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_C_Height, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_C_Width, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_X.ResumeLayout(False)
        Me.GB_X.PerformLayout()
        CType(Me.NUD_X_Width, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_X_Height, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_X_LineWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents Lbl_Width01 As Label
    Friend WithEvents NUD_Width As NumericUpDown
    Friend WithEvents Lbl_Width02 As Label
    Friend WithEvents GB_Width As GroupBox
    Friend WithEvents RB_Width03 As RadioButton
    Friend WithEvents RB_Width02 As RadioButton
    Friend WithEvents RB_Width01 As RadioButton
    Friend WithEvents Lbl_Row As Label
    Friend WithEvents NUD_Row As NumericUpDown
    Friend WithEvents GB_Row As GroupBox
    Friend WithEvents RB_Row03 As RadioButton
    Friend WithEvents RB_Row02 As RadioButton
    Friend WithEvents RB_Row01 As RadioButton
    Friend WithEvents GB_W As GroupBox
    Friend WithEvents NUD_StringSpace As NumericUpDown
    Friend WithEvents Lbl_Width03 As Label
    Friend WithEvents GB_R As GroupBox
    Friend WithEvents GB_Cricle As GroupBox
    Friend WithEvents NUD_C_Height As NumericUpDown
    Friend WithEvents NUD_C_Width As NumericUpDown
    Friend WithEvents Lbl_C_Height As Label
    Friend WithEvents Lbl_C_Width As Label
    Friend WithEvents NUD_LineWidth As NumericUpDown
    Friend WithEvents Lbl_C_LineWidth As Label
    Friend WithEvents GB_Horizontal As GroupBox
    Friend WithEvents P_Horizontal02 As Panel
    Friend WithEvents NUD_InputCount As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents Lbl_InputCount As Label
    Friend WithEvents GB_Width2 As GroupBox
    Friend WithEvents RB_Input02 As RadioButton
    Friend WithEvents RB_Input01 As RadioButton
    Friend WithEvents P_Horizontal01 As Panel
    Friend WithEvents RB_Horizontal02 As RadioButton
    Friend WithEvents RB_Horizontal01 As RadioButton
    Friend WithEvents Btn_ReturnStd As Button
    Friend WithEvents GB_X As GroupBox
    Friend WithEvents Cmb_X_Style As ComboBox
    Friend WithEvents Lbl_X_Style As Label
    Friend WithEvents NUD_X_LineWidth As NumericUpDown
    Friend WithEvents Lbl_X_LineWidth As Label
    Friend WithEvents NUD_X_Height As NumericUpDown
    Friend WithEvents Lbl_X_Height As Label
    Friend WithEvents NUD_X_Width As NumericUpDown
    Friend WithEvents Lbl_X_Width As Label
End Class

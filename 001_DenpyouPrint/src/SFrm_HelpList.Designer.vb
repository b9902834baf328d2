<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SFrm_HelpList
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
        Me.Txt_SearchString05 = New System.Windows.Forms.TextBox()
        Me.Txt_SearchString04 = New System.Windows.Forms.TextBox()
        Me.Txt_SearchString03 = New System.Windows.Forms.TextBox()
        Me.Txt_SearchString02 = New System.Windows.Forms.TextBox()
        Me.Btn_SearchData = New System.Windows.Forms.Button()
        Me.Txt_SearchString01 = New System.Windows.Forms.TextBox()
        Me.Chk_AutoNoCount = New System.Windows.Forms.CheckBox()
        Me.Cmb_SearchKeyName = New System.Windows.Forms.ComboBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Cmb_SearchString01 = New System.Windows.Forms.ComboBox()
        Me.Cmb_SearchString02 = New System.Windows.Forms.ComboBox()
        Me.Cmb_SearchString03 = New System.Windows.Forms.ComboBox()
        Me.Cmb_SearchString04 = New System.Windows.Forms.ComboBox()
        Me.Cmb_SearchString05 = New System.Windows.Forms.ComboBox()
        Me.Btn_AllNotSelect = New System.Windows.Forms.Button()
        Me.Btn_AllSelect = New System.Windows.Forms.Button()
        Me.Btn_AllChange = New System.Windows.Forms.Button()
        Me.Lbl_SearchString01 = New System.Windows.Forms.Label()
        Me.Lbl_SearchString02 = New System.Windows.Forms.Label()
        Me.Lbl_SearchString03 = New System.Windows.Forms.Label()
        Me.Lbl_SearchString04 = New System.Windows.Forms.Label()
        Me.Lbl_SearchString05 = New System.Windows.Forms.Label()
        Me.Lbl_SearchStringDummy = New System.Windows.Forms.Label()
        Me.Lbl_UseKind = New System.Windows.Forms.Label()
        Me.Txt_UseKind = New System.Windows.Forms.TextBox()
        Me.Cmb_UseKind = New System.Windows.Forms.ComboBox()
        Me.WA_01 = New WaitAnime.WaitAnime()
        Me.LV_Data = New NSDListView.NSDListView()
        Me.Btn_HelpList01 = New System.Windows.Forms.Button()
        Me.Btn_HelpList02 = New System.Windows.Forms.Button()
        Me.Btn_HelpList03 = New System.Windows.Forms.Button()
        Me.Btn_HelpList04 = New System.Windows.Forms.Button()
        Me.Btn_HelpList05 = New System.Windows.Forms.Button()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Txt_SearchString05
        '
        Me.Txt_SearchString05.Enabled = False
        Me.Txt_SearchString05.Location = New System.Drawing.Point(1050, 198)
        Me.Txt_SearchString05.Name = "Txt_SearchString05"
        Me.Txt_SearchString05.Size = New System.Drawing.Size(353, 19)
        Me.Txt_SearchString05.TabIndex = 15
        Me.Txt_SearchString05.Visible = False
        '
        'Txt_SearchString04
        '
        Me.Txt_SearchString04.Enabled = False
        Me.Txt_SearchString04.Location = New System.Drawing.Point(1050, 173)
        Me.Txt_SearchString04.Name = "Txt_SearchString04"
        Me.Txt_SearchString04.Size = New System.Drawing.Size(353, 19)
        Me.Txt_SearchString04.TabIndex = 12
        Me.Txt_SearchString04.Visible = False
        '
        'Txt_SearchString03
        '
        Me.Txt_SearchString03.Enabled = False
        Me.Txt_SearchString03.Location = New System.Drawing.Point(1050, 148)
        Me.Txt_SearchString03.Name = "Txt_SearchString03"
        Me.Txt_SearchString03.Size = New System.Drawing.Size(353, 19)
        Me.Txt_SearchString03.TabIndex = 9
        Me.Txt_SearchString03.Visible = False
        '
        'Txt_SearchString02
        '
        Me.Txt_SearchString02.Enabled = False
        Me.Txt_SearchString02.Location = New System.Drawing.Point(1050, 121)
        Me.Txt_SearchString02.Name = "Txt_SearchString02"
        Me.Txt_SearchString02.Size = New System.Drawing.Size(243, 19)
        Me.Txt_SearchString02.TabIndex = 6
        Me.Txt_SearchString02.Visible = False
        '
        'Btn_SearchData
        '
        Me.Btn_SearchData.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_SearchData.Location = New System.Drawing.Point(709, 3)
        Me.Btn_SearchData.Name = "Btn_SearchData"
        Me.Btn_SearchData.Size = New System.Drawing.Size(46, 20)
        Me.Btn_SearchData.TabIndex = 20
        Me.Btn_SearchData.Text = "検索"
        Me.Btn_SearchData.UseVisualStyleBackColor = True
        '
        'Txt_SearchString01
        '
        Me.Txt_SearchString01.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_SearchString01.Location = New System.Drawing.Point(293, 3)
        Me.Txt_SearchString01.Name = "Txt_SearchString01"
        Me.Txt_SearchString01.Size = New System.Drawing.Size(410, 19)
        Me.Txt_SearchString01.TabIndex = 3
        '
        'Chk_AutoNoCount
        '
        Me.Chk_AutoNoCount.AutoSize = True
        Me.Chk_AutoNoCount.Checked = True
        Me.Chk_AutoNoCount.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_AutoNoCount.Location = New System.Drawing.Point(5, 28)
        Me.Chk_AutoNoCount.Name = "Chk_AutoNoCount"
        Me.Chk_AutoNoCount.Size = New System.Drawing.Size(96, 16)
        Me.Chk_AutoNoCount.TabIndex = 21
        Me.Chk_AutoNoCount.Text = "桁数自動調整"
        Me.Chk_AutoNoCount.UseVisualStyleBackColor = True
        '
        'Cmb_SearchKeyName
        '
        Me.Cmb_SearchKeyName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_SearchKeyName.FormattingEnabled = True
        Me.Cmb_SearchKeyName.Location = New System.Drawing.Point(5, 2)
        Me.Cmb_SearchKeyName.Name = "Cmb_SearchKeyName"
        Me.Cmb_SearchKeyName.Size = New System.Drawing.Size(143, 20)
        Me.Cmb_SearchKeyName.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Location = New System.Drawing.Point(610, 392)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 26
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.Location = New System.Drawing.Point(683, 392)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 27
        Me.Cancel_Button.Text = "キャンセル"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 422)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(762, 23)
        Me.StatusStrip1.TabIndex = 33
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(136, 18)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'Cmb_SearchString01
        '
        Me.Cmb_SearchString01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_SearchString01.FormattingEnabled = True
        Me.Cmb_SearchString01.Location = New System.Drawing.Point(154, 2)
        Me.Cmb_SearchString01.Name = "Cmb_SearchString01"
        Me.Cmb_SearchString01.Size = New System.Drawing.Size(133, 20)
        Me.Cmb_SearchString01.TabIndex = 2
        '
        'Cmb_SearchString02
        '
        Me.Cmb_SearchString02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_SearchString02.Enabled = False
        Me.Cmb_SearchString02.FormattingEnabled = True
        Me.Cmb_SearchString02.Location = New System.Drawing.Point(911, 123)
        Me.Cmb_SearchString02.Name = "Cmb_SearchString02"
        Me.Cmb_SearchString02.Size = New System.Drawing.Size(133, 20)
        Me.Cmb_SearchString02.TabIndex = 5
        Me.Cmb_SearchString02.Visible = False
        '
        'Cmb_SearchString03
        '
        Me.Cmb_SearchString03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_SearchString03.Enabled = False
        Me.Cmb_SearchString03.FormattingEnabled = True
        Me.Cmb_SearchString03.Location = New System.Drawing.Point(911, 149)
        Me.Cmb_SearchString03.Name = "Cmb_SearchString03"
        Me.Cmb_SearchString03.Size = New System.Drawing.Size(133, 20)
        Me.Cmb_SearchString03.TabIndex = 8
        Me.Cmb_SearchString03.Visible = False
        '
        'Cmb_SearchString04
        '
        Me.Cmb_SearchString04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_SearchString04.Enabled = False
        Me.Cmb_SearchString04.FormattingEnabled = True
        Me.Cmb_SearchString04.Location = New System.Drawing.Point(911, 175)
        Me.Cmb_SearchString04.Name = "Cmb_SearchString04"
        Me.Cmb_SearchString04.Size = New System.Drawing.Size(133, 20)
        Me.Cmb_SearchString04.TabIndex = 11
        Me.Cmb_SearchString04.Visible = False
        '
        'Cmb_SearchString05
        '
        Me.Cmb_SearchString05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_SearchString05.Enabled = False
        Me.Cmb_SearchString05.FormattingEnabled = True
        Me.Cmb_SearchString05.Location = New System.Drawing.Point(911, 201)
        Me.Cmb_SearchString05.Name = "Cmb_SearchString05"
        Me.Cmb_SearchString05.Size = New System.Drawing.Size(133, 20)
        Me.Cmb_SearchString05.TabIndex = 14
        Me.Cmb_SearchString05.Visible = False
        '
        'Btn_AllNotSelect
        '
        Me.Btn_AllNotSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_AllNotSelect.Location = New System.Drawing.Point(78, 392)
        Me.Btn_AllNotSelect.Name = "Btn_AllNotSelect"
        Me.Btn_AllNotSelect.Size = New System.Drawing.Size(67, 21)
        Me.Btn_AllNotSelect.TabIndex = 24
        Me.Btn_AllNotSelect.Text = "全て解除"
        '
        'Btn_AllSelect
        '
        Me.Btn_AllSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_AllSelect.Location = New System.Drawing.Point(5, 392)
        Me.Btn_AllSelect.Name = "Btn_AllSelect"
        Me.Btn_AllSelect.Size = New System.Drawing.Size(67, 21)
        Me.Btn_AllSelect.TabIndex = 23
        Me.Btn_AllSelect.Text = "全て選択"
        '
        'Btn_AllChange
        '
        Me.Btn_AllChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_AllChange.Location = New System.Drawing.Point(151, 392)
        Me.Btn_AllChange.Name = "Btn_AllChange"
        Me.Btn_AllChange.Size = New System.Drawing.Size(54, 21)
        Me.Btn_AllChange.TabIndex = 25
        Me.Btn_AllChange.Text = "反転"
        '
        'Lbl_SearchString01
        '
        Me.Lbl_SearchString01.Location = New System.Drawing.Point(763, 94)
        Me.Lbl_SearchString01.Name = "Lbl_SearchString01"
        Me.Lbl_SearchString01.Size = New System.Drawing.Size(126, 20)
        Me.Lbl_SearchString01.TabIndex = 1
        Me.Lbl_SearchString01.Text = "Label1"
        Me.Lbl_SearchString01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl_SearchString01.Visible = False
        '
        'Lbl_SearchString02
        '
        Me.Lbl_SearchString02.Location = New System.Drawing.Point(763, 121)
        Me.Lbl_SearchString02.Name = "Lbl_SearchString02"
        Me.Lbl_SearchString02.Size = New System.Drawing.Size(126, 20)
        Me.Lbl_SearchString02.TabIndex = 4
        Me.Lbl_SearchString02.Text = "Label1"
        Me.Lbl_SearchString02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl_SearchString02.Visible = False
        '
        'Lbl_SearchString03
        '
        Me.Lbl_SearchString03.Location = New System.Drawing.Point(763, 147)
        Me.Lbl_SearchString03.Name = "Lbl_SearchString03"
        Me.Lbl_SearchString03.Size = New System.Drawing.Size(126, 20)
        Me.Lbl_SearchString03.TabIndex = 7
        Me.Lbl_SearchString03.Text = "Label1"
        Me.Lbl_SearchString03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl_SearchString03.Visible = False
        '
        'Lbl_SearchString04
        '
        Me.Lbl_SearchString04.Location = New System.Drawing.Point(763, 172)
        Me.Lbl_SearchString04.Name = "Lbl_SearchString04"
        Me.Lbl_SearchString04.Size = New System.Drawing.Size(126, 20)
        Me.Lbl_SearchString04.TabIndex = 10
        Me.Lbl_SearchString04.Text = "Label1"
        Me.Lbl_SearchString04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl_SearchString04.Visible = False
        '
        'Lbl_SearchString05
        '
        Me.Lbl_SearchString05.Location = New System.Drawing.Point(763, 197)
        Me.Lbl_SearchString05.Name = "Lbl_SearchString05"
        Me.Lbl_SearchString05.Size = New System.Drawing.Size(126, 20)
        Me.Lbl_SearchString05.TabIndex = 13
        Me.Lbl_SearchString05.Text = "Label1"
        Me.Lbl_SearchString05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl_SearchString05.Visible = False
        '
        'Lbl_SearchStringDummy
        '
        Me.Lbl_SearchStringDummy.AutoSize = True
        Me.Lbl_SearchStringDummy.Location = New System.Drawing.Point(763, 248)
        Me.Lbl_SearchStringDummy.Name = "Lbl_SearchStringDummy"
        Me.Lbl_SearchStringDummy.Size = New System.Drawing.Size(38, 12)
        Me.Lbl_SearchStringDummy.TabIndex = 16
        Me.Lbl_SearchStringDummy.Text = "Label1"
        Me.Lbl_SearchStringDummy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl_SearchStringDummy.Visible = False
        '
        'Lbl_UseKind
        '
        Me.Lbl_UseKind.Location = New System.Drawing.Point(763, 326)
        Me.Lbl_UseKind.Name = "Lbl_UseKind"
        Me.Lbl_UseKind.Size = New System.Drawing.Size(126, 20)
        Me.Lbl_UseKind.TabIndex = 17
        Me.Lbl_UseKind.Text = "使用種類"
        Me.Lbl_UseKind.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl_UseKind.Visible = False
        '
        'Txt_UseKind
        '
        Me.Txt_UseKind.Enabled = False
        Me.Txt_UseKind.Location = New System.Drawing.Point(905, 327)
        Me.Txt_UseKind.Name = "Txt_UseKind"
        Me.Txt_UseKind.Size = New System.Drawing.Size(24, 19)
        Me.Txt_UseKind.TabIndex = 18
        Me.Txt_UseKind.Visible = False
        Me.Txt_UseKind.WordWrap = False
        '
        'Cmb_UseKind
        '
        Me.Cmb_UseKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_UseKind.FormattingEnabled = True
        Me.Cmb_UseKind.Location = New System.Drawing.Point(940, 327)
        Me.Cmb_UseKind.Name = "Cmb_UseKind"
        Me.Cmb_UseKind.Size = New System.Drawing.Size(67, 20)
        Me.Cmb_UseKind.TabIndex = 19
        Me.Cmb_UseKind.Visible = False
        '
        'WA_01
        '
        Me.WA_01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WA_01.BackColor = System.Drawing.Color.DarkGray
        Me.WA_01.BrushColor = System.Drawing.Color.Black
        Me.WA_01.Enabled = False
        Me.WA_01.Location = New System.Drawing.Point(719, 26)
        Me.WA_01.Margin = New System.Windows.Forms.Padding(0)
        Me.WA_01.Name = "WA_01"
        Me.WA_01.PaintEllipseStyle = WaitAnime.WaitAnime.PAINT_ELLIPSE_STYLE.DONUT_BUBLE_STYLE
        Me.WA_01.PaintStyle = WaitAnime.WaitAnime.PAINT_STYLE.TRAIL
        Me.WA_01.PieBackColor = System.Drawing.Color.White
        Me.WA_01.Size = New System.Drawing.Size(23, 22)
        Me.WA_01.SweepAngle = 36
        Me.WA_01.TabIndex = 26
        Me.WA_01.TimerEnabled = False
        Me.WA_01.TimerInterval = 100
        Me.WA_01.Visible = False
        '
        'LV_Data
        '
        Me.LV_Data.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LV_Data.DBuffered = False
        Me.LV_Data.FullRowSelect = True
        Me.LV_Data.GridLines = True
        Me.LV_Data.HideSelection = False
        Me.LV_Data.Location = New System.Drawing.Point(5, 63)
        Me.LV_Data.Name = "LV_Data"
        Me.LV_Data.Size = New System.Drawing.Size(750, 320)
        Me.LV_Data.TabIndex = 22
        Me.LV_Data.UseCompatibleStateImageBehavior = False
        Me.LV_Data.View = System.Windows.Forms.View.Details
        '
        'Btn_HelpList01
        '
        Me.Btn_HelpList01.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_HelpList01.Enabled = False
        Me.Btn_HelpList01.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_HelpList01.Location = New System.Drawing.Point(765, 39)
        Me.Btn_HelpList01.Name = "Btn_HelpList01"
        Me.Btn_HelpList01.Size = New System.Drawing.Size(17, 18)
        Me.Btn_HelpList01.TabIndex = 28
        Me.Btn_HelpList01.TabStop = False
        Me.Btn_HelpList01.UseVisualStyleBackColor = False
        Me.Btn_HelpList01.Visible = False
        '
        'Btn_HelpList02
        '
        Me.Btn_HelpList02.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_HelpList02.Enabled = False
        Me.Btn_HelpList02.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_HelpList02.Location = New System.Drawing.Point(784, 39)
        Me.Btn_HelpList02.Name = "Btn_HelpList02"
        Me.Btn_HelpList02.Size = New System.Drawing.Size(17, 18)
        Me.Btn_HelpList02.TabIndex = 29
        Me.Btn_HelpList02.TabStop = False
        Me.Btn_HelpList02.UseVisualStyleBackColor = False
        Me.Btn_HelpList02.Visible = False
        '
        'Btn_HelpList03
        '
        Me.Btn_HelpList03.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_HelpList03.Enabled = False
        Me.Btn_HelpList03.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_HelpList03.Location = New System.Drawing.Point(807, 39)
        Me.Btn_HelpList03.Name = "Btn_HelpList03"
        Me.Btn_HelpList03.Size = New System.Drawing.Size(17, 18)
        Me.Btn_HelpList03.TabIndex = 30
        Me.Btn_HelpList03.TabStop = False
        Me.Btn_HelpList03.UseVisualStyleBackColor = False
        Me.Btn_HelpList03.Visible = False
        '
        'Btn_HelpList04
        '
        Me.Btn_HelpList04.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_HelpList04.Enabled = False
        Me.Btn_HelpList04.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_HelpList04.Location = New System.Drawing.Point(830, 39)
        Me.Btn_HelpList04.Name = "Btn_HelpList04"
        Me.Btn_HelpList04.Size = New System.Drawing.Size(17, 18)
        Me.Btn_HelpList04.TabIndex = 31
        Me.Btn_HelpList04.TabStop = False
        Me.Btn_HelpList04.UseVisualStyleBackColor = False
        Me.Btn_HelpList04.Visible = False
        '
        'Btn_HelpList05
        '
        Me.Btn_HelpList05.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_HelpList05.Enabled = False
        Me.Btn_HelpList05.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_HelpList05.Location = New System.Drawing.Point(853, 39)
        Me.Btn_HelpList05.Name = "Btn_HelpList05"
        Me.Btn_HelpList05.Size = New System.Drawing.Size(17, 18)
        Me.Btn_HelpList05.TabIndex = 32
        Me.Btn_HelpList05.TabStop = False
        Me.Btn_HelpList05.UseVisualStyleBackColor = False
        Me.Btn_HelpList05.Visible = False
        '
        'SFrm_HelpList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(762, 445)
        Me.Controls.Add(Me.Btn_HelpList05)
        Me.Controls.Add(Me.Btn_HelpList04)
        Me.Controls.Add(Me.Btn_HelpList03)
        Me.Controls.Add(Me.Btn_HelpList02)
        Me.Controls.Add(Me.Btn_HelpList01)
        Me.Controls.Add(Me.WA_01)
        Me.Controls.Add(Me.Btn_AllSelect)
        Me.Controls.Add(Me.Btn_AllNotSelect)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Btn_AllChange)
        Me.Controls.Add(Me.Cmb_UseKind)
        Me.Controls.Add(Me.Txt_UseKind)
        Me.Controls.Add(Me.Lbl_UseKind)
        Me.Controls.Add(Me.Lbl_SearchStringDummy)
        Me.Controls.Add(Me.Lbl_SearchString05)
        Me.Controls.Add(Me.Lbl_SearchString04)
        Me.Controls.Add(Me.Lbl_SearchString03)
        Me.Controls.Add(Me.Lbl_SearchString02)
        Me.Controls.Add(Me.Lbl_SearchString01)
        Me.Controls.Add(Me.Cmb_SearchString05)
        Me.Controls.Add(Me.Cmb_SearchString04)
        Me.Controls.Add(Me.Cmb_SearchString03)
        Me.Controls.Add(Me.Cmb_SearchString02)
        Me.Controls.Add(Me.Cmb_SearchString01)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Txt_SearchString05)
        Me.Controls.Add(Me.Txt_SearchString04)
        Me.Controls.Add(Me.Txt_SearchString03)
        Me.Controls.Add(Me.Txt_SearchString02)
        Me.Controls.Add(Me.Btn_SearchData)
        Me.Controls.Add(Me.Txt_SearchString01)
        Me.Controls.Add(Me.LV_Data)
        Me.Controls.Add(Me.Chk_AutoNoCount)
        Me.Controls.Add(Me.Cmb_SearchKeyName)
        Me.KeyPreview = True
        Me.Name = "SFrm_HelpList"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Frm_HelpList"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Txt_SearchString05 As TextBox
    Friend WithEvents Txt_SearchString04 As TextBox
    Friend WithEvents Txt_SearchString03 As TextBox
    Friend WithEvents Txt_SearchString02 As TextBox
    Friend WithEvents Btn_SearchData As Button
    Friend WithEvents Txt_SearchString01 As TextBox
    Friend WithEvents LV_Data As NSDListView.NSDListView
    Friend WithEvents Chk_AutoNoCount As CheckBox
    Friend WithEvents Cmb_SearchKeyName As ComboBox
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents Cmb_SearchString01 As ComboBox
    Friend WithEvents Cmb_SearchString02 As ComboBox
    Friend WithEvents Cmb_SearchString03 As ComboBox
    Friend WithEvents Cmb_SearchString04 As ComboBox
    Friend WithEvents Cmb_SearchString05 As ComboBox
    Friend WithEvents Btn_AllNotSelect As Button
    Friend WithEvents Btn_AllSelect As Button
    Friend WithEvents Btn_AllChange As Button
    Friend WithEvents Lbl_SearchString01 As Label
    Friend WithEvents Lbl_SearchString02 As Label
    Friend WithEvents Lbl_SearchString03 As Label
    Friend WithEvents Lbl_SearchString04 As Label
    Friend WithEvents Lbl_SearchString05 As Label
    Friend WithEvents Lbl_SearchStringDummy As Label
    Friend WithEvents Lbl_UseKind As Label
    Friend WithEvents Txt_UseKind As TextBox
    Friend WithEvents Cmb_UseKind As ComboBox
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents WA_01 As WaitAnime.WaitAnime
    Friend WithEvents Btn_HelpList01 As Button
    Friend WithEvents Btn_HelpList02 As Button
    Friend WithEvents Btn_HelpList03 As Button
    Friend WithEvents Btn_HelpList04 As Button
    Friend WithEvents Btn_HelpList05 As Button
End Class

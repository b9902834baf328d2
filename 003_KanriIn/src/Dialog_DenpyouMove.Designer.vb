<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_DenpyouMove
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
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.Lbl_DenpyoName = New System.Windows.Forms.Label
        Me.Cmb_DenpyouName = New System.Windows.Forms.ComboBox
        Me.LV_List1 = New System.Windows.Forms.ListView
        Me.Btn_Down = New System.Windows.Forms.Button
        Me.Btn_Up = New System.Windows.Forms.Button
        Me.Chk_Change = New System.Windows.Forms.CheckBox
        Me.Btn_Init = New System.Windows.Forms.Button
        Me.Chk_Init = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Enabled = False
        Me.OK_Button.Location = New System.Drawing.Point(449, 38)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 5
        Me.OK_Button.Text = "登録"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(449, 259)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 9
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Lbl_DenpyoName
        '
        Me.Lbl_DenpyoName.AutoSize = True
        Me.Lbl_DenpyoName.Location = New System.Drawing.Point(12, 9)
        Me.Lbl_DenpyoName.Name = "Lbl_DenpyoName"
        Me.Lbl_DenpyoName.Size = New System.Drawing.Size(47, 12)
        Me.Lbl_DenpyoName.TabIndex = 0
        Me.Lbl_DenpyoName.Text = "伝票名："
        '
        'Cmb_DenpyouName
        '
        Me.Cmb_DenpyouName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_DenpyouName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_DenpyouName.FormattingEnabled = True
        Me.Cmb_DenpyouName.Location = New System.Drawing.Point(65, 6)
        Me.Cmb_DenpyouName.Name = "Cmb_DenpyouName"
        Me.Cmb_DenpyouName.Size = New System.Drawing.Size(451, 20)
        Me.Cmb_DenpyouName.TabIndex = 1
        '
        'LV_List1
        '
        Me.LV_List1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV_List1.CheckBoxes = True
        Me.LV_List1.FullRowSelect = True
        Me.LV_List1.GridLines = True
        Me.LV_List1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LV_List1.HideSelection = False
        Me.LV_List1.Location = New System.Drawing.Point(14, 67)
        Me.LV_List1.MultiSelect = False
        Me.LV_List1.Name = "LV_List1"
        Me.LV_List1.Size = New System.Drawing.Size(502, 186)
        Me.LV_List1.TabIndex = 6
        Me.LV_List1.UseCompatibleStateImageBehavior = False
        Me.LV_List1.View = System.Windows.Forms.View.Details
        '
        'Btn_Down
        '
        Me.Btn_Down.Enabled = False
        Me.Btn_Down.Location = New System.Drawing.Point(157, 40)
        Me.Btn_Down.Name = "Btn_Down"
        Me.Btn_Down.Size = New System.Drawing.Size(31, 21)
        Me.Btn_Down.TabIndex = 4
        Me.Btn_Down.Text = "▼"
        Me.Btn_Down.UseVisualStyleBackColor = True
        '
        'Btn_Up
        '
        Me.Btn_Up.Enabled = False
        Me.Btn_Up.Location = New System.Drawing.Point(120, 40)
        Me.Btn_Up.Name = "Btn_Up"
        Me.Btn_Up.Size = New System.Drawing.Size(31, 21)
        Me.Btn_Up.TabIndex = 3
        Me.Btn_Up.Text = "▲"
        Me.Btn_Up.UseVisualStyleBackColor = True
        '
        'Chk_Change
        '
        Me.Chk_Change.AutoSize = True
        Me.Chk_Change.Enabled = False
        Me.Chk_Change.Location = New System.Drawing.Point(14, 43)
        Me.Chk_Change.Name = "Chk_Change"
        Me.Chk_Change.Size = New System.Drawing.Size(76, 16)
        Me.Chk_Change.TabIndex = 2
        Me.Chk_Change.Text = "編集モード"
        Me.Chk_Change.UseVisualStyleBackColor = True
        '
        'Btn_Init
        '
        Me.Btn_Init.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_Init.Enabled = False
        Me.Btn_Init.Location = New System.Drawing.Point(99, 259)
        Me.Btn_Init.Name = "Btn_Init"
        Me.Btn_Init.Size = New System.Drawing.Size(67, 21)
        Me.Btn_Init.TabIndex = 8
        Me.Btn_Init.Text = "初期化"
        '
        'Chk_Init
        '
        Me.Chk_Init.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Chk_Init.AutoSize = True
        Me.Chk_Init.Enabled = False
        Me.Chk_Init.Location = New System.Drawing.Point(14, 262)
        Me.Chk_Init.Name = "Chk_Init"
        Me.Chk_Init.Size = New System.Drawing.Size(79, 16)
        Me.Chk_Init.TabIndex = 7
        Me.Chk_Init.Text = "初期化する"
        Me.Chk_Init.UseVisualStyleBackColor = True
        '
        'Dialog_DenpyouMove
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(530, 295)
        Me.Controls.Add(Me.Btn_Init)
        Me.Controls.Add(Me.Chk_Init)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Chk_Change)
        Me.Controls.Add(Me.Btn_Up)
        Me.Controls.Add(Me.Btn_Down)
        Me.Controls.Add(Me.LV_List1)
        Me.Controls.Add(Me.Cmb_DenpyouName)
        Me.Controls.Add(Me.Lbl_DenpyoName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_DenpyouMove"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "伝票移動順設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Lbl_DenpyoName As System.Windows.Forms.Label
    Friend WithEvents Cmb_DenpyouName As System.Windows.Forms.ComboBox
    Friend WithEvents LV_List1 As System.Windows.Forms.ListView
    Friend WithEvents Btn_Down As System.Windows.Forms.Button
    Friend WithEvents Btn_Up As System.Windows.Forms.Button
    Friend WithEvents Chk_Change As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_Init As System.Windows.Forms.Button
    Friend WithEvents Chk_Init As System.Windows.Forms.CheckBox

End Class

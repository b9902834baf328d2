<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_ItemIme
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
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Lbl_TableName = New System.Windows.Forms.Label()
        Me.Cmb_TableName = New System.Windows.Forms.ComboBox()
        Me.DGV_InputInfo = New System.Windows.Forms.DataGridView()
        Me.Chk_Change = New System.Windows.Forms.CheckBox()
        Me.Chk_Init = New System.Windows.Forms.CheckBox()
        Me.Btn_Init = New System.Windows.Forms.Button()
        CType(Me.DGV_InputInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(610, 304)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 7
        Me.Cancel_Button.Text = "キャンセル"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Enabled = False
        Me.OK_Button.Location = New System.Drawing.Point(610, 34)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 3
        Me.OK_Button.Text = "登録"
        '
        'Lbl_TableName
        '
        Me.Lbl_TableName.AutoSize = True
        Me.Lbl_TableName.Location = New System.Drawing.Point(12, 14)
        Me.Lbl_TableName.Name = "Lbl_TableName"
        Me.Lbl_TableName.Size = New System.Drawing.Size(47, 12)
        Me.Lbl_TableName.TabIndex = 0
        Me.Lbl_TableName.Text = "登録名："
        '
        'Cmb_TableName
        '
        Me.Cmb_TableName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_TableName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_TableName.FormattingEnabled = True
        Me.Cmb_TableName.Location = New System.Drawing.Point(81, 11)
        Me.Cmb_TableName.Name = "Cmb_TableName"
        Me.Cmb_TableName.Size = New System.Drawing.Size(596, 20)
        Me.Cmb_TableName.TabIndex = 1
        '
        'DGV_InputInfo
        '
        Me.DGV_InputInfo.AllowUserToAddRows = False
        Me.DGV_InputInfo.AllowUserToDeleteRows = False
        Me.DGV_InputInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_InputInfo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_InputInfo.Location = New System.Drawing.Point(12, 59)
        Me.DGV_InputInfo.Name = "DGV_InputInfo"
        Me.DGV_InputInfo.RowHeadersVisible = False
        Me.DGV_InputInfo.RowTemplate.Height = 21
        Me.DGV_InputInfo.Size = New System.Drawing.Size(665, 231)
        Me.DGV_InputInfo.TabIndex = 4
        '
        'Chk_Change
        '
        Me.Chk_Change.AutoSize = True
        Me.Chk_Change.Enabled = False
        Me.Chk_Change.Location = New System.Drawing.Point(17, 37)
        Me.Chk_Change.Name = "Chk_Change"
        Me.Chk_Change.Size = New System.Drawing.Size(76, 16)
        Me.Chk_Change.TabIndex = 2
        Me.Chk_Change.Text = "編集モード"
        Me.Chk_Change.UseVisualStyleBackColor = True
        '
        'Chk_Init
        '
        Me.Chk_Init.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Chk_Init.AutoSize = True
        Me.Chk_Init.Enabled = False
        Me.Chk_Init.Location = New System.Drawing.Point(17, 296)
        Me.Chk_Init.Name = "Chk_Init"
        Me.Chk_Init.Size = New System.Drawing.Size(79, 16)
        Me.Chk_Init.TabIndex = 5
        Me.Chk_Init.Text = "初期化する"
        Me.Chk_Init.UseVisualStyleBackColor = True
        '
        'Btn_Init
        '
        Me.Btn_Init.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_Init.Enabled = False
        Me.Btn_Init.Location = New System.Drawing.Point(102, 293)
        Me.Btn_Init.Name = "Btn_Init"
        Me.Btn_Init.Size = New System.Drawing.Size(67, 21)
        Me.Btn_Init.TabIndex = 6
        Me.Btn_Init.Text = "初期化"
        '
        'Dialog_ItemIme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(689, 337)
        Me.Controls.Add(Me.Btn_Init)
        Me.Controls.Add(Me.Chk_Init)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Chk_Change)
        Me.Controls.Add(Me.DGV_InputInfo)
        Me.Controls.Add(Me.Cmb_TableName)
        Me.Controls.Add(Me.Lbl_TableName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_ItemIme"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "入力コントロール設定"
        CType(Me.DGV_InputInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Lbl_TableName As System.Windows.Forms.Label
    Friend WithEvents Cmb_TableName As System.Windows.Forms.ComboBox
    Friend WithEvents DGV_InputInfo As System.Windows.Forms.DataGridView
    Friend WithEvents Chk_Change As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Init As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_Init As System.Windows.Forms.Button

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_FileInfo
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
        Me.Lbl_CsvEncode = New System.Windows.Forms.Label()
        Me.Cmb_CsvEncode = New System.Windows.Forms.ComboBox()
        Me.GB_Delimiters = New System.Windows.Forms.GroupBox()
        Me.RB_Comma = New System.Windows.Forms.RadioButton()
        Me.RB_Tab = New System.Windows.Forms.RadioButton()
        Me.Lbl_TitleRowCount = New System.Windows.Forms.Label()
        Me.NUD_TitleRowCount = New System.Windows.Forms.NumericUpDown()
        Me.GB_Delimiters.SuspendLayout()
        CType(Me.NUD_TitleRowCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lbl_CsvEncode
        '
        Me.Lbl_CsvEncode.AutoSize = True
        Me.Lbl_CsvEncode.Location = New System.Drawing.Point(10, 12)
        Me.Lbl_CsvEncode.Name = "Lbl_CsvEncode"
        Me.Lbl_CsvEncode.Size = New System.Drawing.Size(138, 12)
        Me.Lbl_CsvEncode.TabIndex = 0
        Me.Lbl_CsvEncode.Text = "使用するエンコード方法(&E)："
        '
        'Cmb_CsvEncode
        '
        Me.Cmb_CsvEncode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_CsvEncode.FormattingEnabled = True
        Me.Cmb_CsvEncode.Location = New System.Drawing.Point(12, 27)
        Me.Cmb_CsvEncode.Name = "Cmb_CsvEncode"
        Me.Cmb_CsvEncode.Size = New System.Drawing.Size(291, 20)
        Me.Cmb_CsvEncode.TabIndex = 1
        '
        'GB_Delimiters
        '
        Me.GB_Delimiters.Controls.Add(Me.RB_Comma)
        Me.GB_Delimiters.Controls.Add(Me.RB_Tab)
        Me.GB_Delimiters.Location = New System.Drawing.Point(12, 56)
        Me.GB_Delimiters.Name = "GB_Delimiters"
        Me.GB_Delimiters.Size = New System.Drawing.Size(291, 44)
        Me.GB_Delimiters.TabIndex = 2
        Me.GB_Delimiters.TabStop = False
        Me.GB_Delimiters.Text = "区切り文字"
        '
        'RB_Comma
        '
        Me.RB_Comma.AutoSize = True
        Me.RB_Comma.Checked = True
        Me.RB_Comma.Location = New System.Drawing.Point(12, 18)
        Me.RB_Comma.Name = "RB_Comma"
        Me.RB_Comma.Size = New System.Drawing.Size(80, 16)
        Me.RB_Comma.TabIndex = 0
        Me.RB_Comma.TabStop = True
        Me.RB_Comma.Text = "カンマ(&C)"
        '
        'RB_Tab
        '
        Me.RB_Tab.AutoSize = True
        Me.RB_Tab.Location = New System.Drawing.Point(120, 18)
        Me.RB_Tab.Name = "RB_Tab"
        Me.RB_Tab.Size = New System.Drawing.Size(70, 16)
        Me.RB_Tab.TabIndex = 1
        Me.RB_Tab.Text = "タブ(&T)"
        '
        'Lbl_TitleRowCount
        '
        Me.Lbl_TitleRowCount.AutoSize = True
        Me.Lbl_TitleRowCount.Location = New System.Drawing.Point(10, 112)
        Me.Lbl_TitleRowCount.Name = "Lbl_TitleRowCount"
        Me.Lbl_TitleRowCount.Size = New System.Drawing.Size(90, 12)
        Me.Lbl_TitleRowCount.TabIndex = 3
        Me.Lbl_TitleRowCount.Text = "タイトル行数(&R)："
        '
        'NUD_TitleRowCount
        '
        Me.NUD_TitleRowCount.Location = New System.Drawing.Point(120, 110)
        Me.NUD_TitleRowCount.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUD_TitleRowCount.Name = "NUD_TitleRowCount"
        Me.NUD_TitleRowCount.Size = New System.Drawing.Size(60, 19)
        Me.NUD_TitleRowCount.TabIndex = 4
        Me.NUD_TitleRowCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(163, 142)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 5
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(236, 142)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 6
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Dialog_FileInfo
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(316, 175)
        Me.Controls.Add(Me.Lbl_CsvEncode)
        Me.Controls.Add(Me.Cmb_CsvEncode)
        Me.Controls.Add(Me.GB_Delimiters)
        Me.Controls.Add(Me.Lbl_TitleRowCount)
        Me.Controls.Add(Me.NUD_TitleRowCount)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_FileInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ファイル詳細"
        Me.GB_Delimiters.ResumeLayout(False)
        Me.GB_Delimiters.PerformLayout()
        CType(Me.NUD_TitleRowCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Lbl_CsvEncode As System.Windows.Forms.Label
    Friend WithEvents Cmb_CsvEncode As System.Windows.Forms.ComboBox
    Friend WithEvents GB_Delimiters As System.Windows.Forms.GroupBox
    Friend WithEvents RB_Comma As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Tab As System.Windows.Forms.RadioButton
    Friend WithEvents Lbl_TitleRowCount As System.Windows.Forms.Label
    Friend WithEvents NUD_TitleRowCount As System.Windows.Forms.NumericUpDown

End Class

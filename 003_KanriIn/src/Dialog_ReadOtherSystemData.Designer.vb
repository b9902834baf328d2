<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_ReadOtherSystemData
    Inherits System.Windows.Forms.Form

    'Form はコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.Cmb_TableName = New System.Windows.Forms.ComboBox
        Me.Lbl_Name = New System.Windows.Forms.Label
        Me.Lbl_File = New System.Windows.Forms.Label
        Me.Txt_File = New System.Windows.Forms.TextBox
        Me.Btn_File = New System.Windows.Forms.Button
        Me.DGV_Data = New NSDDataGridView.NSDDataGridView
        Me.Chk_DataInit = New System.Windows.Forms.CheckBox
        Me.Btn_FileInfo = New System.Windows.Forms.Button
        Me.P_Table = New System.Windows.Forms.Panel
        Me.WA_01 = New WaitAnime.WaitAnime
        Me.Lbl_ReadCount = New System.Windows.Forms.Label
        CType(Me.DGV_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Table.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Location = New System.Drawing.Point(290, 268)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 5
        Me.OK_Button.Text = "取り込み"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(363, 268)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 6
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Cmb_TableName
        '
        Me.Cmb_TableName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_TableName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_TableName.FormattingEnabled = True
        Me.Cmb_TableName.Location = New System.Drawing.Point(65, 12)
        Me.Cmb_TableName.Name = "Cmb_TableName"
        Me.Cmb_TableName.Size = New System.Drawing.Size(355, 20)
        Me.Cmb_TableName.TabIndex = 1
        '
        'Lbl_Name
        '
        Me.Lbl_Name.AutoSize = True
        Me.Lbl_Name.Location = New System.Drawing.Point(12, 15)
        Me.Lbl_Name.Name = "Lbl_Name"
        Me.Lbl_Name.Size = New System.Drawing.Size(47, 12)
        Me.Lbl_Name.TabIndex = 0
        Me.Lbl_Name.Text = "台帳名："
        '
        'Lbl_File
        '
        Me.Lbl_File.AutoSize = True
        Me.Lbl_File.Location = New System.Drawing.Point(0, 4)
        Me.Lbl_File.Name = "Lbl_File"
        Me.Lbl_File.Size = New System.Drawing.Size(97, 12)
        Me.Lbl_File.TabIndex = 0
        Me.Lbl_File.Text = "外部データファイル："
        '
        'Txt_File
        '
        Me.Txt_File.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_File.Location = New System.Drawing.Point(0, 22)
        Me.Txt_File.Name = "Txt_File"
        Me.Txt_File.ReadOnly = True
        Me.Txt_File.Size = New System.Drawing.Size(412, 19)
        Me.Txt_File.TabIndex = 3
        '
        'Btn_File
        '
        Me.Btn_File.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_File.Location = New System.Drawing.Point(345, 0)
        Me.Btn_File.Name = "Btn_File"
        Me.Btn_File.Size = New System.Drawing.Size(67, 21)
        Me.Btn_File.TabIndex = 2
        Me.Btn_File.Text = "参照"
        Me.Btn_File.UseVisualStyleBackColor = True
        '
        'DGV_Data
        '
        Me.DGV_Data.AllowUserToAddRows = False
        Me.DGV_Data.AllowUserToDeleteRows = False
        Me.DGV_Data.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Data.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Data.Location = New System.Drawing.Point(0, 47)
        Me.DGV_Data.Name = "DGV_Data"
        Me.DGV_Data.ReadOnly = True
        Me.DGV_Data.RowHeadersVisible = False
        Me.DGV_Data.RowTemplate.Height = 21
        Me.DGV_Data.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DGV_Data.Size = New System.Drawing.Size(412, 150)
        Me.DGV_Data.TabIndex = 4
        '
        'Chk_DataInit
        '
        Me.Chk_DataInit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Chk_DataInit.AutoSize = True
        Me.Chk_DataInit.Location = New System.Drawing.Point(3, 203)
        Me.Chk_DataInit.Name = "Chk_DataInit"
        Me.Chk_DataInit.Size = New System.Drawing.Size(218, 16)
        Me.Chk_DataInit.TabIndex = 5
        Me.Chk_DataInit.Text = "データを初期化して外部データを取り込む"
        Me.Chk_DataInit.UseVisualStyleBackColor = True
        '
        'Btn_FileInfo
        '
        Me.Btn_FileInfo.Location = New System.Drawing.Point(114, 0)
        Me.Btn_FileInfo.Name = "Btn_FileInfo"
        Me.Btn_FileInfo.Size = New System.Drawing.Size(80, 21)
        Me.Btn_FileInfo.TabIndex = 1
        Me.Btn_FileInfo.Text = "ファイル詳細"
        Me.Btn_FileInfo.UseVisualStyleBackColor = True
        '
        'P_Table
        '
        Me.P_Table.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P_Table.Controls.Add(Me.Btn_File)
        Me.P_Table.Controls.Add(Me.Chk_DataInit)
        Me.P_Table.Controls.Add(Me.Txt_File)
        Me.P_Table.Controls.Add(Me.DGV_Data)
        Me.P_Table.Controls.Add(Me.Lbl_File)
        Me.P_Table.Controls.Add(Me.Btn_FileInfo)
        Me.P_Table.Enabled = False
        Me.P_Table.Location = New System.Drawing.Point(14, 38)
        Me.P_Table.Name = "P_Table"
        Me.P_Table.Size = New System.Drawing.Size(416, 224)
        Me.P_Table.TabIndex = 2
        '
        'WA_01
        '
        Me.WA_01.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WA_01.BackColor = System.Drawing.Color.DarkGray
        Me.WA_01.BrushColor = System.Drawing.Color.Black
        Me.WA_01.Enabled = False
        Me.WA_01.Location = New System.Drawing.Point(14, 268)
        Me.WA_01.Margin = New System.Windows.Forms.Padding(0)
        Me.WA_01.Name = "WA_01"
        Me.WA_01.PaintEllipseStyle = WaitAnime.WaitAnime.PAINT_ELLIPSE_STYLE.STYLE_FREE_PI
        Me.WA_01.PaintStyle = WaitAnime.WaitAnime.PAINT_STYLE.STYLE_FREE_PI
        Me.WA_01.PieBackColor = System.Drawing.Color.White
        Me.WA_01.Size = New System.Drawing.Size(23, 22)
        Me.WA_01.SweepAngle = 36
        Me.WA_01.TabIndex = 3
        Me.WA_01.TimerEnabled = False
        Me.WA_01.TimerInterval = 100
        Me.WA_01.Visible = False
        '
        'Lbl_ReadCount
        '
        Me.Lbl_ReadCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl_ReadCount.AutoSize = True
        Me.Lbl_ReadCount.Location = New System.Drawing.Point(51, 272)
        Me.Lbl_ReadCount.Name = "Lbl_ReadCount"
        Me.Lbl_ReadCount.Size = New System.Drawing.Size(59, 12)
        Me.Lbl_ReadCount.TabIndex = 4
        Me.Lbl_ReadCount.Text = "読込行数："
        Me.Lbl_ReadCount.Visible = False
        '
        'Dialog_ReadOtherSystemData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 307)
        Me.Controls.Add(Me.Lbl_ReadCount)
        Me.Controls.Add(Me.WA_01)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.P_Table)
        Me.Controls.Add(Me.Cmb_TableName)
        Me.Controls.Add(Me.Lbl_Name)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "Dialog_ReadOtherSystemData"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "外部データ取り込み"
        CType(Me.DGV_Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Table.ResumeLayout(False)
        Me.P_Table.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Cmb_TableName As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Name As System.Windows.Forms.Label
    Friend WithEvents Lbl_File As System.Windows.Forms.Label
    Friend WithEvents Txt_File As System.Windows.Forms.TextBox
    Friend WithEvents Btn_File As System.Windows.Forms.Button
    Friend WithEvents DGV_Data As NSDDataGridView.NSDDataGridView
    Friend WithEvents Chk_DataInit As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_FileInfo As System.Windows.Forms.Button
    Friend WithEvents P_Table As System.Windows.Forms.Panel
    Friend WithEvents WA_01 As WaitAnime.WaitAnime
    Friend WithEvents Lbl_ReadCount As System.Windows.Forms.Label
End Class

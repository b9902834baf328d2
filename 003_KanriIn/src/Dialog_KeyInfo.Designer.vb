<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_KeyInfo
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
        Me.DGV_Key = New System.Windows.Forms.DataGridView()
        Me.Col_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Key = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lbl_Key = New System.Windows.Forms.Label()
        Me.Txt_Key = New System.Windows.Forms.TextBox()
        CType(Me.DGV_Key, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGV_Key
        '
        Me.DGV_Key.AllowUserToAddRows = False
        Me.DGV_Key.AllowUserToDeleteRows = False
        Me.DGV_Key.AllowUserToResizeRows = False
        Me.DGV_Key.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Name, Me.Col_Key})
        Me.DGV_Key.Location = New System.Drawing.Point(12, 12)
        Me.DGV_Key.MultiSelect = False
        Me.DGV_Key.Name = "DGV_Key"
        Me.DGV_Key.ReadOnly = True
        Me.DGV_Key.RowHeadersVisible = False
        Me.DGV_Key.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Key.Size = New System.Drawing.Size(300, 240)
        Me.DGV_Key.TabIndex = 0
        '
        'Col_Name
        '
        Me.Col_Name.HeaderText = "機能"
        Me.Col_Name.Name = "Col_Name"
        Me.Col_Name.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Name.Width = 140
        '
        'Col_Key
        '
        Me.Col_Key.HeaderText = "キー"
        Me.Col_Key.Name = "Col_Key"
        Me.Col_Key.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Key.Width = 140
        '
        'Lbl_Key
        '
        Me.Lbl_Key.AutoSize = True
        Me.Lbl_Key.Location = New System.Drawing.Point(12, 262)
        Me.Lbl_Key.Name = "Lbl_Key"
        Me.Lbl_Key.Size = New System.Drawing.Size(200, 12)
        Me.Lbl_Key.TabIndex = 1
        Me.Lbl_Key.Text = "割り当てるキーを押してください(&K)"
        '
        'Txt_Key
        '
        Me.Txt_Key.Location = New System.Drawing.Point(12, 278)
        Me.Txt_Key.Name = "Txt_Key"
        Me.Txt_Key.ReadOnly = True
        Me.Txt_Key.Size = New System.Drawing.Size(300, 19)
        Me.Txt_Key.TabIndex = 2
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(172, 310)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 3
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(245, 310)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 4
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Dialog_KeyInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 343)
        Me.Controls.Add(Me.DGV_Key)
        Me.Controls.Add(Me.Lbl_Key)
        Me.Controls.Add(Me.Txt_Key)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_KeyInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "キー設定"
        CType(Me.DGV_Key, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents DGV_Key As System.Windows.Forms.DataGridView
    Friend WithEvents Col_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Key As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lbl_Key As System.Windows.Forms.Label
    Friend WithEvents Txt_Key As System.Windows.Forms.TextBox

End Class

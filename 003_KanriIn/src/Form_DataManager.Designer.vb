<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_DataManager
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
        Me.DGV_Data = New System.Windows.Forms.DataGridView()
        Me.Col_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_File = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Use = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Stop = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Delete = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        CType(Me.DGV_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGV_Data
        '
        Me.DGV_Data.AllowUserToAddRows = False
        Me.DGV_Data.AllowUserToDeleteRows = False
        Me.DGV_Data.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Data.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Name, Me.Col_File, Me.Col_Use, Me.Col_Stop, Me.Col_Delete})
        Me.DGV_Data.Location = New System.Drawing.Point(12, 12)
        Me.DGV_Data.Name = "DGV_Data"
        Me.DGV_Data.ReadOnly = True
        Me.DGV_Data.RowHeadersVisible = False
        Me.DGV_Data.Size = New System.Drawing.Size(560, 300)
        Me.DGV_Data.TabIndex = 0
        '
        'Col_Name
        '
        Me.Col_Name.HeaderText = "台帳名"
        Me.Col_Name.Name = "Col_Name"
        Me.Col_Name.Width = 180
        '
        'Col_File
        '
        Me.Col_File.HeaderText = "ファイル名"
        Me.Col_File.Name = "Col_File"
        Me.Col_File.Width = 160
        '
        'Col_Use
        '
        Me.Col_Use.HeaderText = "使用中"
        Me.Col_Use.Name = "Col_Use"
        Me.Col_Use.Width = 70
        '
        'Col_Stop
        '
        Me.Col_Stop.HeaderText = "停止中"
        Me.Col_Stop.Name = "Col_Stop"
        Me.Col_Stop.Width = 70
        '
        'Col_Delete
        '
        Me.Col_Delete.HeaderText = "削除"
        Me.Col_Delete.Name = "Col_Delete"
        Me.Col_Delete.Width = 70
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(505, 320)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "閉じる"
        '
        'Form_DataManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(584, 353)
        Me.Controls.Add(Me.DGV_Data)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Name = "Form_DataManager"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "データマネージャー"
        CType(Me.DGV_Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGV_Data As System.Windows.Forms.DataGridView
    Friend WithEvents Col_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_File As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Use As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Stop As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Delete As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

End Class

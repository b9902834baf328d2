<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_OutData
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
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Lbl_Page = New System.Windows.Forms.Label()
        Me.NUD_PageNo = New System.Windows.Forms.NumericUpDown()
        Me.Lbl_PageNo = New System.Windows.Forms.Label()
        CType(Me.DGV_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.NUD_PageNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGV_Data
        '
        Me.DGV_Data.AllowUserToAddRows = False
        Me.DGV_Data.AllowUserToDeleteRows = False
        Me.DGV_Data.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Data.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Data.Location = New System.Drawing.Point(0, 24)
        Me.DGV_Data.MultiSelect = False
        Me.DGV_Data.Name = "DGV_Data"
        Me.DGV_Data.ReadOnly = True
        Me.DGV_Data.RowHeadersVisible = False
        Me.DGV_Data.RowTemplate.Height = 21
        Me.DGV_Data.Size = New System.Drawing.Size(624, 279)
        Me.DGV_Data.TabIndex = 3
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 306)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(624, 23)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(136, 18)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'Lbl_Page
        '
        Me.Lbl_Page.AutoSize = True
        Me.Lbl_Page.Location = New System.Drawing.Point(12, 6)
        Me.Lbl_Page.Name = "Lbl_Page"
        Me.Lbl_Page.Size = New System.Drawing.Size(35, 12)
        Me.Lbl_Page.TabIndex = 0
        Me.Lbl_Page.Text = "頁№："
        '
        'NUD_PageNo
        '
        Me.NUD_PageNo.Location = New System.Drawing.Point(53, 4)
        Me.NUD_PageNo.Name = "NUD_PageNo"
        Me.NUD_PageNo.Size = New System.Drawing.Size(68, 19)
        Me.NUD_PageNo.TabIndex = 1
        Me.NUD_PageNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_PageNo
        '
        Me.Lbl_PageNo.AutoSize = True
        Me.Lbl_PageNo.Location = New System.Drawing.Point(127, 6)
        Me.Lbl_PageNo.Name = "Lbl_PageNo"
        Me.Lbl_PageNo.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_PageNo.TabIndex = 2
        Me.Lbl_PageNo.Text = "/1"
        '
        'Dialog_OutData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 329)
        Me.Controls.Add(Me.Lbl_PageNo)
        Me.Controls.Add(Me.NUD_PageNo)
        Me.Controls.Add(Me.Lbl_Page)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.DGV_Data)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "Dialog_OutData"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "出力データ"
        CType(Me.DGV_Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.NUD_PageNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGV_Data As System.Windows.Forms.DataGridView
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Lbl_Page As System.Windows.Forms.Label
    Friend WithEvents NUD_PageNo As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lbl_PageNo As System.Windows.Forms.Label
End Class

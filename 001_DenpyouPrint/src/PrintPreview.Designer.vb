<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintPreview
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintPreview))
        Me.PPC_1 = New System.Windows.Forms.PrintPreviewControl()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.LS_ToolStripMenuItem_Auto = New System.Windows.Forms.ToolStripMenuItem()
        Me.LS_ToolStripMenuItem_500 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LS_ToolStripMenuItem_400 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LS_ToolStripMenuItem_300 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LS_ToolStripMenuItem_200 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LS_ToolStripMenuItem_150 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LS_ToolStripMenuItem_100 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LS_ToolStripMenuItem_75 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LS_ToolStripMenuItem_50 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LS_ToolStripMenuItem_25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LS_ToolStripMenuItem_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Close_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PPC_1
        '
        Me.PPC_1.AutoZoom = False
        Me.PPC_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PPC_1.Location = New System.Drawing.Point(0, 0)
        Me.PPC_1.Name = "PPC_1"
        Me.PPC_1.Size = New System.Drawing.Size(673, 464)
        Me.PPC_1.TabIndex = 0
        Me.PPC_1.Zoom = 1.0R
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton1, Me.Close_ToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(673, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LS_ToolStripMenuItem_Auto, Me.LS_ToolStripMenuItem_500, Me.LS_ToolStripMenuItem_400, Me.LS_ToolStripMenuItem_300, Me.LS_ToolStripMenuItem_200, Me.LS_ToolStripMenuItem_150, Me.LS_ToolStripMenuItem_100, Me.LS_ToolStripMenuItem_75, Me.LS_ToolStripMenuItem_50, Me.LS_ToolStripMenuItem_25, Me.LS_ToolStripMenuItem_10})
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(32, 22)
        Me.ToolStripSplitButton1.Text = "ズーム"
        '
        'LS_ToolStripMenuItem_Auto
        '
        Me.LS_ToolStripMenuItem_Auto.Checked = True
        Me.LS_ToolStripMenuItem_Auto.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LS_ToolStripMenuItem_Auto.Name = "LS_ToolStripMenuItem_Auto"
        Me.LS_ToolStripMenuItem_Auto.Size = New System.Drawing.Size(109, 22)
        Me.LS_ToolStripMenuItem_Auto.Text = "自動"
        '
        'LS_ToolStripMenuItem_500
        '
        Me.LS_ToolStripMenuItem_500.Name = "LS_ToolStripMenuItem_500"
        Me.LS_ToolStripMenuItem_500.Size = New System.Drawing.Size(109, 22)
        Me.LS_ToolStripMenuItem_500.Text = "500%"
        '
        'LS_ToolStripMenuItem_400
        '
        Me.LS_ToolStripMenuItem_400.Name = "LS_ToolStripMenuItem_400"
        Me.LS_ToolStripMenuItem_400.Size = New System.Drawing.Size(109, 22)
        Me.LS_ToolStripMenuItem_400.Text = "400%"
        '
        'LS_ToolStripMenuItem_300
        '
        Me.LS_ToolStripMenuItem_300.Name = "LS_ToolStripMenuItem_300"
        Me.LS_ToolStripMenuItem_300.Size = New System.Drawing.Size(109, 22)
        Me.LS_ToolStripMenuItem_300.Text = "300%"
        '
        'LS_ToolStripMenuItem_200
        '
        Me.LS_ToolStripMenuItem_200.Name = "LS_ToolStripMenuItem_200"
        Me.LS_ToolStripMenuItem_200.Size = New System.Drawing.Size(109, 22)
        Me.LS_ToolStripMenuItem_200.Text = "200%"
        '
        'LS_ToolStripMenuItem_150
        '
        Me.LS_ToolStripMenuItem_150.Name = "LS_ToolStripMenuItem_150"
        Me.LS_ToolStripMenuItem_150.Size = New System.Drawing.Size(109, 22)
        Me.LS_ToolStripMenuItem_150.Text = "150%"
        '
        'LS_ToolStripMenuItem_100
        '
        Me.LS_ToolStripMenuItem_100.Name = "LS_ToolStripMenuItem_100"
        Me.LS_ToolStripMenuItem_100.Size = New System.Drawing.Size(109, 22)
        Me.LS_ToolStripMenuItem_100.Text = "100%"
        '
        'LS_ToolStripMenuItem_75
        '
        Me.LS_ToolStripMenuItem_75.Name = "LS_ToolStripMenuItem_75"
        Me.LS_ToolStripMenuItem_75.Size = New System.Drawing.Size(109, 22)
        Me.LS_ToolStripMenuItem_75.Text = "75%"
        '
        'LS_ToolStripMenuItem_50
        '
        Me.LS_ToolStripMenuItem_50.Name = "LS_ToolStripMenuItem_50"
        Me.LS_ToolStripMenuItem_50.Size = New System.Drawing.Size(109, 22)
        Me.LS_ToolStripMenuItem_50.Text = "50%"
        '
        'LS_ToolStripMenuItem_25
        '
        Me.LS_ToolStripMenuItem_25.Name = "LS_ToolStripMenuItem_25"
        Me.LS_ToolStripMenuItem_25.Size = New System.Drawing.Size(109, 22)
        Me.LS_ToolStripMenuItem_25.Text = "25%"
        '
        'LS_ToolStripMenuItem_10
        '
        Me.LS_ToolStripMenuItem_10.Name = "LS_ToolStripMenuItem_10"
        Me.LS_ToolStripMenuItem_10.Size = New System.Drawing.Size(109, 22)
        Me.LS_ToolStripMenuItem_10.Text = "10%"
        '
        'Close_ToolStripButton
        '
        Me.Close_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Close_ToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Close_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Close_ToolStripButton.Name = "Close_ToolStripButton"
        Me.Close_ToolStripButton.Size = New System.Drawing.Size(48, 22)
        Me.Close_ToolStripButton.Text = "閉じる"
        Me.Close_ToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PPC_1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(673, 464)
        Me.Panel1.TabIndex = 3
        '
        'PrintPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(673, 489)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "PrintPreview"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PrintPreview"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PPC_1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents LS_ToolStripMenuItem_Auto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LS_ToolStripMenuItem_500 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LS_ToolStripMenuItem_200 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LS_ToolStripMenuItem_150 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LS_ToolStripMenuItem_100 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LS_ToolStripMenuItem_75 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LS_ToolStripMenuItem_50 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LS_ToolStripMenuItem_25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LS_ToolStripMenuItem_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Close_ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LS_ToolStripMenuItem_400 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LS_ToolStripMenuItem_300 As System.Windows.Forms.ToolStripMenuItem
End Class

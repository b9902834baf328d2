<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SFrm_About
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Lbl_ProductName = New System.Windows.Forms.Label()
        Me.Lbl_Version = New System.Windows.Forms.Label()
        Me.Lbl_Copyright = New System.Windows.Forms.Label()
        Me.Lbl_Link = New System.Windows.Forms.LinkLabel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lbl_ProductName
        '
        Me.Lbl_ProductName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ProductName.Location = New System.Drawing.Point(16, 16)
        Me.Lbl_ProductName.Name = "Lbl_ProductName"
        Me.Lbl_ProductName.Size = New System.Drawing.Size(340, 24)
        Me.Lbl_ProductName.TabIndex = 0
        Me.Lbl_ProductName.Text = "製品名"
        '
        'Lbl_Version
        '
        Me.Lbl_Version.Location = New System.Drawing.Point(18, 48)
        Me.Lbl_Version.Name = "Lbl_Version"
        Me.Lbl_Version.Size = New System.Drawing.Size(338, 20)
        Me.Lbl_Version.TabIndex = 1
        Me.Lbl_Version.Text = "バージョン"
        '
        'Lbl_Copyright
        '
        Me.Lbl_Copyright.Location = New System.Drawing.Point(18, 72)
        Me.Lbl_Copyright.Name = "Lbl_Copyright"
        Me.Lbl_Copyright.Size = New System.Drawing.Size(338, 20)
        Me.Lbl_Copyright.TabIndex = 2
        Me.Lbl_Copyright.Text = "著作権"
        '
        'Lbl_Link
        '
        Me.Lbl_Link.Location = New System.Drawing.Point(18, 96)
        Me.Lbl_Link.Name = "Lbl_Link"
        Me.Lbl_Link.Size = New System.Drawing.Size(338, 20)
        Me.Lbl_Link.TabIndex = 3
        Me.Lbl_Link.TabStop = True
        Me.Lbl_Link.Text = "LinkLabel1"
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OK_Button.Location = New System.Drawing.Point(281, 128)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 4
        Me.OK_Button.Text = "OK"
        '
        'SFrm_About
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.OK_Button
        Me.ClientSize = New System.Drawing.Size(372, 164)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Lbl_Link)
        Me.Controls.Add(Me.Lbl_Copyright)
        Me.Controls.Add(Me.Lbl_Version)
        Me.Controls.Add(Me.Lbl_ProductName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SFrm_About"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "バージョン情報"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lbl_ProductName As System.Windows.Forms.Label
    Friend WithEvents Lbl_Version As System.Windows.Forms.Label
    Friend WithEvents Lbl_Copyright As System.Windows.Forms.Label
    Friend WithEvents Lbl_Link As System.Windows.Forms.LinkLabel
    Friend WithEvents OK_Button As System.Windows.Forms.Button

End Class

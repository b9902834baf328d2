<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreen1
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
        Me.Lbl_ApplicationTitle = New System.Windows.Forms.Label()
        Me.Lbl_Version = New System.Windows.Forms.Label()
        Me.Lbl_Message = New System.Windows.Forms.Label()
        Me.Pic_Image = New System.Windows.Forms.PictureBox()
        CType(Me.Pic_Image, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lbl_ApplicationTitle
        '
        Me.Lbl_ApplicationTitle.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_ApplicationTitle.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ApplicationTitle.Location = New System.Drawing.Point(16, 24)
        Me.Lbl_ApplicationTitle.Name = "Lbl_ApplicationTitle"
        Me.Lbl_ApplicationTitle.Size = New System.Drawing.Size(388, 40)
        Me.Lbl_ApplicationTitle.TabIndex = 0
        Me.Lbl_ApplicationTitle.Text = "ApplicationTitle"
        '
        'Lbl_Version
        '
        Me.Lbl_Version.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Version.Location = New System.Drawing.Point(18, 72)
        Me.Lbl_Version.Name = "Lbl_Version"
        Me.Lbl_Version.Size = New System.Drawing.Size(386, 20)
        Me.Lbl_Version.TabIndex = 1
        Me.Lbl_Version.Text = "Version"
        '
        'Lbl_Message
        '
        Me.Lbl_Message.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Message.Location = New System.Drawing.Point(18, 140)
        Me.Lbl_Message.Name = "Lbl_Message"
        Me.Lbl_Message.Size = New System.Drawing.Size(350, 20)
        Me.Lbl_Message.TabIndex = 2
        '
        'Pic_Image
        '
        Me.Pic_Image.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Image.Location = New System.Drawing.Point(380, 136)
        Me.Pic_Image.Name = "Pic_Image"
        Me.Pic_Image.Size = New System.Drawing.Size(24, 24)
        Me.Pic_Image.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_Image.TabIndex = 3
        Me.Pic_Image.TabStop = False
        '
        'SplashScreen1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(420, 180)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pic_Image)
        Me.Controls.Add(Me.Lbl_Message)
        Me.Controls.Add(Me.Lbl_Version)
        Me.Controls.Add(Me.Lbl_ApplicationTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SplashScreen1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.Pic_Image, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lbl_ApplicationTitle As System.Windows.Forms.Label
    Friend WithEvents Lbl_Version As System.Windows.Forms.Label
    Friend WithEvents Lbl_Message As System.Windows.Forms.Label
    Friend WithEvents Pic_Image As System.Windows.Forms.PictureBox

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_KeyRefresh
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
        Me.Lbl_TableName = New System.Windows.Forms.Label()
        Me.Cmb_TableName = New System.Windows.Forms.ComboBox()
        Me.P_Init = New System.Windows.Forms.Panel()
        Me.Lbl_Parsent = New System.Windows.Forms.Label()
        Me.PB_1 = New System.Windows.Forms.ProgressBar()
        Me.Lbl_Title = New System.Windows.Forms.Label()
        Me.P_Init.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lbl_TableName
        '
        Me.Lbl_TableName.AutoSize = True
        Me.Lbl_TableName.Location = New System.Drawing.Point(12, 15)
        Me.Lbl_TableName.Name = "Lbl_TableName"
        Me.Lbl_TableName.Size = New System.Drawing.Size(65, 12)
        Me.Lbl_TableName.TabIndex = 0
        Me.Lbl_TableName.Text = "台帳名(&T)"
        '
        'Cmb_TableName
        '
        Me.Cmb_TableName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_TableName.Location = New System.Drawing.Point(90, 12)
        Me.Cmb_TableName.Name = "Cmb_TableName"
        Me.Cmb_TableName.Size = New System.Drawing.Size(280, 20)
        Me.Cmb_TableName.TabIndex = 1
        '
        'P_Init
        '
        Me.P_Init.Controls.Add(Me.Lbl_Title)
        Me.P_Init.Controls.Add(Me.PB_1)
        Me.P_Init.Controls.Add(Me.Lbl_Parsent)
        Me.P_Init.Location = New System.Drawing.Point(12, 42)
        Me.P_Init.Name = "P_Init"
        Me.P_Init.Size = New System.Drawing.Size(358, 61)
        Me.P_Init.TabIndex = 2
        Me.P_Init.Visible = False
        '
        'Lbl_Title
        '
        Me.Lbl_Title.AutoSize = True
        Me.Lbl_Title.Location = New System.Drawing.Point(3, 6)
        Me.Lbl_Title.Name = "Lbl_Title"
        Me.Lbl_Title.Size = New System.Drawing.Size(0, 12)
        Me.Lbl_Title.TabIndex = 0
        '
        'PB_1
        '
        Me.PB_1.Location = New System.Drawing.Point(3, 23)
        Me.PB_1.Name = "PB_1"
        Me.PB_1.Size = New System.Drawing.Size(350, 13)
        Me.PB_1.TabIndex = 1
        '
        'Lbl_Parsent
        '
        Me.Lbl_Parsent.AutoSize = True
        Me.Lbl_Parsent.Location = New System.Drawing.Point(3, 41)
        Me.Lbl_Parsent.Name = "Lbl_Parsent"
        Me.Lbl_Parsent.Size = New System.Drawing.Size(0, 12)
        Me.Lbl_Parsent.TabIndex = 2
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(230, 112)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 3
        Me.OK_Button.Text = "再構築"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(303, 112)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 4
        Me.Cancel_Button.Text = "閉じる"
        '
        'Dialog_KeyRefresh
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(382, 145)
        Me.Controls.Add(Me.Lbl_TableName)
        Me.Controls.Add(Me.Cmb_TableName)
        Me.Controls.Add(Me.P_Init)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_KeyRefresh"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "検索キーの再構築"
        Me.P_Init.ResumeLayout(False)
        Me.P_Init.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Lbl_TableName As System.Windows.Forms.Label
    Friend WithEvents Cmb_TableName As System.Windows.Forms.ComboBox
    Friend WithEvents P_Init As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Parsent As System.Windows.Forms.Label
    Friend WithEvents PB_1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Lbl_Title As System.Windows.Forms.Label

End Class

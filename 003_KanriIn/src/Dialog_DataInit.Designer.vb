<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_DataInit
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
        Me.Cmb_TableName = New System.Windows.Forms.ComboBox()
        Me.Lbl_Name = New System.Windows.Forms.Label()
        Me.Chk_Init = New System.Windows.Forms.CheckBox()
        Me.Chk_DenpyouNo = New System.Windows.Forms.CheckBox()
        Me.RB_Client = New System.Windows.Forms.RadioButton()
        Me.RB_Data = New System.Windows.Forms.RadioButton()
        Me.GB_Client = New System.Windows.Forms.GroupBox()
        Me.Chk_ClientInit = New System.Windows.Forms.CheckBox()
        Me.Cmb_ClientTableInfo = New System.Windows.Forms.ComboBox()
        Me.Lbl_TableInfo = New System.Windows.Forms.Label()
        Me.Cmb_ClientContents = New System.Windows.Forms.ComboBox()
        Me.Lbl_Contents = New System.Windows.Forms.Label()
        Me.GB_Data = New System.Windows.Forms.GroupBox()
        Me.P_Init = New System.Windows.Forms.Panel()
        Me.Lbl_Parsent = New System.Windows.Forms.Label()
        Me.PB_1 = New System.Windows.Forms.ProgressBar()
        Me.Lbl_ReadCount = New System.Windows.Forms.Label()
        Me.Lbl_Title = New System.Windows.Forms.Label()
        Me.GB_Client.SuspendLayout()
        Me.GB_Data.SuspendLayout()
        Me.P_Init.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Enabled = False
        Me.OK_Button.Location = New System.Drawing.Point(319, 317)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 4
        Me.OK_Button.Text = "初期化"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(392, 317)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 5
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Cmb_TableName
        '
        Me.Cmb_TableName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_TableName.FormattingEnabled = True
        Me.Cmb_TableName.Location = New System.Drawing.Point(61, 18)
        Me.Cmb_TableName.Name = "Cmb_TableName"
        Me.Cmb_TableName.Size = New System.Drawing.Size(355, 20)
        Me.Cmb_TableName.TabIndex = 1
        '
        'Lbl_Name
        '
        Me.Lbl_Name.AutoSize = True
        Me.Lbl_Name.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_Name.Name = "Lbl_Name"
        Me.Lbl_Name.Size = New System.Drawing.Size(47, 12)
        Me.Lbl_Name.TabIndex = 0
        Me.Lbl_Name.Text = "台帳名："
        '
        'Chk_Init
        '
        Me.Chk_Init.AutoSize = True
        Me.Chk_Init.Enabled = False
        Me.Chk_Init.Location = New System.Drawing.Point(61, 44)
        Me.Chk_Init.Name = "Chk_Init"
        Me.Chk_Init.Size = New System.Drawing.Size(124, 16)
        Me.Chk_Init.TabIndex = 2
        Me.Chk_Init.Text = "データを初期化する。"
        Me.Chk_Init.UseVisualStyleBackColor = True
        '
        'Chk_DenpyouNo
        '
        Me.Chk_DenpyouNo.AutoSize = True
        Me.Chk_DenpyouNo.Enabled = False
        Me.Chk_DenpyouNo.Location = New System.Drawing.Point(84, 66)
        Me.Chk_DenpyouNo.Name = "Chk_DenpyouNo"
        Me.Chk_DenpyouNo.Size = New System.Drawing.Size(156, 16)
        Me.Chk_DenpyouNo.TabIndex = 3
        Me.Chk_DenpyouNo.Text = "自社伝票№も初期化する。"
        Me.Chk_DenpyouNo.UseVisualStyleBackColor = True
        '
        'RB_Client
        '
        Me.RB_Client.AutoSize = True
        Me.RB_Client.Checked = True
        Me.RB_Client.Location = New System.Drawing.Point(12, 12)
        Me.RB_Client.Name = "RB_Client"
        Me.RB_Client.Size = New System.Drawing.Size(148, 16)
        Me.RB_Client.TabIndex = 0
        Me.RB_Client.TabStop = True
        Me.RB_Client.Text = "クライアントデータの初期化"
        Me.RB_Client.UseVisualStyleBackColor = True
        '
        'RB_Data
        '
        Me.RB_Data.AutoSize = True
        Me.RB_Data.Location = New System.Drawing.Point(12, 134)
        Me.RB_Data.Name = "RB_Data"
        Me.RB_Data.Size = New System.Drawing.Size(97, 16)
        Me.RB_Data.TabIndex = 2
        Me.RB_Data.Text = "データの初期化"
        Me.RB_Data.UseVisualStyleBackColor = True
        '
        'GB_Client
        '
        Me.GB_Client.Controls.Add(Me.Chk_ClientInit)
        Me.GB_Client.Controls.Add(Me.Cmb_ClientTableInfo)
        Me.GB_Client.Controls.Add(Me.Lbl_TableInfo)
        Me.GB_Client.Controls.Add(Me.Cmb_ClientContents)
        Me.GB_Client.Controls.Add(Me.Lbl_Contents)
        Me.GB_Client.Location = New System.Drawing.Point(37, 34)
        Me.GB_Client.Name = "GB_Client"
        Me.GB_Client.Size = New System.Drawing.Size(422, 94)
        Me.GB_Client.TabIndex = 1
        Me.GB_Client.TabStop = False
        '
        'Chk_ClientInit
        '
        Me.Chk_ClientInit.AutoSize = True
        Me.Chk_ClientInit.Enabled = False
        Me.Chk_ClientInit.Location = New System.Drawing.Point(77, 70)
        Me.Chk_ClientInit.Name = "Chk_ClientInit"
        Me.Chk_ClientInit.Size = New System.Drawing.Size(124, 16)
        Me.Chk_ClientInit.TabIndex = 4
        Me.Chk_ClientInit.Text = "データを初期化する。"
        Me.Chk_ClientInit.UseVisualStyleBackColor = True
        '
        'Cmb_ClientTableInfo
        '
        Me.Cmb_ClientTableInfo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_ClientTableInfo.Enabled = False
        Me.Cmb_ClientTableInfo.FormattingEnabled = True
        Me.Cmb_ClientTableInfo.Location = New System.Drawing.Point(77, 44)
        Me.Cmb_ClientTableInfo.Name = "Cmb_ClientTableInfo"
        Me.Cmb_ClientTableInfo.Size = New System.Drawing.Size(339, 20)
        Me.Cmb_ClientTableInfo.TabIndex = 3
        '
        'Lbl_TableInfo
        '
        Me.Lbl_TableInfo.AutoSize = True
        Me.Lbl_TableInfo.Location = New System.Drawing.Point(8, 47)
        Me.Lbl_TableInfo.Name = "Lbl_TableInfo"
        Me.Lbl_TableInfo.Size = New System.Drawing.Size(59, 12)
        Me.Lbl_TableInfo.TabIndex = 2
        Me.Lbl_TableInfo.Text = "台帳情報："
        '
        'Cmb_ClientContents
        '
        Me.Cmb_ClientContents.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_ClientContents.FormattingEnabled = True
        Me.Cmb_ClientContents.Location = New System.Drawing.Point(77, 15)
        Me.Cmb_ClientContents.Name = "Cmb_ClientContents"
        Me.Cmb_ClientContents.Size = New System.Drawing.Size(339, 20)
        Me.Cmb_ClientContents.TabIndex = 1
        '
        'Lbl_Contents
        '
        Me.Lbl_Contents.AutoSize = True
        Me.Lbl_Contents.Location = New System.Drawing.Point(8, 18)
        Me.Lbl_Contents.Name = "Lbl_Contents"
        Me.Lbl_Contents.Size = New System.Drawing.Size(35, 12)
        Me.Lbl_Contents.TabIndex = 0
        Me.Lbl_Contents.Text = "内容："
        '
        'GB_Data
        '
        Me.GB_Data.Controls.Add(Me.P_Init)
        Me.GB_Data.Controls.Add(Me.Cmb_TableName)
        Me.GB_Data.Controls.Add(Me.Lbl_Name)
        Me.GB_Data.Controls.Add(Me.Chk_Init)
        Me.GB_Data.Controls.Add(Me.Chk_DenpyouNo)
        Me.GB_Data.Enabled = False
        Me.GB_Data.Location = New System.Drawing.Point(37, 154)
        Me.GB_Data.Name = "GB_Data"
        Me.GB_Data.Size = New System.Drawing.Size(422, 157)
        Me.GB_Data.TabIndex = 3
        Me.GB_Data.TabStop = False
        '
        'P_Init
        '
        Me.P_Init.Controls.Add(Me.Lbl_Parsent)
        Me.P_Init.Controls.Add(Me.PB_1)
        Me.P_Init.Controls.Add(Me.Lbl_ReadCount)
        Me.P_Init.Controls.Add(Me.Lbl_Title)
        Me.P_Init.Enabled = False
        Me.P_Init.Location = New System.Drawing.Point(57, 88)
        Me.P_Init.Name = "P_Init"
        Me.P_Init.Size = New System.Drawing.Size(363, 61)
        Me.P_Init.TabIndex = 4
        Me.P_Init.Visible = False
        '
        'Lbl_Parsent
        '
        Me.Lbl_Parsent.AutoSize = True
        Me.Lbl_Parsent.Location = New System.Drawing.Point(6, 41)
        Me.Lbl_Parsent.Name = "Lbl_Parsent"
        Me.Lbl_Parsent.Size = New System.Drawing.Size(23, 12)
        Me.Lbl_Parsent.TabIndex = 3
        Me.Lbl_Parsent.Text = "aaa"
        '
        'PB_1
        '
        Me.PB_1.Location = New System.Drawing.Point(3, 23)
        Me.PB_1.Name = "PB_1"
        Me.PB_1.Size = New System.Drawing.Size(354, 13)
        Me.PB_1.TabIndex = 2
        '
        'Lbl_ReadCount
        '
        Me.Lbl_ReadCount.AutoSize = True
        Me.Lbl_ReadCount.Location = New System.Drawing.Point(111, 8)
        Me.Lbl_ReadCount.Name = "Lbl_ReadCount"
        Me.Lbl_ReadCount.Size = New System.Drawing.Size(23, 12)
        Me.Lbl_ReadCount.TabIndex = 1
        Me.Lbl_ReadCount.Text = "aaa"
        '
        'Lbl_Title
        '
        Me.Lbl_Title.AutoSize = True
        Me.Lbl_Title.Location = New System.Drawing.Point(3, 8)
        Me.Lbl_Title.Name = "Lbl_Title"
        Me.Lbl_Title.Size = New System.Drawing.Size(103, 12)
        Me.Lbl_Title.TabIndex = 0
        Me.Lbl_Title.Text = "初期データの作成中"
        '
        'Dialog_DataInit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(469, 347)
        Me.Controls.Add(Me.GB_Data)
        Me.Controls.Add(Me.GB_Client)
        Me.Controls.Add(Me.RB_Data)
        Me.Controls.Add(Me.RB_Client)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_DataInit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "データ初期化"
        Me.GB_Client.ResumeLayout(False)
        Me.GB_Client.PerformLayout()
        Me.GB_Data.ResumeLayout(False)
        Me.GB_Data.PerformLayout()
        Me.P_Init.ResumeLayout(False)
        Me.P_Init.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Cmb_TableName As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Name As System.Windows.Forms.Label
    Friend WithEvents Chk_Init As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_DenpyouNo As System.Windows.Forms.CheckBox
    Friend WithEvents RB_Client As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Data As System.Windows.Forms.RadioButton
    Friend WithEvents GB_Client As System.Windows.Forms.GroupBox
    Friend WithEvents GB_Data As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb_ClientContents As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Contents As System.Windows.Forms.Label
    Friend WithEvents Chk_ClientInit As System.Windows.Forms.CheckBox
    Friend WithEvents Cmb_ClientTableInfo As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_TableInfo As System.Windows.Forms.Label
    Friend WithEvents Lbl_ReadCount As System.Windows.Forms.Label
    Friend WithEvents PB_1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Lbl_Title As System.Windows.Forms.Label
    Friend WithEvents P_Init As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Parsent As System.Windows.Forms.Label
End Class

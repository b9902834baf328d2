<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_ReadDataMove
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_Folder = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CLB_FileName = New System.Windows.Forms.CheckedListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Btn_MoveFolder = New System.Windows.Forms.Button()
        Me.Txt_MoveFolder = New System.Windows.Forms.TextBox()
        Me.CB_YMDFolder = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(434, 366)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 8
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "元のデータフォルダ"
        '
        'Txt_Folder
        '
        Me.Txt_Folder.Location = New System.Drawing.Point(12, 24)
        Me.Txt_Folder.Multiline = True
        Me.Txt_Folder.Name = "Txt_Folder"
        Me.Txt_Folder.ReadOnly = True
        Me.Txt_Folder.Size = New System.Drawing.Size(565, 76)
        Me.Txt_Folder.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 117)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "移動対象ファイル(&F)"
        '
        'CLB_FileName
        '
        Me.CLB_FileName.FormattingEnabled = True
        Me.CLB_FileName.Location = New System.Drawing.Point(12, 132)
        Me.CLB_FileName.Name = "CLB_FileName"
        Me.CLB_FileName.Size = New System.Drawing.Size(565, 102)
        Me.CLB_FileName.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 249)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "移動先フォルダ(&D)"
        '
        'Btn_MoveFolder
        '
        Me.Btn_MoveFolder.Location = New System.Drawing.Point(505, 238)
        Me.Btn_MoveFolder.Name = "Btn_MoveFolder"
        Me.Btn_MoveFolder.Size = New System.Drawing.Size(72, 23)
        Me.Btn_MoveFolder.TabIndex = 6
        Me.Btn_MoveFolder.Text = "参照"
        Me.Btn_MoveFolder.UseVisualStyleBackColor = True
        '
        'Txt_MoveFolder
        '
        Me.Txt_MoveFolder.AllowDrop = True
        Me.Txt_MoveFolder.Location = New System.Drawing.Point(12, 264)
        Me.Txt_MoveFolder.Multiline = True
        Me.Txt_MoveFolder.Name = "Txt_MoveFolder"
        Me.Txt_MoveFolder.Size = New System.Drawing.Size(565, 64)
        Me.Txt_MoveFolder.TabIndex = 5
        '
        'CB_YMDFolder
        '
        Me.CB_YMDFolder.AutoSize = True
        Me.CB_YMDFolder.Checked = True
        Me.CB_YMDFolder.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_YMDFolder.Location = New System.Drawing.Point(15, 336)
        Me.CB_YMDFolder.Name = "CB_YMDFolder"
        Me.CB_YMDFolder.Size = New System.Drawing.Size(186, 16)
        Me.CB_YMDFolder.TabIndex = 7
        Me.CB_YMDFolder.Text = "年月日フォルダを自動作成する(&Y)"
        Me.CB_YMDFolder.UseVisualStyleBackColor = True
        '
        'Dialog_ReadDataMove
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(592, 404)
        Me.Controls.Add(Me.CB_YMDFolder)
        Me.Controls.Add(Me.Btn_MoveFolder)
        Me.Controls.Add(Me.Txt_MoveFolder)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CLB_FileName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Txt_Folder)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_ReadDataMove"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "読込データの移動"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_Folder As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CLB_FileName As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Btn_MoveFolder As System.Windows.Forms.Button
    Friend WithEvents Txt_MoveFolder As System.Windows.Forms.TextBox
    Friend WithEvents CB_YMDFolder As System.Windows.Forms.CheckBox

End Class

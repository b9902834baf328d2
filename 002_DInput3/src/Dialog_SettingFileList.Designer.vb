<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_SettingFileList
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Lbl_FM_01 = New System.Windows.Forms.Label()
        Me.LV_FM_01 = New System.Windows.Forms.ListView()
        Me.Btn_Add = New System.Windows.Forms.Button()
        Me.Btn_Edit = New System.Windows.Forms.Button()
        Me.Btn_Delete = New System.Windows.Forms.Button()
        Me.Btn_Up_1 = New System.Windows.Forms.Button()
        Me.Btn_Down_1 = New System.Windows.Forms.Button()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(623, 294)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 7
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
        'Lbl_FM_01
        '
        Me.Lbl_FM_01.AutoSize = True
        Me.Lbl_FM_01.Location = New System.Drawing.Point(12, 17)
        Me.Lbl_FM_01.Name = "Lbl_FM_01"
        Me.Lbl_FM_01.Size = New System.Drawing.Size(107, 12)
        Me.Lbl_FM_01.TabIndex = 0
        Me.Lbl_FM_01.Text = "設定ファイルリスト(&L)："
        '
        'LV_FM_01
        '
        Me.LV_FM_01.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV_FM_01.CheckBoxes = True
        Me.LV_FM_01.FullRowSelect = True
        Me.LV_FM_01.HideSelection = False
        Me.LV_FM_01.Location = New System.Drawing.Point(12, 32)
        Me.LV_FM_01.MultiSelect = False
        Me.LV_FM_01.Name = "LV_FM_01"
        Me.LV_FM_01.Size = New System.Drawing.Size(757, 252)
        Me.LV_FM_01.TabIndex = 1
        Me.LV_FM_01.UseCompatibleStateImageBehavior = False
        Me.LV_FM_01.View = System.Windows.Forms.View.Details
        '
        'Btn_Add
        '
        Me.Btn_Add.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Add.Location = New System.Drawing.Point(546, 9)
        Me.Btn_Add.Name = "Btn_Add"
        Me.Btn_Add.Size = New System.Drawing.Size(72, 23)
        Me.Btn_Add.TabIndex = 4
        Me.Btn_Add.Text = "追加(&A)"
        Me.Btn_Add.UseVisualStyleBackColor = True
        '
        'Btn_Edit
        '
        Me.Btn_Edit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Edit.Enabled = False
        Me.Btn_Edit.Location = New System.Drawing.Point(621, 9)
        Me.Btn_Edit.Name = "Btn_Edit"
        Me.Btn_Edit.Size = New System.Drawing.Size(72, 23)
        Me.Btn_Edit.TabIndex = 5
        Me.Btn_Edit.Text = "編集(&E)"
        Me.Btn_Edit.UseVisualStyleBackColor = True
        '
        'Btn_Delete
        '
        Me.Btn_Delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Delete.Enabled = False
        Me.Btn_Delete.Location = New System.Drawing.Point(697, 9)
        Me.Btn_Delete.Name = "Btn_Delete"
        Me.Btn_Delete.Size = New System.Drawing.Size(72, 23)
        Me.Btn_Delete.TabIndex = 6
        Me.Btn_Delete.Text = "削除(&D)"
        Me.Btn_Delete.UseVisualStyleBackColor = True
        '
        'Btn_Up_1
        '
        Me.Btn_Up_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Up_1.Enabled = False
        Me.Btn_Up_1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Up_1.Image = My.Resources.Resources.T3U
        Me.Btn_Up_1.Location = New System.Drawing.Point(519, 11)
        Me.Btn_Up_1.Name = "Btn_Up_1"
        Me.Btn_Up_1.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Up_1.TabIndex = 3
        Me.Btn_Up_1.UseVisualStyleBackColor = True
        '
        'Btn_Down_1
        '
        Me.Btn_Down_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Down_1.Enabled = False
        Me.Btn_Down_1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Down_1.Image = My.Resources.Resources.T3
        Me.Btn_Down_1.Location = New System.Drawing.Point(501, 11)
        Me.Btn_Down_1.Name = "Btn_Down_1"
        Me.Btn_Down_1.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Down_1.TabIndex = 2
        Me.Btn_Down_1.UseVisualStyleBackColor = True
        '
        'Dialog_SettingFileList
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(781, 332)
        Me.Controls.Add(Me.Btn_Up_1)
        Me.Controls.Add(Me.Btn_Down_1)
        Me.Controls.Add(Me.Btn_Delete)
        Me.Controls.Add(Me.Btn_Edit)
        Me.Controls.Add(Me.Btn_Add)
        Me.Controls.Add(Me.LV_FM_01)
        Me.Controls.Add(Me.Lbl_FM_01)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_SettingFileList"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "設定ファイル管理"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Lbl_FM_01 As System.Windows.Forms.Label
    Friend WithEvents LV_FM_01 As System.Windows.Forms.ListView
    Friend WithEvents Btn_Add As System.Windows.Forms.Button
    Friend WithEvents Btn_Edit As System.Windows.Forms.Button
    Friend WithEvents Btn_Delete As System.Windows.Forms.Button
    Friend WithEvents Btn_Down_1 As System.Windows.Forms.Button
    Friend WithEvents Btn_Up_1 As System.Windows.Forms.Button

End Class

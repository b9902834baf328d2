<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.GB_Manifest_ClericalWastes = New NSDGroupBox.NSDGroupBox()
        Me.GB_CW_CTIC = New NSDGroupBox.NSDGroupBox()
        Me.Txt_CW_CTIC_15 = New System.Windows.Forms.TextBox()
        Me.Lbl_CW_CTIC_15 = New System.Windows.Forms.Label()
        Me.Txt_CW_CTIC_14 = New System.Windows.Forms.TextBox()
        Me.Lbl_CW_CTIC_14 = New System.Windows.Forms.Label()
        Me.Txt_CW_CTIC_13 = New System.Windows.Forms.TextBox()
        Me.Lbl_CW_CTIC_13 = New System.Windows.Forms.Label()
        Me.Btn_CW_CTIC_12 = New System.Windows.Forms.Button()
        Me.Lbl_CW_CTIC_12 = New System.Windows.Forms.Label()
        Me.Txt_CW_CTIC_12 = New System.Windows.Forms.TextBox()
        Me.Txt_CW_CTIC_11 = New System.Windows.Forms.TextBox()
        Me.Lbl_CW_CTIC_11 = New System.Windows.Forms.Label()
        Me.Btn_CW_CTIC_10 = New System.Windows.Forms.Button()
        Me.Lbl_CW_CTIC_10 = New System.Windows.Forms.Label()
        Me.Txt_CW_CTIC_10 = New System.Windows.Forms.TextBox()
        Me.Lbl_CW_CTIC_08_01 = New System.Windows.Forms.Label()
        Me.Txt_CW_CTIC_06 = New System.Windows.Forms.TextBox()
        Me.Cmb_CW_CarStyle = New System.Windows.Forms.ComboBox()
        Me.Txt_CW_CTIC_08 = New System.Windows.Forms.TextBox()
        Me.Txt_CW_CTIC_09 = New System.Windows.Forms.TextBox()
        Me.Txt_CW_CTIC_02 = New System.Windows.Forms.TextBox()
        Me.Txt_CW_CTIC_01 = New System.Windows.Forms.TextBox()
        Me.Txt_CW_CTIC_05 = New System.Windows.Forms.TextBox()
        Me.Txt_CW_CTIC_07 = New System.Windows.Forms.TextBox()
        Me.Txt_CW_CTIC_04 = New System.Windows.Forms.TextBox()
        Me.Txt_CW_CTIC_03 = New System.Windows.Forms.TextBox()
        Me.Lbl_CW_CTIC_06 = New System.Windows.Forms.Label()
        Me.Lbl_CW_CTIC_08 = New System.Windows.Forms.Label()
        Me.Lbl_CW_CTIC_09 = New System.Windows.Forms.Label()
        Me.Lbl_CW_CTIC_02 = New System.Windows.Forms.Label()
        Me.Lbl_CW_CTIC_01 = New System.Windows.Forms.Label()
        Me.Lbl_CW_CTIC_05 = New System.Windows.Forms.Label()
        Me.Lbl_CW_CTIC_07 = New System.Windows.Forms.Label()
        Me.Lbl_CW_CTIC_04 = New System.Windows.Forms.Label()
        Me.Lbl_CW_CTIC_03 = New System.Windows.Forms.Label()
        Me.GB_CW_KindQuantity = New NSDGroupBox.NSDGroupBox()
        Me.GB_CW_Destination = New NSDGroupBox.NSDGroupBox()
        Me.Cmb_CW_Destination = New System.Windows.Forms.ComboBox()
        Me.Txt_CW_D_DestinationName = New System.Windows.Forms.TextBox()
        Me.Txt_CW_D_Destination = New System.Windows.Forms.TextBox()
        Me.Lbl_CW_D_Destination = New System.Windows.Forms.Label()
        Me.Lbl_CW_KQ_K01 = New System.Windows.Forms.Label()
        Me.GB_CW_KQ_1 = New NSDGroupBox.NSDGroupBox()
        Me.Lbl_CW_KQ_K08 = New System.Windows.Forms.Label()
        Me.Lbl_CW_KQ_K07 = New System.Windows.Forms.Label()
        Me.Lbl_CW_KQ_K06 = New System.Windows.Forms.Label()
        Me.Lbl_CW_KQ_K05 = New System.Windows.Forms.Label()
        Me.Lbl_CW_KQ_K04 = New System.Windows.Forms.Label()
        Me.Lbl_CW_KQ_K03 = New System.Windows.Forms.Label()
        Me.Lbl_CW_KQ_K02 = New System.Windows.Forms.Label()
        Me.Txt_CW_KQ_N_07 = New System.Windows.Forms.TextBox()
        Me.Txt_CW_KQ_N_06 = New System.Windows.Forms.TextBox()
        Me.Txt_CW_KQ_V_07 = New System.Windows.Forms.TextBox()
        Me.Txt_CW_KQ_V_06 = New System.Windows.Forms.TextBox()
        Me.Txt_CW_KQ_V_05 = New System.Windows.Forms.TextBox()
        Me.Txt_CW_KQ_V_04 = New System.Windows.Forms.TextBox()
        Me.Txt_CW_KQ_V_03 = New System.Windows.Forms.TextBox()
        Me.Txt_CW_KQ_V_02 = New System.Windows.Forms.TextBox()
        Me.Txt_CW_KQ_V_01 = New System.Windows.Forms.TextBox()
        Me.Lbl_CW_KQ_07 = New System.Windows.Forms.Label()
        Me.Lbl_CW_KQ_06 = New System.Windows.Forms.Label()
        Me.Lbl_CW_KQ_05 = New System.Windows.Forms.Label()
        Me.Lbl_CW_KQ_04 = New System.Windows.Forms.Label()
        Me.Lbl_CW_KQ_03 = New System.Windows.Forms.Label()
        Me.Lbl_CW_KQ_02 = New System.Windows.Forms.Label()
        Me.Lbl_CW_KQ_01 = New System.Windows.Forms.Label()
        Me.Txt_CW_KQ_All = New System.Windows.Forms.TextBox()
        Me.Lbl_CW_KQ_All = New System.Windows.Forms.Label()
        Me.GB_CW_DischargeOfficePerson = New NSDGroupBox.NSDGroupBox()
        Me.Txt_CW_DOP_DPName2 = New System.Windows.Forms.TextBox()
        Me.Txt_CW_DOP_DPName1 = New System.Windows.Forms.TextBox()
        Me.Txt_CW_DOP_DPAddress2 = New System.Windows.Forms.TextBox()
        Me.Txt_CW_DOP_DPAddress1 = New System.Windows.Forms.TextBox()
        Me.Txt_CW_DOP_TelNo = New System.Windows.Forms.TextBox()
        Me.Txt_CW_DOP_EName = New System.Windows.Forms.TextBox()
        Me.Txt_CW_DOP_Address = New System.Windows.Forms.TextBox()
        Me.Txt_CW_DOP_Zip = New System.Windows.Forms.TextBox()
        Me.GB_CW_DenpyouCreater = New NSDGroupBox.NSDGroupBox()
        Me.Txt_CW_C_TelNo = New System.Windows.Forms.TextBox()
        Me.Txt_CW_C_Name = New System.Windows.Forms.TextBox()
        Me.Lbl_CW_DC_03 = New System.Windows.Forms.Label()
        Me.Lbl_CW_DC_02 = New System.Windows.Forms.Label()
        Me.LB_CW_DOP_08 = New System.Windows.Forms.Label()
        Me.LB_CW_DOP_07 = New System.Windows.Forms.Label()
        Me.LB_CW_DOP_05 = New System.Windows.Forms.Label()
        Me.LB_CW_DOP_03 = New System.Windows.Forms.Label()
        Me.LB_CW_DOP_02 = New System.Windows.Forms.Label()
        Me.LB_CW_DOP_01 = New System.Windows.Forms.Label()
        Me.GB_CW_Create = New NSDGroupBox.NSDGroupBox()
        Me.Btn_CW_CreateDate = New System.Windows.Forms.Button()
        Me.Lbl_CW_CreateDate = New System.Windows.Forms.Label()
        Me.Txt_CW_CreateDate = New System.Windows.Forms.TextBox()
        Me.GB_Manifest_ClericalWastes.SuspendLayout()
        Me.GB_CW_CTIC.SuspendLayout()
        Me.GB_CW_KindQuantity.SuspendLayout()
        Me.GB_CW_Destination.SuspendLayout()
        Me.GB_CW_KQ_1.SuspendLayout()
        Me.GB_CW_DischargeOfficePerson.SuspendLayout()
        Me.GB_CW_DenpyouCreater.SuspendLayout()
        Me.GB_CW_Create.SuspendLayout()
        Me.SuspendLayout()
        '
        'GB_Manifest_ClericalWastes
        '
        Me.GB_Manifest_ClericalWastes.BackColor = System.Drawing.SystemColors.Control
        Me.GB_Manifest_ClericalWastes.Border3D = False
        Me.GB_Manifest_ClericalWastes.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_Manifest_ClericalWastes.BorderColor = System.Drawing.Color.White
        Me.GB_Manifest_ClericalWastes.BorderStyle = System.Windows.Forms.ButtonBorderStyle.None
        Me.GB_Manifest_ClericalWastes.BorderWidth = 1
        Me.GB_Manifest_ClericalWastes.Controls.Add(Me.GB_CW_CTIC)
        Me.GB_Manifest_ClericalWastes.Controls.Add(Me.GB_CW_KindQuantity)
        Me.GB_Manifest_ClericalWastes.Controls.Add(Me.GB_CW_DischargeOfficePerson)
        Me.GB_Manifest_ClericalWastes.Controls.Add(Me.GB_CW_Create)
        Me.GB_Manifest_ClericalWastes.GBBackColor = System.Drawing.SystemColors.Control
        Me.GB_Manifest_ClericalWastes.Location = New System.Drawing.Point(12, 77)
        Me.GB_Manifest_ClericalWastes.Name = "GB_Manifest_ClericalWastes"
        Me.GB_Manifest_ClericalWastes.Size = New System.Drawing.Size(921, 579)
        Me.GB_Manifest_ClericalWastes.TabIndex = 1
        Me.GB_Manifest_ClericalWastes.TabStop = False
        Me.GB_Manifest_ClericalWastes.Text = "一般廃棄物管理票"
        Me.GB_Manifest_ClericalWastes.TextBackStyle = CType(4, NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle)
        '
        'GB_CW_CTIC
        '
        Me.GB_CW_CTIC.BackColor = System.Drawing.SystemColors.Control
        Me.GB_CW_CTIC.Border3D = False
        Me.GB_CW_CTIC.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_CTIC.BorderColor = System.Drawing.Color.White
        Me.GB_CW_CTIC.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_CTIC.BorderWidth = 1
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_15)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_15)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_14)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_14)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_13)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_13)
        Me.GB_CW_CTIC.Controls.Add(Me.Btn_CW_CTIC_12)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_12)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_12)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_11)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_11)
        Me.GB_CW_CTIC.Controls.Add(Me.Btn_CW_CTIC_10)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_10)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_10)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_08_01)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_06)
        Me.GB_CW_CTIC.Controls.Add(Me.Cmb_CW_CarStyle)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_08)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_09)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_02)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_01)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_05)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_07)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_04)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_03)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_06)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_08)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_09)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_02)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_01)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_05)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_07)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_04)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_03)
        Me.GB_CW_CTIC.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_CTIC.Location = New System.Drawing.Point(0, 397)
        Me.GB_CW_CTIC.Name = "GB_CW_CTIC"
        Me.GB_CW_CTIC.Size = New System.Drawing.Size(921, 174)
        Me.GB_CW_CTIC.TabIndex = 3
        Me.GB_CW_CTIC.TabStop = False
        Me.GB_CW_CTIC.Text = "収集・運搬業者"
        Me.GB_CW_CTIC.TextBackStyle = CType(4, NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle)
        '
        'Txt_CW_CTIC_15
        '
        Me.Txt_CW_CTIC_15.Location = New System.Drawing.Point(735, 149)
        Me.Txt_CW_CTIC_15.Name = "Txt_CW_CTIC_15"
        Me.Txt_CW_CTIC_15.Size = New System.Drawing.Size(142, 19)
        Me.Txt_CW_CTIC_15.TabIndex = 39
        '
        'Lbl_CW_CTIC_15
        '
        Me.Lbl_CW_CTIC_15.AutoSize = True
        Me.Lbl_CW_CTIC_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_15.Location = New System.Drawing.Point(613, 153)
        Me.Lbl_CW_CTIC_15.Name = "Lbl_CW_CTIC_15"
        Me.Lbl_CW_CTIC_15.Size = New System.Drawing.Size(54, 12)
        Me.Lbl_CW_CTIC_15.TabIndex = 38
        Me.Lbl_CW_CTIC_15.Text = "累計（Kg）"
        '
        'Txt_CW_CTIC_14
        '
        Me.Txt_CW_CTIC_14.Location = New System.Drawing.Point(735, 127)
        Me.Txt_CW_CTIC_14.Name = "Txt_CW_CTIC_14"
        Me.Txt_CW_CTIC_14.Size = New System.Drawing.Size(142, 19)
        Me.Txt_CW_CTIC_14.TabIndex = 37
        '
        'Lbl_CW_CTIC_14
        '
        Me.Lbl_CW_CTIC_14.AutoSize = True
        Me.Lbl_CW_CTIC_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_14.Location = New System.Drawing.Point(613, 131)
        Me.Lbl_CW_CTIC_14.Name = "Lbl_CW_CTIC_14"
        Me.Lbl_CW_CTIC_14.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CW_CTIC_14.TabIndex = 36
        Me.Lbl_CW_CTIC_14.Text = "累計（社）"
        '
        'Txt_CW_CTIC_13
        '
        Me.Txt_CW_CTIC_13.Location = New System.Drawing.Point(735, 106)
        Me.Txt_CW_CTIC_13.Name = "Txt_CW_CTIC_13"
        Me.Txt_CW_CTIC_13.Size = New System.Drawing.Size(142, 19)
        Me.Txt_CW_CTIC_13.TabIndex = 35
        '
        'Lbl_CW_CTIC_13
        '
        Me.Lbl_CW_CTIC_13.AutoSize = True
        Me.Lbl_CW_CTIC_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_13.Location = New System.Drawing.Point(613, 110)
        Me.Lbl_CW_CTIC_13.Name = "Lbl_CW_CTIC_13"
        Me.Lbl_CW_CTIC_13.Size = New System.Drawing.Size(101, 12)
        Me.Lbl_CW_CTIC_13.TabIndex = 34
        Me.Lbl_CW_CTIC_13.Text = "検印（排出事業者）"
        '
        'Btn_CW_CTIC_12
        '
        Me.Btn_CW_CTIC_12.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CW_CTIC_12.Image = My.Resources.Resources.T3
        Me.Btn_CW_CTIC_12.Location = New System.Drawing.Point(813, 81)
        Me.Btn_CW_CTIC_12.Name = "Btn_CW_CTIC_12"
        Me.Btn_CW_CTIC_12.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CW_CTIC_12.TabIndex = 33
        Me.Btn_CW_CTIC_12.TabStop = False
        Me.Btn_CW_CTIC_12.UseVisualStyleBackColor = True
        '
        'Lbl_CW_CTIC_12
        '
        Me.Lbl_CW_CTIC_12.AutoSize = True
        Me.Lbl_CW_CTIC_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_CW_CTIC_12.Location = New System.Drawing.Point(613, 84)
        Me.Lbl_CW_CTIC_12.Name = "Lbl_CW_CTIC_12"
        Me.Lbl_CW_CTIC_12.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_CW_CTIC_12.TabIndex = 31
        Me.Lbl_CW_CTIC_12.Text = "処理施設受入日"
        '
        'Txt_CW_CTIC_12
        '
        Me.Txt_CW_CTIC_12.Location = New System.Drawing.Point(735, 81)
        Me.Txt_CW_CTIC_12.Name = "Txt_CW_CTIC_12"
        Me.Txt_CW_CTIC_12.Size = New System.Drawing.Size(74, 19)
        Me.Txt_CW_CTIC_12.TabIndex = 32
        Me.Txt_CW_CTIC_12.Text = "9999/99/99"
        '
        'Txt_CW_CTIC_11
        '
        Me.Txt_CW_CTIC_11.Location = New System.Drawing.Point(735, 60)
        Me.Txt_CW_CTIC_11.Name = "Txt_CW_CTIC_11"
        Me.Txt_CW_CTIC_11.Size = New System.Drawing.Size(142, 19)
        Me.Txt_CW_CTIC_11.TabIndex = 30
        '
        'Lbl_CW_CTIC_11
        '
        Me.Lbl_CW_CTIC_11.AutoSize = True
        Me.Lbl_CW_CTIC_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_11.Location = New System.Drawing.Point(613, 64)
        Me.Lbl_CW_CTIC_11.Name = "Lbl_CW_CTIC_11"
        Me.Lbl_CW_CTIC_11.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_CW_CTIC_11.TabIndex = 29
        Me.Lbl_CW_CTIC_11.Text = "処理施設受入印"
        '
        'Btn_CW_CTIC_10
        '
        Me.Btn_CW_CTIC_10.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CW_CTIC_10.Image = My.Resources.Resources.T3
        Me.Btn_CW_CTIC_10.Location = New System.Drawing.Point(813, 35)
        Me.Btn_CW_CTIC_10.Name = "Btn_CW_CTIC_10"
        Me.Btn_CW_CTIC_10.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CW_CTIC_10.TabIndex = 28
        Me.Btn_CW_CTIC_10.TabStop = False
        Me.Btn_CW_CTIC_10.UseVisualStyleBackColor = True
        '
        'Lbl_CW_CTIC_10
        '
        Me.Lbl_CW_CTIC_10.AutoSize = True
        Me.Lbl_CW_CTIC_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_CW_CTIC_10.Location = New System.Drawing.Point(613, 38)
        Me.Lbl_CW_CTIC_10.Name = "Lbl_CW_CTIC_10"
        Me.Lbl_CW_CTIC_10.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_CW_CTIC_10.TabIndex = 26
        Me.Lbl_CW_CTIC_10.Text = "受領日"
        '
        'Txt_CW_CTIC_10
        '
        Me.Txt_CW_CTIC_10.Location = New System.Drawing.Point(735, 35)
        Me.Txt_CW_CTIC_10.Name = "Txt_CW_CTIC_10"
        Me.Txt_CW_CTIC_10.Size = New System.Drawing.Size(74, 19)
        Me.Txt_CW_CTIC_10.TabIndex = 27
        Me.Txt_CW_CTIC_10.Text = "9999/99/99"
        '
        'Lbl_CW_CTIC_08_01
        '
        Me.Lbl_CW_CTIC_08_01.AutoSize = True
        Me.Lbl_CW_CTIC_08_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_08_01.Location = New System.Drawing.Point(485, 71)
        Me.Lbl_CW_CTIC_08_01.Name = "Lbl_CW_CTIC_08_01"
        Me.Lbl_CW_CTIC_08_01.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_CTIC_08_01.TabIndex = 25
        Me.Lbl_CW_CTIC_08_01.Text = "Kg"
        '
        'Txt_CW_CTIC_06
        '
        Me.Txt_CW_CTIC_06.Location = New System.Drawing.Point(412, 18)
        Me.Txt_CW_CTIC_06.Name = "Txt_CW_CTIC_06"
        Me.Txt_CW_CTIC_06.Size = New System.Drawing.Size(15, 19)
        Me.Txt_CW_CTIC_06.TabIndex = 20
        Me.Txt_CW_CTIC_06.Text = "9"
        Me.Txt_CW_CTIC_06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cmb_CW_CarStyle
        '
        Me.Cmb_CW_CarStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_CW_CarStyle.FormattingEnabled = True
        Me.Cmb_CW_CarStyle.Location = New System.Drawing.Point(431, 18)
        Me.Cmb_CW_CarStyle.Name = "Cmb_CW_CarStyle"
        Me.Cmb_CW_CarStyle.Size = New System.Drawing.Size(116, 20)
        Me.Cmb_CW_CarStyle.TabIndex = 21
        Me.Cmb_CW_CarStyle.TabStop = False
        '
        'Txt_CW_CTIC_08
        '
        Me.Txt_CW_CTIC_08.Location = New System.Drawing.Point(412, 68)
        Me.Txt_CW_CTIC_08.Name = "Txt_CW_CTIC_08"
        Me.Txt_CW_CTIC_08.Size = New System.Drawing.Size(67, 19)
        Me.Txt_CW_CTIC_08.TabIndex = 7
        Me.Txt_CW_CTIC_08.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_CTIC_09
        '
        Me.Txt_CW_CTIC_09.Location = New System.Drawing.Point(735, 14)
        Me.Txt_CW_CTIC_09.Name = "Txt_CW_CTIC_09"
        Me.Txt_CW_CTIC_09.Size = New System.Drawing.Size(142, 19)
        Me.Txt_CW_CTIC_09.TabIndex = 15
        '
        'Txt_CW_CTIC_02
        '
        Me.Txt_CW_CTIC_02.Location = New System.Drawing.Point(83, 44)
        Me.Txt_CW_CTIC_02.Name = "Txt_CW_CTIC_02"
        Me.Txt_CW_CTIC_02.Size = New System.Drawing.Size(207, 19)
        Me.Txt_CW_CTIC_02.TabIndex = 13
        '
        'Txt_CW_CTIC_01
        '
        Me.Txt_CW_CTIC_01.Location = New System.Drawing.Point(83, 18)
        Me.Txt_CW_CTIC_01.Name = "Txt_CW_CTIC_01"
        Me.Txt_CW_CTIC_01.Size = New System.Drawing.Size(207, 19)
        Me.Txt_CW_CTIC_01.TabIndex = 11
        Me.Txt_CW_CTIC_01.Text = "架空県見本市例町1-2-3"
        '
        'Txt_CW_CTIC_05
        '
        Me.Txt_CW_CTIC_05.Location = New System.Drawing.Point(83, 131)
        Me.Txt_CW_CTIC_05.Name = "Txt_CW_CTIC_05"
        Me.Txt_CW_CTIC_05.Size = New System.Drawing.Size(59, 19)
        Me.Txt_CW_CTIC_05.TabIndex = 9
        '
        'Txt_CW_CTIC_07
        '
        Me.Txt_CW_CTIC_07.Location = New System.Drawing.Point(412, 42)
        Me.Txt_CW_CTIC_07.Name = "Txt_CW_CTIC_07"
        Me.Txt_CW_CTIC_07.Size = New System.Drawing.Size(135, 19)
        Me.Txt_CW_CTIC_07.TabIndex = 5
        '
        'Txt_CW_CTIC_04
        '
        Me.Txt_CW_CTIC_04.Location = New System.Drawing.Point(83, 101)
        Me.Txt_CW_CTIC_04.Name = "Txt_CW_CTIC_04"
        Me.Txt_CW_CTIC_04.Size = New System.Drawing.Size(135, 19)
        Me.Txt_CW_CTIC_04.TabIndex = 3
        '
        'Txt_CW_CTIC_03
        '
        Me.Txt_CW_CTIC_03.Location = New System.Drawing.Point(83, 73)
        Me.Txt_CW_CTIC_03.Name = "Txt_CW_CTIC_03"
        Me.Txt_CW_CTIC_03.Size = New System.Drawing.Size(26, 19)
        Me.Txt_CW_CTIC_03.TabIndex = 1
        Me.Txt_CW_CTIC_03.Text = "999"
        Me.Txt_CW_CTIC_03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_CW_CTIC_06
        '
        Me.Lbl_CW_CTIC_06.AutoSize = True
        Me.Lbl_CW_CTIC_06.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_06.Location = New System.Drawing.Point(347, 21)
        Me.Lbl_CW_CTIC_06.Name = "Lbl_CW_CTIC_06"
        Me.Lbl_CW_CTIC_06.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_CW_CTIC_06.TabIndex = 19
        Me.Lbl_CW_CTIC_06.Text = "車種"
        '
        'Lbl_CW_CTIC_08
        '
        Me.Lbl_CW_CTIC_08.AutoSize = True
        Me.Lbl_CW_CTIC_08.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_08.Location = New System.Drawing.Point(347, 73)
        Me.Lbl_CW_CTIC_08.Name = "Lbl_CW_CTIC_08"
        Me.Lbl_CW_CTIC_08.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CW_CTIC_08.TabIndex = 6
        Me.Lbl_CW_CTIC_08.Text = "車両重量"
        '
        'Lbl_CW_CTIC_09
        '
        Me.Lbl_CW_CTIC_09.AutoSize = True
        Me.Lbl_CW_CTIC_09.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_09.Location = New System.Drawing.Point(613, 18)
        Me.Lbl_CW_CTIC_09.Name = "Lbl_CW_CTIC_09"
        Me.Lbl_CW_CTIC_09.Size = New System.Drawing.Size(101, 12)
        Me.Lbl_CW_CTIC_09.TabIndex = 14
        Me.Lbl_CW_CTIC_09.Text = "受領印（許可業者）"
        '
        'Lbl_CW_CTIC_02
        '
        Me.Lbl_CW_CTIC_02.AutoSize = True
        Me.Lbl_CW_CTIC_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_02.Location = New System.Drawing.Point(12, 47)
        Me.Lbl_CW_CTIC_02.Name = "Lbl_CW_CTIC_02"
        Me.Lbl_CW_CTIC_02.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CW_CTIC_02.TabIndex = 12
        Me.Lbl_CW_CTIC_02.Text = "事業者名"
        '
        'Lbl_CW_CTIC_01
        '
        Me.Lbl_CW_CTIC_01.AutoSize = True
        Me.Lbl_CW_CTIC_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_01.Location = New System.Drawing.Point(12, 21)
        Me.Lbl_CW_CTIC_01.Name = "Lbl_CW_CTIC_01"
        Me.Lbl_CW_CTIC_01.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_CW_CTIC_01.TabIndex = 10
        Me.Lbl_CW_CTIC_01.Text = "住所"
        '
        'Lbl_CW_CTIC_05
        '
        Me.Lbl_CW_CTIC_05.AutoSize = True
        Me.Lbl_CW_CTIC_05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_05.Location = New System.Drawing.Point(12, 134)
        Me.Lbl_CW_CTIC_05.Name = "Lbl_CW_CTIC_05"
        Me.Lbl_CW_CTIC_05.Size = New System.Drawing.Size(65, 12)
        Me.Lbl_CW_CTIC_05.TabIndex = 8
        Me.Lbl_CW_CTIC_05.Text = "運転者 TEL"
        '
        'Lbl_CW_CTIC_07
        '
        Me.Lbl_CW_CTIC_07.AutoSize = True
        Me.Lbl_CW_CTIC_07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_07.Location = New System.Drawing.Point(347, 47)
        Me.Lbl_CW_CTIC_07.Name = "Lbl_CW_CTIC_07"
        Me.Lbl_CW_CTIC_07.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CW_CTIC_07.TabIndex = 4
        Me.Lbl_CW_CTIC_07.Text = "車両番号"
        '
        'Lbl_CW_CTIC_04
        '
        Me.Lbl_CW_CTIC_04.AutoSize = True
        Me.Lbl_CW_CTIC_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_04.Location = New System.Drawing.Point(12, 106)
        Me.Lbl_CW_CTIC_04.Name = "Lbl_CW_CTIC_04"
        Me.Lbl_CW_CTIC_04.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CW_CTIC_04.TabIndex = 2
        Me.Lbl_CW_CTIC_04.Text = "運転者名"
        '
        'Lbl_CW_CTIC_03
        '
        Me.Lbl_CW_CTIC_03.AutoSize = True
        Me.Lbl_CW_CTIC_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_03.Location = New System.Drawing.Point(12, 76)
        Me.Lbl_CW_CTIC_03.Name = "Lbl_CW_CTIC_03"
        Me.Lbl_CW_CTIC_03.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CW_CTIC_03.TabIndex = 0
        Me.Lbl_CW_CTIC_03.Text = "許可番号"
        '
        'GB_CW_KindQuantity
        '
        Me.GB_CW_KindQuantity.BackColor = System.Drawing.SystemColors.Control
        Me.GB_CW_KindQuantity.Border3D = False
        Me.GB_CW_KindQuantity.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_KindQuantity.BorderColor = System.Drawing.Color.White
        Me.GB_CW_KindQuantity.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_KindQuantity.BorderWidth = 1
        Me.GB_CW_KindQuantity.Controls.Add(Me.GB_CW_Destination)
        Me.GB_CW_KindQuantity.Controls.Add(Me.Lbl_CW_KQ_K01)
        Me.GB_CW_KindQuantity.Controls.Add(Me.GB_CW_KQ_1)
        Me.GB_CW_KindQuantity.Controls.Add(Me.Txt_CW_KQ_All)
        Me.GB_CW_KindQuantity.Controls.Add(Me.Lbl_CW_KQ_All)
        Me.GB_CW_KindQuantity.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_KindQuantity.Location = New System.Drawing.Point(474, 51)
        Me.GB_CW_KindQuantity.Name = "GB_CW_KindQuantity"
        Me.GB_CW_KindQuantity.Size = New System.Drawing.Size(447, 340)
        Me.GB_CW_KindQuantity.TabIndex = 2
        Me.GB_CW_KindQuantity.TabStop = False
        Me.GB_CW_KindQuantity.Text = "事務系一般廃棄物種類・量（㎏）"
        Me.GB_CW_KindQuantity.TextBackStyle = CType(4, NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle)
        '
        'GB_CW_Destination
        '
        Me.GB_CW_Destination.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_Destination.Border3D = False
        Me.GB_CW_Destination.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_Destination.BorderColor = System.Drawing.Color.White
        Me.GB_CW_Destination.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_Destination.BorderWidth = 1
        Me.GB_CW_Destination.Controls.Add(Me.Cmb_CW_Destination)
        Me.GB_CW_Destination.Controls.Add(Me.Txt_CW_D_DestinationName)
        Me.GB_CW_Destination.Controls.Add(Me.Txt_CW_D_Destination)
        Me.GB_CW_Destination.Controls.Add(Me.Lbl_CW_D_Destination)
        Me.GB_CW_Destination.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_Destination.Location = New System.Drawing.Point(17, 266)
        Me.GB_CW_Destination.Name = "GB_CW_Destination"
        Me.GB_CW_Destination.Size = New System.Drawing.Size(413, 65)
        Me.GB_CW_Destination.TabIndex = 19
        Me.GB_CW_Destination.TabStop = False
        Me.GB_CW_Destination.Text = "搬入先"
        Me.GB_CW_Destination.TextBackStyle = CType(4, NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle)
        '
        'Cmb_CW_Destination
        '
        Me.Cmb_CW_Destination.BackColor = System.Drawing.SystemColors.Window
        Me.Cmb_CW_Destination.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_CW_Destination.FormattingEnabled = True
        Me.Cmb_CW_Destination.Location = New System.Drawing.Point(92, 15)
        Me.Cmb_CW_Destination.Name = "Cmb_CW_Destination"
        Me.Cmb_CW_Destination.Size = New System.Drawing.Size(214, 20)
        Me.Cmb_CW_Destination.TabIndex = 19
        Me.Cmb_CW_Destination.TabStop = False
        '
        'Txt_CW_D_DestinationName
        '
        Me.Txt_CW_D_DestinationName.Location = New System.Drawing.Point(92, 39)
        Me.Txt_CW_D_DestinationName.Name = "Txt_CW_D_DestinationName"
        Me.Txt_CW_D_DestinationName.Size = New System.Drawing.Size(126, 19)
        Me.Txt_CW_D_DestinationName.TabIndex = 3
        Me.Txt_CW_D_DestinationName.Text = "99"
        Me.Txt_CW_D_DestinationName.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_D_Destination
        '
        Me.Txt_CW_D_Destination.Location = New System.Drawing.Point(62, 15)
        Me.Txt_CW_D_Destination.Name = "Txt_CW_D_Destination"
        Me.Txt_CW_D_Destination.Size = New System.Drawing.Size(21, 19)
        Me.Txt_CW_D_Destination.TabIndex = 1
        Me.Txt_CW_D_Destination.Text = "99"
        Me.Txt_CW_D_Destination.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_CW_D_Destination
        '
        Me.Lbl_CW_D_Destination.AutoSize = True
        Me.Lbl_CW_D_Destination.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_D_Destination.Location = New System.Drawing.Point(15, 18)
        Me.Lbl_CW_D_Destination.Name = "Lbl_CW_D_Destination"
        Me.Lbl_CW_D_Destination.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_CW_D_Destination.TabIndex = 0
        Me.Lbl_CW_D_Destination.Text = "搬入先"
        '
        'Lbl_CW_KQ_K01
        '
        Me.Lbl_CW_KQ_K01.AutoSize = True
        Me.Lbl_CW_KQ_K01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K01.Location = New System.Drawing.Point(330, 29)
        Me.Lbl_CW_KQ_K01.Name = "Lbl_CW_KQ_K01"
        Me.Lbl_CW_KQ_K01.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K01.TabIndex = 3
        Me.Lbl_CW_KQ_K01.Text = "Kg"
        '
        'GB_CW_KQ_1
        '
        Me.GB_CW_KQ_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_KQ_1.Border3D = False
        Me.GB_CW_KQ_1.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_KQ_1.BorderColor = System.Drawing.Color.White
        Me.GB_CW_KQ_1.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_KQ_1.BorderWidth = 1
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_K08)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_K07)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_K06)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_K05)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_K04)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_K03)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_K02)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_N_07)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_N_06)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_V_07)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_V_06)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_V_05)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_V_04)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_V_03)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_V_02)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_V_01)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_07)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_06)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_05)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_04)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_03)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_02)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_01)
        Me.GB_CW_KQ_1.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_KQ_1.Location = New System.Drawing.Point(17, 57)
        Me.GB_CW_KQ_1.Name = "GB_CW_KQ_1"
        Me.GB_CW_KQ_1.Size = New System.Drawing.Size(413, 198)
        Me.GB_CW_KQ_1.TabIndex = 0
        Me.GB_CW_KQ_1.TabStop = False
        Me.GB_CW_KQ_1.Text = "内　訳"
        Me.GB_CW_KQ_1.TextBackStyle = CType(4, NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle)
        '
        'Lbl_CW_KQ_K08
        '
        Me.Lbl_CW_KQ_K08.AutoSize = True
        Me.Lbl_CW_KQ_K08.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K08.Location = New System.Drawing.Point(313, 172)
        Me.Lbl_CW_KQ_K08.Name = "Lbl_CW_KQ_K08"
        Me.Lbl_CW_KQ_K08.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K08.TabIndex = 20
        Me.Lbl_CW_KQ_K08.Text = "Kg"
        '
        'Lbl_CW_KQ_K07
        '
        Me.Lbl_CW_KQ_K07.AutoSize = True
        Me.Lbl_CW_KQ_K07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K07.Location = New System.Drawing.Point(313, 147)
        Me.Lbl_CW_KQ_K07.Name = "Lbl_CW_KQ_K07"
        Me.Lbl_CW_KQ_K07.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K07.TabIndex = 17
        Me.Lbl_CW_KQ_K07.Text = "Kg"
        '
        'Lbl_CW_KQ_K06
        '
        Me.Lbl_CW_KQ_K06.AutoSize = True
        Me.Lbl_CW_KQ_K06.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K06.Location = New System.Drawing.Point(313, 122)
        Me.Lbl_CW_KQ_K06.Name = "Lbl_CW_KQ_K06"
        Me.Lbl_CW_KQ_K06.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K06.TabIndex = 14
        Me.Lbl_CW_KQ_K06.Text = "Kg"
        '
        'Lbl_CW_KQ_K05
        '
        Me.Lbl_CW_KQ_K05.AutoSize = True
        Me.Lbl_CW_KQ_K05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K05.Location = New System.Drawing.Point(313, 98)
        Me.Lbl_CW_KQ_K05.Name = "Lbl_CW_KQ_K05"
        Me.Lbl_CW_KQ_K05.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K05.TabIndex = 11
        Me.Lbl_CW_KQ_K05.Text = "Kg"
        '
        'Lbl_CW_KQ_K04
        '
        Me.Lbl_CW_KQ_K04.AutoSize = True
        Me.Lbl_CW_KQ_K04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K04.Location = New System.Drawing.Point(313, 73)
        Me.Lbl_CW_KQ_K04.Name = "Lbl_CW_KQ_K04"
        Me.Lbl_CW_KQ_K04.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K04.TabIndex = 8
        Me.Lbl_CW_KQ_K04.Text = "Kg"
        '
        'Lbl_CW_KQ_K03
        '
        Me.Lbl_CW_KQ_K03.AutoSize = True
        Me.Lbl_CW_KQ_K03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K03.Location = New System.Drawing.Point(313, 48)
        Me.Lbl_CW_KQ_K03.Name = "Lbl_CW_KQ_K03"
        Me.Lbl_CW_KQ_K03.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K03.TabIndex = 5
        Me.Lbl_CW_KQ_K03.Text = "Kg"
        '
        'Lbl_CW_KQ_K02
        '
        Me.Lbl_CW_KQ_K02.AutoSize = True
        Me.Lbl_CW_KQ_K02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K02.Location = New System.Drawing.Point(313, 25)
        Me.Lbl_CW_KQ_K02.Name = "Lbl_CW_KQ_K02"
        Me.Lbl_CW_KQ_K02.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K02.TabIndex = 2
        Me.Lbl_CW_KQ_K02.Text = "Kg"
        '
        'Txt_CW_KQ_N_07
        '
        Me.Txt_CW_KQ_N_07.Location = New System.Drawing.Point(59, 169)
        Me.Txt_CW_KQ_N_07.Name = "Txt_CW_KQ_N_07"
        Me.Txt_CW_KQ_N_07.Size = New System.Drawing.Size(84, 19)
        Me.Txt_CW_KQ_N_07.TabIndex = 26
        '
        'Txt_CW_KQ_N_06
        '
        Me.Txt_CW_KQ_N_06.Location = New System.Drawing.Point(59, 144)
        Me.Txt_CW_KQ_N_06.Name = "Txt_CW_KQ_N_06"
        Me.Txt_CW_KQ_N_06.Size = New System.Drawing.Size(84, 19)
        Me.Txt_CW_KQ_N_06.TabIndex = 22
        '
        'Txt_CW_KQ_V_07
        '
        Me.Txt_CW_KQ_V_07.Location = New System.Drawing.Point(244, 169)
        Me.Txt_CW_KQ_V_07.Name = "Txt_CW_KQ_V_07"
        Me.Txt_CW_KQ_V_07.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_V_07.TabIndex = 19
        Me.Txt_CW_KQ_V_07.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_KQ_V_06
        '
        Me.Txt_CW_KQ_V_06.Location = New System.Drawing.Point(244, 144)
        Me.Txt_CW_KQ_V_06.Name = "Txt_CW_KQ_V_06"
        Me.Txt_CW_KQ_V_06.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_V_06.TabIndex = 16
        Me.Txt_CW_KQ_V_06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_KQ_V_05
        '
        Me.Txt_CW_KQ_V_05.Location = New System.Drawing.Point(244, 119)
        Me.Txt_CW_KQ_V_05.Name = "Txt_CW_KQ_V_05"
        Me.Txt_CW_KQ_V_05.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_V_05.TabIndex = 13
        Me.Txt_CW_KQ_V_05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_KQ_V_04
        '
        Me.Txt_CW_KQ_V_04.Location = New System.Drawing.Point(244, 95)
        Me.Txt_CW_KQ_V_04.Name = "Txt_CW_KQ_V_04"
        Me.Txt_CW_KQ_V_04.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_V_04.TabIndex = 10
        Me.Txt_CW_KQ_V_04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_KQ_V_03
        '
        Me.Txt_CW_KQ_V_03.Location = New System.Drawing.Point(244, 70)
        Me.Txt_CW_KQ_V_03.Name = "Txt_CW_KQ_V_03"
        Me.Txt_CW_KQ_V_03.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_V_03.TabIndex = 7
        Me.Txt_CW_KQ_V_03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_KQ_V_02
        '
        Me.Txt_CW_KQ_V_02.Location = New System.Drawing.Point(244, 45)
        Me.Txt_CW_KQ_V_02.Name = "Txt_CW_KQ_V_02"
        Me.Txt_CW_KQ_V_02.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_V_02.TabIndex = 4
        Me.Txt_CW_KQ_V_02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_KQ_V_01
        '
        Me.Txt_CW_KQ_V_01.Location = New System.Drawing.Point(244, 22)
        Me.Txt_CW_KQ_V_01.Name = "Txt_CW_KQ_V_01"
        Me.Txt_CW_KQ_V_01.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_V_01.TabIndex = 1
        Me.Txt_CW_KQ_V_01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_CW_KQ_07
        '
        Me.Lbl_CW_KQ_07.AutoSize = True
        Me.Lbl_CW_KQ_07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_07.Location = New System.Drawing.Point(39, 172)
        Me.Lbl_CW_KQ_07.Name = "Lbl_CW_KQ_07"
        Me.Lbl_CW_KQ_07.Size = New System.Drawing.Size(119, 12)
        Me.Lbl_CW_KQ_07.TabIndex = 18
        Me.Lbl_CW_KQ_07.Text = "7 (　　　　　　　　　　　　)"
        '
        'Lbl_CW_KQ_06
        '
        Me.Lbl_CW_KQ_06.AutoSize = True
        Me.Lbl_CW_KQ_06.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_06.Location = New System.Drawing.Point(39, 147)
        Me.Lbl_CW_KQ_06.Name = "Lbl_CW_KQ_06"
        Me.Lbl_CW_KQ_06.Size = New System.Drawing.Size(119, 12)
        Me.Lbl_CW_KQ_06.TabIndex = 15
        Me.Lbl_CW_KQ_06.Text = "6 (　　　　　　　　　　　　)"
        '
        'Lbl_CW_KQ_05
        '
        Me.Lbl_CW_KQ_05.AutoSize = True
        Me.Lbl_CW_KQ_05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_05.Location = New System.Drawing.Point(39, 122)
        Me.Lbl_CW_KQ_05.Name = "Lbl_CW_KQ_05"
        Me.Lbl_CW_KQ_05.Size = New System.Drawing.Size(83, 12)
        Me.Lbl_CW_KQ_05.TabIndex = 12
        Me.Lbl_CW_KQ_05.Text = "5 大　型　ご　み"
        '
        'Lbl_CW_KQ_04
        '
        Me.Lbl_CW_KQ_04.AutoSize = True
        Me.Lbl_CW_KQ_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_04.Location = New System.Drawing.Point(39, 98)
        Me.Lbl_CW_KQ_04.Name = "Lbl_CW_KQ_04"
        Me.Lbl_CW_KQ_04.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_CW_KQ_04.TabIndex = 9
        Me.Lbl_CW_KQ_04.Text = "4 紙　　く　　ず"
        '
        'Lbl_CW_KQ_03
        '
        Me.Lbl_CW_KQ_03.AutoSize = True
        Me.Lbl_CW_KQ_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_03.Location = New System.Drawing.Point(39, 73)
        Me.Lbl_CW_KQ_03.Name = "Lbl_CW_KQ_03"
        Me.Lbl_CW_KQ_03.Size = New System.Drawing.Size(93, 12)
        Me.Lbl_CW_KQ_03.TabIndex = 6
        Me.Lbl_CW_KQ_03.Text = "3 刈草 ・  剪定枝"
        '
        'Lbl_CW_KQ_02
        '
        Me.Lbl_CW_KQ_02.AutoSize = True
        Me.Lbl_CW_KQ_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_02.Location = New System.Drawing.Point(39, 48)
        Me.Lbl_CW_KQ_02.Name = "Lbl_CW_KQ_02"
        Me.Lbl_CW_KQ_02.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_CW_KQ_02.TabIndex = 3
        Me.Lbl_CW_KQ_02.Text = "2 木　　く　　ず"
        '
        'Lbl_CW_KQ_01
        '
        Me.Lbl_CW_KQ_01.AutoSize = True
        Me.Lbl_CW_KQ_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_01.Location = New System.Drawing.Point(39, 25)
        Me.Lbl_CW_KQ_01.Name = "Lbl_CW_KQ_01"
        Me.Lbl_CW_KQ_01.Size = New System.Drawing.Size(79, 12)
        Me.Lbl_CW_KQ_01.TabIndex = 1
        Me.Lbl_CW_KQ_01.Text = "1 生　　ご　　み"
        '
        'Txt_CW_KQ_All
        '
        Me.Txt_CW_KQ_All.Location = New System.Drawing.Point(261, 26)
        Me.Txt_CW_KQ_All.Name = "Txt_CW_KQ_All"
        Me.Txt_CW_KQ_All.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_All.TabIndex = 1
        Me.Txt_CW_KQ_All.Text = "999999"
        Me.Txt_CW_KQ_All.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_CW_KQ_All
        '
        Me.Lbl_CW_KQ_All.AutoSize = True
        Me.Lbl_CW_KQ_All.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_All.Location = New System.Drawing.Point(59, 29)
        Me.Lbl_CW_KQ_All.Name = "Lbl_CW_KQ_All"
        Me.Lbl_CW_KQ_All.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_CW_KQ_All.TabIndex = 0
        Me.Lbl_CW_KQ_All.Text = "全体量"
        '
        'GB_CW_DischargeOfficePerson
        '
        Me.GB_CW_DischargeOfficePerson.BackColor = System.Drawing.SystemColors.Control
        Me.GB_CW_DischargeOfficePerson.Border3D = False
        Me.GB_CW_DischargeOfficePerson.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_DischargeOfficePerson.BorderColor = System.Drawing.Color.White
        Me.GB_CW_DischargeOfficePerson.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_DischargeOfficePerson.BorderWidth = 1
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.Txt_CW_DOP_DPName2)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.Txt_CW_DOP_DPName1)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.Txt_CW_DOP_DPAddress2)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.Txt_CW_DOP_DPAddress1)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.Txt_CW_DOP_TelNo)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.Txt_CW_DOP_EName)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.Txt_CW_DOP_Address)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.Txt_CW_DOP_Zip)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.GB_CW_DenpyouCreater)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.LB_CW_DOP_08)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.LB_CW_DOP_07)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.LB_CW_DOP_05)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.LB_CW_DOP_03)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.LB_CW_DOP_02)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.LB_CW_DOP_01)
        Me.GB_CW_DischargeOfficePerson.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_DischargeOfficePerson.Location = New System.Drawing.Point(0, 51)
        Me.GB_CW_DischargeOfficePerson.Name = "GB_CW_DischargeOfficePerson"
        Me.GB_CW_DischargeOfficePerson.Size = New System.Drawing.Size(458, 340)
        Me.GB_CW_DischargeOfficePerson.TabIndex = 1
        Me.GB_CW_DischargeOfficePerson.TabStop = False
        Me.GB_CW_DischargeOfficePerson.Text = "排　出　事　務　者"
        Me.GB_CW_DischargeOfficePerson.TextBackStyle = CType(4, NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle)
        '
        'Txt_CW_DOP_DPName2
        '
        Me.Txt_CW_DOP_DPName2.Location = New System.Drawing.Point(98, 198)
        Me.Txt_CW_DOP_DPName2.Name = "Txt_CW_DOP_DPName2"
        Me.Txt_CW_DOP_DPName2.Size = New System.Drawing.Size(348, 19)
        Me.Txt_CW_DOP_DPName2.TabIndex = 17
        '
        'Txt_CW_DOP_DPName1
        '
        Me.Txt_CW_DOP_DPName1.Location = New System.Drawing.Point(98, 171)
        Me.Txt_CW_DOP_DPName1.Name = "Txt_CW_DOP_DPName1"
        Me.Txt_CW_DOP_DPName1.Size = New System.Drawing.Size(348, 19)
        Me.Txt_CW_DOP_DPName1.TabIndex = 16
        '
        'Txt_CW_DOP_DPAddress2
        '
        Me.Txt_CW_DOP_DPAddress2.Location = New System.Drawing.Point(98, 146)
        Me.Txt_CW_DOP_DPAddress2.Name = "Txt_CW_DOP_DPAddress2"
        Me.Txt_CW_DOP_DPAddress2.Size = New System.Drawing.Size(348, 19)
        Me.Txt_CW_DOP_DPAddress2.TabIndex = 14
        '
        'Txt_CW_DOP_DPAddress1
        '
        Me.Txt_CW_DOP_DPAddress1.Location = New System.Drawing.Point(98, 123)
        Me.Txt_CW_DOP_DPAddress1.Name = "Txt_CW_DOP_DPAddress1"
        Me.Txt_CW_DOP_DPAddress1.Size = New System.Drawing.Size(348, 19)
        Me.Txt_CW_DOP_DPAddress1.TabIndex = 13
        Me.Txt_CW_DOP_DPAddress1.Text = "架空県見本市例町1-2-3"
        '
        'Txt_CW_DOP_TelNo
        '
        Me.Txt_CW_DOP_TelNo.Location = New System.Drawing.Point(98, 93)
        Me.Txt_CW_DOP_TelNo.Name = "Txt_CW_DOP_TelNo"
        Me.Txt_CW_DOP_TelNo.Size = New System.Drawing.Size(130, 19)
        Me.Txt_CW_DOP_TelNo.TabIndex = 9
        Me.Txt_CW_DOP_TelNo.Text = "000-000-0000 0000"
        '
        'Txt_CW_DOP_EName
        '
        Me.Txt_CW_DOP_EName.Location = New System.Drawing.Point(98, 68)
        Me.Txt_CW_DOP_EName.Name = "Txt_CW_DOP_EName"
        Me.Txt_CW_DOP_EName.Size = New System.Drawing.Size(348, 19)
        Me.Txt_CW_DOP_EName.TabIndex = 5
        '
        'Txt_CW_DOP_Address
        '
        Me.Txt_CW_DOP_Address.Location = New System.Drawing.Point(98, 43)
        Me.Txt_CW_DOP_Address.Name = "Txt_CW_DOP_Address"
        Me.Txt_CW_DOP_Address.Size = New System.Drawing.Size(348, 19)
        Me.Txt_CW_DOP_Address.TabIndex = 3
        Me.Txt_CW_DOP_Address.Text = "架空県見本市例町1-2-3"
        '
        'Txt_CW_DOP_Zip
        '
        Me.Txt_CW_DOP_Zip.Location = New System.Drawing.Point(98, 18)
        Me.Txt_CW_DOP_Zip.Name = "Txt_CW_DOP_Zip"
        Me.Txt_CW_DOP_Zip.Size = New System.Drawing.Size(59, 19)
        Me.Txt_CW_DOP_Zip.TabIndex = 1
        Me.Txt_CW_DOP_Zip.Text = "999-9999"
        '
        'GB_CW_DenpyouCreater
        '
        Me.GB_CW_DenpyouCreater.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_DenpyouCreater.Border3D = False
        Me.GB_CW_DenpyouCreater.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_DenpyouCreater.BorderColor = System.Drawing.Color.White
        Me.GB_CW_DenpyouCreater.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_DenpyouCreater.BorderWidth = 1
        Me.GB_CW_DenpyouCreater.Controls.Add(Me.Txt_CW_C_TelNo)
        Me.GB_CW_DenpyouCreater.Controls.Add(Me.Txt_CW_C_Name)
        Me.GB_CW_DenpyouCreater.Controls.Add(Me.Lbl_CW_DC_03)
        Me.GB_CW_DenpyouCreater.Controls.Add(Me.Lbl_CW_DC_02)
        Me.GB_CW_DenpyouCreater.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_DenpyouCreater.Location = New System.Drawing.Point(17, 248)
        Me.GB_CW_DenpyouCreater.Name = "GB_CW_DenpyouCreater"
        Me.GB_CW_DenpyouCreater.Size = New System.Drawing.Size(429, 77)
        Me.GB_CW_DenpyouCreater.TabIndex = 18
        Me.GB_CW_DenpyouCreater.TabStop = False
        Me.GB_CW_DenpyouCreater.Text = "伝票作成者"
        Me.GB_CW_DenpyouCreater.TextBackStyle = CType(4, NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle)
        '
        'Txt_CW_C_TelNo
        '
        Me.Txt_CW_C_TelNo.Location = New System.Drawing.Point(62, 41)
        Me.Txt_CW_C_TelNo.Name = "Txt_CW_C_TelNo"
        Me.Txt_CW_C_TelNo.Size = New System.Drawing.Size(267, 19)
        Me.Txt_CW_C_TelNo.TabIndex = 5
        '
        'Txt_CW_C_Name
        '
        Me.Txt_CW_C_Name.Location = New System.Drawing.Point(62, 18)
        Me.Txt_CW_C_Name.Name = "Txt_CW_C_Name"
        Me.Txt_CW_C_Name.Size = New System.Drawing.Size(267, 19)
        Me.Txt_CW_C_Name.TabIndex = 3
        '
        'Lbl_CW_DC_03
        '
        Me.Lbl_CW_DC_03.AutoSize = True
        Me.Lbl_CW_DC_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_DC_03.Location = New System.Drawing.Point(9, 46)
        Me.Lbl_CW_DC_03.Name = "Lbl_CW_DC_03"
        Me.Lbl_CW_DC_03.Size = New System.Drawing.Size(25, 12)
        Me.Lbl_CW_DC_03.TabIndex = 4
        Me.Lbl_CW_DC_03.Text = "TEL"
        '
        'Lbl_CW_DC_02
        '
        Me.Lbl_CW_DC_02.AutoSize = True
        Me.Lbl_CW_DC_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_DC_02.Location = New System.Drawing.Point(9, 21)
        Me.Lbl_CW_DC_02.Name = "Lbl_CW_DC_02"
        Me.Lbl_CW_DC_02.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_CW_DC_02.TabIndex = 2
        Me.Lbl_CW_DC_02.Text = "氏名"
        '
        'LB_CW_DOP_08
        '
        Me.LB_CW_DOP_08.AutoSize = True
        Me.LB_CW_DOP_08.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_CW_DOP_08.Location = New System.Drawing.Point(14, 178)
        Me.LB_CW_DOP_08.Name = "LB_CW_DOP_08"
        Me.LB_CW_DOP_08.Size = New System.Drawing.Size(77, 12)
        Me.LB_CW_DOP_08.TabIndex = 15
        Me.LB_CW_DOP_08.Text = "排出場所名称"
        '
        'LB_CW_DOP_07
        '
        Me.LB_CW_DOP_07.AutoSize = True
        Me.LB_CW_DOP_07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_CW_DOP_07.Location = New System.Drawing.Point(15, 126)
        Me.LB_CW_DOP_07.Name = "LB_CW_DOP_07"
        Me.LB_CW_DOP_07.Size = New System.Drawing.Size(77, 12)
        Me.LB_CW_DOP_07.TabIndex = 12
        Me.LB_CW_DOP_07.Text = "排出場所住所"
        '
        'LB_CW_DOP_05
        '
        Me.LB_CW_DOP_05.AutoSize = True
        Me.LB_CW_DOP_05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_CW_DOP_05.Location = New System.Drawing.Point(14, 96)
        Me.LB_CW_DOP_05.Name = "LB_CW_DOP_05"
        Me.LB_CW_DOP_05.Size = New System.Drawing.Size(25, 12)
        Me.LB_CW_DOP_05.TabIndex = 0
        Me.LB_CW_DOP_05.Text = "TEL"
        '
        'LB_CW_DOP_03
        '
        Me.LB_CW_DOP_03.AutoSize = True
        Me.LB_CW_DOP_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_CW_DOP_03.Location = New System.Drawing.Point(14, 71)
        Me.LB_CW_DOP_03.Name = "LB_CW_DOP_03"
        Me.LB_CW_DOP_03.Size = New System.Drawing.Size(53, 12)
        Me.LB_CW_DOP_03.TabIndex = 4
        Me.LB_CW_DOP_03.Text = "事業者名"
        '
        'LB_CW_DOP_02
        '
        Me.LB_CW_DOP_02.AutoSize = True
        Me.LB_CW_DOP_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_CW_DOP_02.Location = New System.Drawing.Point(14, 46)
        Me.LB_CW_DOP_02.Name = "LB_CW_DOP_02"
        Me.LB_CW_DOP_02.Size = New System.Drawing.Size(29, 12)
        Me.LB_CW_DOP_02.TabIndex = 2
        Me.LB_CW_DOP_02.Text = "住所"
        '
        'LB_CW_DOP_01
        '
        Me.LB_CW_DOP_01.AutoSize = True
        Me.LB_CW_DOP_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_CW_DOP_01.Location = New System.Drawing.Point(14, 21)
        Me.LB_CW_DOP_01.Name = "LB_CW_DOP_01"
        Me.LB_CW_DOP_01.Size = New System.Drawing.Size(17, 12)
        Me.LB_CW_DOP_01.TabIndex = 0
        Me.LB_CW_DOP_01.Text = "〒"
        '
        'GB_CW_Create
        '
        Me.GB_CW_Create.BackColor = System.Drawing.SystemColors.Control
        Me.GB_CW_Create.Border3D = False
        Me.GB_CW_Create.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_Create.BorderColor = System.Drawing.Color.White
        Me.GB_CW_Create.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_Create.BorderWidth = 1
        Me.GB_CW_Create.Controls.Add(Me.Btn_CW_CreateDate)
        Me.GB_CW_Create.Controls.Add(Me.Lbl_CW_CreateDate)
        Me.GB_CW_Create.Controls.Add(Me.Txt_CW_CreateDate)
        Me.GB_CW_Create.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_Create.Location = New System.Drawing.Point(0, 0)
        Me.GB_CW_Create.Name = "GB_CW_Create"
        Me.GB_CW_Create.Size = New System.Drawing.Size(458, 43)
        Me.GB_CW_Create.TabIndex = 0
        Me.GB_CW_Create.TabStop = False
        Me.GB_CW_Create.Text = "伝票作成"
        Me.GB_CW_Create.TextBackStyle = CType(4, NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle)
        '
        'Btn_CW_CreateDate
        '
        Me.Btn_CW_CreateDate.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CW_CreateDate.Image = My.Resources.Resources.T3
        Me.Btn_CW_CreateDate.Location = New System.Drawing.Point(123, 18)
        Me.Btn_CW_CreateDate.Name = "Btn_CW_CreateDate"
        Me.Btn_CW_CreateDate.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CW_CreateDate.TabIndex = 2
        Me.Btn_CW_CreateDate.TabStop = False
        Me.Btn_CW_CreateDate.UseVisualStyleBackColor = True
        '
        'Lbl_CW_CreateDate
        '
        Me.Lbl_CW_CreateDate.AutoSize = True
        Me.Lbl_CW_CreateDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CreateDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_CW_CreateDate.Location = New System.Drawing.Point(14, 21)
        Me.Lbl_CW_CreateDate.Name = "Lbl_CW_CreateDate"
        Me.Lbl_CW_CreateDate.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_CW_CreateDate.TabIndex = 0
        Me.Lbl_CW_CreateDate.Text = "日付"
        '
        'Txt_CW_CreateDate
        '
        Me.Txt_CW_CreateDate.Location = New System.Drawing.Point(49, 17)
        Me.Txt_CW_CreateDate.Name = "Txt_CW_CreateDate"
        Me.Txt_CW_CreateDate.Size = New System.Drawing.Size(74, 19)
        Me.Txt_CW_CreateDate.TabIndex = 1
        Me.Txt_CW_CreateDate.Text = "9999/99/99"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1072, 798)
        Me.Controls.Add(Me.GB_Manifest_ClericalWastes)
        Me.Name = "Form2"
        Me.Text = "Form2"
        Me.GB_Manifest_ClericalWastes.ResumeLayout(False)
        Me.GB_CW_CTIC.ResumeLayout(False)
        Me.GB_CW_CTIC.PerformLayout()
        Me.GB_CW_KindQuantity.ResumeLayout(False)
        Me.GB_CW_KindQuantity.PerformLayout()
        Me.GB_CW_Destination.ResumeLayout(False)
        Me.GB_CW_Destination.PerformLayout()
        Me.GB_CW_KQ_1.ResumeLayout(False)
        Me.GB_CW_KQ_1.PerformLayout()
        Me.GB_CW_DischargeOfficePerson.ResumeLayout(False)
        Me.GB_CW_DischargeOfficePerson.PerformLayout()
        Me.GB_CW_DenpyouCreater.ResumeLayout(False)
        Me.GB_CW_DenpyouCreater.PerformLayout()
        Me.GB_CW_Create.ResumeLayout(False)
        Me.GB_CW_Create.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GB_Manifest_ClericalWastes As NSDGroupBox.NSDGroupBox
    Friend WithEvents GB_CW_CTIC As NSDGroupBox.NSDGroupBox
    Friend WithEvents Txt_CW_CTIC_06 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_CW_CarStyle As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_CW_CTIC_08 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_CTIC_09 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_CTIC_02 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_CTIC_01 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_CTIC_05 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_CTIC_07 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_CTIC_04 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_CTIC_03 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_CW_CTIC_06 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CW_CTIC_08 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CW_CTIC_09 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CW_CTIC_02 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CW_CTIC_01 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CW_CTIC_05 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CW_CTIC_07 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CW_CTIC_04 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CW_CTIC_03 As System.Windows.Forms.Label
    Friend WithEvents GB_CW_KindQuantity As NSDGroupBox.NSDGroupBox
    Friend WithEvents Lbl_CW_KQ_K01 As System.Windows.Forms.Label
    Friend WithEvents GB_CW_KQ_1 As NSDGroupBox.NSDGroupBox
    Friend WithEvents Lbl_CW_KQ_K08 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CW_KQ_K07 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CW_KQ_K06 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CW_KQ_K05 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CW_KQ_K04 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CW_KQ_K03 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CW_KQ_K02 As System.Windows.Forms.Label
    Friend WithEvents Txt_CW_KQ_N_07 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_KQ_N_06 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_KQ_V_07 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_KQ_V_06 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_KQ_V_05 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_KQ_V_04 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_KQ_V_03 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_KQ_V_02 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_KQ_V_01 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_CW_KQ_07 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CW_KQ_06 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CW_KQ_05 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CW_KQ_04 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CW_KQ_03 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CW_KQ_02 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CW_KQ_01 As System.Windows.Forms.Label
    Friend WithEvents Txt_CW_KQ_All As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_CW_KQ_All As System.Windows.Forms.Label
    Friend WithEvents GB_CW_DischargeOfficePerson As NSDGroupBox.NSDGroupBox
    Friend WithEvents GB_CW_Destination As NSDGroupBox.NSDGroupBox
    Friend WithEvents Txt_CW_D_DestinationName As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_D_Destination As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_CW_D_Destination As System.Windows.Forms.Label
    Friend WithEvents Txt_CW_DOP_DPName2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_DOP_DPName1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_DOP_DPAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_DOP_DPAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_DOP_TelNo As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_DOP_EName As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_DOP_Address As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_DOP_Zip As System.Windows.Forms.TextBox
    Friend WithEvents GB_CW_DenpyouCreater As NSDGroupBox.NSDGroupBox
    Friend WithEvents Txt_CW_C_TelNo As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_C_Name As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_CW_DC_03 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CW_DC_02 As System.Windows.Forms.Label
    Friend WithEvents LB_CW_DOP_08 As System.Windows.Forms.Label
    Friend WithEvents LB_CW_DOP_07 As System.Windows.Forms.Label
    Friend WithEvents LB_CW_DOP_05 As System.Windows.Forms.Label
    Friend WithEvents LB_CW_DOP_03 As System.Windows.Forms.Label
    Friend WithEvents LB_CW_DOP_02 As System.Windows.Forms.Label
    Friend WithEvents LB_CW_DOP_01 As System.Windows.Forms.Label
    Friend WithEvents GB_CW_Create As NSDGroupBox.NSDGroupBox
    Friend WithEvents Btn_CW_CreateDate As System.Windows.Forms.Button
    Friend WithEvents Lbl_CW_CreateDate As System.Windows.Forms.Label
    Friend WithEvents Txt_CW_CreateDate As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_CW_Destination As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_CW_CTIC_10 As System.Windows.Forms.Button
    Friend WithEvents Lbl_CW_CTIC_10 As System.Windows.Forms.Label
    Friend WithEvents Txt_CW_CTIC_10 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_CW_CTIC_08_01 As System.Windows.Forms.Label
    Friend WithEvents Txt_CW_CTIC_15 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_CW_CTIC_15 As System.Windows.Forms.Label
    Friend WithEvents Txt_CW_CTIC_14 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_CW_CTIC_14 As System.Windows.Forms.Label
    Friend WithEvents Txt_CW_CTIC_13 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_CW_CTIC_13 As System.Windows.Forms.Label
    Friend WithEvents Btn_CW_CTIC_12 As System.Windows.Forms.Button
    Friend WithEvents Lbl_CW_CTIC_12 As System.Windows.Forms.Label
    Friend WithEvents Txt_CW_CTIC_12 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_CTIC_11 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_CW_CTIC_11 As System.Windows.Forms.Label
End Class

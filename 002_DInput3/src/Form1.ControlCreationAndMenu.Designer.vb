Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Txt_Transshipment_18 = New System.Windows.Forms.TextBox()
        Me.Txt_Transshipment_17 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_18 = New System.Windows.Forms.Label()
        Me.Lbl_Transshipment_17 = New System.Windows.Forms.Label()
        Me.Lbl_Transshipment_15 = New System.Windows.Forms.Label()
        Me.Lbl_Transshipment_14 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_19 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_16 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_16 = New System.Windows.Forms.TextBox()
        Me.Txt_Transshipment_15 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_13 = New System.Windows.Forms.Label()
        Me.GB_A_Transshipment_3 = New NSDGroupBox.NSDGroupBox()
        Me.Txt_Transshipment_14 = New System.Windows.Forms.TextBox()
        Me.Txt_Transshipment_13 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_12 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_12 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_11 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_11 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_10 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_10 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_9 = New System.Windows.Forms.Label()
        Me.GB_A_Transshipment_2 = New NSDGroupBox.NSDGroupBox()
        Me.Txt_Transshipment_9 = New System.Windows.Forms.TextBox()
        Me.Txt_Transshipment_8 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_8 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_7 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_7 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_6 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_6 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_5 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_5 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.GB_A_Transshipment_13 = New NSDGroupBox.NSDGroupBox()
        Me.Txt_Transshipment_59 = New System.Windows.Forms.TextBox()
        Me.Txt_Transshipment_58 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_48 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_57 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_47 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_56 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_46 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_55 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_45 = New System.Windows.Forms.Label()
        Me.GB_A_Transshipment_12 = New NSDGroupBox.NSDGroupBox()
        Me.Chk_Transshipment_10 = New System.Windows.Forms.CheckBox()
        Me.Chk_Transshipment_9 = New System.Windows.Forms.CheckBox()
        Me.Txt_Transshipment_54 = New System.Windows.Forms.TextBox()
        Me.Txt_Transshipment_53 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_44 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_52 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_43 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_51 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_42 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_50 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_41 = New System.Windows.Forms.Label()
        Me.GB_A_Transshipment_11 = New NSDGroupBox.NSDGroupBox()
        Me.Txt_Transshipment_49 = New System.Windows.Forms.TextBox()
        Me.Txt_Transshipment_48 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_40 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_47 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_39 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_46 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_38 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_45 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_37 = New System.Windows.Forms.Label()
        Me.GB_A_Transshipment_10 = New NSDGroupBox.NSDGroupBox()
        Me.Chk_Transshipment_8 = New System.Windows.Forms.CheckBox()
        Me.Chk_Transshipment_7 = New System.Windows.Forms.CheckBox()
        Me.Txt_Transshipment_44 = New System.Windows.Forms.TextBox()
        Me.Txt_Transshipment_43 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_36 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_42 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_35 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_41 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_34 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_40 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_33 = New System.Windows.Forms.Label()
        Me.GB_A_Transshipment_9 = New NSDGroupBox.NSDGroupBox()
        Me.Txt_Transshipment_39 = New System.Windows.Forms.TextBox()
        Me.Txt_Transshipment_38 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_32 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_37 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_31 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_36 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_30 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_35 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_29 = New System.Windows.Forms.Label()
        Me.GB_A_Transshipment_8 = New NSDGroupBox.NSDGroupBox()
        Me.Chk_Transshipment_6 = New System.Windows.Forms.CheckBox()
        Me.Chk_Transshipment_5 = New System.Windows.Forms.CheckBox()
        Me.Txt_Transshipment_34 = New System.Windows.Forms.TextBox()
        Me.Txt_Transshipment_33 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_28 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_32 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_27 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_31 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_26 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_30 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_25 = New System.Windows.Forms.Label()
        Me.GB_A_Transshipment_7 = New NSDGroupBox.NSDGroupBox()
        Me.Txt_Transshipment_29 = New System.Windows.Forms.TextBox()
        Me.Txt_Transshipment_28 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_24 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_27 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_23 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_26 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_22 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_25 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_21 = New System.Windows.Forms.Label()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.GB_A_Transshipment_19 = New NSDGroupBox.NSDGroupBox()
        Me.Txt_Transshipment_78 = New System.Windows.Forms.TextBox()
        Me.GB_A_Transshipment_18 = New NSDGroupBox.NSDGroupBox()
        Me.Lbl_Transshipment_65 = New System.Windows.Forms.Label()
        Me.Lbl_Transshipment_67 = New System.Windows.Forms.Label()
        Me.Lbl_Transshipment_66 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_77 = New System.Windows.Forms.TextBox()
        Me.Txt_Transshipment_76 = New System.Windows.Forms.TextBox()
        Me.GB_A_Transshipment_17 = New NSDGroupBox.NSDGroupBox()
        Me.Btn_Transshipment_6 = New System.Windows.Forms.Button()
        Me.Txt_Transshipment_75 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_64 = New System.Windows.Forms.Label()
        Me.Btn_Transshipment_5 = New System.Windows.Forms.Button()
        Me.Txt_Transshipment_74 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_63 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_73 = New System.Windows.Forms.TextBox()
        Me.Txt_Transshipment_72 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_62 = New System.Windows.Forms.Label()
        Me.Lbl_Transshipment_61 = New System.Windows.Forms.Label()
        Me.GB_A_Transshipment_16 = New NSDGroupBox.NSDGroupBox()
        Me.Txt_Transshipment_71 = New System.Windows.Forms.TextBox()
        Me.Btn_Transshipment_4 = New System.Windows.Forms.Button()
        Me.Txt_Transshipment_70 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_60 = New System.Windows.Forms.Label()
        Me.Lbl_Transshipment_59 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_69 = New System.Windows.Forms.TextBox()
        Me.Txt_Transshipment_68 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_58 = New System.Windows.Forms.Label()
        Me.Lbl_Transshipment_57 = New System.Windows.Forms.Label()
        Me.GB_A_Transshipment_15 = New NSDGroupBox.NSDGroupBox()
        Me.Txt_Transshipment_67 = New System.Windows.Forms.TextBox()
        Me.Btn_Transshipment_3 = New System.Windows.Forms.Button()
        Me.Txt_Transshipment_66 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_56 = New System.Windows.Forms.Label()
        Me.Lbl_Transshipment_55 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_65 = New System.Windows.Forms.TextBox()
        Me.Txt_Transshipment_64 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_54 = New System.Windows.Forms.Label()
        Me.Lbl_Transshipment_53 = New System.Windows.Forms.Label()
        Me.GB_A_Transshipment_14 = New NSDGroupBox.NSDGroupBox()
        Me.Txt_Transshipment_63 = New System.Windows.Forms.TextBox()
        Me.Btn_Transshipment_2 = New System.Windows.Forms.Button()
        Me.Txt_Transshipment_62 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_52 = New System.Windows.Forms.Label()
        Me.Lbl_Transshipment_51 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_61 = New System.Windows.Forms.TextBox()
        Me.Txt_Transshipment_60 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_50 = New System.Windows.Forms.Label()
        Me.Lbl_Transshipment_49 = New System.Windows.Forms.Label()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.GB_A_Transshipment_20 = New NSDGroupBox.NSDGroupBox()
        Me.P_Manifest_IndustrialWaste_A_Transshipment = New System.Windows.Forms.Panel()
        Me.Btn_Transshipment_11 = New System.Windows.Forms.Button()
        Me.Txt_Transshipment_83 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_72 = New System.Windows.Forms.Label()
        Me.Btn_Transshipment_10 = New System.Windows.Forms.Button()
        Me.Txt_Transshipment_82 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_71 = New System.Windows.Forms.Label()
        Me.Btn_Transshipment_9 = New System.Windows.Forms.Button()
        Me.Txt_Transshipment_81 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_70 = New System.Windows.Forms.Label()
        Me.Btn_Transshipment_8 = New System.Windows.Forms.Button()
        Me.Txt_Transshipment_80 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_69 = New System.Windows.Forms.Label()
        Me.Btn_Transshipment_7 = New System.Windows.Forms.Button()
        Me.Txt_Transshipment_79 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_68 = New System.Windows.Forms.Label()
        Me.GB_A_Transshipment_1 = New NSDGroupBox.NSDGroupBox()
        Me.Txt_Transshipment_2 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_2 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_4 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_4 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_3 = New System.Windows.Forms.TextBox()
        Me.Lbl_Transshipment_3 = New System.Windows.Forms.Label()
        Me.Btn_Transshipment_1 = New System.Windows.Forms.Button()
        Me.Lbl_Transshipment_1 = New System.Windows.Forms.Label()
        Me.Txt_Transshipment_1 = New System.Windows.Forms.TextBox()
        Me.GB_Manifest_IndustrialWaste_A_Nonstop = New NSDGroupBox.NSDGroupBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GB_A_Nonstop_1 = New NSDGroupBox.NSDGroupBox()
        Me.Txt_Nonstop_9 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_8 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_8 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_7 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_7 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_6 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_6 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_5 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_5 = New System.Windows.Forms.Label()
        Me.GB_A_Nonstop_2 = New NSDGroupBox.NSDGroupBox()
        Me.Txt_Nonstop_14 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_13 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_12 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_12 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_11 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_11 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_10 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_10 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_9 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GB_A_Nonstop_3 = New NSDGroupBox.NSDGroupBox()
        Me.GB_A_Nonstop_5 = New NSDGroupBox.NSDGroupBox()
        Me.Txt_Nonstop_20 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_19 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_18 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_17 = New System.Windows.Forms.TextBox()
        Me.Chk_IndustrialWaste_Kind2_22 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind2_21 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind2_20 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind2_19 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind2_18 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind2_17 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind2_16 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind2_15 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind2_14 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind2_13 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind2_12 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind2_11 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind2_10 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind2_9 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind2_8 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind2_7 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind2_6 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind2_5 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind2_4 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind2_3 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind2_2 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind2_1 = New System.Windows.Forms.CheckBox()
        Me.GB_A_Nonstop_4 = New NSDGroupBox.NSDGroupBox()
        Me.Txt_Nonstop_16 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_15 = New System.Windows.Forms.TextBox()
        Me.Chk_IndustrialWaste_Kind1_22 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind1_21 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind1_20 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind1_19 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind1_18 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind1_17 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind1_16 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind1_15 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind1_14 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind1_13 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind1_12 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind1_11 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind1_10 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind1_9 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind1_8 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind1_7 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind1_6 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind1_5 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind1_4 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind1_3 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind1_2 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind1_1 = New System.Windows.Forms.CheckBox()
        Me.Txt_Nonstop_32 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_31 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_30 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_18 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_29 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_28 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_17 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_27 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_26 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_16 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_25 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_15 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_24 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_23 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_14 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_22 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_21 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_13 = New System.Windows.Forms.Label()
        Me.Chk_IndustrialWaste_Kind2 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_Kind1 = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GB_A_Nonstop_6 = New NSDGroupBox.NSDGroupBox()
        Me.Lbl_Nonstop_20 = New System.Windows.Forms.Label()
        Me.Lbl_Nonstop_19 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_34 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_33 = New System.Windows.Forms.TextBox()
        Me.Chk_IndustrialWaste_2 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_1 = New System.Windows.Forms.CheckBox()
        Me.GB_A_Nonstop_7 = New NSDGroupBox.NSDGroupBox()
        Me.Lbl_Nonstop_23 = New System.Windows.Forms.Label()
        Me.Lbl_Nonstop_22 = New System.Windows.Forms.Label()
        Me.Lbl_Nonstop_21 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_37 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_36 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_35 = New System.Windows.Forms.TextBox()
        Me.Chk_IndustrialWaste_4 = New System.Windows.Forms.CheckBox()
        Me.Chk_IndustrialWaste_3 = New System.Windows.Forms.CheckBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GB_A_Nonstop_13 = New NSDGroupBox.NSDGroupBox()
        Me.Btn_Nonstop_4 = New System.Windows.Forms.Button()
        Me.Txt_Nonstop_65 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_47 = New System.Windows.Forms.Label()
        Me.Btn_Nonstop_3 = New System.Windows.Forms.Button()
        Me.Txt_Nonstop_64 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_46 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_63 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_62 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_45 = New System.Windows.Forms.Label()
        Me.Lbl_Nonstop_44 = New System.Windows.Forms.Label()
        Me.GB_A_Nonstop_11 = New NSDGroupBox.NSDGroupBox()
        Me.Txt_Nonstop_57 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_56 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_39 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_55 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_38 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_54 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_37 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_53 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_36 = New System.Windows.Forms.Label()
        Me.GB_A_Nonstop_10 = New NSDGroupBox.NSDGroupBox()
        Me.Txt_Nonstop_52 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_51 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_35 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_50 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_34 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_49 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_33 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_48 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_32 = New System.Windows.Forms.Label()
        Me.GB_A_Nonstop_9 = New NSDGroupBox.NSDGroupBox()
        Me.Txt_Nonstop_47 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_46 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_31 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_45 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_30 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_44 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_29 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_43 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_28 = New System.Windows.Forms.Label()
        Me.GB_A_Nonstop_8 = New NSDGroupBox.NSDGroupBox()
        Me.Txt_Nonstop_42 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_41 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_27 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_40 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_26 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_39 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_25 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_38 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_24 = New System.Windows.Forms.Label()
        Me.GB_A_Nonstop_14 = New NSDGroupBox.NSDGroupBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Lbl_Nonstop_50 = New System.Windows.Forms.Label()
        Me.Lbl_Nonstop_49 = New System.Windows.Forms.Label()
        Me.Lbl_Nonstop_48 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_68 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_67 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_66 = New System.Windows.Forms.TextBox()
        Me.GB_A_Nonstop_12 = New NSDGroupBox.NSDGroupBox()
        Me.Txt_Nonstop_61 = New System.Windows.Forms.TextBox()
        Me.Btn_Nonstop_2 = New System.Windows.Forms.Button()
        Me.Txt_Nonstop_60 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_43 = New System.Windows.Forms.Label()
        Me.Lbl_Nonstop_42 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_59 = New System.Windows.Forms.TextBox()
        Me.Txt_Nonstop_58 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_41 = New System.Windows.Forms.Label()
        Me.Lbl_Nonstop_40 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GB_A_Nonstop_15 = New NSDGroupBox.NSDGroupBox()
        Me.P_Manifest_IndustrialWaste_A_Nonstop = New System.Windows.Forms.Panel()
        Me.Btn_Nonstop_7 = New System.Windows.Forms.Button()
        Me.Txt_Nonstop_71 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_53 = New System.Windows.Forms.Label()
        Me.Btn_Nonstop_6 = New System.Windows.Forms.Button()
        Me.Txt_Nonstop_70 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_52 = New System.Windows.Forms.Label()
        Me.Btn_Nonstop_5 = New System.Windows.Forms.Button()
        Me.Txt_Nonstop_69 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_51 = New System.Windows.Forms.Label()
        Me.GB_Grant = New NSDGroupBox.NSDGroupBox()
        Me.Txt_Nonstop_2 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_2 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_4 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_4 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_3 = New System.Windows.Forms.TextBox()
        Me.Lbl_Nonstop_3 = New System.Windows.Forms.Label()
        Me.Btn_Nonstop_1 = New System.Windows.Forms.Button()
        Me.Lbl_Nonstop_1 = New System.Windows.Forms.Label()
        Me.Txt_Nonstop_1 = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        CType(Me.NUD_DispData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GB_Manifest_ClericalWastes.SuspendLayout()
        Me.GB_CW_CTIC.SuspendLayout()
        Me.GB_CW_KindQuantity.SuspendLayout()
        Me.GB_CW_Destination.SuspendLayout()
        Me.GB_CW_KQ_1.SuspendLayout()
        Me.GB_CW_DischargeOfficePerson.SuspendLayout()
        Me.GB_CW_DenpyouCreater.SuspendLayout()
        Me.GB_CW_Create.SuspendLayout()
        Me.GB_Manifest_IndustrialWaste_A_Nonstop2.SuspendLayout()
        Me.GB_Grant2.SuspendLayout()
        Me.TabControl2_1.SuspendLayout()
        Me.TabPage2_1.SuspendLayout()
        Me.GB_A_Nonstop2_1.SuspendLayout()
        Me.GB_A_Nonstop2_2.SuspendLayout()
        Me.TabPage2_2.SuspendLayout()
        Me.GB_A_Nonstop2_3.SuspendLayout()
        Me.GB_A_Nonstop2_5.SuspendLayout()
        Me.GB_A_Nonstop2_4.SuspendLayout()
        Me.TabPage2_3.SuspendLayout()
        Me.GB_A_Nonstop2_6.SuspendLayout()
        Me.GB_A_Nonstop2_7.SuspendLayout()
        Me.TabPage2_4.SuspendLayout()
        Me.GB_A_Nonstop2_13.SuspendLayout()
        Me.GB_A_Nonstop2_11.SuspendLayout()
        Me.GB_A_Nonstop2_10.SuspendLayout()
        Me.GB_A_Nonstop2_9.SuspendLayout()
        Me.GB_A_Nonstop2_8.SuspendLayout()
        Me.GB_A_Nonstop2_14.SuspendLayout()
        Me.GB_A_Nonstop2_12.SuspendLayout()
        Me.TabPage2_5.SuspendLayout()
        Me.GB_A_Nonstop2_15.SuspendLayout()
        Me.GB_Manifest_Wastes.SuspendLayout()
        Me.GB_CTIC.SuspendLayout()
        Me.GB_R.SuspendLayout()
        Me.GB_KindQuantity.SuspendLayout()
        Me.GB_KQ_1.SuspendLayout()
        Me.GB_DischargeOfficePerson.SuspendLayout()
        Me.GB_SIN.SuspendLayout()
        Me.GB_DenpyouCreater.SuspendLayout()
        Me.GB_Create.SuspendLayout()
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.GB_IWCR_Waste_4.SuspendLayout()
        Me.GB_IWCR_Waste_3.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.GB_IWCR_Waste_5.SuspendLayout()
        Me.GB_IWCR_Waste_10.SuspendLayout()
        Me.GB_IWCR_Waste_9.SuspendLayout()
        Me.GB_IWCR_Waste_8.SuspendLayout()
        Me.GB_IWCR_Waste_7.SuspendLayout()
        Me.GB_IWCR_Waste_6.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.GB_IWCR_Waste_12.SuspendLayout()
        Me.GB_IWCR_Waste_11.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.GB_IWCR_Waste_16.SuspendLayout()
        Me.GB_IWCR_Waste_14.SuspendLayout()
        Me.GB_IWCR_Waste_15.SuspendLayout()
        Me.GB_IWCR_Waste_13.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.GB_IWCR_Waste_24.SuspendLayout()
        Me.GB_IWCR_Waste_23.SuspendLayout()
        Me.GB_IWCR_Waste_22.SuspendLayout()
        Me.GB_IWCR_Waste_21.SuspendLayout()
        Me.GB_IWCR_Waste_17.SuspendLayout()
        Me.GB_IWCR_Waste_18.SuspendLayout()
        Me.GB_IWCR_Waste_20.SuspendLayout()
        Me.GB_IWCR_Waste_19.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.GB_IWCR_Waste_27.SuspendLayout()
        Me.GB_IWCR_Waste_26.SuspendLayout()
        Me.GB_IWCR_Waste_25.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        Me.GB_IWCR_Waste_28.SuspendLayout()
        Me.GB_IWCR_Waste_1.SuspendLayout()
        Me.GB_IWCR_Waste_2.SuspendLayout()
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GB_A_Transshipment_6.SuspendLayout()
        Me.GB_A_Transshipment_5.SuspendLayout()
        Me.GB_A_Transshipment_4.SuspendLayout()
        Me.GB_A_Transshipment_3.SuspendLayout()
        Me.GB_A_Transshipment_2.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GB_A_Transshipment_13.SuspendLayout()
        Me.GB_A_Transshipment_12.SuspendLayout()
        Me.GB_A_Transshipment_11.SuspendLayout()
        Me.GB_A_Transshipment_10.SuspendLayout()
        Me.GB_A_Transshipment_9.SuspendLayout()
        Me.GB_A_Transshipment_8.SuspendLayout()
        Me.GB_A_Transshipment_7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GB_A_Transshipment_19.SuspendLayout()
        Me.GB_A_Transshipment_18.SuspendLayout()
        Me.GB_A_Transshipment_17.SuspendLayout()
        Me.GB_A_Transshipment_16.SuspendLayout()
        Me.GB_A_Transshipment_15.SuspendLayout()
        Me.GB_A_Transshipment_14.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.GB_A_Transshipment_20.SuspendLayout()
        Me.GB_A_Transshipment_1.SuspendLayout()
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GB_A_Nonstop_1.SuspendLayout()
        Me.GB_A_Nonstop_2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GB_A_Nonstop_3.SuspendLayout()
        Me.GB_A_Nonstop_5.SuspendLayout()
        Me.GB_A_Nonstop_4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GB_A_Nonstop_6.SuspendLayout()
        Me.GB_A_Nonstop_7.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GB_A_Nonstop_13.SuspendLayout()
        Me.GB_A_Nonstop_11.SuspendLayout()
        Me.GB_A_Nonstop_10.SuspendLayout()
        Me.GB_A_Nonstop_9.SuspendLayout()
        Me.GB_A_Nonstop_8.SuspendLayout()
        Me.GB_A_Nonstop_14.SuspendLayout()
        Me.GB_A_Nonstop_12.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GB_A_Nonstop_15.SuspendLayout()
        Me.GB_Grant.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "伝票種類(&K)："
        '
        'Cmb_DenpyouKind
        '
        Me.Cmb_DenpyouKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_DenpyouKind.FormattingEnabled = True
        Me.Cmb_DenpyouKind.Location = New System.Drawing.Point(82, 26)
        Me.Cmb_DenpyouKind.Name = "Cmb_DenpyouKind"
        Me.Cmb_DenpyouKind.Size = New System.Drawing.Size(286, 20)
        Me.Cmb_DenpyouKind.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.Cmb_DenpyouKind)
        Me.Panel1.Controls.Add(Me.Btn_New)
        Me.Panel1.Controls.Add(Me.Btn_End)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Cmb_SettingFile)
        Me.Panel1.Controls.Add(Me.Lbl_DispDataCount)
        Me.Panel1.Controls.Add(Me.NUD_DispData)
        Me.Panel1.Controls.Add(Me.Lbl_DispData)
        Me.Panel1.Controls.Add(Me.Btn_ReadDataPrint)
        Me.Panel1.Controls.Add(Me.Btn_Print)
        Me.Panel1.Controls.Add(Me.Cmb_PrintPattern)
        Me.Panel1.Controls.Add(Me.Lbl_Pattern)
        Me.Panel1.Controls.Add(Me.Btn_ReadData)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 29)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(937, 49)
        Me.Panel1.TabIndex = 8
        '
        'Btn_New
        '
        Me.Btn_New.Location = New System.Drawing.Point(456, 0)
        Me.Btn_New.Name = "Btn_New"
        Me.Btn_New.Size = New System.Drawing.Size(59, 49)
        Me.Btn_New.TabIndex = 6
        Me.Btn_New.Text = "新規(&N)"
        Me.Btn_New.UseVisualStyleBackColor = True
        '
        'Btn_End
        '
        Me.Btn_End.Location = New System.Drawing.Point(872, 0)
        Me.Btn_End.Name = "Btn_End"
        Me.Btn_End.Size = New System.Drawing.Size(58, 49)
        Me.Btn_End.TabIndex = 13
        Me.Btn_End.Text = "閉じる(&X)"
        Me.Btn_End.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "設定名(&S)："
        '
        'Cmb_SettingFile
        '
        Me.Cmb_SettingFile.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_SettingFile.FormattingEnabled = True
        Me.Cmb_SettingFile.Location = New System.Drawing.Point(82, 1)
        Me.Cmb_SettingFile.Name = "Cmb_SettingFile"
        Me.Cmb_SettingFile.Size = New System.Drawing.Size(286, 20)
        Me.Cmb_SettingFile.TabIndex = 1
        '
        'Lbl_DispDataCount
        '
        Me.Lbl_DispDataCount.AutoSize = True
        Me.Lbl_DispDataCount.Location = New System.Drawing.Point(680, 30)
        Me.Lbl_DispDataCount.Name = "Lbl_DispDataCount"
        Me.Lbl_DispDataCount.Size = New System.Drawing.Size(35, 12)
        Me.Lbl_DispDataCount.TabIndex = 10
        Me.Lbl_DispDataCount.Text = "/9999"
        '
        'NUD_DispData
        '
        Me.NUD_DispData.Location = New System.Drawing.Point(624, 28)
        Me.NUD_DispData.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NUD_DispData.Name = "NUD_DispData"
        Me.NUD_DispData.Size = New System.Drawing.Size(50, 19)
        Me.NUD_DispData.TabIndex = 9
        Me.NUD_DispData.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_DispData
        '
        Me.Lbl_DispData.AutoSize = True
        Me.Lbl_DispData.Location = New System.Drawing.Point(633, 12)
        Me.Lbl_DispData.Name = "Lbl_DispData"
        Me.Lbl_DispData.Size = New System.Drawing.Size(57, 12)
        Me.Lbl_DispData.TabIndex = 8
        Me.Lbl_DispData.Text = "表示№(&D)"
        '
        'Btn_ReadDataPrint
        '
        Me.Btn_ReadDataPrint.Location = New System.Drawing.Point(776, 0)
        Me.Btn_ReadDataPrint.Name = "Btn_ReadDataPrint"
        Me.Btn_ReadDataPrint.Size = New System.Drawing.Size(95, 49)
        Me.Btn_ReadDataPrint.TabIndex = 12
        Me.Btn_ReadDataPrint.Text = "データ読込印刷"
        Me.Btn_ReadDataPrint.UseVisualStyleBackColor = True
        '
        'Btn_Print
        '
        Me.Btn_Print.Location = New System.Drawing.Point(716, 0)
        Me.Btn_Print.Name = "Btn_Print"
        Me.Btn_Print.Size = New System.Drawing.Size(58, 49)
        Me.Btn_Print.TabIndex = 11
        Me.Btn_Print.Text = "印刷(&P)"
        Me.Btn_Print.UseVisualStyleBackColor = True
        '
        'Cmb_PrintPattern
        '
        Me.Cmb_PrintPattern.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_PrintPattern.FormattingEnabled = True
        Me.Cmb_PrintPattern.Location = New System.Drawing.Point(372, 26)
        Me.Cmb_PrintPattern.Name = "Cmb_PrintPattern"
        Me.Cmb_PrintPattern.Size = New System.Drawing.Size(76, 20)
        Me.Cmb_PrintPattern.TabIndex = 5
        '
        'Lbl_Pattern
        '
        Me.Lbl_Pattern.AutoSize = True
        Me.Lbl_Pattern.Location = New System.Drawing.Point(372, 11)
        Me.Lbl_Pattern.Name = "Lbl_Pattern"
        Me.Lbl_Pattern.Size = New System.Drawing.Size(76, 12)
        Me.Lbl_Pattern.TabIndex = 4
        Me.Lbl_Pattern.Text = "パターン№(&A)："
        '
        'Btn_ReadData
        '
        Me.Btn_ReadData.Location = New System.Drawing.Point(519, 0)
        Me.Btn_ReadData.Name = "Btn_ReadData"
        Me.Btn_ReadData.Size = New System.Drawing.Size(99, 49)
        Me.Btn_ReadData.TabIndex = 7
        Me.Btn_ReadData.Text = "データ読込"
        Me.Btn_ReadData.UseVisualStyleBackColor = True
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.File_ToolStripMenuItem, Me.EditMenu, Me.TSMI_Visible, Me.Tool_ToolStripMenuItem1, Me.ToolStripMenuItem1})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(937, 24)
        Me.MenuStrip.TabIndex = 16
        Me.MenuStrip.Text = "MenuStrip1"
        '
        'File_ToolStripMenuItem
        '
        Me.File_ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_ReadDataLayoutFile, Me.TSMI_WriteDataLayoutFile, Me.ToolStripSeparator5, Me.TSMI_CommandLineBat, Me.ToolStripSeparator1, Me.TSMI_MoveFile, Me.ToolStripSeparator11, Me.TSMI_New, Me.TSMI_ReadData, Me.TSMI_Print, Me.TSMI_ReadDataAndPrint, Me.ToolStripSeparator2, Me.TSMI_End})
        Me.File_ToolStripMenuItem.Name = "File_ToolStripMenuItem"
        Me.File_ToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.File_ToolStripMenuItem.Text = "ファイル(&F)"
        '
        'TSMI_ReadDataLayoutFile
        '
        Me.TSMI_ReadDataLayoutFile.Name = "TSMI_ReadDataLayoutFile"
        Me.TSMI_ReadDataLayoutFile.Size = New System.Drawing.Size(256, 22)
        Me.TSMI_ReadDataLayoutFile.Text = "データレイアウトファイルの読込(&A)"
        '
        'TSMI_WriteDataLayoutFile
        '
        Me.TSMI_WriteDataLayoutFile.Name = "TSMI_WriteDataLayoutFile"
        Me.TSMI_WriteDataLayoutFile.Size = New System.Drawing.Size(256, 22)
        Me.TSMI_WriteDataLayoutFile.Text = "データレイアウトファイルの書込(&B)"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(253, 6)
        '
        'TSMI_CommandLineBat
        '
        Me.TSMI_CommandLineBat.Name = "TSMI_CommandLineBat"
        Me.TSMI_CommandLineBat.Size = New System.Drawing.Size(256, 22)
        Me.TSMI_CommandLineBat.Text = "コマンドライン用バッチファイルの作成(&C)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(253, 6)
        '
        'TSMI_MoveFile
        '
        Me.TSMI_MoveFile.Name = "TSMI_MoveFile"
        Me.TSMI_MoveFile.Size = New System.Drawing.Size(256, 22)
        Me.TSMI_MoveFile.Text = "読込データファイルの移動(&M)"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(253, 6)
        '
        'TSMI_New
        '
        Me.TSMI_New.Name = "TSMI_New"
        Me.TSMI_New.Size = New System.Drawing.Size(256, 22)
        Me.TSMI_New.Text = "新規(&N)"
        '
        'TSMI_ReadData
        '
        Me.TSMI_ReadData.Name = "TSMI_ReadData"
        Me.TSMI_ReadData.Size = New System.Drawing.Size(256, 22)
        Me.TSMI_ReadData.Text = "データ読込(&R)"
        '
        'TSMI_Print
        '
        Me.TSMI_Print.Name = "TSMI_Print"
        Me.TSMI_Print.Size = New System.Drawing.Size(256, 22)
        Me.TSMI_Print.Text = "印刷(&P)"
        '
        'TSMI_ReadDataAndPrint
        '
        Me.TSMI_ReadDataAndPrint.Name = "TSMI_ReadDataAndPrint"
        Me.TSMI_ReadDataAndPrint.Size = New System.Drawing.Size(256, 22)
        Me.TSMI_ReadDataAndPrint.Text = "データ読込印刷(&E)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(253, 6)
        '
        'TSMI_End
        '
        Me.TSMI_End.Name = "TSMI_End"
        Me.TSMI_End.Size = New System.Drawing.Size(256, 22)
        Me.TSMI_End.Text = "終了(&X)"
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Row_ToolStripMenuItem3, Me.Page_ToolStripMenuItem3, Me.RowPage_ToolStripSeparator1, Me.AddItem_ToolStripMenuItem, Me.SetItem_ToolStripMenuItem3, Me.DeleteItem_ToolStripMenuItem4, Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.ToolStripSeparator6, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator7, Me.SelectAllToolStripMenuItem})
        Me.EditMenu.Enabled = False
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(57, 20)
        Me.EditMenu.Text = "編集(&E)"
        Me.EditMenu.Visible = False
        '
        'Row_ToolStripMenuItem3
        '
        Me.Row_ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RowAdd_ToolStripMenuItem, Me.RowDelete_ToolStripMenuItem})
        Me.Row_ToolStripMenuItem3.Name = "Row_ToolStripMenuItem3"
        Me.Row_ToolStripMenuItem3.Size = New System.Drawing.Size(189, 22)
        Me.Row_ToolStripMenuItem3.Text = "データ"
        '
        'RowAdd_ToolStripMenuItem
        '
        Me.RowAdd_ToolStripMenuItem.Name = "RowAdd_ToolStripMenuItem"
        Me.RowAdd_ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.RowAdd_ToolStripMenuItem.Text = "挿入"
        '
        'RowDelete_ToolStripMenuItem
        '
        Me.RowDelete_ToolStripMenuItem.Name = "RowDelete_ToolStripMenuItem"
        Me.RowDelete_ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.RowDelete_ToolStripMenuItem.Text = "削除"
        '
        'Page_ToolStripMenuItem3
        '
        Me.Page_ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PageAdd_ToolStripMenuItem1, Me.PageDelete_ToolStripMenuItem1})
        Me.Page_ToolStripMenuItem3.Name = "Page_ToolStripMenuItem3"
        Me.Page_ToolStripMenuItem3.Size = New System.Drawing.Size(189, 22)
        Me.Page_ToolStripMenuItem3.Text = "ページ"
        '
        'PageAdd_ToolStripMenuItem1
        '
        Me.PageAdd_ToolStripMenuItem1.Name = "PageAdd_ToolStripMenuItem1"
        Me.PageAdd_ToolStripMenuItem1.Size = New System.Drawing.Size(98, 22)
        Me.PageAdd_ToolStripMenuItem1.Text = "追加"
        '
        'PageDelete_ToolStripMenuItem1
        '
        Me.PageDelete_ToolStripMenuItem1.Name = "PageDelete_ToolStripMenuItem1"
        Me.PageDelete_ToolStripMenuItem1.Size = New System.Drawing.Size(98, 22)
        Me.PageDelete_ToolStripMenuItem1.Text = "削除"
        '
        'RowPage_ToolStripSeparator1
        '
        Me.RowPage_ToolStripSeparator1.Name = "RowPage_ToolStripSeparator1"
        Me.RowPage_ToolStripSeparator1.Size = New System.Drawing.Size(186, 6)
        '
        'AddItem_ToolStripMenuItem
        '
        Me.AddItem_ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddBarcode_ToolStripMenuItem, Me.AddString_ToolStripMenuItem, Me.AddNo_ToolStripMenuItem, Me.AddPicture_ToolStripMenuItem})
        Me.AddItem_ToolStripMenuItem.Name = "AddItem_ToolStripMenuItem"
        Me.AddItem_ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.AddItem_ToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.AddItem_ToolStripMenuItem.Text = "項目の追加(&A)"
        '
        'AddBarcode_ToolStripMenuItem
        '
        Me.AddBarcode_ToolStripMenuItem.Name = "AddBarcode_ToolStripMenuItem"
        Me.AddBarcode_ToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AddBarcode_ToolStripMenuItem.Text = "バーコードの追加(&B)"
        '
        'AddString_ToolStripMenuItem
        '
        Me.AddString_ToolStripMenuItem.Name = "AddString_ToolStripMenuItem"
        Me.AddString_ToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AddString_ToolStripMenuItem.Text = "文字の追加(&S)"
        '
        'AddNo_ToolStripMenuItem
        '
        Me.AddNo_ToolStripMenuItem.Name = "AddNo_ToolStripMenuItem"
        Me.AddNo_ToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AddNo_ToolStripMenuItem.Text = "番号の追加(&N)"
        '
        'AddPicture_ToolStripMenuItem
        '
        Me.AddPicture_ToolStripMenuItem.Name = "AddPicture_ToolStripMenuItem"
        Me.AddPicture_ToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AddPicture_ToolStripMenuItem.Text = "画像の追加(&P)"
        '
        'SetItem_ToolStripMenuItem3
        '
        Me.SetItem_ToolStripMenuItem3.Enabled = False
        Me.SetItem_ToolStripMenuItem3.Name = "SetItem_ToolStripMenuItem3"
        Me.SetItem_ToolStripMenuItem3.Size = New System.Drawing.Size(189, 22)
        Me.SetItem_ToolStripMenuItem3.Text = "項目の設定(&S)"
        '
        'DeleteItem_ToolStripMenuItem4
        '
        Me.DeleteItem_ToolStripMenuItem4.Enabled = False
        Me.DeleteItem_ToolStripMenuItem4.Name = "DeleteItem_ToolStripMenuItem4"
        Me.DeleteItem_ToolStripMenuItem4.Size = New System.Drawing.Size(189, 22)
        Me.DeleteItem_ToolStripMenuItem4.Text = "項目の削除(&D)"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Image = CType(resources.GetObject("UndoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UndoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.UndoToolStripMenuItem.Text = "元に戻す(&U)"
        Me.UndoToolStripMenuItem.Visible = False
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Image = CType(resources.GetObject("RedoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RedoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
    End Sub

End Class

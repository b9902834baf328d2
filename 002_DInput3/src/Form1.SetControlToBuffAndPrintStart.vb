Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "NSD_Manifest 産業廃棄物管理票(A票) データセット"

    ''' <summary>
    ''' Copies the construction waste slip's controls into the record passed in, overwriting its
    ''' fields in place; date boxes go through GetDateTime.
    ''' </summary>
    Private Sub SetControlToBuff_NSDManifest_IndustrialWaste_Construction_Relation_Waste(ByRef ClsRef_IndustrialWaste_Construction_Relation_Waste As NSDSystemTable.NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info)
        '=================================================================================
        '機能   :産業廃棄物管理票(建設系)関係廃棄物データをセット
        'MOD START 2016/11/07 不具合修正
        Dim CultureBackup As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture
        ' CultureBackup is read before the Try so that the normal path and the catch both restore
        ' the same culture that was current on entry, whatever step fails later.
        Try
            ' CDate and IsDate in GetDateTime parse with the current culture, so switching to the
            ' invariant culture first makes every date field below parse the same way whatever the
            ' user's regional settings are.
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.InvariantCulture

            ' Item 3 of Cmb_DenpyouKind must hold this slip's NSD_DenpyouKindCtrlInfo; reordering
            ' the combo items makes this read another slip's controls, or the cast throws and the
            ' catch below runs.
            Dim loc_DenpyouKind As Integer = 3
            ' Every field below is tied to a fixed position in Cls_TextBox and Cls_CheckBox, so
            ' inserting or removing a control on this slip shifts every later mapping.
            Dim ClsDenpyou1 As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = CType(Cmb_DenpyouKind.Items.Item(loc_DenpyouKind), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
            ' Every value below is read through ClsDenpyou1, the control-info object taken from
            ' the combo, and not from form controls found by name. The record passed ByRef is
            ' written directly inside this With block, so the caller sees each assignment at once.
            With ClsRef_IndustrialWaste_Construction_Relation_Waste
                '認可
                .Date_GrantDay = GetDateTime(ClsDenpyou1.Cls_TextBox(0))
                ' Text values are copied exactly as typed, with no trimming, length check or
                ' parsing. An empty box stores an empty string in the record's field.
                .Str_GrantNo = ClsDenpyou1.Cls_TextBox(1).SetTextBox.Text
                .Str_GrantSyozoku = ClsDenpyou1.Cls_TextBox(2).SetTextBox.Text
                .Str_Tantousya_Name = ClsDenpyou1.Cls_TextBox(3).SetTextBox.Text
                .Str_ReferenceNo = ClsDenpyou1.Cls_TextBox(4).SetTextBox.Text
                .Str_GrantPriorConsultation = ClsDenpyou1.Cls_TextBox(5).SetTextBox.Text
                '交付者
                .Str_Entrepreneur_Name = ClsDenpyou1.Cls_TextBox(6).SetTextBox.Text
                ' The entrepreneur block (slots 6 to 10) and the office block (slots 11 to 15) use
                ' the same five-field order: name, zip code, address, second name, telephone.
                .Str_Entrepreneur_ZipCode = ClsDenpyou1.Cls_TextBox(7).SetTextBox.Text
                .Str_Entrepreneur_Address = ClsDenpyou1.Cls_TextBox(8).SetTextBox.Text
                .Str_Entrepreneur_Name2 = ClsDenpyou1.Cls_TextBox(9).SetTextBox.Text
                .Str_Entrepreneur_TelNo = ClsDenpyou1.Cls_TextBox(10).SetTextBox.Text
                .Str_Office_Name = ClsDenpyou1.Cls_TextBox(11).SetTextBox.Text
                .Str_Office_ZipCode = ClsDenpyou1.Cls_TextBox(12).SetTextBox.Text
                .Str_Office_Address = ClsDenpyou1.Cls_TextBox(13).SetTextBox.Text
                .Str_Office_Name2 = ClsDenpyou1.Cls_TextBox(14).SetTextBox.Text
                .Str_Office_TelNo = ClsDenpyou1.Cls_TextBox(15).SetTextBox.Text
                ' Text box 16 is not read; the unit comes from this combo's SelectedIndex instead,
                ' which is -1 when nothing is selected.
                .Int_IndustrialWaste_UnitNo = CStr(Cmb_IWCR_Waste_1.SelectedIndex)
                ' Stable-type items 01 to 08 pair check box n with text slot n+17 for the
                ' quantity. For example, StableType_05 reads check 4 and text 21, and
                ' StableType_08 reads check 7 and text 24.
                .Bln_IndustrialWaste_StableType_01 = ClsDenpyou1.Cls_CheckBox(0).SetCheckBox.Checked
                .Str_IndustrialWaste_StableType_01_Suu = ClsDenpyou1.Cls_TextBox(17).SetTextBox.Text
                .Bln_IndustrialWaste_StableType_02 = ClsDenpyou1.Cls_CheckBox(1).SetCheckBox.Checked
                .Str_IndustrialWaste_StableType_02_Suu = ClsDenpyou1.Cls_TextBox(18).SetTextBox.Text
                .Bln_IndustrialWaste_StableType_03 = ClsDenpyou1.Cls_CheckBox(2).SetCheckBox.Checked
                .Str_IndustrialWaste_StableType_03_Suu = ClsDenpyou1.Cls_TextBox(19).SetTextBox.Text
                .Bln_IndustrialWaste_StableType_04 = ClsDenpyou1.Cls_CheckBox(3).SetCheckBox.Checked
                .Str_IndustrialWaste_StableType_04_Suu = ClsDenpyou1.Cls_TextBox(20).SetTextBox.Text
                .Bln_IndustrialWaste_StableType_05 = ClsDenpyou1.Cls_CheckBox(4).SetCheckBox.Checked
                .Str_IndustrialWaste_StableType_05_Suu = ClsDenpyou1.Cls_TextBox(21).SetTextBox.Text
                .Bln_IndustrialWaste_StableType_06 = ClsDenpyou1.Cls_CheckBox(5).SetCheckBox.Checked
                .Str_IndustrialWaste_StableType_06_Suu = ClsDenpyou1.Cls_TextBox(22).SetTextBox.Text
                .Bln_IndustrialWaste_StableType_07 = ClsDenpyou1.Cls_CheckBox(6).SetCheckBox.Checked
                .Str_IndustrialWaste_StableType_07_Suu = ClsDenpyou1.Cls_TextBox(23).SetTextBox.Text
                .Bln_IndustrialWaste_StableType_08 = ClsDenpyou1.Cls_CheckBox(7).SetCheckBox.Checked
                .Str_IndustrialWaste_StableType_08_Suu = ClsDenpyou1.Cls_TextBox(24).SetTextBox.Text
                ' From item 09 on, each item has a name slot before its quantity slot, so the text
                ' index advances by two per item. Item 09 uses 25 and 26, and item 12 uses 31 and
                ' 32.
                .Bln_IndustrialWaste_StableType_09 = ClsDenpyou1.Cls_CheckBox(8).SetCheckBox.Checked
                .Str_IndustrialWaste_StableType_09_Name = ClsDenpyou1.Cls_TextBox(25).SetTextBox.Text
                .Str_IndustrialWaste_StableType_09_Suu = ClsDenpyou1.Cls_TextBox(26).SetTextBox.Text
                .Bln_IndustrialWaste_StableType_10 = ClsDenpyou1.Cls_CheckBox(9).SetCheckBox.Checked
                .Str_IndustrialWaste_StableType_10_Name = ClsDenpyou1.Cls_TextBox(27).SetTextBox.Text
                .Str_IndustrialWaste_StableType_10_Suu = ClsDenpyou1.Cls_TextBox(28).SetTextBox.Text
                .Bln_IndustrialWaste_StableType_11 = ClsDenpyou1.Cls_CheckBox(10).SetCheckBox.Checked
                .Str_IndustrialWaste_StableType_11_Name = ClsDenpyou1.Cls_TextBox(29).SetTextBox.Text
                .Str_IndustrialWaste_StableType_11_Suu = ClsDenpyou1.Cls_TextBox(30).SetTextBox.Text
                .Bln_IndustrialWaste_StableType_12 = ClsDenpyou1.Cls_CheckBox(11).SetCheckBox.Checked
                .Str_IndustrialWaste_StableType_12_Name = ClsDenpyou1.Cls_TextBox(31).SetTextBox.Text
                .Str_IndustrialWaste_StableType_12_Suu = ClsDenpyou1.Cls_TextBox(32).SetTextBox.Text
                ' Managed-type items 11 to 17 return to one text slot per check box, with text
                ' index = check index + 21. For example, check 12 pairs with text 33, and check 18
                ' pairs with text 39.
                .Bln_IndustrialWaste_ManagedType_11 = ClsDenpyou1.Cls_CheckBox(12).SetCheckBox.Checked
                .Str_IndustrialWaste_ManagedType_11_Suu = ClsDenpyou1.Cls_TextBox(33).SetTextBox.Text
                .Bln_IndustrialWaste_ManagedType_12 = ClsDenpyou1.Cls_CheckBox(13).SetCheckBox.Checked
                .Str_IndustrialWaste_ManagedType_12_Suu = ClsDenpyou1.Cls_TextBox(34).SetTextBox.Text
                .Bln_IndustrialWaste_ManagedType_13 = ClsDenpyou1.Cls_CheckBox(14).SetCheckBox.Checked
                .Str_IndustrialWaste_ManagedType_13_Suu = ClsDenpyou1.Cls_TextBox(35).SetTextBox.Text
                .Bln_IndustrialWaste_ManagedType_14 = ClsDenpyou1.Cls_CheckBox(15).SetCheckBox.Checked
                .Str_IndustrialWaste_ManagedType_14_Suu = ClsDenpyou1.Cls_TextBox(36).SetTextBox.Text
                .Bln_IndustrialWaste_ManagedType_15 = ClsDenpyou1.Cls_CheckBox(16).SetCheckBox.Checked
                .Str_IndustrialWaste_ManagedType_15_Suu = ClsDenpyou1.Cls_TextBox(37).SetTextBox.Text
                .Bln_IndustrialWaste_ManagedType_16 = ClsDenpyou1.Cls_CheckBox(17).SetCheckBox.Checked
                .Str_IndustrialWaste_ManagedType_16_Suu = ClsDenpyou1.Cls_TextBox(38).SetTextBox.Text
                .Bln_IndustrialWaste_ManagedType_17 = ClsDenpyou1.Cls_CheckBox(18).SetCheckBox.Checked
                .Str_IndustrialWaste_ManagedType_17_Suu = ClsDenpyou1.Cls_TextBox(39).SetTextBox.Text
                ' Managed-type items 18 to 20 again carry a name before the quantity: 40/41, 42/43
                ' and 44/45, on checks 19 to 21.
                .Bln_IndustrialWaste_ManagedType_18 = ClsDenpyou1.Cls_CheckBox(19).SetCheckBox.Checked
                .Str_IndustrialWaste_ManagedType_18_Name = ClsDenpyou1.Cls_TextBox(40).SetTextBox.Text
                .Str_IndustrialWaste_ManagedType_18_Suu = ClsDenpyou1.Cls_TextBox(41).SetTextBox.Text
                .Bln_IndustrialWaste_ManagedType_19 = ClsDenpyou1.Cls_CheckBox(20).SetCheckBox.Checked
                .Str_IndustrialWaste_ManagedType_19_Name = ClsDenpyou1.Cls_TextBox(42).SetTextBox.Text
                .Str_IndustrialWaste_ManagedType_19_Suu = ClsDenpyou1.Cls_TextBox(43).SetTextBox.Text
                .Bln_IndustrialWaste_ManagedType_20 = ClsDenpyou1.Cls_CheckBox(21).SetCheckBox.Checked
                .Str_IndustrialWaste_ManagedType_20_Name = ClsDenpyou1.Cls_TextBox(44).SetTextBox.Text
                .Str_IndustrialWaste_ManagedType_20_Suu = ClsDenpyou1.Cls_TextBox(45).SetTextBox.Text
                ' The managed-type total at slot 46 has no check box, and it is stored as typed.
                ' It is not computed from the item quantities read above.
                .Str_IndustrialWaste_ManagedType_Total_Suu = ClsDenpyou1.Cls_TextBox(46).SetTextBox.Text
                ' Specially managed item 21 has only a quantity (check 22, text 47). Items 22 to
                ' 26 each take a name and quantity pair, from 48/49 through 56/57, on checks 23 to
                ' 27.
                .Bln_IndustrialWaste_ManagesSpecially_21 = ClsDenpyou1.Cls_CheckBox(22).SetCheckBox.Checked
                .Str_IndustrialWaste_ManagesSpecially_21_Suu = ClsDenpyou1.Cls_TextBox(47).SetTextBox.Text
                .Bln_IndustrialWaste_ManagesSpecially_22 = ClsDenpyou1.Cls_CheckBox(23).SetCheckBox.Checked
                .Str_IndustrialWaste_ManagesSpecially_22_Name = ClsDenpyou1.Cls_TextBox(48).SetTextBox.Text
                .Str_IndustrialWaste_ManagesSpecially_22_Suu = ClsDenpyou1.Cls_TextBox(49).SetTextBox.Text
                .Bln_IndustrialWaste_ManagesSpecially_23 = ClsDenpyou1.Cls_CheckBox(24).SetCheckBox.Checked
                .Str_IndustrialWaste_ManagesSpecially_23_Name = ClsDenpyou1.Cls_TextBox(50).SetTextBox.Text
                .Str_IndustrialWaste_ManagesSpecially_23_Suu = ClsDenpyou1.Cls_TextBox(51).SetTextBox.Text
                .Bln_IndustrialWaste_ManagesSpecially_24 = ClsDenpyou1.Cls_CheckBox(25).SetCheckBox.Checked
                .Str_IndustrialWaste_ManagesSpecially_24_Name = ClsDenpyou1.Cls_TextBox(52).SetTextBox.Text
                .Str_IndustrialWaste_ManagesSpecially_24_Suu = ClsDenpyou1.Cls_TextBox(53).SetTextBox.Text
                .Bln_IndustrialWaste_ManagesSpecially_25 = ClsDenpyou1.Cls_CheckBox(26).SetCheckBox.Checked
                .Str_IndustrialWaste_ManagesSpecially_25_Name = ClsDenpyou1.Cls_TextBox(54).SetTextBox.Text
                .Str_IndustrialWaste_ManagesSpecially_25_Suu = ClsDenpyou1.Cls_TextBox(55).SetTextBox.Text
                .Bln_IndustrialWaste_ManagesSpecially_26 = ClsDenpyou1.Cls_CheckBox(27).SetCheckBox.Checked
                .Str_IndustrialWaste_ManagesSpecially_26_Name = ClsDenpyou1.Cls_TextBox(56).SetTextBox.Text
                .Str_IndustrialWaste_ManagesSpecially_26_Suu = ClsDenpyou1.Cls_TextBox(57).SetTextBox.Text
                ' Form options use checks 28 to 34. Options 1 to 3 are booleans only, and options
                ' 4 to 7 also carry a name in text slots 58 to 61.
                .Bln_IndustrialWaste_Form_1 = ClsDenpyou1.Cls_CheckBox(28).SetCheckBox.Checked
                .Bln_IndustrialWaste_Form_2 = ClsDenpyou1.Cls_CheckBox(29).SetCheckBox.Checked
                .Bln_IndustrialWaste_Form_3 = ClsDenpyou1.Cls_CheckBox(30).SetCheckBox.Checked
                .Bln_IndustrialWaste_Form_4 = ClsDenpyou1.Cls_CheckBox(31).SetCheckBox.Checked
                .Str_IndustrialWaste_Form_4_Name = ClsDenpyou1.Cls_TextBox(58).SetTextBox.Text
                .Bln_IndustrialWaste_Form_5 = ClsDenpyou1.Cls_CheckBox(32).SetCheckBox.Checked
                .Str_IndustrialWaste_Form_5_Name = ClsDenpyou1.Cls_TextBox(59).SetTextBox.Text
                .Bln_IndustrialWaste_Form_6 = ClsDenpyou1.Cls_CheckBox(33).SetCheckBox.Checked
                .Str_IndustrialWaste_Form_6_Name = ClsDenpyou1.Cls_TextBox(60).SetTextBox.Text
                .Bln_IndustrialWaste_Form_7 = ClsDenpyou1.Cls_CheckBox(34).SetCheckBox.Checked
                .Str_IndustrialWaste_Form_7_Name = ClsDenpyou1.Cls_TextBox(61).SetTextBox.Text
                ' Packing options use checks 35 to 41. Only options 5 to 7 carry a name, in text
                ' slots 62 to 64.
                .Bln_IndustrialWaste_Nisugata_1 = ClsDenpyou1.Cls_CheckBox(35).SetCheckBox.Checked
                .Bln_IndustrialWaste_Nisugata_2 = ClsDenpyou1.Cls_CheckBox(36).SetCheckBox.Checked
                .Bln_IndustrialWaste_Nisugata_3 = ClsDenpyou1.Cls_CheckBox(37).SetCheckBox.Checked
                .Bln_IndustrialWaste_Nisugata_4 = ClsDenpyou1.Cls_CheckBox(38).SetCheckBox.Checked
                .Bln_IndustrialWaste_Nisugata_5 = ClsDenpyou1.Cls_CheckBox(39).SetCheckBox.Checked
                .Str_IndustrialWaste_Nisugata_5_Name = ClsDenpyou1.Cls_TextBox(62).SetTextBox.Text
                .Bln_IndustrialWaste_Nisugata_6 = ClsDenpyou1.Cls_CheckBox(40).SetCheckBox.Checked
                .Str_IndustrialWaste_Nisugata_6_Name = ClsDenpyou1.Cls_TextBox(63).SetTextBox.Text
                .Bln_IndustrialWaste_Nisugata_7 = ClsDenpyou1.Cls_CheckBox(41).SetCheckBox.Checked
                .Str_IndustrialWaste_Nisugata_7_Name = ClsDenpyou1.Cls_TextBox(64).SetTextBox.Text
                ' Slot 65 is the last text slot read in strict sequence. From here on, some slots
                ' are skipped in favour of combo indexes.
                .Str_IntermediateTreatmentIndustrialWaste_Name = ClsDenpyou1.Cls_TextBox(65).SetTextBox.Text
                ' Text slots 66, 68, 73, 83, 105 and 107 are likewise not read; each is replaced
                ' by the SelectedIndex of one of Cmb_IWCR_Waste_2 to 7, and -1 is stored when a
                ' combo has no selection.
                .Int_IntermediateTreatmentIndustrialWaste_No = Cmb_IWCR_Waste_2.SelectedIndex
                ' The final disposal name comes from a text slot and its number from a separate
                ' combo. The two values are copied independently and are not checked against each
                ' other.
                .Str_PlaceFinalDisposal_Name = ClsDenpyou1.Cls_TextBox(67).SetTextBox.Text
                .Int_PlaceFinalDisposal_No = Cmb_IWCR_Waste_3.SelectedIndex
                ' Conveyance trustee 1 uses slots 69 to 78 and trustee 2 uses the same layout at
                ' 79 to 88, exactly ten apart. For example, CarNo is at 74 and 84, and the day is
                ' at 78 and 88.
                .Str_ConveyanceTrustee_1_ZipCode = ClsDenpyou1.Cls_TextBox(69).SetTextBox.Text
                .Str_ConveyanceTrustee_1_Address = ClsDenpyou1.Cls_TextBox(70).SetTextBox.Text
                .Str_ConveyanceTrustee_1_Name = ClsDenpyou1.Cls_TextBox(71).SetTextBox.Text
                .Str_ConveyanceTrustee_1_Tel = ClsDenpyou1.Cls_TextBox(72).SetTextBox.Text
                .Int_ConveyanceTrustee_1_No = Cmb_IWCR_Waste_4.SelectedIndex
                .Str_ConveyanceTrustee_1_CarNo = ClsDenpyou1.Cls_TextBox(74).SetTextBox.Text
                .Str_ConveyanceTrustee_1_CarKind = ClsDenpyou1.Cls_TextBox(75).SetTextBox.Text
                .Str_ConveyanceTrustee_1_Name1 = ClsDenpyou1.Cls_TextBox(76).SetTextBox.Text
                .Str_ConveyanceTrustee_1_Name2 = ClsDenpyou1.Cls_TextBox(77).SetTextBox.Text
                ' A blank or unreadable day box stores the default Date here, as GetDateTime
                ' returns for both cases.
                .Date_ConveyanceTrustee_1_Day = GetDateTime(ClsDenpyou1.Cls_TextBox(78))
                .Str_ConveyanceTrustee_2_ZipCode = ClsDenpyou1.Cls_TextBox(79).SetTextBox.Text
                .Str_ConveyanceTrustee_2_Address = ClsDenpyou1.Cls_TextBox(80).SetTextBox.Text
                .Str_ConveyanceTrustee_2_Name = ClsDenpyou1.Cls_TextBox(81).SetTextBox.Text
                .Str_ConveyanceTrustee_2_Tel = ClsDenpyou1.Cls_TextBox(82).SetTextBox.Text
                .Int_ConveyanceTrustee_2_No = Cmb_IWCR_Waste_5.SelectedIndex
                .Str_ConveyanceTrustee_2_CarNo = ClsDenpyou1.Cls_TextBox(84).SetTextBox.Text
                .Str_ConveyanceTrustee_2_CarKind = ClsDenpyou1.Cls_TextBox(85).SetTextBox.Text
                .Str_ConveyanceTrustee_2_Name1 = ClsDenpyou1.Cls_TextBox(86).SetTextBox.Text
                .Str_ConveyanceTrustee_2_Name2 = ClsDenpyou1.Cls_TextBox(87).SetTextBox.Text
                .Date_ConveyanceTrustee_2_Day = GetDateTime(ClsDenpyou1.Cls_TextBox(88))
                ' The office block reads zip code, address, name and telephone from slots 89 to
                ' 92, before its check boxes.
                .Str_ConveyanceTrustee_Office_ZipCode = ClsDenpyou1.Cls_TextBox(89).SetTextBox.Text
                .Str_ConveyanceTrustee_Office_Address = ClsDenpyou1.Cls_TextBox(90).SetTextBox.Text
                .Str_ConveyanceTrustee_Office_Name = ClsDenpyou1.Cls_TextBox(91).SetTextBox.Text
                .Str_ConveyanceTrustee_Office_Tel = ClsDenpyou1.Cls_TextBox(92).SetTextBox.Text
                ' Intermediate-treatment options use checks 42 to 49. Options 4 to 8 also carry a
                ' name in text slots 93 to 97, so check 45 pairs with text 93 and check 49 with
                ' text 97.
                .Bln_ConveyanceTrustee_Office_IntermediateTreatment_1 = ClsDenpyou1.Cls_CheckBox(42).SetCheckBox.Checked
                .Bln_ConveyanceTrustee_Office_IntermediateTreatment_2 = ClsDenpyou1.Cls_CheckBox(43).SetCheckBox.Checked
                .Bln_ConveyanceTrustee_Office_IntermediateTreatment_3 = ClsDenpyou1.Cls_CheckBox(44).SetCheckBox.Checked
                .Bln_ConveyanceTrustee_Office_IntermediateTreatment_4 = ClsDenpyou1.Cls_CheckBox(45).SetCheckBox.Checked
                .Str_ConveyanceTrustee_Office_IntermediateTreatment_4_Name = ClsDenpyou1.Cls_TextBox(93).SetTextBox.Text
                .Bln_ConveyanceTrustee_Office_IntermediateTreatment_5 = ClsDenpyou1.Cls_CheckBox(46).SetCheckBox.Checked
                .Str_ConveyanceTrustee_Office_IntermediateTreatment_5_Name = ClsDenpyou1.Cls_TextBox(94).SetTextBox.Text
                .Bln_ConveyanceTrustee_Office_IntermediateTreatment_6 = ClsDenpyou1.Cls_CheckBox(47).SetCheckBox.Checked
                .Str_ConveyanceTrustee_Office_IntermediateTreatment_6_Name = ClsDenpyou1.Cls_TextBox(95).SetTextBox.Text
                .Bln_ConveyanceTrustee_Office_IntermediateTreatment_7 = ClsDenpyou1.Cls_CheckBox(48).SetCheckBox.Checked
                .Str_ConveyanceTrustee_Office_IntermediateTreatment_7_Name = ClsDenpyou1.Cls_TextBox(96).SetTextBox.Text
                .Bln_ConveyanceTrustee_Office_IntermediateTreatment_8 = ClsDenpyou1.Cls_CheckBox(49).SetCheckBox.Checked
                .Str_ConveyanceTrustee_Office_IntermediateTreatment_8_Name = ClsDenpyou1.Cls_TextBox(97).SetTextBox.Text
                ' Final-disposal options on checks 50 to 52 are booleans only, with no text slot.
                .Bln_ConveyanceTrustee_Office_FinalDisposal_1 = ClsDenpyou1.Cls_CheckBox(50).SetCheckBox.Checked
                .Bln_ConveyanceTrustee_Office_FinalDisposal_2 = ClsDenpyou1.Cls_CheckBox(51).SetCheckBox.Checked
                .Bln_ConveyanceTrustee_Office_FinalDisposal_3 = ClsDenpyou1.Cls_CheckBox(52).SetCheckBox.Checked
                ' The disposal trustee reads slots 98 to 101. The transshipment block that follows
                ' reads only zip code, address and telephone, at 102 to 104.
                .Str_DisposalTrustee_ZipCode = ClsDenpyou1.Cls_TextBox(98).SetTextBox.Text
                .Str_DisposalTrustee_Address = ClsDenpyou1.Cls_TextBox(99).SetTextBox.Text
                .Str_DisposalTrustee_Name = ClsDenpyou1.Cls_TextBox(100).SetTextBox.Text
                .Str_DisposalTrustee_Tel = ClsDenpyou1.Cls_TextBox(101).SetTextBox.Text
                .Str_Transshipment_ZipCode = ClsDenpyou1.Cls_TextBox(102).SetTextBox.Text
                .Str_Transshipment_Address = ClsDenpyou1.Cls_TextBox(103).SetTextBox.Text
                .Str_Transshipment_Tel = ClsDenpyou1.Cls_TextBox(104).SetTextBox.Text
                .Int_Transshipment_No = Cmb_IWCR_Waste_6.SelectedIndex
                ' The transshipment quantity text at 106 is paired with a unit taken as the
                ' SelectedIndex of Cmb_IWCR_Waste_7, not from a text slot.
                .Str_Transshipment_Suu = ClsDenpyou1.Cls_TextBox(106).SetTextBox.Text
                .Int_Transshipment_UnitNo = Cmb_IWCR_Waste_7.SelectedIndex
                ' The two disposal commissions use three slots each, with the date last: 108 to
                ' 110 and 111 to 113.
                .Str_CommissionOfDisposal_1_Name1 = ClsDenpyou1.Cls_TextBox(108).SetTextBox.Text
                .Str_CommissionOfDisposal_1_Name2 = ClsDenpyou1.Cls_TextBox(109).SetTextBox.Text
                .Date_CommissionOfDisposal_1_Date = GetDateTime(ClsDenpyou1.Cls_TextBox(110))
                .Str_CommissionOfDisposal_2_Name1 = ClsDenpyou1.Cls_TextBox(111).SetTextBox.Text
                .Str_CommissionOfDisposal_2_Name2 = ClsDenpyou1.Cls_TextBox(112).SetTextBox.Text
                .Date_CommissionOfDisposal_2_Date = GetDateTime(ClsDenpyou1.Cls_TextBox(113))
                ' Unlike the other blocks, the final disposal block reads its date first (slot
                ' 114), then its name and two address lines at 115 to 117.
                .Date_ConveyanceTrustee_Office_FinalDisposal_Day = GetDateTime(ClsDenpyou1.Cls_TextBox(114))
                .Str_ConveyanceTrustee_Office_FinalDisposal_Name = ClsDenpyou1.Cls_TextBox(115).SetTextBox.Text
                .Str_ConveyanceTrustee_Office_FinalDisposal_Address1 = ClsDenpyou1.Cls_TextBox(116).SetTextBox.Text
                .Str_ConveyanceTrustee_Office_FinalDisposal_Address2 = ClsDenpyou1.Cls_TextBox(117).SetTextBox.Text
                ' Remarks 1 to 10 map to slots 118 to 127, so Str_Bikou_n reads slot n+117.
                .Str_Bikou_1 = ClsDenpyou1.Cls_TextBox(118).SetTextBox.Text
                .Str_Bikou_2 = ClsDenpyou1.Cls_TextBox(119).SetTextBox.Text
                .Str_Bikou_3 = ClsDenpyou1.Cls_TextBox(120).SetTextBox.Text
                .Str_Bikou_4 = ClsDenpyou1.Cls_TextBox(121).SetTextBox.Text
                .Str_Bikou_5 = ClsDenpyou1.Cls_TextBox(122).SetTextBox.Text
                .Str_Bikou_6 = ClsDenpyou1.Cls_TextBox(123).SetTextBox.Text
                .Str_Bikou_7 = ClsDenpyou1.Cls_TextBox(124).SetTextBox.Text
                .Str_Bikou_8 = ClsDenpyou1.Cls_TextBox(125).SetTextBox.Text
                .Str_Bikou_9 = ClsDenpyou1.Cls_TextBox(126).SetTextBox.Text
                .Str_Bikou_10 = ClsDenpyou1.Cls_TextBox(127).SetTextBox.Text
                ' The four collation checks each read a name slot and then a date slot, from
                ' 128/129 to 134/135. Slot 135 is the highest text index and check 52 the highest
                ' check index, so the control info must hold at least 136 text entries and 53
                ' check entries.
                .Str_CollationCheck_Date_B1_Name = ClsDenpyou1.Cls_TextBox(128).SetTextBox.Text
                .Date_CollationCheck_Date_B1 = GetDateTime(ClsDenpyou1.Cls_TextBox(129))
                .Str_CollationCheck_Date_B2_Name = ClsDenpyou1.Cls_TextBox(130).SetTextBox.Text
                .Date_CollationCheck_Date_B2 = GetDateTime(ClsDenpyou1.Cls_TextBox(131))
                .Str_CollationCheck_Date_D_Name = ClsDenpyou1.Cls_TextBox(132).SetTextBox.Text
                .Date_CollationCheck_Date_D = GetDateTime(ClsDenpyou1.Cls_TextBox(133))
                .Str_CollationCheck_Date_E_Name = ClsDenpyou1.Cls_TextBox(134).SetTextBox.Text
                .Date_CollationCheck_Date_E = GetDateTime(ClsDenpyou1.Cls_TextBox(135))
            End With
            ' This restore runs only when every assignment succeeded. The method has no Finally
            ' block, so the catch below repeats the restore for the failure path.
            System.Threading.Thread.CurrentThread.CurrentCulture = CultureBackup
        Catch ex As System.Exception
            ' If any step throws, the culture is put back and the error goes on to the caller, so
            ' fields assigned before the failing line already hold new values while later fields
            ' keep what the record had before.
            System.Threading.Thread.CurrentThread.CurrentCulture = CultureBackup
            ' A bare Throw rethrows the same exception with its original stack trace, so the
            ' caller sees the line inside the With block that failed.
            Throw
        End Try
        'MOD END 2016/11/07 不具合修正
    End Sub


    ''' <summary>
    ''' Copies the general waste slip's controls into the record passed in, overwriting its fields
    ''' in place; date boxes go through GetDateTime.
    ''' </summary>
    Private Sub SetControlToBuff_ManifestClericalWastes(ByRef ClsRef_ClericalWastes As NSDSystemTable.NSDTbl_Manifest_ClericalWastes_Info)
        '=================================================================================
        '機能   :一般廃棄物管理票データセット
        Dim CultureBackup As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture
        ' The saved culture is restored in the Finally block below, so this method needs only one
        ' restore line instead of one per path.
        Try
            ' Date slots 0, 33 and 35 go through GetDateTime, so the invariant culture is set
            ' before any of them is read.
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.InvariantCulture
            ' Item 5 of Cmb_DenpyouKind must hold the general waste slip's control info; the same
            ' position rule applies as for the construction slip.
            Dim loc_DenpyouKind As Integer = 5
            ' The cast throws InvalidCastException if item 5 holds another type, and reading Items
            ' throws if the combo has fewer than six entries. Either way, the exception leaves
            ' through the Finally block.
            Dim ClsDenpyou1 As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = CType(Cmb_DenpyouKind.Items.Item(loc_DenpyouKind), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)

            ' Only the fields assigned below are written. Any other field of the passed record
            ' keeps the value it had before the call.
            With ClsRef_ClericalWastes
                '認可
                .Date_GrantDay = GetDateTime(ClsDenpyou1.Cls_TextBox(0))
                '交付者
                .Str_DischargeEntrepreneur_ZipCode = ClsDenpyou1.Cls_TextBox(1).SetTextBox.Text
                ' Slots 1, 2 and 4 fill the discharge entrepreneur's zip code, address and
                ' telephone, while slot 3 goes to Str_Entrepreneur_Name.
                .Str_DischargeEntrepreneur_Address = ClsDenpyou1.Cls_TextBox(2).SetTextBox.Text
                .Str_Entrepreneur_Name = ClsDenpyou1.Cls_TextBox(3).SetTextBox.Text
                .Str_DischargeEntrepreneur_TelNo = ClsDenpyou1.Cls_TextBox(4).SetTextBox.Text
                .Str_DischargeEntrepreneur_Place_Address1 = ClsDenpyou1.Cls_TextBox(5).SetTextBox.Text
                .Str_DischargeEntrepreneur_Place_Address2 = ClsDenpyou1.Cls_TextBox(6).SetTextBox.Text
                .Str_Office_Name = ClsDenpyou1.Cls_TextBox(7).SetTextBox.Text
                .Str_Office_Name2 = ClsDenpyou1.Cls_TextBox(8).SetTextBox.Text
                .Str_Tantousya_Name = ClsDenpyou1.Cls_TextBox(9).SetTextBox.Text
                .Str_Create_TelNo = ClsDenpyou1.Cls_TextBox(10).SetTextBox.Text
                ' The total quantity at slot 11 is stored as typed. It is not summed from the
                ' per-item quantities at slots 12 to 20.
                .Str_Total_Quantity = ClsDenpyou1.Cls_TextBox(11).SetTextBox.Text
                .Str_RawGarbageWaste_Quantity = ClsDenpyou1.Cls_TextBox(12).SetTextBox.Text
                .Str_TreeWaste_Quantity = ClsDenpyou1.Cls_TextBox(13).SetTextBox.Text
                .Str_GrassWaste_Quantity = ClsDenpyou1.Cls_TextBox(14).SetTextBox.Text
                .Str_WastePaper_Quantity = ClsDenpyou1.Cls_TextBox(15).SetTextBox.Text
                .Str_LargeGarbageWaste_Quantity = ClsDenpyou1.Cls_TextBox(16).SetTextBox.Text
                ' Items 6 and 7 each use two slots, quantity then value: 17/18 and 19/20.
                .Str_6_Quantity = ClsDenpyou1.Cls_TextBox(17).SetTextBox.Text
                .Str_6_Quantity_Value = ClsDenpyou1.Cls_TextBox(18).SetTextBox.Text
                .Str_7_Quantity = ClsDenpyou1.Cls_TextBox(19).SetTextBox.Text
                .Str_7_Quantity_Value = ClsDenpyou1.Cls_TextBox(20).SetTextBox.Text
                '収集・運搬
                .Str_Collection_ZipNo = ClsDenpyou1.Cls_TextBox(23).SetTextBox.Text
                ' The collection block reads slots 23 to 25, 27, 28, 30 and 31, then 22 and 26 at
                ' the end. Slots 21 and 29 are not read by this method. Each line reads a distinct
                ' slot, so the order of these assignments does not change the result.
                .Str_Collection_Addres = ClsDenpyou1.Cls_TextBox(24).SetTextBox.Text
                .Str_Collection_Name = ClsDenpyou1.Cls_TextBox(25).SetTextBox.Text
                .Str_Collection_Driver = ClsDenpyou1.Cls_TextBox(27).SetTextBox.Text
                .Str_Collection_Driver_TelNo = ClsDenpyou1.Cls_TextBox(28).SetTextBox.Text
                ' Car style and destination are stored as combo SelectedIndex values, -1 when
                ' nothing is selected.
                .Int_Collection_CarStyle = Cmb_CW_CarStyle.SelectedIndex
                .Str_Collection_CarNo = ClsDenpyou1.Cls_TextBox(30).SetTextBox.Text
                .Str_Car_Quantity = ClsDenpyou1.Cls_TextBox(31).SetTextBox.Text
                .Int_Collection_Destination = Cmb_CW_Destination.SelectedIndex
                ' The destination name comes from text slot 22, while the destination number above
                ' comes from Cmb_CW_Destination. The two are stored independently.
                .Str_Collection_DestinationName = ClsDenpyou1.Cls_TextBox(22).SetTextBox.Text
                .Str_Collection_PermissionNumber = ClsDenpyou1.Cls_TextBox(26).SetTextBox.Text
                '処分
                .Str_Receipt_Name = ClsDenpyou1.Cls_TextBox(32).SetTextBox.Text
                ' The receipt and processing dates (slots 33 and 35) both go through GetDateTime,
                ' so a blank or unreadable box stores the default Date.
                .Date_Receipt_Day = GetDateTime(ClsDenpyou1.Cls_TextBox(33))
                .Str_Processing_Facility_Name = ClsDenpyou1.Cls_TextBox(34).SetTextBox.Text
                .Date_Processing_Facility_Day = GetDateTime(ClsDenpyou1.Cls_TextBox(35))
                .Str_SealOfApproval_Name = ClsDenpyou1.Cls_TextBox(36).SetTextBox.Text
                .Str_Cumulative = ClsDenpyou1.Cls_TextBox(37).SetTextBox.Text
                ' Slot 38 is the highest index read and no check boxes are used, so this slip's
                ' control info needs at least 39 text entries.
                .Str_Cumulative_Quantity = ClsDenpyou1.Cls_TextBox(38).SetTextBox.Text
            End With
        Catch ex As System.Exception
            ' This catch only rethrows, so the exception reaches the caller unchanged after the
            ' Finally block has restored the culture.
            Throw
        Finally
            ' The culture is restored here whether the copy finished or threw, and the exception
            ' goes on to the caller; a failure leaves the record partly updated.
            System.Threading.Thread.CurrentThread.CurrentCulture = CultureBackup
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Returns Nothing, which for a Date is its default value (midnight, 1 January of year 1), both
    ''' when the box is empty and when the text is not a date, so callers cannot tell a blank field
    ''' from an unreadable one.
    ''' </summary>
    Private Function GetDateTime(ByRef CTextBox As NSDTextBox) As Date
        '=====================================================================
        '機能:文字列を日付に変換
        '引数:CTextBox：コントロール
        '戻値:日付
        Dim RtnDate As Date = Nothing
        ' Only the wrapped SetTextBox's Text is read. The ByRef argument is never reassigned, so
        ' the caller's reference is left as it was.
        With CTextBox.SetTextBox
            ' A Nothing or empty Text is handled here, before IsDate is called.
            If String.IsNullOrEmpty(.Text) = True Then
                ' This matches the initial value of RtnDate, so this branch returns the same
                ' default Date as unreadable text.
                RtnDate = Nothing
            Else
                ' IsDate is checked first so that unreadable text gives the default Date instead
                ' of CDate throwing; with the invariant culture set by the callers, 03/04 plus a
                ' year is read month first, as 4 March.
                If IsDate(.Text) = True Then
                    ' CDate is reached only for text that IsDate accepted, under the same current
                    ' culture, so this call is not expected to throw. Any time part in the text is
                    ' kept in the returned value.
                    RtnDate = CDate(.Text)
                Else
                    ' Text that IsDate rejects gives the default Date rather than an exception, so
                    ' the callers' field copying continues past a bad date box.
                    RtnDate = Nothing
                End If
            End If
        End With
        ' Callers store this straight into Date fields. Code that needs to know whether a date was
        ' entered must compare the field with the default Date value.
        Return RtnDate
    End Function

    ''' <summary>
    ''' Prepares one page. It may replace ClsRef_DKind with the run info's object and sets both
    ''' flags for the caller. Exceptions are swallowed, so if a throw happens before the flags are
    ''' reset, they keep whatever the caller passed in.
    ''' </summary>
    Private Sub PrintPage_Start(ByVal sender As System.Object, ByRef e As System.Drawing.Printing.PrintPageEventArgs, ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, ByRef BlnRef_NetPrint As Boolean, ByRef BlnRef_UseSampleData As Boolean)
        '========================================================================
        '機能:印刷初期設定
        '引数:sender：
        '   :ClsRef_DKind:印刷する帳票の情報
        '戻値:なし
        Try
            '--------------------------------------
            '印刷実行を確定します
            If (Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Obj_Info IsNot Nothing) Then
                ' The run info's object takes precedence over the caller's slip info when one is
                ' set; otherwise the caller's value is used unchanged.
                ClsRef_DKind = CType(Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Obj_Info, NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
            End If

            'プレビュー作成
            PrintPreview_Picture(e, Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind), ClsRef_DKind)

            ' Both flags are cleared before the mode check, so a mode not listed below, or a
            ' failure inside the Select, leaves them False.
            BlnRef_NetPrint = False
            ' UseSampleData stays False in printer mode and in any mode not listed in the Select,
            ' because only the preview and settings-check branches set it.
            BlnRef_UseSampleData = False

            ' The mode is read from the same run-info entry, indexed by IntCls_DenpyouKind, that
            ' may have replaced ClsRef_DKind above. The slip info and the mode therefore come from
            ' one entry.
            Select Case Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Int_Mode
                ' In printer mode, the setting is found in Cls_Printer_SettingInfoList by
                ' Cls_RunInfo.Int_PatternNo. When Bln_PrintUnitOneData is True, the branch is
                ' empty: the counter does not change and NetPrint stays False.
                Case = NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_PrinterPrint
                    '--------------------------------------
                    '伝票ごとに印刷する場合は
                    '次のページへ進みます(設定で選択可能)
                    If ClsRef_DKind.Cls_Printer_SettingInfoList(ClsRef_DKind.Cls_RunInfo.Int_PatternNo).Bln_PrintUnitOneData = True Then
                    Else
                        ' Checking for Nothing before Count keeps a missing read list from
                        ' throwing; that case simply skips the page advance.
                        If ClsRef_DKind.Cls_ReadData IsNot Nothing Then
                            ' As a worked example, if IntCls_PrintPageNo is 2 and there is at
                            ' least one read row, it becomes 3, NUD_DispData shows 3, and NetPrint
                            ' is returned True.
                            If ClsRef_DKind.Cls_ReadData.Count > 0 Then
                                ' The counter advances only in printer mode, when not printing one
                                ' data item per unit, and when there is at least one read row; a
                                ' Nothing or empty Cls_ReadData leaves the page number and
                                ' NetPrint untouched.
                                IntCls_PrintPageNo += 1
                                ' NumericUpDown throws when Value is outside Minimum to Maximum;
                                ' the counter has already been incremented by then, and NetPrint
                                ' stays False because the catch swallows the error.
                                NUD_DispData.Value = IntCls_PrintPageNo
                                ' NetPrint is True only on this path; every other path leaves it
                                ' False.
                                BlnRef_NetPrint = True
                            End If
                        End If
                    End If

                ' In preview mode, NetPrint keeps the False set above, and only the sample-data
                ' flag is taken from the run info.
                Case = NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_PrintPreview
                    ' A preview uses sample data only when the run info asks for it.
                    BlnRef_UseSampleData = Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Bln_PrintPreviewDataSample

                ' In settings-check mode, NetPrint also stays False, so neither this path nor
                ' preview ever advances the page counter.
                Case = NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_SettingCheck
                    ' A settings check always prints with sample data, whatever the run info says.
                    BlnRef_UseSampleData = True
            End Select

        Catch ex As System.Exception

        End Try

    End Sub


End Class

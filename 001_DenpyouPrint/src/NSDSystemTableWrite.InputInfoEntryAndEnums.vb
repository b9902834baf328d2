' Defines an XML-serializable record that describes how one input field is shown and checked, and
' the enums that give each form's text boxes and check boxes fixed index positions. Each
' *_TextIndex enum numbers its controls from 0 in declaration order. Each one then ends with the
' alias members StartIndex, MaxIndex, TextBoxCount and CheckBoxCount, which state that form's
' range and control counts. NSD_MAX_INDEX_STYLE names which of those three figures is wanted. The
' record's fields hold the control-kind, link-style and special-style enums, so a saved field
' description keeps these settings when it round-trips through XmlSerializer.
Imports System.Xml.Serialization

Partial Public Class NSDSystemTableWrite
    Implements IDisposable

    ''' <summary>
    ''' The stored XML uses the root name ENT and the element names N00 to N17, not the field names.
    ''' Renaming a field therefore leaves saved data readable, but changing an XmlElement name or
    ''' Order does not. Once any member carries Order, XmlSerializer requires Order on every
    ''' serialized member, so a new field needs the next pair, N18 with Order 18.
    ''' </summary>
    <XmlRoot("ENT")>
    Public Class NSDTableItemInputInfo_Entry
        'データベースコントロール
        <XmlElement("N00", Order:=0)> Public Str_Name As String = Nothing          'Name項目
        ''' <summary>
        ''' The brackets around On escape a Visual Basic keyword. Enum fields like this one are
        ''' written to XML by member name, so renaming a member of any enum used here makes
        ''' previously saved entries fail to read.
        ''' </summary>
        <XmlElement("N01", Order:=1)> Public Txt_IMEMode As System.Windows.Forms.ImeMode = ImeMode.[On]      '入力モード
        <XmlElement("N02", Order:=2)> Public Txt_InputString As NSDTextBox.INPUT_STRING = NSDTextBox.INPUT_STRING.ALL             'IMEモード
        <XmlElement("N03", Order:=3)> Public Txt_ReadOnly As Boolean = False '            '読み取り専用か?
        <XmlElement("N04", Order:=4)> Public Int_ControlKind As NSD_INPUT_CONTROL_KIND = NSD_INPUT_CONTROL_KIND.Kind_TextBox 'コントロールの種類
        ''' <summary>
        ''' XmlSerializer leaves the initializer value in place when an element is missing. An entry
        ''' whose XML has no N05 or N08 therefore keeps -1 here rather than 0.
        ''' </summary>
        <XmlElement("N05", Order:=5)> Public Int_LinkTableNo As Integer = -1
        <XmlElement("N06", Order:=6)> Public Str_LinkFieldNo As String = Nothing
        ''' <summary>
        ''' Defaults to STYLE_CHANGE, value 0, the first member of NSD_FIELDINFO_LINK_SELECT_STYLE.
        ''' </summary>
        <XmlElement("N07", Order:=7)> Public Int_LinkSelectStyle As NSD_FIELDINFO_LINK_SELECT_STYLE = NSD_FIELDINFO_LINK_SELECT_STYLE.STYLE_CHANGE 'リンクするインデックス
        <XmlElement("N08", Order:=8)> Public Int_GroupNo As Integer = -1        'グループ情報
        <XmlElement("N09", Order:=9)> Public Int_MaxInputCount As Integer = 0 '            '最大入力数 0は指定なし
        <XmlElement("N10", Order:=10)> Public Int_InputStyle As NSDTextBox.NSD_TEXT_INPUT_STYLE = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NORMAL  '入力方法
        ''' <summary>
        ''' The low members of NSD_INPUT_SPECIALLY_STYLE run 0, 1, 2, while Style_CodeNo and
        ''' Style_Memo sit on bits 16 and 17 (65536 and 131072). The enum has no Flags attribute, so
        ''' a combined value such as &amp;H10001 (65537) has no member name for the serializer to
        ''' write.
        ''' </summary>
        <XmlElement("N11", Order:=11)> Public Int_Specially_InputStyle As NSD_INPUT_SPECIALLY_STYLE = NSD_INPUT_SPECIALLY_STYLE.Style_Nomal
        '入力特殊処理  0x00010000:コードNo処理  0x00000001コンボボックスセット
        <XmlElement("N12", Order:=12)> Public Str_InsideName As String = Nothing  '内部処理用コントロール名
        <XmlElement("N13", Order:=13)> Public Str_Explanation As String = Nothing '                '説明
        <XmlElement("N14", Order:=14)> Public Str_ComboBoxContents As String = Nothing '            'コンボボックスの場合のみ 
        ''' <summary>
        ''' Defaults to Style_OFF, so an entry is not marked as required unless N15 says otherwise.
        ''' </summary>
        <XmlElement("N15", Order:=15)> Public Int_NecessaryInput As NSD_NecessaryInput_Style = NSD_NecessaryInput_Style.Style_OFF 'この項目は必須入力か
        <XmlElement("N16", Order:=16)> Public Str_InitValue As String = Nothing
        <XmlElement("N17", Order:=17)> Public Bln_Multiline As Boolean = False
    End Class

    ''' <summary>
    ''' Members take sequential values from 0: Txt_No is 0, Txt_Contents1 to Txt_Contents10 are 1 to
    ''' 10, Txt_Bunrui1 is 11, and Txt_DataInputLastDay is 14. This gives MaxIndex 14 and
    ''' TextBoxCount 15.
    ''' </summary>
    Public Enum NSD_Bikou_TextIndex
        Txt_No
        Txt_Contents1
        Txt_Contents2
        Txt_Contents3
        Txt_Contents4
        Txt_Contents5
        Txt_Contents6
        Txt_Contents7
        Txt_Contents8
        Txt_Contents9
        Txt_Contents10
        Txt_Bunrui1
        Txt_Memo
        Txt_UseKind
        Txt_DataInputLastDay

        ''' <summary>
        ''' The alias members reuse the values of real members: StartIndex and CheckBoxCount are
        ''' both 0, the same as Txt_No. Enum.GetName or ToString on 0 may therefore return any of
        ''' those names, and Enum.GetValues lists the duplicates. A new control must go above this
        ''' block, and MaxIndex must be pointed at the new last member.
        ''' </summary>
        StartIndex = Txt_No
        MaxIndex = Txt_DataInputLastDay
        TextBoxCount = MaxIndex + 1
        CheckBoxCount = 0
    End Enum

    ''' <summary>
    ''' Values run from 0 to 6, so MaxIndex is 6 and TextBoxCount is 7. Every control is a text box,
    ''' so CheckBoxCount is 0.
    ''' </summary>
    Public Enum NSD_DisposalMethod_TextIndex
        Txt_No = 0
        Txt_Contents1
        Txt_Contents2
        Txt_Bunrui1
        Txt_Memo
        Txt_UseKind
        Txt_DataInputLastDay

        StartIndex = Txt_No
        MaxIndex = Txt_DataInputLastDay
        TextBoxCount = MaxIndex + 1
        CheckBoxCount = 0
    End Enum

    ''' <summary>
    ''' Values are 0, 1 and 2 in declaration order. Inserting a member above STYLE_ADD_LAST would
    ''' shift the numeric value of any later member.
    ''' </summary>
    Public Enum NSD_FIELDINFO_LINK_SELECT_STYLE
        STYLE_CHANGE '        '選択した値に変化
        STYLE_ADD_Unit '        '選択した値を単位ごとに挿入
        STYLE_ADD_LAST '        '選択した値を追加
    End Enum

    ''' <summary>
    '''     業種毎ひんぱん廃棄物情報
    ''' </summary>
    Public Enum NSD_Gyousyu_TextIndex
        Txt_No = 0
        Txt_Classification01
        Txt_Classification_Name01  '現場内での取り扱い場所名称 など
        Txt_Classification02
        Txt_Classification_Name02  '現場内での取り扱い場所名称 など
        Txt_Bunrui1
        Txt_Memo
        Txt_UseKind
        Txt_DataInputLastDay

        ''' <summary>
        ''' Txt_No is 0, the two classification pairs are 1 to 4, and Txt_DataInputLastDay is 8.
        ''' This gives MaxIndex 8 and TextBoxCount 9.
        ''' </summary>
        StartIndex = Txt_No
        MaxIndex = Txt_DataInputLastDay
        TextBoxCount = MaxIndex + 1
        CheckBoxCount = 0
    End Enum

    ''' <summary>
    ''' This enum has the same seven-member layout as NSD_DisposalMethod_TextIndex and
    ''' NSD_Kind_TextIndex. Because they are separate types, passing a value from one where another
    ''' is expected needs an explicit conversion.
    ''' </summary>
    Public Enum NSD_HaikibutuName_TextIndex
        Txt_No = 0
        Txt_Contents1
        Txt_Contents2
        Txt_Bunrui1
        Txt_Memo
        Txt_UseKind
        Txt_DataInputLastDay

        StartIndex = Txt_No
        MaxIndex = Txt_DataInputLastDay
        TextBoxCount = MaxIndex + 1
        CheckBoxCount = 0
    End Enum

    ''' <summary>
    ''' Kind_TextBox is 0 and is also the default in NSDTableItemInputInfo_Entry.Int_ControlKind.
    ''' </summary>
    Public Enum NSD_INPUT_CONTROL_KIND
        Kind_TextBox
        Kind_CheckBox
    End Enum

    Public Enum NSD_INPUT_SPECIALLY_STYLE
        Style_Nomal            'ふつうの処理
        Style_SetComboBoxValue 'コンボボックス値セット
        Style_SetIDValue       'ID値取得
        ''' <summary>
        ''' Explicit values restart the numbering here. Any member added after Style_Memo without a
        ''' value would get &amp;H20001.
        ''' </summary>
        Style_CodeNo = &H10000  'コードNo処理
        Style_Memo = &H20000  'メモ
    End Enum

    ''' <summary>
    ''' The 204 members run from Txt_JisyaDenpyouNo at 0 to Txt_CollationCheck_Date_E at 203. Check
    ''' boxes (Chk_) and text boxes (Txt_) are mixed in one sequence, so a control's kind comes from
    ''' its name prefix, not its position. Inserting a member anywhere shifts every later index.
    ''' </summary>
    Public Enum NSD_IndustrialWaste_Construction_Relation_Waste_Data_Info_TextIndex
        Txt_JisyaDenpyouNo = 0
        Txt_GrantDay
        Txt_GrantNo
        Txt_GrantTantousya_LinkNo
        Txt_GrantSyozoku
        Txt_Tantousya_Name
        Txt_ReferenceNo
        Txt_GrantPriorConsultation
        Txt_Entrepreneur_LinkNo
        Txt_Entrepreneur_Name
        Txt_Entrepreneur_ZipCode
        Txt_Entrepreneur_Address
        Txt_Entrepreneur_Name2
        Txt_Entrepreneur_TelNo
        Txt_Office_LinkNo
        Txt_Office_Name
        Txt_Office_ZipCode
        Txt_Office_Address
        Txt_Office_Name2
        Txt_Office_TelNo
        Txt_IndustrialWaste_UnitNo
        ''' <summary>
        ''' Each check box is followed by its own quantity (_Suu) box, and sometimes by a name box
        ''' as well, so the text-box and check-box indexes are not two contiguous ranges.
        ''' </summary>
        Chk_IndustrialWaste_StableType_01
        Txt_IndustrialWaste_StableType_01_Suu
        Chk_IndustrialWaste_StableType_02
        Txt_IndustrialWaste_StableType_02_Suu
        Chk_IndustrialWaste_StableType_03
        Txt_IndustrialWaste_StableType_03_Suu
        Chk_IndustrialWaste_StableType_04
        Txt_IndustrialWaste_StableType_04_Suu
        Chk_IndustrialWaste_StableType_05
        Txt_IndustrialWaste_StableType_05_Suu
        Chk_IndustrialWaste_StableType_06
        Txt_IndustrialWaste_StableType_06_Suu
        Chk_IndustrialWaste_StableType_07
        Txt_IndustrialWaste_StableType_07_Suu
        Chk_IndustrialWaste_StableType_08
        Txt_IndustrialWaste_StableType_08_Suu
        Chk_IndustrialWaste_StableType_09
        Txt_IndustrialWaste_StableType_09_Name
        Txt_IndustrialWaste_StableType_09_Suu
        Chk_IndustrialWaste_StableType_10
        Txt_IndustrialWaste_StableType_10_Name
        Txt_IndustrialWaste_StableType_10_Suu
        Chk_IndustrialWaste_StableType_11
        Txt_IndustrialWaste_StableType_11_Name
        Txt_IndustrialWaste_StableType_11_Suu
        Chk_IndustrialWaste_StableType_12
        Txt_IndustrialWaste_StableType_12_Name
        Txt_IndustrialWaste_StableType_12_Suu
        Chk_IndustrialWaste_ManagedType_11
        Txt_IndustrialWaste_ManagedType_11_Suu
        Chk_IndustrialWaste_ManagedType_12
        Txt_IndustrialWaste_ManagedType_12_Suu
        Chk_IndustrialWaste_ManagedType_13
        Txt_IndustrialWaste_ManagedType_13_Suu
        Chk_IndustrialWaste_ManagedType_14
        Txt_IndustrialWaste_ManagedType_14_Suu
        Chk_IndustrialWaste_ManagedType_15
        Txt_IndustrialWaste_ManagedType_15_Suu
        Chk_IndustrialWaste_ManagedType_16
        Txt_IndustrialWaste_ManagedType_16_Suu
        Chk_IndustrialWaste_ManagedType_17
        Txt_IndustrialWaste_ManagedType_17_Suu
        Chk_IndustrialWaste_ManagedType_18
        Txt_IndustrialWaste_ManagedType_18_Name
        Txt_IndustrialWaste_ManagedType_18_Suu
        Chk_IndustrialWaste_ManagedType_19
        Txt_IndustrialWaste_ManagedType_19_Name
        Txt_IndustrialWaste_ManagedType_19_Suu
        Chk_IndustrialWaste_ManagedType_20
        Txt_IndustrialWaste_ManagedType_20_Name
        Txt_IndustrialWaste_ManagedType_20_Suu
        Txt_IndustrialWaste_ManagedType_Total_Suu
        Chk_IndustrialWaste_ManagesSpecially_21
        Txt_IndustrialWaste_ManagesSpecially_21_Suu
        Chk_IndustrialWaste_ManagesSpecially_22
        Txt_IndustrialWaste_ManagesSpecially_22_Name
        Txt_IndustrialWaste_ManagesSpecially_22_Suu
        Chk_IndustrialWaste_ManagesSpecially_23
        Txt_IndustrialWaste_ManagesSpecially_23_Name
        Txt_IndustrialWaste_ManagesSpecially_23_Suu
        Chk_IndustrialWaste_ManagesSpecially_24
        Txt_IndustrialWaste_ManagesSpecially_24_Name
        Txt_IndustrialWaste_ManagesSpecially_24_Suu
        Chk_IndustrialWaste_ManagesSpecially_25
        Txt_IndustrialWaste_ManagesSpecially_25_Name
        Txt_IndustrialWaste_ManagesSpecially_25_Suu
        Chk_IndustrialWaste_ManagesSpecially_26
        Txt_IndustrialWaste_ManagesSpecially_26_Name
        Txt_IndustrialWaste_ManagesSpecially_26_Suu
        Chk_IndustrialWaste_Form_1
        Chk_IndustrialWaste_Form_2
        Chk_IndustrialWaste_Form_3
        Chk_IndustrialWaste_Form_4
        Txt_IndustrialWaste_Form_4_Name
        Chk_IndustrialWaste_Form_5
        Txt_IndustrialWaste_Form_5_Name
        Chk_IndustrialWaste_Form_6
        Txt_IndustrialWaste_Form_6_Name
        Chk_IndustrialWaste_Form_7
        Txt_IndustrialWaste_Form_7_Name
        Chk_IndustrialWaste_Nisugata_1
        Chk_IndustrialWaste_Nisugata_2
        Chk_IndustrialWaste_Nisugata_3
        Chk_IndustrialWaste_Nisugata_4
        Chk_IndustrialWaste_Nisugata_5
        Txt_IndustrialWaste_Nisugata_5_Name
        Chk_IndustrialWaste_Nisugata_6
        Txt_IndustrialWaste_Nisugata_6_Name
        Chk_IndustrialWaste_Nisugata_7
        Txt_IndustrialWaste_Nisugata_7_Name
        Chk_IntermediateTreatmentIndustrialWaste_Name_Syasen
        Txt_IntermediateTreatmentIndustrialWaste_Name
        Txt_IntermediateTreatmentIndustrialWaste_No
        Txt_PlaceFinalDisposal_Name_LinkNo
        Txt_PlaceFinalDisposal_Name
        Txt_PlaceFinalDisposal_No
        Txt_ConveyanceTrustee_1_Code_LinkNo
        Txt_ConveyanceTrustee_1_ZipCode
        Txt_ConveyanceTrustee_1_Address
        Txt_ConveyanceTrustee_1_Name
        Txt_ConveyanceTrustee_1_Tel
        Txt_ConveyanceTrustee_1_No
        Txt_ConveyanceTrustee_1_CarNo
        Txt_ConveyanceTrustee_1_CarKind
        Txt_ConveyanceTrustee_1_Name1
        Txt_ConveyanceTrustee_1_Name2
        Txt_ConveyanceTrustee_1_Day
        Chk_ConveyanceTrustee_2_Code_Syasen
        Txt_ConveyanceTrustee_2_Code_LinkNo
        Txt_ConveyanceTrustee_2_ZipCode
        Txt_ConveyanceTrustee_2_Address
        Txt_ConveyanceTrustee_2_Name
        Txt_ConveyanceTrustee_2_Tel
        Txt_ConveyanceTrustee_2_No
        Txt_ConveyanceTrustee_2_CarNo
        Txt_ConveyanceTrustee_2_CarKind
        Txt_ConveyanceTrustee_2_Name1
        Txt_ConveyanceTrustee_2_Name2
        Txt_ConveyanceTrustee_2_Day
        Txt_ConveyanceTrustee_Office_LinkNo
        Txt_ConveyanceTrustee_Office_ZipCode
        Txt_ConveyanceTrustee_Office_Address
        Txt_ConveyanceTrustee_Office_Name
        Txt_ConveyanceTrustee_Office_Tel
        Chk_ConveyanceTrustee_Office_IntermediateTreatment_1
        Chk_ConveyanceTrustee_Office_IntermediateTreatment_2
        Chk_ConveyanceTrustee_Office_IntermediateTreatment_3
        Chk_ConveyanceTrustee_Office_IntermediateTreatment_4
        Txt_ConveyanceTrustee_Office_IntermediateTreatment_4_Name
        Chk_ConveyanceTrustee_Office_IntermediateTreatment_5
        Txt_ConveyanceTrustee_Office_IntermediateTreatment_5_Name
        Chk_ConveyanceTrustee_Office_IntermediateTreatment_6
        Txt_ConveyanceTrustee_Office_IntermediateTreatment_6_Name
        Chk_ConveyanceTrustee_Office_IntermediateTreatment_7
        Txt_ConveyanceTrustee_Office_IntermediateTreatment_7_Name
        Chk_ConveyanceTrustee_Office_IntermediateTreatment_8
        Txt_ConveyanceTrustee_Office_IntermediateTreatment_8_Name
        Chk_ConveyanceTrustee_Office_FinalDisposal_1
        Chk_ConveyanceTrustee_Office_FinalDisposal_2
        Chk_ConveyanceTrustee_Office_FinalDisposal_3
        Txt_DisposalTrustee_LinkNo
        Txt_DisposalTrustee_ZipCode
        Txt_DisposalTrustee_Address
        Txt_DisposalTrustee_Name
        Txt_DisposalTrustee_Tel
        Chk_Transshipment_Syasen
        Txt_Transshipment_LinkNo
        Txt_Transshipment_ZipCode
        Txt_Transshipment_Address
        Txt_Transshipment_Tel
        Txt_Transshipment_No
        Txt_Transshipment_Suu
        Txt_Transshipment_UnitNo
        Txt_CommissionOfDisposal_1_Name1
        Txt_CommissionOfDisposal_1_Name2
        Txt_CommissionOfDisposal_1_Date
        Txt_CommissionOfDisposal_2_Name1
        Txt_CommissionOfDisposal_2_Name2
        Txt_CommissionOfDisposal_2_Date
        Txt_ConveyanceTrustee_Office_FinalDisposal_Day
        Txt_ConveyanceTrustee_Office_FinalDisposal_Name
        Txt_ConveyanceTrustee_Office_FinalDisposal_LinkNo
        Txt_ConveyanceTrustee_Office_FinalDisposal_Address1
        Txt_ConveyanceTrustee_Office_FinalDisposal_Address2
        Txt_Bikou_1
        Txt_Bikou_2
        Txt_Bikou_3
        Txt_Bikou_4
        Txt_Bikou_5
        Txt_Bikou_6
        Txt_Bikou_7
        Txt_Bikou_8
        Txt_Bikou_9
        Txt_Bikou_10
        Chk_CollationCheck_Date_B1_Syasen
        Txt_CollationCheck_Date_B1_Name
        Txt_CollationCheck_Date_B1
        Txt_CollationCheck_Date_B2_Name
        Txt_CollationCheck_Date_B2
        Txt_CollationCheck_Date_D_Name
        Txt_CollationCheck_Date_D
        Txt_CollationCheck_Date_E_Name
        Txt_CollationCheck_Date_E

        StartIndex = Txt_JisyaDenpyouNo
        MaxIndex = Txt_CollationCheck_Date_E

        ''' <summary>
        ''' This count is a literal, not derived from the members. It matches the 147 Txt_ members,
        ''' which leaves CheckBoxCount = 204 - 147 = 57, the exact number of Chk_ members. Adding or
        ''' removing either kind means editing this number by hand, or both counts go wrong.
        ''' </summary>
        TextBoxCount = 147
        CheckBoxCount = (MaxIndex + 1) - TextBoxCount
    End Enum

    ''' <summary>
    ''' The 146 members run from Txt_JisyaDenpyouNo at 0 to Txt_DenpyouKind at 145. Check boxes and
    ''' text boxes are mixed in one sequence, as in the construction form enum above.
    ''' </summary>
    Public Enum NSD_DManifest_IndustrialWaste_A_Nonstop_Info_TextIndex
        Txt_JisyaDenpyouNo
        Txt_GrantDay
        Txt_GrantNo
        Txt_ReferenceNo
        Txt_GrantTantousya_LinkNo
        Txt_Tantousya_Name
        Txt_Entrepreneur_LinkNo
        Txt_Entrepreneur_Name
        Txt_Entrepreneur_ZipCode
        Txt_Entrepreneur_TelNo
        Txt_Entrepreneur_Address1
        Txt_Entrepreneur_Address2
        Txt_Office_LinkNo
        Txt_Office_Name
        Txt_Office_ZipCode
        Txt_Office_TelNo
        Txt_Office_Address1
        Txt_Office_Address2
        Chk_IndustrialWaste_Kind_ALL_1
        Chk_IndustrialWaste_Kind1_0100
        Chk_IndustrialWaste_Kind1_0200
        Chk_IndustrialWaste_Kind1_0300
        Chk_IndustrialWaste_Kind1_0400
        Chk_IndustrialWaste_Kind1_0500
        Chk_IndustrialWaste_Kind1_0600
        Chk_IndustrialWaste_Kind1_0700
        Chk_IndustrialWaste_Kind1_0800
        Chk_IndustrialWaste_Kind1_0900
        Chk_IndustrialWaste_Kind1_1000
        Chk_IndustrialWaste_Kind1_1100
        Chk_IndustrialWaste_Kind1_1200
        Chk_IndustrialWaste_Kind1_1300
        Chk_IndustrialWaste_Kind1_1400
        Chk_IndustrialWaste_Kind1_1500
        Chk_IndustrialWaste_Kind1_1600
        Chk_IndustrialWaste_Kind1_1700
        Chk_IndustrialWaste_Kind1_1800
        Chk_IndustrialWaste_Kind1_1900
        Chk_IndustrialWaste_Kind1_4000
        Chk_IndustrialWaste_Kind1_Space1
        Txt_IndustrialWaste_Kind1_Space1_Name
        Chk_IndustrialWaste_Kind1_Space2
        Txt_IndustrialWaste_Kind1_Space2_Name
        Chk_IndustrialWaste_Kind_ALL_2
        Chk_IndustrialWaste_Kind2_7000
        Chk_IndustrialWaste_Kind2_7010
        Chk_IndustrialWaste_Kind2_7100
        Chk_IndustrialWaste_Kind2_7110
        Chk_IndustrialWaste_Kind2_7200
        Chk_IndustrialWaste_Kind2_7210
        Chk_IndustrialWaste_Kind2_7300
        Chk_IndustrialWaste_Kind2_7410
        Chk_IndustrialWaste_Kind2_7421
        Chk_IndustrialWaste_Kind2_7422
        Chk_IndustrialWaste_Kind2_7423
        Chk_IndustrialWaste_Kind2_7424
        Chk_IndustrialWaste_Kind2_7425
        Chk_IndustrialWaste_Kind2_7426
        Chk_IndustrialWaste_Kind2_7427
        Chk_IndustrialWaste_Kind2_7428
        Chk_IndustrialWaste_Kind2_7429
        Chk_IndustrialWaste_Kind2_7430
        Chk_IndustrialWaste_Kind2_Space1
        Txt_IndustrialWaste_Kind2_Space1_Name
        Chk_IndustrialWaste_Kind2_Space2
        Txt_IndustrialWaste_Kind2_Space2_Name
        Chk_IndustrialWaste_Kind2_Space3
        Txt_IndustrialWaste_Kind2_Space3_Name
        Chk_IndustrialWaste_Kind2_Space4
        Txt_IndustrialWaste_Kind2_Space4_Name
        Txt_Kind_Suu1
        Txt_Kind_Suu2
        Txt_Kind_Nisugata1
        Txt_Kind_Nisugata2
        Txt_Kind_SangyouHaikibutu_Name
        Chk_Kind_YuugaiBussitu_Syasen
        Txt_Kind_YuugaiBussitu1
        Txt_Kind_YuugaiBussitu2
        Txt_Kind_SyobunHouhou1
        Txt_Kind_SyobunHouhou2
        Chk_Kind_Bikou_Syasen
        Txt_Kind_Bikou1
        Txt_Kind_Bikou2
        Txt_Kind_Bikou3
        Chk_IntermediateTreatmentIndustrialWaste_Check1
        Chk_IntermediateTreatmentIndustrialWaste_Check2
        Chk_IntermediateTreatmentIndustrialWaste_Syasen
        Txt_IntermediateTreatmentIndustrialWaste_Name1
        Txt_IntermediateTreatmentIndustrialWaste_Name2
        Chk_PlaceFinalDisposal_Check1
        Chk_PlaceFinalDisposal_Check2
        Txt_PlaceFinalDisposal_LinkNo
        Txt_PlaceFinalDisposal_Name
        Txt_PlaceFinalDisposal_Address
        Txt_PlaceFinalDisposal_Tel
        Chk_ConveyanceTrustee_Syasen
        Txt_ConveyanceTrustee_LinkNo
        Txt_ConveyanceTrustee_Name
        Txt_ConveyanceTrustee_ZipCode
        Txt_ConveyanceTrustee_Tel
        Txt_ConveyanceTrustee_Address1
        Txt_ConveyanceTrustee_Address2
        Chk_ConveyanceTrustee_Office_Syasen
        Txt_ConveyanceTrustee_Office_LinkNo
        Txt_ConveyanceTrustee_Office_Name
        Txt_ConveyanceTrustee_Office_ZipCode
        Txt_ConveyanceTrustee_Office_Tel
        Txt_ConveyanceTrustee_Office_Address1
        Txt_ConveyanceTrustee_Office_Address2
        Chk_DisposalTrustee_Syasen
        Txt_DisposalTrustee_LinkNo
        Txt_DisposalTrustee_Name
        Txt_DisposalTrustee_ZipCode
        Txt_DisposalTrustee_Tel
        Txt_DisposalTrustee_Address1
        Txt_DisposalTrustee_Address2
        Chk_DisposalTrustee_Transshipment_Syasen
        Txt_DisposalTrustee_Transshipment_LinkNo
        Txt_DisposalTrustee_Transshipment_Name
        Txt_DisposalTrustee_Transshipment_ZipCode
        Txt_DisposalTrustee_Transshipment_Tel
        Txt_DisposalTrustee_Transshipment_Address1
        Txt_DisposalTrustee_Transshipment_Address2
        Chk_TrustOfConveyance_Syasen
        Txt_TrustOfConveyance_Name1
        Txt_TrustOfConveyance_Name2
        Txt_TrustOfConveyance_Day
        Txt_TrustOfConveyance_Suu
        Chk_CommissionOfDisposal_Syasen
        Txt_CommissionOfDisposal_Name1
        Txt_CommissionOfDisposal_Name2
        Txt_CommissionOfDisposal_Day1
        Txt_CommissionOfDisposal_Day2
        Txt_PlaceWhichPerformedFinalDisposal_LinkNo
        Txt_PlaceWhichPerformedFinalDisposal_Name
        Txt_PlaceWhichPerformedFinalDisposal_Address
        Txt_PlaceWhichPerformedFinalDisposal_Tel
        Txt_CollationCheck_Day1
        Txt_CollationCheck_Day2
        Txt_CollationCheck_Day3
        ''' <summary>
        ''' These trailing members come after the collation fields rather than beside the other
        ''' Kind2 entries. As a result, Chk_IndustrialWaste_Kind2_7440 is 140,
        ''' Chk_IndustrialWaste_Kind3_1 to Chk_IndustrialWaste_Kind3_4 are 141 to 144, and
        ''' Txt_DenpyouKind is 145. Every earlier index keeps the value it had without them.
        ''' </summary>
        Chk_IndustrialWaste_Kind2_7440

        Chk_IndustrialWaste_Kind3_1
        Chk_IndustrialWaste_Kind3_2
        Chk_IndustrialWaste_Kind3_3
        Chk_IndustrialWaste_Kind3_4

        Txt_DenpyouKind

        StartIndex = Txt_JisyaDenpyouNo
        MaxIndex = Txt_DenpyouKind

        ''' <summary>
        ''' This count is a hand-kept literal matching the 82 Txt_ members. It makes CheckBoxCount =
        ''' 146 - 82 = 64, the number of Chk_ members, so any added control of either kind requires
        ''' updating it.
        ''' </summary>
        TextBoxCount = 82
        CheckBoxCount = (MaxIndex + 1) - TextBoxCount
    End Enum

    ''' <summary>
    ''' Values run from 0 to 6, with MaxIndex 6, TextBoxCount 7 and CheckBoxCount 0, the same
    ''' figures as the disposal-method and waste-name enums.
    ''' </summary>
    Public Enum NSD_Kind_TextIndex
        Txt_No = 0
        Txt_Contents1
        Txt_Contents2
        Txt_Bunrui1
        Txt_Memo
        Txt_UseKind
        Txt_DataInputLastDay

        StartIndex = Txt_No
        MaxIndex = Txt_DataInputLastDay
        TextBoxCount = MaxIndex + 1
        CheckBoxCount = 0
    End Enum

    ''' <summary>
    '''     最大マックスIndex取得
    ''' </summary>
    Public Enum NSD_MAX_INDEX_STYLE
        ''' <summary>
        ''' Values 0, 1 and 2 correspond, per their comments, to the MaxIndex, TextBoxCount and
        ''' CheckBoxCount aliases that every *_TextIndex enum here defines.
        ''' </summary>
        Style_All '             'すべてのMaxIndex
        Style_TextBoxCount '             'テキストボックスの数
        Style_CheckBoxCount '             'チェックボックスの数
    End Enum

End Class

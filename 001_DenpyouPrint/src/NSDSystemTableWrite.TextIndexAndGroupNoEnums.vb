' Gives each input item of several manifest layouts and master tables a fixed zero-based position
' through public nested enums of NSDSystemTableWrite. Each of those enums ends with StartIndex,
' MaxIndex, TextBoxCount and CheckBoxCount members that bound its range. Private enums then number
' groups of items from 1 upward, with one item-group enum and one skip-group enum per manifest
' layout, and only code inside the class can reach them. Nearly every value comes from declaration
' order, so a line's position is its value and any insertion renumbers every member after it. With
' Option Strict On, moving between these enums and Integer, or between two of the enums, needs an
' explicit conversion.
Option Strict On

Partial Public Class NSDSystemTableWrite
    Implements IDisposable

#Region "列挙体の定義"


    ''' <summary>印字等に設定する必須入力のスタイル</summary>
    Public Enum NSD_NecessaryInput_Style
''' <summary>
''' Values run 0 to 3 in declaration order with no explicit numbers. Style_OFF is therefore also the
''' value of an uninitialized variable of this type, and inserting a member would shift the values
''' of the members after it.
''' </summary>
Style_OFF
Style_ON
Style_FixON
Style_FixOFF
    End Enum

    ''' <summary>
    ''' Manifest_Table：産業廃棄物管理票（Ａ票）の中間処理が必要パターンの情報を設定するときのテキストボックス番号定数
    ''' </summary>
    Public Enum NSD_Manifest_IndustrialWaste_A_Transshipment_Info_TextIndex
''' <summary>
''' Members take their values from declaration order starting at 0, so each index equals its place
''' in the list: Txt_JisyaDenpyouNo is 0, Chk_IndustrialWaste_YuugaiBussitu_Syasen is 23 and
''' Txt_CollationCheck_Date_E is 118. Txt_ and Chk_ entries share one index sequence, so a check-box
''' index is not its position among check boxes alone.
''' </summary>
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
Txt_IndustrialWaste_Kind1
Txt_IndustrialWaste_Kind2
Txt_IndustrialWaste_Suu
Txt_IndustrialWaste_Nisugata
Txt_IndustrialWaste_Name
''' <summary>
''' First Chk_ entry, index 23, directly after the 23 entries 0 to 22, which are all Txt_.
''' </summary>
Chk_IndustrialWaste_YuugaiBussitu_Syasen
Txt_IndustrialWaste_YuugaiBussitu
Txt_IndustrialWaste_SyobunHouhou
''' <summary>
''' Three consecutive Chk_ entries, at 26, 27 and 28.
''' </summary>
Chk_IntermediateTreatmentIndustrialWaste_1
Chk_IntermediateTreatmentIndustrialWaste_2
Chk_IntermediateTreatmentIndustrialWaste_Syasen
Txt_IntermediateTreatmentIndustrialWaste_Name
Txt_PlaceFinalDisposal_LinkNo
Txt_PlaceFinalDisposal_Name
Chk_PlaceFinalDisposal_1
Chk_PlaceFinalDisposal_2
Txt_PlaceFinalDisposal_Address
''' <summary>
''' Each conveyance trustee block spans 16 indexes in the same shape: one Chk_, six Txt_, three
''' Chk_, six Txt_. Trustee 1 starts at 35, trustee 2 at 51 and trustee 3 at 67, so a trustee-n item
''' is its trustee-1 index plus 16 times (n - 1). For example, Txt_ConveyanceTrustee_1_Tel is 39 and
''' Txt_ConveyanceTrustee_3_Tel is 39 + 32 = 71.
''' </summary>
Chk_ConveyanceTrustee_1_Syasen
Txt_ConveyanceTrustee_1_LinkNo
Txt_ConveyanceTrustee_1_Name
Txt_ConveyanceTrustee_1_ZipCode
Txt_ConveyanceTrustee_1_Tel
Txt_ConveyanceTrustee_1_Address1
Txt_ConveyanceTrustee_1_Address2
Chk_ConveyanceTrustee_1_Office_Syasen
Chk_ConveyanceTrustee_1_Office_DisposalInstitution
Chk_ConveyanceTrustee_1_Office_TransshipmentStorage
Txt_ConveyanceTrustee_1_Office_LinkNo
Txt_ConveyanceTrustee_1_Office_Name
Txt_ConveyanceTrustee_1_Office_ZipCode
Txt_ConveyanceTrustee_1_Office_Tel
Txt_ConveyanceTrustee_1_Office_Address1
Txt_ConveyanceTrustee_1_Office_Address2
''' <summary>
''' Trustee 2 block, indexes 51 to 66, mirrors the trustee 1 layout entry for entry.
''' </summary>
Chk_ConveyanceTrustee_2_Syasen
Txt_ConveyanceTrustee_2_LinkNo
Txt_ConveyanceTrustee_2_Name
Txt_ConveyanceTrustee_2_ZipCode
Txt_ConveyanceTrustee_2_Tel
Txt_ConveyanceTrustee_2_Address1
Txt_ConveyanceTrustee_2_Address2
Chk_ConveyanceTrustee_2_Office_Syasen
Chk_ConveyanceTrustee_2_Office_DisposalInstitution
Chk_ConveyanceTrustee_2_Office_TransshipmentStorage
Txt_ConveyanceTrustee_2_Office_LinkNo
Txt_ConveyanceTrustee_2_Office_Name
Txt_ConveyanceTrustee_2_Office_ZipCode
Txt_ConveyanceTrustee_2_Office_Tel
Txt_ConveyanceTrustee_2_Office_Address1
Txt_ConveyanceTrustee_2_Office_Address2
''' <summary>
''' Trustee 3 block, indexes 67 to 82, is the last block with an office sub-block.
''' </summary>
Chk_ConveyanceTrustee_3_Syasen
Txt_ConveyanceTrustee_3_LinkNo
Txt_ConveyanceTrustee_3_Name
Txt_ConveyanceTrustee_3_ZipCode
Txt_ConveyanceTrustee_3_Tel
Txt_ConveyanceTrustee_3_Address1
Txt_ConveyanceTrustee_3_Address2
Chk_ConveyanceTrustee_3_Office_Syasen
Chk_ConveyanceTrustee_3_Office_DisposalInstitution
Chk_ConveyanceTrustee_3_Office_TransshipmentStorage
Txt_ConveyanceTrustee_3_Office_LinkNo
Txt_ConveyanceTrustee_3_Office_Name
Txt_ConveyanceTrustee_3_Office_ZipCode
Txt_ConveyanceTrustee_3_Office_Tel
Txt_ConveyanceTrustee_3_Office_Address1
Txt_ConveyanceTrustee_3_Office_Address2
''' <summary>
''' Disposal trustee block, indexes 83 to 89, has one Chk_ and six Txt_ entries but no office
''' sub-block.
''' </summary>
Chk_DisposalTrustee_Syasen
Txt_DisposalTrustee_LinkNo
Txt_DisposalTrustee_Name
Txt_DisposalTrustee_ZipCode
Txt_DisposalTrustee_Tel
Txt_DisposalTrustee_Address1
Txt_DisposalTrustee_Address2
''' <summary>
''' TrustOfConveyance blocks are five entries each (one Chk_ and four Txt_), starting at 90, 95 and
''' 100.
''' </summary>
Chk_TrustOfConveyance_1_Syasen
Txt_TrustOfConveyance_1_Name1
Txt_TrustOfConveyance_1_Name2
Txt_TrustOfConveyance_1_Date
Txt_TrustOfConveyance_1_Suu
Chk_TrustOfConveyance_2_Syasen
Txt_TrustOfConveyance_2_Name1
Txt_TrustOfConveyance_2_Name2
Txt_TrustOfConveyance_2_Date
Txt_TrustOfConveyance_2_Suu
Chk_TrustOfConveyance_3_Syasen
Txt_TrustOfConveyance_3_Name1
Txt_TrustOfConveyance_3_Name2
Txt_TrustOfConveyance_3_Date
Txt_TrustOfConveyance_3_Suu
''' <summary>
''' CommissionOfDisposal block fills 105 to 109, and its Chk_ at 105 is the last check-box entry in
''' the enum.
''' </summary>
Chk_CommissionOfDisposal_Syasen
Txt_CommissionOfDisposal_Name1
Txt_CommissionOfDisposal_Name2
Txt_CommissionOfDisposal_Date1
Txt_CommissionOfDisposal_Date2
''' <summary>
''' Place of final disposal items take 110 to 112, and Txt_Bikou follows at 113.
''' </summary>
Txt_PlaceWhichPerformedFinalDisposal_LinkNo
Txt_PlaceWhichPerformedFinalDisposal_Name
Txt_PlaceWhichPerformedFinalDisposal_Address
Txt_Bikou
''' <summary>
''' The five collation-check dates fill 114 to 118, the top of the range.
''' </summary>
Txt_CollationCheck_Date_B2
Txt_CollationCheck_Date_B4
Txt_CollationCheck_Date_B6
Txt_CollationCheck_Date_D
Txt_CollationCheck_Date_E


        ''' <summary>
        ''' Shares value 0 with Txt_JisyaDenpyouNo. VB allows duplicate enum values, but converting
        ''' 0 back to a name through Enum methods can yield either name. The explicit 0 stops it
        ''' from continuing the sequence as 119.
        ''' </summary>
        StartIndex = 0  '種類 20130306 項目追加
        ''' <summary>
        ''' Equal to Txt_CollationCheck_Date_E. Because it is a literal, an item appended before
        ''' these bound members needs MaxIndex raised by hand; otherwise the new index lies above
        ''' the declared maximum.
        ''' </summary>
        MaxIndex = 118  'インデックスの最大値  '2012/03/18 7カーゴ対応 '2012/10/29 チェック日付追加 b2,b4の中間2次に追加の為
        ''' <summary>
        ''' Literal count of the 96 Txt_ entries. Unlike the other enums, it is not derived from
        ''' MaxIndex. Together with CheckBoxCount it must total MaxIndex - StartIndex + 1, here 96 +
        ''' 23 = 119.
        ''' </summary>
        TextBoxCount = 96 '2012/10/29_追加欄3ヶ所8項目を追加
        ''' <summary>
        ''' Counts the 23 Chk_ entries. A member added after this one without a value would get 24.
        ''' </summary>
        CheckBoxCount = 23 'チェックマークの数

    End Enum

    ''' <summary>Manifest_Table：産業廃棄物管理票の情報を設定するときのテキストボックス番号定数</summary>
    Public Enum NSD_Manifest_Wastes_Info_TextIndex
''' <summary>
''' Positions 0 to 47 in declaration order. The same member names have other values in other enums.
''' For example, Txt_Entrepreneur_Name is 7 here but 5 in
''' NSD_Manifest_ClericalWastes_Info_TextIndex, because Txt_CreateTime and Txt_GrantNo come before
''' it only in this list.
''' </summary>
Txt_JisyaDenpyouNo
Txt_GrantDay
Txt_CreateTime
Txt_GrantNo
Txt_DischargeEntrepreneur_LinkNo
Txt_DischargeEntrepreneur_ZipCode
Txt_DischargeEntrepreneur_Address
Txt_Entrepreneur_Name
Txt_DischargeEntrepreneur_TypeOfIndustry
Txt_DischargeEntrepreneur_TelNo
Txt_DischargeEntrepreneur_Place_LinkNo
Txt_DischargeEntrepreneur_Place_No
Txt_DischargeEntrepreneur_Place_Address1
Txt_DischargeEntrepreneur_Place_Address2
Txt_Office_Name
Txt_Office_Name2
Txt_GrantTantousya_LinkNo
Txt_Create_Affiliation
Txt_Tantousya_Name
Txt_Create_TelNo
Txt_SealOfApproval_MonthDay
Txt_KitchenWaste_Quantity
Txt_Wastepaper_Quantity
Txt_TreeWaste_Quantity
Txt_FiberWaste_Quantity
Txt_IncinerationResidualAsh_Quantity
Txt_RoadParkGarbage_Quantity
Txt_SisaFusa_Quantity
''' <summary>
''' Items 08, 09 and 10 each take a pair, quantity then value, at 28-29, 30-31 and 32-33.
''' </summary>
Txt_08_Quantity
Txt_08_Quantity_Value
Txt_09_Quantity
Txt_09_Quantity_Value
Txt_10_Quantity
Txt_10_Quantity_Value
''' <summary>
''' Total quantity sits at 34, directly after the last quantity/value pair.
''' </summary>
Txt_Total_Quantity
Txt_Collection_LinkNo
Txt_Collection_ZipNo
Txt_Collection_Addres
Txt_Collection_Name
Txt_Collection_TelNo
Txt_Collection_No
Txt_Collection_CarryingIn_No
Txt_Collection_Driver
Txt_Collection_CarNo
Txt_Collection_CarStyle
Txt_Car_Quantity
Txt_Collection_TransshipmentNo
''' <summary>
''' Last item, at 47; MaxIndex repeats this number.
''' </summary>
Txt_Receipt_MonthDay


        ''' <summary>
        ''' The explicit 0 stops it from taking the next value, 48.
        ''' </summary>
        StartIndex = 0  '種類


        ''' <summary>
        ''' Written as a literal, so it must be changed whenever an item above is added or removed.
        ''' </summary>
        MaxIndex = 47   'インデックスの最大値

        ''' <summary>
        ''' Computed at compile time from the two bounds in the same enum: 47 - 0 + 1 = 48. It
        ''' therefore follows MaxIndex automatically.
        ''' </summary>
        TextBoxCount = MaxIndex - StartIndex + 1
        ''' <summary>
        ''' There are no Chk_ members, so this is zero. The value 0 also equals StartIndex and
        ''' Txt_JisyaDenpyouNo.
        ''' </summary>
        CheckBoxCount = 0

    End Enum

    ''' <summary>Manifest_Table：建設系廃棄物管理票の情報を設定するときのテキストボックス番号定数</summary>
    Public Enum NSD_Manifest_ClericalWastes_Info_TextIndex
''' <summary>
''' Positions 0 to 43. This list has no Txt_CreateTime or Txt_GrantNo, so the names it shares with
''' NSD_Manifest_Wastes_Info_TextIndex sit lower here.
''' </summary>
Txt_JisyaDenpyouNo
Txt_GrantDay
Txt_DischargeEntrepreneur_LinkNo
Txt_DischargeEntrepreneur_ZipCode
Txt_DischargeEntrepreneur_Address
Txt_Entrepreneur_Name
Txt_DischargeEntrepreneur_TelNo
Txt_DischargeEntrepreneur_Place_LinkNo
Txt_DischargeEntrepreneur_Place_Address1
Txt_DischargeEntrepreneur_Place_Address2
Txt_Office_Name
Txt_Office_Name2
Txt_GrantTantousya_LinkNo
Txt_Tantousya_Name
Txt_Create_TelNo
Txt_RawGarbageWaste_Quantity
Txt_TreeWaste_Quantity
Txt_GrassWaste_Quantity
Txt_WastePaper_Quantity
Txt_LargeGarbageWaste_Quantity
''' <summary>
''' Items 6 and 7 each take a quantity/value pair, at 20-21 and 22-23, with Txt_Total_Quantity at
''' 24.
''' </summary>
Txt_6_Quantity
Txt_6_Quantity_Value
Txt_7_Quantity
Txt_7_Quantity_Value
Txt_Total_Quantity
Txt_Collection_Destination
Txt_Collection_DestinationName
Txt_Collection_LinkNo
Txt_Collection_ZipNo
Txt_Collection_Addres
Txt_Collection_Name
Txt_Collection_PermissionNumber
Txt_Collection_Driver
Txt_Collection_Driver_TelNo
Txt_Collection_CarNo
Txt_Collection_CarStyle
Txt_Car_Quantity
Txt_Receipt_Name
Txt_Receipt_MonthDay
Txt_Processing_Facility_Name
Txt_Processing_Facility_Day
Txt_SealOfApproval_MonthDay
      ''' <summary>
      ''' Txt_Cumulative and Txt_Cumulative_Quantity are the last two items, at 42 and 43. Their
      ''' deeper indentation has no effect on their values.
      ''' </summary>
      Txt_Cumulative
        Txt_Cumulative_Quantity

        ''' <summary>
        ''' The explicit 0 stops it from taking the next value, 44.
        ''' </summary>
        StartIndex = 0  '種類


        ''' <summary>
        ''' Equals Txt_Cumulative_Quantity, 43, and as a literal it must be kept in step with the
        ''' last item.
        ''' </summary>
        MaxIndex = 43   'インデックスの最大値

        ''' <summary>
        ''' Evaluates to 43 - 0 + 1 = 44.
        ''' </summary>
        TextBoxCount = MaxIndex - StartIndex + 1
        CheckBoxCount = 0

    End Enum

    ''' <summary>PBInfo_Table：業種情報関係の入力要素カウント定数</summary>
    Public Enum NSD_PBInfo_TextIndex
''' <summary>
''' Positions 0 to 18 in declaration order.
''' </summary>
Txt_No
Txt_Name
Txt_PersonalName
Txt_KanaName
Txt_ZipCode
Txt_Address_1
Txt_Address_2
Txt_Tel_1
Txt_Tel_2
Txt_Tel_3
''' <summary>
''' Txt_Gyousyu is 10, the item whose name matches Group_Gyousyu in NSD_PG_PBInfo_GroupNo.
''' </summary>
Txt_Gyousyu
Txt_DE_Place_No
Txt_Collection_No
''' <summary>
''' The trailing items Txt_Bunrui1, Txt_Memo, Txt_UseKind and Txt_DataInputLastDay appear in every
''' master-table enum below, but at different positions. Here they are 13, 16, 17 and 18, because
''' Txt_URL and Txt_EMail sit between them.
''' </summary>
Txt_Bunrui1
Txt_URL
Txt_EMail
Txt_Memo
Txt_UseKind
Txt_DataInputLastDay

        StartIndex = 0
        ''' <summary>
        ''' Equals Txt_DataInputLastDay, 18.
        ''' </summary>
        MaxIndex = 18
        ''' <summary>
        ''' Evaluates to 19.
        ''' </summary>
        TextBoxCount = MaxIndex - StartIndex + 1
        CheckBoxCount = 0

    End Enum

    ''' <summary>Nisugata_Table：荷姿の情報を設定するときのテキストボックス番号定数</summary>
    Public Enum NSD_Nisugata_TextIndex
''' <summary>
''' Positions 0 to 6, so TextBoxCount evaluates to 7.
''' </summary>
Txt_No
Txt_Contents1
Txt_Contents2
Txt_Bunrui1
Txt_Memo
Txt_UseKind
Txt_DataInputLastDay

        StartIndex = 0
        ''' <summary>
        ''' Equals Txt_DataInputLastDay, 6.
        ''' </summary>
        MaxIndex = 6
        TextBoxCount = MaxIndex - StartIndex + 1
        CheckBoxCount = 0
    End Enum

    ''' <summary>PB_Table：数量入力項目にて利用する単位の番号、単位記号、単位名称の定数</summary>
    Public Enum NSD_Unit_TextIndex
''' <summary>
''' Same shape as NSD_Nisugata_TextIndex, with Txt_UnitMark and Txt_UnitName at 1 and 2. It has
''' seven items, 0 to 6.
''' </summary>
Txt_No
Txt_UnitMark
Txt_UnitName
Txt_Bunrui1
Txt_Memo
Txt_UseKind
Txt_DataInputLastDay

        StartIndex = 0
        MaxIndex = 6
        ''' <summary>
        ''' Evaluates to 7.
        ''' </summary>
        TextBoxCount = MaxIndex - StartIndex + 1
        CheckBoxCount = 0
    End Enum

    ''' <summary>運搬車両を設定するときのテキストボックス番号定数</summary>
    Public Enum NSD_Syaryou_TextIndex
''' <summary>
''' Eight items, 0 to 7. The extra Txt_SyasyuNo pushes the shared trailing items to positions 4
''' through 7.
''' </summary>
Txt_No
Txt_SyaryouBangou
Txt_Syasyu
Txt_SyasyuNo
Txt_Bunrui1
Txt_Memo
Txt_UseKind
Txt_DataInputLastDay

        StartIndex = 0
        MaxIndex = 7
        ''' <summary>
        ''' Evaluates to 8.
        ''' </summary>
        TextBoxCount = MaxIndex - StartIndex + 1
        CheckBoxCount = 0
    End Enum

    ''' <summary>有害物質を設定するときのテキストボックス番号定数</summary>
    Public Enum NSD_ToxicSubstance_TextIndex
''' <summary>
''' Same seven names in the same order as NSD_Nisugata_TextIndex, so the values coincide. The two
''' are still distinct types, and mixing them needs a conversion.
''' </summary>
Txt_No
Txt_Contents1
Txt_Contents2
Txt_Bunrui1
Txt_Memo
Txt_UseKind
Txt_DataInputLastDay

        StartIndex = 0
        MaxIndex = 6
        ''' <summary>
        ''' Evaluates to 7.
        ''' </summary>
        TextBoxCount = MaxIndex - StartIndex + 1
        CheckBoxCount = 0
    End Enum

    ''' <summary>担当者の情報を設定するときのテキストボックス番号定数</summary>
    Public Enum NSD_Tantousya_TextIndex
''' <summary>
''' The only enum in this class with every value written out, 0 to 8. An inserted member needs every
''' later value renumbered by hand, and VB will not reject two members given the same number.
''' </summary>
Txt_No = 0
Txt_Syozoku = 1
Txt_PersonalName = 2
Txt_KanaName = 3
Txt_Tel_1 = 4
Txt_Bunrui1 = 5
Txt_Memo = 6
Txt_UseKind = 7
Txt_DataInputLastDay = 8

        StartIndex = 0
        MaxIndex = 8
        ''' <summary>
        ''' Evaluates to 9, matching the nine explicit members.
        ''' </summary>
        TextBoxCount = MaxIndex - StartIndex + 1
        CheckBoxCount = 0
    End Enum

#End Region


#Region "CYRIBEX_PG_Manifest_IndustrialWaste_A_Nonstop_Info（産業廃棄物管理票（Ａ票）の不定値 情報 の項目）_Table用統括タググループ名定数"

    ''' <summary>PG_Manifest_IndustrialWaste_A_Nonstop_Info：産業廃棄物管理票（Ａ票）（中間時点・推奨）の情報の項目グループ名定数</summary>
    Private Enum NSD_PG_Manifest_IndustrialWaste_A_Nonstop_Info_GroupNo
        ''' <summary>Txt_GrantTantousya_LinkNo 交付担当者 グループ番号</summary>
        Group_GrantTantousya = 1
        ''' <summary>Txt_Entrepreneur_LinkNo 排出事業者 グループ番号</summary>
        Group_Entrepreneur = 2
        ''' <summary>Txt_Office_LinkNo 事業場 グループ番号</summary>
        Group_Office = 3
        ''' <summary>Txt_IndustrialWaste_Suu 数量 グループ番号</summary>
        Group_Surryou = 4
        ''' <summary>Txt_IndustrialWaste_Nisugata 荷姿 グループ番号</summary>
        Group_Nisugata = 5
        ''' <summary>Txt_SangyouHaikibutu_Name 産業廃棄物名 グループ番号</summary>
        Group_SangyouHaikibutu_Name = 6
        ''' <summary>Txt_YuugaiBussitu 有害物質 グループ番号</summary>
        Group_YuugaiBussitu = 7
        ''' <summary>Txt_Syobunhouhouａ 処分方法ａ グループ番号</summary>
        Group_SyobunHouhou = 8
        ''' <summary>Txt_Bikou 備考 グループ番号</summary>
        Group_Bikou = 9

        ''' <summary>Txt_IntermediateTreatmentIndustrialWaste_LinkNo 中間処理産業廃棄物 グループ番号</summary>
        Group_IntermediateTreatmentIndustrialWaste = 10
        ''' <summary>Txt_PlaceFinalDisposal_LinkNo 最終処分の場所 グループ番号</summary>
        Group_PlaceFinalDisposal = 11
        ''' <summary>Txt_ConveyanceTrustee_LinkNo 運搬受託者 グループ番号</summary>
        Group_ConveyanceTrustee = 12
        ''' <summary>Txt_ConveyanceTrustee_Office_LinkNo 運搬受託者・事業場 グループ番号</summary>
        Group_ConveyanceTrustee_Office = 13

        ''' <summary>Txt_DisposalTrustee_LinkNo 処分受託者 グループ番号</summary>
        Group_DisposalTrustee = 14
        ''' <summary>Txt_Disposal_Office_LinkNo 処分・事業場 グループ番号</summary>
        Group_DisposalTrustee_Transshipment = 15
        ''' <summary>Txt_PlaceFinalDisposal_LinkNo 運搬の委託を受けた者の届出事項 名称１ グループ番号</summary>
        Group_TrustOfConveyance_Name1 = 16
        ''' <summary>Txt_PlaceFinalDisposal_LinkNo 運搬の委託を受けた者の届出事項 名称２ グループ番号</summary>
        Group_TrustOfConveyance_Name2 = 17

        ''' <summary>Txt_CommissionOfDisposal_Name1 処分の委託を受けた者の名称等 名称1 名称 グループ番号</summary>
        Group_CommissionOfDisposal_Name1 = 18
        ''' <summary>Txt_CommissionOfDisposal_Name2 処分の委託を受けた者の名称等 名称2 グループ番号</summary>
        Group_CommissionOfDisposal_Name2 = 19

        ''' <summary>Txt_PlaceWhichPerformedFinalDisposal_LinkNo 最終処分を行った場所 グループ番号</summary>
        Group_PlaceWhichPerformedFinalDisposal = 20
    End Enum
#End Region

#Region "CYRIBEX_PG_Manifest_IndustrialWaste_A_Nonstop_Info_Skip（産業廃棄物管理票（Ａ票）の不定値 情報 の項目）_Table用統括タググループ名定数"

    ''' <summary>NSD_PG_Manifest_IndustrialWaste_A_Nonstop_Info：産業廃棄物管理票（Ａ票）（中間時点・推奨）の情報の詰めタググループ名定数</summary>
    Private Enum NSD_PG_Manifest_IndustrialWaste_A_Nonstop_Info_Skip_GroupNo
        ''' <summary>申請... 交付タググループ番号 番号グループ番号</summary>
        Group_Grant = 1
        ''' <summary>排出事業者タググループ番号</summary>
        Group_Entrepreneur = 2
        ''' <summary>事業場タググループ番号</summary>
        Group_Office = 3
        ''' <summary>product_entrepreneur 産業廃棄物区分１タググループ番号</summary>
        Group_IndustrialWaste_Kind1 = 4
        ''' <summary>product_entrepreneur 産業廃棄物区分２タググループ番号</summary>
        Group_IndustrialWaste_Kind2 = 5
        ''' <summary>種類タググループ番号</summary>
        Group_Kind = 6

        ''' <summary>中間処理産業廃棄物タググループ番号</summary>
        Group_IntermediateTreatmentIndustrialWaste = 7
        ''' <summary>最終処分の場所タググループ番号</summary>
        Group_PlaceFinalDisposal = 8
        ''' <summary>運搬受託者タググループ番号</summary>
        Group_ConveyanceTrustee = 9
        ''' <summary>運搬受託者・事業場タググループ番号</summary>
        Group_ConveyanceTrustee_Office = 10

        ''' <summary>処分受託者タググループ番号</summary>
        Group_DisposalTrustee = 11
        ''' <summary>処分・事業場タググループ番号</summary>
        Group_DisposalTrustee_Transshipment = 12
        ''' <summary>運搬の委託を受けた者の届出事項 名称1タググループ番号</summary>
        Group_TrustOfConveyance_Name1 = 13
        ''' <summary>処分の委託を受けた者の名称等 名称1 名称タググループ番号</summary>
        Group_CommissionOfDisposal_Name1 = 14
        ''' <summary>最終処分を行った場所タググループ番号</summary>
        Group_PlaceWhichPerformedFinalDisposal = 15
        ''' <summary>照合確認タググループ番号</summary>
        Group_CollationCheck_Day = 16
    End Enum
#End Region

#Region "CYRIBEX_PG_Manifest_IndustrialWaste_A_Transshipment_Info（中間処理が必要品の情報の項目）_Table用統括タググループ名定数"

    ''' <summary>PG_Manifest_IndustrialWaste_A_Transshipment_Info：産業廃棄物管理票（Ａ票）（中間処理→最終処分前提）の情報の項目グループ名定数</summary>
    Private Enum NSD_PG_Manifest_IndustrialWaste_A_Transshipment_Info_GroupNo
        ''' <summary>
        ''' Only this member gets an explicit value, 1, and each following member is one more than
        ''' the previous. The trailing '= N text is a comment, not an assignment, so the numbers
        ''' come from declaration order alone. Inserting a member shifts every later group number
        ''' and leaves the commented numbers wrong.
        ''' </summary>
        Group_GrantTantousya = 1             ' Txt_GrantTantousya_LinkNo 交付担当者 グループ番号
        Group_Entrepreneur '= 2              ' Txt_Entrepreneur_LinkNo 排出事業者 グループ番号
        Group_Office '= 3                    ' Txt_Office_LinkNo 事業場 グループ番号
        ''' <summary>
        ''' Six separate IndustrialWaste groups follow, numbered 4 to 9.
        ''' </summary>
        Group_IndustrialWaste_Kind '= 4      ' Txt_IndustrialWaste_Kind 産業廃棄物の区分1、2 グループ番号
        Group_IndustrialWaste_Suu '= 5       ' Txt_IndustrialWaste_Suu 数量 グループ番号
        Group_IndustrialWaste_Nisugata '= 6  ' Txt_IndustrialWaste_Nisugata 荷姿 グループ番号
        Group_IndustrialWaste_Name '= 7      ' Txt_IndustrialWaste_Name 産業廃棄物名 グループ番号
        Group_IndustrialWaste_YuugaiBussitu '= 8       ' Txt_IndustrialWaste_YuugaiBussitu 有害物質 グループ番号
        Group_IndustrialWaste_SyobunHouhou '= 9 ' Txt_IndustrialWaste_SyobunHouhou 処分方法 グループ番号

        Group_IntermediateTreatmentIndustrialWaste_Name '= 10 ' Txt_IntermediateTreatmentIndustrialWaste_LinkNo 中間処理産業廃棄物 グループ番号
        Group_PlaceFinalDisposal '= 11                 ' Txt_PlaceFinalDisposal_LinkNo 最終処分の場所 グループ番号
        Group_ConveyanceTrustee_1 '= 12                ' Txt_ConveyanceTrustee_LinkNo 運搬受託者 グループ番号
        Group_ConveyanceTrustee_1_Office '= 13         ' Txt_ConveyanceTrustee_Office_LinkNo 運搬受託者・事業場 グループ番号

        ''' <summary>
        ''' Trustees 2 and 3 take groups 14 to 17. Like trustee 1 at 12 and 13, each trustee gets
        ''' one group for itself and one for its office.
        ''' </summary>
        Group_ConveyanceTrustee_2 '= 14
        Group_ConveyanceTrustee_2_Office '= 15
        Group_ConveyanceTrustee_3 '= 16
        Group_ConveyanceTrustee_3_Office '= 17

        ''' <summary>
        ''' Group_DisposalTrustee is 18. Unlike the TextIndex enum, this enum has no separate
        ''' disposal office group.
        ''' </summary>
        Group_DisposalTrustee '= 18                    ' Txt_DisposalTrustee_LinkNo 処分受託者 グループ番号
        ''' <summary>
        ''' The three TrustOfConveyance entries get two groups each, 19 to 24, with Name1 before
        ''' Name2.
        ''' </summary>
        Group_TrustOfConveyance_1_Name1 '= 19          ' Txt_PlaceFinalDisposal_LinkNo 運搬の委託を受けた者１の届出事項 名称１ グループ番号
        Group_TrustOfConveyance_1_Name2 '= 20          ' Txt_PlaceFinalDisposal_LinkNo 運搬の委託を受けた者１の届出事項 名称２ グループ番号
        Group_TrustOfConveyance_2_Name1 '= 21
        Group_TrustOfConveyance_2_Name2 '= 22
        Group_TrustOfConveyance_3_Name1 '= 23
        Group_TrustOfConveyance_3_Name2 '= 24


        ''' <summary>
        ''' Name2 is declared before Name1, so it gets 25 and Name1 gets 26, the reverse of the
        ''' TrustOfConveyance order. Swapping these two lines would swap their numbers.
        ''' </summary>
        Group_CommissionOfDisposal_Name2 '= 25          ' Txt_CommissionOfDisposal_Name2 処分の委託を受けた者の名称等 名称2 グループ番号
        Group_CommissionOfDisposal_Name1 '= 26          ' Txt_CommissionOfDisposal_Name1 処分の委託を受けた者の名称等 名称1 名称 グループ番号
        Group_PlaceWhichPerformedFinalDisposal '= 27    ' Txt_PlaceWhichPerformedFinalDisposal_LinkNo 最終処分を行った場所 グループ番号
        ''' <summary>
        ''' Group_Bikou ends this enum at 28. The same name has other numbers elsewhere: 9 in the
        ''' Nonstop item-group enum and 23 in the construction one.
        ''' </summary>
        Group_Bikou '= 28                               ' Txt_Bikou 備考 グループ番号
    End Enum
#End Region

#Region "CYRIBEX_PG_Manifest_IndustrialWaste_A_Transshipment_Info_Skip（中間処理が必要品の情報の項目）_Table用統括タググループ名定数"
    ''' <summary>
    ''' NSD_PG_Manifest_IndustrialWaste_A_Transshipment_Info_Skip：産業廃棄物管理票（Ａ票）（中間処理→最終処分前提）の情報の詰めタググループ名定数
    ''' </summary>
    Private Enum NSD_PG_Manifest_IndustrialWaste_A_Transshipment_Info_Skip_GroupNo
        ''' <summary>
        ''' Numbers 1 to 19 by declaration order, with the trailing '= N text only a comment.
        ''' </summary>
        Group_Grant = 1                               ' 交付タググループ番号
        Group_Entrepreneur '= 2                       ' 排出事業者タググループ番号
        Group_Office '= 3                             ' 事業場タググループ番号
        ''' <summary>
        ''' A single group, 4, stands here where the item-group enum above has six IndustrialWaste
        ''' groups numbered 4 to 9.
        ''' </summary>
        Group_IndustrialWaste '= 4                    ' 産業廃棄物タググループ番号
        Group_IntermediateTreatmentIndustrialWaste '= 5' 中間処理産業廃棄物タググループ番号
        Group_PlaceFinalDisposal '= 6                 ' 最終処分の場所タググループ番号
        Group_ConveyanceTrustee_1 '= 7                ' 運搬受託者タググループ番号
        Group_ConveyanceTrustee_1_Office '= 8         ' 運搬受託者・事業場タググループ番号

        ''' <summary>
        ''' Trustees 2 and 3 each take a trustee group and an office group, 9 to 12.
        ''' </summary>
        Group_ConveyanceTrustee_2 '= 9
        Group_ConveyanceTrustee_2_Office '= 10
        Group_ConveyanceTrustee_3 '= 11
        Group_ConveyanceTrustee_3_Office '= 12

        Group_DisposalTrustee '= 13                   ' 処分受託者タググループ番号
        ''' <summary>
        ''' One group per TrustOfConveyance entry, 14 to 16, where the item-group enum uses two per
        ''' entry.
        ''' </summary>
        Group_TrustOfConveyance_1 '= 14               ' 運搬の委託を受けた者１タググループ番号
        Group_TrustOfConveyance_2 '= 15
        Group_TrustOfConveyance_3 '= 16

        ''' <summary>
        ''' A single CommissionOfDisposal group, 17, where the item-group enum has two.
        ''' </summary>
        Group_CommissionOfDisposal '= 17              ' 処分の委託を受けた者タググループ番号
        Group_PlaceWhichPerformedFinalDisposal '= 18  ' 最終処分を行った場所タググループ番号
        ''' <summary>
        ''' Group_CollationCheck_Date is 19, the highest value, and it has no counterpart in the
        ''' item-group enum above.
        ''' </summary>
        Group_CollationCheck_Date '= 19                        ' 照合確認タググループ番号
    End Enum
#End Region
#Region "CYRIBEX_PG_Manifest_IndustrialWaste_Construction_Relation_Waste_Data_Info（建設業係る廃棄物の規格情報の項目）_Table用統括タググループ名定数"
    ''' <summary>
    ''' NSD_PG_Manifest_IndustrialWaste_Construction_Relation_Waste_Data_Info
    ''' : 20170423
    ''' </summary>
    Private Enum NSD_PG_Manifest_IndustrialWaste_Construction_Relation_Waste_Data_Info_GroupNo
        ''' <summary>
        ''' Numbers 1 to 23 by declaration order. The trailing comments, including their '= N
        ''' values, do not affect the numbers.
        ''' </summary>
        Group_GrantTantousya = 1                                                            ' Txt_GrantTantousya_LinkNo 交付担当者 グループ番号
        Group_Entrepreneur '= 2                                                             ' Txt_Entrepreneur_LinkNo 排出事業者 グループ番号
        Group_Office '= 3                                                                   ' Txt_Office_LinkNo 事業場 グループ番号
        Group_IntermediateTreatmentIndustrialWaste_Name '= 4                                ' Txt_IntermediateTreatmentIndustrialWaste 中間処理産業廃棄物名 グループ番号
        Group_PlaceFinalDisposal '= 5                                                       ' Txt_PlaceFinalDisposal_LinkNo 最終処分の場所 グループ番号
        ''' <summary>
        ''' Each of the two conveyance trustees takes four consecutive groups: trustee, car, Name1
        ''' and Name2, at 6 to 9 and 10 to 13.
        ''' </summary>
        Group_ConveyanceTrustee_1 '= 6                                                      ' Txt_ConveyanceTrustee_1_LinkNo 運搬受託者 グループ番号
        Group_ConveyanceTrustee_1_Car '= 7                                                  ' Txt_ConveyanceTrustee_1_Name 車両 運搬受託者 グループ番号
        Group_ConveyanceTrustee_1_Name1 '= 8                                                ' Txt_TrustOfConveyance_1_Name1 運搬委託者１の名称1 グループ番号
        Group_ConveyanceTrustee_1_Name2 '= 9                                                ' Txt_TrustOfConveyance_1_Name2 運搬委託者１の名称1 グループ番号
        Group_ConveyanceTrustee_2 '= 10
        Group_ConveyanceTrustee_2_Car '= 11
        Group_ConveyanceTrustee_2_Name1 '= 12
        Group_ConveyanceTrustee_2_Name2 '= 13
        ''' <summary>
        ''' Group_ConveyanceTrustee_Office is 14, directly after the second trustee's four groups.
        ''' </summary>
        Group_ConveyanceTrustee_Office '= 14                                                ' Txt_ConveyanceTrustee_2_Office_LinkNo 中間処分業者（中間処分 マニュアル） グループ番号
        Group_DisposalTrustee '= 15                                                         ' Txt_DisposalTrustee_LinkNo 処理薬業台（運搬受託者 マニュアル） グループ番号
        Group_Transshipment '= 16                                                           ' Txt_DisposalTrustee_LinkNo 中間処分後の状況(再生施設名称 ,中間処分施設名称,中間処分事項)） グループ番号
        ''' <summary>
        ''' Two commission entries with two name groups each, 17 to 20.
        ''' </summary>
        Group_CommissionOfDisposal_1_Name1 '= 17                                            ' Txt_CommissionOfDisposal_Name1 中間処分の委託を受けた者１の名称等 名称11 グループ番号
        Group_CommissionOfDisposal_1_Name2 '= 18                                            ' Txt_CommissionOfDisposal_Name2 中間処分の委託を受けた者１の名称等 名称12 グループ番号
        Group_CommissionOfDisposal_2_Name1 '= 19                                            ' Txt_CommissionOfDisposal_Name1 中間処分の委託を受けた者２の名称等 名称21 グループ番号
        Group_CommissionOfDisposal_2_Name2 '= 20                                            ' Txt_CommissionOfDisposal_Name2 中間処分の委託を受けた者２の名称等 名称22 グループ番号
        ''' <summary>
        ''' Groups 21 and 22 come before Group_Bikou, which ends the enum at 23.
        ''' </summary>
        Group_ConveyanceTrustee_Office_FinalDisposal_Name '= 21                             ' Txt_CommissionOfDisposal_ConveyanceTrustee_Office_FinalDisposal_Name 中間処分の委託を受けた者２の名称等 名称22 グループ番号
        Group_ConveyanceTrustee_Office_FinalDisposal '= 22                                  ' Txt_ConveyanceTrustee_Office_FinalDisposal 中間処分の委託を受けた者２の名称等 名称22 グループ番号
        Group_Bikou '= 23                                                                   ' Txt_Bikou 備考 グループ番号
    End Enum
#End Region

#Region "CYRIBEX_PG_Manifest_IndustrialWaste_Construction_Relation_Waste_Data_Info_Skip（建設業係る廃棄物の規格情報の項目）_Table用統括タググループ名定数"
    ''' <summary>
    ''' NSD_PG_Manifest_IndustrialWaste_Construction_Relation_Waste_Data_Info_Skip
    ''' : 20170427
    ''' </summary>
    Private Enum NSD_PG_Manifest_IndustrialWaste_Construction_Relation_Waste_Data_Info_Skip_GroupNo
        ''' <summary>
        ''' Numbers 1 to 26 by declaration order. Here Group_GrantTantousya is 2, a group of its own
        ''' after Group_Grant, while it is 1 in the item-group enum above.
        ''' </summary>
        Group_Grant = 1                                                                     ' 交付タググループ番号
        Group_GrantTantousya '= 2                                                           ' 交付担当者タググループ番号
        Group_Entrepreneur '= 3                                                             ' 排出事業者タググループ番号
        Group_Office '= 4                                                                   ' 事業場タググループ番号
        ''' <summary>
        ''' The three type groups take 5 to 7, followed by form at 8 and packing style at 9.
        ''' </summary>
        Group_IndustrialWaste_StableType '= 5                                                 ' 種類 安定型 管理型 特別管理型 番号グループ番号
        Group_IndustrialWaste_ManagedType '= 6                                                 ' 種類 安定型 管理型 番号グループ番号
        Group_IndustrialWaste_ManagesSpecially '= 7                                                 ' 種類 管理型 特別管理型 番号グループ番号
        Group_IndustrialWaste_Form '= 8                                                 ' 規格を指定する場合（形状） 番号グループ番号
        Group_IndustrialWaste_Nisugata '= 9                                                 ' 規格を指定する場合（荷姿） 番号グループ番号

        Group_IntermediateTreatmentIndustrialWaste '= 10                    ' 中間処理産業廃棄物タググループ番号
        Group_PlaceFinalDisposal '= 11                                               ' 最終処分の場所タググループ番号
        ''' <summary>
        ''' The trustee groups take 12 to 15, and three office groups follow at 16 to 18.
        ''' </summary>
        Group_ConveyanceTrustee_1 '= 12                                      ' 運搬受託者1タググループ番号
        Group_ConveyanceTrustee_1_1 '= 13                                    ' 運搬受託者1_1タググループ番号
        Group_ConveyanceTrustee_2 '= 14                                      ' 運搬受託者2タググループ番号
        Group_ConveyanceTrustee_2_2 '= 15                                    ' 運搬受託者2_2タググループ番号
        Group_ConveyanceTrustee_Office '= 16                ' 中間処分業者（中間処分 マニュアル）代理入力欄 ,運搬受託者1_1_2タググループ番号
        Group_ConveyanceTrustee_Office_IntermediateTreatment '= 17             ' 中間処分業者（中間処理産業廃棄物 マニュアル）代理入力欄 ,運搬受託者2_2_1タググループ番号
        Group_ConveyanceTrustee_Office_FinalDisposal '= 18                    ' 中間処分業者（最終処分 マニュアル）代理入力欄 運搬受託者_1_2_1タググループ番号

        ''' <summary>
        ''' Group_DisposalTrustee is 19, followed by Group_Transshipment at 20 and the two
        ''' CommissionOfDisposal groups at 21 and 22.
        ''' </summary>
        Group_DisposalTrustee '= 19                             ' 処分受託者タググループ番号
        Group_Transshipment '= 20                                           ' 運搬の委託を受けた者Xタググループ番号
        Group_CommissionOfDisposal_1 '= 21                             ' 処分の委託を受けた者1タググループ番号
        Group_CommissionOfDisposal_2 '= 22                             ' 処分の委託を受けた者2タググループ番号
        ''' <summary>
        ''' Declared after groups 19 to 22, these two get 23 and 24 even though their names pair
        ''' with Group_ConveyanceTrustee_Office_FinalDisposal at 18.
        ''' </summary>
        Group_ConveyanceTrustee_Office_FinalDisposal2 '= 23         ' 中間処分業者（最終処分）代理入力欄の第二欄のタググループ番号
        Group_ConveyanceTrustee_Office_FinalDisposal3 '= 24         ' 中間処分業者（最終処分）代理入力欄の第三欄のタググループ番号
        Group_Bikou '= 25                                          ' Txt_Bikou 備考 グループ番号
        ''' <summary>
        ''' Group_CollationCheck_Date is 26, the highest value.
        ''' </summary>
        Group_CollationCheck_Date '= 26              ' 照合確認タググループ番号
    End Enum
#End Region

#Region "CYRIBEX_PG_Manifest_Wastes_Info（廃棄物管理票の情報の項目）_Table用統括タググループ名定数"

    ''' <summary>PG_Manifest_Wastes_Info：廃棄物管理票の情報の項目グループ名定数</summary>
    Private Enum NSD_PG_Manifest_Wastes_Info_GroupNo
        ''' <summary>Txt_DischargeEntrepreneur_LinkNo 排出事業者 グループ番号</summary>
        Group_DischargeEntrepreneur = 1
        ''' <summary>Txt_DischargeEntrepreneur_Place_DENo 排出事業者の場所 グループ番号</summary>
        Group_DischargeEntrepreneur_Place = 2
        ''' <summary>Txt_GrantTantousya_LinkNo 交付担当者 グループ番号</summary>
        Group_GrantTantousya = 3
        ''' <summary>Txt_Collection_Office_LinkNo 回収事業者 グループ番号</summary>
        Group_Collection = 4
        ''' <summary>Txt_Collection_Driver_PBNo／Txt_Collection_DriverKana 回収作業者Ａ(運転者） 名称／フリガナ グループ番号</summary>
        Group_Collection_Driver = 5
        ''' <summary>Txt_Collection_CarNo／Txt_Collection_CarStyle／Txt_Car_Quantity 回収車両Ａ 車両番号／形式／数量  グループ番号</summary>
        Group_Collection_Car = 6
    End Enum
#End Region

#Region "CYRIBEX_PG_Manifest_Wastes_Info_Skip（廃棄物の情報の項目）_Table用統括タググループ名定数"
    ''' <summary>PG_Manifest_Wastes_Info_Skip：廃棄物管理票の情報の詰めタググループ名定数</summary>
    Private Enum NSD_PG_Manifest_Wastes_Info_Skip_GroupNo
        ''' <summary>
        ''' Numbers 1 to 6 by declaration order. Group_Create comes first, so
        ''' Group_DischargeEntrepreneur is 2 here but 1 in NSD_PG_Manifest_Wastes_Info_GroupNo. A
        ''' value from one enum cannot stand for the same group in the other.
        ''' </summary>
        Group_Create = 1               ' 作成タググループ番号
        Group_DischargeEntrepreneur    ' 排出事業者タググループ番号
        Group_DischargeEntrepreneur_Place  ' 排出事業者の場所タググループ番号
        Group_GrantTantousya               ' 交付担当者タググループ番号
        ''' <summary>
        ''' Group_Quantity is 5 and has no counterpart in the item-group enum.
        ''' </summary>
        Group_Quantity                     ' 数量内訳タググループ番号
        ''' <summary>
        ''' Group_Collection is 6 here against 4 in the item-group enum.
        ''' </summary>
        Group_Collection                   ' 回収事業者タググループ番号
    End Enum
#End Region

#Region "CYRIBEX_PG_Manifest_ClericalWastes_Info（書式改正鑑みの要素タググループ名定数）_Table用統括タググループ名定数"

    ''' <summary>PG_Manifest_ClericalWastes_Info：書式改正鑑みの要素情報の項目グループ名定数</summary>
    Private Enum NSD_PG_Manifest_ClericalWastes_Info_GroupNo
        ''' <summary>Txt_DischargeEntrepreneur_LinkNo 排出事業者 グループ番号</summary>
        Group_DischargeEntrepreneur = 1
        ''' <summary>Txt_DischargeEntrepreneur_Place_PBNo 排出事業者の場所 グループ番号</summary>
        Group_DischargeEntrepreneur_Place = 2
        ''' <summary>Txt_GrantTantousya_LinkNo 交付担当者 グループ番号</summary>
        Group_GrantTantousya = 3
        ''' <summary>Txt_Collection_Office_LinkNo 回収事業者 グループ番号</summary>
        Group_Collection = 4
        ''' <summary>Txt_Collection_Driver_PBNo／Txt_Collection_DriverKana 回収作業者Ａ(運転者） 名称／フリガナ グループ番号</summary>
        Group_Collection_Driver = 5
        ''' <summary>Txt_Collection_CarNo／Txt_Collection_CarStyle／Txt_Car_Quantity 回収車両Ａ 車両番号／形式／数量 グループ番号</summary>
        Group_Collection_Car = 6

    End Enum

    ''' <summary>PG_Manifest_ClericalWastes_Info_Skip：建設系廃棄物の詰めタググループ名定数</summary>
    Private Enum NSD_PG_Manifest_ClericalWastes_Info_Skip_GroupNo
        ''' <summary>作成タググループ番号</summary>
        Group_Create = 1
        ''' <summary>排出事業者タググループ番号</summary>
        Group_DischargeEntrepreneur
        ''' <summary>排出事業者の場所タググループ番号</summary>
        Group_DischargeEntrepreneur_Place
        ''' <summary>交付担当者タググループ番号</summary>
        Group_GrantTantousya
        ''' <summary>数量内訳タググループ番号</summary>
        Group_Quantity
        ''' <summary>回収事業者タググループ番号</summary>
        Group_Collection
    End Enum

#End Region

#Region "CYRIBEX_PG_PBInfo"
    ''' <summary>業者情報テーブル（PBInfo）</summary>
    Private Enum NSD_PG_PBInfo_GroupNo
        ''' <summary>
        ''' The only member, at 1. No member has value 0, so a default-initialized variable of this
        ''' type names no group.
        ''' </summary>
        Group_Gyousyu = 1

    End Enum
#End Region

End Class

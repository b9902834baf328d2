Option Explicit On

Imports System.Xml.Serialization

Partial Public Class NSDSystemTable
    Implements IDisposable

#Region "新産運一体型マニフェスト伝票-9  建設発生土、廃石膏ボードが混在する場合の廃棄物データINFO"
    ''' <summary>
    ''' No field in this class carries an XmlElementAttribute, so XmlSerializer uses each public
    ''' field name as its element name. Renaming a field changes the stored XML. Existing files
    ''' still load, but the renamed field gets its default value, because XmlSerializer skips
    ''' elements it does not recognize.
    ''' </summary>
    <XmlRootAttribute("N_Denpyo4")>
    Public Class NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info
        Implements ICloneable

        ''' <summary>
        ''' The field initializer runs before XmlSerializer fills the object. A file without this
        ''' element therefore loads with this default kind, and a file that has the element
        ''' overwrites it.
        ''' </summary>
        Public Int_DenpyouKind As Integer = Mdl_SystemMain.CstIntPub_DStyle_ManifestIndustrialWaste_Construction_Relation_Waste         '[伝票の種類] 使用教えて(_e0001)
        Public Str_JisyaDenpyouNo As String = Nothing                       '[事前に取得した自社台帳番号] 
        ''' <summary>
        ''' A Date cannot hold null; Nothing sets Date.MinValue, midnight on 1 January of year 1,
        ''' and that is the value to test for an unset date. XmlSerializer writes it out as an
        ''' ordinary date, so it reads back as MinValue, not as missing. The same holds for every
        ''' Date field in both classes.
        ''' </summary>
        Public Date_GrantDay As Date = Nothing                              '[交付年月日] NULL 

        Public Str_GrantNo As String = Nothing                              '[交付番号] 
        Public Str_GrantTantousya_LinkNo As String = Nothing                '[交付担当者] 
        Public Str_GrantSyozoku As String = Nothing                         '[所属] 
        Public Str_Tantousya_Name As String = Nothing                       '[担当者名] 
        Public Str_ReferenceNo As String = Nothing                          '[照会番号] 
        Public Str_GrantPriorConsultation As String = Nothing               '[事前協議書交付番号] 

        '事業者
        Public Str_Entrepreneur_LinkNo As String = Nothing                  '[事業所ID] 
        Public Str_Entrepreneur_Name As String = Nothing                    '[事業所名] 
        Public Str_Entrepreneur_ZipCode As String = Nothing                 '[事業所郵便番号] 
        Public Str_Entrepreneur_Address As String = Nothing                 '[事業所住所] 
        Public Str_Entrepreneur_Name2 As String = Nothing                   '[事業所名２] 
        Public Str_Entrepreneur_TelNo As String = Nothing                   '[事業所電話番号] 

        '代表
        Public Str_Office_LinkNo As String = Nothing                        '[代表者ID] 
        Public Str_Office_Name As String = Nothing                          '[代表者名] 
        Public Str_Office_ZipCode As String = Nothing                       '[代表者郵便番号] 
        Public Str_Office_Address As String = Nothing                       '[代表者住所] 
        Public Str_Office_Name2 As String = Nothing                         '[代表者名２] 
        Public Str_Office_TelNo As String = Nothing                         '[代表者電話番号] 

        '廃棄物-1  廃棄物情報(単位)
        Public Int_IndustrialWaste_UnitNo As String = Nothing               '[13][IndustrialWaste_Unit_No] portrait_test1(1-1_s)

        '廃棄物-2  廃棄物の種類(別表1)
        Public Bln_IndustrialWaste_StableType_01 As Boolean = Nothing       '[13][IndustrialWaste_StableType_01] sign_process_industrial_construction(別表1-シール-建設汚泥処理物)
        ''' <summary>
        ''' Quantities are kept as text, so a value that is not a number survives a save and load
        ''' unchanged. XmlSerializer leaves out a String that is Nothing, so an unset quantity reads
        ''' back as Nothing.
        ''' </summary>
        Public Str_IndustrialWaste_StableType_01_Suu As String = Nothing    '[xx][IndustrialWaste_StableType_01_suu]
        Public Bln_IndustrialWaste_StableType_02 As Boolean = Nothing       '[13][IndustrialWaste_StableType_02] sign_process_industrial_soil(別表1-シール-建設混合)
        Public Str_IndustrialWaste_StableType_02_Suu As String = Nothing    '[xx][IndustrialWaste_StableType_02_suu]
        Public Bln_IndustrialWaste_StableType_03 As Boolean = Nothing       '[13][IndustrialWaste_StableType_03] sign_process_industrial_excavated(別表1-シール-建設発生土)
        Public Str_IndustrialWaste_StableType_03_Suu As String = Nothing    '[xx][IndustrialWaste_StableType_03_suu]
        Public Bln_IndustrialWaste_StableType_04 As Boolean = Nothing       '[13][IndustrialWaste_StableType_04] sign_process_industrial_gypsum(別表1-シール-廃石膏ボード)
        Public Str_IndustrialWaste_StableType_04_Suu As String = Nothing    '[xx][IndustrialWaste_StableType_04_suu]
        Public Bln_IndustrialWaste_StableType_05 As Boolean = Nothing       '[13][IndustrialWaste_StableType_05] sign_process_industrial_industrial(別表1-シール-産業廃棄物)
        Public Str_IndustrialWaste_StableType_05_Suu As String = Nothing    '[xx][IndustrialWaste_StableType_05_suu]
        Public Bln_IndustrialWaste_StableType_06 As Boolean = Nothing       '[13][IndustrialWaste_StableType_06] sign_process_industrial_solid(別表1-シール-廃プラスチック類)
        Public Str_IndustrialWaste_StableType_06_Suu As String = Nothing    '[xx][IndustrialWaste_StableType_06_suu]
        Public Bln_IndustrialWaste_StableType_07 As Boolean = Nothing       '[13][IndustrialWaste_StableType_07] sign_process_industrial_large_debris(別表1-シール-木くず)
        Public Str_IndustrialWaste_StableType_07_Suu As String = Nothing    '[xx][IndustrialWaste_StableType_07_suu]
        Public Bln_IndustrialWaste_StableType_08 As Boolean = Nothing       '[13][IndustrialWaste_StableType_08] sign_process_industrial_glass_debris(別表1-シール-がれき類)
        Public Str_IndustrialWaste_StableType_08_Suu As String = Nothing    '[xx][IndustrialWaste_StableType_08_suu]
        Public Bln_IndustrialWaste_StableType_09 As Boolean = Nothing       '[13][IndustrialWaste_StableType_09] sign_process_industrial_other_check1(別表1-シール-チェックボックス1)
        Public Str_IndustrialWaste_StableType_09_Name As String = Nothing   '[xx][IndustrialWaste_StableType_09_name]
        Public Str_IndustrialWaste_StableType_09_Suu As String = Nothing    '[xx][IndustrialWaste_StableType_09_suu]
        Public Bln_IndustrialWaste_StableType_10 As Boolean = Nothing       '[13][IndustrialWaste_StableType_10] sign_process_industrial_other_check2(別表1-シール-チェックボックス2)
        Public Str_IndustrialWaste_StableType_10_Name As String = Nothing   '[xx][IndustrialWaste_StableType_10_name]
        Public Str_IndustrialWaste_StableType_10_Suu As String = Nothing    '[xx][IndustrialWaste_StableType_10_suu]
        Public Bln_IndustrialWaste_StableType_11 As Boolean = Nothing       '[13][IndustrialWaste_StableType_11] sign_process_industrial_other_check3(別表1-シール-チェックボックス3)
        Public Str_IndustrialWaste_StableType_11_Name As String = Nothing   '[xx][IndustrialWaste_StableType_11_name]
        Public Str_IndustrialWaste_StableType_11_Suu As String = Nothing    '[xx][IndustrialWaste_StableType_11_suu]
        Public Bln_IndustrialWaste_StableType_12 As Boolean = Nothing       '[13][IndustrialWaste_StableType_12] sign_process_industrial_other_check4(別表1-シール-チェックボックス4)
        Public Str_IndustrialWaste_StableType_12_Name As String = Nothing   '[xx][IndustrialWaste_StableType_12_name]
        Public Str_IndustrialWaste_StableType_12_Suu As String = Nothing    '[xx][IndustrialWaste_StableType_12_suu]

        Public Bln_IndustrialWaste_ManagedType_11 As Boolean = Nothing       '[13][IndustrialWaste_ManagedType_11] sign_process_industrial_11(別表1-社内管理_廃油)
        Public Str_IndustrialWaste_ManagedType_11_Suu As String = Nothing    '[xx][IndustrialWaste_ManagedType_11_suu]
        Public Bln_IndustrialWaste_ManagedType_12 As Boolean = Nothing       '[13][IndustrialWaste_ManagedType_12] sign_process_industrial_12(別表1-社内管理_廃酸)
        Public Str_IndustrialWaste_ManagedType_12_Suu As String = Nothing    '[xx][IndustrialWaste_ManagedType_12_suu]
        Public Bln_IndustrialWaste_ManagedType_13 As Boolean = Nothing       '[13][IndustrialWaste_ManagedType_13] sign_process_industrial_13(別表1-社内管理_廃アルカリ)
        Public Str_IndustrialWaste_ManagedType_13_Suu As String = Nothing    '[xx][IndustrialWaste_ManagedType_13_suu]
        Public Bln_IndustrialWaste_ManagedType_14 As Boolean = Nothing       '[13][IndustrialWaste_ManagedType_14] sign_process_industrial_14(別表1-社内管理_感染性廃棄物)
        Public Str_IndustrialWaste_ManagedType_14_Suu As String = Nothing    '[xx][IndustrialWaste_ManagedType_14_suu]
        Public Bln_IndustrialWaste_ManagedType_15 As Boolean = Nothing       '[13][IndustrialWaste_ManagedType_15] sign_process_industrial_15(別表1-社内管理_廃ＰＣＢ)
        Public Str_IndustrialWaste_ManagedType_15_Suu As String = Nothing    '[xx][IndustrialWaste_ManagedType_15_suu]
        Public Bln_IndustrialWaste_ManagedType_16 As Boolean = Nothing       '[13][IndustrialWaste_ManagedType_16] sign_process_industrial_16(別表1-社内管理_廃水銀)
        Public Str_IndustrialWaste_ManagedType_16_Suu As String = Nothing    '[xx][IndustrialWaste_ManagedType_16_suu]
        Public Bln_IndustrialWaste_ManagedType_17 As Boolean = Nothing       '[13][IndustrialWaste_ManagedType_17] sign_process_industrial_17(別表1-社内管理_廃石綿)
        Public Str_IndustrialWaste_ManagedType_17_Suu As String = Nothing    '[xx][IndustrialWaste_ManagedType_17_suu]
        Public Bln_IndustrialWaste_ManagedType_18 As Boolean = Nothing       '[13][IndustrialWaste_ManagedType_18] sign_process_industrial_18(別表1-社内管理_汚泥)
        Public Str_IndustrialWaste_ManagedType_18_Name As String = Nothing   '[xx][IndustrialWaste_ManagedType_18_name]
        Public Str_IndustrialWaste_ManagedType_18_Suu As String = Nothing    '[xx][IndustrialWaste_ManagedType_18_suu]
        Public Bln_IndustrialWaste_ManagedType_19 As Boolean = Nothing       '[13][IndustrialWaste_ManagedType_19] sign_process_industrial_19(別表1-社内管理_その他特定)
        Public Str_IndustrialWaste_ManagedType_19_Name As String = Nothing   '[xx][IndustrialWaste_ManagedType_19_name]
        Public Str_IndustrialWaste_ManagedType_19_Suu As String = Nothing    '[xx][IndustrialWaste_ManagedType_19_suu]
        Public Bln_IndustrialWaste_ManagedType_20 As Boolean = Nothing       '[13][IndustrialWaste_ManagedType_20] sign_process_industrial_20(別表1-社内管理_その他)
        Public Str_IndustrialWaste_ManagedType_20_Name As String = Nothing   '[xx][IndustrialWaste_ManagedType_20_name]
        Public Str_IndustrialWaste_ManagedType_20_Suu As String = Nothing    '[xx][IndustrialWaste_ManagedType_20_suu]

        ''' <summary>
        ''' The total is stored as its own String. Nothing in this class adds up the quantity fields
        ''' above, so whatever fills them must keep the total in step.
        ''' </summary>
        Public Str_IndustrialWaste_ManagedType_Total_Suu As String = Nothing            '[29][IndustrialWaste_ManagedType_Total_suu]

                                                                                        '上記に１点チェックが無い場合は、以下の項目を出力。
        Public Bln_IndustrialWaste_ManagesSpecially_21 As Boolean = Nothing             '[  ][IndustrialWaste_ManagesSpecially_21]
        Public Str_IndustrialWaste_ManagesSpecially_21_Suu As String = Nothing          '[  ][IndustrialWaste_ManagesSpecially_21_suu]
        Public Bln_IndustrialWaste_ManagesSpecially_22 As Boolean = Nothing             '[  ][IndustrialWaste_ManagesSpecially_22]
        Public Str_IndustrialWaste_ManagesSpecially_22_Name As String = Nothing         '[  ][IndustrialWaste_ManagesSpecially_22_name]
        Public Str_IndustrialWaste_ManagesSpecially_22_Suu As String = Nothing          '[  ][IndustrialWaste_ManagesSpecially_22_suu]
        Public Bln_IndustrialWaste_ManagesSpecially_23 As Boolean = Nothing             '[  ][IndustrialWaste_ManagesSpecially_23]
        Public Str_IndustrialWaste_ManagesSpecially_23_Name As String = Nothing         '[  ][IndustrialWaste_ManagesSpecially_23_name]
        Public Str_IndustrialWaste_ManagesSpecially_23_Suu As String = Nothing          '[  ][IndustrialWaste_ManagesSpecially_23_suu]
        Public Bln_IndustrialWaste_ManagesSpecially_24 As Boolean = Nothing             '[  ][IndustrialWaste_ManagesSpecially_24]
        Public Str_IndustrialWaste_ManagesSpecially_24_Name As String = Nothing         '[  ][IndustrialWaste_ManagesSpecially_24_name]
        Public Str_IndustrialWaste_ManagesSpecially_24_Suu As String = Nothing          '[  ][IndustrialWaste_ManagesSpecially_24_suu]
        Public Bln_IndustrialWaste_ManagesSpecially_25 As Boolean = Nothing             '[  ][IndustrialWaste_ManagesSpecially_25]
        Public Str_IndustrialWaste_ManagesSpecially_25_Name As String = Nothing         '[  ][IndustrialWaste_ManagesSpecially_25_name]
        Public Str_IndustrialWaste_ManagesSpecially_25_Suu As String = Nothing          '[  ][IndustrialWaste_ManagesSpecially_25_suu]
        Public Bln_IndustrialWaste_ManagesSpecially_26 As Boolean = Nothing             '[  ][IndustrialWaste_ManagesSpecially_26]
        Public Str_IndustrialWaste_ManagesSpecially_26_Name As String = Nothing         '[  ][IndustrialWaste_ManagesSpecially_26_name]
        Public Str_IndustrialWaste_ManagesSpecially_26_Suu As String = Nothing          '[  ][IndustrialWaste_ManagesSpecially_26_suu]

        '廃棄物-3  廃棄物の性状
        Public Bln_IndustrialWaste_Form_1 As Boolean = Nothing              '[13][IndustrialWaste_Form_1]
        Public Bln_IndustrialWaste_Form_2 As Boolean = Nothing              '[13][IndustrialWaste_Form_2]
        Public Bln_IndustrialWaste_Form_3 As Boolean = Nothing              '[13][IndustrialWaste_Form_3]
        Public Bln_IndustrialWaste_Form_4 As Boolean = Nothing              '[13][IndustrialWaste_Form_4]
        Public Str_IndustrialWaste_Form_4_Name As String = Nothing          '[xx][IndustrialWaste_Form_4_name]
        Public Bln_IndustrialWaste_Form_5 As Boolean = Nothing              '[13][IndustrialWaste_Form_5]
        Public Str_IndustrialWaste_Form_5_Name As String = Nothing          '[xx][IndustrialWaste_Form_5_name]
        Public Bln_IndustrialWaste_Form_6 As Boolean = Nothing              '[13][IndustrialWaste_Form_6]
        Public Str_IndustrialWaste_Form_6_Name As String = Nothing          '[xx][IndustrialWaste_Form_6_name]
        Public Bln_IndustrialWaste_Form_7 As Boolean = Nothing              '[13][IndustrialWaste_Form_7]
        Public Str_IndustrialWaste_Form_7_Name As String = Nothing          '[xx][IndustrialWaste_Form_7_name]

        '付加-新ニ-14  二次性状(要求物)
        Public Bln_IndustrialWaste_Nisugata_1 As Boolean = Nothing          '[13][IndustrialWaste_Nisugata_1]
        Public Bln_IndustrialWaste_Nisugata_2 As Boolean = Nothing          '[13][IndustrialWaste_Nisugata_2]
        Public Bln_IndustrialWaste_Nisugata_3 As Boolean = Nothing          '[13][IndustrialWaste_Nisugata_3]
        Public Bln_IndustrialWaste_Nisugata_4 As Boolean = Nothing          '[13][IndustrialWaste_Nisugata_4]
        Public Bln_IndustrialWaste_Nisugata_5 As Boolean = Nothing          '[13][IndustrialWaste_Nisugata_5]
        Public Str_IndustrialWaste_Nisugata_5_Name As String = Nothing      '[xx][IndustrialWaste_Nisugata_5_name]
        Public Bln_IndustrialWaste_Nisugata_6 As Boolean = Nothing          '[13][IndustrialWaste_Nisugata_6]
        Public Str_IndustrialWaste_Nisugata_6_Name As String = Nothing      '[xx][IndustrialWaste_Nisugata_6_name]
        Public Bln_IndustrialWaste_Nisugata_7 As Boolean = Nothing          '[13][IndustrialWaste_Nisugata_7]
        Public Str_IndustrialWaste_Nisugata_7_Name As String = Nothing      '[xx][IndustrialWaste_Nisugata_7_name]

        '付加-新サ中間処理(建設混合廃棄物)
        Public Bln_IntermediateTreatmentIndustrialWaste_Name_Syasen As Boolean = Nothing   '[ ]運搬受託者連続用紙チェック
        Public Str_IntermediateTreatmentIndustrialWaste_Name As String = Nothing    '[xx][IntermediateTreatment_IndustrialWaste_Name]
        ''' <summary>
        ''' For an Integer, Nothing gives 0, so a missing element and an explicit 0 load the same
        ''' way. The same holds for every Int field here.
        ''' </summary>
        Public Int_IntermediateTreatmentIndustrialWaste_No As Integer = Nothing     '[12][IntermediateTreatment_IndustrialWaste_No]

        '付加-新サ中間処理場
        Public Str_PlaceFinalDisposal_Name_LinkNo As String = Nothing       '[xx][IntermediateTreatment_LinkNo] portrait_test2(13_dest_code)
        Public Str_PlaceFinalDisposal_Name As String = Nothing              '[xx][IntermediateTreatment_Name]
        Public Int_PlaceFinalDisposal_No As Integer = Nothing               '[11][IntermediateTreatment_No]

        '付加-新サ-20-1  運搬受託者PP-1
        Public Str_ConveyanceTrustee_1_Code_LinkNo As String = Nothing      '[xx][ConveyanceTrustee_1_Code_LinkNo] member_code_1(d-v-code)
        Public Str_ConveyanceTrustee_1_ZipCode As String = Nothing          '[xx][ConveyanceTrustee_1_ZipCode] member_zipNo_1(d-v-zip)
        Public Str_ConveyanceTrustee_1_Address As String = Nothing          '[xx][ConveyanceTrustee_1_Address] member_address_1(d-v-address)
        Public Str_ConveyanceTrustee_1_Name As String = Nothing             '[xx][ConveyanceTrustee_1_Name] member_name_1(d-v-name)
        Public Str_ConveyanceTrustee_1_Tel As String = Nothing              '[xx][ConveyanceTrustee_1_Tel] member_tel_1(d-v-tel)
        Public Int_ConveyanceTrustee_1_No As Integer = Nothing              '[12][ConveyanceTrustee_1_No]
        Public Str_ConveyanceTrustee_1_CarNo As String = Nothing            '[xx][ConveyanceTrustee_1_CarNo] member_carno_1(d-v-velicleno)
        Public Str_ConveyanceTrustee_1_CarKind As String = Nothing          '[xx][ConveyanceTrustee_1_CarKind]
        Public Str_ConveyanceTrustee_1_Name1 As String = Nothing            '[xx][ConveyanceTrustee_1_Name1]
        Public Str_ConveyanceTrustee_1_Name2 As String = Nothing            '[xx][ConveyanceTrustee_1_Name2]
        Public Date_ConveyanceTrustee_1_Day As Date = Nothing     '[ ]運搬受託者1日付

        '付加-新サ-20-1  運搬受託者PP-2
        Public Bln_ConveyanceTrustee_2_Code_Syasen As Boolean = Nothing     '[ ]運搬受託者2_会社区分
        Public Str_ConveyanceTrustee_2_Code_LinkNo As String = Nothing      '[xx][ConveyanceTrustee_2_Code_LinkNo] member_code_2(排出事業者-code)
        Public Str_ConveyanceTrustee_2_ZipCode As String = Nothing          '[xx][ConveyanceTrustee_2_ZipCode] member_zipNo_2(排出事業者-zip)
        Public Str_ConveyanceTrustee_2_Address As String = Nothing          '[xx][ConveyanceTrustee_2_Address] member_address_2(排出事業者-address)
        Public Str_ConveyanceTrustee_2_Name As String = Nothing             '[xx][ConveyanceTrustee_2_Name] member_name_2(排出事業者-address)
        Public Str_ConveyanceTrustee_2_Tel As String = Nothing              '[xx][ConveyanceTrustee_2_Tel]
        Public Int_ConveyanceTrustee_2_No As Integer = Nothing              '[12][ConveyanceTrustee_2_No]
        Public Str_ConveyanceTrustee_2_CarNo As String = Nothing            '[xx][ConveyanceTrustee_2_CarNo] member_carno_2(d-v-velicleno)
        Public Str_ConveyanceTrustee_2_CarKind As String = Nothing          '[xx][ConveyanceTrustee_2_CarKind]
        Public Str_ConveyanceTrustee_2_Name1 As String = Nothing            '[xx][ConveyanceTrustee_2_Name1]
        Public Str_ConveyanceTrustee_2_Name2 As String = Nothing            '[xx][ConveyanceTrustee_2_Name2]
        Public Date_ConveyanceTrustee_2_Day As Date = Nothing     '[ ]運搬受託者2日付

        '運搬受託者-1 運搬受託者-1
        Public Str_ConveyanceTrustee_Office_LinkNo As String = Nothing              '[xx][ConveyanceTrustee_Office_LinkNo] portrait_name_client_l-code
        Public Str_ConveyanceTrustee_Office_ZipCode As String = Nothing             '[xx][ConveyanceTrustee_Office_ZipCode] portrait_zip_client_l-zip
        Public Str_ConveyanceTrustee_Office_Address As String = Nothing             '[xx][ConveyanceTrustee_Office_Address] portrait_address_client_l-address
        Public Str_ConveyanceTrustee_Office_Name As String = Nothing                '[xx][ConveyanceTrustee_Office_Name] portrait_name_client_l-name
        Public Str_ConveyanceTrustee_Office_Tel As String = Nothing                 '[xx][ConveyanceTrustee_Office_Tel] portrait_name_client_l-tel
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_1 As Boolean = Nothing '[13][ConveyanceTrustee_Office_IntermediateTreatment_1] portrait_v-get_syo-availability(check_availability_auto)
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_2 As Boolean = Nothing '[13][ConveyanceTrustee_Office_IntermediateTreatment_2]
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_3 As Boolean = Nothing '[13][ConveyanceTrustee_Office_IntermediateTreatment_3]
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_4 As Boolean = Nothing '[13][ConveyanceTrustee_Office_IntermediateTreatment_4]
        Public Str_ConveyanceTrustee_Office_IntermediateTreatment_4_Name As String = Nothing '[xx][ConveyanceTrustee_Office_IntermediateTreatment_4_Name]
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_5 As Boolean = Nothing '[13][ConveyanceTrustee_Office_IntermediateTreatment_5]
        Public Str_ConveyanceTrustee_Office_IntermediateTreatment_5_Name As String = Nothing '[xx][ConveyanceTrustee_Office_IntermediateTreatment_5_Name]
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_6 As Boolean = Nothing '[13][ConveyanceTrustee_Office_IntermediateTreatment_6]
        Public Str_ConveyanceTrustee_Office_IntermediateTreatment_6_Name As String = Nothing '[xx][ConveyanceTrustee_Office_IntermediateTreatment_6_Name]
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_7 As Boolean = Nothing '[13][ConveyanceTrustee_Office_IntermediateTreatment_7] portrait_v-get_syo-e
        Public Str_ConveyanceTrustee_Office_IntermediateTreatment_7_Name As String = Nothing '[xx][ConveyanceTrustee_Office_IntermediateTreatment_7_Name]
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_8 As Boolean = Nothing '[13][ConveyanceTrustee_Office_IntermediateTreatment_8]
        Public Str_ConveyanceTrustee_Office_IntermediateTreatment_8_Name As String = Nothing '[xx][ConveyanceTrustee_Office_IntermediateTreatment_8_Name]
        Public Bln_ConveyanceTrustee_Office_FinalDisposal_1 As Boolean = Nothing   '[13][ConveyanceTrustee_Office_FinalDisposal_1] portrait_v-get_syo-route(check_route)
        Public Bln_ConveyanceTrustee_Office_FinalDisposal_2 As Boolean = Nothing   '[13][ConveyanceTrustee_Office_FinalDisposal_2] portrait_v-get_syo-route-b
        Public Bln_ConveyanceTrustee_Office_FinalDisposal_3 As Boolean = Nothing   '[13][ConveyanceTrustee_Office_FinalDisposal_3] portrait_v-get_syo-d

        '運搬受託者-2
        Public Str_DisposalTrustee_LinkNo As String = Nothing               '[xx][DisposalTrustee_LinkNo]
        Public Str_DisposalTrustee_ZipCode As String = Nothing              '[xx][DisposalTrustee_ZipCode]
        Public Str_DisposalTrustee_Address As String = Nothing              '[xx][DisposalTrustee_Address]
        Public Str_DisposalTrustee_Name As String = Nothing                 '[xx][DisposalTrustee_Name]
        Public Str_DisposalTrustee_Tel As String = Nothing                  '[xx][DisposalTrustee_Tel]

        '移替-2  荷卸
        Public Bln_Transshipment_Syasen As Boolean = Nothing                '[ ]移替_会社区分
        Public Str_Transshipment_LinkNo As String = Nothing                 '[xx][Transshipment_LinkNo] portrait_v-get_so2-code
        Public Str_Transshipment_ZipCode As String = Nothing                '[xx][Transshipment_ZipCode] portrait_v-get_so2-zip
        Public Str_Transshipment_Address As String = Nothing                '[xx][Transshipment_Address] portrait_v-get_so2-address
        Public Str_Transshipment_Tel As String = Nothing                    '[xx][Transshipment_Tel] portrait_v-get_so2-tel
        Public Int_Transshipment_No As Integer = Nothing                    '[12][Transshipment_No]
        Public Str_Transshipment_Suu As String = Nothing                    '[xx][Transshipment_Suu]
        Public Int_Transshipment_UnitNo As Integer = Nothing                '[12][Transshipment_UnitNo]

        '委託処分-1  委託処分-1
        Public Str_CommissionOfDisposal_1_Name1 As String = Nothing         '[xx][CommissionOfDisposal_1_Name1]
        Public Str_CommissionOfDisposal_1_Name2 As String = Nothing         '[xx][CommissionOfDisposal_1_Name2]
        Public Date_CommissionOfDisposal_1_Date As Date = Nothing           '[]委託処分1日付

        '委託処分-2  委託処分-2
        Public Str_CommissionOfDisposal_2_Name1 As String = Nothing         '[xx][CommissionOfDisposal_2_Name1]
        Public Str_CommissionOfDisposal_2_Name2 As String = Nothing         '[xx][CommissionOfDisposal_2_Name2]
        Public Date_CommissionOfDisposal_2_Date As Date = Nothing           '[]委託処分2日付

        '運搬受託者_最終処分場-1 運搬受託者等
        Public Date_ConveyanceTrustee_Office_FinalDisposal_Day As Date = Nothing       '[]運搬受託者等最終処分9日付
        Public Str_ConveyanceTrustee_Office_FinalDisposal_Name As String = Nothing     '[xx][ConveyanceTrustee_Office_FinalDisposal_Name] portrait_P1_13_name_full
        Public Str_ConveyanceTrustee_Office_FinalDisposal_LinkNo As String = Nothing   '[xx][ConveyanceTrustee_Office_FinalDisposal_LinkNo] portrait_P1_13_code
        Public Str_ConveyanceTrustee_Office_FinalDisposal_Address1 As String = Nothing '[xx][ConveyanceTrustee_Office_FinalDisposal_Address1] portrait_P1_13_zip
        Public Str_ConveyanceTrustee_Office_FinalDisposal_Address2 As String = Nothing '[xx][ConveyanceTrustee_Office_FinalDisposal_Address2] portrait_P1_13_address

        '備考-2  備考-2
        Public Str_Bikou_1 As String = Nothing                    '[xx][Bikou_1]
        Public Str_Bikou_2 As String = Nothing                    '[xx][Bikou_2]
        Public Str_Bikou_3 As String = Nothing                    '[xx][Bikou_3]
        Public Str_Bikou_4 As String = Nothing                    '[xx][Bikou_4]
        Public Str_Bikou_5 As String = Nothing                    '[xx][Bikou_5]
        Public Str_Bikou_6 As String = Nothing                    '[xx][Bikou_6]
        Public Str_Bikou_7 As String = Nothing                    '[xx][Bikou_7]
        Public Str_Bikou_8 As String = Nothing                    '[xx][Bikou_8]
        Public Str_Bikou_9 As String = Nothing                    '[xx][Bikou_9]
        Public Str_Bikou_10 As String = Nothing                   '[xx][Bikou_10]

        '付加-照合チェック
        Public Bln_CollationCheck_Date_B1_Syasen As Boolean = Nothing             '[]照合①B1区分
        Public Str_CollationCheck_Date_B1_Name As String = Nothing                '[xx][CollationCheck_Date_B1_Name] 
        Public Date_CollationCheck_Date_B1 As Date = Nothing                      '[]照合①B1日付
        Public Str_CollationCheck_Date_B2_Name As String = Nothing                '[xx][CollationCheck_Date_B2_Name] 
        Public Date_CollationCheck_Date_B2 As Date = Nothing                      '[]照合②B2日付
        Public Str_CollationCheck_Date_D_Name As String = Nothing                 '[xx][CollationCheck_Date_D_Name] 
        Public Date_CollationCheck_Date_D As Date = Nothing                       '[]照合③D日付
        Public Str_CollationCheck_Date_E_Name As String = Nothing                 '[xx][CollationCheck_Date_E_Name] 
        Public Date_CollationCheck_Date_E As Date = Nothing                       '[]照合④E日付

        'オマケ
        Public Bln_DenpyouPrint As Boolean = Nothing                        '[] PRNT
        ''' <summary>
        ''' Like Date_GrantDay, this stays Date.MinValue until it is set.
        ''' </summary>
        Public Date_DataInputLastDay As Date = Nothing                      '[] INPUTDATE

        ''' <summary>
        ''' MemberwiseClone makes a shallow copy. Every field is a value type or a String, and a
        ''' String cannot be changed in place, so assigning a field on the copy never changes the
        ''' original. A field of an array or class type added later would be shared by both objects.
        ''' </summary>
        Public Function Clone() As NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info
            Dim NewNSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info As NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info
            NewNSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info = CType(Me.MemberwiseClone, NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info)

            Clone = NewNSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info
        End Function

        ''' <summary>
        ''' This is a private explicit implementation, so code holding the object as ICloneable gets
        ''' an Object back. It calls the typed Clone, so both paths make the same copy.
        ''' </summary>
        Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
            Return Clone()
        End Function

    End Class
#End Region
#Region "産廃　マニフェスト伝票-2(処理-)  建設混合廃棄物の場合の廃棄物データINFO"
    ''' <summary>
    ''' Every member of this class sets an explicit Order, and XmlSerializer rejects a type in which
    ''' only some members set Order. A new field therefore needs its own XmlElementAttribute with an
    ''' Order, or the type can no longer be serialized. Element names are fixed by attribute, so a
    ''' field can be renamed without changing the stored XML. The element names and the root name
    ''' N_Denpyo5 must stay as they are for existing files to keep loading.
    ''' </summary>
    <XmlRootAttribute("N_Denpyo5")>
    Public Class NSDTbl_Manifest_ClericalWastes_Info
        Implements System.ICloneable

        ''' <summary>
        ''' The trailing underscore joins the attribute to the field below. Order 0 makes DKIND the
        ''' first element written.
        ''' </summary>
        <XmlElementAttribute("DKIND", Order:=0)> _
        Public Int_DenpyouKind As Integer = Mdl_SystemMain.CstIntPub_DStyle_ManifestClericalWastes      '[伝票の種類] 使用教えて(_e0001)
        <XmlElementAttribute("JDNO", Order:=1)> _
        Public Str_JisyaDenpyouNo As String = Nothing                       '[事前に取得した自社台帳番号] 
        <XmlElementAttribute("GDAY", Order:=2)> _
        Public Date_GrantDay As Date = Nothing                              '[交付年月日] NULL 
        <XmlElementAttribute("NMW003", Order:=3)> _
        Public Str_DischargeEntrepreneur_LinkNo As String = Nothing         '[事業者のＩＤ]
        <XmlElementAttribute("NMW004", Order:=4)> _
        Public Str_DischargeEntrepreneur_ZipCode As String = Nothing        '[事業者の郵便番号]
        <XmlElementAttribute("NMW005", Order:=5)> _
        Public Str_DischargeEntrepreneur_Address As String = Nothing        '[事業者の住所]
        <XmlElementAttribute("GNAME", Order:=6)> _
        Public Str_Entrepreneur_Name As String = Nothing                    '[事業者の名称]
        <XmlElementAttribute("NMW007", Order:=7)> _
        Public Str_DischargeEntrepreneur_TelNo As String = Nothing          '[事業者の電話番号]
        <XmlElementAttribute("NMW008", Order:=8)> _
        Public Str_DischargeEntrepreneur_Place_LinkNo As String = Nothing    '[事業場のＩＤ]
        <XmlElementAttribute("NMW009", Order:=9)> _
        Public Str_DischargeEntrepreneur_Place_Address1 As String = Nothing '[事業場の郵便番号]
        <XmlElementAttribute("NMW010", Order:=10)> _
        Public Str_DischargeEntrepreneur_Place_Address2 As String = Nothing '[事業場の住所]
        <XmlElementAttribute("ONAME", Order:=11)> _
        Public Str_Office_Name As String = Nothing                          '[事業所名]
        <XmlElementAttribute("ONAME2", Order:=12)> _
        Public Str_Office_Name2 As String = Nothing                         '[事業所名２]
        <XmlElementAttribute("GTNO", Order:=13)> _
        Public Str_GrantTantousya_LinkNo As String = Nothing          '[交付担当者のＩＤ]
        <XmlElementAttribute("TNAME", Order:=14)> _
        Public Str_Tantousya_Name As String = Nothing           '[事業場担当者名]
        <XmlElementAttribute("NMW015", Order:=15)> _
        Public Str_Create_TelNo As String = Nothing         '[事業場担当者電話番号]
        <XmlElementAttribute("NMW016", Order:=16)> _
        Public Str_RawGarbageWaste_Quantity As String = Nothing '[生ごみが混在する場合_量]
        <XmlElementAttribute("NMW017", Order:=17)> _
        Public Str_TreeWaste_Quantity As String = Nothing '[木くずが混在する場合_量]
        <XmlElementAttribute("NMW018", Order:=18)> _
        Public Str_GrassWaste_Quantity As String = Nothing '[草木が混在する場合_量]
        <XmlElementAttribute("NMW019", Order:=19)> _
        Public Str_WastePaper_Quantity As String = Nothing '[紙くずが混在する場合_量]
        <XmlElementAttribute("NMW020", Order:=20)> _
        Public Str_LargeGarbageWaste_Quantity As String = Nothing '[大型生ごみが混在する場合_量]
        <XmlElementAttribute("NMW021", Order:=21)> _
        Public Str_6_Quantity As String = Nothing '[その他_品名]
        <XmlElementAttribute("NMW022", Order:=22)> _
        Public Str_6_Quantity_Value As String = Nothing '[その他_量]
        <XmlElementAttribute("NMW023", Order:=23)> _
        Public Str_7_Quantity As String = Nothing '[その他_品名]
        <XmlElementAttribute("NMW024", Order:=24)> _
        Public Str_7_Quantity_Value As String = Nothing '[その他_量]
        ''' <summary>
        ''' As with the total in the class above, this is stored text and is not computed from the
        ''' quantities before it.
        ''' </summary>
        <XmlElementAttribute("NMW025", Order:=25)> _
        Public Str_Total_Quantity As String = Nothing '[計_量]
        <XmlElementAttribute("NMW026", Order:=26)> _
        Public Str_Collection_LinkNo As String = Nothing         '[収集運搬業者ＩＤ]
        <XmlElementAttribute("NMW027", Order:=27)> _
        Public Str_Collection_ZipNo As String = Nothing         '[収集運搬業者郵便番号]
        <XmlElementAttribute("NMW028", Order:=28)> _
        Public Str_Collection_Addres As String = Nothing           '[収集運搬業者住所]
        <XmlElementAttribute("NMW029", Order:=29)> _
        Public Str_Collection_Name As String = Nothing           '[収集運搬業者名]
        <XmlElementAttribute("NMW030", Order:=30)> _
        Public Str_Collection_Driver As String = Nothing         '[運転者本人確認書類]
        <XmlElementAttribute("NMW031", Order:=31)> _
        Public Str_Collection_Driver_TelNo As String = Nothing         '[携帯電話番号]
        <XmlElementAttribute("NMW032", Order:=32)> _
        Public Int_Collection_CarStyle As Integer = Nothing   '[運搬の用に供する対象の車種別]
        <XmlElementAttribute("NMW033", Order:=33)> _
        Public Str_Collection_CarNo As String = Nothing   '[車両番号]
        <XmlElementAttribute("NMW034", Order:=34)> _
        Public Str_Car_Quantity As String = Nothing   '[台数]
        <XmlElementAttribute("NMW035", Order:=35)> _
        Public Int_Collection_Destination As Integer = Nothing         '[引渡し場所]
        <XmlElementAttribute("NMW036", Order:=36)> _
        Public Str_Collection_DestinationName As String = Nothing          '[引渡し場 名称]
        <XmlElementAttribute("NMW037", Order:=37)> _
        Public Str_Collection_PermissionNumber As String = Nothing         '[引渡し場 施設許可番号]
        ''' <summary>
        ''' XmlSerializer writes elements in ascending Order, so PRNT and INPUTDATE fall between
        ''' NMW037 and NMW040 in the file. The NMW numbers around them still match their Order
        ''' values.
        ''' </summary>
        <XmlElementAttribute("PRNT", Order:=38)> _
        Public Bln_DenpyouPrint As Boolean = Nothing                        '[] PRNT
        <XmlElementAttribute("INPUTDATE", Order:=39)> _
        Public Date_DataInputLastDay As Date = Nothing                      '[] INPUTDATE

        ''' <summary>
        ''' A new field here needs an Order of its own, since every member of this class sets one.
        ''' </summary>
        <XmlElementAttribute("NMW040", Order:=40)> _
        Public Str_Receipt_Name As String = Nothing                         '[事務受付 名称]
        <XmlElementAttribute("NMW041", Order:=41)> _
        Public Date_Receipt_Day As Date = Nothing                              '[事務受付 日付]
        <XmlElementAttribute("NMW042", Order:=42)> _
        Public Str_Processing_Facility_Name As String = Nothing                         '[処理施設 名称]
        <XmlElementAttribute("NMW043", Order:=43)> _
        Public Date_Processing_Facility_Day As Date = Nothing                              '[処理施設 日付]
        <XmlElementAttribute("NMW044", Order:=44)> _
        Public Str_SealOfApproval_Name As String = Nothing                         '[承認印 名称]
        <XmlElementAttribute("NMW045", Order:=45)> _
        Public Str_Cumulative As String = Nothing                         '[累計]
        ''' <summary>
        ''' Stored as text like the other quantities, and not derived from any field in this class.
        ''' </summary>
        <XmlElementAttribute("NMW046", Order:=46)> _
        Public Str_Cumulative_Quantity As String = Nothing                         '[累計 量]

        ''' <summary>
        ''' This is a shallow copy, as in the class above. The class holds only value types and
        ''' Strings, so the copy and the original change independently.
        ''' </summary>
        Public Function Clone() As NSDTbl_Manifest_ClericalWastes_Info

            Dim NewNSDTbl_Manifest_Wastes_Info As NSDTbl_Manifest_ClericalWastes_Info
            NewNSDTbl_Manifest_Wastes_Info = DirectCast(Me.MemberwiseClone(), NSDTbl_Manifest_ClericalWastes_Info)
            Return NewNSDTbl_Manifest_Wastes_Info
        End Function
        Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
            Return Clone()
        End Function
    End Class

#End Region

    Public Enum NSD_OutItemRunStyle As Integer
        Run_Normal = 0
        Run_DummyItem = 1
        Run_CountNo = 2
        ''' <summary>
        ''' MaxIndex has the same value as Run_CountNo, so a loop from 0 to MaxIndex visits each
        ''' style once. A new style needs MaxIndex moved onto it. Enum.GetValues lists the value 2
        ''' twice, and converting 2 to text may give either name.
        ''' </summary>
        MaxIndex = 2
    End Enum

    ''' <summary>
    ''' Unlike NSD_OutItemRunStyle, this enum has no MaxIndex member; its values run from 0 to 2.
    ''' </summary>
    Public Enum NSD_OutItemValueStyle As Integer
        Value_ChangeInsideNoToDispValue = 0
        Value_GetLinkData = 1
        Value_NoCount = 2
    End Enum

    ''' <summary>
    ''' Both members have the value 0, so they compare equal and cannot be told apart once held as a
    ''' number.
    ''' </summary>
    Public Enum TableMaxCount As Integer
        Tbl_PBInfo = 0
        Tbl_Tantousya = 0
    End Enum

    Public Enum TableNo As Integer
        Tbl_Unknown = -1
        Tbl_ServerKanri = 0
        Tbl_ClientKanri = 1
        Tbl_PBInfo = 2
        Tbl_Tantousya = 3
        Tbl_Syaryou = 4
        Tbl_Nisugata = 5
        Tbl_HaikibutuName = 6
        Tbl_ToxicSubstance = 7
        Tbl_DisposalMethod = 8
        Tbl_Kind = 9
        Tbl_Unit = 10
        Tbl_Bikou = 11
        Tbl_Gyousyu = 12
        Tbl_Denpyou = 13
        ''' <summary>
        ''' Table numbers run without gaps from 0 through MaxIndex, fourteen tables in all, and
        ''' Tbl_Unknown at -1 lies outside that range. A table added after Tbl_Denpyou needs
        ''' MaxIndex raised with it. Tbl_Denpyou, MaxIndex and DenpyouTableNo all share the value
        ''' 13, so turning 13 back into a name with ToString or Enum.GetName may give any of the
        ''' three.
        ''' </summary>
        MaxIndex = 13
        ''' <summary>
        ''' DenpyouTableNo is the literal 13, not a reference to Tbl_Denpyou, so renumbering
        ''' Tbl_Denpyou would leave the two apart. MaxIndex is tied to 13 in the same way.
        ''' </summary>
        DenpyouTableNo = 13
    End Enum
End Class

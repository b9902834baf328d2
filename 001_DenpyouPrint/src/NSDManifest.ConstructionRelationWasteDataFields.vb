Option Explicit On
Option Strict On

Imports System.Xml.Serialization

Partial Public Class NSDManifest : Implements ICloneable

    Partial Public Class NSDManifest_IndustrialWaste_Construction_Relation_Waste : Implements IDisposable

        <XmlRoot("IWCR_WasteD")>
        Partial Public Class IndustrialWaste_Construction_Relation_Waste_Data : Implements ICloneable
            '自社伝票No (IWCRWD000)
            <XmlElement("IWCRWD000")> Public Str_JisyaDenpyouNo As String

            '交付年月日 (IWCRWD001)
            <XmlElement("IWCRWD001")> Public Date_GrantDay As Date

            '交付番号 (IWCRWD002)
            <XmlElement("IWCRWD002")> Public Str_GrantNo As String

            '交付番号 所属 (IWCRWD003)
            <XmlElement("IWCRWD003")> Public Str_GrantSyozoku As String

            '交付番号 担当者 (IWCRWD004)
            <XmlElement("IWCRWD004")> Public Str_GrantTantousya As String

            '交付番号 照会 (IWCRWD005)
            <XmlElement("IWCRWD005")> Public Str_GrantReferenceNo As String

            '交付番号 事前照会 (IWCRWD006)
            <XmlElement("IWCRWD006")> Public Str_GrantPriorConsultation As String

            '事業場名 A (IWCRWD007)
            <XmlElement("IWCRWD007")> Public Str_Entrepreneur_Name As String

            '事業場郵便番号 A (IWCRWD008)
            <XmlElement("IWCRWD008")> Public Str_Entrepreneur_ZipCode As String

            '事業場所在地 A (IWCRWD009)
            <XmlElement("IWCRWD009")> Public Str_Entrepreneur_Address As String

            '事業者名 A (IWCRWD0010)
            <XmlElement("IWCRWD0010")> Public Str_Entrepreneur_Name2 As String

            '事業者電話番号 A (IWCRWD0011)
            <XmlElement("IWCRWD0011")> Public Str_Entrepreneur_TelNo As String

            '事務所名 A (IWCRWD0012)
            <XmlElement("IWCRWD0012")> Public Str_Office_Name As String

            '事務所郵便番号 A (IWCRWD0013)
            <XmlElement("IWCRWD0013")> Public Str_Office_ZipCode As String

            '事務所所在地 A (IWCRWD0014)
            <XmlElement("IWCRWD0014")> Public Str_Office_Address As String

            '事務所事業者名 A (IWCRWD0015)
            <XmlElement("IWCRWD0015")> Public Str_Office_Name2 As String

            '事務所電話番号 A (IWCRWD0016)
            <XmlElement("IWCRWD0016")> Public Str_Office_TelNo As String

            '一連No (IWCRWD017)
            <XmlElement("IWCRWD017")> Public Int_IndustrialWaste_UnitNo As String

            ''' <summary>
            ''' 産業廃棄物の種類
            ''' </summary>

            '産業廃棄物の種類 01 (IWCRWD018)
            <XmlElement("IWCRWD018")> Public Bln_IndustrialWaste_StableType_01 As Boolean

            '産業廃棄物の種類 01 数 (IWCRWD019)
            <XmlElement("IWCRWD019")> Public Str_IndustrialWaste_StableType_01_Suu As String

            '産業廃棄物の種類 02 (IWCRWD020)
            <XmlElement("IWCRWD020")> Public Bln_IndustrialWaste_StableType_02 As Boolean

            '産業廃棄物の種類 02 数 (IWCRWD021)
            <XmlElement("IWCRWD021")> Public Str_IndustrialWaste_StableType_02_Suu As String

            '産業廃棄物の種類 03 (IWCRWD022)
            <XmlElement("IWCRWD022")> Public Bln_IndustrialWaste_StableType_03 As Boolean

            '産業廃棄物の種類 03 数 (IWCRWD023)
            <XmlElement("IWCRWD023")> Public Str_IndustrialWaste_StableType_03_Suu As String

            '産業廃棄物の種類 04 (IWCRWD024)
            <XmlElement("IWCRWD024")> Public Bln_IndustrialWaste_StableType_04 As Boolean

            '産業廃棄物の種類 04 数 (IWCRWD025)
            <XmlElement("IWCRWD025")> Public Str_IndustrialWaste_StableType_04_Suu As String

            '産業廃棄物の種類 05 (IWCRWD026)
            <XmlElement("IWCRWD026")> Public Bln_IndustrialWaste_StableType_05 As Boolean

            '産業廃棄物の種類 05 数 (IWCRWD027)
            <XmlElement("IWCRWD027")> Public Str_IndustrialWaste_StableType_05_Suu As String

            '産業廃棄物の種類 06 (IWCRWD028)
            <XmlElement("IWCRWD028")> Public Bln_IndustrialWaste_StableType_06 As Boolean

            '産業廃棄物の種類 06 数 (IWCRWD029)
            <XmlElement("IWCRWD029")> Public Str_IndustrialWaste_StableType_06_Suu As String

            '産業廃棄物の種類 07 (IWCRWD030)
            <XmlElement("IWCRWD030")> Public Bln_IndustrialWaste_StableType_07 As Boolean

            '産業廃棄物の種類 07 数 (IWCRWD031)
            <XmlElement("IWCRWD031")> Public Str_IndustrialWaste_StableType_07_Suu As String

            '産業廃棄物の種類 08 (IWCRWD032)
            <XmlElement("IWCRWD032")> Public Bln_IndustrialWaste_StableType_08 As Boolean

            '産業廃棄物の種類 08 数 (IWCRWD033)
            <XmlElement("IWCRWD033")> Public Str_IndustrialWaste_StableType_08_Suu As String

            '産業廃棄物の種類 09 (IWCRWD034)
            <XmlElement("IWCRWD034")> Public Bln_IndustrialWaste_StableType_09 As Boolean

            '産業廃棄物の種類 09 名 (IWCRWD035)
            <XmlElement("IWCRWD035")> Public Str_IndustrialWaste_StableType_09_Name As String

            '産業廃棄物の種類 09 数 (IWCRWD036)
            <XmlElement("IWCRWD036")> Public Str_IndustrialWaste_StableType_09_Suu As String

            '産業廃棄物の種類 10 (IWCRWD037)
            <XmlElement("IWCRWD037")> Public Bln_IndustrialWaste_StableType_10 As Boolean

            '産業廃棄物の種類 10 名 (IWCRWD038)
            <XmlElement("IWCRWD038")> Public Str_IndustrialWaste_StableType_10_Name As String

            '産業廃棄物の種類 10 数 (IWCRWD039)
            <XmlElement("IWCRWD039")> Public Str_IndustrialWaste_StableType_10_Suu As String

            '産業廃棄物の種類 11 (IWCRWD040)
            <XmlElement("IWCRWD040")> Public Bln_IndustrialWaste_StableType_11 As Boolean

            '産業廃棄物の種類 11 名 (IWCRWD041)
            <XmlElement("IWCRWD041")> Public Str_IndustrialWaste_StableType_11_Name As String

            '産業廃棄物の種類 11 数 (IWCRWD042)
            <XmlElement("IWCRWD042")> Public Str_IndustrialWaste_StableType_11_Suu As String

            '産業廃棄物の種類 12 (IWCRWD043)
            <XmlElement("IWCRWD043")> Public Bln_IndustrialWaste_StableType_12 As Boolean

            '産業廃棄物の種類 12 名 (IWCRWD044)
            <XmlElement("IWCRWD044")> Public Str_IndustrialWaste_StableType_12_Name As String

            '産業廃棄物の種類 12 数 (IWCRWD045)
            <XmlElement("IWCRWD045")> Public Str_IndustrialWaste_StableType_12_Suu As String

            ''' <summary>
            ''' 特定
            ''' </summary>

            '産業廃棄物の種類 特 11 (IWCRWD046)
            <XmlElement("IWCRWD046")> Public Bln_IndustrialWaste_ManagedType_11 As Boolean

            '産業廃棄物の種類 特 11 数 (IWCRWD047)
            <XmlElement("IWCRWD047")> Public Str_IndustrialWaste_ManagedType_11_Suu As String

            '産業廃棄物の種類 特 12 (IWCRWD048)
            <XmlElement("IWCRWD048")> Public Bln_IndustrialWaste_ManagedType_12 As Boolean

            '産業廃棄物の種類 特 12 数 (IWCRWD049)
            <XmlElement("IWCRWD049")> Public Str_IndustrialWaste_ManagedType_12_Suu As String

            '産業廃棄物の種類 特 13 (IWCRWD050)
            <XmlElement("IWCRWD050")> Public Bln_IndustrialWaste_ManagedType_13 As Boolean

            '産業廃棄物の種類 特 13 数 (IWCRWD051)
            <XmlElement("IWCRWD051")> Public Str_IndustrialWaste_ManagedType_13_Suu As String

            '産業廃棄物の種類 特 14 (IWCRWD052)
            <XmlElement("IWCRWD052")> Public Bln_IndustrialWaste_ManagedType_14 As Boolean

            '産業廃棄物の種類 特 14 数 (IWCRWD053)
            <XmlElement("IWCRWD053")> Public Str_IndustrialWaste_ManagedType_14_Suu As String

            '産業廃棄物の種類 特 15 (IWCRWD054)
            <XmlElement("IWCRWD054")> Public Bln_IndustrialWaste_ManagedType_15 As Boolean

            '産業廃棄物の種類 特 15 数 (IWCRWD055)
            <XmlElement("IWCRWD055")> Public Str_IndustrialWaste_ManagedType_15_Suu As String

            '産業廃棄物の種類 特 16 (IWCRWD056)
            <XmlElement("IWCRWD056")> Public Bln_IndustrialWaste_ManagedType_16 As Boolean

            '産業廃棄物の種類 特 16 数 (IWCRWD057)
            <XmlElement("IWCRWD057")> Public Str_IndustrialWaste_ManagedType_16_Suu As String

            '産業廃棄物の種類 特 17 (IWCRWD058)
            <XmlElement("IWCRWD058")> Public Bln_IndustrialWaste_ManagedType_17 As Boolean

            '産業廃棄物の種類 特 17 数 (IWCRWD059)
            <XmlElement("IWCRWD059")> Public Str_IndustrialWaste_ManagedType_17_Suu As String

            '産業廃棄物の種類 特 18 (IWCRWD060)
            <XmlElement("IWCRWD060")> Public Bln_IndustrialWaste_ManagedType_18 As Boolean

            '産業廃棄物の種類 特 18 名 (IWCRWD061)
            <XmlElement("IWCRWD061")> Public Str_IndustrialWaste_ManagedType_18_Name As String

            '産業廃棄物の種類 特 18 数 (IWCRWD062)
            <XmlElement("IWCRWD062")> Public Str_IndustrialWaste_ManagedType_18_Suu As String

            '産業廃棄物の種類 特 19 (IWCRWD063)
            <XmlElement("IWCRWD063")> Public Bln_IndustrialWaste_ManagedType_19 As Boolean

            '産業廃棄物の種類 特 19 名 (IWCRWD064)
            <XmlElement("IWCRWD064")> Public Str_IndustrialWaste_ManagedType_19_Name As String

            '産業廃棄物の種類 特 19 数 (IWCRWD065)
            <XmlElement("IWCRWD065")> Public Str_IndustrialWaste_ManagedType_19_Suu As String

            '産業廃棄物の種類 特 20 (IWCRWD066)
            <XmlElement("IWCRWD066")> Public Bln_IndustrialWaste_ManagedType_20 As Boolean

            '産業廃棄物の種類 特 20 名 (IWCRWD067)
            <XmlElement("IWCRWD067")> Public Str_IndustrialWaste_ManagedType_20_Name As String

            '産業廃棄物の種類 特 20 数 (IWCRWD068)
            <XmlElement("IWCRWD068")> Public Str_IndustrialWaste_ManagedType_20_Suu As String

            '産業廃棄物の数量 合計 (IWCRWD069)
            <XmlElement("IWCRWD069")> Public Str_IndustrialWaste_ManagedType_Total_Suu As String

            ''' <summary>
            ''' あらかじめ区分
            ''' </summary>

            '産業廃棄物の種類 上 21 (IWCRWD070)
            <XmlElement("IWCRWD070")> Public Bln_IndustrialWaste_ManagesSpecially_21 As Boolean

            '産業廃棄物の種類 上 21 数 (IWCRWD071)
            <XmlElement("IWCRWD071")> Public Str_IndustrialWaste_ManagesSpecially_21_Suu As String

            '産業廃棄物の種類 上 22 (IWCRWD072)
            <XmlElement("IWCRWD072")> Public Bln_IndustrialWaste_ManagesSpecially_22 As Boolean

            '産業廃棄物の種類 上 22 名 (IWCRWD073)
            <XmlElement("IWCRWD073")> Public Str_IndustrialWaste_ManagesSpecially_22_Name As String

            '産業廃棄物の種類 上 22 数 (IWCRWD074)
            <XmlElement("IWCRWD074")> Public Str_IndustrialWaste_ManagesSpecially_22_Suu As String

            '産業廃棄物の種類 上 23 (IWCRWD075)
            <XmlElement("IWCRWD075")> Public Bln_IndustrialWaste_ManagesSpecially_23 As Boolean

            '産業廃棄物の種類 上 23 名 (IWCRWD076)
            <XmlElement("IWCRWD076")> Public Str_IndustrialWaste_ManagesSpecially_23_Name As String

            '産業廃棄物の種類 上 23 数 (IWCRWD077)
            <XmlElement("IWCRWD077")> Public Str_IndustrialWaste_ManagesSpecially_23_Suu As String

            '産業廃棄物の種類 上 24 (IWCRWD078)
            <XmlElement("IWCRWD078")> Public Bln_IndustrialWaste_ManagesSpecially_24 As Boolean

            '産業廃棄物の種類 上 24 名 (IWCRWD079)
            <XmlElement("IWCRWD079")> Public Str_IndustrialWaste_ManagesSpecially_24_Name As String

            '産業廃棄物の種類 上 24 数 (IWCRWD080)
            <XmlElement("IWCRWD080")> Public Str_IndustrialWaste_ManagesSpecially_24_Suu As String

            '産業廃棄物の種類 上 25 (IWCRWD081)
            <XmlElement("IWCRWD081")> Public Bln_IndustrialWaste_ManagesSpecially_25 As Boolean

            '産業廃棄物の種類 上 25 名 (IWCRWD082)
            <XmlElement("IWCRWD082")> Public Str_IndustrialWaste_ManagesSpecially_25_Name As String

            '産業廃棄物の種類 上 25 数 (IWCRWD083)
            <XmlElement("IWCRWD083")> Public Str_IndustrialWaste_ManagesSpecially_25_Suu As String

            '産業廃棄物の種類 上 26 (IWCRWD084)
            <XmlElement("IWCRWD084")> Public Bln_IndustrialWaste_ManagesSpecially_26 As Boolean

            '産業廃棄物の種類 上 26 名 (IWCRWD085)
            <XmlElement("IWCRWD085")> Public Str_IndustrialWaste_ManagesSpecially_26_Name As String

            '産業廃棄物の種類 上 26 数 (IWCRWD086)
            <XmlElement("IWCRWD086")> Public Str_IndustrialWaste_ManagesSpecially_26_Suu As String

            ''' <summary>
            ''' 形状
            ''' </summary>

            '産業廃棄物の形状 1 (IWCRWD087)
            <XmlElement("IWCRWD087")> Public Bln_IndustrialWaste_Form_1 As Boolean

            '産業廃棄物の形状 2 (IWCRWD088)
            <XmlElement("IWCRWD088")> Public Bln_IndustrialWaste_Form_2 As Boolean

            '産業廃棄物の形状 3 (IWCRWD089)
            <XmlElement("IWCRWD089")> Public Bln_IndustrialWaste_Form_3 As Boolean

            '産業廃棄物の形状 4 (IWCRWD090)
            <XmlElement("IWCRWD090")> Public Bln_IndustrialWaste_Form_4 As Boolean

            '産業廃棄物の形状 4 名 (IWCRWD091)
            <XmlElement("IWCRWD091")> Public Str_IndustrialWaste_Form_4_Name As String

            '産業廃棄物の形状 5 (IWCRWD092)
            <XmlElement("IWCRWD092")> Public Bln_IndustrialWaste_Form_5 As Boolean

            '産業廃棄物の形状 5 名 (IWCRWD093)
            <XmlElement("IWCRWD093")> Public Str_IndustrialWaste_Form_5_Name As String

            '産業廃棄物の形状 6 (IWCRWD094)
            <XmlElement("IWCRWD094")> Public Bln_IndustrialWaste_Form_6 As Boolean

            '産業廃棄物の形状 6 名 (IWCRWD095)
            <XmlElement("IWCRWD095")> Public Str_IndustrialWaste_Form_6_Name As String

            '産業廃棄物の形状 7 (IWCRWD096)
            <XmlElement("IWCRWD096")> Public Bln_IndustrialWaste_Form_7 As Boolean

            '産業廃棄物の形状 7 名 (IWCRWD097)
            <XmlElement("IWCRWD097")> Public Str_IndustrialWaste_Form_7_Name As String

            ''' <summary>
            ''' 荷姿
            ''' </summary>

            '産業廃棄物の荷姿 1 (IWCRWD098)
            <XmlElement("IWCRWD098")> Public Bln_IndustrialWaste_Nisugata_1 As Boolean

            '産業廃棄物の荷姿 2 (IWCRWD099)
            <XmlElement("IWCRWD099")> Public Bln_IndustrialWaste_Nisugata_2 As Boolean

            '産業廃棄物の荷姿 3 (IWCRWD100)
            <XmlElement("IWCRWD100")> Public Bln_IndustrialWaste_Nisugata_3 As Boolean

            '産業廃棄物の荷姿 4 (IWCRWD101)
            <XmlElement("IWCRWD101")> Public Bln_IndustrialWaste_Nisugata_4 As Boolean

            '産業廃棄物の荷姿 5 (IWCRWD102)
            <XmlElement("IWCRWD102")> Public Bln_IndustrialWaste_Nisugata_5 As Boolean

            '産業廃棄物の荷姿 5 名 (IWCRWD103)
            <XmlElement("IWCRWD103")> Public Str_IndustrialWaste_Nisugata_5_Name As String

            '産業廃棄物の荷姿 6 (IWCRWD104)
            <XmlElement("IWCRWD104")> Public Bln_IndustrialWaste_Nisugata_6 As Boolean

            '産業廃棄物の荷姿 6 名 (IWCRWD105)
            <XmlElement("IWCRWD105")> Public Str_IndustrialWaste_Nisugata_6_Name As String

            '産業廃棄物の荷姿 7 (IWCRWD106)
            <XmlElement("IWCRWD106")> Public Bln_IndustrialWaste_Nisugata_7 As Boolean

            '産業廃棄物の荷姿 7 名 (IWCRWD107)
            <XmlElement("IWCRWD107")> Public Str_IndustrialWaste_Nisugata_7_Name As String

            ''' <summary>
            ''' 中間処理 (産業廃棄物)
            ''' </summary>

            '中間処理 産業廃棄物 名 (IWCRWD108)
            <XmlElement("IWCRWD108")> Public Str_IntermediateTreatmentIndustrialWaste_Name As String

            '中間処理 産業廃棄物 番号 (IWCRWD109)
            <XmlElement("IWCRWD109")> Public Int_IntermediateTreatmentIndustrialWaste_No As Integer

            ''' <summary>
            ''' 最終処分の場所
            ''' </summary>

            '最終処分の場所 名 (IWCRWD110)
            <XmlElement("IWCRWD110")> Public Str_PlaceFinalDisposal_Name As String

            '最終処分の場所 番号 (IWCRWD111)
            <XmlElement("IWCRWD111")> Public Int_PlaceFinalDisposal_No As Integer

            ''' <summary>
            ''' 収集運搬受託者 @1
            ''' </summary>

            '収集運搬受託者 1 郵便番号 (IWCRWD112)
            <XmlElement("IWCRWD112")> Public Str_ConveyanceTrustee_1_ZipCode As String

            '収集運搬受託者 1 所在地 (IWCRWD113)
            <XmlElement("IWCRWD113")> Public Str_ConveyanceTrustee_1_Address As String

            '収集運搬受託者 1 名称 (IWCRWD114)
            <XmlElement("IWCRWD114")> Public Str_ConveyanceTrustee_1_Name As String

            '収集運搬受託者 1 電話番号 (IWCRWD115)
            <XmlElement("IWCRWD115")> Public Str_ConveyanceTrustee_1_Tel As String

            '収集運搬受託者 1 番号 (IWCRWD116)
            <XmlElement("IWCRWD116")> Public Int_ConveyanceTrustee_1_No As Integer

            '収集運搬受託者 1 車両番号 (IWCRWD117)
            <XmlElement("IWCRWD117")> Public Str_ConveyanceTrustee_1_CarNo As String

            '収集運搬受託者 1 車種 (IWCRWD118)
            <XmlElement("IWCRWD118")> Public Str_ConveyanceTrustee_1_CarKind As String

            '収集運搬受託者 1 担当者 名1 (IWCRWD119)
            <XmlElement("IWCRWD119")> Public Str_ConveyanceTrustee_1_Name1 As String

            '収集運搬受託者 1 担当者 名2 (IWCRWD119-1)
            <XmlElement("IWCRWD119-1")> Public Str_ConveyanceTrustee_1_Name2 As String

            '収集運搬受託者 1 日付 (IWCRWD120)
            <XmlElement("IWCRWD120")> Public Date_ConveyanceTrustee_1_Day As Date

            ''' <summary>
            ''' 収集運搬受託者 @2
            ''' </summary>

            '収集運搬受託者 2 郵便番号 (IWCRWD121)
            <XmlElement("IWCRWD121")> Public Str_ConveyanceTrustee_2_ZipCode As String

            '収集運搬受託者 2 所在地 (IWCRWD122)
            <XmlElement("IWCRWD122")> Public Str_ConveyanceTrustee_2_Address As String

            '収集運搬受託者 2 名称 (IWCRWD123)
            <XmlElement("IWCRWD123")> Public Str_ConveyanceTrustee_2_Name As String

            '収集運搬受託者 2 電話番号 (IWCRWD124)
            <XmlElement("IWCRWD124")> Public Str_ConveyanceTrustee_2_Tel As String

            '収集運搬受託者 2 番号 (IWCRWD125)
            <XmlElement("IWCRWD125")> Public Int_ConveyanceTrustee_2_No As Integer

            '収集運搬受託者 2 車両番号 (IWCRWD126)
            <XmlElement("IWCRWD126")> Public Str_ConveyanceTrustee_2_CarNo As String

            '収集運搬受託者 2 車種 (IWCRWD127)
            <XmlElement("IWCRWD127")> Public Str_ConveyanceTrustee_2_CarKind As String

            '収集運搬受託者 2 担当者 名1 (IWCRWD128)
            <XmlElement("IWCRWD128")> Public Str_ConveyanceTrustee_2_Name1 As String

            '収集運搬受託者 2 担当者 名2 (IWCRWD128-1)
            <XmlElement("IWCRWD128-1")> Public Str_ConveyanceTrustee_2_Name2 As String

            '収集運搬受託者 2 日付 (IWCRWD129)
            <XmlElement("IWCRWD129")> Public Date_ConveyanceTrustee_2_Day As Date

            ''' <summary>
            ''' 収集運搬受託者 事務所
            ''' </summary>

            '収集運搬受託者 事務所 郵便番号 (IWCRWD130)
            <XmlElement("IWCRWD130")> Public Str_ConveyanceTrustee_Office_ZipCode As String

            '収集運搬受託者 事務所 所在地 (IWCRWD131)
            <XmlElement("IWCRWD131")> Public Str_ConveyanceTrustee_Office_Address As String

            '収集運搬受託者 事務所 名称 (IWCRWD132)
            <XmlElement("IWCRWD132")> Public Str_ConveyanceTrustee_Office_Name As String

            '収集運搬受託者 事務所 電話番号 (IWCRWD133)
            <XmlElement("IWCRWD133")> Public Str_ConveyanceTrustee_Office_Tel As String

            ''' <summary>
            ''' 収集運搬受託者 事務所 中間処理名
            ''' </summary>

            '収集運搬受託者 事務所 中間処理1 (IWCRWD134)
            <XmlElement("IWCRWD134")> Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_1 As Boolean

            '収集運搬受託者 事務所 中間処理2 (IWCRWD135)
            <XmlElement("IWCRWD135")> Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_2 As Boolean

            '収集運搬受託者 事務所 中間処理3 (IWCRWD136)
            <XmlElement("IWCRWD136")> Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_3 As Boolean

            '収集運搬受託者 事務所 中間処理4 (IWCRWD137)
            <XmlElement("IWCRWD137")> Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_4 As Boolean

            '収集運搬受託者 事務所 中間処理4 名 (IWCRWD138)
            <XmlElement("IWCRWD138")> Public Str_ConveyanceTrustee_Office_IntermediateTreatment_4_Name As String

            '収集運搬受託者 事務所 中間処理5 (IWCRWD139)
            <XmlElement("IWCRWD139")> Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_5 As Boolean

            '収集運搬受託者 事務所 中間処理5 名 (IWCRWD140)
            <XmlElement("IWCRWD140")> Public Str_ConveyanceTrustee_Office_IntermediateTreatment_5_Name As String


            '収集運搬受託者 事務所 中間処理6 (IWCRWD141)
            <XmlElement("IWCRWD141")> Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_6 As Boolean

            '収集運搬受託者 事務所 中間処理6 名 (IWCRWD142)
            <XmlElement("IWCRWD142")> Public Str_ConveyanceTrustee_Office_IntermediateTreatment_6_Name As String

            '収集運搬受託者 事務所 中間処理7 (IWCRWD143)
            <XmlElement("IWCRWD143")> Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_7 As Boolean

            '収集運搬受託者 事務所 中間処理7 名 (IWCRWD144)
            <XmlElement("IWCRWD144")> Public Str_ConveyanceTrustee_Office_IntermediateTreatment_7_Name As String

            '収集運搬受託者 事務所 中間処理8 (IWCRWD145)
            <XmlElement("IWCRWD145")> Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_8 As Boolean

            '収集運搬受託者 事務所 中間処理8 名 (IWCRWD146)
            <XmlElement("IWCRWD146")> Public Str_ConveyanceTrustee_Office_IntermediateTreatment_8_Name As String

            ''' <summary>
            ''' 収集運搬受託者 事務所 最終処分名
            ''' </summary>

            '収集運搬受託者 事務所 最終処分1 (IWCRWD147)
            <XmlElement("IWCRWD147")> Public Bln_ConveyanceTrustee_Office_FinalDisposal_1 As Boolean

            '収集運搬受託者 事務所 最終処分2 (IWCRWD148)
            <XmlElement("IWCRWD148")> Public Bln_ConveyanceTrustee_Office_FinalDisposal_2 As Boolean

            '収集運搬受託者 事務所 最終処分3 (IWCRWD149)
            <XmlElement("IWCRWD149")> Public Bln_ConveyanceTrustee_Office_FinalDisposal_3 As Boolean

            ''' <summary>
            ''' 処分受託者
            ''' </summary>

            '処分受託者 郵便番号 (IWCRWD150)
            <XmlElement("IWCRWD150")> Public Str_DisposalTrustee_ZipCode As String

            '処分受託者 所在地 (IWCRWD151)
            <XmlElement("IWCRWD151")> Public Str_DisposalTrustee_Address As String

            '処分受託者 名称 (IWCRWD152)
            <XmlElement("IWCRWD152")> Public Str_DisposalTrustee_Name As String

            '処分受託者 電話番号 (IWCRWD153)
            <XmlElement("IWCRWD153")> Public Str_DisposalTrustee_Tel As String

            ''' <summary>
            ''' 引渡
            ''' </summary>

            '引渡 郵便番号 (IWCRWD154)
            <XmlElement("IWCRWD154")> Public Str_Transshipment_ZipCode As String

            '引渡 所在地 (IWCRWD155)
            <XmlElement("IWCRWD155")> Public Str_Transshipment_Address As String

            '引渡 名称 (IWCRWD156)
            <XmlElement("IWCRWD156")> Public Str_Transshipment_Tel As String

            '引渡 項番 (IWCRWD157)
            <XmlElement("IWCRWD157")> Public Int_Transshipment_No As Integer

            '引渡 数 (IWCRWD158)
            <XmlElement("IWCRWD158")> Public Str_Transshipment_Suu As String

            '一連No (IWCRWD159)
            <XmlElement("IWCRWD159")> Public Int_Transshipment_UnitNo As Integer

            ''' <summary>
            ''' 処分の委託 1
            ''' </summary>

            '処分の委託 1 名1 (IWCRWD160)
            <XmlElement("IWCRWD160")> Public Str_CommissionOfDisposal_1_Name1 As String

            '処分の委託 1 名2 (IWCRWD161)
            <XmlElement("IWCRWD161")> Public Str_CommissionOfDisposal_1_Name2 As String

            '処分の委託 1 日付 (IWCRWD163)
            <XmlElement("IWCRWD163")> Public Date_CommissionOfDisposal_1_Date As Date

            ''' <summary>
            ''' 処分の委託 2
            ''' </summary>

            '処分の委託 2 名1 (IWCRWD164)
            <XmlElement("IWCRWD164")> Public Str_CommissionOfDisposal_2_Name1 As String

            '処分の委託 2 名2 (IWCRWD165)
            <XmlElement("IWCRWD165")> Public Str_CommissionOfDisposal_2_Name2 As String

            '処分の委託 2 日付 (IWCRWD167)
            <XmlElement("IWCRWD167")> Public Date_CommissionOfDisposal_2_Date As Date

            ''' <summary>
            ''' 残さ処分として引渡を受ける
            ''' </summary>

            '残さ処分として引渡す事務所 日付 (IWCRWD168)
            <XmlElement("IWCRWD168")> Public Date_ConveyanceTrustee_Office_FinalDisposal_Day As Date

            '残さ処分として引渡す事務所 事務所名 (IWCRWD169)
            <XmlElement("IWCRWD169")> Public Str_ConveyanceTrustee_Office_FinalDisposal_Name As String

            '残さ処分として引渡す事務所 所在地1 (IWCRWD170)
            <XmlElement("IWCRWD170")> Public Str_ConveyanceTrustee_Office_FinalDisposal_Address1 As String

            '残さ処分として引渡す事務所 所在地2 (IWCRWD171)
            <XmlElement("IWCRWD171")> Public Str_ConveyanceTrustee_Office_FinalDisposal_Address2 As String

            '備考 1 (IWCRWD172)
            <XmlElement("IWCRWD172")> Public Str_Bikou_1 As String

            '備考 2 (IWCRWD173)
            <XmlElement("IWCRWD173")> Public Str_Bikou_2 As String

            '備考 3 (IWCRWD174)
            <XmlElement("IWCRWD174")> Public Str_Bikou_3 As String

            '備考 4 (IWCRWD175)
            <XmlElement("IWCRWD175")> Public Str_Bikou_4 As String

            '備考 5 (IWCRWD176)
            <XmlElement("IWCRWD176")> Public Str_Bikou_5 As String

            '備考 6 (IWCRWD177)
            <XmlElement("IWCRWD177")> Public Str_Bikou_6 As String

            '備考 7 (IWCRWD178)
            <XmlElement("IWCRWD178")> Public Str_Bikou_7 As String

            '備考 8 (IWCRWD179)
            <XmlElement("IWCRWD179")> Public Str_Bikou_8 As String

            '備考 9 (IWCRWD180)
            <XmlElement("IWCRWD180")> Public Str_Bikou_9 As String

            '備考 10 (IWCRWD181)
            <XmlElement("IWCRWD181")> Public Str_Bikou_10 As String

            ''' <summary>
            ''' 照合確認
            ''' </summary>

            '照合確認 Date_B 1 名 (IWCRWD182)
            <XmlElement("IWCRWD182")> Public Str_CollationCheck_Date_B1_Name As String

            '照合確認 Date_B 1 (IWCRWD183)
            <XmlElement("IWCRWD183")> Public Date_CollationCheck_Date_B1 As Date

            '照合確認 Date_B 2 名 (IWCRWD184)
            <XmlElement("IWCRWD184")> Public Str_CollationCheck_Date_B2_Name As String

            '照合確認 Date_B 2 (IWCRWD185)
            <XmlElement("IWCRWD185")> Public Date_CollationCheck_Date_B2 As Date

            '照合確認 Date_D 名 (IWCRWD186)
            <XmlElement("IWCRWD186")> Public Str_CollationCheck_Date_D_Name As String

            '照合確認 Date_D (IWCRWD187)
            <XmlElement("IWCRWD187")> Public Date_CollationCheck_Date_D As Date

            '照合確認 Date_E 名 (IWCRWD188)
            <XmlElement("IWCRWD188")> Public Str_CollationCheck_Date_E_Name As String

            '照合確認 Date_E (IWCRWD189)
            <XmlElement("IWCRWD189")> Public Date_CollationCheck_Date_E As Date

        End Class

    End Class

End Class

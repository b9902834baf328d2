' Holds one industrial waste manifest form as fields that XML serialization can save and load, and
' numbers those fields for tracking their input state. IndustrialWaste_A_Nonstop2_Data has 125
' public fields: 71 strings or dates and 54 check-box flags. XmlSerializer writes and reads them
' as elements IWA000 to IWA124 under the root IWasteAN2D. Its constructor gives every field its
' empty value, and Clone returns a field-by-field copy. The enum numbers the same fields in two
' separate zero-based runs, one for text fields and one for check boxes, each in the order the
' data class declares them. A new field therefore needs its own XML tag, a constructor line and an
' enum entry, with the Max constants raised to match.
Option Explicit On

Imports System.Xml.Serialization

Partial Public Class NSDManifest
    Implements ICloneable

    Partial Public Class NSDManifest_IndustrialWaste_A_Nonstop2
        Implements IDisposable

        ''' <summary>
        ''' XmlSerializer matches elements by these tag names, not by field names, so the root
        ''' IWasteAN2D and each IWAnnn tag form the stored format. Renaming a field changes nothing
        ''' on disk, but changing a tag means XML saved earlier no longer fills that field. The tags
        ''' run from IWA000 to IWA124 in declaration order, so a tag's number is the field's
        ''' zero-based position among the 125 fields; for example, Str_GrantNo is third and gets
        ''' IWA002. When an element is absent, its field keeps the value set by the parameterless
        ''' constructor, which XmlSerializer needs in order to build the object.
        ''' </summary>
        <XmlRoot("IWasteAN2D")>
        Public Class IndustrialWaste_A_Nonstop2_Data
            Implements ICloneable
            ''' <summary>A001自社伝票番号 </summary>
            <XmlElement("IWA000")> Public Str_JisyaDenpyouNo As String
            ''' <summary>A002交付年月日 </summary> 
            <XmlElement("IWA001")> Public Date_GrantDay As Date
            ''' <summary>A003交付番号 </summary>
            <XmlElement("IWA002")> Public Str_GrantNo As String
            ''' <summary>A004@ 伝票番号</summary>
            <XmlElement("IWA003")> Public Str_ReferenceNo As String
            ''' <summary> 交付担当者の拡張</summary>
            <XmlElement("IWA004")> Public Str_GrantTantousya As String
            ''' <summary>B001事業者 名又は名称 </summary> 
            <XmlElement("IWA005")> Public Str_Entrepreneur_Name As String
            ''' <summary>B002事業者 郵便番号 /</summary> 
            <XmlElement("IWA006")> Public Str_Entrepreneur_ZipCode As String
            ''' <summary>B003 TEL</summary>
            <XmlElement("IWA007")> Public Str_Entrepreneur_TelNo As String
            ''' <summary>B004事業者 所在地1 </summary> 
            <XmlElement("IWA008")> Public Str_Entrepreneur_Address1 As String
            ''' <summary>B005事業者 所在地2</summary> 
            <XmlElement("IWA009")> Public Str_Entrepreneur_Address2 As String
            ''' <summary>B006営業所 名称</summary>
            <XmlElement("IWA010")> Public Str_Office_Name As String
            ''' <summary>B007営業所 郵便番号</summary>
            <XmlElement("IWA011")> Public Str_Office_ZipCode As String
            ''' <summary>B008営業所 TEL</summary>
            <XmlElement("IWA012")> Public Str_Office_TelNo As String
            ''' <summary>B0010営業所 所在地1</summary>
            <XmlElement("IWA013")> Public Str_Office_Address1 As String
            ''' <summary>B0011営業所 所在地2</summary>
            <XmlElement("IWA014")> Public Str_Office_Address2 As String
            ''' <summary>B009 「１００産業廃棄物」</summary>
            <XmlElement("IWA015")> Public Bln_IndustrialWaste_Kind_ALL_1 As Boolean
            ''' <summary>0100汚泥</summary> 
            <XmlElement("IWA016")> Public Bln_IndustrialWaste_Kind1_0100 As Boolean
            ''' <summary>0200動植物性残さ</summary> 
            <XmlElement("IWA017")> Public Bln_IndustrialWaste_Kind1_0200 As Boolean
            ''' <summary>0300動物系固形不要物</summary> 
            <XmlElement("IWA018")> Public Bln_IndustrialWaste_Kind1_0300 As Boolean
            ''' <summary>0400ｺﾞﾑくず</summary> 
            <XmlElement("IWA019")> Public Bln_IndustrialWaste_Kind1_0400 As Boolean
            ''' <summary>0500 金属くず</summary> 
            <XmlElement("IWA020")> Public Bln_IndustrialWaste_Kind1_0500 As Boolean
            ''' <summary>0600 ガラスくず </summary>
            <XmlElement("IWA021")> Public Bln_IndustrialWaste_Kind1_0600 As Boolean
            ''' <summary>0700  廃プラチック類</summary>
            <XmlElement("IWA022")> Public Bln_IndustrialWaste_Kind1_0700 As Boolean
            ''' <summary>0800 がれき類</summary>
            <XmlElement("IWA023")> Public Bln_IndustrialWaste_Kind1_0800 As Boolean
            ''' <summary>0900 紙くず</summary> 
            <XmlElement("IWA024")> Public Bln_IndustrialWaste_Kind1_0900 As Boolean
            ''' <summary>1000 木くず</summary> 
            <XmlElement("IWA025")> Public Bln_IndustrialWaste_Kind1_1000 As Boolean
            ''' <summary>1100繊維くず</summary> 
            <XmlElement("IWA026")> Public Bln_IndustrialWaste_Kind1_1100 As Boolean
            ''' <summary>1200 動物系個体</summary> 
            <XmlElement("IWA027")> Public Bln_IndustrialWaste_Kind1_1200 As Boolean
            ''' <summary>1300 動物ふん尿</summary> 
            <XmlElement("IWA028")> Public Bln_IndustrialWaste_Kind1_1300 As Boolean
            ''' <summary>1400 動物の死体</summary> 
            <XmlElement("IWA029")> Public Bln_IndustrialWaste_Kind1_1400 As Boolean
            ''' <summary>1500 ばいじん</summary> 
            <XmlElement("IWA030")> Public Bln_IndustrialWaste_Kind1_1500 As Boolean
            ''' <summary>1600 動物のあん定産物以外の不要物</summary> 
            <XmlElement("IWA031")> Public Bln_IndustrialWaste_Kind1_1600 As Boolean
            ''' <summary>1700 植物性残さ</summary> 
            <XmlElement("IWA032")> Public Bln_IndustrialWaste_Kind1_1700 As Boolean
            ''' <summary>1800 植物性の固形不要物</summary> 
            <XmlElement("IWA033")> Public Bln_IndustrialWaste_Kind1_1800 As Boolean
            ''' <summary>1900 植物系のあん定産物以外の不要物</summary> 
            <XmlElement("IWA034")> Public Bln_IndustrialWaste_Kind1_1900 As Boolean
            ''' <summary>4000 （有害）</summary> 
            <XmlElement("IWA035")> Public Bln_IndustrialWaste_Kind1_4000 As Boolean
            ''' <summary>1 その他空白</summary> 
            <XmlElement("IWA036")> Public Bln_IndustrialWaste_Kind1_Space1 As Boolean
            ''' <summary>1 その他空白 名称</summary> 
            <XmlElement("IWA037")> Public Str_IndustrialWaste_Kind1_Space1_Name As String
            ''' <summary>2 その他空白</summary> 
            <XmlElement("IWA038")> Public Bln_IndustrialWaste_Kind1_Space2 As Boolean
            ''' <summary>2 その他空白 名称</summary> 
            <XmlElement("IWA039")> Public Str_IndustrialWaste_Kind1_Space2_Name As String
            ''' <summary>「２００産業廃棄物」</summary> 
            <XmlElement("IWA040")> Public Bln_IndustrialWaste_Kind_ALL_2 As Boolean
            ''' <summary>7000 建設系（有害）</summary> 
            <XmlElement("IWA041")> Public Bln_IndustrialWaste_Kind2_7000 As Boolean
            ''' <summary>7010 建設系（有害性）</summary> 
            <XmlElement("IWA042")> Public Bln_IndustrialWaste_Kind2_7010 As Boolean
            ''' <summary>7100 建設系（産出物・土）</summary> 
            <XmlElement("IWA043")> Public Bln_IndustrialWaste_Kind2_7100 As Boolean
            ''' <summary>7110 建設系（産出物・土）(有害性）</summary> 
            <XmlElement("IWA044")> Public Bln_IndustrialWaste_Kind2_7110 As Boolean
            ''' <summary>7200建設系（廃コン）</summary> 
            <XmlElement("IWA045")> Public Bln_IndustrialWaste_Kind2_7200 As Boolean
            ''' <summary>7210 建設系（廃コン）（有害性）</summary> 
            <XmlElement("IWA046")> Public Bln_IndustrialWaste_Kind2_7210 As Boolean
            ''' <summary>7300 建設系（紙くず）</summary> 
            <XmlElement("IWA047")> Public Bln_IndustrialWaste_Kind2_7300 As Boolean
            ''' <summary>7410 自動車等破砕物</summary> 
            <XmlElement("IWA048")> Public Bln_IndustrialWaste_Kind2_7410 As Boolean
            ''' <summary>7421 5号（混合ゴムくず）</summary> 
            <XmlElement("IWA049")> Public Bln_IndustrialWaste_Kind2_7421 As Boolean
            ''' <summary>7422 5号（金属くず）</summary> 
            <XmlElement("IWA050")> Public Bln_IndustrialWaste_Kind2_7422 As Boolean
            ''' <summary>7423 5号（ガラスくず）</summary> 
            <XmlElement("IWA051")> Public Bln_IndustrialWaste_Kind2_7423 As Boolean
            ''' <summary>7424 5号（混合廃プラチック類）</summary> 
            <XmlElement("IWA052")> Public Bln_IndustrialWaste_Kind2_7424 As Boolean
            ''' <summary>7425 5号（がれき）</summary> 
            <XmlElement("IWA053")> Public Bln_IndustrialWaste_Kind2_7425 As Boolean
            ''' <summary>7426 5号（溶解くず）</summary> 
            <XmlElement("IWA054")> Public Bln_IndustrialWaste_Kind2_7426 As Boolean
            ''' <summary>7427 5号（不燃物）</summary> 
            <XmlElement("IWA055")> Public Bln_IndustrialWaste_Kind2_7427 As Boolean
            ''' <summary>7428 5号（汚泥）</summary> 
            <XmlElement("IWA056")> Public Bln_IndustrialWaste_Kind2_7428 As Boolean
            ''' <summary>7429 5号（生態系被害防止外来生物）</summary> 
            <XmlElement("IWA057")> Public Bln_IndustrialWaste_Kind2_7429 As Boolean
            ''' <summary>7430 5号（水銀使用製品産業廃棄物）</summary> 
            <XmlElement("IWA058")> Public Bln_IndustrialWaste_Kind2_7430 As Boolean
            ''' <summary>7440 5号（廃石膏ボード）</summary> 
            <XmlElement("IWA059")> Public Bln_IndustrialWaste_Kind2_7440 As Boolean
            ''' <summary>2 その他空白</summary> 
            <XmlElement("IWA060")> Public Bln_IndustrialWaste_Kind2_Space1 As Boolean
            ''' <summary>2:その他空白の名称</summary>
            <XmlElement("IWA061")> Public Str_IndustrialWaste_Kind2_Space1_Name As String
            ''' <summary>2 その他空白</summary> 
            <XmlElement("IWA062")> Public Bln_IndustrialWaste_Kind2_Space2 As Boolean
            ''' <summary>2:その他空白の名称</summary>
            <XmlElement("IWA063")> Public Str_IndustrialWaste_Kind2_Space2_Name As String
            ''' <summary>2 その他空白</summary> 
            <XmlElement("IWA064")> Public Bln_IndustrialWaste_Kind2_Space3 As Boolean
            ''' <summary>2:その他空白の名称</summary>
            <XmlElement("IWA065")> Public Str_IndustrialWaste_Kind2_Space3_Name As String
            ''' <summary>数量1</summary>
            <XmlElement("IWA066")> Public Str_Kind_Suu1 As String
            ''' <summary>数量2</summary>
            <XmlElement("IWA067")> Public Str_Kind_Suu2 As String
            ''' <summary>荷姿1</summary>
            <XmlElement("IWA068")> Public Str_Kind_Nusigata1 As String
            ''' <summary>荷姿2</summary> 
            <XmlElement("IWA069")> Public Str_Kind_Nusigata2 As String
            ''' <summary>産業廃棄物の名称</summary> 
            <XmlElement("IWA070")> Public Str_Kind_SangyouHaikibutu_Name As String
            ''' <summary>有害物質1</summary> 
            <XmlElement("IWA071")> Public Str_Kind_YuugaiBussitu1 As String
            ''' <summary>有害物質2</summary> 
            <XmlElement("IWA072")> Public Str_Kind_YuugaiBussitu2 As String
            ''' <summary>処分方法1</summary> 
            <XmlElement("IWA073")> Public Str_Kind_SyobunHouhou1 As String
            ''' <summary>処分方法2</summary> 
            <XmlElement("IWA074")> Public Str_Kind_SyobunHouhou2 As String
            ''' <summary>別は特別管理産業廃棄物</summary> 
            <XmlElement("IWA075")> Public Bln_IndustrialWaste_Kind3_1 As Boolean
            ''' <summary>石綿含有産業廃棄物</summary> 
            <XmlElement("IWA076")> Public Bln_IndustrialWaste_Kind3_2 As Boolean
            ''' <summary>水銀使用製品産廃（微量PCB汚染物）</summary> 
            <XmlElement("IWA077")> Public Bln_IndustrialWaste_Kind3_3 As Boolean
            ''' <summary>廃水銀等</summary> 
            <XmlElement("IWA078")> Public Bln_IndustrialWaste_Kind3_4 As Boolean
            ''' <summary>備考1</summary> 
            <XmlElement("IWA079")> Public Str_Kind_Bikou1 As String
            ''' <summary>備考2</summary> 
            <XmlElement("IWA080")> Public Str_Kind_Bikou2 As String
            ''' <summary>備考3</summary> 
            <XmlElement("IWA081")> Public Str_Kind_Bikou3 As String
            ''' <summary>中間処理産物 に記載</summary> 
            <XmlElement("IWA082")> Public Bln_IntermediateTreatmentIndustrialWaste_Check1 As Boolean
            ''' <summary>中間処理産物 に記載</summary> 
            <XmlElement("IWA083")> Public Bln_IntermediateTreatmentIndustrialWaste_Check2 As Boolean
            ''' <summary>中間処理産物 名称1</summary> 
            <XmlElement("IWA084")> Public Str_IntermediateTreatmentIndustrialWaste_Name1 As String
            ''' <summary>中間処理産物 名称2</summary> 
            <XmlElement("IWA085")> Public Str_IntermediateTreatmentIndustrialWaste_Name2 As String
            ''' <summary>最終処分　１</summary> 
            <XmlElement("IWA086")> Public Bln_PlaceFinalDisposal_Check1 As Boolean
            ''' <summary>最終処分　２</summary> 
            <XmlElement("IWA087")> Public Bln_PlaceFinalDisposal_Check2 As Boolean
            ''' <summary>①最終処分の場所 名称（処分場所）</summary> 
            <XmlElement("IWA088")> Public Str_PlaceFinalDisposal_Name As String
            ''' <summary>①最終処分の場所 所在地（処分場所）</summary> 
            <XmlElement("IWA089")> Public Str_PlaceFinalDisposal_Address As String
            ''' <summary>①最終処分の場所 TEL （処分場所）</summary> 
            <XmlElement("IWA090")> Public Str_PlaceFinalDisposal_Tel As String
            ''' <summary>②運搬受託者 名称又は名前　（受託者）</summary> 
            <XmlElement("IWA091")> Public Str_ConveyanceTrustee_Name As String
            ''' <summary>②運搬受託者 郵便番号　（受託者）</summary> 
            <XmlElement("IWA092")> Public Str_ConveyanceTrustee_ZipCode As String
            ''' <summary>②運搬受託者 TEL　（受託者）</summary> 
            <XmlElement("IWA093")> Public Str_ConveyanceTrustee_Tel As String
            ''' <summary>②運搬受託者 所在地　１（受託者）</summary> 
            <XmlElement("IWA094")> Public Str_ConveyanceTrustee_Address1 As String
            ''' <summary>②運搬受託者 所在地　２（受託者）</summary> 
            <XmlElement("IWA095")> Public Str_ConveyanceTrustee_Address2 As String
            ''' <summary>②運搬受託者区分 営業所 名称　（受託者）</summary> 
            <XmlElement("IWA096")> Public Str_ConveyanceTrustee_Office_Name As String
            ''' <summary>②運搬受託者区分 営業所 郵便番号　（受託者）</summary> 
            <XmlElement("IWA097")> Public Str_ConveyanceTrustee_Office_ZipCode As String
            ''' <summary>②運搬受託者区分 営業所 TEL　（受託者）</summary> 
            <XmlElement("IWA098")> Public Str_ConveyanceTrustee_Office_Tel As String
            ''' <summary>②運搬受託者区分 営業所 所在地　１（受託者）</summary> 
            <XmlElement("IWA099")> Public Str_ConveyanceTrustee_Office_Address1 As String
            ''' <summary>②運搬受託者区分 営業所 所在地　２（受託者）</summary> 
            <XmlElement("IWA100")> Public Str_ConveyanceTrustee_Office_Address2 As String
            ''' <summary>③処分受託者（受託者）名称1</summary> 
            <XmlElement("IWA101")> Public Str_DisposalTrustee_Name As String
            ''' <summary>③処分受託者（受託者）郵便番号</summary> 
            <XmlElement("IWA102")> Public Str_DisposalTrustee_ZipCode As String
            ''' <summary>③処分受託者（受託者）TEL</summary> 
            <XmlElement("IWA103")> Public Str_DisposalTrustee_Tel As String
            ''' <summary>③処分受託者（受託者）所在地1</summary> 
            <XmlElement("IWA104")> Public Str_DisposalTrustee_Address1 As String
            ''' <summary>③処分受託者（受託者）所在地2</summary> 
            <XmlElement("IWA105")> Public Str_DisposalTrustee_Address2 As String
            ''' <summary>③処分受託者区分 積替え保管をする場合の区分 名称　（積替え保管場所）</summary> 
            <XmlElement("IWA106")> Public Str_DisposalTrustee_Transshipment_Name As String
            ''' <summary>③処分受託者区分 積替え保管をする場合の区分 郵便番号　（積替え保管場所）</summary> 
            <XmlElement("IWA107")> Public Str_DisposalTrustee_Transshipment_ZipCode As String
            ''' <summary>③処分受託者区分 積替え保管をする場合の区分 TEL　（積替え保管場所）</summary> 
            <XmlElement("IWA108")> Public Str_DisposalTrustee_Transshipment_Tel As String
            ''' <summary>③処分受託者区分 積替え保管をする場合の区分 所在地　１（積替え保管場所）名称 </summary> 
            <XmlElement("IWA109")> Public Str_DisposalTrustee_Transshipment_Address1 As String
            ''' <summary>③処分受託者区分 積替え保管をする場合の区分 所在地　２（積替え保管場所）人１</summary> 
            <XmlElement("IWA110")> Public Str_DisposalTrustee_Transshipment_Address2 As String
            ''' <summary>運搬の受託者に委託した年月日、期間 1</summary> 
            <XmlElement("IWA111")> Public Str_TrustOfConveyance_Name1 As String
            ''' <summary>運搬の受託者に委託した年月日、期間 2</summary> 
            <XmlElement("IWA112")> Public Str_TrustOfConveyance_Name2 As String
            ''' <summary>運搬の受託者に委託した年月日、期間 年月日</summary> 
            <XmlElement("IWA113")> Public Date_TrustOfConveyance_Day As Date
            ''' <summary>数量</summary> 
            <XmlElement("IWA114")> Public Str_TrustOfConveyance_Suu As String
            ''' <summary>処理の最終処分を委託した年月日 1</summary> 
            <XmlElement("IWA115")> Public Str_CommissionOfDisposal_Name1 As String
            ''' <summary>処理の最終処分を委託した年月日 2</summary> 
            <XmlElement("IWA116")> Public Str_CommissionOfDisposal_Name2 As String
            ''' <summary>処理の最終処分を委託した年月日 年月日</summary> 
            <XmlElement("IWA117")> Public Date_CommissionOfDisposal_Day1 As Date
            ''' <summary>6処理の最終処分を委託した年月日 年月日</summary> 
            <XmlElement("IWA118")> Public Date_CommissionOfDisposal_Day2 As Date
            ''' <summary>最終処分を実施した場所  名称</summary> 
            <XmlElement("IWA119")> Public Str_PlaceWhichPerformedFinalDisposal_Name As String
            ''' <summary>最終処分を実施した場所  所在地</summary> 
            <XmlElement("IWA120")> Public Str_PlaceWhichPerformedFinalDisposal_Address As String
            ''' <summary>最終処分を実施した場所  TEL </summary> 
            <XmlElement("IWA121")> Public Str_PlaceWhichPerformedFinalDisposal_Tel As String
            ''' <summary>照合年月日1</summary> 
            <XmlElement("IWA122")> Public Date_CollationCheck_Day1 As Date
            ''' <summary>照合年月日2</summary> 
            <XmlElement("IWA123")> Public Date_CollationCheck_Day2 As Date
            ''' <summary>照合年月日3</summary> 
            <XmlElement("IWA124")> Public Date_CollationCheck_Day3 As Date

            ''' <summary>
            ''' Assigns Nothing to each field in declaration order, which in Visual Basic means the
            ''' type's default: a null reference for String, False for Boolean and Date.MinValue for
            ''' Date. These match the values fields hold before any constructor runs. A new
            ''' instance, and any element XmlSerializer does not find, therefore reads as a blank
            ''' form.
            ''' </summary>
            Public Sub New()
                ' Str_JisyaDenpyouNo (IWA000) is the only String or Date field with no Txt_ entry
                ' in the enum below, so no input-state position exists for it.
                Me.Str_JisyaDenpyouNo = Nothing
                ' Date_GrantDay becomes Date.MinValue, midnight on 1 January of year 1, because a
                ' Date field cannot hold a missing value. Any test for a grant date that was never
                ' entered has to compare against Date.MinValue. Unlike a null string, this value
                ' is still written out as an element.
                Me.Date_GrantDay = Nothing
                Me.Str_GrantNo = Nothing
                Me.Str_ReferenceNo = Nothing
                Me.Str_GrantTantousya = Nothing
                Me.Str_Entrepreneur_Name = Nothing
                Me.Str_Entrepreneur_ZipCode = Nothing
                Me.Str_Entrepreneur_TelNo = Nothing
                Me.Str_Entrepreneur_Address1 = Nothing
                Me.Str_Entrepreneur_Address2 = Nothing
                Me.Str_Office_Name = Nothing
                Me.Str_Office_ZipCode = Nothing
                Me.Str_Office_TelNo = Nothing
                Me.Str_Office_Address1 = Nothing
                Me.Str_Office_Address2 = Nothing
                ' Booleans set to Nothing become False, so every check box on a new form starts
                ' cleared. These 54 flags line up, one for one and in order, with the Chk_ entries
                ' of the enum; for example, Bln_IndustrialWaste_Kind1_0100 and
                ' Chk_IndustrialWaste_Kind1_0100 are both position 1.
                Me.Bln_IndustrialWaste_Kind_ALL_1 = Nothing
                Me.Bln_IndustrialWaste_Kind1_0100 = Nothing
                Me.Bln_IndustrialWaste_Kind1_0200 = Nothing
                Me.Bln_IndustrialWaste_Kind1_0300 = Nothing
                Me.Bln_IndustrialWaste_Kind1_0400 = Nothing
                Me.Bln_IndustrialWaste_Kind1_0500 = Nothing
                Me.Bln_IndustrialWaste_Kind1_0600 = Nothing
                Me.Bln_IndustrialWaste_Kind1_0700 = Nothing
                Me.Bln_IndustrialWaste_Kind1_0800 = Nothing
                Me.Bln_IndustrialWaste_Kind1_0900 = Nothing
                Me.Bln_IndustrialWaste_Kind1_1000 = Nothing
                Me.Bln_IndustrialWaste_Kind1_1100 = Nothing
                Me.Bln_IndustrialWaste_Kind1_1200 = Nothing
                Me.Bln_IndustrialWaste_Kind1_1300 = Nothing
                Me.Bln_IndustrialWaste_Kind1_1400 = Nothing
                Me.Bln_IndustrialWaste_Kind1_1500 = Nothing
                Me.Bln_IndustrialWaste_Kind1_1600 = Nothing
                Me.Bln_IndustrialWaste_Kind1_1700 = Nothing
                Me.Bln_IndustrialWaste_Kind1_1800 = Nothing
                Me.Bln_IndustrialWaste_Kind1_1900 = Nothing
                Me.Bln_IndustrialWaste_Kind1_4000 = Nothing
                Me.Bln_IndustrialWaste_Kind1_Space1 = Nothing
                ' Each of the two Kind1 free-entry rows is a flag paired with a name string. The
                ' flag has a Chk_ value (21 or 22) and the name has a Txt_ value (14 or 15), so
                ' one row's state is split across both runs of the enum.
                Me.Str_IndustrialWaste_Kind1_Space1_Name = Nothing
                Me.Bln_IndustrialWaste_Kind1_Space2 = Nothing
                Me.Str_IndustrialWaste_Kind1_Space2_Name = Nothing
                Me.Bln_IndustrialWaste_Kind_ALL_2 = Nothing
                Me.Bln_IndustrialWaste_Kind2_7000 = Nothing
                Me.Bln_IndustrialWaste_Kind2_7010 = Nothing
                Me.Bln_IndustrialWaste_Kind2_7100 = Nothing
                Me.Bln_IndustrialWaste_Kind2_7110 = Nothing
                Me.Bln_IndustrialWaste_Kind2_7200 = Nothing
                Me.Bln_IndustrialWaste_Kind2_7210 = Nothing
                Me.Bln_IndustrialWaste_Kind2_7300 = Nothing
                Me.Bln_IndustrialWaste_Kind2_7410 = Nothing
                Me.Bln_IndustrialWaste_Kind2_7421 = Nothing
                Me.Bln_IndustrialWaste_Kind2_7422 = Nothing
                Me.Bln_IndustrialWaste_Kind2_7423 = Nothing
                Me.Bln_IndustrialWaste_Kind2_7424 = Nothing
                Me.Bln_IndustrialWaste_Kind2_7425 = Nothing
                Me.Bln_IndustrialWaste_Kind2_7426 = Nothing
                Me.Bln_IndustrialWaste_Kind2_7427 = Nothing
                Me.Bln_IndustrialWaste_Kind2_7428 = Nothing
                Me.Bln_IndustrialWaste_Kind2_7429 = Nothing
                Me.Bln_IndustrialWaste_Kind2_7430 = Nothing
                Me.Bln_IndustrialWaste_Kind2_7440 = Nothing
                ' The three Kind2 free-entry rows follow the same split: their flags are Chk_ 43
                ' to 45 and their names are Txt_ 16 to 18.
                Me.Bln_IndustrialWaste_Kind2_Space1 = Nothing
                Me.Str_IndustrialWaste_Kind2_Space1_Name = Nothing
                Me.Bln_IndustrialWaste_Kind2_Space2 = Nothing
                Me.Str_IndustrialWaste_Kind2_Space2_Name = Nothing
                Me.Bln_IndustrialWaste_Kind2_Space3 = Nothing
                Me.Str_IndustrialWaste_Kind2_Space3_Name = Nothing
                Me.Str_Kind_Suu1 = Nothing
                Me.Str_Kind_Suu2 = Nothing
                Me.Str_Kind_Nusigata1 = Nothing
                Me.Str_Kind_Nusigata2 = Nothing
                Me.Str_Kind_SangyouHaikibutu_Name = Nothing
                Me.Str_Kind_YuugaiBussitu1 = Nothing
                Me.Str_Kind_YuugaiBussitu2 = Nothing
                Me.Str_Kind_SyobunHouhou1 = Nothing
                Me.Str_Kind_SyobunHouhou2 = Nothing
                ' The Kind3 flags sit between string groups, so the Boolean fields are not
                ' contiguous in the class; the Chk_ run follows only their relative order and
                ' gives these four the values 46 to 49.
                Me.Bln_IndustrialWaste_Kind3_1 = Nothing
                Me.Bln_IndustrialWaste_Kind3_2 = Nothing
                Me.Bln_IndustrialWaste_Kind3_3 = Nothing
                Me.Bln_IndustrialWaste_Kind3_4 = Nothing
                Me.Str_Kind_Bikou1 = Nothing
                Me.Str_Kind_Bikou2 = Nothing
                Me.Str_Kind_Bikou3 = Nothing
                ' These two intermediate-treatment flags and the two final-disposal flags below
                ' are the last four Boolean fields, Chk_ 50 to 53, which is why CheckBoxMaxIndex
                ' is 53.
                Me.Bln_IntermediateTreatmentIndustrialWaste_Check1 = Nothing
                Me.Bln_IntermediateTreatmentIndustrialWaste_Check2 = Nothing
                Me.Str_IntermediateTreatmentIndustrialWaste_Name1 = Nothing
                Me.Str_IntermediateTreatmentIndustrialWaste_Name2 = Nothing
                Me.Bln_PlaceFinalDisposal_Check1 = Nothing
                Me.Bln_PlaceFinalDisposal_Check2 = Nothing
                Me.Str_PlaceFinalDisposal_Name = Nothing
                Me.Str_PlaceFinalDisposal_Address = Nothing
                Me.Str_PlaceFinalDisposal_Tel = Nothing
                Me.Str_ConveyanceTrustee_Name = Nothing
                Me.Str_ConveyanceTrustee_ZipCode = Nothing
                Me.Str_ConveyanceTrustee_Tel = Nothing
                Me.Str_ConveyanceTrustee_Address1 = Nothing
                Me.Str_ConveyanceTrustee_Address2 = Nothing
                Me.Str_ConveyanceTrustee_Office_Name = Nothing
                Me.Str_ConveyanceTrustee_Office_ZipCode = Nothing
                Me.Str_ConveyanceTrustee_Office_Tel = Nothing
                Me.Str_ConveyanceTrustee_Office_Address1 = Nothing
                Me.Str_ConveyanceTrustee_Office_Address2 = Nothing
                Me.Str_DisposalTrustee_Name = Nothing
                Me.Str_DisposalTrustee_ZipCode = Nothing
                Me.Str_DisposalTrustee_Tel = Nothing
                Me.Str_DisposalTrustee_Address1 = Nothing
                Me.Str_DisposalTrustee_Address2 = Nothing
                Me.Str_DisposalTrustee_Transshipment_Name = Nothing
                Me.Str_DisposalTrustee_Transshipment_ZipCode = Nothing
                Me.Str_DisposalTrustee_Transshipment_Tel = Nothing
                Me.Str_DisposalTrustee_Transshipment_Address1 = Nothing
                Me.Str_DisposalTrustee_Transshipment_Address2 = Nothing
                Me.Str_TrustOfConveyance_Name1 = Nothing
                Me.Str_TrustOfConveyance_Name2 = Nothing
                ' Like Date_GrantDay, this Date field and the ones after it start at
                ' Date.MinValue. In the enum they count as text fields, for example
                ' Txt_TrustOfConveyance_Date_YMD = 58.
                Me.Date_TrustOfConveyance_Day = Nothing
                Me.Str_TrustOfConveyance_Suu = Nothing
                Me.Str_CommissionOfDisposal_Name1 = Nothing
                Me.Str_CommissionOfDisposal_Name2 = Nothing
                Me.Date_CommissionOfDisposal_Day1 = Nothing
                Me.Date_CommissionOfDisposal_Day2 = Nothing
                Me.Str_PlaceWhichPerformedFinalDisposal_Name = Nothing
                Me.Str_PlaceWhichPerformedFinalDisposal_Address = Nothing
                Me.Str_PlaceWhichPerformedFinalDisposal_Tel = Nothing
                ' The three collation dates map in order to Txt_CollationCheck_Date_B_YMD, _D_YMD
                ' and _E_YMD, values 67 to 69, which are the last positions of the text run.
                Me.Date_CollationCheck_Day1 = Nothing
                Me.Date_CollationCheck_Day2 = Nothing
                Me.Date_CollationCheck_Day3 = Nothing
            End Sub
            ''' <summary>
            ''' Returns a shallow copy made by MemberwiseClone. Every field is a String, Boolean or
            ''' Date, so the copy shares no state that can change. Booleans and Dates are copied by
            ''' value, and a shared String cannot be altered in place, so assigning a field on the
            ''' copy leaves the original untouched. The result is typed Object, and the caller casts
            ''' it back to IndustrialWaste_A_Nonstop2_Data. A field of a mutable reference type
            ''' added later would be shared between the original and the copy.
            ''' </summary>
            Public Function Clone() As Object Implements ICloneable.Clone
                Return Me.MemberwiseClone()
            End Function
        End Class

        ''' <summary>
        ''' Numbers the form's fields in two independent zero-based runs. Txt_ values 0 to 69 cover
        ''' the 70 String and Date fields other than Str_JisyaDenpyouNo, and Chk_ values 0 to 53
        ''' cover the 54 Boolean fields, each run in declaration order. Because both runs start at
        ''' 0, a value such as 1 is both Txt_Grant_No and Chk_IndustrialWaste_Kind1_0100. The number
        ''' alone does not say which kind of field is meant, so the caller must know which run it is
        ''' indexing, and turning a value back into a name cannot tell the two apart.
        ''' </summary>
        Public Enum NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index As Integer
            ''' <summary>
            ''' Txt_Grant_YMD stands for the Date field Date_GrantDay. Since the run starts one
            ''' field after IWA000, a text value equals its field's tag number minus one only up to
            ''' Txt_Office_Address2 = 13, which is IWA014.
            ''' </summary>
            Txt_Grant_YMD = 0
            Txt_Grant_No = 1
            Txt_Grant_ReferenceNo = 2
            Txt_Grant_Tantousya = 3
            Txt_Entrepreneur_Name = 4
            Txt_Entrepreneur_ZipCode = 5
            Txt_Entrepreneur_TelNo = 6
            Txt_Entrepreneur_Address1 = 7
            Txt_Entrepreneur_Address2 = 8
            Txt_Office_Name = 9
            Txt_Office_ZipCode = 10
            Txt_Office_TelNo = 11
            Txt_Office_Address1 = 12
            Txt_Office_Address2 = 13
            ''' <summary>
            ''' From here the text run skips the Boolean fields and stops tracking the XML tags:
            ''' Txt_IndustrialWaste_Kind1_Space1_Name = 14 is field IWA037, because IWA015 to IWA036
            ''' are check boxes.
            ''' </summary>
            Txt_IndustrialWaste_Kind1_Space1_Name = 14
            Txt_IndustrialWaste_Kind1_Space2_Name = 15
            Txt_IndustrialWaste_Kind2_Space1_Name = 16
            Txt_IndustrialWaste_Kind2_Space2_Name = 17
            Txt_IndustrialWaste_Kind2_Space3_Name = 18
            Txt_IndustrialWaste_Suu1 = 19
            Txt_IndustrialWaste_Suu2 = 20
            Txt_IndustrialWaste_Nusigata1 = 21
            Txt_IndustrialWaste_Nusigata2 = 22
            Txt_IndustrialWaste_SangyouHaikibutu_Name = 23
            Txt_IndustrialWaste_YuugaiBussitu1 = 24
            Txt_IndustrialWaste_YuugaiBussitu2 = 25
            Txt_IndustrialWaste_SyobunHouhou1 = 26
            Txt_IndustrialWaste_SyobunHouhou2 = 27
            ''' <summary>
            ''' The three Bikou entries (28 to 30) follow the two SyobunHouhou entries, as the
            ''' fields do. In the class, their tags IWA079 to IWA081 come after the four Kind3 flags
            ''' IWA075 to IWA078, which belong to the check-box run instead.
            ''' </summary>
            Txt_IndustrialWaste_Bikou1 = 28
            Txt_IndustrialWaste_Bikou2 = 29
            Txt_IndustrialWaste_Bikou3 = 30
            Txt_IntermediateTreatmentIndustrialWaste_Name1 = 31
            Txt_IntermediateTreatmentIndustrialWaste_Name2 = 32
            Txt_PlaceFinalDisposal_Name = 33
            Txt_PlaceFinalDisposal_Address = 34
            Txt_PlaceFinalDisposal_Tel = 35
            Txt_ConveyanceTrustee_Name = 36
            Txt_ConveyanceTrustee_ZipCode = 37
            Txt_ConveyanceTrustee_Tel = 38
            Txt_ConveyanceTrustee_Address1 = 39
            Txt_ConveyanceTrustee_Address2 = 40
            Txt_ConveyanceTrustee_Office_Name = 41
            Txt_ConveyanceTrustee_Office_ZipCode = 42
            Txt_ConveyanceTrustee_Office_Tel = 43
            Txt_ConveyanceTrustee_Office_Address1 = 44
            Txt_ConveyanceTrustee_Office_Address2 = 45
            Txt_DisposalTrustee_Name = 46
            Txt_DisposalTrustee_ZipCode = 47
            Txt_DisposalTrustee_Tel = 48
            Txt_DisposalTrustee_Address1 = 49
            Txt_DisposalTrustee_Address2 = 50
            Txt_DisposalTrustee_Transshipment_Name = 51
            Txt_DisposalTrustee_Transshipment_ZipCode = 52
            Txt_DisposalTrustee_Transshipment_Tel = 53
            Txt_DisposalTrustee_Transshipment_Address1 = 54
            Txt_DisposalTrustee_Transshipment_Address2 = 55
            Txt_TrustOfConveyance_Name1 = 56
            Txt_TrustOfConveyance_Name2 = 57
            ''' <summary>
            ''' Each entry ending in _YMD stands for a Date field rather than a String, and every
            ''' Date field has one: seven in all, including Txt_Grant_YMD, this one, the two
            ''' commission dates at 62 and 63, and the three collation dates.
            ''' </summary>
            Txt_TrustOfConveyance_Date_YMD = 58
            Txt_TrustOfConveyance_Suu = 59
            Txt_CommissionOfDisposal_Name1 = 60
            Txt_CommissionOfDisposal_Name2 = 61
            Txt_CommissionOfDisposal_Date1_YMD = 62
            Txt_CommissionOfDisposal_Date2_YMD = 63
            Txt_PlaceWhichPerformedFinalDisposal_Name = 64
            Txt_PlaceWhichPerformedFinalDisposal_Address = 65
            Txt_PlaceWhichPerformedFinalDisposal_Tel = 66
            ''' <summary>
            ''' The three collation entries end the text run at 69, the value TextMaxIndex repeats.
            ''' B, D and E map in order to Date_CollationCheck_Day1, Day2 and Day3.
            ''' </summary>
            Txt_CollationCheck_Date_B_YMD = 67
            Txt_CollationCheck_Date_D_YMD = 68
            Txt_CollationCheck_Date_E_YMD = 69
            ''' <summary>
            ''' The check-box run restarts at 0 and follows the 54 Boolean fields in declaration
            ''' order. For example, Chk_IndustrialWaste_Kind_ALL_2 = 23 is the 24th flag, after the
            ''' 23 flags of the first waste group: Kind_ALL_1, the 20 coded Kind1 boxes and the two
            ''' free-entry boxes.
            ''' </summary>
            Chk_IndustrialWaste_Kind_ALL_1 = 0
            Chk_IndustrialWaste_Kind1_0100 = 1
            Chk_IndustrialWaste_Kind1_0200 = 2
            Chk_IndustrialWaste_Kind1_0300 = 3
            Chk_IndustrialWaste_Kind1_0400 = 4
            Chk_IndustrialWaste_Kind1_0500 = 5
            Chk_IndustrialWaste_Kind1_0600 = 6
            Chk_IndustrialWaste_Kind1_0700 = 7
            Chk_IndustrialWaste_Kind1_0800 = 8
            Chk_IndustrialWaste_Kind1_0900 = 9
            Chk_IndustrialWaste_Kind1_1000 = 10
            Chk_IndustrialWaste_Kind1_1100 = 11
            Chk_IndustrialWaste_Kind1_1200 = 12
            Chk_IndustrialWaste_Kind1_1300 = 13
            Chk_IndustrialWaste_Kind1_1400 = 14
            Chk_IndustrialWaste_Kind1_1500 = 15
            Chk_IndustrialWaste_Kind1_1600 = 16
            Chk_IndustrialWaste_Kind1_1700 = 17
            Chk_IndustrialWaste_Kind1_1800 = 18
            Chk_IndustrialWaste_Kind1_1900 = 19
            Chk_IndustrialWaste_Kind1_4000 = 20
            Chk_IndustrialWaste_Kind1_Space1 = 21
            Chk_IndustrialWaste_Kind1_Space2 = 22
            Chk_IndustrialWaste_Kind_ALL_2 = 23
            Chk_IndustrialWaste_Kind2_7000 = 24
            Chk_IndustrialWaste_Kind2_7010 = 25
            Chk_IndustrialWaste_Kind2_7100 = 26
            Chk_IndustrialWaste_Kind2_7110 = 27
            Chk_IndustrialWaste_Kind2_7200 = 28
            Chk_IndustrialWaste_Kind2_7210 = 29
            Chk_IndustrialWaste_Kind2_7300 = 30
            Chk_IndustrialWaste_Kind2_7410 = 31
            Chk_IndustrialWaste_Kind2_7421 = 32
            Chk_IndustrialWaste_Kind2_7422 = 33
            Chk_IndustrialWaste_Kind2_7423 = 34
            Chk_IndustrialWaste_Kind2_7424 = 35
            Chk_IndustrialWaste_Kind2_7425 = 36
            Chk_IndustrialWaste_Kind2_7426 = 37
            Chk_IndustrialWaste_Kind2_7427 = 38
            Chk_IndustrialWaste_Kind2_7428 = 39
            Chk_IndustrialWaste_Kind2_7429 = 40
            Chk_IndustrialWaste_Kind2_7430 = 41
            Chk_IndustrialWaste_Kind2_7440 = 42
            Chk_IndustrialWaste_Kind2_Space1 = 43
            Chk_IndustrialWaste_Kind2_Space2 = 44
            Chk_IndustrialWaste_Kind2_Space3 = 45
            ''' <summary>
            ''' The four Kind3 flags take 46 to 49, directly after the three Kind2 free-entry boxes
            ''' at 43 to 45.
            ''' </summary>
            Chk_IndustrialWaste_Kind3_1 = 46
            Chk_IndustrialWaste_Kind3_2 = 47
            Chk_IndustrialWaste_Kind3_3 = 48
            Chk_IndustrialWaste_Kind3_4 = 49
            Chk_IntermediateTreatmentIndustrialWaste_Check1 = 50
            Chk_IntermediateTreatmentIndustrialWaste_Check2 = 51
            Chk_PlaceFinalDisposal_Check1 = 52
            Chk_PlaceFinalDisposal_Check2 = 53
            ''' <summary>
            ''' StartIndex = 0 is the first value of both runs, so a loop over either run can start
            ''' here. It shares the value 0 with Txt_Grant_YMD and Chk_IndustrialWaste_Kind_ALL_1.
            ''' </summary>
            StartIndex = 0
            ''' <summary>
            ''' TextMaxIndex = 69 is the last text value, inclusive, so the text run holds 69 - 0 +
            ''' 1 = 70 entries. A Visual Basic array declared with upper bound TextMaxIndex
            ''' therefore has exactly one slot per text entry. It must be raised whenever a Txt_
            ''' entry is appended.
            ''' </summary>
            TextMaxIndex = 69
            ''' <summary>
            ''' CheckBoxMaxIndex = 53 is the last check-box value, inclusive, giving 54 entries, one
            ''' per Boolean field of the data class.
            ''' </summary>
            CheckBoxMaxIndex = 53
            ''' <summary>
            ''' MaxIndex = 123 equals TextMaxIndex + CheckBoxMaxIndex + 1 (69 + 53 + 1). It is the
            ''' last zero-based position when all 70 text and 54 check-box entries are counted as
            ''' one list of 124; with the text entries first, Chk_PlaceFinalDisposal_Check2 would
            ''' fall at 70 + 53 = 123. It is one less than the class's 125 fields because
            ''' Str_JisyaDenpyouNo has no entry.
            ''' </summary>
            MaxIndex = 123
        End Enum
    End Class

End Class

' Defines the XML-serializable record for one industrial-waste manifest (A, continuous form,
' breakdown), and the index list that names each of its input controls.
' IndustrialWaste_A_Nonstop_Data is a flat set of public fields. Each field is bound by an
' XmlElement attribute to a short code from IWA000 to IWA121 under the root element IWasteAND, so
' an XmlSerializer can write or read a whole record in one pass. The constructor sets every field
' to its empty state, and Clone copies a record field by field. The enum numbers the text inputs
' from 0 and then numbers the check boxes from 0 again; it derives boundary values so the two
' ranges can be laid end to end. The text members list the same items, in the same order, as the
' string and date fields, and the check-box members do the same for the Boolean fields.
Imports System.Xml.Serialization

Partial Public Class NSDManifest

    ''' <summary>
    ''' 伝票固有の機能を有する部品
    ''' </summary>
    Partial Public Class NSDManifest_IndustrialWaste_A_Nonstop
        Implements IDisposable


#Region "産廃管理票(A)連続様式（内訳）のデータ構造を定義するクラス"

        ''' <summary>
        ''' 産廃管理票(A)連続様式（内訳）のデータ構造を定義するクラス
        ''' </summary>
        <XmlRoot("IWasteAND")>
        Public Class IndustrialWaste_A_Nonstop_Data
            Implements ICloneable

#Region "データ部文字列プロパティ"
            '' 仕様書内では、ハンガリアンで「str_」＝string、「bln_」＝bool、「date_」＝date となっているが
            '' 関しては「Str_」=string、「Bln_」=bool、「Date_」=date に合わせる

            <XmlElement("IWA000")>
            Public Str_JisyaDenpyouNo As String
            ''' <summary>
            ''' The element name in the attribute, not the field name, is what appears in saved XML.
            ''' Renaming a field therefore leaves existing files readable, but editing an IWA code
            ''' stops older files from filling that field. This is the first DateTime field. An
            ''' unset date holds DateTime.MinValue rather than null, so the serializer still writes
            ''' an element for it. A null string field, by contrast, is left out of the output.
            ''' </summary>
            <XmlElement("IWA001")>
            Public Date_GrantDay As DateTime
            <XmlElement("IWA002")>
            Public Str_GrantNo As String
            <XmlElement("IWA003")>
            Public Str_ReferenceNo As String
            <XmlElement("IWA004")>
            Public Str_GrantTantousya As String
            <XmlElement("IWA005")>
            Public Str_Entrepreneur_Name As String
            <XmlElement("IWA006")>
            Public Str_Entrepreneur_ZipCode As String
            <XmlElement("IWA007")>
            Public Str_Entrepreneur_TelNo As String
            <XmlElement("IWA008")>
            Public Str_Entrepreneur_Address1 As String
            <XmlElement("IWA009")>
            Public Str_Entrepreneur_Address2 As String
            <XmlElement("IWA010")>
            Public Str_Office_Name As String
            <XmlElement("IWA011")>
            Public Str_Office_ZipCode As String
            <XmlElement("IWA012")>
            Public Str_Office_TelNo As String
            <XmlElement("IWA013")>
            Public Str_Office_Address1 As String
            <XmlElement("IWA014")>
            Public Str_Office_Address2 As String
            <XmlElement("IWA015")>
            Public Bln_IndustrialWaste_Kind_ALL_1 As Boolean
            <XmlElement("IWA016")>
            Public Bln_IndustrialWaste_Kind1_0100 As Boolean
            <XmlElement("IWA017")>
            Public Bln_IndustrialWaste_Kind1_0200 As Boolean
            <XmlElement("IWA018")>
            Public Bln_IndustrialWaste_Kind1_0300 As Boolean
            <XmlElement("IWA019")>
            Public Bln_IndustrialWaste_Kind1_0400 As Boolean
            <XmlElement("IWA020")>
            Public Bln_IndustrialWaste_Kind1_0500 As Boolean
            <XmlElement("IWA021")>
            Public Bln_IndustrialWaste_Kind1_0600 As Boolean
            <XmlElement("IWA022")>
            Public Bln_IndustrialWaste_Kind1_0700 As Boolean
            <XmlElement("IWA023")>
            Public Bln_IndustrialWaste_Kind1_0800 As Boolean
            <XmlElement("IWA024")>
            Public Bln_IndustrialWaste_Kind1_0900 As Boolean
            <XmlElement("IWA025")>
            Public Bln_IndustrialWaste_Kind1_1000 As Boolean
            <XmlElement("IWA026")>
            Public Bln_IndustrialWaste_Kind1_1100 As Boolean
            <XmlElement("IWA027")>
            Public Bln_IndustrialWaste_Kind1_1200 As Boolean
            <XmlElement("IWA028")>
            Public Bln_IndustrialWaste_Kind1_1300 As Boolean
            <XmlElement("IWA029")>
            Public Bln_IndustrialWaste_Kind1_1400 As Boolean
            <XmlElement("IWA030")>
            Public Bln_IndustrialWaste_Kind1_1500 As Boolean
            <XmlElement("IWA031")>
            Public Bln_IndustrialWaste_Kind1_1600 As Boolean
            <XmlElement("IWA032")>
            Public Bln_IndustrialWaste_Kind1_1700 As Boolean
            <XmlElement("IWA033")>
            Public Bln_IndustrialWaste_Kind1_1800 As Boolean
            <XmlElement("IWA034")>
            Public Bln_IndustrialWaste_Kind1_1900 As Boolean
            <XmlElement("IWA035")>
            Public Bln_IndustrialWaste_Kind1_4000 As Boolean
            <XmlElement("IWA036")>
            Public Bln_IndustrialWaste_Kind1_Space1 As Boolean
            <XmlElement("IWA037")>
            Public Str_IndustrialWaste_Kind1_Space1_Name As String
            <XmlElement("IWA038")>
            Public Bln_IndustrialWaste_Kind1_Space2 As Boolean
            <XmlElement("IWA039")>
            Public Str_IndustrialWaste_Kind1_Space2_Name As String
            <XmlElement("IWA040")>
            Public Bln_IndustrialWaste_Kind_ALL_2 As Boolean
            <XmlElement("IWA041")>
            Public Bln_IndustrialWaste_Kind2_7000 As Boolean
            <XmlElement("IWA042")>
            Public Bln_IndustrialWaste_Kind2_7010 As Boolean
            <XmlElement("IWA043")>
            Public Bln_IndustrialWaste_Kind2_7100 As Boolean
            <XmlElement("IWA044")>
            Public Bln_IndustrialWaste_Kind2_7110 As Boolean
            <XmlElement("IWA045")>
            Public Bln_IndustrialWaste_Kind2_7200 As Boolean
            <XmlElement("IWA046")>
            Public Bln_IndustrialWaste_Kind2_7210 As Boolean
            <XmlElement("IWA047")>
            Public Bln_IndustrialWaste_Kind2_7300 As Boolean
            <XmlElement("IWA048")>
            Public Bln_IndustrialWaste_Kind2_7410 As Boolean
            <XmlElement("IWA049")>
            Public Bln_IndustrialWaste_Kind2_7421 As Boolean
            <XmlElement("IWA050")>
            Public Bln_IndustrialWaste_Kind2_7422 As Boolean
            <XmlElement("IWA051")>
            Public Bln_IndustrialWaste_Kind2_7423 As Boolean
            <XmlElement("IWA052")>
            Public Bln_IndustrialWaste_Kind2_7424 As Boolean
            <XmlElement("IWA053")>
            Public Bln_IndustrialWaste_Kind2_7425 As Boolean
            <XmlElement("IWA054")>
            Public Bln_IndustrialWaste_Kind2_7426 As Boolean
            <XmlElement("IWA055")>
            Public Bln_IndustrialWaste_Kind2_7427 As Boolean
            <XmlElement("IWA056")>
            Public Bln_IndustrialWaste_Kind2_7428 As Boolean
            <XmlElement("IWA057")>
            Public Bln_IndustrialWaste_Kind2_7429 As Boolean
            <XmlElement("IWA058")>
            Public Bln_IndustrialWaste_Kind2_7430 As Boolean
            <XmlElement("IWA059")>
            Public Bln_IndustrialWaste_Kind2_Space1 As Boolean
            <XmlElement("IWA060")>
            Public Str_IndustrialWaste_Kind2_Space1_Name As String
            <XmlElement("IWA061")>
            Public Bln_IndustrialWaste_Kind2_Space2 As Boolean
            <XmlElement("IWA062")>
            Public Str_IndustrialWaste_Kind2_Space2_Name As String
            <XmlElement("IWA063")>
            Public Bln_IndustrialWaste_Kind2_Space3 As Boolean
            <XmlElement("IWA064")>
            Public Str_IndustrialWaste_Kind2_Space3_Name As String
            <XmlElement("IWA065")>
            Public Bln_IndustrialWaste_Kind2_Space4 As Boolean
            <XmlElement("IWA066")>
            Public Str_IndustrialWaste_Kind2_Space4_Name As String
            <XmlElement("IWA067")>
            Public Str_Kind_Suu1 As String
            <XmlElement("IWA068")>
            Public Str_Kind_Suu2 As String
            <XmlElement("IWA069")>
            Public Str_Kind_Nusigata1 As String
            <XmlElement("IWA070")>
            Public Str_Kind_Nusigata2 As String
            <XmlElement("IWA071")>
            Public Str_Kind_SangyouHaikibutu_Name As String
            <XmlElement("IWA072")>
            Public Str_Kind_YuugaiBussitu1 As String
            <XmlElement("IWA073")>
            Public Str_Kind_YuugaiBussitu2 As String
            <XmlElement("IWA074")>
            Public Str_Kind_SyobunHouhou1 As String
            <XmlElement("IWA075")>
            Public Str_Kind_SyobunHouhou2 As String
            <XmlElement("IWA076")>
            Public Str_Kind_Bikou1 As String
            <XmlElement("IWA077")>
            Public Str_Kind_Bikou2 As String
            <XmlElement("IWA078")>
            Public Str_Kind_Bikou3 As String
            <XmlElement("IWA079")>
            Public Bln_IntermediateTreatmentIndustrialWaste_Check1 As Boolean
            <XmlElement("IWA080")>
            Public Bln_IntermediateTreatmentIndustrialWaste_Check2 As Boolean
            <XmlElement("IWA081")>
            Public Str_IntermediateTreatmentIndustrialWaste_Name1 As String
            <XmlElement("IWA082")>
            Public Str_IntermediateTreatmentIndustrialWaste_Name2 As String
            <XmlElement("IWA083")>
            Public Bln_PlaceFinalDisposal_Check1 As Boolean
            <XmlElement("IWA084")>
            Public Bln_PlaceFinalDisposal_Check2 As Boolean
            <XmlElement("IWA085")>
            Public Str_PlaceFinalDisposal_Name As String
            <XmlElement("IWA086")>
            Public Str_PlaceFinalDisposal_Address As String
            <XmlElement("IWA087")>
            Public Str_PlaceFinalDisposal_Tel As String
            <XmlElement("IWA088")>
            Public Str_ConveyanceTrustee_Name As String
            <XmlElement("IWA089")>
            Public Str_ConveyanceTrustee_ZipCode As String
            <XmlElement("IWA090")>
            Public Str_ConveyanceTrustee_Tel As String
            <XmlElement("IWA091")>
            Public Str_ConveyanceTrustee_Address1 As String
            <XmlElement("IWA092")>
            Public Str_ConveyanceTrustee_Address2 As String
            <XmlElement("IWA093")>
            Public Str_ConveyanceTrustee_Office_Name As String
            <XmlElement("IWA094")>
            Public Str_ConveyanceTrustee_Office_ZipCode As String
            <XmlElement("IWA095")>
            Public Str_ConveyanceTrustee_Office_Tel As String
            <XmlElement("IWA096")>
            Public Str_ConveyanceTrustee_Office_Address1 As String
            <XmlElement("IWA097")>
            Public Str_ConveyanceTrustee_Office_Address2 As String
            <XmlElement("IWA098")>
            Public Str_DisposalTrustee_Name As String
            <XmlElement("IWA099")>
            Public Str_DisposalTrustee_ZipCode As String
            <XmlElement("IWA100")>
            Public Str_DisposalTrustee_Tel As String
            <XmlElement("IWA101")>
            Public Str_DisposalTrustee_Address1 As String
            <XmlElement("IWA102")>
            Public Str_DisposalTrustee_Address2 As String
            <XmlElement("IWA103")>
            Public Str_DisposalTrustee_Transshipment_Name As String
            <XmlElement("IWA104")>
            Public Str_DisposalTrustee_Transshipment_ZipCode As String
            <XmlElement("IWA105")>
            Public Str_DisposalTrustee_Transshipment_Tel As String
            <XmlElement("IWA106")>
            Public Str_DisposalTrustee_Transshipment_Address1 As String
            <XmlElement("IWA107")>
            Public Str_DisposalTrustee_Transshipment_Address2 As String
            <XmlElement("IWA108")>
            Public Str_TrustOfConveyance_Name1 As String
            <XmlElement("IWA109")>
            Public Str_TrustOfConveyance_Name2 As String
            <XmlElement("IWA110")>
            Public Date_TrustOfConveyance_Day As DateTime
            <XmlElement("IWA111")>
            Public Str_TrustOfConveyance_Suu As String
            <XmlElement("IWA112")>
            Public Str_CommissionOfDisposal_Name1 As String
            <XmlElement("IWA113")>
            Public Str_CommissionOfDisposal_Name2 As String
            <XmlElement("IWA114")>
            Public Date_CommissionOfDisposal_Day1 As DateTime
            <XmlElement("IWA115")>
            Public Date_CommissionOfDisposal_Day2 As DateTime
            <XmlElement("IWA116")>
            Public Str_PlaceWhichPerformedFinalDisposal_Name As String
            <XmlElement("IWA117")>
            Public Str_PlaceWhichPerformedFinalDisposal_Address As String
            <XmlElement("IWA118")>
            Public Str_PlaceWhichPerformedFinalDisposal_Tel As String
            <XmlElement("IWA119")>
            Public Date_CollationCheck_Day1 As DateTime
            <XmlElement("IWA120")>
            Public Date_CollationCheck_Day2 As DateTime
            <XmlElement("IWA121")>
            Public Date_CollationCheck_Day3 As DateTime

#End Region

#Region "クローン作成"

            ''' <summary>
            ''' クローン作成
            ''' </summary>
            Public Function Clone() As Object Implements ICloneable.Clone

                ' MemberwiseClone makes a shallow copy. Every field of this class is a String,
                ' Boolean or DateTime, and strings are immutable, so assigning a field on the copy
                ' never changes the original. The result is typed Object, so callers must cast it
                ' back to IndustrialWaste_A_Nonstop_Data.
                Return Me.MemberwiseClone()

            End Function

#End Region

#Region "コンストラクタ"
            ''' <summary>
            ''' コンストラクタ
            ''' </summary>
            ''' <remarks>空データ設定</remarks>
            Public Sub New()

                '文字列部データ初期化
                Str_JisyaDenpyouNo = Nothing
                ' Assigning Nothing to a DateTime gives its default value, DateTime.MinValue
                ' (0001-01-01 00:00:00), not a null. Code that needs to know whether a date was
                ' entered has to compare against that value.
                Date_GrantDay = Nothing
                ' String fields start as null, not as text. The serializer omits null elements,
                ' and a record read back from such XML leaves them null again. Readers of these
                ' fields therefore have to handle null.
                Str_GrantNo = Nothing
                Str_ReferenceNo = Nothing
                Str_GrantTantousya = Nothing
                Str_Entrepreneur_Name = Nothing
                Str_Entrepreneur_ZipCode = Nothing
                Str_Entrepreneur_TelNo = Nothing
                Str_Entrepreneur_Address1 = Nothing
                Str_Entrepreneur_Address2 = Nothing
                Str_Office_Name = Nothing
                Str_Office_ZipCode = Nothing
                Str_Office_TelNo = Nothing
                Str_Office_Address1 = Nothing
                Str_Office_Address2 = Nothing
                ' Every check-box flag starts unchecked. A freshly constructed record therefore
                ' represents a blank form in which no waste kind is selected.
                Bln_IndustrialWaste_Kind_ALL_1 = False
                Bln_IndustrialWaste_Kind1_0100 = False
                Bln_IndustrialWaste_Kind1_0200 = False
                Bln_IndustrialWaste_Kind1_0300 = False
                Bln_IndustrialWaste_Kind1_0400 = False
                Bln_IndustrialWaste_Kind1_0500 = False
                Bln_IndustrialWaste_Kind1_0600 = False
                Bln_IndustrialWaste_Kind1_0700 = False
                Bln_IndustrialWaste_Kind1_0800 = False
                Bln_IndustrialWaste_Kind1_0900 = False
                Bln_IndustrialWaste_Kind1_1000 = False
                Bln_IndustrialWaste_Kind1_1100 = False
                Bln_IndustrialWaste_Kind1_1200 = False
                Bln_IndustrialWaste_Kind1_1300 = False
                Bln_IndustrialWaste_Kind1_1400 = False
                Bln_IndustrialWaste_Kind1_1500 = False
                Bln_IndustrialWaste_Kind1_1600 = False
                Bln_IndustrialWaste_Kind1_1700 = False
                Bln_IndustrialWaste_Kind1_1800 = False
                Bln_IndustrialWaste_Kind1_1900 = False
                Bln_IndustrialWaste_Kind1_4000 = False
                Bln_IndustrialWaste_Kind1_Space1 = False
                ' The free-text names start null alongside their unchecked flags. A blank row thus
                ' has no mark and no name.
                Str_IndustrialWaste_Kind1_Space1_Name = Nothing
                Bln_IndustrialWaste_Kind1_Space2 = False
                Str_IndustrialWaste_Kind1_Space2_Name = Nothing
                Bln_IndustrialWaste_Kind_ALL_2 = False
                Bln_IndustrialWaste_Kind2_7000 = False
                Bln_IndustrialWaste_Kind2_7010 = False
                Bln_IndustrialWaste_Kind2_7100 = False
                Bln_IndustrialWaste_Kind2_7110 = False
                Bln_IndustrialWaste_Kind2_7200 = False
                Bln_IndustrialWaste_Kind2_7210 = False
                Bln_IndustrialWaste_Kind2_7300 = False
                Bln_IndustrialWaste_Kind2_7410 = False
                Bln_IndustrialWaste_Kind2_7421 = False
                Bln_IndustrialWaste_Kind2_7422 = False
                Bln_IndustrialWaste_Kind2_7423 = False
                Bln_IndustrialWaste_Kind2_7424 = False
                Bln_IndustrialWaste_Kind2_7425 = False
                Bln_IndustrialWaste_Kind2_7426 = False
                Bln_IndustrialWaste_Kind2_7427 = False
                Bln_IndustrialWaste_Kind2_7428 = False
                Bln_IndustrialWaste_Kind2_7429 = False
                Bln_IndustrialWaste_Kind2_7430 = False
                Bln_IndustrialWaste_Kind2_Space1 = False
                Str_IndustrialWaste_Kind2_Space1_Name = Nothing
                Bln_IndustrialWaste_Kind2_Space2 = False
                Str_IndustrialWaste_Kind2_Space2_Name = Nothing
                Bln_IndustrialWaste_Kind2_Space3 = False
                Str_IndustrialWaste_Kind2_Space3_Name = Nothing
                Bln_IndustrialWaste_Kind2_Space4 = False
                Str_IndustrialWaste_Kind2_Space4_Name = Nothing
                ' Quantity, packing and remark texts start null like the other strings, so they
                ' are absent from XML until something is assigned to them.
                Str_Kind_Suu1 = Nothing
                Str_Kind_Suu2 = Nothing
                Str_Kind_Nusigata1 = Nothing
                Str_Kind_Nusigata2 = Nothing
                Str_Kind_SangyouHaikibutu_Name = Nothing
                Str_Kind_YuugaiBussitu1 = Nothing
                Str_Kind_YuugaiBussitu2 = Nothing
                Str_Kind_SyobunHouhou1 = Nothing
                Str_Kind_SyobunHouhou2 = Nothing
                Str_Kind_Bikou1 = Nothing
                Str_Kind_Bikou2 = Nothing
                Str_Kind_Bikou3 = Nothing
                Bln_IntermediateTreatmentIndustrialWaste_Check1 = False
                Bln_IntermediateTreatmentIndustrialWaste_Check2 = False
                Str_IntermediateTreatmentIndustrialWaste_Name1 = Nothing
                Str_IntermediateTreatmentIndustrialWaste_Name2 = Nothing
                Bln_PlaceFinalDisposal_Check1 = False
                Bln_PlaceFinalDisposal_Check2 = False
                Str_PlaceFinalDisposal_Name = Nothing
                Str_PlaceFinalDisposal_Address = Nothing
                Str_PlaceFinalDisposal_Tel = Nothing
                Str_ConveyanceTrustee_Name = Nothing
                Str_ConveyanceTrustee_ZipCode = Nothing
                Str_ConveyanceTrustee_Tel = Nothing
                Str_ConveyanceTrustee_Address1 = Nothing
                Str_ConveyanceTrustee_Address2 = Nothing
                Str_ConveyanceTrustee_Office_Name = Nothing
                Str_ConveyanceTrustee_Office_ZipCode = Nothing
                Str_ConveyanceTrustee_Office_Tel = Nothing
                Str_ConveyanceTrustee_Office_Address1 = Nothing
                Str_ConveyanceTrustee_Office_Address2 = Nothing
                Str_DisposalTrustee_Name = Nothing
                Str_DisposalTrustee_ZipCode = Nothing
                Str_DisposalTrustee_Tel = Nothing
                Str_DisposalTrustee_Address1 = Nothing
                Str_DisposalTrustee_Address2 = Nothing
                Str_DisposalTrustee_Transshipment_Name = Nothing
                Str_DisposalTrustee_Transshipment_ZipCode = Nothing
                Str_DisposalTrustee_Transshipment_Tel = Nothing
                Str_DisposalTrustee_Transshipment_Address1 = Nothing
                Str_DisposalTrustee_Transshipment_Address2 = Nothing
                Str_TrustOfConveyance_Name1 = Nothing
                Str_TrustOfConveyance_Name2 = Nothing
                ' The conveyance date starts at DateTime.MinValue, as every other date field does.
                Date_TrustOfConveyance_Day = Nothing
                Str_TrustOfConveyance_Suu = Nothing
                Str_CommissionOfDisposal_Name1 = Nothing
                Str_CommissionOfDisposal_Name2 = Nothing
                Date_CommissionOfDisposal_Day1 = Nothing
                Date_CommissionOfDisposal_Day2 = Nothing
                Str_PlaceWhichPerformedFinalDisposal_Name = Nothing
                Str_PlaceWhichPerformedFinalDisposal_Address = Nothing
                Str_PlaceWhichPerformedFinalDisposal_Tel = Nothing
                ' The three collation dates also start at DateTime.MinValue. After a round trip
                ' through XML they come back as that same value, not as an empty element.
                Date_CollationCheck_Day1 = Nothing
                Date_CollationCheck_Day2 = Nothing
                Date_CollationCheck_Day3 = Nothing

            End Sub

#End Region

        End Class
#End Region

        ''' <summary>
        ''' 状態一覧
        ''' </summary>
        ''' <remarks>
        ''' キー＝コントロール名称＝XML保存用とする
        ''' 値＝中間処理産業廃棄物管理票A表(1枚目下部)(2枚目上部)(内訳一覧) を参照
        ''' </remarks>
        Public Enum NSDManifest_IndustrialWaste_A_Nonstop_Data_InputState_Index As Integer
            ''' <summary>
            ''' Text-input indices begin at 0 here and rise by one per member. Blank lines between
            ''' groups do not affect the numbering. There is no member for IWA000
            ''' (Str_JisyaDenpyouNo), so the 71 text members cover the remaining 71 string and date
            ''' fields, in the same order.
            ''' </summary>
            Txt_Grant_YMD = 0
            Txt_Grant_No
            Txt_Grant_ReferenceNo
            Txt_Grant_Tantousya
            Txt_Entrepreneur_Name
            Txt_Entrepreneur_ZipCode
            Txt_Entrepreneur_TelNo
            Txt_Entrepreneur_Address1
            Txt_Entrepreneur_Address2
            Txt_Office_Name
            Txt_Office_ZipCode
            Txt_Office_TelNo
            Txt_Office_Address1
            Txt_Office_Address2
            ''' <summary>
            ''' Txt_IndustrialWaste_Kind1_Space1_Name is 14 and
            ''' Txt_IndustrialWaste_Kind1_Space2_Name is 15. Only the free-text names appear among
            ''' the Txt_ members; their flags appear among the Chk_ members.
            ''' </summary>
            Txt_IndustrialWaste_Kind1_Space1_Name
            Txt_IndustrialWaste_Kind1_Space2_Name

            ''' <summary>
            ''' Numbering continues at 16 after the blank line, so the four second-group names are
            ''' 16 to 19.
            ''' </summary>
            Txt_IndustrialWaste_Kind2_Space1_Name
            Txt_IndustrialWaste_Kind2_Space2_Name
            Txt_IndustrialWaste_Kind2_Space3_Name
            Txt_IndustrialWaste_Kind2_Space4_Name

            ''' <summary>
            ''' The quantity and description block starts at 20. Counting on from here,
            ''' Txt_CollationCheck_Date_E_YMD comes out at 70.
            ''' </summary>
            Txt_IndustrialWaste_Suu1
            Txt_IndustrialWaste_Suu2
            Txt_IndustrialWaste_Nusigata1
            Txt_IndustrialWaste_Nusigata2
            Txt_IndustrialWaste_SangyouHaikibutu_Name
            Txt_IndustrialWaste_YuugaiBussitu1
            Txt_IndustrialWaste_YuugaiBussitu2
            Txt_IndustrialWaste_SyobunHouhou1
            Txt_IndustrialWaste_SyobunHouhou2
            Txt_IndustrialWaste_Bikou1
            Txt_IndustrialWaste_Bikou2
            Txt_IndustrialWaste_Bikou3
            Txt_IntermediateTreatmentIndustrialWaste_Name1
            Txt_IntermediateTreatmentIndustrialWaste_Name2
            Txt_PlaceFinalDisposal_Name
            Txt_PlaceFinalDisposal_Address
            Txt_PlaceFinalDisposal_Tel
            Txt_ConveyanceTrustee_Name
            Txt_ConveyanceTrustee_ZipCode
            Txt_ConveyanceTrustee_Tel
            Txt_ConveyanceTrustee_Address1
            Txt_ConveyanceTrustee_Address2
            Txt_ConveyanceTrustee_Office_Name
            Txt_ConveyanceTrustee_Office_ZipCode
            Txt_ConveyanceTrustee_Office_Tel
            Txt_ConveyanceTrustee_Office_Address1
            Txt_ConveyanceTrustee_Office_Address2
            Txt_DisposalTrustee_Name
            Txt_DisposalTrustee_ZipCode
            Txt_DisposalTrustee_Tel
            Txt_DisposalTrustee_Address1
            Txt_DisposalTrustee_Address2
            Txt_DisposalTrustee_Transshipment_Name
            Txt_DisposalTrustee_Transshipment_ZipCode
            Txt_DisposalTrustee_Transshipment_Tel
            Txt_DisposalTrustee_Transshipment_Address1
            Txt_DisposalTrustee_Transshipment_Address2
            Txt_TrustOfConveyance_Name1
            Txt_TrustOfConveyance_Name2
            ''' <summary>
            ''' One of the members whose data field is a DateTime, not a String.
            ''' </summary>
            Txt_TrustOfConveyance_Date_YMD
            Txt_TrustOfConveyance_Suu
            Txt_CommissionOfDisposal_Name1
            Txt_CommissionOfDisposal_Name2
            Txt_CommissionOfDisposal_Date1_YMD
            Txt_CommissionOfDisposal_Date2_YMD
            Txt_PlaceWhichPerformedFinalDisposal_Name
            Txt_PlaceWhichPerformedFinalDisposal_Address
            Txt_PlaceWhichPerformedFinalDisposal_Tel
            ''' <summary>
            ''' The B, D and E suffixes follow the three collation-check dates Day1, Day2 and Day3
            ''' in that order.
            ''' </summary>
            Txt_CollationCheck_Date_B_YMD
            Txt_CollationCheck_Date_D_YMD
            ''' <summary>
            ''' This is the last text member, value 70. TextMaxIndex names it directly, so a text
            ''' member appended after this line would fall outside that range unless TextMaxIndex is
            ''' moved to point at it.
            ''' </summary>
            Txt_CollationCheck_Date_E_YMD

            ''' <summary>
            ''' Check-box indices restart at 0, so Chk_ values 0 to 49 coincide with Txt_ values 0
            ''' to 49; for example, this member equals Txt_Grant_YMD. An integer alone does not say
            ''' whether it refers to a text box or a check box. Asking the runtime for the name of
            ''' such a value can return any member that shares it.
            ''' </summary>
            Chk_IndustrialWaste_Kind_ALL_1 = 0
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
            Chk_IndustrialWaste_Kind1_Space2
            ''' <summary>
            ''' The second-group flag lands at 23, because the first group holds 23 members, 0 to
            ''' 22.
            ''' </summary>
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
            ''' <summary>
            ''' The four free-text flags of the second group, 43 to 46. They line up with
            ''' Txt_IndustrialWaste_Kind2_Space1_Name to _Space4_Name, which are 16 to 19.
            ''' </summary>
            Chk_IndustrialWaste_Kind2_Space1
            Chk_IndustrialWaste_Kind2_Space2
            Chk_IndustrialWaste_Kind2_Space3
            Chk_IndustrialWaste_Kind2_Space4
            Chk_IntermediateTreatmentIndustrialWaste_Check1
            Chk_IntermediateTreatmentIndustrialWaste_Check2
            Chk_PlaceFinalDisposal_Check1
            ''' <summary>
            ''' This is the last check-box member, value 49, so there are 50 check boxes in all,
            ''' matching the 50 Boolean fields. CheckBoxMaxIndex names this member, so it has to be
            ''' updated if a member is appended after it.
            ''' </summary>
            Chk_PlaceFinalDisposal_Check2

            '' この値は常に再設定されたい
            StartIndex = Txt_Grant_YMD
            ''' <summary>
            ''' StartIndex is 0, which gives yet another name for the value shared by Txt_Grant_YMD
            ''' and Chk_IndustrialWaste_Kind_ALL_1.
            ''' </summary>
            TextMaxIndex = Txt_CollationCheck_Date_E_YMD
            ''' <summary>
            ''' This is 49, the highest check-box value. It is not the check-box count, which is 50.
            ''' </summary>
            CheckBoxMaxIndex = Chk_PlaceFinalDisposal_Check2
            ''' <summary>
            ''' MaxIndex is 70 + 49 + 1 = 120. If the check boxes are placed after the texts by
            ''' adding TextMaxIndex + 1, they occupy 71 to 120. MaxIndex is then the last index of
            ''' that combined list, and an array sized to hold it needs 121 slots.
            ''' </summary>
            MaxIndex = TextMaxIndex + CheckBoxMaxIndex + 1
        End Enum

    End Class

End Class

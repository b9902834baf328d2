' Holds the contents of one form as an XML-serializable record, along with two enumerations that
' index its input fields. XmlSerializer maps each public field to a short element name, IWAT000
' through IWAT093, under the root IWasteATD. The stored format therefore depends on those element
' names and not on the field names. The parameterless constructor gives every field its type's
' default, and a deserialized instance keeps that default for any element missing from the XML.
' One enum numbers the text inputs and the check boxes as two separate ranges that both start at
' zero. The other enum numbers all of them in one sequence that follows the record's field order.
Partial Public Class NSDManifest
    Implements ICloneable
    Partial Public Class NSDManifest_IndustrialWaste_A_Transshipment
        Implements IDisposable

        '産業廃棄物 管理票 A(中間処分)→運搬受託者
        <System.Xml.Serialization.XmlRoot("IWasteATD")>
        Public Class IndustrialWaste_A_Transshipment_Data
            Implements ICloneable

            ''' <summary>
            ''' Str_JisyaDenpyouNo is the only one of the 94 fields with no member in either index
            ''' enum. For every other field, the number in its element name equals its Move_Index
            ''' value plus one. For example, Date_GrantDay is IWAT001 and Txt_Grant_YMD is 0 in
            ''' Move_Index.
            ''' </summary>
            <System.Xml.Serialization.XmlElement("IWAT000")>
            Public Str_JisyaDenpyouNo As String

            ''' <summary>
            ''' A Date field cannot hold a null. An unset date is Date.MinValue, and XmlSerializer
            ''' still writes an element for it, whereas a String field left as Nothing produces no
            ''' element at all.
            ''' </summary>
            <System.Xml.Serialization.XmlElement("IWAT001")>
            Public Date_GrantDay As Date

            <System.Xml.Serialization.XmlElement("IWAT002")>
            Public Str_GrantNo As String

            <System.Xml.Serialization.XmlElement("IWAT003")>
            Public Str_GrantReferenceNo As String

            <System.Xml.Serialization.XmlElement("IWAT004")>
            Public Str_GrantTantousya As String

            <System.Xml.Serialization.XmlElement("IWAT005")>
            Public Str_Entrepreneur_Name As String

            <System.Xml.Serialization.XmlElement("IWAT006")>
            Public Str_Entrepreneur_ZipCode As String

            <System.Xml.Serialization.XmlElement("IWAT007")>
            Public Str_Entrepreneur_TelNo As String

            <System.Xml.Serialization.XmlElement("IWAT008")>
            Public Str_Entrepreneur_Address1 As String

            <System.Xml.Serialization.XmlElement("IWAT009")>
            Public Str_Entrepreneur_Address2 As String

            <System.Xml.Serialization.XmlElement("IWAT010")>
            Public Str_Office_Name As String

            <System.Xml.Serialization.XmlElement("IWAT011")>
            Public Str_Office_ZipCode As String

            <System.Xml.Serialization.XmlElement("IWAT012")>
            Public Str_Office_TelNo As String

            <System.Xml.Serialization.XmlElement("IWAT013")>
            Public Str_Office_Address1 As String

            <System.Xml.Serialization.XmlElement("IWAT014")>
            Public Str_Office_Address2 As String

            <System.Xml.Serialization.XmlElement("IWAT015")>
            Public Str_IndustrialWaste_Kind1 As String

            <System.Xml.Serialization.XmlElement("IWAT016")>
            Public Str_IndustrialWaste_Kind2 As String

            ''' <summary>
            ''' The quantity is kept as text, so this class neither parses nor range-checks it, and
            ''' any string round-trips unchanged.
            ''' </summary>
            <System.Xml.Serialization.XmlElement("IWAT017")>
            Public Str_IndustrialWaste_Suu As String

            <System.Xml.Serialization.XmlElement("IWAT018")>
            Public Str_IndustrialWaste_Nisugata As String

            <System.Xml.Serialization.XmlElement("IWAT019")>
            Public Str_IndustrialWaste_Name As String

            <System.Xml.Serialization.XmlElement("IWAT020")>
            Public Str_IndustrialWaste_YuugaiBussitu As String

            <System.Xml.Serialization.XmlElement("IWAT021")>
            Public Str_IndustrialWaste_SyobunHouhou As String

            ''' <summary>
            ''' The paired Boolean fields are independent. Nothing in this class keeps at most one
            ''' of _1 and _2 true, so both, one or neither may be set. Each is written as true or
            ''' false.
            ''' </summary>
            <System.Xml.Serialization.XmlElement("IWAT022")>
            Public Bln_IntermediateTreatmentIndustrialWaste_1 As Boolean

            <System.Xml.Serialization.XmlElement("IWAT023")>
            Public Bln_IntermediateTreatmentIndustrialWaste_2 As Boolean

            <System.Xml.Serialization.XmlElement("IWAT024")>
            Public Str_IntermediateTreatmentIndustrialWaste_Name As String

            <System.Xml.Serialization.XmlElement("IWAT025")>
            Public Str_PlaceFinalDisposal_Name As String

            <System.Xml.Serialization.XmlElement("IWAT026")>
            Public Bln_PlaceFinalDisposal_1 As Boolean

            <System.Xml.Serialization.XmlElement("IWAT027")>
            Public Bln_PlaceFinalDisposal_2 As Boolean

            <System.Xml.Serialization.XmlElement("IWAT028")>
            Public Str_PlaceFinalDisposal_Address As String

            ''' <summary>
            ''' Each of the three trustee blocks has the same twelve fields in the same order, so
            ''' their element numbers step by twelve: block 1 starts at IWAT029, block 2 at IWAT041
            ''' and block 3 at IWAT053. A change to one block's layout must be mirrored in both
            ''' enums below.
            ''' </summary>
            <System.Xml.Serialization.XmlElement("IWAT029")>
            Public Str_ConveyanceTrustee_1_Name As String

            <System.Xml.Serialization.XmlElement("IWAT030")>
            Public Str_ConveyanceTrustee_1_ZipCode As String

            <System.Xml.Serialization.XmlElement("IWAT031")>
            Public Str_ConveyanceTrustee_1_Tel As String

            <System.Xml.Serialization.XmlElement("IWAT032")>
            Public Str_ConveyanceTrustee_1_Address1 As String

            <System.Xml.Serialization.XmlElement("IWAT033")>
            Public Str_ConveyanceTrustee_1_Address2 As String

            ''' <summary>
            ''' This pair of flags sits between the trustee's own address and its office details.
            ''' That is why Move_Index places the matching check boxes at 33 and 34, between
            ''' Txt_ConveyanceTrustee_1_Address2 (32) and Txt_ConveyanceTrustee_1_Office_Name (35).
            ''' </summary>
            <System.Xml.Serialization.XmlElement("IWAT034")>
            Public Bln_ConveyanceTrustee_1_Office_DisposalInstitution As Boolean

            <System.Xml.Serialization.XmlElement("IWAT035")>
            Public Bln_ConveyanceTrustee_1_Office_TransshipmentStorage As Boolean

            <System.Xml.Serialization.XmlElement("IWAT036")>
            Public Str_ConveyanceTrustee_1_Office_Name As String

            <System.Xml.Serialization.XmlElement("IWAT037")>
            Public Str_ConveyanceTrustee_1_Office_ZipCode As String

            <System.Xml.Serialization.XmlElement("IWAT038")>
            Public Str_ConveyanceTrustee_1_Office_Tel As String

            <System.Xml.Serialization.XmlElement("IWAT039")>
            Public Str_ConveyanceTrustee_1_Office_Address1 As String

            <System.Xml.Serialization.XmlElement("IWAT040")>
            Public Str_ConveyanceTrustee_1_Office_Address2 As String

            <System.Xml.Serialization.XmlElement("IWAT041")>
            Public Str_ConveyanceTrustee_2_Name As String

            <System.Xml.Serialization.XmlElement("IWAT042")>
            Public Str_ConveyanceTrustee_2_ZipCode As String

            <System.Xml.Serialization.XmlElement("IWAT043")>
            Public Str_ConveyanceTrustee_2_Tel As String

            <System.Xml.Serialization.XmlElement("IWAT044")>
            Public Str_ConveyanceTrustee_2_Address1 As String

            <System.Xml.Serialization.XmlElement("IWAT045")>
            Public Str_ConveyanceTrustee_2_Address2 As String

            <System.Xml.Serialization.XmlElement("IWAT046")>
            Public Bln_ConveyanceTrustee_2_Office_DisposalInstitution As Boolean

            <System.Xml.Serialization.XmlElement("IWAT047")>
            Public Bln_ConveyanceTrustee_2_Office_TransshipmentStorage As Boolean

            <System.Xml.Serialization.XmlElement("IWAT048")>
            Public Str_ConveyanceTrustee_2_Office_Name As String

            <System.Xml.Serialization.XmlElement("IWAT049")>
            Public Str_ConveyanceTrustee_2_Office_ZipCode As String

            <System.Xml.Serialization.XmlElement("IWAT050")>
            Public Str_ConveyanceTrustee_2_Office_Tel As String

            <System.Xml.Serialization.XmlElement("IWAT051")>
            Public Str_ConveyanceTrustee_2_Office_Address1 As String

            <System.Xml.Serialization.XmlElement("IWAT052")>
            Public Str_ConveyanceTrustee_2_Office_Address2 As String

            <System.Xml.Serialization.XmlElement("IWAT053")>
            Public Str_ConveyanceTrustee_3_Name As String

            <System.Xml.Serialization.XmlElement("IWAT054")>
            Public Str_ConveyanceTrustee_3_ZipCode As String

            <System.Xml.Serialization.XmlElement("IWAT055")>
            Public Str_ConveyanceTrustee_3_Tel As String

            <System.Xml.Serialization.XmlElement("IWAT056")>
            Public Str_ConveyanceTrustee_3_Address1 As String

            <System.Xml.Serialization.XmlElement("IWAT057")>
            Public Str_ConveyanceTrustee_3_Address2 As String

            <System.Xml.Serialization.XmlElement("IWAT058")>
            Public Bln_ConveyanceTrustee_3_Office_DisposalInstitution As Boolean

            <System.Xml.Serialization.XmlElement("IWAT059")>
            Public Bln_ConveyanceTrustee_3_Office_TransshipmentStorage As Boolean

            <System.Xml.Serialization.XmlElement("IWAT060")>
            Public Str_ConveyanceTrustee_3_Office_Name As String

            <System.Xml.Serialization.XmlElement("IWAT061")>
            Public Str_ConveyanceTrustee_3_Office_ZipCode As String

            <System.Xml.Serialization.XmlElement("IWAT062")>
            Public Str_ConveyanceTrustee_3_Office_Tel As String

            <System.Xml.Serialization.XmlElement("IWAT063")>
            Public Str_ConveyanceTrustee_3_Office_Address1 As String

            <System.Xml.Serialization.XmlElement("IWAT064")>
            Public Str_ConveyanceTrustee_3_Office_Address2 As String

            <System.Xml.Serialization.XmlElement("IWAT065")>
            Public Str_DisposalTrustee_Name As String

            <System.Xml.Serialization.XmlElement("IWAT066")>
            Public Str_DisposalTrustee_ZipCode As String

            <System.Xml.Serialization.XmlElement("IWAT067")>
            Public Str_DisposalTrustee_Tel As String

            <System.Xml.Serialization.XmlElement("IWAT068")>
            Public Str_DisposalTrustee_Address1 As String

            <System.Xml.Serialization.XmlElement("IWAT069")>
            Public Str_DisposalTrustee_Address2 As String

            ''' <summary>
            ''' The three TrustOfConveyance groups each hold four fields (Name1, Name2, a date and
            ''' Suu), so their element numbers step by four: IWAT070, IWAT074 and IWAT078.
            ''' </summary>
            <System.Xml.Serialization.XmlElement("IWAT070")>
            Public Str_TrustOfConveyance_1_Name1 As String

            <System.Xml.Serialization.XmlElement("IWAT071")>
            Public Str_TrustOfConveyance_1_Name2 As String

            <System.Xml.Serialization.XmlElement("IWAT072")>
            Public Date_TrustOfConveyance_1_Date As Date

            <System.Xml.Serialization.XmlElement("IWAT073")>
            Public Str_TrustOfConveyance_1_Suu As String

            <System.Xml.Serialization.XmlElement("IWAT074")>
            Public Str_TrustOfConveyance_2_Name1 As String

            <System.Xml.Serialization.XmlElement("IWAT075")>
            Public Str_TrustOfConveyance_2_Name2 As String

            <System.Xml.Serialization.XmlElement("IWAT076")>
            Public Date_TrustOfConveyance_2_Date As Date

            <System.Xml.Serialization.XmlElement("IWAT077")>
            Public Str_TrustOfConveyance_2_Suu As String

            <System.Xml.Serialization.XmlElement("IWAT078")>
            Public Str_TrustOfConveyance_3_Name1 As String

            <System.Xml.Serialization.XmlElement("IWAT079")>
            Public Str_TrustOfConveyance_3_Name2 As String

            <System.Xml.Serialization.XmlElement("IWAT080")>
            Public Date_TrustOfConveyance_3_Date As Date

            <System.Xml.Serialization.XmlElement("IWAT081")>
            Public Str_TrustOfConveyance_3_Suu As String

            <System.Xml.Serialization.XmlElement("IWAT082")>
            Public Str_CommissionOfDisposal_Name1 As String

            <System.Xml.Serialization.XmlElement("IWAT083")>
            Public Str_CommissionOfDisposal_Name2 As String

            ''' <summary>
            ''' The two dates here are separate fields. This class does not require either one to be
            ''' set, or either one to come before the other.
            ''' </summary>
            <System.Xml.Serialization.XmlElement("IWAT084")>
            Public Date_CommissionOfDisposal_Date1 As Date

            <System.Xml.Serialization.XmlElement("IWAT085")>
            Public Date_CommissionOfDisposal_Date2 As Date

            <System.Xml.Serialization.XmlElement("IWAT086")>
            Public Str_PlaceWhichPerformedFinalDisposal_Name As String

            <System.Xml.Serialization.XmlElement("IWAT087")>
            Public Str_PlaceWhichPerformedFinalDisposal_Address As String

            <System.Xml.Serialization.XmlElement("IWAT088")>
            Public Str_Bikou As String

            ''' <summary>
            ''' The five CollationCheck dates are the last elements, IWAT089 to IWAT093. They match
            ''' the last five Txt members of each enum, the only enum members ending in _YMD besides
            ''' the grant and commission dates.
            ''' </summary>
            <System.Xml.Serialization.XmlElement("IWAT089")>
            Public Date_CollationCheck_Date_B2 As Date

            <System.Xml.Serialization.XmlElement("IWAT090")>
            Public Date_CollationCheck_Date_B4 As Date

            <System.Xml.Serialization.XmlElement("IWAT091")>
            Public Date_CollationCheck_Date_B6 As Date

            <System.Xml.Serialization.XmlElement("IWAT092")>
            Public Date_CollationCheck_Date_D As Date

            <System.Xml.Serialization.XmlElement("IWAT093")>
            Public Date_CollationCheck_Date_E As Date

            ''' <summary>
            ''' Every field is set to Nothing, which in Visual Basic means the type's default.
            ''' Strings get a null reference, Dates get Date.MinValue and Booleans get False.
            ''' XmlSerializer calls this constructor before it reads, so any element missing from
            ''' the input keeps these values.
            ''' </summary>
            Public Sub New()
                ' A String left as Nothing is omitted from the serialized XML. Reading that XML
                ' back yields Nothing again, not an empty string.
                Str_JisyaDenpyouNo = Nothing
                ' Assigning Nothing to a Date stores Date.MinValue. Code that tests for an unset
                ' date must compare against that value, since IsNothing on a Date value is never
                ' true.
                Date_GrantDay = Nothing

                Str_GrantNo = Nothing
                Str_GrantReferenceNo = Nothing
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

                Str_IndustrialWaste_Kind1 = Nothing
                Str_IndustrialWaste_Kind2 = Nothing
                Str_IndustrialWaste_Suu = Nothing
                Str_IndustrialWaste_Nisugata = Nothing
                Str_IndustrialWaste_Name = Nothing
                Str_IndustrialWaste_YuugaiBussitu = Nothing
                Str_IndustrialWaste_SyobunHouhou = Nothing

                ' Assigning Nothing to a Boolean stores False, so a fresh record has every check
                ' flag cleared.
                Bln_IntermediateTreatmentIndustrialWaste_1 = Nothing
                Bln_IntermediateTreatmentIndustrialWaste_2 = Nothing

                Str_IntermediateTreatmentIndustrialWaste_Name = Nothing

                Str_PlaceFinalDisposal_Name = Nothing

                Bln_PlaceFinalDisposal_1 = Nothing
                Bln_PlaceFinalDisposal_2 = Nothing

                Str_PlaceFinalDisposal_Address = Nothing

                Str_ConveyanceTrustee_1_Name = Nothing
                Str_ConveyanceTrustee_1_ZipCode = Nothing
                Str_ConveyanceTrustee_1_Tel = Nothing
                Str_ConveyanceTrustee_1_Address1 = Nothing
                Str_ConveyanceTrustee_1_Address2 = Nothing

                Bln_ConveyanceTrustee_1_Office_DisposalInstitution = Nothing
                Bln_ConveyanceTrustee_1_Office_TransshipmentStorage = Nothing

                Str_ConveyanceTrustee_1_Office_Name = Nothing
                Str_ConveyanceTrustee_1_Office_ZipCode = Nothing
                Str_ConveyanceTrustee_1_Office_Tel = Nothing
                Str_ConveyanceTrustee_1_Office_Address1 = Nothing
                Str_ConveyanceTrustee_1_Office_Address2 = Nothing

                Str_ConveyanceTrustee_2_Name = Nothing
                Str_ConveyanceTrustee_2_ZipCode = Nothing
                Str_ConveyanceTrustee_2_Tel = Nothing
                Str_ConveyanceTrustee_2_Address1 = Nothing
                Str_ConveyanceTrustee_2_Address2 = Nothing

                Bln_ConveyanceTrustee_2_Office_DisposalInstitution = Nothing
                Bln_ConveyanceTrustee_2_Office_TransshipmentStorage = Nothing

                Str_ConveyanceTrustee_2_Office_Name = Nothing
                Str_ConveyanceTrustee_2_Office_ZipCode = Nothing
                Str_ConveyanceTrustee_2_Office_Tel = Nothing
                Str_ConveyanceTrustee_2_Office_Address1 = Nothing
                Str_ConveyanceTrustee_2_Office_Address2 = Nothing

                Str_ConveyanceTrustee_3_Name = Nothing
                Str_ConveyanceTrustee_3_ZipCode = Nothing
                Str_ConveyanceTrustee_3_Tel = Nothing
                Str_ConveyanceTrustee_3_Address1 = Nothing
                Str_ConveyanceTrustee_3_Address2 = Nothing

                Bln_ConveyanceTrustee_3_Office_DisposalInstitution = Nothing
                Bln_ConveyanceTrustee_3_Office_TransshipmentStorage = Nothing

                Str_ConveyanceTrustee_3_Office_Name = Nothing
                Str_ConveyanceTrustee_3_Office_ZipCode = Nothing
                Str_ConveyanceTrustee_3_Office_Tel = Nothing
                Str_ConveyanceTrustee_3_Office_Address1 = Nothing
                Str_ConveyanceTrustee_3_Office_Address2 = Nothing

                Str_DisposalTrustee_Name = Nothing
                Str_DisposalTrustee_ZipCode = Nothing
                Str_DisposalTrustee_Tel = Nothing
                Str_DisposalTrustee_Address1 = Nothing
                Str_DisposalTrustee_Address2 = Nothing

                Str_TrustOfConveyance_1_Name1 = Nothing
                Str_TrustOfConveyance_1_Name2 = Nothing
                Date_TrustOfConveyance_1_Date = Nothing
                Str_TrustOfConveyance_1_Suu = Nothing

                Str_TrustOfConveyance_2_Name1 = Nothing
                Str_TrustOfConveyance_2_Name2 = Nothing
                Date_TrustOfConveyance_2_Date = Nothing
                Str_TrustOfConveyance_2_Suu = Nothing

                Str_TrustOfConveyance_3_Name1 = Nothing
                Str_TrustOfConveyance_3_Name2 = Nothing
                Date_TrustOfConveyance_3_Date = Nothing
                Str_TrustOfConveyance_3_Suu = Nothing

                Str_CommissionOfDisposal_Name1 = Nothing
                Str_CommissionOfDisposal_Name2 = Nothing
                Date_CommissionOfDisposal_Date1 = Nothing
                Date_CommissionOfDisposal_Date2 = Nothing

                Str_PlaceWhichPerformedFinalDisposal_Name = Nothing
                Str_PlaceWhichPerformedFinalDisposal_Address = Nothing

                Str_Bikou = Nothing

                Date_CollationCheck_Date_B2 = Nothing
                Date_CollationCheck_Date_B4 = Nothing
                Date_CollationCheck_Date_B6 = Nothing
                Date_CollationCheck_Date_D = Nothing
                Date_CollationCheck_Date_E = Nothing

            End Sub

            ''' <summary>
            ''' MemberwiseClone copies every field into a new instance. All fields are Strings,
            ''' Dates or Booleans, and Strings cannot be changed in place, so editing the copy's
            ''' fields never affects the original. The result is typed Object and callers must cast
            ''' it back to IndustrialWaste_A_Transshipment_Data.
            ''' </summary>
            Public Function Clone() As Object Implements ICloneable.Clone
                Return Me.MemberwiseClone
            End Function
        End Class

        '産業廃棄物 管理票 A(中間処分)→運搬受託者
        Public Enum NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index As Integer
            ''' <summary>
            ''' The Txt_ members number only the text inputs, 0 through 82, in the same order as the
            ''' record's non-Boolean fields, skipping the Boolean fields. The Chk_ members further
            ''' down number the check boxes in a separate range that restarts at zero.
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
            Txt_IndustrialWaste_Kind1 = 14
            Txt_IndustrialWaste_Kind2 = 15
            Txt_IndustrialWaste_Suu = 16
            Txt_IndustrialWaste_Nisugata = 17
            Txt_IndustrialWaste_Name = 18
            Txt_IndustrialWaste_YuugaiBussitu = 19
            Txt_IndustrialWaste_SyobunHouhou = 20
            ''' <summary>
            ''' This input is 21 here but 23 in Move_Index, because two check boxes come before it
            ''' in field order. In general, a Txt member's Move_Index value is its value here plus
            ''' the number of Chk members before it in the record. For example,
            ''' Txt_ConveyanceTrustee_3_Office_Name is 49 here, and ten check boxes come before it,
            ''' giving 59.
            ''' </summary>
            Txt_IntermediateTreatmentIndustrialWaste_Name = 21
            Txt_PlaceFinalDisposal_Name = 22
            Txt_PlaceFinalDisposal_Address = 23
            Txt_ConveyanceTrustee_1_Name = 24
            Txt_ConveyanceTrustee_1_ZipCode = 25
            Txt_ConveyanceTrustee_1_Tel = 26
            Txt_ConveyanceTrustee_1_Address1 = 27
            Txt_ConveyanceTrustee_1_Address2 = 28
            Txt_ConveyanceTrustee_1_Office_Name = 29
            Txt_ConveyanceTrustee_1_Office_ZipCode = 30
            Txt_ConveyanceTrustee_1_Office_Tel = 31
            Txt_ConveyanceTrustee_1_Office_Address1 = 32
            Txt_ConveyanceTrustee_1_Office_Address2 = 33
            Txt_ConveyanceTrustee_2_Name = 34
            Txt_ConveyanceTrustee_2_ZipCode = 35
            Txt_ConveyanceTrustee_2_Tel = 36
            Txt_ConveyanceTrustee_2_Address1 = 37
            Txt_ConveyanceTrustee_2_Address2 = 38
            Txt_ConveyanceTrustee_2_Office_Name = 39
            Txt_ConveyanceTrustee_2_Office_ZipCode = 40
            Txt_ConveyanceTrustee_2_Office_Tel = 41
            Txt_ConveyanceTrustee_2_Office_Address1 = 42
            Txt_ConveyanceTrustee_2_Office_Address2 = 43
            Txt_ConveyanceTrustee_3_Name = 44
            Txt_ConveyanceTrustee_3_ZipCode = 45
            Txt_ConveyanceTrustee_3_Tel = 46
            Txt_ConveyanceTrustee_3_Address1 = 47
            Txt_ConveyanceTrustee_3_Address2 = 48
            Txt_ConveyanceTrustee_3_Office_Name = 49
            Txt_ConveyanceTrustee_3_Office_ZipCode = 50
            Txt_ConveyanceTrustee_3_Office_Tel = 51
            Txt_ConveyanceTrustee_3_Office_Address1 = 52
            Txt_ConveyanceTrustee_3_Office_Address2 = 53
            Txt_DisposalTrustee_Name = 54
            Txt_DisposalTrustee_ZipCode = 55
            Txt_DisposalTrustee_Tel = 56
            Txt_DisposalTrustee_Address1 = 57
            Txt_DisposalTrustee_Address2 = 58
            Txt_TrustOfConveyance_1_Name1 = 59
            Txt_TrustOfConveyance_1_Name2 = 60
            ''' <summary>
            ''' The _YMD members stand for the record's Date fields. Here that one is
            ''' Date_TrustOfConveyance_1_Date, while the Name and Suu members map to String fields.
            ''' </summary>
            Txt_TrustOfConveyance_1_Date_YMD = 61
            Txt_TrustOfConveyance_1_Suu = 62
            Txt_TrustOfConveyance_2_Name1 = 63
            Txt_TrustOfConveyance_2_Name2 = 64
            Txt_TrustOfConveyance_2_Date_YMD = 65
            Txt_TrustOfConveyance_2_Suu = 66
            Txt_TrustOfConveyance_3_Name1 = 67
            Txt_TrustOfConveyance_3_Name2 = 68
            Txt_TrustOfConveyance_3_Date_YMD = 69
            Txt_TrustOfConveyance_3_Suu = 70
            Txt_CommissionOfDisposal_Name1 = 71
            Txt_CommissionOfDisposal_Name2 = 72
            Txt_CommissionOfDisposal_Date1_YMD = 73
            Txt_CommissionOfDisposal_Date2_YMD = 74
            Txt_PlaceWhichPerformedFinalDisposal_Name = 75
            Txt_PlaceWhichPerformedFinalDisposal_Address = 76
            Txt_Bikou = 77
            Txt_CollationCheck_Date_B2_YMD = 78
            Txt_CollationCheck_Date_B4_YMD = 79
            Txt_CollationCheck_Date_B6_YMD = 80
            Txt_CollationCheck_Date_D_YMD = 81
            Txt_CollationCheck_Date_E_YMD = 82

            ''' <summary>
            ''' The check box numbering restarts at zero, so
            ''' Chk_IntermediateTreatmentIndustrialWaste_1 has the same value as Txt_Grant_YMD, and
            ''' so on through 9. A bare number from this enum does not say which group it belongs
            ''' to. Also, when several names share a value, converting the value back to a name with
            ''' ToString or GetName may return any of them. Compare members by value, and keep track
            ''' separately of whether a text box or a check box is meant.
            ''' </summary>
            Chk_IntermediateTreatmentIndustrialWaste_1 = 0
            Chk_IntermediateTreatmentIndustrialWaste_2 = 1

            Chk_PlaceFinalDisposal_1 = 2
            Chk_PlaceFinalDisposal_2 = 3

            ''' <summary>
            ''' The six trustee check boxes come in pairs, in trustee order: 4 and 5 for trustee 1,
            ''' 6 and 7 for trustee 2, 8 and 9 for trustee 3. Within each pair, the
            ''' DisposalInstitution flag comes before the TransshipmentStorage flag.
            ''' </summary>
            Chk_ConveyanceTrustee_1_Office_DisposalInstitution = 4
            Chk_ConveyanceTrustee_1_Office_TransshipmentStorage = 5
            Chk_ConveyanceTrustee_2_Office_DisposalInstitution = 6
            Chk_ConveyanceTrustee_2_Office_TransshipmentStorage = 7
            Chk_ConveyanceTrustee_3_Office_DisposalInstitution = 8
            Chk_ConveyanceTrustee_3_Office_TransshipmentStorage = 9

            '最大数
            StartIndex = 0
            ''' <summary>
            ''' TextMaxIndex is the value of the last Txt member and CheckBoxMaxIndex is the value
            ''' of the last Chk member. Both are meant as inclusive upper bounds, so the groups hold
            ''' 83 and 10 inputs. MaxIndex is that total of 93 minus one, which gives 92, the same
            ''' bound Move_Index uses. StartIndex, TextMaxIndex and CheckBoxMaxIndex share their
            ''' values with ordinary members (0, 82 and 9), so the same name ambiguity applies to
            ''' them.
            ''' </summary>
            TextMaxIndex = 82
            CheckBoxMaxIndex = 9
            ''' <summary>
            ''' This value must stay equal to Move_Index.MaxIndex. Both describe the same 93 inputs,
            ''' and adding a field to the record means raising both values together with
            ''' TextMaxIndex or CheckBoxMaxIndex.
            ''' </summary>
            MaxIndex = 92
        End Enum

        '産業廃棄物 管理票 A(中間処分)→運搬受託者
        Public Enum NSD_IndustrialWaste_A_Transshipment_Data_Move_Index As Integer
            ''' <summary>
            ''' Every text input and check box gets one position in a single sequence from 0 to 92,
            ''' in the same order as the record's fields. Chk members sit where their Boolean fields
            ''' sit. Because no values repeat, each number names exactly one input, and a loop from
            ''' StartIndex to MaxIndex visits all 93 inputs once in field order.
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
            Txt_IndustrialWaste_Kind1 = 14
            Txt_IndustrialWaste_Kind2 = 15
            Txt_IndustrialWaste_Suu = 16
            Txt_IndustrialWaste_Nisugata = 17
            Txt_IndustrialWaste_Name = 18
            Txt_IndustrialWaste_YuugaiBussitu = 19
            Txt_IndustrialWaste_SyobunHouhou = 20
            ''' <summary>
            ''' In InputState_Index this same check box is 0. Here it takes 21, the position right
            ''' after Txt_IndustrialWaste_SyobunHouhou, which matches IWAT022 in the record.
            ''' </summary>
            Chk_IntermediateTreatmentIndustrialWaste_1 = 21
            Chk_IntermediateTreatmentIndustrialWaste_2 = 22
            Txt_IntermediateTreatmentIndustrialWaste_Name = 23
            Txt_PlaceFinalDisposal_Name = 24
            Chk_PlaceFinalDisposal_1 = 25
            Chk_PlaceFinalDisposal_2 = 26
            Txt_PlaceFinalDisposal_Address = 27
            Txt_ConveyanceTrustee_1_Name = 28
            Txt_ConveyanceTrustee_1_ZipCode = 29
            Txt_ConveyanceTrustee_1_Tel = 30
            Txt_ConveyanceTrustee_1_Address1 = 31
            Txt_ConveyanceTrustee_1_Address2 = 32
            ''' <summary>
            ''' Trustee 1's check boxes are 33 and 34 here but 4 and 5 in InputState_Index. Each
            ''' trustee block shifts its Chk values by twelve in this enum: 45/46 for trustee 2 and
            ''' 57/58 for trustee 3.
            ''' </summary>
            Chk_ConveyanceTrustee_1_Office_DisposalInstitution = 33
            Chk_ConveyanceTrustee_1_Office_TransshipmentStorage = 34
            Txt_ConveyanceTrustee_1_Office_Name = 35
            Txt_ConveyanceTrustee_1_Office_ZipCode = 36
            Txt_ConveyanceTrustee_1_Office_Tel = 37
            Txt_ConveyanceTrustee_1_Office_Address1 = 38
            Txt_ConveyanceTrustee_1_Office_Address2 = 39
            Txt_ConveyanceTrustee_2_Name = 40
            Txt_ConveyanceTrustee_2_ZipCode = 41
            Txt_ConveyanceTrustee_2_Tel = 42
            Txt_ConveyanceTrustee_2_Address1 = 43
            Txt_ConveyanceTrustee_2_Address2 = 44
            Chk_ConveyanceTrustee_2_Office_DisposalInstitution = 45
            Chk_ConveyanceTrustee_2_Office_TransshipmentStorage = 46
            Txt_ConveyanceTrustee_2_Office_Name = 47
            Txt_ConveyanceTrustee_2_Office_ZipCode = 48
            Txt_ConveyanceTrustee_2_Office_Tel = 49
            Txt_ConveyanceTrustee_2_Office_Address1 = 50
            Txt_ConveyanceTrustee_2_Office_Address2 = 51
            ''' <summary>
            ''' The third trustee block starts at 52, twelve after block 2's 40, following the
            ''' twelve-field pattern of the record.
            ''' </summary>
            Txt_ConveyanceTrustee_3_Name = 52
            Txt_ConveyanceTrustee_3_ZipCode = 53
            Txt_ConveyanceTrustee_3_Tel = 54
            Txt_ConveyanceTrustee_3_Address1 = 55
            Txt_ConveyanceTrustee_3_Address2 = 56
            Chk_ConveyanceTrustee_3_Office_DisposalInstitution = 57
            Chk_ConveyanceTrustee_3_Office_TransshipmentStorage = 58
            Txt_ConveyanceTrustee_3_Office_Name = 59
            Txt_ConveyanceTrustee_3_Office_ZipCode = 60
            Txt_ConveyanceTrustee_3_Office_Tel = 61
            Txt_ConveyanceTrustee_3_Office_Address1 = 62
            Txt_ConveyanceTrustee_3_Office_Address2 = 63
            Txt_DisposalTrustee_Name = 64
            Txt_DisposalTrustee_ZipCode = 65
            Txt_DisposalTrustee_Tel = 66
            Txt_DisposalTrustee_Address1 = 67
            Txt_DisposalTrustee_Address2 = 68
            Txt_TrustOfConveyance_1_Name1 = 69
            Txt_TrustOfConveyance_1_Name2 = 70
            Txt_TrustOfConveyance_1_Date_YMD = 71
            Txt_TrustOfConveyance_1_Suu = 72
            Txt_TrustOfConveyance_2_Name1 = 73
            Txt_TrustOfConveyance_2_Name2 = 74
            Txt_TrustOfConveyance_2_Date_YMD = 75
            Txt_TrustOfConveyance_2_Suu = 76
            Txt_TrustOfConveyance_3_Name1 = 77
            Txt_TrustOfConveyance_3_Name2 = 78
            Txt_TrustOfConveyance_3_Date_YMD = 79
            Txt_TrustOfConveyance_3_Suu = 80
            ''' <summary>
            ''' Every input after the trustee blocks is ten higher here than in InputState_Index,
            ''' because all ten check boxes come before it. For example,
            ''' Txt_CommissionOfDisposal_Name1 is 71 there and 81 here.
            ''' </summary>
            Txt_CommissionOfDisposal_Name1 = 81
            Txt_CommissionOfDisposal_Name2 = 82
            Txt_CommissionOfDisposal_Date1_YMD = 83
            Txt_CommissionOfDisposal_Date2_YMD = 84
            Txt_PlaceWhichPerformedFinalDisposal_Name = 85
            Txt_PlaceWhichPerformedFinalDisposal_Address = 86
            Txt_Bikou = 87
            Txt_CollationCheck_Date_B2_YMD = 88
            Txt_CollationCheck_Date_B4_YMD = 89
            Txt_CollationCheck_Date_B6_YMD = 90
            Txt_CollationCheck_Date_D_YMD = 91
            ''' <summary>
            ''' This is the last input, and 92 = 82 + 10: its text index plus the ten check boxes
            ''' that come before it. Its element in the record is IWAT093.
            ''' </summary>
            Txt_CollationCheck_Date_E_YMD = 92

            '最大数
            StartIndex = 0
            ''' <summary>
            ''' MaxIndex is an inclusive bound equal to the last member's value. StartIndex and
            ''' MaxIndex share their values with Txt_Grant_YMD and Txt_CollationCheck_Date_E_YMD, so
            ''' converting 0 or 92 back to a name may return either member.
            ''' </summary>
            MaxIndex = 92
        End Enum
    End Class
End Class

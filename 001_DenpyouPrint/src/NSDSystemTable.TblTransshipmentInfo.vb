' Defines one slip record as a set of public fields and maps it to XML through XmlSerializer. The
' root element is N_Denpyo3, and each field becomes one child element whose name and position come
' from its XmlElement attribute. The constructor puts the record into its blank state and stamps
' the slip kind. That blank state is also where deserialization starts before it fills in the
' elements it finds. Clone hands out an independent copy, either typed or through ICloneable. This
' part of the partial NSDSystemTable also declares the outer class as IDisposable.
Imports System.Xml.Serialization

Partial Public Class NSDSystemTable
    Implements IDisposable

    ''' <summary>
    ''' マニフェスト（産業廃棄物Ａ票（運搬全項削除・積み替え・保管・処分全項記載））情報テーブル
    ''' </summary>
    <XmlRoot("N_Denpyo3")> _
    Public Class NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info
        Implements System.ICloneable

        '<remarks>簡易伝票種別</remarks>
        <XmlElement(ElementName:="DKIND", Order:=0)>
        Public Int_DenpyouKind As Integer
        ''' <summary>
        ''' Every field carries an explicit Order, running without gaps from 0 for DKIND to 121 for
        ''' INPUTDATE. XmlSerializer writes elements in ascending Order, so the numbers fix the
        ''' layout of the written file. XmlSerializer also rejects a type that mixes members with
        ''' and without Order. Any field added here therefore needs its own Order value, and the
        ''' next free one is 122.
        ''' </summary>
        <XmlElement(ElementName:="JDNO", Order:=1)>
        Public Str_JisyaDenpyouNo As String                                 '自社伝票№
        ''' <summary>
        ''' Date is a value type, so this field can never be absent. An unset value is
        ''' Date.MinValue, which XmlSerializer writes out as 0001-01-01T00:00:00 rather than leaving
        ''' the element out. Readers of the file have to treat that minimum as "not entered".
        ''' </summary>
        <XmlElement(ElementName:="GDAY", Order:=2)>
        Public Date_GrantDay As Date                                        '交付年月日
        <XmlElement(ElementName:="GNO", Order:=3)>
        Public Str_GrantNo As String                                        '交付番号
        <XmlElement(ElementName:="RNO", Order:=4)>
        Public Str_ReferenceNo As String                                    '参照番号
        ''' <summary>
        ''' The ElementName strings are the contract with stored files, not the field names. A field
        ''' can be renamed in code without affecting the XML. Changing an ElementName makes existing
        ''' files load with that field left at its constructor value.
        ''' </summary>
        <XmlElement(ElementName:="GTNO", Order:=5)>
        Public Str_GrantTantousya_LinkNo As String                          '交付者・担当者・連絡先
        <XmlElement(ElementName:="TNAME", Order:=6)>
        Public Str_Tantousya_Name As String                                 '交付者・担当者・所属・氏名
        ''' <summary>
        ''' Wherever the IWAT prefix is used, its numeric suffix equals the Order value. For
        ''' example, IWAT007 has Order 7 and IWAT119 has Order 119. Matching a stored element back
        ''' to its field can rely on that.
        ''' </summary>
        <XmlElement(ElementName:="IWAT007", Order:=7)>
        Public Str_Entrepreneur_LinkNo As String                            '事業者
        ''' <summary>
        ''' GNAME takes Order 8 in place of an IWAT name, so no IWAT008 element exists. ONAME does
        ''' the same at Order 14, which means no IWAT014 exists either.
        ''' </summary>
        <XmlElement(ElementName:="GNAME", Order:=8)>
        Public Str_Entrepreneur_Name As String                              '事業者名称
        <XmlElement(ElementName:="IWAT009", Order:=9)>
        Public Str_Entrepreneur_ZipCode As String                           '事業者郵便番号
        <XmlElement(ElementName:="IWAT010", Order:=10)>
        Public Str_Entrepreneur_TelNo As String                             '事業者電話番号
        <XmlElement(ElementName:="IWAT011", Order:=11)>
        Public Str_Entrepreneur_Address1 As String                          '事業者所在地1
        <XmlElement(ElementName:="IWAT012", Order:=12)>
        Public Str_Entrepreneur_Address2 As String                          '事業者所在地2
        <XmlElement(ElementName:="IWAT013", Order:=13)>
        Public Str_Office_LinkNo As String                                  '事業場
        <XmlElement(ElementName:="ONAME", Order:=14)>
        Public Str_Office_Name As String                                    '事業場名称
        <XmlElement(ElementName:="IWAT015", Order:=15)>
        Public Str_Office_ZipCode As String                                 '事業場郵便番号
        <XmlElement(ElementName:="IWAT016", Order:=16)>
        Public Str_Office_TelNo As String                                   '事業場電話番号
        <XmlElement(ElementName:="IWAT017", Order:=17)>
        Public Str_Office_Address1 As String                                '事業場所在地1
        <XmlElement(ElementName:="IWAT018", Order:=18)>
        Public Str_Office_Address2 As String                                '事業場所在地2
        <XmlElement(ElementName:="IWAT019", Order:=19)>
        Public Str_IndustrialWaste_Kind1 As String                          '産業廃棄物の種類1
        <XmlElement(ElementName:="IWAT020", Order:=20)>
        Public Str_IndustrialWaste_Kind2 As String                          '産業廃棄物の種類2
        ''' <summary>
        ''' The quantity is kept as a String, so the serializer neither parses nor formats it.
        ''' Whatever text is stored comes back unchanged. Any numeric check or arithmetic has to
        ''' happen in the code that fills or reads this field.
        ''' </summary>
        <XmlElement(ElementName:="IWAT021", Order:=21)>
        Public Str_IndustrialWaste_Suu As String                            '産業廃棄物Suu
        <XmlElement(ElementName:="IWAT022", Order:=22)>
        Public Str_IndustrialWaste_Nisugata As String                       '荷姿
        <XmlElement(ElementName:="IWAT023", Order:=23)>
        Public Str_IndustrialWaste_Name As String                           '産業廃棄物の名称
        ''' <summary>
        ''' Boolean fields are always written, as "true" or "false", because they cannot be null. A
        ''' record that never touched this flag still emits IWAT024 with false.
        ''' </summary>
        <XmlElement(ElementName:="IWAT024", Order:=24)>
        Public Bln_IndustrialWaste_YuugaiBussitu_Syasen As Boolean             '有害物質名　社線使用
        <XmlElement(ElementName:="IWAT025", Order:=25)>
        Public Str_IndustrialWaste_YuugaiBussitu As String                  '有害物質
        <XmlElement(ElementName:="IWAT026", Order:=26)>
        Public Str_IndustrialWaste_SyobunHouhou As String                   '処分方法
        ''' <summary>
        ''' The three intermediate-treatment flags are independent Booleans. Nothing in this class
        ''' stops more than one from being true or requires any of them to be set.
        ''' </summary>
        <XmlElement(ElementName:="IWAT027", Order:=27)>
        Public Bln_IntermediateTreatmentIndustrialWaste_1 As Boolean             '中間処理施設　有無1
        <XmlElement(ElementName:="IWAT028", Order:=28)>
        Public Bln_IntermediateTreatmentIndustrialWaste_2 As Boolean             '中間処理施設　有無2
        <XmlElement(ElementName:="IWAT029", Order:=29)>
        Public Bln_IntermediateTreatmentIndustrialWaste_Syasen As Boolean             '中間処理施設　有無3
        <XmlElement(ElementName:="IWAT030", Order:=30)>
        Public Str_IntermediateTreatmentIndustrialWaste_Name As String      '中間処理施設　施設の名称
        <XmlElement(ElementName:="IWAT031", Order:=31)>
        Public Str_PlaceFinalDisposal_LinkNo As String                      '最終処分場　連絡先
        <XmlElement(ElementName:="IWAT032", Order:=32)>
        Public Str_PlaceFinalDisposal_Name As String                        '最終処分場　処分場名称
        <XmlElement(ElementName:="IWAT033", Order:=33)>
        Public Bln_PlaceFinalDisposal_1 As Boolean                          '最終処分場　有無1
        <XmlElement(ElementName:="IWAT034", Order:=34)>
        Public Bln_PlaceFinalDisposal_2 As Boolean                          '最終処分場　有無2
        <XmlElement(ElementName:="IWAT035", Order:=35)>
        Public Str_PlaceFinalDisposal_Address As String                     '最終処分場　所在地
        ''' <summary>
        ''' Conveyance trustees 1, 2 and 3 each use the same 16-element block. The first seven
        ''' elements are the flag, LinkNo, Name, ZipCode, Tel and the two address strings. The last
        ''' nine are the office sub-block: three Booleans and six strings. Trustee n starts at Order
        ''' 36 + 16 × (n − 1), so 36, 52 and 68.
        ''' </summary>
        <XmlElement(ElementName:="IWAT036", Order:=36)>
        Public Bln_ConveyanceTrustee_1_Syasen As Boolean  '運搬受託者1　社線使用
        <XmlElement(ElementName:="IWAT037", Order:=37)>
        Public Str_ConveyanceTrustee_1_LinkNo As String                     '運搬受託者1　連絡先
        <XmlElement(ElementName:="IWAT038", Order:=38)>
        Public Str_ConveyanceTrustee_1_Name As String                       '運搬受託者1　名称
        <XmlElement(ElementName:="IWAT039", Order:=39)>
        Public Str_ConveyanceTrustee_1_ZipCode As String                    '運搬受託者1　郵便番号
        <XmlElement(ElementName:="IWAT040", Order:=40)>
        Public Str_ConveyanceTrustee_1_Tel As String                        '運搬受託者1　電話番号
        <XmlElement(ElementName:="IWAT041", Order:=41)>
        Public Str_ConveyanceTrustee_1_Address1 As String                   '運搬受託者1　所在地分割
        <XmlElement(ElementName:="IWAT042", Order:=42)>
        Public Str_ConveyanceTrustee_1_Address2 As String                   '運搬受託者1　所在地文字列
        ''' <summary>
        ''' The office sub-block of trustee 1 starts at Order 43, seven positions into the
        ''' 16-element block. The same offset puts trustee 2's sub-block at 59 and trustee 3's at
        ''' 75.
        ''' </summary>
        <XmlElement(ElementName:="IWAT043", Order:=43)>
        Public Bln_ConveyanceTrustee_1_Office_Syasen As Boolean '運搬受託者1　積替え・保管の場所　種類(社線使用)
        <XmlElement(ElementName:="IWAT044", Order:=44)>
        Public Bln_ConveyanceTrustee_1_Office_DisposalInstitution As Boolean '運搬受託者1　積替え・保管の場所　種類(保管施設名)
        <XmlElement(ElementName:="IWAT045", Order:=45)>
        Public Bln_ConveyanceTrustee_1_Office_TransshipmentStorage As Boolean '運搬受託者1　積替え・保管の場所　種類(積み替えの場所)
        <XmlElement(ElementName:="IWAT046", Order:=46)>
        Public Str_ConveyanceTrustee_1_Office_LinkNo As String              '運搬受託者1　積替え・保管の場所　連絡先
        <XmlElement(ElementName:="IWAT047", Order:=47)>
        Public Str_ConveyanceTrustee_1_Office_Name As String                '運搬受託者1　積替え・保管の場所　名称
        <XmlElement(ElementName:="IWAT048", Order:=48)>
        Public Str_ConveyanceTrustee_1_Office_ZipCode As String             '運搬受託者1　積替え・保管の場所　郵便番号
        <XmlElement(ElementName:="IWAT049", Order:=49)>
        Public Str_ConveyanceTrustee_1_Office_Tel As String                 '運搬受託者1　積替え・保管の場所　電話番号
        <XmlElement(ElementName:="IWAT050", Order:=50)>
        Public Str_ConveyanceTrustee_1_Office_Address1 As String            '運搬受託者1　積替え・保管の場所　所在地分割
        <XmlElement(ElementName:="IWAT051", Order:=51)>
        Public Str_ConveyanceTrustee_1_Office_Address2 As String            '運搬受託者1　積替え・保管の場所　所在地文字列
        ''' <summary>
        ''' Trustee 2 begins at Order 52, which is 36 + 16, and its fields mirror trustee 1 one for
        ''' one.
        ''' </summary>
        <XmlElement(ElementName:="IWAT052", Order:=52)>
        Public Bln_ConveyanceTrustee_2_Syasen As Boolean                    '運搬受託者2　社線使用
        <XmlElement(ElementName:="IWAT053", Order:=53)>
        Public Str_ConveyanceTrustee_2_LinkNo As String                     '運搬受託者2　連絡先
        <XmlElement(ElementName:="IWAT054", Order:=54)>
        Public Str_ConveyanceTrustee_2_Name As String                       '運搬受託者2　名称
        <XmlElement(ElementName:="IWAT055", Order:=55)>
        Public Str_ConveyanceTrustee_2_ZipCode As String                    '運搬受託者2　郵便番号
        <XmlElement(ElementName:="IWAT056", Order:=56)>
        Public Str_ConveyanceTrustee_2_Tel As String                        '運搬受託者2　電話番号
        <XmlElement(ElementName:="IWAT057", Order:=57)>
        Public Str_ConveyanceTrustee_2_Address1 As String                   '運搬受託者2　所在地分割
        <XmlElement(ElementName:="IWAT058", Order:=58)>
        Public Str_ConveyanceTrustee_2_Address2 As String                   '運搬受託者2　所在地文字列
        <XmlElement(ElementName:="IWAT059", Order:=59)>
        Public Bln_ConveyanceTrustee_2_Office_Syasen As Boolean '運搬受託者2　積替え・保管の場所　種類(社線使用)
        <XmlElement(ElementName:="IWAT060", Order:=60)>
        Public Bln_ConveyanceTrustee_2_Office_DisposalInstitution As Boolean '運搬受託者2　積替え・保管の場所　種類(保管施設名)
        <XmlElement(ElementName:="IWAT061", Order:=61)>
        Public Bln_ConveyanceTrustee_2_Office_TransshipmentStorage As Boolean '運搬受託者2　積替え・保管の場所　種類(積み替えの場所)
        <XmlElement(ElementName:="IWAT062", Order:=62)>
        Public Str_ConveyanceTrustee_2_Office_LinkNo As String              '運搬受託者2　積替え・保管の場所　連絡先
        <XmlElement(ElementName:="IWAT063", Order:=63)>
        Public Str_ConveyanceTrustee_2_Office_Name As String                '運搬受託者2　積替え・保管の場所　名称
        <XmlElement(ElementName:="IWAT064", Order:=64)>
        Public Str_ConveyanceTrustee_2_Office_ZipCode As String             '運搬受託者2　積替え・保管の場所　郵便番号
        <XmlElement(ElementName:="IWAT065", Order:=65)>
        Public Str_ConveyanceTrustee_2_Office_Tel As String                 '運搬受託者2　積替え・保管の場所　電話番号
        <XmlElement(ElementName:="IWAT066", Order:=66)>
        Public Str_ConveyanceTrustee_2_Office_Address1 As String            '運搬受託者2　積替え・保管の場所　所在地分割
        <XmlElement(ElementName:="IWAT067", Order:=67)>
        Public Str_ConveyanceTrustee_2_Office_Address2 As String            '運搬受託者2　積替え・保管の場所　所在地文字列
        ''' <summary>
        ''' Trustee 3 begins at Order 68, which is 36 + 32, and ends at IWAT083. The
        ''' disposal-trustee block follows directly at 84.
        ''' </summary>
        <XmlElement(ElementName:="IWAT068", Order:=68)>
        Public Bln_ConveyanceTrustee_3_Syasen As Boolean                    '運搬受託者3　社線使用
        <XmlElement(ElementName:="IWAT069", Order:=69)>
        Public Str_ConveyanceTrustee_3_LinkNo As String                     '運搬受託者3　連絡先
        <XmlElement(ElementName:="IWAT070", Order:=70)>
        Public Str_ConveyanceTrustee_3_Name As String                       '運搬受託者3　名称
        <XmlElement(ElementName:="IWAT071", Order:=71)>
        Public Str_ConveyanceTrustee_3_ZipCode As String                    '運搬受託者3　郵便番号
        <XmlElement(ElementName:="IWAT072", Order:=72)>
        Public Str_ConveyanceTrustee_3_Tel As String                        '運搬受託者3　電話番号
        <XmlElement(ElementName:="IWAT073", Order:=73)>
        Public Str_ConveyanceTrustee_3_Address1 As String                   '運搬受託者3　所在地分割
        <XmlElement(ElementName:="IWAT074", Order:=74)>
        Public Str_ConveyanceTrustee_3_Address2 As String                   '運搬受託者3　所在地文字列
        <XmlElement(ElementName:="IWAT075", Order:=75)>
        Public Bln_ConveyanceTrustee_3_Office_Syasen As Boolean '運搬受託者3　積替え・保管の場所　種類(社線使用)
        <XmlElement(ElementName:="IWAT076", Order:=76)>
        Public Bln_ConveyanceTrustee_3_Office_DisposalInstitution As Boolean '運搬受託者3　積替え・保管の場所　種類(保管施設名)
        <XmlElement(ElementName:="IWAT077", Order:=77)>
        Public Bln_ConveyanceTrustee_3_Office_TransshipmentStorage As Boolean '運搬受託者3　積替え・保管の場所　種類(積み替えの場所)
        <XmlElement(ElementName:="IWAT078", Order:=78)>
        Public Str_ConveyanceTrustee_3_Office_LinkNo As String              '運搬受託者3　積替え・保管の場所　連絡先
        <XmlElement(ElementName:="IWAT079", Order:=79)>
        Public Str_ConveyanceTrustee_3_Office_Name As String                '運搬受託者3　積替え・保管の場所　名称
        <XmlElement(ElementName:="IWAT080", Order:=80)>
        Public Str_ConveyanceTrustee_3_Office_ZipCode As String             '運搬受託者3　積替え・保管の場所　郵便番号
        <XmlElement(ElementName:="IWAT081", Order:=81)>
        Public Str_ConveyanceTrustee_3_Office_Tel As String                 '運搬受託者3　積替え・保管の場所　電話番号
        <XmlElement(ElementName:="IWAT082", Order:=82)>
        Public Str_ConveyanceTrustee_3_Office_Address1 As String            '運搬受託者3　積替え・保管の場所　所在地分割
        <XmlElement(ElementName:="IWAT083", Order:=83)>
        Public Str_ConveyanceTrustee_3_Office_Address2 As String            '運搬受託者3　積替え・保管の場所　所在地文字列
        ''' <summary>
        ''' The disposal trustee has the same seven leading elements as a conveyance trustee,
        ''' covering IWAT084 to IWAT090. It has no office sub-block.
        ''' </summary>
        <XmlElement(ElementName:="IWAT084", Order:=84)>
        Public Bln_DisposalTrustee_Syasen As Boolean                        '処分受託者　社線使用
        <XmlElement(ElementName:="IWAT085", Order:=85)>
        Public Str_DisposalTrustee_LinkNo As String                         '処分受託者　連絡先
        <XmlElement(ElementName:="IWAT086", Order:=86)>
        Public Str_DisposalTrustee_Name As String                           '処分受託者　名称
        <XmlElement(ElementName:="IWAT087", Order:=87)>
        Public Str_DisposalTrustee_ZipCode As String                        '処分受託者　郵便番号
        <XmlElement(ElementName:="IWAT088", Order:=88)>
        Public Str_DisposalTrustee_Tel As String                            '処分受託者　電話番号
        <XmlElement(ElementName:="IWAT089", Order:=89)>
        Public Str_DisposalTrustee_Address1 As String                       '処分受託者　所在地分割
        <XmlElement(ElementName:="IWAT090", Order:=90)>
        Public Str_DisposalTrustee_Address2 As String                       '処分受託者　所在地文字列
        ''' <summary>
        ''' The three conveyance-trust entries are 5-element groups: flag, two names, a date and a
        ''' quantity string. Group n starts at Order 91 + 5 × (n − 1), which gives 91, 96 and 101.
        ''' </summary>
        <XmlElement(ElementName:="IWAT091", Order:=91)>
        Public Bln_TrustOfConveyance_1_Syasen As Boolean                    '運搬の受託1　社線使用
        <XmlElement(ElementName:="IWAT092", Order:=92)>
        Public Str_TrustOfConveyance_1_Name1 As String                      '運搬の受託1　名称1
        <XmlElement(ElementName:="IWAT093", Order:=93)>
        Public Str_TrustOfConveyance_1_Name2 As String                      '運搬の受託1　名称2
        ''' <summary>
        ''' Like the other Date fields, this acceptance date holds Date.MinValue until set. That
        ''' minimum is written to the file as a real date.
        ''' </summary>
        <XmlElement(ElementName:="IWAT094", Order:=94)>
        Public Date_TrustOfConveyance_1_Date As Date                        '運搬の受託1　受託年月日
        <XmlElement(ElementName:="IWAT095", Order:=95)>
        Public Str_TrustOfConveyance_1_Suu As String                        '運搬の受託1　数量
        <XmlElement(ElementName:="IWAT096", Order:=96)>
        Public Bln_TrustOfConveyance_2_Syasen As Boolean                    '運搬の受託2　社線使用
        <XmlElement(ElementName:="IWAT097", Order:=97)>
        Public Str_TrustOfConveyance_2_Name1 As String                      '運搬の受託2　名称1
        <XmlElement(ElementName:="IWAT098", Order:=98)>
        Public Str_TrustOfConveyance_2_Name2 As String                      '運搬の受託2　名称2
        <XmlElement(ElementName:="IWAT099", Order:=99)>
        Public Date_TrustOfConveyance_2_Date As Date                        '運搬の受託2　受託年月日
        <XmlElement(ElementName:="IWAT100", Order:=100)>
        Public Str_TrustOfConveyance_2_Suu As String                        '運搬の受託2　数量
        <XmlElement(ElementName:="IWAT101", Order:=101)>
        Public Bln_TrustOfConveyance_3_Syasen As Boolean                    '運搬の受託3　社線使用
        <XmlElement(ElementName:="IWAT102", Order:=102)>
        Public Str_TrustOfConveyance_3_Name1 As String                      '運搬の受託3　名称1
        <XmlElement(ElementName:="IWAT103", Order:=103)>
        Public Str_TrustOfConveyance_3_Name2 As String                      '運搬の受託3　名称2
        <XmlElement(ElementName:="IWAT104", Order:=104)>
        Public Date_TrustOfConveyance_3_Date As Date                        '運搬の受託3　受託年月日
        <XmlElement(ElementName:="IWAT105", Order:=105)>
        Public Str_TrustOfConveyance_3_Suu As String                        '運搬の受託3　数量
        ''' <summary>
        ''' The two commission dates are separate fields, and nothing here checks that Date1
        ''' precedes Date2.
        ''' </summary>
        <XmlElement(ElementName:="IWAT106", Order:=106)>
        Public Bln_CommissionOfDisposal_Syasen As Boolean                   '処分の受託　社線使用
        <XmlElement(ElementName:="IWAT107", Order:=107)>
        Public Str_CommissionOfDisposal_Name1 As String                     '処分の受託　名称1
        <XmlElement(ElementName:="IWAT108", Order:=108)>
        Public Str_CommissionOfDisposal_Name2 As String                     '処分の受託　名称2
        <XmlElement(ElementName:="IWAT109", Order:=109)>
        Public Date_CommissionOfDisposal_Date1 As Date                      '処分の受託　期間1
        <XmlElement(ElementName:="IWAT110", Order:=110)>
        Public Date_CommissionOfDisposal_Date2 As Date                      '処分の受託　期間2
        <XmlElement(ElementName:="IWAT111", Order:=111)>
        Public Str_PlaceWhichPerformedFinalDisposal_LinkNo As String        '最終処分が終了した旨が措定されている場所登録番号
        <XmlElement(ElementName:="IWAT112", Order:=112)>
        Public Str_PlaceWhichPerformedFinalDisposal_Name As String          '最終処分が終了した旨が措定されている場所　名称
        <XmlElement(ElementName:="IWAT113", Order:=113)>
        Public Str_PlaceWhichPerformedFinalDisposal_Address As String       '最終処分が終了した旨が措定されている場所　住所
        <XmlElement(ElementName:="IWAT114", Order:=114)>
        Public Str_Bikou As String                                          '備考
        ''' <summary>
        ''' The five collation-check dates are B2, B4, B6, D and E, at Orders 115 to 119. Each holds
        ''' Date.MinValue until a check is recorded.
        ''' </summary>
        <XmlElement(ElementName:="IWAT115", Order:=115)>
        Public Date_CollationCheck_Date_B2 As Date                          '照合確認日付B2
        <XmlElement(ElementName:="IWAT116", Order:=116)>
        Public Date_CollationCheck_Date_B4 As Date                          '照合確認日付B4
        <XmlElement(ElementName:="IWAT117", Order:=117)>
        Public Date_CollationCheck_Date_B6 As Date                          '照合確認日付B6
        <XmlElement(ElementName:="IWAT118", Order:=118)>
        Public Date_CollationCheck_Date_D As Date                           '照合確認日付D
        <XmlElement(ElementName:="IWAT119", Order:=119)>
        Public Date_CollationCheck_Date_E As Date                           '照合確認日付E
        ''' <summary>
        ''' The print flag and the last input date close the sequence at Orders 120 and 121. They
        ''' use short names outside the IWAT scheme, like the header fields.
        ''' </summary>
        <XmlElement(ElementName:="PRNT", Order:=120)>
        Public Bln_DenpyouPrint As Boolean                                                              '伝票印刷　済にする
        <XmlElement(ElementName:="INPUTDATE", Order:=121)>
        Public Date_DataInputLastDay As Date                                                            'データ入力　最終日

        ''' <summary>
        ''' XmlSerializer needs a public parameterless constructor and calls it before reading any
        ''' elements. Any element missing from the input therefore keeps the value set here. For
        ''' example, a file without DKIND still comes back with the slip kind below.
        ''' </summary>
        Sub New()
            ' This is the only assignment that differs from what the runtime already puts in a new
            ' object. Every other field would start as null, Date.MinValue or False even without
            ' the list that follows.
            Int_DenpyouKind = Mdl_SystemMain.CstIntPub_DStyle_ManifestIndustrialWaste_A_Transshipment

            ' Assigning Nothing to a String gives a null reference. XmlSerializer omits null
            ' string fields, so a fresh record serializes without JDNO, GNO and the other unset
            ' text elements.
            Str_JisyaDenpyouNo = Nothing                                '自社伝票№
            ' Assigning Nothing to a Date gives Date.MinValue, not an empty value. That minimum is
            ' what later appears in the XML for an untouched date.
            Date_GrantDay = Nothing                                     '交付年月日
            Str_GrantNo = Nothing                                       '交付番号
            Str_ReferenceNo = Nothing                                   '参照番号

            Str_GrantTantousya_LinkNo = Nothing                         '交付者・担当者・連絡先
            Str_Tantousya_Name = Nothing                                '交付者・担当者・所属・氏名
            Str_Entrepreneur_LinkNo = Nothing                           '事業者連絡先
            Str_Entrepreneur_Name = Nothing                             '事業者名称
            Str_Entrepreneur_ZipCode = Nothing                          '事業者郵便番号
            Str_Entrepreneur_TelNo = Nothing                            '事業者電話番号
            Str_Entrepreneur_Address1 = Nothing                         '事業者所在地1
            Str_Entrepreneur_Address2 = Nothing                         '事業者所在地2

            Str_Office_LinkNo = Nothing                                 '事業場
            Str_Office_Name = Nothing                                   '事業場名称
            Str_Office_ZipCode = Nothing                                '事業場郵便番号
            Str_Office_TelNo = Nothing                                  '事業場電話番号
            Str_Office_Address1 = Nothing                               '事業場所在地1
            Str_Office_Address2 = Nothing                               '事業場所在地2

            Str_IndustrialWaste_Kind1 = Nothing                         '産業廃棄物の種類1
            Str_IndustrialWaste_Kind2 = Nothing                         '産業廃棄物の種類2
            Str_IndustrialWaste_Suu = Nothing                           '産業廃棄物Suu
            Str_IndustrialWaste_Nisugata = Nothing                      '荷姿
            Str_IndustrialWaste_Name = Nothing                          '産業廃棄物の名称
            ' False is the Boolean default, so a new record reports every flag as off until a
            ' caller sets it.
            Bln_IndustrialWaste_YuugaiBussitu_Syasen = False            '有害物質　社線使用
            Str_IndustrialWaste_YuugaiBussitu = Nothing                 '有害物質
            Str_IndustrialWaste_SyobunHouhou = Nothing                  '処分方法

            Bln_IntermediateTreatmentIndustrialWaste_1 = False            '中間処理施設　有無1
            Bln_IntermediateTreatmentIndustrialWaste_2 = False            '中間処理施設　有無2
            Bln_IntermediateTreatmentIndustrialWaste_Syasen = False       '中間処理施設　有無3
            Str_IntermediateTreatmentIndustrialWaste_Name = Nothing       '中間処理施設　施設の名称

            Str_PlaceFinalDisposal_LinkNo = Nothing                 '最終処分場　連絡先
            Str_PlaceFinalDisposal_Name = Nothing                   '最終処分場　処分場名称
            Bln_PlaceFinalDisposal_1 = False  '最終処分場　有無1
            Bln_PlaceFinalDisposal_2 = False  '最終処分場　有無2
            Str_PlaceFinalDisposal_Address = Nothing                '最終処分場　所在地

            ' Each conveyance trustee is reset in the same order as its declaration: flag first,
            ' then contact, name, zip, phone and the two address strings.
            Bln_ConveyanceTrustee_1_Syasen = False  '運搬受託者1　社線使用
            Str_ConveyanceTrustee_1_LinkNo = Nothing     '運搬受託者1　連絡先
            Str_ConveyanceTrustee_1_Name = Nothing       '運搬受託者1　名称
            Str_ConveyanceTrustee_1_ZipCode = Nothing    '運搬受託者1　郵便番号
            Str_ConveyanceTrustee_1_Tel = Nothing        '運搬受託者1　電話番号
            Str_ConveyanceTrustee_1_Address1 = Nothing   '運搬受託者1　所在地分割
            Str_ConveyanceTrustee_1_Address2 = Nothing   '運搬受託者1　所在地文字列

            ' The three office kind flags start False, so a new record shows no kind chosen for
            ' the transshipment and storage place.
            Bln_ConveyanceTrustee_1_Office_Syasen = False               '運搬受託者1　積替え・保管の場所　種類(社線使用)
            Bln_ConveyanceTrustee_1_Office_DisposalInstitution = False  '運搬受託者1　積替え・保管の場所　種類(保管施設名)
            Bln_ConveyanceTrustee_1_Office_TransshipmentStorage = False '運搬受託者1　積替え・保管の場所　種類(積み替えの場所)
            Str_ConveyanceTrustee_1_Office_LinkNo = Nothing             '運搬受託者1　積替え・保管の場所　連絡先
            Str_ConveyanceTrustee_1_Office_Name = Nothing               '運搬受託者1　積替え・保管の場所　名称
            Str_ConveyanceTrustee_1_Office_ZipCode = Nothing            '運搬受託者1　積替え・保管の場所　郵便番号
            Str_ConveyanceTrustee_1_Office_Tel = Nothing                '運搬受託者1　積替え・保管の場所　電話番号
            Str_ConveyanceTrustee_1_Office_Address1 = Nothing           '運搬受託者1　積替え・保管の場所　所在地分割
            Str_ConveyanceTrustee_1_Office_Address2 = Nothing           '運搬受託者1　積替え・保管の場所　所在地文字列

            Bln_ConveyanceTrustee_2_Syasen = False  '運搬受託者2　社線使用
            Str_ConveyanceTrustee_2_LinkNo = Nothing     '運搬受託者2　連絡先
            Str_ConveyanceTrustee_2_Name = Nothing       '運搬受託者2　名称
            Str_ConveyanceTrustee_2_ZipCode = Nothing    '運搬受託者2　郵便番号
            Str_ConveyanceTrustee_2_Tel = Nothing        '運搬受託者2　電話番号
            Str_ConveyanceTrustee_2_Address1 = Nothing   '運搬受託者2　所在地分割
            Str_ConveyanceTrustee_2_Address2 = Nothing   '運搬受託者2　所在地文字列

            Bln_ConveyanceTrustee_2_Office_Syasen = False               '運搬受託者2　積替え・保管の場所　種類(社線使用)
            Bln_ConveyanceTrustee_2_Office_DisposalInstitution = False  '運搬受託者2　積替え・保管の場所　種類(保管施設名)
            Bln_ConveyanceTrustee_2_Office_TransshipmentStorage = False '運搬受託者2　積替え・保管の場所　種類(積み替えの場所)
            Str_ConveyanceTrustee_2_Office_LinkNo = Nothing             '運搬受託者2　積替え・保管の場所　連絡先
            Str_ConveyanceTrustee_2_Office_Name = Nothing               '運搬受託者2　積替え・保管の場所　名称
            Str_ConveyanceTrustee_2_Office_ZipCode = Nothing            '運搬受託者2　積替え・保管の場所　郵便番号
            Str_ConveyanceTrustee_2_Office_Tel = Nothing                '運搬受託者2　積替え・保管の場所　電話番号
            Str_ConveyanceTrustee_2_Office_Address1 = Nothing           '運搬受託者2　積替え・保管の場所　所在地分割
            Str_ConveyanceTrustee_2_Office_Address2 = Nothing           '運搬受託者2　積替え・保管の場所　所在地文字列

            Bln_ConveyanceTrustee_3_Syasen = False  '運搬受託者3　社線使用
            Str_ConveyanceTrustee_3_LinkNo = Nothing     '運搬受託者3　連絡先
            Str_ConveyanceTrustee_3_Name = Nothing       '運搬受託者3　名称
            Str_ConveyanceTrustee_3_ZipCode = Nothing    '運搬受託者3　郵便番号
            Str_ConveyanceTrustee_3_Tel = Nothing        '運搬受託者3　電話番号
            Str_ConveyanceTrustee_3_Address1 = Nothing   '運搬受託者3　所在地分割
            Str_ConveyanceTrustee_3_Address2 = Nothing   '運搬受託者3　所在地文字列

            Bln_ConveyanceTrustee_3_Office_Syasen = False               '運搬受託者3　積替え・保管の場所　種類(社線使用)
            Bln_ConveyanceTrustee_3_Office_DisposalInstitution = False  '運搬受託者3　積替え・保管の場所　種類(保管施設名)
            Bln_ConveyanceTrustee_3_Office_TransshipmentStorage = False '運搬受託者3　積替え・保管の場所　種類(積み替えの場所)
            Str_ConveyanceTrustee_3_Office_LinkNo = Nothing             '運搬受託者3　積替え・保管の場所　連絡先
            Str_ConveyanceTrustee_3_Office_Name = Nothing               '運搬受託者3　積替え・保管の場所　名称
            Str_ConveyanceTrustee_3_Office_ZipCode = Nothing            '運搬受託者3　積替え・保管の場所　郵便番号
            Str_ConveyanceTrustee_3_Office_Tel = Nothing                '運搬受託者3　積替え・保管の場所　電話番号
            Str_ConveyanceTrustee_3_Office_Address1 = Nothing           '運搬受託者3　積替え・保管の場所　所在地分割
            Str_ConveyanceTrustee_3_Office_Address2 = Nothing           '運搬受託者3　積替え・保管の場所　所在地文字列

            ' The disposal trustee reset follows the same seven-field pattern as the conveyance
            ' trustees, without an office block.
            Bln_DisposalTrustee_Syasen = False                          '処分受託者　社線使用
            Str_DisposalTrustee_LinkNo = Nothing                        '連絡先
            Str_DisposalTrustee_Name = Nothing                          '名称
            Str_DisposalTrustee_ZipCode = Nothing                       '郵便番号
            Str_DisposalTrustee_Tel = Nothing                           '電話番号
            Str_DisposalTrustee_Address1 = Nothing                      '所在地分割
            Str_DisposalTrustee_Address2 = Nothing                      '所在地文字列

            Bln_TrustOfConveyance_1_Syasen = False  '運搬の受託1　社線使用
            Str_TrustOfConveyance_1_Name1 = Nothing       '運搬の受託1　名称1
            Str_TrustOfConveyance_1_Name2 = Nothing       '運搬の受託1　名称2
            ' Each acceptance date is reset to Date.MinValue, which matches the value written for
            ' an entry that was never filled.
            Date_TrustOfConveyance_1_Date = Nothing       '運搬の受託1　受託年月日
            Str_TrustOfConveyance_1_Suu = Nothing         '運搬の受託1　数量
            Bln_TrustOfConveyance_2_Syasen = False  '運搬の受託2　社線使用
            Str_TrustOfConveyance_2_Name1 = Nothing       '運搬の受託2　名称1
            Str_TrustOfConveyance_2_Name2 = Nothing       '運搬の受託2　名称2
            Date_TrustOfConveyance_2_Date = Nothing       '運搬の受託2　受託年月日
            Str_TrustOfConveyance_2_Suu = Nothing         '運搬の受託2　数量
            Bln_TrustOfConveyance_3_Syasen = False  '運搬の受託3　社線使用
            Str_TrustOfConveyance_3_Name1 = Nothing       '運搬の受託3　名称1
            Str_TrustOfConveyance_3_Name2 = Nothing       '運搬の受託3　名称2
            Date_TrustOfConveyance_3_Date = Nothing       '運搬の受託3　受託年月日
            Str_TrustOfConveyance_3_Suu = Nothing         '運搬の受託3　数量

            Bln_CommissionOfDisposal_Syasen = False  '処分の受託　社線使用
            Str_CommissionOfDisposal_Name1 = Nothing       '処分の受託　名称1
            Str_CommissionOfDisposal_Name2 = Nothing       '処分の受託　名称2
            Date_CommissionOfDisposal_Date1 = Nothing      '処分の受託　期間1
            Date_CommissionOfDisposal_Date2 = Nothing      '処分の受託　期間2

            Str_PlaceWhichPerformedFinalDisposal_LinkNo = Nothing   '最終処分が終了した旨が措定されている場所登録番号
            Str_PlaceWhichPerformedFinalDisposal_Name = Nothing     '最終処分が終了した旨が措定されている場所　名称
            Str_PlaceWhichPerformedFinalDisposal_Address = Nothing  '最終処分が終了した旨が措定されている場所　住所

            Str_Bikou = Nothing                                     '備考

            ' All five collation-check dates start at Date.MinValue, so none counts as checked on
            ' a new record.
            Date_CollationCheck_Date_B2 = Nothing                   '照合確認日付B2
            Date_CollationCheck_Date_B4 = Nothing                   '照合確認日付B4
            Date_CollationCheck_Date_B6 = Nothing                   '照合確認日付B6
            Date_CollationCheck_Date_D = Nothing                    '照合確認日付D
            Date_CollationCheck_Date_E = Nothing                    '照合確認日付E

            ' A new record is unprinted. Only code outside this class sets this flag to True.
            Bln_DenpyouPrint = False                                '伝票印刷　済にする
            Date_DataInputLastDay = Nothing                         'データ入力　最終日
        End Sub

        ''' <summary>
        ''' MemberwiseClone makes a shallow copy, but every field is an Integer, Boolean, Date or an
        ''' immutable String. Assigning any field on the copy therefore leaves the original
        ''' unchanged. The typed return lets callers skip the cast from Object.
        ''' </summary>
        Public Function Clone() As NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info
            Return CType(MemberwiseClone(), NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info)
        End Function

        ''' <summary>
        ''' This private method satisfies ICloneable.Clone by delegating to the typed Clone. Callers
        ''' using the interface get the same copy, typed as Object.
        ''' </summary>
        Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
            Return Clone()
        End Function
    End Class

End Class

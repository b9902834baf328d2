Option Strict On

Imports DenpyouPrint.Mdl_SystemMain

Partial Public Class NSDSystemTable
    Implements IDisposable

#Region "産廃マニフェスト(A)(y) テーブルレコード用クラス"
    ''' <summary>
    ''' Serialized by XmlSerializer as the root element N_Denpyo2, so the class must stay public,
    ''' with public fields and a parameterless constructor. Element names, not field names, tie
    ''' saved files to fields. Renaming a field is harmless. Renaming an element makes older files
    ''' load that field with its constructor value. XmlSerializer rejects the whole type if any
    ''' serialized member lacks an Order, so a new field needs one too; the next free value is 149.
    ''' </summary>
    <System.Xml.Serialization.XmlRoot("N_Denpyo2")>
    Public Class NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info
        Implements ICloneable

        '伝票種類
        <System.Xml.Serialization.XmlElement("DKIND", Order:=0)>
        Public Int_DenpyouKind As Integer

        '自社伝票番号
        <System.Xml.Serialization.XmlElement("JDNO", Order:=1)>
        Public Str_JisyaDenpyouNo As String

        '交付年月日.日
        <System.Xml.Serialization.XmlElement("GDAY", Order:=2)>
        Public Date_GrantDay As Date

        '交付番号
        <System.Xml.Serialization.XmlElement("GNO", Order:=3)>
        Public Str_GrantNo As String

        '照合番号
        <System.Xml.Serialization.XmlElement("RNO", Order:=4)>
        Public Str_ReferenceNo As String

        '連番
        <System.Xml.Serialization.XmlElement("GTNO", Order:=5)>
        Public Str_GrantTantousya_LinkNo As String

        '交付担当者名() 
        <System.Xml.Serialization.XmlElement("TNAME", Order:=6)>
        Public Str_Tantousya_Name As String

        '連番
        <System.Xml.Serialization.XmlElement("IWA007", Order:=7)>
        Public Str_Entrepreneur_LinkNo As String

        '事業者名
        <System.Xml.Serialization.XmlElement("GNAME", Order:=8)>
        Public Str_Entrepreneur_Name As String

        '郵便番号
        <System.Xml.Serialization.XmlElement("IWA009", Order:=9)>
        Public Str_Entrepreneur_ZipCode As String

        '電話番号
        <System.Xml.Serialization.XmlElement("IWA010", Order:=10)>
        Public Str_Entrepreneur_TelNo As String

        '住所(1)
        <System.Xml.Serialization.XmlElement("IWA011", Order:=11)>
        Public Str_Entrepreneur_Address1 As String

        '住所(2)
        <System.Xml.Serialization.XmlElement("IWA012", Order:=12)>
        Public Str_Entrepreneur_Address2 As String

        '連番
        <System.Xml.Serialization.XmlElement("IWA013", Order:=13)>
        Public Str_Office_LinkNo As String

        '事業者名・事業場名
        <System.Xml.Serialization.XmlElement("ONAME", Order:=14)>
        Public Str_Office_Name As String

        '郵便番号
        <System.Xml.Serialization.XmlElement("IWA015", Order:=15)>
        Public Str_Office_ZipCode As String

        '電話番号
        <System.Xml.Serialization.XmlElement("IWA016", Order:=16)>
        Public Str_Office_TelNo As String

        '住所・事業場所在地(1)
        <System.Xml.Serialization.XmlElement("IWA017", Order:=17)>
        Public Str_Office_Address1 As String

        '住所・事業場所在地(2)
        <System.Xml.Serialization.XmlElement("IWA018", Order:=18)>
        Public Str_Office_Address2 As String

        '産廃_種類_全てチェック
        <System.Xml.Serialization.XmlElement("IWA019", Order:=19)>
        Public Bln_IndustrialWaste_Kind_ALL_1 As Boolean

        '産廃_種類_燃え殻
        <System.Xml.Serialization.XmlElement("IWA020", Order:=20)>
        Public Bln_IndustrialWaste_Kind1_0100 As Boolean

        '産廃_種類_汚泥
        <System.Xml.Serialization.XmlElement("IWA021", Order:=21)>
        Public Bln_IndustrialWaste_Kind1_0200 As Boolean

        '産廃_種類_廃油
        <System.Xml.Serialization.XmlElement("IWA022", Order:=22)>
        Public Bln_IndustrialWaste_Kind1_0300 As Boolean

        '産廃_種類_廃酸
        <System.Xml.Serialization.XmlElement("IWA023", Order:=23)>
        Public Bln_IndustrialWaste_Kind1_0400 As Boolean

        '産廃_種類_廃アルカリ
        <System.Xml.Serialization.XmlElement("IWA024", Order:=24)>
        Public Bln_IndustrialWaste_Kind1_0500 As Boolean

        '産廃_種類_廃プラスチック
        <System.Xml.Serialization.XmlElement("IWA025", Order:=25)>
        Public Bln_IndustrialWaste_Kind1_0600 As Boolean

        '産廃_種類_紙くず
        <System.Xml.Serialization.XmlElement("IWA026", Order:=26)>
        Public Bln_IndustrialWaste_Kind1_0700 As Boolean

        '産廃_種類_木くず
        <System.Xml.Serialization.XmlElement("IWA027", Order:=27)>
        Public Bln_IndustrialWaste_Kind1_0800 As Boolean

        '産廃_種類_繊維くず
        <System.Xml.Serialization.XmlElement("IWA028", Order:=28)>
        Public Bln_IndustrialWaste_Kind1_0900 As Boolean

        '産廃_種類_動植物性残さ
        <System.Xml.Serialization.XmlElement("IWA029", Order:=29)>
        Public Bln_IndustrialWaste_Kind1_1000 As Boolean

        '産廃_種類_動物系固形不要物
        <System.Xml.Serialization.XmlElement("IWA030", Order:=30)>
        Public Bln_IndustrialWaste_Kind1_1100 As Boolean

        '産廃_種類_ゴムくず
        <System.Xml.Serialization.XmlElement("IWA031", Order:=31)>
        Public Bln_IndustrialWaste_Kind1_1200 As Boolean

        '産廃_種類_金属くず
        <System.Xml.Serialization.XmlElement("IWA032", Order:=32)>
        Public Bln_IndustrialWaste_Kind1_1300 As Boolean

        '産廃_種類_ガラスくず・コンクリートくず及び陶磁器くず
        <System.Xml.Serialization.XmlElement("IWA033", Order:=33)>
        Public Bln_IndustrialWaste_Kind1_1400 As Boolean

        '産廃_種類_鉱さい
        <System.Xml.Serialization.XmlElement("IWA034", Order:=34)>
        Public Bln_IndustrialWaste_Kind1_1500 As Boolean

        '産廃_種類_がれき類
        <System.Xml.Serialization.XmlElement("IWA035", Order:=35)>
        Public Bln_IndustrialWaste_Kind1_1600 As Boolean

        '産廃_種類_動物のふん尿
        <System.Xml.Serialization.XmlElement("IWA036", Order:=36)>
        Public Bln_IndustrialWaste_Kind1_1700 As Boolean

        '産廃_種類_動物の死体
        <System.Xml.Serialization.XmlElement("IWA037", Order:=37)>
        Public Bln_IndustrialWaste_Kind1_1800 As Boolean

        '産廃_種類_ばいじん
        <System.Xml.Serialization.XmlElement("IWA038", Order:=38)>
        Public Bln_IndustrialWaste_Kind1_1900 As Boolean

        '産廃_種類_産業廃棄物を処分するために処理したもの
        <System.Xml.Serialization.XmlElement("IWA039", Order:=39)>
        Public Bln_IndustrialWaste_Kind1_4000 As Boolean

        '産廃_種類_スペース1
        <System.Xml.Serialization.XmlElement("IWA040", Order:=40)>
        Public Bln_IndustrialWaste_Kind1_Space1 As Boolean

        '産廃_種類_名称①
        <System.Xml.Serialization.XmlElement("IWA041", Order:=41)>
        Public Str_IndustrialWaste_Kind1_Space1_Name As String

        '産廃_種類_スペース2
        <System.Xml.Serialization.XmlElement("IWA042", Order:=42)>
        Public Bln_IndustrialWaste_Kind1_Space2 As Boolean

        '産廃_種類_名称②
        <System.Xml.Serialization.XmlElement("IWA043", Order:=43)>
        Public Str_IndustrialWaste_Kind1_Space2_Name As String

        '産廃_種類_全てチェック
        <System.Xml.Serialization.XmlElement("IWA044", Order:=44)>
        Public Bln_IndustrialWaste_Kind_ALL_2 As Boolean

        ''' <summary>
        ''' The Kind2 flags from here to IWA062 carry no label text. Their numeric suffixes rise
        ''' with the element order. One more Kind2 flag, 7440, is stored much later as IWA141.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA045", Order:=45)>
        Public Bln_IndustrialWaste_Kind2_7000 As Boolean

        ''' <summary>
        ''' Like every flag in this run, the IWA suffix equals the Order, so IWA046 sits at Order
        ''' 46. A Boolean is a value type, so it is always written as the text true or false. A file
        ''' that lacks the element leaves the constructor's False.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA046", Order:=46)>
        Public Bln_IndustrialWaste_Kind2_7010 As Boolean

        <System.Xml.Serialization.XmlElement("IWA047", Order:=47)>
        Public Bln_IndustrialWaste_Kind2_7100 As Boolean

        <System.Xml.Serialization.XmlElement("IWA048", Order:=48)>
        Public Bln_IndustrialWaste_Kind2_7110 As Boolean

        ''' <summary>
        ''' Each Kind2 flag stands alone. Nothing in this class links one to another or to
        ''' Bln_IndustrialWaste_Kind_ALL_2, so any mix of true and false is stored just as the
        ''' caller set it.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA049", Order:=49)>
        Public Bln_IndustrialWaste_Kind2_7200 As Boolean

        <System.Xml.Serialization.XmlElement("IWA050", Order:=50)>
        Public Bln_IndustrialWaste_Kind2_7210 As Boolean

        <System.Xml.Serialization.XmlElement("IWA051", Order:=51)>
        Public Bln_IndustrialWaste_Kind2_7300 As Boolean

        ''' <summary>
        ''' The suffix steps from 7300 to 7410 and then to 7421, so the numbers have gaps while the
        ''' Orders have none. A new Kind2 flag cannot sit between these without shifting the Order
        ''' of every later member. Under the next-free-Order rule it goes at the end, where 7440
        ''' also sits.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA052", Order:=52)>
        Public Bln_IndustrialWaste_Kind2_7410 As Boolean

        <System.Xml.Serialization.XmlElement("IWA053", Order:=53)>
        Public Bln_IndustrialWaste_Kind2_7421 As Boolean

        <System.Xml.Serialization.XmlElement("IWA054", Order:=54)>
        Public Bln_IndustrialWaste_Kind2_7422 As Boolean

        <System.Xml.Serialization.XmlElement("IWA055", Order:=55)>
        Public Bln_IndustrialWaste_Kind2_7423 As Boolean

        <System.Xml.Serialization.XmlElement("IWA056", Order:=56)>
        Public Bln_IndustrialWaste_Kind2_7424 As Boolean

        <System.Xml.Serialization.XmlElement("IWA057", Order:=57)>
        Public Bln_IndustrialWaste_Kind2_7425 As Boolean

        <System.Xml.Serialization.XmlElement("IWA058", Order:=58)>
        Public Bln_IndustrialWaste_Kind2_7426 As Boolean

        <System.Xml.Serialization.XmlElement("IWA059", Order:=59)>
        Public Bln_IndustrialWaste_Kind2_7427 As Boolean

        <System.Xml.Serialization.XmlElement("IWA060", Order:=60)>
        Public Bln_IndustrialWaste_Kind2_7428 As Boolean

        <System.Xml.Serialization.XmlElement("IWA061", Order:=61)>
        Public Bln_IndustrialWaste_Kind2_7429 As Boolean

        ''' <summary>
        ''' This is the last flag of the IWA045 to IWA062 run, 18 flags in all. The next element
        ''' written is the Kind2 Space1 flag at IWA063. The remaining numbered Kind2 flag appears
        ''' only at Order 143.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA062", Order:=62)>
        Public Bln_IndustrialWaste_Kind2_7430 As Boolean

        '産廃_種類_スペース1
        <System.Xml.Serialization.XmlElement("IWA063", Order:=63)>
        Public Bln_IndustrialWaste_Kind2_Space1 As Boolean

        '産廃_種類_名称①
        <System.Xml.Serialization.XmlElement("IWA064", Order:=64)>
        Public Str_IndustrialWaste_Kind2_Space1_Name As String

        '産廃_種類_スペース2
        <System.Xml.Serialization.XmlElement("IWA065", Order:=65)>
        Public Bln_IndustrialWaste_Kind2_Space2 As Boolean

        '産廃_種類_名称②
        <System.Xml.Serialization.XmlElement("IWA066", Order:=66)>
        Public Str_IndustrialWaste_Kind2_Space2_Name As String

        '産廃_種類_スペース3
        <System.Xml.Serialization.XmlElement("IWA067", Order:=67)>
        Public Bln_IndustrialWaste_Kind2_Space3 As Boolean

        '産廃_種類_名称③
        <System.Xml.Serialization.XmlElement("IWA068", Order:=68)>
        Public Str_IndustrialWaste_Kind2_Space3_Name As String

        '産廃_種類_スペース4
        <System.Xml.Serialization.XmlElement("IWA069", Order:=69)>
        Public Bln_IndustrialWaste_Kind2_Space4 As Boolean

        '産廃_種類_名称④
        <System.Xml.Serialization.XmlElement("IWA070", Order:=70)>
        Public Str_IndustrialWaste_Kind2_Space4_Name As String

        '産廃_種類_数量1
        <System.Xml.Serialization.XmlElement("IWA071", Order:=71)>
        Public Str_Kind_Suu1 As String

        '産廃_種類_数量2
        <System.Xml.Serialization.XmlElement("IWA072", Order:=72)>
        Public Str_Kind_Suu2 As String

        '産廃_種類_荷姿名1
        <System.Xml.Serialization.XmlElement("IWA073", Order:=73)>
        Public Str_Kind_Nisugata1 As String

        '産廃_種類_荷姿名2
        <System.Xml.Serialization.XmlElement("IWA074", Order:=74)>
        Public Str_Kind_Nisugata2 As String

        '産廃_種類_産業廃棄物の名称
        <System.Xml.Serialization.XmlElement("IWA075", Order:=75)>
        Public Str_Kind_SangyouHaikibutu_Name As String

        '産廃_種類_有害物質を含む旨
        <System.Xml.Serialization.XmlElement("IWA076", Order:=76)>
        Public Bln_Kind_YuugaiBussitu_Syasen As Boolean

        '産廃_種類_有害物質を含む旨1
        <System.Xml.Serialization.XmlElement("IWA077", Order:=77)>
        Public Str_Kind_YuugaiBussitu1 As String

        '産廃_種類_有害物質を含む旨2
        <System.Xml.Serialization.XmlElement("IWA078", Order:=78)>
        Public Str_Kind_YuugaiBussitu2 As String

        '産廃_種類_処分方法1
        <System.Xml.Serialization.XmlElement("IWA079", Order:=79)>
        Public Str_Kind_SyobunHouhou1 As String

        '産廃_種類_処分方法2
        <System.Xml.Serialization.XmlElement("IWA080", Order:=80)>
        Public Str_Kind_SyobunHouhou2 As String

        '産廃_種類_備考
        <System.Xml.Serialization.XmlElement("IWA081", Order:=81)>
        Public Bln_Kind_Bikou_Syasen As Boolean

        '産廃_種類_備考1
        <System.Xml.Serialization.XmlElement("IWA082", Order:=82)>
        Public Str_Kind_Bikou1 As String

        '産廃_種類_備考2
        <System.Xml.Serialization.XmlElement("IWA083", Order:=83)>
        Public Str_Kind_Bikou2 As String

        '産廃_種類_備考3
        <System.Xml.Serialization.XmlElement("IWA084", Order:=84)>
        Public Str_Kind_Bikou3 As String

        ''' <summary>
        ''' From here the elements have no label comments, and the field-name prefix marks each
        ''' group. Each _Syasen flag sits ahead of the other fields that share its prefix.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA085", Order:=85)>
        Public Bln_IntermediateTreatmentIndustrialWaste_Check1 As Boolean

        ''' <summary>
        ''' Check1 and Check2 are two separate Booleans, not one choice. This class enforces no rule
        ''' that only one is true, so both may be saved as true.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA086", Order:=86)>
        Public Bln_IntermediateTreatmentIndustrialWaste_Check2 As Boolean

        ''' <summary>
        ''' The _Syasen flag at Order 87 is written before Name1 and Name2 at Orders 88 and 89. That
        ''' keeps the flag-before-fields layout of this block.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA087", Order:=87)>
        Public Bln_IntermediateTreatmentIndustrialWaste_Syasen As Boolean

        ''' <summary>
        ''' Name1 and Name2 are saved or left out independently. Either one left as Nothing is
        ''' omitted from the file and reads back as Nothing, whatever the other holds.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA088", Order:=88)>
        Public Str_IntermediateTreatmentIndustrialWaste_Name1 As String

        <System.Xml.Serialization.XmlElement("IWA089", Order:=89)>
        Public Str_IntermediateTreatmentIndustrialWaste_Name2 As String

        ''' <summary>
        ''' Unlike the party groups below, PlaceFinalDisposal has two check flags and no _Syasen
        ''' flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA090", Order:=90)>
        Public Bln_PlaceFinalDisposal_Check1 As Boolean

        <System.Xml.Serialization.XmlElement("IWA091", Order:=91)>
        Public Bln_PlaceFinalDisposal_Check2 As Boolean

        ''' <summary>
        ''' LinkNo fields here and in each group below are Strings. Any text, including leading
        ''' zeros, is kept as entered, because XmlSerializer does no numeric check on a String.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA092", Order:=92)>
        Public Str_PlaceFinalDisposal_LinkNo As String

        <System.Xml.Serialization.XmlElement("IWA093", Order:=93)>
        Public Str_PlaceFinalDisposal_Name As String

        <System.Xml.Serialization.XmlElement("IWA094", Order:=94)>
        Public Str_PlaceFinalDisposal_Address As String

        <System.Xml.Serialization.XmlElement("IWA095", Order:=95)>
        Public Str_PlaceFinalDisposal_Tel As String

        ''' <summary>
        ''' ConveyanceTrustee, ConveyanceTrustee_Office, DisposalTrustee and
        ''' DisposalTrustee_Transshipment each store seven members in one layout: _Syasen flag,
        ''' LinkNo, Name, ZipCode, Tel, Address1, Address2. Their Orders run consecutively.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA096", Order:=96)>
        Public Bln_ConveyanceTrustee_Syasen As Boolean

        <System.Xml.Serialization.XmlElement("IWA097", Order:=97)>
        Public Str_ConveyanceTrustee_LinkNo As String

        <System.Xml.Serialization.XmlElement("IWA098", Order:=98)>
        Public Str_ConveyanceTrustee_Name As String

        <System.Xml.Serialization.XmlElement("IWA099", Order:=99)>
        Public Str_ConveyanceTrustee_ZipCode As String

        <System.Xml.Serialization.XmlElement("IWA100", Order:=100)>
        Public Str_ConveyanceTrustee_Tel As String

        ''' <summary>
        ''' The address is split over two String elements, each saved or omitted on its own. Code
        ''' that joins them must allow either one to be Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA101", Order:=101)>
        Public Str_ConveyanceTrustee_Address1 As String

        <System.Xml.Serialization.XmlElement("IWA102", Order:=102)>
        Public Str_ConveyanceTrustee_Address2 As String

        ''' <summary>
        ''' The prefix Bln_ConveyanceTrustee_Office_ begins with Bln_ConveyanceTrustee_, but the two
        ''' groups are separate elements, IWA096 to IWA102 and IWA103 to IWA109. They share no
        ''' values.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA103", Order:=103)>
        Public Bln_ConveyanceTrustee_Office_Syasen As Boolean

        <System.Xml.Serialization.XmlElement("IWA104", Order:=104)>
        Public Str_ConveyanceTrustee_Office_LinkNo As String

        <System.Xml.Serialization.XmlElement("IWA105", Order:=105)>
        Public Str_ConveyanceTrustee_Office_Name As String

        <System.Xml.Serialization.XmlElement("IWA106", Order:=106)>
        Public Str_ConveyanceTrustee_Office_ZipCode As String

        <System.Xml.Serialization.XmlElement("IWA107", Order:=107)>
        Public Str_ConveyanceTrustee_Office_Tel As String

        <System.Xml.Serialization.XmlElement("IWA108", Order:=108)>
        Public Str_ConveyanceTrustee_Office_Address1 As String

        <System.Xml.Serialization.XmlElement("IWA109", Order:=109)>
        Public Str_ConveyanceTrustee_Office_Address2 As String

        ''' <summary>
        ''' DisposalTrustee starts at IWA110, and its seven elements run to IWA116 in the layout
        ''' described at IWA096.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA110", Order:=110)>
        Public Bln_DisposalTrustee_Syasen As Boolean

        <System.Xml.Serialization.XmlElement("IWA111", Order:=111)>
        Public Str_DisposalTrustee_LinkNo As String

        <System.Xml.Serialization.XmlElement("IWA112", Order:=112)>
        Public Str_DisposalTrustee_Name As String

        <System.Xml.Serialization.XmlElement("IWA113", Order:=113)>
        Public Str_DisposalTrustee_ZipCode As String

        <System.Xml.Serialization.XmlElement("IWA114", Order:=114)>
        Public Str_DisposalTrustee_Tel As String

        <System.Xml.Serialization.XmlElement("IWA115", Order:=115)>
        Public Str_DisposalTrustee_Address1 As String

        <System.Xml.Serialization.XmlElement("IWA116", Order:=116)>
        Public Str_DisposalTrustee_Address2 As String

        ''' <summary>
        ''' The Transshipment group, IWA117 to IWA123, is the last of the four seven-member party
        ''' groups. The elements after it switch to name, day and quantity fields.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA117", Order:=117)>
        Public Bln_DisposalTrustee_Transshipment_Syasen As Boolean

        <System.Xml.Serialization.XmlElement("IWA118", Order:=118)>
        Public Str_DisposalTrustee_Transshipment_LinkNo As String

        <System.Xml.Serialization.XmlElement("IWA119", Order:=119)>
        Public Str_DisposalTrustee_Transshipment_Name As String

        <System.Xml.Serialization.XmlElement("IWA120", Order:=120)>
        Public Str_DisposalTrustee_Transshipment_ZipCode As String

        <System.Xml.Serialization.XmlElement("IWA121", Order:=121)>
        Public Str_DisposalTrustee_Transshipment_Tel As String

        <System.Xml.Serialization.XmlElement("IWA122", Order:=122)>
        Public Str_DisposalTrustee_Transshipment_Address1 As String

        <System.Xml.Serialization.XmlElement("IWA123", Order:=123)>
        Public Str_DisposalTrustee_Transshipment_Address2 As String

        ''' <summary>
        ''' TrustOfConveyance holds a _Syasen flag, two names, one Date and a quantity, at Orders
        ''' 124 to 128.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA124", Order:=124)>
        Public Bln_TrustOfConveyance_Syasen As Boolean

        <System.Xml.Serialization.XmlElement("IWA125", Order:=125)>
        Public Str_TrustOfConveyance_Name1 As String

        <System.Xml.Serialization.XmlElement("IWA126", Order:=126)>
        Public Str_TrustOfConveyance_Name2 As String

        ''' <summary>
        ''' Date is a value type, so this element is always written. An unset day is stored as
        ''' Date.MinValue, not left out.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA127", Order:=127)>
        Public Date_TrustOfConveyance_Day As Date

        ''' <summary>
        ''' The quantity is a String, so XmlSerializer loads any text, whether empty or non-numeric,
        ''' without a parse error. Any numeric use must convert it first.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA128", Order:=128)>
        Public Str_TrustOfConveyance_Suu As String

        ''' <summary>
        ''' CommissionOfDisposal holds a flag, two names and two Dates, at Orders 129 to 133. Unlike
        ''' TrustOfConveyance it has no quantity element.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA129", Order:=129)>
        Public Bln_CommissionOfDisposal_Syasen As Boolean

        <System.Xml.Serialization.XmlElement("IWA130", Order:=130)>
        Public Str_CommissionOfDisposal_Name1 As String

        <System.Xml.Serialization.XmlElement("IWA131", Order:=131)>
        Public Str_CommissionOfDisposal_Name2 As String

        ''' <summary>
        ''' Day1 and Day2 are independent. A caller testing for an unset day must compare each one
        ''' with Date.MinValue on its own.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA132", Order:=132)>
        Public Date_CommissionOfDisposal_Day1 As Date

        <System.Xml.Serialization.XmlElement("IWA133", Order:=133)>
        Public Date_CommissionOfDisposal_Day2 As Date

        ''' <summary>
        ''' PlaceWhichPerformedFinalDisposal repeats the LinkNo, Name, Address, Tel layout of
        ''' PlaceFinalDisposal at IWA092 to IWA095. It has four elements and no flag, so the two
        ''' places are stored apart.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA134", Order:=134)>
        Public Str_PlaceWhichPerformedFinalDisposal_LinkNo As String

        <System.Xml.Serialization.XmlElement("IWA135", Order:=135)>
        Public Str_PlaceWhichPerformedFinalDisposal_Name As String

        <System.Xml.Serialization.XmlElement("IWA136", Order:=136)>
        Public Str_PlaceWhichPerformedFinalDisposal_Address As String

        <System.Xml.Serialization.XmlElement("IWA137", Order:=137)>
        Public Str_PlaceWhichPerformedFinalDisposal_Tel As String

        ''' <summary>
        ''' The three CollationCheck days are separate Date elements, IWA138 to IWA140. Each is
        ''' always written, and an unset one holds Date.MinValue.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA138", Order:=138)>
        Public Date_CollationCheck_Day1 As Date

        <System.Xml.Serialization.XmlElement("IWA139", Order:=139)>
        Public Date_CollationCheck_Day2 As Date

        ''' <summary>
        ''' IWA140 at Order 140 is the last element whose IWA suffix equals its Order.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA140", Order:=140)>
        Public Date_CollationCheck_Day3 As Date

        ''' <summary>
        ''' PRNT and INPUTDATE take Orders 141 and 142, between IWA140 and IWA141. From here on, the
        ''' IWA suffix and the Order no longer match.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("PRNT", Order:=141)>
        Public Bln_DenpyouPrint As Boolean

        ''' <summary>
        ''' INPUTDATE is a Date like the others, so a record never given an input day saves
        ''' Date.MinValue here.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("INPUTDATE", Order:=142)>
        Public Date_DataInputLastDay As Date

        ''' <summary>
        ''' IWA141 is written at Order 143. The suffix trails the Order by 2 from here on, so IWA145
        ''' is at Order 147.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA141", Order:=143)>
        Public Bln_IndustrialWaste_Kind2_7440 As Boolean

        ''' <summary>
        ''' Kind3_1 to Kind3_4 are four Booleans at IWA142 to IWA145, Orders 144 to 147. None of
        ''' them is tied to an ALL flag in this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA142", Order:=144)>
        Public Bln_IndustrialWaste_Kind3_1 As Boolean

        <System.Xml.Serialization.XmlElement("IWA143", Order:=145)>
        Public Bln_IndustrialWaste_Kind3_2 As Boolean

        <System.Xml.Serialization.XmlElement("IWA144", Order:=146)>
        Public Bln_IndustrialWaste_Kind3_3 As Boolean

        ''' <summary>
        ''' The suffix-to-Order offset of 2 cannot continue past this element. IWA146 would map to
        ''' Order 148, which DSKD already holds.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IWA145", Order:=147)>
        Public Bln_IndustrialWaste_Kind3_4 As Boolean

        ''' <summary>
        ''' DSKD is last in the sequence. A file with no DSKD element keeps the constructor's "0" on
        ''' load, because XmlSerializer only overwrites members whose elements are present.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("DSKD", Order:=148)>
        Public Str_DenpyouSubKind As String

        ''' <summary>
        ''' XmlSerializer also runs this constructor before reading a file. So each value set here
        ''' is what a field keeps when its element is missing from the XML.
        ''' </summary>
        Public Sub New()

            ' The kind is preset so a new record is already typed. A DKIND element in a loaded
            ' file replaces it.
            Me.Int_DenpyouKind = Mdl_SystemMain.CstIntPub_DStyle_ManifestIndustrialWaste_A_Nonstop
            ' XmlSerializer leaves Nothing strings out of the written XML, so an unfilled text
            ' field comes back as Nothing. An empty string, by contrast, is written and comes back
            ' as "".
            Me.Str_JisyaDenpyouNo = Nothing
            ' Nothing for a Date is Date.MinValue (0001-01-01 00:00:00). The same holds for every
            ' Date field below. That value is written to the file to mark an unset day.
            Me.Date_GrantDay = Nothing
            ' Each String set to Nothing here is omitted when saved until a caller fills it. These
            ' lines therefore fix what an older file without that element loads as; a non-Nothing
            ' value here would change it.
            Me.Str_GrantNo = Nothing
            Me.Str_ReferenceNo = Nothing
            Me.Str_GrantTantousya_LinkNo = Nothing
            Me.Str_Tantousya_Name = Nothing
            Me.Str_Entrepreneur_LinkNo = Nothing
            Me.Str_Entrepreneur_Name = Nothing
            Me.Str_Entrepreneur_ZipCode = Nothing
            Me.Str_Entrepreneur_TelNo = Nothing
            Me.Str_Entrepreneur_Address1 = Nothing
            Me.Str_Entrepreneur_Address2 = Nothing
            Me.Str_Office_LinkNo = Nothing
            Me.Str_Office_Name = Nothing
            Me.Str_Office_ZipCode = Nothing
            Me.Str_Office_TelNo = Nothing
            Me.Str_Office_Address1 = Nothing
            Me.Str_Office_Address2 = Nothing
            ' Booleans start as False. A file with no element for a given flag loads that flag as
            ' False, since XmlSerializer never touches it.
            Me.Bln_IndustrialWaste_Kind_ALL_1 = False
            Me.Bln_IndustrialWaste_Kind1_0100 = False
            Me.Bln_IndustrialWaste_Kind1_0200 = False
            Me.Bln_IndustrialWaste_Kind1_0300 = False
            Me.Bln_IndustrialWaste_Kind1_0400 = False
            Me.Bln_IndustrialWaste_Kind1_0500 = False
            Me.Bln_IndustrialWaste_Kind1_0600 = False
            Me.Bln_IndustrialWaste_Kind1_0700 = False
            Me.Bln_IndustrialWaste_Kind1_0800 = False
            Me.Bln_IndustrialWaste_Kind1_0900 = False
            Me.Bln_IndustrialWaste_Kind1_1000 = False
            Me.Bln_IndustrialWaste_Kind1_1100 = False
            Me.Bln_IndustrialWaste_Kind1_1200 = False
            Me.Bln_IndustrialWaste_Kind1_1300 = False
            Me.Bln_IndustrialWaste_Kind1_1400 = False
            Me.Bln_IndustrialWaste_Kind1_1500 = False
            Me.Bln_IndustrialWaste_Kind1_1600 = False
            Me.Bln_IndustrialWaste_Kind1_1700 = False
            Me.Bln_IndustrialWaste_Kind1_1800 = False
            Me.Bln_IndustrialWaste_Kind1_1900 = False
            Me.Bln_IndustrialWaste_Kind1_4000 = False
            Me.Bln_IndustrialWaste_Kind1_Space1 = False
            ' Space1_Name is independent of the Space1 flag. The constructor leaves the name
            ' Nothing and the flag False, and nothing in this class keeps them in step afterwards.
            Me.Str_IndustrialWaste_Kind1_Space1_Name = Nothing
            Me.Bln_IndustrialWaste_Kind1_Space2 = False
            Me.Str_IndustrialWaste_Kind1_Space2_Name = Nothing
            ' ALL_2 is reset on its own. Setting it later changes no Kind2 flag, because the class
            ' has no code linking them.
            Me.Bln_IndustrialWaste_Kind_ALL_2 = False
            ' This run resets the 18 Kind2 flags of IWA045 to IWA062. The remaining numbered Kind2
            ' flag is reset further down, after the print flags, matching its Order.
            Me.Bln_IndustrialWaste_Kind2_7000 = False
            Me.Bln_IndustrialWaste_Kind2_7010 = False
            Me.Bln_IndustrialWaste_Kind2_7100 = False
            Me.Bln_IndustrialWaste_Kind2_7110 = False
            Me.Bln_IndustrialWaste_Kind2_7200 = False
            Me.Bln_IndustrialWaste_Kind2_7210 = False
            Me.Bln_IndustrialWaste_Kind2_7300 = False
            Me.Bln_IndustrialWaste_Kind2_7410 = False
            Me.Bln_IndustrialWaste_Kind2_7421 = False
            Me.Bln_IndustrialWaste_Kind2_7422 = False
            Me.Bln_IndustrialWaste_Kind2_7423 = False
            Me.Bln_IndustrialWaste_Kind2_7424 = False
            Me.Bln_IndustrialWaste_Kind2_7425 = False
            Me.Bln_IndustrialWaste_Kind2_7426 = False
            Me.Bln_IndustrialWaste_Kind2_7427 = False
            Me.Bln_IndustrialWaste_Kind2_7428 = False
            Me.Bln_IndustrialWaste_Kind2_7429 = False
            Me.Bln_IndustrialWaste_Kind2_7430 = False
            ' The four Kind2 Space pairs follow, each flag and its name reset together to False
            ' and Nothing.
            Me.Bln_IndustrialWaste_Kind2_Space1 = False
            Me.Str_IndustrialWaste_Kind2_Space1_Name = Nothing
            Me.Bln_IndustrialWaste_Kind2_Space2 = False
            Me.Str_IndustrialWaste_Kind2_Space2_Name = Nothing
            Me.Bln_IndustrialWaste_Kind2_Space3 = False
            Me.Str_IndustrialWaste_Kind2_Space3_Name = Nothing
            Me.Bln_IndustrialWaste_Kind2_Space4 = False
            Me.Str_IndustrialWaste_Kind2_Space4_Name = Nothing
            ' The quantity and packing texts are Strings. Nothing makes them drop out of the saved
            ' XML, rather than appear as empty elements that would load back as "".
            Me.Str_Kind_Suu1 = Nothing
            Me.Str_Kind_Suu2 = Nothing
            Me.Str_Kind_Nisugata1 = Nothing
            Me.Str_Kind_Nisugata2 = Nothing
            Me.Str_Kind_SangyouHaikibutu_Name = Nothing
            ' Each _Syasen flag is reset alongside its text fields. It starts False whether or not
            ' those texts are filled in later.
            Me.Bln_Kind_YuugaiBussitu_Syasen = False
            Me.Str_Kind_YuugaiBussitu1 = Nothing
            Me.Str_Kind_YuugaiBussitu2 = Nothing
            Me.Str_Kind_SyobunHouhou1 = Nothing
            Me.Str_Kind_SyobunHouhou2 = Nothing
            Me.Bln_Kind_Bikou_Syasen = False
            Me.Str_Kind_Bikou1 = Nothing
            Me.Str_Kind_Bikou2 = Nothing
            Me.Str_Kind_Bikou3 = Nothing
            ' The IntermediateTreatment and PlaceFinalDisposal flags start False. A file that
            ' lacks IWA085 to IWA087 or IWA090 to IWA091 loads with them off.
            Me.Bln_IntermediateTreatmentIndustrialWaste_Check1 = False
            Me.Bln_IntermediateTreatmentIndustrialWaste_Check2 = False
            Me.Bln_IntermediateTreatmentIndustrialWaste_Syasen = False
            Me.Str_IntermediateTreatmentIndustrialWaste_Name1 = Nothing
            Me.Str_IntermediateTreatmentIndustrialWaste_Name2 = Nothing
            Me.Bln_PlaceFinalDisposal_Check1 = False
            Me.Bln_PlaceFinalDisposal_Check2 = False
            Me.Str_PlaceFinalDisposal_LinkNo = Nothing
            Me.Str_PlaceFinalDisposal_Name = Nothing
            Me.Str_PlaceFinalDisposal_Address = Nothing
            Me.Str_PlaceFinalDisposal_Tel = Nothing
            ' The four seven-member party groups are reset next, in the same order as their
            ' elements.
            Me.Bln_ConveyanceTrustee_Syasen = False
            Me.Str_ConveyanceTrustee_LinkNo = Nothing
            Me.Str_ConveyanceTrustee_Name = Nothing
            Me.Str_ConveyanceTrustee_ZipCode = Nothing
            Me.Str_ConveyanceTrustee_Tel = Nothing
            Me.Str_ConveyanceTrustee_Address1 = Nothing
            Me.Str_ConveyanceTrustee_Address2 = Nothing
            Me.Bln_ConveyanceTrustee_Office_Syasen = False
            Me.Str_ConveyanceTrustee_Office_LinkNo = Nothing
            Me.Str_ConveyanceTrustee_Office_Name = Nothing
            Me.Str_ConveyanceTrustee_Office_ZipCode = Nothing
            Me.Str_ConveyanceTrustee_Office_Tel = Nothing
            Me.Str_ConveyanceTrustee_Office_Address1 = Nothing
            Me.Str_ConveyanceTrustee_Office_Address2 = Nothing
            Me.Bln_DisposalTrustee_Syasen = False
            Me.Str_DisposalTrustee_LinkNo = Nothing
            Me.Str_DisposalTrustee_Name = Nothing
            Me.Str_DisposalTrustee_ZipCode = Nothing
            Me.Str_DisposalTrustee_Tel = Nothing
            Me.Str_DisposalTrustee_Address1 = Nothing
            Me.Str_DisposalTrustee_Address2 = Nothing
            Me.Bln_DisposalTrustee_Transshipment_Syasen = False
            Me.Str_DisposalTrustee_Transshipment_LinkNo = Nothing
            Me.Str_DisposalTrustee_Transshipment_Name = Nothing
            Me.Str_DisposalTrustee_Transshipment_ZipCode = Nothing
            Me.Str_DisposalTrustee_Transshipment_Tel = Nothing
            Me.Str_DisposalTrustee_Transshipment_Address1 = Nothing
            Me.Str_DisposalTrustee_Transshipment_Address2 = Nothing
            Me.Bln_TrustOfConveyance_Syasen = False
            Me.Str_TrustOfConveyance_Name1 = Nothing
            Me.Str_TrustOfConveyance_Name2 = Nothing
            ' Date_TrustOfConveyance_Day becomes Date.MinValue. Saving writes that value, so after
            ' a save and reload it is still Date.MinValue and not some other date.
            Me.Date_TrustOfConveyance_Day = Nothing
            Me.Str_TrustOfConveyance_Suu = Nothing
            Me.Bln_CommissionOfDisposal_Syasen = False
            Me.Str_CommissionOfDisposal_Name1 = Nothing
            Me.Str_CommissionOfDisposal_Name2 = Nothing
            Me.Date_CommissionOfDisposal_Day1 = Nothing
            Me.Date_CommissionOfDisposal_Day2 = Nothing
            Me.Str_PlaceWhichPerformedFinalDisposal_LinkNo = Nothing
            Me.Str_PlaceWhichPerformedFinalDisposal_Name = Nothing
            Me.Str_PlaceWhichPerformedFinalDisposal_Address = Nothing
            Me.Str_PlaceWhichPerformedFinalDisposal_Tel = Nothing
            ' The three CollationCheck days start at Date.MinValue, as do the two
            ' CommissionOfDisposal days above.
            Me.Date_CollationCheck_Day1 = Nothing
            Me.Date_CollationCheck_Day2 = Nothing
            Me.Date_CollationCheck_Day3 = Nothing
            ' PRNT starts False. A new record and a file with no PRNT element both read False.
            Me.Bln_DenpyouPrint = False
            Me.Date_DataInputLastDay = Nothing
            ' This flag is reset here, not beside the other Kind2 flags, matching its Order of 143
            ' after PRNT and INPUTDATE.
            Me.Bln_IndustrialWaste_Kind2_7440 = False
            ' The Kind3 flags close the Boolean resets. Only Str_DenpyouSubKind follows, and it
            ' gets a non-Nothing default.
            Me.Bln_IndustrialWaste_Kind3_1 = False
            Me.Bln_IndustrialWaste_Kind3_2 = False
            Me.Bln_IndustrialWaste_Kind3_3 = False
            Me.Bln_IndustrialWaste_Kind3_4 = False
            ' This is "0" rather than Nothing, so a new record always writes a DSKD element.
            Me.Str_DenpyouSubKind = "0"
        End Sub

        ''' <summary>
        ''' Shallow copy via MemberwiseClone. Every field is Integer, Boolean, Date or String, so
        ''' the copy shares no mutable state with the original. A field holding an array or a
        ''' mutable object would be shared between the two.
        ''' </summary>
        Public Function Clone() As NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info

            ' MemberwiseClone returns an Object of the runtime class, so DirectCast succeeds. It
            ' runs no constructor, so Int_DenpyouKind and Str_DenpyouSubKind are copied as they
            ' stand and are not reset to their constructor values.
            Return DirectCast(Me.MemberwiseClone(), NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info)
        End Function

        ''' <summary>
        ''' This ICloneable member is private. Code holding the class type gets the typed Clone,
        ''' while code holding only ICloneable receives the same copy as Object.
        ''' </summary>
        Private Function ICloneable_Clone() As Object Implements ICloneable.Clone

            ' Me.Clone() binds to the public typed Clone because this method has a different name.
            ' The call therefore does not recurse into itself.
            Return Me.Clone()
        End Function

    End Class
#End Region

End Class

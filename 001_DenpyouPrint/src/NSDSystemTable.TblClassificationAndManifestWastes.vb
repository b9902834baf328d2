' Defines the record shapes that NSDSystemTable reads and writes as XML: four lookup-row types for
' classification names and two manifest slip records, a short slip header and the full waste
' manifest. Each type is a bag of public fields mapped to short element names by XmlSerializer
' attributes, with explicit Order values that fix the element sequence. None of them holds logic
' beyond copying. Each type has a typed Clone built on MemberwiseClone and an explicit
' ICloneable.Clone that forwards to it. Option Strict On forbids implicit narrowing, which is why
' every Clone converts the Object returned by MemberwiseClone with CType.
Option Strict On

Partial Public Class NSDSystemTable
    Implements System.IDisposable

#Region "区分名称 "
    ''' <summary>
    ''' 区分名称 種類
    ''' </summary>
    Public Class NSDTbl_Kind
        Implements ICloneable

        ''' <summary>
        ''' XmlSerializer requires that once any member carries an Order, every serialized public
        ''' member carries one too. A field added to this class without Order makes construction of
        ''' the serializer throw. Elements are written in Order sequence, not in declaration order.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="N001", Order:=0)>
        Public Str_No As String = Nothing
        ''' <summary>
        ''' String fields left as Nothing are omitted from the XML output, because these XmlElement
        ''' attributes do not set IsNullable.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="N002", Order:=1)>
        Public Str_Contents1 As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N003", Order:=2)>
        Public Str_Contents2 As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N004", Order:=3)>
        Public Str_Bunrui1 As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N005", Order:=4)>
        Public Str_Memo As String = Nothing

        ''' <summary>
        ''' Order 999 and the INPUTDATE Order 1000 leave a wide gap after N005. New N-numbered
        ''' fields can therefore take Orders 5 to 998 while these two remain the last elements
        ''' written.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="N999", Order:=999)>
        Public Int_UseKind As Integer = 0

        ''' <summary>
        ''' Assigning Nothing to a Date stores Date.MinValue, not a null. As a value type it is
        ''' always serialized, so a row whose input date was never set still carries an INPUTDATE
        ''' element holding the minimum date.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="INPUTDATE", Order:=1000)>
        Public Date_DataInputLastDay As Date = Nothing

        ''' <summary>
        ''' MemberwiseClone makes a shallow copy. Every field here is an immutable String or a value
        ''' type, so the copy shares no mutable state with the source, and changing the copy's
        ''' fields leaves the original unchanged. A reference-type field such as a list, if added,
        ''' would be shared by both copies.
        ''' </summary>
        Public Function Clone() As NSDTbl_Kind
            Return CType(Me.MemberwiseClone(), NSDTbl_Kind)
        End Function

        ''' <summary>
        ''' Private explicit implementation of the interface. Code holding the row as ICloneable
        ''' gets an Object back. Code holding the concrete type sees only the typed Clone above and
        ''' needs no cast.
        ''' </summary>
        Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
            Return Clone()
        End Function

    End Class
#End Region

#Region "区分名称 単位"
    ''' <summary>
    ''' 区分名称 単位
    ''' </summary>
    Public Class NSDTbl_Unit
        Implements ICloneable
        ''' <summary>
        ''' Uses the same N001 to N005, N999 and INPUTDATE tags as NSDTbl_Kind, but here N002 and
        ''' N003 hold the unit mark and unit name. The same tag therefore carries a different
        ''' meaning depending on which type wrote it.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="N001", Order:=0)>
        Public Str_No As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N002", Order:=1)>
        Public Str_UnitMark As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N003", Order:=2)>
        Public Str_UnitName As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N004", Order:=3)>
        Public Str_Bunrui1 As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N005", Order:=4)>
        Public Str_Memo As String = Nothing
        ''' <summary>
        ''' Same tag and Order as in every other lookup type, so the last two elements follow the
        ''' same layout across all four.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="N999", Order:=999)>
        Public Int_UseKind As Integer = 0
        ''' <summary>
        ''' Unset, this is Date.MinValue and is still serialized, exactly as in NSDTbl_Kind.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="INPUTDATE", Order:=1000)>
        Public Date_DataInputLastDay As Date = Nothing

        ''' <summary>
        ''' Shallow copy is independent of the source here for the same reason as in NSDTbl_Kind:
        ''' only strings, an Integer and a Date.
        ''' </summary>
        Public Function Clone() As NSDTbl_Unit
            Return CType(Me.MemberwiseClone(), NSDTbl_Unit)
        End Function

        Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
            Return Clone()
        End Function

    End Class
#End Region

#Region "区分名称 備考"
    ''' <summary>
    ''' 区分名称 備考
    ''' </summary>
    Public Class NSDTbl_Bikou
        Implements ICloneable
        ''' <summary>
        ''' The ten content fields take N002 to N011, which pushes Bunrui1 and Memo to N012 and
        ''' N013. A field name does not map to one fixed tag across these types: Str_Memo is N005 in
        ''' NSDTbl_Kind and NSDTbl_Unit but N013 here.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="N001", Order:=0)>
        Public Str_No As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N002", Order:=1)>
        Public Str_Contents1 As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N003", Order:=2)>
        Public Str_Contents2 As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N004", Order:=3)>
        Public Str_Contents3 As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N005", Order:=4)>
        Public Str_Contents4 As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N006", Order:=5)>
        Public Str_Contents5 As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N007", Order:=6)>
        Public Str_Contents6 As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N008", Order:=7)>
        Public Str_Contents7 As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N009", Order:=8)>
        Public Str_Contents8 As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N010", Order:=9)>
        Public Str_Contents9 As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N011", Order:=10)>
        Public Str_Contents10 As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N012", Order:=11)>
        Public Str_Bunrui1 As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N013", Order:=12)>
        Public Str_Memo As String = Nothing
        ''' <summary>
        ''' N999 keeps the same tag and Order as in the other lookup types even though this class
        ''' has thirteen numbered fields. Int_UseKind and INPUTDATE therefore stay the final
        ''' elements however many content fields come before them.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="N999", Order:=999)>
        Public Int_UseKind As Integer = 0
        <System.Xml.Serialization.XmlElement(ElementName:="INPUTDATE", Order:=1000)>
        Public Date_DataInputLastDay As Date = Nothing

        Public Function Clone() As NSDTbl_Bikou
            Return CType(Me.MemberwiseClone(), NSDTbl_Bikou)
        End Function

        Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
            Return Clone()
        End Function

    End Class
#End Region

#Region "区分名称 業種"
    ''' <summary>
    ''' 区分名称 業種
    ''' </summary>
    Public Class NSDTbl_Gyousyu
        Implements ICloneable
        ''' <summary>
        ''' Two code/name pairs occupy N002 to N005: Classification01 with Classification_Name01,
        ''' and Classification02 with Classification_Name02. This class does not check that a code
        ''' has a matching name; each string is stored and serialized on its own.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="N001", Order:=0)>
        Public Str_No As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N002", Order:=1)>
        Public Str_Classification01 As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N003", Order:=2)>
        Public Str_Classification_Name01 As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N004", Order:=3)>
        Public Str_Classification02 As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N005", Order:=4)>
        Public Str_Classification_Name02 As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N006", Order:=5)>
        Public Str_Bunrui1 As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N007", Order:=6)>
        Public Str_Memo As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="N999", Order:=999)>
        Public Int_UseKind As Integer = 0
        <System.Xml.Serialization.XmlElement(ElementName:="INPUTDATE", Order:=1000)>
        Public Date_DataInputLastDay As Date = Nothing

        Public Function Clone() As NSDTbl_Gyousyu
            Return CType(Me.MemberwiseClone(), NSDTbl_Gyousyu)
        End Function

        Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
            Return Clone()
        End Function

    End Class
#End Region

#Region "マニフェスト伝票種類形態"
    ''' <summary>
    ''' XmlRoot only sets the element name used when an instance is the document root. The tags
    ''' DKIND, JDNO, GDAY, RNO, GNAME, ONAME, TNAME, PRNT and INPUTDATE reappear unchanged in
    ''' NSDTbl_Manifest_Wastes_Info, so these header fields use identical element names under either
    ''' root. GNO exists only in this class.
    ''' </summary>
    <System.Xml.Serialization.XmlRoot(ElementName:="N_Denpyo0")>
    Public Class NSDTbl_Manifest_DenpyouKind_Info
        Implements ICloneable

        ''' <summary>
        ''' 伝票種類コード
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="DKIND", Order:=0)>
        Public Int_DenpyouKind As Integer = CstIntPub_DStyle_Unknown
        ''' <summary>
        ''' 事業者用伝票番号
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="JDNO", Order:=1)>
        Public Str_JisyaDenpyouNo As String = Nothing
        ''' <summary>
        ''' 発行日
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="GDAY", Order:=2)>
        Public Date_GrantDay As Date = Nothing
        ''' <summary>
        ''' 通し番号
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="GNO", Order:=3)>
        Public Str_GrantNo As String = Nothing
        ''' <summary>
        ''' 照会番号
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="RNO", Order:=4)>
        Public Str_ReferenceNo As String = Nothing

        ''' <summary>
        ''' 排出事業者NAME
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="GNAME", Order:=5)>
        Public Str_Entrepreneur_Name As String = Nothing
        ''' <summary>
        ''' 営業所NAME
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="ONAME", Order:=6)>
        Public Str_Office_Name As String = Nothing
        ''' <summary>
        ''' 担当者NAME
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="TNAME", Order:=7)>
        Public Str_Tantousya_Name As String = Nothing

        ''' <summary>
        ''' Starts as False, so a newly created slip counts as unprinted. XmlSerializer runs field
        ''' initializers before applying the elements it finds, so a document read without a PRNT
        ''' element also yields False.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="PRNT", Order:=8)>
        Public Bln_DenpyouPrint As Boolean = False  '真=印刷済み、偽=未印刷

        ''' <summary>
        ''' Order 9 makes INPUTDATE the last element of this record, directly after PRNT.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="INPUTDATE", Order:=9)>
        Public Date_DataInputLastDay As Date = Nothing

        ''' <summary>
        ''' The copy carries Bln_DenpyouPrint and Date_DataInputLastDay along. A clone of a printed
        ''' slip is therefore also marked printed, and keeps the same input date, until the caller
        ''' changes those fields.
        ''' </summary>
        Public Function Clone() As NSDTbl_Manifest_DenpyouKind_Info
            Return CType(Me.MemberwiseClone(), NSDTbl_Manifest_DenpyouKind_Info)
        End Function

        ''' <summary>
        ''' Forwards to the typed Clone, so copy behaviour is changed in one place only.
        ''' </summary>
        Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
            Return Clone()
        End Function
    End Class

#End Region

#Region "マニフェスト伝票種類別情報形態"
    ''' <summary>
    ''' Int_DenpyouKind starts as CstIntPub_DStyle_ManifestWastes rather than the
    ''' CstIntPub_DStyle_Unknown used by NSDTbl_Manifest_DenpyouKind_Info. A fresh instance
    ''' therefore already carries this slip kind, and XML without a DKIND element keeps that value.
    ''' Orders run from 0 to 52 with no gaps. NMW tags carry their Order as digits (NMW005 is Order
    ''' 5), while reused header tags such as GNAME at Order 8 or TNAME at 19 break that pattern.
    ''' </summary>
    <System.Xml.Serialization.XmlRoot(ElementName:="N_Denpyo1")>
    Public Class NSDTbl_Manifest_Wastes_Info
        Implements ICloneable

        ''' <summary>
        ''' 伝票種類コード
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="DKIND", Order:=0)>
        Public Int_DenpyouKind As Integer = CstIntPub_DStyle_ManifestWastes
        ''' <summary>
        ''' 事業者用伝票番号
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="JDNO", Order:=1)>
        Public Str_JisyaDenpyouNo As String = Nothing
        ''' <summary>
        ''' 発行日
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="GDAY", Order:=2)>
        Public Date_GrantDay As Date = Nothing

        ''' <summary>
        ''' 作成時刻
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW003", Order:=3)>
        Public Str_CreateTime As String = Nothing
        ''' <summary>
        ''' 照会番号
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="RNO", Order:=4)>
        Public Str_ReferenceNo As String = Nothing
        ''' <summary>
        ''' 排出事業者連携用番号
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW005", Order:=5)>
        Public Str_DischargeEntrepreneur_LinkNo As String = Nothing
        ''' <summary>
        ''' 排出事業者郵便番号
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW006", Order:=6)>
        Public Str_DischargeEntrepreneur_ZipCode As String = Nothing
        ''' <summary>
        ''' 排出事業者住所
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW007", Order:=7)>
        Public Str_DischargeEntrepreneur_Address As String = Nothing
        ''' <summary>
        ''' 排出事業者氏名
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="GNAME", Order:=8)>
        Public Str_Entrepreneur_Name As String = Nothing
        ''' <summary>
        ''' 業種
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW009", Order:=9)>
        Public Str_DischargeEntrepreneur_TypeOfIndustry As String = Nothing
        ''' <summary>
        ''' 電話番号
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW010", Order:=10)>
        Public Str_DischargeEntrepreneur_TelNo As String = Nothing
        ''' <summary>
        ''' 事業所連携用番号
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW011", Order:=11)>
        Public Str_DischargeEntrepreneur_Place_LinkNo As String = Nothing
        ''' <summary>
        ''' 事業所番号
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW012", Order:=12)>
        Public Str_DischargeEntrepreneur_Place_No As String = Nothing
        ''' <summary>
        ''' 事業所住所1
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW013", Order:=13)>
        Public Str_DischargeEntrepreneur_Place_Address1 As String = Nothing
        ''' <summary>
        ''' 事業所住所2
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW014", Order:=14)>
        Public Str_DischargeEntrepreneur_Place_Address2 As String = Nothing
        ''' <summary>
        ''' 営業所NAME
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="ONAME", Order:=15)>
        Public Str_Office_Name As String = Nothing
        ''' <summary>
        ''' 運搬先営業所NAME
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="ONAME2", Order:=16)>
        Public Str_Office_Name2 As String = Nothing
        ''' <summary>
        ''' 発行者連結番号
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="GTNO", Order:=17)>
        Public Str_GrantTantousya_LinkNo As String = Nothing
        ''' <summary>
        ''' 作成者所属部署
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW018", Order:=18)>
        Public Str_Create_Affiliation As String = Nothing
        ''' <summary>
        ''' 作成担当者NAME
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="TNAME", Order:=19)>
        Public Str_Tantousya_Name As String = Nothing
        ''' <summary>
        ''' 電話番号
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW020", Order:=20)>
        Public Str_Create_TelNo As String = Nothing
        ''' <summary>
        ''' 作成年月日
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW021", Order:=21)>
        Public Date_SealOfApproval_MonthDay As Date = Nothing
        ''' <summary>
        ''' 生ごみ
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW022", Order:=22)>
        Public Str_KitchenWaste_Quantity As String = Nothing
        ''' <summary>
        ''' 古紙
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW023", Order:=23)>
        Public Str_Wastepaper_Quantity As String = Nothing
        ''' <summary>
        ''' 木くず
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW024", Order:=24)>
        Public Str_TreeWaste_Quantity As String = Nothing
        ''' <summary>
        ''' 繊維くず
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW025", Order:=25)>
        Public Str_FiberWaste_Quantity As String = Nothing
        ''' <summary>
        ''' 焼却残渣
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW026", Order:=26)>
        Public Str_IncinerationResidualAsh_Quantity As String = Nothing
        ''' <summary>
        ''' 道路公園汚泥
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW027", Order:=27)>
        Public Str_RoadParkGarbage_Quantity As String = Nothing
        ''' <summary>
        ''' し尿汚泥
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW028", Order:=28)>
        Public Str_SisaFusa_Quantity As String = Nothing
        ''' <summary>
        ''' その他
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW029", Order:=29)>
        Public Str_08_Quantity As String = Nothing
        ''' <summary>
        ''' その他の名目
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW030", Order:=30)>
        Public Str_08_Quantity_Value As String = Nothing
        ''' <summary>
        ''' その他
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW031", Order:=31)>
        Public Str_09_Quantity As String = Nothing
        ''' <summary>
        ''' その他の名目
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW032", Order:=32)>
        Public Str_09_Quantity_Value As String = Nothing
        ''' <summary>
        ''' その他
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW033", Order:=33)>
        Public Str_10_Quantity As String = Nothing
        ''' <summary>
        ''' その他の名目
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW034", Order:=34)>
        Public Str_10_Quantity_Value As String = Nothing
        ''' <summary>
        ''' 計
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW035", Order:=35)>
        Public Str_Total_Quantity As String = Nothing
        ''' <summary>
        ''' 収集場所連携用番号
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW036", Order:=36)>
        Public Str_Collection_LinkNo As String = Nothing
        ''' <summary>
        ''' 収集場所郵便番号
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW037", Order:=37)>
        Public Str_Collection_ZipNo As String = Nothing
        ''' <summary>
        ''' 収集場所住所
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW038", Order:=38)>
        Public Str_Collection_Addres As String = Nothing
        ''' <summary>
        ''' 収集場所名称
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW039", Order:=39)>
        Public Str_Collection_Name As String = Nothing
        ''' <summary>
        ''' 収集場所電話番号
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW040", Order:=40)>
        Public Str_Collection_TelNo As String = Nothing
        ''' <summary>
        ''' 収集運搬業者認番号
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW041", Order:=41)>
        Public Str_Collection_No As String = Nothing
        ''' <summary>
        ''' 運搬許可証交付番号
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW042", Order:=42)>
        Public Str_Collection_CarryingIn_No As String = Nothing
        ''' <summary>
        ''' ドライバー
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW043", Order:=43)>
        Public Str_Collection_Driver As String = Nothing
        ''' <summary>
        ''' 車両番号
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW044", Order:=44)>
        Public Str_Collection_CarNo As String = Nothing
        ''' <summary>
        ''' 車両種類
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW045", Order:=45)>
        Public Int_Collection_CarStyle As Integer = 0
        ''' <summary>
        ''' 台数
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW046", Order:=46)>
        Public Str_Car_Quantity As String = Nothing
        ''' <summary>
        ''' 中継保管施設番号
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW047", Order:=47)>
        Public Int_Collection_TransshipmentNo As Integer = 0
        ''' <summary>
        ''' 受付年月日
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="NMW048", Order:=48)>
        Public Date_Receipt_MonthDay As Date = Nothing

        ''' <summary>
        ''' All waste quantities above, including the total Str_Total_Quantity and the three
        ''' other-item slots with their Value fields, are plain strings. Nothing in this class
        ''' parses them or derives the total from the items. Int_Collection_CarStyle and
        ''' Int_Collection_TransshipmentNo default to 0 and, like every value-type field, are always
        ''' serialized.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="PRNT", Order:=49)>
        Public Bln_DenpyouPrint As Boolean = False  '真=印刷済み、偽=未印刷

        ''' <summary>
        ''' INPUTDATE at Order 50 is followed by NMW051 and NMW052, string fields with the same
        ''' captions as the Date fields NMW021 and NMW048. This class does not link the two members
        ''' of each pair; each is written and read on its own, so they can disagree. An unset Date
        ''' is still written as Date.MinValue, while an unset string partner is omitted. The
        ''' positional XmlElement constructor argument used for these two sets the element name just
        ''' as ElementName:= does.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="INPUTDATE", Order:=50)>
        Public Date_DataInputLastDay As Date = Nothing

        ''' <summary>
        ''' 作成年月日
        ''' </summary>
        <System.Xml.Serialization.XmlElement("NMW051", Order:=51)>
        Public Str_SealOfApproval_MonthDay As String = Nothing
        ''' <summary>
        ''' 受付年月日
        ''' </summary>
        <System.Xml.Serialization.XmlElement("NMW052", Order:=52)>
        Public Str_Receipt_MonthDay As String = Nothing

        ''' <summary>
        ''' A shallow copy is enough here too: all 53 fields are strings, Integers, Dates or a
        ''' Boolean, so the clone and the source share nothing that can be changed in place.
        ''' </summary>
        Public Function Clone() As NSDTbl_Manifest_Wastes_Info
            Return CType(Me.MemberwiseClone(), NSDTbl_Manifest_Wastes_Info)
        End Function

        ''' <summary>
        ''' Same forwarding pattern as in the other types. ICloneable callers receive this record as
        ''' Object and must cast it back to NSDTbl_Manifest_Wastes_Info.
        ''' </summary>
        Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
            Return Clone()
        End Function
    End Class
#End Region

End Class

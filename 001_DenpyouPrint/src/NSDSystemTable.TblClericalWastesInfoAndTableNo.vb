' Defines, inside the partial system-table class, data-holding types for manifest slips and enums
' that number tables and classify output items. NSDTbl_Manifest_ClericalWastes_Info is an
' XML-serializable record whose public fields map to elements under the root N_Denpyo5, in the
' fixed order 0 to 46. Both info classes offer a typed Clone that makes a shallow memberwise copy
' and also serves ICloneable. TableNo gives each table an index from 0 to 13, with MaxIndex and
' MAX_TableCnt marking the last one so loops can cover every table.
Option Explicit On

Imports System.Xml.Serialization

Partial Public Class NSDSystemTable
    Implements IDisposable

#Region "新産運一体型マニフェスト伝票-9  建設発生土、廃石膏ボードが混在する場合の廃棄物データINFO"
    ''' <summary>
    ''' The class declares no fields, so Clone yields a new instance of the same type with nothing
    ''' to copy; ICloneable lets it be copied like the other info records.
    ''' </summary>
    Public Class NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info
        Implements ICloneable
        Public Function Clone() As NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info
            Dim NewNSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info As NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info
            ' MemberwiseClone copies each field value one to one into a new object of the runtime
            ' type, and the CType narrows the Object result back to this class.
            NewNSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info = CType(Me.MemberwiseClone, NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info)

            Clone = NewNSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info
        End Function

        ''' <summary>
        ''' A private explicit implementation, so callers going through ICloneable get the same copy
        ''' as callers using the strongly typed Clone on the class.
        ''' </summary>
        Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
            Return Clone()
        End Function

    End Class
#End Region
#Region "産廃　マニフェスト伝票-2(処理-)  建設混合廃棄物の場合の廃棄物データINFO"
    ''' <summary>
    ''' XmlSerializer writes this class under root element N_Denpyo5, and each field's Order fixes
    ''' its element position. Once any field has an Order, every serialized public field needs one,
    ''' so a new field needs its own unique Order value.
    ''' </summary>
    <XmlRootAttribute("N_Denpyo5")>
    Public Class NSDTbl_Manifest_ClericalWastes_Info
        Implements System.ICloneable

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
        <XmlElementAttribute("PRNT", Order:=38)> _
        Public Bln_DenpyouPrint As Boolean = Nothing                        '[] PRNT
        <XmlElementAttribute("INPUTDATE", Order:=39)> _
        Public Date_DataInputLastDay As Date = Nothing                      '[] INPUTDATE

        ''' <summary>
        ''' Element names jump from NMW037 to NMW040 because Orders 38 and 39 belong to PRNT and
        ''' INPUTDATE; the NMW suffix otherwise tracks the Order value.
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
        <XmlElementAttribute("NMW046", Order:=46)> _
        Public Str_Cumulative_Quantity As String = Nothing                         '[累計 量]

        ''' <summary>
        ''' Every field is a value type or a String, and strings cannot be changed in place, so
        ''' editing the copy's fields never changes the source record.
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

    ''' <summary>
    ''' MaxIndex shares the value 2 with Run_CountNo and marks the last style, so a loop from 0 to
    ''' MaxIndex covers all three styles.
    ''' </summary>
    Public Enum NSD_OutItemRunStyle As Integer
        Run_Normal = 0
        Run_DummyItem = 1
        Run_CountNo = 2
        MaxIndex = 2
    End Enum

    Public Enum NSD_OutItemValueStyle As Integer
        Value_ChangeInsideNoToDispValue = 0
        Value_GetLinkData = 1
        Value_NoCount = 2
    End Enum

    ''' <summary>
    ''' Both members equal 0, so they are two names for one value, and turning 0 back into a name
    ''' cannot tell them apart.
    ''' </summary>
    Public Enum TableMaxCount As Integer
        Tbl_PBInfo = 0
        Tbl_Tantousya = 0
    End Enum

    ''' <summary>
    ''' A loop from 0 to MAX_TableCnt visits 14 tables, from Tbl_ServerKanri to Tbl_Denpyou, and
    ''' never reaches Tbl_Unknown at -1.
    ''' </summary>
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
        ''' MaxIndex, DenpyouTableNo and Tbl_Denpyou all equal 13. Adding a table after Tbl_Denpyou
        ''' means raising MaxIndex by hand, and MAX_TableCnt then follows it automatically.
        ''' </summary>
        MaxIndex = 13
        DenpyouTableNo = 13
        ''' <summary>
        ''' 最後のテーブル番号(テーブル数のループの終わり)
        ''' </summary>
        MAX_TableCnt = MaxIndex
    End Enum
End Class

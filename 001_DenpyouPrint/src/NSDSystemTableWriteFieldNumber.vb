Option Explicit On

Partial Public Class NSDSystemTableWrite

#Region "リンク先台帳の項目番号"

    ' リンク定義(Str_LinkFieldNo)が使う項目番号。値はリンク先台帳(Int_LinkTableNo)の項目番号で、
    ' GetTableFieldNameがその番号から項目名を返す。各台帳の番号はNSD_*_TextIndexにある。

    ''' <summary>
    ''' 事業所台帳(TableNo.Tbl_PBInfo、NSDTbl_PBInfo)の項目番号
    ''' </summary>
    Public Class NSD_MTJigyousyo
        ''' <summary>
        ''' Each member takes its value from NSD_PBInfo_TextIndex, so renumbering that enum changes
        ''' these values without an edit here.
        ''' </summary>
        Public Enum FieldNumber
            Int_No = NSD_PBInfo_TextIndex.Txt_No
            ''' <summary>名称</summary>
            Str_Syozaichi = NSD_PBInfo_TextIndex.Txt_Name
            ''' <summary>名前(名称が無いときの代わり)</summary>
            Str_Name = NSD_PBInfo_TextIndex.Txt_PersonalName
            ''' <summary>
            ''' Zip, both address lines and only the first telephone index are exposed; this enum
            ''' has no member for any other telephone field.
            ''' </summary>
            Str_Zip = NSD_PBInfo_TextIndex.Txt_ZipCode
            Str_Jyusyo1 = NSD_PBInfo_TextIndex.Txt_Address_1
            Str_Jyusyo2 = NSD_PBInfo_TextIndex.Txt_Address_2
            Str_Tel = NSD_PBInfo_TextIndex.Txt_Tel_1
        End Enum
    End Class

    ''' <summary>
    ''' 担当者台帳(TableNo.Tbl_Tantousya、NSDTbl_Tantousya)の項目番号
    ''' </summary>
    Public Class NSD_MTCompanyUser
        ''' <summary>
        ''' The person ledger exposes its number, Syozoku and personal-name indices;
        ''' TableIndexNo_GrantTantousya_Index below repeats Txt_No and Txt_PersonalName but not
        ''' Syozoku.
        ''' </summary>
        Public Enum FieldNumber
            Int_No = NSD_Tantousya_TextIndex.Txt_No
            Str_Syozoku = NSD_Tantousya_TextIndex.Txt_Syozoku
            Str_Tantousya_Name = NSD_Tantousya_TextIndex.Txt_PersonalName
        End Enum
    End Class

    ''' <summary>
    ''' 備考台帳(TableNo.Tbl_Bikou、NSDTbl_Bikou)の項目番号
    ''' </summary>
    Public Class NSD_PG_Table_MTDenpyouBikouInfo
        ''' <summary>
        ''' Str_BikouN maps to Txt_ContentsN for N from 1 to 10, so Str_Bikou3 equals Txt_Contents3;
        ''' an eleventh line would need a matching entry in NSD_Bikou_TextIndex.
        ''' </summary>
        Public Enum FieldNumber
            Str_Bikou1 = NSD_Bikou_TextIndex.Txt_Contents1
            Str_Bikou2 = NSD_Bikou_TextIndex.Txt_Contents2
            Str_Bikou3 = NSD_Bikou_TextIndex.Txt_Contents3
            Str_Bikou4 = NSD_Bikou_TextIndex.Txt_Contents4
            Str_Bikou5 = NSD_Bikou_TextIndex.Txt_Contents5
            Str_Bikou6 = NSD_Bikou_TextIndex.Txt_Contents6
            Str_Bikou7 = NSD_Bikou_TextIndex.Txt_Contents7
            Str_Bikou8 = NSD_Bikou_TextIndex.Txt_Contents8
            Str_Bikou9 = NSD_Bikou_TextIndex.Txt_Contents9
            Str_Bikou10 = NSD_Bikou_TextIndex.Txt_Contents10
        End Enum
    End Class

    ''' <summary>
    ''' 車両台帳(TableNo.Tbl_Syaryou、NSDTbl_Syaryou)の項目番号
    ''' </summary>
    Public Class NSD_PG_Table_MTUnpanInfo
        ''' <summary>
        ''' Only the car number and car kind indices of the vehicle ledger are exposed.
        ''' </summary>
        Public Enum FieldNumber
            Str_CarNo = NSD_Syaryou_TextIndex.Txt_SyaryouBangou
            Str_CarKind = NSD_Syaryou_TextIndex.Txt_Syasyu
        End Enum
    End Class

    ''' <summary>
    ''' 事業所台帳(TableNo.Tbl_PBInfo)の項目番号
    ''' </summary>
    Public Enum TableIndexNo_JigyouJyou
        ''' <summary>
        ''' These members equal the matching NSD_MTJigyousyo.FieldNumber members, for example ID
        ''' equals Int_No and Str_Name equals Str_Syozaichi, because both read the same
        ''' NSD_PBInfo_TextIndex entries, so either enum selects the same ledger column.
        ''' </summary>
        ID = NSD_PBInfo_TextIndex.Txt_No
        ''' <summary>名称</summary>
        Str_Name = NSD_PBInfo_TextIndex.Txt_Name
        ''' <summary>名前(名称が無いときの代わり)</summary>
        Str_TR_Name_Ept = NSD_PBInfo_TextIndex.Txt_PersonalName
        Str_Zip = NSD_PBInfo_TextIndex.Txt_ZipCode
        Str_Address1 = NSD_PBInfo_TextIndex.Txt_Address_1
        Str_Address2 = NSD_PBInfo_TextIndex.Txt_Address_2
        Str_Tel = NSD_PBInfo_TextIndex.Txt_Tel_1
    End Enum

    ''' <summary>
    ''' 担当者台帳(TableNo.Tbl_Tantousya)の項目番号
    ''' </summary>
    Public Enum TableIndexNo_GrantTantousya_Index
        ID = NSD_Tantousya_TextIndex.Txt_No
        str_Name = NSD_Tantousya_TextIndex.Txt_PersonalName
    End Enum

    ''' <summary>
    ''' 種類台帳(TableNo.Tbl_Kind)の項目番号
    ''' </summary>
    Public Enum TableIndexNo_HaikiKind
        ''' <summary>
        ''' The kind, packing, waste-name, toxic-substance and disposal-method enums each expose
        ''' only Contents1 and Contents2 of their own ledger.
        ''' </summary>
        Str_Name1 = NSD_Kind_TextIndex.Txt_Contents1
        Str_Name2 = NSD_Kind_TextIndex.Txt_Contents2
    End Enum

    ''' <summary>
    ''' 単位台帳(TableNo.Tbl_Unit)の項目番号
    ''' </summary>
    Public Enum TableIndexNo_Unit
        ''' <summary>
        ''' The unit ledger exposes only its unit-mark index, under the member name Str_TR_Name.
        ''' </summary>
        Str_TR_Name = NSD_Unit_TextIndex.Txt_UnitMark
    End Enum

    ''' <summary>
    ''' 荷姿台帳(TableNo.Tbl_Nisugata)の項目番号
    ''' </summary>
    Public Enum TableIndexNo_HaikiKind_EX
        Str_Nisugata = NSD_Nisugata_TextIndex.Txt_Contents1
        Str_Nisugata2 = NSD_Nisugata_TextIndex.Txt_Contents2
    End Enum

    ''' <summary>
    ''' 廃棄物名称台帳(TableNo.Tbl_HaikibutuName)の項目番号
    ''' </summary>
    Public Enum TableIndexNo_HaikiName
        Str_Name1 = NSD_HaikibutuName_TextIndex.Txt_Contents1
        Str_Name2 = NSD_HaikibutuName_TextIndex.Txt_Contents2
    End Enum

    ''' <summary>
    ''' 有害物質台帳(TableNo.Tbl_ToxicSubstance)の項目番号
    ''' </summary>
    Public Enum TableIndexNo_YuugaiBussitu
        Str_Name1 = NSD_ToxicSubstance_TextIndex.Txt_Contents1
        Str_Name2 = NSD_ToxicSubstance_TextIndex.Txt_Contents2
    End Enum

    ''' <summary>
    ''' 処分方法台帳(TableNo.Tbl_DisposalMethod)の項目番号
    ''' </summary>
    Public Enum TableIndexNo_HaikiSyobunHouhou
        ''' <summary>
        ''' These members are spelled with an extra underscore, Str_Name_1 and Str_Name_2, unlike
        ''' Str_Name1 and Str_Name2 in the other Contents enums, so code naming them must use this
        ''' spelling.
        ''' </summary>
        Str_Name_1 = NSD_DisposalMethod_TextIndex.Txt_Contents1
        Str_Name_2 = NSD_DisposalMethod_TextIndex.Txt_Contents2
    End Enum

#End Region

End Class

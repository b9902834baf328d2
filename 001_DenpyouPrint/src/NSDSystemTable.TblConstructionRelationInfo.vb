Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Partial Public Class NSDSystemTable
    Implements IDisposable

    ''' <summary>
    ''' 産業廃棄物処理委託契約書の関連廃棄物情報
    ''' </summary>
    <XmlRoot("N_Denpyo4")> _
    Partial Public Class NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info
        Implements ICloneable

        '伝票
        '---------------------------------------------------------------------------------------------------------------------------------------------------------
        ''' <summary>発生元伝票区分</summary>
        <XmlElement(ElementName:="DKIND", Order:=0)> _
        Public Int_DenpyouKind As Integer = Mdl_SystemMain.CstIntPub_DStyle_ManifestIndustrialWaste_Construction_Relation_Waste

        ''' <summary>自社伝票番号</summary>
        <XmlElement(ElementName:="JDNO", Order:=1)> _
        Public Str_JisyaDenpyouNo As String

        ''' <summary>交付日付</summary>
        <XmlElement(ElementName:="GDAY", Order:=2)> _
        Public Date_GrantDay As Date

        ''' <summary>交付番号</summary>
        <XmlElement(ElementName:="GNO", Order:=3)> _
        Public Str_GrantNo As String

        ''' <summary>交付担当者CD,RENO</summary>
        <XmlElement(ElementName:="GTNO", Order:=4)> _
        Public Str_GrantTantousya_LinkNo As String

        ''' <summary>交付部署</summary>
        <XmlElement(ElementName:="IWCRWD005", Order:=5)> _
        Public Str_GrantSyozoku As String

        ''' <summary>交付担当者名</summary>
        <XmlElement(ElementName:="TNAME", Order:=6)> _
        Public Str_Tantousya_Name As String


        '自社
        '---------------------------------------------------------------------------------------------------------------------------------------------------------
        ''' <summary>整理番号</summary>
        <XmlElement(ElementName:="RNO", Order:=7)> _
        Public Str_ReferenceNo As String

        ''' <summary>事前協議</summary>
        <XmlElement(ElementName:="IWCRWD008", Order:=8)> _
        Public Str_GrantPriorConsultation As String


        '排出事業者
        '---------------------------------------------------------------------------------------------------------------------------------------------------------
        ''' <summary>排出事業者CD,RENO</summary>
        <XmlElement(ElementName:="IWCRWD009", Order:=9)> _
        Public Str_Entrepreneur_LinkNo As String

        ''' <summary>排出事業者名</summary>
        <XmlElement(ElementName:="GNAME", Order:=10)> _
        Public Str_Entrepreneur_Name As String

        ''' <summary>排出事業者郵便番号</summary>
        <XmlElement(ElementName:="IWCRWD011", Order:=11)> _
        Public Str_Entrepreneur_ZipCode As String

        ''' <summary>排出事業者住所</summary>
        <XmlElement(ElementName:="IWCRWD012", Order:=12)> _
        Public Str_Entrepreneur_Address As String

        ''' <summary>排出事業者名2</summary>
        <XmlElement(ElementName:="IWCRWD013", Order:=13)> _
        Public Str_Entrepreneur_Name2 As String

        ''' <summary>排出事業者電話番号</summary>
        <XmlElement(ElementName:="IWCRWD014", Order:=14)> _
        Public Str_Entrepreneur_TelNo As String


        '事業場
        '---------------------------------------------------------------------------------------------------------------------------------------------------------
        ''' <summary>事業場CD,RENO</summary>
        <XmlElement(ElementName:="IWCRWD015", Order:=15)> _
        Public Str_Office_LinkNo As String

        ''' <summary>事業所名</summary>
        <XmlElement(ElementName:="ONAME", Order:=16)> _
        Public Str_Office_Name As String

        ''' <summary>事業場郵便番号</summary>
        <XmlElement(ElementName:="IWCRWD017", Order:=17)> _
        Public Str_Office_ZipCode As String

        ''' <summary>事業場住所</summary>
        <XmlElement(ElementName:="IWCRWD018", Order:=18)> _
        Public Str_Office_Address As String

        ''' <summary>事業場名2</summary>
        <XmlElement(ElementName:="IWCRWD019", Order:=19)> _
        Public Str_Office_Name2 As String

        ''' <summary>事業場電話番号</summary>
        <XmlElement(ElementName:="IWCRWD020", Order:=20)> _
        Public Str_Office_TelNo As String

        ''' <summary>事業場社員数</summary>
        <XmlElement(ElementName:="IWCRWD021", Order:=21)> _
        Public Int_IndustrialWaste_UnitNo As String


        '廃棄物
        '---------------------------------------------------------------------------------------------------------------------------------------------------------
        ''' <summary>燃え殻(チェックフラグ)</summary>
        <XmlElement(ElementName:="IWCRWD022", Order:=22)> _
        Public Bln_IndustrialWaste_StableType_01 As Boolean

        ''' <summary>燃え殻(入力値)</summary>
        <XmlElement(ElementName:="IWCRWD023", Order:=23)> _
        Public Str_IndustrialWaste_StableType_01_Suu As String


        ''' <summary>すす(チェックフラグ)</summary>
        <XmlElement(ElementName:="IWCRWD024", Order:=24)> _
        Public Bln_IndustrialWaste_StableType_02 As Boolean

        ''' <summary>すす(入力値)</summary>
        <XmlElement(ElementName:="IWCRWD025", Order:=25)> _
        Public Str_IndustrialWaste_StableType_02_Suu As String


        ''' <summary>廃油(チェックフラグ)</summary>
        <XmlElement(ElementName:="IWCRWD026", Order:=26)> _
        Public Bln_IndustrialWaste_StableType_03 As Boolean

        ''' <summary>廃油(入力値)</summary>
        <XmlElement(ElementName:="IWCRWD027", Order:=27)> _
        Public Str_IndustrialWaste_StableType_03_Suu As String


        ''' <summary>廃酸(チェックフラグ)</summary>
        <XmlElement(ElementName:="IWCRWD028", Order:=28)> _
        Public Bln_IndustrialWaste_StableType_04 As Boolean

        ''' <summary>廃酸(入力値)</summary>
        <XmlElement(ElementName:="IWCRWD029", Order:=29)> _
        Public Str_IndustrialWaste_StableType_04_Suu As String


        ''' <summary>廃アルカリ(チェックフラグ)</summary>
        <XmlElement(ElementName:="IWCRWD030", Order:=30)> _
        Public Bln_IndustrialWaste_StableType_05 As Boolean

        ''' <summary>廃アルカリ(入力値)</summary>
        <XmlElement(ElementName:="IWCRWD031", Order:=31)> _
        Public Str_IndustrialWaste_StableType_05_Suu As String


        ''' <summary>廃プラスチック類(チェックフラグ)</summary>
        <XmlElement(ElementName:="IWCRWD032", Order:=32)> _
        Public Bln_IndustrialWaste_StableType_06 As Boolean

        ''' <summary>廃プラスチック類(入力値)</summary>
        <XmlElement(ElementName:="IWCRWD033", Order:=33)> _
        Public Str_IndustrialWaste_StableType_06_Suu As String


        ''' <summary>紙くず(チェックフラグ)</summary>
        <XmlElement(ElementName:="IWCRWD034", Order:=34)> _
        Public Bln_IndustrialWaste_StableType_07 As Boolean

        ''' <summary>紙くず(入力値)</summary>
        <XmlElement(ElementName:="IWCRWD035", Order:=35)> _
        Public Str_IndustrialWaste_StableType_07_Suu As String


        ''' <summary>木くず(チェックフラグ)</summary>
        <XmlElement(ElementName:="IWCRWD036", Order:=36)> _
        Public Bln_IndustrialWaste_StableType_08 As Boolean

        ''' <summary>木くず(入力値)</summary>
        <XmlElement(ElementName:="IWCRWD037", Order:=37)> _
        Public Str_IndustrialWaste_StableType_08_Suu As String


        ''' <summary>繊維くず(チェックフラグ)</summary>
        <XmlElement(ElementName:="IWCRWD038", Order:=38)> _
        Public Bln_IndustrialWaste_StableType_09 As Boolean

        ''' <summary>繊維くず(廃棄物名)</summary>
        <XmlElement(ElementName:="IWCRWD039", Order:=39)> _
        Public Str_IndustrialWaste_StableType_09_Name As String

        ''' <summary>繊維くず(入力値)</summary>
        <XmlElement(ElementName:="IWCRWD040", Order:=40)> _
        Public Str_IndustrialWaste_StableType_09_Suu As String


        ''' <summary>動植物性残さ(チェックフラグ)</summary>
        <XmlElement(ElementName:="IWCRWD041", Order:=41)> _
        Public Bln_IndustrialWaste_StableType_10 As Boolean

        ''' <summary>動植物性残さ(廃棄物名)</summary>
        <XmlElement(ElementName:="IWCRWD042", Order:=42)> _
        Public Str_IndustrialWaste_StableType_10_Name As String

        ''' <summary>動植物性残さ(入力値)</summary>
        <XmlElement(ElementName:="IWCRWD043", Order:=43)> _
        Public Str_IndustrialWaste_StableType_10_Suu As String


        ''' <summary>動物系固形不要物(チェックフラグ)</summary>
        <XmlElement(ElementName:="IWCRWD044", Order:=44)> _
        Public Bln_IndustrialWaste_StableType_11 As Boolean

        ''' <summary>動物系固形不要物(廃棄物名)</summary>
        <XmlElement(ElementName:="IWCRWD045", Order:=45)> _
        Public Str_IndustrialWaste_StableType_11_Name As String

        ''' <summary>動物系固形不要物(入力値)</summary>
        <XmlElement(ElementName:="IWCRWD046", Order:=46)> _
        Public Str_IndustrialWaste_StableType_11_Suu As String


        ''' <summary>ゴムくず(チェックフラグ)</summary>
        <XmlElement(ElementName:="IWCRWD047", Order:=47)> _
        Public Bln_IndustrialWaste_StableType_12 As Boolean

        ''' <summary>ゴムくず(廃棄物名)</summary>
        <XmlElement(ElementName:="IWCRWD048", Order:=48)> _
        Public Str_IndustrialWaste_StableType_12_Name As String

        ''' <summary>ゴムくず(入力値)</summary>
        <XmlElement(ElementName:="IWCRWD049", Order:=49)> _
        Public Str_IndustrialWaste_StableType_12_Suu As String


        ''' <summary>金属くず(チェックフラグ)</summary>
        <XmlElement(ElementName:="IWCRWD050", Order:=50)> _
        Public Bln_IndustrialWaste_ManagedType_11 As Boolean

        ''' <summary>金属くず(入力値)</summary>
        <XmlElement(ElementName:="IWCRWD051", Order:=51)> _
        Public Str_IndustrialWaste_ManagedType_11_Suu As String


        ''' <summary>ガラスくず,陶磁器くず及び耐火物くず(チェックフラグ)</summary>
        <XmlElement(ElementName:="IWCRWD052", Order:=52)> _
        Public Bln_IndustrialWaste_ManagedType_12 As Boolean

        ''' <summary>ガラスくず,陶磁器くず及び耐火物くず(入力値)</summary>
        <XmlElement(ElementName:="IWCRWD053", Order:=53)> _
        Public Str_IndustrialWaste_ManagedType_12_Suu As String


        ''' <summary>鉱さい(チェックフラグ)</summary>
        <XmlElement(ElementName:="IWCRWD054", Order:=54)> _
        Public Bln_IndustrialWaste_ManagedType_13 As Boolean

        ''' <summary>鉱さい(入力値)</summary>
        <XmlElement(ElementName:="IWCRWD055", Order:=55)> _
        Public Str_IndustrialWaste_ManagedType_13_Suu As String


        ''' <summary>がれき類(チェックフラグ)</summary>
        <XmlElement(ElementName:="IWCRWD056", Order:=56)> _
        Public Bln_IndustrialWaste_ManagedType_14 As Boolean

        ''' <summary>がれき類(入力値)</summary>
        <XmlElement(ElementName:="IWCRWD057", Order:=57)> _
        Public Str_IndustrialWaste_ManagedType_14_Suu As String


        ''' <summary>ばいじん(チェックフラグ)</summary>
        <XmlElement(ElementName:="IWCRWD058", Order:=58)> _
        Public Bln_IndustrialWaste_ManagedType_15 As Boolean

        ''' <summary>ばいじん(入力値)</summary>
        <XmlElement(ElementName:="IWCRWD059", Order:=59)> _
        Public Str_IndustrialWaste_ManagedType_15_Suu As String


        ''' <summary>汚泥(チェックフラグ)</summary>
        <XmlElement(ElementName:="IWCRWD060", Order:=60)> _
        Public Bln_IndustrialWaste_ManagedType_16 As Boolean

        ''' <summary>汚泥(入力値)</summary>
        <XmlElement(ElementName:="IWCRWD061", Order:=61)> _
        Public Str_IndustrialWaste_ManagedType_16_Suu As String


        ''' <summary>ムース状の汚泥(チェックフラグ)</summary>
        <XmlElement(ElementName:="IWCRWD062", Order:=62)> _
        Public Bln_IndustrialWaste_ManagedType_17 As Boolean

        ''' <summary>ムース状の汚泥(入力値)</summary>
        <XmlElement(ElementName:="IWCRWD063", Order:=63)> _
        Public Str_IndustrialWaste_ManagedType_17_Suu As String


        ''' <summary>上記を除くもの(チェックフラグ)</summary>
        <XmlElement(ElementName:="IWCRWD064", Order:=64)> _
        Public Bln_IndustrialWaste_ManagedType_18 As Boolean

        ''' <summary>上記を除くもの(廃棄物名)</summary>
        <XmlElement(ElementName:="IWCRWD065", Order:=65)> _
        Public Str_IndustrialWaste_ManagedType_18_Name As String

        ''' <summary>上記を除くもの(入力値)</summary>
        <XmlElement(ElementName:="IWCRWD066", Order:=66)> _
        Public Str_IndustrialWaste_ManagedType_18_Suu As String


        ''' <summary>特別管理産業廃棄物(チェックフラグ)</summary>
        <XmlElement(ElementName:="IWCRWD067", Order:=67)> _
        Public Bln_IndustrialWaste_ManagedType_19 As Boolean

        ''' <summary>特別管理産業廃棄物(廃棄物名)</summary>
        <XmlElement(ElementName:="IWCRWD068", Order:=68)> _
        Public Str_IndustrialWaste_ManagedType_19_Name As String

        ''' <summary>特別管理産業廃棄物(入力値)</summary>
        <XmlElement(ElementName:="IWCRWD069", Order:=69)> _
        Public Str_IndustrialWaste_ManagedType_19_Suu As String


        ''' <summary>合計(チェックフラグ)</summary>
        <XmlElement(ElementName:="IWCRWD070", Order:=70)> _
        Public Bln_IndustrialWaste_ManagedType_20 As Boolean

        ''' <summary>合計(廃棄物名)</summary>
        <XmlElement(ElementName:="IWCRWD071", Order:=71)> _
        Public Str_IndustrialWaste_ManagedType_20_Name As String

        ''' <summary>合計(入力値)</summary>
        <XmlElement(ElementName:="IWCRWD072", Order:=72)> _
        Public Str_IndustrialWaste_ManagedType_20_Suu As String


        ''' <summary>廃棄物処理予定量m3/年</summary>
        <XmlElement(ElementName:="IWCRWD073", Order:=73)> _
        Public Str_IndustrialWaste_ManagedType_Total_Suu As String

        '高速化対応、Contract_DenpyouData(_Ctrl)クラスから新設▼
        '------ココカラ ---------------->
        ''' <summary>産業廃棄物区分(その他)(廃石綿等)</summary>
        ''' <remarks>LNo:001 Contract_DenpyouData</remarks>
        <XmlElement(ElementName:="IWCRWD074", Order:=74)> _
        Public Bln_IndustrialWaste_ManagesSpecially_21 As Boolean

        ''' <summary>産業廃棄物区分(その他)(数量)(廃石綿等)</summary>
        ''' <remarks>LNo:001 Contract_DenpyouData</remarks>
        <XmlElement(ElementName:="IWCRWD075", Order:=75)> _
        Public Str_IndustrialWaste_ManagesSpecially_21_Suu As String
        '------ココカラ ---------------->
        ''' <summary>産業廃棄物区分(その他)(チェック)(PCB汚染物)</summary>
        ''' <remarks>LNo:001 Contract_DenpyouData</remarks>
        <XmlElement(ElementName:="IWCRWD076", Order:=76)> _
        Public Bln_IndustrialWaste_ManagesSpecially_22 As Boolean
        ''' <summary>産業廃棄物区分(その他)(PCB汚染物)</summary>
        ''' <remarks>LNo:001 Contract_DenpyouData</remarks>
        <XmlElement(ElementName:="IWCRWD077", Order:=77)> _
        Public Str_IndustrialWaste_ManagesSpecially_22_Name As String
        ''' <summary>産業廃棄物区分(その他)(数量)(PCB汚染物)</summary>
        ''' <remarks>LNo:001 Contract_DenpyouData</remarks>
        <XmlElement(ElementName:="IWCRWD078", Order:=78)> _
        Public Str_IndustrialWaste_ManagesSpecially_22_Suu As String
        '------ココカラ ---------------->
        ''' <summary>産業廃棄物区分(その他)(チェック)(PCB処理物)</summary>
        ''' <remarks>LNo:001 Contract_DenpyouData</remarks>
        <XmlElement(ElementName:="IWCRWD079", Order:=79)> _
        Public Bln_IndustrialWaste_ManagesSpecially_23 As Boolean
        ''' <summary>産業廃棄物区分(その他)(PCB処理物)</summary>
        ''' <remarks>LNo:001 Contract_DenpyouData</remarks>
        <XmlElement(ElementName:="IWCRWD080", Order:=80)> _
        Public Str_IndustrialWaste_ManagesSpecially_23_Name As String
        ''' <summary>産業廃棄物区分(その他)(数量)(PCB処理物)</summary>
        ''' <remarks>LNo:001 Contract_DenpyouData</remarks>
        <XmlElement(ElementName:="IWCRWD081", Order:=81)> _
        Public Str_IndustrialWaste_ManagesSpecially_23_Suu As String
        '------ココカラ ---------------->
        ''' <summary>産業廃棄物区分(その他)(チェック)(廃PCB等)</summary>
        ''' <remarks>LNo:001 Contract_DenpyouData</remarks>
        <XmlElement(ElementName:="IWCRWD082", Order:=82)> _
        Public Bln_IndustrialWaste_ManagesSpecially_24 As Boolean
        ''' <summary>産業廃棄物区分(その他)(廃PCB等)</summary>
        ''' <remarks>LNo:001 Contract_DenpyouData</remarks>
        <XmlElement(ElementName:="IWCRWD083", Order:=83)> _
        Public Str_IndustrialWaste_ManagesSpecially_24_Name As String
        ''' <summary>産業廃棄物区分(その他)(数量)(廃PCB等)</summary>
        ''' <remarks>LNo:001 Contract_DenpyouData</remarks>
        <XmlElement(ElementName:="IWCRWD084", Order:=84)> _
        Public Str_IndustrialWaste_ManagesSpecially_24_Suu As String
        '------ココカラ ---------------->
        ''' <summary>産業廃棄物区分(その他)(チェック)(特定有害産業廃棄物)</summary>
        ''' <remarks>LNo:001 Contract_DenpyouData</remarks>
        <XmlElement(ElementName:="IWCRWD085", Order:=85)> _
        Public Bln_IndustrialWaste_ManagesSpecially_25 As Boolean
        ''' <summary>産業廃棄物区分(その他)(特定有害産業廃棄物)</summary>
        ''' <remarks>LNo:001 Contract_DenpyouData</remarks>
        <XmlElement(ElementName:="IWCRWD086", Order:=86)> _
        Public Str_IndustrialWaste_ManagesSpecially_25_Name As String
        ''' <summary>産業廃棄物区分(その他)(数量)(特定有害産業廃棄物)</summary>
        ''' <remarks>LNo:001 Contract_DenpyouData</remarks>
        <XmlElement(ElementName:="IWCRWD087", Order:=87)> _
        Public Str_IndustrialWaste_ManagesSpecially_25_Suu As String
        '------ココカラ ---------------->
        ''' <summary>産業廃棄物区分(その他)(チェック)(発生時から含水率95%を超える)</summary>
        ''' <remarks>LNo:001 Contract_DenpyouData</remarks>
        <XmlElement(ElementName:="IWCRWD088", Order:=88)> _
        Public Bln_IndustrialWaste_ManagesSpecially_26 As Boolean
        ''' <summary>産業廃棄物区分(その他)(発生時から含水率95%を超える)</summary>
        ''' <remarks>LNo:001 Contract_DenpyouData</remarks>
        <XmlElement(ElementName:="IWCRWD089", Order:=89)> _
        Public Str_IndustrialWaste_ManagesSpecially_26_Name As String
        ''' <summary>産業廃棄物区分(その他)(数量)(発生時から含水率95%を超える)</summary>
        ''' <remarks>LNo:001 Contract_DenpyouData</remarks>
        <XmlElement(ElementName:="IWCRWD090", Order:=90)> _
        Public Str_IndustrialWaste_ManagesSpecially_26_Suu As String
        '高速化対応、Contract_DenpyouData(_Ctrl)クラスから新設▲

        '直接搬入
        '---------------------------------------------------------------------------------------------------------------------------------------------------------
        ''' <summary>キャッシュコンテナ</summary>
        <XmlElement(ElementName:="IWCRWD091", Order:=91)> _
        Public Bln_IndustrialWaste_Form_1 As Boolean

        ''' <summary>コンテナ(10平方メートル超)</summary>
        <XmlElement(ElementName:="IWCRWD092", Order:=92)> _
        Public Bln_IndustrialWaste_Form_2 As Boolean

        ''' <summary>コンテナ(10平方メートル以下)</summary>
        <XmlElement(ElementName:="IWCRWD093", Order:=93)> _
        Public Bln_IndustrialWaste_Form_3 As Boolean

        ''' <summary>バルク車</summary>
        <XmlElement(ElementName:="IWCRWD094", Order:=94)> _
        Public Bln_IndustrialWaste_Form_4 As Boolean

        ''' <summary>バルク車</summary>
        <XmlElement(ElementName:="IWCRWD095", Order:=95)> _
        Public Str_IndustrialWaste_Form_4_Name As String

        ''' <summary>タンク車(10ｍ3超)</summary>
        <XmlElement(ElementName:="IWCRWD096", Order:=96)> _
        Public Bln_IndustrialWaste_Form_5 As Boolean

        ''' <summary>タンク車(10ｍ3超)</summary>
        <XmlElement(ElementName:="IWCRWD097", Order:=97)> _
        Public Str_IndustrialWaste_Form_5_Name As String

        ''' <summary>タンク車(10ｍ3以下)</summary>
        <XmlElement(ElementName:="IWCRWD098", Order:=98)> _
        Public Bln_IndustrialWaste_Form_6 As Boolean

        ''' <summary>タンク車(10ｍ3以下)</summary>
        <XmlElement(ElementName:="IWCRWD099", Order:=99)> _
        Public Str_IndustrialWaste_Form_6_Name As String

        ''' <summary>液状輸送</summary>
        <XmlElement(ElementName:="IWCRWD100", Order:=100)> _
        Public Bln_IndustrialWaste_Form_7 As Boolean

        ''' <summary>液状輸送</summary>
        <XmlElement(ElementName:="IWCRWD101", Order:=101)> _
        Public Str_IndustrialWaste_Form_7_Name As String

        ''' <summary>中継輸送</summary>
        ''' <summary>法令によるもの</summary>
        <XmlElement(ElementName:="IWCRWD102", Order:=102)> _
        Public Bln_IndustrialWaste_Nisugata_1 As Boolean

        ''' <summary>中継輸送</summary>
        ''' <summary>積み替えのためのもの</summary>
        <XmlElement(ElementName:="IWCRWD103", Order:=103)> _
        Public Bln_IndustrialWaste_Nisugata_2 As Boolean

        ''' <summary>中継輸送</summary>
        ''' <summary>長距離輸送にかかるもの</summary>
        <XmlElement(ElementName:="IWCRWD104", Order:=104)> _
        Public Bln_IndustrialWaste_Nisugata_3 As Boolean

        ''' <summary>中継輸送</summary>
        ''' <summary>貿易に伴うもの</summary>
        <XmlElement(ElementName:="IWCRWD105", Order:=105)> _
        Public Bln_IndustrialWaste_Nisugata_4 As Boolean

        ''' <summary>中継輸送</summary>
        ''' <summary>航空法によるもの</summary>
        <XmlElement(ElementName:="IWCRWD106", Order:=106)> _
        Public Bln_IndustrialWaste_Nisugata_5 As Boolean
        ''' <summary>中継輸送</summary>
        ''' <summary>航空法によるもの</summary>
        <XmlElement(ElementName:="IWCRWD107", Order:=107)> _
        Public Str_IndustrialWaste_Nisugata_5_Name As String

        ''' <summary>中継輸送</summary>
        ''' <summary>他の広域関係もの</summary>
        <XmlElement(ElementName:="IWCRWD108", Order:=108)> _
        Public Bln_IndustrialWaste_Nisugata_6 As Boolean
        ''' <summary>中継輸送</summary>
        ''' <summary>他の広域関係もの</summary>
        <XmlElement(ElementName:="IWCRWD109", Order:=109)> _
        Public Str_IndustrialWaste_Nisugata_6_Name As String

        ''' <summary>中継輸送</summary>
        ''' <summary>その他</summary>
        <XmlElement(ElementName:="IWCRWD110", Order:=110)> _
        Public Bln_IndustrialWaste_Nisugata_7 As Boolean
        ''' <summary>中継輸送</summary>
        ''' <summary>その他</summary>
        <XmlElement(ElementName:="IWCRWD111", Order:=111)> _
        Public Str_IndustrialWaste_Nisugata_7_Name As String


        '中間処理


        ''' <summary>運搬受託者等(1) 氏名または名称</summary>
        <XmlElement(ElementName:="IWCRWD112", Order:=112)> _
        Public Bln_IntermediateTreatmentIndustrialWaste_Name_Syasen As Boolean

        ''' <summary>運搬受託者等(1) 氏名または名称</summary>
        <XmlElement(ElementName:="IWCRWD113", Order:=113)> _
        Public Str_IntermediateTreatmentIndustrialWaste_Name As String

        ''' <summary>運搬受託者等(1) 氏名または名称(登録番号)</summary>
        <XmlElement(ElementName:="IWCRWD114", Order:=114)> _
        Public Int_IntermediateTreatmentIndustrialWaste_No As Integer


        '運搬受託者(2)（処分）に連続しない場合


        ''' <summary>最終処分が行われる場所(二次上受託者CD,RENO)</summary>
        <XmlElement(ElementName:="IWCRWD115", Order:=115)> _
        Public Str_PlaceFinalDisposal_Name_LinkNo As String

        ''' <summary>最終処分が行われる場所</summary>
        <XmlElement(ElementName:="IWCRWD116", Order:=116)> _
        Public Str_PlaceFinalDisposal_Name As String

        ''' <summary>最終処分が行われる場所(登録番号)</summary>
        <XmlElement(ElementName:="IWCRWD117", Order:=117)> _
        Public Int_PlaceFinalDisposal_No As Integer


        '運搬受託者(1)


        ''' <summary>運搬受託者(1)\CD,RENO</summary>
        <XmlElement(ElementName:="IWCRWD118", Order:=118)> _
        Public Str_ConveyanceTrustee_1_Code_LinkNo As String

        ''' <summary>運搬受託者(1)\郵便番号</summary>
        <XmlElement(ElementName:="IWCRWD119", Order:=119)> _
        Public Str_ConveyanceTrustee_1_ZipCode As String

        ''' <summary>運搬受託者(1)\住所</summary>
        <XmlElement(ElementName:="IWCRWD120", Order:=120)> _
        Public Str_ConveyanceTrustee_1_Address As String

        ''' <summary>運搬受託者(1)\氏名または名称</summary>
        <XmlElement(ElementName:="IWCRWD121", Order:=121)> _
        Public Str_ConveyanceTrustee_1_Name As String

        ''' <summary>運搬受託者(1)\電話番号</summary>
        <XmlElement(ElementName:="IWCRWD122", Order:=122)> _
        Public Str_ConveyanceTrustee_1_Tel As String

        ''' <summary>運搬受託者(1)\登録番号</summary>
        <XmlElement(ElementName:="IWCRWD123", Order:=123)> _
        Public Int_ConveyanceTrustee_1_No As Integer

        ''' <summary>運搬受託者(1)\車両番号</summary>
        <XmlElement(ElementName:="IWCRWD124", Order:=124)> _
        Public Str_ConveyanceTrustee_1_CarNo As String

        ''' <summary>運搬受託者(1)\車種</summary>
        <XmlElement(ElementName:="IWCRWD125", Order:=125)> _
        Public Str_ConveyanceTrustee_1_CarKind As String

        ''' <summary>運搬受託者(1)\氏名(1)</summary>
        <XmlElement(ElementName:="IWCRWD126", Order:=126)> _
        Public Str_ConveyanceTrustee_1_Name1 As String

        ''' <summary>運搬受託者(1)\氏名(2)</summary>
        <XmlElement(ElementName:="IWCRWD127", Order:=127)> _
        Public Str_ConveyanceTrustee_1_Name2 As String

        ''' <summary>運搬受託者(1)\日付</summary>
        <XmlElement(ElementName:="IWCRWD128", Order:=128)> _
        Public Date_ConveyanceTrustee_1_Day As Date

        '運搬受託者(2)


        ''' <summary>運搬受託者(2)\運搬受託者と同じ法人の同一事業場</summary>
        <XmlElement(ElementName:="IWCRWD129", Order:=129)> _
        Public Bln_ConveyanceTrustee_2_Code_Syasen As Boolean

        ''' <summary>運搬受託者(2)\CD,RENO</summary>
        <XmlElement(ElementName:="IWCRWD130", Order:=130)> _
        Public Str_ConveyanceTrustee_2_Code_LinkNo As String

        ''' <summary>運搬受託者(2)\郵便番号</summary>
        <XmlElement(ElementName:="IWCRWD131", Order:=131)> _
        Public Str_ConveyanceTrustee_2_ZipCode As String

        ''' <summary>運搬受託者(2)\住所</summary>
        <XmlElement(ElementName:="IWCRWD132", Order:=132)> _
        Public Str_ConveyanceTrustee_2_Address As String

        ''' <summary>運搬受託者(2)\氏名または名称</summary>
        <XmlElement(ElementName:="IWCRWD133", Order:=133)> _
        Public Str_ConveyanceTrustee_2_Name As String

        ''' <summary>運搬受託者(2)\電話番号</summary>
        <XmlElement(ElementName:="IWCRWD134", Order:=134)> _
        Public Str_ConveyanceTrustee_2_Tel As String

        ''' <summary>運搬受託者(2)\登録番号</summary>
        <XmlElement(ElementName:="IWCRWD135", Order:=135)> _
        Public Int_ConveyanceTrustee_2_No As Integer

        ''' <summary>運搬受託者(2)\車両番号</summary>
        <XmlElement(ElementName:="IWCRWD136", Order:=136)> _
        Public Str_ConveyanceTrustee_2_CarNo As String

        ''' <summary>運搬受託者(2)\車種</summary>
        <XmlElement(ElementName:="IWCRWD137", Order:=137)> _
        Public Str_ConveyanceTrustee_2_CarKind As String

        ''' <summary>運搬受託者(2)\氏名(1)</summary>
        <XmlElement(ElementName:="IWCRWD138", Order:=138)> _
        Public Str_ConveyanceTrustee_2_Name1 As String

        ''' <summary>運搬受託者(2)\氏名(2)</summary>
        <XmlElement(ElementName:="IWCRWD139", Order:=139)> _
        Public Str_ConveyanceTrustee_2_Name2 As String

        ''' <summary>運搬受託者(2)\日付</summary>
        <XmlElement(ElementName:="IWCRWD140", Order:=140)> _
        Public Date_ConveyanceTrustee_2_Day As Date


        '受託者(2)の事業所


        ''' <summary>運搬受託者(2)の事業所\CD,RENO</summary>
        <XmlElement(ElementName:="IWCRWD141", Order:=141)> _
        Public Str_ConveyanceTrustee_Office_LinkNo As String

        ''' <summary>運搬受託者(2)の事業所\郵便番号</summary>
        <XmlElement(ElementName:="IWCRWD142", Order:=142)> _
        Public Str_ConveyanceTrustee_Office_ZipCode As String

        ''' <summary>運搬受託者(2)の事業所\住所</summary>
        <XmlElement(ElementName:="IWCRWD143", Order:=143)> _
        Public Str_ConveyanceTrustee_Office_Address As String

        ''' <summary>運搬受託者(2)の事業所\氏名または名称</summary>
        <XmlElement(ElementName:="IWCRWD144", Order:=144)> _
        Public Str_ConveyanceTrustee_Office_Name As String

        ''' <summary>運搬受託者(2)の事業所\電話番号</summary>
        <XmlElement(ElementName:="IWCRWD145", Order:=145)> _
        Public Str_ConveyanceTrustee_Office_Tel As String


        ''' <summary>運搬受託者(2)の事業所\中間処理の場所\1.中間処理施設設置場所に該当</summary>
        <XmlElement(ElementName:="IWCRWD146", Order:=146)> _
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_1 As Boolean

        ''' <summary>運搬受託者(2)の事業所\中間処理の場所\2.積替え保管の場所</summary>
        <XmlElement(ElementName:="IWCRWD147", Order:=147)> _
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_2 As Boolean

        ''' <summary>運搬受託者(2)の事業所\中間処理の場所\3.処分場所</summary>
        <XmlElement(ElementName:="IWCRWD148", Order:=148)> _
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_3 As Boolean

        ''' <summary>運搬受託者(2)の事業所\中間処理の場所\4.域外保管の場所</summary>
        <XmlElement(ElementName:="IWCRWD149", Order:=149)> _
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_4 As Boolean

        ''' <summary>運搬受託者(2)の事業所\中間処理の場所\4.域外保管の場所</summary>
        <XmlElement(ElementName:="IWCRWD150", Order:=150)> _
        Public Str_ConveyanceTrustee_Office_IntermediateTreatment_4_Name As String

        ''' <summary>運搬受託者(2)の事業所\中間処理の場所\5.再生の場所</summary>
        <XmlElement(ElementName:="IWCRWD151", Order:=151)> _
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_5 As Boolean

        ''' <summary>運搬受託者(2)の事業所\中間処理の場所\5.再生の場所</summary>
        <XmlElement(ElementName:="IWCRWD152", Order:=152)> _
        Public Str_ConveyanceTrustee_Office_IntermediateTreatment_5_Name As String

        ''' <summary>運搬受託者(2)の事業所\中間処理の場所\6.域外再生の場所</summary>
        <XmlElement(ElementName:="IWCRWD153", Order:=153)> _
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_6 As Boolean

        ''' <summary>運搬受託者(2)の事業所\中間処理の場所\6.域外再生の場所</summary>
        <XmlElement(ElementName:="IWCRWD154", Order:=154)> _
        Public Str_ConveyanceTrustee_Office_IntermediateTreatment_6_Name As String

        ''' <summary>運搬受託者(2)の事業所\中間処理の場所\その他</summary>
        <XmlElement(ElementName:="IWCRWD155", Order:=155)> _
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_7 As Boolean

        ''' <summary>運搬受託者(2)の事業所\中間処理の場所\その他</summary>
        <XmlElement(ElementName:="IWCRWD156", Order:=156)> _
        Public Str_ConveyanceTrustee_Office_IntermediateTreatment_7_Name As String

        ''' <summary>運搬受託者(2)の事業所\中間処理の場所\運搬受託者(1)に記載</summary>
        <XmlElement(ElementName:="IWCRWD157", Order:=157)> _
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_8 As Boolean

        ''' <summary>運搬受託者(2)の事業所\中間処理の場所\運搬受託者(1)に記載</summary>
        <XmlElement(ElementName:="IWCRWD158", Order:=158)> _
        Public Str_ConveyanceTrustee_Office_IntermediateTreatment_8_Name As String

        ''' <summary>運搬受託者(2)の事業所\最終処分の場所\陸上処分</summary>
        <XmlElement(ElementName:="IWCRWD159", Order:=159)> _
        Public Bln_ConveyanceTrustee_Office_FinalDisposal_1 As Boolean

        ''' <summary>運搬受託者(2)の事業所\最終処分の場所\海洋投棄</summary>
        <XmlElement(ElementName:="IWCRWD160", Order:=160)> _
        Public Bln_ConveyanceTrustee_Office_FinalDisposal_2 As Boolean

        ''' <summary>運搬受託者(2)の事業所\最終処分の場所\海洋施設(管理型)に該当</summary>
        <XmlElement(ElementName:="IWCRWD161", Order:=161)> _
        Public Bln_ConveyanceTrustee_Office_FinalDisposal_3 As Boolean


        '処分受託者(1)


        ''' <summary>処分受託者(1)\CD,RENO</summary>
        <XmlElement(ElementName:="IWCRWD162", Order:=162)> _
        Public Str_DisposalTrustee_LinkNo As String

        ''' <summary>処分受託者(1)\郵便番号</summary>
        <XmlElement(ElementName:="IWCRWD163", Order:=163)> _
        Public Str_DisposalTrustee_ZipCode As String

        ''' <summary>処分受託者(1)\住所</summary>
        <XmlElement(ElementName:="IWCRWD164", Order:=164)> _
        Public Str_DisposalTrustee_Address As String

        ''' <summary>処分受託者(1)\氏名または名称</summary>
        <XmlElement(ElementName:="IWCRWD165", Order:=165)> _
        Public Str_DisposalTrustee_Name As String

        ''' <summary>処分受託者(1)\電話番号</summary>
        <XmlElement(ElementName:="IWCRWD166", Order:=166)> _
        Public Str_DisposalTrustee_Tel As String


        '処分受託者(2)


        ''' <summary>処分受託者(2)\運搬受託者(2)事業所と同じ</summary>
        <XmlElement(ElementName:="IWCRWD167", Order:=167)> _
        Public Bln_Transshipment_Syasen As Boolean

        ''' <summary>処分受託者(2)\CD,RENO</summary>
        <XmlElement(ElementName:="IWCRWD168", Order:=168)> _
        Public Str_Transshipment_LinkNo As String

        ''' <summary>処分受託者(2)\郵便番号</summary>
        <XmlElement(ElementName:="IWCRWD169", Order:=169)> _
        Public Str_Transshipment_ZipCode As String

        ''' <summary>処分受託者(2)\住所</summary>
        <XmlElement(ElementName:="IWCRWD170", Order:=170)> _
        Public Str_Transshipment_Address As String

        ''' <summary>処分受託者(2)\電話番号</summary>
        <XmlElement(ElementName:="IWCRWD171", Order:=171)> _
        Public Str_Transshipment_Tel As String

        ''' <summary>処分受託者(2)\登録番号</summary>
        <XmlElement(ElementName:="IWCRWD172", Order:=172)> _
        Public Int_Transshipment_No As Integer

        ''' <summary>処分受託者(2)\数量</summary>
        <XmlElement(ElementName:="IWCRWD173", Order:=173)> _
        Public Str_Transshipment_Suu As String

        ''' <summary>処分受託者(2)\処理能力</summary>
        <XmlElement(ElementName:="IWCRWD174", Order:=174)> _
        Public Int_Transshipment_UnitNo As Integer


        '委託契約締結年月日


        ''' <summary>委託契約締結年月日(1) 排出事業者\氏名</summary>
        <XmlElement(ElementName:="IWCRWD175", Order:=175)> _
        Public Str_CommissionOfDisposal_1_Name1 As String

        ''' <summary>委託契約締結年月日(1) 排出事業者\(法人にあっては名称及び代表者)</summary>
        <XmlElement(ElementName:="IWCRWD176", Order:=176)> _
        Public Str_CommissionOfDisposal_1_Name2 As String

        ''' <summary>委託契約締結年月日(1) 排出事業者\日付</summary>
        <XmlElement(ElementName:="IWCRWD177", Order:=177)> _
        Public Date_CommissionOfDisposal_1_Date As Date

        ''' <summary>委託契約締結年月日(2) 運搬受託者(1)\氏名</summary>
        <XmlElement(ElementName:="IWCRWD178", Order:=178)> _
        Public Str_CommissionOfDisposal_2_Name1 As String

        ''' <summary>委託契約締結年月日(2) 運搬受託者(1)\(法人にあっては名称及び代表者)</summary>
        <XmlElement(ElementName:="IWCRWD179", Order:=179)> _
        Public Str_CommissionOfDisposal_2_Name2 As String

        ''' <summary>委託契約締結年月日(2) 運搬受託者(1)\日付</summary>
        <XmlElement(ElementName:="IWCRWD180", Order:=180)> _
        Public Date_CommissionOfDisposal_2_Date As Date

        '運搬受託者(2)\中間処理の場所\中間処理の場所欄 の 区分 日付
        ''' <summary>運搬受託者(2)\中間処理の場所\最終処分を行う日付 区分 日付</summary>
        <XmlElement(ElementName:="IWCRWD181", Order:=181)> _
        Public Date_ConveyanceTrustee_Office_FinalDisposal_Day As Date

        ''' <summary>運搬受託者(2)\中間処理の場所\最終処分の場所氏名</summary>
        <XmlElement(ElementName:="IWCRWD182", Order:=182)> _
        Public Str_ConveyanceTrustee_Office_FinalDisposal_Name As String

        ''' <summary>運搬受託者(2)\中間処理の場所\最終処分の場所(番号)</summary>
        <XmlElement(ElementName:="IWCRWD183", Order:=183)> _
        Public Str_ConveyanceTrustee_Office_FinalDisposal_LinkNo As String

        ''' <summary>運搬受託者(2)\中間処理の場所\最終処分の場所住所１</summary>
        <XmlElement(ElementName:="IWCRWD184", Order:=184)> _
        Public Str_ConveyanceTrustee_Office_FinalDisposal_Address1 As String

        ''' <summary>運搬受託者(2)\中間処理の場所\最終処分の場所住所２</summary>
        <XmlElement(ElementName:="IWCRWD185", Order:=185)> _
        Public Str_ConveyanceTrustee_Office_FinalDisposal_Address2 As String


        '備考


        <XmlElement(ElementName:="IWCRWD186", Order:=186)> _
        Public Str_Bikou_1 As String

        ''' <summary>
        ''' Second of ten free-text remark lines, each written as its own element. Bikou_n maps to
        ''' IWCRWD(185 + n), and its Order value equals that same suffix, so Bikou_2 is IWCRWD187
        ''' with Order 187. On reading, the serializer finds each field by element name. If this
        ''' name is changed, XML saved under the old name is no longer picked up for this field, and
        ''' the field stays Nothing.
        ''' </summary>
        <XmlElement(ElementName:="IWCRWD187", Order:=187)> _
        Public Str_Bikou_2 As String

        ''' <summary>
        ''' Once any member of this class has an Order value, XmlSerializer requires every
        ''' serialized member to have one. If this Order is dropped, creating the serializer for the
        ''' class throws. Here Bikou_3 is IWCRWD188, which is 185 + 3.
        ''' </summary>
        <XmlElement(ElementName:="IWCRWD188", Order:=188)> _
        Public Str_Bikou_3 As String

        ''' <summary>
        ''' The attribute does not set IsNullable. A remark left as Nothing is therefore not written
        ''' at all, and reading that XML back gives Nothing again. An empty string is written as an
        ''' empty element and reads back as an empty string. Anything that reads these remarks has
        ''' to handle both cases.
        ''' </summary>
        <XmlElement(ElementName:="IWCRWD189", Order:=189)> _
        Public Str_Bikou_4 As String

        ''' <summary>
        ''' Order fixes where each remark element appears in the written document. Bikou_5 (190)
        ''' comes after Bikou_4 (189) and before Bikou_6 (191). The whole remark block sits between
        ''' the final-disposal address fields, which end at 185, and the collation-check fields,
        ''' which start at 196.
        ''' </summary>
        <XmlElement(ElementName:="IWCRWD190", Order:=190)> _
        Public Str_Bikou_5 As String

        ''' <summary>
        ''' Bikou_6 is written as IWCRWD191, which is 185 + 6, with Order 191. The field has no
        ''' initializer, so a newly created object holds Nothing here. The remark is then left out
        ''' of the written XML until something assigns it. When existing XML is read and has no
        ''' IWCRWD191 element, this field likewise stays Nothing. Each element name must stay unique
        ''' within the class. Reusing a name that already belongs to another member, such as a
        ''' collation-check field, would stop the serializer from telling the two apart.
        ''' </summary>
        <XmlElement(ElementName:="IWCRWD191", Order:=191)> _
        Public Str_Bikou_6 As String

        ''' <summary>
        ''' Every remark field is a String that is written exactly as assigned. Nothing in this
        ''' class trims, wraps or splits the text across the ten slots, and nothing limits its
        ''' length.
        ''' </summary>
        <XmlElement(ElementName:="IWCRWD192", Order:=192)> _
        Public Str_Bikou_7 As String

        ''' <summary>
        ''' Bikou_8 is written as IWCRWD193, which is 185 + 8, with Order 193. Because the ten
        ''' remark slots are separate fields rather than an array, nothing in this class links them
        ''' or moves text from one slot to the next. Setting Bikou_8 while Bikou_7 is Nothing writes
        ''' an element for 193 but none for 192. Reading that XML back restores the same gap, so
        ''' code that prints the remarks has to allow for empty slots in the middle.
        ''' </summary>
        <XmlElement(ElementName:="IWCRWD193", Order:=193)> _
        Public Str_Bikou_8 As String

        ''' <summary>
        ''' Bikou_9 is written as IWCRWD194, which is 185 + 9, with Order 194. It is the last free
        ''' number before Bikou_10 at 195. The Clone method in the other part of this partial class
        ''' uses MemberwiseClone, so the copy holds the same String reference for each remark. A
        ''' String cannot be changed in place, so assigning new text to the copy's Bikou_9 leaves
        ''' the original's remark as it was.
        ''' </summary>
        <XmlElement(ElementName:="IWCRWD194", Order:=194)> _
        Public Str_Bikou_9 As String

        ''' <summary>
        ''' This is the last remark slot: IWCRWD195, which is 185 + 10. The remark numbers run
        ''' without gaps from 186 to 195. IWCRWD196 already belongs to the collation-check group, so
        ''' no number is free between the two groups.
        ''' </summary>
        <XmlElement(ElementName:="IWCRWD195", Order:=195)> _
        Public Str_Bikou_10 As String


        '照合確認
        '---------------------------------------------------------------------------------------------------------------------------------------------------------
        ''' <summary>運搬受託者(1) 代理人に委任した場合の代理人名</summary>
        <XmlElement(ElementName:="IWCRWD196", Order:=196)> _
        Public Bln_CollationCheck_Date_B1_Syasen As Boolean

        ''' <summary>運搬受託者(1) 代理人に委任した場合の代理人名</summary>
        <XmlElement(ElementName:="IWCRWD197", Order:=197)> _
        Public Str_CollationCheck_Date_B1_Name As String

        ''' <summary>運搬受託者(1) 代理人に委任した場合の代理人受領日</summary>
        <XmlElement(ElementName:="IWCRWD198", Order:=198)> _
        Public Date_CollationCheck_Date_B1 As Date


        '運搬受託者(2)


        ''' <summary>運搬受託者(2) 代理人に委任した場合の代理人名</summary>
        <XmlElement(ElementName:="IWCRWD199", Order:=199)> _
        Public Str_CollationCheck_Date_B2_Name As String

        ''' <summary>運搬受託者(2) 代理人に委任した場合の代理人受領日</summary>
        <XmlElement(ElementName:="IWCRWD200", Order:=200)> _
        Public Date_CollationCheck_Date_B2 As Date


        '代理人


        ''' <summary>処分受託者(1) 代理人名</summary>
        <XmlElement(ElementName:="IWCRWD201", Order:=201)> _
        Public Str_CollationCheck_Date_D_Name As String

        ''' <summary>処分受託者(1) 受領日</summary>
        <XmlElement(ElementName:="IWCRWD202", Order:=202)> _
        Public Date_CollationCheck_Date_D As Date


        '処分の場所よりの報告


        ''' <summary>処分の場所よりの報告 代理人名</summary>
        <XmlElement(ElementName:="IWCRWD203", Order:=203)> _
        Public Str_CollationCheck_Date_E_Name As String

        ''' <summary>処分の場所よりの報告 受領日</summary>
        <XmlElement(ElementName:="IWCRWD204", Order:=204)> _
        Public Date_CollationCheck_Date_E As Date

        '印刷済
        <XmlElement(ElementName:="PRNT", Order:=205)> _
        Public Bln_DenpyouPrint As Boolean

        '入力日付
        <XmlElement(ElementName:="INPUTDATE", Order:=206)> _
        Public Date_DataInputLastDay As Date
        '---------------------------------------------------------------------------------------------------------------------------------------------------------

    End Class

End Class

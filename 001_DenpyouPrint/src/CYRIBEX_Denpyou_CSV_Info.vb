' Holds the settings for reading or writing the voucher CSV file and maps them to XML with short
' element and type names. The nested file-info class carries the delimiter, the number of title
' rows and the data layout style. It also carries the selected item arrays for the whole record
' and its header, detail and footer parts, plus a data change record. The enums list the allowed
' delimiter, layout and standard-file choices, and both classes copy themselves with
' MemberwiseClone.
Option Explicit On
Option Strict On

Imports DenpyouPrint.NSD_Denpyou_CSV_Info
Imports System.Xml.Serialization

''' <summary>
''' NSD伝票CSVファイルにおける情報を格納
''' </summary>
''' <remarks></remarks>
Public Class NSD_Denpyou_CSV_Info

    Implements ICloneable

    Public Function Clone() As Object Implements ICloneable.Clone
        Clone = MemberwiseClone()
    End Function

    ''' <summary>
    ''' エクセルワーク用ファイルシートにおける情報を格納するクラスの継承
    ''' </summary>
    ''' <remarks></remarks>
    <XmlRoot("CYRIBEX_CSV_I_FI")> _
    Public Class NSD_CSV_FileInfo
        Implements ICloneable

        ''' <summary>
        ''' The copy is shallow, so the clone and the source share the same ItemInfo arrays, and an
        ''' element changed through one is seen through the other.
        ''' </summary>
        Public Function Clone() As Object Implements ICloneable.Clone
            Clone = MemberwiseClone()
        End Function

        'NSD伝票設定情報 渡すデータ EXCELファイルの設定情報
        <XmlElement("C01")> Public Str_Delimiters As String = ","
        ''' <summary>
        ''' Because of XmlIgnore, only Str_Delimiters survives a save and load, so after
        ''' deserializing this field is back at STYLE_COMMA whatever was chosen before saving.
        ''' </summary>
        <XmlIgnore> Public Int_Delimiters As NSD_D_CSV_DELIMITERS_STYLE = NSD_D_CSV_DELIMITERS_STYLE.STYLE_COMMA
        <XmlElement("C02")> Public Int_TitleRowCount As Integer = 0 'タイトル列数
        <XmlElement("C03")> Public Int_DataStructure As NSD_D_CSV_FILE_DATA_STRUCTURE_STYLE = NSD_D_CSV_FILE_DATA_STRUCTURE_STYLE.STYLE_OneLineOneData
        ''' <summary>
        ''' With XmlElement on an array, each item is written as its own repeated C04 element with
        ''' no wrapper, and a Nothing array writes nothing and stays Nothing on load.
        ''' </summary>
        <XmlElement("C04")> Public Cls_DenpyouData_SelectedItemInfo() As NSD_DenpyoDataInfo.ItemInfo = Nothing
        <XmlElement("C05")> Public Cls_DenpyouData_SelectedHeaderItemInfo() As NSD_DenpyoDataInfo.ItemInfo = Nothing
        <XmlElement("C06")> Public Cls_DenpyouData_SelectedMeisaiItemInfo() As NSD_DenpyoDataInfo.ItemInfo = Nothing
        <XmlElement("C07")> Public Cls_DenpyouData_SelectedFutterItemInfo() As NSD_DenpyoDataInfo.ItemInfo = Nothing
        <XmlElement("C08")> Public Cls_DataChangeInfo As NSD_DenpyoDataInfo.NSD_DDI_DataChangeInfo
    End Class

    ''' <summary>区切り文字の種類を</summary>
    ''' <remarks></remarks>
    Public Enum NSD_D_CSV_DELIMITERS_STYLE As Integer
        STYLE_COMMA = 0         '半角コンマで区切る
        ''' <summary>
        ''' Members after STYLE_COMMA take the next integers, so STYLE_TAB is 1 and STYLE_OTHER is
        ''' 6.
        ''' </summary>
        STYLE_TAB               'タブで区切る
        STYLE_COLON             '半角コロンで区切る
        STYLE_SEMICOLON         '半角セミコロンで区切る
        STYLE_SP                '半角スペースで区切る
        STYLE_VERTICALLINE      '半角縦棒で区切る
        STYLE_OTHER             'その他の文字で区切る
    End Enum

    ''' <summary>伝票データの出力データ構成の種類を管理するクラス</summary>
    ''' <remarks></remarks>
    <XmlType("E_CYRIBEX_DCI_CFDSS")> _
    Public Enum NSD_D_CSV_FILE_DATA_STRUCTURE_STYLE As Integer
        ''' <summary>
        ''' XmlEnum makes the serializer store the digit text instead of the member name, so saved
        ''' files keep loading if a member is renamed.
        ''' </summary>
        <XmlEnum("0")>
        STYLE_OneLineOneData = 0                '１行に１データ
        <XmlEnum("1")>
        STYLE_HeaderMeisaiEqualData             'ヘッダーのデータを明細に転用, 次の拡張領域追加時には,2 を追加しなくてよい
        <XmlEnum("2")>
        STYLE_HeaderMeisaiFutterData            'ヘッダーに明細データのまとめを出力
    End Enum


    ''' <summary>標準データファイル生成を行うかどうか</summary>
    ''' <remarks></remarks>
    <XmlType("E_CYRIBEX_DCI_CFSS")> _
    Public Enum NSD_D_CSV_FILE_STD_STYLE As Integer
        <XmlEnum("0")>
        Style_Setting_Columns = 0

        <XmlEnum("1")>
        Style_Existing_CsvFile = 1

        <XmlEnum("99")>
        MaxIndex = 1
    End Enum

End Class

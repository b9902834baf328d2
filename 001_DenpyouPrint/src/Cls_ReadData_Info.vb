' Describes how a slip's data file is read: the slip name and kind, the file layout, the CSV
' encoding and CSV settings. These are mapped to XML with short element names so XmlSerializer can
' store and reload them. Both classes copy themselves with MemberwiseClone, which is a shallow
' copy.
Option Explicit On
Option Strict On

Imports System.Windows.Forms
Imports System.Xml.Serialization

''' <summary>
''' The enum below writes its members as 0, 1 and 2 through XmlEnum, so stored files hold these
''' numbers rather than member names.
''' </summary>
<XmlRoot("CYRIBEX_D_RD_I")> _
Public Class NSD_Denpyo_ReadData_Info
    Implements ICloneable

#Region "定数定義"

    ''' <summary>読み込みデータの形式</summary>
    <XmlType("E_CYRIBEX_D_RF_S")>
    Public Enum NSD_Denpyo_ReadFile_Style
        ''' <summary>CSV形式</summary>
        <XmlEnum("0")>
        Style_Csv
        ''' <summary>レコードタイプ</summary>
        <XmlEnum("1")>
        Style_RecodeType
        ''' <summary>テキスト順ファイル(レコードタイプ？)</summary>
        <XmlEnum("2")>
        Style_TextSequential
    End Enum
#End Region

#Region "クラス変数"
    ''' <summary>伝票名称</summary>
    <XmlElement("D01")>
    Public StrCls_DenpyouName As String = Nothing

    ''' <summary>伝票の形式</summary>
    <XmlElement("D02")>
    Public IntCls_DenpyouStyle As NSD_DenpyoDataInfo.NSD_DENPYOU_KIND = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Unknown

    ''' <summary>データファイルの形式</summary>
    <XmlElement("D03")>
    Public Int_ReadFileStyle As NSD_Denpyo_ReadFile_Style = NSD_Denpyo_ReadFile_Style.Style_Csv

    ''' <summary>csvファイルのエンコードコード</summary>
    <XmlIgnore>
    Public Cls_Encode As System.Text.Encoding = System.Text.Encoding.Default

    ''' <summary>csvファイルのエンコードコード</summary>
    <XmlElement("D04")>
    Public Int_CsvTextEncodePageNo As Integer

    ''' <summary>設定読み込みargsCSV情報</summary>
    <XmlElement("D05")>
    Public Cls_Csv_Info As NSD_Denpyou_CSV_Info.NSD_CSV_FileInfo
#End Region

#Region "クラス関数"
    ''' <summary>クローン</summary>
    ''' <remarks>2020/06/03</remarks>
    Public Function Clone() As Object Implements ICloneable.Clone
        ' The copy shares the original's Encoding object. Cls_Encode is excluded from XML, so when
        ' serialized only Int_CsvTextEncodePageNo carries the encoding.
        Return MemberwiseClone()
    End Function

#End Region

End Class

''' <summary> 伝票に設定するデータファイル情報クラス </summary>
''' <remarks>2020/06/03</remarks>
<XmlRoot("CYRIBEX_D_RDF_Info")>
Public Class NSD_Denpyou_ReadDataFile_Info : Implements ICloneable
    ''' <summary>データレイアウトファイルのパス</summary>
    <XmlElement("I01")>
    Public StrCls_DataLayoutFilePath As String = Nothing

#Region "クラス関数"
    ''' <summary>クローン</summary>
    ''' <remarks>2020/06/03</remarks>
    Public Function Clone() As Object Implements ICloneable.Clone
        ' The only field is a string, so reassigning it on the copy leaves the original unchanged.
        Return MemberwiseClone()
    End Function
#End Region

End Class

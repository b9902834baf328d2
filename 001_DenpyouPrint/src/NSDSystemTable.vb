' Serializes an object's Items array to an XML file, retrying failed writes, and defines nested
' configuration types for the containing class: voucher-number settings stored under short XML
' element names, a lookup from TableNo values to display table names, and three constructors that
' build fixed column tables for the PB search list, the PB result list and the PB input screen.
' Each column table is built by passing one positional Object array per column to the constructor
' of NSDSearch_ItemName, NSDOut_ItemName or NSDWrite_ItemName. Only Write_OutInfo reads outside
' state, the retry count and wait time in IntPub_FileReadWriteRetryCount and
' IntPub_FileReadWriteRetryTime.
Option Strict Off
Option Explicit On

Imports System
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Array
Imports System.Math
Imports System.Xml
Imports System.Xml.Serialization

Partial Public Class NSDSystemTable
    Implements IDisposable

    ''' <summary>
    ''' Writes ClsVal_Info.Items to StrVal_InfoFileName as an XML array of NSDOut_ItemName, first
    ''' creating the parent folder if needed. FileMode.Create overwrites any existing file. Every
    ''' exception, including a failure on the last retry, is swallowed, so the caller gets no sign
    ''' that the write failed.
    ''' </summary>
    Public Sub Write_OutInfo(ByVal StrVal_InfoFileName As String _
                             , ByVal ClsVal_Info As Object)
        ' The outer Try also hides failures from CreateDirectory, such as a malformed path or a
        ' denied folder; in that case no write is attempted.
        Try
            Dim TmpFolder As String
            Dim IntTmp As Integer
            TmpFolder = StrVal_InfoFileName
            ' Splits only at the last DirectorySeparatorChar, e.g. "C:\a\b.xml" gives TmpFolder
            ' "C:\a"; a bare file name gives -1 and no folder is created.
            IntTmp = TmpFolder.LastIndexOf(Path.DirectorySeparatorChar)
            If (IntTmp <> -1) Then
                TmpFolder = TmpFolder.Substring(0, IntTmp)
            End If
            ' Repeats the IntTmp check so that, for a bare file name, the full file name is never
            ' tested or created as a directory.
            If (IntTmp <> -1) AndAlso (System.IO.Directory.Exists(TmpFolder) = False) Then
                System.IO.Directory.CreateDirectory(TmpFolder)
            End If

            ' WaitMode is the loop's only continue signal and is reset at the top of each pass, so
            ' a pass that succeeds after a failure exits the loop.
            Dim WaitMode As Boolean = False
            Dim CheckCount As Integer = 0
            Dim XmlSerial As XmlSerializer
            Do
                WaitMode = False
                ' The serializer type is fixed to NSDOut_ItemName(), so Items must be that array
                ' type at runtime, otherwise Serialize throws and the failure is counted as a
                ' retry.
                XmlSerial = New System.Xml.Serialization.XmlSerializer(GetType(NSDOut_ItemName()))
                Try
                    '書き込み
                    Using FileStream As New System.IO.FileStream(StrVal_InfoFileName, System.IO.FileMode.Create)
                        ' Option Strict Off makes this a late-bound member access, so any object
                        ' with an Items member compiles; a missing member throws at runtime and
                        ' goes through the same retry path as an I/O error.
                        XmlSerial.Serialize(FileStream, ClsVal_Info.Items)
                        FileStream.Close()
                    End Using
                Catch ex As Exception
                    ' CheckCount counts failures, not attempts. With a retry count of 3, failures
                    ' 1 and 2 sleep and retry, and failure 3 leaves WaitMode False and ends the
                    ' loop, so at most 3 writes are tried; a count of 1 or less gives a single
                    ' attempt. Thread.Sleep takes milliseconds.
                    CheckCount = CheckCount + 1
                    If (CheckCount < IntPub_FileReadWriteRetryCount) Then
                        'エラーが出たため、やり直し
                        WaitMode = True
                        System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                    End If

                Finally
                    'nop
                End Try
                ' The serializer is dropped on every pass and rebuilt at the top of the next one.
                XmlSerial = Nothing
            Loop While (WaitMode = True)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 伝票番号情報
    ''' </summary>
    <XmlRoot(ElementName:="DN_I")> _
    Public Class NSDDenpyouNo_Info
        Implements ICloneable

        ''' <summary>
        ''' 伝票Noのスタイル　連番、日付連番
        ''' </summary>
        <XmlElement(ElementName:="N001", Order:=1)> _
        Public Int_DenpyoNoStyle As NSDDataFile.NSD_DENPYOU_NO_STYLE = 0
        ''' <summary>
        ''' 伝票Noの日付が格納されているNo
        ''' Str_YmdFieldNameのIndex
        ''' </summary>
        <XmlElement(ElementName:="N002", Order:=2)> _
        Public Int_YmdFieldNo As Integer = -1
        ''' <summary>
        ''' 伝票Noに使用するフィールドのNo一覧
        ''' フィールド名
        ''' </summary>
        <XmlElement(ElementName:="N003", Order:=3)> _
        Public Str_YmdFieldName As String() = Nothing
        ''' <summary>
        ''' 伝票Noに使用するフィールドのNo一覧
        ''' フィールド名称
        ''' </summary>
        <XmlElement(ElementName:="N004", Order:=4)> _
        Public Str_YmdName As String() = Nothing
        ''' <summary>
        ''' Excluded from XML, so a deserialized instance keeps the initializer value 1 rather than
        ''' any value set before saving.
        ''' </summary>
        <XmlIgnore()> _
        Public Int64_StartNo As Long = 1

        ''' <summary>
        ''' このオブジェクトの浅いコピーを作成します。
        ''' </summary>
        ''' <returns></returns>
        Public Function Clone() As NSDDenpyouNo_Info
            ' MemberwiseClone is shallow: the copy shares the Str_YmdFieldName and Str_YmdName
            ' arrays, so editing an element through one object changes the other, while assigning
            ' a new array to one does not.
            Return DirectCast(Me.MemberwiseClone(), NSDDenpyouNo_Info)
        End Function

        ''' <summary>
        ''' Private explicit implementation, so code holding only an ICloneable gets the same
        ''' shallow copy as Clone.
        ''' </summary>
        Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
            Return Me.Clone()
        End Function

        ''' <summary>
        ''' Fills the two parallel lookup arrays that Int_YmdFieldNo indexes into. Index 0 (input
        ''' date) has an empty field name and index 1 (voucher date) maps to Date_GrantDay.
        ''' Int_YmdFieldNo stays -1 until a caller picks one.
        ''' </summary>
        Public Sub New()
            Try
                Dim tmpIndex As Integer
                tmpIndex = 1 '各テーブル　0：入力日　1：伝票日付
                ' ReDim sets the upper bound, so a bound of 1 gives two elements, indexes 0 and 1,
                ' in each array.
                ReDim Str_YmdFieldName(tmpIndex)
                ReDim Str_YmdName(tmpIndex)
                With Me
                    tmpIndex = 0
                    .Str_YmdFieldName(tmpIndex) = ""
                    .Str_YmdName(tmpIndex) = "入力日"
                    tmpIndex = 1
                    .Str_YmdFieldName(tmpIndex) = "Date_GrantDay"
                    .Str_YmdName(tmpIndex) = "伝票日付"
                End With
            Catch ex As Exception

            End Try
        End Sub

    End Class
    ''' <summary>
    ''' Public mutable display names for each ledger; an instance can override any of them before
    ''' GetTableName reads them.
    ''' </summary>
    Public Class NSDTableNameInfo
        '各タグのテーブル名称情報
        Public Tbl_Kanri As String = "管理台帳"
        Public Tbl_PBInfo As String = "事業所台帳"
        Public Tbl_Tantousya As String = "担当者台帳"
        Public Tbl_Syaryou As String = "車両台帳"
        Public Tbl_Nisugata As String = "荷姿台帳"
        Public Tbl_HaikibutuName As String = "廃棄物名称台帳"
        Public Tbl_ToxicSubstance As String = "有害物質名台帳"
        Public Tbl_DisposalMethod As String = "処分方法台帳"
        Public Tbl_Kind As String = "種類台帳"
        Public Tbl_Unit As String = "単位台帳"
        Public Tbl_Bikou As String = "備考台帳"
        Public Tbl_Gyousyu As String = "業種台帳"
        Public Tbl_Denpyou As String = "伝票台帳"

        ''' <summary>
        ''' Maps a TableNo value to the matching name field of this instance. Tbl_ServerKanri and
        ''' Tbl_ClientKanri both give Tbl_Kanri, and any value without a Case returns Nothing, so
        ''' callers must handle a Nothing result.
        ''' </summary>
        Public Function GetTableName(ByVal IntVal_TableNo As TableNo) As String
            Dim StrTableName As String = Nothing
            Try
                Select Case IntVal_TableNo
                    Case TableNo.Tbl_ServerKanri
                        StrTableName = Tbl_Kanri
                    Case TableNo.Tbl_ClientKanri
                        StrTableName = Tbl_Kanri
                    Case TableNo.Tbl_PBInfo
                        StrTableName = Tbl_PBInfo
                    Case TableNo.Tbl_Tantousya
                        StrTableName = Tbl_Tantousya
                    Case TableNo.Tbl_Syaryou
                        StrTableName = Tbl_Syaryou
                    Case TableNo.Tbl_Nisugata
                        StrTableName = Tbl_Nisugata
                    Case TableNo.Tbl_HaikibutuName
                        StrTableName = Tbl_HaikibutuName
                    Case TableNo.Tbl_ToxicSubstance
                        StrTableName = Tbl_ToxicSubstance
                    Case TableNo.Tbl_DisposalMethod
                        StrTableName = Tbl_DisposalMethod
                    Case TableNo.Tbl_Kind
                        StrTableName = Tbl_Kind
                    Case TableNo.Tbl_Unit
                        StrTableName = Tbl_Unit
                    Case TableNo.Tbl_Bikou
                        StrTableName = Tbl_Bikou
                    Case TableNo.Tbl_Gyousyu
                        StrTableName = Tbl_Gyousyu
                    Case TableNo.Tbl_Denpyou
                        StrTableName = Tbl_Denpyou
                End Select

            Catch ex As Exception

            End Try
            ' StrTableName starts as Nothing, so an unmatched value falls through to here
            ' unchanged.
            Return StrTableName
        End Function

    End Class

#Region "<<検索情報>>"
    '----------------------------------------------------------------
    '   検索情報
    '----------------------------------------------------------------
    ''' <summary>
    ''' PB用
    ''' </summary>
    Public Class NSDSearch_PBInfo
        ''' <summary>
        ''' Grown one element per column by the constructor; it ends with eight entries, indexes 0
        ''' to 7.
        ''' </summary>
        Public Item() As NSDSearch_ItemName
        ''' <summary>
        ''' Each array holds, in order, display name, field name, width, two placement strings and
        ''' the suffix-match flag, as the comment on case 0 spells out. Case 4 passes
        ''' "Str_Address_1+Str_Address_2" as a single field string; how it is split is left to
        ''' NSDSearch_ItemName.
        ''' </summary>
        Public Sub New()
            Try
                Dim IntItemNo As Integer
                Dim TmpItem() As Object
                ' Every value from 0 to 7 has a Case, so TmpItem is never left Nothing when passed
                ' to the item constructor.
                For IntItemNo = 0 To 7
                    TmpItem = Nothing
                    Select Case IntItemNo
                        Case 0  '項目名：事業所№，検索項目名：Str_No，検索時の列幅：60，検索時の項目の配置位置：空欄，結果一覧時の配置位置：空欄，後方一致検索対象項目：True
                            TmpItem = {"事業所№", Mdl_Common.StrPub_Field_Name_No, 60, "", "", True}
                        Case 1
                            TmpItem = {"フリガナ", "Str_KanaName", 110, "", "", True}
                        Case 2
                            TmpItem = {"名称", "Str_Name", 110, "", "", True}
                        Case 3
                            TmpItem = {"名前", "Str_PersonalName", 100, "", "", True}
                        Case 4
                            TmpItem = {"住所", "Str_Address_1+Str_Address_2", 200, "", "", True}
                        Case 5
                            TmpItem = {"電話番号", "Str_Tel_1", 100, "", "", True}
                        Case 6
                            TmpItem = {"分類", "Str_Bunrui1", 60, "", "", True}
                        Case 7
                            TmpItem = {"更新日", Mdl_Common.StrPub_Field_Name_DataInputLastDay, 100, "", "", True}

                    End Select
                    ' ReDim Preserve keeps earlier entries while growing by one. If a constructor
                    ' throws, the swallowed exception leaves Item holding only the columns built
                    ' so far.
                    ReDim Preserve Item(IntItemNo)
                    Item(IntItemNo) = New NSDSearch_ItemName(TmpItem)
                Next

            Catch ex As Exception

            End Try
        End Sub
    End Class
#End Region

#Region "<<結果一覧表示情報>>"
    '----------------------------------------------------------------
    '   結果一覧表示情報
    '----------------------------------------------------------------
    ''' <summary>
    ''' PB用
    ''' </summary>
    Public Class NSDOut_PBInfo
        ''' <summary>
        ''' Result-list column table, built with 21 entries, indexes 0 to 20.
        ''' </summary>
        Public Items() As NSDOut_ItemName
        ''' <summary>
        ''' Each array carries ten positional values, as the comment on case 0 describes. Entries 6
        ''' and 7 (the split address) and 20 (update date-time) pass False as the last value, so
        ''' they are not shown at first. Entries 19 and 20 read the same DataInputLastDay field with
        ''' date-only and date-time formats.
        ''' </summary>
        Public Sub New()
            Try
                Dim IntItemNo As Integer
                Dim IntItemCount As Integer
                Dim TmpItem() As Object
                Dim NSDOutItemNameInfo As NSDSystemTable.NSDOut_ItemNameInfo
                Dim NSDValueInfo As NSDOut_ItemName_ValueInfo

                IntItemNo = 0
                IntItemCount = 0
                NSDOutItemNameInfo = New NSDSystemTable.NSDOut_ItemNameInfo

                ' The loop runs to 21 but no Case handles 21, so Case Else leaves the loop before
                ' a 22nd element is allocated.
                For IntItemNo = 0 To 21
                    TmpItem = Nothing
                    NSDValueInfo = Nothing
                    Select Case IntItemNo
                        Case 0  '項目名：事業所№，出力時の列名：No，出力時のデータ幅：-1，出力時の列幅：-1
                            '                印字フラグ：空欄，文字列変換スタイル：Run_Normal，最後の行を合計値にするか：0
                            '                書式スタイル：空欄，入力用の書式スタイル：「@」，初期表示列フラグ：True
                            TmpItem = {"事業所№", Mdl_Common.StrPub_Field_Name_No, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}

                        Case 1
                            TmpItem = {"名称", "Str_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 2
                            TmpItem = {"名前", "Str_PersonalName", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 3
                            TmpItem = {"フリガナ", "Str_KanaName", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 4
                            TmpItem = {"郵便番号", "Str_ZipCode", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 5
                            TmpItem = {"住所", "Str_Address_1+Str_Address_2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 6
                            TmpItem = {"住所1", "Str_Address_1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", False}
                        Case 7
                            TmpItem = {"住所2", "Str_Address_2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", False}
                        Case 8
                            TmpItem = {"電話番号", "Str_Tel_1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 9
                            TmpItem = {"FAX番号", "Str_Tel_2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 10
                            TmpItem = {"電話番号2", "Str_Tel_3", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 11
                            TmpItem = {"業種", "Str_Gyousyu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 12
                            TmpItem = {"排出場所番号", "Str_DE_Place_No", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 13
                            TmpItem = {"業者番号", "Str_Collection_No", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 14
                            TmpItem = {"分類", "Str_Bunrui1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 15
                            TmpItem = {"ホームページアドレス", "Str_URL", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 16
                            TmpItem = {"E-Mailアドレス", "Str_EMail", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 17
                            TmpItem = {"メモ", Mdl_Common.StrPub_Field_Name_Memo, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 18
                            TmpItem = {"使用種類", Mdl_Common.StrPub_Field_Name_UseKind, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ' Only the use-kind column gets a preset value list, taken from the
                            ' helper created before the loop; it is applied after the item is
                            ' built.
                            NSDValueInfo = NSDOutItemNameInfo.GetItemNameValueInfo_UseInfo()
                        Case 19
                            '2016/04/01 Upd Start データ統合定形対応--------------------------------------------↓
                            TmpItem = {"更新日", Mdl_Common.StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                            '2016/04/01 Upd End   データ統合定形対応--------------------------------------------↑
                        Case 20
                            '2016/04/01 Upd Start データ統合定形対応--------------------------------------------↓
                            TmpItem = {"更新日時", Mdl_Common.StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd HH:mm:ss", "yyyy/m/d h:mm:ss", False}
                            '2016/04/01 Upd End   データ統合定形対応--------------------------------------------↑
                        Case Else
                            Exit For
                    End Select
                    ' Grows the array to IntItemNo + 1 and keeps earlier columns; the new slot is
                    ' filled on the next line.
                    ReDim Preserve Items(IntItemNo)
                    Items(IntItemNo) = New NSDOut_ItemName(TmpItem)

                    '2016/04/16 ADD Start データ移行定形対応--------------------------------------------↓
                    If String.IsNullOrEmpty(Items(IntItemNo).DispName) Then
                        ' A column with no display name falls back to its output name, so the list
                        ' never shows an empty header for it.
                        Items(IntItemNo).DispName = Items(IntItemNo).OutName
                    End If
                    '2016/04/16 ADD End   データ移行定形対応--------------------------------------------↑

                    Items(IntItemNo).ColNo = IntItemCount
                    ' Overrides ValueInfo only when a preset exists; other columns keep whatever
                    ' NSDOut_ItemName set from its array.
                    If NSDValueInfo IsNot Nothing Then
                        'あらかじめ設定されているときはその内容を入れる
                        Items(IntItemNo).ValueInfo = NSDValueInfo
                    End If

                    IntItemCount = IntItemCount + 1
                Next
                NSDOutItemNameInfo = Nothing
            Catch ex As Exception

            End Try
        End Sub
    End Class
#End Region

#Region "<<画面における項目情報>>"
    '----------------------------------------------------------------
    '   画面における項目情報
    '----------------------------------------------------------------
    ''' <summary>
    ''' PB用
    ''' </summary>
    Public Class NSDWrite_PBInfo
        ''' <summary>
        ''' Input-screen field table, built with 19 entries, indexes 0 to 18, one per
        ''' NSD_PBInfo_TextIndex text box.
        ''' </summary>
        Public Items() As NSDWrite_ItemName
        ''' <summary>
        ''' Each array starts with 100, a text-box index, 0 and a change style. Linked fields add
        ''' True and a position in this same table: the name fields point to 3 (the Txt_KanaName
        ''' entry), the zip code points to 5 (Txt_Address_1), and both address lines point to 4 (the
        ''' zip code) and also pass "5+6" as an extra value, as the comments on cases 5 and 6
        ''' explain.
        ''' </summary>
        Public Sub New()
            Try
                Dim IntItemNo As Integer
                Dim TmpItem() As Object
                Dim NSDOutItemNameInfo As NSDSystemTable.NSDOut_ItemNameInfo

                IntItemNo = 0
                NSDOutItemNameInfo = New NSDSystemTable.NSDOut_ItemNameInfo

                ' The loop runs to 18, which is the last Case, so Case Else never runs here.
                For IntItemNo = 0 To 18
                    TmpItem = Nothing
                    Select Case IntItemNo
                        Case 0
                            TmpItem = {100, NSDSystemTableWrite.NSD_PBInfo_TextIndex.Txt_No, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange}
                        Case 1
                            TmpItem = {100, NSDSystemTableWrite.NSD_PBInfo_TextIndex.Txt_Name, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NameToFurigana, True, 3}
                        Case 2
                            TmpItem = {100, NSDSystemTableWrite.NSD_PBInfo_TextIndex.Txt_PersonalName, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NameToFurigana, True, 3}
                        Case 3
                            TmpItem = {100, NSDSystemTableWrite.NSD_PBInfo_TextIndex.Txt_KanaName, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange}
                        Case 4
                            TmpItem = {100, NSDSystemTableWrite.NSD_PBInfo_TextIndex.Txt_ZipCode, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_ZipCodeToAddress, True, 5}
                        Case 5
                            '郵便番号→住所変換後、アドレス→郵便番号に戻す処理で住所フィールドまで設定してしまう為　4→”5+6”へ変更
                            TmpItem = {100, NSDSystemTableWrite.NSD_PBInfo_TextIndex.Txt_Address_1, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_AddressToZipCode, True, 4, "5+6"}
                        Case 6
                            '郵便番号→住所変換後、アドレス→郵便番号に戻す処理で住所フィールドまで設定してしまう為　4→”5+6”へ変更
                            TmpItem = {100, NSDSystemTableWrite.NSD_PBInfo_TextIndex.Txt_Address_2, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_AddressToZipCode, True, 4, "5+6"}
                        Case 7
                            TmpItem = {100, NSDSystemTableWrite.NSD_PBInfo_TextIndex.Txt_Tel_1, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange}
                        Case 8
                            TmpItem = {100, NSDSystemTableWrite.NSD_PBInfo_TextIndex.Txt_Tel_2, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange}
                        Case 9
                            TmpItem = {100, NSDSystemTableWrite.NSD_PBInfo_TextIndex.Txt_Tel_3, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange}
                        Case 10
                            TmpItem = {100, NSDSystemTableWrite.NSD_PBInfo_TextIndex.Txt_Gyousyu, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange}
                        Case 11
                            TmpItem = {100, NSDSystemTableWrite.NSD_PBInfo_TextIndex.Txt_DE_Place_No, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange}
                        Case 12
                            TmpItem = {100, NSDSystemTableWrite.NSD_PBInfo_TextIndex.Txt_Collection_No, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange}
                        Case 13
                            TmpItem = {100, NSDSystemTableWrite.NSD_PBInfo_TextIndex.Txt_Bunrui1, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange}
                        Case 14
                            TmpItem = {100, NSDSystemTableWrite.NSD_PBInfo_TextIndex.Txt_URL, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange}
                        Case 15
                            TmpItem = {100, NSDSystemTableWrite.NSD_PBInfo_TextIndex.Txt_EMail, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange}
                        Case 16
                            TmpItem = {100, NSDSystemTableWrite.NSD_PBInfo_TextIndex.Txt_Memo, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange}
                        Case 17
                            TmpItem = {100, NSDSystemTableWrite.NSD_PBInfo_TextIndex.Txt_UseKind, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange}
                        Case 18
                            ' The last entry passes False, -1, -1 after the change style, seven
                            ' values where the other unlinked entries pass four.
                            TmpItem = {100, NSDSystemTableWrite.NSD_PBInfo_TextIndex.Txt_DataInputLastDay, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case Else
                            Exit For
                    End Select
                    ' Same grow-by-one pattern as the other tables; a swallowed exception leaves
                    ' Items holding only the entries built before it.
                    ReDim Preserve Items(IntItemNo)
                    Items(IntItemNo) = New NSDWrite_ItemName(TmpItem)
                Next
                NSDOutItemNameInfo = Nothing
            Catch ex As Exception

            End Try
        End Sub
    End Class
#End Region

    ''' <summary>
    ''' 担当者用の基本検索項目情報
    ''' </summary>
    Partial Public Class NSDSearch_Tantousya

    End Class

End Class

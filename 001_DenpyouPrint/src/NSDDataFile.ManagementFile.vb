' Reads and writes the per-file management records, counts stored data, positions a search key
' some number of entries past a match, and reports the largest value a field's type can hold.
' OpenFile_Management and CloseFile_Management keep a reference count for each management stream
' in the shared ClsPrv_FileStream array. Every reader here opens first and closes in a Finally, so
' nested calls share one stream and only the last close releases it. Lock_Management and
' UnLock_Management act on fixed-size blocks of that stream and expect it to be open already. Each
' method sets the error number through SetErrorNo and signals failure by its return value.
Option Explicit On 
Option Strict On

Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Threading

Partial Public Class NSDDataFile : Implements IDisposable

#Region " 検索関連関数 "
#Region " 検索 "
#Region " 選択検索キーから該当レコード情報を取り出す "
    ''' <summary>
    ''' Finds the first search key that matches the given use kind. When IntVal_DataCount is above
    ''' 1, it walks the search records forward and replaces that key with the one IntVal_DataCount
    ''' entries from the match. The result is returned through ObjRef_SearchKeyInfo only on success;
    ''' otherwise it is left as it was and False is returned.
    ''' </summary>
    Private Function GetSelectSearchKeyData(ByVal IntVal_GetDataNoStyle() As NSD_SEARCH_GET_DATA_NO_STYLE, _
                                            ByVal IntVal_UseKind As NSD_DATA_USE_KIND, _
                                            ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO, _
                                            ByVal IntVal_SearchInfoNo As Integer, _
                                            ByVal ClsVal_FileInfo As NSD_DataFileInfo, _
                                            ByRef ObjRef_SearchKeyInfo As NSD_DATA_SearchKeyInfo, _
                                            Optional ByVal IntVal_SSearchRecodeNo As Long = 0, _
                                            Optional ByVal IntVal_SearchKeyRecodeNo As Long = 0, _
                                            Optional ByVal IntVal_DataCount As Long = -1) As Boolean
        Dim BlnRtn As Boolean
        Dim ClsSearchData As NSD_SEARCH_KEY_FIELDS_INFO
        Dim ClsSearchArgument As NSD_SEARCH_ARGUMENT_INFO
        Dim NSD_SEARCH_GET_STYLES As NSD_SEARCH_GET_STYLE()
        Dim SearchDataObj As Object
        Dim IntLop_FieldsCount As Integer
        Dim ClsSearchKeyInfo() As NSD_DATA_SearchKeyInfo
        Dim ClsWK_Management As NSD_DATA_SearchManagementInfo
        Dim ClsWK_ChkSearchRecodeInfo As NSD_DATA_SearchRecodeInfo
        Dim SSearchRecodeCount As Long
        Dim SSearchRecodeNo As Long
        Dim KWK_SearchKeyRecodeNo As Long
        Dim IntWk_Count As Integer
        Dim LngLop_Counter As Long

        ' The result stays False unless a key has been placed in ObjRef_SearchKeyInfo, so every
        ' Exit Try below reports failure.
        BlnRtn = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            Try
                ' A failed open leaves through Exit Try, but the outer Finally still calls
                ' CloseFile_Management; the counter clamp there keeps that unmatched close from
                ' going negative.
                If OpenFile_Management() = False Then Exit Try

                ' 検索データ作成・格納
                ClsSearchData = New NSD_SEARCH_KEY_FIELDS_INFO
                ' Makes one key entry for each field name of the search definition, with no search
                ' data yet, so fields not set below take part with empty data.
                ReDim ClsSearchData.Item(ClsVal_SearchInfo.FieldNames.Length - 1)

                For IntLop_FieldsCount = 0 To ClsVal_SearchInfo.FieldNames.Length - 1
                    ClsSearchData.Item(IntLop_FieldsCount) = New NSD_SEARCH_KEY_FIELD_INFO()
                    With ClsSearchData.Item(IntLop_FieldsCount)
                        .FieldName = CStr(ClsVal_SearchInfo.FieldNames(IntLop_FieldsCount).Clone)
                        .SearchData = Nothing
                    End With
                Next IntLop_FieldsCount
                ' Entry i of IntVal_GetDataNoStyle fills field i, so the styles array must not be
                ' longer than FieldNames; a longer array makes the index fail and ends in the
                ' inner catch.
                ReDim NSD_SEARCH_GET_STYLES(IntVal_GetDataNoStyle.Length - 1)
                For IntLop_FieldsCount = 0 To IntVal_GetDataNoStyle.Length - 1
                    ' Style values not listed here leave that field's data as Nothing and its get
                    ' style at the enum default.
                    Select Case IntVal_GetDataNoStyle(IntLop_FieldsCount)
                        Case NSD_SEARCH_GET_DATA_NO_STYLE.DATA_FIRST
                            ReDim ClsSearchData.Item(IntLop_FieldsCount).SearchData(0)
                            ' The use kind is written as a two-digit, zero-padded string. For
                            ' example, kind 1 becomes "01" and is searched with greater-or-equal,
                            ' which finds the first key of that kind.
                            ClsSearchData.Item(IntLop_FieldsCount).SearchData(0) = CStr(IntVal_UseKind).PadLeft(2, CChar("0"))
                            NSD_SEARCH_GET_STYLES(IntLop_FieldsCount) = NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                        Case NSD_SEARCH_GET_DATA_NO_STYLE.DATA_LAST
                            ReDim ClsSearchData.Item(IntLop_FieldsCount).SearchData(0)
                            ' Searching below the next kind's code finds the last key of this
                            ' kind. For example, kind 1 searches for keys less than "02".
                            ClsSearchData.Item(IntLop_FieldsCount).SearchData(0) = CStr(CInt(IntVal_UseKind) + 1).PadLeft(2, CChar("0"))
                            NSD_SEARCH_GET_STYLES(IntLop_FieldsCount) = NSD_SEARCH_GET_STYLE.GET_LT
                        Case NSD_SEARCH_GET_DATA_NO_STYLE.DATA_SELECT_NO
                            ReDim ClsSearchData.Item(IntLop_FieldsCount).SearchData(0)
                            ' Selecting by number starts from the same first-match position as
                            ' DATA_FIRST; the offset is applied later through IntVal_DataCount.
                            ClsSearchData.Item(IntLop_FieldsCount).SearchData(0) = CStr(IntVal_UseKind).PadLeft(2, CChar("0"))
                            NSD_SEARCH_GET_STYLES(IntLop_FieldsCount) = NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                    End Select
                Next IntLop_FieldsCount
                ' The filled key fields are turned into the search-key data object, and
                ' GetArgumentInfo combines it with the file and search number into the argument
                ' used for the lookup.
                SearchDataObj = SetDataClassSearchKeyData(ClsVal_FileInfo, ClsSearchData)
                ClsSearchArgument = New NSD_SEARCH_ARGUMENT_INFO
                ClsSearchArgument = GetArgumentInfo(ClsVal_FileInfo, _
                                                    IntVal_SearchInfoNo, _
                                                    0, _
                                                    SearchDataObj, _
                                                    ClsVal_SearchInfo, _
                                                    Nothing, _
                                                    -1)
                ' The search files stay open for the rest of the lookup and are closed by the
                ' Finally of the following Try, even when the lookup throws.
                OpenSearchFileAll(ClsSearchArgument.FileInfo, ClsVal_SearchInfo)
                Try
                    ' IntWk_Count is set to 1 before it is passed to GetInputSearchKeyData; below,
                    ' it is reused as a per-record key count.
                    IntWk_Count = 1
                    ClsSearchKeyInfo = Nothing
                    If GetInputSearchKeyData(ClsSearchArgument, _
                                             NSD_SEARCH_GET_STYLES, _
                                             ClsVal_SearchInfo, _
                                             IntVal_SearchInfoNo, _
                                             ClsSearchKeyInfo, _
                                             IntWk_Count, NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL, False) = True Then

                        ' With a count of 0 or 1, the first match itself is returned and no
                        ' records are walked.
                        If IntVal_DataCount > 1 Then
                            ' 取り出したいデータ数が１件より大きい場合
                            SSearchRecodeCount = IntVal_DataCount
                            If SSearchRecodeCount <= 0 Then Exit Try

                            ClsWK_Management = New NSD_DATA_SearchManagementInfo
                            ' Management record numbers start at 1, so search definition n is read
                            ' from record n + 1. Its Int64_SearchManagementRecodeCount gives the
                            ' last search record the loop may visit.
                            ReadWrite_SearchManagement(NSD_FILE_READ_WRITE.FILE_READ, _
                                                       ClsVal_FileInfo.SearchManagementFileNo, _
                                                       CType((IntVal_SearchInfoNo + 1), NSD_FILE_MANAGEMENT_RECODE_INFO), _
                                                       ClsWK_Management)

                            ClsWK_ChkSearchRecodeInfo = New NSD_DATA_SearchRecodeInfo
                            ' These start from the caller's positions. If the loop ends without a
                            ' break, KWK_SearchKeyRecodeNo keeps the caller's key number and
                            ' SSearchRecodeNo the last record read.
                            KWK_SearchKeyRecodeNo = IntVal_SearchKeyRecodeNo
                            SSearchRecodeNo = IntVal_SSearchRecodeNo
                            IntWk_Count = 0
                            ' Each search record covers the key positions Int64_StartRecodeNo
                            ' to Int64_EndRecodeNo. Whole record sizes are subtracted from the
                            ' wanted count until the remainder falls inside one record.
                            ' Counting starts at the matched key itself, so in the record that
                            ' holds the first match only the keys from the match onward count.
                            ' For example, with records of 5, 5 and 5 keys, the match at the
                            ' first key and a count of 12, 7 remain after the first record and
                            ' 2 after the second. The third record has 5 keys, more than 2, so
                            ' the key taken is Start + 1.
                            For LngLop_Counter = ClsSearchKeyInfo(0).Int64_SSearchRecodeNo To ClsWK_Management.Int64_SearchManagementRecodeCount
                                ' 使用状況レコードの取得
                                If GetSearchRecode(ClsVal_FileInfo, _
                                                   ClsVal_SearchInfo, _
                                                   LngLop_Counter, _
                                                   ClsWK_ChkSearchRecodeInfo) = False Then Exit Try
                                ' Only the record that holds the match is cut at the match; later
                                ' records are counted in full from their own start.
                                If LngLop_Counter = ClsSearchKeyInfo(0).Int64_SSearchRecodeNo Then ClsWK_ChkSearchRecodeInfo.Int64_StartRecodeNo = ClsSearchKeyInfo(0).Int64_SearchKeyRecodeNo

                                ' レコード位置の格納
                                SSearchRecodeNo = LngLop_Counter
                                ' Both ends are inclusive. For example, start 3 and end 7 give 5
                                ' keys.
                                IntWk_Count = CInt(ClsWK_ChkSearchRecodeInfo.Int64_EndRecodeNo - _
                                                   ClsWK_ChkSearchRecodeInfo.Int64_StartRecodeNo + 1)
                                If SSearchRecodeCount - IntWk_Count < 0 Then
                                    ' The remainder falls inside this record. For example, with 2
                                    ' remaining and a start of 11, the key taken is 12.
                                    KWK_SearchKeyRecodeNo = ClsWK_ChkSearchRecodeInfo.Int64_StartRecodeNo + (SSearchRecodeCount - 1)
                                    Exit For
                                ElseIf SSearchRecodeCount - IntWk_Count = 0 Then
                                    ' The remainder equals this record's size exactly, so the
                                    ' record's last key is taken.
                                    KWK_SearchKeyRecodeNo = ClsWK_ChkSearchRecodeInfo.Int64_EndRecodeNo
                                    Exit For
                                Else
                                    SSearchRecodeCount = SSearchRecodeCount - IntWk_Count
                                End If
                            Next LngLop_Counter
                            ' 該当キー情報の取得
                            If GetSearchKeyData(ClsVal_FileInfo, _
                                                ClsVal_SearchInfo, _
                                                IntVal_SearchInfoNo, _
                                                KWK_SearchKeyRecodeNo, _
                                                ClsSearchKeyInfo(0)) = False Then Exit Try
                            ' The record and key numbers are written back after the reload so the
                            ' returned key carries the positions that were walked to.
                            ClsSearchKeyInfo(0).Int64_SSearchRecodeNo = SSearchRecodeNo
                            ClsSearchKeyInfo(0).Int64_SearchKeyRecodeNo = KWK_SearchKeyRecodeNo
                        End If

                        ObjRef_SearchKeyInfo = ClsSearchKeyInfo(0)
                        BlnRtn = True
                    End If
                Catch ex As Exception
                    ' An error inside the lookup gets its own error number, separate from errors
                    ' while building the search data.
                    SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_SELECT_SEARCH_KEY_DATA1)
                Finally
                    CloseSearchFileAll(ClsSearchArgument.FileInfo)
                End Try
            Catch ex As Exception
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_SELECT_SEARCH_KEY_DATA)
            End Try
        Finally
            ' Runs on every path, including a failed open, and pairs with the OpenFile_Management
            ' call above.
            CloseFile_Management()
        End Try

        Return BlnRtn
    End Function
#End Region

#Region " 検索情報の中から先頭データに該当するデータ情報を格納する "
    ''' <summary>
    ''' 検索情報の中から先頭データに該当するデータ情報を格納する
    ''' </summary>
    ''' <param name="ClsVal_SearchInfo">検索名称情報</param>
    ''' <param name="ClsVal_FileInfo">ファイル情報</param>
    ''' <param name="IntRef_IDList">該当するレコード位置一覧</param>
    ''' <returns>True=抽出成功,False=抽出失敗</returns>
    Public Function GetSearchDataList(ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO,
                                      ByVal ClsVal_FileInfo As NSD_DataFileInfo,
                                      ByRef IntRef_IDList As Long()) As Boolean
        Dim BlnRtn As Boolean

        BlnRtn = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            BlnRtn = True
        Catch ex As Exception
        Finally
        End Try
        Return BlnRtn
    End Function
#End Region
#End Region
#End Region

#Region " データ取得関連関数 "
#Region " データ件数を取得する "
    ''' <summary>
    ''' Returns -1 on failure. Otherwise it reads the count from the management record, or from the
    ''' in-memory list when the file is searched in memory.
    ''' </summary>
    Public Function GetDataCount(ByVal ClsVal_FileInfo As NSD_DataFileInfo, _
                                 Optional ByVal IntVal_UseKind As NSD_DATA_USE_KIND = NSD_DATA_USE_KIND.USE_UNKNOWN) As Long
        Dim LngRtn As Long

        LngRtn = -1
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            If ClsVal_FileInfo.IsMemorySearch = False Then

                Try
                    If OpenFile_Management() = False Then Exit Try
                    Dim ClsManagement As NSD_DATA_ManagementInfo
                    Dim ClsManagement_W As NSD_DATA_ManagementInfo
                    ClsManagement = New NSD_DATA_ManagementInfo
                    ClsManagement_W = New NSD_DATA_ManagementInfo
                    ' The management record is chosen by the file's FileNo. The server-side record
                    ' fills ClsManagement, which is the only one used here.
                    ReadWrite_Management(NSD_FILE_READ_WRITE.FILE_READ, _
                                         CType(ClsVal_FileInfo.FileNo, NSD_FILE_MANAGEMENT_RECODE_INFO), NSD_FILE_STATE.STATE_SERVER, _
                                         ClsManagement, ClsManagement_W)

                    Select Case IntVal_UseKind
                        Case NSD_DATA_USE_KIND.USE_OK
                            ' Each use kind reads its own stored counter. For example, counts of
                            ' 10 in use, 2 stopped and 3 deleted return 10, 2 or 3.
                            LngRtn = ClsManagement.Int64_DataUseCount
                        Case NSD_DATA_USE_KIND.USE_STOP
                            LngRtn = ClsManagement.Int64_DataStopCount
                        Case NSD_DATA_USE_KIND.USE_DELETE
                            LngRtn = ClsManagement.Int64_DataDeleteCount
                        Case NSD_DATA_USE_KIND.USE_ALL
                            ' The sum of all three counters; with the counts above this is 15.
                            LngRtn = ClsManagement.Int64_DataUseCount + _
                                     ClsManagement.Int64_DataStopCount + _
                                     ClsManagement.Int64_DataDeleteCount
                        Case Else
                            ' USE_UNKNOWN, the default, and any other kind return the active-data
                            ' counter.
                            LngRtn = ClsManagement.Int64_ActiveDataCount
                    End Select
                Catch ex As Exception
                    SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_DATA_COUNT1)
                Finally
                    CloseFile_Management()
                End Try
            Else
                ' If either the list or the search definitions are missing, the result stays -1.
                If ClsVal_FileInfo.SearchDataList IsNot Nothing AndAlso _
                    ClsVal_FileInfo.SearchInfo IsNot Nothing Then
                    ' Counts the in-memory entries of the list for the first search definition's
                    ' Index.
                    LngRtn = ClsVal_FileInfo.SearchDataList(ClsVal_FileInfo.SearchInfo(0).Index).Count
                End If
            End If

        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_DATA_COUNT)
        Finally
        End Try

        Return LngRtn
    End Function
#End Region
#End Region

#Region " フィールドの型の最大値を取得する "
    ''' <summary>
    ''' フィールドの型の最大値を取得する
    ''' </summary>
    ''' <param name="Val_Field">フィールド情報</param>
    ''' <returns>フィールドの最大値</returns>
    Public Function GetFieldTypeMaxValue(ByVal Val_Field As System.Reflection.FieldInfo) As Object
        Dim ObjRtn As Object
        Dim BlnWk_FlgSystem As Boolean
        Dim StrWk_Type As String
        Dim BlnWk_EnumFlg As Boolean
        Dim StrWk_Enums() As String
        Dim UwkData As UInteger
        Dim IwkData As Integer

        ObjRtn = Nothing
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            BlnWk_FlgSystem = False
            ' Upper-casing the name lets the match below ignore letter case.
            StrWk_Type = Val_Field.FieldType.FullName.ToUpper
            If Val_Field.FieldType.IsEnum = True Then
                ' For an enum, BaseType is System.Enum, so the name becomes "ENUM" and the real
                ' type is taken from the field name below.
                StrWk_Type = Val_Field.FieldType.BaseType.FullName.ToUpper
            End If
            ' An array field is judged by its element type; for example, "SYSTEM.INT32[]" becomes
            ' "SYSTEM.INT32".
            If StrWk_Type.EndsWith("[]") = True Then
                StrWk_Type = StrWk_Type.Substring(0, StrWk_Type.Length - 2)
            End If
            If StrWk_Type.StartsWith("SYSTEM.") = True Then
                ' Removes the seven characters of "SYSTEM." so the names below can be matched
                ' directly.
                StrWk_Type = StrWk_Type.Substring(7)
                BlnWk_FlgSystem = True
            End If
            If BlnWk_FlgSystem = True Then
                BlnWk_EnumFlg = False
                Do
                    BlnWk_EnumFlg = False
                    Select Case StrWk_Type
                        Case "ENUM"
                            ' For enum fields, the part of the field name before the first
                            ' underscore names the type. For example, a field named
                            ' "Int64_StartRecodeNo" gives "INT64", and the loop runs again to
                            ' return Long.MaxValue.
                            StrWk_Enums = Val_Field.Name.ToUpper.Split("_"c)
                            StrWk_Type = StrWk_Enums(0)
                            BlnWk_EnumFlg = True
                            ' Setting the flag and jumping to the loop test makes the Select run
                            ' once more with the type taken from the name.
                            Continue Do
                        Case "BYTE"
                            ObjRtn = Byte.MaxValue
                        Case "SBYTE"
                            ObjRtn = SByte.MaxValue
                        Case "USHORT"
                            ObjRtn = UShort.MaxValue
                        Case "SHORT"
                            ObjRtn = Short.MaxValue
                        Case "UINTEGER"
                            UwkData = 0
                            ' The choice is made from the marshalled size of a UInteger: 8 bytes
                            ' or more gives ULong.MaxValue, and any other size gives
                            ' UInteger.MaxValue.
                            Select Case Marshal.SizeOf(UwkData)
                                Case 4
                                    ObjRtn = UInteger.MaxValue
                                Case 8
                                    ObjRtn = ULong.MaxValue
                                Case Is > 8
                                    ObjRtn = ULong.MaxValue
                                Case Else
                                    ObjRtn = UInteger.MaxValue
                            End Select
                        Case "INTEGER"
                            IwkData = 0
                            ' Follows the same size rule as UINTEGER: 8 bytes or more gives
                            ' Long.MaxValue, otherwise Integer.MaxValue.
                            Select Case Marshal.SizeOf(IwkData)
                                Case 4
                                    ObjRtn = Integer.MaxValue
                                Case 8
                                    ObjRtn = Long.MaxValue
                                Case Is > 8
                                    ObjRtn = Long.MaxValue
                                Case Else
                                    ObjRtn = Integer.MaxValue
                            End Select
                        Case "ULONG"
                            ObjRtn = ULong.MaxValue
                        Case "LONG", "INT64"
                            ObjRtn = Long.MaxValue
                        Case "SINGLE"
                            ObjRtn = Single.MaxValue
                        Case "DOUBLE"
                            ObjRtn = Double.MaxValue
                        Case "CHAR"
                            ObjRtn = Char.MaxValue
                        Case "STRING"
                            ' A string field gets the largest single character, not a string.
                            ObjRtn = Char.MaxValue
                        Case "BOOLEAN"
                            ObjRtn = True
                        Case "DATE", "DATETIME"
                            ObjRtn = DateTime.MaxValue
                        Case "DECIMAL"
                            ObjRtn = Decimal.MaxValue
                        Case "INT16"
                            ObjRtn = Int16.MaxValue
                        Case "INT32"
                            ObjRtn = Int32.MaxValue
                        Case "UINT16"
                            ObjRtn = UInt16.MaxValue
                        Case "UINT32"
                            ObjRtn = UInt32.MaxValue
                        Case "UINT64"
                            ObjRtn = UInt64.MaxValue
                        Case "INTPTR"
                            ' Pointer-sized types always get the 64-bit maximum, whatever the
                            ' process width.
                            ObjRtn = Int64.MaxValue
                        Case "UINTPTR"
                            ObjRtn = UInt64.MaxValue
                    End Select
                Loop While BlnWk_EnumFlg = True
            End If
        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_FIELD_TYPE_MAX_VALUE)
        Finally
        End Try

        Return ObjRtn
    End Function
#End Region

#Region " クラス内で使用するファイルオープン "
#Region " 管理データファイル "
    ''' <summary>
    ''' クラス内で使用する管理ファイルオープン
    ''' </summary>
    ''' <returns>True=オープン成功,False=オープン失敗</returns>
    ''' <remarks>クラス内で使用する管理ファイルオープン</remarks>
    Public Function OpenFile_Management() As Boolean
        Dim BlnRtn As Boolean
        Dim Rtn_NSD_FILE_NO As NSD_FILE_NO

        BlnRtn = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            For Rtn_NSD_FILE_NO = NSD_FILE_NO.File_Management To NSD_FILE_NO.File_ClientManagement

                If ClsPrv_FileStream(CInt(Rtn_NSD_FILE_NO)) Is Nothing Then
                    Select Case Rtn_NSD_FILE_NO
                            ' サーバー接続時のファイルオープン
                        Case NSD_FILE_NO.File_Management
                            ' The server and client management files need their folder to be set.
                            ' If it is not, the method stops with an error. Counters already
                            ' raised for earlier file numbers in this call stay raised.
                            If ClsPrv_ServerFolder Is Nothing Then
                                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_NOT_SERVER_FOLDER)
                                Exit Try
                            End If
                            ' クライアント接続時のファイルオープン
                        Case NSD_FILE_NO.File_ClientManagement
                            If ClsPrv_ClientFolder Is Nothing Then
                                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_NOT_CLIENT_FOLDER)
                                Exit Try
                            End If
                    End Select
                    ' OpenOrCreate creates a missing file. Shared read-write access lets other
                    ' processes open the same file, and the tiny buffer with random access fits
                    ' reads and writes of single records.
                    ClsPrv_FileStream(CInt(Rtn_NSD_FILE_NO)) = New FileStream(ClsPrv_FileInfo(CInt(Rtn_NSD_FILE_NO)).FullPath, _
                                                                              FileMode.OpenOrCreate, _
                                                                              FileAccess.ReadWrite, _
                                                                              FileShare.ReadWrite, 8, _
                                                                              FileOptions.RandomAccess)
                End If
                ' The counter rises even when the stream was already open, and this is what lets
                ' nested callers share one stream.
                IntPrv_OpenFileStreamClassCounter(CInt(Rtn_NSD_FILE_NO)) += 1
            Next Rtn_NSD_FILE_NO
            BlnRtn = True
        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_MANAGEMENT_NOT_OPEN)
        Finally
        End Try

        Return BlnRtn
    End Function
#End Region

#Region " 管理データファイル関連をクローズする "
    ''' <summary>
    ''' 管理データファイル関連をクローズする
    ''' </summary>
    ''' <returns>True=クローズ成功,False=クローズできなかった</returns>
    Public Function CloseFile_Management() As Boolean
        Dim BlnRtn As Boolean
        Dim Rtn_NSD_FILE_NO As NSD_FILE_NO

        BlnRtn = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            For Rtn_NSD_FILE_NO = NSD_FILE_NO.File_Management To NSD_FILE_NO.File_ClientManagement
                IntPrv_OpenFileStreamClassCounter(CInt(Rtn_NSD_FILE_NO)) -= 1
                If IntPrv_OpenFileStreamClassCounter(CInt(Rtn_NSD_FILE_NO)) <= 0 Then
                    If ClsPrv_FileStream(CInt(Rtn_NSD_FILE_NO)) IsNot Nothing Then
                        ClsPrv_FileStream(CInt(Rtn_NSD_FILE_NO)).Close()
                        ClsPrv_FileStream(CInt(Rtn_NSD_FILE_NO)).Dispose()
                        ClsPrv_FileStream(CInt(Rtn_NSD_FILE_NO)) = Nothing
                    End If
                    ' Clamping to zero means an extra close, such as one after a failed open, does
                    ' not leave a negative count that would need an extra open to balance.
                    IntPrv_OpenFileStreamClassCounter(CInt(Rtn_NSD_FILE_NO)) = 0
                End If
            Next Rtn_NSD_FILE_NO
            BlnRtn = True
        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_MANAGEMENT_NOT_CLOSE)
        Finally
        End Try
        Return BlnRtn
    End Function
#End Region

#End Region
#Region " ロックファイル関連 "
#Region " ロックをかける "
    ''' <summary>
    ''' 指定されたデータ行にたいしてロックをかける
    ''' </summary>
    ''' <param name="IntVal_LockRecode">ロックをかけるデータ行番号</param>
    ''' <returns>True=ロック成功,False=ロック失敗</returns>
    Public Function Lock_Management(ByVal IntVal_LockRecode As Integer) As Boolean
        Dim BlnRtn As Boolean
        Dim IntWk_Seek As Integer
        Dim IntWk_RetryCount As Integer

        BlnRtn = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try

            If ClsPrv_FileStream(CInt(NSD_FILE_NO.File_Management)) Is Nothing Then
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_MANAGEMENT_NOT_OPEN)
                Exit Try
            End If

            ' The offset of a 1-based record. For example, with 64-byte blocks, record 3 starts at
            ' byte 128 and locks bytes 128 to 191.
            IntWk_Seek = ClsPrv_FileInfo(CInt(NSD_FILE_NO.File_Management)).OneDataBlockSize * (IntVal_LockRecode - 1)

            ' 回復試行回数の取得
            IntWk_RetryCount = IntPrv_LockRetryCount + 1
            Do
                Try
                    ' FileStream.Lock throws IOException while another process holds an
                    ' overlapping range, and that case is retried.
                    ClsPrv_FileStream(CInt(NSD_FILE_NO.File_Management)).Lock(CLng(IntWk_Seek), CLng(ClsPrv_FileInfo(CInt(NSD_FILE_NO.File_Management)).OneDataBlockSize))
                    BlnRtn = True
                    Exit Do
                Catch ex As System.IO.IOException
                    ' ロックがかけられない状態であった
                    IntWk_RetryCount -= 1
                Catch ex As Exception
                    ' Any other exception stops retrying at once.
                    SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_NOT_LOCK_ERR)
                    ' その他のエラー
                    Exit Do
                End Try
                ' After the last failed try the loop exits before sleeping, so the wait happens
                ' only between tries.
                If IntWk_RetryCount <= 0 Then Exit Do
                If IntPrv_LockRetryTime > 0 Then Thread.Sleep(IntPrv_LockRetryTime)
            Loop
        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_NOT_LOCK_ERR)
        Finally
            If BlnRtn = False Then
                ' Every failed lock ends with ERR_NOT_LOCK set last, after any more specific
                ' number set above.
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_NOT_LOCK)
            End If
        End Try

        Return BlnRtn
    End Function
#End Region

#Region " ロックを解除する "
    ''' <summary>
    ''' 指定されたデータ行に対しロックを解除する
    ''' </summary>
    ''' <param name="IntVal_LockRecode">ロックを解除するデータ行番号</param>
    ''' <returns>True=ロック解除成功,False=ロック解除失敗</returns>
    Public Function UnLock_Management(ByVal IntVal_LockRecode As Integer) As Boolean
        Dim BlnRtn As Boolean
        Dim IntWk_Seek As Integer

        BlnRtn = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try

            If ClsPrv_FileStream(CInt(NSD_FILE_NO.File_Management)) Is Nothing Then
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_MANAGEMENT_NOT_OPEN)
                Exit Try
            End If
            IntWk_Seek = ClsPrv_FileInfo(CInt(NSD_FILE_NO.File_Management)).OneDataBlockSize * (IntVal_LockRecode - 1)
            ClsPrv_FileStream(CInt(NSD_FILE_NO.File_Management)).Unlock(CLng(IntWk_Seek), CLng(ClsPrv_FileInfo(CInt(NSD_FILE_NO.File_Management)).OneDataBlockSize))
            BlnRtn = True
        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_NOT_UNLOCK)
        Finally
        End Try

        Return BlnRtn
    End Function
#End Region
#End Region

#Region " 管理データの読み込み "
#Region " 管理データ１行読み込み "
    ''' <summary>
    ''' 管理データ１行読み込み
    ''' </summary>
    ''' <param name="IntVal_FileNo">ファイル番号</param>
    ''' <param name="ClsRef_Management">管理データ格納先</param>
    ''' <returns>True=読み込み成功,False=読み込み失敗</returns>
    Public Function Read_OneManagement(ByVal IntVal_FileNo As NSD_FILE_NO, _
                                       ByRef ClsRef_Management As NSD_DATA_ManagementInfo, _
                                       Optional ByVal IntVal_Kind As NSD_FILE_MANAGEMENT_KIND = NSD_FILE_MANAGEMENT_KIND.KIND_SERVER) As Boolean
        Dim BlnRtn As Boolean

        BlnRtn = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            If OpenFile_Management() = False Then Exit Try
            Dim ClsManagement As NSD_DATA_ManagementInfo
            Dim ClsManagement_W As NSD_DATA_ManagementInfo
            ClsManagement = New NSD_DATA_ManagementInfo
            ClsManagement_W = New NSD_DATA_ManagementInfo
            ' One read fills both copies: the server-side record goes into ClsManagement and the
            ' client-side record into ClsManagement_W.
            ReadWrite_Management(NSD_FILE_READ_WRITE.FILE_READ, _
                                 CType(ClsPrv_FileInfo(CInt(IntVal_FileNo)).FileNo, NSD_FILE_MANAGEMENT_RECODE_INFO), NSD_FILE_STATE.STATE_SERVER, _
                                 ClsManagement, ClsManagement_W)
            Select Case IntVal_Kind
                Case NSD_FILE_MANAGEMENT_KIND.KIND_SERVER
                    ClsRef_Management = ClsManagement
                Case NSD_FILE_MANAGEMENT_KIND.KIND_CLIANT
                    ClsRef_Management = ClsManagement_W
            End Select

            BlnRtn = True
        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_ONE_MANAGEMENT)
        Finally
            ' Runs on every path, including a failed open, so the open counter stays balanced.
            CloseFile_Management()
        End Try

        Return BlnRtn
    End Function
#End Region
#End Region
#Region " 管理データの書き込み "
#Region " 管理データ１レコード書き込み "
    ''' <summary>
    ''' 管理データ１レコード書き込み
    ''' </summary>
    ''' <param name="IntVal_FileNo">ファイル番号</param>
    ''' <param name="ClsVal_Management">管理データ情報</param>
    ''' <returns>True=書き込み成功,False=書き込み失敗</returns>
    Public Function Write_OneManagement(ByVal IntVal_FileNo As NSD_FILE_NO, _
                                        ByVal ClsVal_Management As NSD_DATA_ManagementInfo, _
                                        Optional ByVal IntVal_Kind As NSD_FILE_MANAGEMENT_KIND = NSD_FILE_MANAGEMENT_KIND.KIND_SERVER) As Boolean
        Dim BlnRtn As Boolean

        BlnRtn = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            If OpenFile_Management() = False Then Exit Try
            ' The same object is passed for both copies, so both sides receive the same values.
            ReadWrite_Management(NSD_FILE_READ_WRITE.FILE_WRITE, _
                                 CType(ClsPrv_FileInfo(CInt(IntVal_FileNo)).FileNo, NSD_FILE_MANAGEMENT_RECODE_INFO), _
                                 NSD_FILE_STATE.STATE_SERVER, _
                                 ClsVal_Management, ClsVal_Management)

            BlnRtn = True
        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_ONE_MANAGEMENT)
        Finally
            ' Balances the open at the start of the method, whatever path the write took.
            CloseFile_Management()
        End Try

        Return BlnRtn
    End Function
#End Region
#End Region
End Class

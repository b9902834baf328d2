' Searches the in-memory search indexes held in an NSD_DataFileInfo and converts between byte
' arrays and Int64 arrays. GetSearchData_RecodeList walks one index's keys from a start position,
' ascending or descending, and compares each key's items with a search key. It collects the
' matching record numbers and stores a resume position in the search argument, so a later call
' with start ID -1 continues from there. The first, selected and last lookups resolve an index by
' name through CheckSearchArgument and read the record number at one position. Each method clears
' the shared error number on entry and sets its own error number only when it catches an
' exception, which leaves the default return value.
Imports System.Runtime.InteropServices
Imports DenpyouPrint.NSDDataFile.NSD_FILE_NO
Imports DenpyouPrint.NSDDataFile.NSD_SEARCH_DATA_INFO

Partial Public Class NSDDataFile
 Implements IDisposable

 '**********************************************
 '***                アプリ独自定数           ***
 '**********************************************
 '**データファイル情報
 '**メモリコピーのリトライ回数
 '**Int64のバイトサイズ

 '**********************************************
 '***               メモリサーチ              ***
 '**********************************************
 '----------------------------------------------------------------------------------------
 '機能：サーチ条件に一致するレコード番号の一覧を取得する
 '材料：Int64Val_StartID      :開始ID
 '      ClsVal_FileInfo       :ファイル情報
 '      ClsRef_SearchArgument :サーチ用引数
 '      ClsVal_SearchKey      :サーチキー
 '      Int64Ref_RecodeNo     :一致したレコード番号
 '             結果：True=正常終了, False=異常終了
 '備考：
 '----------------------------------------------------------------------------------------
 Public Function GetSearchData_RecodeList(ByVal Int64Val_StartID As Int64, ByVal ClsVal_FileInfo As NSD_DataFileInfo, _
                                          ByRef ClsRef_SearchArgument As NSD_SEARCH_DATA_ARGUMENT, _
                                          ByVal ClsVal_SearchKey As NSD_SEARCH_DATA_INFO, _
                                          ByRef Int64Ref_RecodeNo() As Int64) As Boolean
   '****************************************
   '***             変数定義             ***
   '****************************************
   GetSearchData_RecodeList = False
   ' The result starts as False and is set to True only at the normal exit. An exception therefore
   ' returns False, with this method's error number set in the Catch block.
   SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
   Try

     '**変数初期化

     '**********************************************
     '***                    実行                  ***
     '**********************************************
     '**サーチ項目で一致するデータ
     Dim IntLoop_KeyDataMax As Integer
     Dim IntLoop_ItemLoopMax As Integer
     Dim IntLoop_KeyData As Integer
     Dim IntLoop_Item As Integer
     Dim IntLoop_GetMaxCount As Integer

     Dim BlnMatch As Boolean

     '**サーチ条件データ項目タイプ
     Dim StrItemType As String

     '**一致データ判定用
     Dim ItemCheck_Data As Object
     Dim ItemCheck_Boolean As Boolean

     '**データが存在するときのみに
     '**取得したレコード番号を取得する
     Dim BlnExistData As Boolean
     Dim IntLoop_DataCount As Integer

     '**取得したレコード番号
     Dim IntLoop_ID As Integer
     ' The step is +1 for ascending and -1 for descending. It is reused to compute the resume
     ' position one step past the last record taken.
     Dim IntVal_SkipID As Integer

     'ループ設定
     IntLoop_ID = 0
     'ID最大値
     IntLoop_KeyDataMax = ClsVal_FileInfo.SearchDataList(ClsRef_SearchArgument.Int32_SearchDataListIndex).Count - 1
     'サーチアイテム数
     IntLoop_ItemLoopMax = ClsRef_SearchArgument.Int32_ItemLoopMax - 1
     '取得最大件数
     IntLoop_GetMaxCount = ClsRef_SearchArgument.Int32_GetCount
     'データ存在フラグ
     BlnExistData = False
     'レコード番号削除
     Int64Ref_RecodeNo = Nothing
     'レコード番号れ数初期化
     IntLoop_DataCount = 0

     'キーデータ取得
     Select Case ClsRef_SearchArgument.Int32_SortType(0)
       '**昇順
       Case NSD_SEARCH_SORT_TYPE.ASC
         '●番号からの取得
         IntLoop_ID = Int64Val_StartID
         IntLoop_KeyDataMax = ClsVal_FileInfo.SearchDataList(ClsRef_SearchArgument.Int32_SearchDataListIndex).Count - 1
         IntVal_SkipID = 1
       ' Descending walks toward position 0. With a start ID of 5 the loop visits 5, 4, 3, 2, 1,
       ' 0. Ascending with 10 keys and a start of 3 visits 3 through 9.
       Case NSD_SEARCH_SORT_TYPE.DESC
         '●番号からの取得
         IntLoop_ID = Int64Val_StartID
         IntLoop_KeyDataMax = 0
         IntVal_SkipID = -1
     End Select

     '開始IDを設定
     If IntLoop_ID = -1 Then
       ' A start ID of -1 means continue a paged search from the position saved in Int64_SearchID
       ' by an earlier call that hit its maximum count.
       IntLoop_ID = ClsRef_SearchArgument.Int64_SearchID
     End If

     '最終登録がされていない場合 削除してループする
     If ClsRef_SearchArgument.Bln_LastItemChcek = False Then
       ' When the last item is not to be checked, the final search item is left out of the
       ' comparison unless it is the only one. For example, Int32_ItemLoopMax 3 compares items 0
       ' to 2 normally, or items 0 and 1 here.
       If IntLoop_ItemLoopMax <> 0 Then
         IntLoop_ItemLoopMax = IntLoop_ItemLoopMax - 1
       End If
     End If

     'キーデータ数分処理
     For IntLoop_KeyData = IntLoop_ID To IntLoop_KeyDataMax Step IntVal_SkipID
       'フラグの設定
       BlnMatch = False

       ' A key counts as a match only if at least one item was actually compared and every
       ' compared item matched. Items without a search value are ignored, so a key with no
       ' comparable items leaves BlnMatch False.
       For IntLoop_Item = 0 To IntLoop_ItemLoopMax
         'サーチキーの設定有無判定
         If ClsVal_SearchKey.Item(IntLoop_Item) Is Nothing Then
           Continue For
         Else
           'サーチタイプが文字列の場合
           StrItemType = ClsVal_FileInfo.SearchDataInfo(ClsRef_SearchArgument.Int32_SearchDataListIndex).SearchType(IntLoop_Item).Name.ToUpper
           ' For string-typed items, an empty search value means no condition on that item, just
           ' as Nothing does.
           If StrItemType = "STRING" AndAlso String.IsNullOrEmpty(ClsVal_SearchKey.Item(IntLoop_Item)) Then
             Continue For
           End If
         End If
         ' This flag records that at least one item had a usable search value. If it stays False,
         ' the fallback after the loop decides what to return.
         BlnExistData = True
         '一致データを取得
         ItemCheck_Data = ClsVal_FileInfo.SearchDataList(ClsRef_SearchArgument.Int32_SearchDataListIndex).GetKey(IntLoop_KeyData).Item(IntLoop_Item)
         'フラグ初期化
         ItemCheck_Boolean = False
         ' Non-string items go through SearchData_Compare, so dates compare as dates, as
         ' SearchData does.
         Select Case StrItemType
           Case "STRING"
             ItemCheck_Boolean = SearchData_StringCompare(ClsVal_SearchKey.Item(IntLoop_Item), ItemCheck_Data, ClsRef_SearchArgument)
           Case Else
             ItemCheck_Boolean = SearchData_Compare(ClsVal_SearchKey.Item(IntLoop_Item), ItemCheck_Data, ClsRef_SearchArgument)
         End Select

         '一致しない場合はループを抜ける
         If ItemCheck_Boolean = True Then
           BlnMatch = True
         Else
           BlnMatch = False
           ' The first item that fails ends the comparison for this key, so later items are not
           ' read.
           Exit For
         End If
       Next
       '***サーチ処理
       If BlnMatch = True Then
         ' The array grows by one element per hit. It stays Nothing when nothing matches, because
         ' it was cleared before the loop.
         ReDim Preserve Int64Ref_RecodeNo(IntLoop_DataCount)
         ' The record number is read from the value list at the same position as the key that
         ' matched.
         Int64Ref_RecodeNo(IntLoop_DataCount) = ClsVal_FileInfo.SearchDataList(ClsRef_SearchArgument.Int32_SearchDataListIndex).GetValueList(IntLoop_KeyData)
         IntLoop_DataCount = IntLoop_DataCount + 1
         '***最大取得レコード数に達した場合
         If IntLoop_GetMaxCount <> -1 Then
           ' A maximum of -1 means no limit. With a maximum of 3, the third hit stops the scan.
           If IntLoop_GetMaxCount = IntLoop_DataCount Then
             ' The saved position is the next one in scan direction. After a hit at position 7
             ' ascending, 8 is stored and a later call with start ID -1 resumes there. Descending
             ' would store 6.
             ClsRef_SearchArgument.Int64_SearchID = IntLoop_KeyData + IntVal_SkipID
             Exit For
           End If
         End If
       Else
         ' For these styles a key that does not match is skipped and the scan goes on. For any
         ' other style, the first key that does not match ends the scan.
         Select Case ClsRef_SearchArgument.Int32_GetStyle
           Case NSD_SEARCH_GET_STYLE.GET_NOT_EQUAL, NSD_SEARCH_GET_STYLE.GET_CONTAIN, NSD_SEARCH_GET_STYLE.GET_NOTCONTAIN, NSD_SEARCH_GET_STYLE.GET_FIRST_EQUAL, NSD_SEARCH_GET_STYLE.GET_LAST_EQUAL
             Continue For
           Case Else
             Exit For
         End Select
       End If
     Next

     '***キーが存在しない場合はさかのぼって取得
     If BlnExistData = False Then
       ' With no usable search value, only the less-than styles still return data. Every other
       ' style ends at EndJP with a True result and a Nothing list.
       Select Case ClsRef_SearchArgument.Int32_GetStyle
         Case NSD_SEARCH_GET_STYLE.GET_LT, NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
         Case Else
           '判定終了
           GoTo EndJP
       End Select
       ' No comparison is done here: every key from the start position in scan direction is taken,
       ' limited only by the maximum count, which also saves the resume position.
       For IntLoop_KeyData = IntLoop_ID To IntLoop_KeyDataMax Step IntVal_SkipID
         ReDim Preserve Int64Ref_RecodeNo(IntLoop_DataCount)
         Int64Ref_RecodeNo(IntLoop_DataCount) = ClsVal_FileInfo.SearchDataList(ClsRef_SearchArgument.Int32_SearchDataListIndex).GetValueList(IntLoop_KeyData)
         IntLoop_DataCount = IntLoop_DataCount + 1
         '***最大取得レコード数に達した場合
         If IntLoop_GetMaxCount <> -1 AndAlso IntLoop_GetMaxCount = IntLoop_DataCount Then
           ClsRef_SearchArgument.Int64_SearchID = IntLoop_KeyData + IntVal_SkipID
           Exit For
         End If
       Next
     End If
' Reached both by falling through and by the GoTo. Both paths report success, whether or not any
' record numbers were found.
EndJP:
     '正常終了
     GetSearchData_RecodeList = True
     Exit Function
   Catch ex As Exception
     ' On failure the ByRef list may already hold the record numbers collected before the
     ' exception.
     SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_SEARCH_DATA_RECODE_LIST)
   Finally
   End Try

 End Function

 ''' <summary>
 ''' Resolves the index by name and returns the record number at position 0, which is the first
 ''' entry in the index's own order.
 ''' </summary>
 Private Function GetFirstData_MemorySearch(ByVal StrVal_SearchKeyName As String, ByVal ClsVal_FileInfo As NSD_DataFileInfo, ByRef Int64Ref_RecodeNo As Int64) As Boolean
   '****************************************
   '***             変数定義             ***
   '****************************************
   GetFirstData_MemorySearch = False
   SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
   Try

     '**引数オブジェクト
     Int64Ref_RecodeNo = -1

     '**変数初期化
     Dim ClsLoc_SearchArgument As New NSD_SEARCH_DATA_ARGUMENT
     Dim BlnLoc_DataNothing As Boolean

     '**********************************************
     '***                    実行                  ***
     '**********************************************
     '**ファイルパス名
     If CheckSearchArgument(StrVal_SearchKeyName, ClsVal_FileInfo, ClsLoc_SearchArgument, BlnLoc_DataNothing) = False Then
       '***処理を終了します。
       Exit Function
     End If

     ' An index that exists but is empty is a success, and the record number stays -1. Callers
     ' must check for -1, not only the return value.
     If BlnLoc_DataNothing Then
       '***処理を
       GetFirstData_MemorySearch = True
       '***処理を終了します。
       Exit Function
     End If

     Int64Ref_RecodeNo = ClsVal_FileInfo.SearchDataList(ClsLoc_SearchArgument.Int32_SearchDataListIndex).GetByIndex(0)
     GetFirstData_MemorySearch = True
     Exit Function

   Catch ex As Exception
     SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_FIRST_DATA_MEMORY_SEARCH)
   Finally
   End Try

 End Function

 ''' <summary>
 ''' Returns the record number at a given position of the named index, using the same resolution and
 ''' empty-index rules as the first-record lookup.
 ''' </summary>
 Public Function GetSelectNoData_MemorySearch(ByVal StrVal_SearchKeyName As String, ByVal ClsVal_FileInfo As NSD_DataFileInfo, ByVal IntVal_IndexNo As Integer, ByRef Int64Ref_RecodeNo As Int64) As Boolean
   '****************************************
   '***             変数定義             ***
   '****************************************
   GetSelectNoData_MemorySearch = False
   SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
   Try

     '**引数オブジェクト
     Int64Ref_RecodeNo = -1

     '**変数初期化
     Dim ClsLoc_SearchArgument As New NSD_SEARCH_DATA_ARGUMENT
     Dim BlnLoc_DataNothing As Boolean

     '**********************************************
     '***                    実行                  ***
     '**********************************************
     '**ファイルパス名
     If CheckSearchArgument(StrVal_SearchKeyName, ClsVal_FileInfo, ClsLoc_SearchArgument, BlnLoc_DataNothing) = False Then
       '***処理を終了します。
       Exit Function
     End If

     If BlnLoc_DataNothing Then
       '***処理を
       GetSelectNoData_MemorySearch = True
       '***処理を終了します。
       Exit Function
     End If
     '***指定された要素数を超える場合
     If ClsVal_FileInfo.SearchDataList(ClsLoc_SearchArgument.Int32_SearchDataListIndex).Count > IntVal_IndexNo Then
       ' A position at or beyond Count is not an error. The result stays -1 and the method still
       ' returns True.
       Int64Ref_RecodeNo = ClsVal_FileInfo.SearchDataList(ClsLoc_SearchArgument.Int32_SearchDataListIndex).GetByIndex(IntVal_IndexNo)
     End If
     GetSelectNoData_MemorySearch = True
     Exit Function

   Catch ex As Exception
     SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_SELECT_NO_DATA_MEMORY_SEARCH)
   Finally
   End Try

 End Function

 ''' <summary>
 ''' Returns the record number at the last position, Count - 1, of the named index. An empty index
 ''' gives True with -1.
 ''' </summary>
 Public Function GetLastData_MemorySearch(ByVal StrVal_SearchKeyName As String, ByVal ClsVal_FileInfo As NSD_DataFileInfo, ByRef Int64Ref_RecodeNo As Int64) As Boolean
   '****************************************
   '***             変数定義             ***
   '****************************************
   GetLastData_MemorySearch = False
   SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
   Try

     '**引数オブジェクト
     Int64Ref_RecodeNo = -1

     '**変数初期化
     Dim ClsLoc_SearchArgument As New NSD_SEARCH_DATA_ARGUMENT
     Dim BlnLoc_DataNothing As Boolean

     '**********************************************
     '***                    実行                  ***
     '**********************************************
     '**ファイルパス名
     If CheckSearchArgument(StrVal_SearchKeyName, ClsVal_FileInfo, ClsLoc_SearchArgument, BlnLoc_DataNothing) = False Then
       '***処理を終了します。
       Exit Function
     End If

     If BlnLoc_DataNothing Then
       '***処理を
       GetLastData_MemorySearch = True
       '***処理を終了します。
       Exit Function
     End If
     ' Count is above zero here, because CheckSearchArgument sets BlnLoc_DataNothing for an empty index.
     With ClsVal_FileInfo.SearchDataList(ClsLoc_SearchArgument.Int32_SearchDataListIndex)
       Int64Ref_RecodeNo = .GetByIndex(((.Count - 1)))
     End With
     GetLastData_MemorySearch = True
     Exit Function

   Catch ex As Exception
     SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_LAST_DATA_MEMORY_SEARCH)
   Finally
   End Try

 End Function

 '----------------------------------------------------------------------------------------
 '機能：メモリーサーチのサーチ条件の判定
 '材料：StrVal_SearchKeyName :キー名
 '      ClsVal_FileInfo      :サーチファイル情報
 '      ClsRef_SearchArgument:サーチ用引数
 '      BlnRef_DataNothing   :データ未確認、永続的に存在しないときはTRUE
 '             結果：
 '備考：
 '----------------------------------------------------------------------------------------
 Private Function CheckSearchArgument(ByVal StrVal_SearchKeyName As String, ByVal ClsVal_FileInfo As NSD_DataFileInfo, _
                                      ByRef ClsRef_SearchArgument As NSD_SEARCH_DATA_ARGUMENT, _
                                      ByRef BlnRef_DataNothing As Boolean) As Boolean
   '****************************************
   '***             変数定義             ***
   '****************************************
   CheckSearchArgument = False
   SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
   Try

     '**変数初期化
     Dim IntLoop_Index As Integer

     '**処理開始
     BlnRef_DataNothing = False
     ' The caller's argument is replaced with a fresh object, so values left from an earlier
     ' search are never reused here.
     ClsRef_SearchArgument = New NSD_SEARCH_DATA_ARGUMENT

     'サーチ項目が作成されていない場合
     If ClsVal_FileInfo.SearchName Is Nothing Then
       Exit Function
     End If

     'キー名称と一致する項目を検索
     For IntLoop_Index = 0 To ClsVal_FileInfo.SearchName.Length - 1
       ' The names are scanned in order and the first exact match wins, so for duplicate names the
       ' lowest index is used.
       If StrVal_SearchKeyName = ClsVal_FileInfo.SearchName(IntLoop_Index) Then
         ClsRef_SearchArgument.Int32_SearchDataListIndex = IntLoop_Index
         Exit For
       End If
     Next
     ' An index still at -1 after the scan means no search name matched. The method then returns
     ' False.
     If ClsRef_SearchArgument.Int32_SearchDataListIndex = -1 Then
       Exit Function
     End If

     '***サーチデータが存在しない場合
     If ClsVal_FileInfo.SearchDataList(ClsRef_SearchArgument.Int32_SearchDataListIndex).Count = 0 Then
       '***データなし設定
       BlnRef_DataNothing = True
       ' An empty index is reported as success with the data-nothing flag set. This lets callers
       ' return True with record number -1 instead of failing.
       CheckSearchArgument = True
       '***処理を終了します。
       Exit Function
     End If
     'サーチ項目が作成されていない場合
     If ClsVal_FileInfo Is Nothing Then
       Exit Function
     ElseIf ClsVal_FileInfo.SearchInfo Is Nothing Then
       Exit Function
     End If
     ' True is reached only when the name resolved to a non-empty index and SearchInfo is present.
     CheckSearchArgument = True
     Exit Function
   Catch ex As Exception
     SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CHECK_SEARCH_ARGUMENT)
   Finally
   End Try

 End Function

 ''' <summary>
 ''' A lighter check than CheckSearchArgument. It needs only a SearchName array and a non-empty key
 ''' name, and it resolves no index, so Int32_SearchDataListIndex keeps the fresh object's value.
 ''' </summary>
 Private Function CheckSearchArgument_File(ByVal StrVal_SearchKeyName As String, ByVal ClsVal_FileInfo As NSD_DataFileInfo, _
                                      ByRef ClsRef_SearchArgument As NSD_SEARCH_DATA_ARGUMENT, _
                                      ByRef BlnRef_DataNothing As Boolean) As Boolean
   '****************************************
   '***             変数定義             ***
   '****************************************
   CheckSearchArgument_File = False
   SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
   Try

     '**変数初期化

     '**処理開始
     BlnRef_DataNothing = False
     ClsRef_SearchArgument = New NSD_SEARCH_DATA_ARGUMENT

     'サーチ項目が作成されていない場合
     If ClsVal_FileInfo.SearchName Is Nothing Then
       Exit Function
     End If
     If String.IsNullOrEmpty(StrVal_SearchKeyName) Then
       Exit Function
     End If
     CheckSearchArgument_File = True
     Exit Function
   Catch ex As Exception
     SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CHECK_SEARCH_ARGUMENT_FILE)
   Finally
   End Try

 End Function

 '----------------------------------------------------------------------------------------
 '機能：ファイルパス名からファイルNoを取得する
 '材料：StrVal_Name :ファイルパス名
 '             結果：ファイルNo
 '備考：
 '----------------------------------------------------------------------------------------
 Public Function DataFileNameToFileNo(ByVal StrVal_Name As String) As NSD_FILE_NO
   '****************************************
   '***             変数定義             ***
   '****************************************
   DataFileNameToFileNo = File_UnKnown
   ' Returns File_UnKnown when the list is missing or no entry's Name equals the given string. The
   ' first equal entry wins.
   SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
   Try

     '**変数初期化
     Dim IntLoop_Index As Integer
     Dim NtvLoc_Info As NSD_DataFileInfoName


     '**********************************************
     '***                    実行                  ***
     '**********************************************
     '**ファイルパス名が存在する場合
     If ClsPrv_FileInfoList Is Nothing Then
       Exit Function
     End If
     For IntLoop_Index = 0 To ClsPrv_FileInfoList.Count - 1
       ' Each list entry must be an NSD_DataFileInfoName. Any other type throws here, which sets
       ' the error number and leaves File_UnKnown as the result.
       NtvLoc_Info = DirectCast(ClsPrv_FileInfoList.Item(IntLoop_Index), NSD_DataFileInfoName)
       If NtvLoc_Info.Name = StrVal_Name Then
         DataFileNameToFileNo = NtvLoc_Info.FileNo
         Exit For
       End If
     Next
     Exit Function

   Catch ex As Exception
     SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_DATA_FILE_NAME_TO_FILE_NO)
   Finally
   End Try

 End Function

 '----------------------------------------------------------------------------------------
 '機能：サーチ条件のタイプを取得する
 '材料：Val_Field     :判定する項目フィールド
 '             結果：項目の型
 '備考：
 '----------------------------------------------------------------------------------------
 Private Function GetSearch_FieldType(ByVal Val_Field As Reflection.FieldInfo) As Type
   '****************************************
   '***             変数定義             ***
   '****************************************
   GetSearch_FieldType = Nothing
   ' Maps a field's declared type to a runtime Type by upper-cased name. Only System types are
   ' resolved. Anything else, or a name not listed, returns Nothing.
   SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
   Try

     '**変数初期化
     Dim BlnLoc_SystemType As Boolean
     Dim StrLoc_FieldName As String
     Dim BlnLoc_EnumFind As Boolean
     Dim StrLoc_Split As String()

     '**処理開始
     'システムdeffault型の場合
     BlnLoc_SystemType = False

     StrLoc_FieldName = Val_Field.FieldType.FullName.ToUpper
     If Val_Field.FieldType.IsEnum Then
       ' An enum's base type is System.Enum, so an enum field arrives at the switch below as
       ' "ENUM".
       StrLoc_FieldName = Val_Field.FieldType.BaseType.FullName.ToUpper
     End If
     '**終了が[]の場合は削除
     If StrLoc_FieldName.EndsWith("[]") Then
       ' An array field is mapped by its element type: "SYSTEM.INT32[]" becomes "SYSTEM.INT32".
       StrLoc_FieldName = StrLoc_FieldName.Substring(0, StrLoc_FieldName.Length - 2)
     End If

     '**型判定
     If StrLoc_FieldName.StartsWith("SYSTEM.") Then
       ' Seven characters is the length of "SYSTEM.", so "SYSTEM.INT32" becomes "INT32".
       StrLoc_FieldName = StrLoc_FieldName.Substring(7)
       BlnLoc_SystemType = True
     End If

     'システム型の場合
     If BlnLoc_SystemType Then
       BlnLoc_EnumFind = False
       Do
         BlnLoc_EnumFind = False
         Select Case StrLoc_FieldName
           Case "ENUM"
             ' For an enum, the field name's text before the first underscore is used as the type
             ' name, and the switch runs again. A field named Int32_Mode resolves to "INT32" and
             ' so to System.Int32.
             StrLoc_Split = Val_Field.Name.ToUpper.Split("_"c)
             StrLoc_FieldName = StrLoc_Split(0)
             BlnLoc_EnumFind = True
           Case "BYTE"
             '**バイト
             GetSearch_FieldType = Type.GetType("System.Byte")
           Case "SBYTE"
             GetSearch_FieldType = Type.GetType("System.SByte")
           Case "USHORT"
             GetSearch_FieldType = Type.GetType("System.UInt16")
           Case "SHORT"
             GetSearch_FieldType = Type.GetType("System.Int16")
           Case "UINTEGER"
             Dim val As UInt32 = 0
             ' The target type is chosen by the marshaled size of the value. For a 4-byte UInt32
             ' this selects System.UInt32, and the same holds for Integer below.
             Select Case Marshal.SizeOf(val)
               Case 4
                 GetSearch_FieldType = Type.GetType("System.UInt32")
               Case 8
                 GetSearch_FieldType = Type.GetType("System.UInt64")
               Case Is > 8
                 GetSearch_FieldType = Type.GetType("System.UInt64")
               Case Else
                 GetSearch_FieldType = Type.GetType("System.UInt32")
             End Select
           Case "INTEGER"
             Dim val As Integer = 0
             Select Case Marshal.SizeOf(val)
               Case 4
                 GetSearch_FieldType = Type.GetType("System.Int32")
               Case 8
                 GetSearch_FieldType = Type.GetType("System.Int64")
               Case Is > 8
                 GetSearch_FieldType = Type.GetType("System.Int64")
               Case Else
                 GetSearch_FieldType = Type.GetType("System.Int32")
             End Select
           Case "ULONG"
             GetSearch_FieldType = Type.GetType("System.UInt64")
           Case "LONG", "INT64"
             GetSearch_FieldType = Type.GetType("System.Int64")
           Case "SINGLE"
             '**浮動小数点
             GetSearch_FieldType = Type.GetType("System.Single")
           Case "DOUBLE"
             GetSearch_FieldType = Type.GetType("System.Double")
           Case "CHAR"
             '**文字列
             GetSearch_FieldType = Type.GetType("System.Char")
           Case "STRING"
             GetSearch_FieldType = Type.GetType("System.String")
           Case "BOOLEAN"
             '**ブール
             GetSearch_FieldType = Type.GetType("System.Boolean")
           Case "DATE", "DATETIME"
             '**日付
             GetSearch_FieldType = Type.GetType("System.DateTime")
           Case "DECIMAL"
             '**通貨
             GetSearch_FieldType = Type.GetType("System.Decimal")
           Case "INT16"
             GetSearch_FieldType = Type.GetType("System.Int16")
           Case "INT32"
             GetSearch_FieldType = Type.GetType("System.Int32")
           Case "UINT16"
             GetSearch_FieldType = Type.GetType("System.UInt16")
           Case "UINT32"
             GetSearch_FieldType = Type.GetType("System.UInt32")
           Case "UINT64"
             GetSearch_FieldType = Type.GetType("System.UInt64")
           Case "INTPTR"
             ' Pointer-sized names map to 64-bit integer types whatever the process bitness.
             GetSearch_FieldType = Type.GetType("System.Int64")
           Case "UINTPTR"
             GetSearch_FieldType = Type.GetType("System.UInt64")
         End Select
       Loop While BlnLoc_EnumFind
     End If

     Exit Function

   Catch ex As Exception
     SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_SEARCH_FIELD_TYPE)
   Finally
   End Try

 End Function

 ''' <summary>
 ''' Reads one Int64 from the byte array at the given offset by copying the bytes into an unmanaged
 ''' buffer. The bytes are read in the machine's native byte order.
 ''' </summary>
 Private Function ChangeByteToInt64(ByVal ByteVal_Data As Byte(), ByVal IntVal_Offset As Integer) As Int64
   '****************************************
   '***             変数定義             ***
   '****************************************
   ChangeByteToInt64 = 0
   SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
   Try

     '**変数初期化
     Dim IntLoop_Try As Integer
     Dim IntPtr_Data As IntPtr = IntPtr.Zero
     Dim IntVal_Int64Size As Integer
     Dim Int64Array As Int64()


     '**********************************************
     '***                    実行                  ***
     '**********************************************
     IntLoop_Try = IntPrv_StructureToPtrRetryCount
     ' Each attempt that throws decrements the counter, and success sets it to 0. If every attempt
     ' fails, the result stays 0 and no error number is set, because the inner Catch absorbs the
     ' exception.
     Do
       Try
         'データサイズを取得
         IntVal_Int64Size = IntPrv_Int64Size
         'データをコピーする
         IntPtr_Data = Marshal.AllocHGlobal(IntVal_Int64Size)
         ReDim Int64Array(0)
         ' IntPrv_Int64Size bytes are copied from the offset. The offset plus that size must lie
         ' within the array, or the attempt throws and is retried.
         Marshal.Copy(ByteVal_Data, IntVal_Offset, IntPtr_Data, IntVal_Int64Size)
         Marshal.Copy(IntPtr_Data, Int64Array, 0, Int64Array.Length)
         ChangeByteToInt64 = Int64Array(0)
         'エラーがないときは初期化
         IntLoop_Try = 0
       Catch ex As Exception
         IntLoop_Try = IntLoop_Try - 1
       Finally
         'メモリを開放する
         If IntPtr_Data <> IntPtr.Zero Then
           Marshal.FreeHGlobal(IntPtr_Data)
           ' The pointer is reset after freeing, so a later attempt starts clean and the buffer is
           ' never freed twice.
           IntPtr_Data = IntPtr.Zero
         End If
       End Try
     Loop While IntLoop_Try > 0
     Exit Function

   Catch ex As Exception
     SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CHANGE_BYTE_TO_INT64)
   Finally
   End Try

 End Function

 ''' <summary>
 ''' Converts a byte array into Int64 values. With a size of 0, the count is the byte length divided
 ''' by IntPrv_Int64Size, rounded down: 20 bytes with a size of 8 give 2 values from the first 16
 ''' bytes.
 ''' </summary>
 Private Function ChangeByteToInt64Dim(ByVal ByteVal_Data As Byte(), Optional ByVal IntVal_GetArraySize As Integer = 0) As Int64()
   '****************************************
   '***             変数定義             ***
   '****************************************
   ChangeByteToInt64Dim = Nothing
   SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
   Try

     '**変数初期化
     Dim IntLoop_Try As Integer
     Dim IntPtr_Data As IntPtr = IntPtr.Zero
     Dim IntVal_CopyBytes As Integer

     '**********************************************
     '***                    実行                  ***
     '**********************************************
     IntLoop_Try = IntPrv_StructureToPtrRetryCount
     Do
       Try
         '配列が0の場合
         If IntVal_GetArraySize = 0 Then
           'コピーバイト数を設定
           IntVal_GetArraySize = ByteVal_Data.Length \ IntPrv_Int64Size
         End If
         ' The computed count is kept across retries, so a retry reuses the same size instead of
         ' recomputing it.
         ReDim ChangeByteToInt64Dim(IntVal_GetArraySize - 1)
         'データサイズを取得
         IntVal_CopyBytes = IntVal_GetArraySize * IntPrv_Int64Size
         'データをコピーする
         IntPtr_Data = Marshal.AllocHGlobal(IntVal_CopyBytes)
         ' The copy always starts at byte 0. The source must hold at least count times
         ' IntPrv_Int64Size bytes.
         Marshal.Copy(ByteVal_Data, 0, IntPtr_Data, IntVal_CopyBytes)
         Marshal.Copy(IntPtr_Data, ChangeByteToInt64Dim, 0, ChangeByteToInt64Dim.Length)
         'エラーがないときは初期化
         IntLoop_Try = 0
       Catch ex As Exception
         IntLoop_Try = IntLoop_Try - 1
       Finally
         'メモリを開放する
         If IntPtr_Data <> IntPtr.Zero Then
           Marshal.FreeHGlobal(IntPtr_Data)
           IntPtr_Data = IntPtr.Zero
         End If
       End Try
     Loop While IntLoop_Try > 0
     Exit Function

   Catch ex As Exception
     SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CHANGE_DATA_BYTE_INT64)
   Finally
   End Try

 End Function

 ''' <summary>
 ''' Converts Int64 values into bytes. The result is at least IntVal_MaxDimSize + 1 bytes long, and
 ''' any bytes after the copied data are zero.
 ''' </summary>
 Private Function ChangeInt64ToByteDim(ByVal Int64Val_Data As Int64(), Optional ByVal IntVal_MaxDimSize As Integer = 0) As Byte()
   '****************************************
   '***             変数定義             ***
   '****************************************
   ChangeInt64ToByteDim = Nothing
   SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
   Try

     '**変数初期化
     Dim IntLoop_Try As Integer
     Dim IntPtr_Data As IntPtr = IntPtr.Zero
     Dim IntVal_CopyBytes As Integer

     '**********************************************
     '***                    実行                  ***
     '**********************************************
     IntLoop_Try = IntPrv_StructureToPtrRetryCount
     Do
       Try
         'コピーするバイト数を取得
         IntVal_CopyBytes = Int64Val_Data.Length * IntPrv_Int64Size
         ' With 2 values of 8 bytes each, 16 bytes are copied. A maximum index of 31 gives a
         ' 32-byte array, while the default 0 gives exactly 16 bytes.
         If IntVal_MaxDimSize >= IntVal_CopyBytes - 1 Then
           ReDim ChangeInt64ToByteDim(IntVal_MaxDimSize)
         Else
           ReDim ChangeInt64ToByteDim(IntVal_CopyBytes - 1)
         End If
         'データをコピーする
         IntPtr_Data = Marshal.AllocHGlobal(IntVal_CopyBytes)
         ' The values are first written into an unmanaged buffer in native byte order, then copied
         ' back out as bytes into the new array.
         Marshal.Copy(Int64Val_Data, 0, IntPtr_Data, Int64Val_Data.Length)
         Marshal.Copy(IntPtr_Data, ChangeInt64ToByteDim, 0, IntVal_CopyBytes)
         'エラーがないときは初期化
         IntLoop_Try = 0
       Catch ex As Exception
         IntLoop_Try = IntLoop_Try - 1
       Finally
         'メモリを開放する
         If IntPtr_Data <> IntPtr.Zero Then
           Marshal.FreeHGlobal(IntPtr_Data)
           IntPtr_Data = IntPtr.Zero
         End If
       End Try
     Loop While IntLoop_Try > 0
     Exit Function

   Catch ex As Exception
     SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CHANGE_DATA_INT64_BYTE)
   Finally
   End Try

 End Function

End Class

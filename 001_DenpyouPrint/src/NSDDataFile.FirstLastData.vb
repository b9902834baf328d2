' Reads the first, last or a chosen entry of a data file, either as search-key information taken
' from the search files or as a full data record. Methods that take a search key name resolve it
' to an index into ClsVal_FileInfo.SearchInfo with GetSearchNameIndexNo and delegate to overloads
' that take that search info and index. When IsMemorySearch is set, they instead ask a
' *_MemorySearch helper for a record number and load that record with Read_DataFile. Overloads
' that use the search files open them with OpenSearchFileAll, read the search management record,
' then a search record and its key data, and close the files in Finally. Except for
' GetSearchOneData, each method resets the shared error number to ERR_SUCCESS on entry and, on an
' exception, records its own error code and returns False (or 0).
Option Explicit On
Option Strict On
Option Compare Binary

Partial Public Class NSDDataFile : Implements IDisposable
    ''' <summary>
    ''' 最初のデータを取得(メモリ配慮検索処理付き)
    ''' </summary>
    ''' <param name="StrVal_SearchKeyName">検索キー名</param>
    ''' <param name="ClsVal_FileInfo">ユーザーファイル情報クラス</param>
    ''' <param name="ObjRef_Class">データを返すためのクラスデータ</param>
    ''' <param name="Int32Ref_ChangeCount">変更数</param>
    ''' <returns>True:正常 False:異常</returns>
    Public Function GetFirstData(
            StrVal_SearchKeyName As String,
            ClsVal_FileInfo As NSD_DataFileInfo,
            ByRef ObjRef_Class As Object,
            ByRef Int32Ref_ChangeCount As Integer
            ) As Boolean
        ' Stays False unless the chosen branch completes, so any step that fails or throws makes
        ' the method return False.
        Dim bytCallResult As Boolean = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            ' The two branches put different objects in ObjRef_Class. The search-file path returns
            ' an NSD_DATA_SearchKeyInfo, or Nothing when the search is empty; the memory-search
            ' path returns what Read_DataFile loads. Only the memory-search path passes
            ' Int32Ref_ChangeCount on to Read_DataFile, and the other path leaves it as the caller
            ' passed it.
            If (Not ClsVal_FileInfo.IsMemorySearch) Then
                '既存処理
                Dim IntLoop As Integer = GetSearchNameIndexNo(StrVal_SearchKeyName, ClsVal_FileInfo)
                ' The index from GetSearchNameIndexNo is used both to pick the SearchInfo entry
                ' and as the search number, so both arguments refer to the same search.
                If (GetFirstData(ClsVal_FileInfo.SearchInfo(IntLoop),
                                 IntLoop, ClsVal_FileInfo,
                                 ObjRef_Class)) Then
                    '変更がある？
                    bytCallResult = True
                End If
            Else
                'メモリ配慮検索
                Dim Int64_MemorySearchRecodeNo As Long = -1
                ' Int64_MemorySearchRecodeNo starts at -1 and is read only after
                ' GetFirstData_MemorySearch returns True.
                If (GetFirstData_MemorySearch(StrVal_SearchKeyName, ClsVal_FileInfo,
                      Int64_MemorySearchRecodeNo)) Then
                    ' The record number that was found is read from the data file identified by
                    ' ClsVal_FileInfo.FileNo.
                    If (Read_DataFile(ObjRef_Class, Int32Ref_ChangeCount,
                          ClsVal_FileInfo.FileNo, Int64_MemorySearchRecodeNo, Nothing)) Then
                        bytCallResult = True
                    End If
                End If
            End If

        Catch ex As Exception
            ' Exceptions that escape the nested calls are recorded under ERR_GET_FIRST_DATA.
            ' Failures that the callees report by returning False keep whatever error number they
            ' left.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_FIRST_DATA)
        Finally
        End Try

        Return bytCallResult
    End Function

    ''' <summary>
    ''' 最初のデータを取得(DataFile)
    ''' </summary>
    ''' <param name="ClsVal_SearchInfo">検索データクラス</param>
    ''' <param name="IntVal_SearchInfoNo">検索番号</param>
    ''' <param name="ClsVal_FileInfo">ユーザーファイル情報クラス</param>
    ''' <param name="ObjRef_Class">データを返すためのクラスデータ</param>
    ''' <returns>True:正常 False:異常</returns>
    Public Function GetFirstData(
           ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO,
           IntVal_SearchInfoNo As Integer,
           ClsVal_FileInfo As NSD_DataFileInfo,
           ByRef ObjRef_Class As Object
           ) As Boolean
        Dim bytCallResult As Boolean = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        ' OpenSearchFileAll and every later step sit inside the Try, so the Finally closes the
        ' search files on every exit, including the early Exit Try for an empty search and any
        ' exception.
        Try
            '検索ファイルの準備
            OpenSearchFileAll(ClsVal_FileInfo, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo))

            '検索管理レコードデータの取得(削除処理も含む)
            Dim ClsLoc_SearchManagementInfo As New NSD_DATA_SearchManagementInfo
            '配列位置は 0 からで 検索用を読み込むために名目番号が必要となるため +1 する
            Call ReadWrite_SearchManagement(NSD_FILE_READ_WRITE.FILE_READ,
                                    ClsVal_FileInfo.SearchManagementFileNo,
                                    CType(IntVal_SearchInfoNo + 1, NSD_FILE_MANAGEMENT_RECODE_INFO),
                                    ClsLoc_SearchManagementInfo)

            ' A management record count of zero is treated as an empty search: the method reports
            ' success with ObjRef_Class set to Nothing, so callers must test for Nothing as well
            ' as for the return value.
            If (ClsLoc_SearchManagementInfo.Int64_SearchManagementRecodeCount = 0) Then
                ObjRef_Class = Nothing
                bytCallResult = True
                Exit Try
            End If

            ' Search record 1 is requested, and its Int64_StartRecodeNo names the key record that
            ' is read. GetLastData instead requests record N, where N is the management count, and
            ' reads that record's Int64_EndRecodeNo.
            Dim ClsLoc_SearchRecodeInfo As New NSD_DATA_SearchRecodeInfo
            If (GetSearchRecode(ClsVal_FileInfo, ClsVal_SearchInfo,
                            1, ClsLoc_SearchRecodeInfo)) Then
                ' GetSearchKeyData fills this from the key record at the search record's start
                ' position. That record number is then stored on the result, so the caller gets
                ' the position along with the key data.
                Dim ClsLoc_SearchKeyInfo As New NSD_DATA_SearchKeyInfo
                '検索キー名から検索インデックスを特定
                Dim IntLoop As Integer = GetSearchNameIndexNo(ClsVal_SearchInfo, ClsVal_FileInfo)
                '検索キーデータを取得
                If (GetSearchKeyData(ClsVal_FileInfo, ClsVal_SearchInfo, IntLoop,
                                     ClsLoc_SearchRecodeInfo.Int64_StartRecodeNo, ClsLoc_SearchKeyInfo)) Then
                    'レコードNoセット
                    ClsLoc_SearchKeyInfo.Int64_SearchKeyRecodeNo = ClsLoc_SearchRecodeInfo.Int64_StartRecodeNo
                    '戻り値クラスにセット
                    ObjRef_Class = ClsLoc_SearchKeyInfo

                    bytCallResult = True
                End If
            End If

        Catch ex As Exception
            ' An exception here is recorded as ERR_GET_FIRST_DATA1 and the method returns False;
            ' the Finally still closes the search files.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_FIRST_DATA1)
        Finally
            '検索ファイルのクローズ
            CloseSearchFileAll(ClsVal_FileInfo)
        End Try

        Return bytCallResult
    End Function

    ''' <summary>
    ''' 選択中の番号のデータを取得
    ''' </summary>
    ''' <param name="StrVal_SearchKeyName">検索キー名</param>
    ''' <param name="ClsVal_FileInfo">ユーザーファイル情報構造体</param>
    ''' <param name="IntVal_IndexNo">選択中の番号</param>
    ''' <param name="ObjRef_Class">データを返すためのクラスデータ</param>
    ''' <param name="Int32Ref_ChangeCount">変更数</param>
    ''' <returns>True:正常 False:異常</returns>
    Public Function GetSelectNoData(
    StrVal_SearchKeyName As String,
    ClsVal_FileInfo As NSD_DataFileInfo,
    IntVal_IndexNo As Integer,
    ByRef ObjRef_Class As Object,
    ByRef Int32Ref_ChangeCount As Integer
    ) As Boolean
        Dim bytCallResult As Boolean = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            ' Stays -1 unless GetSelectNoData_MemorySearch succeeds; it is passed to Read_DataFile
            ' only in that case.
            Dim Int64_MemorySearchRecodeNo As Long = -1
            ' This method always uses the memory-search lookup and makes no IsMemorySearch check.
            ' IntVal_IndexNo goes to GetSelectNoData_MemorySearch, and the record number it yields
            ' is loaded with Read_DataFile.
            If (GetSelectNoData_MemorySearch(StrVal_SearchKeyName, ClsVal_FileInfo,
                  IntVal_IndexNo, Int64_MemorySearchRecodeNo)) Then
                If (Read_DataFile(ObjRef_Class, Int32Ref_ChangeCount,
                      ClsVal_FileInfo.FileNo, Int64_MemorySearchRecodeNo, Nothing)) Then
                    bytCallResult = True
                End If
            End If

        Catch ex As Exception
            ' Exceptions are recorded as ERR_GET_SELECT_NO_DATA. A False return from either callee
            ' leaves the error number to them.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_SELECT_NO_DATA)
        Finally
        End Try

        Return bytCallResult
    End Function

    ''' <summary>
    ''' 指定のレコードNoのデータを取得
    ''' </summary>
    ''' <param name="Int64_RecodeNo">レコードNo</param>
    ''' <param name="ClsVal_FileInfo">ユーザーファイル情報クラス</param>
    ''' <param name="ObjRef_Class">データを返すためのクラスデータ</param>
    ''' <param name="Int32Ref_ChangeCount">変更数</param>
    ''' <returns>True:正常 false:異常</returns>
    Public Function GetSelectDataFile(
            Int64_RecodeNo As Long,
            ClsVal_FileInfo As NSD_DataFileInfo,
            ByRef ObjRef_Class As Object,
            ByRef Int32Ref_ChangeCount As Integer
            ) As Boolean
        Dim bytCallResult As Boolean = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            ' No search files are opened here: Int64_RecodeNo is read directly from the data file
            ' at ClsVal_FileInfo.FileNo, so it must already be a record number of that file.
            If (Read_DataFile(ObjRef_Class, Int32Ref_ChangeCount,
                     ClsVal_FileInfo.FileNo, Int64_RecodeNo, Nothing)) Then
                bytCallResult = True
            End If

        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_SELECT_DATA_FILE)
        Finally
        End Try

        Return bytCallResult
    End Function

    ''' <summary>
    ''' ミラーファイルでのレコード情報を取得
    ''' </summary>
    ''' <param name="ClsVal_FileInfo">ユーザーファイル情報クラス</param>
    ''' <param name="IntVal_SearchInfoNo">検索番号</param>
    ''' <param name="Int64_RecodeNo">レコードNo</param>
    ''' <returns>取得できた数 or 0</returns>
    Public Function GetSelectMirrorID(ByVal ClsVal_FileInfo As NSD_DataFileInfo, ByVal IntVal_SearchInfoNo As Integer,
                                      Int64_RecodeNo As Long) As Long
        ' Stays 0 when an exception occurs, so a 0 result can mean either that nothing was found
        ' or that something failed. The error number set in the Catch tells the two apart.
        Dim Int64_CallResult As Long = 0
        '初期化
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            'ミラー処理
            '検索ファイルの準備


            OpenSearchFileAll(ClsVal_FileInfo, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo))


            ' The search files of the chosen search info are open at this point.
            ' ReadSearchMirrorTable's count is returned as is, and the Finally closes the files
            ' whether or not the read throws.
            Int64_CallResult = ReadSearchMirrorTable(ClsVal_FileInfo, Int64_RecodeNo)
        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_SELECT_MIRROR_ID)
        Finally
            '検索ファイルのクローズ
            CloseSearchFileAll(ClsVal_FileInfo)
        End Try
        Return Int64_CallResult
    End Function

    ''' <summary>
    ''' 最後のデータを取得 (メモリ配慮検索処理を含む)
    ''' </summary>
    ''' <param name="StrVal_SearchKeyName">検索キー名</param>
    ''' <param name="ClsVal_FileInfo">ユーザーファイル構造体</param>
    ''' <param name="Int32Ref_ChangeCount">変更数</param>
    ''' <param name="ObjRef_Class">データを返すためのクラス</param>
    ''' <returns>True:正常 False:異常</returns>
    Public Function GetLastData(
            StrVal_SearchKeyName As String,
            ClsVal_FileInfo As NSD_DataFileInfo,
            ByRef ObjRef_Class As Object,
            ByRef Int32Ref_ChangeCount As Integer
            ) As Boolean
        Dim bytCallResult As Boolean = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            ' Same split as GetFirstData. The search-file path returns key info in ObjRef_Class
            ' and does not touch Int32Ref_ChangeCount; the memory-search path returns the record
            ' loaded by Read_DataFile and fills the change count.
            If (Not ClsVal_FileInfo.IsMemorySearch) Then
                '既存処理
                Dim IntLoop As Integer = GetSearchNameIndexNo(StrVal_SearchKeyName, ClsVal_FileInfo)
                If (GetLastData(ClsVal_FileInfo.SearchInfo(IntLoop),
                                IntLoop, ClsVal_FileInfo,
                                ObjRef_Class)) Then
                    '変更がある？
                    bytCallResult = True
                End If
            Else
                'メモリ配慮検索
                Dim Int64_MemorySearchRecodeNo As Long = -1
                ' The record number is read only if GetLastData_MemorySearch returns True;
                ' otherwise it stays -1 and no read happens.
                If (GetLastData_MemorySearch(StrVal_SearchKeyName, ClsVal_FileInfo,
                      Int64_MemorySearchRecodeNo)) Then
                    If (Read_DataFile(ObjRef_Class, Int32Ref_ChangeCount,
                          ClsVal_FileInfo.FileNo, Int64_MemorySearchRecodeNo, Nothing)) Then
                        bytCallResult = True
                    End If
                End If
            End If

        Catch ex As Exception
            ' Exceptions that escape the nested calls are recorded under ERR_GET_LAST_DATA.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_LAST_DATA)
        Finally
        End Try

        Return bytCallResult
    End Function

    ''' <summary>
    ''' 最後のデータを取得(DataFile)
    ''' </summary>
    ''' <param name="ClsVal_SearchInfo">検索データクラス</param>
    ''' <param name="IntVal_SearchInfoNo">検索番号</param>
    ''' <param name="ClsVal_FileInfo">ユーザーファイル情報クラス</param>
    ''' <param name="ObjRef_Class">データを返すためのクラスデータ</param>
    ''' <returns>True:正常 False:異常</returns>
    Public Function GetLastData(
           ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO,
           IntVal_SearchInfoNo As Integer,
           ClsVal_FileInfo As NSD_DataFileInfo,
           ByRef ObjRef_Class As Object
           ) As Boolean
        Dim bytCallResult As Boolean = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            '検索ファイルの準備
            OpenSearchFileAll(ClsVal_FileInfo, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo))

            '検索管理レコードデータの取得(削除処理も含む)
            Dim ClsLoc_SearchManagementInfo As New NSD_DATA_SearchManagementInfo
            'インデックス値は0から始まり、検索用管理ファイルにアクセスするためのレコードNoは名目番号が必要なため+1する
            Call ReadWrite_SearchManagement(NSD_FILE_READ_WRITE.FILE_READ,
                                ClsVal_FileInfo.SearchManagementFileNo,
                                CType(IntVal_SearchInfoNo + 1, NSD_FILE_MANAGEMENT_RECODE_INFO),
                                ClsLoc_SearchManagementInfo)

            ' An empty search again counts as success with ObjRef_Class set to Nothing. Exit Try
            ' still runs the Finally, so the files are closed.
            If (ClsLoc_SearchManagementInfo.Int64_SearchManagementRecodeCount = 0) Then
                ObjRef_Class = Nothing
                bytCallResult = True
                Exit Try
            End If

            '検索管理データから取得する検索レコードNoを特定する
            Dim ClsLoc_SearchRecodeInfo As New NSD_DATA_SearchRecodeInfo
            ' The management count is used as the number of the last search record. With a count
            ' of 5, search record 5 is read and its Int64_EndRecodeNo gives the key record. A
            ' count of 0 never reaches this point because of the check above.
            If (GetSearchRecode(ClsVal_FileInfo, ClsVal_SearchInfo,
                            ClsLoc_SearchManagementInfo.Int64_SearchManagementRecodeCount, ClsLoc_SearchRecodeInfo)) Then

                ' Unlike GetFirstData, this result also carries the total count in
                ' Int64_SSearchRecodeNo. With 5 search records, the returned info holds 5 together
                ' with the end record number.
                Dim ClsLoc_SearchKeyInfo As New NSD_DATA_SearchKeyInfo
                '検索キー名から検索インデックスを特定
                Dim IntLoop As Integer = GetSearchNameIndexNo(ClsVal_SearchInfo, ClsVal_FileInfo)
                '検索キーデータを取得
                If (GetSearchKeyData(ClsVal_FileInfo, ClsVal_SearchInfo, IntLoop,
                                     ClsLoc_SearchRecodeInfo.Int64_EndRecodeNo, ClsLoc_SearchKeyInfo)) Then
                    '総レコード数をセット
                    ClsLoc_SearchKeyInfo.Int64_SSearchRecodeNo = ClsLoc_SearchManagementInfo.Int64_SearchManagementRecodeCount
                    'レコードNoセット
                    ClsLoc_SearchKeyInfo.Int64_SearchKeyRecodeNo = ClsLoc_SearchRecodeInfo.Int64_EndRecodeNo
                    '戻り値クラスにセット
                    ObjRef_Class = ClsLoc_SearchKeyInfo

                    bytCallResult = True
                End If
            End If

        Catch ex As Exception
            ' Exceptions are recorded as ERR_GET_LAST_DATA01, and the Finally still closes the
            ' search files.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_LAST_DATA01)
        Finally
            '検索ファイルのクローズ
            CloseSearchFileAll(ClsVal_FileInfo)
        End Try

        Return bytCallResult
    End Function
    ''' <summary>
    ''' 検索キーの数字をもとにデータを取得する
    ''' </summary>
    ''' <param name="ClsVal_FileInfo">検索キー取得ファイル情報クラス</param>
    ''' <param name="IntVal_SearchInfoNo">検索キー取得ファイル情報の配列No</param>
    ''' <param name="StrVal_Data">検索キーに含まれるデータ値(数値)</param>
    ''' <param name="IntVal_GetDataCount">取得個数</param>
    ''' <param name="IntVal_UseKind">欲しい使用種類情報</param>
    ''' <param name="ClsRef_SearchKeyInfo">レコードデータ情報格納用</param>
    ''' <returns>True:正常 False:異常</returns>
    Public Function GetSearchOneData(
                     ClsVal_FileInfo As NSD_DataFileInfo,
                     ByVal IntVal_SearchInfoNo As Integer,
                     StrVal_Data As String,
                     ByVal IntVal_GetDataCount As Integer,
                     IntVal_UseKind() As NSD_DATA_USE_KIND,
                     ByRef ClsRef_SearchKeyInfo() As NSD_DATA_SearchKeyInfo
                     ) As Boolean

        ' Becomes True as soon as one use kind returns results. It stays True even if a later
        ' iteration throws, because the Catch only ends the loop.
        Dim bytCallResult As Boolean = False
        Dim ClsLoc_DataInfo As NSD_SEARCH_DATA_NAME_INFO
        Dim IntResult_FieldCount As Integer = 0
        Dim ClsLoc_SearchGetStyle() As NSD_SEARCH_GET_STYLE
        Dim IntLoop As Integer
        Dim IntFindCount As Integer
        Dim bytCheckResult As Boolean
        Try
            ' Every key is built for the search info at IntVal_SearchInfoNo. Its field count sizes
            ' both the style array, where every field gets GET_EQUAL, and each key's field array.
            ClsLoc_DataInfo = ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo)
            IntResult_FieldCount = ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).FieldNames.Length    'フィールド数
            ReDim ClsLoc_SearchGetStyle(IntResult_FieldCount - 1)
            For IntLoop = 0 To ClsLoc_SearchGetStyle.Length - 1
                ClsLoc_SearchGetStyle(IntLoop) = NSD_SEARCH_GET_STYLE.GET_EQUAL
            Next

            ' IntFindCount is shared across all use kinds. It is both the next free index in
            ' ClsRef_SearchKeyInfo and the running total compared with IntVal_GetDataCount.
            IntFindCount = 0
            Dim ChkArg As Integer
            ' Use kinds are tried in array order, and results are appended until
            ' IntVal_GetDataCount entries are collected. For example, with a limit of 3, if the
            ' first use kind yields 2 records and the second yields 4, only the first record of
            ' the second batch is kept and the loop ends.
            For ChkArg = 0 To IntVal_UseKind.Length - 1
                ' The use kind's text is left-padded with zeros to two characters and put in front
                ' of StrVal_Data. A use kind text of "3" with StrVal_Data "1234" gives "031234"; a
                ' text already two or more characters long is used unchanged.
                Dim Chk_Key = Convert.ToString(IntVal_UseKind(ChkArg)).PadLeft(2, "0"c)

                Dim ClsLoc_SearchKyeInfo As New NSD_SEARCH_KEY_FIELDS_INFO
                Dim ClsLoc_fieldIndex As Integer
                With ClsLoc_SearchKyeInfo
                    ReDim .Item(IntResult_FieldCount - 1)

                    ' Every field of the key gets the same single search value, so all fields of
                    ' this search are matched against the same prefixed data.
                    For ClsLoc_fieldIndex = 0 To IntResult_FieldCount - 1
                        .Item(ClsLoc_fieldIndex) = New NSD_SEARCH_KEY_FIELD_INFO
                        With .Item(ClsLoc_fieldIndex)
                            '検索キーフィールド名セット(テーブル固有の情報とリンクしている内部情報の為コピ−を取る)
                            .FieldName = CType(ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).FieldNames(ClsLoc_fieldIndex).Clone(), String)
                            '検索キーフィールドデータセット
                            ReDim .SearchData(0)
                            .SearchData(0) = Chk_Key + StrVal_Data
                        End With
                    Next

                End With
                ' The filled key fields are converted into the object that GetArgumentInfo takes,
                ' together with this search number and search info, to build the search arguments.
                Dim obj = SetDataClassSearchKeyData(ClsVal_FileInfo, ClsLoc_SearchKyeInfo)
                Dim ClsLoc_SearchArgumentInfo As New NSD_SEARCH_ARGUMENT_INFO
                ClsLoc_SearchArgumentInfo = GetArgumentInfo(ClsVal_FileInfo, IntVal_SearchInfoNo, 0, obj, ClsLoc_DataInfo, Nothing, -1)
                '該当データの取得(指定位置のみ)
                Dim DataCount_ As Integer = IntVal_GetDataCount
                Dim IntRecordCount As NSD_DATA_SearchKeyInfo() = Nothing
                bytCheckResult = GetInputSearchKeyData(ClsLoc_SearchArgumentInfo,
                                                       ClsLoc_SearchGetStyle,
                                                       ClsLoc_DataInfo, IntVal_SearchInfoNo,
                                                       IntRecordCount,
                                                       DataCount_, NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL,
                                                       False)
                ' A call that fails or finds nothing adds no entries and does not set
                ' bytCallResult, and the next use kind is then tried.
                If bytCheckResult = True AndAlso IntRecordCount IsNot Nothing Then
                    For cunt = 0 To IntRecordCount.Length - 1
                        ' The array grows by one element for each record kept and is written from
                        ' index 0, so on return it holds exactly IntFindCount entries. If nothing
                        ' is found at all, it is left as the caller passed it.
                        ReDim Preserve ClsRef_SearchKeyInfo(IntFindCount)
                        ClsRef_SearchKeyInfo(IntFindCount) = IntRecordCount(cunt)
                        IntFindCount += 1
                        ' Stops partway through a batch once the limit is reached. With a limit of
                        ' 0 or less, one record is still stored before this check ends the loop.
                        If IntFindCount >= IntVal_GetDataCount Then
                            Exit For
                        End If

                    Next
                    bytCallResult = True
                End If
                ' Skips the remaining use kinds once the limit has been reached inside the inner
                ' loop.
                If IntFindCount >= IntVal_GetDataCount Then
                    Exit For
                End If
            Next
        Catch ex As Exception
        End Try

        ' No error number is set in this method; an exception only ends the search, and the
        ' entries and result collected so far are returned.
        Return bytCallResult
    End Function
    ''' <summary>
    ''' 最初の検索キーデータを取得
    ''' </summary>
    ''' <param name="StrVal_SearchKeyName">検索キー名</param>
    ''' <param name="IntVal_UseKind">使用種類</param>
    ''' <param name="ClsVal_FileInfo">ユーザーファイル情報クラス</param>
    ''' <param name="ObjRef_SearchKeyInfo">検索キーデータを返すためのクラスデータ</param>
    ''' <returns>True:正常 False:異常</returns>
    Public Function GetFirstSearchKeyData(
            StrVal_SearchKeyName As String,
            IntVal_UseKind As NSD_DATA_USE_KIND,
            ClsVal_FileInfo As NSD_DataFileInfo,
            ByRef ObjRef_SearchKeyInfo As NSD_DATA_SearchKeyInfo
            ) As Boolean
        Dim bytCallResult As Boolean = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            ' The key name is resolved to an index into SearchInfo, and that entry and index are
            ' handed to the overload below with the use kind unchanged.
            Dim IntLoop As Integer = GetSearchNameIndexNo(StrVal_SearchKeyName, ClsVal_FileInfo)
            If (GetFirstSearchKeyData(ClsVal_FileInfo.SearchInfo(IntLoop), IntVal_UseKind,
                                      IntLoop, ClsVal_FileInfo, ObjRef_SearchKeyInfo)) Then
                bytCallResult = True
            End If

        Catch ex As Exception
            ' Exceptions that escape the overload are recorded as ERR_GET_FIRST_SEARCH_KEY_DATA. A
            ' False return keeps the error number the overload set.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_FIRST_SEARCH_KEY_DATA)
        Finally
        End Try

        Return bytCallResult
    End Function

    ''' <summary>
    ''' 最初の検索キーデータを取得
    ''' </summary>
    ''' <param name="ClsVal_SearchInfo">検索データクラス</param>
    ''' <param name="IntVal_UseKind">使用種類</param>
    ''' <param name="IntVal_SearchInfoNo">検索番号</param>
    ''' <param name="ClsVal_FileInfo">ユーザーファイル情報クラス</param>
    ''' <param name="ObjRef_SearchKeyInfo">検索キーデータを返すためのクラスデータ</param>
    ''' <returns>True:正常 False:異常</returns>
    Public Function GetFirstSearchKeyData(
         ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO,
         IntVal_UseKind As NSD_DATA_USE_KIND,
         IntVal_SearchInfoNo As Integer,
         ClsVal_FileInfo As NSD_DataFileInfo,
         ByRef ObjRef_SearchKeyInfo As NSD_DATA_SearchKeyInfo
         ) As Boolean
        Dim bytCallResult As Boolean = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            'データの取得
            Dim ClsLoc_SearchGetStyle() As NSD_SEARCH_GET_DATA_NO_STYLE
            ' One style per field of the search, all DATA_FIRST. A search with no field names
            ' gives an empty array, and the loop does not run.
            ReDim ClsLoc_SearchGetStyle(ClsVal_SearchInfo.FieldNames.Length - 1)
            Dim IntLoop As Integer
            For IntLoop = 0 To ClsLoc_SearchGetStyle.Length - 1
                ClsLoc_SearchGetStyle(IntLoop) = NSD_SEARCH_GET_DATA_NO_STYLE.DATA_FIRST
            Next
            ' The two zeros are fixed arguments. -1 is passed where GetSelectNoSearchKeyData
            ' passes its position, because the first and last lookups supply none.
            bytCallResult = GetSelectSearchKeyData(ClsLoc_SearchGetStyle, IntVal_UseKind, ClsVal_SearchInfo,
                                                  IntVal_SearchInfoNo, ClsVal_FileInfo, ObjRef_SearchKeyInfo,
                                                  0, 0, -1)

        Catch ex As Exception
            ' Exceptions are recorded as ERR_GET_FIRST_SEARCH_KEY_DATA01 and the method returns
            ' False.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_FIRST_SEARCH_KEY_DATA01)
        Finally
        End Try

        Return bytCallResult
    End Function

    ''' <summary>
    ''' 最後の検索キーデータを取得
    ''' </summary>
    ''' <param name="StrVal_SearchKeyName">検索キー名</param>
    ''' <param name="IntVal_UseKind">使用種類</param>
    ''' <param name="ClsVal_FileInfo">ユーザーファイル情報クラス</param>
    ''' <param name="ObjRef_SearchKeyInfo">検索キーデータを返すためのクラスデータ</param>
    ''' <returns>True:正常 False:異常</returns>
    Public Function GetLastSearchKeyData(
            StrVal_SearchKeyName As String,
            IntVal_UseKind As NSD_DATA_USE_KIND,
            ClsVal_FileInfo As NSD_DataFileInfo,
            ByRef ObjRef_SearchKeyInfo As NSD_DATA_SearchKeyInfo
            ) As Boolean
        Dim bytCallResult As Boolean = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            ' Resolves the key name exactly as GetFirstSearchKeyData does, then delegates to the
            ' overload that requests DATA_LAST on every field.
            Dim IntLoop As Integer = GetSearchNameIndexNo(StrVal_SearchKeyName, ClsVal_FileInfo)
            If (GetLastSearchKeyData(ClsVal_FileInfo.SearchInfo(IntLoop), IntVal_UseKind,
                                     IntLoop, ClsVal_FileInfo, ObjRef_SearchKeyInfo)) Then
                bytCallResult = True
            End If

        Catch ex As Exception
            ' Exceptions that escape the overload are recorded as ERR_GET_LAST_SEARCH_KEY_DATA.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_LAST_SEARCH_KEY_DATA)
        Finally
        End Try

        Return bytCallResult
    End Function

    ''' <summary>
    ''' 最後の検索キーデータを取得
    ''' </summary>
    ''' <param name="ClsVal_SearchInfo">検索データクラス</param>
    ''' <param name="IntVal_UseKind">使用種類</param>
    ''' <param name="IntVal_SearchInfoNo">検索番号</param>
    ''' <param name="ClsVal_FileInfo">ユーザーファイル情報クラス</param>
    ''' <param name="ObjRef_SearchKeyInfo">検索キーデータを返すためのクラスデータ</param>
    ''' <returns>True:正常 False:異常</returns>
    Public Function GetLastSearchKeyData(
          ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO,
          IntVal_UseKind As NSD_DATA_USE_KIND,
          IntVal_SearchInfoNo As Integer,
          ClsVal_FileInfo As NSD_DataFileInfo,
          ByRef ObjRef_SearchKeyInfo As NSD_DATA_SearchKeyInfo
          ) As Boolean
        Dim bytCallResult As Boolean = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            '検索データの取得
            Dim ClsLoc_SearchGetStyle() As NSD_SEARCH_GET_DATA_NO_STYLE
            ' One style per search field, all DATA_LAST, so every field asks for its last entry.
            ReDim ClsLoc_SearchGetStyle(ClsVal_SearchInfo.FieldNames.Length - 1)
            Dim IntLoop As Integer
            For IntLoop = 0 To ClsLoc_SearchGetStyle.Length - 1
                ClsLoc_SearchGetStyle(IntLoop) = NSD_SEARCH_GET_DATA_NO_STYLE.DATA_LAST
            Next
            ' Called with the same fixed arguments as the first-key lookup, including -1 for the
            ' position; only the style array differs.
            bytCallResult = GetSelectSearchKeyData(ClsLoc_SearchGetStyle, IntVal_UseKind, ClsVal_SearchInfo,
                                                   IntVal_SearchInfoNo, ClsVal_FileInfo, ObjRef_SearchKeyInfo,
                                                   0, 0, -1)

        Catch ex As Exception
            ' Exceptions are recorded as ERR_GET_LAST_SEARCH_KEY_DATA01 and the method returns
            ' False.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_LAST_SEARCH_KEY_DATA01)
        Finally
        End Try

        Return bytCallResult
    End Function

    ''' <summary>
    ''' 選択No位置の検索キーデータを取得
    ''' </summary>
    ''' <param name="ClsVal_SearchInfo">検索データクラス</param>
    ''' <param name="IntVal_UseKind">使用種類</param>
    ''' <param name="IntVal_SearchInfoNo">検索番号</param>
    ''' <param name="ClsVal_FileInfo">ユーザーファイル情報構造体</param>
    ''' <param name="IntVal_DataCount">データ数(位置)</param>
    ''' <param name="ObjRef_SearchKeyInfo">検索キーデータを返すためのクラス</param>
    ''' <returns>True:正常 False:異常</returns>
    Public Function GetSelectNoSearchKeyData(
           ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO,
           IntVal_UseKind As NSD_DATA_USE_KIND,
           IntVal_SearchInfoNo As Integer,
           ClsVal_FileInfo As NSD_DataFileInfo,
           IntVal_DataCount As Long,
           ByRef ObjRef_SearchKeyInfo As NSD_DATA_SearchKeyInfo
           ) As Boolean
        Dim bytCallResult As Boolean = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            '検索データの取得
            Dim ClsLoc_SearchGetStyle() As NSD_SEARCH_GET_DATA_NO_STYLE
            ' One style per search field, all DATA_SELECT_NO, so each field takes the entry at the
            ' given position.
            ReDim ClsLoc_SearchGetStyle(ClsVal_SearchInfo.FieldNames.Length - 1)
            Dim IntLoop As Integer
            For IntLoop = 0 To ClsLoc_SearchGetStyle.Length - 1
                ClsLoc_SearchGetStyle(IntLoop) = NSD_SEARCH_GET_DATA_NO_STYLE.DATA_SELECT_NO
            Next
            ' IntVal_DataCount, a Long, is passed as the position in the last argument. This is
            ' the only one of the three style-array variants that supplies a position instead of
            ' -1.
            bytCallResult = GetSelectSearchKeyData(ClsLoc_SearchGetStyle, IntVal_UseKind, ClsVal_SearchInfo,
                                                   IntVal_SearchInfoNo, ClsVal_FileInfo, ObjRef_SearchKeyInfo,
                                                   0, 0, IntVal_DataCount)

        Catch ex As Exception
            ' Exceptions are recorded as ERR_GET_SELECT_NO_SEARCH_KEY_DATA and the method returns
            ' False.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_SELECT_NO_SEARCH_KEY_DATA)
        Finally
        End Try

        Return bytCallResult
    End Function

End Class

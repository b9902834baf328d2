' Collects the search-key entries that lie before a reference key. It opens the management file
' and the search files, reads the management record for the given search-info number, and then
' walks search records, starting from the one that holds the reference key. For each record it
' reads key-table entries and compares them with the argument's start key. The five comparison
' styles are handled by a first scan whose direction depends on the style. Revision styles are
' handled by a second scan that always walks down to search record 1 and uses the special
' comparison, plus an optional prefix test against the end key. Matches are collected through
' GetInputSearchKeyData_AddList_SearchKeyInfo and copied to the ByRef array in reverse order; a
' failed read returns False without touching that array, and the management file is closed in
' every case.
Option Explicit On
Option Strict On


Partial Public Class NSDDataFile : Implements System.IDisposable

    '''******************************************************************************
    ''' <summary>
    ''' 前後非検索キーデータ取得処理
    ''' </summary>
    ''' <param name="ClsVal_SearchArgument">( I ) : 検索データクラス</param>
    ''' <param name="IntVal_GetStyle">( I ) : 取得スタイル</param>
    ''' <param name="ClsVal_SearchInfo">( I ) : 検索情報データクラス</param>
    ''' <param name="IntVal_SearchInfoNo">( I ) : 検索情報データ№</param>
    ''' <param name="ObjVal_StdSearchKeyInfo">( I ) : 検索キー基準データ</param>
    ''' <param name="ObjRef_SearchKeyInfo">(I/O) : 検索キー配列</param>
    ''' <param name="IntVal_MaxCount">( I ) : 取得データ数</param>
    ''' <param name="IntVal_GetBeforeAfterStyle">( I ) : 取得タイプ</param>
    ''' <param name="IntVal_GetStyleLargeSmall">( I ) : 取得スタイル大小区分</param>
    ''' <returns>TRUE=データ取得,FALSE=非データ取得</returns>
    '''******************************************************************************
    Public Function GetInputSearchKeyBeforeData _
            (ByVal ClsVal_SearchArgument As NSD_SEARCH_ARGUMENT_INFO, _
             ByVal IntVal_GetStyle() As NSD_SEARCH_GET_STYLE, _
             ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO, _
             ByVal IntVal_SearchInfoNo As Integer, _
             ByVal ObjVal_StdSearchKeyInfo As NSD_DATA_SearchKeyInfo, _
             ByRef ObjRef_SearchKeyInfo() As NSD_DATA_SearchKeyInfo, _
             Optional ByVal IntVal_MaxCount As Integer = 0, _
             Optional ByVal IntVal_GetBeforeAfterStyle As NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE = NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_DATA_INCLUDES, _
             Optional ByVal IntVal_GetStyleLargeSmall As NSD_SEARCH_GET_STYLE_LARGE_SAMLL = NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL) As Boolean

        ' Return value; it becomes True only after the output array has been built at the end.
        Dim BoolRet As Boolean = False
        ' True once the first search record read in a scan has been clamped to the reference key's
        ' position; later records use their full start-to-end range. It is reset before the
        ' revision scan.
        Dim BoolStdSameFlag As Boolean
        ' Set only in the revision scan when the add helper returns True, so that the outer record
        ' loop is left as well as the inner key loop.
        Dim BoolFlag As Boolean
        ' True after a failed record or key read; it stops the result from being built, so the
        ' function returns False and the ByRef array is left as it was.
        Dim BoolRetFlag As Boolean
        ' False means the current key is added to the list; it is True only for the first accepted
        ' key under CALL_DATA_NOT_DATA_INCLUDES, which is held aside instead.
        Dim BoolCheckFlag As Boolean

        Dim ClsFuncMngData As NSD_DATA_SearchManagementInfo
        Dim ClsFuncRecodeData As NSD_DATA_SearchRecodeInfo

        ' Holds the first accepted key under CALL_DATA_NOT_DATA_INCLUDES; it becomes the only
        ' result entry if no other key is collected.
        Dim ClsFuncStdKey As NSD_DATA_SearchKeyInfo
        ' Current search-record number. It starts at the reference key's record and is moved up or
        ' down by the first scan.
        Dim LngSSrcRecodeNo As Long
        Dim LngLoopCount As Long
        Dim LngFirstRecodeNo As Long
        Dim IntLoop As Integer
        ' Step of the key loops: -1 walks key records downward and +1 walks them upward.
        Dim IntIncrement As Integer

        ' Keys collected so far; it stays Nothing until the add helper stores the first one.
        Dim ClsFuncSKeyArray() As NSD_DATA_SearchKeyInfo
        Dim ClsFuncSearchKey As NSD_DATA_SearchKeyInfo

        Dim BoolBreakFlag As Boolean
        ' Temporary used to swap the start and end key numbers of a record.
        Dim ExLngSRecodeNo As Long
        Dim LngSKeyRecodeNo As Long
        ' Search-record number in the revision scan; it is also stored into each matched key.
        Dim LngLoopCount2 As Long

        Dim BoolSpecialKey As Boolean
        Dim ClsFuncSearchKeyCheck As NSD_DATA_SearchKeyInfo

        ' Index used to copy the collected keys into the output in reverse order.
        Dim IntForthLoop As Integer

        ' The error number starts as success, so the caller sees success unless one of the Catch
        ' blocks replaces it.
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try

            Try

                ' If the management file cannot be opened, control jumps to the label at the end
                ' of the outer Try; the Finally block still closes it and the function returns
                ' False.
                If OpenFile_Management() = False Then
                    '管理情報ファイルが開けない
                    GoTo GetInputSearchKeyBeforeDataExit
                End If

                With ClsVal_SearchArgument
                    ' This call sits outside the inner Try, so an exception here is recorded by
                    ' the outer Catch with its own error number.
                    OpenSearchFileAll(.FileInfo, ClsVal_SearchInfo)

                    Try

                        ' Management records are numbered one above the search-info number (search
                        ' info 0 reads record 1); this record's count is the upper limit for the
                        ' upward scan.
                        ClsFuncMngData = New NSD_DATA_SearchManagementInfo

                        '管理情報を読み込む
                        ReadWrite_SearchManagement(NSD_FILE_READ_WRITE.FILE_READ, _
                            .FileInfo.SearchManagementFileNo, _
                            CType(IntVal_SearchInfoNo + 1, NSD_FILE_MANAGEMENT_RECODE_INFO), ClsFuncMngData)
                        LngSSrcRecodeNo = 0
                        ClsFuncRecodeData = New NSD_DATA_SearchRecodeInfo
                        BoolStdSameFlag = False
                        BoolFlag = False
                        BoolRetFlag = False
                        LngLoopCount = 0
                        LngLoopCount2 = 0

                        ' Both scans start from the search record that holds the reference key.
                        LngSSrcRecodeNo = ObjVal_StdSearchKeyInfo.Int64_SSearchRecodeNo
                        ClsFuncStdKey = Nothing
                        BoolSpecialKey = False

                        ClsFuncSKeyArray = Nothing
                        IntIncrement = 1
                        IntLoop = 0
                        ' Only the first element of the style array picks the branch, and its bits
                        ' above the low 16 are masked off; the whole array is still passed to the
                        ' comparers.
                        Select Case CInt(IntVal_GetStyle(IntLoop)) And &HFFFF
                            Case NSD_SEARCH_GET_STYLE.STYLE_EQUAL, NSD_SEARCH_GET_STYLE.STYLE_DOWN, NSD_SEARCH_GET_STYLE.STYLE_UP, NSD_SEARCH_GET_STYLE.STYLE_EQUAL_DOWN, NSD_SEARCH_GET_STYLE.STYLE_EQUAL_UP
                                Select Case CInt(IntVal_GetStyle(IntLoop)) And &HFFFF
                                    ' For the equal and up styles, key records are walked backward
                                    ' from the reference key toward lower numbers.
                                    Case NSD_SEARCH_GET_STYLE.STYLE_EQUAL, NSD_SEARCH_GET_STYLE.STYLE_UP, NSD_SEARCH_GET_STYLE.STYLE_EQUAL_UP
                                        '一致・以上
                                        '取得処理を降順にする
                                        IntIncrement = -1
                                End Select

                                ' This loop has no exit condition. It ends only through a GoTo to
                                ' the exit label: on a failed read, a comparison break, the add
                                ' helper returning True, or running past the first or last search
                                ' record.
                                Do
                                    '検索レコードを読む
                                    If ReadWrite_SearchRecodeData(NSD_FILE_READ_WRITE.FILE_READ, _
                                        ClsVal_SearchArgument.FileInfo.SearchFileNoS, _
                                        LngSSrcRecodeNo, ClsFuncRecodeData, True) = False Then
                                        ' A failed read marks the call as failed, so no result is
                                        ' built and False is returned.
                                        BoolRetFlag = True
                                        GoTo GetInputSearchKeyNextDataExitFor
                                    End If

                                    ' Only the first record is clamped, so the scan begins at the
                                    ' reference key and not at the start of its record.
                                    If BoolStdSameFlag = False Then
                                        Select Case CInt(IntVal_GetStyle(IntLoop)) And &HFFFF
                                            Case NSD_SEARCH_GET_STYLE.STYLE_EQUAL, NSD_SEARCH_GET_STYLE.STYLE_UP, NSD_SEARCH_GET_STYLE.STYLE_EQUAL_UP
                                                '一致・以上
                                                Select Case IntVal_GetBeforeAfterStyle
                                                    Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_INCLUDES, NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_DATA_INCLUDES
                                                        ' For the equal/up family, the reference key becomes
                                                        ' the end of the range, and the swap below turns it
                                                        ' into the start. Example: reference key 50 in a
                                                        ' record spanning 40..60 gives a walk of 50 down to
                                                        ' 40.
                                                        ClsFuncRecodeData.Int64_EndRecodeNo = _
                                                            ObjVal_StdSearchKeyInfo.Int64_SearchKeyRecodeNo

                                                    Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_INCLUDES
                                                        ' CALL_DATA_NOT_INCLUDES skips the reference key
                                                        ' itself. Example: reference 50 in 40..60 gives a
                                                        ' walk of 49 down to 40.
                                                        ClsFuncRecodeData.Int64_EndRecodeNo = _
                                                            ObjVal_StdSearchKeyInfo.Int64_SearchKeyRecodeNo - 1
                                                End Select
                                            Case NSD_SEARCH_GET_STYLE.STYLE_DOWN, NSD_SEARCH_GET_STYLE.STYLE_EQUAL_DOWN
                                                '以下
                                                Select Case IntVal_GetBeforeAfterStyle
                                                    Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_INCLUDES, NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_DATA_INCLUDES
                                                        ' For the down family, the reference key becomes the
                                                        ' start and the walk ascends. Example: reference 50
                                                        ' in 40..60 gives 50..60, or 51..60 under
                                                        ' CALL_DATA_NOT_INCLUDES.
                                                        ClsFuncRecodeData.Int64_StartRecodeNo = _
                                                            ObjVal_StdSearchKeyInfo.Int64_SearchKeyRecodeNo
                                                    Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_INCLUDES
                                                        ClsFuncRecodeData.Int64_StartRecodeNo = _
                                                            ObjVal_StdSearchKeyInfo.Int64_SearchKeyRecodeNo + 1
                                                End Select
                                        End Select

                                        BoolStdSameFlag = True
                                    End If

                                    Select Case CInt(IntVal_GetStyle(IntLoop)) And &HFFFF
                                        Case NSD_SEARCH_GET_STYLE.STYLE_EQUAL, NSD_SEARCH_GET_STYLE.STYLE_UP, NSD_SEARCH_GET_STYLE.STYLE_EQUAL_UP
                                            '一致・以上
                                            '開始№と終了№を入れ替える
                                            ExLngSRecodeNo = ClsFuncRecodeData.Int64_EndRecodeNo
                                            ' The swap is done for every record, not only the
                                            ' first, so each later record is also walked from its
                                            ' end key down to its start key.
                                            ClsFuncRecodeData.Int64_EndRecodeNo = ClsFuncRecodeData.Int64_StartRecodeNo
                                            ClsFuncRecodeData.Int64_StartRecodeNo = ExLngSRecodeNo
                                    End Select

                                    ' If the start is already beyond the end in the step
                                    ' direction, the loop runs zero times and the scan moves on to
                                    ' the next search record.
                                    For LngLoopCount = ClsFuncRecodeData.Int64_StartRecodeNo _
                                        To ClsFuncRecodeData.Int64_EndRecodeNo Step IntIncrement

                                        ClsFuncSearchKey = New NSD_DATA_SearchKeyInfo

                                        '検索キーデータを読み込む
                                        If ReadSearchKeyTable(ClsVal_SearchArgument, _
                                            LngLoopCount, ClsFuncSearchKey, True) = False Then
                                            '次データの取得でExit Functionしていたが修正
                                            BoolRetFlag = True
                                            GoTo GetInputSearchKeyNextDataExitFor
                                        End If

                                        BoolBreakFlag = False
                                        ' The comparison against SearchStartKey is read as -1 for
                                        ' smaller, 0 for equal and anything else for larger. Each
                                        ' case decides whether the scan may continue past this
                                        ' key.
                                        Select Case SearchKeyCompea(ClsFuncSearchKey, ClsVal_SearchArgument.SearchStartKey, _
                                            ClsVal_SearchArgument.SearchInfo, _
                                            IntVal_GetStyle, _
                                            -1)

                                            ' A smaller key is accepted only by the down styles;
                                            ' any other style ends the scan here.
                                            Case -1
                                                '小さい
                                                Select Case CInt(IntVal_GetStyle(IntLoop)) And &HFFFF
                                                    Case NSD_SEARCH_GET_STYLE.STYLE_DOWN, NSD_SEARCH_GET_STYLE.STYLE_EQUAL_DOWN
                                                        '以下
                                                    Case Else
                                                        'ループを抜ける
                                                        BoolBreakFlag = True
                                                End Select
                                                Exit Select
                                            ' An equal key is accepted only by the three styles
                                            ' that include equality; pure UP or DOWN stops at the
                                            ' first equal key.
                                            Case 0
                                                '一致
                                                Select Case CInt(IntVal_GetStyle(IntLoop)) And &HFFFF
                                                    Case NSD_SEARCH_GET_STYLE.STYLE_EQUAL, NSD_SEARCH_GET_STYLE.STYLE_EQUAL_DOWN, NSD_SEARCH_GET_STYLE.STYLE_EQUAL_UP
                                                        '一致を含む
                                                    Case Else
                                                        '一致を含まない
                                                        BoolBreakFlag = True
                                                End Select
                                            ' A larger key is accepted only by the up styles.
                                            Case Else
                                                '大きい
                                                Select Case CInt(IntVal_GetStyle(IntLoop)) And &HFFFF
                                                    Case NSD_SEARCH_GET_STYLE.STYLE_UP, NSD_SEARCH_GET_STYLE.STYLE_EQUAL_UP
                                                        '以上
                                                    Case Else
                                                        'ループを抜ける
                                                        BoolBreakFlag = True
                                                End Select
                                        End Select
                                        ' A break still goes to result building with the failure
                                        ' flag clear, so the keys gathered so far are returned and
                                        ' the function returns True.
                                        If BoolBreakFlag = True Then
                                            GoTo GetInputSearchKeyNextDataExitFor
                                        End If

                                        With ClsFuncSearchKey
                                            ' Each result entry gets the same two position fields
                                            ' this function reads from its reference key.
                                            .Int64_SearchKeyRecodeNo = LngLoopCount
                                            .Int64_SSearchRecodeNo = LngSSrcRecodeNo
                                        End With

                                        Select Case IntVal_GetBeforeAfterStyle
                                            Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_INCLUDES, NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_INCLUDES
                                                BoolCheckFlag = False

                                            Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_DATA_INCLUDES
                                                ' Under CALL_DATA_NOT_DATA_INCLUDES the first
                                                ' accepted key is held back rather than added, and
                                                ' every later key is added.
                                                If ClsFuncStdKey Is Nothing Then
                                                    'ヌルだったら（初回）
                                                    ClsFuncStdKey = New NSD_DATA_SearchKeyInfo
                                                    ClsFuncStdKey = ClsFuncSearchKey
                                                    BoolCheckFlag = True
                                                Else
                                                    'ヌルじゃないだったら（初回以降)
                                                    BoolCheckFlag = False
                                                End If
                                        End Select

                                        If BoolCheckFlag = False Then
                                            ' When the helper returns True, collection stops and
                                            ' the keys gathered so far are returned.
                                            If GetInputSearchKeyData_AddList_SearchKeyInfo _
                                                (ClsFuncSKeyArray, _
                                                 ClsFuncSearchKey, _
                                                 IntVal_MaxCount) = True Then
                                                GoTo GetInputSearchKeyNextDataExitFor
                                            End If
                                        End If
                                    Next LngLoopCount

                                    Select Case CInt(IntVal_GetStyle(IntLoop)) And &HFFFF
                                        ' The equal/up family moves to the previous search record;
                                        ' reaching record 0 or below ends the scan.
                                        Case NSD_SEARCH_GET_STYLE.STYLE_EQUAL, NSD_SEARCH_GET_STYLE.STYLE_UP, NSD_SEARCH_GET_STYLE.STYLE_EQUAL_UP
                                            '一致・以上
                                            LngSSrcRecodeNo = LngSSrcRecodeNo - 1
                                            If LngSSrcRecodeNo <= 0 Then
                                                GoTo GetInputSearchKeyNextDataExitFor
                                            End If
                                        ' The down family moves to the next search record until
                                        ' the current number reaches the management record count.
                                        ' Example: with a count of 10, record 9 moves on to 10 and
                                        ' record 10 stops.
                                        Case NSD_SEARCH_GET_STYLE.STYLE_DOWN, NSD_SEARCH_GET_STYLE.STYLE_EQUAL_DOWN
                                            '以下
                                            If ClsFuncMngData.Int64_SearchManagementRecodeCount <= LngSSrcRecodeNo Then
                                                '現在の管理情報の項目よりも検索レコード番号が大きい場合
                                                GoTo GetInputSearchKeyNextDataExitFor
                                            End If
                                            LngSSrcRecodeNo = LngSSrcRecodeNo + 1
                                    End Select
                                Loop
                        End Select

                        ' This point is reached only when the style is none of the five comparison
                        ' styles, because the first scan always leaves by GoTo. Styles that are
                        ' not revision styles go straight to result building.
                        Select Case CInt(IntVal_GetStyle(IntLoop)) And &HFFFF
                            Case NSD_SEARCH_GET_STYLE.REVISION_DATA_DOWN, NSD_SEARCH_GET_STYLE.REVISION_DATA_EQUAL, NSD_SEARCH_GET_STYLE.REVISION_DATA_UP, _
                                NSD_SEARCH_GET_STYLE.REVISION_ALL_DOWN, NSD_SEARCH_GET_STYLE.REVISION_ALL_UP
                            Case Else
                                GoTo GetInputSearchKeyNextDataExitFor
                        End Select

                        IntIncrement = 1
                        LngFirstRecodeNo = 0
                        LngLoopCount = 0
                        LngSKeyRecodeNo = 0
                        BoolFlag = False

                        '降順で改定分を取得する
                        '一致数か一致している検索レコード数は元の検索キーより
                        '上に在ることを前提にしている
                        LngFirstRecodeNo = LngSSrcRecodeNo
                        ' The revision scan walks from the reference key's search record down to
                        ' record 1. Its comment assumes that matching records lie above the
                        ' reference key.
                        LngLoopCount = 1
                        IntIncrement = -1
                        BoolStdSameFlag = False

                        For LngLoopCount2 = LngFirstRecodeNo To LngLoopCount Step IntIncrement

                            '検索レコードを読む
                            If ReadWrite_SearchRecodeData(NSD_FILE_READ_WRITE.FILE_READ, _
                                ClsVal_SearchArgument.FileInfo.SearchFileNoS, _
                                LngLoopCount2, ClsFuncRecodeData, True) = False Then
                                '次データの取得でExit Functionしていたが修正
                                BoolRetFlag = True
                                ' A failed read here jumps past result building to the label at
                                ' the end of the inner Try: the output is untouched, False is
                                ' returned and no error number is set at this point.
                                GoTo GetInputSearchKeyBeforeDataExitFunction
                            End If

                            If BoolStdSameFlag = False Then

                                ' STYLE_SMALL clamps the first record to end at the reference key
                                ' (one lower under CALL_DATA_NOT_INCLUDES); STYLE_LARGE keeps the
                                ' first record's full range.
                                Select Case IntVal_GetStyleLargeSmall
                                    Case NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL
                                        ClsFuncRecodeData.Int64_EndRecodeNo = _
                                            ObjVal_StdSearchKeyInfo.Int64_SearchKeyRecodeNo
                                        Select Case IntVal_GetBeforeAfterStyle
                                            Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_INCLUDES, NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_DATA_INCLUDES

                                            Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_INCLUDES
                                                ClsFuncRecodeData.Int64_EndRecodeNo = _
                                                    ClsFuncRecodeData.Int64_EndRecodeNo - 1
                                        End Select
                                    Case NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_LARGE

                                End Select

                                BoolStdSameFlag = True

                            End If

                            ' Each record's keys are walked downward, from its end number to its
                            ' start number.
                            For LngSKeyRecodeNo = ClsFuncRecodeData.Int64_EndRecodeNo To ClsFuncRecodeData.Int64_StartRecodeNo Step IntIncrement

                                ClsFuncSearchKeyCheck = New NSD_DATA_SearchKeyInfo

                                '検索キーデータを読み込む
                                If ReadSearchKeyTable(ClsVal_SearchArgument, _
                                    LngSKeyRecodeNo, ClsFuncSearchKeyCheck, True) = False Then
                                    '次データの取得でExit Functionしていたが修正
                                    BoolRetFlag = True
                                    GoTo GetInputSearchKeyBeforeDataExitFunction
                                End If

                                '引数を元に検索キーを検索
                                BoolSpecialKey = SearchKeySpecialCompea(ClsFuncSearchKeyCheck, ClsVal_SearchArgument.SearchStartKey, _
                                    ClsVal_SearchArgument.SearchInfo, _
                                    IntVal_GetStyle, _
                                    -1)

                                ' The special comparison gives the match flag. When an end key is
                                ' supplied, a match also needs the key's first data element, as
                                ' text, to start with the end key's first element. Example: end
                                ' key "AB" accepts "ABC" and rejects "AC".
                                If BoolSpecialKey = True Then
                                    '一致行の検索キー分割

                                    If ClsVal_SearchArgument.SearchEndKey Is Nothing = False Then
                                        BoolSpecialKey = ClsFuncSearchKeyCheck.Obj_Data(0).ToString.StartsWith(ClsVal_SearchArgument.SearchEndKey.Obj_Data(0).ToString)
                                    End If

                                End If
                                If BoolSpecialKey = True Then
                                    With ClsFuncSearchKeyCheck
                                        ' Each result entry gets the same position fields that the
                                        ' reference key supplies to this function.
                                        .Int64_SearchKeyRecodeNo = LngSKeyRecodeNo
                                        .Int64_SSearchRecodeNo = LngLoopCount2
                                    End With

                                    ' The hold-back rule for CALL_DATA_NOT_DATA_INCLUDES is the
                                    ' same as in the first scan and shares the same held key.
                                    Select Case IntVal_GetBeforeAfterStyle
                                        Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_INCLUDES, NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_INCLUDES
                                            BoolCheckFlag = False
                                        Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_DATA_INCLUDES
                                            If ClsFuncStdKey Is Nothing Then
                                                'ヌルだったら（初回）
                                                ClsFuncStdKey = New NSD_DATA_SearchKeyInfo
                                                ClsFuncStdKey = ClsFuncSearchKeyCheck
                                                BoolCheckFlag = True
                                            Else
                                                'ヌルじゃないだったら（初回以降)
                                                BoolCheckFlag = False
                                            End If
                                    End Select

                                    If BoolCheckFlag = False Then

                                        ' When the helper returns True, the inner loop is left and
                                        ' BoolFlag makes the outer loop stop too.
                                        If GetInputSearchKeyData_AddList_SearchKeyInfo(ClsFuncSKeyArray, ClsFuncSearchKeyCheck, IntVal_MaxCount) = True Then
                                            BoolFlag = True
                                            Exit For
                                        End If
                                    End If
                                End If
                            Next LngSKeyRecodeNo

                            ' Stops the record loop once the inner key loop has ended collection.
                            If BoolFlag = True Then
                                Exit For
                            End If

                        Next LngLoopCount2

' Reached after a normal finish, a comparison break, the helper returning True, a non-revision
' style, or a failed read in the first scan; only the last of these sets BoolRetFlag.
GetInputSearchKeyNextDataExitFor:
                        If BoolRetFlag = False Then
                            Select Case IntVal_GetBeforeAfterStyle
                                Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_INCLUDES, NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_INCLUDES

                                ' Under CALL_DATA_NOT_DATA_INCLUDES with nothing added, the
                                ' held-back first match becomes the only entry; if no key was
                                ' accepted at all, that entry is Nothing.
                                Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_DATA_INCLUDES
                                    '初回のみ
                                    If ClsFuncSKeyArray Is Nothing Then
                                        ReDim Preserve ClsFuncSKeyArray(0)
                                        ClsFuncSKeyArray(0) = ClsFuncStdKey
                                    End If
                            End Select

                            ' The caller's array is replaced by a new one of the same length as
                            ' the collected list.
                            ReDim ObjRef_SearchKeyInfo(ClsFuncSKeyArray.Length - 1)

                            For IntForthLoop = 0 To ClsFuncSKeyArray.Length - 1
                                ObjRef_SearchKeyInfo(IntForthLoop) = New NSD_DATA_SearchKeyInfo
                                ' Entries are copied in reverse order of collection. Example:
                                ' collected [A, B, C] comes out as [C, B, A].
                                ObjRef_SearchKeyInfo(IntForthLoop) = ClsFuncSKeyArray(ClsFuncSKeyArray.Length - 1 - IntForthLoop)
                            Next IntForthLoop
                            ' The function returns True only after the output array has been
                            ' filled.
                            BoolRet = True
                        End If

' End of the inner Try. Failed reads in the revision scan land here, skipping result building.
GetInputSearchKeyBeforeDataExitFunction:
                    Catch ex As Exception
                        ' Exceptions from reading the management record, scanning or building the
                        ' result are recorded with this error number; the outer Catch uses a
                        ' different one.
                        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_INPUT_SEARCH_KEY_BEFORE_DATA1)

                    Finally
                    End Try
                End With

' End of the outer Try; a failed management-file open also lands here.
GetInputSearchKeyBeforeDataExit:
            Catch ex As Exception
                ' Catches exceptions from outside the inner block, such as opening the search
                ' files.
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_INPUT_SEARCH_KEY_BEFORE_DATA)

            End Try

        Finally
            '管理情報ファイルを閉じる
            Call CloseFile_Management()

        End Try

        '処理結果を返す
        GetInputSearchKeyBeforeData = BoolRet
    End Function


End Class

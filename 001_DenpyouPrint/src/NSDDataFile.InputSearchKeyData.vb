' Collects the search-key entries that meet a set of comparison or pattern conditions by walking
' an index kept in two levels. The first level is search records, each naming a start and end
' key-record number, and the second is the key records themselves. GetInputSearchKeyData asks
' GetInputSearchKeyOneData for a starting position, then steps through search records forward or
' backward, reading each key record with ReadSearchKeyTable and testing it with SearchKeyCompea or
' SearchKeySpecialCompea. Each accepted entry goes through
' GetInputSearchKeyData_AddList_SearchKeyInfo, which raises Event_SearchGetOneData so a handler
' can veto it, appends it to the caller's array and reports when IntVal_MaxCount is reached.
' Event_SearchOneDataCheck is raised before each key record is read so a handler can stop the
' scan, and BlnPrv_SearchStop, cleared when each search starts, also ends it. Unless
' BlnVal_SkipOpen is True, the method opens and closes the management and search files itself.
Option Strict On
Option Explicit On

Partial Public Class NSDDataFile
    Implements IDisposable

    ''' <summary>検索デリゲート(ヘッダー部廃止)</summary>
    ''' <param name="ClsVal_SearchArgument">検索時の引数　In</param>
    ''' <param name="IntVal_GetStyle">検索条件取得条件(カンマは入れてほしくないので配列とする）</param>
    ''' <param name="ClsVal_SearchInfo">検索に使用される検索キーのカラムNO</param>
    ''' <param name="IntVal_SearchInfoNo">検索キーNO</param>
    ''' <param name="ObjRef_SearchKeyInfo">検索結果</param>
    ''' <param name="IntVal_MaxCount">指定した件数以上は返さない指定　0=指定なし</param>
    ''' <param name="IntVal_GetStyleLargeSmall">検索するレコード条件 0=小さい方から　1=大きい方から</param>
    Public Function GetInputSearchKeyData(ByVal ClsVal_SearchArgument As NSD_SEARCH_ARGUMENT_INFO, _
                           ByVal IntVal_GetStyle() As NSD_SEARCH_GET_STYLE, _
                           ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO, ByVal IntVal_SearchInfoNo As Integer, _
                           ByRef ObjRef_SearchKeyInfo() As NSD_DATA_SearchKeyInfo, _
                           Optional ByVal IntVal_MaxCount As Integer = 0, _
                           Optional ByVal IntVal_GetStyleLargeSmall As NSD_SEARCH_GET_STYLE_LARGE_SAMLL = NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL, _
                           Optional ByVal BlnVal_SkipOpen As Boolean = False) As Boolean

        ' Returns True once a scan finishes without a read failure, even when nothing matched. It
        ' returns False when the files cannot be opened, no starting position is found, a read
        ' fails, an exception is caught or the first style is not a handled value. Matches are
        ' appended to ObjRef_SearchKeyInfo without clearing it, so entries already in it are kept.
        Dim BlnRtn As Boolean = False   'メソッドの戻り値 True=Complete False=error
        ' The error number is reset before any work so a stale code from an earlier call is not
        ' reported; the failure paths below overwrite it.
        Me.SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        ' The caller's culture is kept here and restored in the outer Finally, so the invariant
        ' culture set below does not stay on the thread even when an exception is thrown.
        Dim setBackupCulture As Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture()
        Try
            ' Invariant culture keeps the ToString and StartsWith prefix tests below independent
            ' of the machine's regional settings.
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.InvariantCulture
            ' Clearing the stop flag lets a new search run after an earlier one was halted; the
            ' append helper checks it before every append.
            Me.BlnPrv_SearchStop = False
            ' With BlnVal_SkipOpen True the caller owns the open files: nothing is opened here and
            ' neither Finally block closes anything.
            If BlnVal_SkipOpen = False Then
                If Me.OpenFile_Management = False Then
                    ' Leaving the Try still runs the outer Finally, so CloseFile_Management is
                    ' called even though opening failed, and BlnRtn stays False.
                    Exit Try
                End If
            End If
            With ClsVal_SearchArgument
                If BlnVal_SkipOpen = False Then
                    '検索キーファイルを開く
                    Me.OpenSearchFileAll(.FileInfo, ClsVal_SearchInfo)
                End If
                Try

                    ' Filled by GetInputSearchKeyOneData with the first candidate position.
                    ' Int64_SSearchRecodeNo is the search record where the scan begins, and
                    ' Int64_SearchKeyRecodeNo is the key record a backward scan starts from. The
                    ' last argument passed to it is True only when this call opened the files
                    ' itself.
                    Dim clsSearchGetOneData As New NSD_DATA_SearchKeyInfo

                    'レコードを検索データレコードの指定位置から順々にとってくる
                    If Me.GetInputSearchKeyOneData(ClsVal_SearchArgument, IntVal_GetStyle, ClsVal_SearchInfo, IntVal_SearchInfoNo, clsSearchGetOneData, IntVal_GetStyleLargeSmall, (BlnVal_SkipOpen = False)) Then
                        If Not clsSearchGetOneData Is Nothing Then
                            Dim clsMyManagementTable As New NSD_DATA_SearchManagementInfo
                            ' Reads the management record for this search key number, offset by
                            ' one. Its Int64_SearchManagementRecodeCount is the highest search
                            ' record number and bounds forward scans in both branches.
                            Me.ReadWrite_SearchManagement(NSD_FILE_READ_WRITE.FILE_READ, .FileInfo.SearchManagementFileNo, CType((IntVal_SearchInfoNo + 1), NSD_FILE_MANAGEMENT_RECODE_INFO), clsMyManagementTable)

                            Dim intForC As Integer
                            Dim lngMainNo As Long

                            Dim clsSearchRecodeInfo As New NSD_DATA_SearchRecodeInfo

                            Dim st_Retry As Boolean
                            Dim lngForKey1 As Long

                            Dim boolBreak As Boolean
                            Dim boolError As Boolean

                            Dim boolKeyBreak As Boolean = False

                            Dim clsGetMaxNo As Long

                            clsGetMaxNo = 0

                            ' lngMainNo is the current search record number. The range branch
                            ' moves it by one per pass, while the pattern branch uses it only as
                            ' the first record of its range.
                            lngMainNo = clsSearchGetOneData.Int64_SSearchRecodeNo
                            intForC = 0

                            ' The style array is cloned so the truncation below leaves the
                            ' caller's array intact; it is still read in full as IntVal_GetStyle
                            ' for the extra per-entry conditions.
                            Dim ary_GetStyle() As NSD_SEARCH_GET_STYLE = CType(IntVal_GetStyle.Clone, NSD_SEARCH_GET_STYLE())
                            ' When there are two or more styles and the first is not GET_EQUAL,
                            ' only the first one drives the scan. For example {GET_GT, GET_LT}
                            ' becomes {GET_GT}, and that length difference later turns on the
                            ' per-entry check of styles 1 onward. A leading GET_EQUAL keeps the
                            ' whole array.
                            If ary_GetStyle.Length >= 2 Then
                                If ary_GetStyle(0) <> NSD_SEARCH_GET_STYLE.GET_EQUAL Then
                                    ReDim Preserve ary_GetStyle(0)
                                End If
                            End If

                            ' Masking with 65535 keeps only the low 16 bits for choosing the
                            ' style. intForC never changes, so the first style always decides
                            ' between the range scan and the pattern scan below.
                            Select Case CInt(ary_GetStyle(intForC)) And 65535
                                Case NSD_SEARCH_GET_STYLE.GET_EQUAL,
                                    NSD_SEARCH_GET_STYLE.GET_LT,
                                    NSD_SEARCH_GET_STYLE.GET_LT_EQUAL,
                                    NSD_SEARCH_GET_STYLE.GET_GT,
                                    NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                    Dim addType As Integer
                                    Dim chkType As NSD_SEARCH_GET_STYLE
                                    addType = 1
                                    ' chkType sets the direction: GET_LT and GET_LT_EQUAL walk
                                    ' backward with step -1, the others forward. A non-GET_EQUAL
                                    ' first style has already cut the array to one element, so the
                                    ' GET_ALL_LARGE override on the second style can only turn a
                                    ' leading GET_EQUAL into a backward walk.
                                    chkType = CType(ary_GetStyle(intForC) And 65535, NSD_SEARCH_GET_STYLE)
                                    If ary_GetStyle.Length > intForC + 1 Then
                                        If (ary_GetStyle(intForC + 1) And NSD_SEARCH_GET_STYLE.GET_ALL_LARGE) <> 0 Then
                                            chkType = NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                        End If
                                    End If
                                    Select Case chkType
                                        Case NSD_SEARCH_GET_STYLE.GET_LT, NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                            addType = -1
                                    End Select


                                    ' st_Retry records a stop request from
                                    ' Event_SearchOneDataCheck. After the inner loop exits, the
                                    ' record number is still stepped once, and the Do then ends at
                                    ' its top.
                                    st_Retry = False

                                    Do
                                        If st_Retry = True Then
                                            Exit Do
                                        End If
                                        ' Each pass loads one search record whose
                                        ' Int64_StartRecodeNo and Int64_EndRecodeNo give the span
                                        ' of key records it covers. A failed read sets boolError
                                        ' so BlnRtn stays False.
                                        If Me.ReadWrite_SearchRecodeData(NSD_FILE_READ_WRITE.FILE_READ, .FileInfo.SearchFileNoS, _
                                                lngMainNo, clsSearchRecodeInfo, True) = False Then  '管理レコード１つ読込み
                                            boolError = True
                                            Exit Do
                                        End If

                                        ' On the first pass of a backward walk the span is cut to
                                        ' run from the key found by GetInputSearchKeyOneData down
                                        ' to the record's start; Start 10, End 20 with found key
                                        ' 15 yields 15 down to 10. A forward walk scans the whole
                                        ' first span and relies on the compare to skip keys before
                                        ' the start key.
                                        If boolBreak = False Then
                                            Select Case chkType
                                                Case NSD_SEARCH_GET_STYLE.GET_LT, NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                                    clsSearchRecodeInfo.Int64_EndRecodeNo = clsSearchRecodeInfo.Int64_StartRecodeNo
                                                    clsSearchRecodeInfo.Int64_StartRecodeNo = clsSearchGetOneData.Int64_SearchKeyRecodeNo
                                            End Select

                                            boolBreak = True
                                        Else
                                            ' Later backward passes just swap the bounds, so a
                                            ' record with Start 1, End 9 is walked from 9 down to
                                            ' 1. clsGetMaxNo is only a temporary for the swap.
                                            Select Case chkType
                                                Case NSD_SEARCH_GET_STYLE.GET_LT, NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                                    clsGetMaxNo = clsSearchRecodeInfo.Int64_EndRecodeNo
                                                    clsSearchRecodeInfo.Int64_EndRecodeNo = clsSearchRecodeInfo.Int64_StartRecodeNo
                                                    clsSearchRecodeInfo.Int64_StartRecodeNo = clsGetMaxNo
                                            End Select
                                        End If
                                        'START No と END NO でレコードの範囲を指定
                                        For lngForKey1 = clsSearchRecodeInfo.Int64_StartRecodeNo To clsSearchRecodeInfo.Int64_EndRecodeNo Step addType
                                            ' Progress for handlers: the current span and the key
                                            ' record about to be read. Setting Bln_Stop ends the
                                            ' scan before this key record is read.
                                            Dim clsInfo As New NSD_SEARCH_ONE_DATA_CHECK_INFO
                                            With clsInfo
                                                .Int64_StartNo1 = clsSearchRecodeInfo.Int64_StartRecodeNo
                                                .Int64_EndNo1 = clsSearchRecodeInfo.Int64_EndRecodeNo
                                                .Int64_Value1 = lngForKey1
                                            End With
                                            RaiseEvent Event_SearchOneDataCheck(Me, clsInfo)
                                            st_Retry = clsInfo.Bln_Stop
                                            If st_Retry Then
                                                Exit For
                                            End If

                                            '検索キーから1レコードデータを読み込む
                                            Dim clsOneKeyInfomation As New NSD_DATA_SearchKeyInfo
                                            ' A failed key read aborts the whole scan with
                                            ' boolError set, leaving the Do without stepping the
                                            ' record number and falling through to goSearchExit.
                                            If Me.ReadSearchKeyTable(ClsVal_SearchArgument, lngForKey1, clsOneKeyInfomation, True) = False Then
                                                boolError = True
                                                Exit Do
                                            End If

                                            boolKeyBreak = False

                                            ' Compares the key record with SearchStartKey using
                                            ' the trimmed style array and index -1. Each style
                                            ' maps the outcomes -1, 0 and anything else onto
                                            ' skipping this record, keeping it, or stopping the
                                            ' whole scan through boolKeyBreak.
                                            Select Case SearchKeyCompea(clsOneKeyInfomation, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, ary_GetStyle, -1)
                                                Case -1
                                                    ' Under GET_LT/GET_LT_EQUAL a -1 record is kept, but
                                                    ' if SearchEndKey is given, a second compare
                                                    ' returning -1 or 0 stops the scan, so a record
                                                    ' comparing 0 to the end key is not returned. Under
                                                    ' GET_EQUAL/GET_GT/GET_GT_EQUAL a -1 record is
                                                    ' skipped. This test reads the style itself rather
                                                    ' than chkType, so a GET_EQUAL turned backward by
                                                    ' GET_ALL_LARGE still skips -1 records.
                                                    Select Case CInt(ary_GetStyle(intForC)) And 65535
                                                        Case NSD_SEARCH_GET_STYLE.GET_LT, NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                                            If ClsVal_SearchArgument.SearchEndKey IsNot Nothing Then
                                                                Select Case SearchKeyCompea(clsOneKeyInfomation, ClsVal_SearchArgument.SearchEndKey, ClsVal_SearchArgument.SearchInfo, ary_GetStyle, -1)
                                                                    Case -1, 0
                                                                        boolKeyBreak = True
                                                                End Select
                                                            End If
                                                        Case NSD_SEARCH_GET_STYLE.GET_EQUAL, NSD_SEARCH_GET_STYLE.GET_GT, NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                                            Continue For
                                                        Case Else
                                                            '判定終了
                                                            boolKeyBreak = True
                                                    End Select

                                                ' A 0 result is kept for the inclusive styles
                                                ' GET_EQUAL, GET_LT_EQUAL and GET_GT_EQUAL and
                                                ' skipped for the strict GET_LT and GET_GT. chkType2
                                                ' repeats the chkType rule, and GET_LT_EQUAL keeps
                                                ' the record just as GET_EQUAL would.
                                                Case 0
                                                    Dim chkType2 As NSD_SEARCH_GET_STYLE
                                                    chkType2 = CType(ary_GetStyle(intForC) And 65535, NSD_SEARCH_GET_STYLE)
                                                    If ary_GetStyle.Length > intForC + 1 Then
                                                        If (ary_GetStyle(intForC + 1) And NSD_SEARCH_GET_STYLE.GET_ALL_LARGE) <> 0 Then
                                                            chkType2 = NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                                        End If
                                                    End If
                                                    Select Case chkType2
                                                        Case NSD_SEARCH_GET_STYLE.GET_LT, NSD_SEARCH_GET_STYLE.GET_GT
                                                            Continue For
                                                        Case NSD_SEARCH_GET_STYLE.GET_EQUAL, NSD_SEARCH_GET_STYLE.GET_LT_EQUAL, NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                                        Case Else
                                                            '判定終了
                                                            boolKeyBreak = True
                                                    End Select

                                                Case Else
                                                    ' Any other result under GET_GT/GET_GT_EQUAL keeps
                                                    ' the record, unless SearchEndKey is given and the
                                                    ' record does not compare -1 or 0 against it, which
                                                    ' stops the scan; so here a record comparing 0 to
                                                    ' the end key is still returned. Under GET_EQUAL,
                                                    ' GET_LT and GET_LT_EQUAL such a record ends the
                                                    ' search.
                                                    Select Case CInt(ary_GetStyle(intForC)) And 65535
                                                        Case NSD_SEARCH_GET_STYLE.GET_GT, NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                                            If ClsVal_SearchArgument.SearchEndKey IsNot Nothing Then
                                                                Select Case SearchKeyCompea(clsOneKeyInfomation, ClsVal_SearchArgument.SearchEndKey, ClsVal_SearchArgument.SearchInfo, ary_GetStyle, -1)
                                                                    Case -1, 0
                                                                    Case Else
                                                                        boolKeyBreak = True
                                                                End Select
                                                            End If
                                                        Case Else
                                                            '検索終了
                                                            boolKeyBreak = True
                                                    End Select

                                            End Select
                                            '判定終了
                                            'レコードの取得

                                            If boolKeyBreak Then
                                                ' Exit Do falls through to goSearchExit, so a stop
                                                ' caused by the key comparison counts as a normal
                                                ' finish, and BlnRtn becomes True if nothing failed.
                                                Exit Do
                                            End If

                                            ' Stamps the position into the entry so the caller
                                            ' gets both the key record number and the search
                                            ' record it came from.
                                            With clsOneKeyInfomation
                                                'ここで求まるものは(求めたいデータのレコードNo)でもあるし検索キーテーブルNoでもある
                                                .Int64_SearchKeyRecodeNo = lngForKey1
                                                .Int64_SSearchRecodeNo = lngMainNo
                                            End With

                                            'データを処理する追加
                                            Dim bln_Break As Boolean = True
                                            ' The lengths differ only when the clone was cut to
                                            ' one style, so styles 1 onward are checked here one
                                            ' by one against this entry. With a leading GET_EQUAL
                                            ' this block is skipped.
                                            If ary_GetStyle.Length <> IntVal_GetStyle.Length Then
                                                For li_i As Integer = 1 To IntVal_GetStyle.Length - 1
                                                    ' For a comparison style the result must fall on
                                                    ' that style's side: -1 only for
                                                    ' GET_LT/GET_LT_EQUAL, 0 only for the inclusive
                                                    ' styles, 1 only for GET_GT/GET_GT_EQUAL. The first
                                                    ' failing style rejects the entry without ending the
                                                    ' scan, and a result other than -1, 0 or 1 leaves
                                                    ' the entry accepted.
                                                    Select Case CInt(IntVal_GetStyle(li_i)) And 65535
                                                        Case NSD_SEARCH_GET_STYLE.GET_EQUAL,
                                                             NSD_SEARCH_GET_STYLE.GET_LT,
                                                             NSD_SEARCH_GET_STYLE.GET_GT,
                                                             NSD_SEARCH_GET_STYLE.GET_LT_EQUAL,
                                                             NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                                            Select Case SearchKeyCompea(clsOneKeyInfomation, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_GetStyle, li_i)
                                                                Case -1
                                                                    Select Case CInt(IntVal_GetStyle(li_i)) And 65535
                                                                        Case NSD_SEARCH_GET_STYLE.GET_LT, NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                                                        Case Else
                                                                            bln_Break = False
                                                                            Exit For
                                                                    End Select
                                                                Case 0
                                                                    Select Case CInt(IntVal_GetStyle(li_i)) And 65535
                                                                        Case NSD_SEARCH_GET_STYLE.GET_EQUAL, NSD_SEARCH_GET_STYLE.GET_LT_EQUAL, NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                                                        Case Else
                                                                            bln_Break = False
                                                                            Exit For
                                                                    End Select
                                                                Case 1
                                                                    Select Case CInt(IntVal_GetStyle(li_i)) And 65535
                                                                        Case NSD_SEARCH_GET_STYLE.GET_GT, NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                                                        Case Else
                                                                            bln_Break = False
                                                                            Exit For
                                                                    End Select
                                                            End Select
                                                        ' Pattern styles use SearchKeySpecialCompea for this
                                                        ' index. When SearchEndKey is set, the entry's first
                                                        ' data column must also start with the end key's
                                                        ' value at the same index.
                                                        Case NSD_SEARCH_GET_STYLE.GET_BLN_LIKE,
                                                             NSD_SEARCH_GET_STYLE.GET_BLN_LIKE_LARGE,
                                                             NSD_SEARCH_GET_STYLE.GET_BLN_LIKE_LARGE_EQUAL,
                                                             NSD_SEARCH_GET_STYLE.GET_BLN_LIKE_NEW_NUMBER_UNSET_LARGE,
                                                             NSD_SEARCH_GET_STYLE.GET_BLN_START_WITH
                                                            Dim blnCheck As Boolean
                                                            blnCheck = SearchKeySpecialCompea(clsOneKeyInfomation, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_GetStyle, li_i)
                                                            If blnCheck AndAlso ClsVal_SearchArgument.SearchEndKey IsNot Nothing Then
                                                                blnCheck = clsOneKeyInfomation.Obj_Data(0).ToString.StartsWith(ClsVal_SearchArgument.SearchEndKey.Obj_Data(li_i).ToString)
                                                            End If
                                                            If blnCheck = False Then
                                                                bln_Break = False
                                                                Exit For
                                                            End If
                                                    End Select
                                                Next
                                            End If
                                            ' A True result from the append means IntVal_MaxCount
                                            ' was reached or a stop was requested, so the scan
                                            ' ends normally.
                                            If bln_Break Then
                                                If GetInputSearchKeyData_AddList_SearchKeyInfo(ObjRef_SearchKeyInfo, clsOneKeyInfomation, IntVal_MaxCount) Then
                                                    Exit Do
                                                End If
                                            End If
                                        Next lngForKey1
                                        ' Steps to the next search record. Forward styles stop
                                        ' after record Int64_SearchManagementRecodeCount, so with
                                        ' a count of 5 and lngMainNo at 5 the search ends.
                                        ' Backward styles step down and stop before reaching
                                        ' record 0.
                                        Select Case chkType
                                            Case NSD_SEARCH_GET_STYLE.GET_EQUAL,
                                                NSD_SEARCH_GET_STYLE.GET_GT,
                                                NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                                If clsMyManagementTable.Int64_SearchManagementRecodeCount > lngMainNo Then
                                                    lngMainNo += 1
                                                Else
                                                    'KOKOOSHIMAI
                                                    GoTo goSearchExit
                                                End If

                                            Case NSD_SEARCH_GET_STYLE.GET_LT,
                                                NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                                lngMainNo -= 1
                                                If lngMainNo <= 0 Then
                                                    'KOKO OSHIMAI
                                                    GoTo goSearchExit
                                                End If
                                        End Select
                                    Loop

                                    '検索終了
goSearchExit:
                                    ' Reached both by GoTo and by falling out of the Do; only a
                                    ' read failure keeps the result False.
                                    If boolError = False Then
                                        BlnRtn = True
                                    End If

                                ' Pattern styles give no ordered stopping point, so every key
                                ' record of every search record in the chosen range is tested.
                                ' Only a stop request, a full list or a read failure ends the walk
                                ' early.
                                Case NSD_SEARCH_GET_STYLE.GET_BLN_LIKE,
                                    NSD_SEARCH_GET_STYLE.GET_BLN_LIKE_LARGE,
                                    NSD_SEARCH_GET_STYLE.GET_BLN_LIKE_LARGE_EQUAL,
                                    NSD_SEARCH_GET_STYLE.GET_BLN_LIKE_NEW_NUMBER_UNSET_LARGE,
                                    NSD_SEARCH_GET_STYLE.GET_BLN_START_WITH
                                    Dim addType As Integer = 1
                                    Dim lngForKeyStart As Long = 0
                                    Dim lngForKeyEnd As Long = 0
                                    Dim clsForKey As Long = 0
                                    Dim blnCheck As Boolean

                                    Dim bln3thSearch As Boolean = False
                                    ' STYLE_SMALL walks search records upward from lngMainNo to
                                    ' Int64_SearchManagementRecodeCount, and STYLE_LARGE walks
                                    ' them downward to 0. The key records inside each search
                                    ' record are always walked from start to end.
                                    Select Case IntVal_GetStyleLargeSmall
                                        Case NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL
                                            lngForKeyStart = lngMainNo
                                            lngForKeyEnd = clsMyManagementTable.Int64_SearchManagementRecodeCount
                                        Case NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_LARGE
                                            lngForKeyStart = lngMainNo
                                            lngForKeyEnd = 0
                                            addType = -1
                                    End Select
                                    Dim bln_Large As Boolean = False
                                    ' bln_Large carries a stop request out of the inner loop and
                                    ' is checked at the top of the next outer pass.
                                    For lngForKey1 = lngForKeyStart To lngForKeyEnd Step addType
                                        If bln_Large Then
                                            Exit For
                                        End If
                                        ' Unlike the range scan, a read failure here leaves with
                                        ' Exit Try and skips the result assignment below; the
                                        ' inner Finally still closes the search files.
                                        If Me.ReadWrite_SearchRecodeData(NSD_FILE_READ_WRITE.FILE_READ, .FileInfo.SearchFileNoS, _
                                                lngForKey1, clsSearchRecodeInfo, True) = False Then   '2byteKEYレコードを１つ読込み
                                            boolError = True
                                            Exit Try
                                        End If

                                        For clsForKey = clsSearchRecodeInfo.Int64_StartRecodeNo To clsSearchRecodeInfo.Int64_EndRecodeNo
                                            Dim clsInfo As New NSD_SEARCH_ONE_DATA_CHECK_INFO
                                            With clsInfo
                                                ' The event gets both levels of progress: the
                                                ' search-record range and current number, then the
                                                ' key-record span and current key.
                                                .Int64_StartNo1 = lngForKeyStart
                                                .Int64_EndNo1 = lngForKeyEnd
                                                .Int64_Value1 = lngForKey1
                                                .Int64_StartNo2 = clsSearchRecodeInfo.Int64_StartRecodeNo
                                                .Int64_EndNo2 = clsSearchRecodeInfo.Int64_EndRecodeNo
                                                .Int64_Value2 = clsForKey
                                            End With
                                            RaiseEvent Event_SearchOneDataCheck(Me, clsInfo)
                                            If clsInfo.Bln_Stop = True Then
                                                bln_Large = True
                                                Exit For
                                            End If
                                            Dim clsOneKeyInfomation As New NSD_DATA_SearchKeyInfo
                                            If Me.ReadSearchKeyTable(ClsVal_SearchArgument, clsForKey, clsOneKeyInfomation, True) = False Then
                                                boolError = True
                                                Exit Try
                                            End If
                                            ' The first pattern check uses the full, uncut style
                                            ' array with index -1. When SearchEndKey is set, the
                                            ' entry's first data column must also start with the
                                            ' end key's first column.
                                            blnCheck = SearchKeySpecialCompea(clsOneKeyInfomation, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_GetStyle, -1)
                                            If blnCheck AndAlso ClsVal_SearchArgument.SearchEndKey IsNot Nothing Then
                                                blnCheck = clsOneKeyInfomation.Obj_Data(0).ToString.StartsWith(ClsVal_SearchArgument.SearchEndKey.Obj_Data(0).ToString)
                                            End If

                                            ' Record numbers are stamped only on entries that
                                            ' passed the pattern test.
                                            If blnCheck Then '一致発見
                                                With clsOneKeyInfomation
                                                    .Int64_SearchKeyRecodeNo = clsForKey
                                                    .Int64_SSearchRecodeNo = lngForKey1
                                                End With

                                                'データを処理する
                                                Dim bln_Break As Boolean = True
                                                ' The same per-style filter as in the range scan,
                                                ' applied only when the style array was cut. Here
                                                ' the pattern styles' end-key prefix test compares
                                                ' against the end key's first column.
                                                If ary_GetStyle.Length <> IntVal_GetStyle.Length Then
                                                    For li_i As Integer = 1 To IntVal_GetStyle.Length - 1
                                                        Select Case CInt(IntVal_GetStyle(li_i)) And 65535
                                                            Case NSD_SEARCH_GET_STYLE.GET_EQUAL,
                                                                 NSD_SEARCH_GET_STYLE.GET_LT,
                                                                 NSD_SEARCH_GET_STYLE.GET_GT,
                                                                 NSD_SEARCH_GET_STYLE.GET_LT_EQUAL,
                                                                 NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                                                Select Case SearchKeyCompea(clsOneKeyInfomation, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_GetStyle, li_i)
                                                                    Case -1
                                                                        Select Case CInt(IntVal_GetStyle(li_i)) And 65535
                                                                            Case NSD_SEARCH_GET_STYLE.GET_LT, NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                                                            Case Else
                                                                                bln_Break = False
                                                                                Exit For
                                                                        End Select
                                                                    Case 0
                                                                        Select Case CInt(IntVal_GetStyle(li_i)) And 65535
                                                                            Case NSD_SEARCH_GET_STYLE.GET_EQUAL, NSD_SEARCH_GET_STYLE.GET_LT_EQUAL, NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                                                            Case Else
                                                                                bln_Break = False
                                                                                Exit For
                                                                        End Select
                                                                    Case 1
                                                                        Select Case CInt(IntVal_GetStyle(li_i)) And 65535
                                                                            Case NSD_SEARCH_GET_STYLE.GET_GT, NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                                                            Case Else
                                                                                bln_Break = False
                                                                                Exit For
                                                                        End Select
                                                                End Select
                                                            Case NSD_SEARCH_GET_STYLE.GET_BLN_LIKE,
                                                                 NSD_SEARCH_GET_STYLE.GET_BLN_LIKE_LARGE,
                                                                 NSD_SEARCH_GET_STYLE.GET_BLN_LIKE_LARGE_EQUAL,
                                                                 NSD_SEARCH_GET_STYLE.GET_BLN_LIKE_NEW_NUMBER_UNSET_LARGE,
                                                                 NSD_SEARCH_GET_STYLE.GET_BLN_START_WITH
                                                                Dim blnCheck1 As Boolean
                                                                blnCheck1 = SearchKeySpecialCompea(clsOneKeyInfomation, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_GetStyle, li_i)
                                                                If blnCheck1 AndAlso ClsVal_SearchArgument.SearchEndKey IsNot Nothing Then
                                                                    blnCheck1 = clsOneKeyInfomation.Obj_Data(0).ToString.StartsWith(ClsVal_SearchArgument.SearchEndKey.Obj_Data(0).ToString)
                                                                End If
                                                                If blnCheck1 = False Then
                                                                    bln_Break = False
                                                                    Exit For
                                                                End If
                                                        End Select
                                                    Next
                                                End If
                                                If bln_Break Then
                                                    ' bln3thSearch lifts the stop out of both loops once
                                                    ' the list is full or a stop was requested.
                                                    If GetInputSearchKeyData_AddList_SearchKeyInfo(ObjRef_SearchKeyInfo, clsOneKeyInfomation, IntVal_MaxCount) Then
                                                        bln3thSearch = True
                                                        Exit For
                                                    End If
                                                End If
                                            End If
                                        Next
                                        If bln3thSearch Then
                                            Exit For
                                        End If
                                    Next
                                    ' An Exit Try on a read failure skips this, so BlnRtn is True
                                    ' only when the walk finished or was stopped.
                                    If boolError = False Then
                                        BlnRtn = True
                                    End If
                                ' A first style outside both groups leaves BlnRtn False while the
                                ' error number stays ERR_SUCCESS.
                                Case Else

                            End Select
                        End If
                    End If
                    Exit Try
                Catch exp As Exception
                    ' Errors inside the scan get their own code, distinct from
                    ' ERR_GET_INPUT_SEARCH_KEY_DATA set by the outer handler, and the result stays
                    ' False.
                    Me.SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_INPUT_SEARCH_KEY_DATA1)
                    Exit Try
                Finally
                    ' Search files are closed here before the outer Finally closes the management
                    ' file, and only when this call opened them.
                    If BlnVal_SkipOpen = False Then
                        '検索キーファイルを閉じる
                        Me.CloseSearchFileAll(.FileInfo)
                    End If
                End Try
            End With
        Catch exp As Exception
            Me.SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_INPUT_SEARCH_KEY_DATA)
        Finally
            If BlnVal_SkipOpen = False Then
                '管理ファイルを閉じる
                Me.CloseFile_Management()
            End If
            ' The caller's culture is restored last, after all files are closed.
            System.Threading.Thread.CurrentThread.CurrentCulture = setBackupCulture
        End Try

        Return BlnRtn

    End Function
    ''' <summary>検索キー候補の一覧リストに追加する</summary>
    Private Function GetInputSearchKeyData_AddList_SearchKeyInfo(ByRef ObjRef_SearchKeyInfo() As NSD_DATA_SearchKeyInfo, _
                                                                 ByVal ObjVal_SearchKey As NSD_DATA_SearchKeyInfo, _
                                                                 ByVal IntVal_MaxCount As Integer) As Boolean
        ' Appends one accepted entry to the caller's array and returns True when the search should
        ' end: when BlnPrv_SearchStop is set or the array has reached IntVal_MaxCount. A False
        ' return means keep scanning.
        Dim BlnRtn As Boolean = False
        Me.SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            ' A stop request returns True without raising the event or appending, so the calling
            ' loop ends.
            If BlnPrv_SearchStop Then
                BlnRtn = True
                Exit Try
            End If
            ' Handlers see each candidate first and decide through Bln_OkSearchKey whether it is
            ' kept. A rejected entry is dropped, but the scan goes on.
            RaiseEvent Event_SearchGetOneData(Me, ObjVal_SearchKey)
            If ObjVal_SearchKey.Bln_OkSearchKey Then
                Dim li_count As Integer = 0
                If ObjRef_SearchKeyInfo IsNot Nothing Then
                    li_count = ObjRef_SearchKeyInfo.Length
                End If
                ' Grows the array by one, starting at length 1 when the caller passed Nothing; a
                ' 3-element array becomes 4 with the entry at index 3.
                ReDim Preserve ObjRef_SearchKeyInfo(li_count)
                ObjRef_SearchKeyInfo(li_count) = ObjVal_SearchKey
                ' A MaxCount of 0 means no limit; with MaxCount 5, the append that makes the array
                ' 5 long returns True. Entries already in the array when the search began count
                ' toward the limit.
                If IntVal_MaxCount <> 0 AndAlso IntVal_MaxCount <= ObjRef_SearchKeyInfo.Length Then
                    BlnRtn = True
                End If
            End If
        Catch exp As Exception
        End Try
        ' Exceptions are swallowed above and the error number stays ERR_SUCCESS, so a failed
        ' append reads as keep scanning unless BlnRtn was already set.
        Return BlnRtn
    End Function


#Region "★　検索まわり　★　検索中５＊"

#Region "★　検索用のクラス群　★"


#End Region
#End Region

End Class

' Finds one key-table record that matches a search key, using a two-level index: a management
' record gives the number of key blocks, and each block covers a run of key-table records and
' carries two keys that the branches below use as its lower and upper bound. For the comparison
' styles (equal, greater, less and their inclusive forms), GetInputSearchKeyOneData
' binary-searches the blocks and GetInputSearchKeyData_Sub binary-searches the records inside the
' chosen block, both driven by the -1/0/1 result of SearchKeyCompea. The string and pattern styles
' instead walk every record of every block and test each one with SearchKeySpecialCompea. Both
' paths raise the private SearchOneDataCheck event before each probe so that a handler can halt
' the search. The chosen block and record numbers are turned into the caller's result through
' GetSearchKeyData. Files are opened at the start and closed in Finally blocks, unless
' BlnVal_SkipOpen says the caller already has them open.
Option Strict On
Option Explicit On
Partial Public Class NSDDataFile
    Implements IDisposable

    '*****************************************************************************************************
    '*    ファイルからデータを獲得(検索キーから)
    '*****************************************************************************************************
    ''//一つのデータの一致判断をするイベント
    Private Event SearchOneDataCheck As SearchOneDataCheckEventHandler
    ''' <summary>
    '''  入力されたキーからデータを獲得する
    ''' </summary>
    ''' <param name="IntVal_GetStyle">獲得方法</param>
    ''' <param name="IntVal_GetStyleLargeSmall">獲得する方向</param>
    Public Function GetInputSearchKeyOneData(ByVal ClsVal_SearchArgument As NSD_SEARCH_ARGUMENT_INFO, ByVal IntVal_GetStyle() As NSD_SEARCH_GET_STYLE, ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO, ByVal IntVal_SearchInfoNo As Integer, ByRef ObjRef_SearchKeyInfo As NSD_DATA_SearchKeyInfo, Optional ByVal IntVal_GetStyleLargeSmall As NSD_SEARCH_GET_STYLE_LARGE_SAMLL = NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL, Optional ByVal BlnVal_SkipOpen As Boolean = False) As Boolean
        ' The result stays False unless one of two paths sets it to True: the empty-index path, or
        ' a recorded hit at the end of the method.
        GetInputSearchKeyOneData = False
        ' A plain miss returns False and leaves this success code in place; only the Catch blocks
        ' below replace it with an error number.
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            ' Opening and closing are both keyed on BlnVal_SkipOpen, so files are closed by this
            ' call only if this call opened them. A caller that makes several lookups in a row can
            ' open the files once and pass True.
            If BlnVal_SkipOpen = False Then
                ' Exit Try returns False, but the outer Finally still runs CloseFile_Management.
                If OpenFile_Management() = False Then Exit Try
            End If
            With ClsVal_SearchArgument
                If BlnVal_SkipOpen = False Then
                    ' Opens the search files for this FileInfo. The inner Finally closes them
                    ' again through CloseSearchFileAll under the same condition.
                    OpenSearchFileAll(.FileInfo, ClsVal_SearchInfo)
                End If

                ' The stop flag is shared by both search branches and is set only from a handler's
                ' Bln_Stop.
                Dim BlnStopCheck As Boolean = False

                Try
                    Dim ClsData_ManagementInfo As NSD_DATA_SearchManagementInfo
                    ClsData_ManagementInfo = New NSD_DATA_SearchManagementInfo
                    ' Reads the management record at position IntVal_SearchInfoNo + 1, so search
                    ' number 0 reads record 1. Its Int64_SearchManagementRecodeCount is the number
                    ' of key blocks that both branches walk.
                    Call ReadWrite_SearchManagement(NSD_FILE_READ_WRITE.FILE_READ, .FileInfo.SearchManagementFileNo, CType(IntVal_SearchInfoNo + 1, NSD_FILE_MANAGEMENT_RECODE_INFO), ClsData_ManagementInfo)

                    'レコード数チェック
                    If ClsData_ManagementInfo.Int64_SearchManagementRecodeCount = 0 Then
                        ' An empty index counts as success: the method returns True with Nothing,
                        ' so the caller must check the reference as well as the return value.
                        ObjRef_SearchKeyInfo = Nothing
                        GetInputSearchKeyOneData = True
                        Exit Try
                    End If

                    ' The binary-search bounds are 0-based positions in the block list.
                    ' IntVal_SSearchMid = IntVal_SearchMid + 1 turns a position into the 1-based
                    ' block number that the read calls expect.
                    Dim IntVal_SearchMid As Long
                    Dim IntVal_SSearchMid As Long
                    Dim IntVal_SearchStart As Long
                    Dim IntVal_SearchEnd As Long
                    Dim IntVal_CompeaLoop As Long

                    IntVal_SSearchMid = 0
                    IntVal_CompeaLoop = 0
                    IntVal_SearchStart = 0

                    ' With 5 blocks the range is positions 0..4, which map to block numbers 1..5.
                    IntVal_SearchEnd = ClsData_ManagementInfo.Int64_SearchManagementRecodeCount - 1
                    IntVal_SearchMid = 0

                    ' Every read of a block refills the same three holders.
                    ' ClsData_RecodeSearchInfo gets the block's record range,
                    ' ClsData_RecodeKeyInfo the key tested as the block's lower bound, and
                    ' ClsData_RecodeInfo the key tested as its upper bound. A later read therefore
                    ' overwrites an earlier one, which is why several branches re-read the current
                    ' block after peeking at a neighbour.
                    Dim ClsData_RecodeKeyInfo As NSD_DATA_SearchKeyInfo
                    Dim ClsData_RecodeInfo As NSD_DATA_SearchKeyInfo
                    Dim ClsData_RecodeSearchInfo As NSD_DATA_SearchRecodeInfo

                    ClsData_RecodeKeyInfo = New NSD_DATA_SearchKeyInfo
                    ClsData_RecodeInfo = New NSD_DATA_SearchKeyInfo
                    ClsData_RecodeSearchInfo = New NSD_DATA_SearchRecodeInfo

                    ' BlnCheckFlag is never set to True, so the inner Do below runs exactly once
                    ' per probe, and Exit Do inside it acts as "leave this probe".
                    Dim BlnCheckFlag As Boolean = False
                    Dim BlnVal_FileErrorFlag As Boolean = False
                    ' IntVal_KeyAddRecodeNo holds the chosen block number and IntVal_KeyAddStartNo
                    ' the chosen key-table record. A value of 0 means nothing chosen yet, and only
                    ' a nonzero record number produces a result at the end.
                    Dim IntVal_KeyAddRecodeNo As Long = 0
                    Dim IntVal_KeyAddStartNo As Long = 0
                    ' The style index stays 0, so only the first style element drives the
                    ' comparisons. A second element is consulted only for its GET_ALL_LARGE bit.
                    Dim IntVal_Loop As Integer = 0
                    Dim IntVal_KeyGetStyle() As NSD_SEARCH_GET_STYLE

                    'データタイプによって，取得タイプを振り分ける
                    IntVal_KeyGetStyle = CType(IntVal_GetStyle.Clone, NSD_SEARCH_GET_STYLE())
                    If IntVal_KeyGetStyle.Length >= 2 AndAlso (IntVal_KeyGetStyle(0) <> NSD_SEARCH_GET_STYLE.GET_EQUAL) Then
                        ReDim Preserve IntVal_KeyGetStyle(0)
                    End If

                    ' Only the low 16 bits choose the comparison; the higher bits act as flags,
                    ' such as the GET_ALL_LARGE test further down. Any style outside both Case
                    ' lists skips searching, and the method returns False.
                    Select Case IntVal_KeyGetStyle(IntVal_Loop) And &HFFFF
                        Case NSD_SEARCH_GET_STYLE.GET_EQUAL, NSD_SEARCH_GET_STYLE.GET_GT, NSD_SEARCH_GET_STYLE.GET_LT, NSD_SEARCH_GET_STYLE.GET_LT_EQUAL, NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                            '数値系
                            Dim BlnSFlag As Boolean = False
                            ' This is a binary search over block positions. It ends when the range
                            ' empties, when a handler asks to stop, when a hit has been recorded,
                            ' or on a read failure.
                            Do Until IntVal_SearchStart > IntVal_SearchEnd

                                Dim ClsData_StopInfo As NSD_SEARCH_ONE_DATA_CHECK_INFO
                                ClsData_StopInfo = New NSD_SEARCH_ONE_DATA_CHECK_INFO
                                ' A fresh info object is passed each time, so a Bln_Stop set
                                ' earlier never carries over. Because the event is Private, only
                                ' handlers attached inside NSDDataFile can see it.
                                RaiseEvent SearchOneDataCheck(Me, ClsData_StopInfo)
                                BlnStopCheck = ClsData_StopInfo.Bln_Stop
                                If BlnStopCheck = True Then Exit Do

                                ' A record found by the previous probe ends the search here. If no
                                ' block number was stored with it, the last probed block is used.
                                If IntVal_KeyAddStartNo <> 0 Then
                                    If IntVal_KeyAddRecodeNo <> 0 Then Exit Do
                                    IntVal_KeyAddRecodeNo = IntVal_SSearchMid
                                    Exit Do
                                End If

                                ' A one-element range may be probed only once. On the second pass
                                ' with start = end the loop exits, even if no branch has moved a
                                ' bound.
                                If IntVal_SearchStart = IntVal_SearchEnd Then
                                    If BlnSFlag = True Then Exit Do
                                    BlnSFlag = True
                                End If

                                ' "/" gives a Double, and CType rounds it to the nearest whole
                                ' number, with ties going to the even one. For example, 0 and 3
                                ' give 1.5, which rounds to 2; 2 and 3 give 2.5, which rounds to
                                ' 2; 0 and 1 give 0.5, which rounds to 0.
                                IntVal_SearchMid = CType(((IntVal_SearchStart + IntVal_SearchEnd) / 2), Long)
                                IntVal_SSearchMid = IntVal_SearchMid + 1
                                BlnCheckFlag = False
                                Do
                                    ' A failed read sets the flag, and Exit Do leaves this
                                    ' single-pass loop. The flag is then checked after the loop
                                    ' and ends the outer search.
                                    If ReadSearchKeyRecodeManagement(ClsVal_SearchArgument, IntVal_SSearchMid, ClsData_RecodeSearchInfo, ClsData_RecodeKeyInfo, ClsData_RecodeInfo, True) = False Then
                                        BlnVal_FileErrorFlag = True
                                        Exit Do
                                    End If
                                    ' Compares the block's lower key with SearchStartKey. The
                                    ' result is -1 when the block key is smaller, 0 when it is
                                    ' equal and 1 when it is larger.
                                    Select Case SearchKeyCompea(ClsData_RecodeKeyInfo, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_KeyGetStyle, -1)
                                        Case -1
                                            '//検索キーよりは小さい
                                            Select Case IntVal_KeyGetStyle(IntVal_Loop) And &HFFFF
                                                ' The lower key is below the search key. For the
                                                ' ascending styles, the upper key decides whether
                                                ' the wanted record is in this block or a later one.
                                                Case NSD_SEARCH_GET_STYLE.GET_EQUAL, NSD_SEARCH_GET_STYLE.GET_GT, NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                                    ' Compares the block's upper key with the search
                                                    ' key.
                                                    Select Case SearchKeyCompea(ClsData_RecodeInfo, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_KeyGetStyle, -1)
                                                        Case -1
                                                            '//完璧に見つからない
                                                            If ClsData_ManagementInfo.Int64_SearchManagementRecodeCount = IntVal_SSearchMid Then
                                                                ' The whole last block lies below the key. The start
                                                                ' bound moves by one instead of to the middle, and
                                                                ' the probe ends.
                                                                IntVal_SearchStart = IntVal_SearchStart + 1
                                                                Exit Do
                                                            End If
                                                            ' The start bound moves to the middle rather than
                                                            ' past it, so the probed block stays in range; the
                                                            ' equality test guarantees progress. For example,
                                                            ' start 0, end 1 gives a middle of 0, so start
                                                            ' becomes 1.
                                                            If IntVal_SearchStart = IntVal_SearchMid Then
                                                                IntVal_SearchStart = IntVal_SearchStart + 1
                                                            Else
                                                                IntVal_SearchStart = IntVal_SearchMid
                                                            End If
                                                        Case 0
                                                            '//一致する可能性あり
                                                            Select Case IntVal_KeyGetStyle(IntVal_Loop) And &HFFFF
                                                                Case NSD_SEARCH_GET_STYLE.GET_EQUAL, NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                                                    ' The upper key equals the search key, so this block
                                                                    ' holds the first equal record.
                                                                    ' GetInputSearchKeyData_Sub writes that record into
                                                                    ' IntVal_KeyAddStartNo, or writes 0 on a miss, and
                                                                    ' the block number is stored only on a hit.
                                                                    GetInputSearchKeyData_Sub(ClsVal_SearchArgument, IntVal_KeyGetStyle, ClsData_RecodeSearchInfo.Int64_StartRecodeNo, ClsData_RecodeSearchInfo.Int64_EndRecodeNo, IntVal_KeyAddStartNo)
                                                                    If IntVal_KeyAddStartNo <> 0 Then
                                                                        IntVal_KeyAddRecodeNo = IntVal_SSearchMid
                                                                    End If
                                                                Case NSD_SEARCH_GET_STYLE.GET_GT
                                                                    ' For GET_GT an upper key that equals the search key
                                                                    ' means every larger key is in a later block.
                                                                    If IntVal_SearchStart = IntVal_SearchMid Then
                                                                        IntVal_SearchStart = IntVal_SearchStart + 1
                                                                    Else
                                                                        IntVal_SearchStart = IntVal_SearchMid
                                                                    End If
                                                            End Select
                                                        Case 1
                                                            '//下限は決まった
                                                            If GetInputSearchKeyData_Sub(ClsVal_SearchArgument, IntVal_KeyGetStyle, ClsData_RecodeSearchInfo.Int64_StartRecodeNo, ClsData_RecodeSearchInfo.Int64_EndRecodeNo, IntVal_KeyAddStartNo) = True Then
                                                                IntVal_KeyAddRecodeNo = IntVal_SSearchMid
                                                            Else
                                                                IntVal_SearchStart = IntVal_SearchEnd + 1
                                                                Exit Do
                                                            End If
                                                    End Select
                                                ' The descending styles look for the largest key
                                                ' below the search key, or for GET_LT_EQUAL the
                                                ' largest key at or below it.
                                                Case NSD_SEARCH_GET_STYLE.GET_LT, NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                                    Select Case SearchKeyCompea(ClsData_RecodeInfo, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_KeyGetStyle, -1)
                                                        Case -1
                                                            ' The whole block is below the key and is the last
                                                            ' one in range, so its final record
                                                            ' (Int64_EndRecodeNo) is the answer.
                                                            If IntVal_SearchMid = IntVal_SearchEnd Then
                                                                IntVal_KeyAddRecodeNo = IntVal_SSearchMid
                                                                IntVal_KeyAddStartNo = ClsData_RecodeSearchInfo.Int64_EndRecodeNo
                                                            Else
                                                                ' Otherwise this block is kept as the candidate, and
                                                                ' the next block's lower key decides whether the
                                                                ' answer lies further on.
                                                                IntVal_KeyAddRecodeNo = IntVal_SSearchMid
                                                                Dim IntVal_NextRecodeNo As Long = IntVal_SSearchMid + 1
                                                                If ReadSearchKeyRecodeManagement(ClsVal_SearchArgument, IntVal_NextRecodeNo, ClsData_RecodeSearchInfo, ClsData_RecodeKeyInfo, ClsData_RecodeInfo, True) = False Then
                                                                    BlnVal_FileErrorFlag = True
                                                                    Exit Do
                                                                End If
                                                                Select Case SearchKeyCompea(ClsData_RecodeKeyInfo, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_KeyGetStyle, -1)
                                                                    ' The next block also starts below the key, so the
                                                                    ' search continues to the right.
                                                                    Case -1
                                                                        If IntVal_SearchStart = IntVal_SearchMid Then
                                                                            IntVal_SearchStart = IntVal_SearchStart + 1
                                                                        Else
                                                                            IntVal_SearchStart = IntVal_SearchMid
                                                                        End If
                                                                    Case 0
                                                                        Select Case IntVal_KeyGetStyle(IntVal_Loop) And &HFFFF
                                                                            Case NSD_SEARCH_GET_STYLE.GET_LT
                                                                                ' The next block starts exactly at the key, so for
                                                                                ' GET_LT the answer is the current block's last
                                                                                ' record. The current block is re-read because the
                                                                                ' peek overwrote the holders.
                                                                                IntVal_KeyAddRecodeNo = IntVal_SSearchMid
                                                                                ReadSearchKeyRecodeManagement(ClsVal_SearchArgument, IntVal_SSearchMid, ClsData_RecodeSearchInfo, ClsData_RecodeKeyInfo, ClsData_RecodeInfo, True)
                                                                                IntVal_KeyAddStartNo = ClsData_RecodeSearchInfo.Int64_EndRecodeNo
                                                                            Case NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                                                                ' For GET_LT_EQUAL the equal key in the next block
                                                                                ' is a better answer, so the search keeps moving
                                                                                ' right.
                                                                                If IntVal_SearchStart = IntVal_SearchMid Then
                                                                                    IntVal_SearchStart = IntVal_SearchStart + 1
                                                                                Else
                                                                                    IntVal_SearchStart = IntVal_SearchMid
                                                                                End If
                                                                        End Select
                                                                    Case 1
                                                                        ' The next block starts above the key, so the
                                                                        ' current block's last record is the largest smaller
                                                                        ' key.
                                                                        IntVal_KeyAddRecodeNo = IntVal_SSearchMid
                                                                        ReadSearchKeyRecodeManagement(ClsVal_SearchArgument, IntVal_SSearchMid, ClsData_RecodeSearchInfo, ClsData_RecodeKeyInfo, ClsData_RecodeInfo, True)
                                                                        IntVal_KeyAddStartNo = ClsData_RecodeSearchInfo.Int64_EndRecodeNo
                                                                End Select
                                                            End If
                                                        Case 0, 1
                                                            '//下限は決まった
                                                            IntVal_KeyAddRecodeNo = IntVal_SSearchMid
                                                            GetInputSearchKeyData_Sub(ClsVal_SearchArgument, IntVal_KeyGetStyle, ClsData_RecodeSearchInfo.Int64_StartRecodeNo, ClsData_RecodeSearchInfo.Int64_EndRecodeNo, IntVal_KeyAddStartNo)
                                                    End Select
                                            End Select

                                        ' The block's lower key equals the search key, and equal
                                        ' keys may also continue into neighbouring blocks, so the
                                        ' branches below walk outward to the right block.
                                        Case 0
                                            '//見つかった
                                            Dim GetStyle_w As NSD_SEARCH_GET_STYLE

                                            GetStyle_w = IntVal_KeyGetStyle(IntVal_Loop) And CType(&HFFFF, NSD_SEARCH_GET_STYLE)
                                            ' A second style element carrying the GET_ALL_LARGE
                                            ' bit turns the handling of an exact hit into
                                            ' GET_LT_EQUAL, so the walk goes to the last equal
                                            ' key. Such an element survives only when the first
                                            ' style is GET_EQUAL.
                                            If IntVal_KeyGetStyle.GetUpperBound(0) >= (IntVal_Loop + 1) AndAlso (IntVal_KeyGetStyle(IntVal_Loop + 1) And NSD_SEARCH_GET_STYLE.GET_ALL_LARGE) <> 0 Then
                                                '下限が決まっている
                                                GetStyle_w = NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                            End If
                                            Select Case GetStyle_w
                                                Case NSD_SEARCH_GET_STYLE.GET_LT
                                                    ' For GET_LT the walk goes backward to the nearest
                                                    ' earlier block whose lower key is below the search
                                                    ' key, which holds the largest smaller key. If no
                                                    ' such block exists, IntVal_KeyAddRecodeNo keeps its
                                                    ' previous value.
                                                    For IntVal_CompeaLoop = IntVal_SSearchMid - 1 To 1 Step -1
                                                        If ReadSearchKeyRecodeManagement(ClsVal_SearchArgument, IntVal_CompeaLoop, ClsData_RecodeSearchInfo, ClsData_RecodeKeyInfo, ClsData_RecodeInfo, True) = False Then
                                                            BlnVal_FileErrorFlag = True
                                                            Exit Do
                                                        End If
                                                        Select Case SearchKeyCompea(ClsData_RecodeKeyInfo, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_KeyGetStyle, -1)
                                                            Case -1
                                                                '//検索キーよりは小さい
                                                                IntVal_KeyAddRecodeNo = IntVal_CompeaLoop
                                                                Exit For
                                                            Case 0
                                                        End Select
                                                    Next

                                                    ' The chosen block is re-read because the backward
                                                    ' walk left other data in the holders.
                                                    If ReadSearchKeyRecodeManagement(ClsVal_SearchArgument, IntVal_KeyAddRecodeNo, ClsData_RecodeSearchInfo, ClsData_RecodeKeyInfo, ClsData_RecodeInfo, True) = False Then
                                                        BlnVal_FileErrorFlag = True
                                                        Exit Do
                                                    End If

                                                    '//見つけましただー

                                                    GetInputSearchKeyData_Sub(ClsVal_SearchArgument, IntVal_KeyGetStyle, ClsData_RecodeSearchInfo.Int64_StartRecodeNo, ClsData_RecodeSearchInfo.Int64_EndRecodeNo, IntVal_KeyAddStartNo)
                                                Case NSD_SEARCH_GET_STYLE.GET_GT
                                                    ' For GET_GT the walk goes forward from this block
                                                    ' to the first block whose upper key is above the
                                                    ' search key.
                                                    IntVal_KeyAddRecodeNo = IntVal_SSearchMid
                                                    Dim SearchCompea As Integer
                                                    For IntVal_CompeaLoop = IntVal_SSearchMid To ClsData_ManagementInfo.Int64_SearchManagementRecodeCount
                                                        If ReadSearchKeyRecodeManagement(ClsVal_SearchArgument, IntVal_CompeaLoop, ClsData_RecodeSearchInfo, ClsData_RecodeKeyInfo, ClsData_RecodeInfo, True) = False Then
                                                            BlnVal_FileErrorFlag = True
                                                            Exit Do
                                                        End If
                                                        SearchCompea = SearchKeyCompea(ClsData_RecodeInfo, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_KeyGetStyle, -1)
                                                        If SearchCompea = 1 Then
                                                            IntVal_KeyAddRecodeNo = IntVal_CompeaLoop
                                                            Exit For
                                                        End If
                                                    Next
                                                    ' The chosen block is re-read before the
                                                    ' record-level search.
                                                    If ReadSearchKeyRecodeManagement(ClsVal_SearchArgument, IntVal_KeyAddRecodeNo, ClsData_RecodeSearchInfo, ClsData_RecodeKeyInfo, ClsData_RecodeInfo, True) = False Then
                                                        BlnVal_FileErrorFlag = True
                                                        Exit Do
                                                    End If

                                                    If GetInputSearchKeyData_Sub(ClsVal_SearchArgument, IntVal_KeyGetStyle, ClsData_RecodeSearchInfo.Int64_StartRecodeNo, ClsData_RecodeSearchInfo.Int64_EndRecodeNo, IntVal_KeyAddStartNo) = False Then
                                                        ' No block at or after this one holds a greater key, so the search ends.
                                                        IntVal_SearchStart = IntVal_SearchEnd + 1
                                                    End If
                                                Case NSD_SEARCH_GET_STYLE.GET_EQUAL, NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                                    ' For GET_EQUAL and GET_GT_EQUAL the walk goes
                                                    ' backward toward the earliest block that can hold
                                                    ' an equal key. That is a block whose lower key
                                                    ' equals the search key, or whose lower key is below
                                                    ' it while its upper key is at or above it. The walk
                                                    ' stops at the first block whose upper key is below
                                                    ' the search key.
                                                    IntVal_KeyAddRecodeNo = IntVal_SSearchMid
                                                    For IntVal_CompeaLoop = IntVal_SSearchMid - 1 To 1 Step -1
                                                        If ReadSearchKeyRecodeManagement(ClsVal_SearchArgument, IntVal_CompeaLoop, ClsData_RecodeSearchInfo, ClsData_RecodeKeyInfo, ClsData_RecodeInfo, True) = False Then
                                                            BlnVal_FileErrorFlag = True
                                                            Exit Do
                                                        End If
                                                        Select Case SearchKeyCompea(ClsData_RecodeKeyInfo, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_KeyGetStyle, -1)
                                                            Case -1
                                                                '//検索キーよりは小さい
                                                                Select Case SearchKeyCompea(ClsData_RecodeInfo, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_KeyGetStyle, -1)
                                                                    Case 0, 1
                                                                        IntVal_KeyAddRecodeNo = IntVal_CompeaLoop
                                                                    Case Else
                                                                        Exit For

                                                                End Select
                                                                Continue For

                                                            Case 0
                                                            Case Else
                                                                Continue For
                                                        End Select
                                                        ' This is reached only when the lower key equals the
                                                        ' search key, so this block may still hold the first
                                                        ' equal record.
                                                        IntVal_KeyAddRecodeNo = IntVal_CompeaLoop
                                                    Next
                                                    ' The earliest candidate block is re-read, and the
                                                    ' record-level search then finds its first equal
                                                    ' record.
                                                    If ReadSearchKeyRecodeManagement(ClsVal_SearchArgument, IntVal_KeyAddRecodeNo, ClsData_RecodeSearchInfo, ClsData_RecodeKeyInfo, ClsData_RecodeInfo, True) = False Then
                                                        BlnVal_FileErrorFlag = True
                                                        Exit Do
                                                    End If

                                                    GetInputSearchKeyData_Sub(ClsVal_SearchArgument, IntVal_KeyGetStyle, ClsData_RecodeSearchInfo.Int64_StartRecodeNo, ClsData_RecodeSearchInfo.Int64_EndRecodeNo, IntVal_KeyAddStartNo)
                                                Case NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                                    ' For GET_LT_EQUAL the walk goes forward while each
                                                    ' block's upper key still equals the search key. The
                                                    ' last such block holds the last equal record.
                                                    IntVal_KeyAddRecodeNo = IntVal_SSearchMid
                                                    Dim ComperaNo As Integer
                                                    For IntVal_CompeaLoop = IntVal_SSearchMid To ClsData_ManagementInfo.Int64_SearchManagementRecodeCount
                                                        If ReadSearchKeyRecodeManagement(ClsVal_SearchArgument, IntVal_CompeaLoop, ClsData_RecodeSearchInfo, ClsData_RecodeKeyInfo, ClsData_RecodeInfo, True) = False Then
                                                            BlnVal_FileErrorFlag = True
                                                            Exit Do
                                                        End If
                                                        ComperaNo = SearchKeyCompea(ClsData_RecodeInfo, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_KeyGetStyle, -1)
                                                        If ComperaNo <> 0 Then
                                                            Exit For
                                                        End If
                                                        IntVal_KeyAddRecodeNo = IntVal_CompeaLoop
                                                    Next
                                                    If ReadSearchKeyRecodeManagement(ClsVal_SearchArgument, IntVal_KeyAddRecodeNo, ClsData_RecodeSearchInfo, ClsData_RecodeKeyInfo, ClsData_RecodeInfo, True) = False Then
                                                        BlnVal_FileErrorFlag = True
                                                        Exit Do
                                                    End If

                                                    GetInputSearchKeyData_Sub(ClsVal_SearchArgument, IntVal_KeyGetStyle, ClsData_RecodeSearchInfo.Int64_StartRecodeNo, ClsData_RecodeSearchInfo.Int64_EndRecodeNo, IntVal_KeyAddStartNo)
                                                Case Else
                                                    Exit Select
                                            End Select

                                        ' The block's lower key is above the search key, so every
                                        ' record in it is larger.
                                        Case 1
                                            '//検索キーより大きい
                                            Select Case IntVal_KeyGetStyle(IntVal_Loop) And &HFFFF
                                                Case NSD_SEARCH_GET_STYLE.GET_EQUAL, NSD_SEARCH_GET_STYLE.GET_LT, NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                                    ' For these styles the answer lies in earlier
                                                    ' blocks, so the end bound moves down, by one when
                                                    ' it already equals the middle.
                                                    If IntVal_SearchEnd = IntVal_SearchMid Then
                                                        IntVal_SearchEnd = IntVal_SearchEnd - 1
                                                    Else
                                                        IntVal_SearchEnd = IntVal_SearchMid
                                                    End If

                                                Case NSD_SEARCH_GET_STYLE.GET_GT, NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                                    '//一致する可能性あり
                                                    If IntVal_SSearchMid = 1 Then
                                                        IntVal_KeyAddRecodeNo = IntVal_SSearchMid
                                                        IntVal_KeyAddStartNo = ClsData_RecodeSearchInfo.Int64_StartRecodeNo
                                                    Else
                                                        IntVal_KeyAddRecodeNo = IntVal_SSearchMid
                                                        ' Otherwise the previous block's upper key shows
                                                        ' whether the answer is there or at the start of
                                                        ' this block.
                                                        Dim IntVal_PrevRecodeNo As Long = IntVal_SSearchMid - 1
                                                        If ReadSearchKeyRecodeManagement(ClsVal_SearchArgument, IntVal_PrevRecodeNo, ClsData_RecodeSearchInfo, ClsData_RecodeKeyInfo, ClsData_RecodeInfo, True) = False Then
                                                            BlnVal_FileErrorFlag = True
                                                            Exit Do
                                                        End If
                                                        Select Case SearchKeyCompea(ClsData_RecodeInfo, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_KeyGetStyle, -1)
                                                            ' The previous block lies entirely below the key, so
                                                            ' this block's first record is the answer. The
                                                            ' current block is re-read because the peek
                                                            ' overwrote the holders.
                                                            Case -1
                                                                IntVal_KeyAddRecodeNo = IntVal_SSearchMid
                                                                ReadSearchKeyRecodeManagement(ClsVal_SearchArgument, IntVal_SSearchMid, ClsData_RecodeSearchInfo, ClsData_RecodeKeyInfo, ClsData_RecodeInfo, True)
                                                                IntVal_KeyAddStartNo = ClsData_RecodeSearchInfo.Int64_StartRecodeNo
                                                            Case 0
                                                                Select Case IntVal_KeyGetStyle(IntVal_Loop) And &HFFFF
                                                                    ' The previous block ends exactly at the key, so for
                                                                    ' GET_GT the first greater key is this block's first
                                                                    ' record.
                                                                    Case NSD_SEARCH_GET_STYLE.GET_GT
                                                                        IntVal_KeyAddRecodeNo = IntVal_SSearchMid
                                                                        ReadSearchKeyRecodeManagement(ClsVal_SearchArgument, IntVal_SSearchMid, ClsData_RecodeSearchInfo, ClsData_RecodeKeyInfo, ClsData_RecodeInfo, True)
                                                                        IntVal_KeyAddStartNo = ClsData_RecodeSearchInfo.Int64_StartRecodeNo
                                                                    Case NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                                                        ' For GET_GT_EQUAL the equal key sits in the
                                                                        ' previous block, so the search narrows toward it.
                                                                        If IntVal_SearchEnd = IntVal_SearchMid Then
                                                                            IntVal_SearchEnd = IntVal_SearchEnd - 1
                                                                        Else
                                                                            IntVal_SearchEnd = IntVal_SearchMid
                                                                        End If
                                                                End Select
                                                            Case 1
                                                                ' The previous block reaches above the key, so the
                                                                ' answer lies at or before it.
                                                                If IntVal_SearchEnd = IntVal_SearchMid Then
                                                                    IntVal_SearchEnd = IntVal_SearchEnd - 1
                                                                Else
                                                                    IntVal_SearchEnd = IntVal_SearchMid
                                                                End If
                                                        End Select
                                                    End If

                                            End Select

                                    End Select
                                Loop While BlnCheckFlag
                                ' A read failure ends the block search. The method then returns
                                ' False unless a hit was already recorded.
                                If BlnVal_FileErrorFlag = True Then Exit Do
                            Loop

                        ' The string and pattern styles are not binary-searched. Every block is
                        ' read in turn, and every record in it is tested.
                        Case NSD_SEARCH_GET_STYLE.GET_ANYSTRING_PARTIAL_SEARCH,
                             NSD_SEARCH_GET_STYLE.GET_ANYSTRING_SEARCH,
                             NSD_SEARCH_GET_STYLE.GET_REGULAR_EXPRESSION,
                             NSD_SEARCH_GET_STYLE.GET_REG_SELECT_MODEL_CODE,
                             NSD_SEARCH_GET_STYLE.GET_ANYSTRING_FORWARD_SEARCH

                            Dim SerachData As Long
                            Dim RecodeStart As Long
                            Dim RecodeSearchEnd As Long
                            Dim Loop_index As Integer
                            Dim BlnSarchFlag As Boolean
                            Loop_index = 1
                            RecodeStart = 0
                            RecodeSearchEnd = 0
                            SerachData = 0
                            BlnSarchFlag = False
                            ' STYLE_SMALL walks the blocks from first to last and STYLE_LARGE from
                            ' last to first. Any other value leaves both bounds at 0, so only
                            ' block number 0 is read.
                            Select Case IntVal_GetStyleLargeSmall
                                Case NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL
                                    RecodeStart = 1
                                    RecodeSearchEnd = ClsData_ManagementInfo.Int64_SearchManagementRecodeCount
                                Case NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_LARGE
                                    RecodeStart = ClsData_ManagementInfo.Int64_SearchManagementRecodeCount
                                    RecodeSearchEnd = 1
                                    Loop_index = -1
                            End Select
                            For IntVal_CompeaLoop = RecodeStart To RecodeSearchEnd Step Loop_index
                                ' Catches a stop raised in the record loop below, which has
                                ' already left that loop.
                                If BlnStopCheck = True Then Exit For

                                ' This branch reads block ranges with ReadWrite_SearchRecodeData
                                ' on SearchFileNoS. A failed read leaves through Exit Try and
                                ' returns False.
                                If ReadWrite_SearchRecodeData(NSD_FILE_READ_WRITE.FILE_READ, ClsVal_SearchArgument.FileInfo.SearchFileNoS, IntVal_CompeaLoop, ClsData_RecodeSearchInfo, True) = False Then
                                    BlnVal_FileErrorFlag = True
                                    Exit Try
                                End If

                                ' Records inside a block are always scanned in ascending order,
                                ' even when the blocks are walked from last to first.
                                For SerachData = ClsData_RecodeSearchInfo.Int64_StartRecodeNo To ClsData_RecodeSearchInfo.Int64_EndRecodeNo
                                    Dim ClsData_StopInfo As NSD_SEARCH_ONE_DATA_CHECK_INFO
                                    ClsData_StopInfo = New NSD_SEARCH_ONE_DATA_CHECK_INFO
                                    With ClsData_StopInfo
                                        ' Unlike in the binary search, the event info carries the
                                        ' block's record range and the block number, so a handler
                                        ' can follow progress.
                                        .Int64_StartNo1 = ClsData_RecodeSearchInfo.Int64_StartRecodeNo
                                        .Int64_EndNo1 = ClsData_RecodeSearchInfo.Int64_EndRecodeNo
                                        .Int64_Value1 = IntVal_CompeaLoop
                                    End With
                                    RaiseEvent SearchOneDataCheck(Me, ClsData_StopInfo)
                                    BlnStopCheck = ClsData_StopInfo.Bln_Stop
                                    If BlnStopCheck = True Then Exit For
                                    Dim ClsData_KeyInfo As NSD_DATA_SearchKeyInfo

                                    ClsData_KeyInfo = New NSD_DATA_SearchKeyInfo
                                    ' Reads the key at this record; a failed read returns False.
                                    If ReadSearchKeyTable(ClsVal_SearchArgument, SerachData, ClsData_KeyInfo, True) = False Then
                                        BlnVal_FileErrorFlag = True
                                        Exit Try
                                    End If

                                    Dim TmpBlnResult As Boolean
                                    ' The test uses the caller's original style array, not the
                                    ' truncated copy.
                                    TmpBlnResult = SearchKeySpecialCompea(ClsData_KeyInfo, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_GetStyle, -1)
                                    ' A SearchEndKey, when present, adds a filter: the first field
                                    ' of the record's key must start with the first field of
                                    ' SearchEndKey. String.StartsWith(String) compares using the
                                    ' current culture.
                                    If TmpBlnResult = True AndAlso ClsVal_SearchArgument.SearchEndKey IsNot Nothing Then
                                        Dim str As String = ClsData_KeyInfo.Obj_Data(0).ToString()
                                        Dim str_sar As String = ClsVal_SearchArgument.SearchEndKey.Obj_Data(0).ToString
                                        TmpBlnResult = str.StartsWith(str_sar)

                                    End If

                                    If TmpBlnResult = True Then
                                        ' The first matching record ends both loops, so
                                        ' STYLE_SMALL yields the earliest match and STYLE_LARGE
                                        ' the match in the highest block that has one.
                                        IntVal_KeyAddRecodeNo = IntVal_CompeaLoop
                                        IntVal_KeyAddStartNo = SerachData
                                        BlnSarchFlag = True

                                        Exit For
                                    End If
                                Next
                                If BlnSarchFlag = True Then Exit For
                            Next

                    End Select

                    ' A result is built only when a record number was chosen. Otherwise
                    ' ObjRef_SearchKeyInfo is left unchanged and the method returns False.
                    If IntVal_KeyAddStartNo <> 0 Then
                        Dim ClsData_KeyAddInfo As NSD_DATA_SearchKeyInfo
                        ClsData_KeyAddInfo = New NSD_DATA_SearchKeyInfo
                        ' The key is fetched using ClsVal_SearchArgument.SearchInfoNo, not the
                        ' IntVal_SearchInfoNo used for the management read. A failed fetch returns
                        ' False.
                        If GetSearchKeyData(ClsVal_SearchArgument.FileInfo, ClsVal_SearchInfo, ClsVal_SearchArgument.SearchInfoNo, IntVal_KeyAddStartNo, ClsData_KeyAddInfo) = False Then Exit Try
                        ' The block number and record number are stored on the result, so the
                        ' caller gets both the key and its position in the index.
                        ClsData_KeyAddInfo.Int64_SSearchRecodeNo = IntVal_KeyAddRecodeNo
                        ClsData_KeyAddInfo.Int64_SearchKeyRecodeNo = IntVal_KeyAddStartNo
                        ObjRef_SearchKeyInfo = ClsData_KeyAddInfo
                        GetInputSearchKeyOneData = True
                    End If

                Catch ex As Exception
                    ' The exception is not rethrown. The error number is set and the method
                    ' returns False unless a result was already stored.
                    SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_INPUT_SEARCH_KEY_ONE_DATA1)
                Finally
                    If BlnVal_SkipOpen = False Then
                        ' This runs on every exit from the inner Try, including the early return
                        ' for an empty index.
                        CloseSearchFileAll(.FileInfo)
                    End If
                End Try
            End With

        Catch ex As Exception
            ' Exceptions from opening the files land here and are not rethrown either.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_INPUT_SEARCH_KEY_ONE_DATA)
        Finally
            If BlnVal_SkipOpen = False Then
                CloseFile_Management()
            End If
        End Try

    End Function
    '*****************************************************************************************************
    '*    ファイルからデータを獲得(検索キーから)(Sub)
    '*****************************************************************************************************
    Private Function GetInputSearchKeyData_Sub(ByVal ClsVal_SearchArgument As NSD_SEARCH_ARGUMENT_INFO, ByVal IntVal_GetStyle() As NSD_SEARCH_GET_STYLE, ByVal IntVal_StartRecodeNo As Long, ByVal IntVal_EndRecodeNo As Long, ByRef IntRef_SearchKeyRecodeNo As Long) As Boolean
        ' The method returns True only from its Finally block, and only when a candidate record
        ' was chosen.
        GetInputSearchKeyData_Sub = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        ' This variable holds the chosen key-table record, and 0 means none, so a record numbered
        ' 0 cannot be reported.
        Dim IntVal_KeyAddRecodeNo As Long = 0

        Try
            Dim IntVal_Loop As Long
            Dim IntVal_SearchMid As Long
            Dim IntVal_SearchEnd As Long
            Dim IntVal_SearchStart As Long
            Dim IntVal_SearchKeyRecodeNo As Long
            Dim ClsData_RecodeInfo As NSD_DATA_SearchKeyInfo

            IntVal_Loop = 0
            ' The range holds key-table record numbers, inclusive, used directly with no 0-based
            ' offset as the block search uses.
            IntVal_SearchStart = IntVal_StartRecodeNo
            IntVal_SearchEnd = IntVal_EndRecodeNo
            IntVal_SearchMid = 0
            IntVal_SearchKeyRecodeNo = 0

            ClsData_RecodeInfo = New NSD_DATA_SearchKeyInfo
            Dim IntVar_pos As Integer = 0
            ' The caller's variable is cleared first, so a miss leaves it at 0.
            ' GetInputSearchKeyOneData relies on this when it tests IntVal_KeyAddStartNo.
            IntRef_SearchKeyRecodeNo = 0

            Dim BlnSearchFlag As Boolean = False
            Do Until IntVal_SearchStart > IntVal_SearchEnd
                ' As in the block search, a one-record range is probed once, and a second pass
                ' over it exits.
                If IntVal_SearchStart = IntVal_SearchEnd Then
                    If BlnSearchFlag = True Then Exit Do
                    BlnSearchFlag = True
                End If

                ' Rounds like the block search. For example, records 10..13 give 11.5, so record
                ' 12 is probed.
                IntVal_SearchMid = CType(((IntVal_SearchEnd + IntVal_SearchStart) / 2), Long)
                IntVal_SearchKeyRecodeNo = IntVal_SearchMid
                ' A failed read just ends the loop, and any candidate chosen so far is still
                ' returned.
                If ReadSearchKeyTable(ClsVal_SearchArgument, IntVal_SearchKeyRecodeNo, ClsData_RecodeInfo, True) = False Then Exit Do


                ' Compares this record's key with SearchStartKey, giving -1, 0 or 1.
                Select Case SearchKeyCompea(ClsData_RecodeInfo, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_GetStyle, -1)
                    Case -1

                        Select Case IntVal_GetStyle(IntVar_pos) And &HFFFF
                            Case NSD_SEARCH_GET_STYLE.GET_EQUAL, NSD_SEARCH_GET_STYLE.GET_GT_EQUAL, NSD_SEARCH_GET_STYLE.GET_GT
                                '//検索キーよりは小さい
                                If IntVal_SearchStart = IntVal_SearchMid Then
                                    IntVal_SearchStart = IntVal_SearchStart + 1
                                Else
                                    IntVal_SearchStart = IntVal_SearchMid
                                End If

                            Case NSD_SEARCH_GET_STYLE.GET_LT, NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                '//一致する可能性あり
                                IntVal_KeyAddRecodeNo = IntVal_SearchMid
                                For IntVal_Loop = (IntVal_SearchMid + 1) To IntVal_SearchEnd
                                    If ReadSearchKeyTable(ClsVal_SearchArgument, IntVal_Loop, ClsData_RecodeInfo, True) = False Then Exit Do
                                    Select Case SearchKeyCompea(ClsData_RecodeInfo, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_GetStyle, -1)
                                        Case -1
                                            ' Still smaller: this record becomes the candidate and
                                            ' the scan goes on.
                                            IntVal_KeyAddRecodeNo = IntVal_Loop
                                            Continue For

                                        Case 0
                                            Select Case IntVal_GetStyle(IntVar_pos) And &HFFFF
                                                Case NSD_SEARCH_GET_STYLE.GET_LT
                                                    ' For GET_LT an equal key ends the scan, and the
                                                    ' candidate stays the last smaller record.
                                                    Exit Do
                                                ' For GET_LT_EQUAL control falls through to the
                                                ' assignment below, so equal records are taken as
                                                ' well.
                                                Case NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                                Case Else
                                                    Continue For
                                            End Select
                                            IntVal_KeyAddRecodeNo = IntVal_Loop

                                        Case Else
                                            ' A larger key ends the scan.
                                            Exit Do
                                    End Select

                                Next
                                ' The forward scan settles the answer, so the binary search stops.
                                Exit Do

                        End Select

                    Case 0

                        Dim GetStyle_w As NSD_SEARCH_GET_STYLE
                        GetStyle_w = IntVal_GetStyle(IntVar_pos) And CType(&HFFFF, NSD_SEARCH_GET_STYLE)
                        ' A following style element with the GET_ALL_LARGE bit turns an exact hit
                        ' into GET_LT_EQUAL, so the last equal record is chosen.
                        If IntVal_GetStyle.GetUpperBound(0) >= (IntVar_pos + 1) AndAlso (IntVal_GetStyle(IntVar_pos + 1) And NSD_SEARCH_GET_STYLE.GET_ALL_LARGE) <> 0 Then
                            '下限が決まっている
                            GetStyle_w = NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                        End If

                        Select Case GetStyle_w
                            Case NSD_SEARCH_GET_STYLE.GET_EQUAL, NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                '//これじゃなくて，あるかもしれない
                                IntVal_KeyAddRecodeNo = IntVal_SearchMid
                                For IntVal_Loop = (IntVal_SearchMid - 1) To IntVal_SearchStart Step -1
                                    If ReadSearchKeyTable(ClsVal_SearchArgument, IntVal_Loop, ClsData_RecodeInfo, True) = False Then Exit Do
                                    Select Case SearchKeyCompea(ClsData_RecodeInfo, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_GetStyle, -1)
                                        Case 0
                                            IntVal_KeyAddRecodeNo = IntVal_Loop
                                        Case Else
                                            Exit Do
                                    End Select
                                Next
                                Exit Do
                            Case NSD_SEARCH_GET_STYLE.GET_LT_EQUAL

                                '//これじゃなくて，あるかもしれない
                                IntVal_KeyAddRecodeNo = IntVal_SearchMid
                                For IntVal_Loop = (IntVal_SearchMid + 1) To IntVal_SearchEnd
                                    If ReadSearchKeyTable(ClsVal_SearchArgument, IntVal_Loop, ClsData_RecodeInfo, True) = False Then Exit Do
                                    Dim ComperaNo As Integer
                                    ComperaNo = SearchKeyCompea(ClsData_RecodeInfo, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_GetStyle, -1)
                                    If ComperaNo <> 0 Then
                                        Exit Do
                                    End If
                                    IntVal_KeyAddRecodeNo = IntVal_Loop

                                Next
                                Exit Do
                            Case NSD_SEARCH_GET_STYLE.GET_LT
                                ' For GET_LT an equal record is not an answer. The top bound drops
                                ' by one and the search probes again until a smaller record is
                                ' hit. For example, records 1..3 with record 2 equal give end 2,
                                ' then middle 2 again, then end 1, then record 1 is probed.
                                IntVal_SearchEnd = IntVal_SearchEnd - 1
                                Continue Do
                            Case NSD_SEARCH_GET_STYLE.GET_GT
                                ' For GET_GT the answer lies after an equal record, so the start
                                ' bound moves up.
                                If IntVal_SearchStart = IntVal_SearchMid Then
                                    IntVal_SearchStart = IntVal_SearchStart + 1
                                Else
                                    IntVal_SearchStart = IntVal_SearchMid
                                End If
                            Case Else
                                Exit Select
                        End Select


                    Case 1

                        Select Case IntVal_GetStyle(IntVar_pos) And &HFFFF
                            Case NSD_SEARCH_GET_STYLE.GET_EQUAL, NSD_SEARCH_GET_STYLE.GET_LT, NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                ' For these styles a larger record means the answer is earlier, so
                                ' the end bound moves down.
                                If IntVal_SearchEnd = IntVal_SearchMid Then
                                    IntVal_SearchEnd = IntVal_SearchEnd - 1
                                Else
                                    IntVal_SearchEnd = IntVal_SearchMid
                                End If

                            Case NSD_SEARCH_GET_STYLE.GET_GT_EQUAL, NSD_SEARCH_GET_STYLE.GET_GT

                                '//検索キーより大きい
                                '//一致する可能性あり
                                IntVal_KeyAddRecodeNo = IntVal_SearchMid
                                For IntVal_Loop = (IntVal_SearchMid - 1) To IntVal_SearchStart Step -1
                                    If ReadSearchKeyTable(ClsVal_SearchArgument, IntVal_Loop, ClsData_RecodeInfo, True) = False Then Exit Do
                                    Select Case SearchKeyCompea(ClsData_RecodeInfo, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_GetStyle, -1)
                                        Case -1
                                            ' A smaller key ends the scan, and the candidate stays
                                            ' the first qualifying record.
                                            Exit Do
                                        Case 0
                                            Select Case IntVal_GetStyle(IntVar_pos) And &HFFFF
                                                Case NSD_SEARCH_GET_STYLE.GET_GT
                                                    ' For GET_GT an equal key is not an answer, so the
                                                    ' scan stops.
                                                    Exit Do
                                                ' For GET_GT_EQUAL an equal key qualifies, so
                                                ' control falls to the assignment below and the scan
                                                ' continues.
                                                Case NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                                Case Else
                                                    Continue For
                                            End Select
                                            IntVal_KeyAddRecodeNo = IntVal_Loop
                                            Continue For

                                        ' An earlier record that is still larger falls through to
                                        ' the assignment below and becomes the new candidate.
                                        Case 1
                                        Case Else
                                            Continue For
                                    End Select
                                    IntVal_KeyAddRecodeNo = IntVal_Loop
                                Next
                                Exit Do
                        End Select

                End Select


            Loop


        Catch ex As Exception
            ' The error number is set, but the Finally below still hands back any candidate chosen
            ' before the exception.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_INPUT_SEARCH_KEY_ONE_DATA2)
        Finally
            ' Runs on every exit. Only here are the caller's record number and the True result
            ' written.
            If IntVal_KeyAddRecodeNo <> 0 Then
                IntRef_SearchKeyRecodeNo = IntVal_KeyAddRecodeNo
                GetInputSearchKeyData_Sub = True
            End If
        End Try

    End Function

End Class

' Collects entries of a search key table that lie after or before a given entry, and steps from
' one entry to its immediate neighbour. The table is reached through search management records,
' each giving a start and end key table number. Every walk first reads the management info stored
' at search info number plus one, then the management record named by the entry's
' Int64_SSearchRecodeNo, then key table entries inside that record's range. Each returned entry is
' stamped with its management record number and its key table number, the fields
' GetBeforeSearchKeyData and GetAfterSearchKeyData read back, so the result of one call can seed
' the next. Every method resets the error number to ERR_SUCCESS, opens the search files it needs,
' closes them in a Finally block, and records a method-specific error number when it catches an
' exception.
Option Explicit On

Partial Public Class NSDDataFile
    Implements System.IDisposable

    ''' <summary>
    ''' 検索キーテーブルの情報をバリュー値にもつ対象の次のデータを取得します
    ''' </summary>
    ''' <param name="ClsVal_SearchArgument">検索するデータを指定します</param>
    ''' <param name="IntVal_GetStyle">開始検索キー値と終了検索キー内容をどのように判断して取り出した検索キーテーブル情報を返すかのスタイルを指定します</param>
    ''' <param name="ClsVal_SearchInfo">検索情報を指定します</param>
    ''' <param name="IntVal_SearchInfoNo">検索情報の設定番号を指定します</param>
    ''' <param name="ObjVal_StdSearchKeyInfo">検索指定の検索キー情報を指定します。戻り値のデータ値はこのデータから次の検索値を取り出します。</param>
    ''' <param name="ObjRef_SearchKeyInfo">検索された検索キーテーブルの情報を返します</param>
    ''' <param name="IntVal_MaxCount">取得する最大件数を指定します。</param>
    ''' <param name="IntVal_GetBeforeAfterStyle">
    ''' 検索キー値一致データがセットされる配列の状態を返すかの設定を行います。
    ''' 検索指定の検索キー内容が完全一致した時に有効で、指定がなかった場合は一致したデータまで含む範囲のデータを返します
    ''' </param>
    ''' <param name="IntVal_GetStyleLargeSmall">開始検索キー値と終了検索キー内容をどのように判断して取り出した検索キーテーブル情報を返すかのスタイルを指定します</param>
    ''' <returns>取得デ→取得成功</returns>
    ''' <remarks>開始検索キー内容と終了検索キー内容は、検索キーテーブルにセットされているファイルレコードNoの値で判断されます</remarks>
    Public Function GetInputSearchKeyNextData(ByVal ClsVal_SearchArgument As NSD_SEARCH_ARGUMENT_INFO, ByVal IntVal_GetStyle As NSD_SEARCH_GET_STYLE(), ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO, ByVal IntVal_SearchInfoNo As Integer, ByVal ObjVal_StdSearchKeyInfo As NSD_DATA_SearchKeyInfo, ByRef ObjRef_SearchKeyInfo() As NSD_DATA_SearchKeyInfo, Optional ByVal IntVal_MaxCount As Integer = 0, Optional ByVal IntVal_GetBeforeAfterStyle As NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE = NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_DATA_INCLUDES, Optional ByVal IntVal_GetStyleLargeSmall As NSD_SEARCH_GET_STYLE_LARGE_SAMLL = NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL) As Boolean
        ' Stays False on every early exit; only the success path at endPoint sets True, and a
        ' failed read or a caught exception leaves it False.
        GetInputSearchKeyNextData = False

        ' Cleared first, so any error number left afterwards comes from this call; the two Catch
        ' blocks overwrite it with their own codes.
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        ' If OpenFile_Management returns False, the Exit Function inside this Try still runs the
        ' outer Finally, so CloseFile_Management is called in that case as well.
        Try
            'ファイルプロテクト
            If OpenFile_Management() = False Then Exit Function

            '検索Argumentの作成
            Dim ClsLoc_SearchArgument As NSD_SEARCH_ARGUMENT_INFO
            ' The inner Finally closes files through this local, so it must be assigned before
            ' OpenSearchFileAll runs.
            ClsLoc_SearchArgument = ClsVal_SearchArgument

            ' The search files opened here are released by CloseSearchFileAll in the inner
            ' Finally, which runs on every exit from the nested Try.
            OpenSearchFileAll(ClsLoc_SearchArgument.FileInfo, ClsVal_SearchInfo)

            Try
                ' The management info is read from record IntVal_SearchInfoNo + 1, so search info
                ' 0 uses record 1; its Int64_SearchManagementRecodeCount bounds the forward walks
                ' below.
                Dim ClsLoc_SearchManagementInfo As New NSD_DATA_SearchManagementInfo
                '検索管理情報を取得します
                ReadWrite_SearchManagement(NSD_FILE_READ_WRITE.FILE_READ, ClsLoc_SearchArgument.FileInfo.SearchManagementFileNo, CType(IntVal_SearchInfoNo + 1, NSD_FILE_MANAGEMENT_RECODE_INFO), ClsLoc_SearchManagementInfo)

                ' Used as the For step of the key table walk: 1 walks upward, and -1 walks
                ' downward for the before styles.
                Dim IntLoc_DirectionKind As Integer
                Dim IntLoc_StyleIndex As Integer
                Dim Int64_SearchManagementRecodeNo_Now As Int64
                Dim ClsLoc_SearchRecodeInfo As NSD_DATA_SearchRecodeInfo
                Dim FlgLoc_DataGetStart As Boolean
                ' Set True only when a record or key table read fails; at endPoint it turns the
                ' result into False.
                Dim FlgLoc_DataGetEnd As Boolean
                ' Lets the special path leave both nested For loops once the add routine reports
                ' completion.
                Dim FlgLoc_GetEnd As Boolean
                Dim Int64_ChangeTemp As Int64
                Dim Int64_SearchRecodeNo_Now As Int64
                Dim ClsLoc_SearchKeyInfo As NSD_DATA_SearchKeyInfo
                ' Under CALL_DATA_NOT_DATA_INCLUDES this holds the first matching entry, which is
                ' withheld from the list and used at endPoint only when nothing else was added.
                Dim ClsLoc_SearchKeyInfo_Nothing As NSD_DATA_SearchKeyInfo
                Dim Int64_SearchRecodeNo_Start As Int64
                ' Result of the special comparison for one entry, narrowed further by the end key
                ' prefix test.
                Dim FLgLoc_CmpDataFind As Boolean
                Dim Int64_SearchKeyTableNo_Start As Int64
                Dim FlgLoc_SearchEnd As Boolean
                Dim FlgLoc_BeforeAfterDataSet As Boolean

                Int64_SearchManagementRecodeNo_Now = 0
                ClsLoc_SearchRecodeInfo = New NSD_DATA_SearchRecodeInfo
                FlgLoc_DataGetStart = False
                FlgLoc_DataGetEnd = False
                FlgLoc_SearchEnd = False
                Int64_SearchRecodeNo_Now = 0
                Int64_ChangeTemp = 0
                ' The walk starts at the management record that holds the given entry, so
                ' ObjVal_StdSearchKeyInfo must carry both that record number and its key table
                ' number.
                Int64_SearchManagementRecodeNo_Now = ObjVal_StdSearchKeyInfo.Int64_SSearchRecodeNo
                ClsLoc_SearchKeyInfo_Nothing = Nothing
                FlgLoc_BeforeAfterDataSet = False

                '検索キーのセットスタイルの取り出し
                IntLoc_DirectionKind = 1
                ' Only element 0 of IntVal_GetStyle chooses the style in this method; the whole
                ' array is still passed on to the comparison functions.
                IntLoc_StyleIndex = 0

                ' Only the low 16 bits of the style value are compared. The first group walks with
                ' SearchKeyCompea, the second jumps to the special comparison path, and any other
                ' value goes straight to endPoint, which returns True without reading any record.
                Select Case CInt(IntVal_GetStyle(IntLoc_StyleIndex)) And &HFFFF
                    Case NSD_SEARCH_GET_STYLE.STYLE_IDENTIFY_SAME_DATA, NSD_SEARCH_GET_STYLE.STYLE_IDENTIFY_DATA_BEFORE, _
                         NSD_SEARCH_GET_STYLE.STYLE_IDENTIFY_DATA_AFTER, NSD_SEARCH_GET_STYLE.STYLE_CONTAINS_DATA_NO_CONTAINS, _
                         NSD_SEARCH_GET_STYLE.STYLE_NO_CONTAINS_DATA_CONTAINS_AFTER

                        ' The before styles walk key table numbers downward, so the For step in
                        ' the loop below becomes -1.
                        Select Case CInt(IntVal_GetStyle(IntLoc_StyleIndex)) And &HFFFF
                            Case NSD_SEARCH_GET_STYLE.STYLE_IDENTIFY_DATA_BEFORE, NSD_SEARCH_GET_STYLE.STYLE_CONTAINS_DATA_NO_CONTAINS
                                '一致データより前のデータを取り出すならデクリメントします
                                IntLoc_DirectionKind = -1
                        End Select

                        '検索管理での読み込み位置をセットします
                        Do
                            ' Reads this management record's start and end key table numbers; a
                            ' failed read ends the search and the method returns False.
                            If ReadWrite_SearchRecodeData(NSD_FILE_READ_WRITE.FILE_READ, ClsVal_SearchArgument.FileInfo.SearchFileNoS, Int64_SearchManagementRecodeNo_Now, ClsLoc_SearchRecodeInfo, True) = False Then
                                FlgLoc_DataGetEnd = True
                                GoTo endPoint
                            End If

                            '検索キーのレコードNoが一致するレコードを捜します
                            If FlgLoc_DataGetStart = False Then
                                ' On the first management record the given entry becomes one bound
                                ' of the range: after styles start from it and before styles end
                                ' at it, one number further in under CALL_DATA_NOT_INCLUDES.
                                ' Example: for a record covering 10..20 and given entry 15, an
                                ' after style with CALL_DATA_NOT_INCLUDES gives 16..20.
                                Select Case CInt(IntVal_GetStyle(IntLoc_StyleIndex)) And &HFFFF

                                    Case NSD_SEARCH_GET_STYLE.STYLE_IDENTIFY_SAME_DATA, NSD_SEARCH_GET_STYLE.STYLE_IDENTIFY_DATA_AFTER, NSD_SEARCH_GET_STYLE.STYLE_NO_CONTAINS_DATA_CONTAINS_AFTER
                                        Select Case IntVal_GetBeforeAfterStyle
                                            Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_INCLUDES, NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_DATA_INCLUDES
                                                '指定一致データをセットするなら
                                                ClsLoc_SearchRecodeInfo.Int64_StartRecodeNo = ObjVal_StdSearchKeyInfo.Int64_SearchKeyRecodeNo

                                            Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_INCLUDES
                                                '指定一致データ以降のデータをセットするなら
                                                ClsLoc_SearchRecodeInfo.Int64_StartRecodeNo = ObjVal_StdSearchKeyInfo.Int64_SearchKeyRecodeNo + 1
                                        End Select

                                    Case NSD_SEARCH_GET_STYLE.STYLE_IDENTIFY_DATA_BEFORE, NSD_SEARCH_GET_STYLE.STYLE_CONTAINS_DATA_NO_CONTAINS
                                        Select Case IntVal_GetBeforeAfterStyle
                                            Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_INCLUDES, NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_DATA_INCLUDES
                                                '指定一致データをセットするなら
                                                ClsLoc_SearchRecodeInfo.Int64_EndRecodeNo = ObjVal_StdSearchKeyInfo.Int64_SearchKeyRecodeNo

                                            Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_INCLUDES
                                                '指定一致データ以前のデータをセットするなら
                                                ClsLoc_SearchRecodeInfo.Int64_EndRecodeNo = ObjVal_StdSearchKeyInfo.Int64_SearchKeyRecodeNo - 1
                                        End Select
                                End Select

                                ' Later management records keep the start and end numbers read
                                ' from the file.
                                FlgLoc_DataGetStart = True
                            End If

                            ' The swap runs for every record, not just the first, so a before walk
                            ' always goes from the larger number down. Example: for record 10..20
                            ' and given entry 15, STYLE_IDENTIFY_DATA_BEFORE with
                            ' CALL_DATA_INCLUDES sets the end to 15, and swapping gives 15 down to
                            ' 10.
                            Select Case CInt(IntVal_GetStyle(IntLoc_StyleIndex)) And &HFFFF
                                Case NSD_SEARCH_GET_STYLE.STYLE_IDENTIFY_DATA_BEFORE, NSD_SEARCH_GET_STYLE.STYLE_CONTAINS_DATA_NO_CONTAINS
                                    '大きい方の検索キーテーブルNOは終了インデックスにセットされるので入れ替えます
                                    Int64_ChangeTemp = ClsLoc_SearchRecodeInfo.Int64_EndRecodeNo
                                    ClsLoc_SearchRecodeInfo.Int64_EndRecodeNo = ClsLoc_SearchRecodeInfo.Int64_StartRecodeNo
                                    ClsLoc_SearchRecodeInfo.Int64_StartRecodeNo = Int64_ChangeTemp
                            End Select

                            ' When the start is above the end for step 1, or below it for step -1,
                            ' the body does not run and the walk moves to the next management
                            ' record. Example: given entry 20 in record 10..20, an after style
                            ' with CALL_DATA_NOT_INCLUDES gives 21..20, so nothing is read from
                            ' this record.
                            For Int64_SearchRecodeNo_Now = ClsLoc_SearchRecodeInfo.Int64_StartRecodeNo To ClsLoc_SearchRecodeInfo.Int64_EndRecodeNo Step IntLoc_DirectionKind
                                '検索キーテーブルの情報を取得します
                                ClsLoc_SearchKeyInfo = New NSD_DATA_SearchKeyInfo
                                ' A failed key table read marks the search as failed and jumps to
                                ' endPoint, so the method returns False.
                                If ReadSearchKeyTable(ClsVal_SearchArgument, Int64_SearchRecodeNo_Now, ClsLoc_SearchKeyInfo, True) = False Then
                                    FlgLoc_DataGetEnd = True
                                    GoTo endPoint
                                End If

                                ' Reset for each entry, so a stop decision is made from this
                                ' entry's comparison alone.
                                FlgLoc_SearchEnd = False
                                ' The walk stops at the first entry whose comparison result the
                                ' style does not accept. A result of -1 continues only the before
                                ' styles. A result of 0 continues STYLE_IDENTIFY_SAME_DATA,
                                ' STYLE_CONTAINS_DATA_NO_CONTAINS and
                                ' STYLE_NO_CONTAINS_DATA_CONTAINS_AFTER. Any other result
                                ' continues only STYLE_IDENTIFY_DATA_AFTER and
                                ' STYLE_NO_CONTAINS_DATA_CONTAINS_AFTER.
                                Select Case SearchKeyCompea(ClsLoc_SearchKeyInfo, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_GetStyle, -1)
                                    Case -1
                                        Select Case CInt(IntVal_GetStyle(IntLoc_StyleIndex)) And &HFFFF
                                            Case NSD_SEARCH_GET_STYLE.STYLE_IDENTIFY_DATA_BEFORE, NSD_SEARCH_GET_STYLE.STYLE_CONTAINS_DATA_NO_CONTAINS

                                            Case Else
                                                FlgLoc_SearchEnd = True
                                        End Select

                                    Case 0
                                        Select Case CInt(IntVal_GetStyle(IntLoc_StyleIndex)) And &HFFFF
                                            Case NSD_SEARCH_GET_STYLE.STYLE_IDENTIFY_SAME_DATA, NSD_SEARCH_GET_STYLE.STYLE_CONTAINS_DATA_NO_CONTAINS, _
                                                 NSD_SEARCH_GET_STYLE.STYLE_NO_CONTAINS_DATA_CONTAINS_AFTER

                                            Case Else
                                                FlgLoc_SearchEnd = True
                                        End Select

                                    Case Else
                                        Select Case CInt(IntVal_GetStyle(IntLoc_StyleIndex)) And &HFFFF
                                            Case NSD_SEARCH_GET_STYLE.STYLE_IDENTIFY_DATA_AFTER, NSD_SEARCH_GET_STYLE.STYLE_NO_CONTAINS_DATA_CONTAINS_AFTER
                                            Case Else
                                                FlgLoc_SearchEnd = True
                                        End Select

                                End Select

                                ' Stopping also skips the remaining management records, because
                                ' endPoint lies after both loops.
                                If FlgLoc_SearchEnd = True Then
                                    GoTo endPoint
                                End If

                                'キーコードデータをセットします
                                With ClsLoc_SearchKeyInfo
                                    ' Both numbers are stamped on the entry so it can be handed to
                                    ' GetBeforeSearchKeyData, GetAfterSearchKeyData or another
                                    ' call of this method as a starting point.
                                    .Int64_SearchKeyRecodeNo = Int64_SearchRecodeNo_Now
                                    .Int64_SSearchRecodeNo = Int64_SearchManagementRecodeNo_Now
                                End With

                                ' Under CALL_DATA_NOT_DATA_INCLUDES the first accepted entry is
                                ' held back instead of being added; every later entry is added as
                                ' usual.
                                Select Case IntVal_GetBeforeAfterStyle
                                    Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_INCLUDES, NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_INCLUDES
                                        FlgLoc_BeforeAfterDataSet = False
                                    Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_DATA_INCLUDES
                                        If ClsLoc_SearchKeyInfo_Nothing Is Nothing = True Then
                                            ClsLoc_SearchKeyInfo_Nothing = New NSD_DATA_SearchKeyInfo
                                            ' The held entry is the same object as the current
                                            ' entry; each key table number gets a newly created
                                            ' entry, so the held one is not overwritten later.
                                            ClsLoc_SearchKeyInfo_Nothing = ClsLoc_SearchKeyInfo
                                            FlgLoc_BeforeAfterDataSet = True
                                        Else
                                            FlgLoc_BeforeAfterDataSet = False
                                        End If
                                End Select

                                'データのセットを行います
                                If FlgLoc_BeforeAfterDataSet = False Then
                                    ' IntVal_MaxCount is passed through; a True return from the
                                    ' add routine ends the whole search as a success.
                                    If GetInputSearchKeyData_AddList_SearchKeyInfo(ObjRef_SearchKeyInfo, ClsLoc_SearchKeyInfo, IntVal_MaxCount) = True Then
                                        'データの取り込みが終了
                                        GoTo endPoint
                                    End If
                                End If
                            Next

                            ' After the last entry of a record, after styles move to the next
                            ' management record while the current number is below the count, and
                            ' before styles move to the previous one until it reaches 0. Example:
                            ' with count 3, an after walk ends after record 3, and a before walk
                            ' ends after record 1.
                            Select Case CInt(IntVal_GetStyle(IntLoc_StyleIndex)) And &HFFFF
                                Case NSD_SEARCH_GET_STYLE.STYLE_IDENTIFY_SAME_DATA, NSD_SEARCH_GET_STYLE.STYLE_IDENTIFY_DATA_AFTER, NSD_SEARCH_GET_STYLE.STYLE_NO_CONTAINS_DATA_CONTAINS_AFTER
                                    '次の管理レコードデータを検査します
                                    If ClsLoc_SearchManagementInfo.Int64_SearchManagementRecodeCount > Int64_SearchManagementRecodeNo_Now = True Then
                                        '次の検索管理レコードをセットします
                                        Int64_SearchManagementRecodeNo_Now = Int64_SearchManagementRecodeNo_Now + 1
                                    Else
                                        GoTo endPoint
                                    End If

                                Case NSD_SEARCH_GET_STYLE.STYLE_IDENTIFY_DATA_BEFORE, NSD_SEARCH_GET_STYLE.STYLE_CONTAINS_DATA_NO_CONTAINS
                                    Int64_SearchManagementRecodeNo_Now = Int64_SearchManagementRecodeNo_Now - 1
                                    '前の検索管理レコードをセットします
                                    If Int64_SearchManagementRecodeNo_Now <= 0 Then
                                        GoTo endPoint
                                    End If
                            End Select
                        Loop
                    ' These styles use SearchKeySpecialCompea, whose result only selects or skips
                    ' entries, so unlike the branch above a non-matching entry does not stop the
                    ' walk.
                    Case NSD_SEARCH_GET_STYLE.STYLE_AUTO, NSD_SEARCH_GET_STYLE.STYLE_SPECIAL_CONTAINS_DATA_NO_CONTAINS, _
                         NSD_SEARCH_GET_STYLE.STYLE_SPECIAL_BEFORE_NO_CONTAINS_DATA_CONTAINS_AFTER, NSD_SEARCH_GET_STYLE.STYLE_SPECIAL_FIRST_END, _
                         NSD_SEARCH_GET_STYLE.STYLE_SPECIAL_IDENTIFY_SAME_DATA
                        'キーの比較関数を使用して比較を行います
                        GoTo specialCompeaMake
                    Case Else
                        GoTo endPoint
                End Select

' Reached only from the jump above; the Do loop leaves only by GoTo endPoint, so it never falls
' through into this code.
specialCompeaMake:


                '検索キーのセットスタイルの取り出し
                IntLoc_DirectionKind = 1
                Int64_SearchKeyTableNo_Start = 0
                Int64_SearchRecodeNo_Start = 0
                Int64_SearchRecodeNo_Now = 0
                FlgLoc_GetEnd = False

                ' STYLE_SMALL walks management records from the given entry's record up to the
                ' last one; STYLE_LARGE walks from it down to record 1 with step -1. Example:
                ' given record 2 of 5, STYLE_SMALL walks 2 to 5, and STYLE_LARGE walks 2 then 1.
                Select Case IntVal_GetStyleLargeSmall
                    Case NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL
                        '検索範囲のデータレコードを決定します

                        Int64_SearchKeyTableNo_Start = Int64_SearchManagementRecodeNo_Now
                        ' Int64_SearchRecodeNo_Start holds the last management record number of
                        ' this walk, not a key table number.
                        Int64_SearchRecodeNo_Start = ClsLoc_SearchManagementInfo.Int64_SearchManagementRecodeCount

                    Case NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_LARGE
                        '検索範囲のデータ数が大きくなるように決定します

                        Int64_SearchKeyTableNo_Start = Int64_SearchManagementRecodeNo_Now
                        Int64_SearchRecodeNo_Start = 1

                        '検索方向は下からにします
                        IntLoc_DirectionKind = -1
                End Select

                ' The first management record visited is trimmed by the given entry; later records
                ' are walked whole.
                FlgLoc_DataGetStart = False

                '検索管理での読み込み位置をセットします
                For Int64_SearchManagementRecodeNo_Now = Int64_SearchKeyTableNo_Start To Int64_SearchRecodeNo_Start Step IntLoc_DirectionKind
                    ' As in the walk above, a failed record read ends the search with a False
                    ' result.
                    If ReadWrite_SearchRecodeData(NSD_FILE_READ_WRITE.FILE_READ, ClsVal_SearchArgument.FileInfo.SearchFileNoS, Int64_SearchManagementRecodeNo_Now, ClsLoc_SearchRecodeInfo, True) = False Then
                        FlgLoc_DataGetEnd = True
                        GoTo endPoint
                    End If

                    If FlgLoc_DataGetStart = False Then
                        Select Case IntVal_GetStyleLargeSmall
                            ' On the first record the given key bounds the range: STYLE_SMALL
                            ' starts at it, and STYLE_LARGE ends at it and then swaps, so the
                            ' walk runs from it down to the record's start; one number further in
                            ' with CALL_DATA_NOT_INCLUDES.
                            Case NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL
                                '指定一致データをセットするなら
                                ClsLoc_SearchRecodeInfo.Int64_StartRecodeNo = ObjVal_StdSearchKeyInfo.Int64_SearchKeyRecodeNo
                                Select Case IntVal_GetBeforeAfterStyle
                                    Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_INCLUDES, NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_DATA_INCLUDES

                                    Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_INCLUDES
                                        '指定一致データ以降のデータをセットするなら
                                        ClsLoc_SearchRecodeInfo.Int64_StartRecodeNo = ClsLoc_SearchRecodeInfo.Int64_StartRecodeNo + 1
                                End Select
                            Case NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_LARGE
                                '指定一致データをセットするなら
                                ClsLoc_SearchRecodeInfo.Int64_EndRecodeNo = ObjVal_StdSearchKeyInfo.Int64_SearchKeyRecodeNo
                                Select Case IntVal_GetBeforeAfterStyle
                                    Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_INCLUDES, NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_DATA_INCLUDES

                                    Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_INCLUDES
                                        '指定一致データ以前のデータをセットするなら
                                        ClsLoc_SearchRecodeInfo.Int64_EndRecodeNo = ClsLoc_SearchRecodeInfo.Int64_EndRecodeNo - 1
                                End Select
                                '大きい方の検索キーテーブルNOは終了インデックスにセットされるので入れ替えます
                                Int64_ChangeTemp = ClsLoc_SearchRecodeInfo.Int64_StartRecodeNo
                                ' Example: for record 10..20 and given entry 15 with
                                ' CALL_DATA_NOT_INCLUDES, the end becomes 14, and the swap gives a
                                ' walk from 14 down to 10.
                                ClsLoc_SearchRecodeInfo.Int64_StartRecodeNo = ClsLoc_SearchRecodeInfo.Int64_EndRecodeNo
                                ClsLoc_SearchRecodeInfo.Int64_EndRecodeNo = Int64_ChangeTemp
                        End Select

                        FlgLoc_DataGetStart = True
                    Else
                        Select Case IntVal_GetStyleLargeSmall
                            ' From the second record on, STYLE_LARGE exchanges start and end too,
                            ' so step -1 runs from the larger number to the smaller one.
                            Case NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_LARGE
                                '大きい方の検索キーテーブルNOは終了インデックスにセットされるので入れ替えます
                                Int64_ChangeTemp = ClsLoc_SearchRecodeInfo.Int64_StartRecodeNo
                                ClsLoc_SearchRecodeInfo.Int64_StartRecodeNo = ClsLoc_SearchRecodeInfo.Int64_EndRecodeNo
                                ClsLoc_SearchRecodeInfo.Int64_EndRecodeNo = Int64_ChangeTemp
                        End Select
                    End If

                    ' Each key table number in the range is read and tested; entries that fail the
                    ' test are skipped.
                    For Int64_SearchRecodeNo_Now = ClsLoc_SearchRecodeInfo.Int64_StartRecodeNo To ClsLoc_SearchRecodeInfo.Int64_EndRecodeNo Step IntLoc_DirectionKind
                        '検索キーテーブルの情報を取得します
                        ClsLoc_SearchKeyInfo = New NSD_DATA_SearchKeyInfo
                        If ReadSearchKeyTable(ClsVal_SearchArgument, Int64_SearchRecodeNo_Now, ClsLoc_SearchKeyInfo, True) = False Then
                            FlgLoc_DataGetEnd = True
                            GoTo endPoint
                        End If

                        ' The start key decides the match first; the end key is checked only for
                        ' entries that already matched.
                        FLgLoc_CmpDataFind = SearchKeySpecialCompea(ClsLoc_SearchKeyInfo, ClsVal_SearchArgument.SearchStartKey, ClsVal_SearchArgument.SearchInfo, IntVal_GetStyle, -1)
                        If FLgLoc_CmpDataFind = True AndAlso ClsVal_SearchArgument.SearchEndKey Is Nothing = False Then
                            ' The end key is a prefix test on the string form of element 0 of both
                            ' data arrays, using String.StartsWith with the current culture.
                            ' Example: end key AB keeps ABC and AB and drops AX.
                            FLgLoc_CmpDataFind = ClsLoc_SearchKeyInfo.Obj_Data(0).ToString.StartsWith(ClsVal_SearchArgument.SearchEndKey.Obj_Data(0).ToString)
                        End If

                        If FLgLoc_CmpDataFind = True Then

                            'キーコードデータをセットします
                            With ClsLoc_SearchKeyInfo
                                .Int64_SearchKeyRecodeNo = Int64_SearchRecodeNo_Now
                                .Int64_SSearchRecodeNo = Int64_SearchManagementRecodeNo_Now
                            End With

                            ' Same withholding of the first match as in the walk above.
                            Select Case IntVal_GetBeforeAfterStyle
                                Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_INCLUDES, NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_INCLUDES
                                    FlgLoc_BeforeAfterDataSet = False
                                Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_DATA_INCLUDES
                                    If ClsLoc_SearchKeyInfo_Nothing Is Nothing = True Then
                                        ClsLoc_SearchKeyInfo_Nothing = New NSD_DATA_SearchKeyInfo
                                        ClsLoc_SearchKeyInfo_Nothing = ClsLoc_SearchKeyInfo
                                        FlgLoc_BeforeAfterDataSet = True
                                    Else
                                        FlgLoc_BeforeAfterDataSet = False
                                    End If
                            End Select

                            'データのセットを行います
                            If FlgLoc_BeforeAfterDataSet = False Then
                                ' Exit For leaves only the key table loop; FlgLoc_GetEnd then
                                ' leaves the management record loop.
                                If GetInputSearchKeyData_AddList_SearchKeyInfo(ObjRef_SearchKeyInfo, ClsLoc_SearchKeyInfo, IntVal_MaxCount) = True Then
                                    'データの取り込みが終了
                                    FlgLoc_GetEnd = True
                                    Exit For
                                End If
                            End If
                        End If
                    Next

                    If FlgLoc_GetEnd = True Then
                        GoTo endPoint
                    End If
                Next
                '検索データが見つかったのならば、対象データの前後での
                '検索キーをセットする必要があるデータなら読み込みを行う
endPoint:

                ' Reached on success and on every stop. Only a failed read sets FlgLoc_DataGetEnd,
                ' which returns False and skips the withheld-entry step.
                If FlgLoc_DataGetEnd = False Then
                    'データの取り込みが正常終了
                    Select Case IntVal_GetBeforeAfterStyle
                        Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_INCLUDES, NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_INCLUDES

                        Case NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE.CALL_DATA_NOT_DATA_INCLUDES

                            ' If nothing was added, the withheld first match becomes the only
                            ' result; if no entry matched at all, the array gets one element that
                            ' is Nothing. An array that already held entries is left as it was.
                            If ObjRef_SearchKeyInfo Is Nothing Then
                                ReDim Preserve ObjRef_SearchKeyInfo(0)
                                ObjRef_SearchKeyInfo(0) = ClsLoc_SearchKeyInfo_Nothing
                            End If
                    End Select

                    GetInputSearchKeyNextData = True
                End If

            Catch ex As Exception
                ' Exceptions inside the walk are recorded with ERR_GET_INPUT_SEARCH_KEY_NEXT_DATA1
                ' and not rethrown, so the method returns False and still closes the search files.
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_INPUT_SEARCH_KEY_NEXT_DATA1)
            Finally
                'ファイルプロテクト解除
                CloseSearchFileAll(ClsLoc_SearchArgument.FileInfo)
            End Try

        Catch ex As Exception
            ' Only exceptions outside the walk, such as from opening or closing files, get this
            ' code.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_INPUT_SEARCH_KEY_NEXT_DATA)
        Finally
            'ファイルプロテクト解除
            CloseFile_Management()
        End Try
    End Function


    ''' <summary>
    ''' 検索キーテーブルの情報をバリュー値にもつ対象の前のデータを取得します
    ''' </summary>
    ''' <param name="ClsVal_SearchInfo">検索情報を指定します</param>
    ''' <param name="IntVal_SearchInfoNo">検索情報の設定番号を指定します</param>
    ''' <param name="ClsVal_FileInfo">NSDデータファイル情報を指定します</param>
    ''' <param name="ObjRef_SearchKeyInfo">データの検索完了後に検索キーテーブルの情報を返します</param>
    ''' <param name="IntRef_ResultValue">検索の結果値を返します</param>
    ''' <returns>取得デ→取得成功</returns>
    Public Function GetBeforeSearchKeyData(ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO, ByVal IntVal_SearchInfoNo As Integer, _
                                           ByVal ClsVal_FileInfo As NSD_DataFileInfo, ByRef ObjRef_SearchKeyInfo As NSD_DATA_SearchKeyInfo, _
                                           ByRef IntRef_ResultValue As NSD_SEARCH_GET_DATA_RESULT) As Boolean
        ' Stays False on every early exit, so callers must read IntRef_ResultValue to tell
        ' NOT_BEFORE_DATA and NOT_SEARCH_DATA from other failures.
        GetBeforeSearchKeyData = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            ' Success leaves the result at RESULT_UNKNOWN; only the two no-data outcomes overwrite
            ' it, each with a False return.
            IntRef_ResultValue = NSD_SEARCH_GET_DATA_RESULT.RESULT_UNKNOWN

            ' Each of these returns False with RESULT_UNKNOWN before any file is opened: an entry
            ' that is Nothing, a zero Int64_SSearchRecodeNo (a nonzero Int64 passes the If as
            ' True), or a zero Int64_SearchKeyRecodeNo.
            If ObjRef_SearchKeyInfo Is Nothing = False Then
                If ObjRef_SearchKeyInfo.Int64_SSearchRecodeNo Then
                    '検索キーテーブルNoがセットされているなら

                    If ObjRef_SearchKeyInfo.Int64_SearchKeyRecodeNo = 0 Then Exit Function

                    '管理ファイルを開く
                    OpenSearchFileAll(ClsVal_FileInfo, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo))

                    Try
                        ' Management info for search info n is at record n + 1, as in
                        ' GetInputSearchKeyNextData.
                        Dim ClsLoc_SearchManagementInfo As New NSD_DATA_SearchManagementInfo
                        '検索管理情報を取得します
                        ReadWrite_SearchManagement(NSD_FILE_READ_WRITE.FILE_READ, ClsVal_FileInfo.SearchManagementFileNo, _
                                                   CType(IntVal_SearchInfoNo + 1, NSD_FILE_MANAGEMENT_RECODE_INFO), ClsLoc_SearchManagementInfo)

                        ' With no management records the entry has no neighbour: the reference is
                        ' cleared and True is returned, so callers must check for Nothing after a
                        ' success.
                        If ClsLoc_SearchManagementInfo.Int64_SearchManagementRecodeCount = 0 Then
                            ObjRef_SearchKeyInfo = Nothing
                            GetBeforeSearchKeyData = True

                            Exit Function
                        End If

                        '検索キーテーブルNoに対しての検索管理レコードがない
                        If ClsLoc_SearchManagementInfo.Int64_SearchManagementRecodeCount < ObjRef_SearchKeyInfo.Int64_SSearchRecodeNo Then
                            ' A management record number beyond the count returns False with
                            ' RESULT_UNKNOWN.
                            Exit Function
                        End If

                        Dim ClsLoc_SearchRecodeInfo As New NSD_DATA_SearchRecodeInfo
                        Dim ClsLoc_SearchKeyInfo As NSD_DATA_SearchKeyInfo
                        Dim Int64_SearchManagementRecodeNo_Now As Int64
                        Dim Int64_SearchKeyNo_Now As Int64
                        Dim IntLoc_SearchCount As Integer

                        Int64_SearchManagementRecodeNo_Now = ObjRef_SearchKeyInfo.Int64_SSearchRecodeNo
                        Int64_SearchKeyNo_Now = 0
                        ' At most two passes: the first reads the entry's own management record,
                        ' and the second reads the previous one when the entry is the first of its
                        ' record.
                        For IntLoc_SearchCount = 0 To 1
                            If GetSearchRecode(ClsVal_FileInfo, ClsVal_SearchInfo, Int64_SearchManagementRecodeNo_Now, ClsLoc_SearchRecodeInfo) = False Then Exit Function

                            ' Example: record 2 covers 11..20 and record 3 covers 21..30. Entry
                            ' (3, 21) is first in record 3, so the second pass reads record 2,
                            ' finds 21 outside 11..20, and takes its end, 20.
                            If ClsLoc_SearchRecodeInfo.Int64_StartRecodeNo = ObjRef_SearchKeyInfo.Int64_SearchKeyRecodeNo Then
                                '先頭を指し示しているデータなら

                                '前の検索管理レコードをセットします
                                Int64_SearchManagementRecodeNo_Now = Int64_SearchManagementRecodeNo_Now - 1
                                ' Stepping before record 1 means there is no earlier entry;
                                ' NOT_BEFORE_DATA is returned with False.
                                If Int64_SearchManagementRecodeNo_Now = 0 Then
                                    IntRef_ResultValue = NSD_SEARCH_GET_DATA_RESULT.NOT_BEFORE_DATA
                                    Exit Function
                                End If
                                Continue For
                            End If

                            ' Example: entry (3, 25) lies within 21..30, so the neighbour is 24 in
                            ' the same record.
                            If ClsLoc_SearchRecodeInfo.Int64_StartRecodeNo <= ObjRef_SearchKeyInfo.Int64_SearchKeyRecodeNo AndAlso ClsLoc_SearchRecodeInfo.Int64_EndRecodeNo >= ObjRef_SearchKeyInfo.Int64_SearchKeyRecodeNo Then
                                '処理中の検索キーNoに対する検索レコードNoを取得します
                                Int64_SearchKeyNo_Now = ObjRef_SearchKeyInfo.Int64_SearchKeyRecodeNo - 1
                                Exit For
                            Else
                                ' On the first pass, an entry outside its own record's range is
                                ' reported as NOT_SEARCH_DATA.
                                If IntLoc_SearchCount = 1 Then
                                    '前の検索キーレコードNoをセットします
                                    Int64_SearchKeyNo_Now = ClsLoc_SearchRecodeInfo.Int64_EndRecodeNo

                                Else
                                    IntRef_ResultValue = NSD_SEARCH_GET_DATA_RESULT.NOT_SEARCH_DATA
                                    Exit Function
                                End If
                            End If
                        Next
                        '検索キーレコードを取得します
                        ClsLoc_SearchKeyInfo = New NSD_DATA_SearchKeyInfo
                        ' The key is read by search name index and key table number; a failed read
                        ' returns False with RESULT_UNKNOWN.
                        Dim IntLoc_SearchNoIndex As Integer = GetSearchNameIndexNo(ClsVal_SearchInfo, ClsVal_FileInfo)
                        If GetSearchKeyData(ClsVal_FileInfo, ClsVal_SearchInfo, IntLoc_SearchNoIndex, Int64_SearchKeyNo_Now, ClsLoc_SearchKeyInfo) = False Then Exit Function

                        ' The new entry is stamped with the record and key numbers it was found
                        ' at, so it can be passed straight back for the next step.
                        ClsLoc_SearchKeyInfo.Int64_SSearchRecodeNo = Int64_SearchManagementRecodeNo_Now
                        ClsLoc_SearchKeyInfo.Int64_SearchKeyRecodeNo = Int64_SearchKeyNo_Now
                        '実体にセットされるデータ
                        ObjRef_SearchKeyInfo = ClsLoc_SearchKeyInfo
                        GetBeforeSearchKeyData = True

                    Catch ex As Exception
                        ' Exceptions after the files are opened get this code, and the Finally
                        ' still closes the search files.
                        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_BEFORE_SEARCH_KEY_DATA1)
                    Finally
                        '検索対象ファイルをクローズします
                        CloseSearchFileAll(ClsVal_FileInfo)
                    End Try
                End If
            End If
        Catch ex As Exception
            ' Catches exceptions from opening the search files and from anything outside the inner
            ' Try; nothing is closed here.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_BEFORE_SEARCH_KEY_DATA)
        Finally
        End Try
    End Function


    ''' <summary>
    ''' 検索キーテーブルの情報をバリュー値にもつ対象の後のデータを取得します
    ''' </summary>
    ''' <param name="ClsVal_SearchInfo">検索情報を指定します</param>
    ''' <param name="IntVal_SearchInfoNo">検索情報の設定番号を指定します</param>
    ''' <param name="ClsVal_FileInfo">NSDデータファイル情報を指定します</param>
    ''' <param name="ObjRef_SearchKeyInfo">データの検索完了後に検索キーテーブルの情報を返します</param>
    ''' <param name="IntRef_ResultValue">検索の結果値を返します</param>
    ''' <returns>取得デ→取得成功</returns>
    Public Function GetAfterSearchKeyData(ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO, ByVal IntVal_SearchInfoNo As Integer, _
                                          ByVal ClsVal_FileInfo As NSD_DataFileInfo, ByRef ObjRef_SearchKeyInfo As NSD_DATA_SearchKeyInfo, _
                                          ByRef IntRef_ResultValue As NSD_SEARCH_GET_DATA_RESULT) As Boolean
        ' Mirrors GetBeforeSearchKeyData but moves to the next key table number and the next
        ' management record; success also leaves IntRef_ResultValue at RESULT_UNKNOWN.
        GetAfterSearchKeyData = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            IntRef_ResultValue = NSD_SEARCH_GET_DATA_RESULT.RESULT_UNKNOWN

            ' Same preconditions: a non-Nothing entry with nonzero management record and key table
            ' numbers; otherwise the method returns False before any file is opened.
            If ObjRef_SearchKeyInfo Is Nothing = False Then
                If ObjRef_SearchKeyInfo.Int64_SSearchRecodeNo Then
                    '検索キーテーブルNoがセットされているなら

                    If ObjRef_SearchKeyInfo.Int64_SearchKeyRecodeNo = 0 Then Exit Function

                    '管理ファイルを開く
                    OpenSearchFileAll(ClsVal_FileInfo, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo))

                    Try
                        Dim ClsLoc_SearchManagementInfo As New NSD_DATA_SearchManagementInfo
                        '検索管理情報を取得します
                        ReadWrite_SearchManagement(NSD_FILE_READ_WRITE.FILE_READ, ClsVal_FileInfo.SearchManagementFileNo, _
                                                   CType(IntVal_SearchInfoNo + 1, NSD_FILE_MANAGEMENT_RECODE_INFO), ClsLoc_SearchManagementInfo)

                        ' With no management records, the reference is cleared and True is
                        ' returned.
                        If ClsLoc_SearchManagementInfo.Int64_SearchManagementRecodeCount = 0 Then
                            'レコードがない
                            ObjRef_SearchKeyInfo = Nothing
                            GetAfterSearchKeyData = True

                            Exit Function
                        End If

                        '検索キーテーブルNoに対しての検索管理レコードがない
                        If ClsLoc_SearchManagementInfo.Int64_SearchManagementRecodeCount < ObjRef_SearchKeyInfo.Int64_SSearchRecodeNo Then
                            ' A management record number beyond the count returns False with
                            ' RESULT_UNKNOWN.
                            Exit Function
                        End If

                        Dim ClsLoc_SearchRecodeInfo As New NSD_DATA_SearchRecodeInfo
                        Dim ClsLoc_SearchKeyInfo As NSD_DATA_SearchKeyInfo
                        Dim Int64_SearchManagementRecodeNo_Now As Int64
                        Dim Int64_SearchKeyNo_Now As Int64
                        Dim IntLoc_SearchCount As Integer

                        Int64_SearchManagementRecodeNo_Now = ObjRef_SearchKeyInfo.Int64_SSearchRecodeNo
                        Int64_SearchKeyNo_Now = 0
                        ' The first pass reads the entry's own record; the second pass reads the
                        ' following record when the entry is the last of its own.
                        For IntLoc_SearchCount = 0 To 1
                            If GetSearchRecode(ClsVal_FileInfo, ClsVal_SearchInfo, Int64_SearchManagementRecodeNo_Now, ClsLoc_SearchRecodeInfo) = False Then Exit Function

                            ' Example: record 2 covers 11..20 and record 3 covers 21..30. Entry
                            ' (2, 20) is last in record 2, so the second pass reads record 3,
                            ' finds 20 outside 21..30, and takes its start, 21.
                            If ClsLoc_SearchRecodeInfo.Int64_EndRecodeNo = ObjRef_SearchKeyInfo.Int64_SearchKeyRecodeNo Then
                                '最終を指し示しているデータなら

                                '次の検索管理レコードをセットします
                                Int64_SearchManagementRecodeNo_Now = Int64_SearchManagementRecodeNo_Now + 1
                                ' Stepping past the last record means there is no later entry.
                                ' Example: with count 3, entry (3, 30) moves to record 4, which
                                ' equals 3 + 1, so NOT_AFTER_DATA is returned with False.
                                If Int64_SearchManagementRecodeNo_Now = ClsLoc_SearchManagementInfo.Int64_SearchManagementRecodeCount + 1 Then
                                    IntRef_ResultValue = NSD_SEARCH_GET_DATA_RESULT.NOT_AFTER_DATA
                                    Exit Function
                                End If
                                Continue For
                            End If

                            ' Example: entry (2, 14) lies within 11..20, so the neighbour is 15 in
                            ' record 2.
                            If ClsLoc_SearchRecodeInfo.Int64_StartRecodeNo <= ObjRef_SearchKeyInfo.Int64_SearchKeyRecodeNo AndAlso ClsLoc_SearchRecodeInfo.Int64_EndRecodeNo >= ObjRef_SearchKeyInfo.Int64_SearchKeyRecodeNo Then
                                '処理中の検索キーNoに対する検索レコードNoを取得します
                                Int64_SearchKeyNo_Now = ObjRef_SearchKeyInfo.Int64_SearchKeyRecodeNo + 1
                                Exit For
                            Else
                                If IntLoc_SearchCount = 1 Then
                                    '次の検索キーレコードNoをセットします
                                    Int64_SearchKeyNo_Now = ClsLoc_SearchRecodeInfo.Int64_StartRecodeNo

                                Else
                                    ' An entry outside its own record on the first pass gives
                                    ' NOT_SEARCH_DATA with False.
                                    IntRef_ResultValue = NSD_SEARCH_GET_DATA_RESULT.NOT_SEARCH_DATA
                                    Exit Function
                                End If
                            End If
                        Next
                        '検索キーレコードを取得します
                        ClsLoc_SearchKeyInfo = New NSD_DATA_SearchKeyInfo
                        ' Same key read as in GetBeforeSearchKeyData; a failure returns False with
                        ' RESULT_UNKNOWN.
                        Dim IntLoc_SearchNoIndex As Integer = GetSearchNameIndexNo(ClsVal_SearchInfo, ClsVal_FileInfo)
                        If GetSearchKeyData(ClsVal_FileInfo, ClsVal_SearchInfo, IntLoc_SearchNoIndex, Int64_SearchKeyNo_Now, ClsLoc_SearchKeyInfo) = False Then Exit Function

                        ' Stamped with both numbers so the entry can seed the next forward step.
                        ClsLoc_SearchKeyInfo.Int64_SSearchRecodeNo = Int64_SearchManagementRecodeNo_Now
                        ClsLoc_SearchKeyInfo.Int64_SearchKeyRecodeNo = Int64_SearchKeyNo_Now
                        '実体にセットされるデータ
                        ObjRef_SearchKeyInfo = ClsLoc_SearchKeyInfo
                        GetAfterSearchKeyData = True

                    Catch ex As Exception
                        ' Exceptions after the files are opened get this code, and the Finally
                        ' still closes the search files.
                        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_AFTER_SEARCH_KEY_DATA1)
                    Finally
                        '検索対象ファイルをクローズします
                        CloseSearchFileAll(ClsVal_FileInfo)
                    End Try
                End If
            End If
        Catch ex As Exception
            ' Catches exceptions from opening the search files and from anything outside the inner
            ' Try.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_AFTER_SEARCH_KEY_DATA)
        Finally
        End Try
    End Function
End Class

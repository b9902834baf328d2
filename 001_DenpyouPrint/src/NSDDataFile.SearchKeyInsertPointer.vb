' Inserts a search key into a key file kept as sorted groups of at most 200 slots, each described
' by a management record holding its first and last slot. GetSearchRecodeInsertPointer bisects the
' records to choose a group and loads it. GetSearchKeyInsertPointer bisects the group's slots,
' landing after equal keys. MoveSearchKeyPointer opens a gap and shifts mirror values, and
' SearchKeyInsertPointer_Middle writes the key and the record. A full group's displaced last key
' goes to the next group or to a new one placed from the shared management count, which rises only
' after the record is written.
Partial Public Class NSDDataFile : Implements IDisposable
#Region "<変数領域>"
#End Region

#Region "<検索関連関数>"
    ''' <summary>
    ''' 検索キーデータの挿入ポインタを決定し、必要に応じて真ん中管理に新規レコード情報を作り真ん中管理を更新する関数
    ''' </summary>
    ''' <param name="ClsVal_SearchArg">検索キー情報</param>
    ''' <param name="Int64Val_InsertManagementRecodeNo">真ん中管理挿入位置ポインタ</param>
    ''' <param name="ClsRef_RecodeInfo">レコード情報</param>
    ''' <returns>決定ポインタ==0(エラー)、1<=決定ポインタ<=要素数(データの位置を指す)、決定ポインタ=要素数+1(新規に追加する終端の位置を指す)</returns>
    ''' <remarks></remarks>
    Private Function SearchKeyInsertPointer_Middle(ByVal ClsVal_SearchArg As NSD_SEARCH_ARGUMENT_INFO, ByVal Int64Val_InsertManagementRecodeNo As Long, ByRef ClsRef_RecodeInfo As NSD_DATA_SearchRecodeInfo) As Long
        ' Returns 0 unless a path completes. Each Exit Try taken on a helper's False result leaves
        ' the result as it stood at that moment, so some paths can return a slot that was already
        ' assigned.
        SearchKeyInsertPointer_Middle = 0                                                                 '決定ポインタ
        ' The error number is reset first, so an error left over from an earlier call cannot be
        ' read as this call's failure.
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            Dim Int64Val_Recode As Long                                                                   'ポイントするレコード
            Dim Int64Val_SetPointer As Long                                                               '前回取得したポインタ

            Int64Val_Recode = 0                                                                           'ポイントするレコードを初期化
            Int64Val_SetPointer = 0                                                                       '設定ポインタ

            ' A group holds at most 200 slots. With Start 101 and End 300 the count is 200, so the
            ' full-group path runs, because one key must leave the group to make room. With fewer
            ' entries this block is skipped and the shared tail after End If inserts the key
            ' directly.
            If 200 <= (ClsRef_RecodeInfo.Int64_EndRecodeNo - ClsRef_RecodeInfo.Int64_StartRecodeNo + 1) Then
                '中間にデータを追加する、かつレコードが新にレコードが200以上必要となる場合
                Dim ClsLoc_SearchKeyInfo As New NSD_DATA_SearchKeyInfo()                                  '検索キー情報(基本はCLEAR)
                ' The group's current last key is kept here. When the group is full, this is the
                ' key that gets displaced and written somewhere else.
                If ReadSearchKeyTable(ClsVal_SearchArg, ClsRef_RecodeInfo.Int64_EndRecodeNo, ClsLoc_SearchKeyInfo, True) = False Then
                    Exit Try
                End If

                Dim BlnLoc_NewSearchRecode As Boolean                                                     '新規検索レコード情報作成フラグ
                Dim IntLoc_SaveSearchRecodeData As Integer                                                'レコードデータ書き込みレコードNo
                Dim ClsLoc_SaveSearchRecode As New NSD_DATA_SearchRecodeInfo()                            '旧レコード情報保持
                Dim ClsLoc_SearchKeyWriteData() As NSD_DATA_SearchDataInfo                                '書き込みレコード

                BlnLoc_NewSearchRecode = False                                                            '新規検索レコード情報作成フラグを初期化
                ' The management record that follows the current one, the next group, is read. Its
                ' fill level decides where the displaced key will go.
                IntLoc_SaveSearchRecodeData = Int64Val_InsertManagementRecodeNo + 1                       'レコードデータ書き込みレコードNo
                If ReadWrite_SearchRecodeData(NSD_FILE_READ_WRITE.FILE_READ, ClsVal_SearchArg.FileInfo.SearchFileNoS, IntLoc_SaveSearchRecodeData, ClsLoc_SaveSearchRecode, True) = False Then
                    Exit Try
                End If

                ' If the next group already holds 150 or more entries, the flag stays False and a
                ' new group is made for the displaced key. Otherwise the flag is True and the
                ' displaced key is inserted into the next group. For example, a next group
                ' spanning slots 301 to 420 holds 120 entries, so the flag becomes True.
                If 150 <= ClsLoc_SaveSearchRecode.Int64_EndRecodeNo - ClsLoc_SaveSearchRecode.Int64_StartRecodeNo + 1 Then
                    '直後のレコードに検索データを追加していく場合、現在のレコードが、データ要素分存在するか否かを調べる
                    'データ要素が150を上回っていれば、直後に今までのデータを結合していたレコードは、終端にあるので新たに作り直し、一番下に追加する
                    '新規検索レコードが必要な場合真
                    BlnLoc_NewSearchRecode = False
                Else
                    '今までのデータを結合していたレコードは、終端にあるので直後のレコードを新たに作り直すため、番号をずらした後追加してから直後のレコードに移動する
                    '新規検索レコードが必要な場合偽
                    BlnLoc_NewSearchRecode = True
                End If
                Dim ClsLoc_SearchKeyWriteData2() As NSD_DATA_SearchDataInfo

                ' Compares the group's last key with the new key. As the bisection functions below
                ' read it, -1 means the stored key is smaller, 0 equal and 1 larger. Any other
                ' result leaves through Case Else with 0 returned.
                Select Case SearchKeyCompea(ClsLoc_SearchKeyInfo, ClsVal_SearchArg.SearchStartKey, ClsVal_SearchArg.SearchInfo)
                    Case -1, 0
                        'すべてのキーより大きく、終端に要素にデータを書き込む場合、終端に追加する
                        SearchKeyInsertPointer_Middle = GetNewSearchRecodeInfo(ClsRef_RecodeInfo)
                        ' The new key is not below the last key of a full group, so it starts a
                        ' new one-entry group. The slot from GetNewSearchRecodeInfo is both the
                        ' write position and this function's result.
                        ClsLoc_SearchKeyWriteData = Write_CleateWriteSearchKeyData(ClsVal_SearchArg)                              '書き込みデータ作成
                        If Write_SearchKeyOneDataFile(ClsLoc_SearchKeyWriteData, ClsVal_SearchArg, SearchKeyInsertPointer_Middle, ClsVal_SearchArg.SearchStartKey.Int64_RecodeNo) = False Then
                            Exit Try
                        End If

                        'レコード数が多いためまた新しいレコードを書き込む
                        'または、直後のレコードに検索データを追加していく場合に
                        '新規検索レコード情報
                        Int64Val_InsertManagementRecodeNo = Int64Val_InsertManagementRecodeNo + 1
                        ' The new group's management record goes right after the current one, so
                        ' the record number is advanced first. MoveSearchRecodePointer is then
                        ' called with that number before the record is written there.
                        If MoveSearchRecodePointer(ClsVal_SearchArg, Int64Val_InsertManagementRecodeNo) = False Then
                            Exit Try
                        End If

                        '新規レコード書き込み
                        If ReadWrite_SearchRecodeData(NSD_FILE_READ_WRITE.FILE_WRITE, ClsVal_SearchArg.FileInfo.SearchFileNoS, Int64Val_InsertManagementRecodeNo, ClsRef_RecodeInfo, True) = False Then
                            Exit Try
                        End If
                        '各種カウントの加算
                        ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount = ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount + 1
                        ' The management count rises only after the record is written.
                        ' GetNewSearchRecodeInfo reads this count, so the next new group starts
                        ' 200 slots higher. Exit Try skips the shared tail, which would otherwise
                        ' insert the key a second time.
                        Exit Try
                    Case 1
                        '要素内の終端のキーより小さければ終端から順にキーを比較していく
                        Dim ClsLoc_SearchArg As NSD_SEARCH_ARGUMENT_INFO
                        Dim ClsLoc_SearchKeyListWrite() As NSD_DATA_SearchDataInfo
                        Dim ClsLoc_SearchKeyWriteData4() As NSD_DATA_SearchDataInfo

                        Dim ClsLoc_SearchKeyInfo3 As New NSD_DATA_SearchKeyInfo()
                        ' The new key is below the group's last key, so the group's first key
                        ' decides whether it belongs inside this group or before all of it.
                        If ReadSearchKeyTable(ClsVal_SearchArg, ClsRef_RecodeInfo.Int64_StartRecodeNo, ClsLoc_SearchKeyInfo3, True) = False Then
                            Exit Try
                        End If
                        Select Case SearchKeyCompea(ClsLoc_SearchKeyInfo3, ClsVal_SearchArg.SearchStartKey, ClsVal_SearchArg.SearchInfo)
                            Case -1, 0
                                '要素内の始端のキーより大きければ要素が終端でなくても追加する
                                '書き込みデータ作成

                                ClsLoc_SearchArg = New NSD_SEARCH_ARGUMENT_INFO()
                                ' A separate argument carries the displaced last key. It shares
                                ' the file and search settings but has its own key object, so the
                                ' new key in ClsVal_SearchArg is not overwritten when the last key
                                ' is read.
                                With ClsLoc_SearchArg
                                    .FileInfo = ClsVal_SearchArg.FileInfo
                                    .SearchInfo = ClsVal_SearchArg.SearchInfo
                                    .SearchInfoNo = ClsVal_SearchArg.SearchInfoNo
                                    .SearchStartKey = New NSD_DATA_SearchKeyInfo()
                                End With

                                ' Only when the next group has room is the last key loaded here.
                                ' This happens before the shift below overwrites its slot.
                                If BlnLoc_NewSearchRecode = True Then
                                    '直後のレコードに検索データを追加していく場合、終端レコードの検索キーデータを取得する
                                    If ReadSearchKeyTable(ClsLoc_SearchArg, ClsRef_RecodeInfo.Int64_EndRecodeNo, ClsLoc_SearchArg.SearchStartKey, True) = False Then
                                        Exit Try
                                    End If
                                End If

                                ' Finds the new key's slot in the current group and shifts the
                                ' entries after it up by one. Since the group is full,
                                ' MoveSearchKeyPointer leaves the last entry unmoved and lets the
                                ' entry below overwrite it. After the new key fills the gap, the
                                ' group still holds 200 entries.
                                Int64Val_SetPointer = GetSearchKeyInsertPointer(ClsVal_SearchArg, ClsRef_RecodeInfo)
                                If MoveSearchKeyPointer(ClsVal_SearchArg, ClsRef_RecodeInfo, Int64Val_SetPointer, True) = False Then
                                    Exit Try
                                End If
                                ClsLoc_SearchKeyListWrite = Write_CleateWriteSearchKeyData(ClsVal_SearchArg.SearchStartKey, ClsVal_SearchArg.FileInfo, ClsVal_SearchArg.SearchInfoNo)
                                If Write_SearchKeyOneDataFile(ClsLoc_SearchKeyListWrite, ClsVal_SearchArg, Int64Val_SetPointer, ClsVal_SearchArg.SearchStartKey.Int64_RecodeNo) = False Then
                                    Exit Try
                                End If
                                If BlnLoc_NewSearchRecode = True Then
                                    '直後のレコードに検索データを追加していく場合、移動した後終端に追加した検索キーデータを挿入する
                                    '書き込みデータ作成
                                    Int64Val_SetPointer = GetSearchKeyInsertPointer(ClsLoc_SearchArg, ClsLoc_SaveSearchRecode)
                                    ' The displaced key is placed into the following group by the
                                    ' same find, shift and write steps, using that group's record
                                    ' read earlier.
                                    If MoveSearchKeyPointer(ClsLoc_SearchArg, ClsLoc_SaveSearchRecode, Int64Val_SetPointer, True) = False Then
                                        Exit Try
                                    End If
                                    ClsLoc_SearchKeyWriteData2 = Write_CleateWriteSearchKeyData(ClsLoc_SearchArg)
                                    If Write_SearchKeyOneDataFile(ClsLoc_SearchKeyWriteData2, ClsLoc_SearchArg, Int64Val_SetPointer, ClsLoc_SearchArg.SearchStartKey.Int64_RecodeNo) = False Then
                                        Exit Try
                                    End If
                                    ' The following group grew by one, so its End moves up. Its
                                    ' management record is rewritten at the record number it was
                                    ' read from.
                                    ClsLoc_SaveSearchRecode.Int64_EndRecodeNo = ClsLoc_SaveSearchRecode.Int64_EndRecodeNo + 1
                                    If ReadWrite_SearchRecodeData(NSD_FILE_READ_WRITE.FILE_WRITE, ClsLoc_SearchArg.FileInfo.SearchFileNoS, IntLoc_SaveSearchRecodeData, ClsLoc_SaveSearchRecode, True) = False Then
                                        Exit Try
                                    End If
                                    SearchKeyInsertPointer_Middle = Int64Val_SetPointer
                                Else
                                    ' Here the following group is too full. The displaced last key
                                    ' becomes this argument's key and is written into a new group
                                    ' inserted after the current management record.
                                    ClsVal_SearchArg.SearchStartKey = ClsLoc_SearchKeyInfo
                                    '直後のレコードに検索データを追加していかない場合
                                    Int64Val_SetPointer = GetSearchKeyInsertPointer(ClsVal_SearchArg, ClsRef_RecodeInfo)
                                    '新規レコード作成
                                    SearchKeyInsertPointer_Middle = GetNewSearchRecodeInfo(ClsRef_RecodeInfo)
                                    '直後のレコードに検索データを追加していかない場合、書き込んでいた検索キーデータを挿入する
                                    '書き込みデータ作成
                                    ClsLoc_SearchKeyListWrite = Nothing
                                    ' The current group's record is not rewritten on this path.
                                    ' One entry was shifted out and one written in, so its Start
                                    ' and End are unchanged, while ClsRef_RecodeInfo now describes
                                    ' the new group.
                                    ClsLoc_SearchKeyListWrite = Write_CleateWriteSearchKeyData(ClsLoc_SearchKeyInfo, ClsVal_SearchArg.FileInfo, ClsVal_SearchArg.SearchInfoNo)
                                    If Write_SearchKeyOneDataFile(ClsLoc_SearchKeyListWrite, ClsVal_SearchArg, SearchKeyInsertPointer_Middle, ClsVal_SearchArg.SearchStartKey.Int64_RecodeNo) = False Then
                                        Exit Try
                                    End If

                                    'レコード数が多いためまた新しいレコードを書き込む
                                    'または、直後のレコードに検索データを追加していく場合に
                                    '新規検索レコード情報
                                    Int64Val_InsertManagementRecodeNo = Int64Val_InsertManagementRecodeNo + 1

                                    ' As in the first branch, the record number advances so the
                                    ' new group's record follows the current one. The count grows
                                    ' only after the write.
                                    If MoveSearchRecodePointer(ClsVal_SearchArg, Int64Val_InsertManagementRecodeNo) = False Then
                                        Exit Try
                                    End If

                                    '新規レコード書き込み
                                    If ReadWrite_SearchRecodeData(NSD_FILE_READ_WRITE.FILE_WRITE, ClsVal_SearchArg.FileInfo.SearchFileNoS, Int64Val_InsertManagementRecodeNo, ClsRef_RecodeInfo, True) = False Then
                                        Exit Try
                                    End If
                                    '各種カウントの加算
                                    ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount = ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount + 1
                                End If
                            Case Else
                                '終端のキーより大きければ終端に追加する
                                SearchKeyInsertPointer_Middle = GetNewSearchRecodeInfo(ClsRef_RecodeInfo)
                                ' The new key is below even the group's first key, so it gets its
                                ' own new group.
                                ClsLoc_SearchKeyWriteData4 = Write_CleateWriteSearchKeyData(ClsVal_SearchArg)                             '書き込みデータ作成
                                If Write_SearchKeyOneDataFile(ClsLoc_SearchKeyWriteData4, ClsVal_SearchArg, SearchKeyInsertPointer_Middle, ClsVal_SearchArg.SearchStartKey.Int64_RecodeNo) = False Then
                                    Exit Try
                                End If
                                ' Unlike the other new-group paths, the record number is used
                                ' unchanged, so the new record takes the current group's record
                                ' number.
                                If MoveSearchRecodePointer(ClsVal_SearchArg, Int64Val_InsertManagementRecodeNo) = False Then
                                    Exit Try
                                End If

                                'レコード数が多いためまた新しいレコードを書き込む
                                '新規レコード書き込み
                                If ReadWrite_SearchRecodeData(NSD_FILE_READ_WRITE.FILE_WRITE, ClsVal_SearchArg.FileInfo.SearchFileNoS, Int64Val_InsertManagementRecodeNo, ClsRef_RecodeInfo, True) = False Then
                                    Exit Try
                                End If
                                '各種カウントの加算
                                ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount = ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount + 1
                        End Select
                        ' Every path through the full-group block ends here. The shared tail below
                        ' therefore runs only for groups under 200 entries.
                        Exit Try
                    Case Else
                        Exit Try
                End Select
            End If

            '終端の検索キーのポインタを決定する
            Int64Val_SetPointer = GetSearchKeyInsertPointer(ClsVal_SearchArg, ClsRef_RecodeInfo)                                                                      '挿入位置を決定
            ' For a group under 200 entries, the slots from the insert point to End shift up by
            ' one with LastDataMove True. For Start 101, End 150 and a slot of 120, entries 120 to
            ' 150 move to 121 to 151, the key is written at 120, and End becomes 151.
            If MoveSearchKeyPointer(ClsVal_SearchArg, ClsRef_RecodeInfo, Int64Val_SetPointer, True) = False Then                                                      '挿入位置にポインタデータを挿入
                Exit Try
            End If
            Dim ClsLoc_SearchKeyWriteData3() As NSD_DATA_SearchDataInfo                                       '書き込みレコード
            ClsLoc_SearchKeyWriteData3 = Write_CleateWriteSearchKeyData(ClsVal_SearchArg)                                                                             '書き込みデータ作成
            If Write_SearchKeyOneDataFile(ClsLoc_SearchKeyWriteData3, ClsVal_SearchArg, Int64Val_SetPointer, ClsVal_SearchArg.SearchStartKey.Int64_RecodeNo) = False Then
                Exit Try
            End If
            ' End grows by one, and the group's record is written back at the caller's management
            ' record number, which this path never changed.
            ClsRef_RecodeInfo.Int64_EndRecodeNo = ClsRef_RecodeInfo.Int64_EndRecodeNo + 1
            Int64Val_Recode = Int64Val_InsertManagementRecodeNo
            If ReadWrite_SearchRecodeData(NSD_FILE_READ_WRITE.FILE_WRITE, ClsVal_SearchArg.FileInfo.SearchFileNoS, Int64Val_Recode, ClsRef_RecodeInfo, True) = False Then
                Exit Try
            End If
            ' On success the result is the slot where the key was written, somewhere from Start to
            ' the old End+1.
            SearchKeyInsertPointer_Middle = Int64Val_SetPointer
        Catch ex As Exception
            ' Any exception sets this function's error number and returns whatever the result held
            ' at that point.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SEARCHKEY_INSERT_POINTER_MIDDLE)                         'エラーを設定
        End Try
    End Function

    ''' <summary>
    ''' 検索キーデータの新規作成する関数
    ''' </summary>
    ''' <param name="ClsRef_RecodeInfo">検索レコード情報</param>
    ''' <returns>そのデータの検索キーの位置</returns>
    ''' <remarks></remarks>
    Private Function GetNewSearchRecodeInfo(ByRef ClsRef_RecodeInfo As NSD_DATA_SearchRecodeInfo) As Long
        GetNewSearchRecodeInfo = 0                                                                        'そのデータの検索キーの位置

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            ' Each management count value maps to its own 200-slot range, and a new group starts
            ' at offset 101 inside it. With a count of 3 the start is 200*3+100+1 = 701. The count
            ' is not changed here, so it must be raised after the record is written, or the next
            ' call returns the same slot.
            GetNewSearchRecodeInfo = 200 * ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount + 100 + 1   '新規キーの挿入位置を決定
            With ClsRef_RecodeInfo
                .Int64_StartRecodeNo = GetNewSearchRecodeInfo                                             '検索キーの先頭番号を設定
                ' A new group holds exactly one entry, so Start and End are equal. The caller then
                ' writes the key at that slot.
                .Int64_EndRecodeNo = .Int64_StartRecodeNo                                                 '検索キーの最後尾番号を設定
            End With
        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_NEW_SEARCH_RECODE_INFO)                              'エラーを設定
        End Try
    End Function

    ''' <summary>
    ''' その要素に追加すべき検索用のレコード位置を決定する関数
    ''' </summary>
    ''' <param name="ClsRef_SearchArg">検索キー情報</param>
    ''' <param name="ClsRef_RecodeInfo">レコード情報、位置が決定し追加位置が決定した時点で読み込み直す</param>
    ''' <returns>決定した検索用のレコード位置　位置の登録が最後で、検索キーがすべて比較して大きい場合１を返す</returns>
    ''' <remarks></remarks>
    Private Function GetSearchRecodeInsertPointer(ByRef ClsRef_SearchArg As NSD_SEARCH_ARGUMENT_INFO, ByRef ClsRef_RecodeInfo As NSD_DATA_SearchRecodeInfo) As Long
        ' Bisects the management records, numbered 1 to the management count, to choose the group
        ' for the new key. On success it reloads that group's record into ClsRef_RecodeInfo. With
        ' a count of 0, End starts at -1, so neither the loop nor the tail check runs and 0 is
        ' returned.
        GetSearchRecodeInsertPointer = 0                                                                  'その要素に追加すべき検索用のレコード位置
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            Dim Int64Val_NowPointer As Long                                                               '現在検索位置
            Dim Int64Val_StartPointer As Long                                                             '開始ポインタ
            Dim Int64Val_EndPointer As Long                                                               '終了ポインタ
            Dim Int64Val_CheckPointer As Long                                                             '今まで検索している位置
            Dim ClsLoc_SearchKeyBak As NSD_DATA_SearchKeyInfo                                             '検索キー情報(一時保存用)
            Dim ClsLoc_SearchKeyInfo As NSD_DATA_SearchKeyInfo                                          '検索キー情報(一時保存用)
            Dim BlnLoc_LastCheck As Boolean                                                               '開始ポインタ＝終了ポインタの時連続して位置を確定したかを保持するフラグ
            Dim Int64Loc_LastPointer As Long                                                              '該当最後尾比較

            Int64Val_NowPointer = 0                                                                       '現在ポインタ
            Int64Val_StartPointer = 0                                                                     '開始ポインタ
            ' Start and End are 0-based indexes. Each probe reads record index+1.
            Int64Val_EndPointer = ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount - 1      '終了ポインタ
            Int64Val_CheckPointer = 0                                                                     '今まで検索している位置
            ClsLoc_SearchKeyInfo = New NSD_DATA_SearchKeyInfo                                             '検索キー情報(一時保存用)
            ClsLoc_SearchKeyBak = New NSD_DATA_SearchKeyInfo()
            BlnLoc_LastCheck = False

            ' When Start equals End, the probe is allowed once more. The flag stops a second pass,
            ' so the loop cannot spin on one index.
            Do While Int64Val_StartPointer <= Int64Val_EndPointer
                If Int64Val_StartPointer = Int64Val_EndPointer Then
                    If BlnLoc_LastCheck = True Then
                        Exit Do
                    End If
                    BlnLoc_LastCheck = True
                End If
                ' The Double quotient is converted to Long with round-half-to-even. Indexes 0 and
                ' 3 give 1.5, which becomes 2. Indexes 0 and 1 give 0.5, which becomes 0.
                Int64Val_CheckPointer = (Int64Val_StartPointer + Int64Val_EndPointer) / 2
                Int64Val_NowPointer = Int64Val_CheckPointer + 1

                '位置を決定、取得
                If ReadSearchKeyRecodeManagement(ClsRef_SearchArg, Int64Val_NowPointer, ClsRef_RecodeInfo, ClsLoc_SearchKeyInfo, ClsLoc_SearchKeyBak, True) = False Then
                    Exit Do
                End If

                ' Probe result: -1 means the stored key is smaller, 0 equal and 1 larger, the same
                ' reading SearchKeyCompea gets throughout this file.
                Select Case SearchKeyCompea(ClsLoc_SearchKeyInfo, ClsRef_SearchArg.SearchStartKey, ClsRef_SearchArg.SearchInfo)
                    Case -1                                                                                       '現在の位置が小さい場合
                        ' The probed key is below the new key. The second key decides whether the
                        ' new key still falls in this record, when it is equal or larger, or
                        ' further on.
                        Select Case SearchKeyCompea(ClsLoc_SearchKeyBak, ClsRef_SearchArg.SearchStartKey, ClsRef_SearchArg.SearchInfo)
                            Case -1                                                                               '次の位置が小さい場合
                                ' When another record lies before the last one, the following
                                ' record is tested directly, which can settle the choice without
                                ' another halving. For example, with a count of 10 and record 5
                                ' probed, record 6 is read.
                                If Int64Val_NowPointer + 1 < ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount - 1 Then
                                    '終端でない場合次の位置の比較をする
                                    Int64Val_NowPointer = Int64Val_NowPointer + 1
                                    If ReadSearchKeyRecodeManagement(ClsRef_SearchArg, Int64Val_NowPointer, ClsRef_RecodeInfo, ClsLoc_SearchKeyInfo, ClsLoc_SearchKeyBak, True) = False Then
                                        Exit Do
                                    End If
                                    ' The following record is tested with the same two-key rule as
                                    ' the probe.
                                    Select Case SearchKeyCompea(ClsLoc_SearchKeyInfo, ClsRef_SearchArg.SearchStartKey, ClsRef_SearchArg.SearchInfo)
                                        Case -1                                                                       '現在の位置が小さい場合
                                            Select Case SearchKeyCompea(ClsLoc_SearchKeyBak, ClsRef_SearchArg.SearchStartKey, ClsRef_SearchArg.SearchInfo)
                                                Case -1                                                                       '次の位置が小さい場合
                                                Case 0                                                                        '次の位置が同じ場合は以降すべて新しいデータとして判断し連続した値である場合現在のデータを検索用レコードポインタとする
                                                    GetSearchRecodeInsertPointer = Int64Val_NowPointer
                                                    Exit Do
                                                Case 1                                                                        '次の位置が大きい場合は以降すべて新しいデータとして判断し連続した値である場合現在のデータを検索用レコードポインタとする
                                                    GetSearchRecodeInsertPointer = Int64Val_NowPointer
                                                    Exit Do
                                            End Select
                                        ' Its first key equals the new key, so that record takes
                                        ' the new key.
                                        Case 0                                                                        '検索キー要素と同じ場合は新しいデータとして判断し連続した値である場合現在のデータを検索用レコードポインタとする
                                            GetSearchRecodeInsertPointer = Int64Val_NowPointer
                                            Exit Do
                                        Case 1                                                                        '検索キー要素と大きい場合は以降新しいデータとして判断する
                                            ' The following record's first key is larger, so the
                                            ' new key belongs to the record before it, the one
                                            ' probed first.
                                            GetSearchRecodeInsertPointer = Int64Val_NowPointer - 1
                                            Exit Do
                                    End Select
                                Else
                                    ' At the last record the new key goes there, because it is
                                    ' larger than all of that record's keys.
                                    If ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount = Int64Val_NowPointer Then
                                        '終端の場合現在のデータを検索用レコードポインタとする
                                        GetSearchRecodeInsertPointer = Int64Val_NowPointer
                                        Exit Do
                                    End If
                                End If

                                ' Moves the lower bound up. When it already equals the midpoint,
                                ' it steps by one so the range always shrinks.
                                If Int64Val_StartPointer = Int64Val_CheckPointer Then
                                    Int64Val_StartPointer = Int64Val_StartPointer + 1
                                Else
                                    Int64Val_StartPointer = Int64Val_CheckPointer
                                End If
                            ' The second key is equal or larger, so the new key falls within this
                            ' record's range.
                            Case 0                                                                                '次の位置が同じ場合は以降すべて新しいデータとして判断し連続した値である場合現在のデータを検索用レコードポインタとする
                                GetSearchRecodeInsertPointer = Int64Val_NowPointer
                                Exit Do
                            Case 1                                                                                '次の位置が大きい場合は以降すべて新しいデータとして判断し連続した値である場合現在のデータを検索用レコードポインタとする
                                GetSearchRecodeInsertPointer = Int64Val_NowPointer
                                Exit Do
                        End Select
                    Case 0                                                                                        '検索キー要素と同じ場合
                        Select Case SearchKeyCompea(ClsLoc_SearchKeyBak, ClsRef_SearchArg.SearchStartKey, ClsRef_SearchArg.SearchInfo)
                            ' Equal keys may span several records. GetLastEqualSearchRecodePointer
                            ' walks forward to the last record whose first key matches, so the new
                            ' key joins the end of the run.
                            Case 0                                                                                '次の位置も検索キーと同じ場合はその値の最後の位置を取得する
                                Int64Loc_LastPointer = Int64Val_NowPointer
                                'ようやくその値の最後の位置を取得
                                GetSearchRecodeInsertPointer = GetLastEqualSearchRecodePointer(ClsRef_SearchArg, Int64Val_NowPointer, ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount)
                                ' If the run ends at the probed record, ClsRef_RecodeInfo already
                                ' holds it. Otherwise the chosen record is read again.
                                If GetSearchRecodeInsertPointer = Int64Loc_LastPointer Then
                                    '最終位置と比較キーポインタ位置が同じならば決定
                                    Exit Do
                                End If
                                If ReadWrite_SearchRecodeData(NSD_FILE_READ_WRITE.FILE_READ, ClsRef_SearchArg.FileInfo.SearchFileNoS, GetSearchRecodeInsertPointer, ClsRef_RecodeInfo, True) = False Then
                                    '検索キー情報読み込み
                                    Exit Do
                                End If
                                Exit Do

                            ' The second key differs, so the run of equal keys ends in this
                            ' record.
                            Case Else                                                                             '比較キーと同じでは無ければ該当位置キーを返す
                                GetSearchRecodeInsertPointer = Int64Val_NowPointer
                                Exit Do
                        End Select
                    Case 1                                                                                        '比較キーと大きい場合
                        ' The probed key is larger, so the record just before it is tested. If
                        ' that record's first key is not above the new key, that record is the
                        ' answer.
                        If Int64Val_NowPointer >= 2 Then                                                          '2番目の要素より大きい場合
                            Int64Val_NowPointer = Int64Val_NowPointer - 1
                            If ReadSearchKeyRecodeManagement(ClsRef_SearchArg, Int64Val_NowPointer, ClsRef_RecodeInfo, ClsLoc_SearchKeyInfo, ClsLoc_SearchKeyBak, True) = False Then
                                Exit Do
                            End If
                            Select Case SearchKeyCompea(ClsLoc_SearchKeyInfo, ClsRef_SearchArg.SearchStartKey, ClsRef_SearchArg.SearchInfo)
                                Case -1                                                                               '1つ前のキーより検索キーが大きい場合は検索キーを追加すべき位置と判断する
                                    '1つ前の位置が小さい場合
                                    GetSearchRecodeInsertPointer = Int64Val_NowPointer
                                    Exit Do
                                Case 0                                                                                '1つ前の位置が同じ場合は、同じキーの中最初に位置するとみなす
                                    '1つ前の位置が同じ場合
                                    GetSearchRecodeInsertPointer = Int64Val_NowPointer
                                    Exit Do

                                Case 1                                                                                '1つ前の位置が大きい場合は、１つ前に追加するとみなす
                                    '1つ前の位置が大きい場合
                                    If Int64Val_NowPointer = 1 Then
                                        GetSearchRecodeInsertPointer = Int64Val_NowPointer
                                        Exit Do
                                    End If
                            End Select
                        Else
                            ' The probed record is the first one and already larger, so the key
                            ' goes into record 1.
                            GetSearchRecodeInsertPointer = 1
                            Exit Do
                        End If

                        ' Moves the upper bound down, stepping by one when it already equals the
                        ' midpoint.
                        If Int64Val_EndPointer = Int64Val_CheckPointer Then
                            Int64Val_EndPointer = Int64Val_EndPointer - 1
                        Else
                            Int64Val_EndPointer = Int64Val_CheckPointer
                        End If
                End Select
            Loop
            ' Bisection ended without a choice, so the last record's second key decides. If that
            ' key is not above the new key, the last record is used; otherwise the one before it,
            ' or record 1 when only one exists. With a count of 5 and a larger last key, the
            ' result is 4.
            If GetSearchRecodeInsertPointer = 0 Then
                If ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount <> 0 Then
                    Int64Val_NowPointer = ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount                  '終端データをチェック対象にする。
                    ReadSearchKeyRecodeManagement(ClsRef_SearchArg, Int64Val_NowPointer, ClsRef_RecodeInfo, ClsLoc_SearchKeyInfo, ClsLoc_SearchKeyBak, True)
                    Select Case SearchKeyCompea(ClsLoc_SearchKeyBak, ClsRef_SearchArg.SearchStartKey, ClsRef_SearchArg.SearchInfo)
                        Case -1, 0  '同じキーで終わる情報で又は存在しない場合は終端に追加
                            GetSearchRecodeInsertPointer = Int64Val_NowPointer
                        Case 1
                            '検索キーよりも終端に存在するキーが大きいなら終端の前に追加する
                            If Int64Val_NowPointer - 1 <> 0 Then
                                '2つ前の位置が１でないなら１つ前の位置に決定
                                GetSearchRecodeInsertPointer = Int64Val_NowPointer - 1
                            Else
                                '2つ前の位置が１なら開始位置に決定
                                GetSearchRecodeInsertPointer = 1
                            End If
                        Case Else
                    End Select
                End If
            End If
            ' For any nonzero result, the chosen group's record is read into ClsRef_RecodeInfo, so
            ' the caller gets its Start and End for the slot search.
            If GetSearchRecodeInsertPointer <> 0 Then
                ReadWrite_SearchRecodeData(NSD_FILE_READ_WRITE.FILE_READ, ClsRef_SearchArg.FileInfo.SearchFileNoS, GetSearchRecodeInsertPointer, ClsRef_RecodeInfo, True)                       '検索キー情報読み込み
            End If
        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_SEARCH_RECODE_INSERT_POINTER)                        'エラーを設定
        End Try
    End Function

    ''' <summary>
    ''' 該当する要素の最後の位置を決定する関数
    ''' </summary>
    ''' <param name="ClsRef_SearchArg">検索キー情報</param>
    ''' <param name="IntVal_CheckPointer">現在検索している該当するポインタ</param>
    ''' <param name="IntVal_EndPointer">最後尾ポインタ</param>
    ''' <returns>検索で該当した最後要素のポインタ</returns>
    ''' <remarks></remarks>
    Private Function GetLastEqualSearchRecodePointer(ByRef ClsRef_SearchArg As NSD_SEARCH_ARGUMENT_INFO, ByVal IntVal_CheckPointer As Long, ByVal IntVal_EndPointer As Long) As Long
        ' Walks forward from the given record while first keys equal the search key and returns
        ' the last such record. It returns the starting record if the next one does not match, and
        ' it never passes IntVal_EndPointer. With records 4, 5 and 6 matching and record 6's
        ' second key different, a start of 4 returns 6.
        GetLastEqualSearchRecodePointer = IntVal_CheckPointer                                             '該当する要素の最後の位置を決定する関数

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            Dim ClsLoc_SearchKeyRecode As New NSD_DATA_SearchRecodeInfo                                 '該当レコード情報
            Dim ClsLoc_SearchKeyInfo1 As New NSD_DATA_SearchKeyInfo()                                  '検索キー情報
            Dim ClsLoc_SearchKeyInfo2 As New NSD_DATA_SearchKeyInfo()                                  '検索キー情報
            Dim i_Loop As Long                                                                          'ループカウンタ

            i_Loop = IntVal_CheckPointer
            Do While True                                                                               'データ数分のループ
                If i_Loop + 1 <= IntVal_EndPointer Then
                    i_Loop = i_Loop + 1
                    ' The next record's two keys are read into local objects, so the caller's
                    ' record info stays untouched.
                    If ReadSearchKeyRecodeManagement(ClsRef_SearchArg, i_Loop, ClsLoc_SearchKeyRecode, ClsLoc_SearchKeyInfo1, ClsLoc_SearchKeyInfo2, True) = False Then
                        Exit Do
                    End If
                    Select Case SearchKeyCompea(ClsLoc_SearchKeyInfo1, ClsRef_SearchArg.SearchStartKey, ClsRef_SearchArg.SearchInfo)                             '比較対象と検索対処キーの比較
                        Case 0                                                                                      '比較対象データ＝検索対象キー
                            GetLastEqualSearchRecodePointer = i_Loop                                                '指定位置を返す
                            ' The walk continues only if this record's second key also matches,
                            ' meaning the equal run may go on into the next record.
                            Select Case SearchKeyCompea(ClsLoc_SearchKeyInfo2, ClsRef_SearchArg.SearchStartKey, ClsRef_SearchArg.SearchInfo)                        '次の要素の内容との比較
                                Case 0                                                                                  '比較対象データ＝検索対象キー
                                    Continue Do
                                Case Else
                                    Exit Do
                            End Select
                        Case Else
                            Exit Do
                    End Select
                Else
                    Exit Do
                End If
            Loop
        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_LAST_EQUAL_SEARCH_RECODE_POINTER)                    'エラーを設定
        End Try
    End Function

    ''' <summary>
    ''' 検索キーデータの挿入ポインタを決定する関数
    ''' </summary>
    ''' <param name="ClsRef_SearchArg">検索キー情報</param>
    ''' <param name="ClsVal_RecodeInfo">レコード情報</param>
    ''' <returns>決定ポインタ==0(エラー)、1<=決定ポインタ<=要素数(データの位置を指す)、決定ポインタ=要素数+1(新規に追加する終端の位置を指す)</returns>
    ''' <remarks></remarks>
    Private Function GetSearchKeyInsertPointer(ByRef ClsRef_SearchArg As NSD_SEARCH_ARGUMENT_INFO, ByVal ClsVal_RecodeInfo As NSD_DATA_SearchRecodeInfo) As Long
        ' Bisects the key slots Start to End of one group and returns the first slot holding a
        ' larger key, after any run of equal keys, so equal keys keep arrival order. The result
        ' ranges from Start to End+1, and End+1 means the key is appended.
        GetSearchKeyInsertPointer = 0                                                                     '決定ポインタ

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            Dim Int64Val_LastPointer As Long                                                              '現在検索最終位置
            Dim Int64Val_StartPointer As Long                                                             '開始ポインタ
            Dim Int64Val_EndPointer As Long                                                               '終了ポインタ
            Dim Int64Val_CheckPointer As Long                                                             '今まで検索している位置
            Dim ClsLoc_SearchKeyInfo As NSD_DATA_SearchKeyInfo                                          '検索キー情報
            Dim IntLoc_SearchKeyFlag As Integer                                                           'キーを変更したフラグ -1以下、1は小さい、0はキーが同じ
            Dim Int64Loc_LastCheckPoint As Long                                                           '最終チェックポイント
            Dim BlnLoc_LastCheck As Boolean                                                               '開始ポインタ＝終了ポインタの時連続して位置を確定したかを保持するフラグ
            Dim i_Loop As Long                                                                            'ループカウンタ

            Int64Val_LastPointer = 0                                                                       '現在最終検索位置
            ' Unlike the record search, these bounds are actual slot numbers, not 0-based indexes.
            Int64Val_StartPointer = ClsVal_RecodeInfo.Int64_StartRecodeNo
            Int64Val_EndPointer = ClsVal_RecodeInfo.Int64_EndRecodeNo                                     '終了ポインタ
            Int64Val_CheckPointer = 0                                                                     'チェックポインタ
            ClsLoc_SearchKeyInfo = New NSD_DATA_SearchKeyInfo()                                           '検索キー情報
            IntLoc_SearchKeyFlag = 0
            Int64Loc_LastCheckPoint = 0                                                                   '最終チェックポイント
            BlnLoc_LastCheck = False

            Do While Int64Val_StartPointer <= Int64Val_EndPointer
                If Int64Val_StartPointer = Int64Val_EndPointer Then
                    If BlnLoc_LastCheck = True Then
                        Exit Do
                    End If
                    BlnLoc_LastCheck = True
                End If
                ' The midpoint rounds half to even as in the record search. Slots 101 and 104 give
                ' 102.5, which becomes 102.
                Int64Val_CheckPointer = (Int64Val_StartPointer + Int64Val_EndPointer) / 2                              '位置を決定
                Int64Val_LastPointer = Int64Val_CheckPointer
                ' A midpoint equal to the slot tested last time would repeat the same read.
                ' Instead the bound is nudged by one in the direction the flag recorded: -1 raises
                ' Start and 1 lowers End.
                If Int64Loc_LastCheckPoint = Int64Val_LastPointer Then
                    Select Case IntLoc_SearchKeyFlag
                        Case -1                                                                               '1つ前のキーより検索キーが大きい場合は検索キーを追加すべき位置と判断する
                            Int64Val_StartPointer = Int64Val_StartPointer + 1
                            Continue Do
                        Case 1                                                                                '比較位置の前のキーより検索キーが小さい場合比較位置の次のデータを追加位置として返す
                            Int64Val_EndPointer = Int64Val_EndPointer - 1
                            Continue Do
                    End Select
                End If

                ' Each probe reads one key slot of the group. A read failure ends bisection and
                ' drops to the check after the loop.
                If ReadSearchKeyTable(ClsRef_SearchArg, Int64Val_LastPointer, ClsLoc_SearchKeyInfo, True) = False Then
                    Exit Do
                End If

                ' Remembered so the next pass can tell whether the midpoint repeats.
                Int64Loc_LastCheckPoint = Int64Val_LastPointer

                Select Case SearchKeyCompea(ClsLoc_SearchKeyInfo, ClsRef_SearchArg.SearchStartKey, ClsRef_SearchArg.SearchInfo)
                    Case -1                                                                                       '現在の位置が小さい場合
                        'チェックポインタが終了ポインタより小さければ次のデータと比較
                        If Int64Val_LastPointer + 1 <= ClsVal_RecodeInfo.Int64_EndRecodeNo Then
                            '終端でない場合次の位置の比較をする
                            Int64Val_LastPointer = Int64Val_LastPointer + 1
                            ' The probed key is below the new key, so the slot after it is read. A
                            ' larger key there means the new key goes exactly at that slot. For
                            ' keys 10 and 20 at slots 105 and 106 and a new key 15, the result is
                            ' 106.
                            If ReadSearchKeyTable(ClsRef_SearchArg, Int64Val_LastPointer, ClsLoc_SearchKeyInfo, True) = False Then
                                Exit Do
                            End If
                            Select Case SearchKeyCompea(ClsLoc_SearchKeyInfo, ClsRef_SearchArg.SearchStartKey, ClsRef_SearchArg.SearchInfo)
                                Case -1                                                                               '1つ前のキーより検索キーが大きい場合は検索キーを追加すべき位置と判断する
                                Case 0                                                                                '同じキーを1番目に設定する
                                    GetSearchKeyInsertPointer = GetNextLageSearchKeyPointer(ClsRef_SearchArg, Int64Val_LastPointer, ClsVal_RecodeInfo.Int64_EndRecodeNo)
                                Case 1                                                                                '1つ前のキーより検索キーが小さい場合比較位置に追加すべきデータの位置と判断する
                                    GetSearchKeyInsertPointer = Int64Val_LastPointer
                                    Exit Do
                            End Select
                        Else
                            '終端ならば終端に追加すべきデータの位置と判断する
                            GetSearchKeyInsertPointer = ClsVal_RecodeInfo.Int64_EndRecodeNo + 1
                            Exit Do
                        End If
                        ' Raises Start. When Start already sits at the midpoint, it steps by one
                        ' and the flag records that the last move went up.
                        If Int64Val_StartPointer = Int64Val_CheckPointer Then
                            Int64Val_StartPointer = Int64Val_StartPointer + 1
                            IntLoc_SearchKeyFlag = -1
                        Else
                            Int64Val_StartPointer = Int64Val_CheckPointer
                        End If
                    Case 0                                                                                        '検索キーと同じキーが存在する場合
                        ' An equal key was found, so the slot after the end of the equal run is
                        ' returned.
                        GetSearchKeyInsertPointer = GetNextLageSearchKeyPointer(ClsRef_SearchArg, Int64Val_LastPointer, ClsVal_RecodeInfo.Int64_EndRecodeNo)
                        Exit Do
                    Case 1                                                                                        '比較キーと大きい場合
                        ' The probed key is larger. At the group's first slot, the new key becomes
                        ' the new first entry.
                        If Int64Val_LastPointer = ClsVal_RecodeInfo.Int64_StartRecodeNo Then
                            GetSearchKeyInsertPointer = ClsVal_RecodeInfo.Int64_StartRecodeNo                     'すべてのキーより小さい場合比較位置に追加すべきデータの位置と判断する
                            Exit Do
                        End If

                        Int64Val_LastPointer = Int64Val_LastPointer - 1
                        ' Otherwise the slot before is checked. If its key is smaller, the new key
                        ' goes at the probed slot; if it is equal, the key goes after that run.
                        If ReadSearchKeyTable(ClsRef_SearchArg, Int64Val_LastPointer, ClsLoc_SearchKeyInfo, True) = False Then
                            Exit Do
                        End If
                        Select Case SearchKeyCompea(ClsLoc_SearchKeyInfo, ClsRef_SearchArg.SearchStartKey, ClsRef_SearchArg.SearchInfo)
                            Case -1                                                                               '1つ前のキーより検索キーが大きい場合は検索キーを追加すべき位置と判断する
                                ' The key before the probed slot is smaller, so the new key takes
                                ' the probed slot, which is LastPointer+1 here.
                                GetSearchKeyInsertPointer = Int64Val_LastPointer + 1
                                Exit Do
                            Case 0                                                                                '同じキーを1番目に設定する
                                GetSearchKeyInsertPointer = GetNextLageSearchKeyPointer(ClsRef_SearchArg, Int64Val_LastPointer, ClsVal_RecodeInfo.Int64_EndRecodeNo)
                                Exit Do
                            Case 1                                                                                '1つ前のキーより検索キーが更に小さい場合1つ前をチェックする
                                If Int64Val_LastPointer = ClsVal_RecodeInfo.Int64_StartRecodeNo Then
                                    GetSearchKeyInsertPointer = Int64Val_LastPointer
                                    Exit Do
                                End If
                        End Select
                        ' Lowers End, stepping by one at the midpoint, with the flag set to 1 for
                        ' the nudge above.
                        If Int64Val_EndPointer = Int64Val_CheckPointer Then
                            Int64Val_EndPointer = Int64Val_EndPointer - 1
                            IntLoc_SearchKeyFlag = 1
                        Else
                            Int64Val_EndPointer = Int64Val_CheckPointer
                        End If
                End Select
            Loop

            ' This is the fallback when bisection gave nothing. A full scan returns the first slot
            ' whose key is larger than the search key, or End+1 if there is none.
            If GetSearchKeyInsertPointer = 0 Then
                ' Each key not above the new key moves the answer past it, and the first larger
                ' key stops the scan. For keys 10, 20 and 30 in slots 101 to 103 and a new key 20,
                ' the answer goes to 102, then 103, and stops at 103. A failed read exits with the
                ' value reached so far.
                For i_Loop = ClsVal_RecodeInfo.Int64_StartRecodeNo To ClsVal_RecodeInfo.Int64_EndRecodeNo                                                 '検索キー情報のカウントで繰り返す
                    If ReadSearchKeyTable(ClsRef_SearchArg, i_Loop, ClsLoc_SearchKeyInfo, True) = False Then
                        Exit Try                                                                              '終了
                    End If
                    Select Case SearchKeyCompea(ClsLoc_SearchKeyInfo, ClsRef_SearchArg.SearchStartKey, ClsRef_SearchArg.SearchInfo)
                        Case -1, 0                                                                            '検索キーと比較対象キーが検索に該当した場合、データを決定する。
                            GetSearchKeyInsertPointer = i_Loop + 1                                            '決定  
                        Case Else
                            GetSearchKeyInsertPointer = i_Loop
                            Exit For
                    End Select
                Next
                If GetSearchKeyInsertPointer = 0 Then
                    GetSearchKeyInsertPointer = ClsVal_RecodeInfo.Int64_EndRecodeNo + 1                        'データを返す
                End If
            End If
        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_SEARCHKEY_INSERT_POINTER)                            'エラーを設定
        End Try
    End Function

    '''<summary>
    ''' 検索キーのポインタを決定位置に追加する関数
    ''' </summary>
    ''' <param name="ClsRef_SearchArg">検索キー情報</param>
    ''' <param name="ClsVal_RecodeInfo">レコード情報</param>
    ''' <param name="IntVal_InsertPointer">挿入すべきポインタ位置</param>
    ''' <param name="BlnVal_LastDataMove">現在の終端データを上書きすべきならば真を設定</param>
    ''' <returns>偽(エラー)、真(成功)</returns>
    ''' <remarks>現在の終端の一つ前データ以降を一つずらす必要がある</remarks>
    Private Function MoveSearchKeyPointer(ByRef ClsRef_SearchArg As NSD_SEARCH_ARGUMENT_INFO, ByVal ClsVal_RecodeInfo As NSD_DATA_SearchRecodeInfo, ByVal IntVal_InsertPointer As Long, ByVal BlnVal_LastDataMove As Boolean) As Boolean
        ' Opens a one-slot gap at IntVal_InsertPointer by copying the group's key blocks up one
        ' slot, then adds one to the mirror value of each moved block's reference. Returns True
        ' also when nothing needs moving.
        MoveSearchKeyPointer = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            Dim Int64Loc_MoveCount As Long                                               '移動件数
            Dim Int64Loc_LastDataPointer As Long                                         '次のレコード指定ポインタ
            Dim Byte_Data() As Byte                                                      '読み込みデータ受取配列
            Dim Int64Loc_MirrorPointer As Long                                           '検索キーミラーテーブルポインタ
            Dim LngLoc_SearchMirror() As Long                                            '更新するコメントミラーテーブルデータ位置情報
            Dim i_Loop1 As Integer                                                       'ループカウンタ１
            Dim i_Loop2 As Integer                                                       'ループカウンタ２
            Dim i_Loop3 As Integer                                                       'ループカウンタ3
            Dim IntLoc_KeySize As Integer                                                '検索キーデータブロックデータサイズ
            Dim IntLoc_MoveCount As Integer                                              '移動件数
            Dim IntLoc_WorkCount As Integer                                              '一回のワーク読み込み件数

            ' Normally every slot from the insert point to End moves, with the topmost landing at
            ' End+1. For a group of 200 or more, or when BlnVal_LastDataMove is False, the last
            ' slot is not moved and is overwritten by the one below it, so the group keeps its
            ' size. For Start 101, End 300 and insert point 250, 50 slots move, 250 to 299 into
            ' 251 to 300.
            Int64Loc_MoveCount = ClsVal_RecodeInfo.Int64_EndRecodeNo - IntVal_InsertPointer + 1                                       '移動件数を設定
            Int64Loc_LastDataPointer = ClsVal_RecodeInfo.Int64_EndRecodeNo + 1
            If 200 <= ClsVal_RecodeInfo.Int64_EndRecodeNo - ClsVal_RecodeInfo.Int64_StartRecodeNo + 1 Then
                Int64Loc_MoveCount = Int64Loc_MoveCount - 1                                                           '終端一つ前のデータ移動
                Int64Loc_LastDataPointer = Int64Loc_LastDataPointer - 1                                               '終端一つ前を指定する
            Else
                If BlnVal_LastDataMove = False Then
                    Int64Loc_MoveCount = Int64Loc_MoveCount - 1
                    Int64Loc_LastDataPointer = Int64Loc_LastDataPointer - 1
                End If
            End If
            ' In the normal case an insert point of End+1 gives a count of 0, so an append moves
            ' nothing.
            If Int64Loc_MoveCount > 0 Then
                'データ数が0より大きい場合

                IntLoc_KeySize = ClsRef_SearchArg.FileInfo.SearchInfo(ClsRef_SearchArg.SearchInfoNo).SearchKeyOneDataBlockSize
                'データ件数、ポインタの初期化、保持数の計算
                i_Loop1 = 0
                i_Loop2 = 0
                i_Loop3 = 0
                LngLoc_SearchMirror = Nothing
                ' One mirror reference is collected per moved slot, in the order the blocks are
                ' read.
                ReDim LngLoc_SearchMirror(0 To Int64Loc_MoveCount - 1)
                IntLoc_MoveCount = Int64Loc_MoveCount
                Byte_Data = Nothing
                IntLoc_WorkCount = 0

                Dim IntLoc_ReadCount As Integer                                                                               '読み込む件数を設定   
                ' Blocks are moved at most 10 per read and write.
                IntLoc_ReadCount = 10

                '累積ループ
                Do While True
                    ' Copies go from the top down, so each write lands only on slots already read.
                    ' With End 150 and 31 slots to move, the batches are 141-150 into 142-151,
                    ' then 131-140, 121-130, and finally 120 into 121.
                    If IntLoc_MoveCount <= 0 Then
                        '移動件数がなくなれば終了
                        Exit Do
                    End If

                    'データレコード数を設定
                    IntLoc_WorkCount = IntLoc_MoveCount
                    If IntLoc_MoveCount > IntLoc_ReadCount Then
                        '一回の読み込みデータが定義数以上なら定義数に設定
                        IntLoc_WorkCount = IntLoc_ReadCount
                    End If

                    '前方コピーのため、後ろの位置に読み込むべきデータの類縁ポインタ
                    Int64Loc_LastDataPointer = Int64Loc_LastDataPointer - IntLoc_WorkCount

                    '読み込む数だけ読込み
                    If ReadWrite_SearchKeyBlockData(NSD_FILE_READ_WRITE.FILE_READ, ClsRef_SearchArg.FileInfo.SearchFileNo, IntLoc_KeySize, Int64Loc_LastDataPointer, IntLoc_WorkCount, Byte_Data, True) = False Then
                        '読み込み失敗
                        Exit Try
                    End If

                    i_Loop2 = 0

                    ' The value ChangeByteToInt64 reads at the start of each block is taken as
                    ' that entry's reference for the mirror update.
                    For i_Loop1 = 0 To IntLoc_WorkCount - 1
                        '読み込んだだけループさせる
                        LngLoc_SearchMirror(i_Loop3) = ChangeByteToInt64(Byte_Data, i_Loop2)                              '現在位置の索引ポインタを取得　
                        ' Blocks lie back to back, each IntLoc_KeySize bytes long, so the offset
                        ' steps by the block size.
                        i_Loop2 = i_Loop2 + IntLoc_KeySize                                                                '次の位置
                        i_Loop3 = i_Loop3 + 1                                                                             '次のミラーポインタ位置
                    Next

                    'ポインタは後方にシフトしているため、ポインタを１加算し書き込み
                    If ReadWrite_SearchKeyBlockData(NSD_FILE_READ_WRITE.FILE_WRITE, ClsRef_SearchArg.FileInfo.SearchFileNo, IntLoc_KeySize, Int64Loc_LastDataPointer + 1, IntLoc_WorkCount, Byte_Data, True) = False Then
                        '書込み失敗
                        Exit Try
                    End If

                    '読み込み後の引数準備
                    IntLoc_MoveCount = IntLoc_MoveCount - IntLoc_WorkCount              '現在の最終位置す
                Loop                                                                    'ワーク単位での移動は終了

                'ミラーテーブルを設定
                Int64Loc_MirrorPointer = 0
                ' Each non-zero reference has its mirror value raised by one, matching the
                ' one-slot shift of its block. A zero reference is skipped.
                For i_Loop1 = 0 To LngLoc_SearchMirror.Length - 1
                    If LngLoc_SearchMirror(i_Loop1) <> 0 Then
                        Int64Loc_MirrorPointer = ReadSearchMirrorTable(ClsRef_SearchArg.FileInfo, LngLoc_SearchMirror(i_Loop1))     'ミラーポインタ情報の取得
                        Int64Loc_MirrorPointer = Int64Loc_MirrorPointer + 1                                                         'ループの中断はしないでリストを更新し続ける
                        WriteSearchMirrorTable(ClsRef_SearchArg.FileInfo, LngLoc_SearchMirror(i_Loop1), Int64Loc_MirrorPointer)     'ミラーポインタ出力
                    End If
                Next i_Loop1
            End If
            ' Success is reported only after every batch was read and written. A failed read or
            ' write leaves through Exit Try with False.
            MoveSearchKeyPointer = True                                                            '成功
        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_MOVE_SEARCH_KEY_POINTER)                 'エラーを設定
        End Try
    End Function

    ''' <summary>
    ''' 次の大きいキーの位置を検索する関数
    ''' </summary>
    ''' <param name="ClsRef_SearchArg">検索キー情報</param>
    ''' <param name="IntVal_CheckPointer">現在検索している該当するポインタ</param>
    ''' <param name="IntVal_EndPointer">最後尾ポインタ</param>
    ''' <returns>現在を含め以降の文字が大きい位置</returns>
    ''' <remarks></remarks>
    Private Function GetNextLageSearchKeyPointer(ByRef ClsRef_SearchArg As NSD_SEARCH_ARGUMENT_INFO, ByVal IntVal_CheckPointer As Long, ByVal IntVal_EndPointer As Long) As Long
        ' Walks forward from IntVal_CheckPointer over keys equal to the search key and returns the
        ' first slot whose key differs, or IntVal_EndPointer+1 when the run reaches the end. With
        ' a check slot of 10, End 12 and slots 11 and 12 equal, the result is 13; if slot 11 were
        ' larger, it would be 11.
        GetNextLageSearchKeyPointer = IntVal_CheckPointer                                             '現在検索している該当するポインタ
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            Dim ClsLoc_SearchKeyInfo As NSD_DATA_SearchKeyInfo                                          '検索キー情報
            Dim i_Loop As Long                                                                          'ループカウンタ

            ClsLoc_SearchKeyInfo = New NSD_DATA_SearchKeyInfo()
            i_Loop = IntVal_CheckPointer
            Do While True                                                                               'データ数分のループ
                If i_Loop + 1 <= IntVal_EndPointer Then
                    'チェックポインタが終了ポインタより小さければ次のデータと比較
                    i_Loop = i_Loop + 1
                    ' Each step reads one key slot. A read failure returns the last slot reached,
                    ' or the starting slot if none was.
                    If ReadSearchKeyTable(ClsRef_SearchArg, i_Loop, ClsLoc_SearchKeyInfo, True) = False Then
                        Exit Do
                    End If
                    Select Case SearchKeyCompea(ClsLoc_SearchKeyInfo, ClsRef_SearchArg.SearchStartKey, ClsRef_SearchArg.SearchInfo)
                        Case 0                                                                                  '検索キーと比較キーが同じ場合
                            GetNextLageSearchKeyPointer = i_Loop                                                '同じ場合現在ポインタ位置を１増やす
                            Continue Do
                        Case Else                                                                               '検索キーと比較キーが同じ以外の場合
                            GetNextLageSearchKeyPointer = i_Loop
                            Exit Do
                    End Select
                Else
                    ' The equal run reaches End, so the new key goes after the group's last slot.
                    GetNextLageSearchKeyPointer = IntVal_EndPointer + 1
                    Exit Do
                End If
            Loop
        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_NEXT_LAGE_SEARCH_KEY_POINTER)                       'エラーを設定
        End Try
    End Function
#End Region
End Class

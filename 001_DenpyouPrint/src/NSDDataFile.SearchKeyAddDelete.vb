' Keeps a sorted search-key file split into blocks: each block record, in the SearchFileNoS file,
' holds a start/end range of key slots in the search file, and one management record per search
' condition holds the block count and the key count. Deleting starts in Delete_SearchKeyFile. It
' has Delete_OneDataSearchKeyFile flag the key's record chain as deleted, then either removes a
' one-key block or shifts the block's later keys down one slot and adjusts the mirror table.
' Adding starts in AddOneSearchKey. It loads the management record into the shared field
' ClsPrv_Management_SearchFile, and SearchKeyInsertPointer picks the first-data, last-block or
' middle path, whose helpers change that field's counts. AddOneSearchKey then writes the field
' back. Each method resets the error number on entry, signals failure through a False or 0 result,
' and sets its own error number only when an exception is caught.
Partial Public Class NSDDataFile
    Implements IDisposable

    ''' --------------------------------------------------------------------------------
    '''	<summary>検索キーファイルから古いレコードを削除する</summary>
    ''' <param name="ClsVal_FileInfo">ファイル情報</param>
    ''' <param name="ClsVal_SearchInfo">登録するデータのレコード情報</param>
    ''' <param name="IntVal_SearchInfoNo">検索条件の番号</param>
    ''' <param name="Int64Val_SSearchKeyRecode">処理する検索キーレコード位置</param>
    ''' <param name="Int64Val_SearchKeyRecodeNo">処理する検索キー情報の位置</param>
    ''' <returns>(True:正常終了 False:異常終了)</returns>
    ''' --------------------------------------------------------------------------------
    Private Function Delete_SearchKeyFile(ByVal ClsVal_FileInfo As NSD_DataFileInfo, ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_INFO, ByVal IntVal_SearchInfoNo As Integer, ByVal Int64Val_SSearchKeyRecode As Long, ByVal Int64Val_SearchKeyRecodeNo As Long) As Boolean
        ' Starts as False, and every Exit Try keeps it so; only reaching the end of the Try block
        ' returns True.
        Dim FuncBln_Return As Boolean   'この関数の戻り値
        Dim ReadSearchKey As Byte()     'データを格納していくバイト配列
        Dim ReadSearchManagementInfo As NSD_DATA_SearchManagementInfo
        Dim ReadSearchKeyInfo As NSD_DATA_SearchKeyInfo
        Dim SSearchKeyRecodeInfo As NSD_DATA_SearchRecodeInfo
        Dim Int64_DeleteRecodeNo() As Long
        Dim Int64_SearchRecodeIndex As Long
        Dim IntCnt_DeleteCount As Integer
        Dim Int64_DeleteRecodeInfo As Long
        Dim NextSSearchKeyRecodeInfo As NSD_DATA_SearchRecodeInfo
        Dim ClsPrv_SearchKeyInfo() As NSD_DATA_SearchKeyInfo
        Dim Int64_InsertPointer() As Long
        Dim IntCnt_PointerCount As Integer
        Dim Int64_SearchKeyMirror As Long
        Dim IntCnt_DeleteRecode As Integer
        Dim IntCnt_ArrayCount As Integer
        Dim IntCnt_wt As Integer
        Dim ExcepExc_Trap As Exception      '補足した例外

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try

            ReadSearchKeyInfo = New NSD_DATA_SearchKeyInfo
            SSearchKeyRecodeInfo = New NSD_DATA_SearchRecodeInfo
            Int64_SearchRecodeIndex = 0
            IntCnt_DeleteCount = 0
            ReadSearchManagementInfo = New NSD_DATA_SearchManagementInfo
            ' The management record number is the condition number plus one, so condition 0 uses
            ' record 1. The block count read here is needed by the one-key branch, which shifts
            ' and then decrements it.
            ReadWrite_SearchManagement(NSDDataFile.NSD_FILE_READ_WRITE.FILE_READ, ClsVal_FileInfo.SearchManagementFileNo, CType(IntVal_SearchInfoNo + 1, NSD_FILE_MANAGEMENT_RECODE_INFO), ReadSearchManagementInfo)
            ' The key info read here is not used later; a failed read only stops the delete before
            ' anything on disk has changed.
            If Not (ReadSearchKeyTable(ClsVal_FileInfo, ClsVal_SearchInfo, IntVal_SearchInfoNo, Int64Val_SearchKeyRecodeNo, ReadSearchKeyInfo, True)) Then
                Exit Try
            End If
            Int64_DeleteRecodeNo = Nothing
            ' The chain is flagged as deleted before any slot is shifted or blanked, while
            ' Int64Val_SearchKeyRecodeNo still points at the key's first record.
            If Not (Delete_OneDataSearchKeyFile(ClsVal_FileInfo, ClsVal_SearchInfo, IntVal_SearchInfoNo, Int64Val_SearchKeyRecodeNo, Int64_DeleteRecodeNo)) Then
                Exit Try
            End If
            ' The block record read here supplies the start/end range that picks one of the two
            ' branches below.
            If Not (ReadSearchRecodeTable(ClsVal_FileInfo, Int64Val_SSearchKeyRecode, SSearchKeyRecodeInfo)) Then
                Exit Try
            End If
            ReadSearchKey = Nothing
            ' One key block wide; a buffer that is re-created with ReDim is all zero, so writing
            ' it blanks a slot.
            ReDim ReadSearchKey(0 To ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).SearchKeyOneDataBlockSize - 1)
            ' Equal start and end means the block holds a single key, the one being deleted, so
            ' the whole block record is removed instead of shrinking the range.
            If SSearchKeyRecodeInfo.Int64_StartRecodeNo = SSearchKeyRecodeInfo.Int64_EndRecodeNo Then
                '処理するレコードが開始と終端が同じレコードなら
                If Not (ReadWrite_SearchKeyData(NSDDataFile.NSD_FILE_READ_WRITE.FILE_READ, ClsVal_FileInfo.SearchFileNo, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).SearchKeyOneDataBlockSize, Int64Val_SearchKeyRecodeNo, ReadSearchKey, False, 0)) Then
                    Exit Try
                End If
                ' The first eight bytes of the key slot, read as an Int64, are the mirror table
                ' key; it must be taken before the slot is blanked below.
                Int64_DeleteRecodeInfo = ChangeByteToInt64(ReadSearchKey, 0)
                ' A fresh zero buffer, so the write that follows clears the block's only slot.
                ReDim ReadSearchKey(0 To ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).SearchKeyOneDataBlockSize - 1)
                If Not (ReadWrite_SearchKeyData(NSDDataFile.NSD_FILE_READ_WRITE.FILE_WRITE, ClsVal_FileInfo.SearchFileNo, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).SearchKeyOneDataBlockSize, SSearchKeyRecodeInfo.Int64_StartRecodeNo, ReadSearchKey, True, 0)) Then
                    Exit Try
                End If
                ' Block records exist after this one only when its number is below the block
                ' count.
                If (Int64Val_SSearchKeyRecode + 1) <= ReadSearchManagementInfo.Int64_SearchManagementRecodeCount Then
                    NextSSearchKeyRecodeInfo = New NSD_DATA_SearchRecodeInfo
                    ' Each later block record moves one slot lower: with 5 blocks and block 2
                    ' removed, records 3, 4 and 5 are copied to 2, 3 and 4. Ascending order reads
                    ' every record before its slot is overwritten.
                    For Int64_SearchRecodeIndex = (Int64Val_SSearchKeyRecode + 1) To ReadSearchManagementInfo.Int64_SearchManagementRecodeCount
                        If Not (ReadWrite_SearchRecodeData(NSDDataFile.NSD_FILE_READ_WRITE.FILE_READ, ClsVal_FileInfo.SearchFileNoS, Int64_SearchRecodeIndex, NextSSearchKeyRecodeInfo, True)) Then
                            Exit Try
                        End If
                        If Not (ReadWrite_SearchRecodeData(NSDDataFile.NSD_FILE_READ_WRITE.FILE_WRITE, ClsVal_FileInfo.SearchFileNoS, Int64_SearchRecodeIndex - 1, NextSSearchKeyRecodeInfo, True)) Then
                            Exit Try
                        End If
                    Next
                End If
                ' The deleted key's mirror entry is set to 0.
                WriteSearchMirrorTable(ClsVal_FileInfo, Int64_DeleteRecodeInfo, 0)
                ' The count drops after the shift, so the old last slot, which now duplicates the
                ' one below it, falls outside the count.
                ReadSearchManagementInfo.Int64_SearchManagementRecodeCount -= 1
                ReadWrite_SearchManagement(NSDDataFile.NSD_FILE_READ_WRITE.FILE_WRITE, ClsVal_FileInfo.SearchManagementFileNo, CType(IntVal_SearchInfoNo + 1, NSD_FILE_MANAGEMENT_RECODE_INFO), ReadSearchManagementInfo)
            Else
                '処理するレコードが開始と終端が違うレコードなら
                Int64_InsertPointer = Nothing
                ' One entry per key after the deleted one, End minus the key position: key 10 in a
                ' block ending at 13 gives 3 entries. If the deleted key is the last in the block,
                ' the range 0 To -1 gives an empty array and both loops below do nothing.
                ReDim Int64_InsertPointer(0 To CInt(SSearchKeyRecodeInfo.Int64_EndRecodeNo - (Int64Val_SearchKeyRecodeNo + 1)))
                IntCnt_PointerCount = 0
                IntCnt_ArrayCount = 0
                IntCnt_DeleteRecode = CInt(SSearchKeyRecodeInfo.Int64_EndRecodeNo - Int64Val_SearchKeyRecodeNo)
                ReDim ClsPrv_SearchKeyInfo(0 To IntCnt_DeleteRecode - 1)

                ' Reuses the buffer sized at the ReDim above the branch.
                If Not (ReadWrite_SearchKeyData(NSDDataFile.NSD_FILE_READ_WRITE.FILE_READ, ClsVal_FileInfo.SearchFileNo, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).SearchKeyOneDataBlockSize, Int64Val_SearchKeyRecodeNo, ReadSearchKey, False, 0)) Then
                    Exit Try
                End If
                ' The mirror table key of the deleted slot, saved before the slot is overwritten
                ' by the shift.
                Int64_DeleteRecodeInfo = ChangeByteToInt64(ReadSearchKey, 0)
                IntCnt_DeleteCount = 0
                IntCnt_ArrayCount = 0
                ' Closes the gap by copying each following key one slot lower: with key 10 deleted
                ' and End 13, slots 11, 12 and 13 go to 10, 11 and 12. Ascending order reads each
                ' slot before it is overwritten.
                For Int64_SearchRecodeIndex = (Int64Val_SearchKeyRecodeNo + 1) To SSearchKeyRecodeInfo.Int64_EndRecodeNo
                    If Not (ReadWrite_SearchKeyData(NSDDataFile.NSD_FILE_READ_WRITE.FILE_READ, ClsVal_FileInfo.SearchFileNo, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).SearchKeyOneDataBlockSize, Int64_SearchRecodeIndex, ReadSearchKey, False, 0)) Then
                        Exit Try
                    End If
                    ' The mirror key of each moved slot is collected so its mirror entry can
                    ' follow the move.
                    Int64_InsertPointer(IntCnt_PointerCount) = ChangeByteToInt64(ReadSearchKey, 0)
                    IntCnt_PointerCount += 1
                    If Not (ReadWrite_SearchKeyData(NSDDataFile.NSD_FILE_READ_WRITE.FILE_WRITE, ClsVal_FileInfo.SearchFileNo, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).SearchKeyOneDataBlockSize, Int64_SearchRecodeIndex - 1, ReadSearchKey, True, 0)) Then
                        Exit Try
                    End If
                    IntCnt_DeleteCount += 1
                Next Int64_SearchRecodeIndex
                Int64_SearchKeyMirror = 0
                ' Every moved key now sits one slot lower, so its mirror entry is decremented by
                ' one; entries whose key is 0 are skipped.
                For IntCnt_wt = 0 To Int64_InsertPointer.Length - 1
                    If Not (Int64_InsertPointer(IntCnt_wt) = 0) Then
                        Int64_SearchKeyMirror = ReadSearchMirrorTable(ClsVal_FileInfo, Int64_InsertPointer(IntCnt_wt))
                        Int64_SearchKeyMirror -= 1
                        WriteSearchMirrorTable(ClsVal_FileInfo, Int64_InsertPointer(IntCnt_wt), Int64_SearchKeyMirror)
                    End If
                Next IntCnt_wt
                ' Runs after the adjustment loop, zeroing the deleted key's entry.
                WriteSearchMirrorTable(ClsVal_FileInfo, Int64_DeleteRecodeInfo, 0)

                ' A zero buffer blanks the last slot, which after the shift duplicates the slot
                ' below it.
                ReDim ReadSearchKey(0 To ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).SearchKeyOneDataBlockSize - 1)
                If Not (ReadWrite_SearchKeyData(NSDDataFile.NSD_FILE_READ_WRITE.FILE_WRITE, ClsVal_FileInfo.SearchFileNo, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).SearchKeyOneDataBlockSize, SSearchKeyRecodeInfo.Int64_EndRecodeNo, ReadSearchKey, True, 0)) Then
                    Exit Try
                End If
                ' The block shrinks by one and is written back to its own slot. The block count is
                ' unchanged here, so the management record is not rewritten in this branch.
                SSearchKeyRecodeInfo.Int64_EndRecodeNo -= 1
                If Not (ReadWrite_SearchRecodeData(NSDDataFile.NSD_FILE_READ_WRITE.FILE_WRITE, ClsVal_FileInfo.SearchFileNoS, Int64Val_SSearchKeyRecode, SSearchKeyRecodeInfo, True)) Then
                    Exit Try
                End If
            End If
            FuncBln_Return = True
        Catch ExcepExc_Trap
            ' Only an exception sets this error number; a False result from a called method leaves
            ' the error number as that method set it.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_DELETE_SEARCH_KEY_FILE)
            Exit Try
        Finally

        End Try
        Return FuncBln_Return
    End Function
    ''' --------------------------------------------------------------------------------
    '''	<summary>検索キーファイルの１データを削除する</summary>
    ''' <param name="ClsVal_FileInfo">ファイル情報</param>
    ''' <param name="ClsVal_SearchInfo">登録するデータのレコード情報</param>
    ''' <param name="IntVal_SearchInfoNo">検索条件の番号</param>
    ''' <param name="Int64Ref_ReadRecodeNo">読込む位置</param>
    ''' <param name="Int64Ref_DeleteRecodeNo">削除されたレコード位置</param>
    ''' <returns>(True:正常終了 False:異常終了)</returns>
    ''' --------------------------------------------------------------------------------
    Private Function Delete_OneDataSearchKeyFile(ByVal ClsVal_FileInfo As NSD_DataFileInfo, ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_INFO, ByVal IntVal_SearchInfoNo As Integer, ByRef Int64Ref_ReadRecodeNo As Long, ByRef Int64Ref_DeleteRecodeNo() As Long) As Boolean
        ' Follows the chain from Int64Ref_ReadRecodeNo through each record's Int64_AfterRecodeNo
        ' until it reaches 0, keeping every position and its key data. Each kept record is then
        ' written back with its use flag set to DELETE_DATA. The visited positions come back
        ' in Int64Ref_DeleteRecodeNo in chain order.
        Dim FuncBln_Return As Boolean   '関数の戻り値
        ' The first chain record is read from and written to SearchFileNo, and every later one
        ' uses SearchSubFileNo. The flag is set again before the write loop, so each record goes
        ' back to the file it came from.
        Dim Bln_FirstFile As Boolean     '一つ目のファイルフラグ(上書きを１つにする為)
        Dim SearchData() As NSD_DATA_SearchDataInfo     '検索キーのデータ配列
        Dim InsertPointer() As Long
        Dim DeletePoint As Long
        Dim SubFileNo As Integer
        Dim IntCnt_InsertCount As Integer
        Dim SearchKeyOneDataBlockSize As Integer
        Dim Readwrite_DataCount As Integer
        Dim SearchKeyOneDataSize As Integer
        Dim ReadBuf As Byte()        'データを格納していくバイト配列
        Dim WriteBuf As Byte()       'データを格納していくバイト配列
        Dim ExcepExc_Trap As Exception      '補足した例外

        'エラーコード初期化
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try

            '必要な定数を格納
            Readwrite_DataCount = 0
            SearchKeyOneDataBlockSize = ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).SearchKeyOneDataBlockSize
            ' The data part is the block without its header of IntPrv_DataBlockInfo_Size bytes,
            ' which holds the record info.
            SearchKeyOneDataSize = SearchKeyOneDataBlockSize - IntPrv_DataBlockInfo_Size
            '変数初期化
            SearchData = Nothing                                'データを格納していくバイト配列
            InsertPointer = Nothing                             'データを格納される位置を格納する配列
            Bln_FirstFile = True                                '一つ目のファイルフラグ
            SubFileNo = 0
            '次のレコードがなくなるまで処理をする
            DeletePoint = Int64Ref_ReadRecodeNo
            ' A position of 0 ends the chain. If the starting position is 0, InsertPointer stays
            ' Nothing, so reading its Length after the loop throws and the Catch returns False.
            Do While DeletePoint <> 0
                ReDim Preserve InsertPointer(0 To Readwrite_DataCount)
                InsertPointer(Readwrite_DataCount) = DeletePoint
                '１データ数分バッファ領域を作成
                ReadBuf = Nothing
                ReDim ReadBuf(0 To SearchKeyOneDataBlockSize - 1)
                ' Example: a chain of 7 then 12 reads slot 7 from SearchFileNo and slot 12 from
                ' SearchSubFileNo, and InsertPointer ends as {7, 12}.
                If Bln_FirstFile Then
                    SubFileNo = ClsVal_FileInfo.SearchFileNo
                    Bln_FirstFile = False
                Else
                    SubFileNo = ClsVal_FileInfo.SearchSubFileNo
                End If
                '検索キーファイルを読込む
                If Not (ReadWrite_SearchKeyData(NSDDataFile.NSD_FILE_READ_WRITE.FILE_READ, SubFileNo, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).SearchKeyOneDataBlockSize, DeletePoint, ReadBuf, True, 0)) Then
                    Exit Do
                End If
                ReDim Preserve SearchData(0 To Readwrite_DataCount)
                SearchData(Readwrite_DataCount) = New NSD_DATA_SearchDataInfo(0)
                '検索データ情報を取得
                ConvertReadSearchDataInfoFile(ReadBuf, SearchData(Readwrite_DataCount), False, SearchKeyOneDataSize)
                ' Byte_Data is replaced by a new array of exactly the data size, which the copy
                ' below fills from just past the header.
                ReDim SearchData(Readwrite_DataCount).Byte_Data(0 To SearchKeyOneDataSize - 1)
                '元データを一時保存
                Array.Copy(ReadBuf, IntPrv_DataBlockInfo_Size, SearchData(Readwrite_DataCount).Byte_Data, 0, SearchData(Readwrite_DataCount).Byte_Data.Length)
                DeletePoint = SearchData(Readwrite_DataCount).Cls_DataRecodeInfo.Int64_AfterRecodeNo
                Readwrite_DataCount += 1
            Loop
            ' The output array has one entry per visited position; each entry is filled only after
            ' its write succeeds.
            ReDim Int64Ref_DeleteRecodeNo(0 To InsertPointer.Length - 1)
            Bln_FirstFile = True
            For IntCnt_InsertCount = 0 To InsertPointer.Length - 1
                '削除レコード情報入れ替え
                SearchData(IntCnt_InsertCount).Cls_DataRecodeInfo.Int32_UseData = NSD_MASTERDATA_DELETE_STYLE.DELETE_DATA
                WriteBuf = Nothing
                ReDim WriteBuf(0 To SearchKeyOneDataBlockSize - 1)  'データを格納していくバイト配列
                '１データ書込み位置情報を変換
                ConvertWriteSearchDataRecodeInfo(SearchData(IntCnt_InsertCount).Cls_DataRecodeInfo, WriteBuf)
                'データ部分をコピー
                Array.Copy(SearchData(IntCnt_InsertCount).Byte_Data, 0, WriteBuf, IntPrv_DataBlockInfo_Size, SearchData(IntCnt_InsertCount).Byte_Data.Length)

                If Bln_FirstFile Then
                    SubFileNo = ClsVal_FileInfo.SearchFileNo
                    Bln_FirstFile = False
                Else
                    SubFileNo = ClsVal_FileInfo.SearchSubFileNo
                End If
                If Not (ReadWrite_SearchKeyData(NSDDataFile.NSD_FILE_READ_WRITE.FILE_WRITE, SubFileNo, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).SearchKeyOneDataBlockSize, InsertPointer(IntCnt_InsertCount), WriteBuf, True, 0)) Then
                    Exit Try
                End If
                ' If a write fails, the method returns False and this entry and all later ones
                ' stay 0.
                Int64Ref_DeleteRecodeNo(IntCnt_InsertCount) = InsertPointer(IntCnt_InsertCount)
            Next IntCnt_InsertCount
            FuncBln_Return = True
        Catch ExcepExc_Trap
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_DELETE_ONE_DATA_SEARCH_KEY_FILE)
            Exit Try
        Finally
        End Try
        Return FuncBln_Return
    End Function
    ''' --------------------------------------------------------------------------------
    '''	<summary>検索キーを追加する</summary>
    ''' <param name="ClsVal_SearchArg">追加データ情報</param>
    ''' <returns>(True:正常終了 False:異常終了)</returns>
    ''' --------------------------------------------------------------------------------
    Private Function AddOneSearchKey(ByVal ClsVal_SearchArg As NSD_SEARCH_ARGUMENT_INFO) As Boolean
        ' Stays False when no key position is obtained or an exception occurs.
        Dim FuncBln_Return As Boolean   '関数の戻り値
        Dim ExcepExc_Trap As Exception  '補足した例外

        'エラーコード初期化
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try

            '管理情報を読込む
            ReadWrite_SearchManagement(NSDDataFile.NSD_FILE_READ_WRITE.FILE_READ, ClsVal_SearchArg.FileInfo.SearchManagementFileNo, CType(ClsVal_SearchArg.SearchInfoNo + 1, NSD_FILE_MANAGEMENT_RECODE_INFO), ClsPrv_Management_SearchFile)
            '挿入位置を取得して書込む
            If (SearchKeyInsertPointer(ClsVal_SearchArg) = 0) Then
                Exit Try
            End If
            '管理レコードの書込み
            ReadWrite_SearchManagement(NSDDataFile.NSD_FILE_READ_WRITE.FILE_WRITE, ClsVal_SearchArg.FileInfo.SearchManagementFileNo, CType(ClsVal_SearchArg.SearchInfoNo + 1, NSD_FILE_MANAGEMENT_RECODE_INFO), ClsPrv_Management_SearchFile)

            FuncBln_Return = True

        Catch ExcepExc_Trap
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_ADD_ONE_SEARCH_KEY)
            Exit Try
        Finally
        End Try

        Return FuncBln_Return
    End Function
    ''' --------------------------------------------------------------------------------
    '''	<summary>検索キーファイルに書込む挿入位置を取得して、書込み処理を呼び出す</summary>
    ''' <param name="ClsVal_SearchArg">検索キーの情報</param>
    ''' <returns>検索キーファイルの位置</returns>
    ''' --------------------------------------------------------------------------------
    Private Function SearchKeyInsertPointer(ByVal ClsVal_SearchArg As NSD_SEARCH_ARGUMENT_INFO) As Long
        ' Default 0; a caught exception also returns 0 unless a path had already assigned a
        ' position.
        Dim FuncInt64_Return As Long               '関数の戻り値
        Dim LoopBln_First As Boolean
        Dim ClsPrv_Info As NSD_DATA_SearchRecodeInfo
        Dim InsertRecodeNo As Long
        Dim ExcepExc_Trap As Exception '捕捉した例外

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try

            InsertRecodeNo = 0 'レコード数

            ClsPrv_Info = New NSD_DATA_SearchRecodeInfo
            LoopBln_First = False
            ' At most two passes run: LoopBln_First is cleared at the top of each pass and set
            ' only by the reset below.
            Do
                LoopBln_First = False   'データが無いならループしない
                With ClsPrv_Management_SearchFile
                    ' A key count of 0 sends the key to the first-data path, which builds block 1.
                    If (.Int64_NativeDataCount = 0) Then
                        '一つも個人情報がないなら(一番先頭のデータだったなら)
                        FuncInt64_Return = SearchKeyInsertPointer_FirstData(ClsVal_SearchArg)
                    Else
                        '挿入データを書込むブロック位置を取得
                        InsertRecodeNo = GetSearchRecodeInsertPointer(ClsVal_SearchArg, ClsPrv_Info)
                        ' No block found: both counts are reset to 0. Continue Do jumps to the
                        ' Loop While test and skips the increment below, so the second pass takes
                        ' the first-data path.
                        If (InsertRecodeNo = 0) Then
                            'データがなければもう一度やり直す
                            LoopBln_First = True
                            ClsPrv_Management_SearchFile.Int64_NativeDataCount = 0
                            ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount = 0
                            Continue Do
                        ElseIf (ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount = InsertRecodeNo) Then
                            '最後のブロックに挿入するなら
                            '（最後のブロックへの挿入処理を呼び出し）
                            FuncInt64_Return = SearchKeyInsertPointer_LastBlock(ClsVal_SearchArg, InsertRecodeNo, ClsPrv_Info)
                        Else
                            '途中のブロックに挿入するなら
                            '（途中のブロックへの挿入処理を呼び出し）
                            FuncInt64_Return = SearchKeyInsertPointer_Middle(ClsVal_SearchArg, InsertRecodeNo, ClsPrv_Info)
                        End If
                    End If
                    ' Counts one more key after each pass that is not a reset.
                    .Int64_NativeDataCount += 1
                End With
            Loop While LoopBln_First

        Catch ExcepExc_Trap
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SEARCHKEY_INSERT_POINTER)
            Exit Try
        Finally
        End Try

        Return FuncInt64_Return
    End Function
    ''' --------------------------------------------------------------------------------
    '''	<summary>検索キーファイルに書込む（初めてのデータの時）</summary>
    ''' <param name="ClsRef_SearchArg">検索キーの情報</param>
    ''' <returns>検索キーファイルの位置</returns>
    ''' --------------------------------------------------------------------------------
    Private Function SearchKeyInsertPointer_FirstData(ByRef ClsRef_SearchArg As NSD_SEARCH_ARGUMENT_INFO) As Long
        ' Returns the new key's slot, or 0 when the key write fails.
        Dim FuncInt64_Return As Long '関数の戻り値
        Dim ClsPrv_Info As NSD_DATA_SearchRecodeInfo
        Dim InsertRecodeNo As Long
        Dim ClsPrv_WriteDataInfo() As NSD_DATA_SearchDataInfo
        Dim ExcepExc_Trap As Exception '捕捉した例外

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try

            InsertRecodeNo = 0 'レコード数
            ClsPrv_Info = New NSD_DATA_SearchRecodeInfo

            '管理レコードの書込み
            With ClsPrv_Management_SearchFile
                ' The block count restarts at 0, so the block record written below is always
                ' number 1.
                .Int64_SearchManagementRecodeCount = 0

                '新しい検索キーのレコード情報を取得とレコード情報配列を取得
                FuncInt64_Return = GetNewSearchRecodeInfo(ClsPrv_Info)

                ClsPrv_WriteDataInfo = Write_CleateWriteSearchKeyData(ClsRef_SearchArg)

                '１検索キーデータを書き込む
                If Not (Write_SearchKeyOneDataFile(ClsPrv_WriteDataInfo, ClsRef_SearchArg, FuncInt64_Return, ClsRef_SearchArg.SearchStartKey.Int64_RecodeNo)) Then
                    FuncInt64_Return = 0
                    Exit Try
                End If
                ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount += 1
                InsertRecodeNo = ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount
                '新しいレコードを書き込む
                If Not (ReadWrite_SearchRecodeData(NSDDataFile.NSD_FILE_READ_WRITE.FILE_WRITE, ClsRef_SearchArg.FileInfo.SearchFileNoS, InsertRecodeNo, ClsPrv_Info, True)) Then
                    Exit Try
                End If
            End With

        Catch ExcepExc_Trap
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SEARCHKEY_INSERT_POINTER_FIRST_DATA)
            Exit Try
        Finally
        End Try

        Return FuncInt64_Return
    End Function
    ''' --------------------------------------------------------------------------------
    '''	<summary>検索キーファイルに書込む（検索キー情報管理 最後のブロックに挿入）</summary>
    ''' <param name="ClsVal_SearchArg">検索キーの情報</param>
    ''' <param name="Int64Val_InsertManagementRecodeNo">挿入する検索キー情報の位置</param>
    ''' <param name="ClsRef_RecodeInfo">挿入位置を含むレコード情報</param>
    ''' <returns>検索キーファイルの位置</returns>
    ''' --------------------------------------------------------------------------------
    Private Function SearchKeyInsertPointer_LastBlock(ByVal ClsVal_SearchArg As NSD_SEARCH_ARGUMENT_INFO, ByVal Int64Val_InsertManagementRecodeNo As Long, ByRef ClsRef_RecodeInfo As NSD_DATA_SearchRecodeInfo) As Long
        ' 0 on every failure path and for an unexpected compare result.
        Dim FuncInt64_Return As Long            '関数の戻り値
        Dim Bln_Insert As Boolean
        Dim Int64_NewRecode As Long
        Dim Int64_InsertPoint As Long
        Dim ClsPrv_SearchKeyInfoInsertBottom As NSD_DATA_SearchKeyInfo
        Dim IntPrv_KeyCompearReturn As Integer
        Dim Bln_Error As Boolean
        Dim ClsPrv_SearchKeyInfo As NSD_DATA_SearchKeyInfo
        Dim ClsPrv_SearchKeyNewWriteData() As NSD_DATA_SearchDataInfo
        Dim ClsPrv_Info As NSD_DATA_SearchRecodeInfo
        Dim ClsPrv_WriteDataInfoNew() As NSD_DATA_SearchDataInfo
        Dim Int64_AfterNewRecode As Long
        Dim ClsPrv_WriteDataInfo() As NSD_DATA_SearchDataInfo
        Dim ExcepExc_Trap As Exception

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try

            Int64_InsertPoint = 0
            Int64_NewRecode = 0
            Bln_Insert = False

            ' The block size is End - Start + 1. A block of fewer than 100 keys takes the new key
            ' directly: start 201 and end 280 gives 80, so the key is inserted into it.
            If (100 <= (ClsRef_RecodeInfo.Int64_EndRecodeNo - ClsRef_RecodeInfo.Int64_StartRecodeNo + 1)) Then

                '検索キー情報最後取得
                ClsPrv_SearchKeyInfoInsertBottom = New NSD_DATA_SearchKeyInfo
                '終端レコードの検索キー情報を取得
                If Not (ReadSearchKeyTable(ClsVal_SearchArg, ClsRef_RecodeInfo.Int64_EndRecodeNo, ClsPrv_SearchKeyInfoInsertBottom, True)) Then
                    Exit Try
                End If
                ' Compares the block's last key with the new key. A result of -1 or 0 leads to a
                ' new block or in-place growth; 1 leads to a second compare against the first key.
                IntPrv_KeyCompearReturn = SearchKeyCompea(ClsPrv_SearchKeyInfoInsertBottom, ClsVal_SearchArg.SearchStartKey, ClsVal_SearchArg.SearchInfo, Nothing, NSD_SORT_KEY_STYLE.SORT_ASC)
                Select Case IntPrv_KeyCompearReturn
                    Case -1, 0
                        '検索キーの情報が等しい場合
                        Bln_Error = False
                        ' An equal result lets a block of 100 to 199 keys grow in place. With 150
                        ' keys the new key is inserted into the block; at 200 keys it goes to a
                        ' new block.
                        If (IntPrv_KeyCompearReturn = 0) AndAlso (200 > (ClsRef_RecodeInfo.Int64_EndRecodeNo - ClsRef_RecodeInfo.Int64_StartRecodeNo + 1)) Then
                            Bln_Insert = True
                        Else
                            '新しい検索キーのレコード情報を取得とレコード情報配列を取得
                            FuncInt64_Return = GetNewSearchRecodeInfo(ClsRef_RecodeInfo)
                            '１検索キーデータを書き込む
                            ClsPrv_SearchKeyNewWriteData = Write_CleateWriteSearchKeyData(ClsVal_SearchArg)
                            If Not (Write_SearchKeyOneDataFile(ClsPrv_SearchKeyNewWriteData, ClsVal_SearchArg, FuncInt64_Return, ClsVal_SearchArg.SearchStartKey.Int64_RecodeNo)) Then
                                Bln_Error = True
                            Else
                                ' The new block is appended after the last one, so the block count
                                ' plus one is its slot.
                                ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount += 1
                                Int64_InsertPoint = ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount
                                '新しいレコードを書き込む
                                If Not (ReadWrite_SearchRecodeData(NSDDataFile.NSD_FILE_READ_WRITE.FILE_WRITE, ClsVal_SearchArg.FileInfo.SearchFileNoS, Int64_InsertPoint, ClsRef_RecodeInfo, True)) Then
                                    Bln_Error = True
                                End If
                            End If
                        End If
                        If (Bln_Error) Then
                            Exit Try
                        End If
                    ' A result of 1 is checked against the block's first key to place the new key
                    ' inside the block or ahead of it.
                    Case 1
                        ClsPrv_SearchKeyInfo = New NSD_DATA_SearchKeyInfo
                        If Not (ReadSearchKeyTable(ClsVal_SearchArg, ClsRef_RecodeInfo.Int64_StartRecodeNo, ClsPrv_SearchKeyInfo, True)) Then
                            Exit Try
                        End If
                        Select Case SearchKeyCompea(ClsPrv_SearchKeyInfo, ClsVal_SearchArg.SearchStartKey, ClsVal_SearchArg.SearchInfo, Nothing, NSD_SORT_KEY_STYLE.SORT_ASC)
                            Case -1, 0
                                ' The key lands inside this full block. Keys from its position are
                                ' moved first when the position is not past End.
                                Int64_NewRecode = GetSearchKeyInsertPointer(ClsVal_SearchArg, ClsRef_RecodeInfo)
                                If (ClsRef_RecodeInfo.Int64_EndRecodeNo >= Int64_NewRecode) Then
                                    If Not (MoveSearchKeyPointer(ClsVal_SearchArg, ClsRef_RecodeInfo, Int64_NewRecode, False)) Then
                                        Exit Try
                                    End If
                                End If
                                '１検索キーデータを書き込む
                                ClsPrv_SearchKeyNewWriteData = Write_CleateWriteSearchKeyData(ClsVal_SearchArg.SearchStartKey, ClsVal_SearchArg.FileInfo, ClsVal_SearchArg.SearchInfoNo)
                                If Not (Write_SearchKeyOneDataFile(ClsPrv_SearchKeyNewWriteData, ClsVal_SearchArg, Int64_NewRecode, ClsVal_SearchArg.SearchStartKey.Int64_RecodeNo)) Then
                                    Exit Try
                                End If
                                '新しい検索キーのレコード情報を取得とレコード情報配列を取得
                                FuncInt64_Return = GetNewSearchRecodeInfo(ClsRef_RecodeInfo)
                                ClsPrv_SearchKeyNewWriteData = Nothing
                                '１検索キーデータを書き込む
                                ClsPrv_SearchKeyNewWriteData = Write_CleateWriteSearchKeyData(ClsPrv_SearchKeyInfoInsertBottom, ClsVal_SearchArg.FileInfo, ClsVal_SearchArg.SearchInfoNo)
                                If Not (Write_SearchKeyOneDataFile(ClsPrv_SearchKeyNewWriteData, ClsVal_SearchArg, FuncInt64_Return, ClsPrv_SearchKeyInfoInsertBottom.Int64_RecodeNo)) Then
                                    Exit Try
                                End If

                                ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount += 1
                                Int64_InsertPoint = ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount
                                '新しいレコードを書き込む
                                If Not (ReadWrite_SearchRecodeData(NSDDataFile.NSD_FILE_READ_WRITE.FILE_WRITE, ClsVal_SearchArg.FileInfo.SearchFileNoS, Int64_InsertPoint, ClsRef_RecodeInfo, True)) Then
                                    Exit Try
                                End If
                            Case 1
                                ClsPrv_Info = New NSD_DATA_SearchRecodeInfo
                                Int64_AfterNewRecode = GetSearchRecodeInsertPointer(ClsVal_SearchArg, ClsPrv_Info)
                                ' MoveSearchRecodePointer is called for the last block's slot
                                ' before the new one-key block record is written into that slot.
                                If Not (MoveSearchRecodePointer(ClsVal_SearchArg, Int64Val_InsertManagementRecodeNo)) Then
                                    Exit Try
                                End If

                                '新しい検索キーのレコード情報を取得とレコード情報配列を取得
                                FuncInt64_Return = GetNewSearchRecodeInfo(ClsPrv_Info)
                                '１検索キーデータを書き込む
                                ClsPrv_WriteDataInfoNew = Write_CleateWriteSearchKeyData(ClsVal_SearchArg)
                                If Not (Write_SearchKeyOneDataFile(ClsPrv_WriteDataInfoNew, ClsVal_SearchArg, FuncInt64_Return, ClsVal_SearchArg.SearchStartKey.Int64_RecodeNo)) Then
                                    Exit Try
                                End If
                                '新しいレコードを書き込む
                                If Not (ReadWrite_SearchRecodeData(NSDDataFile.NSD_FILE_READ_WRITE.FILE_WRITE, ClsVal_SearchArg.FileInfo.SearchFileNoS, Int64Val_InsertManagementRecodeNo, ClsPrv_Info, True)) Then
                                    Exit Try
                                End If

                                ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount += 1
                        End Select

                    ' Any other compare result ends with 0.
                    Case Else
                        Exit Try
                End Select
            Else
                '次のレコードへ
                Bln_Insert = True
            End If

            If (Bln_Insert) Then
                ' In-place insert, used for a block under 100 keys or for an equal key in a block
                ' under 200 keys.
                Int64_NewRecode = GetSearchKeyInsertPointer(ClsVal_SearchArg, ClsRef_RecodeInfo)

                '挿入場所が終端レコード以下である場合は挿入場所以降を
                '書き込む場所の作成する
                If ClsRef_RecodeInfo.Int64_EndRecodeNo >= Int64_NewRecode Then
                    If Not (MoveSearchKeyPointer(ClsVal_SearchArg, ClsRef_RecodeInfo, Int64_NewRecode, True)) Then
                        Exit Try
                    End If
                End If

                ClsPrv_WriteDataInfo = Write_CleateWriteSearchKeyData(ClsVal_SearchArg)
                '１検索キーデータを書き込む
                If Not (Write_SearchKeyOneDataFile(ClsPrv_WriteDataInfo, ClsVal_SearchArg, Int64_NewRecode, ClsVal_SearchArg.SearchStartKey.Int64_RecodeNo)) Then
                    Exit Try
                End If

                ' The block grows by one and is written back to its own slot; the block count is
                ' unchanged on this path.
                ClsRef_RecodeInfo.Int64_EndRecodeNo += 1
                '新しいレコードを書き込む
                If Not (ReadWrite_SearchRecodeData(NSDDataFile.NSD_FILE_READ_WRITE.FILE_WRITE, ClsVal_SearchArg.FileInfo.SearchFileNoS, Int64Val_InsertManagementRecodeNo, ClsRef_RecodeInfo, True)) Then
                    Exit Try
                End If

                '挿入場所(検索キーファイルのポインタ)
                FuncInt64_Return = Int64_NewRecode
            End If

        Catch ExcepExc_Trap

            ' Only exceptions set this error number; Exit Try paths leave the result at 0 without
            ' setting it here.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SEARCHKEY_INSERT_POINTER_LAST_BLOCK)
            Exit Try

        Finally

        End Try

        Return FuncInt64_Return

    End Function

End Class

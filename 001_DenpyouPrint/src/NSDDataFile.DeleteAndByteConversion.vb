' Deletes data blocks and their search-key entries from a file of fixed-size blocks, and converts
' stored bytes to objects and back through XML. Deleting an item has two parts.
' Delete_OneSearchKey finds the search management record that covers the item's search record, by
' a binary search plus short walks over records with equal keys, and passes it to
' Delete_SearchKeyFile. Delete_OneDataBlock marks a block header as deleted and pushes its record
' number onto the delete list through DeleteManagement_AddData, and DeleteManagement_GetRecodeNo
' pops the newest number back off. Record reads and writes go through ReadWrite_Data, which
' addresses 1-based fixed-size records and opens or closes the shared streams in ClsPrv_FileStream
' according to IntPrv_EachTimeFileOpenClose.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Text
Imports System.Reflection
Imports System.Xml
Imports System.Xml.Serialization

Partial Public Class NSDDataFile
    Implements IDisposable


#Region "１個のキーを削除する"
    ''' <summary>
    ''' １個のキーを削除する
    ''' </summary>
    ''' <param name="ClsVal_FileInfo">ファイル情報</param>
    ''' <param name="IntVal_SearchInfoNo">検索情報№</param>
    ''' <param name="Int64Val_DeleteRecodeNo">削除レコード№</param>
    ''' <returns>True=正常,False=異常</returns>
    ''' <remarks></remarks>
    Private Function Delete_OneSearchKey( _
                ByVal ClsVal_FileInfo As NSD_DataFileInfo, _
                ByVal IntVal_SearchInfoNo As Integer, _
                ByVal Int64Val_DeleteRecodeNo As Int64) As Boolean

        ' The result stays False unless the whole search and removal complete, and the error
        ' number is reset to success first so any later failure code belongs to this call.
        Dim BlnRtn As Boolean = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        ' The outer Try only guards opening the search files. Once they are open, the inner Try's
        ' Finally closes them whatever happens, and the outer catch sets no error number of its
        ' own.
        Try
            '検索キーファイルのオープン
            OpenSearchFileAll(ClsVal_FileInfo, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo))

            Try
                Dim BlnErr As Boolean = False

                '検索管理データ、検索キーデータ
                Dim ClsData_SearchManagementInfo As New NSD_DATA_SearchManagementInfo

                Dim ClsData_SearchRecodeInfo As NSD_DATA_SearchRecodeInfo
                Dim ClsData_SearchKeyInfo_Start As NSD_DATA_SearchKeyInfo
                Dim ClsData_SearchKeyInfo_End As NSD_DATA_SearchKeyInfo

                '各種の値
                Dim Int64_SearchManagementStart As Int64 = 0
                Dim Int64_SearchManagementEnd As Int64 = 0
                Dim Int64_SearchManagementCen As Int64 = 0
                Dim Int64_SearchManagementNo As Int64 = 0
                Dim Int64_ReadPointerNo As Int64 = 0
                Dim Int64_LoopPointerNo As Int64 = 0

                'エンドフラグ
                Dim BlnEndFlag As Boolean = False
                Dim BlnEndFlag2 As Boolean = False

                Dim BlnNextLoop As Boolean = False

                '検索管理ファイルデータ、検索キーファイルデータ、検索ファイルデータ取得読み込み実行
                ReadWrite_SearchManagement(NSD_FILE_READ_WRITE.FILE_READ, ClsVal_FileInfo.SearchManagementFileNo, CType((IntVal_SearchInfoNo + 1), NSD_FILE_MANAGEMENT_RECODE_INFO), ClsData_SearchManagementInfo)

                ' The management record read just above sits at position search info number + 1,
                ' so search info 0 uses position 1. Its Int64_SearchManagementRecodeCount is the
                ' number of management records the binary search ranges over.
                Dim Int64_SearchRecodeNo As Int64
                ' The deleted data record number is mapped to its search record number, and the
                ' record-number ranges tested below are compared with this value, not with the
                ' data record number.
                Int64_SearchRecodeNo = ReadSearchMirrorTable(ClsVal_FileInfo, Int64Val_DeleteRecodeNo)

                'キーの検索
                Dim ClsData_SearchKeyInfoSingle As New NSD_DATA_SearchKeyInfo
                ' The key stored for that search record is the target of the search. If the key
                ' can't be read, the method ends with False and nothing is deleted.
                If ReadSearchKeyTable(ClsVal_FileInfo, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).DataInfo, IntVal_SearchInfoNo, Int64_SearchRecodeNo, ClsData_SearchKeyInfoSingle, True) = False Then
                    'エラー終了
                    BlnErr = True
                    Exit Try
                End If

                ' The bounds are 0-based positions over the management records, which are read
                ' 1-based as position + 1. An empty table gives End = -1, so the loop never runs
                ' and Int64_SearchManagementNo stays 0.
                Int64_LoopPointerNo = 0
                Int64_SearchManagementStart = 0
                Int64_SearchManagementEnd = ClsData_SearchManagementInfo.Int64_SearchManagementRecodeCount - 1
                Int64_SearchManagementCen = 0
                Int64_SearchManagementNo = 0
                Int64_ReadPointerNo = 0
                BlnNextLoop = False

                ClsData_SearchRecodeInfo = New NSD_DATA_SearchRecodeInfo
                ClsData_SearchKeyInfo_Start = New NSD_DATA_SearchKeyInfo
                ClsData_SearchKeyInfo_End = New NSD_DATA_SearchKeyInfo
                BlnEndFlag = False
                BlnEndFlag2 = False

                'チェックデータ検索処理
                Do While Int64_SearchManagementStart <= Int64_SearchManagementEnd

                    ' BlnEndFlag is set wherever a management record covering the search record is
                    ' found, and it ends the search.
                    If BlnEndFlag = True Then Exit Do

                    ' When Start and End meet, one more pass is allowed for that single record.
                    ' BlnEndFlag2 ends the loop on the next pass if the bounds are still equal.
                    If Int64_SearchManagementStart = Int64_SearchManagementEnd Then
                        If BlnEndFlag2 = True Then
                            Exit Do
                        Else
                            BlnEndFlag2 = True
                        End If
                    End If

                    ' The midpoint comes from a Double division converted with CType, which rounds
                    ' half to even. Start 0 and End 3 give 1.5 and Cen 2, and Start 0 and End 5
                    ' give 2.5 and also Cen 2.
                    Int64_SearchManagementCen = CType((Int64_SearchManagementStart + Int64_SearchManagementEnd) / 2, Int64)
                    ' Management records are numbered from 1, so position Cen is read as record
                    ' Cen + 1.
                    Int64_ReadPointerNo = Int64_SearchManagementCen + 1
                    ' BlnNextLoop is never set True in this method. The inner Do therefore runs
                    ' once per pass, and its Exit Do statements only end that pass.
                    BlnNextLoop = False

                    Do

                        '検索管理ファイルデータ、検索キーファイルデータ、検索ファイルデータ取得読み込み実行
                        If ReadSearchKeyRecodeManagement(ClsVal_FileInfo, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).DataInfo, IntVal_SearchInfoNo, Int64_ReadPointerNo, ClsData_SearchRecodeInfo, ClsData_SearchKeyInfo_Start, ClsData_SearchKeyInfo_End, True) = False Then
                            'エラー終了
                            BlnErr = True
                            ' A read error leaves the inner loop, and the BlnErr check after it
                            ' then leaves the outer loop.
                            Exit Do
                        End If

                        ' Each management record carries a start key, an end key and a range of
                        ' search record numbers. The start key is compared with the target first:
                        ' -1 means it sorts before the target, 0 means equal and 1 means after.
                        Select Case SearchKeyCompea(ClsData_SearchKeyInfo_Start, ClsData_SearchKeyInfoSingle, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).DataInfo, Nothing, -1)
                            Case -1
                                '開始キーの検索キーが検索キーより小さい場合
                                Select Case SearchKeyCompea(ClsData_SearchKeyInfo_End, ClsData_SearchKeyInfoSingle, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).DataInfo, Nothing, -1)
                                    ' Both keys sort before the target, so the target lies in a
                                    ' later record and the lower bound moves up.
                                    Case -1
                                        '終了キーの検索キーが検索キーより小さい場合
                                        If ClsData_SearchManagementInfo.Int64_SearchManagementRecodeCount = Int64_ReadPointerNo Then
                                            ' At the last management record there is no later
                                            ' record to move to, so this pass ends without
                                            ' changing the bounds.
                                            Exit Do
                                        End If
                                        ' If Start already equals Cen, assigning Cen would not
                                        ' move it, so Start steps one past instead. For example,
                                        ' Start 4 and End 5 give 4.5, which rounds to Cen 4, and
                                        ' Start becomes 5.
                                        If Int64_SearchManagementStart = Int64_SearchManagementCen Then
                                            '中央とスタートが同じ場所の場合
                                            Int64_SearchManagementStart = Int64_SearchManagementStart + 1
                                        Else
                                            ' Start moves to Cen rather than Cen + 1, so the
                                            ' midpoint record stays inside the range.
                                            Int64_SearchManagementStart = Int64_SearchManagementCen
                                        End If

                                    ' The end key equals the target. This record is taken only if
                                    ' its record-number range holds the search record, because
                                    ' later records can start with the same key.
                                    Case 0
                                        '終了キーの検索キーが検索キーと等しい場合
                                        'スタート開始レコード№、終了レコード№範囲内なら完全に一致
                                        If ClsData_SearchRecodeInfo.Int64_StartRecodeNo <= Int64_SearchRecodeNo AndAlso _
                                            ClsData_SearchRecodeInfo.Int64_EndRecodeNo >= Int64_SearchRecodeNo Then
                                            Int64_SearchManagementNo = Int64_ReadPointerNo
                                            BlnEndFlag = True
                                            Exit Do
                                        End If

                                        '同じキー情報の次の検索管理が範囲に入らない場合
                                        For Int64_LoopPointerNo = (Int64_ReadPointerNo + 1) To ClsData_SearchManagementInfo.Int64_SearchManagementRecodeCount

                                            '検索管理ファイルデータ、検索キーファイルデータ、検索ファイルデータ取得読み込み実行
                                            If ReadSearchKeyRecodeManagement(ClsVal_FileInfo, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).DataInfo, IntVal_SearchInfoNo, Int64_LoopPointerNo, ClsData_SearchRecodeInfo, ClsData_SearchKeyInfo_Start, ClsData_SearchKeyInfo_End, True) = False Then
                                                'エラー終了
                                                BlnErr = True
                                                ' This Exit Do leaves the inner Do, not only the
                                                ' For, so the read error reaches the BlnErr check
                                                ' after the inner loop.
                                                Exit Do
                                            End If

                                            '次のキー情報に変わればスト
                                            Select Case SearchKeyCompea(ClsData_SearchKeyInfo_Start, ClsData_SearchKeyInfoSingle, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).DataInfo, Nothing, -1)
                                                ' The following records are walked forward while
                                                ' their start key equals the target, and the first
                                                ' one whose range holds the search record is taken.
                                                ' Records whose start key sorts before the target
                                                ' are passed over without stopping the walk.
                                                Case 0
                                                    'スタート開始レコード№、終了レコード№範囲内なら完全に一致
                                                    If ClsData_SearchRecodeInfo.Int64_StartRecodeNo <= Int64_SearchRecodeNo AndAlso _
                                                        ClsData_SearchRecodeInfo.Int64_EndRecodeNo >= Int64_SearchRecodeNo Then
                                                        Int64_SearchManagementNo = Int64_LoopPointerNo
                                                        BlnEndFlag = True
                                                        Exit For
                                                    End If
                                                ' Once a start key sorts after the target, the run
                                                ' of equal keys has ended. That record is still
                                                ' taken if its range holds the search record;
                                                ' otherwise the walk stops with nothing found.
                                                Case 1
                                                    '検索キーが開始キーより大きくなった場合
                                                    '完全に一致する値は無いが参照を減らす
                                                    If ClsData_SearchRecodeInfo.Int64_StartRecodeNo <= Int64_SearchRecodeNo AndAlso _
                                                        ClsData_SearchRecodeInfo.Int64_EndRecodeNo >= Int64_SearchRecodeNo Then
                                                        Int64_SearchManagementNo = Int64_LoopPointerNo
                                                        BlnEndFlag = True
                                                        Exit For
                                                    Else
                                                        'スタート開始レコード№、終了レコード№範囲内では無い場合
                                                        '抜ける(同じキー情報では無くなった為)
                                                        Exit For
                                                    End If
                                            End Select
                                        Next Int64_LoopPointerNo

                                    ' The target lies strictly between the start and end keys.
                                    ' This record is taken as the match without testing its
                                    ' record-number range.
                                    Case 1
                                        '終了キーの検索キーが検索キーより大きい場合
                                        '完全に一致はしないが検索キーは範囲内にある

                                        Int64_SearchManagementNo = Int64_ReadPointerNo
                                        BlnEndFlag = True
                                        Exit Do
                                End Select

                            ' The start key equals the target, so records with the same key may
                            ' also sit before this one. The earlier records are checked first,
                            ' from ReadPointer - 1 down to record 1.
                            Case 0
                                '開始キーの検索キーが検索キーより等しい場合
                                '完全に一致はしないが検索キーは範囲内にある

                                '同じキー情報の前の検索管理を探す
                                For Int64_LoopPointerNo = (Int64_ReadPointerNo - 1) To 1 Step -1

                                    '検索管理ファイルデータ、検索キーファイルデータ、検索ファイルデータ取得読み込み実行
                                    If ReadSearchKeyRecodeManagement(ClsVal_FileInfo, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).DataInfo, IntVal_SearchInfoNo, Int64_LoopPointerNo, ClsData_SearchRecodeInfo, ClsData_SearchKeyInfo_Start, ClsData_SearchKeyInfo_End, True) = False Then
                                        'エラー終了
                                        BlnErr = True
                                        ' This leaves the inner Do, and the read error is then
                                        ' caught by the check that follows the inner loop.
                                        Exit Do
                                    End If

                                    '次のキー情報に変わればスト
                                    Select Case SearchKeyCompea(ClsData_SearchKeyInfo_Start, ClsData_SearchKeyInfoSingle, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).DataInfo, Nothing, -1)
                                        ' In this backward walk, a start key that sorts before the
                                        ' target does not stop the walk. Every earlier record down
                                        ' to 1 is checked, and the nearest one whose range holds
                                        ' the search record is taken.
                                        Case -1
                                            'スタート開始レコード№、終了レコード№範囲内なら完全に一致
                                            If ClsData_SearchRecodeInfo.Int64_StartRecodeNo <= Int64_SearchRecodeNo AndAlso _
                                                ClsData_SearchRecodeInfo.Int64_EndRecodeNo >= Int64_SearchRecodeNo Then
                                                Int64_SearchManagementNo = Int64_LoopPointerNo
                                                BlnEndFlag = True
                                                Exit For
                                            End If

                                        ' An earlier record with the same start key is taken on
                                        ' the same range test.
                                        Case 0
                                            'スタート開始レコード№、終了レコード№範囲内なら完全に一致
                                            If ClsData_SearchRecodeInfo.Int64_StartRecodeNo <= Int64_SearchRecodeNo AndAlso _
                                                ClsData_SearchRecodeInfo.Int64_EndRecodeNo >= Int64_SearchRecodeNo Then
                                                Int64_SearchManagementNo = Int64_LoopPointerNo
                                                BlnEndFlag = True
                                                Exit For
                                            End If
                                    End Select
                                Next Int64_LoopPointerNo

                                '完全に一致する場合はスト
                                If BlnEndFlag = True Then Exit Do

                                '同じキー情報の次の検索管理を探す
                                For Int64_LoopPointerNo = Int64_ReadPointerNo To ClsData_SearchManagementInfo.Int64_SearchManagementRecodeCount

                                    '検索管理ファイルデータ、検索キーファイルデータ、検索ファイルデータ取得読み込み実行
                                    If ReadSearchKeyRecodeManagement(ClsVal_FileInfo, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).DataInfo, IntVal_SearchInfoNo, Int64_LoopPointerNo, ClsData_SearchRecodeInfo, ClsData_SearchKeyInfo_Start, ClsData_SearchKeyInfo_End, True) = False Then
                                        'エラー終了
                                        BlnErr = True
                                        Exit Do
                                    End If

                                    ' This forward walk starts at the midpoint record itself,
                                    ' whose range has not been tested yet. After that it follows
                                    ' the same rules as the walk in the end-key branch.
                                    Select Case SearchKeyCompea(ClsData_SearchKeyInfo_Start, ClsData_SearchKeyInfoSingle, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).DataInfo, Nothing, -1)
                                        Case 0
                                            'スタート開始レコード№、終了レコード№範囲内なら完全に一致
                                            If ClsData_SearchRecodeInfo.Int64_StartRecodeNo <= Int64_SearchRecodeNo AndAlso _
                                                ClsData_SearchRecodeInfo.Int64_EndRecodeNo >= Int64_SearchRecodeNo Then
                                                Int64_SearchManagementNo = Int64_LoopPointerNo
                                                BlnEndFlag = True
                                                Exit For
                                            End If
                                        Case 1
                                            '検索キーが開始キーより大きくなった場合
                                            '完全に一致する値は無いが参照を減らす
                                            If ClsData_SearchRecodeInfo.Int64_StartRecodeNo <= Int64_SearchRecodeNo AndAlso _
                                                ClsData_SearchRecodeInfo.Int64_EndRecodeNo >= Int64_SearchRecodeNo Then
                                                Int64_SearchManagementNo = Int64_LoopPointerNo
                                                BlnEndFlag = True
                                                Exit For
                                            Else
                                                'スタート開始レコード№、終了レコード№範囲内では無い場合
                                                '抜ける(同じキー情報では無くなった為)
                                                Exit For
                                            End If
                                    End Select
                                Next Int64_LoopPointerNo

                                ' After both walks this pass ends. When neither walk found a
                                ' record, BlnEndFlag stays False and the bounds are unchanged.
                                Exit Do

                            ' The start key sorts after the target, so the target lies in an
                            ' earlier record and the upper bound moves down.
                            Case 1
                                '開始キーの検索キーが検索キーより大きい場合
                                If Int64_SearchManagementEnd = Int64_SearchManagementCen Then
                                    '中央とエンドが同じ場所の場合
                                    Int64_SearchManagementEnd = Int64_SearchManagementEnd - 1
                                Else
                                    ' End is set to Cen, which keeps the midpoint record in range.
                                    ' The equal case above steps below it instead: with Start and
                                    ' End both 3, End becomes 2 and the loop ends.
                                    Int64_SearchManagementEnd = Int64_SearchManagementCen
                                End If
                        End Select
                    Loop While BlnNextLoop

                    ' A read error in any of the walks ends the search.
                    If BlnErr = True Then Exit Do    '読み込みエラーだった。

                Loop
                '==================================================================================================================

                '検索キーがある場所を見つけた場合
                If Delete_SearchKeyFile(ClsVal_FileInfo, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).DataInfo, IntVal_SearchInfoNo, Int64_SearchManagementNo, Int64_SearchRecodeNo) = False Then
                    ' If the key entry can't be removed, the call ends with False, and the search
                    ' files are still closed in the Finally below.
                    BlnErr = True
                    Exit Try
                End If

                ' The management record number passed to Delete_SearchKeyFile is 0 when no
                ' management record matched, and it goes with the search record number found at
                ' the start.
                If BlnErr = True Then Exit Try

                BlnRtn = True

            Catch ExceptionErr As Exception
                ' Any exception during the search or removal is reported as
                ' ERR_DELETE_ONE_SEARCH_KEY, and the Finally then closes the search files on that
                ' path too.
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_DELETE_ONE_SEARCH_KEY)

            Finally
                CloseSearchFileAll(ClsVal_FileInfo)

            End Try
        Catch ex As Exception
            Exit Try
        End Try

        Return BlnRtn

    End Function
#End Region

#Region "１個のデータ(ブロック)を削除する"
    ''' <summary>
    ''' １個のデータ(ブロック)を削除する
    ''' </summary>
    ''' <param name="ClsVal_FileInfo">ファイル情報</param>
    ''' <param name="Int64Val_DeleteRecodeNo">削除レコード№</param>
    ''' <returns>True=正常,False=異常</returns>
    ''' <remarks></remarks>
    Private Function Delete_OneDataBlock( _
                ByVal ClsVal_FileInfo As NSD_DataFileInfo, _
                ByVal Int64Val_DeleteRecodeNo As Int64) As Boolean

        ' Only the block header is read and rewritten here, and a header read that fails returns
        ' False before anything is changed.
        Dim BlnRtn As Boolean = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            Dim ClsData_DataInfo As NSD_DATA_DataInfo = Nothing
            Dim BytWork_Data() As Byte
            Dim Int64_DeleteRecodeNo As Int64

            ' A data item can span several blocks linked by Int64_AfterRecodeNo. Both callers pass
            ' each block of that chain in turn, so only the given block is freed and listed, and
            ' the loop ends after it. Passing 0 deletes nothing and returns True.
            Int64_DeleteRecodeNo = Int64Val_DeleteRecodeNo

            'レコード№が0になるまでループする
            Do Until Int64_DeleteRecodeNo = 0
                'データの読み込み
                BytWork_Data = Nothing
                ' Only IntPrv_DataBlockInfo_Size bytes, the block header, are read from the start
                ' of the record.
                If ReadWrite_Data(NSD_FILE_READ_WRITE.FILE_READ, ClsVal_FileInfo.FileNo, Int64_DeleteRecodeNo, BytWork_Data, _
                        True, IntPrv_DataBlockInfo_Size) = False Then
                    Exit Try
                End If

                ClsData_DataInfo = Nothing
                ClsData_DataInfo = New NSD_DATA_DataInfo
                'バイト配列からクラスへコピー(前後のレコード№を取得する)
                ConvertDataRecodeInfo(BytWork_Data, ClsData_DataInfo.Cls_DataRecodeInfo)
                '削除データにする
                ClsData_DataInfo.Cls_DataRecodeInfo.Int32_UseData = NSD_MASTERDATA_DELETE_STYLE.DELETE_DATA

                '書き込み用データにする
                Dim BytWork_Data2() As Byte = Nothing
                ' The write buffer is as long as the header just read, so the rewrite covers only
                ' the header and leaves the payload after it in the file unchanged.
                ReDim BytWork_Data2(BytWork_Data.Length - 1)
                ConvertWriteRecodeInfo(ClsData_DataInfo.Cls_DataRecodeInfo, BytWork_Data2)
                'データファイルへの書き込み(Mirror,Server両方)
                If ReadWrite_Data(NSD_FILE_READ_WRITE.FILE_WRITE, ClsVal_FileInfo.FileNo, Int64_DeleteRecodeNo, BytWork_Data2, _
                         True) = False Then

                    ' If the header can't be written, the block is not added to the delete list,
                    ' so a block is listed only after it has been marked deleted.
                    Exit Try
                End If

                'データ管理ファイルへの書き込み
                DeleteManagement_AddData(ClsVal_FileInfo, Int64Val_DeleteRecodeNo)

                '次のレコードは呼び出し元が渡す
                Int64_DeleteRecodeNo = 0

            Loop

            ' The result of DeleteManagement_AddData is not tested, so True reflects the header
            ' write, and that call's own error number stays set for the caller to read.
            BlnRtn = True

        Catch ExceptionErr As Exception
            ' Any exception ends the call with False and ERR_DELETE_ONE_DATA_BLOCK.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_DELETE_ONE_DATA_BLOCK)

        Finally

        End Try

        Return BlnRtn

    End Function
#End Region

#Region "削除リストへの追加書き込み"
    ''' <summary>
    ''' 削除リストへの追加書き込み(書き込みのLOCKの中から呼ばれる為LOCKは行わない)
    ''' </summary>
    ''' <param name="ClsVal_FileInfo">ファイル情報</param>
    ''' <param name="Int64Val_DeleteRecodeNo">削除レコード№</param>
    ''' <returns>True=書き込み成功、False=書き込み失敗</returns>
    ''' <remarks></remarks>
    Private Function DeleteManagement_AddData( _
                ByVal ClsVal_FileInfo As NSD_DataFileInfo, _
                ByVal Int64Val_DeleteRecodeNo As Int64) As Boolean

        Dim BlnRtn As Boolean = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        ' BlnLock records whether the lock was taken, so the Finally releases only a lock that
        ' this call holds.
        Dim BlnLock As Boolean = False

        Try
            ' Without a delete management file, nothing is recorded and True is returned, so the
            ' freed block is not listed.
            If ClsVal_FileInfo.DeleteManagementFileNo <> NSD_FILE_NO.File_UnKnown Then
                Dim BytWork_Data() As Byte
                Dim ClsData_ManagementInfo As New NSD_DATA_ManagementInfo
                Dim ClsData_ManagementInfoMirror As New NSD_DATA_ManagementInfo
                ' A one-element array is used because the conversion helper works on arrays of
                ' Int64.
                Dim Int64_WriteDataNo(0) As Int64

                'ロック中にすること( データの書き込み前にロック必須 )
                If Lock_Management(ClsVal_FileInfo.DeleteManagementFileNo) = False Then Exit Try
                BlnLock = True
                '管理データの読み込み
                ReadWrite_Management(NSD_FILE_READ_WRITE.FILE_READ, ClsVal_FileInfo.DeleteManagementFileNo, _
                         NSD_FILE_STATE.STATE_SERVER, ClsData_ManagementInfo, ClsData_ManagementInfoMirror)

                'レコード数をインクリメント
                ClsData_ManagementInfo.Int64_NativeDataCount = ClsData_ManagementInfo.Int64_NativeDataCount + 1

                'バイトデータに変換
                Int64_WriteDataNo(0) = Int64Val_DeleteRecodeNo
                ' The delete list works as a stack of record numbers. The count read from the
                ' management info is raised by one and the number is stored at that position: a
                ' count of 3 becomes 4, and the number goes into entry 4.
                BytWork_Data = ChangeInt64ToByteDim(Int64_WriteDataNo, 0)

                'データファイル書き込み
                ReadWrite_Data(NSD_FILE_READ_WRITE.FILE_WRITE, ClsVal_FileInfo.DeleteManagementFileNo, _
                         ClsData_ManagementInfo.Int64_NativeDataCount, BytWork_Data, True)

                '管理情報の書き込み
                ReadWrite_Management(NSD_FILE_READ_WRITE.FILE_WRITE, ClsVal_FileInfo.DeleteManagementFileNo, _
                         NSD_FILE_STATE.STATE_SERVER, ClsData_ManagementInfo, ClsData_ManagementInfoMirror)
            End If

            ' The results of the data and management writes are not tested, so True means only
            ' that the lock was taken and no exception occurred.
            BlnRtn = True

        Catch ExceptionErr As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_DELETE_MANAGEMENT_ADD_DATA)

        Finally
            ' The lock is released here whenever it was taken, including after an exception.
            If BlnLock = True Then
                '解除
                UnLock_Management(ClsVal_FileInfo.DeleteManagementFileNo)
                BlnLock = False
            End If
        End Try

        Return BlnRtn

    End Function
#End Region

#Region "削除リストからレコード№の取得"
    ''' <summary>
    ''' 削除リストからレコード№の取得
    ''' </summary>
    ''' <param name="ClsVal_FileInfo">ファイル情報</param>
    ''' <param name="Int64Ref_DeleteRecodeNo">削除レコード№</param>
    ''' <returns>True=取得成功,False=取得失敗</returns>
    ''' <remarks></remarks>
    Private Function DeleteManagement_GetRecodeNo( _
                ByVal ClsVal_FileInfo As NSD_DataFileInfo, _
                ByRef Int64Ref_DeleteRecodeNo As Int64) As Boolean

        Dim BlnRtn As Boolean = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Dim BlnLock As Boolean = False

        Try
            ' 0 means there is no free record. It is returned with True when there is no delete
            ' management file or the list is empty, so callers must test the number and not only
            ' the result.
            Int64Ref_DeleteRecodeNo = 0
            If ClsVal_FileInfo.DeleteManagementFileNo <> NSD_FILE_NO.File_UnKnown Then
                Dim BytWork_Data() As Byte
                Dim ClsData_ManagementInfo As New NSD_DATA_ManagementInfo
                Dim ClsData_ManagementInfoMirror As New NSD_DATA_ManagementInfo
                Dim Int64_ReadDataNo() As Int64
                Dim Int64_SetFileLength As Int64

                'ロック中にすること、中でデータファイルのデータが増える事はない
                If Lock_Management(ClsVal_FileInfo.DeleteManagementFileNo) = False Then Exit Try
                BlnLock = True
                '管理データの読み込み
                ReadWrite_Management(NSD_FILE_READ_WRITE.FILE_READ, ClsVal_FileInfo.DeleteManagementFileNo, _
                         NSD_FILE_STATE.STATE_SERVER, ClsData_ManagementInfo, ClsData_ManagementInfoMirror)
                ' Entries are taken from the top of the stack. The entry at position count is
                ' read, the count drops by one and the file is cut to the remaining entries, so
                ' the most recently freed record comes out first.
                If ClsData_ManagementInfo.Int64_NativeDataCount <> 0 Then
                    'データの読み込み
                    BytWork_Data = Nothing
                    ' Only IntPrv_Int64Size bytes are read, which is one stored record number.
                    ReadWrite_Data(NSD_FILE_READ_WRITE.FILE_READ, ClsVal_FileInfo.DeleteManagementFileNo, _
                             ClsData_ManagementInfo.Int64_NativeDataCount, BytWork_Data, True, IntPrv_Int64Size)
                    'レコードNoの取得
                    Int64_ReadDataNo = ChangeByteToInt64Dim(BytWork_Data, 0)
                    'レコードNoの取得
                    Int64Ref_DeleteRecodeNo = Int64_ReadDataNo(0)
                    'レコード数をデクリメント
                    ClsData_ManagementInfo.Int64_NativeDataCount = ClsData_ManagementInfo.Int64_NativeDataCount - 1
                    'ファイルのサイズを書き込んだレコード数で切り詰める
                    Int64_SetFileLength = ClsData_ManagementInfo.Int64_NativeDataCount * IntPrv_Int64Size
                    ' ReadWrite_Data may have closed and released this stream in its Finally,
                    ' depending on IntPrv_EachTimeFileOpenClose, so the stream is reopened before
                    ' its length is set.
                    If ClsPrv_FileStream(ClsVal_FileInfo.DeleteManagementFileNo) Is Nothing Then
                        If OpenFile_DataFile(ClsVal_FileInfo.DeleteManagementFileNo) = False Then
                            Exit Try
                        End If
                    End If
                    ' Truncation drops the entry just read. When the count goes from 4 to 3, the
                    ' length becomes 3 * IntPrv_Int64Size, ending right after entry 3.
                    ClsPrv_FileStream(ClsVal_FileInfo.DeleteManagementFileNo).SetLength(Int64_SetFileLength)
                    '管理情報の書き込み
                    ReadWrite_Management(NSD_FILE_READ_WRITE.FILE_WRITE, ClsVal_FileInfo.DeleteManagementFileNo, _
                             NSD_FILE_STATE.STATE_SERVER, ClsData_ManagementInfo, ClsData_ManagementInfoMirror)
                End If

            End If

            ' The management write is not tested here either, so True means the lock was taken and
            ' no exception occurred.
            BlnRtn = True

        Catch ExceptionErr As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_DELETE_MANAGEMENT_GET_RECODE_NO)

        Finally
            If BlnLock = True Then
                '解除
                UnLock_Management(ClsVal_FileInfo.DeleteManagementFileNo)
                BlnLock = False
            End If
        End Try

        Return BlnRtn

    End Function
#End Region

#Region "読み込んだByte配列からデータクラスを生成"
    ''' <summary>
    ''' 読み込んだByte配列からデータクラスを生成
    ''' </summary>
    ''' <param name="ByteVal_Data">データ Byte配列</param>
    ''' <param name="ClsVal_FileInfo">ファイル情報</param>
    ''' <param name="ObjRef_Class">クラスデータ</param>
    ''' <param name="IntRef_TypeNo">クラスの型№ 初期:0</param>
    ''' <returns>True=変換成功,False=変換失敗</returns>
    ''' <remarks></remarks>
    Private Function GetRead_ClassData( _
                           ByVal ByteVal_Data() As Byte, _
                           ByVal ClsVal_FileInfo As NSD_DataFileInfo, _
                           ByRef ObjRef_Class As Object, _
                           Optional ByRef IntRef_TypeNo As Integer = 0) As Boolean

        Dim BlnRtn As Boolean = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            'Byte配列をクラスにデシリアライズする
            Using ms As MemoryStream = New MemoryStream

                Try
                    ' The whole array is copied into the memory stream and rewound, so the reader
                    ' starts at the first byte, decoded with ClsPrv_TextEncode as in GetWriteData.
                    ms.Write(ByteVal_Data, 0, ByteVal_Data.Length)
                    ms.Seek(0, SeekOrigin.Begin)

                    '文字列に変換する
                    Using sr As StreamReader = New StreamReader(ms, ClsPrv_TextEncode)

                        ' The parser context sets xml:space to Preserve for the document, so
                        ' whitespace in text content is kept.
                        Dim pc As XmlParserContext = New XmlParserContext(Nothing, Nothing, Nothing, XmlSpace.Preserve)
                        Dim xs As XmlReaderSettings = New XmlReaderSettings()

                        Try
                            Dim xr As XmlReader = Nothing
                            Try

                                xr = XmlReader.Create(sr, xs, pc)

                                ' A type number of -1 means the type is not known. Each entry of
                                ' FileType is tried in order, the first whose XmlSerializer
                                ' accepts the current element is used, and its index is returned
                                ' through IntRef_TypeNo.
                                If IntRef_TypeNo = -1 Then
                                    Dim i As Integer
                                    Dim j As Integer
                                    Dim Xs2 As XmlSerializer
                                    Dim BlnRetry As Boolean

                                    For i = 0 To ClsVal_FileInfo.FileType.Length - 1
                                        BlnRetry = False
                                        j = 0

                                        Do
                                            BlnRetry = False
                                            Xs2 = New XmlSerializer(ClsVal_FileInfo.FileType(i))
                                            Try
                                                ' When CanDeserialize returns False, the next type
                                                ' is tried without a retry. Only an exception
                                                ' repeats the attempt, up to
                                                ' IntPrv_StructureToPtrRetryCount attempts per type.
                                                If Xs2.CanDeserialize(xr) Then
                                                    'デシリアライズすることでクラスを生成する
                                                    ObjRef_Class = Xs2.Deserialize(xr)
                                                    IntRef_TypeNo = i
                                                    'ループ終了
                                                    GoTo GetReadExit
                                                End If
                                            Catch ex As Exception
                                                ' With IntPrv_StructureToPtrRetryCount set to 3, the
                                                ' first two failures raise j to 1 and 2 with a retry
                                                ' each, and the third failure moves on to the next
                                                ' type.
                                                j = j + 1
                                                If j < IntPrv_StructureToPtrRetryCount Then
                                                    BlnRetry = True
                                                End If
                                            Finally

                                            End Try
                                            Xs2 = Nothing

                                        Loop While (BlnRetry)
                                    Next i
                                    ' No listed type accepted the XML: the read fails.
                                    Exit Try
                                Else
                                    Dim BlnRetry As Boolean
                                    Dim IntCount As Integer
                                    Dim Xs2 As XmlSerializer

                                    BlnRetry = False
                                    IntCount = 0
                                    ' With a known type number, that type is used directly. Each
                                    ' exception causes a retry, and the last allowed failure is
                                    ' rethrown so the catch below reports
                                    ' ERR_GET_READ_CLASS_DATA1.
                                    Do
                                        BlnRetry = False


                                        'デシリアライズすることでクラスを生成する
                                        Xs2 = New XmlSerializer(ClsVal_FileInfo.FileType(IntRef_TypeNo))
                                        Try
                                            ObjRef_Class = Xs2.Deserialize(xr)
                                        Catch ex As Exception
                                            IntCount = IntCount + 1
                                            If IntCount < IntPrv_StructureToPtrRetryCount Then
                                                BlnRetry = True
                                            Else
                                                ' The last attempt failed too: the read fails.
                                                Throw
                                            End If
                                        Finally

                                        End Try
                                        Xs2 = Nothing
                                    Loop While (BlnRetry)
                                End If
' Reached after a match of a listed type, or after the given type was read.
GetReadExit:
                                '改行処理
                                If ClsVal_FileInfo.CrLf_FieldNames IsNot Nothing Then
                                    ' XML parsers normalize CR LF line breaks to LF, so multi-line
                                    ' strings come back with bare LF characters. The fields named
                                    ' in CrLf_FieldNames have CR LF restored here.
                                    Dim Sp As String()
                                    ' The names are split on commas and empty items are skipped,
                                    ' so "Memo,,Note," handles only Memo and Note.
                                    Sp = ClsVal_FileInfo.CrLf_FieldNames.Split(","c)
                                    Dim i As Integer
                                    For i = 0 To Sp.Length - 1
                                        Dim Fi As FieldInfo

                                        If String.IsNullOrEmpty(Sp(i)) = True Then
                                            Continue For
                                        End If

                                        ' GetField with no binding flags finds only public fields,
                                        ' so a property or a non-public field with that name is
                                        ' left as read.
                                        Fi = ObjRef_Class.GetType().GetField(Sp(i))

                                        If Fi IsNot Nothing Then
                                            Dim StrWork1 As String
                                            Dim ObjWork1 As Object

                                            ' The rewrite happens only when the text holds an LF
                                            ' and no CR LF at all. "A" LF "B" becomes "A" CR LF
                                            ' "B", while a value that already contains one CR LF
                                            ' is left untouched even if it also has bare LF
                                            ' characters.
                                            StrWork1 = CStr(Fi.GetValue(ObjRef_Class))
                                            If String.IsNullOrEmpty(StrWork1) = False AndAlso _
                                                    StrWork1.IndexOf(Chr(&HA)) <> -1 AndAlso StrWork1.IndexOf(Chr(&HD) & Chr(&HA)) = -1 Then
                                                StrWork1 = StrWork1.Replace(vbLf, vbCrLf)
                                                ' The corrected string goes through
                                                ' GetValue_SettingFieldValue with the field info
                                                ' before SetValue stores the result in the object.
                                                ObjWork1 = GetValue_SettingFieldValue(Fi, StrWork1)

                                                Fi.SetValue(ObjRef_Class, ObjWork1)
                                            End If
                                        End If
                                    Next i
                                End If

                                ' True is reached only after a successful deserialization. A type
                                ' search with no match leaves through Exit Try above and returns
                                ' False with the error number still at success.
                                BlnRtn = True

                            Catch ex As Exception
                                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_READ_CLASS_DATA1)

                            Finally
                                '閉じるXmlReader
                                If xr IsNot Nothing Then
                                    xr.Close()
                                    xr = Nothing
                                End If
                            End Try


                        Catch ex As Exception
                            ' The nested catches report different numbers: DATA1 from reading and
                            ' deserializing, DATA2 from around the reader, DATA3 from the stream
                            ' handling, and the outermost number from anything else.
                            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_READ_CLASS_DATA2)

                        Finally
                            '設定を破棄する
                            xs = Nothing
                            pc = Nothing
                        End Try

                    End Using

                Catch ex As Exception
                    'エラー
                    SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_READ_CLASS_DATA3)
                Finally
                    ms.Close()
                End Try

            End Using


        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_READ_CLASS_DATA)

        End Try

        Return BlnRtn

    End Function
#End Region


    '================================================================================
    'クラスデータを書き込み用のByte配列に変換する
    'Ｉｎｐ:クラス
    'Ｒｅｔ:Byte配列
    '================================================================================
    ''' <summary>
    ''' クラスデータを書き込み用のByte配列に変換する
    ''' </summary>
    ''' <param name="ObjVal_Structure">クラスデータ</param>
    ''' <param name="TypeVal_ClsDataType">クラス型情報</param>
    ''' <param name="ByteRef_Data">Byte配列</param>
    ''' <param name="IntVal_TypeNo">クラスの型№(Xmlシリアライズ時に必要)</param>
    ''' <returns>True=取得成功、False=取得失敗</returns>
    ''' <remarks></remarks>
    Private Function GetWriteData( _
                ByVal ObjVal_Structure As Object, _
                ByVal TypeVal_ClsDataType() As Type, _
                ByRef ByteRef_Data() As Byte, _
                Optional ByVal IntVal_TypeNo As Integer = 0 _
                ) As Boolean

        ' No catch in this method sets an error number, so on failure the number stays at success
        ' and callers see only the False result.
        Dim BlnRtn As Boolean = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            Dim BlnRetry As Boolean
            Dim IntCount As Integer
            Dim Xs2 As XmlSerializer

            BlnRetry = False
            IntCount = 0
            ' After an exception, the whole serialization repeats with a new serializer and memory
            ' stream, until IntPrv_StructureToPtrRetryCount attempts have failed and BlnRtn stays
            ' False.
            Do
                BlnRetry = False

                Xs2 = New XmlSerializer(TypeVal_ClsDataType(IntVal_TypeNo))

                '作成メモリストリーム
                Using MemSt As New MemoryStream
                    Try

                        Dim Xw As XmlWriterSettings
                        Xw = New XmlWriterSettings
                        Try
                            ' No indentation and no XML declaration keep the stored XML compact.
                            ' ClsPrv_TextEncode is also the encoding that GetRead_ClassData
                            ' decodes with.
                            With Xw
                                .Encoding = ClsPrv_TextEncode
                                .Indent = False '改行する場合はTrue
                                .OmitXmlDeclaration = True 'XML宣言を省略する
                            End With

                            Dim Xw2 As XmlWriter = Nothing
                            Try
                                Xw2 = XmlWriter.Create(MemSt, Xw)
                                ' ClsPrv_XmlSerializerNamespaces is passed as the namespace set
                                ' for the serialized output.
                                Xs2.Serialize(Xw2, ObjVal_Structure, ClsPrv_XmlSerializerNamespaces)
                                ' The array is sized to the stream's full length and filled from
                                ' the start, so 120 bytes give indices 0 to 119. The CType to
                                ' Integer requires that length to fit an Integer.
                                ReDim ByteRef_Data(CType(MemSt.Length - 1, Integer))
                                MemSt.Seek(0, SeekOrigin.Begin)
                                MemSt.Read(ByteRef_Data, 0, ByteRef_Data.Length)
                                BlnRtn = True
                            Catch ex As Exception
                                IntCount = IntCount + 1
                                If IntCount < IntPrv_StructureToPtrRetryCount Then
                                    BlnRetry = True
                                End If
                            Finally
                                ' The writer is closed in every case after the bytes have been
                                ' copied out.
                                If Xw2 IsNot Nothing Then
                                    Xw2.Close()
                                    Xw2 = Nothing
                                End If

                            End Try

                        Catch ex As Exception

                        Finally
                            Xw = Nothing

                        End Try

                    Catch ex As Exception
                        ' Exceptions outside the serialize block, such as from the memory stream,
                        ' count toward the same retry limit.
                        IntCount = IntCount + 1
                        If IntCount < IntPrv_StructureToPtrRetryCount Then
                            BlnRetry = True
                        End If
                    Finally
                        '閉じる
                        MemSt.Close()
                    End Try
                End Using

                Xs2 = Nothing

            Loop While (BlnRetry)

        Catch ex As Exception

        End Try

        Return BlnRtn

    End Function


#Region "データファイルにデータを書き込む"
    ''' <summary>
    ''' データファイルにデータを書き込む（Mirror,Server両方）
    ''' </summary>
    ''' <param name="IntVal_FileNo">ファイル№</param>
    ''' <param name="Int64Val_RecodeNo">レコード№</param>
    ''' <param name="ByteVal_Data">データ Byte配列</param>
    ''' <param name="BlnVal_ServerFile">True=Serverファイル、False=Mirrorファイル</param>
    ''' <returns>True=書き込み成功、False=書き込み失敗</returns>
    ''' <remarks></remarks>
    Public Function Write_DataFile( _
                     ByVal IntVal_FileNo As NSD_FILE_NO, _
                     ByVal Int64Val_RecodeNo As Int64, _
                     ByVal ByteVal_Data() As Byte, _
                     Optional ByVal BlnVal_ServerFile As Boolean = True) As Boolean
        Dim BlnRtn As Boolean = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            ' The array is passed to ReadWrite_Data in write mode and written whole from the start
            ' of the record. BlnVal_ServerFile only decides whether ReadWrite_Data closes the
            ' stream afterwards.
            Dim BytWork_Data() As Byte = ByteVal_Data
            'データファイルの書き込み
            If ReadWrite_Data(NSD_FILE_READ_WRITE.FILE_WRITE, IntVal_FileNo, Int64Val_RecodeNo, BytWork_Data, _
                             BlnVal_ServerFile) = False Then
                Exit Try
            End If

            BlnRtn = True

        Catch ex As Exception

        End Try

        Return BlnRtn

    End Function
#End Region

#Region " データファイル読み込み（Server、Mirror）"
    ''' <summary>
    ''' データファイル読み込み（Server、Mirror）
    ''' </summary>
    ''' <param name="IntVal_ReadWrite">読み込み、書き込み判定</param>
    ''' <param name="IntVal_FileNo">ファイル№</param>
    ''' <param name="Int64Val_RecodeNo">レコード№</param>
    ''' <param name="ByteRef_Data">データ Byte配列</param>
    ''' <param name="BlnVal_ServerFile">True=通常使用ファイル,False=ミラーファイル</param>
    ''' <returns>True=読み込み成功、False=読み込み失敗</returns>
    ''' <remarks></remarks>
    Public Function ReadWrite_Data( _
                    ByVal IntVal_ReadWrite As NSD_FILE_READ_WRITE, _
                    ByVal IntVal_FileNo As NSD_FILE_NO, _
                    ByVal Int64Val_RecodeNo As Int64, _
                    ByRef ByteRef_Data() As Byte, _
                    Optional ByVal BlnVal_ServerFile As Boolean = True, _
                    Optional ByVal Int32_ReadDataSize As Integer = 0 _
                    ) As Boolean

        Dim BlnRtn As Boolean = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Dim IntWork_FileNo As NSD_FILE_NO

        IntWork_FileNo = IntVal_FileNo

        Try
            'レコードがおかしい
            If IntVal_FileNo <= 0 Then Exit Try

            ' The two management file numbers are refused here, so the call returns False for
            ' them.
            Select Case IntVal_FileNo
                Case NSD_FILE_NO.File_Management
                    Exit Try
                Case NSD_FILE_NO.File_ClientManagement
                    Exit Try
                Case Else
            End Select

            ' Streams are opened on first use and kept in ClsPrv_FileStream, indexed by file
            ' number, and the Finally below may close them again.
            If ClsPrv_FileStream(IntWork_FileNo) Is Nothing Then
                If OpenFile_DataFile(IntWork_FileNo) = False Then
                    Exit Try
                End If
            End If

            Dim Int64_Address As Int64
            ' Records are numbered from 1 and each takes OneDataBlockSize bytes, so record 3 with
            ' a block size of 256 starts at byte 512. Record 0 gives a negative offset, which
            ' FileStream.Seek rejects with an exception, so the call ends with False.
            Int64_Address = (Int64Val_RecodeNo - 1) * ClsPrv_FileInfo(IntVal_FileNo).OneDataBlockSize
            '読み込み位置を設定
            ClsPrv_FileStream(IntWork_FileNo).Seek(Int64_Address, SeekOrigin.Begin)

            '読み書き実行
            Select Case IntVal_ReadWrite
                Case NSD_FILE_READ_WRITE.FILE_READ
                    ' A size of 0 reads a whole block. A smaller size reads only the first bytes
                    ' of the record, as done for a block header or for one delete-list entry.
                    If Int32_ReadDataSize = 0 Then
                        ReDim ByteRef_Data(ClsPrv_FileInfo(IntVal_FileNo).OneDataBlockSize - 1)
                    Else
                        ReDim ByteRef_Data(Int32_ReadDataSize - 1)
                    End If
                    ' The count returned by Read is not checked, so reading past the end of the
                    ' file leaves the rest of the array as the zeros ReDim put there.
                    ClsPrv_FileStream(IntWork_FileNo).Read(ByteRef_Data, 0, ByteRef_Data.Length)
                Case NSD_FILE_READ_WRITE.FILE_WRITE
                    ' The whole array is written from the start of the record and flushed. Nothing
                    ' clips it to OneDataBlockSize, so a longer array runs into the following
                    ' record.
                    ClsPrv_FileStream(IntWork_FileNo).Write(ByteRef_Data, 0, ByteRef_Data.Length)
                    ClsPrv_FileStream(IntWork_FileNo).Flush()
            End Select

            BlnRtn = True

        Catch ExceptionErr As Exception

        Finally
            ' The stream is closed here even after a failure. OPEN_CLOSE always closes,
            ' NOT_CLIENT_CLOSE closes only when BlnVal_ServerFile is True, and any other setting
            ' keeps the stream open for later calls.
            Dim BlnClose As Boolean = False

            'ファイルのオープンクローズによって処理を変える
            Select Case IntPrv_EachTimeFileOpenClose
                Case NSD_EACH_TIME_FILE_OPEN_CLOSE.OPEN_CLOSE
                    BlnClose = True
                Case NSD_EACH_TIME_FILE_OPEN_CLOSE.NOT_CLIENT_CLOSE
                    BlnClose = BlnVal_ServerFile

                Case Else
            End Select

            ' Setting the slot to Nothing makes the next call reopen the file through
            ' OpenFile_DataFile.
            If BlnClose = True AndAlso ClsPrv_FileStream(IntWork_FileNo) IsNot Nothing Then
                'ファイルクローズ
                ClsPrv_FileStream(IntWork_FileNo).Close()
                ClsPrv_FileStream(IntWork_FileNo).Dispose()
                ClsPrv_FileStream(IntWork_FileNo) = Nothing
            End If

        End Try

        Return BlnRtn

    End Function
#End Region


End Class

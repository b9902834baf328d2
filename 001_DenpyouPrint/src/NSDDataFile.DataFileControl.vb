' Reads, writes and deletes items stored in data files as chains of fixed-size blocks, and keeps a
' management header of counters in step with them. Each item spans one or more blocks linked by
' before and after record numbers, and the record number of its head block identifies it. Writing
' reuses the item's existing chain first, then freed blocks, then appends new blocks, and it frees
' any old blocks the new data no longer needs. Deleting walks the chain, frees each block and then
' removes the item's search keys. Each changing operation fetches the management header first,
' adjusts its counters in memory and writes it back once near the end.
Imports System.Runtime.InteropServices

Partial Public Class NSDDataFile
    Implements IDisposable

#Region "変数(Prv)"

#End Region


#Region "データファイル制御(Publicじゃない)"

    ''' <summary>
    ''' Stores one item whose blocks are given in ClsRef_WriteData, in order, and returns its head
    ''' record number in Int64Ref_WriteRecodeNo. A value of 0 on entry means a new item, and a
    ''' nonzero value is the head of an existing chain to overwrite. IntVal_DataUseKind needs two
    ''' entries: index 0 is the old use kind, undone only on update, and index 1 is the new one.
    ''' ClsRef_WriteData must hold at least one element, because the ID is read from its first
    ''' entry.
    ''' </summary>
    Private Function Write_OneDataFile(ByRef ClsRef_WriteData() As NSD_DATA_DataInfo, ByVal ClsVal_FileInfo As NSD_DataFileInfo,
                                       ByVal IntVal_DataUseKind() As NSD_DATA_USE_KIND,
                                       ByRef Int64Ref_WriteRecodeNo As Long) As Boolean
        Dim blnRtn As Boolean = False                                           '関数戻り値 True:正常 False:異常
        Dim lngWriteRecodeNo() As Long = Nothing                                '書き込みレコード番号
        Dim ClsWrite_ManagementHeaderInfo As NSD_DATA_ManagementInfo = Nothing  '管理レコードヘッダー
        Dim ClsRead_ManagementHeaderInfo As NSD_DATA_ManagementInfo = Nothing   '管理レコードヘッダー(読み込み用)
        Dim lngDeleteRecodeNo() As Long = Nothing                               '削除レコード番号

        Dim lngID As Long                                                       'ID

        Dim intListNo As Integer                                                '操作リスト番号
        Dim intListCount As Integer                                             'リスト数


        Dim lngOneWriteRecodeNo As Long                                         '１つの書き込みレコード番号


        Dim bytWriteBuff() As Byte                                              '書き込み用バッファ
        Dim intLoopCounter As Integer                                           'ループカウンタ
        Dim intDeleteCounter As Integer                                         '削除カウンタ


        ' The error number is reset first so that a code left by an earlier call does not survive
        ' a successful one; each method here does the same.
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            ' Both header objects go to each ReadWrite_Management call, and every counter change
            ' below is made on ClsWrite_ManagementHeaderInfo and saved in the single write near
            ' the end.
            ClsWrite_ManagementHeaderInfo = New NSD_DATA_ManagementInfo
            ClsRead_ManagementHeaderInfo = New NSD_DATA_ManagementInfo

            'ヘッダ情報読み込み
            ReadWrite_Management(NSD_FILE_READ_WRITE.FILE_READ,
                                 ClsVal_FileInfo.FileNo,
                                 NSD_FILE_STATE.STATE_SERVER,
                                 ClsWrite_ManagementHeaderInfo,
                                 ClsRead_ManagementHeaderInfo)


            '使用済みの削除データ取得
            lngDeleteRecodeNo = Nothing
            ' Collects the item's current chain by following after-links from its head. For a new
            ' item (record number 0) the list stays Nothing. These blocks are reused first, in
            ' chain order.
            GetOneDataRecodeList(ClsVal_FileInfo,
                                 Int64Ref_WriteRecodeNo,
                                 lngDeleteRecodeNo)


            'データ数取得
            lngWriteRecodeNo = Nothing
            intListCount = 0

            ' intListNo counts how many old chain blocks have been reused, and afterwards it marks
            ' where the unneeded tail of the old chain begins.
            intListNo = 0

            'ID取得
            lngID = ClsRef_WriteData(0).Cls_DataRecodeInfo.Int64_ID

            ' Picks one record number per element: an old chain block while any remain, else a
            ' freed block from DeleteManagement_GetRecodeNo, else a new block. Example: an old
            ' chain of 5,9,12 and two elements gives 5 and 9 and leaves 12 to be freed below,
            ' while four elements give 5,9,12 plus one freed or new block.
            For intLoopCounter = 0 To ClsRef_WriteData.Length - 1
                lngOneWriteRecodeNo = 0
                '未使用削除が残っていればそれを使用する
                If lngDeleteRecodeNo IsNot Nothing Then
                    If lngDeleteRecodeNo.Length > intListNo Then
                        lngOneWriteRecodeNo = lngDeleteRecodeNo(intListNo)
                        intListNo += 1
                    End If
                End If

                If lngOneWriteRecodeNo = 0 Then
                    DeleteManagement_GetRecodeNo(ClsVal_FileInfo, lngOneWriteRecodeNo)
                    If lngOneWriteRecodeNo = 0 Then
                        With ClsWrite_ManagementHeaderInfo
                            '使用削除データがなければ新規追加
                            .Int64_NativeDataCount += 1
                            ' New blocks are numbered from the raised native count, so if it was
                            ' 40 the appended block is record 41. Because the count is raised
                            ' before use, this path never yields 0, which the links use as the end
                            ' marker.
                            lngOneWriteRecodeNo = .Int64_NativeDataCount

                        End With
                    Else
                        With ClsWrite_ManagementHeaderInfo
                            '既存の使用削除データを再利用の為、使用削除データを一つデクリメント
                            .Int64_DeActiveNativeDataCount -= 1
                        End With
                    End If
                End If

                ' The item counts rise once per item, not once per block, and only when the item
                ' is new.
                If intLoopCounter = 0 Then
                    If Int64Ref_WriteRecodeNo = 0 Then
                        With ClsWrite_ManagementHeaderInfo
                            'データ数追加
                            .Int64_ActiveDataCount += 1
                            .Int64_DataCount += 1
                        End With
                    End If
                End If

                ' The chosen numbers keep element order, so lngWriteRecodeNo(i) is the record
                ' where ClsRef_WriteData(i) is stored.
                ReDim Preserve lngWriteRecodeNo(intListCount)
                lngWriteRecodeNo(intListCount) = lngOneWriteRecodeNo
                intListCount += 1
            Next

            ' A fresh ID comes from the header's ID counter for a new item, or for an update whose
            ' first element carries ID 0. Otherwise the existing ID is kept, and every block of
            ' the item then receives that same ID.
            If Int64Ref_WriteRecodeNo = 0 OrElse lngID = 0 Then
                'ファイルidを採番
                With ClsWrite_ManagementHeaderInfo
                    .Int64_IDCount += 1
                    lngID = ClsWrite_ManagementHeaderInfo.Int64_IDCount
                End With
            End If


            ' Links the blocks into a doubly linked chain by setting each element's before and
            ' after fields to its neighbours' record numbers. The first block gets before 0 and,
            ' when there are two or more blocks, the last gets after 0. Example: record numbers
            ' 5,9,41 give 5(before 0, after 9), 9(5, 41) and 41(9, 0).
            For intLoopCounter = lngWriteRecodeNo.Length - 1 To 0 Step -1
                With ClsRef_WriteData(intLoopCounter).Cls_DataRecodeInfo
                    .Int64_ID = lngID
                End With

                If intLoopCounter = 0 Then
                    With ClsRef_WriteData(intLoopCounter).Cls_DataRecodeInfo
                        .Int64_BeforeRecodeNo = 0
                        If lngWriteRecodeNo.Length - 1 > intLoopCounter Then
                            .Int64_AfterRecodeNo = lngWriteRecodeNo(intLoopCounter + 1)
                        End If
                    End With

                ElseIf intLoopCounter = lngWriteRecodeNo.Length - 1 Then
                    With ClsRef_WriteData(intLoopCounter).Cls_DataRecodeInfo
                        .Int64_AfterRecodeNo = 0
                        If intLoopCounter > 0 Then
                            .Int64_BeforeRecodeNo = lngWriteRecodeNo(intLoopCounter - 1)
                        End If
                    End With

                Else
                    With ClsRef_WriteData(intLoopCounter).Cls_DataRecodeInfo
                        If intLoopCounter > 0 Then
                            .Int64_BeforeRecodeNo = lngWriteRecodeNo(intLoopCounter - 1)
                        End If
                        If lngWriteRecodeNo.Length - 1 > intLoopCounter Then
                            .Int64_AfterRecodeNo = lngWriteRecodeNo(intLoopCounter + 1)
                        End If
                    End With
                End If
            Next


            'データ登録
            For intLoopCounter = 0 To lngWriteRecodeNo.Length - 1
                ' Each block is serialized into a fresh zero-filled buffer of exactly one block
                ' size and written to its record. A failed write returns False at once, before the
                ' header counters are saved.
                bytWriteBuff = Nothing
                ReDim bytWriteBuff(ClsVal_FileInfo.OneDataBlockSize - 1)
                ConvertWriteDataInfoFile(ClsRef_WriteData(intLoopCounter), bytWriteBuff)
                If ReadWrite_Data(NSD_FILE_READ_WRITE.FILE_WRITE,
                                  ClsVal_FileInfo.FileNo,
                                  lngWriteRecodeNo(intLoopCounter),
                                  bytWriteBuff,
                                  True,
                                  0) = False Then
                    Return blnRtn
                End If
            Next

            '使用済みの不要データを削除
            If lngDeleteRecodeNo IsNot Nothing AndAlso lngDeleteRecodeNo.Length > intListNo Then
                ' Old chain blocks from intListNo onward are no longer needed, so each one is
                ' freed and counted as freed. The loop stops at the first block that cannot be
                ' freed, and any blocks after it stay allocated.
                For intDeleteCounter = intListNo To lngDeleteRecodeNo.Length - 1
                    If Delete_OneDataBlock(ClsVal_FileInfo,
                                   lngDeleteRecodeNo(intDeleteCounter)) = False Then
                        Exit For
                    End If
                    With ClsWrite_ManagementHeaderInfo
                        .Int64_DeActiveNativeDataCount += 1
                    End With
                Next
            End If


            '使用区分を設定
            '更新の場合、以前の区分をオフ
            If Int64Ref_WriteRecodeNo <> 0 Then
                ' On update, the counter of the old use kind is lowered before the new kind's
                ' counter is raised, so rewriting with the same kind leaves the totals unchanged.
                ' A kind other than the three listed changes no counter.
                Select Case IntVal_DataUseKind(0)
                    Case NSD_DATA_USE_KIND.USE_OK
                        With ClsWrite_ManagementHeaderInfo
                            .Int64_DataUseCount -= 1
                        End With
                    Case NSD_DATA_USE_KIND.USE_STOP
                        With ClsWrite_ManagementHeaderInfo
                            .Int64_DataStopCount -= 1
                        End With
                    Case NSD_DATA_USE_KIND.USE_DELETE
                        With ClsWrite_ManagementHeaderInfo
                            .Int64_DataDeleteCount -= 1
                        End With
                End Select
            End If

            '新しい区分をオン
            Select Case IntVal_DataUseKind(1)
                Case NSD_DATA_USE_KIND.USE_OK
                    With ClsWrite_ManagementHeaderInfo
                        .Int64_DataUseCount += 1
                    End With
                Case NSD_DATA_USE_KIND.USE_STOP
                    With ClsWrite_ManagementHeaderInfo
                        .Int64_DataStopCount += 1
                    End With
                Case NSD_DATA_USE_KIND.USE_DELETE
                    With ClsWrite_ManagementHeaderInfo
                        .Int64_DataDeleteCount += 1
                    End With
            End Select


            '管理レコード書き込み
            ReadWrite_Management(NSD_FILE_READ_WRITE.FILE_WRITE,
                                 ClsVal_FileInfo.FileNo,
                                 NSD_FILE_STATE.STATE_SERVER,
                                 ClsWrite_ManagementHeaderInfo,
                                 ClsRead_ManagementHeaderInfo)


            ' The head block's record number is returned so the caller can reach the item again.
            ' On update the head is the first reused old block, so the value stays the same as the
            ' one passed in.
            Int64Ref_WriteRecodeNo = lngWriteRecodeNo(0)

            blnRtn = True

        Catch ex As Exception
            ' Any exception sets this error number and returns False, and header changes that were
            ' not yet written are lost.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_WRITE_ONE_DATA_FILE)
        End Try

        Return blnRtn
    End Function


    ''' <summary>
    ''' Serializes one element into ByteRef_Data in this order: three Int64 values (ID, before and
    ''' after record numbers), then four Int32 values (total size, own size, use flag, change
    ''' count), then the payload Byte_Data. The numeric fields pass through unmanaged memory, so
    ''' their bytes come out in the machine's native order. ByteRef_Data must already be large
    ''' enough for all three parts, otherwise Array.Copy throws.
    ''' </summary>
    Private Function ConvertWriteDataInfoFile(ByVal ClsVal_DataInfo As NSD_DATA_DataInfo,
                                              ByRef ByteRef_Data() As Byte) As Boolean
        Dim blnRtn As Boolean = False               '関数戻り値 True:正常 False:異常
        Dim ptrBuff As IntPtr                       'ポインタバッファ
        Dim intRet As Integer                       '関数戻り値

        Dim bytWkInt64() As Byte                    'Int64アレイ
        Dim bytWkInt32() As Byte                    'Int32アレイ
        Dim intWkInt64() As Long
        Dim intWkInt32() As Integer

        Dim intLoopCounter As Integer
        Dim intOffSet As Integer                    'オフセット

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            '構造体をポインタに変換
            ptrBuff = IntPtr.Zero

            ' The conversion is tried up to IntPrv_StructureToPtrRetryCount times. Success sets
            ' the counter to 0 to leave the loop, each exception lowers it by one, and once it
            ' reaches 0 the result stays False.
            intRet = IntPrv_StructureToPtrRetryCount
            Do
                Try

                    intOffSet = 0
                    ReDim intWkInt64(2)
                    ReDim bytWkInt64(IntPrv_Int64Size * intWkInt64.Length - 1)
                    ReDim intWkInt32(3)
                    ReDim bytWkInt32(IntPrv_Int32Size * intWkInt32.Length - 1)

                    ' One unmanaged buffer, sized for the Int64 group, is reused for the Int32
                    ' group as well, so that group must fit within the same number of bytes.
                    intLoopCounter = IntPrv_Int64Size * intWkInt64.Length
                    ptrBuff = Marshal.AllocHGlobal(intLoopCounter)

                    With ClsVal_DataInfo
                        With .Cls_DataRecodeInfo
                            intWkInt64(0) = .Int64_ID
                            intWkInt64(1) = .Int64_BeforeRecodeNo
                            intWkInt64(2) = .Int64_AfterRecodeNo
                            intWkInt32(0) = .Int32_AllDataSize
                            intWkInt32(1) = .Int32_MyDataSize
                            intWkInt32(2) = .Int32_UseData
                            intWkInt32(3) = .Int32_ChangeCount

                            Marshal.Copy(intWkInt64, intOffSet, ptrBuff, intWkInt64.Length)
                            Marshal.Copy(ptrBuff, bytWkInt64, 0, bytWkInt64.Length)
                            Marshal.Copy(intWkInt32, 0, ptrBuff, intWkInt32.Length)
                            Marshal.Copy(ptrBuff, bytWkInt32, 0, bytWkInt32.Length)
                        End With

                        ' Byte layout: the Int64 group starts at 0, the Int32 group follows it,
                        ' and the payload follows that. For example, with 8-byte Int64 and 4-byte
                        ' Int32 sizes the payload would start at byte 40.
                        Array.Copy(bytWkInt64, 0, ByteRef_Data, intOffSet, bytWkInt64.Length)
                        intOffSet += bytWkInt64.Length
                        Array.Copy(bytWkInt32, 0, ByteRef_Data, intOffSet, bytWkInt32.Length)
                        intOffSet += bytWkInt32.Length
                        Array.Copy(.Byte_Data, 0, ByteRef_Data, intOffSet, .Byte_Data.Length)
                    End With

                    intRet = 0
                    blnRtn = True


                Catch ex As Exception
                    intRet -= 1

                Finally
                    ' The unmanaged buffer is freed on every pass, whether it succeeded or not. It
                    ' is then reset to Zero so that a later pass or the next attempt cannot free
                    ' it twice.
                    If ptrBuff <> IntPtr.Zero Then
                        Marshal.FreeHGlobal(ptrBuff)
                        ptrBuff = IntPtr.Zero
                    End If
                End Try


            Loop While (intRet > 0)

        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CONVERT_WRITE_DATA_INFO_FILE)
        End Try

        Return blnRtn
    End Function


    ''' <summary>
    ''' Marks every block of an item as deleted without freeing it. It walks the chain from
    ''' Int64Ref_ReadRecodeNo, reads each whole block, sets its use flag to DELETE_DATA and writes
    ''' the block back to the same record. The marked record numbers are returned in
    ''' Int64Ref_DeleteRecodeNo in chain order, and no management counter changes here.
    ''' </summary>
    Private Function Delete_OneDataFile(ByVal ClsVal_FileInfo As NSD_DataFileInfo,
                                        ByRef Int64Ref_ReadRecodeNo As Long,
                                        ByRef Int64Ref_DeleteRecodeNo() As Long) As Boolean
        Dim blnRtn As Boolean = False                               '関数戻り値 True:正常 False:異常

        Dim DeleteDataInfo() As NSD_DATA_DataInfo = Nothing         '削除データ
        Dim lngReadRecodeNo() As Long = Nothing                     '削除レコード番号


        Dim intListNo As Integer                                    '操作リスト番号
        Dim intRecodeSize As Integer                                'レコードサイズ
        Dim intDeleteCounter As Integer                             '削除カウンタ

        Dim byteDeleteBuff() As Byte                                '削除用バッファ

        Dim intRetry As Integer                                     'リトライカウンタ
        Dim ptrBuff As IntPtr                                       'ポインタバッファ

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            '削除に必要な情報を収集
            intListNo = 0
            ' The payload size is one block minus the header area of IntPrv_DataBlockInfo_Size
            ' bytes. The payload is copied from that offset on read and put back at the same
            ' offset on write, so it passes through unchanged.
            intRecodeSize = ClsVal_FileInfo.OneDataBlockSize - IntPrv_DataBlockInfo_Size

            DeleteDataInfo = Nothing
            lngReadRecodeNo = Nothing


            Dim lngWkRecodeNo As Long                                   'レコード番号

            lngWkRecodeNo = Int64Ref_ReadRecodeNo
            ' The walk ends at an after-link of 0 or at the first failed read.
            Do
                If lngWkRecodeNo = 0 Then
                    Exit Do
                End If

                '収集するデータの件数
                ReDim Preserve lngReadRecodeNo(intListNo)
                lngReadRecodeNo(intListNo) = lngWkRecodeNo
                '削除データの取得
                byteDeleteBuff = Nothing
                ReDim byteDeleteBuff(ClsVal_FileInfo.OneDataBlockSize - 1)
                If ReadWrite_Data(NSD_FILE_READ_WRITE.FILE_READ,
                                  ClsVal_FileInfo.FileNo,
                                  lngWkRecodeNo,
                                  byteDeleteBuff,
                                  True,
                                  0) = False Then
                    Exit Do
                End If

                'データの情報を取得
                ReDim Preserve DeleteDataInfo(intListNo)
                DeleteDataInfo(intListNo) = New NSD_DATA_DataInfo
                ConvertDataRecodeInfo(byteDeleteBuff,
                                      DeleteDataInfo(intListNo).Cls_DataRecodeInfo)
                ReDim DeleteDataInfo(intListNo).Byte_Data(intRecodeSize - 1)
                Array.Copy(byteDeleteBuff, IntPrv_DataBlockInfo_Size,
                                           DeleteDataInfo(intListNo).Byte_Data, 0,
                                           DeleteDataInfo(intListNo).Byte_Data.Length)

                '次のデータ番号の取得
                lngWkRecodeNo = DeleteDataInfo(intListNo).Cls_DataRecodeInfo.Int64_AfterRecodeNo
                intListNo += 1
            Loop


            ReDim Int64Ref_DeleteRecodeNo(lngReadRecodeNo.Length - 1)

            For intDeleteCounter = 0 To lngReadRecodeNo.Length - 1
                With DeleteDataInfo(intDeleteCounter)
                    .Cls_DataRecodeInfo.Int32_UseData = NSD_MASTERDATA_DELETE_STYLE.DELETE_DATA
                End With

                '削除レコードを書き込み
                byteDeleteBuff = Nothing
                ReDim byteDeleteBuff(ClsVal_FileInfo.OneDataBlockSize - 1)

                'データの書き込み
                ptrBuff = IntPtr.Zero

                intRetry = IntPrv_StructureToPtrRetryCount
                Do
                    Try
                        ptrBuff = Marshal.AllocHGlobal(byteDeleteBuff.Length)
                        ' StructureToPtr renders the element into unmanaged memory of one block
                        ' size, and the whole block is copied out. The payload copied in next then
                        ' overwrites everything from IntPrv_DataBlockInfo_Size onward, so only the
                        ' header area comes from the structure. Retries work as in
                        ' ConvertWriteDataInfoFile.
                        Marshal.StructureToPtr(DeleteDataInfo(intDeleteCounter), ptrBuff, True)
                        Marshal.Copy(ptrBuff, byteDeleteBuff, 0, byteDeleteBuff.Length)
                        intRetry = 0

                    Catch ex As Exception
                        intRetry -= 1

                    Finally
                        If ptrBuff <> System.IntPtr.Zero Then
                            Marshal.FreeHGlobal(ptrBuff)
                            ptrBuff = System.IntPtr.Zero
                        End If
                    End Try
                Loop While (intRetry > 0)

                Array.Copy(DeleteDataInfo(intDeleteCounter).Byte_Data, 0,
                           byteDeleteBuff, IntPrv_DataBlockInfo_Size,
                           DeleteDataInfo(intDeleteCounter).Byte_Data.Length)


                'レコード書き込み
                If ReadWrite_Data(NSD_FILE_READ_WRITE.FILE_WRITE,
                                  ClsVal_FileInfo.FileNo,
                                  lngReadRecodeNo(intDeleteCounter),
                                  byteDeleteBuff,
                                  True,
                                  0) = False Then
                    ' A failed write returns False. Blocks already written stay marked, and the
                    ' output array holds their numbers in its leading entries while its later
                    ' entries remain 0.
                    Return blnRtn
                End If
                Int64Ref_DeleteRecodeNo(intDeleteCounter) = lngReadRecodeNo(intDeleteCounter)
            Next


            blnRtn = True

        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_DELETE_ONE_DATA_FILE01)
        End Try

        Return blnRtn
    End Function

    ''' <summary>
    ''' Returns in Int64Ref_RecodeList the record numbers of the chain that starts at
    ''' Int64Val_ReadRecodeNo, in link order. Only the header area of each block is read, because
    ''' the after-link is all that is needed. Example: 5 links to 9, 9 to 12 and 12 to 0, which
    ''' gives {5, 9, 12}, and a start of 0 gives Nothing.
    ''' </summary>
    Private Function GetOneDataRecodeList(ByVal ClsVal_FileInfo As NSD_DataFileInfo,
                                          ByVal Int64Val_ReadRecodeNo As Long,
                                          ByRef Int64Ref_RecodeList() As Long) As Boolean
        Dim blnRtn As Boolean = False                               '関数戻り値 True:正常 False:異常

        Dim lngWkRecodeNo As Long                                   'レコード番号
        Dim lngReadRecodeNo() As Long = Nothing                     '削除レコード番号
        Dim bytData() As Byte = Nothing                             'データ
        Dim ClsDataRecodeInfo As NSD_DATA_DataRecodeInfo = Nothing  'データ補助情報

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            lngWkRecodeNo = Int64Val_ReadRecodeNo
            Int64Ref_RecodeList = Nothing
            lngReadRecodeNo = Nothing
            Dim intListNo As Integer = 0

            '削除に必要な情報を収集
            Do
                If lngWkRecodeNo = 0 Then
                    Exit Do
                End If

                '収集するデータの件数
                ReDim Preserve lngReadRecodeNo(intListNo)

                ' The number is stored before its block is read, so a block whose read fails is
                ' still listed and ends the walk. The method then still returns True.
                lngReadRecodeNo(intListNo) = lngWkRecodeNo
                intListNo += 1

                bytData = Nothing
                If ReadWrite_Data(NSD_FILE_READ_WRITE.FILE_READ,
                                  ClsVal_FileInfo.FileNo,
                                  lngWkRecodeNo,
                                  bytData,
                                  True,
                                  IntPrv_DataBlockInfo_Size) = False Then
                    Exit Do
                End If

                ClsDataRecodeInfo = Nothing
                ConvertDataRecodeInfo(bytData,
                                      ClsDataRecodeInfo)

                '次のデータ番号の取得
                lngWkRecodeNo = ClsDataRecodeInfo.Int64_AfterRecodeNo
            Loop

            Int64Ref_RecodeList = lngReadRecodeNo

            blnRtn = True

        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_ONE_DATA_RECODE_LIST)
        End Try

        Return blnRtn
    End Function
#End Region

#Region "インターフェース"
#Region "読み込み"

    '************************************************************************************************
    '* 機能        : データファイル読み込み(任意スタイル)
    '* 
    '* 返り値      : True   : 正常
    '*               False  : 異常
    '*
    '* 機能説明    : データを読み込む
    '* 
    '* 備考        : 
    '*
    '************************************************************************************************
    Public Function Read_AnyStyleDataFile(ByRef ClsRef_Class As Object,
                                          ByRef Int32Ref_ChangeCount As Integer,
                                          ByVal IntVal_FileNo As NSD_FILE_NO,
                                          ByVal Int64Val_ReadRecodeNo As Long,
                                          ByRef IntRef_DataStyleNo As Integer,
                                          Optional ByRef Int64Ref_ID() As Long = Nothing) As Boolean
        Dim blnRtn As Boolean = False                               '関数戻り値 True:正常 False:異常
        Dim ClsClass() As Object = Nothing
        Dim IntFileNo() As NSD_FILE_NO = Nothing

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            ' The single object and file number are wrapped in one-element arrays so that the
            ' array overload does the work, with the file's DenpyouKindFieldName used as the style
            ' field name. ClsRef_Class is replaced only on success, so on failure the caller keeps
            ' its original object.
            ReDim ClsClass(0)
            ReDim IntFileNo(0)
            ClsClass(0) = ClsRef_Class
            IntFileNo(0) = IntVal_FileNo
            '読み込み
            blnRtn = Read_AnyStyleDataFile(ClsClass,
                                  Int32Ref_ChangeCount,
                                  IntFileNo,
                                  Int64Val_ReadRecodeNo,
                                  ClsPrv_FileInfo(IntFileNo(0)).DenpyouKindFieldName,
                                  IntRef_DataStyleNo,
                                  Int64Ref_ID)
            If blnRtn = True Then
                ClsRef_Class = ClsClass(0)
            End If

        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_ANY_STYLE_DATA_FILE)
        End Try

        Return blnRtn
    End Function

    Public Function Read_AnyStyleDataFile(ByRef ClsRef_Class As Object,
                                          ByRef Int32Ref_ChangeCount As Integer,
                                          ByVal IntVal_FileNo As NSD_FILE_NO,
                                          ByVal Int64Val_ReadRecodeNo As Long,
                                          ByVal StrVal_DataStyleFieldName As String,
                                          ByRef IntRef_DataStyleNo As Integer,
                                          Optional ByRef Int64Ref_ID() As Long = Nothing) As Boolean
        Dim blnRtn As Boolean = False                               '関数戻り値 True:正常 False:異常
        Dim ClsClass() As Object = Nothing
        Dim IntFileNo() As NSD_FILE_NO = Nothing

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            ' Works like the overload above, except that the caller supplies the style field name;
            ' the wrap and the write-back on success are the same.
            ReDim ClsClass(0)
            ReDim IntFileNo(0)
            ClsClass(0) = ClsRef_Class
            IntFileNo(0) = IntVal_FileNo
            '読み込み
            blnRtn = Read_AnyStyleDataFile(ClsClass,
                                  Int32Ref_ChangeCount,
                                  IntFileNo,
                                  Int64Val_ReadRecodeNo,
                                  StrVal_DataStyleFieldName,
                                  IntRef_DataStyleNo,
                                  Int64Ref_ID)
            If blnRtn = True Then
                ClsRef_Class = ClsClass(0)
            End If

        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_ANY_STYLE_DATA_FILE)
        End Try

        Return blnRtn
    End Function
    ''' <summary>
    ''' Reads one item per file in IntVal_FileNo, all at the same record number, and passes each
    ''' decoded block list to ConnectionData, which fills ClsRef_Class at the same index. Only data
    ''' not marked as deleted (OK_DATA) is requested.
    ''' </summary>
    Public Function Read_AnyStyleDataFile(ByRef ClsRef_Class() As Object,
                                          ByRef Int32Ref_ChangeCount As Integer,
                                          ByVal IntVal_FileNo() As NSD_FILE_NO,
                                          ByVal Int64Val_ReadRecodeNo As Long,
                                          ByVal StrVal_DataStyleFieldName As String,
                                          ByRef IntRef_DataStyleNo As Integer,
                                          Optional ByRef Int64Ref_ID() As Long = Nothing) As Boolean
        Dim blnRtn As Boolean = False                               '関数戻り値 True:正常 False:異常
        Dim ClsSetData() As NSD_DATA_DataInfo
        Dim intLoopCounter As Integer


        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            ' Int64Ref_ID is reallocated to one entry per file on every call, so the caller's
            ' array is replaced even when a later read fails.
            ReDim Int64Ref_ID(IntVal_FileNo.Length - 1)
            For intLoopCounter = 0 To IntVal_FileNo.Length - 1
                ClsSetData = Nothing
                If Read_OneDataFile(ClsSetData,
                                Int32Ref_ChangeCount,
                                ClsPrv_FileInfo(IntVal_FileNo(intLoopCounter)),
                                Int64Val_ReadRecodeNo,
                                NSD_MASTER_READ_STYLE.ALL,
                                NSD_MASTERDATA_DELETE_STYLE.OK_DATA
                                ) = False Then
                    ' The first failing file returns False, and objects already filled for earlier
                    ' files keep their new contents.
                    Return blnRtn
                End If

                'テーブル種類取得
                Dim intDataKind As Integer = -1
                If ConnectionData(ClsPrv_FileInfo(IntVal_FileNo(intLoopCounter)), ClsSetData, ClsRef_Class(intLoopCounter), intDataKind) = False Then
                    Return blnRtn
                End If

                ' IntRef_DataStyleNo is overwritten on each pass, so it ends with the kind from
                ' the last file. Each file's ID is taken from the first block of its item.
                IntRef_DataStyleNo = intDataKind
                Int64Ref_ID(intLoopCounter) = ClsSetData(0).Cls_DataRecodeInfo.Int64_ID
            Next
            blnRtn = True

        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_ANY_STYLE_DATA_FILE01)
        End Try

        Return blnRtn
    End Function

#End Region

#Region "削除"
    '************************************************************************************************
    '* 機能        : ファイル全体削除
    '* 
    '* 返り値      : True   : 正常
    '*               False  : 異常
    '*
    '* 機能説明    : データファイルを削除する
    '* 
    '* 備考        : 
    '*
    '************************************************************************************************
    Public Function Delete_DataFile(ByVal StrVal_Name As String,
                                    ByRef Int64Ref_DeleteRecodeNo As Long) As Boolean
        Dim blnRtn As Boolean = False                       '関数戻り値 True:正常 False:異常
        Dim IntFileNo As NSD_FILE_NO = Nothing              'ファイル番号

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            ' The name is mapped to a file number, and an unknown name returns False without
            ' touching any file.
            IntFileNo = DataFileNameToFileNo(StrVal_Name)
            If IntFileNo = NSD_FILE_NO.File_UnKnown Then
                Return blnRtn
            End If

            ' These arguments select the Delete_OneDataFile that frees blocks and updates the
            ' header. USE_UNKNOWN changes no use-kind counter.
            blnRtn = Delete_OneDataFile(ClsPrv_FileInfo(IntFileNo),
                                        Int64Ref_DeleteRecodeNo,
                                        NSD_DATA_USE_KIND.USE_UNKNOWN)

        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_DELETE_DATA_FILE01)
        End Try

        Return blnRtn
    End Function
    Public Function Delete_DataFile(ByVal IntVal_FileNo As NSD_FILE_NO,
                                    ByRef Int64Ref_DeleteRecodeNo As Long,
                                    Optional ByVal IntVal_UseKind As NSD_DATA_USE_KIND = NSD_DATA_USE_KIND.USE_UNKNOWN) As Boolean
        Dim blnRtn As Boolean = False                       '関数戻り値 True:正常 False:異常

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            ' An unknown file number matches no case, so blnRtn stays False.
            Select Case IntVal_FileNo
                Case Is <> NSD_FILE_NO.File_UnKnown
                    blnRtn = Delete_OneDataFile(ClsPrv_FileInfo(IntVal_FileNo),
                                                Int64Ref_DeleteRecodeNo,
                                                IntVal_UseKind)
            End Select

        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_DELETE_DATA_FILE02)
        End Try

        Return blnRtn
    End Function
    Public Function Delete_DataFile(ByVal ClsVal_FileInfo As NSD_DataFileInfo,
                                    ByVal Int64Val_DeleteRecodeNo As Long) As Boolean
        ' Deletes using the given file information directly and changes no use-kind counter.
        Return Delete_OneDataFile(ClsVal_FileInfo,
                                  Int64Val_DeleteRecodeNo,
                                  NSD_DATA_USE_KIND.USE_UNKNOWN)
    End Function
    ''' <summary>
    ''' Removes the item whose head is Int64Val_DeleteRecodeNo. It frees every block of its chain,
    ''' lowers the active item count and the counter of IntVal_UseKind, and writes the header. It
    ''' then removes the item's entry from each search table.
    ''' </summary>
    Private Function Delete_OneDataFile(ByVal ClsVal_FileInfo As NSD_DataFileInfo,
                                        ByVal Int64Val_DeleteRecodeNo As Long,
                                        Optional ByVal IntVal_UseKind As NSD_DATA_USE_KIND = NSD_DATA_USE_KIND.USE_UNKNOWN) As Boolean
        Dim blnRtn As Boolean = False                       '関数戻り値 True:正常 False:異常
        Dim ClsWrite_ManagementHeaderInfo As NSD_DATA_ManagementInfo = Nothing  '管理レコードヘッダー
        Dim ClsRead_ManagementHeaderInfo As NSD_DATA_ManagementInfo = Nothing   '管理レコードヘッダー(読み込み用)

        Dim lngDeleteRecodeNo() As Long = Nothing           '削除レコード番号

        Dim intLoopCounter As Integer                       'ループカウンタ 
        Dim intSearchCounter As Integer                     '検索テーブルカウンタ

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            ClsWrite_ManagementHeaderInfo = New NSD_DATA_ManagementInfo
            ClsRead_ManagementHeaderInfo = New NSD_DATA_ManagementInfo

            'ヘッダ情報読み込み
            ReadWrite_Management(NSD_FILE_READ_WRITE.FILE_READ,
                                 ClsVal_FileInfo.FileNo,
                                 NSD_FILE_STATE.STATE_SERVER,
                                 ClsWrite_ManagementHeaderInfo,
                                 ClsRead_ManagementHeaderInfo)


            '削除に必要な情報を収集
            lngDeleteRecodeNo = Nothing
            ' The chain is gathered from the head by GetOneDataRecodeList, so a head of 0 frees no
            ' blocks, although the counters below still change.
            GetOneDataRecodeList(ClsVal_FileInfo,
                                 Int64Val_DeleteRecodeNo,
                                 lngDeleteRecodeNo)


            '使用済みの不要データを削除
            If lngDeleteRecodeNo IsNot Nothing Then
                If lngDeleteRecodeNo.Length > 0 Then
                    ' Each freed block raises the freed-block count that Write_OneDataFile lowers
                    ' when it reuses one. The loop stops at the first failure, and the blocks
                    ' after it stay allocated.
                    For intLoopCounter = 0 To lngDeleteRecodeNo.Length - 1
                        If Delete_OneDataBlock(ClsVal_FileInfo,
                                               lngDeleteRecodeNo(intLoopCounter)) = False Then
                            Exit For
                        End If
                        With ClsWrite_ManagementHeaderInfo
                            .Int64_DeActiveNativeDataCount += 1
                        End With

                    Next
                End If
            End If

            'データ数を減らす
            With ClsWrite_ManagementHeaderInfo
                ' The active count drops once per item whatever the chain length, and
                ' Int64_DataCount is left unchanged.
                .Int64_ActiveDataCount -= 1
            End With

            '使用区分をデクリメント
            Select Case IntVal_UseKind
                ' Use-kind counters have a floor of 0, so a counter already at 0 stays at 0.
                ' USE_UNKNOWN, the default, falls to Case Else and changes nothing.
                Case NSD_DATA_USE_KIND.USE_OK
                    ClsWrite_ManagementHeaderInfo.Int64_DataUseCount -= 1
                    If ClsWrite_ManagementHeaderInfo.Int64_DataUseCount < 0 Then
                        ClsWrite_ManagementHeaderInfo.Int64_DataUseCount = 0
                    End If
                Case NSD_DATA_USE_KIND.USE_STOP
                    ClsWrite_ManagementHeaderInfo.Int64_DataStopCount -= 1
                    If ClsWrite_ManagementHeaderInfo.Int64_DataStopCount < 0 Then
                        ClsWrite_ManagementHeaderInfo.Int64_DataStopCount = 0
                    End If
                Case NSD_DATA_USE_KIND.USE_DELETE
                    ClsWrite_ManagementHeaderInfo.Int64_DataDeleteCount -= 1
                    If ClsWrite_ManagementHeaderInfo.Int64_DataDeleteCount < 0 Then
                        ClsWrite_ManagementHeaderInfo.Int64_DataDeleteCount = 0
                    End If
                Case Else
            End Select


            '管理レコード書き込み
            ReadWrite_Management(NSD_FILE_READ_WRITE.FILE_WRITE,
                                 ClsVal_FileInfo.FileNo,
                                 NSD_FILE_STATE.STATE_SERVER,
                                 ClsWrite_ManagementHeaderInfo,
                                 ClsRead_ManagementHeaderInfo)

            '検索キーの更新
            If ClsVal_FileInfo.SearchInfo IsNot Nothing AndAlso ClsVal_FileInfo.SearchInfo.Length <> 0 Then
                ' Search keys are removed from each search table using the head record number. The
                ' first failure returns False, but by then the blocks are freed and the header is
                ' already written.
                For intSearchCounter = 0 To ClsVal_FileInfo.SearchInfo.Length - 1
                    If Delete_OneSearchKey(ClsVal_FileInfo, intSearchCounter, Int64Val_DeleteRecodeNo) = False Then
                        Return blnRtn
                    End If
                Next
            End If


            blnRtn = True

        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_DELETE_ONE_DATA_FILE)
        End Try

        Return blnRtn
    End Function
#End Region

#End Region

End Class

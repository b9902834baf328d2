' Reads and writes the search-key files that NSDDataFile keeps as fixed-size records. It handles
' three kinds of record: two-Int64 range records, raw runs of those records, and chained
' search-key data blocks whose headers link each block to its neighbours. Streams live in the
' shared ClsPrv_FileStream array, indexed by file number. The public read/write methods open a
' missing stream on demand and, in their Finally blocks, may close it again according to
' IntPrv_EachTimeFileOpenClose, while OpenSearchFile and CloseSearchFile keep a per-file reference
' count instead. A key is written by serialising it into payload blocks with
' Write_CleateWriteSearchKeyData and passing them to Write_SearchKeyOneDataFile, which picks
' record numbers, links and serialises the blocks and writes them; GetSearchKeyOneDataRecodeList
' walks such a chain back through its after-links.
Imports System.IO
Imports System.Runtime.InteropServices

Partial Public Class NSDDataFile
    Implements IDisposable

#Region "変数"

    ''【クラス変数】ファイルストリームクラス

    ''【クラス変数】ファイルのデータ設定後、一回だけ開いて閉じるか

#End Region


    ''' <summary>
    ''' サーチ回復データを読み込み・書き込みを行う
    ''' </summary>
    ''' <param name="IntVal_ReadWrite">読み込み・書き込み</param>
    ''' <param name="IntVal_FileNo">ファイル番号</param>
    ''' <param name="Int64Val_RecodeNo">レコード番号</param>
    ''' <param name="ClsRef_RecodeInfo">データ</param>
    ''' <param name="BlnVal_ServerFile">サーバー側ファイルか</param>
    ''' <returns>True:読み込み・書き込み成功  False:失敗</returns>
    ''' <remarks>[[ReadWrite_Searchデータ回復()]]</remarks>
    Public Function ReadWrite_SearchRecodeData(ByVal IntVal_ReadWrite As NSD_FILE_READ_WRITE _
                                               , ByVal IntVal_FileNo As NSD_FILE_NO _
                                               , ByVal Int64Val_RecodeNo As Long _
                                               , ByRef ClsRef_RecodeInfo As NSD_DATA_SearchRecodeInfo _
                                               , Optional BlnVal_ServerFile As Boolean = True) As Boolean

        ' The result stays False on every early exit and on any exception, and becomes True only
        ' after the seek and the read or write have both finished.
        ReadWrite_SearchRecodeData = False

        ' The early exits below for zero, negative or management file numbers return False with
        ' the error number still at success, so callers have to check the return value and not
        ' only the error number.
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        With Me
            Dim IntFileNo As NSD_FILE_NO = IntVal_FileNo
            Try
                ' Zero or negative file numbers are rejected; the Finally block still runs, but
                ' its IntFileNo > 0 test keeps it away from the stream array.
                If IntVal_FileNo <= 0 Then
                    Exit Function
                End If

                ' The two management files are never read or written here. Because Exit Function
                ' still runs the Finally block, an already open management stream can be closed
                ' there when the open/close policy asks for it.
                Select Case IntVal_FileNo
                    Case Is = NSD_FILE_NO.File_Management _
                                , NSD_FILE_NO.File_ClientManagement
                        Exit Function
                    Case Else
                        ''ファイルが存在しない場合は開く
                        If ClsPrv_FileStream(IntFileNo) Is Nothing Then
                            ' The stream is opened lazily on first use; if OpenFile_DataFile
                            ' fails, the method returns False without seeking.
                            If Not OpenFile_DataFile(IntFileNo) Then
                                Exit Function
                            End If
                        End If
                End Select

                Dim LngReadWritePosition As Long
                ' The record size comes from IntPrv_SearchRecodeInfo_RecodeSize and decides both
                ' the file offset and the buffer length below.
                Dim LngSearchInfoCount As Integer = IntPrv_SearchRecodeInfo_RecodeSize

                ' Record numbers are 1-based, so record 1 starts at byte 0. With a record size of
                ' 16, record 3 starts at byte (3 - 1) * 16 = 32.
                LngReadWritePosition = (Int64Val_RecodeNo - 1) * LngSearchInfoCount

                ClsPrv_FileStream(IntFileNo).Seek(LngReadWritePosition, SeekOrigin.Begin)

                ' The buffer holds exactly one record; VB array bounds are inclusive, hence the -
                ' 1.
                Dim ByteData(LngSearchInfoCount - 1) As Byte

                Select Case IntVal_ReadWrite
                    Case Is = NSD_FILE_READ_WRITE.FILE_READ
                        ' Bytes that Read does not fill, such as those past the end of the file,
                        ' stay zero in the new buffer and are converted as zeros.
                        ClsPrv_FileStream(IntFileNo).Read(ByteData, 0, ByteData.Length)
                        ' The first two Int64 values of the record become the start and end record
                        ' numbers.
                        ConvertReadSearchRecodeInfoFile(ByteData, ClsRef_RecodeInfo)
                    Case Is = NSD_FILE_READ_WRITE.FILE_WRITE
                        ' The record is serialised into the zeroed buffer first, so any bytes
                        ' after the two Int64 values are written as zeros. Flush empties the
                        ' stream's buffer into the file right after the write.
                        ConvertWriteSearchRecodeInfoFile(ClsRef_RecodeInfo, ByteData)
                        ClsPrv_FileStream(IntFileNo).Write(ByteData, 0, ByteData.Length)
                        ClsPrv_FileStream(IntFileNo).Flush()
                End Select

                ReadWrite_SearchRecodeData = True

            Catch ex As Exception
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_WRITE_SEARCH_RECODE_DATA)
            Finally
                ' OPEN_CLOSE closes the stream after every call, and NOT_CLIENT_CLOSE closes it
                ' only when the caller marks the file as server-side. Any other policy value
                ' leaves the stream open for the next call.
                Dim blnEachTimeOpenClose As Boolean = False
                Select Case .IntPrv_EachTimeFileOpenClose
                    Case Is = NSD_EACH_TIME_FILE_OPEN_CLOSE.OPEN_CLOSE
                        blnEachTimeOpenClose = True
                    Case Is = NSD_EACH_TIME_FILE_OPEN_CLOSE.NOT_CLIENT_CLOSE
                        blnEachTimeOpenClose = BlnVal_ServerFile
                End Select
                ' Clearing the slot to Nothing makes the next call reopen the file through
                ' OpenFile_DataFile.
                If blnEachTimeOpenClose AndAlso IntFileNo > 0 AndAlso .ClsPrv_FileStream(IntFileNo) IsNot Nothing Then
                    .ClsPrv_FileStream(IntFileNo).Close()
                    .ClsPrv_FileStream(IntFileNo).Dispose()
                    .ClsPrv_FileStream(IntFileNo) = Nothing
                End If
            End Try
        End With
    End Function
    ''' <summary>
    ''' ＢＹＴＥをサーチキーのマスターキー情報 構造体にコピーする
    ''' </summary>
    ''' <param name="ByteVal_Data">ＢＹＴＥ列</param>
    ''' <param name="ClsRef_SearchDataInfo">サーチキーのマスターキー情報 構造体</param>
    ''' <returns>True:コピー成功 False:コピー失敗</returns>
    ''' <remarks></remarks>
    Private Function ConvertReadSearchRecodeInfoFile(ByVal ByteVal_Data() As Byte, ByVal ClsRef_SearchDataInfo As NSD_DATA_SearchRecodeInfo) As Boolean
        ' The return value is True only after an attempt succeeds. When every attempt fails, it
        ' returns False without setting an error number, because the inner Catch swallows each
        ' failure.
        ConvertReadSearchRecodeInfoFile = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        With Me
            Try
                Dim IntTryCount As Integer
                Dim IntRecodePtr As IntPtr = IntPtr.Zero

                ' Attempts are retried up to IntPrv_StructureToPtrRetryCount times. Because the
                ' test sits at the bottom of the loop, one attempt is made even when that count is
                ' zero or negative. Success sets the counter to 0 to leave the loop; a failure
                ' only decrements it.
                IntTryCount = .IntPrv_StructureToPtrRetryCount
                Do
                    Try

                        Dim LngData(1) As Long

                        ' Two Int64 values are read, so the unmanaged buffer and the bytes copied
                        ' from the start of ByteVal_Data are both IntPrv_Int64Size * 2. A shorter
                        ' input makes Marshal.Copy throw, which counts as a failed attempt.
                        Dim IntDataSize As Integer = IntPrv_Int64Size * LngData.Length

                        IntRecodePtr = Marshal.AllocHGlobal(IntDataSize)

                        ' The bytes pass through unmanaged memory, so they are reinterpreted as
                        ' Int64 values in the machine's byte order.
                        Marshal.Copy(ByteVal_Data, 0, IntRecodePtr, IntDataSize)
                        Marshal.Copy(IntRecodePtr, LngData, 0, LngData.Length)

                        With ClsRef_SearchDataInfo
                            ' LngData(0) is the start record number and LngData(1) the end record
                            ' number, the same order ConvertWriteSearchRecodeInfoFile packs them
                            ' in.
                            .Int64_StartRecodeNo = LngData(0)
                            .Int64_EndRecodeNo = LngData(1)
                        End With

                        IntTryCount = 0
                        ConvertReadSearchRecodeInfoFile = True
                    Catch ex As Exception
                        IntTryCount -= 1
                    Finally
                        ' Finally frees the buffer on success and failure alike, and resets the
                        ' pointer so the next attempt never frees the same block twice.
                        If IntRecodePtr <> IntPtr.Zero Then
                            Marshal.FreeHGlobal(IntRecodePtr)
                            IntRecodePtr = IntPtr.Zero
                        End If
                    End Try
                Loop While IntTryCount > 0
            Catch ex As Exception
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CONVERT_READ_SEARCH_RECODE_INFO_FILE)
            End Try
        End With
    End Function
    ''' <summary>
    ''' Does the inverse of ConvertReadSearchRecodeInfoFile: it packs the start and end record
    ''' numbers as two Int64 values into the first IntPrv_Int64Size * 2 bytes of ByteRef_Data, with
    ''' the same bottom-tested retry loop. The caller's array must already be at least that long,
    ''' and any bytes after those values are left as they were.
    ''' </summary>
    Private Function ConvertWriteSearchRecodeInfoFile(ByVal ClsVal_SearchDataInfo As NSD_DATA_SearchRecodeInfo _
                                                      , ByRef ByteRef_Data() As Byte) As Boolean

        ConvertWriteSearchRecodeInfoFile = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        With Me
            Try
                Dim IntTryCount As Integer
                Dim IntRecodePtr As IntPtr = IntPtr.Zero

                IntTryCount = .IntPrv_StructureToPtrRetryCount
                Do
                    Try
                        Dim IntStartOffset As Integer = 0

                        Dim LngData(1) As Long

                        Dim IntDataSize As Integer = IntPrv_Int64Size * LngData.Length

                        IntRecodePtr = Marshal.AllocHGlobal(IntDataSize)

                        With ClsVal_SearchDataInfo
                            LngData(0) = .Int64_StartRecodeNo
                            LngData(1) = .Int64_EndRecodeNo
                        End With

                        ' Marshal.Copy counts Long elements here but bytes on the next line, so
                        ' both calls move the same IntPrv_Int64Size * 2 bytes.
                        Marshal.Copy(LngData, IntStartOffset, IntRecodePtr, LngData.Length)

                        Marshal.Copy(IntRecodePtr, ByteRef_Data, 0, IntPrv_Int64Size * LngData.Length)

                        IntTryCount = 0
                        ConvertWriteSearchRecodeInfoFile = True
                    Catch ex As Exception
                        IntTryCount -= 1
                    Finally
                        If IntRecodePtr <> IntPtr.Zero Then
                            Marshal.FreeHGlobal(IntRecodePtr)
                            IntRecodePtr = IntPtr.Zero
                        End If
                    End Try
                Loop While IntTryCount > 0
            Catch ex As Exception
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CONVERT_WRITE_SEARCH_RECODE_INFO_FILE)
            End Try
        End With
    End Function
    ''' <summary>
    ''' サーチキーのマスターキーファイルのレコード部分のデータをブロック単位で読み込み・書き込みを行う
    ''' </summary>
    ''' <param name="IntVal_ReadWrite">読み込み・書き込み</param>
    ''' <param name="IntVal_FileNo">ファイル番号</param>
    ''' <param name="Int64Val_RecodeNo">レコード番号</param>
    ''' <param name="Int64Val_ReadBlock">読み込みブロック数</param>
    ''' <param name="ByteRef_Data">データ</param>
    ''' <param name="BlnVal_ServerFile">サーバー側ファイルか</param>
    ''' <returns>True:成功  False:失敗</returns>
    ''' <remarks></remarks>
    Public Function ReadWrite_SearchRecodeBlockData(ByVal IntVal_ReadWrite As NSD_FILE_READ_WRITE _
                                                                , ByVal IntVal_FileNo As NSD_FILE_NO _
                                                                , ByVal Int64Val_RecodeNo As Long _
                                                                , ByVal Int64Val_ReadBlock As Long _
                                                                , ByRef ByteRef_Data() As Byte _
                                                                , Optional BlnVal_ServerFile As Boolean = True) As Boolean

        ' Uses the same file-number checks, lazy open and close policy as
        ' ReadWrite_SearchRecodeData, but moves a run of consecutive records in one call.
        ReadWrite_SearchRecodeBlockData = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        With Me
            Dim IntFileNo As NSD_FILE_NO = IntVal_FileNo
            Try
                If IntVal_FileNo <= 0 Then
                    Exit Function
                End If

                Select Case IntVal_FileNo
                    Case Is = NSD_FILE_NO.File_Management _
                                , NSD_FILE_NO.File_ClientManagement
                        Exit Function
                    Case Else
                        ''ファイルが存在しない場合は開く
                        If ClsPrv_FileStream(IntFileNo) Is Nothing Then
                            If Not OpenFile_DataFile(IntFileNo) Then
                                Exit Function
                            End If
                        End If
                End Select


                Dim LngReadWritePosition As Long

                Dim LngSearchInfoCount As Integer = .IntPrv_SearchRecodeInfo_RecodeSize

                ' The offset is computed from the first record of the run only. With a record size
                ' of S, record 4 starts at byte 3 * S.
                LngReadWritePosition = (Int64Val_RecodeNo - 1) * LngSearchInfoCount

                .ClsPrv_FileStream(IntFileNo).Seek(LngReadWritePosition, SeekOrigin.Begin)

                Select Case IntVal_ReadWrite
                    Case Is = NSD_FILE_READ_WRITE.FILE_READ

                        ' A read takes Int64Val_ReadBlock records at once: with a record size of
                        ' 16 and a block count of 3, it reads 48 bytes from the start record's
                        ' offset. A block count of 0 gives an empty array.
                        Dim ByteData(LngSearchInfoCount * Int64Val_ReadBlock - 1) As Byte

                        .ClsPrv_FileStream(IntFileNo).Read(ByteData, 0, ByteData.Length)

                        ' The caller receives a copy of the buffer, which replaces whatever array
                        ' ByteRef_Data held before.
                        ByteRef_Data = DirectCast(ByteData.Clone, Byte())
                    Case Is = NSD_FILE_READ_WRITE.FILE_WRITE
                        ' A write ignores Int64Val_ReadBlock and writes the whole caller array
                        ' from the start record onward, so the array's length decides how many
                        ' records are overwritten.
                        .ClsPrv_FileStream(IntFileNo).Write(ByteRef_Data, 0, ByteRef_Data.Length)
                        .ClsPrv_FileStream(IntFileNo).Flush()
                End Select

                ReadWrite_SearchRecodeBlockData = True
            Catch ex As Exception
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_WRITE_SEARCH_RECODE_BLOCK_DATA)
            Finally
                ' The close decision is the same as in ReadWrite_SearchRecodeData and also runs
                ' after an early exit or an exception.
                Dim blnEachTimeOpenClose As Boolean = False
                Select Case .IntPrv_EachTimeFileOpenClose
                    Case Is = NSD_EACH_TIME_FILE_OPEN_CLOSE.OPEN_CLOSE
                        blnEachTimeOpenClose = True
                    Case Is = NSD_EACH_TIME_FILE_OPEN_CLOSE.NOT_CLIENT_CLOSE
                        blnEachTimeOpenClose = BlnVal_ServerFile
                End Select
                If blnEachTimeOpenClose AndAlso IntFileNo > 0 AndAlso .ClsPrv_FileStream(IntFileNo) IsNot Nothing Then
                    .ClsPrv_FileStream(IntFileNo).Close()
                    .ClsPrv_FileStream(IntFileNo).Dispose()
                    .ClsPrv_FileStream(IntFileNo) = Nothing
                End If
            End Try
        End With
    End Function
    ''' <summary>
    ''' サーチキーの書き込み・データを作成する
    ''' </summary>
    ''' <param name="ClsRef_SearchArg">サーチキーの情報(サーチキーの内容が含まれる)</param>
    ''' <returns>作成されたデータのクラス(サイズが大きい場合はブロック単位に分ける)</returns>
    ''' <remarks></remarks>
    Private Function Write_CleateWriteSearchKeyData(ByRef ClsRef_SearchArg As NSD_SEARCH_ARGUMENT_INFO) As NSD_DATA_SearchDataInfo()
        With ClsRef_SearchArg
            ' The argument's start key is serialised, using the file information and search info
            ' number that the argument itself carries.
            Return Write_CleateWriteSearchKeyData(.SearchStartKey, ClsRef_SearchArg.FileInfo, ClsRef_SearchArg.SearchInfoNo)
        End With
    End Function
    Private Function Write_CleateWriteSearchKeyData(ByRef ClsRef_Class As Object, ByVal ClsVal_FileInfo As NSD_DataFileInfo, ByVal IntVal_SearchInfoNo As Integer) As NSD_DATA_SearchDataInfo()
        ' Returns Nothing when serialisation fails or any exception occurs; on success it returns
        ' one NSD_DATA_SearchDataInfo per block, in payload order.
        Write_CleateWriteSearchKeyData = Nothing

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        With Me
            Try
                Dim ByteWriteData() As Byte = Nothing

                ' Each block's payload room is the configured block size minus the header size
                ' that ConvertWriteSearchDataInfoFile writes in front of the payload.
                Dim IntOneRecodeReadSize As Integer = ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).SearchKeyOneDataBlockSize - IntPrv_SearchDataBlockInfo_Size

                ' GetWriteData is given NSD_DATA_SearchKeyInfo as the type to serialise with and
                ' fills ByteWriteData with the key's bytes.
                Dim AryType(0) As Type
                AryType(0) = GetType(NSD_DATA_SearchKeyInfo)

                If Not GetWriteData(ClsRef_Class _
                                        , AryType _
                                        , ByteWriteData _
                                        , 0) Then Exit Function

                Dim IntBlockCount As Integer
                Dim IntNowStartDataOffset As Integer
                Dim IntReadSizeMax As Integer
                Dim IntNowWriteSize As Integer
                Dim ClsRetData() As NSD_DATA_SearchDataInfo


                ' The block count is the ceiling of data length divided by payload room; 250 bytes
                ' with room for 100 gives 3 blocks.
                IntBlockCount = CInt(Math.Ceiling(ByteWriteData.Length / IntOneRecodeReadSize))

                IntReadSizeMax = ByteWriteData.Length

                IntNowStartDataOffset = 0
                IntNowWriteSize = 0
                ClsRetData = Nothing
                ' With empty data the count is 0, and ReDim to -1 yields an empty array.
                ReDim ClsRetData(IntBlockCount - 1)
                For IntCnt As Integer = 0 To IntBlockCount - 1
                    ' Every block carries the source key's record number. If ClsRef_Class is not
                    ' an NSD_DATA_SearchKeyInfo, the DirectCast throws and the method returns
                    ' Nothing.
                    ClsRetData(IntCnt) = New NSD_DATA_SearchDataInfo(DirectCast(ClsRef_Class, NSD_DATA_SearchKeyInfo).Int64_RecodeNo)
                    With ClsRetData(IntCnt)
                        ' Every block records the total length, so a reader knows how many bytes
                        ' make up the whole key.
                        .Cls_DataRecodeInfo.Int32_AllDataSize = ByteWriteData.Length

                        ' Each block takes the full room except the last, which takes what
                        ' remains. For 250 bytes with room 100, the blocks get 100, 100 and 50
                        ' bytes, starting at offsets 0, 100 and 200.
                        IntNowWriteSize = IntOneRecodeReadSize

                        If IntNowWriteSize > IntReadSizeMax Then
                            IntNowWriteSize = IntReadSizeMax
                        End If

                        If IntNowWriteSize > IntReadSizeMax Then
                            IntNowWriteSize = IntReadSizeMax
                        End If

                        ReDim .Byte_Data(IntNowWriteSize - 1)
                        Array.Copy(ByteWriteData, IntNowStartDataOffset, .Byte_Data, 0, .Byte_Data.Length)
                        ' MyDataSize is this block's own payload length, as opposed to the total
                        ' held in AllDataSize.
                        .Cls_DataRecodeInfo.Int32_MyDataSize = .Byte_Data.Length

                        IntNowStartDataOffset += IntNowWriteSize
                        IntReadSizeMax -= IntNowWriteSize
                    End With
                Next

                Return ClsRetData

            Catch ex As Exception
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_WRITE_CLEATE_WRITE_SEARCH_KEY_DATA)
            End Try
        End With
    End Function
    ''' <summary>
    ''' サーチキーマスターキーファイルに書き込む
    ''' </summary>
    ''' <param name="ClsRef_WriteData">書き込むデータのクラス(１個でサイズが大きい場合はブロック単位で作ったのを渡す)</param>
    ''' <param name="ClsVal_SearchArg">サーチキーの情報</param>
    ''' <param name="Int64Val_WriteSearckKeyRecodeNo">書き込むサーチキーのレコード番号</param>
    ''' <param name="Int64Val_SourceDataRecodeNo">ソースデータレコード番号</param>
    ''' <returns>True成功 Falseエラー</returns>
    ''' <remarks></remarks>
    Private Function Write_SearchKeyOneDataFile(ByRef ClsRef_WriteData() As NSD_DATA_SearchDataInfo _
                                                      , ByVal ClsVal_SearchArg As NSD_SEARCH_ARGUMENT_INFO _
                                                      , ByVal Int64Val_WriteSearckKeyRecodeNo As Long _
                                                      , ByVal Int64Val_SourceDataRecodeNo As Long) As Boolean
        ' Expects the blocks from Write_CleateWriteSearchKeyData in payload order. Block 0 goes to
        ' the main search file at the caller's record number, and the later blocks go to the sub
        ' file.
        Write_SearchKeyOneDataFile = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        With Me
            Try
                ' This list ends up with one record number per block, in block order, and drives
                ' both the linking and the writes below.
                Dim LngSearchKeyOneDataRecodeList() As Long = Nothing
                Dim IntSearchKeyOneDataRecodeCount As Integer = 0

                Dim LngDataID As Long
                Dim IntCnt As Integer
                Dim LngRecodeNo As Long

                ''データの書き込む箇所を作る
                ''・書き込むデータＩＤ
                LngDataID = ClsRef_WriteData(0).Cls_DataRecodeInfo.Int64_ID

                ''・データの書き込む場所のレコード番号を取得する
                LngRecodeNo = 0

                '■■■■■■■■■■■■■■■■■■■■■
                'データの書き込む場所のレコード番号を取得する
                '■■■■■■■■■■■■■■■■■■■■■
                For IntCnt = 0 To ClsRef_WriteData.Length - 1
                    ' The first block always goes to the record number the caller supplies.
                    If IntCnt = 0 Then
                        ''書き込む場所はある(サーチキーのマスターキーに書き込む場所とデータは一致している)
                        LngRecodeNo = Int64Val_WriteSearckKeyRecodeNo
                    Else
                        ''繰り返しでブロック単位に書き込む場合

                        ''まず書き込む場所を捜す
                        '①削除されたデータがある場合
                        DeleteManagement_GetRecodeNo(ClsVal_SearchArg.FileInfo, LngRecodeNo)
                        ' A zero here means no deleted record was handed back, so a new record is
                        ' appended by raising the sub-data count in ClsPrv_Management_SearchFile.
                        ' Otherwise the reused record is taken off the inactive count. These
                        ' counters change before anything is written and stay changed if a later
                        ' write fails.
                        If LngRecodeNo = 0 Then
                            '②削除されたデータがない場合、ファイルの最後
                            With ClsPrv_Management_SearchFile
                                .Int64_SearchSubDataCount += 1
                                LngRecodeNo = .Int64_SearchSubDataCount
                            End With
                        Else
                            ClsPrv_Management_SearchFile.Int64_SearchSubDeActiveDataCount -= 1
                        End If
                    End If
                    ' ReDim Preserve grows the list by one element each pass.
                    ReDim Preserve LngSearchKeyOneDataRecodeList(IntSearchKeyOneDataRecodeCount)
                    LngSearchKeyOneDataRecodeList(IntSearchKeyOneDataRecodeCount) = LngRecodeNo
                    IntSearchKeyOneDataRecodeCount += 1
                Next

                ''書き込む前の設定を行う
                'まずは前後の関連付けを行う
                For intCnt = (LngSearchKeyOneDataRecodeList.Length - 1) To 0 Step -1
                    ' Both links are cleared first, so a lone block keeps 0 in each. The loop runs
                    ' from the last block back to the first. For records 5, 12 and 13: block 0
                    ' gets before 0 and after 12, block 1 gets before 5 and after 13, and block 2
                    ' gets before 12 and after 0.
                    With ClsRef_WriteData(intCnt).Cls_DataRecodeInfo
                        .Int64_BeforeRecodeNo = 0
                        .Int64_AfterRecodeNo = 0
                    End With

                    If intCnt = 0 Then
                        With ClsRef_WriteData(intCnt).Cls_DataRecodeInfo
                            If (LngSearchKeyOneDataRecodeList.Length - 1) > intCnt Then
                                .Int64_AfterRecodeNo = LngSearchKeyOneDataRecodeList(intCnt + 1)
                            End If

                        End With
                    ElseIf intCnt = (LngSearchKeyOneDataRecodeList.Length - 1) Then
                        With ClsRef_WriteData(intCnt).Cls_DataRecodeInfo
                            If intCnt > 0 Then
                                .Int64_BeforeRecodeNo = LngSearchKeyOneDataRecodeList(intCnt - 1)
                            End If
                        End With
                    Else
                        With ClsRef_WriteData(intCnt).Cls_DataRecodeInfo
                            If intCnt > 0 Then
                                .Int64_BeforeRecodeNo = LngSearchKeyOneDataRecodeList(intCnt - 1)
                            End If
                            If (LngSearchKeyOneDataRecodeList.Length - 1) > intCnt Then
                                .Int64_AfterRecodeNo = LngSearchKeyOneDataRecodeList(intCnt + 1)
                            End If
                        End With
                    End If

                    ' When block 0 carries no ID, the first record number met is used. Since the
                    ' loop starts at the last block, every block gets the last block's record
                    ' number, which is 13 in the example above. A non-zero ID from block 0 is
                    ' copied to all blocks.
                    If LngDataID = 0 Then
                        LngDataID = LngSearchKeyOneDataRecodeList(intCnt)
                    End If

                    ClsRef_WriteData(intCnt).Cls_DataRecodeInfo.Int64_ID = LngDataID
                Next


                ' Blocks are written only after every record number is known, because each header
                ' carries its neighbours' record numbers.
                For IntCnt = 0 To LngSearchKeyOneDataRecodeList.Length - 1
                    Dim ByteData() As Byte = Nothing


                    'ブロック関連付けが終わった
                    ReDim ByteData(ClsVal_SearchArg.FileInfo.SearchInfo(ClsVal_SearchArg.SearchInfoNo).SearchKeyOneDataBlockSize - 1)

                    ' Each block is serialised into a new, zeroed buffer of the full configured
                    ' block size, so the room the last block leaves unused is written as zeros.
                    ConvertWriteSearchDataInfoFile(ClsRef_WriteData(IntCnt), ByteData)

                    ' Block 0 goes to the main search file, and its record number is also stored
                    ' in the mirror table under the source data record number. Blocks 1 onward go
                    ' to the sub file. A failure ends the method with False, and the blocks
                    ' written before it stay in the files.
                    Select Case IntCnt
                        Case Is = 0
                            ''サーチデータファイルに書き込む
                            If Not ReadWrite_SearchKeyData(NSD_FILE_READ_WRITE.FILE_WRITE _
                                                                    , ClsVal_SearchArg.FileInfo.SearchFileNo _
                                                                    , ClsVal_SearchArg.FileInfo.SearchInfo(ClsVal_SearchArg.SearchInfoNo).SearchKeyOneDataBlockSize _
                                                                    , LngSearchKeyOneDataRecodeList(IntCnt) _
                                                                    , ByteData _
                                                                    , True _
                                                                    , 0) Then
                                Exit Function
                            End If
                            If WriteSearchMirrorTable(ClsVal_SearchArg.FileInfo _
                                                                , Int64Val_SourceDataRecodeNo _
                                                                , LngSearchKeyOneDataRecodeList(IntCnt)) Then
                            Else
                                Exit Function
                            End If
                        Case Else
                            ''サブサーチデータファイルに書き込む
                            If Not ReadWrite_SearchKeyData(NSD_FILE_READ_WRITE.FILE_WRITE _
                                                            , ClsVal_SearchArg.FileInfo.SearchSubFileNo _
                                                            , ClsVal_SearchArg.FileInfo.SearchInfo(ClsVal_SearchArg.SearchInfoNo).SearchKeyOneDataBlockSize _
                                                            , LngSearchKeyOneDataRecodeList(IntCnt) _
                                                            , ByteData _
                                                            , True _
                                                            , 0) Then

                                Exit Function
                            End If
                    End Select

                Next

                ' True means every block and the mirror entry were written.
                Write_SearchKeyOneDataFile = True

            Catch ex As Exception
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_WRITE_SEARCH_KEY_ONE_DATA_FILE)
            End Try
        End With
    End Function

    ''' <summary>
    ''' サーチＢＹＴＥデータ情報構造体をＢＹＴＥ配列にコピーする
    ''' </summary>
    ''' <param name="ClsVal_SearchDataInfo">Structureクラス</param>
    ''' <param name="ByteRef_Data">バイトデータ</param>
    ''' <returns>コピー成功:True</returns>
    ''' <remarks></remarks>
    Private Function ConvertWriteSearchDataInfoFile(ByVal ClsVal_SearchDataInfo As NSD_DATA_SearchDataInfo _
                                                    , ByRef ByteRef_Data() As Byte) As Boolean

        ' The bytes written into ByteRef_Data are four Int64 values (source record number, ID,
        ' before link, after link), then three Int32 values (total size, own size, use flag), then
        ' the payload. If the Int64 and Int32 sizes are 8 and 4, the header takes 44 bytes and the
        ' payload starts at offset 44.
        ConvertWriteSearchDataInfoFile = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        With Me
            Try
                Dim IntTryCount As Integer
                Dim IntRecodePtr As IntPtr = IntPtr.Zero

                ' The retry loop matches the other converters: at least one attempt, success ends
                ' it, and each failure decrements the counter.
                IntTryCount = .IntPrv_StructureToPtrRetryCount
                Do
                    Try
                        Dim IntOffset As Integer = 0

                        Dim LngData(3) As Long
                        Dim LngByte(IntPrv_Int64Size * LngData.Length - 1) As Byte
                        Dim IntData(2) As Integer
                        Dim IntByte(IntPrv_Int32Size * IntData.Length - 1) As Byte

                        Dim IntDataSize As Integer = IntPrv_Int64Size * LngData.Length
                        ' One unmanaged buffer sized for the four Int64 values is reused for the
                        ' three Int32 values, which fit as long as three Int32 values take no more
                        ' bytes than four Int64 values.
                        IntRecodePtr = Marshal.AllocHGlobal(IntDataSize)


                        With ClsVal_SearchDataInfo
                            With .Cls_DataRecodeInfo
                                LngData(0) = .Int64_SourceRecodeNo
                                LngData(1) = .Int64_ID
                                LngData(2) = .Int64_BeforeRecodeNo
                                LngData(3) = .Int64_AfterRecodeNo
                                Marshal.Copy(LngData, IntOffset, IntRecodePtr, LngData.Length)
                                Marshal.Copy(IntRecodePtr, LngByte, 0, LngByte.Length)

                                IntData(0) = .Int32_AllDataSize
                                IntData(1) = .Int32_MyDataSize
                                IntData(2) = CInt(.Int32_UseData)

                                Marshal.Copy(IntData, 0, IntRecodePtr, IntData.Length)
                                Marshal.Copy(IntRecodePtr, IntByte, 0, IntByte.Length)
                            End With



                            ' ByteRef_Data must hold header plus payload.
                            ' Write_SearchKeyOneDataFile sizes it to the full block size, and
                            ' Write_CleateWriteSearchKeyData keeps each payload within block size
                            ' minus header size. A copy past the end throws and counts as a failed
                            ' attempt.
                            Array.Copy(LngByte, 0, ByteRef_Data, IntOffset, LngByte.Length)
                            IntOffset += LngByte.Length
                            Array.Copy(IntByte, 0, ByteRef_Data, IntOffset, IntByte.Length)
                            IntOffset += IntByte.Length

                            Array.Copy(.Byte_Data, 0, ByteRef_Data, IntOffset, .Byte_Data.Length)
                        End With


                        IntTryCount = 0
                        ConvertWriteSearchDataInfoFile = True
                    Catch ex As Exception
                        IntTryCount -= 1
                    Finally
                        If IntRecodePtr <> IntPtr.Zero Then
                            Marshal.FreeHGlobal(IntRecodePtr)
                            IntRecodePtr = IntPtr.Zero
                        End If
                    End Try
                Loop While IntTryCount > 0
            Catch ex As Exception
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CONVERT_WRITE_SEARCH_DATA_INFO_FILE)
            End Try
        End With
    End Function

    ''' <summary>
    ''' サーチマスターキー領域のミラーテーブルに書き込む(ミラーテーブルはレコード番号(ｲﾝﾃﾞｯ ｸｽ) でサブサーチマスターキーレコード番号(値)を把握する)
    ''' </summary>
    ''' <param name="ClsVal_FileInfo">ファイル情報</param>
    ''' <param name="Int64Val_RecodeNo">レコード番号(ｲﾝﾃﾞｯ ｸｽ)</param>
    ''' <param name="IntVal_SearchKeyRecodeNo">レコード番号(値)</param>
    ''' <returns>True:成功 False:失敗</returns>
    ''' <remarks></remarks>
    Private Function WriteSearchMirrorTable(ByVal ClsVal_FileInfo As NSD_DataFileInfo _
                                                       , ByVal Int64Val_RecodeNo As Long _
                                                       , ByVal IntVal_SearchKeyRecodeNo As Long) As Boolean
        ' The mirror table holds one Int64 per source record, indexed by source record number, and
        ' its value is the record number of the key's first block in the main search file.
        WriteSearchMirrorTable = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            With Me
                ' Slot n starts at (n - 1) * IntPrv_Int64Size; with an Int64 size of 8, source
                ' record 4 is written at byte 24. The SearchFileNoM stream is not opened here, so
                ' if its slot is Nothing the exception is caught and False is returned.
                Dim LngRecodePosition As Long

                ''サーチマスターキー領域ミラーテーブルに書き込む位置
                LngRecodePosition = (Int64Val_RecodeNo - 1) * IntPrv_Int64Size

                ''サーチマスターキー領域ミラーテーブルに書き込む位置にシーク
                .ClsPrv_FileStream(ClsVal_FileInfo.SearchFileNoM).Seek(LngRecodePosition, SeekOrigin.Begin)

                Dim LngSearchKeyRecodeNo(0) As Long

                LngSearchKeyRecodeNo(0) = IntVal_SearchKeyRecodeNo

                ' The bytes that ChangeInt64ToByteDim returns are written at the slot in full,
                ' then flushed.
                Dim ByteData() As Byte = ChangeInt64ToByteDim(LngSearchKeyRecodeNo, 0)

                .ClsPrv_FileStream(ClsVal_FileInfo.SearchFileNoM).Write(ByteData, 0, ByteData.Length)
                .ClsPrv_FileStream(ClsVal_FileInfo.SearchFileNoM).Flush()

                WriteSearchMirrorTable = True

            End With
        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_WRITE_SEARCH_MIRROR_TABLE)
        End Try

    End Function

    ''' <summary>
    ''' サーチキーマスターキーから何番目のサーチキーのマスターキーまでかのレコード番号の配列を作成する
    ''' </summary>
    ''' <param name="ClsVal_FileInfo">ファイル情報</param>
    ''' <param name="IntVal_SearchInfoNo">サーチキー情報番号</param>
    ''' <param name="Int64Val_ReadRecodeNo">スタートレコード番号</param>
    ''' <param name="Int64Ref_RecodeList">サーチキーマスターキーから何番目のサーチキーのマスターキーまでかのレコード番号の配列(0:メインのサーチキーのマスターキー 1～:サブのサーチキーのマスターキー)</param>
    ''' <param name="IntRef_RecodeMainOrSubList">サーチキーマスターキーのメインか回復かのリスト(0:メイン 1:回復)</param>
    ''' <returns>True:成功 Flase:失敗</returns>
    ''' <remarks></remarks>
    Private Function GetSearchKeyOneDataRecodeList(ByVal ClsVal_FileInfo As NSD_DataFileInfo _
                                                         , ByVal IntVal_SearchInfoNo As Integer _
                                                         , ByVal Int64Val_ReadRecodeNo As Long _
                                                         , ByRef Int64Ref_RecodeList() As Long _
                                                         , ByRef IntRef_RecodeMainOrSubList() As Integer) As Boolean
        ' Follows a key's block chain from its main record through the after-links until a link of
        ' 0. Record numbers come back in chain order, with flag 0 for the main file and 1 for the
        ' sub file. Starting at 5 with links 5, 12, 13, 0 gives records 5, 12, 13 and flags 0, 1,
        ' 1.
        GetSearchKeyOneDataRecodeList = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            Dim IntCount As Integer
            Dim LngSearchKeyDataRecodeNo As Long = Int64Val_ReadRecodeNo

            ''クリア
            Int64Ref_RecodeList = Nothing
            ' A start record number of 0 skips the loop, so the method returns True with both
            ' lists still Nothing.
            IntRef_RecodeMainOrSubList = Nothing

            Dim LngList() As Long = Nothing
            Dim IntRecodeFile As Integer
            Dim IntWork() As Integer = Nothing

            IntCount = 0

            ' Every block in the chain, main or sub, is read as one full configured block.
            Dim IntReadSize As Integer = ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).SearchKeyOneDataBlockSize

            Do Until LngSearchKeyDataRecodeNo = 0
                ReDim Preserve LngList(IntCount)
                ReDim Preserve IntWork(IntCount)

                LngList(IntCount) = LngSearchKeyDataRecodeNo
                ' Only the first record is looked up in the main search file; every later link
                ' points into the sub file, the same placement Write_SearchKeyOneDataFile uses.
                If IntCount = 0 Then
                    IntRecodeFile = CInt(ClsVal_FileInfo.SearchFileNo)
                    IntWork(IntCount) = 0
                Else
                    IntRecodeFile = CInt(ClsVal_FileInfo.SearchSubFileNo)
                    IntWork(IntCount) = 1

                End If
                IntCount += 1
                Dim ByteRecodeData() As Byte = Nothing

                If ReadWrite_Data(NSD_FILE_READ_WRITE.FILE_READ _
                                       , CType(IntRecodeFile, NSD_FILE_NO) _
                                       , LngSearchKeyDataRecodeNo _
                                       , ByteRecodeData _
                                       , True _
                                       , IntReadSize) = False Then
                    ' A failed read ends the walk and the function returns False with both
                    ' lists left as Nothing.
                    Exit Function
                End If

                Dim ClsSearchDataFileRecodeInfo As NSD_DATA_SearchDataRecodeInfo = Nothing
                ' The block's bytes are marshalled into NSD_DATA_SearchDataRecodeInfo only to
                ' reach its after-link. The full block size is copied into unmanaged memory,
                ' inside the same bottom-tested retry loop the converters use.
                Dim IntTryCount As Integer = IntPrv_StructureToPtrRetryCount

                Dim PtrSearchDataFileRecode As IntPtr = IntPtr.Zero
                Do
                    Try
                        PtrSearchDataFileRecode = Marshal.AllocHGlobal(IntReadSize)
                        Marshal.Copy(ByteRecodeData, 0, PtrSearchDataFileRecode, IntReadSize)
                        ClsSearchDataFileRecodeInfo = DirectCast(Marshal.PtrToStructure(PtrSearchDataFileRecode, GetType(NSD_DATA_SearchDataRecodeInfo)), NSD_DATA_SearchDataRecodeInfo)
                        IntTryCount = 0
                    Catch ex As Exception
                        IntTryCount -= 1
                    Finally
                        If PtrSearchDataFileRecode <> IntPtr.Zero Then
                            Marshal.FreeHGlobal(PtrSearchDataFileRecode)
                            ' Assigning Nothing to an IntPtr sets it to IntPtr.Zero.
                            PtrSearchDataFileRecode = Nothing
                        End If
                    End Try
                Loop While IntTryCount > 0

                ' The after-link becomes the next record to read, and 0 ends the walk.
                LngSearchKeyDataRecodeNo = ClsSearchDataFileRecodeInfo.Int64_AfterRecodeNo
            Loop

            ' Both lists are handed out only after the whole chain has been read.
            Int64Ref_RecodeList = LngList
            IntRef_RecodeMainOrSubList = IntWork

            GetSearchKeyOneDataRecodeList = True
        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_SEARCH_KEY_ONE_DATA_RECODE_LIST)
        End Try
    End Function

    ''' <summary>
    ''' サーチファイルを開く
    ''' </summary>
    ''' <param name="IntVal_FileNo">ファイル番号</param>
    ''' <param name="StrVal_FullPath">フルパス</param>
    ''' <returns>True:成功  False:失敗</returns>
    ''' <remarks></remarks>
    Private Function OpenSearchFile(ByVal IntVal_FileNo As NSD_FILE_NO, ByVal StrVal_FullPath As String) As Boolean
        OpenSearchFile = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        With Me

            Try
                ' Each call raises the file number's reference count. The stream is created only
                ' while its slot is empty, and later calls share it; CloseSearchFile undoes one
                ' count per call.
                .IntPrv_OpenFileStreamClassCounter(IntVal_FileNo) += 1
                If .ClsPrv_FileStream(IntVal_FileNo) Is Nothing Then
                    ' OpenOrCreate creates a missing file, and FileShare.ReadWrite lets other
                    ' handles read and write the same file. The 8-byte buffer keeps almost nothing
                    ' buffered between the per-record seeks.
                    .ClsPrv_FileStream(IntVal_FileNo) = New System.IO.FileStream(StrVal_FullPath _
                                                                                    , IO.FileMode.OpenOrCreate _
                                                                                    , IO.FileAccess.ReadWrite _
                                                                                    , IO.FileShare.ReadWrite _
                                                                                    , 8 _
                                                                                    , IO.FileOptions.RandomAccess)
                End If

                ' True is also returned when the stream was already open and only the count was
                ' raised.
                OpenSearchFile = True

            Catch ex As Exception
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SEARCH_FILE_NOT_OPEN)
            End Try
        End With
    End Function

    ''' <summary>
    ''' サーチファイルを閉じる
    ''' </summary>
    Private Function CloseSearchFile(ByVal IntVal_FileNo As NSD_FILE_NO) As Boolean
        ' Pairs with OpenSearchFile: the count is decremented but never below 0, and the stream is
        ' closed, disposed and its slot cleared only when the count reaches 0. A call at count 0
        ' closes any stream still in the slot.
        CloseSearchFile = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        With Me
            Try
                If .IntPrv_OpenFileStreamClassCounter(IntVal_FileNo) > 0 Then
                    .IntPrv_OpenFileStreamClassCounter(IntVal_FileNo) -= 1
                End If
                If .IntPrv_OpenFileStreamClassCounter(IntVal_FileNo) = 0 AndAlso _
                    Not .ClsPrv_FileStream(IntVal_FileNo) Is Nothing Then
                    .ClsPrv_FileStream(IntVal_FileNo).Close()
                    .ClsPrv_FileStream(IntVal_FileNo).Dispose()
                    .ClsPrv_FileStream(IntVal_FileNo) = Nothing
                End If
                ' True is returned whether or not the stream was actually closed.
                CloseSearchFile = True
            Catch ex As Exception
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SEARCH_FILE_NOT_CLOSE)
            End Try
        End With
    End Function

End Class

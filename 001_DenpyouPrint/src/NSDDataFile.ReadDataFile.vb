' Stores each record as a chain of fixed-size blocks: a binary header of three Int64 values (ID,
' previous and next record number) and Int32 values (total size, block size, use state and, for
' data blocks, a change count), followed by payload bytes. For writing, GetWriteData fills a byte
' array from an object, Write_CleateWriteData cuts it into payload-sized blocks, and the
' ConvertWrite functions encode headers. For reading, Read_OneDataFile walks a chain from its
' head, decoding each header with ConvertDataRecodeInfo, and Read_DataFile hands the blocks to
' ConnectionData. Each function resets the error number on entry and records a specific code on
' exception.
Option Explicit On
Imports System.Runtime.InteropServices

Partial Public Class NSDDataFile
    Implements IDisposable


    '''========================================================================
    ''' <summary>
    ''' 検索データを削除する関数
    ''' </summary>
    ''' <param name="ClsVal_FileInfo">対象ファイルの情報が格納されたクラス</param>
    ''' <param name="ClsVal_SearchInfo">削除対象の検索名の情報が格納されたクラス</param>
    ''' <param name="BlnVal_DeleteSearchManagementFile">検索管理ファイルも削除する場合、True　その他、False</param>
    ''' <returns>True:成功、False:失敗</returns>
    '''========================================================================
    Private Function DeleteSearchFileAll(ByVal ClsVal_FileInfo As NSD_DataFileInfo _
                                         , ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO _
                                         , ByVal BlnVal_DeleteSearchManagementFile As Boolean) As Boolean

        ' Starts as failure so that any early exit, including a failed DeleteFile, returns False.
        DeleteSearchFileAll = False
        ' The error number is reset first so a code left by an earlier call does not remain when
        ' this one succeeds.
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Dim FilePath As String
        Dim LoopCount As Integer
        Dim SkipFlg As Boolean

        Try
            FilePath = Nothing
            LoopCount = 0
            With ClsVal_FileInfo
                ' LoopCount steps from 0 to 6, one file name per step, and the loop ends on 7
                ' through Case Else; all seven paths are built from the same folder in the file
                ' info.
                Do
                    SkipFlg = False
                    Select Case LoopCount
                        Case 0
                            ' Only the search management file can be kept: when the caller passes
                            ' False, step 0 still builds its path but skips the delete, while
                            ' steps 1 to 6 always delete.
                            SkipFlg = Not BlnVal_DeleteSearchManagementFile
                            FilePath = .Folder & StrPrv_DirectorySeparatorChar & ClsVal_SearchInfo.SearchManagementFileName
                        Case 1
                            FilePath = .Folder & StrPrv_DirectorySeparatorChar & ClsVal_SearchInfo.SearchFileName
                        Case 2
                            FilePath = .Folder & StrPrv_DirectorySeparatorChar & ClsVal_SearchInfo.SearchLinkFileName
                        Case 3
                            FilePath = .Folder & StrPrv_DirectorySeparatorChar & ClsVal_SearchInfo.SearchSubFileName
                        Case 4
                            FilePath = .Folder & StrPrv_DirectorySeparatorChar & ClsVal_SearchInfo.SearchSubDeleteFileName
                        Case 5
                            FilePath = .Folder & StrPrv_DirectorySeparatorChar & ClsVal_SearchInfo.SearchFileNameM
                        Case 6
                            FilePath = .Folder & StrPrv_DirectorySeparatorChar & ClsVal_SearchInfo.SearchFileNameS
                        Case Else
                            Exit Do
                    End Select

                    If SkipFlg = False Then
                        ' Stops at the first file that cannot be deleted and returns False; files
                        ' removed in earlier steps stay removed, so the set can end up partly
                        ' deleted.
                        If Not DeleteFile(FilePath) Then Exit Function
                    End If
                    LoopCount += 1
                Loop
            End With

            '処理が正常に終了
            DeleteSearchFileAll = True

        Catch ex As Exception
            '例外が発生した時

            'エラーメッセージ退避
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_DELETE_FILE)
        End Try

    End Function

    '''========================================================================
    ''' <summary>
    ''' データをファイル形式に変換します。
    ''' </summary>
    ''' <param name="ClsVal_FileInfo">対象ファイルの情報が格納されたクラス</param>
    ''' <returns>True:成功、False:失敗</returns>
    '''========================================================================
    Private Function Write_CleateWriteData(ByRef ClsRef_Class As Object, ByVal ClsVal_FileInfo As NSD_DataFileInfo, Optional ByVal IntVal_DataTypeNo As Integer = Nothing) As NSD_DATA_DataInfo()

        ' Failure is reported by returning Nothing rather than a Boolean, so callers must test the
        ' result before using it.
        Write_CleateWriteData = Nothing
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            Dim Bytes As Byte()
            Dim WriteData() As NSD_DATA_DataInfo
            Bytes = Nothing
            Dim MyDataBlockSize As Integer
            With ClsVal_FileInfo
                ' Payload bytes per block: the block size minus the header that
                ' ConvertWriteRecodeInfo fills in.
                MyDataBlockSize = .OneDataBlockSize - IntPrv_DataBlockInfo_Size
                '最終更新日の設定
                If Not String.IsNullOrEmpty(.LastWriteDayFieldName) Then
                    Dim FieldInfo As Reflection.FieldInfo
                    ' GetField with no binding flags finds only public fields; a name that matches
                    ' none gives Nothing and the stamp is skipped without raising.
                    FieldInfo = ClsRef_Class.GetType.GetField(.LastWriteDayFieldName)
                    If FieldInfo IsNot Nothing Then
                        ' The current local time is stored in the object before it is turned into
                        ' bytes, so the written data carries the save time.
                        FieldInfo.SetValue(ClsRef_Class, Now)
                    End If
                End If
                ' GetWriteData fills Bytes from the object according to the file type and the
                ' optional data type number, which is 0 when omitted; if it fails, the function
                ' returns Nothing.
                If GetWriteData(ClsRef_Class, .FileType, Bytes, IntVal_DataTypeNo) Then
                    ' The / operator divides as Double, so Ceiling rounds a partial block up: 250
                    ' bytes with a 100-byte payload gives 2.5, hence 3 blocks. Empty data gives 0
                    ' blocks and an empty array.
                    Dim WrittenBlockCount As Integer = CInt(Math.Ceiling(Bytes.Length / MyDataBlockSize))
                    Dim BytesLength As Integer = Bytes.Length
                    Dim AllCopySize As Integer = 0
                    Dim CopySize As Integer = 0
                    WriteData = Nothing
                    ReDim WriteData(WrittenBlockCount - 1)
                    For LoopCount = 0 To WrittenBlockCount - 1
                        WriteData(LoopCount) = New NSD_DATA_DataInfo
                        With WriteData(LoopCount)
                            ' Every block records the full length of the serialized data, so the
                            ' total size can be read from any single block.
                            .Cls_DataRecodeInfo.Int32_AllDataSize = Bytes.Length
                            CopySize = MyDataBlockSize
                            ' Only the last block can be short: in the example above the blocks
                            ' get 100, 100 and 50 bytes while BytesLength falls 250, 150, 50, 0.
                            If CopySize > BytesLength Then CopySize = BytesLength
                            ReDim .Byte_Data(CopySize - 1)
                            ' AllCopySize is the source offset and advances by each block's
                            ' length, so the blocks hold consecutive slices of the data.
                            System.Array.Copy(Bytes, AllCopySize, .Byte_Data, 0, .Byte_Data.Length)
                            ' Only the size fields of the header are filled here; ID, record
                            ' links, use state and change count are left as the new object created
                            ' them.
                            .Cls_DataRecodeInfo.Int32_MyDataSize = .Byte_Data.Length
                            AllCopySize += CopySize
                            BytesLength -= CopySize
                        End With
                    Next
                    Write_CleateWriteData = WriteData
                End If
            End With

        Catch ex As Exception
            '例外が発生した時

            'エラーメッセージ退避
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_WRITE_CLEATE_WRITE_DATA)
        Finally

        End Try

    End Function

    '''========================================================================
    ''' <summary>
    ''' データファイルを読み込み形式に変換します。
    ''' </summary>
    ''' <returns>True:成功、False:失敗</returns>
    '''========================================================================
    Public Function Read_DataFile() As Boolean
        Read_DataFile = False

        Try

        Catch ex As Exception
            '例外が発生した時

        Finally

        End Try

    End Function

    '''========================================================================
    ''' <summary>
    ''' マスターファイルを読み込みクラスに展開する関数(引数の数が多い)
    ''' </summary>
    ''' <param name="ClsRef_Class">各ファイルの構造クラスが格納された配列 
    '''                            マスターIDを読み込むときは、格納場所として使用される</param>
    ''' <param name="Int32Ref_ChangeCount">より新しいデータがある場合、その更新回数が格納される</param>
    ''' <param name="IntVal_FileNo">読み込むファイルの番号 ex.(Cls_MasterInfo.FILE_HINMEI) </param>
    ''' <param name="Int64Val_ReadRecodeNo">読み込み要求されたID ex.単票マスター</param>
    ''' <returns>True:成功、False:失敗</returns>
    '''========================================================================
    Public Function Read_DataFile(ByRef ClsRef_Class As Object _
                                  , ByRef Int32Ref_ChangeCount As Integer _
                                  , ByVal IntVal_FileNo As NSD_FILE_NO _
                                  , ByVal Int64Val_ReadRecodeNo As Int64 _
                                  , Optional ByRef Int64Ref_ID() As Int64 = Nothing) As Boolean

        Read_DataFile = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            Dim ClsBuff_Class() As Object
            Dim AryVal_FileNo() As NSD_FILE_NO

            ClsBuff_Class = Nothing
            AryVal_FileNo = Nothing
            ' The single object and file number are wrapped in one-element arrays so the
            ' multi-file overload does all the work.
            ReDim ClsBuff_Class(0)
            ReDim AryVal_FileNo(0)
            ClsBuff_Class(0) = ClsRef_Class
            AryVal_FileNo(0) = IntVal_FileNo

            ' Int32Ref_ChangeCount and Int64Ref_ID pass straight through, so after success the ID
            ' array holds one element, the ID of the record read.
            Read_DataFile = Read_DataFile(ClsBuff_Class, Int32Ref_ChangeCount, AryVal_FileNo, Int64Val_ReadRecodeNo, Int64Ref_ID)
            ' The array element can be replaced by the multi-file overload, so it is copied back
            ' into the caller's variable, and only on success; on failure that variable is not
            ' reassigned.
            If Read_DataFile = True Then ClsRef_Class = ClsBuff_Class(0)

        Catch ex As Exception
            '例外が発生した時
            'エラーナンバー取得
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_DATA_FILE)
        Finally

        End Try

    End Function

    '''========================================================================
    ''' <summary>
    ''' マスターファイルを読み込みクラスに展開する関数(複数のファイルを一度にしていする場合、引数の数を減らすため使用する)
    ''' </summary>
    ''' <param name="ClsRef_Class">各ファイルの構造クラスが格納された配列 
    '''                            マスターIDを読み込むときは、格納場所として使用される</param>
    ''' <param name="Int32Ref_ChangeCount">より新しいデータがある場合、その更新回数が格納される</param>
    ''' <param name="IntVal_FileNo">読み込むファイルの番号が格納された配列</param>
    ''' <param name="Int64Val_ReadRecodeNo">読み込み要求されたID ex.単票マスター</param>
    ''' <returns>True:成功、False:失敗</returns>
    '''-------------------------------------------------------------------------------
    ''' <history>2011/03/24 実装
    ''' </history>
    '''========================================================================
    Public Function Read_DataFile(ByRef ClsRef_Class() As Object _
                                  , ByRef Int32Ref_ChangeCount As Integer _
                                  , ByVal IntVal_FileNo() As NSD_FILE_NO _
                                  , ByVal Int64Val_ReadRecodeNo As Int64 _
                                  , Optional ByRef Int64Ref_ID() As Int64 = Nothing) As Boolean

        Read_DataFile = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            Dim CntVal As Integer
            Dim AryCls_DataRead() As NSD_DATA_DataInfo


            ' The ID array is always replaced by a new one sized to the file list, whatever the
            ' caller passed; with an empty list it has no elements and the function returns True
            ' without reading.
            Int64Ref_ID = New Int64(IntVal_FileNo.Length - 1) {}
            ' Every file is read from the same starting record number, so the files must share
            ' record numbering for the given record.
            For CntVal = 0 To IntVal_FileNo.Length - 1
                AryCls_DataRead = Nothing
                ' Read_OneDataFile walks the chain in the file described by ClsPrv_FileInfo for
                ' this file number; the change count is overwritten on each pass, so afterwards it
                ' holds the last file's value.
                If Read_OneDataFile(AryCls_DataRead, Int32Ref_ChangeCount, ClsPrv_FileInfo(IntVal_FileNo(CntVal)), Int64Val_ReadRecodeNo) = False Then Exit Function
                ' ConnectionData is given the blocks and the object at the same index of
                ' ClsRef_Class; if it fails, False is returned while earlier elements already hold
                ' their results.
                If ConnectionData(ClsPrv_FileInfo(IntVal_FileNo(CntVal)), AryCls_DataRead, ClsRef_Class(CntVal), 0) = False Then Exit Function
                ' The ID comes from the chain's first block, which Read_OneDataFile has checked to
                ' be shared by every block.
                Int64Ref_ID(CntVal) = AryCls_DataRead(0).Cls_DataRecodeInfo.Int64_ID
            Next

            Read_DataFile = True
        Catch ex As Exception
            ' If ClsRef_Class has fewer elements than the file list, the index raises and the
            ' error is recorded here.
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_DATA_FILE01)
        Finally

        End Try

    End Function

    '''========================================================================
    ''' <summary>
    ''' 一つのデータファイルを読み込む関数
    ''' </summary>
    ''' <param name="ClsRef_ReadData">読み込んだデータが格納される変数 元のデータに追加</param>
    ''' <param name="Int32Ref_ChangeCount">より新しいデータがある場合、その更新回数が格納される</param>
    ''' <param name="ClsVal_FileInfo">対象ファイルの情報が格納されたクラス</param>
    ''' <param name="Int64Val_ReadRecodeNo">読み込み要求されたID ex.レコードNo(BeforeNo)</param>
    ''' <param name="IntVal_ReadStyle">ALL :すべて
    '''                                OK_ONLY　（NSD_MASTERDATA_DELETE_STYLE.OK_DATAのみ）
    '''                                DELETE_ONLY　（NSD_MASTERDATA_DELETE_STYLE.DELETE_DATAのみ）
    '''                                NOT_OK　（NSD_MASTERDATA_DELETE_STYLE.OK_DATA以外）
    '''                                NOT_DELETE　（NSD_MASTERDATA_DELETE_STYLE.DELETE_DATA以外）
    ''' </param>
    ''' <param name="Int32Val_DeleteStyle">削除する場合、NSD_MASTERDATA_DELETE_STYLE.DELETE_DATAを
    '''                                     設定する
    ''' </param>
    ''' <returns>True:成功、False:失敗</returns>
    '''========================================================================
    Private Function Read_OneDataFile(ByRef ClsRef_ReadData() As NSD_DATA_DataInfo _
                                      , ByRef Int32Ref_ChangeCount As Integer _
                                      , ByVal ClsVal_FileInfo As NSD_DataFileInfo _
                                      , ByVal Int64Val_ReadRecodeNo As Int64 _
                                      , Optional ByVal IntVal_ReadStyle As NSD_MASTER_READ_STYLE = NSD_MASTER_READ_STYLE.ALL _
                                      , Optional ByVal Int32Val_DeleteStyle As NSD_MASTERDATA_DELETE_STYLE = NSD_MASTERDATA_DELETE_STYLE.OK_DATA) As Boolean

        Read_OneDataFile = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            Dim DataCount As Integer
            Dim MyDataBlockSize As Integer
            Dim AryCls_MasterReadData() As NSD_DATA_DataInfo
            Dim Bln_First As Boolean
            Dim Bln_Last As Boolean
            Dim Byte_ReadData() As Byte
            Dim WorkInt64 As Int64
            Dim CntVal As Int64

            DataCount = 0
            ' Payload size per block, matching the split made by Write_CleateWriteData.
            MyDataBlockSize = ClsVal_FileInfo.OneDataBlockSize - IntPrv_DataBlockInfo_Size
            ClsRef_ReadData = Nothing
            AryCls_MasterReadData = Nothing
            Bln_First = True
            ' Bln_Last starts True and becomes False only when the chain end is reached, so every
            ' other Exit Do leaves it True and the function returns False.
            Bln_Last = True
            WorkInt64 = 0
            ' CntVal is the record number to read next; it starts at the head record and then
            ' follows each block's after-record link.
            CntVal = Int64Val_ReadRecodeNo
            Do
                ' A record number of 0 marks the end of the chain, so passing 0 as the start
                ' succeeds at once with ClsRef_ReadData left as Nothing.
                If CntVal = 0 Then
                    Bln_Last = False
                    Exit Do
                End If
                Byte_ReadData = Nothing
                ' The buffer holds one whole block, header and payload, sized from the block size
                ' in the file info.
                ReDim Byte_ReadData(ClsVal_FileInfo.OneDataBlockSize - 1)
                ' A failed read of any block ends the walk and the function returns False; blocks
                ' gathered so far are discarded.
                If ReadWrite_Data(NSD_FILE_READ_WRITE.FILE_READ, ClsVal_FileInfo.FileNo, CntVal, Byte_ReadData, True, 0) = False Then Exit Do
                ' The result array grows by one per block with ReDim Preserve, so its length
                ' equals the number of blocks in the chain.
                ReDim Preserve AryCls_MasterReadData(DataCount)
                AryCls_MasterReadData(DataCount) = New NSD_DATA_DataInfo
                ConvertDataRecodeInfo(Byte_ReadData, AryCls_MasterReadData(DataCount).Cls_DataRecodeInfo)
                ' The read style is checked on every block, not only the first: one block whose
                ' use state fails the test makes the whole read fail, e.g. with OK_ONLY a chain
                ' whose second block is marked DELETE_DATA returns False.
                Select Case IntVal_ReadStyle
                    Case NSD_MASTER_READ_STYLE.ALL
                        '条件なし
                    Case NSD_MASTER_READ_STYLE.OK_ONLY
                        If AryCls_MasterReadData(DataCount).Cls_DataRecodeInfo.Int32_UseData <> NSD_MASTERDATA_DELETE_STYLE.OK_DATA Then Exit Do
                    Case NSD_MASTER_READ_STYLE.DELETE_ONLY
                        If AryCls_MasterReadData(DataCount).Cls_DataRecodeInfo.Int32_UseData <> NSD_MASTERDATA_DELETE_STYLE.DELETE_DATA Then Exit Do
                    Case NSD_MASTER_READ_STYLE.NOT_OK
                        If AryCls_MasterReadData(DataCount).Cls_DataRecodeInfo.Int32_UseData = NSD_MASTERDATA_DELETE_STYLE.OK_DATA Then Exit Do
                    Case NSD_MASTER_READ_STYLE.NOT_DELETE
                        If AryCls_MasterReadData(DataCount).Cls_DataRecodeInfo.Int32_UseData = NSD_MASTERDATA_DELETE_STYLE.DELETE_DATA Then Exit Do
                End Select

                ' The whole payload area after the header is copied, including any padding after a
                ' short last block; the header's Int32_MyDataSize records how many of these bytes
                ' were written as data.
                ReDim AryCls_MasterReadData(DataCount).Byte_Data(MyDataBlockSize - 1)
                System.Array.Copy(Byte_ReadData, IntPrv_DataBlockInfo_Size, AryCls_MasterReadData(DataCount).Byte_Data, 0, AryCls_MasterReadData(DataCount).Byte_Data.Length)
                If Bln_First = True Then
                    With AryCls_MasterReadData(DataCount).Cls_DataRecodeInfo
                        ' The first block read must be a chain head with no previous record;
                        ' starting inside a chain is reported as ERR_ILLEGAL_DATA.
                        If .Int64_BeforeRecodeNo <> 0 Then
                            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_ILLEGAL_DATA)
                            Exit Do
                        End If
                        WorkInt64 = .Int64_ID
                        ' Only the head block's change count is reported to the caller.
                        Int32Ref_ChangeCount = .Int32_ChangeCount
                    End With
                Else
                    ' Every later block must carry the head block's ID, so a link that leads into
                    ' another record's chain is rejected as ERR_ILLEGAL_DATA_ID.
                    If AryCls_MasterReadData(DataCount).Cls_DataRecodeInfo.Int64_ID <> WorkInt64 Then
                        Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_ILLEGAL_DATA_ID)
                        Exit Do
                    End If
                End If
                Bln_First = False
                ' Example: starting at 5, block 5 links to 9 and block 9 links to 0; the loop
                ' reads two blocks and exits on the third pass with Bln_Last False.
                CntVal = AryCls_MasterReadData(DataCount).Cls_DataRecodeInfo.Int64_AfterRecodeNo
                DataCount += 1
            Loop
            ' The caller's array is assigned only on success; on failure it stays Nothing because
            ' it was cleared at the start.
            If Bln_Last = False Then
                ClsRef_ReadData = AryCls_MasterReadData
                Read_OneDataFile = True
            End If

        Catch ex As Exception
            '例外が発生した時

            'エラーメッセージ退避
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_ONE_DATA_FILE)

        Finally
        End Try

    End Function

    '''========================================================================
    ''' <summary>
    ''' 一つのデータファイルを読み込む関数(読み込むデータが削除されている時の対応) 通常は使用禁止
    ''' </summary>
    ''' <param name="ClsRef_ReadData">読み込んだデータが格納される変数 元のデータに追加</param>
    ''' <param name="ClsVal_FileInfo">対象ファイルの情報が格納されたクラス</param>
    ''' <param name="Int64Val_ReadRecodeNo">読み込み要求されたID ex.レコードNo(BeforeNo)</param>
    ''' <returns>True:成功、False:失敗</returns>
    '''------------------------------------------------------------------------
    Private Function LowRead_OneDataFile(ByRef ClsRef_ReadData() As NSD_DATA_DataInfo _
                                        , ByVal ClsVal_FileInfo As NSD_DataFileInfo _
                                        , ByVal Int64Val_ReadRecodeNo As Int64 _
                                        , ByRef BlnRef_Skip As Boolean) As Boolean
        Dim DataCount As Integer
        Dim MyDataBlockSize As Integer
        Dim AryCls_MasterReadData() As NSD_DATA_DataInfo
        Dim Bln_First As Boolean
        Dim Bln_Last As Boolean
        Dim Byte_ReadData() As Byte
        Dim WorkInt64 As Int64
        Dim CntVal As Int64

        LowRead_OneDataFile = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            DataCount = 0
            MyDataBlockSize = ClsVal_FileInfo.OneDataBlockSize - IntPrv_DataBlockInfo_Size
            ClsRef_ReadData = Nothing
            AryCls_MasterReadData = Nothing
            Bln_First = True
            Bln_Last = True
            WorkInt64 = 0
            CntVal = Int64Val_ReadRecodeNo
            Do
                If CntVal = 0 Then
                    Bln_Last = False
                    Exit Do
                End If
                Byte_ReadData = Nothing
                ReDim Byte_ReadData(ClsVal_FileInfo.OneDataBlockSize - 1)
                ' Blocks are read with the same layout and failure handling as in
                ' Read_OneDataFile; this variant applies no read-style filter and reports no
                ' change count.
                If ReadWrite_Data(NSD_FILE_READ_WRITE.FILE_READ, ClsVal_FileInfo.FileNo, CntVal, Byte_ReadData, True, 0) = False Then Exit Do
                ReDim Preserve AryCls_MasterReadData(DataCount)
                AryCls_MasterReadData(DataCount) = New NSD_DATA_DataInfo
                ConvertDataRecodeInfo(Byte_ReadData, AryCls_MasterReadData(DataCount).Cls_DataRecodeInfo)
                ' A first block that is not a chain head is not an error here: True is returned
                ' with ClsRef_ReadData still Nothing, so a caller stepping through record numbers
                ' can pass over blocks that sit inside another chain.
                If Bln_First = True AndAlso AryCls_MasterReadData(DataCount).Cls_DataRecodeInfo.Int64_BeforeRecodeNo <> 0 Then
                    ' BlnRef_Skip is only ever set to True here, never cleared, so the caller must
                    ' reset it before each call to tell a skipped record from one that was read.
                    BlnRef_Skip = True
                    LowRead_OneDataFile = True
                    Exit Do
                End If

                ReDim AryCls_MasterReadData(DataCount).Byte_Data(MyDataBlockSize - 1)
                System.Array.Copy(Byte_ReadData, IntPrv_DataBlockInfo_Size, AryCls_MasterReadData(DataCount).Byte_Data, 0, AryCls_MasterReadData(DataCount).Byte_Data.Length)
                If Bln_First = True Then
                    With AryCls_MasterReadData(DataCount).Cls_DataRecodeInfo
                        If .Int64_BeforeRecodeNo <> 0 Then
                            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_ILLEGAL_DATA)
                            Exit Do
                        End If
                        WorkInt64 = .Int64_ID
                    End With
                Else
                    ' As in Read_OneDataFile, every following block must share the head block's
                    ' ID.
                    If AryCls_MasterReadData(DataCount).Cls_DataRecodeInfo.Int64_ID <> WorkInt64 Then
                        Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_ILLEGAL_DATA_ID)
                        Exit Do
                    End If
                End If
                Bln_First = False
                CntVal = AryCls_MasterReadData(DataCount).Cls_DataRecodeInfo.Int64_AfterRecodeNo
                DataCount += 1

            Loop
            ' Reaching a zero after-record link is the only way the blocks are returned; a failed
            ' read or an ID mismatch returns False.
            If Bln_Last = False Then
                ClsRef_ReadData = AryCls_MasterReadData
                LowRead_OneDataFile = True
            End If

        Catch ex As Exception
            '例外が発生した時

            'エラーメッセージ退避
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_LOW_READ_ONE_DATA_FILE)

        Finally
        End Try
    End Function

    '''========================================================================
    ''' <summary>
    ''' データブロックの情報を取得する関数 NSD_DATA_DataRecodeInfo構造体から取得
    ''' </summary>
    ''' <param name="ByteVal_Data">変換元のデータ</param>
    ''' <param name="ClsRef_DataRecodeInfo">処理結果を格納する変数</param>
    ''' <returns>True:成功、False:失敗</returns>
    ''' <history>2011/04/07 データ量が構造体の大きさに満たす可能性がある場合は、
    '''                     追加のデータを捨てるようにする処理を追加
    ''' 
    ''' </history>
    '''========================================================================
    Private Function ConvertDataRecodeInfo(ByVal ByteVal_Data() As Byte _
                                           , ByRef ClsRef_DataRecodeInfo As NSD_DATA_DataRecodeInfo) As Boolean
        Dim RetryCount As Integer
        Dim AllocData As IntPtr
        ConvertDataRecodeInfo = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            ' A header object is created when the caller passes none, so the ByRef argument comes
            ' back filled after success.
            If ClsRef_DataRecodeInfo Is Nothing Then ClsRef_DataRecodeInfo = New NSD_DATA_DataRecodeInfo
            AllocData = System.IntPtr.Zero
            ' The work is retried up to IntPrv_StructureToPtrRetryCount times; success sets the
            ' count to 0 to leave the loop, and running out of retries returns False without a
            ' specific error number.
            RetryCount = IntPrv_StructureToPtrRetryCount
            Do
                Try
                    ' Unmanaged memory of header size is used as a staging area to reinterpret the
                    ' raw bytes as Int64 and Int32 values in the machine's native byte order.
                    AllocData = Marshal.AllocHGlobal(IntPrv_DataBlockInfo_Size)
                    ' ByteVal_Data must hold at least IntPrv_DataBlockInfo_Size bytes; anything
                    ' after the header, such as the payload, is ignored.
                    Marshal.Copy(ByteVal_Data, 0, AllocData, IntPrv_DataBlockInfo_Size)
                    Dim WorkInt64_Array As Int64() = New Int64(3 - 1) {}
                    ' The first 24 bytes give three Int64 values in order: ID, previous record
                    ' number and next record number.
                    Marshal.Copy(AllocData, WorkInt64_Array, 0, WorkInt64_Array.Length)
                    With ClsRef_DataRecodeInfo
                        .Int64_ID = WorkInt64_Array(0)
                        .Int64_BeforeRecodeNo = WorkInt64_Array(1)
                        .Int64_AfterRecodeNo = WorkInt64_Array(2)
                    End With
                    ' The bytes from offset 24 onward are moved to the start of the staging area,
                    ' over the Int64 values already decoded, so the following Int32 read starts at
                    ' offset 0.
                    Marshal.Copy(ByteVal_Data, 24, AllocData, IntPrv_DataBlockInfo_Size - 24)
                    Dim WorkInt32_Array As Integer() = New Integer(4 - 1) {}
                    ' Four Int32 values follow: total data size, this block's size, use state and
                    ' change count, at offsets 24, 28, 32 and 36 of the block.
                    Marshal.Copy(AllocData, WorkInt32_Array, 0, WorkInt32_Array.Length)
                    With ClsRef_DataRecodeInfo
                        .Int32_AllDataSize = WorkInt32_Array(0)
                        .Int32_MyDataSize = WorkInt32_Array(1)
                        .Int32_UseData = WorkInt32_Array(2)
                        .Int32_ChangeCount = WorkInt32_Array(3)
                    End With
                    '処理が正常に終了
                    ConvertDataRecodeInfo = True
                    RetryCount = 0

                Catch ex2 As Exception
                    '基本的には発生しない
                    RetryCount -= 1
                Finally
                    ' Freeing and then clearing the pointer means a retry whose AllocHGlobal fails
                    ' does not free the previous allocation a second time.
                    If AllocData <> IntPtr.Zero Then
                        Marshal.FreeHGlobal(AllocData)
                        AllocData = Nothing
                    End If
                End Try
            Loop While RetryCount > 0
        Catch ex As Exception
            '例外が発生した時

            'エラーメッセージ退避
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CONVERT_DATA_RECODE_INFO)
        Finally

        End Try

    End Function

    '''========================================================================
    ''' <summary>
    ''' データブロックに書き込む情報を取得する関数 NSD_DATA_DataRecodeInfo構造体を取得
    ''' </summary>
    ''' <param name="ClsVal_DataInfo">変換元のデータ</param>
    ''' <param name="ByteRef_Data">処理結果を格納する変数</param>
    ''' <returns>True:成功、False:失敗</returns>
    ''' <history>Date 2009/12/07 作成
    ''' </history>
    '''========================================================================
    Private Function ConvertWriteRecodeInfo(ByVal ClsVal_DataInfo As NSD_DATA_DataRecodeInfo _
                                            , ByRef ByteRef_Data() As Byte) As Boolean
        Dim RetryCount As Integer
        Dim AllocData As IntPtr
        Dim WorkConvertTo() As Byte
        Dim WorkConvertTo2() As Byte
        Dim WorkInt64_Array() As Int64
        Dim WorkInt32_Array() As Integer
        Dim ConvertSize As Integer
        Dim Offset As Integer
        ConvertWriteRecodeInfo = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            AllocData = System.IntPtr.Zero
            RetryCount = IntPrv_StructureToPtrRetryCount
            Do
                Try
                    Offset = 0
                    ' Three Int64 and four Int32 values, in the same order that
                    ' ConvertDataRecodeInfo decodes them.
                    WorkInt64_Array = New Int64(2) {}
                    WorkConvertTo = New Byte(IntPrv_Int64Size * WorkInt64_Array.Length - 1) {}
                    WorkInt32_Array = New Integer(3) {}
                    WorkConvertTo2 = New Byte(IntPrv_Int32Size * WorkInt32_Array.Length - 1) {}

                    ConvertSize = IntPrv_Int64Size * WorkInt64_Array.Length
                    ' The staging buffer is sized for the three Int64 values and is reused
                    ' afterwards for the Int32 values.
                    AllocData = Marshal.AllocHGlobal(ConvertSize)
                    With ClsVal_DataInfo
                        WorkInt64_Array(0) = .Int64_ID
                        WorkInt64_Array(1) = .Int64_BeforeRecodeNo
                        WorkInt64_Array(2) = .Int64_AfterRecodeNo
                        WorkInt32_Array(0) = .Int32_AllDataSize
                        WorkInt32_Array(1) = .Int32_MyDataSize
                        WorkInt32_Array(2) = .Int32_UseData
                        ' The stored change count is one higher than the current value; at
                        ' Integer.MaxValue it is reset first, so 5 is written as 6 and MaxValue is
                        ' written as 1 instead of overflowing.
                        If .Int32_ChangeCount = Integer.MaxValue Then .Int32_ChangeCount = 0
                        WorkInt32_Array(3) = .Int32_ChangeCount + 1
                    End With
                    ' Copying through unmanaged memory turns the values into bytes in native byte
                    ' order, matching how ConvertDataRecodeInfo reads them back.
                    Marshal.Copy(WorkInt64_Array, Offset, AllocData, WorkInt64_Array.Length)
                    Marshal.Copy(AllocData, WorkConvertTo, 0, WorkConvertTo.Length)

                    Marshal.Copy(WorkInt32_Array, 0, AllocData, WorkInt32_Array.Length)
                    Marshal.Copy(AllocData, WorkConvertTo2, 0, WorkConvertTo2.Length)

                    ' ByteRef_Data must already be allocated and large enough; the header is
                    ' written from index 0, Int64 bytes first and Int32 bytes right after, and
                    ' bytes past the header are not touched.
                    Array.Copy(WorkConvertTo, 0, ByteRef_Data, Offset, WorkConvertTo.Length)
                    Offset += WorkConvertTo.Length
                    Array.Copy(WorkConvertTo2, 0, ByteRef_Data, Offset, WorkConvertTo2.Length)
                    Offset += WorkConvertTo2.Length
                    ' Setting RetryCount to 0 ends the retry loop after a successful pass.
                    RetryCount = 0
                    ConvertWriteRecodeInfo = True

                Catch ex2 As Exception
                    '基本的には発生しない
                    RetryCount -= 1
                Finally
                    If AllocData <> IntPtr.Zero Then
                        Marshal.FreeHGlobal(AllocData)
                        AllocData = IntPtr.Zero
                    End If
                End Try
            Loop While RetryCount > 0
        Catch ex As Exception
            '例外が発生した時

            'エラーメッセージ退避
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CONVERT_WRITE_RECODE_INFO)
        Finally

        End Try

    End Function

    ''' <summary>
    ''' データブロックに書き込む情報を取得する関数 NSD_DATA_SearchDataRecodeInfo構造体を取得
    ''' </summary>
    ''' <param name="ClsVal_DataInfo">変換元のデータ</param>
    ''' <param name="ByteRef_Data">処理結果を格納する変数</param>
    ''' <returns>True:成功、False:失敗</returns>
    ''' <history>Date 2017/01/18 作成 基幹NSDBへ追加</history>
    Private Function ConvertWriteSearchDataRecodeInfo(ByVal ClsVal_DataInfo As NSD_DATA_SearchDataRecodeInfo _
                                            , ByRef ByteRef_Data() As Byte) As Boolean
        Dim RetryCount As Integer
        Dim AllocData As IntPtr
        Dim WorkConvertTo() As Byte
        Dim WorkConvertTo2() As Byte
        Dim WorkInt64_Array() As Int64
        Dim WorkInt32_Array() As Integer
        Dim ConvertSize As Integer
        Dim Offset As Integer
        ConvertWriteSearchDataRecodeInfo = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            AllocData = System.IntPtr.Zero
            RetryCount = IntPrv_StructureToPtrRetryCount
            Do
                Try
                    Offset = 0
                    WorkInt64_Array = New Int64(2) {}
                    WorkConvertTo = New Byte(IntPrv_Int64Size * WorkInt64_Array.Length - 1) {}
                    ' Unlike ConvertWriteRecodeInfo there are only three Int32 values (total size,
                    ' block size and use state) and no change count, so the header is one Int32
                    ' shorter and nothing is incremented.
                    WorkInt32_Array = New Integer(2) {}
                    WorkConvertTo2 = New Byte(IntPrv_Int32Size * WorkInt32_Array.Length - 1) {}

                    ConvertSize = IntPrv_Int64Size * WorkInt64_Array.Length
                    AllocData = Marshal.AllocHGlobal(ConvertSize)
                    With ClsVal_DataInfo
                        WorkInt64_Array(0) = .Int64_ID
                        WorkInt64_Array(1) = .Int64_BeforeRecodeNo
                        WorkInt64_Array(2) = .Int64_AfterRecodeNo
                        WorkInt32_Array(0) = .Int32_AllDataSize
                        WorkInt32_Array(1) = .Int32_MyDataSize
                        WorkInt32_Array(2) = .Int32_UseData
                    End With
                    Marshal.Copy(WorkInt64_Array, Offset, AllocData, WorkInt64_Array.Length)
                    Marshal.Copy(AllocData, WorkConvertTo, 0, WorkConvertTo.Length)

                    Marshal.Copy(WorkInt32_Array, 0, AllocData, WorkInt32_Array.Length)
                    Marshal.Copy(AllocData, WorkConvertTo2, 0, WorkConvertTo2.Length)

                    ' Output layout: the three Int64 values from index 0, then the three Int32
                    ' values directly after them.
                    Array.Copy(WorkConvertTo, 0, ByteRef_Data, Offset, WorkConvertTo.Length)
                    Offset += WorkConvertTo.Length
                    Array.Copy(WorkConvertTo2, 0, ByteRef_Data, Offset, WorkConvertTo2.Length)
                    Offset += WorkConvertTo2.Length
                    RetryCount = 0
                    ConvertWriteSearchDataRecodeInfo = True

                Catch ex2 As Exception
                    '基本的には発生しない
                    RetryCount -= 1
                Finally
                    ' Clearing the pointer after freeing keeps a later retry from freeing it again
                    ' if its allocation fails.
                    If AllocData <> IntPtr.Zero Then
                        Marshal.FreeHGlobal(AllocData)
                        AllocData = IntPtr.Zero
                    End If
                End Try
            Loop While RetryCount > 0
        Catch ex As Exception
            '例外が発生した時

            'エラーメッセージ退避
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CONVERT_WRITE_SEARCH_DATA_RECODE_INFO)
        Finally

        End Try

    End Function

End Class

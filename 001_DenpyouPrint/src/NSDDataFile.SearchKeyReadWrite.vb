' Reads and writes fixed-size search-key records in numbered data files, and turns their bytes and
' XML into objects. Each record block starts with a header of four Int64 values and three Int32
' values (source record, ID, previous and next record numbers, two sizes, a use flag) followed by
' a payload, and ConvertReadSearchDataInfoFile decodes that header. The two chain readers start at
' a head block and follow next-record links through the sub file until a link of zero, checking
' that every block carries the head's ID. ReadWrite_SearchKeyData and ReadWrite_SearchKeyBlockData
' do the positioned I/O on the shared ClsPrv_FileStream array, opening a stream on demand and
' closing it afterwards depending on IntPrv_EachTimeFileOpenClose. Every method first resets the
' error number to ERR_SUCCESS through SetErrorNo and sets a method-specific number when its outer
' handler catches an exception.
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Partial Public Class NSDDataFile
    Implements IDisposable










    ''' <summary>"NSD_DATA_SearchKeyInfo"クラスが持つ"Str_Data"とStr_DispData"に
    ''' "Byte_Data"から取り出したデータを移動します。
    ''' </summary>
    ''' <param name="ByteVal_Data">
    ''' 変換元データ配列
    ''' </param>
    ''' <param name="Ref_Class">
    ''' 変換先クラス
    ''' </param>
    ''' <returns>
    ''' true=成功、false=失敗
    ''' </returns>
    ''' <remarks></remarks>
    Private Function GetRead_SearchKeyClassData(ByVal ByteVal_Data() As Byte, ByRef Ref_Class As NSD_DATA_SearchKeyInfo) As Boolean

        ' The result stays False unless a deserialization succeeds. A parse failure caught by
        ' either of the two inner handlers only counts toward the retry limit and records no error
        ' number; ERR_GET_READ_SEARCH_KEY_CLASS_DATA1 is set only when a failure reaches the
        ' MemoryStream-level handler.
        GetRead_SearchKeyClassData = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try

            Dim RetryFlg As Boolean
            Dim RetryCount As Integer

            RetryCount = 0

            ' Each pass builds a fresh serializer, stream and reader, and the loop repeats only
            ' while a handler has set RetryFlg. With IntPrv_StructureToPtrRetryCount = 3, the
            ' first two failures raise RetryCount to 1 and 2 and retry; the third leaves RetryFlg
            ' False, and the function returns False.
            Do
                RetryFlg = False

                Dim ClsXmlSri As New XmlSerializer(GetType(NSD_DATA_SearchKeyInfo))

                Using ClsMemoryStream As New MemoryStream
                    Try

                        ' A Nothing array throws here on .Length. The MemoryStream-level handler
                        ' catches it and counts it as a failed attempt like any other.
                        ClsMemoryStream.Write(ByteVal_Data, 0, ByteVal_Data.Length)
                        ' Rewinds after writing so the reader starts at byte 0; without it the
                        ' reader would start at the end of the stream and find no XML.
                        ClsMemoryStream.Seek(0, SeekOrigin.Begin)

                        ' The bytes are decoded with the class-wide ClsPrv_TextEncode, so they
                        ' must have been produced in that same encoding.
                        Using ClsSR As New StreamReader(ClsMemoryStream, ClsPrv_TextEncode)

                            Dim ClsXmlReadSettings As New XmlReaderSettings

                            Try

                                Dim ClsXR As XmlReader = Nothing

                                Try

                                    ClsXR = XmlReader.Create(ClsSR, ClsXmlReadSettings)
                                    ' Ref_Class is ByRef, so the caller's variable is replaced by
                                    ' the new object only on success. On failure it keeps whatever
                                    ' it held before.
                                    Ref_Class = DirectCast(ClsXmlSri.Deserialize(ClsXR), NSD_DATA_SearchKeyInfo)
                                    Return True

                                Catch ex As Exception
                                    ' The same count-and-retry step appears in all three handlers.
                                    ' A single exception is caught by the innermost handler that
                                    ' surrounds it, so it increments RetryCount only once.
                                    RetryCount += 1
                                    If RetryCount < IntPrv_StructureToPtrRetryCount Then RetryFlg = True
                                Finally
                                    If ClsXR IsNot Nothing Then
                                        ClsXR.Close()
                                        ClsXR = Nothing
                                    End If
                                End Try
                            Catch ex As Exception
                                RetryCount += 1
                                If RetryCount < IntPrv_StructureToPtrRetryCount Then RetryFlg = True
                            Finally
                                ClsXmlReadSettings = Nothing
                            End Try
                        End Using
                    Catch ex As Exception
                        RetryCount += 1
                        If RetryCount < IntPrv_StructureToPtrRetryCount Then RetryFlg = True
                        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_READ_SEARCH_KEY_CLASS_DATA1)
                    Finally
                        ' The stream is also disposed by the enclosing Using; closing it twice is
                        ' harmless for a MemoryStream.
                        ClsMemoryStream.Close()
                    End Try
                End Using
                ClsXmlSri = Nothing
            Loop While RetryFlg
        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_READ_SEARCH_KEY_CLASS_DATA)
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Runs two passes, one over Str_DispData and one over Str_Data. Each string is cut into
    ''' "&lt;0&gt;value&lt;/0&gt;" fields, and each value is converted to the ItemType entry at the
    ''' same position. Example: "&lt;0&gt;12&lt;/0&gt;&lt;0&gt;ab&lt;/0&gt;" with types Integer and
    ''' String gives {12, "ab"}. A failed conversion, or more fields than ItemType entries, lands in
    ''' the handler and returns False. If that happens in the second pass, Obj_DispData has already
    ''' been replaced.
    ''' </summary>
    Private Function Set_SearchKeyObject(ByRef ClsRef_SearchKeyInfo As NSD_DATA_SearchKeyInfo, ClsVal_SearchInfo As NSD_SEARCH_DATA_INFO) As Boolean
        Set_SearchKeyObject = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            Dim StrTmpData As String
            Dim StrSplitData() As String
            Dim StrData As String

            Dim IntCnt_OnLoop As Integer
            Dim IntCnt_FromTo As Integer
            Dim IntCnt_StrData As Integer

            Dim TmpObjData() As Object

            Try
                StrTmpData = Nothing
                StrSplitData = Nothing
                StrData = Nothing
                IntCnt_OnLoop = 0
                IntCnt_FromTo = 0
                IntCnt_StrData = 0
                TmpObjData = Nothing


                ' Pass 0 fills Obj_DispData from Str_DispData, and pass 1 fills Obj_Data from
                ' Str_Data (see the Select at the end of the loop).
                For IntCnt_OnLoop = 0 To 1

                    Select Case IntCnt_OnLoop
                        Case 0
                            StrTmpData = ClsRef_SearchKeyInfo.Str_DispData
                        Case 1
                            StrTmpData = ClsRef_SearchKeyInfo.Str_Data
                    End Select

                    ' Resetting here means a string with no "</0>" delimiter stores Nothing,
                    ' rather than the array from the previous pass.
                    TmpObjData = Nothing

                    ' Every piece returned ends with "</0>", and any text after the last delimiter
                    ' is dropped by the splitter.
                    StrSplitData = NSDSplitAndDivisionData(StrTmpData, "</0>")

                    If StrSplitData IsNot Nothing Then
                        IntCnt_StrData = 0
                        For IntCnt_FromTo = 0 To StrSplitData.Length - 1
                            ' A piece only counts as a field if it starts with "<0>". Text before
                            ' an opening tag, for example "x<0>5</0>", makes the whole piece be
                            ' skipped, and it does not advance the type index.
                            If Not String.IsNullOrEmpty(StrSplitData(IntCnt_FromTo)) AndAlso
                                StrSplitData(IntCnt_FromTo).Substring(0, 3) = "<0>" AndAlso
                                StrSplitData(IntCnt_FromTo).Substring(StrSplitData(IntCnt_FromTo).Length - 4) = "</0>" Then

                                ReDim Preserve TmpObjData(IntCnt_StrData)

                                ' Strips the 3-character opening tag and the 4-character closing
                                ' tag, hence length minus 7. For example, "<0>12</0>" (length 9)
                                ' gives Substring(3, 2) = "12", and "<0></0>" gives an empty
                                ' string.
                                StrData = StrSplitData(IntCnt_FromTo).Substring(3,
                                                            StrSplitData(IntCnt_FromTo).Length - 7)

                                ' The type is chosen by IntCnt_StrData, which counts only accepted
                                ' fields, so ItemType must have an entry for every accepted field.
                                ' Date handling is keyed on the upper-cased Type.Name.
                                Select Case ClsVal_SearchInfo.ItemType(IntCnt_StrData).Name.ToUpper()
                                    Case "DATE", "DATETIME"
                                        '日付・日時時は一部データが欠けているデータか？(OKの場合yyyy/mm/dd HH:mm:ssのデータが欠けている[yy/mm/dd HH:mm:ss])
                                        If Not String.IsNullOrEmpty(StrData) AndAlso System.Text.RegularExpressions.Regex.IsMatch(StrData, "\d\d\d\d\d\d[/-]\d\d[/-]\d\d[ ]\d\d[:]\d\d[:]\d\d") Then
                                            StrData = StrData.Substring(2)
                                        End If
                                        If StrData IsNot Nothing Then
                                            '「0000/00/00」「0000/00/00 00:00:00」の場合はデータなしにする
                                            If StrData.StartsWith("0000/00/00") OrElse StrData.StartsWith("0000/00/00 00:00:00") Then
                                                StrData = Nothing
                                            End If
                                        End If
                                End Select


                                ' Empty date slots keep Nothing, so callers must allow Nothing
                                ' entries in the object arrays.
                                If StrData Is Nothing Then
                                    TmpObjData(IntCnt_StrData) = Nothing
                                Else
                                    ' Convert.ChangeType parses strings with the current thread
                                    ' culture, so date and number fields must be in a format that
                                    ' culture accepts.
                                    TmpObjData(IntCnt_StrData) = Convert.ChangeType(StrData, ClsVal_SearchInfo.ItemType(IntCnt_StrData))
                                End If
                                IntCnt_StrData += 1
                            End If
                        Next

                    End If

                    ' The array is stored at the end of each pass, so Obj_DispData is set before
                    ' Str_Data is even parsed.
                    Select Case IntCnt_OnLoop
                        Case 0
                            ClsRef_SearchKeyInfo.Obj_DispData = TmpObjData
                        Case 1
                            ClsRef_SearchKeyInfo.Obj_Data = TmpObjData
                    End Select
                Next

                Set_SearchKeyObject = True

            Catch ex As Exception
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SET_SEARCH_KEY_OBJECT)
            End Try
        Finally
        End Try

    End Function


    ''' <summary>
    ''' 指定された文字を元にデータを分解して返します。
    ''' </summary>
    ''' <param name="StrVal_Source">分解元文字列</param>
    ''' <param name="StrVal_Division">分解キャラクタ</param>
    ''' <returns>分解した文字列の配列(分解できない場合はNothing)</returns>
    ''' <remarks></remarks>
    Private Function NSDSplitAndDivisionData(ByVal StrVal_Source As String, ByVal StrVal_Division As String) As String()
        ' Returns Nothing, not an empty array, when either argument is Nothing or empty, or when
        ' the delimiter never occurs.
        NSDSplitAndDivisionData = Nothing
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            If Not String.IsNullOrEmpty(StrVal_Source) = True AndAlso Not String.IsNullOrEmpty(StrVal_Division) = True Then
                Dim ItemCount As Integer = 0
                Dim Index As Integer
                Dim wrk As String = StrVal_Source
                Do
                    Index = wrk.IndexOf(StrVal_Division)
                    If Index = -1 Then Exit Do
                    ReDim Preserve NSDSplitAndDivisionData(ItemCount)
                    ' Each piece keeps its delimiter. For "<0>a</0><0>b</0>x" split on "</0>", the
                    ' pieces are "<0>a</0>" and "<0>b</0>", and the trailing "x" is never
                    ' returned.
                    NSDSplitAndDivisionData.SetValue(wrk.Substring(0, Index + StrVal_Division.Length), ItemCount)
                    ' Drops the consumed piece, delimiter included, so the next IndexOf finds the
                    ' following delimiter.
                    wrk = wrk.Substring(Index + StrVal_Division.Length)
                    ItemCount = ItemCount + 1
                Loop
            End If
        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_NSD_SPLIT)
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Reads one search-key entry stored as a chain of blocks. The head block is at
    ''' Int64Ref_ReadRecodeNo in SearchFileNo, and each following block is at the previous block's
    ''' next-record number in SearchSubFileNo. The result array is published only when the chain
    ''' ends with a next number of 0. A read failure, a read-style mismatch, or a broken link or ID
    ''' returns False and leaves ClsRef_ReadData Nothing. A start number of 0 returns True with a
    ''' Nothing array.
    ''' </summary>
    Private Function Read_SearchKeyOneDataFile(ByRef ClsRef_ReadData() As NSD_DATA_SearchDataInfo, ByVal ClsVal_FileInfo As NSD_DataFileInfo, ByVal IntVal_SearchInfoNo As Integer, ByRef Int64Ref_ReadRecodeNo As Long, Optional ByVal IntVal_ReadStyle As NSD_MASTER_READ_STYLE = NSD_MASTER_READ_STYLE.ALL, Optional ByVal Int32Val_DeleteStyle As NSD_MASTERDATA_DELETE_STYLE = NSD_MASTERDATA_DELETE_STYLE.OK_DATA) As Boolean
        Read_SearchKeyOneDataFile = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            Dim IntCnt_ReadData As Integer
            Dim TmpReadData() As NSD_DATA_SearchDataInfo
            Dim DataLoop As Boolean
            Dim FirstRead As Boolean
            Dim Int64TmpID As Long
            Dim Int64_NextRecodeNo As Long
            Dim FN_Status As NSD_FILE_NO
            Dim ReadBlockDataSize As Integer
            Dim Byte_BlockData() As Byte


            Try
                IntCnt_ReadData = 0
                ' Payload size is the block size minus the header size. For example, with a
                ' 256-byte block and a 44-byte header, each record's Byte_Data holds 212 bytes.
                ReadBlockDataSize = ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).SearchKeyOneDataBlockSize - IntPrv_SearchDataBlockInfo_Size
                ClsRef_ReadData = Nothing
                TmpReadData = Nothing
                FirstRead = True
                DataLoop = True
                Int64TmpID = 0
                Int64_NextRecodeNo = Int64Ref_ReadRecodeNo
                FN_Status = Nothing
                Byte_BlockData = Nothing


                'ループ処理
                Do
                    'ユーザーデータ取得
                    If Int64_NextRecodeNo = 0 Then
                        'データは終了したので処理終了
                        DataLoop = False
                        Exit Do
                    Else

                        ReDim Byte_BlockData(ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).SearchKeyOneDataBlockSize - 1)
                        ' Only the head block lives in the main search file; every continuation
                        ' block is read from the sub file.
                        If FirstRead Then
                            FN_Status = ClsVal_FileInfo.SearchFileNo
                        Else
                            FN_Status = ClsVal_FileInfo.SearchSubFileNo
                        End If
                        ' Exiting here leaves DataLoop True, so the method returns False without
                        ' publishing the blocks read so far.
                        If ReadWrite_SearchKeyData(NSD_FILE_READ_WRITE.FILE_READ, FN_Status, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).SearchKeyOneDataBlockSize, Int64_NextRecodeNo, Byte_BlockData) = False Then Exit Do

                        ReDim Preserve TmpReadData(IntCnt_ReadData)
                        TmpReadData(IntCnt_ReadData) = New NSD_DATA_SearchDataInfo(0)
                        ' Passes False so only the header is decoded; the payload is copied just
                        ' below. The return value is not checked.
                        ConvertReadSearchDataInfoFile(Byte_BlockData, TmpReadData(IntCnt_ReadData), False, ReadBlockDataSize)

                        ' The filter does not skip records: one block whose use flag fails the
                        ' chosen style aborts the whole chain. For example, with OK_ONLY, a block
                        ' flagged DELETE_DATA makes the method return False.
                        Select Case IntVal_ReadStyle
                            Case NSD_MASTER_READ_STYLE.ALL
                                '処理なし
                            Case NSD_MASTER_READ_STYLE.OK_ONLY
                                If TmpReadData(IntCnt_ReadData).Cls_DataRecodeInfo.Int32_UseData <> NSD_MASTERDATA_DELETE_STYLE.OK_DATA Then Exit Do
                            Case NSD_MASTER_READ_STYLE.DELETE_ONLY
                                If TmpReadData(IntCnt_ReadData).Cls_DataRecodeInfo.Int32_UseData <> NSD_MASTERDATA_DELETE_STYLE.DELETE_DATA Then Exit Do
                            Case NSD_MASTER_READ_STYLE.NOT_OK
                                If TmpReadData(IntCnt_ReadData).Cls_DataRecodeInfo.Int32_UseData = NSD_MASTERDATA_DELETE_STYLE.OK_DATA Then Exit Do
                            Case NSD_MASTER_READ_STYLE.NOT_DELETE
                                If TmpReadData(IntCnt_ReadData).Cls_DataRecodeInfo.Int32_UseData = NSD_MASTERDATA_DELETE_STYLE.DELETE_DATA Then Exit Do
                            Case Else
                                '処理なし
                        End Select


                        ReDim TmpReadData(IntCnt_ReadData).Byte_Data(ReadBlockDataSize - 1)
                        ' Copies the payload that follows the header, starting at offset
                        ' IntPrv_SearchDataBlockInfo_Size, into the record's own array.
                        Array.Copy(Byte_BlockData, IntPrv_SearchDataBlockInfo_Size, TmpReadData(IntCnt_ReadData).Byte_Data, 0, TmpReadData(IntCnt_ReadData).Byte_Data.Length)


                        ' A valid chain starts at a block whose previous-record link is 0, and
                        ' every later block must carry the head block's ID. Otherwise a specific
                        ' error number is set and the method returns False.
                        If FirstRead Then
                            With TmpReadData(IntCnt_ReadData).Cls_DataRecodeInfo
                                If .Int64_BeforeRecodeNo <> 0 Then
                                    SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SEARCH_ILLEGAL_DATA)
                                    Exit Do
                                Else
                                    Int64TmpID = .Int64_ID
                                End If
                            End With
                        Else
                            If TmpReadData(IntCnt_ReadData).Cls_DataRecodeInfo.Int64_ID <> Int64TmpID Then
                                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SEARCH_ILLEGAL_DATA_ID)
                                Exit Do
                            End If
                        End If

                        '次のレコードNoを取得
                        FirstRead = False
                        ' The next-record link drives the loop; a value of 0 ends it through the
                        ' check at the top.
                        Int64_NextRecodeNo = TmpReadData(IntCnt_ReadData).Cls_DataRecodeInfo.Int64_AfterRecodeNo
                        IntCnt_ReadData += 1
                    End If
                Loop
                ' DataLoop turns False only through the normal end-of-chain exit, so every other
                ' Exit Do returns False.
                If DataLoop = False Then
                    '最後まで読み込めた
                    ClsRef_ReadData = TmpReadData
                    Read_SearchKeyOneDataFile = True
                End If
            Catch ex As Exception
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_SEARCH_KEY_ONE_DATA_FILE)
            Finally
            End Try
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Works like Read_SearchKeyOneDataFile, but the head block is not read from disk. It is copied
    ''' from ByteVal_Data starting at IntVal_Offset, and only the continuation blocks are read from
    ''' SearchSubFileNo. If the buffer holds fewer than one block's bytes after the offset,
    ''' Array.Copy throws and the handler returns False.
    ''' </summary>
    Private Function Get_SearchKeyOneDataFile(ByRef ClsRef_ReadData() As NSD_DATA_SearchDataInfo, ClsVal_SearchArg As NSD_SEARCH_ARGUMENT_INFO, ByVal ByteVal_Data() As Byte, IntVal_Offset As Integer, Optional ByVal IntVal_ReadStyle As NSD_MASTER_READ_STYLE = NSD_MASTER_READ_STYLE.ALL, Optional ByVal Int32Val_DeleteStyle As NSD_MASTERDATA_DELETE_STYLE = NSD_MASTERDATA_DELETE_STYLE.OK_DATA) As Boolean
        Get_SearchKeyOneDataFile = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            Dim IntCnt_ReadData As Integer
            Dim TmpReadData() As NSD_DATA_SearchDataInfo
            Dim DataLoop As Boolean
            Dim FirstRead As Boolean
            Dim Int64TmpID As Long
            Dim Int64_NextRecodeNo As Long
            Dim ReadBlockDataSize As Integer
            Dim Byte_BlockData() As Byte


            Try
                IntCnt_ReadData = 0
                ReadBlockDataSize = ClsVal_SearchArg.FileInfo.SearchInfo(ClsVal_SearchArg.SearchInfoNo).SearchKeyOneDataBlockSize - IntPrv_SearchDataBlockInfo_Size
                ClsRef_ReadData = Nothing
                TmpReadData = Nothing
                FirstRead = True
                DataLoop = True
                Int64TmpID = 0
                ' Zero here is not an end marker, because the end check below only applies once
                ' FirstRead is False, so the head block is always processed.
                Int64_NextRecodeNo = 0
                Byte_BlockData = Nothing


                'ループ処理
                Do
                    'ユーザーデータ取得
                    If FirstRead = False AndAlso Int64_NextRecodeNo = 0 Then
                        'データは終了したので処理終了
                        DataLoop = False
                        Exit Do
                    Else

                        ReDim Byte_BlockData(ClsVal_SearchArg.FileInfo.SearchInfo(ClsVal_SearchArg.SearchInfoNo).SearchKeyOneDataBlockSize - 1)
                        If FirstRead Then
                            ' Copies exactly one block, SearchKeyOneDataBlockSize bytes, starting
                            ' at IntVal_Offset.
                            Array.Copy(ByteVal_Data, IntVal_Offset, Byte_BlockData, 0, Byte_BlockData.Length)
                        Else
                            ' Continuation links are record numbers in the sub file; a failed read
                            ' leaves DataLoop True and the method returns False.
                            If ReadWrite_SearchKeyData(NSD_FILE_READ_WRITE.FILE_READ, ClsVal_SearchArg.FileInfo.SearchSubFileNo, ClsVal_SearchArg.FileInfo.SearchInfo(ClsVal_SearchArg.SearchInfoNo).SearchKeyOneDataBlockSize, Int64_NextRecodeNo, Byte_BlockData) = False Then Exit Do
                        End If

                        ReDim Preserve TmpReadData(IntCnt_ReadData)
                        TmpReadData(IntCnt_ReadData) = New NSD_DATA_SearchDataInfo(0)
                        ConvertReadSearchDataInfoFile(Byte_BlockData, TmpReadData(IntCnt_ReadData), False, ReadBlockDataSize)

                        ' As in the file-based reader, any block that fails the read style ends
                        ' the whole chain with False instead of being skipped.
                        Select Case IntVal_ReadStyle
                            Case NSD_MASTER_READ_STYLE.ALL
                                '処理なし
                            Case NSD_MASTER_READ_STYLE.OK_ONLY
                                If TmpReadData(IntCnt_ReadData).Cls_DataRecodeInfo.Int32_UseData <> NSD_MASTERDATA_DELETE_STYLE.OK_DATA Then
                                    Exit Do
                                End If
                            Case NSD_MASTER_READ_STYLE.DELETE_ONLY
                                If TmpReadData(IntCnt_ReadData).Cls_DataRecodeInfo.Int32_UseData <> NSD_MASTERDATA_DELETE_STYLE.DELETE_DATA Then
                                    Exit Do
                                End If
                            Case NSD_MASTER_READ_STYLE.NOT_OK
                                If TmpReadData(IntCnt_ReadData).Cls_DataRecodeInfo.Int32_UseData = NSD_MASTERDATA_DELETE_STYLE.OK_DATA Then
                                    Exit Do
                                End If
                            Case NSD_MASTER_READ_STYLE.NOT_DELETE
                                If TmpReadData(IntCnt_ReadData).Cls_DataRecodeInfo.Int32_UseData = NSD_MASTERDATA_DELETE_STYLE.DELETE_DATA Then
                                    Exit Do
                                End If
                            Case Else
                                '処理なし
                        End Select

                        ReDim TmpReadData(IntCnt_ReadData).Byte_Data(ReadBlockDataSize - 1)
                        Array.Copy(Byte_BlockData, IntPrv_SearchDataBlockInfo_Size, TmpReadData(IntCnt_ReadData).Byte_Data, 0, TmpReadData(IntCnt_ReadData).Byte_Data.Length)


                        ' Applies the same chain rules as the file-based reader: the head block
                        ' must have no previous link, and all blocks must share its ID.
                        If FirstRead Then
                            With TmpReadData(IntCnt_ReadData).Cls_DataRecodeInfo
                                If .Int64_BeforeRecodeNo <> 0 Then
                                    SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SEARCH_ILLEGAL_DATA)
                                    Exit Do
                                Else
                                    Int64TmpID = .Int64_ID
                                End If
                            End With
                        Else
                            If TmpReadData(IntCnt_ReadData).Cls_DataRecodeInfo.Int64_ID <> Int64TmpID Then
                                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SEARCH_ILLEGAL_DATA_ID)
                                Exit Do
                            End If
                        End If

                        '次のレコードNoを取得
                        FirstRead = False
                        Int64_NextRecodeNo = TmpReadData(IntCnt_ReadData).Cls_DataRecodeInfo.Int64_AfterRecodeNo
                        IntCnt_ReadData += 1
                    End If
                Loop
                If DataLoop = False Then
                    '最後まで読み込めた
                    ClsRef_ReadData = TmpReadData
                    Get_SearchKeyOneDataFile = True
                End If
            Catch ex As Exception
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_SEARCH_KEY_ONE_DATA_FILE)
            Finally
            End Try
        Finally
        End Try
    End Function


    ''' <summary>
    '''     データサイズを格納された"ByteVal_Data"から"NSD_DATA_SearchDataInfo"クラスに
    ''' 変換します。
    ''' </summary>
    ''' <param name="ByteVal_Data">
    '''     "NSD_DATA_SearchDataInfo構造体"から変換された配列データ
    ''' </param>
    ''' <param name="ClsRef_SearchDataInfo">
    '''     "NSD_DATA_SearchDataInfo構造体"に変換する構造体
    ''' </param>
    ''' <param name="BlnVal_AllData">
    '''     データ部も取得する場合は「True」
    ''' </param>
    ''' <param name="IntVal_ReadOneBlockDataSize">
    '''     データ格納部のサイズ
    ''' </param>
    ''' <returns>
    '''     True=成功、False=失敗
    ''' </returns>
    ''' <remarks>
    '''     Byte_Dataのサイズは「IntVal_ReadOneBlockDataSize」
    ''' </remarks>
    Private Function ConvertReadSearchDataInfoFile(ByVal ByteVal_Data() As Byte, ByRef ClsRef_SearchDataInfo As NSD_DATA_SearchDataInfo, ByVal BlnVal_AllData As Boolean, ByVal IntVal_ReadOneBlockDataSize As Integer) As Boolean
        ' Decodes the block header by copying raw bytes through one unmanaged buffer. Bytes 0
        ' onward are read as four Int64 values (source record, ID, previous, next), and the bytes
        ' after them as three Int32 values (total size, own size, use flag), in the machine's byte
        ' order. With BlnVal_AllData set, the payload after IntPrv_SearchDataBlockInfo_Size is
        ' also copied. Failures are retried up to IntPrv_StructureToPtrRetryCount times; after
        ' that the method returns False without setting an error number.
        ConvertReadSearchDataInfoFile = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            Dim ClsPtr As IntPtr
            Dim IntVal_Cnt As Integer
            Dim Int64_ReadData() As Long
            Dim Int32_ReadData() As Integer
            Dim IntVal_StructSize As Integer


            Try
                ClsPtr = IntPtr.Zero

                ' Counts down from the retry limit. Each caught exception subtracts one, and the
                ' loop stops at zero.
                IntVal_Cnt = IntPrv_StructureToPtrRetryCount
                Do
                    Try

                        ReDim Int64_ReadData(3)
                        ReDim Int32_ReadData(2)
                        ' The buffer is sized for the four Int64 values and is reused below for
                        ' the three Int32 values, so the Int32 block must not be larger.
                        IntVal_StructSize = IntPrv_Int64Size * Int64_ReadData.Length

                        'Int64データブロックのサイズ分のメモリを確保
                        ClsPtr = Marshal.AllocHGlobal(IntVal_StructSize)

                        'メモリを確保したので、Int64データブロック分のバッファをコピーする
                        Marshal.Copy(ByteVal_Data, 0, ClsPtr, IntVal_StructSize)

                        'Long配列にコピー
                        Marshal.Copy(ClsPtr, Int64_ReadData, 0, Int64_ReadData.Length)

                        'メモリを確保したので、Int32データブロック分のバッファをコピーする
                        Marshal.Copy(ByteVal_Data, IntPrv_Int64Size * Int64_ReadData.Length, ClsPtr, IntPrv_Int32Size * Int32_ReadData.Length)

                        'int配列にコピー
                        Marshal.Copy(ClsPtr, Int32_ReadData, 0, Int32_ReadData.Length)


                        With ClsRef_SearchDataInfo.Cls_DataRecodeInfo
                            .Int64_SourceRecodeNo = Int64_ReadData(0)
                            .Int64_ID = Int64_ReadData(1)
                            .Int64_BeforeRecodeNo = Int64_ReadData(2)
                            .Int64_AfterRecodeNo = Int64_ReadData(3)
                            .Int32_AllDataSize = Int32_ReadData(0)
                            .Int32_MyDataSize = Int32_ReadData(1)
                            .Int32_UseData = Int32_ReadData(2)
                        End With

                        ' Callers in this class pass False and copy the payload themselves.
                        If BlnVal_AllData Then
                            ReDim ClsRef_SearchDataInfo.Byte_Data(IntVal_ReadOneBlockDataSize - 1)
                            Array.Copy(ByteVal_Data, IntPrv_SearchDataBlockInfo_Size, ClsRef_SearchDataInfo.Byte_Data, 0, ClsRef_SearchDataInfo.Byte_Data.Length)
                        End If


                        ' Zeroing the counter before returning keeps the loop from repeating if
                        ' control ever reaches its condition.
                        IntVal_Cnt = 0
                        Return True

                    Catch ex As Exception
                        IntVal_Cnt -= 1
                    Finally
                        ' Finally runs even after Return True, so the unmanaged memory is released
                        ' on every attempt, whether it succeeds or fails.
                        If ClsPtr <> IntPtr.Zero Then
                            Marshal.FreeHGlobal(ClsPtr)
                            ClsPtr = IntPtr.Zero
                        End If
                    End Try
                Loop Until IntVal_Cnt <= 0


            Catch ex As Exception
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CONVERT_READ_SEARCH_DATA_INFO_FILE)
            Finally
            End Try
        Finally
        End Try
    End Function

    ''' <summary>
    '''     検索キーを読み込み／書き込みする
    ''' </summary>
    ''' <param name="IntVal_ReadWrite">
    '''     読み込み／書き込み区分
    ''' </param>
    ''' <param name="IntVal_FileNo">
    '''     読み込みファイル
    ''' </param>
    ''' <param name="IntVal_OneDataBlockSize">
    '''     1データ辺りのサイズ
    ''' </param>
    ''' <param name="Int64Val_RecodeNo">
    '''     読み込み／書き込みレコードNo
    ''' </param>
    ''' <param name="ByteRef_Data">
    '''     読み込み／書き込みデータ
    ''' </param>
    ''' <param name="BlnVal_ServerFile">
    '''     サーバ方用データ？
    ''' </param>
    ''' <param name="Int32_ReadDataSize">
    '''     読込データサイズ
    ''' </param>
    ''' <returns>
    '''     True=成功、False=失敗
    ''' </returns>
    ''' <remarks>
    '''     読込データサイズに値を入れる場合は"ByteRef_Data"のサイズは適当でOK
    ''' </remarks>
    Public Function ReadWrite_SearchKeyData(ByVal IntVal_ReadWrite As NSD_FILE_READ_WRITE, ByVal IntVal_FileNo As NSD_FILE_NO, ByVal IntVal_OneDataBlockSize As Integer, ByVal Int64Val_RecodeNo As Long, ByRef ByteRef_Data() As Byte, Optional ByVal BlnVal_ServerFile As Boolean = True, Optional ByVal Int32_ReadDataSize As Integer = 0) As Boolean
        ' Reads or writes one record at a 1-based record number in the file chosen by
        ' IntVal_FileNo, through the shared ClsPrv_FileStream slot for that file. On a read, the
        ' buffer is reallocated to IntVal_OneDataBlockSize bytes, or to Int32_ReadDataSize bytes
        ' when that is non-zero, so the incoming array size does not matter. On a write, the whole
        ' array is written at the record's offset and flushed. When the configured mode says so,
        ' the stream is closed afterwards.
        ReadWrite_SearchKeyData = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Dim FN_Status As NSD_FILE_NO
        FN_Status = IntVal_FileNo
        Try
            Select Case IntVal_FileNo
                ' These file numbers are not handled here. The method returns False while the
                ' error number stays ERR_SUCCESS.
                Case Is <= 0, NSD_FILE_NO.File_Management, NSD_FILE_NO.File_ClientManagement
                    '処理なし
                Case Else

                    'ファイルオープン
                    If ClsPrv_FileStream(FN_Status) Is Nothing Then
                        ' Exit Try goes straight to the Finally, so a failed open returns False.
                        If OpenFile_DataFile(FN_Status) = False Then Exit Try
                    End If

                    '書き込み、読み込み位置指定
                    Dim Int64_Seek As Long
                    ' Records are numbered from 1. For example, record 3 with a 256-byte block
                    ' size starts at (3 - 1) * 256 = 512. Record 0 gives a negative offset, Seek
                    ' throws, and the handler returns False.
                    Int64_Seek = (Int64Val_RecodeNo - 1) * IntVal_OneDataBlockSize
                    ClsPrv_FileStream(FN_Status).Seek(Int64_Seek, SeekOrigin.Begin)

                    Select Case IntVal_ReadWrite
                        Case NSD_FILE_READ_WRITE.FILE_READ
                            '読込
                            If Int32_ReadDataSize = 0 Then
                                ReDim ByteRef_Data(IntVal_OneDataBlockSize - 1)
                            Else
                                ReDim ByteRef_Data(Int32_ReadDataSize - 1)
                            End If
                            ' The byte count returned by Read is not checked. Near the end of the
                            ' file, positions that Read does not fill stay zero in the freshly
                            ' allocated buffer.
                            ClsPrv_FileStream(FN_Status).Read(ByteRef_Data, 0, ByteRef_Data.Length)

                        Case NSD_FILE_READ_WRITE.FILE_WRITE
                            '書込
                            ClsPrv_FileStream(FN_Status).Write(ByteRef_Data, 0, ByteRef_Data.Length)
                            ClsPrv_FileStream(FN_Status).Flush()
                    End Select

                    'データ読み込み、書き込み成功
                    ReadWrite_SearchKeyData = True
            End Select


        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_WRITE_SEARCH_KEY_DATA)

        Finally
            '1回毎ファイルクローズ
            Dim Flg_EachClose As Boolean = False
            ' OPEN_CLOSE closes the stream after every call. NOT_CLIENT_CLOSE closes it only when
            ' BlnVal_ServerFile is True. Any other mode keeps the stream open in ClsPrv_FileStream
            ' for the next call, which reopens it on demand if it is Nothing.
            Select Case IntPrv_EachTimeFileOpenClose
                Case NSD_EACH_TIME_FILE_OPEN_CLOSE.OPEN_CLOSE
                    Flg_EachClose = True
                Case NSD_EACH_TIME_FILE_OPEN_CLOSE.NOT_CLIENT_CLOSE
                    Flg_EachClose = BlnVal_ServerFile
            End Select

            If Flg_EachClose AndAlso ClsPrv_FileStream(FN_Status) IsNot Nothing Then
                ClsPrv_FileStream(FN_Status).Close()
                ClsPrv_FileStream(FN_Status).Dispose()
                ClsPrv_FileStream(FN_Status) = Nothing
            End If
        End Try
    End Function
    ''' <summary>
    '''     検索ブロックを読み込み／書き込みする
    ''' </summary>
    ''' <param name="IntVal_ReadWrite">
    '''     読み込み／書き込み区分
    ''' </param>
    ''' <param name="IntVal_FileNo">
    '''     読み込みファイル
    ''' </param>
    ''' <param name="IntVal_OneDataBlockSize">
    '''     1データ辺りのサイズ
    ''' </param>
    ''' <param name="Int64Val_RecodeNo">
    '''     読み込み／書き込みレコードNo
    ''' </param>
    ''' <param name="Int64Val_ReadBlock">
    '''     読み込みブロック数
    ''' </param>
    ''' <param name="ByteRef_Data">
    '''     読み込み／書き込みデータ
    ''' </param>
    ''' <param name="BlnVal_ServerFile">
    '''     サーバ方用データ？
    ''' </param>
    ''' <returns>
    '''     True=成功、False=失敗
    ''' </returns>
    ''' <remarks></remarks>
    Public Function ReadWrite_SearchKeyBlockData(ByVal IntVal_ReadWrite As NSD_FILE_READ_WRITE, ByVal IntVal_FileNo As NSD_FILE_NO, ByVal IntVal_OneDataBlockSize As Integer, ByVal Int64Val_RecodeNo As Long, ByVal Int64Val_ReadBlock As Long, ByRef ByteRef_Data() As Byte, Optional ByVal BlnVal_ServerFile As Boolean = True) As Boolean
        ' Same positioned I/O as ReadWrite_SearchKeyData, but a read covers Int64Val_ReadBlock
        ' consecutive records starting at Int64Val_RecodeNo. A write stores the whole array,
        ' whatever its length, at that record's offset.
        ReadWrite_SearchKeyBlockData = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Dim FN_Status As NSD_FILE_NO
        FN_Status = IntVal_FileNo
        Try
            Select Case IntVal_FileNo
                Case Is <= 0, NSD_FILE_NO.File_Management, NSD_FILE_NO.File_ClientManagement
                    '処理なし
                Case Else

                    'ファイルオープン
                    If ClsPrv_FileStream(FN_Status) Is Nothing Then
                        If OpenFile_DataFile(FN_Status) = False Then Exit Try
                    End If

                    '書き込み、読み込み位置指定
                    Dim Int64_Seek As Long
                    ' The offset is computed in Long, so large record numbers do not overflow
                    ' before the seek.
                    Int64_Seek = (Int64Val_RecodeNo - 1) * IntVal_OneDataBlockSize
                    ClsPrv_FileStream(FN_Status).Seek(Int64_Seek, SeekOrigin.Begin)

                    Select Case IntVal_ReadWrite
                        Case NSD_FILE_READ_WRITE.FILE_READ
                            '読込
                            Dim Int64_ReadSize As Long = Int64Val_ReadBlock * IntVal_OneDataBlockSize
                            ReDim ByteRef_Data(CInt(Int64_ReadSize - 1))
                            ClsPrv_FileStream(FN_Status).Read(ByteRef_Data, 0, ByteRef_Data.Length)

                        Case NSD_FILE_READ_WRITE.FILE_WRITE
                            '書込
                            ClsPrv_FileStream(FN_Status).Write(ByteRef_Data, 0, ByteRef_Data.Length)
                            ClsPrv_FileStream(FN_Status).Flush()
                    End Select

                    'データ読み込み、書き込み成功
                    ReadWrite_SearchKeyBlockData = True
            End Select

        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_WRITE_SEARCH_KEY_BLOCK_DATA)
        Finally
            ' Uses the same close-after-call rule as ReadWrite_SearchKeyData, based on
            ' IntPrv_EachTimeFileOpenClose and BlnVal_ServerFile.
            Dim Flg_EachClose As Boolean = False
            Select Case IntPrv_EachTimeFileOpenClose
                Case NSD_EACH_TIME_FILE_OPEN_CLOSE.OPEN_CLOSE
                    Flg_EachClose = True
                Case NSD_EACH_TIME_FILE_OPEN_CLOSE.NOT_CLIENT_CLOSE
                    Flg_EachClose = BlnVal_ServerFile
            End Select

            If Flg_EachClose AndAlso ClsPrv_FileStream(FN_Status) IsNot Nothing Then
                ClsPrv_FileStream(FN_Status).Close()
                ClsPrv_FileStream(FN_Status).Dispose()
                ClsPrv_FileStream(FN_Status) = Nothing
            End If
        End Try
    End Function

End Class

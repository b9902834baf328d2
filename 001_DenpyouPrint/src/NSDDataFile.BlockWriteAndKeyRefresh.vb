' Writes records of a data file set and rebuilds their search keys, each while holding an
' exclusive lock on the management file. Write_OneBlockDataFile writes one record split over
' several data files. On modification it first reads the stored version and checks the caller's
' change count. It rejects duplicates on unique search keys, then writes each part, links it
' through ConnectionData and registers its search keys. Write_OneFiledData reads one stored
' record, replaces one field by reflection and writes it back through the same write, connect and
' search-key steps. RefreshSearchKey clears search keys, rescans every record number, re-adds the
' keys, recounts active and use-kind totals and raises SearchKeyRefreshOneData per record. In all
' three methods the lock is taken before any read or write, and the Finally block unlocks only if
' the lock was taken, then closes the files.
Imports System.IO
Partial Public Class NSDDataFile

    Implements IDisposable


#Region "イベント"

    ''' <summary>サーチキー再作成イベント</summary>
    Private Event SearchKeyRefreshOneData As SearchKeyRefreshOneDataEventHandler

#End Region


#Region "その他()"

    ''' <summary>ワンブロックのデータファイルを書き込む</summary>
    ''' <param name="ClsRef_Class">書き込む情報</param>
    ''' <param name="Int32Ref_ChangeCount">書き込みを確認するカウント(書き込み準備時にカウントアップされる)</param>
    ''' <param name="IntVal_FileNo">ファイルナンバー</param>
    ''' <param name="Int64Ref_WriteRecodeNo">修正時の修正レコードNO、ゼロは追加書き込み</param>
    ''' <param name="BlnVal_CheckChangeCount">Trueは書き込みを確認する</param>
    ''' <returns>結果</returns>
    ''' <remarks>データのIDは0から始まります。</remarks>
    Public Function Write_OneBlockDataFile(ByRef ClsRef_Class() As Object,
                                           ByRef Int32Ref_ChangeCount As Integer,
                                           ByVal IntVal_FileNo() As NSD_FILE_NO,
                                           ByRef Int64Ref_WriteRecodeNo As Int64,
                                           Optional ByVal BlnVal_CheckChangeCount As Boolean = True) As Boolean
        ' Each element of ClsRef_Class is one part of the record and pairs by index with
        ' IntVal_FileNo, so both arrays need the same length. IntVal_FileNo(0) decides the lock
        ' and the use-kind field. Returns True only when every part is written, and only then is
        ' the new change count handed back to the caller.
        Dim BlnRtn As Boolean = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        ' Lets Finally unlock only when Lock_Management succeeded.
        Dim BlnLock As Boolean = False  '記録中排他中
        ' Holds the change count read from the stored record, then the count to hand back; on an
        ' append nothing is read, so it stays 0 and the caller's count becomes 0.
        Dim IntChangeCount As Integer = 0  '書き込みをチェックする
        Try
            If OpenFile_Management() = False Then
                Exit Try
            End If
            For IntCount As Integer = 0 To IntVal_FileNo.Length - 1
                If OpenFile_DataFile(IntVal_FileNo(IntCount)) = False Then Exit Try
            Next

            ' One lock, keyed by the first file's number, guards every part of the block.
            If Lock_Management(ClsPrv_FileInfo(IntVal_FileNo(0)).FileNo) = False Then   '排他処理は管理ファイルで行う
                Exit Try
            End If
            BlnLock = True

            Dim IntClassCount As Integer   '書き込み件数
            Dim ClsWriteClass() As Object   '書き込み情報
            Dim ClsID() As Int64
            IntClassCount = ClsRef_Class.Length
            ' ClsWriteClass receives the stored record on modification and is compared field by
            ' field with ClsRef_Class, which supplies the values to be written.
            ClsWriteClass = CType(ClsRef_Class.Clone(), Object())
            ClsID = Nothing

            ' Both slots stay USE_UNKNOWN when the file has no use-kind field or a value is not
            ' numeric; the pair goes to Write_OneDataFile so it sees the use kind before and
            ' after.
            Dim UseKind(1) As NSD_DATA_USE_KIND   '使用区分、第１引数：追加前の値、第２：追加後の値
            For IntCount As Integer = 0 To UseKind.Length - 1
                UseKind(IntCount) = NSD_DATA_USE_KIND.USE_UNKNOWN
            Next

            ' A nonzero Long converts to True, so any nonzero record number means a modification
            ' and zero means an append.
            If Int64Ref_WriteRecodeNo Then  '書き込みレコードナンバーがゼロ以外は修正時の前の値を取得する
                '---------------------------------------
                '現在の書き込みデータを取得する
                '---------------------------------------
                '標準データファイル
                For IntCount As Integer = 0 To IntClassCount - 1
                    ' IntChangeCount and ClsID are filled by these reads; the change count left
                    ' after the loop is what the check below compares.
                    Read_DataFile(ClsWriteClass(IntCount), IntChangeCount, ClsPrv_FileInfo(IntVal_FileNo(IntCount)).FileNo, Int64Ref_WriteRecodeNo, ClsID)
                Next

                ' Optimistic check: the caller passes the count from its own earlier read, so if
                ' the caller read 7 and the stored count is now 8, another write happened and
                ' nothing is written. Passing False for BlnVal_CheckChangeCount skips this.
                If BlnVal_CheckChangeCount AndAlso IntChangeCount <> Int32Ref_ChangeCount Then  'レコード数管理の変更
                    SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CHANGE_DATA)
                    Exit Try
                End If

                '使用区分の取得
                If String.IsNullOrEmpty(ClsPrv_FileInfo(IntVal_FileNo(0)).DataUseFieldName) = False Then
                    Dim ObjValue As Object
                    ' Use kind before the change comes from the stored first part, so UseKind(0)
                    ' reflects the record on disk.
                    ObjValue = GetFieldObjectValue(ClsWriteClass(0), ClsPrv_FileInfo(IntVal_FileNo(0)).DataUseFieldName)
                    If ObjValue IsNot Nothing AndAlso IsNumeric(ObjValue) Then
                        UseKind(0) = CType(ObjValue, NSD_DATA_USE_KIND)
                    End If
                End If
            End If

            '---------------------------------------
            'データの重複を調べる
            '---------------------------------------
            Dim BlnTrue As Boolean = True  '書き込み許可
            ' Becomes True when the duplicate search below must run.
            Dim BlnCheck As Boolean = False
            If Int64Ref_WriteRecodeNo Then  '書き込みレコードナンバーがゼロ以外は修正時の前の値を取得する
                '既存の値と比較し違いがあった場合は検索キー更新
                For IntCount As Integer = 0 To IntClassCount - 1
                    Dim FileInfo As NSD_DataFileInfo = ClsPrv_FileInfo(IntVal_FileNo(IntCount))
                    ' A file with no unique keys cannot produce a duplicate, so it is passed over.
                    If FileInfo.UniqueDataFieldInfo Is Nothing Then Continue For
                    Dim IntSearchNo As Integer
                    Dim IntFieldCount As Integer
                    Dim ObjPreValue As Object
                    Dim ObjValue As Object
                    Dim FldInfo As System.Reflection.FieldInfo
                    Dim FldInfo2 As System.Reflection.FieldInfo
                    For IntJ As Integer = 0 To FileInfo.UniqueDataFieldInfo.UniqueInfoCount - 1
                        ' Each unique key names a search definition, and every field of that
                        ' definition is compared.
                        IntSearchNo = FileInfo.UniqueDataFieldInfo(IntJ).SearchDataNameNo
                        IntFieldCount = FileInfo.SearchInfo(IntSearchNo).FieldNames.Length
                        For IntCount2 As Integer = 0 To IntFieldCount - 1
                            ObjPreValue = Nothing
                            FldInfo2 = ClsWriteClass(IntCount).GetType().GetField(FileInfo.SearchInfo(IntSearchNo).FieldNames(IntCount2))
                            If FldInfo2 IsNot Nothing Then
                                ObjPreValue = FldInfo2.GetValue(ClsWriteClass(IntCount))
                            End If

                            ObjValue = Nothing
                            FldInfo = ClsRef_Class(IntCount).GetType().GetField(FileInfo.SearchInfo(IntSearchNo).FieldNames(IntCount2))
                            If FldInfo IsNot Nothing Then
                                ObjValue = FldInfo.GetValue(ClsRef_Class(IntCount))
                            End If

                            ' Late-bound comparison of stored and new value. The first difference
                            ' jumps straight to the duplicate search; if every unique key field of
                            ' every part is unchanged, the search is skipped, since the record
                            ' keeps keys it already holds.
                            If ObjPreValue <> ObjValue Then
                                BlnCheck = True
                                GoTo Try_DuplicationData
                            End If
                        Next
                    Next
                    FileInfo = Nothing
                Next
            Else  '追加は無条件で重複チェック
                ' An append has no stored values to compare, so its keys are always searched.
                BlnCheck = True
            End If

Try_DuplicationData:
            If BlnCheck Then   '重複を調べる
                Dim StrErrItem As String = Nothing
                Dim DataUseKind As NSD_DATA_USE_KIND
                ' Searched once for each of the three use kinds, so a record marked stopped or
                ' deleted still holds its key and a new value matching it counts as a duplicate.
                For IntCount As Integer = 0 To 2
                    Select Case IntCount
                        Case 0
                            DataUseKind = NSD_DATA_USE_KIND.USE_OK
                        Case 1
                            DataUseKind = NSD_DATA_USE_KIND.USE_STOP
                        Case 2
                            DataUseKind = NSD_DATA_USE_KIND.USE_DELETE
                    End Select
                    ' Two digits give the prefix a fixed width; a kind value of 1 gives "01".
                    Dim StrKind As String = Convert.ToString(CInt(DataUseKind)).PadLeft(2, "0"c)
                    For IntCount2 As Integer = 0 To IntClassCount - 1
                        Dim FileInfo As NSD_DataFileInfo = ClsPrv_FileInfo(IntVal_FileNo(IntCount2))
                        If FileInfo.UniqueDataFieldInfo Is Nothing Then Continue For
                        Dim IntSearchData As Integer = 0
                        Dim IntSearchNo As Integer
                        Dim SearchBoxSearchArgument As NSD_SEARCH_ARGUMENT_INFO
                        Dim FldInfo As System.Reflection.FieldInfo
                        Dim ObjValue As Object
                        Dim SearchFields As NSD_SEARCH_DATA_NAME_INFO
                        Dim blnGetInputSearchKeyData As Boolean
                        Dim IntSearchModel As Integer
                        Dim ArySearchGetStyle() As NSD_SEARCH_GET_STYLE
                        Dim SearchKeyInfo() As NSD_DATA_SearchKeyInfo
                        For IntJ As Integer = 0 To FileInfo.UniqueDataFieldInfo.UniqueInfoCount - 1
                            IntSearchNo = FileInfo.UniqueDataFieldInfo(IntJ).SearchDataNameNo
                            SearchFields = ClsPrv_FileInfo(IntVal_FileNo(IntCount2)).SearchInfo(IntSearchNo)

                            'ArgumentInfoの設定
                            IntSearchData = FileInfo.SearchInfo(IntSearchNo).FieldNames.Length
                            Dim SearchDataKeyFieldsInfo As New NSD_SEARCH_KEY_FIELDS_INFO
                            ' One key field entry per field of the search definition, each
                            ' carrying a single search value.
                            SearchDataKeyFieldsInfo.Item = New NSD_SEARCH_KEY_FIELD_INFO(IntSearchData - 1) {}
                            For IntNumber As Integer = 0 To IntSearchData - 1
                                SearchDataKeyFieldsInfo.Item(IntNumber) = New NSD_SEARCH_KEY_FIELD_INFO()    '初期化
                                With SearchDataKeyFieldsInfo.Item(IntNumber)
                                    .FieldName = CType(ClsPrv_FileInfo(IntVal_FileNo(IntCount2)).SearchInfo(IntSearchNo).FieldNames(IntNumber).Clone(), String)
                                    .SearchData = New Object(0) {}
                                    ObjValue = Nothing
                                    FldInfo = ClsRef_Class(IntCount2).GetType().GetField(ClsPrv_FileInfo(IntVal_FileNo(IntCount2)).SearchInfo(IntSearchNo).FieldNames(IntNumber))
                                    If FldInfo IsNot Nothing Then
                                        ObjValue = FldInfo.GetValue(ClsRef_Class(IntCount2))
                                    End If
                                    ' The search value is the use-kind prefix followed by the
                                    ' field value, e.g. "01" and "A100" give "01A100". Clone is a
                                    ' late-bound call, so a missing field (ObjValue Nothing)
                                    ' throws and ends the write through the outer Catch.
                                    .SearchData(0) = StrKind & ObjValue.Clone()
                                End With
                            Next
                            Dim ObjCallBackData As Object
                            ' Turns the key field values into search data for this file, which
                            ' GetArgumentInfo then builds the search argument from.
                            ObjCallBackData = SetDataClassSearchKeyData(ClsPrv_FileInfo(IntVal_FileNo(IntCount2)), SearchDataKeyFieldsInfo)
                            SearchBoxSearchArgument = New NSD_SEARCH_ARGUMENT_INFO()
                            SearchBoxSearchArgument = GetArgumentInfo(ClsPrv_FileInfo(IntVal_FileNo(IntCount2)), IntSearchNo, 0, ObjCallBackData, SearchFields, Nothing, -1)

                            ' Model 2 with GET_EQUAL on every field means a hit needs an exact
                            ' match on all fields of the key.
                            IntSearchModel = 2  '複合検索
                            SearchKeyInfo = Nothing
                            ReDim ArySearchGetStyle(IntSearchData - 1)
                            For IntNumber As Integer = 0 To ArySearchGetStyle.Length - 1
                                ArySearchGetStyle(IntNumber) = NSD_SEARCH_GET_STYLE.GET_EQUAL
                            Next

                            ' Matches come back in SearchKeyInfo; a False result or no hit means
                            ' this key has no duplicate.
                            blnGetInputSearchKeyData = GetInputSearchKeyData(SearchBoxSearchArgument, ArySearchGetStyle, SearchFields, IntSearchNo, SearchKeyInfo, IntSearchModel, NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL, False)
                            If blnGetInputSearchKeyData Then
                                If SearchKeyInfo IsNot Nothing Then
                                    '複数一致する場合は'重複エラー'
                                    If Int64Ref_WriteRecodeNo Then  '書き込みレコードナンバーがゼロ以外は修正時の前の値を取得する
                                        ' On a modification the record's own entry is expected
                                        ' among the hits; any hit with another record number is a
                                        ' duplicate, e.g. modifying record 12 with hits 12 and 30
                                        ' fails because of 30.
                                        For IntCount3 As Integer = 0 To SearchKeyInfo.Length - 1
                                            If SearchKeyInfo(IntCount3).Int64_RecodeNo <> Int64Ref_WriteRecodeNo Then
                                                StrErrItem = ClsPrv_FileInfo(IntVal_FileNo(IntCount2)).SearchInfo(IntSearchNo).Name
                                                BlnTrue = False
                                                GoTo Check_DuplicationResult
                                            End If
                                        Next
                                    Else
                                        ' On an append, any hit is a duplicate of this key.
                                        StrErrItem = ClsPrv_FileInfo(IntVal_FileNo(IntCount2)).SearchInfo(IntSearchNo).Name
                                        BlnTrue = False
                                        GoTo Check_DuplicationResult
                                    End If
                                End If
                            End If
                        Next
                        FileInfo = Nothing
                    Next
                Next
' StrPrv_ERR_ITEM gets the name of the search definition that collided so the caller can report
' which key is duplicated.
Check_DuplicationResult:
                If BlnTrue = False Then
                    SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_DUPLICATION_DATA)
                    StrPrv_ERR_ITEM = StrErrItem
                    Exit Try
                End If
            End If   '重複を調べる


            '使用区分の取得
            If String.IsNullOrEmpty(ClsPrv_FileInfo(IntVal_FileNo(0)).DataUseFieldName) = False Then
                Dim ObjValue As Object
                ' Use kind after the change comes from the caller's first part.
                ObjValue = GetFieldObjectValue(ClsRef_Class(0), ClsPrv_FileInfo(IntVal_FileNo(0)).DataUseFieldName)
                If ObjValue IsNot Nothing AndAlso IsNumeric(ObjValue) Then
                    UseKind(1) = CType(ObjValue, NSD_DATA_USE_KIND)
                End If
            End If

            For IntCount2 As Integer = 0 To ClsRef_Class.Length - 1
                Dim IntLoopCount As Integer
                Dim WriteData() As NSD_DATA_DataInfo

                ' The type number is the class's place in FileType (0 for a single-type table), so
                ' each slip kind of a STYLE_ONE_ANY_STYLE_DATA file is written with its own type.
                WriteData = Write_CleateWriteData(ClsRef_Class(IntCount2), ClsPrv_FileInfo(IntVal_FileNo(IntCount2)), Math.Max(0, Array.IndexOf(ClsPrv_FileInfo(IntVal_FileNo(IntCount2)).FileType, ClsRef_Class(IntCount2).GetType)))  '書き込みデータ作成
                ' ClsID is only filled by the reads made on modification; each part is stamped
                ' with the ID at its own index.
                If ClsID IsNot Nothing Then  '修正の場合は書き込みデータにレコードIDを書き込む(元に戻すデータのため)
                    For IntNumber As Integer = 0 To WriteData.Length - 1
                        WriteData(IntNumber).Cls_DataRecodeInfo.Int64_ID = ClsID(IntCount2)
                    Next
                End If

                If Int64Ref_WriteRecodeNo Then '修正の場合は変更カウントを増やす
                    ' The new count is the caller's count plus one, wrapping to 1 at the top: 5
                    ' becomes 6, and Integer.MaxValue - 1 becomes Integer.MaxValue and then 1.
                    IntChangeCount = Int32Ref_ChangeCount + 1
                    If IntChangeCount = Integer.MaxValue Then
                        IntChangeCount = 1
                    End If
                    For IntLoopCount = 0 To WriteData.Length - 1
                        WriteData(IntLoopCount).Cls_DataRecodeInfo.Int32_ChangeCount = IntChangeCount
                    Next
                End If
                ' Write, connect, then register search keys, in that order for each part. A
                ' failure in any step ends the method with False; parts written in earlier passes
                ' of this loop stay written.
                If Write_OneDataFile(WriteData, ClsPrv_FileInfo(IntVal_FileNo(IntCount2)), UseKind, Int64Ref_WriteRecodeNo) Then   '１件のファイル書き込み
                    If ConnectionData(ClsPrv_FileInfo(IntVal_FileNo(IntCount2)), WriteData, ClsRef_Class(IntCount2), -1) = False Then   '結ぶ情報がある場合は結ぶ
                        Exit Try
                    End If

                    'サーチキー管理
                    If AddOneSearchInfoData(ClsPrv_FileInfo(IntVal_FileNo(IntCount2)), ClsRef_Class(IntCount2), Int64Ref_WriteRecodeNo) = False Then
                        Exit Try
                    End If
                Else
                    Exit Try
                End If
            Next

            ' Reached only after every part succeeded, so the caller's count changes only on full
            ' success.
            Int32Ref_ChangeCount = IntChangeCount   '正常に処理が終わったので親クラスにコピー
            BlnRtn = True
        Catch ex As Exception
            ' Any exception is reported as ERR_WRITE_ONE_BLOCK_DATA; failures returned by called
            ' methods keep the error number those methods set.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_WRITE_ONE_BLOCK_DATA)
        Finally
            If BlnLock Then
                ' The lock is released before the files are closed.
                UnLock_Management(ClsPrv_FileInfo(IntVal_FileNo(0)).FileNo)
            End If

            For IntCount As Integer = 0 To IntVal_FileNo.Length - 1
                CloseFile_DataFile(IntVal_FileNo(IntCount))
            Next


            CloseFile_Management()
        End Try

        Return BlnRtn
    End Function

    ''' <summary>１つのフィールドのデータを更新する</summary>
    ''' <param name="IntVal_FileNo">ファイルナンバー</param>
    ''' <param name="Int64Val_ReadWriteRecodeNo">レコードナンバー</param>
    ''' <param name="ClsVal_Class">書き込み対象のクラス</param>
    ''' <param name="StrVal_FieldName">更新するフィールド名</param>
    ''' <param name="ObjVal_Value">書き込む値</param>
    ''' <returns>結果</returns>
    Public Function Write_OneFiledData(ByVal IntVal_FileNo As NSD_FILE_NO, ByVal Int64Val_ReadWriteRecodeNo As Int64, ByVal ClsVal_Class As Object, _
                                       ByVal StrVal_FieldName As String, ByVal ObjVal_Value As Object) As Boolean
        ' Changes one field of the record at Int64Val_ReadWriteRecodeNo. Returns True only if the
        ' field exists and the write, connect and search-key steps all succeed. The Catch sets no
        ' error number, so an exception just gives False.
        Dim BlnRtn As Boolean = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Dim BlnLock As Boolean = False  '記録中排他中
        Dim IntChangeCount As Integer = 0  '書き込みをチェックする

        Try
            ' NO_CLOSE_END sits inside the Try, so jumping there still runs Finally, which unlocks
            ' and closes the files.
            If OpenFile_Management() = False Then GoTo NO_CLOSE_END
            If OpenFile_DataFile(IntVal_FileNo) = False Then GoTo NO_CLOSE_END

            If Lock_Management(ClsPrv_FileInfo(IntVal_FileNo).FileNo) = False Then   '排他処理は管理ファイルで行う
                GoTo NO_CLOSE_END
            End If
            BlnLock = True


            Dim WriteClass As Object
            ' The copy made by the object's own Clone method is what the stored record is read
            ' into and what gets written.
            WriteClass = ClsVal_Class.Clone
            Dim ClsID() As Int64
            ClsID = Nothing
            ' Set by Read_AnyStyleDataFile from the slip-kind field and used as the type number
            ' when building write data; stays 0 for other styles.
            Dim IntDenpyouKind As Integer = 0

            '現在の書き込みデータを取得する
            Select Case ClsPrv_FileInfo(IntVal_FileNo).DataTableStyle
                ' Only any-style slip files and master tables read the stored record first; for
                ' any other style the clone is written as the caller gave it.
                Case NSD_DATA_TABLE_STYLE.STYLE_DENPYOU
                    Dim DenpyouStyle As NSD_DENPYOU_DATA_STYLE = ClsPrv_FileInfo(IntVal_FileNo).DataTableDenpyouStyle
                    If DenpyouStyle = NSD_DENPYOU_DATA_STYLE.STYLE_ONE_ANY_STYLE_DATA Then      '任意フィールドの振り分けを１つのクラスに設定する

                        '標準データファイル
                        Read_AnyStyleDataFile(WriteClass, IntChangeCount, ClsPrv_FileInfo(IntVal_FileNo).FileNo, Int64Val_ReadWriteRecodeNo, ClsPrv_FileInfo(IntVal_FileNo).DenpyouKindFieldName, IntDenpyouKind, ClsID)
                    Else
                        Exit Select
                    End If
                Case NSD_DATA_TABLE_STYLE.STYLE_MASTER
                    '標準データファイル
                    Read_DataFile(WriteClass, IntChangeCount, ClsPrv_FileInfo(IntVal_FileNo).FileNo, Int64Val_ReadWriteRecodeNo, ClsID)
                Case Else
                    Exit Select
            End Select

            Dim FldInfo As System.Reflection.FieldInfo
            Dim ObjFieldValue As Object
            ' An unknown field name skips the write entirely and the method returns False.
            FldInfo = WriteClass.GetType().GetField(StrVal_FieldName)
            If FldInfo IsNot Nothing Then

                ' Converts the value into the form the field's type expects before SetValue.
                ObjFieldValue = GetValue_SettingFieldValue(FldInfo, ObjVal_Value)   '値を設定用にフォーマットするフーマットにあった形で返す
                FldInfo.SetValue(WriteClass, ObjFieldValue)

                Dim WriteData() As NSD_DATA_DataInfo   '書き込みデータ
                ' IntDenpyouKind selects the type number, so an any-style slip is written with the
                ' kind it was read as.
                WriteData = Write_CleateWriteData(WriteClass, ClsPrv_FileInfo(IntVal_FileNo), IntDenpyouKind)  '書き込みデータ作成
                If ClsID IsNot Nothing Then  '修正の場合は書き込みデータにレコードIDを書き込む(元に戻すデータのため)
                    For IntCount As Integer = 0 To WriteData.Length - 1
                        ' A single record, so the one stored ID in ClsID(0) is stamped on every
                        ' block.
                        WriteData(IntCount).Cls_DataRecodeInfo.Int64_ID = ClsID(0)
                    Next
                End If


                ' Both kinds are USE_OK whatever field is changed, so Write_OneDataFile sees no
                ' use-kind change.
                Dim UseKind(1) As NSD_DATA_USE_KIND   '使用区分、第１引数：追加前の値、第２：追加後の値
                UseKind(0) = NSD_DATA_USE_KIND.USE_OK
                UseKind(1) = NSD_DATA_USE_KIND.USE_OK

                If Write_OneDataFile(WriteData, ClsPrv_FileInfo(IntVal_FileNo), UseKind, Int64Val_ReadWriteRecodeNo) Then   '１件のファイル書き込み
                    If ConnectionData(ClsPrv_FileInfo(IntVal_FileNo), WriteData, WriteClass, -1) = False Then   '結ぶ情報がある場合は結ぶ
                        GoTo NO_CLOSE_END
                    End If

                    'サーチキー管理
                    If AddOneSearchInfoData(ClsPrv_FileInfo(IntVal_FileNo), WriteClass, Int64Val_ReadWriteRecodeNo) = False Then
                        GoTo NO_CLOSE_END
                    End If
                Else
                    GoTo NO_CLOSE_END
                End If

                BlnRtn = True
            End If

NO_CLOSE_END:
        Catch ex As Exception
        Finally
            If BlnLock Then
                UnLock_Management(ClsPrv_FileInfo(IntVal_FileNo).FileNo)
            End If

            CloseFile_DataFile(IntVal_FileNo)

            CloseFile_Management()
        End Try
        Return BlnRtn
    End Function


    ''' <summary>サーチキー情報をリフレッシュする</summary>
    ''' <param name="IntVal_FileNo">ファイルナンバー</param>
    ''' <param name="IntVal_SearchKeyNo">サーチキーナン番号、-1は全部</param>
    ''' <param name="IntVal_ErrNo">返り値</param>
    ''' <returns>結果</returns>
    Public Function RefreshSearchKey(ByVal IntVal_FileNo As NSD_FILE_NO, ByVal IntVal_SearchKeyNo As Integer, ByRef IntVal_ErrNo As NSD_DATAFILE_ERROR_NO) As Boolean
        ' Rebuilds one search key (IntVal_SearchKeyNo) or all of them (-1) from the data file.
        ' IntVal_ErrNo is set only on a read failure; other failures go through SetErrorNo.
        Dim BlnRtn As Boolean = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Dim BlnLock As Boolean = False  '記録中排他中
        Try
            ' For files searched in memory, nothing is done and False is returned with the error
            ' number still ERR_SUCCESS.
            If ClsPrv_FileInfo(IntVal_FileNo).IsMemorySearch Then Exit Try   '検索をするメモリーに読み込む場合は処理を行わない

            '---------------------------------------
            '管理ファイルをオープン
            '---------------------------------------
            Try
                If OpenFile_Management() = False Then Exit Try
                If Lock_Management(ClsPrv_FileInfo(IntVal_FileNo).FileNo) = False Then   '排他処理は管理ファイルで行う
                    Exit Try
                End If
                BlnLock = True

                Dim IntStartSearchIndex As Integer
                Dim IntEndSearchIndex As Integer
                Dim FileInfo As NSD_DataFileInfo
                Dim SearchFile As String
                Dim SearchManagement As NSD_DATA_SearchManagementInfo

                IntStartSearchIndex = 0
                IntEndSearchIndex = 0
                FileInfo = ClsPrv_FileInfo(IntVal_FileNo)
                ' The default range is every search definition; a specific key number narrows it
                ' to that one.
                IntEndSearchIndex = FileInfo.SearchInfo.Length - 1
                ' Passed to DeleteSearchFileAll to signal a full clear; for a single key its
                ' search management record is reset separately below.
                Dim BlnFromTo As Boolean = True  'サーチキーNoが-1の場合始まりと最後の番号が違う
                If IntVal_SearchKeyNo <> -1 Then  '-1以外の場合は指定の検索キーを行う
                    IntStartSearchIndex = IntVal_SearchKeyNo
                    IntEndSearchIndex = IntVal_SearchKeyNo
                    BlnFromTo = False
                End If

                '---------------------------------------
                '一旦サーチキーを全て削除する
                '---------------------------------------
                For IntNumber As Integer = IntStartSearchIndex To IntEndSearchIndex
                    ' A failed delete aborts before any key is re-added.
                    If DeleteSearchFileAll(ClsPrv_FileInfo(IntVal_FileNo), FileInfo.SearchInfo(IntNumber), BlnFromTo) = False Then GoTo ERROR_PROC
                    If BlnFromTo Then Continue For

                    'サーチ管理ファイルをオープン
                    With ClsPrv_FileInfo(IntVal_FileNo)
                        ' Path of the search management file: folder, separator, then the
                        ' definition's file name.
                        SearchFile = .Folder & StrPrv_DirectorySeparatorChar & .SearchInfo(IntNumber).SearchManagementFileName
                        Try
                            If OpenSearchFile(.SearchManagementFileNo, SearchFile) = False Then GoTo ERROR_PROC
                            SearchManagement = New NSD_DATA_SearchManagementInfo()   '管理ファイル作成
                            ' The management record number is the definition index plus one, so
                            ' definition 0 uses record 1.
                            ReadWrite_SearchManagement(
                                 NSD_FILE_READ_WRITE.FILE_WRITE, .SearchManagementFileNo,
                                 CType(IntNumber + 1, NSD_FILE_MANAGEMENT_RECODE_INFO), SearchManagement)                               '初期値を書き込む

                            ' Leaving the Try by GoTo still runs Finally, which closes the search
                            ' management file.
                            GoTo SUCCESS_PROC
                        Catch ex As Exception
                        Finally
                            CloseSearchFile(.SearchManagementFileNo)
                        End Try
SUCCESS_PROC:
                    End With
                Next
                FileInfo = Nothing

                '---------------------------------------
                '管理レコードを全件読み込みサーチキーを再構築する
                '---------------------------------------
                Dim MngRec As New NSD_DATA_ManagementInfo
                Dim CurMngRec As New NSD_DATA_ManagementInfo
                ' MngRec supplies the record count that drives the scan and the stored totals
                ' compared at the end.
                ReadWrite_Management(NSD_FILE_READ_WRITE.FILE_READ, _
                                     CType(ClsPrv_FileInfo(IntVal_FileNo).FileNo, NSD_FILE_MANAGEMENT_RECODE_INFO), _
                                     NSD_FILE_STATE.STATE_SERVER, MngRec, CurMngRec)

                Dim IntArray() As NSD_DATA_DataInfo
                Dim BlnInvalid As Boolean   '無効データ

                Dim ArgEventInfo As New NSD_DATA_RefreshSearchKeyInfo   'リフレッシュ中イベント引数
                ' The total comes from Int64_DataCount, while the loop runs over
                ' Int64_NativeDataCount and counts every record number scanned, skipped ones
                ' included.
                ArgEventInfo.Int64_AllDataCount = MngRec.Int64_DataCount
                Dim UseCount As Int64 = 0, StopCount As Int64 = 0, DeleteCount As Int64 = 0, ActiveDataCount As Int64 = 0
                ' Record numbers are 1-based: with a native count of 3 the reads are records 1, 2
                ' and 3.
                For IntRecordNo As Int64 = 0 To MngRec.Int64_NativeDataCount - 1
                    ' The stop flag is checked before each record; stopping ends with
                    ' ERR_USER_STOP, keeps the keys rebuilt so far and does not write the counts.
                    If ArgEventInfo.Bln_Stop Then   '強制中止
                        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_USER_STOP)
                        GoTo ERROR_PROC
                    End If
                    ArgEventInfo.Int64_FinishProcessCount += 1

                    BlnInvalid = False

                    'データ読み込み
                    IntArray = Nothing
                    If LowRead_OneDataFile(IntArray, ClsPrv_FileInfo(IntVal_FileNo), IntRecordNo + 1, BlnInvalid) = False Then
                        Select Case IntPrv_ErrNo
                            ' Records with illegal data or an illegal ID are skipped rather than
                            ' aborting the whole rebuild.
                            Case NSD_DATAFILE_ERROR_NO.ERR_ILLEGAL_DATA, NSD_DATAFILE_ERROR_NO.ERR_ILLEGAL_DATA_ID   '不正データの場合は無視する
                                BlnInvalid = True
                            Case Else
                                IntVal_ErrNo = NSD_DATAFILE_ERROR_NO.ERR_READ_FILE
                                GoTo ERROR_PROC
                        End Select
                    End If

                    If BlnInvalid Then  '無効データ
                        RaiseEvent SearchKeyRefreshOneData(Me, ArgEventInfo)
                        Continue For
                    End If

                    For IntFldCount As Integer = 0 To IntArray.Length - 1
                        ' A single block flagged as physically deleted makes the whole record
                        ' skipped.
                        If IntArray(IntFldCount).Cls_DataRecodeInfo.Int32_UseData = NSD_MASTERDATA_DELETE_STYLE.DELETE_DATA Then   '物理的削除データ
                            BlnInvalid = True
                            Exit For
                        End If
                    Next

                    If BlnInvalid Then  '無効データ
                        RaiseEvent SearchKeyRefreshOneData(Me, ArgEventInfo)
                        Continue For
                    End If

                    'データをクラスに変換
                    Dim Obj_Class As Object = Nothing
                    Dim ObjValue As Object
                    Dim UseKind As NSD_DATA_USE_KIND
                    Dim FInfo As System.Reflection.FieldInfo
                    Dim IntIsArray As Integer = 0  '配列に入っている
                    ' -1 is passed when FileClass is an array with more than one element (UBound
                    ' above 0); otherwise 0.
                    If ClsPrv_FileInfo(IntVal_FileNo).FileClass IsNot Nothing AndAlso IsArray(ClsPrv_FileInfo(IntVal_FileNo).FileClass) AndAlso UBound(CType(ClsPrv_FileInfo(IntVal_FileNo).FileClass, Array)) > 0 Then
                        IntIsArray = -1
                    End If

                    If ConnectionData(ClsPrv_FileInfo(IntVal_FileNo), IntArray, Obj_Class, IntIsArray) = False Then
                        GoTo ERROR_PROC
                    End If

                    ' IntVal_SearchKeyNo limits re-adding to the selected key, or all keys for -1,
                    ' for this record number.
                    If AddFileOneSearchInfoData(ClsPrv_FileInfo(IntVal_FileNo), Obj_Class, IntRecordNo + 1, IntVal_SearchKeyNo) = False Then
                        GoTo ERROR_PROC
                    End If

                    ' Counts every record that reached this point, whatever its use kind.
                    ActiveDataCount += 1

                    If Obj_Class IsNot Nothing Then
                        ObjValue = Nothing
                        Try
                            ' A missing use-kind field or a failed conversion leaves the record
                            ' out of the use, stop and delete totals while it still counts as
                            ' active.
                            FInfo = Obj_Class.GetType().GetField(StrPub_Field_Name_UseKind)   '使用区分
                            If FInfo IsNot Nothing Then
                                ObjValue = FInfo.GetValue(Obj_Class)
                                UseKind = CType(ConvertInteger(ObjValue), NSD_DATA_USE_KIND)
                                Select Case UseKind
                                    Case NSD_DATA_USE_KIND.USE_OK
                                        UseCount += 1
                                    Case NSD_DATA_USE_KIND.USE_STOP
                                        StopCount += 1
                                    Case NSD_DATA_USE_KIND.USE_DELETE
                                        DeleteCount += 1
                                End Select
                            End If

                        Catch ex As Exception
                        End Try
                    End If

                    RaiseEvent SearchKeyRefreshOneData(Me, ArgEventInfo)
                Next

                ' The management record is written only when a total differs, e.g. a stored active
                ' count of 10 against 9 found by the scan.
                If ActiveDataCount <> MngRec.Int64_ActiveDataCount OrElse
                   UseCount <> MngRec.Int64_DataUseCount OrElse
                   StopCount <> MngRec.Int64_DataStopCount OrElse
                   DeleteCount <> MngRec.Int64_DataDeleteCount Then
                    MngRec.Int64_ActiveDataCount = ActiveDataCount
                    MngRec.Int64_DataUseCount = UseCount
                    MngRec.Int64_DataStopCount = StopCount
                    MngRec.Int64_DataDeleteCount = DeleteCount
                    ReadWrite_Management(NSD_FILE_READ_WRITE.FILE_WRITE, _
                                         CType(ClsPrv_FileInfo(IntVal_FileNo).FileNo, NSD_FILE_MANAGEMENT_RECODE_INFO), _
                                         NSD_FILE_STATE.STATE_SERVER, MngRec, CurMngRec)
                End If
                BlnRtn = True   '成功
ERROR_PROC:
            Catch ex As Exception
                ' Any exception inside the locked section is reported as ERR_REFRESH_SEARCH_KEY1
                ' and the method returns False.
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_REFRESH_SEARCH_KEY1)   '　全くわからないエラー
            Finally
                If BlnLock Then
                    UnLock_Management(ClsPrv_FileInfo(IntVal_FileNo).FileNo)
                End If
                CloseFile_Management()
            End Try
        Catch ex As Exception
            '全くわからないエラー
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_REFRESH_SEARCH_KEY)
        Finally
        End Try
        ' True only when the whole scan finished and any count update was written.
        Return BlnRtn
    End Function

#End Region

End Class

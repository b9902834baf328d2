' Closes data files, checks whether unique key values would clash with another stored record, and
' writes data records and slip headers. Name-based and single-object overloads each wrap their
' arguments into one-element arrays and pass them to the array overload, which does the work.
' Writing a slip opens the management and header data files, locks the management file, and
' rejects stale updates by comparing change counts. For a new slip it then issues the next slip
' number before writing each header record, linking it and adding its search data. The lock and
' every opened file are released in the Finally block whether or not the write succeeded.
Option Explicit On

Partial Public Class NSDDataFile
    Implements IDisposable


    'データファイルのストリーム
    'データファイル情報


    'データファイルを閉じる
    Public Function CloseFile_DataAndSearchFile(ByVal IntVal_FileNo As DenpyouPrint.NSDDataFile.NSD_FILE_NO) As Boolean
        'データファイルを閉じる
        CloseFile_DataAndSearchFile = False
        ' The error number is reset to success first, so a caller that reads it after a True
        ' result never sees an earlier failure.
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            ' Nothing is closed when the data stream is not open, but the search files are still
            ' closed below either way.
            If ClsPrv_FileStream(IntVal_FileNo) IsNot Nothing Then
                With ClsPrv_FileInfo(IntVal_FileNo)
                    ' The stream at this file's DeleteManagementFileNo slot is closed before the
                    ' data stream itself; after Dispose the slot is set to Nothing so a later open
                    ' sees it as closed.
                    If (ClsPrv_FileStream(.DeleteManagementFileNo) IsNot Nothing) Then
                        ClsPrv_FileStream(.DeleteManagementFileNo).Close()
                        ClsPrv_FileStream(.DeleteManagementFileNo).Dispose()
                        ClsPrv_FileStream(.DeleteManagementFileNo) = Nothing
                    End If
                End With

                ' The data stream slot is set to Nothing after Dispose so that the Nothing check
                ' above skips it on a repeated close.
                ClsPrv_FileStream(IntVal_FileNo).Close()
                ClsPrv_FileStream(IntVal_FileNo).Dispose()
                ClsPrv_FileStream(IntVal_FileNo) = Nothing
            End If

            ' Search files for this entry are closed whether or not the data stream was open; any
            ' exception on the way lands in the Catch, which returns False with
            ' ERR_CLOSE_FILE_DATA_FILE.
            Call CloseSearchFileAll(ClsPrv_FileInfo(IntVal_FileNo))
            CloseFile_DataAndSearchFile = True
            Exit Function
        Catch ex As Exception
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CLOSE_FILE_DATA_FILE)
        Finally
        End Try
    End Function

    '指定データファイルが書き込みを受けている状態かを調べる
    Public Function IsWrite_DataFile(ByRef ClsRef_Class As Object, _
                                    ByVal StrVal_Name As String, _
                                     ByRef Int64Ref_WriteRecodeNo As Long) As Boolean

        Dim IntTmp_FileNo As NSD_FILE_NO

        Const ConstPrv_MyMethodName As String = "Private Function IsWrite_DataFile(ByRef,String,ByRef) As Boolean"

        IsWrite_DataFile = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            ' A name that maps to File_UnKnown skips the check, so the result stays False while
            ' the error number stays ERR_SUCCESS.
            IntTmp_FileNo = DataFileNameToFileNo(StrVal_Name)

            If IntTmp_FileNo <> NSD_FILE_NO.File_UnKnown Then
                ' The numeric overload is called with the same ByRef record number, so a value it
                ' assigns reaches this caller.
                IsWrite_DataFile = IsWrite_DataFile(ClsRef_Class, IntTmp_FileNo, Int64Ref_WriteRecodeNo)
            End If
            Exit Function
        Catch ex As Exception
            'ステップNo.010   20070111追加
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_IS_WRITE_DATA_FILE)
        Finally

        End Try
    End Function

    '指定データファイルが書き込みを受けている状態かを調べる
    Public Function IsWrite_DataFile(ByRef ClsRef_Class As Object, _
                                     ByVal IntVal_FileNo As NSD_FILE_NO, _
                                     ByRef Int64Ref_WriteRecodeNo As Long) As Boolean

        Dim ArrClsTmp_DataStruct() As Object  'データ構造体個別情報
        Dim ArrEnumTmp_File() As NSD_FILE_NO '削除を行うファイル

        IsWrite_DataFile = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            ' One-element arrays let the single-file case use the array overload, which holds all
            ' the logic.
            ReDim ArrClsTmp_DataStruct(0)
            ReDim ArrEnumTmp_File(0)

            ArrClsTmp_DataStruct(0) = ClsRef_Class
            ArrEnumTmp_File(0) = IntVal_FileNo

            IsWrite_DataFile = IsWrite_DataFile(ArrClsTmp_DataStruct, ArrEnumTmp_File, Int64Ref_WriteRecodeNo)
            Exit Function
        Catch ex As Exception
            'ステップNo.011   20070111追加
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_IS_WRITE_DATA_FILE01)
        Finally

        End Try
    End Function

    '指定データファイルが書き込みを受けている状態かを調べる
    Public Function IsWrite_DataFile(ByRef ClsRef_Class() As Object, _
                                     ByVal IntVal_FileNo() As NSD_FILE_NO, _
                                     ByRef Int64Ref_WriteRecodeNo As Long) As Boolean

        Dim IntLoop_Ptr01 As Integer  '汎用ポインタ
        Dim IntLoop_Ptr02 As Integer  '汎用ポインタ
        Dim IntLoop_Ptr03 As Integer  '汎用ポインタ

        Dim IntTmp_ClassCount As Integer    '書き込みが入っているかを調べるクラスカウント

        Dim BoolTmp_ChangeFlag As Boolean   '書き込みが入っていればtrue

        Dim ClsTmp_ClsClass() As Object     'データ構造体作業用
        Dim ClsTmp_NowSearchClass As NSD_SEARCH_DATA_INFO 'サーチデータ作業用

        Dim Int32Tmp_SearchDataNameNo As Integer  'サーチデータ名称No
        Dim Int32Tmp_ChangeCount As Integer  '読み込んだ更新回数

        Dim StrTmp_FieldName As String  'フィールド名称
        Dim ClsReflection_FieldInfo As System.Reflection.FieldInfo        '作業リフレクションフィールドインフォ


        Dim ClsTmp_SearchDataArgument As NSD_SEARCH_DATA_ARGUMENT 'リードデータ数(一個分)
        Dim Int64Tmp_ReadDataID() As Long   '読み込まれたサーチデータにID



        Const ConstPrv_MyMethodName As String = "Private Function IsWrite_DataFile(ByRef(),CYRIBEX_FILE_NO(),ByRef) As Boolean"

        IsWrite_DataFile = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try

            '読み込み準備
            IntTmp_ClassCount = ClsRef_Class.Length

            'リストファイルを開く
            For IntLoop_Ptr01 = 0 To IntVal_FileNo.Length - 1 Step 1
                ' Every listed file is opened before any search; if one fails to open the method
                ' returns False right away.
                If OpenFile_DataFile(IntVal_FileNo(IntLoop_Ptr01)) = False Then
                    Exit Function
                End If
            Next

            BoolTmp_ChangeFlag = False
            'オブジェクトの浅いコピーを作成する
            ClsTmp_ClsClass = CType(ClsRef_Class.Clone(), Object())

            'サーチファイルから読み込みを行う
            For IntLoop_Ptr01 = 0 To IntTmp_ClassCount - 1 Step 1
                ' Files with no unique field information have nothing to clash on and are skipped.
                With ClsPrv_FileInfo(IntVal_FileNo(IntLoop_Ptr01))
                    If .UniqueDataFieldInfo Is Nothing Then
                        Continue For
                    End If

                    ' ClsTmp_ClsClass is a shallow copy of the caller's array, so an element
                    ' Read_DataFile assigns lands in the copy while the objects inside stay
                    ' shared. For a non-zero record number the stored record is read first; the
                    ' key fields below always come from the caller's values as given.
                    If Int64Ref_WriteRecodeNo <> 0 Then
                        Call Read_DataFile(ClsTmp_ClsClass(IntLoop_Ptr01), _
                                            Int32Tmp_ChangeCount, _
                                            .FileNo, _
                                            Int64Ref_WriteRecodeNo, _
                                            Nothing)
                    End If

                    ' For each unique field a search-data record is built, filled from the
                    ' caller's object and looked up with GET_EQUAL for one match.
                    For IntLoop_Ptr02 = 0 To .UniqueDataFieldInfo.UniqueInfoCount - 1 Step 1
                        ClsTmp_NowSearchClass = New NSD_SEARCH_DATA_INFO
                        Int32Tmp_SearchDataNameNo = .UniqueDataFieldInfo(IntLoop_Ptr02).SearchDataNameNo

                        ' The working search record comes from the search definition this unique
                        ' field points to; only the item whose field name matches is overwritten
                        ' below.
                        ClsTmp_NowSearchClass = GetMemorySearchDataInfo(.SearchInfo(Int32Tmp_SearchDataNameNo).Name, _
                                                                        ClsPrv_FileInfo(IntVal_FileNo(IntLoop_Ptr01)))
                        '取り込んでいるデータクラスからデータを読み込む
                        For IntLoop_Ptr03 = 0 To .SearchInfo(Int32Tmp_SearchDataNameNo).FieldNames.Length - 1 Step 1
                            '一時退避
                            StrTmp_FieldName = .UniqueDataFieldInfo(IntLoop_Ptr02).FieldName

                            ' Only the search field whose name equals the unique field name takes
                            ' a value, read by reflection from the caller's original object, not
                            ' from the copy.
                            If StrTmp_FieldName = .SearchInfo(Int32Tmp_SearchDataNameNo).FieldNames(IntLoop_Ptr03) Then

                                ClsReflection_FieldInfo = ClsRef_Class(IntLoop_Ptr01).GetType().GetField(StrTmp_FieldName)

                                ' A missing public field leaves the search item as
                                ' GetMemorySearchDataInfo returned it and ends the inner loop.
                                If ClsReflection_FieldInfo Is Nothing Then Exit For

                                'フィールドの内容を取得
                                ClsTmp_NowSearchClass.Item(IntLoop_Ptr03) = ClsReflection_FieldInfo.GetValue(ClsRef_Class(IntLoop_Ptr01))
                                Exit For
                            End If
                        Next

                        ' The ID array is cleared before each search so that a result from the
                        ' previous unique field cannot be mistaken for a match.
                        Int64Tmp_ReadDataID = Nothing

                        '読み込みを行う
                        ClsTmp_SearchDataArgument = New NSD_SEARCH_DATA_ARGUMENT()
                        ClsTmp_SearchDataArgument.Int32_GetCount = 1
                        Call GetMemorySearch(.SearchInfo(Int32Tmp_SearchDataNameNo).Name, _
                                             ClsTmp_NowSearchClass, _
                                             ClsPrv_FileInfo(IntVal_FileNo(IntLoop_Ptr01)), _
                                             NSD_SEARCH_GET_STYLE.GET_EQUAL, _
                                             Int64Tmp_ReadDataID, _
                                             ClsTmp_SearchDataArgument, _
                                             True)
                        ' A match whose ID differs from the record being written means another
                        ' record already holds this key. Example: when updating record 7, a hit on
                        ' ID 7 is the record itself and is no clash, while a hit on ID 12 sets the
                        ' flag. With record number 0, any hit whose ID is not 0 counts.
                        If Int64Tmp_ReadDataID IsNot Nothing AndAlso Int64Tmp_ReadDataID(0) <> Int64Ref_WriteRecodeNo Then
                            BoolTmp_ChangeFlag = True
                            ' The first clash ends the search; the outer loop then stops as well.
                            Exit For
                        End If
                    Next

                End With

                If BoolTmp_ChangeFlag = True Then
                    Exit For
                End If
            Next

            ' The result is True when no clash was found, and False after a clash, an open failure
            ' or an exception.
            IsWrite_DataFile = Not (BoolTmp_ChangeFlag)

            Exit Function
        Catch ex As Exception
            'ステップNo.012   20070111追加
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_IS_WRITE_DATA_FILE02)
        Finally

        End Try
    End Function

    'データをデータファイルに書き込む
    Public Function Write_DataFile(ByRef ClsRef_Class As Object, _
                                   ByRef Int32Ref_ChangeCount As Integer, _
                                    ByVal StrVal_Name As String, _
                                     ByRef Int64Ref_WriteRecodeNo As Long) As Boolean

        Dim IntTmp_FileNo As NSD_FILE_NO

        Const ConstPrv_MyMethodName As String = "Private Function Write_DataFile(ByRef,ByRef,String,ByRef) As Boolean"

        Write_DataFile = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            ' A name that maps to File_UnKnown writes nothing and returns False while the error
            ' number stays ERR_SUCCESS.
            IntTmp_FileNo = DataFileNameToFileNo(StrVal_Name)

            If IntTmp_FileNo <> NSD_FILE_NO.File_UnKnown Then
                ' Both counters go on ByRef, so values the inner overload writes back reach the
                ' caller.
                Write_DataFile = Write_DataFile(ClsRef_Class, Int32Ref_ChangeCount, IntTmp_FileNo, Int64Ref_WriteRecodeNo)
            End If
            Exit Function
        Catch ex As Exception
            'ステップNo.013   20070111追加
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_WRITE_DATA_FILE)
        Finally

        End Try
    End Function

    'データをデータファイルに書き込む
    '   単一のデータファイルへの書き込み
    Public Function Write_DataFile(ByRef ClsRef_Class As Object, _
                                    ByRef Int32Ref_ChangeCount As Integer, _
                                   ByVal IntVal_FileNo As NSD_FILE_NO, _
                                   ByRef Int64Ref_WriteRecodeNo As Long) As Boolean

        Dim ArrClsTmp_DataStruct() As Object  'データ構造体個別情報
        Dim ArrEnumTmp_File() As NSD_FILE_NO '書き込みを行うファイル

        Const ConstPrv_MyMethodName As String = "Private Function Write_DataFile(ByRef,ByRef,CYRIBEX_FILE_NO,ByRef) As Boolean"

        Write_DataFile = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            ' The single object and file number are wrapped as one-element arrays for the array
            ' overload.
            ReDim ArrClsTmp_DataStruct(0)
            ReDim ArrEnumTmp_File(0)

            ArrClsTmp_DataStruct(0) = ClsRef_Class
            ArrEnumTmp_File(0) = IntVal_FileNo

            Write_DataFile = Write_DataFile(ArrClsTmp_DataStruct, Int32Ref_ChangeCount, ArrEnumTmp_File, Int64Ref_WriteRecodeNo)

            Exit Function
        Catch ex As Exception
            'ステップNo.014   20070111追加
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_WRITE_DATA)
        Finally

        End Try
    End Function

    'データをデータファイルに書き込む
    '   関連した複数のデータファイルへの書き込み
    Public Function Write_DataFile(ByRef ClsRef_Class() As Object, _
                                    ByRef Int32Ref_ChangeCount As Integer, _
                                    ByVal IntVal_FileNo() As NSD_FILE_NO, _
                                    ByRef Int64Ref_WriteRecodeNo As Long) As Boolean
        '   個別編集では、複数データファイル間のチェックが行えないため、フラグを見て判断する
        '   フラグを見たときに異なるデータが入っていたら
        '-----------------------------------------------------------


        Const ConstPrv_MyMethodName As String = "Private Function Write_DataFile(ByRef,ByRef,CYRIBEX_FILE_NO(),ByRef) As Boolean"

        Write_DataFile = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            ' All array writes go through Write_OneBlockDataFile with its last argument set to
            ' True; its result becomes this method's result.
            Write_DataFile = Write_OneBlockDataFile(ClsRef_Class, Int32Ref_ChangeCount, IntVal_FileNo, Int64Ref_WriteRecodeNo, True)

            Exit Function
        Catch ex As Exception
            'ステップNo.015   20070111追加
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_WRITE_DATA1)
        Finally
        End Try
    End Function


    '伝票データを書き込む
    Public Function Write_DenpyouFile(ByRef ClsRef_DenpyouDataInfo As NSD_DENPYOU_DATA_STYLE_INFO, ByVal IntVal_DataTypeNo As Integer) As Boolean
        '指定された伝票スタイルから書き込む
        '（手動で動作）
        Const ConstPrv_MyMethodName As String = "Private Function Write_DenpyouFile(ByRef,Integer) As Boolean"

        Write_DenpyouFile = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            ' Only these three data styles reach a writer; STYLE_HEAD_MEISAI and any other style
            ' leave the result False.
            Select Case ClsRef_DenpyouDataInfo.Int_DataStyle
                Case NSD_DENPYOU_DATA_STYLE.STYLE_ONE_DATA, NSD_DENPYOU_DATA_STYLE.STYLE_ONE_ANY_STYLE_DATA, NSD_DENPYOU_DATA_STYLE.STYLE_HEAD_MEISAI_ANY_STYLE
                    '一塊のデータ
                    Write_DenpyouFile = Write_DenpyouFile_OneData(ClsRef_DenpyouDataInfo, IntVal_DataTypeNo)
                Case NSD_DENPYOU_DATA_STYLE.STYLE_HEAD_MEISAI
                    '頭データと細目データ
            End Select
            Exit Function
        Catch ex As Exception
            'ステップNo.016   20070111追加
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_WRITE_DENPYOU_FILE)
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Writes every header record of one slip while holding the management lock. Existing records
    ''' are checked for stale change counts, and new slips get a fresh slip number. Each header is
    ''' then written, linked and indexed, and the lock and files are released in Finally.
    ''' </summary>
    Private Function Write_DenpyouFile_OneData(ByRef ClsRef_DenpyouDataInfo As NSD_DENPYOU_DATA_STYLE_INFO, ByVal IntVal_DataTypeNo As Integer) As Boolean
        '1つのデータテーブルの伝票を書き込む
        Dim BoolTmp_ManagementLock As Boolean   '管理ファイルをロックしていればTrue
        Dim BoolTmp_Result As Boolean           '処理結果
        Dim BoolTmp_Management As Boolean           '処理結果
        Dim BoolTmp_SearchData As Boolean           '処理結果
        Dim IntLoop_Ptr As Integer              '汎用伝票ポインタ
        Dim IntLoop_Ptr01 As Integer            '汎用データクラスポインタ
        Dim ArrClsTmp_HeaerData() As Object     '頭データ
        Dim ArrLongTmp_HeaderID() As Long   'ヘッダーテーブルID
        Dim ArrLongTmp_HeaderUpdateCount() As Integer
        Dim IntTmp_HeaderLoopCount As Integer   'ヘッダーデータきり返しループ用
        Dim ArrCyribexDataType() As NSD_DATA_USE_KIND        '登録データタイプ
        Dim CountLoop As Integer
        Dim ArrClsTmp_Write() As NSD_DATA_DataInfo  '実書き込みデータ
        Dim ManagementClass As NSD_DATA_ManagementInfo
        Dim ManagementClass01 As NSD_DATA_ManagementInfo

        Dim Int_ManagementFile As Integer
        Dim Cls_ClassTypeNowRec As System.Reflection.FieldInfo        '作業リフレクションフィールドインフォ
        Dim NowDenpyouNo As Long
        Dim Upd_Util As NSDDate
        Dim StrVal_YM As String
        Dim IntTmp_YMSize As Integer
        Dim IntTmp_YearSize As Integer
        Dim StrVal_ChangeNo As String
        Dim IntLoop_Search As Integer
        Dim ClsTmp_SearchKey As NSD_SEARCH_KEY_FIELDS_INFO
        Dim ClsTmp_SearchArgument As NSD_SEARCH_ARGUMENT_INFO
        Dim ClsTmp_SearchDataArgument As NSD_SEARCH_DATA_NAME_INFO
        Dim ClsTmp_NowSearchData() As NSD_DATA_SearchKeyInfo
        Dim Int32Tmp_SearchDataCount As Integer
        Dim Int32Tmp_GetCount As Integer
        Dim ArrEnumNowGetStyle() As NSD_SEARCH_GET_STYLE
        Dim ObjTmp_ChangeNo As Object
        Dim ObjTmp_FieldValue As Object '一時退避バックアップ
        Dim ClsReflection_FieldInfo As System.Reflection.FieldInfo        '作業リフレクションフィールドインフォ
        Dim ObjTmp_SearchKeyData As Object   'サーチキー


        Const ConstPrv_MyMethodName As String = "Private Function Write_DenpyouFile_OneData(ByRef,String(),Integer) As Boolean"

        Write_DenpyouFile_OneData = False

        BoolTmp_Result = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        BoolTmp_ManagementLock = False

        Try


            ' The management-file index is the slip's first header file number; its FileNo is what
            ' is locked and unlocked, and its search definitions drive slip number lookup.
            Int_ManagementFile = ClsRef_DenpyouDataInfo.Int_HeaderFileNo(0)

            '管理ファイルを開く
            BoolTmp_Result = OpenFile_Management()

            If BoolTmp_Result = False Then
                ' Exit Try still runs the Finally block, which closes whatever was opened; the
                ' result stays False.
                Exit Try
            End If

            For IntLoop_Ptr = 0 To ClsRef_DenpyouDataInfo.Int_HeaderFileNo.Length - 1 Step 1
                '各データファイルを開く
                BoolTmp_Result = OpenFile_DataFile(ClsRef_DenpyouDataInfo.Int_HeaderFileNo(IntLoop_Ptr))
                ' A data file that fails to open stops the write before the lock is taken; Finally
                ' still closes all header files and the management file.
                If BoolTmp_Result = False Then
                    '   失敗した場合は実行しない
                    Exit Try
                End If
            Next

            '管理ファイルをロック
            BoolTmp_Result = Lock_Management(ClsPrv_FileInfo(Int_ManagementFile).FileNo)

            If BoolTmp_Result = False Then
                Exit Try
            End If

            ' This flag tells the Finally block to unlock; it is set only after Lock_Management
            ' succeeds, so a failed lock is never released.
            BoolTmp_ManagementLock = True

            '----------------------------------------------------
            'ヘッダーデータを書き込む
            '----------------------------------------------------
            IntTmp_HeaderLoopCount = ClsRef_DenpyouDataInfo.Cls_HeaerData.Length
            ' A shallow copy is made so that the objects Read_DataFile assigns during the
            ' staleness check go into the copy, not into the caller's header array.
            ArrClsTmp_HeaerData = CType(ClsRef_DenpyouDataInfo.Cls_HeaerData.Clone(), Object())

            If ClsRef_DenpyouDataInfo.Int64_HeaderRecodeNo Is Nothing Then
                ' When no record numbers are given, the array is created with
                ' IntTmp_HeaderLoopCount + 1 zero entries, so every header is treated as new.
                ReDim ClsRef_DenpyouDataInfo.Int64_HeaderRecodeNo(IntTmp_HeaderLoopCount)
            End If


            '比較を行う関係上、旧ID状態をコピー
            ArrLongTmp_HeaderID = Nothing
            ArrLongTmp_HeaderUpdateCount = Nothing
            ' The update-count array matches the record-number array in length; it holds the
            ' stored counts first and later the new counts handed back to the caller.
            ReDim ArrLongTmp_HeaderUpdateCount(ClsRef_DenpyouDataInfo.Int64_HeaderRecodeNo.Length - 1)

            ' Only the first record number decides whether this is an update; if it is non-zero,
            ' every listed header is read and checked.
            If ClsRef_DenpyouDataInfo.Int64_HeaderRecodeNo(0) <> 0 Then
                '読み込みを行って比較チェック
                For IntLoop_Ptr = 0 To ClsRef_DenpyouDataInfo.Int64_HeaderRecodeNo.Length - 1 Step 1
                    ' The stored change count of each header is read into
                    ' ArrLongTmp_HeaderUpdateCount, and ArrLongTmp_HeaderID goes in ByRef to
                    ' receive record IDs used later in the write loop.
                    Read_DataFile(ArrClsTmp_HeaerData(IntLoop_Ptr), _
                                    ArrLongTmp_HeaderUpdateCount(IntLoop_Ptr), _
                                    ClsPrv_FileInfo(ClsRef_DenpyouDataInfo.Int_HeaderFileNo(IntLoop_Ptr)).FileNo, _
                                    ClsRef_DenpyouDataInfo.Int64_HeaderRecodeNo(IntLoop_Ptr), _
                                    ArrLongTmp_HeaderID)

                    '比較(新規データの場合は処理対象外)
                    If ClsRef_DenpyouDataInfo.Int32_HeaderChangeCount(IntLoop_Ptr) <> ArrLongTmp_HeaderUpdateCount(IntLoop_Ptr) Then
                        '比較できない
                        '競合
                        Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CHANGE_DATA)
                        ' A caller's change count that differs from the stored one means the
                        ' record changed since it was read; the write stops with ERR_CHANGE_DATA.
                        Exit Try
                    End If
                Next
            End If

            '新規データだったときは、伝票No管理から読み込む
            If ClsRef_DenpyouDataInfo.Int64_HeaderRecodeNo(0) = 0 Then
                'ステップNo.017   20070111追加
                ManagementClass = New NSD_DATA_ManagementInfo
                'ステップNo.018   20070123追加
                ManagementClass01 = New NSD_DATA_ManagementInfo
                ' The management counter is read, incremented and written back while the
                ' management lock is held, so other lock holders cannot interleave with this
                ' sequence.
                ReadWrite_Management(NSD_FILE_READ_WRITE.FILE_READ, _
                                     ClsPrv_FileInfo(Int_ManagementFile).FileNo, _
                                     NSD_FILE_STATE.STATE_SERVER, _
                                     ManagementClass, _
                                     ManagementClass01)
                '伝票No管理ファイルを読み込む

                '新規データだったとき、伝票No管理の読み込みを行う(トランザクションは管理ファイルをロックしてから行う)
                ManagementClass.Int64_NoCount += 1

                ' Slip-number styles not listed below leave the number at 0; the management
                ' counter is still incremented and written back.
                NowDenpyouNo = 0
                Select Case ClsRef_DenpyouDataInfo.Int_DenpyouNoStyle
                    Case NSD_DENPYOU_NO_STYLE.STYLE_NO
                        ' Counter style uses the management counter as is. Example: a stored count
                        ' of 41 becomes 42, written below as "00000042".
                        NowDenpyouNo = ManagementClass.Int64_NoCount
                    Case NSD_DENPYOU_NO_STYLE.STYLE_YM4, NSD_DENPYOU_NO_STYLE.STYLE_YM5, _
                         NSD_DENPYOU_NO_STYLE.STYLE_Year6, NSD_DENPYOU_NO_STYLE.STYLE_Year7
                        'サーチファイルから最大の値を変換
                        Upd_Util = New NSDDate
                        StrVal_YM = Nothing
                        ' The period comes from the named date field of the first header,
                        ' formatted as yyyy/MM/dd; an empty field name or a missing field leaves
                        ' StrVal_YM Nothing, and today's date is used instead.
                        If String.IsNullOrEmpty(ClsRef_DenpyouDataInfo.Str_DenpyouNoStyleYMField) = False Then
                            ClsReflection_FieldInfo = ClsRef_DenpyouDataInfo.Cls_HeaerData(0).GetType().GetField(ClsRef_DenpyouDataInfo.Str_DenpyouNoStyleYMField)
                            'ステップNo.019   20070111追加
                            If (ClsReflection_FieldInfo Is Nothing) = False Then
                                'フィールドの内容を取得
                                StrVal_YM = Upd_Util.GetDay_DateFormat("yyyy/MM/dd", CDate(ClsReflection_FieldInfo.GetValue(ClsRef_DenpyouDataInfo.Cls_HeaerData(0))))
                            End If
                        End If

                        ' YMSize is the digit count of the running sequence, and YearSize is the
                        ' prefix length taken from the date: 4 (two-digit year and month) for
                        ' YM4/YM5, 2 (year only) for Year6/Year7.
                        IntTmp_YMSize = 4
                        IntTmp_YearSize = 4
                        Select Case ClsRef_DenpyouDataInfo.Int_DenpyouNoStyle
                            Case NSD_DENPYOU_NO_STYLE.STYLE_YM4
                                IntTmp_YMSize = 4
                            Case NSD_DENPYOU_NO_STYLE.STYLE_YM5
                                IntTmp_YMSize = 5
                            Case NSD_DENPYOU_NO_STYLE.STYLE_Year6
                                IntTmp_YMSize = 6
                                IntTmp_YearSize = 2
                            Case NSD_DENPYOU_NO_STYLE.STYLE_Year7
                                IntTmp_YMSize = 7
                                IntTmp_YearSize = 2
                        End Select

                        'ステップNo.020   20070111追加
                        Try
                            If String.IsNullOrEmpty(StrVal_YM) = True Then
                                ' The date is normalised to yyyyMMdd, so the Substring below
                                ' starting at index 2 skips the century digits.
                                StrVal_YM = Upd_Util.DateFormat(Now(), "yyyyMMdd")
                            Else
                                StrVal_YM = Upd_Util.DateFormat(StrVal_YM, "yyyyMMdd")
                            End If

                            ' The period prefix is padded with 9s to length YMSize+4. Example for
                            ' YM4: "YYMM" becomes "YYMM9999", the highest possible number for that
                            ' period and so the search ceiling. Formatting errors are caught here
                            ' and the method goes on with whatever StrVal_YM holds.
                            StrVal_YM = StrVal_YM.Substring(2, IntTmp_YearSize).PadRight(IntTmp_YMSize + 4, "9"c)
                        Catch ex As Exception
                        Finally
                            If Upd_Util Is Nothing = False Then
                                Upd_Util = Nothing
                            End If
                        End Try

                        ' A two-character "00" is placed in front of every search key built below.
                        StrVal_ChangeNo = Convert.ToString(0).PadLeft(2, "0"c)

                        'データファイルからの取り込み(編集用)
                        '*****************
                        'サーチ内容の設定は、SearchInfoから参照してから
                        'FileInfoから参照するようにすること必要
                        'サーチNo.0固定で、
                        '-----------------------------------------------------
                        IntLoop_Search = 0
                        With ClsPrv_FileInfo(Int_ManagementFile)
                            ' Each unique field of the management file's entry starts one search,
                            ' so a later field's hit can replace the value found by an earlier
                            ' one.
                            For IntLoop_Ptr = 0 To .UniqueDataFieldInfo.UniqueInfoCount - 1 Step 1
                                IntLoop_Ptr01 = .UniqueDataFieldInfo(IntLoop_Ptr).SearchDataNameNo
                                '管理ファイル内でユニークとなるフィールドの項目数を取得
                                ClsTmp_SearchDataArgument = ClsPrv_FileInfo(Int_ManagementFile).SearchInfo(IntLoop_Ptr01)

                                'サーチキーのセット
                                'サーチキークラスの作成
                                '   管理ファイルのサーチデータに必要
                                Int32Tmp_SearchDataCount = .SearchInfo(IntLoop_Ptr01).FieldNames.Length
                                ClsTmp_SearchKey = New NSD_SEARCH_KEY_FIELDS_INFO
                                ' One key item is made per field of this search definition, and
                                ' every item gets the same "00" + ceiling value.
                                ReDim ClsTmp_SearchKey.Item(Int32Tmp_SearchDataCount - 1)
                                For IntLoop_Search = 0 To Int32Tmp_SearchDataCount - 1 Step 1
                                    ClsTmp_SearchKey.Item(IntLoop_Search) = New NSD_SEARCH_KEY_FIELD_INFO
                                    With ClsTmp_SearchKey.Item(IntLoop_Search)
                                        .FieldName = CStr(ClsPrv_FileInfo(Int_ManagementFile).SearchInfo(IntLoop_Ptr01).FieldNames(IntLoop_Search).Clone())
                                        ReDim .SearchData(0)
                                        .SearchData(0) = StrVal_ChangeNo & StrVal_YM
                                    End With
                                Next

                                '   サーチキーに値の設定が失敗したときは、サーチを行わない
                                ObjTmp_SearchKeyData = SetDataClassSearchKeyData(ClsPrv_FileInfo(Int_ManagementFile), _
                                                                              ClsTmp_SearchKey)

                                '引数情報の作成
                                ClsTmp_SearchArgument = New NSD_SEARCH_ARGUMENT_INFO
                                ' The argument info is built from the management file entry, this
                                ' search definition index and the key object made above.
                                ClsTmp_SearchArgument = GetArgumentInfo(ClsPrv_FileInfo(Int_ManagementFile), _
                                                                       IntLoop_Ptr01, _
                                                                       0, _
                                                                       ObjTmp_SearchKeyData, _
                                                                       ClsTmp_SearchDataArgument, _
                                                                       Nothing, _
                                                                       -1)

                                Int32Tmp_GetCount = 1
                                ClsTmp_NowSearchData = Nothing

                                'ゲットタイプをすべて相当にする
                                ReDim ArrEnumNowGetStyle(Int32Tmp_SearchDataCount - 1)
                                For IntLoop_Search = 0 To ArrEnumNowGetStyle.Length - 1
                                    ' Every key field is searched with GET_LT_EQUAL and a count of
                                    ' 1, so the lookup asks for the one entry at or below the
                                    ' ceiling value.
                                    ArrEnumNowGetStyle(IntLoop_Search) = NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                Next

                                'サーチデータから挿入
                                BoolTmp_SearchData = GetInputSearchKeyData(ClsTmp_SearchArgument, _
                                                                           ArrEnumNowGetStyle, _
                                                                           ClsTmp_SearchDataArgument, _
                                                                           IntLoop_Ptr01, _
                                                                           ClsTmp_NowSearchData, _
                                                                           Int32Tmp_GetCount, _
                                                                           NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL, _
                                                                           False)
                                If BoolTmp_SearchData = True Then
                                    If ClsTmp_NowSearchData IsNot Nothing Then
                                        ' A hit is used only when it begins with the current
                                        ' period prefix; a number from an earlier period is
                                        ' ignored, and the 9s ceiling then wraps to 1 below.
                                        If ClsTmp_NowSearchData(0).Obj_DispData(0).ToString().StartsWith(StrVal_YM.Substring(0, IntTmp_YearSize)) = True Then
                                            StrVal_YM = CType(ClsTmp_NowSearchData(0).Obj_DispData(0), String)
                                        End If
                                    End If
                                End If
                            Next
                        End With
                        '-----------------------------------------------------
                        NowDenpyouNo = CType(StrVal_YM.Substring(IntTmp_YearSize, IntTmp_YMSize), Long)

                        NowDenpyouNo += 1

                        ' A sequence that reaches 10^YMSize wraps to 1. This is also how the first
                        ' number of a period arises: with no hit the ceiling "9999" becomes 10000,
                        ' which wraps to 1, giving YYMM0001.
                        If NowDenpyouNo >= (10 ^ IntTmp_YMSize) Then
                            NowDenpyouNo = 1
                        End If

                        ' The numeric prefix is shifted left by YMSize digits and added. Example
                        ' for Year6: prefix YY and sequence 5 give YY × 10^6 + 5.
                        NowDenpyouNo = NowDenpyouNo + (Convert.ToInt64(StrVal_YM.Substring(0, IntTmp_YearSize)) * (10 ^ IntTmp_YMSize))

                        '伝票Noの格納
                End Select

                'ステップNo.021   20070111追加
                Call ReadWrite_Management(NSD_FILE_READ_WRITE.FILE_WRITE, _
                                        ClsPrv_FileInfo(Int_ManagementFile).FileNo, _
                                        NSD_FILE_STATE.STATE_SERVER, _
                                        ManagementClass, _
                                        ManagementClass01)

                '伝票Noからの設定
                StrVal_ChangeNo = NowDenpyouNo.ToString()

                Select Case ClsRef_DenpyouDataInfo.Int_DenpyouNoStyle
                    Case NSD_DENPYOU_NO_STYLE.STYLE_NO
                        ' Only counter-style numbers are zero-padded to 8 digits; date-based
                        ' numbers keep their own digit count.
                        StrVal_ChangeNo = NowDenpyouNo.ToString().PadLeft(8, "0"c)
                End Select

                ' The slip number is stored only in the first header object's named number field;
                ' a missing field leaves the header without a number and the write goes on.
                Cls_ClassTypeNowRec = ClsRef_DenpyouDataInfo.Cls_HeaerData(0).GetType().GetField(ClsRef_DenpyouDataInfo.Str_DenpyouNoField)

                If (Cls_ClassTypeNowRec Is Nothing) = False Then
                    'フィールドの内容を取得
                    ObjTmp_ChangeNo = StrVal_ChangeNo
                    ' The value returned by GetValue_SettingFieldValue, not the string itself, is
                    ' stored in the field; ObjTmp_ChangeNo is read back into StrVal_ChangeNo afterwards.
                    ObjTmp_FieldValue = GetValue_SettingFieldValue(Cls_ClassTypeNowRec, ObjTmp_ChangeNo)
                    StrVal_ChangeNo = CType(ObjTmp_ChangeNo, String)
                    ' The converted value is set into the caller's first header object, so the
                    ' caller sees the new slip number after the call.
                    Cls_ClassTypeNowRec.SetValue(ClsRef_DenpyouDataInfo.Cls_HeaerData(0), (ObjTmp_FieldValue))
                End If
                '変更を行う(NowDenpyouNoもStringに変換するべき)
            End If

            '-----------------------------------------------------
            '書き込み処理を行う
            '新規データだったときは、伝票No管理から読み込む
            '   伝票Noが設定された状態で行う
            ReDim ArrCyribexDataType(1)
            ArrCyribexDataType(0) = NSD_DATA_USE_KIND.USE_UNKNOWN
            ArrCyribexDataType(1) = NSD_DATA_USE_KIND.USE_UNKNOWN

            ' Headers are written in array order; Int_HeaderFileNo and Int64_HeaderRecodeNo are
            ' indexed with the same counter, so both need at least as many entries as
            ' Cls_HeaerData.
            For CountLoop = 0 To ClsRef_DenpyouDataInfo.Cls_HeaerData.Length - 1
                ' The record data to write is built from the caller's header object, its file
                ' entry and the data type number.
                ArrClsTmp_Write = Write_CleateWriteData(ClsRef_DenpyouDataInfo.Cls_HeaerData(CountLoop), _
                                                        ClsPrv_FileInfo(ClsRef_DenpyouDataInfo.Int_HeaderFileNo(CountLoop)), _
                                                        IntVal_DataTypeNo)

                '複数書き込みの場合は、一番最初で入れたNoを他でも使う
                If ArrLongTmp_HeaderID IsNot Nothing Then
                    For IntLoop_Ptr01 = 0 To ArrClsTmp_Write.Length - 1 Step 1
                        ArrClsTmp_Write(IntLoop_Ptr01).Cls_DataRecodeInfo.Int64_ID = ArrLongTmp_HeaderID(CountLoop)
                    Next
                End If

                ' Only existing records get a new change count, which is the caller's count plus
                ' one; new records keep the count Write_CleateWriteData produced.
                If ClsRef_DenpyouDataInfo.Int64_HeaderRecodeNo(CountLoop) <> 0 Then
                    '   書き込みを行うデータ数分数字を上げる
                    ArrLongTmp_HeaderUpdateCount(CountLoop) = ClsRef_DenpyouDataInfo.Int32_HeaderChangeCount(CountLoop) + 1

                    '桁溢れチェック
                    If ArrLongTmp_HeaderUpdateCount(CountLoop) = Int32.MaxValue Then
                        ArrLongTmp_HeaderUpdateCount(CountLoop) = 1
                    End If

                    For IntLoop_Ptr01 = 0 To ArrClsTmp_Write.Length - 1 Step 1
                        ArrClsTmp_Write(IntLoop_Ptr01).Cls_DataRecodeInfo.Int32_ChangeCount = ArrLongTmp_HeaderUpdateCount(CountLoop)
                    Next
                End If

                ' The record number goes in by position; after a successful write the same element
                ' goes to AddOneSearchInfoData, so linking and search indexing follow each
                ' header's write.
                If Write_OneDataFile(ArrClsTmp_Write, _
                                     ClsPrv_FileInfo(ClsRef_DenpyouDataInfo.Int_HeaderFileNo(CountLoop)), _
                                     ArrCyribexDataType, _
                                     ClsRef_DenpyouDataInfo.Int64_HeaderRecodeNo(CountLoop)) = True Then
                    '接続処理を行う
                    BoolTmp_Management = ConnectionData(ClsPrv_FileInfo(ClsRef_DenpyouDataInfo.Int_HeaderFileNo(CountLoop)), _
                                                        ArrClsTmp_Write, _
                                                        ClsRef_DenpyouDataInfo.Cls_HeaerData(CountLoop), _
                                                        IntVal_DataTypeNo)
                    ' A failed link or search update ends the write with False; headers written in
                    ' earlier passes of this loop stay written.
                    If BoolTmp_Management = False Then
                        Exit Try
                    End If

                    'サーチ処理を行う
                    BoolTmp_Management = AddOneSearchInfoData(ClsPrv_FileInfo(ClsRef_DenpyouDataInfo.Int_HeaderFileNo(CountLoop)), _
                                                              ClsRef_DenpyouDataInfo.Cls_HeaerData(CountLoop), _
                                                              ClsRef_DenpyouDataInfo.Int64_HeaderRecodeNo(CountLoop))
                    If BoolTmp_Management = False Then
                        Exit Try
                    End If

                Else
                    Exit Try
                End If
            Next

            ' The new change counts replace the caller's array, so the next update of this slip
            ' must pass these values to pass the staleness check.
            ClsRef_DenpyouDataInfo.Int32_HeaderChangeCount = ArrLongTmp_HeaderUpdateCount

            Write_DenpyouFile_OneData = True

            Exit Try
        Catch ex As Exception
            'ステップNo.022   20070111追加
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_WRITE_DENPYOUFILE_ONEDATA)
        Finally
            ' Unlocking happens only when the lock was taken; then every header data file and the
            ' management file are closed whatever the outcome.
            If BoolTmp_ManagementLock Then
                Call UnLock_Management(ClsPrv_FileInfo(Int_ManagementFile).FileNo)
            End If

            BoolTmp_Result = False

            For IntLoop_Ptr = 0 To ClsRef_DenpyouDataInfo.Int_HeaderFileNo.Length - 1 Step 1
                '各データファイルを閉じる
                Call CloseFile_DataFile(ClsRef_DenpyouDataInfo.Int_HeaderFileNo(IntLoop_Ptr))
            Next

            'ファイルを閉じる
            Call CloseFile_Management()
        End Try

    End Function


End Class

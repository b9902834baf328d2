' Builds search arguments and search keys for NSDDataFile, looks up search definitions by name,
' and reads or rebuilds search entries from data files and search files. GetArgumentInfo turns
' start and end objects into an NSD_SEARCH_ARGUMENT_INFO. It assembles the keys field by field
' from one search definition of an NSD_DataFileInfo. ReadAllSearchInfo walks the data files, joins
' each record's chunks into one byte array, decodes it into an object and passes it to
' AddOneSearchInfoData, which writes to a search file or replaces the record's entry in an
' in-memory list. The search-file readers open the search files first and close them in Finally.
' Each method here resets the error number to ERR_SUCCESS on entry and sets its own error code
' when it catches an exception, so callers must check that number as well as the returned value.
Option Explicit On

Imports DenpyouPrint.NSDDataFile.NSD_DataFileInfo
Imports DenpyouPrint.NSDDataFile.NSD_SEARCH_DATA_NAME_INFO
Imports DenpyouPrint.NSDDataFile.NSD_SEARCH_DATA_INFO

Partial Public Class NSDDataFile
    Implements IDisposable

    '---------------------------------------------------------------------------
    'クラス内変数
    '---------------------------------------------------------------------------
    'ファイル情報

#Region "検索系"
    'データ検索用所得
    Public Function GetArgumentInfo(ByVal ClsVal_FileInfo As NSD_DataFileInfo, _
                                    ByVal IntVal_SearchInfoNo As Integer, _
                                    Optional ByVal Int64Val_RecodeNo As Int64 = 0, _
                                    Optional ByVal ClsVal_Start As Object = Nothing, _
                                    Optional ByVal ClsVal_SearchDataNameInfo As NSD_SEARCH_DATA_NAME_INFO = Nothing, _
                                    Optional ByVal ClsVal_End As Object = Nothing, _
                                    Optional ByVal IntVal_UseData As Integer = -1) As NSD_SEARCH_ARGUMENT_INFO
        ' Builds two key slots for the search definition at IntVal_SearchInfoNo: index 0 comes
        ' from ClsVal_Start and index 1 from ClsVal_End. For each field, the start and end values
        ' are looked up by field name, turned into stored and display key fragments, and appended
        ' in field order, so a three-field definition gives keys made of three concatenated
        ' fragments. On any exception the error code is set and the partly filled argument object
        ' is still returned, so the caller has to check the error number rather than the result.
        Dim ClsLoc_ArgInfo As New NSD_SEARCH_ARGUMENT_INFO

        Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            With ClsVal_FileInfo
                ClsLoc_ArgInfo.FileInfo = ClsVal_FileInfo
                With ClsLoc_ArgInfo.FileInfo

                    Dim IntLoc_Col1 As Integer
                    Dim IntLoc_Col2 As Integer

                    Dim Str_GetSearchKey() As String = Nothing
                    Dim StrLoc_GetDispKey() As String = Nothing


                    Dim ClsLoc_StartKey() As NSD_DATA_SearchKeyInfo
                    Try
                        ClsLoc_ArgInfo.SearchInfo = New NSD_SEARCH_DATA_INFO
                        'スタートキーを設定する。
                        ClsLoc_ArgInfo.SearchInfoNo = IntVal_SearchInfoNo

                        ' Both slots are always allocated, even without an end object; slot 1 is
                        ' only published as SearchEndKey when ClsVal_End is given.
                        ReDim ClsLoc_StartKey(1)
                        ReDim Str_GetSearchKey(1)
                        ReDim StrLoc_GetDispKey(1)
                        For IntLoc_Col2 = 0 To ClsLoc_StartKey.Length - 1
                            ClsLoc_StartKey(IntLoc_Col2) = New NSD_DATA_SearchKeyInfo
                            ' Obj_Data and Obj_DispData get one element per field name, so
                            ' FieldNames of length 3 gives indexes 0 to 2, matching the Item array
                            ' sized below.
                            ReDim ClsLoc_StartKey(IntLoc_Col2).Obj_Data(.SearchInfo(IntVal_SearchInfoNo).FieldNames.Length - 1)
                            '検索データの画面表示内容
                            ReDim ClsLoc_StartKey(IntLoc_Col2).Obj_DispData(.SearchInfo(IntVal_SearchInfoNo).FieldNames.Length - 1)
                        Next

                        ' Item first receives the field names. The later loop reads each name from
                        ' it before overwriting that element with the start value, so this copy
                        ' must happen first.
                        ReDim ClsLoc_ArgInfo.SearchInfo.Item(.SearchInfo(IntVal_SearchInfoNo).FieldNames.Length - 1)
                        For IntLoc_Col1 = 0 To ClsLoc_ArgInfo.SearchInfo.Item.Length - 1

                            ClsLoc_ArgInfo.SearchInfo.Item(IntLoc_Col1) = .SearchInfo(IntVal_SearchInfoNo).FieldNames(IntLoc_Col1)

                        Next
                        ' ItemType and SearchDataStyle are copied element by element into new
                        ' arrays, so the argument does not share these arrays with the file's
                        ' definition.
                        ReDim ClsLoc_ArgInfo.SearchInfo.ItemType(.SearchInfo(IntVal_SearchInfoNo).DataInfo.ItemType.Length - 1)
                        For IntLoc_Col1 = 0 To ClsLoc_ArgInfo.SearchInfo.ItemType.Length - 1

                            ClsLoc_ArgInfo.SearchInfo.ItemType(IntLoc_Col1) = .SearchInfo(IntVal_SearchInfoNo).DataInfo.ItemType(IntLoc_Col1)

                        Next
                        ReDim ClsLoc_ArgInfo.SearchInfo.SearchDataStyle(.SearchInfo(IntVal_SearchInfoNo).DataInfo.SearchDataStyle.Length - 1)
                        For IntLoc_Col1 = 0 To ClsLoc_ArgInfo.SearchInfo.SearchDataStyle.Length - 1

                            ClsLoc_ArgInfo.SearchInfo.SearchDataStyle(IntLoc_Col1) = .SearchInfo(IntVal_SearchInfoNo).DataInfo.SearchDataStyle(IntLoc_Col1)

                        Next

                        With ClsLoc_ArgInfo.SearchInfo
                            Dim ClsLoc_ArgData() As Object
                            For IntLoc_Col1 = 0 To .Item.Length - 1
                                ' These settings are the same for every field, so each pass
                                ' reassigns them with the same values; with zero fields they are
                                ' never set.
                                .ComparisonType = ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).DataInfo.ComparisonType
                                .IDSortType = ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).DataInfo.IDSortType
                                Dim ClsLoc_SortType() As NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE = Nothing
                                ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).DataInfo.GetSortType(ClsLoc_SortType)
                                .SetSortType(ClsLoc_SortType)

                                ' ClsLoc_ArgData holds the start value at 0 and the end value at 1
                                ' for the current field, matching the key slot indexes.
                                ReDim ClsLoc_ArgData(ClsLoc_StartKey.Length - 1)

                                ' .Item(IntLoc_Col1) still holds the field name here. Both lookups
                                ' use it, and only after the end value is fetched is it replaced
                                ' by the start value.
                                ClsLoc_ArgData(0) = GetFieldObjectValue(ClsVal_Start, .Item(IntLoc_Col1))
                                If ClsVal_End IsNot Nothing Then
                                    ClsLoc_ArgData(1) = GetFieldObjectValue(ClsVal_End, .Item(IntLoc_Col1))
                                Else
                                    ClsLoc_ArgData(1) = Nothing
                                End If
                                .Item(IntLoc_Col1) = ClsLoc_ArgData(0)

                                'キーごとに空白文字をチェックし、GetSearchKeyDataにデータを展開
                                For IntLoc_Col2 = 0 To ClsLoc_StartKey.Length - 1
                                    ' A Nothing value adds no fragment and leaves that field's
                                    ' Obj_Data and Obj_DispData as Nothing. When ClsVal_End is
                                    ' Nothing, slot 1 therefore ends with Nothing strings.
                                    If ClsLoc_ArgData(IntLoc_Col2) IsNot Nothing Then
                                        '空白データ（デフォルト）が入っていなければ、検索キーに追加する。
                                        Str_GetSearchKey(IntLoc_Col2) &= GetSearchKeyDataAndDispData(IntLoc_Col1, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo), .SearchDataStyle(IntLoc_Col1), ClsLoc_ArgData(IntLoc_Col2), False, IntVal_UseData)
                                        StrLoc_GetDispKey(IntLoc_Col2) &= GetSearchKeyDataAndDispData(IntLoc_Col1, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo), .SearchDataStyle(IntLoc_Col1), ClsLoc_ArgData(IntLoc_Col2), True, -1)
                                        ClsLoc_StartKey(IntLoc_Col2).Obj_Data(IntLoc_Col1) = GetSearchKeyObjectData(IntLoc_Col1, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo), .SearchDataStyle(IntLoc_Col1), ClsLoc_ArgData(IntLoc_Col2), False, -1)
                                        ClsLoc_StartKey(IntLoc_Col2).Obj_DispData(IntLoc_Col1) = GetSearchKeyObjectData(IntLoc_Col1, ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo), .SearchDataStyle(IntLoc_Col1), ClsLoc_ArgData(IntLoc_Col2), True, -1)
                                    End If
                                Next

                            Next
                            ' ID holds the record number passed in, which is 0 by default.
                            .ID = Int64Val_RecodeNo
                        End With

                        For IntLoc_Col2 = 0 To ClsLoc_StartKey.Length - 1
                            'SearchKeyInfo作成


                            With ClsLoc_StartKey(IntLoc_Col2)
                                ' Both slots are marked OK_DATA and carry the same record number;
                                ' the concatenated strings become Str_Data and Str_DispData.
                                .Byte_Delete = NSD_DATA_DELETE.OK_DATA
                                .Int64_RecodeNo = Int64Val_RecodeNo
                                .Str_Data = Str_GetSearchKey(IntLoc_Col2)
                                .Str_DispData = StrLoc_GetDispKey(IntLoc_Col2)
                            End With

                        Next

                        ClsLoc_ArgInfo.SearchStartKey = ClsLoc_StartKey(0)
                        If ClsVal_End IsNot Nothing Then
                            ClsLoc_ArgInfo.SearchEndKey = ClsLoc_StartKey(1)
                        End If

                        'サーチ情報名称から、インデックス取得
                        If ClsVal_SearchDataNameInfo IsNot Nothing Then
                            ' The name lookup overrides the number set at the start, but the keys
                            ' above were built from IntVal_SearchInfoNo. If the name is not found,
                            ' SearchInfoNo becomes -1.
                            ClsLoc_ArgInfo.SearchInfoNo = GetSearchNameIndexNo(ClsVal_SearchDataNameInfo, ClsVal_FileInfo)
                        End If

                    Catch ex As Exception
                        Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_ARGUMENT_INFO)
                    Finally


                    End Try

                End With
            End With

        Catch ex As Exception
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_ARGUMENT_INFO)
        Finally

        End Try

        Return ClsLoc_ArgInfo
    End Function
    '選択したサーチインデックスNOを、サーチキー名から取得
    Public Function GetSearchNameIndexNo(ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO,
                                         ByVal ClsVal_FileInfo As NSD_DataFileInfo) As Integer
        ' A Nothing argument returns -1 with the error code left at ERR_SUCCESS. Otherwise the
        ' string overload decides both the result and the error code.
        Dim IntLoc_No As Integer = -1
        Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            If ClsVal_SearchInfo Is Nothing = False Then
                IntLoc_No = GetSearchNameIndexNo(ClsVal_SearchInfo.Name, ClsVal_FileInfo)
            End If
        Catch ex As Exception
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_INDEX_NO)
        Finally

        End Try
        Return IntLoc_No
    End Function
    '選択したサーチインデックスNOを、サーチキー名から取得
    Public Function GetSearchNameIndexNo(ByVal StrVal_SearchKeyName As String, _
                                         ByVal ClsVal_FileInfo As NSD_DataFileInfo) As Integer

        ' Scans the definitions in order and stops at the first name that compares equal, so
        ' duplicate names resolve to the lowest index. No match returns -1. A Nothing SearchInfo
        ' array throws, sets ERR_GET_INDEX_NO and also returns -1.
        Dim IntLoc_No As Integer = -1
        Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            Dim IntLoc_Col As Integer

            For IntLoc_Col = 0 To ClsVal_FileInfo.SearchInfo.Length - 1

                If ClsVal_FileInfo.SearchInfo(IntLoc_Col).Name = StrVal_SearchKeyName Then
                    IntLoc_No = IntLoc_Col
                    Exit For
                End If

            Next

        Catch ex As Exception
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_INDEX_NO)
        Finally

        End Try
        Return IntLoc_No
    End Function
    '文字データ作成
    Public Function GetSettingSearchDataStyle(ByVal IntVal_SearchDataStyle As NSD_SEARCH_DATA_STYLE) As String
        Dim StrLoc_Style As String = Nothing

        Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try


                ' Returns the enum's underlying integer as decimal text, so a member whose value
                ' is 2 gives "2"; the result stays Nothing only if the conversion throws.
                StrLoc_Style = CInt(IntVal_SearchDataStyle).ToString

            
        Catch ex As Exception
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_SEARCH_DATA_STYLE)
        Finally

        End Try
        Return StrLoc_Style
    End Function
    '---------------------------------------------------------------------------------
    '　メモリに読み込んである検索情報から検索用情報クラスを使って検索を行う  
    '　（現在未に使用の為内容が動作するか未確認)
    '---------------------------------------------------------------------------------
    '内容:すべての検索データをメモリに読み込む
    '引数:なし
    '戻値:成否 True：すべて成功 False：失敗有り
    '---------------------------------------------------------------------------------
    Public Function ReadAllSearchInfo() As Boolean
        ' Returns True only after every eligible file has been walked. A failed decode or add
        ' stops at once and returns False, while a record that Read_OneDataFile reports as not
        ' read is just skipped.
        Dim BoolLoc_Ret As Boolean
        Dim BoolLoc_End As Boolean

        Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        BoolLoc_Ret = False

        Try
            Dim IntLoc_Col1 As Integer
            Dim ClsLoc_MgrInfo As NSD_DATA_ManagementInfo
            Dim IntLoc_ReadDataNo As Long
            Dim ClsLoc_ReadData() As NSD_DATA_DataInfo 'ファイルからの読み込みデータ格納用
            Dim ByteLoc_Data() As Byte
            Dim ClsLoc_MgrInfo_Delete As NSD_DATA_ManagementInfo
            Dim Obj_ReadData As Object 'データ情報クラスから分割取得する
            Dim IntLoc_Col2 As Long

            ' A file is skipped when its slot is Nothing, when it is the management or
            ' client-management file, or when it has no search definitions.
            For IntLoc_Col1 = 0 To ClsPrv_FileInfo.Length - 1

                If ClsPrv_FileInfo(IntLoc_Col1) Is Nothing Then Continue For
                With ClsPrv_FileInfo(IntLoc_Col1)
                    Select Case .FileNo
                        Case NSD_FILE_NO.File_Management, NSD_FILE_NO.File_ClientManagement
                            Continue For
                        Case Else
                    End Select
                    'マスタ以外で珠検索か？（出ないとエラー）
                    If .SearchInfo Is Nothing Then Continue For

                    '読み込み用マネージメントテーブル確保
                    ClsLoc_MgrInfo = New NSD_DATA_ManagementInfo
                    ClsLoc_MgrInfo_Delete = New NSD_DATA_ManagementInfo()

                    'ターゲットのマネージメントテーブル参照（検索情報数入ってる）
                    Call ReadWrite_Management(NSD_FILE_READ_WRITE.FILE_READ, .FileNo, _
                                              NSD_FILE_STATE.STATE_SERVER, _
                                              ClsLoc_MgrInfo, _
                                              ClsLoc_MgrInfo_Delete)
                    'データファイルオープン
                    Call OpenFile_DataFile(.FileNo)

                    ByteLoc_Data = Nothing

                    'データファイルからデータの検索回数分繰り返し
                    '　検索情報とマスタ情報は１件のデータに対して１件の検索情報といった感じ
                    For IntLoc_Col2 = 0 To ClsLoc_MgrInfo.Int64_NativeDataCount - 1

                        '読み込み開始番号作成
                        IntLoc_ReadDataNo = IntLoc_Col2 + 1

                        'データ読み込み(99％問題なしで読み込み）
                        ClsLoc_ReadData = Nothing '読み込み用バッファクリア
                        BoolLoc_End = Read_OneDataFile(ClsLoc_ReadData, _
                                                       Nothing, _
                                                       ClsPrv_FileInfo(IntLoc_Col1), _
                                                       IntLoc_ReadDataNo, _
                                                       NSD_MASTER_READ_STYLE.OK_ONLY, _
                                                       NSD_MASTERDATA_DELETE_STYLE.OK_DATA)

                        ' Only records read as OK data under OK_ONLY reach the conversion; a False
                        ' return moves on to the next record number.
                        If BoolLoc_End = True Then
                            ' The chunks are joined into one byte array before decoding, because
                            ' GetRead_ClassData receives the whole record at once.
                            Call ConvertClsDataInfoToByte(ClsLoc_ReadData, ByteLoc_Data)

                            'データ情報クラスに格納
                            Obj_ReadData = Nothing
                            ' Either failure leaves BoolLoc_Ret False and returns immediately, so
                            ' later records and files are not processed.
                            If GetRead_ClassData(ByteLoc_Data, ClsPrv_FileInfo(IntLoc_Col1), Obj_ReadData, 0) = False Then Exit Function

                            If AddOneSearchInfoData(ClsPrv_FileInfo(IntLoc_Col1), Obj_ReadData, IntLoc_ReadDataNo) = False Then

                                Exit Function
                            End If

                        End If


                    Next

                End With

            Next
            ' Reached only when no decode or add stopped the walk early.
            BoolLoc_Ret = True


        Catch ex As Exception
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_ALL_SEARCH_INFO)
        Finally

        End Try
        Return BoolLoc_Ret
    End Function
    '---------------------------------------------------------------------------------
    '内容:単独のデータをサーチテーブルに追加する
    '引数:クラスデータ、レコード番号
    '戻値:成否 True：成功 False：失敗
    '---------------------------------------------------------------------------------
    Private Function AddOneSearchInfoData(ByVal ClsVal_FileInfo As NSD_DataFileInfo, _
                                          ByVal ClsVal_Obj As Object, _
                                          ByVal Int64Val_RecodeNo As Int64) As Boolean
        ' Adds or replaces one record's entries in every search definition of the file. A
        ' file-backed search delegates the whole job to AddFileOneSearchInfoData with -1. A memory
        ' search gets one new NSD_SEARCH_DATA_INFO per definition, holding the record's field
        ' values, the sort settings and the record number as ID.
        Dim BoolLoc_Ret As Boolean

        Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        BoolLoc_Ret = False

        Try
            Dim IntLoc_SearchKeyCol As Integer
            Dim IntLoc_FieldCol As Integer


            'ファイル・もしくはメモリーの判定
            If ClsVal_FileInfo.IsMemorySearch = False Then
                'ファイル操作
                'ファイル
                If AddFileOneSearchInfoData(ClsVal_FileInfo, ClsVal_Obj, Int64Val_RecodeNo, -1) = False Then Exit Function
            Else
                With ClsVal_FileInfo
                    Dim ClsLoc_Search As NSD_SEARCH_DATA_INFO
                    Dim ClsLoc_SortType() As NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE

                    '検索情報数分繰り返し
                    For IntLoc_SearchKeyCol = 0 To .SearchInfo.Length - 1 '検索情報数分繰り返し

                        'データ情報クラス確保
                        ClsLoc_Search = New NSD_SEARCH_DATA_INFO

                        'サーチする項目数に確保
                        ReDim ClsLoc_Search.Item(.SearchInfo(IntLoc_SearchKeyCol).FieldNames.Length - 1)

                        'サーチキーのフィールドを代入
                        For IntLoc_FieldCol = 0 _
                           To ClsLoc_Search.Item.Length - 1

                            ' Item is loaded with field names first, because the next loop uses
                            ' each name to fetch the value and then overwrites it in place.
                            ClsLoc_Search.Item(IntLoc_FieldCol) = .SearchInfo(IntLoc_SearchKeyCol).FieldNames(IntLoc_FieldCol)

                        Next

                        With ClsLoc_Search

                            Dim ValueField As Object

                            '項目数分繰り返し(キー１、キー２、キー３、キー４・・　と続く）
                            For IntLoc_FieldCol = 0 _
                            To ClsLoc_Search.Item.Length - 1

                                ValueField = GetFieldObjectValue(ClsVal_Obj, .Item(IntLoc_FieldCol))

                                .ComparisonType = ClsVal_FileInfo.SearchInfo(IntLoc_SearchKeyCol).DataInfo.ComparisonType
                                .IDSortType = ClsVal_FileInfo.SearchInfo(IntLoc_SearchKeyCol).DataInfo.IDSortType
                                ClsLoc_SortType = Nothing
                                ClsVal_FileInfo.SearchInfo(IntLoc_SearchKeyCol).DataInfo.GetSortType(ClsLoc_SortType)
                                .SetSortType(ClsLoc_SortType)

                                '各項目の値を取得し、代入する（項目の一個毎に処理）
                                .Item(IntLoc_FieldCol) = ValueField

                            Next

                            .ID = Int64Val_RecodeNo

                        End With

                        ' SearchInfo(i).Index chooses which in-memory list receives the entry, so
                        ' definition order and list order need not match.
                        With .SearchDataList(.SearchInfo(IntLoc_SearchKeyCol).Index)

                            Dim IntLoc_Ret As Integer

                            ' データ検索
                            IntLoc_Ret = .IndexOfValue(Int64Val_RecodeNo)
                            ' Entries are stored as (search data, record number) pairs. Removing
                            ' the entry found for this record number before adding makes a re-add
                            ' replace the old key instead of leaving a stale one beside it.
                            If IntLoc_Ret <> -1 Then
                                ' 見つかった場合

                                ' データ削除
                                .RemoveAt(IntLoc_Ret)

                            End If

                            ' データ追加
                            .Add(ClsLoc_Search, Int64Val_RecodeNo)

                        End With

                    Next

                End With

            End If

            BoolLoc_Ret = True
        Catch ex As Exception
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_ADD_ONE_SEARCH_INFO_DATA)
        Finally

        End Try
        Return BoolLoc_Ret
    End Function

    '---------------------------------------------------------------------------------
    '内容:取得した複数のデータクラスをひとまとめにする（マスタ用）
    '引数:元データ
    '戻値:成否 True：成功 False：失敗
    '---------------------------------------------------------------------------------
    Private Function ConvertClsDataInfoToByte(ByVal ClsVal_ReadData() As NSD_DATA_DataInfo, _
                                              ByRef ByteRef_Data() As Byte) As Boolean

        ' Joins the chunks of one record into a single byte array sized by the first chunk's
        ' Int32_AllDataSize. Each chunk contributes its first Int32_MyDataSize bytes at the
        ' running offset: a total of 300 split 128, 128 and 44 lands at offsets 0, 128 and 256. An
        ' empty or Nothing input, or chunk sizes that overrun the total, throw and return False,
        ' possibly after ByteRef_Data was already resized.
        Dim BoolLoc_Ret As Boolean

        Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        BoolLoc_Ret = False

        Try
            Dim IntLoc_Col1 As Integer
            Dim IntLoc_Write As Integer

            ReDim ByteRef_Data(ClsVal_ReadData(0).Cls_DataRecodeInfo.Int32_AllDataSize - 1)


            IntLoc_Write = 0
            With ClsVal_ReadData
                For IntLoc_Col1 = 0 To ClsVal_ReadData.Length - 1
                    With ClsVal_ReadData(IntLoc_Col1)

                        ' Copying always starts at index 0 of each chunk's Byte_Data, so any bytes
                        ' past Int32_MyDataSize in a chunk are left out.
                        Array.Copy(.Byte_Data, 0, ByteRef_Data, IntLoc_Write, .Cls_DataRecodeInfo.Int32_MyDataSize)
                        IntLoc_Write += .Cls_DataRecodeInfo.Int32_MyDataSize

                    End With
                Next
            End With
            BoolLoc_Ret = True

        Catch ex As Exception
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CONVERT_CLS_DATA_INFO_TO_BYTE)
        Finally

        End Try
        Return BoolLoc_Ret
    End Function
    Private Function ConvertClsSearchDataInfoToByte(ByVal ClsVal_ReadData() As NSD_DATA_SearchDataInfo, _
                                              ByRef ByteRef_Data() As Byte) As Boolean

        ' Applies the same joining rule as ConvertClsDataInfoToByte to search-data chunks: the
        ' total length comes from the first chunk, then each chunk's Int32_MyDataSize bytes are
        ' appended in array order.
        Dim BoolLoc_Ret As Boolean

        Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        BoolLoc_Ret = False

        Try
            Dim IntLoc_Col1 As Integer
            Dim IntLoc_Write As Integer

            ReDim ByteRef_Data(ClsVal_ReadData(0).Cls_DataRecodeInfo.Int32_AllDataSize - 1)


            IntLoc_Write = 0
            With ClsVal_ReadData
                For IntLoc_Col1 = 0 To ClsVal_ReadData.Length - 1
                    With ClsVal_ReadData(IntLoc_Col1)

                        Array.Copy(.Byte_Data, 0, ByteRef_Data, IntLoc_Write, .Cls_DataRecodeInfo.Int32_MyDataSize)
                        IntLoc_Write += .Cls_DataRecodeInfo.Int32_MyDataSize

                    End With
                Next
            End With
            BoolLoc_Ret = True

        Catch ex As Exception
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CONVERT_CLS_SEARCH_DATA_INFO_TO_BYTE)
        Finally

        End Try
        Return BoolLoc_Ret
    End Function
    Public Function GetSeachRecodeMaxCount(ByVal ClsVal_FileInfo As NSD_DataFileInfo,
                                           ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO,
                                           ByVal IntVal_SearchInfoNo As Integer) As Integer
        ' Search management records are 1-based, so search definition 0 is read from management
        ' record 1. The Int64 count is narrowed with CInt, which throws above Int32.MaxValue; that
        ' case returns 0 with ERR_GET_SEACH_RECODE_MAX_COUNT.
        Dim IntLoc_RecodeCount As Integer = 0 'レコード数

        Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            Dim ClsLoc_SearchMgrInfo As NSD_DATA_SearchManagementInfo

            ClsLoc_SearchMgrInfo = New NSD_DATA_SearchManagementInfo


            '検索情報のファイルオープン
            Call OpenSearchFileAll(ClsVal_FileInfo, ClsVal_SearchInfo)

            'マネージメント情報から情報数を取得
            Call ReadWrite_SearchManagement(NSD_FILE_READ_WRITE.FILE_READ, _
                                            ClsVal_FileInfo.SearchManagementFileNo, _
                                            IntVal_SearchInfoNo + 1, _
                                            ClsLoc_SearchMgrInfo)

            IntLoc_RecodeCount = CInt(ClsLoc_SearchMgrInfo.Int64_SearchManagementRecodeCount)
        Catch ex As Exception
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_SEACH_RECODE_MAX_COUNT)
        Finally
            ' Closing runs in Finally, so it happens even when opening the search files or reading
            ' the management record failed.
            Call CloseSearchFileAll(ClsVal_FileInfo)
        End Try

        Return IntLoc_RecodeCount

    End Function

    Public Function GetSearchRecode(ByVal ClsVal_FileInfo As NSD_DataFileInfo, _
                                    ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO, _
                                    ByVal IntVal_RecodeNo As Long, _
                                    ByRef ClsRef_SearchRecodeInfo As NSD_DATA_SearchRecodeInfo) As Boolean

        ' Opens the search files, lets ReadSearchRecodeTable fill ClsRef_SearchRecodeInfo for the
        ' given record number, and closes the files in Finally. True means only that no exception
        ' escaped this method.
        Dim BoolLoc_Ret As Boolean

        BoolLoc_Ret = False

        Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try

            '検索情報のファイルオープン
            Call OpenSearchFileAll(ClsVal_FileInfo, ClsVal_SearchInfo)
            '検索情報テーブルからの読み込み
            Call ReadSearchRecodeTable(ClsVal_FileInfo, IntVal_RecodeNo, ClsRef_SearchRecodeInfo)

            BoolLoc_Ret = True

        Catch ex As Exception
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_SEARCH_RECODE)
        Finally
            Call CloseSearchFileAll(ClsVal_FileInfo)

        End Try
        Return BoolLoc_Ret
    End Function

    '---------------------------------------------------------------------------------
    '内容:検索用キー情報テーブルを読み込んでマスタレコード情報から検索キーを取得
    '       レコードナンバーの検索キーレコードをオープン（マッチテーブル利用時）
    '引数:ファイル情報、検索情報名称、検索情報インデックス(データを参照する時のロケータ)
    '　　　　マスタレコードナンバー、検索キーレコード情報クラス
    '戻値:成否 True：成功 False：失敗 
    '---------------------------------------------------------------------------------
    Public Function GetSearchKeyToDataRecodeNo(ByVal ClsVal_FileInfo As NSD_DataFileInfo, _
                                               ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO, _
                                               ByVal IntVal_SearchInfoNo As Integer, _
                                               ByVal IntVal_RecodeNo As Long, _
                                               ByRef ClsRef_SearchKey As NSD_DATA_SearchKeyInfo) As Boolean

        ' Unlike GetSearchKeyData, the record number given here is a data record number;
        ' ReadSearchMirrorTable maps it to a search record number before the key table is read.
        ' The result is True only when ReadSearchKeyTable returns True. Reading DataInfo from a
        ' Nothing ClsVal_SearchInfo throws, which is caught as
        ' ERR_GET_SEARCH_KEY_TO_DATA_RECODE_NO.
        Dim IntLoc_SearchRecodeNo As Long
        Dim BoolLoc_Ret As Boolean


        '初期化
        BoolLoc_Ret = False

        Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try

            '検索情報のファイルオープン
            Call OpenSearchFileAll(ClsVal_FileInfo, ClsVal_SearchInfo)

            'マッチング用レコードナンバー取得
            IntLoc_SearchRecodeNo = ReadSearchMirrorTable(ClsVal_FileInfo, IntVal_RecodeNo)

            'キーのインデックス、キーが検索データテーブルに入っているので、存在するか確認~
            If ReadSearchKeyTable(ClsVal_FileInfo, _
                                   ClsVal_SearchInfo.DataInfo, _
                                   IntVal_SearchInfoNo, _
                                   IntLoc_SearchRecodeNo, _
                                   ClsRef_SearchKey, True _
                                   ) Then
                BoolLoc_Ret = True
            End If

        Catch ex As Exception
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_SEARCH_KEY_TO_DATA_RECODE_NO)
        Finally
            Call CloseSearchFileAll(ClsVal_FileInfo)

        End Try

        Return BoolLoc_Ret

    End Function

    '---------------------------------------------------------------------------------
    '内容:検索用キー情報テーブルを読み込んでマスタレコード情報から検索キーを取得
    '       レコードナンバーの検索キーレコードをオープン（マッチテーブル利用時）
    '引数:ファイル情報、検索情報名称、検索情報インデックス(データを参照する時のロケータ)
    '戻値:成否 True：成功 False：失敗
    '---------------------------------------------------------------------------------
    Public Function GetSearchKeyData(ByVal ClsVal_FileInfo As NSD_DataFileInfo, _
                                     ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO, _
                                     ByVal IntVal_SearchInfoNo As Integer, _
                                     ByVal IntVal_RecodeNo As Long, _
                                     ByRef ClsRef_SearchKey As NSD_DATA_SearchKeyInfo) As Boolean

        ' IntVal_RecodeNo is passed straight to ReadSearchKeyTable as the search record number,
        ' with no mirror-table lookup. The result is True only when that read returns True, and
        ' the files are closed in Finally either way.
        Dim BoolLoc_Ret As Boolean

        BoolLoc_Ret = False

        Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try

            '検索情報のファイルオープン
            Call OpenSearchFileAll(ClsVal_FileInfo, ClsVal_SearchInfo)

            'キーのインデックス、キーが検索データテーブルに入っているので、存在するか確認~
            If ReadSearchKeyTable(ClsVal_FileInfo, _
                                   ClsVal_SearchInfo.DataInfo, _
                                   IntVal_SearchInfoNo, _
                                   IntVal_RecodeNo, _
                                   ClsRef_SearchKey, True _
                                   ) Then
                BoolLoc_Ret = True
            End If


        Catch ex As Exception
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_SEARCH_KEY_DATA)
        Finally
            Call CloseSearchFileAll(ClsVal_FileInfo)

        End Try

        Return BoolLoc_Ret

    End Function

    '検索キー情報からデータ情報を取得(分子クラスから該当項目の内容を取得）
    Public Function GetSearchKeyDataValue(ByVal ObjVal_Obj As Object, _
                                          ByVal StrVal_FieldNames() As String, _
                                          ByRef ObjRef_Value() As Object) As Boolean

        ' Builds one value per field spec. A spec is split on '+'. A part containing a single
        ' quote is a literal with all quotes removed, and any other part is a field name read from
        ' ObjVal_Obj with STYLE_AUTO. The parts are then concatenated, so "Code+'-'+Name" yields
        ' the Code value, a hyphen and the Name value. A Nothing object or spec array jumps to
        ' ExitFunction, returns False and leaves ObjRef_Value untouched; an empty spec array
        ' returns True with an empty result.
        Dim BoolLoc_Ret As Boolean

        BoolLoc_Ret = False

        Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            Dim IntLoc_Col1 As Integer
            Dim CharLoc_LinkerDelimiter() As Char
            Dim StrLoc_SubSplit() As String
            Dim IntLoc_Col3 As Integer

            If ObjVal_Obj Is Nothing Then GoTo ExitFunction
            If StrVal_FieldNames Is Nothing Then GoTo ExitFunction


            ReDim ObjRef_Value(StrVal_FieldNames.Length - 1)

            With ObjRef_Value
                For IntLoc_Col1 = 0 To .Length - 1

                    ' Each element starts as Nothing, and concatenating onto Nothing with & gives
                    ' just the appended text, so every filled element ends up a String.
                    ObjRef_Value(IntLoc_Col1) = Nothing

                    ReDim CharLoc_LinkerDelimiter(0)
                    CharLoc_LinkerDelimiter(0) = "+"c

                    StrLoc_SubSplit = StrVal_FieldNames(IntLoc_Col1).Split(CharLoc_LinkerDelimiter)

                    For IntLoc_Col3 = 0 To StrLoc_SubSplit.Length - 1

                        If StrLoc_SubSplit(IntLoc_Col3).IndexOf("'"c) <> -1 Then

                            ObjRef_Value(IntLoc_Col1) &= StrLoc_SubSplit(IntLoc_Col3).Replace("'", "")

                        Else

                            ObjRef_Value(IntLoc_Col1) &= GetOneFieldValue(ObjVal_Obj, StrLoc_SubSplit(IntLoc_Col3), NSD_DATAFILE_DATEFIELD_GET_VALUE_STYLE.STYLE_AUTO)

                        End If

                    Next

                Next
            End With
            BoolLoc_Ret = True

' The label sits inside the Try, so the early GoTo skips the success assignment without leaving
' the block.
ExitFunction:
        Catch ex As Exception
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_SEARCH_KEY_DATA_VALUE)
        Finally

        End Try
        Return BoolLoc_Ret
    End Function
#End Region

End Class

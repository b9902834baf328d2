' Registers or refreshes the search-index entries of one data record, one entry per configured
' search key. AddFileOneSearchInfoData drives the work. For each key it opens that key's seven
' search files with OpenSearchFileAll and reads the record's key fields. It builds a tagged text
' key with GetSearchKeyDataAndDispData and a typed copy with GetSearchKeyObjectData, prefixing
' both with the number from GetUseDataFieldValue. The result is compared with the entry found
' through the mirror table: an unchanged key is left alone, a changed one is deleted and re-added,
' and a missing one is added. CloseSearchFileAll shuts the files after each key, and the thread
' culture is held at InvariantCulture for the whole run.
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices.ComTypes
Imports NSDCalendar
Imports System.Threading

Partial Public Class NSDDataFile
    Implements IDisposable

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     ファイル１件の検索情報登録共通処理 </summary>
    ''' <param name="ClsVal_FileInfo">
    '''     (INPUT)   ファイル情報 </param>
    ''' <param name="ClsVal_Obj">
    '''     (INPUT)   ファイル構造体 </param>
    ''' <param name="Int64Val_RecodeNo">
    '''     (INPUT)   レコード番号 </param>
    ''' <returns>
    '''     TRUE:情報出力成功, FALSE:情報出力失敗 </returns>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------
    Private Function AddFileOneSearchInfoData(ByVal ClsVal_FileInfo As NSDDataFile.NSD_DataFileInfo, _
                                                ByVal ClsVal_Obj As Object, _
                                                ByVal Int64Val_RecodeNo As Long, _
                                              Optional ByVal IntVal_KeyNo As Integer = -1) As Boolean

        '返り値
        AddFileOneSearchInfoData = False

        'エラーをクリア
        SetErrorNo(NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        'ローカル変数
        Dim ClsLocal_SearchFileInfo As NSDDataFile.NSD_SEARCH_ARGUMENT_INFO     '検索情報構造体
        Dim i As Integer                                                        'カウンタ
        Dim IntLocal_SearchInfo_No As Integer                                   '検索情報Ｎｏ
        ' Prefix number for the key text and typed key parts, read from the record by
        ' GetUseDataFieldValue; it is 0 when the record supplies none.
        Dim IntLocal_UseData As Integer
        Dim ClsLocal_SearchKeyInfo As NSDDataFile.NSD_DATA_SearchKeyInfo        '検索キー情報
        Dim StrLocal_SearchKey_Data As String                                   '検索キーデータ
        Dim StrLocal_SearchKey_DispData As String                               '検索キー表示データ
        ' Address of this record's stored key, as returned by ReadSearchMirrorTable; 0 is handled
        ' as having no stored key.
        Dim Int64Local_Address_No As Long                                       '使用データアドレス(ミラーテーブル)
        Dim ClsLocal_SearchKeyInfoTable2 As NSDDataFile.NSD_DATA_SearchKeyInfo  'テーブル２用検索キー情報
        ' True means the key must be written by AddOneSearchKey at the end of the current key
        ' pass.
        Dim BlnLocal_BeforeSearchKeyFlag As Boolean                             '前検索キーありフラグ
        Dim IntLocal_SearchSelectStart As Integer                               '選択開始
        Dim IntLocal_SearchSelectEnd As Integer                                 '選択終了
        Dim TmpSortType() As NSDDataFile.NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE  '検索キーデータ構造体(比較対象項目構造体)
        Dim ObjFieldValue As Object
        Dim BlnLocal_KeyError As Boolean = False                                'キー処理エラーフラグ

        ' Captured before the Try so the Finally at the end can put the caller's culture back even
        ' when an exception is thrown early.
        Dim ClsLocal_SearchStartKeyInfo_tmp As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture  'ローカルスレッドのCulture情報退避用


        Try
            ' With the invariant culture, ToString of Single, Double and Decimal uses "." as
            ' decimal separator, and the "/" in the date formats of GetSearchKeyDataAndDispData
            ' comes out as "/". The same record therefore gives the same key text on any machine,
            ' and the String.Compare used later to detect a changed key follows the same culture.
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.InvariantCulture


            'データ格納構造体
            ClsLocal_SearchFileInfo = New NSD_SEARCH_ARGUMENT_INFO
            ' The same argument object is reused for every key index; only its SearchInfo,
            ' SearchInfoNo and SearchStartKey are replaced on each pass.
            ClsLocal_SearchFileInfo.FileInfo = ClsVal_FileInfo
            With ClsVal_FileInfo
                ' Read once per record, since the prefix is the same for every key and every
                ' field.
                IntLocal_UseData = GetUseDataFieldValue(ClsVal_FileInfo, ClsVal_Obj)

                StrLocal_SearchKey_Data = Nothing       '検索キーデータ
                StrLocal_SearchKey_DispData = Nothing   '検索キー表示データ
                BlnLocal_BeforeSearchKeyFlag = False    '前検索キーあり
                ClsLocal_SearchKeyInfoTable2 = New NSD_DATA_SearchKeyInfo
                ' Both key objects are created once and reused across key indices; the arrays are
                ' re-dimensioned and the members set below are overwritten on each pass.
                ClsLocal_SearchKeyInfo = New NSD_DATA_SearchKeyInfo    '検索開始キーリセット
                IntLocal_SearchSelectStart = 0
                ' Without a key number every search key is processed, e.g. three entries in
                ' SearchInfo give indices 0 to 2; an empty SearchInfo gives an end of -1, so the
                ' loop does not run and the function returns True.
                IntLocal_SearchSelectEnd = .SearchInfo.Length - 1
                ' A key number other than -1 narrows the loop to that single key. The number is
                ' not range-checked here, so an out-of-range value throws on the indexing in the
                ' OpenSearchFileAll call, and the outer Catch turns that into
                ' ERR_ADD_FILE_ONE_SEARCH_INFO_DATA.
                If IntVal_KeyNo <> -1 Then
                    IntLocal_SearchSelectStart = IntVal_KeyNo
                    IntLocal_SearchSelectEnd = IntVal_KeyNo
                End If
                '登録キー数繰り返し
                For IntLocal_SearchInfo_No = IntLocal_SearchSelectStart To IntLocal_SearchSelectEnd
                    'ファイルオープン処理追加 OpenSearchFile
                    OpenSearchFileAll(ClsVal_FileInfo, .SearchInfo(IntLocal_SearchInfo_No))

                    ' Everything after the open is inside this Try, so the Finally below closes
                    ' the files on success, on an early Exit Function and on an exception alike.
                    Try
                        ClsLocal_SearchFileInfo.SearchInfo = New NSDDataFile.NSD_SEARCH_DATA_INFO
                        ClsLocal_SearchFileInfo.SearchInfoNo = IntLocal_SearchInfo_No
                        ' Item starts as a copy of the key's field names and is later overwritten,
                        ' slot by slot, with the record's values.
                        ReDim ClsLocal_SearchFileInfo.SearchInfo.Item(.SearchInfo(IntLocal_SearchInfo_No).FieldNames.Length - 1)
                        ' One typed slot per key field for the key value and one for the display
                        ' value, both filled in the field loop below.
                        ReDim ClsLocal_SearchKeyInfo.Obj_Data(.SearchInfo(IntLocal_SearchInfo_No).FieldNames.Length - 1)
                        ReDim ClsLocal_SearchKeyInfo.Obj_DispData(.SearchInfo(IntLocal_SearchInfo_No).FieldNames.Length - 1)
                        'データ部設定
                        For i = 0 To ClsLocal_SearchFileInfo.SearchInfo.Item.Length - 1
                            ' Copies the names so the per-field loop can look each one up on the
                            ' record.
                            ClsLocal_SearchFileInfo.SearchInfo.Item(i) = .SearchInfo(IntLocal_SearchInfo_No).FieldNames(i)
                        Next
                        ReDim ClsLocal_SearchFileInfo.SearchInfo.ItemType(.SearchInfo(IntLocal_SearchInfo_No).DataInfo.ItemType.Length - 1)
                        For i = 0 To ClsLocal_SearchFileInfo.SearchInfo.ItemType.Length - 1
                            ClsLocal_SearchFileInfo.SearchInfo.ItemType(i) = .SearchInfo(IntLocal_SearchInfo_No).DataInfo.ItemType(i)
                        Next
                        ' SearchDataStyle(i) decides, in both helper functions, whether field i is
                        ' handled as a telephone number.
                        ReDim ClsLocal_SearchFileInfo.SearchInfo.SearchDataStyle(.SearchInfo(IntLocal_SearchInfo_No).DataInfo.SearchDataStyle.Length - 1)
                        For i = 0 To ClsLocal_SearchFileInfo.SearchInfo.SearchDataStyle.Length - 1
                            ClsLocal_SearchFileInfo.SearchInfo.SearchDataStyle(i) = .SearchInfo(IntLocal_SearchInfo_No).DataInfo.SearchDataStyle(i)
                        Next

                        ' Reset per key so the concatenated key text of one key does not carry
                        ' over into the next.
                        StrLocal_SearchKey_Data = Nothing       '検索キーデータ
                        StrLocal_SearchKey_DispData = Nothing   '検索キー表示データ
                        With ClsLocal_SearchFileInfo.SearchInfo
                            For i = 0 To .Item.Length - 1
                                '検索キーデータ設定
                                ObjFieldValue = GetFieldObjectValue(ClsVal_Obj, .Item(i))
                                ' Comparison type, ID sort type and sort types do not depend on i;
                                ' they are reassigned on every field pass with the same values
                                ' from this key's DataInfo.
                                .ComparisonType = ClsVal_FileInfo.SearchInfo(IntLocal_SearchInfo_No).DataInfo.ComparisonType
                                .IDSortType = ClsVal_FileInfo.SearchInfo(IntLocal_SearchInfo_No).DataInfo.IDSortType
                                TmpSortType = Nothing
                                ' TmpSortType is cleared first, given to GetSortType and then
                                ' handed on by SetSortType to the argument's search info.
                                ClsVal_FileInfo.SearchInfo(IntLocal_SearchInfo_No).DataInfo.GetSortType(TmpSortType)
                                .SetSortType(TmpSortType)
                                ' The slot held the field name that GetFieldObjectValue used
                                ' above; it is replaced by the value only afterwards, so the name
                                ' must be read before this line.
                                .Item(i) = ObjFieldValue

                                'データ取得（テーブル２用キー）
                                StrLocal_SearchKey_Data = StrLocal_SearchKey_Data & _
                                        GetSearchKeyDataAndDispData(i, _
                                                                    ClsVal_FileInfo.SearchInfo(IntLocal_SearchInfo_No), _
                                                                    .SearchDataStyle(i), _
                                                                    ObjFieldValue, _
                                                                    True, _
                                                                    IntLocal_UseData)
                                'データ取得（テーブル２用キー）
                                StrLocal_SearchKey_DispData = StrLocal_SearchKey_DispData & _
                                        GetSearchKeyDataAndDispData(i, _
                                                                    ClsVal_FileInfo.SearchInfo(IntLocal_SearchInfo_No), _
                                                                    .SearchDataStyle(i), _
                                                                    ObjFieldValue, _
                                                                    True)
                                'データ取得（テーブル２用キー 構造体用 オブジェクトタイプのままデータを保持）
                                ClsLocal_SearchKeyInfo.Obj_Data(i) = GetSearchKeyObjectData(i, _
                                                                                                ClsVal_FileInfo.SearchInfo(IntLocal_SearchInfo_No), _
                                                                                                .SearchDataStyle(i), _
                                                                                                ObjFieldValue, _
                                                                                                True, _
                                                                                                IntLocal_UseData)
                                'データ取得（テーブル２用キー 構造体用 オブジェクトタイプのままデータを保持）
                                ClsLocal_SearchKeyInfo.Obj_DispData(i) = GetSearchKeyObjectData(i, _
                                                                                                ClsVal_FileInfo.SearchInfo(IntLocal_SearchInfo_No), _
                                                                                                .SearchDataStyle(i), _
                                                                                                ObjFieldValue, _
                                                                                                True)
                            Next
                            ' ID is set once after the field loop and links the search entry to
                            ' the record number.
                            .ID = Int64Val_RecodeNo
                        End With
                        'テーブル２登録用キー設定
                        With ClsLocal_SearchKeyInfo
                            .Byte_Delete = NSD_DATA_DELETE.OK_DATA        '削除データ
                            .Int64_RecodeNo = Int64Val_RecodeNo         'レコード番号
                            ' Str_Data is one "<0>…</0>" piece per field, each with the two-digit
                            ' prefix: prefix 3 and fields "A" and "B" give "<0>03A</0><0>03B</0>",
                            ' and prefix 0 still gives "00". Str_DispData holds the same pieces
                            ' without the prefix: "<0>A</0><0>B</0>".
                            .Str_Data = StrLocal_SearchKey_Data         '検索データ
                            .Str_DispData = StrLocal_SearchKey_DispData '検索表示データ
                        End With

                        '検索開始キーデータ設定
                        ClsLocal_SearchFileInfo.SearchStartKey = ClsLocal_SearchKeyInfo
                        ' Default is that no write is needed; only the two branches below set the
                        ' flag to True.
                        BlnLocal_BeforeSearchKeyFlag = False

                        'ミラーテーブル検索キー取得
                        Int64Local_Address_No = ReadSearchMirrorTable(ClsVal_FileInfo, Int64Val_RecodeNo)
                        '検索キー情報取得（前）
                        If Int64Local_Address_No = 0 Then
                            ' No stored key for this record, so the new key is only added, with no
                            ' delete first.
                            BlnLocal_BeforeSearchKeyFlag = True
                        Else
                            ' Loads the key currently stored at that address into
                            ' ClsLocal_SearchKeyInfoTable2 for comparison.
                            ReadSearchKeyTable(ClsLocal_SearchFileInfo, Int64Local_Address_No, ClsLocal_SearchKeyInfoTable2, True)

                            ' Both the key text and the display text must match for the stored
                            ' entry to be kept. A changed field value or a changed prefix alters
                            ' Str_Data and forces a rewrite.
                            If (String.Compare(ClsLocal_SearchKeyInfoTable2.Str_Data, ClsLocal_SearchKeyInfo.Str_Data) = 0) AndAlso (String.Compare(ClsLocal_SearchKeyInfoTable2.Str_DispData, ClsLocal_SearchKeyInfo.Str_DispData) = 0) Then
                                ' Unchanged key: nothing is written for this key index.
                                BlnLocal_BeforeSearchKeyFlag = False
                            Else
                                '検索キーファイル削除
                                If Delete_OneSearchKey(ClsVal_FileInfo, IntLocal_SearchInfo_No, Int64Val_RecodeNo) = False Then
                                    ' A failed delete returns False without adding; the Finally
                                    ' below still closes this key's files.
                                    Exit Function
                                End If

                                ' The old entry has been removed, so the add below writes its
                                ' replacement.
                                BlnLocal_BeforeSearchKeyFlag = True
                            End If
                        End If
                        If BlnLocal_BeforeSearchKeyFlag = True Then
                            '検索キー情報設定
                            If AddOneSearchKey(ClsLocal_SearchFileInfo) = False Then
                                ' A failed add returns False; the files are still closed by the
                                ' Finally.
                                Exit Function
                            End If
                        End If
                    Catch ex As Exception
                        ' A failure on one key index is recorded, and once the files are closed
                        ' the error number is set and the function returns False.
                        BlnLocal_KeyError = True
                    Finally
                        ' The file-number fields live on ClsVal_FileInfo and are shared by every
                        ' key index. They are closed after each pass before the next pass opens
                        ' the file set named by its own SearchInfo entry.
                        CloseSearchFileAll(ClsVal_FileInfo) ' <-- Add 2014/02/13 関連ファイル更新に伴う、検索情報Add処理に関するファイル開閉処理対応
                    End Try
                    ' The error number is set only after the Finally, because CloseSearchFileAll
                    ' starts by resetting it to ERR_SUCCESS. Keys after the failing one are not
                    ' processed.
                    If BlnLocal_KeyError = True Then
                        SetErrorNo(NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_ADD_FILE_ONE_SEARCH_INFO_DATA1)
                        Exit Function
                    End If
                Next
            End With

            ' Reached only when every selected key was left unchanged or was written without a
            ' failure.
            AddFileOneSearchInfoData = True
        Catch ex As Exception
            SetErrorNo(NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_ADD_FILE_ONE_SEARCH_INFO_DATA)
        Finally
            ' Restores the saved culture on every exit path, including the Exit Function returns
            ' inside the loop.
            System.Threading.Thread.CurrentThread.CurrentCulture = ClsLocal_SearchStartKeyInfo_tmp
        End Try
    End Function
    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     データ格納有効使用データ取得 </summary>
    ''' <param name="ClsVal_FileInfo">
    '''     (INPUT)   ファイル情報 </param>
    ''' <param name="ClsVal_Obj">
    '''     (INPUT)   テーブルデータクラス </param>
    ''' <returns>
    '''     データ格納有効使用データ </returns>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------
    Private Function GetUseDataFieldValue(ByVal ClsVal_FileInfo As NSDDataFile.NSD_DataFileInfo, _
                                          ByVal ClsVal_Obj As Object) As Integer

        '返り値
        GetUseDataFieldValue = 0


        'エラーをクリア
        SetErrorNo(NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Dim ClsLocal_FieldInfo As FieldInfo

        Dim ObjLocal_Value As Object
        Try
            'フィールドデータ取得
            ClsLocal_FieldInfo = Nothing
            ObjLocal_Value = Nothing
            ' An empty field name means the record supplies no prefix value, and 0 is returned.
            If String.IsNullOrEmpty(ClsVal_FileInfo.DataUseFieldName) = False Then
                ' The field is looked up on the type of FileClass with GetField's default binding,
                ' so it must be a public field. Its value is then read from ClsVal_Obj; if that
                ' object does not carry the field, GetValue throws and the Catch sets the error
                ' number.
                ClsLocal_FieldInfo = ClsVal_FileInfo.FileClass.GetType.GetField(ClsVal_FileInfo.DataUseFieldName)
                If ClsLocal_FieldInfo IsNot Nothing Then
                    ObjLocal_Value = ClsLocal_FieldInfo.GetValue(ClsVal_Obj)
                    ' A non-numeric value, including Nothing, leaves the result at 0. A numeric
                    ' one goes through CInt, so "7" gives 7, and 2.5 gives 2 because CInt rounds
                    ' halves to even.
                    If IsNumeric(ObjLocal_Value) = True Then
                        GetUseDataFieldValue = CInt(ObjLocal_Value)
                    End If
                End If
            End If
        Catch ex As Exception
            ' On error the result stays 0, which AddFileOneSearchInfoData turns into the prefix
            ' "00".
            SetErrorNo(NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_GET_USE_DATA_FIELD_VALUE)
        End Try
    End Function

    ' 検索ファイルIO　All Open関数
    Private Function OpenSearchFileAll(ByVal ClsVal_FileInfo As NSDDataFile.NSD_DataFileInfo, _
                                       ByVal ClsVal_SearchInfo As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO) As Boolean

        '返り値
        OpenSearchFileAll = False

        'エラーをクリア
        SetErrorNo(NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Dim StrLocal_FileName As String
        Try

            StrLocal_FileName = Nothing
            ' The seven files are opened in a fixed order: management, data, link, sub,
            ' sub-delete, M and S. CloseSearchFileAll closes them in the same order.
            With ClsVal_FileInfo
                '検索管理ファイル
                StrLocal_FileName = .Folder & StrPrv_DirectorySeparatorChar & ClsVal_SearchInfo.SearchManagementFileName
                ' Each path is the folder, the separator and a file name from the key's
                ' SearchInfo; OpenSearchFile is given the matching file-number field of
                ' ClsVal_FileInfo.
                If OpenSearchFile(.SearchManagementFileNo, StrLocal_FileName) = False Then
                    ' The first failed open ends the function with False; files opened before it
                    ' stay open until CloseSearchFileAll runs.
                    Exit Function
                End If
                '検索データファイル
                StrLocal_FileName = .Folder & StrPrv_DirectorySeparatorChar & ClsVal_SearchInfo.SearchFileName
                If OpenSearchFile(.SearchFileNo, StrLocal_FileName) = False Then
                    Exit Function
                End If
                '検索リンクファイル
                StrLocal_FileName = .Folder & StrPrv_DirectorySeparatorChar & ClsVal_SearchInfo.SearchLinkFileName
                If OpenSearchFile(.SearchLinkFileNo, StrLocal_FileName) = False Then
                    Exit Function
                End If
                '検索データファイル    ' <-- Add 2015/06/25
                StrLocal_FileName = .Folder & StrPrv_DirectorySeparatorChar & ClsVal_SearchInfo.SearchSubFileName
                If OpenSearchFile(.SearchSubFileNo, StrLocal_FileName) = False Then
                    Exit Function
                End If
                '検索データファイル    ' <-- Add 2015/06/25
                StrLocal_FileName = .Folder & StrPrv_DirectorySeparatorChar & ClsVal_SearchInfo.SearchSubDeleteFileName
                If OpenSearchFile(.SearchSubDeleteFileNo, StrLocal_FileName) = False Then
                    Exit Function
                End If
                '検索キーファイル無し
                StrLocal_FileName = .Folder & StrPrv_DirectorySeparatorChar & ClsVal_SearchInfo.SearchFileNameM
                If OpenSearchFile(.SearchFileNoM, StrLocal_FileName) = False Then
                    Exit Function
                End If
                '検索キーファイルあり
                StrLocal_FileName = .Folder & StrPrv_DirectorySeparatorChar & ClsVal_SearchInfo.SearchFileNameS
                If OpenSearchFile(.SearchFileNoS, StrLocal_FileName) = False Then
                    Exit Function
                End If
            End With

            ' True only when all seven opens succeeded.
            OpenSearchFileAll = True
        Catch ex As Exception
            SetErrorNo(NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_SEARCH_FILE_NOT_ALLOPEN)
        End Try
    End Function

    ' 検索ファイルIO　All Close関数
    Private Function CloseSearchFileAll(ByVal ClsVal_FileInfo As NSDDataFile.NSD_DataFileInfo) As Boolean

        '返り値
        CloseSearchFileAll = False

        'エラーをクリア
        SetErrorNo(NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try

            ' Set to True as soon as any single close fails; the remaining closes are still
            ' attempted so one failure does not leave the other files open.
            Dim BlnLocal_Fine As Boolean = False
            With ClsVal_FileInfo

                '管理ファイル無し
                If CloseSearchFile(.SearchManagementFileNo) = False Then
                    BlnLocal_Fine = True
                End If

                '検索データファイル
                If CloseSearchFile(.SearchFileNo) = False Then
                    BlnLocal_Fine = True
                End If

                '検索リンクファイル
                If CloseSearchFile(.SearchLinkFileNo) = False Then
                    BlnLocal_Fine = True
                End If

                '検索データファイル     ' <-- Add 2015/06/25
                If CloseSearchFile(.SearchSubFileNo) = False Then
                    BlnLocal_Fine = True
                End If

                '検索データファイル     ' <-- Add 2015/06/25
                If CloseSearchFile(.SearchSubDeleteFileNo) = False Then
                    BlnLocal_Fine = True
                End If

                '検索キーファイル無し
                If CloseSearchFile(.SearchFileNoM) = False Then
                    BlnLocal_Fine = True
                End If

                '検索キーファイルあり
                If CloseSearchFile(.SearchFileNoS) = False Then
                    BlnLocal_Fine = True
                End If

            End With
            ' Returns True only when none of the seven closes failed; an exception also leaves the
            ' result False.
            If BlnLocal_Fine = False Then
                CloseSearchFileAll = True
            End If
            Exit Function

        Catch ex As Exception
            SetErrorNo(NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_CLOSE_SEARCH_FILE_ALL)
        Finally
        End Try
    End Function
    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     検索データファイル　キーの取得 </summary>
    ''' <param name="IntVal_SetNo">
    '''     (INPUT)   検索情報設定Ｎｏ </param>
    ''' <param name="ClsVal_SearchInfo">
    '''     (INPUT)   検索情報名 </param>
    ''' <returns>
    '''     string:検索データファイル　キー </returns>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------
    Private Function GetSearchKeyDataAndDispData(ByVal IntVal_SetNo As Integer, _
                                                 ByVal ClsVal_SearchInfo As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO, _
                                                 ByVal IntVal_SEARCH_DATA_STYLE As NSDDataFile.NSD_SEARCH_DATA_STYLE, _
                                                 ByVal ObjVal_Value As Object, _
                                                 Optional ByVal BlnVal_CheckDataStyle As Boolean = False, _
                                                 Optional ByVal IntVal_UseData As Integer = -1) As String

        '返り値
        GetSearchKeyDataAndDispData = Nothing

        'エラーをクリア
        SetErrorNo(NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            ' The conversion is chosen by the field's data type, DataStyle(IntVal_SetNo), not by
            ' the search style; the search style only matters for strings.
            Select Case ClsVal_SearchInfo.DataStyle(IntVal_SetNo)
                Case NSDData.NSD_DATA_STYLE.STYLE_ENUM
                    GetSearchKeyDataAndDispData = CStr(ObjVal_Value)
                Case NSDData.NSD_DATA_STYLE.STYLE_BYTE
                    ' Each numeric value is converted to its own type first, so an out-of-range
                    ' value such as 300 for a Byte throws and the Catch sets the error number. The
                    ' text then follows the culture set by the caller.
                    GetSearchKeyDataAndDispData = CByte(ObjVal_Value).ToString
                Case NSDData.NSD_DATA_STYLE.STYLE_SBYTE
                    GetSearchKeyDataAndDispData = CSByte(ObjVal_Value).ToString
                Case NSDData.NSD_DATA_STYLE.STYLE_USHORT
                    GetSearchKeyDataAndDispData = CUShort(ObjVal_Value).ToString
                Case NSDData.NSD_DATA_STYLE.STYLE_SHORT
                    GetSearchKeyDataAndDispData = CShort(ObjVal_Value).ToString
                Case NSDData.NSD_DATA_STYLE.STYLE_UINTEGER
                    GetSearchKeyDataAndDispData = CUInt(ObjVal_Value).ToString
                Case NSDData.NSD_DATA_STYLE.STYLE_INTEGER
                    GetSearchKeyDataAndDispData = CInt(ObjVal_Value).ToString
                Case NSDData.NSD_DATA_STYLE.STYLE_ULONG
                    GetSearchKeyDataAndDispData = CULng(ObjVal_Value).ToString
                Case NSDData.NSD_DATA_STYLE.STYLE_LONG
                    GetSearchKeyDataAndDispData = CLng(ObjVal_Value).ToString
                Case NSDData.NSD_DATA_STYLE.STYLE_SINGLE
                    ' Under the invariant culture a Single of 1.5 becomes "1.5" whatever the
                    ' user's decimal separator is.
                    GetSearchKeyDataAndDispData = CSng(ObjVal_Value).ToString
                Case NSDData.NSD_DATA_STYLE.STYLE_DOUBLE
                    GetSearchKeyDataAndDispData = CDbl(ObjVal_Value).ToString
                Case NSDData.NSD_DATA_STYLE.STYLE_CHAR
                    GetSearchKeyDataAndDispData = CChar(ObjVal_Value).ToString
                Case NSDData.NSD_DATA_STYLE.STYLE_STRING
                    ' Nothing or an empty string leaves the piece empty, so the wrapped result is
                    ' "<0></0>", or "<0>03</0>" with a prefix of 3.
                    If String.IsNullOrEmpty(CStr(ObjVal_Value)) = True Then
                        GetSearchKeyDataAndDispData = Nothing
                    Else
                        GetSearchKeyDataAndDispData = ObjVal_Value.ToString
                        ' Angle brackets in the data become "&lt;" and "&gt;", so the "<0>" and
                        ' "</0>" tags added at the end are the only brackets in a piece; "a<b"
                        ' becomes "a&lt;b".
                        GetSearchKeyDataAndDispData = GetSearchKeyDataAndDispData.Replace("<", "&lt;")
                        GetSearchKeyDataAndDispData = GetSearchKeyDataAndDispData.Replace(">", "&gt;")  ' 2014/07/14 データに＜を使用された場合、検索エラーになる為
                        '文字変換
                        If BlnVal_CheckDataStyle = True Then
                            '電話番号変換
                            If IntVal_SEARCH_DATA_STYLE = NSD_SEARCH_DATA_STYLE.STYLE_TEL Then
                                ' Telephone keys lose spaces, hyphens and both half-width and
                                ' full-width parentheses, so "03-1234 (5678)" and "0312345678"
                                ' give the same key. This runs only when the check flag is set,
                                ' and after the escaping above.
                                GetSearchKeyDataAndDispData = GetSearchKeyDataAndDispData.Replace(" ", "")
                                GetSearchKeyDataAndDispData = GetSearchKeyDataAndDispData.Replace("-", "")
                                GetSearchKeyDataAndDispData = GetSearchKeyDataAndDispData.Replace("(", "")
                                GetSearchKeyDataAndDispData = GetSearchKeyDataAndDispData.Replace("（", "")
                                GetSearchKeyDataAndDispData = GetSearchKeyDataAndDispData.Replace(")", "")
                                GetSearchKeyDataAndDispData = GetSearchKeyDataAndDispData.Replace("）", "")
                            End If
                        End If
                    End If
                Case NSDData.NSD_DATA_STYLE.STYLE_BOOLEAN
                    If CBool(ObjVal_Value) = True Then
                        ' Booleans are stored as "1" or "0".
                        GetSearchKeyDataAndDispData = "1"
                    Else
                        GetSearchKeyDataAndDispData = "0"
                    End If

                Case NSDData.NSD_DATA_STYLE.STYLE_DATE
                    ' A value equal to "0:00:00" or "00:00:00" is stored as "0000/00/00", which
                    ' sorts as text before any real date. As in the DATETIME branch, an empty
                    ' string is matched here too.
                    If ObjVal_Value = "0:00:00" OrElse ObjVal_Value = "00:00:00" OrElse String.IsNullOrEmpty(CStr(ObjVal_Value)) = True Then
                        GetSearchKeyDataAndDispData = "0000/00/00"
                    Else
                        ' A four-digit year and zero-padded month and day make text order match
                        ' date order; the time part is dropped. A value CDate cannot read throws
                        ' into the Catch.
                        GetSearchKeyDataAndDispData = Format(CDate(ObjVal_Value), "yyyy/MM/dd")
                    End If

                Case NSDData.NSD_DATA_STYLE.STYLE_DATETIME
                    If ObjVal_Value = "0:00:00" OrElse ObjVal_Value = "00:00:00" OrElse String.IsNullOrEmpty(CStr(ObjVal_Value)) = True Then
                        ' The zero value keeps the same 19-character layout as a formatted
                        ' date-time.
                        GetSearchKeyDataAndDispData = "0000/00/00 00:00:00"
                    Else
                        ' HH is the 24-hour clock, so afternoon times sort after morning times as
                        ' text.
                        GetSearchKeyDataAndDispData = Format(CDate(ObjVal_Value), "yyyy/MM/dd HH:mm:ss")
                    End If
                Case NSDData.NSD_DATA_STYLE.STYLE_DECIMAL
                    GetSearchKeyDataAndDispData = CDec(ObjVal_Value).ToString
                ' INT16 to UINT64 repeat the conversions of the matching named integer types
                ' above.
                Case NSDData.NSD_DATA_STYLE.STYLE_INT16
                    GetSearchKeyDataAndDispData = CShort(ObjVal_Value).ToString
                Case NSDData.NSD_DATA_STYLE.STYLE_INT32
                    GetSearchKeyDataAndDispData = CInt(ObjVal_Value).ToString
                Case NSDData.NSD_DATA_STYLE.STYLE_INT64
                    GetSearchKeyDataAndDispData = CLng(ObjVal_Value).ToString
                Case NSDData.NSD_DATA_STYLE.STYLE_UINT16
                    GetSearchKeyDataAndDispData = CUShort(ObjVal_Value).ToString
                Case NSDData.NSD_DATA_STYLE.STYLE_UINT32
                    GetSearchKeyDataAndDispData = CUInt(ObjVal_Value).ToString
                Case NSDData.NSD_DATA_STYLE.STYLE_UINT64
                    GetSearchKeyDataAndDispData = CULng(ObjVal_Value).ToString
                Case NSDData.NSD_DATA_STYLE.STYLE_INTPTR
                    GetSearchKeyDataAndDispData = CType(ObjVal_Value, IntPtr).ToString
                Case NSDData.NSD_DATA_STYLE.STYLE_UINTPTR
                    GetSearchKeyDataAndDispData = CType(ObjVal_Value, UIntPtr).ToString
                Case NSDData.NSD_DATA_STYLE.STYLE_OBJECT
                    ' Object fields contribute one space, so their piece is "<0> </0>" rather than
                    ' empty.
                    GetSearchKeyDataAndDispData = Space(1) '< 2016/04/13 Inpのバラツキの修正 Add
                ' An unknown data type leaves the piece empty; it is still prefixed and wrapped
                ' below.
                Case Else
            End Select
            ' -1 is the default and means no prefix. AddFileOneSearchInfoData passes the value for
            ' the key text and leaves it out for the display text. PadLeft only widens, so 3
            ' becomes "03" and 123 stays "123".
            If IntVal_UseData <> -1 Then
                GetSearchKeyDataAndDispData = IntVal_UseData.ToString.PadLeft(2, "0"c) & GetSearchKeyDataAndDispData   ' <-- Add 2018/07/27
            End If
            ' Every piece, empty or not, is wrapped in "<0>" and "</0>" so the concatenated fields
            ' stay separable; an exception skips this wrapping.
            GetSearchKeyDataAndDispData = "<0>" & GetSearchKeyDataAndDispData & "</0>"  ' <-- Add 2014/12/05
        Catch ex As Exception
            ' <--- Add 2014/11/14
            SetErrorNo(NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_GET_SEARCH_KEY_DATA_AND_DISP_DATA)
        Finally

        End Try
    End Function


    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     検索データファイル　キーの取得 </summary>
    ''' <param name="IntVal_SetNo">
    '''     (INPUT)   検索情報設定Ｎｏ </param>
    ''' <param name="ClsVal_SearchInfo">
    '''     (INPUT)   検索情報名 </param>
    ''' <returns>
    '''     検索データファイル　キー </returns>
    ''' <remarks></remarks>
    ''' --------------------------------------------------------------------------------
    Private Function GetSearchKeyObjectData(ByVal IntVal_SetNo As Integer, _
                                            ByVal ClsVal_SearchInfo As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO, _
                                            ByVal IntVal_SEARCH_DATA_STYLE As NSDDataFile.NSD_SEARCH_DATA_STYLE, _
                                            ByVal ObjVal_Value As Object, _
                                            Optional ByVal BlnVal_CheckDataStyle As Boolean = False, _
                                            Optional ByVal IntVal_UseData As Integer = -1) As Object

        '返り値
        GetSearchKeyObjectData = Nothing

        'エラーをクリア
        SetErrorNo(NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            Dim StrLocal_Temp As String
            ' Unlike the string key, the choice here is made by the search style; the data type
            ' only matters for telephone keys.
            Select Case IntVal_SEARCH_DATA_STYLE
                Case NSD_SEARCH_DATA_STYLE.STYLE_NORMAL
                    ' Normal keys keep the field value as it is, with its own type.
                    GetSearchKeyObjectData = ObjVal_Value
                Case NSD_SEARCH_DATA_STYLE.STYLE_TEL
                    Select Case ClsVal_SearchInfo.DataStyle(IntVal_SetNo)
                        Case NSDData.NSD_DATA_STYLE.STYLE_STRING
                            '文字変換
                            If BlnVal_CheckDataStyle = True Then
                                ' This removes the same characters as the string key, but without
                                ' the "&lt;"/"&gt;" escaping and without the "<0>" wrapper.
                                StrLocal_Temp = CStr(ObjVal_Value)
                                StrLocal_Temp = StrLocal_Temp.Replace(" ", "")
                                StrLocal_Temp = StrLocal_Temp.Replace("-", "")
                                StrLocal_Temp = StrLocal_Temp.Replace("(", "")
                                StrLocal_Temp = StrLocal_Temp.Replace("（", "")
                                StrLocal_Temp = StrLocal_Temp.Replace(")", "")
                                StrLocal_Temp = StrLocal_Temp.Replace("）", "")
                                ' The cleaned telephone number is returned as a String.
                                GetSearchKeyObjectData = StrLocal_Temp
                            Else
                                ' Without the check flag the telephone value is kept unchanged.
                                GetSearchKeyObjectData = ObjVal_Value
                            End If

                        Case Else
                            ' Non-string telephone fields are passed through unchanged.
                            GetSearchKeyObjectData = ObjVal_Value
                    End Select
                ' Any other search style returns Nothing, which becomes just the prefix text when
                ' a prefix is given.
                Case Else
            End Select
            If IntVal_UseData <> -1 Then
                ' Concatenation turns the result into a String, so an Integer 42 with prefix 3
                ' becomes the text "0342". AddFileOneSearchInfoData stores this prefixed form in
                ' Obj_Data and the unprefixed one in Obj_DispData.
                GetSearchKeyObjectData = IntVal_UseData.ToString.PadLeft(2, "0"c) & GetSearchKeyObjectData   ' <-- Add 2018/07/27
            End If
        Catch ex As Exception
            ' <--- Add 2014/11/14
            SetErrorNo(NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_GET_SEARCH_KEY_OBJECT_DATA)
        Finally

        End Try
    End Function

End Class

' Compares search keys and reads entries from a data file's search tables. SearchKeySpecialCompea
' decides, item by item, whether one NSD_DATA_SearchKeyInfo matches another under the given get
' styles. It uses SearchKeyCompea for the ordering styles and its own text and equality tests for
' the rest. The two ReadSearchKeyTable overloads read one record through
' Read_SearchKeyOneDataFile, turn it into bytes with ConvertClsSearchDataInfoToByte, rebuild a key
' with GetRead_SearchKeyClassData and, if asked, fill its objects with Set_SearchKeyObject.
' ReadSearchMirrorTable and ReadSearchRecodeTable read single entries from streams held in
' ClsPrv_FileStream. Every function first resets the shared error number to ERR_SUCCESS and, on an
' exception, sets its own code and returns its initial value, so a caller must read the error
' number before the next call overwrites it.
Option Strict Off
Option Explicit On

Imports NSDCalendar
Imports System.Globalization
Imports System.IO
Imports System.Threading


Partial Public Class NSDDataFile
    Implements IDisposable

    '''************************************************************
    ''' <summary>
    ''' 検索キーにデータが含まれるかを調査する
    ''' </summary>
    ''' <param name="ClsVal_SearchKey1"></param>
    ''' <param name="ClsVal_SearchKey2"></param>
    ''' <param name="ClsVal_SearchInfo"></param>
    ''' <param name="IntVal_GetStyle"></param>
    ''' <returns>True=条件に一致 False=条件に不一致</returns>
    ''' <remarks></remarks>
    '''************************************************************
    Private Overloads Function SearchKeySpecialCompea(ByVal ClsVal_SearchKey1 As NSD_DATA_SearchKeyInfo, _
                                                      ByVal ClsVal_SearchKey2 As NSD_DATA_SearchKeyInfo, _
                                                      ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_INFO, _
                                                      ByVal IntVal_GetStyle() As NSD_SEARCH_GET_STYLE, _
                                                      Optional ByVal IntVal_CheckIndexNo As Integer = -1) As Boolean
        ' Matches key 1 against key 2 for each item type in the search info and returns True only
        ' when every checked item passes. The loop stops at the first item that fails, so the
        ' result is an AND over items. With no item types the loop never runs and False is
        ' returned. Any exception, including a failed late-bound call, is swallowed: the error
        ' number is set and the value reached so far is returned.
        Dim BlnRtn As Boolean = False   '戻り値
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        '↓↓↓2014/11/19 ADD BEGIN
        '            埋め込み文字列"."が","となる問題を修正
        '------------------------------------
        'カルチャをシステム既定値とする
        Dim ClsLocCulture As CultureInfo = CultureInfo.CurrentCulture
        '↑↑↑2014/11/19 ADD END

        Try
            '↓↓↓2014/11/19 ADD BEGIN
            '            埋め込み文字列"."が","となる問題を修正
            '------------------------------------
            'カルチャを一時的にInvariant(英語圏が使用)に変更する
            Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
            '↑↑↑2014/11/19 ADD END

            Dim IntLoopCnt As Integer = 0   '汎用カウンタ
            Dim StrSortStyle() As NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE = Nothing  'ソート順

            '検索ソート順単位を設定
            ClsVal_SearchInfo.GetSortType(StrSortStyle)

            '検索キーの数だけ調査を繰り返す
            If IntVal_GetStyle Is Nothing OrElse IntVal_GetStyle.Length = 1 Then
                ' A null or one-element style array applies a single style to every item, and with
                ' no array the default is a substring match. Example: a one-element array holding
                ' GET_START_CONTAIN turns every item into a prefix test.
                Dim ItgUnitStyle As NSD_SEARCH_GET_STYLE = NSD_SEARCH_GET_STYLE.GET_CONTAIN    'リスト単位
                If IntVal_GetStyle Is Nothing = False Then ItgUnitStyle = IntVal_GetStyle(0)

                ' The CLR type name of each item picks the kind of test. A Char item therefore
                ' goes through the string path, and any type not listed here, such as Int32 or
                ' Boolean, goes through the Case Else path.
                For IntLoopCnt = 0 To ClsVal_SearchInfo.ItemType.Length - 1
                    Select Case ClsVal_SearchInfo.ItemType(IntLoopCnt).Name
                        Case "String", "Char"
                            'データ取得
                            Dim ObjTarget1Data As Object = Nothing
                            Dim ObjTarget2Data As Object = Nothing
                            ' Obj_Data is indexed in step with ItemType, so each key must hold at
                            ' least as many values as there are item types.
                            ObjTarget1Data = ClsVal_SearchKey1.Obj_Data(IntLoopCnt)
                            '先頭2バイトは名称なので取り除く
                            If ObjTarget1Data.ToString.Length >= 2 Then
                                ObjTarget1Data = ObjTarget1Data.ToString.Substring(2)
                            End If
                            ObjTarget2Data = ClsVal_SearchKey2.Obj_Data(IntLoopCnt)
                            '先頭2バイトは名称なので取り除く
                            If ObjTarget2Data.ToString.Length >= 2 Then
                                ObjTarget2Data = ObjTarget2Data.ToString.Substring(2)
                            End If
                            '一致状態を取得
                            Select Case ItgUnitStyle And &HFFFF
                                Case NSD_SEARCH_GET_STYLE.GET_NOT_EQUAL
                                    ' Whole-string inequality under the search info's
                                    ' StringComparison. Because the thread culture is switched
                                    ' above, a culture-based comparison type follows invariant
                                    ' rules during this call.
                                    BlnRtn = Not (0 = String.Compare(CType(ObjTarget1Data, String), CType(ObjTarget2Data, String), ClsVal_SearchInfo.ComparisonType))
                                Case NSD_SEARCH_GET_STYLE.GET_NOT_CONTAIN
                                    ' With Option Strict Off, indexof is resolved late on the
                                    ' runtime type, and -1 means key 2's text does not occur in
                                    ' key 1. An empty key 2 is found at position 0, so it passes
                                    ' GET_CONTAIN and fails GET_NOT_CONTAIN.
                                    BlnRtn = (-1 = ObjTarget1Data.indexof(ObjTarget2Data, ClsVal_SearchInfo.ComparisonType))
                                Case NSD_SEARCH_GET_STYLE.GET_CONTAIN
                                    BlnRtn = (-1 <> ObjTarget1Data.indexof(ObjTarget2Data, ClsVal_SearchInfo.ComparisonType))
                                Case NSD_SEARCH_GET_STYLE.GET_START_CONTAIN
                                    ' Key 1 is the text searched and key 2 the pattern. Example:
                                    ' "abcdef" with pattern "abc" passes the prefix test but fails
                                    ' the suffix test.
                                    BlnRtn = ObjTarget1Data.ToString.StartsWith(ObjTarget2Data.ToString, ClsVal_SearchInfo.ComparisonType)
                                Case NSD_SEARCH_GET_STYLE.GET_END_CONTAIN
                                    BlnRtn = ObjTarget1Data.ToString.EndsWith(ObjTarget2Data.ToString, ClsVal_SearchInfo.ComparisonType)
                            End Select

                        Case "DateTime", "Date"
                            'データ取得
                            Dim ObjTarget1Data As Object = Nothing
                            Dim ObjTarget2Data As Object = Nothing
                            ' Date items take each key's whole Str_Data rather than the per-item
                            ' Obj_Data value, so every date item in the key compares the same
                            ' text, minus its first two characters.
                            ObjTarget1Data = ClsVal_SearchKey1.Str_Data
                            '先頭2バイトは名称なので取り除く
                            If ObjTarget1Data.ToString.Length >= 2 Then
                                ObjTarget1Data = ObjTarget1Data.ToString.Substring(2)
                            End If
                            ObjTarget2Data = ClsVal_SearchKey2.Str_Data
                            '先頭2バイトは名称なので取り除く
                            If ObjTarget2Data.ToString.Length >= 2 Then
                                ObjTarget2Data = ObjTarget2Data.ToString.Substring(2)
                            End If
                            '一致状態を取得
                            Select Case ItgUnitStyle And &HFFFF
                                Case NSD_SEARCH_GET_STYLE.GET_NOT_EQUAL
                                    BlnRtn = Not (0 = String.Compare(CType(ObjTarget1Data, String), CType(ObjTarget2Data, String), ClsVal_SearchInfo.ComparisonType))
                                Case NSD_SEARCH_GET_STYLE.GET_NOT_CONTAIN
                                    BlnRtn = (-1 = ObjTarget1Data.indexof(ObjTarget2Data, ClsVal_SearchInfo.ComparisonType))
                                Case NSD_SEARCH_GET_STYLE.GET_CONTAIN
                                    BlnRtn = (-1 <> ObjTarget1Data.indexof(ObjTarget2Data, ClsVal_SearchInfo.ComparisonType))
                                Case NSD_SEARCH_GET_STYLE.GET_START_CONTAIN
                                    BlnRtn = ObjTarget1Data.ToString.StartsWith(CType(ObjTarget2Data, String), ClsVal_SearchInfo.ComparisonType)
                                Case NSD_SEARCH_GET_STYLE.GET_END_CONTAIN
                                    BlnRtn = ObjTarget1Data.ToString.EndsWith(CType(ObjTarget2Data, String), ClsVal_SearchInfo.ComparisonType)
                            End Select

                        Case Else
                            '一致状態を取得
                            Select Case ItgUnitStyle And &HFFFF
                                Case NSD_SEARCH_GET_STYLE.GET_NOT_EQUAL
                                    ' Late-bound comparison of the raw values. GET_NOT_EQUAL and
                                    ' GET_NOT_CONTAIN both mean inequality, and GET_CONTAIN means
                                    ' equality, because containment is treated as equality for
                                    ' these values.
                                    BlnRtn = (ClsVal_SearchKey1.Obj_Data(IntLoopCnt) <> ClsVal_SearchKey2.Obj_Data(IntLoopCnt))
                                Case NSD_SEARCH_GET_STYLE.GET_NOT_CONTAIN
                                    BlnRtn = (ClsVal_SearchKey1.Obj_Data(IntLoopCnt) <> ClsVal_SearchKey2.Obj_Data(IntLoopCnt))
                                Case NSD_SEARCH_GET_STYLE.GET_CONTAIN
                                    BlnRtn = (ClsVal_SearchKey1.Obj_Data(IntLoopCnt) = ClsVal_SearchKey2.Obj_Data(IntLoopCnt))
                                Case NSD_SEARCH_GET_STYLE.GET_START_CONTAIN
                                    ' Prefix and suffix tests use ToString, which runs under the
                                    ' invariant culture set above. A Double 1.5 is therefore
                                    ' tested as "1.5" whatever the user's culture.
                                    BlnRtn = ClsVal_SearchKey1.Obj_Data(IntLoopCnt).ToString.StartsWith(ClsVal_SearchKey2.Obj_Data(IntLoopCnt).ToString, ClsVal_SearchInfo.ComparisonType)
                                Case NSD_SEARCH_GET_STYLE.GET_END_CONTAIN
                                    BlnRtn = ClsVal_SearchKey1.Obj_Data(IntLoopCnt).ToString.EndsWith(ClsVal_SearchKey2.Obj_Data(IntLoopCnt).ToString, ClsVal_SearchInfo.ComparisonType)
                            End Select
                    End Select
                    ' Stop at the first failing item. Later items are not checked, and False is
                    ' returned.
                    If BlnRtn = False Then Exit For
                Next
            Else
                ' With several styles, each item uses its own entry, so the style array needs an
                ' entry for every item index the loop visits.
                Dim IntCheckIndexNoFrom As Integer = 0
                Dim IntCheckIndexNoTo As Integer = ClsVal_SearchInfo.ItemType.Length - 1
                ' A CheckIndexNo other than -1 limits the check to that one item. Example: a value
                ' of 2 checks only item 2, using style entry 2.
                If IntVal_CheckIndexNo <> -1 Then
                    IntCheckIndexNoFrom = IntVal_CheckIndexNo
                    IntCheckIndexNoTo = IntVal_CheckIndexNo
                End If
                For IntLoopCnt = IntCheckIndexNoFrom To IntCheckIndexNoTo
                    Select Case IntVal_GetStyle(IntLoopCnt) And &HFFFF
                        ' Ordering styles are decided from SearchKeyCompea's three-way result for
                        ' this item, which receives the same index.
                        Case NSD_SEARCH_GET_STYLE.SMALL, _
                         NSD_SEARCH_GET_STYLE.GREATER, _
                         NSD_SEARCH_GET_STYLE.SMALLER_OVER, _
                         NSD_SEARCH_GET_STYLE.GREATER_UNDER, _
                         NSD_SEARCH_GET_STYLE.EQUAL

                            Select Case SearchKeyCompea(ClsVal_SearchKey1, ClsVal_SearchKey2, ClsVal_SearchInfo, IntVal_GetStyle, IntLoopCnt)
                                ' A result of -1 satisfies SMALL and SMALLER_OVER, 0 satisfies
                                ' EQUAL, SMALLER_OVER and GREATER_UNDER, and 1 satisfies GREATER
                                ' and GREATER_UNDER. So SMALLER_OVER and GREATER_UNDER include the
                                ' equal case in the direction SearchKeyCompea uses. Example: a
                                ' result of 0 with GREATER gives False. A result other than -1, 0
                                ' or 1 leaves BlnRtn as it was.
                                Case -1
                                    '小さい
                                    Select Case IntVal_GetStyle(IntLoopCnt) And &HFFFF
                                        Case NSD_SEARCH_GET_STYLE.SMALL
                                            BlnRtn = True
                                        Case NSD_SEARCH_GET_STYLE.SMALLER_OVER
                                            BlnRtn = True
                                        Case Else
                                            BlnRtn = False
                                    End Select
                                Case 0
                                    '同一
                                    Select Case IntVal_GetStyle(IntLoopCnt) And &HFFFF
                                        Case NSD_SEARCH_GET_STYLE.EQUAL
                                            BlnRtn = True
                                        Case NSD_SEARCH_GET_STYLE.SMALLER_OVER
                                            BlnRtn = True
                                        Case NSD_SEARCH_GET_STYLE.GREATER_UNDER
                                            BlnRtn = True
                                        Case Else
                                            BlnRtn = False
                                    End Select
                                Case 1
                                    '大きい
                                    Select Case IntVal_GetStyle(IntLoopCnt) And &HFFFF
                                        Case NSD_SEARCH_GET_STYLE.GREATER
                                            BlnRtn = True
                                        Case NSD_SEARCH_GET_STYLE.GREATER_UNDER
                                            BlnRtn = True
                                        Case Else
                                            BlnRtn = False
                                    End Select
                            End Select

                        ' Non-ordering styles repeat the single-style text and equality tests, but
                        ' each item uses its own style entry.
                        Case Else
                            '一致状態を取得
                            Select Case ClsVal_SearchInfo.ItemType(IntLoopCnt).Name
                                Case "String", "Char"
                                    'データ取得
                                    Dim ObjTarget1Data As Object = Nothing
                                    Dim ObjTarget2Data As Object = Nothing
                                    ObjTarget1Data = ClsVal_SearchKey1.Obj_Data(IntLoopCnt)
                                    '先頭2バイトは名称なので取り除く
                                    If ObjTarget1Data.ToString.Length >= 2 Then
                                        ObjTarget1Data = ObjTarget1Data.ToString.Substring(2)
                                    End If
                                    ObjTarget2Data = ClsVal_SearchKey2.Obj_Data(IntLoopCnt)
                                    '先頭2バイトは名称なので取り除く
                                    If ObjTarget2Data.ToString.Length >= 2 Then
                                        ObjTarget2Data = ObjTarget2Data.ToString.Substring(2)
                                    End If
                                    Select Case IntVal_GetStyle(IntLoopCnt) And &HFFFF
                                        Case NSD_SEARCH_GET_STYLE.GET_NOT_EQUAL
                                            BlnRtn = Not (0 = String.Compare(CType(ObjTarget1Data, String), CType(ObjTarget2Data, String), ClsVal_SearchInfo.ComparisonType))
                                        Case NSD_SEARCH_GET_STYLE.GET_NOT_CONTAIN
                                            BlnRtn = (-1 = ObjTarget1Data.indexof(ObjTarget2Data, ClsVal_SearchInfo.ComparisonType))
                                        Case NSD_SEARCH_GET_STYLE.GET_CONTAIN
                                            BlnRtn = (-1 <> ObjTarget1Data.indexof(ObjTarget2Data, ClsVal_SearchInfo.ComparisonType))
                                        Case NSD_SEARCH_GET_STYLE.GET_START_CONTAIN
                                            BlnRtn = ObjTarget1Data.ToString.StartsWith(ObjTarget2Data.ToString, ClsVal_SearchInfo.ComparisonType)
                                        Case NSD_SEARCH_GET_STYLE.GET_END_CONTAIN
                                            BlnRtn = ObjTarget1Data.ToString.EndsWith(ObjTarget2Data.ToString, ClsVal_SearchInfo.ComparisonType)
                                    End Select

                                Case "DateTime", "Date"
                                    'データ取得
                                    Dim ObjTarget1Data As Object = Nothing
                                    Dim ObjTarget2Data As Object = Nothing
                                    ' As in the single-style path, date items read each key's
                                    ' whole Str_Data instead of the item's own value.
                                    ObjTarget1Data = ClsVal_SearchKey1.Str_Data
                                    '先頭2バイトは名称なので取り除く
                                    If ObjTarget1Data.ToString.Length >= 2 Then
                                        ObjTarget1Data = ObjTarget1Data.ToString.Substring(2)
                                    End If
                                    ObjTarget2Data = ClsVal_SearchKey2.Str_Data
                                    '先頭2バイトは名称なので取り除く
                                    If ObjTarget2Data.ToString.Length >= 2 Then
                                        ObjTarget2Data = ObjTarget2Data.ToString.Substring(2)
                                    End If
                                    Select Case IntVal_GetStyle(IntLoopCnt) And &HFFFF
                                        Case NSD_SEARCH_GET_STYLE.GET_NOT_EQUAL
                                            BlnRtn = Not (0 = String.Compare(CType(ObjTarget1Data, String), CType(ObjTarget2Data, String), ClsVal_SearchInfo.ComparisonType))
                                        Case NSD_SEARCH_GET_STYLE.GET_NOT_CONTAIN
                                            BlnRtn = (-1 = ObjTarget1Data.indexof(ObjTarget2Data, ClsVal_SearchInfo.ComparisonType))
                                        Case NSD_SEARCH_GET_STYLE.GET_CONTAIN
                                            BlnRtn = (-1 <> ObjTarget1Data.indexof(ObjTarget2Data, ClsVal_SearchInfo.ComparisonType))
                                        Case NSD_SEARCH_GET_STYLE.GET_START_CONTAIN
                                            BlnRtn = ObjTarget1Data.ToString().StartsWith(CType(ObjTarget2Data, String), ClsVal_SearchInfo.ComparisonType)
                                        Case NSD_SEARCH_GET_STYLE.GET_END_CONTAIN
                                            BlnRtn = ObjTarget1Data.ToString().EndsWith(CType(ObjTarget2Data, String), ClsVal_SearchInfo.ComparisonType)
                                    End Select
                                Case Else
                                    ' Other item types compare raw values with late binding;
                                    ' containment is treated as equality and its negation as
                                    ' inequality.
                                    Select Case IntVal_GetStyle(IntLoopCnt) And &HFFFF
                                        Case NSD_SEARCH_GET_STYLE.GET_NOT_EQUAL
                                            BlnRtn = (ClsVal_SearchKey1.Obj_Data(IntLoopCnt) <> ClsVal_SearchKey2.Obj_Data(IntLoopCnt))
                                        Case NSD_SEARCH_GET_STYLE.GET_NOT_CONTAIN
                                            BlnRtn = (ClsVal_SearchKey1.Obj_Data(IntLoopCnt) <> ClsVal_SearchKey2.Obj_Data(IntLoopCnt))
                                        Case NSD_SEARCH_GET_STYLE.GET_CONTAIN
                                            BlnRtn = (ClsVal_SearchKey1.Obj_Data(IntLoopCnt) = ClsVal_SearchKey2.Obj_Data(IntLoopCnt))
                                        Case NSD_SEARCH_GET_STYLE.GET_START_CONTAIN
                                            BlnRtn = ClsVal_SearchKey1.Obj_Data(IntLoopCnt).ToString().StartsWith(ClsVal_SearchKey2.Obj_Data(IntLoopCnt).ToString(), ClsVal_SearchInfo.ComparisonType)
                                        Case NSD_SEARCH_GET_STYLE.GET_END_CONTAIN
                                            BlnRtn = ClsVal_SearchKey1.Obj_Data(IntLoopCnt).ToString().EndsWith(ClsVal_SearchKey2.Obj_Data(IntLoopCnt).ToString(), ClsVal_SearchInfo.ComparisonType)
                                    End Select
                            End Select
                    End Select
                    ' The first failing item ends the check, so True comes back only if every
                    ' visited item passes.
                    If BlnRtn = False Then Exit For
                Next
            End If

        Catch ex As Exception
            ' The exception is not rethrown. The caller gets the result reached before the failure
            ' and must check the error number.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SEARCH_KEY_SPECIAL_COMPEA)
        Finally
            '↓↓↓2014/11/19 ADD BEGIN
            '            埋め込み文字列"."が","となる問題を修正
            '------------------------------------
            'カルチャを元に戻す
            Thread.CurrentThread.CurrentCulture = ClsLocCulture
            '↑↑↑2014/11/19 ADD END
        End Try
        ' Finally has already restored the thread culture by the time this value is returned,
        ' whether or not an exception occurred.
        Return BlnRtn
    End Function

    '''************************************************************
    ''' <summary>
    ''' 検索キー情報を取得する
    ''' </summary>
    ''' <param name="ClsVal_SearchArg"></param>
    ''' <param name="IntVal_RecodeNo"></param>
    ''' <param name="ClsRef_SearchKey"></param>
    ''' <param name="BlnVal_SetObject">オブジェクトにも設定する</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''************************************************************
    Private Overloads Function ReadSearchKeyTable(ByVal ClsVal_SearchArg As NSD_SEARCH_ARGUMENT_INFO, ByVal IntVal_RecodeNo As Long, _
                                        ByRef ClsRef_SearchKey As NSD_DATA_SearchKeyInfo, _
                                        Optional BlnVal_SetObject As Boolean = True) As Boolean

        ' Reads the search data for one record using the argument bundle's file info and search
        ' info number. It checks that every returned entry exists and has record info with a
        ' non-zero ID, and only then builds ClsRef_SearchKey. A failed check or conversion exits
        ' early with False while the error number stays ERR_SUCCESS. Unlike the other overload,
        ' this one does not store the record number in the key.
        Dim BlnRtn As Boolean = False   '戻り値
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            Dim ClsLocSearchDataInfo() As NSD_DATA_SearchDataInfo = Nothing '検索データ情報
            Dim BlnDataCheck As Boolean = False    '値確認

            ' The read uses read style ALL and delete style OK_DATA. Its Boolean result decides
            ' whether any further step runs.
            If Read_SearchKeyOneDataFile(ClsLocSearchDataInfo, ClsVal_SearchArg.FileInfo, _
                                         ClsVal_SearchArg.SearchInfoNo, IntVal_RecodeNo, _
                                         NSD_MASTER_READ_STYLE.ALL, NSD_MASTERDATA_DELETE_STYLE.OK_DATA) Then
                BlnDataCheck = False
                ' A read that succeeds but returns no array leaves BlnDataCheck False, so the
                ' function returns False.
                If ClsLocSearchDataInfo Is Nothing Then

                Else
                    Dim IntLoopCnt As Integer = 0   'ループカウンタ
                    For IntLoopCnt = 0 To ClsLocSearchDataInfo.Length - 1
                        ' Exit Function inside Try still runs Finally and returns the function's
                        ' default False. One missing entry, missing record info or ID of 0 rejects
                        ' the whole record.
                        If ClsLocSearchDataInfo(IntLoopCnt) Is Nothing Then Exit Function
                        If ClsLocSearchDataInfo(IntLoopCnt).Cls_DataRecodeInfo Is Nothing Then Exit Function
                        If ClsLocSearchDataInfo(IntLoopCnt).Cls_DataRecodeInfo.Int64_ID = 0 Then Exit Function
                    Next
                    BlnDataCheck = True
                End If
                If BlnDataCheck Then
                    Dim AryByteSearchKeyData() As Byte = Nothing    '検索データ情報をバイト変換したもの
                    ' The entries are serialized to bytes and then parsed back into a search key
                    ' object. If either step fails, the function returns False.
                    If ConvertClsSearchDataInfoToByte(ClsLocSearchDataInfo, AryByteSearchKeyData) = False Then Exit Function
                    If GetRead_SearchKeyClassData(AryByteSearchKeyData, ClsRef_SearchKey) = False Then Exit Function
                    ' With BlnVal_SetObject False, the key keeps only what the byte parse
                    ' produced, and the search info is not applied to it.
                    If BlnVal_SetObject Then
                        Set_SearchKeyObject(ClsRef_SearchKey, ClsVal_SearchArg.SearchInfo)
                    End If
                    BlnRtn = True
                End If
            End If

        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_SEARCH_KEY_TABLE)    '検索キーテーブル読み込みエラー
        Finally

        End Try
        Return BlnRtn
    End Function

    '''************************************************************
    ''' <summary>
    ''' 検索キー情報を取得する
    ''' </summary>
    ''' <param name="ClsVal_FileInfo"></param>
    ''' <param name="ClsVal_SearchInfo"></param>
    ''' <param name="IntVal_SearchInfoNo"></param>
    ''' <param name="IntVal_RecodeNo"></param>
    ''' <param name="ClsRef_SearchKey"></param>
    ''' <param name="BlnVal_SetObject">オブジェクトにも設定する</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Overloads Function ReadSearchKeyTable(ByVal ClsVal_FileInfo As NSD_DataFileInfo, _
                                                  ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_INFO, _
                                                  ByVal IntVal_SearchInfoNo As Integer, _
                                                  ByVal IntVal_RecodeNo As Long, _
                                                  ByRef ClsRef_SearchKey As NSD_DATA_SearchKeyInfo, _
                                                  Optional ByVal BlnVal_SetObject As Boolean = True) As Boolean

        ' Does the same read and conversion as the other overload, but takes file info, search
        ' info and search info number separately and makes no check on the returned entries. The
        ' array goes to ConvertClsSearchDataInfoToByte even when it is Nothing, and that
        ' function's result decides success.
        Dim BlnRtn As Boolean = False   '戻り値
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            Dim ClsLocSearchDataInfo() As NSD_DATA_SearchDataInfo = Nothing '検索データ情報

            If Read_SearchKeyOneDataFile(ClsLocSearchDataInfo, ClsVal_FileInfo, _
                                         IntVal_SearchInfoNo, IntVal_RecodeNo, _
                                         NSD_MASTER_READ_STYLE.ALL, NSD_MASTERDATA_DELETE_STYLE.OK_DATA) Then

                Dim AryByteSearchKeyData() As Byte = Nothing    '検索データ情報をバイト変換したもの
                If ConvertClsSearchDataInfoToByte(ClsLocSearchDataInfo, AryByteSearchKeyData) = False Then Exit Function
                If GetRead_SearchKeyClassData(AryByteSearchKeyData, ClsRef_SearchKey) = False Then Exit Function
                If BlnVal_SetObject Then
                    Set_SearchKeyObject(ClsRef_SearchKey, ClsVal_SearchInfo)
                End If
                ' The record number is set after parsing, so the value of IntVal_RecodeNo takes
                ' precedence over anything GetRead_SearchKeyClassData wrote there. It is set
                ' whether or not Set_SearchKeyObject ran.
                ClsRef_SearchKey.Int64_SearchKeyRecodeNo = IntVal_RecodeNo
                BlnRtn = True
            End If

        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_SEARCH_KEY_TABLE)    '検索キーテーブル読み込みエラー
        Finally

        End Try
        Return BlnRtn
    End Function

    '''************************************************************
    ''' <summary>
    ''' 検索ミラーテーブル読み込み
    ''' </summary>
    ''' <param name="ClsVal_FileInfo"></param>
    ''' <param name="Int64Val_RecodeNo"></param>
    ''' <returns>-1=エラー</returns>
    ''' <remarks></remarks>
    '''************************************************************
    Private Function ReadSearchMirrorTable(ByVal ClsVal_FileInfo As NSD_DataFileInfo, _
                                           ByVal Int64Val_RecodeNo As Long) As Long
        ' Looks up one 64-bit value in the mirror search file by record number and returns it. On
        ' an exception, the error number is set and 0 is returned.
        Dim Int64Rtn As Long = 0    '戻り値
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            Dim AryByteReadData() As Byte = Nothing '読み込み値
            Dim Int64Pos As Long = 0                '位置

            ReDim AryByteReadData(IntPrv_Int64Size - 1)
            ' Entries are fixed-size and packed from byte 0, so record N starts at (N - 1) times
            ' the entry size. With an 8-byte size, record 3 starts at byte 16. A record number of
            ' 0 or less gives a negative position, which Seek rejects with an exception.
            Int64Pos = (Int64Val_RecodeNo - 1) * IntPrv_Int64Size
            ' The stream is shared instance state chosen by SearchFileNoM. It is left positioned
            ' just after the entry read here, and later readers of that stream must seek for
            ' themselves.
            ClsPrv_FileStream(ClsVal_FileInfo.SearchFileNoM).Seek(Int64Pos, IO.SeekOrigin.Begin)
            ClsPrv_FileStream(ClsVal_FileInfo.SearchFileNoM).Read(AryByteReadData, 0, AryByteReadData.Length)

            ' The buffer holds a single entry, and only the first converted value is returned.
            Dim Int64LocInfo() As Long = ChangeByteToInt64Dim(AryByteReadData, 0)

            Int64Rtn = Int64LocInfo(0)

        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_SEARCH_MIRROR_TABLE)
        Finally
        End Try
        Return Int64Rtn
    End Function

    '''************************************************************
    ''' <summary>
    ''' 検索レコードテーブル読み込み処理
    ''' </summary>
    ''' <param name="ClsVal_FileInfo"></param>
    ''' <param name="IntVal_RecodeNo"></param>
    ''' <param name="ClsRef_SearchRecode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '''************************************************************
    Private Function ReadSearchRecodeTable(ByVal ClsVal_FileInfo As NSD_DataFileInfo, _
                                           ByVal IntVal_RecodeNo As Long, _
                                           ByRef ClsRef_SearchRecode As NSD_DATA_SearchRecodeInfo) As Boolean

        ' Reads one entry of the search record file chosen by SearchFileNoS into
        ' ClsRef_SearchRecode, through the shared read/write helper in read mode.
        Dim BlnRtn As Boolean = False   '戻り値
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            ReadWrite_SearchRecodeData(NSD_FILE_READ_WRITE.FILE_READ, _
                                       ClsVal_FileInfo.SearchFileNoS, _
                                       IntVal_RecodeNo, _
                                       ClsRef_SearchRecode, True)

            ' Success here means only that ReadWrite_SearchRecodeData returned without throwing,
            ' because the helper is called as a statement.
            BlnRtn = True

        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_SEARCH_RECODE_TABLE)    '検索レコードテーブル読み込みエラー
        Finally

        End Try
        ' On an exception the error number is set and False is returned. ClsRef_SearchRecode may
        ' then hold whatever the helper had set before the failure.
        Return BlnRtn
    End Function

End Class

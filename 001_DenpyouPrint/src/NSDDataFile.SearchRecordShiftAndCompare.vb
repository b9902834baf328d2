' Supports inserting into and searching the search file of NSDDataFile: one routine opens a
' one-record gap by shifting every record from an insertion position back by one, and another
' compares two search keys item by item and returns a negative, zero or positive order value. The
' comparison runs in one of two modes: a plain ordering over all key items, or, when several get
' styles are given, a per-item range test in which each style decides whether an item passes. Both
' routines clear the error number on entry and record their own error code when an exception is
' caught, so callers read the outcome from both the return value and the error number.
Option Explicit On 
Imports System.IO


Partial Public Class NSDDataFile
    Implements IDisposable


#Region "データメソッド"
    ''' <summary>
    ''' 挿入位置以降のデータを1レコード後ろへシフトする
    ''' </summary>
    ''' <param name="ClsRef_SearchArg"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function MoveSearchRecodePointer(ByRef ClsRef_SearchArg As NSD_SEARCH_ARGUMENT_INFO, _
                                              ByVal IntVal_InserPointer As Long) As Boolean

        ' Number of records from the insertion position through the last managed record; for
        ' example, with 10 records and an insertion position of 4 it is 7, and with position 11 it
        ' is 0, so nothing moves.
        Dim I64Val_ReadWriteCount As Long

        ' Holds the whole block read at the insertion position, reused unchanged as the source of
        ' the write one record later.
        Dim ByteArr_SearchReadKey() As Byte

        ' Stays False on every early exit, including a failed read, a failed write and a caught
        ' exception; only the path that finishes the shift returns True.
        MoveSearchRecodePointer = False
        ' Cleared first so a leftover error from an earlier call is not mistaken for one from this
        ' call.
        Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)


        Try
            'データまでの移動を行う----------------------------------------------
            '挿入位置以降のデータを後ろへずらし、隙間を空ける
            I64Val_ReadWriteCount = (ClsPrv_Management_SearchFile.Int64_SearchManagementRecodeCount - IntVal_InserPointer) + 1
            ' A zero or negative count means the insertion position is past the last record, so
            ' there is nothing to shift and the function still succeeds. Otherwise the entire
            ' block is read into memory before the write starts, so writing it one record later
            ' cannot overwrite records that have not yet been read.
            If I64Val_ReadWriteCount > 0 Then
                '挿入位置からのデータを読み込み次の行に書き込み

                'データの読み込み
                If ReadWrite_SearchRecodeBlockData(NSD_FILE_READ_WRITE.FILE_READ, ClsRef_SearchArg.FileInfo.SearchFileNoS, _
                                                   IntVal_InserPointer, I64Val_ReadWriteCount, ByteArr_SearchReadKey, True) = False Then
                    Exit Function
                End If

                'データの書き込み
                If ReadWrite_SearchRecodeBlockData(NSD_FILE_READ_WRITE.FILE_WRITE, ClsRef_SearchArg.FileInfo.SearchFileNoS, _
                                                   IntVal_InserPointer + 1, I64Val_ReadWriteCount, ByteArr_SearchReadKey, True) = False Then
                    Exit Function
                End If

            End If

            ' The managed record count is not changed here; accounting for the new record is left
            ' to the caller.
            MoveSearchRecodePointer = True
            Exit Function

        Catch ex As Exception
            ' Any exception from the block read or write lands here and returns False with this
            ' error code.
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_MOVE_SEARCH_RECODE_POINTER)

        Finally

        End Try

    End Function

    ''' <summary>
    ''' 2つの検索キーを比較する
    ''' </summary>
    ''' <param name="ClsVal_SearchKey1"></param>
    ''' <param name="ClsVal_SearchKey2"></param>
    ''' <param name="ClsVal_SearchInfo"></param>
    ''' <param name="IntVal_GetStyle"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SearchKeyCompea(ByVal ClsVal_SearchKey1 As NSD_DATA_SearchKeyInfo, _
                                     ByVal ClsVal_SearchKey2 As NSD_DATA_SearchKeyInfo, _
                                     ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_INFO, _
                                     Optional ByVal IntVal_GetStyle() As NSD_SEARCH_GET_STYLE = Nothing, _
                                     Optional ByVal IntVal_CheckIndexNo As Integer = -1) As Integer

        ' Order value: negative when key 1 sorts before key 2 in each item's sort direction, zero
        ' when equal, positive otherwise. It starts at -1, so an empty item list or a failure
        ' before any comparison returns -1.
        Dim Cmp As Integer = -1

        Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        '検索時はスレッドのカルチャーを固定する
        Dim Old_Cul As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture
        Try
            ' The culture is switched only for the current thread and is put back in the Finally
            ' block even when the comparison throws, so culture-sensitive steps such as
            ' String.Compare with a culture-based ComparisonType order the same whatever the
            ' user's culture.
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.InvariantCulture

            Dim IntVal_Loop As Integer = 0

            '比較のソート順を取得------------------------------------------------
            Dim Variant_SortType() As NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE = Nothing
            ' Fills one sort direction per key item; on an item marked DESC every non-zero result
            ' is negated, so the order value follows that item's descending order.
            Call ClsVal_SearchInfo.GetSortType(Variant_SortType)

            '特殊比較のアサインを判断--------------------------------------------
            Dim Is_SpecialCompeaOK As Boolean = False

            ' A missing style array or a single style selects the plain ordering: items are
            ' compared from the first, the loop continues only while items are equal, and the
            ' first item that decides the order supplies the result.
            If IntVal_GetStyle Is Nothing OrElse IntVal_GetStyle.Length = 1 Then
                '一致キーのみの検索時
                'デフォルトのキー比較を行う

                For IntVal_Loop = 0 To ClsVal_SearchInfo.ItemType.Length - 1
                    ' Reset per item; it becomes True only when this item is equal, and staying
                    ' False ends the loop below.
                    Is_SpecialCompeaOK = False
                    Select Case ClsVal_SearchInfo.ItemType(IntVal_Loop).Name
                        Case "String", "Char"


                            ' This tests the whole data arrays, not the current item: a missing
                            ' array sorts before a present one, and two missing arrays count as
                            ' equal, so the loop moves on to the next item.
                            If ClsVal_SearchKey1.Obj_Data Is Nothing OrElse ClsVal_SearchKey2.Obj_Data Is Nothing Then
                                '比較対象が存在しない
                                If ClsVal_SearchKey1.Obj_Data Is Nothing Then
                                    If ClsVal_SearchKey2.Obj_Data Is Nothing Then
                                        Cmp = 0
                                    Else
                                        Cmp = -1
                                    End If

                                Else
                                    Cmp = 1

                                End If
                            Else


                                Cmp = String.Compare(CType(ClsVal_SearchKey1.Obj_Data(IntVal_Loop), String), _
                                                CType(ClsVal_SearchKey2.Obj_Data(IntVal_Loop), String), ClsVal_SearchInfo.ComparisonType)
                            End If


                            Select Case Cmp
                                Case 0
                                    Is_SpecialCompeaOK = True
                                Case Else
                                    ' For example, String.Compare giving -1 on a DESC item becomes
                                    ' 1, so key 1 sorts after key 2.
                                    If Variant_SortType(IntVal_Loop) = NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.DESC Then
                                        Cmp = Cmp * -1
                                    End If

                            End Select

                        ' Dates are compared as plain values only when either key lacks its text
                        ' form; when both have text, the text is cleaned and read through
                        ' GetDateValueAndUsekind.
                        Case "DateTime", "Date"
                            '日付は特殊フォーマット

                            If ClsVal_SearchKey1.Str_Data Is Nothing OrElse _
                                ClsVal_SearchKey2.Str_Data Is Nothing Then
                                '通常の比較を行う

                                If ClsVal_SearchKey1.Obj_Data(IntVal_Loop) < _
                                    ClsVal_SearchKey2.Obj_Data(IntVal_Loop) Then
                                    Cmp = -1
                                ElseIf ClsVal_SearchKey1.Obj_Data(IntVal_Loop) = _
                                    ClsVal_SearchKey2.Obj_Data(IntVal_Loop) Then
                                    Cmp = 0
                                Else
                                    Cmp = 1
                                End If

                                ' Neither this value comparison nor the one for other types sets
                                ' the match flag, so even an equal result ends the loop and is
                                ' returned as is.
                                If Variant_SortType(IntVal_Loop) = NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.DESC Then
                                    Cmp = Cmp * -1
                                End If

                            Else

                                Dim StrArr_SearchWork(1) As String

                                'XMLデータ特殊文字があった場合は除去
                                StrArr_SearchWork(0) = ClsVal_SearchKey1.Str_Data
                                StrArr_SearchWork(1) = ClsVal_SearchKey2.Str_Data
                                ' Removes every "<0>" and "</0>" token from both texts before they
                                ' are read; null or empty texts are left as they are.
                                For Int_SearchDelMetaLoop As Integer = 0 To 1
                                    If Not String.IsNullOrEmpty(StrArr_SearchWork(Int_SearchDelMetaLoop)) Then
                                        StrArr_SearchWork(Int_SearchDelMetaLoop) = StrArr_SearchWork(Int_SearchDelMetaLoop).Replace("<0>", "")
                                    End If
                                    If Not String.IsNullOrEmpty(StrArr_SearchWork(Int_SearchDelMetaLoop)) Then
                                        StrArr_SearchWork(Int_SearchDelMetaLoop) = StrArr_SearchWork(Int_SearchDelMetaLoop).Replace("</0>", "")
                                    End If

                                Next

                                Dim Obj_Search1 As Object
                                Dim Obj_Search2 As Object
                                Dim Enum_UseKind_1 As NSD_DATA_USE_KIND
                                Dim Enum_UseKind_2 As NSD_DATA_USE_KIND

                                ' Both kinds start as USE_OK and are read back after
                                ' GetDateValueAndUsekind, which also supplies each text's date
                                ' value.
                                Enum_UseKind_1 = NSD_DATA_USE_KIND.USE_OK
                                Enum_UseKind_2 = NSD_DATA_USE_KIND.USE_OK
                                Obj_Search1 = GetDateValueAndUsekind(StrArr_SearchWork(0), Enum_UseKind_1)
                                Obj_Search2 = GetDateValueAndUsekind(StrArr_SearchWork(1), Enum_UseKind_2)

                                ' Only texts of the same kind are compared by date; texts of
                                ' different kinds are ordered by the kind's enum value, smaller
                                ' kind first.
                                If Enum_UseKind_1 = Enum_UseKind_2 Then
                                    Dim Str_TamperPattern As String = "0000/00/00"

                                    For Int_Loop As Integer = 0 To 1
                                        ' An exception while testing one text is ignored, leaving
                                        ' that text's value from GetDateValueAndUsekind.
                                        Try
                                            ' A text that starts with the all-zero date pattern,
                                            ' either alone or after one of the prefixes tried
                                            ' below, is treated as Date.MinValue, so it sorts no
                                            ' later than any other date.
                                            If StrArr_SearchWork(Int_Loop) IsNot Nothing _
                                                AndAlso StrArr_SearchWork(Int_Loop).IndexOf(Str_TamperPattern) <> -1 Then

                                                ' The first prefix that matches the start of the
                                                ' text wins; the empty prefix means the text begins
                                                ' with the pattern itself rather than merely
                                                ' containing it.
                                                For Int_Loop2 As Integer = 0 To 4
                                                    Dim Date_Temper As String = ""
                                                    Select Case Int_Loop2
                                                        Case 0
                                                            Date_Temper = ""
                                                        Case 1
                                                            Date_Temper = "00"
                                                        Case 2
                                                            Date_Temper = ConvertInt32(10).ToString.PadLeft(2, "0"c)
                                                        Case 3
                                                            Date_Temper = ConvertInt32(30).ToString.PadLeft(2, "0"c)
                                                        Case 4
                                                            Date_Temper = ConvertInt32(90).ToString.PadLeft(2, "0"c)
                                                    End Select
                                                    Date_Temper = Date_Temper & Str_TamperPattern
                                                    ' The length check keeps Substring from throwing
                                                    ' when the text is shorter than the prefixed
                                                    ' pattern.
                                                    If StrArr_SearchWork(Int_Loop).Length >= Date_Temper.Length AndAlso StrArr_SearchWork(Int_Loop).Substring(0, Date_Temper.Length) = Date_Temper Then
                                                        If Int_Loop = 0 Then
                                                            Obj_Search1 = Date.MinValue
                                                        Else
                                                            Obj_Search2 = Date.MinValue
                                                        End If
                                                        Exit For
                                                    End If
                                                Next
                                            End If
                                        Catch ex As Exception
                                        End Try
                                    Next

                                    ' DateDiff counts whole days from the first date to the
                                    ' second, so its sign is the reverse of the order value: if
                                    ' the second date is 3 days later it gives 3 and Cmp becomes
                                    ' -1. The magnitude is reduced to 1 either way. A value that
                                    ' cannot be converted to Date raises an exception recorded by
                                    ' the outer handler.
                                    Cmp = DateDiff(DateInterval.Day, CType(Obj_Search1, Date), CType(Obj_Search2, Date))
                                    If Not Cmp = 0 Then
                                        If Cmp < 0 Then
                                            Cmp = 1
                                        Else
                                            Cmp = -1
                                        End If
                                    End If
                                Else
                                    If Enum_UseKind_1 < Enum_UseKind_2 Then
                                        Cmp = -1
                                    Else
                                        Cmp = 1
                                    End If

                                End If

                                ' The DESC negation also applies to the kind-based order, so a
                                ' descending item puts the larger kind first.
                                Select Case Cmp
                                    Case 0
                                        Is_SpecialCompeaOK = True
                                    Case Else
                                        If Variant_SortType(IntVal_Loop) = NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.DESC Then
                                            Cmp = Cmp * -1
                                        End If

                                End Select

                            End If

                        Case Else

                            ' Other types are compared with late-bound < and =, so the two values
                            ' must be comparable at run time; the result is final for this item
                            ' and ends the loop.
                            If ClsVal_SearchKey1.Obj_Data(IntVal_Loop) < _
                                ClsVal_SearchKey2.Obj_Data(IntVal_Loop) Then
                                Cmp = -1
                            ElseIf ClsVal_SearchKey1.Obj_Data(IntVal_Loop) = _
                                ClsVal_SearchKey2.Obj_Data(IntVal_Loop) Then
                                Cmp = 0
                            Else
                                Cmp = 1
                            End If

                            If Variant_SortType(IntVal_Loop) = NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.DESC Then
                                Cmp = Cmp * -1
                            End If
                    End Select

                    If Is_SpecialCompeaOK = False Then
                        'デフォルト比較で一致がなければ抜ける
                        Exit For
                    End If
                Next

            Else

                '検索範囲キーと完全一致以外のキーがアサインされている時
                'キーごとに条件に従って比較を繰り返す事となり遅い

                Dim IntVal_CompLoopStart As Integer = 0
                Dim IntVal_CompLoopEnd As Integer = ClsVal_SearchInfo.ItemType.Length - 1
                ' A CheckIndexNo other than -1 limits the range test to that single item; an index
                ' outside the item list raises an exception that the outer handler records.
                If IntVal_CheckIndexNo <> -1 Then
                    IntVal_CompLoopStart = IntVal_CheckIndexNo
                    IntVal_CompLoopEnd = IntVal_CheckIndexNo
                End If
                ' Each item must pass its style's test before the next item is checked; the first
                ' failing item ends the loop, and its Cmp is the result.
                For IntVal_Loop = IntVal_CompLoopStart To IntVal_CompLoopEnd
                    Is_SpecialCompeaOK = False
                    ' Only the low 16 bits select the style; any higher bits play no part in this
                    ' choice.
                    Select Case IntVal_GetStyle(IntVal_Loop) And &HFFFF
                        Case NSD_SEARCH_GET_STYLE.GET_KEY_PART_THROW, _
                             NSD_SEARCH_GET_STYLE.GET_PART_THROW, _
                             NSD_SEARCH_GET_STYLE.GET_PART_REVERSE, _
                             NSD_SEARCH_GET_STYLE.GET_SPECIAL_KEY_COMPEA1, _
                             NSD_SEARCH_GET_STYLE.GET_SPECIAL_KEY_COMPEA2

                            ' The special comparison receives the whole style array and
                            ' CheckIndexNo rather than this item index, and only its Boolean is
                            ' used; Cmp keeps its previous value on this path.
                            Is_SpecialCompeaOK = SearchKeySpecialCompea(ClsVal_SearchKey1, ClsVal_SearchKey2, ClsVal_SearchInfo, IntVal_GetStyle, IntVal_CheckIndexNo)

                        Case Else

                            Select Case ClsVal_SearchInfo.ItemType(IntVal_Loop).Name
                                Case "String", "Char"
                                    '一致率によって検索を行う

                                    Select Case IntVal_GetStyle(IntVal_Loop) And &HFFFF
                                        ' These five styles compare strings; any other style on a
                                        ' string item leaves the match flag False and ends the
                                        ' loop.
                                        Case NSD_SEARCH_GET_STYLE.GET_ALL_MATCH, _
                                             NSD_SEARCH_GET_STYLE.GET_ALL_SMALL, _
                                             NSD_SEARCH_GET_STYLE.GET_ALL_LARGE, _
                                             NSD_SEARCH_GET_STYLE.GET_PART_SMALL_MATCH, _
                                             NSD_SEARCH_GET_STYLE.GET_PART_LARGE_MATCH

                                            '完全一致
                                            If (IntVal_GetStyle(IntVal_Loop) And NSD_SEARCH_GET_STYLE.GET_ALL_LARGE) <> 0 Then
                                                ' The unmasked style is tested against the
                                                ' GET_ALL_LARGE bits; when any is set, Cmp is fixed
                                                ' at -1 without comparing the strings.
                                                Cmp = -1
                                            Else
                                                Cmp = String.Compare(CType(ClsVal_SearchKey1.Obj_Data(IntVal_Loop), String), _
                                                CType(ClsVal_SearchKey2.Obj_Data(IntVal_Loop), String), ClsVal_SearchInfo.ComparisonType)
                                            End If

                                            Select Case IntVal_GetStyle(IntVal_Loop) And &HFFFF
                                                Case NSD_SEARCH_GET_STYLE.GET_ALL_MATCH
                                                    Select Case Cmp
                                                        Case 0
                                                            Is_SpecialCompeaOK = True
                                                        Case Else
                                                            If Variant_SortType(IntVal_Loop) = NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.DESC Then
                                                                Cmp = Cmp * -1
                                                            End If
                                                    End Select
                                                ' Key 1 passes when it equals key 2 or sorts before
                                                ' it after the DESC negation; for example, "A"
                                                ' against "B" ascending gives -1 and passes, while
                                                ' on a DESC item it becomes 1 and fails.
                                                Case NSD_SEARCH_GET_STYLE.GET_ALL_SMALL, NSD_SEARCH_GET_STYLE.GET_PART_SMALL_MATCH
                                                    Select Case Cmp
                                                        Case 0
                                                            Is_SpecialCompeaOK = True
                                                        Case Else
                                                            If Variant_SortType(IntVal_Loop) = NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.DESC Then
                                                                Cmp = Cmp * -1
                                                            End If
                                                            If Cmp < 0 Then
                                                                Is_SpecialCompeaOK = True
                                                            End If
                                                    End Select

                                                    ' 2004.05.20
                                                Case NSD_SEARCH_GET_STYLE.GET_ALL_LARGE, _
                                                     NSD_SEARCH_GET_STYLE.GET_PART_LARGE_MATCH

                                                    ' Mirror of the small case: key 1 passes when equal
                                                    ' or when it sorts after key 2 in this item's
                                                    ' direction.
                                                    Select Case Cmp
                                                        Case 0
                                                            Is_SpecialCompeaOK = True
                                                        Case Else
                                                            If Variant_SortType(IntVal_Loop) = NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.DESC Then
                                                                Cmp = Cmp * -1
                                                            End If
                                                            If Cmp > 0 Then
                                                                Is_SpecialCompeaOK = True
                                                            End If

                                                    End Select

                                            End Select

                                        Case Else
                                            '未対応

                                    End Select

                                Case Else
                                    '値による検索を行う

                                    If (IntVal_GetStyle(IntVal_Loop) And NSD_SEARCH_GET_STYLE.GET_ALL_LARGE) <> 0 Then
                                        ' When the style has any GET_ALL_LARGE bit, the value
                                        ' counts as larger (1) without comparing, before the DESC
                                        ' negation below.
                                        Cmp = 1
                                    Else
                                        If ClsVal_SearchKey1.Obj_Data(IntVal_Loop) < _
                                            ClsVal_SearchKey2.Obj_Data(IntVal_Loop) Then
                                            Cmp = -1
                                        ElseIf ClsVal_SearchKey1.Obj_Data(IntVal_Loop) = _
                                            ClsVal_SearchKey2.Obj_Data(IntVal_Loop) Then
                                            Cmp = 0
                                        Else
                                            Cmp = 1
                                        End If
                                    End If

                                    If Variant_SortType(IntVal_Loop) = NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.DESC Then
                                        Cmp = Cmp * -1
                                    End If

                                    ' Only items before the last are tested against their style;
                                    ' for the last item the match flag stays False, so the loop
                                    ' ends with this item's Cmp as the result.
                                    If IntVal_Loop <> ClsVal_SearchInfo.ItemType.Length - 1 Then
                                        'キーの最後の項目以外の時

                                        Select Case IntVal_GetStyle(IntVal_Loop) And &HFFFF
                                            Case NSD_SEARCH_GET_STYLE.GET_ALL_MATCH
                                                If Cmp = 0 Then
                                                    Is_SpecialCompeaOK = True
                                                Else
                                                    Exit For
                                                End If
                                            Case NSD_SEARCH_GET_STYLE.GET_ALL_SMALL
                                                If Cmp < 0 Then
                                                    Is_SpecialCompeaOK = True
                                                Else
                                                    Exit For
                                                End If
                                            Case NSD_SEARCH_GET_STYLE.GET_ALL_LARGE
                                                If Cmp > 0 Then
                                                    Is_SpecialCompeaOK = True
                                                Else
                                                    Exit For
                                                End If
                                            ' Partial styles also accept equality:
                                            ' PART_SMALL_MATCH passes on Cmp <= 0 and
                                            ' PART_LARGE_MATCH on Cmp >= 0; a failing
                                            ' PART_LARGE_MATCH leaves the flag False, which ends
                                            ' the loop below.
                                            Case NSD_SEARCH_GET_STYLE.GET_PART_SMALL_MATCH
                                                If Cmp <= 0 Then
                                                    Is_SpecialCompeaOK = True
                                                Else
                                                    Exit For
                                                End If
                                            Case NSD_SEARCH_GET_STYLE.GET_PART_LARGE_MATCH
                                                If Cmp >= 0 Then
                                                    Is_SpecialCompeaOK = True
                                                End If
                                            ' Any other style on a non-string item ends the range
                                            ' test at once.
                                            Case Else
                                                Exit For
                                        End Select
                                    End If

                            End Select

                    End Select

                    If Is_SpecialCompeaOK = False Then
                        'デフォルト比較で一致がなければ抜ける
                        Exit For
                    End If
                Next

                '全域一致以外はデータを返す


                If Is_SpecialCompeaOK = True Then
                    'デフォルト比較で一致なら
                    '全域一致以外


                    Select Case IntVal_GetStyle(0) And &HFFFF
                        ' When every tested item passed, the first item's style overrides the
                        ' result: GET_ALL_MATCH reports 0, GET_ALL_SMALL -1 and GET_ALL_LARGE 1,
                        ' while other styles keep the last Cmp. The first style is used even when
                        ' CheckIndexNo chose another item.
                        Case NSD_SEARCH_GET_STYLE.GET_ALL_MATCH
                            Cmp = 0

                        Case NSD_SEARCH_GET_STYLE.GET_ALL_SMALL
                            Cmp = -1

                        Case NSD_SEARCH_GET_STYLE.GET_ALL_LARGE
                            Cmp = 1

                    End Select
                End If
            End If

        Catch ex As Exception
            ' The Cmp reached so far is still returned, so callers can tell a failure from a real
            ' order only through the error number.
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SEARCH_KEY_COMPEA)

        Finally
            ' Restores the culture captured before the switch, on success and failure alike.
            System.Threading.Thread.CurrentThread.CurrentCulture = Old_Cul
        End Try

        Return Cmp

    End Function
#End Region

End Class

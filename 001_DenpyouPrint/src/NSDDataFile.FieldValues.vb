' Reads and converts the values that NSDDataFile moves between record objects and its data and
' search files. Two overloads read one search record and then the start and end search keys it
' points to; another routine removes one record number from every search index list. Reflection
' reads public fields, and date fields are formatted as text by a chosen style. Raw stored values
' are converted back to a field's type, which includes parsing several legacy date layouts and, in
' one variant, a two-digit use-kind prefix. Each routine sets the shared error number through
' SetErrorNo, and the date parsers switch the thread culture to invariant and then restore it.
Option Explicit On

Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Threading

Partial Public Class NSDDataFile
    Implements IDisposable

    ''' <summary>
    ''' 指定の検索キー群レコードを読みます
    ''' </summary>
    ''' <param name="ClsRef_FileInfo">データファイル情報が入る</param>
    ''' <param name="ClsVal_SearchInfo">検索インデックス情報</param>
    ''' <param name="IntVal_SearchInfoNo">何個目の検索インデックスか</param>
    ''' <param name="IntVal_RecodeNo">検索キーファイルの読み込みたい位置</param>
    ''' <param name="ClsRef_SearchRecodeInfo">検索レコード情報</param>
    ''' <param name="ClsRef_Start_SearchKey">開始データの検索情報</param>
    ''' <param name="ClsRef_End_SearchKey">終了データの検索情報</param>
    ''' <param name="BlnVal_SetObject"> 検索オブジェクトのフィールドにセットする</param>
    ''' <returns>成功ならTrue</returns>
    ''' <remarks></remarks>
    Public Function ReadSearchKeyRecodeManagement(ByRef ClsRef_FileInfo As NSD_DataFileInfo, _
                                                  ByVal ClsVal_SearchInfo As NSDDataFile.NSD_SEARCH_DATA_INFO, _
                                                  ByVal IntVal_SearchInfoNo As Integer, _
                                                  ByVal IntVal_RecodeNo As Long, _
                                                  ByRef ClsRef_SearchRecodeInfo As NSD_DATA_SearchRecodeInfo, _
                                                  ByRef ClsRef_Start_SearchKey As NSD_DATA_SearchKeyInfo, _
                                                  ByRef ClsRef_End_SearchKey As NSD_DATA_SearchKeyInfo, _
                                                  Optional ByVal BlnVal_SetObject As Boolean = True) As Boolean

        ' Reads the search record at IntVal_RecodeNo and then the two key entries it names. The
        ' record holds Int64_StartRecodeNo and Int64_EndRecodeNo, which are passed to
        ' ReadSearchKeyTable to fill ClsRef_Start_SearchKey and ClsRef_End_SearchKey. The result
        ' stays False unless all three reads succeed.
        Dim blnRet As Boolean
        blnRet = False

        'エラーコードセット
        Call Me.SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        ' The search record has to be read first because it supplies the start and end record
        ' numbers that the two key reads below depend on.
        Try
            '検索レコードの読込み
            If Me.ReadWrite_SearchRecodeData(NSD_FILE_READ_WRITE.FILE_READ, _
                                             ClsRef_FileInfo.SearchFileNoS, _
                                             IntVal_RecodeNo, _
                                             ClsRef_SearchRecodeInfo, _
                                             True) = False Then
                ' A failed record read leaves the key arguments untouched, and the error number
                ' stays whatever the read routine set.
                Exit Try
            End If

            ' The start key is read before the end key. If the start read fails, the end key is
            ' never read.
            If Me.ReadSearchKeyTable(ClsRef_FileInfo, _
                                       ClsVal_SearchInfo, _
                                       IntVal_SearchInfoNo, _
                                       ClsRef_SearchRecodeInfo.Int64_StartRecodeNo, _
                                       ClsRef_Start_SearchKey, _
                                       BlnVal_SetObject) = False Then
                Exit Try
            End If
            ' The end key is read with the same index and the same BlnVal_SetObject choice as the
            ' start key.
            If Me.ReadSearchKeyTable(ClsRef_FileInfo, _
                                       ClsVal_SearchInfo, _
                                       IntVal_SearchInfoNo, _
                                       ClsRef_SearchRecodeInfo.Int64_EndRecodeNo, _
                                       ClsRef_End_SearchKey, _
                                       BlnVal_SetObject) = False Then
                Exit Try
            End If

            ' This point is reached only when the record read and both key reads returned True. An
            ' exception above instead sets ERR_READ_SEARCH_KEY_RECODE_MANAGEMENT01 and returns
            ' False.
            blnRet = True

        Catch ex As Exception
            'エラーコードセット
            Call Me.SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_SEARCH_KEY_RECODE_MANAGEMENT01)
        Finally

        End Try

        Return blnRet

    End Function
    ''' <summary>
    ''' 指定の検索キー群レコードを読みます
    ''' (テスト自由ログ機能)
    ''' </summary>
    ''' <param name="ClsRef_SearchArg">検索条件</param>
    ''' <param name="IntVal_RecodeNo">検索キーファイルの読み込みたい位置</param>
    ''' <param name="ClsRef_SearchRecodeInfo">検索レコード情報</param>
    ''' <param name="ClsRef_Start_SearchKey">開始データの検索情報</param>
    ''' <param name="ClsRef_End_SearchKey">終了データの検索情報</param>
    ''' <param name="BlnVal_SetObject"> 検索オブジェクトのフィールドにセットする</param>
    ''' <returns>成功ならTrue</returns>
    ''' <remarks></remarks>
    Public Function ReadSearchKeyRecodeManagement(ByRef ClsRef_SearchArg As NSD_SEARCH_ARGUMENT_INFO, _
                                                  ByVal IntVal_RecodeNo As Long, _
                                                  ByRef ClsRef_SearchRecodeInfo As NSD_DATA_SearchRecodeInfo, _
                                                  ByRef ClsRef_Start_SearchKey As NSD_DATA_SearchKeyInfo, _
                                                  ByRef ClsRef_End_SearchKey As NSD_DATA_SearchKeyInfo, _
                                                  Optional ByVal BlnVal_SetObject As Boolean = True) As Boolean

        ' Works the same way as the overload above, but takes the file information and index from
        ' the single search-argument bundle. An exception sets
        ' ERR_READ_SEARCH_KEY_RECODE_MANAGEMENT instead of the 01 code.
        Dim blnRet As Boolean
        blnRet = False

        'エラーコードセット
        Call Me.SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            '検索レコードの読込み
            If Me.ReadWrite_SearchRecodeData(NSD_FILE_READ_WRITE.FILE_READ, _
                                             ClsRef_SearchArg.FileInfo.SearchFileNoS, _
                                             IntVal_RecodeNo, _
                                             ClsRef_SearchRecodeInfo, _
                                             True) = False Then
                ' The record has to be read before the key reads below, because it carries the
                ' start and end record numbers they use.
                Exit Try
            End If
            '開始データの検索情報読み出し
            If Me.ReadSearchKeyTable(ClsRef_SearchArg, _
                                       ClsRef_SearchRecodeInfo.Int64_StartRecodeNo, _
                                       ClsRef_Start_SearchKey, _
                                       BlnVal_SetObject) = False Then
                Exit Try
            End If
            ' The end key is read only after the start key has been read successfully. Both keys
            ' go through the same ClsRef_SearchArg.
            If Me.ReadSearchKeyTable(ClsRef_SearchArg, _
                                       ClsRef_SearchRecodeInfo.Int64_EndRecodeNo, _
                                       ClsRef_End_SearchKey, _
                                       BlnVal_SetObject) = False Then
                Exit Try
            End If

            blnRet = True

        Catch ex As Exception
            'エラーコードセット
            Call Me.SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_SEARCH_KEY_RECODE_MANAGEMENT)
        Finally

        End Try

        Return blnRet

    End Function

    ''' <summary>
    ''' 検索キータブルから検索キーデータを削除
    ''' </summary>
    ''' <param name="ClsVal_FileInfo"></param>
    ''' <param name="Int64Val_RecodeNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function DeleteOneSearchInfoData(ByVal ClsVal_FileInfo As NSD_DataFileInfo, ByVal Int64Val_RecodeNo As Long) As Boolean
        ' Removes Int64Val_RecodeNo from each search index's list, taking the list by each
        ' SearchInfo entry's Index. It returns True only when the value was found and removed in
        ' every list. If SearchInfo is Nothing or empty, the loop never runs and the result is
        ' False.
        Dim blnRet As Boolean
        Dim intDeleteNo As Integer
        Dim intNo As Integer

        blnRet = False

        'エラーコードセット
        Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            ' Without search definitions there is nothing to remove, so the result stays False.
            If ClsVal_FileInfo.SearchInfo Is Nothing Then
                Exit Try
            End If
            With ClsVal_FileInfo
                If .SearchInfo Is Nothing = True Then
                    Exit Try
                End If
                'まずは全キーをさらってキーの順番を求める
                For intNo = 0 To .SearchInfo.Length - 1
                    ' The search is by value, because the lists hold record numbers as values. A
                    ' result of -1 means this index has no entry for the record.
                    intDeleteNo = ClsVal_FileInfo.SearchDataList(.SearchInfo(intNo).Index).IndexOfValue(Int64Val_RecodeNo)
                    If intDeleteNo <> -1 Then
                        ClsVal_FileInfo.SearchDataList(.SearchInfo(intNo).Index).RemoveAt(intDeleteNo)
                        blnRet = True
                    Else
                        ' The loop stops at the first index that lacks the record and returns
                        ' False. Removals already made in earlier indexes stay in place.
                        blnRet = False
                        Exit Try
                    End If
                Next
            End With
        Catch ex As Exception
            'エラーコードセット
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_DELETE_ONE_SEARCH_INFO_DATA)
        Finally

        End Try

        Return blnRet
    End Function

    ''' <summary>
    '''  指定フィールドの値を取得
    ''' </summary>
    ''' <param name="ClsVal_Obj">対象のオブジェクト</param>
    ''' <param name="ObjVal_FieldName">対象フィールド(文字列)</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetFieldObjectValue(ByVal ClsVal_Obj As Object, ByVal ObjVal_FieldName As Object) As Object
        ' Builds one value from an expression such as Code+'-'+Name. The expression is split on
        ' "+". Pieces containing a single quote are literals, and other pieces are field names
        ' read through GetOneFieldValue. The parts are joined with &, so the result is text, and a
        ' part returning Nothing adds nothing. If ClsVal_Obj is Nothing, the result is Nothing.
        Dim objRet As Object
        Dim intNo As Integer
        Dim strFieldName() As String
        Dim cultOld As CultureInfo
        '＋を見つけたら＋区切りで再分割し、個々に取得して文字結合する
        objRet = Nothing
        'エラーコードセット
        Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        '浮動小数点型の掛け算で不具合
        '10/10/19
        cultOld = CultureInfo.CurrentCulture
        Try
            ' Invariant culture is set for the whole build so that number and date text does not
            ' depend on the user's regional settings. The Finally block restores the old culture.
            Thread.CurrentThread.CurrentCulture = _
               CultureInfo.InvariantCulture
            If Not (ClsVal_Obj Is Nothing) Then
                ' The pieces are not trimmed. With "Code + Name", the lookup is for "Code " and "
                ' Name", which match no field and contribute nothing.
                strFieldName = ObjVal_FieldName.ToString.Split(CChar("+"))
                For intNo = 0 To strFieldName.Length - 1
                    ' Any quote in a piece marks it as a literal. All quotes are stripped, so
                    ' 'ABC' adds ABC.
                    If strFieldName(intNo).IndexOf("'"c) <> -1 Then
                        '文字列(シングルコーテーションがある場合は削除する)
                        objRet &= strFieldName(intNo).Replace("'", "")
                    Else
                        '文字列以外
                        objRet &= GetOneFieldValue(ClsVal_Obj, strFieldName(intNo))
                    End If
                Next
            End If
        Catch ex As Exception
            'エラーコードセット
            Call SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_FIELD_OBJECT_VALUE)
        Finally
            ' Restoring here also covers the exception path, so the caller's culture is never left
            ' as invariant.
            Thread.CurrentThread.CurrentCulture = cultOld
        End Try

        Return objRet
    End Function

    ''' <summary>
    ''' ひとつのフィールドの内容を取得
    ''' </summary>
    ''' <param name="ObjRef_Object">取得するオブジェクト</param>
    ''' <param name="StrVal_FieldName">値のフィールド名</param>
    ''' <param name="IntVal_DateFieldGetValue">日付型の場合の取得フォーマット</param>
    ''' <returns>オブジェクト</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function GetOneFieldValue(ByRef ObjRef_Object As Object, _
                                     ByVal StrVal_FieldName As String, _
                                     Optional ByVal IntVal_DateFieldGetValue As NSDDataFile.NSD_DATAFILE_DATEFIELD_GET_VALUE_STYLE = NSD_DATAFILE_DATEFIELD_GET_VALUE_STYLE.STYLE_AUTO) As Object

        ' Reads one public field by name through reflection. Date and DateTime fields are returned
        ' as formatted text, and other fields are returned as their raw value. A missing field, an
        ' unset date, or any exception returns Nothing.
        Dim objRet As Object

        Dim wfieldInfo As Reflection.FieldInfo
        Dim objValue As Object
        Dim clsDate As NSDDate
        Dim blnTime As Boolean

        Dim ex As Exception

        objRet = Nothing

        Try
            ' Type.GetField(String) finds public fields only and matches the name
            ' case-sensitively. A miss returns Nothing, and the method then returns Nothing.
            wfieldInfo = ObjRef_Object.GetType().GetField(StrVal_FieldName)
            If wfieldInfo IsNot Nothing Then
                If (IsDateField(wfieldInfo)) Then
                    objValue = wfieldInfo.GetValue(ObjRef_Object)
                    ' An empty date or DateTime.MinValue counts as no value, so the result is
                    ' Nothing instead of 0001/01/01.
                    If Not (objValue Is Nothing) AndAlso Not (DateTime.MinValue = objValue) Then
                        '値を求める
                        clsDate = Nothing
                        Try
                            clsDate = New NSDDate
                            Select Case IntVal_DateFieldGetValue
                                Case NSD_DATAFILE_DATEFIELD_GET_VALUE_STYLE.STYLE_AUTO
                                    blnTime = False
                                    ' STYLE_AUTO drops the time when the long-time text reads
                                    ' "0:00:00" or "00:00:00". For example, 2024/05/06 00:00:00
                                    ' becomes "2024/05/06", while 2024/05/06 09:30:00 keeps the
                                    ' time. The comparison uses the current culture's long-time
                                    ' pattern.
                                    Select Case FormatDateTime(CDate(objValue), vbLongTime)
                                        Case "0:00:00", "00:00:00"
                                            '時間が00:00:00の場合は時間を表示しない
                                            blnTime = True
                                    End Select
                                    If blnTime = True Then
                                        '時間表示なし
                                        objRet = clsDate.DateFormat(objValue, "yyyy/MM/dd")
                                    Else
                                        '時間表示あり
                                        objRet = clsDate.DateFormat(objValue, "yyyy/MM/dd HH:mm:ss")
                                    End If
                                ' The fixed styles ignore the actual time value: STYLE_DATE always
                                ' gives yyyy/MM/dd, STYLE_DATETIME always adds HH:mm:ss, and
                                ' STYLE_TIME gives only HH:mm:ss.
                                Case NSD_DATAFILE_DATEFIELD_GET_VALUE_STYLE.STYLE_DATE
                                    '時間表示なし
                                    objRet = clsDate.DateFormat(objValue, "yyyy/MM/dd")
                                Case NSD_DATAFILE_DATEFIELD_GET_VALUE_STYLE.STYLE_DATETIME
                                    '時間表示あり
                                    objRet = clsDate.DateFormat(objValue, "yyyy/MM/dd HH:mm:ss")
                                Case NSD_DATAFILE_DATEFIELD_GET_VALUE_STYLE.STYLE_TIME
                                    '時間表示のみ
                                    objRet = clsDate.DateFormat(objValue, "HH:mm:ss")
                            End Select

                        Catch ex
                        Finally
                            ' A formatting exception is swallowed here. In that case objRet keeps
                            ' Nothing or whatever was already assigned.
                            clsDate = Nothing
                        End Try
                    End If
                Else
                    ' Non-date fields are returned unchanged as their boxed values, with no
                    ' formatting.
                    objRet = wfieldInfo.GetValue(ObjRef_Object)
                End If
            End If
        Catch ex

        End Try

        Return objRet

    End Function

    ''' <summary>
    ''' Converts a stored value into the form the target field expects. Date fields go through
    ''' GetDateValue, and integer fields go through ConvertInteger. Every other type is passed
    ''' through unchanged, and an exception returns Nothing.
    ''' </summary>
    Public Function GetValue_SettingFieldValue(ByRef ClsRef_OneField As System.Reflection.FieldInfo, ByRef ObjRef_Value As Object) As Object
        Dim objRet As Object

        objRet = Nothing
        Try
            If (Me.IsDateField(ClsRef_OneField)) Then
                objRet = Me.GetDateValue(ObjRef_Value)
            ElseIf (Me.IsIntegerField(ClsRef_OneField)) Then
                objRet = Mdl_LowLevelFunction.ConvertInteger(ObjRef_Value)
            Else
                objRet = ObjRef_Value
            End If
        Catch ex As Exception
        Finally
        End Try
        Return objRet
    End Function

    ''' <summary>
    ''' 日付値を取得
    ''' </summary>
    ''' <param name="ObjRef_Value">変換前の値</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetDateValue(ByRef ObjRef_Value As Object) As Object
        ' Parses a stored date in several layouts and returns a DateTime. The layouts are a plain
        ' date string, a value with a two-character prefix, an 8-, 6- or 4-digit run, and a
        ' year/month form. Missing parts are filled in and out-of-range parts are clamped. A
        ' Nothing input returns Nothing.
        Dim objRet As Object

        Dim cultOld As CultureInfo
        Dim blnError As Boolean
        Dim strValue As String
        Dim strWk() As String  ' Byval Delimiterストリングの配列として戻ります。
        Dim strWk2() As String  ' Byval Delimiterストリングの配列として戻ります。
        Dim strSplit As String
        Dim intReki As Integer
        Dim intTuki As Integer
        Dim intNitizi As Integer
        Dim strYears As String
        Dim strMonth As String
        Dim strDay As String
        objRet = Nothing
        Try
            '浮動小数点型の掛け算で不具合
            '10/10/19
            cultOld = CultureInfo.CurrentCulture
            Try

                ' IsDate and ToDateTime below both read the thread culture, so parsing runs under
                ' invariant culture. The old culture is restored in Finally.
                Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture

                If Not (ObjRef_Value Is Nothing) Then
                    strValue = ObjRef_Value.ToString.Clone
                    ' Six digits before the first separator mean the value has a two-character
                    ' prefix before a yyyy/MM/dd HH:mm:ss date. For example, "102024/05/06
                    ' 12:00:00" becomes "2024/05/06 12:00:00".
                    If Regex.IsMatch(strValue, "\d\d\d\d\d\d[/-]\d\d[/-]\d\d[ ]\d\d[:]\d\d[:]\d\d") = True Then
                        strValue = strValue.Substring(2)
                    End If

                    ' Any run of five or more digits anywhere also strips the first two
                    ' characters. For example, "1020240506" becomes "20240506".
                    If Regex.IsMatch(strValue, "\d\d\d\d\d\d*") = True Then
                        strValue = strValue.Substring(2)
                    End If

                    blnError = False
                    strSplit = "/"
                    ' A hyphen anywhere makes "-" the separator. Otherwise "/" is used, so
                    ' "2024-05-06" and "2024/05/06" both split into three parts.
                    If strValue.IndexOf("-") <> -1 Then
                        strSplit = "-"
                    End If

                    strWk = strValue.Split(CChar(strSplit))

                    ' IsDate is checked on the original, unstripped value. Only a three-part value
                    ' whose first part has at most four characters is converted directly.
                    ' Everything else goes to the field-by-field path below.
                    If IsDate(ObjRef_Value) = True Then
                        '旧データの場合・・・・
                        If strWk.Length = 3 Then
                            ' When the year part is longer than four characters, only its last
                            ' four are kept and the value is rebuilt below.
                            If strWk(0).Length > 4 Then
                                strWk(0) = strWk(0).Substring(strWk(0).Length - 4)
                                blnError = True
                            Else
                                '日付型の場合
                                objRet = System.Convert.ToDateTime(ObjRef_Value)
                            End If
                        Else
                            blnError = True
                        End If
                    Else
                        blnError = True
                    End If

                    ' Year, month and day are taken from the split pieces and rebuilt as y/M/d
                    ' text before conversion.
                    If blnError = True Then
                        '新しいデータの場合・・・
                        intReki = 0
                        intTuki = 0
                        intNitizi = 0
                        strYears = Nothing
                        strMonth = Nothing
                        strDay = Nothing
                        Select Case strWk.Length
                            Case 1
                                ' A leading "00" is removed. For example, "0020240506" becomes
                                ' "20240506" and then gives 2024, 05 and 06.
                                If strWk(0).StartsWith("00") = True Then
                                    '先頭の００を除去する
                                    strWk(0) = strWk(0).Substring(2)
                                End If
                                If String.IsNullOrEmpty(strWk(0)) Then
                                    '日付なしは再セットしない
                                Else
                                    ' An 8-or-more-character run gives yyyyMMdd. Six characters
                                    ' give yyMMdd, and four give yyMM, which leaves the day to
                                    ' default to 1. Other lengths leave every part empty, so the
                                    ' defaults below apply.
                                    If strWk(0).Length >= 8 Then
                                        strYears = strWk(0).Substring(0, 4)
                                        strMonth = strWk(0).Substring(4, 2)
                                        strDay = strWk(0).Substring(6, 2)
                                    ElseIf strWk(0).Length = 6 Then
                                        strYears = strWk(0).Substring(0, 2)
                                        strMonth = strWk(0).Substring(2, 2)
                                        strDay = strWk(0).Substring(4, 2)
                                    ElseIf strWk(0).Length = 4 Then
                                        strYears = strWk(0).Substring(0, 2)
                                        strMonth = strWk(0).Substring(2, 2)
                                    Else
                                        '変換できない
                                    End If
                                End If
                            ' Two pieces are taken as year and month. The day is missing and
                            ' becomes 1.
                            Case 2
                                strYears = strWk(0)
                                strMonth = strWk(1)
                            Case Else
                                If strWk.Length >= 3 Then
                                    strYears = strWk(0)
                                    strMonth = strWk(1)
                                    strDay = strWk(2)
                                End If
                        End Select
                        If IsNumeric(strYears) = True Then intReki = CInt(strYears)
                        If IsNumeric(strMonth) = True Then intTuki = CInt(strMonth)
                        If String.IsNullOrEmpty(strDay) = False Then
                            ' Only the text before the first space is kept as the day, so "06
                            ' 12:00:00" gives 06 and the time is dropped on this path.
                            strWk2 = (strDay & " ").Split(CChar(" "))
                            strDay = strWk2(0)
                        End If
                        If IsNumeric(strDay) = True Then intNitizi = CInt(strDay)
                        '日付なしは再セットしない
                        Select Case intNitizi
                            ' Clamping rule: a day of 0 becomes 1 and a day of 32 or more becomes
                            ' 31. A month of 0 becomes 1 and a month of 13 or more becomes 12.
                            ' Non-numeric parts count as 0.
                            Case 0
                                intNitizi = 1
                            Case Is >= 32
                                intNitizi = 31
                        End Select
                        Select Case intTuki
                            Case 0
                                intTuki = 1
                            Case Is >= 13
                                intTuki = 12
                        End Select
                        Select Case intReki
                            Case 0
                                ' A missing or zero year is replaced by the current year.
                                intReki = Year(Now)
                        End Select
                        ' The day steps down until the text is a valid date, but not below 28. For
                        ' example, 2023/2/31 tries 31, 30 and 29, then stops at 2023/2/28. If
                        ' ToDateTime then throws, the exception is swallowed and objRet keeps the
                        ' built string.
                        Do
                            objRet = CStr(intReki) & "/" & CStr(intTuki) & "/" & CStr(intNitizi)
                            If IsDate(objRet) = True Then Exit Do
                            If intNitizi <= 28 Then Exit Do
                            intNitizi -= 1
                        Loop
                        '日付型の場合
                        objRet = System.Convert.ToDateTime(objRet)
                    End If

                End If
            Catch ex As Exception
            Finally
                ' The culture is restored even when parsing threw, because this Finally belongs to
                ' the inner Try.
                Thread.CurrentThread.CurrentCulture = cultOld
            End Try
        Catch ex As Exception
        End Try

        Return objRet
    End Function

    ''' <summary>
    ''' 日付値を取得
    ''' </summary>
    '''<param name="ObjRef_Value">変換前の値</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function GetDateValueAndUsekind(ByRef ObjRef_Value As Object, ByRef IntRef_UseKind As NSDDataFile.NSD_DATA_USE_KIND) As Object
        ' Parses a date the same way as GetDateValue. It also reports a use kind through
        ' IntRef_UseKind, taken from a two-digit prefix: 10 means USE_OK, 30 means USE_STOP, 90
        ' means USE_DELETE, and anything else means USE_OK.
        Dim objRet As Object
        Dim cultOld As CultureInfo
        Dim blnError As Boolean
        Dim strValue As String
        Dim strWk() As String  ' Byval Delimiterストリングの配列として戻ります。
        Dim strWk2() As String  ' Byval Delimiterストリングの配列として戻ります。
        Dim strSplit As String
        Dim intReki As Integer
        Dim intTuki As Integer
        Dim intNitizi As Integer
        Dim strYears As String
        Dim strMonth As String
        Dim strDay As String
        Dim strUseKind As String

        objRet = Nothing
        Try
            '浮動小数点型の掛け算で不具合
            '10/10/19
            cultOld = CultureInfo.CurrentCulture
            Try

                Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture

                ' The use kind is set to USE_OK before the null check, so a Nothing value returns
                ' Nothing with USE_OK.
                IntRef_UseKind = NSDDataFile.NSD_DATA_USE_KIND.USE_OK

                If Not (ObjRef_Value Is Nothing) Then
                    strValue = ObjRef_Value.ToString.Clone
                    ' Without a prefix, the use kind defaults to 10, which maps to USE_OK.
                    strUseKind = 10
                    If Regex.IsMatch(strValue, "\d\d\d\d\d\d[/-]\d\d[/-]\d\d[ ]\d\d[:]\d\d[:]\d\d") = True Then
                        ' The first two characters are taken as the use kind before they are
                        ' stripped. For example, "302024/05/06 00:00:00" gives USE_STOP and a
                        ' 2024/05/06 date.
                        strUseKind = strValue.Substring(0, 2)
                        strValue = strValue.Substring(2)
                    End If

                    If Regex.IsMatch(strValue, "\d\d\d\d\d\d*") = True Then
                        strUseKind = strValue.Substring(0, 2)
                        strValue = strValue.Substring(2)
                    End If

                    ' For a digit run, the prefix comes from the second test. For example,
                    ' "9020240506" gives USE_DELETE with 2024/05/06, and "20240506" gives prefix
                    ' 20, which falls to USE_OK.
                    Select Case Mdl_LowLevelFunction.ConvertInt32(strUseKind)
                        Case 10
                            IntRef_UseKind = NSDDataFile.NSD_DATA_USE_KIND.USE_OK
                        Case 30
                            IntRef_UseKind = NSDDataFile.NSD_DATA_USE_KIND.USE_STOP
                        Case 90
                            IntRef_UseKind = NSDDataFile.NSD_DATA_USE_KIND.USE_DELETE
                        Case Else
                            '不明は仕方ないので有効として
                            IntRef_UseKind = NSDDataFile.NSD_DATA_USE_KIND.USE_OK
                    End Select

                    blnError = False
                    strSplit = "/"
                    If strValue.IndexOf("-") <> -1 Then
                        strSplit = "-"
                    End If

                    strWk = strValue.Split(CChar(strSplit))

                    ' From here on, the date parsing repeats GetDateValue step by step. IsDate
                    ' still sees the original value with its prefix.
                    If IsDate(ObjRef_Value) = True Then
                        '旧データの場合・・・・
                        If strWk.Length = 3 Then
                            If strWk(0).Length > 4 Then
                                strWk(0) = strWk(0).Substring(strWk(0).Length - 4)
                                blnError = True
                            Else
                                '日付型の場合
                                objRet = System.Convert.ToDateTime(ObjRef_Value)
                            End If
                        Else
                            blnError = True
                        End If
                    Else
                        blnError = True
                    End If

                    If blnError = True Then
                        '新しいデータの場合・・・
                        intReki = 0
                        intTuki = 0
                        intNitizi = 0
                        strYears = Nothing
                        strMonth = Nothing
                        strDay = Nothing
                        Select Case strWk.Length
                            Case 1
                                If strWk(0).StartsWith("00") = True Then
                                    '先頭の００を除去する
                                    strWk(0) = strWk(0).Substring(2)
                                End If
                                If String.IsNullOrEmpty(strWk(0)) Then
                                    '日付なしは再セットしない
                                Else
                                    If strWk(0).Length >= 8 Then
                                        strYears = strWk(0).Substring(0, 4)
                                        strMonth = strWk(0).Substring(4, 2)
                                        strDay = strWk(0).Substring(6, 2)
                                    ElseIf strWk(0).Length = 6 Then
                                        strYears = strWk(0).Substring(0, 2)
                                        strMonth = strWk(0).Substring(2, 2)
                                        strDay = strWk(0).Substring(4, 2)
                                    ElseIf strWk(0).Length = 4 Then
                                        strYears = strWk(0).Substring(0, 2)
                                        strMonth = strWk(0).Substring(2, 2)
                                    Else
                                        '変換できない
                                    End If
                                End If
                            Case 2
                                strYears = strWk(0)
                                strMonth = strWk(1)
                            Case Else
                                If strWk.Length >= 3 Then
                                    strYears = strWk(0)
                                    strMonth = strWk(1)
                                    strDay = strWk(2)
                                End If
                        End Select
                        If IsNumeric(strYears) = True Then intReki = CInt(strYears)
                        If IsNumeric(strMonth) = True Then intTuki = CInt(strMonth)
                        If String.IsNullOrEmpty(strDay) = False Then
                            strWk2 = (strDay & " ").Split(CChar(" "))
                            strDay = strWk2(0)
                        End If
                        If IsNumeric(strDay) = True Then intNitizi = CInt(strDay)
                        '日付なしは再セットしない
                        Select Case intNitizi
                            Case 0
                                intNitizi = 1
                            Case Is >= 32
                                intNitizi = 31
                        End Select
                        Select Case intTuki
                            Case 0
                                intTuki = 1
                            Case Is >= 13
                                intTuki = 12
                        End Select
                        Select Case intReki
                            Case 0
                                intReki = Year(Now)
                        End Select
                        ' The same day-stepping loop as in GetDateValue applies: an invalid day is
                        ' lowered one at a time, stopping at 28.
                        Do
                            objRet = CStr(intReki) & "/" & CStr(intTuki) & "/" & CStr(intNitizi)
                            If IsDate(objRet) = True Then Exit Do
                            If intNitizi <= 28 Then Exit Do
                            intNitizi -= 1
                        Loop
                        '日付型の場合
                        objRet = System.Convert.ToDateTime(objRet)
                    End If

                End If
            Catch ex As Exception
            Finally
                Thread.CurrentThread.CurrentCulture = cultOld
            End Try
        Catch ex As Exception
        End Try

        Return objRet
    End Function

    ''' <summary>
    ''' True when the field's CLR type name is Date or DateTime, ignoring case. A Nullable(Of
    ''' DateTime) field has the type name Nullable`1 and is not treated as a date. A Nothing field
    ''' is caught and gives False.
    ''' </summary>
    Public Function IsDateField(ByRef ClsRef_OneField As System.Reflection.FieldInfo) As Boolean
        Dim blnRet As Boolean

        Dim ex As Exception

        blnRet = False

        Try
            ' VB's Date is System.DateTime, so its reported name is DateTime.
            Select Case ClsRef_OneField.FieldType.Name.ToUpper
                Case "DATE", "DATETIME"
                    blnRet = True
            End Select
        Catch ex
        End Try

        Return blnRet

    End Function

    ''' <summary>
    ''' True only for field types whose name is Integer, Int16 or Int32, ignoring case. Long (Int64)
    ''' fields are not included, so GetValue_SettingFieldValue passes their values through
    ''' unchanged.
    ''' </summary>
    Public Function IsIntegerField(ByRef ClsRef_OneField As System.Reflection.FieldInfo) As Boolean
        Dim blnRet As Boolean

        Dim ex As Exception

        blnRet = False

        Try
            ' VB Short is Int16 and Integer is Int32, so both convert through ConvertInteger.
            Select Case ClsRef_OneField.FieldType.Name.ToUpper
                Case "INTEGER", "INT16", "INT32"
                    blnRet = True
            End Select
        Catch ex
        End Try

        Return blnRet

    End Function

End Class

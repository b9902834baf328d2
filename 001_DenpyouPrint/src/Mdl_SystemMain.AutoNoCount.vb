' Completes an automatically numbered field the user has already typed into by zero-padding it to
' a fixed width. Both overloads find the configured count field among the search fields and read
' the visible box's trimmed text. Slip numbers follow the style in the slip-number info: 8
' characters, a year prefix with a 4 or 5 digit number, or a two-digit year with a 6 or 7 digit
' number. Other tables are padded to a per-table width from the program's system info. Text at or
' above the target length is kept, and the first rewritten field ends the search.
Imports System.Data.OleDb
Imports NSD_DataFileInfo = DenpyouPrint.NSDDataFile.NSD_DataFileInfo
Imports NSD_SQL_ORDER = DenpyouPrint.NSDDataFile.NSD_DataFileInfo.NSD_SQL_ORDER
Imports NSD_SQL_WHERE = DenpyouPrint.NSDDataFile.NSD_DataFileInfo.NSD_SQL_WHERE
Imports NSD_SQL_WHERE_DATA = DenpyouPrint.NSDDataFile.NSD_DataFileInfo.NSD_SQL_WHERE_DATA
Imports NSD_SEARCH_INFO = DenpyouPrint.NSDDataFile.NSD_DataFileInfo.NSD_SEARCH_INFO
Imports NSD_DENPYOU_NO_STYLE = DenpyouPrint.NSDDataFile.NSD_DENPYOU_NO_STYLE
Imports NSD_BUMON_NO_STYLE = DenpyouPrint.NSDDataFile.NSD_BUMON_NO_STYLE
Imports NSD_TANTOU_NO_STYLE = DenpyouPrint.NSDDataFile.NSD_TANTOU_NO_STYLE
Imports NSD_GYOUSHA_NO_STYLE = DenpyouPrint.NSDDataFile.NSD_GYOUSHA_NO_STYLE

Partial Module Mdl_SystemMain
    ''' <summary>
    ''' 自動採番処理
    ''' </summary>
    ''' <remarks>2015/08/28</remarks>
    Public Function SetAutoNoCount(
        ByVal ClsVal_FileInfo As NSD_DataFileInfo,
        ByVal IntVal_TableNo As NSDSystemTable.TableNo,
        ByVal IntVal_SearchInfoNo As Integer,
        ByVal ClsVal_DenpyouNoInfo As NSDSystemTable.NSDDenpyouNo_Info,
        ByRef ClsRef_TextBox() As NSDTextBox) As Boolean
        ' Stays False only when an exception escapes the outer Try; every normal path returns
        ' True.
        Dim BlnRtn As Boolean = False
        Try

            Dim IntWk_FieldCount As Integer = 0
            Dim IntWk_FieldNo As Integer = 0

            Dim StrWk_NowData As String = Nothing


            ' With no count field configured there is nothing to pad, and that counts as success.
            If String.IsNullOrEmpty(ClsVal_FileInfo.CountSpecifyFieldName) = True Then
                Return True
            End If

            '指定項目＝現在の項目のとき
            IntWk_FieldCount = ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).FieldNames.Length
            ' The field index also indexes ClsRef_TextBox, so the text box array must follow the
            ' order of FieldNames and be at least as long.
            For IntWk_FieldNo = 0 To IntWk_FieldCount - 1
                If ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).FieldNames(IntWk_FieldNo) = ClsVal_FileInfo.CountSpecifyFieldName Then
                    ' Hidden boxes are skipped, and so are blank or whitespace-only entries below;
                    ' numbering only adjusts what was typed.
                    If ClsRef_TextBox(IntWk_FieldNo).SetTextBox.Visible = True Then
                        '項目があるとき

                        StrWk_NowData = ClsRef_TextBox(IntWk_FieldNo).SetTextBox.Text

                        If String.IsNullOrEmpty(StrWk_NowData) = False AndAlso String.IsNullOrEmpty(StrWk_NowData.Trim) = False Then
                            '自動採番項目が既に入力されているとき
                            StrWk_NowData = StrWk_NowData.Trim
                            Select Case IntVal_TableNo
                                Case NSDSystemTable.TableNo.Tbl_Denpyou
                                    '伝票の時
                                    Dim CLS_DenpyouNo_Info_Work As NSDSystemTable.NSDDenpyouNo_Info = Nothing
                                    ' Slip-number settings come from the caller when given.
                                    ' Otherwise a new info object is filled by ReadDenpyouNoInfo.
                                    If ClsVal_DenpyouNoInfo Is Nothing = True Then
                                        If CLS_DenpyouNo_Info_Work Is Nothing = True Then
                                            CLS_DenpyouNo_Info_Work = New NSDSystemTable.NSDDenpyouNo_Info
                                        End If
                                        ReadDenpyouNoInfo(CLS_DenpyouNo_Info_Work)
                                    Else
                                        CLS_DenpyouNo_Info_Work = ClsVal_DenpyouNoInfo
                                    End If
                                    Dim IntWk_DenkyoNoLen As Integer = 0

                                    ' The masked style picks the layout. STYLE_NO is a plain
                                    ' number padded to 8 characters; every other value goes
                                    ' through the year-and-number handling.
                                    Select Case CLS_DenpyouNo_Info_Work.Int_DenpyoNoStyle And NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_MASK

                                        Case NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_NO
                                            IntWk_DenkyoNoLen = 8
                                            ' Text of 8 or more characters is kept and the loop
                                            ' moves on to later fields. Shorter text is padded,
                                            ' e.g. 123 becomes 00000123.
                                            If StrWk_NowData.Length >= IntWk_DenkyoNoLen = True Then
                                                Continue For
                                            End If

                                            ClsRef_TextBox(IntWk_FieldNo).SetTextBox.Text = StrWk_NowData.PadLeft(IntWk_DenkyoNoLen, "0"c)
                                            ' Lets the form process pending messages, such as
                                            ' repainting the box, before the search stops at this
                                            ' field.
                                            Application.DoEvents()
                                            Exit For

                                        Case Else
                                            Dim StrWk_Year As String = Nothing  ' 年(西暦の下2ケタ)
                                            Dim strWk_No As String = Nothing    ' 番号
                                            If String.IsNullOrEmpty(StrWk_NowData) = False Then
                                                If StrWk_NowData.IndexOf("-"c) <> -1 Then
                                                    ' Appending two hyphens guarantees index 1 exists
                                                    ' after Split. 24-15 splits into 24, 15 and empty
                                                    ' parts; 24- gives year 24 and an empty number.
                                                    Dim StrWk_Ary() As String = (StrWk_NowData & "--").Split({"-"c})
                                                    StrWk_Year = StrWk_Ary(0)
                                                    strWk_No = StrWk_Ary(1)
                                                Else
                                                    ' Without a hyphen the whole entry is the number
                                                    ' part, and the year is filled in below.
                                                    strWk_No = StrWk_NowData
                                                End If
                                            End If

                                            Dim DteClass_DateEdit As NSDDate = Nothing
                                            ' Any exception in this block is caught and ignored,
                                            ' so the entry stays as typed and the loop carries on
                                            ' with the next field.
                                            Try

                                                DteClass_DateEdit = New NSDDate
                                                ' Only the low 16 bits of the style choose the case:
                                                ' 2 or 4 for a year prefix with 4 or 5 digit
                                                ' numbers, 8 or 16 for the longer numbers. Any other
                                                ' value leaves the text untouched.
                                                Select Case CLS_DenpyouNo_Info_Work.Int_DenpyoNoStyle And CInt(&HFFFFUI)

                                                    Case 2, 4
                                                        Dim IntWk_NoLen As Integer = 0
                                                        Select Case CLS_DenpyouNo_Info_Work.Int_DenpyoNoStyle And CInt(&HFFFFUI)

                                                            Case 2
                                                                IntWk_DenkyoNoLen = 8
                                                                IntWk_NoLen = 4

                                                            Case 4
                                                                IntWk_DenkyoNoLen = 9
                                                                IntWk_NoLen = 5

                                                        End Select
                                                        ' The check counts the raw trimmed text, hyphen
                                                        ' included, so 12-345 (6 characters) is rebuilt
                                                        ' under style 2. Exit Select leaves the style
                                                        ' Select, and the loop goes on to the next field.
                                                        If StrWk_NowData.Length >= IntWk_DenkyoNoLen = True Then
                                                            Exit Select
                                                        End If

                                                        If String.IsNullOrEmpty(StrWk_Year) = True Then
                                                            ' An empty year takes the current date formatted as
                                                            ' yyyyMM minus its first two characters, leaving a
                                                            ' four-character prefix.
                                                            StrWk_Year = DteClass_DateEdit.DateFormat(Now, "yyyyMM").Substring(2)
                                                        Else
                                                            Select Case StrWk_Year.Length
                                                                Case 1, 2
                                                                    ' A one- or two-character year is padded to two and
                                                                    ' placed after the current two-digit year, e.g. 3
                                                                    ' becomes the year followed by 03.
                                                                    StrWk_Year = DteClass_DateEdit.DateFormat(Now, "yyyy").Substring(2) & StrWk_Year.PadLeft(2, "0"c)

                                                                Case 3
                                                                    ' Three characters are padded to four, e.g. 406
                                                                    ' becomes 0406; four or more characters are used as
                                                                    ' typed.
                                                                    StrWk_Year = StrWk_Year.PadLeft(4, "0"c)

                                                                Case Else

                                                            End Select
                                                        End If

                                                        ' An empty number part, as in an entry like 12-,
                                                        ' starts at 1.
                                                        If String.IsNullOrEmpty(strWk_No) = True Then
                                                            strWk_No = "1"
                                                        End If

                                                        strWk_No = strWk_No.PadLeft(IntWk_NoLen, "0"c)

                                                        ' Example, style 4 and entry 3-12: the prefix is the
                                                        ' current two-digit year plus 03, the number is
                                                        ' 00012, and the result has nine characters.
                                                        ClsRef_TextBox(IntWk_FieldNo).SetTextBox.Text = StrWk_Year & strWk_No
                                                        Application.DoEvents()
                                                        Exit For

                                                    Case 8, 16
                                                        Dim IntWk_NoLen As Integer = 0
                                                        ' Here the full masked style picks the widths. If it
                                                        ' matches neither STYLE_Year6 nor STYLE_Year7, both
                                                        ' lengths stay 0, the check below always exits, and
                                                        ' the text is kept.
                                                        Select Case CLS_DenpyouNo_Info_Work.Int_DenpyoNoStyle And NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_MASK

                                                            Case NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year6
                                                                IntWk_NoLen = 6
                                                                IntWk_DenkyoNoLen = 8

                                                            Case NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year7
                                                                IntWk_NoLen = 7
                                                                IntWk_DenkyoNoLen = 9

                                                        End Select
                                                        If StrWk_NowData.Length >= IntWk_DenkyoNoLen = True Then
                                                            Exit Select
                                                        End If

                                                        '■年
                                                        If String.IsNullOrEmpty(StrWk_Year) = True Then
                                                            ' This prefix is only the two-digit current year,
                                                            ' not the four-character prefix used by styles 2 and
                                                            ' 4.
                                                            StrWk_Year = DteClass_DateEdit.DateFormat(Now, "yyyy").Substring(2)
                                                        Else
                                                            ' A typed one-character year is padded to two; a
                                                            ' longer one is kept whole.
                                                            StrWk_Year = StrWk_Year.PadLeft(2, "0"c)
                                                        End If

                                                        '■No
                                                        If String.IsNullOrEmpty(strWk_No) = True Then
                                                            strWk_No = "1"
                                                        End If
                                                        ' Example, STYLE_Year6 and entry 5-42: year 05 and
                                                        ' number 000042 make 05000042.
                                                        strWk_No = strWk_No.PadLeft(IntWk_NoLen, "0"c)

                                                        '■伝票番号表示
                                                        ClsRef_TextBox(IntWk_FieldNo).SetTextBox.Text = StrWk_Year & strWk_No
                                                        Application.DoEvents()
                                                        Exit For

                                                    Case Else

                                                End Select

                                            Catch ex As Exception

                                            Finally
                                                DteClass_DateEdit = Nothing

                                            End Try
                                    End Select


                                Case Else

                                    ' Other tables take their width from
                                    ' Int_MasterTable_MasterCountNo, indexed by table number. With
                                    ' width 5, 42 becomes 00042 and 123456 is left alone.
                                    If StrWk_NowData.Length >= ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(IntVal_TableNo) Then
                                        Continue For
                                    End If

                                    ClsRef_TextBox(IntWk_FieldNo).SetTextBox.Text = StrWk_NowData.PadLeft(ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(IntVal_TableNo), "0"c)
                                    Application.DoEvents()
                                    Exit For

                            End Select
                        Else
                            '自動採番項目が入力されていない
                        End If
                    End If
                End If
            Next

            ' Reached whether a field was rewritten or none matched.
            BlnRtn = True
        Catch ex As Exception

        End Try
        Return BlnRtn
    End Function

    ''' <summary>
    ''' 自動採番処理
    ''' </summary>
    ''' <remarks>2015/08/28</remarks>
    Public Function SetAutoNoCount(
        ByVal ClsVal_FileInfo As NSD_DataFileInfo,
        ByVal IntVal_TableNo As NSDSystemTable.TableNo,
        ByVal IntVal_SearchInfoNo As Integer,
        ByVal ClsVal_DenpyouNoInfo As NSDSystemTable.NSDDenpyouNo_Info,
        ByRef ClsRef_TextBox As TextBox) As Boolean
        ' Same steps as the array overload, but this one TextBox stands in for every field. A name
        ' match at any index reads and rewrites this box, so only whether the count field appears
        ' in FieldNames matters.
        Dim BlnRtn As Boolean = False
        Try

            Dim IntWk_FieldCount As Integer = 0
            Dim IntWk_FieldNo As Integer = 0

            Dim StrWk_NowData As String = Nothing


            ' An empty count field name ends the call with True before SearchInfo is touched.
            If String.IsNullOrEmpty(ClsVal_FileInfo.CountSpecifyFieldName) = True Then
                Return True
            End If

            '指定項目＝現在の項目のとき
            IntWk_FieldCount = ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).FieldNames.Length
            ' The loop still runs once per field name even though only one box is involved;
            ' SearchInfo(IntVal_SearchInfoNo) must exist.
            For IntWk_FieldNo = 0 To IntWk_FieldCount - 1
                If ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).FieldNames(IntWk_FieldNo) = ClsVal_FileInfo.CountSpecifyFieldName Then
                    ' A hidden box is never changed, whichever field name matched.
                    If ClsRef_TextBox.Visible = True Then
                        '項目があるとき

                        StrWk_NowData = ClsRef_TextBox.Text

                        If String.IsNullOrEmpty(StrWk_NowData) = False AndAlso String.IsNullOrEmpty(StrWk_NowData.Trim) = False Then
                            '自動採番項目が既に入力されているとき
                            StrWk_NowData = StrWk_NowData.Trim
                            Select Case IntVal_TableNo
                                Case NSDSystemTable.TableNo.Tbl_Denpyou
                                    '伝票の時
                                    Dim CLS_DenpyouNo_Info_Work As NSDSystemTable.NSDDenpyouNo_Info = Nothing
                                    ' Without caller-supplied info, each call builds a new object
                                    ' and reads the slip-number settings again through
                                    ' ReadDenpyouNoInfo.
                                    If ClsVal_DenpyouNoInfo Is Nothing = True Then
                                        If CLS_DenpyouNo_Info_Work Is Nothing = True Then
                                            CLS_DenpyouNo_Info_Work = New NSDSystemTable.NSDDenpyouNo_Info
                                        End If
                                        ReadDenpyouNoInfo(CLS_DenpyouNo_Info_Work)
                                    Else
                                        CLS_DenpyouNo_Info_Work = ClsVal_DenpyouNoInfo
                                    End If
                                    Dim IntWk_DenkyoNoLen As Integer = 0

                                    Select Case CLS_DenpyouNo_Info_Work.Int_DenpyoNoStyle And NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_MASK

                                        Case NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_NO
                                            IntWk_DenkyoNoLen = 8
                                            If StrWk_NowData.Length >= IntWk_DenkyoNoLen = True Then
                                                ' Continue For only reaches further matches of the
                                                ' same name, which see the same box and the same
                                                ' long text.
                                                Continue For
                                            End If

                                            ClsRef_TextBox.Text = StrWk_NowData.PadLeft(IntWk_DenkyoNoLen, "0"c)
                                            Application.DoEvents()
                                            Exit For

                                        Case Else
                                            Dim StrWk_Year As String = Nothing  ' 年(西暦の下2ケタ)
                                            Dim strWk_No As String = Nothing    ' 番号
                                            If String.IsNullOrEmpty(StrWk_NowData) = False Then
                                                If StrWk_NowData.IndexOf("-"c) <> -1 Then
                                                    ' Split keeps empty parts, so 12- yields year 12 and
                                                    ' an empty number that becomes 1 below.
                                                    Dim StrWk_Ary() As String = (StrWk_NowData & "--").Split({"-"c})
                                                    StrWk_Year = StrWk_Ary(0)
                                                    strWk_No = StrWk_Ary(1)
                                                Else
                                                    strWk_No = StrWk_NowData
                                                End If
                                            End If

                                            Dim DteClass_DateEdit As NSDDate = Nothing
                                            Try

                                                DteClass_DateEdit = New NSDDate
                                                ' The low 16 bits select the layout as in the array
                                                ' overload; a value outside 2, 4, 8 and 16 leaves
                                                ' the box unchanged.
                                                Select Case CLS_DenpyouNo_Info_Work.Int_DenpyoNoStyle And CInt(&HFFFFUI)

                                                    Case 2, 4
                                                        Dim IntWk_NoLen As Integer = 0
                                                        Select Case CLS_DenpyouNo_Info_Work.Int_DenpyoNoStyle And CInt(&HFFFFUI)

                                                            Case 2
                                                                IntWk_DenkyoNoLen = 8
                                                                IntWk_NoLen = 4

                                                            Case 4
                                                                IntWk_DenkyoNoLen = 9
                                                                IntWk_NoLen = 5

                                                        End Select
                                                        If StrWk_NowData.Length >= IntWk_DenkyoNoLen = True Then
                                                            Exit Select
                                                        End If

                                                        If String.IsNullOrEmpty(StrWk_Year) = True Then
                                                            ' The two-digit year plus two more characters from
                                                            ' the yyyyMM text; with number width 4 this fills
                                                            ' the 8-character style 2 value.
                                                            StrWk_Year = DteClass_DateEdit.DateFormat(Now, "yyyyMM").Substring(2)
                                                        Else
                                                            Select Case StrWk_Year.Length
                                                                Case 1, 2
                                                                    StrWk_Year = DteClass_DateEdit.DateFormat(Now, "yyyy").Substring(2) & StrWk_Year.PadLeft(2, "0"c)

                                                                Case 3
                                                                    StrWk_Year = StrWk_Year.PadLeft(4, "0"c)

                                                                Case Else

                                                            End Select
                                                        End If

                                                        If String.IsNullOrEmpty(strWk_No) = True Then
                                                            strWk_No = "1"
                                                        End If

                                                        ' The number is padded to 4 or 5 digits; a number
                                                        ' already longer is kept whole.
                                                        strWk_No = strWk_No.PadLeft(IntWk_NoLen, "0"c)

                                                        ' The year prefix and number are joined without the
                                                        ' typed hyphen. 12-7 under style 2 becomes the
                                                        ' current two-digit year, then 12, then 0007.
                                                        ClsRef_TextBox.Text = StrWk_Year & strWk_No
                                                        Application.DoEvents()
                                                        Exit For

                                                    Case 8, 16
                                                        Dim IntWk_NoLen As Integer = 0
                                                        Select Case CLS_DenpyouNo_Info_Work.Int_DenpyoNoStyle And NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_MASK

                                                            Case NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year6
                                                                IntWk_NoLen = 6
                                                                IntWk_DenkyoNoLen = 8

                                                            Case NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year7
                                                                IntWk_NoLen = 7
                                                                IntWk_DenkyoNoLen = 9

                                                        End Select
                                                        ' The same length rule applies to the longer styles:
                                                        ' 8 characters for STYLE_Year6, 9 for STYLE_Year7.
                                                        If StrWk_NowData.Length >= IntWk_DenkyoNoLen = True Then
                                                            Exit Select
                                                        End If

                                                        '■年
                                                        If String.IsNullOrEmpty(StrWk_Year) = True Then
                                                            StrWk_Year = DteClass_DateEdit.DateFormat(Now, "yyyy").Substring(2)
                                                        Else
                                                            StrWk_Year = StrWk_Year.PadLeft(2, "0"c)
                                                        End If

                                                        '■No
                                                        If String.IsNullOrEmpty(strWk_No) = True Then
                                                            strWk_No = "1"
                                                        End If
                                                        ' Under STYLE_Year7, an entry of just 42 becomes the
                                                        ' current two-digit year followed by 0000042.
                                                        strWk_No = strWk_No.PadLeft(IntWk_NoLen, "0"c)

                                                        '■伝票番号表示
                                                        ClsRef_TextBox.Text = StrWk_Year & strWk_No
                                                        Application.DoEvents()
                                                        Exit For

                                                    Case Else

                                                End Select

                                            Catch ex As Exception

                                            Finally
                                                DteClass_DateEdit = Nothing

                                            End Try
                                    End Select


                                Case Else

                                    ' The width comes from the same per-table setting, and an
                                    ' entry already that long or longer is kept.
                                    If StrWk_NowData.Length >= ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(IntVal_TableNo) Then
                                        Continue For
                                    End If

                                    ' The padding width is read from the table setting again here,
                                    ' so it must not change between the check and the rewrite.
                                    ClsRef_TextBox.Text = StrWk_NowData.PadLeft(ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(IntVal_TableNo), "0"c)
                                    Application.DoEvents()
                                    Exit For

                            End Select
                        Else
                            '自動採番項目が入力されていない
                        End If
                    End If
                End If
            Next

            BlnRtn = True
        Catch ex As Exception

        End Try
        ' True unless an exception escaped; the result does not tell the caller whether the box
        ' was changed.
        Return BlnRtn
    End Function


End Module

''' <summary>
''' Imports rows from an external delimited text file into one chosen data table of the application.
''' On load, the table combo is filled with one entry per importable table and data style. Choosing
''' a table resets the preview, and choosing a file reads its first lines into DGV_Data, where row 0
''' holds one combo per CSV column for picking the target field. Those picks are kept in
''' IntCls_SelectedIndex, which maps each combo item to a CSV column. OK_Button_Click_Sub then reads
''' the whole file, builds one record per data line from field defaults plus mapped columns, assigns
''' a free No and writes it through ClsPub_DataFile. During the import the same button, a close
''' request and the end key only raise BlnCls_StopCheck, which the loop checks after each DoEvents.
''' </summary>
Public Class Dialog_ReadOtherSystemData

#Region " メンバー変数 "

    ' 台帳作成用
    Private Cls_SystemTableWrite As NSDSystemTableWrite = Nothing
    ' 台帳情報
    Private Cls_SystemTable As NSDSystemTable = Nothing

    '伝票読込用 CSV情報
    Private Cls_Denpyo_ReadData_Info As NSD_Denpyo_ReadData_Info = Nothing

    'グリッドで選択されているインデックス
    Private IntCls_SelectedIndex() As Integer = Nothing
    'DataGridViewComboBox
    Private Cls_DataGridViewComboBox As DataGridViewComboBoxEditingControl = Nothing
    'テーブル情報
    Private Cls_SelectTableInfo As NSDDataFile.NSD_DataFileInfoName = Nothing
    'DataGridのコンボボックス情報
    Private Cls_ItemCell As DataGridViewComboBoxCell
    'ファイル情報
    Private Cls_FileInfo As NSDDataFile.NSD_DataFileInfo = Nothing

    'データ読込処理中
    Private BlnCls_ReadData As Boolean = False
    '中止処理チェック
    Private BlnCls_StopCheck As Boolean = False
    '中止
    Private BlnCls_Stop As Boolean = False

#End Region

    ''' <summary>データ読込開始処理の開始</summary>
    ''' <remarks></remarks>
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Acts as a toggle: while no import is running it starts one. While the import loop runs,
        ' this handler is reached through the loop's DoEvents, because the button then reads "中止"
        ' and stays enabled; it then only sets BlnCls_StopCheck so the loop asks for confirmation
        ' on its next line. Exceptions are swallowed here, since OK_Button_Click_Sub reports its
        ' own errors.
        Try
            If BlnCls_ReadData = False Then
                OK_Button_Click_Sub()
            Else
                BlnCls_StopCheck = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>データ読込開始処理</summary>
    ''' <remarks></remarks>
    Private Sub OK_Button_Click_Sub()
        ' Validates the file and the column mapping, asks for confirmation, optionally
        ' reinitializes the target table, then reads the file line by line. Each line after the
        ' title rows becomes a new record: first the defaults from the table's input definition,
        ' then the mapped CSV values on top, then a No that is not yet taken under any use kind.
        ' The Finally block restores the UI and clears BlnCls_ReadData on every exit path,
        ' including the early Exit Sub after a failed initialization.
        Try
            Dim BlnLoop As Boolean
            Dim IntLoop As Integer
            Dim strFilePath As String

            Dim BlnData As Boolean = False

            '読込ファイルチェック
            strFilePath = Txt_File.Text
            ' IsFile gates the import on an existing path, so an empty or stale Txt_File text
            ' stops here before any UI state changes.
            If IsFile(strFilePath) = False Then
                Call NSDMsgBox("外部データファイルが見つかりません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1, Nothing)
                Exit Sub
            End If

            ' At least one combo item must be mapped to a CSV column. Entries are -1 when
            ' unmapped, and slot 0 (the blank choice) always stays -1, so a grid with no
            ' selections fails this check.
            For IntLoop = 0 To IntCls_SelectedIndex.Length - 1
                If IntCls_SelectedIndex(IntLoop) <> -1 Then
                    BlnData = True
                    Exit For
                End If
            Next
            If BlnData = True Then
            Else
                Call NSDMsgBox("1列も項目指定が行われていません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1, Nothing)
                Exit Sub
            End If

            ' Only an explicit No aborts here; the first button is the default, so Enter confirms
            ' the import.
            If NSDMsgBox("データを取り込みます。" & vbCrLf & "よろしいですか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ' From here on the form is in import mode: OK_Button becomes the stop button and stays
            ' enabled. SetControlEnabled locks the table choice, the mapping panel and
            ' Cancel_Button, so the mapping and the target cannot change mid-import.
            OK_Button.Text = "中止"
            SetControlEnabled(False)

            ' All three flags are reset before the loop, so a stop request left over from an
            ' earlier run cannot end this one.
            BlnCls_ReadData = True
            BlnCls_StopCheck = False
            BlnCls_Stop = False

            ' The animation and the read counter are shown before the loop, because the loop keeps
            ' the UI thread busy and only yields through DoEvents.
            Call SetWaiteAnime(True)

            Lbl_ReadCount.Text = "読込行数："
            Lbl_ReadCount.Visible = True

            ' When Chk_DataInit is checked, the selected table's file goes through
            ' DataFile_Initialization before any line is read. On failure the import ends, and the
            ' Finally block returns the form to its idle state.
            If Chk_DataInit.Checked = True Then
                Dim FileInfo As NSDDataFile.NSD_DataFileInfo = Nothing
                Dim FileNo As NSDDataFile.NSD_FILE_NO
                FileNo = DirectCast(Me.Cmb_TableName.SelectedItem, NSDDataFile.NSD_DataFileInfoName).FileNo
                FileInfo = ClsPub_DataFile(FileNo)

                If ClsPub_DataFile.DataFile_Initialization(FileInfo.FileNo, True, 1) = False Then
                    Call NSDMsgBox("データの初期化に失敗しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1, Nothing)
                    Exit Sub
                End If
            End If

            ' Counters for the closing summary: successful writes, failed writes, and every
            ' physical line read, title lines included.
            Dim IntSuccessCount As Integer = 0
            Dim IntFailureCount As Integer = 0
            Dim IntAllReadCount As Integer = 0

            Dim ObjCsv As New NSDCsv
            Using ObjCsv
                ' The reader gets its own clone of the configured encoding, and GetDelimiters
                ' turns the configured delimiter style into the separator string. The Using block
                ' disposes the reader on every exit from the loop, including exceptions.
                ObjCsv.Encode = DirectCast(Cls_Denpyo_ReadData_Info.Cls_Encode.Clone, System.Text.Encoding)
                Dim StrDelimiters As String

                StrDelimiters = GetDelimiters()

                ObjCsv.DataRead_Init(strFilePath, StrDelimiters)

                ' Number of leading lines still to skip as titles; it is counted down by one per
                ' line read.
                Dim IntReadCount As Integer = Cls_Denpyo_ReadData_Info.Cls_Csv_Info.Int_TitleRowCount

                Dim ObjCode As Object
                Dim ObjData As Object
                ' IntCode keeps the last number handed out across rows, with -1 meaning none yet,
                ' so rows without their own No are numbered one after another. AlReadCodeList
                ' collects codes found to exist in the file during this run, so later rows skip
                ' them without searching again.
                Dim IntCode As Integer = -1

                Dim AlReadCodeList As New ArrayList

                Dim UseKind As NSDDataFile.NSD_DATA_USE_KIND
                Dim StrCode As String

                While True
                    Dim StrLine() As String = Nothing
                    ' DataRead_OnwLine returns False at the end of the file, which is the normal
                    ' exit from the loop.
                    BlnLoop = ObjCsv.DataRead_OnwLine(StrLine)
                    If BlnLoop = False Then
                        Exit While
                    End If

                    IntAllReadCount += 1
                    Lbl_ReadCount.Text = "読込行数：" & IntAllReadCount.ToString

                    ' DoEvents keeps the form responsive while this loop runs. It lets a click on
                    ' the stop button, a close request or the end key set BlnCls_StopCheck, and it
                    ' also lets the updated read count be painted.
                    System.Windows.Forms.Application.DoEvents()

                    If BlnCls_StopCheck = True Then
                        ' The default button is No, so an accidental Enter continues the import.
                        ' Answering No clears the request and the loop goes on with the current
                        ' line. Yes leaves the loop with BlnCls_Stop set, and the records already
                        ' written stay in place.
                        If NSDMsgBox("データの取り込みを中止します。" & vbCrLf & "よろしいですか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, Nothing) = Windows.Forms.DialogResult.Yes Then
                            BlnCls_Stop = True
                            Exit While
                        Else
                            BlnCls_StopCheck = False
                            BlnCls_Stop = False
                        End If
                    End If


                    ' Title lines are skipped without being converted. For example, with
                    ' Int_TitleRowCount 1 the first line is skipped and the second becomes the
                    ' first record; with 0 every line is imported.
                    If IntReadCount > 0 Then
                        IntReadCount -= 1
                    Else
                        ' A fresh record object of the selected table and data style is created
                        ' for every line, so no values carry over from the previous row.
                        Dim ItemData As Object = Cls_SystemTable.GetNewTableData(Cls_SelectTableInfo.TableNo, Cls_SelectTableInfo.DataStyleNo)

                        ObjCode = Nothing

                        ' First pass: every field named in the table's input definition gets its
                        ' configured initial value, converted to the field's type by
                        ' ChangeValueType. The No field's initial value is also kept in ObjCode as
                        ' the candidate number, and the use kind always starts as USE_OK. Names
                        ' with no matching field on the record are ignored.
                        Dim tmpItemInfo As NSDSystemTableWrite.NSDTableItemInputInfo = Cls_SystemTableWrite(Cls_SelectTableInfo.TableNo, Cls_SelectTableInfo.DataStyleNo)

                        Dim tmpFieldInfo As Reflection.FieldInfo

                        For IntLoop = 0 To tmpItemInfo.Items.Length - 1
                            tmpFieldInfo = ItemData.GetType.GetField(tmpItemInfo.Items(IntLoop).Str_InsideName)
                            If tmpFieldInfo IsNot Nothing Then
                                Select Case tmpItemInfo.Items(IntLoop).Str_InsideName
                                    Case StrPub_Field_Name_No
                                        ObjCode = ChangeValueType(tmpFieldInfo, tmpItemInfo.Items(IntLoop).Str_InitValue)
                                        tmpFieldInfo.SetValue(ItemData, ObjCode)

                                    Case StrPub_Field_Name_UseKind
                                        UseKind = NSDDataFile.NSD_DATA_USE_KIND.USE_OK
                                        tmpFieldInfo.SetValue(ItemData, UseKind)

                                    Case Else
                                        tmpFieldInfo.SetValue(ItemData, ChangeValueType(tmpFieldInfo, tmpItemInfo.Items(IntLoop).Str_InitValue))
                                End Select
                            End If
                        Next
                        tmpItemInfo = Nothing

                        ' 取込項目だけ追加
                        For IntLoop = 0 To IntCls_SelectedIndex.Length - 1
                            Dim StrFieldName As String
                            Dim FieldInfo As Reflection.FieldInfo

                            ' Second pass: for each combo item mapped to a CSV column, the item's
                            ' SampleData names the record field; Read_CSVFile filled SampleData
                            ' with the field's inside name. That column of the current line is
                            ' converted to the field's type and written over the default. Items
                            ' are found by their index in Cls_ItemCell, which matches the slot in
                            ' IntCls_SelectedIndex because both were built in the same order.
                            If IntCls_SelectedIndex(IntLoop) <> -1 Then
                                StrFieldName = DirectCast(Cls_ItemCell.Items(IntLoop), NSD_DenpyoDataInfo.ItemInfo).SampleData
                                FieldInfo = ItemData.GetType.GetField(StrFieldName)
                                ' ChangeValueType gives 0 for an empty string in a numeric field
                                ' and Nothing when conversion fails, for example text in a numeric
                                ' field. A line with fewer fields than the mapped column index
                                ' raises an exception that ends the whole import through the outer
                                ' Catch.
                                ObjData = ChangeValueType(FieldInfo, StrLine(IntCls_SelectedIndex(IntLoop)))

                                If StrFieldName = StrPub_Field_Name_UseKind Then

                                    ' The use kind accepts either the numeric kind value or its
                                    ' Japanese label. When the column text could not be converted,
                                    ' the raw text is matched instead; for example "停止中" gives
                                    ' USE_STOP. Any unrecognised text falls back to USE_OK.
                                    If ObjData Is Nothing Then
                                        StrCode = StrLine(IntCls_SelectedIndex(IntLoop))
                                        Select Case StrCode
                                            Case CStr(NSDDataFile.NSD_DATA_USE_KIND.USE_OK), "使用中"
                                                ObjData = ConvertInt32(NSDDataFile.NSD_DATA_USE_KIND.USE_OK)

                                            Case CStr(NSDDataFile.NSD_DATA_USE_KIND.USE_STOP), "停止中"
                                                ObjData = ConvertInt32(NSDDataFile.NSD_DATA_USE_KIND.USE_STOP)

                                            Case CStr(NSDDataFile.NSD_DATA_USE_KIND.USE_DELETE), "削除"
                                                ObjData = ConvertInt32(NSDDataFile.NSD_DATA_USE_KIND.USE_DELETE)

                                            Case Else
                                                ObjData = ConvertInt32(NSDDataFile.NSD_DATA_USE_KIND.USE_OK)
                                        End Select
                                    End If

                                    ' A second match normalizes a converted value. If its text
                                    ' equals one of the three kind values it is kept as that kind;
                                    ' every other number, such as one outside the enum, becomes
                                    ' USE_OK.
                                    StrCode = ObjData.ToString
                                    Select Case StrCode
                                        Case CStr(NSDDataFile.NSD_DATA_USE_KIND.USE_OK), "使用中"
                                            ObjData = ConvertInt32(NSDDataFile.NSD_DATA_USE_KIND.USE_OK)

                                        Case CStr(NSDDataFile.NSD_DATA_USE_KIND.USE_STOP), "停止中"
                                            ObjData = ConvertInt32(NSDDataFile.NSD_DATA_USE_KIND.USE_STOP)

                                        Case CStr(NSDDataFile.NSD_DATA_USE_KIND.USE_DELETE), "削除"
                                            ObjData = ConvertInt32(NSDDataFile.NSD_DATA_USE_KIND.USE_DELETE)

                                        Case Else
                                            ObjData = ConvertInt32(NSDDataFile.NSD_DATA_USE_KIND.USE_OK)
                                    End Select
                                End If

                                ' The converted value is stored in the field, even when it is
                                ' Nothing after a failed conversion. A mapped No column replaces
                                ' the default candidate number in ObjCode.
                                FieldInfo.SetValue(ItemData, ObjData)

                                If StrFieldName = StrPub_Field_Name_No Then
                                    ObjCode = ObjData
                                End If
                            End If
                        Next

                        Dim IntSearchKey As Integer = 0
                        Dim SearchInfo As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO
                        ' The first search key of the table's file serves two purposes: it finds
                        ' the last stored record, and it checks whether a candidate number already
                        ' exists.
                        SearchInfo = Cls_FileInfo.SearchInfo(IntSearchKey)

                        ' Numbering rule: a row with no No keeps counting on from the previous
                        ' number; the first such row starts one above the last numeric key already
                        ' stored under USE_OK. For example, a stored last key of 41 makes the
                        ' first generated number 42, then 43, and so on. An empty ledger starts at 1.
                        If ObjCode Is Nothing OrElse String.IsNullOrEmpty(CStr(ObjCode)) = True Then
                            ' Only the first row without its own No queries the file; every later
                            ' such row reuses IntCode plus one. A row with a numeric No resets
                            ' IntCode to that value, so the rows that follow without a No continue
                            ' from it. A non-numeric No leaves IntCode unchanged and is itself
                            ' replaced by the number generated below.
                            If IntCode <> -1 Then
                                IntCode += 1
                            Else
                                Dim SearchDataInfo As NSDDataFile.NSD_DATA_SearchKeyInfo
                                SearchDataInfo = Nothing
                                '最後のデータを取得
                                If ClsPub_DataFile.GetLastSearchKeyData(SearchInfo, NSDDataFile.NSD_DATA_USE_KIND.USE_OK, IntSearchKey, Cls_FileInfo, SearchDataInfo) = True Then
                                    If SearchDataInfo.Obj_DispData(0) IsNot Nothing AndAlso IsNumeric(SearchDataInfo.Obj_DispData(0)) Then
                                        IntCode = Convert.ToInt32(SearchDataInfo.Obj_DispData(0))
                                        IntCode = IntCode + 1
                                    End If
                                End If
                            End If
                        Else
                            If IsNumeric(ObjCode) Then
                                IntCode = Convert.ToInt32(ObjCode)
                            End If
                        End If
                        ' IntCode is still -1 in two cases: the file had no numeric last key, or
                        ' the row's No was not numeric and nothing had been numbered before.
                        ' Numbering then starts at 1.
                        If IntCode = -1 Then IntCode = 1
                        Dim codeItem As String = Nothing

                        Dim BlnCode As Boolean = False
                        ' The candidate loop turns IntCode into text and tries it against the file
                        ' until a free number is found. The text is zero-padded when the table is
                        ' configured for a fixed width. For example, with a width of 5 the number
                        ' 42 becomes "00042"; with no width, or a width not longer than the
                        ' digits, it stays "42".
                        Dim IntKeyLoop As Integer = SearchInfo.FieldNames.Length
                        While True
                            BlnCode = False
                            codeItem = IntCode.ToString
                            If ClsPub_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo(Cls_SelectTableInfo.TableNo) = True Then
                                If ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(Cls_SelectTableInfo.TableNo) > codeItem.Length Then
                                    codeItem = codeItem.PadLeft(ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(Cls_SelectTableInfo.TableNo), "0"c)
                                End If
                            End If

                            ' A code already found taken during this run is rejected without a
                            ' file search.
                            If AlReadCodeList.Count <> 0 Then
                                If AlReadCodeList.IndexOf(codeItem) <> -1 Then
                                    BlnCode = True
                                End If

                            End If

                            ' A number counts as taken if a record exists under any of the three
                            ' use kinds, so stopped and deleted records keep their numbers
                            ' reserved.
                            If BlnCode = False Then
                                '使用中、停止中 または 削除
                                For IntKindLoop As Integer = 0 To 2
                                    Select Case IntKindLoop
                                        Case 0
                                            UseKind = NSDDataFile.NSD_DATA_USE_KIND.USE_OK
                                        Case 1
                                            UseKind = NSDDataFile.NSD_DATA_USE_KIND.USE_STOP
                                        Case 2
                                            UseKind = NSDDataFile.NSD_DATA_USE_KIND.USE_DELETE
                                    End Select
                                    ' The searched key text is the kind's integer value padded to
                                    ' two digits, followed by the code. For example, a kind whose
                                    ' value were 1 with code "00042" would give "0100042". Every
                                    ' field of the first search key is given this same text.
                                    StrCode = Convert.ToString(CInt(UseKind)).PadLeft(2, "0"c)

                                    Dim tmpSearchKey As New NSDDataFile.NSD_SEARCH_KEY_FIELDS_INFO
                                    tmpSearchKey.Item = New NSDDataFile.NSD_SEARCH_KEY_FIELD_INFO(IntKeyLoop - 1) {}
                                    For IntLoop = 0 To IntKeyLoop - 1
                                        tmpSearchKey.Item(IntLoop) = New NSDDataFile.NSD_SEARCH_KEY_FIELD_INFO
                                        With tmpSearchKey.Item(IntLoop)
                                            .FieldName = CStr(SearchInfo.FieldNames(IntLoop).Clone)

                                            ReDim .SearchData(0)
                                            .SearchData(0) = StrCode & codeItem.Clone  ' 取込No
                                        End With
                                    Next

                                    Dim objSearchKey As Object
                                    ' SetDataClassSearchKeyData turns the field list into the
                                    ' search-key object, and GetArgumentInfo packages it with the
                                    ' first search key for the lookup below.
                                    objSearchKey = ClsPub_DataFile.SetDataClassSearchKeyData(Cls_FileInfo, tmpSearchKey)

                                    Dim tmpArgumentInfo As New NSDDataFile.NSD_SEARCH_ARGUMENT_INFO

                                    '変数にSearchInfoをコピーする
                                    tmpArgumentInfo = ClsPub_DataFile.GetArgumentInfo(Cls_FileInfo, IntSearchKey, 0, objSearchKey, SearchInfo, Nothing, -1)

                                    Dim Count As Integer = 1
                                    Dim tmpdata() As NSDDataFile.NSD_DATA_SearchKeyInfo = Nothing

                                    Dim StyleInfo() As NSDDataFile.NSD_SEARCH_GET_STYLE
                                    ' Each key field is compared for equality, so only an exact
                                    ' match of kind plus code counts as taken.
                                    ReDim StyleInfo(IntKeyLoop - 1)
                                    For IntLoop = 0 To StyleInfo.Length - 1
                                        StyleInfo(IntLoop) = NSDDataFile.NSD_SEARCH_GET_STYLE.GET_EQUAL
                                    Next

                                    ' A successful lookup that returns data means the code is
                                    ' taken. The code is remembered in AlReadCodeList and the
                                    ' remaining kinds are not checked. A failed or empty lookup
                                    ' moves on to the next kind.
                                    BlnLoop = ClsPub_DataFile.GetInputSearchKeyData(tmpArgumentInfo, StyleInfo, SearchInfo, IntSearchKey, tmpdata, Count, NSDDataFile.NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL, False)
                                    If BlnLoop = True Then
                                        If (tmpdata Is Nothing) = False Then
                                            BlnCode = True

                                            AlReadCodeList.Add(codeItem.Clone)

                                            Exit For
                                        End If
                                    End If
                                Next
                            End If

                            ' A code that is free under all three kinds is written into the
                            ' record's No field as text, which ends the search. A taken code moves
                            ' IntCode up by one and the loop tries again; for example, if 42 and
                            ' 43 exist, the row gets 44.
                            If BlnCode = False Then
                                Dim tmpfieldInfo1 As Reflection.FieldInfo

                                '取込されているデータは無い場合はCodeをセット
                                tmpfieldInfo1 = ItemData.GetType.GetField(StrPub_Field_Name_No)
                                If tmpfieldInfo1 IsNot Nothing Then
                                    tmpfieldInfo1.SetValue(ItemData, codeItem)

                                    Exit While
                                End If
                            Else
                                IntCode = IntCode + 1
                            End If
                        End While

                        ' Each record is written at once through Write_DataFile into the table's
                        ' file number. A failed write is only counted, and the next line is still
                        ' processed; an exception, by contrast, ends the whole import through the
                        ' outer Catch.
                        Dim AddIndexNo As Integer = 0
                        Dim AddKeyNo As Long = 0
                        'データクラス追加処理
                        If ClsPub_DataFile.Write_DataFile(ItemData, AddIndexNo, ClsPub_Table.IntPub_TableFileNo(Cls_SelectTableInfo.TableNo), AddKeyNo) = True Then
                            'データクラス書き込み成功時
                            IntSuccessCount += 1
                        Else
                            'データクラス書込み失敗時
                            IntFailureCount += 1
                        End If

                    End If
                End While

                ' The code list lives only for this run, so the next import searches the file
                ' again for every code.
                AlReadCodeList.Clear()
                AlReadCodeList = Nothing
            End Using

            'ループ終了
            Call SetWaiteAnime(False)

            Lbl_ReadCount.Visible = False

            ' A stopped import is reported first. The same summary as for a finished import
            ' follows, with the counts of the lines processed before the stop.
            If BlnCls_Stop = True Then
                Call NSDMsgBox("データの取り込みを中止しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)
            End If

            Dim StrMsg As String = Nothing
            StrMsg = "外部データを取り込みました。"
            StrMsg &= vbCrLf
            StrMsg &= vbCrLf
            StrMsg &= "取込データ件数：" & IntSuccessCount.ToString
            StrMsg &= vbCrLf
            StrMsg &= "取込失敗データ件数：" & IntFailureCount.ToString
            Call NSDMsgBox(StrMsg, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)

        Catch ex As Exception
            ' Any exception in validation, conversion, numbering or writing lands here. This
            ' method does not undo records written before the failure, and no summary is shown.
            Call NSDMsgBox("データの取り込みに失敗しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1, Nothing)
        Finally
            ' Because these resets sit in Finally, every exit path leaves the form idle with the
            ' button's normal text. That covers the early Exit Sub statements and exceptions as
            ' well as a normal end.
            Call SetWaiteAnime(False)

            Lbl_ReadCount.Visible = False

            ' Clearing BlnCls_ReadData lets the form close again and makes OK_Button start a new
            ' import instead of requesting a stop.
            BlnCls_ReadData = False

            SetControlEnabled(True)

            OK_Button.Text = "取り込み"
        End Try
    End Sub

    ''' <summary>キャンセルボタン押下時</summary>
    ''' <remarks></remarks>
    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Try
            Cancel_Button_Click_Sub()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>キャンセルボタン押下時</summary>
    ''' <remarks></remarks>
    Private Sub Cancel_Button_Click_Sub()
        ' Closing with Cancel goes through FormClosing, which cancels the close while an import is
        ' running and turns it into a stop request.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>ダイアログのロード時</summary>
    ''' <remarks></remarks>
    Private Sub Dialog_ReadOtherSystemData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Creates the helper objects only when they are still Nothing, then lists the importable
        ' tables and sizes and centres the dialog. Any exception is swallowed, which can leave the
        ' table list partly filled.
        Try
            Init_PGControl(Me)

            ' Cls_SystemTableWrite supplies each table's field defaults for the import. The shared
            ' ClsPub_SystemTableWrite is also created here when it is still Nothing.
            If Cls_SystemTableWrite Is Nothing Then
                Cls_SystemTableWrite = New NSDSystemTableWrite

                Cls_SystemTableWrite.Init_InputInfo(Nothing, -1, -1)
            End If
            If ClsPub_SystemTableWrite Is Nothing Then
                ClsPub_SystemTableWrite = New NSDSystemTableWrite

                ClsPub_SystemTableWrite.Init_InputInfo(Nothing, -1, -1)
            End If

            ' Cls_SystemTable provides the new record objects and the per-table field list that
            ' fills the mapping combos.
            If Cls_SystemTable Is Nothing Then

                Cls_SystemTable = New NSDSystemTable()
                Call Cls_SystemTable.Init_WriteTableInfo()

            End If

            If Cls_Denpyo_ReadData_Info Is Nothing Then
                Cls_Denpyo_ReadData_Info = New NSD_Denpyo_ReadData_Info
            End If

            ' Without saved CSV settings, one title line is assumed, so the first line of a file
            ' is treated as headings until Dialog_FileInfo changes this.
            If Cls_Denpyo_ReadData_Info.Cls_Csv_Info Is Nothing Then
                Cls_Denpyo_ReadData_Info.Cls_Csv_Info = New NSD_Denpyou_CSV_Info.NSD_CSV_FileInfo
                Cls_Denpyo_ReadData_Info.Cls_Csv_Info.Int_TitleRowCount = 1
            End If

            With Cmb_TableName
                .Items.Clear()
                Dim FileInfo As NSDDataFile.NSD_DataFileInfo = Nothing

                Dim TableStyle As NSDDataFile.NSD_DATA_TABLE_STYLE
                Dim StartKey As Integer
                Dim EndKey As Integer

                Dim StrTableName As String
                Dim StrSubName As String = Nothing
                ' One combo entry is added per table and data style. Voucher tables with one data
                ' class are treated as master tables, and voucher tables with several classes in
                ' an array use their class indexes as data styles. Tables of any other style
                ' produce no entry.
                For IntLoop As Integer = 0 To ClsPub_DataFile.UseTableName.Count - 1
                    FileInfo = ClsPub_DataFile(DirectCast(ClsPub_DataFile.UseTableName(IntLoop), NSDDataFile.NSD_DataFileInfoName).FileNo)

                    TableStyle = FileInfo.DataTableStyle
                    StartKey = 0
                    EndKey = 0
                    If TableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_DENPYOU Then
                        If FileInfo.DataTableDenpyouStyle = NSDDataFile.NSD_DENPYOU_DATA_STYLE.STYLE_ONE_DATA Then
                            TableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER
                        ElseIf FileInfo.DataTableDenpyouStyle = NSDDataFile.NSD_DENPYOU_DATA_STYLE.STYLE_ONE_ANY_STYLE_DATA Then
                            ' EndKey becomes the last class index; for example, three classes give
                            ' indexes 0 to 2. A FileClass that is not an array keeps EndKey at 0
                            ' and yields a single entry.
                            If IsArray(FileInfo.FileClass) = True Then
                                EndKey = CInt(FileInfo.FileClass.Length - 1)
                            Else
                                'IndexなしのTableClass
                            End If
                            TableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER
                        End If
                    End If

                    Select Case TableStyle
                        Case NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER
                            ' 台帳 または３つのクラス分け以外
                            For IntCount As Integer = StartKey To EndKey

                                StrTableName = CStr(ClsPub_DataFile.UseTableName(IntLoop).Name.Clone)

                                StrSubName = "登録"
                                ' With a single entry (StartKey equals EndKey), the name is the
                                ' table name plus "登録". With several classes, index 0 is skipped,
                                ' and other indexes are only added when DataTableDenpyouStyle is
                                ' STYLE_UNKNOWN. Such entries are named "登録 - " plus the sub name,
                                ' or "登録(n)" when FileClassSubName is not an array or cannot be
                                ' read.
                                If StartKey = EndKey Then
                                ElseIf IntCount = 0 Then
                                    Continue For
                                Else
                                    If FileInfo.DataTableDenpyouStyle <> NSDDataFile.NSD_DENPYOU_DATA_STYLE.STYLE_UNKNOWN Then
                                        StrTableName = Nothing
                                        StrSubName = "伝票入力"
                                        Continue For
                                    End If

                                    Dim BlnOdjArray As Boolean = False
                                    Try
                                        If IsArray(FileInfo.FileClassSubName) = True Then
                                            StrSubName &= " - " & FileInfo.FileClassSubName(IntCount)
                                            BlnOdjArray = True
                                        End If
                                    Catch ex As Exception
                                    End Try
                                    If BlnOdjArray = False Then
                                        StrSubName &= "(" & IntCount.ToString & ")"
                                    End If
                                End If

                                ' DataStyleNo holds the class index. OK_Button_Click_Sub passes it
                                ' to GetNewTableData and to Cls_SystemTableWrite to pick the
                                ' record class and its defaults.
                                Dim tmpTypeNameinfo As New NSDDataFile.NSD_DataFileInfoName
                                With tmpTypeNameinfo
                                    .Name = StrTableName & StrSubName
                                    .FileNo = ClsPub_DataFile.UseTableName(IntLoop).FileNo
                                    .TableNo = ClsPub_DataFile.UseTableName(IntLoop).TableNo
                                    .DataStyleNo = IntCount

                                End With

                                .Items.Add(tmpTypeNameinfo)
                            Next
                    End Select

                Next IntLoop
            End With

            'コントロールのサイズ取得
            Using Set_Control As New NSDClass.NSD_ControlStateInfo
                ' Control sizes are captured and rescaled for the configured display size, and the
                ' resulting rate is stored in the shared SngPub_DispSizeRate.
                Set_Control.GetInitState(Me)
                Set_Control.SetStateStyle(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
                SngPub_DispSizeRate = Set_Control.GetStateRate(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
            End Using
            Using start_position As New NSDClass.NSD_WindowsStartPosition
                start_position.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>ダイアログ閉じる時</summary>
    ''' <remarks></remarks>
    Private Sub Dialog_ReadOtherSystemData_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' While an import runs, the close is cancelled and turned into a stop request, which the
        ' loop picks up after its next DoEvents and confirms with the user. The form can only
        ' close once BlnCls_ReadData is cleared.
        Try
            If BlnCls_ReadData = True Then
                BlnCls_StopCheck = True
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>ダイアログ閉じた後</summary>
    ''' <remarks></remarks>
    Private Sub Dialog_ReadOtherSystemData_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Releases what the dialog created: the template combo cell, the handler still attached to
        ' an open editing combo, the CSV settings and the two table helpers. The shared
        ' ClsPub_SystemTableWrite is left as it is.
        Try
            If Cls_ItemCell IsNot Nothing Then
                Cls_ItemCell.Dispose()
                Cls_ItemCell = Nothing
            End If
            If Cls_DataGridViewComboBox IsNot Nothing Then
                RemoveHandler Cls_DataGridViewComboBox.SelectedIndexChanged, AddressOf DataGridViewComboBox_SelectedIndexChanged
                Cls_DataGridViewComboBox.Tag = Nothing
                Cls_DataGridViewComboBox = Nothing
            End If

            If Cls_Denpyo_ReadData_Info IsNot Nothing Then
                If Cls_Denpyo_ReadData_Info.Cls_Csv_Info IsNot Nothing Then
                    Cls_Denpyo_ReadData_Info.Cls_Csv_Info = Nothing
                End If
                Cls_Denpyo_ReadData_Info = Nothing
            End If

            If (Cls_SystemTableWrite Is Nothing) = False Then
                Cls_SystemTableWrite.Dispose()
                Cls_SystemTableWrite = Nothing
            End If
            If Cls_SystemTable IsNot Nothing Then
                Cls_SystemTable.Dispose()
                Cls_SystemTable = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>ダイアログ上でキーが押された時</summary>
    ''' <remarks></remarks>
    Private Sub Dialog_ReadOtherSystemData_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The write key acts like OK_Button, so during an import it requests a stop. The end key
        ' cancels the dialog, except while the table list is dropped down.
        Try
            Select Case e.KeyCode
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_Write
                    If Me.OK_Button.Enabled = True Then
                        Call OK_Button_Click(Me.OK_Button, EventArgs.Empty)
                    End If
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_END
                    Dim BlnTmp As Boolean = False
                    If Me.Cmb_TableName.DroppedDown = True Then
                        BlnTmp = True
                    End If
                    If BlnTmp = False Then
                        Call Cancel_Button_Click_Sub()
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>参照ボタン押下時</summary>
    ''' <remarks></remarks>
    Private Sub Btn_File_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_File.Click
        ' The picker starts at the current path and accepts one file. After a choice the preview
        ' is rebuilt at once, so any column mapping made for the previous file is lost.
        Try

            Using Select_File_Dialog As New OpenFileDialog
                With Select_File_Dialog
                    .Filter = "Csv ファイル (*.csv)|*.csv|すべてのファイル (*.*)|*.*"
                    .Multiselect = False
                    .ReadOnlyChecked = True
                    .Title = "CSVファイルを選択してください。"

                    .FileName = Txt_File.Text

                    If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        Txt_File.Text = .FileName

                        ' DoEvents lets the area behind the closed file dialog repaint before the
                        ' preview read runs.
                        Application.DoEvents()

                        Call Read_CSVFile()
                    End If
                End With
            End Using

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>ファイル詳細ボタン押下時</summary>
    ''' <remarks></remarks>
    Private Sub Btn_FileInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_FileInfo.Click
        ' Dialog_FileInfo edits the current settings, and a clone of its result becomes the new
        ' settings only when the user confirms. A changed encoding or delimiter needs a re-read of
        ' the preview; declining the re-read only reapplies the title row visibility.
        Try
            Using Dlg As New Dialog_FileInfo
                With Dlg
                    .ReadDataInfo = Cls_Denpyo_ReadData_Info
                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        Cls_Denpyo_ReadData_Info = DirectCast(.ReadDataInfo.Clone, NSD_Denpyo_ReadData_Info)

                        Dim strFilePath As String = Txt_File.Text
                        If IsFile(strFilePath) = True Then
                            If NSDMsgBox("データを再度読み込みます。" & vbCrLf & "よろしいですか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.Yes Then
                                Call Read_CSVFile()
                            Else
                                Call NUD_TitleRowCount_ValueChanged()
                            End If
                        End If
                    End If
                End With
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>CSVファイル読込処理</summary>
    ''' <remarks></remarks>
    Private Sub Read_CSVFile()
        ' Builds the preview. The first line of the file sets the number of grid columns; row 0
        ' gets one mapping combo per column; row 1 shows the first line; a few more lines follow
        ' as read-only rows. Every call rebuilds the mapping array, so all earlier mappings are
        ' reset to -1.
        Try
            Dim strFilePath As String

            Dim ObjCsv As New NSDCsv
            Using ObjCsv
                ObjCsv.Encode = DirectCast(Cls_Denpyo_ReadData_Info.Cls_Encode.Clone, System.Text.Encoding)
                Dim StrDelimiters As String

                StrDelimiters = GetDelimiters()

                strFilePath = Txt_File.Text
                If IsFile(strFilePath) = False Then
                    Exit Sub
                End If

                ObjCsv.DataRead_Init(strFilePath, StrDelimiters)

                Dim StrLine() As String = Nothing
                ObjCsv.DataRead_OnwLine(StrLine)

                ' When the first line of the file cannot be read, an error is shown and the grid
                ' is left unchanged.
                If StrLine Is Nothing Then
                    Call NSDMsgBox("データが読み込めません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1, Nothing)
                Else
                    Dim IntLoop As Integer = 0
                    Dim StrTitle As String = Nothing

                    With DGV_Data

                        ' Columns come only from the first line; later lines with more fields are
                        ' cut to this count.
                        .ColumnCount = StrLine.Length
                        .RowCount = 2

                        If Cls_SystemTable.ClsPub_WriteTableItemListInfo(Cls_SelectTableInfo.TableNo) Is Nothing = True Then
                            Exit Sub
                        End If
                        ' The mapping array gets one slot per table field plus slot 0 for the
                        ' blank choice; for example, a table with 4 fields gives slots 0 to 4.
                        ' Each slot index equals the item index in Cls_ItemCell, which
                        ' OK_Button_Click_Sub relies on.
                        ReDim IntCls_SelectedIndex(Cls_SystemTable.ClsPub_WriteTableItemListInfo(Cls_SelectTableInfo.TableNo).Items.Length)

                        If Cls_ItemCell IsNot Nothing Then
                            Cls_ItemCell.Dispose()
                            Cls_ItemCell = Nothing
                        End If

                        Cls_ItemCell = New DataGridViewComboBoxCell

                        ' Item 0 is a blank ItemInfo, so a column can be set back to no field; its
                        ' slot is never assigned a column.
                        Dim WorNewData As New NSD_DenpyoDataInfo.ItemInfo
                        Cls_ItemCell.Items.Add(WorNewData)
                        IntCls_SelectedIndex(0) = -1

                        For IntLoop = 0 To Cls_SystemTable.ClsPub_WriteTableItemListInfo(Cls_SelectTableInfo.TableNo).Items.Length - 1

                            ' Each item stores the display name in Name and the record field name
                            ' in SampleData; the import later looks up the field by that
                            ' SampleData value.
                            WorNewData = New NSD_DenpyoDataInfo.ItemInfo
                            Dim tmpFieldInfo As NSDSystemTableWrite.NSD_PG_TableFieldInfo = Cls_SystemTable.ClsPub_WriteTableItemListInfo(Cls_SelectTableInfo.TableNo).Items(IntLoop).FieldInfo
                            With WorNewData
                                .CtrlIndex = IntLoop
                                .Name = tmpFieldInfo.Str_Name
                                .SampleData = tmpFieldInfo.Str_InsideName
                            End With

                            Cls_ItemCell.Items.Add(WorNewData)
                            IntCls_SelectedIndex(IntLoop + 1) = -1
                        Next

                        ' The header text shows the first line's values, and row 1 shows them
                        ' again as data. NUD_TitleRowCount_ValueChanged decides which of the two
                        ' is visible.
                        For IntLoop = 0 To StrLine.Length - 1
                            .Columns(IntLoop).HeaderText = StrLine(IntLoop)
                            If String.IsNullOrEmpty(StrTitle) = False Then
                                StrTitle &= StrDelimiters
                            End If
                            StrTitle &= .Columns(IntLoop).HeaderText
                            .Rows(1).Cells(IntLoop).Value = StrLine(IntLoop)
                            .Columns(IntLoop).SortMode = DataGridViewColumnSortMode.NotSortable

                            ' Each column gets its own clone of the template cell, so selections
                            ' in different columns are independent while all columns offer the
                            ' same items.
                            Dim WorColunm As New DataGridViewComboBoxCell
                            WorColunm = DirectCast(Cls_ItemCell.Clone, DataGridViewComboBoxCell)
                            WorColunm.DisplayMember = "Name"

                            .Rows(0).Cells(IntLoop) = WorColunm
                        Next

                        ' Freezing row 0 keeps the mapping combos in view when the preview
                        ' scrolls. The grid is made editable so the combos can be changed, while
                        ' each data row added below is set read-only on its own.
                        .Rows(0).Frozen = True
                        .ReadOnly = False

                        .RowHeadersVisible = False

                        IntLoop = .ColumnCount
                    End With

                    ' At most Int_TitleRowCount + 5 further lines are shown; for example, one
                    ' title line gives six more rows after the first line.
                    Dim ReadCountRow As Integer = Cls_Denpyo_ReadData_Info.Cls_Csv_Info.Int_TitleRowCount + 5
                    While True
                        Dim StrAddRow() As String = Nothing
                        If ObjCsv.DataRead_OnwLine(StrAddRow) = False Then
                            Exit While
                        End If

                        Dim intLoop2 As Integer
                        intLoop2 = StrAddRow.Length
                        ' Shorter lines leave their trailing cells empty, and longer ones are cut
                        ' to the first line's field count.
                        If intLoop2 > StrLine.Length Then
                            intLoop2 = StrLine.Length
                        End If

                        With DGV_Data

                            .RowCount += 1
                            For IntLoop = 0 To intLoop2 - 1
                                With .Rows(.RowCount - 1).Cells(IntLoop)
                                    .Value = StrAddRow(IntLoop)
                                End With
                            Next

                            .Rows(.RowCount - 1).ReadOnly = True
                            ReadCountRow -= 1
                            If ReadCountRow <= 0 Then
                                Exit While
                            End If
                        End With

                    End While

                    ' Title row visibility is applied after the rows exist, since it hides rows by
                    ' index.
                    Call NUD_TitleRowCount_ValueChanged()
                End If
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>台帳名 変更時</summary>
    ''' <remarks></remarks>
    Private Sub Cmb_TableName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_TableName.SelectedIndexChanged
        ' A new table choice clears the preview and the file path. The mapping combos are built
        ' from the selected table's fields, so they must be recreated by choosing a file again.
        Try
            Cls_SelectTableInfo = Nothing
            Cls_SelectTableInfo = DirectCast(Me.Cmb_TableName.SelectedItem, NSDDataFile.NSD_DataFileInfoName)
            ' The mapping panel is usable only while a table is selected.
            P_Table.Enabled = (Cls_SelectTableInfo Is Nothing) = False

            Cls_FileInfo = Nothing

            Dim FileNo As NSDDataFile.NSD_FILE_NO
            FileNo = DirectCast(Me.Cmb_TableName.SelectedItem, NSDDataFile.NSD_DataFileInfoName).FileNo
            Cls_FileInfo = ClsPub_DataFile(FileNo)

            With DGV_Data
                .RowCount = 0
                .ColumnCount = 0
            End With

            Txt_File.Text = Nothing
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>台帳名 キーが押された時</summary>
    ''' <remarks></remarks>
    Private Sub Cmb_TableName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cmb_TableName.KeyDown
        Try
            Select Case e.KeyCode
                ' The help-list key opens the table list.
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList
                    DirectCast(sender, ComboBox).DroppedDown = True
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>タイトル行の表示を設定する</summary>
    ''' <remarks></remarks>
    Private Sub NUD_TitleRowCount_ValueChanged()
        ' With title lines configured, the column headers show the first line, and grid rows 1
        ' through Int_TitleRowCount are hidden. For example, a count of 1 hides row 1, which holds
        ' the same first line. With a count of 0 the headers are hidden and every row is shown.
        ' Row 0, with the mapping combos, is never hidden.
        Try
            Dim BlnTitle As Boolean
            Dim IntLoop As Integer
            If (Cls_Denpyo_ReadData_Info.Cls_Csv_Info.Int_TitleRowCount = 0) Then
                BlnTitle = False
            Else
                BlnTitle = True

            End If

            With DGV_Data
                .ColumnHeadersVisible = BlnTitle

                For IntLoop = 1 To .RowCount - 1
                    If IntLoop <= Cls_Denpyo_ReadData_Info.Cls_Csv_Info.Int_TitleRowCount Then
                        .Rows(IntLoop).Visible = Not BlnTitle
                    Else
                        .Rows(IntLoop).Visible = True
                    End If
                Next

            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>区切り文字列を返します</summary>
    ''' <remarks></remarks>
    Private Function GetDelimiters() As String
        ' Maps the configured delimiter style to the separator text: comma, tab, or ":" for -1.
        ' Any other value leaves the result Nothing, and exceptions are swallowed with the same
        ' result.
        Dim strDelimiters As String = Nothing
        Try
            Select Case Cls_Denpyo_ReadData_Info.Cls_Csv_Info.Int_Delimiters
                Case NSD_Denpyou_CSV_Info.NSD_D_CSV_DELIMITERS_STYLE.STYLE_COMMA
                    strDelimiters = ","
                Case NSD_Denpyou_CSV_Info.NSD_D_CSV_DELIMITERS_STYLE.STYLE_TAB
                    strDelimiters = vbTab
                Case -1
                    strDelimiters = ":"
            End Select
        Catch ex As Exception
        End Try
        Return strDelimiters
    End Function

    ''' <summary>DGVのCellがフォーカスされた時</summary>
    ''' <remarks></remarks>
    Private Sub DGV_Data_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV_Data.CellEnter
        ' Entering a mapping cell starts editing and drops its list at once, so one click is
        ' enough to pick a field.
        Try
            Dim Dgv As DataGridView = DirectCast(sender, DataGridView)
            If e.RowIndex <> -1 Then
                If e.ColumnIndex <> -1 Then
                    If TypeOf (Dgv.Rows(e.RowIndex).Cells(e.ColumnIndex)) Is DataGridViewComboBoxCell Then
                        Dgv.BeginEdit(False)
                        If Dgv.EditingControl Is Nothing = False Then
                            DirectCast(Dgv.EditingControl, DataGridViewComboBoxEditingControl).DroppedDown = True
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>DGVのCellがコントロール表示された時</summary>
    ''' <remarks></remarks>
    Private Sub DGV_Data_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DGV_Data.EditingControlShowing
        Try
            ' Only combos in row 0 are tracked. The editing control is tagged with its column
            ' index, which DataGridViewComboBox_SelectedIndexChanged uses as the CSV column for
            ' the chosen field.
            If TypeOf (e.Control) Is DataGridViewComboBoxEditingControl Then
                Dim Dgv As DataGridView = DirectCast(sender, DataGridView)
                If Dgv.CurrentCell.RowIndex = 0 Then
                    Cls_DataGridViewComboBox = DirectCast(e.Control, DataGridViewComboBoxEditingControl)
                    Cls_DataGridViewComboBox.Tag = Dgv.CurrentCell.ColumnIndex
                    AddHandler Cls_DataGridViewComboBox.SelectedIndexChanged, AddressOf DataGridViewComboBox_SelectedIndexChanged
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>DGVのCellコントロール編集完了時</summary>
    ''' <remarks></remarks>
    Private Sub DGV_Data_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV_Data.CellEndEdit
        Try
            ' The handler is removed when editing ends. DataGridView reuses its editing control,
            ' so leaving the handler attached would add a second subscription on the next edit and
            ' report changes for the wrong cell.
            If Cls_DataGridViewComboBox Is Nothing = False Then
                RemoveHandler Cls_DataGridViewComboBox.SelectedIndexChanged, AddressOf DataGridViewComboBox_SelectedIndexChanged
                Cls_DataGridViewComboBox.Tag = Nothing
                Cls_DataGridViewComboBox = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>DGVのComboBoxにてIndexが変えられた時</summary>
    ''' <remarks></remarks>
    Private Sub DataGridViewComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Keeps the mapping one-to-one. First, every field mapped to this column is released.
        ' Then, if the chosen field already belongs to another column, that column's combo is
        ' cleared. Finally the field is mapped to this column, unless the blank item 0 was chosen.
        ' For example, picking item 3 in column 2 while item 3 was on column 5 clears column 5 and
        ' stores 2 in slot 3.
        Try
            Dim cmb As DataGridViewComboBoxEditingControl = DirectCast(sender, DataGridViewComboBoxEditingControl)
            If cmb.SelectedIndex <> -1 Then
                For IntLoop As Integer = 1 To IntCls_SelectedIndex.Length - 1
                    If IntCls_SelectedIndex(IntLoop) = CInt(cmb.Tag) Then
                        IntCls_SelectedIndex(IntLoop) = -1
                    End If
                Next
                If IntCls_SelectedIndex(cmb.SelectedIndex) <> -1 Then
                    Me.DGV_Data.Rows(0).Cells(IntCls_SelectedIndex(cmb.SelectedIndex)).Value = Nothing
                End If

                If cmb.SelectedIndex <> 0 Then
                    IntCls_SelectedIndex(cmb.SelectedIndex) = CInt(cmb.Tag)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>型判定を行い型にあった物に設定する</summary>
    ''' <param name="Val_Field">判定するフィールドクラス</param>
    ''' <returns>型にあった物を返す</returns>
    ''' <remarks></remarks>
    Private Function ChangeValueType(ByRef Val_Field As System.Reflection.FieldInfo, ByVal ObjVal_Data As Object, Optional ByVal BlnVal_DateChangeString As Boolean = False) As Object
        ' Converts a value to the type of the given field so FieldInfo.SetValue accepts it. For
        ' numeric types an empty string becomes 0: "" into an Integer field gives 0, and "12"
        ' gives 12. Text that cannot be converted, such as "abc", throws inside Convert, and the
        ' swallowed exception makes the result Nothing. Field types not covered by the Select also
        ' give Nothing.
        Dim datData As Object = Nothing
        Dim StrcInfo As NSDStrcInfo = Nothing

        Try
            StrcInfo = New NSDStrcInfo()

            'フィールドの型を取得
            Select Case StrcInfo.GetOneFieldType(Val_Field)     '//判定するフィールドクラス
                ' Unknown types and enums are both converted to Byte.
                Case NSDStrcInfo.NSD_FieldType.Type_Unknown
                    If TypeOf (ObjVal_Data) Is String Then
                        If String.IsNullOrEmpty(CStr(ObjVal_Data)) = True Then
                            datData = Convert.ToByte("0")
                        Else
                            datData = Convert.ToByte(ObjVal_Data)
                        End If
                    Else
                        datData = Convert.ToByte(ObjVal_Data)
                    End If

                Case NSDStrcInfo.NSD_FieldType.Type_Enum
                    datData = Convert.ToByte(ObjVal_Data)

                Case NSDStrcInfo.NSD_FieldType.Type_Byte
                    If TypeOf (ObjVal_Data) Is String Then
                        If String.IsNullOrEmpty(CStr(ObjVal_Data)) = True Then
                            datData = Convert.ToByte("0")
                        Else
                            datData = Convert.ToByte(ObjVal_Data)
                        End If
                    Else
                        datData = Convert.ToByte(ObjVal_Data)
                    End If

                Case NSDStrcInfo.NSD_FieldType.Type_SByte
                    If TypeOf (ObjVal_Data) Is String Then
                        If String.IsNullOrEmpty(CStr(ObjVal_Data)) = True Then
                            datData = Convert.ToSByte("0")
                        Else
                            datData = Convert.ToSByte(ObjVal_Data)
                        End If
                    Else
                        datData = Convert.ToSByte(ObjVal_Data)
                    End If

                Case NSDStrcInfo.NSD_FieldType.Type_UShort
                    If TypeOf (ObjVal_Data) Is String Then
                        If String.IsNullOrEmpty(CStr(ObjVal_Data)) = True Then
                            datData = Convert.ToUInt16("0")
                        Else
                            datData = Convert.ToUInt16(ObjVal_Data)
                        End If
                    Else
                        datData = Convert.ToUInt16(ObjVal_Data)
                    End If

                Case NSDStrcInfo.NSD_FieldType.Type_Short
                    If TypeOf (ObjVal_Data) Is String Then
                        If String.IsNullOrEmpty(CStr(ObjVal_Data)) = True Then
                            datData = Convert.ToInt16("0")
                        Else
                            datData = Convert.ToInt16(ObjVal_Data)
                        End If
                    Else
                        datData = Convert.ToInt16(ObjVal_Data)
                    End If

                Case NSDStrcInfo.NSD_FieldType.Type_UInteger
                    If TypeOf (ObjVal_Data) Is String Then
                        If String.IsNullOrEmpty(CStr(ObjVal_Data)) = True Then
                            datData = Convert.ToUInt32("0")
                        Else
                            datData = Convert.ToUInt32(ObjVal_Data)
                        End If
                    Else
                        datData = Convert.ToUInt32(ObjVal_Data)
                    End If

                Case NSDStrcInfo.NSD_FieldType.Type_Integer
                    If TypeOf (ObjVal_Data) Is String Then
                        If String.IsNullOrEmpty(CStr(ObjVal_Data)) = True Then
                            datData = Convert.ToInt32("0")
                        Else
                            datData = Convert.ToInt32(ObjVal_Data)
                        End If
                    Else
                        datData = Convert.ToInt32(ObjVal_Data)
                    End If

                Case NSDStrcInfo.NSD_FieldType.Type_ULong
                    If TypeOf (ObjVal_Data) Is String Then
                        If String.IsNullOrEmpty(CStr(ObjVal_Data)) = True Then
                            datData = Convert.ToUInt64("0")
                        Else
                            datData = Convert.ToUInt64(ObjVal_Data)
                        End If
                    Else
                        datData = Convert.ToUInt64(ObjVal_Data)
                    End If

                Case NSDStrcInfo.NSD_FieldType.Type_Long
                    If TypeOf (ObjVal_Data) Is String Then
                        If String.IsNullOrEmpty(CStr(ObjVal_Data)) = True Then
                            datData = Convert.ToInt64("0")
                        Else
                            datData = Convert.ToInt64(ObjVal_Data)
                        End If
                    Else
                        datData = Convert.ToInt64(ObjVal_Data)
                    End If

                Case NSDStrcInfo.NSD_FieldType.Type_Single
                    If TypeOf (ObjVal_Data) Is String Then
                        If String.IsNullOrEmpty(CStr(ObjVal_Data)) = True Then
                            datData = Convert.ToSingle("0")
                        Else
                            datData = Convert.ToSingle(ObjVal_Data)
                        End If
                    Else
                        datData = Convert.ToSingle(ObjVal_Data)
                    End If

                Case NSDStrcInfo.NSD_FieldType.Type_Double
                    If TypeOf (ObjVal_Data) Is String Then
                        If String.IsNullOrEmpty(CStr(ObjVal_Data)) = True Then
                            datData = Convert.ToDouble("0")
                        Else
                            datData = Convert.ToDouble(ObjVal_Data)
                        End If
                    Else
                        datData = Convert.ToDouble(ObjVal_Data)
                    End If

                ' Char, String, Boolean and the date types have no empty-string rule, so an empty
                ' string for a Char or date field fails and gives Nothing.
                Case NSDStrcInfo.NSD_FieldType.Type_Char
                    datData = Convert.ToChar(ObjVal_Data)

                Case NSDStrcInfo.NSD_FieldType.Type_String
                    datData = Convert.ToString(ObjVal_Data)

                Case NSDStrcInfo.NSD_FieldType.Type_Boolean
                    datData = IsBool(ObjVal_Data, False)

                Case NSDStrcInfo.NSD_FieldType.Type_Date
                    ' With BlnVal_DateChangeString set, dates come back as formatted text instead
                    ' of DateTime. The import calls in this form never pass the flag, so they
                    ' always get DateTime values.
                    If BlnVal_DateChangeString = True Then
                        Dim NsdD As New NSDDate
                        datData = NsdD.DateFormat(Convert.ToDateTime(ObjVal_Data), "yyyy/MM/dd")
                        NsdD = Nothing
                    Else
                        datData = Convert.ToDateTime(ObjVal_Data)
                    End If

                Case NSDStrcInfo.NSD_FieldType.Type_Datetime
                    If BlnVal_DateChangeString = True Then
                        Dim NsdD As New NSDDate
                        datData = NsdD.DateFormat(Convert.ToDateTime(ObjVal_Data), "yyyy/MM/dd HH:mm:ss")
                        NsdD = Nothing
                    Else
                        datData = Convert.ToDateTime(ObjVal_Data)
                    End If

                Case NSDStrcInfo.NSD_FieldType.Type_Decimal
                    If TypeOf (ObjVal_Data) Is String Then
                        If String.IsNullOrEmpty(CStr(ObjVal_Data)) = True Then
                            datData = Convert.ToDecimal("0")
                        Else
                            datData = Convert.ToDecimal(ObjVal_Data)
                        End If
                    Else
                        datData = Convert.ToDecimal(ObjVal_Data)
                    End If

                Case NSDStrcInfo.NSD_FieldType.Type_Int16
                    If TypeOf (ObjVal_Data) Is String Then
                        If String.IsNullOrEmpty(CStr(ObjVal_Data)) = True Then
                            datData = Convert.ToInt16("0")
                        Else
                            datData = Convert.ToInt16(ObjVal_Data)
                        End If
                    Else
                        datData = Convert.ToInt16(ObjVal_Data)
                    End If

                Case NSDStrcInfo.NSD_FieldType.Type_Int32
                    If TypeOf (ObjVal_Data) Is String Then
                        If String.IsNullOrEmpty(CStr(ObjVal_Data)) = True Then
                            datData = Convert.ToInt32("0")
                        Else
                            datData = Convert.ToInt32(ObjVal_Data)
                        End If
                    Else
                        datData = Convert.ToInt32(ObjVal_Data)
                    End If

                Case NSDStrcInfo.NSD_FieldType.Type_Int64
                    If TypeOf (ObjVal_Data) Is String Then
                        If String.IsNullOrEmpty(CStr(ObjVal_Data)) = True Then
                            datData = Convert.ToInt64("0")
                        Else
                            datData = Convert.ToInt64(ObjVal_Data)
                        End If
                    Else
                        datData = Convert.ToInt64(ObjVal_Data)
                    End If

                Case NSDStrcInfo.NSD_FieldType.Type_UInt16
                    If TypeOf (ObjVal_Data) Is String Then
                        If String.IsNullOrEmpty(CStr(ObjVal_Data)) = True Then
                            datData = Convert.ToUInt16("0")
                        Else
                            datData = Convert.ToUInt16(ObjVal_Data)
                        End If
                    Else
                        datData = Convert.ToUInt16(ObjVal_Data)
                    End If

                Case NSDStrcInfo.NSD_FieldType.Type_UInt32
                    If TypeOf (ObjVal_Data) Is String Then
                        If String.IsNullOrEmpty(CStr(ObjVal_Data)) = True Then
                            datData = Convert.ToUInt32("0")
                        Else
                            datData = Convert.ToUInt32(ObjVal_Data)
                        End If
                    Else
                        datData = Convert.ToUInt32(ObjVal_Data)
                    End If

                Case NSDStrcInfo.NSD_FieldType.Type_UInt64
                    If TypeOf (ObjVal_Data) Is String Then
                        If String.IsNullOrEmpty(CStr(ObjVal_Data)) = True Then
                            datData = Convert.ToUInt64("0")
                        Else
                            datData = Convert.ToUInt64(ObjVal_Data)
                        End If
                    Else
                        datData = Convert.ToUInt64(ObjVal_Data)
                    End If

                ' Pointer-sized types are passed through without conversion.
                Case NSDStrcInfo.NSD_FieldType.Type_Intptr
                    datData = ObjVal_Data

                Case NSDStrcInfo.NSD_FieldType.Type_UIntptr
                    datData = ObjVal_Data
            End Select

        Catch ex As Exception

        Finally
            StrcInfo = Nothing
        End Try
        Return datData
    End Function

    ''' <summary>コントロールの使用可 不可の設定を行う</summary>
    ''' <param name="BlnVal_Enabled">True 使用可 False 使用不可</param>
    ''' <remarks></remarks>
    Private Sub SetControlEnabled(ByVal BlnVal_Enabled As Boolean)
        ' OK_Button is not touched here, so it keeps working as the stop button during an import.
        Try
            Lbl_Name.Enabled = BlnVal_Enabled
            Cmb_TableName.Enabled = BlnVal_Enabled
            P_Table.Enabled = BlnVal_Enabled
            Cancel_Button.Enabled = BlnVal_Enabled

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>待機アニメーションの表示を切り替える</summary>
    ''' <param name="BlnVal_OnOff">True:ON False:OFF</param>
    ''' <remarks></remarks>
    Private Sub SetWaiteAnime(ByVal BlnVal_OnOff As Boolean)
        ' Switches the wait animation on or off, then forces a repaint and DoEvents so the change
        ' appears before the import loop starts or after it ends.
        Try
            WA_01.Enabled = BlnVal_OnOff
            WA_01.TimerEnabled = BlnVal_OnOff
            WA_01.Visible = BlnVal_OnOff


            ' Assigning PaintEllipseStyle its own value runs the property's setter again before
            ' the form is refreshed.
            Me.WA_01.PaintEllipseStyle = Me.WA_01.PaintEllipseStyle
            Me.Refresh()

            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>待機アニメーションのタイマーを切り替える</summary>
    ''' <param name="BlnVal_OnOff">True:ON False:OFF</param>
    ''' <remarks></remarks>
    Private Sub SetWaiteAnimeStop(ByVal BlnVal_OnOff As Boolean)
        ' Only starts or stops the animation timer and leaves the control's visibility as it is.
        Try
            WA_01.TimerEnabled = BlnVal_OnOff

        Catch ex As Exception

        End Try
    End Sub


#Region " CSV取込関連用 メンバー変数 "

    ''' <summary>CSV読込用情報クラス</summary>
    ''' <remarks></remarks>
    Private Class NSD_PG_CSV_INFO
        ''' <summary>CSV データ用エンコード設定値</summary>
        Friend Cls_Encode As System.Text.Encoding = System.Text.Encoding.Default

        ''' <summary>区切り文字列</summary>
        Friend Str_Delimiters As String = ","

        ''' <summary>タイトル行数</summary>
        Friend Int_TitleRowCount As Integer = 0
    End Class

#End Region

End Class

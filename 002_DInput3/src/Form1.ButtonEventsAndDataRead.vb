' Loads slip data from CSV files into the current slip kind's text boxes and check boxes, lets the
' user page through the loaded records, and prints them, with the main form's button and focus
' events wired to these steps. DataRead gets its file list in one of three ways: from a file
' dialog, from an automatically found list confirmed in a dialog, or, in command mode, from its
' argument. For each data row it either prints at once or stores the values as a string array in
' Cls_ReadData, with the source path at the same index in Cls_ReadDataFileName. NUD_DispData
' indexes those two parallel lists one-based, and NUD_DispData_ValueChanged_Sub copies the chosen
' record back into the controls. Btn_Print_Click_Sub reads the same navigator to ask for a page
' range or a copy count, then calls DispDenpyou_Print after setting IntCls_PrintPageNo and
' IntCls_PrintEndPageNo. Btn_New_Click_Sub is the shared reset: it clears the controls and
' records, reapplies fixed values and disables the navigator.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '================================================================================
    '   印刷を開始する
    '================================================================================
    Private Sub Btn_Print_Click_Sub()
        Try
            Dim Cls_Denpyou = Cls_NowDenpyouKind
            Dim Str_Msg As String = "伝票を印刷します。" & vbCrLf & "よろしいですか？"

            ' The slip kind name is put in front of the confirmation text whenever the kind combo
            ' does not hold exactly one entry, so the user can see which kind will print.
            If Cmb_DenpyouKind.Items.Count <> 1 Then
                Str_Msg = "伝票種類：" & Cls_Denpyou.Str_Name & vbCrLf & vbCrLf & Str_Msg
            End If

            If NSDMsgBox(Str_Msg, MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.No Then Exit Sub

            ' The chosen print pattern is stored on the slip kind's run info before any dialog, so
            ' a later cancel still leaves the new pattern recorded.
            Cls_Denpyou.Cls_RunInfo.Int_PatternNo = Cmb_PrintPattern.SelectedIndex

            Dim IntVal_StartNo As Int32 = 0
            Dim IntVal_EndNo As Int32 = 0

            ' The navigator is only enabled after DataRead has stored records, so when it is
            ' enabled the range runs from the record on screen to the last one. For example,
            ' viewing record 2 of 5 gives start 2 and end 5.
            If NUD_DispData.Enabled = True Then
                IntVal_StartNo = Convert.ToInt32(NUD_DispData.Value)
                IntVal_EndNo = Convert.ToInt32(NUD_DispData.Maximum)
            End If

            ' These two fields tell the print path whether a copy count was chosen and how many
            ' copies. They are reset on every print so that values from an earlier run are not
            ' reused.
            BlnCls_DenpyouPrint_SelectCount = False
            IntCls_DenpyouPrint_SelectCount = 0

            ' Different start and end numbers mean several records can be printed, so a page-range
            ' dialog opens. Equal numbers mean a single slip: either no records are loaded (0 and
            ' 0) or the last record is on screen (for example 5 and 5), and a copy-count dialog
            ' opens instead.
            If IntVal_StartNo <> IntVal_EndNo Then

                Using Dia_Select = New Dialog_SelectPrintPage

                    With Dia_Select
                        .StartNo = IntVal_StartNo
                        .EndNo = IntVal_EndNo

                        If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                            IntVal_StartNo = .StartNo
                            IntVal_EndNo = .EndNo
                        Else
                            Exit Sub
                        End If
                    End With
                End Using
            Else
                BlnCls_DenpyouPrint_SelectCount = True

                Using Dia_Select = New Dialog_SelectPrintCount

                    With Dia_Select
                        If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                            IntCls_DenpyouPrint_SelectCount = .PrintCount
                        End If
                    End With
                End Using

                ' A count of zero, from a cancelled dialog or a zero entry, ends the print without
                ' output.
                If IntCls_DenpyouPrint_SelectCount = 0 Then Exit Sub
            End If

            ' The page counter is stored one below the first page to print. For example, a chosen
            ' range of 3 to 5 stores 2 here and 5 as the end page.
            IntCls_PrintPageNo = IntVal_StartNo - 1
            IntCls_PrintEndPageNo = IntVal_EndNo

            DispDenpyou_Print(Cls_Denpyou, Cmb_PrintPattern.SelectedIndex)
        Catch ex As Exception

        End Try
    End Sub

    '================================================================================
    '   イベント( Forms )
    '================================================================================
#Region "イベント( Forms )"

    '================================================================================
    '   終了ボタンにフォーカスが来た
    '================================================================================
    Private Sub Btn_End_GotFocus(sender As Object, e As System.EventArgs) Handles Btn_End.GotFocus
        Try
            ' Each GotFocus handler in this region writes a hint for the focused control into the
            ' first status label and clears the second.
            Me.ToolStripStatusLabel1.Text = "アプリケーションを終了します。"
            Me.ToolStripStatusLabel2.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    '================================================================================
    '   終了ボタンを押した
    '================================================================================
    Private Sub Btn_End_Click(sender As Object, e As System.EventArgs) Handles Btn_End.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    '================================================================================
    '   [データの読込]にフォーカスが来た
    '================================================================================
    Private Sub Btn_ReadData_GotFocus(sender As Object, e As System.EventArgs) Handles Btn_ReadData.GotFocus
        Try
            Me.ToolStripStatusLabel1.Text = "伝票データを読み込みます。"
            Me.ToolStripStatusLabel2.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    '================================================================================
    '   [データの読込後印刷]にフォーカスが来た
    '================================================================================
    Private Sub Btn_ReadDataPrint_GotFocus(sender As Object, e As System.EventArgs) Handles Btn_ReadDataPrint.GotFocus
        Try
            Me.ToolStripStatusLabel1.Text = "伝票データを読み印刷します。"
            Me.ToolStripStatusLabel2.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    '================================================================================
    '   [データの読込]
    '================================================================================
    Private Sub Btn_ReadData_Click(sender As Object, e As System.EventArgs) Handles Btn_ReadData.Click
        Try
            ' Load only: no printer type is set, so records are kept for browsing, and pattern 0
            ' is recorded on the slip kind.
            DataRead(False, 0)
        Catch ex As Exception

        End Try
    End Sub

    '================================================================================
    '   [データの読込後印刷]
    '================================================================================
    Private Sub Btn_ReadDataPrint_Click(sender As Object, e As System.EventArgs) Handles Btn_ReadDataPrint.Click
        Try
            ' Load and print: the selected pattern decides whether each row prints as it is read
            ' or all rows print after loading.
            DataRead(True, Cmb_PrintPattern.SelectedIndex)
        Catch ex As Exception

        End Try
    End Sub

    '================================================================================
    '   データを読み込む( Sub )
    '================================================================================
    Private Sub DataRead(BlnVal_Print As Boolean, IntVal_PrintPattern As Int32,
                         Optional StrVal_PrintDataFile() As String = Nothing)

        Try
            Dim Cls_Denpyou = Cls_NowDenpyouKind
            ' The pattern is stored first because the print calls later in this method read the
            ' slip kind's run info.
            Cls_Denpyou.Cls_RunInfo.Int_PatternNo = IntVal_PrintPattern

            Dim StrArr_PrintDataFile() As String = Nothing
            If StrVal_PrintDataFile IsNot Nothing Then
                ' A copy is taken so that the work done here never changes the array the caller
                ' passed in.
                StrArr_PrintDataFile = DirectCast(StrVal_PrintDataFile.Clone(), String())
            End If
            ' Reading always restarts the page counter at 0, so a print-all at the end of the load
            ' begins with the first record.
            IntCls_PrintPageNo = 0


            ' Outside command mode the files are chosen interactively. In command mode the list
            ' passed in is used as it stands.
            Select Case Mdl_NSDSystemCommonInformation.BlnPub_Command_Run

                Case Is = False

                    Dim IntVal_DataFileStyle As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE = Cls_NowSettingInfo.Int_DataFileStyle

                    Select Case IntVal_DataFileStyle

                        Case Is = NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE.Style_Read_Auto_AnyFile
                            ' The automatic style asks the settings for a file list. If the list
                            ' comes back as Nothing, the user may switch to choosing files by hand
                            ' for this load only.
                            Cls_NowSettingInfo.GetAutoFileName(StrArr_PrintDataFile)
                            If StrArr_PrintDataFile Is Nothing Then
                                If NSDMsgBox("自動選択ファイルが見つかりません。" & vbCrLf &
                                            "ファイルを手動で選択しますか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing) = DialogResult.No Then

                                    Exit Sub
                                End If

                                ' Only the local style changes here, so the next Select Case opens
                                ' the multi-file dialog while the stored setting stays automatic.
                                IntVal_DataFileStyle = NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE.Style_Read_Select_AnyFile
                            Else
                                Using Dia_ReadFileList = New Dialog_ReadFileList

                                    With Dia_ReadFileList
                                        ' The found list is shown in a dialog for confirmation.
                                        ' Cancelling, or confirming with no list, ends the load
                                        ' before any existing records are cleared.
                                        .FileList = DirectCast(StrArr_PrintDataFile.Clone(), String())
                                        If .ShowDialog(Me) = DialogResult.OK Then
                                            If .FileList Is Nothing Then Exit Sub

                                            StrArr_PrintDataFile = DirectCast(.FileList.Clone(), String())
                                            ' The move-file menu item is enabled only on this
                                            ' automatic path. Btn_New_Click_Sub disables it again.
                                            TSMI_MoveFile.Enabled = True
                                        Else
                                            Exit Sub
                                        End If
                                    End With
                                End Using
                            End If
                    End Select

                    Select Case IntVal_DataFileStyle

                        Case Is = NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE.Style_Read_OneFile,
                                  NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE.Style_Read_Select_AnyFile

                            Using Dia_DataFileOpen = New OpenFileDialog

                                With Dia_DataFileOpen

                                    If String.IsNullOrEmpty(Cls_Denpyou.Cls_Read_FileInfo.StrCls_DenpyouName) = False Then
                                        .Title = "[" & Cls_Denpyou.Cls_Read_FileInfo.StrCls_DenpyouName & "]" & " 用データファイルを選択してください。"
                                    End If

                                    ' Multiselect follows the stored setting rather than the local
                                    ' style. After falling back from the automatic style neither
                                    ' case matches, so the dialog keeps OpenFileDialog's default
                                    ' of single selection.
                                    Select Case Cls_NowSettingInfo.Int_DataFileStyle

                                        Case Is = NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE.Style_Read_OneFile
                                            .Multiselect = False

                                        Case Is = NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE.Style_Read_Select_AnyFile
                                            .Multiselect = True

                                    End Select

                                    ' The dialog starts with the file name held in the settings.
                                    .FileName = Cls_NowSettingInfo.Str_DataFileName

                                    If .ShowDialog(Me) = DialogResult.OK Then
                                        ' FileNames is used in both modes; with single selection
                                        ' it holds one path, so the reading loop handles both the
                                        ' same way.
                                        StrArr_PrintDataFile = .FileNames
                                    Else
                                        Exit Sub
                                    End If
                                End With
                            End Using

                    End Select

                Case Is = True

            End Select

            Dim IntCls_I As Int32

            ' The record list and the file-name list are created if missing and emptied otherwise.
            ' They must stay the same length, because index N in one matches index N in the other.
            If Cls_Denpyou.Cls_ReadData Is Nothing = True Then
                Cls_Denpyou.Cls_ReadData = New ArrayList
            Else
                If Cls_Denpyou.Cls_ReadData.Count > 0 Then
                    Cls_Denpyou.Cls_ReadData.Clear()
                End If
            End If

            If Cls_Denpyou.Cls_ReadDataFileName Is Nothing = True Then
                Cls_Denpyou.Cls_ReadDataFileName = New ArrayList
            Else
                If Cls_Denpyou.Cls_ReadDataFileName.Count > 0 Then
                    Cls_Denpyou.Cls_ReadDataFileName.Clear()
                End If
            End If

            ' Type_Nothing keeps records for browsing, Type_OneUnit prints each row as soon as it
            ' is loaded, and Type_AllUnit keeps every record and then prints them all. Command
            ' mode always prints one row at a time.
            Dim PrinterType = NSD_PG_PrinterPrintType.Type_Nothing
            Select Case Mdl_NSDSystemCommonInformation.BlnPub_Command_Run

                Case Is = False
                    If BlnVal_Print = True Then
                        If Cls_Denpyou.Cls_Printer_SettingInfoList(IntVal_PrintPattern).Bln_PrintUnitOneData = True Then
                            PrinterType = NSD_PG_PrinterPrintType.Type_OneUnit
                        Else
                            PrinterType = NSD_PG_PrinterPrintType.Type_AllUnit
                        End If
                    End If

                Case Is = True
                    PrinterType = NSD_PG_PrinterPrintType.Type_OneUnit
            End Select

            ' Only the CSV read style is handled. With any other style no file is read and the
            ' navigator is left as it was.
            Select Case Cls_Denpyou.Cls_Read_FileInfo.Int_ReadFileStyle

                Case Is = NSD_Denpyo_ReadData_Info.NSD_Denpyo_ReadFile_Style.Style_Csv

                    ' A list that is still Nothing at this point makes Length throw. That failure
                    ' goes to the Catch at the end of this method, which resets the form.
                    For IntCls_I = 0 To StrArr_PrintDataFile.Length - 1

                        Using CsvLib = New NSDCsv
                            With CsvLib

                                .Encode = Cls_Denpyou.Cls_Read_FileInfo.Cls_Encode
                                ' Each file gets a new reader that uses the slip kind's encoding
                                ' and delimiters and is disposed after the file is read.
                                .DataRead_Init(StrArr_PrintDataFile(IntCls_I), Cls_Denpyou.Cls_Read_FileInfo.Cls_Csv_Info.Str_Delimiters)

                                Dim IntCls_TitleRowCount = Cls_Denpyou.Cls_Read_FileInfo.Cls_Csv_Info.Int_TitleRowCount
                                Dim StrArr_CsvLine() As String = Nothing
                                Dim IntCls_J As Int32 = 0

                                ' IntCls_TitleRowCount is copied again for every file, so each
                                ' file skips its own header rows. For example, a count of 2 drops
                                ' the first two rows returned.
                                Do While .DataRead_OnwLine(StrArr_CsvLine)

                                    If IntCls_TitleRowCount > 0 Then
                                        IntCls_TitleRowCount -= 1
                                    Else
                                        If StrArr_CsvLine IsNot Nothing Then
                                            ' Rows that come back as Nothing or empty are skipped
                                            ' and do not produce a record.
                                            If StrArr_CsvLine.Length <> 0 Then
                                                '   伝票のデータ項目をクリアする
                                                ClearAllDenpyouCtrl(Cls_Denpyou)

                                                '   固定値を設定する
                                                SetFixData(Cls_Denpyou)

                                                '   CSV項目設定と列数を調整する
                                                With Cls_Denpyou.Cls_Read_FileInfo.Cls_Csv_Info

                                                    ' Short rows are padded with Nothing entries to one
                                                    ' per mapped item. For example, a 3-column row with
                                                    ' 5 items becomes 5 entries, and the last two are
                                                    ' Nothing. Columns beyond the item count are ignored
                                                    ' because the loop stops at the item count.
                                                    If StrArr_CsvLine.Length < .Cls_DenpyouData_SelectedItemInfo.Length Then
                                                        ReDim Preserve StrArr_CsvLine(.Cls_DenpyouData_SelectedItemInfo.Length - 1)
                                                    End If

                                                    Dim Cls_Calc As New NSDClass.NSD_CalcInfo

                                                    ' Item J maps CSV column J to the control at
                                                    ' CtrlIndex in the list for its style.
                                                    For IntCls_J = 0 To .Cls_DenpyouData_SelectedItemInfo.Length - 1

                                                        With .Cls_DenpyouData_SelectedItemInfo(IntCls_J)

                                                            Select Case .CtrlStyle
                                                                Case Is = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_TextBox
                                                                    Cls_Denpyou.Cls_TextBox(.CtrlIndex).SetTextBox.Text = StrArr_CsvLine(IntCls_J)
                                                                    ' After the text is set, the box goes through
                                                                    ' TextBox_LostFocus_Sub, the same step used when a
                                                                    ' user leaves the box, so loaded values get the same
                                                                    ' treatment as typed ones.
                                                                    Call TextBox_LostFocus_Sub(Cls_Denpyou.Cls_TextBox(.CtrlIndex))

                                                                Case Is = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                                                                    Cls_Denpyou.Cls_CheckBox(.CtrlIndex).SetCheckBox.Checked = Cls_Calc.CBoolean(StrArr_CsvLine(IntCls_J))
                                                            End Select
                                                        End With
                                                    Next IntCls_J
                                                End With

                                                Select Case PrinterType

                                                    Case Is = NSD_PG_PrinterPrintType.Type_OneUnit
                                                        ' In print-as-read mode the controls are printed
                                                        ' straight away and nothing is added to the record
                                                        ' lists.
                                                        DispDenpyou_Print(Cls_Denpyou, IntVal_PrintPattern)

                                                    Case Else
                                                        ' The array size is the number of text boxes plus
                                                        ' the number of check boxes, and one is taken off
                                                        ' because VB array bounds are upper indexes. For
                                                        ' example, 10 text boxes and 3 check boxes give 13
                                                        ' slots, indexed 0 to 12.
                                                        Dim IntVal_DataListCounter As Int32 = 0

                                                        With Cls_Denpyou

                                                            If .Cls_TextBox IsNot Nothing = True Then
                                                                IntVal_DataListCounter += .Cls_TextBox.Length
                                                            End If

                                                            If .Cls_CheckBox IsNot Nothing = True Then
                                                                IntVal_DataListCounter += .Cls_CheckBox.Length
                                                            End If

                                                            IntVal_DataListCounter -= 1

                                                            Dim StrArr_Val(IntVal_DataListCounter) As String

                                                            IntVal_DataListCounter = 0

                                                            ' The layout is fixed: all text box values in
                                                            ' control order, then check box states as "True" or
                                                            ' "False". NUD_DispData_ValueChanged_Sub reads them
                                                            ' back in this same order.
                                                            If .Cls_TextBox IsNot Nothing = True Then
                                                                For IntCls_J = 0 To .Cls_TextBox.Length - 1
                                                                    StrArr_Val(IntVal_DataListCounter) = .Cls_TextBox(IntCls_J).SetTextBox.Text
                                                                    IntVal_DataListCounter += 1
                                                                Next
                                                            End If

                                                            If .Cls_CheckBox IsNot Nothing = True Then
                                                                For IntCls_J = 0 To .Cls_CheckBox.Length - 1
                                                                    StrArr_Val(IntVal_DataListCounter) = CStr(Cls_Denpyou.Cls_CheckBox(IntCls_J).SetCheckBox.Checked)
                                                                    IntVal_DataListCounter += 1
                                                                Next
                                                            End If

                                                            .Cls_ReadData.Add(StrArr_Val)
                                                            ' The reader's path is added at the same index as
                                                            ' the record, so the record on screen can show which
                                                            ' file it came from.
                                                            .Cls_ReadDataFileName.Add(CsvLib.Path)

                                                        End With

                                                End Select
                                            End If

                                        End If
                                    End If
                                Loop

                                .DataRead_End()

                            End With
                        End Using

                    Next IntCls_I

                    With NUD_DispData

                        ' If nothing was stored, the form is reset. In print-as-read mode every
                        ' row has already been printed, so the form is also reset.
                        If Cls_Denpyou.Cls_ReadData.Count = 0 Then
                            Btn_New_Click_Sub()
                        Else

                            Select Case PrinterType

                                Case Is = NSD_PG_PrinterPrintType.Type_OneUnit
                                    Btn_New_Click_Sub()

                                Case Else
                                    ' Maximum is set before Value, and Value before Minimum,
                                    ' because NumericUpDown requires Value to lie inside Minimum
                                    ' and Maximum at every step. Starting from the reset state (0,
                                    ' 0, 0), this order never breaks that rule.
                                    .Maximum = Cls_Denpyou.Cls_ReadData.Count
                                    .Value = 1
                                    .Minimum = 1
                                    .Enabled = True

                                    Lbl_DispDataCount.Text = "/" & Cls_Denpyou.Cls_ReadData.Count.ToString

                                    ' The record is displayed by a direct call because setting
                                    ' Value to 1 raises no ValueChanged when the value was already
                                    ' 1.
                                    Call NUD_DispData_ValueChanged_Sub()

                                    ' Print-all sets the end page to the record count. The start
                                    ' comes from the counter that was set to 0 at the top of this
                                    ' method.
                                    If PrinterType = Form1.NSD_PG_PrinterPrintType.Type_AllUnit Then
                                        IntCls_PrintEndPageNo = CInt(.Maximum)
                                        DispDenpyou_Print(Cls_Denpyou, IntVal_PrintPattern)
                                    End If
                            End Select
                        End If

                    End With
            End Select

        Catch ex As Exception
            ' Any failure during the load resets the form. The error message is shown only in
            ' interactive mode, so command-mode runs are not held up by a dialog.
            Btn_New_Click_Sub()
            If Mdl_NSDSystemCommonInformation.BlnPub_Command_Run = False Then
                NSDMsgBox("データファイルを読み込めませんでした。" & vbCrLf & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            End If
        End Try
    End Sub

    '================================================================================
    '   伝票のデータ項目をクリアする( Sub )
    '================================================================================
    Private Sub ClearAllDenpyouCtrl(Cls_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
        Try
            Dim IntCls_TextCount, IntCls_CheckCount As Int32

            With Cls_DKind
                If .Cls_TextBox Is Nothing = False Then

                    For IntCls_TextCount = 0 To .Cls_TextBox.Length - 1
                        ' Boxes that have a paired combo box move it to its first entry before the
                        ' text is cleared.
                        If .Cls_TextBox(IntCls_TextCount).SetComboBox IsNot Nothing = True Then
                            .Cls_TextBox(IntCls_TextCount).SetComboBox.SelectedIndex = 0
                        End If
                        .Cls_TextBox(IntCls_TextCount).SetTextBox.Text = Nothing
                    Next
                End If

                If .Cls_CheckBox Is Nothing = False Then

                    For IntCls_CheckCount = 0 To .Cls_CheckBox.Length - 1
                        .Cls_CheckBox(IntCls_CheckCount).SetCheckBox.Checked = False
                    Next
                End If
            End With

        Catch ex As Exception

        End Try
    End Sub

    '================================================================================
    '   固定データを設定する
    '================================================================================
    Private Sub SetFixData(ClsVal_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)

        Try
            Dim IntCls_Counter As Int32

            With ClsVal_DKind

                If .Cls_TextBox Is Nothing = False Then

                    For IntCls_Counter = 0 To .Cls_TextBox.Length - 1
                        ' Each control's SetObject carries its item description. The fixed value
                        ' is written only when that description's style matches the list being
                        ' filled and an item is present.
                        With DirectCast(.Cls_TextBox(IntCls_Counter).SetObject, NSD_PG_Text_DenpyoInfo)

                            If .Int_CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_TextBox Then
                                If .Cls_Item Is Nothing = False Then
                                    ClsVal_DKind.Cls_TextBox(IntCls_Counter).SetTextBox.Text = .Cls_Item.Str_FixValue
                                End If
                            End If
                        End With
                    Next
                End If

                If .Cls_CheckBox Is Nothing = False Then
                    Dim Cls_Calc As New NSDClass.NSD_CalcInfo

                    For IntCls_Counter = 0 To .Cls_CheckBox.Length - 1
                        With DirectCast(.Cls_CheckBox(IntCls_Counter).SetObject, NSD_PG_Text_DenpyoInfo)

                            If .Int_CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox Then
                                If .Cls_Item Is Nothing = False Then

                                    ' Fixed values for check boxes are text, so
                                    ' NSD_CalcInfo.CBoolean turns them into the checked state.
                                    ClsVal_DKind.Cls_CheckBox(IntCls_Counter).SetCheckBox.Checked = Cls_Calc.CBoolean(.Cls_Item.Str_FixValue)
                                End If
                            End If
                        End With
                    Next
                End If
            End With
        Catch ex As Exception
        End Try

    End Sub

    '================================================================================
    '   伝票種類にフォーカスが来た
    '================================================================================
    Private Sub Cmb_DenpyouKind_GotFocus(sender As Object, e As System.EventArgs) Handles Cmb_DenpyouKind.GotFocus
        Try
            Me.ToolStripStatusLabel1.Text = "伝票種類を選択します。"
            Me.ToolStripStatusLabel2.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    '================================================================================
    '   伝票種類が選択された
    '================================================================================
    Private Sub Cmb_DenpyouKind_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles Cmb_DenpyouKind.SelectedIndexChanged
        Try
            Cmb_DenpyouKind_SelectedIndexChanged_Sub()
        Catch ex As Exception

        End Try
    End Sub

    '================================================================================
    '   伝票種類が選択された( Sub )
    '================================================================================
    Private Sub Cmb_DenpyouKind_SelectedIndexChanged_Sub()

        Try
            ' The combo's index is used directly as the slip kind value. With no selection it is
            ' -1, and then the slip kind and its panels are left unchanged.
            IntCls_DenpyouKind = CType(
                Cmb_DenpyouKind.SelectedIndex,
                NSD_DenpyoDataInfo.NSD_DENPYOU_KIND
            )

            If IntCls_DenpyouKind <> -1 Then

                Cls_NowDenpyouKind = Nothing

                With Cmb_DenpyouKind
                    Cls_NowDenpyouKind = DirectCast(
                        .Items(.SelectedIndex),
                        NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
                    )

                    Dim BlnVal_Reflects As Boolean

                    ' Only the group box that belongs to the selected kind stays enabled and
                    ' visible; every other one is hidden. This loop needs Cls_GB_Denpyou to have
                    ' at least as many entries as the combo has items.
                    For i As Int32 = 0 To .Items.Count - 1
                        BlnVal_Reflects = Cls_GB_Denpyou(i).Equals(Cls_NowDenpyouKind.Cls_GB)
                        Cls_GB_Denpyou(i).Enabled = BlnVal_Reflects
                        Cls_GB_Denpyou(i).Visible = BlnVal_Reflects
                    Next
                End With

                ' Changing the kind resets to new-entry state without asking, which clears any
                ' records loaded for the new kind.
                Btn_New_Click_Sub()
            End If

            ' Unless BlnCls_Cmb_SettingFile_SelectedIndexChanged is set, a kind change moves the
            ' setting-file combo back to its first entry. The index is assigned only when it
            ' differs, so no change event is raised when nothing changes.
            If BlnCls_Cmb_SettingFile_SelectedIndexChanged = False Then
                With Cmb_SettingFile

                    If .Items.Count > 0 Then
                        If .SelectedIndex <> 0 Then .SelectedIndex = 0
                    End If
                End With
            End If

        Catch ex As Exception

        End Try
    End Sub

    '================================================================================
    '   表示するデータにフォーカスが来た
    '================================================================================
    Private Sub NUD_DispData_GotFocus(sender As Object, e As System.EventArgs) Handles NUD_DispData.GotFocus
        Try
            ' While the navigator has focus it takes the input background colour and the font size
            ' returned for SIZE_NOTHING.
            CType(sender, NumericUpDown).BackColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
            With CType(sender, NumericUpDown)
                .Font = New Font(.Font.FontFamily, GetTextFontSize(NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.UNINIT_DATA, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NOTHING))
            End With
            Me.ToolStripStatusLabel1.Text = "表示するデータ番号を入力します。"
            Me.ToolStripStatusLabel2.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    '================================================================================
    '   表示するデータからフォーカスが離れた
    '================================================================================
    Private Sub NUD_DispData_LostFocus(sender As Object, e As System.EventArgs) Handles NUD_DispData.LostFocus
        Try
            CType(sender, NumericUpDown).BackColor = Color.White

            Dim FltVal_FontSize = GetTextFontSize(NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.UNINIT_DATA, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL)

            ' Comparing with Nothing tests against the numeric default, so the font is replaced
            ' only when the normal size comes back as a non-zero value.
            If FltVal_FontSize = Nothing = False Then
                With CType(sender, NumericUpDown)
                    .Font = New Font(.Font.FontFamily, GetTextFontSize(NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.UNINIT_DATA, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL))
                End With
            End If
        Catch ex As Exception

        End Try
    End Sub

    '================================================================================
    '   読み込み用データから表示するデータが選択された
    '================================================================================
    Private Sub NUD_DispData_ValueChanged(sender As Object, e As System.EventArgs) Handles NUD_DispData.ValueChanged
        Try
            NUD_DispData_ValueChanged_Sub()
        Catch ex As Exception

        End Try
    End Sub

    '================================================================================
    '   表示するデータが選択された( Sub )
    '================================================================================
    Private Sub NUD_DispData_ValueChanged_Sub()
        Try
            Dim Cls_Calc As NSDClass.NSD_CalcInfo
            Dim Cls_DKind = Cls_NowDenpyouKind

            '   伝票コントロールクリア
            Call ClearAllDenpyouCtrl(Cls_DKind)

            If Cls_DKind.Cls_ReadData Is Nothing = False Then
                ' A value of 0 is the reset state and an empty list means nothing was loaded. In
                ' both cases the controls stay cleared.
                If Cls_DKind.Cls_ReadData.Count = 0 Then Exit Sub
                If NUD_DispData.Value = 0 Then Exit Sub

                Dim StrArr_DataVal() As String = Nothing
                ' The navigator is one-based and the list is zero-based, so value 1 reads record
                ' 0.
                StrArr_DataVal = DirectCast(Cls_DKind.Cls_ReadData.Item(Convert.ToInt32(NUD_DispData.Value - 1)), String())

                '   データ表示
                Dim IntVal_DataValCounter As Int32 = 0

                Cls_Calc = New NSDClass.NSD_CalcInfo

                With Cls_DKind

                    Dim IntVal_CtrlCounter As Int32

                    '   テキストボックス
                    If .Cls_TextBox Is Nothing = False Then
                        Dim Cls_DenpyouInfo As NSD_PG_Text_DenpyoInfo
                        Dim IntVal_DataItem As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item

                        For IntVal_CtrlCounter = 0 To Cls_DKind.Cls_TextBox.Length - 1
                            With .Cls_TextBox(IntVal_CtrlCounter)
                                Cls_DenpyouInfo = DirectCast(.SetObject, NSD_PG_Text_DenpyoInfo)
                                IntVal_DataItem = Cls_DenpyouInfo.Cls_Item
                                ' The item's Bln_TextBox_TextChanged flag is True only while the
                                ' text is being assigned, which is when the box's TextChanged
                                ' handling runs for this load.
                                IntVal_DataItem.Bln_TextBox_TextChanged = True

                                .SetTextBox.Text = StrArr_DataVal(IntVal_DataValCounter)

                                IntVal_DataItem.Bln_TextBox_TextChanged = False

                                IntVal_DataValCounter += 1
                            End With
                        Next
                    End If

                    If .Cls_CheckBox Is Nothing = False Then

                        For IntVal_CtrlCounter = 0 To Cls_DKind.Cls_CheckBox.Length - 1
                            With .Cls_CheckBox(IntVal_CtrlCounter)
                                ' Check box states were stored as "True" or "False" text by
                                ' DataRead, so CBool turns them back into Boolean values.
                                .SetCheckBox.Checked = CBool(StrArr_DataVal(IntVal_DataValCounter))
                                IntVal_DataValCounter += 1
                            End With
                        Next
                    End If

                    ' The source file of the record on screen is read from the parallel file-name
                    ' list at the same index.
                    Txt_ReadFileName.Text = CStr(.Cls_ReadDataFileName.Item(Convert.ToInt32(NUD_DispData.Value - 1)))

                End With
            End If

        Catch ex As Exception

        End Try

    End Sub

    '================================================================================
    '   新規入力にフォーカスが来た
    '================================================================================
    Private Sub Btn_New_GotFocus(sender As Object, e As System.EventArgs) Handles Btn_New.GotFocus
        Try
            Me.ToolStripStatusLabel1.Text = "新規入力状態にします。"
            Me.ToolStripStatusLabel2.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    '================================================================================
    '   新規入力ボタンを押した
    '================================================================================
    Private Sub Btn_New_Click(sender As Object, e As System.EventArgs) Handles Btn_New.Click
        Try
            ' Only the button asks for confirmation. Calls from inside the form pass no argument
            ' and reset at once.
            Btn_New_Click_Sub(True)
        Catch ex As Exception

        End Try
    End Sub

    '================================================================================
    '   新規入力状態に戻す( Sub )
    '================================================================================
    Private Sub Btn_New_Click_Sub(Optional BlnVal_Message As Boolean = False)
        Try
            If BlnVal_Message = True Then
                If NSDMsgBox("新規入力状態に戻します。" & vbCrLf & "よろしいですか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing) = DialogResult.No Then
                    Exit Sub
                End If
            End If

            Dim Cls_Denpyou As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Cls_NowDenpyouKind

            '   伝票のデータ項目をクリアする
            Call ClearAllDenpyouCtrl(Cls_Denpyou)

            '   読み込み用データをクリアする
            If Cls_Denpyou.Cls_ReadData Is Nothing = False Then
                ' Clearing the stored records does not touch Cls_ReadDataFileName; DataRead
                ' empties that list on its next load.
                Cls_Denpyou.Cls_ReadData.Clear()
            End If

            '   固定値を設定する
            Call SetFixData(Cls_Denpyou)

            '   表示するデータをリセット
            With NUD_DispData
                ' Minimum is lowered first so that Value can drop to 0, and only then is Maximum
                ' lowered, which keeps Value inside the range at every step.
                .Minimum = 0
                .Value = 0
                .Maximum = 0
                Lbl_DispDataCount.Text = "/0"
                .Enabled = False
            End With

            '   読込元フォルダをクリア
            Txt_ReadFileName.Text = Nothing
            TSMI_MoveFile.Enabled = False

            ' Focus goes back to the slip kind's first text box, so at least one text box must
            ' exist for the reset to get this far.
            Cls_Denpyou.Cls_TextBox(0).SetTextBox.Focus()

        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class

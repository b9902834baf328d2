' Handles the main print form's menu commands: screen size and input text size choices, display
' colour, print layout and printer setup for the selected slip type, and the help menu. Both size
' choices are a read, change and write cycle on the program ini settings held in ClsPub_PgInfo:
' the files are read again, one field is replaced by the clicked item's Tag, and the files are
' written back before the screen reacts. The layout and printer commands share one pattern.
' Cmb_DataType picks an entry of Cls_DenpyouInfoList, cloned arrays go into a dialog, and on OK
' the edited arrays are copied back and saved to the entry's printer information folder. The
' layout and printer commands show any exception's message; every other handler here discards
' exceptions.
Partial Public Class SFrm_PrnMain
    Inherits System.Windows.Forms.Form

#Region " Structure "
    ''' <summary>
    ''' Groups a table number, a field number kept as a string, and the TextBox they belong to;
    ''' until assigned, the fields are 0, Nothing and Nothing.
    ''' </summary>
    Public Class NSD_PG_HelpListButtonInfo
        Public Int_TableNo As Integer = 0                               ' テーブルNO
        Public Str_FieldNo As String = Nothing                          ' フィールドNo
        Public Cls_TextBox As TextBox = Nothing
    End Class
#End Region

#Region " Enum "
    ''' <summary>
    ''' No values are given, so the members count from 0 in declaration order: Index_PrintNew is 0
    ''' and Index_Check2 is 4.
    ''' </summary>
    Private Enum NSD_PG_RadioButton_Index As Integer
        Index_PrintNew                                                      ' 導入後の様式
        Index_PrintOld                                                      ' 導入前の様式
        Index_PrintAll
        Index_Check1
        Index_Check2
    End Enum
#End Region

#Region " Local Class "
#End Region

#Region " Local Value "
#End Region

#Region " Form Manager "

#Region " ContextMenuStrip "


    ''' <summary>
    ''' Sets the check marks on the screen size and input text size menu items from the stored
    ''' settings, labels the text size items with their point sizes, and then refreshes label and
    ''' text box states.
    ''' </summary>
    Private Sub SetChecked_TSMI_Visible_Info()
        Try
            ' 画面サイズの設定
            Dim CheckBoxs() As Boolean    ' チェックボックスの状態
            ' The enum-typed value is compared with a plain Integer in the loop below, so the
            ' stored number decides the check mark directly.
            Dim SelectSize As NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE
            SelectSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize

            ' ReDim with upper bound 3 gives four elements (0 to 3), but only elements 0 to 2 feed
            ' the three size items.
            ReDim CheckBoxs(3)
            For i As Integer = 0 To CheckBoxs.Length - 1
                ' Exactly one element is True when the stored value falls in range. For example,
                ' Int_DispSize = 1 gives {False, True, False, False}, and only Middle is checked.
                ' If the value is outside 0 to 2, no size item is checked.
                CheckBoxs(i) = CBool(SelectSize = i)
            Next i
            TSMI_Size_Normal.Checked = CheckBoxs(0)
            TSMI_Size_Middle.Checked = CheckBoxs(1)
            TSMI_Size_Large.Checked = CheckBoxs(2)

            ' 入力画面の文字の大きさの設定
            Dim SelectTextSize As NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE   ' 選択されている文字の大きさ
            SelectTextSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize

            ' Six elements, one per text size item. Item n+1 is checked when the stored
            ' Int_InputTextSize equals n, so a stored 0 checks the standard item.
            ReDim CheckBoxs(5)
            For i As Integer = 0 To CheckBoxs.Length - 1
                CheckBoxs(i) = CBool(SelectTextSize = i)
            Next i

            ' The first item keeps a fixed label. The others show the point size GetTextFontSize
            ' returns for the current screen size, so their labels change with the screen size
            ' setting.
            TSMI_InputTxtSize_01.Text = "標準"
            TSMI_InputTxtSize_02.Text = GetTextFontSize(SelectSize, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_01).ToString & "Point"
            TSMI_InputTxtSize_03.Text = GetTextFontSize(SelectSize, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_02).ToString & "Point"
            TSMI_InputTxtSize_04.Text = GetTextFontSize(SelectSize, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_03).ToString & "Point"
            TSMI_InputTxtSize_05.Text = GetTextFontSize(SelectSize, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_04).ToString & "Point"
            TSMI_InputTxtSize_06.Text = GetTextFontSize(SelectSize, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_05).ToString & "Point"

            TSMI_InputTxtSize_01.Checked = CheckBoxs(0)
            TSMI_InputTxtSize_02.Checked = CheckBoxs(1)
            TSMI_InputTxtSize_03.Checked = CheckBoxs(2)
            TSMI_InputTxtSize_04.Checked = CheckBoxs(3)
            TSMI_InputTxtSize_05.Checked = CheckBoxs(4)
            TSMI_InputTxtSize_06.Checked = CheckBoxs(5)

            ' テキストボックスとラベルの表示状態設定
            Call SetLabelAndTextBoxState()

        Catch ex As Exception
            ' An exception part way through leaves the marks set so far and skips the rest,
            ' including SetLabelAndTextBoxState.
            Exit Try
        End Try
    End Sub

    ''' <summary>
    ''' 入力文字の大きさを変更する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TSMI_InputTxtSize_Click(sender As Object, e As EventArgs) Handles TSMI_InputTxtSize_01.Click, _
                                               TSMI_InputTxtSize_02.Click, _
                                               TSMI_InputTxtSize_03.Click, _
                                               TSMI_InputTxtSize_04.Click, _
                                               TSMI_InputTxtSize_05.Click, _
                                               TSMI_InputTxtSize_06.Click
        ' Saves the chosen input text size and applies it at once. No restart is needed, unlike a
        ' screen size change.
        Try
            ' ClsPub_PgInfo is loaded from the ini files first, so the write below starts from
            ' what the files hold and changes only the text size field.
            Call ReadProgramIni(StrPub_ProgramIniFileName, StrPub_SystemIniFileName, ClsPub_PgInfo)

            ' The clicked item's Tag must convert with CInt. If it doesn't, the exception is
            ' caught below and nothing is written or resized.
            ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize = CInt(DirectCast(sender, ToolStripMenuItem).Tag)

            ' The new value must be in ClsPub_PgInfo before ChangeDispFontSize runs, because that
            ' method copies Int_InputTextSize into every text box.
            Call WriteProgramIni(ClsPub_PgInfo, StrPub_ProgramIniFileName, StrPub_SystemIniFileName, True)

            ' フォントの再設定
            Call ChangeDispFontSize()

            ' テキストボックスとラベルの表示状態設定
            Call SetLabelAndTextBoxState()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Gives every input text box in Cls_CtrlInfo.Cls_TextBox, plus the data kind box, one new font
    ''' size. Each box keeps the font family of its inner TextBox.
    ''' </summary>
    Private Sub ChangeDispFontSize()
        Try
            ' -1 is passed for both arguments here, while the menu labels pass an explicit screen
            ' size and text size.
            Dim NewFontSize As Single = GetTextFontSize(-1, -1)

            ' An empty array skips the loop. A Nothing array throws on Length, which is caught,
            ' and the data kind box then keeps its old font.
            For i As Integer = 0 To Cls_CtrlInfo.Cls_TextBox.Length - 1
                Dim CtrlTextBox As NSDTextBox = Cls_CtrlInfo.Cls_TextBox(i)
                ' Font(FontFamily, Single) measures the size in points.
                CtrlTextBox.SetInputFont = New Font(CtrlTextBox.SetTextBox.Font.FontFamily, NewFontSize)
                CtrlTextBox.InputTextSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize
            Next i
            ' データの種類
            With Cls_DataKindTextBox
                ' The data kind box is not in Cls_CtrlInfo.Cls_TextBox, so it gets the same font
                ' and size value separately.
                .SetInputFont = New Font(.SetTextBox.Font.FontFamily, NewFontSize)
                .InputTextSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 表示色変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TSMI_DispColor_Click(sender As Object, e As EventArgs) Handles TSMI_DispColor.Click
        Try

            ' Opens the colour dialog modally with this form as owner; Using disposes it
            ' afterwards, and nothing is read back here.
            Using Frm As New Dialog_Color
                Frm.ShowDialog(Me)
            End Using


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 表示するサイズの変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TSMI_Size_Click(sender As Object, e As EventArgs) Handles TSMI_Size_Normal.Click, _
                                                                   TSMI_Size_Middle.Click, _
                                                                   TSMI_Size_Large.Click
        ' Changes the stored screen size only after the user confirms, then offers a restart,
        ' since the new size applies only on the next start.
        Try
            Dim DialogResultInfo As DialogResult

            ' メッセージ表示
            DialogResultInfo = NSDMsgBox("画面サイズを変更する場合は、プログラムの再起動が必要になります。" & vbNewLine & _
                                         "画面サイズを変更します。よろしいですか？", _
                                         MessageBoxButtons.YesNo, _
                                         Nothing, _
                                         MessageBoxIcon.Question, _
                                         MessageBoxDefaultButton.Button1, _
                                         Nothing)
            If DialogResultInfo = Windows.Forms.DialogResult.Yes Then
                ' Reloading before the change keeps the other ini values as the files hold them.
                Call ReadProgramIni(StrPub_ProgramIniFileName, StrPub_SystemIniFileName, ClsPub_PgInfo)
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize = CInt(DirectCast(sender, ToolStripMenuItem).Tag)
                ' Writing before the restart question means the new size is saved even if the user
                ' answers No and restarts later.
                Call WriteProgramIni(ClsPub_PgInfo, StrPub_ProgramIniFileName, StrPub_SystemIniFileName, True)
                DialogResultInfo = NSDMsgBox("プログラムを再起動します。" & vbNewLine & _
                                             "よろしいですか？", _
                                             MessageBoxButtons.YesNo, _
                                             Nothing, _
                                             MessageBoxIcon.Question, _
                                             MessageBoxDefaultButton.Button1, _
                                             Nothing)
                If DialogResultInfo = Windows.Forms.DialogResult.Yes Then
                    ' The flag is set before Application.Restart, which closes this application
                    ' and starts a new instance, so it is already True while the form closes.
                    BlnCls_Restart = True
                    Call Application.Restart()
                End If
            End If
        Catch ex As Exception
            ' Any failure, including a Tag that doesn't convert, ends the handler without a
            ' message.
            Exit Try
        End Try

    End Sub


#End Region

    ''' <summary>
    ''' 印刷レイアウト設定画面表示
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TSMI_PrintLayout_Click(sender As Object, e As EventArgs) Handles TSMI_PrintLayout.Click
        ' The ?. operator skips the call when ClsPub_DenpyouPrint is Nothing. The Catch below
        ' absorbs exceptions, so the closing False call after End Try is reached both on normal
        ' exits and after a handled error.
        Call ClsPub_DenpyouPrint?.SetDenpyouName_PRunInfo(True)
        Try
            ' 選択されているかどうか
            If Me.Cmb_DataType.SelectedIndex >= 1 Then
                ' 選択されている場合
                Dim DenpyouPrintManagementInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
                ' Combo index 0 is not a slip type, so SelectedIndex n maps to list entry n-1. For
                ' example, SelectedIndex 3 uses Cls_DenpyouInfoList(2).
                DenpyouPrintManagementInfo = DirectCast(Cls_DenpyouInfoList(Cmb_DataType.SelectedIndex - 1), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                ' DenpyouKind receives the combo index itself, 3 in that example, not the entry's
                ' Int_Kind.
                ClsPub_DenpyouPrint.DenpyouKind = Cmb_DataType.SelectedIndex

                ' 個別バックアップ処理
                Dim DenpyouCheckFlg As Boolean = False      ' 伝票のチェック処理を行うかどうか
                Dim CheckDenpyouKind As NSD_DenpyoDataInfo.NSD_DENPYOU_KIND = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop        ' マニュフェストB票（マルチ）の印刷画面かどうか
                ' Holds the shared Str_DenpyouSubKind value so the Finally below can put it back
                ' after the dialog, whatever the dialog left there.
                Dim BackSubKind As String = Nothing                              ' サブキーバックアップ用
                ' 処理対象かどうか
                If DenpyouPrintManagementInfo.Int_Kind = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop Then
                    ' 該当伝票
                    ' フラグセット
                    DenpyouCheckFlg = True
                    ' サブキーのバックアップ
                    BackSubKind = ClsPub_ManifestIndustrialWaste_A_Nonstop_DataInfo.Str_DenpyouSubKind
                End If

                ' The inner Try/Finally restores the sub kind even if the dialog throws. Using
                ' then disposes the dialog, and the exception reaches the outer Catch.
                Using CoordOBJ As New Dialog_PrnCoord
                    Try
                    ' プロパティセット
                    CoordOBJ.Btn_Image02.Enabled = False
                    CoordOBJ.PatternNo = 0
                    CoordOBJ.DenpyouName = DenpyouPrintManagementInfo.Cls_RunInfo.Str_DenpyouPaperName
                    CoordOBJ.DenpyouKind = DenpyouPrintManagementInfo.Int_Kind
                    ' 対象伝票のみ
                    If DenpyouCheckFlg = True Then
                        ' 伝票の種類のセット
                        CoordOBJ.DenpyouKind = CheckDenpyouKind
                        ' Only the Nonstop manifest kind gets a default image index; every other
                        ' kind leaves the dialog's own default.
                        CoordOBJ.DefalutImageIndex = 1
                    End If
                    CoordOBJ.RunInfo = DenpyouPrintManagementInfo.Cls_RunInfo
                    CoordOBJ.InformationFolder = DenpyouPrintManagementInfo.Str_PrinterInformationFolder
                    ' The dialog receives clones, so a cancelled dialog leaves the entry's arrays
                    ' as they were. Array.Clone copies the array, not the objects in it, so
                    ' element objects are shared.
                    CoordOBJ.PrintLayOutInfoList = DirectCast(DenpyouPrintManagementInfo.Cls_PPI_List.Clone, NSDPrinterPrintInfo.NSD_P_LayoutInfo())
                    CoordOBJ.InitPrintLayOutInfo = DirectCast(DenpyouPrintManagementInfo.Cls_PPI_InitData.Clone, NSDPrinterPrintInfo.NSD_P_LayoutInfo)
                    CoordOBJ.PrintSettingInfoList = DirectCast(DenpyouPrintManagementInfo.Cls_Printer_SettingInfoList.Clone, NSDPrinterInfo.SettingInfo())
                    CoordOBJ.Event_P_PrintPreviewShow = DenpyouPrintManagementInfo.Int_Instance_Event_PrintPreviewShow
                    ' 画面表示
                    If CoordOBJ.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        ' On OK the dialog's arrays are cloned back into the entry, so the entry
                        ' no longer shares arrays with the dialog disposed by Using.
                        DenpyouPrintManagementInfo.Cls_PPI_List = DirectCast(CoordOBJ.PrintLayOutInfoList.Clone, NSDPrinterPrintInfo.NSD_P_LayoutInfo())
                        DenpyouPrintManagementInfo.Cls_Printer_SettingInfoList = DirectCast(CoordOBJ.PrintSettingInfoList.Clone, NSDPrinterInfo.SettingInfo())
                        ' 正常に処理が終了した場合は、ファイルに書き込む
                        Dim ClsPrinter As New NSDPrinterInfo
                        ' Layout is saved first and then printer settings, both to the entry's own
                        ' printer information folder.
                        Call ClsPrinter.WriteInfo_PrinterLayOut(DenpyouPrintManagementInfo.Str_PrinterInformationFolder, -1, DenpyouPrintManagementInfo.Cls_PPI_List)
                        Call ClsPrinter.WriteInfo_PrinterSetting(DenpyouPrintManagementInfo.Str_PrinterInformationFolder, -1, DenpyouPrintManagementInfo.Cls_Printer_SettingInfoList)
                        ClsPrinter = Nothing
                    End If
                    Finally
                    ' Restores the value saved before the dialog, but only for the Nonstop
                    ' manifest kind.
                    If DenpyouCheckFlg = True Then
                        ' サブキーの復元
                        ClsPub_ManifestIndustrialWaste_A_Nonstop_DataInfo.Str_DenpyouSubKind = BackSubKind
                    End If
                    End Try
                End Using
            Else
                ' With no slip type selected, the chooser dialog opens in the coordinate style and
                ' receives a shallow copy of the slip list.
                Using SelectDenpyoumanagerment As New Dialog_SelectDenpyouKind
                    ' プロパティセット
                    SelectDenpyoumanagerment.FormStyle = Dialog_SelectDenpyouKind.NSD_PG_SelectPrnFormStyle.Style_PrnCoord
                    SelectDenpyoumanagerment.DenpyouInfoList = DirectCast(Cls_DenpyouInfoList.Clone, System.Collections.ArrayList)
                    ' 画面表示
                    SelectDenpyoumanagerment.ShowDialog()
                End Using
            End If

        Catch ex As Exception
            ' Any exception from either branch, including the dialog or the file writes, is shown
            ' to the user.
            Call NSDMsgBox(ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
        End Try
        ' Paired with the True call at the start of the handler.
        Call ClsPub_DenpyouPrint?.SetDenpyouName_PRunInfo(False)
    End Sub

    ''' <summary>
    ''' プリンタの設定画面表示
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TSMI_SerPrinter_Click(sender As Object, e As EventArgs) Handles TSMI_SerPrinter.Click
        ' Follows TSMI_PrintLayout_Click step for step, but opens Dialog_SetPrinter and sets no
        ' image options; keep the two flows matching when changing either.
        Call ClsPub_DenpyouPrint?.SetDenpyouName_PRunInfo(True)
        Try
            ' 選択されているかどうか
            If Me.Cmb_DataType.SelectedIndex >= 1 Then
                ' 選択されている場合
                Dim DenpyouPrintManagementInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
                ' SelectedIndex n uses list entry n-1, because combo index 0 is not a slip type.
                DenpyouPrintManagementInfo = DirectCast(Cls_DenpyouInfoList(Cmb_DataType.SelectedIndex - 1), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                ClsPub_DenpyouPrint.DenpyouKind = Cmb_DataType.SelectedIndex

                ' 個別バックアップ処理
                Dim DenpyouCheckFlg As Boolean = False      ' 伝票のチェック処理を行うかどうか
                Dim CheckDenpyouKind As NSD_DenpyoDataInfo.NSD_DENPYOU_KIND = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop        ' マニュフェストB票（マルチ）の印刷画面かどうか
                Dim BackSubKind As String = Nothing                              ' サブキーバックアップ用
                ' 処理対象かどうか
                If DenpyouPrintManagementInfo.Int_Kind = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop Then
                    ' 該当伝票
                    ' フラグセット
                    DenpyouCheckFlg = True
                    ' サブキーのバックアップ
                    BackSubKind = ClsPub_ManifestIndustrialWaste_A_Nonstop_DataInfo.Str_DenpyouSubKind
                End If

                ' As in the layout flow, the Finally restores the Nonstop sub kind before Using
                ' disposes the dialog.
                Using PrinterOBJ As New Dialog_SetPrinter
                    Try
                    ' プロパティセット
                    PrinterOBJ.PatternNo = 0
                    PrinterOBJ.DenpyouName = DenpyouPrintManagementInfo.Cls_RunInfo.Str_DenpyouPaperName
                    PrinterOBJ.DenpyouKind = DenpyouPrintManagementInfo.Int_Kind
                    ' 対象伝票のみ
                    If DenpyouCheckFlg = True Then
                        ' 伝票の種類のセット
                        PrinterOBJ.DenpyouKind = CheckDenpyouKind
                    End If
                    PrinterOBJ.RunInfo = DenpyouPrintManagementInfo.Cls_RunInfo
                    PrinterOBJ.InformationFolder = DenpyouPrintManagementInfo.Str_PrinterInformationFolder
                    ' The printer dialog receives cloned arrays, so Cancel leaves the entry's
                    ' arrays untouched.
                    PrinterOBJ.PrintSettingInfoList = DirectCast(DenpyouPrintManagementInfo.Cls_Printer_SettingInfoList.Clone, NSDPrinterInfo.SettingInfo())
                    PrinterOBJ.PrintLayoutInfoList = DirectCast(DenpyouPrintManagementInfo.Cls_PPI_List.Clone, NSDPrinterPrintInfo.NSD_P_LayoutInfo())
                    PrinterOBJ.InitPrintLayOutInfo = DirectCast(DenpyouPrintManagementInfo.Cls_PPI_InitData.Clone, NSDPrinterPrintInfo.NSD_P_LayoutInfo)
                    PrinterOBJ.Event_P_PrintPreviewShow = DenpyouPrintManagementInfo.Int_Instance_Event_PrintPreviewShow
                    ' 画面表示
                    If PrinterOBJ.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        ' Only OK copies the edited arrays back and saves them.
                        DenpyouPrintManagementInfo.Cls_PPI_List = DirectCast(PrinterOBJ.PrintLayoutInfoList.Clone, NSDPrinterPrintInfo.NSD_P_LayoutInfo())
                        DenpyouPrintManagementInfo.Cls_Printer_SettingInfoList = DirectCast(PrinterOBJ.PrintSettingInfoList.Clone, NSDPrinterInfo.SettingInfo())
                        ' 正常に処理が終了した場合は、ファイルに書き込む
                        Dim ClsPrinter As New NSDPrinterInfo
                        ' The same two files as in the layout flow, written to the entry's printer
                        ' information folder.
                        Call ClsPrinter.WriteInfo_PrinterLayOut(DenpyouPrintManagementInfo.Str_PrinterInformationFolder, -1, DenpyouPrintManagementInfo.Cls_PPI_List)
                        Call ClsPrinter.WriteInfo_PrinterSetting(DenpyouPrintManagementInfo.Str_PrinterInformationFolder, -1, DenpyouPrintManagementInfo.Cls_Printer_SettingInfoList)
                        ClsPrinter = Nothing
                    End If
                    Finally
                    If DenpyouCheckFlg = True Then
                        ' サブキーの復元
                        ClsPub_ManifestIndustrialWaste_A_Nonstop_DataInfo.Str_DenpyouSubKind = BackSubKind
                    End If
                    End Try
                End Using
            Else
                Using SelectDenpyoumanagerment As New Dialog_SelectDenpyouKind
                    ' プロパティセット
                    SelectDenpyoumanagerment.FormStyle = Dialog_SelectDenpyouKind.NSD_PG_SelectPrnFormStyle.Style_SetPrinter
                    ' The chooser opens in the printer setup style, with a shallow copy of the
                    ' slip list.
                    SelectDenpyoumanagerment.DenpyouInfoList = DirectCast(Cls_DenpyouInfoList.Clone, System.Collections.ArrayList)
                    ' 画面表示
                    SelectDenpyoumanagerment.ShowDialog()
                End Using
            End If
        Catch ex As Exception
            ' Errors are shown as a message box, as in the layout flow.
            Call NSDMsgBox(ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
        End Try
        ' Paired with the True call at the start of the handler.
        Call ClsPub_DenpyouPrint?.SetDenpyouName_PRunInfo(False)
    End Sub

#End Region

#Region " HELP Menu "

    ''' <summary>
    ''' ヘルプ（操作説明書）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TSMI_HELP_Contents_Click(sender As Object, e As EventArgs) Handles TSMI_HELP_Contents.Click

        Try
            ' The help page is HELP\HELP.HTM under the folder GetAppPath returns.
            Dim StrHelpFile As String = CheckAndSetLastMark(GetAppPath(), "\") & "HELP\HELP.HTM"

            ' If the file is missing, nothing happens and no message is shown.
            If System.IO.File.Exists(StrHelpFile) = True Then
                ' OpenFileOrAddress opens the file with the program associated with .HTM.
                Call OpenFileOrAddress(StrHelpFile)
            End If


        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' ホームページを開く
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TSMI_HELP_HP_Click(sender As Object, e As EventArgs) Handles TSMI_HELP_HP.Click
        Try

            ' Opens the address held in StrPub_NSD_WebAddress through the same helper as the help
            ' file; failures are ignored.
            Call OpenFileOrAddress(StrPub_NSD_WebAddress)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' バージョン情報
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TSMI_HELP_Version_Click(sender As Object, e As EventArgs) Handles TSMI_HELP_Version.Click
        Try

            ' Shows the about form modally; Using disposes it when it closes.
            Using f As New SFrm_About

                Call f.ShowDialog()
            End Using
        Catch ex As Exception

        End Try
    End Sub

#End Region

    ' 2018/12/04 任書類事前準備処理
    Private Sub Cmb_DataKind_KeyDown(sender As Object, e As KeyEventArgs) Handles Cmb_DataKind.KeyDown
        Try
            ' VB's Select Case accepts a non-constant Case value, so the key that opens the list
            ' comes from the settings in ClsPub_PgInfo rather than a fixed key.
            Select Case e.KeyCode
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList
                    ' Opening the drop-down lets the user choose from the list with the keyboard;
                    ' every other key passes through unchanged.
                    DirectCast(sender, ComboBox).DroppedDown = True
            End Select
        Catch ex As Exception

        End Try
    End Sub

End Class

' Menu commands for the slip input form. They load and save data layout files, build the
' command-line batch settings, move read data files, change display and input font sizes, edit the
' settings file list and edit the read data structure. Read_DataLayoutFile reads a layout into a
' temporary object and switches Cmb_DenpyouKind to the slip kind the layout names. It then copies
' the layout into Cls_NowDenpyouKind and repoints every bound text box and check box at the
' matching item, so the load handler and the structure dialog handler share one rebinding pattern.
' The settings handlers reload the program ini into ClsPub_PgInfo, change one value and write it
' back. Every method here catches any exception and does nothing with it.
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.Runtime.Serialization.Formatters
Imports System.Security.Permissions
Imports NSD_DenpyoDataInfo
Imports NSDClass

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '****************************************************************************************************
    '**  変数定義
    '****************************************************************************************************
    '///////////////////////////////////////////////////////////////////////////////////////////////////
    '///
    '/// 再起動判定
    '///
    '///////////////////////////////////////////////////////////////////////////////////////////////////

#Region "メニュー"

    '****************************************************************************************************
    '**  解析済みデータレイアウトファイル読込
    '**  機能説明
    '**     解析済みデータレイアウトファイル読込する。
    '**  戻り値
    '**     なし
    '*************************************************************************
    Private Sub TSMI_ReadDataLayoutFile_Click(sender As Object, e As EventArgs) Handles TSMI_ReadDataLayoutFile.Click
        ' Only a successful load records the chosen path and hands the kind object to
        ' Write_DenpyouKindInfo, so a file that fails to load never becomes the remembered layout
        ' file.
        Try
            With Cls_NowDenpyouKind
                Using cls_Open As New OpenFileDialog
                    Dim StrVal_Extension As String = "NDLF"
                    With cls_Open
                        ' The filter lists NDLF layout files first and an all-files entry second,
                        ' so a layout saved under another extension can still be picked.
                        .Filter = "データレイアウトファイル (*." & StrVal_Extension &
                                  ")|*." & StrVal_Extension & "|すべてのファイル (*.*)|*.*"
                        .Multiselect = False
                        .ReadOnlyChecked = True
                        .Title = "データレイアウトファイルを選択してください。"
                        ' The dialog opens on the layout file last used for the current slip kind.
                        .FileName = Cls_NowDenpyouKind.Str_DenpyoReadDataLayoutFileName

                        If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                            ' True asks Read_DataLayoutFile to show its own error box, so this
                            ' handler shows nothing itself when the file does not match any slip
                            ' kind.
                            If Read_DataLayoutFile(.FileName, True) = True Then
                                Cls_NowDenpyouKind.Str_DenpyoReadDataLayoutFileName = .FileName
                                Write_DenpyouKindInfo(Cls_NowDenpyouKind)
                            End If
                        End If
                    End With
                End Using
            End With
        Catch ex As Exception
            '// 処理無し
        End Try
    End Sub

    '****************************************************************************************************
    '**  解析済みデータレイアウトファイル読込
    '**  機能説明
    '**     解析済みデータレイアウトファイル読込する。
    '**  戻り値
    '**     なし
    '*************************************************************************
    Private Function Read_DataLayoutFile(StrVal_FileName As String, BlnVal_ErrMsg As Boolean) As Boolean
        ' Returns True only when the layout's slip kind matches an entry in Cmb_DenpyouKind and
        ' all rebinding has finished. BlnVal_ErrMsg only decides whether a mismatch is reported in
        ' a message box.
        Dim BlnRtn As Boolean = False
        Try
            '// 読込

            Dim Cls_Sub_DenData As NSD_Denpyo_ReadData_Info = Nothing
            Dim Cls_DenpyoInfo As New NSD_DenpyoDataInfo
            ' Cls_Sub_DenData is filled by this call. If it is still Nothing afterwards, reading
            ' IntCls_DenpyouStyle below throws, the Catch takes over and the function returns
            ' False.
            Cls_DenpyoInfo.ReadInfo_DenpyouReadData(StrVal_FileName, Cls_Sub_DenData, False, True)
            Cls_DenpyoInfo = Nothing

            '// 伝票種類選択
            Dim BlnKindCheck As Boolean = False
            With Cls_NowDenpyouKind
                ' When the file belongs to another slip kind, the combo is searched for the item
                ' whose Int_Kind equals the file's style. For example, with current kind 1, file
                ' style 3 and items of kinds 1, 2 and 3, index 2 is selected. The steps after this
                ' work on Cls_NowDenpyouKind as it stands once that selection is made.
                If .Int_Kind <> Cls_Sub_DenData.IntCls_DenpyouStyle Then
                    With Cmb_DenpyouKind
                        For i As Integer = 0 To .Items.Count - 1
                            With CType(.Items(i), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                                If .Int_Kind = Cls_Sub_DenData.IntCls_DenpyouStyle Then
                                    Cmb_DenpyouKind.SelectedIndex = i
                                    BlnKindCheck = True
                                    Exit For
                                End If
                            End With
                        Next i
                    End With
                Else
                    ' The file already matches the slip kind on screen, so no combo change is
                    ' needed.
                    BlnKindCheck = True
                End If
            End With

            ' With no matching kind, nothing on the form or in Cls_NowDenpyouKind is changed, and
            ' only the optional message follows.
            If BlnKindCheck = True Then
                With Cls_NowDenpyouKind

                    '// 読込データ設定
                    .Cls_Read_FileInfo = Nothing
                    ' The kind keeps the object returned by Clone, not the temporary read result.
                    .Cls_Read_FileInfo = CType(Cls_Sub_DenData.Clone, NSD_Denpyo_ReadData_Info)

                    '// Control
                    Dim loopIdx1 As Integer = 0
                    ' Each text box's SetObject is an NSD_PG_Text_DenpyoInfo whose Int_ItemIndex
                    ' points into the layout's item list. Rebinding by that index makes each
                    ' control use the newly loaded item. If an index is beyond the new list, the
                    ' exception skips the rest and False is returned, with Cls_Read_FileInfo
                    ' already replaced.
                    If .Cls_TextBox IsNot Nothing Then
                        For loopIdx1 = 0 To .Cls_TextBox.Length - 1
                            With (CType(.Cls_TextBox(loopIdx1).SetObject, NSD_PG_Text_DenpyoInfo))
                                .Cls_Item = Cls_NowDenpyouKind.Cls_Read_FileInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(.Int_ItemIndex)
                            End With
                        Next loopIdx1
                    End If
                    ' Check boxes carry the same NSD_PG_Text_DenpyoInfo binding and are rebound
                    ' the same way.
                    If .Cls_CheckBox IsNot Nothing Then
                        For loopIdx1 = 0 To .Cls_CheckBox.Length - 1
                            With (CType(.Cls_CheckBox(loopIdx1).SetObject, NSD_PG_Text_DenpyoInfo))
                                .Cls_Item = Cls_NowDenpyouKind.Cls_Read_FileInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(.Int_ItemIndex)
                            End With
                        Next loopIdx1
                    End If

                    '// 画面を初期化
                    Btn_New_Click_Sub(False)

                    BlnRtn = True
                End With
            Else
                ' The message depends on whether the file names a slip. With no name, the file is
                ' reported as unreadable. With a name, that slip's layout is reported as
                ' unsupported. Either way the common failure line is appended.
                If BlnVal_ErrMsg = True Then
                    Dim StrMsg As String = Cls_Sub_DenData.StrCls_DenpyouName
                    If String.IsNullOrEmpty(StrMsg) = True Then
                        StrMsg = "データレイアウトファイルが正しく読み込めません。"
                    Else
                        StrMsg = "[" & StrMsg & "]用のデータレイアウトファイルはサポートされていません。"
                    End If
                    StrMsg = StrMsg & vbCrLf & "データレイアウトファイルの読み込みに失敗しました。"
                    NSDMsgBox(StrMsg, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                End If
            End If

        Catch ex As Exception
            '// 処理無し
        End Try

        Return BlnRtn
    End Function

    '****************************************************************************************************
    '**  解析済みデータレイアウトファイル出力
    '**  機能説明
    '**     解析済みデータレイアウトファイル出力する。
    '**  戻り値
    '**     なし
    '*************************************************************************
    Private Sub TSMI_WriteDataLayoutFile_Click(sender As Object, e As EventArgs) Handles TSMI_WriteDataLayoutFile.Click

        ' The save filter offers only NDLF, so the file always gets that extension unless the user
        ' types another one.
        Try
            With Cls_NowDenpyouKind
                Using cls_Save As New SaveFileDialog
                    Dim StrVal_Extension As String = "NDLF"
                    With cls_Save

                        .Filter = "データレイアウトファイル (*." & StrVal_Extension & ")|*." & StrVal_Extension
                        .Title = Cls_NowDenpyouKind.Str_Name & "用データレイアウトファイルの保存"
                        ' The proposed name is the last layout path for this kind, or the kind's
                        ' name when no layout file has been used yet.
                        If String.IsNullOrEmpty(Cls_NowDenpyouKind.Str_DenpyoReadDataLayoutFileName) = True Then
                            .FileName = Cls_NowDenpyouKind.Str_Name
                        Else
                            .FileName = Cls_NowDenpyouKind.Str_DenpyoReadDataLayoutFileName
                        End If

                        If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                            Dim Cls_DenpyoInfo As New NSD_DenpyoDataInfo
                            ' The current kind is stamped into the layout before writing. A later
                            ' Read_DataLayoutFile uses that value to select this same kind.
                            Cls_NowDenpyouKind.Cls_Read_FileInfo.IntCls_DenpyouStyle = Cls_NowDenpyouKind.Int_Kind
                            Cls_DenpyoInfo.WriteInfo_DenpyouReadData(.FileName, Cls_NowDenpyouKind.Cls_Read_FileInfo, True)
                            Cls_DenpyoInfo = Nothing
                            ' The saved path becomes the kind's layout file, just as a successful
                            ' load does.
                            Cls_NowDenpyouKind.Str_DenpyoReadDataLayoutFileName = .FileName

                            Write_DenpyouKindInfo(Cls_NowDenpyouKind)
                        End If
                    End With
                End Using
            End With

        Catch ex As Exception
            '// 処理無し
        End Try
    End Sub

    '****************************************************************************************************
    '**  コマンドライン起動用バッチファイル作成
    '**  機能説明
    '**     コマンドライン起動用バッチファイル作成する。
    '**  戻り値
    '**     なし
    '*************************************************************************
    Private Sub TSMI_CommandLineBat_Click(sender As Object, e As EventArgs) Handles TSMI_CommandLineBat.Click
        Try
            ' The dialog starts from the values kept in ClsPub_PgInfo. Its edits are copied back
            ' only on OK, and this handler does not write them anywhere else.
            Using cls As New Dialog_CommandLineBat
                With cls
                    .DataLayoutFileName = ClsPub_PgInfo.Str_CommandLineBat_DataLayoutFileName
                    .DataFile = ClsPub_PgInfo.Str_CommandLineBat_DataFile

                    If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        ClsPub_PgInfo.Str_CommandLineBat_DataLayoutFileName = .DataLayoutFileName
                        ClsPub_PgInfo.Str_CommandLineBat_DataFile = .DataFile
                    End If
                End With
            End Using
        Catch ex As Exception
            '// 処理無し
        End Try
    End Sub

    '****************************************************************************************************
    '**  読込データファイル移動
    '**  機能説明
    '**     読込データファイルを移動する。
    '**  戻り値
    '**     なし
    '*************************************************************************
    Private Sub TSMI_MoveFile_Click(sender As Object, e As EventArgs) Handles TSMI_MoveFile.Click
        ' Builds the list of read data files that still exist and passes it to the move dialog
        ' together with the configured move folder.
        Try

            With Cls_NowDenpyouKind
                Using cls_Dialog As New Dialog_ReadDataMove

                    Dim StrVal_Save As String = Nothing
                    Dim StrVal_List() As String = Nothing

                    Dim cnt As Integer = 0
                    ' Missing files are skipped, and a file equal to the last kept one is not
                    ' added again, so only back-to-back repeats are removed. For example, a, a, b,
                    ' a gives a, b, a, while a, (missing), a gives just a.
                    For i As Integer = 0 To .Cls_ReadDataFileName.Count - 1
                        If IsFile(.Cls_ReadDataFileName(i)) = True Then
                            If StrVal_Save <> .Cls_ReadDataFileName(i) Then
                                ' cnt becomes the current length, so ReDim Preserve grows the
                                ' array by one and the new name goes at the end. On the first pass
                                ' the array is Nothing and cnt stays 0.
                                If StrVal_List IsNot Nothing Then cnt = StrVal_List.Length

                                ReDim Preserve StrVal_List(cnt)
                                StrVal_List(cnt) = CType(.Cls_ReadDataFileName(i), String)
                                StrVal_Save = StrVal_List(cnt)
                            End If
                        End If
                    Next

                    With cls_Dialog
                        ' When no listed file exists, StrVal_List is still Nothing when it reaches
                        ' the dialog.
                        .FileList = StrVal_List
                        .MoveFolder = Cls_NowSettingInfo.Str_MoveFolderName

                        If cls_Dialog.ShowDialog(Me) = DialogResult.OK Then
                            ' The move command is disabled only after OK, and only when the dialog
                            ' hands back no remaining file list.
                            If .FileList Is Nothing Then
                                TSMI_MoveFile.Enabled = False
                            End If
                        End If
                    End With
                End Using
            End With
        Catch ex As Exception
            '// 処理無し
        End Try
    End Sub

#End Region

#Region "初期化"

    '****************************************************************************************************
    '**  クリア処理
    '**  機能説明
    '**     伝票をクリア処理する。
    '**  戻り値
    '**     なし
    '*************************************************************************
    Private Sub TSMI_New_Click(sender As Object, e As EventArgs) Handles TSMI_New.Click
        Try
            ' True is the clearing mode used for an explicit New, unlike the False passed after
            ' loading a layout file.
            Btn_New_Click_Sub(True)
        Catch ex As Exception
            '// 処理無し
        End Try
    End Sub
#End Region

#Region "データ読込"
    '****************************************************************************************************
    '**  データ読込処理
    '**  機能説明
    '**     データ読込処理する。
    '**  戻り値
    '**     なし
    '*************************************************************************
    Private Sub TSMI_ReadData_Click(sender As Object, e As EventArgs) Handles TSMI_ReadData.Click
        Try
            ' Reads data without the print step. It differs from the read-and-print command only
            ' in the first two arguments.
            DataRead(False, 0, Nothing)
        Catch ex As Exception
            '// 処理無し
        End Try
    End Sub

    '****************************************************************************************************
    '**  印刷処理
    '**  機能説明
    '**     印刷処理する。
    '**  戻り値
    '**     なし
    '*************************************************************************
    Private Sub TSMI_Print_Click(sender As Object, e As EventArgs) Handles TSMI_Print.Click
        Try
            ' Prints the slip currently on screen without reading new data.
            Btn_Print_Click_Sub()

        Catch ex As Exception
            '// 処理無し
        End Try
    End Sub

    '****************************************************************************************************
    '**  データ読込後、印刷処理
    '**  機能説明
    '**     データ読込後、印刷処理する。
    '**  戻り値
    '**     なし
    '*************************************************************************
    Private Sub TSMI_ReadDataAndPrint_Click(sender As Object, e As EventArgs) Handles TSMI_ReadDataAndPrint.Click
        Try
            ' The print pattern chosen in Cmb_PrintPattern is passed along so the read data is
            ' printed with it.
            DataRead(True, Cmb_PrintPattern.SelectedIndex, Nothing)
        Catch ex As Exception
            '// 処理無し
        End Try
    End Sub

#End Region

#Region "終了"
    '****************************************************************************************************
    '**  伝票入力画面CLOSE
    '**  機能説明
    '**
    '**  戻り値
    '**     なし
    '*************************************************************************
    Private Sub TSMI_End_Click(sender As Object, e As EventArgs) Handles TSMI_End.Click
        Try
            ' Close goes through the form's normal closing sequence, the same path used when the
            ' size change restarts the program.
            Me.Close()
        Catch ex As Exception
            '// 処理無し
        End Try
    End Sub
#End Region

#Region "表示設定"
    '****************************************************************************************************
    '**  表示設定Form
    '**  機能説明
    '**     設定Formのチェックボックス、ラベル等表示状態切り替え処理。
    '**  戻り値
    '**     なし
    '*************************************************************************
    Private Sub TSMI_Visible_Click(sender As Object, e As EventArgs) Handles TSMI_Visible.Click
        Try
            ' Refreshes the check marks and labels of the size submenus from the current settings
            ' before they are shown.
            Call SetChecked_TSMI_Visible_Info()
        Catch ex As Exception
            '// 処理無し
        End Try
    End Sub

    '****************************************************************************************************
    '**  表示状態切り替え処理
    '**  機能説明
    '**     設定Formのチェックボックス、ラベル等表示状態切り替え処理。
    '**  戻り値
    '**     なし
    '*************************************************************************
    Private Sub SetChecked_TSMI_Visible_Info()

        ' Each submenu gets a Boolean array in which only the slot equal to the stored enum value
        ' is True, and those slots set the Checked flags.
        Dim BlnVal_Check() As Boolean

        Try

            '// 画面表示サイズ
            Dim IntVal_DispSize As NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize
            ' Four slots are made and compared with the display size enum by index. For example,
            ' Int_DispSize 1 gives False, True, False, False, so only Middle is checked. Only the
            ' first three slots drive menu items.
            ReDim BlnVal_Check(3)
            For i As Integer = 0 To BlnVal_Check.Length - 1
                BlnVal_Check(i) = CBool(IIf(IntVal_DispSize = i, True, False))
            Next i
            TSMI_Size_Normal.Checked = BlnVal_Check(0)
            TSMI_Size_Middle.Checked = BlnVal_Check(1)
            TSMI_Size_Large.Checked = BlnVal_Check(2)

            ' Six slots match the six input text size items. A stored value outside 0 to 5 leaves
            ' every item unchecked.
            Dim IntVal_InputTextSize As Global.NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize
            ReDim BlnVal_Check(5)
            For i As Integer = 0 To BlnVal_Check.Length - 1
                BlnVal_Check(i) = CBool(IIf(IntVal_InputTextSize = i, True, False))
            Next i
            ' The first item keeps the fixed label "標準". The other five show the point size
            ' GetTextFontSize returns for the current display size, so the labels change when the
            ' display size changes.
            TSMI_InputTxtSize_01.Text = "標準"
            TSMI_InputTxtSize_02.Text = GetTextFontSize(IntVal_DispSize, Global.NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_01).ToString & "Point"
            TSMI_InputTxtSize_03.Text = GetTextFontSize(IntVal_DispSize, Global.NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_02).ToString & "Point"
            TSMI_InputTxtSize_04.Text = GetTextFontSize(IntVal_DispSize, Global.NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_03).ToString & "Point"
            TSMI_InputTxtSize_05.Text = GetTextFontSize(IntVal_DispSize, Global.NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_04).ToString & "Point"
            TSMI_InputTxtSize_06.Text = GetTextFontSize(IntVal_DispSize, Global.NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_05).ToString & "Point"

            TSMI_InputTxtSize_01.Checked = BlnVal_Check(0)
            TSMI_InputTxtSize_02.Checked = BlnVal_Check(1)
            TSMI_InputTxtSize_03.Checked = BlnVal_Check(2)
            TSMI_InputTxtSize_04.Checked = BlnVal_Check(3)
            TSMI_InputTxtSize_05.Checked = BlnVal_Check(4)
            TSMI_InputTxtSize_06.Checked = BlnVal_Check(5)

        Catch ex As Exception
            '// 処理無し
        End Try
    End Sub

    '****************************************************************************************************
    '**  入込テキストボックス・データグリッドの文字サイズ変更
    '**  機能説明
    '**     入込テキストボックス・データグリッドの文字サイズ変更する。
    '**  戻り値
    '**     なし
    '*************************************************************************
    Private Sub TSMI_InputTxtSize_Click(sender As Object, e As EventArgs) Handles _
        TSMI_InputTxtSize_01.Click,
        TSMI_InputTxtSize_02.Click,
        TSMI_InputTxtSize_03.Click,
        TSMI_InputTxtSize_04.Click,
        TSMI_InputTxtSize_05.Click,
        TSMI_InputTxtSize_06.Click

        ' The ini is reread first so the write below saves the on-disk settings with only the
        ' input text size changed. ChangeDispFontSize then applies the size at once, with no
        ' restart.
        Try
            Call ReadProgramIni(StrPub_ProgramIniFileName, StrPub_SystemIniFileName, ClsPub_PgInfo)
            ' Each menu item's Tag holds its size enum. A Tag of Nothing converts to the enum's
            ' zero value.
            ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize = CType(CType(sender, ToolStripMenuItem).Tag, Global.NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE)
            Call WriteProgramIni(ClsPub_PgInfo, StrPub_ProgramIniFileName, StrPub_SystemIniFileName, True)

            Call ChangeDispFontSize()

        Catch ex As Exception
            '// 処理無し
        End Try
    End Sub

    ''' <summary>
    ''' Applies the stored input text size to every slip kind in Cmb_DenpyouKind, not only the
    ''' current one, so a kind chosen later already uses the new size.
    ''' </summary>
    Private Sub ChangeDispFontSize()
        Try
            '// 使用中伝票の入力テキストボックスの文字サイズを切り替え
            Dim FontSize_Input As Single
            FontSize_Input = GetTextFontSize(NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.UNINIT_DATA, Global.NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.UNINIT_DATA)
            Dim Cls_Kind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
            With Cmb_DenpyouKind
                For iCnt_Kind As Integer = 0 To .Items.Count - 1
                    Cls_Kind = CType(.Items(iCnt_Kind), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                    With Cls_Kind
                        ' Cls_TextBox is used without a Nothing check. A kind with no text box
                        ' array throws, and the kinds after it keep their old font.
                        For iCnt_Text As Integer = 0 To .Cls_TextBox.Length - 1
                            With .Cls_TextBox(iCnt_Text)
                                ' The new font keeps the family of the text box's present font and
                                ' changes only the size.
                                .SetInputFont = New Font(.SetTextBox.Font.FontFamily, FontSize_Input)
                                .InputTextSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize
                            End With
                        Next iCnt_Text
                    End With
                Next iCnt_Kind
            End With
        Catch ex As Exception
            '// 処理無し
        End Try
    End Sub
    '****************************************************************************************************
    '**  色設定Form
    '**  機能説明
    '**
    '**  戻り値
    '**     なし
    '*************************************************************************
    Private Sub TSMI_DispColor_Click(sender As Object, e As EventArgs) Handles TSMI_DispColor.Click
        ' The dialog's result is not checked. Any effect of the color dialog comes from the dialog
        ' itself.
        Try
            Using cls_Dialog As New Dialog_Color
                With cls_Dialog
                    .ShowDialog(Me)
                End With
            End Using
        Catch ex As Exception
            '// 処理無し
        End Try
    End Sub
    '****************************************************************************************************
    '**  テキストボックス・データグリッドの表示サイズ変更
    '**  機能説明
    '**     テキストボックス・データグリッドの表示サイズ変更する。
    '**  戻り値
    '**     なし
    '*************************************************************************
    Private Sub TSMI_Size_Click(sender As Object, e As EventArgs) Handles _
        TSMI_Size_Normal.Click,
        TSMI_Size_Middle.Click,
        TSMI_Size_Large.Click

        Try
            ' The new display size only takes effect after a restart, so the user confirms before
            ' anything is saved.
            If NSDMsgBox("画面サイズを変更する場合は、プログラムの再起動が必要になります。" & vbCrLf &
                         "画面サイズを変更します。よろしいですか？", MessageBoxButtons.YesNo,
                         Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = System.Windows.Forms.DialogResult.Yes Then

                ' Like the input text size handler, this reloads the ini, sets one value from the
                ' clicked item's Tag and writes everything back.
                Call ReadProgramIni(StrPub_ProgramIniFileName, StrPub_SystemIniFileName, ClsPub_PgInfo)
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize = CType(CType(sender, ToolStripMenuItem).Tag, NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE)
                Call WriteProgramIni(ClsPub_PgInfo, StrPub_ProgramIniFileName, StrPub_SystemIniFileName, True)

                ' If this second question is answered No, the new size is already saved and is
                ' used at the next start.
                If NSDMsgBox("プログラムを再起動します。" & vbCrLf & "よろしいですか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = System.Windows.Forms.DialogResult.Yes Then
                    '// 再起動
                    BlnCls_Restart = True
                    ' BlnCls_Restart is set before Close, so it already holds True while the form
                    ' closes. Application.Restart then exits the application and starts a new
                    ' instance.
                    Me.Close()
                    Application.Restart()
                End If

            End If

        Catch ex As Exception
            '// 処理無し
        End Try
    End Sub

    '****************************************************************************************************
    '**  設定ファイル一覧設定
    '**  機能説明
    '**     設定ファイル一覧設定Formを表示する。
    '**  戻り値
    '**     なし
    '*************************************************************************
    Private Sub TSMI_SettingFileList_Click(sender As Object, e As EventArgs) Handles TSMI_SettingFileList.Click
        ' Shows the settings file list dialog. OK saves the dialog's list and rebuilds the combo.
        ' Cancel restores the list from the backup taken beforehand.
        Try
            Using cls_Dialog As New Dialog_SettingFileList
                With cls_Dialog

                    Dim cls_BackUp As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo = Nothing
                    '// ※dialogがキャンセルされることが考えられるため
                    '// 　既存リスト情報退避
                    If ClsPub_DenpyouSettingFileList IsNot Nothing Then
                        ' The backup holds item-by-item clones and the start item number. It is
                        ' taken only when a list with items exists, and only then is the dialog
                        ' given a clone of the list.
                        If ClsPub_DenpyouSettingFileList.Cls_ItemList IsNot Nothing Then
                            cls_BackUp = New NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo
                            ReDim cls_BackUp.Cls_ItemList(ClsPub_DenpyouSettingFileList.Cls_ItemList.Length - 1)
                            For i As Integer = 0 To cls_BackUp.Cls_ItemList.Length - 1
                                cls_BackUp.Cls_ItemList(i) = New NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo
                                cls_BackUp.Cls_ItemList(i) = CType(ClsPub_DenpyouSettingFileList.Cls_ItemList(i).Clone(), NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo)
                            Next
                            cls_BackUp.IntCls_StartItemNo = ClsPub_DenpyouSettingFileList.IntCls_StartItemNo
                            .SettingFileList = CType(ClsPub_DenpyouSettingFileList.Clone(), NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo)
                        End If
                    End If

                    '// Dialog表示
                    If .ShowDialog() = DialogResult.OK Then
                        '// OK押下時のみ他処理
                        '// 設定ファイルリスト情報更新
                        Dim cls_Write As New NSD_DenpyoDataInfo
                        ' On OK, the global list becomes a clone of the dialog's list, or Nothing,
                        ' and is written to StrPub_DenpyouReadDataSettingPath before the combo is
                        ' rebuilt. If the write fails, the inner Catch skips the rebuild.
                        Try
                            If .SettingFileList Is Nothing Then
                                ClsPub_DenpyouSettingFileList = Nothing
                            Else
                                ClsPub_DenpyouSettingFileList = CType(.SettingFileList.Clone(), NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo)
                            End If
                            cls_Write.WriteInfo_DenpyouSettingFileList(StrPub_DenpyouReadDataSettingPath, ClsPub_DenpyouSettingFileList)

                            '// 再表示
                            Call Set_SettingFileList()

                        Catch ex As Exception

                        Finally
                            cls_Write = Nothing
                        End Try
                    Else
                        '// キャンセル時、元のリスト情報に戻す
                        If cls_BackUp IsNot Nothing Then
                            ' The restore works by index over the backup's length and then puts
                            ' back the start item number.
                            For i As Integer = 0 To cls_BackUp.Cls_ItemList.Length - 1
                                ClsPub_DenpyouSettingFileList.Cls_ItemList(i) = CType(cls_BackUp.Cls_ItemList(i).Clone(), NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo)
                            Next
                            ClsPub_DenpyouSettingFileList.IntCls_StartItemNo = cls_BackUp.IntCls_StartItemNo
                        End If
                    End If
                End With
            End Using

        Catch ex As Exception
            '// 処理無し
        End Try
    End Sub

    '****************************************************************************************************
    '**  設定ファイルリスト情報 Formへの反映処理
    '**  機能説明
    '**     設定ファイルリスト情報のFormへの反映処理する。
    '**  戻り値
    '**     なし
    '*************************************************************************
    Private Sub Set_SettingFileList()
        ' Rebuilds Cmb_SettingFile. Index 0 is always "システムの既定値", and list item i sits at combo
        ' index i + 1.
        Try
            With Cmb_SettingFile

                ' The current selection is kept as a fallback for when the list gives no start
                ' item.
                Dim SelectedIDX As Integer = .SelectedIndex

                ' The clearing and refilling happen between BeginUpdate and EndUpdate. EndUpdate
                ' sits in Finally, so the combo redraws even after an error.
                .BeginUpdate()
                Try
                    '// まずFormに既に設定されている部分を削除
                    .Items.Clear()
                    '// 先頭に初期値を設定
                    .Items.Add("システムの既定値")
                    '// 変更されたリストを反映
                    If ClsPub_DenpyouSettingFileList IsNot Nothing Then
                        If ClsPub_DenpyouSettingFileList.Cls_ItemList IsNot Nothing Then
                            For i As Integer = 0 To ClsPub_DenpyouSettingFileList.Cls_ItemList.Length - 1
                                .Items.Add(ClsPub_DenpyouSettingFileList.Cls_ItemList(i).Str_Name)
                            Next
                            '// 読込用設定ファイルを続けるように制御
                            '// ※前の状態では先頭に追加したシステムの既定値にしていたが
                            '// 　その場合、ずっとシステムの既定値で設定ファイルを使用しない限り
                            '// 　いつまでも先頭のままとなるため、次の行の設定ファイルに移動するよう
                            '// 　変更。
                            If ClsPub_DenpyouSettingFileList.IntCls_StartItemNo <> -1 Then
                                ' A start item number of 2 selects combo index 3, which is list
                                ' item 2. A value of -1 keeps the previous selection.
                                SelectedIDX = ClsPub_DenpyouSettingFileList.IntCls_StartItemNo + 1
                            End If
                        End If
                    End If
                    ' Out-of-range and -1 selections fall back to index 0. For example, a previous
                    ' index of 5 with only three entries (0 to 2) becomes 0.
                    If SelectedIDX > .Items.Count - 1 Then
                        SelectedIDX = 0
                    End If
                    If SelectedIDX = -1 Then
                        SelectedIDX = 0
                    End If
                    .SelectedIndex = SelectedIDX
                Catch ex As Exception

                Finally
                    .EndUpdate()
                End Try

            End With
        Catch ex As Exception

        End Try
    End Sub
    '****************************************************************************************************
    '**  データ構造読込
    '**  機能説明
    '**     データ構造を読込む。
    '**  戻り値
    '**     なし
    '*************************************************************************
    Private Sub TSMI_ReadDataStructure_Click(sender As Object, e As EventArgs) Handles TSMI_ReadDataStructure.Click
        ' The structure dialog works on clones of the current layout, the initial layout and the
        ' item info. The edited layout is taken back only on OK.
        Try
            With Cls_NowDenpyouKind
                Using cls_Dialog As New Dialog_SettingReadDataStyle
                    With cls_Dialog
                        .ReadDataInfo = CType(Cls_NowDenpyouKind.Cls_Read_FileInfo.Clone, NSD_Denpyo_ReadData_Info)
                        .ReadDataInitInfo = CType(Cls_NowDenpyouKind.Cls_Read_InitFileInfo.Clone, NSD_Denpyo_ReadData_Info)
                        .DenpyouDataItemInfo = CType(Cls_NowDenpyouKind.Cls_DenpyouData_ItemInfo.Clone, NSD_DenpyoDataInfo.ItemInfo())

                        If .ShowDialog(Me) = DialogResult.OK Then
                            ' The object returned by the dialog is stored as is, without a further
                            ' Clone.
                            Cls_NowDenpyouKind.Cls_Read_FileInfo = .ReadDataInfo

                            '// Control
                            Dim loopIdx1 As Integer = 0
                            ' The bound controls are repointed by Int_ItemIndex, the same way as
                            ' after a layout file load, so they follow the edited item list.
                            If Cls_NowDenpyouKind.Cls_TextBox IsNot Nothing Then
                                For loopIdx1 = 0 To Cls_NowDenpyouKind.Cls_TextBox.Length - 1
                                    With (CType(Cls_NowDenpyouKind.Cls_TextBox(loopIdx1).SetObject, NSD_PG_Text_DenpyoInfo))
                                        .Cls_Item = Cls_NowDenpyouKind.Cls_Read_FileInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(.Int_ItemIndex)
                                    End With
                                Next loopIdx1
                            End If
                            If Cls_NowDenpyouKind.Cls_CheckBox IsNot Nothing Then
                                For loopIdx1 = 0 To Cls_NowDenpyouKind.Cls_CheckBox.Length - 1
                                    With (CType(Cls_NowDenpyouKind.Cls_CheckBox(loopIdx1).SetObject, NSD_PG_Text_DenpyoInfo))
                                        .Cls_Item = Cls_NowDenpyouKind.Cls_Read_FileInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(.Int_ItemIndex)
                                    End With
                                Next loopIdx1
                            End If

                            '// 出力
                            Dim Cls_DenpyoInfo As New NSD_DenpyoDataInfo
                            ' The kind is stamped into the layout as when saving a layout file.
                            ' Here it is written to the kind's structure information folder with
                            ' False in place of True.
                            Cls_NowDenpyouKind.Cls_Read_FileInfo.IntCls_DenpyouStyle = Cls_NowDenpyouKind.Int_Kind
                            Cls_DenpyoInfo.WriteInfo_DenpyouReadData(Cls_NowDenpyouKind.Str_DenpyoReadStructureInfoInformationFolder, Cls_NowDenpyouKind.Cls_Read_FileInfo, False)
                            Cls_DenpyoInfo = Nothing

                        End If
                    End With
                End Using
            End With

        Catch ex As Exception
            '// 処理無し
        End Try
    End Sub

#End Region

End Class

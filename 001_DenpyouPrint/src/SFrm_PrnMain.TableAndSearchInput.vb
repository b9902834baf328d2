' Drives the selection part of the print form. Picking a table in Cmb_Table loads that table's
' file info and rebuilds the data-type list, then refills Cmb_Key, and choosing a key lays out the
' search-range text boxes through SetLabelAndTextBoxState. These steps share state through form
' fields: ClsPrv_FileInfo and IntCls_TableNo come from the table choice, Cls_SearchInfo and
' IntCls_SearchInfoNo from the key choice, and IntCls_ReadDenpyouMaxCount is sized to the
' data-type list. Each search field has a start box at some index in Cls_CtrlInfo.Cls_TextBox and
' an end box five slots later, and the keyboard handlers walk these boxes by index, skipping any
' that are hidden or disabled. Focus handlers tint labels and combos and write a prompt to the
' status bar, while KeyDown handlers move focus on Enter or Shift+Enter and open the drop-down on
' the configured help-list key. Every handler wraps its work in a Try with an empty Catch, so an
' exception ends that handler at the point where it happened.
Imports NSD_Common
Imports NSD_Common.Mdl_Common

Partial Public Class SFrm_PrnMain
    Inherits Form

#Region "メインフォームボタンイベント"

    ''' <summary>
    ''' 文字色を通常色（黒）に初期化
    ''' </summary>
    ''' <param name="CtrlRef_Control"></param>
    ''' <remarks></remarks>
    Private Sub InitCtrol_SetForeColorBlack(ByRef CtrlRef_Control As Control)
        ' Only the ForeColor property is set, so the ByRef parameter never replaces the caller's
        ' reference. Any exception raised by the control is dropped by the empty Catch.
        Try

            '文字色を通常色に初期化
            CtrlRef_Control.ForeColor = Color.Black

        Catch ex As Exception

        End Try
    End Sub


#End Region

#Region "出力先設定　台帳設定"
    ''' <summary>
    ''' 1-2-1.選択情報設定/台帳設定　Cmb_Table
    ''' 1-2-1.選択情報設定/台帳設定　Lbl_TableName
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cmb_Table_GotFocus(sender As Object, e As EventArgs) _
                                                            Handles Cmb_Table.GotFocus

        ' Colours the table label and the combo and shows the prompt in the status bar.
        ' Cmb_Table_LostFocus undoes both colours, but the status text stays until another
        ' GotFocus handler replaces it.
        Try
            '伝票選択ラベル　文字カラー変更
            Lbl_TableName.ForeColor = Cls_GotFocus_LabelColor
            '出力部　背景色変更
            DirectCast(sender, ComboBox).BackColor = Cls_ComboboxGotFocusColor

            'ステータスバーメッセージセット
            ToolStripStatusLabel1.Text = "出力するデータの台帳名を選択してください。"

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' 1-2-1.選択情報設定/台帳設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cmb_Table_LostFocus(sender As Object, e As EventArgs) _
                                                        Handles Cmb_Table.LostFocus
        ' Runs on every loss of focus, whether by Enter, Tab or mouse, so the highlight set in
        ' Cmb_Table_GotFocus never lingers.
        Try
            '1-2-1.台帳選択ラベル　文字カラーをもとに戻す
            Lbl_TableName.ForeColor = Cls_LostFocus_LabelColor '黒色：規定値
            '出力部 Enterボタンでフォーカス移動時、グレーで塗りつぶしを解除
            DirectCast(sender, ComboBox).BackColor = Cls_ComboboxLostFocusColor

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 1-2-1.選択情報設定/台帳設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cmb_Table_KeyDown(sender As Object, e As KeyEventArgs) _
                                                            Handles Cmb_Table.KeyDown
        Try

            ' Enter moves forward to the data-type combo when it is enabled, otherwise to the
            ' search-key combo; if both are disabled, focus stays here. Enter is tested before the
            ' help-list key, so if the two were the same key, Enter's behaviour would win.
            Select Case e.KeyCode

                Case Keys.Enter
                    '<一覧HELP操作>

                    If Cmb_DataType.Enabled = True Then
                        Cmb_DataType.Focus()
                    ElseIf Cmb_Key.Enabled = True Then
                        Cmb_Key.Focus()
                    End If

                ' The help-list key comes from the system key settings and opens the drop-down.
                ' This chain is read without Nothing checks, so if any link is Nothing, evaluating
                ' the Case throws and the Catch ends the handler with nothing done.
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList
                    '選択肢表示
                    DirectCast(sender, ComboBox).DroppedDown = True
            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' コンボボックス情報変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cmb_Table_SelectedIndexChanged(sender As Object, e As EventArgs) _
                                                        Handles Cmb_Table.SelectedIndexChanged
        ' Rebuilds everything that depends on the chosen table in a fixed order: file info and
        ' table number, then the data-type list, the slip-style radio button, the search keys and
        ' finally the print pattern. SetSearchKeyName reads ClsPrv_FileInfo, so it must run after
        ' that field is set here.
        Try

            ' Starts as File_UnKnown so the variable has a defined value before the selected item
            ' is read.
            Dim FileNo As NSDDataFile.NSD_FILE_NO = NSDDataFile.NSD_FILE_NO.File_UnKnown

            With Cmb_Table

                'クラス初期化
                ClsPrv_FileInfo = Nothing

                ' ClsPrv_FileInfo has just been cleared, so if this cast or the lookup below
                ' throws, the form holds no file info rather than the previous table's. The combo
                ' items are NSD_DataFileInfoName objects carrying both the file number and the
                ' table number.
                FileNo = CType(.SelectedItem, NSDDataFile.NSD_DataFileInfoName).FileNo

                ' ClsPrv_FileInfo is read later by SetSearchKeyName and passed to SetAutoNoCount
                ' when a search box loses focus.
                ClsPrv_FileInfo = ClsPub_DataFile(FileNo)

                ' IntCls_TableNo is the other table-dependent value that
                ' Txt_SearchTextBox_LostFocus passes to SetAutoNoCount.
                IntCls_TableNo = CType(.SelectedItem, NSDDataFile.NSD_DataFileInfoName).TableNo
            End With

            'Cmb_DataType の再セット
            With Cmb_DataType

                'コンボボックス　クリア
                .Items.Clear()

                ' A table with exactly one file type gets an empty, disabled data-type list and a
                ' one-element count array; otherwise the list gets one entry per type.
                ' SetOutPattern tells the two cases apart by whether the list has any items.
                If ClsPub_DataFile(FileNo).FileType.Length = 1 Then
                    '単一ファイル
                    .Enabled = False
                    ' ReDim without Preserve discards any counts kept for the previously selected
                    ' table.
                    ReDim IntCls_ReadDenpyouMaxCount(0)
                Else
                    Dim Int_Idx As Integer

                    ' For example, three file types give the entries 全て, FileClassSubName(1) and
                    ' FileClassSubName(2), and the count array below is then given three elements,
                    ' one per entry.
                    For Int_Idx = 0 To ClsPub_DataFile(FileNo).FileType.Length - 1
                        Dim Str_FileTypeName As String

                        Str_FileTypeName = ClsPub_DataFile(FileNo).FileClassSubName(Int_Idx)
                        ' Entry 0 stands for all types, so its sub-name is replaced by 全て rather
                        ' than shown.
                        If Int_Idx = 0 Then
                            Str_FileTypeName = "全て"
                        End If

                        .Items.Add(Str_FileTypeName)

                    Next Int_Idx

                    '伝票件数最大行
                    ReDim IntCls_ReadDenpyouMaxCount(.Items.Count - 1)

                    .Enabled = True
                    ' Selects the 全て entry by default. With zero file types this branch is reached
                    ' with no items, so this line throws, and the Catch skips the radio button,
                    ' search-key and print-pattern steps.
                    .SelectedIndex = 0

                End If

            End With

            ' Only the slip table style enables Cls_RadioButton(1). Nothing here disables it, so
            ' for other styles it keeps whatever Enabled state an earlier selection left.
            With ClsPub_DataFile(FileNo)
                Select Case .DataTableStyle
                    Case NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_DENPYOU
                        '伝票ファイル
                        Cls_RadioButton(1).SetRadioButton.Enabled = True

                    Case Else

                End Select
            End With


            '-検索項目リストのセット
            SetSearchKeyName()

            '印字選択名の再セット
            SetOutPattern()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' 検索名称のセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetSearchKeyName()
        ' Refills Cmb_Key from ClsPrv_FileInfo.SearchInfo, adding the info objects themselves so
        ' that Cmb_Key_SelectedIndexChanged can cast SelectedItem back to
        ' NSD_SEARCH_DATA_NAME_INFO.
        Try

            'アイテム削除
            Cmb_Key.Items.Clear()

            '検索条件
            With ClsPrv_FileInfo

                ' If ClsPrv_FileInfo is Nothing, reading SearchInfo throws and the Catch ends with
                ' the list cleared. With no search info, the list is left empty and no layout pass
                ' is started from here.
                If .SearchInfo Is Nothing Then
                    Exit Sub
                End If

                Dim Int_Idx As Integer
                For Int_Idx = 0 To .SearchInfo.Length - 1

                    '検索名称セット
                    Cmb_Key.Items.Add(.SearchInfo(Int_Idx))

                Next Int_Idx

            End With

            ' The list was just cleared, so its index goes from -1 to 0; this raises
            ' Cmb_Key.SelectedIndexChanged, which lays out the search boxes for the first key. If
            ' SearchInfo is an empty array, this line throws and the list stays empty.
            Cmb_Key.SelectedIndex = 0

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' 印字選択名のセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetOutPattern(Optional ByVal IntVal_SelectNo As Integer = -1)
        ' Reads the selected table's file number and the data-type index. When IntVal_SelectNo is
        ' omitted, it is -1.
        Try

            '選択している伝票種類を取得
            '2023/03/29 カンマパターン対応 -------------------------------------------
            If Me.Cmb_Table.SelectedIndex <> -1 Then
                Dim Int_DenpyouNo As Integer = CType(Me.Cmb_Table.SelectedItem, NSDDataFile.NSD_DataFileInfoName).FileNo
                Dim Int_DataType As Integer = 0

                ' Int_DataType stays 0 when the data-type list is empty, which is the single-file
                ' case set up in Cmb_Table_SelectedIndexChanged. Otherwise it is the list's index,
                ' where 0 means 全て.
                If Me.Cmb_DataType.Items.Count <> 0 Then
                    Int_DataType = Me.Cmb_DataType.SelectedIndex
                End If

            End If
            '2023/03/29 カンマパターン対応 -------------------------------------------

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 1-2-1.選択情報設定/伝票種類　Cmb_DataType
    ''' 1-2-1.選択情報設定/伝票種類　Lbl_DataStyle
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cmb_DataType_GotFocus(sender As Object, e As EventArgs) _
                                                                Handles Cmb_DataType.GotFocus

        ' Uses the same highlight pattern as the table combo, with the data-type label and its own
        ' prompt.
        Try
            '伝票選択ラベル　文字カラー変更
            Lbl_DataStyle.ForeColor = Cls_GotFocus_LabelColor
            '出力部　背景色変更
            DirectCast(sender, ComboBox).BackColor = Cls_ComboboxGotFocusColor

            'ステータスバーメッセージセット
            ToolStripStatusLabel1.Text = "伝票種類を選択してください。"

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' 1-2-1.選択情報設定/伝票種類
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cmb_DataType_LostFocus(sender As Object, e As EventArgs) _
                                                                Handles Cmb_DataType.LostFocus

        ' Restores the data-type label and combo colours applied in Cmb_DataType_GotFocus.
        Try
            '3-1-1.台帳選択ラベル　文字カラーをもとに戻す
            Lbl_DataStyle.ForeColor = Cls_LostFocus_LabelColor '黒色：規定値
            '出力部 Enterボタンでフォーカス移動時、グレーで塗りつぶしを解除
            DirectCast(sender, ComboBox).BackColor = Cls_ComboboxLostFocusColor

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' 1-2-1.選択情報設定/伝票種類
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cmb_DataType_KeyDown(sender As Object, e As KeyEventArgs) _
                                                            Handles Cmb_DataType.KeyDown

        Try

            ' Enter goes forward to Cmb_Key and Shift+Enter goes back to Cmb_Table. Neither
            ' target's Enabled state is checked before focusing it.
            Select Case e.KeyCode

                Case Keys.Enter
                    If e.Shift Then
                        Cmb_Table.Focus()
                    Else
                        Cmb_Key.Focus()
                    End If
                Case Else
                    ' Any other key is compared with the help-list key only when the whole
                    ' settings chain exists, so a missing setting simply makes the key do nothing.
                    If ClsPub_PgInfo IsNot Nothing Then

                        If ClsPub_PgInfo.Cls_SystemInfo IsNot Nothing Then

                            If ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo IsNot Nothing Then
                                If e.KeyCode = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList Then
                                    DirectCast(sender, ComboBox).DroppedDown = True
                                End If
                            End If

                        End If

                    End If

            End Select

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' 1-2-1.選択情報設定/検索項目　Cmb_Key
    ''' 1-2-1.選択情報設定/検索項目　Lbl_Key
    ''' 1-5   伝票データ指定/印字選択
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cmb_Key_GotFocus(sender As Object, e As EventArgs) _
                                                            Handles Cmb_Key.GotFocus
        ' Besides the key label and combo, this tints the print-selection group box's text and
        ' border. Update then repaints any pending invalid area of the box at once.
        Try
            '伝票選択ラベル　文字カラー変更
            Lbl_Key.ForeColor = Cls_GotFocus_LabelColor
            '出力部　背景色変更
            DirectCast(sender, ComboBox).BackColor = Cls_ComboboxGotFocusColor

            With GB_SelectOut
                .ForeColor = Cls_GotFocus_LabelColor
                .BorderColor = Cls_GotFocus_LabelColor
                .Update()
            End With

            'ステータスバーメッセージセット
            ToolStripStatusLabel1.Text = "検索項目を選択してください。"

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' 1-2-1.選択情報設定/検索項目
    ''' 1-5   伝票データ指定/印字選択
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cmb_Key_LostFocus(sender As Object, e As EventArgs) _
                                                            Handles Cmb_Key.LostFocus
        Try
            '1-2-1.台帳選択ラベル　文字カラーをもとに戻す
            Lbl_Key.ForeColor = Cls_LostFocus_LabelColor '黒色：規定値
            '出力部 Enterボタンでフォーカス移動時、グレーで塗りつぶしを解除
            DirectCast(sender, ComboBox).BackColor = Cls_ComboboxLostFocusColor

            ' The group box text goes back to the lost-focus label colour, but its border goes to
            ' white.
            With GB_SelectOut
                '1-5　伝票データ指定/印字選択 選択ラベル文字カラーをもとに戻す
                .ForeColor = Cls_LostFocus_LabelColor
                .BorderColor = Color.White
                .Update()
            End With

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 1-2-1.選択情報設定/検索項目
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cmb_Key_KeyDown(sender As Object, e As KeyEventArgs) _
                                                            Handles Cmb_Key.KeyDown
        Try
            Select Case e.KeyCode

                ' Shift+Enter goes back to the data-type combo if it is enabled, else to the table
                ' combo. Plain Enter goes to the print-selection radio buttons. When both are
                ' disabled, it tries the auto-number check box and stays put if that is disabled
                ' too. Otherwise it focuses RB_SelectOut01 if that is checked, and RB_SelectOut02
                ' in every other case, even when RB_SelectOut02 is not checked.
                Case Keys.Enter
                    '<一覧HELP操作>
                    If e.Shift Then
                        If Cmb_DataType.Enabled = True Then
                            Cmb_DataType.Focus()
                        Else
                            Cmb_Table.Focus()
                        End If
                    Else
                        If RB_SelectOut01.Enabled = False AndAlso RB_SelectOut02.Enabled = False Then
                            If Chk_AutoNoCount.Enabled = True Then
                                Chk_AutoNoCount.Focus()
                            End If
                        ElseIf RB_SelectOut01.Checked = True Then
                            RB_SelectOut01.Focus()
                        Else
                            RB_SelectOut02.Focus()
                        End If
                    End If

                Case Else
                    ' Applies the same guarded help-list check as the data-type combo.
                    If ClsPub_PgInfo IsNot Nothing Then

                        If ClsPub_PgInfo.Cls_SystemInfo IsNot Nothing Then

                            If ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo IsNot Nothing Then
                                If e.KeyCode = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList Then
                                    DirectCast(sender, ComboBox).DroppedDown = True
                                End If
                            End If

                        End If

                    End If

            End Select
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "項目名称コントロールセット"

    ''' <summary>
    ''' 項目名称セット
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cmb_Key_SelectedIndexChanged(sender As Object, e As EventArgs) _
                                                        Handles Cmb_Key.SelectedIndexChanged
        ' Cls_SearchInfo is cleared first, so if the cast or the Index read throws, no earlier
        ' key's info survives. IntCls_SearchInfoNo later goes to SetAutoNoCount, and
        ' SetLabelAndTextBoxState reads Cls_SearchInfo.
        Try

            '検索条件クラス情報初期化
            Cls_SearchInfo = Nothing

            Cls_SearchInfo = CType(Cmb_Key.SelectedItem, NSDDataFile.NSD_SEARCH_DATA_NAME_INFO)

            '選択検索番号
            IntCls_SearchInfoNo = Cls_SearchInfo.Index

            'ラベルセット
            SetLabelAndTextBoxState()

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' ラベルセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLabelAndTextBoxState()
        ' Resets every search box, then lays the boxes out for the number of fields in
        ' Cls_SearchInfo. One field gets a full-width start/end pair with date or help-list
        ' handling, while several fields each get a row with a name label. The start box of field
        ' i is Cls_TextBox(i) and its end box is Cls_TextBox(i + 5).
        Try
            ' The reset loop empties every box and turns off every label. It leaves each box's own
            ' Enabled state as the previous layout set it, until a branch below changes it.
            Dim Int_Idx As Integer

            'Moldify:Then 2014/05/22 「項目」TextBoxテキストクリア、無効化

            'TextBoxテキストクリア、無効化
            For Int_Idx = Cls_CtrlInfo.Cls_TextBox.Length - 1 To 0 Step -1

                '値クリア
                Cls_CtrlInfo.Cls_TextBox(Int_Idx).SetTextBox.Text = Nothing

                'ユーザー操作無効　（プログラムでのコントロール操作無効)
                Cls_CtrlInfo.Cls_TextBox(Int_Idx).SetLabel.SetCtrlEnabledVisible(False)

            Next Int_Idx

            '選択項目有り(項目数)
            With Cls_SearchInfo

                '項目単位に設定
                Select Case .FieldNames.Length

                    ' Single field: every box is sized to the row width minus a margin on each
                    ' side, and only index 0 passes the test below while the others are disabled.
                    ' The loop runs from the last index down, so end box 5 is disabled on its own
                    ' pass before the pass for index 0 re-enables it. Run forward, box 5 would be
                    ' disabled again after being set up.
                    Case 1
                        '１項目

                        '項目名
                        For Int_Idx = Cls_CtrlInfo.Cls_TextBox.Length - 1 To 0 Step -1
                            '２項目めデータ
                            Cls_CtrlInfo.Cls_TextBox(Int_Idx).SetTextBox.Left = IntCls_OneTexthorizontalSpace
                            '入力コントロールは、行横幅
                            Cls_CtrlInfo.Cls_TextBox(Int_Idx).SetTextBox.Width = Cls_CtrlInfo.Cls_TextBox(Int_Idx) _
                                                                              .SetTextBox.Parent.Width - (IntCls_OneTexthorizontalSpace * 2)

                            ' FieldNames.Length - 1 is 0 in this branch, so this test picks out
                            ' the single field's start box.
                            If Cls_SearchInfo.FieldNames.Length - 1 = Int_Idx Then

                                ' MainDispNames wins when it has text; otherwise DispNames
                                ' supplies the name used in the prompts.
                                Dim Str_Dispmei As String = Nothing
                                If String.IsNullOrEmpty(Cls_SearchInfo.SearchHelpDispInfo.MainDispNames(Int_Idx)) Then
                                    Str_Dispmei = Cls_SearchInfo.SearchHelpDispInfo.DispNames(Int_Idx)
                                Else
                                    Str_Dispmei = Cls_SearchInfo.SearchHelpDispInfo.MainDispNames(Int_Idx)
                                End If

                                Dim IntWk_Idx As Integer
                                ' Step 5 gives exactly two passes: 0 for the start box and 5 for
                                ' its end box.
                                For IntWk_Idx = 0 To 5 Step 5
                                    '<データ検索指定>
                                    '検索項目表示行
                                    'UPDATE START 検索開始・検索終了

                                    'シークバーデータの管理　データテーブルにあり
                                    Cls_CtrlInfo.Cls_TextBox(Int_Idx + IntWk_Idx).SetTextBox.Enabled = True
                                    '検索開始・検索終了
                                    Select Case IntWk_Idx
                                        ' The start prompt tells the user that leaving the box
                                        ' empty searches from the first record.
                                        Case 0
                                            '例：検索開始の伝票ＮＯを入力します。(入力なし=先頭データから)
                                            Cls_CtrlInfo.Cls_TextBox(Int_Idx + IntWk_Idx).InputCustomMsg = "検索開始の" & Str_Dispmei & "を入力します。(入力なし=先頭データから)"

                                        ' The end prompt tells the user that leaving the box empty
                                        ' searches to the last record.
                                        Case Else
                                            '例：検索終了の伝票ＮＯを入力します。(入力なし=最終データまで)
                                            Cls_CtrlInfo.Cls_TextBox(Int_Idx + IntWk_Idx).InputCustomMsg = "検索終了の" & Str_Dispmei & "を入力します。(入力なし=最終データまで)"

                                    End Select
                                    'UPDATE END 検索開始・検索終了

                                    Select Case .DataStyle(Int_Idx)
                                        ' Date fields switch the box to date input and take a
                                        ' fixed width from SngCls_DayWidth, picked by the
                                        ' configured input text size, plus one margin. The help
                                        ' button is attached as a calendar opener at the box's
                                        ' right edge.
                                        Case NSDData.NSD_DATA_STYLE.STYLE_DATETIME
                                            '日付時刻の場合

                                            Dim IntWk_ButtonPos As Integer = 0

                                            '日付入力は、年の４桁だけ
                                            '2014/06/05
                                            With Cls_CtrlInfo.Cls_TextBox(Int_Idx + IntWk_Idx)
                                                .InputString = NSDTextBox.INPUT_STRING.DateNo '日付/時刻
                                                '年の４桁分の入力部より、少し広めの幅とする
                                                .SetTextBox.Width = SngCls_DayWidth(CInt(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo _
                                                                                                     .Cls_DispSize.Int_InputTextSize)) + IntCls_OneTexthorizontalSpace
                                                ' The button's left edge is the box's right edge,
                                                ' computed after the width change above.
                                                IntWk_ButtonPos = .SetTextBox.Left + .SetTextBox.Width
                                                'ボタンコントロールセット
                                                .SetButton = Cls_CtrlInfo.Cls_Button_Help(Int_Idx + IntWk_Idx)
                                                'カレンダーセット
                                                .SetDialogForm = New Dialog_Calender

                                                ' The calendar control is kept in the dialog's Tag.
                                                ' The non-date branches below read Tag to dispose it
                                                ' when the same box is reused for other input.
                                                .SetDialogForm.Tag = DirectCast(.SetDialogForm, Dialog_Calender).Month_Calender

                                                'フォーカス喪失時、データ退避 ON
                                                .LostFocusDataChange = True

                                                ' Pre-fills today's date as yyyy/MM/dd. The inner
                                                ' Try keeps a formatting failure from stopping the
                                                ' rest of the layout; the box is then left empty
                                                ' from the reset loop.
                                                Dim Cls_NewDate As NSDDate = Nothing

                                                Try

                                                    '日付
                                                    Cls_NewDate = New NSDDate

                                                    'テキストに日付セット
                                                    .SetTextBox.Text = Cls_NewDate.GetDay_DateFormat("yyyy/MM/dd", Now)


                                                Catch ex As Exception

                                                Finally
                                                    Cls_NewDate = Nothing

                                                End Try

                                            End With
                                            'ヘルプボタンセット
                                            With Cls_CtrlInfo.Cls_Button_Help(Int_Idx + IntWk_Idx)
                                                Dim IntWk_Width As Integer = .Width
                                                ' Aligns the button with the box's top so that both
                                                ' sit on the same row.
                                                .Top = Cls_CtrlInfo.Cls_TextBox(Int_Idx + IntWk_Idx).SetTextBox.Top
                                                .Left = IntWk_ButtonPos
                                            End With

                                            Cls_CtrlInfo.Cls_Button_Help(Int_Idx + IntWk_Idx).SetCtrlEnabledVisible(True)

                                        ' Non-date fields accept any characters, and
                                        ' HelpListTableNo(0) decides whether a help-list button is
                                        ' attached. Index 0 is enough because this branch only
                                        ' runs for the single field.
                                        Case Else

                                            '任意文字
                                            With Cls_CtrlInfo.Cls_TextBox(Int_Idx + IntWk_Idx)
                                                .InputString = NSDTextBox.INPUT_STRING.ALL

                                                Select Case Cls_SearchInfo.SearchHelpDispInfo.HelpListTableNo(0) '2016/11/12

                                                    ' -1 or 0 means there is no help-list table. The box
                                                    ' stretches to one margin short of the row's right
                                                    ' edge, no button is attached, and any calendar left
                                                    ' from an earlier date layout is disposed.
                                                    Case -1, 0
                                                        'シークバーデータの管理　データテーブル、ファイル以外　データテーブルにない
                                                        '入力幅は領域いっぱい
                                                        .SetTextBox.Width = .SetTextBox.Parent.Width - (.SetTextBox.Left + IntCls_OneTexthorizontalSpace)

                                                        'ボタンコントロールセット
                                                        .SetButton = Nothing
                                                        'フォーカス喪失時、データ退避 OFF
                                                        .LostFocusDataChange = False
                                                        ' The month calendar held in Tag is disposed before
                                                        ' its dialog. Both references are then cleared, so
                                                        ' the next layout pass finds nothing to dispose.
                                                        If .SetDialogForm IsNot Nothing Then

                                                            If .SetDialogForm.Tag IsNot Nothing Then

                                                                Dim Month_Calender As NSDCalendar.NSDCalendar.NSDMonthCalendar
                                                                Month_Calender = .SetDialogForm.Tag

                                                                Month_Calender.Dispose()

                                                                Month_Calender = Nothing

                                                                .SetDialogForm.Tag = Nothing

                                                            End If

                                                            .SetDialogForm.Dispose()
                                                            .SetDialogForm = Nothing

                                                        End If

                                                        ' Hides the help button because this field has no
                                                        ' list to show.
                                                        Cls_CtrlInfo.Cls_Button_Help(Int_Idx + IntWk_Idx).SetCtrlEnabledVisible(False)

                                                    ' Any other value names a help-list table. The box
                                                    ' is shortened by the button's width plus a margin,
                                                    ' any leftover calendar is disposed, and the button
                                                    ' is placed right after the box.
                                                    Case Else

                                                        'シークバーデータの管理　データテーブル、ファイル以外　データテーブルにある

                                                        '入力幅をボタンのサイズに合わせて縮める
                                                        .SetTextBox.Width = .SetTextBox.Parent.Width - (.SetTextBox.Left + Cls_CtrlInfo.Cls_Button_Help(Int_Idx + IntWk_Idx).Width + IntCls_OneTexthorizontalSpace)

                                                        'ボタンコントロールセット
                                                        .SetButton = Nothing

                                                        'カレンダーセット
                                                        If .SetDialogForm IsNot Nothing Then

                                                            ' Uses the same calendar disposal as the no-list
                                                            ' case, so a box that used to be a date field does
                                                            ' not keep its dialog.
                                                            If .SetDialogForm.Tag IsNot Nothing Then

                                                                Dim Month_Calender As NSDCalendar.NSDCalendar.NSDMonthCalendar
                                                                Month_Calender = .SetDialogForm.Tag

                                                                Month_Calender.Dispose()

                                                                Month_Calender = Nothing

                                                                .SetDialogForm.Tag = Nothing

                                                            End If

                                                            .SetDialogForm.Dispose()
                                                            .SetDialogForm = Nothing

                                                        End If

                                                        ' The button goes right after the shortened box. For
                                                        ' example, a row 400 wide, a box at left 100, a
                                                        ' 30-wide button and a margin of 8 give a box width
                                                        ' of 400 - (100 + 30 + 8) = 262 and a button left of
                                                        ' 362.
                                                        Dim IntWk_ButtonPos As Integer = .SetTextBox.Left + .SetTextBox.Width
                                                        'ボタンコントロールセット
                                                        .SetButton = Cls_CtrlInfo.Cls_Button_Help(Int_Idx + IntWk_Idx)
                                                        'ヘルプボタンセット
                                                        With Cls_CtrlInfo.Cls_Button_Help(Int_Idx + IntWk_Idx)
                                                            Dim IntWk_Width As Integer = .Width
                                                            .Top = Cls_CtrlInfo.Cls_TextBox(Int_Idx + IntWk_Idx).SetTextBox.Top
                                                            .Left = IntWk_ButtonPos

                                                            'Tag
                                                            If .Tag IsNot Nothing Then

                                                                ' Clears the old button info's text-box reference
                                                                ' before the Tag is replaced, so the old info no
                                                                ' longer points at this box.
                                                                DirectCast(.Tag, NSD_PG_HelpListButtonInfo).Cls_TextBox = Nothing

                                                                .Tag = Nothing

                                                            End If

                                                            ' The new Tag tells the help button which table and
                                                            ' field to list and which box receives the chosen
                                                            ' value.
                                                            Dim Cls_PG_HelpListButton As New NSD_PG_HelpListButtonInfo With {
                                                                                            .Int_TableNo = Cls_SearchInfo.SearchHelpDispInfo.HelpListTableNo(0),
                                                                                            .Str_FieldNo = Cls_SearchInfo.SearchHelpDispInfo.HelpValueField(0),
                                                                                            .Cls_TextBox = Cls_CtrlInfo.Cls_TextBox(Int_Idx + IntWk_Idx).SetTextBox
                                                                                                        }
                                                            .Tag = Cls_PG_HelpListButton

                                                        End With

                                                        ' Shows and enables the button for this field.
                                                        Cls_CtrlInfo.Cls_Button_Help(Int_Idx + IntWk_Idx).SetCtrlEnabledVisible(True)

                                                End Select

                                                'フォーカス喪失時、データ退避 OFF
                                                .LostFocusDataChange = False

                                            End With '任意文字

                                    End Select


                                Next


                            Else

                                'ユーザー操作無効　（プログラムでのコントロール操作無効)
                                Cls_CtrlInfo.Cls_TextBox(Int_Idx).SetTextBox.Enabled = False

                            End If
                        Next

                    ' Several fields: labels start at the left margin and every box starts one
                    ' column after the widest display name, so all boxes line up. Only rows up to
                    ' the field count are shown and labelled.
                    Case Else
                        '複数項目

                        '項目名を見やすくするため、最長の文字数に合わせ他を右寄せ
                        Dim Int_MaxNameWidth As Integer = 0
                        ' Lbl_Dummy serves as a measuring label: each display name is put into it,
                        ' its Width is read, and the largest width is kept.
                        For Int_Idx = 0 To Cls_SearchInfo.FieldNames.Length - 1
                            '最長幅データ文字取得
                            Lbl_Dummy.Text = Cls_SearchInfo.SearchHelpDispInfo.DispNames(Int_Idx)

                            If Int_MaxNameWidth < Lbl_Dummy.Width Then
                                Int_MaxNameWidth = Lbl_Dummy.Width
                            End If

                        Next Int_Idx

                        '空文字列
                        Lbl_Dummy.Text = Nothing

                        Dim Int_LineIdx As Integer
                        ' Rows run from the last down to 0, and each row i has its start box at i
                        ' and its end box at i + 5. A ten-box array gives rows 4 down to 0.
                        For Int_LineIdx = CInt((Cls_CtrlInfo.Cls_TextBox.Length / 2) - 1) To 0 Step -1

                            For Int_Idx = 0 To 5 Step 5
                                With Cls_CtrlInfo.Cls_TextBox(Int_LineIdx + Int_Idx)

                                    ' Every row, used or not, is positioned: the label at the
                                    ' margin, the box after the widest name plus two margins, and
                                    ' the box ending two margins short of the right edge. A widest
                                    ' name of 80 and a margin of 8 put the box at 96.
                                    .SetLabel.Left = IntCls_OneTexthorizontalSpace
                                    '入力コントロールは、行横幅
                                    .SetTextBox.Left = Int_MaxNameWidth + (IntCls_OneTexthorizontalSpace * 2)
                                    .SetTextBox.Width = .SetTextBox.Parent.Width - (.SetTextBox.Left + (IntCls_OneTexthorizontalSpace * 2))

                                End With

                                ' Only rows below the field count are shown and labelled. With
                                ' three fields, rows 0 to 2 are set up, and the labels of rows 3
                                ' and 4 stay off from the reset loop.
                                If Cls_SearchInfo.FieldNames.Length - 1 >= Int_LineIdx Then

                                    Dim Str_Dispmei As String = Nothing

                                    With Cls_CtrlInfo.Cls_TextBox(Int_LineIdx + Int_Idx)

                                        .SetTextBox.SetCtrlEnabledVisible(True)
                                        ' Centres the label vertically on the box. A box at top 10
                                        ' that is 24 high, with a 14-high label, gives 10 + (24 -
                                        ' 14) / 2 = 15.
                                        .SetLabel.Top = CInt((.SetTextBox.Top + ((.SetTextBox.Height - .SetLabel.Height) / 2)))

                                        If String.IsNullOrEmpty(Cls_SearchInfo.SearchHelpDispInfo.MainDispNames(Int_LineIdx)) Then
                                            Str_Dispmei = Cls_SearchInfo.SearchHelpDispInfo.DispNames(Int_LineIdx)
                                        Else
                                            Str_Dispmei = Cls_SearchInfo.SearchHelpDispInfo.MainDispNames(Int_LineIdx)
                                        End If

                                        .SetLabel.Text = Str_Dispmei
                                        '検索開始・検索終了
                                        Select Case Int_Idx
                                            ' As in the single-field case, an empty start box
                                            ' means the first record and an empty end box means
                                            ' the last.
                                            Case 0
                                                '例：検索開始の伝票ＮＯを入力します。(入力なし=先頭データから)
                                                .InputCustomMsg = "検索開始の" & Str_Dispmei & "を入力します。(入力なし=先頭データから)"

                                            Case Else
                                                '例：検索終了の伝票ＮＯを入力します。(入力なし=最終データまで)
                                                .InputCustomMsg = "検索終了の" & Str_Dispmei & "を入力します。(入力なし=最終データまで)"

                                        End Select

                                        .SetLabel.SetCtrlEnabledVisible(True)

                                    End With

                                End If

                            Next Int_Idx

                        Next Int_LineIdx

                End Select

                '>Controlの色立ての為再描画
                Me.Refresh()

            End With

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "検索情報入力コントロールイベント"

    ''' <summary>
    ''' Has no Handles clause, so it runs only for boxes it is attached to with AddHandler. It turns
    ''' on the focused border through TextBox_BorderColor, and TextBox_LostFocus_Sub turns that
    ''' border off.
    ''' </summary>
    Private Sub TextBox_GotFocus(sender As Object, e As EventArgs)

        Try

            Dim txt_Box As NSDTextBox

            txt_Box = CType(sender, NSDTextBox)
            TextBox_BorderColor(txt_Box, True)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' TextBoxのカスタムイベント LostFocusDataChange = True　の場合のみ発生
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Txt_SearchTextBox_LostFocus(sender As Object, e As EventArgs)

        ' Uses the state set by the table and key selections. With auto-numbering checked, it
        ' passes the file info, table number, search-key number and the box that lost focus to
        ' SetAutoNoCount.
        Try
            'ControlListenerをブロックするために作成。

            '自動採番チェックがチェックされている場合
            If Chk_AutoNoCount.Checked = True Then
                SetAutoNoCount(ClsPrv_FileInfo, IntCls_TableNo, IntCls_SearchInfoNo, Nothing, CType(sender, TextBox))
            End If

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Delegates to TextBox_LostFocus_Sub. Both that method and TextBox_GotFocus cast the sender to
    ''' NSDTextBox, so any other control type ends in the empty Catch.
    ''' </summary>
    Private Sub TextBox_LostFocus(sender As Object, e As EventArgs)
        Try

            TextBox_LostFocus_Sub(sender)

        Catch ex As Exception

        End Try

    End Sub
    Private Sub TextBox_LostFocus_Sub(sender As Object)

        Try

            Dim txt_Box As NSDTextBox

            txt_Box = CType(sender, NSDTextBox)
            TextBox_BorderColor(txt_Box, False)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' テキストボックス入力部で、上下キー押されたらフォーカス移動
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Txt_SearchTextBox_KeyDown(sender As Object, e As KeyEventArgs)

        ' Maps the key to a direction code: 1 moves to the previous usable box, 2 to the next, and
        ' 0 does nothing. Up and Shift+Enter give 1, while Down and Enter give 2.
        Try

            ' Stays 0 for every key not listed below, which ends the handler with no move.
            Dim IntWk_TxtFocusMove As Integer = 0

            '上下キー押されたらフォーカス移動
            Select Case e.KeyCode

                Case System.Windows.Forms.Keys.Up
                    IntWk_TxtFocusMove = 1

                Case System.Windows.Forms.Keys.Down
                    IntWk_TxtFocusMove = 2

                Case System.Windows.Forms.Keys.Return
                    If e.Shift Then
                        IntWk_TxtFocusMove = 1

                    Else
                        IntWk_TxtFocusMove = 2

                    End If
                    'テンキーからエンターキーだけは別のコードでやってくるのでキーコードは何でもいい
                    'ケアレスミスとして見逃せないので
                    '入力チェックに時間をかけるより、フォーカスを移動してから入力チェックを行う仕様

            End Select

            Select Case IntWk_TxtFocusMove
                Case 1
                    '前のコントロールへ

                    If Object.Equals(Cls_DataKindTextBox.SetTextBox, sender) Then

                        ' From the data-kind box, going back depends on the print selection. With
                        ' RB_SelectOut02 checked, it focuses the last visible and enabled search
                        ' box, scanning down from the end; otherwise it goes to RB_SelectOut01.
                        If RB_SelectOut02.Checked = True Then

                            For Int_Idx As Integer = Cls_CtrlInfo.Cls_TextBox.Length - 1 To 0 Step -1
                                If Cls_CtrlInfo.Cls_TextBox(Int_Idx).SetTextBox.Visible = True AndAlso
                                   Cls_CtrlInfo.Cls_TextBox(Int_Idx).SetTextBox.Enabled = True Then

                                    Cls_CtrlInfo.Cls_TextBox(Int_Idx).SetTextBox.Focus()
                                    Exit Sub

                                End If
                            Next Int_Idx

                        Else
                            RB_SelectOut01.Focus()

                        End If

                    Else

                        ' Finds the sender's index in Cls_TextBox; -1 remains if the sender is not
                        ' one of the search boxes.
                        Dim Int_StTbIdx As Integer = -1

                        For Int_Idx As Integer = 0 To Cls_CtrlInfo.Cls_TextBox.Length - 1

                            If Object.Equals(Cls_CtrlInfo.Cls_TextBox(Int_Idx).SetTextBox, sender) Then
                                '操作中コントロールの配列番号を取得
                                Int_StTbIdx = Int_Idx
                                Exit For

                            End If

                        Next

                        ' Index 0 is the first box, so going back from it leaves the box list. Any
                        ' other index, including -1, searches backwards; with -1 the loop below
                        ' starts at -2 and never runs, so focus stays put.
                        If Int_StTbIdx <> 0 Then

                            'Moldify:Then 2014/05/26 操作中の配列番号は最初のデータ種類
                            '配列の一つ前で、操作可能なコントロールを探す

                            Dim Int_MovTbIdx As Integer = -1

                            ' Scans down for the nearest visible and enabled box. If only boxes 0,
                            ' 1, 5 and 6 are usable, Up from 5 lands on 1. When none is found,
                            ' focus does not move.
                            For Int_Idx As Integer = Int_StTbIdx - 1 To 0 Step -1

                                '操作可能なコントロールに移動
                                If Cls_CtrlInfo.Cls_TextBox(Int_Idx).SetTextBox.Visible = True AndAlso
                                    Cls_CtrlInfo.Cls_TextBox(Int_Idx).SetTextBox.Enabled = True Then

                                    Int_MovTbIdx = Int_Idx

                                    Exit For

                                End If

                            Next

                            If Int_MovTbIdx <> -1 Then

                                'プログラムでのフォーカス移動
                                Cls_CtrlInfo.Cls_TextBox(Int_MovTbIdx).SetTextBox.Focus()

                            End If


                        Else

                            '自動採番
                            If Chk_AutoNoCount.Enabled = True Then
                                ' From the first box, going back goes to the auto-number check box
                                ' when it is enabled, else to RB_SelectOut02.
                                Chk_AutoNoCount.Focus()

                            Else
                                RB_SelectOut02.Focus()

                            End If

                        End If

                    End If

                ' From the data-kind box nothing happens, since it is the last stop in the forward
                ' order.
                Case 2
                    '次のコントロールへ
                    '2台帳(管理)の場合、台帳名で終わり

                    If Object.Equals(Cls_DataKindTextBox.SetTextBox, sender) Then
                        '印字仕様で終了

                    Else

                        ' A value of -1 makes the forward scan below start at index 0, so a sender
                        ' that is not in the list moves to the first usable box.
                        Dim Int_EdTbIdx As Integer = -1
                        For Int_Idx As Integer = 0 To Cls_CtrlInfo.Cls_TextBox.Length - 1

                            '最後のコントロールかを調べる
                            If Object.Equals(Cls_CtrlInfo.Cls_TextBox(Int_Idx).SetTextBox, sender) Then
                                Int_EdTbIdx = Int_Idx
                                Exit For

                            End If

                        Next

                        'Moldify:Then 2014/05/26 操作中コントロールが最後の配列番号の場合
                        '印字仕様の項目へフォーカスをセットしてみる

                        Dim Int_MovTbIdx As Integer = -1

                        ' Scans up for the next visible and enabled box. With usable boxes 0, 1, 5
                        ' and 6, Down from 1 lands on 5.
                        For Int_Idx As Integer = Int_EdTbIdx + 1 To Cls_CtrlInfo.Cls_TextBox.Length - 1

                            '操作可能なコントロールに移動
                            If Cls_CtrlInfo.Cls_TextBox(Int_Idx).SetTextBox.Visible = True AndAlso
                                Cls_CtrlInfo.Cls_TextBox(Int_Idx).SetTextBox.Enabled = True Then

                                Int_MovTbIdx = Int_Idx

                                Exit For

                            End If

                        Next

                        ' Past the last usable box, focus goes to the data-kind box when
                        ' BlnCls_DataKind is True. Otherwise it goes to whichever print-style
                        ' radio button is checked, provided GB_PrintStyle is enabled; if none is
                        ' checked, focus stays.
                        If Int_MovTbIdx = -1 Then

                            '最終コントロールまで操作してしまった場合の処理
                            '印字仕様にフォーカスをセットしてみる

                            If BlnCls_DataKind = True Then
                                'データ種類名称
                                Cls_DataKindTextBox.SetTextBox.Focus()

                            Else
                                '印字仕様の項目にフォーカスをセットしてみる

                                'Moldify:Then 2014/05/23 「印字仕様」項目にフォーカスをセットしてみる
                                If GB_PrintStyle.Enabled = True Then
                                    If RB_PrintStyle01.Checked = True Then
                                        '1.通常在庫動向
                                        RB_PrintStyle01.Focus()

                                    ElseIf RB_PrintStyle02.Checked = True Then
                                        '2.全データ
                                        RB_PrintStyle02.Focus()

                                    ElseIf RB_PrintStyle03.Checked = True Then
                                        '3.在庫推移
                                        RB_PrintStyle03.Focus()

                                    End If
                                End If

                            End If

                        Else

                            'プログラムでのフォーカス移動
                            Cls_CtrlInfo.Cls_TextBox(Int_MovTbIdx).SetTextBox.Focus()

                        End If

                    End If

                Case Else
                    'IntWk_TxtFocusMove:0の場合、上下キーでないため処理終了

            End Select
        Catch ex As Exception

        End Try

    End Sub

#End Region


End Class

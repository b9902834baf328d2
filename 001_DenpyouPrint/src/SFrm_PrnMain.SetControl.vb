' Prepares the print form at startup: it fills the table combo box, wraps the check box, radio
' buttons and ten search text boxes in helper objects, wires their events, and then stacks the
' group boxes and resizes the form. The table loop sets two values that the later layout depends
' on. IntMaxSearchNameLen decides how many of the five start/end search rows are shown, and that
' count sets the group box heights. DataFileStyle keeps the style of the last table visited, and
' that style decides whether the data kind controls appear. Any exception leaves the method
' silently, so every step after the failing one is skipped.
Partial Class SFrm_PrnMain
    Inherits System.Windows.Forms.Form

#Region "起動時のコントロール設定処理(SetControl)"
    ''' <summary>
    ''' 起動時のコントロール設定処理です。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetControl()
        ' The Catch only exits, so a failure part way through leaves the controls configured
        ' before it as they are and skips everything after it.
        Try
            'フォームの縦サイズを求めます
            Dim IntFormHight As Integer
            '全ての検索項目のコントロールの名前の長さの一番長いものを求めます
            Dim IntMaxSearchNameLen As Integer = 0
            ' Reassigned on every table iteration, so after the loop it holds the last table's
            ' style. With no tables it stays STYLE_UNKNOWN, and the data kind controls are then
            ' hidden.
            Dim DataFileStyle As NSDDataFile.NSD_DATA_TABLE_STYLE = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_UNKNOWN
            'フォーカス取得ラベルの色を設定します
            Cls_GotFocus_LabelColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor

            'グループボックスの色を初期化
            InitCtrol_SetForeColorBlack(GB_End)
            InitCtrol_SetForeColorBlack(GB_PrintStyle)
            InitCtrol_SetForeColorBlack(GB_SelectIn)
            InitCtrol_SetForeColorBlack(GB_SelectOut)
            InitCtrol_SetForeColorBlack(GB_Start)
            'ボタンの色を初期化
            InitCtrol_SetForeColorBlack(Btn_PrintOut)
            '印刷種類コンボボックスに値を設定する

            With Cmb_Table
                'コンボボックスの値をクリアします
                .Items.Clear()
                ' Table_Cnt is the table's position in UseTableName. Besides indexing, it is
                ' compared below with negated LinkTableNo values.
                For Table_Cnt As Integer = 0 To ClsPub_DataFile.UseTableName.Count - 1
                    Dim DataFile As NSDDataFile.NSD_DataFileInfo
                    ' Each UseTableName entry is cast to NSD_DataFileInfoName, and its FileNo
                    ' selects the matching file information.
                    DataFile = ClsPub_DataFile.Item(CType(ClsPub_DataFile.UseTableName.Item(Table_Cnt), NSDDataFile.NSD_DataFileInfoName).FileNo)
                    DataFileStyle = DataFile.DataTableStyle

                    ' Only slip-style tables are offered in the combo box, but every table still
                    ' contributes to the search-length scan and the link rewriting below.
                    If DataFileStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_DENPYOU Then
                        'コンボボックスに項目を追加します
                        Cmb_Table.Items.Add(ClsPub_DataFile.UseTableName.Item(Table_Cnt))
                    End If
                    'クラスのファイルの情報を初期化します
                    ClsPrv_FileInfo = Nothing
                    ' ClsPrv_FileInfo is a class field, so after the loop it still refers to the
                    ' last table's file information.
                    Dim TableFileNo As NSDDataFile.NSD_FILE_NO = ClsPub_DataFile.UseTableName.Item(Table_Cnt).FileNo
                    ClsPrv_FileInfo = ClsPub_DataFile.Item(TableFileNo)
                    If ClsPrv_FileInfo.SearchInfo IsNot Nothing Then
                        For cnt As Integer = 0 To ClsPrv_FileInfo.SearchInfo.Length - 1
                            ' Only search entries whose first DispHelpList flag is True count, so
                            ' each entry needs at least one element in DispHelpList.
                            If ClsPrv_FileInfo.SearchInfo(cnt).SearchHelpDispInfo.DispHelpList(0) = True Then
                                ' Keeps the largest FieldNames.Length across all tables. For
                                ' example, flagged entries of length 2, 4 and 3 give 4, which
                                ' later shows four search rows.
                                If IntMaxSearchNameLen < ClsPrv_FileInfo.SearchInfo(cnt).FieldNames.Length Then
                                    IntMaxSearchNameLen = ClsPrv_FileInfo.SearchInfo(cnt).FieldNames.Length
                                End If
                            End If
                        Next cnt
                    End If
                    Dim ItemCnt As Integer
                    ' Entries in this list may be Nothing, a String, an ArrayList of output
                    ' definitions, or a single definition. The first two kinds are skipped.
                    With ClsPub_Table.ClsPub_OutInfoClassList
                        For cnt As Integer = 0 To .Count - 1
                            If Not (.Item(cnt) Is Nothing OrElse TypeOf .Item(cnt) Is String) Then
                                ' A single definition is handled as one column. An ArrayList of 3
                                ' gives ItemCnt 3, so colCnt runs 0 to 2.
                                ItemCnt = 1
                                If TypeOf (.Item(cnt)) Is ArrayList Then
                                    ItemCnt = CType(.Item(cnt), ArrayList).Count
                                End If

                                For colCnt As Integer = 0 To ItemCnt - 1
                                    Dim Items As NSDSystemTable.NSDOut_ItemName()
                                    Items = Nothing
                                    If TypeOf (.Item(cnt)) Is ArrayList Then
                                        ' The members are resolved at run time by late binding,
                                        ' because the list elements are untyped.
                                        Items = .Item(cnt).Item(colCnt).Items
                                    Else
                                        Items = .Item(cnt).Items
                                    End If

                                    ' Items must not be Nothing here; otherwise the exception goes
                                    ' to the Catch and setup stops.
                                    For itmCnt As Integer = 0 To Items.Length - 1
                                        With Items(itmCnt)
                                            If .ValueInfo IsNot Nothing Then
                                                ' Only values of the Value_GetLinkData style carry
                                                ' link entries that may need a table number.
                                                If .ValueInfo.ValueStyle = NSDSystemTable.NSD_OutItemValueStyle.Value_GetLinkData Then
                                                    For vCnt As Integer = 0 To .ValueInfo.ValueCount - 1
                                                        'リンク元のテーブル番号が伝票テーブルの場合
                                                        'cntの場合で無いとおかしい（その時点で書き込み処理中のテーブル番号と比較する）
                                                        'If don't have only one DenpData table , Link error.
                                                        If .ValueInfo.ValueEntry(vCnt).LinkTableNo * -1 = Table_Cnt Then
                                                            ' A LinkTableNo equal to the negated position of the
                                                            ' current table, for example -2 while Table_Cnt is
                                                            ' 2, is replaced with that table's real FileNo. A
                                                            ' value of 0 matches the first table. The shared
                                                            ' output definitions are changed in place, so later
                                                            ' readers see the file number instead of the
                                                            ' position.
                                                            .ValueInfo.ValueEntry(vCnt).LinkTableNo = TableFileNo
                                                            ' Leaves only the vCnt loop, so at most one link
                                                            ' entry per item is rewritten for each table.
                                                            Exit For
                                                        End If
                                                    Next vCnt
                                                End If
                                            End If
                                        End With
                                    Next itmCnt
                                Next colCnt
                            End If
                        Next cnt
                    End With
                Next Table_Cnt
            End With

            '------------------------
            '入力文字列自動桁調整コントロール
            '------------------------
            If Cls_AutoCheck Is Nothing Then
                ' Created only once. If SetControl runs again, the existing wrapper is configured
                ' again.
                Cls_AutoCheck = New NSDCheckBox
            End If
            With Cls_AutoCheck
                ' Binds the wrapper to Chk_AutoNoCount and uses GB_SelectIn as its label, so focus
                ' colours the group box caption and the status bar shows the custom message.
                .SetCheckBox = Chk_AutoNoCount
                .AddLabelCtrl(GB_SelectIn)
                .BackColorChange = True
                .PaintBorder = True
                .LabelColorChange = True
                .SetToolStripStatusLabel = ToolStripStatusLabel1                        'ステータスバーの設定
                .CustomMsg = "入力桁の桁数を自動調整する場合はチェックを付けます。"         'カスタムメッセージのセット
                .GotFocusColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
                .GotFocus_LabelColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor
                .CheckBoxForColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TextForColor
                .BorderColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor
            End With

            '------------------------
            'ラジオボタンコントロール
            '------------------------
            If Cls_RadioButton Is Nothing Then
                ' ReDim with upper bound 4 gives five elements, 0 to 4, one for each Select Case
                ' branch. An array that already exists keeps its length.
                ReDim Cls_RadioButton(4)
            End If
            For CLS_Cnt As Integer = 0 To Cls_RadioButton.Length - 1
                '第１引数にコントロール情報のセット
                If Cls_RadioButton(CLS_Cnt) Is Nothing Then
                    Cls_RadioButton(CLS_Cnt) = New NSDRadioButton
                End If
                ' Indexes 0 to 2 are the issue-type options inside GB_PrintStyle. Indexes 3 and 4
                ' are the print-confirmation options inside GB_PrintCheck.
                Select Case CLS_Cnt
                    Case 0
                        With Cls_RadioButton(CLS_Cnt)
                            .SetRadioButton = RB_PrintStyle01
                            .CustomMsg = "発行区分は「新規発行」を指定しています。"
                            .AddLabelCtrl(GB_PrintStyle)
                        End With
                    Case 1
                        With Cls_RadioButton(CLS_Cnt)
                            .SetRadioButton = RB_PrintStyle02
                            .CustomMsg = "発行区分は「再発行」を指定しています。"
                            .AddLabelCtrl(GB_PrintStyle)
                        End With
                    Case 2
                        With Cls_RadioButton(CLS_Cnt)
                            .SetRadioButton = RB_PrintStyle03
                            .CustomMsg = "発行区分は「全て発行」を指定しています。"
                            .AddLabelCtrl(GB_PrintStyle)
                        End With
                    Case 3
                        With Cls_RadioButton(CLS_Cnt)
                            .SetRadioButton = RB_Check1
                            .CustomMsg = "印刷確認は「印刷前の確認なし」を指定しています。"
                            .AddLabelCtrl(GB_PrintCheck)
                        End With
                    Case 4
                        With Cls_RadioButton(CLS_Cnt)
                            .SetRadioButton = RB_Check2
                            .CustomMsg = "印刷確認は「印刷する前に確認を行う」を指定しています。"
                            .AddLabelCtrl(GB_PrintCheck)
                        End With
                End Select

                ' The shared appearance and status bar settings are applied after each wrapper has
                ' been bound to its own radio button.
                With Cls_RadioButton(CLS_Cnt)
                    .PaintBorder = True
                    .BackColorChange = True
                    .LabelColorChange = True
                    .SetToolStripStatusLabel = ToolStripStatusLabel1                        'ステータスバーの設定
                    .GotFocusColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
                    .GotFocus_LabelColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor
                    .RadioButtonForColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TextForColor
                    .BorderColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor
                End With

            Next CLS_Cnt

            '検索情報分の入力ボックス、ヘルプボタンを表示するためのクラスを準備する
            If Cls_CtrlInfo Is Nothing Then
                ' Created only once. Its text box and button arrays are rebuilt below on every
                ' call.
                Cls_CtrlInfo = New NSD_DenpyoDataInfo.NSD_OneTableCtrlInfo
            End If
            '検索情報分の入力ボックス、テキストボックス、ヘルプボタンを保持する変数クラスを準備
            '２回めで昔のやつがあったら書き直す
            Cls_CtrlInfo.Cls_TextBox = New NSDTextBox(9) {}
            Dim MaxShowCount As Integer = 0
            Dim IsShowed As Boolean = False
            ' Length / 2 is floating-point division, giving 5.0, so cnt runs from 0 to 4, one pass
            ' per search row.
            For cnt As Integer = 0 To Cls_CtrlInfo.Cls_TextBox.Length / 2 - 1
                Cls_CtrlInfo.Cls_TextBox(cnt) = New NSDTextBox
                Cls_CtrlInfo.Cls_TextBox(cnt + 5) = New NSDTextBox
                ' Row cnt is shown only when cnt is below the longest search field count. For
                ' example, 3 shows rows 0 to 2 and hides rows 3 and 4; any value above 5 shows all
                ' five rows.
                IsShowed = If(cnt <= IntMaxSearchNameLen - 1, True, False)
                Select Case cnt
                    Case 0
                        Cls_CtrlInfo.Cls_TextBox(cnt).SetTextBox = Txt_Start_01
                        Cls_CtrlInfo.Cls_TextBox(cnt).SetLabel = Lbl_Start_01
                        Cls_CtrlInfo.Cls_TextBox(cnt + 5).SetTextBox = Txt_End_01
                        Cls_CtrlInfo.Cls_TextBox(cnt + 5).SetLabel = Lbl_End_01
                    Case 1
                        Cls_CtrlInfo.Cls_TextBox(cnt).SetTextBox = Txt_Start_02
                        Cls_CtrlInfo.Cls_TextBox(cnt).SetLabel = Lbl_Start_02
                        Cls_CtrlInfo.Cls_TextBox(cnt + 5).SetTextBox = Txt_End_02
                        Cls_CtrlInfo.Cls_TextBox(cnt + 5).SetLabel = Lbl_End_02
                    Case 2
                        Cls_CtrlInfo.Cls_TextBox(cnt).SetTextBox = Txt_Start_03
                        Cls_CtrlInfo.Cls_TextBox(cnt).SetLabel = Lbl_Start_03
                        Cls_CtrlInfo.Cls_TextBox(cnt + 5).SetTextBox = Txt_End_03
                        Cls_CtrlInfo.Cls_TextBox(cnt + 5).SetLabel = Lbl_End_03
                    Case 3
                        Cls_CtrlInfo.Cls_TextBox(cnt).SetTextBox = Txt_Start_04
                        Cls_CtrlInfo.Cls_TextBox(cnt).SetLabel = Lbl_Start_04
                        Cls_CtrlInfo.Cls_TextBox(cnt + 5).SetTextBox = Txt_End_04
                        Cls_CtrlInfo.Cls_TextBox(cnt + 5).SetLabel = Lbl_End_04
                    Case 4
                        Cls_CtrlInfo.Cls_TextBox(cnt).SetTextBox = Txt_Start_05
                        Cls_CtrlInfo.Cls_TextBox(cnt).SetLabel = Lbl_Start_05
                        Cls_CtrlInfo.Cls_TextBox(cnt + 5).SetTextBox = Txt_End_05
                        Cls_CtrlInfo.Cls_TextBox(cnt + 5).SetLabel = Lbl_End_05
                End Select

                With Cls_CtrlInfo.Cls_TextBox(cnt)
                    .AddLabelCtrl(GB_Start, False)
                End With

                With Cls_CtrlInfo.Cls_TextBox(cnt + 5)
                    .AddLabelCtrl(GB_End, False)
                End With
                '------------------------
                '始部コントロール
                '------------------------
                For cnt2 As Integer = 0 To 5 Step 5
                    '表示状態にセットします
                    SetCtrlEnabledVisible(Cls_CtrlInfo.Cls_TextBox(cnt + cnt2).SetTextBox, IsShowed)

                    ' The enclosing loop runs twice per row, with cnt2 = 0 for the start box and 5
                    ' for the end box, so both boxes get identical input settings and handlers.
                    With Cls_CtrlInfo.Cls_TextBox(cnt + cnt2)
                        'セットする初期値の指定
                        .InputString = NSDTextBox.INPUT_STRING.ALL
                        .GotFocusSelectedText = True
                        .BackColorChange = True
                        .LabelColorChange = True
                        .SetToolStripStatusLabel = ToolStripStatusLabel1
                        .InputTextChangeWidth = False   'テキストボックスの自動サイズ調整
                        .InputTextSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize
                        .FontSizeRate = SngCls_FontRate
                        ' Builds the input font from the text box's current font family, at the
                        ' size returned by GetTextFontSize.
                        .SetInputFont = New Font(.SetTextBox.Font.FontFamily, GetTextFontSize())
                        .NullDayChangeNow = True
                        .GotFocusColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
                        .GotFocus_LabelColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor
                        .GotFocus_ComboBoxColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
                        .TextBoxForColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TextForColor
                    End With

                    '検索情報テキストボックスのイベントハンドラーの追加
                    'テキストボックス
                    AddHandler Cls_CtrlInfo.Cls_TextBox(cnt + cnt2).Event_TextGotFocus, AddressOf TextBox_GotFocus
                    ' Both the raw TextBox events and the wrapper's own events are subscribed, so
                    ' each search box gets six handlers.
                    AddHandler Cls_CtrlInfo.Cls_TextBox(cnt + cnt2).SetTextBox.LostFocus, AddressOf Txt_SearchTextBox_LostFocus
                    'フォーカスを失ったときのイベントをNSDTextBoxうけっとた場合呼び出される
                    AddHandler Cls_CtrlInfo.Cls_TextBox(cnt + cnt2).Event_TextLostFocus, AddressOf TextBox_LostFocus
                    AddHandler Cls_CtrlInfo.Cls_TextBox(cnt + cnt2).SetTextBox.KeyDown, AddressOf Txt_SearchTextBox_KeyDown
                    AddHandler Cls_CtrlInfo.Cls_TextBox(cnt + cnt2).Event_TextKeyDown, AddressOf TextKeyDown
                    AddHandler Cls_CtrlInfo.Cls_TextBox(cnt + cnt2).Event_SubFormClose, AddressOf SubFormClose

                Next cnt2
                ' Counts the visible rows. This equals the longest search field count, capped at
                ' 5, and drives the group box heights below.
                If IsShowed = True Then MaxShowCount += 1
            Next

            ' Upper bound 5 gives six slots, 0 to 5, one for each size index passed to
            ' GetTextFontSize below.
            ReDim SngCls_DayWidth(5)        '日付コントロールの横サイズを保持する 
            ReDim SngCls_DayHeight(5)       '日付コントロールの縦サイズを保持する 
            'グラフィック情報の作成を行う
            Using GrpBit As New Bitmap(100, 100)
                For i As Integer = 0 To SngCls_DayWidth.Length - 1
                    ' Measures the date pattern "9999/99/99" in text box 0's font family at each
                    ' size index, and stores the width and height per index for sizing the date
                    ' controls.
                    Dim FontData As New Font(Cls_CtrlInfo.Cls_TextBox(0).SetTextBox.Font.FontFamily, GetTextFontSize(, i))
                    ClsPub_NSDPBPS.SetFont(FontData)
                    ClsPub_NSDPBPS.GetPrintDrawTextSize("9999/99/99", SngCls_DayWidth(i), SngCls_DayHeight(i), Drawing.Text.TextRenderingHint.ClearTypeGridFit, GrpBit)
                Next
            End Using

            '日付からカレンダーを表示ボタンの画像を作る
            '第１ボタンのImageオブジェクトをコピー
            If Cls_DropDownComboButtonImage Is Nothing Then
                Dim ClsWork As New NSDClass.NSD_ControlInfo
                ' Fetched only when no image is held. It is disposed and cleared after the buttons
                ' are set up, so each call fetches it again.
                Cls_DropDownComboButtonImage = ClsWork.GetDropDownComboButtonImage
                ClsWork = Nothing
            End If
            '検索ボタンの数分の処理を行う
            ReDim Cls_CtrlInfo.Cls_Button_Help(Cls_CtrlInfo.Cls_TextBox.Length - 1)
            ' Help buttons use the same indexes as their text boxes: 0 to 4 for the start side and
            ' 5 to 9 for the end side.
            For cnt As Integer = 0 To Cls_CtrlInfo.Cls_TextBox.Length / 2 - 1
                '開始部にテキストボックスに対して検索ボタンを付ける場合
                Select Case cnt
                    Case 0
                        Cls_CtrlInfo.Cls_Button_Help(cnt) = Btn_Start_Help_01
                        Cls_CtrlInfo.Cls_Button_Help(cnt + 5) = Btn_End_Help_01
                    Case 1
                        Cls_CtrlInfo.Cls_Button_Help(cnt) = Btn_Start_Help_02
                        Cls_CtrlInfo.Cls_Button_Help(cnt + 5) = Btn_End_Help_02
                    Case 2
                        Cls_CtrlInfo.Cls_Button_Help(cnt) = Btn_Start_Help_03
                        Cls_CtrlInfo.Cls_Button_Help(cnt + 5) = Btn_End_Help_03
                    Case 3
                        Cls_CtrlInfo.Cls_Button_Help(cnt) = Btn_Start_Help_04
                        Cls_CtrlInfo.Cls_Button_Help(cnt + 5) = Btn_End_Help_04
                    Case 4
                        Cls_CtrlInfo.Cls_Button_Help(cnt) = Btn_Start_Help_05
                        Cls_CtrlInfo.Cls_Button_Help(cnt + 5) = Btn_End_Help_05
                End Select
                ' Every help button starts hidden and disabled whatever the row's visibility.
                ' Showing them is left to other code.
                SetCtrlEnabledVisible(Cls_CtrlInfo.Cls_Button_Help(cnt), False)
                SetCtrlEnabledVisible(Cls_CtrlInfo.Cls_Button_Help(cnt + 5), False)

                'ドロップダウンの画像をコピー
                If Cls_DropDownComboButtonImage IsNot Nothing Then
                    ' Each button receives its own Clone, so the template image can be disposed
                    ' after the loop without affecting the buttons.
                    Cls_CtrlInfo.Cls_Button_Help(cnt).BackgroundImage = CType(Cls_DropDownComboButtonImage.Clone, Image)
                    Cls_CtrlInfo.Cls_Button_Help(cnt + 5).BackgroundImage = CType(Cls_DropDownComboButtonImage.Clone, Image)
                End If
                '検索ボタン押下イベントハンドラーの追加
                AddHandler Cls_CtrlInfo.Cls_Button_Help(cnt).Click, AddressOf Btn_HelpList_Click
                AddHandler Cls_CtrlInfo.Cls_Button_Help(cnt + 5).Click, AddressOf Btn_HelpList_Click
            Next
            ' The template is disposed and set to Nothing, so the Nothing check before the loop
            ' fetches a new image on the next call.
            If Cls_DropDownComboButtonImage IsNot Nothing Then
                Cls_DropDownComboButtonImage.Dispose()
                Cls_DropDownComboButtonImage = Nothing
            End If

            '------------------------
            'データ種類
            '------------------------
            With Cmb_DataKind
                '表示項目を入れるボックスを初期化
                .Items.Clear()
                ' Three data kinds are added in a fixed order, and the selection defaults to the
                ' first one, all data.
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_Denpyou_DataKindInfo("全データ", NSD_PG_CtrlInfo.NSD_PG_Denpyou_DataKindInfo.NSD_DENPYOU_DATA_KIND.KIND_ALL))
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_Denpyou_DataKindInfo("伝票入力で入力したデータ", NSD_PG_CtrlInfo.NSD_PG_Denpyou_DataKindInfo.NSD_DENPYOU_DATA_KIND.KIND_DENPYOU_INPUT))
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_Denpyou_DataKindInfo("外部取込で取り込んだデータ", NSD_PG_CtrlInfo.NSD_PG_Denpyou_DataKindInfo.NSD_DENPYOU_DATA_KIND.KIND_DENPYOU_GET_OTHERDATA))
                .SelectedIndex = 0
            End With
            ' A new wrapper is created on each call; it links the numeric text box, the combo box
            ' and the label as one input.
            Cls_DataKindTextBox = New NSDTextBox
            With Cls_DataKindTextBox
                .SetTextBox = Txt_DataKind
                .SetComboBox = Cmb_DataKind
                .SetLabel = Lbl_DataKind
                .AddLabelCtrl(GB_SelectOut, False)
                .InputString = NSDTextBox.INPUT_STRING.Number
                .GotFocusSelectedText = True
                .BackColorChange = True
                .LabelColorChange = True
                .SetToolStripStatusLabel = ToolStripStatusLabel1                        'ステータスバーの設定
                .InputCustomMsg = "データ種類を入力します。"   'カスタムメッセージのセット
                .InputTextChangeWidth = False  'テキストボックスの自動サイズ調整
                .InputTextSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize
                .FontSizeRate = SngCls_FontRate
                .SetInputFont = New Font(.SetTextBox.Font.FontFamily, GetTextFontSize())
                .GotFocusColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
                .GotFocus_LabelColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor
                .GotFocus_ComboBoxColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
                .TextBoxForColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TextForColor
            End With
            ' Only the raw KeyDown handler is attached to this box; the wrapper's focus and key
            ' events are not subscribed.
            AddHandler Cls_DataKindTextBox.SetTextBox.KeyDown, AddressOf Txt_SearchTextBox_KeyDown

            '------------------
            '開始グループボックス
            '設定値に応じた縦サイズ調整
            '------------------
            GB_Start.Height = IntCls_FirstCtrlTop + IntCls_SearchItemLineHeight * MaxShowCount + IntCls_OneTextVerticalSpace * MaxShowCount
            ' GB_Start height is IntCls_FirstCtrlTop plus MaxShowCount times (line height +
            ' spacing). For example, with a top of 20, a line height of 24, spacing of 6 and 3
            ' rows, it is 20+72+18 = 110. GB_End gets the same height.
            GB_End.Height = GB_Start.Height
            ' GB_End starts one line height plus one spacing below GB_Start's bottom edge.
            GB_End.Top = GB_Start.Top + GB_Start.Height + IntCls_SearchItemLineHeight + IntCls_OneTextVerticalSpace

            '出力データ領域の縦サイズを再設定する
            P_SelectOut.Height = GB_End.Top + GB_End.Height + IntCls_OneTextVerticalSpace
            '選択枠のヘイト再設定
            GB_SelectIn.Height = P_SelectOut.Top + P_SelectOut.Height + IntCls_OneTextVerticalSpace

            'データ種類
            If DataFileStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER Then
                '2011/04/28 ﾏｽﾀｰ関連の変更
                '追加位置をデータ種類コンボボックスの下に
                Cmb_DataKind.Top = GB_SelectIn.Top + GB_SelectIn.Height + IntCls_OneTextVerticalSpace
                '高さは共通 テキストボックスに合わせる
                Txt_DataKind.Top = Cmb_DataKind.Top + (Cmb_DataKind.Height - Txt_DataKind.Height)
                ' The text box is aligned to the combo box's bottom edge, and the label is centred
                ' vertically on the text box.
                Lbl_DataKind.Top = Txt_DataKind.Top + (Txt_DataKind.Height - Lbl_DataKind.Height) / 2
                ' Records whether the data kind input is in use, which depends only on the style
                ' of the last table scanned.
                BlnCls_DataKind = True
            Else
                ' For every style other than master, the data kind label, text box and combo box
                ' are hidden and disabled.
                SetCtrlEnabledVisible(Lbl_DataKind, False)
                SetCtrlEnabledVisible(Txt_DataKind, False)
                SetCtrlEnabledVisible(Cmb_DataKind, False)
                BlnCls_DataKind = False
            End If

            'データ種類の設定によって大きさを再設定
            If DataFileStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER Then
                '選択枠のヘイト再設定
                GB_SelectOut.Height = Cmb_DataKind.Top + Cmb_DataKind.Height + IntCls_OneTextVerticalSpace * 2
            Else
                '選択枠のヘイト再設定
                GB_SelectOut.Height = GB_SelectIn.Top + GB_SelectIn.Height + IntCls_OneTextVerticalSpace * 2
            End If

            '発行区分のグループボックス 選択枠の縦サイズ分移動
            GB_PrintStyle.Top = GB_SelectOut.Top + GB_SelectOut.Height + IntCls_OneTextVerticalSpace
            '伝票の場合のみ
            '確認ボックス(伝票は印刷)
            GB_PrintCheck.Top = GB_PrintStyle.Top + GB_PrintStyle.Height + IntCls_OneTextVerticalSpace
            ' Each following block is placed below the previous one with one
            ' IntCls_OneTextVerticalSpace gap, so a height change above moves everything beneath
            ' it.
            Btn_PrintOut.Top = GB_PrintCheck.Top + GB_PrintCheck.Height + IntCls_OneTextVerticalSpace
            ' WA_01 shares the print button's row.
            WA_01.Top = Btn_PrintOut.Top
            PBar_Out.Top = Btn_PrintOut.Top + Btn_PrintOut.Height + IntCls_OneTextVerticalSpace

            'フォームの縦サイズを求めます
            'コントロール上部と底部の部分に設定されている空きスペース
            IntFormHight = PBar_Out.Top + PBar_Out.Height
            'ステータスバーがある
            IntFormHight = IntFormHight + ToolStripStatusLabel1.Height
            '上下の余白を追加します
            IntFormHight = IntFormHight + (IntCls_OneTextVerticalSpace + IntCls_OneTextVerticalSpace)
            'フォームの大きさを決定します
            With Me.ClientSize
                ' Only the height changes. It is the progress bar's bottom edge plus the status
                ' label height plus two spacings; the width stays as it was.
                Me.ClientSize = New System.Drawing.Size(.Width, IntFormHight)
            End With

            ' If no slip-style table was added, this throws, the Catch exits, and the menu Tag
            ' values below are never set.
            Cmb_Table.SelectedIndex = 0

            ' Each input-size menu item carries its NSD_TEXT_INPUT_TEXT_SIZE value in Tag, matched
            ' to the items in order from normal to SIZE_05.
            TSMI_InputTxtSize_01.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL
            TSMI_InputTxtSize_02.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_01
            TSMI_InputTxtSize_03.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_02
            TSMI_InputTxtSize_04.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_03
            TSMI_InputTxtSize_05.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_04
            TSMI_InputTxtSize_06.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_05

            ' Each display-size menu item carries its NSD_CONTROL_STATE_STYLE value in Tag.
            TSMI_Size_Normal.Tag = NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_NORMAL
            TSMI_Size_Middle.Tag = NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_MIDDLE
            TSMI_Size_Large.Tag = NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_LARGE

            ' Selects the first table again, this time after every menu Tag has a value.
            Cmb_Table.SelectedIndex = 0
        Catch ex As Exception
            '失敗した場合処理しない
            Exit Sub
        End Try
    End Sub
#End Region
End Class

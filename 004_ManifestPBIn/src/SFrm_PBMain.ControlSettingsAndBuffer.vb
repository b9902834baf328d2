' Sets up the form's input controls and copies values between those controls and a table-info
' record, matching them by field name through reflection. The Init_ and InitControl_ methods give
' each text box, check box and combo box its colors, default items and event handlers, and
' register each maintenance item in the move and control lists. SetCtrlToDataBuffer walks field
' indexes 0 through the count from Cls_SystemTableWrite and pairs field i with Cls_TextBox(i),
' either filling controls from the record, filling the record from the controls, or resetting one
' or both to defaults. After controls are filled, SetTextBoxChangeBeforeValue records each text as
' its before-value and disables the write button. The remaining methods refresh the count and
' edit-mode labels from IntCls64_ReadDataID and route configured keys to the navigation buttons.
Partial Public Class SFrm_PBMain
    Inherits System.Windows.Forms.Form

#Region " 変数領域 "

    ' ファイルクラス変数

    ' コントロールクラス

    ' テーブル操作用クラス変数

    ' 文字サイズ倍率格納変数

    ' 現在表示している納品データID

    ' メインデータテーブルを特定するための変数

    ' メインデータテーブルに適用するデータのパターン
    '  （CalibrationDataTBLの時って、パターンによって項目が異なるので、その対応）

    ' テキストボックスのTagIndexを代入するため

#End Region

#Region " Windows フォーム デザイナで必要です。"
#End Region

#Region " 項目使用区分・制御コントロール関連 "

    '''********************************************************************************
    ''' <summary>
    ''' [　機能　] : コンボボックスの使用区分初期化
    ''' </summary>
    ''' <param name="ClsRef_Cmb">（参照渡し）ComboBoxのクラス</param>
    '''********************************************************************************
    Private Sub Init_UseComboBox(ByRef ClsRef_Cmb As ComboBox)
        Try

            ' The list is cleared before adding, so calling this again on the same combo box does
            ' not duplicate entries.
            With ClsRef_Cmb
                ' 選択項目をクリア
                .Items.Clear()
                ' 初期項目を設定
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("使用中", NSDDataFile.NSD_DATA_USE_KIND.USE_OK))
                ' Items go in a fixed order: index 0 is USE_OK ("使用中"), 1 is USE_STOP ("停止中"), 2
                ' is USE_DELETE ("削除"). SetCtrlToDataBuffer casts every item to
                ' NSD_PG_HelpList_UseKindInfo, so only items of that type may be added to these
                ' combo boxes.
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("停止中", NSDDataFile.NSD_DATA_USE_KIND.USE_STOP))
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("削除", NSDDataFile.NSD_DATA_USE_KIND.USE_DELETE))
                ' A fresh combo box therefore starts on USE_OK until a record or an initial value
                ' selects something else.
                .SelectedIndex = 0
            End With

        Catch ex As Exception

        End Try
    End Sub

    '''********************************************************************************
    ''' <summary>
    ''' [　機能　] : テキストボックスとラベルコントロールの標準情報を定義
    ''' </summary>
    '''********************************************************************************
    Private Sub InitControl_TextBox_SetStdInfo(ByRef ClsRef_TextBox As NSDTextBox)
        Try
            ' All focus and text colors come from the shared system color settings, so every text
            ' box initialised here follows the same client color scheme.
            With ClsRef_TextBox
                ' コントロール吐き出し時には、TextBoxは必ず空にする。 
                .SetTextBox.Text = Nothing

                ' テキストボックスが選択された時の色
                .GotFocusColor = Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor

                ' ラベル文字色
                .GotFocus_LabelColor = Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor

                ' ComboBoxを選択したときの色
                .GotFocus_ComboBoxColor = Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor

                ' テキストボックス文字色
                .TextBoxForColor = Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TextForColor

                ' Only a text box that has a single label gets its label reset; a missing label is
                ' skipped instead of raising an error.
                If .SetLabel IsNot Nothing Then
                    ' ラベル(単数)
                    .SetLabel.ForeColor = Color.Black
                End If

                If .LabelCtrlList IsNot Nothing Then
                    ' ラベル(複数)
                    Dim intCnt As Integer
                    ' The loop is bounded by LabelCtrlList.Count but reads each entry through the
                    ' LabelCtrl accessor, so the two must refer to the same collection.
                    For intCnt = 0 To .LabelCtrlList.Count - 1
                        .LabelCtrl(intCnt).ForeColor = Color.Black
                    Next intCnt
                End If

                ' 読み取り専用か否か判断して色設定
                If .SetTextBox.ReadOnly = True Then
                    ' Read-only boxes get a light gray background so they stand apart from the
                    ' white background of editable boxes.
                    .SetTextBox.BackColor = ColorTranslator.FromOle(RGB(241, 241, 241))
                Else
                    ' Editable boxes start white, matching LostFocusColor below, so a box looks
                    ' the same before its first focus and after losing focus.
                    .SetTextBox.BackColor = Color.White
                End If

                ' テキストボックスがフォーカスを失ったら、色は常に白
                .LostFocusColor = Color.White

                ' 文字サイズ倍率設定
                .FontSizeRate = SngCls_FontRate

                ' フォーカスを失うときに、文字サイズをもとに戻すか否か
                .LostFocusSizeReturn = True

                ' テキストボックス選択
                AddHandler .Event_TextGotFocus, AddressOf TextBox_GotFocus
                ' テキストボックス上でENTER
                AddHandler .SetTextBox.KeyDown, AddressOf TextBox_KeyDown

                ' テキストボックス上でキーが押せれ始めた時
                AddHandler .Event_TextPreviewKeyDown, AddressOf TextPreviewKeyDown
                ' テキストボックス選択解除
                AddHandler .Event_TextLostFocus, AddressOf TextBox_LostFocus
                ' コントロール上でEscキー及びCtrl+Pがクリックされた
                AddHandler .Event_TextPreviewKeyDown, AddressOf TextBox_PreviewKeyDown

                ' SetOtherFormObject is set only in other-form mode. The button's Tag then holds a
                ' NSD_PG_WriteButtonInfo with the form's table number and this text box, so
                ' FromShow_Button_Click can find the calling text box from the sender alone.
                ' AddHandler is never undone here, so a second call for the same text box would
                ' make every event run its handler twice.
                If .SetOtherFormObject IsNot Nothing Then
                    ' 別フォーム実行モード時には、実行設定に合わせて引数用のデータを変換しボタンに引き渡し
                    Dim FIO As NSD_PG_CtrlInfo.NSD_PG_OtherFormRunInfo = CType(.SetOtherFormObject, NSD_PG_CtrlInfo.NSD_PG_OtherFormRunInfo)
                    ' 書き込み用自社検印払い出しSQL発行情報クラス
                    Dim WBI As New NSD_PG_CtrlInfo.NSD_PG_WriteButtonInfo
                    ' 別フォーム実行モード時には、フォーム情報クラスを参照する
                    WBI.Int_TableNo = FIO.Int_Form_TableNo
                    ' 特定した呼出元TextBoxコントロールのオブジェクトを設定
                    WBI.Cls_TextBox = ClsRef_TextBox
                    ' Tagプロパティを利用し、呼出ボタン情報と呼出元情報を引き渡す
                    FIO.Cls_Button.Tag = WBI
                    ' イベント追加
                    AddHandler FIO.Cls_Button.Click, AddressOf FromShow_Button_Click
                End If
            End With

        Catch ex As Exception

        End Try
    End Sub

    '''********************************************************************************
    ''' <summary>
    ''' [　機能　] : チェックボックスコントロールの標準情報を定義
    ''' </summary>
    '''********************************************************************************
    Private Sub InitControl_CheckBox_SetStdInfo(ByRef ClsRef_CheckBox As NSDCheckBox)
        ' Mirrors the text-box setup for check boxes: the check state is reset, the labels are set
        ' to black and focus, change and validate handlers are attached.
        Try
            With ClsRef_CheckBox
                ' チェック状態を初期化しておく
                .SetCheckBox.Checked = False

                If .SetCheckBox IsNot Nothing Then
                    ' チェックボックス
                    .SetCheckBox.ForeColor = Color.Black
                End If

                If .SetLabel IsNot Nothing Then
                    ' ラベル(単数)
                    .SetLabel.ForeColor = Color.Black
                End If

                If .LabelCtrlList IsNot Nothing Then
                    ' ラベル(複数)
                    Dim intCnt As Integer
                    ' Each label in the multi-label list is reset, reading it through LabelCtrl by
                    ' position as in the text-box version.
                    For intCnt = 0 To .LabelCtrlList.Count - 1
                        .LabelCtrl(intCnt).ForeColor = Color.Black
                    Next intCnt
                End If

                ' CHKボックス選択
                AddHandler .Event_CheckBoxGotFocus, AddressOf CheckBox_GotFocus
                ' CHKボックス部品のCheckedプロパティが変わったとき
                AddHandler .Event_CheckBoxCheckedChanged, AddressOf CheckBox_CheckedChanged
                ' CHKボックス選択解除
                AddHandler .Event_CheckBoxValidated, AddressOf CheckBox_Validated

            End With

        Catch ex As Exception

        End Try
    End Sub


    '''******************************************************************************
    ''' <summary>
    ''' [　機能　] : メンテナンス項目ごとに内容を設定する
    ''' </summary>
    ''' <param name="ClsRef_DCSI">データコントロール設定情報（参照渡し）</param>
    '''******************************************************************************
    Private Sub InitControl_SetMaintenanceCtrlInfo(ByRef ClsRef_DCSI As NSD_PG_MaintenanceCtrlSettingInfo)
        ' Each call uses up one maintenance item, using the running cursors kept in ClsRef_DCSI:
        ' Int_MIndex counts every item, while Int_TxtBoxIndex and Int_CheckBoxIndex count only
        ' their own kind. For example, items TextBox, CheckBox, TextBox starting from zero give
        ' text box 0 item index 0, check box 0 item index 1 and text box 1 item index 2, and
        ' Cls_CtrlList ends as [tb0, cb0, tb1].
        Try
            With ClsRef_DCSI
                ' Int_CStyle picks which control array and which cursor the item uses; any style
                ' other than text box or check box only reserves a slot.
                Select Case .Int_CStyle
                    Case NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        ' 項目がTextBoxの時
                        Dim CMI As New NSDControlMove.NSD_CM_ItemInfo( _
                                                       .Cls_DKind.Cls_TextBox(.Int_TxtBoxIndex).SetTextBox, _
                                                          .Int_CStyle, .Int_MIndex, True, .Ctrl_TabPage)
                        '20140120 211020-66_飛び地 電伝受信で枝番を経由できるように「最終処理スキップ処理用グループNo」と「スキップ時のSiteNo」を追加
                        CMI.SkipGroupNo = ClsRef_DCSI.Int_SkipGroupNo
                        ' 元々のSiteNo
                        CMI.SIndexNo = ClsRef_DCSI.Int_SIndex
                        ' The move-info entry keeps the NSDTextBox wrapper as well as the raw
                        ' TextBox, so handlers reached through it can use the wrapper's colors and
                        ' label.
                        CMI.NSDControl = .Cls_DKind.Cls_TextBox(.Int_TxtBoxIndex)

                        ' Registering here adds the control to the move information used for
                        ' field-to-field movement. It stores the item index, the tab page and the
                        ' skip group and site numbers set just above.
                        .Cls_DKind.Cls_CtrlMoveInfo.AddControl(CMI)

                        ' 項目情報設定クラス作成
                        Dim TxI As New NSD_PG_Text_MaintenanceInfo

                        ' TxI keeps both positions, the slot in the text-box array and the item
                        ' number, so later code can move from a control back to its item.
                        TxI.Int_TextIndex = .Int_TxtBoxIndex
                        TxI.Int_ItemIndex = .Int_MIndex
                        TxI.Int_CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_TextBox
                        ' コントロールクラス内部の、TextBoxGroupクラスを設定
                        TxI.Cls_TextList = .Cls_DKind.Cls_TextBoxList

                        ' TextBoxクラスのSetObjectに格納しておく（後ほど書き込みに内容適用するためです
                        .Cls_DKind.Cls_TextBox(.Int_TxtBoxIndex).SetObject = TxI

                        ' 項目制御コントロールに格納しておく
                        ' 使用コントロールが一目でわかるように追加
                        .Cls_DKind.Cls_CtrlList.Add(.Cls_DKind.Cls_TextBox(.Int_TxtBoxIndex))
                        ' 対応するコントロールクラスを設定しておく
                        TxI.Cls_CtrlList = .Cls_DKind.Cls_CtrlList
                        ' The cursor moves only after the text box has been used, so the next
                        ' text-box item takes the next slot in Cls_TextBox.
                        .Int_TxtBoxIndex += 1

                    Case NSDControlMove.NSD_CM_Ctrl_Style.Style_CheckBox
                        ' 項目がCheckBoxの時
                        Dim CMI As New NSDControlMove.NSD_CM_ItemInfo( _
                                                       .Cls_DKind.Cls_CheckBox(.Int_CheckBoxIndex).SetCheckBox, _
                                                          .Int_CStyle, .Int_MIndex, True, .Ctrl_TabPage)
                        '20140120 211020-66_飛び地 電伝受信で枝番を経由できるように「最終処理スキップ処理用グループNo」と「スキップ時のSiteNo」を追加
                        CMI.SkipGroupNo = ClsRef_DCSI.Int_SkipGroupNo
                        ' 元々のSiteNo
                        CMI.SIndexNo = ClsRef_DCSI.Int_SIndex

                        ' Check boxes are registered for control movement the same way as text
                        ' boxes.
                        .Cls_DKind.Cls_CtrlMoveInfo.AddControl(CMI)

                        ' 項目情報設定クラス作成
                        Dim TxI As New NSD_PG_Text_MaintenanceInfo

                        ' -1 marks that this item has no slot in the text-box array, and
                        ' Cls_TextList is left empty for the same reason.
                        TxI.Int_TextIndex = -1
                        TxI.Int_ItemIndex = .Int_MIndex
                        TxI.Int_CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        TxI.Cls_TextList = Nothing

                        ' CheckBoxクラスのSetObjectに格納しておく（後ほど書き込みに内容適用するためです
                        .Cls_DKind.Cls_CheckBox(.Int_CheckBoxIndex).SetObject = TxI

                        ' 項目制御コントロールに格納しておく
                        ' 使用コントロールが一目でわかるように追加
                        .Cls_DKind.Cls_CtrlList.Add(.Cls_DKind.Cls_CheckBox(.Int_CheckBoxIndex))
                        ' 対応するコントロールクラスを設定しておく
                        TxI.Cls_CtrlList = .Cls_DKind.Cls_CtrlList
                        ' Only the check-box cursor moves; the text-box cursor is untouched, so
                        ' the two arrays fill on their own.
                        .Int_CheckBoxIndex += 1

                    ' Adding Nothing keeps Cls_CtrlList positions equal to item indexes even for
                    ' items with no managed control, so code that reads the list must allow for
                    ' Nothing.
                    Case Else
                        ' その他の項目コントロール
                        .Cls_DKind.Cls_CtrlList.Add(Nothing)

                End Select

                ' Int_MIndex moves on every call, whatever the style, which keeps every item
                ' number unique and in order.
                .Int_MIndex += 1
            End With

        Catch ex As Exception

        End Try
    End Sub

    '''******************************************************************************
    ''' <summary>
    ''' [　機能　] : ボタンコントロールの標準情報を定義
    ''' </summary>
    '''******************************************************************************
    Private Sub InitControl_Button_SetStdInfo(ByRef ClsRef_TextBox As NSDTextBox)
        ' Only text boxes that own a button get button focus handlers; the rest are left as they
        ' are.
        Try
            With ClsRef_TextBox
                ' ボタンコントロール設定が可能な場合
                If .SetButton IsNot Nothing Then
                    ' ボタン選択
                    AddHandler .Event_ButtonGotFocus, AddressOf Button_GotFocus
                    ' ボタン選択解除
                    AddHandler .Event_ButtonLostFocus, AddressOf Button_LostFocus
                End If
            End With

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " コントロール⇔バッファつなぎ込み関連 "

    '''********************************************************************************
    ''' <summary>
    ''' [　機能　] : データをコントロールにせっとする
    ''' </summary>
    ''' <param name="ClsRef_TableInfo">メインデータテーブルの情報</param>
    '''********************************************************************************
    Private Sub SetCtrlToDataBuffer(ByVal IntVal_Style As NSDClass.NSD_PG_SetCtrlBuffStyle, ByRef ClsRef_TableInfo As NSDSystemTable.NSDTbl_PBInfo)
        ' IntVal_Style chooses the direction: BufferToCtrl fills controls from the record,
        ' CtrlToBuffer fills the record from the controls, and ClearBuffer, ClearCtrl and
        ' ClearBufferCtrl reset the record, the controls or both.
        Try

            ' Without control information there is nothing to pair with fields, so every style
            ' returns here before any work.
            If Cls_CtrlInfo Is Nothing Then
                Exit Sub
            End If

            ' コントロールの最大数を把握
            Dim intCtrlCnt As Integer = Cls_SystemTableWrite.GetTableFieldMaxCount( _
                                               IntCls_MainTableNo, IntCls_DataStyleNo, _
                                               NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_All)

            ' All branches loop over the same field indexes and treat field i as belonging to
            ' Cls_TextBox(i), so the text-box array must be in the same order as the table fields.
            Select Case IntVal_Style
                Case NSDClass.NSD_PG_SetCtrlBuffStyle.BufferToCtrl
                    ' --------------------------------------------------
                    ' [　機能　] : ★コントロールバッファへ設定★
                    ' [　機能　] : RecordCountの番号でバッファに記録されている内容を書き込む
                    ' --------------------------------------------------
                    If ClsRef_TableInfo Is Nothing Then Exit Sub

                    ' 日付コントロールクラス
                    Dim ClsDate As New NSDDate
                    Dim IntCnt As Integer
                    Dim Txt_Field As NSDSystemTableWrite.NSD_PG_TableFieldInfo
                    Dim StrVal_FieldName As String
                    Dim IntCnt2 As Integer

                    ' The loop visits indexes 0 through intCtrlCnt inclusive.
                    For IntCnt = 0 To intCtrlCnt

                        ' フィールドクラス初期化
                        Txt_Field = Nothing
                        ' I/Oファイルと同じ名前のフィールド名を取得するため
                        ' フィールド名取得
                        StrVal_FieldName = Cls_SystemTableWrite.GetTableFieldName(IntCls_MainTableNo, IntCnt, Txt_Field, -1)

                        ' An index that yields no field name is skipped entirely, and its control
                        ' keeps its current content.
                        If String.IsNullOrEmpty(StrVal_FieldName) = False Then

                            ' The special input style is a bit flag tested with And; any nonzero
                            ' result means the field holds a use-kind value shown in the text
                            ' box's combo box instead of text.
                            If (Txt_Field.Int_Specially_InputStyle And NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue) <> 0 Then
                                ' データがコンボボックス用複数選択情報なら

                                ' コントロール設定
                                With Cls_CtrlInfo.Cls_TextBox(IntCnt).SetComboBox
                                    ' This is a linear search: the first item whose Int_UseKind
                                    ' equals the record field is selected. If nothing matches, the
                                    ' previous selection is left in place.
                                    For IntCnt2 = 0 To .Items.Count - 1
                                        ' 条件分岐 : ファイル値と同じ値なら、そのインデックス値を設定
                                        If CType(.Items(IntCnt2), NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo).Int_UseKind = _
                                                ClsRef_TableInfo.GetType.GetField(StrVal_FieldName).GetValue(ClsRef_TableInfo) Then
                                            .SelectedIndex = IntCnt2
                                            ' ループ離脱
                                            Exit For
                                        End If
                                    Next IntCnt2
                                End With

                            Else

                                ' GetField looks the name up on the record's runtime type; it
                                ' returns Nothing when no public field of that name exists, and
                                ' that field is then skipped.
                                Dim InfoField As System.Reflection.FieldInfo
                                InfoField = ClsRef_TableInfo.GetType.GetField(StrVal_FieldName)

                                If InfoField IsNot Nothing Then
                                    Select Case Txt_Field.Txt_InputString

                                        Case NSDTextBox.INPUT_STRING.DateNo

                                            ' 書き込み→コントロールなら
                                            Dim Dt_Value As Date = CType(InfoField.GetValue(ClsRef_TableInfo), Date)

                                            ' Date.MinValue is how an empty date is stored, so it
                                            ' is shown as a blank box and not as the minimum date.
                                            If Dt_Value = Date.MinValue Then
                                                ' 出荷日データに日付なしの状態を吐き出すときは、文字列で空を設定します。
                                                Cls_CtrlInfo.Cls_TextBox(IntCnt).SetTextBox.Text = Nothing
                                            Else
                                                ' コントロールはYYYY/MM/DDしか入らないので
                                                Cls_CtrlInfo.Cls_TextBox(IntCnt).SetTextBox.Text = _
                                                    ClsDate.DateFormat(Dt_Value, "yyyy/MM/dd")
                                            End If

                                        ' Any non-date value is assigned as is and is converted to
                                        ' text implicitly by Visual Basic's late binding.
                                        Case Else
                                            ' そのまま格納
                                            Cls_CtrlInfo.Cls_TextBox(IntCnt).SetTextBox.Text = _
                                                    InfoField.GetValue(ClsRef_TableInfo)

                                    End Select
                                End If

                            End If

                        End If

                    Next IntCnt
                    ' With every control filled, the current texts become the baseline for
                    ' detecting edits.
                    ClsDate = Nothing

                    ' フォーカス固定型コントロールへの書き込みが終わったら、
                    ' すべてのコントロールで入力しなおされたかを判断するために、
                    ' 纏め書きボタンは押せない状態とする
                    Call SetTextBoxChangeBeforeValue()

                ' The reverse of BufferToCtrl: each control's content is written back into the
                ' record field of the same name.
                Case NSDClass.NSD_PG_SetCtrlBuffStyle.CtrlToBuffer

                    ' --------------------------------------------------
                    ' [　機能　] : ★コントロールバッファへ設定★
                    ' [　機能　] : RecordCountの番号でバッファに記録されている内容を書き込む
                    ' --------------------------------------------------
                    '  コントロールの種類に応じ、読み取り処理を切り替える
                    Dim ClsDate As New NSDDate
                    Dim IntCnt As Integer
                    Dim Txt_Field As NSDSystemTableWrite.NSD_PG_TableFieldInfo
                    Dim StrVal_FieldName As String

                    For IntCnt = 0 To intCtrlCnt

                        ' フィールドクラス初期化
                        Txt_Field = Nothing
                        ' I/Oファイルと同じ名前のフィールド名を取得するため
                        ' フィールド名取得
                        StrVal_FieldName = Cls_SystemTableWrite.GetTableFieldName(IntCls_MainTableNo, IntCnt, Txt_Field, -1)

                        If String.IsNullOrEmpty(StrVal_FieldName) = False Then

                            ' The selected combo item's Int_UseKind is written directly, so the
                            ' field receives the numeric use kind rather than the display text.
                            If (Txt_Field.Int_Specially_InputStyle And NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue) <> 0 Then
                                ' データがコンボボックス用複数選択情報なら
                                ClsRef_TableInfo.GetType.GetField(StrVal_FieldName).SetValue( _
                                    ClsRef_TableInfo, _
                                    CType(Cls_CtrlInfo.Cls_TextBox(IntCnt).SetComboBox.SelectedItem, NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo).Int_UseKind)
                            Else

                                Dim InfoField As System.Reflection.FieldInfo = ClsRef_TableInfo.GetType.GetField(StrVal_FieldName)

                                If InfoField IsNot Nothing Then
                                    Select Case Txt_Field.Txt_InputString

                                        Case NSDTextBox.INPUT_STRING.DateNo

                                            ' An empty date box writes Nothing, which leaves a
                                            ' Date field at its default Date.MinValue;
                                            ' BufferToCtrl turns that value back into a blank box,
                                            ' so empty dates survive a save-and-reload.
                                            If String.IsNullOrEmpty(Cls_CtrlInfo.Cls_TextBox(IntCnt).SetTextBox.Text) Then
                                                ' 日付項目が何もない状態なら必ずフィールドには空を格納する。
                                                ' （DatePickerでは制限を掛けると日付クリアが出来なくなるから）
                                                InfoField.SetValue(ClsRef_TableInfo, Nothing)
                                            Else
                                                ' データエリアは日付型なので解析が必要
                                                InfoField.SetValue( _
                                                        ClsRef_TableInfo, _
                                                        ClsDate.DateFormat(Cls_CtrlInfo.Cls_TextBox(IntCnt).SetTextBox.Text, "yyyy/MM/dd"))
                                            End If

                                        ' Non-date text is stored as a plain string, so these
                                        ' fields must be able to accept a String.
                                        Case Else
                                            ' 一般文字列はそのまま格納
                                            InfoField.SetValue(ClsRef_TableInfo, Cls_CtrlInfo.Cls_TextBox(IntCnt).SetTextBox.Text)

                                    End Select
                                End If

                            End If
                        End If

                    Next IntCnt
                    ClsDate = Nothing

                ' The two If blocks are independent, so ClearBufferCtrl runs both: the record is
                ' reset first and then the controls.
                Case Else

                    If (IntVal_Style = NSDClass.NSD_PG_SetCtrlBuffStyle.ClearBuffer) OrElse _
                           (IntVal_Style = NSDClass.NSD_PG_SetCtrlBuffStyle.ClearBufferCtrl) Then
                        ' バッファデータの初期化
                        Dim IntCnt As Integer
                        Dim Txt_Field As NSDSystemTableWrite.NSD_PG_TableFieldInfo
                        Dim StrVal_FieldName As String

                        For IntCnt = 0 To intCtrlCnt

                            ' フィールドクラス初期化
                            Txt_Field = Nothing
                            ' I/Oファイルと同じ名前のフィールド名を取得するため
                            ' フィールド名取得
                            StrVal_FieldName = Cls_SystemTableWrite.GetTableFieldName(IntCls_MainTableNo, IntCnt, Txt_Field, -1)

                            If String.IsNullOrEmpty(StrVal_FieldName) = False Then

                                ' Combo fields reset to USE_OK, matching the first combo item, and
                                ' every other field gets Nothing, which is the default for value
                                ' types.
                                If (Txt_Field.Int_Specially_InputStyle And NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue) <> 0 Then
                                    ' データがコンボボックス用複数選択情報なら
                                    ClsRef_TableInfo.GetType.GetField(StrVal_FieldName). _
                                            SetValue(ClsRef_TableInfo, NSDDataFile.NSD_DATA_USE_KIND.USE_OK)
                                Else
                                    ClsRef_TableInfo.GetType.GetField(StrVal_FieldName). _
                                            SetValue(ClsRef_TableInfo, Nothing)
                                End If

                            End If

                        Next IntCnt
                    End If

                    ' Controls are reset to each field's initial value from the table settings for
                    ' the current table and data style, not just emptied.
                    If (IntVal_Style = NSDClass.NSD_PG_SetCtrlBuffStyle.ClearCtrl) OrElse _
                           (IntVal_Style = NSDClass.NSD_PG_SetCtrlBuffStyle.ClearBufferCtrl) Then

                        ' 処理モード : クリアコントロール(ClearCtrl) もしくは クリアデータバッファ＆コントロール(ClearBufferCtrl)
                        ' クリアコントロール
                        ' コントロールのクリア 
                        Dim Txt_Field As NSDSystemTableWrite.NSD_PG_TableFieldInfo
                        Dim StrVal_FieldName As String
                        Dim intCnt As Integer
                        Dim IntVal_DefID As Integer
                        For intCnt = 0 To intCtrlCnt

                            ' フィールドクラス初期化
                            Txt_Field = Nothing
                            ' I/Oファイルと同じ名前のフィールド名を取得するため
                            ' フィールド名取得
                            StrVal_FieldName = Cls_SystemTableWrite.GetTableFieldName(IntCls_MainTableNo, intCnt, Txt_Field, -1)

                            If String.IsNullOrEmpty(StrVal_FieldName) = False Then

                                If (Txt_Field.Int_Specially_InputStyle And NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue) <> 0 Then

                                    ' データがコンボボックス用複数選択情報なら
                                    With Cls_CtrlInfo.Cls_TextBox(intCnt).SetComboBox
                                        ' The selection is cleared first, so the box is never left
                                        ' on an old record's choice before the new index is set.
                                        .SelectedIndex = -1

                                        ' 初期値により決定される選択項目のインデックスを求める
                                        IntVal_DefID = 0
                                        ' A numeric initial value is read as an item index and
                                        ' anything else falls back to 0. With 3 items, "2" selects
                                        ' index 2, "5" and "-1" are out of range and become 0, and
                                        ' "abc" stays 0.
                                        If IsNumeric(Cls_SystemTableWrite( _
                                                        IntCls_MainTableNo, _
                                                        IntCls_DataStyleNo) _
                                                        .Items(intCnt).Str_InitValue) Then

                                            IntVal_DefID = Convert.ToInt32(Cls_SystemTableWrite( _
                                                                        IntCls_MainTableNo, _
                                                                        IntCls_DataStyleNo) _
                                                                        .Items(intCnt).Str_InitValue)
                                            ' インデックス番号が範囲値を超えている場合
                                            If .Items.Count - 1 < IntVal_DefID OrElse IntVal_DefID < 0 Then
                                                IntVal_DefID = 0
                                            End If

                                        End If

                                        .SelectedIndex = IntVal_DefID

                                    End With

                                Else

                                    ' Plain text boxes receive the initial value string unchanged.
                                    Cls_CtrlInfo.Cls_TextBox(intCnt).SetTextBox.Text = _
                                                Cls_SystemTableWrite(IntCls_MainTableNo, IntCls_DataStyleNo) _
                                                .Items(intCnt).Str_InitValue

                                End If

                            End If

                        Next intCnt

                    End If

            End Select

        Catch ex As Exception

        End Try
    End Sub

    '''******************************************************************************
    ''' <summary>
    ''' [　機能　] : 文字列入力コントロールの変更前の値を取得
    ''' </summary>
    '''******************************************************************************
    Private Sub SetTextBoxChangeBeforeValue()
        ' Records every text box's current text as its before-value in SetInputCheckObject, so
        ' later edits can be detected by comparing against it.
        Try
            If Cls_CtrlInfo IsNot Nothing AndAlso Cls_CtrlInfo.Cls_TextBox IsNot Nothing Then
                Dim intCnt As Integer
                ' TextBox
                For intCnt = 0 To Cls_CtrlInfo.Cls_TextBox.Length - 1
                    ' Every slot in Cls_TextBox is visited, so every entry must be non-Nothing.
                    With Cls_CtrlInfo.Cls_TextBox(intCnt)
                        ' 初期化する
                        .SetInputCheckObject = Nothing

                        ' テキストボックスに入っている文字列を常に変更前の値として格納しておく
                        .SetInputCheckObject = .SetTextBox.Text.Clone
                    End With
                Next intCnt
            End If

            ' The write button is disabled whether or not any before-values were recorded, so it
            ' must be enabled again elsewhere once input has been entered again.
            Call SetEnabled_WriteButton(False)

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " ディスプレイ関連 "

    '''********************************************************************************
    ''' <summary>
    ''' [　機能　] : データの最大数を表示
    ''' </summary>
    ''' <param name="Int64_Count">データ数</param>
    '''********************************************************************************
    Private Sub SetLbl_MaxDataCount(ByVal Int64_Count As Long)
        ' Both the spinner limit and the label come from the same count. For example, 1234 sets
        ' Maximum to 1234 and shows "/1,234", because "#,0" adds group separators.
        Try
            ' 指定データ目ボックスのレンジを調整
            NUD_DispData.Maximum = Int64_Count
            Lbl_MaxDataCount.Text = "/" & Int64_Count.ToString("#,0")

        Catch ex As Exception

        End Try
    End Sub


    '''********************************************************************************
    ''' <summary>
    ''' [　機能　] : 納品書書き込みに必要なデータの取得処理を行う
    '''               （新品書き込み件数）
    ''' </summary>
    '''********************************************************************************
    Private Sub SetLbl_WriteMaxDataCount()

        ' The label shows the record count for the current file, with USE_UNKNOWN passed as the
        ' kind filter. For example, 56 gives "登録数(56件)".
        Try

            Lbl_WriteCount.Text = "登録数(" & Mdl_Common.ClsPub_DataFile.GetDataCount(Cls_FileInfo, _
                                        NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN).ToString("#,0") & "件)"

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " 編集区分ラベル表示関連 "

    '''********************************************************************************
    ''' <summary>
    ''' [　機能　] : 現在の編集モードを示す文字を表示する
    ''' </summary>
    '''********************************************************************************
    Private Sub SetLbl_EditKind()
        ' IntCls64_ReadDataID equal to 0 means no stored record is loaded, so the form is in new
        ' mode; any other value means an existing record is being edited.
        Try

            Dim TB As NSDTextBox = Nothing

            ' The key text box at IntCls_TextIndex_NoInput is changed only if it exists; the label
            ' and menu still update when it is missing.
            If Cls_CtrlInfo IsNot Nothing AndAlso Cls_CtrlInfo.Cls_TextBox(IntCls_TextIndex_NoInput) IsNot Nothing Then
                TB = Cls_CtrlInfo.Cls_TextBox(IntCls_TextIndex_NoInput)
            End If

            If IntCls64_ReadDataID = 0 Then
                ' 新規モードの時
                Lbl_EditKind.ForeColor = Color.Red
                Lbl_EditKind.Text = "新規"

                ' The number-change menu item is enabled only while an existing record is open.
                TSMI_ChangeNo.Enabled = False

                If TB IsNot Nothing Then
                    ' The key number can be typed only for a new record; once a record is being
                    ' edited it is read-only.
                    TB.SetTextBox.ReadOnly = False

                End If
            Else
                ' 編集モードの時
                Lbl_EditKind.ForeColor = Color.Blue
                Lbl_EditKind.Text = "編集"

                TSMI_ChangeNo.Enabled = True

                If TB IsNot Nothing Then
                    TB.SetTextBox.ReadOnly = True
                End If

            End If

            ' Colors are applied again because ReadOnly may have just changed; the focus color is
            ' used only when this box is the active control.
            If TB IsNot Nothing Then
                If Me.ActiveControl Is Nothing Then
                    TB.ChangeColor(False)
                Else
                    TB.ChangeColor(Me.ActiveControl.Equals(TB.SetTextBox))
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " ボタン関連 "

    '''********************************************************************************
    ''' <summary>
    ''' [　機能　] : 書込ボタン処理
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">付加情報</param>
    '''********************************************************************************
    Private Sub Btn_Write_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Write.Click
        ' The button only calls WriteData, so the write logic is the same wherever else WriteData
        ' is called.
        Try
            Call WriteData()
        Catch ex As Exception
            ' 何もしない
        End Try
    End Sub

#End Region

#Region " テキストボックスキー操作 "

    ''' <summary>
    ''' e.KeyData includes modifier keys, so a configured key combination must match exactly. Each
    ''' action runs only if its button is enabled, so the keyboard follows the same rules as the
    ''' buttons.
    ''' </summary>
    Private Sub Txt_SearchTextBox_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        Try
            Select Case e.KeyData()
                Case Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList
                    ' HELPリスト呼出
                    If Btn_HelpList.Enabled = True Then Call Btn_HelpList_Click_Sub()
                Case Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_FirstData
                    ' 先頭レコードに移動
                    If Btn_FirstData.Enabled = True Then Call Btn_FirstData_Click_Sub()
                Case Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_BeforeData
                    ' 一件前レコードへ
                    If Btn_BeforeData.Enabled = True Then Call Btn_BeforeData_Click_Sub()
                Case Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_AfterData
                    ' 一件先レコードへ
                    If Btn_NextData.Enabled = True Then Call Btn_NextData_Click_Sub() : e.IsInputKey = False
                Case Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_LastData
                    ' 最終レコードへ
                    If Btn_LastData.Enabled = True Then Call Btn_LastData_Click_Sub()
            End Select

        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class

' Handles the form's window events and writes its one data record. Moving or resizing repaints the
' form, and painting redraws the menu underline. Function keys are caught in ProcessCmdKey and
' routed to SFrm_Main_KeyDown_Sub, which calls PgEnd, ClearData or WriteData. Closing asks for
' confirmation, then saves settings, detaches the event handlers and disposes the helper objects.
' BlnCls_CallDenpyouInput decides whether settings are saved and whether Pg_End_Dispose runs.
' WriteData checks for changes and required fields before passing a filled record buffer to
' ClsPub_DataFile.
Imports WaitAnime.WaitAnimationClass
Imports NSDCalendar.CalendarClass

Partial Public Class SFrm_PBMain
    Inherits System.Windows.Forms.Form

#Region " フォーム関連 "

    ''' <summary>
    ''' フォーム移動（共通処理）
    ''' </summary>
    Private Sub SFrm_Main_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        Try
            ' Repainting after a move raises Paint again, so the menu underline is redrawn at the
            ' new position; any error is ignored.
            Me.Refresh()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' フォーム移動（共通処理）
    ''' </summary>
    Private Sub SFrm_Main_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Try
            ' Same repaint as on Move, so the underline is correct once the user finishes
            ' resizing.
            Me.Refresh()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' フォームペイント（共通処理）
    ''' </summary>
    Private Sub SFrm_Main_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        Try
            ' Draws the underline for MenuStrip1 with the Graphics of this paint event; exceptions
            ' are swallowed so a drawing error never stops painting.
            Call PaintMenuUnderLine(MenuStrip1, e)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' フォームクローズイベント（共通処理）
    ''' </summary>
    Private Sub SFrm_Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The flag is True only while this handler runs, because the Finally block resets it
            ' on every exit, including the Return and Exit Sub paths below.
            BlnCls_Form1_FormClosing = True

            ' When BlnCls_CallDenpyouInput is set, no confirmation is shown and the close goes
            ' ahead.
            If BlnCls_CallDenpyouInput = True Then Return
            If ClsPub_PgInfo.Cls_SystemInfo.Bln_PgEndMsg = True Then
                '終了時にメッセージを表示する
                If BlnCls_Restart = False Then
                    ' Asks only when Bln_PgEndMsg is on and no restart is under way; answering No
                    ' sets e.Cancel so the form stays open, and Button1 makes Yes the default.
                    If NSDMsgBox("プログラムを終了します。" & vbCrLf &
                           "よろしいですか？", MessageBoxButtons.YesNo, , MessageBoxIcon.Question,
                           MessageBoxDefaultButton.Button1) = DialogResult.No Then e.Cancel = True : Exit Sub
                End If
            End If

        Catch ex As Exception

        Finally
            BlnCls_Form1_FormClosing = False
        End Try

    End Sub

    ''' <summary>
    ''' フォームクローズイベント（全てのフォームが破棄された後に発生）
    ''' </summary>
    Private Sub SFrm_Main_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Dim IntCls_LoopCount As Integer
        Dim IntCls_LoopCount2 As Integer
        Dim IntCls_LoopCount3 As Integer
        Dim TypCls_FromModelessInfo As NSD_PG_CtrlInfo.NSD_PG_OtherFormRunInfo

        Try
            '後処理
            If Cls_LastInputTextBox Is Nothing = False Then
                ' Drops the reference to the last text box that had input, so it is not held after
                ' the form closes.
                Cls_LastInputTextBox = Nothing
            End If

            '検索キーの情報をプログラム情報に反映（使用中の検索キーに斜線を引かない場合は処理無し）
            If Cmb_SearchKeyName.Items.Count <> 0 Then
                ' Stores the chosen search key index under the main table number, where
                ' WriteProgramIni can pick it up. SelectedIndex is -1 if nothing is selected.
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Help_SearchKeyNo(IntCls_MainTableNo) = Cmb_SearchKeyName.SelectedIndex
            End If

            '画面情報（プログラム情報）を書き込む
            If BlnCls_CallDenpyouInput = False Then
                ' Settings are written only when the form is not called from slip input and saving
                ' has not been turned off.
                If BlnCls_WriteProgramIni_NotSave = False Then
                    Call WriteProgramIni(ClsPub_PgInfo, Nothing, Nothing, True)
                End If
            End If

            'HELP情報の書き込み
            Call SetHelpList(False)

            '他フォームの表示情報を書き込む
            Call SetOtherFormInfo(False)

            'HELPへ移動するときのコンボボックスの一覧
            If Cls_HelpComboBoxList Is Nothing = False Then
                ' Clears each entry's nested search-data reference before dropping the entry
                ' itself; Nothing entries are skipped.
                For IntCls_LoopCount = 0 To Cls_HelpComboBoxList.Length - 1
                    If Cls_HelpComboBoxList(IntCls_LoopCount) Is Nothing = False Then
                        Cls_HelpComboBoxList(IntCls_LoopCount).Cls_SearchDataNameInfo = Nothing
                        Cls_HelpComboBoxList(IntCls_LoopCount) = Nothing
                    End If
                Next
                Cls_HelpComboBoxList = Nothing
            End If

            '検索バー入力クラス
            If Cls_SearchTextBox Is Nothing = False Then
                For IntCls_LoopCount2 = 0 To Cls_SearchTextBox.Length - 1
                    ' Each handler is removed before Dispose, so the disposed search boxes no
                    ' longer hold delegates that point back to this form.
                    RemoveHandler Cls_SearchTextBox(IntCls_LoopCount2).SetTextBox.KeyDown, AddressOf Txt_SearchTextBox_KeyDown
                    RemoveHandler Cls_SearchTextBox(IntCls_LoopCount2).SetTextBox.PreviewKeyDown, AddressOf Txt_SearchTextBox_PreviewKeyDown
                    RemoveHandler Cls_SearchTextBox(IntCls_LoopCount2).Event_TextGotFocus, AddressOf TextBox_GotFocus
                    RemoveHandler Cls_SearchTextBox(IntCls_LoopCount2).Event_TextLostFocus, AddressOf TextBox_LostFocus

                    Cls_SearchTextBox(IntCls_LoopCount2).Dispose()
                    Cls_SearchTextBox(IntCls_LoopCount2) = Nothing
                Next
                Cls_SearchTextBox = Nothing
            End If

            'コントロール破棄
            If Cls_CtrlInfo Is Nothing = False Then
                If Cls_CtrlInfo.Cls_CtrlMoveInfo Is Nothing = False Then
                    RemoveHandler Cls_CtrlInfo.Cls_CtrlMoveInfo.Event_GetAfterMoveCount, AddressOf GetAfterMoveCountEventHandler
                End If

                If Cls_CtrlInfo.Cls_TextBox Is Nothing = False Then
                    ' For each text box wrapper, handlers are removed only for the parts it
                    ' actually has: text box, button and other-form object.
                    For IntCls_LoopCount3 = 0 To Cls_CtrlInfo.Cls_TextBox.Length - 1
                        If Cls_CtrlInfo.Cls_TextBox(IntCls_LoopCount3).SetTextBox Is Nothing = False Then
                            RemoveHandler Cls_CtrlInfo.Cls_TextBox(IntCls_LoopCount3).Event_TextGotFocus, AddressOf TextBox_GotFocus
                            RemoveHandler Cls_CtrlInfo.Cls_TextBox(IntCls_LoopCount3).SetTextBox.KeyDown, AddressOf TextBox_KeyDown
                            RemoveHandler Cls_CtrlInfo.Cls_TextBox(IntCls_LoopCount3).Event_TextPreviewKeyDown, AddressOf TextPreviewKeyDown
                            ' TextPreviewKeyDown and TextBox_PreviewKeyDown are both hooked to the
                            ' same event, so both must be removed.
                            RemoveHandler Cls_CtrlInfo.Cls_TextBox(IntCls_LoopCount3).Event_TextPreviewKeyDown, AddressOf TextBox_PreviewKeyDown
                            RemoveHandler Cls_CtrlInfo.Cls_TextBox(IntCls_LoopCount3).Event_TextLostFocus, AddressOf TextBox_LostFocus
                        End If

                        If Cls_CtrlInfo.Cls_TextBox(IntCls_LoopCount3).SetButton Is Nothing = False Then
                            RemoveHandler Cls_CtrlInfo.Cls_TextBox(IntCls_LoopCount3).Event_ButtonGotFocus, AddressOf Button_GotFocus
                            RemoveHandler Cls_CtrlInfo.Cls_TextBox(IntCls_LoopCount3).Event_ButtonLostFocus, AddressOf Button_LostFocus
                        End If

                        If Cls_CtrlInfo.Cls_TextBox(IntCls_LoopCount3).SetOtherFormObject Is Nothing = False Then
                            ' The other-form object is held in a typed local so its button's Click
                            ' handler can be detached.
                            TypCls_FromModelessInfo = Cls_CtrlInfo.Cls_TextBox(IntCls_LoopCount3).SetOtherFormObject
                            RemoveHandler TypCls_FromModelessInfo.Cls_Button.Click, AddressOf FromShow_Button_Click
                        End If
                    Next
                End If
                ' Disposed only after all handlers above are detached, then the reference is
                ' cleared.
                Cls_CtrlInfo.Dispose()
                Cls_CtrlInfo = Nothing
            End If

            If Cls_SystemTableWrite Is Nothing = False Then
                Cls_SystemTableWrite.Dispose()
                Cls_SystemTableWrite = Nothing
            End If

            '伝票入力に呼び出されていない場合、プログラムの開放処理を行う
            If BlnCls_CallDenpyouInput = False Then
                ' The program-wide release is skipped when BlnCls_CallDenpyouInput is set.
                Call Pg_End_Dispose()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' ファンクションキー処理
    ''' </summary>
    Private Sub SFrm_Main_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Only e.KeyCode is passed, so Shift, Ctrl and Alt are dropped before the key is
            ' compared with the configured keys.
            Call SFrm_Main_KeyDown_Sub(e.KeyCode)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' ファンクションキー処理（処理本体）
    ''' </summary>
    Private Sub SFrm_Main_KeyDown_Sub(ByVal IntVal_Keys As Keys)
        Dim BlnLocal_LoopOk As Boolean

        Try
            Select Case IntVal_Keys
                ' Cases compare against configured key values, and the first match wins. If two
                ' settings hold the same key, only the earlier case runs.
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_END 'プログラム終了
                    '最終データか検索コンボボックスを選択中の場合は処理無し
                    BlnLocal_LoopOk = False
                    ' While either combo box's drop-down list is open, the end key is ignored so
                    ' it cannot close the program during a selection.
                    If Cmb_SearchKeyName.DroppedDown = True Or Cmb_UseKind.DroppedDown = True Then BlnLocal_LoopOk = True
                    If BlnLocal_LoopOk = True Then Exit Sub

                    'プログラム終了処理
                    PgEnd()
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_NEWData '新規データ作成
                    '新規データ作成処理
                    Call ClearData(True)
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_Write   '書込み
                    '登録ボタンが押せる場合、処理実行
                    If Btn_Write.Enabled = True Then
                        '書き込み処理
                        Call WriteData()
                    End If
            End Select

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs before the focused control sees the key. keyData includes modifier bits, so a key held
    ''' with Shift only matches if the configured value also has that bit.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Select Case keyData
            Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList,
                   ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_Write, ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_Print,
                   ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_NEWData,
                   ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_Delete, ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_LookFolder, ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_BeforeData,
                   ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_AfterData, ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_INSERT, ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_END,
                   ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_FirstData, ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_LastData
                ' Returning True consumes the key, so the focused control and the form's KeyDown
                ' do not handle it a second time.
                Call SFrm_Main_KeyDown_Sub(keyData)
                Return True
            Case Else
                ' Any key not listed goes through normal WinForms processing.
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
    End Function

#End Region

    ''' <summary>
    ''' データの書き込み
    ''' </summary>
    Private Sub WriteData()
        Dim nLoopCount As Integer
        Dim IntLocal_MaxCount As Integer
        Dim TypLocal_TableItemInputInfo As NSDSystemTableWrite.NSDTableItemInputInfo_Entry
        Dim IntLocal_LoopCount As Integer
        Dim TypLocal_Pb As NSDSystemTable.NSDTbl_PBInfo
        Dim BlnLocal_LoopOk As Boolean

        Try
            '値に変更があったか判断
            Dim ChangeFlg As Boolean = False

            ' Scans the text boxes and stops at the first one that shows a change, setting
            ' ChangeFlg.
            For nLoopCount = 0 To Cls_CtrlInfo.Cls_TextBox.Length - 1
                With Cls_CtrlInfo.Cls_TextBox(nLoopCount)
                    ' With no stored initial value, any non-empty text counts as a change. With
                    ' one, its ToString is compared to the current text, so a stored 100 and text
                    ' "100" is no change, while "101" is a change.
                    If .SetInputCheckObject Is Nothing Then
                        'チェック対象なし
                        If Cls_CtrlInfo.Cls_TextBox(nLoopCount).SetTextBox.Text Is Nothing Then
                            'なし
                        ElseIf String.IsNullOrEmpty(Cls_CtrlInfo.Cls_TextBox(nLoopCount).SetTextBox.Text) = True Then
                            'なし
                        Else
                            '入力データあり
                            ChangeFlg = True
                            Exit For
                        End If
                    Else
                        If .SetInputCheckObject.ToString <> Cls_CtrlInfo.Cls_TextBox(nLoopCount).SetTextBox.Text Then
                            'データ変更あり
                            ChangeFlg = True
                            Exit For
                        End If
                    End If
                End With
            Next

            '入力された値を変数に格納する
            If ChangeFlg = True Then
                ' If SetWriteInputText returns False, the write stops with no further message from
                ' this method.
                If SetWriteInputText() = False Then
                    Exit Sub
                End If
            End If

            '変更チェック
            If ChangeFlg = True Then
                '初期表示データから値を変更しているかを判断
                '必須入力チェック
                '未入力チェック（主テーブル）

                'データの項目数を取得
                IntLocal_MaxCount = Cls_SystemTableWrite.GetTableFieldMaxCount(IntCls_MainTableNo, IntCls_DataStyleNo,
                                     NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_All)
                'LOOP
                For IntLocal_LoopCount = 0 To IntLocal_MaxCount
                    ' The loop runs 0 To IntLocal_MaxCount inclusive, so it visits MaxCount+1
                    ' items. The same index reads the table item and Cls_CtrlInfo.Cls_TextBox,
                    ' which ties field order to text box order.
                    TypLocal_TableItemInputInfo = Cls_SystemTableWrite.Item(IntCls_MainTableNo, IntCls_DataStyleNo).Items(IntLocal_LoopCount)
                    Select Case TypLocal_TableItemInputInfo.Int_NecessaryInput
                        'ON .必須項目し、 FixON .必須項目（変更不可）
                        Case NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_ON, NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_FixON
                            ' A non-zero result of the And test marks the field as combo-box
                            ' style, which is checked by SelectedIndex = -1; any other field needs
                            ' non-empty text. The first missing field shows a message, gets focus
                            ' and ends the write.
                            If (TypLocal_TableItemInputInfo.Int_Specially_InputStyle And
                                NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue) <> 0 Then
                                'コンボボックスの場合
                                If Cls_CtrlInfo.Cls_TextBox(IntLocal_LoopCount).SetComboBox.SelectedIndex = -1 Then
                                    '選択されていない
                                    Call NSDMsgBox("「" & TypLocal_TableItemInputInfo.Str_Name & "」を選択してください。", MessageBoxButtons.OK, ,
                                    MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                                    Cls_CtrlInfo.Cls_TextBox(IntLocal_LoopCount).SetComboBox.Focus()
                                    Exit Sub
                                End If
                            Else
                                If String.IsNullOrEmpty(Cls_CtrlInfo.Cls_TextBox(IntLocal_LoopCount).SetTextBox.Text) = True Then
                                    '何も入力されていない（NULL）クエリを渡す
                                    Call NSDMsgBox("「" & TypLocal_TableItemInputInfo.Str_Name & "」を入力してください。", MessageBoxButtons.OK, ,
                                    MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                                    Cls_CtrlInfo.Cls_TextBox(IntLocal_LoopCount).SetTextBox.Focus()
                                    Exit Sub
                                End If
                            End If
                    End Select
                Next
            End If

            ' Reached when nothing was entered or changed; the write button is disabled until
            ' input enables it again.
            If ChangeFlg = False Then
                Call NSDMsgBox("入力データが無いか、データの変更が行われていません。", MessageBoxButtons.OK, ,
                    MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Call SetEnabled_WriteButton(False)
                Exit Sub
            End If

            '書込み前に処理の確認メッセージを表示するなら書込み前にメッセージを表示する
            If ClsPub_PgInfo.Cls_SystemInfo.Bln_BeforeWriteMsg = True Then
                ' When Bln_BeforeWriteMsg is on, answering No leaves without writing anything.
                If NSDMsgBox("登録します。" & vbCrLf &
                        "よろしいですか？", MessageBoxButtons.YesNo, ,
                        MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then
                    Exit Sub
                End If
            End If

            '書込む データを現在の入力項目からデータ更新情報（構造体へ転送）
            TypLocal_Pb = New NSDSystemTable.NSDTbl_PBInfo
            ' Copies the values in the controls into the new record buffer through
            ' SetCtrlToDataBuffer.
            Call SetCtrlToDataBuffer(NSDClass.NSD_PG_SetCtrlBuffStyle.CtrlToBuffer, TypLocal_Pb)

            ' The success flag is set and ErrNo is reset before the write, so any error code read
            ' afterwards comes from this call.
            ClsPub_DataFile.NOTSET_ERR_SUCCESS = True
            ClsPub_DataFile.ErrNo = NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_SUCCESS
            ' Passes the change count and the ID of the record that was read. A mismatch shows up
            ' as ERR_CHANGE_DATA, meaning another client changed the record first.
            If ClsPub_DataFile.Write_DataFile(TypLocal_Pb, Int32Cls_ChangeCount, ClsPub_Table.IntPub_TableFileNo(2), IntCls64_ReadDataID) = True Then
                '成功の場合
                Call NSDMsgBox("登録しました。", MessageBoxButtons.OK, ,
                        MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                '書き込み後に表示するデータは何もしない
                If ClsPub_PgInfo.Cls_SystemInfo.Bln_WriteAfterNewData = True Then
                    '書き込み後に表示するデータ

                    '検索キー変更無し
                    '検索コンボボックスが存在しない場合
                    BlnLocal_LoopOk = False                     'True:処理実行 False:処理無し
                    ' After a successful write with Bln_WriteAfterNewData on, the form is reset
                    ' only when there is no search key list or just one key; with two or more keys
                    ' nothing is reset here.
                    If Cls_SearchKeyList Is Nothing = True Then
                        BlnLocal_LoopOk = True
                    Else
                        'キー一覧が存在する場合、検索キー情報が１種類しかない場合は検索キー変更無し
                        If Cls_SearchKeyList.Length <= 1 Then BlnLocal_LoopOk = True
                    End If

                    '検索キー変更無し
                    If BlnLocal_LoopOk = True Then
                        ' The read ID is set to 0 before ClearData, so the form no longer refers
                        ' to the record just written, and focus goes to the first text box.
                        IntCls64_ReadDataID = 0
                        Call ClearData(True)
                        Cls_CtrlInfo.Cls_TextBox(0).SetTextBox.Focus()
                    End If
                Else
                    '登録後表示データは無し(処理中データクリア)
                    Call SetLbl_EditKind()
                End If
            Else
                '失敗の場合
                Select Case ClsPub_DataFile.ErrNo
                    ' Another client changed the record after it was read, so the user must load
                    ' it again before editing.
                    Case NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_CHANGE_DATA
                        Call NSDMsgBox("既に他のクライアントでデータが変更されています。" & vbCrLf &
                                                                 "データの変更を行う前に、再度データを呼び出してください。", MessageBoxButtons.OK, ,
                                                                 MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Case NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_DUPLICATION_DATA
                        ' ErrItemInfo, set by the data file class, names the item whose value
                        ' already exists.
                        Call NSDMsgBox("同一の" & ClsPub_DataFile.ErrItemInfo & "が存在します。", MessageBoxButtons.OK, ,
                                       MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Case Else
                        ' Any other error code gets a generic failure message.
                        Call NSDMsgBox("登録に失敗しました。", MessageBoxButtons.OK, ,
                                       MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                End Select
            End If
            ' Cleared after either outcome, but not if an exception jumps to the Catch block
            ' first.
            ClsPub_DataFile.NOTSET_ERR_SUCCESS = False

            '登録済み件数再取得
            Call SetLbl_WriteMaxDataCount()

        Catch ex As Exception

        End Try
    End Sub

End Class

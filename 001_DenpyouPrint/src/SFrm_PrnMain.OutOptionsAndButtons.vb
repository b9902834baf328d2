' Handles keyboard focus movement, focus highlighting and the print and lookup actions for the
' output-option area of the print form. Up, Down, Enter and Shift+Enter move focus along a chain:
' Cmb_Key, the RB_SelectOut radio buttons, Chk_AutoNoCount, the entry text boxes in
' Cls_CtrlInfo.Cls_TextBox, the RB_PrintStyle and RB_Check groups, and Btn_PrintOut. The
' PreviewKeyDown handlers mark arrow keys as input keys so that the KeyDown handlers receive them.
' Focus handlers recolour the border of the enclosing group box and set status bar text. The print
' button either starts a search or requests a stop through the shared flags BlnCls_Searching and
' BlnCls_SearchStopCheck. The help-list button fills a text box from the record picked in a lookup
' dialog.
Imports System.IO
Imports NSD_SystemTable.SystemTable
Imports NSDData.Data
Imports NSDDataFile.DataFile
Imports NSD_DenpyoDataInfo.DenpyoDataInfo
Imports ReportTable.TSystemTableInfo
Imports NSDTable.Table

Partial Public Class SFrm_PrnMain
    Inherits System.Windows.Forms.Form

    '検索中判定

#Region "KeyDown～KeyPressイベント"

    'KeyDown（テキストボックス）
    Private Sub TextKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try
            ' Only the help-list key from the system key settings is handled. The date-style check
            ' on the first search field matches the one in Btn_HelpList_Click, so for a date
            ' search the key does nothing.
            Select Case e.KeyCode
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList
                    '検索設定されている場合のみ処理する
                    If Cls_SearchInfo.DataStyle(0) <> NSDData.NSD_DATA_STYLE.STYLE_DATETIME Then
                        With CType(sender, NSDTextBox)
                            ' SetButton is Nothing for text boxes that have no lookup button, so a
                            ' click is simulated only when a button exists. The click then runs
                            ' whatever handler is attached to that button.
                            If (.SetButton IsNot Nothing) Then .SetButton.PerformClick()
                        End With
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub

    'テキストボックスのコントロールの枠色を変える
    Private Sub TextBox_BorderColor(ByRef ClsRef_TextBox As NSDTextBox,
                                    ByVal BlnVal_GotFocus As Boolean)
        Dim IntLoopCnt As Integer

        ' Only NSDGroupBox entries in LabelCtrlList are recoloured, and other label controls in
        ' the list are skipped. On focus the border takes the text box's own GotFocus_LabelColor,
        ' and on loss it goes back to white, the same white the other LostFocus handlers here use.
        Try
            With ClsRef_TextBox
                If .LabelCtrlList Is Nothing = False Then
                    For IntLoopCnt = 0 To .LabelCtrlList.Count - 1
                        If TypeOf .LabelCtrlList(IntLoopCnt) Is NSDGroupBox.NSDGroupBox Then
                            With CType(.LabelCtrlList(IntLoopCnt), NSDGroupBox.NSDGroupBox)
                                If BlnVal_GotFocus = True Then
                                    .BorderColor = ClsRef_TextBox.GotFocus_LabelColor
                                Else
                                    .BorderColor = Color.White
                                End If
                                ' Update repaints any invalidated area at once instead of waiting
                                ' for the next paint message, so the new border shows while focus
                                ' is moving.
                                .Update()
                            End With
                        End If
                    Next
                End If
            End With

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "～大行"

    Private Sub P_SelectOut_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles P_SelectOut.Paint
        Try
            ' sender is typed as Object, so Width and Font are resolved late at run time. The
            ' backslash is integer division, so a 41-pixel-wide panel gives a start X of 20. Y
            ' places the mark one and a half text spacings below the bottom of GB_Start.
            Dim Sng_TitlePosX As Single = sender.width \ 2
            Dim Sng_TitlePosY As Single = GB_Start.Top + GB_Start.Height + (IntCls_OneTextVerticalSpace * 1.5)

            ' DirectionVertical makes DrawString lay the "～" out vertically rather than in a
            ' normal horizontal line.
            Using StrFormat As New StringFormat(StringFormatFlags.DirectionVertical)
                Dim StrVal_Title As String = "～"

                'テキストの幅を取得して中心位置を求める
                Dim TitleSize As Size = TextRenderer.MeasureText(e.Graphics, StrVal_Title, sender.Font)
                ' Subtracting half the measured width centres the mark. For example, a start of 20
                ' and a text width of 12 give X = 14.
                Sng_TitlePosX -= (TitleSize.Width / 2)

                'タイトルの色と描画位置指定
                If sender.Enabled = True Then
                    ' The colour follows the panel's Enabled state, which
                    ' RB_SelectOut02_CheckedChanged sets, so the mark turns silver when range
                    ' output is not selected.
                    e.Graphics.DrawString(StrVal_Title, sender.Font, Brushes.Black, Sng_TitlePosX, Sng_TitlePosY, StrFormat)
                Else
                    e.Graphics.DrawString(StrVal_Title, sender.Font, Brushes.Silver, Sng_TitlePosX, Sng_TitlePosY, StrFormat)
                End If

            End Using

        Catch ex As Exception
        End Try
    End Sub

    Private Sub RB_SelectOut01_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles RB_SelectOut01.PreviewKeyDown
        Try
            ' Marking Up as an input key stops the radio button from treating it as group
            ' navigation, so RB_SelectOut01_KeyDown receives it and can send focus to Cmb_Key.
            Select Case e.KeyCode
                Case Keys.Up
                    e.IsInputKey = True
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RB_SelectOut01_KeyDown(sender As Object, e As KeyEventArgs) Handles RB_SelectOut01.KeyDown
        Try
            ' Up and Shift+Enter go back to Cmb_Key. Plain Enter moves forward to the data-kind
            ' text box only when BlnCls_DataKind is set and that box is enabled. Otherwise focus
            ' stays here.
            Select Case e.KeyCode
                Case Keys.Up
                    Cmb_Key.Focus()
                Case Keys.Return
                    If e.Shift = True Then
                        Cmb_Key.Focus()
                    Else
                        If BlnCls_DataKind = True Then
                            If Cls_DataKindTextBox.SetTextBox.Enabled = True Then
                                Cls_DataKindTextBox.SetTextBox.Focus()
                            End If
                        End If
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RB_SelectOut02_KeyDown(sender As Object, e As KeyEventArgs) Handles RB_SelectOut02.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Return
                    '最後のコントロールからEnterの時
                    If e.Shift = True Then
                        Cmb_Key.Focus()
                    Else
                        ' When the checkbox is disabled, the same Enter event is passed on to
                        ' Chk_AutoNoCount_KeyDown_Sub. Because Shift is not pressed on this
                        ' branch, that routine moves focus to the first visible, enabled entry
                        ' text box, exactly as Enter on the checkbox would.
                        If Chk_AutoNoCount.Enabled = True Then
                            Chk_AutoNoCount.Focus()
                        Else
                            Chk_AutoNoCount_KeyDown_Sub(sender, e)
                        End If
                    End If
                Case Else
            End Select

        Catch ex As Exception

        End Try

    End Sub

    Private Sub RB_SelectOut02_CheckedChanged(sender As Object, e As EventArgs) Handles RB_SelectOut02.CheckedChanged
        Try
            ' CheckedChanged fires on both checking and unchecking. The panel and the auto-number
            ' checkbox are therefore enabled only while RB_SelectOut02 is checked, and disabled
            ' again when it is unchecked.
            P_SelectOut.Enabled = CType(sender, RadioButton).Checked
            Chk_AutoNoCount.Enabled = P_SelectOut.Enabled
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "出力形式パターン"

    '---------------------------------------------------------------------------
    '   機能：大中フォーカス取得処理
    '   引数：sender : オブジェクト
    '         e :      イベントハンドラ
    '---------------------------------------------------------------------------
    Private Sub RB_PrintStyle_GotFocus(ByVal sender As Object, ByVal e As EventArgs) _
                    Handles RB_PrintStyle01.GotFocus, RB_PrintStyle02.GotFocus, RB_PrintStyle03.GotFocus
        Try
            'GB_PrintStyleの枠色変更
            GB_PrintStyle.BorderColor = Cls_GotFocus_LabelColor
            ' All three print-style buttons share the GB_PrintStyle highlight. The matching
            ' LostFocus handler below resets the border to white.
            GB_PrintStyle.Update()
        Catch ex As Exception
        End Try
    End Sub

    '---------------------------------------------------------------------------
    '   機能：大中フォーカスロスト処理
    '   引数：sender : オブジェクト
    '         e :      イベントハンドラ
    '---------------------------------------------------------------------------
    Private Sub RB_PrintStyle_LostFocus(ByVal sender As Object, ByVal e As EventArgs) _
                        Handles RB_PrintStyle01.LostFocus, RB_PrintStyle02.LostFocus, RB_PrintStyle03.LostFocus
        Try
            'GB_PrintStyleの枠色変更
            GB_PrintStyle.BorderColor = Color.White
            GB_PrintStyle.Update()
        Catch ex As Exception
        End Try
    End Sub

    '---------------------------------------------------------------------------
    '   機能：大中プレビューキーダウン
    '   引数：sender : オブジェクト
    '         e :      イベントハンドラ
    '---------------------------------------------------------------------------
    Private Sub RB_PrintStyle_PreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs) _
                    Handles RB_PrintStyle01.PreviewKeyDown, RB_PrintStyle02.PreviewKeyDown, RB_PrintStyle03.PreviewKeyDown,
                            RB_Check1.PreviewKeyDown, RB_Check2.PreviewKeyDown
        Try
            ' Up and Down are made input keys for both the print-style and RB_Check buttons, so
            ' the KeyDown handlers move focus instead of the radio group changing its selection.
            ' Right is not marked, so it keeps its default handling.
            Select Case e.KeyCode
                Case Keys.Up
                    e.IsInputKey = True
                Case Keys.Down
                    e.IsInputKey = True
                Case Keys.Right
            End Select
        Catch ex As Exception
        End Try
    End Sub

    '---------------------------------------------------------------------------
    '   機能：大中キーダウン
    '   引数：sender : オブジェクト
    '         e :      イベントハンドラ
    '---------------------------------------------------------------------------
    Private Sub RB_PrintStyle_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
                Handles RB_PrintStyle01.KeyDown, RB_PrintStyle02.KeyDown, RB_PrintStyle03.KeyDown
        '画面項目数分ループする変数
        Dim IntLoopCnt As Integer
        'モード
        Dim IntVal_Mode As Integer

        Try
            '初期化
            IntVal_Mode = 0

            ' Keys are first reduced to a mode: 1 means backward (Up or Shift+Enter), 2 means
            ' forward (Down or Enter), and 0 means any other key, which does nothing.
            With e
                Select Case .KeyCode
                    Case Keys.Up
                        '上矢印キー
                        IntVal_Mode = 1
                    Case Keys.Down
                        '下矢印キー
                        IntVal_Mode = 2
                    Case Keys.Return
                        If e.Shift = True Then
                            IntVal_Mode = 1
                        Else
                            IntVal_Mode = 2
                        End If
                End Select

                ' Backward scans Cls_CtrlInfo.Cls_TextBox from the last index down and focuses the
                ' first box that is both enabled and visible, which is the last usable entry box.
                ' If none qualifies, focus does not move.
                Select Case IntVal_Mode
                    Case 1
                        '前のコントロールへ
                        For IntLoopCnt = Me.Cls_CtrlInfo.Cls_TextBox.Length - 1 To 0 Step -1
                            With Me.Cls_CtrlInfo.Cls_TextBox(IntLoopCnt).SetTextBox
                                'テキストボックスのコントロールが表示かつ使用可能の場合
                                If .Enabled = True AndAlso .Visible = True Then
                                    'テキストボックスにフォーカス設定
                                    Me.Cls_CtrlInfo.Cls_TextBox(IntLoopCnt).SetTextBox.Focus()
                                    Exit Sub
                                End If
                            End With
                        Next IntLoopCnt

                    Case 2
                        ' Forward lands on whichever RB_Check button is currently checked. If
                        ' RB_Check1 is not checked, RB_Check2 gets focus, even when neither is
                        ' checked.
                        If RB_Check1.Checked = True Then
                            RB_Check1.Focus()
                        Else
                            RB_Check2.Focus()
                        End If

                    Case Else
                End Select
            End With
        Catch ex As Exception

        End Try
    End Sub

    '---------------------------------------------------------------------------
    '   機能：区分キーダウン
    '   引数：sender : オブジェクト
    '         e :      イベントハンドラ
    '---------------------------------------------------------------------------
    Private Sub RB_Check_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
                Handles RB_Check1.KeyDown, RB_Check2.KeyDown
        'モード
        Dim IntVal_Mode As Integer

        Try
            '初期化
            IntVal_Mode = 0

            With e
                Select Case e.KeyCode
                    Case Keys.Up
                        IntVal_Mode = 1
                    Case Keys.Down
                        IntVal_Mode = 2
                    Case Keys.Return
                        If e.Shift = True Then
                            IntVal_Mode = 1
                        Else
                            IntVal_Mode = 2
                        End If
                End Select

                ' Backward returns to the checked print-style button, falling back to
                ' RB_PrintStyle03 when neither 01 nor 02 is checked. Forward always goes to
                ' Btn_PrintOut.
                Select Case IntVal_Mode
                    Case 1
                        If RB_PrintStyle01.Checked = True Then
                            RB_PrintStyle01.Focus()
                        ElseIf RB_PrintStyle02.Checked = True Then
                            RB_PrintStyle02.Focus()
                        Else
                            RB_PrintStyle03.Focus()
                        End If
                    Case 2
                        Btn_PrintOut.Focus()
                End Select
            End With
        Catch ex As Exception

        End Try
    End Sub

    '---------------------------------------------------------------------------
    '   機能：区分フォーカス処理
    '   引数：sender : オブジェクト
    '         e :      イベントハンドラ
    '---------------------------------------------------------------------------
    Private Sub RB_Check_GotFocus(ByVal sender As Object, ByVal e As EventArgs) _
    Handles RB_Check1.GotFocus, RB_Check2.GotFocus
        Try
            'GB_PrintCheckの枠色変更
            GB_PrintCheck.BorderColor = Cls_GotFocus_LabelColor
            ' Both RB_Check buttons share the GB_PrintCheck highlight, and their LostFocus handler
            ' sets the border back to white.
            GB_PrintCheck.Update()
        Catch ex As Exception
        End Try
    End Sub

    '---------------------------------------------------------------------------
    '   機能：区分フォーカスロスト処理
    '   引数：sender : オブジェクト
    '         e :      イベントハンドラ
    '---------------------------------------------------------------------------
    Private Sub RB_Check_LostFocus(ByVal sender As Object, ByVal e As EventArgs) _
    Handles RB_Check1.LostFocus, RB_Check2.LostFocus
        Try
            'GB_PrintCheckの枠色変更
            GB_PrintCheck.BorderColor = Color.White
            GB_PrintCheck.Update()
        Catch ex As Exception
        End Try
    End Sub

#Region "出力形式設定ボタン"

    '---------------------------------------------------------------------------
    '   機能：出力形式設定ボタンフォーカス取得処理
    '   引数：sender : オブジェクト
    '         e :      イベントハンドラ
    '---------------------------------------------------------------------------
    Private Sub Btn_Pattern_GotFocus(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The status bar text set here stays until another GotFocus handler, such as
            ' Btn_Out_GotFocus, writes to ToolStripStatusLabel1.
            ToolStripStatusLabel1.Text = "出力パターンの詳細設定を行います。"
        Catch ex As Exception
        End Try
    End Sub

    '---------------------------------------------------------------------------
    '   機能：出力形式設定ボタンプレビューキーダウン
    '   引数：sender : オブジェクト
    '         e :      イベントハンドラ
    '---------------------------------------------------------------------------
    Private Sub Btn_Pattern_PreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs)
        Try
            ' The same Up and Down input-key marking as the radio buttons, so Btn_Pattern_KeyDown
            ' receives the arrows.
            Select Case e.KeyCode
                Case Keys.Up
                    e.IsInputKey = True
                Case Keys.Down
                    e.IsInputKey = True
                Case Keys.Right
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Btn_Pattern_KeyDown(sender As Object, e As KeyEventArgs)
        Try
            With e
                ' Only Up has an effect: it moves focus to Txt_DataKind.
                Select Case e.KeyCode
                    Case Keys.Up
                        Txt_DataKind.Focus()
                    Case Keys.Right
                    Case Keys.Down
                End Select
            End With
        Catch ex As Exception

        End Try
    End Sub

    '---------------------------------------------------------------------------
    '   機能：出力形式設定ボタンクリック処理
    '   引数：sender : オブジェクト
    '         e :      イベントハンドラ
    '---------------------------------------------------------------------------
    Private Sub Btn_Pattern_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If Cmb_Table.SelectedIndex <> -1 Then
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "印刷ボタン"

    Private Sub Btn_Out_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_PrintOut.GotFocus
        Try
            ' Shows what the print button does while it has focus, replacing any earlier status
            ' text.
            ToolStripStatusLabel1.Text = "データを印刷します。"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Btn_Out_PreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs) Handles Btn_PrintOut.PreviewKeyDown
        Try
            ' Only Up is made an input key here. Other keys keep the button's default handling.
            Select Case e.KeyCode
                Case Keys.Up
                    e.IsInputKey = True
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Btn_Out_KeyDown(sender As Object, e As KeyEventArgs) Handles Btn_PrintOut.KeyDown
        Try
            With e
                Select Case e.KeyCode
                    Case Keys.Up
                        ' Up returns to the checked RB_Check button (RB_Check2 when RB_Check1 is
                        ' not checked), but only while GB_PrintStyle is enabled. Otherwise focus
                        ' stays on the button.
                        If GB_PrintStyle.Enabled = True Then
                            If RB_Check1.Checked = True Then
                                RB_Check1.Focus()
                            Else
                                RB_Check2.Focus()
                            End If
                        End If
                End Select
            End With

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_Out_Click(ByVal sender As Object, ByVal e As EventArgs) _
               Handles Btn_PrintOut.Click
        Try
            ' The work is delegated to Btn_PrintOut_Click_Sub, which shows its own error message.
            Btn_PrintOut_Click_Sub()

        Catch ex As Exception
        Finally

        End Try
    End Sub

    Private Sub Btn_PrintOut_Click_Sub()
        Try
            ' The same button both starts and stops. With no search running, GetSearchDataList is
            ' called with True when RB_SelectOut01 is checked and False when range output is
            ' chosen. While BlnCls_Searching is set, a click only raises BlnCls_SearchStopCheck
            ' and does not start a second search.
            If BlnCls_Searching = False Then
                GetSearchDataList(RB_SelectOut01.Checked)
            Else
                BlnCls_SearchStopCheck = True
            End If
        Catch ex As Exception
            ' Errors raised while starting the search are shown to the user with the form as
            ' owner, together with the exception message.
            NSDMsgBox("印刷処理中にエラーが発生しました。" & vbCrLf & ex.Message, MessageBoxButtons.OK, Me.Text, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Me)
        Finally
        End Try
    End Sub

    'コンテキストメニューアイテムの使用可否設定
    Private Sub SetEnabled_SearchCtrl(ByVal BlnVal_Enabled As Boolean)
        ' A single flag switches the menus and the table and output-method selectors on or off
        ' together, so a caller can lock or unlock them in one call.
        Try
            TSMI_File.Enabled = BlnVal_Enabled          'ファイル
            TSMI_Visible.Enabled = BlnVal_Enabled       '表示項目変更
            ' TSMI_Tool is touched only while it is visible, so a menu hidden for permission
            ' reasons keeps its current Enabled state.
            If TSMI_Tool.Visible = True Then TSMI_Tool.Enabled = BlnVal_Enabled  '帳票追加メニューは権限によって表示
            TSMI_HELP.Enabled = BlnVal_Enabled          'ヘルプ

            '検索項目部
            Lbl_TableName.Enabled = BlnVal_Enabled      'テーブル名ラベル
            Cmb_Table.Enabled = BlnVal_Enabled          'テーブル選択コンボ
            GB_SelectOut.Enabled = BlnVal_Enabled       '出力方法指定

        Catch ex As Exception
        End Try
    End Sub
#End Region

#End Region

#Region "ヘルプイベント処理群"

#Region "検索指定号数"

    Private Sub Btn_HelpList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim FD As NSDDataFile.NSD_DataFileInfo = Nothing
        Dim IntRef_TableNo As Integer = 0

        Try
            ' Nothing happens when the button carries no Tag or when the first search field is
            ' date-style. These are the same conditions under which TextKeyDown would not click a
            ' lookup button.
            If CType(sender, Button).Tag Is Nothing = True OrElse
                Cls_SearchInfo.DataStyle(0) = NSDData.NSD_DATA_STYLE.STYLE_DATETIME Then
                'BtnTagの情報無し   'DateSearchの場合実行無
                Exit Sub
            End If

            Dim Inst_Btn As NSD_PG_HelpListButtonInfo
            ' The Tag must hold an NSD_PG_HelpListButtonInfo. Any other type makes CType throw,
            ' and the text box is then left unchanged.
            Inst_Btn = CType(CType(sender, Button).Tag, NSD_PG_HelpListButtonInfo)
            IntRef_TableNo = Inst_Btn.Int_TableNo
            ' The table number stored on the button selects both the data file read below and the
            ' table name used for the dialog title.
            FD = ClsPub_DataFile.GetFileInfo(IntRef_TableNo)

            ' The dialog's results, including SearchKeyList, are read inside the Using block
            ' because the dialog is disposed at End Using.
            Using Dlg As New SFrm_HelpList
                With Dlg
                    'テーブル名から「台帳」を外し「一覧」をつける
                    'システムマスタからテーブル名を取得
                    .Title = ClsPub_Table.TableName.GetTableName(CType(IntRef_TableNo, NSDSystemTable.TableNo)).Replace("台帳", "") & "一覧"
                    ' The title is built from the table name with "台帳" removed and "一覧" appended,
                    ' so a name ending in 台帳 becomes the same stem followed by 一覧.
                    .FileInfo = FD
                    ' The lookup uses search info number 0, without the kind filter, and allows a
                    ' single selection only, so SearchKeyList(0) below is the one chosen row.
                    .SearchInfoNo = 0
                    .UseKind = False
                    .MultiSelect = False

                    If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        Dim ObjBuf_Data As Object = Nothing
                        Dim IntBuf_ObjSize As Integer = 0
                        ' The chosen row is re-read by its record number. If the read fails, the
                        ' text box keeps its previous text.
                        If ClsPub_DataFile.Read_DataFile(ObjBuf_Data,
                                                         IntBuf_ObjSize,
                                                         FD.FileNo,
                                                         .SearchKeyList(0).Int64_RecodeNo, Nothing) = True Then
                            ' Str_FieldNo lists field indexes. "+" separates parts that are joined
                            ' in order, and "Or" separates alternatives inside a part, where the
                            ' first alternative that gives a value is used. For "1Or2+3" the text
                            ' is field 1 (or field 2 when field 1 is Nothing) followed by field 3.
                            Dim StrBuf_Val As String() = Inst_Btn.Str_FieldNo.Split("+"c)
                            Dim ObjRef_Obj As Object = Nothing
                            For IntLoopCnt1 As Integer = 0 To StrBuf_Val.Length - 1
                                Dim StrBufDtl_Val As String() = StrBuf_Val(IntLoopCnt1).Split(New String() {"Or"}, StringSplitOptions.None)
                                Dim ObjRefDtl_Obj As Object = Nothing
                                For IntLoopCnt2 As Integer = 0 To StrBufDtl_Val.Length - 1
                                    '項目名取得
                                    Dim TypBuf_PgSrchData() As NSDSystemTable.NSDSearch_ItemName
                                    ' The item-name list is fetched again for every alternative.
                                    ' Each alternative string is converted to an Integer index
                                    ' into that list, so a non-numeric part throws and abandons
                                    ' the fill.
                                    TypBuf_PgSrchData = ClsPub_Table.GetSearchInfoNameItem(CType(Inst_Btn.Int_TableNo, NSDSystemTable.TableNo), 0)
                                    Dim StrBuf_ItemName As String = TypBuf_PgSrchData(CType(StrBufDtl_Val(IntLoopCnt2), Integer)).InsideName
                                    ObjRefDtl_Obj = ClsPub_DataFile.GetOneFieldValue(ObjBuf_Data, StrBuf_ItemName, NSDDataFile.NSD_DATAFILE_DATEFIELD_GET_VALUE_STYLE.STYLE_AUTO)
                                    If ObjRefDtl_Obj Is Nothing = False Then
                                        Exit For
                                    End If
                                Next IntLoopCnt2
                                ' Parts are appended in their order in Str_FieldNo. A part whose
                                ' alternatives all give Nothing adds no text.
                                ObjRef_Obj &= ObjRefDtl_Obj
                            Next IntLoopCnt1

                            ' The result goes into the text box held on the button info, which is
                            ' the box this lookup button serves.
                            Inst_Btn.Cls_TextBox.Text = CType(ObjRef_Obj, String)
                        End If
                    End If
                End With
            End Using

        Catch ex As Exception

        End Try
    End Sub

#End Region

#End Region

#Region "サブフォーム処理"

    Private Sub SubFormClose(ByVal sender As Object)
        Try

            With CType(sender, NSDTextBox)

                ' Only a dialog whose Tag is a month calendar is replaced. Any other attached
                ' dialog is left as it is.
                If .SetDialogForm IsNot Nothing Then
                    If .SetDialogForm.Tag IsNot Nothing AndAlso
                        TypeOf .SetDialogForm.Tag Is NSDCalendar.NSDCalendar.NSDMonthCalendar Then
                        ' The old calendar subform is disposed first. A new Dialog_Calender is
                        ' then attached with its Month_Calender as Tag, so the same Tag-type check
                        ' matches it the next time.
                        Dispose_SubForm(CType(sender, NSDTextBox))

                        .SetDialogForm = New Dialog_Calender
                        .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                    End If
                End If

            End With

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "オートナンバー採番"

    Private Sub Chk_AutoNoCount_GotFocus(ByVal sender As Object,
                              ByVal e As System.EventArgs) Handles Chk_AutoNoCount.GotFocus
        ' The auto-number checkbox highlights GB_SelectIn, and its LostFocus handler returns the
        ' border to white.
        Try
            'GB_SelectInの枠色変更
            GB_SelectIn.BorderColor = Cls_GotFocus_LabelColor
            GB_SelectIn.Update()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Chk_AutoNoCount_LostFocus(ByVal sender As Object,
                                   ByVal e As System.EventArgs) Handles Chk_AutoNoCount.LostFocus
        Try
            'GB_SelectInの枠色変更
            GB_SelectIn.BorderColor = Color.White
            GB_SelectIn.Update()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Chk_AutoNoCount_KeyDown(ByVal sender As Object,
                                        ByVal e As System.Windows.Forms.KeyEventArgs) Handles Chk_AutoNoCount.KeyDown
        Try
            ' The navigation sits in a separate routine so that RB_SelectOut02_KeyDown can run it
            ' when the checkbox is disabled.
            Chk_AutoNoCount_KeyDown_Sub(sender, e)

        Catch ex As Exception
        Finally
        End Try
    End Sub

    Private Sub Chk_AutoNoCount_KeyDown_Sub(ByVal sender As Object,
                                            ByVal e As System.Windows.Forms.KeyEventArgs)
        'フォーカスを与えるコントロール
        Dim IntVal_Focus As Integer
        '画面項目数分ループする変数
        Dim IntLoopCnt As Integer

        Try
            With e
                Select Case e.KeyCode
                    Case Keys.Return
                        ' Shift+Enter goes back to RB_SelectOut02, or to Cmb_Key when both output
                        ' radio buttons are disabled. It targets RB_SelectOut02 even when
                        ' RB_SelectOut01 is the checked one.
                        If .Shift = True Then
                            '印刷（指定）
                            If RB_SelectOut01.Enabled = False AndAlso RB_SelectOut02.Enabled = False Then
                                Cmb_Key.Focus()
                            Else
                                RB_SelectOut02.Focus()
                            End If
                        Else
                            '初期化
                            IntVal_Focus = -1

                            '可変文字群
                            For IntLoopCnt = 0 To Cls_CtrlInfo.Cls_TextBox.Length - 1
                                ' The scan runs from index 0 and stops at the first box that is
                                ' both visible and enabled. IntVal_Focus stays -1 when no box
                                ' qualifies.
                                If Cls_CtrlInfo.Cls_TextBox(IntLoopCnt).SetTextBox.Visible = True _
                               AndAlso Cls_CtrlInfo.Cls_TextBox(IntLoopCnt).SetTextBox.Enabled = True Then
                                    IntVal_Focus = IntLoopCnt
                                    Exit For
                                End If
                            Next

                            'フォーカス設定するコントロールが見つからなかった場合
                            If IntVal_Focus = -1 Then
                                ' When no entry box is usable, the fallback is the data-kind text
                                ' box, under the same two conditions RB_SelectOut01_KeyDown uses.
                                ' If those fail, focus does not move.
                                If BlnCls_DataKind = True Then
                                    If Cls_DataKindTextBox.SetTextBox.Enabled = True Then
                                        Cls_DataKindTextBox.SetTextBox.Focus()
                                    End If
                                End If
                            Else
                                '一番左上にフォーカス設定
                                Cls_CtrlInfo.Cls_TextBox(IntVal_Focus).SetTextBox.Focus()
                            End If
                        End If
                    Case Keys.Space
                End Select
            End With

        Catch ex As Exception
        Finally
        End Try
    End Sub

#End Region

End Class

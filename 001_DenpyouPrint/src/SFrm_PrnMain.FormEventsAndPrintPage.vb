' Handles the print form's closing, moving, resizing and painting, and sets up and runs page
' printing for each slip kind. On close, the chosen slip kind, search key, auto-numbering check
' and radio choice are written back to the program settings file unless
' BlnCls_WriteProgramIni_NotSave is True. After that, event handlers are detached and the control
' wrappers, dialog forms and images are released before Pg_End_Dispose runs. Init_DenpyouInfo
' fills Cls_DenpyouInfoList with one control-info entry per slip kind, each pointing at one of the
' PrintPage handlers below and at the shared preview routine. Each PrintPage handler runs the same
' three calls in order, and cancels the job with a message if any of them throws.
Partial Public Class SFrm_PrnMain
    Inherits System.Windows.Forms.Form

#Region "クラス内 変数宣言"

    '-------------------------------------------------------------
    '   NSD_DenpyoDataInfo Ⅰ. 基本設計書 4.2. 電票入力制御クラス
    '-------------------------------------------------------------
    'コントロールクラス
    '伝票データ種類
    'チェックボックス
    'ラジオボタンフォーム間送受信クラス
    'プログラム設定ファイルを保存しないかの変数

#End Region

#Region "フォームのイベントプロシージャ"

    ''' <summary>
    ''' フォームを閉じる直前の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SFrm_Main_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The settings step has its own Try: its exception is reported and the releases continue.
        ' Any other exception skips every later step, including Pg_End_Dispose, and is not reported.
        Try

            Try
            ' Saving only happens while the flag is False, so setting it to True keeps the file as
            ' it is on disk while still running every release step below.
            If BlnCls_WriteProgramIni_NotSave = False Then

                'プログラム設定ファイルを読込む
                Call ReadProgramIni(StrPub_ProgramIniFileName, StrPub_SystemIniFileName, ClsPub_PgInfo)

                '前回終了時点の選択している項目を保存
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Print_DenpyouKind = Cmb_DataType.SelectedIndex
                ' The file is read into ClsPub_PgInfo first and only these four fields are then
                ' overwritten, so the write below stores what was read plus the current screen
                ' choices. SelectedIndex is -1 when no item is selected, and that value is stored
                ' as is.
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Print_SearchKind = Cmb_Key.SelectedIndex

                '自動採番の無し有りを記録
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Bln_Print_AutoStringCheck = Chk_AutoNoCount.Checked

                'チェック無背景の色
                If RB_Check1.Checked = True Then
                    ' Only RB_Check1 maps to 0; any other state, including no radio button
                    ' checked, stores 1.
                    ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Print_CheckNo = 0
                Else
                    ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Print_CheckNo = 1
                End If

                '前回終了時点の選択している項目を保存
                Call WriteProgramIni(ClsPub_PgInfo, StrPub_ProgramIniFileName, StrPub_SystemIniFileName, True)

            End If
            Catch ex As System.Exception
                'プログラム設定ファイルの保存に失敗したことを通知し、解放処理は続ける
                Call NSDMsgBox("プログラム設定ファイルの保存に失敗しました。" & vbNewLine & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            End Try

            'NSD_DenpyoDataInfo.Ⅲ.3.SFrm_PrnMain イベントプロシージャ

            'イベントの解除
            If Cls_CtrlInfo IsNot Nothing Then

                ' This counter is scoped to the If block, so the radio-button block below declares
                ' its own.
                Dim IntCnt As Integer

                'テキストボックスの解放
                For IntCnt = 0 To Cls_CtrlInfo.Cls_TextBox.Length - 1
                    ' Handlers were attached both to the wrapper's own events and directly to the
                    ' inner SetTextBox control, so both kinds must be removed. RemoveHandler on a
                    ' handler that was never added leaves the event unchanged.
                    RemoveHandler Cls_CtrlInfo.Cls_TextBox(IntCnt).Event_TextGotFocus, AddressOf TextBox_GotFocus
                    RemoveHandler Cls_CtrlInfo.Cls_TextBox(IntCnt).Event_TextLostFocus, AddressOf TextBox_LostFocus
                    RemoveHandler Cls_CtrlInfo.Cls_TextBox(IntCnt).SetTextBox.LostFocus, AddressOf Txt_SearchTextBox_LostFocus
                    RemoveHandler Cls_CtrlInfo.Cls_TextBox(IntCnt).SetTextBox.KeyDown, AddressOf Txt_SearchTextBox_KeyDown
                    RemoveHandler Cls_CtrlInfo.Cls_TextBox(IntCnt).Event_TextKeyDown, AddressOf TextKeyDown

                    '各種,日付選択フォームや個別のツールが閉じる直前のイベント
                    RemoveHandler Cls_CtrlInfo.Cls_TextBox(IntCnt).Event_SubFormClose, AddressOf SubFormClose

                    ' The wrapper is passed ByRef so Dispose_SubForm can dispose its dialog form
                    ' and clear the reference on it.
                    Call Dispose_SubForm(Cls_CtrlInfo.Cls_TextBox(IntCnt))

                Next

                'ヘルプボタンの解放
                For IntCnt = 0 To Cls_CtrlInfo.Cls_Button_Help.Length - 1
                    ' The background image is disposed and then cleared, so the button is never
                    ' left holding a disposed image that a later repaint could try to draw.
                    RemoveHandler Cls_CtrlInfo.Cls_Button_Help(IntCnt).Click, AddressOf Btn_HelpList_Click

                    If Cls_CtrlInfo.Cls_Button_Help(IntCnt).BackgroundImage IsNot Nothing Then
                        Cls_CtrlInfo.Cls_Button_Help(IntCnt).BackgroundImage.Dispose()
                        Cls_CtrlInfo.Cls_Button_Help(IntCnt).BackgroundImage = Nothing
                    End If
                Next

                'コントロールクラスの 解放
                Cls_CtrlInfo.Dispose()
                ' Clearing the field makes the IsNot Nothing test skip this block if it is reached
                ' again. RestTextStdFont, run after this point, throws on the With block and
                ' swallows the exception.
                Cls_CtrlInfo = Nothing

            End If

            ' Each element is disposed and set to Nothing before the array itself is dropped.
            If Cls_RadioButton IsNot Nothing Then
                Dim IntCnt As Integer
                'ラジオボタンフォーム送受信クラスの 解放
                For IntCnt = 0 To Cls_RadioButton.Length - 1
                    Cls_RadioButton(IntCnt).Dispose()
                    Cls_RadioButton(IntCnt) = Nothing
                Next
                Cls_RadioButton = Nothing
            End If

            If Cls_DataKindTextBox IsNot Nothing Then

                ' Only the KeyDown handler on the inner text box is detached for this wrapper
                ' before it is disposed.
                RemoveHandler Cls_DataKindTextBox.SetTextBox.KeyDown, AddressOf Txt_SearchTextBox_KeyDown

                Cls_DataKindTextBox.Dispose()
                Cls_DataKindTextBox = Nothing
            End If

            ' Released last among the wrappers, right before the shared end-of-program cleanup.
            If Cls_AutoCheck IsNot Nothing Then

                Cls_AutoCheck.Dispose()
                Cls_AutoCheck = Nothing

            End If

            'システムに関係なく、終了時に共通して行うこと
            Call Pg_End_Dispose()

        Catch ex As System.Exception
            'イベント解除に失敗しても終了処理には問題ないので、なにもしない
        End Try

    End Sub

    ''' <summary>
    ''' サブフォームの解放
    ''' </summary>
    ''' <param name="ClsRef_TextBox">アクティブテキストボックス</param>
    ''' <remarks></remarks>
    Private Sub Dispose_SubForm(ByRef ClsRef_TextBox As NSDTextBox)

        ' Any exception here is swallowed, so one failing dialog never stops FormClosed from
        ' releasing the remaining text boxes.
        Try

            ' SetDialogForm is the dialog opened for this text box; a box that never opened one
            ' has Nothing and is skipped.
            With ClsRef_TextBox

                'データフォームのファイルダイアログフォームの破棄
                If .SetDialogForm IsNot Nothing Then

                    'キャレンダーフォームのとき
                    If .SetDialogForm.Tag IsNot Nothing Then

                        'モニタカレンダーコントロールのインスタンスを取得する
                        Dim ClsLoc_Calendar As NSDCalendar.NSDCalendar.NSDMonthCalendar = DirectCast(.SetDialogForm.Tag, NSDCalendar.NSDCalendar.NSDMonthCalendar)
                        'モニタカレンダーコントロールの解放
                        ClsLoc_Calendar.Dispose()
                        ClsLoc_Calendar = Nothing

                        ' A non-Nothing Tag is taken to be the month calendar held by the dialog.
                        ' It is disposed and the Tag cleared before the form itself, so the form
                        ' no longer points at a disposed control.
                        .SetDialogForm.Tag = Nothing
                    End If

                    'フォームの解放
                    .SetDialogForm.Dispose()
                    ' Clearing the property lets a later check on this box see that no dialog is
                    ' left open.
                    .SetDialogForm = Nothing
                End If

            End With

        Catch ex As System.Exception
            '例外発生のときも、しない
        End Try
    End Sub

    ''' <summary>
    ''' 動いている最中も線消し
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SFrm_Main_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Move
        ' Refresh invalidates the form and repaints at once, so the Paint handler redraws the menu
        ' line at each position while the form moves.
        Try

            Call Me.Refresh()

        Catch ex As System.Exception
            '例外発生のときもしない
        End Try
    End Sub

    ''' <summary>
    ''' フォームのサイズを変え終わった時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SFrm_Main_ResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Try

            ' The same redraw, but only once when a resize drag finishes, not on every
            ' intermediate size.
            Call Me.Refresh()

        Catch ex As System.Exception
            '例外発生のときもしない
        End Try
    End Sub

    ''' <summary>
    ''' 上の線
    ''' </summary>
    ''' <param name="sender">イベント発生源</param>
    ''' <param name="e">ペイントイベント</param>
    ''' <remarks></remarks>
    Private Sub SFrm_Main_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Try
            ' The line is drawn with the Graphics in e on every Paint event. Errors are swallowed
            ' so a failed draw never interrupts the form.
            Call PaintMenuUnderLine(MenuStrip1, e)
        Catch ex As System.Exception

        End Try

    End Sub

#End Region

#Region "帳票イベントプロシージャ"

    ''' <summary>
    ''' 記憶している文字のフォントを標準サイズに上書きする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RestTextStdFont()
        Try

            ' If Cls_CtrlInfo is Nothing, for example after FormClosed has released it, the
            ' exception is swallowed and no font changes.
            With Cls_CtrlInfo

                For IntCnt As Integer = 0 To .Cls_TextBox.Length - 1
                    ' Each text box wrapper restores its own stored standard font; boxes are
                    ' handled in array order.
                    .Cls_TextBox(IntCnt).ResetStdFont()
                Next

            End With

        Catch ex As System.Exception

        End Try

    End Sub

    ''' <summary>
    ''' 伝票情報初期処理
    ''' </summary>
    ''' <remarks>伝票種類（データ種類 1～5）ごとの印刷制御情報を作成し、Cls_DenpyouInfoList に種類順（種類 n は n - 1）で格納します</remarks>
    Private Sub Init_DenpyouInfo()
        ' An exception at any point stops the loop and is swallowed, leaving the list with only
        ' the entries added so far.
        Try
            ' A new list replaces any earlier one, so calling this again rebuilds every entry
            ' instead of appending duplicates.
            Cls_DenpyouInfoList = New ArrayList

            'イメージファイルの取得
            Dim StrFiles() As String = New NSD_DenpyoDataInfo().ReadDenpyouImageFileName

            ' The loop covers every integer from the first constant to the last. A value that
            ' matches no Case still adds an entry, with only the preview handler set.
            For IntCnt As Integer = CstIntPub_DStyle_ManifestWastes To CstIntPub_DStyle_ManifestClericalWastes
                Dim ClsInfo As New NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
                ' Each Case sets the display name, the kind code, the page-print handler and then
                ' runs that kind's own initialisation on the same info object.
                Select Case IntCnt
                    Case CstIntPub_DStyle_ManifestWastes
                        ClsInfo.Str_Name = "一般廃棄物管理票(マニフェスト)"
                        ClsInfo.Int_Kind = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_Wastes
                        ' The delegate is stored rather than called, so the handler runs later,
                        ' once per page, when printing for this kind starts.
                        ClsInfo.Int_Instance_Event_PrintPage = AddressOf ManifestWastes_PrintPage
                        Init_ManifestWastes(ClsInfo, StrFiles)
                    Case CstIntPub_DStyle_ManifestIndustrialWaste_A_Nonstop
                        ClsInfo.Str_Name = "産業廃棄物管理票(マニフェスト) 直行用"
                        ClsInfo.Int_Kind = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop
                        ClsInfo.Int_Instance_Event_PrintPage = AddressOf ManifestIndustrialWaste_A_Nonstop_PrintPage
                        Init_ManifestIndustrialWaste_A_Nonstop(ClsInfo, StrFiles)
                    Case CstIntPub_DStyle_ManifestIndustrialWaste_A_Transshipment
                        ClsInfo.Str_Name = "産業廃棄物管理票(マニフェスト) 積替用"
                        ClsInfo.Int_Kind = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Transshipment
                        ClsInfo.Int_Instance_Event_PrintPage = AddressOf ManifestIndustrialWaste_A_Transshipment_PrintPage
                        Init_ManifestIndustrialWaste_A_Transshipment(ClsInfo, StrFiles)
                    Case CstIntPub_DStyle_ManifestIndustrialWaste_Construction_Relation_Waste
                        ClsInfo.Str_Name = "産業廃棄物管理票(建設関連廃棄物マニフェスト)"
                        ClsInfo.Int_Kind = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_Construction_Relation_Waste
                        ClsInfo.Int_Instance_Event_PrintPage = AddressOf ManifestIndustrialWaste_Construction_Relation_Waste_PrintPage
                        Init_ManifestIndustrialWaste_Construction_Relation_Waste(ClsInfo, StrFiles)
                    Case CstIntPub_DStyle_ManifestClericalWastes
                        ClsInfo.Str_Name = "事務系一般廃棄物管理票"
                        ClsInfo.Int_Kind = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_ClericalWastes
                        ClsInfo.Int_Instance_Event_PrintPage = AddressOf ManifestClericalWastes_PrintPage
                        Init_ManifestClericalWastes(ClsInfo, StrFiles)
                End Select
                '全伝票共通のプレビュー処理
                ClsInfo.Int_Instance_Event_PrintPreviewShow = AddressOf ClsPub_DenpyouPrint.Denpyou_PrintPreview
                ' Entries are added in loop order, so a kind's position in the list follows the
                ' order of the constants.
                Cls_DenpyouInfoList.Add(ClsInfo)
            Next IntCnt

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 廃棄物マニフェスト 帳票印刷処理
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">ページ印刷呼び出しイベントクラス</param>
    ''' <remarks></remarks>
    Private Sub ManifestWastes_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' PrintPage_Start, SetReadDataToPrintData and PrintPage_End must run in this order. An
        ' exception skips PrintPage_End for this page; it is reported and the job is cancelled.
        Try
            ' Both flags start False on every page, so values left from an earlier page never
            ' carry over. The values after PrintPage_Start are what the next two calls receive.
            Dim BlnLoc_Preview As Boolean
            Dim BlnLoc_PrintData As Boolean
            ' This stays Nothing unless PrintPage_Start assigns it. If it does not, reading
            ' Cls_PPI throws and the failure is reported.
            Dim ClsLoc_DenpyouKindInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing

            '他の伝票と違い先頭から順に印刷しない伝票の
            '線描画制御は都度印刷処理で行う
            BlnLoc_Preview = False
            BlnLoc_PrintData = False

            'データ印刷のための下準備を行う
            Call ClsPub_DenpyouPrint.PrintPage_Start(sender, e, ClsLoc_DenpyouKindInfo, BlnLoc_Preview, BlnLoc_PrintData)

            'データを印刷用に変数に読み込む
            Call ClsPub_ManifestWastes.SetReadDataToPrintData(ClsPub_ManifestWastes_DataInfo, ClsLoc_DenpyouKindInfo.Cls_PPI, BlnLoc_PrintData)

            '電票印刷処理の本体処理
            Call ClsPub_DenpyouPrint.PrintPage_End(sender, e, ClsLoc_DenpyouKindInfo, BlnLoc_Preview)

        Catch ex As System.Exception
            ' Setting Cancel stops the whole print job, not just this page, so no later page is
            ' printed after a failure.
            e.Cancel = True
            Call NSDMsgBox("伝票の印刷に失敗しました。" & vbNewLine & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' 産業廃棄物＃Ａ（定期・一括）帳票印刷処理
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">ページ印刷呼び出しイベントクラス</param>
    ''' <remarks></remarks>
    Private Sub ManifestIndustrialWaste_A_Nonstop_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Same sequence as ManifestWastes_PrintPage; only the kind-specific object and its data
        ' info differ.
        Try
            Dim BlnLoc_Preview As Boolean
            Dim BlnLoc_PrintData As Boolean
            ' Stays Nothing until PrintPage_Start fills it; reading Cls_PPI while it is still
            ' Nothing throws and lands in the Catch below.
            Dim ClsLoc_DenpyouKindInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing

            '他の伝票と違い先頭から順に印刷しない伝票の
            '線描画制御は都度印刷処理で行う
            BlnLoc_Preview = False
            BlnLoc_PrintData = False

            'データ印刷のための下準備を行う
            Call ClsPub_DenpyouPrint.PrintPage_Start(sender, e, ClsLoc_DenpyouKindInfo, BlnLoc_Preview, BlnLoc_PrintData)

            'データを印刷用に変数に読み込む
            Call ClsPub_ManifestIndustrialWaste_A_Nonstop.SetReadDataToPrintData(ClsPub_ManifestIndustrialWaste_A_Nonstop_DataInfo, ClsLoc_DenpyouKindInfo.Cls_PPI, BlnLoc_PrintData)

            '電票印刷処理の本体処理
            Call ClsPub_DenpyouPrint.PrintPage_End(sender, e, ClsLoc_DenpyouKindInfo, BlnLoc_Preview)

        Catch ex As System.Exception
            ' Cancelling the job before the message box keeps a failed page from being sent to the
            ' printer.
            e.Cancel = True
            Call NSDMsgBox("伝票の印刷に失敗しました。" & vbNewLine & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' 産業廃棄物＃Ａ（中間処分・最終処分）帳票印刷処理
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">ページ印刷呼び出しイベントクラス</param>
    ''' <remarks></remarks>
    Private Sub ManifestIndustrialWaste_A_Transshipment_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Same three calls in the same order, using the transshipment data object and its data
        ' info.
        Try
            Dim BlnLoc_Preview As Boolean
            Dim BlnLoc_PrintData As Boolean
            ' Filled by PrintPage_Start; its Cls_PPI is handed to SetReadDataToPrintData and the
            ' whole object to PrintPage_End.
            Dim ClsLoc_DenpyouKindInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing

            '他の伝票と違い先頭から順に印刷しない伝票の
            '線描画制御は都度印刷処理で行う
            BlnLoc_Preview = False
            BlnLoc_PrintData = False

            'データ印刷のための下準備を行う
            Call ClsPub_DenpyouPrint.PrintPage_Start(sender, e, ClsLoc_DenpyouKindInfo, BlnLoc_Preview, BlnLoc_PrintData)

            'データを印刷用に変数に読み込む
            Call ClsPub_ManifestIndustrialWaste_A_Transshipment.SetReadDataToPrintData(ClsPub_ManifestIndustrialWaste_A_Transshipment_DataInfo, ClsLoc_DenpyouKindInfo.Cls_PPI, BlnLoc_PrintData)

            '電票印刷処理の本体処理
            Call ClsPub_DenpyouPrint.PrintPage_End(sender, e, ClsLoc_DenpyouKindInfo, BlnLoc_Preview)

        Catch ex As System.Exception
            ' Any failure in the three calls ends the job and is shown to the user with the
            ' exception text.
            e.Cancel = True
            Call NSDMsgBox("伝票の印刷に失敗しました。" & vbNewLine & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' 産業廃棄物＃Ａ２相当（建設）帳票印刷処理
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">ページ印刷呼び出しイベントクラス</param>
    ''' <remarks></remarks>
    Private Sub ManifestIndustrialWaste_Construction_Relation_Waste_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Same sequence, using the construction-related waste data object and its data info.
        Try
            Dim BlnLoc_Preview As Boolean
            Dim BlnLoc_PrintData As Boolean
            ' Left as Nothing if PrintPage_Start does not assign it, which makes the next call
            ' throw and cancel printing.
            Dim ClsLoc_DenpyouKindInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing

            '他の伝票と違い先頭から順に印刷しない伝票の
            '線描画制御は都度印刷処理で行う
            BlnLoc_Preview = False
            BlnLoc_PrintData = False

            'データ印刷のための下準備を行う
            Call ClsPub_DenpyouPrint.PrintPage_Start(sender, e, ClsLoc_DenpyouKindInfo, BlnLoc_Preview, BlnLoc_PrintData)

            'データを印刷用に変数に読み込む
            Call ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste.SetReadDataToPrintData(ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_DataInfo, ClsLoc_DenpyouKindInfo.Cls_PPI, BlnLoc_PrintData)

            '電票印刷処理の本体処理
            Call ClsPub_DenpyouPrint.PrintPage_End(sender, e, ClsLoc_DenpyouKindInfo, BlnLoc_Preview)

        Catch ex As System.Exception
            ' The job is cancelled before the error message is shown.
            e.Cancel = True
            Call NSDMsgBox("伝票の印刷に失敗しました。" & vbNewLine & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' 産業廃棄物＃Ｂ帳票印刷処理
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">ページ印刷呼び出しイベントクラス</param>
    ''' <remarks></remarks>
    Private Sub ManifestClericalWastes_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Same sequence, using the clerical waste data object and its data info.
        Try
            Dim BlnLoc_Preview As Boolean
            Dim BlnLoc_PrintData As Boolean
            ' PrintPage_Start must fill this before its Cls_PPI is read on the next call.
            Dim ClsLoc_DenpyouKindInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing

            '他の伝票と違い先頭から順に印刷しない伝票の
            '線描画制御は都度印刷処理で行う
            BlnLoc_Preview = False
            BlnLoc_PrintData = False

            'データ印刷のための下準備を行う
            Call ClsPub_DenpyouPrint.PrintPage_Start(sender, e, ClsLoc_DenpyouKindInfo, BlnLoc_Preview, BlnLoc_PrintData)

            'データを印刷用に変数に読み込む
            Call ClsPub_ManifestClericalWastes.SetReadDataToPrintData(ClsPub_ManifestClericalWastes_DataInfo, ClsLoc_DenpyouKindInfo.Cls_PPI, BlnLoc_PrintData)

            '電票印刷処理の本体処理
            Call ClsPub_DenpyouPrint.PrintPage_End(sender, e, ClsLoc_DenpyouKindInfo, BlnLoc_Preview)

        Catch ex As System.Exception
            ' As in the other handlers, a failure cancels the job and shows the exception text.
            e.Cancel = True
            Call NSDMsgBox("伝票の印刷に失敗しました。" & vbNewLine & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
        End Try

    End Sub

#End Region


End Class

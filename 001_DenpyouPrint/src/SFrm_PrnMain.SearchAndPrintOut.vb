' Runs the slip search for the print form, then prints the found slips one kind at a time.
' GetSearchDataList builds start and end keys from the search text boxes and starts the data file
' search. While the search runs, two event handlers ask whether to stop and sort each found record
' into the per-kind lists in Cls_DenpyouInfoList and the counts in IntCls_ReadDenpyouMaxCount.
' After the user confirms, PrintOutData_SearchData hands one kind's collected keys to
' ClsPub_DenpyouPrint, and Event_PrintReadData answers its read event by loading each record from
' the same data file. The flags BlnCls_Searching, BlnCls_SearchStop, BlnCls_SearchStopCheck and
' BlnCls_PrintCheck are shared by these methods, and each handler is attached only for the search
' or print call it serves.
Partial Public Class SFrm_PrnMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 検索済情報読み込み
    ''' </summary>
    ''' <param name="BlnVal_GetAll">[IN]全取得フラグ(True:全て取得(起動直後))</param>
    ''' <returns>ソート後の選択項目インデックス</returns>
    ''' <remarks></remarks>
    Private Function GetSearchDataList(ByVal BlnVal_GetAll As Boolean) As Integer
        Dim intRtn As Integer = 0

        ' Re-entry guard: a second call while a search is running returns at once with the default
        ' 0, leaving the running search and its UI state untouched.
        If BlnCls_Searching = True Then 'すでに検索中なら終了
            Exit Function
        End If

        ' Searching is marked and both stop flags are cleared before any UI change. The outermost
        ' Finally clears BlnCls_Searching again, so the guard above holds only for the length of
        ' one call.
        BlnCls_Searching = True
        BlnCls_SearchStopCheck = False
        BlnCls_SearchStop = False

        '■初期値設定
        Dim blnSearch_textbox_Staus(Cls_CtrlInfo.Cls_TextBox.Length - 1) As Boolean
        ' Enabled states are captured here because SetEnabled_SearchCtrl(False) below switches the
        ' search controls off. The start-key test later reads this snapshot, not the live state.
        For int_ctrl_i As Integer = 0 To blnSearch_textbox_Staus.Length - 1
            '現在状態を保持
            blnSearch_textbox_Staus(int_ctrl_i) = Cls_CtrlInfo.Cls_TextBox(int_ctrl_i).SetTextBox.Enabled
        Next int_ctrl_i

        ' Element 0 acts as a found-anything flag, and elements 1 onward count accepted records
        ' per slip kind number. SearchGetOneDataEventHandler fills both during the search.
        For int_List_i As Integer = 0 To IntCls_ReadDenpyouMaxCount.Length - 1
            IntCls_ReadDenpyouMaxCount(int_List_i) = 0
        Next int_List_i

        ' Each kind's record list is dropped so results from an earlier search cannot mix in.
        ' SearchGetOneDataEventHandler creates a new list the first time it accepts a record of
        ' that kind.
        For int_Cnt_i As Integer = 0 To Cls_DenpyouInfoList.Count - 1
            Dim I_Cls_DenpyouInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = CType(Cls_DenpyouInfoList(int_Cnt_i), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
            I_Cls_DenpyouInfo.Cls_ReadData = Nothing
        Next int_Cnt_i

        ' Re-arms the per-slip confirmation dialog that PrintOutData_SearchData shows until the
        ' user picks print-all.
        BlnCls_PrintCheck = True

        ' The UI enters search mode: controls are locked, the animation runs, the status text is
        ' set and the print button is relabelled as stop. The outermost Finally reverses all of
        ' this.
        SetEnabled_SearchCtrl(False)
        SetWaiteAnime(True)
        Me.ToolStripStatusLabel1.Text = "データ検索中..."
        '印刷ボタン変更
        Me.Btn_PrintOut.Text = "中止"

        Try
            Dim int_SearchInfoCount As Integer = 0
            Dim All_DataList As New ArrayList
            Try
                '検索情報のフィールド数を取得
                int_SearchInfoCount = ClsPrv_FileInfo.SearchInfo(IntCls_SearchInfoNo).FieldNames.Length

                '処理区分を設定
                Dim GSGE_Get_Style_List() As NSDDataFile.NSD_SEARCH_GET_STYLE
                ' Every key field uses the greater-or-equal style. With zero fields the ReDim
                ' yields an empty array.
                ReDim GSGE_Get_Style_List(int_SearchInfoCount - 1)
                For index_Set As Integer = 0 To GSGE_Get_Style_List.Length - 1
                    GSGE_Get_Style_List(index_Set) = NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                Next

                '取得データ情報初期化
                Dim DS_GetDataInfo_list() As NSDDataFile.NSD_DATA_SearchKeyInfo = Nothing

                Dim eUseKind1 As NSDDataFile.NSD_DATA_USE_KIND = NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN
                '開始・終了設定
                Dim Str_Search_Start_End(1) As String

                ' Index 0 is the prefix for the start key and index 1 the prefix for the end key.
                ' Both come from the unknown use kind and the value after it, padded with leading
                ' zeros to at least two characters.
                Str_Search_Start_End(0) = Convert.ToString(eUseKind1).PadLeft(2, "0"c)
                Str_Search_Start_End(1) = Convert.ToString(eUseKind1 + 1).PadLeft(2, "0"c)


                ' Two key sets are built with one entry per search field: set 0 is the range start
                ' and set 1 the range end. With BlnVal_GetAll True each field holds only its
                ' prefix, so the range spans everything between the two prefixes.
                Dim SKFI_Key_Fields_Info(1) As NSDDataFile.NSD_SEARCH_KEY_FIELDS_INFO
                For int_Kcount As Integer = 0 To SKFI_Key_Fields_Info.Length - 1
                    SKFI_Key_Fields_Info(int_Kcount) = New NSDDataFile.NSD_SEARCH_KEY_FIELDS_INFO
                    ReDim SKFI_Key_Fields_Info(int_Kcount).Item(int_SearchInfoCount - 1)
                    For int_Fcount As Integer = 0 To int_SearchInfoCount - 1
                        SKFI_Key_Fields_Info(int_Kcount).Item(int_Fcount) = New NSDDataFile.NSD_SEARCH_KEY_FIELD_INFO
                        With SKFI_Key_Fields_Info(int_Kcount).Item(int_Fcount)
                            .FieldName = CStr(ClsPrv_FileInfo.SearchInfo(IntCls_SearchInfoNo).FieldNames(int_Fcount).Clone)
                            ReDim .SearchData(0)
                            .SearchData(0) = Str_Search_Start_End(int_Kcount)

                            If Not BlnVal_GetAll Then
                                Select Case int_Kcount
                                    ' A start text is appended only when its box is visible and
                                    ' was enabled before the search began.
                                    Case 0
                                        '開始
                                        If Cls_CtrlInfo.Cls_TextBox(int_Fcount).SetTextBox.Visible = True AndAlso blnSearch_textbox_Staus(int_Fcount) = True Then
                                            .SearchData(0) &= Cls_CtrlInfo.Cls_TextBox(int_Fcount).SetTextBox.Text.Clone
                                        End If
                                    ' End texts sit five boxes after their start box, e.g. field 0
                                    ' pairs box 0 with box 5. A filled end box replaces the end
                                    ' key with the start prefix plus that text. An empty one
                                    ' leaves the next prefix as an open upper bound.
                                    Case 1
                                        '終了
                                        If Not String.IsNullOrEmpty(Cls_CtrlInfo.Cls_TextBox(int_Fcount + 5).SetTextBox.Text) Then
                                            .SearchData(0) = Str_Search_Start_End(0) & Cls_CtrlInfo.Cls_TextBox(int_Fcount + 5).SetTextBox.Text.Clone
                                        End If
                                End Select
                            End If
                        End With
                    Next int_Fcount
                Next int_Kcount

                '--------- 開始情報、終了情報を取得
                Dim vntBegEndKeyData(1) As Object
                ' Each key set is converted into the data file's key form. The results become the
                ' start and end bounds passed to GetArgumentInfo.
                vntBegEndKeyData(0) = ClsPub_DataFile.SetDataClassSearchKeyData(ClsPrv_FileInfo, SKFI_Key_Fields_Info(0))
                vntBegEndKeyData(1) = ClsPub_DataFile.SetDataClassSearchKeyData(ClsPrv_FileInfo, SKFI_Key_Fields_Info(1))

                Dim O_ArgInfo As New NSDDataFile.NSD_SEARCH_ARGUMENT_INFO
                '------------ 第１キー情報を設定
                O_ArgInfo = ClsPub_DataFile.GetArgumentInfo(ClsPrv_FileInfo,
                                                            IntCls_SearchInfoNo,
                                                            0,
                                                            vntBegEndKeyData(0),
                                                            Cls_SearchInfo,
                                                            vntBegEndKeyData(1),
                                                            -1)

                '------ 読込データ配列数クリア
                Dim intKeyDataCnt As Integer = 0

                Dim blnAns As Boolean = False

                '------------ データを取得
                AddHandler ClsPub_DataFile.Event_SearchOneDataCheck, AddressOf SearchOneDataCheckEventHandler
                ' Handlers are attached just for this call and removed in Finally, so repeated
                ' searches never subscribe twice. A failure inside the search is reported and
                ' ends the search before the count below.
                AddHandler ClsPub_DataFile.Event_SearchGetOneData, AddressOf SearchGetOneDataEventHandler
                Try
                    ' GetInputSearchKeyData raises the two events handled above during this call,
                    ' so the per-record filtering and the stop prompts run inside it. The matched
                    ' keys come back in DS_GetDataInfo_list.
                    blnAns = ClsPub_DataFile.GetInputSearchKeyData(O_ArgInfo, GSGE_Get_Style_List, Cls_SearchInfo, IntCls_SearchInfoNo, DS_GetDataInfo_list, intKeyDataCnt, NSDDataFile.NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL, False)
                Catch ex As Exception
                    Call NSDMsgBox("伝票の検索に失敗しました。" & vbNewLine & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                    ' The rethrow lands in the empty Catch of the outermost Try, so the UI reset
                    ' in its Finally still runs.
                    Throw
                Finally
                    RemoveHandler ClsPub_DataFile.Event_SearchGetOneData, AddressOf SearchGetOneDataEventHandler
                    RemoveHandler ClsPub_DataFile.Event_SearchOneDataCheck, AddressOf SearchOneDataCheckEventHandler
                End Try

                '件数のチェック
                Dim intRecoeMaxCnt As Integer = 0 '件数
                '件数が取得できたなら件数を設定
                If DS_GetDataInfo_list IsNot Nothing Then intRecoeMaxCnt = DS_GetDataInfo_list.Length
                ' A missing or empty result list counts as zero. Exit Try then skips printing and
                ' still runs both Finally blocks.
                If intRecoeMaxCnt = 0 Then
                    '見つからなかったメッセージ
                    Call NSDMsgBox("指定された範囲の伝票が見つかりません。" & vbNewLine & "検索の内容を変更して、再度出力してください。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)
                    Exit Try
                End If

                ' A search the user stopped gets no print prompts. The animation is paused while
                ' the modal question is open and resumed only if printing goes ahead.
                If BlnCls_SearchStop = False Then
                    SetWaiteAnimeStop(False)
                    Dim blnRtn As Boolean = False
                    If NSDMsgBox("該当するデータが " & intRecoeMaxCnt.ToString & " 件検索されました。" & vbNewLine &
                                 "印刷を実行しますか?", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = System.Windows.Forms.DialogResult.Yes Then
                        blnRtn = True
                    End If
                    If blnRtn = True Then
                        SetWaiteAnimeStop(True)
                        ' Kind indices start at 1 because element 0 of the count array is the
                        ' found flag. Combo index 0 means all kinds; any other index limits the
                        ' loop to that single kind, e.g. index 3 prints kind 3 only.
                        Dim intLoopSt As Integer = 1
                        Dim intLoopEd As Integer = IntCls_ReadDenpyouMaxCount.Length - 1
                        '伝票種類
                        If Cmb_DataType.SelectedIndex <> 0 Then
                            intLoopSt = Cmb_DataType.SelectedIndex
                            intLoopEd = intLoopSt
                        End If

                        For int_DLoop As Integer = intLoopSt To intLoopEd
                            ' Kinds with no accepted records are skipped without a prompt. The
                            ' combo item text and the count share the kind index, while the kind's
                            ' control info sits one lower in Cls_DenpyouInfoList, e.g. kind 3 uses
                            ' list entry 2.
                            If IntCls_ReadDenpyouMaxCount(int_DLoop) <> 0 Then
                                '印刷メッセージ
                                Dim strMsgData As String = "伝票種類：" & Cmb_DataType.Items(int_DLoop)
                                strMsgData &= vbNewLine
                                strMsgData &= vbNewLine
                                strMsgData &= "伝票を " & IntCls_ReadDenpyouMaxCount(int_DLoop).ToString & " 件印刷します。"
                                strMsgData &= vbNewLine
                                strMsgData &= "よろしいですか？"

                                If NSDMsgBox(strMsgData, MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = System.Windows.Forms.DialogResult.Yes Then
                                    Dim I_Cls_Labo_Denpyou As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = CType(Cls_DenpyouInfoList(int_DLoop - 1), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)

                                    PrintOutData_SearchData(I_Cls_Labo_Denpyou, int_DLoop)
                                End If
                            End If
                        Next int_DLoop

                    End If
                End If

            Catch ex As Exception
            Finally
                If All_DataList IsNot Nothing Then
                    All_DataList.Clear()
                    All_DataList = Nothing
                End If
            End Try
        Catch ex As Exception
        Finally
            ' Runs on every exit from the Try, including the no-result path and a rethrown search
            ' failure, so the form is left usable and a new search can start.
            SetEnabled_SearchCtrl(True)
            SetWaiteAnime(False)
            '印刷ボタン変更
            Me.Btn_PrintOut.Text = "印刷"

            BlnCls_Searching = False
        End Try

        Return intRtn
    End Function

    ''' <summary>
    ''' 検索中止イベント通知
    ''' </summary>
    ''' <param name="sender">[OUT]イベント発生モジュール</param>
    ''' <param name="ObjRef_SearchOneDataCheckInfo">[OUT]中止Trueで中止イベントに入ります</param>
    ''' <remarks></remarks>
    Private Sub SearchOneDataCheckEventHandler(ByRef sender As Object, ByRef ObjRef_SearchOneDataCheckInfo As NSDDataFile.NSD_SEARCH_ONE_DATA_CHECK_INFO)
        Try
            ' Pending window messages are processed on each check so the form keeps responding
            ' during the search. The prompt appears only after BlnCls_SearchStopCheck has become
            ' True while no stop has been confirmed yet.
            Application.DoEvents()
            If BlnCls_SearchStop = False AndAlso BlnCls_SearchStopCheck = True Then
                Call SetWaiteAnimeStop(False)
                If NSDMsgBox("検索を中止します。" & vbNewLine &
                            "よろしいですか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.Yes Then
                    ' Yes stops the search in three places at once: the data file's own flag, the
                    ' form flag that later suppresses print prompts, and Bln_Stop in the ByRef
                    ' info returned to the raiser.
                    ClsPub_DataFile.SearchStop = True
                    BlnCls_SearchStop = True
                    ObjRef_SearchOneDataCheckInfo.Bln_Stop = True
                Else
                    ' No resumes the animation and clears the request, so the question is not
                    ' repeated on the next check.
                    Call SetWaiteAnimeStop(True)
                    BlnCls_SearchStopCheck = False
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 待機アニメーション設定
    ''' </summary>
    ''' <param name="BlnVal_OnOff">[IN]True:動作 False:停止</param>
    ''' <remarks></remarks>
    Private Sub SetWaiteAnime(ByVal BlnVal_OnOff As Boolean)
        Try
            ' Enabled, timer and visibility all follow the argument. Refresh and DoEvents paint
            ' the change at once, since the search that follows runs on this same thread.
            Me.WA_01.Enabled = BlnVal_OnOff
            Me.WA_01.TimerEnabled = BlnVal_OnOff
            Me.WA_01.Visible = BlnVal_OnOff
            Me.WA_01.PaintEllipseStyle = WA_01.PaintEllipseStyle
            Me.Refresh()
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 待機アニメーション 停止/開始
    ''' </summary>
    ''' <param name="BlnVal_OnOff"></param>
    ''' <remarks></remarks>
    Private Sub SetWaiteAnimeStop(ByVal BlnVal_OnOff As Boolean)
        Try
            ' Only the timer changes, so the animation stays visible but frozen while a dialog is
            ' open.
            WA_01.TimerEnabled = BlnVal_OnOff
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prints the records collected for one slip kind, first offering the printer dialog if no
    ''' printer is set for the kind. IntVal_DataStyle is the kind number that Event_PrintReadData
    ''' matches against each key's Int_DataStyleNo.
    ''' </summary>
    Private Function PrintOutData_SearchData(ByVal ClsVal_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo,
                                             ByVal IntVal_DataStyle As Integer) As Boolean
        Dim blnRtn As Boolean = False

        Try

            Dim intPrinterNo As Integer = 0

            '-------------------------------------------------------------
            'データから印刷データを設定
            '-------------------------------------------------------------
            If ClsPub_DenpyouPrint.IsSettingOkPrinter(ClsVal_DKind, intPrinterNo) = False Then
                Dim strMsg As String = "印刷するプリンターが設定されていません。" & vbNewLine &
                                      "プリンターを設定しますか？"

                If NSDMsgBox(strMsg, MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = System.Windows.Forms.DialogResult.Yes Then

                    ' The dialog receives clones of the kind's lists, so Cancel leaves them
                    ' unchanged. On OK the edited lists are cloned back and written to the kind's
                    ' printer information folder. Printing goes on below whatever the answer.
                    Using frm As New Dialog_SetPrinter
                        With frm
                            '----------- Next_Printerのときは印刷設定を画面の中に出さないため追加
                            .PatternNo = 0
                            .DenpyouName = ClsVal_DKind.Cls_RunInfo.Str_DenpyouPaperName
                            '----------- Next_Printerのときは印刷設定を画面の中に出さないため追加
                            .RunInfo = ClsVal_DKind.Cls_RunInfo
                            .InformationFolder = ClsVal_DKind.Str_PrinterInformationFolder
                            .PrintSettingInfoList = CType(ClsVal_DKind.Cls_Printer_SettingInfoList.Clone,
                                                          NSDPrinterInfo.SettingInfo())
                            .PrintLayoutInfoList = CType(ClsVal_DKind.Cls_PPI_List.Clone,
                                                         NSDPrinterPrintInfo.NSD_P_LayoutInfo())
                            .InitPrintLayOutInfo = CType(ClsVal_DKind.Cls_PPI_InitData.Clone,
                                                         NSDPrinterPrintInfo.NSD_P_LayoutInfo)
                            .Event_P_PrintPreviewShow = ClsVal_DKind.Int_Instance_Event_PrintPreviewShow

                            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                                ClsVal_DKind.Cls_PPI_List = CType(.PrintLayoutInfoList.Clone,
                                                                  NSDPrinterPrintInfo.NSD_P_LayoutInfo())

                                ClsVal_DKind.Cls_Printer_SettingInfoList = CType(.PrintSettingInfoList.Clone,
                                                                                 NSDPrinterInfo.SettingInfo())

                                Dim O_NPI As New NSDPrinterInfo
                                O_NPI.WriteInfo_PrinterLayOut(ClsVal_DKind.Str_PrinterInformationFolder,
                                                                -1,
                                                                ClsVal_DKind.Cls_PPI_List)
                                O_NPI.WriteInfo_PrinterSetting(ClsVal_DKind.Str_PrinterInformationFolder,
                                                                -1,
                                                                ClsVal_DKind.Cls_Printer_SettingInfoList)
                                O_NPI = Nothing
                            End If
                        End With
                    End Using
                End If
            End If


            ' The default range covers every collected record of the kind, from page 0 to the
            ' list's count. One-at-a-time mode below narrows it on each pass.
            ClsPub_DenpyouPrint.PrintPageNo = 0
            ClsPub_DenpyouPrint.PrintEndPageNo = ClsVal_DKind.Cls_ReadData.Count
            ClsPub_DenpyouPrint.DenpyouKind = IntVal_DataStyle
            ClsPub_DenpyouPrint.DKind = Nothing

            ClsPub_DenpyouPrint.DKind = ClsVal_DKind

            ClsPub_DenpyouPrint.KeysList = Nothing
            '一枚ずつ印刷かプレビュー後に印刷するか？
            Dim bln_PrintUnitOneData As Boolean =
                ClsVal_DKind.Cls_Printer_SettingInfoList(intPrinterNo).Bln_PrintUnitOneData

            ' Radio button 4 selects one-at-a-time printing and overrides the printer setting's
            ' own choice.
            If Cls_RadioButton(4).SetRadioButton.Checked = True Then
                bln_PrintUnitOneData = True 'OnePage単位
            End If


            ' Without one-at-a-time printing the loop runs once and the print call covers the
            ' whole range. With it, each record gets its own pass, e.g. 3 records give passes 0, 1
            ' and 2, each with its start and end page set to that index.
            Dim intRLoop1st As Integer = 0 '初期値設定
            Dim intRLoopEnd As Integer = 0 'ループ最終値（データ数×伝票枚数）
            '1枚ずつ印刷の場合
            If bln_PrintUnitOneData = True Then
                '全件回す
                intRLoopEnd = ClsVal_DKind.Cls_ReadData.Count - 1
            End If

            ' KeysList is the kind's record list filled by SearchGetOneDataEventHandler.
            ' Event_PrintReadData reads record numbers from it.
            ClsPub_DenpyouPrint.KeysList = ClsVal_DKind.Cls_ReadData
            For intRLoop As Integer = intRLoop1st To intRLoopEnd

                If bln_PrintUnitOneData = True Then
                    ClsPub_DenpyouPrint.PrintPageNo = intRLoop
                    ClsPub_DenpyouPrint.PrintEndPageNo = intRLoop
                End If

                '一枚ずつ印刷する場合
                If Cls_RadioButton(4).SetRadioButton.Checked = True Then
                    ' The confirmation dialog appears before each slip until print-all is chosen.
                    ' The flag is set back to True only at the start of the next search.
                    If BlnCls_PrintCheck = True Then
                        '印刷確認画面
                        Using PrintCheck As New Dialog_PrintCheck

                            With PrintCheck
                                .PrintCount = intRLoop
                                .ShowDialog()
                                Select Case .SelectNo
                                    Case Dialog_PrintCheck.NSD_PrintCheck_Select_Value.Select_Print
                                        '次の枚数分印刷
                                    Case Dialog_PrintCheck.NSD_PrintCheck_Select_Value.Select_BeforePrint
                                        '同じ伝票を再度印刷
                                        intRLoop -= 1
                                        ' Together with the counter decrement just above, Next
                                        ' lands on the same index again, while this pass still
                                        ' prints with the page number lowered by one. E.g. at
                                        ' index 2 this print starts at page 1 and the next pass is
                                        ' index 2 again.
                                        ClsPub_DenpyouPrint.PrintPageNo -= 1
                                    ' Print-all turns the dialog off for the rest of this kind and
                                    ' for any later kinds in the same run.
                                    Case Dialog_PrintCheck.NSD_PrintCheck_Select_Value.Select_AllPrint
                                        BlnCls_PrintCheck = False

                                    ' Stop leaves the loop before this slip prints, so no further
                                    ' slips of this kind are printed.
                                    Case Dialog_PrintCheck.NSD_PrintCheck_Select_Value.Select_PrintStop
                                        '印刷キャンセル
                                        Exit For

                                End Select
                            End With
                        End Using
                    End If
                End If

                ' The read handler is attached only for this print call. A failed print is
                ' reported and ends printing of this slip kind.
                AddHandler ClsPub_DenpyouPrint.Event_PrintReadData, AddressOf Event_PrintReadData
                Try
                    ' DispDenpyou_Print raises Event_PrintReadData to load record data for the
                    ' page range set above.
                    ClsPub_DenpyouPrint.DispDenpyou_Print(ClsVal_DKind, intPrinterNo)
                Catch ex As Exception
                    Call NSDMsgBox("伝票の印刷に失敗しました。" & vbNewLine & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                    Exit For
                Finally
                    RemoveHandler ClsPub_DenpyouPrint.Event_PrintReadData, AddressOf Event_PrintReadData
                End Try
            Next intRLoop
        Catch ex As Exception

        End Try

        Return blnRtn
    End Function

    ''' <summary>
    ''' 印刷データ呼び出し処理
    ''' </summary>
    ''' <param name="sender">[OUT]発生元</param>
    ''' <param name="e">[OUT]パラメータ</param>
    ''' <remarks></remarks>
    Private Sub Event_PrintReadData(ByRef sender As Object, ByRef e As NSDDenpyouPrint.NSDPrintEventArgs)
        ' Receives the slip kind from Read_AnyStyleDataFile. The Select Case below uses it to pick
        ' which public data field holds the loaded record.
        Dim int_data_kind As Integer
        Try
            Dim NDP_class As NSDDenpyouPrint = CType(sender, NSDDenpyouPrint)

            ' Scans the keys from one before PrintPageNo up to PrintEndPageNo and stops at the
            ' first key whose style number equals DenpyouKind and whose record reads successfully,
            ' so each event loads at most one record.
            Dim int_index_denpyou As Integer = NDP_class.PrintPageNo
            For int_index As Integer = int_index_denpyou - 1 To NDP_class.PrintEndPageNo
                If NDP_class.KeysList(int_index).Int_DataStyleNo = NDP_class.DenpyouKind Then
                    'ファイルから対象データを取得
                    Dim obj_data As Object = Nothing
                    Dim int_data_size As Integer = 0

                    ' Int64_RecodeNo addresses the record in the data file opened for this form.
                    If ClsPub_DataFile.Read_AnyStyleDataFile(obj_data, int_data_size, ClsPrv_FileInfo.FileNo,
                                                             NDP_class.KeysList(int_index).Int64_RecodeNo,
                                                             StrPub_Field_Name_DenpyouKind, int_data_kind, Nothing) = True Then
                        'データを設定
                        Select Case int_data_kind
                            ' Kinds 1 to 5 each go into their own typed public field. Any other
                            ' kind leaves all of them as they were, but its record is still stored
                            ' in DKind below.
                            Case 1
                                ClsPub_ManifestWastes_DataInfo = Nothing
                                ClsPub_ManifestWastes_DataInfo = CType(obj_data, NSDSystemTable.NSDTbl_Manifest_Wastes_Info)
                            Case 2
                                ClsPub_ManifestIndustrialWaste_A_Nonstop_DataInfo = Nothing
                                ClsPub_ManifestIndustrialWaste_A_Nonstop_DataInfo = CType(obj_data, NSDSystemTable.NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info)
                            Case 3
                                ClsPub_ManifestIndustrialWaste_A_Transshipment_DataInfo = Nothing
                                ClsPub_ManifestIndustrialWaste_A_Transshipment_DataInfo = CType(obj_data, NSDSystemTable.NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info)
                            Case 4
                                ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_DataInfo = Nothing
                                ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_DataInfo = CType(obj_data, NSDSystemTable.NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info)
                            Case 5
                                ClsPub_ManifestClericalWastes_DataInfo = Nothing
                                ClsPub_ManifestClericalWastes_DataInfo = CType(obj_data, NSDSystemTable.NSDTbl_Manifest_ClericalWastes_Info)

                            Case Else
                                'エラー
                        End Select
                        '印刷済フラグを書き戻すファイルとデータクラス（PrintPage_End で使用）
                        NDP_class.DKind.IntCls_FileNo = ClsPrv_FileInfo.FileNo
                        NDP_class.DKind.ObjCls_DataClassObject = obj_data
                        Exit For
                    End If


                End If
            Next int_index
            NDP_class = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' データ検索時に１件情報を取得
    ''' </summary>
    ''' <param name="sender">[OUT]イベント発生モジュール</param>
    ''' <param name="ObjRef_SearchKeyInfo">[OUT]取得レコード情報</param>
    ''' <remarks></remarks>
    Private Sub SearchGetOneDataEventHandler(ByRef sender As Object, ByRef ObjRef_SearchKeyInfo As NSDDataFile.NSD_DATA_SearchKeyInfo)
        Try
            ' Same stop prompt as SearchOneDataCheckEventHandler, but without DoEvents or pausing
            ' the animation. After Yes, BlnCls_SearchStopCheck stays True, so this record and
            ' later ones are neither collected nor marked rejected.
            If BlnCls_SearchStop = False AndAlso BlnCls_SearchStopCheck = True Then
                If NSDMsgBox("検索を中止します。" & vbNewLine &
                             "よろしいですか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.Yes Then
                    ClsPub_DataFile.SearchStop = True
                    BlnCls_SearchStop = True
                Else
                    BlnCls_SearchStopCheck = False
                End If
            End If

            If BlnCls_SearchStopCheck = False Then
                Dim O_DkindInfoData As Object = Nothing

                Dim I_Cls_Labo_Denpyou As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing

                Dim dataTypeNumIndex As Integer = 0 '伝票種類番号
                Dim intDataType As Integer = 0 '伝票種類

                ' boolData decides acceptance and starts False, so a file whose
                ' DataTableDenpyouStyle is not the one-any-style kind rejects every record.
                Dim boolData As Boolean = False

                '対象ファイルのレコード件数情報を取得
                Select Case ClsPrv_FileInfo.DataTableDenpyouStyle
                    Case NSDDataFile.NSD_DENPYOU_DATA_STYLE.STYLE_ONE_ANY_STYLE_DATA

                        ' Reads the found record to learn its slip kind (intDataType) and to get
                        ' the data object the filters below inspect.
                        boolData = ClsPub_DataFile.Read_AnyStyleDataFile(O_DkindInfoData, dataTypeNumIndex,
                                                                         ClsPrv_FileInfo.FileNo,
                                                                         ObjRef_SearchKeyInfo.Int64_RecodeNo,
                                                                         StrPub_Field_Name_DenpyouKind,
                                                                         intDataType, Nothing)

                        Dim O_FieldInfo As System.Reflection.FieldInfo = Nothing

                        ' Combo index 0 accepts every kind. Otherwise the record's kind number
                        ' must equal the selected index.
                        If Cmb_DataType.SelectedIndex <> 0 AndAlso Not (intDataType = Cmb_DataType.SelectedIndex) Then
                            boolData = False
                        Else

                            Dim vntDataKindWk As NSD_PG_CtrlInfo.NSD_PG_Denpyou_DataKindInfo.NSD_DENPYOU_DATA_KIND = NSD_PG_CtrlInfo.NSD_PG_Denpyou_DataKindInfo.NSD_DENPYOU_DATA_KIND.KIND_ALL
                            ' The data-kind filter applies only when BlnCls_DataKind is set and a
                            ' specific kind is chosen. The record field is read by reflection, and
                            ' a record type lacking that field passes this filter.
                            If BlnCls_DataKind = True Then
                                vntDataKindWk = CType(Cmb_DataKind.SelectedItem, NSD_PG_CtrlInfo.NSD_PG_Denpyou_DataKindInfo).Int_DataKind
                                If vntDataKindWk <> NSD_PG_CtrlInfo.NSD_PG_Denpyou_DataKindInfo.NSD_DENPYOU_DATA_KIND.KIND_ALL Then
                                    O_FieldInfo = O_DkindInfoData.GetType.GetField(StrPub_Field_Name_InputDataKind)
                                    If O_FieldInfo IsNot Nothing Then
                                        Dim vntDataKind As Object = O_FieldInfo.GetValue(O_DkindInfoData)
                                        If vntDataKindWk <> vntDataKind Then
                                            ' A mismatch jumps to the label at the end of the
                                            ' Select, skipping the print-state test.
                                            boolData = False
                                            GoTo Out_DataKind
                                        End If
                                    End If
                                End If
                            End If

                            ' Radio button 2 accepts any print state, and Exit Select skips the
                            ' printed-flag test.
                            If Cls_RadioButton(2).SetRadioButton.Checked = True Then
                                '全て
                                Exit Select
                            End If

                            O_FieldInfo = Nothing
                            ' Radio button 0 keeps only records whose print flag is False; any
                            ' other choice keeps only those whose flag is True. A record without
                            ' the flag field is accepted.
                            O_FieldInfo = O_DkindInfoData.GetType.GetField(StrPub_Field_Name_DenpyouPrint)
                            If O_FieldInfo IsNot Nothing Then
                                Dim vntPrintFlg As Object = O_FieldInfo.GetValue(O_DkindInfoData)
                                If Cls_RadioButton(0).SetRadioButton.Checked = True Then
                                    '未印刷
                                    If CBool(vntPrintFlg) = True Then
                                        boolData = False
                                    End If
                                Else
                                    '印刷済
                                    If CBool(Not (vntPrintFlg)) Then
                                        boolData = False
                                    End If
                                End If
                            End If

                        End If
Out_DataKind:


                End Select

                ' Accepted: the key is tagged with its kind and appended to that kind's list, one
                ' index lower in Cls_DenpyouInfoList. E.g. a kind 2 record goes to list entry 1,
                ' raises element 2 of the counts by one and sets element 0 to 1.
                If boolData Then
                    '読み込んだレコード存在数を更新
                    I_Cls_Labo_Denpyou = CType(Cls_DenpyouInfoList(intDataType - 1), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                    ObjRef_SearchKeyInfo.Int_DataStyleNo = intDataType
                    With I_Cls_Labo_Denpyou
                        '読み込んだデータのリストオブジェクトを作成されていなかったら作成
                        If .Cls_ReadData Is Nothing Then
                            .Cls_ReadData = New ArrayList
                        End If

                        .Cls_ReadData.Add(ObjRef_SearchKeyInfo)

                    End With

                    IntCls_ReadDenpyouMaxCount(0) = 1
                    IntCls_ReadDenpyouMaxCount(intDataType) += 1

                Else
                    ' Rejected: the key is marked as not matching, and pending messages are
                    ' processed before the next record.
                    ObjRef_SearchKeyInfo.Bln_OkSearchKey = False
                    Application.DoEvents()
                End If
            End If 'If BlnCls_SearchStopCheck = False Then


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The menu item runs the same routine as the print button, and any exception is swallowed.
    ''' </summary>
    Private Sub TSMI_Out_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMI_PrintOut.Click
        Try
            Btn_PrintOut_Click_Sub()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closing goes through PgEnd, so the menu item and any other caller share one exit path.
    ''' </summary>
    Private Sub TSMI_End_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMI_End.Click
        Try
            PgEnd()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PgEnd()
        Try
            Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Delegates to SetChecked_TSMI_Visible_Info, and any exception is swallowed.
    ''' </summary>
    Private Sub TSMI_Visible_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMI_Visible.Click
        Try
            SetChecked_TSMI_Visible_Info()
        Catch ex As Exception

        End Try
    End Sub
End Class

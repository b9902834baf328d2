Public Class NSDDenpyouPrint
    Implements IDisposable

    ''' <summary>
    ''' Index into Mdl_SystemMain.ClsPub_Denpyou_PRunInfo. The preview, page-start and page-end
    ''' methods read the run mode, margins, picture number and check results through it. It starts
    ''' at 0, so a caller that never sets DenpyouKind works on the first slot.
    ''' </summary>
    Private IntCls_DenpyouKind As Integer = 0
    ''' <summary>
    ''' Page counter that PrintPage_Start advances once per page, and only in direct-print mode when
    ''' read data exists. PrintPage_End compares it with IntCls_PrintEndPageNo to stop the run. It
    ''' also uses the counter, minus one, as the index of the current record key in Cls_KeysList, so
    ''' page 1 maps to key 0.
    ''' </summary>
    Private IntCls_PrintPageNo As Integer = 0
    ''' <summary>
    ''' Last page number of a run. When NextPrint is True, printing continues only while the page
    ''' counter is below this value, so if it is left at 0 a run stops after its first page.
    ''' </summary>
    Private IntCls_PrintEndPageNo As Integer = 0
    ''' <summary>
    ''' When True, PrintPage_Start replaces the print pattern's Bln_PrintUnitOneData with
    ''' BlnCls_PrintUnitOneData, so the program's choice overrides the stored setting for the
    ''' current run.
    ''' </summary>
    Private BlnCls_CheckPrintUnitOneData As Boolean = False     '印刷単位：「一つのデータ（伝票枚数はシステム設定の枚数）」を一時無視するかどうか
    ''' <summary>
    ''' Read only when BlnCls_CheckPrintUnitOneData is True; otherwise the pattern's own setting
    ''' decides.
    ''' </summary>
    Private BlnCls_PrintUnitOneData As Boolean = False '印刷単位：「一つのデータ（伝票枚数はシステム設定の枚数）」で印刷するかどうか（プログラム側の設定）
    ''' <summary>
    ''' Search keys of the records being printed. Each item is cast to
    ''' NSDDataFile.NSD_DATA_SearchKeyInfo, and page N of a run uses item N-1, whose Int64_RecodeNo
    ''' chooses the record PrintPage_End writes back. The property stores the reference it is given,
    ''' so the caller and this class share one list instance.
    ''' </summary>
    Private Cls_KeysList As ArrayList = Nothing
    Private Cls_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing
    ''' <summary>
    ''' Slip names saved by SetDenpyouName_PRunInfo(True) in the same positions as
    ''' ClsPub_Denpyou_PRunInfo, and written back by position when it is called with False.
    ''' </summary>
    Private StrCls_DenpyouNameBk() As String
    '---------------------------------------------------
    '　外部イベント　
    '---------------------------------------------------
    Public Event Event_PrintReadData As E_PrintReadData

    ''' <summary>
    ''' Starts the page counter at 0, so the first page counted in direct-print mode gets number 1.
    ''' </summary>
    Public Sub New()
        Try
            IntCls_PrintPageNo = 0
        Catch ex As Exception

        End Try
    End Sub

    '---------------------------------------------------
    '　クラス破棄
    '---------------------------------------------------
    Public Overridable Overloads Sub Dispose() Implements IDisposable.Dispose
        Try
            ' Clear empties the list instance itself, so a caller that assigned the same ArrayList
            ' through KeysList also sees it empty afterwards. A second Dispose finds Nothing and
            ' does nothing.
            If Cls_KeysList IsNot Nothing Then
                Cls_KeysList.Clear()
                Cls_KeysList = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    '---------------------------------------------------
    '　伝票の種類　
    '---------------------------------------------------
    Public Property DenpyouKind() As Integer
        Get
            Return IntCls_DenpyouKind
        End Get
        Set(value As Integer)
            ' Changing the kind redirects every later read of the shared run info, including the
            ' mode that PrintPage_Start and PrintPage_End switch on, so a change during a print
            ' job mixes two kinds' settings.
            IntCls_DenpyouKind = value
        End Set
    End Property

    '---------------------------------------------------
    '　印刷中ページ番号　
    '---------------------------------------------------
    Public Property PrintPageNo() As Integer
        Get
            Return IntCls_PrintPageNo
        End Get
        Set(value As Integer)
            ' Setting this during a run shifts both the stop test and the key index used when
            ' PrintPage_End writes data back.
            IntCls_PrintPageNo = value
        End Set
    End Property

    '---------------------------------------------------
    '　印刷終了ページ番号　
    '---------------------------------------------------
    Public Property PrintEndPageNo() As Integer
        Get
            Return IntCls_PrintEndPageNo
        End Get
        Set(value As Integer)
            IntCls_PrintEndPageNo = value
        End Set
    End Property

    '---------------------------------------------------
    '　伝票印刷項目コントロールクラス　
    '---------------------------------------------------
    Public Property DKind() As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
        Get
            Return Cls_DKind
        End Get
        Set(value As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
            Cls_DKind = value
        End Set
    End Property


    '---------------------------------------------------
    '　検索データリスト　
    '---------------------------------------------------
    Public Property KeysList() As ArrayList
        Get
            Return Cls_KeysList
        End Get
        Set(value As ArrayList)
            ' Stored as the same reference, not a copy; later additions by the caller are seen by
            ' PrintPage_End, and Dispose clears the caller's list.
            Cls_KeysList = value
        End Set
    End Property


    '---------------------------------------------------
    '　印刷単位：「一つのデータ（伝票枚数はシステム設定の枚数）」を一時無視するかどうか　
    '---------------------------------------------------
    Public Property CheckPrintUnitOneData() As Boolean
        Get
            Return BlnCls_CheckPrintUnitOneData
        End Get
        Set(value As Boolean)
            BlnCls_CheckPrintUnitOneData = value
        End Set
    End Property


    '---------------------------------------------------
    '　印刷単位：「一つのデータ（伝票枚数はシステム設定の枚数）」で印刷するかどうか　（プログラム側の設定）
    '---------------------------------------------------
    Public Property PrintUnitOneData() As Boolean
        Get
            Return BlnCls_PrintUnitOneData
        End Get
        Set(value As Boolean)
            BlnCls_PrintUnitOneData = value
        End Set
    End Property


    '---------------------------------------------------
    '　伝票印刷プレビューメソッド　
    '　機能：　伝票プレビューを設定確認機能を行う
    '---------------------------------------------------
    '　引数：　(INP)ByVal sender As System.Object　　　　　：イベント発生元
    '---------------------------------------------------
    '　戻値：　なし　
    '---------------------------------------------------
    Public Sub Denpyou_PrintPreview(ByVal sender As Object, ByRef e As NSDClass.NSD_PrinterInfo.NSDPrintPreviewEventArgs)
        ' Any exception in the preview is swallowed, for example a kind with no Obj_Info or a
        ' printing failure. The caller then gets no dialog, and the result fields keep whatever
        ' was set before the failure.
        Try

            '内部データクラスの作成
            Select Case e.PreviewShowDataStyle
                ' The mode is written to the shared run info first, so the PrintPage handler,
                ' which runs inside the dummy Print call or the preview dialog, sees the mode this
                ' request needs. Data_SampleCheck maps to the setting check and every other style
                ' maps to preview.
                Case DenpyouPrint.NSDClass.NSD_PrintPreview_ShowDataStyle.Data_SampleCheck
                    Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Int_Mode =
                    NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_SettingCheck
                Case Else
                    Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Int_Mode =
                        NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_PrintPreview
            End Select

            ' The caller's picture number chooses which background image, rotation and preview
            ' margins PrintPreview_Picture and PrintPage_End use for every page of this preview.
            Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Int_DenpyouPictureNo =
                e.PriviewPictureNo

            '-----------------------------
            '伝票クラスの取得＆項目テンプレ作成
            '-----------------------------
            Dim tmpDKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing
            ' The kind's control object comes from the shared run info. It provides the PrintPage
            ' handler attached below and receives the layout to print.
            If Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Obj_Info IsNot Nothing Then
                tmpDKind = CType(
                    Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Obj_Info,
                    NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
            End If

            '印刷項目のコピー
            tmpDKind.Cls_PPI = Nothing
            ' The setting check works on a Clone of the caller's layout. The preview branch
            ' further down assigns e.PrinterPrintInfo itself to Cls_PPI instead.
            tmpDKind.Cls_PPI = CType(e.PrinterPrintInfo.Clone(), NSDPrinterPrintInfo.NSD_P_LayoutInfo)


            '内部データクラスの作成
            Select Case e.PreviewShowDataStyle
                ' The same style is tested again. Data_SampleCheck runs a silent print pass and
                ' returns early, so the dialog code below only runs for preview styles.
                Case DenpyouPrint.NSDClass.NSD_PrintPreview_ShowDataStyle.Data_SampleCheck
                    Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Int_Mode =
                        NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_SettingCheck

                    ' 要求項目NO.260(0000382):設定チェックのともない、PrintDocumentが設定されていないと、DefaultPageSettingsにアクセスできない。
                    ' 設定チェックでは、ダミーのPrintDocumentを作成し、設定した内容を反映して、チェックを行うようにする。
                    Dim tmpPDocument As System.Drawing.Printing.PrintDocument = New System.Drawing.Printing.PrintDocument()
                    ' A real PrintDocument is needed because the check reads DefaultPageSettings.
                    ' StandardPrintController prints without the status dialog that a
                    ' PrintDocument shows by default.
                    Try
                        AddHandler tmpPDocument.PrintPage, tmpDKind.Int_Instance_Event_PrintPage
                        tmpPDocument.PrintController = New System.Drawing.Printing.StandardPrintController()
                        Mdl_SystemMain.ClsPub_DenpyouPrint.SetPDocument(e.PrinterSetting, tmpPDocument)

                        ' Print calls the PrintPage handler before it returns. In setting-check
                        ' mode PrintPage_End only measures the items, without drawing, and sets
                        ' e.Cancel on that page, so the job ends after one page.
                        tmpPDocument.Print()


                        RemoveHandler tmpPDocument.PrintPage, tmpDKind.Int_Instance_Event_PrintPage
                    Finally
                        If tmpPDocument IsNot Nothing Then
                            ' Disposed in Finally, so the dummy document is released even when
                            ' Print throws.
                            CType(tmpPDocument, IDisposable).Dispose()
                        End If
                    End Try

                    ' The result is read back from the shared run info, which PrintData,
                    ' PrintCircle, PrintCheckMark and PrintXMark update during the pass.
                    ' Str_SettingErrItem names the first item that failed, prefixed by the last
                    ' name item seen before it.
                    e.SettingCheckErr = Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Bln_SettingCheckResultErr
                    e.SettingCheckErrItem = Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Str_SettingErrItem

                    '設定チェックで戻る。
                    Exit Sub

                Case Else
                    Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Int_Mode =
                        NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_PrintPreview
            End Select

            '-----------------------------
            'サンプルデータを使用するかどうか？
            '-----------------------------
            '------------------------------
            'プレビューの場合
            '------------------------------
            Select Case e.PreviewShowDataStyle
                ' Only Data_Input turns sample data off. Data_SampleCheck has already returned
                ' above, so every other style previews with sample data, and PrintPage_Start
                ' passes this flag out as BlnRef_UseSampleData.
                Case DenpyouPrint.NSDClass.NSD_PrintPreview_ShowDataStyle.Data_Input
                    'プレビュー時にサンプルデータを使用しない（名前表示項目入力をしている場合は印刷しないデータがない場合は印刷しない）
                    Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Bln_PrintPreviewDataSample = False
                Case Else
                    '------------------------------
                    '設定チェック場合
                    '------------------------------
                    'プレビュー時にサンプルデータを使用する
                    Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Bln_PrintPreviewDataSample = True
            End Select

            'プレビュー画面生成
            Dim tmpPreview As PrintPreview = New PrintPreview()
            ' The preview form is disposed in Finally, whether the dialog was shown, a message was
            ' shown instead, or an exception was thrown.
            Try
                'イベント 追加
                tmpPreview.Event_PrintPage = tmpDKind.Int_Instance_Event_PrintPage

                'プリンター名をコピー
                If Mdl_Common.NSDIsNullOrEmpty(e.PrinterSetting.Str_PrinterName) = False Then
                    ' An empty name leaves the preview's own PrinterName as it is. The code below
                    ' treats a Nothing name as the default printer.
                    tmpPreview.PrinterName = e.PrinterSetting.Str_PrinterName
                End If

                '指定されたプリンター名がマシンにインストールされているか？
                Dim findPName As Boolean = False
                ' The name must equal an installed printer name exactly. A Nothing name skips the
                ' search, because the default printer is assumed to exist.
                If tmpPreview.PrinterName IsNot Nothing Then
                    For Each prtName As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                        If tmpPreview.PrinterName = prtName Then
                            '見つかった。
                            findPName = True
                            Exit For
                        End If
                    Next
                Else
                    '既定のプリンタで動作なので、すでに存在は確認できている
                    findPName = True
                End If

                ' SetPDocument applies the saved paper source, size, orientation and resolution to
                ' the preview's document before the dialog renders pages through the kind's
                ' PrintPage handler.
                If findPName = True Then
                    '見つかった場合、プレビュー画面表示

                    '設定からドキュメントクラスを作成
                    SetPDocument(e.PrinterSetting, tmpPreview.PDocument)

                    '印刷項目の設定
                    tmpDKind.Cls_PPI = e.PrinterPrintInfo

                    ' The window title carries the name of the slip kind being previewed.
                    tmpPreview.Title = ("印刷プレビュー [" & tmpDKind.Str_Name & "]")

                    'プレビュー画面表示
                    tmpPreview.ShowDialog()
                Else
                    '見つからない場合、メッセージ表示
                    Call Mdl_Msg.NSDMsgBox("設定されている" & vbCrLf &
                                            " プリンタ:" & tmpPreview.PrinterName & vbCrLf &
                                            "が見つかりません。" & vbCrLf &
                                            "プリンター設定でプリンター名を指定してください。",
                                            MessageBoxButtons.OK, Nothing, MessageBoxIcon.None,
                                            MessageBoxDefaultButton.Button1, Nothing)

                End If


            Finally
                '破棄
                If tmpPreview IsNot Nothing Then
                    CType(tmpPreview, IDisposable).Dispose()
                End If
            End Try

        Catch ex As Exception

        End Try
    End Sub

    '---------------------------------------------------
    '　伝票の印刷項目の伝票名を設定　
    '　機能：　
    '---------------------------------------------------
    '　引数：　(INP)BlnVal_SetBackup:True=保存/False=設定
    '---------------------------------------------------
    '　戻値：　なし　
    '---------------------------------------------------
    Public Sub SetDenpyouName_PRunInfo(ByVal BlnVal_SetBackup As Boolean)
        ' A call with True snapshots Str_Name of each kind in the shared run info. A later call
        ' with False writes the snapshot back by the same index, so names changed in between are
        ' restored. Exceptions are swallowed.
        Try
            '--------------------
            '伝票名保存の場合
            '--------------------
            If BlnVal_SetBackup = True Then
                ' The old snapshot is dropped before anything else. If the run info is Nothing
                ' there is nothing to back up, and a following restore call then skips its branch.
                StrCls_DenpyouNameBk = Nothing

                If Mdl_SystemMain.ClsPub_Denpyou_PRunInfo Is Nothing Then
                    Exit Sub
                End If

                Dim tmpDKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
                ' The array is sized from the run info as it is at backup time, and the restore
                ' loop walks the length of this array, not the current run info.
                ReDim StrCls_DenpyouNameBk(0 To Mdl_SystemMain.ClsPub_Denpyou_PRunInfo.Length)

                For i As Integer = 0 To StrCls_DenpyouNameBk.Length - 1
                    ' Slots with no run info or no Obj_Info keep Nothing in the backup array.
                    If Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(i) IsNot Nothing _
                        AndAlso Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(i).Obj_Info IsNot Nothing Then

                        tmpDKind = CType(Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(i).Obj_Info,
                                         NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)

                        StrCls_DenpyouNameBk(i) = tmpDKind.Str_Name
                    End If
                Next i


                '--------------------
                '伝票の名前復元の場合
                '--------------------
            ElseIf StrCls_DenpyouNameBk IsNot Nothing Then
                Dim tmpDKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo

                For i As Integer = 0 To StrCls_DenpyouNameBk.Length - 1
                    ' A slot that was empty at backup time but holds an object now gets its
                    ' Str_Name set to Nothing, because the array entry for that index was never
                    ' filled.
                    If Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(i) IsNot Nothing _
               AndAlso Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(i).Obj_Info IsNot Nothing Then

                        tmpDKind = CType(
                            Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(i).Obj_Info,
                            NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                        tmpDKind.Str_Name = StrCls_DenpyouNameBk(i)

                    End If
                Next i

            End If

        Catch ex As Exception

        End Try
    End Sub

    '---------------------------------------------------
    '　印刷ページ開始イベント　
    '　機能：　サンプルデータを使用するか
    '---------------------------------------------------
    '　引数：　(INP)ByVal sender As System.Object　　　　　　　　　：イベント発生元
    '　　　　：(INP)ByRef e As PrintPageEventArgs　　　　　　　　　：PrintPageEventArgsデータクラス
    '　　　　：(OUT)ByRef ClsRef_DKind　　　　　　　　　　　　　　：伝票情報
    '　　　　：(OUT)ByRef BlnRef_NextPrint　　　　　　　　　　　　：次も印刷する場合はTrue
    '　　　　：(OUT)ByRef BlnRef_UseSampleData　　　　　　　　　　：サンプルデータを使用するか？
    '---------------------------------------------------
    '　戻値：　なし　
    '---------------------------------------------------
    Public Sub PrintPage_Start(ByVal sender As Object,
                               ByRef e As System.Drawing.Printing.PrintPageEventArgs,
                               ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo,
                               ByRef BlnRef_NextPrint As Boolean,
                               ByRef BlnRef_UseSampleData As Boolean)
        ' Runs at the start of each page. It fetches the kind, prepares the preview background and
        ' grid, and fills in the three output flags from the run mode. Any exception is swallowed,
        ' leaving the outputs as far as they were set.
        Try

            '-----------------------------
            '伝票クラスの取得＆項目テンプレ作成
            '-----------------------------
            If Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Obj_Info IsNot Nothing Then
                ' If Obj_Info is Nothing, ClsRef_DKind keeps whatever the caller passed in, and
                ' the code below uses that object.
                ClsRef_DKind = CType(Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Obj_Info,
                                     NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
            End If

            '-----------------------------
            'プレビュー表示のための背景イメージ設定(設定値より)
            '設定値と異なる場合、設定項目のあらゆる値の取得し直し
            '-----------------------------
            PrintPreview_Picture(e, ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind), ClsRef_DKind)
            '-----------------------------
            '印刷ページ開始初期化
            '-----------------------------
            '次の印刷は行わない
            BlnRef_NextPrint = False
            '通常データを使用する
            BlnRef_UseSampleData = False


            ' Before this switch the outputs are reset to "stop after this page" and "use real
            ' data". A mode not listed here, or a direct print with no read data, therefore prints
            ' one page with normal data.
            Select Case Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Int_Mode
                Case NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_PrinterPrint  '設定されたプリンターに直接印刷
                    '--------------------------------
                    '印刷データの取得（発生イベント）
                    '--------------------------------
                    If ClsRef_DKind.Cls_ReadData IsNot Nothing _
                        AndAlso ClsRef_DKind.Cls_ReadData.Count > 0 Then

                        '----------------
                        '帳票枚数加算
                        '----------------
                        '１枚印刷終了
                        If IntCls_PrintPageNo >= Integer.MaxValue Then
                            ' The counter wraps to 0 instead of overflowing. The first page after
                            ' a reset becomes 1, matching the key index of 0 that PrintPage_End
                            ' computes as counter minus one.
                            IntCls_PrintPageNo = 0
                        Else
                            IntCls_PrintPageNo += 1
                        End If

                        ' NextPrint starts as True in NSDPrintEventArgs. If no handler is
                        ' attached, or the handlers leave it alone, the run continues until
                        ' IntCls_PrintEndPageNo is reached. A handler stops the run by setting it
                        ' to False.
                        Dim tmpNPEventArgs As New NSDPrintEventArgs
                        '----------------
                        '印刷関係処理読み込み
                        '----------------
                        RaiseEvent Event_PrintReadData(Me, tmpNPEventArgs)

                        '--------------------------------------
                        '印刷単位：「一つのデータ（伝票枚数はシステム設定の枚数）」のデータかどうか
                        '--------------------------------------
                        Dim BlnLoc_PrintUnitOneData As Boolean
                        ' The pattern setting is taken from Cls_Printer_SettingInfoList at the
                        ' pattern number stored in the kind's run info.
                        BlnLoc_PrintUnitOneData = ClsRef_DKind.Cls_Printer_SettingInfoList(ClsRef_DKind.Cls_RunInfo.Int_PatternNo).Bln_PrintUnitOneData

                        '印刷単位：「一つのデータ（伝票枚数はシステム設定の枚数）」のデータを一時無視するとき
                        If BlnCls_CheckPrintUnitOneData = True Then
                            ' Example: the pattern has Bln_PrintUnitOneData True,
                            ' CheckPrintUnitOneData is True and PrintUnitOneData is False. The
                            ' local flag then becomes False, and the handler's NextPrint decides
                            ' whether another page follows. When the flag stays True, NextPrint
                            ' stays False and each Print call produces one page.
                            BlnLoc_PrintUnitOneData = BlnCls_PrintUnitOneData 'プログラム側の設定
                        End If


                        '一つのデータの場合
                        If BlnLoc_PrintUnitOneData = True Then
                            '印刷は伝票枚数分行う
                        Else
                            '印刷ごとに印刷終了イベントを発行する場合
                            'Do-While は印刷画面よりPrintPageイベントが発行される。
                            'よって外部で制御することができない。
                            '印刷ごとに印刷終了イベントを発行するには、PrintPageイベントでやるしかない
                            BlnRef_NextPrint = tmpNPEventArgs.NextPrint   'Falseの場合印刷停止
                        End If


                    End If

                ' Preview uses the sample-data choice that Denpyou_PrintPreview stored from the
                ' preview style.
                Case NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_PrintPreview  '印刷プレビュー表示
                    'プレビューの設定(サンプルデータを使うかどうか)
                    BlnRef_UseSampleData =
                        ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Bln_PrintPreviewDataSample


                Case NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_SettingCheck  '設定チェック（サンプルを使用して印刷パターンの設定で印刷ができるかどうかをチェックする）
                    ' In a setting check the items are measured with sample values whatever data
                    ' has been read.
                    BlnRef_UseSampleData = True '強制的にサンプルデータを使用

                Case Else
            End Select


        Catch ex As Exception

        End Try
    End Sub

    '---------------------------------------------------
    '　印刷ページ終了イベント　
    '　機能：　印刷項目をイベント内で印刷する
    '---------------------------------------------------
    '　引数：　(INP)ByVal sender As System.Object                      ：イベント発生元
    '　　　　：(INP)ByRef e As System.Drawing.Printing.PrintPageEventArgs：PrinPageEventArgsデータクラス
    '　　　　：(OUT)ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo　：伝票情報
    '　　　　：(OUT)ByRef BlnRef_NextPrint As Boolean　　　　　　　　　　　　　　　　：次も印刷する場合はTrue
    '---------------------------------------------------
    '　戻値：　なし　
    '---------------------------------------------------
    Public Sub PrintPage_End(ByVal sender As Object,
                               ByRef e As System.Drawing.Printing.PrintPageEventArgs,
                               ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo,
                               ByRef BlnRef_NextPrint As Boolean)

        ' Reused as the loop index for the entry items and again for the banner-text repetitions.
        Dim intLoc_VCnt As Integer
        Dim sngLoc_Margin_LEFT As Single
        Dim sngLoc_Margin_Top As Single

        ' Everything below draws in millimetres, which the PageUnit assignment sets. Item
        ' positions, margins and paper sizes are all compared or drawn in that unit. Any exception
        ' is swallowed, and HasMorePages is then left as the framework supplied it.
        Try
            '--------------------------
            '── 印刷物の設定（開始）
            '--------------------------
            '表示・印刷の座標単位を『ミリ』をセット
            e.Graphics.PageUnit = GraphicsUnit.Millimeter

            '------------------------
            '全体フォント設定
            '------------------------
            Call SetAllFont(ClsRef_DKind.Cls_PPI.Cls_AllFont)

            '--------------------------
            '【印刷位置設定】
            '　印刷開始座標をミリ単位で設定
            '--------------------------
            '**************************
            '印刷種類による印刷位置の取得
            '**************************
            sngLoc_Margin_LEFT = 0
            sngLoc_Margin_Top = 0
            ' The margins depend on the mode. Direct print and setting check use the layout's own
            ' margins. Preview uses the per-picture preview margins, with a fixed 1 mm added to
            ' the top; for example, a stored top margin of 4 for the current picture gives 5 mm.
            Select Case Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Int_Mode
                Case NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_PrinterPrint  '設定されたプリンターに直接印刷
                    'プリンターに印刷開始位置を取得
                    sngLoc_Margin_LEFT = ClsRef_DKind.Cls_PPI.Sng_Margin_LEFT
                    sngLoc_Margin_Top = ClsRef_DKind.Cls_PPI.Sng_Margin_Top

                Case NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_PrintPreview  '印刷プレビュー表示
                    'プレビュー表示のマージン値設定
                    sngLoc_Margin_LEFT = 0 + Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Sng_Preview_Margin_Left(Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Int_DenpyouPictureNo)
                    sngLoc_Margin_Top = 1 + Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Sng_Preview_Margin_Top(Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Int_DenpyouPictureNo)

                Case NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_SettingCheck  '設定チェック（サンプルを使用して印刷パターンの設定で印刷ができるかどうかをチェックする）
                    'プレビュー表示のマージン値設定
                    sngLoc_Margin_LEFT = ClsRef_DKind.Cls_PPI.Sng_Margin_LEFT
                    sngLoc_Margin_Top = ClsRef_DKind.Cls_PPI.Sng_Margin_Top

                    ' The kind's run info has its check result, error item name and millimetre
                    ' paper size reset before any item is measured in this pass.
                    ClsRef_DKind.Cls_RunInfo.Bln_SettingCheckResultErr = False   '設定チェック結果
                    ClsRef_DKind.Cls_RunInfo.Str_SettingErrItem = Nothing     '設定チェックでエラーがあった時の項目名

                    'ミリメートルに変換（項目の位置と同じ単位）
                    ClsRef_DKind.Cls_RunInfo.Sng_PaperSize_Width = 25.4 * ClsRef_DKind.Cls_RunInfo.Sng_PaperSize_Inch_Width
                    ClsRef_DKind.Cls_RunInfo.Sng_PaperSize_Height = 25.4 * ClsRef_DKind.Cls_RunInfo.Sng_PaperSize_Inch_Height

            End Select
            '--------------------------
            '項目印刷
            '--------------------------
            intLoc_VCnt = 0
            ' In setting-check mode the items are measured in order, and the loop stops at the
            ' first item that raises Bln_SettingCheckResultErr.
            Select Case Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Int_Mode
                Case NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_SettingCheck  '設定チェック（サンプルを使用して印刷パターンの設定で印刷ができるかどうかをチェックする）
                    Dim tmpItemName As String = Nothing
                    For intLoc_VCnt = 0 To ClsRef_DKind.Cls_PPI.EntryItems.Length - 1
                        '項目印刷
                        Call PrintItem(e, ClsRef_DKind.Cls_PPI.EntryItems(intLoc_VCnt), sngLoc_Margin_LEFT, sngLoc_Margin_Top, Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind))

                        ' tmpItemName keeps the text of the last Style_Name item seen, so an error
                        ' on a later item can be labelled with the name that comes before it.
                        If ClsRef_DKind.Cls_PPI.EntryItems(intLoc_VCnt).Int_ItemStyle = DenpyouPrint.NSDClass.NSD_PrintOutItem_Style.Style_Name Then
                            '名前が入力されていた場合
                            tmpItemName = ClsRef_DKind.Cls_PPI.EntryItems(intLoc_VCnt).Str_ItemName
                        End If

                        '設定チェックに設定チェック結果エラーがあった場合 
                        If Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Bln_SettingCheckResultErr = True Then
                            ' Example: name item "A" followed by a failing item "B" stores "A -
                            ' B". If no name item came before the failing item, only "B" is
                            ' stored.
                            Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Str_SettingErrItem =
                                ClsRef_DKind.Cls_PPI.EntryItems(intLoc_VCnt).Str_ItemName
                            If Mdl_Common.NSDIsNullOrEmpty(tmpItemName) = False Then
                                Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Str_SettingErrItem =
                                tmpItemName & " - " &
                                    Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Str_SettingErrItem
                            End If
                            Exit For
                        End If
                    Next

                Case Else
                    ' Other modes send every item to PrintItem. PrintItem itself skips items with
                    ' Bln_Print False, and items with no data unless they are name items.
                    For intLoc_VCnt = 0 To ClsRef_DKind.Cls_PPI.EntryItems.Length - 1
                        '項目印刷
                        Call PrintItem(e, ClsRef_DKind.Cls_PPI.EntryItems(intLoc_VCnt), sngLoc_Margin_LEFT, sngLoc_Margin_Top, Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind))
                    Next
            End Select

            'サンプル印刷の場合
            If Mdl_ProgramRegKeyCheck.BlnPub_SampleProgram = False Then
                ' The banner below is drawn only when BlnPub_SampleProgram is False and only in
                ' direct-print mode; preview and setting check never get it. The font set here
                ' stays current for any later drawing until it is set again.
                Select Case Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Int_Mode
                    Case NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_PrinterPrint  '設定されたプリンターに直接印刷
                        'フォントの設定
                        Mdl_SystemMain.ClsPub_NSDPBPS.SetFont(Drawing.SystemFonts.DefaultFont.Name, 11, False, False, False, False)

                        Dim sngLoc_PaperLong As Single = 0
                        Dim sngLoc_PaperShort As Single = 0
                        ' PaperSize keeps its portrait width and height, and Landscape decides
                        ' which of them runs across the page. After this, PaperLong is the
                        ' horizontal extent and PaperShort the vertical extent, both in hundredths
                        ' of an inch.
                        If e.PageSettings.Landscape = True Then
                            '横に長くしない
                            sngLoc_PaperLong = e.PageSettings.PaperSize.Height  '考え方逆
                            sngLoc_PaperShort = e.PageSettings.PaperSize.Width
                        Else
                            '横に長くする
                            sngLoc_PaperShort = e.PageSettings.PaperSize.Height  '考え方逆
                            sngLoc_PaperLong = e.PageSettings.PaperSize.Width
                        End If

                        '単位インチ→ミリ
                        sngLoc_PaperLong = sngLoc_PaperLong / 10
                        ' Dividing the long side by 10 gives tenth-inch columns: 827 becomes 82.7
                        ' columns. This line counts how many slip heights fit down the page:
                        ' 1169/100 = 11.69 inches, and with a 3.5-inch slip that is 3.34, which
                        ' CInt makes 3. The count is at least 1 and then gets one added, giving 4
                        ' bands.
                        Dim intLoc_MCnt As Integer = CInt(sngLoc_PaperShort / 100 / ClsRef_DKind.Cls_RunInfo.Sng_PaperSize_Inch_Height)
                        If intLoc_MCnt <= 0 Then
                            intLoc_MCnt = 1
                        End If

                        intLoc_MCnt = intLoc_MCnt + 1

                        '単位ミリ→ピクセル
                        sngLoc_PaperShort = ((sngLoc_PaperShort / 100) * 6)

                        ' Before the text is built, PaperShort has been turned into 6-per-inch
                        ' rows, the unit PrintData takes for Y: 1169/100*6 = 70.14 rows.
                        Dim StrLoc_ONE As String = Nothing
                        Dim StrLoc_LINE As String = Nothing
                        Dim clsLoc_Date As New NSDCalendar.NSDDate
                        StrLoc_ONE = "この伝票は印刷サンプルです　" _
                                       & clsLoc_Date.DateFormat(Now, "yyyy/MM/dd HH:mm") _
                                       & " 架空ソフト社(www.vendor.example)"
                        ' Number of copies needed to span the width. With 82.7 columns and a text
                        ' of 30 characters, Fix(2.76)+1 = 3, and the loop from 0 to 3 joins 4
                        ' copies, so the line is always longer than the width.
                        Dim intLoc_linecount As Integer = Fix(sngLoc_PaperLong / StrLoc_ONE.Length) + 1

                        For intLoc_VCnt = 0 To intLoc_linecount
                            If NSDIsNullOrEmpty(StrLoc_LINE) = False Then
                                StrLoc_LINE = StrLoc_LINE & " ** "
                            Else
                                StrLoc_LINE = "** "
                            End If

                            StrLoc_LINE = StrLoc_LINE & StrLoc_ONE
                        Next

                        ' The first band goes at column 1, row 1, with no box size or correction.
                        PrintData(e, StrLoc_LINE, 1, 1, 0, 0, 0, 0, 0, , , Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind))

                        Dim sngLoc_LinePitch As Single
                        Dim sngLoc_VCnt As Single
                        ' The pitch divides the rows by the band count: 70.14/4 = 17.535. Bands
                        ' land at about rows 17.5, 35.1 and 52.6, and at 70.14 if floating-point
                        ' steps reach it. Substring(1) drops the first character, so these rows
                        ' are offset from the first band.
                        sngLoc_LinePitch = sngLoc_PaperShort / intLoc_MCnt
                        For sngLoc_VCnt = sngLoc_LinePitch To sngLoc_PaperShort Step sngLoc_LinePitch
                            PrintData(e, StrLoc_LINE.Substring(1), 1, sngLoc_VCnt, 0, 0, 0, 0, 0, , , Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind))
                        Next

                        ' One last band is drawn 1.5 rows above the bottom edge, with two
                        ' characters dropped from the start.
                        PrintData(e, StrLoc_LINE.Substring(2), 1, sngLoc_PaperShort - 1.5, 0, 0, 0, 0, 0, , , Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind))

                End Select
            End If


            '--------------------
            '印刷時のフォーム用データを保存
            '--------------------
            With ClsRef_DKind
                'ファイル指定あり　データ指定あり
                If .IntCls_FileNo <> -1 AndAlso
                     .ObjCls_DataClassObject IsNot Nothing AndAlso
                     ClsPub_DataFile IsNot Nothing AndAlso
                    Cls_KeysList IsNot Nothing Then


                    ' Page to key: page 1 uses key 0 and page 3 uses key 2. A counter of 0, as in
                    ' preview where pages are not counted, also uses key 0.
                    Dim lngLoc_RecodeNo As Long = 0
                    '現在のデータ件数
                    Dim intLoc_KeyIndex As Integer = IntCls_PrintPageNo
                    Select Case intLoc_KeyIndex
                        Case Is > 0
                            '前に送る
                            intLoc_KeyIndex -= 1
                        Case Else
                            intLoc_KeyIndex = 0
                    End Select
                    ' DirectCast needs each list item to be exactly NSD_DATA_SearchKeyInfo. The
                    ' record number found is passed with the kind's data object to
                    ' Write_OneFiledData, which writes it to the DenpyouPrint field of that
                    ' record. This happens only when a file number other than -1, a data object,
                    ' the data file and the key list are all present.
                    lngLoc_RecodeNo = DirectCast(Cls_KeysList(intLoc_KeyIndex), NSDDataFile.NSD_DATA_SearchKeyInfo).Int64_RecodeNo

                    'データファイルに書き込み
                    ClsPub_DataFile.Write_OneFiledData(
                        CType(.IntCls_FileNo, NSDDataFile.NSD_FILE_NO),
                        lngLoc_RecodeNo,
                        .ObjCls_DataClassObject,
                        Mdl_Common.StrPub_Field_Name_DenpyouPrint,
                        True)

                End If
            End With

            '------------------------------
            '次に印刷するかを決める
            '------------------------------
            Select Case Mdl_SystemMain.ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Int_Mode
                ' A setting check cancels the job on this page, so the dummy Print in
                ' Denpyou_PrintPreview runs one page and returns. In other modes HasMorePages
                ' becomes True only when NextPrint is True and the counter is below
                ' IntCls_PrintEndPageNo. With an end page of 3, pages 1 and 2 continue and page 3
                ' stops.
                Case NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_SettingCheck  '設定チェック（サンプルを使用して印刷パターンの設定で印刷ができるかどうかをチェックする）
                    '設定チェックなので、印刷しない
                    e.Cancel = True
                    Exit Sub
            End Select

            '印刷を行う場合にはNextPrintイベントで印刷するか決定される
            '先に印刷可否を設定しているが印刷終了ページまで印刷
            If BlnRef_NextPrint = True Then
                '印刷を行う場合にはNextPrintイベントで印刷するか決定されるのでこの処理を行う
                If Me.IntCls_PrintPageNo >= Me.IntCls_PrintEndPageNo Then
                    '--------------------
                    '印刷が終了した
                    '--------------------
                    e.HasMorePages = False  ' ＦＡＬＳＥで終了
                Else
                    '印刷を次もする場合
                    e.HasMorePages = True   ' ＴＲＵＥ＝印刷を継続
                End If

            Else
                '--------------------
                '印刷が終了した
                '--------------------
                e.HasMorePages = False  ' ＦＡＬＳＥで終了
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the pattern's printer name is not empty. It does not check that the
    ''' printer is installed. An exception, such as a pattern number outside the list, leaves the
    ''' result False.
    ''' </summary>
    Public Function IsSettingOkPrinter(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, ByVal IntVal_PrintPattern As Integer) As Boolean
        IsSettingOkPrinter = False
        Try
            IsSettingOkPrinter =
                Not NSDIsNullOrEmpty(ClsRef_DKind.Cls_Printer_SettingInfoList(IntVal_PrintPattern).Str_PrinterName)
        Catch ex As Exception

        End Try
    End Function

    '---------------------------------------------------
    '　伝票印刷　
    '　機能：　
    '---------------------------------------------------
    '　引数：　(INP)ClsRef_DKind　　　　　　：伝票印刷項目コントロールクラス
    '　　　　：(INP)IntVal_PrintPattern　　：印刷パターン番号
    '---------------------------------------------------
    '　戻値：　なし　
    '---------------------------------------------------
    Public Sub DispDenpyou_Print(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, ByVal IntVal_PrintPattern As Integer)

        ' One direct print run of the given pattern. The Using block disposes the document even
        ' when Print throws, and any exception is swallowed without telling the caller.
        Try
            '-----------------------
            '印刷
            '-----------------------
            Using tmpPDocument As New System.Drawing.Printing.PrintDocument

                'ドキュメントに印字イベント追加
                AddHandler tmpPDocument.PrintPage, ClsRef_DKind.Int_Instance_Event_PrintPage

                'プリンター設定に印刷イベントセット
                SetPDocument(ClsRef_DKind.Cls_Printer_SettingInfoList(IntVal_PrintPattern), tmpPDocument)

                '印刷位置印刷単位をセット
                ClsRef_DKind.Cls_PPI = Nothing
                ' Cls_PPI becomes a Clone of the pattern's stored layout, not the stored object
                ' itself, and the PrintPage handler reads that clone for every page of the run.
                ClsRef_DKind.Cls_PPI = CType(ClsRef_DKind.Cls_PPI_List(IntVal_PrintPattern).Clone(), NSDPrinterPrintInfo.NSD_P_LayoutInfo)

                ' Sets the mode on the kind's own run info. A Nothing Cls_RunInfo leaves the mode
                ' as it was.
                If ClsRef_DKind.Cls_RunInfo IsNot Nothing Then
                    ClsRef_DKind.Cls_RunInfo.Int_Mode = NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_PrinterPrint
                End If

                ' StandardPrintController prints without the status dialog. Print calls the
                ' handler page by page until HasMorePages is False or the job is cancelled, and
                ' only then returns.
                tmpPDocument.PrintController = New System.Drawing.Printing.StandardPrintController()

                '印刷
                tmpPDocument.Print()

                'ドキュメントから印字イベント削除
                RemoveHandler tmpPDocument.PrintPage, ClsRef_DKind.Int_Instance_Event_PrintPage

            End Using

        Catch ex As Exception
        End Try
    End Sub

    '---------------------------------------------------
    '　プリンタセッティングをプリントドキュメントクラスにセット　
    '　機能：　主にボタンのドロップダウンメニュー選択で呼ばれる
    '　　　　：　印刷最終処理時にも使用される
    '---------------------------------------------------
    '　引数：　(INP)ClsRef_PSetting　　　　　　：プリンターセッティングデータクラス
    '　　　　：(INP)ClsRef_PDocument　　　　　：プリントドキュメントクラス
    '---------------------------------------------------
    '　戻値：　なし　
    '---------------------------------------------------
    Public Sub SetPDocument(ByRef ClsRef_PSetting As NSDPrinterInfo.SettingInfo, ByRef ClsRef_PDocument As System.Drawing.Printing.PrintDocument)

        ' Each setting is applied only when its Bln_ flag is True. A value that matches nothing on
        ' the printer leaves that printer's default in place. Exceptions are swallowed, so
        ' settings applied before a failure stay applied.
        Try
            With ClsRef_PSetting

                'プリンター名
                If Mdl_Common.NSDIsNullOrEmpty(.Str_PrinterName) = False Then
                    ' The name is set first, so the PaperSources, PaperSizes and
                    ' PrinterResolutions listed below belong to this printer. A Nothing or empty
                    ' name keeps the document's current printer.
                    ClsRef_PDocument.DefaultPageSettings.PrinterSettings.PrinterName = .Str_PrinterName
                End If

                Dim tmp As System.Drawing.Printing.PaperSource
                '給紙方法
                If .Bln_PaperSources = True Then
                    ' The paper source is matched by RawKind, and the first match wins.
                    For Each tmp In ClsRef_PDocument.PrinterSettings.PaperSources
                        If tmp.RawKind = .Int_PaperSources Then
                            ClsRef_PDocument.DefaultPageSettings.PaperSource = tmp
                            Exit For
                        End If
                    Next
                End If

                '用紙サイズ
                Dim tmp2 As System.Drawing.Printing.PaperSize
                If .Bln_PaperKind = True Then
                    For Each tmp2 In ClsRef_PDocument.PrinterSettings.PaperSizes
                        ' The paper size is matched by RawKind, and RawKind 0 (Custom) also by
                        ' the paper name. If nothing matches, the printer default is kept.
                        If tmp2.RawKind = .Int_PaperKind AndAlso (tmp2.RawKind <> 0 OrElse tmp2.PaperName = .Str_PaperName) Then
                            ClsRef_PDocument.DefaultPageSettings.PaperSize = tmp2
                            Exit For
                        End If
                    Next
                End If

                '用紙の方向
                If .Bln_PaperLandscape = True Then
                    ' Any value of Int_PaperLandscape other than vertical or horizontal leaves the
                    ' orientation unchanged.
                    Select Case .Int_PaperLandscape
                        Case NSDPrinterInfo.NSD_PG_PaperLandscape.Paper_Vertical
                            ClsRef_PDocument.DefaultPageSettings.Landscape = False
                        Case NSDPrinterInfo.NSD_PG_PaperLandscape.Paper_Horizontal
                            ClsRef_PDocument.DefaultPageSettings.Landscape = True
                    End Select
                End If

                '解像度
                Dim intLoc_RCnt As Integer
                Dim tmp3 As System.Drawing.Printing.PrinterResolution
                If .Bln_PrinterResolutions = True Then
                    ' The resolution is chosen by its position in the printer's list, not by its
                    ' value. Int_PrinterResolutions = 2 picks the third entry, and an index past
                    ' the end keeps the default.
                    intLoc_RCnt = 0
                    For Each tmp3 In ClsRef_PDocument.PrinterSettings.PrinterResolutions
                        If intLoc_RCnt = .Int_PrinterResolutions Then
                            ClsRef_PDocument.DefaultPageSettings.PrinterResolution = tmp3
                            Exit For
                        End If
                        intLoc_RCnt += 1
                    Next
                End If
            End With

        Catch ex As Exception

        End Try
    End Sub

    '---------------------------------------------------
    '　全体フォント設定　
    '　機能：　
    '---------------------------------------------------
    '　引数：　(INP)ClsVal_Font　　：全体フォントデータクラス
    '---------------------------------------------------
    '　戻値：　なし　
    '---------------------------------------------------
    Public Sub SetAllFont(ByVal ClsVal_Font As NSDClass.NSD_FontInfo.NSDFontInfo)
        Try

            ' A Clone is kept in ClsPub_AllFont. PrintItem falls back to it for items without
            ' their own font, and PrintPreview_Picture reads it for the grid numbers. The font is
            ' then made current in ClsPub_NSDPBPS. A Nothing argument throws on Clone, and the
            ' exception is swallowed with both left unchanged.
            ClsPub_AllFont = CType(ClsVal_Font.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
            With ClsVal_Font
                ClsPub_NSDPBPS.SetFont(
                         .FontName, .FontSize, .FontBold, .FontItalic, .FontStrikeout, .FontUnderline)
            End With
        Catch ex As Exception

        End Try

    End Sub

    '---------------------------------------------------
    '　項目印刷　
    '　機能：　項目入力設定に基づいて印刷する
    '---------------------------------------------------
    '　引数：　(INP)ByVal e As System.Drawing.Printing.PrintPageEventArgs　　：イベントデータクラス
    '        　(INP)ClsVal_PrintItem　　　　　　　　　　　　　　　　　　　　：印刷項目データクラス
    '　　　　：(INP)SngVal_Margin_Left　　　　　　　　　　　　　　　　　　：マージン量
    '　　　　：(INP)SngVal_Margin_Top　　　　　　　　　　　　　　　　　　：マージン量
    '　　　　：(INP)ClsRef_RunInfo　　　　　　　　　　　　　　　　　　　　：印刷実行情報
    '---------------------------------------------------
    '　戻値：　なし　
    '---------------------------------------------------
    Public Sub PrintItem(ByVal e As System.Drawing.Printing.PrintPageEventArgs,
                         ByVal ClsVal_PrintItem As NSDPrinterPrintInfo.NSDPPI_ItemInfo,
                         ByVal SngVal_Margin_Left As Single,
                         ByVal SngVal_Margin_Top As Single,
                         ByRef ClsRef_RunInfo As NSDPrinterInfo.RunInfo)
        Try
            ' Items switched off are skipped. Non-name items with empty data are skipped too.
            ' Style_Name items get past this check, but no case below matches them, so they are
            ' never drawn.
            If ClsVal_PrintItem.Bln_Print = False Then Exit Sub
            If ClsVal_PrintItem.Int_ItemStyle <> DenpyouPrint.NSDClass.NSD_PrintOutItem_Style.Style_Name AndAlso
                    NSDIsNullOrEmpty(ClsVal_PrintItem.Str_PrintData) = True Then Exit Sub

            With ClsVal_PrintItem
                Select Case .Int_ItemStyle
                    ' Data items are positioned by column and row (Sng_Print_X and Sng_Print_Y).
                    ' Their per-item correction, plus the page margin passed in, goes to PrintData
                    ' in millimetres.
                    Case DenpyouPrint.NSDClass.NSD_PrintOutItem_Style.Style_Data  '項目
                        'フォントを再設定するか？チェック
                        Dim ClsLoc_Font As New NSDClass.NSD_FontInfo.NSDFontInfo
                        'フォント指定がない場合
                        If ClsVal_PrintItem.Cls_Font Is Nothing Then
                            ' An item without its own font uses a Clone of the overall font set by
                            ' SetAllFont.
                            ClsLoc_Font = CType(ClsPub_AllFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                        Else
                            ClsLoc_Font = CType(ClsVal_PrintItem.Cls_Font.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                        End If

                        'フォント一致で比較
                        Dim blnLoc_FontCheck As Boolean = ClsPub_CheckFont.IsEqualFont(ClsLoc_Font, ClsPub_NSDPBPS.UseFont)

                        ' SetFont is called only when the wanted font differs from the current
                        ' one. The font is not restored afterwards, so the next item compares
                        ' against whatever this item left.
                        If blnLoc_FontCheck = False Then
                            With ClsLoc_Font
                                ClsPub_NSDPBPS.SetFont(
                                    .FontName, .FontSize, .FontBold, .FontItalic, .FontStrikeout, .FontUnderline)
                            End With
                        End If

                        Dim sngLoc_Width_Size As Single = 0
                        Dim sngLoc_Row_Size As Single = 0
                        Dim StrLoc_Data As String

                        '横幅の設定がスタイルの場合 A4横幅のインチ(10.35ｲﾝﾁ/大きさMAX)×横幅
                        If ClsVal_PrintItem.Sng_Print_Width_Count > 1 Then
                            ' The width count is in tenth-inch columns, so a count of 20 gives
                            ' 50.8 mm. A count of 1 or less leaves the width at 0, and 0 is what
                            ' PrintData receives.
                            sngLoc_Width_Size = 2.54 * ClsVal_PrintItem.Sng_Print_Width_Count

                            Select Case ClsVal_PrintItem.Int_Print_Width_Align
                                Case NSDClass.NSD_HorizontalAlignment.Left  '横幅調整タイプ-左端
                                    ' The horizontal alignment is taken from Int_Print_Width_Align
                                    ' whenever the width count or the row count is above 1.
                                    ' Otherwise it falls back to Position_V_TOP.
                                    ClsPub_NSDPBPS.TextHState = NSDPrintOut.NSDTextPositionStyle.Position_V_TOP
                                Case NSDClass.NSD_HorizontalAlignment.Center  '横幅調整タイプ-中央
                                    ClsPub_NSDPBPS.TextHState = NSDPrintOut.NSDTextPositionStyle.Position_V_CENTER
                                Case NSDClass.NSD_HorizontalAlignment.Right  '横幅調整タイプ-右端
                                    ClsPub_NSDPBPS.TextHState = NSDPrintOut.NSDTextPositionStyle.Position_V_BOTTOM
                            End Select


                            '行
                        ElseIf ClsVal_PrintItem.Sng_Print_Row_Count > 1 Then
                            Select Case ClsVal_PrintItem.Int_Print_Width_Align
                                Case NSDClass.NSD_HorizontalAlignment.Left  '横幅調整タイプ-左端
                                    ClsPub_NSDPBPS.TextHState = NSDPrintOut.NSDTextPositionStyle.Position_V_TOP
                                Case NSDClass.NSD_HorizontalAlignment.Center  '横幅調整タイプ-中央
                                    ClsPub_NSDPBPS.TextHState = NSDPrintOut.NSDTextPositionStyle.Position_V_CENTER
                                Case NSDClass.NSD_HorizontalAlignment.Right  '横幅調整タイプ-右端
                                    ClsPub_NSDPBPS.TextHState = NSDPrintOut.NSDTextPositionStyle.Position_V_BOTTOM
                            End Select

                        Else
                            ClsPub_NSDPBPS.TextHState = NSDPrintOut.NSDTextPositionStyle.Position_V_TOP
                        End If

                        '縦の設定がスタイルの場合 35ﾐﾘ(4.233333ｲﾝﾁ/大きさMAX)×縦で割る
                        If ClsVal_PrintItem.Sng_Print_Row_Count > 1 Then
                            ' The row count is in sixth-inch rows of 4.2333 mm, so 3 rows give
                            ' 12.7 mm. A count of 1 or less leaves the height at 0.
                            sngLoc_Row_Size = 4.233333333333333 * ClsVal_PrintItem.Sng_Print_Row_Count
                            Select Case ClsVal_PrintItem.Int_Print_Row_Align
                                Case NSDClass.NSD_VerticalAlignment.Top  '縦調整タイプ-上部
                                    ClsPub_NSDPBPS.TextVState = NSDPrintOut.NSDTextPositionStyle.Position_V_TOP
                                Case NSDClass.NSD_VerticalAlignment.Center  '縦調整タイプ-中央
                                    ClsPub_NSDPBPS.TextVState = NSDPrintOut.NSDTextPositionStyle.Position_V_CENTER
                                Case NSDClass.NSD_VerticalAlignment.Bottom  '縦調整タイプ-下部
                                    ClsPub_NSDPBPS.TextVState = NSDPrintOut.NSDTextPositionStyle.Position_V_BOTTOM
                            End Select
                        ElseIf ClsVal_PrintItem.Sng_Print_Width_Count > 1 Then
                            Select Case ClsVal_PrintItem.Int_Print_Row_Align
                                Case NSDClass.NSD_VerticalAlignment.Top  '縦調整タイプ-上部
                                    ClsPub_NSDPBPS.TextVState = NSDPrintOut.NSDTextPositionStyle.Position_V_TOP
                                Case NSDClass.NSD_VerticalAlignment.Center  '縦調整タイプ-中央
                                    ClsPub_NSDPBPS.TextVState = NSDPrintOut.NSDTextPositionStyle.Position_V_CENTER
                                Case NSDClass.NSD_VerticalAlignment.Bottom  '縦調整タイプ-下部
                                    ClsPub_NSDPBPS.TextVState = NSDPrintOut.NSDTextPositionStyle.Position_V_BOTTOM
                            End Select
                        Else
                            ClsPub_NSDPBPS.TextVState = NSDPrintOut.NSDTextPositionStyle.Position_V_TOP
                        End If

                        '印刷内容（必要な体裁に変更）
                        StrLoc_Data = ClsVal_PrintItem.Str_PrintData


                        '項目入力値の設定が固定桁数の場合
                        If ClsVal_PrintItem.Int_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount Then
                            ' 横位置の揃え
                            Select Case ClsVal_PrintItem.Int_Print_FixCount_Align
                                ' Left alignment leaves the data as it is, with no padding and no
                                ' truncation.
                                Case NSDClass.NSD_HorizontalAlignment.Left  '横幅調整タイプ-左端

                                Case NSDClass.NSD_HorizontalAlignment.Right  '横幅調整タイプ-右端
                                    If ClsVal_PrintItem.Int_Print_FixCount > 1 Then
                                        ' Padding and then keeping the last N characters
                                        ' right-aligns the data. "123" with FixCount 6 becomes "
                                        ' 123". Longer data loses characters from the left:
                                        ' "12345678" becomes "345678".
                                        StrLoc_Data = Space(ClsVal_PrintItem.Int_Print_FixCount) & StrLoc_Data
                                        StrLoc_Data = StrLoc_Data.Substring(StrLoc_Data.Length - ClsVal_PrintItem.Int_Print_FixCount)
                                    End If
                            End Select
                        End If
                        '------------------------------
                        '印刷項目印刷
                        '------------------------------
                        '印刷
                        PrintData(e, StrLoc_Data, .Sng_Print_X, .Sng_Print_Y,
                                  sngLoc_Width_Size, sngLoc_Row_Size,
                                  .Sng_Print_Hosei_X + SngVal_Margin_Left,
                                  .Sng_Print_Hosei_Y + SngVal_Margin_Top, .Sng_Print_Width_Space, , , ClsRef_RunInfo)

                    Case DenpyouPrint.NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle    '円
                        ' Circle, check mark and X mark are drawn only when Str_PrintData compares
                        ' equal to True. The width and row counts give the box size, and
                        ' Sng_Print_Width_Space is passed as the line width.
                        If .Str_PrintData = True Then
                            PrintCircle(e, .Sng_Print_X, .Sng_Print_Y,
                                    .Sng_Print_Width_Count, .Sng_Print_Row_Count, .Sng_Print_Width_Space,
                                    .Sng_Print_Hosei_X + SngVal_Margin_Left, .Sng_Print_Hosei_Y + SngVal_Margin_Top, ClsRef_RunInfo)
                        End If
                    Case DenpyouPrint.NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark    'check
                        If .Str_PrintData = True Then
                            PrintCheckMark(e, .Sng_Print_X, .Sng_Print_Y,
                                    .Sng_Print_Width_Count, .Sng_Print_Row_Count,
                                    .Sng_Print_Width_Space, .Sng_Print_Hosei_X + SngVal_Margin_Left,
                                    .Sng_Print_Hosei_Y + SngVal_Margin_Top, ClsRef_RunInfo)
                        End If
                    Case DenpyouPrint.NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark       'ｘマーク
                        If .Str_PrintData = True Then
                            ' The X mark's variant comes from Int_ItemSubStyle, cast to the XMark
                            ' style enumeration.
                            PrintXMark(e, CType(.Int_ItemSubStyle, DenpyouPrint.NSDClass.NSD_PrintOutItem_XMark_Style),
                                       .Sng_Print_X, .Sng_Print_Y,
                                        .Sng_Print_Width_Count, .Sng_Print_Row_Count, .Sng_Print_Width_Space,
                                        .Sng_Print_Hosei_X + SngVal_Margin_Left,
                                        .Sng_Print_Hosei_Y + SngVal_Margin_Top, ClsRef_RunInfo)
                        End If

                End Select

            End With

        Catch ex As Exception

        End Try

    End Sub

    '////////////////////////////////////////////////////////////////////////////////
    Public Sub PrintData(ByVal e As System.Drawing.Printing.PrintPageEventArgs,
                    ByVal StrVal_Data As String,
                    ByVal SngVal_X As Single,
                    ByVal SngVal_Y As Single,
                    Optional ByVal SngVal_Width As Single = Nothing,
                    Optional ByVal SngVal_Height As Single = Nothing,
                    Optional ByVal SngVal_HoseiX As Single = Nothing,
                    Optional ByVal SngVal_HoseiY As Single = Nothing,
                    Optional ByVal SngVal_WidthSpace As Single = Nothing,
                    Optional ByVal BlnVal_FontSizeAuto As Boolean = True,
                    Optional ByVal ClsVal_Color As Color = Nothing,
                        Optional ByRef ClsRef_RunInfo As NSDPrinterInfo.RunInfo = Nothing)
        ' Draws or measures one text item. Any exception is swallowed, so a failed item is neither
        ' drawn nor reported in setting-check mode.
        Try
            '色設定無し
            If ClsVal_Color = Nothing Then
                ClsVal_Color = Drawing.Color.Black
            End If
            ' Columns are tenths of an inch and rows are sixths of an inch. X=15, Y=3 with
            ' HoseiX=2 gives 38.1+2 = 40.1 mm across and 12.7 mm down.
            Dim sngLoc_X As Single = (SngVal_X / 10) * 25.4 + SngVal_HoseiX      'm->ﾐﾘ ﾐﾘ単位を単位に合わせる
            Dim sngLoc_Y As Single = (SngVal_Y / 6) * 25.4 + SngVal_HoseiY      'm->ﾐﾘ ﾐﾘ単位を単位に合わせる

            ' In setting-check mode nothing is drawn. Only the text's box is tested, and
            ' Bln_SettingCheckResultErr is set to True on failure and never cleared here.
            If ClsRef_RunInfo.Int_Mode = NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_SettingCheck Then  '設定チェック（サンプルを使用して印刷パターンの設定で印刷ができるかどうかをチェックする）
                'ミリメートル単位
                If sngLoc_X < 0 OrElse sngLoc_Y < 0 Then
                    '設定チェックエラー
                    ClsRef_RunInfo.Bln_SettingCheckResultErr = True
                    Exit Sub
                End If
                '印字サイズの取得
                Dim sngLoc_Width As Single = 0
                Dim sngLoc_Height As Single = 0
                ' The measured size depends on the font that is current in ClsPub_NSDPBPS when
                ' this runs.
                ClsPub_NSDPBPS.GetPrintDrawTextSize(e, StrVal_Data, sngLoc_Width, sngLoc_Height, Drawing.Text.TextRenderingHint.ClearTypeGridFit)

                '間隔空けタイプの印刷の場合、幅を確認してから印刷する
                If SngVal_WidthSpace <> 0 Then
                    'ミリメートル単位で幅を計算
                    sngLoc_Width = StrVal_Data.Length * (SngVal_WidthSpace * 2.54)
                End If

                ' With spacing, the width comes from the character count instead of the measured
                ' width: "1234" with WidthSpace 1 gives 4 × 2.54 = 10.16 mm. The right and bottom
                ' edges are then compared with the paper size.
                sngLoc_X = sngLoc_X + sngLoc_Width
                sngLoc_Y = sngLoc_Y + sngLoc_Height

                '設定チェック
                If sngLoc_X > ClsRef_RunInfo.Sng_PaperSize_Width OrElse
                    sngLoc_Y > ClsRef_RunInfo.Sng_PaperSize_Height Then
                    '設定チェックエラー
                    ClsRef_RunInfo.Bln_SettingCheckResultErr = True
                End If
                Exit Sub

            Else
                ' Spaced printing draws one character at a time, moving X by WidthSpace × 2.54 mm
                ' after each one: WidthSpace 1.5 moves 3.81 mm per character.
                If SngVal_WidthSpace = 0 Then
                    '通常印刷
                    ClsPub_NSDPBPS.PrintDrawText(
                        e, StrVal_Data, sngLoc_X, sngLoc_Y, SngVal_Width, SngVal_Height, ClsVal_Color, BlnVal_FontSizeAuto)
                Else
                    '間隔空けタイプの印刷
                    Dim StrLoc_onestr As String = Nothing
                    For intLoc_Cnt As Integer = 0 To StrVal_Data.Length - 1
                        StrLoc_onestr = StrVal_Data.Substring(intLoc_Cnt, 1)
                        ClsPub_NSDPBPS.PrintDrawText(
                            e, StrLoc_onestr, sngLoc_X, sngLoc_Y, SngVal_Width, SngVal_Height, ClsVal_Color, BlnVal_FontSizeAuto)
                        sngLoc_X = sngLoc_X + (SngVal_WidthSpace * 2.54)
                    Next

                End If
            End If


        Catch ex As Exception

        End Try
    End Sub

    '///////////////////////////////////////////////////////////////////////////////////
    Public Sub PrintCircle(ByVal e As System.Drawing.Printing.PrintPageEventArgs,
                               ByVal SngVal_X As Single,
                               ByVal SngVal_Y As Single,
                               ByVal SngVal_Width As Single,
                               ByVal SngVal_Height As Single,
                               ByVal SngVal_LineWidth As Single,
                               Optional ByVal SngVal_HoseiX As Single = Nothing,
                               Optional ByVal SngVal_HoseiY As Single = Nothing,
                               Optional ByRef ClsRef_RunInfo As NSDPrinterInfo.RunInfo = Nothing)
        Try
            ' The circle's bounding box: a width of 2 columns gives 5.08 mm and a height of 1 row
            ' gives 4.233 mm. The top-left is converted the same way as in PrintData.
            Dim sngLocX As Single = (SngVal_X / 10) * 25.4 + SngVal_HoseiX      'm->ﾐﾘ ﾐﾘ単位を単位に合わせる
            Dim sngLocY As Single = (SngVal_Y / 6) * 25.4 + SngVal_HoseiY      'm->ﾐﾘ ﾐﾘ単位を単位に合わせる

            Dim sngLocWidth As Single = 2.54 * SngVal_Width
            Dim sngLocHeight As Single = (4.233333333333333 * SngVal_Height)

            If ClsRef_RunInfo.Int_Mode = NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_SettingCheck Then  '設定チェック（サンプルを使用して印刷パターンの設定で印刷ができるかどうかをチェックする）
                ' In setting-check mode only the top-left and bottom-right corners of the box are
                ' tested, and nothing is drawn.
                If sngLocX < 0 OrElse sngLocY < 0 Then
                    '設定チェックエラー
                    ClsRef_RunInfo.Bln_SettingCheckResultErr = True
                    Exit Sub
                End If

                sngLocX = sngLocX + sngLocWidth
                sngLocY = sngLocY + sngLocHeight

                '設定チェック
                If sngLocX > ClsRef_RunInfo.Sng_PaperSize_Width OrElse
                    sngLocY > ClsRef_RunInfo.Sng_PaperSize_Height Then
                    '設定チェックエラー
                    ClsRef_RunInfo.Bln_SettingCheckResultErr = True
                End If
                Exit Sub
            End If

            ClsPub_NSDPBPS.PrintCircle(e, sngLocX, sngLocY, sngLocWidth, sngLocHeight, Color.Black, SngVal_LineWidth, System.Drawing.Drawing2D.DashStyle.Solid)
        Catch ex As Exception

        End Try
    End Sub

    '/////////////////////////////////////////////////////////////////////////////////////
    Public Sub PrintCheckMark(ByVal e As System.Drawing.Printing.PrintPageEventArgs,
                           ByVal SngVal_X As Single,
                           ByVal SngVal_Y As Single,
                           ByVal SngVal_Width As Single,
                           ByVal SngVal_Height As Single,
                           ByVal SngVal_LineWidth As Single,
                           Optional ByVal SngVal_HoseiX As Single = Nothing,
                           Optional ByVal SngVal_HoseiY As Single = Nothing,
                           Optional ByRef ClsRef_RunInfo As NSDPrinterInfo.RunInfo = Nothing)
        Try
            ' The three points form a check: left at half height, bottom at half width, then
            ' top-right. X=10, Y=6, W=2, H=1 with no correction gives (25.4, 27.52), (27.94,
            ' 29.63) and (30.48, 25.4) in millimetres.
            Dim ClsLoc_Lines(0 To 2) As System.Drawing.PointF

            'チェックマークの大きさは指定された座標の大きさではなく、　http://e-words.jp/w/チェックマーク.html
            'チェックマーク（笑）のサイズに応じる
            Dim sngLocY As Single = (SngVal_Y / 6) * 25.4 + SngVal_HoseiY      'm->ﾐﾘ ﾐﾘ単位を単位に合わせる
            Dim sngLocHight As Single = (4.233333333333333 * SngVal_Height) / 2

            ClsLoc_Lines(0).X = (SngVal_X / 10) * 25.4 + SngVal_HoseiX      'm->ﾐﾘ ﾐﾘ単位を単位に合わせる
            ClsLoc_Lines(0).Y = sngLocY + sngLocHight
            ClsLoc_Lines(1).X = ClsLoc_Lines(0).X + ((2.54 * SngVal_Width) / 2)
            ClsLoc_Lines(1).Y = sngLocY + sngLocHight * 2
            ClsLoc_Lines(2).X = ClsLoc_Lines(0).X + (2.54 * SngVal_Width)
            ClsLoc_Lines(2).Y = sngLocY

            ' In setting-check mode each point is tested in order, and the first one outside the
            ' paper sets the error and ends the method without drawing.
            If ClsRef_RunInfo.Int_Mode = NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_SettingCheck Then  '設定チェック（サンプルを使用して印刷パターンの設定で印刷ができるかどうかをチェックする）
                Dim intLoc_LineCnt As Integer
                For intLoc_LineCnt = 0 To ClsLoc_Lines.Length - 1
                    If ClsLoc_Lines(intLoc_LineCnt).X < 0 OrElse ClsLoc_Lines(intLoc_LineCnt).Y < 0 Then
                        '設定チェックエラー
                        ClsRef_RunInfo.Bln_SettingCheckResultErr = True
                        Exit Sub
                    End If

                    '設定チェック
                    If ClsLoc_Lines(intLoc_LineCnt).X > ClsRef_RunInfo.Sng_PaperSize_Width OrElse
                        ClsLoc_Lines(intLoc_LineCnt).Y > ClsRef_RunInfo.Sng_PaperSize_Height Then
                        '設定チェックエラー
                        ClsRef_RunInfo.Bln_SettingCheckResultErr = True
                        Exit Sub
                    End If

                Next
                Exit Sub
            End If

            ClsPub_NSDPBPS.PrintLines(e, ClsLoc_Lines, Color.Black, SngVal_LineWidth, System.Drawing.Drawing2D.DashStyle.Solid, NSDPrintOut.ArrowCapStyle.NoStyle)


        Catch ex As Exception

        End Try
    End Sub

    '//////////////////////////////////////////////////////////////////////////////////////////////////////
    Public Sub PrintXMark(ByVal e As System.Drawing.Printing.PrintPageEventArgs,
                           ByVal IntVal_X_Style As NSDClass.NSD_PrintOutItem_XMark_Style,
                           ByVal SngVal_X As Single,
                           ByVal SngVal_Y As Single,
                           ByVal SngVal_Width As Single,
                           ByVal SngVal_Height As Single,
                           ByVal SngVal_LineWidth As Single,
                           Optional ByVal SngVal_HoseiX As Single = Nothing,
                           Optional ByVal SngVal_HoseiY As Single = Nothing,
                           Optional ByRef ClsRef_RunInfo As NSDPrinterInfo.RunInfo = Nothing)
        Try
            ' ClsLoc_Line runs from top-left to bottom-right, and ClsLoc_Line2 runs from
            ' bottom-left to top-right of the item's box.
            Dim ClsLoc_Line(0 To 1) As System.Drawing.PointF
            Dim ClsLoc_Line2(0 To 1) As System.Drawing.PointF
            Dim sngLocY As Single = (SngVal_Y / 6) * 25.4 + SngVal_HoseiY            'm->ﾐﾘ:SngVal_X, SngVal_HoseiX 'ﾐﾘ単位を単位に合わせる:SngVal_Y, SngVal_HoseiY  

            Dim sngLoc_CutWidth As Single
            Dim sngLoc_CutHight As Single
            Dim sngLoc_cut2 As Single
            '線を書く
            Select Case IntVal_X_Style
                Case NSDClass.NSD_PrintOutItem_XMark_Style.Style_UpRight_HalfDownRight,
                    NSDClass.NSD_PrintOutItem_XMark_Style.Style_UpRight_QuarterDownRight
                    '開始位置
                    '中心を0にする
                    '右下


                    Select Case IntVal_X_Style
                        ' The Half styles cut a quarter of the box from each end. A width of 4
                        ' columns (10.16 mm) is cut by 2.54 mm at each side, leaving a 5.08 mm
                        ' stroke, half the diagonal.
                        Case NSDClass.NSD_PrintOutItem_XMark_Style.Style_UpRight_HalfDownRight
                            sngLoc_CutWidth = ((2.54 * (SngVal_Width / 4)))
                            sngLoc_CutHight = ((4.233333333333333 * SngVal_Height) / 4)
                        ' The Quarter styles cut 1.5 times as much. The 10.16 mm box loses 3.81 mm
                        ' at each side, leaving 2.54 mm, a quarter of the diagonal, centred in the
                        ' box.
                        Case Else
                            sngLoc_CutWidth = ((2.54 * (SngVal_Width / 4)))
                            sngLoc_CutHight = ((4.233333333333333 * SngVal_Height) / 4)
                            sngLoc_cut2 = sngLoc_CutWidth / 2
                            sngLoc_CutWidth = sngLoc_CutWidth + sngLoc_cut2
                            sngLoc_CutHight = sngLoc_CutHight + (sngLoc_CutHight / 2)
                    End Select


                    ClsLoc_Line(0).X = (SngVal_X / 10) * 25.4 + SngVal_HoseiX + sngLoc_CutWidth
                    ClsLoc_Line(0).Y = sngLocY + sngLoc_CutHight
                    '終了位置
                    '真ん中に持ってきて
                    ClsLoc_Line(1).X = (SngVal_X / 10) * 25.4 + SngVal_HoseiX + (2.54 * SngVal_Width) - sngLoc_CutWidth
                    ClsLoc_Line(1).Y = (sngLocY + (4.233333333333333 * SngVal_Height) - sngLoc_CutHight)

                Case Else
                    ' Every other style uses the full corner-to-corner diagonal.
                    ClsLoc_Line(0).X = (SngVal_X / 10) * 25.4 + SngVal_HoseiX
                    ClsLoc_Line(0).Y = sngLocY
                    ClsLoc_Line(1).X = ClsLoc_Line(0).X + (2.54 * SngVal_Width)
                    ClsLoc_Line(1).Y = (sngLocY + (4.233333333333333 * SngVal_Height))

            End Select

            Select Case IntVal_X_Style
                Case NSDClass.NSD_PrintOutItem_XMark_Style.Style_DownRight_HalfUpRight,
                    NSDClass.NSD_PrintOutItem_XMark_Style.Style_DownRight_QuarterUpRight
                    '開始位置
                    '中心を0にする
                    '右上

                    Select Case IntVal_X_Style
                        ' The same shortening is applied to the second stroke when a DownRight
                        ' Half or Quarter style is chosen.
                        Case NSDClass.NSD_PrintOutItem_XMark_Style.Style_DownRight_HalfUpRight
                            sngLoc_CutWidth = ((2.54 * (SngVal_Width / 4)))
                            sngLoc_CutHight = ((4.233333333333333 * SngVal_Height) / 4)
                        Case Else
                            sngLoc_CutWidth = ((2.54 * (SngVal_Width / 4)))
                            sngLoc_CutHight = ((4.233333333333333 * SngVal_Height) / 4)
                            sngLoc_cut2 = sngLoc_CutWidth / 2
                            sngLoc_CutWidth = sngLoc_CutWidth + sngLoc_cut2
                            sngLoc_CutHight = sngLoc_CutHight + (sngLoc_CutHight / 2)

                    End Select

                    ClsLoc_Line2(0).X = (SngVal_X / 10) * 25.4 + SngVal_HoseiX + sngLoc_CutWidth
                    ClsLoc_Line2(0).Y = (sngLocY + (4.233333333333333 * SngVal_Height) - sngLoc_CutHight)
                    '終了位置
                    ClsLoc_Line2(1).X = (SngVal_X / 10) * 25.4 + SngVal_HoseiX + (2.54 * SngVal_Width) - sngLoc_CutWidth
                    ClsLoc_Line2(1).Y = (sngLocY + sngLoc_CutHight)

                Case Else
                    ClsLoc_Line2(0).X = (SngVal_X / 10) * 25.4 + SngVal_HoseiX
                    ClsLoc_Line2(0).Y = sngLocY + (4.233333333333333 * SngVal_Height)

                    ClsLoc_Line2(1).X = ClsLoc_Line2(0).X + (2.54 * SngVal_Width)

                    ClsLoc_Line2(1).Y = sngLocY

            End Select

            If ClsRef_RunInfo.Int_Mode = NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_SettingCheck Then  '設定チェック（サンプルを使用して印刷パターンの設定で印刷ができるかどうかをチェックする）

                Dim intLoc_StyleCnt As Integer
                ' Both strokes are tested, skipping ClsLoc_Line for Style_UpRight and ClsLoc_Line2
                ' for Style_DownRight, as the drawing below does. Exit For leaves only the inner
                ' loop, so the second stroke is still tested after the first fails.
                For intLoc_StyleCnt = 0 To 1
                    Dim ClsLoc_check_Lines() As System.Drawing.PointF = Nothing

                    Select Case intLoc_StyleCnt
                        Case 0
                            Select Case IntVal_X_Style
                                Case NSDClass.NSD_PrintOutItem_XMark_Style.Style_UpRight
                                    Continue For
                                Case Else
                                    ClsLoc_check_Lines = ClsLoc_Line
                            End Select
                        Case 1
                            Select Case IntVal_X_Style
                                Case NSDClass.NSD_PrintOutItem_XMark_Style.Style_DownRight
                                    Continue For
                                Case Else
                                    ClsLoc_check_Lines = ClsLoc_Line2
                            End Select
                    End Select

                    Dim intLoc_LineCnt As Integer
                    For intLoc_LineCnt = 0 To ClsLoc_check_Lines.Length - 1
                        If ClsLoc_check_Lines(intLoc_LineCnt).X < 0 OrElse ClsLoc_check_Lines(intLoc_LineCnt).Y < 0 Then
                            '設定チェックエラー
                            ClsRef_RunInfo.Bln_SettingCheckResultErr = True
                            Exit For
                        End If
                        '設定チェック
                        If ClsLoc_check_Lines(intLoc_LineCnt).X > ClsRef_RunInfo.Sng_PaperSize_Width OrElse
                            ClsLoc_check_Lines(intLoc_LineCnt).Y > ClsRef_RunInfo.Sng_PaperSize_Height Then
                            '設定チェックエラー
                            ClsRef_RunInfo.Bln_SettingCheckResultErr = True
                            Exit For
                        End If
                    Next
                Next
                Exit Sub
            End If

            ' Style_UpRight draws only ClsLoc_Line2, Style_DownRight draws only ClsLoc_Line, and
            ' every other style draws both strokes.
            Select Case IntVal_X_Style
                Case Is <> NSDClass.NSD_PrintOutItem_XMark_Style.Style_UpRight
                    ClsPub_NSDPBPS.PrintLines(e, ClsLoc_Line, Color.Black, SngVal_LineWidth, System.Drawing.Drawing2D.DashStyle.Solid, NSDPrintOut.ArrowCapStyle.NoStyle)
            End Select

            Select Case IntVal_X_Style
                Case Is <> NSDClass.NSD_PrintOutItem_XMark_Style.Style_DownRight
                    ClsPub_NSDPBPS.PrintLines(e, ClsLoc_Line2, Color.Black, SngVal_LineWidth, System.Drawing.Drawing2D.DashStyle.Solid, NSDPrintOut.ArrowCapStyle.NoStyle)
            End Select

        Catch ex As Exception

        End Try
    End Sub

    Public Sub PrintPreview_Picture(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal ClsVal_RunInfo As NSDPrinterInfo.RunInfo, ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
        Try

            ' In preview mode the background is always prepared. In other modes the method returns
            ' unless the horizontal-line, vertical-line or image flag is set.
            If Not (ClsVal_RunInfo.Int_Mode = NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_PrintPreview) Then
                If Not ClsVal_RunInfo.Bln_Sample_Horizontal_Line Then
                    If Not ClsVal_RunInfo.Bln_Sample_Vertical_Line Then
                        If Not ClsVal_RunInfo.Bln_PrintImage Then
                            Exit Sub
                        End If
                    End If
                End If
            End If

            'プレビュー表示のための背景イメージ設定(設定値より)
            Using tmp_PrinterPrintOut As New NSDPrinterPrintOut
                ' The image file and its rotation are chosen by the current picture number, and
                ' the picture's paper size is given in inches.
                With ClsVal_RunInfo
                    tmp_PrinterPrintOut.SetPreviewBackImageFile(
                        e,
                        .Str_DenpyouPictureFileName(.Int_DenpyouPictureNo),
                        .Sng_Picture_PaperSize_Inch_Width,
                        .Sng_Picture_PaperSize_Inch_Height,
                        Drawing.GraphicsUnit.Inch,
                        .Sng_ImageRotate(.Int_DenpyouPictureNo))
                End With
            End Using

            Dim tmpPUnit As GraphicsUnit
            ' The page unit is saved so that the outer Finally restores it after the grid, which
            ' is drawn in pixels. Without that, the drawing that follows would inherit pixel
            ' units.
            tmpPUnit = e.Graphics.PageUnit
            Try
                '正方形枠
                If ClsVal_RunInfo.Bln_Sample_Horizontal_Line = True OrElse
                    ClsVal_RunInfo.Bln_Sample_Vertical_Line = True OrElse
                 ClsVal_RunInfo.Bln_Sample_Out_KetaNo = True Then
                    ' Paper size in pixels: 8.27 inches at 100 dpi gives 827. The conversion to
                    ' Integer rounds.
                    Dim sngLoc_PX As Integer = e.Graphics.DpiX * ClsVal_RunInfo.Sng_PaperSize_Inch_Width
                    Dim sngLoc_PY As Integer = e.Graphics.DpiY * ClsVal_RunInfo.Sng_PaperSize_Inch_Height

                    e.Graphics.PageUnit = GraphicsUnit.Pixel

                    Dim intLoc_GapPointY As Integer = 0
                    ' One row is a sixth of an inch, so at 100 dpi the spacing is 16.67, which
                    ' rounds to 17 px. Lines run from 0 to the page height.
                    If ClsVal_RunInfo.Bln_Sample_Horizontal_Line = True Then
                        '正方形枠-横
                        'ｲﾝﾁ
                        intLoc_GapPointY = e.Graphics.DpiY / 6 '1ｲﾝﾁ6行

                        Dim intLoc_Cnt As Integer
                        For intLoc_Cnt = 0 To sngLoc_PY Step intLoc_GapPointY
                            ClsPub_NSDPBPS.PrintLineBmp(e, 0, intLoc_Cnt, sngLoc_PX, intLoc_Cnt, System.Drawing.Color.Black, Nothing, 1, System.Drawing.Drawing2D.DashStyle.Solid, NSDPrintOut.ArrowCapStyle.NoStyle)
                        Next

                    End If
                    ' One column is a tenth of an inch, so at 100 dpi the spacing is 10 px.
                    If ClsVal_RunInfo.Bln_Sample_Vertical_Line = True Then
                        '正方形枠-縦
                        'ｲﾝﾁ
                        intLoc_GapPointY = e.Graphics.DpiX / 10     '1ｲﾝﾁ10桁

                        Dim intLoc_Cnt As Integer
                        For intLoc_Cnt = 0 To sngLoc_PX Step intLoc_GapPointY
                            ClsPub_NSDPBPS.PrintLineBmp(e, intLoc_Cnt, 0, intLoc_Cnt, sngLoc_PY, System.Drawing.Color.Black, Nothing, 1, System.Drawing.Drawing2D.DashStyle.Solid, NSDPrintOut.ArrowCapStyle.NoStyle)
                        Next

                    End If

                    If ClsVal_RunInfo.Bln_Sample_Out_KetaNo = True Then
                        'ｾﾝﾁﾐﾘで作成した線の上に数値を入れていくために設定の変更をしてから、設定を元に戻す。
                        Dim tmp_PUnit As GraphicsUnit
                        tmp_PUnit = e.Graphics.PageUnit
                        Try
                            ' The numbers are placed through PrintData, which expects millimetre
                            ' units and row/column positions, so the unit is switched here and
                            ' restored in this Finally. Every fifth row and column gets its index:
                            ' 0, 5, 10 and so on.
                            e.Graphics.PageUnit = GraphicsUnit.Millimeter
                            '全体フォントの再設定
                            Call SetAllFont(ClsRef_DKind.Cls_PPI.Cls_AllFont)

                            Dim clsLoc_AllFont As NSDClass.NSD_FontInfo.NSDFontInfo
                            clsLoc_AllFont = ClsPub_AllFont
                            ClsPub_NSDPBPS.SetFont(
                                                 clsLoc_AllFont.FontName,
                                                 clsLoc_AllFont.FontSize,
                                                 clsLoc_AllFont.FontBold,
                                                 clsLoc_AllFont.FontItalic, clsLoc_AllFont.FontStrikeout, clsLoc_AllFont.FontUnderline)

                            Dim StrLoc_ONE As String = Nothing
                            Dim intLoc_MCnt As Integer = 0
                            Dim intLoc_SCnt As Integer = 0
                            '横
                            intLoc_GapPointY = e.Graphics.DpiY / 6 '1ｲﾝﾁ6行
                            Dim intLoc_Cnt As Integer

                            For intLoc_Cnt = 0 To sngLoc_PY Step intLoc_GapPointY
                                If intLoc_SCnt Mod 5 = 0 Then
                                    '５個ﾂｷ
                                    StrLoc_ONE = intLoc_SCnt.ToString
                                    ' Row labels sit at column 0 on the row they number. The run
                                    ' info is passed on, so in setting-check mode these labels are
                                    ' only measured.
                                    PrintData(e, StrLoc_ONE, 0, intLoc_SCnt, 0, 0, 0, 0, 0, , System.Drawing.Color.Black, ClsVal_RunInfo)
                                End If
                                intLoc_SCnt = intLoc_SCnt + 1
                            Next

                            '縦
                            'ｲﾝﾁ
                            intLoc_GapPointY = e.Graphics.DpiX / 10     '1ｲﾝﾁ10桁

                            For intLoc_Cnt = 0 To sngLoc_PX Step intLoc_GapPointY
                                If intLoc_MCnt Mod 5 = 0 Then
                                    '５個ﾂｷ
                                    StrLoc_ONE = intLoc_MCnt.ToString
                                    ' Column labels sit on row 0 above the column they number.
                                    PrintData(e, StrLoc_ONE, intLoc_MCnt, 0, 0, 0, 0, 0, 0, , System.Drawing.Color.Black, ClsVal_RunInfo)
                                End If
                                intLoc_MCnt = intLoc_MCnt + 1
                            Next
                        Catch ex As Exception
                        Finally
                            ' Restoring the pixel unit here means the blue guide lines below are
                            ' drawn in the same unit as the grid.
                            e.Graphics.PageUnit = tmp_PUnit
                        End Try

                        '1列目
                        '横
                        'ｲﾝﾁ
                        intLoc_GapPointY = e.Graphics.DpiY / 6 '1ｲﾝﾁ6行
                        Dim intLoc_yarf As Integer = 0
                        ' Blue guides run on every fifth row, shifted by half a row. A 17 px pitch
                        ' gives a start of 8 (8.5 rounds to even), and lines at 8, 93 and 178.
                        Dim intLoc_yhalfStart As Integer = intLoc_GapPointY / 2
                        Dim intLoc_yhalfx As Integer
                        For intLoc_yhalfx = intLoc_yhalfStart To sngLoc_PY Step intLoc_GapPointY
                            If intLoc_yarf Mod 5 = 0 Then

                                ClsPub_NSDPBPS.PrintLineBmp(
                                    e, 0, intLoc_yhalfx, sngLoc_PX, intLoc_yhalfx, System.Drawing.Color.Blue, Nothing, 1, System.Drawing.Drawing2D.DashStyle.Solid, NSDPrintOut.ArrowCapStyle.NoStyle)
                            End If
                            intLoc_yarf = intLoc_yarf + 1
                        Next intLoc_yhalfx

                        '縦
                        'ｲﾝﾁ
                        intLoc_GapPointY = e.Graphics.DpiX / 10 '1ｲﾝﾁ10桁
                        ' The vertical guides work the same way. A 10 px pitch starts at 5 and
                        ' draws at 5, 55, 105 and so on.
                        intLoc_yhalfStart = intLoc_GapPointY / 2    'ｽﾀｰﾄ位置
                        intLoc_yarf = 0
                        For intLoc_yhalfx = intLoc_yhalfStart To sngLoc_PX Step intLoc_GapPointY
                            If intLoc_yarf Mod 5 = 0 Then
                                ClsPub_NSDPBPS.PrintLineBmp(
                                    e, intLoc_yhalfx, 0, intLoc_yhalfx, sngLoc_PY, System.Drawing.Color.Blue, Nothing, 1, System.Drawing.Drawing2D.DashStyle.Solid, NSDPrintOut.ArrowCapStyle.NoStyle)
                            End If
                            intLoc_yarf = intLoc_yarf + 1
                        Next intLoc_yhalfx

                    End If

                End If
            Catch ex As Exception

            Finally
                ' Restores the unit the page had on entry, even when drawing the grid throws.
                e.Graphics.PageUnit = tmpPUnit
            End Try

        Catch ex As Exception
        End Try
    End Sub

#Region "イベントデータクラス"

    ''' <summary>
    ''' Carries a handler's answer back from Event_PrintReadData to PrintPage_Start.
    ''' </summary>
    Public Class NSDPrintEventArgs
        ''' <summary>
        ''' Defaults to True, so a run continues unless a handler sets it to False.
        ''' </summary>
        Public NextPrint As Boolean = True
        Public Sub New()
        End Sub
    End Class

    '********************************************
    'イベントデリゲート宣言
    '********************************************
    Public Delegate Sub E_PrintReadData(ByRef sender As Object, ByRef e As NSDPrintEventArgs)

#End Region

End Class

''' <summary>
''' Lists slip kinds and opens an editor for the one the user picks. Each entry in DenpyouInfoList
''' is a NSD_DenpyouKindCtrlInfo; the editor is either the print-coordinate dialog or the
''' printer-setting dialog, chosen by FormStyle. The caller sets DenpyouInfoList and FormStyle
''' before showing this form; Load shows each entry's Name and keeps the entry itself in the row's
''' Tag. On OK, the entry's layout and setting lists go to the child dialog as Clone results. Only
''' if the child returns OK are the edited lists copied back onto the entry and written to its
''' printer-information folder through NSDPrinterInfo. The work is wrapped in
''' SetDenpyouName_PRunInfo(True) and (False) on the shared ClsPub_DenpyouPrint. OK_Button_Click_Sub
''' does not close this form itself.
''' </summary>
Public Class Dialog_SelectDenpyouKind
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            OK_Button_Click_Sub()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OK_Button_Click_Sub()
        'レポート帳票ジャンプ判定処理
        If Not ClsPub_DenpyouPrint Is Nothing Then
            ' This call sits outside the Try, and so does the matching False call at the end. The
            ' False call therefore still runs when the body fails and the error is shown in a
            ' message box.
            Call ClsPub_DenpyouPrint.SetDenpyouName_PRunInfo(True)
        End If

        ' With no row selected, SelectedItems(0) throws, and the Catch below reports it.
        ' DenpyouKind is the row position plus one: picking the third row sets 3.
        Try
            '選択された伝票を取得
            ClsPub_DenpyouPrint.DenpyouKind = LV_Denpyou.SelectedItems(0).Index + 1
            ' The Tag holds the same object that is in DenpyouInfoList. Assigning to Cls_Data's
            ' lists below changes that shared entry, not a copy.
            Dim Cls_Data As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = LV_Denpyou.SelectedItems(0).Tag

            '選択により分岐
            Select Case IntCls_FormStyle
                ' Coordinate editor. The entry's settings are handed over as Clone results, so
                ' cancelling the child leaves the entry unchanged.
                Case NSD_PG_SelectPrnFormStyle.Style_PrnCoord
                    ' For the Nonstop industrial-waste manifest kind, the shared sub-kind string
                    ' is saved now. It is written back after the child dialog, so changes the
                    ' child makes to it do not outlast this call.
                    Dim FBln_SubKind As Boolean = False '処理内退避フラグ
                    Dim FInt_SubKind As NSD_DenpyoDataInfo.NSD_DENPYOU_KIND = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop
                    Dim FStr_SubKind As String = Nothing    '処理内退避
                    '産業廃棄物マニフェスト非一次連の場合の処理用退避
                    If NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop = Cls_Data.Int_Kind Then
                        FBln_SubKind = True
                        FStr_SubKind = ClsPub_ManifestIndustrialWaste_A_Nonstop_DataInfo.Str_DenpyouSubKind
                    End If

                    Using Frm_COOR As New Dialog_PrnCoord
                        With Frm_COOR
                            '画面反映
                            .Btn_Image02.Enabled = False
                            '識別パターン(伝票帳票+伝票固定+通し番号が重複しないユニークパターン)
                            .PatternNo = 0 'Selectパターン切替は非採用
                            '表示項目設定
                            .DenpyouName = Cls_Data.Cls_RunInfo.Str_DenpyouPaperName    '選択されたデータも内容は同じになっているので先頭値を利用 
                            .DenpyouKind = Cls_Data.Int_Kind
                            .InformationFolder = Cls_Data.Str_PrinterInformationFolder
                            .RunInfo = Cls_Data.Cls_RunInfo                             'レポート・帳票情報も先頭値を利用
                            '各設定値をコピー(連続印刷用含め全パターン)
                            .PrintLayOutInfoList = Cls_Data.Cls_PPI_List.Clone
                            .InitPrintLayOutInfo = Cls_Data.Cls_PPI_InitData.Clone
                            .PrintSettingInfoList = Cls_Data.Cls_Printer_SettingInfoList.Clone
                            '印刷イベントのインスタンス
                            .Event_P_PrintPreviewShow = Cls_Data.Int_Instance_Event_PrintPreviewShow
                            ' Both writes go to the entry's Str_PrinterInformationFolder with the
                            ' same -1 argument. The layout is written first, then the printer
                            ' settings.
                            If System.Windows.Forms.DialogResult.OK = .ShowDialog() Then
                                '印刷内容を取得(座標情報のみ)
                                Cls_Data.Cls_PPI_List = .PrintLayOutInfoList.Clone
                                '印刷内容を設定
                                Cls_Data.Cls_Printer_SettingInfoList = .PrintSettingInfoList.Clone
                                '情報書込
                                Dim Cls_Printer As New NSDPrinterInfo
                                '座標情報
                                Call Cls_Printer.WriteInfo_PrinterLayOut _
                                (Cls_Data.Str_PrinterInformationFolder, -1, Cls_Data.Cls_PPI_List)
                                '印刷設定情報
                                Call Cls_Printer.WriteInfo_PrinterSetting _
                                (Cls_Data.Str_PrinterInformationFolder, -1, Cls_Data.Cls_Printer_SettingInfoList)
                                Cls_Printer = Nothing
                            End If
                            If True = FBln_SubKind Then
                                '産業廃棄物マニフェスト非一次連の場合の処理用退避内容を再設定
                                ClsPub_ManifestIndustrialWaste_A_Nonstop_DataInfo.Str_DenpyouSubKind = FStr_SubKind
                            End If
                        End With
                    End Using
                ' Printer-setting editor. It follows the same save, edit and persist steps as the
                ' coordinate branch, with the lists handed over in a different order.
                Case NSD_PG_SelectPrnFormStyle.Style_SetPrinter
                    'プリンタ設定画面を表示
                    Dim FBln_SubKind As Boolean = False '処理内退避フラグ
                    Dim FInt_SubKind As NSD_DenpyoDataInfo.NSD_DENPYOU_KIND = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop
                    Dim FStr_SubKind As String = Nothing    '処理内退避
                    '産業廃棄物マニフェスト非一次連の場合の処理用退避
                    If NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop = Cls_Data.Int_Kind Then
                        FBln_SubKind = True
                        FStr_SubKind = ClsPub_ManifestIndustrialWaste_A_Nonstop_DataInfo.Str_DenpyouSubKind
                    End If

                    Using Frm_SetPrinter As New Dialog_SetPrinter
                        With Frm_SetPrinter
                            '識別パターン(伝票帳票+伝票固定+通し番号が重複しないユニークパターン)
                            .PatternNo = 0  'Selectパターン切替は非採用
                            '表示項目設定
                            .DenpyouName = Cls_Data.Cls_RunInfo.Str_DenpyouPaperName
                            .DenpyouKind = Cls_Data.Int_Kind
                            ' FInt_SubKind holds the Nonstop constant, and this branch is taken
                            ' only when Int_Kind equals that constant. So the kind shown stays the
                            ' same.
                            If True = FBln_SubKind Then
                                '修正
                                .DenpyouKind = FInt_SubKind
                            End If
                            .InformationFolder = Cls_Data.Str_PrinterInformationFolder
                            .RunInfo = Cls_Data.Cls_RunInfo
                            '各設定値をコピー(連続印刷用含め全パターン)
                            .PrintSettingInfoList = Cls_Data.Cls_Printer_SettingInfoList.Clone
                            .PrintLayoutInfoList = Cls_Data.Cls_PPI_List.Clone
                            .InitPrintLayOutInfo = Cls_Data.Cls_PPI_InitData.Clone
                            '印刷イベントのインスタンス
                            .Event_P_PrintPreviewShow = Cls_Data.Int_Instance_Event_PrintPreviewShow
                            ' As in the coordinate branch, nothing is copied back or written
                            ' unless the child returns OK.
                            If System.Windows.Forms.DialogResult.OK = .ShowDialog() Then

                                Cls_Data.Cls_PPI_List = .PrintLayOutInfoList.Clone
                                '印刷内容を設定
                                Cls_Data.Cls_Printer_SettingInfoList = .PrintSettingInfoList.Clone

                                '情報書込
                                Dim Cls_Printer As New NSDPrinterInfo
                                '座標情報
                                Call Cls_Printer.WriteInfo_PrinterLayOut _
                                (Cls_Data.Str_PrinterInformationFolder, -1, Cls_Data.Cls_PPI_List)
                                '印刷設定情報
                                Call Cls_Printer.WriteInfo_PrinterSetting _
                                (Cls_Data.Str_PrinterInformationFolder, -1, Cls_Data.Cls_Printer_SettingInfoList)
                                Cls_Printer = Nothing
                            End If
                            If True = FBln_SubKind Then
                                '産業廃棄物マニフェスト非一次連の場合の処理用退避内容を再設定
                                ClsPub_ManifestIndustrialWaste_A_Nonstop_DataInfo.Str_DenpyouSubKind = FStr_SubKind
                            End If
                        End With
                    End Using
            End Select

        Catch ex As Exception
            ' Any failure is shown with an error icon, owned by this form: no selection, a child
            ' dialog error, or a write error. The dialog stays open.
            NSDMsgBox(ex.Message, MessageBoxButtons.OK, Me.Text, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Me)
        End Try
        ' Clears the flag set at the start, whether the body succeeded or failed.
        If Not ClsPub_DenpyouPrint Is Nothing Then
            Call ClsPub_DenpyouPrint.SetDenpyouName_PRunInfo(False)
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Try
            Cancel_Button_Click_Sub()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Cancel_Button_Click_Sub()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Call Me.Close()            '終了
    End Sub

    'フォームの表示方法
    Enum NSD_PG_SelectPrnFormStyle
        Style_PrnCoord      '座標設定画面表示
        Style_SetPrinter    'プリンター設定画面表示
    End Enum
    '現在指定されているフォームの表示方法
    Private IntCls_FormStyle As NSD_PG_SelectPrnFormStyle = NSD_PG_SelectPrnFormStyle.Style_PrnCoord
    ''' <summary>
    ''' Selects which child dialog OK opens. The default is the coordinate editor.
    ''' </summary>
    Public Property FormStyle() As NSD_PG_SelectPrnFormStyle
        Get
            Return IntCls_FormStyle
        End Get
        Set(ByVal value As NSD_PG_SelectPrnFormStyle)
            IntCls_FormStyle = value
        End Set
    End Property


    '帳票情報一覧
    Private Cls_DenpyouInfoList As ArrayList = Nothing
    Public Property DenpyouInfoList() As ArrayList
        Get
            Return Cls_DenpyouInfoList
        End Get
        Set(ByVal value As ArrayList)
            ' ArrayList.Clone is shallow. Later adds or removals on the caller's list do not show
            ' here, but the entries themselves are shared, so edits saved on OK reach the caller's
            ' objects. Assigning Nothing throws here.
            Cls_DenpyouInfoList = value.Clone
        End Set
    End Property

    ''' <summary>
    ''' The single column is the control's width minus 10. Rows follow DenpyouInfoList order, so row
    ''' i is list entry i. If DenpyouInfoList was never set, Count throws, and the sizing and
    ''' centring steps below are skipped silently.
    ''' </summary>
    Private Sub Dialog_SelectDenpyouKind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            With LV_Denpyou
                '一覧表示
                .Columns.Add("伝票種類")
                .Columns(0).Width = .Width - 10
                .Items.Clear()
                Dim IntLoopCnt As Integer
                For IntLoopCnt = 0 To Cls_DenpyouInfoList.Count - 1
                    Dim Cls_Data As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Cls_DenpyouInfoList(IntLoopCnt)
                    Dim ListItm As System.Windows.Forms.ListViewItem = .Items.Add(Cls_Data.Name)
                    ' OK_Button_Click_Sub reads the entry back from this Tag, not by index.
                    ListItm.Tag = Cls_Data
                Next
            End With

            'コントロール状態情報クラス初期化
            Using ClsCI_Init As New NSDClass.NSD_ControlStateInfo
                '現在の画面状態を取得
                Call ClsCI_Init.GetInitState(Me)
                '画面サイズ設定
                Call ClsCI_Init.SetStateStyle(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
                '画面比を取得する(0:何もしない 1:画面比の高さを利用)
                SngPub_DispSizeRate = ClsCI_Init.GetStateRate(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
            End Using


            'クラスの実体化
            Using Cls_WSP As New NSDClass.NSD_WindowsStartPosition
                Call Cls_WSP.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Goes through the OK button's click event, so a double-click behaves like pressing OK,
    ''' including the error message when no row is selected.
    ''' </summary>
    Private Sub LV_Denpyou_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LV_Denpyou.MouseDoubleClick
        Try
            OK_Button.PerformClick()
        Catch ex As Exception

        End Try
    End Sub
End Class

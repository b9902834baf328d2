' Sets up the form's input controls and runs the print check or print preview for a document kind.
' The two SetStdInfo methods give a text box or check box its starting value, colors from the
' shared system color settings and event handlers. InitControl_SetDenpyouCtrlInfo registers one
' control per call in the movement info and control list, advancing the index counters held in its
' settings object so that repeated calls fill consecutive slots. Denpyou_PrintPreview stores the
' mode and picture number in the run info for IntCls_DenpyouKind, then either prints once for a
' settings check or shows a PrintPreview dialog. Each Catch discards the exception; only the
' preview method reports a failure, through SettingCheckErr.
Option Explicit On
Option Strict On
Imports NSDGroupBox
Imports NSDListView
Imports NSDCalendar
Imports NSDDataGridView
Imports DLL_DInputCSV
Imports ADODB
Imports System.Drawing.Printing
Imports NSDDataInput_Type
Imports System.Security

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' テキストボックスの標準設定
    ''' </summary>
    ''' <param name="ClsRef_TextBox">設定するテキストボックス</param>
    ''' <remarks></remarks>
    Private Sub InitControl_TextBox_SetStdInfo(ByRef ClsRef_TextBox As NSDTextBox)
        ' Any exception is caught and dropped, so a control whose setup throws keeps only the
        ' steps that ran before the failure.
        Try
            With ClsRef_TextBox
                '初期状態はテキストなし
                .SetTextBox.Text = Nothing

                'フォーカス取得時の色設定
                .GotFocusColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
                ' Focus colors come from two settings: the input back color for the text and combo
                ' parts, and the title color for the label.
                .GotFocus_LabelColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor
                .GotFocus_ComboBoxColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
                .TextBoxForColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TextForColor

                ' SetLabel and LabelCtrlList are optional and are skipped when Nothing.
                If Not .SetLabel Is Nothing Then
                    .SetLabel.ForeColor = Color.Black
                End If
                If Not .LabelCtrlList Is Nothing Then
                    Dim i As Integer
                    ' The loop is bounded by LabelCtrlList.Count but reads each label through
                    ' LabelCtrl(i); an empty list runs no iterations.
                    For i = 0 To .LabelCtrlList.Count - 1
                        .LabelCtrl(i).ForeColor = Color.Black
                    Next i
                End If

                'フォントサイズの大きさ
                .FontSizeRate = SngCls_FontRate

                'イベント設定
                AddHandler .Event_TextGotFocus, AddressOf TextBox_GotFocus
                ' AddHandler runs on every call, so setting up the same control twice delivers
                ' each event to its handler twice.
                AddHandler .Event_TextChanged, AddressOf TextBox_TextChanged
                AddHandler .Event_TextLostFocus, AddressOf TextBox_LostFocus
            End With
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' チェックボックスの標準設定
    ''' </summary>
    ''' <param name="ClsRef_CheckBox">設定するチェックボックス</param>
    ''' <remarks></remarks>
    Private Sub InitControl_CheckBox_SetStdInfo(ByRef ClsRef_CheckBox As NSDCheckBox)
        Dim i As Integer

        ' As with text boxes, a failure is silently swallowed and leaves the remaining settings
        ' unapplied.
        Try
            'チェックボックス設定
            With ClsRef_CheckBox
                '初期状態はチェックはずし
                .SetCheckBox.Checked = False
                '初期状態は黒
                If Not .SetCheckBox Is Nothing Then
                    .SetCheckBox.ForeColor = Color.Black
                End If
                If Not .SetLabel Is Nothing Then
                    .SetLabel.ForeColor = Color.Black
                End If
                If Not .LabelCtrlList Is Nothing Then
                    For i = 0 To .LabelCtrlList.Count - 1
                        .LabelCtrl(i).ForeColor = Color.Black
                    Next i
                End If

                '入力制御項目イベント設定
                AddHandler .Event_CheckBoxGotFocus, AddressOf CheckBox_GotFocus
                AddHandler .Event_CheckBoxCheckedChanged, AddressOf CheckBox_CheckedChanged
                AddHandler .Event_CheckBoxValidated, AddressOf CheckBox_Validated

                'フォーカス取得時の色設定
                .GotFocusColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
                .GotFocus_LabelColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor

                '文字色
                .CheckBoxForColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TextForColor
                ' The border uses the same title color as the focused label.
                .BorderColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' タブページに設定されている項目に設定する項目移動クラス＆テキストボックスなどの設定
    ''' </summary>
    ''' <param name="ClsRef_DCSI">移動クラス情報</param>
    ''' <param name="IntVal_SetItemListIndex">設定するItemListのIndex 項目名指定用 -1は設定なし</param>
    ''' <remarks></remarks>
    Private Sub InitControl_SetDenpyouCtrlInfo(ByVal ClsRef_DCSI As NSD_PG_DenpyouCtrlSettingInfo, Optional ByVal IntVal_SetItemListIndex As Integer = -1)
        Try
            ' ClsRef_DCSI works as a cursor: Int_MIndex is the overall item position, and
            ' Int_TxtBoxIndex and Int_CheckBoxIndex count only their own control kind. Each call
            ' registers one control at those positions and then advances them.
            With ClsRef_DCSI
                ' Only text box and check box styles get a movement entry and an info object; any
                ' other style only reserves a slot.
                Select Case .Int_CStyle
                    Case NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox

                        '移動クラス設定
                        .Cls_DKind.Cls_CtrlMoveInfo.AddControl((.Cls_DKind.Cls_TextBox(.Int_TxtBoxIndex).SetTextBox), .Int_CStyle, .Int_MIndex, True, .Ctrl_TabPage)

                        'テキストボックスに設定する伝票情報設定
                        Dim ClsL_NSD_PG_Text_DenpyoInfo As New NSD_PG_Text_DenpyoInfo
                        ' Int_TextIndex is the text box position and Int_ItemIndex the overall
                        ' position; they differ once a check box or another item comes earlier in
                        ' the sequence.
                        ClsL_NSD_PG_Text_DenpyoInfo.Int_TextIndex = .Int_TxtBoxIndex
                        ClsL_NSD_PG_Text_DenpyoInfo.Int_ItemIndex = .Int_MIndex
                        ClsL_NSD_PG_Text_DenpyoInfo.Int_CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_TextBox
                        ClsL_NSD_PG_Text_DenpyoInfo.Cls_TextList = .Cls_DKind.Cls_TextBoxList
                        ClsL_NSD_PG_Text_DenpyoInfo.Cls_Item = Nothing
                        ' By default the item is picked by text box position, not by MIndex; for
                        ' example, passing 5 while Int_TxtBoxIndex is 2 links text box 2 to item
                        ' 5.
                        If IntVal_SetItemListIndex = -1 Then
                            ClsL_NSD_PG_Text_DenpyoInfo.Cls_Item = .Cls_DKind.Cls_Read_FileInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(.Int_TxtBoxIndex)
                        Else
                            ClsL_NSD_PG_Text_DenpyoInfo.Cls_Item = .Cls_DKind.Cls_Read_FileInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(IntVal_SetItemListIndex)
                        End If

                        'テキストボックスに情報設定
                        .Cls_DKind.Cls_TextBox(.Int_TxtBoxIndex).SetObject = ClsL_NSD_PG_Text_DenpyoInfo

                        '伝票情報 + 移動クラスに各種コントロール情報設定
                        .Cls_DKind.Cls_CtrlList.Add(.Cls_DKind.Cls_TextBox(.Int_TxtBoxIndex))

                        'テキストボックスにコントロール一覧設定
                        ClsL_NSD_PG_Text_DenpyoInfo.Cls_CtrlList = .Cls_DKind.Cls_CtrlList

                        'テキストボックスIndex・伝票項目Indexアップ
                        .Int_TxtBoxIndex += 1
                    Case NSDControlMove.NSD_CM_Ctrl_Style.Style_CheckBox

                        '移動クラス設定
                        .Cls_DKind.Cls_CtrlMoveInfo.AddControl((.Cls_DKind.Cls_CheckBox(.Int_CheckBoxIndex).SetCheckBox), .Int_CStyle, .Int_MIndex, True, .Ctrl_TabPage)

                        'テキストボックスに設定する伝票情報設定
                        Dim ClsL_NSD_PG_Text_DenpyoInfo As New NSD_PG_Text_DenpyoInfo
                        ' -1 and a Nothing text list mark this info object as belonging to no text
                        ' box.
                        ClsL_NSD_PG_Text_DenpyoInfo.Int_TextIndex = -1
                        ClsL_NSD_PG_Text_DenpyoInfo.Int_ItemIndex = .Int_MIndex
                        ClsL_NSD_PG_Text_DenpyoInfo.Int_CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        ClsL_NSD_PG_Text_DenpyoInfo.Cls_TextList = Nothing
                        ' Check boxes pick their item by Int_MIndex, and IntVal_SetItemListIndex
                        ' is not used here.
                        ClsL_NSD_PG_Text_DenpyoInfo.Cls_Item = .Cls_DKind.Cls_Read_FileInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(.Int_MIndex)

                        'チェックボックスに情報設定
                        .Cls_DKind.Cls_CheckBox(.Int_CheckBoxIndex).SetObject = ClsL_NSD_PG_Text_DenpyoInfo

                        '伝票情報 + 移動クラスに各種コントロール情報設定
                        .Cls_DKind.Cls_CtrlList.Add(.Cls_DKind.Cls_CheckBox(.Int_CheckBoxIndex))

                        'テキストボックスにコントロール一覧設定
                        ClsL_NSD_PG_Text_DenpyoInfo.Cls_CtrlList = .Cls_DKind.Cls_CtrlList

                        'チェックボックスIndexアップ
                        .Int_CheckBoxIndex += 1
                    Case Else

                        ' The Nothing placeholder keeps control list positions in step with
                        ' Int_MIndex. Starting from an empty list with all counters at 0, the
                        ' calls text box, check box, other fill positions 0, 1 and 2, and leave
                        ' Int_TxtBoxIndex 1, Int_CheckBoxIndex 1 and Int_MIndex 3.
                        .Cls_DKind.Cls_CtrlList.Add(Nothing)
                End Select
                ' This increment comes after the Select, so an exception inside a branch leaves
                ' Int_MIndex and that branch's own counter unadvanced.
                .Int_MIndex += 1
            End With

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 印刷プレビュー
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Denpyou_PrintPreview(ByVal sender As Object, ByRef e As NSDClass.NSD_PrinterInfo.NSDPrintPreviewEventArgs)
        Dim ClsL_NSD_DenpyouKindCtrlInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo

        Try
            With e
                ' The mode is stored in the run info before the picture number and layout are set;
                ' the second Select below stores the same mode again.
                Select Case .PreviewShowDataStyle
                    Case NSDClass.NSD_PrintPreview_ShowDataStyle.Data_SampleCheck
                        '印刷チェック
                        With ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind)
                            .Int_Mode = NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_SettingCheck
                        End With
                    Case Else
                        '印刷プレビュー
                        With ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind)
                            .Int_Mode = NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_PrintPreview
                        End With
                End Select
                '表示する伝票Index設定
                ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Int_DenpyouPictureNo = e.PriviewPictureNo
                ClsL_NSD_DenpyouKindCtrlInfo = Nothing
                ' Obj_Info must hold an NSD_DenpyouKindCtrlInfo; otherwise the variable stays
                ' Nothing, the next assignment throws, and the Catch ends the method without
                ' printing or previewing and reports the check as failed.
                If ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Obj_Info Is Nothing = False Then
                    ' Obj_Info is cast to the kind's control info, which supplies the page
                    ' handler, the name and the layout slot used below.
                    ClsL_NSD_DenpyouKindCtrlInfo = CType(ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Obj_Info, NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                End If
                '印刷設定を伝票情報に設定
                ClsL_NSD_DenpyouKindCtrlInfo.Cls_PPI = Nothing
                ' The settings check works on a clone of the layout; the preview branch replaces
                ' it with e.PrinterPrintInfo itself.
                ClsL_NSD_DenpyouKindCtrlInfo.Cls_PPI = CType(.PrinterPrintInfo.Clone, NSDPrinterPrintInfo.NSD_P_LayoutInfo)
                Select Case .PreviewShowDataStyle
                    Case NSDClass.NSD_PrintPreview_ShowDataStyle.Data_SampleCheck '印刷チェック
                        ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Int_Mode = NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_SettingCheck
                        ' A temporary document prints once and is disposed by Using.
                        Using ClsL_PDocument As New PrintDocument
                            AddHandler ClsL_PDocument.PrintPage, ClsL_NSD_DenpyouKindCtrlInfo.Int_Instance_Event_PrintPage
                            ' StandardPrintController prints without showing the progress dialog.
                            ClsL_PDocument.PrintController = New System.Drawing.Printing.StandardPrintController

                            ' The printer settings from e must be applied before Print is called.
                            SetPDocument(.PrinterSetting, ClsL_PDocument)
                            ClsL_PDocument.Print()
                            RemoveHandler ClsL_PDocument.PrintPage, ClsL_NSD_DenpyouKindCtrlInfo.Int_Instance_Event_PrintPage
                        End Using
                        ' The check result is whatever the run info holds once printing returns,
                        ' copied back to the caller through e.
                        .SettingCheckErr = ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Bln_SettingCheckResultErr
                        .SettingCheckErrItem = ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Str_SettingErrItem
                    Case Else '印刷プレビュー
                        ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Int_Mode = NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_PrintPreview
                        Select Case .PreviewShowDataStyle
                            ' Only Data_Input previews the entered data; every other style that is
                            ' not a settings check sets the sample flag.
                            Case NSDClass.NSD_PrintPreview_ShowDataStyle.Data_Input '通常プレビュー
                                ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Bln_PrintPreviewDataSample = False
                            Case Else 'サンプル表示
                                ClsPub_Denpyou_PRunInfo(IntCls_DenpyouKind).Bln_PrintPreviewDataSample = True
                        End Select
                        Using ClsL_PrintPreview As New PrintPreview
                            ClsL_PrintPreview.Event_PrintPage = ClsL_NSD_DenpyouKindCtrlInfo.Int_Instance_Event_PrintPage
                            '設定されているプリンタ名称を設定する
                            If String.IsNullOrEmpty(.PrinterSetting.Str_PrinterName) = False Then ClsL_PrintPreview.PrinterName = .PrinterSetting.Str_PrinterName
                            SetPDocument(.PrinterSetting, ClsL_PrintPreview.PDocument)
                            ClsL_NSD_DenpyouKindCtrlInfo.Cls_PPI = .PrinterPrintInfo
                            ClsL_PrintPreview.Title = "印刷プレビュー" & " [" & ClsL_NSD_DenpyouKindCtrlInfo.Str_Name & "]"
                            ' ShowDialog blocks until the preview is closed, and then Using
                            ' disposes it.
                            ClsL_PrintPreview.ShowDialog()
                        End Using
                End Select
            End With

        Catch ex As Exception
            ' Any exception in either branch, including a missing Obj_Info, is reported to the
            ' caller as a settings check error.
            e.SettingCheckErr = True
        End Try

    End Sub

End Class

' Runs the printer layout and printer position dialogs for the current slip kind and saves what
' they return. It also handles the menu actions, the settings-file combo, command-line parsing,
' saving and restoring the window bounds as XML, and owner-drawn tab headers. Both printer dialogs
' get cloned arrays from the kind info, and the dialog's arrays are cloned back and written to the
' kind's printer information folder only on OK. ReadMyInfoData fills Form_Top/Left/Height/Width
' from the XML file, and WriteMyInfoData writes those same fields back. Tab drawing keeps
' per-control state in each TabControl's Tag, which SetTabInitInfo must prepare before DrawItem
' can measure headers.
Option Explicit On

Imports System.IO
Imports DllPrintPreview3
Imports NSD_FileSystemControl
Imports NSD_PG_DrawClass
Imports NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
Imports DInput3.Mdl_SystemMain


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "変数定義"

    'プログラム共通

    'プログラム独自変数

#End Region

#Region " Windows フォーム デザイナーで必要です。 "

#End Region

#Region "プリンタ関連"

    '-----------------------------------------------
    'プリンタレイアウト設定
    '
    '機能：現在設定されている伝票情報のプリントレイアウト設定を行う
    '
    '引数：sender：呼び出し元のオブジェクト情報
    '　　：e：イベント情報
    '
    '戻値：なし
    '
    '備考：
    '-----------------------------------------------
    Private Sub TSMI_PrintLayout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMI_PrintLayout.Click

        ' Any exception while building the dialog or saving is caught here and ignored, so the
        ' SetDenpyouName_PRunInfo(False) call after the Try still runs. That includes the case
        ' where Cls_NowDenpyouKind is Nothing.
        Try
            Dim Cls_DenpyouKindInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo '伝票情報保持

            Cls_DenpyouKindInfo = Cls_NowDenpyouKind

            Using DlgPrnLay As New Dialog_PrnCoord
                With DlgPrnLay
                    .DenpyouKind = Cls_DenpyouKindInfo.Int_Kind
                    .InformationFolder = Cls_DenpyouKindInfo.Str_PrinterInformationFolder
                    ' Cmb_PrintPattern.SelectedIndex is -1 when no pattern is selected, and that
                    ' -1 is passed on unchanged as the pattern number.
                    .PatternNo = Cmb_PrintPattern.SelectedIndex
                    .DenpyouName = Cls_DenpyouKindInfo.Cls_RunInfo.Str_DenpyouPaperName
                    ' DefalutImageIndex is set only for the two nonstop manifest kinds, to 0 and
                    ' 1. Every other kind leaves the dialog's own default in place.
                    Select Case (Cls_DenpyouKindInfo.Int_Kind)
                        Case NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop
                            .DefalutImageIndex = 0
                        Case NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop2
                            .DefalutImageIndex = 1
                    End Select
                    .RunInfo = Cls_DenpyouKindInfo.Cls_RunInfo
                    ' The arrays go to the dialog as clones, so a cancelled dialog leaves the kind
                    ' info's array references exactly as they were.
                    .PrintLayOutInfoList = CType(Cls_DenpyouKindInfo.Cls_PPI_List.Clone(), NSDPrinterPrintInfo.NSD_P_LayoutInfo())
                    .InitPrintLayOutInfo = CType(Cls_DenpyouKindInfo.Cls_PPI_InitData.Clone(), NSDPrinterPrintInfo.NSD_P_LayoutInfo)
                    .PrintSettingInfoList = CType(Cls_DenpyouKindInfo.Cls_Printer_SettingInfoList.Clone(), NSDPrinterInfo.SettingInfo())
                    .Event_P_PrintPreviewShow = Cls_DenpyouKindInfo.Int_Instance_Event_PrintPreviewShow


                    ' On OK the dialog's arrays are cloned back into the kind info first and then
                    ' persisted. The layout list is written before the setting list, both to the
                    ' same folder with the same -1 argument.
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Cls_DenpyouKindInfo.Cls_PPI_List = CType(.PrintLayOutInfoList.Clone(), NSDPrinterPrintInfo.NSD_P_LayoutInfo())
                        Cls_DenpyouKindInfo.Cls_Printer_SettingInfoList = CType(.PrintSettingInfoList.Clone(), NSDPrinterInfo.SettingInfo())
                        '保存
                        Dim ClsP As New NSDPrinterInfo
                        ClsP.WriteInfo_PrinterLayOut(Cls_DenpyouKindInfo.Str_PrinterInformationFolder, -1, Cls_DenpyouKindInfo.Cls_PPI_List)
                        ClsP.WriteInfo_PrinterSetting(Cls_DenpyouKindInfo.Str_PrinterInformationFolder, -1, Cls_DenpyouKindInfo.Cls_Printer_SettingInfoList)
                        ClsP = Nothing
                    End If

                End With
            End Using
        Catch ex As Exception

        End Try

        ' This runs whether the dialog was confirmed, cancelled or failed. It matches the False
        ' call that the printer position handler makes after its own dialog.
        If ClsPub_DenpyouPrint IsNot Nothing Then
            ClsPub_DenpyouPrint.SetDenpyouName_PRunInfo(False)
        End If

    End Sub

    '-----------------------------------------------
    'プリンタ設定（セットアッププリンタ位置）
    '
    '機能：現在設定されている伝票情報の位置設定を行う
    '
    '引数：sender：呼び出し元のオブジェクト情報
    '　　：e：イベント情報
    '
    '戻値：なし
    '
    '備考：
    '-----------------------------------------------
    Private Sub TSMI_SerPrinter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMI_SerPrinter.Click

        ' The print object is switched with True before the dialog opens and back with False after
        ' it closes. The False call also runs when the dialog code throws, because the Try in
        ' between catches everything.
        If ClsPub_DenpyouPrint IsNot Nothing Then
            ClsPub_DenpyouPrint.SetDenpyouName_PRunInfo(True)
        End If
        Try
            Dim Cls_DenpyouKindInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo '伝票情報保持

            Cls_DenpyouKindInfo = Cls_NowDenpyouKind

            ' This follows the layout handler step for step but uses Dialog_SetPrinter and sets no
            ' DefalutImageIndex.
            Using DlgPrnLay As New Dialog_SetPrinter
                With DlgPrnLay
                    .DenpyouKind = Cls_DenpyouKindInfo.Int_Kind
                    .InformationFolder = Cls_DenpyouKindInfo.Str_PrinterInformationFolder
                    .PatternNo = Cmb_PrintPattern.SelectedIndex
                    .DenpyouName = Cls_DenpyouKindInfo.Cls_RunInfo.Str_DenpyouPaperName
                    Select Case (Cls_DenpyouKindInfo.Int_Kind)
                        Case NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop
                        Case NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop2
                    End Select
                    .RunInfo = Cls_DenpyouKindInfo.Cls_RunInfo
                    .PrintSettingInfoList = CType(Cls_DenpyouKindInfo.Cls_Printer_SettingInfoList.Clone(), NSDPrinterInfo.SettingInfo())
                    .PrintLayoutInfoList = CType(Cls_DenpyouKindInfo.Cls_PPI_List.Clone(), NSDPrinterPrintInfo.NSD_P_LayoutInfo())
                    .InitPrintLayOutInfo = CType(Cls_DenpyouKindInfo.Cls_PPI_InitData.Clone(), NSDPrinterPrintInfo.NSD_P_LayoutInfo)
                    .Event_P_PrintPreviewShow = Cls_DenpyouKindInfo.Int_Instance_Event_PrintPreviewShow

                    ' On OK both arrays are cloned back and written to the printer information
                    ' folder, in the same order as in the layout handler.
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Cls_DenpyouKindInfo.Cls_PPI_List = CType(.PrintLayoutInfoList.Clone(), NSDPrinterPrintInfo.NSD_P_LayoutInfo())
                        Cls_DenpyouKindInfo.Cls_Printer_SettingInfoList = CType(.PrintSettingInfoList.Clone(), NSDPrinterInfo.SettingInfo())
                        '保存
                        Dim ClsP As New NSDPrinterInfo
                        ClsP.WriteInfo_PrinterLayOut(Cls_DenpyouKindInfo.Str_PrinterInformationFolder, -1, Cls_DenpyouKindInfo.Cls_PPI_List)
                        ClsP.WriteInfo_PrinterSetting(Cls_DenpyouKindInfo.Str_PrinterInformationFolder, -1, Cls_DenpyouKindInfo.Cls_Printer_SettingInfoList)
                        ClsP = Nothing
                    End If
                End With
            End Using
        Catch ex As Exception

        End Try

        If ClsPub_DenpyouPrint IsNot Nothing Then
            ClsPub_DenpyouPrint.SetDenpyouName_PRunInfo(False)
        End If

    End Sub

#End Region

#Region "メニュー関連"


    '-----------------------------------------------
    '機能：管理PG起動
    '
    '引数：sender：呼び出し元のオブジェクト情報
    '　　：e：イベント情報
    '
    '戻値：なし
    '
    '備考：
    '-----------------------------------------------
    Private Sub KanriPG_TSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KanriPG_TSMI.Click

        ' The management program is launched only when NSDFile.IsFile reports that the path from
        ' GetKanriPgPathName exists. Otherwise nothing happens and no message is shown.
        Try
            Dim StrW_KanriPG_FullName As String
            StrW_KanriPG_FullName = Mdl_SystemMain.GetKanriPgPathName()
            Using ClsW_File As New NSD_FileSystemControl.NSDFile

                If ClsW_File.IsFile(StrW_KanriPG_FullName) Then
                    ' Process.Start opens the path through the shell. Any launch failure is caught
                    ' below and ignored.
                    System.Diagnostics.Process.Start(StrW_KanriPG_FullName)
                End If

            End Using
        Catch ex As Exception

        End Try

    End Sub

    '-----------------------------------------------
    '機能：目次起動
    '
    '引数：sender：呼び出し元のオブジェクト情報
    '　　：e：イベント情報
    '
    '戻値：なし
    '
    '備考：
    '-----------------------------------------------
    Private Sub HELP_ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HELP_ContentsToolStripMenuItem.Click

        Try
            Dim StrW_HelpFileName As String
            ' "HELP\HELP.HTM" is appended with no leading separator, so the folder returned
            ' through CheckAndSetLastMark with "\" must end in that mark. For example, C:\App
            ' becomes C:\App\HELP\HELP.HTM.
            StrW_HelpFileName = Mdl_FileFolder.CheckAndSetLastMark(Mdl_FileFolder.GetAppPath(), "\")
            StrW_HelpFileName &= "HELP\HELP.HTM"
            ' A missing help file is skipped silently, with no message to the user.
            If File.Exists(StrW_HelpFileName) Then
                Mdl_FileFolder.OpenFileOrAddress(StrW_HelpFileName)
            End If
        Catch ex As Exception

        End Try

    End Sub

    '-----------------------------------------------
    '機能：Webサイト起動
    '
    '引数：sender：呼び出し元のオブジェクト情報
    '　　：e：イベント情報
    '
    '戻値：なし
    '
    '備考：
    '-----------------------------------------------
    Private Sub HPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HPToolStripMenuItem.Click
        Try
            ' The address held in StrPub_NSD_WebAddress is opened through the same helper that
            ' opens the help page.
            Mdl_FileFolder.OpenFileOrAddress(Mdl_NSDSystemCommonInformation.StrPub_NSD_WebAddress)
        Catch ex As Exception

        End Try

    End Sub

    '-----------------------------------------------
    '機能：バージョン情報
    '
    '引数：sender：呼び出し元のオブジェクト情報
    '　　：e：イベント情報
    '
    '戻値：なし
    '
    '備考：
    '-----------------------------------------------
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Try
            ' The About dialog is shown modally and disposed by the Using block when it closes.
            Using DLG As New SFrm_About
                DLG.ShowDialog()
            End Using
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Conbo　ステータス語処理"


    '-----------------------------------------------
    '機能：設定名GOTフォーカス
    '
    '引数：sender：呼び出し元のオブジェクト情報
    '　　：e：イベント情報
    '
    '戻値：なし
    '
    '備考：
    '-----------------------------------------------
    Private Sub Cmb_SettingFile_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_SettingFile.GotFocus
        Try
            ' Label 2 is cleared so that detail text left by a previously focused control does not
            ' stay next to the new hint.
            ToolStripStatusLabel1.Text = "設定名を選択します。"
            ToolStripStatusLabel2.Text = ""
        Catch ex As Exception

        End Try

    End Sub

    '-----------------------------------------------
    '機能：設定名選択イベント
    '
    '引数：sender：呼び出し元のオブジェクト情報
    '　　：e：イベント情報
    '
    '戻値：なし
    '
    '備考：
    '-----------------------------------------------
    Private Sub Cmb_SettingFile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_SettingFile.SelectedIndexChanged

        Try
            ' The work is done in the Sub, so it can also be called directly and not only from the
            ' combo's event.
            Cmb_SettingFile_SelectedIndexChanged_Sub()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Index 0 of Cmb_SettingFile means no settings file, and index n maps to Cls_ItemList item
    ''' n-1. For example, SelectedIndex 3 loads item 2. Index 0 or -1 gets a fresh default
    ''' NSD_DenpyouSettingFileInfo, so Cls_NowSettingInfo is never left Nothing after a
    ''' successful pass.
    ''' </summary>
    Private Sub Cmb_SettingFile_SelectedIndexChanged_Sub()
        Try
            ' This flag guards against re-entry. A call that arrives while the flag is set does no
            ' work and only clears the flag. Any selection event raised by the nested steps below
            ' is therefore ignored.
            If BlnCls_Cmb_SettingFile_SelectedIndexChanged = False Then
                BlnCls_Cmb_SettingFile_SelectedIndexChanged = True

                With Cmb_SettingFile
                    ' The setting is cleared first. If the list lookup or Clone throws,
                    ' Cls_NowSettingInfo is still Nothing when the Catch runs.
                    Cls_NowSettingInfo = Nothing
                    Select Case .SelectedIndex
                        Case Is > 0
                            Cls_NowSettingInfo = CType(ClsPub_DenpyouSettingFileList.Cls_ItemList(.SelectedIndex - 1).Clone(), NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo)
                            ' The layout file named by the chosen setting is read while the guard
                            ' flag is still set.
                            Read_DataLayoutFile(Cls_NowSettingInfo.Str_SettingInfoFileName, True) 'データ読込

                        Case Else
                            Cls_NowSettingInfo = Nothing
                            Cls_NowSettingInfo = New NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo
                    End Select

                    With Cls_NowSettingInfo
                        Dim StrW_1 As String = Nothing
                        Dim StrW_2 As String = Nothing
                        ' The read and read-and-print captions depend on the file style. All three
                        ' styles keep the same access keys, Alt+R and Alt+E. For a style outside
                        ' these three, both strings stay Nothing and all four controls get Nothing
                        ' as their text.
                        Select .Int_DataFileStyle
                            Case NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE.Style_Read_OneFile
                                StrW_1 = "データ読込(&R)"
                                StrW_2 = "読込印刷(&E)"
                            Case NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE.Style_Read_Select_AnyFile
                                StrW_1 = "複数データ読込(&R)"
                                StrW_2 = "複数読込印刷(&E)"
                            Case NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE.Style_Read_Auto_AnyFile
                                StrW_1 = "複数データ自動読込(&R)"
                                StrW_2 = "複数自動読込印刷(&E)"
                        End Select
                        ' Each button and its menu item get the same caption, so they always show
                        ' the same label.
                        Btn_ReadData.Text = StrW_1
                        TSMI_ReadData.Text = StrW_1
                        Btn_ReadDataPrint.Text = StrW_2
                        TSMI_ReadDataAndPrint.Text = StrW_2
                        ' Int_PrinterPatternNo must be -1, which clears the selection, or a valid
                        ' index of Cmb_PrintPattern. Any other value throws into the Catch, which
                        ' resets the guard flag.
                        Cmb_PrintPattern.SelectedIndex = .Int_PrinterPatternNo
                    End With
                End With

                ' The flag is cleared on a normal finish so the next user selection is processed.
                BlnCls_Cmb_SettingFile_SelectedIndexChanged = False
            Else
                BlnCls_Cmb_SettingFile_SelectedIndexChanged = False
            End If
        Catch ex As Exception
            ' The flag is also cleared on failure, so one exception does not block every later
            ' selection.
            BlnCls_Cmb_SettingFile_SelectedIndexChanged = False

        End Try
    End Sub

#End Region

#Region "画面データ処理関連"
    ''' <summary>
    ''' Returns True with the output set to Nothing when there are no arguments. Returns True with a
    ''' three-element array when the arguments are valid. Returns False after showing a usage
    ''' message when they are not. An unexpected exception also gives False, since that is the
    ''' initial return value.
    ''' </summary>
    Private Function CheckCommadLine(ByRef StrRef_CommandLineData() As String) As Boolean
        CheckCommadLine = False
        Try
            Dim BlnW_Retc As Boolean

            BlnW_Retc = False
            ' The output is reset first, so the caller gets Nothing unless a complete and valid
            ' set of arguments is parsed.
            StrRef_CommandLineData = Nothing

            ' BlnPub_Command_Run is set as soon as the count exceeds 1, even when parsing fails
            ' afterwards. The loop starts at element 1, so element 0 is never parsed.
            If 1 < Mdl_ProgramRegKeyCheck.IntPub_PgCommandLineValueCount Then
                BlnPub_Command_Run = True
                '動作モード
                Dim StrW_LayoutFile As String = Nothing
                Dim StrW_DataFolder As String = Nothing
                Dim IntW_PrintNo As Integer = -1

                Dim StrW_Value As String = Nothing
                Dim BlnW_Set As Boolean = False
                Dim BlnW_erro As Boolean = False

                Using ClsFile As New NSDFile
                    ' Each argument is a three-character switch, matched without regard to case,
                    ' followed by its value. For example, "/f:C:\x.NDLF" gives the switch "/F:"
                    ' and the value "C:\x.NDLF". Empty arguments and arguments of three characters
                    ' or fewer, such as a bare "/F:", are skipped without raising an error.
                    For IntCmd As Integer = 1 To Mdl_ProgramRegKeyCheck.StrPub_PgCommandLineValue.Length - 1
                        StrW_Value = Nothing
                        If String.IsNullOrEmpty(Mdl_ProgramRegKeyCheck.StrPub_PgCommandLineValue(IntCmd)) = False Then

                            If 3 < Mdl_ProgramRegKeyCheck.StrPub_PgCommandLineValue(IntCmd).Length Then
                                StrW_Value = Mdl_ProgramRegKeyCheck.StrPub_PgCommandLineValue(IntCmd).Substring(3)
                                BlnW_Set = False
                                ' A switch other than /F:, /D: or /P: stops the loop and marks the
                                ' arguments as invalid.
                                Select Case Mdl_ProgramRegKeyCheck.StrPub_PgCommandLineValue(IntCmd).ToUpper.Substring(0, 3)
                                    Case "/F:"
                                        StrW_LayoutFile = StrW_Value
                                        BlnW_Set = True
                                    Case "/D:"
                                        StrW_DataFolder = StrW_Value
                                        BlnW_Set = True
                                    Case "/P:"
                                        ' /P: accepts only numbers from 0 to 10. A value of "3"
                                        ' gives 3, while "12" or "abc" is ignored silently and
                                        ' leaves -1. BlnW_Set stays False for /P:, so no file
                                        ' check is done.
                                        If IsNumeric(StrW_Value) Then
                                            If CLng(StrW_Value) >= 0 AndAlso CLng(StrW_Value) <= 10 Then
                                                IntW_PrintNo = CInt(CLng(StrW_Value))
                                            End If
                                        End If
                                    Case Else
                                        BlnW_erro = True
                                        Exit For
                                End Select

                                ' The /F: and /D: values are both checked with IsFile. The first
                                ' one that names no existing file stops parsing with an error.
                                If BlnW_Set Then
                                    If String.IsNullOrEmpty(StrW_Value) Then
                                        BlnW_erro = True
                                        Exit For
                                    End If

                                    If ClsFile.IsFile(StrW_Value) = False Then
                                        BlnW_erro = True
                                        Exit For
                                    End If
                                End If
                            End If
                        End If
                    Next IntCmd
                End Using

                ' Both /F: and /D: are required. A switch given twice keeps its last value.
                If BlnW_erro = False Then
                    If String.IsNullOrEmpty(StrW_LayoutFile) OrElse String.IsNullOrEmpty(StrW_DataFolder) Then
                        BlnW_erro = True
                    End If
                End If

                ' The usage text quotes the running executable's path and lists the three
                ' switches, with /P: marked as optional.
                If BlnW_erro Then
                    Dim StrW_ErroMSG As String = Nothing
                    StrW_ErroMSG = "コマンドラインで実行する場合は、下記パラメータを指定してください。"
                    StrW_ErroMSG &= vbCrLf & vbCrLf
                    StrW_ErroMSG &= """" & System.Windows.Forms.Application.ExecutablePath & """" & " "
                    StrW_ErroMSG &= "/F:""データレイアウトファイル名(*.NDLF)"" "
                    StrW_ErroMSG &= "/D:""データファイル"" "
                    StrW_ErroMSG &= "[/P:プリンター設定パターン番号(0～10)]"

                    NSDMsgBox(StrW_ErroMSG, System.Windows.Forms.MessageBoxButtons.OK, Nothing, System.Windows.Forms.MessageBoxIcon.None, System.Windows.Forms.MessageBoxDefaultButton.Button1, Nothing)
                    BlnW_Retc = False
                Else
                    ' ReDim with 2 creates three slots: the layout file, the /D: value, and the
                    ' pattern number as a string. The pattern number is "-1" when /P: was omitted
                    ' or rejected.
                    ReDim StrRef_CommandLineData(2)

                    StrRef_CommandLineData(0) = StrW_LayoutFile 'レイアウトファイル
                    StrRef_CommandLineData(1) = StrW_DataFolder 'データフォルダ名
                    StrRef_CommandLineData(2) = IntW_PrintNo.ToString 'プリンター設定パターン
                    BlnW_Retc = True
                End If
            Else
                BlnW_Retc = True
            End If

            ' The result is stored before Exit Function. An exception skips this line and leaves
            ' the initial False.
            CheckCommadLine = BlnW_Retc
            Exit Function
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' 機能：画面（クラス）ごとの情報ファイル名を取得する（フォルダが無ければ作成する）
    ''' </summary>
    ''' <param name="StrVal_ClassName">クラス名（画面名）</param>
    ''' <param name="StrVal_AddName">ファイル名に付加する名称</param>
    ''' <param name="BlnVal_CommonApplicationData">True = 全ユーザー共通のアプリケーションデータ、False = ユーザーのアプリケーションデータ</param>
    ''' <returns>情報ファイル名（フルパス）。失敗時は Nothing</returns>
    Private Function GetMyClassInfoFileName(ByVal StrVal_ClassName As String, ByVal StrVal_AddName As String, ByVal BlnVal_CommonApplicationData As Boolean) As String
        ' The path is built as <data folder>\MyClassInfo\<class name><add name>.xml. For example,
        ' "Form1" with "" gives ...\MyClassInfo\Form1.xml. The folder is created when it is
        ' missing, and any failure makes the function return Nothing.
        Dim StrRet_FileName As String = Nothing
        Try
            Using Cls_Folder As New NSDClass.NSD_DataFolderInfo
                StrRet_FileName = Cls_Folder.GetDataFolder(BlnVal_CommonApplicationData, True) & Path.DirectorySeparatorChar & "MyClassInfo"
            End Using
            ' Directory.CreateDirectory does nothing when the folder already exists, so this line
            ' runs on every call.
            Directory.CreateDirectory(StrRet_FileName)
            StrRet_FileName &= Path.DirectorySeparatorChar & StrVal_ClassName & StrVal_AddName & ".xml"
        Catch ex As Exception
            StrRet_FileName = Nothing
        End Try
        Return StrRet_FileName
    End Function

    '-----------------------------------------------
    '機能：マイインフォメーション情報取り込み処理
    '
    '引数：なし
    '
    '戻値：True--正常終了、False--異常終了
    '
    '備考：
    '-----------------------------------------------
    Private Function ReadMyInfoData() As Boolean
        ' Returns True after refreshing the Form_* fields. An exception outside the inner restore
        ' block, such as an XML file that cannot be deserialized, makes it return False and leaves
        ' those fields untouched.
        ReadMyInfoData = False
        Try
            Dim BlnW_Retc As Boolean
            Dim StrW_FileName As String
            BlnW_Retc = False
            ' File.Exists returns False for Nothing, so a failed path lookup simply skips the
            ' restore.
            StrW_FileName = GetMyClassInfoFileName(Me.Name, "", False)
            'ファイル存在チェック
            If File.Exists(StrW_FileName) Then
                ' The saved position is not read when BlnPub_ResetStarting is True, so the form
                ' keeps its designed position.
                If BlnPub_ResetStarting = False Then
                    Dim serializer As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(myInfoData.Info))
                    'ファイルを開く
                    Using fs As New System.IO.FileStream(StrW_FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                        Dim MyInfo As myInfoData.Info = CType(serializer.Deserialize(fs), myInfoData.Info)
                        Try
                            Dim IntW_ScreenMinLeft As Integer = 9999999
                            Dim IntW_ScreenMinTop As Integer = 9999999
                            Dim IntW_ScreenMaxRight As Integer = -99999
                            Dim IntW_ScreenMaxBottom As Integer = -99999
                            ' Builds the bounding box of all screens. Only the minimum left and
                            ' minimum top are compared against the saved position below.
                            For Each W_Screen As Screen In Screen.AllScreens
                                If IntW_ScreenMinLeft > W_Screen.Bounds.Left Then IntW_ScreenMinLeft = W_Screen.Bounds.Left
                                If IntW_ScreenMinTop > W_Screen.Bounds.Top Then IntW_ScreenMinTop = W_Screen.Bounds.Top
                                If IntW_ScreenMaxRight < W_Screen.Bounds.Right Then IntW_ScreenMaxRight = W_Screen.Bounds.Right
                                If IntW_ScreenMaxBottom < W_Screen.Bounds.Bottom Then IntW_ScreenMaxBottom = W_Screen.Bounds.Bottom
                            Next W_Screen

                            ' When BlnW_Set is True, the saved bounds are not applied. A saved
                            ' state of all zeros is treated as "never saved".
                            Dim BlnW_Set As Boolean
                            BlnW_Set = True

                            '初期状態
                            If 0 <> MyInfo.State.Top Then BlnW_Set = False
                            If 0 <> MyInfo.State.Left Then BlnW_Set = False
                            If 0 <> MyInfo.State.Height Then BlnW_Set = False
                            If 0 <> MyInfo.State.Width Then BlnW_Set = False

                            '初期状態でない場合
                            If BlnW_Set = False Then
                                If IntW_ScreenMinLeft > MyInfo.State.Left Then BlnW_Set = True
                                If IntW_ScreenMinTop > MyInfo.State.Top Then BlnW_Set = True
                            End If

                            If BlnW_Set = False Then
                                Form_Top = MyInfo.State.Top
                                Form_Left = MyInfo.State.Left
                                Form_Height = MyInfo.State.Height
                                Form_Width = MyInfo.State.Width

                                ' The saved Top and Left are applied in every case. Height and
                                ' Width are applied only for sizable border styles and only when
                                ' positive, so fixed-border forms keep their designed size.
                                Me.Top = MyInfo.State.Top
                                Me.Left = MyInfo.State.Left
                                Select Case Me.FormBorderStyle
                                    Case System.Windows.Forms.FormBorderStyle.None, _
                                                                  System.Windows.Forms.FormBorderStyle.FixedSingle, _
                                                                  System.Windows.Forms.FormBorderStyle.Fixed3D, _
                                                                  System.Windows.Forms.FormBorderStyle.FixedDialog, _
                                                                  System.Windows.Forms.FormBorderStyle.FixedToolWindow
                                    Case Else
                                        If 0 < MyInfo.State.Height Then Me.Height = MyInfo.State.Height
                                        If 0 < MyInfo.State.Width Then Me.Width = MyInfo.State.Width
                                End Select
                            End If

                            ' The Form_Before_* fields take a snapshot of the bounds after any
                            ' restore has been applied.
                            Form_Before_Top = Me.Top
                            Form_Before_Left = Me.Left
                            Form_Before_Height = Me.Height
                            Form_Before_Width = Me.Width

                            ' Only Maximized is reapplied. A saved Normal or Minimized state
                            ' leaves WindowState as it is.
                            If MyInfo.State.a = System.Windows.Forms.FormWindowState.Maximized Then
                                Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
                            End If
                        Catch ex As Exception

                        Finally
                            ' The Finally block runs even when applying the bounds throws. The
                            ' error is swallowed, so the function still goes on to refresh Form_*
                            ' and return True.
                            fs.Close()
                            MyInfo.State = Nothing
                            MyInfo = Nothing
                        End Try
                    End Using
                    serializer = Nothing
                End If
            End If

            ' Form_* are reset from the form's real bounds at the end. They therefore match the
            ' form whether the saved file was applied, rejected or missing.
            Form_Top = Me.Top
            Form_Left = Me.Left
            Form_Height = Me.Height
            Form_Width = Me.Width

            BlnW_Retc = True
            '関数値の設定
            ReadMyInfoData = BlnW_Retc
            Exit Function
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Saves the Form_* fields rather than the form's current bounds, and saves WindowState as an
    ''' integer in State.a, which ReadMyInfoData reads back. FileMode.Create overwrites any previous
    ''' file. When the path is Nothing, the FileStream constructor throws and nothing is written.
    ''' </summary>
    Private Sub WriteMyInfoData()

        Try
            Dim StrW_FileName As String

            StrW_FileName = GetMyClassInfoFileName(Me.Name, "", False)

            Dim MyInfo As myInfoData.Info = New myInfoData.Info
            MyInfo.State = New myInfoData.WindowState

            MyInfo.State.a = CInt(Me.WindowState)
            MyInfo.State.Top = Form_Top
            MyInfo.State.Left = Form_Left
            MyInfo.State.Height = Form_Height
            MyInfo.State.Width = Form_Width

            'シリアル化するクラスを作成する
            Dim serializer As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(myInfoData.Info))

            'ファイルを開く
            Using fs As New System.IO.FileStream(StrW_FileName, System.IO.FileMode.Create)
                'シリアル化し、XMLファイルに保存する
                serializer.Serialize(fs, MyInfo)
                fs.Close()
            End Using

            MyInfo.State = Nothing
            MyInfo = Nothing
            serializer = Nothing
        Catch ex As Exception

        End Try

    End Sub


#End Region

#Region "Conbo　ステータス語処理"


    '-----------------------------------------------
    '機能：プリンター設定パターンGOTフォーカス
    '
    '引数：sender：呼び出し元のオブジェクト情報
    '　　：e：イベント情報
    '
    '戻値：なし
    '
    '備考：
    '-----------------------------------------------
    Private Sub Cmb_PrintPattern_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_PrintPattern.GotFocus
        Try
            ' Label 2 is cleared so that no detail text from another control stays next to this
            ' hint.
            ToolStripStatusLabel1.Text = "プリンターの設定パターンを選択します。"
            ToolStripStatusLabel2.Text = ""
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "タブコントロール 描画変更処理"

    '-----------------------------------------------
    '機能：コントロール情報

    '
    '引数：
    '　CtrlRef_Tab:タブコントロール
    '
    '戻値：なし
    '
    '備考：
    '-----------------------------------------------
    Private Sub SetTabInitInfo(ByRef CtrlRef_Tab As TabControl)

        ' Makes sure the Tag holds a NSD_PG_TagItemSize with one Bounds and SetBound slot per
        ' tab page. ReDim Preserve keeps the slots already measured. This must run before the
        ' first DrawItem and again after pages are added.
        Try
            If CtrlRef_Tab.Tag Is Nothing Then
                CtrlRef_Tab.Tag = New NSD_PG_TagItemSize
            End If

            With CType(CtrlRef_Tab.Tag, NSD_PG_TagItemSize)
                ' ReDim Preserve sizes each array to the page count and keeps the slots already
                ' filled. New SetBound slots start False, so DrawItem measures them. With zero
                ' pages, Count - 1 is -1 and both arrays become empty.
                ReDim Preserve .Bounds(CtrlRef_Tab.TabPages.Count() - 1)
                ReDim Preserve .SetBound(CtrlRef_Tab.TabPages.Count() - 1)
            End With
        Catch ex As Exception

        End Try

    End Sub

    '-----------------------------------------------
    '機能：タブコントロールを描画変更処理

    '
    '引数：
    '　CtrlRef_Tab:タブコントロール
    '
    '戻値：なし
    '
    '備考：
    '-----------------------------------------------
    Private Sub TabControl_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs) _
            Handles TabControl1.DrawItem, TabControl2.DrawItem, TabControl3.DrawItem, TabControl2_1.DrawItem

        ' Each tab's header bounds are recorded once. When all tabs have been measured, the frame
        ' width and the empty strip after the last tab are derived from them. The tab is then
        ' painted with its page's BackColor and black centered text. Gaps are filled with the
        ' parent group box's GBBackColor.
        Try
            Dim objTabControl As TabControl = DirectCast(sender, TabControl)

            'タブに表示する文字列を取得
            Dim strTabText As String = objTabControl.TabPages.Item(e.Index).Text

            Dim IntW_TabWakuWidth As Integer
            ' A frame width of 2 is used until the measured value is available in the Tag.
            IntW_TabWakuWidth = 2

            'タブ選択なし
            If objTabControl.Tag IsNot Nothing Then

                With CType(objTabControl.Tag, NSD_PG_TagItemSize)
                    ' A stored value of -1 counts as not yet computed, so the default of 2 is
                    ' kept.
                    If .Int_TabWakuWidth <> -1 Then
                        IntW_TabWakuWidth = .Int_TabWakuWidth
                    End If

                    ' Each DrawItem call records its own index once. Bln_SetOk turns True only
                    ' after every page has been drawn at least once, and after that nothing is
                    ' measured again, even if the control is resized.
                    If .Bln_SetOk = False Then
                        If .SetBound(e.Index) = False Then
                            .Bounds(e.Index) = e.Bounds
                            .SetBound(e.Index) = True
                        End If

                        '描画セットできた場合
                        Dim BlnW_SetOk As Boolean
                        BlnW_SetOk = True
                        Dim IntW_Height As Integer
                        ' Starts at a large sentinel so that the loop leaves the smallest measured
                        ' tab height in IntW_Height.
                        IntW_Height = 99999

                        For IntCnt As Integer = 0 To .SetBound.Length - 1
                            If .SetBound(IntCnt) = False Then
                                BlnW_SetOk = False
                                Exit For
                            Else
                                If IntW_Height > .Bounds(IntCnt).Height Then
                                    IntW_Height = .Bounds(IntCnt).Height
                                End If
                            End If
                        Next

                        If BlnW_SetOk Then
                            Dim LastIndex As Integer = .Bounds.Length - 1
                            ' The frame width is ItemSize.Height minus the shortest tab. For
                            ' example, 24 - 20 gives 4. The strip starts at the last tab's right
                            ' edge plus the frame: X 150 + width 70 + 4 = 224. On a control 400
                            ' wide, the strip is then 176 wide.
                            .Int_TabWakuWidth = objTabControl.ItemSize.Height - IntW_Height
                            .Int_AfterSpaceX = .Bounds(LastIndex).X + .Bounds(LastIndex).Width + .Int_TabWakuWidth
                            .Int_AfterSpaceWidth = objTabControl.Width - .Int_AfterSpaceX
                            .Bln_SetOk = True
                        End If
                    End If

                    If .Bln_SetOk Then
                        'すべての枠を設定出来ていればタブのヘッダの残っている領域を塗りつぶす
                        Using NoTabBrush As Brush = New SolidBrush(CType(objTabControl.Parent, NSDGroupBox.NSDGroupBox).GBBackColor)
                            ' The strip is one pixel taller than ItemSize.Height, so it also
                            ' covers the line just below the header row.
                            Dim rect As Rectangle = New Rectangle(.Int_AfterSpaceX, 0, .Int_AfterSpaceWidth, objTabControl.ItemSize.Height + 1)
                            e.Graphics.FillRectangle(NoTabBrush, rect)
                        End Using
                    End If

                End With
            End If

            '文字列の表示色設定
            Using tabTextBrush As Brush = New SolidBrush(Color.Black _
                    ), tabBgBrush As Brush = New SolidBrush(objTabControl.TabPages(e.Index).BackColor) _
                    , sf As StringFormat = New StringFormat()

                'タブ内の文字列の配置
                sf.Alignment = StringAlignment.Center
                sf.LineAlignment = StringAlignment.Center

                'タブの背景の描画
                e.Graphics.FillRectangle(tabBgBrush, e.Bounds)

                'タブが選択されているか調べる
                If (e.State And DrawItemState.Selected) = DrawItemState.Selected _
                        AndAlso IsActiveOk(Me.ActiveControl, CType(sender, Control)) = True Then
                    '選択タブの場合

                    '-----------
                    'タブの上に枠をつける
                    Dim IntW_CS As Integer
                    IntW_CS = 3
                    Dim TabWaku As New System.Drawing.Rectangle(e.Bounds.X, e.Bounds.Y + IntW_CS, e.Bounds.Size.Width, e.Bounds.Size.Height - IntW_CS)

                    '-----------
                    'タブの上に無理矢理枠をつける（描画が対象の方法などでおかしい場合）
                    Dim rect As New Rectangle
                    Dim UpWakuBrash As Brush = Nothing
                    Try
                        rect = New Rectangle(e.Bounds.Location.X, e.Bounds.Location.Y, e.Bounds.Size.Width, IntW_CS)
                        ' RGB(0, 0, 255) is converted through FromOle into a solid blue brush. It
                        ' fills a 3-pixel band along the top of the selected tab.
                        UpWakuBrash = New SolidBrush(System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 255)))
                        e.Graphics.FillRectangle(UpWakuBrash, rect)
                        rect = Nothing
                    Catch ex As Exception

                    Finally
                        If UpWakuBrash IsNot Nothing Then
                            UpWakuBrash.Dispose()
                            UpWakuBrash = Nothing
                        End If
                    End Try
                    '-----------

                End If

                'タブに文字列を描画
                e.Graphics.DrawString(strTabText, e.Font, tabTextBrush, e.Bounds, sf)
            End Using

            ' For a tab drawn below Y 0, the space above it is filled in, widened by the frame
            ' width on both sides and clamped at X 0. For example, X 1 with frame 2 gives a left
            ' edge of 0 and a width of Width + 3.
            If e.Bounds.Y <> 0 Then
                '各枠間の隙間を塗りつぶす
                Dim LeftBounds As Integer = e.Bounds.X - IntW_TabWakuWidth
                Dim LeftWidth As Integer = e.Bounds.Width + IntW_TabWakuWidth * 2
                If LeftBounds < 0 Then
                    LeftWidth += LeftBounds
                    LeftBounds = 0
                End If
                Dim NoTabRect As Rectangle = New Rectangle(LeftBounds, 0, LeftWidth, e.Bounds.Y + IntW_TabWakuWidth)
                Using brushName As Brush = New SolidBrush(CType(objTabControl.Parent, NSDGroupBox.NSDGroupBox).GBBackColor)
                    e.Graphics.FillRectangle(brushName, NoTabRect)
                End Using
            End If

            ' For the first tab only, the area to the left of the tab is filled when the tab does
            ' not start at X 0.
            If e.Index = 0 Then
                '一つ目の左側を塗りつぶす
                If e.Bounds.X <> 0 Then
                    Dim NoTabRect As Rectangle = New Rectangle(0, 0, e.Bounds.X, e.Bounds.Height + IntW_TabWakuWidth + 1)
                    Using brushName As Brush = New SolidBrush(CType(objTabControl.Parent, NSDGroupBox.NSDGroupBox).GBBackColor)
                        e.Graphics.FillRectangle(brushName, NoTabRect)
                    End Using
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    '-----------------------------------------------
    '機能：選択タブ判断
    '
    '引数：
    '　CtrlRef_Tab:タブコントロール
    '
    '戻値：なし
    '
    '備考：
    '-----------------------------------------------
    Private Function IsActiveOk(ByVal ObjVal_Ctrl As System.Windows.Forms.Control, ByVal CtrlVal_Tab As System.Windows.Forms.Control) As Boolean
        ' Walks from the given control up through its Parent chain and returns True when it
        ' reaches the tab control. When the active control is Nothing, reading Parent throws and
        ' the function returns its initial False.
        IsActiveOk = False
        Try
            If ObjVal_Ctrl Is CtrlVal_Tab Then
                Return True
            End If

            '親ポインタ確認
            If ObjVal_Ctrl.Parent IsNot Nothing Then
                Return IsActiveOk(ObjVal_Ctrl.Parent, CtrlVal_Tab)
            End If
        Catch ex As Exception

        End Try

    End Function

    '-----------------------------------------------
    '機能：

    '
    '引数：
    '　CtrlRef_Tab:タブコントロール
    '
    '戻値：なし
    '
    '備考：
    '-----------------------------------------------
    Private Sub Tab_Customer_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.GotFocus, TabControl2.GotFocus, TabControl3.GotFocus, TabControl2_1.GotFocus
        Try
            ' The tab control is redrawn on focus changes because the selected-tab highlight
            ' depends on the active control. The Leave and Enter handlers below do the same.
            DirectCast(sender, TabControl).Refresh()
        Catch ex As Exception

        End Try
    End Sub

    '-----------------------------------------------
    '機能：

    '
    '引数：
    '　CtrlRef_Tab:タブコントロール
    '
    '戻値：なし
    '
    '備考：
    '-----------------------------------------------
    Private Sub Tab_Customer_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.Leave, TabControl2.Leave, TabControl3.Leave, TabControl2_1.Leave
        Try
            DirectCast(sender, TabControl).Refresh()
        Catch ex As Exception

        End Try
    End Sub

    '-----------------------------------------------
    '機能：

    '
    '引数：
    '　CtrlRef_Tab:タブコントロール
    '
    '戻値：なし
    '
    '備考：
    '-----------------------------------------------
    Private Sub Tab_Customer_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.Enter, TabControl2.Enter, TabControl3.Enter, TabControl2_1.Enter
        Try
            DirectCast(sender, TabControl).Refresh()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "プログラム内フォーム位置変数"
#End Region

End Class

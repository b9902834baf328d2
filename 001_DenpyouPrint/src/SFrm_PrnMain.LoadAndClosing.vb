' Startup, keyboard and closing handlers for the slip-printing main form. Load runs a fixed
' sequence: common system setup, command-line capture, a registration step, program-info defaults,
' then three gates (restart request, unset data folder, limited license tier), and only past them
' the table and data-file setup, slip style read/write, font ratios, display scaling and restoring
' the saved print choices. Each gate sets BlnCls_Restart and BlnCls_WriteProgramIni_NotSave before
' closing the form, which makes FormClosing skip its confirmation prompt. KeyDown maps the
' configured keys to ending the program or clicking the print button. Each method swallows all
' exceptions, so a failure part way through Load silently skips every later step.
Partial Public Class SFrm_PrnMain
    Inherits System.Windows.Forms.Form

    Private Sub SFrm_Main_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try

            Call Mdl_NSDSystemCommonInformation.SetStartResetFlag()
            Call Mdl_NSDSystemCommonInformation.SetSystemLProgramName(Mdl_NSDSystemCommon.CstClsStr_SystemName)
            Call Mdl_NSDSystemCommonInformation.System_Initialize(Mdl_NSDSystemCommon.CstClsStr_SystemName, True)
            Call Mdl_NSDSystemCommonInformation.SetMsgAppTitleName(Mdl_NSDSystemCommon.CstClsStr_SystemName)

            '再起動フラグを初期化
            BlnCls_Restart = False

            'ＰＧ制御情報の初期処理
            Call Init_PGControl(Me)

            'コマンドラインの値を取得
            StrPub_PgCommandLineValue = System.Environment.GetCommandLineArgs
            'コマンドラインの値を取得出来た数
            IntPub_PgCommandLineValueCount = StrPub_PgCommandLineValue.GetUpperBound(0) + 1

            'コマンドラインの設定なしの確認値
            IntPub_PgLoaderCheckValue_Minus1 = -1
            '１番目のコマンドラインの設定値
            IntPub_PgLoaderSetNoValue_01 = 1
            '２番目のコマンドラインの設定値
            IntPub_PgLoaderSetNoValue_02 = 2
            '３番目のコマンドラインの設定値
            IntPub_PgLoaderSetNoValue_03 = 3
            '５番目のコマンドラインの設定値
            IntPub_PgLoaderSetNoValue_04 = 5

            ' The End statement stops the whole process at once, so no later startup step runs in
            ' a debug session.
            If Fnc_IsRunDebug() = True Then
                'デバッグの場合

                End
            End If

            ' SetInitMessage takes both control words such as "IMAGE OFF" and text to display; the
            ' image is switched off only around the registration step.
            SplashScreen1.SetInitMessage("IMAGE OFF")

            Call SplashScreen1.SetInitMessage("プログラムの初期データを読み込み中。")
            Call Fnc_RegInputShow(Now, IntPub_ProgramSerialNo, IntPub_ProgramSerialNoDummy, False, False)

            SplashScreen1.SetInitMessage("IMAGE ON")

            'システムの初期処理
            Call Pg_Initialize(Me, Cls_Main_Init.NSD_Program_Style.PG_DataPrint)

            'システムプログラム情報の初期化
            If SetDefaultPgInfo(SplashScreen1, ClsPub_PgInfo) = -2 Then
                ' Setting the restart flag before Close makes FormClosing skip the end
                ' confirmation; Application.Restart then launches a new instance and Return leaves
                ' Load.
                BlnCls_Restart = True                                                                       'プログラムを再起動
                BlnCls_WriteProgramIni_NotSave = True                                                       'プログラム情報を保存しない

                Call NSDMsgBox("プログラムを再起動します。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)

                'プログラムを終了
                Call Me.Close()
                Call Application.Restart()
                Return
            End If

            ' Unlike the branch above, this one calls no Application.Restart; the flag only
            ' suppresses the closing prompt while the management program is started.
            If IsSetOkMainDataFolder(ClsPub_PgInfo, False, NSDPGName.NSD_ANY_CLIENT.NSD_OK_CLIENT_STYLE.STYLE_NoCheck) = False Then
                Call RunKanriPg()                                               '管理番号設定プログラムを立ち上げる

                BlnCls_Restart = True                                           'プログラムを再起動
                BlnCls_WriteProgramIni_NotSave = True                           'プログラム情報を保存しない

                'プログラムを終了
                Call Me.Close()

                Exit Sub
            End If

            ' Only tiers 0 and 1 are blocked; 2 and above match the empty case, and a negative
            ' value matches no case and also continues.
            Select Case ClsPub_PG_RUN_INFO.Int32_Priority01     '優先順位
                Case 0, 1                                       '限定版、機能限定
                    Dim StrTmp As String                        ':メッセージ用ワーク

                    StrTmp = "現在お使いのライセンスキー（レジストリキー）は簡易版のため、この機能はご利用いただけません。"
                    StrTmp &= vbCrLf
                    StrTmp &= "アップグレード用のライセンスキーをご購入いただくことで、すべて利用可能になります。"

                    BlnCls_Restart = True                                       'プログラムを再起動
                    BlnCls_WriteProgramIni_NotSave = True                       'プログラム情報を保存しない

                    ' The splash is hidden so the message box is not covered, then shown again
                    ' before the form closes.
                    SplashScreen1.SetInitMessage("VISIBLE OFF")

                    Call NSDMsgBox(StrTmp, MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)

                    SplashScreen1.SetInitMessage("VISIBLE ON")

                    'プログラムを終了
                    Call Me.Close()

                    Exit Sub
                Case Is >= 2                                    '全機能（SPECIAL、AUTOではこちらに来る）
            End Select

            SplashScreen1.SetInitMessage("IMAGE ON")

            ClsPub_Table = New NSDSystemTable                   'システム管理テーブル情報を取得
            Using ClsLoc_Cls_Main_Init As New Cls_Main_Init
                Call ClsLoc_Cls_Main_Init.InitDataFileInfo(ClsPub_PgInfo.Str_SystemDataFolder, ClsPub_PgInfo.Str_SystemClientDataFolder, Cls_Main_Init.NSD_Program_Style.PG_DataOut)
            End Using

            ' Style info is read before the controls are set up and written back after
            ' Init_DenpyouInfo, so any changes that method makes to it are saved.
            Call ReadDenpyouStyleInfo(
                            ClsPub_DenpyouStyleInfo)

            ' A separator is appended only when missing, e.g. "C:\Data" becomes "C:\Data\" before
            ' the folder name is added, while "C:\Data\" is not doubled.
            StrCls_OutInfoFolder = ClsPub_PgInfo.Str_SystemClientDataFolder
            If Not StrCls_OutInfoFolder.EndsWith(System.IO.Path.DirectorySeparatorChar) Then
                StrCls_OutInfoFolder &= System.IO.Path.DirectorySeparatorChar
            End If
            StrCls_OutInfoFolder &= ClsPub_Table.CstClsStr_OutInfo_FolderName

            'テキスト情報初期処理
            Call SetTextBoxInitInfo()

            Call SetControl()

            Call Init_DenpyouInfo()

            Call WriteDenpyouStyleInfo(
                            ClsPub_DenpyouStyleInfo)

            ' WaitAnime is handed over as a special control type before GetInitState records the
            ' form's controls; the resulting scale rate is kept in SngPub_DispSizeRate.
            Dim ClsLoc_PeculiarControl(0) As Type
            ClsLoc_PeculiarControl(0) = GetType(WaitAnime.WaitAnime)

            Using ClsLoc_ControlInfo As New NSDClass.NSD_ControlStateInfo
                ClsLoc_ControlInfo.UsePeculiarType = ClsLoc_PeculiarControl
                ClsLoc_ControlInfo.GetInitState(Me)
                ClsLoc_ControlInfo.SetStateStyle(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
                SngPub_DispSizeRate = ClsLoc_ControlInfo.GetStateRate(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
            End Using

            Call RestTextStdFont()

            Using ClsLoc_WindowsStartPosition As New NSDClass.NSD_WindowsStartPosition
                ClsLoc_WindowsStartPosition.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using

            Call SetChecked_TSMI_Visible_Info()             'メニューの表示を設定

            Call ChangeDispFontSize()                       '表示文字の大きさを設定

            ' An index outside a combo's item range throws, and the outer Catch then skips every
            ' restore below it.
            Cmb_DataType.SelectedIndex = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Print_DenpyouKind
            Cmb_Key.SelectedIndex = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Print_SearchKind

            Chk_AutoNoCount.Checked = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Bln_Print_AutoStringCheck

            ' Saved values other than 0 or 1 leave both radio buttons in their existing state.
            Select Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Print_CheckNo
                Case 0  '印影１
                    RB_Check1.Checked = True
                Case 1  '印影２
                    RB_Check2.Checked = True
            End Select

        Catch ex As Exception

        End Try
    End Sub

    Private Sub SetTextBoxInitInfo()
        Try
            ' ReDim with bound 5 gives six entries, indexes 0 to 5, one per font size level.
            ReDim SngCls_FontRate(5)                                'フォントの大きさ 幅

            ' The bitmap serves only as a drawing surface so MeasureString has a Graphics to work
            ' with.
            Using ClsLoc_Bitmap As New Bitmap(50, 50)
                Dim ClsLoc_Gra As Graphics = Nothing
                Try
                    ClsLoc_Gra = Graphics.FromImage(ClsLoc_Bitmap)
                    For LngCnt_FontSize As Integer = 0 To SngCls_FontRate.Length - 1
                        Dim ClsLoc_SizeF As SizeF
                        'フォントの大きさ
                        Using ClsLoc_Font As New Font(Font.FontFamily, GetTextFontSize(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize, LngCnt_FontSize))
                            ' A Latin and a full-width character are measured together so the
                            ' width reflects both kinds of text.
                            ClsLoc_SizeF = ClsLoc_Gra.MeasureString(
                                            "Aあ",
                                            ClsLoc_Font)
                        End Using
                        'フォントの大きさ
                        SngCls_FontRate(LngCnt_FontSize) = ClsLoc_SizeF.Width
                    Next
                Catch ex As Exception

                Finally
                    If ClsLoc_Gra IsNot Nothing Then
                        ClsLoc_Gra.Dispose()
                        ClsLoc_Gra = Nothing
                    End If
                End Try
            End Using

            'フォント幅を比率に変換（先頭を１とした）
            For LngCnt_FontSize As Integer = SngCls_FontRate.Length - 1 To 1 Step -1
                SngCls_FontRate(LngCnt_FontSize) /= SngCls_FontRate(0)
            Next
            SngCls_FontRate(0) = 1
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SFrm_PrnMain_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Dim BlnLoc_ComboBoxOpen As Boolean

            Select Case e.KeyCode
                ' Case values are the configured key codes; if the end and print keys were set to
                ' the same code, only this first case would run.
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_END

                    BlnLoc_ComboBoxOpen = False

                    ' The End key is ignored while any of the four combo lists is dropped down, so
                    ' the program ends only when no list is open.
                    If Me.Cmb_DataKind.DroppedDown = True Then
                        BlnLoc_ComboBoxOpen = True
                    ElseIf Me.Cmb_DataType.DroppedDown = True Then
                        BlnLoc_ComboBoxOpen = True
                    ElseIf Me.Cmb_Key.DroppedDown = True Then
                        BlnLoc_ComboBoxOpen = True
                    ElseIf Me.Cmb_Table.DroppedDown = True Then
                        BlnLoc_ComboBoxOpen = True
                    End If

                    'コンボボックスが開いていない場合
                    If BlnLoc_ComboBoxOpen = False Then

                        PgEnd()

                    End If

                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_Print
                    ' F4 normally opens a combo box list; when F4 is the print key and focus is on
                    ' a control named starting with CMB_ (matched case-insensitively), the
                    ' keypress is suppressed so only printing happens.
                    If e.KeyCode = Keys.F4 Then
                        If (Not Me.ActiveControl Is Nothing) AndAlso Me.ActiveControl.Name.ToUpper.StartsWith("CMB_") Then
                            e.SuppressKeyPress = True
                        End If
                    End If
                    ' Printing is triggered through the button's click so it runs the same path as
                    ' a mouse click.
                    Me.Btn_PrintOut.PerformClick()
                Case Else
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SFrm_Main_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            'プログラムを終了してよいか
            If ClsPub_PgInfo.Cls_SystemInfo.Bln_PgEndMsg = True AndAlso _
                BlnCls_Restart = False Then

                If NSDMsgBox("プログラムを終了します。" & vbCrLf & "よろしいですか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.No Then
                    ' Cancelling keeps the form open; any other answer lets closing proceed.
                    e.Cancel = True

                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
End Class

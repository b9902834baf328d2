''' <summary>
''' Registers the folder that holds the program's data files, and offers tool dialogs that work on a
''' folder once it is registered. Load initializes the program and checks the stored data folder.
''' The result sets Chk_DataFolder, whose CheckedChanged handler enables either the folder input
''' controls or the Tools menu, never both. CreateDataFolder validates the typed folder and checks
''' the existing data version, or collects new slip number info. It then saves the settings, stamps
''' the current version, builds initial data with progress feedback and reopens the data file.
''' BlnCls_DataCreate blocks closing while registration runs, and BlnCls_Restart suppresses the exit
''' confirmation during a restart.
''' </summary>
Public Class SFrm_Main
    ''' <summary>
    ''' Set by Load: True when the stored data folder passed the client check and was opened, False
    ''' otherwise.
    ''' </summary>
    Private BlnMdl_DataFolderOk As Boolean = False
    ''' <summary>
    ''' True only while CreateDataFolder runs; FormClosing cancels any close attempt while it is
    ''' set, and the Finally of CreateDataFolder clears it.
    ''' </summary>
    Private BlnCls_DataCreate As Boolean = False
    ''' <summary>
    ''' Set just before a restart so FormClosing skips the exit confirmation that Me.Close or
    ''' Application.Restart would otherwise trigger.
    ''' </summary>
    Private BlnCls_Restart As Boolean = False
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ' The Boolean result is discarded; CreateDataFolder reports success or failure to the
            ' user through its own message boxes.
            Call CreateDataFolder()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every step completes: validation, version check or slip number entry,
    ''' settings write, version stamp, initial data creation and reopening the data file. Each
    ''' refusal leaves through Exit Try with False, and the Finally still restores the menu and
    ''' clears the busy flag.
    ''' </summary>
    Private Function CreateDataFolder() As Boolean

        Dim BlnFnc_rtn As Boolean = False

        Try
            ' Menu, Cancel and the checkbox stay disabled for the whole run so no other tool or
            ' close starts midway; the outer Finally re-enables them.
            Call ControlMenuEnabled(False)

            BlnCls_DataCreate = True

            ' The confirmation appears only when Bln_BeforeWriteMsg is on; answering No ends
            ' registration without changing anything.
            If (ClsPub_PgInfo.Cls_SystemInfo.Bln_BeforeWriteMsg = True) AndAlso _
                (Mdl_Msg.NSDMsgBox("データ用フォルダを登録します。" & vbCrLf & _
                                   "よろしいですか？", MessageBoxButtons.YesNo, _
                                   Nothing, MessageBoxIcon.Question, _
                                   MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.No) Then
                Exit Try
            End If

            Dim StrPara_DataFolder As String = Me.Txt_DataFolder.Text

            Dim StrLoc_DataFolder As String
            Dim StrLoc_Folder As String

            ' An empty path is rejected before any file access.
            If String.IsNullOrEmpty(StrPara_DataFolder) = True Then
                Call Mdl_Msg.NSDMsgBox("データ用フォルダを入力してください。", _
                                       MessageBoxButtons.OK, _
                                       Nothing, MessageBoxIcon.Information, _
                                       MessageBoxDefaultButton.Button1, Nothing)
                Exit Try
            ElseIf 200 < StrPara_DataFolder.Length Then
                Call Mdl_Msg.NSDMsgBox("データ用フォルダの文字数は" & 200 & "文字以内で指定してください。", _
                                       MessageBoxButtons.OK, _
                                       Nothing, MessageBoxIcon.Error, _
                                       MessageBoxDefaultButton.Button1, Nothing)
                Exit Try
            End If

            ' Stays a new default object unless the slip number dialog supplies values; it is
            ' written only when BlnLoc_DenpyouNoWrite is True.
            Dim ClsLoc_DenpyouNo_Info As New NSDSystemTable.NSDDenpyouNo_Info
            Dim ClsLoc_MngRecode As New NSDDataFile.NSD_DATA_ManagementRecodeInfo

            Dim BlnLoc_DenpyouNoWrite As Boolean = False
            ' A folder that already has slip number info is treated as existing data and gets a
            ' version check. Otherwise it is treated as new, and the user must enter slip number
            ' info first.
            If Mdl_SystemMain.IsDenpyouNoInfo(StrPara_DataFolder) = True Then

                ' Without the system ini file in the folder, the version check is skipped and
                ' registration continues straight to saving the settings.
                If Mdl_SystemMain.IsSystemIniFile(StrPara_DataFolder) = True Then

                    ' The data file is opened here on the chosen folder unless it is open on that
                    ' folder already, so the management record read below is that folder's own.
                    If ClsPub_DataFile Is Nothing OrElse ClsPub_DataFile.ServerFolder.FullName <> New IO.DirectoryInfo(StrPara_DataFolder).FullName Then
                        ' InitDataFileInfo needs the shared table object, so it is created here if
                        ' Load has not created it yet.
                        If ClsPub_Table Is Nothing Then ClsPub_Table = New NSDSystemTable

                        StrLoc_DataFolder = StrPara_DataFolder
                        ' This branch takes the client data folder from GetSystemClientDataFolder
                        ' rather than from ClsPub_PgInfo, because the settings have not been
                        ' updated yet.
                        StrLoc_Folder = GetSystemClientDataFolder()
                        Using ClsLoc_Init As New Cls_Main_Init
                            Call ClsLoc_Init.InitDataFileInfo(StrLoc_DataFolder, StrLoc_Folder, _
                                                              Cls_Main_Init.NSD_Program_Style.PG_DataWrite)
                        End Using
                    End If

                    ' Reads the management record of the candidate folder's data file so its
                    ' stored version can be compared with the program's.
                    Call ClsPub_DataFile.ReadWrite_ManagementRecode(NSDDataFile.NSD_FILE_READ_WRITE.FILE_READ, ClsLoc_MngRecode)

                    ' Only the major versions are compared; minor and build differences pass
                    ' silently. With a program major of 3, data at major 4 is refused, data at 2
                    ' asks for an upgrade, and data at 3 proceeds.
                    If ClsLoc_MngRecode.Int64_Version_Major > Mdl_SystemMain.IntPub64_DataVersion_Major Then

                        Call Mdl_Msg.NSDMsgBox("データのバージョンが新しいために、登録できません。", _
                                                MessageBoxButtons.OK, _
                                                Nothing, MessageBoxIcon.Error, _
                                                MessageBoxDefaultButton.Button1, Nothing)

                        ' On a refusal the registered folder's data file is opened again, as the
                        ' Tools menu uses it. AutoCheck is on only once a folder is registered.
                        If Chk_DataFolder.AutoCheck = True Then Call SetInitDataFolder()
                        Exit Try

                    ElseIf ClsLoc_MngRecode.Int64_Version_Major < Mdl_SystemMain.IntPub64_DataVersion_Major Then
                        ' Warns that registering will raise the data version so the current system
                        ' can use it, after which older systems can no longer read it. The rewrite
                        ' itself happens later, when the management record is written back.
                        Dim StrLoc_WriteMsg As String = "古いデータのバージョンを検出しました。"
                        StrLoc_WriteMsg += vbCrLf
                        StrLoc_WriteMsg += vbCrLf
                        StrLoc_WriteMsg += "登録した場合は、現システムのバージョンで使用できるように"
                        StrLoc_WriteMsg += vbCrLf
                        StrLoc_WriteMsg += "データのバージョンを変更します。"
                        StrLoc_WriteMsg += vbCrLf
                        StrLoc_WriteMsg += "旧システムではデータを使用できなくなります。"
                        StrLoc_WriteMsg += vbCrLf
                        StrLoc_WriteMsg += vbCrLf
                        StrLoc_WriteMsg += "登録しますか？"

                        ' Answering No cancels the registration. The previously registered folder
                        ' is reopened if there is one, and nothing is written.
                        If Mdl_Msg.NSDMsgBox(StrLoc_WriteMsg, MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.No Then
                            Call Mdl_Msg.NSDMsgBox("登録を中止しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)

                            If Chk_DataFolder.AutoCheck = True Then Call SetInitDataFolder()
                            Exit Try
                        End If
                    End If
                End If

            Else
                ' For a new folder the user must enter slip number info; cancelling the dialog
                ' stops the registration before any settings change.
                Using ClsLoc_Dialog As New Dialog_DenpyouNo
                    With ClsLoc_Dialog
                        If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                            Call Mdl_Msg.NSDMsgBox("登録を中止しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)

                            Exit Try
                        End If
                        ' The dialog's DenpyouNoInfo is taken through Clone while the dialog still
                        ' exists, before End Using disposes it.
                        ClsLoc_DenpyouNo_Info = .DenpyouNoInfo.Clone
                    End With
                End Using

                ' Marks that the entered slip number info must be written once the folder is set
                ' up.
                BlnLoc_DenpyouNoWrite = True
            End If

            ' The chosen folder is stored in the shared settings before SetInitDataFolder and the
            ' settings reread that follow.
            ClsPub_PgInfo.Str_SystemDataFolder = StrPara_DataFolder

            Call SetInitDataFolder()

            ' Saves the printer info folder and the client data folder aside, because
            ' ReadProgramIni refills ClsPub_PgInfo from the ini files.
            Dim ClsLoc_SystemMain As New ClsSystemMain.NSDPgInfo

            ClsLoc_SystemMain.Str_SystemPrinterInfoFolder = CStr(ClsPub_PgInfo.Str_SystemPrinterInfoFolder.Clone)
            ClsLoc_SystemMain.Str_SystemClientDataFolder = ClsPub_PgInfo.Str_SystemClientDataFolder

            ' Reloads the settings from the program and system ini files before they are written
            ' back with the new folder.
            Call ReadProgramIni(StrPub_ProgramIniFileName, _
                                StrPub_SystemIniFileName, _
                                ClsPub_PgInfo)

            ' The chosen folder is applied again after the reread, so the value loaded from the
            ' ini cannot replace the user's choice.
            ClsPub_PgInfo.Str_SystemDataFolder = StrPara_DataFolder

            ' The saved values are restored only when the reread left them empty; a non-empty
            ' value from the ini wins.
            If String.IsNullOrEmpty(ClsPub_PgInfo.Str_SystemPrinterInfoFolder) = True Then
                ClsPub_PgInfo.Str_SystemPrinterInfoFolder = CStr(ClsLoc_SystemMain.Str_SystemPrinterInfoFolder.Clone)
            End If

            If String.IsNullOrEmpty(ClsPub_PgInfo.Str_SystemClientDataFolder) = True Then
                ClsPub_PgInfo.Str_SystemClientDataFolder = ClsLoc_SystemMain.Str_SystemClientDataFolder
            End If

            ' Persists the settings, including the new data folder, to the program and system ini
            ' files.
            Call WriteProgramIni(ClsPub_PgInfo, _
                                 StrPub_ProgramIniFileName, _
                                 StrPub_SystemIniFileName, False)

            ' The record is read fresh so that only the three version fields below change; every
            ' other field is written back as read.
            Call ClsPub_DataFile.ReadWrite_ManagementRecode(NSDDataFile.NSD_FILE_READ_WRITE.FILE_READ, ClsLoc_MngRecode)

            With ClsLoc_MngRecode
                .Int64_Version_Major = IntPub64_DataVersion_Major
                .Int64_Version_Minor = IntPub64_DataVersion_Minor
                .Int64_Version_Build = IntPub64_DataVersion_Build
            End With

            ' Stamps the data with the program's current version. Old data is upgraded by this
            ' write, and new data receives its first version.
            Call ClsPub_DataFile.ReadWrite_ManagementRecode(NSDDataFile.NSD_FILE_READ_WRITE.FILE_WRITE, ClsLoc_MngRecode)

            ' Slip number info is written only for a folder that lacked it and got values from the
            ' dialog.
            If BlnLoc_DenpyouNoWrite = True Then
                Call WriteDenpyouNoInfo(ClsLoc_DenpyouNo_Info)
            End If

            ' Errors in this block are absorbed by the inner Catch. The Finally always restores
            ' the input controls and hides the progress panel, and execution then continues to the
            ' completion message.
            Try
                If ClsPub_Table Is Nothing Then ClsPub_Table = New NSDSystemTable

                ' Opens the data file on the saved folder settings so that initial data creation
                ' works on the newly registered folder.
                Using ClsLoc_Init As New Cls_Main_Init
                    Call ClsLoc_Init.InitDataFileInfo(ClsPub_PgInfo.Str_SystemDataFolder, _
                                                      ClsPub_PgInfo.Str_SystemClientDataFolder, _
                                                      Cls_Main_Init.NSD_Program_Style.PG_DataWrite)
                End Using

                ' Locks the folder input, browse button and OK while initial data is built; the
                ' menu set is already locked.
                Call ControlEnabled(False)

                ' ClsKanriMain reports progress through the form's progress bar and labels. The
                ' count and percent labels are cleared before creation starts.
                Using ClsLoc_Init As New ClsKanriMain
                    With ClsLoc_Init
                        .PBar = PB_1
                        .TitleLabel = Lbl_Title
                        .GetDataLable = Lbl_ReadCount
                        .GetDataLable.Text = Nothing
                        .ParsetLabel = Lbl_Parsent
                        .ParsetLabel.Text = Nothing

                        ' The progress panel is shown only for the duration of Create_InitData and
                        ' is hidden again in the Finally.
                        Me.P_Init.Enabled = True
                        Me.P_Init.Visible = True
                        ' A False result only shows an error message; registration still continues
                        ' to completion.
                        If .Create_InitData(Nothing, Nothing) = False Then
                            Call NSDMsgBox("初期データの作成に失敗しました。", _
                                           MessageBoxButtons.OK, _
                                           Nothing, MessageBoxIcon.Error, _
                                           MessageBoxDefaultButton.Button1, Nothing)
                        End If
                    End With
                End Using
            Catch ex As Exception

            Finally
                Call ControlEnabled(True)
                Me.P_Init.Enabled = False
                Me.P_Init.Visible = False
            End Try


            Call NSDMsgBox("データ用フォルダを登録しました。", _
                           MessageBoxButtons.OK, _
                           Nothing, MessageBoxIcon.Information, _
                           MessageBoxDefaultButton.Button1, Nothing)

            ' Unchecking the box raises CheckedChanged, which disables the input controls that
            ' ControlEnabled(True) re-enabled and turns the Tools menu on. AutoCheck True marks
            ' that a registered folder now exists, and the refusal paths above test for it.
            With Chk_DataFolder
                .Checked = False
                .AutoCheck = True
            End With

            ' After initial data creation, the data file is opened again on the registered folder
            ' so the tool dialogs work on it.
            If ClsPub_Table Is Nothing Then ClsPub_Table = New NSDSystemTable

            Using ClsLoc_Init As New Cls_Main_Init
                Call ClsLoc_Init.InitDataFileInfo(ClsPub_PgInfo.Str_SystemDataFolder, _
                                                  ClsPub_PgInfo.Str_SystemClientDataFolder, _
                                                  Cls_Main_Init.NSD_Program_Style.PG_DataWrite)
            End Using

            BlnFnc_rtn = True

        Catch ex As Exception

        Finally

            ' Runs on every exit path, including each Exit Try and each caught exception, so the
            ' menu never stays locked.
            Call ControlMenuEnabled(True)

            ' Closing the form is allowed again from here on.
            BlnCls_DataCreate = False

        End Try

        Return BlnFnc_rtn

    End Function

    ''' <summary>
    ''' Toggles the menu, Cancel and the checkbox together. CreateDataFolder holds them disabled for
    ''' its whole run, unlike the input controls handled by ControlEnabled.
    ''' </summary>
    Private Sub ControlMenuEnabled(ByVal BlnVal_Enabled As Boolean)
        Try
            Me.MenuStrip1.Enabled = BlnVal_Enabled
            Me.Cancel_Button.Enabled = BlnVal_Enabled
            Me.Chk_DataFolder.Enabled = BlnVal_Enabled

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Toggles the folder input, browse button and OK; used only around initial data creation.
    ''' </summary>
    Private Sub ControlEnabled(ByVal BlnVal_Enabled As Boolean)
        Try
            Me.Btn_DataFolder.Enabled = BlnVal_Enabled
            Me.Txt_DataFolder.Enabled = BlnVal_Enabled
            Me.OK_Button.Enabled = BlnVal_Enabled

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Try
            ' Closing goes through FormClosing, which may cancel or ask for confirmation.
            Call PgEnd()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PgEnd()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Startup runs in this order: system setup and command line values, the registration check
    ''' shown in the splash screen, program initialization, loading the default settings (with a
    ''' possible restart), and the data folder check. The UI state, scaling and window position are
    ''' applied last.
    ''' </summary>
    Private Sub SFrm_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Call SetStartResetFlag()
            Call SetSystemLProgramName(CstClsStr_SystemName)
            Call System_Initialize(CstClsStr_SystemName, True)
            Call SetMsgAppTitleName(CstClsStr_SystemName)

            '引数（プログラム起動用パスワード、１）の設定

            StrPub_PgCommandLineValue = System.Environment.GetCommandLineArgs
            ' GetCommandLineArgs includes the executable path as element 0. With two arguments the
            ' upper bound is 2, so the count is 3.
            IntPub_PgCommandLineValueCount = StrPub_PgCommandLineValue.GetUpperBound(0) + 1

            IntPub_PgLoaderCheckValue_Minus1 = -1

            'Loaderから起動された場合
            IntPub_PgLoaderSetNoValue_01 = 1
            'Menuから起動された場合
            IntPub_PgLoaderSetNoValue_02 = 2
            '重複起動の場合
            IntPub_PgLoaderSetNoValue_03 = 3
            'ヘルプ起動の場合
            IntPub_PgLoaderSetNoValue_04 = 5

            ' The program ends immediately, before any UI setup, when Fnc_IsRunDebug returns True.
            If Fnc_IsRunDebug() = True Then
                End
            End If

            ' The splash screen receives IMAGE OFF before the registration input is shown and
            ' IMAGE ON after it.
            SplashScreen1.SetInitMessage("IMAGE OFF")
            SplashScreen1.SetInitMessage("プログラムの初期データを読み込み中。")

            Dim DtLoc_ToDay As Date = Now

            Dim IntLoc_SerialNo As Integer = IntPub_ProgramSerialNo
            Dim IntLoc_SerialNoDummy As Integer = IntPub_ProgramSerialNoDummy

            ' Load passes False for both flags, while the license upgrade menu passes True for the
            ' first.
            Call Fnc_RegInputShow(DtLoc_ToDay, IntLoc_SerialNo, IntLoc_SerialNoDummy, False, False)
            SplashScreen1.SetInitMessage("IMAGE ON")

            Pg_Initialize(Me, Cls_Main_Init.NSD_Program_Style.PG_DataWrite)
            ' A result of -2 restarts the program. BlnCls_Restart is set first, so neither
            ' Me.Close nor Application.Restart brings up the exit confirmation.
            If SetDefaultPgInfo(SplashScreen1, ClsPub_PgInfo) = -2 Then
                BlnCls_Restart = True
                Call Mdl_Msg.NSDMsgBox("プログラムを再起動します。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                Call Me.Close()
                Call System.Windows.Forms.Application.Restart()
                Exit Try
            End If

            ' Shows the stored data folder in the text box, whether or not it passes the check
            ' below.
            Me.Txt_DataFolder.Text = ClsPub_PgInfo.Str_SystemDataFolder

            Dim ClsLoc_OKClient As NSDPGName.NSD_ANY_CLIENT.NSD_OK_CLIENT_STYLE = NSDPGName.NSD_ANY_CLIENT.NSD_OK_CLIENT_STYLE.STYLE_NoCheck

            Dim BlnLoc_DFolder As Boolean = False

            ' BlnLoc_DFolder ends True only for STYLE_OkClient. A failed check and STYLE_NoCheck
            ' both leave it False, and STYLE_NotUseClient either restarts or leaves it False.
            If IsSetOkMainDataFolder(ClsPub_PgInfo, True, ClsLoc_OKClient) = False Then
                BlnLoc_DFolder = False
            Else
                Select Case ClsLoc_OKClient
                    Case NSDPGName.NSD_ANY_CLIENT.NSD_OK_CLIENT_STYLE.STYLE_NoCheck
                    Case NSDPGName.NSD_ANY_CLIENT.NSD_OK_CLIENT_STYLE.STYLE_NotUseClient
                        Using ClsLoc_UsedClient As New Dialog_UsedClient
                            Call ClsLoc_UsedClient.ShowDialog()

                            If ClsLoc_UsedClient.DeleteClient = True Then
                                BlnCls_Restart = True
                                Call Mdl_Msg.NSDMsgBox("プログラムを再起動します。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                                ' Application.Restart starts a new instance. End then stops this
                                ' one at once, so none of the remaining Load steps run.
                                Call System.Windows.Forms.Application.Restart()
                                End
                            Else
                                BlnLoc_DFolder = False
                            End If
                        End Using
                    Case NSDPGName.NSD_ANY_CLIENT.NSD_OK_CLIENT_STYLE.STYLE_OkClient
                        BlnLoc_DFolder = True
                End Select
            End If

            ' With no usable folder, the box is checked and locked (AutoCheck False). The user can
            ' only enter a folder, and the Tools menu stays disabled.
            If BlnLoc_DFolder = False Then
                With Chk_DataFolder
                    .Checked = True
                    .AutoCheck = False
                End With

                BlnMdl_DataFolderOk = False
            Else
                ' With a usable folder, the box is unchecked but can be checked to register a
                ' different one. The data file is opened and the slip style info is read, so the
                ' tools work at once.
                With Chk_DataFolder
                    .AutoCheck = True
                    .Checked = False
                End With

                BlnMdl_DataFolderOk = True

                Call SetInitDataFolder()

                If ClsPub_Table Is Nothing Then ClsPub_Table = New NSDSystemTable

                Using ClsLoc_Init As New Cls_Main_Init
                    Call ClsLoc_Init.InitDataFileInfo(ClsPub_PgInfo.Str_SystemDataFolder, _
                                                      ClsPub_PgInfo.Str_SystemClientDataFolder, _
                                                      Cls_Main_Init.NSD_Program_Style.PG_DataWrite)
                End Using

                Call ReadDenpyouStyleInfo(ClsPub_DenpyouStyleInfo)
            End If

            ' Called directly because assigning Checked its current value raises no CheckedChanged
            ' event, and the controls must still match the box.
            Call Chk_DataFolder_CheckedChanged_Sub()

            ' Assigning a different value raises Chk_RootFolder_MyComputer_CheckedChanged, which
            ' can write the ini files during Load.
            Me.Chk_RootFolder_MyComputer.Checked = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Bln_RootFolder_MyComputer

            ' Records the form's initial control state and then applies the configured display
            ' size; the resulting scale rate is stored in SngPub_DispSizeRate for shared use.
            Using ClsLoc_StateInfo As New NSDClass.NSD_ControlStateInfo
                Call ClsLoc_StateInfo.GetInitState(Me)
                Call ClsLoc_StateInfo.SetStateStyle(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
                SngPub_DispSizeRate = ClsLoc_StateInfo.GetStateRate(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
            End Using

            Using ClsLoc_Pos As New NSDClass.NSD_WindowsStartPosition
                Call ClsLoc_Pos.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SFrm_Main_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                ' The end key comes from the key settings rather than a fixed key, so changing the
                ' setting changes which key closes the form.
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_END
                    Call PgEnd()

            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SFrm_Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Closing is refused outright while CreateDataFolder runs, so a registration cannot be
            ' abandoned halfway.
            If BlnCls_DataCreate = True Then
                e.Cancel = True
                Exit Try
            End If

            If ClsPub_PgInfo.Cls_SystemInfo.Bln_PgEndMsg = True Then

                ' During a restart no question is asked; otherwise, when Bln_PgEndMsg is on,
                ' answering No cancels the close.
                If BlnCls_Restart = True Then

                Else
                    If Mdl_Msg.NSDMsgBox("プログラムを終了します。" & vbCrLf & _
                               "よろしいですか？", MessageBoxButtons.YesNo, _
                               Nothing, MessageBoxIcon.Question, _
                               MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.No Then e.Cancel = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SFrm_Main_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Cleanup runs only after the close has actually gone through, never after a cancelled
            ' one.
            Call Pg_End_Dispose()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TSMI_Write_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_Write.Click
        Try
            ' Same path as the OK button; both are enabled only while the data folder box is
            ' checked.
            Call CreateDataFolder()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TSMI_End_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_End.Click
        Try
            Call PgEnd()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DDII_TSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub DDM_TSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DDM_TSMI.Click
        Try
            ' Each tool handler shows its dialog modally, and Using disposes it once it closes.
            Using ClsLoc_DlgMove As New Dialog_DenpyouMove
                Call ClsLoc_DlgMove.ShowDialog()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DII_TSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DII_TSMI.Click
        Try
            Using ClsLoc_IMEIn As New Dialog_ItemIme
                With ClsLoc_IMEIn
                    .ShowDialog()
                End With
            End Using

        Catch ex As Exception

        End Try
    End Sub

    Private Sub DIW_TSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIW_TSMI.Click
        Try
            Using ClsLoc_IMEWrite As New Dialog_InputWrite
                With ClsLoc_IMEWrite
                    .ShowDialog()
                End With
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub KS_TSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KS_TSMI.Click
        Try
            Using ClsLoc_KeyInfo As New Dialog_KeyInfo
                With ClsLoc_KeyInfo
                    .ShowDialog()
                End With
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Color_TSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Color_TSMI.Click
        Try
            Using ClsLoc_Color As New Dialog_Color
                With ClsLoc_Color
                    .ShowDialog()
                End With
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SearchKeyRefresh_TSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchKeyRefresh_TSMI.Click
        Try
            Using ClsLoc_KeyRefreshInfo As New Dialog_KeyRefresh
                With ClsLoc_KeyRefreshInfo
                    .ShowDialog()
                End With
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataManeger_TSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataManeger_TSMI.Click
        Try
            Using ClsLoc_Manager As New Form_DataManager
                Call ClsLoc_Manager.ShowDialog()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataInit_TSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataInit_TSMI.Click
        Try
            Using ClsLoc_DataInit As New Dialog_DataInit
                With ClsLoc_DataInit
                    .ShowDialog()
                End With
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ReadOtherData_TSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadOtherData_TSMI.Click
        Try
            Using ClsLoc_ReadOther As New Dialog_ReadOtherSystemData
                With ClsLoc_ReadOther
                    .ShowDialog()
                End With
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataBackup_TSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataBackup_TSMI.Click
        Try
            Using ClsLoc_BackUp As New Dialog_Backup
                With ClsLoc_BackUp
                    .ShowDialog()
                End With
            End Using

        Catch ex As Exception

        End Try
    End Sub

#Region "      ヘルプ関係           "

    Private Sub HELP_ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HELP_ContentsToolStripMenuItem.Click
        Try
            ' CheckAndSetLastMark receives the application path and a backslash before
            ' HELP\HELP.HTM is appended; nothing opens when the file does not exist.
            Dim StrLoc_HelpFilePath As String = CheckAndSetLastMark(GetAppPath, "\") & "HELP\HELP.HTM"

            If System.IO.File.Exists(StrLoc_HelpFilePath) = True Then

                Call OpenFileOrAddress(StrLoc_HelpFilePath)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub HPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HPToolStripMenuItem.Click
        Try

            ' Opens StrPub_NSD_WebAddress through the same routine the help file uses.
            OpenFileOrAddress(StrPub_NSD_WebAddress)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub UpLicense_TSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpLicense_TSMI.Click
        Try
            ' The upgrade input runs only when BlnPub_SampleProgram is True; otherwise the message
            ' is shown and nothing else happens.
            If BlnPub_SampleProgram = False Then
                Call Mdl_Msg.NSDMsgBox("試用状態では、ライセンスのアップグレードは行えません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                Exit Try
            End If

            Dim DtLoc_ToDay As Date = New Date

            Dim IntLoc_SerialNo As Integer = 0
            Dim IntLoc_SerialNoDummy As Integer = 0

            DtLoc_ToDay = Now
            IntLoc_SerialNo = IntPub_ProgramSerialNo
            IntLoc_SerialNoDummy = IntPub_ProgramSerialNoDummy

            ' Passes True as the fourth argument, unlike the startup call, which passes False for
            ' both flags.
            Call Fnc_RegInputShow(DtLoc_ToDay, IntLoc_SerialNo, IntLoc_SerialNoDummy, True, False)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Try
            Using ClsLoc_Version As New SFrm_About
                Call ClsLoc_Version.ShowDialog()
            End Using
        Catch ex As Exception

        End Try
    End Sub

#End Region

    Private Sub Chk_DataFolder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_DataFolder.CheckedChanged
        Try
            Call Chk_DataFolder_CheckedChanged_Sub()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps registration and tools exclusive. Checked enables the folder input, OK and the write
    ''' menu and disables Tools; unchecked does the reverse.
    ''' </summary>
    Private Sub Chk_DataFolder_CheckedChanged_Sub()
        Try
            Me.Txt_DataFolder.Enabled = Me.Chk_DataFolder.Checked
            Me.Btn_DataFolder.Enabled = Me.Chk_DataFolder.Checked
            Me.OK_Button.Enabled = Me.Chk_DataFolder.Checked
            Me.TSMI_Write.Enabled = Me.Chk_DataFolder.Checked
            Me.TSMI_Tool.Enabled = Not Me.Chk_DataFolder.Checked
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_DataFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_DataFolder.Click
        Try
            Using ClsLoc_DlgFolder As New FolderBrowserDialog

                With ClsLoc_DlgFolder
                    .Description = "データ用ファイルの保存先を選択してください。"
                    ' The browser opens at the folder currently typed, so it starts from the
                    ' stored folder.
                    .SelectedPath = Me.Txt_DataFolder.Text
                    .ShowNewFolderButton = True

                    ' The browse root is limited to My Computer only when that setting is on;
                    ' otherwise the dialog's default root applies.
                    If ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Bln_RootFolder_MyComputer = True Then
                        .RootFolder = Environment.SpecialFolder.MyComputer
                    End If

                    If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        Me.Txt_DataFolder.Text = .SelectedPath
                    End If
                End With
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Chk_RootFolder_MyComputer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_RootFolder_MyComputer.CheckedChanged
        Dim ClsLoc_OKClientStyle As NSDPGName.NSD_ANY_CLIENT.NSD_OK_CLIENT_STYLE = NSDPGName.NSD_ANY_CLIENT.NSD_OK_CLIENT_STYLE.STYLE_NoCheck

        ' The setting changes in memory at once, but it is saved to the ini files only when the
        ' current data folder passes IsSetOkMainDataFolder.
        ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Bln_RootFolder_MyComputer = Chk_RootFolder_MyComputer.Checked
        If IsSetOkMainDataFolder(ClsPub_PgInfo, True, ClsLoc_OKClientStyle) = True Then
            Call WriteProgramIni(ClsPub_PgInfo, StrPub_ProgramIniFileName, StrPub_SystemIniFileName, False)
        End If
    End Sub

End Class

''' <summary>
''' Wipes either client-side settings (output settings, print layouts or printer settings) or the
''' contents of one data table, chosen by the RB_Client/RB_Data radio buttons. Load and the content
''' combo's change handler fill the target combos, and each checkbox and selection handler keeps OK
''' disabled until a target is picked and that mode's confirm checkbox is ticked.
''' OK_Button_Click_Sub asks for confirmation, then deletes files or calls DataFile_Initialization.
''' After a table reset it can reset the slip number and reload seed data from an Init_Data archive.
''' For the whole run BlnCls_InitStart blocks closing and ControlEnabled(False) locks the inputs,
''' and both are undone in a Finally block.
''' </summary>
Public Class Dialog_DataInit
    ''' <summary>
    ''' Settings of the table chosen in Cmb_TableName; set to Nothing first on each selection, so a
    ''' failed lookup leaves Nothing rather than the previous table's settings.
    ''' </summary>
    Private ClsPrv_FileInfo As NSDDataFile.NSD_DataFileInfo = Nothing
    ''' <summary>
    ''' TableNo of the selected Cmb_TableName entry, or -1 before any selection.
    ''' </summary>
    Private IntCls_TableNo As Integer = -1
    ''' <summary>
    ''' Index into ClsPub_DataFile.UseTableName, not into Cmb_TableName, of the first slip-style
    ''' table found at load; stays -1 when no table has that style.
    ''' </summary>
    Private IntCls_DenpyouIndex As Integer = -1
    ''' <summary>
    ''' True only while OK_Button_Click_Sub runs; FormClosing reads it to refuse closing, and the
    ''' outer Finally resets it.
    ''' </summary>
    Private BlnCls_InitStart As Boolean = False
    ''' <summary>
    ''' Entry type for Cmb_ClientTableInfo: Name is the text shown and FolderName is the folder that
    ''' OK_Button_Click_Sub deletes, or searches for files to delete.
    ''' </summary>
    Private Class NSD_CMB_ITEM_INFO
        Public Name As String = Nothing
        Public FolderName As String = Nothing
        ''' <summary>
        ''' A ComboBox with no DisplayMember shows each item's ToString, so this makes the list show
        ''' Name while FolderName stays hidden.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

#Region "コントロールイベント"
    ''' <summary>
    ''' Any exception the worker lets through is swallowed here, so a click can never crash the
    ''' dialog.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            OK_Button_Click_Sub()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs one initialization for the current mode. The Finally at the end re-enables the controls
    ''' and clears BlnCls_InitStart on every exit path, including the early Exit Sub when the
    ''' slip-number dialog is cancelled.
    ''' </summary>
    Private Sub OK_Button_Click_Sub()
        Dim BlnChk_ReturnStatus As Boolean = True
        Try
            Try
                '--------------------------------------------
                '
                '  初期化開始
                '
                '--------------------------------------------
                BlnCls_InitStart = True
                ' Disables the inputs, including OK, so the Write key handler, which checks
                ' OK_Button.Enabled, cannot start a second run while this one is active.
                ControlEnabled(False)

                Dim StrLocal_Msg As String = Nothing
                ' BlnChk_ReturnStatus is always True here, so this branch means client mode is
                ' selected.
                If (RB_Client.Checked = BlnChk_ReturnStatus) Then
                    '--------------------------------------------
                    '
                    '  クライアント用データ
                    '
                    '--------------------------------------------
                    Dim IntLocat_SelectedType As NSD_CMB_ITEM_INFO = Cmb_ClientTableInfo.SelectedItem
                    ' The names follow the three entries added to Cmb_ClientContents at load; any
                    ' other index leaves the name Nothing.
                    Dim StrLocat_DataName As String = Nothing
                    Select Case Cmb_ClientContents.SelectedIndex
                        Case 0
                            StrLocat_DataName = "出力情報"
                        Case 1
                            StrLocat_DataName = "印刷レイアウト情報"
                        Case 2
                            StrLocat_DataName = "印刷プリンター情報"
                    End Select
                    ' The target's Name comes from the selected item, which exists because
                    ' Chk_ClientInit, and so OK, is enabled only after a selection is made in
                    ' Cmb_ClientTableInfo.
                    StrLocal_Msg = StrLocat_DataName & "：" & "「" & IntLocat_SelectedType.Name & "」を初期化します。" & vbCrLf
                    StrLocal_Msg = StrLocal_Msg & "データを初期化すると初期化以前のデータは削除されます。" & vbCrLf
                    StrLocal_Msg = StrLocal_Msg & "削除されたデータは復元することができません。" & vbCrLf
                    StrLocal_Msg = StrLocal_Msg & vbCrLf
                    StrLocal_Msg = StrLocal_Msg & "データを初期化しますか？"
                    ' Button2 (No) is the default, so pressing Enter does not delete anything.
                    If (Mdl_Msg.NSDMsgBox(StrLocal_Msg, MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2, Nothing) = Windows.Forms.DialogResult.Yes) Then
                        '--------------------------------------------
                        '
                        '  削除処理
                        '
                        '--------------------------------------------
                        Dim BlnLocal_DeleteStatus As Boolean = False
                        ' The chosen case decides what is deleted: index 0 removes the whole
                        ' target folder, while 1 and 2 remove only the numbered layout or setting
                        ' files inside it.
                        Select Case Cmb_ClientContents.SelectedIndex
                            Case 0
                                '--------------------------------------------
                                '  出力情報
                                '--------------------------------------------
                                Using ClsLocal_DeleteObj As New NSDFile.NSDDeleteFolder
                                    ' Only a folder delete that does not return True marks the run
                                    ' as failed; this is the only place the failure flag is set.
                                    If (ClsLocal_DeleteObj.DeleteFolder(IntLocat_SelectedType.FolderName) <> True) Then
                                        BlnLocal_DeleteStatus = True
                                    End If
                                End Using
                            Case 1
                                '--------------------------------------------
                                '  印刷レイアウト情報
                                '--------------------------------------------
                                Dim ClsLocal_PrinterInfo As New NSDPrinterInfo
                                ' The outcome of each DeleteFile call is not checked, so cases 1
                                ' and 2 always lead to the success message.
                                Using ClsLocal_DeleteFileInfo As New NSDFile
                                    ' Eleven numbered files are tried, with suffixes 0 through 10,
                                    ' e.g. "<FolderName>\<LayoutFileName>0" up to
                                    ' "<FolderName>\<LayoutFileName>10".
                                    For LopCnt As Integer = 0 To 10
                                        Dim StrLocal_FileName As String = ClsLocal_PrinterInfo.LayoutFileName & LopCnt.ToString
                                        StrLocal_FileName = IntLocat_SelectedType.FolderName & System.IO.Path.DirectorySeparatorChar & StrLocal_FileName
                                        ClsLocal_DeleteFileInfo.DeleteFile(StrLocal_FileName)
                                    Next LopCnt
                                End Using
                                ClsLocal_PrinterInfo = Nothing
                            Case 2
                                '--------------------------------------------
                                '  印刷プリンター情報 
                                '--------------------------------------------
                                Dim ClsLocal_PrinterInfo As New NSDPrinterInfo
                                Using ClsLocal_DeleteFileInfo As New NSDFile
                                    ' Same numbering as the layout case, 0 through 10, but based
                                    ' on SettingFileName.
                                    For LopCnt As Integer = 0 To 10
                                        Dim StrLocal_FileName As String = ClsLocal_PrinterInfo.SettingFileName & LopCnt.ToString
                                        StrLocal_FileName = IntLocat_SelectedType.FolderName & System.IO.Path.DirectorySeparatorChar & StrLocal_FileName
                                        ClsLocal_DeleteFileInfo.DeleteFile(StrLocal_FileName)
                                    Next LopCnt
                                End Using
                                ClsLocal_PrinterInfo = Nothing
                        End Select
                        '--------------------------------------------
                        '
                        '  削除結果
                        '
                        '--------------------------------------------
                        StrLocal_Msg = StrLocat_DataName & "：" & "「" & IntLocat_SelectedType.Name & "」"
                        ' The flag is True only when the folder delete in case 0 failed.
                        If (BlnLocal_DeleteStatus = True) Then
                            StrLocal_Msg = StrLocal_Msg & "の初期化に失敗しました。"
                            Mdl_Msg.NSDMsgBox(StrLocal_Msg, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                        Else
                            StrLocal_Msg = StrLocal_Msg & "を初期化しました。"
                            Mdl_Msg.NSDMsgBox(StrLocal_Msg, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)
                        End If
                        '--------------------------------------------
                        '
                        '  チェックボックス初期化
                        '
                        '--------------------------------------------
                        Chk_ClientInit.Checked = False
                    End If

                ElseIf (RB_Client.Checked = False) Then
                    '--------------------------------------------
                    '
                    '  動的データの場合は、伝票№の初期化を行う
                    '
                    '--------------------------------------------
                    Dim BlnLocal_ClearDenpyouNo As Boolean = False
                    ' When no slip-number reset is asked for, this fresh default object is kept
                    ' and its Int64_StartNo is still passed to DataFile_Initialization, together
                    ' with False.
                    Dim StrLocal_DenpyouNoInfo As New NSDSystemTable.NSDDenpyouNo_Info
                    ' The slip-number reset is offered only for slip-style tables; for other
                    ' styles the flag stays False whatever Chk_DenpyouNo shows.
                    If (ClsPrv_FileInfo.DataTableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_DENPYOU) Then
                        BlnLocal_ClearDenpyouNo = Chk_DenpyouNo.Checked
                        If (BlnLocal_ClearDenpyouNo = True) Then
                            Using Dialog_NewData As New Dialog_DenpyouNo

                                ' Cancelling the slip-number dialog stops the whole run before any
                                ' data is touched.
                                If (Dialog_NewData.ShowDialog = Windows.Forms.DialogResult.Cancel) Then
                                    StrLocal_Msg = "初期化を中止しました。"
                                    Mdl_Msg.NSDMsgBox(StrLocal_Msg, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)
                                    Exit Sub
                                End If
                                ' A clone is kept because the dialog, and the object it returns,
                                ' is disposed at End Using.
                                StrLocal_DenpyouNoInfo = Dialog_NewData.DenpyouNoInfo.Clone
                            End Using
                        End If
                    End If
                    '--------------------------------------------
                    '
                    '  データ初期化
                    '
                    '--------------------------------------------
                    StrLocal_Msg = "「" & ClsPrv_FileInfo.Name & "」を初期化します。"
                    StrLocal_Msg = StrLocal_Msg & vbCrLf
                    StrLocal_Msg = StrLocal_Msg & "データを初期化すると初期化以前のデータは削除されます。"
                    StrLocal_Msg = StrLocal_Msg & vbCrLf
                    StrLocal_Msg = StrLocal_Msg & "削除されたデータは復元することができません。"
                    StrLocal_Msg = StrLocal_Msg & vbCrLf
                    StrLocal_Msg = StrLocal_Msg & vbCrLf
                    StrLocal_Msg = StrLocal_Msg & "データを初期化しますか？"
                    ' No is again the default button for this destructive step.
                    If (Mdl_Msg.NSDMsgBox(StrLocal_Msg, MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2, Nothing) = Windows.Forms.DialogResult.Yes) Then
                        '--------------------------------------------
                        '
                        '  データ初期化
                        '
                        '--------------------------------------------
                        If ClsPub_DataFile.DataFile_Initialization(ClsPrv_FileInfo.FileNo, BlnLocal_ClearDenpyouNo, StrLocal_DenpyouNoInfo.Int64_StartNo) = True Then
                            '--------------------------------------------
                            '
                            '  伝票№のデータを変更する。
                            '
                            '--------------------------------------------
                            If (BlnLocal_ClearDenpyouNo = True) Then
                                ' Written only after the table wipe succeeded, so a failed wipe
                                ' leaves the stored slip number as it was.
                                Call WriteDenpyouNoInfo(StrLocal_DenpyouNoInfo)
                            End If

                            '--------------------------------------------
                            '
                            '  初期設定データがある場合は、追加する。
                            '
                            '--------------------------------------------

                            Dim StrLocal_InitFileFolder As String = System.Windows.Forms.Application.StartupPath & System.IO.Path.DirectorySeparatorChar
                            StrLocal_InitFileFolder = StrLocal_InitFileFolder & "Init_Data" & System.IO.Path.DirectorySeparatorChar
                            Dim StrLocal_DeleteFile() As String = Nothing
                            Dim IntLocal_FileNo() As Integer = Nothing
                            Dim BlnLocal_Status As Boolean = False
                            Using ClsLocal_File = New NSDFile
                                Dim StrLocal_FileName As String = ClsPrv_FileInfo.FileName
                                Dim StrLocal_SearchFileName As String = ClsLocal_File.ChangeExName(StrLocal_InitFileFolder & StrLocal_FileName, "gz")
                                BlnLocal_Status = ClsLocal_File.IsFile(StrLocal_SearchFileName)
                                If (BlnLocal_Status = True) Then
                                    Dim StrLocal_SearchMsg As String = "「" & ClsPrv_FileInfo.Name & "」の初期設定を作成します。" & vbCrLf
                                    StrLocal_Msg = StrLocal_SearchMsg & "よろしいですか？"
                                    ' Unlike the delete prompts, Yes is the default button here,
                                    ' since loading seed data only adds data to the table that was
                                    ' just emptied.
                                    If (Mdl_Msg.NSDMsgBox(StrLocal_Msg, MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = System.Windows.Forms.DialogResult.Yes) Then
                                        Try
                                            ' Create_InitData takes parallel arrays of archive
                                            ' paths and file numbers, so a single table becomes
                                            ' one-element arrays pairing index 0 of each.
                                            ReDim StrLocal_DeleteFile(0)
                                            ReDim IntLocal_FileNo(0)

                                            StrLocal_DeleteFile(0) = StrLocal_SearchFileName
                                            IntLocal_FileNo(0) = CInt(ClsPrv_FileInfo.FileNo)

                                            ' The progress bar and labels are handed over so
                                            ' Create_InitData can report progress on this dialog;
                                            ' the count and percent labels are cleared first.
                                            Using ClsLocal_MainObj As New ClsKanriMain
                                                With ClsLocal_MainObj
                                                    .PBar = PB_1
                                                    .TitleLabel = Lbl_Title
                                                    .GetDataLable = Lbl_ReadCount
                                                    .GetDataLable.Text = Nothing
                                                    .ParsetLabel = Lbl_Parsent
                                                    .ParsetLabel.Text = Nothing
                                                    '
                                                    '  初期化中
                                                    '
                                                    P_Init.Enabled = True
                                                    P_Init.Visible = True

                                                    ' A False result and a thrown exception both show
                                                    ' the same error, and in both cases the flow goes on
                                                    ' to the success message for the wipe itself.
                                                    If .Create_InitData(StrLocal_DeleteFile, IntLocal_FileNo) = False Then
                                                        Mdl_Msg.NSDMsgBox("「" & ClsPrv_FileInfo.Name & "」の初期設定の作成に失敗しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                                                    End If
                                                End With
                                            End Using
                                        Catch ex As Exception
                                            '
                                            '  続行
                                            '
                                            Mdl_Msg.NSDMsgBox("「" & ClsPrv_FileInfo.Name & "」の初期設定の作成に失敗しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                                        Finally
                                            ' Hides the progress panel whether loading succeeded
                                            ' or threw. A load failure is reported above and does
                                            ' not change the success message.
                                            P_Init.Enabled = False
                                            P_Init.Visible = False
                                        End Try
                                    End If
                                End If
                            End Using
                            '--------------------------------------------
                            '
                            '  データ初期化成功
                            '
                            '--------------------------------------------
                            Call ClsPub_DataFile.CloseFile_DataAndSearchFile(ClsPrv_FileInfo.FileNo)
                            StrLocal_Msg = "「" & ClsPrv_FileInfo.Name & "」" & "を初期化しました。"
                            Mdl_Msg.NSDMsgBox(StrLocal_Msg, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)
                        Else
                            StrLocal_Msg = "「" & ClsPrv_FileInfo.Name & "」" & "の初期化に失敗しました。"
                            Mdl_Msg.NSDMsgBox(StrLocal_Msg, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                        End If

                    End If

                End If
            Catch ex As Exception
                '
                '  エラー表示
                '
                Mdl_Msg.NSDMsgBox("初期化に失敗しました。" & vbCrLf & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            End Try
        Finally
            ' The flag is cleared before the controls are re-enabled, so the dialog can be closed
            ' again once the run ends.
            BlnCls_InitStart = False
            ControlEnabled(True)
        End Try

    End Sub
    ''' <summary>
    ''' Turns the dialog's inputs on or off as a group around an initialization run; OK is
    ''' re-enabled only if the current mode's confirm checkbox is still ticked.
    ''' </summary>
    Private Sub ControlEnabled(ByVal BlnVal_Enabled As Boolean)
        Try
            RB_Client.Enabled = BlnVal_Enabled
            RB_Data.Enabled = BlnVal_Enabled
            GB_Client.Enabled = BlnVal_Enabled
            ' Picks Chk_ClientInit in client mode and Chk_Init in data mode; when disabling, the
            ' AndAlso short-circuits and OK goes off whatever the checkboxes show.
            OK_Button.Enabled = BlnVal_Enabled AndAlso If(RB_Client.Checked, Chk_ClientInit.Checked, Chk_Init.Checked)
            Cancel_Button.Enabled = BlnVal_Enabled
            If (RB_Data.Checked = True) Then
                Lbl_Name.Enabled = BlnVal_Enabled
                Cmb_TableName.Enabled = BlnVal_Enabled
                Chk_Init.Enabled = BlnVal_Enabled
                ' The slip-number checkbox comes back only when Chk_Init is ticked and the
                ' selected table is slip-style; the null test guards the case where no table has
                ' been chosen.
                Chk_DenpyouNo.Enabled = BlnVal_Enabled AndAlso Chk_Init.Checked AndAlso (ClsPrv_FileInfo IsNot Nothing) AndAlso (ClsPrv_FileInfo.DataTableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_DENPYOU)
            Else
                GB_Data.Enabled = BlnVal_Enabled
            End If
        Catch ex As Exception
            '
            '  非処理
            '
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Try
            Cancel_Button_Click_Sub()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Also called by the End key handler; while a run is active, the FormClosing handler cancels
    ''' the close.
    ''' </summary>
    Private Sub Cancel_Button_Click_Sub()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


#Region "フォームのイベント"
    ''' <summary>
    ''' Fills both combo boxes and applies the display-size scaling and centring; any failure is
    ''' swallowed, leaving the dialog partly set up.
    ''' </summary>
    Private Sub Dialog_DataInit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            '-----------------------------------------------------------
            ' 台帳のコンボボックス初期化
            '-----------------------------------------------------------
            With Cmb_ClientContents
                ' The order of these three entries gives the indices 0, 1 and 2 that
                ' OK_Button_Click_Sub and Cmb_ClientContents_SelectedIndexChanged switch on.
                .Items.Clear()
                .Items.Add("出力情報の設定")
                .Items.Add("印刷レイアウト情報の設定")
                .Items.Add("印刷プリンター情報の設定")
            End With
            With Cmb_TableName
                .Items.Clear()

                ' Adds every table in use except management-style and unknown-style tables,
                ' keeping the same NSD_DataFileInfoName objects as combo items so the selection
                ' handler can cast them back.
                For LopCnt As Integer = 0 To ClsPub_DataFile.UseTableName.Count - 1
                    Dim ClsLocal_FileInfo As NSDDataFile.NSD_DataFileInfo = ClsPub_DataFile.Item(CType(ClsPub_DataFile.UseTableName(LopCnt), NSDDataFile.NSD_DataFileInfoName).FileNo)
                    '--------------------------------------------
                    '
                    '  未使用の台帳のpass
                    '
                    '--------------------------------------------
                    Select Case ClsLocal_FileInfo.DataTableStyle
                        Case NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MANAGEMENT,
                             NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_UNKNOWN

                            Continue For
                    End Select
                    '--------------------------------------------
                    '
                    '  コントロールに追加
                    '
                    '--------------------------------------------
                    .Items.Add(ClsPub_DataFile.UseTableName(LopCnt))
                    ' Only the first slip-style table is remembered; LopCnt is the UseTableName
                    ' index, which is what the printer-settings listing later looks up.
                    If (IntCls_DenpyouIndex = -1) Then
                        '--------------------------------------------
                        '
                        '  伝票台帳のインデックスを記憶
                        '
                        '--------------------------------------------
                        If (ClsLocal_FileInfo.DataTableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_DENPYOU) Then
                            IntCls_DenpyouIndex = LopCnt
                        End If
                    End If
                Next LopCnt
            End With
            '--------------------------------------------
            '
            '  フォーム項目の設定
            '
            '--------------------------------------------
            Using ClsLocal_ControlState = New NSDClass.NSD_ControlStateInfo
                ' Captures the form's starting layout before SetStateStyle rescales it to the
                ' configured display size; the resulting rate is stored in the shared
                ' SngPub_DispSizeRate.
                ClsLocal_ControlState.GetInitState(Me)

                '-----------------------------------------------------------
                ' 初期状態（基本となる画面サイズ）を設定する。
                '-----------------------------------------------------------
                ClsLocal_ControlState.SetStateStyle(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
                '-----------------------------------------------------------
                ' 画面サイズ＆フォントの大きさを求める
                '-----------------------------------------------------------
                SngPub_DispSizeRate = ClsLocal_ControlState.GetStateRate(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)

            End Using
            '-----------------------------------------------------------
            ' フォームの位置を親の中央に指定
            '-----------------------------------------------------------
            Using WinStartPosInfo As New NSDClass.NSD_WindowsStartPosition
                Call WinStartPosInfo.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using
        Catch ex As Exception
            '
            '  非処理
            '

        End Try
    End Sub
    Private Sub Dialog_DataInit_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Cancelling the close keeps the form open while an initialization is running, whether
            ' the close comes from the window or from the Cancel path.
            If (BlnCls_InitStart = True) Then
                e.Cancel = True
            End If
        Catch ex As Exception
            '
            '  非処理
            '
        End Try
    End Sub

    Private Sub Dialog_DataInit_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Drops the reference to the selected table's settings when the dialog closes.
            If (Not ClsPrv_FileInfo Is Nothing) Then
                ClsPrv_FileInfo = Nothing
            End If
        Catch ex As Exception
            '
            '  非処理
            '
        End Try
    End Sub
    Private Sub Dialog_DataInit_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                ' The Write key acts as OK, but only when OK is enabled, so it follows the same
                ' checkbox and run-state rules as a click.
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_Write
                    If (OK_Button.Enabled = True) Then
                        Call OK_Button_Click_Sub()
                    End If
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_END
                    Dim BlnLocal_DroppedDown As Boolean = False
                    ' While any of the three combo lists is open, the End key does not close the
                    ' dialog.
                    If (Cmb_ClientContents.DroppedDown = True) OrElse
                       (Cmb_ClientTableInfo.DroppedDown = True) OrElse
                       (Cmb_TableName.DroppedDown = True) Then
                        BlnLocal_DroppedDown = True
                    End If

                    If (BlnLocal_DroppedDown = False) Then
                        Call Cancel_Button_Click_Sub()
                    End If
            End Select
        Catch ex As Exception
            '
            '  非処理
            '

        End Try
    End Sub


    ''' <summary>
    ''' Selecting another table resets both checkboxes and disables OK, so the user must confirm
    ''' again for the new table.
    ''' </summary>
    Private Sub Cmb_TableName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_TableName.SelectedIndexChanged
        Dim FileNo As NSDDataFile.NSD_FILE_NO
        Try
            With Cmb_TableName
                ClsPrv_FileInfo = Nothing
                FileNo = CType(.SelectedItem, NSDDataFile.NSD_DataFileInfoName).FileNo
                ' Looks the settings up by the FileNo of the selected NSD_DataFileInfoName; if the
                ' cast or lookup throws, ClsPrv_FileInfo stays Nothing from the line above.
                ClsPrv_FileInfo = ClsPub_DataFile.Item(FileNo)
                IntCls_TableNo = CType(.SelectedItem, NSDDataFile.NSD_DataFileInfoName).TableNo

                Chk_Init.Enabled = True
                Chk_Init.Checked = False
                Chk_DenpyouNo.Enabled = False
                Chk_DenpyouNo.Checked = False
                OK_Button.Enabled = False
            End With
        Catch ex As Exception
            '
            '  非処理
            '
        End Try
    End Sub

    Private Sub Chk_Init_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_Init.CheckedChanged
        Try
            Dim Chk As CheckBox = sender
            ' With no table selected, ClsPrv_FileInfo is Nothing, the exception is swallowed here,
            ' and neither control changes.
            If (ClsPrv_FileInfo.DataTableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_DENPYOU) Then
                Chk_DenpyouNo.Enabled = Chk.Checked
            End If
            ' OK follows the confirm checkbox directly; for slip-style tables the slip-number
            ' checkbox follows it too, so unticking also disables it, though it does not untick
            ' it.
            OK_Button.Enabled = Chk.Checked
            Chk = Nothing
        Catch ex As Exception
            '
            '  非処理
            '
        End Try
    End Sub

    Private Sub RB_Client_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_Client.CheckedChanged
        Try
            ' Switches between the two group boxes; OK is reset from the newly active mode's
            ' confirm checkbox, so a tick left in the other mode never enables OK.
            Select Case RB_Client.Checked
                Case True
                    GB_Client.Enabled = True
                    GB_Data.Enabled = False
                    OK_Button.Enabled = Chk_ClientInit.Checked
                Case Else
                    GB_Client.Enabled = False
                    GB_Data.Enabled = True
                    OK_Button.Enabled = Chk_Init.Checked
            End Select

        Catch ex As Exception
            '
            '  非処理
            '
        End Try
    End Sub
#End Region

#Region "クライアント用"
    ''' <summary>
    ''' Rebuilds the target list for the chosen content type; afterwards Chk_ClientInit is unticked
    ''' and disabled and OK is disabled until a new target is picked and confirmed.
    ''' </summary>
    Private Sub Cmb_ClientContents_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Cmb_ClientContents.SelectedIndexChanged
        Try
            Dim FileInfo As NSDDataFile.NSD_DataFileInfo = Nothing
            Dim SubLopCnt As Integer = 0
            Dim SubMaxCnt As Integer = 0
            Dim LopCnt As Integer = 0
            Dim DataFileInfo As NSDDataFile.NSD_DataFileInfoName = Nothing
            Dim ItemInfo As NSD_CMB_ITEM_INFO = Nothing
            Select Case Cmb_ClientContents.SelectedIndex
                Case 0
                    With Cmb_ClientTableInfo
                        .Items.Clear()
                        For FileInfoLopCnt As Integer = 0 To ClsPub_DataFile.UseTableName.Count - 1

                            FileInfo = ClsPub_DataFile.Item(CType(ClsPub_DataFile.UseTableName(FileInfoLopCnt), NSDDataFile.NSD_DataFileInfoName).FileNo)

                            SubLopCnt = 0
                            SubMaxCnt = 0
                            ' SubMaxCnt is the last FileType index: a missing array gives 0, i.e.
                            ' one entry, while an empty array gives -1, so the loop below adds
                            ' nothing for that table.
                            If (Not (FileInfo.FileType Is Nothing)) Then
                                SubMaxCnt = FileInfo.FileType.Length - 1
                            End If
                            ' Only master-style and slip-style tables are listed for the output
                            ' settings.
                            Select Case FileInfo.DataTableStyle
                                Case NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER,
                                     NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_DENPYOU
                                    '
                                    ' マスターか伝票台帳のみ
                                    '
                                Case Else
                                    Continue For
                            End Select

                            ' One entry per FileType element; e.g. three elements add indices 0, 1
                            ' and 2, each with its own folder from GetPattenFileName.
                            For LopCnt = SubLopCnt To SubMaxCnt
                                DataFileInfo = CType(ClsPub_DataFile.UseTableName(FileInfoLopCnt), NSDDataFile.NSD_DataFileInfoName)
                                ItemInfo = New NSD_CMB_ITEM_INFO
                                ItemInfo.Name = DataFileInfo.Name
                                ItemInfo.FolderName = ClsPub_Table.GetPattenFileName(DataFileInfo.FileNo, LopCnt, Nothing, False)
                                ' The " - " sub-name suffix is added only when the table has more
                                ' than one entry; a single entry keeps the plain table name.
                                If (SubLopCnt <> SubMaxCnt) Then
                                    ItemInfo.Name = ItemInfo.Name & " - " & FileInfo.FileClassSubName(LopCnt)
                                End If
                                .Items.Add(ItemInfo)
                            Next LopCnt
                        Next FileInfoLopCnt
                        .Enabled = True
                    End With
                Case 1, 2
                    With Cmb_ClientTableInfo
                        .Items.Clear()
                        ' With no slip styles configured, the list stays empty and disabled, so
                        ' Chk_ClientInit and OK can never be enabled for content types 1 and 2.
                        If (ClsPub_DenpyouStyleInfo.IntCls_DenpyouStyleNo Is Nothing) Then
                            .Enabled = False
                        Else
                            ' The slip table remembered at load supplies the sub-names for the
                            ' style entries below.
                            FileInfo = ClsPub_DataFile.Item(CType(ClsPub_DataFile.UseTableName(IntCls_DenpyouIndex), NSDDataFile.NSD_DataFileInfoName).FileNo)
                            Using FolderName As New NSDClass.NSD_DataFolderInfo
                                For FileInfoLopCnt As Integer = 0 To ClsPub_DenpyouStyleInfo.IntCls_DenpyouStyleNo.Length - 1
                                    ItemInfo = New NSD_CMB_ITEM_INFO
                                    ' The -1 here and the +1 on the next line cancel out, so a
                                    ' style number of 3 shows FileClassSubName(3).
                                    Dim DenpyouStyleNo As Integer = ClsPub_DenpyouStyleInfo.IntCls_DenpyouStyleNo(FileInfoLopCnt) - 1
                                    ItemInfo.Name = FileInfo.FileClassSubName(DenpyouStyleNo + 1)
                                    ' The three style arrays are read in parallel by the same
                                    ' index; the folder is <data folder>\PrinterInfo\<style's
                                    ' printer-info folder>, with the data folder chosen by the
                                    ' CommonApplicationData flag.
                                    ItemInfo.FolderName = FolderName.GetDataFolder(ClsPub_DenpyouStyleInfo.BlnCls_CommonApplicationData(FileInfoLopCnt), True) & System.IO.Path.DirectorySeparatorChar & "PrinterInfo" & System.IO.Path.DirectorySeparatorChar & ClsPub_DenpyouStyleInfo.StrCls_DenpyouPrinterInfoFolder(FileInfoLopCnt)
                                    .Items.Add(ItemInfo)
                                Next FileInfoLopCnt
                            End Using

                            '--------------------------------------------
                            '
                            '  マニフェスト
                            '
                            '--------------------------------------------
                            Dim StrLocal_JournalFileName() As String = Nothing
                            Dim ClsLocal_TheDenpyouBuckupObj As New NSD_DenpyoDataInfo
                            ' The slip image file names are read once and passed to both manifest
                            ' init routines below.
                            StrLocal_JournalFileName = ClsLocal_TheDenpyouBuckupObj.ReadDenpyouImageFileName
                            Dim ProcInOutStyleInfo As New NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
                            ' The industrial-waste manifest is set up from the journal names
                            ' before its printer-settings entry is added.
                            Init_ManifestIndustrialWaste_A_Nonstop2(ProcInOutStyleInfo, StrLocal_JournalFileName, False, False)


                            Dim ClsLocal_ManifestPrint_Obj As New NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2

                            ' Each manifest entry is named from the paper name stored under its
                            ' style constant in ClsPub_Denpyou_PRunInfo, and uses the manifest
                            ' object's PrinterInformationFolder as its delete target.
                            Dim ImageInfo As NSD_CMB_ITEM_INFO = New NSD_CMB_ITEM_INFO
                            Dim IMG_Type As Integer = CstIntPub_DStyle_AbridgedEdition_ManifestIndustrialWaste_A_Nonstop2
                            ImageInfo.Name = ClsPub_Denpyou_PRunInfo(IMG_Type).Str_DenpyouPaperName
                            ImageInfo.FolderName = ClsLocal_ManifestPrint_Obj.PrinterInformationFolder
                            .Items.Add(ImageInfo)

                            Dim ClericalStyleInfo As New NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
                            ' Same pattern for the clerical-waste manifest, which becomes the last
                            ' entry in the list.
                            Call Init_ManifestClericalWastes(ClericalStyleInfo, StrLocal_JournalFileName, False, False)

                            Dim ClsLocal_ManifestClericalWastesObj As New NSDManifest.NSDManifest_ClericalWastes
                            ImageInfo = New NSD_CMB_ITEM_INFO
                            IMG_Type = CstIntPub_DStyle_AbridgedEdition_ManifestClericalWastes
                            ImageInfo.Name = ClsPub_Denpyou_PRunInfo(IMG_Type).Str_DenpyouPaperName
                            ImageInfo.FolderName = ClsLocal_ManifestClericalWastesObj.PrinterInformationFolder

                            .Items.Add(ImageInfo)

                            .Enabled = True
                        End If
                    End With
            End Select
            ' Runs for every content index, so switching the content type always needs a fresh
            ' target selection and confirmation.
            Chk_ClientInit.Checked = False
            Chk_ClientInit.Enabled = False
            OK_Button.Enabled = False
        Catch ex As Exception
            '
            '  非処理
            '

        End Try
    End Sub
    Private Sub Chk_ClientInit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_ClientInit.CheckedChanged
        Try
            Dim CheckObj As CheckBox = sender
            ' OK follows the client confirm checkbox; this checkbox is itself enabled only after a
            ' target has been selected.
            OK_Button.Enabled = CheckObj.Checked
            CheckObj = Nothing
        Catch ex As Exception
            '
            '  非処理
            '

        End Try
    End Sub


    Private Sub Cmb_ClientTableInfo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_ClientTableInfo.SelectedIndexChanged
        Try
            Dim ComboBoxObj As ComboBox = sender
            ' A selection enables the confirm checkbox; going back to -1, as when the list is
            ' cleared, leaves it as it was, because the content handler has already disabled it.
            If (ComboBoxObj.SelectedIndex <> -1) Then
                Chk_ClientInit.Enabled = True
            End If
            ComboBoxObj = Nothing
        Catch ex As Exception
            '
            '  非処理
            '

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Shared by all three combo boxes so the configured list key opens whichever list has focus.
    ''' </summary>
    Private Sub Cmb_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cmb_TableName.KeyDown, Cmb_ClientContents.KeyDown, Cmb_ClientTableInfo.KeyDown
        Try
            Select Case e.KeyCode
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList
                    '
                    '  リストダウン
                    '
                    Dim CmbObj As ComboBox = sender
                    CmbObj.DroppedDown = True

            End Select
        Catch ex As Exception
            '
            '  非処理
            '

        End Try
    End Sub

#End Region

End Class

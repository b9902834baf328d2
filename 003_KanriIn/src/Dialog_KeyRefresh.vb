''' <summary>
''' 検索キーの再構築
''' 選択した台帳（または全ての台帳）の検索キーを全レコードから作り直す。
''' </summary>
Public Class Dialog_KeyRefresh

    ''' <summary>
    ''' 再構築中
    ''' </summary>
    Private BlnCls_Run As Boolean = False
    ''' <summary>
    ''' 中止要求
    ''' </summary>
    Private BlnCls_Stop As Boolean = False

    ''' <summary>
    ''' 再構築ボタン押下時（再構築中は中止要求）
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ' A run pumps messages with Application.DoEvents, so this click can arrive while
            ' OK_Button_Click_Sub is still running; it then only sets the stop flag.
            If BlnCls_Run = True Then
                BlnCls_Stop = True
            Else
                Call OK_Button_Click_Sub()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 検索キーの再構築処理
    ''' </summary>
    Private Sub OK_Button_Click_Sub()
        Dim StrLoc_Msg As String = Nothing
        Try
            ' With no selection there is nothing to rebuild.
            If Cmb_TableName.SelectedIndex = -1 Then Exit Sub

            If Mdl_Msg.NSDMsgBox("「" & Cmb_TableName.Text & "」の検索キーを再構築します。" & vbCrLf & _
                                 "[" & StrPub_SystemName & "]の他プログラムを全て終了してください。" & vbCrLf & _
                                 "よろしいですか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, _
                                 MessageBoxDefaultButton.Button1, Nothing) = System.Windows.Forms.DialogResult.No Then
                ' Exit Sub still runs the Finally below, which restores the buttons, and
                ' StrLoc_Msg stays Nothing, so no result message is shown.
                Exit Sub
            End If

            ' The flags are set before the loop because the button handler, FormClosing and the
            ' progress handler all read them; clearing the stop flag keeps an earlier stop request
            ' from ending this run.
            BlnCls_Run = True
            BlnCls_Stop = False
            OK_Button.Text = "中止"
            ' The table cannot be changed and the dialog cannot be closed while the rebuild runs.
            Cmb_TableName.Enabled = False
            Cancel_Button.Enabled = False
            P_Init.Visible = True

            '対象の台帳
            Dim ClsLoc_List As New List(Of NSDDataFile.NSD_DataFileInfoName)
            ' Item 0 is the string added by Load, so only a table-name object selects one table;
            ' the string selects every table in UseTableName.
            If TypeOf Cmb_TableName.SelectedItem Is NSDDataFile.NSD_DataFileInfoName Then
                ClsLoc_List.Add(DirectCast(Cmb_TableName.SelectedItem, NSDDataFile.NSD_DataFileInfoName))
            Else
                For Each ClsLoc_Name As NSDDataFile.NSD_DataFileInfoName In ClsPub_DataFile.UseTableName
                    ClsLoc_List.Add(ClsLoc_Name)
                Next
            End If

            Dim BlnLoc_Ok As Boolean = True
            ' The handler is attached only for the loop and removed in Finally, so it is detached
            ' even when a rebuild throws.
            AddHandler ClsPub_DataFile.Event_SearchKeyRefreshOneData, AddressOf Get_SearchKeyRefreshOneDataInfo
            Try
                For Each ClsLoc_Name As NSDDataFile.NSD_DataFileInfoName In ClsLoc_List
                    Lbl_Title.Text = "[" & ClsLoc_Name.Name & "] 検索キーの構築中"
                    Lbl_Parsent.Text = Nothing
                    PB_1.Value = 0
                    ' DoEvents lets the cleared labels paint and lets a stop click reach
                    ' OK_Button_Click.
                    Application.DoEvents()

                    Dim EnmLoc_ErrNo As NSDDataFile.NSD_DATAFILE_ERROR_NO = NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_SUCCESS
                    ' A table counts as failed only when the call returns False and also reports
                    ' an error code other than ERR_SUCCESS.
                    If ClsPub_DataFile.RefreshSearchKey(ClsLoc_Name.FileNo, -1, EnmLoc_ErrNo) = False _
                        AndAlso EnmLoc_ErrNo <> NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_SUCCESS Then
                        BlnLoc_Ok = False
                    End If
                    ' The files are closed after each table, whatever the result.
                    Call ClsPub_DataFile.CloseFile_DataAndSearchFile(ClsLoc_Name.FileNo)

                    ' Between tables the stop flag is checked here; within a table it reaches the
                    ' rebuild through Bln_Stop in the progress handler.
                    If BlnCls_Stop = True Then Exit For
                Next
            Finally
                RemoveHandler ClsPub_DataFile.Event_SearchKeyRefreshOneData, AddressOf Get_SearchKeyRefreshOneDataInfo
            End Try

            ' A stop request takes priority over failure when the message is chosen.
            If BlnCls_Stop = True Then
                StrLoc_Msg = "検索キーの再構築を中止しました。"
            ElseIf BlnLoc_Ok = True Then
                StrLoc_Msg = "検索キーを再構築しました。"
            Else
                StrLoc_Msg = "検索キーの再構築に失敗しました。"
            End If
        Catch ex As Exception
            StrLoc_Msg = "検索キーの再構築に失敗しました。"
        Finally
            ' This Finally restores the controls on every exit path, including the No answer and
            ' exceptions.
            BlnCls_Run = False
            OK_Button.Text = "再構築"
            Cmb_TableName.Enabled = True
            Cancel_Button.Enabled = True
            P_Init.Visible = False
        End Try

        ' The message is shown only after the controls are restored; it stays empty when the user
        ' declined.
        If String.IsNullOrEmpty(StrLoc_Msg) = False Then
            Call Mdl_Msg.NSDMsgBox(StrLoc_Msg, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' 1件ごとの進捗表示（中止要求があれば再構築を止める）
    ''' </summary>
    Private Sub Get_SearchKeyRefreshOneDataInfo(ByRef sender As Object, _
                ByRef ClsRef_RefreshKeyInfo As NSDDataFile.NSD_DATA_RefreshSearchKeyInfo)
        Try
            ' A zero total skips the update, which avoids dividing by zero.
            If ClsRef_RefreshKeyInfo.Int64_AllDataCount > 0 Then
                PB_1.Maximum = CInt(ClsRef_RefreshKeyInfo.Int64_AllDataCount)
                ' The value is clamped to the total because a ProgressBar rejects a Value above
                ' its Maximum.
                PB_1.Value = CInt(Math.Min(ClsRef_RefreshKeyInfo.Int64_FinishProcessCount, ClsRef_RefreshKeyInfo.Int64_AllDataCount))
                ' The percentage is truncated: 250 of 1000 gives "25% ( 250/1000 )", and 999 of
                ' 1000 shows 99%.
                Lbl_Parsent.Text = Fix(ClsRef_RefreshKeyInfo.Int64_FinishProcessCount / ClsRef_RefreshKeyInfo.Int64_AllDataCount * 100).ToString & "%" & _
                                   " ( " & ClsRef_RefreshKeyInfo.Int64_FinishProcessCount.ToString & "/" & ClsRef_RefreshKeyInfo.Int64_AllDataCount.ToString & " )"
            End If
            Application.DoEvents()

            ' The stop request is written into the ByRef argument so the running rebuild can see
            ' it.
            ClsRef_RefreshKeyInfo.Bln_Stop = BlnCls_Stop
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 閉じるボタン押下時
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' ダイアログのロード時
    ''' </summary>
    Private Sub Dialog_KeyRefresh_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            With Cmb_TableName
                .Items.Clear()
                ' The plain string at index 0 stands for all tables and is the default selection.
                .Items.Add("全ての台帳")
                For Each ClsLoc_Name As NSDDataFile.NSD_DataFileInfoName In ClsPub_DataFile.UseTableName
                    .Items.Add(ClsLoc_Name)
                Next
                .SelectedIndex = 0
            End With

            Using ClsLoc_Pos As New NSDClass.NSD_WindowsStartPosition
                Call ClsLoc_Pos.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 再構築中は閉じない
    ''' </summary>
    Private Sub Dialog_KeyRefresh_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing during a run becomes a stop request and the form stays open, so the user must
        ' close it again after the run ends.
        If BlnCls_Run = True Then
            BlnCls_Stop = True
            e.Cancel = True
        End If
    End Sub

End Class

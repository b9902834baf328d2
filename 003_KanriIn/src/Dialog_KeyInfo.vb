''' <summary>
''' キー設定
''' 各機能に割り当てるキーを指定する。OK のときプログラム設定に書き込む。
''' </summary>
Public Class Dialog_KeyInfo

    ''' <summary>
    ''' 設定するキー（NSDPgSystemKeyInfo のフィールド名と表示名）
    ''' </summary>
    Private ReadOnly StrCls_KeyField(,) As String = { _
                            {"Int_Key_Delete", "削除"}, _
                            {"Int_Key_HELPList", "ヘルプ・リスト"}, _
                            {"Int_Key_Print", "印刷"}, _
                            {"Int_Key_NEWData", "新規"}, _
                            {"Int_Key_Write", "登録"}, _
                            {"Int_Key_LookFolder", "フォルダ参照"}, _
                            {"Int_Key_BeforeData", "前で検出"}, _
                            {"Int_Key_AfterData", "次で検出"}, _
                            {"Int_Key_INSERT", "挿入"}, _
                            {"Int_Key_END", "終了"}, _
                            {"Int_Key_FirstData", "先頭検索"}, _
                            {"Int_Key_LastData", "終端検索"}, _
                            {"Int_Key_ShowWritePg", "登録画面の表示"}}

    ''' <summary>
    ''' 変更中のキー
    ''' </summary>
    Private IntCls_Key() As System.Windows.Forms.Keys = Nothing

    ''' <summary>
    ''' OKボタン押下時
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The key values are copied into the program settings and written to the INI file only
        ' here, so closing any other way leaves the settings unchanged.
        Try
            Dim ClsLoc_KeyInfo As ClsSystemMain.NSDPgSystemKeyInfo = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo

            ' IntCls_Key and StrCls_KeyField share one index per function, so each edited key goes
            ' to the field named in column 0 of the same row; any exception in the loop or the
            ' write skips the close, and the dialog stays open without a message.
            For IntLoc_Cnt As Integer = 0 To IntCls_Key.Length - 1
                ClsLoc_KeyInfo.GetType.GetField(StrCls_KeyField(IntLoc_Cnt, 0)).SetValue(ClsLoc_KeyInfo, IntCls_Key(IntLoc_Cnt))
            Next

            Call WriteProgramIni(ClsPub_PgInfo, StrPub_ProgramIniFileName, StrPub_SystemIniFileName, False)

            ' The OK result is set only after the settings have been written.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' キャンセルボタン押下時
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel drops the edits in IntCls_Key, because only OK copies them into the settings.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' ダイアログのロード時
    ''' </summary>
    Private Sub Dialog_KeyInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim ClsLoc_KeyInfo As ClsSystemMain.NSDPgSystemKeyInfo = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo

            ' ReDim takes an upper bound, so the 13 rows (upper bound 12) give 13 elements, one
            ' per function.
            ReDim IntCls_Key(StrCls_KeyField.GetUpperBound(0))
            With DGV_Key
                .Rows.Clear()
                For IntLoc_Cnt As Integer = 0 To IntCls_Key.Length - 1
                    ' The array and the grid rows are filled in the same order, so the grid row
                    ' index later serves as the array index; each value is read by reflection from
                    ' the field named in column 0.
                    IntCls_Key(IntLoc_Cnt) = CType(ClsLoc_KeyInfo.GetType.GetField(StrCls_KeyField(IntLoc_Cnt, 0)).GetValue(ClsLoc_KeyInfo), System.Windows.Forms.Keys)
                    ' Column 0 shows the function name and column 1 the current key name.
                    .Rows.Add(StrCls_KeyField(IntLoc_Cnt, 1), GetKeyName(IntCls_Key(IntLoc_Cnt)))
                Next
            End With

            Using ClsLoc_Pos As New NSDClass.NSD_WindowsStartPosition
                Call ClsLoc_Pos.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' キー入力欄でキーが押された時（選択中の機能にキーを割り当てる）
    ''' </summary>
    Private Sub Txt_Key_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Key.KeyDown
        Try
            ' The pressed key never reaches the text box as a typed character; the box shows only
            ' the key name set below.
            e.SuppressKeyPress = True
            Select Case e.KeyCode
                ' A bare Shift, Ctrl or Alt press is ignored, so a combination can be entered:
                ' holding Ctrl and pressing P stores KeyData as Keys.P Or Keys.Control.
                Case Keys.ShiftKey, Keys.ControlKey, Keys.Menu
                    Exit Try
            End Select
            If DGV_Key.CurrentRow Is Nothing Then Exit Try

            ' This assumes the grid rows still stand in the order Load added them, so the row
            ' index matches IntCls_Key.
            IntCls_Key(DGV_Key.CurrentRow.Index) = e.KeyData
            DGV_Key.CurrentRow.Cells(1).Value = GetKeyName(e.KeyData)
            Txt_Key.Text = GetKeyName(e.KeyData)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' キーの表示名を返す
    ''' </summary>
    Private Function GetKeyName(ByVal IntVal_Key As System.Windows.Forms.Keys) As String
        ' KeysConverter names modifier combinations as text, for example Ctrl+P.
        Return New KeysConverter().ConvertToString(IntVal_Key)
    End Function

End Class

''' <summary>
''' 使用クライアント数超過
''' データ用フォルダを使用しているクライアント数がライセンス数を超えたときに表示する。
''' クライアントの使用情報を削除したとき DeleteClient が True になる（呼び出し側で再起動する）。
''' </summary>
Public Class Dialog_UsedClient

    ''' <summary>
    ''' クライアント使用情報を削除した
    ''' </summary>
    Private BlnCls_DeleteClient As Boolean = False

    ''' <summary>
    ''' クライアント使用情報を削除した
    ''' </summary>
    Public ReadOnly Property DeleteClient() As Boolean
        Get
            ' This is True only when the delete path finished, including when the file was already
            ' absent.
            Return BlnCls_DeleteClient
        End Get
    End Property

    ''' <summary>
    ''' 削除ボタン押下時
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ' The default button is No, so pressing Enter does not delete.
            If Mdl_Msg.NSDMsgBox("クライアントの使用情報を削除します。" & vbCrLf & _
                                 "[" & StrPub_SystemName & "]の他プログラムを全て終了してください。" & vbCrLf & _
                                 "よろしいですか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, _
                                 MessageBoxDefaultButton.Button2, Nothing) = System.Windows.Forms.DialogResult.No Then
                ' Answering No leaves the dialog open.
                Exit Try
            End If

            ' A missing file is not treated as an error.
            If System.IO.File.Exists(ClsPub_PG_AnyClient.ClientFile) = True Then
                System.IO.File.Delete(ClsPub_PG_AnyClient.ClientFile)
            End If
            ' The flag is set only after the delete, so a failed delete leaves it False and shows
            ' the error message.
            BlnCls_DeleteClient = True

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Call Mdl_Msg.NSDMsgBox("クライアントの使用情報を削除できませんでした。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' キャンセルボタン押下時
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' ダイアログのロード時
    ''' </summary>
    Private Sub Dialog_UsedClient_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The count from UsedClientCount is shown in the parentheses.
            Lbl_Msg.Text = "データ用フォルダを使用しているクライアント数が" & vbCrLf & _
                           "ライセンス数（" & ClsPub_PG_AnyClient.UsedClientCount.ToString & "）を超えています。" & vbCrLf & vbCrLf & _
                           "異常終了などで使用情報が残っている場合は、" & vbCrLf & _
                           "使用情報を削除してください。"

            Using ClsLoc_Pos As New NSDClass.NSD_WindowsStartPosition
                Call ClsLoc_Pos.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using
        Catch ex As Exception

        End Try
    End Sub

End Class

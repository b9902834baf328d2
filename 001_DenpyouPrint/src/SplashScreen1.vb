''' <summary>
''' 起動画面（001～004 の起動時に表示する）
''' </summary>
Public Class SplashScreen1

    ''' <summary>
    ''' 起動画面が表示される時の処理
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any error while filling the title, version or image is swallowed, so the splash still
        ' opens with whatever was set before it.
        Try
            Lbl_ApplicationTitle.Text = Mdl_NSDSystemCommon.CstClsStr_SystemName
            With My.Application.Info
                Lbl_Version.Text = .Title & "  Version " & .Version.Major & "." & .Version.Minor
            End With
            Pic_Image.Image = My.Resources.status_anim
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 起動画面の表示を変える
    ''' </summary>
    ''' <param name="StrVal_Message">"IMAGE OFF"/"IMAGE ON" = 読み込み中の画像を隠す/表示する、
    ''' "VISIBLE OFF"/"VISIBLE ON" = 起動画面を隠す/表示する、それ以外 = 表示するメッセージ</param>
    Public Sub SetInitMessage(ByVal StrVal_Message As String)
        Try
            '起動画面は別スレッドで動くことがある
            If Me.InvokeRequired Then
                ' The call runs again on the form's own thread with the same message, and the
                ' early exit keeps the Select below from also running on the calling thread.
                Me.Invoke(New Action(Of String)(AddressOf SetInitMessage), StrVal_Message)
                Exit Sub
            End If
            ' The match is exact and case-sensitive, so text such as "image off" is shown as a
            ' message.
            Select Case StrVal_Message
                Case "IMAGE OFF"
                    Pic_Image.Visible = False
                Case "IMAGE ON"
                    Pic_Image.Visible = True
                Case "VISIBLE OFF"
                    Me.Visible = False
                Case "VISIBLE ON"
                    '表示されていない起動画面は出さない
                    If Me.IsHandleCreated Then
                        Me.Visible = True
                    End If
                Case Else
                    Lbl_Message.Text = StrVal_Message
            End Select
            ' Refresh repaints at once instead of waiting for the message loop.
            Me.Refresh()
        Catch ex As Exception

        End Try
    End Sub

End Class

''' <summary>
''' バージョン情報
''' </summary>
Public Class SFrm_About

    ''' <summary>
    ''' このフォームが表示される時の処理
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub SFrm_About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any exception stops the remaining label assignments and is swallowed, so the dialog
        ' still opens with whatever was set.
        Try
            Lbl_ProductName.Text = StrPub_SystemName & "  " & My.Application.Info.Title
            Me.Text = StrPub_SystemName & " のバージョン情報"
            ' The version is joined as major.minor.revision; for example, 2, 1 and 0 give "バージョン
            ' 2.1.0".
            Lbl_Version.Text = "バージョン " & IntPub_SystemVersion_MajorNo & "." & IntPub_SystemVersion_MinorNo & "." & IntPub_SystemVersion_RevisionNo
            Lbl_Copyright.Text = My.Application.Info.Copyright
            Lbl_Link.Text = StrPub_NSD_WebAddress
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' ホームページを開く
    ''' </summary>
    Private Sub Lbl_Link_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lbl_Link.LinkClicked
        Try
            ' The address opened is the same StrPub_NSD_WebAddress shown in Lbl_Link at load, and
            ' a failure to open is ignored.
            OpenFileOrAddress(StrPub_NSD_WebAddress)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

End Class

''' <summary>
''' メモ編集画面
''' </summary>
''' <remarks></remarks>
Public Class Dialog_Memo

    Private StrCls_MemoText As String = Nothing                             'メモの内容

    ''' <summary>
    ''' OKボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        StrCls_MemoText = Txt_Memo.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
    ''' <summary>
    ''' キャンセルボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub
    ''' <summary>
    ''' メモプロパティ
    ''' </summary>
    Public Property MemoText As String
        Get
            Return StrCls_MemoText
        End Get
        Set(ByVal value As String)
            StrCls_MemoText = value
        End Set
    End Property
    ''' <summary>
    ''' ダイアログロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Dialog_Memo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            Txt_Memo.Text = StrCls_MemoText
            Txt_Memo.SelectionStart = Txt_Memo.TextLength

        Catch ex As Exception

        End Try
    End Sub

End Class

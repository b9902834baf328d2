''' <summary>
''' Lets the user pick a print count in a modal dialog and hands it back through PrintCount. OK
''' copies the NUD_Count value into the backing field and closes with DialogResult.OK. Cancel closes
''' with DialogResult.Cancel and leaves the field as it was, so a caller should read PrintCount only
''' after an OK result.
''' </summary>
Public Class Dialog_SelectPrintCount

    ' 印刷枚数
    Private IntCls_PrintCount As Integer = 0

    '---------------------------------------------------------------------------
    'サブルーチン名     :OK_Button_Click
    '
    'サブルーチン概要   :印刷枚数のダイアログを閉じる
    '
    '引数               :sender     - センダオブジェクト
    '                   :e          - イベントデータ
    '---------------------------------------------------------------------------
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Try
            'NumericUpDownの値でプロパティを更新する
            Me.IntCls_PrintCount = Convert.ToInt32(Me.NUD_Count.Value)
        Catch ex As Exception
        End Try
        'ダイアログを閉じる
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    '---------------------------------------------------------------------------
    'サブルーチン名     :Cancel_Button_Click
    '
    'サブルーチン概要   :印刷枚数のダイアログを閉じる
    '
    '引数               :sender     - センダオブジェクト
    '                   :e          - イベントデータ
    '---------------------------------------------------------------------------
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        'ダイアログを閉じる
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    '---------------------------------------------------------------------------
    'メソッド名     　 :PrintCount(P) - プロパティ
    '
    '関数概要      　  :プロパティ(印刷枚数)
    '---------------------------------------------------------------------------
    Public Property PrintCount() As Integer
        Get
            Return Me.IntCls_PrintCount
        End Get
        Set(ByVal value As Integer)
            Me.IntCls_PrintCount = value
        End Set
    End Property

End Class

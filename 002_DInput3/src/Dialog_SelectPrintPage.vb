''' <summary>
''' Asks the user for a page range and returns it through StartNo and EndNo. The caller presets both
''' properties before showing the dialog, because the Load handler reads them to set up NUD_Start
''' and NUD_End. OK writes the chosen pair back in ascending order and closes with DialogResult.OK.
''' Cancel closes with DialogResult.Cancel without touching the stored numbers.
''' </summary>
Public Class Dialog_SelectPrintPage

    ' 開始ページ番号
    Private IntCls_StartPageNo As Integer = 0
    ' 終了ページ番号
    Private IntCls_EndPageNo As Integer = 0

    '---------------------------------------------------------------------------
    'サブルーチン名     :OK_Button_Click
    '
    'サブルーチン概要   :印刷範囲の指定ダイアログを閉じる
    '
    '引数               :sender     - センダオブジェクト
    '                   :e          - イベントデータ
    '---------------------------------------------------------------------------
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Try
            ' A reversed pair is stored swapped, so picking start 7 and end 2 gives StartNo 2 and
            ' EndNo 7. An equal pair takes the Else branch unchanged.
            If Me.NUD_Start.Value > Me.NUD_End.Value Then
                'NumericUpDownの値でプロパティを更新する
                Me.IntCls_StartPageNo = Convert.ToInt32(Me.NUD_End.Value)
                Me.IntCls_EndPageNo = Convert.ToInt32(Me.NUD_Start.Value)
            Else
                'NumericUpDownの値でプロパティを更新する
                Me.IntCls_StartPageNo = Convert.ToInt32(Me.NUD_Start.Value)
                Me.IntCls_EndPageNo = Convert.ToInt32(Me.NUD_End.Value)
            End If
        Catch ex As Exception
        End Try
        'ダイアログを閉じる
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    '---------------------------------------------------------------------------
    'サブルーチン名     :Cancel_Button_Click
    '
    'サブルーチン概要   :印刷範囲の指定ダイアログを閉じる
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
    'メソッド名     　 :StartNo(P) - プロパティ
    '
    '関数概要      　  :プロパティ(開始ページ番号)
    '---------------------------------------------------------------------------
    Public Property StartNo() As Integer
        Get
            Return Me.IntCls_StartPageNo
        End Get
        Set(ByVal value As Integer)
            Me.IntCls_StartPageNo = value
        End Set
    End Property

    '---------------------------------------------------------------------------
    'メソッド名     　 :EndNo(P) - プロパティ
    '
    '関数概要      　  :プロパティ(終了ページ番号)
    '---------------------------------------------------------------------------
    Public Property EndNo() As Integer
        Get
            Return Me.IntCls_EndPageNo
        End Get
        Set(ByVal value As Integer)
            Me.IntCls_EndPageNo = value
        End Set
    End Property

    Private Sub Dialog_SelectPrintPage_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            '開始、終了番号を取得する
            Dim intStart As Integer = Me.IntCls_StartPageNo
            Dim intEnd As Integer = Me.IntCls_EndPageNo
            ' Swaps a reversed preset for the controls only, so StartNo 5 and EndNo 3 show as
            ' start 3 and end 5, while the stored fields stay as given.
            If intStart > intEnd Then
                '開始、終了番号が逆転している場合は入れ変える
                intStart = Me.IntCls_EndPageNo
                intEnd = Me.IntCls_StartPageNo
            End If

            With Me.NUD_Start
                ' Maximum is assigned before Value because NumericUpDown throws on a Value outside
                ' its Minimum to Maximum range. Both boxes are capped at the end page, so with a
                ' preset of 3 and 5 the user can choose only pages 1 to 5 in either box.
                .Maximum = intEnd
                .Value = intStart
                .Minimum = 1
            End With

            With Me.NUD_End
                .Maximum = intEnd
                .Value = intEnd
                .Minimum = 1
            End With

        Catch ex As Exception
        End Try
    End Sub
End Class

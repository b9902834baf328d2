''' <summary>
''' A modal picker that shows the strings in AddressList in a list box and hands the chosen row back
''' through SelectIndex. The caller must set AddressList before showing the form, because Load fills
''' the list box from it. The OK button, the configured write key, Enter and a double-click all end
''' in OK_Button_Click_Sub, which records the selection and closes with DialogResult.OK. Cancel and
''' the configured end key close with DialogResult.Cancel and leave SelectIndex as it was. Errors in
''' every handler are caught and ignored.
''' </summary>
Public Class Dialog_SelectAddress
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            OK_Button_Click_Sub()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The list box index is copied as it is, so row i of the list means AddressList(i), and no
    ''' selection gives -1.
    ''' </summary>
    Private Sub OK_Button_Click_Sub()
        Try
            'DialogResultプロパティを設定することにより、
            'ボタンが呼び出し元のフォームのShowDialogメソッドから値を返します。
            '表示データインデックス(-1:選択なし)の選択
            IntCls_SelectIndex = LB_Address.SelectedIndex
            '選択完了フラグON(OK)
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            ' Closing a modal form after setting DialogResult makes the caller's ShowDialog return
            ' that value.
            Call Me.Close()            '終了
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Try
            Call Cancel_Button_Click_Sub()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' SelectIndex is not touched here, so after a cancel the caller still sees -1 or the value it
    ''' set itself.
    ''' </summary>
    Private Sub Cancel_Button_Click_Sub()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Call Me.Close()            '終了
    End Sub

    '住所リスト
    Private StrCls_Address() As String = Nothing
    ''' <summary>
    ''' If this is still Nothing at load time, SetControl throws on .Length, swallows the error and
    ''' leaves the list empty.
    ''' </summary>
    Public Property AddressList() As String()
        Get
            Return StrCls_Address
        End Get
        Set(ByVal value As String())
            StrCls_Address = value
        End Set
    End Property

    '現在選択している住所リストのインデックス(-1:何も選択されていない状態)
    Private IntCls_SelectIndex As Integer = -1
    Public Property SelectIndex() As Integer
        Get
            Return IntCls_SelectIndex
        End Get
        Set(ByVal value As Integer)
            IntCls_SelectIndex = value
        End Set
    End Property
    ''' <summary>
    ''' Fills the list first, then records the form's layout, scales it to the configured display
    ''' size, stores the ratio in the shared SngPub_DispSizeRate, and centres the form.
    ''' </summary>
    Private Sub Dialog_SelectAddress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '画面項目設定
            SetControl(True)

            'コントロール状態情報クラス初期化
            Using ClsCI_Init As New NSDClass.NSD_ControlStateInfo
                '現在の画面状態を取得
                Call ClsCI_Init.GetInitState(Me)
                '画面サイズ設定
                Call ClsCI_Init.SetStateStyle(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
                '画面比を取得する(0:何もしない 1:画面比の高さを利用)
                SngPub_DispSizeRate = ClsCI_Init.GetStateRate(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
            End Using


            'クラスの実体化
            Using Cls_WSP As New NSDClass.NSD_WindowsStartPosition
                Call Cls_WSP.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Dialog_SelectAddress_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The write key confirms only while OK is enabled, which means only while a row is selected.
    ''' The end key always cancels.
    ''' </summary>
    Private Sub Dialog_SelectAddress_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_Write
                    If True = Me.OK_Button.Enabled Then
                        Call OK_Button_Click_Sub()
                    End If
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_END
                    Call Cancel_Button_Click_Sub()
            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only True does anything; False is accepted and does nothing.
    ''' </summary>
    Private Sub SetControl(ByVal BlnVal_Set As Boolean)
        Try
            If False = BlnVal_Set Then

            ElseIf True = BlnVal_Set Then
                '初期状態で設定
                With Me.LB_Address
                    'クリア
                    .Items.Clear()
                    Dim IntLoopCnt As Integer
                    ' Items are added in array order, so list box index and AddressList index stay
                    ' the same.
                    For IntLoopCnt = 0 To StrCls_Address.Length - 1
                        .Items.Add(StrCls_Address(IntLoopCnt))
                    Next
                End With
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LB_Address_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LB_Address.KeyDown
        Try
            Dim LBSelect As ListBox = sender
            Select Case e.KeyCode
                Case System.Windows.Forms.Keys.Return
                    ' Enter with no row selected is ignored. Otherwise it goes through the OK
                    ' button's click event rather than calling the sub directly.
                    If -1 = LBSelect.SelectedIndex Then

                    Else
                        OK_Button.PerformClick()
                    End If
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LB_Address_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LB_Address.MouseDoubleClick
        Try
            ' A double-click with no selection does nothing. With a selection it confirms at once
            ' without going through the button.
            If -1 = LB_Address.SelectedIndex Then

            Else
                'ダブルクリックしたときの処理を行う
                OK_Button_Click_Sub()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LB_Address_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_Address.SelectedIndexChanged
        Try
            ' Keeps OK enabled exactly when a row is selected. The write-key path depends on this.
            Me.OK_Button.Enabled = (-1 <> DirectCast(sender, ListBox).SelectedIndex)
        Catch ex As Exception

        End Try
    End Sub
End Class

' Lets the user pick one entry from a list of address strings supplied by the caller and reports
' the zero-based position of that entry. The caller fills AddressList before showing the dialog.
' Load copies the list into the list box, scales the form for the configured display size and
' centres it. Picking by OK, Enter, double-click or the system write key all end in
' OK_Button_Click_Sub, which stores the selected index in SelectIndex and closes with OK. Cancel
' and the system end key close with Cancel and leave SelectIndex unchanged.
Imports DInput3.Mdl_Common

Public Class Dialog_SelectAddress

#Region "データ定義"

    Private StrCls_Address() As String = Nothing    '住所の格納域
    ''' <summary>
    ''' Starts at -1, meaning no choice, and keeps its value (or whatever the caller set) unless the
    ''' dialog closes through OK_Button_Click_Sub.
    ''' </summary>
    Private IntCls_SelectIndex As Integer = -1      '選択されたインデックス

#End Region

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            OK_Button_Click_Sub()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OK_Button_Click_Sub()

        Try
            ' Example: picking the third address stores 2, the index into AddressList, since
            ' SetControl adds the entries in array order.
            IntCls_SelectIndex = LB_Address.SelectedIndex       '選択されたインデックスを保存しておく

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Try
            Cancel_Button_Click_Sub()    '終了
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Cancel_Button_Click_Sub()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Property AddressList() As String()
        Get
            Return StrCls_Address
        End Get
        Set(value As String())
            StrCls_Address = value
        End Set
    End Property

    Property SelectIndex() As Integer
        Get
            Return IntCls_SelectIndex
        End Get
        Set(value As Integer)
            IntCls_SelectIndex = value
        End Set
    End Property

    Private Sub Dialog_SelectAddress_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' AddressList must already be set here, since SetControl reads it as soon as the form
            ' loads.
            Call SetControl(True)

            Using CntrlInfo As New NSDClass.NSD_ControlStateInfo
                CntrlInfo.GetInitState(Me)
                ' The rate for the configured client display size overwrites the shared
                ' SngPub_DispSizeRate each time this dialog loads.
                CntrlInfo.SetStateStyle(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
                SngPub_DispSizeRate = CntrlInfo.GetStateRate(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
            End Using

            '表示位置の関連設定
            Using WndPos As New NSDClass.NSD_WindowsStartPosition
                WndPos.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Dialog_SelectAddress_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Try

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Dialog_SelectAddress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            Select Case e.KeyCode
                ' Compared against key codes held in the program's system settings rather than
                ' fixed keys. The write key respects OK's enabled state, so it does nothing
                ' without a selection.
                Case Is = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_Write
                    'Write:GWに相当
                    If OK_Button.Enabled = True Then
                        Call OK_Button_Click_Sub()
                    End If
                Case Is = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_END
                    'F12:GWに相当
                    Call Cancel_Button_Click_Sub()
            End Select

        Catch ex As Exception
        End Try
    End Sub

    Private Sub SetControl(ByVal BlnVal_Set As Boolean)
        '***
        ' 格納されている住所録を表示する
        '***
        Try
            Select Case BlnVal_Set
                Case Is = False
                ' False leaves the list untouched. True rebuilds it from AddressList so that list
                ' index i matches element i, which SelectIndex depends on.
                Case Is = True
                    With LB_Address
                        .Items.Clear()
                        For IntCnt As Integer = 0 To StrCls_Address.Length - 1
                            .Items.Add(StrCls_Address(IntCnt))
                        Next IntCnt
                    End With

            End Select
        Catch ex As Exception
        End Try

    End Sub

    Private Sub LB_Address_KeyDown(sender As Object, e As KeyEventArgs) Handles LB_Address.KeyDown
        Try
            Select Case e.KeyCode
                Case Is = Keys.Enter
                    With CType(sender, ListBox)
                        ' Enter with a selection behaves like clicking OK, since PerformClick
                        ' routes through OK_Button_Click.
                        If .SelectedIndex <> -1 Then Me.OK_Button.PerformClick()
                    End With
            End Select
        Catch ex As Exception
        End Try

    End Sub

    Private Sub LB_Address_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles LB_Address.MouseDoubleClick
        Try
            With LB_Address
                ' Double-click calls the sub directly rather than going through the button, after
                ' the same -1 check.
                If .SelectedIndex <> -1 Then Me.OK_Button_Click_Sub()
            End With
        Catch ex As Exception
        End Try

    End Sub

    Private Sub LB_Address_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LB_Address.SelectedIndexChanged
        Try
            With CType(sender, ListBox)
                ' Keeps OK usable only while an item is selected, so the button cannot store -1.
                OK_Button.Enabled = (.SelectedIndex <> -1)
            End With

        Catch ex As Exception
        End Try
    End Sub
End Class

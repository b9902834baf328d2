''' <summary>
''' Modal dialog that shows the strings passed in through AddressList and hands back the position of
''' the chosen one through SelectIndex. Load fills the list box from the array, applies the
''' display-size scaling and centres the form. OK, Enter on the list, a double-click and the
''' configured write key all end in OK_Button_Click_Sub, which stores the list box's SelectedIndex
''' and closes with DialogResult.OK. Cancel and the configured end key close with Cancel and leave
''' the stored index alone. AddressList must be assigned before the form is shown.
''' </summary>
Public Class Dialog_SelectAddress
	'メンバー変数
	Private StrCls_Address() As String = Nothing		'住所
	''' <summary>
	''' Stays -1 after Cancel unless the caller preset SelectIndex, because only the OK path
	''' overwrites it.
	''' </summary>
	Private IntCls_SelectIndex As Integer = -1			'選択されたインデックス
	''' <summary>
	''' OKクリック
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
		Try
			' The shared sub is also called from the key and double-click handlers, so the OK
			' behaviour lives in one place.
			Call OK_Button_Click_Sub()
		Catch ex As Exception
		End Try
	End Sub
	''' <summary>
	''' OKボタン押し
	''' </summary>
	''' <remarks></remarks>
	Private Sub OK_Button_Click_Sub()
		'********************************************
		'機能：OKボタンクリック処理
		'********************************************
		Try
			'選択されたインデックスの保存
			IntCls_SelectIndex = LB_Address.SelectedIndex
			'このフォームを閉じる
			DialogResult = System.Windows.Forms.DialogResult.OK
			' DialogResult is set before closing so ShowDialog returns OK, and the caller can then
			' read SelectIndex.
			Me.Close()
		Catch ex As Exception
		End Try
	End Sub
	''' <summary>
	''' キャンセルクリック
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
		Try
			Call Cancel_Button_Click_Sub()
		Catch ex As Exception
		End Try
	End Sub
	''' <summary>
	''' キャンセルボタン押し
	''' </summary>
	''' <remarks></remarks>
	Private Sub Cancel_Button_Click_Sub()
		'********************************************
		'機能：キャンセルクリック処理
		'********************************************
		'このフォームを閉じる
		DialogResult = System.Windows.Forms.DialogResult.Cancel
		' The index is not touched here, so callers should check DialogResult rather than rely on
		' SelectIndex alone.
		Me.Close()
	End Sub

	''' <summary>住所の設定</summary>
	Public Property AddressList() As String()
		Get
			Return StrCls_Address
		End Get
		Set(ByVal value As String())
			' Must be set before Load, because SetControl reads its Length to build the list.
			StrCls_Address = value
		End Set
	End Property

	''' <summary>選択されているインデックス</summary>
	Public Property SelectIndex() As Integer
		Get
			Return IntCls_SelectIndex
		End Get
		Set(ByVal value As Integer)
			' Lets a caller preset the value that a Cancel will leave in place.
			IntCls_SelectIndex = value
		End Set
	End Property

	''' <summary>
	''' フォームロード
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub Dialog_SelectAddress_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Try
			'コントロールの初期化
			Call SetControl(True)

			'リスト状態を規定値にする
			Using cstate As New NSDClass.NSD_ControlStateInfo()
				cstate.GetInitState(Me)
				cstate.SetStateStyle(Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
				' Stores the scaling rate for the current display size in the shared
				' SngPub_DispSizeRate.
				SngPub_DispSizeRate = cstate.GetStateRate(Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
			End Using

			'スタート位置調整
			Using xwin As New NSDClass.NSD_WindowsStartPosition()
				xwin.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
			End Using
		Catch ex As Exception
		End Try
	End Sub
	''' <summary>
	''' フォームクロース
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub Dialog_SelectAddress_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		Try

		Catch ex As Exception
		End Try
	End Sub
	''' <summary>
	''' キーダウン処理
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub Dialog_SelectAddress_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

		Try
			Select Case e.KeyCode
				' The write key confirms only while the OK button is enabled, and the end key
				' always cancels.
				Case (ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_Write)
					If OK_Button.Enabled = True Then Call OK_Button_Click_Sub()
				Case (ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_END)
					Call Cancel_Button_Click_Sub()
			End Select
		Catch ex As Exception
		End Try
	End Sub

	''' <summary>
	''' コントロールの初期化
	''' </summary>
	''' <param name="BlnVal_Set"></param>
	''' <remarks></remarks>
	Private Sub SetControl(ByVal BlnVal_Set As Boolean)

		Dim StrLocalVal_AddString As String		'アイテムの追加用文字列

		Try
			' False does nothing, and only True rebuilds the list.
			If BlnVal_Set = False Then Exit Sub			'コントロールの解放

			'初期化(True)
			If BlnVal_Set = True Then
				With LB_Address
					.Items.Clear()
					' Items are added in array order, so a list row equals the array index
					' returned through SelectIndex. For example, choosing the third row yields 2.
					' An empty array leaves the list empty.
					For intRow As Integer = 0 To StrCls_Address.Length - 1
						StrLocalVal_AddString = StrCls_Address(intRow)
						.Items.Add(StrLocalVal_AddString)
					Next
				End With
			End If

		Catch ex As Exception
		End Try
	End Sub

	''' <summary>
	''' リストボックスキーダウン
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub LB_Address_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LB_Address.KeyDown
		Try
			Select Case e.KeyCode
				Case (Windows.Forms.Keys.Enter)
					' Enter confirms only when a row is selected, by raising the OK button's Click
					' event.
					If DirectCast(sender, ListBox).SelectedIndex <> -1 Then
						OK_Button.PerformClick()
					End If

			End Select
		Catch ex As Exception
		End Try
	End Sub

	''' <summary>
	''' リストボックスダブルクリック
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub LB_Address_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LB_Address.MouseDoubleClick
		Try
			' A double-click calls the OK sub directly and does not consult the button's Enabled
			' state, so it checks the selection itself.
			If LB_Address.SelectedIndex <> -1 Then
				Call OK_Button_Click_Sub()

			End If
		Catch ex As Exception
		End Try
	End Sub

	''' <summary>
	''' リストボックスインデックス変更
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub LB_Address_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_Address.SelectedIndexChanged
		Try
			' Keeps OK enabled exactly while a row is selected, so OK never stores -1 through the
			' button.
			OK_Button.Enabled = (DirectCast(sender, ListBox).SelectedIndex <> -1)
		Catch ex As Exception
		End Try
	End Sub
End Class

''' <summary>
''' Modal dialog that lists the NSDOut_ItemName entries supplied through StdItem and returns the
''' positions of the rows the user picked through SelectIndexs. Load fills the owner-drawn list in
''' array order, applies display scaling and centres the form. DrawItem paints every row and tints
''' the first two when they are not selected. OK or a double-click converts the selected items back
''' into indexes and closes with OK. Cancel closes without touching SelectIndexs. StdItem must be
''' assigned before the form is shown.
''' </summary>
Public Class Dialog_SelectOutItem
	'メンバー変数
	Private IntCls_SelectedIndexNo() As Integer = Nothing				'選択された項目のインデックス番号配列
	''' <summary>
	''' The order of this array defines the index numbers that are returned.
	''' </summary>
	Private Cls_StdItem() As NSDSystemTable.NSDOut_ItemName = Nothing			'その他設定デフォルト情報
	''' <summary>
	''' OKクリック
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
		Try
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
		Dim IntLocalVal_AddCnt As Integer					'追加カウント
		Try
			With LB_Item
				'選択されているインデックス数分移し変わる
				If .SelectedItems.Count <> 0 Then
					' Sized exactly to the selection count. With no selection the previous
					' contents are kept, but the dialog still closes with OK.
					ReDim IntCls_SelectedIndexNo(.SelectedItems.Count - 1)
					For IntLocalVal_AddCnt = 0 To .SelectedItems.Count - 1
						'選択されていインデックスを格納する配列
						IntCls_SelectedIndexNo(IntLocalVal_AddCnt) = .Items.IndexOf(.SelectedItems(IntLocalVal_AddCnt))
					Next
				End If
			End With
		Catch ex As Exception
		End Try
		'このフォームを閉じる
		DialogResult = System.Windows.Forms.DialogResult.OK
		' Close is outside the Try, so the dialog returns OK even if building the index array
		' threw.
		Me.Close()
	End Sub
	''' <summary>
	''' キャンセルクリック
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
		'このフォームを閉じる
		DialogResult = System.Windows.Forms.DialogResult.Cancel
		' SelectIndexs is left unchanged on Cancel.
		Me.Close()
	End Sub

	''' <summary>その他設定デフォルト情報の取得</summary>
	Public Property StdItem() As NSDSystemTable.NSDOut_ItemName()
		Get
			Return Cls_StdItem
		End Get
		Set(ByVal value As NSDSystemTable.NSDOut_ItemName())
			Cls_StdItem = value
		End Set
	End Property

	''' <summary>
	''' 選択されているインデックス番号の保存
	''' </summary>
	Public Property SelectIndexs() As Integer()
		Get
			Return IntCls_SelectedIndexNo
		End Get
		Set(ByVal Value As Integer())
			IntCls_SelectedIndexNo = Value
		End Set
	End Property

	''' <summary>
	''' フォームロード
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub Dialog_SelectOutItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim IntLocalVal_AddCnt As Integer				'アイテム追加用カウンタ

		Try
			With LB_Item
				' Owner drawing hands every row to LB_Item_DrawItem, which draws each item's
				' ToString text.
				.DrawMode = DrawMode.OwnerDrawFixed
				.Items.Clear()
				.DisplayMember = "OutName"
				' Rows are added in array order, so a list position equals the array index used in
				' SelectIndexs.
				For IntLocalVal_AddCnt = 0 To Cls_StdItem.Length - 1
					.Items.Add(Cls_StdItem(IntLocalVal_AddCnt))

				Next
			End With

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
	''' アイテム選択肢描画
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub LB_Item_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles LB_Item.DrawItem
		Dim backBrush As Brush
		Try
			'有効なインデックスかを調べる
			If e.Index <> -1 Then
				'背景の描画
				e.DrawBackground()
				'選択されているか調べる
				Select Case e.Index
					' Rows 0 and 1 get a LemonChiffon background when unselected, which sets the
					' first two entries apart.
					Case 0, 1
						If (e.State And DrawItemState.Selected) = 0 Then
							e.Graphics.FillRectangle(Brushes.LemonChiffon, New RectangleF(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height))

						End If
				End Select

				' Selected rows are filled with the system highlight colour, which replaces the
				' tint, and their text is drawn in highlight text.
				If (e.State And DrawItemState.Selected) > 0 Then
					'選択されている場合
					'背景色の描画
					e.Graphics.FillRectangle(SystemBrushes.Highlight, New RectangleF(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height))

					'文字列を描画
					e.Graphics.DrawString(DirectCast(sender, System.Windows.Forms.ListBox).Items(e.Index).ToString(), e.Font, System.Drawing.SystemBrushes.HighlightText, New RectangleF(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height))
				Else
					' A brush in the list's ForeColor is created for each draw and disposed in
					' Finally, so each repaint releases it.
					backBrush = New SolidBrush(DirectCast(sender, System.Windows.Forms.ListBox).ForeColor)
					Try
						'選択されていない場合
						'文字列を描画
						e.Graphics.DrawString(DirectCast(sender, System.Windows.Forms.ListBox).Items(e.Index).ToString(), e.Font, backBrush, New RectangleF(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height))
					Catch ex As Exception
					Finally
						backBrush.Dispose()
						backBrush = Nothing
					End Try
				End If
				'フォーカスを示す四角を描画
				e.DrawFocusRectangle()
			End If
		Catch ex As Exception
		End Try
	End Sub
	''' <summary>
	''' アイテムリストのダブルクリック
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub LB_Item_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LB_Item.MouseDoubleClick
		Try
			' This calls the OK sub directly. Without a selection the result array is left as it
			' was, but the dialog still closes with OK.
			Call OK_Button_Click_Sub()
		Catch ex As Exception
		End Try
	End Sub
	''' <summary>
	''' インデックス変更
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub LB_Item_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_Item.SelectedIndexChanged
		Try
			' OK stays enabled while at least one row is selected, because SelectedIndex is -1
			' only when nothing is selected.
			OK_Button.Enabled = (LB_Item.SelectedIndex <> -1)
		Catch ex As Exception
		End Try
	End Sub
End Class

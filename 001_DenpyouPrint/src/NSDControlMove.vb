' Moves keyboard focus through an ordered set of registered text boxes, combo boxes and check
' boxes on Enter, Shift+Enter, Up, Down and Ctrl+Home/End, and defines XML-serializable
' move-setting records. NSD_C_MoveInfo stores each control as an NSD_CM_ItemInfo in
' Cls_EntryItems, with the bare control at the same position in Cls_CtrlList. The KeyDown handlers
' it attaches find the sender through Cls_CtrlList, scan Cls_EntryItems, and let CtrlSelect accept
' or refuse each candidate. Cls_FirstBeforeCtrl and Cls_LastNextCtrl take focus when a scan runs
' off either end. Ctrl+Home/End reads Cls_CtrlSkipList, which SetSkipList fills after all
' AddControl calls.
Imports System.Xml
Imports System.Xml.Serialization

Public Class NSDControlMove

	''' <summary>
	''' Holds the focus order for one screen. The order is the order of the AddControl calls, not
	''' IndexNo. The key handlers, AddControl and SetSkipList catch and drop every exception, so a
	''' failed cast or a missing list makes a key press do nothing instead of throwing.
	''' </summary>
	Public Class NSD_C_MoveInfo
		Implements IDisposable

		'フォーカスを戻すコントロールの配列
		Public Cls_EntryItems() As NSD_CM_ItemInfo = Nothing
		'フォーカスを取得したコントロールの座標（配列）
		Public Cls_CtrlList As ArrayList = Nothing
		'フォーカスを取得したコントロールの座標（配列）SkipListのIndexNoを保持
		Public Cls_CtrlSkipList As ArrayList = Nothing
		'最初の移動予定のコントロール
		Public Cls_FirstBeforeCtrl As Control = Nothing
		'最後の移動予定のコントロール
		Public Cls_LastNextCtrl As Control = Nothing
		'最後の移動予定のコントロールフォーカスを移動させ、自身を返すフラグ
		Public BlnCls_LastNextCtrl_MoveAndReturn As Boolean = False
		'ReadOnlyのテキストボックスの場合、スキップする
		Public BlnCls_ReadOnlyMoveSkip As Boolean = True
		''' <summary>
		''' Handlers receive the forward step ByRef and may overwrite it; the value they leave is
		''' the first offset tried. The event is raised only by TextBox_KeyDown for Enter/Down, and
		''' never when the sender is the last entry.
		''' </summary>
		Public Delegate Sub GetAfterMoveCountEventHandler(ByRef IntRef_AfterCount As Integer, ByVal e As NSDControlMoveEventArgs)
		Public Event Event_GetAfterMoveCount As GetAfterMoveCountEventHandler

		''' <summary>
		''' Detaches each entry's key handler before dropping references, so the controls stop
		''' calling back into this object. Any exception silently stops the remaining cleanup.
		''' </summary>
		Public Sub Dispose() Implements IDisposable.Dispose
			Try
				If Cls_FirstBeforeCtrl IsNot Nothing Then
					Cls_FirstBeforeCtrl = Nothing
				End If
				If Cls_LastNextCtrl IsNot Nothing Then
					Cls_LastNextCtrl = Nothing
				End If
				If Cls_EntryItems IsNot Nothing Then
					For p As Integer = 0 To Cls_EntryItems.Length - 1
						SetEvents(p, False)
						Cls_EntryItems(p).CtrlTabPage = Nothing
						Cls_EntryItems(p).Ctrl = Nothing
						Cls_EntryItems(p) = Nothing
					Next
				End If
				If Cls_CtrlList IsNot Nothing Then
					Cls_CtrlList.Clear()
					Cls_CtrlList = Nothing
				End If
				If Cls_CtrlSkipList IsNot Nothing Then
					Cls_CtrlSkipList.Clear()
					Cls_CtrlSkipList = Nothing
				End If
			Catch ex As Exception

			Finally

			End Try
		End Sub

		''' <summary>
		''' Indexed by position in Cls_EntryItems. Setting False detaches the KeyDown handler, so
		''' keys pressed in that control no longer move focus. Other controls can still move focus
		''' onto it, because CtrlSelect checks Ctrl.Enabled rather than this flag. There is no Try
		''' here, so an index out of range throws to the caller.
		''' </summary>
		Default Public Property Enabled(ByVal IntVal_Index As Integer) As Boolean
			Get
				Return Cls_EntryItems(IntVal_Index).Enabled
			End Get
			Set(ByVal value As Boolean)
				Dim BlnVal_Enabled As Boolean = value
				Cls_EntryItems(IntVal_Index).Enabled = BlnVal_Enabled
				SetEvents(IntVal_Index, BlnVal_Enabled)
			End Set
		End Property
		''' <summary>
		''' The index argument is not read. Getting or setting it touches the single flag shared by
		''' all entries.
		''' </summary>
		Property ReadOnlyMoveSkip(ByVal IntVal_Index As Integer) As Boolean
			Get
				Return BlnCls_ReadOnlyMoveSkip
			End Get
			Set(ByVal value As Boolean)
				BlnCls_ReadOnlyMoveSkip = value
			End Set
		End Property
		''' <summary>
		''' Appends a prebuilt entry, keeping its own move counts and skip settings, and attaches
		''' the handler chosen by its CtrlStyle. Example: with 3 entries registered, the new one
		''' lands at position 3 in both Cls_EntryItems and Cls_CtrlList.
		''' </summary>
		Public Function AddControl(ByRef ClsRef_ItemInfo As NSD_CM_ItemInfo) As Boolean
			Dim BlnFncRtn As Boolean = False
			Try
				Dim IntLocal_Index As Integer = 0
				If Cls_EntryItems IsNot Nothing Then
					IntLocal_Index = Cls_EntryItems.Length
				End If
				' The new index equals the current length, so the array grows from n to n+1
				' elements. On the first call it goes from Nothing to one element.
				ReDim Preserve Cls_EntryItems(IntLocal_Index)			'コントロール
				Cls_EntryItems(IntLocal_Index) = ClsRef_ItemInfo
				If Cls_CtrlList Is Nothing Then
					Cls_CtrlList = New ArrayList
				End If
				Cls_CtrlList.Add(ClsRef_ItemInfo.Ctrl)
				SetEvents(IntLocal_Index, True)
			Catch ex As Exception

			Finally

			End Try
			Return BlnFncRtn
		End Function
		''' <summary>
		''' Builds the entry from the arguments. Its move counts stay at their default of 1 and
		''' SkipGroupNo stays at -1. The tab page is what CtrlSelect brings forward when the control
		''' is hidden.
		''' </summary>
		Public Function AddControl(ByRef CtrlRef_Ctrl As Control, ByVal IntVal_Style As NSD_CM_Ctrl_Style, ByVal IntVal_IndexNo As Integer, ByVal BlnVal_Move As Boolean, ByRef CtrlRef_TabPage As TabPage) As Boolean
			Dim BlnFncRtn As Boolean = False
			Try
				Dim IntLocal_Index As Integer = 0
				If Cls_EntryItems IsNot Nothing Then
					IntLocal_Index = Cls_EntryItems.Length
				End If
				ReDim Preserve Cls_EntryItems(IntLocal_Index)			'コントロール
				Cls_EntryItems(IntLocal_Index) = New NSD_CM_ItemInfo(CtrlRef_Ctrl, IntVal_Style, IntVal_IndexNo, BlnVal_Move, CtrlRef_TabPage)
				If Cls_CtrlList Is Nothing Then
					Cls_CtrlList = New ArrayList
				End If
				Cls_CtrlList.Add(CtrlRef_Ctrl)
				SetEvents(IntLocal_Index, True)
			Catch ex As Exception

			End Try
			Return BlnFncRtn
		End Function
		''' <summary>
		''' Call after the last AddControl. Each SIndexNo must be a distinct value from 0 to
		''' count-1; a value outside that range throws, is caught, and leaves the skip list
		''' unfilled. Example: SIndexNo 2, 0, 1 on entries 0, 1, 2 gives IntLocal_List = {1, 2, 0},
		''' so the skip list is entry1, entry2, entry0.
		''' </summary>
		Public Function SetSkipList() As Boolean
			Dim BlnFncRtn As Boolean = False
			Try
				Dim IntLocal_List(Cls_EntryItems.Length - 1) As Integer
				For i As Integer = 0 To IntLocal_List.Length - 1
					' With duplicate SIndexNo values, the later entry takes the slot. A slot
					' nobody wrote keeps 0 and so points at entry 0.
					IntLocal_List(Cls_EntryItems(i).SIndexNo) = i
				Next
				' An existing list is appended to, not replaced, so a second call adds every entry
				' again.
				If Cls_CtrlSkipList Is Nothing Then
					Cls_CtrlSkipList = New ArrayList
				End If
				For i2 As Integer = 0 To IntLocal_List.Length - 1
					Cls_CtrlSkipList.Add(Cls_EntryItems(IntLocal_List(i2)))
				Next
			Catch ex As Exception

			End Try
			Return BlnFncRtn
		End Function
		''' <summary>
		''' First reduces the key to a direction, then moves. Shift+Enter counts as Up. In a
		''' multiline box, Up or Down is turned into Keys.None when a line break lies on that side
		''' of the caret, so the text box keeps the key.
		''' </summary>
		Private Sub TextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
			Try
				Dim KeysLocal_KeyCode As Keys = e.KeyCode
				Select Case KeysLocal_KeyCode
					Case Keys.Enter
						If e.Shift = True Then
							KeysLocal_KeyCode = Keys.Up
						End If
					Case Keys.Up, Keys.Down
						' Casts sender to TextBox, so this handler works only on TextBox controls.
						' Any other control throws here and the key is ignored.
						If CType(sender, TextBox).Multiline = True Then
							Dim BlnLocal_Flag As Boolean = True
							Select Case KeysLocal_KeyCode
								Case Keys.Up
									' Up leaves the box only when no CR or LF precedes the caret.
									' Example: text "ab" & vbCrLf & "cd" with SelectionStart 5
									' yields "ab" & vbCrLf & "c", which holds a break, so focus
									' stays in the box.
									Dim StrLocal_Text As String = Left(CType(sender, TextBox).Text, CType(sender, TextBox).SelectionStart)
									If StrLocal_Text <> "" Then
										If StrLocal_Text.IndexOf(vbCr) = -1 AndAlso StrLocal_Text.IndexOf(vbLf) = -1 Then
											BlnLocal_Flag = False
										End If
									Else
										BlnLocal_Flag = False
									End If
								Case Keys.Down
									' Mid is 1-based, hence the +1; this is the text after the end
									' of the selection. Down leaves the box only when that text is
									' empty or has no line break.
									Dim StrLocal_Text As String = Mid(CType(sender, TextBox).Text, CType(sender, TextBox).SelectionStart + CType(sender, TextBox).SelectionLength + 1)
									If StrLocal_Text <> "" Then
										If StrLocal_Text.IndexOf(vbCr) = -1 AndAlso StrLocal_Text.IndexOf(vbLf) = -1 Then
											BlnLocal_Flag = False
										End If
									Else
										BlnLocal_Flag = False
									End If
							End Select
							If BlnLocal_Flag = True Then
								KeysLocal_KeyCode = Keys.None
							End If
						End If
				End Select
				Select Case KeysLocal_KeyCode
					Case Keys.Up
						' Positions in Cls_CtrlList match positions in Cls_EntryItems. A result of
						' -1 means the sender is not registered, and nothing happens.
						Dim IntLocal_Index As Integer = Cls_CtrlList.IndexOf(sender)
						If IntLocal_Index <> -1 Then
							If IntLocal_Index = 0 Then
								If Cls_FirstBeforeCtrl IsNot Nothing Then
									Cls_FirstBeforeCtrl.Select()
									e.SuppressKeyPress = True
								End If
								Exit Select
							End If
							Dim BlnLocal_Flag As Boolean = False
							Dim IntLocal_BeforeMoveCount As Integer = Cls_EntryItems(IntLocal_Index).BeforeMoveCount
							' Starts BeforeMoveCount places back and walks toward 0, taking the
							' first control CtrlSelect accepts. Example: index 5 with
							' BeforeMoveCount 2 tries 3, 2, 1, 0. If BeforeMoveCount exceeds the
							' index, the loop does not run and Cls_FirstBeforeCtrl is used. A
							' count of 0 tries the sender itself first.
							For i As Integer = IntLocal_Index - IntLocal_BeforeMoveCount To 0 Step -1
								If CtrlSelect(Cls_EntryItems(i)) = True Then
									BlnLocal_Flag = True
									e.SuppressKeyPress = True
									Exit For
								End If
							Next
							If BlnLocal_Flag = False Then
								If Cls_FirstBeforeCtrl IsNot Nothing Then
									Cls_FirstBeforeCtrl.Select()
									e.SuppressKeyPress = True
								End If
							End If
						End If
					Case Keys.Enter, Keys.Down
						' Alt+Down is left to the control. Shift+Enter has already become Up, so
						' it never reaches this branch.
						If e.Alt = True And e.KeyCode = Keys.Down Then Exit Select
						Dim BlnLocal_CFlag As Boolean = False
						' Ctrl+Enter or Ctrl+Down in a multiline box does not move focus.
						If CType(sender, TextBox).Multiline = True AndAlso e.Control Then
							BlnLocal_CFlag = True
						End If
						If BlnLocal_CFlag = False Then
							Dim IntLocal_Index As Integer = Cls_CtrlList.IndexOf(sender)
							If IntLocal_Index <> -1 Then
								' On the last entry, Cls_LastNextCtrl is selected if it is set.
								' The key is suppressed only when
								' BlnCls_LastNextCtrl_MoveAndReturn is also True; otherwise the
								' key reaches the text box.
								If Cls_EntryItems.Length - 1 = IntLocal_Index Then
									If Cls_LastNextCtrl IsNot Nothing Then
										Cls_LastNextCtrl.Select()
										If BlnCls_LastNextCtrl_MoveAndReturn = True Then
											Cls_EntryItems(IntLocal_Index).Ctrl.Select()
											e.SuppressKeyPress = True
										End If
									End If
									Exit Select
								End If
								Dim BlnLocal_Flag As Boolean = False
								Dim IntLocal_AfterMoveCount As Integer = 1
								' An empty box uses AfterMoveCount2 and a filled one uses
								' AfterMoveCount1. Example: index 3, empty text, AfterMoveCount2 =
								' 3: after the event has had its chance to change the 3, positions
								' 6, 7 and onward are tried. A step past the last position goes
								' straight to Cls_LastNextCtrl.
								If String.IsNullOrEmpty(CType(sender, TextBox).Text) Then
									IntLocal_AfterMoveCount = Cls_EntryItems(IntLocal_Index).AfterMoveCount2
								Else
									IntLocal_AfterMoveCount = Cls_EntryItems(IntLocal_Index).AfterMoveCount1
								End If
								Dim ClsLocal_EventArgs As New NSDControlMoveEventArgs
								ClsLocal_EventArgs.Keys = e
								ClsLocal_EventArgs.Cls_Item = Cls_EntryItems(IntLocal_Index)
								RaiseEvent Event_GetAfterMoveCount(IntLocal_AfterMoveCount, ClsLocal_EventArgs)
								For i2 As Integer = IntLocal_Index + IntLocal_AfterMoveCount To Cls_CtrlList.Count - 1
									If CtrlSelect(Cls_EntryItems(i2)) = True Then
										BlnLocal_Flag = True
										e.SuppressKeyPress = True
										Exit For
									End If
								Next
								If BlnLocal_Flag = False Then
									If Cls_LastNextCtrl IsNot Nothing Then
										Cls_LastNextCtrl.Select()
										e.SuppressKeyPress = True
									End If
								End If
							End If
						End If
					Case Keys.Home, Keys.End
						If e.Control = True Then
							Dim IntLocal_Index As Integer = Cls_CtrlList.IndexOf(sender)
							' The group jump works on skip-list positions (SIndexNo), not entry
							' positions, and needs SetSkipList to have run; otherwise the Nothing
							' list throws and the key is ignored. The sender must have a
							' SkipGroupNo other than -1.
							If IntLocal_Index <> -1 AndAlso Cls_EntryItems(IntLocal_Index).SkipGroupNo <> -1 Then
								Dim IntLocal_SelectIndex As Integer = -1
								Dim IntLocal_GroupNo As Integer = Cls_EntryItems(IntLocal_Index).SkipGroupNo
								If IntLocal_GroupNo <> -1 Then
									Dim IntLocal_SIndex As Integer = Cls_EntryItems(IntLocal_Index).SIndexNo
									Dim IntLocal_StartIndex As Integer = 0
									Dim IntLocal_EndIndex As Integer = 0
									Dim IntLocal As Integer = 1
									' Home scans from the sender's own skip position down to 0,
									' and End scans from the next position up to the end. Each
									' match overwrites IntLocal_SelectIndex, so Home ends on the
									' lowest enabled member of the group and End on the highest.
									' Home can land on the sender itself; End finds nothing when
									' the sender is the group's last member.
									Select Case KeysLocal_KeyCode
										Case Keys.Home
											IntLocal_EndIndex = 0
											IntLocal_StartIndex = IntLocal_SIndex
											IntLocal = -1
										Case Keys.End
											IntLocal_StartIndex = IntLocal_SIndex + 1
											IntLocal_EndIndex = Cls_CtrlList.Count - 1
									End Select
									For i3 As Integer = IntLocal_StartIndex To IntLocal_EndIndex Step IntLocal
										With CType(Cls_CtrlSkipList.Item(i3), NSD_CM_ItemInfo)
											' Unlike the combo box and check box handlers, this
											' scan does not stop at entries of another group, so
											' same-group members anywhere in the list are reached.
											If .SkipGroupNo = IntLocal_GroupNo AndAlso .Ctrl.Enabled = True Then
												IntLocal_SelectIndex = i3
											End If
										End With
									Next
									If IntLocal_SelectIndex <> -1 Then
										' SuppressKeyPress stays False, so the key also reaches
										' the control. The target does not go through CtrlSelect,
										' so its Move flag, ReadOnly state and tab page are not
										' checked.
										Cls_CtrlSkipList.Item(IntLocal_SelectIndex).Ctrl.Select()
										e.SuppressKeyPress = False
									End If
								End If
							End If
						End If

				End Select
			Catch ex As Exception

			End Try
		End Sub
		''' <summary>
		''' Only Enter moves, always forward by one place, with no event and no Shift handling; Up
		''' and Down stay with the combo box. On the last entry, Cls_LastNextCtrl is selected
		''' without returning to the combo box.
		''' </summary>
		Private Sub ComboBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
			Try
				Select Case e.KeyCode
					Case Keys.Enter
						Dim IntLocal_Index As Integer = Cls_CtrlList.IndexOf(sender)
						If IntLocal_Index <> -1 Then
							If Cls_EntryItems.Length - 1 = IntLocal_Index Then
								If Cls_LastNextCtrl IsNot Nothing Then
									Cls_LastNextCtrl.Select()
									e.SuppressKeyPress = True
								End If
								Exit Select
							End If
							Dim BlnLocal_Flag As Boolean = False
							For i As Integer = IntLocal_Index + 1 To Cls_CtrlList.Count - 1
								If CtrlSelect(Cls_EntryItems(i)) = True Then
									BlnLocal_Flag = True
									e.SuppressKeyPress = True
									Exit For
								End If
							Next
							If BlnLocal_Flag = False Then
								If Cls_LastNextCtrl IsNot Nothing Then
									Cls_LastNextCtrl.Select()
									e.SuppressKeyPress = True
								End If
							End If
						End If
					Case Keys.Home, Keys.End
						If e.Control = True Then
							Dim IntLocal_Index As Integer = Cls_CtrlList.IndexOf(sender)
							If IntLocal_Index <> -1 AndAlso Cls_EntryItems(IntLocal_Index).SkipGroupNo <> -1 Then
								Dim IntLocal_SelectIndex As Integer = -1
								Dim IntLocal_GroupNo As Integer = Cls_EntryItems(IntLocal_Index).SkipGroupNo
								If IntLocal_GroupNo <> -1 Then
									Dim IntLocal_SIndex As Integer = Cls_EntryItems(IntLocal_Index).SIndexNo
									Dim IntLocal_StartIndex As Integer = 0
									Dim IntLocal_EndIndex As Integer = 0
									Dim IntLocal As Integer = 1
									Select Case e.KeyCode
										Case Keys.Home
											IntLocal_EndIndex = 0
											IntLocal_StartIndex = IntLocal_SIndex
											IntLocal = -1
										Case Keys.End
											IntLocal_StartIndex = IntLocal_SIndex + 1
											IntLocal_EndIndex = Cls_CtrlList.Count - 1
									End Select
									' Stops at the first entry of another group. Only the
									' contiguous run of the sender's group next to its skip
									' position can be reached.
									For i3 As Integer = IntLocal_StartIndex To IntLocal_EndIndex Step IntLocal
										With CType(Cls_CtrlSkipList.Item(i3), NSD_CM_ItemInfo)
											If .SkipGroupNo <> IntLocal_GroupNo Then
												Exit For
											End If
											If .Ctrl.Enabled = True Then
												IntLocal_SelectIndex = i3
											End If
										End With
									Next
									If IntLocal_SelectIndex <> -1 Then
										Cls_CtrlSkipList.Item(IntLocal_SelectIndex).Ctrl.Select()
										e.SuppressKeyPress = False
									End If
								End If
							End If
						End If
				End Select
			Catch ex As Exception

			End Try
		End Sub
		''' <summary>
		''' Shift+Enter becomes Up through GetKeyCode. Up always steps back exactly one place and
		''' ignores BeforeMoveCount.
		''' </summary>
		Private Sub CheckBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
			Try
				Select Case GetKeyCode(e)
					Case Keys.Up
						Dim IntLocal_Index As Integer = Cls_CtrlList.IndexOf(sender)
						If IntLocal_Index <> -1 Then
							If IntLocal_Index = 0 Then
								If Cls_FirstBeforeCtrl IsNot Nothing Then
									Cls_FirstBeforeCtrl.Select()
									e.SuppressKeyPress = True
								End If
								Exit Select
							End If
							Dim BlnLocal_Flag As Boolean = False
							For i As Integer = IntLocal_Index - 1 To 0 Step -1
								If CtrlSelect(Cls_EntryItems(i)) = True Then
									BlnLocal_Flag = True
									e.SuppressKeyPress = True
									Exit For
								End If
							Next
							If BlnLocal_Flag = False Then
								If Cls_FirstBeforeCtrl IsNot Nothing Then
									Cls_FirstBeforeCtrl.Select()
									e.SuppressKeyPress = True
								End If
							End If
						End If
					Case Keys.Enter, Keys.Down
						Dim IntLocal_Index As Integer = Cls_CtrlList.IndexOf(sender)
						If IntLocal_Index <> -1 Then
							If Cls_EntryItems.Length - 1 = IntLocal_Index Then
								If Cls_LastNextCtrl IsNot Nothing Then
									Cls_LastNextCtrl.Select()
									e.SuppressKeyPress = True
								End If
								Exit Select
							End If

							Dim BlnLocal_Flag As Boolean = False
							Dim IntLocal_Next As Integer = 1
							' AfterMoveCount1 is used only when it is above 1; a value of 0 or
							' less falls back to a step of 1. No Event_GetAfterMoveCount is raised
							' here, and AfterMoveCount2 is not read.
							If Cls_EntryItems(IntLocal_Index).AfterMoveCount1 > 1 Then IntLocal_Next = Cls_EntryItems(IntLocal_Index).AfterMoveCount1
							For i2 As Integer = IntLocal_Index + IntLocal_Next To Cls_CtrlList.Count - 1
								If CtrlSelect(Cls_EntryItems(i2)) = True Then
									BlnLocal_Flag = True
									e.SuppressKeyPress = True
									Exit For
								End If
							Next
							If BlnLocal_Flag = False Then
								If Cls_LastNextCtrl IsNot Nothing Then
									Cls_LastNextCtrl.Select()
									e.SuppressKeyPress = True
								End If
							End If
						End If
					Case Keys.Home, Keys.End
						If e.Control = True Then
							Dim IntLocal_Index As Integer = Cls_CtrlList.IndexOf(sender)
							If IntLocal_Index <> -1 AndAlso Cls_EntryItems(IntLocal_Index).SkipGroupNo <> -1 Then
								Dim IntLocal_SelectIndex As Integer = -1
								Dim IntLocal_GroupNo As Integer = Cls_EntryItems(IntLocal_Index).SkipGroupNo
								If IntLocal_GroupNo <> -1 Then
									Dim IntLocal_SIndex As Integer = Cls_EntryItems(IntLocal_Index).SIndexNo
									Dim IntLocal_StartIndex As Integer = 0
									Dim IntLocal_EndIndex As Integer = 0
									Dim IntLocal As Integer = 1
									Select Case e.KeyCode
										Case Keys.Home
											IntLocal_EndIndex = 0
											IntLocal_StartIndex = IntLocal_SIndex
											IntLocal = -1
										Case Keys.End
											IntLocal_StartIndex = IntLocal_SIndex + 1
											IntLocal_EndIndex = Cls_CtrlList.Count - 1
									End Select
									For i3 As Integer = IntLocal_StartIndex To IntLocal_EndIndex Step IntLocal
										With CType(Cls_CtrlSkipList.Item(i3), NSD_CM_ItemInfo)
											If .SkipGroupNo <> IntLocal_GroupNo Then
												Exit For
											End If
											If .Ctrl.Enabled = True Then
												IntLocal_SelectIndex = i3
											End If
										End With
									Next
									If IntLocal_SelectIndex <> -1 Then
										Cls_CtrlSkipList.Item(IntLocal_SelectIndex).Ctrl.Select()
										e.SuppressKeyPress = False
									End If
								End If
							End If
						End If
				End Select
			Catch ex As Exception

			End Try
		End Sub
		''' <summary>
		''' Focuses the entry's control and returns True, or returns False so the caller keeps
		''' scanning. The entry needs Move True and an enabled control, and a read-only TextBox is
		''' refused while BlnCls_ReadOnlyMoveSkip is True. For a hidden control with a tab page,
		''' that page is made current first, and the control is taken only if it is then visible.
		''' The page switch stays even when the control is refused.
		''' </summary>
		Private Function CtrlSelect(ByRef CtrlRef_CInfo As NSD_CM_ItemInfo) As Boolean
			Dim BlnFncRtn As Boolean = False
			Try
				With CtrlRef_CInfo
					If .Move = True AndAlso .Ctrl.Enabled = True Then
						If BlnCls_ReadOnlyMoveSkip = True AndAlso TypeOf .Ctrl Is TextBox AndAlso CType(.Ctrl, TextBox).ReadOnly = True Then
							Exit Try
						End If
						Dim BlnLocal_Flag As Boolean = False
						If .Ctrl.Visible = False Then
							If .CtrlTabPage IsNot Nothing Then
								' Expects the page's parent to be a TabControl. Any other parent
								' throws; the exception is caught and False is returned.
								CType(.CtrlTabPage.Parent, TabControl).SelectedTab = .CtrlTabPage
								If .Ctrl.Visible = True Then
									BlnLocal_Flag = True
								End If
							End If
						Else
							BlnLocal_Flag = True
						End If
						If BlnLocal_Flag = True Then
							BlnFncRtn = True
							.Ctrl.Select()
						End If
					End If
				End With
			Catch ex As Exception

			End Try
			Return BlnFncRtn
		End Function
		''' <summary>
		''' AddHandlerCount works as a 0/1 flag, so each control gets at most one KeyDown handler
		''' from this object. A handler is attached only at 0 and detached only at 1. The handler
		''' method is chosen by CtrlStyle.
		''' </summary>
		Private Sub SetEvents(ByVal IntVal_Index As Integer, ByVal BlnVal_Set As Boolean)
			Dim BlnLocal_True As Boolean = True
			Try
				If BlnVal_Set = False Then
					If Cls_EntryItems(IntVal_Index).AddHandlerCount = 1 Then
						Select Case Cls_EntryItems(IntVal_Index).CtrlStyle
							Case NSD_CM_Ctrl_Style.Style_TextBox
								RemoveHandler Cls_EntryItems(IntVal_Index).Ctrl.KeyDown, AddressOf TextBox_KeyDown
							Case NSD_CM_Ctrl_Style.Style_ComboBox
								RemoveHandler Cls_EntryItems(IntVal_Index).Ctrl.KeyDown, AddressOf ComboBox_KeyDown
							Case NSD_CM_Ctrl_Style.Style_CheckBox
								RemoveHandler Cls_EntryItems(IntVal_Index).Ctrl.KeyDown, AddressOf CheckBox_KeyDown
						End Select
						Cls_EntryItems(IntVal_Index).AddHandlerCount = 0
					End If
					Exit Sub
				End If
				If BlnVal_Set = BlnLocal_True Then
					If Cls_EntryItems(IntVal_Index).AddHandlerCount = 0 Then
						Select Case Cls_EntryItems(IntVal_Index).CtrlStyle
							Case NSD_CM_Ctrl_Style.Style_TextBox
								AddHandler Cls_EntryItems(IntVal_Index).Ctrl.KeyDown, AddressOf TextBox_KeyDown
							Case NSD_CM_Ctrl_Style.Style_ComboBox
								AddHandler Cls_EntryItems(IntVal_Index).Ctrl.KeyDown, AddressOf ComboBox_KeyDown
							Case NSD_CM_Ctrl_Style.Style_CheckBox
								AddHandler Cls_EntryItems(IntVal_Index).Ctrl.KeyDown, AddressOf CheckBox_KeyDown
						End Select
						Cls_EntryItems(IntVal_Index).AddHandlerCount = Cls_EntryItems(IntVal_Index).AddHandlerCount + 1
					End If
					Exit Sub
				End If
			Catch ex As Exception

			End Try
		End Sub
		''' <summary>
		''' Maps Shift+Enter to Up and returns every other key unchanged. Only the check box handler
		''' uses it.
		''' </summary>
		Private Function GetKeyCode(ByVal e As KeyEventArgs) As Keys
			Dim KeysFncRtnCode As Keys = e.KeyCode
			Try
				Select Case KeysFncRtnCode
					Case Keys.Enter
						If e.Shift = True Then
							KeysFncRtnCode = Keys.Up
						End If
				End Select
			Catch ex As Exception

			End Try
			Return KeysFncRtnCode
		End Function
	End Class
	''' <summary>
	''' Per-control settings read by the move handlers. The entry's position in Cls_EntryItems, not
	''' IndexNo, sets its place in the focus order.
	''' </summary>
	Public Class NSD_CM_ItemInfo
		'インデックスNo
		Dim IntCls_IndexNo As Integer
		'移動
		Dim BlnCls_Move As Boolean
		'移動するコントロール
		Dim Cls_Ctrl As Control = Nothing
		'コントロールタイプ
		Dim IntCls_CtrlStyle As NSD_CM_Ctrl_Style = NSD_CM_Ctrl_Style.Style_TextBox
		'コントロールが配置されているコントロールページ
		Dim Cls_TabPage As TabPage = Nothing
		'移動カウントBefor
		Dim IntCls_BeforeMoveCount As Integer = 1
		'移動カウントAfter
		Dim IntCls_AfterMoveCount1 As Integer = 1
		''' <summary>
		''' AfterMoveCount1 applies when the text box holds text and AfterMoveCount2 when it is
		''' empty. The check box handler reads only AfterMoveCount1.
		''' </summary>
		Dim IntCls_AfterMoveCount2 As Integer = 1

		Dim BlnCls_Enabled As Boolean = True
		''' <summary>
		''' Changed only by SetEvents: 1 while a KeyDown handler is attached, 0 otherwise.
		''' </summary>
		Dim IntCls_AddHandlerCount As Integer = 0
		'コントロールの移動スキップグループ、Skipの際に使用します。
		Dim IntCls_SkipGroupNo As Integer = -1
		'移動スキップグループ内のインデックスをSkipList配列番号と紐づけたもの
		Dim IntCls_SIndexNo As Integer

		Dim ObjCls_NSDControl As Object = Nothing

		Public Sub New(ByRef CtrlRef As Control, ByVal IntVal_Style As NSD_CM_Ctrl_Style, ByVal IntVal_IndexNo As Integer, ByVal BlnVal_Move As Boolean, ByRef ClsRef_TabPage As TabPage)
			Try
				IntCls_IndexNo = IntVal_IndexNo
				Cls_Ctrl = CtrlRef
				IntCls_CtrlStyle = IntVal_Style
				BlnCls_Move = BlnVal_Move
				Cls_TabPage = ClsRef_TabPage
			Catch ex As Exception

			End Try
		End Sub
		''' <summary>
		''' Same as the shorter constructor, but it also sets all three move counts.
		''' </summary>
		Public Sub New(ByRef CtrlRef As Control, ByVal IntVal_Style As NSD_CM_Ctrl_Style, ByVal IntVal_IndexNo As Integer, ByVal BlnVal_Move As Boolean, ByRef ClsRef_TabPage As TabPage _
					   , ByVal IntVal_BeforeMoveCount As Integer, ByVal IntVal_AfterMoveCount1 As Integer, ByVal IntVal_AfterMoveCount2 As Integer)
			Try
				IntCls_IndexNo = IntVal_IndexNo
				Cls_Ctrl = CtrlRef
				IntCls_CtrlStyle = IntVal_Style
				BlnCls_Move = BlnVal_Move
				Cls_TabPage = ClsRef_TabPage
				IntCls_BeforeMoveCount = IntVal_BeforeMoveCount
				IntCls_AfterMoveCount1 = IntVal_AfterMoveCount1
				IntCls_AfterMoveCount2 = IntVal_AfterMoveCount2
			Catch ex As Exception

			End Try
		End Sub
		Property IndexNo() As Integer
			Get
				IndexNo = IntCls_IndexNo
			End Get
			Set(ByVal Value As Integer)
				IntCls_IndexNo = Value
			End Set
		End Property
		Property SIndexNo() As Integer
			Get
				SIndexNo = IntCls_SIndexNo
			End Get
			Set(ByVal Value As Integer)
				IntCls_SIndexNo = Value
			End Set
		End Property
		Property Move() As Boolean
			Get
				Move = BlnCls_Move
			End Get
			Set(ByVal Value As Boolean)
				BlnCls_Move = Value
			End Set
		End Property
		Property Ctrl() As Control
			Get
				Ctrl = Cls_Ctrl
			End Get
			Set(ByVal Value As Control)
				Cls_Ctrl = Value
			End Set
		End Property
		Property CtrlStyle() As NSD_CM_Ctrl_Style
			Get
				CtrlStyle = IntCls_CtrlStyle
			End Get
			Set(ByVal Value As NSD_CM_Ctrl_Style)
				IntCls_CtrlStyle = Value
			End Set
		End Property

		Property CtrlTabPage() As TabPage
			Get
				CtrlTabPage = Cls_TabPage
			End Get
			Set(ByVal Value As TabPage)
				Cls_TabPage = Value
			End Set
		End Property
		Property BeforeMoveCount() As Integer
			Get
				BeforeMoveCount = IntCls_BeforeMoveCount
			End Get
			Set(ByVal Value As Integer)
				IntCls_BeforeMoveCount = Value
			End Set
		End Property
		Property AfterMoveCount1() As Integer
			Get
				AfterMoveCount1 = IntCls_AfterMoveCount1
			End Get
			Set(ByVal Value As Integer)
				IntCls_AfterMoveCount1 = Value
			End Set
		End Property
		Property AfterMoveCount2() As Integer
			Get
				AfterMoveCount2 = IntCls_AfterMoveCount2
			End Get
			Set(ByVal Value As Integer)
				IntCls_AfterMoveCount2 = Value
			End Set
		End Property
		Property Enabled() As Boolean
			Get
				Enabled = BlnCls_Enabled
			End Get
			Set(ByVal value As Boolean)
				BlnCls_Enabled = value
			End Set
		End Property
		Property AddHandlerCount() As Integer
			Get
				AddHandlerCount = IntCls_AddHandlerCount
			End Get
			Set(ByVal value As Integer)
				IntCls_AddHandlerCount = value
			End Set
		End Property
		Public Property SkipGroupNo() As Integer
			Get
				Return IntCls_SkipGroupNo
			End Get
			Set(ByVal value As Integer)
				IntCls_SkipGroupNo = value
			End Set
		End Property
		Public Property NSDControl() As Object
			Get
				Return ObjCls_NSDControl
			End Get
			Set(ByVal value As Object)
				ObjCls_NSDControl = value
			End Set
		End Property
	End Class
	''' <summary>
	''' XmlSerializer writes this as a CMMIL element, with each array item as an Items element.
	''' FileName is kept out of the XML.
	''' </summary>
	<XmlRoot(ElementName:="CMMIL")>
	Public Class NSD_CM_MoveInfo_List
		<XmlElement(ElementName:="Items", Order:=0)>
		Public List() As NSD_CM_MoveInfo = Nothing
		<XmlIgnore()>
		Public FileName As String = Nothing
	End Class
	''' <summary>
	''' One stored move setting, serialized under the short element names N000 to N003 in that
	''' order. Existing XML is matched by these names, so changing them stops it from loading into
	''' these fields.
	''' </summary>
	<XmlRoot(ElementName:="CMMI")>
	Public Class NSD_CM_MoveInfo : Implements ICloneable
		<XmlElement(ElementName:="N000", Order:=0)>
		Public IntCls_MoveStateNo As Integer = 0
		<XmlElement(ElementName:="N001", Order:=1)>
		Public IntCls_IndexNo As Integer = 0
		<XmlElement(ElementName:="N002", Order:=2)>
		Public BlnCls_Move As Boolean = False
		<XmlElement(ElementName:="N003", Order:=3)>
		Public IntCls_AfterMoveCount As Integer = 1


		''' <summary>
		''' MemberwiseClone gives an independent copy, since every field is a value type.
		''' </summary>
		Public Function Clone() As NSD_CM_MoveInfo
			Return CType(Me.MemberwiseClone, NSD_CM_MoveInfo)
		End Function

		''' <summary>
		''' Implements ICloneable explicitly so that the public Clone can return the typed object.
		''' </summary>
		Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
			Return Me.Clone
		End Function
	End Class

	''' <summary>
	''' Decides which KeyDown handler SetEvents attaches to the control.
	''' </summary>
	Public Enum NSD_CM_Ctrl_Style
		Style_TextBox = 0
		Style_ComboBox = 1
		Style_CheckBox = 2
	End Enum
	''' <summary>
	''' Passed to Event_GetAfterMoveCount with the text box's key event and its entry, so a handler
	''' can choose the step from either.
	''' </summary>
	Public Class NSDControlMoveEventArgs
		Public Cls_Item As NSD_CM_ItemInfo
		Public Keys As KeyEventArgs
	End Class
End Class

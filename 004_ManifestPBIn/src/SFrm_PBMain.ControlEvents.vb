' Handles keyboard, focus and value-change events for a record-entry form's search boxes, input
' text boxes, check boxes, the Cmb_UseKind combo box and buttons. Search boxes step focus between
' visible entries; moving past the last visible one runs GetSearchDataList, reads the matching
' record with Read_DataFile and passes it to SetCtrlToDataBuffer. Focus events recolour the
' NSDGroupBox borders linked to a control, and leaving a box whose text differs from its
' SetInputCheckObject baseline enables the write button through SetEnabled_WriteButton. Check box
' changes evaluate configured conditions and push values into other controls through
' ChangeCtrlConditions, which reuses TextBox_LostFocus_Sub. The number-input box is normalised by
' SetNewNoInputText and, before writing, SetWriteInputText asks for an unused code through a
' dialog loop.
Imports NSD_DenpyoDataInfo.CstNSD_DenpyoDataInfo
Imports NSD_PB_SystemTable.CstNSD_PBSystemFieldName


Partial Public Class SFrm_PBMain
    Inherits System.Windows.Forms.Form

#Region "宣言"

#End Region

#Region "検索関連"
    ''' <summary>
    ''' テキストボックスキー押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Txt_SearchTextBox_KeyDown(sender As Object, e As KeyEventArgs)
        ' Every method in this file ends in an empty Catch, so any exception here simply stops key
        ' handling without a message.
        Try

            ' Only PageUp, PageDown, Up, Return and Down are acted on; other keys keep the text
            ' box's default behaviour.
            Select Case e.KeyCode
                ' PageUp moves Cmb_SearchKeyName to the previous search key; the check against
                ' index 0 keeps it from stepping before the first entry.
                Case Keys.PageUp
                    '前へ
                    If Cmb_SearchKeyName.SelectedIndex = 0 Then
                        Exit Sub
                    End If

                    Cmb_SearchKeyName.SelectedIndex -= 1
                    Exit Sub

                ' PageDown stops at the last item: with 3 items, index 2 >= 3 - 1 exits without
                ' changing the selection.
                Case Keys.PageDown
                    '次へ
                    If Cmb_SearchKeyName.SelectedIndex >= Cmb_SearchKeyName.Items.Count - 1 Then
                        Exit Sub
                    End If

                    Cmb_SearchKeyName.SelectedIndex += 1
                    Exit Sub

                Case Keys.Up
                    '上移動
                    Dim InT As Integer = -1
                    ' Finds the sender's position in Cls_SearchTextBox by reference. If it is not
                    ' found, InT stays -1, the backward loop below runs from -2 down to 0 and
                    ' never executes, so focus does not move.
                    For IntNC As Integer = 0 To Cls_SearchTextBox.Length - 1
                        If Cls_SearchTextBox(IntNC).SetTextBox Is sender Then
                            InT = IntNC
                            Exit For
                        End If
                    Next
                    ' The first search box has nothing above it.
                    If InT = 0 Then
                        Exit Sub
                    End If
                    Dim IntT2 As Integer = -1
                    ' Walks backward to the nearest visible box, skipping hidden ones: from index
                    ' 3 with box 2 hidden, focus goes to box 1.
                    For i As Integer = InT - 1 To 0 Step -1
                        If Cls_SearchTextBox(i).SetTextBox.Visible = True Then
                            IntT2 = i
                            Exit For
                        End If
                    Next
                    If IntT2 <> -1 Then
                        Cls_SearchTextBox(IntT2).SetTextBox.Focus()
                    End If
                    Exit Sub
                ' Return and Down share the same forward path; only this path can start a search.
                Case Keys.Return, Keys.Down
                    Dim InT As Integer = -1
                    For IntNC As Integer = 0 To Cls_SearchTextBox.Length - 1
                        If Cls_SearchTextBox(IntNC).SetTextBox Is sender Then
                            InT = IntNC
                            Exit For
                        End If
                    Next
                    Dim IntT2 As Integer = -1
                    ' Looks for the next visible box after the sender; if the sender was not found
                    ' InT is -1, so the scan starts at index 0.
                    For IntNC As Integer = InT + 1 To Cls_SearchTextBox.Length - 1
                        If Cls_SearchTextBox(IntNC).SetTextBox.Visible = True Then
                            IntT2 = IntNC
                            Exit For
                        End If
                    Next
                    ' No visible box follows, so the last search field has been passed and the
                    ' search runs.
                    If IntT2 = -1 Then
                        'つぎのin_ComboBox=-1の場合    Search Start
                        Dim Bln As Boolean
                        Bln = False
                        Dim LngT As Long
                        ' GetSearchDataList yields a record ID; 0 means nothing matched, and the
                        ' form is cleared instead of loaded.
                        LngT = Me.GetSearchDataList()
                        If LngT <> 0 Then
                            Bln = True
                        End If
                        If Bln = True Then
                            Dim ObjT As Object
                            ObjT = Nothing
                            ' The record is handed to SetCtrlToDataBuffer only when Read_DataFile
                            ' returns True; on failure the form is left as it is and focus still
                            ' moves below.
                            If ClsPub_DataFile.Read_DataFile(ObjT, Int32Cls_ChangeCount, Cls_FileInfo.FileNo, LngT, Nothing) = True Then
                                SetCtrlToDataBuffer(NSDClass.NSD_PG_SetCtrlBuffStyle.Sys_CtrlToBuffer, ObjT)

                                Dim strT() As Object = Nothing

                                ' Pulls the values of the current search info's key fields out of
                                ' the record; each is written to the search box with the same
                                ' index, so there must be at least as many search boxes as key
                                ' fields.
                                ClsPub_DataFile.GetSearchKeyDataValue(ObjT, Me.Cls_FileInfo.SearchInfo(Me.IntCls_SearchInfoNo).FieldNames, strT)
                                For i1 As Integer = 0 To strT.Length - 1
                                    Cls_SearchTextBox(i1).SetTextBox.Text = CStr(strT(i1))
                                Next

                                ' A nonzero IntCls64_ReadDataID marks the form as showing an
                                ' existing record; SetWriteInputText returns True at once when
                                ' this is set.
                                Me.IntCls64_ReadDataID = LngT
                                Me.SetLbl_EditKind()
                            End If
                        Else
                            ' ClearData(True) runs when the search found nothing.
                            Me.ClearData(True)
                        End If
                        ' After a search, hit or miss, focus goes to the first data text box.
                        Me.Cls_CtrlInfo.Cls_TextBox(0).SetTextBox.Focus()
                    Else
                        Cls_SearchTextBox(IntT2).SetTextBox.Focus()
                    End If
            End Select

        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "テキストボックス・マスクテキストボックス"
    ''' <summary>
    ''' テキストボックスフォーカス通過時(Enter)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The border highlight always happens; the text capture below applies only to the
            ' number-input box.
            Call TextBox_BorderColor(CType(sender, NSDTextBox), True)

            ' Records the number-input box's text on entry; SetNewNoInputText compares against it
            ' to decide whether the code changed.
            If (Cls_CtrlInfo.Cls_TextBox(IntCls_TextIndex_NoInput).SetTextBox.Equals(sender) = True) Then
                StrCls_NoInputTextBoxGotFocusText = Cls_CtrlInfo.Cls_TextBox(IntCls_TextIndex_NoInput).SetTextBox.Text
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' テキストキーダウン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try
            ' Only the text box registered as the last input box reacts; for all others this
            ' handler does nothing.
            If (Cls_LastInputTextBox Is Nothing) Then
                Exit Sub
            End If

            If (Cls_LastInputTextBox.Equals(sender) = False) Then
                Exit Sub
            End If

            Select Case e.KeyCode
                Case Keys.Return
                    ' Shift+Return is left alone, so plain Return alone triggers the write.
                    If (e.Shift = True) Then
                        Exit Sub
                    End If

                    ' Return in the last box writes the record only when Bln_LastDataInputWrite is
                    ' set in the system settings.
                    If (ClsPub_PgInfo.Cls_SystemInfo.Bln_LastDataInputWrite = True) Then
                        Call WriteData()
                        Exit Sub
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' テキストボックスプレビューキーダウン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextPreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs)
        Try
            ' PageUp and PageDown are caught first, so if the configured delete key equals either,
            ' the delete branch never runs.
            Select Case e.KeyCode
                Case Keys.PageUp
                    Exit Sub
                Case Keys.PageDown
                    Exit Sub
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_Delete
                    Dim ClsT_TextBox As NSDTextBox
                    ClsT_TextBox = CType(sender, NSDTextBox)
                    With ClsT_TextBox
                        ' Only boxes using the zip-code-to-address style are cleared by the delete
                        ' key.
                        If (.OtherTextChangeStyle <> NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_ZipCodeToAddress) Then
                            Exit Sub
                        End If

                        ' Clears the zip box itself, then clears the boxes that were filled from
                        ' it.
                        ClsT_TextBox.SetTextBox.Text = ""

                        Dim ClsT_Data As NSD_PG_Text_MaintenanceInfo
                        ClsT_Data = DirectCast(ClsT_TextBox.SetObject, NSD_PG_Text_MaintenanceInfo)
                        ' Scans the sibling controls in the maintenance info for the text box
                        ' whose SetOtherTextBox points at this zip box; only the first match is
                        ' processed.
                        For i As Integer = 0 To ClsT_Data.Cls_CtrlList.Count - 1
                            If (TypeOf (ClsT_Data.Cls_CtrlList.Item(i)) Is NSDTextBox) = False Then
                                Continue For
                            End If
                            Dim ClsT_CMInfo2 As NSDTextBox
                            ClsT_CMInfo2 = CType(ClsT_Data.Cls_CtrlList.Item(i), NSDTextBox)
                            If (ClsT_CMInfo2.SetOtherTextBox Is ClsT_TextBox.SetTextBox) = False Then
                                Continue For
                            End If
                            '変更コントロールのテキストボックスをクリア
                            If (ClsT_CMInfo2.ChangeGetTextBox Is Nothing) Then
                                Exit For
                            End If
                            ' Every text box in that match's ChangeGetTextBox list is emptied;
                            ' when the list is Nothing the scan simply ends.
                            For i2 As Integer = 0 To ClsT_CMInfo2.ChangeGetTextBox.Count - 1
                                Dim ClsT_TextBox2 As NSDTextBox
                                ClsT_TextBox2 = CType(ClsT_CMInfo2.ChangeGetTextBox.Item(i2), NSDTextBox)
                                ClsT_TextBox2.SetTextBox.Text = ""
                            Next
                            Exit For
                        Next
                    End With

            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' テキストボックスキーダウン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBox_PreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs)
        Try

            ' KeyData includes modifier keys, so the configured key must match exactly, unlike the
            ' KeyCode checks elsewhere in this file.
            If (e.KeyData = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_ShowWritePg) Then
                '履歴一覧
                With DirectCast(sender, NSDTextBox)
                    '他フォーム起動情報あり
                    If (Not (.SetOtherFormObject Is Nothing)) Then
                        ' Acts as a click on the linked form-launch button by calling
                        ' FromShow_Button_Click directly with Nothing as the event args.
                        If (DirectCast(.SetOtherFormObject, NSD_PG_CtrlInfo.NSD_PG_OtherFormRunInfo).Cls_Button Is Nothing) = False Then
                            Me.FromShow_Button_Click(DirectCast(.SetOtherFormObject, NSD_PG_CtrlInfo.NSD_PG_OtherFormRunInfo).Cls_Button, Nothing)
                        End If
                    End If
                End With
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' テキストボックスフォーカスロスト
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            ' While the form is closing, lost-focus work (write-button enabling and border
            ' repaint) is skipped.
            If (BlnCls_Form1_FormClosing = True) Then
                Exit Sub
            End If

            Call TextBox_LostFocus_Sub(sender)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' テキストボックスフォーカスロスト
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub TextBox_LostFocus_Sub(ByVal sender As Object)
        Try
            Dim ClsT_TextBox As TextBox
            ' The sender must be an NSDTextBox; any other type makes the cast throw and the
            ' exception is swallowed.
            ClsT_TextBox = CType(sender, NSDTextBox).SetTextBox

            Dim StrT_CmpText As String
            StrT_CmpText = Nothing

            ' SetInputCheckObject holds the baseline value; when it is Nothing, StrT_CmpText stays
            ' Nothing.
            If (Not (CType(sender, NSDTextBox).SetInputCheckObject Is Nothing)) Then
                StrT_CmpText = CType(sender, NSDTextBox).SetInputCheckObject.ToString
            End If

            '文字列比較
            If (StrT_CmpText <> ClsT_TextBox.Text) Then
                Call SetEnabled_WriteButton(True)
            End If

            Call TextBox_BorderColor(CType(sender, NSDTextBox), False)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' テキストボックス枠色変更
    ''' </summary>
    ''' <param name="ClsRef_TextBox"></param>
    ''' <remarks></remarks>
    Private Sub TextBox_BorderColor(ByRef ClsRef_TextBox As NSDTextBox, ByVal BlnVal_GotFocus As Boolean, Optional ByVal ByVal_MeRefresh As Boolean = False)
        Try
            With ClsRef_TextBox
                ' Only NSDGroupBox entries in LabelCtrlList are recoloured; other label controls
                ' are skipped.
                If (.LabelCtrlList Is Nothing) = False Then
                    For i As Integer = 0 To .LabelCtrlList.Count - 1
                        If (TypeOf (.LabelCtrlList.Item(i)) Is NSDGroupBox.NSDGroupBox) = True Then
                            Dim ClsT_Group As NSDGroupBox.NSDGroupBox
                            ClsT_Group = DirectCast(.LabelCtrlList.Item(i), NSDGroupBox.NSDGroupBox)
                            If (BlnVal_GotFocus = True) Then
                                ClsT_Group.BorderColor = ClsRef_TextBox.GotFocus_LabelColor
                            Else
                                ' The unfocused border colour is fixed to White rather than taken
                                ' from the settings.
                                ClsT_Group.BorderColor = Color.White
                            End If

                            ' The optional full-form Refresh is requested only by the button
                            ' handlers and runs once per group box.
                            If (ByVal_MeRefresh = True) Then
                                Me.Refresh()
                            End If
                            ' Update repaints the group box at once instead of waiting for the
                            ' next paint cycle.
                            ClsT_Group.Update()
                            ClsT_Group = Nothing
                        End If
                    Next i
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "コードテキストボックス作成"
    ''' <summary>
    ''' 集計番号を利用して初期入力の番号を検索して設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetNewNoInputText()
        ' Normalises the number-input code: trims it, auto-numbers an empty one, zero-pads it, and
        ' loads the record when that code already exists.
        Try
            If (Me.Cls_CtrlInfo Is Nothing) Then
                Exit Sub
            End If
            If (Me.Cls_CtrlInfo.Cls_TextBox(Me.IntCls_TextIndex_NoInput) Is Nothing) Then
                Exit Sub
            End If
            If (Me.Cls_CtrlInfo.Cls_TextBox(Me.IntCls_TextIndex_NoInput).SetTextBox Is Nothing) Then
                Exit Sub
            End If

            Dim IntT_Count As Integer
            Dim StrT_CodeNo As String
            Dim BlnT_Empty As Boolean

            IntT_Count = 0
            '集計項目テキストボックス インデックス=番号入力のとき
            StrT_CodeNo = Me.Cls_CtrlInfo.Cls_TextBox(Me.IntCls_TextIndex_NoInput).SetTextBox.Text
            BlnT_Empty = False
            ' Trim is applied only to a non-empty value, so a Nothing text stays Nothing.
            If (String.IsNullOrEmpty(StrT_CodeNo) = False) Then
                StrT_CodeNo = StrT_CodeNo.Trim()
            End If
            If (String.IsNullOrEmpty(StrT_CodeNo) = True) Then
                BlnT_Empty = True
            End If

            ' Auto-numbering applies only to an empty code with Bln_SetAutoNo on: Fix drops the
            ' fraction, so a last number of 41 or 41.7 both give "42".
            If (String.IsNullOrEmpty(StrT_CodeNo) = True) AndAlso (ClsPub_PgInfo.Cls_SystemInfo.Bln_SetAutoNo = True) Then
                StrT_CodeNo = (Fix(GetLastNo()) + 1).ToString()
            End If

            If (String.IsNullOrEmpty(StrT_CodeNo) = False) Then
                'マスタのコード桁数が指定されていてかつ、現在の入力コード桁数が指定よりも短い場合
                If (ClsPub_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo(Me.IntCls_MainTableNo) = True) AndAlso (ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(Me.IntCls_MainTableNo) > StrT_CodeNo.Length) Then
                    '指定桁数まで「0」をパディングする
                    StrT_CodeNo = StrT_CodeNo.PadLeft(ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(Me.IntCls_MainTableNo), "0"c)
                End If

                'ｺｰﾄﾞに変更があった場合
                If ((Me.Cls_CtrlInfo.Cls_TextBox(Me.IntCls_TextIndex_NoInput).SetTextBox.Text <> StrT_CodeNo) OrElse (Me.StrCls_NoInputTextBoxGotFocusText <> StrT_CodeNo)) Then
                    '存在チェック
                    If (Me.GetSearchOneDataNo(StrT_CodeNo) = True) Then
                        '番号の初期入力が空であり存在すれば、入力テキストを空にする
                        If (BlnT_Empty = True) Then
                            Me.Cls_CtrlInfo.Cls_TextBox(Me.IntCls_TextIndex_NoInput).SetTextBox.Text = ""
                            Exit Sub
                        End If

                        '存在した場合
                        Dim ObjT As Object
                        ObjT = Nothing

                        ' Loads the existing record into the form and marks it as read, the same
                        ' way the search path does.
                        If ClsPub_DataFile.Read_DataFile(ObjT, Int32Cls_ChangeCount, Cls_FileInfo.FileNo, Cls_SearchKey.Int64_RecodeNo, Nothing) = True Then
                            SetCtrlToDataBuffer(NSDClass.NSD_PG_SetCtrlBuffStyle.Sys_CtrlToBuffer, ObjT)
                            Me.IntCls64_ReadDataID = Cls_SearchKey.Int64_RecodeNo
                            Me.SetLbl_EditKind()
                        Else
                            'データ読込に失敗しました
                            Call NSDMsgBox("データの読込に失敗しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                        End If
                    Else
                        ' An unused code is written back in its normalised form, such as the
                        ' padded or auto-numbered value.
                        Me.Cls_CtrlInfo.Cls_TextBox(Me.IntCls_TextIndex_NoInput).SetTextBox.Text = StrT_CodeNo
                    End If
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' コードインプット表示
    ''' </summary>
    ''' <remarks></remarks>
    Public Function SetWriteInputText() As Boolean
        ' Returns True when writing may proceed: a record is already loaded, the typed code is
        ' unused, or the dialog yields an unused code. A cancelled dialog or a failed guard
        ' returns False.
        Dim RetBln As Boolean = False
        ' The value 2 is passed to the dialog as its TableNo.
        Dim IntT_Count As Integer = 2
        Dim StrT_CodeNo As String
        Dim BlnT_Empty As Boolean
        Dim BlnT_Complete As Boolean

        Try
            ' An existing record keeps its code, so no new code is needed.
            If (Me.IntCls64_ReadDataID <> 0) Then
                RetBln = True
                Return RetBln
            End If

            If (Me.Cls_CtrlInfo Is Nothing) Then
                Exit Function
            End If
            If (Me.Cls_CtrlInfo.Cls_TextBox(Me.IntCls_TextIndex_NoInput) Is Nothing) Then
                Exit Function
            End If
            If (Me.Cls_CtrlInfo.Cls_TextBox(Me.IntCls_TextIndex_NoInput).SetTextBox Is Nothing) Then
                Exit Function
            End If

            '集計項目テキストボックス インデックス=番号入力のとき
            StrT_CodeNo = Me.Cls_CtrlInfo.Cls_TextBox(Me.IntCls_TextIndex_NoInput).SetTextBox.Text
            BlnT_Empty = False
            If (String.IsNullOrEmpty(StrT_CodeNo) = False) Then
                StrT_CodeNo = StrT_CodeNo.Trim()
            End If
            If (String.IsNullOrEmpty(StrT_CodeNo) = True) Then
                BlnT_Empty = True
            End If

            ' A non-empty code that GetSearchOneDataNo does not find is accepted without showing
            ' the dialog.
            If (BlnT_Empty = False) Then
                '存在チェック
                If (Me.GetSearchOneDataNo(StrT_CodeNo) = False) Then
                    RetBln = True
                End If
            End If

            ' An empty or already-used code leads to the dialog loop.
            If (RetBln = False) Then
                BlnT_Complete = False
                Do
                    '入力画面を表示
                    Using BlnT_DialogShow As New Dialog_InputCode()
                        With BlnT_DialogShow
                            .TitleName = Me.Cls_FileInfo.CountSpecifyFieldDispName
                            .TableNo = IntT_Count
                            .FileInfo = Me.Cls_FileInfo
                            .CodeNo = StrT_CodeNo
                            ' After OK, an empty or still-used code leaves BlnT_Complete False, so
                            ' the dialog opens again with that value prefilled.
                            If (.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
                                StrT_CodeNo = .CodeNo
                                '番号
                                BlnT_Empty = False
                                If (String.IsNullOrEmpty(StrT_CodeNo) = False) Then
                                    StrT_CodeNo = StrT_CodeNo.Trim()
                                End If
                                If (String.IsNullOrEmpty(StrT_CodeNo) = True) Then
                                    BlnT_Empty = True
                                End If

                                '空文字でない場合
                                If (BlnT_Empty = False) Then
                                    '存在チェック
                                    If (Me.GetSearchOneDataNo(StrT_CodeNo) = False) Then
                                        ' Only an unused code is copied into the number-input box,
                                        ' and it ends the loop with True.
                                        Me.Cls_CtrlInfo.Cls_TextBox(Me.IntCls_TextIndex_NoInput).SetTextBox.Text = StrT_CodeNo

                                        BlnT_Complete = True
                                        RetBln = True
                                    End If
                                End If
                            Else
                                ' Any result other than OK ends the loop with RetBln still False.
                                BlnT_Complete = True
                            End If
                        End With
                    End Using
                Loop Until (BlnT_Complete = True)
            End If
        Catch ex As Exception
        End Try
        ' An exception also ends here, returning whatever RetBln held at that point.
        Return RetBln
    End Function
#End Region

#Region "チェックボックス"
    Private Sub CheckBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Uses the check box's own border routine, which has no form-refresh option.
            Call CheckBoxChange_BorderColor(CType(sender, NSDCheckBox), True)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' チェックボックス値変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Delegates to the Sub so the same logic could run without event arguments.
            Call CheckBox_CheckedChanged_Sub(sender)

            Exit Sub
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' チェックボックス値変更
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CheckBox_CheckedChanged_Sub(ByVal sender As Object)
        Try
            Dim ClsT_CheckBox As NSDCheckBox
            ClsT_CheckBox = CType(sender, NSDCheckBox)

            ' Check boxes without maintenance info have no conditions, so nothing happens.
            If (ClsT_CheckBox.SetObject Is Nothing) = False Then
                Dim ClsT_DInfo As NSD_PG_Text_MaintenanceInfo
                ClsT_DInfo = CType(ClsT_CheckBox.SetObject, NSD_PG_Text_MaintenanceInfo)

                Dim ClsT_CalcInfo As NSDClass.NSD_CalcInfo
                Dim Item As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item
                Dim i As Integer

                Dim Conditions As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item_Conditions
                Dim Data() As String
                Dim j As Integer
                Dim EQFlg As Boolean

                Item = ClsT_DInfo.Cls_Item
                Try
                    i = 0
                    If (Not Item.Cls_Conditions Is Nothing) Then
                        ' SetCheckObject acts as an "in progress" marker: ChangeCtrlConditions may
                        ' change other controls, and while this box is marked a re-entry for it
                        ' skips its conditions. The Finally below always clears the marker.
                        If (ClsT_CheckBox.SetCheckObject Is Nothing = True) Then
                            ClsT_CalcInfo = New NSDClass.NSD_CalcInfo()
                            Try
                                'チェック中設定
                                ClsT_CheckBox.SetCheckObject = CstIntCls_ConditionsCheck
                                EQFlg = False
                                For i = 0 To Item.Cls_Conditions.Length - 1
                                    Conditions = Item.Cls_Conditions(i)
                                    EQFlg = False

                                    ' An empty condition value gives a one-element array whose
                                    ' only item is Nothing, and that item is passed to CBoolean.
                                    If String.IsNullOrEmpty(Conditions.Str_Value) Then
                                        ReDim Data(0)
                                    Else
                                        ' Str_Value is a comma-separated list; with Equal,
                                        ' "True,False" matches either checked state.
                                        Data = Conditions.Str_Value.Split(CChar(","))
                                    End If

                                    j = 0
                                    Select Case Conditions.Int_FormulaNo
                                        ' Equal holds when any listed value, converted by
                                        ' CBoolean, equals the current Checked state.
                                        Case NSD_DenpyoDataInfo.NSD_D_DDI_FORMULA_NO.NO_Equal
                                            'チェック
                                            For j = 0 To Data.Length - 1
                                                If (ClsT_CalcInfo.CBoolean(Data(j)) = ClsT_CheckBox.SetCheckBox.Checked) Then
                                                    EQFlg = True
                                                    Exit For
                                                End If
                                            Next
                                        ' NotEqual holds only when no listed value equals the
                                        ' current state.
                                        Case NSD_DenpyoDataInfo.NSD_D_DDI_FORMULA_NO.NO_NotEqual

                                            Dim NEFlg As Boolean = False
                                            'チェック
                                            For j = 0 To Data.Length - 1
                                                If (ClsT_CalcInfo.CBoolean(Data(j)) = ClsT_CheckBox.SetCheckBox.Checked) Then
                                                    NEFlg = True
                                                    Exit For
                                                End If
                                            Next
                                            If NEFlg = False Then
                                                EQFlg = True
                                            End If
                                    End Select
                                    ' Matching conditions are applied in array order, so a later
                                    ' one can overwrite an earlier change to the same control.
                                    If EQFlg = True Then
                                        ChangeCtrlConditions(ClsT_DInfo, Conditions.Int_Change_No, Conditions.Str_ChangeValue)
                                    End If
                                Next i
                            Catch ex As Exception
                            Finally
                                'チェック中解除
                                ClsT_CheckBox.SetCheckObject = Nothing
                                ClsT_CalcInfo = Nothing
                            End Try
                        End If
                    End If
                Catch ex As Exception
                Finally
                End Try
            End If
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' チェックボックスからフォーカスが外れた時(Leave、Validated)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CheckBox_Validated(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Validated, not LostFocus, resets the check box border.
            Call CheckBoxChange_BorderColor(CType(sender, NSDCheckBox), False)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' チェックボックスにフォーカスが来た場合の枠色変更
    ''' </summary>
    ''' <param name="ClsRef_CheckBox"></param>
    ''' <remarks></remarks>
    Private Sub CheckBoxChange_BorderColor(ByRef ClsRef_CheckBox As NSDCheckBox, ByVal BlnVal_GotFocus As Boolean)
        Try
            With ClsRef_CheckBox
                ' Only NSDGroupBox labels are recoloured, as in TextBox_BorderColor.
                If (.LabelCtrlList Is Nothing) = False Then
                    For i As Integer = 0 To .LabelCtrlList.Count - 1
                        If (TypeOf (.LabelCtrlList.Item(i)) Is NSDGroupBox.NSDGroupBox) = True Then
                            Dim ClsT_Group As NSDGroupBox.NSDGroupBox
                            ClsT_Group = DirectCast(.LabelCtrlList.Item(i), NSDGroupBox.NSDGroupBox)

                            If (BlnVal_GotFocus = True) Then
                                ClsT_Group.BorderColor = ClsRef_CheckBox.GotFocus_LabelColor
                            Else
                                ClsT_Group.BorderColor = Color.White
                            End If

                            ClsT_Group.Update()
                            ClsT_Group = Nothing
                        End If
                    Next i
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "コンボボックス"
    Private Sub Cmb_UseKind_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_UseKind.GotFocus
        Try
            '枠色変更
            Me.GB_Main.BorderColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor
            Me.GB_Main.Refresh()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Cmb_UseKind_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_UseKind.LostFocus
        Try
            '枠色変更
            Me.GB_Main.BorderColor = Color.White
            Me.GB_Main.Refresh()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' コンボボックスの選択値を変更した時の処理を定義
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cmb_UseKind_SelectedIndexChanged(ByVal sender As Object, e As EventArgs) Handles Cmb_UseKind.SelectedIndexChanged
        Try
            ' IntCls_CmbValue_TextIndex of -1 means no text box holds the combo's baseline, so no
            ' comparison is made.
            If (Me.IntCls_CmbValue_TextIndex <> -1) Then
                If (Me.Cls_CtrlInfo.Cls_TextBox Is Nothing = False) Then
                    Dim StrT_CmpText As String
                    StrT_CmpText = Nothing

                    If (Not (Me.Cls_CtrlInfo.Cls_TextBox(Me.IntCls_CmbValue_TextIndex).SetInputCheckObject Is Nothing)) Then
                        StrT_CmpText = Me.Cls_CtrlInfo.Cls_TextBox(Me.IntCls_CmbValue_TextIndex).SetInputCheckObject.ToString
                    End If

                    '文字列比較
                    If (StrT_CmpText <> CType(sender, ComboBox).SelectedIndex.ToString) Then
                        Call SetEnabled_WriteButton(True)
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' コンボボックスにフォーカスが来ている時のキーダウン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cmb_UseKind_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Cmb_UseKind.KeyDown
        Try
            Select Case e.KeyCode
                ' The configured help-list key opens the drop-down list.
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList
                    CType(sender, ComboBox).DroppedDown = True
            End Select
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "ボタン"
    ''' <summary>
    ''' ボタンフォーカス通過時(Enter)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The sender is cast to NSDTextBox; other types throw inside the Try and get no
            ' highlight. True for the refresh flag makes the whole form repaint.
            Call TextBox_BorderColor(CType(sender, NSDTextBox), True, True)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' ボタンフォーカスロスト
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Restores the White border and repaints the form.
            Call TextBox_BorderColor(CType(sender, NSDTextBox), False, True)
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Button関連"
    ''' <summary>
    ''' チェックボックス連鎖動作
    ''' </summary>
    ''' <param name="ClsRef_DInfo">メンテナンス情報クラス</param>
    ''' <param name="IntVal_ChangeNo">変更コントロールNo</param>
    ''' <param name="StrVal_ChangeValue">設定値</param>
    ''' <remarks></remarks>
    Private Sub ChangeCtrlConditions(ByRef ClsRef_DInfo As NSD_PG_Text_MaintenanceInfo, ByVal IntVal_ChangeNo As Integer, ByVal StrVal_ChangeValue As String)
        ' IntVal_ChangeNo indexes ClsRef_DInfo.Cls_CtrlList; an index outside the list throws and
        ' is swallowed.
        Try
            Select Case True
                ' Select Case True runs only the first type test that matches.
                Case TypeOf (ClsRef_DInfo.Cls_CtrlList(IntVal_ChangeNo)) Is NSDTextBox
                    Dim ClsT_TextBox As NSDTextBox
                    ClsT_TextBox = CType(ClsRef_DInfo.Cls_CtrlList(IntVal_ChangeNo), NSDTextBox)
                    ClsT_TextBox.SetTextBox.Text = StrVal_ChangeValue
                    ' After setting the text, the lost-focus logic runs as if the user had left
                    ' the box, which may enable the write button and sets its border to White.
                    Call TextBox_LostFocus_Sub(ClsT_TextBox)
                Case TypeOf (ClsRef_DInfo.Cls_CtrlList(IntVal_ChangeNo)) Is NSDCheckBox
                    Dim ClsT_Calc As New NSDClass.NSD_CalcInfo
                    Dim ClsT_CheckBox As NSDCheckBox = CType(ClsRef_DInfo.Cls_CtrlList(IntVal_ChangeNo), NSDCheckBox)
                    ' The string is turned into True or False by NSD_CalcInfo.CBoolean; when this
                    ' changes Checked, that box's CheckedChanged logic may apply its own
                    ' conditions in turn.
                    ClsT_CheckBox.SetCheckBox.Checked = ClsT_Calc.CBoolean(StrVal_ChangeValue)
            End Select
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub
#End Region


End Class

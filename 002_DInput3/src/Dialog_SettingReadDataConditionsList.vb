' A modal dialog that lists and edits the read-data conditions for one item. Before it is shown,
' the caller sets ItemName, DenpyouDataItemInfo and ItemConditionList. On Load the dialog builds
' five ListView columns and fills one row per condition through SetLV_ConditionInfo. Add, Edit (by
' button, Space key or double-click) and Delete change the condition array and then rebuild the
' list. Row N of the ListView always matches array entry N, because each rebuild clears the rows
' and adds them again in array order.
Imports NSD_DenpyoDataInfo

Public Class Dialog_SettingReadDataConditionsList
    ''' <summary>
    ''' These are the column indexes into LV_Conditions, and their order must match the order of the
    ''' Columns.Add calls in Load.
    ''' </summary>
    Private Enum NSDColumnsNo
        Columns_No
        Columns_Value
        Columns_Calc
        Columns_ChangeNo
        Columns_ChangeValue
    End Enum

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The item name is appended to the window caption and passed on to every child dialog.
    ''' </summary>
    Private StrCls_ItemName As String = Nothing
    Public Property ItemName As String
        Get
            Return StrCls_ItemName
        End Get
        Set(value As String)
            StrCls_ItemName = value
        End Set
    End Property

    ''' <summary>
    ''' Each condition's Int_Change_No is used as an index into this array to get the target name.
    ''' It therefore has to be set before Load whenever conditions exist.
    ''' </summary>
    Private Cls_DenpyouData_ItemInfo As ItemInfo() = Nothing
    Public Property DenpyouDataItemInfo As ItemInfo()
        Get
            Return Cls_DenpyouData_ItemInfo
        End Get
        Set(value As ItemInfo())
            Cls_DenpyouData_ItemInfo = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing stands for an empty list. Add grows the array by one entry and Delete shrinks it by
    ''' one.
    ''' </summary>
    Private Cls_Item_Condition_List As NSD_DDI_DCI_Item_Conditions() = Nothing
    Public Property ItemConditionList As NSD_DDI_DCI_Item_Conditions()
        Get
            Return Cls_Item_Condition_List
        End Get
        Set(value As NSD_DDI_DCI_Item_Conditions())
            Cls_Item_Condition_List = value
        End Set
    End Property

    Private Sub Dialog_SettingReadDataConditionsList_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' For example, a caption of "Conditions" with ItemName "Amount" becomes
            ' "Conditions[Amount]".
            Me.Text += "[" & StrCls_ItemName & "]"

            With LV_Conditions
                ' Keep this order in line with NSDColumnsNo; the width settings below and the
                ' delete message read columns by enum value.
                .Columns.Add("№")
                .Columns.Add("条件値")
                .Columns.Add("条件式")
                .Columns.Add("変更先")
                .Columns.Add("変更値")

                .Columns(NSDColumnsNo.Columns_No).Width = 30                   ' No
                .Columns(NSDColumnsNo.Columns_Value).Width = 100               ' 条件値
                .Columns(NSDColumnsNo.Columns_Calc).Width = 60                 ' 条件式
                .Columns(NSDColumnsNo.Columns_ChangeNo).Width = 150            ' 変更先
                .Columns(NSDColumnsNo.Columns_ChangeValue).Width = 100         ' 変更値

            End With

            ' Any exception raised while building the columns or rows is caught and ignored, so
            ' the dialog still opens.
            SetLV_ConditionInfo()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The getters return these same array objects, so a caller that still holds one of them will
    ''' see its entries set to Nothing once the dialog is disposed. The caller must read the results
    ''' before disposal.
    ''' </summary>
    Private Sub Dialog_SettingReadDataConditionsList_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Try

            If Cls_DenpyouData_ItemInfo IsNot Nothing Then
                For Cnt As Integer = 0 To Cls_DenpyouData_ItemInfo.Length - 1
                    Cls_DenpyouData_ItemInfo(Cnt) = Nothing
                Next
                Cls_DenpyouData_ItemInfo = Nothing
            End If

            If Cls_Item_Condition_List IsNot Nothing Then
                For Cnt As Integer = 0 To Cls_Item_Condition_List.Length - 1
                    Cls_Item_Condition_List(Cnt) = Nothing
                Next
                Cls_Item_Condition_List = Nothing
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Btn_Add_Click(sender As Object, e As EventArgs) Handles Btn_Add.Click
        Try

            ' Using disposes the child dialog after its result has been copied out.
            Using Dlg As New Dialog_SettingReadDataConditions

                With Dlg

                    .ItemName = StrCls_ItemName
                    ' Array Clone is shallow, so the child gets a new array that holds the same
                    ' ItemInfo objects.
                    .DenpyouDataItemInfo = DirectCast(DenpyouDataItemInfo.Clone, ItemInfo())

                    If .ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then

                        ' This is the new entry's index. For three existing conditions, Int_Cnt is
                        ' 3, and ReDim Preserve (3) gives indexes 0 to 3. When the list is
                        ' Nothing, ReDim (0) creates a one-element array.
                        Dim Int_Cnt As Integer = 0

                        If Cls_Item_Condition_List IsNot Nothing Then
                            Int_Cnt = Cls_Item_Condition_List.Length
                        End If

                        ReDim Preserve Cls_Item_Condition_List(Int_Cnt)

                        ' A copy of the child's result is stored, not the child's own object.
                        Cls_Item_Condition_List(Int_Cnt) = DirectCast(.ItemConditions.Clone, NSD_DDI_DCI_Item_Conditions)

                        SetLV_ConditionInfo()

                    End If

                End With

            End Using

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_Edit_Click(sender As Object, e As EventArgs) Handles Btn_Edit.Click
        Try

            ' Space and double-click also call this shared sub, so all three edit paths behave the
            ' same way.
            Btn_Edit_Click_Sub()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_Edit_Click_Sub()
        Try

            Using Dlg As New Dialog_SettingReadDataConditions

                With Dlg

                    .ItemName = StrCls_ItemName
                    .DenpyouDataItemInfo = DirectCast(DenpyouDataItemInfo.Clone, ItemInfo())

                    ' The selected row's index is used directly as the array index, which works
                    ' because rows mirror the array. The Edit button is only enabled while a row
                    ' is selected.
                    .ItemConditions = DirectCast(Cls_Item_Condition_List(LV_Conditions.SelectedItems.Item(0).Index).Clone, NSD_DDI_DCI_Item_Conditions)

                    If .ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then

                        ' On OK, the edited copy replaces the entry at the same index.
                        Cls_Item_Condition_List(LV_Conditions.SelectedItems.Item(0).Index) = DirectCast(.ItemConditions.Clone, NSD_DDI_DCI_Item_Conditions)

                        SetLV_ConditionInfo()

                    End If

                End With

            End Using

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_Delete_Click(sender As Object, e As EventArgs) Handles Btn_Delete.Click
        Try
            Dim Str_Msg As String = Nothing

            With LV_Conditions.SelectedItems.Item(0)

                Str_Msg = "№" & .SubItems.Item(NSDColumnsNo.Columns_No).Text & " を削除します。" & vbCrLf
                Str_Msg += "よろしいですか？"

                ' The entry is only removed if the user answers Yes.
                If NSDMsgBox(Str_Msg, MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing) = System.Windows.Forms.DialogResult.Yes Then
                    Dim Int_Item_Index As Integer = -1

                    ' Removing the only row resets the list to Nothing and leaves Int_Item_Index
                    ' at -1, so nothing is reselected.
                    If LV_Conditions.Items.Count = 1 Then
                        Cls_Item_Condition_List = Nothing
                    Else

                        ' Later entries are shifted down by one. For example, with four entries
                        ' and index 1 deleted, the loop runs from 1 to 2: entry 1 gets a copy of
                        ' entry 2, and entry 2 gets a copy of entry 3.
                        For to_Int_Temp_Select_Index As Integer = .Index To LV_Conditions.Items.Count - 2
                            Cls_Item_Condition_List(to_Int_Temp_Select_Index) = Nothing
                            Cls_Item_Condition_List(to_Int_Temp_Select_Index) = DirectCast(Cls_Item_Condition_List(to_Int_Temp_Select_Index + 1).Clone, NSD_DDI_DCI_Item_Conditions)
                        Next

                        ' This drops the now-duplicated last slot. A length of 4 becomes indexes 0
                        ' to 2.
                        ReDim Preserve Cls_Item_Condition_List(Cls_Item_Condition_List.Length - 2)

                        ' The deleted position is remembered so that the row which moved into it
                        ' can be selected.
                        Int_Item_Index = .Index
                    End If

                    SetLV_ConditionInfo()

                    ' Deleting the last row goes past the end. For example, with three rows and
                    ' index 2 deleted, two rows remain, so the index is clamped to 1.
                    If LV_Conditions.Items.Count - 1 < Int_Item_Index Then
                        Int_Item_Index = LV_Conditions.Items.Count - 1
                    End If

                    If LV_Conditions.Items.Count <> 0 AndAlso Int_Item_Index < 0 Then
                        Int_Item_Index = 0
                    End If

                    If Int_Item_Index >= 0 Then
                        LV_Conditions.Items.Item(Int_Item_Index).Selected = True
                    End If

                    ' When no row ends up selected, Edit and Delete are disabled so they cannot
                    ' act on an empty selection.
                    If LV_Conditions.SelectedItems Is Nothing OrElse LV_Conditions.SelectedItems.Count <= 0 Then
                        Btn_Edit.Enabled = False
                        Btn_Delete.Enabled = False
                    End If

                End If

            End With

        Catch ex As Exception

        End Try
    End Sub

    Private Sub SetLV_ConditionInfo()
        Try

            With LV_Conditions
                ' The list is rebuilt from scratch each time, which keeps row numbers and indexes
                ' equal to the array positions.
                .Items.Clear()

                If Cls_Item_Condition_List IsNot Nothing Then
                    Dim Str_Data As String = Nothing
                    For to_Int_Calc As Integer = 0 To Cls_Item_Condition_List.Length - 1

                        With Cls_Item_Condition_List(to_Int_Calc)

                            ' The No column is 1-based, so array entry 0 is shown as 1.
                            Str_Data = (to_Int_Calc + 1).ToString

                            Dim Itm_Temp As ListViewItem = LV_Conditions.Items.Add(Str_Data)

                            ' 条件値
                            Str_Data = .Str_Value
                            Itm_Temp.SubItems.Add(Str_Data)

                            ' 条件式
                            Select Case .Int_FormulaNo
                                Case NSD_D_DDI_FORMULA_NO.NO_Equal
                                    Str_Data = "同じ(=)"
                                Case NSD_D_DDI_FORMULA_NO.NO_NotEqual
                                    Str_Data = "違う(<>)"

                            End Select
                            Itm_Temp.SubItems.Add(Str_Data)

                            ' 変更先
                            Str_Data = Cls_DenpyouData_ItemInfo(.Int_Change_No).Name
                            Itm_Temp.SubItems.Add(Str_Data)

                            ' 変更値
                            Str_Data = .Str_ChangeValue
                            Itm_Temp.SubItems.Add(Str_Data)

                        End With

                    Next

                End If


            End With



        Catch ex As Exception

        End Try
    End Sub

    Private Sub LV_Conditions_KeyDown(sender As Object, e As KeyEventArgs) Handles LV_Conditions.KeyDown
        Try
            Select Case e.KeyCode

                ' Space opens the editor for the selected row, the same as pressing Edit.
                Case System.Windows.Forms.Keys.Space

                    If LV_Conditions.SelectedItems IsNot Nothing AndAlso LV_Conditions.SelectedItems.Count > 0 Then
                        Btn_Edit_Click_Sub()
                    End If

            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LV_Conditions_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles LV_Conditions.MouseDoubleClick
        Try

            With LV_Conditions

                ' The screen cursor position is converted to ListView coordinates to find the row
                ' under the pointer.
                Dim Pnt_Temp As Point = .PointToClient(System.Windows.Forms.Cursor.Position)

                Dim Itm_Temp As ListViewItem = .GetItemAt(Pnt_Temp.X, Pnt_Temp.Y)

                If Itm_Temp IsNot Nothing Then
                    ' The row is selected first, because Btn_Edit_Click_Sub reads the first
                    ' selected row.
                    Itm_Temp.Selected = True

                    Btn_Edit_Click_Sub()

                End If

            End With

        Catch ex As Exception

        End Try
    End Sub

    Private Sub LV_Conditions_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LV_Conditions.SelectedIndexChanged
        Try
            ' Edit and Delete are enabled only while at least one row is selected.
            Dim Flg_Enabled As Boolean = False

            If LV_Conditions.SelectedItems IsNot Nothing AndAlso LV_Conditions.SelectedItems.Count > 0 Then
                Flg_Enabled = True
            End If

            Btn_Edit.Enabled = Flg_Enabled
            Btn_Delete.Enabled = Flg_Enabled

        Catch ex As Exception

        End Try

    End Sub
End Class

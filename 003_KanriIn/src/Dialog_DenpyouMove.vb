''' <summary>
''' Lets the user reorder the fields of a chosen slip input layout, mark which ones take part in
''' moves, and save that setting through NSDSystemTableWrite. Load fills the combo box with one
''' entry per slip-style data file, or one per sub-style when a file has several file classes.
''' Choosing an entry sorts the stored move entries by IntCls_MoveStateNo into LV_List1 and tags
''' each row with the stored entry it stands for. Editing stays locked until Chk_Change is checked,
''' which also freezes the combo selection; Up and Down then move a row, or a whole group of rows
''' sharing a group number, past its neighbour. OK writes each row's position, check state and a
''' skip count back into the tagged entries and saves them, while Btn_Init resets the stored
''' settings and reloads them.
''' </summary>
Public Class Dialog_DenpyouMove
    ''' <summary>
    ''' Shared by every handler: created in Load, read and written for the selected data style,
    ''' disposed on close, and replaced by a freshly initialised instance after Btn_Init so its
    ''' in-memory lists are read again.
    ''' </summary>
    Private Cls_SystemTableWrite As NSDSystemTableWrite = Nothing

    ''' <summary>
    ''' Table number passed to the table indexer and to GetTableFieldName; it stays fixed while
    ''' IntCls_DataStyleNo changes with the combo selection.
    ''' </summary>
    Private IntCls_TableNo As Integer = 13   '伝票入力
    ''' <summary>
    ''' Set from the combo box's SelectedIndex; every lookup adds 1, so combo index 0 reads
    ''' DenpyouMoveInfo(1) and table style 1.
    ''' </summary>
    Private IntCls_DataStyleNo As Integer = 0   'データスタイルNo

    ''' <summary>
    ''' Gate read by LV_List1_ItemCheck: when False, any check toggle is undone, so row check boxes
    ''' change only in edit mode or while rows are being filled.
    ''' </summary>
    Private BlnCls_ItemCheckChange As Boolean = True

    'PG制御順
    Private Enum NSDColumnsNo
        ''' <summary>
        ''' Values 0 to 2 follow the order of the three columns added to LV_List1: group number,
        ''' item, content.
        ''' </summary>
        Columns_GroupNo
        Columns_Title
        Columns_Name
    End Enum

    ''' <summary>
    ''' Row payload kept in each ListViewItem.Tag; it travels with the row when Btn_UpDown clones
    ''' and reassigns rows, and OK reads it back.
    ''' </summary>
    Private Class NSD_PG_Item
        ''' <summary>
        ''' The stored move entry itself, not the displayed clone, so the writes in
        ''' OK_Button_Click_Sub land in the list that Write_DenpyouMoveInfo saves.
        ''' </summary>
        Friend Cls_ItemInfo As NSDControlMove.NSD_CM_MoveInfo = Nothing
        Friend Int_IndexNo As Integer = -1
        ''' <summary>
        ''' Key for group moves: the group number as text, or "G" plus the load position for rows
        ''' without a group, so each ungrouped row forms a group of one.
        ''' </summary>
        Friend Str_GroupNo As String = Nothing
    End Class

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            Call OK_Button_Click_Sub()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Also called by the write key in KeyDown. Rows are walked from the bottom up so the number of
    ''' unchecked rows below each checked row can be counted in a single pass.
    ''' </summary>
    Private Sub OK_Button_Click_Sub()
        Try

            With LV_List1

                Dim Int_Count As Integer = 0

                Dim Int_IndexNo As Integer = -1

                Dim TP_TableFieldName As NSDSystemTableWrite.NSD_PG_TableFieldInfo = Nothing

                Int_Count = 1

                For Int_Loop1 As Integer = .Items.Count - 1 To 0 Step -1
                    Dim Lvi As ListViewItem = .Items(Int_Loop1)
                    Dim Itm As NSD_PG_Item = CType(Lvi.Tag, NSD_PG_Item)
                    Int_IndexNo = Itm.Cls_ItemInfo.IntCls_IndexNo
                    With Itm.Cls_ItemInfo
                        ' The row's current position becomes its stored order, which is the value
                        ' the selection handler sorts by on the next load.
                        .IntCls_MoveStateNo = Int_Loop1
                        .BlnCls_Move = Lvi.Checked
                    End With

                    TP_TableFieldName = Nothing
                    Call Cls_SystemTableWrite.GetTableFieldName(CType(IntCls_TableNo, NSDSystemTable.TableNo), Int_IndexNo, TP_TableFieldName, IntCls_DataStyleNo + 1)


                    ' A checked row gets the distance to the next checked row below it, or to one
                    ' past the last row. Example with row 0 checked, rows 1 and 2 unchecked, row 3
                    ' checked: row 3 gets 1, rows 2 and 1 get 1 while the count climbs to 3, and
                    ' row 0 gets 3.
                    If Itm.Cls_ItemInfo.BlnCls_Move = True Then
                        ' The count is stored through Itm.Cls_ItemInfo, the entry shown in this
                        ' row.
                        Itm.Cls_ItemInfo.IntCls_AfterMoveCount = Int_Count
                        ' Restarts the count so the next checked row above measures its distance
                        ' from this row.
                        Int_Count = 1
                    Else
                        Itm.Cls_ItemInfo.IntCls_AfterMoveCount = 1
                        Int_Count = Int_Count + 1
                    End If

                    With Cls_SystemTableWrite.DenpyouMoveInfo(IntCls_DataStyleNo + 1).List(Itm.Cls_ItemInfo.IntCls_MoveStateNo)
                    End With

                Next Int_Loop1

            End With

            ' Saves the whole list for the current style; the .List array keeps its original
            ' element order, and the new order is carried only by IntCls_MoveStateNo.
            Cls_SystemTableWrite.Write_DenpyouMoveInfo(Cls_SystemTableWrite.DenpyouMoveInfo(IntCls_DataStyleNo + 1))
            Call Mdl_Msg.NSDMsgBox("登録しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, Nothing)
            ' Unchecking leaves edit mode through the CheckedChanged handler, which disables OK
            ' and re-enables the combo box.
            Chk_Change.Checked = False

        Catch ex As Exception

        End Try
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Try

            Call Cancel_Button_Click_Sub()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Shared by the Cancel button and the end key handled in KeyDown.
    ''' </summary>
    Private Sub Cancel_Button_Click_Sub()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Call Me.Close()
    End Sub
    ''' <summary>
    ''' Creates the table writer only when none exists, then fills the combo box, scales the form to
    ''' the configured display size and centres it.
    ''' </summary>
    Private Sub Dialog_DenpyouMove_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim TP_DataFileInfo As NSDDataFile.NSD_DataFileInfo = Nothing
            Dim TP_DATA_TABLE_STYLE As NSDDataFile.NSD_DATA_TABLE_STYLE = Nothing

            Dim Int_Max As Integer = 0
            Dim Int_Loop1 As Integer, Int_Loop2 As Integer
            Dim Int_Loop3 As Integer

            Dim Str_DisplayData As String
            Dim TP_NSD_DataFileInfoName As NSDDataFile.NSD_DataFileInfoName

            If Cls_SystemTableWrite Is Nothing Then
                Cls_SystemTableWrite = New NSDSystemTableWrite
                ' Initialised before any list is built, since the selection handler reads both
                ' DenpyouMoveInfo and the table items from this object.
                Call Cls_SystemTableWrite.Init_InputInfo(Nothing, -1, -1)

                Call Cls_SystemTableWrite.Init_DenpyouMoveInfo(Nothing, -1, False)

            End If
            With Cmb_DenpyouName
                .Items.Clear()

                '年度によって変動する
                '伝票入力
                For Int_Loop1 = 0 To ClsPub_DataFile.UseTableName.Count - 1

                    TP_DataFileInfo = ClsPub_DataFile(CType(ClsPub_DataFile.UseTableName(Int_Loop1), NSDDataFile.NSD_DataFileInfoName).FileNo)
                    TP_DATA_TABLE_STYLE = TP_DataFileInfo.DataTableStyle

                    ' Int_Loop2 and Int_Max bound the combo entries made for this file: 0 to 0
                    ' gives a single entry named after the table, while a file with several
                    ' classes gets entries 1 to Length - 1. Files whose table style is not the
                    ' slip style add nothing.
                    Int_Loop2 = 0
                    Int_Max = 0

                    'またNSDSystemTableの変更
                    Select Case TP_DATA_TABLE_STYLE

                        Case NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_DENPYOU

                            Select Case TP_DataFileInfo.DataTableDenpyouStyle

                                Case NSDDataFile.NSD_DENPYOU_DATA_STYLE.STYLE_ONE_DATA

                                Case NSDDataFile.NSD_DENPYOU_DATA_STYLE.STYLE_ONE_ANY_STYLE_DATA

                                    ' With N file classes Int_Max becomes N - 1, giving one
                                    ' candidate per class index; index 0 is skipped below.
                                    If IsArray(TP_DataFileInfo.FileClass) = True Then
                                        'データスタイルもファイル数分持つ
                                        Int_Max = TP_DataFileInfo.FileClass.Length - 1
                                    End If
                            End Select

                            For Int_Loop3 = Int_Loop2 To Int_Max
                                Str_DisplayData = ClsPub_DataFile.UseTableName(Int_Loop1).Name.Clone

                                ' When Int_Max is above 0, class 0 is skipped and each entry is
                                ' named from FileClassSubName, keeping the table name if that
                                ' lookup throws. Example: three classes give entries for indices 1
                                ' and 2 only.
                                If Int_Loop2 <> Int_Max Then
                                    If Int_Loop3 = 0 Then Continue For
                                    Try
                                        If IsArray(TP_DataFileInfo.FileClassSubName) = True Then
                                            Str_DisplayData = CType(TP_DataFileInfo.FileClassSubName(Int_Loop3), String)
                                        End If
                                    Catch ex As Exception

                                    End Try
                                End If
                                TP_NSD_DataFileInfoName = New NSDDataFile.NSD_DataFileInfoName
                                With TP_NSD_DataFileInfoName
                                    .Name = Str_DisplayData
                                    .FileNo = CType(ClsPub_DataFile.UseTableName(Int_Loop1).FileNo, NSDDataFile.NSD_FILE_NO)
                                    .TableNo = CType(ClsPub_DataFile.UseTableName(Int_Loop1).TableNo, Integer)
                                    .DataStyleNo = Int_Loop3 '日本語の項目名を移動する時にデータスタイルは必要です

                                End With
                                ' The selection handler takes the style from this item's position
                                ' in the combo list (SelectedIndex + 1), not from its DataStyleNo
                                ' field.
                                Call .Items.Add(TP_NSD_DataFileInfoName)

                            Next Int_Loop3


                    End Select


                Next Int_Loop1
            End With

            'サイズ調整
            Using TP_NSD_CSI_Control As New NSDClass.NSD_ControlStateInfo
                With TP_NSD_CSI_Control
                    ' The form's initial control layout is captured before the size style is
                    ' applied; the resulting rate is stored in the shared SngPub_DispSizeRate.
                    Call .GetInitState(Me)

                    Call .SetStateStyle(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
                    SngPub_DispSizeRate = .GetStateRate(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)

                End With
            End Using


            Using Cls_StartPos As New NSDClass.NSD_WindowsStartPosition
                Call Cls_StartPos.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using


        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The Nothing check covers a writer that was never created or is already released.
    ''' </summary>
    Private Sub Dialog_DenpyouMove_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try

            If Cls_SystemTableWrite IsNot Nothing Then
                Call Cls_SystemTableWrite.Dispose()
                Cls_SystemTableWrite = Nothing
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The write key saves only while OK is enabled, which is only in edit mode; the end key closes
    ''' the dialog unless the combo list is open, leaving that key press to the open list.
    ''' </summary>
    Private Sub Dialog_DenpyouMove_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Dim Bln_Enable As Boolean = False
            Select Case e.KeyCode

                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_Write
                    If OK_Button.Enabled = True Then
                        Call OK_Button_Click_Sub()
                    End If
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_END
                    Bln_Enable = False
                    If Cmb_DenpyouName.DroppedDown = True Then
                        Bln_Enable = True
                    End If

                    If Bln_Enable = False Then
                        Call Cancel_Button_Click_Sub()
                    End If

            End Select


        Catch ex As Exception
        End Try

    End Sub


    Private Sub Cmb_DenpyouName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_DenpyouName.SelectedIndexChanged
        Try
            Call Cmb_DenpyouName_SelectedIndexChanged_Sub()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds LV_List1 for the selected style and always finishes outside edit mode.
    ''' </summary>
    Private Sub Cmb_DenpyouName_SelectedIndexChanged_Sub()
        Try
            Dim Str_ControlName As String = Nothing

            Dim TP_CM_MoveInfo_List As NSDControlMove.NSD_CM_MoveInfo_List

            IntCls_DataStyleNo = Cmb_DenpyouName.SelectedIndex

            With Cls_SystemTableWrite.DenpyouMoveInfo(IntCls_DataStyleNo + 1)


                TP_CM_MoveInfo_List = New NSDControlMove.NSD_CM_MoveInfo_List
                ' Both arrays are indexed by IntCls_MoveStateNo, so this loop sorts the entries
                ' into saved order; it needs the stored values to be distinct and within 0 to
                ' Length - 1. Example: entries with MoveStateNo 2, 0, 1 land at positions 2, 0 and
                ' 1.
                TP_CM_MoveInfo_List.List = New NSDControlMove.NSD_CM_MoveInfo(.List.Length - 1) {}
                Dim TP_CM_MoveInfo_Org() As NSDControlMove.NSD_CM_MoveInfo = New NSDControlMove.NSD_CM_MoveInfo(.List.Length - 1) {}
                For Int_Loop1 As Integer = 0 To .List.Length - 1
                    ' Clones supply the displayed values, while the originals go into the row tags
                    ' so that saving updates the stored entries.
                    TP_CM_MoveInfo_List.List(.List(Int_Loop1).IntCls_MoveStateNo) = .List(Int_Loop1).Clone
                    TP_CM_MoveInfo_Org(.List(Int_Loop1).IntCls_MoveStateNo) = .List(Int_Loop1)
                Next Int_Loop1

                With LV_List1
                    .Items.Clear()
                    .Columns.Clear()

                    .Columns.Add("グループ№")
                    .Columns.Add("項目")
                    .Columns.Add("内容")

                    .Columns(0).TextAlign = HorizontalAlignment.Right


                End With

                ' Allowed during filling so that setting Lvi.Checked below is not undone by the
                ' ItemCheck handler; the call at the end of this method blocks toggles again.
                BlnCls_ItemCheckChange = True
                Dim Int_Index As Integer = -1
                Dim Int_GroupNo As Integer = -1
                Dim Int_SubMenu As Integer = -1
                Dim Int_FirstName As Integer = 1
                For Int_Loop1 As Integer = 0 To .List.Length - 1

                    Int_Index = TP_CM_MoveInfo_List.List(Int_Loop1).IntCls_IndexNo
                    ' IntCls_IndexNo selects the field definition that supplies the name and group
                    ' number in the current table style.
                    Str_ControlName = Cls_SystemTableWrite(IntCls_TableNo, IntCls_DataStyleNo + 1).Items(Int_Index).Str_Name
                    Int_GroupNo = Cls_SystemTableWrite(IntCls_TableNo, IntCls_DataStyleNo + 1).Items(Int_Index).Int_GroupNo

                    Int_SubMenu = 0
                    ' A name containing " - " is split into prefix, dash and trimmed remainder.
                    ' Example: "A - Price" gives {"A", "-", "Price"}.
                    Int_SubMenu = Str_ControlName.IndexOf(" - ")
                    Dim Str_Title() As String
                    If Int_SubMenu = -1 Then
                        ReDim Str_Title(0)
                        Str_Title(0) = Str_ControlName
                    Else
                        ReDim Str_Title(2)
                        Str_Title(0) = Str_ControlName.Substring(0, Int_SubMenu) '枝番
                        Str_Title(1) = "-"
                        Str_Title(2) = Str_ControlName.Substring(Int_SubMenu + 3).Trim '項目名
                    End If

                    ' Int_FirstName ends at the last non-empty part after the prefix that is not
                    ' the dash; if the text after the dash is empty it stays 1, so the content
                    ' column shows the dash.
                    Int_FirstName = 1
                    If Str_ControlName.IndexOf(" - ") <> -1 Then
                        For Int_Loop2 As Integer = 1 To Str_Title.Length - 1
                            If Str_Title(Int_Loop2) = "-" Then Continue For
                            If String.IsNullOrEmpty(Str_Title(Int_Loop2)) = False Then
                                Int_FirstName = Int_Loop2
                            End If
                        Next Int_Loop2
                    Else
                        ' A name without the separator is shown in full in both the item and the
                        ' content column.
                        ReDim Str_Title(1)
                        Str_Title(0) = Str_ControlName
                        Str_Title(1) = Str_ControlName
                    End If

                    Dim Lvi As ListViewItem = Nothing
                    ' A group number of -1 means no group and leaves the group column blank.
                    If Int_GroupNo = -1 Then
                        Lvi = LV_List1.Items.Add("")
                    Else
                        Lvi = LV_List1.Items.Add(CType(Int_GroupNo, String))
                    End If

                    Lvi.SubItems.Add(Str_Title(0))
                    Lvi.SubItems.Add(Str_Title(Int_FirstName))

                    Lvi.Checked = TP_CM_MoveInfo_List.List(Int_Loop1).BlnCls_Move

                    Dim Itm As NSD_PG_Item = New NSD_PG_Item
                    With Itm

                        .Cls_ItemInfo = TP_CM_MoveInfo_Org(Int_Loop1)
                        .Int_IndexNo = Int_Index
                        If Int_GroupNo = -1 Then
                            .Str_GroupNo = "G" & Int_Loop1.ToString
                        Else
                            .Str_GroupNo = Int_GroupNo.ToString
                        End If

                    End With
                    Lvi.Tag = Itm
                Next Int_Loop1

                For Each Obj_Data As Object In LV_List1.Columns
                    ' -2 is the ListView column width value that sizes each column to its header
                    ' text.
                    Obj_Data.Width = -2
                Next Obj_Data

                Chk_Change.Enabled = True
                ' The explicit call below is needed because assigning False raises CheckedChanged
                ' only when the value was True; either way the list ends read-only with the combo
                ' box enabled.
                Chk_Change.Checked = False
                Call Chk_Change_CheckedChanged_Sub()

            End With

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The help-list key opens the combo box's drop-down list.
    ''' </summary>
    Private Sub Cmb_DenpyouName_KeyDown(ByVal sender As System.Object, _
                                    ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cmb_DenpyouName.KeyDown
        Try
            Select Case e.KeyCode
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList
                    DirectCast(sender, ComboBox).DroppedDown = True
            End Select
        Catch ex As Exception
        End Try

    End Sub

    Private Sub LV_List1_ItemCheck(ByVal sender As System.Object, _
                               ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles LV_List1.ItemCheck
        Try
            'チェックによる選択をキャンセルする
            If BlnCls_ItemCheckChange = False Then
                ' Restoring the current value cancels the toggle the user made.
                e.NewValue = e.CurrentValue
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub LV_List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV_List1.SelectedIndexChanged
        Try
            Call LV_List1_SelectedIndexChanged_Sub()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Up is disabled on the first row and Down on the last, and both are disabled outside edit
    ''' mode; with no selection the method returns before touching either button.
    ''' </summary>
    Private Sub LV_List1_SelectedIndexChanged_Sub()
        Try
            Dim Bln_Up As Boolean = True
            Dim Bln_Down As Boolean = True

            Dim Int_SelectedIndex As Integer = -1

            With LV_List1
                If .SelectedItems Is Nothing = False Then
                    If .SelectedItems.Count = 0 Then Exit Sub

                    Int_SelectedIndex = .SelectedItems.Item(0).Index
                    If Int_SelectedIndex = 0 Then
                        Bln_Up = False
                    ElseIf Int_SelectedIndex = .Items.Count - 1 Then
                        Bln_Down = False
                    End If
                End If
            End With

            If Chk_Change.Checked = False Then
                Bln_Up = False
                Bln_Down = False
            End If

            Btn_Up.Enabled = Bln_Up
            Btn_Down.Enabled = Bln_Down

        Catch ex As Exception

        End Try

    End Sub
    Private Sub Btn_Up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Up.Click
        Try
            Call Btn_UpDown(sender, True)
        Catch ex As Exception
        End Try


    End Sub
    Private Sub Btn_Down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Down.Click
        Try
            Call Btn_UpDown(sender, False)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Moves the selected row up (Int_Add -1) or down (+1). If the neighbouring row has the same
    ''' group key the two rows swap; otherwise the selected row's whole group and the neighbour's
    ''' whole group exchange places, which relies on each group's rows being contiguous.
    ''' </summary>
    Private Sub Btn_UpDown(ByVal sender As Object, ByVal Bln_Up As Boolean)

        Try


            Dim Int_Add As Integer
            Dim Int_SelectedIndex As Integer = -1

            Dim Str_GroupNo1 As String = Nothing
            Dim Str_GroupNo2 As String = Nothing

            Dim LVI1_Array As ListViewItem() = Nothing
            Dim LVI2_Array As ListViewItem() = Nothing

            With LV_List1
                If .SelectedItems Is Nothing = False Then
                    If .SelectedItems.Count = 0 Then Exit Sub

                    If Bln_Up = False Then
                        Int_Add = 1
                    ElseIf Bln_Up = True Then
                        Int_Add = -1
                    End If

                    Int_SelectedIndex = .SelectedItems.Item(0).Index

                    'Int_SelectedIndexと
                    Str_GroupNo1 = DirectCast(.Items.Item(Int_SelectedIndex).Tag, NSD_PG_Item).Str_GroupNo
                    ' The neighbour index must exist; the callers rely on Up and Down being
                    ' disabled at the ends of the list.
                    Str_GroupNo2 = DirectCast(.Items.Item(Int_SelectedIndex + Int_Add).Tag, NSD_PG_Item).Str_GroupNo

                    If Str_GroupNo1 = Str_GroupNo2 Then
                        'かんたん

                        ReDim LVI1_Array(1)
                        ' Clones are assigned because a ListViewItem still owned by the list can't
                        ' be placed at another index; each clone carries the same Tag object.
                        LVI1_Array(0) = CType(.Items(Int_SelectedIndex).Clone, ListViewItem)
                        LVI1_Array(1) = CType(.Items(Int_SelectedIndex + Int_Add).Clone, ListViewItem)

                        .Items(Int_SelectedIndex) = LVI1_Array(1)
                        .Items(Int_SelectedIndex + Int_Add) = LVI1_Array(0)

                        .Focus()

                        .Items(Int_SelectedIndex + Int_Add).Selected = True

                    Else
                        'めんどう

                        LVI1_Array = Nothing
                        LVI2_Array = Nothing

                        Dim Str_BufGroupNo As String = Nothing
                        Dim Int_LVI_Array As Integer = 0
                        Dim Int_Add1 As Integer = -1
                        Dim Int_Add2 As Integer = -1

                        ' Collects clones of every row of both groups in list order and records
                        ' the first row index of each group.
                        For Int_Loop1 As Integer = 0 To .Items.Count - 1

                            Str_BufGroupNo = DirectCast(.Items.Item(Int_Loop1).Tag, NSD_PG_Item).Str_GroupNo
                            If Str_BufGroupNo = Str_GroupNo1 Then
                                Int_LVI_Array = 0
                                If LVI1_Array Is Nothing = False Then
                                    Int_LVI_Array = LVI1_Array.Length
                                End If

                                ReDim Preserve LVI1_Array(Int_LVI_Array)
                                LVI1_Array(Int_LVI_Array) = CType(.Items(Int_Loop1).Clone, ListViewItem)

                                If Int_Add1 = -1 Then
                                    Int_Add1 = Int_Loop1
                                End If

                            End If

                            If Str_BufGroupNo = Str_GroupNo2 Then
                                Int_LVI_Array = 0
                                If LVI2_Array Is Nothing = False Then
                                    Int_LVI_Array = LVI2_Array.Length
                                End If

                                ReDim Preserve LVI2_Array(Int_LVI_Array)
                                LVI2_Array(Int_LVI_Array) = CType(.Items(Int_Loop1).Clone, ListViewItem)

                                If Int_Add2 = -1 Then
                                    Int_Add2 = Int_Loop1
                                End If

                            End If
                        Next Int_Loop1

                        ' Down: the selected group starts at Int_Add1, so the lower group is
                        ' written there first and the selected group right after it. Example: a
                        ' group at rows 2-3 moving below a single row 4 puts row 4 at 2 and the
                        ' group at 3-4, then selects row 4, the group's last row.
                        If Bln_Up = False Then
                            Int_LVI_Array = 0
                            For Int_Loop1 As Integer = 0 To LVI2_Array.Length - 1
                                .Items(Int_Loop1 + Int_Add1) = CType(LVI2_Array(Int_Loop1).Clone, ListViewItem)
                                Int_LVI_Array = Int_Loop1 + Int_Add1
                            Next Int_Loop1

                            Int_LVI_Array = Int_LVI_Array + 1

                            For Int_Loop1 As Integer = 0 To LVI1_Array.Length - 1
                                .Items(Int_Loop1 + Int_LVI_Array) = CType(LVI1_Array(Int_Loop1).Clone, ListViewItem)
                            Next Int_Loop1

                            .Focus()
                            .Items(Int_LVI_Array + LVI1_Array.Length - 1).Selected = True
                        ElseIf Bln_Up = True Then
                            ' Up: the neighbouring group above starts at Int_Add2, so the selected
                            ' group is written from there, followed by the neighbour, and the
                            ' first row of the moved group is selected.
                            Int_LVI_Array = 0
                            For Int_Loop1 As Integer = 0 To LVI1_Array.Length - 1
                                .Items(Int_Loop1 + Int_Add2) = CType(LVI1_Array(Int_Loop1).Clone, ListViewItem)
                                Int_LVI_Array = Int_Loop1 + Int_Add2
                            Next Int_Loop1

                            Int_LVI_Array = Int_LVI_Array + 1

                            For Int_Loop1 As Integer = 0 To LVI2_Array.Length - 1
                                .Items(Int_Loop1 + Int_LVI_Array) = CType(LVI2_Array(Int_Loop1).Clone, ListViewItem)
                            Next Int_Loop1

                            .Focus()
                            .Items(Int_Add2).Selected = True
                        End If

                        ' Scrolls so the newly selected row stays in view.
                        .EnsureVisible(.SelectedItems(0).Index)

                    End If

                End If
            End With

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Refreshes Up and Down afterwards so they follow the new mode and the current selection.
    ''' </summary>
    Private Sub Chk_Change_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Change.CheckedChanged
        Try
            Call Chk_Change_CheckedChanged_Sub()
            Call LV_List1_SelectedIndexChanged_Sub() 'UP DOWN制御
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Edit mode locks the combo box so the style can't change under unsaved edits, enables OK and
    ''' unlocks the reset check box; leaving it disables moving, saving and resetting and blocks
    ''' check toggles.
    ''' </summary>
    Private Sub Chk_Change_CheckedChanged_Sub()
        Try

            If Chk_Change.Checked = True Then
                Cmb_DenpyouName.Enabled = False
                OK_Button.Enabled = True

                Chk_Init.Checked = False
                Chk_Init.Enabled = True

                BlnCls_ItemCheckChange = True
            Else
                Cmb_DenpyouName.Enabled = True

                Btn_Down.Enabled = False
                Btn_Up.Enabled = False

                OK_Button.Enabled = False

                Chk_Init.Checked = False
                Chk_Init.Enabled = False

                BlnCls_ItemCheckChange = False '初期化中は変更禁止
            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Btn_Init is usable only while this extra check box is ticked, and the check box itself is
    ''' enabled only in edit mode.
    ''' </summary>
    Private Sub Chk_Init_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Init.CheckedChanged
        Try

            Btn_Init.Enabled = DirectCast(sender, CheckBox).Checked


        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' After confirmation, resets the stored move settings for the current style, saves them, and
    ''' replaces the table writer with a freshly initialised one so the reset values are read back
    ''' before the list is rebuilt.
    ''' </summary>
    Private Sub Btn_Init_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Init.Click
        Try

            Dim Str_Msg As String = Nothing
            Dim TP_NSD_DataFileInfoName As NSDDataFile.NSD_DataFileInfoName = Nothing

            TP_NSD_DataFileInfoName = CType(Cmb_DenpyouName.SelectedItem, NSDDataFile.NSD_DataFileInfoName)
            Str_Msg = "「" & TP_NSD_DataFileInfoName.Name & "」"
            Str_Msg = Str_Msg & vbCrLf
            Str_Msg = Str_Msg & "の移動設定を初期化します。"
            Str_Msg = Str_Msg & vbCrLf
            Str_Msg = Str_Msg & "よろしいですか？"

            If Mdl_Msg.NSDMsgBox(Str_Msg, MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.Yes Then
                'データ初期化

                Call Cls_SystemTableWrite.Init_DenpyouMoveInfo(Nothing, IntCls_DataStyleNo + 1, True)

                Call Cls_SystemTableWrite.Write_DenpyouMoveInfo(Cls_SystemTableWrite.DenpyouMoveInfo(IntCls_DataStyleNo + 1))

                If Cls_SystemTableWrite IsNot Nothing Then
                    Call Cls_SystemTableWrite.Dispose()
                    Cls_SystemTableWrite = Nothing
                End If

                Cls_SystemTableWrite = New NSDSystemTableWrite
                Call Cls_SystemTableWrite.Init_InputInfo(Nothing, -1, -1)

                Call Cls_SystemTableWrite.Init_DenpyouMoveInfo(Nothing, -1, False)

                Call Mdl_Msg.NSDMsgBox("初期化しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, Nothing)

                ' Rebuilding the list also leaves edit mode; the two assignments below then clear
                ' both check boxes.
                Call Cmb_DenpyouName_SelectedIndexChanged_Sub()

                Chk_Init.Checked = False
                Chk_Change.Checked = False

            End If

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Walks the rows bottom to top in the same order as OK_Button_Click_Sub and reads each row's
    ''' tag without changing anything.
    ''' </summary>
    Private Sub DebugListView()

        With LV_List1
            For Int_Loop1 As Integer = .Items.Count - 1 To 0 Step -1

                Dim Lvi As ListViewItem = .Items(Int_Loop1)
                Dim Itm As NSD_PG_Item = CType(Lvi.Tag, NSD_PG_Item)

                With Itm
                End With

            Next Int_Loop1
        End With

    End Sub


End Class

''' <summary>
''' A modal dialog for viewing and editing the list of setting entries held in Cls_SettingFileList,
''' shown one entry per row in LV_FM_01. The caller passes the list in through SettingFileList, Load
''' builds the columns and one row per array element, and every later change keeps row i showing
''' Cls_ItemList(i). Add and Edit run Dialog_SettingFileDetail and store clones of its result; Up,
''' Down and Delete reorder or shift the array and then refresh the rows. ItemCheck allows only one
''' checked row, and OK turns that row's index into IntCls_StartItemNo (or -1) before the caller
''' reads SettingFileList back.
''' </summary>
Public Class Dialog_SettingFileList

    ''' <summary>
    ''' OK ボタンの場合の処理
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim IntLoopCounter As Integer
        Dim InsIntLoopCounter As Integer

        ' Any exception here is swallowed, and the dialog still closes with OK below.
        Try
            With LV_FM_01
                ' With no rows left, every element is cleared and the whole list becomes Nothing,
                ' so the caller reads Nothing from SettingFileList.
                If .Items.Count = 0 Then
                    If Cls_SettingFileList IsNot Nothing Then
                        If Cls_SettingFileList.Cls_ItemList IsNot Nothing Then
                            For IntLoopCounter = 0 To Cls_SettingFileList.Cls_ItemList.Length - 1 Step 1
                                Cls_SettingFileList.Cls_ItemList(IntLoopCounter) = Nothing
                            Next IntLoopCounter
                        End If
                    End If
                    Cls_SettingFileList = Nothing
                Else
                    ' -1 is kept as the start number when no row is checked.
                    Cls_SettingFileList.IntCls_StartItemNo = -1
                    If Cls_SettingFileList IsNot Nothing Then
                        If Cls_SettingFileList.Cls_ItemList IsNot Nothing Then
                            ' The array is only cut down to the row count. For example, 5 elements
                            ' and 3 rows becomes ReDim Preserve to upper bound 2, which keeps
                            ' elements 0 to 2.
                            If .Items.Count <> Cls_SettingFileList.Cls_ItemList.Length Then
                                If .Items.Count < Cls_SettingFileList.Cls_ItemList.Length Then
                                    ReDim Preserve Cls_SettingFileList.Cls_ItemList(.Items.Count - 1)
                                End If
                            End If
                            ' The index of the first checked row becomes the start number.
                            ' ItemCheck allows only one checked row, so checking row 2 gives
                            ' IntCls_StartItemNo = 2.
                            For InsIntLoopCounter = 0 To Cls_SettingFileList.Cls_ItemList.Length - 1 Step 1
                                If .Items(InsIntLoopCounter).Checked Then
                                    Cls_SettingFileList.IntCls_StartItemNo = InsIntLoopCounter
                                    Exit For
                                End If
                            Next InsIntLoopCounter
                        End If
                    End If
                End If
            End With
        Catch ex As Exception

        End Try

        ' OK is returned even if the block above failed part way.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' キャンセル ボタンの場合の処理
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel only sets the result. The caller decides from it whether to read SettingFileList.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' 設定ファイルリスト
    ''' </summary>
    Property SettingFileList As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo
        Get
            ' Returns the same object the dialog has been editing. Add, Edit, Up, Down and Delete
            ' change this object directly.
            Return Cls_SettingFileList
        End Get
        Set(value As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo)
            ' The reference is stored as given and is not copied. Set it before ShowDialog,
            ' because Load builds the rows from it.
            Cls_SettingFileList = value
        End Set
    End Property


    ''' <summary>
    ''' 設定ファイルリスト
    ''' </summary>
    Private Cls_SettingFileList As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo = Nothing
    ''' <summary>
    ''' 設定読込ファイル情報
    ''' </summary>
    Private Cls_DS_RFNI As New NSD_DenpyoDataInfo.NSD_DenpyouSetting_ReadFileNameInfo

    ''' <summary>
    ''' ロード時の処理
    ''' </summary>
    Private Sub Dialog_SettingFileList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Any failure while building the columns or rows is swallowed, leaving the list partly
            ' filled.
            Me.FormBorderStyle = FormBorderStyle.Sizable
            With LV_FM_01
                ' The order in which columns are added fixes the sub-item indexes 0 to 12 that
                ' LV_ChangeOneData writes to. Only the first three get an explicit width of 200.
                .Items.Clear()
                .Columns.Add("設定名")
                .Columns(0).Width = 200
                .Columns.Add("設定ファイル名")
                .Columns(1).Width = 200
                .Columns.Add("データファイル名")
                .Columns(2).Width = 200
                .Columns.Add("データ選択種類")
                .Columns.Add("固定値の値")
                .Columns.Add("固定値の開始位置")
                .Columns.Add("日付確認の有無")
                .Columns.Add("日付確認の形式")
                .Columns.Add("日付確認の確認方法")
                .Columns.Add("日付確認の開始位置")
                .Columns.Add("拡張子")
                .Columns.Add("プリンター設定パターン")
                .Columns.Add("移動フォルダ")
            End With

            ' Rows are added in array order so that each row index equals its array index.
            If Cls_SettingFileList IsNot Nothing Then
                If Cls_SettingFileList.Cls_ItemList IsNot Nothing Then
                    Dim IntLoopCounter As Integer

                    For IntLoopCounter = 0 To Cls_SettingFileList.Cls_ItemList.Length - 1 Step 1
                        LV_AddOneData(IntLoopCounter)
                    Next IntLoopCounter
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' 本フォームを閉じる場合、呼び出し元フォームで生成した各種クラスを解放
    ''' </summary>
    Private Sub Dialog_SettingFileList_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Only Cls_DS_RFNI, which this form created, is disposed. The settings list is just
        ' dereferenced, because the caller still holds it.
        Try
            If Cls_DS_RFNI IsNot Nothing Then
                Cls_DS_RFNI.Dispose()
                Cls_DS_RFNI = Nothing
            End If

            If Cls_SettingFileList IsNot Nothing Then
                Cls_SettingFileList = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 下ボタンの場合の処理
    ''' </summary>
    Private Sub Btn_Down_1_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Down_1.Click
        Try
            ' SelectedItems(0) throws when nothing is selected, and the Catch swallows it.
            ' SelectedIndexChanged disables this button in that case and when the last row is
            ' selected.
            Dim OldIndex As Integer = LV_FM_01.SelectedItems(0).Index
            Dim NewIndex As Integer

            ' Moving down swaps with the next row. For example, selected row 2 trades places with
            ' row 3.
            NewIndex = OldIndex + 1

            Call ChangeItemData(OldIndex, NewIndex)

            ' Selecting the moved row keeps the selection with the entry and lets
            ' SelectedIndexChanged recompute which buttons are enabled.
            LV_FM_01.Items(NewIndex).Selected = True

            LV_FM_01.Focus()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' 上ボタンの場合の処理
    ''' </summary>
    Private Sub Btn_Up_1_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Up_1.Click
        Try
            Dim OldIndex As Integer = LV_FM_01.SelectedItems(0).Index
            Dim NewIndex As Integer

            ' Moving up swaps with the row above. The button is disabled on row 0, so NewIndex is
            ' not meant to go below 0.
            NewIndex = OldIndex - 1

            Call ChangeItemData(OldIndex, NewIndex)

            LV_FM_01.Items(NewIndex).Selected = True

            LV_FM_01.Focus()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' データの入れ替え
    ''' </summary>
    Private Sub ChangeItemData(ByVal IntVal_Index As Integer, ByVal IntVal_Index2 As Integer)
        ' Swaps two array elements and then the text and check state of their rows. For example,
        ' with A at index 1 and B at index 2, the result is B at 1 and A at 2, with each row still
        ' matching its element.
        Try
            Dim OldItem As New NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo
            Dim NewItem As New NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo


            ' Both elements are cloned before either slot is cleared, so each copy survives the
            ' overwrite.
            OldItem = CType(Cls_SettingFileList.Cls_ItemList(IntVal_Index).Clone(), NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo)
            NewItem = CType(Cls_SettingFileList.Cls_ItemList(IntVal_Index2).Clone(), NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo)

            Cls_SettingFileList.Cls_ItemList(IntVal_Index) = Nothing
            Cls_SettingFileList.Cls_ItemList(IntVal_Index2) = Nothing

            ' Each slot gets a fresh clone of the other's copy.
            Cls_SettingFileList.Cls_ItemList(IntVal_Index) = CType(NewItem.Clone(), NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo)
            Cls_SettingFileList.Cls_ItemList(IntVal_Index2) = CType(OldItem.Clone(), NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo)

            ' The text of the two rows is rewritten and the check marks are swapped so that they
            ' follow the moved entries.
            Call LV_ChangeOneData(IntVal_Index)
            Call LV_ChangeOneData(IntVal_Index2)

            ' Both check states are read before either is written. Setting a row to checked makes
            ' ItemCheck uncheck every other row, and reading afterwards would lose the original
            ' state.
            Dim BlnChecked As Boolean = LV_FM_01.Items(IntVal_Index).Checked
            Dim BlnChecked2 As Boolean = LV_FM_01.Items(IntVal_Index2).Checked
            LV_FM_01.Items(IntVal_Index).Checked = BlnChecked2
            LV_FM_01.Items(IntVal_Index2).Checked = BlnChecked

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 追加ボタンの場合の処理
    ''' </summary>
    Private Sub Btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Add.Click

        ' Exceptions, including a failed clone, are swallowed and leave the list unchanged at that
        ' point.
        Try
            Using AddInstance As New Dialog_SettingFileDetail
                With AddInstance
                    ' Set to True here and to False in Btn_Edit_Click, for the add case.
                    .AddOrEdit = True
                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        Dim IntWk As Integer = 0
                        ' The first entry creates a new list object. IntWk stays 0 so the array
                        ' gets one slot.
                        If Cls_SettingFileList Is Nothing Then
                            Cls_SettingFileList = New NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo
                        Else
                            If Cls_SettingFileList.Cls_ItemList IsNot Nothing Then
                                IntWk = Cls_SettingFileList.Cls_ItemList.Length
                            End If
                        End If
                        ' ReDim Preserve on an array that is Nothing creates a new one. With 3
                        ' existing entries, IntWk = 3 and the upper bound becomes 3, giving a new
                        ' last slot 3.
                        ReDim Preserve Cls_SettingFileList.Cls_ItemList(IntWk)
                        Cls_SettingFileList.Cls_ItemList(IntWk) = New NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo
                        ' A clone is stored because the detail dialog, and whatever it holds, is
                        ' disposed when the Using block ends.
                        Cls_SettingFileList.Cls_ItemList(IntWk) = CType(.SettingFile.Clone(), NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo)

                        ' The new element is last, so appending its row keeps row and array
                        ' indexes equal.
                        Call LV_AddOneData(IntWk)
                    End If
                End With
            End Using

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 編集ボタンの場合の処理
    ''' </summary>
    Private Sub Btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Edit.Click
        Try
            Using EditInstance As New Dialog_SettingFileDetail
                With EditInstance
                    .AddOrEdit = False
                    ' This throws when no row is selected. The Catch swallows it, and the button
                    ' is disabled in that state anyway.
                    Dim IntWk As Integer = LV_FM_01.SelectedItems(0).Index
                    ' The detail dialog receives a clone, so cancelling it leaves the stored entry
                    ' untouched.
                    .SettingFile = CType(Cls_SettingFileList.Cls_ItemList(IntWk).Clone(), NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo)

                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' On OK the edited clone replaces the element, and the existing row's text
                        ' is rewritten in place.
                        Cls_SettingFileList.Cls_ItemList(IntWk) = CType(.SettingFile.Clone(), NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo)
                        Call LV_ChangeOneData(IntWk)
                    End If
                End With
            End Using

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 削除ボタンの場合の処理
    ''' </summary>
    Private Sub Btn_Delete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Delete.Click
        Try
            ' The confirmation shows the setting name from column 0. Answering No leaves
            ' everything as it was.
            Dim IntVal_Index As Integer = LV_FM_01.SelectedItems(0).Index
            '「本当に削除しますか？MessageBoxButtons.YesNoボタン表示
            If NSDMsgBox("設定名「" & LV_FM_01.Items(IntVal_Index).SubItems(0).Text & "」を削除します。" & vbCrLf & _
                      "よろしいですか？", MessageBoxButtons.YesNo, Nothing, _
                      MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Dim IntLoopCounter As Integer
            Dim Insd_DenpyouSettingFileInfo As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo

            ' Deleting the only entry sets the whole list to Nothing, the same state OK produces
            ' for an empty list.
            If Cls_SettingFileList.Cls_ItemList.Length = 1 Then
                Cls_SettingFileList.Cls_ItemList(0) = Nothing
                Cls_SettingFileList = Nothing

            Else
                ' Elements after the deleted index are shifted left by cloning each next element
                ' into the current slot. For example, deleting index 1 of 4 runs the loop for 1
                ' and 2, so slot 1 gets a clone of 2 and slot 2 gets a clone of 3.
                For IntLoopCounter = IntVal_Index To (Cls_SettingFileList.Cls_ItemList.Length - 1) - 1 Step 1
                    Cls_SettingFileList.Cls_ItemList(IntLoopCounter) = Nothing
                    If (Cls_SettingFileList.Cls_ItemList.Length - 1) >= (IntLoopCounter + 1) Then
                        Insd_DenpyouSettingFileInfo = New NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo
                        Insd_DenpyouSettingFileInfo = CType(Cls_SettingFileList.Cls_ItemList(IntLoopCounter + 1).Clone(), NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo)
                        Cls_SettingFileList.Cls_ItemList(IntLoopCounter) = Insd_DenpyouSettingFileInfo
                    End If
                Next IntLoopCounter

                With Cls_SettingFileList
                    ' The now-duplicated last slot is cleared. Length - 2 is used as the upper
                    ' bound, so 4 elements shrink to 3 (indexes 0 to 2).
                    .Cls_ItemList(.Cls_ItemList.Length - 1) = Nothing
                    ReDim Preserve .Cls_ItemList(.Cls_ItemList.Length - 2)
                End With
            End If

            ' All rows are rebuilt from the array instead of removing one row, so row indexes line
            ' up again. BeginUpdate, with EndUpdate in Finally, stops repeated redraws.
            With LV_FM_01
                Try
                    .BeginUpdate()

                    .Items.Clear()

                    If Cls_SettingFileList IsNot Nothing Then
                        Dim IntLoop As Integer
                        For IntLoop = 0 To Cls_SettingFileList.Cls_ItemList.Length - 1 Step 1
                            Call LV_AddOneData(IntLoop)
                        Next IntLoop
                    End If

                    ' The selection stays at the same position, clamped to the new last row. For
                    ' example, deleting index 2 of 3 rows leaves 2 rows and selects index 1.
                    If (.Items.Count - 1) <= IntVal_Index Then
                        IntVal_Index = .Items.Count - 1
                    End If

                    ' IntVal_Index is -1 only when no rows remain. The buttons that need a
                    ' selection are then turned off here.
                    If IntVal_Index >= 0 Then
                        .Items(IntVal_Index).Selected = True
                    Else
                        '↑ボタン使用不可
                        Btn_Up_1.Enabled = False
                        '↓ボタン使用不可
                        Btn_Down_1.Enabled = False
                        '編集ボタン不可
                        Btn_Edit.Enabled = False
                        '削除ボタン使用不可
                        Btn_Delete.Enabled = False
                    End If

                Catch ex As Exception

                Finally
                    .EndUpdate()

                End Try
            End With

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' LVを１つのみ選択するようにする処理
    ''' </summary>
    Private Sub LV_FM_01_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles LV_FM_01.ItemCheck

        ' ItemCheck fires before the new state is applied. When a row is being checked, every
        ' other checked row is unchecked, so at most one row is checked for OK to read as the
        ' start entry.
        Try
            If e.NewValue = CheckState.Checked Then
                With CType(sender, ListView)
                    Dim IntLoopCounter As Integer
                    For IntLoopCounter = 0 To .Items.Count - 1 Step 1
                        If IntLoopCounter <> e.Index Then
                            If .Items(IntLoopCounter).Checked = True Then
                                ' This assignment raises ItemCheck again with NewValue Unchecked,
                                ' which skips the loop, so there is no recursion.
                                .Items(IntLoopCounter).Checked = False
                            End If
                        End If
                    Next IntLoopCounter
                End With
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' LVの選択変更時の処理
    ''' </summary>
    Private Sub LV_FM_01_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LV_FM_01.SelectedIndexChanged

        ' Enables the buttons to match the selection. With nothing selected, all four are off. Up
        ' is off on the first row, Down is off on the last, and both are off when there is only
        ' one row.
        Try
            With CType(sender, ListView)
                If (.SelectedItems Is Nothing OrElse .SelectedItems.Count = 0) Then
                    '↑ボタン使用不可
                    Btn_Up_1.Enabled = False
                    '↓ボタン使用不可
                    Btn_Down_1.Enabled = False
                    '編集ボタン不可
                    Btn_Edit.Enabled = False
                    '削除ボタン使用不可
                    Btn_Delete.Enabled = False
                    Exit Sub
                End If

                If .Items.Count <= 1 Then
                    Btn_Up_1.Enabled = False
                    Btn_Down_1.Enabled = False
                Else
                    '上下ボタンの制御
                    If .SelectedItems(0).Index = 0 Then
                        '↑ボタン使用不可
                        Btn_Up_1.Enabled = False

                    Else
                        '↑ボタン使用可
                        Btn_Up_1.Enabled = True

                    End If

                    ' The selected item is compared by reference with the last row to decide
                    ' whether Down can be used.
                    If .SelectedItems(0) Is .Items(.Items.Count - 1) Then
                        '↓ボタン使用不可
                        Btn_Down_1.Enabled = False

                    Else
                        '↓ボタン使用可
                        Btn_Down_1.Enabled = True

                    End If
                End If

                '編集ボタン可
                Btn_Edit.Enabled = True
                '削除ボタン可
                Btn_Delete.Enabled = True
            End With

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' データを追加する
    ''' </summary>
    Private Sub LV_AddOneData(ByVal IntVal_Index As Integer)

        ' Appends one row for Cls_ItemList(IntVal_Index), with sub-items in the column order set
        ' in Load. It must be called in index order, because the new row goes at the end.
        Try
            Dim InsListViewItem As ListViewItem = Nothing
            With Cls_SettingFileList.Cls_ItemList(IntVal_Index)
                InsListViewItem = LV_FM_01.Items.Add(.Str_Name)
                InsListViewItem.SubItems.Add(.Str_SettingInfoFileName)
                InsListViewItem.SubItems.Add(.Str_DataFileName)
                ' Column 3 shows a description of the data file reading style: one file, several
                ' files chosen by the user, or several files chosen automatically.
                Select Case .Int_DataFileStyle
                    Case NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE.Style_Read_OneFile
                        InsListViewItem.SubItems.Add("1ファイルを読み込みます。")

                    Case NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE.Style_Read_Select_AnyFile
                        InsListViewItem.SubItems.Add("複数ファイルを選択し読み込みます。")

                    Case NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE.Style_Read_Auto_AnyFile
                        InsListViewItem.SubItems.Add("複数ファイルを自動選択し読み込みます。")

                End Select

                InsListViewItem.SubItems.Add(.Str_ReadFileInfo_Fix_Value)

                InsListViewItem.SubItems.Add(.Int_ReadFileInfo_Fix_StartNo)

                ' Column 6 shows ○ when the file name contains a date and × when it does not.
                Select Case .Bln_ReadFileInfo_Date_Contained
                    Case False
                        InsListViewItem.SubItems.Add("×")

                    Case True
                        InsListViewItem.SubItems.Add("○")

                End Select

                ' Int_ReadFileInfo_Date_Format is used as an index into Cls_DS_RFNI.ItemList, and
                ' that item's Display text is shown.
                With CType(Cls_DS_RFNI.ItemList(.Int_ReadFileInfo_Date_Format), NSD_DenpyoDataInfo.NSD_DenpyouSetting_ReadFileNameInfo.NSD_DenpyouSetting_ReadFileNameInfo_Item)
                    InsListViewItem.SubItems.Add(.Display)
                End With

                ' Check style 0 means checking from the start of the file name, and 1 means
                ' checking from the end.
                Select Case .Int_ReadFileInfo_Date_CheckStyle
                    Case 0
                        InsListViewItem.SubItems.Add("ファイル名の先頭から確認します。")
                    Case 1
                        InsListViewItem.SubItems.Add("ファイル名の最後から確認します。")
                End Select

                InsListViewItem.SubItems.Add(.Int_ReadFileInfo_Date_Check_StartNo)
                InsListViewItem.SubItems.Add(.Str_ReadFileInfo_Date_ExeName)
                ' A new printer layout object is created for each row to turn Int_PrinterPatternNo
                ' into its pattern name, and it is disposed right after.
                Using Cls_PrinterInfo As New NSDClass.NSD_PrinterInfo.NSD_PrinterLayoutStdInfo
                    InsListViewItem.SubItems.Add(Cls_PrinterInfo.GetStdPattenName(.Int_PrinterPatternNo))
                End Using
                InsListViewItem.SubItems.Add(.Str_MoveFolderName)
            End With

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 指定されたアイテムを変更する
    ''' </summary>
    Private Sub LV_ChangeOneData(ByVal IntVal_Index As Integer)

        ' Rewrites the text of the existing row IntVal_Index from the array element. The row must
        ' already exist, and indexes 0 to 12 follow the column order set in Load.
        Try
            Dim InsListViewItem As ListViewItem = Nothing
            With Cls_SettingFileList.Cls_ItemList(IntVal_Index)
                InsListViewItem = LV_FM_01.Items(IntVal_Index)
                ' SubItems(0) is the row's own text, the setting name.
                InsListViewItem.SubItems(0).Text = .Str_Name
                InsListViewItem.SubItems(1).Text = .Str_SettingInfoFileName
                InsListViewItem.SubItems(2).Text = .Str_DataFileName
                Select Case .Int_DataFileStyle
                    Case NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE.Style_Read_OneFile
                        InsListViewItem.SubItems(3).Text = "1ファイルを読み込みます。"

                    Case NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE.Style_Read_Select_AnyFile
                        InsListViewItem.SubItems(3).Text = "複数ファイルを選択し読み込みます。"

                    Case NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE.Style_Read_Auto_AnyFile
                        InsListViewItem.SubItems(3).Text = "複数ファイルを自動選択し読み込みます。"
                End Select

                InsListViewItem.SubItems(4).Text = .Str_ReadFileInfo_Fix_Value

                InsListViewItem.SubItems(5).Text = .Int_ReadFileInfo_Fix_StartNo

                Select Case .Bln_ReadFileInfo_Date_Contained
                    Case False
                        InsListViewItem.SubItems(6).Text = "×"

                    Case True
                        InsListViewItem.SubItems(6).Text = "○"

                End Select

                ' The date format display text comes from the same Cls_DS_RFNI lookup that
                ' LV_AddOneData uses.
                With CType(Cls_DS_RFNI.ItemList(.Int_ReadFileInfo_Date_Format), NSD_DenpyoDataInfo.NSD_DenpyouSetting_ReadFileNameInfo.NSD_DenpyouSetting_ReadFileNameInfo_Item)
                    InsListViewItem.SubItems(7).Text = .Display
                End With

                Select Case .Int_ReadFileInfo_Date_CheckStyle
                    Case 0
                        InsListViewItem.SubItems(8).Text = "ファイル名の先頭から確認します。"
                    Case 1
                        InsListViewItem.SubItems(8).Text = "ファイル名の最後から確認します。"
                End Select

                InsListViewItem.SubItems(9).Text = (.Int_ReadFileInfo_Date_Check_StartNo)
                InsListViewItem.SubItems(10).Text = (.Str_ReadFileInfo_Date_ExeName)
                ' The printer pattern name is resolved the same way as when the row is added.
                Using Cls_PrinterInfo As New NSDClass.NSD_PrinterInfo.NSD_PrinterLayoutStdInfo
                    InsListViewItem.SubItems(11).Text = (Cls_PrinterInfo.GetStdPattenName(.Int_PrinterPatternNo))
                End Using
                InsListViewItem.SubItems(12).Text = (.Str_MoveFolderName)
            End With

        Catch ex As Exception

        End Try
    End Sub

End Class

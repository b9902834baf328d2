''' <summary>
''' Lets the user edit input-and-write settings held in ClsPub_PgInfo.Cls_SystemInfo and save them.
''' SetControl(True) fills check boxes, a grid with one row per master table and three numeric boxes
''' from those settings on load. SetControl(False) copies the controls back into the same shared
''' object just before WriteProgramIni persists it. The OK path, reached by button or by the
''' configured write key, can ask for confirmation first, then saves and closes with OK. The cancel
''' path, by button or end key, closes with Cancel and never copies the controls back, so edits are
''' dropped.
''' </summary>
Public Class Dialog_InputWrite

    ''' <summary>
    ''' Grid column indexes; the order must match both the order columns are added and the order
    ''' cells are added to each row in SetControl(True).
    ''' </summary>
    Private Enum NSDColumnsNo
        Columns_OutOnOff = 0
        Columns_ItemName
        Columns_Count
    End Enum

    ''' <summary>
    ''' Exceptions from the save path are reported inside OK_Button_Click_Sub, and a failed save
    ''' leaves the dialog open.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            Call OK_Button_Click_Sub()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OK_Button_Click_Sub()
        Try
            ' Confirmation is shown only when the saved setting asks for it; answering No returns
            ' with the dialog still open and nothing copied or written.
            If ClsPub_PgInfo.Cls_SystemInfo.Bln_BeforeWriteMsg = True Then
                If NSDMsgBox("設定内容を保存します。" & vbCrLf & "よろしいですか？",
                             MessageBoxButtons.YesNo,
                             Nothing,
                             MessageBoxIcon.Question,
                             MessageBoxDefaultButton.Button1,
                             Nothing) = System.Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If

            ' Controls are copied into the shared settings before writing; a failure here or in
            ' the write is caught below, so the dialog stays open, but values already copied
            ' remain in the in-memory settings.
            SetControl(False)
            Call WriteProgramIni(ClsPub_PgInfo, StrPub_ProgramIniFileName, StrPub_SystemIniFileName, False)

            ' DialogResult is set before Close so the caller sees OK only after a completed write.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            ' Shows the save-failure message with the exception text appended; the dialog stays
            ' open so the user can retry or cancel.
            Call NSDMsgBox("設定内容の保存に失敗しました。" & vbCrLf & ex.Message,
                           MessageBoxButtons.OK,
                           Nothing,
                           MessageBoxIcon.Error,
                           MessageBoxDefaultButton.Button1,
                           Nothing)
        End Try

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Try
            Call Cancel_Button_Click_Sub()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Nothing is read from the controls here, so the shared settings keep their values from before
    ''' the dialog opened.
    ''' </summary>
    Private Sub Cancel_Button_Click_Sub()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' True fills the controls from the settings and False copies them back. Errors while filling
    ''' are swallowed, leaving controls partly filled, while errors while copying back are rethrown
    ''' to the OK path.
    ''' </summary>
    Private Sub SetControl(ByVal BlnVal_Set As Boolean)
        Try
            If BlnVal_Set = False Then
                With ClsPub_PgInfo.Cls_SystemInfo

                    .Bln_WriteAfterNewData = Chk_All_01.Checked
                    .Bln_LastDataInputWrite = Chk_All_02.Checked
                    .Bln_BeforeWriteMsg = Chk_All_03.Checked
                    .Bln_SetAutoNo = Chk_All_04.Checked
                    .Bln_CheckNewDataUseReadData = Chk_All_05.Checked

                    .Bln_WriteAfterPrintData = Chk_Denpyou_01.Checked
                    .Bln_ChangeWriteNewPrintData = Chk_Denpyou_02.Checked
                    .Bln_DayPcDateTime = Chk_Denpyou_03.Checked

                    With DGV_Code
                        Dim RowCount As Integer = 0

                        ' The flag and digit arrays are indexed by TableNo, as their readers do.
                        ' Grid rows exist only for master tables, so row and array index differ.
                        For I As Integer = 0 To ClsPub_DataFile.UseTableName.Count - 1
                            ' FileNo indexes ClsPub_DataFile, while TableNo indexes the per-table
                            ' settings arrays.
                            Dim intNo As Integer = CType(ClsPub_DataFile.UseTableName.Item(I), NSDDataFile.NSD_DataFileInfoName).FileNo
                            Dim intTableNo As Integer = CType(ClsPub_DataFile.UseTableName.Item(I), NSDDataFile.NSD_DataFileInfoName).TableNo
                            If ClsPub_DataFile.Item(intNo).DataTableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER Then

                                ' Rows are read in the order SetControl(True) added them, one per
                                ' master table. If UseTableName lists FileNo 0 as master with
                                ' TableNo 0, FileNo 1 as non-master, and FileNo 2 as master with
                                ' TableNo 2, grid rows 0 and 1 go to array indexes 0 and 2. An
                                ' empty or non-numeric digit cell makes CInt throw, which aborts
                                ' the save.
                                ClsPub_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo(intTableNo) = CBool(DGV_Code.Rows(RowCount).Cells(NSDColumnsNo.Columns_OutOnOff).Value)
                                ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(intTableNo) = CInt(DGV_Code.Rows(RowCount).Cells(NSDColumnsNo.Columns_Count).Value)

                                RowCount += 1
                            End If
                        Next

                    End With
                    ' Decimal up-down values are converted to Integer; they already lie within
                    ' each control's Minimum and Maximum.
                    ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_GetSearchCount = Convert.ToInt32(NUD_ListCount01.Value)
                    ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_DispOut_OutCount = Convert.ToInt32(NUD_ListCount02.Value)
                    ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_GetWriteTableSearchCount = Convert.ToInt32(NUD_ListCount03.Value)

                End With

            ElseIf BlnVal_Set = True Then

                With ClsPub_PgInfo.Cls_SystemInfo
                    Chk_All_01.Checked = .Bln_WriteAfterNewData
                    Chk_All_02.Checked = .Bln_LastDataInputWrite
                    Chk_All_03.Checked = .Bln_BeforeWriteMsg
                    Chk_All_04.Checked = .Bln_SetAutoNo
                    Chk_All_05.Checked = .Bln_CheckNewDataUseReadData

                    Chk_Denpyou_01.Checked = .Bln_WriteAfterPrintData
                    Chk_Denpyou_02.Checked = .Bln_ChangeWriteNewPrintData
                    Chk_Denpyou_03.Checked = .Bln_DayPcDateTime

                    With DGV_Code

                        ' Clearing first keeps repeated calls from piling up columns.
                        .Columns.Clear()
                        Using COLUMNS As New DataGridViewColumn
                            With COLUMNS
                                ' Widths scale with the display rate, so a rate of 1.5 gives 60,
                                ' 315 and 75 pixels for the three columns.
                                .Width = CInt(40 * SngPub_DispSizeRate) : .SortMode = DataGridViewColumnSortMode.NotSortable
                            End With
                            .Columns.Add(COLUMNS)
                        End Using
                        Using COLUMNS As New DataGridViewColumn
                            With COLUMNS
                                .Width = CInt(210 * SngPub_DispSizeRate) : .SortMode = DataGridViewColumnSortMode.NotSortable
                            End With
                            .Columns.Add(COLUMNS)
                        End Using
                        Using COLUMNS As New DataGridViewTextBoxColumn
                            With COLUMNS
                                .Width = CInt(50 * SngPub_DispSizeRate) : .SortMode = DataGridViewColumnSortMode.NotSortable
                                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                                ' Limits the digit count to a single typed character, so only
                                ' values 0 to 9 can be entered by keyboard.
                                .MaxInputLength = 1
                            End With
                            COLUMNS.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .Columns.Add(COLUMNS)
                        End Using

                        .ColumnHeadersVisible = True
                        With .Columns(NSDColumnsNo.Columns_OutOnOff)
                            .HeaderText = "指定"
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        End With
                        With .Columns(NSDColumnsNo.Columns_ItemName)
                            .HeaderText = "内容"
                        End With
                        With .Columns(NSDColumnsNo.Columns_Count)
                            .HeaderText = "桁数"
                            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                        End With

                        ' Same walk and master-only filter as the save branch, which is what keeps
                        ' grid rows and table numbers aligned between the two directions.
                        For I As Integer = 0 To ClsPub_DataFile.UseTableName.Count - 1
                            Dim intNo As Integer = CType(ClsPub_DataFile.UseTableName.Item(I), NSDDataFile.NSD_DataFileInfoName).FileNo
                            Dim intTableNo As Integer = CType(ClsPub_DataFile.UseTableName.Item(I), NSDDataFile.NSD_DataFileInfoName).TableNo
                            If ClsPub_DataFile.Item(intNo).DataTableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER Then

                                Dim DGV_Row As New DataGridViewRow
                                ' The first two columns have no cell template, so each row
                                ' supplies its own cell types, added in enum order so indexes line
                                ' up.
                                DGV_Row.Cells.Add(New DataGridViewCheckBoxCell)
                                DGV_Row.Cells(NSDColumnsNo.Columns_OutOnOff).Value = ClsPub_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo(intTableNo)
                                DGV_Row.Cells(NSDColumnsNo.Columns_OutOnOff).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                                DGV_Row.ReadOnly = False

                                DGV_Row.Cells.Add(New DataGridViewTextBoxCell)
                                DGV_Row.Cells(NSDColumnsNo.Columns_ItemName).Value = ClsPub_DataFile.Item(intNo).CountSpecifyFieldDispName
                                ' The table name is display-only; only the check box and digit
                                ' count are editable and saved back.
                                DGV_Row.Cells(NSDColumnsNo.Columns_ItemName).ReadOnly = True
                                DGV_Row.Cells(NSDColumnsNo.Columns_ItemName).Style.BackColor = Color.LightGray

                                DGV_Row.Cells.Add(New DataGridViewTextBoxCell)
                                DGV_Row.Cells(NSDColumnsNo.Columns_Count).Value = ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(intTableNo)
                                DGV_Row.Cells(NSDColumnsNo.Columns_Count).Style.Alignment = DataGridViewContentAlignment.MiddleRight
                                DGV_Row.Cells(NSDColumnsNo.Columns_Count).ReadOnly = False

                                DGV_Code.Rows.Add(DGV_Row)

                            End If
                        Next

                        .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
                    End With

                    ' A stored value outside a control's Minimum or Maximum throws here, and the
                    ' exception is swallowed by the filling branch.
                    NUD_ListCount01.Value = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_GetSearchCount
                    NUD_ListCount02.Value = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_DispOut_OutCount
                    NUD_ListCount03.Value = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_GetWriteTableSearchCount

                End With
            End If

        Catch ex As Exception
            ' Only the save direction propagates errors, so OK can report them and keep the dialog
            ' open.
            If BlnVal_Set = False Then Throw
        End Try

    End Sub

    Private Sub Dialog_InputWrite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Controls and grid columns are built before SngPub_DispSizeRate is updated just
            ' below, so column widths use the rate already held in that shared field.
            Call SetControl(True)

            Using Ctl_StateInfo As New NSDClass.NSD_ControlStateInfo
                Ctl_StateInfo.GetInitState(Me)
                Ctl_StateInfo.SetStateStyle(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
                ' The rate derived from the client display size is stored in the shared field that
                ' SetControl uses for column widths.
                SngPub_DispSizeRate = Ctl_StateInfo.GetStateRate(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
            End Using

            Using Form_Position As New NSDClass.NSD_WindowsStartPosition
                ' Centres the dialog; any failure in Load is swallowed so the dialog still opens.
                Form_Position.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Dialog_InputWrite_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                ' The configured write key runs the same save path as OK, but only while OK_Button
                ' is enabled.
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_Write
                    If OK_Button.Enabled = True Then
                        Call OK_Button_Click_Sub()
                    End If

                ' The configured end key closes like Cancel, discarding edits.
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_END
                    Call Cancel_Button_Click_Sub()

            End Select
        Catch ex As Exception
        End Try
    End Sub

End Class

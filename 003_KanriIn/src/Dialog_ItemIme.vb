' Lets a user view and edit, per data table and data style, the input settings of each field: IME
' mode, allowed characters, input allowed, required input, multi-line and initial value. Load
' fills the table combo and builds the template combo cells. Picking a table loads its entries
' from Cls_SystemTableWrite into DGV_InputInfo through SetControl(True), with one tagged row per
' entry. Chk_Change switches the grid between view and edit mode, and OK reads the rows back
' through SetControl(False) and writes the entries. Each setting is shown as Japanese text, and
' the paired Get…Name/Get…Value functions convert between that text and the stored value, so their
' strings must match the item lists built in Load.
Option Explicit On
Public Class Dialog_ItemIme
#Region "定数"
    ''' <summary>
    ''' Grid column positions. SetControl adds cells to each row in exactly this order, so these
    ''' values double as cell indexes, and the combo columns 1 to 5 are built by a loop that counts
    ''' from 0 and compares against value - 1.
    ''' </summary>
    Private Enum NSDColumnsNo
        Columns_Name = 0
        Columns_IME = 1
        Columns_InputString = 2
        Columns_ReadOnly = 3
        Columns_Necessary = 4
        Columns_Multiline = 5
        Columns_InitValue = 6
    End Enum
#End Region

#Region "変数(型)"
    ''' <summary>
    ''' Dataset情報保持構造体
    ''' </summary>
    Class NSD_RowTagInfo
        ''' <summary>
        ''' The settings entry this row shows, kept so view-mode styling can check the entry's
        ''' inside name without going back to Cls_SystemTableWrite.
        ''' </summary>
        Public EntryInfo As NSDSystemTableWrite.NSDTableItemInputInfo_Entry
        ''' <summary>
        ''' Position of the entry in Item(table, style).Items, used by SetControl(False) to write
        ''' each row back to the right entry. It stays -1 until set, and group header rows carry no
        ''' tag at all.
        ''' </summary>
        Public Index As Integer
        Sub New()
            EntryInfo = Nothing
            Index = -1
        End Sub
    End Class

    ''' <summary>
    ''' 入力選択保持構造体(インスタンス宣言はしない事！)
    ''' </summary>
    Class NSD_OneInputItem
        ''' <summary>
        ''' Label shown in the grid's combo list; the grid finds it through the Display property
        ''' named as DisplayMember.
        ''' </summary>
        Public Str_Name As String
        Public Int_String As NSDTextBox.INPUT_STRING
        Sub New()
            Str_Name = Nothing
            Int_String = NSDTextBox.INPUT_STRING.ALL
        End Sub
        ''' <summary>
        ''' Pairs a list label with its character-kind value; Load builds one instance per choice
        ''' for the template cell.
        ''' </summary>
        Sub New(ByVal StrVal_Name As String, _
                ByVal IntVal_String As NSDTextBox.INPUT_STRING)
            Try
                Str_Name = StrVal_Name
                Int_String = IntVal_String
            Catch ex As Exception

            End Try
        End Sub
        ''' <summary>
        ''' Bound by name through DisplayMember = "Display", so renaming this property would blank
        ''' the combo list.
        ''' </summary>
        Property Display() As String
            Get
                Return (Str_Name)
            End Get
            Set(ByVal value As String)
                Str_Name = value
            End Set
        End Property
        Property Value() As NSDTextBox.INPUT_STRING
            Get
                Return (Int_String)
            End Get
            Set(ByVal value As NSDTextBox.INPUT_STRING)
                Int_String = value
            End Set
        End Property
        ''' <summary>
        ''' Returns the label, so any place that turns the item into text shows the same string as
        ''' the combo list.
        ''' </summary>
        Overrides Function ToString() As String
            Return (Str_Name)
        End Function
    End Class

    ''' <summary>
    ''' 入力選択(IME)保持構造体(インスタンス宣言はしない事！)
    ''' </summary>
    Class NSD_OneIMEItem
        Public Str_Name As String
        Public Int_IME As System.Windows.Forms.ImeMode
        Sub New()
            Str_Name = Nothing
            Int_IME = Windows.Forms.ImeMode.On
        End Sub
        Sub New(ByVal StrVal_Name As String, _
                ByVal IntVal_IME As System.Windows.Forms.ImeMode)
            Try
                Str_Name = StrVal_Name
                Int_IME = IntVal_IME
            Catch ex As Exception

            End Try
        End Sub
        Property Display() As String
            Get
                Return (Str_Name)
            End Get
            Set(ByVal value As String)
                Str_Name = value
            End Set
        End Property
        Property Value() As System.Windows.Forms.ImeMode
            Get
                Return (Int_IME)
            End Get
            Set(ByVal value As System.Windows.Forms.ImeMode)
                Int_IME = value
            End Set
        End Property
        Overrides Function ToString() As String
            Return (Str_Name)
        End Function
    End Class

    ''' <summary>
    ''' ReadOnly選択保持構造体(インスタンス宣言はしない事！)
    ''' </summary>
    Class NSD_OneReadOnlyItem
        Public Str_Name As String
        Public Bln_Value As Boolean
        Sub New()
            Str_Name = Nothing
            Bln_Value = False
        End Sub
        Sub New(ByVal StrVal_Name As String, _
                ByVal BlnVal_Value As Boolean)
            Try
                Str_Name = StrVal_Name
                Bln_Value = BlnVal_Value
            Catch ex As Exception

            End Try
        End Sub
        Property Display() As String
            Get
                Return (Str_Name)
            End Get
            Set(ByVal value As String)
                Str_Name = value
            End Set
        End Property
        Property Value() As Boolean
            Get
                Return (Bln_Value)
            End Get
            Set(ByVal value As Boolean)
                Bln_Value = value
            End Set
        End Property
        Overrides Function ToString() As String
            Return (Str_Name)
        End Function
    End Class

    ''' <summary>
    ''' Necessary選択保持構造体(インスタンス宣言はしない事！)
    ''' </summary>
    Class NSD_OneNecessaryItem
        Public Str_Name As String
        Public Int_Value As NSDSystemTableWrite.NSD_NecessaryInput_Style
        Sub New()
            Str_Name = Nothing
            Int_Value = NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_OFF
        End Sub
        Sub New(ByVal StrVal_Name As String, _
                ByVal IntVal_Value As NSDSystemTableWrite.NSD_NecessaryInput_Style)
            Try
                Str_Name = StrVal_Name
                Int_Value = IntVal_Value
            Catch ex As Exception

            End Try
        End Sub
        Property Display() As String
            Get
                Return (Str_Name)
            End Get
            Set(ByVal value As String)
                Str_Name = value
            End Set
        End Property
        Property Value() As NSDSystemTableWrite.NSD_NecessaryInput_Style
            Get
                Return (Int_Value)
            End Get
            Set(ByVal value As NSDSystemTableWrite.NSD_NecessaryInput_Style)
                Int_Value = value
            End Set
        End Property
        Overrides Function ToString() As String
            Return (Str_Name)
        End Function
    End Class
#End Region

#Region "変数(その他)"
    ''' <summary>
    ''' Table number of the current combo selection; -1 until the first selection. Together with
    ''' IntCls_DataStyleNo it selects Cls_SystemTableWrite.Item(table, style), which every grid
    ''' method reads.
    ''' </summary>
    Dim IntCls_TableNo As Integer = -1                          '部署
    ''' <summary>
    ''' Data style number of the current selection; 0 for tables that have a single style.
    ''' </summary>
    Dim IntCls_DataStyleNo As Integer = 0                       '選択番号
    ''' <summary>
    ''' Holds the settings entries for all tables. Load creates it, FormClosing disposes it, and
    ''' SetControl reads and writes it.
    ''' </summary>
    Dim Cls_SystemTableWrite As NSDSystemTableWrite = Nothing
    ''' <summary>
    ''' Template cells. Load fills their item lists once, and SetControl clones one per row, so the
    ''' choices offered in every row come from here.
    ''' </summary>
    Public Cls_SourceIMECell As DataGridViewComboBoxCell = Nothing
    Public Cls_SourceInputStringCell As DataGridViewComboBoxCell = Nothing
    Public Cls_SourceReadOnlyCell As DataGridViewComboBoxCell = Nothing
    Public Cls_SourceNecessaryCell As DataGridViewComboBoxCell = Nothing
    Public Cls_Multiline As DataGridViewComboBoxCell = Nothing
#End Region

#Region "イベント処理"
#Region "「OK」ボタンクリック処理"
    ''' <summary>
    ''' Wraps the worker so that the F-key handler in KeyDown can run the same save path without a
    ''' click event.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            OK_Button_Click_Sub()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Saves the grid. The question is asked only when the system setting requests a confirmation
    ''' before writing, and answering No leaves the grid and edit mode as they are.
    ''' </summary>
    Private Sub OK_Button_Click_Sub()
        Try
            If ClsPub_PgInfo.Cls_SystemInfo.Bln_BeforeWriteMsg Then
                If NSDMsgBox("設定内容を登録します。" & vbNewLine & "よろしいですか？", _
                  MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, _
                             MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.No Then Exit Sub
            End If
            ' SetControl returns False when any step throws, because it catches all errors
            ' internally; the user then sees only the generic failure message.
            If SetControl(False) = False Then
                NSDMsgBox("設定内容の登録に失敗しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, Windows.Forms.MessageBoxDefaultButton.Button1, Nothing)
            Else
                NSDMsgBox("設定内容を登録しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, Windows.Forms.MessageBoxDefaultButton.Button1, Nothing)
                ' Unchecking raises Chk_Change.CheckedChanged, which returns the grid to view
                ' mode, disables OK and re-enables the table combo. It runs only after a
                ' successful save, so after a failure the user stays in edit mode and can retry.
                Chk_Change.Checked = False
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "「キャンセル」クリック処理"
    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Try
            Cancel_Button_Click_Sub()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Used by both the Cancel button and the END key. Setting DialogResult before Close tells the
    ''' caller the dialog was cancelled, even when settings were saved earlier.
    ''' </summary>
    Private Sub Cancel_Button_Click_Sub()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

#Region "Form Load処理"
    ''' <summary>
    ''' Form Load処理
    ''' </summary>
    Private Sub Dialog_ItemIme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Created only once per form instance, and prepared with the -1 arguments before any
            ' table is chosen; SetControl and Btn_Init_Click depend on it being non-null.
            If Cls_SystemTableWrite Is Nothing Then
                Cls_SystemTableWrite = New NSDSystemTableWrite
                Cls_SystemTableWrite.Init_InputInfo(Nothing, -1, -1)
            End If
            With Cmb_TableName
                .Items.Clear()
                Dim IntLoopTable As Integer
                Dim IntLoopDataStyle As Integer
                Dim Cls_FileInfo As NSDDataFile.NSD_DataFileInfo
                Dim IntVal_DataTableStyleKind As NSDDataFile.NSD_DATA_TABLE_STYLE
                Dim IntVal_CalcDataStyleEndNo As Integer
                Dim IntVal_CalcDataStyleStartNo As Integer
                ' Builds one combo entry per table style. A single-style table gives one entry
                ' with DataStyleNo 0, and a multi-style voucher table gives one entry for each
                ' style from 1 upward.
                For IntLoopTable = 0 To ClsPub_DataFile.UseTableName.Count - 1
                    Cls_FileInfo = ClsPub_DataFile.FileInfo( _
                                         CType(ClsPub_DataFile.UseTableName(IntLoopTable), NSDDataFile.NSD_DataFileInfoName).FileNo)
                    ' The style kind is copied so that voucher tables can be rewritten to
                    ' STYLE_MASTER below and share the master branch of the next Select.
                    IntVal_DataTableStyleKind = Cls_FileInfo.DataTableStyle
                    IntVal_CalcDataStyleStartNo = 0
                    IntVal_CalcDataStyleEndNo = 0
                    Select Case IntVal_DataTableStyleKind
                        Case NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER
                        Case NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_DENPYOU
                            ' STYLE_ONE_DATA is treated like a master table with just style 0.
                            ' STYLE_ONE_ANY_STYLE_DATA gets styles 0 to FileClass.Length - 1.
                            ' Every other voucher style is skipped with Continue For and never
                            ' appears in the combo.
                            Select Case Cls_FileInfo.DataTableDenpyouStyle
                                Case NSDDataFile.NSD_DENPYOU_DATA_STYLE.STYLE_ONE_DATA
                                    IntVal_DataTableStyleKind = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER
                                Case NSDDataFile.NSD_DENPYOU_DATA_STYLE.STYLE_ONE_ANY_STYLE_DATA
                                    ' When FileClass is not an array, the end number stays 0, so
                                    ' the table lists like a single-style master. For example, a
                                    ' FileClass of length 3 gives the styles 0 to 2.
                                    If IsArray(Cls_FileInfo.FileClass) = True Then IntVal_CalcDataStyleEndNo = Cls_FileInfo.FileClass.Length - 1
                                    IntVal_DataTableStyleKind = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER
                                Case Else
                                    Continue For
                            End Select
                    End Select
                    ' Tables whose kind is neither master nor a rewritten voucher kind fall
                    ' through here and add nothing to the combo.
                    Select Case IntVal_DataTableStyleKind
                        Case NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER
                            For IntLoopDataStyle = IntVal_CalcDataStyleStartNo To IntVal_CalcDataStyleEndNo
                                ' Default label parts for a single-style table: the table name
                                ' followed by "登録".
                                Dim StrTmpPartName As String = ClsPub_DataFile.UseTableName(IntLoopTable).Name.Clone
                                Dim StrTmpName As String = "登録"
                                ' Start and end differ only for multi-style voucher tables. For
                                ' those, style 0 is skipped, and each later style is labelled
                                ' "伝票入力" with no table name prefix.
                                If IntVal_CalcDataStyleStartNo <> IntVal_CalcDataStyleEndNo Then
                                    Select Case IntLoopDataStyle
                                        Case 0
                                            Continue For
                                        Case Else
                                            If Cls_FileInfo.DataTableDenpyouStyle <> NSDDataFile.NSD_DENPYOU_DATA_STYLE.STYLE_UNKNOWN Then
                                                StrTmpPartName = Nothing
                                                StrTmpName = "伝票入力"
                                            End If
                                            Dim BlnVal_SubName As Boolean = False
                                            ' A missing sub-name array, or an index past its end,
                                            ' throws here. The error is swallowed and
                                            ' BlnVal_SubName stays False, so the label falls back
                                            ' to the number in parentheses.
                                            Try
                                                If IsArray(Cls_FileInfo.FileClassSubName) = True Then
                                                    StrTmpName &= " - " & Cls_FileInfo.FileClassSubName(IntLoopDataStyle)
                                                    BlnVal_SubName = True
                                                End If
                                            Catch ex As Exception

                                            End Try
                                            ' Worked case: FileClass has length 3 and
                                            ' FileClassSubName has only one element. Style 1
                                            ' indexes element 1 and throws, giving "伝票入力(1)";
                                            ' style 2 gives "伝票入力(2)". With enough sub-names the
                                            ' label would read "伝票入力 - " followed by the sub-name.
                                            If BlnVal_SubName = False Then StrTmpName &= "(" & IntLoopDataStyle.ToString & ")"
                                    End Select
                                End If
                                ' Each combo item carries the FileNo, TableNo and DataStyleNo,
                                ' which SelectedIndexChanged and Btn_Init_Click read back by
                                ' casting SelectedItem.
                                Dim Cls_List As New NSDDataFile.NSD_DataFileInfoName
                                With Cls_List
                                    .Name = StrTmpPartName & StrTmpName
                                    .FileNo = CType(ClsPub_DataFile.UseTableName(IntLoopTable).FileNo, NSDDataFile.NSD_FILE_NO)
                                    .TableNo = ClsPub_DataFile.UseTableName(IntLoopTable).TableNo
                                    .DataStyleNo = IntLoopDataStyle
                                End With
                                .Items.Add(Cls_List)
                            Next
                    End Select
                Next
            End With
            ' The template cells are public, so a caller may set them before Load. Load creates
            ' only the missing ones and then appends the choices to whichever cell is present.
            If Cls_SourceIMECell Is Nothing Then
                Cls_SourceIMECell = New DataGridViewComboBoxCell
            End If
            ' These labels must match GetImeName and GetImeValue exactly, because the grid stores
            ' and reads the label text.
            Cls_SourceIMECell.Items.Add(New NSD_OneIMEItem( _
                                        "なし", System.Windows.Forms.ImeMode.NoControl))
            Cls_SourceIMECell.Items.Add(New NSD_OneIMEItem( _
                                        "オン", System.Windows.Forms.ImeMode.On))
            Cls_SourceIMECell.Items.Add(New NSD_OneIMEItem( _
                                        "オフ", System.Windows.Forms.ImeMode.Off))
            Cls_SourceIMECell.Items.Add(New NSD_OneIMEItem( _
                                        "ひらがな", System.Windows.Forms.ImeMode.Hiragana))
            Cls_SourceIMECell.Items.Add(New NSD_OneIMEItem( _
                                        "カタカナ", System.Windows.Forms.ImeMode.Katakana))
            Cls_SourceIMECell.Items.Add(New NSD_OneIMEItem( _
                                        "ｶﾀｶﾅ", System.Windows.Forms.ImeMode.KatakanaHalf))
            Cls_SourceIMECell.Items.Add(New NSD_OneIMEItem( _
                                        "全角英数字", System.Windows.Forms.ImeMode.AlphaFull))
            Cls_SourceIMECell.Items.Add(New NSD_OneIMEItem( _
                                        "半角英数字", System.Windows.Forms.ImeMode.Alpha))
            Cls_SourceIMECell.Items.Add(New NSD_OneIMEItem( _
                                        "自動", System.Windows.Forms.ImeMode.Inherit))

            ' DisplayMember makes the combo list show each item's Display property, that is, the
            ' label.
            Cls_SourceIMECell.DisplayMember = "Display"

            If Cls_SourceInputStringCell Is Nothing Then
                Cls_SourceInputStringCell = New DataGridViewComboBoxCell
            End If
            ' These labels must match GetInputStringName and GetInputStringValue exactly.
            Cls_SourceInputStringCell.Items.Add(New NSD_OneInputItem( _
                                        "全て", NSDTextBox.INPUT_STRING.ALL))
            Cls_SourceInputStringCell.Items.Add(New NSD_OneInputItem( _
                                        "数字", NSDTextBox.INPUT_STRING.Number))
            Cls_SourceInputStringCell.Items.Add(New NSD_OneInputItem( _
                                       "数字(マイナス有)", NSDTextBox.INPUT_STRING.Number2))
            Cls_SourceInputStringCell.Items.Add(New NSD_OneInputItem( _
                                        "金額", NSDTextBox.INPUT_STRING.Money))
            Cls_SourceInputStringCell.Items.Add(New NSD_OneInputItem( _
                                        "日付", NSDTextBox.INPUT_STRING.DateNo))
            Cls_SourceInputStringCell.Items.Add(New NSD_OneInputItem( _
                                        "郵便番号", NSDTextBox.INPUT_STRING.ZipCode))
            Cls_SourceInputStringCell.Items.Add(New NSD_OneInputItem( _
                                        "電話番号", NSDTextBox.INPUT_STRING.TelNo))
            Cls_SourceInputStringCell.Items.Add(New NSD_OneInputItem( _
                                       "E-Mailアドレス", NSDTextBox.INPUT_STRING.EMailAddress))
            Cls_SourceInputStringCell.Items.Add(New NSD_OneInputItem( _
                                       "アルファベット", NSDTextBox.INPUT_STRING.Alphabet))
            Cls_SourceInputStringCell.Items.Add(New NSD_OneInputItem( _
                                        "自動", NSDTextBox.INPUT_STRING.Auto))

            Cls_SourceInputStringCell.DisplayMember = "Display"

            If Cls_SourceReadOnlyCell Is Nothing Then
                Cls_SourceReadOnlyCell = New DataGridViewComboBoxCell
            End If
            ' "可" means input is allowed (ReadOnly False) and "不可" means read-only (True),
            ' matching GetReadOnlyName and GetReadOnlyValue.
            Cls_SourceReadOnlyCell.Items.Add(New NSD_OneReadOnlyItem( _
                                              "可", False))
            Cls_SourceReadOnlyCell.Items.Add(New NSD_OneReadOnlyItem( _
                                             "不可", True))

            Cls_SourceReadOnlyCell.DisplayMember = "Display"

            If Cls_SourceNecessaryCell Is Nothing Then
                Cls_SourceNecessaryCell = New DataGridViewComboBoxCell
            End If
            ' Only the "ON" and "OFF" labels are used by GetNecessaryValue; the Booleans stored
            ' with them are not read anywhere in this class.
            Cls_SourceNecessaryCell.Items.Add(New NSD_OneReadOnlyItem( _
                                              "ON", False))
            Cls_SourceNecessaryCell.Items.Add(New NSD_OneReadOnlyItem( _
                                             "OFF", True))

            Cls_SourceNecessaryCell.DisplayMember = "Display"

            If Cls_Multiline Is Nothing Then
                Cls_Multiline = New DataGridViewComboBoxCell
            End If
            ' The multi-line labels run opposite to the read-only labels: here "可" is True. They
            ' must match GetMultilineName and GetMultilineValue.
            Cls_Multiline.Items.Add(New NSD_OneReadOnlyItem( _
                                    "不可", False))
            Cls_Multiline.Items.Add(New NSD_OneReadOnlyItem( _
                                     "可", True))
            Cls_Multiline.DisplayMember = "Display"
            ' Scales the form to the client's display size setting and stores the rate in the
            ' shared SngPub_DispSizeRate.
            Using Cls_StateInfo As New NSDClass.NSD_ControlStateInfo
                With Cls_StateInfo
                    .GetInitState(Me)
                    .SetStateStyle(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
                    SngPub_DispSizeRate = .GetStateRate(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
                End With
            End Using
            ' Centres the dialog after scaling, so that the final size is used.
            Using Cls_StartPosition As New NSDClass.NSD_WindowsStartPosition
                With Cls_StartPosition
                    .SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
                End With
            End Using
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "フォームClose時処理"
    ''' <summary>
    ''' Disposes the settings holder and the template cells when the form closes. Each field is set
    ''' to Nothing so that a later Load would create fresh objects.
    ''' </summary>
    Private Sub Dialog_ItemIme_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Cls_SystemTableWrite Is Nothing = False Then
                Cls_SystemTableWrite.Dispose()
                Cls_SystemTableWrite = Nothing
            End If
            If Cls_SourceIMECell Is Nothing = False Then
                Cls_SourceIMECell.Dispose()
                Cls_SourceIMECell = Nothing
            End If
            If Cls_SourceInputStringCell Is Nothing = False Then
                Cls_SourceInputStringCell.Dispose()
                Cls_SourceInputStringCell = Nothing
            End If
            If Cls_SourceReadOnlyCell Is Nothing = False Then
                Cls_SourceReadOnlyCell.Dispose()
                Cls_SourceReadOnlyCell = Nothing
            End If
            If Cls_Multiline Is Nothing = False Then
                Cls_Multiline.Dispose()
                Cls_Multiline = Nothing
            End If
            If Cls_SourceNecessaryCell Is Nothing = False Then
                Cls_SourceNecessaryCell.Dispose()
                Cls_SourceNecessaryCell = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "KeyDown処理"
    ''' <summary>
    ''' Handles the system-defined write and end keys that are configured in the system key
    ''' settings.
    ''' </summary>
    Private Sub Dialog_ItemIme_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                ' The write key saves only when OK is enabled, that is, only in edit mode, so it
                ' follows the same rule as the button.
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_Write
                    If OK_Button.Enabled = True Then OK_Button_Click_Sub()
                ' The end key closes the dialog, except while the table combo list is open.
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_END
                    Dim BlnVal_Se As Boolean = False
                    If Cmb_TableName.DroppedDown = True Then BlnVal_Se = True
                    If BlnVal_Se = False Then Cancel_Button_Click_Sub()
            End Select
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "設定データ制御"
    ''' <summary>
    ''' 設定データの制御
    ''' </summary>
    ''' <param name="BlnVal_Set">True=画面セット/False=画面読取</param>
    Private Function SetControl(ByVal BlnVal_Set As Boolean) As Boolean
        ' Stays False unless one branch finishes without an exception, so callers can treat False
        ' as "nothing was written or shown".
        Dim BlnRet As Boolean = False
        Try
            '画面からの読取
            If BlnVal_Set = False Then
                With DGV_InputInfo
                    Dim IntLoop As Integer
                    Dim IntRowIndex As Integer = 0
                    For IntLoop = 0 To .RowCount - 1
                        ' Rows without a tag are the grey group header rows, which have no entry
                        ' to write.
                        If .Rows(IntLoop).Tag Is Nothing = True Then Continue For
                        ' Uses the index stored in the tag rather than the grid row number,
                        ' because header rows shift the grid rows away from the entry positions.
                        With CType(.Rows(IntLoop).Tag, NSD_RowTagInfo)
                            IntRowIndex = .Index
                        End With
                        ' The cell value is the label text that SetControl(True) or the combo
                        ' placed there; the Get…Value functions map it back, and unknown text
                        ' falls to their defaults.
                        Cls_SystemTableWrite.Item(IntCls_TableNo, _
                                             IntCls_DataStyleNo).Items(IntRowIndex).Txt_IMEMode = _
                                                    GetImeValue(.Rows(IntLoop).Cells(NSDColumnsNo.Columns_IME).Value)
                        Cls_SystemTableWrite.Item(IntCls_TableNo, _
                                             IntCls_DataStyleNo).Items(IntRowIndex).Txt_InputString = _
                                                    GetInputStringValue(.Rows(IntLoop).Cells(NSDColumnsNo.Columns_InputString).Value)
                        Cls_SystemTableWrite.Item(IntCls_TableNo, _
                                             IntCls_DataStyleNo).Items(IntRowIndex).Txt_ReadOnly = _
                                                    GetReadOnlyValue(.Rows(IntLoop).Cells(NSDColumnsNo.Columns_ReadOnly).Value)
                        ' Fixed styles keep their stored value. Only ON or OFF entries take the
                        ' grid's choice, so a fixed entry cannot be changed from this dialog.
                        Select Case Cls_SystemTableWrite.Item(IntCls_TableNo, _
                                             IntCls_DataStyleNo).Items(IntRowIndex).Int_NecessaryInput
                            Case NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_FixON
                            Case NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_FixOFF
                            Case Else
                                Cls_SystemTableWrite.Item(IntCls_TableNo, _
                                                     IntCls_DataStyleNo).Items(IntRowIndex).Int_NecessaryInput = _
                                                            GetNecessaryValue(.Rows(IntLoop).Cells(NSDColumnsNo.Columns_Necessary).Value)
                        End Select
                        Cls_SystemTableWrite.Item(IntCls_TableNo, _
                                             IntCls_DataStyleNo).Items(IntRowIndex).Bln_Multiline = _
                                                    GetMultilineValue(.Rows(IntLoop).Cells(NSDColumnsNo.Columns_Multiline).Value)
                        ' Initial values are not taken from the grid for the No and UseKind
                        ' fields, which SetControl(True) shows as read-only.
                        Select Case Cls_SystemTableWrite.Item(IntCls_TableNo, _
                                                         IntCls_DataStyleNo).Items(IntRowIndex).Str_InsideName
                            Case StrPub_Field_Name_No, StrPub_Field_Name_UseKind
                            Case Else
                                Cls_SystemTableWrite.Item(IntCls_TableNo, _
                                                          IntCls_DataStyleNo).Items(IntRowIndex).Str_InitValue = _
                                                      .Rows(IntLoop).Cells(NSDColumnsNo.Columns_InitValue).Value
                        End Select
                    Next
                End With
                ' Writes only the entries of the current table and style. All rows are copied into
                ' the entries first, so one write saves the whole grid.
                Cls_SystemTableWrite.Write_TableInputInfo( _
                                     Cls_SystemTableWrite.Item(IntCls_TableNo, _
                                         IntCls_DataStyleNo))
                BlnRet = True
            ElseIf BlnVal_Set = True Then
                ' Reloads the entries for the current table and style before building the grid, so
                ' the grid shows the stored settings rather than any earlier unsaved edits.
                Cls_SystemTableWrite.Read_TableInputInfo( _
                                     Cls_SystemTableWrite.Item(IntCls_TableNo, _
                                         IntCls_DataStyleNo))
                With DGV_InputInfo
                    ' Columns and rows are rebuilt from scratch each time, so switching tables
                    ' never keeps rows from the previous table.
                    .Columns.Clear()
                    .Rows.Clear()
                    Using Cls_TextCell As New DataGridViewTextBoxColumn
                        With Cls_TextCell
                            .HeaderText = "名前"
                            .ReadOnly = True
                            .Width = 150
                        End With
                        .Columns.Add(Cls_TextCell)
                    End Using
                    Dim IntLoop As Integer
                    ' Adds the five combo columns (IME, character kind, input allowed, required,
                    ' multi-line), which become grid columns 1 to 5 after the name column.
                    For IntLoop = 0 To 4
                        Using Cls_SelectCell As New DataGridViewComboBoxColumn
                            With Cls_SelectCell
                                Select Case IntLoop
                                    Case NSDColumnsNo.Columns_IME - 1
                                        .HeaderText = "IMEモード"
                                    Case NSDColumnsNo.Columns_InputString - 1
                                        .HeaderText = "文字種類"
                                    Case NSDColumnsNo.Columns_ReadOnly - 1
                                        .HeaderText = "入力有無"
                                    Case NSDColumnsNo.Columns_Necessary - 1
                                        .HeaderText = "必須入力"
                                    Case NSDColumnsNo.Columns_Multiline - 1
                                        .HeaderText = "複数行入力"
                                End Select
                                .ReadOnly = False
                                .Width = 100
                            End With
                            .Columns.Add(Cls_SelectCell)
                        End Using
                    Next
                    Using Cls_TextCell As New DataGridViewTextBoxColumn
                        With Cls_TextCell
                            .HeaderText = "初期値"
                            .ReadOnly = True
                            .Width = 150
                        End With
                        .Columns.Add(Cls_TextCell)
                    End Using
                    ' Remembers the group name of the previous entry, so a grey header row is
                    ' inserted only when the group changes.
                    Dim StrTmpHERERCHY As String = Nothing
                    Using Cls_Load As New NSDClass.NSD_StringInfo
                        For IntLoop = 0 To Cls_SystemTableWrite.Item(IntCls_TableNo, IntCls_DataStyleNo).Items.Length - 1
                            Dim Cls_AddRow As New DataGridViewRow
                            Dim IntTmpCell As Integer = 0
                            ' Splits the entry name at " - " into a group and its sub-names. An
                            ' entry whose name has no separator gets one piece and is shown
                            ' without a group.
                            Dim StrTmpName() As String = Cls_Load.NSDSplit( _
                                                             Cls_SystemTableWrite.Item( _
                                                                 IntCls_TableNo, _
                                                                 IntCls_DataStyleNo).Items(IntLoop).Str_Name, _
                                                                     " - ")
                            If StrTmpName.Length <> 1 Then
                                If StrTmpHERERCHY = StrTmpName(0) Then
                                Else
                                    ' The header row gets seven plain text cells, one per column,
                                    ' and no tag, which is how the read, edit-mode and CellEnter
                                    ' code recognise it.
                                    Cls_AddRow.Cells.Add(New DataGridViewTextBoxCell)
                                    Cls_AddRow.Cells(0).Value = StrTmpName(0)
                                    Cls_AddRow.Cells.Add(New DataGridViewTextBoxCell)
                                    Cls_AddRow.Cells(1).ReadOnly = True
                                    Cls_AddRow.Cells.Add(New DataGridViewTextBoxCell)
                                    Cls_AddRow.Cells(2).ReadOnly = True
                                    Cls_AddRow.Cells.Add(New DataGridViewTextBoxCell)
                                    Cls_AddRow.Cells(3).ReadOnly = True
                                    Cls_AddRow.Cells.Add(New DataGridViewTextBoxCell)
                                    Cls_AddRow.Cells(4).ReadOnly = True
                                    Cls_AddRow.Cells.Add(New DataGridViewTextBoxCell)
                                    Cls_AddRow.Cells(5).ReadOnly = True
                                    Cls_AddRow.Cells.Add(New DataGridViewTextBoxCell)
                                    Cls_AddRow.Cells(6).ReadOnly = True
                                    Cls_AddRow.DefaultCellStyle.BackColor = Color.Silver
                                    .Rows.Add(Cls_AddRow)
                                    ' After the header is added, a fresh row object is started for
                                    ' the entry itself.
                                    Cls_AddRow = Nothing
                                    Cls_AddRow = New DataGridViewRow
                                End If
                                StrTmpHERERCHY = StrTmpName(0)
                                Dim IntLoopHeader As Integer
                                ' Picks the last non-empty piece that is not "-" as the label. If
                                ' none qualifies, IntTmpCell stays 0 and the group name itself is
                                ' used.
                                For IntLoopHeader = 1 To StrTmpName.Length - 1
                                    If StrTmpName(IntLoopHeader) = "-" Then Continue For
                                    If String.IsNullOrEmpty(StrTmpName(IntLoopHeader)) = False Then
                                        IntTmpCell = IntLoopHeader
                                    End If
                                Next
                                ' The full-width space indents the entry under its grey group
                                ' header.
                                StrTmpName(IntTmpCell) = ("　") & StrTmpName(IntTmpCell)
                            Else
                                StrTmpHERERCHY = Nothing
                            End If
                            ' Cells must be added in NSDColumnsNo order, one per column, because
                            ' every later access indexes cells by those enum values.
                            Cls_AddRow.Cells.Add(New DataGridViewTextBoxCell)
                            Cls_AddRow.Cells(0).Value = StrTmpName(IntTmpCell)
                            Dim Cls_IME As New DataGridViewComboBoxCell
                            ' Each row gets a clone of the template cell, so it offers the same
                            ' choices that Load defined.
                            Cls_IME = Cls_SourceIMECell.Clone
                            Cls_AddRow.Cells.Add(Cls_IME)
                            Cls_AddRow.Cells(NSDColumnsNo.Columns_IME).Value = _
                                GetImeName(Cls_SystemTableWrite.Item(IntCls_TableNo, _
                                          IntCls_DataStyleNo).Items(IntLoop).Txt_IMEMode)
                            Dim Cls_String As New DataGridViewComboBoxCell
                            Cls_String = Cls_SourceInputStringCell.Clone
                            Cls_AddRow.Cells.Add(Cls_String)
                            Cls_AddRow.Cells(NSDColumnsNo.Columns_InputString).Value = _
                                GetInputStringName(Cls_SystemTableWrite.Item(IntCls_TableNo, _
                                          IntCls_DataStyleNo).Items(IntLoop).Txt_InputString)
                            Dim Cls_ReadOnly As New DataGridViewComboBoxCell
                            Cls_ReadOnly = Cls_SourceReadOnlyCell.Clone
                            Cls_AddRow.Cells.Add(Cls_ReadOnly)
                            Cls_AddRow.Cells(NSDColumnsNo.Columns_ReadOnly).Value = _
                                GetReadOnlyName(Cls_SystemTableWrite.Item(IntCls_TableNo, _
                                          IntCls_DataStyleNo).Items(IntLoop).Txt_ReadOnly)
                            ' ON and OFF entries get an editable combo. Fixed entries get a grey,
                            ' read-only text cell showing "ON" or "OFF", which CellEnter and
                            ' Chk_Change also treat as not editable.
                            Select Case Cls_SystemTableWrite.Item(IntCls_TableNo, _
                                      IntCls_DataStyleNo).Items(IntLoop).Int_NecessaryInput
                                Case NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_ON, _
                                      NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_OFF
                                    Dim Cls_Necessary As New DataGridViewComboBoxCell
                                    Cls_Necessary = Cls_SourceNecessaryCell.Clone
                                    Cls_AddRow.Cells.Add(Cls_Necessary)
                                    Cls_AddRow.Cells(NSDColumnsNo.Columns_Necessary).Value = _
                                        GetNecessaryName(Cls_SystemTableWrite.Item(IntCls_TableNo, _
                                                  IntCls_DataStyleNo).Items(IntLoop).Int_NecessaryInput)
                                Case NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_FixON, _
                                      NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_FixOFF
                                    Dim Cls_Necessary As New DataGridViewTextBoxCell
                                    Select Case Cls_SystemTableWrite.Item(IntCls_TableNo, _
                                                  IntCls_DataStyleNo).Items(IntLoop).Int_NecessaryInput
                                        Case NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_FixON
                                            Cls_Necessary.Value = "ON"
                                        Case NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_FixOFF
                                            Cls_Necessary.Value = "OFF"
                                    End Select
                                    Cls_AddRow.Cells.Add(Cls_Necessary)
                                    Cls_AddRow.Cells(NSDColumnsNo.Columns_Necessary).Style.BackColor = Color.Silver
                                    Cls_AddRow.Cells(NSDColumnsNo.Columns_Necessary).ReadOnly = True
                            End Select
                            ' The multi-line cell is always a combo cell.
                            ' Chk_Change_CheckedChanged_Sub casts it without checking, which
                            ' relies on this.
                            Dim Cls_MultilineCell As New DataGridViewComboBoxCell
                            Cls_MultilineCell = Cls_Multiline.Clone
                            Cls_AddRow.Cells.Add(Cls_MultilineCell)
                            Cls_AddRow.Cells(NSDColumnsNo.Columns_Multiline).Value = _
                                GetMultilineName(Cls_SystemTableWrite.Item(IntCls_TableNo, _
                                          IntCls_DataStyleNo).Items(IntLoop).Bln_Multiline)
                            ' Multi-line can be changed only for table number 13; in every other
                            ' table the cell is grey and read-only.
                            If IntCls_TableNo <> 13 Then
                                Cls_AddRow.Cells(NSDColumnsNo.Columns_Multiline).Style.BackColor = Color.Silver
                                Cls_AddRow.Cells(NSDColumnsNo.Columns_Multiline).ReadOnly = True
                            End If
                            Dim Cls_InitValue As New DataGridViewTextBoxCell
                            Cls_InitValue.Value = Cls_SystemTableWrite.Item(IntCls_TableNo, IntCls_DataStyleNo).Items(IntLoop).Str_InitValue
                            Cls_AddRow.Cells.Add(Cls_InitValue)
                            ' The No and UseKind fields show their initial value but lock it, and
                            ' SetControl(False) skips writing it back for them.
                            Select Case Cls_SystemTableWrite.Item(IntCls_TableNo, _
                                         IntCls_DataStyleNo).Items(IntLoop).Str_InsideName
                                Case StrPub_Field_Name_No, StrPub_Field_Name_UseKind
                                    Cls_AddRow.Cells(NSDColumnsNo.Columns_InitValue).ReadOnly = True
                                    Cls_AddRow.Cells(NSDColumnsNo.Columns_InitValue).Style.BackColor = Color.Silver
                                Case Else
                                    Cls_AddRow.Cells(NSDColumnsNo.Columns_InitValue).ReadOnly = False
                            End Select
                            ' The tag links the row to its entry and its index; the save path and
                            ' the edit-mode toggle both depend on it.
                            Dim Cls_RowInfo As New NSD_RowTagInfo
                            Cls_RowInfo.EntryInfo = Cls_SystemTableWrite.Item(IntCls_TableNo, IntCls_DataStyleNo).Items(IntLoop)
                            Cls_RowInfo.Index = IntLoop
                            Cls_AddRow.Tag = Cls_RowInfo
                            ' The DataInputLastDay field is shown but fully locked and grey in
                            ' every column, and Chk_Change keeps it locked in edit mode.
                            Select Case Cls_SystemTableWrite.Item(IntCls_TableNo, _
                                                             IntCls_DataStyleNo).Items(IntLoop).Str_InsideName
                                Case StrPub_Field_Name_DataInputLastDay
                                    Dim IntLoopColumn As Integer
                                    For IntLoopColumn = 0 To .ColumnCount - 1
                                        With Cls_AddRow.Cells(IntLoopColumn)
                                            .Style.BackColor = Color.Silver
                                            .ReadOnly = True
                                        End With
                                    Next
                            End Select
                            .Rows.Add(Cls_AddRow)
                        Next
                    End Using
                    ' The columns and rows are sized to their content after all rows exist, so the
                    ' fixed widths set above serve only as a starting size.
                    .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
                    .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
                End With
                BlnRet = True
            End If
        Catch ex As Exception

        End Try
        Return (BlnRet)
    End Function
#End Region

#Region "選択コンボクリック処理"
    ''' <summary>
    ''' Switching tables rebuilds the grid and forces view mode. Chk_Change is disabled at design
    ''' time or before a table is chosen, and it is enabled here once a table has been loaded.
    ''' </summary>
    Private Sub Cmb_TableName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_TableName.SelectedIndexChanged
        Try
            With Cmb_TableName
                Dim IntVal_FileNo As NSDDataFile.NSD_FILE_NO = CType(.SelectedItem, NSDDataFile.NSD_DataFileInfoName).FileNo
                If IntCls_TableNo <> -1 Then
                    If IntCls_TableNo <> CType(.SelectedItem, NSDDataFile.NSD_DataFileInfoName).TableNo Then
                    End If
                End If
                ' Both numbers must be stored before SetControl(True), which reads them to select
                ' the entry set.
                IntCls_TableNo = CType(.SelectedItem, NSDDataFile.NSD_DataFileInfoName).TableNo
                IntCls_DataStyleNo = CType(.SelectedItem, NSDDataFile.NSD_DataFileInfoName).DataStyleNo
            End With
            SetControl(True)
            Chk_Change.Enabled = True
            Chk_Change.Checked = False
            ' Called directly because setting Checked to False when it is already False raises no
            ' CheckedChanged event, and the new grid still needs its view-mode display styles.
            Chk_Change_CheckedChanged_Sub()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The system help-list key opens the table combo's list.
    ''' </summary>
    Private Sub Cmb_TableName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cmb_TableName.KeyDown
        Try
            Select Case e.KeyCode
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList
                    CType(sender, ComboBox).DroppedDown = True
            End Select
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "値セット制御"
    ''' <summary>
    ''' IMEモードの文字列制御
    ''' </summary>
    ''' <param name="IntVal_ImeMode">インプット文字列情報</param>
    Private Function GetImeName(ByVal IntVal_ImeMode As System.Windows.Forms.ImeMode) As String
        ' The text returned must be one of the labels in the IME list built in Load, or the combo
        ' cell cannot show it.
        Dim StrRet As String = Nothing
        Try
            ' Modes outside this list give Nothing.
            Select Case IntVal_ImeMode
                Case Windows.Forms.ImeMode.NoControl
                    StrRet = "なし"
                Case Windows.Forms.ImeMode.On
                    StrRet = "オン"
                Case Windows.Forms.ImeMode.Off
                    StrRet = "オフ"
                Case Windows.Forms.ImeMode.Hiragana
                    StrRet = "ひらがな"
                Case Windows.Forms.ImeMode.Katakana
                    StrRet = "カタカナ"
                Case Windows.Forms.ImeMode.KatakanaHalf
                    StrRet = "ｶﾀｶﾅ"
                Case Windows.Forms.ImeMode.Alpha
                    StrRet = "半角英数字"
                Case Windows.Forms.ImeMode.AlphaFull
                    StrRet = "全角英数字"
                Case Windows.Forms.ImeMode.Inherit
                    StrRet = "自動"
            End Select
        Catch ex As Exception

        End Try
        Return (StrRet)
    End Function

    ''' <summary>
    ''' IMEモードの選択制御
    ''' </summary>
    ''' <param name="StrVal_Name">インプット文字列情報からの逆引き</param>
    Private Function GetImeValue(ByVal StrVal_Name As String) As System.Windows.Forms.ImeMode
        ' Any text not listed, including Nothing, gives ImeMode.On.
        Dim IntRet As System.Windows.Forms.ImeMode = Windows.Forms.ImeMode.On
        ' Example: the text "ｶﾀｶﾅ" gives KatakanaHalf, while a mistyped label silently becomes On.
        Try
            Select Case StrVal_Name
                Case "なし"
                    IntRet = Windows.Forms.ImeMode.NoControl
                Case "オン"
                    IntRet = Windows.Forms.ImeMode.On
                Case "オフ"
                    IntRet = Windows.Forms.ImeMode.Off
                Case "ひらがな"
                    IntRet = Windows.Forms.ImeMode.Hiragana
                Case "カタカナ"
                    IntRet = Windows.Forms.ImeMode.Katakana
                Case "ｶﾀｶﾅ"
                    IntRet = Windows.Forms.ImeMode.KatakanaHalf
                Case "全角英数字"
                    IntRet = Windows.Forms.ImeMode.AlphaFull
                Case "半角英数字"
                    IntRet = Windows.Forms.ImeMode.Alpha
                Case "自動"
                    IntRet = Windows.Forms.ImeMode.Inherit
            End Select
        Catch ex As Exception

        End Try
        Return (IntRet)
    End Function

    ''' <summary>
    ''' 文字種類の文字列制御
    ''' </summary>
    Private Function GetInputStringName(ByVal IntVal_Kind As NSDTextBox.INPUT_STRING) As String
        ' Must return the same text as the character-kind list in Load, because the grid matches
        ' cells by that label.
        Dim StrRet As String = Nothing
        Try
            ' Any unlisted kind gives Nothing.
            Select Case IntVal_Kind
                Case NSDTextBox.INPUT_STRING.ALL
                    StrRet = "全て"
                Case NSDTextBox.INPUT_STRING.Number
                    StrRet = "数字"
                Case NSDTextBox.INPUT_STRING.Number2
                    StrRet = "数字(マイナス有)"
                Case NSDTextBox.INPUT_STRING.Money
                    StrRet = "金額"
                Case NSDTextBox.INPUT_STRING.DateNo
                    StrRet = "日付"
                Case NSDTextBox.INPUT_STRING.ZipCode
                    StrRet = "郵便番号"
                Case NSDTextBox.INPUT_STRING.TelNo
                    StrRet = "電話番号"
                Case NSDTextBox.INPUT_STRING.EMailAddress
                    StrRet = "E-Mailアドレス"
                Case NSDTextBox.INPUT_STRING.Alphabet
                    StrRet = "アルファベット"
                Case NSDTextBox.INPUT_STRING.Auto
                    StrRet = "自動"
            End Select
        Catch ex As Exception

        End Try
        Return (StrRet)
    End Function

    ''' <summary>
    ''' 文字種類の選択制御
    ''' </summary>
    Private Function GetInputStringValue(ByVal StrVal_Name As String) As NSDTextBox.INPUT_STRING
        ' Unlisted text gives ALL.
        Dim IntRet As NSDTextBox.INPUT_STRING = NSDTextBox.INPUT_STRING.ALL
        Try
            Select Case StrVal_Name
                Case "全て"
                    IntRet = NSDTextBox.INPUT_STRING.ALL
                Case "数字"
                    IntRet = NSDTextBox.INPUT_STRING.Number
                Case "数字(マイナス有)"
                    IntRet = NSDTextBox.INPUT_STRING.Number2
                Case "金額"
                    IntRet = NSDTextBox.INPUT_STRING.Money
                Case "日付"
                    IntRet = NSDTextBox.INPUT_STRING.DateNo
                Case "郵便番号"
                    IntRet = NSDTextBox.INPUT_STRING.ZipCode
                Case "電話番号"
                    IntRet = NSDTextBox.INPUT_STRING.TelNo
                Case "E-Mailアドレス"
                    IntRet = NSDTextBox.INPUT_STRING.EMailAddress
                Case "アルファベット"
                    IntRet = NSDTextBox.INPUT_STRING.Alphabet
                Case "自動"
                    IntRet = NSDTextBox.INPUT_STRING.Auto
            End Select
        Catch ex As Exception

        End Try
        Return (IntRet)
    End Function

    ''' <summary>
    ''' ReadOnlyの文字列制御
    ''' </summary>
    Private Function GetReadOnlyName(ByVal BlnVal_Value As Boolean) As String
        ' False is shown as "可" (input allowed) and True as "不可". The order is the reverse of the
        ' multi-line labels.
        Dim StrRet As String = Nothing
        Try
            Select Case BlnVal_Value
                Case False
                    StrRet = "可"
                Case True
                    StrRet = "不可"
            End Select
        Catch ex As Exception

        End Try
        Return (StrRet)
    End Function

    ''' <summary>
    ''' ReadOnlyの選択制御
    ''' </summary>
    Private Function GetReadOnlyValue(ByVal StrVal_Name As String) As Boolean
        ' Unknown text, including Nothing, gives False, which means input is allowed.
        Dim BlnRet As Boolean = False
        Try
            Select Case StrVal_Name
                Case "不可"
                    BlnRet = True
                Case "可"
                    BlnRet = False
            End Select
        Catch ex As Exception

        End Try
        Return (BlnRet)
    End Function

    ''' <summary>
    ''' Necessaryの文字列制御
    ''' </summary>
    Private Function GetNecessaryName(ByVal IntVal_Necessary As NSDSystemTableWrite.NSD_NecessaryInput_Style) As String
        ' Fixed and unfixed styles get the same label. The fixed ones are told apart by the text
        ' cell and its read-only flag, not by the text.
        Dim StrRet As String = Nothing
        Try
            Select Case IntVal_Necessary
                Case NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_ON,
                      NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_FixON
                    StrRet = "ON"
                Case NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_OFF,
                      NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_FixOFF
                    StrRet = "OFF"
            End Select
        Catch ex As Exception

        End Try
        Return (StrRet)
    End Function

    ''' <summary>
    ''' Necessaryの選択制御
    ''' </summary>
    Private Function GetNecessaryValue(ByVal StrVal_Name As String) As NSDSystemTableWrite.NSD_NecessaryInput_Style
        ' Unknown text gives Style_OFF. It is never used for fixed entries, because
        ' SetControl(False) keeps those unchanged.
        Dim IntRet As NSDSystemTableWrite.NSD_NecessaryInput_Style = NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_OFF
        Try
            Select Case StrVal_Name
                Case "ON"
                    IntRet = NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_ON
                Case "OFF"
                    IntRet = NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_OFF
            End Select
        Catch ex As Exception

        End Try
        Return (IntRet)
    End Function

    ''' <summary>
    ''' 複数行入力の文字列制御
    ''' </summary>
    Private Function GetMultilineName(ByVal BlnVal_Value As Boolean) As String
        ' False is shown as "不可" and True as "可".
        Dim StrRet As String = Nothing
        Try
            Select Case BlnVal_Value
                Case False
                    StrRet = "不可"
                Case True
                    StrRet = "可"
            End Select
        Catch ex As Exception

        End Try
        Return (StrRet)
    End Function

    ''' <summary>
    ''' 複数行入力の選択制御
    ''' </summary>
    Private Function GetMultilineValue(ByVal StrVal_Name As String) As Boolean
        ' Unknown text, including Nothing, gives False, which means single-line.
        Dim BlnRet As Boolean = False
        Try
            Select Case StrVal_Name
                Case "不可"
                    BlnRet = False
                Case "可"
                    BlnRet = True
            End Select
        Catch ex As Exception

        End Try
        Return (BlnRet)
    End Function
#End Region
#End Region

#Region "グリッドイベント"
#Region "Enter時処理"
    ''' <summary>
    ''' Opens a combo cell's list as soon as the user enters it, so one click or one arrow key is
    ''' enough to choose a value.
    ''' </summary>
    Private Sub DGV_InputInfo_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV_InputInfo.CellEnter
        Try
            With CType(sender, DataGridView)
                ' Header cells (index -1) have no grid data to edit, so the method leaves at once.
                If e.RowIndex = -1 Then Exit Sub
                If e.ColumnIndex = -1 Then Exit Sub
                If e.RowIndex <> -1 Then
                    If e.ColumnIndex <> -1 Then
                        ' Text cells, including the name column, the initial value and the fixed
                        ' required cells, are never edited this way.
                        If TypeOf .Rows(e.RowIndex).Cells(e.ColumnIndex) Is DataGridViewComboBoxCell = True Then
                            Dim BlnVal_DropDown As Boolean = True
                            ' The required cell of a fixed entry is never dropped down. This check
                            ' reads the entry through the row's tag, so it runs only for rows that
                            ' carry one.
                            Select Case e.ColumnIndex
                                Case NSDColumnsNo.Columns_Necessary
                                    Select Case Cls_SystemTableWrite.Item(IntCls_TableNo, _
                                                                     IntCls_DataStyleNo).Items(CType(.Rows(e.RowIndex).Tag, NSD_RowTagInfo).Index).Int_NecessaryInput
                                        Case NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_FixON, _
                                            NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_FixOFF
                                            BlnVal_DropDown = False
                                    End Select
                            End Select
                            If BlnVal_DropDown = True Then
                                ' In view mode the grid is read-only and no editing control
                                ' appears, so the Nothing check skips the cast.
                                .BeginEdit(False)
                                If .EditingControl Is Nothing = False Then CType( _
                                            .EditingControl, DataGridViewComboBoxEditingControl).DroppedDown = _
                                                BlnVal_DropDown
                            End If

                        End If
                    End If
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub
#End Region
#End Region

#Region "入力可否(編集モード)"
    ''' <summary>
    ''' Runs when the user toggles edit mode, and also when OK, Btn_Init or a table change unchecks
    ''' it.
    ''' </summary>
    Private Sub Chk_Change_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_Change.CheckedChanged
        Try
            Chk_Change_CheckedChanged_Sub()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Switches between view mode and edit mode. Edit mode enables OK and the grid, locks the table
    ''' combo and allows the reset checkbox. View mode reverses this and shows the combos as plain
    ''' text.
    ''' </summary>
    Private Sub Chk_Change_CheckedChanged_Sub()
        Try
            OK_Button.Enabled = Chk_Change.Checked
            DGV_InputInfo.ReadOnly = Not Chk_Change.Checked
            Cmb_TableName.Enabled = Not Chk_Change.Checked
            Chk_Init.Enabled = Chk_Change.Checked
            ' Leaving or entering edit mode always clears the reset checkbox, which in turn
            ' disables Btn_Init.
            Chk_Init.Checked = False

            With DGV_InputInfo
                Dim IntRowInputPointNo As Integer = 0
                Dim Cls_DisplayStyle As DataGridViewComboBoxDisplayStyle
                If Chk_Change.Checked = True Then
                    Cls_DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
                    .SelectionMode = DataGridViewSelectionMode.CellSelect
                Else
                    Cls_DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
                    .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                End If
                Dim IntLoopRow As Integer
                For IntLoopRow = 0 To .Rows.Count - 1
                    If .Rows(IntLoopRow).Tag Is Nothing = True Then Continue For
                    ' The style is reset for each row because the DataInputLastDay case below may
                    ' have changed it for the previous row.
                    If Chk_Change.Checked = True Then Cls_DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox Else Cls_DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
                    With CType(.Rows(IntLoopRow).Tag, NSD_RowTagInfo).EntryInfo
                        Select Case .Str_InsideName
                            Case StrPub_Field_Name_DataInputLastDay
                                Cls_DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
                        End Select
                    End With
                    CType(.Rows(IntLoopRow).Cells(NSDColumnsNo.Columns_IME), DataGridViewComboBoxCell).DisplayStyle = Cls_DisplayStyle
                    CType(.Rows(IntLoopRow).Cells(NSDColumnsNo.Columns_InputString), DataGridViewComboBoxCell).DisplayStyle = Cls_DisplayStyle
                    CType(.Rows(IntLoopRow).Cells(NSDColumnsNo.Columns_ReadOnly), DataGridViewComboBoxCell).DisplayStyle = Cls_DisplayStyle
                    ' IntRowInputPointNo counts only tagged rows. Each entry adds exactly one
                    ' tagged row in order, so the count matches the entry index: entries 0 and 1
                    ' under a header sit in grid rows 1 and 2 but are still read as 0 and 1.
                    Select Case Cls_SystemTableWrite.Item(IntCls_TableNo, _
                                                     IntCls_DataStyleNo).Items(IntRowInputPointNo).Int_NecessaryInput
                        Case NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_FixON, _
                        NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_FixOFF
                            ' The fixed required cell is a text cell, so it is only locked here
                            ' and must not be cast to a combo cell.
                            .Rows(IntLoopRow).Cells(NSDColumnsNo.Columns_Necessary).ReadOnly = True
                        Case Else
                            CType(.Rows(IntLoopRow).Cells(NSDColumnsNo.Columns_Necessary), DataGridViewComboBoxCell).DisplayStyle = Cls_DisplayStyle
                    End Select
                    ' This matches the rule in SetControl: multi-line stays locked outside table
                    ' number 13 in both modes.
                    If IntCls_TableNo <> 13 Then
                        CType(.Rows(IntLoopRow).Cells(NSDColumnsNo.Columns_Multiline), DataGridViewComboBoxCell).DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
                        .Rows(IntLoopRow).Cells(NSDColumnsNo.Columns_Multiline).ReadOnly = True
                    Else
                        CType(.Rows(IntLoopRow).Cells(NSDColumnsNo.Columns_Multiline), DataGridViewComboBoxCell).DisplayStyle = Cls_DisplayStyle
                    End If
                    Select Case Cls_SystemTableWrite.Item(IntCls_TableNo, _
                                                      IntCls_DataStyleNo).Items(IntRowInputPointNo).Str_InsideName
                        Case StrPub_Field_Name_No, StrPub_Field_Name_UseKind
                            .Rows(IntLoopRow).Cells(NSDColumnsNo.Columns_InitValue).ReadOnly = True
                        Case Else
                            ' Follows the grid's ReadOnly value set above, so the initial value
                            ' becomes editable only in edit mode.
                            .Rows(IntLoopRow).Cells(NSDColumnsNo.Columns_InitValue).ReadOnly = .ReadOnly
                    End Select
                    ' Re-locks every cell of the DataInputLastDay row after the per-column
                    ' settings above, so that row cannot be edited in either mode.
                    With CType(.Rows(IntLoopRow).Tag, NSD_RowTagInfo).EntryInfo
                        Select Case .Str_InsideName
                            Case StrPub_Field_Name_DataInputLastDay
                                Dim IntLoopColumn As Integer
                                For IntLoopColumn = 0 To DGV_InputInfo.ColumnCount - 1
                                    With DGV_InputInfo.Rows(IntLoopRow).Cells(IntLoopColumn)
                                        .ReadOnly = True
                                    End With
                                Next
                        End Select
                    End With
                    IntRowInputPointNo += 1
                Next
            End With
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "設定情報の初期化"
    ''' <summary>
    ''' Btn_Init can be pressed only after this checkbox is ticked, which is possible only in edit
    ''' mode.
    ''' </summary>
    Private Sub Chk_Init_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_Init.CheckedChanged
        Try
            Btn_Init.Enabled = Chk_Init.Checked
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resets the settings of the selected table and style. It asks for confirmation, naming the
    ''' combo item, and does nothing unless the user answers Yes.
    ''' </summary>
    Private Sub Btn_Init_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Init.Click
        Try
            Dim StrTmp As String = Nothing
            With CType(Cmb_TableName.SelectedItem, NSDDataFile.NSD_DataFileInfoName)
                StrTmp = "「" & .Name & "」"
            End With
            StrTmp &= vbNewLine
            StrTmp &= "の入力コントロール設定を初期化します。"
            StrTmp &= vbNewLine
            StrTmp &= "よろしいですか？"
            If NSDMsgBox(StrTmp, MessageBoxButtons.YesNo, _
                        Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.Yes Then
                With CType(Cmb_TableName.SelectedItem, NSDDataFile.NSD_DataFileInfoName)
                    ' Resets the entries in Cls_SystemTableWrite for just this table and style.
                    ' Nothing is written here, so OK must still save them.
                    Cls_SystemTableWrite.Init_InputInfo(Nothing, .TableNo, .DataStyleNo)
                End With
                NSDMsgBox("初期化しました。", MessageBoxButtons.OK, _
                            Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)
                ' Rebuilds the grid from the entries. Read_TableInputInfo runs again here, so
                ' whether the reset values survive depends on that call.
                SetControl(True)
                Chk_Init.Checked = False
                ' Unchecking raises CheckedChanged, which returns the rebuilt grid to view mode.
                Chk_Change.Checked = False
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

End Class

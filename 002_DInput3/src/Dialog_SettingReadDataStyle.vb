' Dialog for setting how a CSV file of slip data is read: which layout item each CSV column holds,
' how many title rows to skip, and the per-item change settings (fixed value, auto-calculation,
' conditions). The caller sets ReadDataInfo, ReadDataInitInfo and DenpyouDataItemInfo before
' showing it. Load builds the two grids from them and copies the change items into a working list,
' so edits stay local until OK. DGV_1 works in one of two modes picked by Cmb_StdFile: columns
' read from an existing CSV whose row 0 holds item combo boxes, or columns added by hand whose Tag
' holds the ItemInfo. OK turns the grid into the selected item array and writes it, the title row
' count and the change items into ReadDataInfo; Cancel skips that copying.
Option Explicit On

Public Class Dialog_SettingReadDataStyle

#Region "列拡張プロパティ(DGV2)"
    '* 列拡張プロパティ(DGV2)
    Private Enum NSDColumnsNo_2
        ''' <summary>
        ''' The values are DGV_2 column indexes; Set_ReadChangeData adds its three columns in this
        ''' same order, and the DGV_2 edit and click handlers switch on these values.
        ''' </summary>
        Columns_FixValue = 0                    'Index=0:固定値
        Columns_AutoCalc = 1                    'Index=1:自動計算
        Columns_Conditions = 2                  'Index=2:条件設定
    End Enum

#End Region '列拡張プロパティ(DGV2)

    ''' <summary>
    ''' These are indexed by NSD_D_CSV_FILE_STD_STYLE, and only the selected panel is visible
    ''' and enabled.
    ''' </summary>
    Private Cls_P_Std() As Panel                        '標準切り替えコントロールクラス格納変数
    Private BlnCls_StartRun As Boolean                  '開始フラグ
    Private BlnCls_Setting_Start As Boolean             '設定中フラグ

    ''' <summary>
    ''' The caller's read settings, held by reference; OK_Button_Click writes the title row count,
    ''' change items and selected items straight into this object, and Load or the mode switch may
    ''' give it a new Cls_Csv_Info.
    ''' </summary>
    Private Cls_Denpyo_ReadData_Info As NSD_Denpyo_ReadData_Info = Nothing      '読込情報クラス格納域
    ''' <summary>
    ''' Default settings, read only by Btn_ReturnStd_Click to restore the change items on the second
    ''' tab.
    ''' </summary>
    Private Cls_Denpyo_ReadData_InitInfo As NSD_Denpyo_ReadData_Info = Nothing  '読込情報クラス格納域(初期状態)
    ''' <summary>
    ''' Working copy of the change items shown in DGV_2; Load fills it with clones, the DGV_2
    ''' handlers edit it, and only OK copies it back, so Cancel drops these edits.
    ''' </summary>
    Private Cls_DDI_ChangeInfo As NSD_DenpyoDataInfo.NSD_DDI_DataChangeInfo = Nothing

    ''' <summary>
    ''' Used only as the starting file name of the data layout file picker.
    ''' </summary>
    Private StrCls_DenpyoReadDataLayoutFileName As String = Nothing                 '永続クラスのファイル名を格納する変数

    '* コントロールへの設定情報を取り込む際や取り込んだ際の「データレイアウト情報」を格納するクラス変数
    Private Cls_DenpyouData_ItemInfo() As NSD_DenpyoDataInfo.ItemInfo = Nothing
    '* 「データレイアウト情報」に選択されている項目を格納するクラス変数
    Private Cls_DenpyouData_SelectedItemInfo() As NSD_DenpyoDataInfo.ItemInfo = Nothing

    '* 読込項番号格納用変数(行番目:読込列番号 値:読み込む伝票データの項目項番号)
    Private IntCls_SelectedIndex() As Integer = Nothing
    '* DataGridViewComboBoxEditingControlクラス格納場所(CSV選択時 DataGridView(DGV_1) Index=1)
    Private Cls_DataGridViewComboBox As DataGridViewComboBoxEditingControl = Nothing
    '* DataGridViewComboBoxEditingControlクラス格納場所(伝票種類選択時で分岐)
    Private Cls_DGV2_DataGridViewComboBox As DataGridViewComboBoxEditingControl = Nothing
    '* 開かれる伝票データが属している伝票データの種類を示す名前
    Private StrCls_DenpyouName As String = Nothing
    '* CellStyle（通常の場合のStyle)格納場所
    Private Cls_DefaultCellStyle As DataGridViewCellStyle = Nothing
    '* CellStyle（フォントを変更する場合のStyle)格納場所
    Private Cls_ChangeFontStyle As DataGridViewCellStyle = Nothing
    '* ダミー項目名
    Private StrCls_DummyName As String = "ダミー"
    '* ダミー連番
    Private Int64Cls_DummyCount As Int64 = 0
    ''' <summary>
    ''' Item list shared by every auto-calculation combo cell in DGV_2: row 0 pairs with False and
    ''' row 1 with True, so a combo's SelectedIndex 0 or 1 lines up with the Boolean that
    ''' DV2_DataGridViewComboBox_SelectedIndexChanged stores. Built once, reused on rebuilds,
    ''' disposed with the form.
    ''' </summary>
    Private Cls_AutoCalc_ItemData As DataTable = Nothing    'データテーブル

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' OKボタンを押したときの処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Both modes rebuild Cls_DenpyouData_SelectedItemInfo from DGV_1 before anything is
        ' stored; an exception shows the message and returns before DialogResult is set, so the
        ' dialog stays open with the settings only partly written.
        Try
            '* 読込情報クラス　編集処理
            Select Case Cmb_StdFile.SelectedIndex
                ' Existing-CSV mode: row 0 of DGV_1 holds one item combo per CSV column, and the
                ' result is an array indexed by CSV column position.
                Case CInt(NSD_Denpyou_CSV_Info.NSD_D_CSV_FILE_STD_STYLE.Style_Existing_CsvFile)
                    '* 既存のCSVファイルで設定
                    '* 読込情報クラス　編集処理(既存のCSVファイルで設定)
                    '*　表示をクリアし、選択項目を設定する
                    Call DenpyouData_SelectedItemInfo_Disposed()

                    ' Ends as the index of the last column whose row-0 cell has a value, or -1
                    ' when none has one. Empty cells before it still get a slot, empty cells after
                    ' it get none. Example: values in columns 0 and 3 of five columns give an
                    ' array of four entries.
                    Dim IntT_DCount As Integer = -1                     '伝票データ項目数(=取込対象列数)
                    With DGV_1

                        '値の有る列を探す(1行目を検索)
                        For IntI_Loop1 As Integer = 0 To .Columns.Count - 1
                            If .Rows(0).Cells(IntI_Loop1).Value Is Nothing Then
                            Else
                                IntT_DCount = IntI_Loop1
                            End If
                        Next

                        ' With no column chosen the selection stays cleared, and Nothing is stored
                        ' further down.
                        If IntT_DCount <> -1 Then
                            ' VB array bounds are upper indexes, so this holds IntT_DCount + 1
                            ' entries, one per column up to the last chosen one.
                            Cls_DenpyouData_SelectedItemInfo = New NSD_DenpyoDataInfo.ItemInfo(IntT_DCount) {}

                            Dim BlnT_Flg As Boolean = False         '存在フラグ
                            For IntI_Loop1 As Integer = 0 To IntT_DCount

                                BlnT_Flg = False
                                For IntI_Loop2 As Integer = 0 To Cls_DenpyouData_ItemInfo.Length - 1
                                    ' The match is by Name and the first hit wins. A cell with no
                                    ' matching item becomes a dummy item. The cell holds the picked
                                    ' ItemInfo (or its name text), so it is compared as text.
                                    If Cls_DenpyouData_ItemInfo(IntI_Loop2).Name = Convert.ToString(.Rows(0).Cells(IntI_Loop1).Value) Then
                                        '見つかった
                                        Cls_DenpyouData_SelectedItemInfo(IntI_Loop1) = Cls_DenpyouData_ItemInfo(IntI_Loop2)
                                        BlnT_Flg = True
                                        Exit For
                                    End If
                                Next
                                ' A placeholder named with StrCls_DummyName keeps the column's
                                ' position, so later items still line up with their CSV column
                                ' positions.
                                If BlnT_Flg = False Then
                                    Cls_DenpyouData_SelectedItemInfo(IntI_Loop1) = New NSD_DenpyoDataInfo.ItemInfo
                                    Cls_DenpyouData_SelectedItemInfo(IntI_Loop1).Name = StrCls_DummyName
                                End If

                            Next

                        End If

                    End With

                ' Manual mode: each column's Tag already holds its ItemInfo, set when the column
                ' was added or restored.
                Case CInt(NSD_Denpyou_CSV_Info.NSD_D_CSV_FILE_STD_STYLE.Style_Setting_Columns)
                    '* CSVファイルの列指定
                    '* 読込情報クラス　編集処理(CSVファイルの列指定)
                    '*　表示をクリアし、選択項目を設定する
                    If DGV_1.Columns.Count = 0 Then
                        Call DenpyouData_SelectedItemInfo_Disposed()
                    Else
                        Dim ClsT_ItemInfo() As NSD_DenpyoDataInfo.ItemInfo = Nothing

                        With DGV_1
                            ' Sized by the column count because DisplayIndex runs from 0 to count
                            ' - 1, so each slot is filled once and the array follows the on-screen
                            ' order rather than the column collection order; a moved column is
                            ' read at its displayed place.
                            ReDim ClsT_ItemInfo(.ColumnCount - 1)

                            Dim IntT_Index As Integer = 0
                            For IntI_Loop As Integer = 0 To .ColumnCount - 1
                                IntT_Index = .Columns.Item(IntI_Loop).DisplayIndex

                                ClsT_ItemInfo(IntT_Index) = New NSD_DenpyoDataInfo.ItemInfo
                                ClsT_ItemInfo(IntT_Index) = DirectCast(.Columns.Item(IntI_Loop).Tag, NSD_DenpyoDataInfo.ItemInfo)
                            Next

                        End With

                        ' The old array is dropped only after the Tags are collected, and the
                        ' field then gets a shallow copy of the collected array.
                        Call DenpyouData_SelectedItemInfo_Disposed()
                        Cls_DenpyouData_SelectedItemInfo = CType(ClsT_ItemInfo.Clone, NSD_DenpyoDataInfo.ItemInfo())
                    End If
            End Select

            '* 読込情報クラス　編集処理
            '* タイトル行数
            Cls_Denpyo_ReadData_Info.Cls_Csv_Info.Int_TitleRowCount = CInt(NUD_TitleRowCount.Value)
            '* 読み込み変更情報クラス
            For IntI_Loop As Integer = 0 To Cls_Denpyo_ReadData_Info.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList.Length - 1
                ' Each working change item is stored as a clone, so the saved object does not
                ' share items with this dialog's working list. The loop runs over the stored
                ' list's length, which Load also used to size the working list.
                Cls_Denpyo_ReadData_Info.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(IntI_Loop) = CType(Cls_DDI_ChangeInfo.Cls_ItemList(IntI_Loop).Clone, NSD_DenpyoDataInfo.NSD_DDI_DCI_Item)
            Next

            '* 読込み項目選択情報
            If Cls_DenpyouData_SelectedItemInfo Is Nothing Then
                Cls_Denpyo_ReadData_Info.Cls_Csv_Info.Cls_DenpyouData_SelectedItemInfo = Nothing
            Else
                ' A shallow copy: the ItemInfo objects are the same ones the grid columns
                ' reference.
                Cls_Denpyo_ReadData_Info.Cls_Csv_Info.Cls_DenpyouData_SelectedItemInfo = _
                    DirectCast(Cls_DenpyouData_SelectedItemInfo.Clone, NSD_DenpyoDataInfo.ItemInfo())
            End If

        Catch ex As Exception
            ' Shows the exception text under a fixed failure message; the dialog is not closed.
            Mdl_Msg.NSDMsgBox("読込データ構造設定の保存に失敗しました。" + vbCrLf + ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
            Exit Sub
        End Try
        ' Reached only when every step above finished.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' キャンセルボタンを押したときの処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Nothing is copied back, so grid changes and working change items are lost; only changes
        ' made directly on ReadDataInfo, such as a Cls_Csv_Info created during Load, remain.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' 伝票種類文字列を取得、設定する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DenpyouName() As String
        Get
            ' Used in the title bar and as the sample CSV file name; Load fills it from the read
            ' settings when it is left empty.
            DenpyouName = StrCls_DenpyouName
        End Get
        Set(ByVal value As String)
            StrCls_DenpyouName = value
        End Set
    End Property

    ''' <summary>
    ''' 読込設定情報クラスを取得、設定する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ReadDataInfo() As NSD_Denpyo_ReadData_Info
        Get
            ' Returns the object OK edits; after Btn_FDetail_Click this is a new object, not the
            ' one the caller passed in.
            ReadDataInfo = Cls_Denpyo_ReadData_Info
        End Get
        Set(ByVal value As NSD_Denpyo_ReadData_Info)
            If Cls_Denpyo_ReadData_Info Is Nothing Then
                Cls_Denpyo_ReadData_Info = New NSD_Denpyo_ReadData_Info()
            End If
            ' Keeps the caller's reference, not a copy, so OK's writes land in the caller's
            ' object. It must be set before the form loads, because Load reads it without a null
            ' check.
            Cls_Denpyo_ReadData_Info = value
        End Set
    End Property

    ''' <summary>
    ''' 読込設定情報クラス(初期状態)を取得、設定する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ReadDataInitInfo() As NSD_Denpyo_ReadData_Info
        Get
            ' Used only as the source for restoring defaults on the second tab.
            ReadDataInitInfo = Cls_Denpyo_ReadData_InitInfo
        End Get
        Set(ByVal value As NSD_Denpyo_ReadData_Info)
            If Cls_Denpyo_ReadData_InitInfo Is Nothing Then
                Cls_Denpyo_ReadData_InitInfo = New NSD_Denpyo_ReadData_Info()
            End If
            ' Keeps the caller's reference; Btn_ReturnStd_Click clones from it, so it is never
            ' changed here.
            Cls_Denpyo_ReadData_InitInfo = value
        End Set
    End Property

    ''' <summary>
    ''' デフォルトデータレイアウト情報を設定する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DenpyouDataItemInfo() As NSD_DenpyoDataInfo.ItemInfo()
        Get
            ' The same array reference is returned; the conditions and item-selection dialogs get
            ' clones of it instead.
            DenpyouDataItemInfo = Cls_DenpyouData_ItemInfo
        End Get
        Set(ByVal value As NSD_DenpyoDataInfo.ItemInfo())
            ' Must be set before the form loads: Set_ReadChangeData makes one DGV_2 row per entry
            ' in this order, and Read_CSVFile builds its combo items and slot map from it.
            Cls_DenpyouData_ItemInfo = value
        End Set
    End Property

    ''' <summary>
    ''' データレイアウトファイル名称を設定する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DenpyoReadDataLayoutFileName() As String
        Get
            ' Only the starting name for the layout file picker; the chosen file is not written
            ' back here.
            DenpyoReadDataLayoutFileName = StrCls_DenpyoReadDataLayoutFileName
        End Get
        Set(ByVal value As String)
            StrCls_DenpyoReadDataLayoutFileName = value
        End Set
    End Property

    ''' <summary>
    ''' フォーム読込時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Dialog_SettingReadDataStyle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters: the cell styles come first because Set_ReadChangeData assigns them, then
        ' the panels and mode combo, then the saved settings, then DGV_2 and the button states.
        ' Any exception ends Load silently and skips the remaining steps.
        Try
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable

            '* CellStyle 初期設定
            If Cls_DefaultCellStyle Is Nothing Then
                ' Plain style for conditions buttons whose item has no conditions list.
                Cls_DefaultCellStyle = New DataGridViewCellStyle
            End If
            If Cls_ChangeFontStyle Is Nothing Then
                Cls_ChangeFontStyle = New DataGridViewCellStyle
                ' Bold copy of the system default font, marking conditions buttons whose item has
                ' a conditions list; the Disposed handler disposes this font.
                Cls_ChangeFontStyle.Font = New System.Drawing.Font(System.Drawing.SystemFonts.DefaultFont.Name, System.Drawing.SystemFonts.DefaultFont.Size, System.Drawing.FontStyle.Bold)
            End If

            '* 標準クラスの設定
            '* 標準切り替えコントロールクラス格納変数
            ReDim Cls_P_Std(1)
            ' One panel per mode, stored at the index equal to the mode's enum value, so
            ' Cmb_StdFile.SelectedIndex picks its panel directly.
            Cls_P_Std(NSD_Denpyou_CSV_Info.NSD_D_CSV_FILE_STD_STYLE.Style_Existing_CsvFile) = Me.P_Std01
            Cls_P_Std(NSD_Denpyou_CSV_Info.NSD_D_CSV_FILE_STD_STYLE.Style_Setting_Columns) = Me.P_Std02

            '* 切り替えコントロール類の位置を全部同じに揃える
            For IntI_Loop1 As Integer = 1 To Cls_P_Std.Length - 1
                ' Every panel after the first is placed on top of the first and hidden; the
                ' combo's change handler then shows only the chosen one.
                Cls_P_Std(IntI_Loop1).Top = Cls_P_Std(0).Top
                Cls_P_Std(IntI_Loop1).Left = Cls_P_Std(0).Left

                Cls_P_Std(IntI_Loop1).Enabled = False
                Cls_P_Std(IntI_Loop1).Visible = False
            Next

            With Cmb_StdFile
                .Items.Clear()
                ' Items are added in index order, so a combo item index equals the mode's enum
                ' value, which every Select Case on SelectedIndex relies on.
                For IntI_Loop1 As Integer = 0 To Cls_P_Std.Length - 1
                    Select Case IntI_Loop1
                        Case CInt(NSD_Denpyou_CSV_Info.NSD_D_CSV_FILE_STD_STYLE.Style_Setting_Columns)
                            .Items.Add("CSVファイルの列指定")
                        Case CInt(NSD_Denpyou_CSV_Info.NSD_D_CSV_FILE_STD_STYLE.Style_Existing_CsvFile)
                            .Items.Add("既存のCSVファイルで設定")
                    End Select
                Next
                ' After Items.Clear the index is -1, so this change raises SelectedIndexChanged
                ' and runs Cmb_StdFile_SelectedIndexChanged_Sub.
                .SelectedIndex = 0
            End With

            '* 伝票名が無い場合は設定する
            If String.IsNullOrEmpty(StrCls_DenpyouName) = True AndAlso Cls_Denpyo_ReadData_Info Is Nothing = False Then
                ' Only fills a missing name; a name set by the caller is kept.
                Me.DenpyouName = Cls_Denpyo_ReadData_Info.StrCls_DenpyouName
            End If
            ' Saved settings without CSV info get an empty one, so the code below can read its
            ' fields.
            If Me.Cls_Denpyo_ReadData_Info Is Nothing = False AndAlso Me.Cls_Denpyo_ReadData_Info.Cls_Csv_Info Is Nothing Then
                Me.Cls_Denpyo_ReadData_Info.Cls_Csv_Info = New NSD_Denpyou_CSV_Info.NSD_CSV_FileInfo
            End If

            ' From here on Cls_Denpyo_ReadData_Info is read without checks, so Load needs
            ' ReadDataInfo set.
            If String.IsNullOrEmpty(Cls_Denpyo_ReadData_Info.StrCls_DenpyouName) = False Then
                '* タイトルバーの文字設定
                '* 伝票名が有れば設定
                Me.Text = Me.Text + " [" + Cls_Denpyo_ReadData_Info.StrCls_DenpyouName + "]"

            End If

            ' Only the one-line-one-data structure restores the saved column selection and builds
            ' the working change list; for other structures Cls_DDI_ChangeInfo stays as it was.
            Select Case Cls_Denpyo_ReadData_Info.Cls_Csv_Info.Int_DataStructure
                Case NSD_Denpyou_CSV_Info.NSD_D_CSV_FILE_DATA_STRUCTURE_STYLE.STYLE_OneLineOneData
                    Call SetReadState_OneLineOneData()

                    '* 読込み変更情報情報クラスへの設定
                    If Cls_DDI_ChangeInfo Is Nothing Then
                        Cls_DDI_ChangeInfo = New NSD_DenpyoDataInfo.NSD_DDI_DataChangeInfo
                    End If
                    ' Sized to the stored list, and each entry is a clone, so DGV_2 edits touch
                    ' only this copy until OK.
                    ReDim Cls_DDI_ChangeInfo.Cls_ItemList(Cls_Denpyo_ReadData_Info.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList.Length - 1)
                    For IntI_Loop1 As Integer = 0 To Cls_Denpyo_ReadData_Info.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList.Length - 1
                        Cls_DDI_ChangeInfo.Cls_ItemList(IntI_Loop1) = New NSD_DenpyoDataInfo.NSD_DDI_DCI_Item
                        Cls_DDI_ChangeInfo.Cls_ItemList(IntI_Loop1) = CType(Cls_Denpyo_ReadData_Info.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(IntI_Loop1).Clone, NSD_DenpyoDataInfo.NSD_DDI_DCI_Item)
                    Next

            End Select

            ' Builds DGV_2 from the working list, which must line up by index with
            ' Cls_DenpyouData_ItemInfo.
            Call Set_ReadChangeData(Cls_DDI_ChangeInfo)
            ' Sets the column buttons for whatever grid state the steps above left.
            Call DGV_1_SelectionChanged_Sub()

            BlnCls_Setting_Start = False
            BlnCls_StartRun = True

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' [1行・1データ形式]の設定状態にする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetReadState_OneLineOneData()
        ' Restores a saved selection into manual mode as columns with sample rows; with none saved
        ' it only refreshes the panels for the current mode.
        Try
            If Cls_Denpyo_ReadData_Info Is Nothing = False Then
                NUD_TitleRowCount.Value = Cls_Denpyo_ReadData_Info.Cls_Csv_Info.Int_TitleRowCount
                If Cls_Denpyo_ReadData_Info.Cls_Csv_Info.Cls_DenpyouData_SelectedItemInfo Is Nothing = False Then
                    Call DenpyouData_SelectedItemInfo_Disposed()
                    ' Any earlier selection is cleared first; a shallow copy is taken, so later
                    ' add and delete actions, which replace this field's array, leave the saved
                    ' array alone.
                    Cls_DenpyouData_SelectedItemInfo = CType(Cls_Denpyo_ReadData_Info.Cls_Csv_Info.Cls_DenpyouData_SelectedItemInfo.Clone, NSD_DenpyoDataInfo.ItemInfo())
                End If
            End If
            '* 読み込む伝票データの項目クラスが設定されている場合は表示する
            If Cls_DenpyouData_SelectedItemInfo Is Nothing = False Then
                ' Switching modes raises the combo's change event, which clears DGV_1; the
                ' explicit call below covers the case where the index already is this mode and no
                ' event fires.
                Cmb_StdFile.SelectedIndex = CInt(NSD_Denpyou_CSV_Info.NSD_D_CSV_FILE_STD_STYLE.Style_Setting_Columns)
                Call Cmb_StdFile_SelectedIndexChanged_Sub()

                With DGV_1
                    ' Columns are built in cell-select mode and marked NotSortable before
                    ' full-column selection is turned on below, since DataGridView rejects
                    ' full-column selection while a column has automatic sorting.
                    .SelectionMode = DataGridViewSelectionMode.CellSelect
                    .ColumnCount = Cls_DenpyouData_SelectedItemInfo.Length()
                    ' Ten sample rows when the grid has none.
                    If .RowCount = 0 Then .RowCount = 10

                    ' Dummy numbering restarts at 0, so dummy columns are named with the dummy
                    ' text plus 0, 1, 2 in array order, keeping every Name unique for
                    ' Btn_DelCol_Click, which removes columns by Name.
                    Int64Cls_DummyCount = 0
                    For IntI_Loop1 As Integer = 0 To Cls_DenpyouData_SelectedItemInfo.Length() - 1
                        .Columns(IntI_Loop1).HeaderText = Cls_DenpyouData_SelectedItemInfo(IntI_Loop1).Name

                        '* ダミーの場合は連番を振る
                        If Cls_DenpyouData_SelectedItemInfo(IntI_Loop1).Name = Me.StrCls_DummyName Then
                            .Columns(IntI_Loop1).Name = .Columns(IntI_Loop1).HeaderText + Int64Cls_DummyCount.ToString()
                            Int64Cls_DummyCount += 1
                        Else
                            .Columns(IntI_Loop1).Name = .Columns(IntI_Loop1).HeaderText
                        End If

                        ' The Tag is the same ItemInfo held in the array; OK_Button_Click and
                        ' Btn_DelCol_Click read the selection back from these Tags.
                        .Columns(IntI_Loop1).Tag = Cls_DenpyouData_SelectedItemInfo(IntI_Loop1)
                        .Columns(IntI_Loop1).SortMode = DataGridViewColumnSortMode.NotSortable

                        '* サンプルデータの代入
                        For IntI_Loop2 As Integer = 0 To .RowCount - 1
                            ' Row index + 1 is the 1-based row number the sample placeholders use.
                            .Rows(IntI_Loop2).Cells(IntI_Loop1).Value = Me.GetSampleDataValue(Me.Cls_DenpyouData_SelectedItemInfo(IntI_Loop1), IntI_Loop2 + 1, Nothing, Nothing)
                        Next
                    Next
                    .SelectionMode = DataGridViewSelectionMode.FullColumnSelect
                    ' Locks the mode combo and enables the reset button, as after any column
                    ' setup.
                    Call Change_StdChange(True)
                End With
            Else
                ' With no saved selection only the panels and button states are refreshed.
                Call Cmb_StdFile_SelectedIndexChanged_Sub()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 読込ファイル[既存のデータレイアウト情報・CSVファイルで設定]時の状態を設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Set_ReadChangeData(ByVal ClsVal_DDI_ChangeInfo As NSD_DenpyoDataInfo.NSD_DDI_DataChangeInfo)
        ' Rebuilds DGV_2 from scratch: three columns in NSDColumnsNo_2 order, then one row per
        ' layout item in Cls_DenpyouData_ItemInfo order, each reading the change item at the same
        ' index in the given list. Row index therefore equals item index, which the DGV_2 edit,
        ' combo and click handlers use to find their change item. An exception leaves the grid
        ' partly built and is ignored.
        Try
            '* 「読込データ変更設定」クラスの初期化（コントロール情報）
            With Me.DGV_2
                ' Clearing first lets Btn_ReturnStd_Click call this again on a filled grid.
                .Columns.Clear()
                .Rows.Clear()

                '* 固定値の項目部分
                Using ClsT_CTa As New DataGridViewTextBoxColumn
                    With ClsT_CTa
                        .HeaderText = "固定値"
                        .ReadOnly = False
                        .Width = 200
                        Me.DGV_2.Columns.Add(ClsT_CTa)
                    End With
                End Using

                '* 自動計算（ComboBox)
                If Cls_AutoCalc_ItemData Is Nothing Then
                    ' Created once, so every rebuild binds its combos to the same table.
                    Cls_AutoCalc_ItemData = New DataTable
                    Cls_AutoCalc_ItemData.Columns.Add("Display", GetType(String))
                    Cls_AutoCalc_ItemData.Columns.Add("Value", GetType(Boolean))

                    Cls_AutoCalc_ItemData.Rows.Add("しない", False)
                    Cls_AutoCalc_ItemData.Rows.Add("する", True)

                End If
                Using ClsT_CCa As New DataGridViewComboBoxColumn
                    With ClsT_CCa
                        .HeaderText = "自動計算"
                        Me.DGV_2.Columns.Add(ClsT_CCa)
                    End With
                End Using

                '* 条件設定
                Using ClsT_CBa As New DataGridViewButtonColumn
                    With ClsT_CBa
                        .HeaderText = "条件設定"
                        .Width = 80
                        Me.DGV_2.Columns.Add(ClsT_CBa)
                    End With
                End Using

                '* フィールド
                Dim IntT_LoopCount As Integer = 0
                ' Runs over the layout items, so the given change list needs at least as many
                ' entries.
                For IntI_Loop1 As Integer = 0 To Cls_DenpyouData_ItemInfo.Length - 1
                    Dim DGVr1 As DataGridViewRow = New DataGridViewRow

                    With ClsVal_DDI_ChangeInfo.Cls_ItemList(IntI_Loop1)
                        '* 固定項目
                        DGVr1.Cells.Add(New DataGridViewTextBoxCell)
                        ' Fixed value text, wrapped inside the cell.
                        DGVr1.Cells(CInt(NSDColumnsNo_2.Columns_FixValue)).Value = .Str_FixValue
                        DGVr1.Cells(CInt(NSDColumnsNo_2.Columns_FixValue)).Style.WrapMode = DataGridViewTriState.True

                        '* 自動計算項目
                        If .Int_AutoCalcItemIndex Is Nothing = False Then
                            '* 計算できない項目も存在する
                            DGVr1.Cells.Add(New DataGridViewComboBoxCell)
                            ' Only items with an auto-calculation index get a combo bound to the
                            ' shared table; the cell value is the Boolean from ValueMember, shown
                            ' as the matching Display text.
                            With DirectCast(DGVr1.Cells(CInt(NSDColumnsNo_2.Columns_AutoCalc)), DataGridViewComboBoxCell)
                                .DataSource = Cls_AutoCalc_ItemData
                                .ValueMember = "Value"
                                .DisplayMember = "Display"
                            End With

                            DGVr1.Cells(CInt(NSDColumnsNo_2.Columns_AutoCalc)).Value = .Bln_AutoCalc
                        Else
                            ' Items without an auto-calculation index get a grey read-only text
                            ' cell instead, so each row still has three cells in column order.
                            DGVr1.Cells.Add(New DataGridViewTextBoxCell)
                            DGVr1.Cells(CInt(NSDColumnsNo_2.Columns_AutoCalc)).ReadOnly = True
                            DGVr1.Cells(CInt(NSDColumnsNo_2.Columns_AutoCalc)).Style.BackColor = System.Drawing.Color.LightGray
                        End If

                        '* 「条件設定」は条件を指定できるようにする 
                        If .Bln_SetConditions = True Then
                            ' Items that allow conditions get a button; the others get a grey
                            ' read-only text cell.
                            DGVr1.Cells.Add(New DataGridViewButtonCell)
                            '* 空白以上の情報を持つ場合はフォントを変更する
                            With DirectCast(DGVr1.Cells(CInt(NSDColumnsNo_2.Columns_Conditions)), DataGridViewButtonCell)
                                .Value = "詳細"
                            End With

                            ' IntT_LoopCount advances together with IntI_Loop1, so this reads the
                            ' same change item as the With block: bold when it has a conditions
                            ' list, plain when that list is Nothing.
                            If ClsVal_DDI_ChangeInfo.Cls_ItemList(IntT_LoopCount).Cls_Conditions Is Nothing Then
                                DGVr1.Cells(CInt(NSDColumnsNo_2.Columns_Conditions)).Style = Cls_DefaultCellStyle
                            Else
                                DGVr1.Cells(CInt(NSDColumnsNo_2.Columns_Conditions)).Style = Cls_ChangeFontStyle
                            End If
                        Else
                            DGVr1.Cells.Add(New DataGridViewTextBoxCell)
                            DGVr1.Cells(CInt(NSDColumnsNo_2.Columns_Conditions)).ReadOnly = True
                            DGVr1.Cells(CInt(NSDColumnsNo_2.Columns_Conditions)).Style.BackColor = System.Drawing.Color.LightGray
                        End If

                    End With

                    .Rows.Add(DGVr1)
                    ' The row header shows the item name; DGV_2_CellContentClick passes this
                    ' header text to the conditions dialog.
                    .Rows(IntI_Loop1).HeaderCell.Value = Cls_DenpyouData_ItemInfo(IntI_Loop1).Name
                    IntT_LoopCount += 1
                Next
                ' Label for the row header column.
                .TopLeftHeaderCell.Value = "項目名"
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' フォームが解放されたときの処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Dialog_SettingReadDataStyle_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Drops references and disposes the DataTable and the bold font made by this form; each
        ' step checks for Nothing, so fields never filled are skipped.
        Try
            '* 使用した各クラスを解放する

            If Cls_DataGridViewComboBox Is Nothing = False Then
                '* DataGridViewComboBoxEditingControlクラス格納場所
                Cls_DataGridViewComboBox.Tag = Nothing
                Cls_DataGridViewComboBox = Nothing
            End If

            '* DataTableクラスの破棄
            If Cls_AutoCalc_ItemData Is Nothing = False Then
                ' The DataTable was created in Set_ReadChangeData, so it is disposed here.
                Cls_AutoCalc_ItemData.Dispose()
                Cls_AutoCalc_ItemData = Nothing
            End If

            '* CellStyle の解放
            If Cls_DefaultCellStyle Is Nothing = False Then
                Cls_DefaultCellStyle = Nothing
            End If
            If Cls_ChangeFontStyle Is Nothing = False Then
                If Cls_ChangeFontStyle.Font Is Nothing = False Then
                    ' Only the bold style owns a font created by this form; the plain style has
                    ' none to dispose.
                    Cls_ChangeFontStyle.Font.Dispose()
                    Cls_ChangeFontStyle.Font = Nothing
                End If
                Cls_ChangeFontStyle = Nothing
            End If

            '* 標準類の破棄
            If Cls_P_Std Is Nothing = False Then
                For IntI_Loop As Integer = 0 To Cls_P_Std.Length - 1
                    '* Me.Controlに追加されたコントロールは自動的に解放されるため、
                    '* 特に解放を命令する必要はない
                    Cls_P_Std(IntI_Loop) = Nothing
                Next
                Cls_P_Std = Nothing
            End If

            If Cls_Denpyo_ReadData_Info Is Nothing = False Then
                Cls_Denpyo_ReadData_Info = Nothing
            End If

            If Cls_DDI_ChangeInfo Is Nothing = False Then
                Cls_DDI_ChangeInfo = Nothing
            End If

            '* データレイアウト情報を格納するクラス変数
            If Cls_DenpyouData_ItemInfo Is Nothing = False Then
                For IntI_Loop As Integer = 0 To Cls_DenpyouData_ItemInfo.Length - 1
                    Cls_DenpyouData_ItemInfo(IntI_Loop) = Nothing
                Next
                Cls_DenpyouData_ItemInfo = Nothing
            End If

            ' Also clears Data on the selected items.
            Call DenpyouData_SelectedItemInfo_Disposed()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Cls_DenpyouData_SelectedItemInfoの初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DenpyouData_SelectedItemInfo_Disposed()
        ' Clears Data on each selected ItemInfo and drops the array; callers run it before
        ' assigning a new array. Data is cleared on the objects themselves, so a column Tag or
        ' shallow array copy pointing at the same ItemInfo also sees Data as Nothing.
        Try
            If Cls_DenpyouData_SelectedItemInfo Is Nothing = False Then
                For IntI_Loop1 As Integer = 0 To Cls_DenpyouData_SelectedItemInfo.Length - 1
                    If Cls_DenpyouData_SelectedItemInfo(IntI_Loop1) Is Nothing = False Then
                        Cls_DenpyouData_SelectedItemInfo(IntI_Loop1).Data = Nothing
                        Cls_DenpyouData_SelectedItemInfo(IntI_Loop1) = Nothing
                    End If
                Next
                Cls_DenpyouData_SelectedItemInfo = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 参照ボタンを押した時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Btn_R01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_R01.Click
        ' Opens a file picker starting at the current path and, on OK, reads the chosen CSV into
        ' DGV_1.
        Try
            Using OFD As New OpenFileDialog
                With OFD
                    .Filter = "Csv ファイル (*.csv)|*.csv|すべてのファイル (*.*)|*.*"
                    .Multiselect = False
                    .ReadOnlyChecked = True
                    .Title = "CSVファイルを選択してください。"
                    .FileName = Me.Txt_CsvFile.Text

                    If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        Me.Txt_CsvFile.Text = .FileName
                        ' Processes pending messages so the form repaints after the picker closes
                        ' and before the read starts.
                        System.Windows.Forms.Application.DoEvents()

                        Call Read_CSVFile()
                    End If

                End With
            End Using
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' CSVファイルを読み込む
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Read_CSVFile()
        ' Loads a CSV into the existing-file grid: the first line becomes the column headers and
        ' row 1, row 0 gets one item combo per column, and each later line is appended as a
        ' read-only row. Example: 3 fields on the first line and 2 more lines give 3 columns and
        ' rows 0 to 3; a later line with 5 fields keeps only its first 3. IntCls_SelectedIndex is
        ' rebuilt, so earlier combo choices are forgotten.
        Try
            Using ClsT_NSDCsv As New NSDCsv
                ' Reads with a clone of the configured encoding and with the configured
                ' delimiters.
                ClsT_NSDCsv.Encode = CType(Cls_Denpyo_ReadData_Info.Cls_Encode.Clone, System.Text.Encoding)
                ClsT_NSDCsv.DataRead_Init(Me.Txt_CsvFile.Text, Me.Cls_Denpyo_ReadData_Info.Cls_Csv_Info.Str_Delimiters)

                Dim StrT_Data() As String = Nothing
                Call ClsT_NSDCsv.DataRead_OnwLine(StrT_Data)
                ' Nothing back from the first read means no line was read; the grid is left as it
                ' was.
                If StrT_Data Is Nothing Then
                    Call Mdl_Msg.NSDMsgBox("データが読み込めません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)

                Else
                    '* 読み込みに成功したらチェンジ
                    Call Change_StdChange(True)

                    Dim StrT_Title As String = Nothing

                    With DGV_1
                        .ColumnCount = StrT_Data.Length
                        .RowCount = 2                   '第2行目に第1行目を明示
                        ' The upper index equals the item count, giving one slot per combo item:
                        ' slot 0 for the blank entry and slot k for layout item k - 1. Each slot
                        ' holds the column index that chose that item, or -1.
                        ReDim IntCls_SelectedIndex(Cls_DenpyouData_ItemInfo.Length)

                        ' Template combo: a blank ItemInfo first, then every layout item in order,
                        ' so combo index k matches slot k of IntCls_SelectedIndex.
                        Dim DCCBCc1 As New DataGridViewComboBoxCell
                        Dim DCCBCi1 As New NSD_DenpyoDataInfo.ItemInfo
                        DCCBCc1.Items.Add(DCCBCi1)

                        IntCls_SelectedIndex(0) = -1
                        For IntI_Loop As Integer = 0 To Cls_DenpyouData_ItemInfo.Length - 1
                            DCCBCc1.Items.Add(Cls_DenpyouData_ItemInfo(IntI_Loop))
                            IntCls_SelectedIndex(IntI_Loop + 1) = -1
                        Next

                        For IntI_Loop As Integer = 0 To StrT_Data.Length - 1
                            .Columns(IntI_Loop).HeaderText = StrT_Data(IntI_Loop)
                            If String.IsNullOrEmpty(StrT_Title) = False Then
                                StrT_Title += ","
                            End If
                            StrT_Title += .Columns(IntI_Loop).HeaderText
                            ' Row 1 repeats the first line so it stays visible when the column
                            ' headers are hidden for a title row count of 0.
                            .Rows(1).Cells(IntI_Loop).Value = StrT_Data(IntI_Loop)
                            .Columns(IntI_Loop).SortMode = DataGridViewColumnSortMode.NotSortable

                            Dim DGVCC1 As DataGridViewComboBoxCell = New DataGridViewComboBoxCell
                            ' Each column gets its own clone of the template, listing items by
                            ' Name.
                            DGVCC1 = CType(DCCBCc1.Clone, DataGridViewComboBoxCell)

                            DGVCC1.DisplayMember = "Name"
                            .Rows(0).Cells(IntI_Loop) = DGVCC1

                        Next

                        .RowHeadersVisible = True
                        ' Row 0 is frozen so the combos stay in view while scrolling.
                        .Rows(0).Frozen = True
                        .ReadOnly = False
                    End With


                    ' Appends one grid row per remaining line.
                    Do
                        Dim StrT_Data3() As String = Nothing
                        ' The loop ends when the reader reports no further line.
                        If ClsT_NSDCsv.DataRead_OnwLine(StrT_Data3) = False Then Exit Do
                        ' Fields beyond the first line's width are dropped, since there is no
                        ' column for them.
                        Dim IntT_Loop As Integer = StrT_Data3.Length
                        If IntT_Loop > StrT_Data.Length Then
                            IntT_Loop = StrT_Data.Length
                        End If
                        With DGV_1
                            .RowCount += 1
                            For IntI_Loop2 As Integer = 0 To IntT_Loop - 1
                                With DGV_1.Rows.Item(.RowCount - 1).Cells(IntI_Loop2)
                                    .Value = StrT_Data3(IntI_Loop2)
                                End With
                            Next
                            ' Data rows are read-only; only the combo row can be edited.
                            DGV_1.Rows(.RowCount - 1).ReadOnly = True
                        End With
                    Loop
                    ' Applies the current title row count to the freshly loaded rows.
                    Call NUD_TitleRowCount_ValueChanged_Sub()
                End If
            End Using

            ' Runs even when nothing was read, enabling the layout button whenever DGV_1 has
            ' columns.
            Call DGV_1_ChangeColumsCount()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Cmb_StdFile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_StdFile.SelectedIndexChanged
        Try
            Call Cmb_StdFile_SelectedIndexChanged_Sub()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Shows and enables only the panel whose index equals the combo selection. The Select Case is
    ''' on the loop index, not the selection, so every call runs both branches: it makes sure CSV
    ''' info exists and always clears DGV_1 to an empty read-only grid, whichever mode is chosen.
    ''' </summary>
    Private Sub Cmb_StdFile_SelectedIndexChanged_Sub()
        Try
            '* 選択順に応じた設定を表示する
            For IntI_Loop As NSD_Denpyou_CSV_Info.NSD_D_CSV_FILE_STD_STYLE = 0 To Cls_P_Std.Length - 1
                Dim bln As Boolean

                If Me.Cmb_StdFile.SelectedIndex = CInt(IntI_Loop) Then
                    bln = True
                Else
                    bln = False
                End If

                Cls_P_Std(IntI_Loop).Enabled = bln
                Cls_P_Std(IntI_Loop).Visible = bln

                Select Case IntI_Loop
                    Case NSD_Denpyou_CSV_Info.NSD_D_CSV_FILE_STD_STYLE.Style_Existing_CsvFile
                        ' Same guard as in Load, so later code can read the CSV info.
                        If Cls_Denpyo_ReadData_Info.Cls_Csv_Info Is Nothing Then
                            Cls_Denpyo_ReadData_Info.Cls_Csv_Info = New NSD_Denpyou_CSV_Info.NSD_CSV_FileInfo
                        End If

                    Case NSD_Denpyou_CSV_Info.NSD_D_CSV_FILE_STD_STYLE.Style_Setting_Columns
                        With Me.DGV_1
                            .SelectionMode = DataGridViewSelectionMode.CellSelect
                            .RowCount = 10
                            .RowHeadersVisible = False
                            .Rows(0).Frozen = True
                            .ReadOnly = True
                            .Columns.Clear()
                        End With

                        Call DGV_1_ChangeColumsCount()

                    Case Else

                End Select
            Next

            ' Refreshes the column buttons for the cleared grid.
            Call DGV_1_SelectionChanged_Sub()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Entering a combo cell in either grid sends F4, which opens its drop-down list as soon as the
    ''' cell is entered.
    ''' </summary>
    Private Sub DGV_1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV_1.CellEnter, DGV_2.CellEnter
        Try
            Dim DGV As DataGridView = DirectCast(sender, DataGridView)
            If e.RowIndex <> -1 AndAlso e.ColumnIndex <> -1 Then
                'コンボボックスセルであればF4キーを送信
                If TypeOf (DGV.Rows(e.RowIndex).Cells(e.ColumnIndex)) Is System.Windows.Forms.DataGridViewComboBoxCell Then
                    System.Windows.Forms.SendKeys.Send("{F4}")
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Only the row-0 item combo of DGV_1 is tracked: its editing control is stored, tagged with
    ''' the column index and given the selection handler, which DGV_1_CellEndEdit removes. The grid
    ''' reuses one editing control, so without that removal each edit would add one more handler.
    ''' </summary>
    Private Sub DGV_1_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DGV_1.EditingControlShowing
        Try
            If TypeOf (e.Control) Is DataGridViewComboBoxEditingControl Then
                Dim DGVT As DataGridView = DirectCast(sender, DataGridView)
                If DGVT.CurrentCell.RowIndex = 0 Then
                    'DataGridViewComboBoxCellが格納されているセルにある時
                    Cls_DataGridViewComboBox = DirectCast(e.Control, DataGridViewComboBoxEditingControl)

                    Cls_DataGridViewComboBox.Tag = DGVT.CurrentCell.ColumnIndex
                    AddHandler Cls_DataGridViewComboBox.SelectedIndexChanged, AddressOf DataGridViewComboBox_SelectedIndexChanged
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DGV_1_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV_1.CellEndEdit
        Try
            If Cls_DataGridViewComboBox Is Nothing = False Then
                '* DataGridViewComboBoxを解放 
                '指していた情報を解放
                '値を解除
                'インスタンスを解除
                RemoveHandler Cls_DataGridViewComboBox.SelectedIndexChanged, AddressOf DataGridViewComboBox_SelectedIndexChanged
                ' Clears the tag so a later handler call cannot read a stale column index.
                Cls_DataGridViewComboBox.Tag = Nothing
                Cls_DataGridViewComboBox = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Keeps each layout item chosen by at most one column. Tag is the editing column; the chosen
    ''' combo index is also the slot in IntCls_SelectedIndex. Example: column 2 holds slot 3 and the
    ''' user picks slot 3 in column 0: column 0's old slot is freed, slot 3 still names column 2 so
    ''' that column's row-0 cell is emptied, then slot 3 is set to 0. Re-picking a column's own item
    ''' frees its slot first, so nothing is emptied.
    ''' </summary>
    Private Sub DataGridViewComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim WKDGVCBEC1 As DataGridViewComboBoxEditingControl = DirectCast(sender, DataGridViewComboBoxEditingControl)
            If WKDGVCBEC1.SelectedIndex <> -1 Then
                Dim IntT_Index As Integer = IntCls_SelectedIndex(WKDGVCBEC1.SelectedIndex)

                '* この列が選んでいた項目を解放
                Dim IntT_OldItem As Integer = Array.IndexOf(IntCls_SelectedIndex, CInt(WKDGVCBEC1.Tag))
                ' IndexOf finds the slot this column held, or -1 when it held none.
                If IntT_OldItem <> -1 Then
                    IntCls_SelectedIndex(IntT_OldItem) = -1
                End If

                If IntCls_SelectedIndex(WKDGVCBEC1.SelectedIndex) <> -1 Then
                    '* 選択を解除
                    Me.DGV_1.Rows(0).Cells(IntCls_SelectedIndex(WKDGVCBEC1.SelectedIndex)).Value = Nothing
                End If
                ' Slot 0 is the blank entry and is never claimed, so choosing blank only frees the
                ' column's old item.
                If WKDGVCBEC1.SelectedIndex <> 0 Then
                    IntCls_SelectedIndex(WKDGVCBEC1.SelectedIndex) = CInt(WKDGVCBEC1.Tag)
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub DGV_1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGV_1.SelectionChanged
        Try
            Call DGV_1_SelectionChanged_Sub()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' In manual mode sets the column buttons from the selection: move left is off when a selected
    ''' column is shown first, move right when a selected column is shown last (a column that is
    ''' both first and last counts only as first), insert needs exactly one selected column, and
    ''' delete all and sample output need at least one column. Existing-CSV mode changes nothing.
    ''' </summary>
    Private Sub DGV_1_SelectionChanged_Sub()
        Try
            Select Case Cmb_StdFile.SelectedIndex
                Case CInt(NSD_Denpyou_CSV_Info.NSD_D_CSV_FILE_STD_STYLE.Style_Setting_Columns)
                    '* CSVファイルの列指定
                    With Me.DGV_1
                        If .SelectedColumns Is Nothing OrElse .SelectedColumns.Count = 0 Then
                            Me.Btn_InsertCol.Enabled = False
                            Me.Btn_DelCol.Enabled = False
                            Me.Btn_MoveLeftCol.Enabled = False
                            Me.Btn_MoveRightCol.Enabled = False
                        Else
                            Dim BlnT_Left As Boolean = True
                            Dim BlnT_Right As Boolean = True

                            For Each Dc As DataGridViewColumn In .SelectedColumns
                                Select Case Dc.DisplayIndex
                                    Case 0
                                        BlnT_Left = False
                                    Case .Columns.Count - 1
                                        BlnT_Right = False
                                End Select
                            Next

                            Me.Btn_MoveLeftCol.Enabled = BlnT_Left
                            Me.Btn_MoveRightCol.Enabled = BlnT_Right
                            Me.Btn_DelCol.Enabled = True
                            If .SelectedColumns.Count = 1 Then
                                Me.Btn_InsertCol.Enabled = True
                            Else
                                Me.Btn_InsertCol.Enabled = False
                            End If
                        End If

                        Me.Btn_DelAllCol.Enabled = Not (.ColumnCount = 0)
                        Me.Btn_OutSample.Enabled = Not (.ColumnCount = 0)

                    End With

                Case CInt(NSD_Denpyou_CSV_Info.NSD_D_CSV_FILE_STD_STYLE.Style_Existing_CsvFile)
                    '* 既存のCSVファイルで設定
                Case Else
            End Select

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' サンプルデータの値を返す
    ''' </summary>
    ''' <param name="ClsItem">対象となる伝票項目クラス</param>
    ''' <param name="IntVal_Loop1"></param>
    ''' <param name="IntVal_Loop2"></param>
    ''' <param name="IntVal_Loop3"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetSampleDataValue(ByVal ClsItem As NSD_DenpyoDataInfo.ItemInfo, _
                                        ByVal IntVal_Loop1 As Integer, _
                                        ByVal IntVal_Loop2 As Integer, _
                                        ByVal IntVal_Loop3 As Integer _
                                        ) As String
        '* 該当値はなし扱い
        GetSampleDataValue = Nothing

        ' Builds a sample value from the item's SampleData for a 1-based row number n: \CHK0-k
        ' becomes (n - 1) Mod (k + 1), cycling 0 to k; \CHK1-k becomes n Mod (k + 1), with 0
        ' turned into 1; finally \NO becomes n. Example for n = 5 and k = 2: \CHK0-2 gives 1,
        ' \CHK1-2 gives 2, \NO gives 5. Dummy items and empty SampleData give Nothing, so those
        ' cells stay empty.
        Try
            '* ダミーデータにはサンプルがない
            If ClsItem.Name = Me.StrCls_DummyName Then
                GetSampleDataValue = Nothing
                ' Exit Try leaves the Nothing set above as the result.
                Exit Try
            End If

            '* サンプルデータの値を取得
            GetSampleDataValue = ClsItem.SampleData

            If String.IsNullOrEmpty(GetSampleDataValue) = False Then
                Dim IntT_Number As Integer = 0
                '* Chkの処理を行う
                For IntI_Loop As Integer = 1 To 20
                    IntT_Number = ((IntVal_Loop1 - 1) Mod (IntI_Loop + 1))
                    GetSampleDataValue = GetSampleDataValue.Replace("\CHK0-" + IntI_Loop.ToString, IntT_Number.ToString)
                    IntT_Number = (IntVal_Loop1 Mod (IntI_Loop + 1))
                    If IntT_Number = 0 Then
                        IntT_Number = 1
                    End If
                    GetSampleDataValue = GetSampleDataValue.Replace("\CHK1-" + IntI_Loop.ToString, IntT_Number.ToString)
                Next
                '* NOの処理を行う
                GetSampleDataValue = GetSampleDataValue.Replace("\NO", IntVal_Loop1.ToString)
            End If

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Columnsの数を変化 => コントロールを変化させる
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DGV_1_ChangeColumsCount()
        Try
            ' The layout-file button needs columns whose combos it can fill.
            Me.Btn_GetDataLayoutInfo.Enabled = Me.DGV_1.ColumnCount > 0
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' A fixed-value edit is written to the working change item at the same row index;
    ''' auto-calculation goes through the combo handler and conditions through the button click.
    ''' </summary>
    Private Sub DGV_2_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV_2.CellEndEdit
        Try
            Select Case e.ColumnIndex
                Case CInt(NSDColumnsNo_2.Columns_FixValue)
                    '* 固定値
                    Cls_DDI_ChangeInfo.Cls_ItemList(e.RowIndex).Str_FixValue = _
                    CStr(DirectCast(sender, DataGridView).Rows(e.RowIndex).Cells(e.ColumnIndex).Value)

                Case CInt(NSDColumnsNo_2.Columns_Conditions)
                    '* 条件設定
                    '* ここには来ない筈

            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 値の受渡しのため、新たなオブジェクトを作成し直す
    ''' </summary>
    ''' <param name="ClsVal_SourceList"></param>
    ''' <param name="ClsRef_DestinationList"></param>
    ''' <remarks></remarks>
    Private Sub CloneConditionsList(ByVal ClsVal_SourceList As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item_Conditions(), _
                                    ByRef ClsRef_DestinationList As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item_Conditions())
        ' Copies a conditions array item by item through Clone; a Nothing source gives Nothing.
        ' The destination is assigned only after every clone succeeds, so a failure leaves it
        ' unchanged. When a property is passed as the ByRef argument, VB writes the result back
        ' through that property's setter.
        Try
            If ClsVal_SourceList Is Nothing Then
                ClsRef_DestinationList = Nothing
            Else
                Dim IntT_Max As Integer = ClsVal_SourceList.Length - 1
                Dim ClsT_Conditions() As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item_Conditions
                ReDim ClsT_Conditions(IntT_Max)

                For IntI_Loop As Integer = 0 To IntT_Max
                    ClsT_Conditions(IntI_Loop) = New NSD_DenpyoDataInfo.NSD_DDI_DCI_Item_Conditions
                    ClsT_Conditions(IntI_Loop) = DirectCast(ClsVal_SourceList(IntI_Loop).Clone, NSD_DenpyoDataInfo.NSD_DDI_DCI_Item_Conditions)
                Next
                ClsRef_DestinationList = ClsT_Conditions

            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Tracks only the auto-calculation combo in column 1, tagged with its row so the handler knows
    ''' which change item to update; DGV_2_CellLeave detaches it.
    ''' </summary>
    Private Sub DGV_2_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DGV_2.EditingControlShowing
        Try
            Dim DGV As DataGridView = DirectCast(sender, DataGridView)

            If TypeOf (e.Control) Is DataGridViewComboBoxEditingControl Then
                If DGV.CurrentCell.ColumnIndex = 1 Then
                    Cls_DGV2_DataGridViewComboBox = DirectCast(e.Control, DataGridViewComboBoxEditingControl)

                    Cls_DGV2_DataGridViewComboBox.Tag = DGV.CurrentCell.RowIndex
                    AddHandler Cls_DGV2_DataGridViewComboBox.SelectedIndexChanged, AddressOf DV2_DataGridViewComboBox_SelectedIndexChanged
                End If
            Else
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DV2_DataGridViewComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Cls_DGV2_DataGridViewComboBox Is Nothing = False Then
                ' Index 0 is the table's first row (False); any other index is the second row
                ' (True).
                If Cls_DGV2_DataGridViewComboBox.SelectedIndex = 0 Then
                    Cls_DDI_ChangeInfo.Cls_ItemList(CInt(Cls_DGV2_DataGridViewComboBox.Tag)).Bln_AutoCalc = False
                Else
                    Cls_DDI_ChangeInfo.Cls_ItemList(CInt(Cls_DGV2_DataGridViewComboBox.Tag)).Bln_AutoCalc = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DGV_2_CellLeave(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGV_2.CellLeave
        ' Leaving column 1 drops the tracked combo and its handler, so the reused editing control
        ' does not collect handlers.
        If e.ColumnIndex = 1 Then
            If Cls_DGV2_DataGridViewComboBox Is Nothing = False Then
                RemoveHandler Cls_DGV2_DataGridViewComboBox.SelectedIndexChanged, AddressOf DV2_DataGridViewComboBox_SelectedIndexChanged
                Cls_DGV2_DataGridViewComboBox.Tag = Nothing
                Cls_DGV2_DataGridViewComboBox = Nothing
            End If

        End If

    End Sub

    ''' <summary>
    ''' 条件設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DGV_2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV_2.CellContentClick
        ' The conditions dialog gets the row's item name, a copy of the layout list and a clone of
        ' the row's conditions; only on OK is its list cloned back and the button's font set to
        ' match. Clicks in other columns do nothing.
        Try
            Select Case e.ColumnIndex
                Case CInt(NSDColumnsNo_2.Columns_Conditions)
                    '* 条件設定
                    Using Diag_Setting As New Dialog_SettingReadDataConditionsList
                        With Diag_Setting
                            .ItemName = CStr(Me.DGV_2.Rows(e.RowIndex).HeaderCell.Value)
                            .DenpyouDataItemInfo = CType(Me.DenpyouDataItemInfo.Clone, NSD_DenpyoDataInfo.ItemInfo())
                            Call CloneConditionsList(Cls_DDI_ChangeInfo.Cls_ItemList(e.RowIndex).Cls_Conditions, .ItemConditionList)

                            If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                                Call CloneConditionsList(.ItemConditionList, Cls_DDI_ChangeInfo.Cls_ItemList(e.RowIndex).Cls_Conditions)

                                If .ItemConditionList Is Nothing Then
                                    '* リストが無い場合は指定なしなのでフォントを戻す
                                    Me.DGV_2.Rows(e.RowIndex).Cells(CInt(NSDColumnsNo_2.Columns_Conditions)).Style = Cls_DefaultCellStyle
                                Else
                                    '* リストが存在する場合はフォントを変更する
                                    Me.DGV_2.Rows(e.RowIndex).Cells(CInt(NSDColumnsNo_2.Columns_Conditions)).Style = Cls_ChangeFontStyle
                                End If
                            End If
                        End With
                    End Using
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The details dialog edits a clone; on OK the field is replaced by a clone of its result, so
    ''' ReadDataInfo afterwards returns a new object, and OK_Button_Click writes into that one.
    ''' </summary>
    Private Sub Btn_FDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_FDetail.Click
        Try
            Using Dialog As New Dialog_SettingReadDataDetails
                With Dialog
                    .ReadDataInfo = CType(Me.ReadDataInfo.Clone, NSD_Denpyo_ReadData_Info)
                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        Me.ReadDataInfo = CType(.ReadDataInfo.Clone, NSD_Denpyo_ReadData_Info)
                    End If
                End With
            End Using

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' CSVファイル読込に成功したらコントロールの切り替え実施
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Change_StdChange(ByVal BlnVal_ButtonOk As Boolean)
        ' True after columns are set up: the reset button is enabled and the mode combo locked, so
        ' the mode cannot change under a filled grid. False undoes this, clears the file path and
        ' refreshes the column buttons.
        Try
            Me.Btn_StdChange.Enabled = BlnVal_ButtonOk          '条件によって条件設定可能
            Me.Cmb_StdFile.Enabled = Not (Me.Btn_StdChange.Enabled)   '逆条件
            If BlnVal_ButtonOk = False Then
                Me.Txt_CsvFile.Text = Nothing
                Call DGV_1_SelectionChanged_Sub()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Btn_AddCol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_AddCol.Click
        '* 未選択列の場合は最終列とする
        Try
            ' -1 means the new columns are added at the end.
            Call Btn_AddCol_Click_Sub(-1)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Btn_InsertCol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_InsertCol.Click
        Try
            With Me.DGV_1
                If .SelectedColumns Is Nothing = False AndAlso .SelectedColumns.Count = 1 Then
                    ' The single selected column's display place becomes the insert point.
                    Call Btn_AddCol_Click_Sub(.SelectedColumns.Item(0).DisplayIndex)
                Else
                    Call Mdl_Msg.NSDMsgBox("挿入する列を指定してください。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                End If
            End With

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick items in Dialog_SelectItem, then makes a column for each entry of the
    ''' returned array from the old length onward, so the dialog must keep the existing entries
    ''' first and in the same order. Column index equals array index as long as the grid had one
    ''' column per old entry.
    ''' </summary>
    Private Sub Btn_AddCol_Click_Sub(ByVal IntVal_InsetDisplayIndex As Integer)
        Try
            Using Diag_JIC As New Dialog_SelectItem
                With Diag_JIC
                    .DummyName = Me.StrCls_DummyName
                    .DenpyouDataItemInfo = DirectCast(Me.DenpyouDataItemInfo.Clone, NSD_DenpyoDataInfo.ItemInfo())
                    ' The dialog keeps a copy of the current array, and the result is taken from
                    ' its returned array.
                    .SelectDenpyouDataItemInfo = Cls_DenpyouData_SelectedItemInfo
                    Dim IntT_StartIndex As Integer = 0

                    If Cls_DenpyouData_SelectedItemInfo Is Nothing = False Then
                        ' Entries below this index already have columns.
                        IntT_StartIndex = Cls_DenpyouData_SelectedItemInfo.Length
                    End If

                    If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        '* データレイアウト情報を格納するクラス変数のクリア
                        Call DenpyouData_SelectedItemInfo_Disposed()
                        Cls_DenpyouData_SelectedItemInfo = CType(.SelectDenpyouDataItemInfo.Clone, NSD_DenpyoDataInfo.ItemInfo())
                        With DGV_1
                            .SelectionMode = DataGridViewSelectionMode.CellSelect

                            Dim IntT_ColumnIndex As Integer = IntVal_InsetDisplayIndex
                            '*途中に列を作る場合は、その場所に列を作り直す必要がある
                            '* 列の挿入場所が確保されていない場合、後で生成された列は末尾に追加される
                            For IntI_Loop As Integer = IntT_StartIndex To Cls_DenpyouData_SelectedItemInfo.Length - 1
                                ' ColumnCount grows by one, so the new column's index is the old
                                ' count, which matches IntI_Loop.
                                .ColumnCount += 1
                                Dim IntT_ColumnCount As Integer = .ColumnCount

                                .Columns(IntT_ColumnCount - 1).HeaderText = Cls_DenpyouData_SelectedItemInfo(IntT_ColumnCount - 1).Name
                                ' Dummy numbering continues from the form's counter, so new dummy
                                ' names do not repeat earlier ones.
                                If Cls_DenpyouData_SelectedItemInfo(IntT_ColumnCount - 1).Name = Me.StrCls_DummyName Then
                                    .Columns(IntT_ColumnCount - 1).Name = .Columns(IntT_ColumnCount - 1).HeaderText + Int64Cls_DummyCount.ToString()
                                    Int64Cls_DummyCount += 1
                                Else
                                    .Columns(IntT_ColumnCount - 1).Name = .Columns(IntT_ColumnCount - 1).HeaderText
                                End If
                                .Columns(IntT_ColumnCount - 1).Tag = Cls_DenpyouData_SelectedItemInfo(IntT_ColumnCount - 1)
                                .Columns(IntT_ColumnCount - 1).SortMode = DataGridViewColumnSortMode.NotSortable
                                If .RowCount = 0 Then .RowCount = 10

                                '* サンプルデータの代入
                                For IntI_Loop2 As Integer = 0 To .RowCount - 1
                                    .Rows(IntI_Loop2).Cells(IntT_ColumnCount - 1).Value = Me.GetSampleDataValue(Me.Cls_DenpyouData_SelectedItemInfo(IntT_ColumnCount - 1), IntI_Loop2 + 1, Nothing, Nothing)
                                Next
                                '表示位置の設定
                                If IntT_ColumnIndex <> -1 Then
                                    ' Each new column is shown at the insert point, and the point
                                    ' moves on so picks keep their order. Example: columns A, B,
                                    ' C, insert at display 1 with picks X and Y, ends as A, X, Y,
                                    ' B, C.
                                    .Columns.Item(IntT_ColumnCount - 1).DisplayIndex = IntT_ColumnIndex
                                    IntT_ColumnIndex += 1
                                End If
                            Next

                            ' Switched back only after every new column is NotSortable.
                            .SelectionMode = DataGridViewSelectionMode.FullColumnSelect
                            Me.Btn_DelCol.Enabled = Not (.ColumnCount = 0)
                            Me.Btn_OutSample.Enabled = Not (.ColumnCount = 0)
                            Me.Btn_DelAllCol.Enabled = Not (.ColumnCount = 0)
                            Call Change_StdChange(True)

                        End With

                    End If
                End With
            End Using

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected columns after confirmation and rebuilds the selected item array from
    ''' the remaining columns' Tags.
    ''' </summary>
    Private Sub Btn_DelCol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_DelCol.Click
        Try
            With Me.DGV_1
                If .SelectedColumns Is Nothing = False AndAlso .SelectedColumns.Count > 0 Then

                    Dim StrT_Msg As String = Nothing
                    If .SelectedColumns.Count = 1 Then
                        StrT_Msg = "「" + .SelectedColumns(0).HeaderText + "」列を削除します。"
                    Else
                        StrT_Msg = "選択している" + .SelectedColumns.Count.ToString + "列を削除します。"
                    End If

                    If Mdl_Msg.NSDMsgBox(StrT_Msg + vbCrLf + _
                                         "よろしいですか？", _
                                         MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing _
                                        ) = System.Windows.Forms.DialogResult.Yes Then
                        ' With every column selected the grid and selection are cleared outright.
                        If .SelectedColumns.Count = .ColumnCount Then
                            For IntI_Loop As Integer = 0 To .ColumnCount - 1
                                .Columns(IntI_Loop).Tag = Nothing
                            Next
                            .Columns.Clear()

                            '* データレイアウト情報を格納するクラス変数のクリア
                            Call DenpyouData_SelectedItemInfo_Disposed()
                        Else
                            '* 選択されていない列情報の仮作成
                            Dim ClsT_ItemInfo() As NSD_DenpyoDataInfo.ItemInfo = Nothing
                            Dim IntT_Count As Integer = 0
                            '* 削除される列クラス一時格納配列
                            Dim StrT_DelColumns() As String = Nothing
                            Dim IntT_DelColCount As Integer = 0

                            ' Unselected columns keep their ItemInfo in column collection order.
                            ' Names of selected columns are gathered first and removed afterwards,
                            ' because removing inside this loop would shift the indexes it walks.
                            For IntI_Loop As Integer = 0 To .ColumnCount - 1
                                If .Columns.Item(IntI_Loop).Selected = True Then
                                    ReDim Preserve StrT_DelColumns(IntT_DelColCount)
                                    StrT_DelColumns(IntT_DelColCount) = CStr(.Columns(IntI_Loop).Name.Clone)
                                    IntT_DelColCount += 1
                                    .Columns(IntI_Loop).Tag = Nothing
                                Else
                                    ReDim Preserve ClsT_ItemInfo(IntT_Count)
                                    ClsT_ItemInfo(IntT_Count) = New NSD_DenpyoDataInfo.ItemInfo
                                    ClsT_ItemInfo(IntT_Count) = DirectCast(.Columns(IntI_Loop).Tag, NSD_DenpyoDataInfo.ItemInfo)
                                    IntT_Count += 1
                                End If
                            Next

                            '* データレイアウト情報を格納するクラス変数のクリア
                            Call DenpyouData_SelectedItemInfo_Disposed()
                            Cls_DenpyouData_SelectedItemInfo = CType(ClsT_ItemInfo.Clone, NSD_DenpyoDataInfo.ItemInfo())

                            For IntI_Loop As Integer = 0 To StrT_DelColumns.Length - 1
                                ' Removes by Name, which the dummy numbering keeps unique.
                                .Columns.Remove(StrT_DelColumns(IntI_Loop))
                            Next

                        End If

                        Me.Btn_DelCol.Enabled = Not (.ColumnCount = 0)
                        Me.Btn_OutSample.Enabled = Not (.ColumnCount = 0)
                        Me.Btn_DelAllCol.Enabled = Not (.ColumnCount = 0)
                        ' Insert needs a column to insert before, so it is turned off on an empty
                        ' grid.
                        If .ColumnCount = 0 Then
                            Me.Btn_InsertCol.Enabled = False
                        End If
                    End If
                End If
            End With

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears every column, its Tag and the selection after confirmation, then turns the column
    ''' buttons off.
    ''' </summary>
    Private Sub Btn_DelAllCol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_DelAllCol.Click
        '全列を削除
        Try
            With Me.DGV_1
                If Mdl_Msg.NSDMsgBox("全列を削除します。" + vbCrLf + _
                                         "よろしいですか？", _
                                         MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing _
                                        ) = System.Windows.Forms.DialogResult.Yes Then
                    For IntI_Loop As Integer = 0 To .ColumnCount - 1
                        .Columns(IntI_Loop).Tag = Nothing
                    Next
                    .Columns.Clear()

                    '* データレイアウト情報を格納するクラス変数のクリア
                    Call DenpyouData_SelectedItemInfo_Disposed()

                    Me.Btn_DelCol.Enabled = Not (.ColumnCount = 0)
                    Me.Btn_OutSample.Enabled = Not (.ColumnCount = 0)
                    Me.Btn_DelAllCol.Enabled = Not (.ColumnCount = 0)
                    If .ColumnCount = 0 Then
                        Me.Btn_InsertCol.Enabled = False
                    End If
                End If

            End With

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes the manual-mode grid as a sample CSV on the desktop, named after DenpyouName, then
    ''' opens it. Titles and values are placed by DisplayIndex, so the file follows the on-screen
    ''' column order.
    ''' </summary>
    Private Sub Btn_OutSample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_OutSample.Click
        Try
            If Mdl_Msg.NSDMsgBox("サンプルファイルを作成します。" + vbCrLf + _
                                        "よろしいですか？", _
                                        MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing _
                                      ) = System.Windows.Forms.DialogResult.No Then Exit Sub

            Dim StrT_Path As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)
            StrT_Path += System.IO.Path.DirectorySeparatorChar + Me.DenpyouName
            Dim StrT_Extension As String = "CSV"

            Dim IntT_Count As Integer = 0
            ' The plain name is taken only when it already exists and overwrite is accepted;
            ' otherwise the first numbered name that does not exist is used. Example: with X.CSV
            ' absent, X(1).CSV is written; with X.CSV and X(1).CSV present and overwrite declined,
            ' X(2).CSV is written.
            Do
                Dim FiT_Info As System.IO.FileInfo = Nothing
                If IntT_Count = 0 Then
                    FiT_Info = New System.IO.FileInfo(StrT_Path + "." + StrT_Extension)
                    If FiT_Info.Exists = True Then
                        If Mdl_Msg.NSDMsgBox("「" + FiT_Info.FullName + "」 が存在します。" + vbCrLf + _
                                             "上書きします。" + vbCrLf + _
                                             "よろしいですか？", _
                                             MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing _
                                            ) = System.Windows.Forms.DialogResult.Yes Then
                            ' A failed delete is ignored, and the file is still written to that
                            ' path.
                            Try
                                '* ファイル削除
                                FiT_Info.Delete()
                            Catch ex As Exception
                            End Try
                            StrT_Path = FiT_Info.FullName
                            Exit Do
                        End If
                    End If
                Else
                    FiT_Info = New System.IO.FileInfo(StrT_Path + "(" + IntT_Count.ToString + ")." + StrT_Extension)
                    If FiT_Info.Exists = False Then
                        StrT_Path = FiT_Info.FullName
                        Exit Do
                    End If
                End If
                IntT_Count += 1
                FiT_Info = Nothing
            Loop

            Using ClsT_Csv As New NSDCsv
                ' Both quoting options are passed to NSDCsv before the file is opened.
                ClsT_Csv.NumericAddQuote = True
                ClsT_Csv.BeforeZeroNumericAddQuote = True

                ClsT_Csv.Encode = DirectCast(Me.Cls_Denpyo_ReadData_Info.Cls_Encode.Clone, System.Text.Encoding)
                ClsT_Csv.Path = StrT_Path
                ClsT_Csv.CsvFileOpen("")

                ' Dummy titles get a count starting at 1 in column collection order, so the title
                ' row has no repeated dummy names.
                Dim IntT_Dummy As Integer = 0
                '* タイトルの処理
                Dim StrT_Title() As String = Nothing
                Dim IntT_DI As Integer = 0                          '項番の一時格納場所
                With Me.DGV_1
                    ReDim StrT_Title(.Columns.Count - 1)
                    For IntI_Loop As Integer = 0 To .Columns.Count - 1
                        IntT_DI = .Columns.Item(IntI_Loop).DisplayIndex
                        '* ダミーの場合
                        If .Columns.Item(IntI_Loop).HeaderText = Me.StrCls_DummyName Then
                            IntT_Dummy += 1
                            StrT_Title(IntT_DI) = .Columns.Item(IntI_Loop).HeaderText + IntT_Dummy.ToString
                        Else
                            StrT_Title(IntT_DI) = .Columns.Item(IntI_Loop).HeaderText
                        End If
                    Next
                End With
                ' The title line is written before any data line.
                ClsT_Csv.Title(Nothing) = StrT_Title
                ClsT_Csv.WriteTitel()
                StrT_Title = Nothing

                Dim StrT_Data3() As String = Nothing
                ReDim StrT_Data3(Me.DGV_1.Columns.Count - 1)

                'データ行
                Dim DtT_DateTime As DateTime = Now

                ' Formats the dates for cells holding the date marker below.
                Dim ClsT_NSDDate As New NSDDate
                For IntI_Loop As Integer = 0 To Me.DGV_1.RowCount - 1
                    With Me.DGV_1.Rows(IntI_Loop)
                        Dim IntT_DataValue As Integer = 0
                        Dim BlnT_JikanFlg As Boolean = False

                        For IntI_Loop2 As Integer = 0 To Me.DGV_1.Columns.Count - 1
                            IntT_DI = Me.DGV_1.Columns.Item(IntI_Loop2).DisplayIndex
                            BlnT_JikanFlg = False
                            If String.IsNullOrEmpty(CStr(.Cells(IntI_Loop2).Value)) = False Then
                                ' A cell holding 9999/99/99 stands for a date: the k-th such cell
                                ' in data row r, counting r from 0, becomes today plus (k - 1 + r)
                                ' days. Example: the second date cell of row 2 gets today plus 3
                                ' days.
                                If .Cells(IntI_Loop2).Value = "9999/99/99" Then
                                    '* 年月日の情報を持っている場合
                                    BlnT_JikanFlg = True
                                    IntT_DataValue += 1
                                End If
                            End If

                            If BlnT_JikanFlg = True Then
                                '* 営業日付の日付設定
                                StrT_Data3(IntT_DI) = ClsT_NSDDate.DateFormat( _
                                                        DateAdd(DateInterval.Day, _
                                                                CDbl(IntT_DataValue - 1 + IntI_Loop), _
                                                                DtT_DateTime), _
                                                        "yyyy/MM/dd" _
                                                      )
                            Else
                                '* それ以外の項目の設定
                                StrT_Data3(IntT_DI) = CStr(.Cells(IntI_Loop2).Value)
                            End If
                        Next
                    End With
                    ' Each row is written once all its cells are placed; the buffer is reused, and
                    ' every slot is overwritten for each row.
                    ClsT_Csv.WriteData(Nothing, StrT_Data3, Nothing, 0)
                Next

                ClsT_NSDDate = Nothing

                ClsT_Csv.CsvFileClose()

                ' Opens the file only if it was actually written.
                If System.IO.File.Exists(StrT_Path) = True Then
                    Mdl_FileFolder.OpenFileOrAddress(StrT_Path)
                End If
            End Using

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Moves each selected column one display place left, in the order SelectedColumns lists them,
    ''' and turns move left off once any of them reaches place 0.
    ''' </summary>
    Private Sub Btn_MoveLeftCol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MoveLeftCol.Click
        Try
            With Me.DGV_1
                If .SelectedColumns Is Nothing = False AndAlso .SelectedColumns.Count > 0 Then
                    Dim Cls_SelectColumn As New System.Collections.ArrayList()

                    For Each DGVC As DataGridViewColumn In .SelectedColumns
                        Cls_SelectColumn.Add(New NSDSort.Item_Int32Sort(DGVC.DisplayIndex, DGVC))
                    Next

                    Dim BlnT_Flg As Boolean = True
                    For IntI_Loop As Integer = 0 To Cls_SelectColumn.Count - 1
                        With DirectCast(Cls_SelectColumn.Item(IntI_Loop), NSDSort.Item_Int32Sort)
                            With DirectCast(.Data, DataGridViewColumn)
                                .DisplayIndex -= 1
                                If .DisplayIndex = 0 Then
                                    BlnT_Flg = False
                                End If
                            End With
                        End With
                    Next

                    Me.Btn_MoveLeftCol.Enabled = BlnT_Flg
                    Me.Btn_MoveRightCol.Enabled = True

                    Cls_SelectColumn.Clear()
                    Cls_SelectColumn = Nothing
                End If
            End With

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Moves each selected column one display place right, walking the selection list from its end,
    ''' and turns move right off once any of them reaches the last place.
    ''' </summary>
    Private Sub Btn_MoveRightCol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MoveRightCol.Click
        Try
            With Me.DGV_1
                If .SelectedColumns Is Nothing = False AndAlso .SelectedColumns.Count > 0 Then
                    '* 一時的に選択項目を纏めておく
                    Dim Cls_SelectColumn As New System.Collections.ArrayList()

                    For Each DGVC As DataGridViewColumn In .SelectedColumns
                        Cls_SelectColumn.Add(New NSDSort.Item_Int32Sort(DGVC.DisplayIndex, DGVC))
                    Next

                    '* 列を動かす
                    Dim BlnT_Flg As Boolean = True
                    For IntI_Loop As Integer = Cls_SelectColumn.Count - 1 To 0 Step -1

                        With DirectCast(Cls_SelectColumn.Item(IntI_Loop), NSDSort.Item_Int32Sort)
                            With DirectCast(.Data, DataGridViewColumn)
                                .DisplayIndex += 1
                                If .DisplayIndex = Me.DGV_1.Columns.Count - 1 Then
                                    BlnT_Flg = False
                                End If
                            End With
                        End With
                    Next

                    Me.Btn_MoveLeftCol.Enabled = True
                    Me.Btn_MoveRightCol.Enabled = BlnT_Flg

                    Cls_SelectColumn.Clear()
                    Cls_SelectColumn = Nothing
                End If
            End With

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation clears all columns, their Tags and the selection, updates the layout
    ''' button, then unlocks the mode combo so another mode can be chosen.
    ''' </summary>
    Private Sub Btn_StdChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_StdChange.Click
        Try
            '* 変更すると格納したデータが消去されることを警告する
            If Mdl_Msg.NSDMsgBox("設定基準を変更する場合、編集中の読み込み位置は初期化されます。" + vbCrLf + _
                                 "よろしいですか？", _
                                 MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing _
                                ) = System.Windows.Forms.DialogResult.Yes Then
                With Me.DGV_1


                    '* 格納データを消去し、再度設定を可能とする
                    For Each C1 As DataGridViewColumn In .Columns
                        C1.Tag = Nothing
                    Next
                    .Columns.Clear()
                End With

                '* データレイアウト情報を格納するクラス変数のクリア
                Call DenpyouData_SelectedItemInfo_Disposed()

                '* 列数などを変更
                Call DGV_1_ChangeColumsCount()

                Call Change_StdChange(False)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Txt_CsvFile_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Txt_CsvFile.DragDrop
        Try
            Dim StrT_FileName As String = Nothing
            ' Only when the helper returns a file name is the path replaced and the CSV read.
            If Mdl_DragDrop.DragDropFileName(e, StrT_FileName) = True Then
                DirectCast(sender, TextBox).Text = StrT_FileName
                Call Read_CSVFile()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Txt_CsvFile_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Txt_CsvFile.DragEnter
        Try
            ' The helper is given the file kind and the CSV extension to decide the drag effect.
            Mdl_DragDrop.DragEnterFileName(Mdl_DragDrop.FileOrFolder.File, e, "CSV")

        Catch ex As Exception
        End Try
    End Sub

    Private Sub NUD_TitleRowCount_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_TitleRowCount.ValueChanged
        '* タイトル行数分を行ヘッドとし、以降の行は通常の処理とする
        '*　GridViewComboBoxCellが指定されているものは除去して、再度箇所を設定する必要がある
        Try
            Call NUD_TitleRowCount_ValueChanged_Sub()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Applies to existing-CSV mode only, and only after data is loaded. With a title count N above
    ''' 0 the column headers, which hold the first line, are shown and rows 1 to N are hidden; with
    ''' 0 the headers are hidden and all rows are shown, row 1 then showing the first line. Example:
    ''' N = 1 hides row 1, whose text the headers already show. Row 0, the combo row, is never
    ''' touched.
    ''' </summary>
    Private Sub NUD_TitleRowCount_ValueChanged_Sub()

        Try
            Select Case Cmb_StdFile.SelectedIndex
                Case CInt(NSD_Denpyou_CSV_Info.NSD_D_CSV_FILE_STD_STYLE.Style_Setting_Columns)
                    Exit Sub

                Case CInt(NSD_Denpyou_CSV_Info.NSD_D_CSV_FILE_STD_STYLE.Style_Existing_CsvFile)
                    If DGV_1.RowCount > 1 Then  '読込データ有り
                        ' The loop limit is the control's maximum, cut to the row count.
                        Dim IntT_LoopMax As Integer = CInt(NUD_TitleRowCount.Maximum)
                        Dim BlnT_flg As Boolean

                        '行の表示・非表示設定
                        If NUD_TitleRowCount.Value = 0 Then
                            BlnT_flg = False
                        Else
                            BlnT_flg = True
                        End If
                        DGV_1.ColumnHeadersVisible = BlnT_flg

                        If IntT_LoopMax > DGV_1.RowCount Then
                            IntT_LoopMax = DGV_1.RowCount
                        End If

                        For IntI_Loop As Integer = 1 To IntT_LoopMax
                            If IntI_Loop <= NUD_TitleRowCount.Value Then
                                DGV_1.Rows(IntI_Loop).Visible = Not (BlnT_flg)
                            Else
                                DGV_1.Rows(IntI_Loop).Visible = True
                            End If
                        Next
                        Exit Sub
                    End If

                Case Else
                    Exit Sub
            End Select

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads a data layout file and, if its slip type matches the one being set, fills the row-0
    ''' combos from its saved selection. It needs existing-CSV mode with the combo row in place,
    ''' since item names come from the combo in row 0, column 0. Saved item i goes to the column
    ''' shown at the display place of column i, and only names found in that combo are used.
    ''' </summary>
    Private Sub Btn_GetDataLayoutInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_GetDataLayoutInfo.Click
        Try
            Using OFD As New OpenFileDialog

                Dim StrT_Extension As String = "NDLF"
                With OFD
                    .Filter = "データレイアウトファイル (*." + StrT_Extension + ")|*." + StrT_Extension + "|すべてのファイル (*.*)|*.*"
                    .Multiselect = False
                    .ReadOnlyChecked = True
                    .Title = "データレイアウトファイルを選択してください。"
                    .FileName = Me.StrCls_DenpyoReadDataLayoutFileName

                    If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        Dim ClsT_Di2_ReadDataInfo As NSD_Denpyo_ReadData_Info = Nothing

                        With New NSD_DenpyoDataInfo
                            .ReadInfo_DenpyouReadData(OFD.FileName, ClsT_Di2_ReadDataInfo, False, True)
                        End With

                        ' A file for another slip type is refused before any cell is changed.
                        If ClsT_Di2_ReadDataInfo.IntCls_DenpyouStyle <> Me.Cls_Denpyo_ReadData_Info.IntCls_DenpyouStyle Then
                            Call Mdl_Msg.NSDMsgBox("データレイアウトファイルの伝票種類が設定中の伝票種類と異なります。" & vbCrLf & _
                                                   "データレイアウトファイル情報の取込に失敗しました。", _
                                                   MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                            Exit Sub
                        End If

                        '* 現在選択されている伝票種類と一致
                        If ClsT_Di2_ReadDataInfo.Cls_Csv_Info Is Nothing = False Then
                            If ClsT_Di2_ReadDataInfo.Cls_Csv_Info.Cls_DenpyouData_SelectedItemInfo Is Nothing = False Then
                                Dim IntT_DisplayCol As Integer = 0
                                Dim ClsT_CArr2 As New System.Collections.ArrayList()
                                With DirectCast(Me.DGV_1.Rows(0).Cells(0), DataGridViewComboBoxCell)
                                    For IntI_Loop1 As Integer = 0 To .Items.Count - 1
                                        With DirectCast(.Items(IntI_Loop1), NSD_DenpyoDataInfo.ItemInfo)
                                            If String.IsNullOrEmpty(.Name) = False Then
                                                ClsT_CArr2.Add(.Name)
                                            End If
                                        End With
                                    Next
                                End With
                                For IntI_Loop1 As Integer = 0 To ClsT_Di2_ReadDataInfo.Cls_Csv_Info.Cls_DenpyouData_SelectedItemInfo.Length - 1

                                    IntT_DisplayCol = Me.DGV_1.Columns.Item(IntI_Loop1).DisplayIndex

                                    With ClsT_Di2_ReadDataInfo.Cls_Csv_Info.Cls_DenpyouData_SelectedItemInfo(IntI_Loop1)
                                        'データレイアウトファイルの項目がグリッドの項目に存在した場合にそれに置き換える
                                        If ClsT_CArr2.IndexOf(.Name) <> -1 Then
                                            Me.DGV_1.Rows(0).Cells(IntT_DisplayCol).Value = .Name
                                        End If
                                    End With

                                Next
                                ClsT_CArr2.Clear()
                                ClsT_CArr2 = Nothing
                            End If
                        End If

                    Else
                        Exit Sub
                    End If
                End With
            End Using

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Tab 0 clears the columns, selection and title row count and unlocks the mode; tab 1 restores
    ''' every working change item from ReadDataInitInfo and rebuilds DGV_2.
    ''' </summary>
    Private Sub Btn_ReturnStd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ReturnStd.Click
        Try
            Select Case Me.TabControl1.SelectedIndex
                Case 0
                    '読込位置設定
                    If Mdl_Msg.NSDMsgBox("読込位置設定を標準に戻します。" + vbCrLf + _
                                   "よろしいですか？", _
                                   MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing _
                                  ) = System.Windows.Forms.DialogResult.Yes Then

                        With Me.DGV_1
                            '* 格納データを消去し、再度設定を可能とする
                            For Each C1 As DataGridViewColumn In .Columns
                                C1.Tag = Nothing
                            Next
                            .Columns.Clear()
                        End With

                        '* データレイアウト情報を格納するクラス変数のクリア
                        Call DenpyouData_SelectedItemInfo_Disposed()

                        '* 列数などを変更
                        Call DGV_1_ChangeColumsCount()

                        Call Change_StdChange(False)

                        Me.NUD_TitleRowCount.Value = 0


                    End If


                Case 1
                    '読込データ変更設定
                    If Mdl_Msg.NSDMsgBox("読込データ変更設定を標準に戻します。" + vbCrLf + _
                                           "よろしいですか？", _
                                           MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing _
                                          ) = System.Windows.Forms.DialogResult.Yes Then
                        For IntI_Loop As Integer = 0 To Cls_DDI_ChangeInfo.Cls_ItemList.Length - 1
                            ' Each item has its own Try, so one failing item does not stop the
                            ' others.
                            Try
                                Call CloneConditionsList(Cls_Denpyo_ReadData_InitInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(IntI_Loop).Cls_Conditions, Cls_DDI_ChangeInfo.Cls_ItemList(IntI_Loop).Cls_Conditions)
                                Cls_DDI_ChangeInfo.Cls_ItemList(IntI_Loop) = CType(Cls_Denpyo_ReadData_InitInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(IntI_Loop).Clone, NSD_DenpyoDataInfo.NSD_DDI_DCI_Item)
                            Catch ex As Exception

                            End Try

                        Next
                        ' Rebuilds DGV_2 so the restored values and fonts show.
                        Call Set_ReadChangeData(Cls_DDI_ChangeInfo)
                    End If

            End Select

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Owner-draws each tab: fills its bounds with the page's BackColor and centers the title in
    ''' black, both ways.
    ''' </summary>
    Private Sub TabControl_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem
        '* タブのタイトルを纏めて中央にする
        Try
            Dim Cls_SenderTabControl As TabControl = DirectCast(sender, TabControl)

            'タブに表示するタイトルを取得
            Dim tabName As String = Cls_SenderTabControl.TabPages(e.Index).Text

            '描画するブラシを決定
            Using stringBrush As New SolidBrush(Color.Black),
                  sitabNameBrush As New SolidBrush(Cls_SenderTabControl.TabPages(e.Index).BackColor)
                'タブのタイトルの書式を指定
                Using sf As New StringFormat()
                    sf.Alignment = StringAlignment.Center
                    sf.LineAlignment = StringAlignment.Center

                    '背景色とタイトルを描く
                    e.Graphics.FillRectangle(sitabNameBrush, e.Bounds)
                    e.Graphics.DrawString(tabName, e.Font, stringBrush, e.Bounds, sf)
                End Using
            End Using
        Catch ex As Exception
        End Try
    End Sub
End Class

''' <summary>
''' Shows the records of a data file one page at a time in a grid, with a page-number spinner to
''' move between pages. The caller sets FileInfo, DataStyleNo, KeysList and MaxDataCount before the
''' form loads. Load then reads the output pattern and column items, works out the page count and
''' sizes the spinner. The first Activated renders page 1, and later spinner changes re-render the
''' chosen page through OutSearchData. Closing sets a stop flag that the record loop checks after
''' each DoEvents, so a read in progress ends early.
''' </summary>
Public Class Dialog_OutData
    'データファイル情報
    Private ClsPrv_FileInfo As NSDDataFile.NSD_DataFileInfo = Nothing
    'データファイル参照番号
    Private IntCls_DataStyleNo As Integer = 0
    '帳票情報
    Private Cls_OutPattenListItem As NSDClass.NSD_OutPatternInfo.NSD_OutPattern_ListItem = Nothing
    '項目情報
    Private Cls_Item() As NSDSystemTable.NSDOut_ItemName = Nothing
    'Keyリスト
    Private Cls_KeysList As ArrayList = Nothing
    'データ数
    Private IntCls_MaxDataCount As Integer = 0
    'ページ数
    Private IntCls_MaxPageCount As Integer = 0
    '開始フラグ
    Private BlnCls_Start As Boolean = False
    '停止フラグ
    Private BlnCls_Stop As Boolean = False
    'カラム幅
    Private SngCls_CWidth() As Single
    ''' <summary>
    ''' Stays False while Load sets the spinner's range and value, so the ValueChanged events those
    ''' settings raise do not start a data read before the items and page count are ready.
    ''' </summary>
    Private BlnCls_NUD_PageNo_StartFlas As Boolean = False

    ''' <summary>
    ''' データファイル情報
    ''' </summary>
    ''' <param name="Info"></param>
    ''' <remarks></remarks>
    Public Property FileInfo() As NSDDataFile.NSD_DataFileInfo
        Set(ByVal Info As NSDDataFile.NSD_DataFileInfo)
            ClsPrv_FileInfo = Info
        End Set
        Get
            FileInfo = ClsPrv_FileInfo
        End Get
    End Property
    ''' <summary>
    ''' データファイル参照番号
    ''' </summary>
    ''' <param name="No"></param>
    ''' <remarks></remarks>
    Public Property DataStyleNo() As Integer
        Set(ByVal No As Integer)
            IntCls_DataStyleNo = No
        End Set
        Get
            DataStyleNo = IntCls_DataStyleNo
        End Get
    End Property
    ''' <summary>
    ''' 帳票情報
    ''' </summary>
    ''' <param name="Item"></param>
    ''' <remarks></remarks>
    Public Property ListItem() As NSDClass.NSD_OutPatternInfo.NSD_OutPattern_ListItem
        Set(ByVal Item As NSDClass.NSD_OutPatternInfo.NSD_OutPattern_ListItem)
            Cls_OutPattenListItem = Item
        End Set
        Get
            ListItem = Cls_OutPattenListItem
        End Get
    End Property
    ''' <summary>
    ''' キーリスト
    ''' </summary>
    ''' <param name="List"></param>
    ''' <remarks></remarks>
    Public Property KeysList() As ArrayList
        Set(ByVal List As ArrayList)
            ' Each entry is an array of NSD_DATA_SearchKeyInfo. OutSearchData walks the arrays in
            ' list order as one continuous sequence of records when it counts pages.
            Cls_KeysList = List
        End Set
        Get
            KeysList = Cls_KeysList
        End Get
    End Property
    ''' <summary>
    ''' 最大データ数
    ''' </summary>
    ''' <param name="Count"></param>
    ''' <remarks></remarks>
    Public Property MaxDataCount() As Integer
        Set(ByVal Count As Integer)
            ' Used only in Load to work out the page count, so it must be set before the form is
            ' shown.
            IntCls_MaxDataCount = Count
        End Set
        Get
            MaxDataCount = IntCls_MaxDataCount
        End Get
    End Property

    ''' <summary>
    ''' フォームアクティベート処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Dialog_OutData_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' Activated fires every time the form regains focus, so this flag limits the initial
            ' page load to the first activation.
            If BlnCls_Start Then
                '処理済みの場合終了
                Exit Try
            End If
            BlnCls_Start = True

            ' True makes OutSearchData measure column widths from the content instead of restoring
            ' saved widths, which do not exist yet.
            NUD_PageNo_ValueChanged_Sub(True)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' フォームロード処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Dialog_OutData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            'データファイルクラスインスタンス
            Using OutPgClass As New NSDOutPg
                OutPgClass.FileInfo = ClsPrv_FileInfo
                OutPgClass.DataStyleNo = IntCls_DataStyleNo
                ' In the shown code, Cls_Item is only assigned through this call, and
                ' OutSearchData builds one grid column per element of it.
                If OutPgClass.GetOutPatternInfo(Cls_OutPattenListItem, Cls_Item) = False Then
                    Mdl_Msg.NSDMsgBox("出力パターン情報が読み込めません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                    '終了
                    Me.Close()
                End If
            End Using

            ' The page count is the number of records divided by the per-page count, rounded up.
            ' For example, 25 records at 10 per page gives Fix(2.5) = 2, and since 2 × 10 ≠ 25 it
            ' becomes 3 pages. A per-page count of 0 means no limit, which is one page.
            If ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_DispOut_OutCount = 0 Then
                IntCls_MaxPageCount = 1
            Else
                IntCls_MaxPageCount = Fix(IntCls_MaxDataCount / ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_DispOut_OutCount)
                If IntCls_MaxDataCount <> (IntCls_MaxPageCount * ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_DispOut_OutCount) Then
                    IntCls_MaxPageCount += 1
                End If
            End If
            ' No records gives 0 pages, so it is forced to 1 to keep the spinner's range
            ' 1..Maximum valid.
            If IntCls_MaxPageCount = 0 Then
                IntCls_MaxPageCount = 1
            End If

            With NUD_PageNo
                ' Maximum is lowered to 1 first so that Value = 1 and Minimum = 1 are always
                ' within range whatever the earlier settings were. The real maximum is applied
                ' after that.
                .Maximum = 1 : .Value = 1 : .Minimum = 1
                .Maximum = IntCls_MaxPageCount
            End With
            Lbl_PageNo.Text = "/" & IntCls_MaxPageCount.ToString
            ' From here on, spinner value changes trigger page reads.
            BlnCls_NUD_PageNo_StartFlas = True
            'ステータス
            ToolStripStatusLabel1.Text = ""

            'コントロールの状態情報インスタンス
            Using DispStyleClass As New NSDClass.NSD_ControlStateInfo
                'コントロールに初期状態を記録する
                DispStyleClass.GetInitState(Me)
                '画面の状態を記録する
                DispStyleClass.SetStateStyle(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
                'フォームのコントロールが一括指定状態の場合　フォントサイズを設定する
                '現在の縮尺を返す
                SngPub_DispSizeRate = DispStyleClass.GetStateRate(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
            End Using

            Using PositionClass As New NSDClass.NSD_WindowsStartPosition
                PositionClass.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' フォームクロウジング処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Dialog_OutData_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' OutSearchData checks this flag inside its loops. Setting it makes a read in
            ' progress, kept alive by DoEvents, stop adding rows once the form is closing.
            BlnCls_Stop = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' キーわたし
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Dialog_OutData_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                ' Closing here also passes through FormClosing, which raises the stop flag.
                Case Keys.Escape
                    '戻るボタン処理(キーDown)
                    Me.Close()
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ページNoについにフォーカス処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub NUD_PageNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_PageNo.GotFocus
        Try
            'コントロール背景色
            CType(sender, NumericUpDown).BackColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
            'コントロールフォント設定
            CType(sender, NumericUpDown).Font = New Font(CType(sender, NumericUpDown).Font.FontFamily, GetTextFontSize())

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ページNoについに値が変化した場合の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub NUD_PageNo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_PageNo.ValueChanged
        Try
            ' False keeps the current column widths, including any the user has dragged, when
            ' moving to another page.
            NUD_PageNo_ValueChanged_Sub(False)
            Exit Try

        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' ページNoについに値が変化した場合の処理(サブ処理)
    ''' </summary>
    ''' <param name="BlnVal_FirstSet">初回セットフラグ</param>
    ''' <remarks></remarks>
    Private Sub NUD_PageNo_ValueChanged_Sub(ByVal BlnVal_FirstSet As Boolean)
        Try
            '出力の選択
            'ＮＵＤコントロールのページの取得処理が終わるまで、ＵＰＤＯＷＮができないようにロックする
            NUD_PageNo.Enabled = False
            'データファイル作成クラス
            If BlnCls_NUD_PageNo_StartFlas Then
                ' The spinner's Decimal value is converted to the Integer page number here.
                OutSearchData(NUD_PageNo.Value, BlnVal_FirstSet)
            End If
            Exit Try

        Catch ex As Exception
        Finally
            NUD_PageNo.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' ページNoについにフォーカスを失った処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub NUD_PageNo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_PageNo.LostFocus
        Try
            'コントロール背景色
            CType(sender, NumericUpDown).BackColor = Color.White
            'コントロールフォント設定
            CType(sender, NumericUpDown).Font = New Font(CType(sender, NumericUpDown).Font.FontFamily, GetTextFontSize(, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL))

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' データ表示
    ''' </summary>
    ''' <param name="IntVal_PageNo">ページ</param>
    ''' <param name="BlnVal_FirstSet">初回セットフラグ</param>
    ''' <returns>True:成功</returns>
    ''' <remarks></remarks>
    Private Function OutSearchData(ByVal IntVal_PageNo As Integer, ByVal BlnVal_FirstSet As Boolean) As Boolean
        ' Rebuilds the columns, skips the records that belong to earlier pages, and adds up to one
        ' page of rows. It returns True when the read section completes, and False if it throws.
        OutSearchData = False
        Try
            Dim lngKeysCount As Integer
            Dim lngItemCount As Integer
            Dim DataRow As DataGridViewRow
            Dim IntCell As Integer
            Dim Key As NSDDataFile.NSD_DATA_SearchKeyInfo()
            Dim BlnLoop As Boolean
            Dim DataCount As Integer
            Dim ReadCount As Integer
            Dim OutCount As Integer
            Dim IntTitleCount As Integer
            Dim lngDataCount As Integer
            Dim StartNo As Integer

            lngKeysCount = 0
            lngItemCount = 0

            With DGV_Data
                ' Widths are saved before Columns.Clear so they can be put back afterwards.
                ' SngCls_CWidth is only sized on a first-set call, so this path assumes a first
                ' page has already been shown with the same number of columns.
                If BlnVal_FirstSet = False Then
                    For lngItemCount = 0 To .Columns.Count - 1
                        SngCls_CWidth(lngItemCount) = .Columns(lngItemCount).Width
                    Next
                End If

                '一旦削除
                .Columns.Clear()
                ' One column per item, named by its index and headed with its display name.
                For lngItemCount = 0 To Cls_Item.Length - 1
                    .Columns.Add(lngItemCount.ToString, Cls_Item(lngItemCount).DispName)
                Next

                If BlnVal_FirstSet = False Then
                    For lngItemCount = 0 To .Columns.Count - 1
                        .Columns(lngItemCount).Width = SngCls_CWidth(lngItemCount)
                    Next
                End If
            End With

            Using PageInfo As New NSDOutPg
                With PageInfo
                    'データファイル情報
                    .FileInfo = ClsPrv_FileInfo
                    .DataStyleNo = IntCls_DataStyleNo
                    Dim Obj(,) As Object = Nothing

                    Try
                        ' A single-row buffer reused for every record. SetOutOneData is given it
                        ' to fill, and the cells are read back from row 0.
                        ReDim Obj(0, Cls_Item.Length - 1)
                        '１ページ分の読み込み数
                        OutCount = (IntVal_PageNo - 1) * ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_DispOut_OutCount
                        ReadCount = 0
                        DataCount = 0
                        BlnLoop = False
                        StartNo = 0
                        ' DataCount tracks the absolute position of the current record across all
                        ' key arrays and is passed to SetOutOneData with each record.
                        For lngKeysCount = 0 To Cls_KeysList.Count - 1
                            '停止中なら終了
                            If BlnCls_Stop = True Then Exit For
                            '
                            Key = Cls_KeysList.Item(lngKeysCount)
                            '
                            If OutCount > Key.Length Then
                                '
                                DataCount += Key.Length
                                ' A whole array shorter than the remaining skip is passed over.
                                ' For example, skipping 20 over arrays of 12 and 15 skips the
                                ' first (DataCount 12, OutCount 8), then starts the second at
                                ' index 8 with DataCount 20. If the skip exactly equals an array's
                                ' length, StartNo equals Length, the inner loop runs zero times,
                                ' and reading begins at index 0 of the next array.
                                OutCount -= Key.Length
                            Else
                                StartNo = OutCount
                                DataCount += StartNo
                                OutCount = 0
                                For lngDataCount = StartNo To Key.Length - 1
                                    ' DoEvents keeps the form responsive during long reads and
                                    ' lets Esc or close set BlnCls_Stop. The check below ends this
                                    ' array, and the check at the top of the outer loop ends the
                                    ' rest.
                                    System.Windows.Forms.Application.DoEvents()
                                    '停止中なら終了
                                    If BlnCls_Stop = True Then Exit For

                                    If OutCount >= 1 Then
                                        OutCount -= 1
                                        DataCount += 1
                                    Else
                                        ' Passes the record number held in the key and the running
                                        ' position DataCount. The item values come back in Obj(0,
                                        ' n), one per column.
                                        Call PageInfo.SetOutOneData(ClsSystemMain.NSD_PG_OutStyle.Out_Display, Key(lngDataCount).Int64_RecodeNo, DataCount, Cls_Item, 0, Obj)
                                        'フォームを追加
                                        DataRow = New DataGridViewRow
                                        For IntCell = 0 To Cls_Item.Length - 1
                                            'データセル追加
                                            IntTitleCount = DataRow.Cells.Add(New DataGridViewTextBoxCell)

                                            ' Empty values stay Nothing in the cell, and all other
                                            ' values are shown as their string form.
                                            If Obj(0, IntCell) Is Nothing Then
                                                DataRow.Cells(IntTitleCount).Value = Nothing
                                            Else
                                                DataRow.Cells(IntTitleCount).Value = Obj(0, IntCell).ToString
                                            End If
                                        Next
                                        '行の追加
                                        DGV_Data.Rows.Add(DataRow)
                                        '読み込みデータ数
                                        ReadCount += 1
                                        '件数ラベル表示
                                        ToolStripStatusLabel1.Text = ReadCount.ToString
                                        '規定データ読み込み後のループ終了
                                        If ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_DispOut_OutCount <> 0 Then
                                            ' Once a page's worth of rows is added, BlnLoop
                                            ' carries the exit out through both loops. With a
                                            ' per-page count of 0, every key in every array is
                                            ' read.
                                            If ReadCount >= ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_DispOut_OutCount Then
                                                BlnLoop = True
                                                Exit For
                                            End If
                                        End If

                                        '次レコード
                                        DataCount += 1
                                    End If
                                Next
                                If BlnLoop = True Then Exit For
                            End If
                        Next
                        ' Column sizing is skipped if the read was stopped, since the form is
                        ' closing.
                        If BlnCls_Stop = False Then

                            With DGV_Data
                                ' On the first page, autosizing measures each column's content
                                ' width. The widths are then fixed at that value plus 5 pixels,
                                ' for example 80 → 85, and autosizing is turned off so the user
                                ' can resize columns. The array created here is what later pages
                                ' save into and restore from.
                                If BlnVal_FirstSet = True Then
                                    ReDim SngCls_CWidth(.Columns.Count - 1)
                                    '基本幅の取得
                                    .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
                                    For lngItemCount = 0 To .Columns.Count - 1
                                        SngCls_CWidth(lngItemCount) = .Columns(lngItemCount).Width
                                    Next

                                    '基本幅に設定
                                    .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                                    For lngItemCount = 0 To .Columns.Count - 1
                                        .Columns(lngItemCount).Width = SngCls_CWidth(lngItemCount) + 5
                                    Next
                                End If
                            End With
                        End If

                        OutSearchData = True

                    Catch oExcept As Exception
                        ' Errors in the read or sizing show a message and leave the result False.
                        ' Errors in the column setup above fall to the outer Catch without a
                        ' message.
                        Mdl_Msg.NSDMsgBox("データが読み込めません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                    Finally
                    End Try

                End With
            End Using
            Exit Try

        Catch ex As Exception
        Finally
            'ステータス
            ToolStripStatusLabel1.Text = ""
        End Try
    End Function

End Class

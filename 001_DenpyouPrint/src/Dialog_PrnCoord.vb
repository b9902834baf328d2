''' <summary>
''' Edits the print layout of one slip kind. The caller sets the pattern list, standard layout,
''' printer settings and RunInfo through the properties before ShowDialog. Each pattern shown is
''' edited as a copy in the given array, which the caller takes back on OK; the other objects are
''' changed in place.
''' </summary>
Public Class Dialog_PrnCoord

#Region "構造体定義"
    ''' <summary>
    ''' The values follow the column order built in Cmb_Pattern_SelectedIndexChanged: 0 output
    ''' check, 1 item name, 2 horizontal, 3 vertical, 4 font button, 5 detail button.
    ''' DGV_Item_CellContentClick compares e.ColumnIndex with Columns_Font and Columns_Detail, so
    ''' adding or moving a grid column means moving these values with it.
    ''' </summary>
    Private Enum NSDColumnsNo As Integer
        Columns_OutOnOff
        Columns_ItemName
        Columns_Horizontal
        Columns_Vertical
        Columns_Font
        Columns_Detail
    End Enum

    ''' <summary>
    ''' Holds the cell position captured when a text editor opens, kept in the editor's Tag.
    ''' DGV_Item_CellEndEdit then writes the normalized number back to the cell where editing began,
    ''' not to whatever cell is current when the edit ends.
    ''' </summary>
    Private Class NSD_DPC_Index
        Public ColumnIndex As Integer = 0
        Public RowIndex As Integer = 0
    End Class
#End Region

#Region "プロパティ変数"
    ''' <summary>伝票名称</summary>
    Private StrCls_DenpyouName As String = Nothing

    ''' <summary>印刷レイアウト情報</summary>
    Private Cls_NSDPrinterPrintLayoutInfoList() As NSDPrinterPrintInfo.NSD_P_LayoutInfo = Nothing
    ''' <summary>印刷レイアウト情報(選択パターン単体)</summary>
    Private Cls_SelectPrinterPrintLayoutInfoList As NSDPrinterPrintInfo.NSD_P_LayoutInfo = Nothing
    ''' <summary>初期印刷レイアウト情報(全伝票共通)</summary>
    Private Cls_InitPrinterPrintLayoutInfo As NSDPrinterPrintInfo.NSD_P_LayoutInfo = Nothing

    ''' <summary>印刷設定情報</summary>
    Private Cls_NSDPrinterSettingInfoList() As NSDPrinterInfo.SettingInfo = Nothing
    ''' <summary>印刷設定情報(選択パターン単体)</summary>
    Private Cls_SelectPrinterSettingInfoList As NSDPrinterInfo.SettingInfo = Nothing

    ''' <summary>実行時伝票情報</summary>
    Private Cls_NSDRunInfo As NSDPrinterInfo.RunInfo = Nothing
    ''' <summary>設定項目No(外部情報の通し番号)</summary>
    Private IntCls_PatternNo As Integer = 0
    ''' <summary>パターン選択ロック(T:ロック F:ロック解除)</summary>
    Private BlnCls_PatternNoLock As Boolean = False

    ''' <summary>印刷座標入力用のイベントうけつけるやつ</summary>
    Private Cls_TextBoxEditingControl As DataGridViewTextBoxEditingControl = Nothing
    ''' <summary>印刷座標の入力桁上限</summary>
    Private IntCls_TextMaxLength As Integer = 6
    ''' <summary>印刷座標の入力最大値</summary>
    Private SngCls_MaxValue As Single = CSng(300.0)
    ''' <summary>印刷座標の入力最小値</summary>
    Private SngCls_MinValue As Single = CSng(-300.0)

    ''' <summary>フォント情報</summary>
    Private Cls_FontInfo As NSDClass.NSD_FontInfo = Nothing
    ''' <summary>デフォルト表示のマスク用</summary>
    Private Cls_DefaultCellStyle As DataGridViewCellStyle = Nothing
    ''' <summary>変更のあった場合のマスク用</summary>
    Private Cls_ChangeFontStyle As DataGridViewCellStyle = Nothing

    ''' <summary>プリンター設定の保存フォルダー</summary>
    Private StrCls_InformationFolder As String = Nothing

    ''' <summary>PrintPageイベント取得</summary>
    Private IntCls_Event_PrintPage As System.Drawing.Printing.PrintPageEventHandler = Nothing

    ''' <summary>印刷プレビュー表示イベント取得</summary>
    Private Shared IntCls_Event_PrintPreviewShow As NSDClass.NSD_PrinterInfo.NSDPrintPreviewShow = Nothing

    ''' <summary>印刷する伝票の種類</summary>
    Private IntCls_Kind As NSD_DenpyoDataInfo.NSD_DENPYOU_KIND

    ''' <summary>初期のイメージ表示画像</summary>
    Private IntCls_DefalutImageIndex As Integer = 0

    ''' <summary>
    ''' Saved in Load and written back in Closing, because Cmb_Image01_SelectedIndexChanged_Sub
    ''' overwrites the shared Str_DenpyouSubKind while the dialog is open.
    ''' </summary>
    Private StrCls_DenpyouSubKind_BK As String = Nothing    'マニフェスト連続伝票の場合のマニフェスト伝票種類をバックアップしておく
#End Region

#Region "イベント関数"

    ''' <summary>
    ''' 実行時伝票情報(複数の時はその枚数分入っています)のイベント設定に使用
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="ClsESender">引数情報(Cls_SenderData)</param>
    ''' <remarks></remarks>
    Public Shared Event Event_PrintPreviewShow As NSDClass.NSD_PrinterInfo.NSDPrintPreviewShow


    ''' <summary>
    ''' OKボタンクリック処理(画面情報の保持)
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">引数情報</param>
    ''' <remarks></remarks>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' SetInputData copies the margins, era style, grid and chosen image into the selected
        ' pattern copy before closing. It catches its own exceptions, so the dialog returns OK
        ' even when only part of the grid was written.
        Try
            'パターンの設定を登録
            SetInputData(Cls_SelectPrinterPrintLayoutInfoList)

        Catch ex As Exception
        End Try

        ' DialogResult is set before Close so the caller's ShowDialog sees OK and reads
        ' PrintLayOutInfoList back; the entry for each pattern shown is now the edited copy.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' キャンセルボタンクリック処理
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">引数情報</param>
    ''' <remarks></remarks>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Switching patterns and the preview buttons have written the grid only into this dialog's
        ' copies of the patterns, so the caller's layouts stay as they were.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

#End Region

#Region "プロパティ設定"
    ''' <summary>伝票名称</summary>
    Public Property DenpyouName() As String
        Get
            DenpyouName = StrCls_DenpyouName
        End Get
        Set(ByVal value As String)
            StrCls_DenpyouName = value
        End Set
    End Property

    ''' <summary>印刷座標情報</summary>
    Public Property PrintLayOutInfoList() As NSDPrinterPrintInfo.NSD_P_LayoutInfo()
        Get
            ' Returns the array the caller set. Entries for patterns the user selected have been
            ' replaced by edited copies, while patterns never selected are still the caller's own
            ' objects.
            PrintLayOutInfoList = Cls_NSDPrinterPrintLayoutInfoList
        End Get
        Set(ByVal value As NSDPrinterPrintInfo.NSD_P_LayoutInfo())
            Cls_NSDPrinterPrintLayoutInfoList = value
        End Set
    End Property

    ''' <summary>初期印刷座標情報(各伝票No共通)</summary>
    Public Property InitPrintLayOutInfo() As NSDPrinterPrintInfo.NSD_P_LayoutInfo
        Get
            ' This is the standard layout used as the reference. Each grid row's Cells(1).Tag is
            ' its entry at the same index, and Btn_ReturnStd_Click and the font and detail dialogs
            ' read defaults from it, so its EntryItems must line up with every pattern's.
            InitPrintLayOutInfo = Cls_InitPrinterPrintLayoutInfo
        End Get
        Set(ByVal value As NSDPrinterPrintInfo.NSD_P_LayoutInfo)
            Cls_InitPrinterPrintLayoutInfo = value
        End Set
    End Property

    ''' <summary>印刷設定情報</summary>
    Public Property PrintSettingInfoList() As NSDPrinterInfo.SettingInfo()
        Get
            ' The preview buttons index this by Cmb_Pattern.SelectedIndex, so when it is non-empty
            ' it needs one setting per pattern in the same order. Nothing or empty hides
            ' Btn_Printer in Load, and the preview buttons then fall back to PrintSettingInfo.
            PrintSettingInfoList = Cls_NSDPrinterSettingInfoList
        End Get
        Set(ByVal value As NSDPrinterInfo.SettingInfo())
            Cls_NSDPrinterSettingInfoList = value
        End Set
    End Property

    ''' <summary>印刷設定情報(選択パターン単体)</summary>
    Public Property PrintSettingInfo() As NSDPrinterInfo.SettingInfo
        Get
            ' This single printer setting is used only when PrintSettingInfoList is Nothing or
            ' empty.
            PrintSettingInfo = Cls_SelectPrinterSettingInfoList
        End Get
        Set(ByVal value As NSDPrinterInfo.SettingInfo)
            Cls_SelectPrinterSettingInfoList = value
        End Set
    End Property

    ''' <summary>設定項目No(外部情報の通し番号)</summary>
    Public Property PatternNo() As Integer
        Get
            ' Load reads this once as the initial Cmb_Pattern selection. The field is not updated
            ' when the user picks another pattern, so the getter keeps returning what the caller
            ' set.
            PatternNo = IntCls_PatternNo
        End Get
        Set(ByVal value As Integer)
            IntCls_PatternNo = value
        End Set
    End Property

    ''' <summary>パターン選択ロック(T:ロック F:ロック解除)</summary>
    Public Property PatternNoLock() As Boolean
        Get
            ' When True, Load disables Cmb_Pattern after the initial selection, so only the
            ' pattern given by PatternNo can be edited.
            PatternNoLock = BlnCls_PatternNoLock
        End Get
        Set(ByVal value As Boolean)
            BlnCls_PatternNoLock = value
        End Set
    End Property

    ''' <summary>プリンター設定の保存フォルダー</summary>
    Public Property InformationFolder() As String
        Get
            ' This folder is passed to Dialog_SetPrinter and to WriteInfo_PrinterSetting when the
            ' printer settings are changed from this dialog.
            InformationFolder = StrCls_InformationFolder
        End Get
        Set(ByVal value As String)
            StrCls_InformationFolder = value
        End Set
    End Property

    ''' <summary>印刷プレビュー表示イベント取得</summary>
    Public Property Event_P_PrintPreviewShow() As NSDClass.NSD_PrinterInfo.NSDPrintPreviewShow
        Get
            ' The backing field and the event are both Shared, so every instance raises to and
            ' removes the handler kept here. The setter first detaches the previous handler, so
            ' assigning again never leaves two attached. Disposing any instance detaches the
            ' handler and clears the field.
            Event_P_PrintPreviewShow = IntCls_Event_PrintPreviewShow
        End Get
        Set(ByVal value As NSDClass.NSD_PrinterInfo.NSDPrintPreviewShow)
            '設定を一回クリア
            RemoveHandler_PrintPreviewShow()

            '代入しておく
            IntCls_Event_PrintPreviewShow = value

            'イベント追加
            AddHandler Event_PrintPreviewShow, IntCls_Event_PrintPreviewShow

        End Set
    End Property

    ''' <summary>実行時伝票情報</summary>
    Public Property RunInfo() As NSDPrinterInfo.RunInfo
        Get
            ' This is the same RunInfo object the caller passed in. Btn_Printer_Click writes the
            ' current image index into its Int_DenpyouPictureNo, and Btn_SetCheck_Click reads that
            ' field as the image to check.
            RunInfo = Cls_NSDRunInfo
        End Get
        Set(ByVal value As NSDPrinterInfo.RunInfo)
            Cls_NSDRunInfo = value
        End Set
    End Property

    ''' <summary>伝票種類</summary>
    Public Property DenpyouKind() As NSD_DenpyoDataInfo.NSD_DENPYOU_KIND
        Get
            ' Load, Closing and the image combo handler compare this with
            ' D_Manifest_IndustrialWaste_A_Nonstop to decide whether the shared manifest sub kind
            ' is saved, overwritten and restored. It is also passed on to Dialog_SetPrinter.
            DenpyouKind = IntCls_Kind
        End Get
        Set(ByVal Value As NSD_DenpyoDataInfo.NSD_DENPYOU_KIND)
            IntCls_Kind = Value
        End Set
    End Property

    ''' <summary>規定のイメージ表示No</summary>
    Public Property DefalutImageIndex() As Integer
        Get
            ' Used by SetPrintLayoutInfo_Image only when a pattern has no image number yet (-1)
            ' and there are two or more picture files.
            DefalutImageIndex = IntCls_DefalutImageIndex
        End Get
        Set(ByVal value As Integer)
            IntCls_DefalutImageIndex = value
        End Set
    End Property

#End Region

#Region "初期表示設定中処理"
    ''' <summary>
    ''' 初期表示設定
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks>
    ''' 初期値とか設定しないと怒られそうなやつを設定してます
    ''' </remarks>
    Private Sub Dialog_PrnCoord_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The order of steps matters here. Setting Cmb_Pattern.SelectedIndex below raises
        ' Cmb_Pattern_SelectedIndexChanged at once, and that handler needs the font info, the cell
        ' styles and the era items to exist already. Everything sits in one Try, so an exception
        ' skips every later step.
        Try
            ' A non-empty name is appended to the title. Example: name "ABC" turns a title "X"
            ' into "X [ABC]".
            If Not String.IsNullOrEmpty(StrCls_DenpyouName) = True Then
                '伝票名称が空値でない(空値の可能性もあるため)場合、名称をタイトルに表示
                Me.Text &= " [" & StrCls_DenpyouName & "]"
            End If

            ' Cls_FontInfo is used only for IsEqualFont comparisons when rows are built and fonts
            ' change; it is disposed in the Disposed handler.
            If Cls_FontInfo Is Nothing Then
                'フォント情報が値と取っていない時(=SetNew前)=>スタンダードで確保
                Cls_FontInfo = New NSDClass.NSD_FontInfo
            End If


            ' Without settings the printer dialog has nothing to edit, so the button is hidden and
            ' disabled rather than shown greyed.
            If Cls_NSDPrinterSettingInfoList Is Nothing OrElse Cls_NSDPrinterSettingInfoList.Length = 0 Then
                'プリンター設定がSetNew前の時=>ボタン消して使えなくする
                With Me.Btn_Printer
                    .Visible = False
                    .Enabled = False
                End With
            Else
                '通常処理では何もしない
            End If

            ' The default style leaves the font button drawn normally. The changed style makes its
            ' text bold, which marks an item whose font differs from the pattern's overall font.
            If Cls_DefaultCellStyle Is Nothing Then
                'Cellスタイルがない(=SetNew前)のです=>スタンダードで確保
                Cls_DefaultCellStyle = New DataGridViewCellStyle
            End If
            If Cls_ChangeFontStyle Is Nothing Then
                'CellスタイルChahgeがない(=SetNew前)のです=>スタンダードで確保
                Cls_ChangeFontStyle = New DataGridViewCellStyle
                '太字に設定
                Cls_ChangeFontStyle.Font = New Font(SystemFonts.DefaultFont.Name, SystemFonts.DefaultFont.Size, FontStyle.Bold)
            End If


            ' The combo is filled before the pattern is selected, so the pattern change can set
            ' SelectedIndex from Int_EraStyle. The position of these four entries is the number
            ' stored in Int_EraStyle, so reordering them changes what stored patterns mean.
            With Me.Cmb_EraStyle
                .Items.Clear()
                .Items.Add("和暦 2桁のみ(元号なし)")
                .Items.Add("和暦 アルファベット+2桁")
                .Items.Add("和暦 元号+2桁")
                .Items.Add("西暦 4桁")
                .SelectedIndex = 0      '初期は和暦#2への通常処理に合わせます。
            End With

            Dim IntLoopCnt As Integer = 0
            Dim IntColCnt As Integer = 0

            ' When the list is Nothing, Cmb_Pattern stays empty, no pattern is loaded and the grid
            ' stays empty.
            If Cls_NSDPrinterPrintLayoutInfoList Is Nothing = False Then
                With Me.Cmb_Pattern
                    .Items.Clear()
                    ' The combo index equals the array index. The handlers rely on this when they
                    ' index Cls_NSDPrinterPrintLayoutInfoList and Cls_NSDPrinterSettingInfoList by
                    ' Cmb_Pattern.SelectedIndex.
                    For IntLoopCnt = 0 To Cls_NSDPrinterPrintLayoutInfoList.Length - 1
                        .Items.Add(Cls_NSDPrinterPrintLayoutInfoList(IntLoopCnt).Str_Name)
                    Next
                    ' After Items.Clear the index is -1, so any valid PatternNo raises
                    ' SelectedIndexChanged and loads that pattern into the grid. A PatternNo
                    ' outside 0 to Length-1 throws, and the Catch then skips the rest of Load,
                    ' image combo included.
                    .SelectedIndex = PatternNo

                    If BlnCls_PatternNoLock = True Then
                        'ロックがかかっている場合
                        Me.Cmb_Pattern.Enabled = False
                    Else
                        'ロックがかかってない場合
                    End If
                End With
            End If

            ' The backup is taken before the image combo is filled, because filling and selecting
            ' the combo raises Cmb_Image01_SelectedIndexChanged, which overwrites this shared
            ' value for this kind.
            If IntCls_Kind = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop Then
                'マニフェスト連続伝票の場合のマニフェスト伝票種類をバックアップで保存しておく
                StrCls_DenpyouSubKind_BK = ClsPub_ManifestIndustrialWaste_A_Nonstop_DataInfo.Str_DenpyouSubKind
            End If

            ' The image combo is filled only after the pattern has been loaded, so the image
            ' selection tried during the pattern change found no items. SetPrintLayoutInfo_Image
            ' is called again below once the items exist.
            With Me.Cmb_Image01
                .Items.Clear()
                Select Case DenpyouKind
                    Case NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop,
                         NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop2
                        ' For the two manifest kinds the entries are form names, not numbers. One
                        ' picture file gives a single entry that is selected directly. Two files
                        ' give two entries, and the pattern's saved image number chooses between
                        ' them. Any other count leaves the combo empty.
                        If Me.Cls_NSDRunInfo.Str_DenpyouPictureFileName.Length = 1 Then
                            .Items.Add("新様式")
                            Me.Cmb_Image01.SelectedIndex = 0
                        ElseIf Me.Cls_NSDRunInfo.Str_DenpyouPictureFileName.Length = 2 Then
                            .Items.Add("旧様式")
                            .Items.Add("新様式")
                            SetPrintLayoutInfo_Image()
                        End If
                        ' With one entry or none there is nothing to choose, so the combo is
                        ' disabled.
                        If .Items.Count <= 1 Then
                            .Enabled = False
                        Else
                            .Enabled = True
                        End If

                    Case Else
                        ' Adds one entry per picture file. Example: three files give "イメージ 1" to
                        ' "イメージ 3" at indexes 0 to 2.
                        If Cls_NSDRunInfo Is Nothing = False Then
                            For IntColCnt = 0 To Me.Cls_NSDRunInfo.Str_DenpyouPictureFileName.Length - 1
                                .Items.Add("イメージ " & (IntColCnt + 1).ToString)
                            Next
                        End If

                        ' A single entry is selected directly. With no entries, setting
                        ' SelectedIndex to 0 throws and the Catch ends Load. Two or more entries
                        ' take the pattern's saved image number through SetPrintLayoutInfo_Image.
                        If .Items.Count <= 1 Then
                            .SelectedIndex = 0
                            .Enabled = False
                        Else
                            SetPrintLayoutInfo_Image()
                            .Enabled = True
                        End If

                End Select

            End With

        Catch ex As Exception
            'エラー
        End Try

    End Sub

    ''' <summary>
    ''' クロージング処理
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks>
    ''' マニフェスト伝票種類を元に戻します
    ''' </remarks>
    Private Sub Dialog_PrnCoord_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Undoes the writes made by Cmb_Image01_SelectedIndexChanged_Sub, after OK and after
            ' Cancel alike. The shared sub kind therefore holds, after the dialog, what it held
            ' when Load ran.
            If IntCls_Kind = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop Then
                'マニフェストはイメージ印字の時のiniのマニフェスト伝票種類を書き変えているので、元に戻しておく
                ClsPub_ManifestIndustrialWaste_A_Nonstop_DataInfo.Str_DenpyouSubKind = StrCls_DenpyouSubKind_BK
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 解放処理
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub Dialog_PrnCoord_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The KeyPress handler and the Shared preview event are detached first. The Shared event
        ' would otherwise keep calling the stored handler after this form is gone.
        Try
            '各保存イベントの解除
            Dispose_TextBoxEditingControl()
            RemoveHandler_PrintPreviewShow()

            'アウト
            If Cls_DefaultCellStyle Is Nothing = False Then
                Cls_DefaultCellStyle = Nothing
            End If
            ' Only the bold style's font was created by this form, in Load, so it is the only
            ' style font disposed here.
            If Cls_ChangeFontStyle Is Nothing = False Then
                If Cls_ChangeFontStyle.Font Is Nothing = False Then
                    Cls_ChangeFontStyle.Font.Dispose()
                    Cls_ChangeFontStyle.Font = Nothing
                End If
                Cls_ChangeFontStyle = Nothing
            End If

            ' Cls_FontInfo is either created in Load or was present before it, and is disposed
            ' here in both cases.
            If Me.Cls_FontInfo Is Nothing = False Then
                Me.Cls_FontInfo.Dispose()
                Me.Cls_FontInfo = Nothing
            End If

            If Me.Cls_NSDPrinterPrintLayoutInfoList Is Nothing Then
                'Nothing
            Else
                ' The array is the same instance that was passed to PrintLayOutInfoList, so only
                ' this form's reference is released and the caller's entries stay intact.
                Me.Cls_NSDPrinterPrintLayoutInfoList = Nothing
            End If

            If Me.Cls_SelectPrinterPrintLayoutInfoList Is Nothing Then
                'Nothing
            Else
                Me.Cls_SelectPrinterPrintLayoutInfoList = Nothing
            End If

            If Me.Cls_InitPrinterPrintLayoutInfo Is Nothing Then
                'Nothing
            Else
                Me.Cls_InitPrinterPrintLayoutInfo = Nothing
            End If

            If Me.Cls_NSDPrinterSettingInfoList Is Nothing Then
                'Nothing
            Else
                ' As with the layouts, only this form's reference is released; the entries of the
                ' array passed to PrintSettingInfoList stay intact.
                Me.Cls_NSDPrinterSettingInfoList = Nothing
            End If

            If Me.Cls_SelectPrinterSettingInfoList Is Nothing Then
                'Nothing
            Else
                Me.Cls_SelectPrinterSettingInfoList = Nothing
            End If

            If Me.Cls_NSDRunInfo Is Nothing Then
                'Nothing
            Else
                Me.Cls_NSDRunInfo = Nothing
            End If

        Catch ex As Exception
            'エラー
        End Try

    End Sub

    ''' <summary>
    ''' 印刷座標入力用のイベントうけつけるやつ
    ''' </summary>
    ''' <remarks>TextBox系の解除処理</remarks>
    Private Sub Dispose_TextBoxEditingControl()
        Try
            ' The grid can give the same editing control to several edits. Removing the handler
            ' before each new AddHandler keeps exactly one DGV_TextBox_KeyPress attached. Clearing
            ' Tag drops the stored cell position, so a later CellEndEdit cannot write into an old
            ' cell.
            If Me.Cls_TextBoxEditingControl Is Nothing = False Then
                RemoveHandler Me.Cls_TextBoxEditingControl.KeyPress, AddressOf DGV_TextBox_KeyPress
                Me.Cls_TextBoxEditingControl.Tag = Nothing
                Me.Cls_TextBoxEditingControl = Nothing
            End If
        Catch ex As Exception
            'なにもしない
        End Try
    End Sub

    ''' <summary>
    ''' イベント解除処理
    ''' </summary>
    ''' <remarks>StaticイベントのClose時の消し込みです</remarks>
    Private Sub RemoveHandler_PrintPreviewShow()

        Try
            ' Removal goes through the Shared field, so whichever instance runs this detaches the
            ' handler from the latest assignment. Clearing the field makes all three preview
            ' buttons do nothing afterwards.
            If IntCls_Event_PrintPreviewShow Is Nothing = False Then

                'イベント削除 印刷座標画面を閉じた=イベント無効にする
                RemoveHandler Event_PrintPreviewShow, IntCls_Event_PrintPreviewShow

                IntCls_Event_PrintPreviewShow = Nothing

            End If
        Catch ex As Exception
            'なにもしない

        End Try

    End Sub

#End Region


#Region "設定パターン表示処理"
    ''' <summary>
    ''' コンボボックス(設定パターン選択)が選択された時の処理
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">引数情報</param>
    ''' <remarks></remarks>
    Private Sub Cmb_Pattern_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Pattern.SelectedIndexChanged
        Try
            Dim IntPatternNo As Integer

            Dim IntLoopCnt As Integer = 0

            Dim StrSectionBrakeName As String = Nothing

            IntPatternNo = Me.Cmb_Pattern.SelectedIndex        'パターン番号の確保
            ' The index is -1 after Items.Clear or when nothing is selected. Returning here leaves
            ' the previously selected pattern and the grid untouched.
            If IntPatternNo = -1 Then Exit Sub

            'パターンの設定を登録
            If Cls_SelectPrinterPrintLayoutInfoList Is Nothing = False Then
                ' Saving happens before the selection reference moves. The grid, which still shows
                ' the old pattern, is therefore written into the old pattern's copy. On the first
                ' selection the reference is Nothing and nothing is saved.
                SetInputData(Cls_SelectPrinterPrintLayoutInfoList)
            End If

            Cls_SelectPrinterPrintLayoutInfoList = Nothing

            ' The array entry is replaced by a copy of the pattern and its items, so SetInputData
            ' and the font and detail dialogs write into this dialog's array only, and the
            ' objects the caller supplied keep their values until the caller takes the list on OK.
            Cls_NSDPrinterPrintLayoutInfoList(IntPatternNo) = Cls_NSDPrinterPrintLayoutInfoList(IntPatternNo).Clone
            ' Each selection clones again. Switching back to a pattern therefore clones its
            ' previously edited copy, which keeps the edits already made to it.
            Cls_NSDPrinterPrintLayoutInfoList(IntPatternNo).EntryItems = Array.ConvertAll(Cls_NSDPrinterPrintLayoutInfoList(IntPatternNo).EntryItems, Function(ClsItem) CType(ClsItem.Clone, NSDPrinterPrintInfo.NSDPPI_ItemInfo))
            Cls_SelectPrinterPrintLayoutInfoList = Cls_NSDPrinterPrintLayoutInfoList(IntPatternNo)

            With Cls_NSDPrinterPrintLayoutInfoList(IntPatternNo)
                ' CDec converts the stored Single margins for the NumericUpDown controls. A value
                ' outside a control's Minimum to Maximum throws, and the Catch then leaves the
                ' grid unbuilt.
                Me.NUD_Margin_Left.Value = CDec(.Sng_Margin_LEFT)
                Me.NUD_Margin_Top.Value = CDec(.Sng_Margin_Top)

                ' Disp_AllFontName reads the newly selected pattern, so it must run after
                ' Cls_SelectPrinterPrintLayoutInfoList has been set above.
                Call Disp_AllFontName()

                If Me.Cmb_EraStyle.Items.Count > 0 Then
                    'リストアイテムが０でない場合(初期化前など)は埋めてやります
                    Me.Cmb_EraStyle.SelectedIndex = .Int_EraStyle
                End If

            End With

            ' Columns are rebuilt on every pattern change, in NSDColumnsNo order. The two
            ' coordinate columns are text box columns limited to IntCls_TextMaxLength characters.
            ' The output, font and detail columns are plain columns whose cell type is chosen per
            ' row below.
            With Me.DGV_Item
                '一度クリアし明示的にDisposeする
                .Columns.Clear()

                Using CC_0 As New DataGridViewColumn
                    With CC_0
                        .Width = 40

                        .SortMode = DataGridViewColumnSortMode.NotSortable
                    End With
                    .Columns.Add(CC_0)
                End Using
                Using CC_1 As New DataGridViewColumn
                    With CC_1
                        .Width = 210

                        .SortMode = DataGridViewColumnSortMode.NotSortable
                    End With
                    .Columns.Add(CC_1)
                End Using
                Using CC_2 As New DataGridViewTextBoxColumn
                    With CC_2
                        .Width = 50

                        .SortMode = DataGridViewColumnSortMode.NotSortable

                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .MaxInputLength = IntCls_TextMaxLength
                    End With
                    CC_2.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns.Add(CC_2)
                End Using
                Using CC_3 As New DataGridViewTextBoxColumn
                    With CC_3
                        .Width = 50

                        .SortMode = DataGridViewColumnSortMode.NotSortable

                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .MaxInputLength = IntCls_TextMaxLength
                    End With
                    CC_3.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns.Add(CC_3)
                End Using
                Using CC_4 As New DataGridViewColumn
                    With CC_4
                        .Width = 60

                        .SortMode = DataGridViewColumnSortMode.NotSortable
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                    End With
                    .Columns.Add(CC_4)
                End Using
                Using CC_5 As New DataGridViewColumn
                    With CC_5
                        .Width = 60

                        .SortMode = DataGridViewColumnSortMode.NotSortable
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                    End With
                    .Columns.Add(CC_5)
                End Using

                .ColumnHeadersVisible = True
                With .Columns(0)
                    .HeaderText = "出力"
                    .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                End With
                With .Columns(1)
                    .HeaderText = "項目名"
                End With
                With .Columns(2)
                    .HeaderText = "横"
                    .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                End With
                With .Columns(3)
                    .HeaderText = "縦"
                    .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                End With
                With .Columns(4)
                    .HeaderText = "フォント"
                    .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                End With
                With .Columns(5)
                    .HeaderText = "詳細"
                    .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                End With

                .RowHeadersVisible = False
                ' Setting RowCount to 0 drops the old pattern's rows, whose Tags still point at
                ' the old pattern's items.
                .RowCount = 0

            End With

            ' The section name carries over from each Name row to the data rows after it, until
            ' the next Name row.
            StrSectionBrakeName = Nothing

            With Cls_NSDPrinterPrintLayoutInfoList(IntPatternNo)
                Dim DGV_Row As DataGridViewRow
                ' Each row mirrors EntryItems at the same index. SetInputData, Btn_ReturnStd_Click
                ' and the click handlers rely on the row index, the item index and the standard
                ' layout index all matching.
                For IntLoopCnt = 0 To .EntryItems.Length - 1

                    DGV_Row = New DataGridViewRow
                    ' Name rows get a text cell and are read-only. Data and mark rows get a
                    ' centred check box that shows Bln_Print and can be edited.
                    Select Case .EntryItems(IntLoopCnt).Int_ItemStyle
                        Case NSDClass.NSD_PrintOutItem_Style.Style_Name
                            DGV_Row.Cells.Add(New DataGridViewTextBoxCell)
                            DGV_Row.ReadOnly = True
                        Case NSDClass.NSD_PrintOutItem_Style.Style_Data,
                             NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle,
                             NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark,
                             NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                            DGV_Row.Cells.Add(New DataGridViewCheckBoxCell)
                            DGV_Row.Cells(0).Value = .EntryItems(IntLoopCnt).Bln_Print
                            DGV_Row.Cells(0).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            DGV_Row.ReadOnly = False

                    End Select

                    Dim StrWk As String = .EntryItems(IntLoopCnt).Str_ItemName

                    Select Case .EntryItems(IntLoopCnt).Int_ItemStyle           '項目名表示数字差し込み
                        Case NSDClass.NSD_PrintOutItem_Style.Style_Name
                            StrSectionBrakeName = StrWk         'Nameであれば項目名の代入

                        Case NSDClass.NSD_PrintOutItem_Style.Style_Data,
                             NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle,
                             NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark,
                             NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark

                            StrWk = "　" & StrWk   'Dataであれば全角スペースで字下げ
                    End Select
                    DGV_Row.Cells(0).Tag = StrSectionBrakeName          'セクション名の取得

                    DGV_Row.Cells.Add(New DataGridViewTextBoxCell)
                    DGV_Row.Cells(1).Value = StrWk
                    DGV_Row.Cells(1).ReadOnly = True
                    ' Cells(1).Tag holds the standard layout's item at the same index, which the
                    ' font and detail dialogs use as the values to reset to. The standard layout
                    ' therefore needs at least as many entries as this pattern.
                    DGV_Row.Cells(1).Tag = Cls_InitPrinterPrintLayoutInfo.EntryItems(IntLoopCnt)

                    Select Case .EntryItems(IntLoopCnt).Int_ItemStyle
                        Case NSDClass.NSD_PrintOutItem_Style.Style_Data
                            DGV_Row.Cells.Add(New DataGridViewTextBoxCell)
                            ' Format with "0.0" shows one decimal, e.g. 1 becomes "1.0" and 12.34
                            ' becomes "12.3". SetInputData parses these strings back with CSng.
                            DGV_Row.Cells(2).Value = Format(.EntryItems(IntLoopCnt).Sng_Print_Hosei_X, "0.0")
                            DGV_Row.Cells.Add(New DataGridViewTextBoxCell)
                            DGV_Row.Cells(3).Value = Format(.EntryItems(IntLoopCnt).Sng_Print_Hosei_Y, "0.0")
                            DGV_Row.Cells.Add(New DataGridViewButtonCell)
                            DGV_Row.Cells(4).Value = "フォント"
                            ' The font button is bold only when the item has its own font and
                            ' IsEqualFont finds it different from the pattern's overall font. An
                            ' item font of Nothing means the item follows the overall font.
                            Dim ChkFontFlag As Boolean = True
                            If .EntryItems(IntLoopCnt).Cls_Font Is Nothing = False Then
                                If Me.Cls_FontInfo.IsEqualFont(.EntryItems(IntLoopCnt).Cls_Font, Cls_SelectPrinterPrintLayoutInfoList.Cls_AllFont) = False Then
                                    ChkFontFlag = False
                                End If
                            End If
                            If ChkFontFlag = True Then
                                DGV_Row.Cells(4).Style = Me.Cls_DefaultCellStyle
                            Else
                                DGV_Row.Cells(4).Style = Me.Cls_ChangeFontStyle
                            End If

                            DGV_Row.Cells.Add(New DataGridViewButtonCell)
                            DGV_Row.Cells(5).Value = "詳細"

                            DGV_Row.DefaultCellStyle.BackColor = Color.White

                        Case NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle       '丸印は別枠です
                            ' Mark rows have no font of their own, so column 4 is an empty,
                            ' read-only grey text cell. Their coordinates and detail button work
                            ' as they do for data rows.
                            DGV_Row.Cells.Add(New DataGridViewTextBoxCell)
                            DGV_Row.Cells(2).Value = Format(.EntryItems(IntLoopCnt).Sng_Print_Hosei_X, "0.0")
                            DGV_Row.Cells.Add(New DataGridViewTextBoxCell)
                            DGV_Row.Cells(3).Value = Format(.EntryItems(IntLoopCnt).Sng_Print_Hosei_Y, "0.0")
                            DGV_Row.Cells.Add(New DataGridViewTextBoxCell)
                            DGV_Row.Cells(4).Value = Nothing
                            DGV_Row.Cells(4).ReadOnly = True
                            DGV_Row.Cells.Add(New DataGridViewButtonCell)
                            DGV_Row.Cells(5).Value = "詳細"

                            DGV_Row.DefaultCellStyle.BackColor = Color.White
                            DGV_Row.Cells(4).Style.BackColor = Color.LightGray

                        Case NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark      '囲みチェックも別枠です
                            DGV_Row.Cells.Add(New DataGridViewTextBoxCell)
                            DGV_Row.Cells(2).Value = Format(.EntryItems(IntLoopCnt).Sng_Print_Hosei_X, "0.0")
                            DGV_Row.Cells.Add(New DataGridViewTextBoxCell)
                            DGV_Row.Cells(3).Value = Format(.EntryItems(IntLoopCnt).Sng_Print_Hosei_Y, "0.0")
                            DGV_Row.Cells.Add(New DataGridViewTextBoxCell)
                            DGV_Row.Cells(4).Value = Nothing
                            DGV_Row.Cells(4).ReadOnly = True
                            DGV_Row.Cells.Add(New DataGridViewButtonCell)
                            DGV_Row.Cells(5).Value = "詳細"

                            DGV_Row.DefaultCellStyle.BackColor = Color.White
                            DGV_Row.Cells(4).Style.BackColor = Color.LightGray

                        Case NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark      'マスクチェックも別枠です
                            DGV_Row.Cells.Add(New DataGridViewTextBoxCell)
                            DGV_Row.Cells(2).Value = Format(.EntryItems(IntLoopCnt).Sng_Print_Hosei_X, "0.0")
                            DGV_Row.Cells.Add(New DataGridViewTextBoxCell)
                            DGV_Row.Cells(3).Value = Format(.EntryItems(IntLoopCnt).Sng_Print_Hosei_Y, "0.0")
                            DGV_Row.Cells.Add(New DataGridViewTextBoxCell)
                            DGV_Row.Cells(4).Value = Nothing
                            DGV_Row.Cells(4).ReadOnly = True
                            DGV_Row.Cells.Add(New DataGridViewButtonCell)
                            DGV_Row.Cells(5).Value = "詳細"

                            DGV_Row.DefaultCellStyle.BackColor = Color.White
                            DGV_Row.Cells(4).Style.BackColor = Color.LightGray

                        Case NSDClass.NSD_PrintOutItem_Style.Style_Name
                            ' Name rows carry no values in columns 2 to 5, and SetInputData skips
                            ' them.
                            DGV_Row.Cells.Add(New DataGridViewTextBoxCell)
                            DGV_Row.Cells(2).Value = Nothing
                            DGV_Row.Cells.Add(New DataGridViewTextBoxCell)
                            DGV_Row.Cells(3).Value = Nothing
                            DGV_Row.Cells.Add(New DataGridViewTextBoxCell)
                            DGV_Row.Cells(4).Value = Nothing
                            DGV_Row.Cells.Add(New DataGridViewTextBoxCell)
                            DGV_Row.Cells(5).Value = Nothing

                            DGV_Row.DefaultCellStyle.BackColor = Color.LightGray

                    End Select

                    ' The row Tag is the item in this dialog's cloned array. Every later write
                    ' through the row lands in that copy, not in the caller's object.
                    DGV_Row.Tag = .EntryItems(IntLoopCnt)

                    Me.DGV_Item.Rows.Add(DGV_Row)
                Next

                'イメージ表示
                SetPrintLayoutInfo_Image()

            End With

        Catch ex As Exception
            'エラー
        End Try

    End Sub

    ''' <summary>
    ''' イメージ(イメージ面)表示設定
    ''' </summary>
    ''' <remarks>
    ''' Procedure:SetPrintLayoutInfo_Image
    ''' Description:レイアウト設定(Cls_NSDPrinterPrintLayoutInfoList())の選択イメージNoを
    '''             表示イメージのコンボボックスに反映する処理
    ''' class:Dialog_PrnCoord
    ''' </remarks>
    Private Sub SetPrintLayoutInfo_Image()

        Try

            Dim IntI As Integer

            'リストが選択されてない場合の処理
            IntI = Me.Cmb_Pattern.SelectedIndex
            ' The pattern is looked up by the combo's index, so nothing happens until a pattern is
            ' selected.
            If IntI = -1 Then Exit Sub

            With Cls_NSDPrinterPrintLayoutInfoList(IntI)

                ' A value of -1 is resolved once and stored back into the pattern. With zero or
                ' one picture file it becomes 0; with two or more it becomes DefalutImageIndex.
                ' Example: two files and DefalutImageIndex 1 select the second image.
                If .Int_SelectImageNo = -1 Then
                    'イメージNoが-1の時イメージ取得に失敗してます
                    If Cls_NSDRunInfo.Str_DenpyouPictureFileName.Length <= 1 Then
                        .Int_SelectImageNo = 0  'イメージが１枚の場合
                    Else
                        .Int_SelectImageNo = IntCls_DefalutImageIndex  'イメージが２枚以上の場合は規定値
                    End If
                End If

                ' A stored number beyond the combo's entries falls back to the first entry, e.g. 3
                ' with two entries selects index 0. The stored number itself stays as it is until
                ' SetInputData copies the combo's index back.
                If Me.Cmb_Image01.Items.Count - 1 >= .Int_SelectImageNo Then
                    Me.Cmb_Image01.SelectedIndex = .Int_SelectImageNo
                Else
                    Me.Cmb_Image01.SelectedIndex = 0
                End If

            End With

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' 印刷座標を設定する
    ''' </summary>
    ''' <param name="ClsRef_PLI">印刷座標情報</param>
    ''' <remarks>
    ''' Procedure:SetInputData(ByRef)
    ''' Description:画面の入力内容をレイアウト情報に書き戻す処理
    '''             手入力など、リストが手動で書き換えられた場合の処理
    ''' class:Dialog_PrnCoord
    ''' </remarks>
    Private Sub SetInputData(ByRef ClsRef_PLI As NSDPrinterPrintInfo.NSD_P_LayoutInfo)

        Try
            Dim IntLoopCnt As Integer = 0
            Dim DGV_Row As DataGridViewRow
            Dim DGV_Row_PPII As NSDPrinterPrintInfo.NSDPPI_ItemInfo

            ' Only the controls are read, never the item's earlier values, so whatever the grid
            ' shows becomes the pattern's values. ClsRef_PLI is used only through its members, so
            ' the ByRef passing leaves the caller's variable pointing at the same object.
            With ClsRef_PLI
                .Sng_Margin_LEFT = CSng(Me.NUD_Margin_Left.Value)
                .Sng_Margin_Top = CSng(Me.NUD_Margin_Top.Value)
                .Int_EraStyle = Me.Cmb_EraStyle.SelectedIndex

                With Me.DGV_Item
                    ' Each row's Tag, not its index, decides which item is written. These are the
                    ' items of the cloned pattern, so this also updates the array that
                    ' PrintLayOutInfoList returns.
                    For IntLoopCnt = 0 To .Rows.Count - 1
                        DGV_Row = Me.DGV_Item.Rows(IntLoopCnt)
                        DGV_Row_PPII = CType(DGV_Row.Tag, NSDPrinterPrintInfo.NSDPPI_ItemInfo)
                        With DGV_Row_PPII
                            Select Case .Int_ItemStyle
                                Case NSDClass.NSD_PrintOutItem_Style.Style_Name
                                    '処理なし
                                Case NSDClass.NSD_PrintOutItem_Style.Style_Data,
                                     NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle,
                                     NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark,
                                     NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                                    ' CBool of a check box value that was never set (Nothing)
                                    ' gives False, so an untouched box means the item is not
                                    ' printed.
                                    .Bln_Print = CBool(DGV_Row.Cells(0).Value)
                            End Select

                            Select Case .Int_ItemStyle
                                Case NSDClass.NSD_PrintOutItem_Style.Style_Data
                                    ' The cells hold strings already normalized by
                                    ' DGV_Item_CellEndEdit, e.g. "12.3" becomes 12.3. A value CSng
                                    ' cannot convert throws, and the Catch then leaves this row,
                                    ' every later row and the image number unwritten.
                                    .Sng_Print_Hosei_X = CSng(DGV_Row.Cells(2).Value)
                                    .Sng_Print_Hosei_Y = CSng(DGV_Row.Cells(3).Value)
                                Case NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle      '丸文字詳細の場合の処理
                                    .Sng_Print_Hosei_X = CSng(DGV_Row.Cells(2).Value)
                                    .Sng_Print_Hosei_Y = CSng(DGV_Row.Cells(3).Value)
                                Case NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark   '丸文字詳細の場合の処理
                                    .Sng_Print_Hosei_X = CSng(DGV_Row.Cells(2).Value)
                                    .Sng_Print_Hosei_Y = CSng(DGV_Row.Cells(3).Value)
                                Case NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark      'マスク時の処理
                                    .Sng_Print_Hosei_X = CSng(DGV_Row.Cells(2).Value)
                                    .Sng_Print_Hosei_Y = CSng(DGV_Row.Cells(3).Value)
                            End Select


                        End With
                    Next
                End With

                ' When the image combo has no selection, -1 is stored as it is, and
                ' SetPrintLayoutInfo_Image resolves it again the next time the pattern is shown.
                .Int_SelectImageNo = Me.Cmb_Image01.SelectedIndex

            End With

        Catch ex As Exception
            'なにもしない
        End Try

    End Sub

#End Region

#Region "DataGridView操作"

    ''' <summary>
    ''' DataGridView_TextBoxイベント設定
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">引数パラ</param>
    ''' <remarks>
    ''' Procedure:DGV_Item_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs)
    ''' Description:DataGridViewのセルが編集可能状態になった時に発生するイベントです
    '''             編集コントロールのキーイベントをつかんで入力制限を行い、
    '''             編集中のセル位置を保持します。
    ''' class: Dialog_PrnCoord
    ''' </remarks>
    Private Sub DGV_Item_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DGV_Item.EditingControlShowing

        Try
            ' Only text box editors are hooked. In this grid those belong to the coordinate cells,
            ' because every other text cell is read-only.
            If TypeOf e.Control Is DataGridViewTextBoxEditingControl = True Then
                ' Any earlier editor is released first, so a reused editor does not receive a
                ' second KeyPress handler.
                Me.Dispose_TextBoxEditingControl()      '解除

                Me.Cls_TextBoxEditingControl = CType(e.Control, DataGridViewTextBoxEditingControl)

                ' The editor gets the same limit as the column, six characters, which is just
                ' enough for the extremes "-300.0" and "300.0".
                Me.Cls_TextBoxEditingControl.MaxLength = IntCls_TextMaxLength

                Dim DV As DataGridView = CType(sender, DataGridView)

                ' The position is recorded only when exactly one cell is selected. Otherwise Tag
                ' stays Nothing, and CellEndEdit neither clamps the value nor writes it back.
                If DV.SelectedCells.Count = 1 Then
                    Dim IdxOBJ As New NSD_DPC_Index

                    IdxOBJ.ColumnIndex = DV.SelectedCells(0).ColumnIndex
                    IdxOBJ.RowIndex = DV.SelectedCells(0).RowIndex

                    Me.Cls_TextBoxEditingControl.Tag = IdxOBJ

                End If


                AddHandler Me.Cls_TextBoxEditingControl.KeyPress, AddressOf DGV_TextBox_KeyPress

            End If
        Catch ex As Exception
            'なにもしない
        End Try

    End Sub

    ''' <summary>
    ''' TextBox 編集をOKにする
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">引数パラ</param>
    ''' <remarks>
    ''' Procedure:DGV_Item_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
    ''' Description:DataGridView操作で異動してしまった時にEndするためイベント
    ''' 備考:
    ''' class: Dialog_PrnCoord
    ''' </remarks>
    Private Sub DGV_Item_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV_Item.CellEndEdit
        Try

            ' This runs after every edit in the grid, check box edits included. When no text
            ' editor is hooked, it only clears state.
            If Me.Cls_TextBoxEditingControl Is Nothing = False Then
                Dim StrWk As String = Me.Cls_TextBoxEditingControl.Text
                ' Normalizes the typed text: empty or non-numeric text becomes "0.0", and a number
                ' is rounded to one decimal. Examples: "" gives "0.0", "-" gives "0.0", "12.34"
                ' gives "12.3", "5" gives "5.0".
                If String.IsNullOrEmpty(Me.Cls_TextBoxEditingControl.Text) = True Then
                    StrWk = "0.0"
                Else
                    If IsNumeric(Me.Cls_TextBoxEditingControl.Text) = False Then
                        StrWk = "0.0"
                    Else
                        Dim SngWk As Single = Convert.ToSingle(Me.Cls_TextBoxEditingControl.Text)
                        StrWk = Format(SngWk, "0.0")
                    End If
                End If

                If Me.Cls_TextBoxEditingControl.Tag Is Nothing = False Then

                    ' Clamps the value to the range -300 to 300, e.g. "450" becomes "300.0" and
                    ' "-999" becomes "-300.0".
                    If Convert.ToSingle(StrWk) > Me.SngCls_MaxValue Then
                        StrWk = Format(Me.SngCls_MaxValue, "0.0")
                    ElseIf Convert.ToSingle(StrWk) < Me.SngCls_MinValue Then
                        StrWk = Format(Me.SngCls_MinValue, "0.0")
                    End If

                    Dim IndexOBJ As NSD_DPC_Index = CType(Me.Cls_TextBoxEditingControl.Tag, NSD_DPC_Index)

                    With CType(sender, DataGridView)
                        ' Writing to the recorded cell replaces the value the grid took from the
                        ' editor. When a position was recorded, the cell therefore ends with the
                        ' normalized string that SetInputData later parses.
                        .Rows(IndexOBJ.RowIndex).Cells(IndexOBJ.ColumnIndex).Value = StrWk
                    End With

                End If

            End If

            '解除処理
            Me.Dispose_TextBoxEditingControl()

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' キー入力の制限（数字とバックスペースのガード） KeyChar
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">引数パラ</param>
    ''' <remarks>
    ''' Procedure:DGV_TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    ''' Description:TextBoxで数字とバックスペースのみを許可するイベントです。
    '''             また小数点を入れる,-を入れる制御を行います
    ''' class: Dialog_PrnCoord
    ''' </remarks>
    Private Sub DGV_TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Try
            ' Works on the text as it stands before this key is applied. Setting e.Handled drops
            ' the key; leaving it False lets the text box insert the key at the caret.
            Dim StrWk As String = CType(sender, DataGridViewTextBoxEditingControl).Text
            Select Case e.KeyChar
                ' Backspace and digits pass through unchanged, and MaxLength still limits how many
                ' characters fit.
                Case Convert.ToChar(System.Windows.Forms.Keys.Back)
                    Exit Sub

                Case "0"c To "9"c
                    Exit Sub

                ' On non-empty text without a minus, the minus is put at the front wherever the
                ' caret is, e.g. "12.5" becomes "-12.5"; a second minus is dropped. On empty text
                ' Handled stays False, so the minus is typed as the first character.
                Case "-"c
                    If String.IsNullOrEmpty(StrWk) = False Then
                        Dim ChkFlag As Boolean = False
                        For IntLoopCnt As Integer = 0 To StrWk.Length - 1
                            If StrWk.Substring(IntLoopCnt, 1) = "-" Then
                                ChkFlag = True
                                Exit For
                            End If
                        Next

                        If ChkFlag = False Then
                            If StrWk.Length > IntCls_TextMaxLength Then
                                e.Handled = True
                                Exit Sub
                            Else
                                StrWk = "-" & StrWk
                                e.Handled = True
                                CType(sender, DataGridViewTextBoxEditingControl).Text = StrWk
                                Exit Sub
                            End If
                        End If
                        e.Handled = True
                        Exit Sub
                    End If

                ' A point is dropped when the text already has one and passes through otherwise.
                ' On empty text it becomes "0." with the caret after it, so a value typed from
                ' scratch starts with a digit.
                Case "."c
                    If String.IsNullOrEmpty(StrWk) = False Then
                        Dim ChkFlag As Boolean = False
                        For IntLoopCnt As Integer = 0 To StrWk.Length - 1
                            If StrWk.Substring(IntLoopCnt, 1) = "." Then
                                ChkFlag = True
                                Exit For
                            End If
                        Next

                        If ChkFlag = True Then
                            e.Handled = True
                            Exit Sub
                        End If
                    Else
                        CType(sender, DataGridViewTextBoxEditingControl).Text = "0."
                        CType(sender, DataGridViewTextBoxEditingControl).SelectionStart = 2
                        e.Handled = True
                        Exit Sub
                    End If

                ' Every other character, letters and spaces included, is dropped.
                Case Else
                    e.Handled = True
            End Select

        Catch ex As Exception
            'エラー

        End Try

    End Sub

    ''' <summary>
    ''' 書込みイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">引数パラ</param>
    ''' <remarks>
    ''' Procedure:DGV_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' class: Dialog_PrnCoord
    ''' </remarks>
    Private Sub DGV_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
        Catch ex As Exception
            'エラー
        End Try

    End Sub

    ''' <summary>
    ''' 表示イメージ選択
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">引数パラ</param>
    ''' <remarks>
    ''' Procedure:Cmb_Image01_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ''' Description:
    ''' 備考:
    ''' class: Dialog_PrnCoord
    ''' </remarks>
    Private Sub Cmb_Image01_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Image01.SelectedIndexChanged

        Try
            Cmb_Image01_SelectedIndexChanged_Sub()

        Catch ex As Exception
        End Try
    End Sub
    Private Sub Cmb_Image01_SelectedIndexChanged_Sub()
        Try
            ' Only for the first manifest kind, the selected index is written as text into the
            ' shared manifest data, e.g. index 1 writes "1". Closing puts the value saved in Load
            ' back.
            If IntCls_Kind = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop Then
                ClsPub_ManifestIndustrialWaste_A_Nonstop_DataInfo.Str_DenpyouSubKind = Me.Cmb_Image01.SelectedIndex.ToString
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 印刷座標テストボタン1　サンプルデータ表示　クリック処理
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">引数情報</param>
    ''' <remarks></remarks>
    Private Sub Btn_Image01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Image01.Click

        Try
            ' When no preview handler is set, or Dispose has cleared it, the click does nothing.
            If IntCls_Event_PrintPreviewShow Is Nothing Then
                'すでに閉じてしまっている場合
            Else

                ' Grid values are written into the selected pattern first, so the preview shows
                ' unsaved edits. They stay in the dialog's copy even if the dialog is cancelled
                ' later.
                SetInputData(Cls_SelectPrinterPrintLayoutInfoList)

                Dim CLS_Printer As NSDPrinterInfo.SettingInfo = Nothing

                ' With a setting list, the entry at the pattern's index is used. Otherwise a clone
                ' of PrintSettingInfo is used, so the handler gets its own object.
                If Me.Cls_NSDPrinterSettingInfoList Is Nothing = False AndAlso Me.Cls_NSDPrinterSettingInfoList.Length <> 0 Then
                    CLS_Printer = Me.Cls_NSDPrinterSettingInfoList(Me.Cmb_Pattern.SelectedIndex)
                Else
                    CLS_Printer = CType(Cls_SelectPrinterSettingInfoList.Clone, NSDPrinterInfo.SettingInfo)
                End If

                ' The args carry Data_Sample, the image chosen in Cmb_Image01, the edited pattern
                ' copy and the printer setting. RaiseEvent calls the stored handler synchronously,
                ' with this form as sender.
                Dim EventClsa As New NSDClass.NSD_PrinterInfo.NSDPrintPreviewEventArgs(NSDClass.NSD_PrintPreview_ShowDataStyle.Data_Sample,
                                                                                       Me.Cmb_Image01.SelectedIndex,
                                                                                       Cls_SelectPrinterPrintLayoutInfoList,
                                                                                       CLS_Printer)

                RaiseEvent Event_PrintPreviewShow(Me, EventClsa)

            End If

        Catch ex As Exception
            'なにもしない
        End Try

    End Sub


    ''' <summary>
    ''' 印刷座標テストボタン2　入力データ表示　クリック処理
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">引数情報</param>
    ''' <remarks></remarks>
    Private Sub Btn_Image02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Image02.Click

        Try
            If IntCls_Event_PrintPreviewShow Is Nothing Then
                'すでに閉じてしまっている場合
            Else

                ' Same flow as the sample button, but the args carry Data_Input.
                SetInputData(Cls_SelectPrinterPrintLayoutInfoList)

                Dim CLS_Printer As NSDPrinterInfo.SettingInfo = Nothing

                If Me.Cls_NSDPrinterSettingInfoList Is Nothing = False AndAlso Me.Cls_NSDPrinterSettingInfoList.Length <> 0 Then
                    CLS_Printer = Me.Cls_NSDPrinterSettingInfoList(Me.Cmb_Pattern.SelectedIndex)
                Else
                    ' Without a setting list this button passes PrintSettingInfo itself, not a
                    ' clone, so the handler works on the caller's object.
                    CLS_Printer = Cls_SelectPrinterSettingInfoList
                End If

                Dim EventClsa As New NSDClass.NSD_PrinterInfo.NSDPrintPreviewEventArgs(NSDClass.NSD_PrintPreview_ShowDataStyle.Data_Input,
                                                                                       Me.Cmb_Image01.SelectedIndex,
                                                                                       Cls_SelectPrinterPrintLayoutInfoList,
                                                                                       CLS_Printer)

                RaiseEvent Event_PrintPreviewShow(Me, EventClsa)

            End If

        Catch ex As Exception
            'なにもしない
        End Try


    End Sub

    ''' <summary>
    ''' 設定確認ボタン　クリック処理
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">引数情報</param>
    ''' <remarks></remarks>
    Private Sub Btn_SetCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_SetCheck.Click

        Try
            If IntCls_Event_PrintPreviewShow Is Nothing Then
                'すでに閉じてしまっている場合
            Else

                SetInputData(Cls_SelectPrinterPrintLayoutInfoList)

                Dim CLS_Printer As NSDPrinterInfo.SettingInfo = Nothing
                If Me.Cls_NSDPrinterSettingInfoList Is Nothing = False AndAlso Me.Cls_NSDPrinterSettingInfoList.Length <> 0 Then
                    CLS_Printer = Me.Cls_NSDPrinterSettingInfoList(Me.Cmb_Pattern.SelectedIndex)
                Else
                    CLS_Printer = Cls_SelectPrinterSettingInfoList
                End If

                ' Unlike the two preview buttons, this takes the image from
                ' RunInfo.Int_DenpyouPictureNo, which Btn_Printer_Click sets from Cmb_Image01,
                ' rather than from the combo directly.
                Dim EventClsa As New NSDClass.NSD_PrinterInfo.NSDPrintPreviewEventArgs(NSDClass.NSD_PrintPreview_ShowDataStyle.Data_SampleCheck,
                                                                                       RunInfo.Int_DenpyouPictureNo,
                                                                                       Cls_SelectPrinterPrintLayoutInfoList,
                                                                                       CLS_Printer)

                RaiseEvent Event_PrintPreviewShow(Me, EventClsa)

                ' The handler reports back through the same args object. RaiseEvent returns only
                ' after the handler has run, so SettingCheckErr and SettingCheckErrItem are final
                ' here.
                If EventClsa.SettingCheckErr = True Then
                    ' A named item gives a message naming it. An error without a name gives the
                    ' general message that an item falls outside the print area. No error gives
                    ' the confirmation that every item fits.
                    If String.IsNullOrEmpty(EventClsa.SettingCheckErrItem) = False Then
                        Call NSDMsgBox("[" & EventClsa.SettingCheckErrItem & "] が正常に印刷できません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                    Else
                        Call NSDMsgBox("印刷範囲内に収まらない項目があります。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                    End If
                Else
                    Call NSDMsgBox("設定項目は印刷範囲内に収まります。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)
                End If

            End If

        Catch ex As Exception
            'なにもしない
        End Try


    End Sub

    ''' <summary>
    ''' 全体フォント設定
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">引数パラ</param>
    ''' <remarks>
    ''' Procedure:Btn_AllFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ''' Description:
    ''' 備考:
    ''' class: Dialog_PrnCoord
    ''' </remarks>
    Private Sub Btn_AllFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_AllFont.Click

        Try

            Dim CLS_D As NSDPrinterPrintInfo.NSDPPI_ItemInfo

            Using CLS_F As New Dialog_Font
                With CLS_F
                    ' FontInfo receives the pattern's own overall font object, while the standard
                    ' font given as InitFontInfo is a clone, so the dialog cannot change the
                    ' standard layout.
                    .FontInfo = Me.Cls_SelectPrinterPrintLayoutInfoList.Cls_AllFont
                    .InitFontInfo = CType(Me.Cls_InitPrinterPrintLayoutInfo.Cls_AllFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)

                    .ItemName = "全体のフォント"

                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                        ' The font returned on OK becomes the pattern's overall font in this
                        ' dialog's copy.
                        Me.Cls_SelectPrinterPrintLayoutInfoList.Cls_AllFont = .FontInfo

                        Call Disp_AllFontName()         '全体フォント名の表示

                        With Me.DGV_Item
                            Dim IntLoopCnt As Integer = 0
                            ' Each data row is checked again against the new overall font. An item
                            ' font of Nothing keeps following it. An item font now equal to it is
                            ' reset to Nothing with the normal style. A different font stays as
                            ' the item's own, in bold. Example: an item set before the change to
                            ' what is now the overall font becomes Nothing.
                            For IntLoopCnt = 0 To .RowCount - 1
                                CLS_D = CType(.Rows(IntLoopCnt).Tag, NSDPrinterPrintInfo.NSDPPI_ItemInfo)
                                Select Case CLS_D.Int_ItemStyle
                                    Case NSDClass.NSD_PrintOutItem_Style.Style_Data
                                        ' CLS_DF is never shown; it only holds the cloned font for
                                        ' the comparison.
                                        Using CLS_DF As New Dialog_Font
                                            With CLS_DF
                                                If CLS_D.Cls_Font Is Nothing Then
                                                    .FontInfo = CType(Me.Cls_SelectPrinterPrintLayoutInfoList.Cls_AllFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                                                Else
                                                    .FontInfo = CType(CLS_D.Cls_Font.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                                                End If

                                                If Me.Cls_FontInfo.IsEqualFont(.FontInfo, Me.Cls_SelectPrinterPrintLayoutInfoList.Cls_AllFont) Then
                                                    Me.DGV_Item.Rows(IntLoopCnt).Cells(4).Style = Me.Cls_DefaultCellStyle
                                                    CLS_D.Cls_Font = Nothing
                                                Else
                                                    Me.DGV_Item.Rows(IntLoopCnt).Cells(4).Style = Me.Cls_ChangeFontStyle
                                                    CLS_D.Cls_Font = .FontInfo
                                                End If

                                            End With

                                        End Using

                                End Select
                            Next
                        End With
                    End If

                End With
            End Using

        Catch ex As Exception
            'エラーです
        End Try
    End Sub


    ''' <summary>
    ''' 全体フォント名の表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Disp_AllFontName()

        Try

            ' Shows the name and the size separated by a space, e.g. size 10.5 shows as "<name>
            ' 10.5". When the pattern has no overall font, the exception is swallowed and the
            ' label keeps its previous text.
            Me.Lbl_AllFont.Text = Me.Cls_SelectPrinterPrintLayoutInfoList.Cls_AllFont.FontName & " " & Me.Cls_SelectPrinterPrintLayoutInfoList.Cls_AllFont.FontSize.ToString

        Catch ex As Exception
            'なにもしない
        End Try

    End Sub

    ''' <summary>
    ''' イベントボタンをクリックした時点でフォント情報なのだという場合の処理
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">引数情報</param>
    ''' <remarks></remarks>
    Private Sub DGV_Item_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV_Item.CellContentClick

        Try
            ' Only the font and detail columns react here; clicks on the check boxes in column 0
            ' are left to the grid.
            Select Case e.ColumnIndex
                Case NSDColumnsNo.Columns_Font, NSDColumnsNo.Columns_Detail     '数字の場合のフォント処理
                    Dim CLS_D As NSDPrinterPrintInfo.NSDPPI_ItemInfo

                    With CType(sender, DataGridView)
                        ' The row Tag is the cloned item, so the changes below go into this
                        ' dialog's copy.
                        CLS_D = CType(.Rows(e.RowIndex).Tag, NSDPrinterPrintInfo.NSDPPI_ItemInfo)
                    End With

                    ' Name rows match no case, so clicks on them do nothing.
                    Select Case CLS_D.Int_ItemStyle
                        Case NSDClass.NSD_PrintOutItem_Style.Style_Data
                            Select Case e.ColumnIndex
                                Case NSDColumnsNo.Columns_Font
                                    Using CLS_DF As New Dialog_Font
                                        With CLS_DF
                                            ' The dialog edits a clone: the item's own font if it
                                            ' has one, otherwise the pattern's overall font.
                                            If CLS_D.Cls_Font Is Nothing Then
                                                .FontInfo = CType(Me.Cls_SelectPrinterPrintLayoutInfoList.Cls_AllFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                                            Else
                                                .FontInfo = CType(CLS_D.Cls_Font.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                                            End If

                                            ' The reset value is the standard item's own font when
                                            ' it has one, otherwise the standard layout's overall
                                            ' font. Only the own font is cloned before it is
                                            ' handed over.
                                            If CType(CType(sender, DataGridView).Rows(e.RowIndex).Cells(1).Tag, NSDPrinterPrintInfo.NSDPPI_ItemInfo).Cls_Font Is Nothing Then
                                                'nothing all
                                                .InitFontInfo = Cls_InitPrinterPrintLayoutInfo.Cls_AllFont
                                            Else
                                                'font あり
                                                .InitFontInfo = CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).Cells(1).Tag, NSDPrinterPrintInfo.NSDPPI_ItemInfo).Cls_Font.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                                            End If

                                            ' The title is the section name from Cells(0).Tag
                                            ' followed by the indented item name.
                                            .ItemName = CType(sender, DataGridView).Rows(e.RowIndex).Cells(0).Tag & CType(sender, DataGridView).Rows(e.RowIndex).Cells(1).Value

                                            If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                                                ' A font equal to the overall font is stored as
                                                ' Nothing, so the item keeps following later changes
                                                ' to the overall font. Only a different font is
                                                ' kept, and it is shown in bold.
                                                If Me.Cls_FontInfo.IsEqualFont(.FontInfo, Me.Cls_SelectPrinterPrintLayoutInfoList.Cls_AllFont) = True Then
                                                    CType(sender, DataGridView).Rows(e.RowIndex).Cells(e.ColumnIndex).Style = Me.Cls_DefaultCellStyle
                                                    CLS_D.Cls_Font = Nothing
                                                Else
                                                    CType(sender, DataGridView).Rows(e.RowIndex).Cells(e.ColumnIndex).Style = Me.Cls_ChangeFontStyle
                                                    CLS_D.Cls_Font = .FontInfo
                                                End If

                                            End If
                                        End With
                                    End Using

                                Case NSDColumnsNo.Columns_Detail    '数字詳細の場合の処理

                                    Using frm As New Dialog_PrnCoord_Detail

                                        With frm
                                            ' The detail dialog works on a clone. On OK only the
                                            ' listed layout fields are copied back, so Bln_Print
                                            ' and the X and Y offsets stay as the grid shows them.
                                            .ItemInfo = CType(CLS_D.Clone, NSDPrinterPrintInfo.NSDPPI_ItemInfo)
                                            .InitItemInfo = CType(CType(CType(sender, DataGridView).Rows(e.RowIndex).Cells(1).Tag, NSDPrinterPrintInfo.NSDPPI_ItemInfo).Clone, NSDPrinterPrintInfo.NSDPPI_ItemInfo)
                                            .ItemName = CType(sender, DataGridView).Rows(e.RowIndex).Cells(0).Tag & CType(sender, DataGridView).Rows(e.RowIndex).Cells(1).Value

                                            If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                                                With CType(CType(sender, DataGridView).Rows(e.RowIndex).Tag, NSDPrinterPrintInfo.NSDPPI_ItemInfo)

                                                    '取得したデータを更新
                                                    .Int_HorizontalSettingStyle = frm.ItemInfo.Int_HorizontalSettingStyle
                                                    .Sng_Print_Width_Count = frm.ItemInfo.Sng_Print_Width_Count
                                                    .Int_Print_Width_Align = frm.ItemInfo.Int_Print_Width_Align
                                                    .Int_Print_FixCount = frm.ItemInfo.Int_Print_FixCount
                                                    .Int_Print_FixCount_Align = frm.ItemInfo.Int_Print_FixCount_Align
                                                    .Sng_Print_Width_Space = frm.ItemInfo.Sng_Print_Width_Space      '文字間スペース
                                                    .Sng_Print_Row_Count = frm.ItemInfo.Sng_Print_Row_Count
                                                    .Int_Print_Row_Align = frm.ItemInfo.Int_Print_Row_Align
                                                    .Sng_Print_X = frm.ItemInfo.Sng_Print_X
                                                    .Sng_Print_Y = frm.ItemInfo.Sng_Print_Y

                                                End With
                                            End If
                                        End With

                                    End Using

                            End Select


                        ' For mark rows the column is not checked again, so clicking column 4 or
                        ' column 5 opens the detail dialog. Only the sub style and the count and
                        ' spacing fields are copied back.
                        Case NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle,
                             NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark,
                             NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark       'マークの時はフォントの変更はしない(っていうか何も設定するものがない)
                            Using Frm As New Dialog_PrnCoord_Detail
                                With Frm
                                    .ItemInfo = CType(CLS_D.Clone, NSDPrinterPrintInfo.NSDPPI_ItemInfo)
                                    .InitItemInfo = DirectCast(CType(CType(sender, DataGridView).Rows(e.RowIndex).Cells(1).Tag, NSDPrinterPrintInfo.NSDPPI_ItemInfo).Clone, NSDPrinterPrintInfo.NSDPPI_ItemInfo)
                                    .ItemName = CType(sender, DataGridView).Rows(e.RowIndex).Cells(0).Tag & CType(sender, DataGridView).Rows(e.RowIndex).Cells(1).Value
                                    If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                                        With CType(CType(sender, DataGridView).Rows(e.RowIndex).Tag, NSDPrinterPrintInfo.NSDPPI_ItemInfo)

                                            '取得したデータを更新
                                            .Int_ItemSubStyle = Frm.ItemInfo.Int_ItemSubStyle
                                            .Sng_Print_Width_Count = Frm.ItemInfo.Sng_Print_Width_Count
                                            .Sng_Print_Row_Count = Frm.ItemInfo.Sng_Print_Row_Count
                                            .Sng_Print_Width_Space = Frm.ItemInfo.Sng_Print_Width_Space

                                        End With

                                    End If
                                End With
                            End Using
                    End Select

            End Select

        Catch ex As Exception

        End Try
    End Sub

#End Region


#Region "プリンター設定"


    ''' <summary>
    ''' プリンタ設定ボタンクリック時
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">引数パラ</param>
    ''' <remarks>
    ''' プリンター設定画面を呼び出す処理
    ''' </remarks>
    Private Sub Btn_Printer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Printer.Click

        Try
            Using PrnSetDialog As New Dialog_SetPrinter

                With PrnSetDialog
                    .DenpyouKind = Me.DenpyouKind
                    .PatternNo = Me.Cmb_Pattern.SelectedIndex
                    .DenpyouName = Me.StrCls_DenpyouName
                    ' The printer dialog is locked to the pattern currently selected here.
                    .PatternNoLock = True
                    ' Array.Clone copies the array but not the SettingInfo objects inside it, so
                    ' changes the printer dialog makes to those objects reach this list too.
                    .PrintSettingInfoList = CType(Me.Cls_NSDPrinterSettingInfoList.Clone, NSDPrinterInfo.SettingInfo())
                    .InitPrintLayOutInfo = CType(Me.InitPrintLayOutInfo.Clone, NSDPrinterPrintInfo.NSD_P_LayoutInfo)
                    ' The current image is written into the caller's RunInfo before it is handed
                    ' over, so the change outlasts this dialog.
                    Me.RunInfo.Int_DenpyouPictureNo = Me.Cmb_Image01.SelectedIndex
                    .RunInfo = Me.RunInfo
                    .InformationFolder = Me.StrCls_InformationFolder
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        ' On OK the returned array replaces this dialog's list and is saved to
                        ' InformationFolder at once. The saved settings stay whether this dialog
                        ' later closes with OK or Cancel.
                        Me.Cls_NSDPrinterSettingInfoList = CType(.PrintSettingInfoList.Clone, NSDPrinterInfo.SettingInfo())

                        Dim Cls_PrnInfo As New NSDPrinterInfo
                        '情報の保存
                        Call Cls_PrnInfo.WriteInfo_PrinterSetting(Me.StrCls_InformationFolder, -1, Me.Cls_NSDPrinterSettingInfoList)
                        Cls_PrnInfo = Nothing

                    End If
                End With

            End Using
        Catch ex As Exception
            'なにもしない
        End Try

    End Sub

#End Region

#Region "標準に戻す"
    ''' <summary>
    ''' 各項目の印刷有無と印字位置を標準に戻す
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">引数パラ</param>
    ''' <remarks></remarks>
    Private Sub Btn_ReturnStd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ReturnStd.Click

        Try

            If NSDMsgBox("各項目の印刷有無と印字位置を標準に戻します。" & vbNewLine & _
                        "よろしいですか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = DialogResult.Yes Then
                '印字座標をDefalutに戻す
                With Cls_InitPrinterPrintLayoutInfo
                    Dim DGV_Row As DataGridViewRow
                    ' Only the grid is reset: the check boxes and coordinates take the standard
                    ' layout's values by row index, while the margins, fonts, detail settings and
                    ' image stay as they are. The values reach the pattern at the next
                    ' SetInputData, which runs on OK, on a pattern switch or on a preview button.
                    For IntLoopCnt As Integer = 0 To .EntryItems.Length - 1
                        DGV_Row = Me.DGV_Item.Rows(IntLoopCnt)
                        Select Case .EntryItems(IntLoopCnt).Int_ItemStyle
                            Case NSDClass.NSD_PrintOutItem_Style.Style_Name
                                '処理なし
                            Case NSDClass.NSD_PrintOutItem_Style.Style_Data,
                                 NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle,
                                 NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark,
                                 NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                                DGV_Row.Cells(0).Value = .EntryItems(IntLoopCnt).Bln_Print
                        End Select

                        ' Example: a standard offset of 0 turns a data row showing "12.3" back
                        ' into "0.0".
                        Select Case .EntryItems(IntLoopCnt).Int_ItemStyle
                            Case NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Case NSDClass.NSD_PrintOutItem_Style.Style_Data
                                DGV_Row.Cells(2).Value = Format(.EntryItems(IntLoopCnt).Sng_Print_Hosei_X, "0.0")
                                DGV_Row.Cells(3).Value = Format(.EntryItems(IntLoopCnt).Sng_Print_Hosei_Y, "0.0")
                            Case NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle      '丸文字詳細の場合の処理
                                DGV_Row.Cells(2).Value = Format(.EntryItems(IntLoopCnt).Sng_Print_Hosei_X, "0.0")
                                DGV_Row.Cells(3).Value = Format(.EntryItems(IntLoopCnt).Sng_Print_Hosei_Y, "0.0")
                            Case NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark   '丸文字詳細の場合の処理
                                DGV_Row.Cells(2).Value = Format(.EntryItems(IntLoopCnt).Sng_Print_Hosei_X, "0.0")
                                DGV_Row.Cells(3).Value = Format(.EntryItems(IntLoopCnt).Sng_Print_Hosei_Y, "0.0")
                            Case NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark      'マスク時の処理
                                DGV_Row.Cells(2).Value = Format(.EntryItems(IntLoopCnt).Sng_Print_Hosei_X, "0.0")
                                DGV_Row.Cells(3).Value = Format(.EntryItems(IntLoopCnt).Sng_Print_Hosei_Y, "0.0")

                        End Select

                    Next

                End With
            End If

        Catch ex As Exception
            'なにもしない
        End Try
    End Sub

#End Region

End Class

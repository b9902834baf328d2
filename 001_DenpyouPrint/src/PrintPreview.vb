''' <summary>
''' Shows a print preview window for a PrintDocument whose pages are drawn by a PrintPage handler
''' supplied from outside through the Event_PrintPage property. Callers set the printer name, paper
''' size, title and handler before the form loads. SetInit_PD creates the document on demand and
''' applies the printer and paper settings, and Load binds the document to the preview control PPC_1
''' and renders it. Window position, size and the chosen zoom entry live in ClsPub_PgInfo's client
''' info: Load reads them and FormClosed writes them back to the program ini. The zoom menu items
''' are held in an array whose indices match NSD_LS_ZOOM_No, and that index is what gets stored as
''' the zoom number.
''' </summary>
Public Class PrintPreview

#Region "メンバー変数＆定数＆Enum"

    Private StrCls_PrinterName As String = Nothing 'プリンタ名
    Private Cls_PaperSize As Printing.PaperSize = Nothing '用紙サイズ
    Private StrCls_BackImageFileName As String = Nothing '背景ファイル
    ''' <summary>
    ''' Filled in Load with the eleven zoom items, index i holding the item for NSD_LS_ZOOM_No value
    ''' i, and each item's Tag set to that index; set to Nothing on close.
    ''' </summary>
    Private Cls_LS_Menu() As ToolStripMenuItem = Nothing '倍率メニュー

#End Region

#Region "印刷関連"
    ''' <summary>
    ''' Created by SetInit_PD when still Nothing, unless a document is handed in through PDocument
    ''' first.
    ''' </summary>
    Private Cls_PD As Printing.PrintDocument = Nothing
    ''' <summary>
    ''' The PrintPage handler currently attached to Cls_PD, kept so it can be detached when replaced
    ''' or when the form closes.
    ''' </summary>
    Private IntCls_Event_PrintPage As Printing.PrintPageEventHandler = Nothing

#End Region

#Region "プロパティー"

    Private StrCls_Title As String = Nothing 'タイトル
    ''' <summary>背景ファイル</summary>
    Public Property BackImageFile() As String
        Get
            Return StrCls_BackImageFileName
        End Get
        Set(ByVal value As String)
            StrCls_BackImageFileName = value
        End Set
    End Property

    Public Property Event_PrintPage() As Printing.PrintPageEventHandler
        Get
            Return IntCls_Event_PrintPage
        End Get
        Set(ByVal Value As Printing.PrintPageEventHandler)
            ' Ensures Cls_PD exists before AddHandler, and applies any printer name and paper size
            ' already set; Load applies them again later.
            SetInit_PD() '初期設定

            ' Detaches the previous handler, so at most one handler set through this property is
            ' attached at a time; without it, each set would add another drawing pass per page.
            RemoveHandler_PrintPage() '解除

            IntCls_Event_PrintPage = Value
            ' The handler is tied to the document held at this moment, so setting PDocument
            ' afterwards leaves it on the earlier document.
            AddHandler Cls_PD.PrintPage, IntCls_Event_PrintPage '追加
        End Set
    End Property

    ''' <summary>印刷用</summary>
    Public Property PDocument() As Printing.PrintDocument
        Get
            Return Cls_PD
        End Get
        Set(ByVal value As Printing.PrintDocument)
            ' Replaces the document as a whole; a handler attached earlier through Event_PrintPage
            ' stays on the previous instance.
            Cls_PD = value
        End Set
    End Property

    ''' <summary>プリンタ名</summary>
    Public Property PrinterName() As String
        Get
            Return StrCls_PrinterName
        End Get
        Set(ByVal value As String)
            StrCls_PrinterName = value
        End Set
    End Property

    ''' <summary>用紙サイズ</summary>
    Public Property PaperSize() As Printing.PaperSize
        Get
            Return Cls_PaperSize
        End Get
        Set(ByVal Value As Printing.PaperSize)
            Cls_PaperSize = Value
        End Set
    End Property

    ''' <summary>タイトル</summary>
    Public Property Title() As String
        Get
            Return StrCls_Title
        End Get
        Set(ByVal value As String)
            StrCls_Title = value
        End Set
    End Property

#End Region

#Region "イベント"

    Private Sub PrintPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            '機能：初期処理

            '処理開始-------------------------------------------------------------------------------------
            'タイトル
            If String.IsNullOrEmpty(StrCls_Title) = False Then
                Me.Text = StrCls_Title
            End If

            ' Lets the preview control grow and shrink with the form, which matters when a saved
            ' size is restored below.
            PPC_1.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or _
                                                 AnchorStyles.Bottom Or AnchorStyles.Right


            '倍率
            ReDim Cls_LS_Menu(10)

            ' The order here must match NSD_LS_ZOOM_No, because the index becomes the Tag and the
            ' Tag is compared with the enum values when a zoom is chosen.
            Cls_LS_Menu(0) = LS_ToolStripMenuItem_Auto
            Cls_LS_Menu(1) = LS_ToolStripMenuItem_500
            Cls_LS_Menu(2) = LS_ToolStripMenuItem_400
            Cls_LS_Menu(3) = LS_ToolStripMenuItem_300
            Cls_LS_Menu(4) = LS_ToolStripMenuItem_200
            Cls_LS_Menu(5) = LS_ToolStripMenuItem_150
            Cls_LS_Menu(6) = LS_ToolStripMenuItem_100
            Cls_LS_Menu(7) = LS_ToolStripMenuItem_75
            Cls_LS_Menu(8) = LS_ToolStripMenuItem_50
            Cls_LS_Menu(9) = LS_ToolStripMenuItem_25
            Cls_LS_Menu(10) = LS_ToolStripMenuItem_10

            Dim Int_idx As Integer
            ' After this loop the saved zoom number is used directly as an array index, so it must
            ' lie between 0 and 10; otherwise the exception ends in the empty Catch and the rest
            ' of Load, including binding the document, does not run.
            For Int_idx = 0 To Cls_LS_Menu.Length - 1
                ' The index is stored boxed as an Integer; for example, the 150% item gets 5,
                ' which equals NSD_LS_ZOOM_No.LS_150.
                Cls_LS_Menu(Int_idx).Tag = Int_idx
                AddHandler Cls_LS_Menu(Int_idx).Click, AddressOf LS_ToolStripMenuItem_Click
            Next

            '初期倍率
            LS_ToolStripMenuItem_Click_Sub(Cls_LS_Menu(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Preview_ZoomNo))

            'サイズ
            If ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Preview_X = 0 And _
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Preview_Y = 0 And _
                    ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Preview_Width = 0 And _
                    ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Preview_Height = 0 Then

                '初期サイズ
            Else
                ' Four zero values are read as nothing stored yet, so the designer's position and
                ' size are kept; otherwise the window closed last time is restored.
                Me.Left = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Preview_X
                Me.Top = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Preview_Y
                Me.Width = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Preview_Width
                Me.Height = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Preview_Height
            End If

            '印刷設定
            SetInit_PD() '初期設定

            'プレビュー
            PPC_1.Document = Cls_PD
            ' Assigning the document and invalidating makes the control run the document's print
            ' loop, which calls the PrintPage handler to draw each preview page.
            PPC_1.InvalidatePreview()
            '処理終了-------------------------------------------------------------------------------------

        Catch ex As Exception
            '機能：初期処理

            '処理開始-------------------------------------------------------------------------------------

            '処理終了-------------------------------------------------------------------------------------
        End Try

    End Sub

    ''' <summary>
    ''' 初期設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetInit_PD()
        Try
            '機能：初期設定
            '備考：

            '処理開始-------------------------------------------------------------------------------------

            'インスタンス生成
            If Cls_PD Is Nothing = True Then
                ' Created only when neither PDocument nor an earlier call supplied one, so
                ' repeated calls reuse the same document and its attached handler.
                Cls_PD = New System.Drawing.Printing.PrintDocument
            End If

            'プリンタ名
            If String.IsNullOrEmpty(StrCls_PrinterName) = False Then
                ' An empty or unset name leaves the document on its default printer.
                Cls_PD.PrinterSettings.PrinterName = StrCls_PrinterName
            End If

            '用紙サイズ
            If Cls_PaperSize Is Nothing = False Then
                ' Without a size, the printer's default paper size is used for the pages.
                Cls_PD.DefaultPageSettings.PaperSize = Cls_PaperSize
            End If

            '処理終了-------------------------------------------------------------------------------------

        Catch ex As Exception
            '機能：初期設定
            '備考：

            '処理開始-------------------------------------------------------------------------------------

            '処理終了-------------------------------------------------------------------------------------
        End Try

    End Sub

    Private Sub PrintPreview_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            '機能：閉じたとき
            '包含：なし
            '備考：

            '処理開始-------------------------------------------------------------------------------------

            With ClsPub_PgInfo

                '位置とサイズを記憶
                .Cls_SystemInfo.Cls_SystemCliantInfo.Int_Preview_X = Me.Location.X
                ' Stored in the shared client info and then written to the ini, so the next Load
                ' restores them; the zoom number was already stored when it was last chosen.
                .Cls_SystemInfo.Cls_SystemCliantInfo.Int_Preview_Y = Me.Location.Y
                .Cls_SystemInfo.Cls_SystemCliantInfo.Int_Preview_Width = Me.Width
                .Cls_SystemInfo.Cls_SystemCliantInfo.Int_Preview_Height = Me.Height

                '書込み
                WriteProgramIni(ClsPub_PgInfo, Nothing, Nothing, False)
            End With

            '倍率メニュー解除
            Dim Int_idx As Integer
            For Int_idx = 0 To Cls_LS_Menu.Length - 1
                ' Removes the handler added in Load, since AddressOf on the same method gives an
                ' equal delegate.
                RemoveHandler Cls_LS_Menu(Int_idx).Click, AddressOf LS_ToolStripMenuItem_Click
                Cls_LS_Menu(Int_idx) = Nothing
            Next
            Cls_LS_Menu = Nothing

            ' Detaches the page-drawing handler, so the document, which may have been handed in
            ' from outside, no longer holds a reference to it.
            RemoveHandler_PrintPage()

            '処理終了-------------------------------------------------------------------------------------

        Catch ex As Exception
            '機能：閉じたとき
            '包含：なし
            '備考：

            '処理開始-------------------------------------------------------------------------------------

            '処理終了-------------------------------------------------------------------------------------
        End Try

    End Sub

    Private Sub RemoveHandler_PrintPage()
        Try
            '機能：イベント解除
            '備考：
            '処理開始-------------------------------------------------------------------------------------

            If IntCls_Event_PrintPage Is Nothing = False Then
                ' Clearing the field afterwards makes a second call do nothing, so both the
                ' property setter and FormClosed can call this without removing twice.
                RemoveHandler Cls_PD.PrintPage, IntCls_Event_PrintPage
                IntCls_Event_PrintPage = Nothing
            End If

            '処理終了-------------------------------------------------------------------------------------

        Catch ex As Exception
            '機能：イベント解除
            '備考：
            '処理開始-------------------------------------------------------------------------------------

            '処理終了-------------------------------------------------------------------------------------
        End Try

    End Sub

#End Region

#Region "倍率"

    ''' <summary>
    ''' 倍率メニュークリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub LS_ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            '機能：倍率メニュークリック時
            '論理：なし
            '包含：なし
            '備考：

            '処理開始-------------------------------------------------------------------------------------
            LS_ToolStripMenuItem_Click_Sub(sender)

            '処理終了-------------------------------------------------------------------------------------

        Catch ex As Exception
            '機能：倍率メニュークリック時
            '論理：なし
            '包含：なし
            '備考：

            '処理開始-------------------------------------------------------------------------------------

            '処理終了-------------------------------------------------------------------------------------
        End Try

    End Sub

    ''' <summary>
    ''' 倍率メニュークリック時(サブ)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <remarks></remarks>
    Private Sub LS_ToolStripMenuItem_Click_Sub(ByVal sender As Object)
        Try
            '機能：倍率メニュークリック時(サブ)
            '引数：sender    :押されたメニューが送られる

            '処理開始-------------------------------------------------------------------------------------
            Dim Cls_LS_tmp As ToolStripMenuItem = CType(sender, ToolStripMenuItem)

            Dim Bol_AutoZoom As Boolean = False
            Dim Sng_Zoomp As Single = 0

            ' Tag holds an Integer compared with the enum values; for example, Tag 7 matches LS_75
            ' and gives a factor of 0.75.
            Select Case Cls_LS_tmp.Tag
                Case NSD_LS_ZOOM_No.LS_Auto
                    ' Sng_Zoomp stays 0 for Auto, and that value is never applied, because Zoom is
                    ' only set when auto is off.
                    Bol_AutoZoom = True

                Case NSD_LS_ZOOM_No.LS_500
                    Sng_Zoomp = 5

                Case NSD_LS_ZOOM_No.LS_400
                    Sng_Zoomp = 4

                Case NSD_LS_ZOOM_No.LS_300
                    Sng_Zoomp = 3

                Case NSD_LS_ZOOM_No.LS_200
                    Sng_Zoomp = 2

                Case NSD_LS_ZOOM_No.LS_150
                    Sng_Zoomp = 1.5

                Case NSD_LS_ZOOM_No.LS_100
                    Sng_Zoomp = 1

                Case NSD_LS_ZOOM_No.LS_75
                    Sng_Zoomp = 0.75

                Case NSD_LS_ZOOM_No.LS_50
                    Sng_Zoomp = 0.5

                Case NSD_LS_ZOOM_No.LS_25
                    Sng_Zoomp = 0.25

                Case NSD_LS_ZOOM_No.LS_10
                    Sng_Zoomp = 0.1
            End Select

            '倍率記憶
            ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Preview_ZoomNo = Cls_LS_tmp.Tag

            ' The Tag was just saved as the zoom number for the next Load; Auto fits pages to the
            ' control, otherwise the fixed factor, such as 1.5 for the 150% item, is applied.
            PPC_1.AutoZoom = Bol_AutoZoom
            If Bol_AutoZoom = False Then
                PPC_1.Zoom = Sng_Zoomp
            End If

            'チェック
            Dim Int_idx As Integer
            For Int_idx = 0 To Cls_LS_Menu.Length - 1
                ' Compares by reference with the sender, so only the chosen item is checked and
                ' all others are cleared, and the menu behaves like a set of radio buttons.
                If Cls_LS_Menu(Int_idx).Equals(sender) = True Then
                    Cls_LS_Menu(Int_idx).Checked = True
                Else
                    Cls_LS_Menu(Int_idx).Checked = False
                End If
            Next

            'メモリの解放
            Cls_LS_tmp = Nothing

            '処理終了-------------------------------------------------------------------------------------

        Catch ex As Exception
            '機能：倍率メニュークリック時(サブ)

            '処理開始-------------------------------------------------------------------------------------

            '処理終了-------------------------------------------------------------------------------------
        End Try

    End Sub

    ''' <summary>倍率タイプ</summary>
    Public Enum NSD_LS_ZOOM_No As Integer
        ''' <summary>
        ''' Values 0 to 10 in this order equal the indices of Cls_LS_Menu and are saved as
        ''' Int_Preview_ZoomNo, so reordering or inserting entries changes which zoom a saved number
        ''' restores.
        ''' </summary>
        LS_Auto
        LS_500
        LS_400
        LS_300
        LS_200
        LS_150
        LS_100
        LS_75
        LS_50
        LS_25
        LS_10
    End Enum

#End Region

#Region "ボタン"

    Private Sub Close_ToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_ToolStripButton.Click
        ' Closing raises FormClosed, which saves the window position and size and detaches the
        ' handlers.
        Try
            '機能：終了時
            '備考：

            '処理開始-------------------------------------------------------------------------------------

            Me.Close()

            '処理終了-------------------------------------------------------------------------------------

        Catch ex As Exception
            '機能：終了時
            '備考：

            '処理開始-------------------------------------------------------------------------------------

            '処理終了-------------------------------------------------------------------------------------
        End Try

    End Sub

#End Region

End Class

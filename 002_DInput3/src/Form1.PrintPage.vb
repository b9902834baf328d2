' Prints one slip page, or checks that its layout fits the paper, from a per-pattern layout of
' entry items. DispDenpyou_Print builds a PrintDocument, lets SetPDocument apply the stored
' printer options, clones the chosen layout into Cls_PPI and starts printing. PrintPage_End then
' walks every entry item through PrintItem, which picks the font and alignment and hands each item
' to PrintData, PrintCircle or PrintCheckMark. Item positions are given with X in tenths of an
' inch and Y in sixths of an inch, and are converted to millimetres before drawing. The methods
' share the current font and alignment held in ClsPub_NSDPBPS, the fallback font in
' ClsPub_AllFont, and the run state in ClsPub_Denpyou_PRunInfo, indexed by IntCls_DenpyouKind. In
' setting-check mode the methods measure instead of drawing, record the first item that leaves the
' paper, and cancel the page.
Option Strict On
Option Explicit On

Imports DInput3.Mdl_SystemMain

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '------------------------------
    '印刷形態の伝票種類
    '------------------------------

    '------------------------------
    '印刷サンプル　印刷終了ページ番号
    '------------------------------

    Private Sub PrintPage_End( _
       ByVal sender As Object, ByRef e As System.Drawing.Printing.PrintPageEventArgs, _
       ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, _
       ByRef BlnRef_NetPrint As Boolean)

        ' Draws a whole page in one call. It chooses offsets by run mode and then renders or
        ' checks every entry item. On real printing it can add a repeated notice text. Last, it
        ' decides whether another page follows.
        Try
            ' Every position computed by PrintData and PrintCircle is in millimetres, so the unit
            ' must be set before any item is drawn.
            e.Graphics.PageUnit = GraphicsUnit.Millimeter
            ' Runs before the item loop, so ClsPub_AllFont already holds the fallback font when
            ' PrintItem meets an item that has no font of its own.
            Call SetAllFont(ClsRef_DKind.Cls_PPI.Cls_AllFont)

            ' Both offsets stay 0 for any mode not listed below.
            Dim SngOffset_X As Single = 0
            Dim SngOffset_Y As Single = 0

            '-------------------------------------
            '印刷オフセット取得
            '-------------------------------------
            Select Case ClsPub_Denpyou_PRunInfo(CInt(IntCls_DenpyouKind)).Int_Mode
                ' For real printing the offsets are the left and top margins stored in the layout.
                Case NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_PrinterPrint
                    SngOffset_X = ClsRef_DKind.Cls_PPI.Sng_Margin_LEFT
                    SngOffset_Y = ClsRef_DKind.Cls_PPI.Sng_Margin_Top

                ' In preview the margins come from the per-picture preview margin tables, indexed
                ' by Int_DenpyouPictureNo, and Y gets an extra 1 mm.
                Case NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_PrintPreview
                    SngOffset_X = 0 + ClsPub_Denpyou_PRunInfo(CInt(IntCls_DenpyouKind)) _
                                          .Sng_Preview_Margin_Left(ClsPub_Denpyou_PRunInfo(CInt(IntCls_DenpyouKind)).Int_DenpyouPictureNo)

                    SngOffset_Y = 1 + ClsPub_Denpyou_PRunInfo(CInt(IntCls_DenpyouKind)) _
                                         .Sng_Preview_Margin_Top(ClsPub_Denpyou_PRunInfo(CInt(IntCls_DenpyouKind)).Int_DenpyouPictureNo)

                ' The check uses the same margins as real printing, so a pass here means the items
                ' fit when printed. The error flag and item name are cleared so that a result from
                ' an earlier check does not carry over.
                Case NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_SettingCheck
                    SngOffset_X = ClsRef_DKind.Cls_PPI.Sng_Margin_LEFT
                    SngOffset_Y = ClsRef_DKind.Cls_PPI.Sng_Margin_Top
                    ClsRef_DKind.Cls_RunInfo.Bln_SettingCheckResultErr = False
                    ClsRef_DKind.Cls_RunInfo.Str_SettingErrItem = Nothing
                    ' The paper limits are set before any item is checked, since every fit test
                    ' compares against them. Each is the paper's size in inches converted to
                    ' millimetres.
                    ClsRef_DKind.Cls_RunInfo.Sng_PaperSize_Width = CSng(25.4 * ClsRef_DKind.Cls_RunInfo.Sng_PaperSize_Inch_Width)
                    ClsRef_DKind.Cls_RunInfo.Sng_PaperSize_Height = CSng(25.4 * ClsRef_DKind.Cls_RunInfo.Sng_PaperSize_Inch_Height)

            End Select

            Dim IntCon_Item As Integer = 0

            '-------------------------------------
            '設定時動作モード判定
            '-------------------------------------
            Select Case ClsPub_Denpyou_PRunInfo(CInt(IntCls_DenpyouKind)).Int_Mode

                Case NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_SettingCheck
                    ' Holds the name of the most recent Style_Name item met so far in layout
                    ' order, so an error on a following data item can be labelled with it.
                    Dim StrCon_ItemName As String = Nothing

                    ' Items are checked in layout order, and the loop stops at the first item that
                    ' sets the error flag. Str_SettingErrItem therefore names only the first
                    ' failing item.
                    For IntCon_Item = 0 To ClsRef_DKind.Cls_PPI.EntryItems.Length - 1

                        '----------------------------------
                        '印刷処理（１項目毎）
                        '----------------------------------
                        Call PrintItem(e, ClsRef_DKind.Cls_PPI.EntryItems(IntCon_Item), _
                                       SngOffset_X, SngOffset_Y, _
                                       ClsPub_Denpyou_PRunInfo(CInt(IntCls_DenpyouKind)))

                        '----------------------------------
                        'ItemName取得
                        '----------------------------------
                        If ClsRef_DKind.Cls_PPI.EntryItems(IntCon_Item).Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name Then
                            StrCon_ItemName = ClsRef_DKind.Cls_PPI.EntryItems(IntCon_Item).Str_ItemName
                        End If

                        '----------------------------------
                        '設定エラー有
                        '----------------------------------
                        If ClsPub_Denpyou_PRunInfo(CInt(IntCls_DenpyouKind)).Bln_SettingCheckResultErr = True Then
                            ' For example, with a name item "Customer" earlier in the layout and a
                            ' failing item "Address1", the recorded text becomes "Customer -
                            ' Address1".
                            ClsPub_Denpyou_PRunInfo(CInt(IntCls_DenpyouKind)).Str_SettingErrItem = ClsRef_DKind.Cls_PPI.EntryItems(IntCon_Item).Str_ItemName

                            ' When no name item came before the failing item, only the failing
                            ' item's own name is kept.
                            If String.IsNullOrEmpty(StrCon_ItemName) = True Then
                                Exit For
                            Else
                                ClsPub_Denpyou_PRunInfo(CInt(IntCls_DenpyouKind)).Str_SettingErrItem _
                                 = StrCon_ItemName & " - " & ClsPub_Denpyou_PRunInfo(CInt(IntCls_DenpyouKind)).Str_SettingErrItem

                                Exit For
                            End If
                        End If

                    Next

                Case Else

                    ' Printing and preview draw every entry item, and nothing is checked.
                    For IntCon_Item = 0 To ClsRef_DKind.Cls_PPI.EntryItems.Length - 1

                        '----------------------------------
                        '印刷処理
                        '----------------------------------
                        Call PrintItem(e, ClsRef_DKind.Cls_PPI.EntryItems(IntCon_Item), _
                                       SngOffset_X, SngOffset_Y, _
                                       ClsPub_Denpyou_PRunInfo(CInt(IntCls_DenpyouKind)))

                    Next

            End Select

            '-------------------------------------
            '印刷完了後TEXT
            '-------------------------------------
            If Mdl_ProgramRegKeyCheck.BlnPub_SampleProgram = False Then
                '----------------------------------
                '印刷プレビューの場合表示しない
                '----------------------------------
                Select Case ClsPub_Denpyou_PRunInfo(CInt(IntCls_DenpyouKind)).Int_Mode
                    ' Only real printer output gets the repeated notice lines. Preview and setting
                    ' check skip them.
                    Case NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_PrinterPrint
                        ' The notice uses the default system font at size 11. This replaces
                        ' whatever font the last item left in ClsPub_NSDPBPS.
                        Call ClsPub_NSDPBPS.SetFont(Drawing.SystemFonts.DefaultFont.Name, 11, False, False, False, False)

                        Dim SngCon_PageH As Single = 0
                        Dim SngCon_PageW As Single = 0

                        ' PaperSize reports hundredths of an inch in portrait orientation. After
                        ' this branch, SngCon_PageW holds the page's vertical extent and
                        ' SngCon_PageH its horizontal extent, in both orientations.
                        If e.PageSettings.Landscape = True Then
                            SngCon_PageH = e.PageSettings.PaperSize.Height
                            SngCon_PageW = e.PageSettings.PaperSize.Width
                        Else
                            SngCon_PageW = e.PageSettings.PaperSize.Height
                            SngCon_PageH = e.PageSettings.PaperSize.Width
                        End If
                        ' Dividing hundredths by 10 gives the horizontal extent in tenths of an
                        ' inch, the same unit PrintData takes for X.
                        SngCon_PageH = SngCon_PageH / 10  '縦mm

                        ' Sets the band count: the vertical extent in inches divided by
                        ' Sng_PaperSize_Inch_Height, rounded by CInt, raised to at least 1, then
                        ' plus 1. For example, 1169 hundredths against a stored height of 11.69
                        ' gives 1, then 2.
                        Dim IntCon_x_reSet As Integer = CInt(SngCon_PageW / 100 / ClsRef_DKind.Cls_RunInfo.Sng_PaperSize_Inch_Height)
                        If IntCon_x_reSet <= 0 Then IntCon_x_reSet = 1
                        IntCon_x_reSet += 1

                        ' Converts the vertical extent to rows of one sixth of an inch, the Y unit
                        ' of PrintData. For example, 1169 hundredths gives 11.69 × 6 = 70.14 rows.
                        SngCon_PageW = (SngCon_PageW / 100) * 6
                        Dim StrCon_PrintData As String = Nothing
                        Dim StrCon_PrintData_wk As String = Nothing
                        Dim ClsCon_Date As New NSDDate

                        StrCon_PrintData = "この伝票は印刷サンプルです　" & ClsCon_Date.DateFormat(Now(), "yyyy/MM/dd HH:mm") & " 見本商会(www.vendor.example/)"

                        ' Sets the number of copies needed to span the width: horizontal tenths
                        ' divided by the text length, truncated, plus 1. For example, 82.7 tenths
                        ' and a 50-character text give 1 + 1 = 2.
                        Dim IntCon_S As Integer = CInt(Fix(SngCon_PageH / StrCon_PrintData.Length) + 1)

                        ' The loop runs from 0 to IntCon_S, so it appends IntCon_S + 1 copies. The
                        ' first copy is prefixed by "** " and each later copy is joined with " **
                        ' ".
                        For ItmCon_Wk As Integer = 0 To IntCon_S
                            If String.IsNullOrEmpty(StrCon_PrintData_wk) = False Then
                                StrCon_PrintData_wk &= " ** "
                            Else
                                StrCon_PrintData_wk = "** "
                            End If
                            StrCon_PrintData_wk &= StrCon_PrintData
                        Next

                        ' The first line goes at X = 1 (a tenth of an inch) and Y = 1 (a sixth of
                        ' an inch), with no correction or letter spacing. The Nothing colour makes
                        ' PrintData use black.
                        Call PrintData(e, StrCon_PrintData_wk, 1, 1, 0, 0, 0, 0, 0, True, Nothing, ClsPub_Denpyou_PRunInfo(CInt(IntCls_DenpyouKind)))

                        ' The step is the row count divided by the band count, for example 70.14 /
                        ' 2 = 35.07. Lines are drawn at each multiple that stays within the bottom
                        ' row. Substring(1) drops the leading "*", which shifts these lines
                        ' against the first line.
                        Dim SngCon_y_reSet As Single = SngCon_PageW / IntCon_x_reSet
                        For SngCon_Y As Single = SngCon_y_reSet To SngCon_PageW Step SngCon_y_reSet
                            Call PrintData(e, StrCon_PrintData_wk.Substring(1), 1, SngCon_Y, 0, 0, 0, 0, 0, True, Nothing, ClsPub_Denpyou_PRunInfo(CInt(IntCls_DenpyouKind)))
                        Next

                        ' A last line is placed 1.5 rows above the bottom row, with two leading
                        ' characters dropped.
                        Call PrintData(e, StrCon_PrintData_wk.Substring(2), 1, CSng(SngCon_PageW - 1.5), 0, 0, 0, 0, 0, True, Nothing, ClsPub_Denpyou_PRunInfo(CInt(IntCls_DenpyouKind)))

                        ClsCon_Date = Nothing
                End Select
            End If

            '-------------------------------------
            '印刷後処理
            '-------------------------------------
            Select Case ClsPub_Denpyou_PRunInfo(CInt(IntCls_DenpyouKind)).Int_Mode
                ' Cancelling means the check never sends a page to the printer. Exiting here also
                ' leaves HasMorePages untouched.
                Case NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_SettingCheck
                    e.Cancel = True
                    Exit Sub

            End Select

            '------------------------------
            'ネット印刷で複数ページ印刷の場合は、印刷状況をTrueにする。
            '------------------------------
            If BlnRef_NetPrint = True Then
                ' For net printing, pages continue until NUD_DispData reaches its Maximum or the
                ' end page number IntCls_PrintEndPageNo. Any other print run ends after one page.
                If NUD_DispData.Value = NUD_DispData.Maximum _
                    OrElse NUD_DispData.Value = IntCls_PrintEndPageNo Then

                    e.HasMorePages = False
                Else
                    e.HasMorePages = True

                End If
            Else
                e.HasMorePages = False
            End If

        Catch ex As Exception
            ' Stops the page loop before the exception is passed on to the code that started
            ' printing.
            e.HasMorePages = False
            Throw
        End Try
    End Sub

    '************************************************************************************************
    '*　機能：伝票毎の設定情報より印刷処理を行う
    '*　引数：int_paramter：印刷パターン
    '*　戻値：なし
    '************************************************************************************************
    Private Sub DispDenpyou_Print(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, _
                                  ByVal IntVal_PrintPattern As Integer)

        ' The layout, printer settings and handler are all chosen by IntVal_PrintPattern and
        ' ClsRef_DKind. Any exception, including one passed on from the page handler during Print,
        ' ends in the error message below rather than reaching the caller.
        Try
            '-------------------------------------
            '印刷設定
            '-------------------------------------
            Using MyPrintDocument As New Printing.PrintDocument
                ' Which page routine runs depends on the handler stored in ClsRef_DKind, so each
                ' slip kind can supply its own page drawing.
                AddHandler MyPrintDocument.PrintPage, ClsRef_DKind.Int_Instance_Event_PrintPage

                ' IntVal_PrintPattern must be a valid index into Cls_Printer_SettingInfoList. The
                ' same index selects the layout below.
                Call SetPDocument(ClsRef_DKind.Cls_Printer_SettingInfoList(IntVal_PrintPattern), MyPrintDocument)

                ClsRef_DKind.Cls_PPI = Nothing
                ' The page handler works on a clone, so changes made during printing never reach
                ' the stored layout in Cls_PPI_List.
                ClsRef_DKind.Cls_PPI = CType(ClsRef_DKind.Cls_PPI_List(IntVal_PrintPattern).Clone, NSDPrinterPrintInfo.NSD_P_LayoutInfo)

                If Not ClsRef_DKind.Cls_RunInfo Is Nothing Then
                    ' Forces printer mode, so a preview or setting-check mode left from an earlier
                    ' run is not used for this print.
                    ClsRef_DKind.Cls_RunInfo.Int_Mode = NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_PrinterPrint
                End If

                ' StandardPrintController sends pages straight to the printer without a progress
                ' dialog.
                MyPrintDocument.PrintController = New Printing.StandardPrintController
                ' Blocks until the last page. The PrintPage handler runs once per page until it
                ' reports no more pages or cancels.
                MyPrintDocument.Print()

                ' Skipped when Print throws. The Using block still disposes the document.
                RemoveHandler MyPrintDocument.PrintPage, ClsRef_DKind.Int_Instance_Event_PrintPage
            End Using

        Catch ex As Exception
            NSDMsgBox(ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Applies each stored option only when its flag is set, and always picks from the lists the
    ''' chosen printer reports. A value with no match leaves the document's default in place.
    ''' Exceptions are swallowed, so options applied before a failure remain.
    ''' </summary>
    Private Sub SetPDocument(ByRef ClsRef_PSetting As NSDPrinterInfo.SettingInfo, _
                             ByRef ClsRef_PDocument As Printing.PrintDocument)

        Try
            With ClsRef_PSetting
                '-------------------------------------
                'プリンタ
                '-------------------------------------
                If String.IsNullOrEmpty(.Str_PrinterName) = False Then
                    ' An empty name keeps the document's default printer.
                    ClsRef_PDocument.DefaultPageSettings.PrinterSettings.PrinterName = .Str_PrinterName
                End If

                '-------------------------------------
                '用紙トレイ設定
                '-------------------------------------
                If .Bln_PaperSources = True Then
                    ' The tray is matched by RawKind, and the first match wins.
                    For Each PSource As Printing.PaperSource In ClsRef_PDocument.PrinterSettings.PaperSources
                        If PSource.RawKind = .Int_PaperSources Then
                            ClsRef_PDocument.DefaultPageSettings.PaperSource = PSource
                            Exit For
                        End If
                    Next
                End If

                '-------------------------------------
                '用紙サイズ設定
                '-------------------------------------
                If .Bln_PaperKind = True Then
                    For Each PaperS As Printing.PaperSize In ClsRef_PDocument.PrinterSettings.PaperSizes
                        ' The paper is matched by RawKind, and RawKind 0 (Custom) also by the
                        ' paper name. If no size matches, the default paper is kept.
                        If PaperS.RawKind = .Int_PaperKind AndAlso (PaperS.RawKind <> 0 OrElse PaperS.PaperName = .Str_PaperName) Then
                            ClsRef_PDocument.DefaultPageSettings.PaperSize = PaperS
                            Exit For
                        End If
                    Next
                End If

                '-------------------------------------
                '用紙方向設定
                '-------------------------------------
                If .Bln_PaperLandscape = True Then
                    ' A value other than vertical or horizontal leaves the orientation unchanged.
                    Select Case .Int_PaperLandscape
                        Case NSDPrinterInfo.NSD_PG_PaperLandscape.Paper_Vertical  '縦
                            ClsRef_PDocument.DefaultPageSettings.Landscape = False

                        Case NSDPrinterInfo.NSD_PG_PaperLandscape.Paper_Horizontal '横
                            ClsRef_PDocument.DefaultPageSettings.Landscape = True
                    End Select
                End If

                '-------------------------------------
                '印刷解像度設定
                '-------------------------------------
                If .Bln_PrinterResolutions = True Then
                    ' The resolution is chosen by its position in the printer's resolution list,
                    ' not by its dpi. An index past the end of the list keeps the default
                    ' resolution.
                    Dim IntCon_Loop As Integer = 0
                    For Each Pre As Printing.PrinterResolution In ClsRef_PDocument.PrinterSettings.PrinterResolutions
                        If IntCon_Loop = .Int_PrinterResolutions Then
                            ClsRef_PDocument.DefaultPageSettings.PrinterResolution = Pre
                            Exit For
                        End If
                        IntCon_Loop += 1
                    Next
                End If

            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Makes ClsVal_Font both the fallback font and the current drawing font. Errors are ignored.
    ''' </summary>
    Private Sub SetAllFont(ByVal ClsVal_Font As NSDClass.NSD_FontInfo.NSDFontInfo)

        Try
            ' A clone is stored, so later changes to the layout's font object do not alter the
            ' fallback that PrintItem uses.
            ClsPub_AllFont = CType(ClsVal_Font.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)

            With ClsVal_Font
                Call ClsPub_NSDPBPS.SetFont(.FontName, .FontSize, .FontBold, .FontItalic, _
                                         .FontStrikeout, .FontUnderline)
            End With

        Catch ex As Exception
        End Try
    End Sub

    '*******************************************************************
    '*　機能  ：明細を印刷する
    '*　引数　：①ＰｒｉｎｔＰａｇｅＥｖｅｎｔＡｒｇｓ
    '　　　　：②明細情報
    '        ：③マージン左（セットアップより）
    '        ：④マージン上（セットアップより）
    '　戻値　：なし
    '*******************************************************************
    Private Sub PrintItem(ByVal e As System.Drawing.Printing.PrintPageEventArgs, _
                          ByVal ClsVal_PrintItem As NSDPrinterPrintInfo.NSDPPI_ItemInfo, _
                          ByVal SngVal_Margin_Left As Single, _
                          ByVal SngVal_Margin_Top As Single, _
                          ByRef ClsRef_RunInfo As NSDPrinterInfo.RunInfo)

        ' Sends one entry item to its drawing routine by style. The item's correction is added to
        ' the page offset passed in, and exceptions raised here are swallowed. Only enabled items
        ' with non-empty data draw anything.
        Try
            With ClsVal_PrintItem

                ' A disabled item is neither drawn nor checked, so it can never fail the setting
                ' check.
                If .Bln_Print = False Then Exit Sub

                ' Name items draw nothing. In setting check they only label the data items that
                ' follow them.
                Select Case .Int_ItemStyle
                    '-------------------------------------
                    '項目名処理
                    '-------------------------------------
                    Case NSDClass.NSD_PrintOutItem_Style.Style_Name

                    '-------------------------------------
                    'データ項目印刷
                    '-------------------------------------
                    Case NSDClass.NSD_PrintOutItem_Style.Style_Data
                        ' Empty data draws nothing and counts as fitting in setting check.
                        If String.IsNullOrEmpty(.Str_PrintData) = True Then Exit Sub

                        '-------------------------------------
                        'フォント設定（日本語対応）
                        '-------------------------------------
                        Dim ClsCon_Font As New NSDClass.NSD_FontInfo.NSDFontInfo

                        ' An item without its own font uses a clone of the fallback set by
                        ' SetAllFont.
                        If ClsVal_PrintItem.Cls_Font Is Nothing Then
                            ClsCon_Font = CType(ClsPub_AllFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                        Else
                            ClsCon_Font = CType(ClsVal_PrintItem.Cls_Font.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                        End If

                        ' The drawing font is replaced only when it differs from the one already
                        ' in use, so consecutive items with the same font keep it.
                        If Not ClsPub_CheckFont.IsEqualFont(ClsCon_Font, ClsPub_NSDPBPS.UseFont) = True Then
                            With ClsCon_Font
                                Call ClsPub_NSDPBPS.SetFont(.FontName, .FontSize, .FontBold, .FontItalic, _
                                                         .FontStrikeout, .FontUnderline)
                            End With

                        End If

                        '-------------------------------------
                        '横文字間隔設定
                        '-------------------------------------
                        Dim SngCon_TextRowWidth As Single = 0
                        ' Width counts are tenths of an inch, so each unit is 2.54 mm. For
                        ' example, 8 gives a 20.32 mm box. A count of 1 or less leaves the width
                        ' at 0.
                        If .Sng_Print_Width_Count > 1 Then
                            SngCon_TextRowWidth = CSng(2.54 * .Sng_Print_Width_Count)
                            '-----------------------
                            '数値の縦位置配置
                            '-----------------------
                            Select Case .Int_Print_Width_Align
                                Case NSDClass.NSD_HorizontalAlignment.Left
                                    ClsPub_NSDPBPS.TextHState = NSDPrintOut.NSDTextPositionStyle.Position_V_TOP

                                Case NSDClass.NSD_HorizontalAlignment.Center
                                    ClsPub_NSDPBPS.TextHState = NSDPrintOut.NSDTextPositionStyle.Position_V_CENTER

                                Case NSDClass.NSD_HorizontalAlignment.Right
                                    ClsPub_NSDPBPS.TextHState = NSDPrintOut.NSDTextPositionStyle.Position_V_BOTTOM

                            End Select
                        Else
                            ' With only a box height set, the width alignment still decides
                            ' TextHState. With neither set, it falls back to TOP.
                            If .Sng_Print_Row_Count > 1 Then
                                '-----------------------
                                '数値の横位置配置
                                '-----------------------
                                Select Case .Int_Print_Width_Align
                                    Case NSDClass.NSD_HorizontalAlignment.Left
                                        ClsPub_NSDPBPS.TextHState = NSDPrintOut.NSDTextPositionStyle.Position_V_TOP

                                    Case NSDClass.NSD_HorizontalAlignment.Center
                                        ClsPub_NSDPBPS.TextHState = NSDPrintOut.NSDTextPositionStyle.Position_V_CENTER

                                    Case NSDClass.NSD_HorizontalAlignment.Right
                                        ClsPub_NSDPBPS.TextHState = NSDPrintOut.NSDTextPositionStyle.Position_V_BOTTOM

                                End Select
                            Else
                                '-----------------------
                                '数値の縦位置配置
                                '-----------------------
                                ClsPub_NSDPBPS.TextHState = NSDPrintOut.NSDTextPositionStyle.Position_V_TOP

                            End If
                        End If

                        '-------------------------------------
                        '縦文字間隔設定
                        '-------------------------------------
                        Dim SngCon_TextColumnWidth As Single = 0
                        ' Row counts are sixths of an inch, so each unit is about 4.233 mm. For
                        ' example, 2 gives about 8.47 mm. A count of 1 or less leaves the height
                        ' at 0.
                        If .Sng_Print_Row_Count > 1 Then
                            SngCon_TextColumnWidth = CSng(4.23333333333333 * .Sng_Print_Row_Count)
                            '-----------------------
                            '数値の横位置配置
                            '-----------------------
                            Select Case .Int_Print_Row_Align
                                Case NSDClass.NSD_VerticalAlignment.Top
                                    ClsPub_NSDPBPS.TextVState = NSDPrintOut.NSDTextPositionStyle.Position_V_TOP

                                Case NSDClass.NSD_VerticalAlignment.Center
                                    ClsPub_NSDPBPS.TextVState = NSDPrintOut.NSDTextPositionStyle.Position_V_CENTER

                                Case NSDClass.NSD_VerticalAlignment.Bottom
                                    ClsPub_NSDPBPS.TextVState = NSDPrintOut.NSDTextPositionStyle.Position_V_BOTTOM

                            End Select
                        Else
                            ' With only a box width set, the row alignment still decides
                            ' TextVState. With neither set, it falls back to TOP.
                            If .Sng_Print_Width_Count > 1 Then
                                '-----------------------
                                '数値の縦位置配置
                                '-----------------------
                                Select Case .Int_Print_Row_Align
                                    Case NSDClass.NSD_VerticalAlignment.Top
                                        ClsPub_NSDPBPS.TextVState = NSDPrintOut.NSDTextPositionStyle.Position_V_TOP

                                    Case NSDClass.NSD_VerticalAlignment.Center
                                        ClsPub_NSDPBPS.TextVState = NSDPrintOut.NSDTextPositionStyle.Position_V_CENTER

                                    Case NSDClass.NSD_VerticalAlignment.Bottom
                                        ClsPub_NSDPBPS.TextVState = NSDPrintOut.NSDTextPositionStyle.Position_V_BOTTOM

                                End Select
                            Else
                                '-----------------------
                                '数値の横位置配置
                                '-----------------------
                                ClsPub_NSDPBPS.TextVState = NSDPrintOut.NSDTextPositionStyle.Position_V_TOP
                            End If
                        End If

                        '-------------------------------------
                        '印刷データ作成
                        '-------------------------------------
                        '各文字に間隔で印刷
                        Dim StrCon_PrintData As String = .Str_PrintData

                        '項目スタイルが、固定入力桁数の場合
                        If ClsVal_PrintItem.Int_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount Then
                            ' Only right alignment changes the text. Left alignment and any other
                            ' value leave the data as entered.
                            Select Case .Int_Print_FixCount_Align
                                Case NSDClass.NSD_HorizontalAlignment.Left      '左寄せ

                                Case NSDClass.NSD_HorizontalAlignment.Right     '右寄せ
                                    ' Padding with FixCount spaces and keeping the last FixCount
                                    ' characters right-justifies the data. For example, with 5,
                                    ' "123" becomes "  123", and "1234567" is cut to "34567". A
                                    ' FixCount of 1 or less leaves the data unchanged.
                                    If .Int_Print_FixCount > 1 Then
                                        StrCon_PrintData = Space(.Int_Print_FixCount) & StrCon_PrintData
                                        StrCon_PrintData = StrCon_PrintData.Substring(StrCon_PrintData.Length - .Int_Print_FixCount)
                                    End If

                            End Select
                        End If

                        '-------------------------------------
                        'データ印刷
                        '-------------------------------------
                        Call PrintData(e, StrCon_PrintData, .Sng_Print_X, .Sng_Print_Y, SngCon_TextRowWidth, SngCon_TextColumnWidth, _
                                       .Sng_Print_Hosei_X + SngVal_Margin_Left, .Sng_Print_Hosei_Y + SngVal_Margin_Top, .Sng_Print_Width_Space, _
                                       True, , ClsRef_RunInfo)

                    '-------------------------------------
                    '丸印印刷
                    '-------------------------------------
                    Case NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                        ' Empty data draws no circle.
                        If String.IsNullOrEmpty(.Str_PrintData) = True Then Exit Sub

                        ' CBool accepts "True" or "False" and numeric text, where any non-zero
                        ' value is True. Other text throws, and the surrounding Try then skips the
                        ' item silently.
                        If CBool(.Str_PrintData) = True Then
                            '-------------------------------------
                            '丸印
                            '-------------------------------------
                            Call PrintCircle(e, .Sng_Print_X, .Sng_Print_Y, .Sng_Print_Width_Count, .Sng_Print_Row_Count, .Sng_Print_Width_Space, _
                                             .Sng_Print_Hosei_X + SngVal_Margin_Left, .Sng_Print_Hosei_Y + SngVal_Margin_Top, ClsRef_RunInfo)
                        End If

                    '-------------------------------------
                    '印印刷
                    '-------------------------------------
                    Case NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        ' Empty data draws no check mark.
                        If String.IsNullOrEmpty(.Str_PrintData) = True Then Exit Sub

                        ' This uses the same CBool rule as the circle. Unconvertible text ends in
                        ' the swallowed exception and draws nothing.
                        If CBool(.Str_PrintData) = True Then
                            '-------------------------------------
                            '印
                            '-------------------------------------
                            Call PrintCheckMark(e, .Sng_Print_X, .Sng_Print_Y, .Sng_Print_Width_Count, .Sng_Print_Row_Count, .Sng_Print_Width_Space, _
                                                .Sng_Print_Hosei_X + SngVal_Margin_Left, .Sng_Print_Hosei_Y + SngVal_Margin_Top, ClsRef_RunInfo)

                        End If

                End Select

            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Converts a text position to millimetres and then, depending on mode, either checks that the
    ''' text fits the paper or draws it, whole or one character at a time. Exceptions are swallowed.
    ''' </summary>
    Private Sub PrintData(ByVal e As System.Drawing.Printing.PrintPageEventArgs, _
                          ByVal StrVal_Data As String, _
                          ByVal SngVal_X As Single, _
                          ByVal SngVal_Y As Single, _
                          Optional ByVal SngVal_Width As Single = 0, _
                          Optional ByVal SngVal_Height As Single = 0, _
                          Optional ByVal SngVal_HoseiX As Single = 0, _
                          Optional ByVal SngVal_HoseiY As Single = 0, _
                          Optional ByVal SngVal_WidthSpace As Single = 0, _
                          Optional ByVal BlnVal_FontSizeAuto As Boolean = True, _
                          Optional ByVal ClsVal_Color As Drawing.Color = Nothing, _
                          Optional ByRef ClsRef_RunInfo As NSDPrinterInfo.RunInfo = Nothing)

        Try
            ' An omitted colour arrives as the empty Color, which is turned into black here.
            If ClsVal_Color = Nothing Then ClsVal_Color = Drawing.Color.Black

            '-------------------------------------
            '位置を取得
            '-------------------------------------
            Dim SngCon_PositionX As Single = CSng(((SngVal_X / 10) * 25.4) + SngVal_HoseiX)
            ' For example, X = 20 and Y = 12 with no correction give (20 / 10) × 25.4 = 50.8 mm
            ' and (12 / 6) × 25.4 = 50.8 mm.
            Dim SngCon_PositionY As Single = CSng(((SngVal_Y / 6) * 25.4) + SngVal_HoseiY)

            '-------------------------------------
            '設定時動作モード判定
            '-------------------------------------
            Select Case ClsRef_RunInfo.Int_Mode
                '-------------------------------------
                '設定時動作モード
                '-------------------------------------
                Case NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_SettingCheck
                    ' A negative start, for example from a negative correction, fails the check at
                    ' once without measuring.
                    If SngCon_PositionX < 0 OrElse SngCon_PositionY < 0 Then
                        ClsRef_RunInfo.Bln_SettingCheckResultErr = True
                        Exit Sub
                    End If

                    '-------------------------------------
                    '印字幅を足して計算
                    '-------------------------------------
                    Dim SngCon_TextSizeWidth As Single = 0
                    Dim SngCon_TextSizeHeight As Single = 0
                    ' Measures the rendered text size in the page's units. The width and height
                    ' are added to the start point to find the far corner.
                    Call ClsPub_NSDPBPS.GetPrintDrawTextSize(e, StrVal_Data, SngCon_TextSizeWidth, SngCon_TextSizeHeight, _
                                                             Drawing.Text.TextRenderingHint.ClearTypeGridFit)

                    ' With letter spacing, the width is the character count times the spacing in
                    ' millimetres instead of the measured width. For example, 4 characters at 1.5
                    ' give 4 × 3.81 = 15.24 mm.
                    If Not SngVal_WidthSpace = 0 Then
                        SngCon_TextSizeWidth = CSng((StrVal_Data.Length * (SngVal_WidthSpace * 2.54)))
                    End If

                    SngCon_PositionX = SngCon_PositionX + SngCon_TextSizeWidth
                    SngCon_PositionY = SngCon_PositionY + SngCon_TextSizeHeight

                    ' Fails when the far corner passes the paper size worked out in PrintPage_End.
                    ' Touching the edge still passes.
                    If SngCon_PositionX > ClsRef_RunInfo.Sng_PaperSize_Width OrElse _
                        SngCon_PositionY > ClsRef_RunInfo.Sng_PaperSize_Height Then
                        ClsRef_RunInfo.Bln_SettingCheckResultErr = True
                    End If

                    ' Setting check never draws, so the mode leaves here whether the item fits or
                    ' not.
                    Exit Sub

            End Select

            '----------------------------------
            '項目間隔設定なし
            '----------------------------------
            If SngVal_WidthSpace = 0 Then
                ' Without letter spacing, the whole string is drawn in one call, inside the given
                ' box size when one was set.
                ClsPub_NSDPBPS.PrintDrawText(e, StrVal_Data, SngCon_PositionX, SngCon_PositionY, _
                               SngVal_Width, SngVal_Height, ClsVal_Color, BlnVal_FontSizeAuto)

                Exit Sub
            End If

            '----------------------------------
            '項目間隔設定あり
            '----------------------------------
            Dim StrCon_DataWk As String = Nothing

            ' Each character is drawn separately at its own X, so the spacing overrides the font's
            ' natural advance.
            For IntCon_Data As Integer = 0 To StrVal_Data.Length - 1
                StrCon_DataWk = StrVal_Data.Substring(IntCon_Data, 1)

                ClsPub_NSDPBPS.PrintDrawText(e, StrCon_DataWk, SngCon_PositionX, SngCon_PositionY, _
                                             SngVal_Width, SngVal_Height, ClsVal_Color, BlnVal_FontSizeAuto)

                ' The spacing is in tenths of an inch. For example, 1.5 moves each next character
                ' 3.81 mm to the right.
                SngCon_PositionX = CSng(SngCon_PositionX + (SngVal_WidthSpace * 2.54))

            Next

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Draws a black solid-line ellipse for a circle item, or in setting check only tests that its
    ''' box fits the paper. SngVal_LineWidth carries the item's width-space value. Exceptions are
    ''' swallowed.
    ''' </summary>
    Private Sub PrintCircle(ByVal e As System.Drawing.Printing.PrintPageEventArgs, _
                            ByVal SngVal_X As Single, _
                            ByVal SngVal_Y As Single, _
                            ByVal SngVal_Width As Single, _
                            ByVal SngVal_Height As Single, _
                            ByVal SngVal_LineWidth As Single, _
                            Optional ByVal SngVal_HoseiX As Single = 0, _
                            Optional ByVal SngVal_HoseiY As Single = 0, _
                            Optional ByRef ClsRef_RunInfo As NSDPrinterInfo.RunInfo = Nothing)

        Try
            '-------------------------------------
            '位置を設定
            '-------------------------------------
            Dim SngCon_PositionX As Single = CSng(((SngVal_X / 10) * 25.4) + SngVal_HoseiX)
            ' The box uses the same units as text: X in tenths and Y in sixths of an inch, plus
            ' the correction in millimetres.
            Dim SngCon_PositionY As Single = CSng(((SngVal_Y / 6) * 25.4) + SngVal_HoseiY)
            ' The width count is in tenths of an inch, so 4 gives 10.16 mm.
            Dim SngCon_Width As Single = CSng(2.54 * SngVal_Width)
            ' The height count is in sixths of an inch, so 1 gives about 4.23 mm.
            Dim SngCon_Height As Single = CSng(4.23333333333333 * SngVal_Height)

            '-------------------------------------
            '設定時動作モード判定
            '-------------------------------------
            Select Case ClsRef_RunInfo.Int_Mode
                '-------------------------------------
                '設定時動作モード
                '-------------------------------------
                Case NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_SettingCheck
                    ' A negative start fails the check before the size is added.
                    If SngCon_PositionX < 0 OrElse SngCon_PositionY < 0 Then
                        ClsRef_RunInfo.Bln_SettingCheckResultErr = True
                        Exit Sub
                    End If

                    ' The far corner of the ellipse's box is the start plus its width and height.
                    SngCon_PositionX = SngCon_PositionX + SngCon_Width
                    SngCon_PositionY = SngCon_PositionY + SngCon_Height

                    ' Fails when the box passes the paper width or height. The check never draws,
                    ' whatever the result.
                    If SngCon_PositionX > ClsRef_RunInfo.Sng_PaperSize_Width OrElse _
                        SngCon_PositionY > ClsRef_RunInfo.Sng_PaperSize_Height Then
                        ClsRef_RunInfo.Bln_SettingCheckResultErr = True
                    End If

                    Exit Sub

            End Select

            '-------------------------------------
            '印刷実行
            '-------------------------------------
            ClsPub_NSDPBPS.PrintCircle(e, SngCon_PositionX, SngCon_PositionY, _
                                       SngCon_Width, SngCon_Height, Drawing.Color.Black, SngVal_LineWidth, _
                                       Drawing.Drawing2D.DashStyle.Solid)


        Catch ex As Exception
        End Try
    End Sub

End Class

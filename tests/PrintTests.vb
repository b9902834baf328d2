''' <summary>伝票印刷(SFrm_PrnMain)の仕事: 伝票種類の準備、印刷、印刷済の書き戻し、確認、設定ファイル、設定チェック、桁数調整</summary>
<Collection("DataFolder")>
Public Class PrintTests
    Inherits DataFolderTest

    ''' <summary>
    ''' The form under test. The constructor creates it after the base constructor has registered
    ''' the data folder, and the tests reach its private members through Member and Run.
    ''' </summary>
    Private ReadOnly Frm As SFrm_PrnMain
    ''' <summary>
    ''' Application.ExecutablePath is the running host process, so this path is beside the test
    ''' runner's executable rather than in the test output folder that holds the copied file.
    ''' </summary>
    Private ReadOnly StrPicFile As String = IO.Path.Combine(IO.Path.GetDirectoryName(Application.ExecutablePath), "PicFile.xml")
    ''' <summary>
    ''' Set only when this instance made the copy, so Dispose deletes a file it created itself and
    ''' leaves an existing one in place.
    ''' </summary>
    Private ReadOnly BlnPicFileCopied As Boolean

    ''' <summary>データ用フォルダを登録し、SFrm_PrnMain の起動と同じ順に検索項目と伝票種類を準備する</summary>
    Public Sub New()
        ' 伝票画像の一覧 PicFile.xml は実行ファイルの横から読まれる（テストでは testhost の横に一時的に置く）
        If Not IO.File.Exists(StrPicFile) Then
            ' File.Copy without overwrite would throw if the target existed, which the Exists
            ' check above prevents.
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PicFile.xml"), StrPicFile)
            BlnPicFileCopied = True
        End If
        ' A fresh shared print object is set before the form is built, so the form and the tests
        ' work on the same instance; later tests set DenpyouKind and add handlers on it.
        ClsPub_DenpyouPrint = New NSDDenpyouPrint
        Frm = New SFrm_PrnMain
        ' These calls keep a fixed order, and the tests read Cls_DenpyouInfoList only after all
        ' three have run.
        Run(Frm, "SetTextBoxInitInfo")
        Run(Frm, "SetControl")
        Run(Frm, "Init_DenpyouInfo")
    End Sub

    ''' <summary>
    ''' Order matters: the form is released first, then the copied file, then the per-kind run info,
    ''' and last the base class closes the data engine and deletes the folder.
    ''' </summary>
    Public Overrides Sub Dispose()
        Frm.Dispose()
        If BlnPicFileCopied Then IO.File.Delete(StrPicFile)
        ' 伝票種類ごとの実行情報は種類番号の位置に作られるので、他の画面（002 の抄票 0～5）のために空に戻す
        ClsPub_Denpyou_PRunInfo = Nothing
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the form's own list object, so changes made to its items change the kinds the form
    ''' prints with.
    ''' </summary>
    Private Function Kinds() As ArrayList
        Return Member(Of ArrayList)(Frm, "Cls_DenpyouInfoList")
    End Function

    ''' <summary>一般廃棄物管理票を IntCount 件書き、どの伝票種類も PDF プリンターに設定し、検索項目を先頭（自社伝票№）にする</summary>
    ''' <returns>書いた伝票のレコード番号</returns>
    Private Function WriteSlipsToPrint(ByVal IntCount As Integer) As Long()
        ' One slot per slip; a count of zero gives an empty array and writes nothing.
        Dim LngNo(IntCount - 1) As Long
        For I As Integer = 0 To IntCount - 1
            ' Numbers are zero-padded to ten digits, so I = 0 gives "0000000001" and I = 1 gives
            ' "0000000002".
            Dim ObjSlip As Object = New NSDSystemTable.NSDTbl_Manifest_Wastes_Info With {.Str_JisyaDenpyouNo = (I + 1).ToString("0000000000")}
            ' Record number 0 asks for a new record; the number actually written comes back in
            ' LngNo(I), which later tests use to read the slip again.
            Assert.True(ClsPub_DataFile.Write_DataFile(ObjSlip, 0, ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_Denpyou), LngNo(I)))
        Next
        For Each ClsKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo In Kinds()
            ' Only setting pattern 0 of each kind is redirected; this needs at least one installed
            ' printer.
            ClsKind.Cls_Printer_SettingInfoList(0).Str_PrinterName = Printing.PrinterSettings.InstalledPrinters(0)
        Next
        Member(Of ComboBox)(Frm, "Cmb_Key").SelectedIndex = 0
        Return LngNo
    End Function

    ''' <summary>5つの伝票種類が揃い、どの種類も試用版の見本文字入りで1ページ印刷される</summary>
    <Fact>
    Public Sub EachSlipKindPrintsOnePage()
        ' Kind numbers are 1-based and the list is 0-based, so kind 3 is Kinds(2).
        Assert.Equal(5, Kinds.Count)
        For IntKind As Integer = 1 To 5
            Dim ClsKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Kinds(IntKind - 1)
            ClsPub_DenpyouPrint.DenpyouKind = IntKind
            ' A clone of layout pattern 0 becomes the active layout, so drawing cannot change the
            ' stored pattern list.
            ClsKind.Cls_PPI = ClsKind.Cls_PPI_List(0).Clone
            ClsKind.Cls_RunInfo.Int_Mode = NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_PrinterPrint
            ' PreviewPrintController renders pages to in-memory images instead of a device, so the
            ' page count and pixels can be checked.
            Dim Ctl As New Printing.PreviewPrintController
            Using Doc As New Printing.PrintDocument
                ' The kind's own print-page handler draws each page that the document requests.
                AddHandler Doc.PrintPage, ClsKind.Int_Instance_Event_PrintPage
                Doc.PrintController = Ctl
                Doc.Print()
            End Using
            ' After Print returns, there is one entry per rendered page.
            Dim Pages() As Printing.PreviewPageInfo = Ctl.GetPreviewPageInfo()
            Assert.Single(Pages)
            ' The preview image is copied into a Bitmap so GetPixel can be used on it.
            Using Bmp As New Bitmap(Pages(0).Image)
                Dim BlnInk As Boolean = False
                ' Only every second column and the top 60 rows are scanned. A pixel with
                ' brightness below 0.5 counts as ink, and the first one found ends both loops.
                For X As Integer = 0 To Bmp.Width - 1 Step 2
                    For Y As Integer = 0 To Math.Min(Bmp.Height, 60) - 1
                        If Bmp.GetPixel(X, Y).GetBrightness < 0.5 Then BlnInk = True : Exit For
                    Next
                    If BlnInk Then Exit For
                Next
                ' The kind's name is the failure message, so a blank page shows which kind failed.
                Assert.True(BlnInk, ClsKind.Str_Name)
            End Using
        Next
    End Sub

    ''' <summary>伝票データを印刷用に読み込めないページは、印刷の失敗をメッセージで知らせる</summary>
    <Fact>
    Public Sub FailedPageIsReported()
        ' Same setup as in the page test, with kind 1 and a clone of its first layout pattern.
        Dim ClsKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Kinds(0)
        ClsPub_DenpyouPrint.DenpyouKind = 1
        ClsKind.Cls_PPI = ClsKind.Cls_PPI_List(0).Clone
        ClsKind.Cls_RunInfo.Int_Mode = NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode.Run_PrinterPrint
        ' 読み込んだ伝票が無い（記録が伝票の型に合わなかったとき Event_PrintReadData が残す状態）
        Dim ObjSlip As NSDSystemTable.NSDTbl_Manifest_Wastes_Info = ClsPub_ManifestWastes_DataInfo
        ' The shared slip is saved here and restored in Finally, so later tests see it even if
        ' Print throws.
        ClsPub_ManifestWastes_DataInfo = Nothing
        Dim LstMsg As New List(Of String)
        Dim Ctl As New Printing.PreviewPrintController
        Try
            Using Doc As New Printing.PrintDocument
                AddHandler Doc.PrintPage, ClsKind.Int_Instance_Event_PrintPage
                Doc.PrintController = Ctl
                ' The message box is recognised by type name, and its text is read from a private
                ' field. Every modal dialog is closed with OK so that Print can return.
                Answering(Sub(Dlg)
                              If Dlg.GetType.Name = "MessageBoxForm" Then LstMsg.Add(Member(Of String)(Dlg, "msgbox_text"))
                              Dlg.DialogResult = DialogResult.OK
                          End Sub, Sub() Doc.Print(), 100)
            End Using
        Finally
            ClsPub_ManifestWastes_DataInfo = ObjSlip
        End Try
        ' One message beginning with this text is enough; other messages may also appear.
        Assert.Contains(LstMsg, Function(S) S.StartsWith("伝票の印刷に失敗しました。"))
    End Sub

    ''' <summary>項目位置 (15, 12) は 10桁・6行/インチで 38.1mm, 50.8mm、96dpi で (144, 192) に描かれる</summary>
    <Fact>
    Public Sub SlipTextIsDrawnAtItsGridPositionInMillimetres()
        ' A new Bitmap has 96 dpi here, and with PageUnit set to millimetres each mm drawn covers
        ' 96 / 25.4 pixels.
        Using Bmp As New Bitmap(400, 400), g = Graphics.FromImage(Bmp), Prn As New NSDDenpyouPrint
            g.Clear(Color.White)
            g.PageUnit = GraphicsUnit.Millimeter
            ClsPub_NSDPBPS.SetFont("DejaVu Sans", 20, True, False, False, False)
            ' A separate NSDDenpyouPrint with a new RunInfo is used, not the shared one. The event
            ' args carry only the Graphics, with empty bounds and no page settings.
            Prn.PrintData(New Printing.PrintPageEventArgs(g, Rectangle.Empty, Rectangle.Empty, Nothing), "■■", 15, 12, ClsRef_RunInfo:=New NSDPrinterInfo.RunInfo)
            ' Every dark pixel in the bitmap is collected, and the leftmost and topmost ones are
            ' compared with the grid point.
            Dim Pts = (From x In Enumerable.Range(0, 400) From y In Enumerable.Range(0, 400) Where Bmp.GetPixel(x, y).GetBrightness < 0.5 Select New Point(x, y)).ToArray
            ' Column 15 at 10 characters per inch is 1.5 in, and 1.5 × 96 = 144. The range allows
            ' up to 20 px of glyph side-spacing.
            Assert.InRange(Pts.Min(Function(p) p.X), 144, 164)
            ' Row 12 at 6 lines per inch is 2 in, and 2 × 96 = 192. Up to 30 px is allowed for the
            ' space above the glyphs.
            Assert.InRange(Pts.Min(Function(p) p.Y), 192, 222)
        End Using
    End Sub

    ''' <summary>新規発行で範囲の伝票をPDFプリンターへ印刷すると印刷済が書き戻され、次の新規発行では見つからない</summary>
    <Fact>
    Public Sub PrintingMarksTheSlipsPrinted()
        Dim IntFileNo As NSDDataFile.NSD_FILE_NO = ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_Denpyou)
        Dim LngNo() As Long = WriteSlipsToPrint(2)

        ' Every confirmation is answered Yes, so the search goes through to printing the new
        ' slips.
        Answering(Sub(Dlg) Dlg.DialogResult = DialogResult.Yes, Sub() Run(Frm, "GetSearchDataList", False), 100)
        For I As Integer = 0 To 1
            Dim ObjRead As Object = Nothing
            Dim IntStyle As Integer = 0
            ' The record is read in whichever style it was stored. The printed flag is then found
            ' by field name through reflection, because the returned type depends on that style.
            Assert.True(ClsPub_DataFile.Read_AnyStyleDataFile(ObjRead, 0, IntFileNo, LngNo(I), IntStyle))
            Assert.True(CBool(ObjRead.GetType.GetField(StrPub_Field_Name_DenpyouPrint).GetValue(ObjRead)))
        Next

        Answering(Sub(Dlg) Dlg.DialogResult = DialogResult.Yes, Sub() Run(Frm, "GetSearchDataList", False), 100)
        ' Element 0 of the form's count array is zero when the second new-issue search finds no
        ' unprinted slip.
        Assert.Equal(0, Member(Of Integer())(Frm, "IntCls_ReadDenpyouMaxCount")(0))
    End Sub

    ''' <summary>検索中に印刷ボタン（中止）を押すと中止の確認を求める</summary>
    <Fact>
    Public Sub PrintButtonDuringSearchAsksToStop()
        ' Setting the private flag stands in for a running search without starting one.
        GetType(SFrm_PrnMain).GetField("BlnCls_Searching", BF).SetValue(Frm, True)
        Run(Frm, "Btn_PrintOut_Click_Sub")
        ' Pressing the button only asks for confirmation; the stop flag itself stays False until
        ' that confirmation is given.
        Assert.True(Member(Of Boolean)(Frm, "BlnCls_SearchStopCheck"))
        Assert.False(Member(Of Boolean)(Frm, "BlnCls_SearchStop"))
    End Sub

    ''' <summary>印刷前に確認する設定では、Dialog_PrintCheck の答え（次・もう一度・全て・中止）のとおりに1枚ずつ印刷される</summary>
    <Fact>
    Public Sub PrintCheckPrintsPerAnswer()
        ' Four unprinted slips give the first search pages 1 to 4 to offer.
        WriteSlipsToPrint(4)
        Member(Of RadioButton)(Frm, "RB_Check2").Checked = True
        Dim LstPages As New List(Of Integer)
        ' Each read for printing records the current page number, so a reprint shows up as a
        ' repeated number.
        AddHandler ClsPub_DenpyouPrint.Event_PrintReadData, Sub(ByRef s As Object, ByRef e As NSDDenpyouPrint.NSDPrintEventArgs) LstPages.Add(ClsPub_DenpyouPrint.PrintPageNo)
        ' 確認画面には順に答え、答えが尽きた後に出れば中止する
        Dim Search = Sub(StrAnswers() As String)
                         ' Each appearance of the check dialog takes the next answer; once the
                         ' queue is empty, RB_04 (stop) is chosen.
                         Dim Queue As New Queue(Of String)(StrAnswers)
                         LstPages.Clear()
                         Answering(Sub(Dlg)
                                       If TypeOf Dlg Is Dialog_PrintCheck Then
                                           Member(Of RadioButton)(Dlg, If(Queue.Count > 0, Queue.Dequeue, "RB_04")).Checked = True
                                           CType(Dlg, Dialog_PrintCheck).OK_Button.PerformClick()
                                       Else
                                           ' Any other modal dialog is answered Yes.
                                           Dlg.DialogResult = DialogResult.Yes
                                       End If
                                   End Sub, Sub() Run(Frm, "GetSearchDataList", False), 100)
                         ' An empty queue proves the check dialog appeared at least once for every
                         ' answer given.
                         Assert.Empty(Queue)
                     End Sub
        ' 1枚目を印刷、もう一度1枚目、2枚目を印刷、中止
        Search({"RB_01", "RB_02", "RB_01", "RB_04"})
        ' Trace: RB_01 prints 1, RB_02 prints 1 again, RB_01 prints 2, and RB_04 stops before 3,
        ' so slips 3 and 4 stay unprinted.
        Assert.Equal({1, 1, 2}, LstPages)
        ' 新規の残り2枚：全て印刷なら確認は一度だけ
        Search({"RB_03"})
        ' Page numbers start again at 1 for the two slips left, and the single RB_03 answer prints
        ' both.
        Assert.Equal({1, 2}, LstPages)
    End Sub

    ''' <summary>伝票種類の印刷設定とレイアウトはパターン毎のファイルに保存され、次の読込みで使われる</summary>
    <Fact>
    Public Sub SettingAndLayoutArePerPatternFiles()
        ' List index 2 is kind 3, the same number passed to the write and read calls below;
        ' pattern index 3 is the one that is changed.
        Dim ClsKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Kinds(2)
        ClsKind.Cls_Printer_SettingInfoList(3).Str_PrinterName = "PDF"
        ClsKind.Cls_PPI_List(3).EntryItems(1).Sng_Print_Hosei_X = 5
        Dim ClsInfo As New NSDPrinterInfo
        ClsInfo.WriteInfo_PrinterSetting(StrFolder, 3, ClsKind.Cls_Printer_SettingInfoList)
        ClsInfo.WriteInfo_PrinterLayOut(StrFolder, 3, ClsKind.Cls_PPI_List)
        ' The number passed names the file: 3 gives P_Setting_3, and the missing P_Setting_2 shows
        ' that the list index is not used in the name.
        Assert.True(IO.File.Exists(IO.Path.Combine(StrFolder, "P_Setting_3")))
        Assert.False(IO.File.Exists(IO.Path.Combine(StrFolder, "P_Setting_2")))

        ' Fresh arrays with slots 0 to 10. The checks below read slot 3, and the layout slot is
        ' first given a clone of the kind's initial layout.
        Dim ClsSettings(10) As NSDPrinterInfo.SettingInfo
        Dim ClsLayouts(10) As NSDPrinterPrintInfo.NSD_P_LayoutInfo
        ClsLayouts(3) = ClsKind.Cls_PPI_InitData.Clone
        ClsInfo.ReadInfo_PrinterSetting(StrFolder, 3, ClsSettings, False)
        ClsInfo.ReadInfo_PrinterLayOut(StrFolder, 3, ClsLayouts, ClsKind.Cls_PPI_InitData, False)
        Assert.Equal("PDF", ClsSettings(3).Str_PrinterName)
        Assert.Equal(5.0F, ClsLayouts(3).EntryItems(1).Sng_Print_Hosei_X)
    End Sub

    ''' <summary>設定チェックは標準の配置を通し、用紙の右端を越えた項目（250mm右へ移動、限度は位置と同じミリメートル）の名前を返す</summary>
    <Fact>
    Public Sub FitCheckNamesTheItemOffThePaper()
        Dim ClsKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Kinds(0)
        ClsPub_DenpyouPrint.DenpyouKind = 1
        Dim ClsLayout As NSDPrinterPrintInfo.NSD_P_LayoutInfo = ClsKind.Cls_PPI_List(0).Clone
        Dim ClsSetting As NSDPrinterInfo.SettingInfo = ClsKind.Cls_Printer_SettingInfoList(0)
        ' Sample-check args for pattern 0, with a cloned layout so the kind's stored layout stays
        ' untouched.
        Dim E As New NSDClass.NSD_PrinterInfo.NSDPrintPreviewEventArgs(NSDClass.NSD_PrintPreview_ShowDataStyle.Data_SampleCheck, 0, ClsLayout, ClsSetting)
        ' The kind's preview handler is invoked directly, with the form as sender.
        ClsKind.Int_Instance_Event_PrintPreviewShow.Invoke(Frm, E)
        Assert.False(E.SettingCheckErr)

        ' Moving item 1 250 mm to the right puts it past the right edge of the paper.
        ClsLayout.EntryItems(1).Sng_Print_Hosei_X = 250
        ' New args are built so that the result of the first check does not carry over.
        E = New NSDClass.NSD_PrinterInfo.NSDPrintPreviewEventArgs(NSDClass.NSD_PrintPreview_ShowDataStyle.Data_SampleCheck, 0, ClsLayout, ClsSetting)
        ClsKind.Int_Instance_Event_PrintPreviewShow.Invoke(Frm, E)
        Assert.True(E.SettingCheckErr)
        Assert.Contains(ClsLayout.EntryItems(1).Str_ItemName, E.SettingCheckErrItem)
    End Sub

    ''' <summary>事業者名の参照ボタンは一覧で選んだ事業所の名称を、名称が空なら名前を欄に入れる（"2Or3"）</summary>
    <Fact>
    Public Sub HelpListFillsTheFieldWithTheChosenOffice()
        ' The office is stored with a personal name and no office name, so the help list must fall
        ' back to the personal name.
        Dim ObjOffice As Object = New NSDSystemTable.NSDTbl_PBInfo With {.Str_No = "0000000001", .Str_PersonalName = "山田太郎", .Int_UseKind = NSDDataFile.NSD_DATA_USE_KIND.USE_OK}
        Assert.True(ClsPub_DataFile.Write_DataFile(ObjOffice, 0, ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_PBInfo), 0L))
        Member(Of ComboBox)(Frm, "Cmb_Key").SelectedIndex = 4
        Dim Btn As Button = Member(Of Button)(Frm, "Btn_Start_Help_01")
        ' The button's Tag carries the field to search and the text box to fill.
        Dim ClsInfo As SFrm_PrnMain.NSD_PG_HelpListButtonInfo = Btn.Tag
        Assert.Equal("2Or3", ClsInfo.Str_FieldNo)

        ' The timer keeps firing while the help list is open, so this flag makes the dialog be
        ' driven only once.
        Dim BlnDone As Boolean = False
        Answering(Sub(F)
                      Dim Dlg As SFrm_HelpList = TryCast(F, SFrm_HelpList)
                      If Dlg Is Nothing OrElse BlnDone Then Exit Sub
                      BlnDone = True
                      ' The search is run explicitly so that LV_Data has rows; row 0 is the only
                      ' office written.
                      Run(Dlg, "Btn_SearchData_Click", Nothing, EventArgs.Empty)
                      Dlg.LV_Data.Items(0).Selected = True
                      Dlg.OK_Button.PerformClick()
                  End Sub, Sub() Run(Frm, "Btn_HelpList_Click", Btn, EventArgs.Empty), 100)
        ' The text box named in the button's Tag receives the chosen value.
        Assert.Equal("山田太郎", ClsInfo.Cls_TextBox.Text)
    End Sub

    ''' <summary>桁数自動調整は自社伝票№を伝票№の書式の桁まで0で埋め、桁が足りていればそのまま</summary>
    <Fact>
    Public Sub SlipNumberIsPaddedToItsStyle()
        ' The slip number style is stored first, because the padding width comes from it.
        WriteDenpyouNoInfo(New NSDSystemTable.NSDDenpyouNo_Info With {.Int_DenpyoNoStyle = NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_NO})
        Dim ClsFile As NSDDataFile.NSD_DataFileInfo = ClsPub_DataFile(ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_Denpyou))
        Using Txt As New TextBox With {.Text = "5"}
            Assert.True(SetAutoNoCount(ClsFile, NSDSystemTable.TableNo.Tbl_Denpyou, 0, Nothing, Txt))
            ' The style's width is 8 digits here, so "5" gets seven leading zeros.
            Assert.Equal("00000005", Txt.Text)
            Txt.Text = "123456789"
            ' "123456789" already has 9 digits, more than the 8 of the style, and is neither
            ' padded nor cut.
            SetAutoNoCount(ClsFile, NSDSystemTable.TableNo.Tbl_Denpyou, 0, Nothing, Txt)
            Assert.Equal("123456789", Txt.Text)
        End Using
    End Sub

    ''' <summary>終了すると選んでいた検索項目・自動桁数・印刷確認がクライアント設定に保存され、次の起動で読まれる</summary>
    <Fact>
    Public Sub ExitSavesTheSelections()
        ' The program settings file is placed in the test folder so it is deleted along with the
        ' folder.
        StrPub_ProgramIniFileName = IO.Path.Combine(StrFolder, "PrintTests.In2")
        StrPub_SystemIniFileName = "PrintTests.NSD"
        Member(Of ComboBox)(Frm, "Cmb_Key").SelectedIndex = 0
        Member(Of CheckBox)(Frm, "Chk_AutoNoCount").Checked = False
        Member(Of RadioButton)(Frm, "RB_Check2").Checked = True
        ' The closed handler is called directly, so the save runs without showing or closing the
        ' form.
        Run(Frm, "SFrm_Main_FormClosed", Frm, New FormClosedEventArgs(CloseReason.UserClosing))
        ' 終了処理(Pg_End_Dispose)で解放されたモジュールの共通クラスを、他のテストのために作り直す
        ClsPub_NSDPBPS = New NSDPrintOut
        ClsPub_AllFont = New NSDClass.NSD_FontInfo.NSDFontInfo
        ClsPub_CheckFont = New NSDClass.NSD_FontInfo
        ClsPub_DenpyouSettingFileList = New NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo
        ClsPub_DenpyouStyleInfo = New ClsSystemMain.NSDDenpyouStyleInfo

        ' A fresh NSDPgInfo pointed at the same folder reads back only what was saved.
        Dim ClsInfo As New ClsSystemMain.NSDPgInfo With {.Str_SystemClientDataFolder = StrFolder}
        ReadProgramIni(StrPub_ProgramIniFileName, StrPub_SystemIniFileName, ClsInfo)
        With ClsInfo.Cls_SystemInfo.Cls_SystemCliantInfo
            Assert.Equal(0, .Int_Print_SearchKind)
            Assert.False(.Bln_Print_AutoStringCheck)
            ' RB_Check2 is stored as 1, SelectedIndex 0 as search kind 0, and the unchecked box as
            ' False.
            Assert.Equal(1, .Int_Print_CheckNo)
        End With
    End Sub

    ''' <summary>RawKind で区別できない用紙 (CUPS の RawKind 0) は名前で保存され、印刷設定を開き直しても印刷しても選んだ用紙になる</summary>
    <Fact>
    Public Sub ChosenPaperIsKeptByNameWhereRawKindIsZero()
        ' The paper choice is switched on, and the printer is the first installed one.
        Dim ClsSetting As New NSDPrinterInfo.SettingInfo With {.Str_Name = "標準", .Str_PrinterName = Printing.PrinterSettings.InstalledPrinters(0), .Bln_PaperKind = True}
        Dim ObjPaper As Printing.PaperSize
        ' キャンセルでは、パターンを切り替えた後でも呼出元の設定は変わらない
        Using Dlg As New Dialog_SetPrinter With {.PrintSettingInfoList = {ClsSetting, CType(ClsSetting.Clone, NSDPrinterInfo.SettingInfo)}}
            Run(Dlg, "Dialog_SetPrinter_Load", Dlg, EventArgs.Empty)
            ' The second paper with RawKind 0 is chosen, because such papers can only be told
            ' apart by name; at least two of them must exist.
            Dlg.Cmb_PaperKind.SelectedItem = Dlg.Cmb_PaperKind.Items.Cast(Of Printing.PaperSize).Where(Function(P) P.RawKind = 0).ElementAt(1)
            Dlg.Cmb_Pattern.SelectedIndex = 1
            Dlg.Cancel_Button.PerformClick()
        End Using
        ' After Cancel the caller's setting still has no paper name.
        Assert.Null(ClsSetting.Str_PaperName)
        Using Dlg As New Dialog_SetPrinter With {.PrintSettingInfoList = {ClsSetting}}
            Run(Dlg, "Dialog_SetPrinter_Load", Dlg, EventArgs.Empty)
            ObjPaper = Dlg.Cmb_PaperKind.Items.Cast(Of Printing.PaperSize).Where(Function(P) P.RawKind = 0).ElementAt(1)
            Dlg.Cmb_PaperKind.SelectedItem = ObjPaper
            ' OK は選択中のパターン (ダイアログの写し) に書き込み、閉じると一覧は消されるので先に受け取る
            ClsSetting = Dlg.PrintSettingInfoList(0)
            ' The OK handler is called directly on the dialog.
            Run(Dlg, "OK_Button_Click", Dlg, EventArgs.Empty)
        End Using
        Using Dlg As New Dialog_SetPrinter With {.PrintSettingInfoList = {ClsSetting}}
            Run(Dlg, "Dialog_SetPrinter_Load", Dlg, EventArgs.Empty)
            ' Reopening must select the same paper by name, not the first paper with RawKind 0.
            Assert.Equal(ObjPaper.PaperName, CType(Dlg.Cmb_PaperKind.SelectedItem, Printing.PaperSize).PaperName)
        End Using
        Using Doc As New Printing.PrintDocument
            ' SetPDocument must give the document's default page settings that same paper.
            ClsPub_DenpyouPrint.SetPDocument(ClsSetting, Doc)
            Assert.Equal(ObjPaper.PaperName, Doc.DefaultPageSettings.PaperSize.PaperName)
        End Using
    End Sub

    ''' <summary>他のプリンターで保存した解像度の番号は、プリンターを選び直すと先頭に戻り、残りの設定も画面に出る</summary>
    <Fact>
    Public Sub ResolutionOfAnotherPrinterIsResetWhenThePrinterIsChosen()
        Dim StrPrinter As String = Printing.PrinterSettings.InstalledPrinters(0)
        ' The saved index equals the resolution count, one past the last valid index: with 3
        ' resolutions the saved value is 3 and the valid range is 0 to 2.
        Dim IntCount As Integer = New Printing.PrinterSettings With {.PrinterName = StrPrinter}.PrinterResolutions.Count
        ' The saved printer name is not installed, so choosing the installed printer is a real
        ' change.
        Dim ClsSetting As New NSDPrinterInfo.SettingInfo With {.Str_Name = "標準", .Str_PrinterName = "外したプリンター", .Bln_PrinterResolutions = True, .Int_PrinterResolutions = IntCount, .Bln_PrintUnitOneData = True}
        Using Dlg As New Dialog_SetPrinter With {.PrintSettingInfoList = {ClsSetting}}
            Run(Dlg, "Dialog_SetPrinter_Load", Dlg, EventArgs.Empty)
            Dlg.Cmb_PrinterName.SelectedItem = StrPrinter
            Assert.Equal(0, Dlg.Cmb_Resolutions.SelectedIndex)
            ' Bln_PrintUnitOneData still shows after the reset, so only the resolution is reset.
            Assert.True(Dlg.Chk_PrintUnit.Checked)
        End Using
    End Sub

    ''' <summary>印刷設定からレイアウト設定を開いて閉じた後に変えた設定は、パターンを切り替えても失われない</summary>
    <Fact>
    Public Sub SettingChangedAfterTheLayoutEditorIsKeptOnPatternSwitch()
        Dim ClsKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Kinds(0)
        ' Clones are handed in so the dialog cannot change the kind's own lists, while RunInfo is
        ' shared.
        Using Dlg As New Dialog_SetPrinter With {.PrintSettingInfoList = ClsKind.Cls_Printer_SettingInfoList.Clone, .PrintLayoutInfoList = ClsKind.Cls_PPI_List.Clone, .InitPrintLayOutInfo = ClsKind.Cls_PPI_InitData.Clone, .RunInfo = ClsKind.Cls_RunInfo}
            Run(Dlg, "Dialog_SetPrinter_Load", Dlg, EventArgs.Empty)
            ' The layout editor is cancelled as soon as it opens.
            Answering(Sub(F) If TypeOf F Is Dialog_PrnCoord Then CType(F, Dialog_PrnCoord).Cancel_Button.PerformClick(),
                      Sub() Run(Dlg, "Btn_LayOut_Click", Dlg, EventArgs.Empty), 100)
            Dlg.Chk_PrintUnit.Checked = True
            Dlg.Cmb_Pattern.SelectedIndex = 1
            ' Pattern 0 in the dialog's list must keep the change made after the editor closed.
            Assert.True(Dlg.PrintSettingInfoList(0).Bln_PrintUnitOneData)
        End Using
    End Sub

    ''' <summary>積替え票の運搬の受託(区間3)の運搬終了年月日は、月の欄に月が、日の欄に日が印字される</summary>
    <Fact>
    Public Sub TransshipmentThirdConveyanceDatePrintsItsMonth()
        Dim ClsPPI As New NSDPrinterPrintInfo.NSD_P_LayoutInfo
        Dim ClsSlip As New NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment
        ClsSlip.Init_ManifestIndustrialWaste_A_Transshipment_Data_Item(ClsPPI)
        ClsSlip.SetReadDataToPrintData(New NSDSystemTable.NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info With {.Date_TrustOfConveyance_3_Date = New Date(2024, 7, 15)}, ClsPPI)
        ' EntryItems(114) is the month field of section 3.
        Assert.Equal("運搬終了月", ClsPPI.EntryItems(114).Str_ItemName)
        ' July is written right-aligned in two places, so 7 gives " 7".
        Assert.Equal(" 7", ClsPPI.EntryItems(114).Str_PrintData)
        ' The day goes to the next item: the 15th gives "15".
        Assert.Equal("15", ClsPPI.EntryItems(115).Str_PrintData)
    End Sub

    ''' <summary>表示サイズ(NSD_ControlStateInfo): 変更は成功(True)を返し、2 度目の変更でもコントロールが新しい倍率になり、倍率は指定の種別のものが返る</summary>
    <Fact>
    Public Sub ScreenSizeChangesAgain()
        Using FrmSize As New Form With {.Size = New Size(400, 300)}, BtnSize As New Button With {.Bounds = New Rectangle(10, 10, 100, 30)}
            ' The panel is anchored bottom-right and is excluded from resizing.
            Dim PnlKeep As Control = New Panel With {.Bounds = New Rectangle(10, 200, 100, 30), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
            FrmSize.Controls.AddRange({BtnSize, PnlKeep})
            Dim ClsState As New NSDClass.NSD_ControlStateInfo
            ' The initial sizes are captured before any style is applied.
            ClsState.GetInitState(FrmSize)
            ClsState.AddNotSizeChangeCtrl(PnlKeep)
            Assert.True(ClsState.SetStateStyle(NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_LARGE))
            ' The LARGE rate is 1.29, so the 100 px button becomes 129 px.
            Assert.Equal(129, BtnSize.Width)
            Assert.Equal(AnchorStyles.Bottom Or AnchorStyles.Right, PnlKeep.Anchor)
            ClsState.SetStateStyle(NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_NORMAL)
            ' Returning to NORMAL gives the 100 px width captured by GetInitState again.
            Assert.Equal(100, BtnSize.Width)
            ' The rate is asked for LARGE while NORMAL is active, so it comes from the style asked
            ' for, not the current one.
            Assert.Equal(1.29F, ClsState.GetStateRate(NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_LARGE))
        End Using
    End Sub

    ''' <summary>レイアウト設定で横位置を変えてパターンを切り替えても、キャンセルすれば伝票種類のレイアウトは元のまま</summary>
    <Fact>
    Public Sub LayoutCancelKeepsTheKindsLayout()
        Dim ClsKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Kinds(0)
        ' The kind's own value is saved before the dialog edits its copies.
        Dim SngX As Single = ClsKind.Cls_PPI_List(0).EntryItems(1).Sng_Print_Hosei_X
        Using Dlg As New Dialog_PrnCoord With {.PrintLayOutInfoList = ClsKind.Cls_PPI_List.Clone, .InitPrintLayOutInfo = ClsKind.Cls_PPI_InitData.Clone, .RunInfo = ClsKind.Cls_RunInfo}
            Run(Dlg, "Dialog_PrnCoord_Load", Dlg, EventArgs.Empty)
            ' Row 1, column 2 is item 1's horizontal offset, and the value is entered as text.
            Dlg.DGV_Item.Rows(1).Cells(2).Value = "12.5"
            Dlg.Cmb_Pattern.SelectedIndex = 1
            ' Switching patterns has written the edit into the dialog's copy of pattern 0.
            Assert.Equal(12.5F, Dlg.PrintLayOutInfoList(0).EntryItems(1).Sng_Print_Hosei_X)
            Dlg.Cancel_Button.PerformClick()
        End Using
        ' After Cancel, the kind's list still has the value saved before.
        Assert.Equal(SngX, ClsKind.Cls_PPI_List(0).EntryItems(1).Sng_Print_Hosei_X)
    End Sub

End Class

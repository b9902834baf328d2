''' <summary>stubs/ の部品（issue 4, 5）を、使う側の画面・処理から確かめる</summary>
<Collection("DataFolder")>
Public Class StubTests
    Inherits DataFolderTest

    Public Sub New()
        MyBase.New(True)
        With ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo   '起動時と同じく色名から
            .Color_InputTextBackColor = ColorTranslator.FromHtml(.Str_InputTextBackColor)
            .Color_TextForColor = ColorTranslator.FromHtml(.Str_TextForColor)
            .Color_TitleForColor = ColorTranslator.FromHtml(.Str_TitleForColor)
        End With
    End Sub

    Private Shared Function Paint(ByVal Ctrl As Control) As Bitmap
        Dim Bmp As New Bitmap(Ctrl.Width, Ctrl.Height)
        Using g = Graphics.FromImage(Bmp)
            Run(Ctrl, "OnPaint", New PaintEventArgs(g, New Rectangle(0, 0, Ctrl.Width, Ctrl.Height)))
        End Using
        Return Bmp
    End Function

    ''' <summary>Load と同じ手順で SFrm_PrnMain のコントロールを設定する</summary>
    Private Shared Function NewPrnMain() As SFrm_PrnMain
        Dim F As New SFrm_PrnMain
        Run(F, "SetTextBoxInitInfo")
        Run(F, "SetControl")
        Return F
    End Function

    <Fact>
    Public Sub PrnMainInputsFollowTheirRulesAndFocusColours()
        Dim ColorInfo = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo
        Using F = NewPrnMain()
            ' データ種類は数字だけ
            Dim Txt = Member(Of TextBox)(F, "Txt_DataKind")
            Dim Key As New KeyPressEventArgs("a"c)
            Run(Txt, "OnKeyPress", Key)
            Assert.True(Key.Handled)
            Key = New KeyPressEventArgs("2"c)
            Run(Txt, "OnKeyPress", Key)
            Assert.False(Key.Handled)
            ' フォーカスの間だけ色が変わる
            Dim Lbl = Member(Of Label)(F, "Lbl_DataKind")
            Dim ColorBack = Txt.BackColor, ColorLabel = Lbl.ForeColor
            Run(Txt, "OnGotFocus", EventArgs.Empty)
            Assert.Equal(ColorInfo.Color_InputTextBackColor, Txt.BackColor)
            Assert.Equal(ColorInfo.Color_TitleForColor, Lbl.ForeColor)
            Run(Txt, "OnLostFocus", EventArgs.Empty)
            Assert.Equal(ColorBack, Txt.BackColor)
            Assert.Equal(ColorLabel, Lbl.ForeColor)
            ' チェックボックスは枠を描く
            Dim Chk = Member(Of CheckBox)(F, "Chk_AutoNoCount")
            Run(Chk, "OnGotFocus", EventArgs.Empty)
            Assert.Equal(ColorInfo.Color_InputTextBackColor, Chk.BackColor)
            Assert.Equal(ColorInfo.Color_TitleForColor.ToArgb, Paint(Chk).GetPixel(0, Chk.Height \ 2).ToArgb)
            ' ラジオボタンは説明を出し枠の文字色を変える
            Dim Rb = Member(Of RadioButton)(F, "RB_PrintStyle02")
            Dim Gb = Member(Of NSDGroupBox.NSDGroupBox)(F, "GB_PrintStyle")
            Dim ColorGb = Gb.ForeColor
            Run(Rb, "OnGotFocus", EventArgs.Empty)
            Assert.Equal("発行区分は「再発行」を指定しています。", Member(Of ToolStripStatusLabel)(F, "ToolStripStatusLabel1").Text)
            Assert.Equal(ColorInfo.Color_TitleForColor, Gb.ForeColor)
            Run(Rb, "OnLostFocus", EventArgs.Empty)
            Assert.Equal(ColorGb, Gb.ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub PrnMainGroupBoxPaintsItsBorderAndWaitAnimeTurnsWhileOn()
        Using F = NewPrnMain()
            Dim Gb = Member(Of NSDGroupBox.NSDGroupBox)(F, "GB_Start")
            Using Bmp = Paint(Gb)
                Assert.Equal(Gb.BorderColor.ToArgb, Bmp.GetPixel(0, Gb.Height \ 2).ToArgb)
                Assert.Equal(Gb.BorderColor.ToArgb, Bmp.GetPixel(Gb.Width \ 2, Gb.Height - 1).ToArgb)
                Assert.Equal(Gb.BackColor.ToArgb, Bmp.GetPixel(Gb.Width \ 2, Gb.Height \ 2).ToArgb)
            End Using
            Dim Wa = Member(Of WaitAnime.WaitAnime)(F, "WA_01")
            Dim Frame = Function() As String
                            Dim Sw = Stopwatch.StartNew
                            Do While Sw.ElapsedMilliseconds < 350 : Application.DoEvents() : Loop
                            Using Bmp = Paint(Wa)
                                Return String.Join(",", From x In Enumerable.Range(0, Wa.Width) From y In Enumerable.Range(0, Wa.Height) Select Bmp.GetPixel(x, y).ToArgb)
                            End Using
                        End Function
            Run(F, "SetWaiteAnime", True)
            Assert.NotEqual(Frame(), Frame())
            Run(F, "SetWaiteAnimeStop", False)
            Dim StrStop = Frame()
            Assert.Equal(StrStop, Frame())
        End Using
    End Sub

    <Fact>
    Public Sub SlipDateButtonTakesTheDoubleClickedCalendarDate()
        ' 002：作成日付のボタンで開く Dialog_Calender の日付をダブルクリック
        Using F = NewForm1Kind0()
            Dim DtPicked As Date = Nothing
            Answering(Sub(Frm)
                          Dim Cal = TryCast(Frm, Dialog_Calender)?.Month_Calender
                          If Cal Is Nothing Then Exit Sub
                          If DtPicked <> Nothing Then Frm.Close() : Exit Sub
                          Dim Y = Cal.Height * 2 \ 3
                          Dim X = Enumerable.Range(Cal.Width \ 2, Cal.Width \ 2).First(Function(i) Cal.HitTest(i, Y).HitArea = MonthCalendar.HitArea.Date)
                          DtPicked = Cal.HitTest(X, Y).Time.Date
                          Run(Cal, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 2, X, Y, 0))
                      End Sub,
                      Sub() Run(Member(Of Button)(F, "Btn_CreateDate"), "OnClick", EventArgs.Empty))
            Assert.NotEqual(Nothing, DtPicked)
            Assert.Equal(DtPicked.ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture), Member(Of TextBox)(F, "Txt_CreateDate").Text)
        End Using
    End Sub

    <Fact>
    Public Sub OtherSystemCsvLineIsReadIntoGridFields()
        ' 003 外部データ取込：Shift-JIS、囲みの中のカンマと ""
        Dim StrCsv = IO.Path.Combine(StrFolder, "in.csv")
        Dim Sjis = Text.Encoding.GetEncoding(932)
        IO.File.WriteAllText(StrCsv, "番号,名称,住所" & vbCrLf & "0001,""山田商事, """"本店"""""",東京都" & vbCrLf, Sjis)
        Using D As New KanriIn.Dialog_ReadOtherSystemData
            Run(D, "Dialog_ReadOtherSystemData_Load", D, EventArgs.Empty)
            Member(Of ComboBox)(D, "Cmb_TableName").SelectedIndex = 0
            Member(Of NSD_Denpyo_ReadData_Info)(D, "Cls_Denpyo_ReadData_Info").Cls_Encode = Sjis
            Member(Of TextBox)(D, "Txt_File").Text = StrCsv
            Run(D, "Read_CSVFile")
            Dim Dgv = Member(Of DataGridView)(D, "DGV_Data")
            Assert.Equal("名称", Dgv.Columns(1).HeaderText)
            Assert.Equal({"0001", "山田商事, ""本店""", "東京都"}, Enumerable.Range(0, 3).Select(Function(i) CStr(Dgv.Rows(2).Cells(i).Value)).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub BackupCopiesTheDataFolder()
        ' 003 バックアップ：データフォルダを下位フォルダごと写す
        IO.File.WriteAllText(IO.Path.Combine(StrFolder, "a.txt"), "abc")
        IO.File.WriteAllText(IO.Path.Combine(IO.Directory.CreateDirectory(IO.Path.Combine(StrFolder, "sub")).FullName, "b.txt"), "def")
        Dim StrTo = IO.Directory.CreateDirectory(StrFolder & "_to").FullName
        Using D As New KanriIn.Dialog_Backup
            Run(D, "Dialog_Backup_Load", D, EventArgs.Empty)
            Member(Of ComboBox)(D, "Cmb_Kind").SelectedIndex = 0
            Member(Of ComboBox)(D, "Cmb_Contents").SelectedIndex = 0
            Member(Of TextBox)(D, "Txt_Folder").Text = StrTo
            Answering(Sub(Frm) Frm.DialogResult = DialogResult.Yes, Sub() Run(D, "OK_Button_Click_Sub"))
        End Using
        Assert.Equal("abc", IO.File.ReadAllText(IO.Path.Combine(StrTo, "BK-DataFolder", "a.txt")))
        Assert.Equal("def", IO.File.ReadAllText(IO.Path.Combine(StrTo, "BK-DataFolder", "sub", "b.txt")))
        IO.Directory.Delete(StrTo, True)
    End Sub

    <Fact>
    Public Sub SlipTextIsDrawnAtItsGridPositionInMillimetres()
        ' 001 伝票印刷：項目位置 (15, 12) は 10桁・6行/インチで 38.1mm, 50.8mm、96dpi で (144, 192)
        Using Bmp As New Bitmap(400, 400), g = Graphics.FromImage(Bmp), Prn As New NSDDenpyouPrint
            g.Clear(Color.White)
            g.PageUnit = GraphicsUnit.Millimeter
            ClsPub_NSDPBPS.SetFont("DejaVu Sans", 20, True, False, False, False)
            Prn.PrintData(New Printing.PrintPageEventArgs(g, Rectangle.Empty, Rectangle.Empty, Nothing), "■■", 15, 12, ClsRef_RunInfo:=New NSDPrinterInfo.RunInfo)
            Dim Pts = (From x In Enumerable.Range(0, 400) From y In Enumerable.Range(0, 400) Where Bmp.GetPixel(x, y).GetBrightness < 0.5 Select New Point(x, y)).ToArray
            Assert.InRange(Pts.Min(Function(p) p.X), 144, 164)
            Assert.InRange(Pts.Min(Function(p) p.Y), 192, 222)
        End Using
    End Sub

End Class

''' <summary>
''' 002 DInput3 (読込データ印刷) の仕事：カレンダーでの日付入力、CSV を伝票へ読込、データレイアウトファイル .NDLF の保存と読込、
''' コマンドライン用バッチファイルの作成、印刷の用紙、試用状態でのコマンドライン実行、読込データファイルの移動。
''' Form1 と各ダイアログの Private メンバーはリフレクションで呼ぶ。
''' </summary>
Public Class DInputTests

    ''' <summary>読込設定：CSV の列0～2 を 伝票作成 年月日・排出事業者 事業者名・厨芥に（タイトル1行）。</summary>
    Private Shared Sub SetThreeColumns(ByVal Kind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
        ' Only the reading settings of the form's current slip kind are changed: which item each
        ' CSV column fills, and how many title rows come first.
        With Kind.Cls_Read_FileInfo.Cls_Csv_Info
            ' The position in this array is the CSV column: column 0 takes item 0, column 1 takes
            ' item 5 and column 2 takes item 19. The layout-file test expects the names of exactly
            ' these items, so changing an index changes what that test must assert.
            .Cls_DenpyouData_SelectedItemInfo = {Kind.Cls_DenpyouData_ItemInfo(0), Kind.Cls_DenpyouData_ItemInfo(5), Kind.Cls_DenpyouData_ItemInfo(19)}
            ' With one title row, the header line of the CSV written by ReadNewCsv is skipped and
            ' one record remains. The first read test asserts a count of 1.
            .Int_TitleRowCount = 1
        End With
    End Sub

    ''' <summary>一時フォルダに CSV (タイトル1行＋1件) を作り、列0～2 の読込設定で Form1 に読む。ファイル選択ダイアログを出さない読込方法（ファイルはコマンド実行と同じく引数で渡す）</summary>
    Private Shared Function ReadNewCsv(ByVal F As DInput3.Form1, ByVal StrTest As String) As String
        ' Each call makes its own folder, named with the test name and a new GUID, and writes a
        ' file always called data.csv inside it. Two reads in one test therefore get different
        ' folders but the same file name, which the archive-replacement test relies on.
        Dim StrCsv = IO.Path.Combine(IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), StrTest & "_" & Guid.NewGuid.ToString("N"))).FullName, "data.csv")
        ' One header line and one record, with three fields in the order that SetThreeColumns
        ' maps: date, business name and a quantity.
        IO.File.WriteAllText(StrCsv, "日付,事業者名,厨芥" & vbCrLf & "2024/05/01,見本商事,120" & vbCrLf)
        Dim Kind = Member(Of NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)(F, "Cls_NowDenpyouKind")
        SetThreeColumns(Kind)
        ' File.WriteAllText writes UTF-8 when no encoding is given, so the reader is set to the
        ' same encoding. Without this, the Japanese text in the file would not compare equal after
        ' reading.
        Kind.Cls_Read_FileInfo.Cls_Encode = Text.Encoding.UTF8
        Member(Of NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo)(F, "Cls_NowSettingInfo").Int_DataFileStyle = CType(-1, NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE)
        ' The CSV path goes in inside a string array, which is how the file is handed over without
        ' a file dialog.
        Run(F, "DataRead", False, 0, New String() {StrCsv})
        ' The caller owns the temporary folder and deletes the parent directory of this path once
        ' it is done.
        Return StrCsv
    End Function

    ''' <summary>
    ''' Reads one record and checks that each mapped column reached its box: column 1 in the
    ''' business name, column 2 in the first quantity box, and column 0 in the creation date.
    ''' </summary>
    <Fact>
    Public Sub CsvLineIsReadIntoSlipFieldsPerReadSetting()
        Dim StrCsv As String
        Using F = NewForm1Kind0()
            StrCsv = ReadNewCsv(F, "dinput_d5")
            Dim Kind = Member(Of NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)(F, "Cls_NowDenpyouKind")
            Assert.Equal(1, Kind.Cls_ReadData.Count)
            Assert.Equal("見本商事", Member(Of TextBox)(F, "Txt_DOP_EName").Text)
            Assert.Equal("120", Member(Of TextBox)(F, "Txt_KQ_V_01").Text)
            ' Only the year is checked, so the test does not depend on how the box formats the
            ' rest of the date.
            Assert.StartsWith("2024", Member(Of TextBox)(F, "Txt_CreateDate").Text)
        End Using
        ' The whole folder is removed recursively after the form is disposed, taking data.csv with
        ' it.
        IO.Directory.Delete(IO.Path.GetDirectoryName(StrCsv), True)
    End Sub

    ''' <summary>作成日付のボタンで開く Dialog_Calender の日付をダブルクリックすると欄に入る</summary>
    <Fact>
    Public Sub SlipDateButtonTakesTheDoubleClickedCalendarDate()
        Using F = NewForm1Kind0()
            ' DtPicked stays at the default Date until a day has been picked. The handler below
            ' uses it as a flag: the first time the calendar is seen it clicks a day, and any
            ' later call closes the dialog.
            Dim DtPicked As Date = Nothing
            Answering(Sub(Frm)
                          Dim Cal = TryCast(Frm, Dialog_Calender)?.Month_Calender
                          If Cal Is Nothing Then Exit Sub
                          If DtPicked <> Nothing Then Frm.Close() : Exit Sub
                          ' Two thirds of the way down the control falls inside the grid of days.
                          ' Scanning the right half at that height finds the first x whose hit
                          ' test is a date cell.
                          Dim Y = Cal.Height * 2 \ 3
                          ' Enumerable.First throws InvalidOperationException if no point in the
                          ' scanned range is a date cell. The test then fails there instead of
                          ' clicking outside the grid.
                          Dim X = Enumerable.Range(Cal.Width \ 2, Cal.Width \ 2).First(Function(i) Cal.HitTest(i, Y).HitArea = MonthCalendar.HitArea.Date)
                          ' The date under the point is taken from the same hit test before the
                          ' click. The assertion then compares against exactly the day that was
                          ' clicked.
                          DtPicked = Cal.HitTest(X, Y).Time.Date
                          ' A single mouse-down with a click count of 2 stands for the double
                          ' click that enters the date.
                          Run(Cal, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 2, X, Y, 0))
                      End Sub,
                      Sub() Run(Member(Of Button)(F, "Btn_CreateDate"), "OnClick", EventArgs.Empty))
            ' This check fails if the handler never saw the calendar, for example if the button
            ' opened nothing.
            Assert.NotEqual(Nothing, DtPicked)
            ' The invariant culture keeps "/" as the separator, so the expected text is yyyy/MM/dd
            ' whatever the machine's date separator is.
            Assert.Equal(DtPicked.ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture), Member(Of TextBox)(F, "Txt_CreateDate").Text)
        End Using
    End Sub

    ''' <summary>
    ''' Saves the layout through WriteInfo_DenpyouReadData and clears the settings. It then checks
    ''' that Read_DataLayoutFile restores the title row count and all three column items from the
    ''' file.
    ''' </summary>
    <Fact>
    Public Sub DataLayoutFileIsSavedAndReadBack()
        Dim StrFile = IO.Path.Combine(IO.Path.GetTempPath(), "dinput_" & Guid.NewGuid.ToString("N") & ".NDLF")
        Using F = NewForm1Kind0()
            Dim Kind = Member(Of NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)(F, "Cls_NowDenpyouKind")
            SetThreeColumns(Kind)
            ' 保存（TSMI_WriteDataLayoutFile_Click の保存処理）
            Kind.Cls_Read_FileInfo.IntCls_DenpyouStyle = Kind.Int_Kind
            Call New NSD_DenpyoDataInfo().WriteInfo_DenpyouReadData(StrFile, Kind.Cls_Read_FileInfo, True)
            ' 読込（TSMI_ReadDataLayoutFile_Click の読込処理）
            Kind.Cls_Read_FileInfo.Cls_Csv_Info.Cls_DenpyouData_SelectedItemInfo = Nothing
            Kind.Cls_Read_FileInfo.Cls_Csv_Info.Int_TitleRowCount = 0
            ' Run returns Object, so the Boolean result is converted with CBool.
            Assert.True(CBool(Run(F, "Read_DataLayoutFile", StrFile, False)))
            With Kind.Cls_Read_FileInfo.Cls_Csv_Info
                Assert.Equal(1, .Int_TitleRowCount)
                Assert.Equal({"伝票作成 年月日", "排出事業者 事業者名", "厨芥"}, .Cls_DenpyouData_SelectedItemInfo.Select(Function(x) x.Name).ToArray())
            End With
        End Using
        IO.File.Delete(StrFile)
    End Sub

    <Fact>
    Public Sub BatchFileHoldsTheCommandLine()
        ' Creates a unique folder that holds the layout file and the generated batch file. The
        ' whole folder is deleted at the end.
        Dim StrDir = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "dinput_d14_" & Guid.NewGuid.ToString("N"))).FullName
        Dim StrLayout = IO.Path.Combine(StrDir, "a.NDLF")
        ' Only the layout file is created, holding a single character. The b.csv path is never
        ' created and appears only as text in the command line.
        IO.File.WriteAllText(StrLayout, "x")
        Using D As New DInput3.Dialog_CommandLineBat
            Member(Of TextBox)(D, "Txt_Set_02").Text = StrLayout
            Member(Of TextBox)(D, "Txt_Set_03").Text = IO.Path.Combine(StrDir, "b.csv")
            Member(Of TextBox)(D, "Txt_BatName").Text = "run"
            Member(Of TextBox)(D, "Txt_SelectFolder").Text = StrDir
            ' 指定フォルダ：RB_SelectFolder の選択時に開くフォルダ選択ダイアログは外して選ぶ
            Dim Rb = Member(Of RadioButton)(D, "RB_SelectFolder")
            ' Setting the WithEvents property to Nothing detaches the dialog's handlers from the
            ' control kept in Rb. Checking Rb afterwards therefore selects the folder option
            ' without opening the folder dialog.
            D.GetType().GetProperty("RB_SelectFolder", BF).SetValue(D, Nothing)
            Rb.Checked = True
            ' The pattern list is filled here with four entries. Index 3 is "2", which is why the
            ' expected line ends in /P:2.
            Member(Of ComboBox)(D, "Cmb_Pattern").Items.AddRange({"指定しない", "0", "1", "2"})
            Member(Of ComboBox)(D, "Cmb_Pattern").SelectedIndex = 3
            ' Any form that opens while OK runs, such as a message, is closed at once.
            Answering(Sub(Frm) Frm.Close(), Sub() Run(D, "OK_Button_Click", Nothing, EventArgs.Empty))
        End Using
        ' The batch file is named from Txt_BatName plus ".bat" and is written into the selected
        ' folder.
        Dim StrText = IO.File.ReadAllText(IO.Path.Combine(StrDir, "run.bat"))
        ' Expected content is one line ending in CRLF: the quoted executable path, then /F: and
        ' /D: with quoted paths, then /P: with the chosen pattern text.
        Assert.Equal(Chr(34) & Application.ExecutablePath & Chr(34) & " /F:""" & StrLayout & """ /D:""" & IO.Path.Combine(StrDir, "b.csv") & """ /P:2" & vbCrLf, StrText)
        IO.Directory.Delete(StrDir, True)
    End Sub

    ''' <summary>xdotool で、名前が StrName で始まる画面部品が出るのを待ってクリックする</summary>
    Private Shared Sub ClickWindow(ByVal StrName As String)
        ' Tries up to 150 times with a 0.2 s pause, which is roughly 30 seconds. Each time it
        ' checks every visible window whose title starts with $0, the name passed after the
        ' script. It clicks 5,5 inside the first match and exits 0, and it exits 1 if no window
        ' ever matches.
        Dim StrScript = "for i in $(seq 150); do for w in $(xdotool search --onlyvisible --name .); do case ""$(xdotool getwindowname $w 2>/dev/null)"" in ""$0""*) xdotool mousemove --window $w 5 5 click 1; exit 0;; esac; done; sleep 0.2; done; exit 1"
        ' The script is wrapped in single quotes so the shell gets it unchanged, and StrName
        ' becomes $0. A name containing a single quote would break this quoting.
        Using P = Process.Start(New ProcessStartInfo("sh", "-c '" & StrScript & "' '" & StrName & "'") With {.UseShellExecute = False})
            P.WaitForExit()
            ' An exit code of 1 means no window with that name appeared in time.
            Assert.Equal(0, P.ExitCode)
        End Using
    End Sub

    ''' <summary>試用状態では、コマンドライン実行 (/F: /D: /P:) は起動の後で断られ、そのまま終わる</summary>
    <Fact>
    Public Sub CommandLineRunIsRefusedWhileUnregistered()
        ' データ用フォルダの登録は、起動時に読むプログラムの設定ファイル（CommonApplicationData）へ書く
        Dim StrIni = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "NSD", "マニフェスト伝票印刷3", Environment.UserName, "マニフェスト伝票印刷3.In2")
        ' If the settings file exists it is copied aside first. The Finally block then restores
        ' it, or deletes the file the test created when there was none before.
        Dim StrSaved = StrIni & ".test"
        If IO.File.Exists(StrIni) Then IO.File.Copy(StrIni, StrSaved, True)
        ' Registers a new data folder in the settings file and returns it. The placeholder files
        ' for the command line go there.
        Dim StrDir = KanriTests.RegisterNewFolder(StrIni)
        Application.DoEvents()    '登録で閉じたメッセージ画面を消してから探す
        ' Both paths named on the command line are created with one character each, so the run
        ' sees existing files.
        IO.File.WriteAllText(IO.Path.Combine(StrDir, "a.NDLF"), "x")
        IO.File.WriteAllText(IO.Path.Combine(StrDir, "b.csv"), "y")
        ' 表示したメッセージは mono のトレースで読む
        Dim Psi As New ProcessStartInfo("mono", "--trace=M:DenpyouPrint.Mdl_Msg:NSDMsgBox """ & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DInput3.exe") & """ ""/F:" & StrDir & "/a.NDLF"" ""/D:" & StrDir & "/b.csv"" /P:1") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Psi.EnvironmentVariables("TMPDIR") = StrDir
        Using P = Process.Start(Psi)
            Try
                ' Standard output is read asynchronously before waiting on any window. A full
                ' output pipe therefore cannot stall the child process while the test looks for
                ' windows.
                Dim TskOut = P.StandardOutput.ReadToEndAsync
                ClickWindow("キャンセル")    'レジストリキー登録：試用する
                ' The refusal message comes after the trial choice, so its OK button is looked for
                ' second.
                ClickWindow("OK")
                ' The child has 30 seconds to end after the message is closed.
                Assert.True(P.WaitForExit(30000))
                Assert.Contains("試用状態では、コマンドライン実行はできません。", TskOut.Result)
            Finally
                ' Kills the child only if it is still running, so a hung run does not outlive the
                ' test.
                If Not P.HasExited Then P.Kill()
                ' Restores the saved settings and removes the copy, or deletes the settings file
                ' when none existed before the test.
                If IO.File.Exists(StrSaved) Then IO.File.Copy(StrSaved, StrIni, True) : IO.File.Delete(StrSaved) Else IO.File.Delete(StrIni)
            End Try
        End Using
    End Sub

    ''' <summary>印刷設定で選んだ用紙（CUPS では A4・A5 も RawKind 0）を、Form1 の印刷準備は名前で選ぶ</summary>
    <Fact>
    Public Sub ChosenPaperIsPrintedByNameWhereRawKindIsZero()
        ' Needs at least one installed printer that offers a size named "A5". Otherwise the
        ' indexer or First throws.
        Dim StrPrinter = Printing.PrinterSettings.InstalledPrinters(0)
        Dim ObjA5 = New Printing.PrinterSettings With {.PrinterName = StrPrinter}.PaperSizes.Cast(Of Printing.PaperSize).First(Function(P) P.PaperName = "A5")
        ' The raw kind is whatever the printer reports, so the check holds whether it is zero or
        ' not. Only the name is asserted.
        Dim ClsSetting As New NSDPrinterInfo.SettingInfo With {.Str_PrinterName = StrPrinter, .Bln_PaperKind = True, .Int_PaperKind = ObjA5.RawKind, .Str_PaperName = ObjA5.PaperName}
        Using F As New DInput3.Form1, Doc As New Printing.PrintDocument
            Run(F, "SetPDocument", ClsSetting, Doc)
            Assert.Equal("A5", Doc.DefaultPageSettings.PaperSize.PaperName)
        End Using
    End Sub

    ''' <summary>読み込んだファイルは読込データファイルの移動 (Dialog_ReadDataMove) で日付の保管フォルダへ移る</summary>
    <Fact>
    Public Sub ReadDataFileIsMovedIntoDatedArchiveFolder()
        ' StrDirs collects both temporary folders for cleanup. StrArchive is set on the first pass
        ' only, inside the first folder, so both moves go to the same archive.
        Dim StrArchive As String = Nothing, StrDirs As New List(Of String)
        Using F = NewForm1Kind0()
            ' 同じ日に同じ名前のファイルをもう一度読んで移すと、保管フォルダの古い方と置き換わる
            For Each StrMark In {"1", "2"}
                Dim StrCsv = ReadNewCsv(F, "dinput_d16")
                ' Appending "1" or "2" marks which read each archived file came from. The final
                ' check expects the mark of the second read.
                IO.File.AppendAllText(StrCsv, StrMark)
                StrDirs.Add(IO.Path.GetDirectoryName(StrCsv))
                If StrArchive Is Nothing Then StrArchive = IO.Path.Combine(StrDirs(0), "old")
                Member(Of NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo)(F, "Cls_NowSettingInfo").Str_MoveFolderName = StrArchive
                ' 移動画面は一度だけ OK を押し、前面に戻れば閉じる（メッセージは閉じる）
                Dim BlnOK As Boolean = False
                Answering(Sub(Frm)
                              ' Any form other than the move dialog, such as a message, is closed.
                              If TypeOf Frm IsNot DInput3.Dialog_ReadDataMove Then
                                  Frm.Close()
                              ElseIf Frm.Enabled Then
                                  ' The move dialog is handled only while Enabled, that is, not
                                  ' blocked by a message on top. The first time, OK is posted
                                  ' through BeginInvoke so it runs after the handler returns;
                                  ' later calls close the dialog. BlnOK is declared inside the
                                  ' loop, so it starts as False on each pass.
                                  If BlnOK Then Frm.Close() Else BlnOK = True : Frm.BeginInvoke(Sub() Run(Frm, "OK_Button_Click", Nothing, EventArgs.Empty))
                              End If
                          End Sub, Sub() Run(F, "TSMI_MoveFile_Click", Nothing, EventArgs.Empty))
                ' After the move, the source file is gone from its temporary folder.
                Assert.False(IO.File.Exists(StrCsv))
            Next
        End Using
        ' The archive path is StrArchive, then a six-digit year-month folder, then an eight-digit
        ' day folder, then data.csv, all taken from Now. An ending of "2" shows that the second
        ' file replaced the first.
        Assert.EndsWith("2", IO.File.ReadAllText(IO.Path.Combine(StrArchive, Now.ToString("yyyyMM"), Now.ToString("yyyyMMdd"), "data.csv")))
        ' The archive lies inside the first folder, so deleting both folders removes it too.
        StrDirs.ForEach(Sub(S) IO.Directory.Delete(S, True))
    End Sub

    ''' <summary>始めに使う設定の印を付けた行を下へ移すと、印も一緒に移り、OK でその設定が始めの設定になる</summary>
    <Fact>
    Public Sub StartSettingMarkFollowsTheMovedEntry()
        Dim ClsList As New NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo
        ClsList.Cls_ItemList = {New NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo With {.Str_Name = "A"}, New NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo With {.Str_Name = "B"}}
        Using D As New DInput3.Dialog_SettingFileList With {.SettingFileList = ClsList}
            Answering(Sub(Frm)
                          Dim Lv = Member(Of ListView)(Frm, "LV_FM_01")
                          ' The start mark goes on entry A, at index 0, and the same row is
                          ' selected so that the down button moves it.
                          Lv.Items(0).Checked = True
                          Lv.Items(0).Selected = True
                          Run(Frm, "Btn_Down_1_Click", Nothing, EventArgs.Empty)
                          Run(Frm, "OK_Button_Click", Nothing, EventArgs.Empty)
                      End Sub, Sub() D.ShowDialog())
            Assert.Equal("A", D.SettingFileList.Cls_ItemList(1).Str_Name)
            ' A moved from index 0 to 1 and the start number followed it to 1.
            Assert.Equal(1, D.SettingFileList.IntCls_StartItemNo)
        End Using
    End Sub

    ''' <summary>読込データの構造で列を足す項目選択 (Dialog_SelectItem) を取り消しても、選んである列の項目はそのまま</summary>
    <Fact>
    Public Sub CancelledItemPickKeepsTheChosenColumns()
        Using F = NewForm1Kind0(), D As New DInput3.Dialog_SettingReadDataStyle
            Dim Kind = Member(Of NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)(F, "Cls_NowDenpyouKind")
            D.DenpyouDataItemInfo = Kind.Cls_DenpyouData_ItemInfo
            ' The private field is preset through reflection with items 0 and 5, as if two columns
            ' were already chosen.
            D.GetType().GetField("Cls_DenpyouData_SelectedItemInfo", BF).SetValue(D, New NSD_DenpyoDataInfo.ItemInfo() {Kind.Cls_DenpyouData_ItemInfo(0), Kind.Cls_DenpyouData_ItemInfo(5)})
            ' Closing the item dialog without choosing cancels the pick for column 0.
            Answering(Sub(Frm) If TypeOf Frm Is DInput3.Dialog_SelectItem Then Frm.Close(), Sub() Run(D, "Btn_AddCol_Click_Sub", 0))
            Dim Items = Member(Of NSD_DenpyoDataInfo.ItemInfo())(D, "Cls_DenpyouData_SelectedItemInfo")
            ' The null-conditional keeps a Nothing entry from throwing. Such an entry shows up as
            ' a mismatch in the comparison instead.
            Assert.Equal({"伝票作成 年月日", "排出事業者 事業者名"}, Items.Select(Function(x) x?.Name).ToArray())
        End Using
    End Sub

    ''' <summary>既存の CSV で設定：列の項目選択を DGV_1 の編集で行う（ユーザーが選択欄の一覧から選ぶのと同じ）</summary>
    Private Shared Sub PickColumnItem(ByVal D As DInput3.Dialog_SettingReadDataStyle, ByVal IntCol As Integer, ByVal IntItem As Integer)
        Dim Grid = Member(Of DataGridView)(D, "DGV_1")
        ' Makes the cell in row 0 of the column current so BeginEdit opens its editor.
        Grid.CurrentCell = Grid.Rows(0).Cells(IntCol)
        Grid.BeginEdit(False)
        ' The editor must be a ComboBox, or CType throws InvalidCastException. Setting the index
        ' picks the entry just as a user would.
        CType(Grid.EditingControl, ComboBox).SelectedIndex = IntItem
        ' EndEdit commits the choice to the cell, so the dialog's own handling of the edit runs.
        Grid.EndEdit()
    End Sub

    ''' <summary>読込データの構造を既存の CSV (列 a,b,c) で設定する画面で Act (画面, 項目一覧) を行って OK を押し、保存された列の項目名を返す</summary>
    Private Shared Function ExistingCsvColumnsAfterOK(ByVal Act As Action(Of DInput3.Dialog_SettingReadDataStyle, NSD_DenpyoDataInfo.ItemInfo())) As String()
        ' A temporary CSV with the three columns a, b and c and one data row. It is deleted after
        ' the dialog closes.
        Dim StrCsv = IO.Path.Combine(IO.Path.GetTempPath(), "dinput_" & Guid.NewGuid.ToString("N") & ".csv")
        IO.File.WriteAllText(StrCsv, "a,b,c" & vbCrLf & "1,2,3" & vbCrLf)
        Using F = NewForm1Kind0(), D As New DInput3.Dialog_SettingReadDataStyle
            Dim Kind = Member(Of NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)(F, "Cls_NowDenpyouKind")
            D.ReadDataInfo = CType(Kind.Cls_Read_FileInfo.Clone, NSD_Denpyo_ReadData_Info)
            D.ReadDataInitInfo = CType(Kind.Cls_Read_InitFileInfo.Clone, NSD_Denpyo_ReadData_Info)
            D.DenpyouDataItemInfo = Kind.Cls_DenpyouData_ItemInfo
            Answering(Sub(Frm)
                          ' Acts only on D and only once it is visible, so other forms and early
                          ' calls are ignored.
                          If Frm IsNot D OrElse Not Frm.Visible Then Exit Sub
                          Member(Of ComboBox)(D, "Cmb_StdFile").SelectedIndex = NSD_Denpyou_CSV_Info.NSD_D_CSV_FILE_STD_STYLE.Style_Existing_CsvFile
                          Member(Of TextBox)(D, "Txt_CsvFile").Text = StrCsv
                          ' Read_CSVFile loads the file's columns into the grid before Act edits
                          ' them.
                          Run(D, "Read_CSVFile")
                          Act(D, Kind.Cls_DenpyouData_ItemInfo)
                          Run(D, "OK_Button_Click", Nothing, EventArgs.Empty)
                      End Sub, Sub() D.ShowDialog())
            IO.File.Delete(StrCsv)
            ' Returns Nothing when no column items were saved.
            Return D.ReadDataInfo.Cls_Csv_Info.Cls_DenpyouData_SelectedItemInfo?.Select(Function(x) x.Name).ToArray()
        End Using
    End Function

    ''' <summary>既存の CSV で設定：列0 の項目を A から B に替えた後で列1 に A を選んでも、列0 の B は消えずに OK で保存される</summary>
    <Fact>
    Public Sub ReplacedColumnItemIsKeptWhenTheOldItemIsPickedInAnotherColumn()
        ' From the expected names, combo index 1 gives 伝票作成 年月日 and index 2 gives 伝票作成 時. Column 0
        ' ends with 時 even after 年月日 is picked again in column 1.
        Assert.Equal({"伝票作成 時", "伝票作成 年月日"}, ExistingCsvColumnsAfterOK(Sub(D, Items)
                                                                              PickColumnItem(D, 0, 1)
                                                                              PickColumnItem(D, 0, 2)
                                                                              PickColumnItem(D, 1, 1)
                                                                          End Sub))
    End Sub

    ''' <summary>既存の CSV で設定：選択欄の値が一覧の項目そのもの（.NET Framework のグリッドが選択で入れる値）でも、OK でその列の項目が保存される</summary>
    <Fact>
    Public Sub SelectorHoldingTheItemItselfIsSavedOnOK()
        ' The cell gets the ItemInfo object itself instead of its text. Column 0 is left alone and
        ' is saved as ダミー.
        Assert.Equal({"ダミー", "排出事業者 事業者名"}, ExistingCsvColumnsAfterOK(Sub(D, Items) Member(Of DataGridView)(D, "DGV_1").Rows(0).Cells(1).Value = Items(5)))
    End Sub

    ''' <summary>1行1データ以外の構造で読込設定の保存が途中で失敗した OK は、失敗を伝えて画面に残り、OK を返さない</summary>
    <Fact>
    Public Sub FailedSaveOfTheReadSettingIsNotReturnedAsOK()
        Using F = NewForm1Kind0(), D As New DInput3.Dialog_SettingReadDataStyle
            Dim Kind = Member(Of NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)(F, "Cls_NowDenpyouKind")
            D.ReadDataInfo = CType(Kind.Cls_Read_FileInfo.Clone, NSD_Denpyo_ReadData_Info)
            ' Any structure other than one line per record is enough to reach the failing save
            ' path.
            D.ReadDataInfo.Cls_Csv_Info.Int_DataStructure = NSD_Denpyou_CSV_Info.NSD_D_CSV_FILE_DATA_STRUCTURE_STYLE.STYLE_HeaderMeisaiEqualData
            D.ReadDataInitInfo = CType(Kind.Cls_Read_InitFileInfo.Clone, NSD_Denpyo_ReadData_Info)
            D.DenpyouDataItemInfo = Kind.Cls_DenpyouData_ItemInfo
            ' The Load handler is called directly because the dialog is never shown.
            Run(D, "Dialog_SettingReadDataStyle_Load", D, EventArgs.Empty)
            Dim LstMsg As New List(Of String)
            Answering(Sub(Frm)
                          ' Each message's text is recorded. Setting DialogResult then closes that
                          ' message form.
                          LstMsg.Add(Member(Of String)(Frm, "msgbox_text"))
                          Frm.DialogResult = DialogResult.OK
                      End Sub, Sub() Run(D, "OK_Button_Click", Nothing, EventArgs.Empty))
            ' The dialog itself must not have ended with OK.
            Assert.NotEqual(DialogResult.OK, D.DialogResult)
            Assert.Contains(LstMsg, Function(S) S.StartsWith("読込データ構造設定の保存に失敗しました。"))
        End Using
    End Sub

End Class

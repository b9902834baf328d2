''' <summary>管理台帳登録(KanriIn)の処理</summary>
<Collection("DataFolder")>
Public Class KanriTests

    ''' <summary>モーダル画面（メッセージ・伝票№設定）に「はい/OK」で答えながら Private メソッドを実行する</summary>
    Private Shared Function RunAnswering(ByVal Obj As Object, ByVal StrName As String) As Object
        ' ObjRtn is assigned inside the lambda passed to Answering, so the value returned by the
        ' named method outlives that lambda and can be handed back once every modal form it opened
        ' has been answered.
        Dim ObjRtn As Object = Nothing
        Answering(Sub(Frm)
                      ' The slip-number dialog is answered by clicking its OK button, so that
                      ' button's own handler runs, while every other form passed to the callback
                      ' (message boxes included) is answered by setting DialogResult to Yes.
                      If TypeOf Frm Is KanriIn.Dialog_DenpyouNo Then
                          Member(Of Button)(Frm, "OK_Button").PerformClick()
                      Else
                          Frm.DialogResult = DialogResult.Yes
                      End If
                  End Sub, Sub() ObjRtn = Run(Obj, StrName))
        Return ObjRtn
    End Function

    ''' <summary>一時フォルダを SFrm_Main の登録処理でデータ用フォルダとして登録する</summary>
    ''' <param name="StrIniFile">登録を書くプログラムの設定ファイル（省略時はフォルダの中）</param>
    Friend Shared Function RegisterNewFolder(Optional ByVal StrIniFile As String = Nothing) As String
        ' Each call builds a new folder name under the temp path from a GUID in "N" format (32 hex
        ' digits, no hyphens), so tests in the shared collection never see data left by an earlier
        ' test.
        Dim StrFolder As String = IO.Path.Combine(IO.Path.GetTempPath, "kanri_" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(StrFolder)
        ' The global program info is replaced with a fresh instance, discarding whatever an
        ' earlier test set, and Bln_BeforeWriteMsg is cleared before the folder is created.
        ClsPub_PgInfo = New ClsSystemMain.NSDPgInfo
        ClsPub_PgInfo.Cls_SystemInfo.Bln_BeforeWriteMsg = False
        ' 起動時(SetDefaultPgInfo)と同じく、桁数設定は TableNo 0～13 の14件
        ReDim ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(13)
        ReDim ClsPub_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo(13)
        ' Client data and printer info point to subfolders of the new folder, so whatever the
        ' program writes there stays inside it.
        ClsPub_PgInfo.Str_SystemClientDataFolder = IO.Path.Combine(StrFolder, "ClientData")
        ClsPub_PgInfo.Str_SystemPrinterInfoFolder = IO.Path.Combine(StrFolder, "PrinterInfo")
        ' With no ini path given, the program ini sits inside the temp folder as KanriTest.In2;
        ' the system ini name keeps only the file name with its extension changed, e.g.
        ' "KanriTest.In2" becomes "KanriTest.NSD" with no directory.
        StrPub_ProgramIniFileName = If(StrIniFile, IO.Path.Combine(StrFolder, "KanriTest.In2"))
        StrPub_SystemIniFileName = IO.Path.ChangeExtension(IO.Path.GetFileName(StrPub_ProgramIniFileName), ".NSD")
        ' The folder is typed into the main form's data-folder box and CreateDataFolder is run
        ' with every prompt answered; the assertion demands True, so a failed registration stops
        ' the calling test right here.
        Using Frm As New KanriIn.SFrm_Main
            Member(Of TextBox)(Frm, "Txt_DataFolder").Text = StrFolder
            Assert.True(CBool(RunAnswering(Frm, "CreateDataFolder")))
        End Using
        ' Callers use the returned path for file checks and as the base of sibling backup folders
        ' such as path & "_bk".
        Return StrFolder
    End Function

    ''' <summary>登録したデータ用フォルダは、保存された設定から他プログラムの確認(IsSetOkMainDataFolder)で見つかる</summary>
    <Fact>
    Public Sub RegisteredFolderIsFoundFromTheIni()
        Dim StrFolder As String = RegisterNewFolder()
        ' A separate NSDPgInfo is filled from the saved ini files named by the globals
        ' RegisterNewFolder set, so the assertions check what was persisted rather than the
        ' in-memory ClsPub_PgInfo.
        Dim ClsInfo As New ClsSystemMain.NSDPgInfo
        Call ReadProgramIni(StrPub_ProgramIniFileName, StrPub_SystemIniFileName, ClsInfo)
        Assert.Equal(StrFolder, ClsInfo.Str_SystemDataFolder)
        Assert.True(IsSetOkMainDataFolder(ClsInfo))
        Assert.True(IsDenpyouNoInfo(StrFolder))
        ' Registration must leave at least one V3_*.NSD file in the folder itself.
        Assert.NotEmpty(IO.Directory.GetFiles(StrFolder, "V3_*.NSD"))
    End Sub

    ''' <summary>データの初期化で、選んだ台帳の登録済みデータが消える</summary>
    <Fact>
    Public Sub DataInitEmptiesTheChosenLedger()
        RegisterNewFolder()
        ' The office record is written and later searched through the file number mapped from
        ' Tbl_PBInfo, so both steps address the same data file.
        Dim IntFileNo As NSDDataFile.NSD_FILE_NO = ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_PBInfo)
        Dim ObjOffice As Object = New NSDSystemTable.NSDTbl_PBInfo With {.Str_No = "00001", .Str_Name = "山田商事", .Int_UseKind = NSDDataFile.NSD_DATA_USE_KIND.USE_OK}
        ' The record is written before the dialog opens so that the initialisation has something
        ' to remove.
        Assert.True(ClsPub_DataFile.Write_DataFile(ObjOffice, 0, IntFileNo, 0L))
        Using Dlg As New KanriIn.Dialog_DataInit
            ' The dialog is never shown, so its Load handler is called directly to fill the combo
            ' boxes the test then picks from.
            Run(Dlg, "Dialog_DataInit_Load", Dlg, EventArgs.Empty)
            Member(Of RadioButton)(Dlg, "RB_Data").Checked = True
            Dim Cmb As ComboBox = Member(Of ComboBox)(Dlg, "Cmb_TableName")
            ' The table is chosen by matching FileNo rather than by position, so the order of
            ' tables in the list does not matter.
            Cmb.SelectedItem = Cmb.Items.Cast(Of NSDDataFile.NSD_DataFileInfoName).First(Function(N) N.FileNo = IntFileNo)
            RunAnswering(Dlg, "OK_Button_Click_Sub")
        End Using
        Dim ClsKeys() As NSDDataFile.NSD_DATA_SearchKeyInfo = Nothing
        ' The assertion relies on ClsKeys staying Nothing when no USE_OK record carries key
        ' "00001", i.e. the record written above is gone.
        ClsPub_DataFile.GetSearchOneData(ClsPub_DataFile(IntFileNo), 0, "00001", 1, {NSDDataFile.NSD_DATA_USE_KIND.USE_OK}, ClsKeys)
        Assert.Null(ClsKeys)
    End Sub

    ''' <summary>クライアント用データを初期化した後は、確認欄にチェックし直すまで次の初期化(OK)はできない</summary>
    <Fact>
    Public Sub ClientDataInitNeedsAFreshTickBeforeTheNextRun()
        RegisterNewFolder()
        Using Dlg As New KanriIn.Dialog_DataInit
            Run(Dlg, "Dialog_DataInit_Load", Dlg, EventArgs.Empty)
            Member(Of RadioButton)(Dlg, "RB_Client").Checked = True
            ' Index 0 in both combos picks the first contents and table entry, so both lists must
            ' have at least one item after Load.
            Member(Of ComboBox)(Dlg, "Cmb_ClientContents").SelectedIndex = 0
            Member(Of ComboBox)(Dlg, "Cmb_ClientTableInfo").SelectedIndex = 0
            Dim ChkInit As CheckBox = Member(Of CheckBox)(Dlg, "Chk_ClientInit")
            ChkInit.Checked = True
            RunAnswering(Dlg, "OK_Button_Click_Sub")
            Assert.False(ChkInit.Checked)
            Assert.False(Member(Of Button)(Dlg, "OK_Button").Enabled)
        End Using
    End Sub

    ''' <summary>桁数の設定は TableNo の位置に保存され、設定ファイルから読み戻せる</summary>
    <Fact>
    Public Sub DigitSettingIsSavedUnderTableNo()
        RegisterNewFolder()
        ' The expected rows are the tables whose data file has STYLE_MASTER, in UseTableName
        ' order; the loops below pair grid row IntRow with ClsMasters(IntRow).
        Dim ClsMasters = ClsPub_DataFile.UseTableName.Cast(Of NSDDataFile.NSD_DataFileInfoName) _
                            .Where(Function(N) ClsPub_DataFile(N.FileNo).DataTableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER).ToList
        Using Dlg As New KanriIn.Dialog_InputWrite
            Dim DGV As DataGridView = Member(Of DataGridView)(Dlg, "DGV_Code")
            ' SetControl(True) fills DGV_Code, whose row count must equal the number of master
            ' tables.
            Run(Dlg, "SetControl", True)
            Assert.Equal(ClsMasters.Count, DGV.Rows.Count)
            For IntRow As Integer = 0 To DGV.Rows.Count - 1
                ' Mod binds tighter than +, so column 2 gets 3 + (IntRow Mod 5): rows 0 to 4 get 3
                ' to 7, and row 5 starts again at 3.
                DGV.Rows(IntRow).Cells(2).Value = 3 + IntRow Mod 5
            Next
            RunAnswering(Dlg, "OK_Button_Click_Sub")
        End Using
        Dim ClsInfo As New ClsSystemMain.NSDPgInfo
        Call ReadProgramIni(StrPub_ProgramIniFileName, StrPub_SystemIniFileName, ClsInfo)
        For IntRow As Integer = 0 To ClsMasters.Count - 1
            ' The saved value is looked up by each table's TableNo, not by grid row, so a save
            ' indexed by row position fails whenever the two differ.
            Assert.Equal(3 + IntRow Mod 5, ClsInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(ClsMasters(IntRow).TableNo))
        Next
    End Sub

    ''' <summary>CSVの取り込みは件数分を書き込み、空の台帳では№を1から振る</summary>
    <Fact>
    Public Sub CsvImportIntoEmptyMasterNumbersFromOne()
        Dim StrFolder As String = RegisterNewFolder()
        Dim StrCsv As String = IO.Path.Combine(StrFolder, "in.csv")
        ' UTF-8 without a BOM, with a header row "名称" followed by two data rows.
        IO.File.WriteAllText(StrCsv, "名称" & vbCrLf & "テスト商事" & vbCrLf & "サンプル工業" & vbCrLf, New Text.UTF8Encoding(False))
        Dim ClsName As NSDDataFile.NSD_DataFileInfoName
        Using Dlg As New KanriIn.Dialog_ReadOtherSystemData
            Run(Dlg, "Dialog_ReadOtherSystemData_Load", Dlg, EventArgs.Empty)
            Dim Cmb As ComboBox = Member(Of ComboBox)(Dlg, "Cmb_TableName")
            Cmb.SelectedIndex = 0
            ClsName = DirectCast(Cmb.SelectedItem, NSDDataFile.NSD_DataFileInfoName)
            Member(Of TextBox)(Dlg, "Txt_File").Text = StrCsv
            ' After Read_CSVFile, IntCls_SelectedIndex and Cls_ItemCell hold the mapping from
            ' table items to CSV columns that the loop below edits.
            Run(Dlg, "Read_CSVFile")
            Dim IntIndex() As Integer = Member(Of Integer())(Dlg, "IntCls_SelectedIndex")
            Dim ClsCell As DataGridViewComboBoxCell = Member(Of DataGridViewComboBoxCell)(Dlg, "Cls_ItemCell")
            ' The loop starts at 1 because index 0 is the blank choice; IntIndex(K) = 0 maps the
            ' "名称" item to CSV column 0 by changing the dialog's array in place.
            For K As Integer = 1 To ClsCell.Items.Count - 1
                If DirectCast(ClsCell.Items(K), NSD_DenpyoDataInfo.ItemInfo).Name = "名称" Then IntIndex(K) = 0
            Next
            RunAnswering(Dlg, "OK_Button_Click_Sub")
        End Using
        Dim ClsFile As NSDDataFile.NSD_DataFileInfo = ClsPub_DataFile(ClsName.FileNo)
        Dim ClsLast As NSDDataFile.NSD_DATA_SearchKeyInfo = Nothing
        Assert.True(ClsPub_DataFile.GetLastSearchKeyData(ClsFile.SearchInfo(0), NSDDataFile.NSD_DATA_USE_KIND.USE_OK, 0, ClsFile, ClsLast))
        ' The last USE_OK record on key 0 must be numbered 2 once leading zeros are stripped: two
        ' rows imported into an empty table are numbered 1 and 2, so e.g. "00002" becomes "2"
        ' whatever the digit count.
        Assert.Equal("2", CStr(ClsLast.Obj_DispData(0)).TrimStart("0"c))
    End Sub

    ''' <summary>列の項目指定を空に戻すと、その列はもう取り込まれない</summary>
    <Fact>
    Public Sub CsvColumnSetBackToBlankIsNotImported()
        Dim StrFolder As String = RegisterNewFolder()
        Dim StrCsv As String = IO.Path.Combine(StrFolder, "in.csv")
        IO.File.WriteAllText(StrCsv, "名称" & vbCrLf & "テスト商事" & vbCrLf, New Text.UTF8Encoding(False))
        Dim ClsName As NSDDataFile.NSD_DataFileInfoName
        Using Dlg As New KanriIn.Dialog_ReadOtherSystemData
            ' The dialog is shown here because the test relies on the live grid entering edit mode
            ' when CurrentCell is set, so that EditingControl is the item combo box.
            Dlg.Show()
            Dim Cmb As ComboBox = Member(Of ComboBox)(Dlg, "Cmb_TableName")
            Cmb.SelectedIndex = 0
            ClsName = DirectCast(Cmb.SelectedItem, NSDDataFile.NSD_DataFileInfoName)
            Member(Of TextBox)(Dlg, "Txt_File").Text = StrCsv
            Run(Dlg, "Read_CSVFile")
            Dim ClsCell As DataGridViewComboBoxCell = Member(Of DataGridViewComboBoxCell)(Dlg, "Cls_ItemCell")
            ' Gives the position of "名称" in the item list, searching from 1 so that the blank
            ' entry at 0 is never matched.
            Dim IntName As Integer = Enumerable.Range(1, ClsCell.Items.Count - 1).First(Function(K) DirectCast(ClsCell.Items(K), NSD_DenpyoDataInfo.ItemInfo).Name = "名称")
            ' 1列目に「名称」を選び、続けて空の項目に戻す
            Dim DGV As DataGridView = Member(Of DataGridView)(Dlg, "DGV_Data")
            DGV.CurrentCell = DGV.Rows(0).Cells(0)
            Dim CmbItem As ComboBox = DirectCast(DGV.EditingControl, ComboBox)
            CmbItem.SelectedIndex = IntName
            ' Going back to index 0 after a real item must undo the first choice; if that mapping
            ' survived, the column would still be imported.
            CmbItem.SelectedIndex = 0
            DGV.EndEdit()
            RunAnswering(Dlg, "OK_Button_Click_Sub")
        End Using
        Dim ClsFile As NSDDataFile.NSD_DataFileInfo = ClsPub_DataFile(ClsName.FileNo)
        Dim ClsLast As NSDDataFile.NSD_DATA_SearchKeyInfo = Nothing
        ' GetLastSearchKeyData returning False means no USE_OK record reached the table at all.
        Assert.False(ClsPub_DataFile.GetLastSearchKeyData(ClsFile.SearchInfo(0), NSDDataFile.NSD_DATA_USE_KIND.USE_OK, 0, ClsFile, ClsLast))
    End Sub

    ''' <summary>バックアップは gz で作られ、復元で消したファイルが元に戻る</summary>
    <Fact>
    Public Sub BackupThenRestoreBringsBackADeletedFile()
        Dim StrFolder As String = RegisterNewFolder()
        ' The backup folder is a sibling of the data folder, so the backup is not written inside
        ' the data being backed up.
        Dim StrBackup As String = StrFolder & "_bk"
        Dim StrFile As String = IO.Path.Combine(StrFolder, "V3_DenpyouNoInfo.NSD")
        Dim BinOrg() As Byte = IO.File.ReadAllBytes(StrFile)
        ' Pass 0 uses Cmb_Kind index 0 to back up; pass 1 deletes the file first and then restores
        ' with index 1 from the same folder.
        For Each IntKind As Integer In {0, 1}
            If IntKind = 1 Then IO.File.Delete(StrFile)
            Using Dlg As New KanriIn.Dialog_Backup
                Run(Dlg, "Dialog_Backup_Load", Dlg, EventArgs.Empty)
                Member(Of ComboBox)(Dlg, "Cmb_Kind").SelectedIndex = IntKind
                Member(Of ComboBox)(Dlg, "Cmb_Contents").SelectedIndex = 0
                Member(Of TextBox)(Dlg, "Txt_Folder").Text = StrBackup
                RunAnswering(Dlg, "OK_Button_Click_Sub")
            End Using
            ' Only after the backup pass are compressed copies expected under BK-DataFolder.
            If IntKind = 0 Then Assert.NotEmpty(IO.Directory.GetFiles(IO.Path.Combine(StrBackup, "BK-DataFolder"), "*.gz"))
        Next
        ' A byte-for-byte match shows the restore recreated the file deleted in pass 1.
        Assert.Equal(BinOrg, IO.File.ReadAllBytes(StrFile))
    End Sub

    ''' <summary>参照フォルダのルート(マイコンピュータ)の指定は設定ファイルに保存される</summary>
    <Fact>
    Public Sub RootFolderChoiceIsSaved()
        RegisterNewFolder()
        Using Frm As New KanriIn.SFrm_Main
            ' Only the check box is changed before the form is disposed; the test relies on that
            ' alone writing the setting to the ini read below.
            Member(Of CheckBox)(Frm, "Chk_RootFolder_MyComputer").Checked = True
        End Using
        Dim ClsInfo As New ClsSystemMain.NSDPgInfo
        Call ReadProgramIni(StrPub_ProgramIniFileName, StrPub_SystemIniFileName, ClsInfo)
        Assert.True(ClsInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Bln_RootFolder_MyComputer)
    End Sub

    ''' <summary>伝票移動順の登録で、その伝票の移動情報ファイルが書かれる</summary>
    <Fact>
    Public Sub MoveOrderIsWrittenForTheSlip()
        Dim StrFolder As String = RegisterNewFolder()
        Using Dlg As New KanriIn.Dialog_DenpyouMove
            Run(Dlg, "Dialog_DenpyouMove_Load", Dlg, EventArgs.Empty)
            Member(Of ComboBox)(Dlg, "Cmb_DenpyouName").SelectedIndex = 0
            ' A freshly registered folder has no MoveInfo_1 file before OK is pressed.
            Assert.Empty(IO.Directory.GetFiles(StrFolder, "*_MoveInfo_1.NSD"))
            RunAnswering(Dlg, "OK_Button_Click_Sub")
        End Using
        Assert.NotEmpty(IO.Directory.GetFiles(StrFolder, "*_MoveInfo_1.NSD"))
    End Sub

    ''' <summary>空の移動情報ファイル(何も設定していない伝票)があっても、その伝票と後の伝票の移動順は既定で作られる</summary>
    <Fact>
    Public Sub EmptyMoveFileLeavesLaterSlipsTheirDefaultOrder()
        Dim StrFolder As String = RegisterNewFolder()
        Using ClsWrite As New NSDSystemTableWrite
            ClsWrite.Init_InputInfo(Nothing, -1, -1)
            ' The first initialisation must leave exactly one _MoveInfo_2.NSD file, since Single
            ' throws on zero or several matches.
            ClsWrite.Init_DenpyouMoveInfo(Nothing, -1, False)
            Dim StrStyle2 As String = IO.Directory.GetFiles(StrFolder, "*_MoveInfo_2.NSD").Single
            ' The _MoveInfo_1 path is built from the _MoveInfo_2 path so it shares the same
            ' prefix, and the file is written empty.
            IO.File.WriteAllText(StrStyle2.Replace("_MoveInfo_2.NSD", "_MoveInfo_1.NSD"), "")
            ' Re-initialising with the empty file present must still produce list entries for slip
            ' 1 and for a later slip 3.
            ClsWrite.Init_DenpyouMoveInfo(Nothing, -1, False)
            Assert.NotNull(ClsWrite.DenpyouMoveInfo(1).List(0))
            Assert.NotNull(ClsWrite.DenpyouMoveInfo(3).List(0))
        End Using
    End Sub

    ''' <summary>行を動かして登録すると、各行の移動数(次の停止行までの行数)はその行の項目に書かれる</summary>
    <Fact>
    Public Sub MovedRowKeepsItsOwnMoveCount()
        Dim StrFolder As String = RegisterNewFolder()
        Using Dlg As New KanriIn.Dialog_DenpyouMove
            Dlg.Show()
            Member(Of ComboBox)(Dlg, "Cmb_DenpyouName").SelectedIndex = 0
            Member(Of CheckBox)(Dlg, "Chk_Change").Checked = True
            Dim LV As ListView = Member(Of ListView)(Dlg, "LV_List1")
            ' 停止行を一行目と四行目だけにし、一行目を一つ下へ動かす
            For IntRow As Integer = 0 To LV.Items.Count - 1
                LV.Items(IntRow).Checked = (IntRow = 0 OrElse IntRow = 3)
            Next
            LV.Items(0).Selected = True
            Member(Of Button)(Dlg, "Btn_Down").PerformClick()
            RunAnswering(Dlg, "OK_Button_Click_Sub")
        End Using
        Dim ClsList As NSDControlMove.NSD_CM_MoveInfo_List = Nothing
        Dim ClsWrite As New NSDSystemTableWrite
        Assert.True(ClsWrite.Read_DenpyouMoveInfo(IO.Directory.GetFiles(StrFolder, "*_MoveInfo_1.NSD")(0), ClsList))
        ' 画面の並び(移動順)で下から数えた、次の停止行までの行数
        Dim ClsRows = ClsList.List.OrderBy(Function(M) M.IntCls_MoveStateNo).ToArray
        ' IntCount counts rows scanned upward since the last stop row; e.g. with five rows and
        ' stops at positions 1 and 3, position 4 makes it 2, position 3 expects 2 and resets,
        ' position 2 makes 2, position 1 expects 2, and position 0 expects 1.
        Dim IntCount As Integer = 1
        For IntRow As Integer = ClsRows.Length - 1 To 0 Step -1
            ' Rows with BlnCls_Move are the stop rows; every other row must store 1.
            If ClsRows(IntRow).BlnCls_Move Then
                Assert.Equal(IntCount, ClsRows(IntRow).IntCls_AfterMoveCount)
                IntCount = 1
            Else
                Assert.Equal(1, ClsRows(IntRow).IntCls_AfterMoveCount)
                IntCount += 1
            End If
        Next
    End Sub

    ''' <summary>入力コントロール設定の選択欄で選んだ項目は、その名前(可/不可 など)でセルに入る</summary>
    <Fact>
    Public Sub ItemImeChoiceEntersTheCellByName()
        RegisterNewFolder()
        Using Dlg As New KanriIn.Dialog_ItemIme
            Dlg.Show()
            Member(Of ComboBox)(Dlg, "Cmb_TableName").SelectedIndex = 0
            Member(Of CheckBox)(Dlg, "Chk_Change").Checked = True
            Dim DGV As DataGridView = Member(Of DataGridView)(Dlg, "DGV_InputInfo")
            ' Picking index 1 in the editing combo of row 1, column 3 must store the choice's
            ' display text "不可" in the cell, not an index.
            DGV.CurrentCell = DGV.Rows(1).Cells(3)
            DirectCast(DGV.EditingControl, ComboBox).SelectedIndex = 1
            DGV.EndEdit()
            Assert.Equal("不可", DGV.CurrentCell.Value)
        End Using
    End Sub

    ''' <summary>データ用フォルダにある小さな .gz ファイルも、バックアップから復元すると同じ名前と中身で戻る</summary>
    <Fact>
    Public Sub RestoreBringsBackASmallGzFileUnderItsName()
        Dim StrFolder As String = RegisterNewFolder()
        Dim StrFile As String = IO.Path.Combine(StrFolder, "Memo.txt.gz")
        ' The Using statement disposes StmGz before StmFile, so the gzip footer is written before
        ' the file closes.
        Using StmFile As New IO.FileStream(StrFile, IO.FileMode.Create), StmGz As New IO.Compression.GZipStream(StmFile, IO.Compression.CompressionMode.Compress)
            ' A three-byte payload keeps the .gz file small.
            StmGz.Write({65, 66, 67}, 0, 3)
        End Using
        Dim BinOrg() As Byte = IO.File.ReadAllBytes(StrFile)
        ' 管理ファイルはプログラムと同じく開いたままなので書き戻せないが、空にもならない
        Dim StrMng As String = IO.Path.Combine(StrFolder, "V3_KANRI.NSD")
        ' The management file's bytes are kept to show that the restore leaves it unchanged.
        Dim BinMng() As Byte = IO.File.ReadAllBytes(StrMng)
        For Each IntKind As Integer In {0, 1}
            If IntKind = 1 Then IO.File.Delete(StrFile)
            ' Both passes use the same backup folder, so the restore reads what the backup wrote.
            RunBackup(IntKind, StrFolder & "_bk")
        Next
        Assert.Equal(BinOrg, IO.File.ReadAllBytes(StrFile))
        Assert.Equal(BinMng, IO.File.ReadAllBytes(StrMng))
    End Sub

    ''' <summary>バックアップ(0)または復元(1)のデータを、StrFolder を指定して実行し、ダイアログの結果を返す</summary>
    Private Shared Function RunBackup(ByVal IntKind As Integer, ByVal StrFolder As String) As DialogResult
        Using Dlg As New KanriIn.Dialog_Backup
            Run(Dlg, "Dialog_Backup_Load", Dlg, EventArgs.Empty)
            Member(Of ComboBox)(Dlg, "Cmb_Kind").SelectedIndex = IntKind
            Member(Of ComboBox)(Dlg, "Cmb_Contents").SelectedIndex = 0
            Member(Of TextBox)(Dlg, "Txt_Folder").Text = StrFolder
            RunAnswering(Dlg, "OK_Button_Click_Sub")
            ' DialogResult is read before the Using block disposes the dialog; callers compare it
            ' with OK.
            Return Dlg.DialogResult
        End Using
    End Function

    ''' <summary>他のプログラムが開いたままのファイルを読めなかったバックアップは、成功で終わらない</summary>
    <Fact>
    Public Sub BackupOfAFileHeldOpenIsNotReportedDone()
        Dim StrFolder As String = RegisterNewFolder()
        ' First throws if no file exceeds 1024 bytes, so this test needs registration to create at
        ' least one such file.
        Dim StrFile As String = IO.Directory.GetFiles(StrFolder).First(Function(S) New IO.FileInfo(S).Length > 1024)
        ' FileShare.None refuses every other open of the file while this stream is held, so the
        ' backup cannot read it.
        Using StmOpen As New IO.FileStream(StrFile, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None)
            Assert.NotEqual(DialogResult.OK, RunBackup(0, StrFolder & "_bk"))
        End Using
    End Sub

    ''' <summary>他のプログラムが開いたままのファイルに書き戻せなかった復元は、成功で終わらない</summary>
    <Fact>
    Public Sub RestoreOntoAFileHeldOpenIsNotReportedDone()
        Dim StrFolder As String = RegisterNewFolder()
        Dim StrFile As String = IO.Directory.GetFiles(StrFolder).First(Function(S) New IO.FileInfo(S).Length > 1024)
        ' The backup must succeed while nothing is locked, so the restore's failure below comes
        ' from the lock alone.
        Assert.Equal(DialogResult.OK, RunBackup(0, StrFolder & "_bk"))
        Using StmOpen As New IO.FileStream(StrFile, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None)
            ' The restore reads the same backup folder but cannot write the locked file.
            Assert.NotEqual(DialogResult.OK, RunBackup(1, StrFolder & "_bk"))
        End Using
    End Sub

    ''' <summary>フォルダを開いた後に別の登録済みフォルダを登録すると、そのフォルダのデータのバージョンで確認される(新しければ断る)</summary>
    <Fact>
    Public Sub SwitchingFolderChecksTheNewFolderVersion()
        Dim StrNewer As String = RegisterNewFolder()
        Dim ClsRecode As New NSDDataFile.NSD_DATA_ManagementRecodeInfo
        ' Raising Int64_Version_Major by one in the management record makes the data in StrNewer
        ' newer than this program's.
        ClsPub_DataFile.ReadWrite_ManagementRecode(NSDDataFile.NSD_FILE_READ_WRITE.FILE_READ, ClsRecode)
        ClsRecode.Int64_Version_Major += 1
        ClsPub_DataFile.ReadWrite_ManagementRecode(NSDDataFile.NSD_FILE_READ_WRITE.FILE_WRITE, ClsRecode)
        ' Registering a second folder makes it the open one, so StrNewer becomes a different,
        ' already registered folder.
        Dim StrOpen As String = RegisterNewFolder()
        Using Frm As New KanriIn.SFrm_Main
            Member(Of TextBox)(Frm, "Txt_DataFolder").Text = StrNewer
            ' Switching back to StrNewer must be refused, so CreateDataFolder returns False.
            Assert.False(CBool(RunAnswering(Frm, "CreateDataFolder")))
        End Using
        ' The open folder must still be StrOpen; a trailing separator is trimmed so the comparison
        ' does not depend on how FullName ends.
        Assert.Equal(StrOpen, ClsPub_DataFile.ServerFolder.FullName.TrimEnd(IO.Path.DirectorySeparatorChar))
    End Sub

End Class

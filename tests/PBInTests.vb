''' <summary>事業所台帳登録(ManifestPBIn の SFrm_PBMain)と№変更(TblWrite の Dialog_ChangeNo)のジョブ</summary>
<Collection("DataFolder")>
Public Class PBInTests
    Inherits DataFolderTest

    ''' <summary>
    ''' Created in the constructor and disposed in Dispose; xUnit makes a new class instance for
    ''' each test, so each test gets its own form.
    ''' </summary>
    Private ReadOnly Frm As Manifest_PBIn.SFrm_PBMain
    ''' <summary>
    ''' Message texts are appended in the order they appear; tests check the last entry or any
    ''' entry.
    ''' </summary>
    Private ReadOnly LstMsg As New List(Of String)
    ''' <summary>
    ''' Every message box gets this answer; tests set it to No to take the other branch, as in
    ''' NewClearsTheScreenOrKeepsTheLoadedData.
    ''' </summary>
    Private Answer As DialogResult = DialogResult.Yes
    ''' <summary>
    ''' One-shot handler for the next modal form that is not a message box; Answering clears it
    ''' before calling it.
    ''' </summary>
    Private OnDialog As Action(Of Form) = Nothing

    ''' <summary>新しいデータフォルダを登録し、事業所台帳登録を他の登録画面からの呼出し(CallDenpyouIn)で開く</summary>
    Public Sub New()
        ' 起動時(SetDefaultPgInfo)の既定: 台帳の№は5桁、ヘルプの検索キーは先頭
        ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo = Enumerable.Repeat(5, 14).ToArray
        ClsPub_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo = Enumerable.Repeat(True, 14).ToArray
        ' New Integer(13) {} holds 14 zeros, so key 0 is the help search key for every table.
        ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Help_SearchKeyNo = New Integer(13) {}
        ' Cleared before the form is created so the form does not start from a table-write object
        ' left by an earlier test.
        ClsPub_SystemTableWrite = Nothing
        Frm = New Manifest_PBIn.SFrm_PBMain
        ' CallDenpyouIn is set by name through reflection before the form is shown.
        Frm.GetType.GetProperty("CallDenpyouIn").SetValue(Frm, True)
        ' Show runs inside Answering so that any message raised while the form loads is answered
        ' and recorded.
        Answering(Sub() Frm.Show())
    End Sub

    Public Overrides Sub Dispose()
        Frm.Dispose()
        ClsPub_SystemTableWrite = Nothing
        MyBase.Dispose()
    End Sub

    ''' <summary>メッセージには Answer で、その他のモーダル画面には OnDialog で答えながら実行する</summary>
    Private Sub Answering(ByVal Act As Action)
        TestSupport.Answering(Sub(Dlg)
                                  ' Message boxes are recognised by the type name
                                  ' "MessageBoxForm"; their text comes from the field msgbox_text
                                  ' with trailing full-width spaces trimmed, so tests compare
                                  ' against the bare message.
                                  If Dlg.GetType.Name = "MessageBoxForm" Then
                                      LstMsg.Add(Member(Of String)(Dlg, "msgbox_text").TrimEnd("　"c))
                                      Dlg.DialogResult = Answer
                                  ElseIf OnDialog IsNot Nothing Then
                                      ' Because OnDialog is cleared before the handler runs, a
                                      ' dialog opened by the handler's own clicks is left
                                      ' unanswered unless the handler sets OnDialog again.
                                      Dim ActDlg As Action(Of Form) = OnDialog
                                      OnDialog = Nothing
                                      ActDlg(Dlg)
                                  End If
                              End Sub, Act, 100)
    End Sub

    Private Function Box(ByVal StrName As String) As TextBox
        Return Member(Of TextBox)(Frm, StrName)
    End Function

    ''' <summary>画面の入力で事業所を登録する(番号の自動設定のあと)</summary>
    Private Sub WriteOffice(ByVal StrNo As String, ByVal StrName As String)
        ' An empty StrNo makes WriteData ask for a number through Dialog_InputCode, which OnDialog
        ' must then answer.
        Box("Txt_No").Text = StrNo
        Box("Txt_Name").Text = StrName
        Answering(Sub() Run(Frm, "WriteData"))
    End Sub

    Private Function ReadOffice(ByVal StrNo As String) As NSDSystemTable.NSDTbl_PBInfo
        Dim ClsKeys() As NSDDataFile.NSD_DATA_SearchKeyInfo = Nothing
        Dim IntFileNo As NSDDataFile.NSD_FILE_NO = ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_PBInfo)
        ' Both USE_OK and USE_STOP are searched, so stopped offices are still found; Nothing means
        ' no record carries StrNo on key 0.
        If ClsPub_DataFile.GetSearchOneData(ClsPub_DataFile(IntFileNo), 0, StrNo, 1, {NSDDataFile.NSD_DATA_USE_KIND.USE_OK, NSDDataFile.NSD_DATA_USE_KIND.USE_STOP}, ClsKeys) = False OrElse ClsKeys Is Nothing Then Return Nothing
        Dim ObjRead As Object = Nothing
        ' The first hit's record number is used to read the full record.
        Assert.True(ClsPub_DataFile.Read_DataFile(ObjRead, 0, IntFileNo, ClsKeys(0).Int64_RecodeNo))
        Return CType(ObjRead, NSDSystemTable.NSDTbl_PBInfo)
    End Function

    ''' <summary>開いた画面に次の№が入り、入力した事業所が登録される</summary>
    <Fact>
    Public Sub OfficeIsAddedUnderTheNextNumber()
        Assert.Equal("事業所台帳登録", Frm.Text)
        ' With Txt_No cleared, SetNewNoInputText proposes the next number: an empty table with 5
        ' digits gives "00001".
        Box("Txt_No").Text = Nothing
        Run(Frm, "SetNewNoInputText")
        Assert.Equal("00001", Box("Txt_No").Text)
        WriteOffice("00001", "山田商事")
        Assert.Contains("登録しました。", LstMsg)
        Assert.Equal("山田商事", ReadOffice("00001").Str_Name)
        ' After the write the next number is proposed: 1 + 1 padded to 5 digits gives "00002".
        Assert.Equal("00002", Box("Txt_No").Text)
    End Sub

    ''' <summary>№が空なら Dialog_InputCode で№を尋ね、入力された№で登録する</summary>
    <Fact>
    Public Sub EmptyNumberIsAskedThroughInputCode()
        OnDialog = Sub(Dlg)
                       Assert.IsType(Of Manifest_PBIn.Dialog_InputCode)(Dlg)
                       Member(Of TextBox)(Dlg, "Txt_CodeNo").Text = "00777"
                       Member(Of Button)(Dlg, "OK_Button").PerformClick()
                   End Sub
        WriteOffice("", "佐藤工業")
        Assert.Equal("佐藤工業", ReadOffice("00777").Str_Name)
    End Sub

    ''' <summary>読み込んだ事業所を書き直し(停止中にもでき)、他で変更された後の書き直しは断られる</summary>
    <Fact>
    Public Sub LoadedOfficeIsRewrittenUnlessChangedElsewhere()
        WriteOffice("00100", "山田商事")
        ' 既存の№を入れると読み込まれる
        Box("Txt_No").Text = "00100"
        Run(Frm, "SetNewNoInputText")
        Assert.Equal("山田商事", Box("Txt_Name").Text)
        Box("Txt_Name").Text = "山田商事(株)"
        Member(Of ComboBox)(Frm, "Cmb_UseKind").SelectedIndex = 1
        Answering(Sub() Run(Frm, "WriteData"))
        Assert.Equal("山田商事(株)", ReadOffice("00100").Str_Name)
        Assert.Equal(NSDDataFile.NSD_DATA_USE_KIND.USE_STOP, CType(ReadOffice("00100").Int_UseKind, NSDDataFile.NSD_DATA_USE_KIND))

        ' 読み込んだ後に他のクライアントが書き直すと、画面からの書き直しは断られる
        Box("Txt_No").Text = "00100"
        Run(Frm, "SetNewNoInputText")
        Dim ObjOther As Object = Nothing
        ' IntCls64_ReadDataID holds the record number of the office the form loaded.
        Dim LngNo As Long = Member(Of Long)(Frm, "IntCls64_ReadDataID")
        Dim IntChange As Integer = 0
        ' Reading and writing the record outside the form counts as a change by another client, so
        ' the form's loaded copy is now outdated.
        Assert.True(ClsPub_DataFile.Read_DataFile(ObjOther, IntChange, ClsPub_Table.IntPub_TableFileNo(2), LngNo))
        Assert.True(ClsPub_DataFile.Write_DataFile(ObjOther, IntChange, ClsPub_Table.IntPub_TableFileNo(2), LngNo))
        Box("Txt_Name").Text = "古い内容"
        Answering(Sub() Run(Frm, "WriteData"))
        Assert.StartsWith("既に他のクライアントでデータが変更されています。", LstMsg.Last)
        ' The refused write leaves the stored name as it was.
        Assert.Equal("山田商事(株)", ReadOffice("00100").Str_Name)
    End Sub

    ''' <summary>先頭/最後ボタンで登録済みの事業所を表示する</summary>
    <Fact>
    Public Sub FirstAndLastButtonsShowRecords()
        WriteOffice("00001", "一番")
        WriteOffice("00002", "二番")
        Member(Of Button)(Frm, "Btn_LastData").PerformClick()
        Assert.Equal("二番", Box("Txt_Name").Text)
        Member(Of Button)(Frm, "Btn_FirstData").PerformClick()
        Assert.Equal("一番", Box("Txt_Name").Text)
    End Sub

    ''' <summary>新規で、読込データを使わなければ全項目を、使えば№だけを空にして次の№を入れる</summary>
    <Fact>
    Public Sub NewClearsTheScreenOrKeepsTheLoadedData()
        WriteOffice("00001", "一番")
        Member(Of Button)(Frm, "Btn_FirstData").PerformClick()
        ' With No, ClearData(True) empties every field and proposes the next free number.
        Answer = DialogResult.No
        Answering(Sub() Run(Frm, "ClearData", True))
        Assert.Equal("", Box("Txt_Name").Text)
        Assert.Equal("00002", Box("Txt_No").Text)
        Member(Of Button)(Frm, "Btn_FirstData").PerformClick()
        Answer = DialogResult.Yes
        ' With Yes, the loaded data is kept and only the number is replaced by the next free one.
        Answering(Sub() Run(Frm, "ClearData", True))
        Assert.Equal("一番", Box("Txt_Name").Text)
        Assert.Equal("00002", Box("Txt_No").Text)
    End Sub

    ''' <summary>検索欄で Enter を押すと、入力した№以降が表示一覧になり、無ければそう伝える</summary>
    <Fact>
    Public Sub SearchByKeyListsTheHits()
        WriteOffice("00001", "一番")
        WriteOffice("00002", "二番")
        WriteOffice("00003", "三番")
        ' The search box is the TextBox of the first NSDTextBox in Cls_SearchTextBox.
        Dim TxtSearch As TextBox = Member(Of NSDTextBox())(Frm, "Cls_SearchTextBox")(0).SetTextBox
        TxtSearch.Text = "00002"
        Answering(Sub() Run(Frm, "Txt_SearchTextBox_KeyDown", TxtSearch, New KeyEventArgs(Keys.Return)))
        Assert.Equal("二番", Box("Txt_Name").Text)
        ' Searching from "00002" lists 00002 and 00003, hence a length of 2, and shows the first
        ' hit.
        Assert.Equal(2, Member(Of Array)(Frm, "Cls_SearchKeyList").Length)
        ' No record is numbered 00009 or higher, so a not-found message is expected.
        TxtSearch.Text = "00009"
        Answering(Sub() Run(Frm, "Txt_SearchTextBox_KeyDown", TxtSearch, New KeyEventArgs(Keys.Return)))
        Assert.Contains("検索データが見つかりません。", LstMsg)
    End Sub

    ''' <summary>一覧(SFrm_HelpList)で選んだ事業所が表示される</summary>
    <Fact>
    Public Sub OfficePickedFromTheListIsShown()
        WriteOffice("00001", "一番")
        WriteOffice("00002", "二番")
        OnDialog = Sub(Dlg)
                       Member(Of Button)(Dlg, "Btn_SearchData").PerformClick()
                       ' After the search the list holds both offices, so index 1 is "二番".
                       Member(Of ListView)(Dlg, "LV_Data").Items(1).Selected = True
                       Member(Of Button)(Dlg, "OK_Button").PerformClick()
                   End Sub
        Answering(Sub() Member(Of Button)(Frm, "Btn_HelpList").PerformClick())
        Assert.Equal("二番", Box("Txt_Name").Text)
    End Sub

    ''' <summary>一覧(SFrm_HelpList)の検索は、文字の項目（事業所№）に入れた値から始まる</summary>
    <Fact>
    Public Sub HelpListSearchStartsAtTheTypedText()
        WriteOffice("00001", "一番")
        WriteOffice("00002", "二番")
        Dim LstNames As New List(Of String)
        OnDialog = Sub(Dlg)
                       ' The value typed into the list dialog's first text box makes the search
                       ' start at "00002", so with two offices only one row remains.
                       Member(Of NSD_DenpyoDataInfo.NSD_OneTableCtrlInfo)(Dlg, "Cls_CtrlInfo").Cls_TextBox(0).SetTextBox.Text = "00002"
                       Member(Of Button)(Dlg, "Btn_SearchData").PerformClick()
                       For Each Itm As ListViewItem In Member(Of ListView)(Dlg, "LV_Data").Items
                           ' Each row's subitems are joined with commas so the name can be found
                           ' anywhere in the row.
                           LstNames.Add(String.Join(",", Itm.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(I) I.Text)))
                       Next
                       Member(Of Button)(Dlg, "Cancel_Button").PerformClick()
                   End Sub
        Answering(Sub() Member(Of Button)(Frm, "Btn_HelpList").PerformClick())
        Assert.Single(LstNames)
        Assert.Contains("二番", LstNames(0))
    End Sub

    ''' <summary>フリガナボタンは画面が結び付けた名称と名前の二つの欄からフリガナ欄を作る（カタカナなので代用の変換は何もしない）</summary>
    <Fact>
    Public Sub KanaButtonBuildsTheReading()
        Box("Txt_Name").Text = "ヤマダ商事"
        Box("Txt_PersonalName").Text = "タロウ"
        Member(Of Button)(Frm, "Btn_KanaName").PerformClick()
        ' The reading joins the two fields with a half-width space; the input is already katakana,
        ' so it is copied unchanged.
        Assert.Equal("ヤマダ商事 タロウ", Box("Txt_KanaName").Text)
    End Sub

    ''' <summary>SFrm_WriteMain で業種を登録し、リンク "1Or2" は1番目が空なら2番目の項目で業種欄を埋める</summary>
    <Fact>
    Public Sub GyousyuIsRegisteredAndItsSecondLinkFieldFillsTheBox()
        Dim IntGyousyu As Integer = NSDSystemTable.TableNo.Tbl_Gyousyu
        ' StartTableNo opens the write form directly on the industry table.
        Using FrmW As New Manifest_PBIn.SFrm_WriteMain With {.CallDenpyouIn = True, .StartTableNo = IntGyousyu}
            FrmW.Show()
            Dim TxtFields() As TextBox = Member(Of TextBox())(FrmW, "Txt_Field")
            ' Field 0 takes the industry number and field 2 its name.
            TxtFields(0).Text = "05"
            TxtFields(2).Text = "製造業"
            Answering(Sub() Member(Of Button)(FrmW, "Btn_Write").PerformClick())
            Assert.Equal("登録しました。", LstMsg.Last)
            ' A second write with the same number "05" must be refused with a message starting
            ' "同一の".
            TxtFields(0).Text = "05"
            Answering(Sub() Member(Of Button)(FrmW, "Btn_Write").PerformClick())
            Assert.StartsWith("同一の", LstMsg.Last)
        End Using

        Dim ClsKeys() As NSDDataFile.NSD_DATA_SearchKeyInfo = Nothing
        Assert.True(ClsPub_DataFile.GetSearchOneData(ClsPub_DataFile(ClsPub_Table.IntPub_TableFileNo(IntGyousyu)), 0, "05", 1, {NSDDataFile.NSD_DATA_USE_KIND.USE_OK}, ClsKeys))
        Dim IntIndex As Integer = NSDSystemTableWrite.NSD_PBInfo_TextIndex.Txt_Gyousyu
        ' The "1Or2" link spec is set on the industry item of table 2, row 0, before
        ' SetData_AnyCtrl fills Txt_Gyousyu from the industry record written above.
        ClsPub_SystemTableWrite(2, 0).Items(IntIndex).Str_LinkFieldNo = "1Or2"
        Run(Frm, "SetData_AnyCtrl", ClsKeys(0).Int64_RecodeNo, IntGyousyu, 0, IntIndex)
        Assert.Equal("製造業", Box("Txt_Gyousyu").Text)
    End Sub

    ''' <summary>Dialog_ChangeNo は空・同じ№・使用済みの№・他での変更を断り、新しい№なら書き換える</summary>
    <Fact>
    Public Sub ChangeNoAnswersEachCase()
        WriteOffice("00001", "一番")
        WriteOffice("00002", "二番")
        Dim IntFileNo As NSDDataFile.NSD_FILE_NO = ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_PBInfo)
        Dim ClsKeys() As NSDDataFile.NSD_DATA_SearchKeyInfo = Nothing
        ClsPub_DataFile.GetSearchOneData(ClsPub_DataFile(IntFileNo), 0, "00001", 1, {NSDDataFile.NSD_DATA_USE_KIND.USE_OK}, ClsKeys)
        Using Dlg As New TblWrite.Dialog_ChangeNo With {.TitleName = "事業所№の変更", .RecodeNo = ClsKeys(0).Int64_RecodeNo, .TableNo = 2, .FileInfo = ClsPub_DataFile.GetFileInfo(2)}
            Dlg.Show()
            Dim TxtNew As TextBox = Member(Of TextBox)(Dlg, "Txt_NewNo")
            ' Press types a number, clicks OK while answering messages, and returns the latest
            ' message, or Nothing if none has been recorded.
            Dim Press As Func(Of String, String) = Function(StrNo)
                                                       TxtNew.Text = StrNo
                                                       Answering(Sub() Member(Of Button)(Dlg, "OK_Button").PerformClick())
                                                       Return LstMsg.LastOrDefault
                                                   End Function
            ' A single space counts as no number entered.
            Assert.Equal("新しい№が入力されていません。", Press(" "))
            Assert.Equal("現在の№と新しい№が同じです。", Press("00001"))
            Assert.StartsWith("同一№が存在します。", Press("00002"))

            ' 他のクライアントが書き直した後
            Dim ObjRead As Object = Nothing
            Dim IntChange As Integer = 0
            ClsPub_DataFile.Read_DataFile(ObjRead, IntChange, IntFileNo, ClsKeys(0).Int64_RecodeNo)
            ' Reading and writing record 00001 outside the dialog makes the dialog's copy
            ' outdated, so the otherwise valid "00003" is refused.
            ClsPub_DataFile.Write_DataFile(ObjRead, IntChange, IntFileNo, ClsKeys(0).Int64_RecodeNo)
            Assert.StartsWith("既に他のクライアントでデータが変更されています。", Press("00003"))
        End Using
        ' None of the refused attempts changed record 00001.
        Assert.Equal("一番", ReadOffice("00001").Str_Name)
    End Sub

    ''' <summary>メニューの№変更で表示中の事業所の№を変え、画面に読み直す</summary>
    <Fact>
    Public Sub MenuChangesTheShownOfficeNumber()
        WriteOffice("00001", "一番")
        Member(Of Button)(Frm, "Btn_FirstData").PerformClick()
        OnDialog = Sub(Dlg)
                       Member(Of TextBox)(Dlg, "Txt_NewNo").Text = "00009"
                       Member(Of Button)(Dlg, "OK_Button").PerformClick()
                   End Sub
        ' The menu item opens the number-change dialog for the shown office, and OnDialog enters
        ' 00009 there.
        Answering(Sub() Member(Of ToolStripMenuItem)(Frm, "TSMI_ChangeNo").PerformClick())
        Assert.Equal("00009", Box("Txt_No").Text)
        Assert.Equal("一番", ReadOffice("00009").Str_Name)
        ' The old number no longer finds any record.
        Assert.Null(ReadOffice("00001"))
    End Sub

    ''' <summary>メモボタンの Dialog_Memo で編集したメモが OK でメモ欄に入る(キャンセルでは変わらない)</summary>
    <Fact>
    Public Sub MemoIsEditedInDialogMemo()
        Box("Txt_Memo").Text = "前のメモ"
        OnDialog = Sub(Dlg)
                       Member(Of TextBox)(Dlg, "Txt_Memo").Text &= vbCrLf & "追記"
                       Member(Of Button)(Dlg, "OK_Button").PerformClick()
                   End Sub
        Answering(Sub() Member(Of Button)(Frm, "Btn_Memo").PerformClick())
        Assert.Equal("前のメモ" & vbCrLf & "追記", Box("Txt_Memo").Text)
        ' Cancel must leave the memo exactly as the OK run left it.
        OnDialog = Sub(Dlg) Member(Of Button)(Dlg, "Cancel_Button").PerformClick()
        Answering(Sub() Member(Of Button)(Frm, "Btn_Memo").PerformClick())
        Assert.Equal("前のメモ" & vbCrLf & "追記", Box("Txt_Memo").Text)
    End Sub

    ''' <summary>業種の登録画面(SFrm_WriteMain)を開き直しても、見えている入力枠で二つ目の業種が登録され、重複は項目名で伝える</summary>
    <Fact>
    Public Sub SecondGyousyuIsRegisteredWhenTheWriteFormIsShownAgain()
        Dim TxtSeen() As TextBox = Nothing
        For Each StrNo As String In {"05", "06", "06"}
            ' 入力枠に入れて登録を押す(登録後のメッセージに答えられるよう画面の処理として)
            OnDialog = Sub(Dlg) Dlg.BeginInvoke(Sub()
                                                    ' TxtSeen is captured only on the first opening;
                                                    ' later openings type into those same boxes, so a
                                                    ' reopened form must still use them for the write to
                                                    ' succeed.
                                                    If TxtSeen Is Nothing Then TxtSeen = Member(Of TextBox())(Dlg, "Txt_Field")
                                                    TxtSeen(0).Text = StrNo
                                                    TxtSeen(2).Text = "業種" & StrNo
                                                    Member(Of Button)(Dlg, "Btn_Write").PerformClick()
                                                    ' The form is closed only if still open after the
                                                    ' write, letting Answering return before the next
                                                    ' pass.
                                                    If Dlg.Visible Then Dlg.Close()
                                                End Sub)
            Answering(Sub() Member(Of Button)(Frm, "Btn_Gyousyu_Write").PerformClick())
        Next
        ' Messages must come exactly in this order: two successful registrations, then the
        ' duplicate on the second "06".
        Assert.Equal({"登録しました。", "登録しました。", "同一の業種№が存在します。"}, LstMsg)
    End Sub

    ''' <summary>8桁の№(単精度では丸まる値)の次の№は、その№に1を足した番号になる</summary>
    <Fact>
    Public Sub NextNumberAfterAnEightDigitNumberIsOneMore()
        ' The PBInfo number is widened to 8 digits so that an 8-digit number is accepted.
        ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(NSDSystemTable.TableNo.Tbl_PBInfo) = 8
        ' 16777217 is 2^24 + 1, the first integer a Single cannot hold; as a Single it rounds to
        ' 16777216, so a next number computed that way would be 16777217 instead of 16777218.
        WriteOffice("16777217", "八桁")
        Box("Txt_No").Text = Nothing
        Run(Frm, "SetNewNoInputText")
        Assert.Equal("16777218", Box("Txt_No").Text)
    End Sub

End Class

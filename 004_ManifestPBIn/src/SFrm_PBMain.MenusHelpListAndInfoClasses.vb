' Collects the main form's menu and button handlers: display font, colour and size settings,
' reassigning a record's destination ID, help menu items, the memo editor and the write-button
' state. It also holds per-table forms and lookup lists in two arrays indexed by table number.
' SetOtherFormInfo and SetHelpList create their array with True and dispose it with False, so the
' True call has to come first. Each lookup list reports back through HelpListResultEvent, which
' passes the chosen record to SetData_AnyCtrl; that method reads the record and copies linked
' field values into every text box in the caller's input group. The nested classes at the end only
' hold settings and have no behaviour of their own.
Imports System.IO

Partial Public Class SFrm_PBMain
    Inherits System.Windows.Forms.Form


#Region "表示設定"
    ''' <summary>
    ''' コントロールの表示フォントの変更
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ChangeDispFontSize()

        Dim SngWK_Size As Single
        Dim IntIdx As Integer

        ' Any exception ends the method without a message, and text boxes already changed keep
        ' their new font.
        Try

            ' The size is computed once and applied to every text box in both arrays, so all
            ' inputs end up with the same point size.
            SngWK_Size = GetTextFontSize(-1, -1)

            For IntIdx = 0 To Cls_CtrlInfo.Cls_TextBox.Length - 1

                With Cls_CtrlInfo.Cls_TextBox(IntIdx)
                    ' The new font reuses the box's current font family, so only the size changes;
                    ' InputTextSize comes from the client display settings, not from the computed
                    ' font size.
                    .SetInputFont = New Font(.SetTextBox.Font.FontFamily, SngWK_Size)
                    .InputTextSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize
                End With

            Next

            ' Search text boxes get the same font and input size as the main text boxes.
            For IntIdx = 0 To Cls_SearchTextBox.Length - 1

                With Cls_SearchTextBox(IntIdx)
                    .SetInputFont = New Font(.SetTextBox.Font.FontFamily, SngWK_Size)
                    .InputTextSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize
                End With

            Next

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' 背景色の変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TSMI_DispColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_DispColor.Click

        Try

            ' The Using block disposes the colour dialog once ShowDialog returns, and passing Me
            ' keeps the dialog modal over this form; nothing is read back from it here.
            Using DialogColor As New Dialog_Color

                DialogColor.ShowDialog(Me)

            End Using

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' 表示サイズの変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TSMI_Size_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_Size_Normal.Click, TSMI_Size_Middle.Click, TSMI_Size_Large.Click

        ' One handler serves all three size menu items, and the new size is the clicked item's
        ' Tag, so every such item's Tag must convert with CInt.
        Try

            ' On No nothing changes. On Yes the ini file is first read into ClsPub_PgInfo, then
            ' only the display size is replaced, so the file is rewritten with the values just
            ' loaded plus the new size.
            If NSDMsgBox("画面サイズを変更する場合は、プログラムの再起動が必要になります。" & vbCrLf & _
                         "画面サイズを変更します。よろしいですか？", _
                           MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = DialogResult.Yes Then

                'プログラムＩＮＩファイルの読み込み
                ReadProgramIni(StrPub_ProgramIniFileName, StrPub_SystemIniFileName, ClsPub_PgInfo)

                '表示サイズの設定
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize = _
                                    CInt(CType(sender, ToolStripMenuItem).Tag)

                'プログラムＩＮＩファイルの書き込み
                WriteProgramIni(ClsPub_PgInfo, StrPub_ProgramIniFileName, StrPub_SystemIniFileName, True)

                ' The new size is already saved before this question, so answering No keeps it for
                ' the next start without restarting now.
                If NSDMsgBox("プログラムを再起動します。" & vbCrLf & _
                             "よろしいですか？", _
                               MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = DialogResult.Yes Then

                    ' The flag is set before Close so it is already True while the form closes.
                    BlnCls_Restart = True

                    Me.Close()

                    ' Restart is called after this form has been asked to close, and it starts a
                    ' new instance that reads the saved size.
                    Application.Restart()

                End If

            End If

        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "移動先データＩＤの再設定"
    ''' <summary>
    ''' 移動先データＩＤの再設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TSMI_ChangeNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_ChangeNo.Click

        Dim IntWk_Index As Integer
        Dim StrWk_String As String
        Dim ReadDataBuff As Object

        Try

            Using ChangeNoDialog As New Dialog_ChangeNo

                With ChangeNoDialog
                    ' The dialog title is the menu text cut at the first "(&", or at the first "("
                    ' if there is none. For example "Change ID(&C)" becomes "Change ID"; text with
                    ' no parenthesis is used whole.
                    StrWk_String = TSMI_ChangeNo.Text
                    '括弧以降の削除
                    IntWk_Index = StrWk_String.IndexOf("(&")
                    If IntWk_Index = -1 Then
                        IntWk_Index = StrWk_String.IndexOf("(")
                    End If
                    If IntWk_Index <> -1 Then
                        StrWk_String = StrWk_String.Substring(0, IntWk_Index)
                    End If

                    .TitleName = StrWk_String
                    ' The dialog is given the record currently shown, its table number and file
                    ' info so it can act on that record.
                    .RecodeNo = IntCls64_ReadDataID
                    .TableNo = IntCls_MainTableNo
                    .FileInfo = Cls_FileInfo

                    ' After OK the same record ID is read again so the form shows what the dialog
                    ' stored; Cancel, or a failed read, leaves the controls as they were.
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                        ' The buffer is reset to Nothing before each read; Read_DataFile fills it.
                        ReadDataBuff = Nothing
                        If ClsPub_DataFile.Read_DataFile(ReadDataBuff, _
                                                         Int32Cls_ChangeCount, Cls_FileInfo.FileNo, IntCls64_ReadDataID, Nothing) Then

                            ' The reread record is pushed into the controls first, and then the
                            ' edit-kind label is refreshed to match.
                            SetCtrlToDataBuffer(0, ReadDataBuff)
                            SetLbl_EditKind()

                        End If

                    End If

                End With

            End Using

        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "ヘルプメニュー"
    ''' <summary>
    ''' ヘルプメニュー（コンテンツ）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TSMI_HELP_Contents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_HELP_Contents.Click

        Dim StrWk_String As String

        Try

            ' The help page path is the application folder, passed through CheckAndSetLastMark
            ' with "\", followed by HELP\HELP.HTM.
            StrWk_String = CheckAndSetLastMark(GetAppPath(), "\") & "HELP\HELP.HTM"

            ' If the help file is missing nothing happens and no message is shown.
            If File.Exists(StrWk_String) Then OpenFileOrAddress(StrWk_String)

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' ヘルプメニュー（ホームページ）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TSMI_HELP_HP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_HELP_HP.Click

        Try

            ' Opens the address held in StrPub_NSD_WebAddress through the same helper that opens
            ' the local help file.
            OpenFileOrAddress(StrPub_NSD_WebAddress)

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' バージョン情報
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TSMI_HELP_Version_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_HELP_Version.Click

        Try

            ' The about dialog is shown modally and disposed when the Using block ends.
            Using AboutDialog As New SFrm_About

                AboutDialog.ShowDialog()

            End Using

        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "メモボタンクリック"
    ''' <summary>
    ''' メモボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Btn_Memo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Memo.Click

        Try

            Using MemoDialog As New Dialog_Memo

                With MemoDialog
                    ' The dialog edits a copy of the memo text box's text, and the box only
                    ' changes when the dialog returns OK.
                    .MemoText = Cls_CtrlInfo.Cls_TextBox(IntCls_TextIndex_Memo).SetTextBox.Text

                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                        ' After writing the text back, the box is put through the same lost-focus
                        ' processing that typed input gets.
                        Cls_CtrlInfo.Cls_TextBox(IntCls_TextIndex_Memo).SetTextBox.Text = .MemoText
                        '入力で変わった時と同じく登録ボタンを使用可能にする
                        Call TextBox_LostFocus_Sub(Cls_CtrlInfo.Cls_TextBox(IntCls_TextIndex_Memo))

                    End If

                End With

            End Using

        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "書き込みボタンの使用禁止／許可"
    ''' <summary>
    ''' 書き込みボタンの使用禁止／許可
    ''' </summary>
    ''' <param name="BlnVal_Enabled"></param>
    ''' <remarks></remarks>
    Private Sub SetEnabled_WriteButton(ByVal BlnVal_Enabled As Boolean)

        Try

            ' The button and the menu item are always set together, so callers should use this
            ' method rather than changing only one of them.
            Btn_Write.Enabled = BlnVal_Enabled
            TSMI_Write.Enabled = BlnVal_Enabled

        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "その他フォーム作成"
    ''' <summary>
    ''' その他フォーム作成
    ''' </summary>
    ''' <param name="BlnVal_Set">作成／破棄</param>
    ''' <remarks></remarks>
    Private Sub SetOtherFormInfo(ByVal BlnVal_Set As Boolean)

        Dim IntWk_Idx As Integer

        Try

            ' False disposes the held forms and True allocates them; calling with True twice
            ' replaces the array without disposing the earlier forms.
            If BlnVal_Set = False Then
                '破棄
                '保持しているフォームを破棄する

                If Cls_OtherForm IsNot Nothing Then

                    For IntWk_Idx = 0 To Cls_OtherForm.Length - 1

                        ' Empty slots are skipped, because table numbers that get no form leave
                        ' their slot Nothing.
                        If Cls_OtherForm(IntWk_Idx) Is Nothing Then Continue For

                        If Cls_OtherForm(IntWk_Idx).Cls_Form IsNot Nothing Then

                            ' Each form is disposed before its reference is cleared, so nothing is
                            ' left holding the disposed instance.
                            Cls_OtherForm(IntWk_Idx).Cls_Form.Dispose()
                            Cls_OtherForm(IntWk_Idx).Cls_Form = Nothing

                        End If

                        Cls_OtherForm(IntWk_Idx) = Nothing

                    Next

                    ' Clearing the array makes a second call with False do nothing, and a later
                    ' call with True allocates a fresh array.
                    Cls_OtherForm = Nothing

                End If

            ElseIf BlnVal_Set = True Then
                '作成
                'サーバー管理台帳、クライアント管理台帳以外の場合、
                'すぐに使用する場合が多いので、最初にフォームを作成し、保持する。

                ReDim Cls_OtherForm(13)

                ' ReDim(13) gives slots 0 to 13, and the loop runs from Tbl_ServerKanri's value up
                ' to 13, so any slot below that value stays Nothing.
                For IntWk_Idx = NSDSystemTable.TableNo.Tbl_ServerKanri To 13

                    Select Case CType(IntWk_Idx, NSDSystemTable.TableNo)

                        ' The server and client tables are skipped, and their slots stay Nothing.
                        Case NSDSystemTable.TableNo.Tbl_ServerKanri, _
                             NSDSystemTable.TableNo.Tbl_ClientKanri
                            'サーバー管理台帳、クライアント管理台帳の場合は作成しない
                            Continue For

                        ' This case has no body, so the slip table also gets no form here, unlike
                        ' in SetHelpList.
                        Case NSDSystemTable.TableNo.Tbl_Denpyou
                            '伝票の場合は作成しない

                        Case Else
                            '上記以外

                            Cls_OtherForm(IntWk_Idx) = New NSD_PG_CtrlInfo.NSD_PG_OtherFormInfo

                            With Cls_OtherForm(IntWk_Idx)

                                ' The slot records its own table number alongside the form it
                                ' holds.
                                .Int_Form_TableNo = IntWk_Idx

                                Select Case CType(IntWk_Idx, NSDSystemTable.TableNo)
                                    ' The PB info table gets another SFrm_PBMain instance, and
                                    ' every other table gets an SFrm_WriteMain.
                                    Case NSDSystemTable.TableNo.Tbl_PBInfo
                                        'ＰＢ管理台帳の場合
                                        .Cls_Form = New SFrm_PBMain
                                    Case Else
                                        '上記以外の場合
                                        .Cls_Form = New SFrm_WriteMain

                                End Select

                            End With

                    End Select

                Next

            End If

        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "ヘルプリスト作成"
    ''' <summary>
    ''' ヘルプリスト作成
    ''' </summary>
    ''' <param name="BlnVal_Set">作成／破棄</param>
    ''' <remarks></remarks>
    Private Sub SetHelpList(ByVal BlnVal_Set As Boolean)

        Dim IntWk_Idx As Integer

        Try

            If BlnVal_Set = False Then
                '破棄
                '保持しているヘルプリストを破棄する

                If Cls_HelpList IsNot Nothing Then

                    ' The handler is removed before Dispose so a disposed list no longer refers to
                    ' this form's HelpListResultEvent.
                    For IntWk_Idx = 0 To Cls_HelpList.Length - 1

                        If Cls_HelpList(IntWk_Idx) IsNot Nothing Then

                            RemoveHandler Cls_HelpList(IntWk_Idx).Event_HelpListResult, AddressOf HelpListResultEvent

                            Cls_HelpList(IntWk_Idx).Dispose()
                            Cls_HelpList(IntWk_Idx) = Nothing

                        End If

                    Next

                    ' As with the other-form array, clearing it makes a repeated call with False
                    ' do nothing.
                    Cls_HelpList = Nothing

                End If

            ElseIf BlnVal_Set = True Then
                '作成
                'サーバー管理台帳、クライアント管理台帳以外の場合、
                'すぐに使用する場合が多いので、最初にフォームを作成し、保持する。

                ReDim Cls_HelpList(13)

                ' Same index range as SetOtherFormInfo, but only the server and client tables are
                ' skipped here, so the slip table does get a lookup list.
                For IntWk_Idx = NSDSystemTable.TableNo.Tbl_ServerKanri To 13

                    Select Case CType(IntWk_Idx, NSDSystemTable.TableNo)

                        Case NSDSystemTable.TableNo.Tbl_ServerKanri, _
                             NSDSystemTable.TableNo.Tbl_ClientKanri
                            'サーバー管理台帳、クライアント管理台帳の場合は作成しない
                            Continue For

                        Case Else
                            '上記以外

                            Cls_HelpList(IntWk_Idx) = New SFrm_HelpList

                            With Cls_HelpList(IntWk_Idx)

                                ' The title is the table name with 台帳 removed and 一覧 appended, so
                                ' a name ending in 台帳 becomes the same name ending in 一覧.
                                .Title = ClsPub_DataFile.UseTableName(IntWk_Idx).ToString.Replace("台帳", "") & "一覧"
                                ' The file info is looked up by the table's name, the same way
                                ' SetData_AnyCtrl later finds the file it reads from.
                                .FileInfo = ClsPub_DataFile.GetFileInfo(ClsPub_DataFile.UseTableName(IntWk_Idx).Name)
                                ' Every list starts on search info 0, allows a single selection
                                ' only, and uses this form's font rate.
                                .SearchInfoNo = 0
                                .MultiSelect = False
                                .UseKind = False
                                .FontSizeRate = SngCls_FontRate

                                ' All lists share one handler, and the sender argument tells it
                                ' which list answered.
                                AddHandler .Event_HelpListResult, AddressOf HelpListResultEvent

                            End With

                    End Select

                Next

            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' ヘルプリストの操作結果イベント
    ''' </summary>
    ''' <param name="sender">ヘルプリストオブジェクト</param>
    ''' <param name="e">操作結果</param>
    ''' <remarks></remarks>
    Private Sub HelpListResultEvent(ByVal sender As Object, ByVal e As SFrm_HelpList.NSD_HELPLIST_RESULT_STYLE)

        Dim TableNo As NSDSystemTable.TableNo
        Dim StyleNo As Integer
        Dim Int64_DataRecodeNo As Long
        Dim IndexNo As Integer

        Try

            ' Only Style_OK changes any data; Style_Cancel has no body.
            Select Case e
                Case SFrm_HelpList.NSD_HELPLIST_RESULT_STYLE.Style_OK

                    ' These defaults are replaced right away from the list and its caller.
                    TableNo = NSDSystemTable.TableNo.Tbl_ServerKanri
                    StyleNo = 0
                    Int64_DataRecodeNo = 0
                    IndexNo = 0

                    With CType(sender, SFrm_HelpList)
                        ' With single selection the first search key holds the chosen record. The
                        ' caller text box supplies the input index and style number, so Caller
                        ' must be an NSDTextBox set before the list is shown.
                        TableNo = CType(.TableNo, NSDSystemTable.TableNo)
                        Int64_DataRecodeNo = .SearchKeyList(0).Int64_RecodeNo
                        IndexNo = CType(.Caller, NSDTextBox).IndexNo
                        StyleNo = CType(.Caller, NSDTextBox).StyleNo
                        ' A style number of -1 is treated as style 0.
                        If StyleNo = -1 Then StyleNo = 0
                    End With

                    'コントロールへのデータの設定
                    SetData_AnyCtrl(Int64_DataRecodeNo, _
                                    TableNo, StyleNo, _
                                    IndexNo)

                Case SFrm_HelpList.NSD_HELPLIST_RESULT_STYLE.Style_Cancel

            End Select

            ' Caller is cleared after both OK and Cancel, so the next opening of this list must
            ' set it again; an exception earlier in the method skips this line.
            CType(sender, SFrm_HelpList).Caller = Nothing

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' コントロールへのデータの設定
    ''' </summary>
    ''' <param name="IntVal_Int64_DataRecodeNo">キーとなるデータＮＯ</param>
    ''' <param name="IntVal_TableNo">テーブルＮＯ</param>
    ''' <param name="IntVal_StyleNo">スタイルＮＯ</param>
    ''' <param name="IntVal_IndexNo">キーのテキストＩＮＤＥＸ</param>
    ''' <remarks></remarks>
    Private Sub SetData_AnyCtrl(ByVal IntVal_Int64_DataRecodeNo As Long, _
                                ByVal IntVal_TableNo As Integer, _
                                ByVal IntVal_StyleNo As Integer, _
                                ByVal IntVal_IndexNo As Integer)

        Dim FileWk_Info As NSDDataFile.NSD_DataFileInfo
        Dim WkSearchObject As Object
        Dim TableCtrlIndex As NSDSystemTableWrite.NSDTableItemIndexInfo
        Dim TargetTableInfo As NSDSystemTableWrite.NSDTableItemInputInfo

        Dim IntWk_Idx As Integer
        Dim strWk_String() As String
        Dim strWk_ValList As String
        Dim IntWk_Idx2 As Integer, strWk_String2() As String
        Dim IntWk_Idx3 As Integer
        Dim strWk_TargetFieldName As String
        Dim strWk_InputVal As String
        Dim strWk_OutputVal As String
        Dim blnWk_OutputOk As Boolean
        Dim IntWk_Idx4 As Integer
        Dim strWk_Char As String

        Try

            WkSearchObject = Nothing
            ' The record is read from the file of the table that the chosen record belongs to,
            ' while the controls are looked up in the main table's layout for the given style.
            FileWk_Info = ClsPub_DataFile.GetFileInfo(ClsPub_DataFile.UseTableName(IntVal_TableNo).Name)
            ' If the read fails nothing changes. Otherwise every item sharing the input group
            ' number of the item at IntVal_IndexNo is filled, and an index whose group number is
            ' -1 fills nothing.
            If ClsPub_DataFile.Read_DataFile(WkSearchObject, Int32Cls_ChangeCount, FileWk_Info.FileNo, IntVal_Int64_DataRecodeNo, Nothing) Then
                'コントロールのコントロールタグの取得
                TargetTableInfo = ClsPub_SystemTableWrite(IntCls_MainTableNo, IntVal_StyleNo)
                'コントロールのコントロールインデックスの取得
                TableCtrlIndex = ClsPub_SystemTableWrite.TableCtrlIndex(IntCls_MainTableNo, IntVal_StyleNo)

                '入力インデックスに該当する入力グループの情報の取得
                If TargetTableInfo.Items(IntVal_IndexNo).Int_GroupNo <> -1 Then

                    'コントロールのコントロールタグの取得
                    For IntWk_Idx = 0 To TargetTableInfo.Items.Length - 1

                        '入力インデックスの入力グループ番号と同一の場合
                        If TargetTableInfo.Items(IntVal_IndexNo).Int_GroupNo = TargetTableInfo.Items(IntWk_Idx).Int_GroupNo Then

                            ' Items in the group with no link definition are left untouched.
                            If NSDIsNullOrEmpty(TargetTableInfo.Items(IntWk_Idx).Str_LinkFieldNo) Then Continue For
                            'フィールド名称にて検索
                            'デリミタを”Ｏ”→”+”に変更し、複数台帳を対象には対応しない
                            strWk_String = TargetTableInfo.Items(IntWk_Idx).Str_LinkFieldNo.Split(New String() {"Or"}, StringSplitOptions.None)

                            ' The value list is reset for each item so values never carry over
                            ' from the previous item.
                            strWk_ValList = Nothing

                            ' The link definition is a list of alternatives separated by "Or". Each
                            ' alternative is a "+"-joined list of field numbers whose values are
                            ' concatenated. The first alternative that gives a non-empty result
                            ' wins. Example: "3+4Or7" gives field3 & field4, or field 7 when both
                            ' of those are empty.
                            For IntWk_Idx2 = 0 To strWk_String.Length - 1

                                'フィールド名により、収録データの取得。
                                strWk_String2 = strWk_String(IntWk_Idx2).Split("+"c)

                                For IntWk_Idx3 = 0 To strWk_String2.Length - 1

                                    ' Empty parts, as from "3++4" or a trailing "+", and parts
                                    ' that are not numeric are skipped without error.
                                    If NSDIsNullOrEmpty(strWk_String2(IntWk_Idx3)) = False Then

                                        If IsNumeric(strWk_String2(IntWk_Idx3)) Then

                                            ' The numeric part is a field number in the item's
                                            ' link table, and it is turned into that table's field
                                            ' name.
                                            strWk_TargetFieldName = ClsPub_SystemTableWrite.GetTableFieldName(CType(TargetTableInfo.Items(IntWk_Idx).Int_LinkTableNo, NSDSystemTable.TableNo), CInt(strWk_String2(IntWk_Idx3)), -1)

                                            ' The value is read by reflection from the public
                                            ' field with that name on the record object and
                                            ' appended as text. If no field has that name,
                                            ' GetField returns Nothing, the call throws, and the
                                            ' outer Catch stops the method, so later items in the
                                            ' group stay unfilled.
                                            strWk_ValList = strWk_ValList & WkSearchObject.GetType().GetField(strWk_TargetFieldName).GetValue(WkSearchObject)
                                        End If

                                    End If

                                Next

                                If NSDIsNullOrEmpty(strWk_ValList) = False Then Exit For

                            Next

                            'フィールドの入力モード
                            Select Case TargetTableInfo.Items(IntWk_Idx).Int_LinkSelectStyle

                                ' This style has no body, so the linked value replaces the box
                                ' text as it is.
                                Case NSDSystemTableWrite.NSD_FIELDINFO_LINK_SELECT_STYLE.STYLE_CHANGE

                                ' For this style the box keeps only the digits, ".", "," and "-"
                                ' of its current text, and these go in front of the linked value.
                                Case NSDSystemTableWrite.NSD_FIELDINFO_LINK_SELECT_STYLE.STYLE_ADD_Unit
                                    'フィールドに"U"のステータスが付いている場合

                                    strWk_InputVal = Cls_CtrlInfo.Cls_TextBox(TableCtrlIndex.Items(IntWk_Idx)).SetTextBox.Text
                                    ' An empty box skips the filtering, and the linked value is
                                    ' used alone.
                                    If String.IsNullOrEmpty(strWk_InputVal) = False Then

                                        strWk_OutputVal = Nothing

                                        For IntWk_Idx4 = 0 To strWk_InputVal.Length - 1

                                            blnWk_OutputOk = False
                                            ' The text is scanned one character at a time, and
                                            ' each character is kept or dropped on its own.
                                            strWk_Char = strWk_InputVal.Substring(IntWk_Idx4, 1)

                                            If IsNumeric(strWk_Char) Then
                                                blnWk_OutputOk = True
                                            Else
                                                Select Case strWk_InputVal.Substring(IntWk_Idx4, 1)
                                                    Case ".", ","
                                                        blnWk_OutputOk = True

                                                    Case "-"
                                                        blnWk_OutputOk = True

                                                End Select
                                            End If

                                            If blnWk_OutputOk Then
                                                strWk_OutputVal = strWk_OutputVal & strWk_Char
                                            End If

                                        Next

                                        ' Example: box text "約12.5cm" and linked value "mm" give
                                        ' "12.5mm", since only "12.5" survives the filter.
                                        strWk_ValList = strWk_OutputVal & strWk_ValList

                                    End If

                                ' For this style the whole current box text goes in front of the
                                ' linked value, so "A" and "B" give "AB".
                                Case NSDSystemTableWrite.NSD_FIELDINFO_LINK_SELECT_STYLE.STYLE_ADD_LAST
                                    'フィールドに"A"のステータスが付いている場合

                                    strWk_ValList = Cls_CtrlInfo.Cls_TextBox(TableCtrlIndex.Items(IntWk_Idx)).SetTextBox.Text & strWk_ValList

                            End Select

                            'コントロールへの表示値を設定する。
                            Cls_CtrlInfo.Cls_TextBox(TableCtrlIndex.Items(IntWk_Idx)).SetTextBox.Text = strWk_ValList

                            'ＩＤ収録用のテキストボックスであれば、
                            '"ID:"に収録データの入力モードに該当している場合
                            If TargetTableInfo.Items(IntWk_Idx).Int_Specially_InputStyle = NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue Then

                                ' An ID box shows the linked text but also stores the chosen
                                ' record number in its Tag.
                                Cls_CtrlInfo.Cls_TextBox(TableCtrlIndex.Items(IntWk_Idx)).SetTextBox.Tag = IntVal_Int64_DataRecodeNo

                            End If

                        End If

                    Next

                End If

            End If

        Catch ex As Exception

        End Try

    End Sub
#End Region


#Region "PBMaintenance2用クラス"
    ''' <summary>
    ''' 任意のコントロールのテキスト関連モードの引数
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_PG_Text_MaintenanceInfo

        '任意のコントロールのコントロールタイプ
        Public Int_CtrlStyle As NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_Nothing

        '任意のコントロールのインデックス
        Public Int_ItemIndex As Integer = -1

        '任意のコントロールのインデックス
        Public Int_TextIndex As Integer = -1

        '処理するテキストボックスへの設定値の一覧
        Public Cls_TextList As ArrayList = Nothing

        '処理するコントロールの一覧
        Public Cls_CtrlList As ArrayList = Nothing

        '紐付き情報を作成したい該当項目
        Public Cls_Item As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item = Nothing

    End Class
    ''' <summary>
    ''' 任意のコントロールのコントロールの検索モードの引数
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_PG_SettingInfo

        '処理モードに該当するモード
        Public Int_SelectNo As Integer = 0

        '処理モードに該当するデータファイル情報
        Public Int_DataFileStyle As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE

    End Class
    ''' <summary>
    ''' PBMaintenance2のコントロールを設定する際に使用する設定情報
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_PG_MaintenanceCtrlSettingInfo

        '取得するコントロールの種類
        Public Int_CStyle As NSDControlMove.NSD_CM_Ctrl_Style = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox

        '取得する伝票項目区分内容
        Public Cls_DKind As NSD_DenpyoDataInfo.NSD_OneTableCtrlInfo = Nothing

        ''' <summary>
        ''' Int_SkipGroupNo is the only index field here that starts at -1; the others start at 0.
        ''' </summary>
        Public Ctrl_TabPage As TabPage = Nothing
        Public Int_MIndex As Integer = 0
        Public Int_TxtBoxIndex As Integer = 0
        Public Int_CheckBoxIndex As Integer = 0
        Public Int_CmbBoxIndex As Integer = 0
        Public Int_SkipGroupNo As Integer = -1
        Public Int_SIndex As Integer = 0

    End Class
    ''' <summary>
    ''' アイテムのサイズ等の情報
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_PG_TagItemSize
        ''' <summary>
        ''' Bln_SetOk starts False, SetBound and Bounds stay Nothing until a caller allocates them,
        ''' and the numeric fields start at -1.
        ''' </summary>
        Public Bln_SetOk As Boolean = False
        Public SetBound() As Boolean
        Public Bounds() As Rectangle
        Public Int_TabWakuWidth As Integer = -1
        Public Int_AfterSpaceX As Integer = -1
        Public Int_AfterSpaceWidth As Integer = -1
        Public Sng_Height As Single = -1
    End Class
#End Region


End Class

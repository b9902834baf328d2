' Runs the search side of the main entry form and its menus. The search key combo box picks the
' active search definition and the search text boxes supply key values. The data file layer
' returns the matching record keys, which are kept in Cls_SearchKeyList and paged through
' NUD_DispData. GetSearchDataList and the help list read Cls_SearchInfo and IntCls_SearchInfoNo,
' which only change when the combo box selection changes. GetSearchOneDataNo and GetLastNo ignore
' that selection: they always query search definition 0 and try the three use kinds in a fixed
' order. Related-table buttons open other cached forms modally, and the menu items write, clear,
' end, or store the input text size in the program ini file.
Option Explicit On

Partial Public Class SFrm_PBMain
    Inherits Form

#Region "検索画面系の処理"

    ''' <summary>
    ''' Highlights the search group box border in the system title colour while the key combo box
    ''' has focus; LostFocus sets it back to white.
    ''' </summary>
    Private Sub Cmb_SearchKeyName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_SearchKeyName.GotFocus
        Try

            '色の修正

            GB_Search.BorderColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor
            ' Refresh repaints the group box at once, so the border colour change shows while
            ' focus is still on the combo box.
            GB_Search.Refresh()

        Catch ex As Exception

        Finally

        End Try
    End Sub

    Private Sub Cmb_SearchKeyName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_SearchKeyName.LostFocus
        Try
            GB_Search.BorderColor = Color.White
            GB_Search.Refresh()
        Catch ex As Exception

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' The help-list key opens the drop-down list. Enter moves focus to the first search text box
    ''' that is both visible and enabled; if no box qualifies, focus stays on the combo box.
    ''' </summary>
    Private Sub Cmb_SearchKeyName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cmb_SearchKeyName.KeyDown

        Try
            Select Case e.KeyCode
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList
                    CType(sender, ComboBox).DroppedDown = True

                Case Keys.Enter
                    ' Scans from index 0 upward and stops at the first usable box. Hidden or
                    ' disabled boxes for unused key fields are skipped.
                    For i As Integer = 0 To Cls_SearchTextBox.Length - 1
                        With Cls_SearchTextBox(i).SetTextBox
                            If .Visible AndAlso .Enabled Then
                                .Focus()
                                Exit For
                            End If
                        End With
                    Next
            End Select
        Catch ex As Exception

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Switches the active search definition. GetSearchDataList and the help list dialog both read
    ''' the two fields set here, so they always follow the current selection.
    ''' </summary>
    Private Sub Cmb_SearchKeyName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_SearchKeyName.SelectedIndexChanged
        Try

            ' The field is cleared first. If the cast below throws, Cls_SearchInfo stays Nothing
            ' while IntCls_SearchInfoNo keeps its old value.
            Cls_SearchInfo = Nothing
            ' The selected item must be an NSD_HelpSelsectDispInfo. It carries both the search
            ' definition and its index within Cls_FileInfo.SearchInfo.
            Dim Cmb_Data As NSDSearchDataInfo.NSD_HelpSelsectDispInfo = CType(Cmb_SearchKeyName.SelectedItem, NSDSearchDataInfo.NSD_HelpSelsectDispInfo)
            Cls_SearchInfo = Cmb_Data.Cls_SearchDataNameInfo
            IntCls_SearchInfoNo = Cmb_Data.Int_Index

            ' The entry data is cleared with False, unlike the New menu item, which passes True.
            ClearData(False)

            SetBeforeSearchText()

        Catch ex As Exception

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Records the last visible and enabled search text box as Cls_FirstBeforeCtrl. It does nothing
    ''' when Cls_CtrlInfo is Nothing.
    ''' </summary>
    Private Sub SetBeforeSearchText()
        Try

            '検索コンボボックス変更時にフォーカスを検索テキストボックスへ設定
            If Cls_CtrlInfo Is Nothing = False Then
                ' Reset before the scan, so the value ends up Nothing when every search text box
                ' is hidden or disabled.
                Cls_CtrlInfo.Cls_CtrlMoveInfo.Cls_FirstBeforeCtrl = Nothing

                ' Walks backwards so the first match is the highest-indexed usable box. For
                ' example, if boxes 0 and 1 are usable and box 2 is hidden, box 1 is recorded.
                For i As Integer = Cls_SearchTextBox.Length - 1 To 0 Step -1
                    If Cls_SearchTextBox(i).SetTextBox.Visible AndAlso Cls_SearchTextBox(i).SetTextBox.Enabled Then
                        Cls_CtrlInfo.Cls_CtrlMoveInfo.Cls_FirstBeforeCtrl = Cls_SearchTextBox(i).SetTextBox
                        Exit For
                    End If
                Next
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Searches with the texts typed into the search boxes and stores every hit in
    ''' Cls_SearchKeyList. It returns the record number of the first hit, or 0 when no box has text,
    ''' nothing matches or an error occurs.
    ''' </summary>
    Private Function GetSearchDataList() As Long
        Dim RtnRecNo As Long = 0
        Try
            Dim KeyCnt As Integer = 0

            Try
                ' One key field per name in the selected search definition. Cls_SearchTextBox is
                ' indexed by the same positions, so it needs at least KeyCnt entries.
                KeyCnt = Cls_FileInfo.SearchInfo(IntCls_SearchInfoNo).FieldNames.Length
                Dim SearchMode(KeyCnt - 1) As NSDDataFile.NSD_SEARCH_GET_STYLE
                Dim I As Integer

                ' Every key field uses GET_GT_EQUAL. The Select Case further down relies on this
                ' to leave the upper bound unchanged.
                For I = 0 To SearchMode.Length - 1
                    '検索の方法を変数格納
                    '参照 以上 以下
                    SearchMode(I) = NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                Next

                '検索データがあるなし確認 
                '参照は抽出データmin,max
                '元の処理は同じデータがあったらそのデータ以降を抽出し
                '無かったら、そのデータ以降を抽出という条件だった、
                '今回は同じデータは抽出しないのでkeyの一部だけの検索には対応出来なくなっている

                '検索用のデータ抽出（オリジナル処理）
                Call SetAutoNoCount(Cls_FileInfo, IntCls_MainTableNo, IntCls_SearchInfoNo, Nothing, Cls_SearchTextBox)

                ' The search runs only if at least one visible search box holds text that is not
                ' just blanks. For example, a box containing "   " does not count, so nothing
                ' happens and 0 is returned.
                Dim SearchFlg As Boolean = False

                Dim SearchText As String
                For I = 0 To KeyCnt - 1
                    With Cls_SearchTextBox(I)
                        If .SetTextBox.Visible = True Then

                            '検索文字の取得
                            SearchText = .SetTextBox.Text
                            If String.IsNullOrEmpty(SearchText) = False _
                                    AndAlso String.IsNullOrEmpty(SearchText.Trim) = False Then
                                SearchFlg = True
                                Exit For
                            End If

                        End If
                    End With
                Next I


                If SearchFlg = True Then

                    '検索分岐用データコード作成
                    Dim DateCode(0 To 1) As String
                    ' Two prefix codes are built: "10" for the lower key (index 0) and "11" for
                    ' the upper key (index 1). PadLeft only matters for single-digit values, which
                    ' these are not.
                    DateCode(0) = Convert.ToString(10).PadLeft(2, "0"c)
                    DateCode(1) = Convert.ToString(11).PadLeft(2, "0"c)

                    Dim SearchFieldsInfo(0 To 1) As NSDDataFile.NSD_SEARCH_KEY_FIELDS_INFO

                    ' Builds two complete key sets. Set 0 is the lower bound, the prefix followed
                    ' by the typed text; set 1 is the upper bound, the prefix alone.
                    For Code_Cnt As Integer = 0 To SearchFieldsInfo.Length - 1
                        '検索キーフィールド数分 ループし 検索データ作成
                        'インスタンス作成
                        SearchFieldsInfo(Code_Cnt) = New NSDDataFile.NSD_SEARCH_KEY_FIELDS_INFO

                        'フィールド数 作成
                        ReDim SearchFieldsInfo(Code_Cnt).Item(0 To KeyCnt - 1)

                        For Key_Cnt As Integer = 0 To KeyCnt - 1
                            '検索キー 作成
                            'インスタンス作成
                            SearchFieldsInfo(Code_Cnt).Item(Key_Cnt) = New NSDDataFile.NSD_SEARCH_KEY_FIELD_INFO

                            With SearchFieldsInfo(Code_Cnt).Item(Key_Cnt)
                                'フィールド名
                                .FieldName = CStr(Cls_FileInfo.SearchInfo(IntCls_SearchInfoNo).FieldNames(Key_Cnt).Clone)

                                'フィールド数 作成
                                ReDim .SearchData(0 To 0)
                                .SearchData(0) = DateCode(Code_Cnt)

                                'フィールドデータ　作成
                                If Code_Cnt = 0 Then
                                    ' A hidden box adds nothing, so its field keeps the bare
                                    ' prefix. For example, "ABC" typed into box 0 gives "10ABC"
                                    ' for field 0, and a hidden box 1 gives "10" for field 1.
                                    If Cls_SearchTextBox(Key_Cnt).SetTextBox.Visible = True Then
                                        .SearchData(0) = .SearchData(0) & Cls_SearchTextBox(Key_Cnt).SetTextBox.Text.Clone
                                    End If
                                Else

                                    ' With every mode set to GET_GT_EQUAL, the upper key keeps
                                    ' "11" for each field. The Case Else path, which would replace
                                    ' it with "10", is never reached.
                                    Select Case SearchMode(Key_Cnt)
                                        Case NSDDataFile.NSD_SEARCH_GET_STYLE.GET_LT, _
                                                NSDDataFile.NSD_SEARCH_GET_STYLE.GET_LT_EQUAL

                                        Case NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT_EQUAL, _
                                                NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT, _
                                                NSDDataFile.NSD_SEARCH_GET_STYLE.GET_EQUAL

                                        Case Else
                                            .SearchData(0) = DateCode(0)
                                    End Select

                                End If
                            End With
                        Next Key_Cnt
                    Next Code_Cnt

                    Dim Objects() As Object = New Object(1) {}
                    ' The lower and upper key sets are converted into the data file's key objects,
                    ' in that order, before the argument info is built.
                    Objects(0) = ClsPub_DataFile.SetDataClassSearchKeyData(Cls_FileInfo, SearchFieldsInfo(0))
                    Objects(1) = ClsPub_DataFile.SetDataClassSearchKeyData(Cls_FileInfo, SearchFieldsInfo(1))
                    Dim Argument_Info As NSDDataFile.NSD_SEARCH_ARGUMENT_INFO

                    Argument_Info = ClsPub_DataFile.GetArgumentInfo(Cls_FileInfo, IntCls_SearchInfoNo, 0, Objects(0), Cls_SearchInfo, Objects(1), -1)

                    ' The number of matches requested comes from the client setting
                    ' Int_GetSearchCount, not from a fixed value.
                    Dim GetCount As Integer = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_GetSearchCount
                    Dim Cls_SearchKeyInfo() As NSDDataFile.NSD_DATA_SearchKeyInfo = Nothing

                    Dim GetRet As Boolean = ClsPub_DataFile.GetInputSearchKeyData(Argument_Info, SearchMode, _
                                                                                  Cls_SearchInfo, IntCls_SearchInfoNo, _
                                                                                  Cls_SearchKeyInfo, GetCount, _
                                                                                  NSDDataFile.NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL, _
                                                                                  False)

                    ' A successful call that returns Nothing is treated like a miss and shows the
                    ' "not found" message.
                    If GetRet = True AndAlso Cls_SearchKeyInfo Is Nothing = False Then

                        Cls_SearchKeyList = Nothing
                        ' The array is cloned, which copies only the array itself: the elements
                        ' are shared with the result of the call.
                        Cls_SearchKeyList = CType(Cls_SearchKeyInfo.Clone, NSDDataFile.NSD_DATA_SearchKeyInfo())

                        RtnRecNo = Cls_SearchKeyInfo(0).Int64_RecodeNo

                        With NUD_DispData

                            '描画データのセット
                            SetLbl_MaxDataCount(Cls_SearchKeyList.Length)

                            ' Assigning 1 to a counter that already shows 1 changes nothing, so in
                            ' that case the first entry is drawn directly here. Otherwise the
                            ' counter is reset to 1.
                            If .Value = 1D Then
                                Disp_SearchData(NSDClass.NSD_PG_SearchDataNoStyle.Data_First, 0)
                            Else
                                .Value = 1D
                            End If

                            '検索キーに一致するデータが1件の場合フォーカスを設定する
                            If Cls_SearchKeyList.Length = 1 Then

                                ' Focus moves to the first input box only for a single hit. With
                                ' several hits, focus stays where it is so the user can page
                                ' through them.
                                If Cls_CtrlInfo Is Nothing = False AndAlso _
                                    Cls_CtrlInfo.Cls_TextBox(0).SetTextBox Is Nothing = False Then

                                    Cls_CtrlInfo.Cls_TextBox(0).SetTextBox.Focus()
                                End If
                            End If

                        End With

                    Else
                        ' Shown only when the search was actually run. A search with no text
                        ' returns 0 silently.
                        NSDMsgBox("検索データが見つかりません。", _
                                              MessageBoxButtons.OK, _
                                              Nothing, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, Nothing)

                    End If

                End If

            Catch ex As Exception
            End Try
        Catch ex As Exception

        Finally

        End Try

        Return RtnRecNo

    End Function

    ''' <summary>
    ''' Looks up one record whose key fields all equal StrVal_Data, always using search definition
    ''' 0. On success it stores the key in Cls_SearchKey and returns True.
    ''' </summary>
    Private Function GetSearchOneDataNo(ByVal StrVal_Data As String) As Boolean
        Dim RtnFlg As Boolean = False
        Try
            Dim RtnInfo_flg As Boolean

            Dim i As Integer
            Dim Key_Cnt As Integer
            Dim Use_Cnt As Integer
            Dim KeyCnt As Integer = 0
            Dim Int_DataEnd As Integer = 0

            Dim SearchDataInfo As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO = Cls_FileInfo.SearchInfo(Int_DataEnd)

            KeyCnt = Cls_FileInfo.SearchInfo(Int_DataEnd).FieldNames.Length

            Dim SearchMode(KeyCnt - 1) As NSDDataFile.NSD_SEARCH_GET_STYLE

            ' Each field is searched with GET_EQUAL, so only an exact match on the prefixed value
            ' is returned.
            For i = 0 To SearchMode.Length - 1
                '検索の方法を変数格納
                SearchMode(i) = NSDDataFile.NSD_SEARCH_GET_STYLE.GET_EQUAL    '参照 = 
            Next

            ' Tries the use kinds in the order OK, then stop, then delete. The first kind that
            ' yields a record wins, so an active record is preferred over a stopped or deleted one
            ' with the same value.
            For Use_Cnt = 0 To 2

                Dim Int_Use_Kind As NSDDataFile.NSD_DATA_USE_KIND

                Select Case Use_Cnt
                    Case 0
                        Int_Use_Kind = NSDDataFile.NSD_DATA_USE_KIND.USE_OK
                    Case 1
                        Int_Use_Kind = NSDDataFile.NSD_DATA_USE_KIND.USE_STOP
                    Case 2
                        Int_Use_Kind = NSDDataFile.NSD_DATA_USE_KIND.USE_DELETE
                End Select

                ' The use kind becomes a two-digit prefix. For example, a kind that converts to 1
                ' and StrVal_Data "0005" give the key "010005".
                Dim StrSearchData As String = Convert.ToString(CInt(Int_Use_Kind)).PadLeft(2, "0"c)

                Dim SearchFieldsInfo As New NSDDataFile.NSD_SEARCH_KEY_FIELDS_INFO

                ReDim SearchFieldsInfo.Item(0 To KeyCnt - 1)

                For Key_Cnt = 0 To KeyCnt - 1
                    '検索キー 作成
                    'インスタンス作成
                    SearchFieldsInfo.Item(Key_Cnt) = New NSDDataFile.NSD_SEARCH_KEY_FIELD_INFO
                    '検索キー内 検索フィールド数分ループ
                    With SearchFieldsInfo.Item(Key_Cnt)
                        'フィールド名
                        .FieldName = CStr(Cls_FileInfo.SearchInfo(Int_DataEnd).FieldNames(Key_Cnt).Clone)
                        'フィールド数 作成
                        ReDim .SearchData(0 To 0)
                        ' The same prefixed value is put into every key field of the definition,
                        ' not split between fields.
                        .SearchData(0) = StrSearchData & StrVal_Data
                    End With
                Next Key_Cnt

                Dim Objects As Object = ClsPub_DataFile.SetDataClassSearchKeyData(Me.Cls_FileInfo, SearchFieldsInfo)
                Dim ArgumentInfo As New NSDDataFile.NSD_SEARCH_ARGUMENT_INFO

                ArgumentInfo = ClsPub_DataFile.GetArgumentInfo(Me.Cls_FileInfo, Int_DataEnd, 0, Objects, SearchDataInfo, Nothing, -1)

                ' Only one record is requested, because an exact match is expected.
                Dim GetCount As Integer = 1
                Dim SearchKeyData() As NSDDataFile.NSD_DATA_SearchKeyInfo = Nothing
                RtnInfo_flg = ClsPub_DataFile.GetInputSearchKeyData(ArgumentInfo, _
                                                                    SearchMode, _
                                                                    SearchDataInfo, _
                                                                    Int_DataEnd, _
                                                                    SearchKeyData, _
                                                                    GetCount, _
                                                                    NSDDataFile.NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL, _
                                                                    False)
                If RtnInfo_flg = True AndAlso SearchKeyData Is Nothing = False Then
                    Me.Cls_SearchKey = Nothing
                    Me.Cls_SearchKey = SearchKeyData(0)
                    RtnFlg = True
                    ' Exit Try leaves both the loop and the Try block, so the remaining use kinds
                    ' are not searched after a hit.
                    Exit Try
                End If
            Next

        Catch ex As Exception

        End Try

        ' Returns False when no use kind matches or when an exception was swallowed above.
        Return RtnFlg
    End Function

    ''' <summary>
    ''' Finds the largest key number stored under search definition 0 by asking for one record per
    ''' use kind and reading that record's first key value.
    ''' </summary>
    Private Function GetLastNo() As Double
        Dim I_Rtn As Double = 0
        Try
            Dim KeyCnt As Integer = 0
            Dim Int_DataEnd As Integer = 0

            Try
                Dim RtnInfo_flg As Boolean
                Dim Int_Use_Kind As NSDDataFile.NSD_DATA_USE_KIND

                Dim i As Integer

                Dim SearchDataInfo As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO = Cls_FileInfo.SearchInfo(Int_DataEnd)

                KeyCnt = Cls_FileInfo.SearchInfo(Int_DataEnd).FieldNames.Length

                Dim SearchMode(KeyCnt - 1) As NSDDataFile.NSD_SEARCH_GET_STYLE

                For i = 0 To SearchMode.Length - 1
                    ' GET_LT is used with a single-record request. The returned record is the one
                    ' the data layer finds below the first key object.
                    SearchMode(i) = NSDDataFile.NSD_SEARCH_GET_STYLE.GET_LT
                Next

                For Use_Cnt As Integer = 0 To 2

                    Select Case Use_Cnt
                        Case 0
                            Int_Use_Kind = NSDDataFile.NSD_DATA_USE_KIND.USE_OK
                        Case 1
                            Int_Use_Kind = NSDDataFile.NSD_DATA_USE_KIND.USE_STOP
                        Case 2
                            Int_Use_Kind = NSDDataFile.NSD_DATA_USE_KIND.USE_DELETE
                    End Select

                    ' The first key is built from the next code up and the second from the kind's
                    ' own code. For example, a kind that converts to 3 gives "04" and "03".
                    Dim StrSearchData() As String _
                      = New String() {Convert.ToString(CInt(Int_Use_Kind) + 1).PadLeft(2, "0"c), _
                                      Convert.ToString(CInt(Int_Use_Kind)).PadLeft(2, "0"c)}

                    Dim SearchFieldsInfo(0 To 1) As NSDDataFile.NSD_SEARCH_KEY_FIELDS_INFO

                    For Code_Cnt As Integer = 0 To SearchFieldsInfo.Length - 1
                        SearchFieldsInfo(Code_Cnt) = New NSDDataFile.NSD_SEARCH_KEY_FIELDS_INFO
                        ReDim SearchFieldsInfo(Code_Cnt).Item(0 To KeyCnt - 1)
                        For Key_Cnt As Integer = 0 To KeyCnt - 1
                            SearchFieldsInfo(Code_Cnt).Item(Key_Cnt) = New NSDDataFile.NSD_SEARCH_KEY_FIELD_INFO
                            With SearchFieldsInfo(Code_Cnt).Item(Key_Cnt)
                                .FieldName = CStr(Cls_FileInfo.SearchInfo(Int_DataEnd).FieldNames(Key_Cnt).Clone)
                                ReDim .SearchData(0 To 0)
                                .SearchData(0) = StrSearchData(Code_Cnt)
                            End With
                        Next Key_Cnt
                    Next Code_Cnt

                    Dim Objects() As Object = New Object(1) {}
                    Objects(0) = ClsPub_DataFile.SetDataClassSearchKeyData(Me.Cls_FileInfo, SearchFieldsInfo(0))
                    Objects(1) = ClsPub_DataFile.SetDataClassSearchKeyData(Me.Cls_FileInfo, SearchFieldsInfo(1))

                    Dim ArgumentInfo As New NSDDataFile.NSD_SEARCH_ARGUMENT_INFO

                    ' The higher code's key object is passed in the first key position and the
                    ' kind's own code in the second.
                    ArgumentInfo = ClsPub_DataFile.GetArgumentInfo(Me.Cls_FileInfo, Int_DataEnd, 0, _
                                                                   Objects(0), SearchDataInfo, _
                                                                   Objects(1), -1)

                    Dim GetCount As Integer = 1
                    Dim SearchKeyData() As NSDDataFile.NSD_DATA_SearchKeyInfo = Nothing
                    RtnInfo_flg = ClsPub_DataFile.GetInputSearchKeyData(ArgumentInfo, _
                                                                        SearchMode, _
                                                                        SearchDataInfo, _
                                                                        Int_DataEnd, _
                                                                        SearchKeyData, _
                                                                        GetCount, _
                                                                        NSDDataFile.NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL, _
                                                                        False)
                    If RtnInfo_flg = True AndAlso SearchKeyData Is Nothing = False Then
                        Dim DataMST As Object = Nothing
                        ' The search only yields a record number, so the full record is read to
                        ' get its field values.
                        If ClsPub_DataFile.Read_DataFile(DataMST, Me.Int32Cls_ChangeCount, Me.Cls_FileInfo.FileNo, SearchKeyData(0).Int64_RecodeNo, Nothing) = True Then

                            Dim KeyNo As Object() = Nothing
                            ClsPub_DataFile.GetSearchKeyDataValue(DataMST, Cls_FileInfo.SearchInfo(Int_DataEnd).FieldNames, KeyNo)
                            ' Only the first key field's value is used as the number.
                            Dim MaxNo As String = CType(KeyNo(0), String)

                            ' When the main table has the master count setting turned on and the
                            ' value is longer than the configured length, a decimal point is
                            ' inserted at that position. For example, a length of 4 turns "123456"
                            ' into "1234.56", which is 1234.56.
                            If ClsPub_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo(Me.IntCls_MainTableNo) = True _
                                    AndAlso MaxNo.Length > ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(Me.IntCls_MainTableNo) Then

                                MaxNo = MaxNo.Insert(ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(Me.IntCls_MainTableNo), ".")

                            End If
                            ' The result is the largest number found across the three use kinds.
                            ' It stays 0 when no kind has any record; an error is passed to the caller.
                            If I_Rtn < Convert.ToDouble(MaxNo) Then
                                I_Rtn = Convert.ToDouble(MaxNo)
                            End If
                        End If
                    End If
                Next

            Catch ex As Exception
                Throw
            End Try
        Catch ex As Exception
            Throw
        End Try

        Return I_Rtn
    End Function

    Private Sub Btn_HelpList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                                                                     Btn_HelpList.Click
        Try
            Btn_HelpList_Click_Sub()
        Catch ex As Exception

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick records from a modal list of the current search definition. On OK, it
    ''' loads the picked keys the same way a typed search does.
    ''' </summary>
    Private Sub Btn_HelpList_Click_Sub()
        Try
            ' Using disposes the dialog after it closes, so SearchKeyList must be copied out
            ' before the block ends.
            Using PgFrm As New SFrm_HelpList
                With PgFrm
                    ' The dialog title is the table's list name followed by "一覧".
                    .Title = StrCls_MyTableListName & "一覧"
                    .FileInfo = Cls_FileInfo
                    .SearchInfoNo = IntCls_SearchInfoNo
                    .UseKind = True
                    .FontSizeRate = SngCls_FontRate

                    If .ShowDialog() = DialogResult.OK Then
                        ' On OK the dialog is expected to supply a list. If SearchKeyList is
                        ' Nothing, Clone throws, the exception is swallowed, and the previous
                        ' Cls_SearchKeyList is kept.
                        Cls_SearchKeyList = CType(.SearchKeyList.Clone, NSDDataFile.NSD_DATA_SearchKeyInfo())

                        With NUD_DispData

                            '描画データのセット
                            SetLbl_MaxDataCount(Cls_SearchKeyList.Length)

                            ' Same rule as in GetSearchDataList: the first entry is drawn directly
                            ' only when the counter already shows 1.
                            If .Value = 1D Then
                                Disp_SearchData(NSDClass.NSD_PG_SearchDataNoStyle.Data_First, 0)
                            Else
                                .Value = 1D
                            End If

                            '検索キーに一致するデータが1件の場合フォーカスを設定する
                            If Cls_SearchKeyList.Length = 1 Then

                                If Cls_CtrlInfo Is Nothing = False AndAlso _
                                    Cls_CtrlInfo.Cls_TextBox(0).SetTextBox Is Nothing = False Then

                                    Cls_CtrlInfo.Cls_TextBox(0).SetTextBox.Focus()
                                End If
                            End If

                        End With

                    End If
                End With
            End Using

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "関連処理のコントロール"
    ''' <summary>
    ''' Click handler for related-table buttons. Each button's Tag must hold an
    ''' NSD_PG_WriteButtonInfo; a button with no Tag does nothing.
    ''' </summary>
    Private Sub FromShow_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Int_TableNo As NSDSystemTable.TableNo
        Try

            With CType(sender, Button)
                If .Tag Is Nothing = False Then

                    Int_TableNo = CType(.Tag, NSD_PG_CtrlInfo.NSD_PG_WriteButtonInfo).Int_TableNo

                    Select Case Int_TableNo

                        ' The server and client management tables never open a form from here.
                        Case NSDSystemTable.TableNo.Tbl_ServerKanri, _
                                NSDSystemTable.TableNo.Tbl_ClientKanri

                            '何もしない（起動しない）

                        Case NSDSystemTable.TableNo.Tbl_PBInfo
                            ' A table with no cached form, or whose form is Nothing, is skipped
                            ' silently.
                            If Cls_OtherForm(Int_TableNo) Is Nothing OrElse _
                                Cls_OtherForm(Int_TableNo).Cls_Form Is Nothing Then Exit Select

                            With CType(Cls_OtherForm(Int_TableNo).Cls_Form, SFrm_PBMain)
                                ' The other form is shown modally with CallDenpyouIn set. Focus
                                ' then goes back to the text box named in the button's Tag.
                                .CallDenpyouIn = True
                                .ShowDialog()

                                'フォーカスの再設定
                                CType(CType(sender, Button).Tag, NSD_PG_CtrlInfo.NSD_PG_WriteButtonInfo).Cls_TextBox.SetTextBox.Focus()
                            End With

                        ' The slip table opens nothing.
                        Case NSDSystemTable.TableNo.Tbl_Denpyou

                        Case Else
                            If Cls_OtherForm(Int_TableNo) Is Nothing OrElse _
                                Cls_OtherForm(Int_TableNo).Cls_Form Is Nothing Then Exit Select

                            ' Every other table is opened as a SFrm_WriteMain. It is also given
                            ' the table number stored with its cached form entry as the starting
                            ' table.
                            With CType(Cls_OtherForm(Int_TableNo).Cls_Form, SFrm_WriteMain)
                                .CallDenpyouIn = True
                                .StartTableNo = Cls_OtherForm(Int_TableNo).Int_Form_TableNo
                                .ShowDialog()

                                'フォーカスの再設定
                                CType(CType(sender, Button).Tag, NSD_PG_CtrlInfo.NSD_PG_WriteButtonInfo).Cls_TextBox.SetTextBox.Focus()
                            End With

                    End Select

                End If
            End With


        Catch ex As Exception

        End Try


    End Sub

#End Region

#Region "メニューコントロール"

    Private Sub TSMI_Write_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMI_Write.Click
        Try
            '書き込み処理
            WriteData()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub TSMI_New_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMI_New.Click
        Try

            'クリア処理
            Call ClearData(True)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub TSMI_End_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMI_End.Click
        Try
            '終了処理
            PgEnd()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub TSMI_Visible_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMI_Visible.Click
        Try
            ' Refreshes the check marks from the current settings each time this menu item is
            ' clicked. Selecting a text size does not update them.
            SetChecked_TSMI_Visible_Info()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Ticks the display size item and the input text size item whose position matches the integer
    ''' value of the stored setting. A value outside the range leaves every item in its group
    ''' unticked.
    ''' </summary>
    Private Sub SetChecked_TSMI_Visible_Info()
        Try
            'フォントサイズの変更　start
            Dim SetDispControl As NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE = _
                    ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize

            'コントロールサイズ
            Dim SetCheck_List(3) As Boolean
            For i As Integer = 0 To SetCheck_List.Length - 1
                ' Exactly one entry is True, the one equal to the setting. For example, a display
                ' size that converts to 1 ticks only TSMI_Size_Middle.
                SetCheck_List(i) = CInt(SetDispControl) = i
            Next

            TSMI_Size_Normal.Checked = SetCheck_List(0)
            TSMI_Size_Middle.Checked = SetCheck_List(1)
            TSMI_Size_Large.Checked = SetCheck_List(2)
            'フォントサイズの変更　end

            'テキストボックスフォントサイズの設定
            Dim SetInputTextSize As NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE

            SetInputTextSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize
            ' ReDim without Preserve replaces the list with six False entries, one for each input
            ' text size item.
            ReDim SetCheck_List(5)
            For i As Integer = 0 To SetCheck_List.Length - 1
                SetCheck_List(i) = CInt(SetInputTextSize) = i
            Next

            ' Item 01 is the standard size. Items 02 to 06 show the point size of SIZE_01 to
            ' SIZE_05 at the current display size.
            Me.TSMI_InputTxtSize_01.Text = "標準"
            Me.TSMI_InputTxtSize_02.Text = GetTextFontSize(SetDispControl, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_01).ToString & "Point"
            Me.TSMI_InputTxtSize_03.Text = GetTextFontSize(SetDispControl, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_02).ToString & "Point"
            Me.TSMI_InputTxtSize_04.Text = GetTextFontSize(SetDispControl, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_03).ToString & "Point"
            Me.TSMI_InputTxtSize_05.Text = GetTextFontSize(SetDispControl, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_04).ToString & "Point"
            Me.TSMI_InputTxtSize_06.Text = GetTextFontSize(SetDispControl, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_05).ToString & "Point"

            ' Check marks follow the integer value: item k+1 is ticked for value k. For example, a
            ' stored size of 2 ticks TSMI_InputTxtSize_03.
            With Me.TSMI_InputTxtSize_01
                .Checked = SetCheck_List(0)
            End With

            With Me.TSMI_InputTxtSize_02
                .Checked = SetCheck_List(1)
            End With

            With Me.TSMI_InputTxtSize_03
                .Checked = SetCheck_List(2)
            End With
            With Me.TSMI_InputTxtSize_04
                .Checked = SetCheck_List(3)
            End With

            With Me.TSMI_InputTxtSize_05
                .Checked = SetCheck_List(4)
            End With

            With Me.TSMI_InputTxtSize_06
                .Checked = SetCheck_List(5)
            End With

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared handler for the six text size items. Each item's Tag must hold the
    ''' NSD_TEXT_INPUT_TEXT_SIZE value it stands for.
    ''' </summary>
    Private Sub TSMI_InputTxtSize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMI_InputTxtSize_01.Click, _
                                                                      TSMI_InputTxtSize_02.Click, _
                                                                      TSMI_InputTxtSize_03.Click, _
                                                                      TSMI_InputTxtSize_04.Click, _
                                                                      TSMI_InputTxtSize_05.Click, _
                                                                      TSMI_InputTxtSize_06.Click

        Try
            '最新情報をiniファイルから取得
            ReadProgramIni(StrPub_ProgramIniFileName, StrPub_SystemIniFileName, ClsPub_PgInfo)

            'プログラムiniファイルに表示データの値を設定
            ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize = CType(CType(sender, ToolStripMenuItem).Tag, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE)

            'プログラムiniファイルに書き込み
            WriteProgramIni(ClsPub_PgInfo, StrPub_ProgramIniFileName, StrPub_SystemIniFileName, True)

            ' The new font size is applied only after the ini file has been written.
            ChangeDispFontSize()

        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class

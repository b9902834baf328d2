Public Class SFrm_HelpList

#Region "宣言 - 定数"
    '------------------------------------------------------------------------------------
    '　定数宣言
    '------------------------------------------------------------------------------------
    '検索項目情報のコントロール配置(左端)
    Private Const CstIntCls_SearchCtrlColumns_01_X As Integer = 0
    '検索項目情報のコントロール配置(2列目)
    Private Const CstIntCls_SearchCtrlColumns_02_X As Integer = 149
    '検索項目情報のコントロール配置(3列目)
    Private Const CstIntCls_SearchCtrlColumns_03_X As Integer = 288
    '検索項目情報のコントロール配置(4列目)
    Private Const CstIntCls_SearchCtrlColumns_04_X As Integer = 427
    '検索項目情報のコントロール配置(ボタン)
    Private Const CstIntCls_SearchCtrlButton_X As Integer = 676
#End Region

#Region "宣言 - 変数宣言"
    '------------------------------------------------------------------------------------
    '　変数宣言
    '------------------------------------------------------------------------------------
    'リストのタイトル
    Private StrCls_Title As String = Nothing

    '使用種類項目の表示
    Private BlnCls_UseKind As Boolean = False

    '選択リスト項目情報（戻り値）
    Private Cls_SearchKeyList() As NSDDataFile.NSD_DATA_SearchKeyInfo = Nothing

    'ファイル情報
    Private Cls_FileInfo As NSDDataFile.NSD_DataFileInfo = Nothing

    '検索項目数
    Private IntCls_SearchKeyItemCount As Integer = 0
    '検索項目情報
    Private Cls_SearchFieldInfo() As NSDDataFile.NSD_SEARCH_KEY_FIELD_INFO = Nothing

    '使用種類入力テキストBOX
    Private Cls_UseTextBox As NSDTextBox = Nothing

    '検索用ラベル
    Private Cls_SearchLabel() As Label = Nothing
    '検索用コンボボックス
    Private Cls_SearchComboBox() As ComboBox = Nothing
    '検索項目のヘルプリスト
    Private Cls_HelpList() As Button = Nothing
    'ヘルプリストの画像
    Private Cls_DropDownComboButtonImage As Bitmap = Nothing
    'コンボボックスのイベント発生をコントロールするフラグ
    Private BlnCls_Cmb_SearchString_SelectedIndexChanged As Boolean = True

    '使用コントロール情報
    Private Cls_CtrlInfo As NSD_DenpyoDataInfo.NSD_OneTableCtrlInfo

    '前画面情報
    Private Cls_Caller As Object = Nothing

    '選択されている検索キーの検索項目情報
    Private Cls_SearchInfo As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO = Nothing
    '選択されている検索キーの検索項目情報Index
    Private IntCls_SearchInfoNo As Integer = -1

    ''' <summary>
    ''' Indexed by the position of the search definition in Cls_FileInfo.SearchInfo, not by the
    ''' position in Cmb_SearchKeyName; definitions that are not offered in the combo leave their
    ''' slot Nothing. Each entry's Int_Index maps a combo item back to its definition.
    ''' </summary>
    Private Cls_HelpComboBoxList() As NSDSearchDataInfo.NSD_HelpSelsectDispInfo = Nothing

    '1行目のコントロールTop
    Private IntCls_FirstCtrlTop As Integer = 2

    '検索項目１項目の高さ
    Private IntCls_SearchItemLineHeight As Integer = 20

    '選択されている帳票のテーブル情報
    Private IntCls_TableNo As Integer = -1
    Private IntCls_StyleNo As Integer = -1
    'データのスタイルを保持しているフィールドの名称
    Private StrCls_DataStyleFieldName As String

    'Load処理中かどうかのチェック
    Private BlnCls_Start As Boolean = False
    '1行のコントロール垂直間隔
    Private IntCls_OneTextVerticalSpace As Integer = 5
    '1行のコントロール水平間隔
    Private IntCls_OneTexthorizontalSpace As Integer = 5
    '1行目のコントロール配置基準位置
    Private IntCls_CtrolTop As Integer = 2

    'フォントのサイズ変更
    Private SngCls_FontRate() As Single

    '複数選択を許可するか？
    Private BlnCls_MultiSelect As Boolean = True
    '前画面に最後に返した値を保持しておく
    Private Cls_DialogResult As DialogResult = Windows.Forms.DialogResult.Cancel

    'コントロールの使用フラグ保存
    Private BlnCls_Enabled_TextBox() As Boolean = Nothing
    ''' <summary>
    ''' These arrays and the flags below hold the Enabled state of each search control, captured by
    ''' SetEnabled_SearchCtrl(False) and put back by SetEnabled_SearchCtrl(True), so rows that were
    ''' disabled before a search stay disabled after it. SetSearchKeyName sizes the arrays to five
    ''' entries, one per designer row.
    ''' </summary>
    Private BlnCls_Enabled_Label() As Boolean = Nothing
    Private BlnCls_Enabled_SearchCmb() As Boolean = Nothing
    Private BlnCls_Chk_AutoNoCount As Boolean = False
    ''' <summary>
    ''' The use-kind input box, label and combo are put back from these three flags after a search
    ''' instead of being forced on, because they stay off when UseKind is False.
    ''' </summary>
    Private BlnCls_UseTextBox As Boolean = False
    Private BlnCls_UseLabel As Boolean = False
    Private BlnCls_UseComboBox As Boolean = False


    'リストの取得「処理中」フラグ
    '　※複数の取得処理を並行して行うと問題が発生する為、処理を制御します
    Private BlnCls_Searching As Boolean = False
    '検索停止内容チェック
    Private BlnCls_SearchStopCheck As Boolean = False
    '検索中止
    Private BlnCls_SearchStop As Boolean = False

    '起動時設定済
    Private BlnCls_SetStartCtrlValue As Boolean = False
#End Region

#Region "HelpListResult戻り値を送るイベント"
    ''' <summary>
    ''' Raised on the OK and Cancel paths just before Close, with this form as sender; by then
    ''' Caller has been replaced by the form's Tag, and on OK SearchKeyList already holds the chosen
    ''' rows.
    ''' </summary>
    Public Delegate Sub HelpListResultEventHandler(ByVal sender As Object, ByVal e As NSD_HELPLIST_RESULT_STYLE)
    Public Event Event_HelpListResult As HelpListResultEventHandler
#End Region

#Region "処理状態固定値"
    ''' <summary>
    ''' The XML serialization attributes give the enum a short type name and write its members as
    ''' "0" and "1"; MAXINDEX is an alias of the last member, Style_Cancel (1), and is not a
    ''' separate result.
    ''' </summary>
    <Xml.Serialization.XmlType("E_NSD_T_H_S")>
    Public Enum NSD_HELPLIST_RESULT_STYLE
        <Xml.Serialization.XmlEnum("0")>
        Style_OK = 0
        <Xml.Serialization.XmlEnum("1")>
        Style_Cancel
        MAXINDEX = Style_Cancel
    End Enum
#End Region

#Region "OK_Button_Click - 前画面にOKで返す"
    '*******************************************************************************
    '　機能：前画面にOKで返す
    '　引数：なし
    '　戻値：なし
    '*******************************************************************************
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ' During a search with nothing selected, OK only records a stop request, which the
            ' next data-file event turns into a confirmation. With a selection it continues with
            ' the stop flag on, so the data file is told to stop before the result is returned.
            If BlnCls_Searching Then
                With LV_Data
                    If .SelectedItems Is Nothing OrElse .SelectedItems.Count = 0 Then
                        BlnCls_SearchStopCheck = True
                    Else
                        OK_Button_Click_Sub(True)
                    End If
                End With
            Else
                OK_Button_Click_Sub()
            End If
        Catch ex As Exception
            '処理を終了する
        End Try
    End Sub

    '*******************************************************************************
    '　機能：前画面にOKで返す
    '　引数：検索中止チェック
    '　戻値：なし
    '*******************************************************************************
    Private Sub OK_Button_Click_Sub(Optional ByVal BlnVal_StopCheck As Boolean = False)
        Dim StrSearch As String
        Dim IntCnt_Search As Integer
        Dim IntFor As Integer

        Try
            If BlnVal_StopCheck Then
                If BlnCls_Searching Then
                    ' Tells the shared data file to end its running search loop; the form's own
                    ' BlnCls_Searching is cleared later by the Finally block of GetSearchDataList,
                    ' not here.
                    ClsPub_DataFile.SearchStop = True
                End If
            End If
            With LV_Data
                ' Nothing selected shows a message and keeps the dialog open; no result event is
                ' raised and no settings are saved.
                If .SelectedItems Is Nothing OrElse .SelectedItems.Count = 0 Then
                    NSDMsgBox("データが選択されていません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1, Nothing)
                    Exit Sub
                End If

                ' SearchKeyList becomes exactly the selected rows, each row's Tag being the
                ' NSD_DATA_SearchKeyInfo that SearchGetOneDataEventHandler stored for it, in
                ' SelectedItems order. For example, two selected rows give a two-element array.
                ReDim Cls_SearchKeyList(.SelectedItems.Count - 1)
                For IntFor = 0 To Cls_SearchKeyList.Length - 1
                    Cls_SearchKeyList(IntFor) = .SelectedItems(IntFor).Tag
                Next

                ' The OK value ends ShowDialog for callers such as Btn_HelpList_Click, and a copy
                ' is kept in Cls_DialogResult so SearchOneDataCheckEventHandler can stop a search
                ' without asking once a single-select dialog has returned OK.
                DialogResult = DialogResult.OK

                ' Caller is overwritten with the form's Tag before the event is raised, so
                ' listeners that read the Caller property see the Tag value.
                Cls_Caller = Tag
                Cls_DialogResult = DialogResult
                'テキストボックスにデータ取得イベントを発生させる
                RaiseEvent Event_HelpListResult(Me, NSD_HELPLIST_RESULT_STYLE.Style_OK)

                '0050: 20061206
                '位置番号
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Help_SearchKeyNo(IntCls_TableNo) = Cmb_SearchKeyName.SelectedIndex
                'Index番号
                StrSearch = Nothing
                ' Builds a comma list of the condition indexes of the visible combos, skipping
                ' hidden ones. For example, combos 0 and 1 visible with indexes 4 and 6 give
                ' "4,6". Cmb_SearchKeyName_SelectedIndexChanged reads this list back by combo
                ' position when the form next loads.
                For IntCnt_Search = 0 To Cls_SearchComboBox.Length - 1
                    'コントロールの表示チェック
                    With Cls_SearchComboBox(IntCnt_Search)
                        'コントロールの表示がONか？
                        If .Visible Then
                            If Not String.IsNullOrEmpty(StrSearch) Then StrSearch = StrSearch & ","
                            StrSearch = StrSearch & .SelectedIndex.ToString
                        End If
                    End With
                Next
                ' The list and the auto-number check are stored under IntCls_TableNo, so each
                ' table keeps its own last conditions.
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Str_Help_SearchStringNo(IntCls_TableNo) = StrSearch
                '桁数自動調整
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Bln_Help_AutoStringCheck(IntCls_TableNo) = Chk_AutoNoCount.Checked

                ' If BlnCls_Searching is still set at this point, FormClosing cancels this close
                ' and only records a stop request.
                Close()
            End With
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Cancel_Button_Click - 前画面にCancelで返す"
    '*******************************************************************************
    '　機能：前画面にCancelで返す
    '　引数：なし
    '　戻値：なし
    '*******************************************************************************
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Exceptions from the cancel path are swallowed, so a failure leaves the dialog open
        ' without a message.
        Try
            Cancel_Button_Click_Sub()
        Catch ex As Exception

        End Try
    End Sub

    '*******************************************************************************
    '　機能：前画面にCancelで返す
    '　引数：なし
    '　戻値：なし
    '*******************************************************************************
    Private Sub Cancel_Button_Click_Sub()
        Try
            ' During a search, Cancel only records a stop request; the dialog stays open, and once
            ' the search has ended, a later Cancel takes the else branch and returns Cancel.
            If BlnCls_Searching Then
                BlnCls_SearchStopCheck = True
            Else
                'Cancelを返す
                DialogResult = DialogResult.Cancel

                Cls_Caller = Tag
                ' Kept so SearchOneDataCheckEventHandler sees that the last result was not OK and
                ' asks before stopping.
                Cls_DialogResult = DialogResult
                'テキストボックスにデータ取得イベントを発生させる
                RaiseEvent Event_HelpListResult(Me, NSD_HELPLIST_RESULT_STYLE.Style_Cancel)

                Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Title - ヘルプリストのタイトルプロパティ[String]"
    Public Property Title As String
        Get
            Return StrCls_Title
        End Get
        Set(value As String)
            StrCls_Title = value
        End Set
    End Property
#End Region

#Region "UseKind - 使用種類を表示するか？"
    Public Property UseKind As Boolean
        Get
            Return BlnCls_UseKind
        End Get
        Set(value As Boolean)
            BlnCls_UseKind = value
        End Set
    End Property
#End Region

#Region "SearchKeyList - 選択されたリスト情報プロパティ"
    Public Property SearchKeyList As NSDDataFile.NSD_DATA_SearchKeyInfo()
        Get
            Return Cls_SearchKeyList
        End Get
        Set(value As NSDDataFile.NSD_DATA_SearchKeyInfo())
            ' Stores a copy of the array made with Clone, so later changes to the caller's array
            ' itself do not reach the dialog; the elements are not copied and stay shared.
            Cls_SearchKeyList = value.Clone
        End Set
    End Property
#End Region

#Region "FileInfo - ファイル情報"
    Public Property FileInfo As NSDDataFile.NSD_DataFileInfo
        Get
            Return Cls_FileInfo
        End Get
        Set(value As NSDDataFile.NSD_DataFileInfo)
            Cls_FileInfo = value
        End Set
    End Property
#End Region

#Region "SearchInfoNo - 検索情報Index番号"
    ''' <summary>
    ''' Index into Cls_FileInfo.SearchInfo of the key to select at start; -1 selects the first key
    ''' offered. Cmb_SearchKeyName_SelectedIndexChanged overwrites it with the key the user picks.
    ''' </summary>
    Public Property SearchInfoNo As Integer
        Get
            Return IntCls_SearchInfoNo
        End Get
        Set(value As Integer)
            IntCls_SearchInfoNo = value
        End Set
    End Property
#End Region

#Region "FontSizeRate - フォントサイズ変更"
    ''' <summary>
    ''' Passed on to each NSDTextBox wrapper in SetSearchKeyName and to nested dialogs, so it must
    ''' be set before the form loads to take effect.
    ''' </summary>
    Public Property FontSizeRate As Single()
        Get
            Return SngCls_FontRate
        End Get
        Set(value As Single())
            SngCls_FontRate = value
        End Set
    End Property
#End Region

#Region "MultiSelect - ヘルプリストの複数項目選択ができるか？[Boolean]"
    ''' <summary>
    ''' Turning single selection on hides the select-all, deselect-all and invert buttons through
    ''' SetDataSelectButtonEnabled and makes LV_Data single-select. Btn_HelpList_Click sets this to
    ''' False for the nested dialogs it opens.
    ''' </summary>
    Public Property MultiSelect As Boolean
        Get
            Return BlnCls_MultiSelect
        End Get
        Set(value As Boolean)
            BlnCls_MultiSelect = value

            '一項目のみ選択はデータ選択ボタンの非表示
            If Not BlnCls_MultiSelect Then
                ' With MultiSelect False, SetDataSelectButtonEnabled hides the buttons whatever
                ' argument it is given, so the argument here does not matter.
                SetDataSelectButtonEnabled(False)
            End If

            '複数選択を許可するか？
            LV_Data.MultiSelect = BlnCls_MultiSelect

        End Set
    End Property
#End Region

#Region "TableNo - 選択された帳票Index番号"
    ''' <summary>
    ''' Position of the file in ClsPub_DataFile.UseTableName. Load recomputes it from
    ''' FileInfo.FileNo, and it indexes the per-table settings saved on OK and restored on load.
    ''' </summary>
    Public Property TableNo As Integer
        Get
            Return IntCls_TableNo
        End Get
        Set(value As Integer)
            IntCls_TableNo = value
        End Set
    End Property
#End Region

#Region "StyleNo - スタイル番号"
    Public Property StyleNo As Integer
        Get
            Return IntCls_StyleNo
        End Get
        Set(value As Integer)
            IntCls_StyleNo = value
        End Set
    End Property
#End Region

#Region "DataStyleFieldName - データのスタイルを保持する項目名"
    ''' <summary>
    ''' Passed to Read_AnyStyleDataFile when the file has more than one record type, so rows can be
    ''' read for files with mixed styles.
    ''' </summary>
    Public Property DataStyleFieldName As String
        Get
            Return StrCls_DataStyleFieldName
        End Get
        Set(value As String)
            StrCls_DataStyleFieldName = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Item type of the five condition combos. ToString returns Name, which is the text the combo
    ''' shows, and GetSearchDataList reads Int_GetStyle from the selected item of each row.
    ''' </summary>
    Public Class NSD_PG_HelpList_SearchKind
        Public Name As String = Nothing
        Public Int_GetStyle As NSDDataFile.NSD_SEARCH_GET_STYLE

        Public Sub New(ByVal StrVal_Name As String, ByVal IntVal_GetStyle As NSDDataFile.NSD_SEARCH_GET_STYLE)
            Try
                Name = StrVal_Name
                Int_GetStyle = IntVal_GetStyle
            Catch ex As Exception

            End Try
        End Sub

        Public Overrides Function ToString() As String
            Return Name
        End Function

    End Class

    ''' <summary>
    ''' Stored in a help button's Tag: the table to open, the field spec used to build the returned
    ''' text, and the input box that receives it. The layout code replaces it on each key change,
    ''' and FormClosed clears its text box reference.
    ''' </summary>
    Public Class NSD_PG_HelpListButtonInfo
        Public Int_TableNo As Integer
        Public Str_FieldNo As String
        Public Cls_TextBox As TextBox

        Public Sub New()
            Int_TableNo = 0
            Str_FieldNo = Nothing
            Cls_TextBox = Nothing
        End Sub
    End Class

#Region "DropDownComboButtonImage - 選択リストボタンイメージプロパティ"
    Public Property DropDownComboButtonImage As Bitmap
        Get
            Return Cls_DropDownComboButtonImage
        End Get
        Set(value As Bitmap)
            Cls_DropDownComboButtonImage = value
        End Set
    End Property
#End Region

#Region "Caller - 前の画面情報プロパティ"
    '前の画面情報のプロパティ
    Public Property Caller As Object
        Get

            Return Cls_Caller
        End Get
        Set(value As Object)
            Cls_Caller = value
        End Set
    End Property
#End Region

#Region "SFrm_HelpList_Activated - フォームアクティブイベント"
    Private Sub SFrm_HelpList_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        'フォームアクティブ時の処理を行います
        Try
            ' BlnCls_Start is never set True in this class, so on each activation focus goes back
            ' to the first search box whenever that box is enabled.
            If BlnCls_Start = False Then
                BlnCls_Start = False

                'フォーカスの設定
                If Txt_SearchString01.Enabled = True Then
                    Txt_SearchString01.Focus()
                End If

            End If

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Dialog_HelpList_Load[フォームロード処理]"
    Private Sub Dialog_HelpList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'フォームロード時の処理を行います
        Try
            Dim SysKind() As Type
            Dim IntFor As Integer

            ' Init_PGControl runs before anything else so the shared control setup is done before
            ' the search rows are built.
            Call Init_PGControl(Me)

            LV_Data.DBuffered = True

            ' Finds the position of this file in UseTableName by matching FileNo. If no entry
            ' matches, the previous value of IntCls_TableNo stays in place (default -1), and the
            ' saved-settings restore below is skipped.
            For IntFor = 0 To ClsPub_DataFile.UseTableName.Count - 1
                If Cls_FileInfo.FileNo = CType(ClsPub_DataFile.UseTableName(IntFor), NSDDataFile.NSD_DataFileInfoName).FileNo Then
                    IntCls_TableNo = IntFor
                    Exit For
                End If
            Next


            ToolStripStatusLabel1.Text = Nothing

            ' SetSearchKeyName stores the text box wrappers in Cls_CtrlInfo, so the object must
            ' exist before that call.
            If Cls_CtrlInfo Is Nothing Then
                Cls_CtrlInfo = New NSD_DenpyoDataInfo.NSD_OneTableCtrlInfo
            End If

            If Not String.IsNullOrEmpty(StrCls_Title) Then Text = StrCls_Title

            'フォームの初期設定
            '検索項目コンボにセット
            SetSearchKeyName()

            ' The use-kind row is shown and enabled only when the caller set UseKind before
            ' loading.
            Lbl_UseKind.Visible = BlnCls_UseKind
            Lbl_UseKind.Enabled = BlnCls_UseKind

            Txt_UseKind.Visible = BlnCls_UseKind
            Txt_UseKind.Enabled = BlnCls_UseKind

            ' Each item carries an NSD_DATA_USE_KIND value. GetSearchDataList reads Int_UseKind
            ' from the selected item to build the use-kind prefix of both search key records, so
            ' the default selection (index 0) searches for the first item's value.
            With Cmb_UseKind
                .Items.Clear()
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("使用中", NSDDataFile.NSD_DATA_USE_KIND.USE_OK))
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("停止中", NSDDataFile.NSD_DATA_USE_KIND.USE_STOP))
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("削除", NSDDataFile.NSD_DATA_USE_KIND.USE_DELETE))
                .SelectedIndex = 0
            End With
            Cmb_UseKind.Visible = BlnCls_UseKind
            Cmb_UseKind.Enabled = BlnCls_UseKind

            ' The flag was still True while SetSearchKeyName set the default condition of each
            ' combo, so those changes did not move focus. From here on,
            ' Cmb_SearchString_SelectedIndexChanged moves focus to the matching input box.
            BlnCls_Cmb_SearchString_SelectedIndexChanged = False

            'WaitAnime
            ReDim SysKind(0)
            ' Records the initial state of the form's controls, treating WaitAnime controls as a
            ' special type, applies the client's display-size style, and stores the resulting
            ' scale rate in SngPub_DispSizeRate.
            SysKind(0) = GetType(WaitAnime.WaitAnime)
            Using Cls_ControlInfo As New NSDClass.NSD_ControlStateInfo
                With Cls_ControlInfo
                    .UsePeculiarType = SysKind
                    .GetInitState(Me)
                    .SetStateStyle(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
                    SngPub_DispSizeRate = .GetStateRate(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
                End With
            End Using
            ' Centers the dialog through the shared start-position helper after the resize, so the
            ' centering uses the scaled size.
            Using Cls_SetStartPosition As New NSDClass.NSD_WindowsStartPosition
                Cls_SetStartPosition.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using

            ' Only the large display style changes the vertical gap between rows, from 5 to 7. Row
            ' positions set earlier in SetSearchKeyName used the old gap, but the layout that runs
            ' below uses the new one.
            Select Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize
                Case NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_NORMAL
                Case NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_MIDDLE
                Case NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_LARGE
                    IntCls_OneTextVerticalSpace = 7
                Case NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_SP_LARGE
            End Select


            'パラメータチェック
            If IntCls_TableNo <> -1 Then
                'コントロールの配置を設定
                BlnCls_SetStartCtrlValue = True

                ' SetSearchKeyName has already selected a key, which ran the layout once without
                ' the restore flag. If the saved key index equals the current one, assigning
                ' SelectedIndex would raise no event, so the handler is called directly to rerun
                ' the layout with the saved conditions. Otherwise the assignment itself raises the
                ' event.
                If Cmb_SearchKeyName.SelectedIndex = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Help_SearchKeyNo(IntCls_TableNo) Then
                    Cmb_SearchKeyName_SelectedIndexChanged(Cmb_SearchKeyName, EventArgs.Empty)
                Else
                    Cmb_SearchKeyName.SelectedIndex = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Help_SearchKeyNo(IntCls_TableNo)
                End If

            End If

        Catch ex As Exception

        Finally
            ' Cleared in Finally so later key changes by the user do not apply the saved condition
            ' indexes again.
            BlnCls_SetStartCtrlValue = False

        End Try
    End Sub


#End Region

#Region "ドキュメント表示フォーム - キーダウン処理"
    Private Sub SFrm_HelpList_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        'キーダウン処理を行います
        Try
            Select Case e.KeyCode
                ' The end key maps to cancel and the look-folder key to searching; both key codes
                ' come from the system key settings, not from fixed Keys values.
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_END
                    Cancel_Button_Click_Sub()
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_LookFolder
                    GetSearchDataList()
            End Select

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "ドキュメント表示フォーム - フォームクローズ動作"
    Private Sub SFrm_HelpList_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'フォームを閉じるときの処理を行います
        Try


            ' Refuses to close while a search is running and records a stop request instead, which
            ' the next search event turns into a confirmation prompt.
            If BlnCls_Searching Then
                BlnCls_SearchStopCheck = True
                e.Cancel = True
            End If

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Dialog_HelpList_FormClosed - フォームクローズ時処理"
    Private Sub Dialog_HelpList_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Dim IntFor As Integer

        ' Detaches every handler this class attached and drops the control and info references, so
        ' the form and the shared data-file objects do not keep each other alive after closing.
        Try
            '2019.01.18 (ヌルを入れる、外部参照を切る。GC)
            If Cls_HelpComboBoxList IsNot Nothing Then
                For IntFor = 0 To Cls_HelpComboBoxList.Length - 1
                    If Cls_HelpComboBoxList(IntFor) IsNot Nothing Then
                        Cls_HelpComboBoxList(IntFor).Cls_SearchDataNameInfo = Nothing
                        Cls_HelpComboBoxList(IntFor) = Nothing
                    End If
                Next IntFor
                Cls_HelpComboBoxList = Nothing
            End If

            If Cls_SearchLabel IsNot Nothing Then
                For IntFor = 0 To Cls_SearchLabel.Length - 1
                    Cls_SearchLabel(IntFor) = Nothing
                Next IntFor
                Cls_SearchLabel = Nothing
            End If

            If Cls_HelpList IsNot Nothing Then
                For IntFor = 0 To Cls_HelpList.Length - 1
                    ' Detached before the array entry is cleared, because the button is a designer
                    ' control that outlives this array.
                    RemoveHandler Cls_HelpList(IntFor).Click, AddressOf Btn_HelpList_Click
                    If Cls_HelpList(IntFor).Tag IsNot Nothing Then
                        CType(Cls_HelpList(IntFor).Tag, NSD_PG_HelpListButtonInfo).Cls_TextBox = Nothing
                    End If
                    Cls_HelpList(IntFor).Tag = Nothing
                    If Cls_HelpList(IntFor).BackgroundImage IsNot Nothing Then
                        ' Each button holds its own Clone of the drop-down image from
                        ' SetSearchKeyName, so disposing it here does not affect
                        ' Cls_DropDownComboButtonImage or the other buttons.
                        Cls_HelpList(IntFor).BackgroundImage.Dispose()
                        Cls_HelpList(IntFor).BackgroundImage = Nothing
                    End If
                    Cls_HelpList(IntFor) = Nothing
                Next IntFor
                Cls_HelpList = Nothing
            End If
            If Cls_UseTextBox IsNot Nothing Then
                Cls_UseTextBox.Dispose()
                Cls_UseTextBox = Nothing
            End If
            If Cls_CtrlInfo IsNot Nothing Then
                If Cls_CtrlInfo.Cls_TextBox IsNot Nothing Then
                    For IntFor = 0 To Cls_CtrlInfo.Cls_TextBox.Length - 1
                        ' Both handlers attached in SetSearchKeyName are removed before the
                        ' NSDTextBox wrapper is disposed; the designer text box it wraps is not
                        ' disposed here.
                        RemoveHandler Cls_CtrlInfo.Cls_TextBox(IntFor).SetTextBox.KeyDown, AddressOf Txt_SearchTextBox_KeyDown
                        RemoveHandler Cls_CtrlInfo.Cls_TextBox(IntFor).Event_TextKeyDown, AddressOf TextKeyDown
                        Cls_CtrlInfo.Cls_TextBox(IntFor).Dispose()
                        Cls_CtrlInfo.Cls_TextBox(IntFor) = Nothing
                    Next
                    Cls_CtrlInfo.Cls_TextBox = Nothing
                End If
            End If

            If Cls_SearchComboBox IsNot Nothing Then
                For IntFor = 0 To Cls_SearchComboBox.Length - 1
                    RemoveHandler Cls_SearchComboBox(IntFor).SelectedIndexChanged, AddressOf Cmb_SearchString_SelectedIndexChanged
                    Cls_SearchComboBox(IntFor) = Nothing
                Next IntFor
                Cls_SearchComboBox = Nothing
            End If

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "SetSearchKeyName - 検索データ名称をコンボボックスにセット"
    ''' <summary>
    ''' Runs once from Load: it fills the key combo, sizes and binds the control arrays to the five
    ''' designer rows, fills the condition combos and selects the starting key, which runs the first
    ''' layout through SelectedIndexChanged.
    ''' </summary>
    Private Sub SetSearchKeyName()
        'データフィールド名称をリストにセット
        Dim IntCnt_Field As Integer
        Dim IntCnt_Control As Integer
        Dim IntMax_ControlCount As Integer
        Dim IntFor As Integer

        Dim Cls_One As NSDSearchDataInfo.NSD_HelpSelsectDispInfo

        Dim CtrlPos_MaxTop As Integer

        Dim Cls_ControlInfo As NSDClass.NSD_ControlInfo

        Try

            '検索項目書きだし
            Cmb_SearchKeyName.Items.Clear()

            With Cls_FileInfo
                ' A file with no search definitions leaves the key combo empty and every control
                ' array Nothing, so the later handlers work on empty state.
                If .SearchInfo Is Nothing Then Exit Sub
                For IntFor = 0 To .SearchInfo.Length - 1
                    ' Only definitions whose first DispHelpList flag is set are offered in the
                    ' combo. For example, if definitions 0 and 2 are offered, combo positions 0
                    ' and 1 hold Int_Index 0 and 2.
                    If .SearchInfo(IntFor).SearchHelpDispInfo.DispHelpList(0) Then
                        ReDim Preserve Cls_HelpComboBoxList(IntFor)
                        Cls_HelpComboBoxList(IntFor) = New NSDSearchDataInfo.NSD_HelpSelsectDispInfo
                        Cls_HelpComboBoxList(IntFor).Cls_SearchDataNameInfo = .SearchInfo(IntFor)
                        Cls_HelpComboBoxList(IntFor).Name = Cls_HelpComboBoxList(IntFor).Cls_SearchDataNameInfo.Name.Clone
                        Cls_HelpComboBoxList(IntFor).Int_Index = IntFor

                        Cmb_SearchKeyName.Items.Add(Cls_HelpComboBoxList(IntFor))
                    End If
                Next IntFor
            End With
            ' One flag per designer row (indexes 0 to 4), used by SetEnabled_SearchCtrl.
            ReDim BlnCls_Enabled_TextBox(4)
            ReDim BlnCls_Enabled_Label(4)
            ReDim BlnCls_Enabled_SearchCmb(4)

            '最大のコントロール数を調査
            IntMax_ControlCount = 0
            Cls_SearchFieldInfo = Nothing

            With Cls_FileInfo
                ' Walks every definition, including ones not offered in the combo.
                ' IntMax_ControlCount ends as the largest FieldNames.Length - 1, which is the
                ' highest row index any key needs; for example, keys with 1, 3 and 2 fields give
                ' 2, so three rows are bound. Each Cls_SearchFieldInfo entry gets its field names
                ' joined with commas, so {"A","B"} becomes "A,B".
                For IntCnt_Field = 0 To .SearchInfo.Length - 1
                    'for検索項目
                    If IntMax_ControlCount < .SearchInfo(IntCnt_Field).FieldNames.Length - 1 Then
                        IntMax_ControlCount = .SearchInfo(IntCnt_Field).FieldNames.Length - 1
                    End If

                    ReDim Preserve Cls_SearchFieldInfo(IntCls_SearchKeyItemCount)
                    Cls_SearchFieldInfo(IntCls_SearchKeyItemCount) = New NSDDataFile.NSD_SEARCH_KEY_FIELD_INFO

                    With Cls_SearchFieldInfo(IntCls_SearchKeyItemCount)

                        'フィールド名称
                        .FieldName = Nothing
                        For IntFor = 0 To Cls_FileInfo.SearchInfo(IntCnt_Field).FieldNames.Length - 1
                            'フィールド名称書出し
                            If Not String.IsNullOrEmpty(.FieldName) Then .FieldName = .FieldName & ","
                            .FieldName = .FieldName & Cls_FileInfo.SearchInfo(IntCnt_Field).FieldNames(IntFor).Clone
                        Next

                        .SearchData = Nothing
                    End With

                    IntCls_SearchKeyItemCount += 1
                Next IntCnt_Field
            End With

            ' Used below as the vertical gap when stacking each condition combo under the previous
            ' one.
            CtrlPos_MaxTop = IntCls_OneTextVerticalSpace
            'コントロールバンクの設定
            '検索用テキストボックス
            ReDim Cls_CtrlInfo.Cls_TextBox(IntMax_ControlCount)
            ' Wraps the five designer input boxes in NSDTextBox objects. If a key has more than
            ' five fields, the GoTo leaves the loop at index 5 and those array slots stay Nothing.
            For IntCnt_Control = 0 To Cls_CtrlInfo.Cls_TextBox.Length - 1
                Cls_CtrlInfo.Cls_TextBox(IntCnt_Control) = New NSDTextBox
                Select Case IntCnt_Control
                    Case 0
                        Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox = Txt_SearchString01

                    Case 1
                        Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox = Txt_SearchString02

                    Case 2
                        Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox = Txt_SearchString03

                    Case 3
                        Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox = Txt_SearchString04

                    Case 4
                        Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox = Txt_SearchString05

                    Case Else
                        GoTo NextExit
                End Select

                ' Rows after the first are switched on here;
                ' Cmb_SearchKeyName_SelectedIndexChanged later hides the rows the chosen key does
                ' not use.
                If IntCnt_Control <> 0 Then
                    Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Visible = True
                    Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Enabled = True
                End If

                With Cls_CtrlInfo.Cls_TextBox(IntCnt_Control)

                    .InputString = NSDTextBox.INPUT_STRING.ALL
                    .GotFocusSelectedText = True
                    .BackColorChange = True
                    .LabelColorChange = True
                    .SetToolStripStatusLabel = ToolStripStatusLabel1
                    .InputTextChangeWidth = False
                    .InputTextSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize

                    .FontSizeRate = SngCls_FontRate
                    .SetInputFont = New Font(.SetTextBox.Font.FontFamily, GetTextFontSize(NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.UNINIT_DATA, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.UNINIT_DATA))
                    .GotFocusColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
                    .GotFocus_LabelColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor
                    .GotFocus_ComboBoxColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
                    .TextBoxForColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TextForColor
                End With

                ' The raw KeyDown drives focus movement between rows, and the wrapper's
                ' Event_TextKeyDown handles the help-list key. FormClosed removes both.
                AddHandler Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.KeyDown, AddressOf Txt_SearchTextBox_KeyDown
                AddHandler Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).Event_TextKeyDown, AddressOf TextKeyDown

            Next IntCnt_Control
NextExit:

            ' The default drop-down image is fetched only if the caller did not supply one. Each
            ' button below gets its own Clone of it so FormClosed can dispose each one separately.
            If Cls_DropDownComboButtonImage Is Nothing Then
                Cls_ControlInfo = New NSDClass.NSD_ControlInfo
                Cls_DropDownComboButtonImage = Cls_ControlInfo.GetDropDownComboButtonImage()
                Cls_ControlInfo = Nothing

            End If

            ReDim Cls_HelpList(IntMax_ControlCount)
            For IntCnt_Control = 0 To Cls_HelpList.Length - 1

                Select Case IntCnt_Control
                    Case 0
                        Cls_HelpList(IntCnt_Control) = Btn_HelpList01

                    Case 1
                        Cls_HelpList(IntCnt_Control) = Btn_HelpList02

                    Case 2
                        Cls_HelpList(IntCnt_Control) = Btn_HelpList03

                    Case 3
                        Cls_HelpList(IntCnt_Control) = Btn_HelpList04

                    Case 4
                        Cls_HelpList(IntCnt_Control) = Btn_HelpList05

                    Case Else
                        GoTo NextExit1
                End Select
                If Cls_DropDownComboButtonImage IsNot Nothing Then
                    Cls_HelpList(IntCnt_Control).BackgroundImage = Cls_DropDownComboButtonImage.Clone
                End If
                ' Every bound help button shares one click handler, which finds its target table
                ' and text box through the button's Tag.
                AddHandler Cls_HelpList(IntCnt_Control).Click, AddressOf Btn_HelpList_Click
            Next IntCnt_Control
NextExit1:

            '使用種類テキストボックス
            Cls_UseTextBox = New NSDTextBox
            ' The use-kind box is linked to Cmb_UseKind and accepts only digits. Its KeyDown
            ' shares the row navigation handler, which tells it apart by comparing the sender with
            ' Cls_UseTextBox.SetTextBox.
            With Cls_UseTextBox
                .SetTextBox = Txt_UseKind
                .SetComboBox = Cmb_UseKind
                '入力可能文字列
                .InputString = NSDTextBox.INPUT_STRING.Number
                .GotFocusSelectedText = True
                .BackColorChange = True
                .LabelColorChange = True
                .SetToolStripStatusLabel = ToolStripStatusLabel1
                .InputTextChangeWidth = False
                .InputTextSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize
                .FontSizeRate = SngCls_FontRate
                .SetInputFont = New Font(.SetTextBox.Font.FontFamily, GetTextFontSize(NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.UNINIT_DATA, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.UNINIT_DATA))
                .InputCustomMsg = "使用種類(0:使用中 1:停止中 2:削除)を入力します。"
                .GotFocusColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
                .GotFocus_LabelColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor
                .GotFocus_ComboBoxColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
                .TextBoxForColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TextForColor
            End With
            AddHandler Cls_UseTextBox.SetTextBox.KeyDown, AddressOf Txt_SearchTextBox_KeyDown

            '検索項目用ラベル
            ReDim Cls_SearchLabel(IntMax_ControlCount)
            ' The label loop runs over the text box array, so both arrays cover the same row
            ' indexes.
            For IntCnt_Control = 0 To Cls_CtrlInfo.Cls_TextBox.Length - 1
                Select Case IntCnt_Control
                    Case 0
                        Cls_SearchLabel(IntCnt_Control) = Lbl_SearchString01

                    Case 1
                        Cls_SearchLabel(IntCnt_Control) = Lbl_SearchString02

                    Case 2
                        Cls_SearchLabel(IntCnt_Control) = Lbl_SearchString03

                    Case 3
                        Cls_SearchLabel(IntCnt_Control) = Lbl_SearchString04

                    Case 4
                        Cls_SearchLabel(IntCnt_Control) = Lbl_SearchString05

                    Case Else
                        GoTo NextExit2
                End Select
            Next IntCnt_Control
NextExit2:

            '検索項目用コンボボックス
            ReDim Cls_SearchComboBox(IntMax_ControlCount)

            ' Each condition combo gets the same ten condition kinds in a fixed order, with index
            ' 4 (greater than or equal) as the default. Saved settings restore these by index, so
            ' reordering the items would change the meaning of stored settings.
            For IntCnt_Control = 0 To Cls_SearchComboBox.Length - 1
                Select Case IntCnt_Control
                    Case 0
                        Cls_SearchComboBox(IntCnt_Control) = Cmb_SearchString01

                    Case 1
                        Cls_SearchComboBox(IntCnt_Control) = Cmb_SearchString02

                    Case 2
                        Cls_SearchComboBox(IntCnt_Control) = Cmb_SearchString03

                    Case 3
                        Cls_SearchComboBox(IntCnt_Control) = Cmb_SearchString04

                    Case 4
                        Cls_SearchComboBox(IntCnt_Control) = Cmb_SearchString05

                    Case Else
                        GoTo NextExit3
                End Select

                With Cls_SearchComboBox(IntCnt_Control)
                    '検索項目区分
                    .Items.Clear()
                    .Items.Add(New NSD_PG_HelpList_SearchKind("同じ (=)", NSDDataFile.NSD_SEARCH_GET_STYLE.GET_EQUAL))
                    .Items.Add(New NSD_PG_HelpList_SearchKind("小さい (<)", NSDDataFile.NSD_SEARCH_GET_STYLE.GET_LT))
                    .Items.Add(New NSD_PG_HelpList_SearchKind("大きい (>)", NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT))
                    .Items.Add(New NSD_PG_HelpList_SearchKind("同じか小さい (<=)", NSDDataFile.NSD_SEARCH_GET_STYLE.GET_LT_EQUAL))
                    .Items.Add(New NSD_PG_HelpList_SearchKind("同じか大きい (>=)", NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT_EQUAL))
                    .Items.Add(New NSD_PG_HelpList_SearchKind("等しくない (<>)", NSDDataFile.NSD_SEARCH_GET_STYLE.GET_NOT_EQUAL))
                    .Items.Add(New NSD_PG_HelpList_SearchKind("含まれる (Like)", NSDDataFile.NSD_SEARCH_GET_STYLE.GET_CONTAIN))
                    .Items.Add(New NSD_PG_HelpList_SearchKind("含まれない (Not Like)", NSDDataFile.NSD_SEARCH_GET_STYLE.GET_NOTCONTAIN))
                    .Items.Add(New NSD_PG_HelpList_SearchKind("先頭一致", NSDDataFile.NSD_SEARCH_GET_STYLE.GET_FIRST_EQUAL))
                    .Items.Add(New NSD_PG_HelpList_SearchKind("後方一致", NSDDataFile.NSD_SEARCH_GET_STYLE.GET_LAST_EQUAL))
                    .SelectedIndex = 4

                    If IntCnt_Control <> 0 Then
                        ' Each combo after the first sits under the previous one. For example, a
                        ' previous combo at top 2 with height 20 and gap 5 puts this one at 27.
                        .Top = Cls_SearchComboBox(IntCnt_Control - 1).Top + Cls_SearchComboBox(IntCnt_Control - 1).Height + CtrlPos_MaxTop
                        .Visible = True
                        .Enabled = True
                    End If

                    ' The row index in Tag lets Cmb_SearchString_SelectedIndexChanged focus the
                    ' input box of the same row.
                    .Tag = IntCnt_Control

                End With

                '検索項目コンボにイベントを設定
                AddHandler Cls_SearchComboBox(IntCnt_Control).SelectedIndexChanged, AddressOf Cmb_SearchString_SelectedIndexChanged
            Next IntCnt_Control
NextExit3:

            '検索に使用する項目情報を配置
            If Cmb_SearchKeyName.Items.Count <> 0 Then
                ' With a requested definition, the combo item whose Int_Index matches is selected;
                ' if none matches, nothing is selected and no layout runs. With -1, the first item
                ' is selected. Each assignment raises SelectedIndexChanged, which builds the
                ' layout.
                If IntCls_SearchInfoNo <> -1 Then
                    For IntFor = 0 To Cmb_SearchKeyName.Items.Count - 1
                        Cls_One = Cmb_SearchKeyName.Items(IntFor)
                        If Cls_One.Int_Index = IntCls_SearchInfoNo Then
                            Cmb_SearchKeyName.SelectedIndex = IntFor
                            Exit For
                        End If
                    Next IntFor
                Else
                    Cmb_SearchKeyName.SelectedIndex = 0
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Cmb_SearchKeyName_SelectedIndexChanged - 検索キー名選択"
    ''' <summary>
    ''' Rebuilds everything that depends on the key: the list columns, the caption, condition combo
    ''' and input box of each row, the help buttons and their Tag info, the use-kind row, and the
    ''' list's top and height. During load it also restores the saved conditions.
    ''' </summary>
    Private Sub Cmb_SearchKeyName_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Cmb_SearchKeyName.SelectedIndexChanged
        '検索項目情報の表示
        Dim Style As NSDSearchDataInfo.NSD_HelpSelsectDispInfo
        Dim IntCnt_Column As Integer
        Dim BlnVisible As Boolean

        Dim IntCnt_Search As Integer
        Dim IntCnt_Field As Integer
        Dim IntCnt_Control As Integer
        Dim IntLcount As Integer
        Dim StrCmp As Integer

        Dim CtrlPos_Top As Integer
        Dim CtrlPos_MaxTop As Integer
        Dim CtrlPos_Left As Integer

        Dim StrSearchString As String
        Dim Cls_HelpButton As NSD_PG_HelpListButtonInfo
        Dim StrCmpSplit() As String
        Dim IntFor As Integer
        Dim StrSearchData() As String

        Try

            Cls_SearchInfo = Nothing

            ' The selected item must be an NSD_HelpSelsectDispInfo; its Int_Index (not the combo
            ' position) indexes SearchInfo and SearchHelpDispInfo for the rest of this handler and
            ' for searching.
            Style = Cmb_SearchKeyName.SelectedItem
            Cls_SearchInfo = Style.Cls_SearchDataNameInfo
            IntCls_SearchInfoNo = Style.Int_Index
            '0035:20060612
            If IntCls_TableNo <> -1 Then
                ' For tables without master numbering, the auto-number option is unchecked and
                ' disabled.
                If ClsPub_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo(IntCls_TableNo) = False Then
                    'チェックを入れない
                    Chk_AutoNoCount.Checked = False
                    Chk_AutoNoCount.Enabled = False
                End If

            End If
            ' Old rows and columns belong to the previous key, so both are cleared. The columns
            ' are then rebuilt from the display names flagged in DispHelpList, using their
            ' configured widths.
            With LV_Data
                .Items.Clear()
                .Columns.Clear()
            End With


            If Cls_FileInfo IsNot Nothing Then
                If Cls_FileInfo.SearchHelpDispInfo IsNot Nothing Then
                    With Cls_FileInfo.SearchHelpDispInfo(IntCls_SearchInfoNo)
                        For IntCnt_Column = 0 To .DispNames.Length - 1
                            '表示項目の場合
                            If .DispHelpList(IntCnt_Column) Then
                                LV_Data.Columns.Add(.DispNames(IntCnt_Column), .Width(IntCnt_Column))
                            End If
                        Next IntCnt_Column
                    End With
                End If
            End If

            ' The select buttons stay off until a search produces rows.
            SetDataSelectButtonEnabled(False)

            If Cls_FileInfo IsNot Nothing Then
                With Cls_FileInfo
                    If .SearchInfo Is Nothing Then Exit Sub

                    If Cls_CtrlInfo.Cls_TextBox Is Nothing Then Exit Sub

                    BlnVisible = False '使用種類の位置を決定する為

                    '初期化
                    IntCnt_Control = 0
                    ' The number of key fields decides the layout: one field uses a single row
                    ' with no caption, and more than one field uses a labelled row per field.
                    IntCnt_Field = .SearchInfo(IntCls_SearchInfoNo).FieldNames.Length
                    StrSearchData = Nothing

                    IntLcount = 0
                    IntCnt_Column = 0
                    ' SubDispNames(0) is a comma list of captions for rows 1 and after. For
                    ' example, "Code,Name" gives row 1 "Code" and row 2 "Name".
                    If .SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.SubDispNames IsNot Nothing Then
                        If .SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.SubDispNames(0) IsNot Nothing Then
                            StrSearchData = (.SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.SubDispNames(0)).Split(",")
                        End If
                    End If

                    If IntCnt_Field <> 1 Then
                        If StrSearchData IsNot Nothing Then

                            ' Measures the widest caption by putting each one, and the use-kind
                            ' caption, into the dummy label; DoEvents lets its Width update before
                            ' it is read. The widest value becomes the width of every caption
                            ' label, so all condition combos line up.
                            For IntCnt_Search = 0 To Cls_CtrlInfo.Cls_TextBox.Length - 1
                                'テキストボックスの設定
                                If IntCnt_Search = 0 Then
                                    If String.IsNullOrEmpty(.SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.MainDispNames(0)) Then
                                        Lbl_SearchStringDummy.Text = .SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.DispNames(0)
                                    Else
                                        Lbl_SearchStringDummy.Text = .SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.MainDispNames(0)
                                    End If
                                Else
                                    ' Only FieldNames.Length - 1 sub captions are used. For
                                    ' example, three fields use captions 0 and 1, and rows after
                                    ' that keep the last measured text.
                                    If (IntCnt_Field - 1) > IntCnt_Column Then
                                        Lbl_SearchStringDummy.Text = StrSearchData(IntCnt_Column)
                                        IntCnt_Column += 1
                                    End If
                                End If

                                Application.DoEvents()
                                If IntLcount < Lbl_SearchStringDummy.Width Then
                                    IntLcount = Lbl_SearchStringDummy.Width
                                End If

                            Next IntCnt_Search
                            '使用種類
                            Lbl_SearchStringDummy.Text = Lbl_UseKind.Text

                            If IntLcount < Lbl_SearchStringDummy.Width Then
                                IntLcount = Lbl_SearchStringDummy.Width
                            End If


                        End If
                    End If

                    CtrlPos_MaxTop = 0
                    CtrlPos_Left = 0
                    IntCnt_Column = 0
                    StrCmp = 0
                    ' CtrlPos_Top walks down the form as rows are placed; StrCmp and CtrlPos_Left
                    ' remember positions for the use-kind row.
                    CtrlPos_Top = IntCls_FirstCtrlTop
                    For IntCnt_Control = 0 To Cls_CtrlInfo.Cls_TextBox.Length - 1

                        'この検索項目に割り当てた、データ数よりも多いデータか
                        If IntCnt_Control <= (IntCnt_Field - 1) Then
                            BlnVisible = True
                        Else
                            BlnVisible = False
                        End If

                        ' Single-field layout: no caption, the condition combo starts just right
                        ' of the key combo, and the input box follows the combo; rows keep their
                        ' designer tops.
                        If IntCnt_Field = 1 Then
                            Cls_SearchLabel(IntCnt_Control).Visible = False
                            Cls_SearchLabel(IntCnt_Control).Enabled = False

                            Cls_SearchComboBox(IntCnt_Control).Visible = BlnVisible
                            Cls_SearchComboBox(IntCnt_Control).Enabled = BlnVisible
                            Cls_SearchComboBox(IntCnt_Control).TabStop = BlnVisible
                            Cls_SearchComboBox(IntCnt_Control).Left = Cmb_SearchKeyName.Left + Cmb_SearchKeyName.Width + IntCls_OneTexthorizontalSpace
                            StrCmp = Cmb_SearchKeyName.Left + Cmb_SearchKeyName.Width + IntCls_OneTexthorizontalSpace
                            Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Visible = BlnVisible
                            Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Enabled = BlnVisible
                            Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.TabStop = BlnVisible
                            Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Left = Cls_SearchComboBox(IntCnt_Control).Left + Cls_SearchComboBox(IntCnt_Control).Width + IntCls_OneTexthorizontalSpace

                            Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetButton = Nothing
                            ' A help table number of -1 or 0 means no help button, so the input
                            ' box stretches to the search button. Otherwise the box is narrowed by
                            ' the button width and the button sits at its right edge. For example,
                            ' search button left 600, box left 300, button width 20 and gap 5 give
                            ' width 275 with the button at 575.
                            Select Case Cls_FileInfo.SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.HelpListTableNo(0)
                                '非表示の場合
                                Case -1, 0
                                    '1の時位置を設定する
                                    Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Width = Btn_SearchData.Left - IntCls_OneTexthorizontalSpace - Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Left
                                    Cls_HelpList(IntCnt_Control).Enabled = False
                                    Cls_HelpList(IntCnt_Control).Visible = False
                                    '0041: 20070612
                                    If Cls_HelpList(IntCnt_Control).Tag IsNot Nothing Then
                                        CType(Cls_HelpList(IntCnt_Control).Tag, NSD_PG_HelpListButtonInfo).Cls_TextBox = Nothing
                                        Cls_HelpList(IntCnt_Control).Tag = Nothing
                                    End If
                                Case Else
                                    '1の時位置を設定する
                                    Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Width = Btn_SearchData.Left - Cls_HelpList(IntCnt_Control).Width - IntCls_OneTexthorizontalSpace - Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Left
                                    Cls_HelpList(IntCnt_Control).Top = Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Top
                                    Cls_HelpList(IntCnt_Control).Left = Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Left + Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Width
                                    Cls_HelpList(IntCnt_Control).Enabled = True
                                    Cls_HelpList(IntCnt_Control).Visible = True
                                    '0041: 20070612
                                    If Cls_HelpList(IntCnt_Control).Tag IsNot Nothing Then
                                        CType(Cls_HelpList(IntCnt_Control).Tag, NSD_PG_HelpListButtonInfo).Cls_TextBox = Nothing
                                        Cls_HelpList(IntCnt_Control).Tag = Nothing
                                    End If
                                    ' Builds the info that Btn_HelpList_Click reads: the table to
                                    ' open, the "+"/"Or" field spec and the box to fill. SetButton
                                    ' lets TextKeyDown press this button from the keyboard.
                                    Cls_HelpButton = New NSD_PG_HelpListButtonInfo
                                    Cls_HelpButton.Int_TableNo = Cls_FileInfo.SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.HelpListTableNo(0)
                                    Cls_HelpButton.Str_FieldNo = Cls_FileInfo.SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.HelpValueField(0)
                                    Cls_HelpButton.Cls_TextBox = Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox
                                    Cls_HelpList(IntCnt_Control).Tag = Cls_HelpButton
                                    Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetButton = Cls_HelpList(IntCnt_Control)
                            End Select

                            'サブ項目ありのとき
                            If String.IsNullOrEmpty(.SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.DispNames(0)) Then
                                ' The status message comes from the key name when DispNames(0) is
                                ' empty, otherwise from MainDispNames(0) or DispNames(0). The
                                ' NSDTextBox wrapper shows it with "を入力します。" appended.
                                Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).InputCustomMsg = Cmb_SearchKeyName.SelectedItem.Name
                            Else
                                'ヘルプリストのタイトル記載あり
                                If String.IsNullOrEmpty(.SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.MainDispNames(0)) Then
                                    Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).InputCustomMsg = .SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.DispNames(0)
                                Else
                                    Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).InputCustomMsg = .SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.MainDispNames(0)
                                End If
                            End If
                            Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).InputCustomMsg = Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).InputCustomMsg & "を入力します。"

                            If BlnVisible Then
                                CtrlPos_Top = CtrlPos_Top + IntCls_SearchItemLineHeight
                            End If
                        Else


                            '検索のラベル
                            Cls_SearchLabel(IntCnt_Control).Top = CtrlPos_Top
                            Cls_SearchLabel(IntCnt_Control).Left = Cmb_SearchKeyName.Left + Cmb_SearchKeyName.Width + IntCls_OneTexthorizontalSpace
                            Cls_SearchLabel(IntCnt_Control).Width = IntLcount
                            'サブ項目ありのとき
                            If IntCnt_Control = 0 Then
                                If String.IsNullOrEmpty(.SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.MainDispNames(0)) Then
                                    Cls_SearchLabel(IntCnt_Control).Text = .SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.DispNames(0)
                                Else
                                    'ヘルプリストのタイトル記載あり
                                    Cls_SearchLabel(IntCnt_Control).Text = .SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.MainDispNames(0)
                                End If

                                '入力値チェック用メッセージ作成
                                If String.IsNullOrEmpty(.SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.DispNames(0)) Then
                                    Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).InputCustomMsg = Cmb_SearchKeyName.SelectedItem.Name
                                Else
                                    'ヘルプリストのタイトル記載あり
                                    If String.IsNullOrEmpty(.SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.MainDispNames(0)) Then
                                        Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).InputCustomMsg = .SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.DispNames(0)
                                    Else
                                        Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).InputCustomMsg = .SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.MainDispNames(0)
                                    End If
                                End If

                                Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).InputCustomMsg = Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).InputCustomMsg & "を入力します。"

                            Else
                                '検索キー名
                                'サブ項目ありのとき
                                If StrSearchData IsNot Nothing Then
                                    If (IntCnt_Field - 1) > IntCnt_Column Then
                                        Cls_SearchLabel(IntCnt_Control).Text = StrSearchData(IntCnt_Column)
                                        IntCnt_Column += 1
                                    Else
                                        Cls_SearchLabel(IntCnt_Control).Text = Nothing
                                    End If
                                Else
                                    Cls_SearchLabel(IntCnt_Control).Text = Nothing
                                End If

                                Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).InputCustomMsg = Cls_SearchLabel(IntCnt_Control).Text & "を入力します。"

                            End If

                            ' Visibility is decided again from the caption: a row with an empty
                            ' caption is hidden even if it is within the field count. StrCmp keeps
                            ' the caption left edge so the use-kind label can line up with it.
                            BlnVisible = Not String.IsNullOrEmpty(Cls_SearchLabel(IntCnt_Control).Text)
                            Cls_SearchLabel(IntCnt_Control).Visible = BlnVisible
                            Cls_SearchLabel(IntCnt_Control).Enabled = BlnVisible
                            '条件
                            If BlnVisible Then StrCmp = Cls_SearchLabel(IntCnt_Control).Left

                            Cls_SearchComboBox(IntCnt_Control).Top = CtrlPos_Top
                            Cls_SearchComboBox(IntCnt_Control).Visible = BlnVisible
                            Cls_SearchComboBox(IntCnt_Control).Enabled = BlnVisible
                            Cls_SearchComboBox(IntCnt_Control).TabStop = BlnVisible
                            Cls_SearchComboBox(IntCnt_Control).Left = Cls_SearchLabel(IntCnt_Control).Left + Cls_SearchLabel(IntCnt_Control).Width + IntCls_OneTexthorizontalSpace

                            'テキストボックス
                            Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Top = CtrlPos_Top + 1
                            Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Visible = BlnVisible
                            Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Enabled = BlnVisible
                            Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.TabStop = BlnVisible
                            Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Left = Cls_SearchComboBox(IntCnt_Control).Left + Cls_SearchComboBox(IntCnt_Control).Width + IntCls_OneTexthorizontalSpace

                            Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetButton = Nothing
                            ' Same help-button choice as the single-field case, but each row uses
                            ' its own HelpListTableNo and HelpValueField entry.
                            Select Case Cls_FileInfo.SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.HelpListTableNo(IntCnt_Control)
                                '非表示の場合
                                Case -1, 0
                                    '1の時位置を設定する
                                    Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Width = Btn_SearchData.Left - IntCls_OneTexthorizontalSpace - Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Left
                                    Cls_HelpList(IntCnt_Control).Enabled = False
                                    Cls_HelpList(IntCnt_Control).Visible = False
                                    '0041: 20070612
                                    If Cls_HelpList(IntCnt_Control).Tag IsNot Nothing Then
                                        CType(Cls_HelpList(IntCnt_Control).Tag, NSD_PG_HelpListButtonInfo).Cls_TextBox = Nothing
                                        Cls_HelpList(IntCnt_Control).Tag = Nothing
                                    End If
                                Case Else
                                    '1の時位置を設定する
                                    Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Width = Btn_SearchData.Left - Cls_HelpList(IntCnt_Control).Width - IntCls_OneTexthorizontalSpace - Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Left
                                    Cls_HelpList(IntCnt_Control).Top = Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Top
                                    Cls_HelpList(IntCnt_Control).Left = Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Left + Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Width
                                    Cls_HelpList(IntCnt_Control).Enabled = True
                                    Cls_HelpList(IntCnt_Control).Visible = True
                                    '0041: 20070612
                                    If Cls_HelpList(IntCnt_Control).Tag IsNot Nothing Then
                                        CType(Cls_HelpList(IntCnt_Control).Tag, NSD_PG_HelpListButtonInfo).Cls_TextBox = Nothing
                                        Cls_HelpList(IntCnt_Control).Tag = Nothing
                                    End If
                                    Cls_HelpButton = New NSD_PG_HelpListButtonInfo
                                    Cls_HelpButton.Int_TableNo = Cls_FileInfo.SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.HelpListTableNo(IntCnt_Control)
                                    Cls_HelpButton.Str_FieldNo = Cls_FileInfo.SearchInfo(IntCls_SearchInfoNo).SearchHelpDispInfo.HelpValueField(IntCnt_Control)
                                    Cls_HelpButton.Cls_TextBox = Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox
                                    Cls_HelpList(IntCnt_Control).Tag = Cls_HelpButton
                                    Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetButton = Cls_HelpList(IntCnt_Control)

                            End Select


                            ' Only shown rows move the next row down. For example, starting at 2
                            ' with height 20 and gap 5, the rows land at 2, 27 and 52.
                            If BlnVisible Then
                                CtrlPos_Top = CtrlPos_Top + (IntCls_SearchItemLineHeight + IntCls_OneTextVerticalSpace)
                            End If

                        End If

                        '最後のテキストボックスを取得
                        If Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Visible Then
                            CtrlPos_Left = Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Left
                            CtrlPos_MaxTop = Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Top + Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Height
                        End If

                    Next IntCnt_Control

                    '使用種類
                    If BlnCls_UseKind Then
                        With Lbl_UseKind
                            .Left = StrCmp
                            .Top = CtrlPos_MaxTop + IntCls_OneTextVerticalSpace
                        End With
                        With Txt_UseKind
                            .Left = CtrlPos_Left
                            .Top = CtrlPos_MaxTop + IntCls_OneTextVerticalSpace
                        End With
                        With Cmb_UseKind
                            .Left = Txt_UseKind.Left + Txt_UseKind.Width + IntCls_OneTexthorizontalSpace
                            .Top = CtrlPos_MaxTop + IntCls_OneTextVerticalSpace
                        End With
                        CtrlPos_MaxTop += (IntCls_SearchItemLineHeight + (IntCls_OneTextVerticalSpace * 2))
                    Else
                        CtrlPos_MaxTop += IntCls_OneTextVerticalSpace
                    End If

                    ' The list never starts above the bottom of the auto-number check box.
                    If Chk_AutoNoCount.Top + Chk_AutoNoCount.Height > CtrlPos_MaxTop Then
                        CtrlPos_MaxTop = Chk_AutoNoCount.Top + Chk_AutoNoCount.Height + IntCls_OneTextVerticalSpace
                    End If

                    LV_Data.Top = CtrlPos_MaxTop
                    ' The list fills the space down to the select buttons, minus one gap and one
                    ' pixel.
                    LV_Data.Height = (Btn_AllSelect.Top - (LV_Data.Top + IntCls_OneTextVerticalSpace + 1))

                    'パラメータチェック
                    '0050: 20061206
                    If BlnCls_SetStartCtrlValue Then

                        ' Five commas are appended so Split always yields at least six parts and
                        ' every combo index has an entry. For example, "4,6" becomes
                        ' {"4","6","","","","",""}; only numeric parts below the combo's item
                        ' count are applied, and the empty ones are skipped.
                        StrSearchString = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Str_Help_SearchStringNo(IntCls_TableNo) & ",,,,,"
                        StrCmpSplit = StrSearchString.Split(",")

                        For IntFor = 0 To Cls_SearchComboBox.Length - 1
                            'コントロールの表示チェック
                            If Cls_SearchComboBox(IntFor).Visible AndAlso IsNumeric(StrCmpSplit(IntFor)) Then
                                'データの読込
                                IntLcount = Convert.ToInt32(StrCmpSplit(IntFor))
                                If IntLcount < Cls_SearchComboBox(IntFor).Items.Count Then
                                    'SelectedIndexの設定
                                    Cls_SearchComboBox(IntFor).SelectedIndex = IntLcount
                                End If
                            End If
                        Next
                        '/0050:
                        Chk_AutoNoCount.Checked = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Bln_Help_AutoStringCheck(IntCls_TableNo)
                    End If

                End With
            End If


        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "SetDataSelectButtonEnabled - データを選択するボタンOnOff設定"
    ''' <summary>
    ''' In single-select mode the three selection buttons are disabled and hidden whatever value is
    ''' passed.
    ''' </summary>
    Private Sub SetDataSelectButtonEnabled(ByVal BlnVal_Enabled As Boolean)
        'データ選択ボタンの有効無効を設定します
        Try
            If BlnCls_MultiSelect Then
                Btn_AllSelect.Enabled = BlnVal_Enabled
                Btn_AllNotSelect.Enabled = BlnVal_Enabled
                Btn_AllChange.Enabled = BlnVal_Enabled
            Else
                Btn_AllSelect.Enabled = False
                Btn_AllNotSelect.Enabled = False
                Btn_AllChange.Enabled = False

                Btn_AllSelect.Visible = False
                Btn_AllNotSelect.Visible = False
                Btn_AllChange.Visible = False

            End If

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Cmb_KeyDown - キー押下処理"
    Private Sub Cmb_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cmb_SearchKeyName.KeyDown, Cmb_SearchString05.KeyDown, Cmb_SearchString04.KeyDown, Cmb_SearchString03.KeyDown, Cmb_SearchString02.KeyDown, Cmb_SearchString01.KeyDown, Cmb_UseKind.KeyDown
        Dim IntCnt As Integer

        Try
            Select Case e.KeyCode
                ' The help-list key opens the drop-down of whichever combo has focus, including
                ' the key combo and the use-kind combo.
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList

                    '検索キーコンボの場合
                    CType(sender, ComboBox).DroppedDown = True


                ' Enter from any of these combos sends focus to the first visible, enabled
                ' condition combo.
                Case Keys.Enter
                    '動作の統一
                    '　フォーカスを入力に移すように

                    '入力項目の先頭にフォーカスを移動
                    For IntCnt = 0 To Cls_SearchComboBox.Length - 1
                        With Cls_SearchComboBox(IntCnt)
                            If .Visible AndAlso .Enabled Then
                                .Focus()
                                Exit For
                            End If
                        End With
                    Next IntCnt

                Case Else

            End Select
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Btn_SearchData_Click - 検索「Button」クリック処理"
    ''' <summary>
    ''' Same search as the look-folder key and Enter on the last row; GetSearchDataList ignores the
    ''' call while a search is running.
    ''' </summary>
    Private Sub Btn_SearchData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_SearchData.Click
        Try
            GetSearchDataList()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Txt_SearchTextBox_KeyDown - テキストBOX[KeyDown]"
    ''' <summary>
    ''' Keyboard navigation for the row input boxes and the use-kind box. PageUp and PageDown change
    ''' the row's condition, Shift with them changes the key, Up and Down move between shown rows,
    ''' and Enter on the last row starts a search.
    ''' </summary>
    Private Sub Txt_SearchTextBox_KeyDown(sender As Object, e As KeyEventArgs)
        Dim IntCnt As Integer
        Dim IntCnt_Search As Integer
        Dim IntCtrlSenderIndex As Integer
        Dim IntIndexNext As Integer
        Dim IntIndex As Integer
        Dim IntFor As Integer

        Try


            '処理を分岐
            Select Case e.KeyCode

                ' Shift+PageUp moves the key selection up one, which rebuilds the whole layout;
                ' plain PageUp moves this row's condition up one, stopping at the first item.
                Case Keys.PageUp
                    If e.Shift Then
                        With Cmb_SearchKeyName
                            If .SelectedIndex <> 0 Then
                                .SelectedIndex -= 1
                            End If
                        End With
                    Else

                        IntCtrlSenderIndex = -1
                        ' The row is found by comparing the sender with each wrapper's text box;
                        ' the same lookup is used for each of the keys below.
                        For IntCnt_Search = 0 To Cls_CtrlInfo.Cls_TextBox.Length - 1
                            If Equals(Cls_CtrlInfo.Cls_TextBox(IntCnt_Search).SetTextBox, sender) Then
                                IntCtrlSenderIndex = IntCnt_Search
                                Exit For
                            End If
                        Next
                        If Cls_SearchComboBox(IntCtrlSenderIndex).SelectedIndex <> 0 Then
                            '前の検索区分を選択
                            Cls_SearchComboBox(IntCtrlSenderIndex).SelectedIndex -= 1
                        End If
                    End If


                Case Keys.PageDown
                    If e.Shift Then
                        With Cmb_SearchKeyName
                            If .SelectedIndex < .Items.Count - 1 Then
                                .SelectedIndex += 1
                            End If
                        End With
                    Else
                        IntCtrlSenderIndex = -1
                        For IntCnt_Search = 0 To Cls_CtrlInfo.Cls_TextBox.Length - 1
                            If Equals(Cls_CtrlInfo.Cls_TextBox(IntCnt_Search).SetTextBox, sender) Then
                                IntCtrlSenderIndex = IntCnt_Search
                                Exit For
                            End If
                        Next
                        If Cls_SearchComboBox(IntCtrlSenderIndex).SelectedIndex < Cls_SearchComboBox(IntCtrlSenderIndex).Items.Count - 1 Then
                            '次の検索区分を選択
                            Cls_SearchComboBox(IntCtrlSenderIndex).SelectedIndex += 1
                        End If
                    End If
                Case Keys.Up
                    'カーソルキー(上)
                    '使用種類テキストボックス
                    If Equals(Cls_UseTextBox.SetTextBox, sender) Then
                        For IntCnt = Cls_CtrlInfo.Cls_TextBox.Length - 1 To 0 Step -1
                            If Cls_CtrlInfo.Cls_TextBox(IntCnt).SetTextBox.Visible Then
                                Cls_CtrlInfo.Cls_TextBox(IntCnt).SetTextBox.Focus()
                                Exit Sub
                            End If
                        Next IntCnt
                    Else
                        '前の項目にフォーカス
                        IntCtrlSenderIndex = -1
                        For IntCnt_Search = 0 To Cls_CtrlInfo.Cls_TextBox.Length - 1
                            If Equals(Cls_CtrlInfo.Cls_TextBox(IntCnt_Search).SetTextBox, sender) Then
                                IntCtrlSenderIndex = IntCnt_Search
                                Exit For
                            End If
                        Next
                        ' Up from row 0 does nothing; from a later row it goes to the nearest
                        ' shown row above, skipping hidden ones.
                        If IntCtrlSenderIndex <> 0 Then
                            IntIndex = -1
                            For IntFor = IntCtrlSenderIndex - 1 To 0 Step -1
                                If Cls_CtrlInfo.Cls_TextBox(IntFor).SetTextBox.Visible Then
                                    IntIndex = IntFor
                                    Exit For
                                End If
                            Next

                            If IntIndex <> -1 Then
                                Cls_CtrlInfo.Cls_TextBox(IntIndex).SetTextBox.Focus()
                            End If

                        End If
                    End If

                ' Enter and Down move to the next shown row. Past the last row they go to the
                ' use-kind box when it is shown; otherwise Enter searches and Down focuses the
                ' list if it has rows.
                Case Keys.Enter, Keys.Down
                    If Equals(Cls_UseTextBox.SetTextBox, sender) Then
                        Select Case e.KeyCode
                            Case Keys.Enter
                                GetSearchDataList()
                            Case Keys.Down
                                If LV_Data.Items.Count <> 0 Then LV_Data.Focus()
                        End Select
                    Else
                        '検索アイテムから検索アイテムへ

                        'Enter(決定)キー　and　カーソルキー(下)
                        '次の項目にフォーカス
                        IntCtrlSenderIndex = -1
                        For IntCnt_Search = 0 To Cls_CtrlInfo.Cls_TextBox.Length - 1
                            If Equals(Cls_CtrlInfo.Cls_TextBox(IntCnt_Search).SetTextBox, sender) Then
                                IntCtrlSenderIndex = IntCnt_Search
                                Exit For
                            End If
                        Next

                        '現在の項目以降にある、有効なコントロールを探す

                        IntIndexNext = -1
                        For IntFor = IntCtrlSenderIndex + 1 To Cls_CtrlInfo.Cls_TextBox.Length - 1
                            If Cls_CtrlInfo.Cls_TextBox(IntFor).SetTextBox.Visible Then
                                IntIndexNext = IntFor
                                Exit For
                            End If
                        Next

                        If IntIndexNext = -1 Then
                            '次の項目がない
                            '最後の検索項目か？
                            If BlnCls_UseKind Then
                                Cls_UseTextBox.SetTextBox.Focus()
                            Else
                                Select Case e.KeyCode
                                    Case Keys.Enter
                                        GetSearchDataList()
                                    Case Keys.Down
                                        If LV_Data.Items.Count <> 0 Then LV_Data.Focus()

                                End Select
                            End If

                        Else
                            Cls_CtrlInfo.Cls_TextBox(IntIndexNext).SetTextBox.Focus()
                        End If

                    End If

                Case Else

            End Select
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "TextKeyDown - テキストBOX KeyDownインスタンス"
    ''' <summary>
    ''' Handles the wrapper's own key event: the help-list key presses the row's help button, which
    ''' exists only when the layout bound one through SetButton.
    ''' </summary>
    Private Sub TextKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim Cls_TextBox As NSDTextBox
        'KeyDown処理
        Try
            Select Case e.KeyCode
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList
                    'ヘルプリストボタンを押下する
                    Cls_TextBox = CType(sender, NSDTextBox)
                    If Cls_TextBox.SetButton IsNot Nothing Then
                        Cls_TextBox.SetButton.PerformClick()
                    End If

                Case Else

            End Select

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "ヘルプ選択「Button」クリック処理"
    ''' <summary>
    ''' Opens a nested single-select copy of this dialog for the table named in the button's Tag. If
    ''' that dialog returns OK, it reads the first chosen record and writes text built from
    ''' Str_FieldNo into the target input box.
    ''' </summary>
    Private Sub Btn_HelpList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Cls_FData As NSDDataFile.NSD_DataFileInfo
        Dim IntTableNo As Integer
        Dim Cls_HelpButtonInfo As NSD_PG_HelpListButtonInfo

        Dim Dny_Data As Object
        Dim IntCnt_Data As Integer
        Dim SysSearchName() As NSDSystemTable.NSDSearch_ItemName
        Dim StrSearchValue As String

        Dim Dny_Data2 As Object
        Dim Dny_FieldValue As Object
        Dim StrField() As String
        Dim IntFor As Integer
        Dim StrCheck() As String
        Dim IntFor2 As Integer

        Try

            '2019.01.18 (ヌルを入れる、外部参照を切る。GC)
            Cls_FData = Nothing

            Cls_HelpButtonInfo = CType(CType(sender, Button).Tag, NSD_PG_HelpListButtonInfo)

            IntTableNo = Cls_HelpButtonInfo.Int_TableNo
            Cls_FData = ClsPub_DataFile.GetFileInfo(IntTableNo)

            '0046: 20071226
            'using 追加
            Using Dialog As New SFrm_HelpList
                With Dialog
                    ' The title is the table name with "台帳" removed and "一覧" appended, and the
                    ' nested dialog starts on search definition 0.
                    .Title = ClsPub_Table.TableName.GetTableName(CType(IntTableNo, NSDSystemTable.TableNo)).Replace("台帳", "") & "一覧"
                    .FileInfo = Cls_FData
                    .SearchInfoNo = 0
                    '使用種類項目は表示しない
                    .UseKind = False
                    .FontSizeRate = FontSizeRate
                    .MultiSelect = False
                    ' ShowDialog blocks here until the nested dialog closes; Using disposes it
                    ' afterwards.
                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        Dny_Data = Nothing
                        IntCnt_Data = 0
                        If ClsPub_DataFile.Read_DataFile(Dny_Data, IntCnt_Data,
                                                           Cls_FData.FileNo, .SearchKeyList(0).Int64_RecodeNo, Nothing) Then

                            ' Str_FieldNo is a list of "+"-joined parts. Each part lists
                            ' "Or"-separated indexes of the table's search name items, and the
                            ' first one with a value is used. For example, "3Or5+7" gives item 3
                            ' (or item 5 when item 3 has no value), followed by item 7.
                            StrField = Cls_HelpButtonInfo.Str_FieldNo.Split("+")
                            Dny_Data2 = Nothing
                            For IntFor = 0 To StrField.Length - 1
                                StrCheck = StrField(IntFor).Split(New String() {"Or"}, StringSplitOptions.None)

                                Dny_FieldValue = Nothing

                                For IntFor2 = 0 To StrCheck.Length - 1
                                    ' The table's search name items (list 0) are looked up by the
                                    ' numeric part of the spec, and InsideName gives the field
                                    ' name for GetOneFieldValue.
                                    SysSearchName = ClsPub_Table.GetSearchInfoNameItem(CType(Cls_HelpButtonInfo.Int_TableNo, NSDSystemTable.TableNo), 0)
                                    StrSearchValue = SysSearchName(CInt(StrCheck(IntFor2))).InsideName
                                    Dny_FieldValue = ClsPub_DataFile.GetOneFieldValue(Dny_Data, StrSearchValue, NSDDataFile.NSD_DATAFILE_DATEFIELD_GET_VALUE_STYLE.STYLE_AUTO)

                                    If Dny_FieldValue IsNot Nothing Then Exit For

                                Next IntFor2


                                ' Concatenation with & treats Nothing as empty text, so a part
                                ' whose alternatives all lack a value adds nothing to the result.
                                Dny_Data2 = Dny_Data2 & Dny_FieldValue
                            Next IntFor

                            Cls_HelpButtonInfo.Cls_TextBox.Text = CStr(Dny_Data2)

                        End If
                    End If

                End With
            End Using

        Catch ex As Exception
            '処理を終了する
        End Try

    End Sub
#End Region


#Region "GetSearchDataList - 検索処理"
    '　検索処理
    Private Function GetSearchDataList() As Integer
        ' Runs one search and returns the number of keys found, or 0 when nothing is found, an
        ' error occurs, or a search is already running.
        Dim Lng_Count As Integer

        Dim IntCnt_Control As Integer
        Dim IntCnt_Field As Integer
        Dim BlnCheck As Boolean

        Dim Cls_SearchList() As NSDDataFile.NSD_SEARCH_KEY_FIELDS_INFO
        Dim Cls_Arg As NSDDataFile.NSD_SEARCH_ARGUMENT_INFO
        Dim Cls_Key() As NSDDataFile.NSD_DATA_SearchKeyInfo
        Dim Int_SearchStyleSmall() As NSDDataFile.NSD_SEARCH_GET_STYLE
        Dim Int_SearchCount As Integer
        Dim BlnVal As Boolean
        Dim Dny_DataDummy() As String
        Dim ObjDny_Data() As Object
        Dim IntIndex As Integer
        Dim Fld_Data As System.Reflection.FieldInfo

        'Index
        Dim Y As Integer
        Dim S As Integer


        Dim StrText As String
        Dim StrText1 As String
        Dim StrText2 As String

        BlnCheck = False
        Lng_Count = 0

        ' Only one search runs at a time; BlnCls_Searching also turns OK, Cancel and closing into
        ' stop requests until the Finally block clears it.
        If BlnCls_Searching = False Then

            BlnCls_Searching = True

            'フラグの解除
            BlnCls_SearchStopCheck = False
            BlnCls_SearchStop = False

            SetWaiteAnime(True)

            Try
                '検索項目の無効化
                SetEnabled_SearchCtrl(False)

                '項目を作成し、セット
                IntCnt_Control = 0

                'リストのクリア
                LV_Data.Items.Clear()
                Try

                    ' There is one condition per key field, taken in row order from the condition
                    ' combos.
                    IntCnt_Control = Cls_FileInfo.SearchInfo(IntCls_SearchInfoNo).FieldNames.Length
                    ReDim Int_SearchStyleSmall(IntCnt_Control - 1)
                    For IntCnt_Field = 0 To Int_SearchStyleSmall.Length - 1
                        Int_SearchStyleSmall(IntCnt_Field) = CType(Cls_SearchComboBox(IntCnt_Field).SelectedItem,
                                                                   NSD_PG_HelpList_SearchKind).Int_GetStyle
                    Next
                    '0035:20060612
                    If Chk_AutoNoCount.Checked Then
                        ' When auto-numbering is checked, SetAutoNoCount is given the row input
                        ' boxes before their text is read below.
                        SetAutoNoCount(Cls_FileInfo, CType(IntCls_TableNo, NSDSystemTable.TableNo),
                                       IntCls_SearchInfoNo, Nothing, Cls_CtrlInfo.Cls_TextBox)

                    End If

                    ' Element 0 is the prefix of the lower key record and element 1 the prefix of
                    ' the upper one; every field's search text starts with one of them.
                    ReDim Dny_DataDummy(1)

                    If Cls_FileInfo.DataUseFieldName Is Nothing Then
                        ' Files with no use-kind field get prefixes built from USE_OK and
                        ' USE_STOP, each left-padded to two characters.
                        Dny_DataDummy(0) = Convert.ToString(NSDDataFile.NSD_DATA_USE_KIND.USE_OK).PadLeft(2, "0")
                        Dny_DataDummy(1) = Convert.ToString(NSDDataFile.NSD_DATA_USE_KIND.USE_STOP).PadLeft(2, "0")
                    ElseIf BlnCls_UseKind Then
                        '0054: 20061221
                        With Cmb_UseKind
                            ' The lower prefix is the chosen kind. The upper prefix depends on the
                            ' first field's condition: one less for < and <=, one more for =, >
                            ' and >=, and the same otherwise. For example, kind 1 with >= gives
                            ' "01" and "02".
                            Dny_DataDummy(0) = Convert.ToString(CType(.SelectedItem, NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo).Int_UseKind).PadLeft(2, "0")

                            Select Case Int_SearchStyleSmall(0)
                                Case NSDDataFile.NSD_SEARCH_GET_STYLE.GET_LT,
                                    NSDDataFile.NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                    Dny_DataDummy(1) = Convert.ToString(CType(.SelectedItem, NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo).Int_UseKind - 1).PadLeft(2, "0")

                                Case NSDDataFile.NSD_SEARCH_GET_STYLE.GET_EQUAL,
                                    NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT,
                                    NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                    Dny_DataDummy(1) = Convert.ToString(CType(.SelectedItem, NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo).Int_UseKind + 1).PadLeft(2, "0")
                                Case Else
                                    Dny_DataDummy(1) = Convert.ToString(CType(.SelectedItem, NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo).Int_UseKind).PadLeft(2, "0")
                            End Select
                        End With


                    Else
                        'データセットのみ
                        Dny_DataDummy(0) = Convert.ToString(10).PadLeft(2, "0")
                        Dny_DataDummy(1) = Convert.ToString(11).PadLeft(2, "0")
                    End If


                    ' Builds two key records: Y = 0 is the lower record and Y = 1 the upper one,
                    ' each with one item per key field whose SearchData(0) starts with its prefix.
                    ReDim Cls_SearchList(1)
                    For Y = 0 To Cls_SearchList.Length - 1
                        Cls_SearchList(Y) = New NSDDataFile.NSD_SEARCH_KEY_FIELDS_INFO


                        ReDim Cls_SearchList(Y).Item(IntCnt_Control - 1)

                        For S = 0 To IntCnt_Control - 1
                            Cls_SearchList(Y).Item(S) = New NSDDataFile.NSD_SEARCH_KEY_FIELD_INFO


                            With Cls_SearchList(Y).Item(S)


                                .FieldName = Cls_FileInfo.SearchInfo(IntCls_SearchInfoNo).FieldNames(S).Clone
                                ReDim .SearchData(0)
                                .SearchData(0) = Dny_DataDummy(Y)

                                '日付項目の場合は初期データの設定

                                Fld_Data = Cls_FileInfo.FileType(0).GetField(.FieldName)

                                ' In the lower record, shown rows append the typed text. A date
                                ' field with text that is not a date appends Date.MaxValue for <
                                ' and <= and Date.MinValue for =, > and >=, and a blank integer
                                ' field appends "0". Hidden rows keep only the prefix.
                                If Y = 0 Then
                                    If Cls_CtrlInfo.Cls_TextBox(S).SetTextBox.Visible Then
                                        '開始項目
                                        If ClsPub_DataFile.IsDateField(Fld_Data) Then
                                            Select Case Int_SearchStyleSmall(S)
                                                Case NSDDataFile.NSD_SEARCH_GET_STYLE.GET_LT,
                                                    NSDDataFile.NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                                    If IsDate(Cls_CtrlInfo.Cls_TextBox(S).SetTextBox.Text) Then
                                                        .SearchData(0) = .SearchData(0) & Cls_CtrlInfo.Cls_TextBox(S).SetTextBox.Text.Clone
                                                    Else
                                                        .SearchData(0) = .SearchData(0) & Date.MaxValue.ToString("yyyy/MM/dd")
                                                    End If
                                                Case NSDDataFile.NSD_SEARCH_GET_STYLE.GET_EQUAL,
                                              NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT,
                                             NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                                    If IsDate(Cls_CtrlInfo.Cls_TextBox(S).SetTextBox.Text) Then
                                                        .SearchData(0) = .SearchData(0) & Cls_CtrlInfo.Cls_TextBox(S).SetTextBox.Text.Clone
                                                    Else
                                                        .SearchData(0) = .SearchData(0) & Date.MinValue.ToString("yyyy/MM/dd")
                                                    End If
                                                Case Else
                                                    .SearchData(0) = .SearchData(0) & Cls_CtrlInfo.Cls_TextBox(S).SetTextBox.Text.Clone
                                            End Select

                                        ElseIf ClsPub_DataFile.IsIntegerField(Fld_Data) Then
                                            If IsNullOrEmpty_Trim(Cls_CtrlInfo.Cls_TextBox(S).SetTextBox.Text) Then
                                                .SearchData(0) = .SearchData(0) & "0"
                                            Else
                                                .SearchData(0) = .SearchData(0) & Cls_CtrlInfo.Cls_TextBox(S).SetTextBox.Text.Clone
                                            End If
                                        Else
                                            .SearchData(0) = .SearchData(0) & Cls_CtrlInfo.Cls_TextBox(S).SetTextBox.Text.Clone
                                        End If
                                    End If
                                Else
                                    ' In the upper record, date fields take Date.MinValue for <
                                    ' and <= and Date.MaxValue for =, > and >=. Integer fields
                                    ' append "0" for every condition except < and <=. Other fields
                                    ' change only for other conditions, which reset the text to
                                    ' the lower prefix.
                                    If ClsPub_DataFile.IsDateField(Fld_Data) Then
                                        Select Case Int_SearchStyleSmall(S)
                                            Case NSDDataFile.NSD_SEARCH_GET_STYLE.GET_LT,
                                             NSDDataFile.NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                                '以下までの場合は最小Dateに設定する
                                                .SearchData(0) = .SearchData(0) & Date.MinValue.ToString("yyyy/MM/dd")
                                            Case NSDDataFile.NSD_SEARCH_GET_STYLE.GET_EQUAL,
                                             NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT,
                                             NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                                '以降の時には最大DATEに設定する
                                                .SearchData(0) = .SearchData(0) & Date.MaxValue.ToString("yyyy/MM/dd")
                                            Case Else
                                                .SearchData(0) = .SearchData(0) & Cls_CtrlInfo.Cls_TextBox(S).SetTextBox.Text.Clone
                                        End Select
                                    ElseIf ClsPub_DataFile.IsIntegerField(Fld_Data) Then
                                        Select Case Int_SearchStyleSmall(S)
                                            Case NSDDataFile.NSD_SEARCH_GET_STYLE.GET_LT,
                                             NSDDataFile.NSD_SEARCH_GET_STYLE.GET_LT_EQUAL

                                            Case NSDDataFile.NSD_SEARCH_GET_STYLE.GET_EQUAL,
                                             NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT,
                                             NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                                .SearchData(0) = .SearchData(0) & "0"
                                            Case Else
                                                .SearchData(0) = .SearchData(0) & "0"
                                        End Select
                                    Else
                                        Select Case Int_SearchStyleSmall(S)
                                            Case NSDDataFile.NSD_SEARCH_GET_STYLE.GET_LT,
                                        NSDDataFile.NSD_SEARCH_GET_STYLE.GET_LT_EQUAL

                                            Case NSDDataFile.NSD_SEARCH_GET_STYLE.GET_EQUAL,
                                        NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT,
                                        NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT_EQUAL

                                            Case Else
                                                .SearchData(0) = Dny_DataDummy(0)
                                        End Select
                                    End If
                                End If
                            End With
                        Next S
                    Next Y


                    ReDim ObjDny_Data(1)
                    ' Converts the lower record into a typed key object of the file's record
                    ' class.
                    ObjDny_Data(0) = ClsPub_DataFile.SetDataClassSearchKeyData(Cls_FileInfo, Cls_SearchList(0))

                    ' Only the first component of the first key field name, split on "+", decides
                    ' whether the date handling below applies.
                    Dim StrRead() As String = Cls_SearchList(1).Item(0).FieldName.Split("+")
                    Fld_Data = Cls_FileInfo.FileType(0).GetField(StrRead(0))
                    IntIndex = -1
                    If ClsPub_DataFile.IsDateField(Fld_Data) Then
                        ObjDny_Data(1) = ClsPub_DataFile.SetDataClassSearchKeyData(Cls_FileInfo, Cls_SearchList(1))
                        ' IntIndex goes to GetArgumentInfo: 0 for date keys without a use-kind
                        ' row, the chosen kind with one, and -1 for keys that are not dates.
                        IntIndex = 0

                        If BlnCls_UseKind Then
                            With Cmb_UseKind
                                IntIndex = CType(.SelectedItem, NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo).Int_UseKind
                            End With

                        End If

                        ' For both records, if the first item's text starts with one of five fixed
                        ' prefixes followed by the minimum-date text, the date field of that key
                        ' object is set to Date.MinValue directly instead of relying on the text
                        ' conversion.
                        For IntCnt_Field = 0 To 1
                            Try
                                StrText1 = Cls_SearchList(IntCnt_Field).Item(0).SearchData(0)
                                If StrText1 IsNot Nothing Then
                                    For Y = 0 To 4
                                        StrText = ""
                                        Select Case Y
                                            Case 0
                                                StrText = ""
                                            Case 1
                                                StrText = "00"
                                            Case 2
                                                StrText = ConvertInt32(10).ToString.PadLeft(2, "0")
                                            Case 3
                                                StrText = ConvertInt32(30).ToString.PadLeft(2, "0")
                                            Case 4
                                                StrText = ConvertInt32(90).ToString.PadLeft(2, "0")
                                        End Select
                                        StrText = StrText & "0001/01/01"
                                        If StrText1.Length >= StrText.Length Then
                                            StrText2 = StrText1.Substring(0, StrText.Length)
                                            If StrText2 = StrText Then
                                                Fld_Data.SetValue(ObjDny_Data(IntCnt_Field), Date.MinValue)
                                                Exit For
                                            End If
                                        End If
                                    Next
                                End If
                            Catch ex As Exception

                            End Try
                        Next
                    Else
                        ObjDny_Data(1) = ClsPub_DataFile.SetDataClassSearchKeyData(Cls_FileInfo, Cls_SearchList(1))

                    End If

                    Cls_Arg = New NSDDataFile.NSD_SEARCH_ARGUMENT_INFO
                    ' The search argument spans from the lower key object to the upper one for the
                    ' selected definition.
                    Cls_Arg = ClsPub_DataFile.GetArgumentInfo(Cls_FileInfo, IntCls_SearchInfoNo, 0, ObjDny_Data(0), Cls_SearchInfo, ObjDny_Data(1), IntIndex)

                    Int_SearchCount = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_GetSearchCount

                    Cls_Key = Nothing

                    '読み込みが成功したか？
                    BlnVal = False

                    ' The handlers are attached only for this call and removed in Finally, so
                    ' events from other searches on the shared data file never reach this form.
                    AddHandler ClsPub_DataFile.Event_SearchOneDataCheck, AddressOf SearchOneDataCheckEventHandler
                    AddHandler ClsPub_DataFile.Event_SearchGetOneData, AddressOf SearchGetOneDataEventHandler

                    Try

                        ' The result rows are added by SearchGetOneDataEventHandler while this
                        ' call runs; Cls_Key returns the keys found, up to the client's maximum
                        ' search count.
                        BlnVal = ClsPub_DataFile.GetInputSearchKeyData(Cls_Arg, Int_SearchStyleSmall, Cls_SearchInfo, IntCls_SearchInfoNo, Cls_Key, Int_SearchCount, NSDDataFile.NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL, False)
                    Catch ex As Exception
                    Finally
                        RemoveHandler ClsPub_DataFile.Event_SearchGetOneData, AddressOf SearchGetOneDataEventHandler
                        RemoveHandler ClsPub_DataFile.Event_SearchOneDataCheck, AddressOf SearchOneDataCheckEventHandler
                    End Try

                    ' On success, Exit Try skips the not-found message; Lng_Count becomes the
                    ' number of keys returned.
                    If BlnVal AndAlso Cls_Key IsNot Nothing Then
                        Lng_Count = Cls_Key.Length
                        Exit Try
                    End If

                    SetWaiteAnime(False)

                    NSDMsgBox("検索データが見つかりません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, Nothing)
                    BlnCheck = True

                Catch ex As Exception

                End Try

            Catch ex As Exception

            Finally
                ' Puts the search controls back to their saved states, enables the select buttons
                ' only when rows exist, and stops the animation, on every path.
                SetEnabled_SearchCtrl(True)
                SetDataSelectButtonEnabled(LV_Data.Items.Count <> 0)
                SetWaiteAnime(False)

                ' After an empty result, focus goes to the use-kind box if it is shown. Otherwise
                ' the loop runs from the last row down and focuses each usable box in turn, so
                ' focus ends on the first shown, enabled row.
                If BlnCheck = True Then
                    If Txt_UseKind.Enabled AndAlso Txt_UseKind.Visible Then
                        Txt_UseKind.Focus()
                    Else
                        For Cls_FieldNo As Integer = Cls_CtrlInfo.Cls_TextBox.Length - 1 To 0 Step -1
                            If Cls_CtrlInfo.Cls_TextBox(Cls_FieldNo).SetTextBox.Enabled AndAlso
                                Cls_CtrlInfo.Cls_TextBox(Cls_FieldNo).SetTextBox.Visible Then

                                Cls_CtrlInfo.Cls_TextBox(Cls_FieldNo).SetTextBox.Focus()
                            End If
                        Next Cls_FieldNo
                    End If
                End If

                ' Cleared last so that OK, Cancel and closing act normally again only after
                ' cleanup is done.
                BlnCls_Searching = False
            End Try
        End If

        Return Lng_Count

    End Function
#End Region

#Region "SetWaiteAnime - 待ちアニメスタート成否"
    ''' <summary>
    ''' Shows or hides the wait animation and starts or stops its timer together.
    ''' </summary>
    Private Sub SetWaiteAnime(ByVal BlnVal_OnOff As Boolean)
        'ウェイトアニメの表示切替
        Try
            WA_01.Enabled = BlnVal_OnOff
            WA_01.TimerEnabled = BlnVal_OnOff
            WA_01.Visible = BlnVal_OnOff
            WA_01.PaintEllipseStyle = WA_01.PaintEllipseStyle

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Pauses or resumes only the animation timer and leaves it visible, which is used while a stop
    ''' confirmation is on screen.
    ''' </summary>
    Private Sub SetWaiteAnimeStop(ByVal BlnVal_OnOff As Boolean)

        Try
            WA_01.TimerEnabled = BlnVal_OnOff

        Catch ex As Exception
        End Try

    End Sub
#End Region

#Region "SearchOneDataCheckEventHandler - 検索中止状態の変化"
    ''' <summary>
    ''' The data file raises this during a search. DoEvents lets pending clicks set the stop flags;
    ''' then a pending stop request is either carried out or confirmed with the user. Setting
    ''' Bln_Stop through the ByRef argument tells the data file to end the whole search.
    ''' </summary>
    Private Sub SearchOneDataCheckEventHandler(ByRef sender As Object, ByRef ObjRef_SearchOneDataCheckInfo As NSDDataFile.NSD_SEARCH_ONE_DATA_CHECK_INFO)

        '検索中止状態の変化

        Try
            Application.DoEvents()

            'すでに中止の場合は処理しない
            If BlnCls_SearchStop = True OrElse BlnCls_SearchStopCheck = False Then Exit Sub

            'ウェイトアニメーション停止はタイマー使用
            SetWaiteAnimeStop(False)

            Dim IsDialogOK As Boolean = False
            ' A single-select dialog that has already returned OK stops without asking, because
            ' its result has been handed back.
            If BlnCls_MultiSelect = False AndAlso Cls_DialogResult = Windows.Forms.DialogResult.OK Then
                '一項目選択で「OK」で「オブジェクト」が返されている場合は自動的にOKが選択され、
                '検索中止を行う

                IsDialogOK = True
                ClsPub_DataFile.SearchStop = True
                BlnCls_SearchStop = True
                ObjRef_SearchOneDataCheckInfo.Bln_Stop = True

            End If

            If IsDialogOK = False Then

                ' Yes stops the search in both the data file and this form. No resumes the
                ' animation and withdraws the request, so the search goes on.
                If NSDMsgBox("検索を中止します。" & vbNewLine & "よろしいですか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = System.Windows.Forms.DialogResult.Yes Then
                    '中止
                    ClsPub_DataFile.SearchStop = True
                    BlnCls_SearchStop = True
                    '全体の中止
                    ObjRef_SearchOneDataCheckInfo.Bln_Stop = True
                Else
                    'ウェイトアニメーション元に戻す
                    SetWaiteAnimeStop(True)
                    BlnCls_SearchStopCheck = False
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The data file raises this once per found record. It first handles a pending stop request the
    ''' same way as the check event, then reads the record and adds a list row whose cells follow
    ''' the display field specs.
    ''' </summary>
    Private Sub SearchGetOneDataEventHandler(ByRef sender As Object, ByRef ObjRef_SearchKeyInfo As NSDDataFile.NSD_DATA_SearchKeyInfo)
        'データ取得後処理
        '1データ読込後処理

        Dim blnResult As Boolean
        Dim Dny_Data As Object
        Dim Dny_FieldData As Object
        Dim ClsItem As System.Windows.Forms.ListViewItem
        Dim IntCount As Integer
        Dim IntFor As Integer
        Dim IntFor1 As Integer
        Dim StrData() As String
        Dim IntCount1 As Integer

        Try


            ' When the form is not IsAccessible, the search stops without asking.
            If BlnCls_SearchStop = False AndAlso BlnCls_SearchStopCheck = True Then

                'アクセスは可能か？
                If Me.IsAccessible Then

                    'ウェイトアニメーション停止はタイマー使用
                    SetWaiteAnimeStop(False)

                    If NSDMsgBox("検索を中止します。" & vbNewLine & "よろしいですか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = System.Windows.Forms.DialogResult.Yes Then
                        '中止
                        ClsPub_DataFile.SearchStop = True
                        BlnCls_SearchStop = True
                    Else
                        'ウェイトアニメーション元に戻す

                        SetWaiteAnimeStop(True)
                        BlnCls_SearchStopCheck = False
                    End If
                Else
                    ClsPub_DataFile.SearchStop = True
                    BlnCls_SearchStop = True
                End If
            End If

            ' After a confirmed stop the request flag stays set, so no more rows are added for the
            ' records that still arrive.
            If BlnCls_SearchStopCheck = True Then Exit Sub

            Dny_Data = Nothing
            ClsItem = Nothing
            IntCount = 0
            blnResult = False

            IntCount1 = 0

            ' Files with more than one record type are read with Read_AnyStyleDataFile using the
            ' style field name; others are read with Read_DataFile.
            If Cls_FileInfo.FileType.Length > 1 Then
                '複数取得
                blnResult = ClsPub_DataFile.Read_AnyStyleDataFile(Dny_Data, IntCount, Cls_FileInfo.FileNo, ObjRef_SearchKeyInfo.Int64_RecodeNo, StrCls_DataStyleFieldName, IntCount1, Nothing)
            Else
                'データ取得(1件)
                blnResult = ClsPub_DataFile.Read_DataFile(Dny_Data, IntCount, Cls_FileInfo.FileNo, ObjRef_SearchKeyInfo.Int64_RecodeNo, Nothing)
            End If

            If blnResult Then

                'データが取得できた
                For IntFor = 0 To Cls_FileInfo.SearchHelpDispInfo(IntCls_SearchInfoNo).FieldNames.Length - 1


                    ' Each display spec is split on "+". Parts containing a single quote are
                    ' literals with the quotes removed, and the other parts are field values read
                    ' in date style. For example, "'No.'+Code" gives "No." followed by the Code
                    ' value.
                    StrData = Cls_FileInfo.SearchHelpDispInfo(IntCls_SearchInfoNo).FieldNames(IntFor).Split("+")

                    Dny_FieldData = Nothing
                    '複数のフィールドをつなぐ
                    For IntFor1 = 0 To StrData.Length - 1
                        '2017.05.09 ビルボードのために変更
                        If StrData(IntFor1).IndexOf("'"c) <> -1 Then
                            Dny_FieldData = Dny_FieldData & StrData(IntFor1).Replace("'", "")
                        Else
                            Dny_FieldData = Dny_FieldData & ClsPub_DataFile.GetOneFieldValue(Dny_Data, StrData(IntFor1), NSDDataFile.NSD_DATAFILE_DATEFIELD_GET_VALUE_STYLE.STYLE_DATE)
                        End If

                    Next IntFor1

                    If Dny_FieldData Is Nothing Then Dny_FieldData = ""
                    ' The first spec becomes the row text and each later spec a subitem, so the
                    ' cell order follows the FieldNames order of the display info.
                    If ClsItem Is Nothing Then
                        ClsItem = New Windows.Forms.ListViewItem(Dny_FieldData.ToString)
                    Else
                        ClsItem.SubItems.Add(Dny_FieldData.ToString)
                    End If
                Next IntFor

            End If

            If ClsItem IsNot Nothing Then
                'データを返す
                ClsItem.Tag = ObjRef_SearchKeyInfo
                '項目を追加
                LV_Data.Items.Add(ClsItem)
                ' The status label shows the running row count, and DoEvents repaints the list and
                ' handles clicks between records.
                ToolStripStatusLabel1.Text = LV_Data.Items.Count

                'メッセージサイクル処理
                Application.DoEvents()

            End If

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "SetEnabled_SearchCtrl - 検索コントロールの利用状態"
    ''' <summary>
    ''' Disabling saves each control's Enabled state before turning it off; enabling puts the saved
    ''' states back for the rows and the use-kind controls, while the key combo, auto-number box and
    ''' search button are simply turned on. Calls must come in False-then-True pairs, as in
    ''' GetSearchDataList.
    ''' </summary>
    Private Sub SetEnabled_SearchCtrl(ByVal BlnVal_Enabled As Boolean)
        Const BlnVal_ReadNextDataNo As Boolean = True
        Dim IntCnt_Control As Integer

        Try

            'コントロールの有効無効を変更する
            If BlnVal_Enabled = False Then
                '無効にする場合

                'コントロールバンクの設定
                '検索用テキストボックス
                For IntCnt_Control = 0 To Cls_CtrlInfo.Cls_TextBox.Length - 1
                    ' The flag arrays hold five entries, matching the designer rows that the text
                    ' box array can use.
                    BlnCls_Enabled_TextBox(IntCnt_Control) = Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Enabled
                    BlnCls_Enabled_Label(IntCnt_Control) = Cls_SearchLabel(IntCnt_Control).Enabled
                    BlnCls_Enabled_SearchCmb(IntCnt_Control) = Cls_SearchComboBox(IntCnt_Control).Enabled
                Next
                BlnCls_Chk_AutoNoCount = Chk_AutoNoCount.Enabled
                BlnCls_UseTextBox = Cls_UseTextBox.SetTextBox.Enabled
                BlnCls_UseLabel = Lbl_UseKind.Enabled
                BlnCls_UseComboBox = Cmb_UseKind.Enabled

                For IntCnt_Control = 0 To Cls_CtrlInfo.Cls_TextBox.Length - 1
                    Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Enabled = BlnVal_Enabled
                    Cls_SearchLabel(IntCnt_Control).Enabled = BlnVal_Enabled
                    Cls_SearchComboBox(IntCnt_Control).Enabled = BlnVal_Enabled
                Next IntCnt_Control

                Cmb_SearchKeyName.Enabled = BlnVal_Enabled

                Chk_AutoNoCount.Enabled = BlnVal_Enabled
                Btn_SearchData.Enabled = BlnVal_Enabled
                Cls_UseTextBox.SetTextBox.Enabled = BlnVal_Enabled
                Lbl_UseKind.Enabled = BlnVal_Enabled
                Cmb_UseKind.Enabled = BlnVal_Enabled

            ElseIf BlnVal_Enabled = True Then
                'コントロールの有効無効を変更する

                'コントロールバンクの設定
                '検索用テキストボックス
                For IntCnt_Control = 0 To Cls_CtrlInfo.Cls_TextBox.Length - 1
                    Cls_CtrlInfo.Cls_TextBox(IntCnt_Control).SetTextBox.Enabled = BlnCls_Enabled_TextBox(IntCnt_Control)
                    Cls_SearchLabel(IntCnt_Control).Enabled = BlnCls_Enabled_Label(IntCnt_Control)
                    Cls_SearchComboBox(IntCnt_Control).Enabled = BlnCls_Enabled_SearchCmb(IntCnt_Control)
                Next

                Cmb_SearchKeyName.Enabled = BlnVal_Enabled

                Chk_AutoNoCount.Enabled = BlnVal_Enabled
                Btn_SearchData.Enabled = BlnVal_Enabled
                Cls_UseTextBox.SetTextBox.Enabled = BlnCls_UseTextBox
                Lbl_UseKind.Enabled = BlnCls_UseLabel
                Cmb_UseKind.Enabled = BlnCls_UseComboBox
            Else
                '矛盾する場合は抜ける
                Exit Sub

            End If

        Catch ex As Exception
        End Try

    End Sub
#End Region

#Region "全て選択ボタン"
    Private Sub Btn_AllSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_AllSelect.Click
        Dim IntFor As Integer

        Try
            With LV_Data
                ' With no rows there is nothing to select; the same early exit is used by the
                ' deselect and invert buttons.
                If .Items.Count = 0 Then Exit Sub

                For IntFor = 0 To .Items.Count - 1
                    .Items(IntFor).Selected = True
                Next
            End With

        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "全て解除ボタン"
    Private Sub Btn_AllNotSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_AllNotSelect.Click
        Dim IntFor As Integer

        Try
            With LV_Data
                If .Items.Count = 0 Then Exit Sub

                For IntFor = 0 To .Items.Count - 1
                    .Items(IntFor).Selected = False
                Next
            End With

        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "反転ボタン"
    Private Sub Btn_AllChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_AllChange.Click
        Dim IntFor As Integer

        Try
            With LV_Data
                If .Items.Count = 0 Then Exit Sub

                For IntFor = 0 To .Items.Count - 1
                    ' Inverts each row's selection, so selected rows become unselected and the
                    ' others become selected.
                    .Items(IntFor).Selected = Not .Items(IntFor).Selected
                Next
            End With

        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "LV_Data_KeyDown - リストビューキー押下処理"
    Private Sub LV_Data_KeyDown(sender As Object, e As KeyEventArgs) Handles LV_Data.KeyDown
        Dim IntFor As Integer

        Try

            Select Case e.KeyCode
                Case Keys.Up
                    '上
                    With CType(sender, ListView)
                        ' Up on the first row with a single selection returns focus to the search
                        ' inputs: the use-kind box if shown, else the last shown row box. Exit Sub
                        ' is reached whenever exactly one row is selected.
                        If .SelectedItems.Count = 1 Then
                            If .SelectedItems(0).Index = 0 Then
                                If BlnCls_UseKind Then
                                    Cls_UseTextBox.SetTextBox.Focus()
                                Else
                                    '項目の先頭の場合は検索項目の入力欄にフォーカスを移す
                                    For IntFor = Cls_CtrlInfo.Cls_TextBox.Length() - 1 To 0 Step -1
                                        If Cls_CtrlInfo.Cls_TextBox(IntFor).SetTextBox.Visible Then
                                            Cls_CtrlInfo.Cls_TextBox(IntFor).SetTextBox.Focus()
                                            Exit For
                                        End If
                                    Next
                                End If
                            End If
                            Exit Sub
                        End If
                    End With

                Case Keys.Enter
                    'エンター押下
                    With CType(sender, ListView)
                        ' Enter with a selection returns it like OK, telling a running search to
                        ' stop first.
                        If .SelectedItems.Count > 0 Then
                            '選択項目を前画面に返す

                            OK_Button_Click_Sub(True)


                        End If
                    End With

                Case Else

            End Select

        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "LV_Data_MouseDoubleClick - マウスダブルクリック時イベント"
    Private Sub LV_Data_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles LV_Data.MouseDoubleClick
        Try
            With CType(sender, ListView)
                ' A double-click returns the selection the same way as Enter, with the stop flag
                ' on.
                If .SelectedItems.Count > 0 Then
                    '選択項目を前画面に返す

                    OK_Button_Click_Sub(True)


                End If
            End With
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Cmb_SearchString_SelectedIndexChanged - 検索項目選択項目変更処理"
    Private Sub Cmb_SearchString_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        Dim IntIndex As Integer

        Try
            ' The flag works as a re-entry guard and was held True during SetSearchKeyName. When
            ' the user changes a row's condition, focus moves to that row's input box, which the
            ' row index in the combo's Tag identifies.
            If BlnCls_Cmb_SearchString_SelectedIndexChanged = False Then
                BlnCls_Cmb_SearchString_SelectedIndexChanged = True

                IntIndex = -1
                If CType(sender, ComboBox).Visible Then
                    IntIndex = CInt(CType(sender, ComboBox).Tag)
                End If

                If IntIndex <> -1 Then
                    If Cls_CtrlInfo.Cls_TextBox(IntIndex).SetTextBox.Visible Then
                        Cls_CtrlInfo.Cls_TextBox(IntIndex).SetTextBox.Focus()
                    End If
                End If

                BlnCls_Cmb_SearchString_SelectedIndexChanged = False

            End If

        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class

' Loads one stored record into the maintenance form and sets up the form's input controls from the
' system table definition. Disp_SearchData finds a record number, either from the cached search
' key list or through ClsPub_DataFile. It then reads the record and pushes it into the controls
' through SetCtrlToDataBuffer. Init_Control runs setup in a fixed order: Init_StdControl creates a
' shared drop-down button image, Init_PBInfoControl binds the NSDTextBox wrappers to their boxes,
' labels and buttons and registers them with the move controller, and Init_End_StdControl disposes
' the shared image once the buttons hold their own clones. GetAfterMoveCountEventHandler watches
' focus moves so that a move involving the code-number entry triggers SetNewNoInputText.
Imports System.Windows.Forms
Imports NSDClass
Imports NSDControlMove
Imports NSDSystemTable
Imports NSDSystemTableWrite

Partial Public Class SFrm_PBMain
    Inherits System.Windows.Forms.Form

    '**************************************************************************
    '   機能：    入力データの表示をする。
    '   引数：    IntVal_SearchStyle = 表示するデータの検索方法
    '             IntVal_DataNo = 表示するデータ番号
    '　 最終更新日：   12/06/28
    '**************************************************************************
    Private Sub Disp_SearchData(ByVal IntVal_SearchStyle As NSD_PG_SearchDataNoStyle, ByVal IntVal_DataNo As Integer)
        Dim Cls_SearchInfo As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO
        Dim lngCls_RecodeNo As Long
        Dim BlnSet_Search As Boolean
        Dim BlnRead_Data As Boolean
        Dim DTbl_PBInputInfo As Object
        Dim Str_DispInputData() As Object

        Dim int_Rtn As Integer
        ' When Cls_FileInfo is Nothing the Try is left silently, with no message, so nothing is
        ' displayed until the data file information exists.
        Try

            'dataファイル情報クラスが初期化されていない場合
            If Cls_FileInfo Is Nothing Then Exit Try

            '選択中のサーチキー情報取得
            Cls_SearchInfo = Cls_FileInfo.SearchInfo(IntCls_SearchInfoNo)

            ' Record number to read; it stays 0 unless one of the branches below finds a search
            ' key.
            lngCls_RecodeNo = 0

            BlnSet_Search = False
            BlnRead_Data = False

            ' The record number has two possible sources. With no cached key list, the data file
            ' is searched by first, last or selected position; with a cached list, the position
            ' indexes that list directly.
            If Cls_SearchKeyList Is Nothing OrElse Cls_SearchKeyList.Length = 0 Then
                Select Case IntVal_SearchStyle
                    '「先頭」ボタンクリック時
                    Case NSDClass.NSD_PG_SearchDataNoStyle.Data_First

                        ' Cls_SearchKey is cleared before each lookup so the check below only sees
                        ' a key produced by this lookup, not one left from the previous display.
                        Cls_SearchKey = Nothing

                        BlnSet_Search = ClsPub_DataFile.GetFirstSearchKeyData(Cls_SearchInfo, NSDDataFile.NSD_DATA_USE_KIND.USE_OK, IntCls_SearchInfoNo, Cls_FileInfo, Cls_SearchKey)

                        '「最後」ボタンクリック時
                    Case NSDClass.NSD_PG_SearchDataNoStyle.Data_Last

                        Cls_SearchKey = Nothing

                        BlnSet_Search = ClsPub_DataFile.GetLastSearchKeyData(Cls_SearchInfo, NSDDataFile.NSD_DATA_USE_KIND.USE_OK, IntCls_SearchInfoNo, Cls_FileInfo, Cls_SearchKey)

                    Case Else

                        Cls_SearchKey = Nothing

                        '「前」「次」ボタンクリック時など、指定番号のデータ
                        BlnSet_Search = ClsPub_DataFile.GetSelectNoSearchKeyData(Cls_SearchInfo, NSDDataFile.NSD_DATA_USE_KIND.USE_OK, IntCls_SearchInfoNo, Cls_FileInfo, IntVal_DataNo, Cls_SearchKey)

                End Select

                ' A lookup that reports success but returns no key counts as not found, so the
                ' no-data message is shown instead of reading record 0.
                If BlnSet_Search = True Then
                    If Not Cls_SearchKey Is Nothing Then
                        lngCls_RecodeNo = Cls_SearchKey.Int64_RecodeNo
                    Else
                        BlnSet_Search = False
                    End If
                End If
            Else
                ' Data_Last always takes the final cached entry; every other style uses
                ' IntVal_DataNo as a zero-based index. Example: with three cached keys,
                ' IntVal_DataNo 2 reads the third key's record, while 3 fails the bound check and
                ' leads to the no-data message.
                If IntVal_SearchStyle = NSDClass.NSD_PG_SearchDataNoStyle.Data_Last Then
                    lngCls_RecodeNo = Cls_SearchKeyList(Cls_SearchKeyList.Length - 1).Int64_RecodeNo
                    BlnSet_Search = True
                ElseIf Cls_SearchKeyList.Length - 1 >= IntVal_DataNo Then
                    lngCls_RecodeNo = Cls_SearchKeyList(IntVal_DataNo).Int64_RecodeNo
                    BlnSet_Search = True
                Else
                    BlnSet_Search = False
                End If
            End If

            If BlnSet_Search = True Then

                BlnRead_Data = False
                'データ読込み
                DTbl_PBInputInfo = Nothing
                ' Read_DataFile fills DTbl_PBInputInfo for record lngCls_RecodeNo of the current
                ' file; on success SetCtrlToDataBuffer with SCBM_DataToCtrl copies that buffer
                ' into the input controls.
                If ClsPub_DataFile.Read_DataFile(DTbl_PBInputInfo, Int32Cls_ChangeCount, Cls_FileInfo.FileNo, lngCls_RecodeNo, Nothing) = True Then
                    SetCtrlToDataBuffer(NSDClass.NSD_PG_SetCtrlBuffStyle.SCBM_DataToCtrl, DTbl_PBInputInfo)

                    '読み込まれたデータの内容をコントロールに格納
                    Str_DispInputData = Nothing
                    ' Extracts the record's search key field values in the order of the selected
                    ' key's FieldNames.
                    ClsPub_DataFile.GetSearchKeyDataValue(DTbl_PBInputInfo, Cls_FileInfo.SearchInfo(IntCls_SearchInfoNo).FieldNames, Str_DispInputData)
                    ' Values go into Cls_SearchTextBox by position, so that array needs at least
                    ' as many entries as the key has fields.
                    For int_Rtn = 0 To Str_DispInputData.Length - 1
                        Cls_SearchTextBox(int_Rtn).SetTextBox.Text = Str_DispInputData(int_Rtn)
                    Next
                    ' Remembers which record is on screen; this is set only after a successful
                    ' read.
                    IntCls64_ReadDataID = lngCls_RecodeNo

                    SetLbl_EditKind()

                    ' The displayed position is taken from the NUD_DispData control's value, not
                    ' from the IntVal_DataNo argument.
                    IntCls_DispDataNo = NUD_DispData.Value

                    BlnRead_Data = True
                End If

                ' A failed read only shows a message; the controls and IntCls64_ReadDataID keep
                ' what they held before.
                If BlnRead_Data = False Then
                    Call NSDMsgBox("データが読み込めません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                End If
            Else
                Call NSDMsgBox("データがありません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            End If

        Catch ex As Exception
            ' Any exception during lookup, read or display ends here as an error message with the
            ' exception text appended.
            Call NSDMsgBox("データの表示中にエラーが発生しました。" & Environment.NewLine & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
        End Try
    End Sub

    '**************************************************************************
    '   機能：    フォームコントロール初期化処理
    '　 最終更新日：   12/05/22
    '**************************************************************************
    Private Sub Init_Control()
        ' The order matters: Init_StdControl creates the shared drop-down image,
        ' Init_PBInfoControl clones it onto buttons, and Init_End_StdControl disposes it.
        ' Exceptions are swallowed, so a failure silently leaves the later steps undone.
        Try

            Call Init_StdControl()

            '個々のコントロール毎の操作情報クラスが初期化されていない場合
            If Cls_CtrlInfo Is Nothing Then
                ' Created only once, so a repeated Init_Control reuses the existing control
                ' information.
                Cls_CtrlInfo = New NSD_DenpyoDataInfo.NSD_OneTableCtrlInfo
            End If

            'システムテーブル書込みクラス初期化
            If Cls_SystemTableWrite Is Nothing Then
                'システムテーブル定義のインスタンスを作成
                Cls_SystemTableWrite = New NSDSystemTableWrite
                ' Init_InputInfo runs only when the writer object is first created here.
                Cls_SystemTableWrite.Init_InputInfo(Nothing, -1, -1)
            End If

            Call Init_PBInfoControl()

            Call Init_End_StdControl()

        Catch ex As Exception

        End Try
    End Sub


    '**************************************************************************
    '   機能：    テキスト関連コントロール初期化処理
    '　 最終更新日：   13/11/14
    '**************************************************************************
    Private Sub Init_PBInfoControl()
        Try


            ' Cmb_UseKind is prepared before the loop binds it to the use-kind entry.
            Call Init_UseComboBox(Me.Cmb_UseKind)

            'テキスト関連
            ReDim Cls_CtrlInfo.Cls_TextBox(18)
            ' Cls_TextBox now has 19 slots, indexes 0 to 18. IndexNo walks the
            ' NSD_PBInfo_TextIndex values from Txt_No upward. Each value is both the slot index
            ' and the item index in the system table definition, so the enum order must match the
            ' table's item order.
            Dim IndexNo As NSDSystemTableWrite.NSD_PBInfo_TextIndex
            Dim Int_ItemIndex As Integer
            ' BlnSetSkip marks entries whose button keeps its own look instead of receiving the
            ' drop-down background image.
            Dim BlnSetSkip As Boolean

            ' BlnSetInitMsg is False only for the update-day entry, whose fixed guidance text must
            ' not get 'を入力します。' appended.
            Dim BlnSetInitMsg As Boolean
            Dim FieldInfo As NSDSystemTableWrite.NSD_PG_TableFieldInfo
            ' For each entry, this holds the indexes of other entries its button reads from. It is
            ' filled during the loop but wired only afterwards, once every slot holds a wrapper.
            Dim aryList_Button(18) As Collections.ArrayList

            IndexNo = NSDSystemTableWrite.NSD_PBInfo_TextIndex.Txt_No
            BlnSetInitMsg = True

            ' The loop ends after slot 18, or earlier through Exit Do at the first index with no
            ' Case below; slots after such a value stay unconfigured.
            Do While IndexNo <= Cls_CtrlInfo.Cls_TextBox.Length - 1

                ' Existing wrappers are kept and reconfigured, so repeated initialisation does not
                ' replace them.
                If Cls_CtrlInfo.Cls_TextBox(IndexNo) Is Nothing Then Cls_CtrlInfo.Cls_TextBox(IndexNo) = New NSDTextBox
                BlnSetSkip = False

                With Cls_CtrlInfo.Cls_TextBox(IndexNo)
                    ' Defaults applied to every entry; some Cases override them, for example
                    ' InputTextChangeWidth is turned off for URL, e-mail, memo and use-kind.
                    .GotFocusSelectedText = True
                    .BackColorChange = True
                    .LabelColorChange = True
                    .SetToolStripStatusLabel = ToolStripStatusLabel1
                    .InputTextChangeWidth = True
                    .InputTextSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize
                    .IndexNo = IndexNo

                    'ヘルプ表示キー設定
                    .HelpOnKey = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList

                    '通常のフリガナを振るファイルの保存場所を渡す
                    .IME_KanaFilePath = Me.StrCls_IME_KanaFilePath

                End With

                ' Each slot gets an empty list so any Case can add source indexes to it.
                If aryList_Button(IndexNo) Is Nothing Then aryList_Button(IndexNo) = New Collections.ArrayList

                ' Reset for each entry because the update-day Case turns it off.
                BlnSetInitMsg = True

                Select Case IndexNo
                    Case NSD_PBInfo_TextIndex.Txt_No
                        With Cls_CtrlInfo.Cls_TextBox(IndexNo)
                            .SetTextBox = Txt_No
                            .SetLabel = Lbl_No
                        End With
                        TSMI_ChangeNo.Text = "事業所№の変更(&C)"

                    Case NSD_PBInfo_TextIndex.Txt_Name
                        With Cls_CtrlInfo.Cls_TextBox(IndexNo)
                            .SetTextBox = Txt_Name
                            .SetLabel = Lbl_Name
                            ' Txt_Name and Txt_PersonalName both name Txt_KanaName as their other
                            ' text box; they differ only in OtherTextChangeStyle, corporation
                            ' versus personal-name furigana.
                            .SetOtherTextBox = Txt_KanaName
                            .ChangeOtherTextString = True
                            .ChangeOtherTextNotInputString = True
                            .OtherTextChangeStyle = NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_CorporationToFurigana
                            .LostFocusDataChange = True
                        End With

                    Case NSD_PBInfo_TextIndex.Txt_PersonalName
                        With Cls_CtrlInfo.Cls_TextBox(IndexNo)
                            .SetTextBox = Txt_PersonalName
                            .SetLabel = Lbl_PersonalName
                            .SetOtherTextBox = Txt_KanaName
                            .ChangeOtherTextString = True
                            .ChangeOtherTextNotInputString = True
                            .OtherTextChangeStyle = NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NameToFurigana
                            .LostFocusDataChange = True
                        End With

                    Case NSD_PBInfo_TextIndex.Txt_KanaName
                        With Cls_CtrlInfo.Cls_TextBox(IndexNo)
                            .SetTextBox = Txt_KanaName
                            ' The kana button's run action converts a name into furigana. The two
                            ' source entries recorded for it here are attached as its input boxes
                            ' after the loop.
                            .AddLabelCtrl(Btn_KanaName, True)
                            .SetButton = Btn_KanaName
                            .RunButton = NSDTextBox.NSD_TEXT_BUTTON.RUN_CHANGE_NAME_TO_FURIGANA
                            .RunButtonHelpOnOff = False
                            aryList_Button(IndexNo).Add(NSD_PBInfo_TextIndex.Txt_Name)
                            aryList_Button(IndexNo).Add(NSD_PBInfo_TextIndex.Txt_PersonalName)
                            .InputCustomMsg = "フリガナ"
                        End With
                        BlnSetSkip = True

                    Case NSD_PBInfo_TextIndex.Txt_ZipCode
                        With Cls_CtrlInfo.Cls_TextBox(IndexNo)
                            .SetTextBox = Txt_ZipCode
                            .SetLabel = Lbl_ZipCode
                            .InputCustomMsg = "郵便番号"

                        End With
                        BlnSetSkip = True

                    Case NSD_PBInfo_TextIndex.Txt_Address_1
                        With Cls_CtrlInfo.Cls_TextBox(IndexNo)
                            .SetTextBox = Txt_Address1
                            ' Both address lines share Lbl_Address, so their custom messages are
                            ' what tell them apart in the guidance text.
                            .SetLabel = Lbl_Address
                            .InputCustomMsg = "住所1"
                        End With

                    Case NSD_PBInfo_TextIndex.Txt_Address_2
                        With Cls_CtrlInfo.Cls_TextBox(IndexNo)
                            .SetTextBox = Txt_Address2
                            .SetLabel = Lbl_Address
                            .InputCustomMsg = "住所2"
                        End With

                    Case NSD_PBInfo_TextIndex.Txt_Tel_1
                        With Cls_CtrlInfo.Cls_TextBox(IndexNo)
                            .SetTextBox = Txt_TelNo1
                            .SetLabel = Lbl_TelNo1
                        End With

                    Case NSD_PBInfo_TextIndex.Txt_Tel_2
                        With Cls_CtrlInfo.Cls_TextBox(IndexNo)
                            ' Txt_Tel_2 is bound to the fax box, while Txt_Tel_3 is bound to the
                            ' second phone box.
                            .SetTextBox = Txt_FaxNo
                            .SetLabel = Lbl_FaxNo
                        End With

                    Case NSD_PBInfo_TextIndex.Txt_Tel_3
                        With Cls_CtrlInfo.Cls_TextBox(IndexNo)
                            .SetTextBox = Txt_TelNo2
                            .SetLabel = Lbl_TelNo2
                        End With

                    Case NSD_PBInfo_TextIndex.Txt_Gyousyu
                        With Cls_CtrlInfo.Cls_TextBox(IndexNo)
                            .SetTextBox = Txt_Gyousyu
                            .SetLabel = Lbl_Gyousyu
                            Dim UseTblNo As NSDSystemTable.TableNo
                            UseTblNo = NSDSystemTable.TableNo.Tbl_Gyousyu
                            ' Both the help list dialog and the link information use the
                            ' Tbl_Gyousyu table, with the item index taken from GetTableNoIndex.
                            ' Automatic search is off, and Btn_Gyousyu_Write is attached as the
                            ' new-registration button for that table.
                            .SetDialogForm = Cls_HelpList(UseTblNo)
                            .SetButton = Btn_Gyousyu
                            Int_ItemIndex = ClsPub_SystemTableWrite.GetTableNoIndex(UseTblNo, -1)
                            .SetLinkInfoObject = New NSD_PG_CtrlInfo.NSD_PG_Text_LinkInfo(UseTblNo, Int_ItemIndex)
                            DirectCast(.SetLinkInfoObject, NSD_PG_CtrlInfo.NSD_PG_Text_LinkInfo).BlnCls_AutoSearch = False
                            .HelpStyle = NSDTextBox.NSD_TEXT_HELP_STYLE.Style_HelpList
                            .SetOtherFormObject = New NSD_PG_CtrlInfo.NSD_PG_OtherFormRunInfo(UseTblNo, Btn_Gyousyu_Write)

                            '新規登録ボタンのイメージ設定
                            If Me.Btn_Gyousyu_Write.Image Is Nothing Then
                                ' The first image of the shared image list is applied only if the
                                ' button has no image yet and the list exists and is non-empty.
                                If Not ClsPub_PgImage Is Nothing Then
                                    If Not ClsPub_PgImage.IMGList Is Nothing Then
                                        If ClsPub_PgImage.IMGList.Images.Count > 0 Then
                                            Me.Btn_Gyousyu_Write.ImageList = ClsPub_PgImage.IMGList
                                            Me.Btn_Gyousyu_Write.ImageIndex = 0
                                        End If
                                    End If

                                End If

                            End If

                        End With

                    Case NSD_PBInfo_TextIndex.Txt_DE_Place_No
                        With Cls_CtrlInfo.Cls_TextBox(IndexNo)
                            .SetTextBox = Txt_DE_Place_No
                            .SetLabel = Lbl_DE_Place_No

                        End With

                    Case NSD_PBInfo_TextIndex.Txt_Collection_No
                        With Cls_CtrlInfo.Cls_TextBox(IndexNo)
                            .SetTextBox = Txt_Collection_No
                            .SetLabel = Lbl_Collection_No
                        End With

                    Case NSD_PBInfo_TextIndex.Txt_Bunrui1
                        With Cls_CtrlInfo.Cls_TextBox(IndexNo)
                            .SetTextBox = Txt_Bunrui
                            .SetLabel = Lbl_Bunrui
                        End With

                    Case NSD_PBInfo_TextIndex.Txt_URL
                        With Cls_CtrlInfo.Cls_TextBox(IndexNo)
                            .SetTextBox = Txt_URL
                            .SetLabel = Lbl_URL
                            .SetButton = Btn_Web
                            .RunButton = NSDTextBox.NSD_TEXT_BUTTON.RUN_WebBrowser
                            .RunButtonHelpOnOff = False
                            .InputTextChangeWidth = False
                        End With
                        BlnSetSkip = True

                    Case NSD_PBInfo_TextIndex.Txt_EMail
                        With Cls_CtrlInfo.Cls_TextBox(IndexNo)
                            .SetTextBox = Txt_EMail
                            .SetLabel = Lbl_EMail
                            .SetButton = Btn_Mail
                            .RunButton = NSDTextBox.NSD_TEXT_BUTTON.RUN_MAIL
                            .RunButtonHelpOnOff = False
                            .InputTextChangeWidth = False
                        End With
                        BlnSetSkip = True

                    Case NSD_PBInfo_TextIndex.Txt_Memo
                        With Cls_CtrlInfo.Cls_TextBox(IndexNo)
                            .SetTextBox = Txt_Memo
                            .SetLabel = Lbl_Memo
                            .SetButton = Btn_Memo
                            .RunButton = NSDTextBox.NSD_TEXT_BUTTON.RUN_NOTHING
                            .RunButtonHelpOnOff = False
                            .InputTextChangeWidth = False
                        End With
                        BlnSetSkip = True

                    Case NSD_PBInfo_TextIndex.Txt_UseKind
                        '使用停止
                        With Cls_CtrlInfo.Cls_TextBox(IndexNo)
                            .SetTextBox = Txt_UseKind
                            .SetLabel = Lbl_UseKind
                            ' Use-kind is also tied to Cmb_UseKind. Per the existing note, it is
                            ' the last input box in order, so its text box is kept as
                            ' Cls_LastInputTextBox.
                            .SetComboBox = Cmb_UseKind

                            .InputTextChangeWidth = False
                        End With
                        '文字数列の一番最後に使用停止欄がある
                        Cls_LastInputTextBox = Cls_CtrlInfo.Cls_TextBox(IndexNo).SetTextBox

                    Case NSD_PBInfo_TextIndex.Txt_DataInputLastDay
                        '更新日
                        With Cls_CtrlInfo.Cls_TextBox(IndexNo)
                            .SetTextBox = Txt_LastWriteDay
                            .SetLabel = Lbl_LastWriteDay
                            .InputCustomMsg = "更新日を表示します。"
                            BlnSetInitMsg = False
                        End With

                    Case Else
                        Exit Do

                End Select

                With Cls_CtrlInfo.Cls_TextBox(IndexNo)
                    ' Per-entry settings come from item IndexNo of table IntCls_MainTableNo in
                    ' Cls_SystemTableWrite: input string, IME mode, read-only flag, maximum length
                    ' and input style.
                    .InputString = Cls_SystemTableWrite(IntCls_MainTableNo, 0).Items(IndexNo).Txt_InputString
                    .SetTextBox.ImeMode = Cls_SystemTableWrite(IntCls_MainTableNo, 0).Items(IndexNo).Txt_IMEMode

                    '変更不可能な場合
                    .SetTextBox.ReadOnly = Cls_SystemTableWrite(IntCls_MainTableNo, 0).Items(IndexNo).Txt_ReadOnly
                    ' A read-only box also disables every attached control that could change it:
                    ' its button, the other-form button and its combo box.
                    If .SetTextBox.ReadOnly = True Then
                        If .SetButton Is Nothing = False Then .SetButton.Enabled = False
                        If .SetOtherFormObject Is Nothing = False Then
                            If DirectCast(.SetOtherFormObject, NSD_PG_CtrlInfo.NSD_PG_OtherFormRunInfo).Cls_Button Is Nothing = False Then
                                DirectCast(.SetOtherFormObject, NSD_PG_CtrlInfo.NSD_PG_OtherFormRunInfo).Cls_Button.Enabled = False
                            End If
                        End If
                        If .SetComboBox Is Nothing = False Then .SetComboBox.Enabled = False

                    End If

                    .SetTextBox.MaxLength = Cls_SystemTableWrite(IntCls_MainTableNo, 0).Items(IndexNo).Int_MaxInputCount
                    .InputStyle = Cls_SystemTableWrite(IntCls_MainTableNo, 0).Items(IndexNo).Int_InputStyle
                    ' Int_Specially_InputStyle is tested as bit flags, and a later entry with the
                    ' same flag overwrites the stored index. IntCls_TextIndex_NoInput is the index
                    ' GetAfterMoveCountEventHandler compares against.
                    If Cls_SystemTableWrite(IntCls_MainTableNo, 0).Items(IndexNo).Int_Specially_InputStyle _
                        And NSD_INPUT_SPECIALLY_STYLE.Style_CodeNo Then IntCls_TextIndex_NoInput = IndexNo
                    If Cls_SystemTableWrite(IntCls_MainTableNo, 0).Items(IndexNo).Int_Specially_InputStyle _
                        And NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue Then IntCls_CmbValue_TextIndex = IndexNo
                    If Cls_SystemTableWrite(IntCls_MainTableNo, 0).Items(IndexNo).Int_Specially_InputStyle _
                        And NSD_INPUT_SPECIALLY_STYLE.Style_Memo Then IntCls_TextIndex_Memo = IndexNo


                    .AddLabelCtrl(Me.GB_Main, False)

                    Dim str_LabelMsg As String
                    ' When no Case set a custom message, the label text becomes the guidance, cut
                    ' at the first '('. Example: a label '電話番号(自宅)' becomes '電話番号', and with no
                    ' combo contents it ends as '電話番号を入力します。' below.
                    If Not .SetLabel Is Nothing AndAlso String.IsNullOrEmpty(.InputCustomMsg) = True Then
                        str_LabelMsg = .SetLabel.Text

                        'カッコがあればそれ以降は削除する
                        Int_ItemIndex = str_LabelMsg.IndexOf("(")
                        If Int_ItemIndex <> -1 Then
                            str_LabelMsg = str_LabelMsg.Substring(0, Int_ItemIndex)
                        End If

                        If BlnSetInitMsg = True Then
                            .InputCustomMsg = str_LabelMsg
                        End If

                    End If

                    ' Any combo contents explanation goes between the message and 'を入力します。'; an
                    ' entry with BlnSetInitMsg False keeps its message as set.
                    If BlnSetInitMsg = True AndAlso String.IsNullOrEmpty(.InputCustomMsg) = False Then
                        If String.IsNullOrEmpty(Cls_SystemTableWrite(IntCls_MainTableNo, 0).Items(IndexNo).Str_ComboBoxContents) = False Then
                            Dim str_ConboContens As String
                            str_ConboContens = GetExplanation_ComboBoxContents(Cls_SystemTableWrite(IntCls_MainTableNo, 0).Items(IndexNo).Str_ComboBoxContents)
                            .InputCustomMsg = .InputCustomMsg & str_ConboContens
                        End If

                        .InputCustomMsg = .InputCustomMsg & "を入力します。"
                    End If

                    With Cls_SystemTableWrite(IntCls_MainTableNo, 0).Items(IndexNo)
                        ' Unlike the bit test above, this requires Int_Specially_InputStyle to
                        ' equal Style_SetComboBoxValue exactly, so an item that also has other
                        ' flags gets no select keys.
                        If .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue AndAlso
                            String.IsNullOrEmpty(.Str_Explanation) = False Then

                            'コードを選択できるテキスト用にコントロールの選択キーを作る。
                            Dim Ary_Keys() As Keys
                            Ary_Keys = Nothing

                            Dim Ary_CodeInfo() As String
                            Dim Ary_CodeInfo_each() As String
                            Dim Int_rtn As Integer

                            ' Str_Explanation is read as 'code:text' pairs separated by '|', and
                            ' each numeric code becomes a key offset from Asc("0"), which is 48.
                            ' Example: '0:A|1:B' yields Keys 48 and 49, the D0 and D1 keys. Only
                            ' codes 0 to 9 land on digit keys; 10 would give 58.
                            Ary_CodeInfo = Cls_SystemTableWrite(IntCls_MainTableNo, 0).Items(IndexNo).Str_Explanation.Split("|")

                            For Int_rtn = 0 To Ary_CodeInfo.Length - 1
                                'コード表を「：」で分割する。
                                '１個目がコード
                                Ary_CodeInfo_each = Ary_CodeInfo(Int_rtn).Split(":")

                                If IsNumeric(Ary_CodeInfo_each(0)) = True Then
                                    If Ary_Keys Is Nothing Then
                                        ReDim Ary_Keys(0)
                                    Else
                                        ' Grows the array by one; using the current length as the
                                        ' new upper bound, with Preserve, keeps the keys already
                                        ' stored.
                                        ReDim Preserve Ary_Keys(Ary_Keys.Length)
                                    End If
                                    Ary_Keys(Ary_Keys.Length - 1) = CType(Asc("0") + CInt(Ary_CodeInfo_each(0)), Keys)
                                End If
                            Next
                            ' If no pair had a numeric code, SelectKeyCodes is set to Nothing.
                            Cls_CtrlInfo.Cls_TextBox(IndexNo).SelectKeyCodes = Ary_Keys
                        End If
                    End With


                    '背景画像セット
                    If Not .SetButton Is Nothing AndAlso Me.Cls_DropDownComboButtonImage Is Nothing = False AndAlso BlnSetSkip = False Then
                        ' Each button gets its own clone because the shared image is disposed in
                        ' Init_End_StdControl; entries marked BlnSetSkip are left without it.
                        .SetButton.BackgroundImage = CType(Cls_DropDownComboButtonImage.Clone, System.Drawing.Image)
                    End If

                End With

                ' The standard text box and button setup runs after all entry-specific settings of
                ' the current entry.
                Call Me.InitControl_TextBox_SetStdInfo(Cls_CtrlInfo.Cls_TextBox(IndexNo))
                Call Me.InitControl_Button_SetStdInfo(Cls_CtrlInfo.Cls_TextBox(IndexNo))


                IndexNo = CType(IndexNo + 1, NSDSystemTableWrite.NSD_PBInfo_TextIndex)

            Loop

            ' Source lists are wired now that every slot exists; for the kana entry this adds the
            ' Txt_Name and Txt_PersonalName wrappers through AddChangeGetTextBox. The lists are
            ' then cleared and released, as they are only needed here.
            For Int_rtn As Integer = 0 To aryList_Button.Length - 1
                If Not aryList_Button(Int_rtn) Is Nothing Then
                    If aryList_Button(Int_rtn).Count <> 0 Then
                        For Int_Cnt As Integer = 0 To aryList_Button(Int_rtn).Count - 1
                            With Cls_CtrlInfo.Cls_TextBox(Int_rtn)
                                .AddChangeGetTextBox(Cls_CtrlInfo.Cls_TextBox(aryList_Button(Int_rtn)(Int_Cnt)))
                            End With
                        Next
                    End If
                    aryList_Button(Int_rtn).Clear()
                    aryList_Button(Int_rtn) = Nothing
                End If
            Next

            ' The move controller and its after-move handler are created together only once, so
            ' re-running this method does not attach the handler twice.
            If Cls_CtrlInfo.Cls_CtrlMoveInfo Is Nothing Then
                Cls_CtrlInfo.Cls_CtrlMoveInfo = New NSDControlMove.NSD_C_MoveInfo
                '動いた後呼出しイベントを作成
                AddHandler Cls_CtrlInfo.Cls_CtrlMoveInfo.Event_GetAfterMoveCount, AddressOf GetAfterMoveCountEventHandler
            End If

            If Cls_CtrlInfo.Cls_CtrlList Is Nothing Then
                Cls_CtrlInfo.Cls_CtrlList = New ArrayList
            End If

            ' Registers items 0 to 18 with the maintenance control setup, one call each, using
            ' each item's skip group number from the table field information.
            Dim Cls_SettingInfo As New NSD_PG_MaintenanceCtrlSettingInfo
            Cls_SettingInfo.Cls_DKind = Cls_CtrlInfo

            ' Int_MIndex is not changed in this loop body, so the loop ends only when
            ' InitControl_SetMaintenanceCtrlInfo moves it past 18.
            Do While Cls_SettingInfo.Int_MIndex <= 18

                FieldInfo = Nothing
                ClsPub_SystemTableWrite.GetTableFieldName(IntCls_MainTableNo, Cls_SettingInfo.Int_MIndex, FieldInfo, -1)

                With Cls_SettingInfo
                    .Int_CStyle = NSD_CM_Ctrl_Style.Style_TextBox
                    .Int_SkipGroupNo = FieldInfo.Int_SkipGroupNo
                    ' For plain text boxes the sub index equals the main index, and no tab page is
                    ' involved.
                    .Int_SIndex = .Int_MIndex

                    '↓項目にはタブコントロールの利用はなし。
                    .Ctrl_TabPage = Nothing
                End With

                Call InitControl_SetMaintenanceCtrlInfo(Cls_SettingInfo)
            Loop

            ' SetSkipList is called once, after every item has been registered.
            Cls_CtrlInfo.Cls_CtrlMoveInfo.SetSkipList()

        Catch ex As Exception
            ' An error here skips the rest of the method, including the move controller
            ' registration.
            Call NSDMsgBox("入力項目の初期化中にエラーが発生しました。" & Environment.NewLine & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
        End Try
    End Sub

    '******************************************************************************
    '処理概要   移動後イベント
    '
    'パラメータ説明 IntRef_AfterCount(Output パラメータ)：イベント元から呼び出し先に渡される情報
    '    　　       e(Input パラメータ)：イベント元から呼び出し先に渡される情報
    '
    '******************************************************************************
    Public Sub GetAfterMoveCountEventHandler(ByRef IntRef_AfterCount As Integer,
                          ByVal e As NSDControlMoveEventArgs)
        ' IntRef_AfterCount is never changed; the handler only reacts to the move.
        Try
            ' Moves made with the Down key are ignored.
            If e.Keys.KeyData = System.Windows.Forms.Keys.Down Then Exit Try
            If e.Cls_Item.NSDControl Is Nothing = False Then
                ' The control involved in the move is cast to NSDTextBox; if that fails, the outer
                ' Catch swallows the error.
                Dim Cls_CtrlText As NSDTextBox = CType(e.Cls_Item.NSDControl, NSDTextBox)
                Try
                    ' SetNewNoInputText runs only when this control wraps the same TextBox as the
                    ' Style_CodeNo entry. If IntCls_TextIndex_NoInput does not point to a
                    ' configured entry, the inner Catch swallows the error.
                    If Cls_CtrlInfo.Cls_TextBox(IntCls_TextIndex_NoInput).SetTextBox.Equals(Cls_CtrlText.SetTextBox) Then
                        Call SetNewNoInputText()
                    End If
                Catch ex As Exception
                End Try

            End If

        Catch ex As Exception

        End Try

    End Sub

    '**************************************************************************
    '   機能：    標準システムサイズ情報コントロール初期化処理
    '　 最終更新日：    12/03/21
    '**************************************************************************
    Private Sub Init_StdControl()
        Try
            Dim info As NSDClass.NSD_ControlInfo

            ' The status label is cleared before any entry writes its guidance there through
            ' SetToolStripStatusLabel.
            Me.ToolStripStatusLabel1.Text = Nothing
            '選択ボタン作成
            If Cls_DropDownComboButtonImage Is Nothing Then
                ' The shared drop-down image is built only if none exists; Init_End_StdControl
                ' sets it back to Nothing so the next initialisation builds a new one.
                info = New NSDClass.NSD_ControlInfo
                Cls_DropDownComboButtonImage = info.GetDropDownComboButtonImage()
                'オブジェクト破棄
                info = Nothing
            End If

            ' Btn_HelpList also gets a clone, since the shared image is disposed at the end of
            ' initialisation.
            If Cls_DropDownComboButtonImage Is Nothing = False Then
                'ダミー
                Me.Btn_HelpList.BackgroundImage = CType(Cls_DropDownComboButtonImage.Clone, System.Drawing.Image)

            End If

            '前回表示文字色の設定変更
            With Me.NUD_DispData
                ' NUD_DispData uses the text colour from the system colour settings.
                .ForeColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TextForColor
            End With


            '入力テキスト文字サイズメニュータグ
            Me.TSMI_InputTxtSize_01.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL
            ' Each size menu item carries its size value in Tag: six input-text sizes on the
            ' TSMI_InputTxtSize items, then three control-state sizes.
            Me.TSMI_InputTxtSize_02.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_01
            Me.TSMI_InputTxtSize_03.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_02
            Me.TSMI_InputTxtSize_04.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_03
            Me.TSMI_InputTxtSize_05.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_04
            Me.TSMI_InputTxtSize_06.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_05

            Me.TSMI_Size_Normal.Tag = NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_NORMAL
            Me.TSMI_Size_Middle.Tag = NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_MIDDLE
            Me.TSMI_Size_Large.Tag = NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_LARGE

        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************************
    '   機能：    標準システムサイズ情報コントロール初期化終了処理
    '　 最終更新日：    12/03/21
    '**************************************************************************
    Private Sub Init_End_StdControl()
        Try
            '作成した物は終了時に破棄
            If Cls_DropDownComboButtonImage Is Nothing = False Then
                ' Disposal is safe for the buttons because each already holds its own clone.
                ' Resetting to Nothing makes a later Init_StdControl build a new image instead of
                ' reusing a disposed one.
                Cls_DropDownComboButtonImage.Dispose()
                Cls_DropDownComboButtonImage = Nothing
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class

' Maps a field number of one master table to its column name and fills a caller-supplied
' NSD_PG_TableFieldInfo with how that field is edited: control kind, caption, IME mode, allowed
' character set, input style, length cap, link settings and combo-box entries. There is one
' function per table, and all of them follow the same path. Each one sets the defaults for its
' table, picks the field-specific settings in a Select Case on the field number, copies the chosen
' column name into Str_InsideName, hands the filled info to SetExplanation and returns that same
' name. The number, memo, use-kind and last-update columns take their names from Mdl_Common, so
' every table spells them identically, while table-specific columns use string literals. A field
' number with no case yields Nothing both as the result and in Str_InsideName.
Option Explicit On


Imports NSD.CommonModule.Pub


Partial Public Class NSDSystemTableWrite
    Implements IDisposable

#Region "		【 画面項目取得系 】"


    '	関数名		： GetFieldName_PBInfo
    '	作成日		： 2020.12.05
    Private Function GetFieldName_PBInfo(ByVal IntVal_FieldNo As Integer, ByRef ClsRef_Info As NSD_PG_TableFieldInfo) As String
        ' Starts as Nothing, so a field number with no case returns Nothing, as does an exception
        ' raised before any case assigns a name.
        GetFieldName_PBInfo = Nothing

        ' Any exception raised below, including one from SetExplanation, is caught here, and the
        ' function returns whatever name had been assigned by then.
        Try

            ' ClsRef_Info is passed ByRef and filled in place. Only the members assigned in the
            ' chosen case change, so any member not set there keeps whatever value the passed
            ' object already held.
            With ClsRef_Info
                ' Every field of this table is a text box; no case overrides the control kind.
                .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_TextBox
                ' Skip group 1 is applied to every field of this table before the per-field
                ' settings. GetFieldName_Tantousya does the same, while the other table functions
                ' leave this member untouched.
                .Int_SkipGroupNo = 1
                ' Field numbers 0 to 18 are defined. The cases are written out of numeric order,
                ' with 13 to 16 before 10 to 12, which does not matter because Select Case matches
                ' by value. For example, 10 selects Str_Gyousyu and 17 selects the use-kind
                ' column.
                Select Case IntVal_FieldNo
                    Case 0
                        ' The code-number column uses the shared Mdl_Common name so it lines up
                        ' with the number column of the other tables. Here it also gets
                        ' numeric-only input capped at 10 characters and the code-number special
                        ' style.
                        GetFieldName_PBInfo = Mdl_Common.StrPub_Field_Name_No
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_CodeNo
                        .Str_Name = "事業所№"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_MaxInputCount = 10

                    Case 1
                        ' Table-specific columns are returned as literals, and the same text ends
                        ' up in Str_InsideName after the Select.
                        GetFieldName_PBInfo = "Str_Name"
                        .Str_Name = "名称"
                        .Txt_IMEMode = ImeMode.[On]
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                    Case 2
                        GetFieldName_PBInfo = "Str_PersonalName"
                        .Str_Name = "名前"
                        .Txt_IMEMode = ImeMode.[On]
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                    Case 3
                        GetFieldName_PBInfo = "Str_KanaName"
                        .Str_Name = "フリガナ"
                        ' The kana field switches the IME to half-width katakana here, whereas
                        ' GetFieldName_Tantousya leaves its kana field at IME On.
                        .Txt_IMEMode = ImeMode.KatakanaHalf
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                    Case 4
                        ' Zip code input is constrained twice: by the ZipCode character set and by
                        ' the ZIPCODE input style.
                        GetFieldName_PBInfo = "Str_ZipCode"
                        .Str_Name = "郵便番号"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE
                    Case 5
                        GetFieldName_PBInfo = "Str_Address_1"
                        .Str_Name = "住所(上段)"
                        .Txt_IMEMode = ImeMode.[On]
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS
                    Case 6
                        GetFieldName_PBInfo = "Str_Address_2"
                        .Str_Name = "住所(下段)"
                        .Txt_IMEMode = ImeMode.[On]
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS
                    Case 7
                        ' Fields 7, 8 and 9 share the TelNo character set and TEL input style;
                        ' only the column name and caption differ.
                        GetFieldName_PBInfo = "Str_Tel_1"
                        .Str_Name = "電話番号"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL
                    Case 8
                        GetFieldName_PBInfo = "Str_Tel_2"
                        .Str_Name = "FAX番号"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL
                    Case 9
                        GetFieldName_PBInfo = "Str_Tel_3"
                        .Str_Name = "電話番号2"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL
                    Case 13
                        ' Free text with IME on, capped at 10 characters. No character set is
                        ' assigned, so Txt_InputString keeps its prior value.
                        GetFieldName_PBInfo = "Str_Bunrui1"
                        .Str_Name = "分類"
                        .Txt_IMEMode = ImeMode.[On]
                        .Int_MaxInputCount = 10
                    Case 14
                        ' The URL field allows the full character set and relies on the URL input
                        ' style for its shape.
                        GetFieldName_PBInfo = "Str_URL"
                        .Str_Name = "ホームページアドレス"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_URL
                    Case 15
                        GetFieldName_PBInfo = "Str_EMail"
                        .Str_Name = "E-Mailアドレス"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.EMailAddress
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_EMAIL
                    Case 16
                        ' The memo uses the shared memo column name and the memo special style,
                        ' with a 2048-character cap, the largest in this table.
                        GetFieldName_PBInfo = Mdl_Common.StrPub_Field_Name_Memo
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_Memo
                        .Str_Name = "メモ"
                        .Txt_IMEMode = ImeMode.[On]
                        .Int_MaxInputCount = 2048

                    Case 10
                        ' This is the only linked field in this function: group 1, link table 12
                        ' and link field "4". Convert.ToInt32(4).ToString just yields the string
                        ' "4", so Str_LinkFieldNo holds text, not a number.
                        GetFieldName_PBInfo = "Str_Gyousyu"
                        .Str_Name = "業種"
                        .Txt_IMEMode = ImeMode.[On]
                        .Int_GroupNo = 1
                        .Int_LinkTableNo = 12
                        .Str_LinkFieldNo = Convert.ToInt32(4).ToString

                    Case 11
                        ' Str_DE_Place_No and Str_Collection_No (field 12) are plain text boxes
                        ' with IME NoControl and caps of 7 and 4 characters. They set no character
                        ' set or input style.
                        GetFieldName_PBInfo = "Str_DE_Place_No"
                        .Str_Name = "排出場所番号"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Int_MaxInputCount = 7
                    Case 12
                        GetFieldName_PBInfo = "Str_Collection_No"
                        .Str_Name = "業者番号"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Int_MaxInputCount = 4

                    Case 17
                        ' The use kind is entered as a number through a combo box.
                        ' Str_ComboBoxContents holds three entries separated by "|", each split by
                        ' ":", whose first parts are the values 0, 1 and 2.
                        GetFieldName_PBInfo = Mdl_Common.StrPub_Field_Name_UseKind
                        .Str_Name = "使用種類"
                        .Txt_IMEMode = ImeMode.Off
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue
                        .Str_ComboBoxContents = "0:使用中:10|1:停止中:30|2:削除:90"
                    Case 18
                        ' The last-update column gets the DateNo character set and no input style.
                        GetFieldName_PBInfo = Mdl_Common.StrPub_Field_Name_DataInputLastDay
                        .Str_Name = "更新日"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                    ' Any other number assigns nothing, so the result stays Nothing.
                    Case Else

                End Select
                ' Copied from the result after the Select, so Str_InsideName and the return value
                ' agree whenever the function completes normally, including Nothing for an unknown
                ' field number.
                .Str_InsideName = GetFieldName_PBInfo

                ' SetExplanation runs last, once every member for this field is set, and it is
                ' called even for an unknown field number.
                SetExplanation(ClsRef_Info)

            End With

        Catch ex As Exception

        End Try

    End Function


    '	関数名		： GetFieldName_Tantousya
    '	作成日		： 2020.12.05
    Private Function GetFieldName_Tantousya(ByVal IntVal_FieldNo As Integer, ByRef ClsRef_Info As NSD_PG_TableFieldInfo) As String
        ' Same contract as GetFieldName_PBInfo: returns the column name for field numbers 0 to 8
        ' and Nothing for anything else.
        GetFieldName_Tantousya = Nothing

        Try

            With ClsRef_Info
                .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_TextBox
                ' Like GetFieldName_PBInfo, this table applies skip group 1 to every field.
                .Int_SkipGroupNo = 1
                ' Memo, use kind and last update sit at 6, 7 and 8. For example, 7 returns
                ' Mdl_Common.StrPub_Field_Name_UseKind, and 9 falls through to Case Else.
                Select Case IntVal_FieldNo
                    Case 0
                        ' The number field here sets no Int_MaxInputCount, so the cap is whatever
                        ' the passed object already holds.
                        GetFieldName_Tantousya = Mdl_Common.StrPub_Field_Name_No
                        .Str_Name = "担当者№"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_CodeNo

                    Case 1
                        ' Every case in this function assigns Txt_InputString, so the character
                        ' set never carries over from an earlier use of the info object.
                        GetFieldName_Tantousya = "Str_Syozoku"
                        .Str_Name = "所属"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 2
                        ' Only the name field adds the NAME input style. The kana field that
                        ' follows keeps IME On and sets no input style.
                        GetFieldName_Tantousya = "Str_PersonalName"
                        .Str_Name = "名前"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                    Case 3
                        GetFieldName_Tantousya = "Str_KanaName"
                        .Str_Name = "フリガナ"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 4
                        GetFieldName_Tantousya = "Str_Tel_1"
                        .Str_Name = "電話番号"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL
                    Case 5
                        GetFieldName_Tantousya = "Str_Bunrui1"
                        .Str_Name = "分類"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 6
                        GetFieldName_Tantousya = Mdl_Common.StrPub_Field_Name_Memo
                        .Str_Name = "メモ"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_Memo
                        ' Same 2048-character memo cap as in GetFieldName_PBInfo.
                        .Int_MaxInputCount = 2048
                    Case 7
                        GetFieldName_Tantousya = Mdl_Common.StrPub_Field_Name_UseKind
                        .Str_Name = "使用種類"
                        ' The use kind turns the IME Off here and in GetFieldName_PBInfo, whereas
                        ' the remaining table functions use NoControl for it.
                        .Txt_IMEMode = ImeMode.Off
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue
                        .Str_ComboBoxContents = "0:使用中:10|1:停止中:30|2:削除:90"
                    Case 8
                        GetFieldName_Tantousya = Mdl_Common.StrPub_Field_Name_DataInputLastDay
                        .Str_Name = "更新日"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                    Case Else

                End Select
                ' The column name is mirrored into the info before SetExplanation, as in every
                ' function of this file.
                .Str_InsideName = GetFieldName_Tantousya

                ' Called once per field lookup, after all members are set.
                SetExplanation(ClsRef_Info)

            End With

        Catch ex As Exception

        End Try

    End Function

    '	関数名		： GetFieldName_Syaryou
    '	作成日		： 2020.12.05
    Private Function GetFieldName_Syaryou(ByVal IntVal_FieldNo As Integer, ByRef ClsRef_Info As NSD_PG_TableFieldInfo) As String
        ' Returns the column name for fields 0 to 7. No skip group is set, so Int_SkipGroupNo
        ' keeps whatever the passed object already has.
        GetFieldName_Syaryou = Nothing

        Try

            With ClsRef_Info
                .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_TextBox
                ' Two fields are combo boxes: 3 and the use kind at 6. Memo, use kind and last
                ' update are 5, 6 and 7, so 8 or above returns Nothing.
                Select Case IntVal_FieldNo
                    Case 0
                        GetFieldName_Syaryou = Mdl_Common.StrPub_Field_Name_No
                        .Str_Name = "車両№"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_CodeNo

                    Case 1
                        ' Str_SyaryouBangou is free text (full character set, IME NoControl),
                        ' separate from the numeric code at field 0.
                        GetFieldName_Syaryou = "Str_SyaryouBangou"
                        .Str_Name = "車両番号"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 2
                        GetFieldName_Syaryou = "Str_Syasyu"
                        .Str_Name = "車種"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 3
                        ' Str_SyasyuNo stores a numeric combo value. Its list has six entries, 0
                        ' to 5, each with only two colon-separated parts, unlike the three-part
                        ' use-kind list.
                        GetFieldName_Syaryou = "Str_SyasyuNo"
                        .Str_Name = "車種№"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue
                        .Str_ComboBoxContents = "0:印刷なし|1:ダンプ|2:平ボデー|3:パッカー|4:コンテナ|5:その他"
                    Case 4
                        GetFieldName_Syaryou = "Str_Bunrui1"
                        .Str_Name = "分類"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 5
                        GetFieldName_Syaryou = Mdl_Common.StrPub_Field_Name_Memo
                        .Str_Name = "メモ"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_Memo
                        ' Memo capped at 2048 characters like the other tables.
                        .Int_MaxInputCount = 2048
                    Case 6
                        GetFieldName_Syaryou = Mdl_Common.StrPub_Field_Name_UseKind
                        .Str_Name = "使用種類"
                        ' Use kind here leaves the IME at NoControl but keeps the same numeric
                        ' combo list as the other tables.
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue
                        .Str_ComboBoxContents = "0:使用中:10|1:停止中:30|2:削除:90"

                    Case 7
                        GetFieldName_Syaryou = Mdl_Common.StrPub_Field_Name_DataInputLastDay
                        .Str_Name = "更新日"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo

                    Case Else

                End Select
                ' Mirrors the result into the info so the inside name and the return value match.
                .Str_InsideName = GetFieldName_Syaryou

                ' Runs after the field settings are complete, even when the field number matched
                ' no case.
                SetExplanation(ClsRef_Info)

            End With

        Catch ex As Exception

        End Try

    End Function

    '	関数名		： GetFieldName_Nisugata
    '	作成日		： 2020.12.05
    Private Function GetFieldName_Nisugata(ByVal IntVal_FieldNo As Integer, ByRef ClsRef_Info As NSD_PG_TableFieldInfo) As String
        ' Shares its field layout with GetFieldName_HaikibutuName, GetFieldName_ToxicSubstance and
        ' GetFieldName_DisposalMethod: 0 code number, 1 Str_Contents1, 2 Str_Contents2, 3
        ' Str_Bunrui1, 4 memo, 5 use kind, 6 last update.
        GetFieldName_Nisugata = Nothing

        Try

            With ClsRef_Info
                .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_TextBox
                ' For example, 5 returns Mdl_Common.StrPub_Field_Name_UseKind with the three-entry
                ' combo list, while 7 or above falls to Case Else and returns Nothing.
                Select Case IntVal_FieldNo
                    Case 0
                        GetFieldName_Nisugata = Mdl_Common.StrPub_Field_Name_No
                        .Str_Name = "荷姿№"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_CodeNo

                    Case 1
                        ' The two content columns differ only in column name and caption; both
                        ' allow the full character set with IME On.
                        GetFieldName_Nisugata = "Str_Contents1"
                        .Str_Name = "内容(上段)"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 2
                        GetFieldName_Nisugata = "Str_Contents2"
                        .Str_Name = "内容(下段)"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 3
                        GetFieldName_Nisugata = "Str_Bunrui1"
                        .Str_Name = "分類"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 4
                        GetFieldName_Nisugata = Mdl_Common.StrPub_Field_Name_Memo
                        .Str_Name = "メモ"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_Memo
                        ' Only the memo sets a length cap in this table; the other fields leave
                        ' Int_MaxInputCount as it was.
                        .Int_MaxInputCount = 2048
                    Case 5
                        GetFieldName_Nisugata = Mdl_Common.StrPub_Field_Name_UseKind
                        .Str_Name = "使用種類"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue
                        .Str_ComboBoxContents = "0:使用中:10|1:停止中:30|2:削除:90"

                    Case 6
                        GetFieldName_Nisugata = Mdl_Common.StrPub_Field_Name_DataInputLastDay
                        .Str_Name = "更新日"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo

                    Case Else

                End Select
                ' The inside name is set before SetExplanation, so the info passed on already
                ' carries the column name.
                .Str_InsideName = GetFieldName_Nisugata

                ' Called even when the field number is unknown and the inside name is Nothing.
                SetExplanation(ClsRef_Info)

            End With

        Catch ex As Exception

        End Try

    End Function

    '	関数名		： GetFieldName_HaikibutuName
    '	作成日		： 2020.12.05
    Private Function GetFieldName_HaikibutuName(ByVal IntVal_FieldNo As Integer, ByRef ClsRef_Info As NSD_PG_TableFieldInfo) As String
        ' The layout and settings are the same as in GetFieldName_Nisugata except for the caption
        ' of field 0. The four functions sharing this layout are separate copies, so a change to
        ' one does not reach the others.
        GetFieldName_HaikibutuName = Nothing

        Try

            With ClsRef_Info
                ' Only the control kind is defaulted before the Select; skip group, group number
                ' and link settings are not touched.
                .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_TextBox
                Select Case IntVal_FieldNo
                    Case 0

                        ' The shared number column name keeps field 0 consistent with every other
                        ' table function.
                        GetFieldName_HaikibutuName = Mdl_Common.StrPub_Field_Name_No
                        .Str_Name = "廃棄物№"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_CodeNo

                    Case 1
                        GetFieldName_HaikibutuName = "Str_Contents1"
                        .Str_Name = "内容(上段)"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 2
                        GetFieldName_HaikibutuName = "Str_Contents2"
                        .Str_Name = "内容(下段)"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 3
                        GetFieldName_HaikibutuName = "Str_Bunrui1"
                        .Str_Name = "分類"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 4
                        GetFieldName_HaikibutuName = Mdl_Common.StrPub_Field_Name_Memo
                        .Str_Name = "メモ"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_Memo
                        .Int_MaxInputCount = 2048
                    Case 5
                        GetFieldName_HaikibutuName = Mdl_Common.StrPub_Field_Name_UseKind
                        .Str_Name = "使用種類"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue
                        ' Same three-entry use-kind list as the other tables.
                        .Str_ComboBoxContents = "0:使用中:10|1:停止中:30|2:削除:90"

                    Case 6
                        GetFieldName_HaikibutuName = Mdl_Common.StrPub_Field_Name_DataInputLastDay
                        .Str_Name = "更新日"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo

                    Case Else

                End Select
                ' Mirrors the chosen column name, or Nothing, into the info.
                .Str_InsideName = GetFieldName_HaikibutuName

                ' Final step, after all per-field members are assigned.
                SetExplanation(ClsRef_Info)

            End With

        Catch ex As Exception

        End Try

    End Function

    '	関数名		： GetFieldName_ToxicSubstance
    '	作成日		： 2020.12.26
    Private Function GetFieldName_ToxicSubstance(ByVal IntVal_FieldNo As Integer, ByRef ClsRef_Info As NSD_PG_TableFieldInfo) As String
        ' Field numbers 0 to 6 follow the same layout as GetFieldName_Nisugata; any other number
        ' returns Nothing.
        GetFieldName_ToxicSubstance = Nothing

        Try

            With ClsRef_Info
                .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_TextBox
                ' For example, 3 returns "Str_Bunrui1" with IME On and the full character set, and
                ' 4 returns the shared memo column with a 2048-character cap.
                Select Case IntVal_FieldNo
                    Case 0

                        ' Numeric code field with the code-number special style and no length cap
                        ' of its own.
                        GetFieldName_ToxicSubstance = Mdl_Common.StrPub_Field_Name_No
                        .Str_Name = "有害物質№"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_CodeNo

                    Case 1
                        GetFieldName_ToxicSubstance = "Str_Contents1"
                        .Str_Name = "内容(上段)"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 2
                        GetFieldName_ToxicSubstance = "Str_Contents2"
                        .Str_Name = "内容(下段)"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 3
                        GetFieldName_ToxicSubstance = "Str_Bunrui1"
                        .Str_Name = "分類"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 4
                        GetFieldName_ToxicSubstance = Mdl_Common.StrPub_Field_Name_Memo
                        .Str_Name = "メモ"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_Memo
                        .Int_MaxInputCount = 2048
                    Case 5
                        GetFieldName_ToxicSubstance = Mdl_Common.StrPub_Field_Name_UseKind
                        .Str_Name = "使用種類"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue
                        ' Use kind with IME NoControl and the shared three-entry combo list.
                        .Str_ComboBoxContents = "0:使用中:10|1:停止中:30|2:削除:90"

                    Case 6
                        GetFieldName_ToxicSubstance = Mdl_Common.StrPub_Field_Name_DataInputLastDay
                        .Str_Name = "更新日"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo

                    Case Else

                End Select
                ' The result and Str_InsideName are kept identical before the explanation step.
                .Str_InsideName = GetFieldName_ToxicSubstance

                ' Receives the fully populated info for this field.
                SetExplanation(ClsRef_Info)

            End With

        Catch ex As Exception

        End Try

    End Function

    '	関数名		： GetFieldName_DisposalMethod
    '	作成日		： 2020.12.26
    Private Function GetFieldName_DisposalMethod(ByVal IntVal_FieldNo As Integer, ByRef ClsRef_Info As NSD_PG_TableFieldInfo) As String
        ' Field numbers 0 to 6 follow the same layout as GetFieldName_Nisugata and the other
        ' content-based tables; any other number returns Nothing.
        GetFieldName_DisposalMethod = Nothing

        Try

            With ClsRef_Info
                .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_TextBox
                ' Only the control kind is defaulted before the Select; every other member comes
                ' from the matching case or keeps its prior value.
                Select Case IntVal_FieldNo
                    Case 0

                        ' The code number uses the shared column name, numeric input and the
                        ' code-number special style.
                        GetFieldName_DisposalMethod = Mdl_Common.StrPub_Field_Name_No
                        .Str_Name = "処分方法№"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_CodeNo

                    Case 1
                        GetFieldName_DisposalMethod = "Str_Contents1"
                        .Str_Name = "内容(上段)"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 2
                        GetFieldName_DisposalMethod = "Str_Contents2"
                        .Str_Name = "内容(下段)"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 3
                        GetFieldName_DisposalMethod = "Str_Bunrui1"
                        .Str_Name = "分類"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 4
                        GetFieldName_DisposalMethod = Mdl_Common.StrPub_Field_Name_Memo
                        .Str_Name = "メモ"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_Memo
                        ' Memo capped at 2048 characters with the memo special style.
                        .Int_MaxInputCount = 2048
                    Case 5
                        GetFieldName_DisposalMethod = Mdl_Common.StrPub_Field_Name_UseKind
                        .Str_Name = "使用種類"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue
                        ' Same use-kind combo list as every other table in this file.
                        .Str_ComboBoxContents = "0:使用中:10|1:停止中:30|2:削除:90"

                    Case 6
                        GetFieldName_DisposalMethod = Mdl_Common.StrPub_Field_Name_DataInputLastDay
                        .Str_Name = "更新日"
                        .Txt_IMEMode = ImeMode.NoControl
                        ' The last-update field uses the DateNo character set like the other
                        ' tables.
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo

                    Case Else

                End Select
                ' Str_InsideName receives the same value that the function returns.
                .Str_InsideName = GetFieldName_DisposalMethod

                ' SetExplanation is the last call for every field lookup in this file.
                SetExplanation(ClsRef_Info)

            End With

        Catch ex As Exception

        End Try

    End Function


#End Region

End Class

' Defines, field number by field number, the editable columns of four tables, one function each:
' GetFieldName_Kind, GetFieldName_Unit, GetFieldName_Bikou and GetFieldName_Gyousyu. Each function
' takes a zero-based field number and fills the passed field-info object with the caption, IME
' mode, allowed input characters and any special input style for that column. It then stores the
' column name in Str_InsideName, passes the filled object to SetExplanation, and returns the same
' column name. In every table field 0 is the number code, and the last four fields are the same
' block: 分類, メモ, 使用種類 and 更新日.
Option Explicit On

Imports NSDGroupBox
Imports NSDCalendar
Imports WaitAnime

Partial Public Class NSDSystemTableWrite : Implements IDisposable


    '********************************************************************************
    '　機能：連結前の各テーブルフィールドの定義
    '　引数：INT        : 0> フィールド№
    '                   : 1> フィールド定義のclass
    '　戻値：STRING     ；フィールド名
    '********************************************************************************
    Private Function GetFieldName_Kind _
                        (ByVal IntVal_FieldNo As Integer, _
                         ByRef ClsRef_Info As NSDSystemTableWrite.NSD_PG_TableFieldInfo) As String
        '=================<　変　数　定　義　>====================================
        Dim Str_FieldName As String
        '==========================================================================
        '-----<　初　期　化　>--------------------------------

        '-----<　処　理　>------------------------------------
        Try
            ' ClsRef_Info is passed ByRef and edited in place through this With block, so the
            ' caller sees every property set below. Properties a case does not assign keep
            ' whatever value the object already had, such as Int_MaxInputCount outside the メモ
            ' field or Str_ComboBoxContents outside 使用種類. Reusing one object across field numbers
            ' can therefore carry a setting over into a later field.
            With ClsRef_Info
                ' Control kind is set to TextBox before the Select, so it applies to every field
                ' number. That includes 使用種類, whose combo-box behaviour comes only from
                ' Int_Specially_InputStyle and Str_ComboBoxContents, and also a number that
                ' matches no case.
                .Int_ControlKind = NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_TextBox
                ' Field numbers run from 0 to 6 here. A number outside that range matches no case,
                ' so Str_FieldName stays Nothing because it is an unassigned String local.
                ' Str_InsideName then becomes Nothing and the function returns Nothing, but
                ' SetExplanation is still called.
                Select Case IntVal_FieldNo
                    ' Field 0 is the record's number code: numeric entry, the IME left
                    ' uncontrolled, and the Style_CodeNo special style. Its column name comes from
                    ' Mdl_Common rather than a literal, like the memo, use-kind and update-date
                    ' columns.
                    Case 0 : Str_FieldName = Mdl_Common.StrPub_Field_Name_No
                        .Str_Name = "種類№"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_CodeNo
                    ' Plain text columns turn the IME on, accept any characters and set no special
                    ' style.
                    Case 1 : Str_FieldName = "Str_Contents1"
                        .Str_Name = "内容(上段)"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 2 : Str_FieldName = "Str_Contents2"
                        .Str_Name = "内容(下段)"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 3 : Str_FieldName = "Str_Bunrui1"
                        .Str_Name = "分類"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    ' The memo column is the only one here with an input limit, 2048 characters,
                    ' and the Style_Memo special style.
                    Case 4 : Str_FieldName = Mdl_Common.StrPub_Field_Name_Memo
                        .Str_Name = "メモ"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_Specially_InputStyle = NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_Memo
                        .Int_MaxInputCount = 2048
                    Case 5 : Str_FieldName = Mdl_Common.StrPub_Field_Name_UseKind
                        .Str_Name = "使用種類"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue
                    ' Three entries are separated by '|', and each entry has three ':'-separated
                    ' parts whose first parts are 0, 1 and 2. These go with the numeric-only input
                    ' and Style_SetComboBoxValue set just above.
                    .Str_ComboBoxContents = "0:使用中:10|1:停止中:30|2:削除:90"
                    ' The update date is the last field. It takes input through
                    ' INPUT_STRING.DateNo with the IME uncontrolled, and it sets no special style.
                    Case 6 : Str_FieldName = Mdl_Common.StrPub_Field_Name_DataInputLastDay
                        .Str_Name = "更新日"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo

                End Select
                ' The column name is stored before SetExplanation runs. That call therefore
                ' receives an object whose caption, input settings and Str_InsideName are all
                ' filled for this field number.
                .Str_InsideName = Str_FieldName
                '-----<　処　理　>--------------------------------
                Call SetExplanation(ClsRef_Info)
            End With

            Exit Try

        Catch ex As Exception
            '------<　エラー処理　>-------------------------
            Exit Try
        Finally
        End Try

        ' The name is returned after the Try even when an exception was caught and discarded. If
        ' the failure happened partway through a case, the caller still gets the column name while
        ' the info object is only partly set.
        GetFieldName_Kind = Str_FieldName
        '==========================================================================
    End Function


    '********************************************************************************
    '　機能：連結前の各テーブルフィールドの定義
    '　引数：INT        : 0> フィールド№
    '                   : 1> フィールド定義のclass
    '　戻値：STRING     ；フィールド名
    '********************************************************************************
    Private Function GetFieldName_Unit _
                      (ByVal IntVal_FieldNo As Integer, _
                       ByRef ClsRef_Info As NSDSystemTableWrite.NSD_PG_TableFieldInfo) As String
        '=================<　変　数　定　義　>====================================
        Dim Str_FieldName As String
        '==========================================================================
        '-----<　初　期　化　>--------------------------------

        '-----<　処　理　>------------------------------------
        Try
            With ClsRef_Info
                .Int_ControlKind = NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_TextBox
                ' Numbers 0 to 6 follow the same layout as GetFieldName_Kind. Only fields 1 and 2
                ' differ: they map to Str_UnitMark with caption 記号 and Str_UnitName with caption
                ' 単位名. Any other number leaves the name as Nothing and returns it.
                Select Case IntVal_FieldNo
                    Case 0 : Str_FieldName = Mdl_Common.StrPub_Field_Name_No
                        .Str_Name = "単位№"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_CodeNo
                    Case 1 : Str_FieldName = "Str_UnitMark"
                        .Str_Name = "記号"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 2 : Str_FieldName = "Str_UnitName"
                        .Str_Name = "単位名"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 3 : Str_FieldName = "Str_Bunrui1"
                        .Str_Name = "分類"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 4 : Str_FieldName = Mdl_Common.StrPub_Field_Name_Memo
                        .Str_Name = "メモ"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_Specially_InputStyle = NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_Memo
                        .Int_MaxInputCount = 2048
                    Case 5 : Str_FieldName = Mdl_Common.StrPub_Field_Name_UseKind
                        .Str_Name = "使用種類"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue
                    .Str_ComboBoxContents = "0:使用中:10|1:停止中:30|2:削除:90"
                    Case 6 : Str_FieldName = Mdl_Common.StrPub_Field_Name_DataInputLastDay
                        .Str_Name = "更新日"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo

                End Select
                .Str_InsideName = Str_FieldName
                '-----<　処　理　>--------------------------------
                Call SetExplanation(ClsRef_Info)
            End With

            Exit Try

        Catch ex As Exception
            '------<　エラー処理　>-------------------------
            Exit Try
        Finally
        End Try

        ' Returns Nothing for a number outside 0 to 6, or for one whose case failed before
        ' assigning the name.
        GetFieldName_Unit = Str_FieldName
        '==========================================================================
    End Function
    '********************************************************************************
    '　機能：連結前の各テーブルフィールドの定義
    '　引数：INT        : 0> フィールド№
    '                   : 1> フィールド定義のclass
    '　戻値：STRING     ；フィールド名
    '********************************************************************************
    Private Function GetFieldName_Bikou _
                       (ByVal IntVal_FieldNo As Integer, _
                        ByRef ClsRef_Info As NSDSystemTableWrite.NSD_PG_TableFieldInfo) As String
        '=================<　変　数　定　義　>====================================
        Dim Str_FieldName As String
        '==========================================================================
        '-----<　初　期　化　>--------------------------------

        '-----<　処　理　>------------------------------------
        Try
            With ClsRef_Info
                .Int_ControlKind = NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_TextBox
                ' Numbers run from 0 to 14. Columns Str_Contents1 to Str_Contents10 take numbers 1
                ' to 10, so the shared tail moves up: 分類 at 11, メモ at 12, 使用種類 at 13 and 更新日 at
                ' 14. For example, number 12 here yields the memo column with its 2048 limit,
                ' which is number 4 in GetFieldName_Kind.
                Select Case IntVal_FieldNo
                    Case 0 : Str_FieldName = Mdl_Common.StrPub_Field_Name_No
                        .Str_Name = "備考№"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_CodeNo
                    ' The ten content columns share identical settings and differ only in column
                    ' name and caption. Inserting or removing a case here shifts the number of
                    ' every later field, including the shared tail.
                    Case 1 : Str_FieldName = "Str_Contents1"
                        .Str_Name = "内容1"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 2 : Str_FieldName = "Str_Contents2"
                        .Str_Name = "内容2"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 3 : Str_FieldName = "Str_Contents3"
                        .Str_Name = "内容3"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 4 : Str_FieldName = "Str_Contents4"
                        .Str_Name = "内容4"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 5 : Str_FieldName = "Str_Contents5"
                        .Str_Name = "内容5"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 6 : Str_FieldName = "Str_Contents6"
                        .Str_Name = "内容6"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 7 : Str_FieldName = "Str_Contents7"
                        .Str_Name = "内容7"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 8 : Str_FieldName = "Str_Contents8"
                        .Str_Name = "内容8"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 9 : Str_FieldName = "Str_Contents9"
                        .Str_Name = "内容9"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 10 : Str_FieldName = "Str_Contents10"
                        .Str_Name = "内容10"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 11 : Str_FieldName = "Str_Bunrui1"
                        .Str_Name = "分類"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                    ' メモ, 使用種類 and 更新日 use the same settings in all four functions. A change to
                    ' one of them, such as the 2048 limit or the combo-box entries, must be
                    ' repeated in each function.
                    Case 12 : Str_FieldName = Mdl_Common.StrPub_Field_Name_Memo
                        .Str_Name = "メモ"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_Specially_InputStyle = NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_Memo
                        .Int_MaxInputCount = 2048
                    Case 13 : Str_FieldName = Mdl_Common.StrPub_Field_Name_UseKind
                        .Str_Name = "使用種類"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue
                    .Str_ComboBoxContents = "0:使用中:10|1:停止中:30|2:削除:90"
                    Case 14 : Str_FieldName = Mdl_Common.StrPub_Field_Name_DataInputLastDay
                        .Str_Name = "更新日"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo

                End Select
                .Str_InsideName = Str_FieldName
                '-----<　処　理　>--------------------------------
                Call SetExplanation(ClsRef_Info)
            End With

            Exit Try

        Catch ex As Exception
            '------<　エラー処理　>-------------------------
            Exit Try
        Finally
        End Try

        ' Returns Nothing for a number outside 0 to 14.
        GetFieldName_Bikou = Str_FieldName
        '==========================================================================
    End Function
    '********************************************************************************
    '　機能：連結前の各テーブルフィールドの定義
    '　引数：INT        : 0> フィールド№
    '                   : 1> フィールド定義のclass
    '　戻値：STRING     ；フィールド名
    '********************************************************************************
    Private Function GetFieldName_Gyousyu _
                       (ByVal IntVal_FieldNo As Integer, _
                        ByRef ClsRef_Info As NSDSystemTableWrite.NSD_PG_TableFieldInfo) As String
        '=================<　変　数　定　義　>====================================
        Dim Str_FieldName As String
        '==========================================================================
        '-----<　初　期　化　>--------------------------------

        '-----<　処　理　>------------------------------------
        Try
            With ClsRef_Info
                .Int_ControlKind = NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_TextBox
                ' Numbers run from 0 to 8. Numbers 1 to 4 hold two code-and-name pairs (大分類, 大分類名,
                ' 中分類, 中分類名), and the shared tail follows from 分類 at 5 to 更新日 at 8.
                Select Case IntVal_FieldNo
                    Case 0 : Str_FieldName = Mdl_Common.StrPub_Field_Name_No
                        .Str_Name = "業種№"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_CodeNo
                    ' The classification codes are free text with the IME on, not numeric entry
                    ' like field 0, and they carry no special input style.
                    Case 1 : Str_FieldName = "Str_Classification01"
                        .Str_Name = "大分類"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 2 : Str_FieldName = "Str_Classification_Name01"
                        .Str_Name = "大分類名"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 3 : Str_FieldName = "Str_Classification02"
                        .Str_Name = "中分類"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 4 : Str_FieldName = "Str_Classification_Name02"
                        .Str_Name = "中分類名"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                    Case 5 : Str_FieldName = "Str_Bunrui1"
                        .Str_Name = "分類"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                    Case 6 : Str_FieldName = Mdl_Common.StrPub_Field_Name_Memo
                        .Str_Name = "メモ"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_Specially_InputStyle = NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_Memo
                        .Int_MaxInputCount = 2048
                    Case 7 : Str_FieldName = Mdl_Common.StrPub_Field_Name_UseKind
                        .Str_Name = "使用種類"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue
                    .Str_ComboBoxContents = "0:使用中:10|1:停止中:30|2:削除:90"

                    Case 8 : Str_FieldName = Mdl_Common.StrPub_Field_Name_DataInputLastDay
                        .Str_Name = "更新日"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo

                End Select
                .Str_InsideName = Str_FieldName
                '-----<　処　理　>--------------------------------
                Call SetExplanation(ClsRef_Info)
            End With

            Exit Try

        Catch ex As Exception
            '------<　エラー処理　>-------------------------
            Exit Try
        Finally
        End Try

        ' Returns Nothing for a number outside 0 to 8. In that case Str_InsideName has also been
        ' set to Nothing before SetExplanation ran.
        GetFieldName_Gyousyu = Str_FieldName
        '==========================================================================
    End Function
End Class

' Maps numbered fields of the slip records to stored field names, and to the input settings an
' entry form needs, writing those settings into an NSD_PG_TableFieldInfo passed by reference.
' GetTableFieldName is the entry point. It picks a per-table mapper by table number, and for the
' slip table also by style number; style 5 is handled by the mapper in this file. Each mapper
' returns the stored field name and, in the same call, fills the display label, IME mode, accepted
' input, grouping, link to another table and a default explanation. Exceptions are caught and
' discarded, so callers get Nothing or a partly filled object rather than an error.
' GetTableNoIndex answers 0 for every table and style.
Option Explicit On

Imports System.IO.File

Partial Public Class NSDSystemTableWrite
    Implements IDisposable

    ''' <summary>
    ''' Translates a field number of a style 5 slip into its stored field name and fills ClsRef_Info
    ''' with that field's input settings. Numbers 0 to 43 are mapped; any other number returns
    ''' Nothing. Only the properties a case names are written, and the rest keep whatever the object
    ''' already held. A reused object can therefore carry an earlier field's group, link, choices or
    ''' explanation into this one.
    ''' </summary>
    Private Function GetFieldName_Manifest_ClericalWastes_Info(ByVal IntVal_FieldNo As Integer, ByRef ClsRef_Info As NSD_PG_TableFieldInfo) As String
        ' Preset so an unmatched field number or an early exception yields Nothing. The function
        ' name doubles as the result variable and is read back later as the inside name.
        GetFieldName_Manifest_ClericalWastes_Info = Nothing
        ' Any exception inside the mapping is caught and discarded. The caller can't tell a
        ' failure from an unmatched number, except by what was filled in.
        Try
            With ClsRef_Info
                ' Every field of this style uses a text box. The cases only vary how the box
                ' accepts input; combo-box behaviour is carried separately in
                ' Int_Specially_InputStyle.
                .Int_ControlKind = NSD_Input_Control_Kind.Kind_TextBox
                ' The cases are not in numeric order: 25, 26 and 31 come after 36, and 35 comes
                ' before 34. Select Case matches by value, so the order does not matter, but each
                ' number must appear only once.
                Select Case IntVal_FieldNo
                    Case 0
                        ' The slip number's name comes from the shared
                        ' StrPub_Field_Name_JisyaDenpyouNo value rather than a literal, so
                        ' changing that value renames this field here as well.
                        GetFieldName_Manifest_ClericalWastes_Info = StrPub_Field_Name_JisyaDenpyouNo
                        .Str_Name = "自社伝票№"
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                    Case 1
                        GetFieldName_Manifest_ClericalWastes_Info = "Date_GrantDay"
                        .Str_Name = "伝票作成 - 年月日"
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        ' The three date fields (cases 1, 38 and 40) all use INPUT_STRING.DateNo
                        ' with IME control left at NoControl.
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                        ' Int_SkipGroupNo runs from 1 to 6, one value per block of related fields:
                        ' date, discharger, discharge place, slip creator, waste quantities, and
                        ' collector with the remaining fields. Cases 0, 38 and 40 set no skip
                        ' group.
                        .Int_SkipGroupNo = 1
                    Case 2
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_DischargeEntrepreneur_LinkNo"
                        .Str_Name = "排出事業者 - 事業者№"
                        ' Int_GroupNo puts cases 2 to 6 together in group 1, and every one of them
                        ' links to table 2.
                        .Int_GroupNo = 1
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_LinkTableNo = 2
                        ' Str_LinkFieldNo pairs with Int_LinkTableNo. This case passes the integer
                        ' itself while others pass its ToString() text; both carry the same
                        ' number, here 0.
                        .Str_LinkFieldNo = Convert.ToInt32(0)
                        ' Style_SetIDValue appears only on the number fields that open a linked
                        ' group (cases 2, 7, 12 and 27), and each of them uses link field 0.
                        .Int_Specially_InputStyle = NSD_Input_Specially_Style.Style_SetIDValue
                        .Int_SkipGroupNo = 2
                    Case 3
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_DischargeEntrepreneur_ZipCode"
                        .Str_Name = "排出事業者 - 郵便番号"
                        .Int_GroupNo = 1
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_LinkTableNo = 2
                        ' The discharger block (cases 2 to 6) and the collector block (cases 27 to
                        ' 30 and 33) both link table 2 with the same field positions: 0, 4, "5+6",
                        ' "1Or2" and 7. A change to one block's positions usually needs the
                        ' matching change in the other.
                        .Str_LinkFieldNo = Convert.ToInt32(4)
                        .Int_SkipGroupNo = 2
                    Case 4
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_DischargeEntrepreneur_Address"
                        .Str_Name = "排出事業者 - 住所"
                        .Int_GroupNo = 1
                        ' IME is turned on for the free-text names and addresses. NoControl is
                        ' used for numbers, codes, postal codes, telephone numbers and dates, and
                        ' also for the name fields 37, 39 and 41.
                        .Txt_IMEMode = Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        ' Two link field numbers joined with "+" give the text "5+6"; case 29
                        ' builds the same text. How the joined form is read is left to whatever
                        ' consumes Str_LinkFieldNo.
                        .Str_LinkFieldNo = Convert.ToInt32(5).ToString() & "+" & Convert.ToInt32(6)
                        .Int_SkipGroupNo = 2
                    Case 5
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_Entrepreneur_Name"
                        .Str_Name = "排出事業者 - 事業者名"
                        .Int_GroupNo = 1
                        .Txt_IMEMode = Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        ' These are joined with "Or" instead, giving "1Or2"; cases 11 and 30 build
                        ' the same text. The separators must stay exactly as written for the
                        ' consumer to treat these fields alike.
                        .Str_LinkFieldNo = Convert.ToInt32(1).ToString() & "Or" & Convert.ToInt32(2)
                        .Int_SkipGroupNo = 2
                        ' This is the only field in this style marked multiline.
                        .Bln_Multiline = True
                    Case 6
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_DischargeEntrepreneur_TelNo"
                        .Str_Name = "排出事業者 - 事業者電話番号"
                        .Int_GroupNo = 1
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(7).ToString()
                        .Int_SkipGroupNo = 2
                    Case 7
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_DischargeEntrepreneur_Place_LinkNo"
                        .Str_Name = "排出場所 - 場所№"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        ' The discharge place also links table 2, but splits the address into two
                        ' fields linked to 5 and 6 instead of the joined "5+6".
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(0).ToString()
                        .Int_Specially_InputStyle = NSD_Input_Specially_Style.Style_SetIDValue
                        .Int_SkipGroupNo = 3
                    Case 8
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_DischargeEntrepreneur_Place_Address1"
                        .Str_Name = "排出場所 - 住所(上段)"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(5).ToString()
                        .Int_SkipGroupNo = 3
                    Case 9
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_DischargeEntrepreneur_Place_Address2"
                        .Str_Name = "排出場所 - 住所(下段)"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(6).ToString()
                        .Int_SkipGroupNo = 3
                    Case 10
                        ' Unlike its neighbours in group 2, this upper name line has no link table
                        ' or link field. The lower line in case 11 carries the "1Or2" link
                        ' instead.
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_Office_Name"
                        .Str_Name = "排出場所 - 名称(上段)"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_SkipGroupNo = 3
                    Case 11
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_Office_Name2"
                        .Str_Name = "排出場所 - 名称(下段)"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(1).ToString() & "Or" & Convert.ToInt32(2)
                        .Int_SkipGroupNo = 3
                    Case 12
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_GrantTantousya_LinkNo"
                        .Str_Name = "伝票作成者 - 担当者№"
                        ' The slip creator block (cases 12 to 14) is group 3 and links table 3,
                        ' using fields 0, 2 and 4.
                        .Int_GroupNo = 3
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_LinkTableNo = 3
                        .Str_LinkFieldNo = Convert.ToInt32(0)
                        .Int_Specially_InputStyle = NSD_Input_Specially_Style.Style_SetIDValue
                        .Int_SkipGroupNo = 4
                    Case 13
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_Tantousya_Name"
                        .Str_Name = "伝票作成者 - 氏名"
                        .Int_GroupNo = 3
                        .Txt_IMEMode = Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 3
                        .Str_LinkFieldNo = Convert.ToInt32(2)
                        .Int_SkipGroupNo = 4
                    Case 14
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_Create_TelNo"
                        .Str_Name = "伝票作成者 - 電話番号"
                        .Int_GroupNo = 3
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_LinkTableNo = 3
                        .Str_LinkFieldNo = Convert.ToInt32(4)
                        .Int_SkipGroupNo = 4
                    Case 15
                        ' The quantity block (cases 15 to 24) sets no group and no link table, so
                        ' each value is typed in directly.
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_RawGarbageWaste_Quantity"
                        .Str_Name = "事業系一般廃棄物種類・量 - 生ごみ"
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 5
                    Case 16
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_TreeWaste_Quantity"
                        .Str_Name = "事業系一般廃棄物種類・量 - 木くず"
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 5
                    Case 17
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_GrassWaste_Quantity"
                        .Str_Name = "事業系一般廃棄物種類・量 - 刈草・剪定枝"
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 5
                    Case 18
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_WastePaper_Quantity"
                        .Str_Name = "事業系一般廃棄物種類・量 - 紙くず"
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 5
                    Case 19
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_LargeGarbageWaste_Quantity"
                        .Str_Name = "事業系一般廃棄物種類・量 - 大型ごみ"
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 5
                    Case 20
                        ' Slots 6 and 7 are free-form. Each pairs an IME-on name field with a
                        ' numeric value field, and all four share skip group 5.
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_6_Quantity"
                        .Str_Name = "事業系一般廃棄物種類・量 - 6(名前)"
                        .Txt_IMEMode = Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_SkipGroupNo = 5
                    Case 21
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_6_Quantity_Value"
                        .Str_Name = "事業系一般廃棄物種類・量 - 6(値)"
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 5
                    Case 22
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_7_Quantity"
                        .Str_Name = "事業系一般廃棄物種類・量 - 7(名前)"
                        .Txt_IMEMode = Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_SkipGroupNo = 5
                    Case 23
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_7_Quantity_Value"
                        .Str_Name = "事業系一般廃棄物種類・量 - 7(値)"
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 5
                    Case 24
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_Total_Quantity"
                        .Str_Name = "事業系一般廃棄物種類・量 - 全体量"
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 5
                        ' The total is the only read-only field here, and nothing in this method
                        ' computes its value.
                        .Txt_ReadOnly = True
                    Case 27
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_Collection_LinkNo"
                        .Str_Name = "収集・運搬業者 - 収集・運搬業者№"
                        .Int_GroupNo = 4
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(0).ToString()
                        .Int_Specially_InputStyle = NSD_Input_Specially_Style.Style_SetIDValue
                        .Int_SkipGroupNo = 6
                    Case 28
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_Collection_ZipNo"
                        .Str_Name = "収集・運搬業者 - 郵便番号"
                        .Int_GroupNo = 4
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(4).ToString()
                        .Int_SkipGroupNo = 6
                    Case 29
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_Collection_Addres"
                        .Str_Name = "収集・運搬業者 - 住所"
                        .Int_GroupNo = 4
                        .Txt_IMEMode = Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(5).ToString() & "+" & Convert.ToInt32(6).ToString()
                        .Int_SkipGroupNo = 6
                    Case 30
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_Collection_Name"
                        .Str_Name = "収集・運搬業者 - 事業者名"
                        .Int_GroupNo = 4
                        .Txt_IMEMode = Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(1).ToString() & "Or" & Convert.ToInt32(2).ToString()
                        .Int_SkipGroupNo = 6
                    Case 32
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_Collection_Driver"
                        .Str_Name = "収集・運搬業者 - 運転者名"
                        ' The driver name is placed in group 5 and linked to table 3, the table
                        ' the slip creator uses. The driver telephone in case 33 stays in group 4
                        ' with link table 2.
                        .Int_GroupNo = 5
                        .Txt_IMEMode = Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 3
                        .Str_LinkFieldNo = Convert.ToInt32(2).ToString()
                        .Int_SkipGroupNo = 6
                    Case 33
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_Collection_Driver_TelNo"
                        .Str_Name = "収集・運搬業者 - 運転者電話番号."
                        .Int_GroupNo = 4
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(7).ToString()
                        .Int_SkipGroupNo = 6
                    Case 35
                        GetFieldName_Manifest_ClericalWastes_Info = "Int_Collection_CarStyle"
                        .Str_Name = "収集・運搬業者 - 車種"
                        .Int_GroupNo = 6
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        ' The vehicle fields 34 and 35 link to table 4: field 1 for the vehicle
                        ' number and field 3 for the vehicle type.
                        .Int_LinkTableNo = 4
                        .Str_LinkFieldNo = Convert.ToInt32(3).ToString()
                        .Int_Specially_InputStyle = NSD_Input_Specially_Style.Style_SetComboBoxValue
                        ' Str_ComboBoxContents lists value:label pairs separated by "|". The same
                        ' string feeds the generated explanation after the Select.
                        .Str_ComboBoxContents = "0:印刷なし|1:ダンプ|2:平ボデー|3:パッカー|4:コンテナ|5:その他"
                        .Int_SkipGroupNo = 6
                    Case 34
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_Collection_CarNo"
                        .Str_Name = "収集・運搬業者 - 車両番号"
                        .Int_GroupNo = 6
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 4
                        .Str_LinkFieldNo = Convert.ToInt32(1).ToString()
                        .Int_SkipGroupNo = 6
                    Case 36
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_Car_Quantity"
                        .Str_Name = "収集・運搬業者 - 車両重量"
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 6
                    Case 25
                        ' This destination choice is a combo box with no group or link table. Case
                        ' 26 is its companion free-text field in group 6.
                        GetFieldName_Manifest_ClericalWastes_Info = "Int_Collection_Destination"
                        .Str_Name = "搬入先 - 搬入先"
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_Specially_InputStyle = NSD_Input_Specially_Style.Style_SetComboBoxValue
                        .Str_ComboBoxContents = "0:北部クリーンセンター|1:環境美化センター|2:大津クリーンセンター|3:その他"
                        .Int_SkipGroupNo = 6
                    Case 26
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_Collection_DestinationName"
                        .Str_Name = "搬入先 - その他"
                        .Int_GroupNo = 6
                        .Txt_IMEMode = Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_SkipGroupNo = 6
                    Case 31
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_Collection_PermissionNumber"
                        .Str_Name = "許可番号"
                        .Int_GroupNo = 6
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 6
                    Case 37
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_Receipt_Name"
                        .Str_Name = "受領印 - 受領印（許可業者）"
                        .Int_GroupNo = 6
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_SkipGroupNo = 6
                    Case 38
                        ' The receipt and processing dates (cases 38 and 40) set neither a group
                        ' nor a skip group, unlike the name fields beside them.
                        GetFieldName_Manifest_ClericalWastes_Info = "Date_Receipt_Day"
                        .Str_Name = "受領印 - 受領年月日"
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                    Case 39
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_Processing_Facility_Name"
                        .Str_Name = "処理施設受入印 - 処理施設"
                        .Int_GroupNo = 6
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_SkipGroupNo = 6
                    Case 40
                        GetFieldName_Manifest_ClericalWastes_Info = "Date_Processing_Facility_Day"
                        .Str_Name = "処理施設受入印 - 処理年月日"
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                    Case 41
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_SealOfApproval_Name"
                        .Str_Name = "検印(排出業者)"
                        .Int_GroupNo = 6
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_SkipGroupNo = 6
                    Case 42
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_Cumulative"
                        .Str_Name = "累計(社)"
                        .Int_GroupNo = 6
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 6
                    Case 43
                        GetFieldName_Manifest_ClericalWastes_Info = "Str_Cumulative_Quantity"
                        .Str_Name = "累計(Kg)"
                        .Int_GroupNo = 6
                        .Txt_IMEMode = Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 6
                End Select

                ' Str_InsideName always ends up equal to the returned name, including Nothing for
                ' an unmatched number.
                .Str_InsideName = GetFieldName_Manifest_ClericalWastes_Info
                ' An explanation already on the object is kept, so a reused object keeps the
                ' previous field's text.
                If String.IsNullOrEmpty(.Str_Explanation) = True Then
                    If String.IsNullOrEmpty(.Str_ComboBoxContents) = False Then
                        ' Worked example for case 35: the label "収集・運搬業者 - 車種" and the contents
                        ' "0:印刷なし|1:ダンプ|..." give "収集・運搬業者 - 車種(0:印刷なし 1:ダンプ 2:平ボデー 3:パッカー 4:コンテナ
                        ' 5:その他)を入力します。".
                        .Str_Explanation = .Str_Name & "(" & .Str_ComboBoxContents.Replace("|", " ") & ")を入力します。"
                    Else
                        ' A field with no choices gets its label followed by "を入力します。". For an
                        ' unmatched number the label is whatever the object held, and a Nothing
                        ' label leaves only the suffix.
                        .Str_Explanation = .Str_Name & "を入力します。"
                    End If
                End If

            End With
        Catch ex As Exception

        End Try
        ' Also reached after a swallowed exception. Each case assigns the name first, so a failure
        ' while setting properties still returns that name.
        Return GetFieldName_Manifest_ClericalWastes_Info
    End Function

#Region "解説がない場合作成する"
    ''' <summary>
    ''' Builds the same default explanation as the end of the style 5 mapper, but parses each choice
    ''' instead of just replacing the separators. A non-empty explanation is left untouched.
    ''' </summary>
    Private Sub SetExplanation(ByRef ClsRef_Info As NSD_PG_TableFieldInfo)
        Try
            With ClsRef_Info
                If String.IsNullOrEmpty(.Str_Explanation) = True Then
                    '解説を設定する
                    If String.IsNullOrEmpty(.Str_ComboBoxContents) = False Then
                        ' Cleared so the first choice gets no leading space, since the loop uses
                        ' emptiness to decide when to add one.
                        .Str_Explanation = Nothing
                        ' Empty items, such as one from a trailing "|", are skipped in the loop
                        ' and add neither text nor spaces.
                        Dim Ary As String() = .Str_ComboBoxContents.Split("|"c)
                        Dim Ary2 As String()
                        Dim I As Integer
                        For I = 0 To Ary.Length - 1
                            If String.IsNullOrEmpty(Ary(I)) = False Then
                                ' Appending "::" before splitting guarantees at least three parts,
                                ' so Ary2(1) exists even for an item with no colon: "3" becomes
                                ' "3::", splits to "3", "", "", and gives "3:". Text after a
                                ' second colon is dropped, so "1:a:b" gives "1:a".
                                Ary2 = String.Concat(Ary(I), "::").Split(":"c)
                                Dim Val_Key As Integer = 0
                                If IsNumeric(Ary2(0)) = True Then
                                    Val_Key = Convert.ToInt32(Ary2(0))
                                End If
                                If String.IsNullOrEmpty(.Str_Explanation) = False Then
                                    .Str_Explanation &= " "
                                End If
                                .Str_Explanation &= Ary2(0) & ":" & Ary2(1)
                            End If
                        Next
                        ' For example, the label "搬入先 - 搬入先" with the contents
                        ' "0:北部クリーンセンター|1:環境美化センター" gives "搬入先 - 搬入先(0:北部クリーンセンター
                        ' 1:環境美化センター)を入力します。".
                        .Str_Explanation = .Str_Name & "(" & .Str_Explanation & ")を入力します。"
                    Else
                        .Str_Explanation = .Str_Name & "を入力します。"
                    End If
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Public entry point. It picks the field mapper by table and, for slips (Tbl_Denpyou), also by
    ''' style, then returns the stored field name with ClsRef_Info filled in. Style 0, the default
    ''' -1 and any unlisted table return Nothing, and the mapper never touches the info object.
    ''' </summary>
    Public Function GetTableFieldName(ByVal IntVal_TableNo As NSDSystemTable.TableNo, ByVal IntVal_FieldNo As Integer, ByRef ClsRef_Info As NSD_PG_TableFieldInfo, Optional ByVal IntVal_StyleNo As Integer = -1) As String
        GetTableFieldName = Nothing
        Try
            ' The parameter is ByRef, so a caller passing Nothing gets back the new object, and
            ' the chosen mapper has an object to fill.
            If ClsRef_Info Is Nothing = True Then
                ClsRef_Info = New NSD_PG_TableFieldInfo
            End If
            Select Case IntVal_TableNo

                Case NSDSystemTable.TableNo.Tbl_PBInfo
                    ' Each master table has its own mapper. Every mapper takes the same field
                    ' number and info object and returns the stored name.
                    GetTableFieldName = GetFieldName_PBInfo(IntVal_FieldNo, ClsRef_Info)
                Case NSDSystemTable.TableNo.Tbl_Tantousya
                    GetTableFieldName = GetFieldName_Tantousya(IntVal_FieldNo, ClsRef_Info)
                Case NSDSystemTable.TableNo.Tbl_Syaryou
                    GetTableFieldName = GetFieldName_Syaryou(IntVal_FieldNo, ClsRef_Info)
                Case NSDSystemTable.TableNo.Tbl_Nisugata
                    GetTableFieldName = GetFieldName_Nisugata(IntVal_FieldNo, ClsRef_Info)
                Case NSDSystemTable.TableNo.Tbl_HaikibutuName
                    GetTableFieldName = GetFieldName_HaikibutuName(IntVal_FieldNo, ClsRef_Info)
                Case NSDSystemTable.TableNo.Tbl_ToxicSubstance
                    GetTableFieldName = GetFieldName_ToxicSubstance(IntVal_FieldNo, ClsRef_Info)
                Case NSDSystemTable.TableNo.Tbl_DisposalMethod
                    GetTableFieldName = GetFieldName_DisposalMethod(IntVal_FieldNo, ClsRef_Info)
                Case NSDSystemTable.TableNo.Tbl_Kind
                    GetTableFieldName = GetFieldName_Kind(IntVal_FieldNo, ClsRef_Info)
                Case NSDSystemTable.TableNo.Tbl_Unit
                    GetTableFieldName = GetFieldName_Unit(IntVal_FieldNo, ClsRef_Info)
                Case NSDSystemTable.TableNo.Tbl_Bikou
                    GetTableFieldName = GetFieldName_Bikou(IntVal_FieldNo, ClsRef_Info)
                Case NSDSystemTable.TableNo.Tbl_Gyousyu
                    GetTableFieldName = GetFieldName_Gyousyu(IntVal_FieldNo, ClsRef_Info)
                Case NSDSystemTable.TableNo.Tbl_Denpyou
                    ' Style numbers 1 to 5 select the slip layout. Style 0 is listed but does
                    ' nothing, so it behaves like an unknown style.
                    Select Case IntVal_StyleNo
                        Case 0
                        Case 1
                            GetTableFieldName = GetFieldName_Manifest_Wastes_Info(IntVal_FieldNo, ClsRef_Info)
                        Case 2
                            GetTableFieldName = GetFieldName_DManifest_IndustrialWaste_A_Nonstop_Info(IntVal_FieldNo, ClsRef_Info)
                        Case 3
                            GetTableFieldName = GetFieldName_Manifest_IndustrialWaste_A_Transshipment_Info(IntVal_FieldNo, ClsRef_Info)
                        Case 4
                            GetTableFieldName = GetFieldName_IndustrialWaste_Construction_Relation_Waste_Data_Info(IntVal_FieldNo, ClsRef_Info)
                        Case 5
                            ' Style 5 is handled by the mapper in this file.
                            GetTableFieldName = GetFieldName_Manifest_ClericalWastes_Info(IntVal_FieldNo, ClsRef_Info)
                    End Select
            End Select
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Overload for callers that need only the field name. It passes a fresh info object, so no
    ''' settings from earlier calls affect the result, and the filled settings are then discarded.
    ''' </summary>
    Public Function GetTableFieldName(ByVal IntVal_TableNo As NSDSystemTable.TableNo, ByVal IntVal_FieldNo As Integer, Optional ByVal IntVal_StyleNo As Integer = -1) As String
        GetTableFieldName = Nothing
        Try
            Dim ClsThis As New NSD_PG_TableFieldInfo
            GetTableFieldName = GetTableFieldName(IntVal_TableNo, IntVal_FieldNo, ClsThis, IntVal_StyleNo)

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Returns an index for a table and style. Every listed table, each style from 0 to 5, any
    ''' other input and any exception all give 0.
    ''' </summary>
    Public Function GetTableNoIndex(ByVal IntVal_TableNo As NSDSystemTable.TableNo, Optional ByVal IntVal_StyleNo As Integer = -1) As Integer
        GetTableNoIndex = 0
        Try
            Select Case IntVal_TableNo
                Case NSDSystemTable.TableNo.Tbl_PBInfo : GetTableNoIndex = 0
                Case NSDSystemTable.TableNo.Tbl_Tantousya : GetTableNoIndex = 0
                Case NSDSystemTable.TableNo.Tbl_Syaryou : GetTableNoIndex = 0
                Case NSDSystemTable.TableNo.Tbl_Nisugata : GetTableNoIndex = 0
                Case NSDSystemTable.TableNo.Tbl_HaikibutuName : GetTableNoIndex = 0
                Case NSDSystemTable.TableNo.Tbl_ToxicSubstance : GetTableNoIndex = 0
                Case NSDSystemTable.TableNo.Tbl_DisposalMethod : GetTableNoIndex = 0
                Case NSDSystemTable.TableNo.Tbl_Kind : GetTableNoIndex = 0
                Case NSDSystemTable.TableNo.Tbl_Unit : GetTableNoIndex = 0
                Case NSDSystemTable.TableNo.Tbl_Bikou : GetTableNoIndex = 0
                Case NSDSystemTable.TableNo.Tbl_Gyousyu : GetTableNoIndex = 0
                Case NSDSystemTable.TableNo.Tbl_Denpyou
                    Select Case IntVal_StyleNo
                        Case 0
                        Case 1 : GetTableNoIndex = 0
                        Case 2 : GetTableNoIndex = 0
                        Case 3 : GetTableNoIndex = 0
                        Case 4 : GetTableNoIndex = 0
                        Case 5 : GetTableNoIndex = 0
                    End Select
            End Select
        Catch ex As Exception

        End Try
    End Function


End Class

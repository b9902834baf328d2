Partial Public Class NSDSystemTableWrite : Implements IDisposable
#Region "マニフェスト 廃棄物情報"
    ''' <summary>定義ファイル情報を取得する　マニフェスト 廃棄物情報</summary>
    ''' <param name="IntVal_FieldNo">引数　： フィールド№</param>
    ''' <param name="ClsRef_Info">参照渡し： 情報格納クラス</param>
    ''' <returns>成功時：項目コード／失敗：Nothing</returns>
    Private Function GetFieldName_Manifest_Wastes_Info(ByVal IntVal_FieldNo As Integer _
                                                        , ByRef ClsRef_Info As NSD_PG_TableFieldInfo) As String
        ' Starts as Nothing, so a field number outside 0 to 47 matches no Case and the function
        ' returns Nothing, the failure value the summary describes.
        Dim Str_Return As String = Nothing

        ' Any exception, for example a NullReferenceException when ClsRef_Info is Nothing and the
        ' first property write dereferences it, is caught and dropped, so the caller never sees an
        ' error, only the returned code or Nothing.
        Try
            ' Every assignment goes to the caller's object, and only the properties listed in the
            ' matching case are written, so the remaining properties keep the values they had when
            ' the object was passed in.
            With ClsRef_Info
                ' Every field begins as a text box; the two choice fields, 44 and 46, change
                ' Int_Specially_InputStyle and Str_ComboBoxContents but not this control kind.
                .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_TextBox
                Select Case IntVal_FieldNo
                    ' Field 0's code comes from the StrPub_Field_Name_JisyaDenpyouNo member rather
                    ' than a literal, so this field's code follows that member's value; it has no
                    ' group, skip group or link table.
                    Case 0
                        Str_Return = StrPub_Field_Name_JisyaDenpyouNo
                        .Str_Name = "自社伝票№"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                    ' Fields 1 to 3 (creation date, time and issue number) share skip group 1 but
                    ' have no input group or link table; the date takes DateNo input and the other
                    ' two Number.
                    Case 1
                        Str_Return = "Date_GrantDay"
                        .Str_Name = "伝票作成 - 年月日"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                        .Int_SkipGroupNo = 1
                    Case 2
                        Str_Return = "Str_CreateTime"
                        .Str_Name = "伝票作成 - 時刻"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 1
                    Case 3
                        Str_Return = "Str_ReferenceNo"
                        .Str_Name = "伝票作成 - 発行番号"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 1
                    ' Fields 4 to 9 describe the discharging business: each is input group 1 and
                    ' skip group 2 and points at link table 2, with Str_LinkFieldNo giving the
                    ' linked field number as text.
                    Case 4
                        Str_Return = "Str_DischargeEntrepreneur_LinkNo"
                        .Str_Name = "排出事業者-事業者 - 事業者№"
                        .Int_GroupNo = 1
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_LinkTableNo = 2
                        ' Here and in fields 16 to 19 the Integer is assigned without ToString,
                        ' leaving the conversion to the assignment itself; the stored link field
                        ' is 0, matching the ToString form used by fields 10 and 35.
                        .Str_LinkFieldNo = Convert.ToInt32(0)
                        ' Style_SetIDValue is given only to the number field that opens each
                        ' linked block, fields 4, 10, 16 and 35, and each of those has link field
                        ' 0.
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 2
                    Case 5
                        Str_Return = "Str_DischargeEntrepreneur_ZipCode"
                        .Str_Name = "排出事業者-事業者 - 郵便番号"
                        .Int_GroupNo = 1
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(4)
                        .Int_SkipGroupNo = 2
                    Case 6
                        Str_Return = "Str_DischargeEntrepreneur_Address"
                        .Str_Name = "排出事業者-事業者 - 住所"
                        .Int_GroupNo = 1
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        ' The link field is the text "5+6", two field numbers joined by a plus
                        ' sign; field 37 uses the same value for the collector's address, while
                        ' fields 12 and 13 take 5 and 6 separately as upper and lower address
                        ' lines.
                        .Str_LinkFieldNo = Convert.ToInt32(5).ToString & "+" & Convert.ToInt32(6)
                        .Int_SkipGroupNo = 2
                    Case 7
                        Str_Return = "Str_Entrepreneur_Name"
                        .Str_Name = "排出事業者-事業者 - 事業者名"
                        .Int_GroupNo = 1
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        ' Produces the text "1Or2", joining field numbers 1 and 2 with Or; fields
                        ' 15 and 38 carry the same value.
                        .Str_LinkFieldNo = Convert.ToInt32(1).ToString & "Or" & Convert.ToInt32(2)
                        .Int_SkipGroupNo = 2
                        ' This business-name field is the only case that sets Bln_Multiline.
                        .Bln_Multiline = True
                    Case 8
                        Str_Return = "Str_DischargeEntrepreneur_TypeOfIndustry"
                        .Str_Name = "排出事業者-事業者 - 業種"
                        .Int_GroupNo = 1
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(10).ToString
                        .Int_SkipGroupNo = 2
                    Case 9
                        Str_Return = "Str_DischargeEntrepreneur_TelNo"
                        .Str_Name = "排出事業者-事業者 - 電話番号"
                        .Int_GroupNo = 1
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(7).ToString
                        .Int_SkipGroupNo = 2
                    Case 10
                        ' Fields 10 to 15 describe the discharge place: input group 2, skip group
                        ' 3, again on link table 2, with the place number linked to field 11 and
                        ' the address lines to fields 5 and 6.
                        Str_Return = "Str_DischargeEntrepreneur_Place_LinkNo"
                        .Str_Name = "排出事業者-排出場所 - 場所№"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(0).ToString
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 3
                    Case 11
                        Str_Return = "Str_DischargeEntrepreneur_Place_No"
                        .Str_Name = "排出事業者-排出場所 - 場所番号"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(11).ToString
                        .Int_SkipGroupNo = 3
                    Case 12
                        Str_Return = "Str_DischargeEntrepreneur_Place_Address1"
                        .Str_Name = "排出事業者-排出場所 - 住所(上段)"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(5).ToString()
                        .Int_SkipGroupNo = 3
                    Case 13
                        Str_Return = "Str_DischargeEntrepreneur_Place_Address2"
                        .Str_Name = "排出事業者-排出場所 - 住所(下段)"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(6).ToString()
                        .Int_SkipGroupNo = 3
                    Case 14
                        Str_Return = "Str_Office_Name"
                        ' The upper name line sets no link table or link field, unlike the other
                        ' place fields, so the info object keeps whatever it already held for
                        ' those two properties.
                        .Str_Name = "排出事業者-排出場所 - 名称(上段)"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_SkipGroupNo = 3
                    Case 15
                        Str_Return = "Str_Office_Name2"
                        .Str_Name = "排出事業者-排出場所 - 名称(下段)"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(1).ToString & "Or" & Convert.ToInt32(2)
                        .Int_SkipGroupNo = 3
                    Case 16
                        ' Fields 16 to 19 describe the slip creator, in input group 3 and skip
                        ' group 4 on link table 3; the driver name in field 42 reuses table 3 with
                        ' the same link field 2 as the creator's name in field 18.
                        Str_Return = "Str_GrantTantousya_LinkNo"
                        .Str_Name = "伝票作成者 - 担当者№"
                        .Int_GroupNo = 3
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_LinkTableNo = 3
                        .Str_LinkFieldNo = Convert.ToInt32(0)
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 4
                    Case 17
                        Str_Return = "Str_Create_Affiliation"
                        .Str_Name = "伝票作成者 - 所属"
                        .Int_GroupNo = 3
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 3
                        .Str_LinkFieldNo = Convert.ToInt32(1)
                        .Int_SkipGroupNo = 4
                    Case 18
                        Str_Return = "Str_Tantousya_Name"
                        .Str_Name = "伝票作成者 - 氏名"
                        .Int_GroupNo = 3
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 3
                        .Str_LinkFieldNo = Convert.ToInt32(2)
                        .Int_SkipGroupNo = 4
                    Case 19
                        Str_Return = "Str_Create_TelNo"
                        .Str_Name = "伝票作成者 - 電話番号"
                        .Int_GroupNo = 3
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_LinkTableNo = 3
                        .Str_LinkFieldNo = Convert.ToInt32(4)
                        .Int_SkipGroupNo = 4

                    Case 20
                        ' The inspection date sets neither an input group nor a skip group; the
                        ' receipt date in field 47 is configured the same way.
                        Str_Return = "Date_SealOfApproval_MonthDay"
                        .Str_Name = "検印 - 検印日"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo

                    Case 21
                        ' Fields 21 to 34 are the waste kinds and amounts, all in skip group 5
                        ' with no input group or link table; apart from the name fields they take
                        ' Number input with the IME left uncontrolled.
                        Str_Return = "Str_KitchenWaste_Quantity"
                        .Str_Name = "事業系一般廃棄物種類・量 - 厨芥"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 5
                    Case 22
                        Str_Return = "Str_Wastepaper_Quantity"
                        .Str_Name = "事業系一般廃棄物種類・量 - 紙くず"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 5
                    Case 23
                        Str_Return = "Str_TreeWaste_Quantity"
                        .Str_Name = "事業系一般廃棄物種類・量 - 木くず"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 5
                    Case 24
                        Str_Return = "Str_FiberWaste_Quantity"
                        .Str_Name = "事業系一般廃棄物種類・量 - 繊維くず"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 5
                    Case 25
                        Str_Return = "Str_IncinerationResidualAsh_Quantity"
                        .Str_Name = "事業系一般廃棄物種類・量 - 焼却残灰"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 5
                    Case 26
                        Str_Return = "Str_RoadParkGarbage_Quantity"
                        .Str_Name = "事業系一般廃棄物種類・量 - 道路公園ごみ"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 5
                    Case 27
                        Str_Return = "Str_SisaFusa_Quantity"
                        .Str_Name = "事業系一般廃棄物種類・量 - しさ、ふさ"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 5
                    Case 28
                        ' Fields 28 to 33 form three pairs for the free waste kinds 08, 09 and 10:
                        ' the even number holds the kind's name as free text with the IME on, and
                        ' the next odd number holds its amount as Number.
                        Str_Return = "Str_08_Quantity"
                        .Str_Name = "事業系一般廃棄物種類・量 - 08(名前)"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_SkipGroupNo = 5
                    Case 29
                        Str_Return = "Str_08_Quantity_Value"
                        .Str_Name = "事業系一般廃棄物種類・量 - 08(値)"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 5
                    Case 30
                        Str_Return = "Str_09_Quantity"
                        .Str_Name = "事業系一般廃棄物種類・量 - 09(名前)"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_SkipGroupNo = 5
                    Case 31
                        Str_Return = "Str_09_Quantity_Value"
                        .Str_Name = "事業系一般廃棄物種類・量 - 09(値)"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 5
                    Case 32
                        Str_Return = "Str_10_Quantity"
                        .Str_Name = "事業系一般廃棄物種類・量 - 10(名前)"
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_SkipGroupNo = 5
                    Case 33
                        Str_Return = "Str_10_Quantity_Value"
                        .Str_Name = "事業系一般廃棄物種類・量 - 10(値)"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 5
                    Case 34
                        ' The overall amount is the only case that sets Txt_ReadOnly.
                        Str_Return = "Str_Total_Quantity"
                        .Str_Name = "事業系一般廃棄物種類・量 - 全体量"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 5
                        .Txt_ReadOnly = True

                    Case 35
                        ' Fields 35 to 41 describe the collector and carrier in input group 4 and
                        ' skip group 6; they reuse link table 2 with the same link values as the
                        ' discharging business (0, 4, "5+6", "1Or2", 7) and add 12 for the carrier
                        ' number.
                        Str_Return = "Str_Collection_LinkNo"
                        .Str_Name = "収集・運搬業者 - 収集・運搬業者№"
                        .Int_GroupNo = 4
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(0).ToString
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 6
                    Case 36
                        Str_Return = "Str_Collection_ZipNo"
                        .Str_Name = "収集・運搬業者 - 郵便番号"
                        .Int_GroupNo = 4
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(4).ToString
                        .Int_SkipGroupNo = 6
                    Case 37
                        Str_Return = "Str_Collection_Addres"
                        .Str_Name = "収集・運搬業者 - 住所"
                        .Int_GroupNo = 4
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(5).ToString & "+" & Convert.ToInt32(6).ToString
                        .Int_SkipGroupNo = 6
                    Case 38
                        Str_Return = "Str_Collection_Name"
                        .Str_Name = "収集・運搬業者 - 事業者名"
                        .Int_GroupNo = 4
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(1).ToString & "Or" & Convert.ToInt32(2).ToString
                        .Int_SkipGroupNo = 6
                    Case 39
                        Str_Return = "Str_Collection_TelNo"
                        .Str_Name = "収集・運搬業者 - 電話番号"
                        .Int_GroupNo = 4
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(7).ToString
                        .Int_SkipGroupNo = 6
                    Case 40
                        Str_Return = "Str_Collection_No"
                        .Str_Name = "収集・運搬業者 - 業者番号"
                        .Int_GroupNo = 4
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(12).ToString
                        .Int_SkipGroupNo = 6
                    Case 41
                        ' The carry-in registration number stays in input group 4 but sets no link
                        ' table or link field.
                        Str_Return = "Str_Collection_CarryingIn_No"
                        .Str_Name = "収集・運搬業者 - 持込み事業者登録番号"
                        .Int_GroupNo = 4
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 6
                    Case 42
                        ' The driver moves to input group 5 and links to table 3, field 2, while
                        ' keeping skip group 6 with the rest of the collector fields.
                        Str_Return = "Str_Collection_Driver"
                        .Str_Name = "収集・運搬業者 - 運転者名"
                        .Int_GroupNo = 5
                        .Txt_IMEMode = ImeMode.[On]
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 3
                        .Str_LinkFieldNo = Convert.ToInt32(2).ToString
                        .Int_SkipGroupNo = 6
                    Case 43
                        ' Vehicle number and type form input group 6 on link table 4; the vehicle
                        ' number accepts ALL characters even though its IME mode is NoControl.
                        Str_Return = "Str_Collection_CarNo"
                        .Str_Name = "収集・運搬業者 - 車両番号"
                        .Int_GroupNo = 6
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 4
                        .Str_LinkFieldNo = Convert.ToInt32(1).ToString
                        .Int_SkipGroupNo = 6
                    Case 44
                        Str_Return = "Int_Collection_CarStyle"
                        .Str_Name = "収集・運搬業者 - 車種"
                        .Int_GroupNo = 6
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_LinkTableNo = 4
                        .Str_LinkFieldNo = Convert.ToInt32(3).ToString
                        ' Style_SetComboBoxValue goes with Str_ComboBoxContents, a list of
                        ' code:label entries separated by |, here codes 0 to 5; the same list text
                        ' also feeds the generated explanation.
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue
                        .Str_ComboBoxContents = "0:印刷なし|1:ダンプ|2:平ボデー|3:パッカー|4:コンテナ|5:その他"
                        .Int_SkipGroupNo = 6
                    Case 45
                        ' Vehicle weight and the transshipment choice remain in skip group 6 but
                        ' have no input group or link table.
                        Str_Return = "Str_Car_Quantity"
                        .Str_Name = "収集・運搬業者 - 車両重量"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 6
                    Case 46
                        Str_Return = "Int_Collection_TransshipmentNo"
                        .Str_Name = "収集・運搬業者 - 積替・保管"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        ' The second choice field has codes 0 to 2; with its bars replaced, its
                        ' generated explanation is "収集・運搬業者 - 積替・保管(0:印刷なし 1:有 2:無)を入力します。".
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue
                        .Str_ComboBoxContents = "0:印刷なし|1:有|2:無"
                        .Int_SkipGroupNo = 6
                    Case 47
                        ' The receipt date is the last field number handled; any higher number
                        ' falls through with the code still Nothing.
                        Str_Return = "Date_Receipt_MonthDay"
                        .Str_Name = "受領日 - 受領日"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo

                End Select
                ' Whenever this line is reached, Str_InsideName mirrors the code about to be
                ' returned, so an unknown field number leaves it set to Nothing.
                .Str_InsideName = Str_Return

                ' An explanation the object already carries is kept untouched; only a blank or
                ' Nothing one is generated here.
                If String.IsNullOrEmpty(.Str_Explanation) = True Then
                    ' Choice fields list their options in the text: for field 44 every | becomes a
                    ' space, giving the name followed by "(0:印刷なし 1:ダンプ 2:平ボデー 3:パッカー 4:コンテナ
                    ' 5:その他)を入力します。".
                    If String.IsNullOrEmpty(.Str_ComboBoxContents) = False Then
                        .Str_Explanation = .Str_Name & "(" & .Str_ComboBoxContents.Replace("|", " ") & ")を入力します。"
                    Else
                        ' Plain fields get the name followed by を入力します。, so field 9 yields
                        ' "排出事業者-事業者 - 電話番号を入力します。"; for an unknown number the name is whatever
                        ' Str_Name already held.
                        .Str_Explanation = .Str_Name & "を入力します。"
                    End If
                End If
            End With
        Catch ex As Exception

        End Try

        ' Returns the item code for the matched field, or Nothing for an unknown field number or a
        ' failure before any case assigned one.
        Return Str_Return
    End Function
#End Region
End Class

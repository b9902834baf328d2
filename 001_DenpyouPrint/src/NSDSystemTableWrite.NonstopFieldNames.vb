' Returns the database column name for each numbered entry of an industrial-waste manifest form,
' and fills in how that entry is shown and typed on screen. A caller passes a field index and an
' NSD_PG_TableFieldInfo. The method first resets the control kind to a text box. One Select Case
' branch then writes the label, IME mode, accepted characters, group and skip-group numbers, and
' lookup table and column. Finally the column name is copied into Str_InsideName and
' SetExplanation is called on the same object. Every index from 0 through 145 has a branch; any
' other index yields Nothing.
Partial Public Class NSDSystemTableWrite
    Implements IDisposable

#Region "メンバー変数の定義"

#End Region

#Region "メソッドの定義"

    ''' <summary>
    ''' Returns the column name for IntVal_FieldNo and, as a side effect, fills ClsRef_Info with
    ''' that field's screen label and input behaviour. Only the properties named in the matching
    ''' Case are written; every other property keeps the value it had on entry, so the caller's
    ''' object supplies the defaults. For example, index 18 sets Str_Name, Int_ControlKind and
    ''' Int_SkipGroupNo but leaves Int_GroupNo, Int_LinkTableNo and Txt_IMEMode untouched. Because
    ''' the parameter is ByRef, the settings land in the caller's own variable even if the info type
    ''' is a structure.
    ''' </summary>
    Private Function GetFieldName_DManifest_IndustrialWaste_A_Nonstop_Info _
                     (ByVal IntVal_FieldNo As Integer, _
                      ByRef ClsRef_Info As NSD_PG_TableFieldInfo) As String

        ' Starts as Nothing so that an index with no Case comes back as Nothing, both as the
        ' return value and in Str_InsideName. A caller can test for Nothing to tell a mapped index
        ' from an unmapped one. For example, 146 or -1 return Nothing.
        Dim StrRet_FieldName As String = Nothing

        ' Any exception raised in the block, including one thrown by SetExplanation, is caught and
        ' dropped. The function then returns whatever name had been assigned by that point, so a
        ' failure after the Select still yields the column name, and a failure before it yields
        ' Nothing.
        Try

            ' Every assignment below goes to ClsRef_Info through this With block. The text-box
            ' control kind written first is the only property set for every index, unmapped ones
            ' included. Checkbox rows overwrite it inside their own Case, so the order matters:
            ' moving the default below the Select would turn every checkbox back into a text box.
            With ClsRef_Info

                '入力の種類はとりあえず全てテキストボックス
                .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_TextBox

                ' Select Case compares values, so a Case's position in the list has no effect on
                ' which branch runs. Indices 140 to 145 sit among lower numbers and still match
                ' only their own value. Every number from 0 through 145 has exactly one branch.
                ' When adding a field, pick an unused number: VB runs only the first matching
                ' Case, so a duplicate value further down would never be reached.
                Select Case IntVal_FieldNo

                    ' Index 0 takes its column name from the shared constant in Mdl_Common rather
                    ' than from a literal, so this row follows any change made there. It sets
                    ' neither Int_GroupNo nor Int_SkipGroupNo, so both keep the caller's values;
                    ' index 145 is the only other row left outside every skip group.
                    Case 0  '自社伝票№
                        StrRet_FieldName = Mdl_Common.StrPub_Field_Name_JisyaDenpyouNo
                        .Str_Name = "自社伝票№"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2

                    ' Indices 1 to 5 form skip group 1, the issuance block. Rows 1 to 3 take
                    ' direct entry with no lookup link or group. The Date_ prefix on the column
                    ' name goes with the DateNo input kind here and at every other date row (126,
                    ' 131, 132, 137 to 139).
                    Case 1  '交付 - 日付
                        StrRet_FieldName = "Date_GrantDay"
                        .Str_Name = "交付 - 日付"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                        .Int_SkipGroupNo = 1

                    ' The issuance number and reference number rows (2 and 3) differ only in
                    ' column name and label. Both accept the Number input kind with IME left
                    ' uncontrolled, and neither joins a group or names a lookup table.
                    Case 2  '交付 - 交付番号
                        StrRet_FieldName = "Str_GrantNo"
                        .Str_Name = "交付 - 交付番号"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 1

                    Case 3  '交付 - 整理番号
                        StrRet_FieldName = "Str_ReferenceNo"
                        .Str_Name = "交付 - 整理番号"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 1

                    ' The staff number and staff name rows (4 and 5) share group 1 and both look
                    ' up table 3. The number row reads column 0 and is the one marked
                    ' Style_SetIDValue, while the name row reads column 2. Column 0 paired with
                    ' Style_SetIDValue is also what every other LinkNo row in this method sets,
                    ' against table 2. This row accepts ALL characters with IME on.
                    Case 4  '交付 - 担当者No
                        StrRet_FieldName = "Str_GrantTantousya_LinkNo"
                        .Str_Name = "交付 - 担当者No"
                        .Int_GroupNo = 1
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 3
                        .Str_LinkFieldNo = Convert.ToInt32(0)
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 1

                    ' Column 2 of table 3 is also read by the carrier-staff and disposal-staff
                    ' name rows (125 and 130). Unlike this row, those two sit in groups that have
                    ' no ID row with Style_SetIDValue.
                    Case 5  '交付 - 交付担当者
                        StrRet_FieldName = "Str_Tantousya_Name"
                        .Str_Name = "交付 - 交付担当者"
                        .Int_GroupNo = 1
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 3
                        .Str_LinkFieldNo = Convert.ToInt32(2)
                        .Int_SkipGroupNo = 1

                    ' Index 145, the slip-format field, is handled here although its number is the
                    ' highest; Select Case matches only the value. It is the only row that sets
                    ' Str_InitValue, starting at the text "1". It is also the only row with
                    ' ImeMode.Off rather than NoControl or On. Like index 0 it sets no group or
                    ' skip group.
                    Case 145 '伝票様式
                        StrRet_FieldName = "Str_DenpyouSubKind"
                        .Str_Name = "伝票様式"
                        .Txt_IMEMode = ImeMode.Off
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Str_InitValue = "1"

                    ' Indices 6 to 11 are the emitter block, group 2 and skip group 2, and every
                    ' row links table 2. Across all the party blocks below, the same table-2
                    ' column recurs for the same kind of row: 0 on the LinkNo row, 1 or "1Or2" on
                    ' the name row, 4 on zip code, 7 on phone, and 5 and 6 on the upper and lower
                    ' address lines. This row and the site LinkNo row 12 accept Number characters
                    ' with IME uncontrolled; the later LinkNo rows accept ALL with IME on.
                    Case 6  '事業者(排出者) - 事業者№
                        StrRet_FieldName = "Str_Entrepreneur_LinkNo"
                        .Str_Name = "事業者(排出者) - 事業者№"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(0)
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 2

                    ' The link spec is built as text: Convert.ToInt32(1).ToString & "Or" &
                    ' Convert.ToInt32(2) gives "1Or2". The same string is produced for name rows
                    ' 87, 97, 111, 124 and 129. The site-style name rows 13, 92, 104, 118 and 134
                    ' link column 1 alone. Bln_Multiline is set on this name box and on the name
                    ' rows 13, 97, 104, 111 and 118, and on no other row.
                    Case 7  '事業者(排出者) - 名称
                        StrRet_FieldName = "Str_Entrepreneur_Name"
                        .Str_Name = "事業者(排出者) - 名称"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(1).ToString & "Or" & Convert.ToInt32(2)
                        .Int_SkipGroupNo = 2
                        .Bln_Multiline = True

                    ' Zip code rows in all six party blocks (8, 14, 98, 105, 112, 119) use the
                    ' same settings: ZipCode characters, the INPUT_ZIPCODE style, uncontrolled
                    ' IME, and column 4 of table 2. A new party block should repeat this set of
                    ' settings to stay consistent.
                    Case 8  '事業者(排出者) - 郵便番号
                        StrRet_FieldName = "Str_Entrepreneur_ZipCode"
                        .Str_Name = "事業者(排出者) - 郵便番号"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(4)
                        .Int_SkipGroupNo = 2

                    ' Phone rows follow one pattern wherever they appear (9, 15, 94, 99, 106, 113,
                    ' 120, 136): TelNo characters, INPUT_TEL style, uncontrolled IME, and column 7
                    ' of table 2, passed through ToString.
                    Case 9  '事業者(排出者) - 電話番号
                        StrRet_FieldName = "Str_Entrepreneur_TelNo"
                        .Str_Name = "事業者(排出者) - 電話番号"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(7).ToString
                        .Int_SkipGroupNo = 2

                    ' The address is split over two boxes, the upper line from column 5 and the
                    ' lower from column 6. Both lines here set INPUT_ADDRESS, as do the carrier
                    ' and disposal contractor address rows (100, 101, 114, 115).
                    Case 10 '事業者(排出者) - 住所(上段)
                        StrRet_FieldName = "Str_Entrepreneur_Address1"
                        .Str_Name = "事業者(排出者) - 住所(上段)"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(5).ToString
                        .Int_SkipGroupNo = 2

                    ' The lower address line differs from the upper only in column number and in
                    ' passing the Integer straight to Str_LinkFieldNo without ToString. Rows 14,
                    ' 17, 98 and others mix the two forms in the same way for single column
                    ' numbers.
                    Case 11 '事業者(排出者) - 住所(下段)
                        StrRet_FieldName = "Str_Entrepreneur_Address2"
                        .Str_Name = "事業者(排出者) - 住所(下段)"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(6)
                        .Int_SkipGroupNo = 2

                    ' Indices 12 to 17 repeat the party layout for the emitting site: group 3 and
                    ' skip group 3, again over table 2. Rows 6 and 12 link the same table and
                    ' column with the same input settings. Among their settings, only the group
                    ' and skip-group numbers tell the two blocks apart.
                    Case 12 '事業場(排出事業場) - 事業場№
                        StrRet_FieldName = "Str_Office_LinkNo"
                        .Str_Name = "事業場(排出事業場) - 事業場№"
                        .Int_GroupNo = 3
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(0)
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 3

                    ' The site name links column 1 alone, where the emitter name above links
                    ' "1Or2". It is still multiline and uses the name input style.
                    Case 13 '事業場(排出事業場) - 名称
                        StrRet_FieldName = "Str_Office_Name"
                        .Str_Name = "事業場(排出事業場) - 名称"
                        .Int_GroupNo = 3
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(1).ToString
                        .Int_SkipGroupNo = 3
                        .Bln_Multiline = True

                    Case 14 '事業場(排出事業場) - 郵便番号
                        StrRet_FieldName = "Str_Office_ZipCode"
                        .Str_Name = "事業場(排出事業場) - 郵便番号"
                        .Int_GroupNo = 3
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(4)
                        .Int_SkipGroupNo = 3

                    Case 15 '事業場(排出事業場) - 電話番号
                        StrRet_FieldName = "Str_Office_TelNo"
                        .Str_Name = "事業場(排出事業場) - 電話番号"
                        .Int_GroupNo = 3
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(7).ToString
                        .Int_SkipGroupNo = 3

                    ' The site address rows 16 and 17 set no Int_InputStyle, so that property
                    ' keeps its value from entry. The same holds for the destination-site and
                    ' transshipment address rows (107, 108, 121, 122) and for the single
                    ' final-disposal address row 93.
                    Case 16 '事業場(排出事業場) - 所在地(上段)
                        StrRet_FieldName = "Str_Office_Address1"
                        .Str_Name = "事業場(排出事業場) - 所在地(上段)"
                        .Int_GroupNo = 3
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(5).ToString
                        .Int_SkipGroupNo = 3

                    Case 17 '事業場(排出事業場) - 所在地(下段)
                        StrRet_FieldName = "Str_Office_Address2"
                        .Str_Name = "事業場(排出事業場) - 所在地(下段)"
                        .Int_GroupNo = 3
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(6)
                        .Int_SkipGroupNo = 3

                    ' Indices 18 to 42 form skip group 4, the ordinary industrial-waste kinds.
                    ' Every row whose column name starts with Bln_ switches Int_ControlKind to
                    ' Kind_CheckBox, here and throughout. These checkbox rows set no IME mode,
                    ' input characters, group or link. Row 18 is the category box for the whole
                    ' list, and rows 19 to 38 give one box per waste code shown in the label.
                    Case 18  '産業廃棄物 - 種類(普通の産業廃棄物)
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind_ALL_1"
                        .Str_Name = "産業廃棄物 - 種類(普通の産業廃棄物)"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    ' Each code row's column name ends with the four-digit code printed in its
                    ' label; for example, index 19 gives Bln_IndustrialWaste_Kind1_0100 for label
                    ' 0100. Keep the two in step when adding or renumbering a code.
                    Case 19  '普通の産業廃棄物 - 0100 燃えがら
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind1_0100"
                        .Str_Name = "普通の産業廃棄物 - 0100 燃えがら"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    Case 20  '普通の産業廃棄物 - 0200 汚泥
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind1_0200"
                        .Str_Name = "普通の産業廃棄物 - 0200 汚泥"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    Case 21  '普通の産業廃棄物 - 0300 廃油
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind1_0300"
                        .Str_Name = "普通の産業廃棄物 - 0300 廃油"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    Case 22  '普通の産業廃棄物 - 0400 廃酸
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind1_0400"
                        .Str_Name = "普通の産業廃棄物 - 0400 廃酸"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    Case 23  '普通の産業廃棄物 - 0500 廃アルカリ
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind1_0500"
                        .Str_Name = "普通の産業廃棄物 - 0500 廃アルカリ"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    Case 24  '普通の産業廃棄物 - 0600 廃プラスチック類
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind1_0600"
                        .Str_Name = "普通の産業廃棄物 - 0600 廃プラスチック類"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    Case 25  '普通の産業廃棄物 - 0700 紙くず
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind1_0700"
                        .Str_Name = "普通の産業廃棄物 - 0700 紙くず"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    Case 26  '普通の産業廃棄物 - 0800 木くず
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind1_0800"
                        .Str_Name = "普通の産業廃棄物 - 0800 木くず"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    Case 27  '普通の産業廃棄物 - 0900 繊維くず
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind1_0900"
                        .Str_Name = "普通の産業廃棄物 - 0900 繊維くず"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    Case 28  '普通の産業廃棄物 - 1000 動植物性残さ
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind1_1000"
                        .Str_Name = "普通の産業廃棄物 - 1000 動植物性残さ"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    Case 29  '普通の産業廃棄物 - 1100 ゴムくず
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind1_1100"
                        .Str_Name = "普通の産業廃棄物 - 1100 ゴムくず"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    Case 30  '普通の産業廃棄物 - 1200 金属くず
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind1_1200"
                        .Str_Name = "普通の産業廃棄物 - 1200 金属くず"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    Case 31  '普通の産業廃棄物 - 1300 ガラス・コンクリート・陶磁器くず
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind1_1300"
                        .Str_Name = "普通の産業廃棄物 - 1300 ガラス・コンクリート・陶磁器くず"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    Case 32  '普通の産業廃棄物 - 1400 鉱さい
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind1_1400"
                        .Str_Name = "普通の産業廃棄物 - 1400 鉱さい"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    Case 33  '普通の産業廃棄物 - 1500 がれき類
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind1_1500"
                        .Str_Name = "普通の産業廃棄物 - 1500 がれき類"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    Case 34  '普通の産業廃棄物 - 1600 家畜のふん尿
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind1_1600"
                        .Str_Name = "普通の産業廃棄物 - 1600 家畜のふん尿"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    Case 35  '普通の産業廃棄物 - 1700 家畜の死体
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind1_1700"
                        .Str_Name = "普通の産業廃棄物 - 1700 家畜の死体"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    Case 36  '普通の産業廃棄物 - 1800 ばいじん
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind1_1800"
                        .Str_Name = "普通の産業廃棄物 - 1800 ばいじん"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    Case 37  '普通の産業廃棄物 - 1900 13号廃棄物
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind1_1900"
                        .Str_Name = "普通の産業廃棄物 - 1900 13号廃棄物"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    Case 38  '普通の産業廃棄物 - 4000 動物系固形不要物
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind1_4000"
                        .Str_Name = "普通の産業廃棄物 - 4000 動物系固形不要物"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    ' Extra items come in pairs: a checkbox (39, 41) followed by a free-text name
                    ' row (40, 42). The name row's column name swaps the Bln_ prefix for Str_ and
                    ' adds _Name. The special-management block repeats this pattern with four
                    ' pairs, 62/63 through 68/69.
                    Case 39  '普通の産業廃棄物 - 追加項目1
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind1_Space1"
                        .Str_Name = "普通の産業廃棄物 - 追加項目1"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    ' The name row of a pair stays a text box because its Case does not override
                    ' the default set before the Select. It takes IME on, any characters and the
                    ' name input style, but has no lookup table or group.
                    Case 40  '普通の産業廃棄物 - 追加項目1(名前)
                        StrRet_FieldName = "Str_IndustrialWaste_Kind1_Space1_Name"
                        .Str_Name = "普通の産業廃棄物 - 追加項目1(名前)"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 4

                    Case 41  '普通の産業廃棄物 - 追加項目2
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind1_Space2"
                        .Str_Name = "普通の産業廃棄物 - 追加項目2"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 4

                    Case 42  '普通の産業廃棄物 - 追加項目2(名前)
                        StrRet_FieldName = "Str_IndustrialWaste_Kind1_Space2_Name"
                        .Str_Name = "普通の産業廃棄物 - 追加項目2(名前)"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 4

                    ' Indices 43 to 69, together with 140, form skip group 5, the specially
                    ' managed industrial waste. Row 43 is the category box, and the code rows
                    ' follow the same Bln_IndustrialWaste_Kind2_ plus code naming as the ordinary
                    ' list uses with Kind1_.
                    Case 43  '産業廃棄物 - 種類(特別管理産業廃棄物)
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind_ALL_2"
                        .Str_Name = "産業廃棄物 - 種類(特別管理産業廃棄物)"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    Case 44  '特別管理産業廃棄物 - 7000 引火性廃油
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_7000"
                        .Str_Name = "特別管理産業廃棄物 - 7000 引火性廃油"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    Case 45  '特別管理産業廃棄物 - 7010 引火性廃油(有害)
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_7010"
                        .Str_Name = "特別管理産業廃棄物 - 7010 引火性廃油(有害)"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    Case 46  '特別管理産業廃棄物 - 7100 強酸
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_7100"
                        .Str_Name = "特別管理産業廃棄物 - 7100 強酸"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    Case 47  '特別管理産業廃棄物 - 7110 強酸(有害)
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_7110"
                        .Str_Name = "特別管理産業廃棄物 - 7110 強酸(有害)"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    Case 48  '特別管理産業廃棄物 - 7200 強アルカリ
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_7200"
                        .Str_Name = "特別管理産業廃棄物 - 7200 強アルカリ"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    Case 49  '特別管理産業廃棄物 - 7210 強アルカリ(有害)
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_7210"
                        .Str_Name = "特別管理産業廃棄物 - 7210 強アルカリ(有害)"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    Case 50  '特別管理産業廃棄物 - 7300 感染性廃棄物
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_7300"
                        .Str_Name = "特別管理産業廃棄物 - 7300 感染性廃棄物"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    Case 51  '特別管理産業廃棄物 - 7410 PCB等
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_7410"
                        .Str_Name = "特別管理産業廃棄物 - 7410 PCB等"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    Case 52  '特別管理産業廃棄物 - 7421 廃石綿等
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_7421"
                        .Str_Name = "特別管理産業廃棄物 - 7421 廃石綿等"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    Case 53  '特別管理産業廃棄物 - 7422 指定下水汚泥
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_7422"
                        .Str_Name = "特別管理産業廃棄物 - 7422 指定下水汚泥"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    Case 54  '特別管理産業廃棄物 - 7423 鉱さい(有害)
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_7423"
                        .Str_Name = "特別管理産業廃棄物 - 7423 鉱さい(有害)"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    Case 55  '特別管理産業廃棄物 - 7424 燃えがら(有害)
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_7424"
                        .Str_Name = "特別管理産業廃棄物 - 7424 燃えがら(有害)"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    Case 56  '特別管理産業廃棄物 - 7425 廃油(有害)
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_7425"
                        .Str_Name = "特別管理産業廃棄物 - 7425 廃油(有害)"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    Case 57  '特別管理産業廃棄物 - 7426 汚泥(有害)
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_7426"
                        .Str_Name = "特別管理産業廃棄物 - 7426 汚泥(有害)"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    Case 58  '特別管理産業廃棄物 - 7427 廃酸(有害)
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_7427"
                        .Str_Name = "特別管理産業廃棄物 - 7427 廃酸(有害)"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    Case 59  '特別管理産業廃棄物 - 7428 廃アルカリ(有害)
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_7428"
                        .Str_Name = "特別管理産業廃棄物 - 7428 廃アルカリ(有害)"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    Case 60  '特別管理産業廃棄物 - 7429 ばいじん(有害)
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_7429"
                        .Str_Name = "特別管理産業廃棄物 - 7429 ばいじん(有害)"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    Case 61  '特別管理産業廃棄物 - 7430 13号廃棄物(有害)
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_7430"
                        .Str_Name = "特別管理産業廃棄物 - 7430 13号廃棄物(有害)"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    ' Index 140 appears between 61 and 62 but is matched only by value. Its skip
                    ' group 5 and its Kind2_ column name tie it to this block regardless of its
                    ' number.
                    Case 140 '特別管理産業廃棄物 - 7440 廃水銀等
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_7440"
                        .Str_Name = "特別管理産業廃棄物 - 7440 廃水銀等"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    ' The special-management extra items start here. Each checkbox keeps its Bln_
                    ' name and each following name row keeps its Str_..._Name form, numbered
                    ' Space1 to Space4.
                    Case 62  '特別管理産業廃棄物 - 追加項目1
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_Space1"
                        .Str_Name = "特別管理産業廃棄物 - 追加項目1"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    Case 63  '特別管理産業廃棄物 - 追加項目1(名前)
                        StrRet_FieldName = "Str_IndustrialWaste_Kind2_Space1_Name"
                        .Str_Name = "特別管理産業廃棄物 - 追加項目1(名前)"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 5

                    Case 64  '特別管理産業廃棄物 - 追加項目2
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_Space2"
                        .Str_Name = "特別管理産業廃棄物 - 追加項目2"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    Case 65  '特別管理産業廃棄物 - 追加項目2(名前)
                        StrRet_FieldName = "Str_IndustrialWaste_Kind2_Space2_Name"
                        .Str_Name = "特別管理産業廃棄物 - 追加項目2(名前)"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 5

                    Case 66  '特別管理産業廃棄物 - 追加項目3
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_Space3"
                        .Str_Name = "特別管理産業廃棄物 - 追加項目3"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    Case 67  '特別管理産業廃棄物 - 追加項目3(名前)
                        StrRet_FieldName = "Str_IndustrialWaste_Kind2_Space3_Name"
                        .Str_Name = "特別管理産業廃棄物 - 追加項目3(名前)"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 5

                    Case 68  '特別管理産業廃棄物 - 追加項目4
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind2_Space4"
                        .Str_Name = "特別管理産業廃棄物 - 追加項目4"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5

                    Case 69  '特別管理産業廃棄物 - 追加項目4(名前)
                        StrRet_FieldName = "Str_IndustrialWaste_Kind2_Space4_Name"
                        .Str_Name = "特別管理産業廃棄物 - 追加項目4(名前)"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 5

                    ' Indices 70 to 83, together with 141 to 144, form skip group 6. Row 70 is the
                    ' only one in the method that sets Int_LinkSelectStyle, here STYLE_ADD_Unit,
                    ' with table 10 column 1. Its lower-line partner 71 shares group 4 but has no
                    ' link table at all.
                    Case 70 '産業廃棄物 - 数量(上段)
                        StrRet_FieldName = "Str_Kind_Suu1"
                        .Str_Name = "産業廃棄物 - 数量(上段)"
                        .Int_GroupNo = 4
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 10
                        .Str_LinkFieldNo = Convert.ToInt32(1)
                        .Int_LinkSelectStyle = NSD_FIELDINFO_LINK_SELECT_STYLE.STYLE_ADD_Unit
                        .Int_SkipGroupNo = 6

                    Case 71 '産業廃棄物 - 数量(下段)
                        StrRet_FieldName = "Str_Kind_Suu2"
                        .Str_Name = "産業廃棄物 - 数量(下段)"
                        .Int_GroupNo = 4
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_SkipGroupNo = 6

                    ' The packaging upper and lower lines (72 and 73) both link table 5, columns 1
                    ' and 2 respectively, under group 5.
                    Case 72 '産業廃棄物 - 荷姿(上段)
                        StrRet_FieldName = "Str_Kind_Nisugata1"
                        .Str_Name = "産業廃棄物 - 荷姿(上段)"
                        .Int_GroupNo = 5
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 5
                        .Str_LinkFieldNo = Convert.ToInt32(1)
                        .Int_SkipGroupNo = 6

                    Case 73 '産業廃棄物 - 荷姿(下段)
                        StrRet_FieldName = "Str_Kind_Nisugata2"
                        .Str_Name = "産業廃棄物 - 荷姿(下段)"
                        .Int_GroupNo = 5
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 5
                        .Str_LinkFieldNo = Convert.ToInt32(2)
                        .Int_SkipGroupNo = 6

                    ' The column spec is built with & and "+": Convert.ToInt32(1) & "+" &
                    ' Convert.ToInt32(2) yields "1+2" on table 6. This row is the only member of
                    ' group 6.
                    Case 74 '産業廃棄物 - 産業廃棄物の名称
                        StrRet_FieldName = "Str_Kind_SangyouHaikibutu_Name"
                        .Str_Name = "産業廃棄物 - 産業廃棄物の名称"
                        .Int_GroupNo = 6
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_LinkTableNo = 6
                        .Str_LinkFieldNo = Convert.ToInt32(1) & "+" & Convert.ToInt32(2)
                        .Int_SkipGroupNo = 6

                    ' The diagonal-line (斜線) rows 75, 80, 86, 95, 102, 109, 116, 123 and 128 are
                    ' all checkboxes with Bln_ names and no group or link. Each belongs to the
                    ' skip group of the block it sits in.
                    Case 75 '産業廃棄物 - 有害物質等の斜線
                        StrRet_FieldName = "Bln_Kind_YuugaiBussitu_Syasen"
                        .Str_Name = "産業廃棄物 - 有害物質等の斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 6

                    Case 76 '産業廃棄物 - 有害物質等(上段)
                        StrRet_FieldName = "Str_Kind_YuugaiBussitu1"
                        .Str_Name = "産業廃棄物 - 有害物質等(上段)"
                        .Int_GroupNo = 7
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 7
                        .Str_LinkFieldNo = Convert.ToInt32(1)
                        .Int_SkipGroupNo = 6

                    Case 77 '産業廃棄物 - 有害物質等(下段)
                        StrRet_FieldName = "Str_Kind_YuugaiBussitu2"
                        .Str_Name = "産業廃棄物 - 有害物質等(下段)"
                        .Int_GroupNo = 7
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 7
                        .Str_LinkFieldNo = Convert.ToInt32(2)
                        .Int_SkipGroupNo = 6

                    Case 78 '産業廃棄物 - 処分方法(上段)
                        StrRet_FieldName = "Str_Kind_SyobunHouhou1"
                        .Str_Name = "産業廃棄物 - 処分方法(上段)"
                        .Int_GroupNo = 8
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 6
                        .Str_LinkFieldNo = Convert.ToInt32(1)
                        .Int_SkipGroupNo = 6

                    Case 79 '産業廃棄物 - 処分方法(下段)
                        StrRet_FieldName = "Str_Kind_SyobunHouhou2"
                        .Str_Name = "産業廃棄物 - 処分方法(下段)"
                        .Int_GroupNo = 8
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 6
                        .Str_LinkFieldNo = Convert.ToInt32(2)
                        .Int_SkipGroupNo = 6

                    Case 80 '産業廃棄物 - 備考・通信欄の斜線
                        StrRet_FieldName = "Bln_Kind_Bikou_Syasen"
                        .Str_Name = "産業廃棄物 - 備考・通信欄の斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 6

                    ' Indices 141 to 144 are four remarks-area checkboxes placed before the
                    ' remarks text rows 81 to 83 and sharing skip group 6 with them. Their column
                    ' names continue the Kind series as Kind3_1 to Kind3_4.
                    Case 141 '備考・通信欄 - 水銀使用製品産業廃棄物
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind3_1"
                        .Str_Name = "備考・通信欄 - 水銀使用製品産業廃棄物"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 6

                    Case 142 '備考・通信欄 - 水銀含有ばいじん等
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind3_2"
                        .Str_Name = "備考・通信欄 - 水銀含有ばいじん等"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 6

                    Case 143 '備考・通信欄 - 石綿含有産業廃棄物等
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind3_3"
                        .Str_Name = "備考・通信欄 - 石綿含有産業廃棄物等"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 6

                    Case 144 '備考・通信欄 - 特定産業廃棄物
                        StrRet_FieldName = "Bln_IndustrialWaste_Kind3_4"
                        .Str_Name = "備考・通信欄 - 特定産業廃棄物"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 6

                    ' The three remarks lines (81, 82, 83) link table 11, columns 1, 2 and 3 in
                    ' order, all in group 9.
                    Case 81 '産業廃棄物 - 備考・通信欄(上段)
                        StrRet_FieldName = "Str_Kind_Bikou1"
                        .Str_Name = "産業廃棄物 - 備考・通信欄(上段)"
                        .Int_GroupNo = 9
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 11
                        .Str_LinkFieldNo = Convert.ToInt32(1)
                        .Int_SkipGroupNo = 6

                    Case 82 '産業廃棄物 - 備考・通信欄(中段)
                        StrRet_FieldName = "Str_Kind_Bikou2"
                        .Str_Name = "産業廃棄物 - 備考・通信欄(中段)"
                        .Int_GroupNo = 9
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 11
                        .Str_LinkFieldNo = Convert.ToInt32(2)
                        .Int_SkipGroupNo = 6

                    Case 83 '産業廃棄物 - 備考・通信欄(下段)
                        StrRet_FieldName = "Str_Kind_Bikou3"
                        .Str_Name = "産業廃棄物 - 備考・通信欄(下段)"
                        .Int_GroupNo = 9
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 11
                        .Str_LinkFieldNo = Convert.ToInt32(3)
                        .Int_SkipGroupNo = 6

                    ' Indices 84 to 88 form skip group 7 for intermediate-treatment waste. Three
                    ' checkboxes (per the ledger, per this field, diagonal line) are followed by
                    ' two text rows in group 10.
                    Case 84 '中間処理産業廃棄物 - 帳簿記載のとおり
                        StrRet_FieldName = "Bln_IntermediateTreatmentIndustrialWaste_Check1"
                        .Str_Name = "中間処理産業廃棄物 - 帳簿記載のとおり"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 7

                    Case 85 '中間処理産業廃棄物 - 当欄記載のとおり
                        StrRet_FieldName = "Bln_IntermediateTreatmentIndustrialWaste_Check2"
                        .Str_Name = "中間処理産業廃棄物 - 当欄記載のとおり"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 7

                    Case 86 '中間処理産業廃棄物 - 斜線
                        StrRet_FieldName = "Bln_IntermediateTreatmentIndustrialWaste_Syasen"
                        .Str_Name = "中間処理産業廃棄物 - 斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 7

                    Case 87 '中間処理産業廃棄物 - 名称
                        StrRet_FieldName = "Str_IntermediateTreatmentIndustrialWaste_Name1"
                        .Str_Name = "中間処理産業廃棄物 - 名称"
                        .Int_GroupNo = 10
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(1).ToString & "Or" & Convert.ToInt32(2)
                        .Int_SkipGroupNo = 7

                    ' Row 88 has no lookup link, so row 87 is the only member of group 10 that
                    ' reads table 2. Row 88 keeps the name input style and IME on.
                    Case 88 '中間処理産業廃棄物 - 交付番号
                        StrRet_FieldName = "Str_IntermediateTreatmentIndustrialWaste_Name2"
                        .Str_Name = "中間処理産業廃棄物 - 交付番号"
                        .Int_GroupNo = 10
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 7

                    ' Indices 89 to 94 form skip group 8 for the final disposal place: two
                    ' checkboxes, then four text rows in group 11 (number, name, address, phone).
                    Case 89 '最終処分の場所 - 委託契約書記載のとおり
                        StrRet_FieldName = "Bln_PlaceFinalDisposal_Check1"
                        .Str_Name = "最終処分の場所 - 委託契約書記載のとおり"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 8

                    Case 90 '最終処分の場所 - 当欄記載のとおり
                        StrRet_FieldName = "Bln_PlaceFinalDisposal_Check2"
                        .Str_Name = "最終処分の場所 - 当欄記載のとおり"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 8

                    ' The place number links table 2 column 0 with Style_SetIDValue, like the
                    ' other LinkNo rows, but accepts ALL with IME on rather than the Number kind
                    ' used by rows 6 and 12.
                    Case 91 '最終処分の場所 - 場所No
                        StrRet_FieldName = "Str_PlaceFinalDisposal_LinkNo"
                        .Str_Name = "最終処分の場所 - 場所No"
                        .Int_GroupNo = 11
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(0)
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 8

                    Case 92 '最終処分の場所 - 名称
                        StrRet_FieldName = "Str_PlaceFinalDisposal_Name"
                        .Str_Name = "最終処分の場所 - 名称"
                        .Int_GroupNo = 11
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(1).ToString
                        .Int_SkipGroupNo = 8

                    ' This place has one address box instead of two, so its spec joins columns 5
                    ' and 6 as "5+6", built from two ToString calls around "+". Row 135 uses the
                    ' same spec for the place where final disposal was performed.
                    Case 93 '最終処分の場所 - 所在地
                        StrRet_FieldName = "Str_PlaceFinalDisposal_Address"
                        .Str_Name = "最終処分の場所 - 所在地"
                        .Int_GroupNo = 11
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(5).ToString & "+" & Convert.ToInt32(6).ToString
                        .Int_SkipGroupNo = 8

                    Case 94 '最終処分の場所 - 電話番号
                        StrRet_FieldName = "Str_PlaceFinalDisposal_Tel"
                        .Str_Name = "最終処分の場所 - 電話番号"
                        .Int_GroupNo = 11
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(7).ToString
                        .Int_SkipGroupNo = 8

                    ' Indices 95 to 101 form skip group 9 for the carrier contractor. The
                    ' diagonal-line checkbox comes first, then six text rows in group 12 laid out
                    ' like the emitter block: number, name, zip, phone, and two address lines, all
                    ' over table 2.
                    Case 95 '運搬受託者 - 斜線
                        StrRet_FieldName = "Bln_ConveyanceTrustee_Syasen"
                        .Str_Name = "運搬受託者 - 斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 9

                    ' The number row carries Style_SetIDValue on column 0 of table 2, the same
                    ' pairing as every other LinkNo row. It accepts ALL with IME on.
                    Case 96 '運搬受託者 - 運搬受託者No
                        StrRet_FieldName = "Str_ConveyanceTrustee_LinkNo"
                        .Str_Name = "運搬受託者 - 運搬受託者No"
                        .Int_GroupNo = 12
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(0)
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 9

                    Case 97 '運搬受託者 - 名称
                        StrRet_FieldName = "Str_ConveyanceTrustee_Name"
                        .Str_Name = "運搬受託者 - 名称"
                        .Int_GroupNo = 12
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(1).ToString & "Or" & Convert.ToInt32(2)
                        .Int_SkipGroupNo = 9
                        .Bln_Multiline = True

                    Case 98 '運搬受託者 - 郵便番号
                        StrRet_FieldName = "Str_ConveyanceTrustee_ZipCode"
                        .Str_Name = "運搬受託者 - 郵便番号"
                        .Int_GroupNo = 12
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(4)
                        .Int_SkipGroupNo = 9

                    Case 99 '運搬受託者 - 電話番号
                        StrRet_FieldName = "Str_ConveyanceTrustee_Tel"
                        .Str_Name = "運搬受託者 - 電話番号"
                        .Int_GroupNo = 12
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(7).ToString
                        .Int_SkipGroupNo = 9

                    Case 100 '運搬受託者 - 住所(上段)
                        StrRet_FieldName = "Str_ConveyanceTrustee_Address1"
                        .Str_Name = "運搬受託者 - 住所(上段)"
                        .Int_GroupNo = 12
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(5).ToString
                        .Int_SkipGroupNo = 9

                    Case 101 '運搬受託者 - 住所(下段)
                        StrRet_FieldName = "Str_ConveyanceTrustee_Address2"
                        .Str_Name = "運搬受託者 - 住所(下段)"
                        .Int_GroupNo = 12
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(6).ToString
                        .Int_SkipGroupNo = 9

                    ' Indices 102 to 108 are skip group 10 for the destination site, group 13.
                    ' They use the same six-row layout over table 2 as the site block 12 to 17,
                    ' including a name linked to column 1 only and address rows without an input
                    ' style.
                    Case 102 '運搬先の事業場 - 斜線
                        StrRet_FieldName = "Bln_ConveyanceTrustee_Office_Syasen"
                        .Str_Name = "運搬先の事業場 - 斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 10

                    Case 103 '運搬先の事業場 - 事業場No
                        StrRet_FieldName = "Str_ConveyanceTrustee_Office_LinkNo"
                        .Str_Name = "運搬先の事業場 - 事業場No"
                        .Int_GroupNo = 13
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(0)
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 10

                    Case 104 '運搬先の事業場 - 名称
                        StrRet_FieldName = "Str_ConveyanceTrustee_Office_Name"
                        .Str_Name = "運搬先の事業場 - 名称"
                        .Int_GroupNo = 13
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(1).ToString
                        .Int_SkipGroupNo = 10
                        .Bln_Multiline = True

                    Case 105 '運搬先の事業場 - 郵便番号
                        StrRet_FieldName = "Str_ConveyanceTrustee_Office_ZipCode"
                        .Str_Name = "運搬先の事業場 - 郵便番号"
                        .Int_GroupNo = 13
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(4)
                        .Int_SkipGroupNo = 10

                    Case 106 '運搬先の事業場 - 電話番号
                        StrRet_FieldName = "Str_ConveyanceTrustee_Office_Tel"
                        .Str_Name = "運搬先の事業場 - 電話番号"
                        .Int_GroupNo = 13
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(7).ToString
                        .Int_SkipGroupNo = 10

                    Case 107 '運搬先の事業場 - 所在地(上段)
                        StrRet_FieldName = "Str_ConveyanceTrustee_Office_Address1"
                        .Str_Name = "運搬先の事業場 - 所在地(上段)"
                        .Int_GroupNo = 13
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(5).ToString
                        .Int_SkipGroupNo = 10

                    Case 108 '運搬先の事業場 - 所在地(下段)
                        StrRet_FieldName = "Str_ConveyanceTrustee_Office_Address2"
                        .Str_Name = "運搬先の事業場 - 所在地(下段)"
                        .Int_GroupNo = 13
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(6).ToString
                        .Int_SkipGroupNo = 10

                    ' Indices 109 to 115, skip group 11 and group 14, cover the disposal
                    ' contractor with the carrier layout. The name links "1Or2" and is multiline,
                    ' and the address rows use INPUT_ADDRESS.
                    Case 109 '処分受託者 - 斜線
                        StrRet_FieldName = "Bln_DisposalTrustee_Syasen"
                        .Str_Name = "処分受託者 - 斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 11

                    Case 110 '処分受託者 - 処分受託者No
                        StrRet_FieldName = "Str_DisposalTrustee_LinkNo"
                        .Str_Name = "処分受託者 - 処分受託者No"
                        .Int_GroupNo = 14
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(0)
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 11

                    Case 111 '処分受託者 - 名称
                        StrRet_FieldName = "Str_DisposalTrustee_Name"
                        .Str_Name = "処分受託者 - 名称"
                        .Int_GroupNo = 14
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(1).ToString & "Or" & Convert.ToInt32(2)
                        .Int_SkipGroupNo = 11
                        .Bln_Multiline = True

                    Case 112 '処分受託者 - 郵便番号
                        StrRet_FieldName = "Str_DisposalTrustee_ZipCode"
                        .Str_Name = "処分受託者 - 郵便番号"
                        .Int_GroupNo = 14
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(4)
                        .Int_SkipGroupNo = 11

                    Case 113 '処分受託者 - 電話番号
                        StrRet_FieldName = "Str_DisposalTrustee_Tel"
                        .Str_Name = "処分受託者 - 電話番号"
                        .Int_GroupNo = 14
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(7).ToString
                        .Int_SkipGroupNo = 11

                    Case 114 '処分受託者 - 住所(上段)
                        StrRet_FieldName = "Str_DisposalTrustee_Address1"
                        .Str_Name = "処分受託者 - 住所(上段)"
                        .Int_GroupNo = 14
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(5).ToString
                        .Int_SkipGroupNo = 11

                    Case 115 '処分受託者 - 住所(下段)
                        StrRet_FieldName = "Str_DisposalTrustee_Address2"
                        .Str_Name = "処分受託者 - 住所(下段)"
                        .Int_GroupNo = 14
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(6).ToString
                        .Int_SkipGroupNo = 11

                    ' Indices 116 to 122, skip group 12 and group 15, cover transshipment or
                    ' storage with the site layout. The name links column 1 only and is multiline,
                    ' and the two address rows set no input style.
                    Case 116 '積替え又は保管 - 斜線
                        StrRet_FieldName = "Bln_DisposalTrustee_Transshipment_Syasen"
                        .Str_Name = "積替え又は保管 - 斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 12

                    Case 117 '積替え又は保管 - 積替えNo
                        StrRet_FieldName = "Str_DisposalTrustee_Transshipment_LinkNo"
                        .Str_Name = "積替え又は保管 - 積替えNo"
                        .Int_GroupNo = 15
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(0)
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 12

                    Case 118 '積替え又は保管 - 名称
                        StrRet_FieldName = "Str_DisposalTrustee_Transshipment_Name"
                        .Str_Name = "積替え又は保管 - 名称"
                        .Int_GroupNo = 15
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(1).ToString
                        .Int_SkipGroupNo = 12
                        .Bln_Multiline = True

                    Case 119 '積替え又は保管 - 郵便番号
                        StrRet_FieldName = "Str_DisposalTrustee_Transshipment_ZipCode"
                        .Str_Name = "積替え又は保管 - 郵便番号"
                        .Int_GroupNo = 15
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(4)
                        .Int_SkipGroupNo = 12

                    Case 120 '積替え又は保管 - 電話番号
                        StrRet_FieldName = "Str_DisposalTrustee_Transshipment_Tel"
                        .Str_Name = "積替え又は保管 - 電話番号"
                        .Int_GroupNo = 15
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(7).ToString
                        .Int_SkipGroupNo = 12

                    Case 121 '積替え又は保管 - 所在地(上段)
                        StrRet_FieldName = "Str_DisposalTrustee_Transshipment_Address1"
                        .Str_Name = "積替え又は保管 - 所在地(上段)"
                        .Int_GroupNo = 15
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(5).ToString
                        .Int_SkipGroupNo = 12

                    Case 122 '積替え又は保管 - 所在地(下段)
                        StrRet_FieldName = "Str_DisposalTrustee_Transshipment_Address2"
                        .Str_Name = "積替え又は保管 - 所在地(下段)"
                        .Int_GroupNo = 15
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(6).ToString
                        .Int_SkipGroupNo = 12

                    ' Indices 123 to 127 form skip group 13 for the transport acceptance section,
                    ' which spans two groups. Group 16 holds the contractor name from table 2 and
                    ' group 17 holds the staff name from table 3; the date and quantity rows after
                    ' them belong to no group.
                    Case 123 '運搬の受託 - 斜線
                        StrRet_FieldName = "Bln_TrustOfConveyance_Syasen"
                        .Str_Name = "運搬の受託 - 斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 13

                    ' The contractor name links "1Or2" of table 2 like the other contractor name
                    ' rows, but this group has no LinkNo row with Style_SetIDValue.
                    Case 124 '運搬の受託 - 受託者の氏名又は名称
                        StrRet_FieldName = "Str_TrustOfConveyance_Name1"
                        .Str_Name = "運搬の受託 - 受託者の氏名又は名称"
                        .Int_GroupNo = 16
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(1).ToString & "Or" & Convert.ToInt32(2)
                        .Int_SkipGroupNo = 13

                    ' The staff name reads column 2 of table 3, the same column as issuance-staff
                    ' row 5. Group 17 has no number row, so nothing in it is marked
                    ' Style_SetIDValue.
                    Case 125 '運搬の受託 - 運搬担当者の氏名
                        StrRet_FieldName = "Str_TrustOfConveyance_Name2"
                        .Str_Name = "運搬の受託 - 運搬担当者の氏名"
                        .Int_GroupNo = 17
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 3
                        .Str_LinkFieldNo = Convert.ToInt32(2).ToString
                        .Int_SkipGroupNo = 13

                    ' The transport end date takes DateNo input with IME uncontrolled. Like rows
                    ' 131, 132 and 137 to 139, it has no group, link or input style.
                    Case 126 '運搬の受託 - 運搬終了年月日
                        StrRet_FieldName = "Date_TrustOfConveyance_Day"
                        .Str_Name = "運搬の受託 - 運搬終了年月日"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                        .Int_SkipGroupNo = 13

                    ' The collected-valuables quantity is free text (ALL, IME on) with no link.
                    ' Quantity row 70, by contrast, links table 10 with the unit select style.
                    Case 127 '運搬の受託 - 有価物拾集量
                        StrRet_FieldName = "Str_TrustOfConveyance_Suu"
                        .Str_Name = "運搬の受託 - 有価物拾集量"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_SkipGroupNo = 13

                    ' Indices 128 to 132 form skip group 14 and follow the transport section's
                    ' pattern for disposal. The contractor name is in group 18 from table 2, the
                    ' staff name in group 19 from table 3 column 2, and two unlinked date rows
                    ' follow.
                    Case 128 '処分の委託 - 斜線
                        StrRet_FieldName = "Bln_CommissionOfDisposal_Syasen"
                        .Str_Name = "処分の委託 - 斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 14

                    Case 129 '処分の委託 - 受託者の氏名又は名称
                        StrRet_FieldName = "Str_CommissionOfDisposal_Name1"
                        .Str_Name = "処分の委託 - 受託者の氏名又は名称"
                        .Int_GroupNo = 18
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(1).ToString & "Or" & Convert.ToInt32(2)
                        .Int_SkipGroupNo = 14

                    Case 130 '処分の委託 - 処分担当者の氏名
                        StrRet_FieldName = "Str_CommissionOfDisposal_Name2"
                        .Str_Name = "処分の委託 - 処分担当者の氏名"
                        .Int_GroupNo = 19
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 3
                        .Str_LinkFieldNo = Convert.ToInt32(2).ToString
                        .Int_SkipGroupNo = 14

                    ' Rows 131 and 132 hold the disposal-completion and final-disposal-completion
                    ' dates. Both are Date_ columns with DateNo input and no group.
                    Case 131 '処分の委託 - 処分終了年月日
                        StrRet_FieldName = "Date_CommissionOfDisposal_Day1"
                        .Str_Name = "処分の委託 - 処分終了年月日"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                        .Int_SkipGroupNo = 14

                    Case 132 '処分の委託 - 最終処分終了年月日
                        StrRet_FieldName = "Date_CommissionOfDisposal_Day2"
                        .Str_Name = "処分の委託 - 最終処分終了年月日"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                        .Int_SkipGroupNo = 14

                    ' Indices 133 to 136 form skip group 15 yet use group 20, which shows that the
                    ' two numberings are independent. Group numbers run 1 to 20 over linked text
                    ' rows, while skip groups run 1 to 16 over whole form sections, checkboxes
                    ' included.
                    Case 133 '最終処分を行った場所 - 場所No
                        StrRet_FieldName = "Str_PlaceWhichPerformedFinalDisposal_LinkNo"
                        .Str_Name = "最終処分を行った場所 - 場所No"
                        .Int_GroupNo = 20
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(0)
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 15

                    Case 134 '最終処分を行った場所 - 名称
                        StrRet_FieldName = "Str_PlaceWhichPerformedFinalDisposal_Name"
                        .Str_Name = "最終処分を行った場所 - 名称"
                        .Int_GroupNo = 20
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(1).ToString
                        .Int_SkipGroupNo = 15

                    ' This combined address row reads "5+6" like row 93, but it also sets
                    ' INPUT_ADDRESS, which row 93 does not.
                    Case 135 '最終処分を行った場所 - 住所
                        StrRet_FieldName = "Str_PlaceWhichPerformedFinalDisposal_Address"
                        .Str_Name = "最終処分を行った場所 - 住所"
                        .Int_GroupNo = 20
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(5).ToString & "+" & Convert.ToInt32(6).ToString
                        .Int_SkipGroupNo = 15

                    Case 136 '最終処分を行った場所 - 電話番号
                        StrRet_FieldName = "Str_PlaceWhichPerformedFinalDisposal_Tel"
                        .Str_Name = "最終処分を行った場所 - 電話番号"
                        .Int_GroupNo = 20
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(7).ToString
                        .Int_SkipGroupNo = 15

                    ' Indices 137 to 139, skip group 16, hold three collation dates labelled for
                    ' the B2, D and E copies. Each is a Date_ column with DateNo input,
                    ' uncontrolled IME and no link.
                    Case 137 '照合確認 - B2票
                        StrRet_FieldName = "Date_CollationCheck_Day1"
                        .Str_Name = "照合確認 - B2票"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                        .Int_SkipGroupNo = 16

                    Case 138 '照合確認 - D票
                        StrRet_FieldName = "Date_CollationCheck_Day2"
                        .Str_Name = "照合確認 - D票"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                        .Int_SkipGroupNo = 16

                    Case 139 '照合確認 - E票
                        StrRet_FieldName = "Date_CollationCheck_Day3"
                        .Str_Name = "照合確認 - E票"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                        .Int_SkipGroupNo = 16

                End Select

                ' The column name is copied into the info object after the Select, so every path
                ' writes it. For an unmapped index the value written is Nothing, which can
                ' overwrite a name left over from an earlier call on the same object.
                .Str_InsideName = StrRet_FieldName
                ' Runs after all of this Case's settings and Str_InsideName are in place, so
                ' anything it reads from ClsRef_Info reflects the current field rather than values
                ' from a previous call. If it throws, the Catch below discards the error and the
                ' name is still returned.
                Call SetExplanation(ClsRef_Info)    '説明文取得

            End With

        Catch ex As Exception

        End Try

        ' Reached on both the normal and the exception path. A mapped index returns its column
        ' name, for example "Str_Entrepreneur_ZipCode" for index 8 or
        ' "Bln_IndustrialWaste_Kind2_7440" for index 140. An unmapped index returns Nothing.
        Return StrRet_FieldName

    End Function

#End Region

End Class

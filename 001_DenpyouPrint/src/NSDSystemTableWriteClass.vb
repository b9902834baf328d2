' Maps a numeric field index to the inside name of one column of an industrial waste manifest
' record, and fills a field-description object that tells an input screen how that column is
' edited. A single Select Case covers indexes 0 to 203. Each case sets a label, control kind, IME
' mode and allowed input. Fields filled from a master table also get a table number and
' field-number text to copy from. Fields are numbered into Int_SkipGroupNo blocks that follow the
' sections named in the labels, and into Int_GroupNo sets that share one linked table. The inside
' name is written back to the object, the object is passed to SetExplanation, and the name is
' returned.
Partial Public Class NSDSystemTableWrite
    Implements System.IDisposable


    ''' <summary>
    ''' Fills ClsRef_Info for the field at position IntVal_FieldNo and returns that field's inside
    ''' name. The parameter is ByRef and every change is made through the With block, so the
    ''' caller's own variable holds the settings on return. Only the properties named in the
    ''' matching case are written. Any property a case leaves alone, such as Int_GroupNo,
    ''' Int_LinkTableNo or Bln_Multiline, keeps whatever value the passed object already had, so the
    ''' result depends on the state of the object handed in.
    ''' </summary>
    Private Function GetFieldName_IndustrialWaste_Construction_Relation_Waste_Data_Info(ByVal IntVal_FieldNo As Integer, ByRef ClsRef_Info As NSD_PG_TableFieldInfo) As String
        ' Starts as Nothing. The caller gets Nothing back when IntVal_FieldNo matches no case
        ' (below 0 or above 203), or when an exception is raised before a case assigns this
        ' variable.
        Dim Str_Rtn As String = Nothing
        ' Every step up to and including SetExplanation runs inside this Try, and the Catch at the
        ' end discards any exception. The method therefore never throws: it returns Str_Rtn as it
        ' stood when the failure happened, and ClsRef_Info may be left only partly filled.
        Try
            With ClsRef_Info
                ' Text box is the default control for every index, and the checkbox cases
                ' overwrite it inside their own branch. An unmatched index still gets this default
                ' even though nothing else is set. For example, index 22 keeps Kind_TextBox, while
                ' index 21 ends as Kind_CheckBox because its case assigns the control kind a
                ' second time.
                .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_TextBox

                ' Case numbers run from 0 to 203 with no gaps and no Case Else, so the index is a
                ' dense position in the record layout. Inserting a field in the middle renumbers
                ' every later field. Inside names carry a type prefix that matches their settings:
                ' every Bln_ case is a checkbox, every Date_ case uses DateNo input, and every
                ' Int_ case uses Number input. A new case should keep the prefix and the settings
                ' in step.
                Select Case IntVal_FieldNo
                    ' Index 0 and index 20 are the only cases that set neither Int_SkipGroupNo nor
                    ' any group or link, so they stand outside every numbered block.
                    Case 0 '//自社伝票Ｎｏ
                        ' Only this case takes its inside name from a shared module value instead
                        ' of a string literal. Changing that module value changes the name
                        ' returned here and the Str_InsideName stored on the object.
                        Str_Rtn = Mdl_Common.StrPub_Field_Name_JisyaDenpyouNo
                        ' Str_Name holds the human-readable label, made of a section prefix, a
                        ' hyphen and the item. In most cases it matches the case comment, but it
                        ' is the label, not the comment, that is stored on the object.
                        .Str_Name = "自社伝票№"
                        ' NoControl leaves the IME as the user had it. Every numeric, date, postal
                        ' code and telephone field uses it, while fields expecting Japanese text
                        ' turn the IME On.
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        ' Number2 is given here and to every quantity (_Suu) field except the
                        ' actual quantity at index 172. Coded choice fields and index 2 use Number
                        ' instead, so the two input kinds are not interchangeable when adding
                        ' fields.
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                    ' Indexes 1, 2, 6 and 7 share block 1 but set no Int_GroupNo and no link
                    ' table. The linked user fields at indexes 3 to 5 sit between them in block 2.
                    Case 1 '//交付 - 日付
                        Str_Rtn = "Date_GrantDay"
                        .Str_Name = "交付 - 日付"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        ' DateNo is the input kind given to every Date_ field in this method:
                        ' indexes 1, 127, 139, 176, 179, 180, 197, 199, 201 and 203. None of these
                        ' date fields belongs to a group or has a link table.
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                        .Int_SkipGroupNo = 1
                    Case 2 '//交付 - 交付番号
                        Str_Rtn = "Str_GrantNo"
                        .Str_Name = "交付 - 交付番号"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 1
                    ' Indexes 3 to 5 form group 1. It is the only group on link table 3 that
                    ' contains an ID field, and all three fields read NSD_MTCompanyUser field
                    ' numbers.
                    Case 3 '// 交付担当者 - 担当者No
                        Str_Rtn = "Str_GrantTantousya_LinkNo"
                        .Str_Name = "交付担当者 - 担当者No"
                        ' Int_GroupNo values rise from 1 to 23 as the index grows, and each group
                        ' is a contiguous run of indexes. Every field in one group carries the
                        ' same Int_LinkTableNo. For example, group 2 (indexes 8 to 13) all use
                        ' table 2, so a field added to a group should keep that group's table
                        ' number.
                        .Int_GroupNo = 1

                        ' The IME is turned On for this ID field because it accepts any characters
                        ' (INPUT_STRING.ALL). The same holds for the other ID fields, except the
                        ' one at index 182.
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        ' In this method, table 3 is paired only with NSD_MTCompanyUser field
                        ' numbers. Table 2 is paired with NSD_MTJigyousyo, table 4 with
                        ' NSD_PG_Table_MTUnpanInfo, and table 11 with
                        ' NSD_PG_Table_MTDenpyouBikouInfo. Changing a table number without
                        ' changing the enum used for Str_LinkFieldNo breaks that pairing.
                        .Int_LinkTableNo = 3
                        ' A single field number is stored in two forms across this method. Some
                        ' cases assign the Integer itself and others its ToString text. In both
                        ' forms it names one member of the linked table's FieldNumber enum.
                        .Str_LinkFieldNo = CType(NSD_MTCompanyUser.FieldNumber.Int_No, Integer)

                        ' Style_SetIDValue is set only on an Int_No field, and that field is
                        ' always the first index of its group: indexes 3, 8, 14, 114, 117, 129,
                        ' 140, 161, 167 and 182. Groups without such a field (4, 7, 8, 9, 11, 12,
                        ' 13, 17 to 21 and 23) carry only a table and a field number.
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue

                        ' Int_SkipGroupNo numbers the blocks 1 to 26. Each block holds a run of
                        ' indexes, and one block may hold several Int_GroupNo sets. Block 2 here
                        ' holds only group 1, while block 12 later holds groups 6 and 7.
                        .Int_SkipGroupNo = 2
                    Case 4 '// 交付担当者 - 所属
                        Str_Rtn = "Str_GrantSyozoku"
                        .Str_Name = "交付担当者 - 所属"
                        .Int_GroupNo = 1

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 3
                        .Str_LinkFieldNo = CType(NSD_MTCompanyUser.FieldNumber.Str_Syozoku, Integer)
                        .Int_SkipGroupNo = 2
                    Case 5 '// 交付担当者 - 氏名
                        Str_Rtn = "Str_Tantousya_Name"
                        .Str_Name = "交付担当者 - 氏名"
                        .Int_GroupNo = 1

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 3
                        .Str_LinkFieldNo = CType(NSD_MTCompanyUser.FieldNumber.Str_Tantousya_Name, Integer)
                        .Int_SkipGroupNo = 2
                    Case 6 '// 交付 - 整理番号
                        Str_Rtn = "Str_ReferenceNo"
                        .Str_Name = "交付 - 整理番号"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        ' Indexes 6 and 7 return to block 1 after the user block numbered 2. Block
                        ' numbers therefore do not rise strictly with the index at this point;
                        ' from index 8 onward they never go back down.
                        .Int_SkipGroupNo = 1
                    Case 7 '// 交付 - 事前協議　番号/年月日等
                        Str_Rtn = "Str_GrantPriorConsultation"
                        .Str_Name = "交付 - 事前協議　番号/年月日等"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_SkipGroupNo = 1


                    ' Indexes 8 to 13 (group 2, block 3) and 14 to 19 (group 3, block 4) use the
                    ' same six-field layout: ID, name, postal code, address, name or title, and
                    ' telephone, all from table 2. Apart from their group, block and inside-name
                    ' prefix, the two sets differ only in whether a single field number is stored
                    ' as Integer or as text.
                    Case 8 '// 事業者 - 事業者No
                        Str_Rtn = "Str_Entrepreneur_LinkNo"
                        .Str_Name = "事業者 - 事業者No"
                        .Int_GroupNo = 2

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        ' Table 2, with NSD_MTJigyousyo field numbers, is the link used by most
                        ' groups. Of the 23 groups, only 1, 7, 9, 11, 13, 18, 20, 21 and 23 use a
                        ' different table.
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Int_No, Integer)

                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue

                        .Int_SkipGroupNo = 3
                    ' This name field is linked to Str_Syozaichi, not Str_Name. The name-or-title
                    ' field at index 12 is the one that takes Str_Name, and both are multiline.
                    Case 9 ' // 事業者 - 事業者
                        Str_Rtn = "Str_Entrepreneur_Name"
                        .Str_Name = "事業者 - 事業者"
                        .Int_GroupNo = 2

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Syozaichi, Integer).ToString

                        .Int_SkipGroupNo = 3

                        ' Bln_Multiline is set True only on the name fields of the linked sets:
                        ' indexes 9, 12, 15, 18, 120, 132, 143 and 164. All other cases leave it
                        ' as the passed object had it.
                        .Bln_Multiline = True
                    ' Postal code fields always combine ZipCode input, INPUT_ZIPCODE style and IME
                    ' NoControl, and each one reads Str_Zip from table 2. They appear at indexes
                    ' 10, 16, 118, 130, 141, 162 and 168.
                    Case 10 '// 事業者 - 郵便番号
                        Str_Rtn = "Str_Entrepreneur_ZipCode"
                        .Str_Name = "事業者 - 郵便番号"
                        .Int_GroupNo = 2

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Zip, Integer)

                        .Int_SkipGroupNo = 3

                    Case 11 '// 事業者 - 住所
                        Str_Rtn = "Str_Entrepreneur_Address"
                        .Str_Name = "事業者 - 住所"
                        .Int_GroupNo = 2

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        ' INPUT_ADDRESS style is given to the address fields at indexes 11, 17,
                        ' 119, 131 and 163. The address fields at 142, 169 and 183 use the same
                        ' two-part link but set no input style.
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS

                        .Int_LinkTableNo = 2
                        ' Address fields read two columns at once. The link text is the
                        ' Str_Jyusyo1 field number, a plus sign, then the Str_Jyusyo2 field
                        ' number. If those enum members were 4 and 5, the stored text would be
                        ' "4+5". The same form appears at indexes 17, 119, 131, 142, 163, 169 and
                        ' 183.
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Jyusyo1, Integer).ToString & "+" &
                            CType(NSD_MTJigyousyo.FieldNumber.Str_Jyusyo2, Integer).ToString

                        .Int_SkipGroupNo = 3

                    Case 12 '// 事業者 - 氏名又は名称

                        ' The Name2 suffix keeps this inside name distinct from
                        ' Str_Entrepreneur_Name at index 9. Every case returns a different string,
                        ' and new cases need names that do not collide with these.
                        Str_Rtn = "Str_Entrepreneur_Name2"
                        .Str_Name = "事業者 - 氏名又は名称"
                        .Int_GroupNo = 2

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Name, Integer)

                        .Int_SkipGroupNo = 3

                        .Bln_Multiline = True
                    ' Telephone fields always combine TelNo input, INPUT_TEL style and IME
                    ' NoControl, and each one links to the Str_Tel field of table 2. They appear
                    ' at indexes 13, 19, 121, 133, 144, 165 and 170.
                    Case 13 '// 事業者 - 電話番号
                        Str_Rtn = "Str_Entrepreneur_TelNo"
                        .Str_Name = "事業者 - 電話番号"
                        .Int_GroupNo = 2

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Tel, Integer).ToString

                        .Int_SkipGroupNo = 3

                    ' Indexes 14 to 19 repeat the six-field layout of indexes 8 to 13 under group
                    ' 3 and block 4, including the same table 2 field numbers at each position.
                    Case 14 '// 事業場 - 事業場No
                        Str_Rtn = "Str_Office_LinkNo"
                        .Str_Name = "事業場 - 事業場No"
                        .Int_GroupNo = 3

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Int_No, Integer)

                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue

                        .Int_SkipGroupNo = 4
                    Case 15 '// 事業場 - 事業場
                        Str_Rtn = "Str_Office_Name"
                        .Str_Name = "事業場 - 事業場"
                        .Int_GroupNo = 3

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Syozaichi, Integer).ToString

                        .Int_SkipGroupNo = 4

                        .Bln_Multiline = True
                    Case 16 '// 事業場 - 郵便番号
                        Str_Rtn = "Str_Office_ZipCode"
                        .Str_Name = "事業場 - 郵便番号"
                        .Int_GroupNo = 3

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Zip, Integer)

                        .Int_SkipGroupNo = 4
                    Case 17 '// 事業場 - 住所
                        Str_Rtn = "Str_Office_Address"
                        .Str_Name = "事業場 - 住所"
                        .Int_GroupNo = 3

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Jyusyo1, Integer).ToString & "+" &
                            CType(NSD_MTJigyousyo.FieldNumber.Str_Jyusyo2, Integer).ToString

                        .Int_SkipGroupNo = 4
                    Case 18 '// 事業場 - 氏名又は名称
                        Str_Rtn = "Str_Office_Name2"
                        .Str_Name = "事業場 - 氏名又は名称"
                        .Int_GroupNo = 3

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Name, Integer).ToString

                        .Int_SkipGroupNo = 4

                        .Bln_Multiline = True
                    Case 19 '// 事業場 - 電話番号
                        Str_Rtn = "Str_Office_TelNo"
                        .Str_Name = "事業場 - 電話番号"
                        .Int_GroupNo = 3

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Tel, Integer).ToString
                        .Int_SkipGroupNo = 4
                    ' Index 20 is a coded number with no block, no group and no link, so like
                    ' index 0 it sits outside every section.
                    Case 20 '//  産業廃棄物の種類 - 単位
                        Str_Rtn = "Int_IndustrialWaste_UnitNo"
                        .Str_Name = "産業廃棄物の種類 - 単位"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number

                    ' Indexes 21 to 48 form block 5. Fixed items 01 to 08 come as pairs of a
                    ' checkbox and a quantity box. Added items 09 to 12 come as triples of
                    ' checkbox, free name and quantity. For example, item 01 is indexes 21 and 22,
                    ' and item 09 is indexes 37, 38 and 39.
                    Case 21 '// 安定型品目 - 01 コンクリートがら
                        Str_Rtn = "Bln_IndustrialWaste_StableType_01"
                        .Str_Name = "安定型品目 - 01 コンクリートがら"
                        ' Checkbox cases set only the control kind and the block. IME mode and
                        ' input string are not written, so they keep whatever values the passed
                        ' object already held.
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5
                    Case 22 '// 安定型品目 - 01 コンクリートがら(数量)
                        Str_Rtn = "Str_IndustrialWaste_StableType_01_Suu"
                        .Str_Name = "安定型品目 - 01 コンクリートがら(数量)"
                        ' Quantity fields turn the IME On even though their input string is
                        ' Number2. This is the same at every _Suu case in blocks 5, 6 and 7.
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 5
                    Case 23 '// 安定型品目 - 02 アスコンがら
                        Str_Rtn = "Bln_IndustrialWaste_StableType_02"
                        .Str_Name = "安定型品目 - 02 アスコンがら"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5
                    Case 24 '// 安定型品目 - 02 アスコンがら(数量)
                        Str_Rtn = "Str_IndustrialWaste_StableType_02_Suu"
                        .Str_Name = "安定型品目 - 02 アスコンがら(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 5
                    Case 25 '// 安定型品目 - 03 その他がれき類
                        Str_Rtn = "Bln_IndustrialWaste_StableType_03"
                        .Str_Name = "安定型品目 - 03 その他がれき類"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5
                    Case 26 '// 安定型品目 - 03 その他がれき類(数量)
                        Str_Rtn = "Str_IndustrialWaste_StableType_03_Suu"
                        .Str_Name = "安定型品目 - 03 その他がれき類(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 5
                    Case 27 '// 安定型品目 - 04 ガラス・陶磁器くず
                        Str_Rtn = "Bln_IndustrialWaste_StableType_04"
                        .Str_Name = "安定型品目 - 04 ガラス・陶磁器くず"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5
                    Case 28 '// 安定型品目 - 04 ガラス・陶磁器くず(数量)
                        Str_Rtn = "Str_IndustrialWaste_StableType_04_Suu"
                        .Str_Name = "安定型品目 - 04 ガラス・陶磁器くず(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 5
                    Case 29 '// 安定型品目 - 05 廃プラスチック類
                        Str_Rtn = "Bln_IndustrialWaste_StableType_05"
                        .Str_Name = "安定型品目 - 05 廃プラスチック類"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5
                    Case 30 '// 安定型品目 - 05 廃プラスチック類(数量)
                        Str_Rtn = "Str_IndustrialWaste_StableType_05_Suu"
                        .Str_Name = "安定型品目 - 05 廃プラスチック類(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 5
                    Case 31 '// 安定型品目 - 06 金属くず
                        Str_Rtn = "Bln_IndustrialWaste_StableType_06"
                        .Str_Name = "安定型品目 - 06 金属くず"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5
                    Case 32 '// 安定型品目 - 06 金属くず(数量)
                        Str_Rtn = "Str_IndustrialWaste_StableType_06_Suu"
                        .Str_Name = "安定型品目 - 06 金属くず(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 5
                    Case 33 '// 安定型品目 - 07 混合（安定型のみ）
                        Str_Rtn = "Bln_IndustrialWaste_StableType_07"
                        .Str_Name = "安定型品目 - 07 混合（安定型のみ）"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5
                    Case 34 '// 安定型品目 - 07 混合（安定型のみ）(数量)
                        Str_Rtn = "Str_IndustrialWaste_StableType_07_Suu"
                        .Str_Name = "安定型品目 - 07 混合（安定型のみ）(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 5
                    Case 35 '// 安定型品目 - 08 石綿含有産業廃棄物
                        Str_Rtn = "Bln_IndustrialWaste_StableType_08"
                        .Str_Name = "安定型品目 - 08 石綿含有産業廃棄物"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5
                    Case 36 '// 安定型品目 - 08 石綿含有産業廃棄物(数量)
                        Str_Rtn = "Str_IndustrialWaste_StableType_08_Suu"
                        .Str_Name = "安定型品目 - 08 石綿含有産業廃棄物(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 5
                    ' The added-item triples start here. Their name field uses IME On, ALL input
                    ' and INPUT_NAME style so a free item label can be typed. The added-item
                    ' labels are numbered 1 to 4 in this block, continue as 5 to 7 in block 6 and
                    ' 8 to 12 in block 7, then restart in later blocks.
                    Case 37 '// 安定型品目 - 09 追加項目1
                        Str_Rtn = "Bln_IndustrialWaste_StableType_09"
                        .Str_Name = "安定型品目 - 09 追加項目1"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5
                    Case 38 '// 安定型品目 - 09 追加項目1(名前)
                        Str_Rtn = "Str_IndustrialWaste_StableType_09_Name"
                        .Str_Name = "安定型品目 - 09 追加項目1(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 5
                    Case 39 '// 安定型品目 - 09 追加項目1(数量)
                        Str_Rtn = "Str_IndustrialWaste_StableType_09_Suu"
                        .Str_Name = "安定型品目 - 09 追加項目1(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 5
                    Case 40 '// 安定型品目 - 10 追加項目2
                        Str_Rtn = "Bln_IndustrialWaste_StableType_10"
                        .Str_Name = "安定型品目 - 10 追加項目2"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5
                    Case 41 '// 安定型品目 - 10 追加項目2(名前)
                        Str_Rtn = "Str_IndustrialWaste_StableType_10_Name"
                        .Str_Name = "安定型品目 - 10 追加項目2(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 5
                    Case 42 '// 安定型品目 - 10 追加項目2(数量)
                        Str_Rtn = "Str_IndustrialWaste_StableType_10_Suu"
                        .Str_Name = "安定型品目 - 10 追加項目2(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 5
                    Case 43 '// 安定型品目 - 11 追加項目3
                        Str_Rtn = "Bln_IndustrialWaste_StableType_11"
                        .Str_Name = "安定型品目 - 11 追加項目3"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5
                    Case 44 '// 安定型品目 - 11 追加項目3(名前)
                        Str_Rtn = "Str_IndustrialWaste_StableType_11_Name"
                        .Str_Name = "安定型品目 - 11 追加項目3(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 5
                    Case 45 '// 安定型品目 - 11 追加項目3(数量)
                        Str_Rtn = "Str_IndustrialWaste_StableType_11_Suu"
                        .Str_Name = "安定型品目 - 11 追加項目3(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 5
                    Case 46 '// 安定型品目 - 12 追加項目4
                        Str_Rtn = "Bln_IndustrialWaste_StableType_12"
                        .Str_Name = "安定型品目 - 12 追加項目4"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 5
                    Case 47 '// 安定型品目 - 12 追加項目4(名前)
                        Str_Rtn = "Str_IndustrialWaste_StableType_12_Name"
                        .Str_Name = "安定型品目 - 12 追加項目4(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 5
                    Case 48 '// 安定型品目 - 12 追加項目4(数量)
                        Str_Rtn = "Str_IndustrialWaste_StableType_12_Suu"
                        .Str_Name = "安定型品目 - 12 追加項目4(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 5

                    ' Indexes 49 to 72 form block 6. Fixed items 11 to 17 are
                    ' checkbox-and-quantity pairs (49 to 62), added items 18 to 20 are triples (63
                    ' to 71), and index 72 is a total with no checkbox.
                    Case 49 '// 管理型品目 - 11 建設汚泥
                        Str_Rtn = "Bln_IndustrialWaste_ManagedType_11"
                        .Str_Name = "管理型品目 - 11 建設汚泥"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 6
                    Case 50 '// 管理型品目 - 11 建設汚泥(数量)
                        Str_Rtn = "Str_IndustrialWaste_ManagedType_11_Suu"
                        .Str_Name = "管理型品目 - 11 建設汚泥(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 6
                    Case 51 '// 管理型品目 - 12 紙くず
                        Str_Rtn = "Bln_IndustrialWaste_ManagedType_12"
                        .Str_Name = "管理型品目 - 12 紙くず"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 6
                    Case 52 '// 管理型品目 - 12 紙くず(数量)
                        Str_Rtn = "Str_IndustrialWaste_ManagedType_12_Suu"
                        .Str_Name = "管理型品目 - 12 紙くず(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 6
                    Case 53 '// 管理型品目 - 13 木くず
                        Str_Rtn = "Bln_IndustrialWaste_ManagedType_13"
                        .Str_Name = "管理型品目 - 13 木くず"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 6
                    Case 54 '// 管理型品目 - 13 木くず(数量)
                        Str_Rtn = "Str_IndustrialWaste_ManagedType_13_Suu"
                        .Str_Name = "管理型品目 - 13 木くず(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 6
                    Case 55 '// 管理型品目 - 14 繊維くず
                        Str_Rtn = "Bln_IndustrialWaste_ManagedType_14"
                        .Str_Name = "管理型品目 - 14 繊維くず"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 6
                    Case 56 '// 管理型品目 - 14 繊維くず(数量)
                        Str_Rtn = "Str_IndustrialWaste_ManagedType_14_Suu"
                        .Str_Name = "管理型品目 - 14 繊維くず(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 6
                    Case 57 '// 管理型品目 - 15 廃石膏ボード
                        Str_Rtn = "Bln_IndustrialWaste_ManagedType_15"
                        .Str_Name = "管理型品目 - 15 廃石膏ボード"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 6
                    Case 58 '// 管理型品目 - 15 廃石膏ボード(数量)
                        Str_Rtn = "Str_IndustrialWaste_ManagedType_15_Suu"
                        .Str_Name = "管理型品目 - 15 廃石膏ボード(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 6
                    Case 59 '// 管理型品目 - 16 混合(管理型含む)
                        Str_Rtn = "Bln_IndustrialWaste_ManagedType_16"
                        .Str_Name = "管理型品目 - 16 混合(管理型含む)"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 6
                    Case 60 '// 管理型品目 - 16 混合(管理型含む)(数量)
                        Str_Rtn = "Str_IndustrialWaste_ManagedType_16_Suu"
                        .Str_Name = "管理型品目 - 16 混合(管理型含む)(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 6
                    Case 61 '// 管理型品目 - 17 石綿含有産業廃棄物
                        Str_Rtn = "Bln_IndustrialWaste_ManagedType_17"
                        .Str_Name = "管理型品目 - 17 石綿含有産業廃棄物"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 6
                    Case 62 '// 管理型品目 - 17 石綿含有産業廃棄物(数量)
                        Str_Rtn = "Str_IndustrialWaste_ManagedType_17_Suu"
                        .Str_Name = "管理型品目 - 17 石綿含有産業廃棄物(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 6
                    Case 63 '// 管理型品目 - 18 追加項目5
                        Str_Rtn = "Bln_IndustrialWaste_ManagedType_18"
                        .Str_Name = "管理型品目 - 18 追加項目5"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 6
                    Case 64 '// 管理型品目 - 18 追加項目5(名前)
                        Str_Rtn = "Str_IndustrialWaste_ManagedType_18_Name"
                        .Str_Name = "管理型品目 - 18 追加項目5(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 6
                    Case 65 '// 管理型品目 - 18 追加項目5(数量)
                        Str_Rtn = "Str_IndustrialWaste_ManagedType_18_Suu"
                        .Str_Name = "管理型品目 - 18 追加項目5(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 6
                    Case 66 '// 管理型品目 - 19 追加項目6
                        Str_Rtn = "Bln_IndustrialWaste_ManagedType_19"
                        .Str_Name = "管理型品目 - 19 追加項目6"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 6
                    Case 67 '// 管理型品目 - 19 追加項目6(名前)
                        Str_Rtn = "Str_IndustrialWaste_ManagedType_19_Name"
                        .Str_Name = "管理型品目 - 19 追加項目6(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 6
                    Case 68 '// 管理型品目 - 19 追加項目6(数量)
                        Str_Rtn = "Str_IndustrialWaste_ManagedType_19_Suu"
                        .Str_Name = "管理型品目 - 19 追加項目6(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 6
                    Case 69 '// 管理型品目 - 20 追加項目7
                        Str_Rtn = "Bln_IndustrialWaste_ManagedType_20"
                        .Str_Name = "管理型品目 - 20 追加項目7"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 6
                    Case 70 '// 管理型品目 - 20 追加項目7(名前)
                        Str_Rtn = "Str_IndustrialWaste_ManagedType_20_Name"
                        .Str_Name = "管理型品目 - 20 追加項目7(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 6
                    Case 71 '// 管理型品目 - 20 追加項目7(数量)
                        Str_Rtn = "Str_IndustrialWaste_ManagedType_20_Suu"
                        .Str_Name = "管理型品目 - 20 追加項目7(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 6
                    ' The total is a standalone Number2 text field. Nothing in this method adds
                    ' the item quantities into it.
                    Case 72 '// 管理型品目 - 総重量又は総容量
                        Str_Rtn = "Str_IndustrialWaste_ManagedType_Total_Suu"
                        .Str_Name = "管理型品目 - 総重量又は総容量"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 6

                    ' Indexes 73 to 89 form block 7. Fixed item 21 is a single pair (73 and 74),
                    ' followed by five added items 22 to 26 as triples, so item 22 is indexes 75
                    ' to 77 and item 26 is 87 to 89.
                    Case 73 '// 特別管理産廃 - 21 廃石綿等
                        Str_Rtn = "Bln_IndustrialWaste_ManagesSpecially_21"
                        .Str_Name = "特別管理産廃 - 21 廃石綿等"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 7
                    Case 74 '// 特別管理産廃 - 21 廃石綿等(数量)
                        Str_Rtn = "Str_IndustrialWaste_ManagesSpecially_21_Suu"
                        .Str_Name = "特別管理産廃 - 21 廃石綿等(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 7
                    Case 75 '// 特別管理産廃 - 22 追加項目8
                        Str_Rtn = "Bln_IndustrialWaste_ManagesSpecially_22"
                        .Str_Name = "特別管理産廃 - 22 追加項目8"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 7
                    Case 76 '// 特別管理産廃 - 22 追加項目8(名前)
                        Str_Rtn = "Str_IndustrialWaste_ManagesSpecially_22_Name"
                        .Str_Name = "特別管理産廃 - 22 追加項目8(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 7
                    Case 77 '// 特別管理産廃 - 22 追加項目8(数量)
                        Str_Rtn = "Str_IndustrialWaste_ManagesSpecially_22_Suu"
                        .Str_Name = "特別管理産廃 - 22 追加項目8(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 7
                    Case 78 '// 特別管理産廃 - 23 追加項目9
                        Str_Rtn = "Bln_IndustrialWaste_ManagesSpecially_23"
                        .Str_Name = "特別管理産廃 - 23 追加項目9"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 7
                    Case 79 '// 特別管理産廃 - 23 追加項目9(名前)
                        Str_Rtn = "Str_IndustrialWaste_ManagesSpecially_23_Name"
                        .Str_Name = "特別管理産廃 - 23 追加項目9(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 7
                    Case 80 '// 特別管理産廃 - 23 追加項目9(数量)
                        Str_Rtn = "Str_IndustrialWaste_ManagesSpecially_23_Suu"
                        .Str_Name = "特別管理産廃 - 23 追加項目9(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 7
                    Case 81 '// 特別管理産廃 - 24 追加項目10
                        Str_Rtn = "Bln_IndustrialWaste_ManagesSpecially_24"
                        .Str_Name = "特別管理産廃 - 24 追加項目10"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 7
                    Case 82 '// 特別管理産廃 - 24 追加項目10(名前)
                        Str_Rtn = "Str_IndustrialWaste_ManagesSpecially_24_Name"
                        .Str_Name = "特別管理産廃 - 24 追加項目10(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 7
                    Case 83 '// 特別管理産廃 - 24 追加項目10(数量)
                        Str_Rtn = "Str_IndustrialWaste_ManagesSpecially_24_Suu"
                        .Str_Name = "特別管理産廃 - 24 追加項目10(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 7
                    Case 84 '// 特別管理産廃 - 25 追加項目11
                        Str_Rtn = "Bln_IndustrialWaste_ManagesSpecially_25"
                        .Str_Name = "特別管理産廃 - 25 追加項目11"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 7
                    Case 85 '// 特別管理産廃 - 25 追加項目11(名前)
                        Str_Rtn = "Str_IndustrialWaste_ManagesSpecially_25_Name"
                        .Str_Name = "特別管理産廃 - 25 追加項目11(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 7
                    Case 86 '// 特別管理産廃 - 25 追加項目11(数量)
                        Str_Rtn = "Str_IndustrialWaste_ManagesSpecially_25_Suu"
                        .Str_Name = "特別管理産廃 - 25 追加項目11(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 7
                    Case 87 '// 特別管理産廃 - 26 追加項目12
                        Str_Rtn = "Bln_IndustrialWaste_ManagesSpecially_26"
                        .Str_Name = "特別管理産廃 - 26 追加項目12"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 7
                    Case 88 '// 特別管理産廃 - 26 追加項目12(名前)
                        Str_Rtn = "Str_IndustrialWaste_ManagesSpecially_26_Name"
                        .Str_Name = "特別管理産廃 - 26 追加項目12(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 7
                    Case 89 '// 特別管理産廃 - 26 追加項目12(数量)
                        Str_Rtn = "Str_IndustrialWaste_ManagesSpecially_26_Suu"
                        .Str_Name = "特別管理産廃 - 26 追加項目12(数量)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                        .Int_SkipGroupNo = 7

                    ' Indexes 90 to 100 form block 8. Fixed forms 1 to 3 are bare checkboxes.
                    ' Added forms 4 to 7 are checkbox-and-name pairs with no quantity, so form 4
                    ' is indexes 93 and 94.
                    Case 90 '// 形状 - 1 固形型
                        Str_Rtn = "Bln_IndustrialWaste_Form_1"
                        .Str_Name = "形状 - 1 固形型"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 8
                    Case 91 '// 形状 - 2 泥状
                        Str_Rtn = "Bln_IndustrialWaste_Form_2"
                        ' This label holds a full-width space between its two characters, as does
                        ' index 92, so a search on the label text has to include that space.
                        .Str_Name = "形状 - 2 泥　状"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 8
                    Case 92 '// 形状 - 3 液状
                        Str_Rtn = "Bln_IndustrialWaste_Form_3"
                        .Str_Name = "形状 - 3 液　状"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 8
                    Case 93 '// 形状 - 4 追加項目13
                        Str_Rtn = "Bln_IndustrialWaste_Form_4"
                        .Str_Name = "形状 - 4 追加項目13"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 8
                    Case 94 '// 形状 - 4 追加項目13(名前)
                        Str_Rtn = "Str_IndustrialWaste_Form_4_Name"
                        .Str_Name = "形状 - 4 追加項目13(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 8
                    Case 95 '// 形状 - 5 追加項目1
                        Str_Rtn = "Bln_IndustrialWaste_Form_5"
                        .Str_Name = "形状 - 5 追加項目1"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 8
                    Case 96 '// 形状 - 5 追加項目1(名前)
                        Str_Rtn = "Str_IndustrialWaste_Form_5_Name"
                        .Str_Name = "形状 - 5 追加項目1(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 8
                    Case 97 '// 形状 - 6 追加項目2
                        Str_Rtn = "Bln_IndustrialWaste_Form_6"
                        .Str_Name = "形状 - 6 追加項目2"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 8
                    Case 98 '// 形状 - 6 追加項目2(名前)
                        Str_Rtn = "Str_IndustrialWaste_Form_6_Name"
                        .Str_Name = "形状 - 6 追加項目2(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 8
                    Case 99 '// 形状 - 7 追加項目3
                        Str_Rtn = "Bln_IndustrialWaste_Form_7"
                        .Str_Name = "形状 - 7 追加項目3"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 8
                    Case 100 '// 形状 - 7 追加項目3(名前)
                        Str_Rtn = "Str_IndustrialWaste_Form_7_Name"
                        .Str_Name = "形状 - 7 追加項目3(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 8

                    ' Indexes 101 to 110 form block 9 and follow the layout of block 8: four bare
                    ' checkboxes (101 to 104), then three checkbox-and-name pairs (105 to 110).
                    Case 101 '// 荷姿 - 1 バラ
                        Str_Rtn = "Bln_IndustrialWaste_Nisugata_1"
                        .Str_Name = "荷姿 - 1 バラ"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 9
                    Case 102 '// 荷姿 - 2 コンテナ
                        Str_Rtn = "Bln_IndustrialWaste_Nisugata_2"
                        .Str_Name = "荷姿 - 2 コンテナ"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 9
                    Case 103 '// 荷姿 - 3 ドラム缶
                        Str_Rtn = "Bln_IndustrialWaste_Nisugata_3"
                        .Str_Name = "荷姿 - 3 ドラム缶"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 9
                    Case 104 '// 荷姿 - 4 袋
                        Str_Rtn = "Bln_IndustrialWaste_Nisugata_4"
                        .Str_Name = "荷姿 - 4 袋"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 9
                    Case 105 '// 荷姿 - 5 追加項目1
                        Str_Rtn = "Bln_IndustrialWaste_Nisugata_5"
                        .Str_Name = "荷姿 - 5 追加項目1"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 9
                    Case 106 '// 荷姿 - 5 追加項目1(名前)
                        Str_Rtn = "Str_IndustrialWaste_Nisugata_5_Name"
                        .Str_Name = "荷姿 - 5 追加項目1(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 9
                    Case 107 '// 荷姿 - 6 追加項目2
                        Str_Rtn = "Bln_IndustrialWaste_Nisugata_6"
                        .Str_Name = "荷姿 - 6 追加項目2"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 9
                    Case 108 '// 荷姿 - 6 追加項目2(名前)
                        Str_Rtn = "Str_IndustrialWaste_Nisugata_6_Name"
                        .Str_Name = "荷姿 - 6 追加項目2(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 9
                    Case 109 '// 荷姿 - 7 追加項目3
                        Str_Rtn = "Bln_IndustrialWaste_Nisugata_7"
                        .Str_Name = "荷姿 - 7 追加項目3"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 9
                    Case 110 '// 荷姿 - 7 追加項目3(名前)
                        Str_Rtn = "Str_IndustrialWaste_Nisugata_7_Name"
                        .Str_Name = "荷姿 - 7 追加項目3(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 9


                    ' Block 10 (indexes 111 to 113) opens with a slash checkbox. Blocks 14, 20 and
                    ' 26 open the same way at indexes 128, 166 and 195, each placed before the
                    ' other fields of its block.
                    Case 111 '// 中間処理産業廃棄物 - 斜線
                        Str_Rtn = "Bln_IntermediateTreatmentIndustrialWaste_Name_Syasen"
                        .Str_Name = "中間処理産業廃棄物 - 斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 10
                    Case 112 ' // 中間処理産業廃棄物 - 会社名
                        Str_Rtn = "Str_IntermediateTreatmentIndustrialWaste_Name"
                        .Str_Name = "中間処理産業廃棄物 - 管理票交付者　及び　管理票の交付番号"
                        ' Group 4 holds only this index, so its link table and field text apply to
                        ' this single field, and it has no ID field to select a record.
                        .Int_GroupNo = 4

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        ' The link text joins the Str_Syozaichi and Str_Name field numbers with
                        ' the word Or and no spaces, unlike the plus sign used for addresses. With
                        ' hypothetical values 7 and 8 it reads "7Or8". Only the first number gets
                        ' ToString; the second is an Integer that the & operator turns into text.
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Syozaichi, Integer).ToString & "Or" &
                                            CType(NSD_MTJigyousyo.FieldNumber.Str_Name, Integer)

                        .Int_SkipGroupNo = 10
                    Case 113 '//  中間処理産業廃棄物 - 記載種類 
                        Str_Rtn = "Int_IntermediateTreatmentIndustrialWaste_No"
                        ' Coded choice fields list each code's meaning inside the label itself,
                        ' here codes 0 to 2. The same pattern is used at indexes 116, 122, 134,
                        ' 171 and 173, so changing what a code means also means editing the label
                        ' text.
                        .Str_Name = "中間処理産業廃棄物 - 記載種類 (0:印刷なし 1:帳簿記載のとおり 2:当欄記載のとおり)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 10

                    ' Indexes 114 to 116 form block 11. Indexes 114 and 115 are group 5 on table
                    ' 2, and 116 is this section's coded choice, outside the group.
                    Case 114 '// 最終処分の場所 - 所在地/名称No
                        Str_Rtn = "Str_PlaceFinalDisposal_Name_LinkNo"
                        .Str_Name = "最終処分の場所 - 所在地/名称No"
                        .Int_GroupNo = 5

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        ' Unlike the other ID fields, this one also sets INPUT_NAME style; the
                        ' rest leave Int_InputStyle untouched.
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Int_No, Integer)

                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 11
                    Case 115 '// 最終処分の場所 - 所在地/名称
                        Str_Rtn = "Str_PlaceFinalDisposal_Name"
                        .Str_Name = "最終処分の場所 - 所在地/名称"
                        .Int_GroupNo = 5

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        ' This link text combines four field numbers: the two address parts joined
                        ' by a plus sign, a quoted pair of spaces joined by a plus sign, then
                        ' Str_Syozaichi and Str_Name joined by Or. With hypothetical values 4, 5,
                        ' 7 and 8, the stored text is 4+5+'  '+7Or8.
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Jyusyo1, Integer).ToString & "+" &
                            CType(NSD_MTJigyousyo.FieldNumber.Str_Jyusyo2, Integer).ToString & "+'  '+" &
                            CType(NSD_MTJigyousyo.FieldNumber.Str_Syozaichi, Integer).ToString & "Or" &
                            CType(NSD_MTJigyousyo.FieldNumber.Str_Name, Integer)

                        .Int_SkipGroupNo = 11
                    Case 116 '//  最終処分の場所 - 記載種類 
                        Str_Rtn = "Int_PlaceFinalDisposal_No"
                        .Str_Name = "最終処分の場所 - 記載種類 (0:印刷なし 1:委託契約書記載のとおり 2:当欄記載のとおり)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number

                        .Int_SkipGroupNo = 11

                    ' Indexes 117 to 124 form block 12 for the first carrier. Group 6 (117 to 121)
                    ' reads the company from table 2, index 122 is a coded choice outside any
                    ' group, and group 7 (123 and 124) reads vehicle data from table 4. Indexes
                    ' 129 to 136 repeat this layout for the second carrier, with groups 10 and 11
                    ' in block 14.
                    Case 117 '// 運搬受託者(1) - 運搬受託者No
                        Str_Rtn = "Str_ConveyanceTrustee_1_Code_LinkNo"
                        .Str_Name = "運搬受託者(1) - 運搬受託者No"
                        .Int_GroupNo = 6

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Int_No, Integer)
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue

                        .Int_SkipGroupNo = 12
                    Case 118 '// 運搬受託者(1) - 郵便番号
                        Str_Rtn = "Str_ConveyanceTrustee_1_ZipCode"
                        .Str_Name = "運搬受託者(1) - 郵便番号"
                        .Int_GroupNo = 6

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Zip, Integer)

                        .Int_SkipGroupNo = 12
                    Case 119 '// 運搬受託者(1) - 住所
                        Str_Rtn = "Str_ConveyanceTrustee_1_Address"
                        .Str_Name = "運搬受託者(1) - 住所"
                        .Int_GroupNo = 6

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Jyusyo1, Integer).ToString & "+" &
                            CType(NSD_MTJigyousyo.FieldNumber.Str_Jyusyo2, Integer).ToString

                        .Int_SkipGroupNo = 12
                    Case 120 '// 運搬受託者(1) - 会社名
                        Str_Rtn = "Str_ConveyanceTrustee_1_Name"
                        .Str_Name = "運搬受託者(1) - 名称"
                        .Int_GroupNo = 6

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Syozaichi, Integer).ToString & "Or" &
                            CType(NSD_MTJigyousyo.FieldNumber.Str_Name, Integer)

                        .Int_SkipGroupNo = 12
                        .Bln_Multiline = True
                    Case 121 '// 運搬受託者(1) - 電話番号
                        Str_Rtn = "Str_ConveyanceTrustee_1_Tel"
                        .Str_Name = "運搬受託者(1) - 電話番号"
                        .Int_GroupNo = 6

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Tel, Integer).ToString

                        .Int_SkipGroupNo = 12
                    ' Index 122 sits in block 12 but sets no Int_GroupNo and no link, so it is
                    ' filled only by typing a code. The same choice for the second carrier is
                    ' index 134.
                    Case 122 '// 運搬受託者(1) - 積替え・保管
                        Str_Rtn = "Int_ConveyanceTrustee_1_No"
                        .Str_Name = "運搬受託者(1) - 積替え・保管(0:印刷なし 1:有 2:無)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 12

                    ' The vehicle fields form group 7, separate from group 6 above, because they
                    ' read table 4 instead of table 2. Both groups share block 12.
                    Case 123 '// 運搬受託者(1) - 収集運搬車両番号
                        Str_Rtn = "Str_ConveyanceTrustee_1_CarNo"
                        .Str_Name = "運搬受託者(1) - 収集運搬車両番号"
                        .Int_GroupNo = 7

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        ' Table 4 is used only by the vehicle number and vehicle kind fields, here
                        ' and at indexes 135 and 136. Each reads one column of
                        ' NSD_PG_Table_MTUnpanInfo through ToString.
                        .Int_LinkTableNo = 4
                        .Str_LinkFieldNo = CType(NSD_PG_Table_MTUnpanInfo.FieldNumber.Str_CarNo, Integer).ToString

                        .Int_SkipGroupNo = 12
                    Case 124 '//  運搬受託者(1) - 車種
                        Str_Rtn = "Str_ConveyanceTrustee_1_CarKind"
                        .Str_Name = "運搬受託者(1) - 車種"
                        .Int_GroupNo = 7

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 4
                        .Str_LinkFieldNo = CType(NSD_PG_Table_MTUnpanInfo.FieldNumber.Str_CarKind, Integer).ToString
                        .Int_SkipGroupNo = 12
                    ' Indexes 125 to 127 form block 13, a signature area. The upper line (group 8)
                    ' links table 2 by location or name, the lower line (group 9) links a person
                    ' name in table 3, and the end date has no link. Indexes 137 to 139, 174 to
                    ' 176 and 177 to 179 repeat this three-field pattern.
                    Case 125  '// 運搬の受託(1) - 会社名及び運搬担当者名(署名又は受領印)
                        Str_Rtn = "Str_ConveyanceTrustee_1_Name1"
                        .Str_Name = "運搬の受託(1) - 会社名及び運搬担当者名(署名又は受領印)(上段)"
                        .Int_GroupNo = 8

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Syozaichi, Integer).ToString & "Or" &
                                           CType(NSD_MTJigyousyo.FieldNumber.Str_Name, Integer)

                        .Int_SkipGroupNo = 13
                    Case 126  '// 運搬の受託(1) - 会社名及び運搬担当者名(署名又は受領印)
                        Str_Rtn = "Str_ConveyanceTrustee_1_Name2"
                        .Str_Name = "運搬の受託(1) - 会社名及び運搬担当者名(署名又は受領印)(下段)"
                        .Int_GroupNo = 9

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 3 '// 会社の使用者マスタのリンク先
                        ' Only the person name is taken from table 3 here. The same field is used
                        ' by indexes 5, 138, 175, 178 and 181.
                        .Str_LinkFieldNo = CType(NSD_MTCompanyUser.FieldNumber.Str_Tantousya_Name, Integer).ToString

                        .Int_SkipGroupNo = 13
                    Case 127 '// 運搬の受託(1) - 運搬終了年月日
                        Str_Rtn = "Date_ConveyanceTrustee_1_Day"
                        .Str_Name = "運搬の受託(1) - 運搬終了年月日"

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo

                        .Int_SkipGroupNo = 13

                    ' The second carrier's slash checkbox shares block 14 with the carrier fields
                    ' that follow it, so the checkbox and those fields carry the same
                    ' Int_SkipGroupNo.
                    Case 128 '// 運搬受託者(2) - 斜線
                        Str_Rtn = "Bln_ConveyanceTrustee_2_Code_Syasen"
                        .Str_Name = "運搬受託者(2) - 斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 14
                    Case 129 '// 運搬受託者(2) - 運搬受託者No
                        Str_Rtn = "Str_ConveyanceTrustee_2_Code_LinkNo"
                        .Str_Name = "運搬受託者(2) - 運搬受託者No"
                        .Int_GroupNo = 10

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Int_No, Integer)
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 14
                    Case 130 '// 運搬受託者(2) - 郵便番号
                        Str_Rtn = "Str_ConveyanceTrustee_2_ZipCode"
                        .Str_Name = "運搬受託者(2) - 郵便番号"
                        .Int_GroupNo = 10

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Zip, Integer)

                        .Int_SkipGroupNo = 14
                    Case 131 '// 運搬受託者(2) - 住所
                        Str_Rtn = "Str_ConveyanceTrustee_2_Address"
                        .Str_Name = "運搬受託者(2) - 住所"
                        .Int_GroupNo = 10

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Jyusyo1, Integer).ToString & "+" &
                            CType(NSD_MTJigyousyo.FieldNumber.Str_Jyusyo2, Integer).ToString

                        .Int_SkipGroupNo = 14
                    Case 132 '// 運搬受託者(2) - 会社名
                        Str_Rtn = "Str_ConveyanceTrustee_2_Name"
                        .Str_Name = "運搬受託者(2) - 名称"
                        .Int_GroupNo = 10

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Syozaichi, Integer).ToString & "Or" &
                            CType(NSD_MTJigyousyo.FieldNumber.Str_Name, Integer)

                        .Int_SkipGroupNo = 14
                        .Bln_Multiline = True
                    Case 133 '// 運搬受託者(2) - 電話番号
                        Str_Rtn = "Str_ConveyanceTrustee_2_Tel"
                        .Str_Name = "運搬受託者(2) - 電話番号"
                        .Int_GroupNo = 10

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Tel, Integer).ToString

                        .Int_SkipGroupNo = 14
                    Case 134 '// 運搬受託者(2) - 積替え・保管
                        Str_Rtn = "Int_ConveyanceTrustee_2_No"
                        .Str_Name = "運搬受託者(2) - 積替え・保管(0:印刷なし 1:有 2:無)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 14

                    ' Group 11 mirrors group 7 for the second carrier, reading vehicle number and
                    ' kind from table 4 in the same order.
                    Case 135 '// 運搬受託者(2) - 収集運搬車両番号
                        Str_Rtn = "Str_ConveyanceTrustee_2_CarNo"
                        .Str_Name = "運搬受託者(2) - 収集運搬車両番号"
                        .Int_GroupNo = 11

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 4
                        .Str_LinkFieldNo = CType(NSD_PG_Table_MTUnpanInfo.FieldNumber.Str_CarNo, Integer).ToString

                        .Int_SkipGroupNo = 14
                    Case 136 '// 運搬受託者(2) - 車種
                        Str_Rtn = "Str_ConveyanceTrustee_2_CarKind"
                        .Str_Name = "運搬受託者(2) - 車種"
                        .Int_GroupNo = 11

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 4
                        .Str_LinkFieldNo = CType(NSD_PG_Table_MTUnpanInfo.FieldNumber.Str_CarKind, Integer).ToString

                        .Int_SkipGroupNo = 14
                    ' Groups 12 and 13 are the second carrier's signature lines. They mirror
                    ' groups 8 and 9 at indexes 125 and 126, with the end date at index 139
                    ' outside any group.
                    Case 137 '// 運搬の受託(2) - 会社名及び運搬担当者名(署名又は受領印)
                        Str_Rtn = "Str_ConveyanceTrustee_2_Name1"
                        .Str_Name = "運搬の受託(2) - 会社名及び運搬担当者名(署名又は受領印)(上段)"
                        .Int_GroupNo = 12

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Syozaichi, Integer).ToString & "Or" &
                                            CType(NSD_MTJigyousyo.FieldNumber.Str_Name, Integer)

                        .Int_SkipGroupNo = 15
                    Case 138 '// 運搬の受託(2) - 会社名及び運搬担当者名(署名又は受領印)
                        Str_Rtn = "Str_ConveyanceTrustee_2_Name2"
                        .Str_Name = "運搬の受託(2) - 会社名及び運搬担当者名(署名又は受領印)(下段)"
                        .Int_GroupNo = 13

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_LinkTableNo = 3
                        .Str_LinkFieldNo = CType(NSD_MTCompanyUser.FieldNumber.Str_Tantousya_Name, Integer).ToString

                        .Int_SkipGroupNo = 15
                    Case 139 '// 運搬の受託(2) - 運搬終了年月日
                        Str_Rtn = "Date_ConveyanceTrustee_2_Day"
                        .Str_Name = "運搬の受託(2) - 運搬終了年月日"

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo

                        .Int_SkipGroupNo = 15

                    ' Indexes 140 to 144 are group 14 in block 16. The location at 142 uses the
                    ' two-part address link without INPUT_ADDRESS style, and the name at 143 uses
                    ' the Or form.
                    Case 140 '// 運搬先の事業場 - 事業場No
                        Str_Rtn = "Str_ConveyanceTrustee_Office_LinkNo"
                        .Str_Name = "運搬先の事業場 - 事業場No"
                        .Int_GroupNo = 14

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Int_No, Integer)
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 16
                    Case 141 '// 運搬先の事業場 - 郵便番号
                        Str_Rtn = "Str_ConveyanceTrustee_Office_ZipCode"
                        .Str_Name = "運搬先の事業場 - 郵便番号"
                        .Int_GroupNo = 14

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Zip, Integer)

                        .Int_SkipGroupNo = 16
                    Case 142 '// 運搬先の事業場 - 所在地
                        Str_Rtn = "Str_ConveyanceTrustee_Office_Address"
                        .Str_Name = "運搬先の事業場 - 所在地"
                        .Int_GroupNo = 14

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Jyusyo1, Integer).ToString & "+" &
                            CType(NSD_MTJigyousyo.FieldNumber.Str_Jyusyo2, Integer).ToString

                        .Int_SkipGroupNo = 16
                    Case 143 '// 運搬先の事業場 - 名称
                        Str_Rtn = "Str_ConveyanceTrustee_Office_Name"
                        .Str_Name = "運搬先の事業場 - 名称"
                        .Int_GroupNo = 14

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Syozaichi, Integer).ToString & "Or" &
                                           CType(NSD_MTJigyousyo.FieldNumber.Str_Name, Integer)

                        .Int_SkipGroupNo = 16
                        .Bln_Multiline = True
                    Case 144 '// 運搬先の事業場 - 電話番号
                        Str_Rtn = "Str_ConveyanceTrustee_Office_Tel"
                        .Str_Name = "運搬先の事業場 - 電話番号"
                        .Int_GroupNo = 14

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Tel, Integer).ToString

                        .Int_SkipGroupNo = 16

                    ' Block 17 (indexes 145 to 157) lists three fixed checkboxes, followed by five
                    ' checkbox-and-name pairs for added items.
                    Case 145 '//  中間処理 - 1. 脱水
                        Str_Rtn = "Bln_ConveyanceTrustee_Office_IntermediateTreatment_1"
                        .Str_Name = "中間処理 - 1. 脱水"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 17
                    Case 146 '//  中間処理 - 2. 焼却
                        Str_Rtn = "Bln_ConveyanceTrustee_Office_IntermediateTreatment_2"
                        .Str_Name = "中間処理 - 2. 焼却"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 17
                    Case 147 '//  中間処理 - 3. 破砕
                        Str_Rtn = "Bln_ConveyanceTrustee_Office_IntermediateTreatment_3"
                        .Str_Name = "中間処理 - 3. 破砕"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 17
                    ' Inside names number these items 4 to 8, while their labels call them added
                    ' items 1 to 5. Index 148 is therefore item 4 in its inside name and added
                    ' item 1 in its label.
                    Case 148 '//  中間処理 - 4. 追加項目 
                        Str_Rtn = "Bln_ConveyanceTrustee_Office_IntermediateTreatment_4"
                        .Str_Name = "中間処理 - 4. 追加項目1"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 17
                    Case 149 '//  中間処理 - 4. 追加項目(名前)
                        Str_Rtn = "Str_ConveyanceTrustee_Office_IntermediateTreatment_4_Name"
                        .Str_Name = "中間処理 - 4. 追加項目1(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 17
                    Case 150 '//  中間処理 - 5. 追加項目
                        Str_Rtn = "Bln_ConveyanceTrustee_Office_IntermediateTreatment_5"
                        .Str_Name = "中間処理 - 5. 追加項目2"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 17
                    Case 151 '//  中間処理 - 5. 追加項目(名前)
                        Str_Rtn = "Str_ConveyanceTrustee_Office_IntermediateTreatment_5_Name"
                        .Str_Name = "中間処理 - 5. 追加項目2(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 17
                    Case 152 '//  中間処理 - 6. 追加項目
                        Str_Rtn = "Bln_ConveyanceTrustee_Office_IntermediateTreatment_6"
                        .Str_Name = "中間処理 - 6. 追加項目3"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 17
                    Case 153 '//  中間処理 - 6. 追加項目(名前)
                        Str_Rtn = "Str_ConveyanceTrustee_Office_IntermediateTreatment_6_Name"
                        .Str_Name = "中間処理 - 6. 追加項目3(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 17
                    Case 154 '//  中間処理 - 7. 追加項目
                        Str_Rtn = "Bln_ConveyanceTrustee_Office_IntermediateTreatment_7"
                        .Str_Name = "中間処理 - 7. 追加項目4"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 17
                    Case 155 '//  中間処理 - 7. 追加項目(名前)
                        Str_Rtn = "Str_ConveyanceTrustee_Office_IntermediateTreatment_7_Name"
                        .Str_Name = "中間処理 - 7. 追加項目4(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 17
                    Case 156 '//  中間処理 - 8. 追加項目
                        Str_Rtn = "Bln_ConveyanceTrustee_Office_IntermediateTreatment_8"
                        .Str_Name = "中間処理 - 8. 追加項目5"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                        .Int_SkipGroupNo = 17
                    Case 157 '//  中間処理 - 8. 追加項目(名前)
                        Str_Rtn = "Str_ConveyanceTrustee_Office_IntermediateTreatment_8_Name"
                        .Str_Name = "中間処理 - 8. 追加項目5(名前)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME
                        .Int_SkipGroupNo = 17

                    ' Block 18 (indexes 158 to 160) holds three bare checkboxes with no added
                    ' items and no name fields.
                    Case 158 '// 最終処分 - 1. 安定型
                        Str_Rtn = "Bln_ConveyanceTrustee_Office_FinalDisposal_1"
                        .Str_Name = "最終処分 - 1. 安定型"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 18
                    Case 159 '//  最終処分 - 2. 管理型
                        Str_Rtn = "Bln_ConveyanceTrustee_Office_FinalDisposal_2"
                        .Str_Name = "最終処分 - 2. 管理型"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 18
                    Case 160 '//  最終処分 - 3. 遮断型
                        Str_Rtn = "Bln_ConveyanceTrustee_Office_FinalDisposal_3"
                        .Str_Name = "最終処分 - 3. 遮断型"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 18


                    ' Indexes 161 to 165 are group 15 in block 19. They follow the five-field
                    ' layout of carrier groups 6 and 10, without the coded choice.
                    Case 161 '// 処分受託者(処分業者) - 処分受託者No
                        Str_Rtn = "Str_DisposalTrustee_LinkNo"
                        .Str_Name = "処分受託者(処分業者) - 処分受託者No"
                        .Int_GroupNo = 15

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Int_No, Integer)
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue

                        .Int_SkipGroupNo = 19
                    Case 162 '// 処分受託者(処分業者) - 郵便番号
                        Str_Rtn = "Str_DisposalTrustee_ZipCode"
                        .Str_Name = "処分受託者(処分業者) - 郵便番号"
                        .Int_GroupNo = 15

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Zip, Integer)

                        .Int_SkipGroupNo = 19
                    Case 163 '// 処分受託者(処分業者) - 住所
                        Str_Rtn = "Str_DisposalTrustee_Address"
                        .Str_Name = "処分受託者(処分業者) - 住所"
                        .Int_GroupNo = 15

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Jyusyo1, Integer).ToString & "+" &
                            CType(NSD_MTJigyousyo.FieldNumber.Str_Jyusyo2, Integer).ToString

                        .Int_SkipGroupNo = 19
                    Case 164 '// 処分受託者(処分業者) - 会社名
                        Str_Rtn = "Str_DisposalTrustee_Name"
                        .Str_Name = "処分受託者(処分業者) - 名称"
                        .Int_GroupNo = 15

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Syozaichi, Integer).ToString & "Or" &
                            CType(NSD_MTJigyousyo.FieldNumber.Str_Name, Integer)

                        .Int_SkipGroupNo = 19
                        .Bln_Multiline = True
                    Case 165 '// 処分受託者(処分業者) - 電話番号
                        Str_Rtn = "Str_DisposalTrustee_Tel"
                        .Str_Name = "処分受託者(処分業者) - 電話番号"
                        .Int_GroupNo = 15

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Tel, Integer).ToString

                        .Int_SkipGroupNo = 19

                    ' Block 20 runs from index 166 to 173: a slash checkbox, group 16 (167 to 170)
                    ' from table 2, then three unlinked fields for a coded choice, an actual
                    ' quantity and a unit code. Group 16 has no name field, unlike the other table
                    ' 2 groups that start with an ID.
                    Case 166 '// 積替え又は保管 - 斜線
                        Str_Rtn = "Bln_Transshipment_Syasen"
                        .Str_Name = "積替え又は保管 - 斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 20
                    Case 167 '// 積替え又は保管 - 積替え又は保管No
                        Str_Rtn = "Str_Transshipment_LinkNo"
                        .Str_Name = "積替え又は保管 - 積替え又は保管No"
                        .Int_GroupNo = 16

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Int_No, Integer)
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue

                        .Int_SkipGroupNo = 20
                    Case 168 '// 積替え又は保管 - 郵便番号
                        Str_Rtn = "Str_Transshipment_ZipCode"
                        .Str_Name = "積替え又は保管 - 郵便番号"
                        .Int_GroupNo = 16

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Zip, Integer)

                        .Int_SkipGroupNo = 20
                    Case 169 '// 積替え又は保管 - 所在地
                        Str_Rtn = "Str_Transshipment_Address"
                        .Str_Name = "積替え又は保管 - 所在地"
                        .Int_GroupNo = 16

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Jyusyo1, Integer).ToString & "+" &
                            CType(NSD_MTJigyousyo.FieldNumber.Str_Jyusyo2, Integer).ToString

                        .Int_SkipGroupNo = 20
                    Case 170 '// 積替え又は保管 - 電話番号
                        Str_Rtn = "Str_Transshipment_Tel"
                        .Str_Name = "積替え又は保管 - 電話番号"
                        .Int_GroupNo = 16

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Tel, Integer).ToString

                        .Int_SkipGroupNo = 20
                    ' The codes for this choice are listed in its label. The field is entered as a
                    ' plain number and is not part of group 16.
                    Case 171 '// 積替え又は保管 - 有価物拾集
                        Str_Rtn = "Int_Transshipment_No"
                        .Str_Name = "積替え又は保管 - 有価物拾集 (0:印刷なし 1:有 2:無)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 20

                    ' This actual quantity accepts any characters with IME On, unlike the Number2
                    ' quantity fields in blocks 5 to 7.
                    Case 172 '// 積替え又は保管 - 実績数量
                        Str_Rtn = "Str_Transshipment_Suu"
                        .Str_Name = "積替え又は保管 - 実績数量"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_SkipGroupNo = 20
                    ' The unit is entered as a plain number, and its codes are listed only in the
                    ' label text.
                    Case 173 '// 積替え又は保管 - 単位
                        Str_Rtn = "Int_Transshipment_UnitNo"
                        .Str_Name = "積替え又は保管 - 単位 (0:印刷なし 1:t 2:･3)"
                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 20

                    ' Block 21 (indexes 174 to 176) and block 22 (indexes 177 to 179) each hold an
                    ' upper and a lower signature line as one-field groups (17 and 18, then 19 and
                    ' 20), followed by an unlinked date.
                    Case 174 '// 処分の委託(受領) - 会社名及び運搬担当者名(署名又は受領印)
                        Str_Rtn = "Str_CommissionOfDisposal_1_Name1"
                        .Str_Name = "処分の委託(受領) - 会社名及び運搬担当者名(署名又は受領印)(上段)"
                        .Int_GroupNo = 17

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Syozaichi, Integer).ToString & "Or" &
                            CType(NSD_MTJigyousyo.FieldNumber.Str_Name, Integer)

                        .Int_SkipGroupNo = 21
                    Case 175 '// 処分の委託(受領) - 会社名及び運搬担当者名(署名又は受領印)
                        Str_Rtn = "Str_CommissionOfDisposal_1_Name2"
                        .Str_Name = "処分の委託(受領) - 会社名及び運搬担当者名(署名又は受領印)(下段)"
                        .Int_GroupNo = 18

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 3 '// 会社の使用者マスタのリンク先
                        ' Here the field number is assigned as an Integer without ToString, while
                        ' the matching lower-line fields at indexes 126 and 138 use ToString.
                        .Str_LinkFieldNo = CType(NSD_MTCompanyUser.FieldNumber.Str_Tantousya_Name, Integer)

                        .Int_SkipGroupNo = 21
                    Case 176 '// 処分の委託(受領) - 受領日
                        Str_Rtn = "Date_CommissionOfDisposal_1_Date"
                        .Str_Name = "処分の委託(受領) - 受領日"

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo

                        .Int_SkipGroupNo = 21

                    Case 177 '// 処分の委託(処分) - 会社名及び運搬担当者名(署名又は受領印)
                        Str_Rtn = "Str_CommissionOfDisposal_2_Name1"
                        .Str_Name = "処分の委託(処分) - 会社名及び運搬担当者名(署名又は受領印)(上段)"
                        .Int_GroupNo = 19

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Syozaichi, Integer).ToString & "Or" &
                            CType(NSD_MTJigyousyo.FieldNumber.Str_Name, Integer)

                        .Int_SkipGroupNo = 22
                    Case 178 '// 処分の委託(処分) - 会社名及び運搬担当者名(署名又は受領印)
                        Str_Rtn = "Str_CommissionOfDisposal_2_Name2"
                        .Str_Name = "処分の委託(処分) - 会社名及び運搬担当者名(署名又は受領印)(下段)"
                        .Int_GroupNo = 20

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 3 '// 会社の使用者マスタのリンク先
                        .Str_LinkFieldNo = CType(NSD_MTCompanyUser.FieldNumber.Str_Tantousya_Name, Integer)

                        .Int_SkipGroupNo = 22
                    Case 179 '// 処分の委託(処分) - 処分終了日
                        Str_Rtn = "Date_CommissionOfDisposal_2_Date"
                        .Str_Name = "処分の委託(処分) - 処分終了日"

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo

                        .Int_SkipGroupNo = 22

                    ' Block 23 holds the final disposal end date (180) and the confirmer (181).
                    ' Only the confirmer is linked, as the one-field group 21 on table 3.
                    Case 180 '// 最終処分終了日 - 年月日
                        Str_Rtn = "Date_ConveyanceTrustee_Office_FinalDisposal_Day"
                        .Str_Name = "最終処分終了日 - 年月日"

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo

                        .Int_SkipGroupNo = 23
                    Case 181 '// 最終処分終了日 - 確認者
                        Str_Rtn = "Str_ConveyanceTrustee_Office_FinalDisposal_Name"
                        .Str_Name = "最終処分終了日 - 確認者"
                        .Int_GroupNo = 21

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 3 '// 会社の使用者マスタのリンク先
                        .Str_LinkFieldNo = CType(NSD_MTCompanyUser.FieldNumber.Str_Tantousya_Name, Integer)

                        .Int_SkipGroupNo = 23
                    ' Indexes 182 to 184 are group 22 in block 24. This ID field takes Number
                    ' input with IME NoControl, whereas the other ID fields take ALL input with
                    ' IME On.
                    Case 182 '// 最終処分終了日 - 最終処分 所在地№
                        Str_Rtn = "Str_ConveyanceTrustee_Office_FinalDisposal_LinkNo"
                        .Str_Name = "最終処分終了日 - 最終処分　所在地№"
                        .Int_GroupNo = 22

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Int_No, Integer)
                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue

                        .Int_SkipGroupNo = 24
                    ' This first location line uses the two-part address link text like the other
                    ' address fields, but sets no INPUT_ADDRESS style.
                    Case 183 '// 最終処分終了日 - 最終処分 所在地1
                        Str_Rtn = "Str_ConveyanceTrustee_Office_FinalDisposal_Address1"
                        .Str_Name = "最終処分終了日 - 最終処分　所在地1"
                        .Int_GroupNo = 22

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Jyusyo1, Integer).ToString & "+" &
                            CType(NSD_MTJigyousyo.FieldNumber.Str_Jyusyo2, Integer).ToString

                        .Int_SkipGroupNo = 24
                    Case 184 '// 最終処分終了日 - 最終処分 名称 (最終処分 所在地№が 1 の場合は編集の対象外)
                        ' The inside name ends in Address2, but the link text and INPUT_NAME style
                        ' match the name fields, using the Str_Syozaichi-or-Str_Name form.
                        Str_Rtn = "Str_ConveyanceTrustee_Office_FinalDisposal_Address2"
                        .Str_Name = "最終処分終了日 - 最終処分　名称"
                        .Int_GroupNo = 22

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME


                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = CType(NSD_MTJigyousyo.FieldNumber.Str_Syozaichi, Integer).ToString & "Or" &
                                           CType(NSD_MTJigyousyo.FieldNumber.Str_Name, Integer)

                        .Int_SkipGroupNo = 24
                    Case 185 '// 追加記載事項 - 1行目
                        Str_Rtn = "Str_Bikou_1"
                        .Str_Name = "追加記載事項 - 1行目"
                        .Int_GroupNo = 23

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        ' Table 11 is used only by this block. The group has no ID field, so each
                        ' line carries just a table and a field number.
                        .Int_LinkTableNo = 11
                        .Str_LinkFieldNo = CType(NSD_PG_Table_MTDenpyouBikouInfo.FieldNumber.Str_Bikou1, Integer)

                        .Int_SkipGroupNo = 25
                    Case 186 '// 追加記載事項 - 2行目
                        Str_Rtn = "Str_Bikou_2"
                        .Str_Name = "追加記載事項 - 2行目"
                        .Int_GroupNo = 23

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 11
                        .Str_LinkFieldNo = CType(NSD_PG_Table_MTDenpyouBikouInfo.FieldNumber.Str_Bikou2, Integer)

                        .Int_SkipGroupNo = 25
                    Case 187 '// 追加記載事項 - 3行目
                        Str_Rtn = "Str_Bikou_3"
                        .Str_Name = "追加記載事項 - 3行目"
                        .Int_GroupNo = 23

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 11
                        .Str_LinkFieldNo = CType(NSD_PG_Table_MTDenpyouBikouInfo.FieldNumber.Str_Bikou3, Integer)

                        .Int_SkipGroupNo = 25
                    Case 188 '// 追加記載事項 - 4行目
                        Str_Rtn = "Str_Bikou_4"
                        .Str_Name = "追加記載事項 - 4行目"
                        .Int_GroupNo = 23

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 11
                        .Str_LinkFieldNo = CType(NSD_PG_Table_MTDenpyouBikouInfo.FieldNumber.Str_Bikou4, Integer)

                        .Int_SkipGroupNo = 25
                    Case 189 '// 追加記載事項 - 5行目
                        Str_Rtn = "Str_Bikou_5"
                        .Str_Name = "追加記載事項 - 5行目"
                        .Int_GroupNo = 23

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 11
                        .Str_LinkFieldNo = CType(NSD_PG_Table_MTDenpyouBikouInfo.FieldNumber.Str_Bikou5, Integer)

                        .Int_SkipGroupNo = 25
                    Case 190 '// 追加記載事項 - 6行目
                        Str_Rtn = "Str_Bikou_6"
                        .Str_Name = "追加記載事項 - 6行目"
                        .Int_GroupNo = 23

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 11
                        .Str_LinkFieldNo = CType(NSD_PG_Table_MTDenpyouBikouInfo.FieldNumber.Str_Bikou6, Integer)

                        .Int_SkipGroupNo = 25
                    Case 191 '// 追加記載事項 - 7行目
                        Str_Rtn = "Str_Bikou_7"
                        .Str_Name = "追加記載事項 - 7行目"
                        .Int_GroupNo = 23

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 11
                        .Str_LinkFieldNo = CType(NSD_PG_Table_MTDenpyouBikouInfo.FieldNumber.Str_Bikou7, Integer)

                        .Int_SkipGroupNo = 25
                    Case 192 '// 追加記載事項 - 8行目
                        Str_Rtn = "Str_Bikou_8"
                        .Str_Name = "追加記載事項 - 8行目"
                        .Int_GroupNo = 23

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 11
                        .Str_LinkFieldNo = CType(NSD_PG_Table_MTDenpyouBikouInfo.FieldNumber.Str_Bikou8, Integer)

                        .Int_SkipGroupNo = 25
                    Case 193 '// 追加記載事項 - 9行目
                        Str_Rtn = "Str_Bikou_9"
                        .Str_Name = "追加記載事項 - 9行目"
                        .Int_GroupNo = 23

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 11
                        .Str_LinkFieldNo = CType(NSD_PG_Table_MTDenpyouBikouInfo.FieldNumber.Str_Bikou9, Integer)

                        .Int_SkipGroupNo = 25
                    Case 194 '// 追加記載事項 - 10行目
                        Str_Rtn = "Str_Bikou_10"
                        .Str_Name = "追加記載事項 - 10行目"
                        .Int_GroupNo = 23

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 11
                        .Str_LinkFieldNo = CType(NSD_PG_Table_MTDenpyouBikouInfo.FieldNumber.Str_Bikou10, Integer)

                        .Int_SkipGroupNo = 25

                    ' Block 26 (indexes 195 to 203) opens with a slash checkbox for B1, then
                    ' name-and-date pairs for B1, B2, D and E, none linked to a table. For
                    ' example, the D pair is indexes 200 and 201.
                    Case 195 '//  照合確認 - B1票の斜線
                        Str_Rtn = "Bln_CollationCheck_Date_B1_Syasen"
                        .Str_Name = "照合確認 - B1票の斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 26
                    Case 196 '// 照合確認 - B1票
                        Str_Rtn = "Str_CollationCheck_Date_B1_Name"
                        .Str_Name = "照合確認 - B1票(名前)"

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_SkipGroupNo = 26
                    Case 197 '// 照合確認 - B1票
                        Str_Rtn = "Date_CollationCheck_Date_B1"
                        .Str_Name = "照合確認 - B1票(年月日)"

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo

                        .Int_SkipGroupNo = 26

                    ' Only B1 has a slash checkbox. B2, D and E start directly with their name
                    ' field, followed by the date at the next index.
                    Case 198 '// 照合確認 - B2票
                        Str_Rtn = "Str_CollationCheck_Date_B2_Name"
                        .Str_Name = "照合確認 - B2票(名前)"

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_SkipGroupNo = 26
                    Case 199 '// 照合確認 - B2票
                        Str_Rtn = "Date_CollationCheck_Date_B2"
                        .Str_Name = "照合確認 - B2票(年月日)"

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo

                        .Int_SkipGroupNo = 26

                    Case 200 '// 照合確認 - D票
                        Str_Rtn = "Str_CollationCheck_Date_D_Name"
                        .Str_Name = "照合確認 - D票(名前)"

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_SkipGroupNo = 26
                    Case 201 '// 照合確認 - D票
                        Str_Rtn = "Date_CollationCheck_Date_D"
                        .Str_Name = "照合確認 - D票(年月日)"

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo

                        .Int_SkipGroupNo = 26
                    Case 202 '// 照合確認 - E票
                        Str_Rtn = "Str_CollationCheck_Date_E_Name"
                        .Str_Name = "照合確認 - E票(名前)"

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_SkipGroupNo = 26
                    Case 203 '// 照合確認 - E票
                        Str_Rtn = "Date_CollationCheck_Date_E"
                        .Str_Name = "照合確認 - E票(年月日)"

                        .Txt_IMEMode = System.Windows.Forms.ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo

                        ' Index 203 is the highest index handled. Any larger index falls through
                        ' the Select with nothing set but the default control kind.
                        .Int_SkipGroupNo = 26
                End Select

                ' Runs after the Select for every index, matched or not, so the object's inside
                ' name always equals the returned value. For an unmatched index both are Nothing;
                ' index 185, for example, stores Str_Bikou_1.
                .Str_InsideName = Str_Rtn

                ' Called last, so it receives the object with every property from the case and the
                ' inside name already set. It is called even when no case matched.
                SetExplanation(ClsRef_Info)
            End With
        Catch ex As Exception
        End Try
        ' Returns the case's inside name. It returns Nothing for an unmatched index, or when an
        ' exception is raised before the case's first assignment; an exception raised after that
        ' assignment still returns the name.
        Return Str_Rtn
    End Function

End Class

' Turns a manifest field number into the stored field name and fills the caller's
' NSD_PG_TableFieldInfo with what is needed to build an input control for that field. The method
' first defaults the control kind to a text box. One Select Case branch per number, 0 through 118,
' then sets the caption, IME mode, allowed input string, entry group and skip group, and for
' fields that can be looked up, a link table number and link field string. Afterwards it copies
' the chosen name into Str_InsideName and passes the object to SetExplanation. The info object is
' state shared with the caller, so any field a branch does not assign keeps whatever the passed
' object already held.
Option Strict On
Option Explicit On

Imports DenpyouPrint.Mdl_Common
Imports DenpyouPrint.Mdl_Function
Imports DenpyouPrint.Mdl_CommonVBExtension
Imports DenpyouPrint.Mdl_Const

Partial Public Class NSDSystemTableWrite
    Implements IDisposable

#Region "制御用変数,宣言,列挙体等"

    ''' <summary>
    ''' Returns the internal field name for IntVal_FieldNo and fills ClsRef_Info as a side effect.
    ''' Valid numbers run contiguously from 0 to 118. Any other number, such as -1 or 119, matches
    ''' no branch and returns Nothing. The caller should pass a fresh info object for each call,
    ''' because branches assign only the properties their field needs. Values left from an earlier
    ''' field number, such as a link table or a multiline flag, would otherwise stay on the object.
    ''' </summary>
    Private Function GetFieldName_Manifest_IndustrialWaste_A_Transshipment_Info(ByVal IntVal_FieldNo As Integer, ByRef ClsRef_Info As NSD_PG_TableFieldInfo) As String

        ' Starts as Nothing and is only replaced inside a matching branch. Nothing is therefore
        ' the result for every out-of-range field number, and it is also what reaches
        ' Str_InsideName in that case.
        Dim StrRet As String = Nothing
        ' Any exception raised by a branch, the Str_InsideName assignment or SetExplanation is
        ' caught by the empty handler below. The method still returns StrRet as it stood at that
        ' moment. For example, if SetExplanation throws after a branch has run, the caller still
        ' gets that branch's field name, but the info object may be only partly set up.
        Try
            '各種設定値
            With ClsRef_Info
                '共用**************************************************************
                .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_TextBox              '文字列 or 数値 or 日付 or チェックボックス
                '******************************************************************
            End With

            ' Field numbers fall into consecutive blocks, one per form section. Int_SkipGroupNo
            ' rises from 1 to 19 across those blocks, and each block's members share a value.
            ' Int_GroupNo is assigned only to fields that take part in a lookup, and fields that
            ' look up from the same source row share a value. Cases 0 and 113 set no skip group.
            Select Case IntVal_FieldNo
                ' Unlike every other branch, this name comes from the shared constant
                ' StrPub_Field_Name_JisyaDenpyouNo rather than a literal. Renaming the column
                ' therefore means changing that constant, not this line. This is the only field
                ' that uses INPUT_STRING.Number2, and it gets neither a group number nor a skip
                ' group.
                Case 0 '自社伝票№
                    StrRet = StrPub_Field_Name_JisyaDenpyouNo
                    With ClsRef_Info
                        .Str_Name = "自社伝票№"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number2
                    End With
                ' Cases 1 through 5 form the first section and all share skip group 1. The date
                ' field uses INPUT_STRING.DateNo with ImeMode.NoControl, so the control leaves the
                ' IME state as it finds it. Cases 1 to 3 have no Int_GroupNo, so they are not tied
                ' to any lookup.
                Case 1 '交付 - 日付
                    StrRet = "Date_GrantDay"
                    With ClsRef_Info
                        .Str_Name = "交付 - 日付"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                        .Int_SkipGroupNo = 1
                    End With
                ' Cases 2 and 3 accept only INPUT_STRING.Number input with IME left uncontrolled.
                ' They carry no link table, so their values are typed in directly rather than
                ' filled from a lookup.
                Case 2 '交付 - 交付番号
                    StrRet = "Str_GrantNo"
                    With ClsRef_Info
                        .Str_Name = "交付 - 交付番号"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 1
                    End With
                Case 3 '整理番号
                    StrRet = "Str_ReferenceNo"
                    With ClsRef_Info
                        .Str_Name = "交付 - 整理番号"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number
                        .Int_SkipGroupNo = 1
                    End With
                ' Cases 4 and 5 share Int_GroupNo 1, pairing an ID field with a name field that
                ' both point at link table 3. Setting Style_SetIDValue marks this field as the one
                ' that holds the linked row's ID. The same ID-field pattern appears in every
                ' LinkNo case: 6, 12, 30, 36, 45, 52, 61, 68, 77, 84 and 110.
                Case 4 '交付担当者 - 交付担当者No
                    StrRet = "Str_GrantTantousya_LinkNo"
                    With ClsRef_Info
                        .Str_Name = "交付 - 担当者No"
                        .Int_GroupNo = 1
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 3
                        ' The enum member is converted to Int32 before ToString, so the stored
                        ' text is the member's numeric value, not its name. A member whose value
                        ' is 3 gives "3". Calling ToString directly on the enum would give the
                        ' member name instead. Reordering or renumbering the enum changes what is
                        ' stored here.
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_GrantTantousya_Index.ID).ToString

                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 1
                    End With
                ' This is the name half of the group 1 pair. It links to the str_Name member of
                ' the same index enum on table 3, and it has no Style_SetIDValue, so only case 4
                ' carries the ID. Cases 92, 97, 102 and 107 use this same table 3 name link for
                ' their staff-name fields.
                Case 5 '交付者
                    StrRet = "Str_Tantousya_Name"
                    With ClsRef_Info
                        .Str_Name = "交付 - 交付担当者"
                        .Int_GroupNo = 1
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 3
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_GrantTantousya_Index.str_Name).ToString
                        .Int_SkipGroupNo = 1
                    End With
                ' Cases 6 through 11 form a six-field entity block: ID, name, zip code, telephone
                ' and two address lines. All six share Int_GroupNo 2 and skip group 2 and link to
                ' table 2. Blocks 36–41, 52–57, 68–73 and 84–89 repeat this exact shape with their
                ' own group numbers.
                Case 6 '事業者(排出者) - 事業者No
                    StrRet = "Str_Entrepreneur_LinkNo"
                    With ClsRef_Info
                        .Str_Name = "事業者(排出者) - 事業者No"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        ' The ID field reads the ID member of TableIndexNo_JigyouJyou. Every table
                        ' 2 entity block uses this enum, so the same source table serves several
                        ' sections of the form.
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.ID).ToString

                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 2
                    End With
                Case 7 '事業者(排出者) - 名称
                    StrRet = "Str_Entrepreneur_Name"
                    With ClsRef_Info
                        .Str_Name = "事業者(排出者) - 名称"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        ' INPUT_NAME is the text input style given to name fields across the
                        ' document. Zip, telephone and address fields get INPUT_ZIPCODE, INPUT_TEL
                        ' and INPUT_ADDRESS.
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        ' "Or" joins two numeric member values into one link string. If Str_Name
                        ' were 2 and Str_TR_Name_Ept were 5, the result would be "2Or5". This
                        ' method only builds the string and does not interpret it. The same
                        ' two-member "Or" form appears in cases 29, 37, 53, 69, 85, 91, 96, 101
                        ' and 106.
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Name).ToString + "Or" + Convert.ToInt32(TableIndexNo_JigyouJyou.Str_TR_Name_Ept).ToString
                        .Int_SkipGroupNo = 2
                        ' Multiline is switched on for the name fields of the entity and office
                        ' blocks: cases 7, 13, 37, 46, 53, 62, 69, 78 and 85. The name fields in
                        ' cases 29, 91, 96, 101 and 106 use the same "Or" link but leave this flag
                        ' untouched.
                        .Bln_Multiline = True
                    End With
                ' Each zip-code field in the document uses the same three settings: IME NoControl,
                ' INPUT_STRING.ZipCode and INPUT_ZIPCODE. Copy all three when adding a new zip
                ' field.
                Case 8 '事業者(排出者) - 郵便番号
                    StrRet = "Str_Entrepreneur_ZipCode"
                    With ClsRef_Info
                        .Str_Name = "事業者(排出者) - 郵便番号"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        ' In a ZipCode field the input style and the input string are set
                        ' separately. One is an NSD_TEXT_INPUT_STYLE value and the other an
                        ' INPUT_STRING value, so changing one does not change the other.
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Zip).ToString
                        .Int_SkipGroupNo = 2
                    End With
                ' Telephone fields follow the zip pattern with IME NoControl, INPUT_STRING.TelNo
                ' and INPUT_TEL. They link to the Str_Tel member of the same table 2 row as the
                ' rest of the block.
                Case 9 '事業者(排出者) - 電話番号
                    StrRet = "Str_Entrepreneur_TelNo"
                    With ClsRef_Info
                        .Str_Name = "事業者(排出者) - 電話番号"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Tel).ToString
                        .Int_SkipGroupNo = 2
                    End With
                ' Addresses are split into upper and lower lines stored as separate columns.
                ' Address1 and Address2 link to their own enum members, so each line is filled
                ' independently when a row is looked up.
                Case 10 '事業者(排出者) - 住所(上段)
                    StrRet = "Str_Entrepreneur_Address1"
                    With ClsRef_Info
                        .Str_Name = "事業者(排出者) - 住所(上段)"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Address1).ToString
                        .Int_SkipGroupNo = 2
                    End With
                Case 11 '事業者(排出者) - 住所(下段)
                    StrRet = "Str_Entrepreneur_Address2"
                    With ClsRef_Info
                        .Str_Name = "事業者(排出者) - 住所(下段)"
                        .Int_GroupNo = 2
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Address2).ToString
                        .Int_SkipGroupNo = 2
                    End With
                ' Cases 12 through 17 repeat the entity block for the office section, with
                ' Int_GroupNo 3 and skip group 3. This block differs from 6–11: its name links
                ' only to Str_Name, and its address lines carry no INPUT_ADDRESS style. Blocks
                ' 45–50, 61–66 and 77–82 copy this office variant.
                Case 12 '事業場(排出事業場) - 事業場No
                    StrRet = "Str_Office_LinkNo"
                    With ClsRef_Info
                        .Str_Name = "事業場(排出事業場) - 事業場No"
                        .Int_GroupNo = 3
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.ID).ToString

                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 3
                    End With
                Case 13 '事業場(排出事業場) - 名称
                    StrRet = "Str_Office_Name"
                    With ClsRef_Info
                        .Str_Name = "事業場(排出事業場) - 名称"
                        .Int_GroupNo = 3
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        ' Office name fields link to the single Str_Name member rather than the
                        ' "Or" pair used by entity names. The linked name therefore comes from one
                        ' column only.
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Name).ToString
                        .Int_SkipGroupNo = 3
                        .Bln_Multiline = True
                    End With
                Case 14 '事業場(排出事業場) - 郵便番号
                    StrRet = "Str_Office_ZipCode"
                    With ClsRef_Info
                        .Str_Name = "事業場(排出事業場) - 郵便番号"
                        .Int_GroupNo = 3
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Zip).ToString
                        .Int_SkipGroupNo = 3
                    End With
                Case 15 '事業場(排出事業場) - 電話番号
                    StrRet = "Str_Office_TelNo"
                    With ClsRef_Info
                        .Str_Name = "事業場(排出事業場) - 電話番号"
                        .Int_GroupNo = 3
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Tel).ToString
                        .Int_SkipGroupNo = 3
                    End With
                ' Office address lines set the IME and the ALL input string but no Int_InputStyle.
                ' Whatever style the passed object already held stays in place, which is one
                ' reason the caller needs a fresh object.
                Case 16 '事業場(排出事業場) - 所在地(上段)
                    StrRet = "Str_Office_Address1"
                    With ClsRef_Info
                        .Str_Name = "事業場(排出事業場) - 所在地(上段)"
                        .Int_GroupNo = 3
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Address1).ToString
                        .Int_SkipGroupNo = 3
                    End With
                Case 17 '事業場(排出事業場) - 所在地(下段)
                    StrRet = "Str_Office_Address2"
                    With ClsRef_Info
                        .Str_Name = "事業場(排出事業場) - 所在地(下段)"
                        .Int_GroupNo = 3
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Address2).ToString
                        .Int_SkipGroupNo = 3
                    End With
                ' Cases 18 through 25 share skip group 4, yet each item has its own Int_GroupNo
                ' from 4 to 9, except the check box in case 23. The whole waste section therefore
                ' moves as one skip unit while each lookup stays independent.
                Case 18 '産業廃棄物 - 種類(上段)
                    StrRet = "Str_IndustrialWaste_Kind1"
                    With ClsRef_Info
                        .Str_Name = "産業廃棄物 - 種類(上段)"
                        .Int_GroupNo = 4
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 9
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_HaikiKind.Str_Name1).ToString
                        .Int_SkipGroupNo = 4
                    End With
                Case 19 '産業廃棄物 - 種類(下段)
                    StrRet = "Str_IndustrialWaste_Kind2"
                    With ClsRef_Info
                        .Str_Name = "産業廃棄物 - 種類(下段)"
                        .Int_GroupNo = 4
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 9
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_HaikiKind.Str_Name2).ToString
                        .Int_SkipGroupNo = 4
                    End With
                ' This is the only branch in the document that sets Int_LinkSelectStyle, using
                ' STYLE_ADD_Unit against link table 10. Its Int_GroupNo 5 differs from its skip
                ' group 4, because group and skip group are numbered independently.
                Case 20 '産業廃棄物 - 数量(及び単位)
                    StrRet = "Str_IndustrialWaste_Suu"
                    With ClsRef_Info
                        .Str_Name = "産業廃棄物 - 数量(及び単位)"
                        .Int_GroupNo = 5
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 10
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_Unit.Str_TR_Name).ToString
                        .Int_LinkSelectStyle = NSD_FIELDINFO_LINK_SELECT_STYLE.STYLE_ADD_Unit
                        .Int_SkipGroupNo = 4
                    End With
                Case 21 '産業廃棄物 - 荷姿
                    StrRet = "Str_IndustrialWaste_Nisugata"
                    With ClsRef_Info
                        .Str_Name = "産業廃棄物 - 荷姿"
                        .Int_GroupNo = 6
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 5
                        ' "+" joins two member values into one link string. If Str_Nisugata were 3
                        ' and Str_Nisugata2 were 4, the result would be "3+4". The separator is
                        ' stored as literal text and is not interpreted here. The "+" form appears
                        ' again in cases 22, 24, 25, 34 and 112.
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_HaikiKind_EX.Str_Nisugata).ToString + "+" + Convert.ToInt32(TableIndexNo_HaikiKind_EX.Str_Nisugata2).ToString
                        .Int_SkipGroupNo = 4
                    End With
                Case 22 '産業廃棄物 - 産業廃棄物の名称
                    StrRet = "Str_IndustrialWaste_Name"
                    With ClsRef_Info
                        .Str_Name = "産業廃棄物 - 産業廃棄物の名称"
                        .Int_GroupNo = 7
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 6
                        ' The waste name reads two name members of TableIndexNo_HaikiName on link
                        ' table 6 through the "+" form. It also gets INPUT_NAME, which the other
                        ' waste items lack.
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_HaikiName.Str_Name1).ToString + "+" + Convert.ToInt32(TableIndexNo_HaikiName.Str_Name2).ToString
                        .Int_SkipGroupNo = 4
                    End With
                ' A check-box branch only overrides the control kind and sets a skip group. IME
                ' mode, input string, Int_GroupNo and link settings are left as the caller's
                ' object had them. Each "Syasen" and each other Bln_ name in the document follows
                ' this same minimal form.
                Case 23 '産業廃棄物 - 有害物質等 - 斜線
                    StrRet = "Bln_IndustrialWaste_YuugaiBussitu_Syasen"
                    With ClsRef_Info
                        .Str_Name = "産業廃棄物 - 有害物質等の斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 4
                    End With
                Case 24 '産業廃棄物 - 有害物質等
                    StrRet = "Str_IndustrialWaste_YuugaiBussitu"
                    With ClsRef_Info
                        .Str_Name = "産業廃棄物 - 有害物質等"
                        .Int_GroupNo = 8
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 7
                        ' This item uses group 8 and link table 7 and combines two name members
                        ' with "+". The check box in case 23 has no group number, so group
                        ' numbering skips from 7 to 8 across it without a gap being consumed.
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_YuugaiBussitu.Str_Name1).ToString + "+" + Convert.ToInt32(TableIndexNo_YuugaiBussitu.Str_Name2).ToString
                        .Int_SkipGroupNo = 4
                    End With
                Case 25 '産業廃棄物 - 処分方法
                    StrRet = "Str_IndustrialWaste_SyobunHouhou"
                    With ClsRef_Info
                        .Str_Name = "産業廃棄物 - 処分方法"
                        .Int_GroupNo = 9
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 8
                        ' The disposal method is the last lookup in the waste section, with group
                        ' 9 on link table 8. The TableIndexNo_HaikiSyobunHouhou members are named
                        ' with an underscore before the digit (Str_Name_1), unlike the Name1
                        ' members of the other waste enums.
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_HaikiSyobunHouhou.Str_Name_1).ToString + "+" + Convert.ToInt32(TableIndexNo_HaikiSyobunHouhou.Str_Name_2).ToString
                        .Int_SkipGroupNo = 4
                    End With
                ' Cases 26 through 29 make up skip group 5: three check boxes followed by one
                ' lookup text field. The check boxes carry no group number, so only case 29 takes
                ' part in a lookup, as group 10.
                Case 26 '中間処理産業廃棄物 - 帳簿記載のとおり
                    StrRet = "Bln_IntermediateTreatmentIndustrialWaste_1"
                    With ClsRef_Info
                        .Str_Name = "中間処理産業廃棄物 - 帳簿記載のとおり"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 5
                    End With
                Case 27 '中間処理産業廃棄物 - 当欄記載のとおり
                    StrRet = "Bln_IntermediateTreatmentIndustrialWaste_2"
                    With ClsRef_Info
                        .Str_Name = "中間処理産業廃棄物 - 当欄記載のとおり"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 5
                    End With
                Case 28 '中間処理産業廃棄物 - 斜線
                    StrRet = "Bln_IntermediateTreatmentIndustrialWaste_Syasen"
                    With ClsRef_Info
                        .Str_Name = "中間処理産業廃棄物 - 斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 5
                    End With
                ' This field links by the same "Or" name pair as the entity names, but it has no
                ' ID companion field and no multiline flag. A lookup here fills only this one
                ' column.
                Case 29 '中間処理産業廃棄物 - 管理票交付者(処分委託者)の氏名又は名称及び管理票の交付番号(登録番号)
                    StrRet = "Str_IntermediateTreatmentIndustrialWaste_Name"
                    With ClsRef_Info
                        .Str_Name = "中間処理産業廃棄物 - 管理票交付者(処分委託者)の氏名又は名称及び管理票の交付番号(登録番号)"
                        .Int_GroupNo = 10
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Name).ToString + "Or" + Convert.ToInt32(TableIndexNo_JigyouJyou.Str_TR_Name_Ept).ToString
                        .Int_SkipGroupNo = 5
                    End With
                ' Cases 30 through 34 form skip group 6. Text fields 30, 31 and 34 share group 11,
                ' while the check boxes 32 and 33 sit between them without a group. Cases 110 to
                ' 112 repeat this layout without the check boxes.
                Case 30 '最終処分の場所 - 場所No
                    StrRet = "Str_PlaceFinalDisposal_LinkNo"
                    With ClsRef_Info
                        .Str_Name = "最終処分の場所 - 場所No"
                        .Int_GroupNo = 11
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.ID).ToString

                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 6
                    End With
                Case 31 '最終処分の場所 - 名称／電話番号
                    StrRet = "Str_PlaceFinalDisposal_Name"
                    With ClsRef_Info
                        .Str_Name = "最終処分の場所 - 名称／電話番号"
                        .Int_GroupNo = 11
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        ' The separator here is "+'  '+", so a quoted two-space literal sits
                        ' between the two member values. With hypothetical values 2 and 6 the
                        ' string would be "2+'  '+6". Case 111 builds the identical string.
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Name).ToString + "+'  '+" + Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Tel).ToString
                        .Int_SkipGroupNo = 6
                    End With
                Case 32 '最終処分の場所 - 委託契約書記載のとおり
                    StrRet = "Bln_PlaceFinalDisposal_1"
                    With ClsRef_Info
                        .Str_Name = "最終処分の場所 - 委託契約書記載のとおり"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 6
                    End With
                Case 33 '最終処分の場所 - 当欄記載のとおり
                    StrRet = "Bln_PlaceFinalDisposal_2"
                    With ClsRef_Info
                        .Str_Name = "最終処分の場所 - 当欄記載のとおり"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 6
                    End With
                Case 34 '最終処分の場所 - 所在地
                    StrRet = "Str_PlaceFinalDisposal_Address"
                    With ClsRef_Info
                        .Str_Name = "最終処分の場所 - 所在地"
                        .Int_GroupNo = 11
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        ' Both address members feed one column through "+", unlike the entity
                        ' blocks, which keep upper and lower lines in separate fields. Case 112
                        ' does the same.
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Address1).ToString + "+" + Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Address2).ToString
                        .Int_SkipGroupNo = 6
                    End With
                ' Cases 35 through 41 cover conveyance section 1. A check box comes first, then
                ' the six-field entity block with group 12 and skip group 7. Sections 51–57 and
                ' 67–73 repeat this shape with groups 14 and 16 and skip groups 9 and 11.
                Case 35  '運搬受託者(区間1) - 斜線
                    StrRet = "Bln_ConveyanceTrustee_1_Syasen"
                    With ClsRef_Info
                        .Str_Name = "運搬受託者(区間1) - 斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 7
                    End With
                Case 36 '運搬受託者(区間1) - 運搬受託者No
                    StrRet = "Str_ConveyanceTrustee_1_LinkNo"
                    With ClsRef_Info
                        .Str_Name = "運搬受託者(区間1) - 運搬受託者No"
                        .Int_GroupNo = 12
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.ID).ToString

                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 7
                    End With
                Case 37 '運搬受託者(区間1) - 名称
                    StrRet = "Str_ConveyanceTrustee_1_Name"
                    With ClsRef_Info
                        .Str_Name = "運搬受託者(区間1) - 名称"
                        .Int_GroupNo = 12
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Name).ToString + "Or" + Convert.ToInt32(TableIndexNo_JigyouJyou.Str_TR_Name_Ept).ToString
                        .Int_SkipGroupNo = 7
                        .Bln_Multiline = True
                    End With
                Case 38 '運搬受託者(区間1) - 郵便番号
                    StrRet = "Str_ConveyanceTrustee_1_ZipCode"
                    With ClsRef_Info
                        .Str_Name = "運搬受託者(区間1) - 郵便番号"
                        .Int_GroupNo = 12
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Zip).ToString
                        .Int_SkipGroupNo = 7
                    End With
                Case 39 '運搬受託者(区間1) - 電話番号
                    StrRet = "Str_ConveyanceTrustee_1_Tel"
                    With ClsRef_Info
                        .Str_Name = "運搬受託者(区間1) - 電話番号"
                        .Int_GroupNo = 12
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Tel).ToString
                        .Int_SkipGroupNo = 7
                    End With
                Case 40 '運搬受託者(区間1) - 住所(上段)
                    StrRet = "Str_ConveyanceTrustee_1_Address1"
                    With ClsRef_Info
                        .Str_Name = "運搬受託者(区間1) - 住所(上段)"
                        .Int_GroupNo = 12
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Address1).ToString
                        .Int_SkipGroupNo = 7
                    End With
                Case 41 '運搬受託者(区間1) - 住所(下段)
                    StrRet = "Str_ConveyanceTrustee_1_Address2"
                    With ClsRef_Info
                        .Str_Name = "運搬受託者(区間1) - 住所(下段)"
                        .Int_GroupNo = 12
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Address2).ToString
                        .Int_SkipGroupNo = 7
                    End With
                ' Cases 42 through 50 follow each conveyance trustee block: three check boxes,
                ' then the office-variant block with group 13 and skip group 8. Cases 58–66 and
                ' 74–82 repeat this with groups 15 and 17 and skip groups 10 and 12.
                Case 42 '運搬先の事業場1 - 斜線
                    StrRet = "Bln_ConveyanceTrustee_1_Office_Syasen"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場1 - 斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 8
                    End With
                Case 43 '運搬先の事業場1 - 処分施設
                    StrRet = "Bln_ConveyanceTrustee_1_Office_DisposalInstitution"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場1 - 処分施設"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 8
                    End With
                Case 44 '運搬先の事業場1 - 積替保管
                    StrRet = "Bln_ConveyanceTrustee_1_Office_TransshipmentStorage"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場1 - 積替保管"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 8
                    End With
                Case 45 '運搬先の事業場1 - 事業場No
                    StrRet = "Str_ConveyanceTrustee_1_Office_LinkNo"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場1 - 事業場No"
                        .Int_GroupNo = 13
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.ID).ToString

                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 8
                    End With
                Case 46 '運搬先の事業場1 - 名称
                    StrRet = "Str_ConveyanceTrustee_1_Office_Name"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場1 - 名称"
                        .Int_GroupNo = 13
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Name).ToString
                        .Int_SkipGroupNo = 8
                        .Bln_Multiline = True
                    End With
                Case 47 '運搬先の事業場1 - 郵便番号
                    StrRet = "Str_ConveyanceTrustee_1_Office_ZipCode"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場1 - 郵便番号"
                        .Int_GroupNo = 13
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Zip).ToString
                        .Int_SkipGroupNo = 8
                    End With
                Case 48 '運搬先の事業場1 - 電話番号
                    StrRet = "Str_ConveyanceTrustee_1_Office_Tel"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場1 - 電話番号"
                        .Int_GroupNo = 13
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Tel).ToString
                        .Int_SkipGroupNo = 8
                    End With
                Case 49 '運搬先の事業場1 - 所在地(上段)
                    StrRet = "Str_ConveyanceTrustee_1_Office_Address1"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場1 - 所在地(上段)"
                        .Int_GroupNo = 13
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Address1).ToString
                        .Int_SkipGroupNo = 8
                    End With
                Case 50 '運搬先の事業場1 - 所在地(下段)
                    StrRet = "Str_ConveyanceTrustee_1_Office_Address2"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場1 - 所在地(下段)"
                        .Int_GroupNo = 13
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Address2).ToString
                        .Int_SkipGroupNo = 8
                    End With
                ' This is the second conveyance trustee section. Its internal names use the _2_
                ' infix in place of _1_, and every other setting matches cases 35 to 41 apart from
                ' the group and skip numbers.
                Case 51 '運搬受託者(区間2) - 斜線
                    StrRet = "Bln_ConveyanceTrustee_2_Syasen"
                    With ClsRef_Info
                        .Str_Name = "運搬受託者(区間2) - 斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 9
                    End With
                Case 52 '運搬受託者(区間2) - 運搬受託者No
                    StrRet = "Str_ConveyanceTrustee_2_LinkNo"
                    With ClsRef_Info
                        .Str_Name = "運搬受託者(区間2) - 運搬受託者No"
                        .Int_GroupNo = 14
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.ID).ToString

                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 9
                    End With
                Case 53 '運搬受託者(区間2) - 名称
                    StrRet = "Str_ConveyanceTrustee_2_Name"
                    With ClsRef_Info
                        .Str_Name = "運搬受託者(区間2) - 名称"
                        .Int_GroupNo = 14
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Name).ToString + "Or" + Convert.ToInt32(TableIndexNo_JigyouJyou.Str_TR_Name_Ept).ToString
                        .Int_SkipGroupNo = 9
                        .Bln_Multiline = True
                    End With
                Case 54 '運搬受託者(区間2) - 郵便番号
                    StrRet = "Str_ConveyanceTrustee_2_ZipCode"
                    With ClsRef_Info
                        .Str_Name = "運搬受託者(区間2) - 郵便番号"
                        .Int_GroupNo = 14
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Zip).ToString
                        .Int_SkipGroupNo = 9
                    End With
                Case 55 '運搬受託者(区間2) - 電話番号
                    StrRet = "Str_ConveyanceTrustee_2_Tel"
                    With ClsRef_Info
                        .Str_Name = "運搬受託者(区間2) - 電話番号"
                        .Int_GroupNo = 14
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Tel).ToString
                        .Int_SkipGroupNo = 9
                    End With
                Case 56 '運搬受託者(区間2) - 住所(上段)
                    StrRet = "Str_ConveyanceTrustee_2_Address1"
                    With ClsRef_Info
                        .Str_Name = "運搬受託者(区間2) - 住所(上段)"
                        .Int_GroupNo = 14
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Address1).ToString
                        .Int_SkipGroupNo = 9
                    End With
                Case 57 '運搬受託者(区間2) - 住所(下段)
                    StrRet = "Str_ConveyanceTrustee_2_Address2"
                    With ClsRef_Info
                        .Str_Name = "運搬受託者(区間2) - 住所(下段)"
                        .Int_GroupNo = 14
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Address2).ToString
                        .Int_SkipGroupNo = 9
                    End With
                ' The captions in this block carry no section number, but the internal names use
                ' the _2_ infix. The stored name, not the caption, identifies the field to
                ' anything that reads the column.
                Case 58 '運搬先の事業場 - 斜線
                    StrRet = "Bln_ConveyanceTrustee_2_Office_Syasen"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場 - 斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 10
                    End With
                Case 59 '運搬先の事業場 - 処分施設
                    StrRet = "Bln_ConveyanceTrustee_2_Office_DisposalInstitution"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場 - 処分施設"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 10
                    End With
                Case 60 '運搬先の事業場 - 積替保管
                    StrRet = "Bln_ConveyanceTrustee_2_Office_TransshipmentStorage"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場 - 積替保管"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 10
                    End With
                Case 61 '運搬先の事業場 - 事業場No
                    StrRet = "Str_ConveyanceTrustee_2_Office_LinkNo"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場 - 事業場No"
                        .Int_GroupNo = 15
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.ID).ToString

                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 10
                    End With
                Case 62 '運搬先の事業場 - 名称
                    StrRet = "Str_ConveyanceTrustee_2_Office_Name"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場 - 名称"
                        .Int_GroupNo = 15
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Name).ToString
                        .Int_SkipGroupNo = 10
                        .Bln_Multiline = True
                    End With
                Case 63 '運搬先の事業場 - 郵便番号
                    StrRet = "Str_ConveyanceTrustee_2_Office_ZipCode"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場 - 郵便番号"
                        .Int_GroupNo = 15
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Zip).ToString
                        .Int_SkipGroupNo = 10
                    End With
                Case 64 '運搬先の事業場 - 電話番号
                    StrRet = "Str_ConveyanceTrustee_2_Office_Tel"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場 - 電話番号"
                        .Int_GroupNo = 15
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Tel).ToString
                        .Int_SkipGroupNo = 10
                    End With
                Case 65 '運搬先の事業場 - 所在地(上段)
                    StrRet = "Str_ConveyanceTrustee_2_Office_Address1"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場 - 所在地(上段)"
                        .Int_GroupNo = 15
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Address1).ToString
                        .Int_SkipGroupNo = 10
                    End With
                Case 66 '運搬先の事業場 - 所在地(下段)
                    StrRet = "Str_ConveyanceTrustee_2_Office_Address2"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場 - 所在地(下段)"
                        .Int_GroupNo = 15
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Address2).ToString
                        .Int_SkipGroupNo = 10
                    End With
                ' The third conveyance trustee section uses group 16 and skip group 11. It starts,
                ' as the others do, with a check box that has no group.
                Case 67 '運搬受託者(区間3) - 斜線
                    StrRet = "Bln_ConveyanceTrustee_3_Syasen"
                    With ClsRef_Info
                        .Str_Name = "運搬受託者(区間3) - 斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 11
                    End With
                Case 68  '運搬に関する事項(備考) - 運搬受託者(区間3) - 運搬受託者№
                    StrRet = "Str_ConveyanceTrustee_3_LinkNo"
                    With ClsRef_Info
                        .Str_Name = "運搬受託者(区間3) - 運搬受託者№"
                        .Int_GroupNo = 16
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.Number

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.ID).ToString

                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 11
                    End With
                Case 69 '運搬受託者(区間3) - 名称
                    StrRet = "Str_ConveyanceTrustee_3_Name"
                    With ClsRef_Info
                        .Str_Name = "運搬受託者(区間3) - 名称"
                        .Int_GroupNo = 16
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Name).ToString + "Or" + Convert.ToInt32(TableIndexNo_JigyouJyou.Str_TR_Name_Ept).ToString
                        .Int_SkipGroupNo = 11
                        .Bln_Multiline = True
                    End With
                Case 70 '運搬受託者(区間3) - 郵便番号
                    StrRet = "Str_ConveyanceTrustee_3_ZipCode"
                    With ClsRef_Info
                        .Str_Name = "運搬受託者(区間3) - 郵便番号"
                        .Int_GroupNo = 16
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Zip).ToString
                        .Int_SkipGroupNo = 11
                    End With
                Case 71 '運搬受託者(区間3) - 電話番号
                    StrRet = "Str_ConveyanceTrustee_3_Tel"
                    With ClsRef_Info
                        .Str_Name = "運搬受託者(区間3) - 電話番号"
                        .Int_GroupNo = 16
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Tel).ToString
                        .Int_SkipGroupNo = 11
                    End With
                Case 72 '運搬受託者(区間3) - 住所(上段)
                    StrRet = "Str_ConveyanceTrustee_3_Address1"
                    With ClsRef_Info
                        .Str_Name = "運搬受託者(区間3) - 住所(上段)"
                        .Int_GroupNo = 16
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Address1).ToString
                        .Int_SkipGroupNo = 11
                    End With
                Case 73 '運搬受託者(区間3) - 住所(下段)
                    StrRet = "Str_ConveyanceTrustee_3_Address2"
                    With ClsRef_Info
                        .Str_Name = "運搬受託者(区間3) - 住所(下段)"
                        .Int_GroupNo = 16
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Address2).ToString
                        .Int_SkipGroupNo = 11
                    End With
                ' The destination office for section 3 follows the same
                ' three-check-box-plus-office-block layout, with group 17 and skip group 12.
                Case 74 '運搬先の事業場3 - 斜線
                    StrRet = "Bln_ConveyanceTrustee_3_Office_Syasen"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場3 - 斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 12
                    End With
                Case 75 '運搬先の事業場3 - 処分施設
                    StrRet = "Bln_ConveyanceTrustee_3_Office_DisposalInstitution"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場3 - 処分施設"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 12
                    End With
                Case 76 '運搬先の事業場3 - 積替保管
                    StrRet = "Bln_ConveyanceTrustee_3_Office_TransshipmentStorage"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場3 - 積替保管"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 12
                    End With
                Case 77 '運搬先の事業場3 - 事業場No
                    StrRet = "Str_ConveyanceTrustee_3_Office_LinkNo"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場3 - 事業場No"
                        .Int_GroupNo = 17
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.ID).ToString

                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 12
                    End With
                Case 78 '運搬先の事業場3 - 名称
                    StrRet = "Str_ConveyanceTrustee_3_Office_Name"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場3 - 名称"
                        .Int_GroupNo = 17
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Name).ToString
                        .Int_SkipGroupNo = 12
                        .Bln_Multiline = True
                    End With
                Case 79 '運搬先の事業場3 - 郵便番号
                    StrRet = "Str_ConveyanceTrustee_3_Office_ZipCode"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場3 - 郵便番号"
                        .Int_GroupNo = 17
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Zip).ToString
                        .Int_SkipGroupNo = 12
                    End With
                Case 80 '運搬先の事業場3 - 電話番号
                    StrRet = "Str_ConveyanceTrustee_3_Office_Tel"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場3 - 電話番号"
                        .Int_GroupNo = 17
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Tel).ToString
                        .Int_SkipGroupNo = 12
                    End With
                Case 81 '運搬先の事業場3 - 所在地(上段)
                    StrRet = "Str_ConveyanceTrustee_3_Office_Address1"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場3 - 所在地(上段)"
                        .Int_GroupNo = 17
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Address1).ToString
                        .Int_SkipGroupNo = 12
                    End With
                Case 82 '運搬先の事業場3 - 所在地(下段)
                    StrRet = "Str_ConveyanceTrustee_3_Office_Address2"
                    With ClsRef_Info
                        .Str_Name = "運搬先の事業場3 - 所在地(下段)"
                        .Int_GroupNo = 17
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Address2).ToString
                        .Int_SkipGroupNo = 12
                    End With
                ' Cases 83 through 89 cover the disposal trustee: one check box, then an entity
                ' block with group 18 and skip group 13. The name uses the "Or" pair and is
                ' multiline, as the conveyance trustee names are.
                Case 83  '処分受託者 - 斜線
                    StrRet = "Bln_DisposalTrustee_Syasen"
                    With ClsRef_Info
                        .Str_Name = "処分受託者 - 斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 13
                    End With
                Case 84  '処分受託者 - 処分受託者No
                    StrRet = "Str_DisposalTrustee_LinkNo"
                    With ClsRef_Info
                        .Str_Name = "処分受託者 - 処分受託者No"
                        .Int_GroupNo = 18
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.ID).ToString

                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 13
                    End With
                Case 85 '処分受託者 - 名称
                    StrRet = "Str_DisposalTrustee_Name"
                    With ClsRef_Info
                        .Str_Name = "処分受託者 - 名称"
                        .Int_GroupNo = 18
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Name).ToString + "Or" + Convert.ToInt32(TableIndexNo_JigyouJyou.Str_TR_Name_Ept).ToString
                        .Int_SkipGroupNo = 13
                        .Bln_Multiline = True
                    End With
                Case 86 '処分受託者 - 郵便番号
                    StrRet = "Str_DisposalTrustee_ZipCode"
                    With ClsRef_Info
                        .Str_Name = "処分受託者 - 郵便番号"
                        .Int_GroupNo = 18
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ZipCode
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ZIPCODE

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Zip).ToString
                        .Int_SkipGroupNo = 13
                    End With
                Case 87 '処分受託者 - 電話番号
                    StrRet = "Str_DisposalTrustee_Tel"
                    With ClsRef_Info
                        .Str_Name = "処分受託者 - 電話番号"
                        .Int_GroupNo = 18
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.TelNo
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_TEL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Tel).ToString
                        .Int_SkipGroupNo = 13
                    End With
                Case 88 '処分受託者 - 住所(上段)
                    StrRet = "Str_DisposalTrustee_Address1"
                    With ClsRef_Info
                        .Str_Name = "処分受託者 - 住所(上段)"
                        .Int_GroupNo = 18
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Address1).ToString
                        .Int_SkipGroupNo = 13
                    End With
                Case 89 '処分受託者 - 住所(下段)
                    StrRet = "Str_DisposalTrustee_Address2"
                    With ClsRef_Info
                        .Str_Name = "処分受託者 - 住所(下段)"
                        .Int_GroupNo = 18
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Address2).ToString
                        .Int_SkipGroupNo = 13
                    End With
                ' Cases 90 through 94 record the first conveyance receipt under skip group 14.
                ' Case 91 takes a company name through the "Or" pair on table 2 with group 19.
                ' Case 92 takes a staff name from table 3 with group 20. The date and quantity
                ' fields have neither a group nor a link.
                Case 90 '運搬の受託(区間1) - 斜線
                    StrRet = "Bln_TrustOfConveyance_1_Syasen"
                    With ClsRef_Info
                        .Str_Name = "運搬の受託(区間1) - 斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 14
                    End With
                Case 91  '運搬の受託(区間1) - 受託者の氏名又は名称(ni2)
                    StrRet = "Str_TrustOfConveyance_1_Name1"
                    With ClsRef_Info
                        .Str_Name = "運搬の受託(区間1) - 受託者の氏名又は名称"
                        .Int_GroupNo = 19
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Name).ToString + "Or" + Convert.ToInt32(TableIndexNo_JigyouJyou.Str_TR_Name_Ept).ToString
                        .Int_SkipGroupNo = 14
                    End With
                Case 92  '運搬の受託(区間1) - 運搬担当者の氏名(ni1)
                    StrRet = "Str_TrustOfConveyance_1_Name2"
                    With ClsRef_Info
                        .Str_Name = "運搬の受託(区間1) - 運搬担当者の氏名"
                        .Int_GroupNo = 20
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        ' This uses the same table 3 name member as case 5. Because it has its own
                        ' group 20 and no ID companion field, a lookup here fills only this one
                        ' field.
                        .Int_LinkTableNo = 3
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_GrantTantousya_Index.str_Name).ToString
                        .Int_SkipGroupNo = 14
                    End With
                ' The end-of-conveyance date uses the DateNo input with IME left uncontrolled,
                ' like every date field in the document. It has no group, so it is always typed by
                ' hand.
                Case 93 '運搬の受託(区間1) - 運搬終了年月日
                    StrRet = "Date_TrustOfConveyance_1_Date"
                    With ClsRef_Info
                        .Str_Name = "運搬の受託(区間1) - 運搬終了年月日"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                        .Int_SkipGroupNo = 14
                    End With
                ' The collected quantity is free text with the IME on and the ALL input string. It
                ' has no link table, so no lookup ever fills it.
                Case 94 '運搬の受託(区間1) - 有価物拾集量
                    StrRet = "Str_TrustOfConveyance_1_Suu"
                    With ClsRef_Info
                        .Str_Name = "運搬の受託(区間1) - 有価物拾集量"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_SkipGroupNo = 14
                    End With
                ' The second conveyance receipt repeats cases 90 to 94 with groups 21 and 22 and
                ' skip group 15.
                Case 95 '運搬の受託(区間2) - 斜線
                    StrRet = "Bln_TrustOfConveyance_2_Syasen"
                    With ClsRef_Info
                        .Str_Name = "運搬の受託(区間2) - 斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 15
                    End With
                Case 96  '運搬の受託(区間2) - 受託者の氏名又は名称(ni2)
                    StrRet = "Str_TrustOfConveyance_2_Name1"
                    With ClsRef_Info
                        .Str_Name = "運搬の受託(区間2) - 受託者の氏名又は名称"
                        .Int_GroupNo = 21
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Name).ToString + "Or" + Convert.ToInt32(TableIndexNo_JigyouJyou.Str_TR_Name_Ept).ToString
                        .Int_SkipGroupNo = 15
                    End With
                Case 97  '運搬の受託(区間2) - 運搬担当者の氏名(ni1)
                    StrRet = "Str_TrustOfConveyance_2_Name2"
                    With ClsRef_Info
                        .Str_Name = "運搬の受託(区間2) - 運搬担当者の氏名"
                        .Int_GroupNo = 22
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 3
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_GrantTantousya_Index.str_Name).ToString
                        .Int_SkipGroupNo = 15
                    End With
                Case 98 '運搬の受託(区間2) - 運搬終了年月日
                    StrRet = "Date_TrustOfConveyance_2_Date"
                    With ClsRef_Info
                        .Str_Name = "運搬の受託(区間2) - 運搬終了年月日"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                        .Int_SkipGroupNo = 15
                    End With
                Case 99 '運搬の受託(区間2) - 有価物拾集量
                    StrRet = "Str_TrustOfConveyance_2_Suu"
                    With ClsRef_Info
                        .Str_Name = "運搬の受託(区間2) - 有価物拾集量"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_SkipGroupNo = 15
                    End With
                ' The third conveyance receipt repeats the pattern with groups 23 and 24 and skip
                ' group 16.
                Case 100 '運搬の受託(区間3) - 斜線
                    StrRet = "Bln_TrustOfConveyance_3_Syasen"
                    With ClsRef_Info
                        .Str_Name = "運搬の受託(区間3) - 斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 16
                    End With
                Case 101  '運搬の受託(区間3) - 受託者の氏名又は名称(ni2)
                    StrRet = "Str_TrustOfConveyance_3_Name1"
                    With ClsRef_Info
                        .Str_Name = "運搬の受託(区間3) - 受託者の氏名又は名称"
                        .Int_GroupNo = 23
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Name).ToString + "Or" + Convert.ToInt32(TableIndexNo_JigyouJyou.Str_TR_Name_Ept).ToString
                        .Int_SkipGroupNo = 16
                    End With
                Case 102  '運搬の受託(区間3) - 運搬担当者の氏名(ni1)
                    StrRet = "Str_TrustOfConveyance_3_Name2"
                    With ClsRef_Info
                        .Str_Name = "運搬の受託(区間3) - 運搬担当者の氏名"
                        .Int_GroupNo = 24
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 3
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_GrantTantousya_Index.str_Name).ToString
                        .Int_SkipGroupNo = 16
                    End With
                Case 103 '運搬の受託(区間3) - 運搬終了年月日
                    StrRet = "Date_TrustOfConveyance_3_Date"
                    With ClsRef_Info
                        .Str_Name = "運搬の受託(区間3) - 運搬終了年月日"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                        .Int_SkipGroupNo = 16
                    End With
                Case 104 '運搬の受託(区間3) - 有価物拾集量
                    StrRet = "Str_TrustOfConveyance_3_Suu"
                    With ClsRef_Info
                        .Str_Name = "運搬の受託(区間3) - 有価物拾集量"
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_SkipGroupNo = 16
                    End With
                ' Cases 105 through 109 cover the disposal commission under skip group 17. There
                ' are two name lookups (groups 26 and 25), then two date fields without groups:
                ' one for the end of disposal and one for the end of final disposal.
                Case 105 '処分の委託 - 斜線
                    StrRet = "Bln_CommissionOfDisposal_Syasen"
                    With ClsRef_Info
                        .Str_Name = "処分の委託 - 斜線"
                        .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox

                        .Int_SkipGroupNo = 17
                    End With
                Case 106  '処分の委託 - 受託者の氏名又は名称(ni2)
                    StrRet = "Str_CommissionOfDisposal_Name1"
                    With ClsRef_Info
                        .Str_Name = "処分の委託 - 受託者の氏名又は名称"
                        .Int_GroupNo = 26
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Name).ToString + "Or" + Convert.ToInt32(TableIndexNo_JigyouJyou.Str_TR_Name_Ept).ToString
                        .Int_SkipGroupNo = 17
                    End With
                Case 107   '処分の委託 - 処分担当者の氏名(ni1)
                    StrRet = "Str_CommissionOfDisposal_Name2"
                    With ClsRef_Info
                        .Str_Name = "処分の委託 - 処分担当者の氏名"
                        .Int_GroupNo = 25
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 3
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_GrantTantousya_Index.str_Name).ToString
                        .Int_SkipGroupNo = 17
                    End With
                Case 108 '処分の委託 - 処分終了年月日
                    StrRet = "Date_CommissionOfDisposal_Date1"
                    With ClsRef_Info
                        .Str_Name = "処分の委託 - 処分終了年月日"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                        .Int_SkipGroupNo = 17
                    End With
                ' This second date field follows the same DateNo, NoControl settings as case 108.
                ' The two dates are stored in separate columns, Date1 and Date2.
                Case 109 '処分の委託 - 最終処分終了年月日
                    StrRet = "Date_CommissionOfDisposal_Date2"
                    With ClsRef_Info
                        .Str_Name = "処分の委託 - 最終処分終了年月日"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                        .Int_SkipGroupNo = 17
                    End With
                ' Cases 110 through 112 describe where final disposal was carried out, sharing
                ' group 27 and skip group 18. They mirror cases 30, 31 and 34, including the ID
                ' field, the name-plus-telephone link and the joined address.
                Case 110 '最終処分を行った場所 - 場所No
                    StrRet = "Str_PlaceWhichPerformedFinalDisposal_LinkNo"
                    With ClsRef_Info
                        .Str_Name = "最終処分を行った場所 - 場所No"
                        .Int_GroupNo = 27
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 2
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.ID).ToString

                        .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue
                        .Int_SkipGroupNo = 18
                    End With
                Case 111 '最終処分を行った場所 - 名称
                    StrRet = "Str_PlaceWhichPerformedFinalDisposal_Name"
                    With ClsRef_Info
                        .Str_Name = "最終処分を行った場所 - 名称／電話番号"
                        .Int_GroupNo = 27
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NAME

                        .Int_LinkTableNo = 2
                        ' This field builds the same name-and-telephone link string as case 31, so
                        ' both fields produce identical text for the same table 2 row.
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Name).ToString + "+'  '+" + Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Tel).ToString
                        .Int_SkipGroupNo = 18
                    End With
                Case 112 '最終処分を行った場所 - 住所
                    StrRet = "Str_PlaceWhichPerformedFinalDisposal_Address"
                    With ClsRef_Info
                        .Str_Name = "最終処分を行った場所 - 住所"
                        .Int_GroupNo = 27
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL
                        .Int_InputStyle = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_ADDRESS

                        .Int_LinkTableNo = 2
                        ' Both address members are joined into this single address column with
                        ' "+", matching case 34.
                        .Str_LinkFieldNo = Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Address1).ToString + "+" + Convert.ToInt32(TableIndexNo_JigyouJyou.Str_Address2).ToString
                        .Int_SkipGroupNo = 18
                    End With
                ' Apart from case 0, this is the only branch that leaves Int_SkipGroupNo unset.
                ' Whatever skip group the passed object already held stays in effect. It also uses
                ' link table 11 and group 28.
                Case 113 '備考・通信欄 - 備考・通信欄
                    StrRet = "Str_Bikou"
                    With ClsRef_Info
                        .Str_Name = "備考・通信欄 - 備考・通信欄"
                        .Int_GroupNo = 28
                        .Txt_IMEMode = ImeMode.On
                        .Txt_InputString = NSDTextBox.INPUT_STRING.ALL

                        .Int_LinkTableNo = 11
                        ' Converting the literal 1 through Convert.ToInt32 and ToString yields
                        ' "1". The link field here is a fixed number, not an enum member as in
                        ' every other branch.
                        .Str_LinkFieldNo = Convert.ToInt32(1).ToString
                    End With
                ' Cases 114 through 118 are five collation-check dates in skip group 19. They have
                ' no group number and no link, so each is typed directly with the DateNo input.
                Case 114 '照合確認 - B2票(年月日)
                    StrRet = "Date_CollationCheck_Date_B2"
                    With ClsRef_Info
                        .Str_Name = "照合確認 - B2票(年月日)"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                        .Int_SkipGroupNo = 19
                    End With
                Case 115 '照合確認 - B4票(年月日)
                    StrRet = "Date_CollationCheck_Date_B4"
                    With ClsRef_Info
                        .Str_Name = "照合確認 - B4票(年月日)"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                        .Int_SkipGroupNo = 19
                    End With
                Case 116 '照合確認 - B6票(年月日)
                    StrRet = "Date_CollationCheck_Date_B6"
                    With ClsRef_Info
                        .Str_Name = "照合確認 - B6票(年月日)"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                        .Int_SkipGroupNo = 19
                    End With
                Case 117 '照合確認 - D票(年月日)
                    StrRet = "Date_CollationCheck_Date_D"
                    With ClsRef_Info
                        .Str_Name = "照合確認 - D票(年月日)"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                        .Int_SkipGroupNo = 19
                    End With
                Case 118 '照合確認 - E票(年月日)
                    StrRet = "Date_CollationCheck_Date_E"
                    With ClsRef_Info
                        .Str_Name = "照合確認 - E票(年月日)"
                        .Txt_IMEMode = ImeMode.NoControl
                        .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                        .Int_SkipGroupNo = 19
                    End With

            End Select

            ' This runs for every field number, matched or not. When no branch matched, such as
            ' 119, StrRet is still Nothing, so Str_InsideName becomes Nothing and only the default
            ' text-box kind has been applied.
            With ClsRef_Info
                ' Str_InsideName always ends up equal to the value returned to the caller. Callers
                ' can therefore read the name from either place.
                .Str_InsideName = StrRet

                ' SetExplanation is called after the branch and the inside-name assignment. It
                ' therefore receives the info object with all of this method's settings already
                ' applied.
                SetExplanation(ClsRef_Info)

            End With

        Catch ex As Exception

        End Try

        ' The caller gets the internal field name on success and Nothing for an unknown number. If
        ' an exception occurred partway through, it gets whatever name had been chosen before that
        ' point.
        Return StrRet

    End Function

#End Region
End Class

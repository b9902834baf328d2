Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the input wrappers for the A-sheet transshipment screen. It creates one NSDTextBox
    ''' per text field and one NSDCheckBox per checkbox, then registers the keyboard move order
    ''' across the header and TabPage6 to TabPage9. The two wrapper arrays on ClsRef_DKind are
    ''' replaced. Its text-box list, move info and control list are created only when missing. Any
    ''' exception is caught, and the method returns with whatever was set up up to that point.
    ''' </summary>
    Private Sub InitControl_Manifest_IndustrialWaste_A_Transshipment(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
        '中間処理産業廃棄物（A表）　コントロール
        Try

            ' Covers the outer group box and the twenty section group boxes, GB_A_Transshipment_1
            ' to 20, that the wrappers below pass to AddLabelCtrl.
            Call InitCtrol_SetForeColorBlack(GB_Manifest_IndustrialWaste_A_Transshipment)
            ' Group box 1 frames the four header fields, 交付年月日, 交付番号, 整理番号 and 交付担当者. The first
            ' four text-box cases below pass it to AddLabelCtrl.
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_1)
            ' Group box 2 frames the five 事業者(排出者) fields: name, zip code, telephone and both
            ' address rows, which share one label.
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_2)
            ' Group box 3 frames the five 事業場(排出事業場) fields in the same layout as group box 2:
            ' name, zip code, telephone and two 所在地 rows.
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_3)
            ' Group box 4 frames the seven 産業廃棄物 fields, from 種類(上段) to 処分方法.
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_4)
            ' Group box 5 is shared by the one 中間処理産業廃棄物 text box and by checkboxes 1 and 2, so
            ' one frame holds both a text field and two checkboxes.
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_5)
            ' Group box 6 is shared the same way, by the two 最終処分の場所 text boxes and by checkboxes
            ' 3 and 4.
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_6)
            ' Group boxes 7, 9 and 11 frame the 運搬受託者 fields for 区間1, 2 and 3. Each holds five
            ' fields: name, zip code, telephone and two address rows.
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_7)
            ' Group boxes 8, 10 and 12 frame the 運搬先の事業場 (1) to (3) fields. Each holds five text
            ' boxes plus a 処分施設/積替保管 checkbox pair: checkboxes 5 and 6, then 7 and 8, then 9 and
            ' 10.
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_8)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_9)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_10)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_11)
            ' Group box 13 frames the five 処分受託者 fields.
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_12)
            ' Group boxes 14 to 16 frame the four 運搬の受託 fields for 区間1 to 3. Each of them holds
            ' one date field with its own calendar button.
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_13)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_14)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_15)
            ' Group box 17 frames the four 処分の委託 fields. Two of these are date fields, and each
            ' has its own button and dialog.
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_16)
            ' Group box 18 frames the two 最終処分を行った場所 fields.
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_17)
            ' Group box 19 frames only the 備考・通信欄 field, which is given no label of its own.
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_18)
            ' Group box 20 frames the five 照合確認 date fields, which are the last five text boxes in
            ' enum order.
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_19)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_20)

            ' ReDim without Preserve replaces the whole array, so any wrappers from an earlier
            ' call are dropped here. The array holds indexes 0 to TextMaxIndex.
            ReDim ClsRef_DKind.Cls_TextBox(NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.TextMaxIndex)
            ' The list is created only when absent. An existing list is kept, and this method
            ' appends to it.
            If ClsRef_DKind.Cls_TextBoxList Is Nothing Then
                ' If the list already exists when this method runs again, it ends up holding the
                ' wrappers from both calls. The array just rebuilt holds only the new ones, so
                ' after a second call the list count and the array length no longer match.
                ClsRef_DKind.Cls_TextBoxList = New ArrayList
            End If

            ' A For over an enum steps by 1 through the underlying values. Every value between
            ' Txt_Grant_YMD and TextMaxIndex therefore gets a wrapper, even one with no case
            ' below. Such a wrapper keeps SetTextBox as Nothing and an empty message.
            For Int_Index As NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index = NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Grant_YMD To NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.TextMaxIndex

                ' A new wrapper is created for each index before the Select. The defaults, the
                ' message suffix, the list add and the standard setup below therefore run for that
                ' index whether or not a case matches it.
                ClsRef_DKind.Cls_TextBox(Int_Index) = New NSDTextBox

                ' These defaults are the same for every index. Only the input kind, label, group
                ' box, button, dialog, multiline and enabled state, and message differ from case
                ' to case.
                With ClsRef_DKind.Cls_TextBox(Int_Index)
                    ' These defaults are set before the Select so that each case can override
                    ' them. Date, zip-code and number fields replace INPUT_STRING.ALL below.
                    .InputString = NSDTextBox.INPUT_STRING.ALL
                    .GotFocusSelectedText = True
                    .BackColorChange = True
                    .LabelColorChange = True
                    ' Each text-box wrapper is given the form's two status-bar labels. The
                    ' checkbox loop below hands the same two labels to each checkbox wrapper.
                    .SetToolStripStatusLabel = Me.ToolStripStatusLabel1
                    .SetToolStripStatusLabel2 = Me.ToolStripStatusLabel2
                End With

                ' Inside each case, some lines depend on earlier ones. SetDialogForm.Tag reads the
                ' dialog assigned just before it, and SetTextBox.Enabled and SetTextBox.Multiline
                ' reach the control through the SetTextBox assigned earlier in the same case.
                Select Case Int_Index

                    ' Txt_Transshipment_n follows the enum order one to one, from 1 for
                    ' Txt_Grant_YMD to 83 for Txt_CollationCheck_Date_E_YMD.
                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Grant_YMD


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            ' Every case binds SetTextBox as its first statement. Later lines in
                            ' the case, and the Multiline check after the Select, reach the
                            ' control through this property.
                            .SetTextBox = Txt_Transshipment_1
                            .SetLabel = Lbl_Transshipment_1
                            .AddLabelCtrl(GB_A_Transshipment_1, False)
                            ' Date fields get their buttons in order. Btn_Transshipment_1 goes to
                            ' 交付年月日, 2 to 4 to the three 運搬終了年月日 fields, 5 and 6 to the two 処分の委託
                            ' dates, and 7 to 11 to the 照合確認 dates. Fields without a date never
                            ' have SetButton set in this method.
                            .SetButton = Btn_Transshipment_1
                            .SetDialogForm = New Dialog_Calender
                            ' Each date field gets its own Dialog_Calender instance, and the
                            ' dialog's Tag holds that instance's Month_Calender. The same pattern
                            ' repeats for all eleven date fields, each paired with its own button,
                            ' Btn_Transshipment_1 to 11.
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            ' DateNo replaces the ALL default set before the Select. All eleven
                            ' date fields in this method use it: this one, the three 運搬終了年月日, the
                            ' two 処分の委託 dates and the five 照合確認 dates.
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            ' In this method, LostFocusDataChange is turned on only for the date
                            ' and zip-code fields.
                            .LostFocusDataChange = True

                            ' Each case sets only the bare field name. The common suffix is added
                            ' after the Select, so this message ends as "交付年月日を入力します。".
                            .InputCustomMsg = "交付年月日"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Grant_No


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_2
                            .SetLabel = Lbl_Transshipment_2
                            .AddLabelCtrl(GB_A_Transshipment_1, False)
                            ' Number is used only by this field in this method. The quantity
                            ' fields 数量(及び単位) and the three 有価物拾集量 keep the ALL default.
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            ' Because it is disabled at setup, the user cannot focus or type into
                            ' the 交付番号 field. It is still added to Cls_TextBoxList and given the
                            ' standard setup like the other fields.
                            .SetTextBox.Enabled = False
                            ' The disabled field still gets a message, which becomes "交付番号を入力します。"
                            ' after the Select, just as for enabled fields.
                            .InputCustomMsg = "交付番号"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Grant_ReferenceNo


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_3
                            .SetLabel = Lbl_Transshipment_3
                            .AddLabelCtrl(GB_A_Transshipment_1, False)
                            .InputCustomMsg = "整理番号"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Grant_Tantousya


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_4
                            .SetLabel = Lbl_Transshipment_4
                            .AddLabelCtrl(GB_A_Transshipment_1, False)
                            .InputCustomMsg = "交付担当者"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Entrepreneur_Name


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_5
                            .SetLabel = Lbl_Transshipment_5
                            .AddLabelCtrl(GB_A_Transshipment_2, False)
                            ' With Multiline set below, this field ends up with two texts.
                            ' InputCustomMsg holds "事業者(排出者) － 氏名又は名称を入力します。" and InputCustomMsg2
                            ' holds the Ctrl+Enter hint added after the Select.
                            .InputCustomMsg = "事業者(排出者) － 氏名又は名称"

                            ' Multiline is set here inside the Select because the hint at the end
                            ' of the loop reads this property. Only name fields are made multiline
                            ' in this method.
                            .SetTextBox.Multiline = True
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Entrepreneur_ZipCode


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_6
                            .SetLabel = Lbl_Transshipment_6
                            .AddLabelCtrl(GB_A_Transshipment_2, False)
                            ' ZipCode replaces the ALL default. Nine fields in this method use it:
                            ' one each for 事業者, 事業場, 処分受託者, the three 運搬受託者 sections and the three
                            ' 運搬先の事業場 sections.
                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True
                            .InputCustomMsg = "事業者(排出者) － 郵便番号"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Entrepreneur_TelNo


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_7
                            .SetLabel = Lbl_Transshipment_7
                            .AddLabelCtrl(GB_A_Transshipment_2, False)
                            ' No telephone field in this method sets an input kind. Each 電話番号
                            ' field keeps the ALL default set before the Select.
                            .InputCustomMsg = "事業者(排出者) － 電話番号"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Entrepreneur_Address1


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_8
                            .SetLabel = Lbl_Transshipment_8
                            .AddLabelCtrl(GB_A_Transshipment_2, False)
                            ' The upper address row has its own case. The lower row in the next
                            ' case reuses this row's label rather than getting its own.
                            .InputCustomMsg = "事業者(排出者) － 住所(上段)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Entrepreneur_Address2


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_9
                            ' The upper and lower address rows share one label,
                            ' Lbl_Transshipment_8, with Txt_Transshipment_8. The other 上段/下段 pairs
                            ' share a label in the same way.
                            .SetLabel = Lbl_Transshipment_8
                            .AddLabelCtrl(GB_A_Transshipment_2, False)
                            .InputCustomMsg = "事業者(排出者) － 住所(下段)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Office_Name


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_10
                            ' From here on the label number trails the text-box number by one,
                            ' because Lbl_Transshipment_8 served two text boxes. Each later shared
                            ' label widens the gap, so labels have to be matched by name, not by
                            ' number; for example, Txt_Transshipment_25 pairs with
                            ' Lbl_Transshipment_21.
                            .SetLabel = Lbl_Transshipment_9
                            .AddLabelCtrl(GB_A_Transshipment_3, False)
                            .InputCustomMsg = "事業場(排出事業場) － 名称"

                            ' Nine name fields are made multiline in this method, one in each of
                            ' group boxes 2, 3 and 7 to 13. The 運搬の受託 and 処分の委託 name fields stay
                            ' single-line.
                            .SetTextBox.Multiline = True
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Office_ZipCode


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_11
                            .SetLabel = Lbl_Transshipment_10
                            .AddLabelCtrl(GB_A_Transshipment_3, False)
                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True
                            .InputCustomMsg = "事業場(排出事業場) － 郵便番号"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Office_TelNo


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_12
                            .SetLabel = Lbl_Transshipment_11
                            .AddLabelCtrl(GB_A_Transshipment_3, False)
                            .InputCustomMsg = "事業場(排出事業場) － 電話番号"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Office_Address1


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_13
                            .SetLabel = Lbl_Transshipment_12
                            .AddLabelCtrl(GB_A_Transshipment_3, False)
                            .InputCustomMsg = "事業場(排出事業場) － 所在地(上段)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Office_Address2


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_14
                            .SetLabel = Lbl_Transshipment_12
                            .AddLabelCtrl(GB_A_Transshipment_3, False)
                            .InputCustomMsg = "事業場(排出事業場) － 所在地(下段)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_IndustrialWaste_Kind1


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_15
                            .SetLabel = Lbl_Transshipment_13
                            ' The seven 産業廃棄物 fields differ only in label and message. None of
                            ' them changes the input kind, so each keeps the ALL default.
                            .AddLabelCtrl(GB_A_Transshipment_4, False)
                            .InputCustomMsg = "産業廃棄物 － 種類(上段)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_IndustrialWaste_Kind2


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_16
                            ' Shares Lbl_Transshipment_13 with the 種類(上段) field.
                            .SetLabel = Lbl_Transshipment_13
                            .AddLabelCtrl(GB_A_Transshipment_4, False)
                            .InputCustomMsg = "産業廃棄物 － 種類(下段)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_IndustrialWaste_Suu


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_17
                            .SetLabel = Lbl_Transshipment_14
                            .AddLabelCtrl(GB_A_Transshipment_4, False)
                            .InputCustomMsg = "産業廃棄物 － 数量(及び単位)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_IndustrialWaste_Nisugata


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_18
                            .SetLabel = Lbl_Transshipment_15
                            .AddLabelCtrl(GB_A_Transshipment_4, False)
                            .InputCustomMsg = "産業廃棄物 － 荷姿"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_IndustrialWaste_Name


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_19
                            .SetLabel = Lbl_Transshipment_16
                            .AddLabelCtrl(GB_A_Transshipment_4, False)
                            .InputCustomMsg = "産業廃棄物 － 産業廃棄物の名称"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_IndustrialWaste_YuugaiBussitu


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_20
                            .SetLabel = Lbl_Transshipment_17
                            .AddLabelCtrl(GB_A_Transshipment_4, False)
                            .InputCustomMsg = "産業廃棄物 － 有害物質等"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_IndustrialWaste_SyobunHouhou


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_21
                            .SetLabel = Lbl_Transshipment_18
                            .AddLabelCtrl(GB_A_Transshipment_4, False)
                            .InputCustomMsg = "産業廃棄物 － 処分方法"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_IntermediateTreatmentIndustrialWaste_Name


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_22
                            .SetLabel = Lbl_Transshipment_19
                            .AddLabelCtrl(GB_A_Transshipment_5, False)
                            ' This is the only text field in group box 5. After the Select its
                            ' message ends in "(登録番号)を入力します。".
                            .InputCustomMsg = "中間処理産業廃棄物 － 管理票交付者(処分委託者)の氏名又は名称及び管理票の交付番号(登録番号)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_PlaceFinalDisposal_Name


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_23
                            .SetLabel = Lbl_Transshipment_20
                            .AddLabelCtrl(GB_A_Transshipment_6, False)
                            ' One field holds both the name and the telephone number. It keeps the
                            ' ALL default, so either kind of text can be entered.
                            .InputCustomMsg = "最終処分の場所 － 名称／電話番号"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_PlaceFinalDisposal_Address


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_24
                            ' Shares Lbl_Transshipment_20 with the 最終処分の場所 名称／電話番号 field.
                            .SetLabel = Lbl_Transshipment_20
                            .AddLabelCtrl(GB_A_Transshipment_6, False)
                            .InputCustomMsg = "最終処分の場所 － 所在地"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_1_Name


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_25
                            .SetLabel = Lbl_Transshipment_21
                            .AddLabelCtrl(GB_A_Transshipment_7, False)
                            .InputCustomMsg = "運搬受託者(区間1) － 氏名又は名称"
                            ' The 運搬受託者 name field for each 区間 is set to multiline in the same way
                            ' as the 事業者 and 事業場 name fields.
                            .SetTextBox.Multiline = True
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_1_ZipCode


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_26
                            .SetLabel = Lbl_Transshipment_22
                            .AddLabelCtrl(GB_A_Transshipment_7, False)
                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True
                            .InputCustomMsg = "運搬受託者(区間1) － 郵便番号"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_1_Tel


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_27
                            .SetLabel = Lbl_Transshipment_23
                            .AddLabelCtrl(GB_A_Transshipment_7, False)
                            .InputCustomMsg = "運搬受託者(区間1) － 電話番号"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_1_Address1


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_28
                            .SetLabel = Lbl_Transshipment_24
                            .AddLabelCtrl(GB_A_Transshipment_7, False)
                            .InputCustomMsg = "運搬受託者(区間1) － 住所(上段)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_1_Address2


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_29
                            ' The lower address row of 区間1 reuses Lbl_Transshipment_24 from the
                            ' upper row, following the shared-label pattern.
                            .SetLabel = Lbl_Transshipment_24
                            .AddLabelCtrl(GB_A_Transshipment_7, False)
                            .InputCustomMsg = "運搬受託者(区間1) － 住所(下段)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_1_Office_Name


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_30
                            .SetLabel = Lbl_Transshipment_25
                            .AddLabelCtrl(GB_A_Transshipment_8, False)
                            .InputCustomMsg = "運搬先の事業場(1) － 名称"
                            .SetTextBox.Multiline = True
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_1_Office_ZipCode


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_31
                            .SetLabel = Lbl_Transshipment_26
                            .AddLabelCtrl(GB_A_Transshipment_8, False)
                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True
                            .InputCustomMsg = "運搬先の事業場(1) － 郵便番号"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_1_Office_Tel


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_32
                            .SetLabel = Lbl_Transshipment_27
                            .AddLabelCtrl(GB_A_Transshipment_8, False)
                            .InputCustomMsg = "運搬先の事業場(1) － 電話番号"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_1_Office_Address1


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_33
                            .SetLabel = Lbl_Transshipment_28
                            .AddLabelCtrl(GB_A_Transshipment_8, False)
                            .InputCustomMsg = "運搬先の事業場(1) － 所在地(上段)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_1_Office_Address2


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_34
                            .SetLabel = Lbl_Transshipment_28
                            .AddLabelCtrl(GB_A_Transshipment_8, False)
                            .InputCustomMsg = "運搬先の事業場(1) － 所在地(下段)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_2_Name


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_35
                            .SetLabel = Lbl_Transshipment_29
                            .AddLabelCtrl(GB_A_Transshipment_9, False)
                            .InputCustomMsg = "運搬受託者(区間2) － 氏名又は名称"
                            .SetTextBox.Multiline = True
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_2_ZipCode


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_36
                            .SetLabel = Lbl_Transshipment_30
                            .AddLabelCtrl(GB_A_Transshipment_9, False)
                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True
                            .InputCustomMsg = "運搬受託者(区間2) － 郵便番号"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_2_Tel


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_37
                            .SetLabel = Lbl_Transshipment_31
                            .AddLabelCtrl(GB_A_Transshipment_9, False)
                            .InputCustomMsg = "運搬受託者(区間2) － 電話番号"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_2_Address1


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_38
                            .SetLabel = Lbl_Transshipment_32
                            .AddLabelCtrl(GB_A_Transshipment_9, False)
                            .InputCustomMsg = "運搬受託者(区間2) － 住所(上段)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_2_Address2


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_39
                            .SetLabel = Lbl_Transshipment_32
                            .AddLabelCtrl(GB_A_Transshipment_9, False)
                            .InputCustomMsg = "運搬受託者(区間2) － 住所(下段)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_2_Office_Name


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_40
                            .SetLabel = Lbl_Transshipment_33
                            .AddLabelCtrl(GB_A_Transshipment_10, False)
                            .InputCustomMsg = "運搬先の事業場(2) － 名称"
                            .SetTextBox.Multiline = True
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_2_Office_ZipCode


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_41
                            .SetLabel = Lbl_Transshipment_34
                            .AddLabelCtrl(GB_A_Transshipment_10, False)
                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True
                            .InputCustomMsg = "運搬先の事業場(2) － 郵便番号"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_2_Office_Tel


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_42
                            .SetLabel = Lbl_Transshipment_35
                            .AddLabelCtrl(GB_A_Transshipment_10, False)
                            .InputCustomMsg = "運搬先の事業場(2) － 電話番号"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_2_Office_Address1


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_43
                            .SetLabel = Lbl_Transshipment_36
                            .AddLabelCtrl(GB_A_Transshipment_10, False)
                            .InputCustomMsg = "運搬先の事業場(2) － 所在地(上段)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_2_Office_Address2


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_44
                            .SetLabel = Lbl_Transshipment_36
                            .AddLabelCtrl(GB_A_Transshipment_10, False)
                            .InputCustomMsg = "運搬先の事業場(2) － 所在地(下段)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_3_Name


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_45
                            .SetLabel = Lbl_Transshipment_37
                            .AddLabelCtrl(GB_A_Transshipment_11, False)
                            .InputCustomMsg = "運搬受託者(区間3) － 氏名又は名称"
                            .SetTextBox.Multiline = True
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_3_ZipCode


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_46
                            .SetLabel = Lbl_Transshipment_38
                            .AddLabelCtrl(GB_A_Transshipment_11, False)
                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True
                            .InputCustomMsg = "運搬受託者(区間3) － 郵便番号"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_3_Tel


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_47
                            .SetLabel = Lbl_Transshipment_39
                            .AddLabelCtrl(GB_A_Transshipment_11, False)
                            .InputCustomMsg = "運搬受託者(区間3) － 電話番号"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_3_Address1


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_48
                            .SetLabel = Lbl_Transshipment_40
                            .AddLabelCtrl(GB_A_Transshipment_11, False)
                            .InputCustomMsg = "運搬受託者(区間3) － 住所(上段)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_3_Address2


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_49
                            .SetLabel = Lbl_Transshipment_40
                            .AddLabelCtrl(GB_A_Transshipment_11, False)
                            .InputCustomMsg = "運搬受託者(区間3) － 住所(下段)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_3_Office_Name


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_50
                            .SetLabel = Lbl_Transshipment_41
                            .AddLabelCtrl(GB_A_Transshipment_12, False)
                            .InputCustomMsg = "運搬先の事業場(3) － 名称"
                            .SetTextBox.Multiline = True
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_3_Office_ZipCode


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_51
                            .SetLabel = Lbl_Transshipment_42
                            .AddLabelCtrl(GB_A_Transshipment_12, False)
                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True
                            .InputCustomMsg = "運搬先の事業場(3) － 郵便番号"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_3_Office_Tel


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_52
                            .SetLabel = Lbl_Transshipment_43
                            .AddLabelCtrl(GB_A_Transshipment_12, False)
                            .InputCustomMsg = "運搬先の事業場(3) － 電話番号"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_3_Office_Address1


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_53
                            .SetLabel = Lbl_Transshipment_44
                            .AddLabelCtrl(GB_A_Transshipment_12, False)
                            .InputCustomMsg = "運搬先の事業場(3) － 所在地(上段)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_ConveyanceTrustee_3_Office_Address2


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_54
                            .SetLabel = Lbl_Transshipment_44
                            .AddLabelCtrl(GB_A_Transshipment_12, False)
                            .InputCustomMsg = "運搬先の事業場(3) － 所在地(下段)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_DisposalTrustee_Name


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_55
                            .SetLabel = Lbl_Transshipment_45
                            .AddLabelCtrl(GB_A_Transshipment_13, False)
                            .InputCustomMsg = "処分受託者 － 氏名又は名称"
                            .SetTextBox.Multiline = True
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_DisposalTrustee_ZipCode


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_56
                            .SetLabel = Lbl_Transshipment_46
                            .AddLabelCtrl(GB_A_Transshipment_13, False)
                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True
                            .InputCustomMsg = "処分受託者 － 郵便番号"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_DisposalTrustee_Tel


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_57
                            .SetLabel = Lbl_Transshipment_47
                            .AddLabelCtrl(GB_A_Transshipment_13, False)
                            .InputCustomMsg = "処分受託者 － 電話番号"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_DisposalTrustee_Address1


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_58
                            .SetLabel = Lbl_Transshipment_48
                            .AddLabelCtrl(GB_A_Transshipment_13, False)
                            .InputCustomMsg = "処分受託者 － 住所(上段)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_DisposalTrustee_Address2


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_59
                            .SetLabel = Lbl_Transshipment_48
                            .AddLabelCtrl(GB_A_Transshipment_13, False)
                            .InputCustomMsg = "処分受託者 － 住所(下段)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_TrustOfConveyance_1_Name1


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            ' In the 運搬の受託 sections, the two name fields, Name1 and Name2, each
                            ' get their own label. This differs from the address rows, which share
                            ' one label.
                            .SetTextBox = Txt_Transshipment_60
                            .SetLabel = Lbl_Transshipment_49
                            .AddLabelCtrl(GB_A_Transshipment_14, False)
                            .InputCustomMsg = "運搬の受託(区間1) － 受託者の氏名又は名称"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_TrustOfConveyance_1_Name2


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_61
                            .SetLabel = Lbl_Transshipment_50
                            .AddLabelCtrl(GB_A_Transshipment_14, False)
                            .InputCustomMsg = "運搬の受託(区間1) － 運搬担当者の氏名"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_TrustOfConveyance_1_Date_YMD


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_62
                            .SetLabel = Lbl_Transshipment_51
                            .AddLabelCtrl(GB_A_Transshipment_14, False)
                            ' This date field follows the same pattern as 交付年月日: its own button, a
                            ' new calendar dialog with that dialog's Month_Calender in Tag, DateNo
                            ' input and LostFocusDataChange.
                            .SetButton = Btn_Transshipment_2
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True

                            .InputCustomMsg = "運搬の受託(区間1) － 運搬終了年月日"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_TrustOfConveyance_1_Suu


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_63
                            .SetLabel = Lbl_Transshipment_52
                            .AddLabelCtrl(GB_A_Transshipment_14, False)
                            ' 有価物拾集量 keeps the ALL default, like the 産業廃棄物 quantity field, so no
                            ' numeric input kind is applied.
                            .InputCustomMsg = "運搬の受託(区間1) － 有価物拾集量"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_TrustOfConveyance_2_Name1


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_64
                            .SetLabel = Lbl_Transshipment_53
                            .AddLabelCtrl(GB_A_Transshipment_15, False)
                            .InputCustomMsg = "運搬の受託(区間2) － 受託者の氏名又は名称"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_TrustOfConveyance_2_Name2


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_65
                            .SetLabel = Lbl_Transshipment_54
                            .AddLabelCtrl(GB_A_Transshipment_15, False)
                            .InputCustomMsg = "運搬の受託(区間2) － 運搬担当者の氏名"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_TrustOfConveyance_2_Date_YMD


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_66
                            .SetLabel = Lbl_Transshipment_55
                            .AddLabelCtrl(GB_A_Transshipment_15, False)
                            .SetButton = Btn_Transshipment_3
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True

                            .InputCustomMsg = "運搬の受託(区間2) － 運搬終了年月日"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_TrustOfConveyance_2_Suu


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_67
                            .SetLabel = Lbl_Transshipment_56
                            .AddLabelCtrl(GB_A_Transshipment_15, False)
                            .InputCustomMsg = "運搬の受託(区間2) － 有価物拾集量"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_TrustOfConveyance_3_Name1


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_68
                            .SetLabel = Lbl_Transshipment_57
                            .AddLabelCtrl(GB_A_Transshipment_16, False)
                            .InputCustomMsg = "運搬の受託(区間3) － 受託者の氏名又は名称"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_TrustOfConveyance_3_Name2


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_69
                            .SetLabel = Lbl_Transshipment_58
                            .AddLabelCtrl(GB_A_Transshipment_16, False)
                            .InputCustomMsg = "運搬の受託(区間3) － 運搬担当者の氏名"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_TrustOfConveyance_3_Date_YMD


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_70
                            .SetLabel = Lbl_Transshipment_59
                            .AddLabelCtrl(GB_A_Transshipment_16, False)
                            .SetButton = Btn_Transshipment_4
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True

                            .InputCustomMsg = "運搬の受託(区間3) － 運搬終了年月日"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_TrustOfConveyance_3_Suu


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_71
                            .SetLabel = Lbl_Transshipment_60
                            .AddLabelCtrl(GB_A_Transshipment_16, False)
                            .InputCustomMsg = "運搬の受託(区間3) － 有価物拾集量"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_CommissionOfDisposal_Name1


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_72
                            .SetLabel = Lbl_Transshipment_61
                            .AddLabelCtrl(GB_A_Transshipment_17, False)
                            .InputCustomMsg = "処分の委託 － 受託者の氏名又は名称"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_CommissionOfDisposal_Name2


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_73
                            .SetLabel = Lbl_Transshipment_62
                            .AddLabelCtrl(GB_A_Transshipment_17, False)
                            .InputCustomMsg = "処分の委託 － 処分担当者の氏名"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_CommissionOfDisposal_Date1_YMD


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_74
                            .SetLabel = Lbl_Transshipment_63
                            .AddLabelCtrl(GB_A_Transshipment_17, False)
                            ' Two date fields in the same group box each get their own button and
                            ' their own dialog instance, so the two calendars are separate
                            ' objects.
                            .SetButton = Btn_Transshipment_5
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True
                            .InputCustomMsg = "処分の委託 － 処分終了年月日"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_CommissionOfDisposal_Date2_YMD


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_75
                            .SetLabel = Lbl_Transshipment_64
                            .AddLabelCtrl(GB_A_Transshipment_17, False)
                            .SetButton = Btn_Transshipment_6
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True
                            .InputCustomMsg = "処分の委託 － 最終処分終了年月日"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_PlaceWhichPerformedFinalDisposal_Name


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_76
                            .SetLabel = Lbl_Transshipment_66
                            .AddLabelCtrl(GB_A_Transshipment_18, False)
                            .InputCustomMsg = "最終処分を行った場所 － 名称／電話番号"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_PlaceWhichPerformedFinalDisposal_Address


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_77
                            .SetLabel = Lbl_Transshipment_67
                            .AddLabelCtrl(GB_A_Transshipment_18, False)
                            .InputCustomMsg = "最終処分を行った場所 － 住所"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Bikou


                        ' No label is bound to 備考・通信欄; only the group box GB_A_Transshipment_19 is
                        ' passed to AddLabelCtrl.
                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            ' No SetLabel is assigned here. InitControl_TextBox_SetStdInfo tests
                            ' SetLabel for Nothing before it colours it.
                            .SetTextBox = Txt_Transshipment_78
                            .AddLabelCtrl(GB_A_Transshipment_19, False)
                            ' Multiline is not set for this field in this method, so the
                            ' Ctrl+Enter hint appears only if the designer control is already
                            ' multiline.
                            .InputCustomMsg = "備考・通信欄"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_CollationCheck_Date_B2_YMD


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_79
                            .SetLabel = Lbl_Transshipment_68
                            .AddLabelCtrl(GB_A_Transshipment_20, False)
                            .SetButton = Btn_Transshipment_7
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True
                            ' After the suffix is added, each 照合確認 message names its sheet, as in
                            ' "照合確認 － B2票(年月日)を入力します。".
                            .InputCustomMsg = "照合確認 － B2票(年月日)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_CollationCheck_Date_B4_YMD


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_80
                            .SetLabel = Lbl_Transshipment_69
                            .AddLabelCtrl(GB_A_Transshipment_20, False)
                            .SetButton = Btn_Transshipment_8
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True
                            .InputCustomMsg = "照合確認 － B4票(年月日)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_CollationCheck_Date_B6_YMD


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_81
                            .SetLabel = Lbl_Transshipment_70
                            .AddLabelCtrl(GB_A_Transshipment_20, False)
                            .SetButton = Btn_Transshipment_9
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True
                            .InputCustomMsg = "照合確認 － B6票(年月日)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_CollationCheck_Date_D_YMD


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_82
                            .SetLabel = Lbl_Transshipment_71
                            .AddLabelCtrl(GB_A_Transshipment_20, False)
                            .SetButton = Btn_Transshipment_10
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True
                            .InputCustomMsg = "照合確認 － D票(年月日)"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_CollationCheck_Date_E_YMD


                        With ClsRef_DKind.Cls_TextBox(Int_Index)
                            .SetTextBox = Txt_Transshipment_83
                            .SetLabel = Lbl_Transshipment_72
                            .AddLabelCtrl(GB_A_Transshipment_20, False)
                            .SetButton = Btn_Transshipment_11
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True
                            .InputCustomMsg = "照合確認 － E票(年月日)"
                        End With

                End Select

                ' This block runs for every index after the Select, including an index with no
                ' case. That is why each step in it checks for an empty message or an unbound text
                ' box.
                With ClsRef_DKind.Cls_TextBox(Int_Index)
                    ' Cases that set no message are skipped, so no bare suffix is left behind.
                    ' Example: "交付年月日" becomes "交付年月日を入力します。".
                    If String.IsNullOrEmpty(.InputCustomMsg) = False Then
                        ' The wrapper was created in this pass, and its case has just set the bare
                        ' name. The suffix is therefore appended once per wrapper, and running
                        ' this method again does not double it.
                        .InputCustomMsg &= "を入力します。"
                    End If
                    If .SetTextBox IsNot Nothing Then
                        ' This reads the control's own Multiline property, so a box made multiline
                        ' in the designer also gets the hint, not just the ones set above.
                        If .SetTextBox.Multiline Then
                            ' The hint goes into InputCustomMsg2, so the suffixed text in
                            ' InputCustomMsg stays as it is. A single-line box does not have
                            ' InputCustomMsg2 set in this method.
                            .InputCustomMsg2 = " (改行入力:<Ctrl>+<Enter>)"
                        End If
                    End If

                End With

                ' Every index in the range is added to the list before its standard setup,
                ' including any index with no case above.
                ClsRef_DKind.Cls_TextBoxList.Add(ClsRef_DKind.Cls_TextBox(Int_Index))
                ' The Try in InitControl_TextBox_SetStdInfo catches any exception, so one failing
                ' wrapper does not stop this loop. That call clears the text, applies the system
                ' colours and font rate, and attaches the three text-box handlers to this new
                ' wrapper.
                Call InitControl_TextBox_SetStdInfo(ClsRef_DKind.Cls_TextBox(Int_Index))

            Next

            ' ReDim without Preserve replaces the checkbox array, dropping any wrappers from an
            ' earlier call. The loop below starts at Txt_Grant_YMD, the same first index the
            ' text-box loop uses.
            ReDim ClsRef_DKind.Cls_CheckBox(NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.CheckBoxMaxIndex)
            ' The loop variable has the text-box enum type but only serves as a counter for
            ' checkbox slots. It starts at the same first value, Txt_Grant_YMD, as the text-box
            ' loop.
            For Int_Index As NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index = NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Grant_YMD To NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.CheckBoxMaxIndex

                ClsRef_DKind.Cls_CheckBox(Int_Index) = New NSDCheckBox

                With ClsRef_DKind.Cls_CheckBox(Int_Index)
                    ' GetCursorKeyEvents and PaintBorder are set only for checkboxes. PaintBorder
                    ' works together with BorderColor, which InitControl_CheckBox_SetStdInfo sets
                    ' to the title colour.
                    .GetCursorKeyEvents = True
                    .BackColorChange = True
                    .LabelColorChange = True
                    .PaintBorder = True
                    .SetToolStripStatusLabel = Me.ToolStripStatusLabel1
                    .SetToolStripStatusLabel2 = Me.ToolStripStatusLabel2
                End With

                ' Cases are matched only by numeric value. The text-box member names act only as
                ' positions in the checkbox array, and the field each name refers to has no
                ' bearing on which checkbox is bound.
                Select Case Int_Index

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Grant_YMD


                        With ClsRef_DKind.Cls_CheckBox(Int_Index)
                            ' Checkboxes 1 to 10 go into consecutive slots, starting at the
                            ' Txt_Grant_YMD slot, in the order of the cases below.
                            .SetCheckBox = Chk_Transshipment_1
                            ' Checkbox wrappers call AddLabelCtrl with only the group box, while
                            ' the text-box wrappers above also pass False.
                            .AddLabelCtrl(GB_A_Transshipment_5)
                            ' Each checkbox message is wrapped in 「」 before the suffix is added.
                            ' For example, "「中間処理産業廃棄物 － 帳簿記載のとおり」の場合はチェックを付けます。".
                            .CustomMsg = "「中間処理産業廃棄物 － 帳簿記載のとおり」"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Grant_No


                        With ClsRef_DKind.Cls_CheckBox(Int_Index)
                            .SetCheckBox = Chk_Transshipment_2
                            .AddLabelCtrl(GB_A_Transshipment_5)
                            .CustomMsg = "「中間処理産業廃棄物 － 当欄記載のとおり」"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Grant_ReferenceNo


                        With ClsRef_DKind.Cls_CheckBox(Int_Index)
                            .SetCheckBox = Chk_Transshipment_3
                            .AddLabelCtrl(GB_A_Transshipment_6)
                            .CustomMsg = "「最終処分の場所 － 委託契約書記載のとおり」"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Grant_Tantousya


                        With ClsRef_DKind.Cls_CheckBox(Int_Index)
                            .SetCheckBox = Chk_Transshipment_4
                            .AddLabelCtrl(GB_A_Transshipment_6)
                            .CustomMsg = "「最終処分の場所 － 当欄記載のとおり」"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Entrepreneur_Name


                        With ClsRef_DKind.Cls_CheckBox(Int_Index)
                            .SetCheckBox = Chk_Transshipment_5
                            ' Checkboxes 5 and 6 form the 処分施設/積替保管 pair for 運搬先の事業場(1). The same
                            ' pair repeats as checkboxes 7 and 8 for (2) and as 9 and 10 for (3).
                            .AddLabelCtrl(GB_A_Transshipment_8)
                            .CustomMsg = "「運搬先の事業場(1) － 処分施設」"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Entrepreneur_ZipCode


                        With ClsRef_DKind.Cls_CheckBox(Int_Index)
                            .SetCheckBox = Chk_Transshipment_6
                            .AddLabelCtrl(GB_A_Transshipment_8)
                            .CustomMsg = "「運搬先の事業場(1) － 積替保管」"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Entrepreneur_TelNo


                        With ClsRef_DKind.Cls_CheckBox(Int_Index)
                            .SetCheckBox = Chk_Transshipment_7
                            .AddLabelCtrl(GB_A_Transshipment_10)
                            .CustomMsg = "「運搬先の事業場(2) － 処分施設」"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Entrepreneur_Address1


                        With ClsRef_DKind.Cls_CheckBox(Int_Index)
                            .SetCheckBox = Chk_Transshipment_8
                            .AddLabelCtrl(GB_A_Transshipment_10)
                            .CustomMsg = "「運搬先の事業場(2) － 積替保管」"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Entrepreneur_Address2


                        With ClsRef_DKind.Cls_CheckBox(Int_Index)
                            .SetCheckBox = Chk_Transshipment_9
                            .AddLabelCtrl(GB_A_Transshipment_12)
                            .CustomMsg = "「運搬先の事業場(3) － 処分施設」"
                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_InputState_Index.Txt_Office_Name


                        With ClsRef_DKind.Cls_CheckBox(Int_Index)
                            .SetCheckBox = Chk_Transshipment_10
                            .AddLabelCtrl(GB_A_Transshipment_12)
                            .CustomMsg = "「運搬先の事業場(3) － 積替保管」"
                        End With
                    ' Exit For stops the whole loop at the first index with no case; it does not
                    ' just skip that index. The wrapper already created for that index stays in
                    ' the array without a checkbox, message or standard setup. All later slots up
                    ' to CheckBoxMaxIndex stay Nothing. A new checkbox therefore needs its own
                    ' case here.
                    Case Else
                        Exit For
                End Select


                With ClsRef_DKind.Cls_CheckBox(Int_Index)
                    ' Example: "「運搬先の事業場(1) － 処分施設」" becomes "「運搬先の事業場(1) － 処分施設」の場合はチェックを付けます。".
                    If String.IsNullOrEmpty(.CustomMsg) = False Then
                        ' As with the text boxes, the wrapper is new in this pass, so the suffix
                        ' is appended only once even when this method runs again.
                        .CustomMsg &= "の場合はチェックを付けます。"
                    End If
                End With

                ' This line is reached only for indexes that have a case, because Exit For leaves
                ' the loop first. SetCheckBox is therefore bound here. The call clears Checked, so
                ' each run of this method resets the designer checkbox to unchecked.
                Call InitControl_CheckBox_SetStdInfo(ClsRef_DKind.Cls_CheckBox(Int_Index))

            Next


            ' Created only when absent. An existing move info and control list are kept, and the
            ' registration loop adds to them.
            If ClsRef_DKind.Cls_CtrlMoveInfo Is Nothing Then
                ' An existing move info is kept, so a second run calls AddControl again for the
                ' same controls, on top of whatever the first run registered.
                ClsRef_DKind.Cls_CtrlMoveInfo = New NSDControlMove.NSD_C_MoveInfo
            End If
            If ClsRef_DKind.Cls_CtrlList Is Nothing Then
                ' InitControl_SetDenpyouCtrlInfo adds one entry per position and then stores this
                ' same list in each control's info object. Every text box and checkbox registered
                ' below therefore refers to the one shared list.
                ClsRef_DKind.Cls_CtrlList = New ArrayList
            End If

            ' Carries ClsRef_DKind into each InitControl_SetDenpyouCtrlInfo call. The current
            ' move-order position is held in Int_MIndex on this object.
            Dim Cls_DCSInfo As New NSD_PG_DenpyouCtrlSettingInfo
            ' A new settings object is created on every call. Its move-order, text-box and
            ' checkbox counters start from the object's initial values, not from where an earlier
            ' call ended.
            Cls_DCSInfo.Cls_DKind = ClsRef_DKind

            ' Int_MIndex is never changed inside this loop body, so the loop ends only if
            ' InitControl_SetDenpyouCtrlInfo advances it past 92. Positions 0 to 92 give 93
            ' entries: 83 text-box positions, as many as Txt_Transshipment_1 to 83, plus 10
            ' checkbox positions, as many as Chk_Transshipment_1 to 10.
            Do While Cls_DCSInfo.Int_MIndex <= 92

                ' The tab page is cleared on every pass, so positions 0 to 3 are registered with
                ' Nothing instead of the page left over from the previous position. Int_CStyle is
                ' not cleared, so every position up to 92 must appear in exactly one case below or
                ' it keeps the previous style.
                Cls_DCSInfo.Ctrl_TabPage = Nothing

                ' Each position chooses a style and a tab page. The text-box and checkbox counters
                ' inside InitControl_SetDenpyouCtrlInfo decide which wrapper is bound, so the
                ' order of styles here fixes the keyboard move order of the wrappers.
                Select Case Cls_DCSInfo.Int_MIndex

                    ' The four header positions register the first four text boxes in counter
                    ' order, with no tab page. If the counter starts at the Txt_Grant_YMD slot,
                    ' these are 交付年月日 to 交付担当者.
                    Case 0, 1, 2, 3
                        Cls_DCSInfo.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox

                    ' Text-box positions on TabPage6 run from 4 to 27, except 21, 22, 25 and 26,
                    ' which are checkbox positions on the same page.
                    Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 23, 24, 27
                        Cls_DCSInfo.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        ' The text positions on this page are the 5th to 24th text boxes
                        ' registered. Counting from the Txt_Grant_YMD slot, positions 4 to 20 give
                        ' Txt_Transshipment_5 to 21, positions 23 and 24 give 22 and 23, and
                        ' position 27 gives 24.
                        Cls_DCSInfo.Ctrl_TabPage = Me.TabPage6

                    ' Four checkbox positions on TabPage6, matching the count of checkboxes 1 to 4
                    ' set up for the 中間処理産業廃棄物 and 最終処分の場所 groups.
                    Case 21, 22, 25, 26
                        Cls_DCSInfo.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_CheckBox
                        ' Checkboxes 1 and 2 therefore come between the last 産業廃棄物 field and the
                        ' 中間処理産業廃棄物 name. Checkboxes 3 and 4 come between the 最終処分の場所 name and its
                        ' address.
                        Cls_DCSInfo.Ctrl_TabPage = Me.TabPage6

                    Case 28, 29, 30, 31, 32, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 59, 60, 61, 62, 63, 64, 65, 66, 67, 68
                        Cls_DCSInfo.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        ' The 35 text positions on this page are the 25th to 59th text boxes
                        ' registered: the three 運搬受託者 sections, the three 運搬先の事業場 sections and
                        ' 処分受託者, five fields each.
                        Cls_DCSInfo.Ctrl_TabPage = Me.TabPage7

                    ' Six checkbox positions on TabPage7, matching the count of checkboxes 5 to 10
                    ' set up for the 運搬先の事業場(1) to (3) groups.
                    Case 33, 34, 45, 46, 57, 58
                        Cls_DCSInfo.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_CheckBox
                        ' Each checkbox pair comes just before the 名称 field of its 運搬先の事業場 group.
                        ' For example, positions 33 and 34 fall after the five 区間1 text positions
                        ' 28 to 32 and before position 35, the 30th text box.
                        Cls_DCSInfo.Ctrl_TabPage = Me.TabPage7

                    ' Positions 69 to 87 on TabPage8 and 88 to 92 on TabPage9 are all text boxes.
                    Case 69, 70, 71, 72, 73, 74, 75, 76, 77, 78, 79, 80, 81, 82, 83, 84, 85, 86, 87
                        Cls_DCSInfo.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        ' The 19 text positions on this page are the 60th to 78th text boxes
                        ' registered: the three 運搬の受託 sections, 処分の委託, 最終処分を行った場所 and 備考・通信欄.
                        Cls_DCSInfo.Ctrl_TabPage = Me.TabPage8

                    Case 88, 89, 90, 91, 92
                        Cls_DCSInfo.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        ' The last five positions are the 79th to 83rd text boxes, the five 照合確認
                        ' date fields.
                        Cls_DCSInfo.Ctrl_TabPage = Me.TabPage9

                End Select

                ' With -1, a text box finds its ItemList entry through the text-box counter, while
                ' a checkbox finds it through the move position. For example, positions 0 to 20
                ' register 21 text boxes, so the first checkbox uses entry 21 and the text box at
                ' position 23 is the 22nd one registered. The loop advances only when the
                ' increment at the end of that method's Try is reached, so each call must complete
                ' for the next position to be processed.
                InitControl_SetDenpyouCtrlInfo(Cls_DCSInfo, -1)

            Loop 'Cls_DCSInfo.IntMIndex..

            '移動最終コントロール（移動最終コントロールは自身へ戻る）
            With ClsRef_DKind.Cls_CtrlMoveInfo
                ' These are set after all positions are registered. When the move info already
                ' existed, they replace any earlier last-control setting.
                .Cls_LastNextCtrl = P_Manifest_IndustrialWaste_A_Transshipment
                .BlnCls_LastNextCtrl_MoveAndReturn = True
            End With

        Catch ex As Exception

        End Try

    End Sub




End Class

Imports NSD_DenpyoDataInfo.NSD_DataClass

Imports NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_InputState_Index
Imports NSD_CtrlMove_CollectParam

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Registers the manifest form's 71 text boxes and 50 check boxes in ClsRef_DKind, then builds
    ''' the cursor-move order across the tab pages. ClsRef_DKind's lists are created only when
    ''' Nothing, so an existing list is kept and added to.
    ''' </summary>
    Private Sub InitControl_Manifest_IndustrialWaste_A_Nonstop(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
        ' Any exception stops setup where it happened and is dropped by the empty Catch below.
        ' Controls registered before that point stay registered, and nothing is shown to the user.
        Try
            ' Every group box that later takes part in AddLabelCtrl is reset to black text here,
            ' before any control is linked to it.
            Call InitCtrol_SetForeColorBlack(Me.GB_Manifest_IndustrialWaste_A_Nonstop)

            ' GB_Grant is the group box that the four grant fields, Txt_Nonstop_1 to 4, are linked
            ' to below. No check box is linked to it, so only the text-box loop uses it.
            Call InitCtrol_SetForeColorBlack(Me.GB_Grant)
            ' GB_A_Nonstop_1 takes the five business rows, Txt_Nonstop_5 to 9, through
            ' AddLabelCtrl in the text-box loop. No check box is linked to it.
            Call InitCtrol_SetForeColorBlack(Me.GB_A_Nonstop_1)
            ' GB_A_Nonstop_2 takes the five business-site rows, Txt_Nonstop_10 to 14. Like
            ' GB_A_Nonstop_1, it is linked only from text-box Cases.
            Call InitCtrol_SetForeColorBlack(Me.GB_A_Nonstop_2)
            ' GB_A_Nonstop_3 collects twelve text rows, Txt_Nonstop_21 to 32. It also takes the
            ' two header check boxes at slots 0 and 23, so both loops link controls to it.
            Call InitCtrol_SetForeColorBlack(Me.GB_A_Nonstop_3)
            ' GB_A_Nonstop_4 holds the two ordinary-waste extra-item name boxes, Txt_Nonstop_15
            ' and 16. It also holds the 22 check boxes in slots 1 to 22.
            Call InitCtrol_SetForeColorBlack(Me.GB_A_Nonstop_4)
            ' GB_A_Nonstop_5 holds the four special-waste extra-item name boxes, Txt_Nonstop_17 to
            ' 20. It also holds the check boxes in slots 24 to 45.
            Call InitCtrol_SetForeColorBlack(Me.GB_A_Nonstop_5)
            ' GB_A_Nonstop_6 mixes two kinds of control: the two intermediate-treatment rows,
            ' Txt_Nonstop_33 and 34, and the check boxes in slots 46 and 47.
            Call InitCtrol_SetForeColorBlack(Me.GB_A_Nonstop_6)
            ' GB_A_Nonstop_7 takes the three final-disposal-place rows, Txt_Nonstop_35 to 37, plus
            ' the check boxes in slots 48 and 49.
            Call InitCtrol_SetForeColorBlack(Me.GB_A_Nonstop_7)
            ' GB_A_Nonstop_8 to 11 each take five text rows in blocks: 38 to 42, 43 to 47, 48 to
            ' 52 and 53 to 57. Each block is a name, a zip code, a phone and two address rows.
            Call InitCtrol_SetForeColorBlack(Me.GB_A_Nonstop_8)
            Call InitCtrol_SetForeColorBlack(Me.GB_A_Nonstop_9)
            Call InitCtrol_SetForeColorBlack(Me.GB_A_Nonstop_10)
            Call InitCtrol_SetForeColorBlack(Me.GB_A_Nonstop_11)
            ' GB_A_Nonstop_12 takes four rows, Txt_Nonstop_58 to 61. GB_A_Nonstop_13 takes the
            ' next four, 62 to 65. Both mix name rows with date rows.
            Call InitCtrol_SetForeColorBlack(Me.GB_A_Nonstop_12)
            Call InitCtrol_SetForeColorBlack(Me.GB_A_Nonstop_13)
            ' GB_A_Nonstop_14 takes the three rows of the place where final disposal was done,
            ' Txt_Nonstop_66 to 68.
            Call InitCtrol_SetForeColorBlack(Me.GB_A_Nonstop_14)
            ' GB_A_Nonstop_15 takes the last three rows, the collation dates Txt_Nonstop_69 to 71,
            ' each with its own calendar button.
            Call InitCtrol_SetForeColorBlack(Me.GB_A_Nonstop_15)

            ' The array is sized up to the last text-box index, so its length follows
            ' Txt_CollationCheck_Date_E_YMD. Slots below Txt_Grant_YMD are never filled by the
            ' loop and stay Nothing.
            ReDim ClsRef_DKind.Cls_TextBox(Txt_CollationCheck_Date_E_YMD)
            ' The ReDim above has no Preserve, so every call starts with a fresh array of Nothing
            ' slots. This list is created only when missing. After a second call on the same
            ' object, the array holds only the new NSDTextBox objects, but the list holds the old
            ' 71 entries followed by the new 71, 142 in all.
            If ClsRef_DKind.Cls_TextBoxList Is Nothing Then ClsRef_DKind.Cls_TextBoxList = New ArrayList

            ' Int_L is shared by the text-box loop and the check-box loop. In the second loop it
            ' is a check-box slot number, not a text-box index.
            Dim Int_L As Integer

            ' Each index first gets the shared defaults, then its own settings in the Select. An
            ' index with no Case keeps only the defaults and no SetTextBox. That is why the
            ' Multiline test further down checks SetTextBox for Nothing.
            For Int_L = Txt_Grant_YMD To Txt_CollationCheck_Date_E_YMD

                ' A new NSDTextBox is made for every index in the range, whether or not the Select
                ' has a Case for it. So no slot from Txt_Grant_YMD to the upper bound is left
                ' Nothing once the loop has passed it.
                ClsRef_DKind.Cls_TextBox(Int_L) = New NSDTextBox
                With ClsRef_DKind.Cls_TextBox(Int_L)
                    ' ALL is only the default. Date, number and zip fields replace it inside their
                    ' Case.
                    .InputString = NSDTextBox.INPUT_STRING.ALL
                    ' GotFocusSelectedText, BackColorChange and LabelColorChange are set to True
                    ' here, and no Case changes them. All 71 text boxes therefore share these
                    ' three settings.
                    .GotFocusSelectedText = True
                    .BackColorChange = True
                    .LabelColorChange = True
                    ' Every entry gets the same two status-strip labels of this form. The check
                    ' boxes below are given the same pair, so all 121 registered controls share
                    ' them.
                    .SetToolStripStatusLabel = Me.ToolStripStatusLabel1
                    .SetToolStripStatusLabel2 = Me.ToolStripStatusLabel2
                End With

                ' The Case order follows the index constants. Txt_Nonstop_n is normally the n-th
                ' case, but the label numbers fall behind wherever two rows share one label.
                Select Case Int_L

                    ' Txt_Grant_YMD is both the loop start and the first Case, so the first pass
                    ' always lands here and wires Txt_Nonstop_1.
                    Case Txt_Grant_YMD
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_1
                            .SetLabel = Me.Lbl_Nonstop_1
                            ' Every text-box Case passes False as the second argument, while the
                            ' check-box calls further down use a one-argument form. The group box
                            ' named here is one of those reset to black text at the top of the
                            ' method.
                            .AddLabelCtrl(GB_Grant, False)

                            ' The seven date fields use Btn_Nonstop_1 to Btn_Nonstop_7 in index
                            ' order: grant date, end of transport, end of disposal, end of final
                            ' disposal, then the B2, D and E collation dates.
                            .SetButton = Me.Btn_Nonstop_1
                            ' Each date field gets its own calendar dialog instance. Tag carries
                            ' that dialog's Month_Calender control.
                            .SetDialogForm = New Dialog_Calender()
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            ' This overrides the ALL set above, so the calendar button, dialog and
                            ' date input type belong together for every date field.
                            .InputString = NSDTextBox.INPUT_STRING.DateNo

                            ' LostFocusDataChange is set only for the seven date fields and the
                            ' six zip-code fields, 13 entries in all. The other 58 entries never
                            ' set it in this method.
                            .LostFocusDataChange = True ' --> LostFocusSetDataCell を実行する
                            ' As in every Case, this is only the field name. The shared tail after
                            ' the Select appends the sentence ending. A Case that added the ending
                            ' itself would end up with it twice.
                            .InputCustomMsg = "交付年月日"
                        End With
                    Case Txt_Grant_No
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_2
                            .SetLabel = Me.Lbl_Nonstop_2
                            .AddLabelCtrl(GB_Grant, False)

                            ' Number replaces the ALL default. This is the only field set to
                            ' Number, and the only one disabled.
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            ' This field is registered like the others but disabled, so it shows a
                            ' value without taking input.
                            .SetTextBox.Enabled = False ' 入力不可

                            ' The grant number still gets a message, and the shared tail still
                            ' appends its suffix, even though the box takes no input.
                            .InputCustomMsg = "交付番号"
                        End With
                    Case Txt_Grant_ReferenceNo
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_3
                            .SetLabel = Me.Lbl_Nonstop_3
                            .AddLabelCtrl(GB_Grant, False)

                            ' This Case and the next keep the ALL default and set no button or
                            ' LostFocusDataChange. They set only the text box, label, group and
                            ' message.
                            .InputCustomMsg = "整理番号"
                        End With
                    Case Txt_Grant_Tantousya
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_4
                            .SetLabel = Me.Lbl_Nonstop_4
                            .AddLabelCtrl(GB_Grant, False)

                            .InputCustomMsg = "交付担当者"
                        End With
                    ' The business block starts here. Its five Cases, up to
                    ' Txt_Entrepreneur_Address2, all link to GB_A_Nonstop_1.
                    Case Txt_Entrepreneur_Name
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_5
                            .SetLabel = Me.Lbl_Nonstop_5
                            .AddLabelCtrl(GB_A_Nonstop_1, False)

                            .InputCustomMsg = "事業者(排出者) － 氏名又は名称"
                            ' Multiline here is what later adds the Ctrl+Enter hint to this
                            ' field's second message.
                            .SetTextBox.Multiline = True
                        End With
                    ' Each of the six zip-code fields pairs ZipCode input with
                    ' LostFocusDataChange. The date fields pair DateNo with the same flag, so in
                    ' this method the two settings always appear together.
                    Case Txt_Entrepreneur_ZipCode
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_6
                            .SetLabel = Me.Lbl_Nonstop_6
                            .AddLabelCtrl(GB_A_Nonstop_1, False)

                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True ' --> LostFocusSetDataCell を実行する

                            .InputCustomMsg = "事業者(排出者) － 郵便番号"
                        End With
                    ' Phone fields here and in every later block keep the ALL input type. Only
                    ' dates, zip codes and the grant number change it.
                    Case Txt_Entrepreneur_TelNo
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_7
                            .SetLabel = Me.Lbl_Nonstop_7
                            .AddLabelCtrl(GB_A_Nonstop_1, False)

                            .InputCustomMsg = "事業者(排出者) － 電話番号"
                        End With
                    ' Address rows come in upper and lower pairs. The lower row reuses the upper
                    ' row's label, and that reuse is what shifts all later label numbers.
                    Case Txt_Entrepreneur_Address1
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_8
                            .SetLabel = Me.Lbl_Nonstop_8
                            .AddLabelCtrl(GB_A_Nonstop_1, False)

                            .InputCustomMsg = "事業者(排出者) － 住所(上段)"
                        End With
                    Case Txt_Entrepreneur_Address2
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_9
                            ' Both address rows share Lbl_Nonstop_8. From here on, text-box and
                            ' label numbers differ by one (Txt_Nonstop_10 uses Lbl_Nonstop_9).
                            .SetLabel = Me.Lbl_Nonstop_8
                            .AddLabelCtrl(GB_A_Nonstop_1, False)

                            .InputCustomMsg = "事業者(排出者) － 住所(下段)"
                        End With
                    ' The business-site block mirrors the business block row for row: a multiline
                    ' name, a zip code, a phone and two location rows, all in GB_A_Nonstop_2.
                    Case Txt_Office_Name
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_10
                            ' Label numbering runs one behind the text boxes because of the shared
                            ' address label above.
                            .SetLabel = Me.Lbl_Nonstop_9
                            .AddLabelCtrl(GB_A_Nonstop_2, False)

                            .InputCustomMsg = "事業場(排出事業場) － 名称"
                            .SetTextBox.Multiline = True
                        End With

                    Case Txt_Office_ZipCode
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_11
                            .SetLabel = Me.Lbl_Nonstop_10
                            .AddLabelCtrl(GB_A_Nonstop_2, False)

                            ' Second of the six zip-code fields. Each zip-code field is the second
                            ' row of its block, right after a multiline name row.
                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True ' --> LostFocusSetDataCell を実行する

                            .InputCustomMsg = "事業場(排出事業場) － 郵便番号"
                        End With
                    Case Txt_Office_TelNo
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_12
                            .SetLabel = Me.Lbl_Nonstop_11
                            .AddLabelCtrl(GB_A_Nonstop_2, False)

                            .InputCustomMsg = "事業場(排出事業場) － 電話番号"
                        End With

                    Case Txt_Office_Address1
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_13
                            ' After this pair, text-box and label numbers differ by two,
                            ' Txt_Nonstop_14 against Lbl_Nonstop_12. The six unlabelled name boxes
                            ' that follow widen the gap to eight.
                            .SetLabel = Me.Lbl_Nonstop_12
                            .AddLabelCtrl(GB_A_Nonstop_2, False)

                            .InputCustomMsg = "事業場(排出事業場) － 所在地(上段)"
                        End With
                    Case Txt_Office_Address2
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_14
                            ' Both location rows share Lbl_Nonstop_12, as with the other two-row
                            ' fields.
                            .SetLabel = Me.Lbl_Nonstop_12
                            .AddLabelCtrl(GB_A_Nonstop_2, False)

                            .InputCustomMsg = "事業場(排出事業場) － 所在地(下段)"
                        End With
                    ' The six extra-item name boxes, Txt_Nonstop_15 to 20, sit between the
                    ' business-site and waste rows in index order. They match in number the
                    ' extra-item check boxes further down: two for ordinary waste and four for
                    ' special waste.
                    Case Txt_IndustrialWaste_Kind1_Space1_Name
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            ' No SetLabel is assigned for the extra-item name boxes, so these rows
                            ' have no label to recolour. Only the group box is linked.
                            .SetTextBox = Me.Txt_Nonstop_15
                            ' (固定名称で表示)
                            Call .AddLabelCtrl(GB_A_Nonstop_4, False)

                            .InputCustomMsg = "普通の産業廃棄物 － 追加項目の名称1"
                        End With
                    Case Txt_IndustrialWaste_Kind1_Space2_Name
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_16
                            ' (固定名称で表示)
                            Call .AddLabelCtrl(GB_A_Nonstop_4, False)

                            .InputCustomMsg = "普通の産業廃棄物 － 追加項目の名称2"
                        End With
                    ' The special-waste name boxes move to GB_A_Nonstop_5. The special-waste check
                    ' boxes in slots 24 to 45 are linked to that same group.
                    Case Txt_IndustrialWaste_Kind2_Space1_Name
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_17
                            ' (固定名称で表示)
                            Call .AddLabelCtrl(GB_A_Nonstop_5, False)

                            .InputCustomMsg = "特別管理産業廃棄物 － 追加項目の名称1"

                        End With
                    Case Txt_IndustrialWaste_Kind2_Space2_Name
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_18
                            ' (固定名称で表示)
                            Call .AddLabelCtrl(GB_A_Nonstop_5, False)

                            .InputCustomMsg = "特別管理産業廃棄物 － 追加項目の名称2"
                        End With
                    Case Txt_IndustrialWaste_Kind2_Space3_Name
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_19
                            ' (固定名称で表示)
                            Call .AddLabelCtrl(GB_A_Nonstop_5, False)

                            .InputCustomMsg = "特別管理産業廃棄物 － 追加項目の名称3"
                        End With
                    Case Txt_IndustrialWaste_Kind2_Space4_Name
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_20
                            ' (固定名称で表示)
                            Call .AddLabelCtrl(GB_A_Nonstop_5, False)

                            .InputCustomMsg = "特別管理産業廃棄物 － 追加項目の名称4"
                        End With
                    Case Txt_IndustrialWaste_Suu1
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_21
                            ' Labels resume at Lbl_Nonstop_13, so Txt_Nonstop_21 is eight ahead of
                            ' its label. That is six for the unlabelled name boxes plus one each
                            ' for the shared address and location labels.
                            .SetLabel = Me.Lbl_Nonstop_13
                            .AddLabelCtrl(GB_A_Nonstop_3, False)

                            ' Each message of a pair ends in upper or lower row (上段/下段). Both rows
                            ' point to the same label, so the message is what tells them apart.
                            .InputCustomMsg = "産業廃棄物 － 数量（及び単位）(上段)"
                        End With
                    Case Txt_IndustrialWaste_Suu2
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_22
                            ' Suu1 and Suu2 share Lbl_Nonstop_13. The same pairing applies to
                            ' packing, hazardous substance, disposal method and the three remark
                            ' rows.
                            .SetLabel = Me.Lbl_Nonstop_13
                            .AddLabelCtrl(GB_A_Nonstop_3, False)

                            .InputCustomMsg = "産業廃棄物 － 数量（及び単位）(下段)"
                        End With
                    ' From Txt_IndustrialWaste_Suu1 to Txt_IndustrialWaste_Bikou3, all twelve rows
                    ' sit in GB_A_Nonstop_3 and keep the ALL input type.
                    Case Txt_IndustrialWaste_Nusigata1
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_23
                            .SetLabel = Me.Lbl_Nonstop_14
                            .AddLabelCtrl(GB_A_Nonstop_3, False)

                            .InputCustomMsg = "産業廃棄物 － 荷姿(上段)"
                        End With
                    Case Txt_IndustrialWaste_Nusigata2
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_24
                            .SetLabel = Me.Lbl_Nonstop_14
                            .AddLabelCtrl(GB_A_Nonstop_3, False)

                            .InputCustomMsg = "産業廃棄物 － 荷姿(下段)"
                        End With
                    ' The waste name is a single row with its own label, Lbl_Nonstop_15. It sits
                    ' between the paired packing rows and the paired hazardous-substance rows.
                    Case Txt_IndustrialWaste_SangyouHaikibutu_Name
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_25
                            .SetLabel = Me.Lbl_Nonstop_15
                            .AddLabelCtrl(GB_A_Nonstop_3, False)

                            .InputCustomMsg = "産業廃棄物 － 産業廃棄物の名称"
                        End With
                    Case Txt_IndustrialWaste_YuugaiBussitu1
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_26
                            .SetLabel = Me.Lbl_Nonstop_16
                            .AddLabelCtrl(GB_A_Nonstop_3, False)

                            .InputCustomMsg = "産業廃棄物 － 有害物質等(上段)"
                        End With
                    Case Txt_IndustrialWaste_YuugaiBussitu2
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_27
                            .SetLabel = Me.Lbl_Nonstop_16
                            .AddLabelCtrl(GB_A_Nonstop_3, False)

                            .InputCustomMsg = "産業廃棄物 － 有害物質等(下段)"
                        End With
                    Case Txt_IndustrialWaste_SyobunHouhou1
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_28
                            .SetLabel = Me.Lbl_Nonstop_17
                            .AddLabelCtrl(GB_A_Nonstop_3, False)

                            .InputCustomMsg = "産業廃棄物 － 処分方法(上段)"
                        End With
                    Case Txt_IndustrialWaste_SyobunHouhou2
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_29
                            .SetLabel = Me.Lbl_Nonstop_17
                            .AddLabelCtrl(GB_A_Nonstop_3, False)

                            .InputCustomMsg = "産業廃棄物 － 処分方法(下段)"
                        End With
                    ' The remarks field has three rows sharing Lbl_Nonstop_18. This is the only
                    ' label used by three text boxes; every other shared label serves two.
                    Case Txt_IndustrialWaste_Bikou1
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_30
                            .SetLabel = Me.Lbl_Nonstop_18
                            .AddLabelCtrl(GB_A_Nonstop_3, False)

                            .InputCustomMsg = "産業廃棄物 － 備考・通信欄(上段)"
                        End With
                    Case Txt_IndustrialWaste_Bikou2
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_31
                            .SetLabel = Me.Lbl_Nonstop_18
                            .AddLabelCtrl(GB_A_Nonstop_3, False)

                            .InputCustomMsg = "産業廃棄物 － 備考・通信欄(中段)"
                        End With
                    Case Txt_IndustrialWaste_Bikou3
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_32
                            .SetLabel = Me.Lbl_Nonstop_18
                            .AddLabelCtrl(GB_A_Nonstop_3, False)

                            .InputCustomMsg = "産業廃棄物 － 備考・通信欄(下段)"
                        End With
                    Case Txt_IntermediateTreatmentIndustrialWaste_Name1
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_33
                            ' Unlike the other upper and lower pairs, these two rows have separate
                            ' labels, Lbl_Nonstop_19 and Lbl_Nonstop_20. They are the only text
                            ' rows in GB_A_Nonstop_6.
                            .SetLabel = Me.Lbl_Nonstop_19
                            .AddLabelCtrl(GB_A_Nonstop_6, False)

                            .InputCustomMsg = "中間処理産業廃棄物 － 管理票交付者(処分委託者)の氏名又は名称及び管理票の交付番号(登録番号)(上段)"
                        End With
                    Case Txt_IntermediateTreatmentIndustrialWaste_Name2
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_34
                            .SetLabel = Me.Lbl_Nonstop_20
                            .AddLabelCtrl(GB_A_Nonstop_6, False)

                            .InputCustomMsg = "中間処理産業廃棄物 － 管理票交付者(処分委託者)の氏名又は名称及び管理票の交付番号(登録番号)(下段)"
                        End With
                    ' The final-disposal-place block, Txt_Nonstop_35 to 37, has a single address
                    ' row rather than a pair, and each row has its own label, 21 to 23.
                    Case Txt_PlaceFinalDisposal_Name
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_35
                            .SetLabel = Me.Lbl_Nonstop_21
                            .AddLabelCtrl(GB_A_Nonstop_7, False)

                            .InputCustomMsg = "最終処分の場所 － 名称"
                        End With
                    Case Txt_PlaceFinalDisposal_Address
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_36
                            .SetLabel = Me.Lbl_Nonstop_22
                            .AddLabelCtrl(GB_A_Nonstop_7, False)

                            .InputCustomMsg = "最終処分の場所 － 所在地"
                        End With

                    Case Txt_PlaceFinalDisposal_Tel
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_37
                            .SetLabel = Me.Lbl_Nonstop_23
                            .AddLabelCtrl(GB_A_Nonstop_7, False)

                            .InputCustomMsg = "最終処分の場所 － 電話番号"
                        End With
                    ' This starts four five-row blocks, groups 8 to 11, with one shared layout: a
                    ' multiline name, a zip code, a phone and an address pair sharing one label.
                    Case Txt_ConveyanceTrustee_Name
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_38
                            .SetLabel = Me.Lbl_Nonstop_24
                            .AddLabelCtrl(GB_A_Nonstop_8, False)

                            .InputCustomMsg = "運搬受託者 － 氏名又は名称"
                            ' With this one, four of the six Multiline names are now set. The
                            ' other two are the business-site name above and the transshipment
                            ' name below. The business name is the first of the six.
                            .SetTextBox.Multiline = True
                        End With

                    Case Txt_ConveyanceTrustee_ZipCode
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_39
                            .SetLabel = Me.Lbl_Nonstop_25
                            .AddLabelCtrl(GB_A_Nonstop_8, False)

                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True ' --> LostFocusSetDataCell を実行する

                            .InputCustomMsg = "運搬受託者 － 郵便番号"
                        End With
                    Case Txt_ConveyanceTrustee_Tel
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_40
                            .SetLabel = Me.Lbl_Nonstop_26
                            .AddLabelCtrl(GB_A_Nonstop_8, False)

                            .InputCustomMsg = "運搬受託者 － 電話番号"
                        End With
                    Case Txt_ConveyanceTrustee_Address1
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_41
                            .SetLabel = Me.Lbl_Nonstop_27
                            .AddLabelCtrl(GB_A_Nonstop_8, False)

                            .InputCustomMsg = "運搬受託者 － 住所(上段)"
                        End With
                    Case Txt_ConveyanceTrustee_Address2
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_42
                            .SetLabel = Me.Lbl_Nonstop_27
                            .AddLabelCtrl(GB_A_Nonstop_8, False)

                            .InputCustomMsg = "運搬受託者 － 住所(下段)"
                        End With
                    ' This block copies the conveyance trustee layout row for row but links to
                    ' GB_A_Nonstop_9 and uses labels 28 to 31.
                    Case Txt_ConveyanceTrustee_Office_Name
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_43
                            .SetLabel = Me.Lbl_Nonstop_28
                            .AddLabelCtrl(GB_A_Nonstop_9, False)

                            .InputCustomMsg = "運搬先の事業場(処分事業場) － 名称"
                            .SetTextBox.Multiline = True
                        End With

                    Case Txt_ConveyanceTrustee_Office_ZipCode
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_44
                            .SetLabel = Me.Lbl_Nonstop_29
                            .AddLabelCtrl(GB_A_Nonstop_9, False)

                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True ' --> LostFocusSetDataCell を実行する

                            .InputCustomMsg = "運搬先の事業場(処分事業場) － 郵便番号"
                        End With
                    Case Txt_ConveyanceTrustee_Office_Tel
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_45
                            .SetLabel = Me.Lbl_Nonstop_30
                            .AddLabelCtrl(GB_A_Nonstop_9, False)

                            .InputCustomMsg = "運搬先の事業場(処分事業場) － 電話番号"
                        End With
                    Case Txt_ConveyanceTrustee_Office_Address1
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_46
                            .SetLabel = Me.Lbl_Nonstop_31
                            .AddLabelCtrl(GB_A_Nonstop_9, False)

                            .InputCustomMsg = "運搬先の事業場(処分事業場) － 所在地(上段)"
                        End With
                    Case Txt_ConveyanceTrustee_Office_Address2
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_47
                            .SetLabel = Me.Lbl_Nonstop_31
                            .AddLabelCtrl(GB_A_Nonstop_9, False)

                            .InputCustomMsg = "運搬先の事業場(処分事業場) － 所在地(下段)"
                        End With
                    ' The same five-row layout again, in GB_A_Nonstop_10, with labels 32 to 35 and
                    ' the address pair on Lbl_Nonstop_35.
                    Case Txt_DisposalTrustee_Name
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_48
                            .SetLabel = Me.Lbl_Nonstop_32
                            .AddLabelCtrl(GB_A_Nonstop_10, False)

                            .InputCustomMsg = "処分受託者 － 氏名又は名称"
                            .SetTextBox.Multiline = True
                        End With

                    Case Txt_DisposalTrustee_ZipCode
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_49
                            .SetLabel = Me.Lbl_Nonstop_33
                            .AddLabelCtrl(GB_A_Nonstop_10, False)

                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True ' --> LostFocusSetDataCell を実行する

                            .InputCustomMsg = "処分受託者 － 郵便番号"
                        End With
                    Case Txt_DisposalTrustee_Tel
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_50
                            .SetLabel = Me.Lbl_Nonstop_34
                            .AddLabelCtrl(GB_A_Nonstop_10, False)

                            .InputCustomMsg = "処分受託者 － 電話番号"
                        End With
                    Case Txt_DisposalTrustee_Address1
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_51
                            .SetLabel = Me.Lbl_Nonstop_35
                            .AddLabelCtrl(GB_A_Nonstop_10, False)

                            .InputCustomMsg = "処分受託者 － 住所(上段)"
                        End With
                    Case Txt_DisposalTrustee_Address2
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_52
                            .SetLabel = Me.Lbl_Nonstop_35
                            .AddLabelCtrl(GB_A_Nonstop_10, False)

                            .InputCustomMsg = "処分受託者 － 住所(下段)"
                        End With
                    ' The last five-row block, in GB_A_Nonstop_11, uses labels 36 to 39, and its
                    ' name is the sixth Multiline field.
                    Case Txt_DisposalTrustee_Transshipment_Name
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_53
                            .SetLabel = Me.Lbl_Nonstop_36
                            .AddLabelCtrl(GB_A_Nonstop_11, False)

                            .InputCustomMsg = "積替え又は保管 － 名称"
                            .SetTextBox.Multiline = True
                        End With

                    Case Txt_DisposalTrustee_Transshipment_ZipCode
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_54
                            .SetLabel = Me.Lbl_Nonstop_37
                            .AddLabelCtrl(GB_A_Nonstop_11, False)

                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True ' --> LostFocusSetDataCell を実行する

                            .InputCustomMsg = "積替え又は保管 － 郵便番号"
                        End With
                    Case Txt_DisposalTrustee_Transshipment_Tel
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_55
                            .SetLabel = Me.Lbl_Nonstop_38
                            .AddLabelCtrl(GB_A_Nonstop_11, False)

                            .InputCustomMsg = "積替え又は保管 － 電話番号"
                        End With
                    Case Txt_DisposalTrustee_Transshipment_Address1
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_56
                            .SetLabel = Me.Lbl_Nonstop_39
                            .AddLabelCtrl(GB_A_Nonstop_11, False)

                            .InputCustomMsg = "積替え又は保管 － 所在地(上段)"
                        End With
                    Case Txt_DisposalTrustee_Transshipment_Address2
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_57
                            .SetLabel = Me.Lbl_Nonstop_39
                            .AddLabelCtrl(GB_A_Nonstop_11, False)

                            .InputCustomMsg = "積替え又は保管 － 所在地(下段)"
                        End With
                    ' The conveyance block holds two names, a date and a collected quantity, each
                    ' with its own label from 40 to 43, all in GB_A_Nonstop_12.
                    Case Txt_TrustOfConveyance_Name1
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_58
                            .SetLabel = Me.Lbl_Nonstop_40
                            .AddLabelCtrl(GB_A_Nonstop_12, False)

                            ' Both name rows here stay single-line unless made multiline
                            ' elsewhere, so the shared tail adds no Ctrl+Enter hint to them.
                            .InputCustomMsg = "運搬の受託 － 受託者の氏名又は名称"
                        End With
                    Case Txt_TrustOfConveyance_Name2
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_59
                            .SetLabel = Me.Lbl_Nonstop_41
                            .AddLabelCtrl(GB_A_Nonstop_12, False)

                            .InputCustomMsg = "運搬の受託 － 運搬担当者の氏名"
                        End With
                    ' Second of the seven date fields. Its setup repeats the grant date's: its own
                    ' button, a new calendar dialog, DateNo input and LostFocusDataChange.
                    Case Txt_TrustOfConveyance_Date_YMD
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_60
                            .SetLabel = Me.Lbl_Nonstop_42
                            .AddLabelCtrl(GB_A_Nonstop_12, False)

                            .SetButton = Me.Btn_Nonstop_2
                            .SetDialogForm = New Dialog_Calender()
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo

                            .LostFocusDataChange = True ' --> LostFocusSetDataCell を実行する
                            .InputCustomMsg = "運搬の受託 － 運搬終了年月日"
                        End With
                    ' This quantity row keeps the ALL input type. Number is used only for the
                    ' grant number.
                    Case Txt_TrustOfConveyance_Suu
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_61
                            .SetLabel = Me.Lbl_Nonstop_43
                            .AddLabelCtrl(GB_A_Nonstop_12, False)

                            .InputCustomMsg = "運搬の受託 － 有価物拾集量"
                        End With
                    ' The disposal block has two names and two dates, end of disposal and end of
                    ' final disposal. The dates use Btn_Nonstop_3 and Btn_Nonstop_4.
                    Case Txt_CommissionOfDisposal_Name1
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_62
                            .SetLabel = Me.Lbl_Nonstop_44
                            .AddLabelCtrl(GB_A_Nonstop_13, False)

                            .InputCustomMsg = "処分の委託 － 受託者の氏名又は名称"
                        End With
                    Case Txt_CommissionOfDisposal_Name2
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_63
                            .SetLabel = Me.Lbl_Nonstop_45
                            .AddLabelCtrl(GB_A_Nonstop_13, False)

                            .InputCustomMsg = "処分の委託 － 処分担当者の氏名"
                        End With
                    Case Txt_CommissionOfDisposal_Date1_YMD
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_64
                            .SetLabel = Me.Lbl_Nonstop_46
                            .AddLabelCtrl(GB_A_Nonstop_13, False)

                            .SetButton = Me.Btn_Nonstop_3
                            .SetDialogForm = New Dialog_Calender()
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo

                            .LostFocusDataChange = True ' --> LostFocusSetDataCell を実行する
                            .InputCustomMsg = "処分の委託 － 処分終了年月日"
                        End With
                    ' Each date Case builds its own Dialog_Calender, so a full pass of the loop
                    ' leaves seven dialog instances, one per date field.
                    Case Txt_CommissionOfDisposal_Date2_YMD
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_65
                            .SetLabel = Me.Lbl_Nonstop_47
                            .AddLabelCtrl(GB_A_Nonstop_13, False)

                            .SetButton = Me.Btn_Nonstop_4
                            .SetDialogForm = New Dialog_Calender()
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo

                            .LostFocusDataChange = True ' --> LostFocusSetDataCell を実行する
                            .InputCustomMsg = "処分の委託 － 最終処分終了年月日"
                        End With
                    ' As in the earlier final-disposal-place block, these three rows have one
                    ' label each, 48 to 50, and a single address row.
                    Case Txt_PlaceWhichPerformedFinalDisposal_Name
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_66
                            .SetLabel = Me.Lbl_Nonstop_48
                            .AddLabelCtrl(GB_A_Nonstop_14, False)

                            .InputCustomMsg = "最終処分を行った場所 － 名称"
                        End With

                    Case Txt_PlaceWhichPerformedFinalDisposal_Address
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_67
                            .SetLabel = Me.Lbl_Nonstop_49
                            .AddLabelCtrl(GB_A_Nonstop_14, False)

                            .InputCustomMsg = "最終処分を行った場所 － 所在地"
                        End With
                    Case Txt_PlaceWhichPerformedFinalDisposal_Tel
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_68
                            .SetLabel = Me.Lbl_Nonstop_50
                            .AddLabelCtrl(GB_A_Nonstop_14, False)

                            .InputCustomMsg = "最終処分を行った場所 － 電話番号"
                        End With
                    ' The last three rows are collation dates with Btn_Nonstop_5 to 7. In number
                    ' they match the three move entries placed on TabPage5 further down.
                    Case Txt_CollationCheck_Date_B_YMD
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_69
                            .SetLabel = Me.Lbl_Nonstop_51
                            .AddLabelCtrl(GB_A_Nonstop_15, False)

                            .SetButton = Me.Btn_Nonstop_5
                            .SetDialogForm = New Dialog_Calender()
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo

                            .LostFocusDataChange = True ' --> LostFocusSetDataCell を実行する
                            .InputCustomMsg = "照合確認 － B2票(年月日)"
                        End With
                    Case Txt_CollationCheck_Date_D_YMD
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_70
                            .SetLabel = Me.Lbl_Nonstop_52
                            .AddLabelCtrl(GB_A_Nonstop_15, False)

                            .SetButton = Me.Btn_Nonstop_6
                            .SetDialogForm = New Dialog_Calender()
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo

                            .LostFocusDataChange = True ' --> LostFocusSetDataCell を実行する
                            .InputCustomMsg = "照合確認 － D票(年月日)"
                        End With
                    ' Txt_CollationCheck_Date_E_YMD is both the array's upper bound and the last
                    ' Case, so the top slot is always wired to Txt_Nonstop_71.
                    Case Txt_CollationCheck_Date_E_YMD
                        With ClsRef_DKind.Cls_TextBox(Int_L)
                            .SetTextBox = Me.Txt_Nonstop_71
                            .SetLabel = Me.Lbl_Nonstop_53
                            .AddLabelCtrl(GB_A_Nonstop_15, False)

                            .SetButton = Me.Btn_Nonstop_7
                            .SetDialogForm = New Dialog_Calender()
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo

                            .LostFocusDataChange = True ' --> LostFocusSetDataCell を実行する
                            .InputCustomMsg = "照合確認 － E票(年月日)"
                        End With
                End Select

                ' Messages are finished here, after the Select. Each Case therefore sets only the
                ' field name, and the shared suffix and hint are added in one place for all 71
                ' entries.
                With ClsRef_DKind.Cls_TextBox(Int_L)
                    ' The suffix is added only to a non-empty message. For example "交付年月日" becomes
                    ' "交付年月日を入力します。". An index with no Case gets no text.
                    If (String.IsNullOrEmpty(.InputCustomMsg) = False) Then
                        .InputCustomMsg &= "を入力します。"
                    End If

                    ' Only the fields set Multiline above get the Ctrl+Enter hint. The Nothing
                    ' check covers an index whose Case set no text box.
                    If (.SetTextBox IsNot Nothing AndAlso .SetTextBox.Multiline) Then
                        ' The hint is kept in InputCustomMsg2, apart from the field sentence, so
                        ' that sentence reads the same for single-line and multiline boxes. The
                        ' test reads Multiline from the form's own text box, so a box made
                        ' multiline before this point gets the hint too, not only the six set in
                        ' this method.
                        .InputCustomMsg2 = " (改行入力:<Ctrl>+<Enter>)"
                    End If
                End With

                ' Each entry is added after its messages are final. If this method runs again on
                ' the same ClsRef_DKind, it appends to the existing list.
                ClsRef_DKind.Cls_TextBoxList.Add(ClsRef_DKind.Cls_TextBox(Int_L))
                ' Called last for each index, after the Case settings, the messages and the list
                ' add, so it receives the entry with all of those already in place.
                Call InitControl_TextBox_SetStdInfo(ClsRef_DKind.Cls_TextBox(Int_L))
            Next Int_L


            ' Upper bound 49 gives 50 slots, 0 to 49. That matches the 50 check boxes mapped
            ' below.
            ReDim ClsRef_DKind.Cls_CheckBox(49)

            ' The text-box index constants are reused here only as numbers. The check box in slot
            ' Txt_Grant_No has no tie to the grant number field.
            For Int_L = Txt_Grant_YMD To 49

                ' The check box object is created before the Select. An index that falls to Case
                ' Else keeps a new, unconfigured object in the array.
                ClsRef_DKind.Cls_CheckBox(Int_L) = New NSDCheckBox
                With ClsRef_DKind.Cls_CheckBox(Int_L)
                    ' GetCursorKeyEvents and PaintBorder are set only for check boxes. The
                    ' text-box loop never sets them.
                    .GetCursorKeyEvents = True
                    .BackColorChange = True
                    .LabelColorChange = True
                    ' PaintBorder is on for all 50 boxes. BorderWidth changes only for the six
                    ' extra-item boxes in the Select: slots 21 and 22, and 42 to 45.
                    .PaintBorder = True
                    .SetToolStripStatusLabel = Me.ToolStripStatusLabel1
                    .SetToolStripStatusLabel2 = Me.ToolStripStatusLabel2
                End With

                ' Each slot maps to one form check box: Chk_IndustrialWaste_Kind1 and Kind2 for
                ' the headers, Kind1_1 to 22, Kind2_1 to 22, then Chk_IndustrialWaste_1 to 4.
                Select Case Int_L

                    ' Slot order is the ordinary-waste header, its 22 items, the special-waste
                    ' header, its 22 items, then the four "as stated" boxes. The literal ranges in
                    ' the second Select below depend on this order.
                    Case Txt_Grant_YMD
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1
                        ' CustomMsg is the check-box counterpart of InputCustomMsg. It holds only
                        ' the quoted item name until the suffix after the Select completes it.
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「種類(普通の産業廃棄物)」"

                    Case Txt_Grant_No
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1_1
                        ' The number at the front of each item message is part of the displayed
                        ' text. Nothing in this method reads or checks it.
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「0100 燃えがら」"
                    Case Txt_Grant_ReferenceNo
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1_2
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「0200 汚泥」"
                    Case Txt_Grant_Tantousya
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1_3
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「0300 廃油」"
                    Case Txt_Entrepreneur_Name
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1_4
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「0400 廃酸」"
                    Case Txt_Entrepreneur_ZipCode
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1_5
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「0500 廃アルカリ」"
                    Case Txt_Entrepreneur_TelNo
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1_6
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「0600 廃プラスチック類」"
                    Case Txt_Entrepreneur_Address1
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1_7
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「0700 紙くず」"
                    Case Txt_Entrepreneur_Address2
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1_8
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「0800 木くず」"
                    Case Txt_Office_Name
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1_9
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「0900 繊維くず」"
                    Case Txt_Office_ZipCode
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1_10
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「1000 動植物性残さ」"
                    Case Txt_Office_TelNo
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1_11
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「1100 ゴムくず」"
                    Case Txt_Office_Address1
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1_12
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「1200 金属くず」"
                    Case Txt_Office_Address2
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1_13
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「1300 ガラス・コンクリート・陶磁器くず」"
                    Case Txt_IndustrialWaste_Kind1_Space1_Name
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1_14
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「1400 鉱さい」"
                    Case Txt_IndustrialWaste_Kind1_Space2_Name
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1_15
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「1500 がれき類」"
                    Case Txt_IndustrialWaste_Kind2_Space1_Name
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1_16
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「1600 家畜のふん尿」"
                    Case Txt_IndustrialWaste_Kind2_Space2_Name
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1_17
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「1700 家畜の死体」"
                    Case Txt_IndustrialWaste_Kind2_Space3_Name
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1_18
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「1800 ばいじん」"
                    Case Txt_IndustrialWaste_Kind2_Space4_Name
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1_19
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「1900 13号廃棄物」"
                    Case Txt_IndustrialWaste_Suu1
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1_20
                        ' Slot 20 is the last numbered ordinary-waste item. Slots 21 and 22 are
                        ' the two extra items whose messages match the name boxes Txt_Nonstop_15
                        ' and 16.
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「4000 動物系固形不要物」"
                    Case Txt_IndustrialWaste_Suu2
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1_21
                        ' The two extra-item boxes in each group get a border width of 2. All
                        ' other boxes keep the default width.
                        ClsRef_DKind.Cls_CheckBox(Int_L).BorderWidth = 2
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「普通の産業廃棄物 － 追加項目1」"
                    Case Txt_IndustrialWaste_Nusigata1
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind1_22
                        ClsRef_DKind.Cls_CheckBox(Int_L).BorderWidth = 2
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「普通の産業廃棄物 － 追加項目2」"

                    ' Slot 23 is the special-waste header. It uses Txt_IndustrialWaste_Nusigata2
                    ' only for its number, and the second Select links it to GB_A_Nonstop_3, the
                    ' same as slot 0.
                    Case Txt_IndustrialWaste_Nusigata2
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「種類(特別管理産業廃棄物)」"
                    Case Txt_IndustrialWaste_SangyouHaikibutu_Name
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2_1
                        ' Special-waste items start at slot 24 and run to slot 45, with four extra
                        ' items at the end.
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「7000 引火性廃油」"
                    Case Txt_IndustrialWaste_YuugaiBussitu1
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2_2
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「7010 引火性廃油(有害)」"
                    Case Txt_IndustrialWaste_YuugaiBussitu2
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2_3
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「7100 強酸」"
                    Case Txt_IndustrialWaste_SyobunHouhou1
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2_4
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「7110 強酸(有害)」"
                    Case Txt_IndustrialWaste_SyobunHouhou2
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2_5
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「7200 強アルカリ」"
                    Case Txt_IndustrialWaste_Bikou1
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2_6
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「7210 強アルカリ(有害)」"
                    Case Txt_IndustrialWaste_Bikou2
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2_7
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「7300 感染性廃棄物」"
                    Case Txt_IndustrialWaste_Bikou3
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2_8
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「7410 PCB等」"
                    Case Txt_IntermediateTreatmentIndustrialWaste_Name1
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2_9
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「7421 廃石綿等」"
                    Case Txt_IntermediateTreatmentIndustrialWaste_Name2
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2_10
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「7422 指定下水汚泥」"
                    Case Txt_PlaceFinalDisposal_Name
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2_11
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「7423 鉱さい(有害)」"
                    Case Txt_PlaceFinalDisposal_Address
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2_12
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「7424 燃えがら(有害)」"
                    Case Txt_PlaceFinalDisposal_Tel
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2_13
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「7425 廃油(有害)」"
                    Case Txt_ConveyanceTrustee_Name
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2_14
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「7426 汚泥(有害)」"
                    Case Txt_ConveyanceTrustee_ZipCode
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2_15
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「7427 廃酸(有害)」"
                    Case Txt_ConveyanceTrustee_Tel
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2_16
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「7428 廃アルカリ(有害)」"
                    Case Txt_ConveyanceTrustee_Address1
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2_17
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「7429 ばいじん(有害)」"

                    Case Txt_ConveyanceTrustee_Address2
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2_18
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「7430 13号廃棄物(有害)」"
                    Case Txt_ConveyanceTrustee_Office_Name
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2_19
                        ' The four special-waste extra items, slots 42 to 45, get the same width 2
                        ' as the two ordinary-waste extra items at slots 21 and 22.
                        ClsRef_DKind.Cls_CheckBox(Int_L).BorderWidth = 2
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「特別管理産業廃棄物 － 追加項目1」"
                    Case Txt_ConveyanceTrustee_Office_ZipCode
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2_20
                        ClsRef_DKind.Cls_CheckBox(Int_L).BorderWidth = 2
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「特別管理産業廃棄物 － 追加項目2」"
                    Case Txt_ConveyanceTrustee_Office_Tel
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2_21
                        ClsRef_DKind.Cls_CheckBox(Int_L).BorderWidth = 2
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「特別管理産業廃棄物 － 追加項目3」"
                    Case Txt_ConveyanceTrustee_Office_Address1
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_Kind2_22
                        ClsRef_DKind.Cls_CheckBox(Int_L).BorderWidth = 2
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「特別管理産業廃棄物 － 追加項目4」"
                    Case Txt_ConveyanceTrustee_Office_Address2
                        ' Slots 46 to 49 switch to Chk_IndustrialWaste_1 to 4. These belong to the
                        ' intermediate-treatment and final-disposal sections rather than the
                        ' waste-type lists.
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_1
                        ' These four boxes get their label group here. Their slots fall outside
                        ' every range in the second Select below, so no group is added twice.
                        ClsRef_DKind.Cls_CheckBox(Int_L).AddLabelCtrl(Me.GB_A_Nonstop_6)
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「中間処理産業廃棄物 － 帳簿記載のとおり」"
                    Case Txt_DisposalTrustee_Name
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_2
                        ClsRef_DKind.Cls_CheckBox(Int_L).AddLabelCtrl(Me.GB_A_Nonstop_6)
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「中間処理産業廃棄物 － 当欄記載のとおり」"

                    Case Txt_DisposalTrustee_ZipCode
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_3
                        ' The final-disposal pair links to GB_A_Nonstop_7, the group that also
                        ' holds the text rows Txt_Nonstop_35 to 37.
                        ClsRef_DKind.Cls_CheckBox(Int_L).AddLabelCtrl(Me.GB_A_Nonstop_7)
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「最終処分の場所 － 委託契約書記載のとおり」"
                    Case Txt_DisposalTrustee_Tel
                        ClsRef_DKind.Cls_CheckBox(Int_L).SetCheckBox = Me.Chk_IndustrialWaste_4
                        ClsRef_DKind.Cls_CheckBox(Int_L).AddLabelCtrl(Me.GB_A_Nonstop_7)
                        ClsRef_DKind.Cls_CheckBox(Int_L).CustomMsg = "「最終処分の場所 － 当欄記載のとおり」"

                    ' The first index without a mapping ends the loop. That slot skips the message
                    ' suffix and InitControl_CheckBox_SetStdInfo, and every later slot stays
                    ' Nothing.
                    Case Else
                        Exit For
                End Select

                With ClsRef_DKind.Cls_CheckBox(Int_L)
                    If (String.IsNullOrEmpty(.CustomMsg) = False) Then
                        ' For example "「0100 燃えがら」" becomes "「0100 燃えがら」の場合はチェックを付けます。".
                        .CustomMsg &= "の場合はチェックを付けます。"
                    End If
                End With

                ' These ranges line up with the first Select only while Txt_Grant_YMD is 0 and the
                ' constants run in Case order. Then the Kind1 items sit at 1 to 22, the Kind2
                ' header at 23 (Txt_IndustrialWaste_Nusigata2), the Kind2 items at 24 to 45, and
                ' the four "as stated" boxes at 46 to 49.
                Select Case Int_L
                    ' The two header boxes are linked to the group that holds the waste name,
                    ' quantity and packing rows.
                    Case Txt_Grant_YMD, Txt_IndustrialWaste_Nusigata2
                        ' Both headers share GB_A_Nonstop_3, the group of the waste rows, not
                        ' GB_A_Nonstop_4 or 5 where their items are linked.
                        ClsRef_DKind.Cls_CheckBox(Int_L).AddLabelCtrl(Me.GB_A_Nonstop_3)

                    ' Slots 1 to 22 are the ordinary-waste items, including its two extra items.
                    Case 1 To 22 ' 産業廃棄物
                        ' Slots 21 and 22 fall in this range, so the two ordinary-waste extra-item
                        ' boxes join GB_A_Nonstop_4 with the numbered items and the two name
                        ' boxes.
                        ClsRef_DKind.Cls_CheckBox(Int_L).AddLabelCtrl(Me.GB_A_Nonstop_4)

                    ' Slots 24 to 45 are the special-waste items, including its four extra items.
                    ' Slot 23, the header, is handled in the first Case.
                    Case 24 To 45 ' 特別管理産業廃棄物
                        ' Slots 42 to 45, the special-waste extra items, fall in this range and
                        ' join GB_A_Nonstop_5 with the four special-waste name boxes.
                        ClsRef_DKind.Cls_CheckBox(Int_L).AddLabelCtrl(Me.GB_A_Nonstop_5)
                End Select

                ' Reached only by slots that did not take Case Else. It runs after both the
                ' message suffix and the group links are set for that slot.
                Call InitControl_CheckBox_SetStdInfo(ClsRef_DKind.Cls_CheckBox(Int_L))
            Next Int_L


            ' The move-info object and control list are created only when missing. An existing one
            ' is reused and appended to.
            If ClsRef_DKind.Cls_CtrlMoveInfo Is Nothing Then ClsRef_DKind.Cls_CtrlMoveInfo = New NSDControlMove.NSD_C_MoveInfo
            ' Like the move info, the control list survives repeated calls. CtrlParam carries the
            ' whole ClsRef_DKind, including both, into each InitControl_SetDenpyouCtrlInfo call.
            If ClsRef_DKind.Cls_CtrlList Is Nothing Then ClsRef_DKind.Cls_CtrlList = New ArrayList

            ' Int_MIndex is never incremented in this loop. It ends only because
            ' InitControl_SetDenpyouCtrlInfo advances it past 120.
            Dim CtrlParam As New NSD_PG_DenpyouCtrlSettingInfo
            With CtrlParam
                ' Cls_DKind is set once before the loop and stays the same for all 121 entries.
                ' Only Int_CStyle and Ctrl_TabPage change between passes.
                .Cls_DKind = ClsRef_DKind

                ' Indices 0 to 120 give 121 move entries. The text-box style is used 71 times and
                ' the check-box style 50 times, the same as the 71 text boxes and 50 check boxes
                ' registered above.
                Do While .Int_MIndex <= 120
                    ' The tab page is cleared on every pass, so an index that sets no page is
                    ' registered with none. It does not inherit the previous index's page.
                    .Ctrl_TabPage = Nothing
                    ' Every index from 0 to 120 falls in exactly one Case below. So Int_CStyle,
                    ' which is not cleared at the top of the pass like Ctrl_TabPage, is still set
                    ' fresh on every pass.
                    Select Case .Int_MIndex

                        ' The first four entries are the grant fields, which sit outside the tab
                        ' pages.
                        Case 0 To 3

                            ' These four entries match in number the grant text boxes
                            ' Txt_Nonstop_1 to 4, including the disabled grant number.
                            .Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox

                        ' Ten text boxes on the first page: five for the business and five for the
                        ' business site.
                        Case 4 To 13

                            .Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                            ' Only text-box entries are placed on TabPage1, TabPage4 and TabPage5.
                            ' Check-box entries appear on TabPage2 and TabPage3 only.
                            .Ctrl_TabPage = Me.TabPage1

                        ' Check boxes and text boxes alternate at 36 to 38 and 59 to 64. The
                        ' check-box and text-box counts of this page must stay as they are split
                        ' here.
                        Case 14 To 35, 37, 39 To 58, 60, 62, 64

                            ' The 46 check-box entries here match in number slots 0 to 45, the
                            ' headers and items of both waste lists.
                            .Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_CheckBox
                            .Ctrl_TabPage = Me.TabPage2

                        ' With 14 to 35, 37, 39 to 58, 60, 62 and 64, this page holds 46 check
                        ' boxes and 18 text boxes.
                        Case 36, 38, 59, 61, 63, 65 To 77

                            ' The 18 text-box entries match in number the six extra-item name
                            ' boxes plus the twelve waste rows of GB_A_Nonstop_3. Entries 36, 38,
                            ' 59, 61, 63 and 65 each come right after a check-box entry.
                            .Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                            .Ctrl_TabPage = Me.TabPage2

                        ' Four check boxes and five text boxes on the third page, interleaved as
                        ' listed.
                        Case 78, 79, 82, 83

                            ' These four check-box entries match in number slots 46 to 49, the two
                            ' intermediate-treatment and the two final-disposal boxes.
                            .Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_CheckBox
                            .Ctrl_TabPage = TabPage3

                        Case 80, 81, 84 To 86

                            ' These five text entries match in number Txt_Nonstop_33 to 37: the
                            ' two intermediate-treatment rows and the three final-disposal-place
                            ' rows.
                            .Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                            .Ctrl_TabPage = TabPage3

                        ' 31 text boxes on the fourth page.
                        Case 87 To 117

                            ' 31 is 5 + 5 + 5 + 5 + 4 + 4 + 3, the text rows of groups 8 to 14,
                            ' Txt_Nonstop_38 to 68.
                            .Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                            .Ctrl_TabPage = Me.TabPage4

                        ' The last three entries are on the fifth page. Moving past 120 is left to
                        ' the setting below.
                        Case 118 To 120
                            ' These three entries match in number the collation dates
                            ' Txt_Nonstop_69 to 71. Together, the ranges above cover every index
                            ' from 0 to 120 with no gap and no overlap.
                            .Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                            .Ctrl_TabPage = Me.TabPage5
                    End Select

                    ' The -1 is passed on unchanged for every entry.
                    Call InitControl_SetDenpyouCtrlInfo(CtrlParam, -1)
                Loop

            End With

            ' This runs once, after the move loop, so the last-control setting applies to the
            ' sequence as a whole rather than to any one entry.
            With ClsRef_DKind.Cls_CtrlMoveInfo

                ' After the last control, the cursor target is this panel. MoveAndReturn is
                ' enabled for it.
                .Cls_LastNextCtrl = Me.P_Manifest_IndustrialWaste_A_Nonstop
                .BlnCls_LastNextCtrl_MoveAndReturn = True
            End With

        Catch ex As System.Exception

        End Try
    End Sub

End Class

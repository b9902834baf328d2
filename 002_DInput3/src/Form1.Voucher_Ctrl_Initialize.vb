' Builds the input wrappers for one industrial-waste manifest entry screen and stores them in the
' caller's kind-control object, so later code can reach every field through that object. The work
' runs as three passes in a fixed order. First, text-box wrappers are created for indexes up to
' 69. Next, check-box wrappers are created for positions up to 53. Last, an index-driven pass over
' slots up to 123 passes each slot's control style and tab page to InitControl_SetDenpyouCtrlInfo.
' Each wrapper gets its form control, a label, a group box, an input kind and a guidance message,
' then goes to a shared standard-setup helper. All wrappers share the form's two status-bar
' labels.
Partial Public Class Form1
    Inherits Form

#Region "産業廃棄物管理票Ａ票（一括） Class Initialize"

    ''' <summary>
    ''' Fills ClsRef_DKind's Cls_TextBox and Cls_CheckBox arrays and makes sure its list members
    ''' exist. The two arrays are reallocated on every call. Cls_TextBoxList, Cls_CtrlMoveInfo and
    ''' Cls_CtrlList are created only when they are Nothing, so a second call on the same object
    ''' keeps whatever they already hold. ClsRef_DKind itself is dereferenced at the first ReDim, so
    ''' a Nothing argument raises an exception there and none of the setup below takes place.
    ''' </summary>
    Private Sub InitControl_Manifest_IndustrialWaste_A_Nonstop2(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
        ' The steps run in a fixed order. All text-box and check-box wrappers are complete before
        ' the final pass, which hands the same ClsRef_DKind to InitControl_SetDenpyouCtrlInfo
        ' through SDIS. An exception at any step leaves every later step undone, because control
        ' jumps straight out of this block.
        Try
            ' The outer screen group box is recoloured first. Every group box that the
            ' AddLabelCtrl calls below bind a wrapper to is also in this recolour list, so each
            ' one is processed before any wrapper is attached to it.
            InitCtrol_SetForeColorBlack(GB_Manifest_IndustrialWaste_A_Nonstop2)

            ' GB_Grant2 receives the four issue-related text boxes bound below: issue date, issue
            ' number, reference number and the issuing person in charge.
            InitCtrol_SetForeColorBlack(GB_Grant2)

            ' Each of the fifteen numbered group boxes is bound by at least one wrapper below. For
            ' example, GB_A_Nonstop2_3 collects the quantity, packing, waste name, hazardous
            ' substance, disposal method and remarks rows, plus the waste-type header check boxes.
            InitCtrol_SetForeColorBlack(GB_A_Nonstop2_1)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop2_2)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop2_3)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop2_4)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop2_5)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop2_6)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop2_7)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop2_8)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop2_9)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop2_10)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop2_11)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop2_12)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop2_13)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop2_14)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop2_15)

            ' ReDim without Preserve allocates a fresh array of 70 slots, 0 through 69, all
            ' Nothing, so wrappers from any earlier call are no longer reachable through the
            ' array. This upper bound must stay equal to the loop's end value below, or the loop
            ' would index past the end of the array.
            ReDim ClsRef_DKind.Cls_TextBox(69)
            ' The list is created only when it is missing. The loop below appends exactly one
            ' wrapper per index, in index order, so entries are added in the same order as the
            ' array slots.
            If ClsRef_DKind.Cls_TextBoxList Is Nothing Then ClsRef_DKind.Cls_TextBoxList = New ArrayList

            ' The loop variable is typed as the input-state enum so that the Case labels can use
            ' member names. Its end value is the plain literal 69, so the range is set by that
            ' number and not by the enum's last member. Every index in the range gets a new
            ' wrapper, whether or not a Case below matches it.
            For MDEnum_IS As NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index = _
NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Grant_YMD To _
69

                ' A new NSDTextBox is created on each pass. The form control is attached later
                ' through SetTextBox, so these shared defaults are set before the wrapper knows
                ' which control it will drive.
                ClsRef_DKind.Cls_TextBox(MDEnum_IS) = New NSDTextBox

                With ClsRef_DKind.Cls_TextBox(MDEnum_IS)

                    ' ALL is the starting input kind. Individual cases replace it with DateNo,
                    ' Number or ZipCode, and any field whose case sets no input kind keeps ALL.
                    .InputString = NSDTextBox.INPUT_STRING.ALL

                    .GotFocusSelectedText = True    'フォーカスを受け取った時に文字列を選択状態にする
                    .BackColorChange = True         '入力可(背景黄)⇔読取専用(背景灰)の色を自動的に変える
                    .LabelColorChange = True        '入力可(文字黒)⇔読取専用(文字灰)の色を自動的に変える

                    ' Every wrapper in both loops receives the same two status-bar labels, so all
                    ' fields on this screen report through one shared pair of labels.
                    .SetToolStripStatusLabel = ToolStripStatusLabel1        'ToolStripStatusLabel
                    .SetToolStripStatusLabel2 = ToolStripStatusLabel2

                End With

                ' Maps each enum index to its form controls: SetTextBox, usually SetLabel, a group
                ' box through AddLabelCtrl, and a bare caption in InputCustomMsg. Several paired
                ' rows share one label, so label numbers fall behind text-box numbers as the cases
                ' go on, and they cannot be derived from the text-box number.
                Select Case MDEnum_IS
                    ' Issue date: a date field with its own button and calendar dialog, DateNo
                    ' input and LostFocusDataChange. All seven date fields in this method use this
                    ' same combination.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Grant_YMD
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_1
                            .SetLabel = Lbl_Nonstop2_1
                            .AddLabelCtrl(GB_Grant2, False)
                            .SetButton = Btn_Nonstop2_1
                            ' Each date field gets its own Dialog_Calender instance rather than a
                            ' shared one. CType exposes that dialog's Month_Calender, and the
                            ' dialog's Tag is pointed at it, so the calendar can be reached from
                            ' the form reference through Tag.
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender

                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True

                            .InputCustomMsg = "交付年月日"
                        End With

                    ' Issue number: accepts Number input, but its text box is disabled here, so
                    ' the user cannot type into it on this screen. It is the only field in this
                    ' method disabled this way.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Grant_No
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_2
                            .SetLabel = Lbl_Nonstop2_2
                            .AddLabelCtrl(GB_Grant2, False)

                            .InputString = NSDTextBox.INPUT_STRING.Number
                            ' This acts on the form control itself, not on a wrapper setting. It
                            ' relies on SetTextBox having been assigned just above, so the order
                            ' of these two steps matters.
                            .SetTextBox.Enabled = False

                            .InputCustomMsg = "交付番号"
                        End With

                    ' Reference number: no input kind is set, so it keeps the default ALL chosen
                    ' before the Select.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Grant_ReferenceNo
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_3
                            .SetLabel = Lbl_Nonstop2_3
                            .AddLabelCtrl(GB_Grant2, False)

                            .InputCustomMsg = "整理番号"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Grant_Tantousya
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_4
                            .SetLabel = Lbl_Nonstop2_4
                            .AddLabelCtrl(GB_Grant2, False)

                            .InputCustomMsg = "交付担当者"
                        End With


                    ' Discharger name. In each party section, the name field is the one made
                    ' multiline. Six fields get this treatment: discharger, discharging site,
                    ' carrier, destination site, disposal contractor, and transshipment or storage
                    ' place.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Entrepreneur_Name
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_5
                            .SetLabel = Lbl_Nonstop2_5
                            .AddLabelCtrl(GB_A_Nonstop2_1, False)

                            .InputCustomMsg = "事業者(排出者) － 氏名又は名称"

                            ' Multiline is set last in the block. The check after the Select reads
                            ' it to add the Ctrl+Enter hint to InputCustomMsg2.
                            .SetTextBox.Multiline = True
                        End With
                    ' Postal code: uses ZipCode input together with LostFocusDataChange. All six
                    ' postal-code fields in this method get this same pair.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Entrepreneur_ZipCode
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_6
                            .SetLabel = Lbl_Nonstop2_6
                            .AddLabelCtrl(GB_A_Nonstop2_1, False)

                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True

                            .InputCustomMsg = "事業者(排出者) － 郵便番号"
                        End With
                    ' Telephone fields set no input kind and keep ALL, unlike the postal-code
                    ' fields next to them.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Entrepreneur_TelNo
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_7
                            .SetLabel = Lbl_Nonstop2_7
                            .AddLabelCtrl(GB_A_Nonstop2_1, False)

                            .InputCustomMsg = "事業者(排出者) － 電話番号"
                        End With
                    ' The upper and lower address rows share Lbl_Nonstop2_8, so one label serves
                    ' two text boxes. From here on, the label numbers are lower than the text-box
                    ' numbers.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Entrepreneur_Address1
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_8
                            .SetLabel = Lbl_Nonstop2_8
                            .AddLabelCtrl(GB_A_Nonstop2_1, False)

                            .InputCustomMsg = "事業者(排出者) － 住所(上段)"
                        End With
                    ' Uses the same label as the upper row; only the text box and the lower-row
                    ' caption differ.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Entrepreneur_Address2
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_9
                            .SetLabel = Lbl_Nonstop2_8
                            .AddLabelCtrl(GB_A_Nonstop2_1, False)

                            .InputCustomMsg = "事業者(排出者) － 住所(下段)"
                        End With

                    ' The discharging-site block mirrors the discharger block: a multiline name, a
                    ' ZipCode postal code, a telephone row and two address rows sharing
                    ' Lbl_Nonstop2_12, all bound to GB_A_Nonstop2_2.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Office_Name
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_10
                            .SetLabel = Lbl_Nonstop2_9
                            .AddLabelCtrl(GB_A_Nonstop2_2, False)

                            .InputCustomMsg = "事業場(排出事業場) － 名称"

                            .SetTextBox.Multiline = True
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Office_ZipCode
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_11
                            .SetLabel = Lbl_Nonstop2_10
                            .AddLabelCtrl(GB_A_Nonstop2_2, False)

                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True

                            .InputCustomMsg = "事業場(排出事業場) － 郵便番号"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Office_TelNo
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_12
                            .SetLabel = Lbl_Nonstop2_11
                            .AddLabelCtrl(GB_A_Nonstop2_2, False)

                            .InputCustomMsg = "事業場(排出事業場) － 電話番号"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Office_Address1
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_13
                            .SetLabel = Lbl_Nonstop2_12
                            .AddLabelCtrl(GB_A_Nonstop2_2, False)

                            .InputCustomMsg = "事業場(排出事業場) － 所在地(上段)"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Office_Address2
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_14
                            .SetLabel = Lbl_Nonstop2_12
                            .AddLabelCtrl(GB_A_Nonstop2_2, False)

                            .InputCustomMsg = "事業場(排出事業場) － 所在地(下段)"
                        End With

                    ' The extra-item name boxes have no SetLabel; they are tied only to a group
                    ' box. Ordinary waste uses GB_A_Nonstop2_4 here, and specially controlled
                    ' waste uses GB_A_Nonstop2_5 below. Their captions match the extra-item check
                    ' boxes that the second loop gives a BorderWidth of 2.0.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Kind1_Space1_Name
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_15
                            .AddLabelCtrl(GB_A_Nonstop2_4, False)

                            .InputCustomMsg = "普通の産業廃棄物 － 追加項目の名称1"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Kind1_Space2_Name
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_16
                            .AddLabelCtrl(GB_A_Nonstop2_4, False)

                            .InputCustomMsg = "普通の産業廃棄物 － 追加項目の名称2"
                        End With

                    ' Three extra-item names for specially controlled waste. They match the three
                    ' extra-item check boxes of that kind and share GB_A_Nonstop2_5 with them.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Kind2_Space1_Name
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_18
                            .AddLabelCtrl(GB_A_Nonstop2_5, False)

                            .InputCustomMsg = "特別管理産業廃棄物 － 追加項目の名称1"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Kind2_Space2_Name
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_19
                            .AddLabelCtrl(GB_A_Nonstop2_5, False)

                            .InputCustomMsg = "特別管理産業廃棄物 － 追加項目の名称2"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Kind2_Space3_Name
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_20
                            .AddLabelCtrl(GB_A_Nonstop2_5, False)

                            .InputCustomMsg = "特別管理産業廃棄物 － 追加項目の名称3"
                        End With

                    ' Quantity, packing, hazardous substance and disposal method each come as
                    ' upper and lower rows sharing one label. All of them go into GB_A_Nonstop2_3,
                    ' and none sets an input kind.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Suu1
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_21
                            .SetLabel = Lbl_Nonstop2_13
                            .AddLabelCtrl(GB_A_Nonstop2_3, False)

                            .InputCustomMsg = "産業廃棄物 － 数量（及び単位）(上段)"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Suu2
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_22
                            .SetLabel = Lbl_Nonstop2_13
                            .AddLabelCtrl(GB_A_Nonstop2_3, False)

                            .InputCustomMsg = "産業廃棄物 － 数量（及び単位）(下段)"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Nusigata1
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_23
                            .SetLabel = Lbl_Nonstop2_14
                            .AddLabelCtrl(GB_A_Nonstop2_3, False)

                            .InputCustomMsg = "産業廃棄物 － 荷姿(上段)"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Nusigata2
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_24
                            .SetLabel = Lbl_Nonstop2_14
                            .AddLabelCtrl(GB_A_Nonstop2_3, False)

                            .InputCustomMsg = "産業廃棄物 － 荷姿(下段)"
                        End With


                    ' The waste name is a single row with its own label, placed between the
                    ' packing and hazardous-substance pairs.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_SangyouHaikibutu_Name
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_25
                            .SetLabel = Lbl_Nonstop2_15
                            .AddLabelCtrl(GB_A_Nonstop2_3, False)

                            .InputCustomMsg = "産業廃棄物 － 産業廃棄物の名称"
                        End With


                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_YuugaiBussitu1
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_26
                            .SetLabel = Lbl_Nonstop2_16
                            .AddLabelCtrl(GB_A_Nonstop2_3, False)

                            .InputCustomMsg = "産業廃棄物 － 有害物質等(上段)"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_YuugaiBussitu2
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_27
                            .SetLabel = Lbl_Nonstop2_16
                            .AddLabelCtrl(GB_A_Nonstop2_3, False)

                            .InputCustomMsg = "産業廃棄物 － 有害物質等(下段)"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_SyobunHouhou1
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_28
                            .SetLabel = Lbl_Nonstop2_17
                            .AddLabelCtrl(GB_A_Nonstop2_3, False)

                            .InputCustomMsg = "産業廃棄物 － 処分方法(上段)"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_SyobunHouhou2
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_29
                            .SetLabel = Lbl_Nonstop2_17
                            .AddLabelCtrl(GB_A_Nonstop2_3, False)

                            .InputCustomMsg = "産業廃棄物 － 処分方法(下段)"
                        End With
                    ' Remarks use three rows on one label, Lbl_Nonstop2_18, with captions ending
                    ' in upper, middle and lower.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Bikou1
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_30
                            .SetLabel = Lbl_Nonstop2_18
                            .AddLabelCtrl(GB_A_Nonstop2_3, False)

                            .InputCustomMsg = "産業廃棄物 － 備考・通信欄(上段)"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Bikou2
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_31
                            .SetLabel = Lbl_Nonstop2_18
                            .AddLabelCtrl(GB_A_Nonstop2_3, False)

                            .InputCustomMsg = "産業廃棄物 － 備考・通信欄(中段)"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Bikou3
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_32
                            .SetLabel = Lbl_Nonstop2_18
                            .AddLabelCtrl(GB_A_Nonstop2_3, False)

                            .InputCustomMsg = "産業廃棄物 － 備考・通信欄(下段)"
                        End With


                    ' Unlike the other paired rows, the two intermediate-treatment rows each get
                    ' their own label, Lbl_Nonstop2_19 and Lbl_Nonstop2_20, in GB_A_Nonstop2_6.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IntermediateTreatmentIndustrialWaste_Name1
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_33
                            .SetLabel = Lbl_Nonstop2_19
                            .AddLabelCtrl(GB_A_Nonstop2_6, False)

                            .InputCustomMsg = "中間処理産業廃棄物 － 管理票交付者(処分委託者)の氏名又は名称及び管理票の交付番号(登録番号)(上段)"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IntermediateTreatmentIndustrialWaste_Name2
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_34
                            .SetLabel = Lbl_Nonstop2_20
                            .AddLabelCtrl(GB_A_Nonstop2_6, False)

                            .InputCustomMsg = "中間処理産業廃棄物 － 管理票交付者(処分委託者)の氏名又は名称及び管理票の交付番号(登録番号)(下段)"
                        End With


                    ' Final disposal place: name, location and telephone are one row each, each
                    ' with its own label, in GB_A_Nonstop2_7.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_PlaceFinalDisposal_Name
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_35
                            .SetLabel = Lbl_Nonstop2_21
                            .AddLabelCtrl(GB_A_Nonstop2_7, False)

                            .InputCustomMsg = "最終処分の場所 － 名称"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_PlaceFinalDisposal_Address
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_36
                            .SetLabel = Lbl_Nonstop2_22
                            .AddLabelCtrl(GB_A_Nonstop2_7, False)

                            .InputCustomMsg = "最終処分の場所 － 所在地"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_PlaceFinalDisposal_Tel
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_37
                            .SetLabel = Lbl_Nonstop2_23
                            .AddLabelCtrl(GB_A_Nonstop2_7, False)

                            .InputCustomMsg = "最終処分の場所 － 電話番号"
                        End With

                    ' The carrier contractor follows the party pattern: a multiline name, a
                    ' ZipCode postal code, a telephone row and two address rows sharing
                    ' Lbl_Nonstop2_27, in GB_A_Nonstop2_8.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Name
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_38
                            .SetLabel = Lbl_Nonstop2_24
                            .AddLabelCtrl(GB_A_Nonstop2_8, False)

                            .InputCustomMsg = "運搬受託者 － 氏名又は名称"

                            .SetTextBox.Multiline = True
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_ZipCode
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_39
                            .SetLabel = Lbl_Nonstop2_25
                            .AddLabelCtrl(GB_A_Nonstop2_8, False)

                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True

                            .InputCustomMsg = "運搬受託者 － 郵便番号"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Tel
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_40
                            .SetLabel = Lbl_Nonstop2_26
                            .AddLabelCtrl(GB_A_Nonstop2_8, False)

                            .InputCustomMsg = "運搬受託者 － 電話番号"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Address1
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_41
                            .SetLabel = Lbl_Nonstop2_27
                            .AddLabelCtrl(GB_A_Nonstop2_8, False)

                            .InputCustomMsg = "運搬受託者 － 住所(上段)"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Address2
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_42
                            .SetLabel = Lbl_Nonstop2_27
                            .AddLabelCtrl(GB_A_Nonstop2_8, False)

                            .InputCustomMsg = "運搬受託者 － 住所(下段)"
                        End With

                    ' The destination site repeats the same pattern in GB_A_Nonstop2_9, with its
                    ' two location rows sharing Lbl_Nonstop2_31.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Office_Name
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_43
                            .SetLabel = Lbl_Nonstop2_28
                            .AddLabelCtrl(GB_A_Nonstop2_9, False)

                            .InputCustomMsg = "運搬先の事業場(処分事業場) － 名称"

                            .SetTextBox.Multiline = True
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Office_ZipCode
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_44
                            .SetLabel = Lbl_Nonstop2_29
                            .AddLabelCtrl(GB_A_Nonstop2_9, False)

                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True

                            .InputCustomMsg = "運搬先の事業場(処分事業場) － 郵便番号"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Office_Tel
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_45
                            .SetLabel = Lbl_Nonstop2_30
                            .AddLabelCtrl(GB_A_Nonstop2_9, False)

                            .InputCustomMsg = "運搬先の事業場(処分事業場) － 電話番号"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Office_Address1
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_46
                            .SetLabel = Lbl_Nonstop2_31
                            .AddLabelCtrl(GB_A_Nonstop2_9, False)

                            .InputCustomMsg = "運搬先の事業場(処分事業場) － 所在地(上段)"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Office_Address2
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_47
                            .SetLabel = Lbl_Nonstop2_31
                            .AddLabelCtrl(GB_A_Nonstop2_9, False)

                            .InputCustomMsg = "運搬先の事業場(処分事業場) － 所在地(下段)"
                        End With


                    ' The disposal contractor repeats the pattern in GB_A_Nonstop2_10, with its
                    ' two address rows sharing Lbl_Nonstop2_35.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_DisposalTrustee_Name
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_48
                            .SetLabel = Lbl_Nonstop2_32
                            .AddLabelCtrl(GB_A_Nonstop2_10, False)

                            .InputCustomMsg = "処分受託者 － 氏名又は名称"

                            .SetTextBox.Multiline = True
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_DisposalTrustee_ZipCode
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_49
                            .SetLabel = Lbl_Nonstop2_33
                            .AddLabelCtrl(GB_A_Nonstop2_10, False)

                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True

                            .InputCustomMsg = "処分受託者 － 郵便番号"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_DisposalTrustee_Tel
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_50
                            .SetLabel = Lbl_Nonstop2_34
                            .AddLabelCtrl(GB_A_Nonstop2_10, False)

                            .InputCustomMsg = "処分受託者 － 電話番号"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_DisposalTrustee_Address1
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_51
                            .SetLabel = Lbl_Nonstop2_35
                            .AddLabelCtrl(GB_A_Nonstop2_10, False)

                            .InputCustomMsg = "処分受託者 － 住所(上段)"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_DisposalTrustee_Address2
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_52
                            .SetLabel = Lbl_Nonstop2_35
                            .AddLabelCtrl(GB_A_Nonstop2_10, False)

                            .InputCustomMsg = "処分受託者 － 住所(下段)"
                        End With


                    ' The transshipment or storage place repeats the pattern in GB_A_Nonstop2_11,
                    ' with its two location rows sharing Lbl_Nonstop2_39.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_DisposalTrustee_Transshipment_Name
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_53
                            .SetLabel = Lbl_Nonstop2_36
                            .AddLabelCtrl(GB_A_Nonstop2_11, False)

                            .InputCustomMsg = "積替え又は保管 － 名称"

                            .SetTextBox.Multiline = True
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_DisposalTrustee_Transshipment_ZipCode
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_54
                            .SetLabel = Lbl_Nonstop2_37
                            .AddLabelCtrl(GB_A_Nonstop2_11, False)

                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True

                            .InputCustomMsg = "積替え又は保管 － 郵便番号"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_DisposalTrustee_Transshipment_Tel
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_55
                            .SetLabel = Lbl_Nonstop2_38
                            .AddLabelCtrl(GB_A_Nonstop2_11, False)

                            .InputCustomMsg = "積替え又は保管 － 電話番号"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_DisposalTrustee_Transshipment_Address1
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_56
                            .SetLabel = Lbl_Nonstop2_39
                            .AddLabelCtrl(GB_A_Nonstop2_11, False)

                            .InputCustomMsg = "積替え又は保管 － 所在地(上段)"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_DisposalTrustee_Transshipment_Address2
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_57
                            .SetLabel = Lbl_Nonstop2_39
                            .AddLabelCtrl(GB_A_Nonstop2_11, False)

                            .InputCustomMsg = "積替え又は保管 － 所在地(下段)"
                        End With


                    ' Transport receipt has four fields in GB_A_Nonstop2_12: contractor name,
                    ' driver name, end date and collected-valuables amount. The amount sets no
                    ' input kind and keeps ALL.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_TrustOfConveyance_Name1
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_58
                            .SetLabel = Lbl_Nonstop2_40
                            .AddLabelCtrl(GB_A_Nonstop2_12, False)

                            .InputCustomMsg = "運搬の受託 － 受託者の氏名又は名称"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_TrustOfConveyance_Name2
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_59
                            .SetLabel = Lbl_Nonstop2_41
                            .AddLabelCtrl(GB_A_Nonstop2_12, False)

                            .InputCustomMsg = "運搬の受託 － 運搬担当者の氏名"
                        End With
                    ' Transport end date: uses Btn_Nonstop2_2 and its own calendar dialog, set up
                    ' the same way as the issue date.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_TrustOfConveyance_Date_YMD
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_60
                            .SetLabel = Lbl_Nonstop2_42
                            .AddLabelCtrl(GB_A_Nonstop2_12, False)
                            .SetButton = Btn_Nonstop2_2
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender

                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True

                            .InputCustomMsg = "運搬の受託 － 運搬終了年月日"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_TrustOfConveyance_Suu
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_61
                            .SetLabel = Lbl_Nonstop2_43
                            .AddLabelCtrl(GB_A_Nonstop2_12, False)

                            .InputCustomMsg = "運搬の受託 － 有価物拾集量"
                        End With

                    ' Disposal commission has two names and two dates in GB_A_Nonstop2_13. The
                    ' disposal end date uses Btn_Nonstop2_3 and the final-disposal end date uses
                    ' Btn_Nonstop2_4, each with its own dialog instance.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_CommissionOfDisposal_Name1
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_62
                            .SetLabel = Lbl_Nonstop2_44
                            .AddLabelCtrl(GB_A_Nonstop2_13, False)

                            .InputCustomMsg = "処分の委託 － 受託者の氏名又は名称"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_CommissionOfDisposal_Name2
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_63
                            .SetLabel = Lbl_Nonstop2_45
                            .AddLabelCtrl(GB_A_Nonstop2_13, False)

                            .InputCustomMsg = "処分の委託 － 処分担当者の氏名"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_CommissionOfDisposal_Date1_YMD
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_64
                            .SetLabel = Lbl_Nonstop2_46
                            .AddLabelCtrl(GB_A_Nonstop2_13, False)
                            .SetButton = Btn_Nonstop2_3
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender

                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True

                            .InputCustomMsg = "処分の委託 － 処分終了年月日"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_CommissionOfDisposal_Date2_YMD
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_65
                            .SetLabel = Lbl_Nonstop2_47
                            .AddLabelCtrl(GB_A_Nonstop2_13, False)
                            .SetButton = Btn_Nonstop2_4
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender

                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True

                            .InputCustomMsg = "処分の委託 － 最終処分終了年月日"
                        End With


                    ' Place where final disposal was performed: name, location and telephone, one
                    ' row each, in GB_A_Nonstop2_14, all keeping the ALL input kind.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_PlaceWhichPerformedFinalDisposal_Name
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_66
                            .SetLabel = Lbl_Nonstop2_48
                            .AddLabelCtrl(GB_A_Nonstop2_14, False)

                            .InputCustomMsg = "最終処分を行った場所 － 名称"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_PlaceWhichPerformedFinalDisposal_Address
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_67
                            .SetLabel = Lbl_Nonstop2_49
                            .AddLabelCtrl(GB_A_Nonstop2_14, False)

                            .InputCustomMsg = "最終処分を行った場所 － 所在地"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_PlaceWhichPerformedFinalDisposal_Tel
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_68
                            .SetLabel = Lbl_Nonstop2_50
                            .AddLabelCtrl(GB_A_Nonstop2_14, False)

                            .InputCustomMsg = "最終処分を行った場所 － 電話番号"
                        End With

                    ' Three collation-check dates, for the B2, D and E sheets, in
                    ' GB_A_Nonstop2_15. Each has its own button, Btn_Nonstop2_5 to Btn_Nonstop2_7,
                    ' and its own calendar dialog. The seven buttons match the seven date fields
                    ' one to one.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_CollationCheck_Date_B_YMD
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_69
                            .SetLabel = Lbl_Nonstop2_51
                            .AddLabelCtrl(GB_A_Nonstop2_15, False)
                            .SetButton = Btn_Nonstop2_5
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender

                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True

                            .InputCustomMsg = "照合確認 － B2票(年月日)"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_CollationCheck_Date_D_YMD
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_70
                            .SetLabel = Lbl_Nonstop2_52
                            .AddLabelCtrl(GB_A_Nonstop2_15, False)
                            .SetButton = Btn_Nonstop2_6
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender

                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True

                            .InputCustomMsg = "照合確認 － D票(年月日)"
                        End With
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_CollationCheck_Date_E_YMD
                        With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                            .SetTextBox = Txt_Nonstop2_71
                            .SetLabel = Lbl_Nonstop2_53
                            .AddLabelCtrl(GB_A_Nonstop2_15, False)
                            .SetButton = Btn_Nonstop2_7
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender

                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True

                            .InputCustomMsg = "照合確認 － E票(年月日)"
                        End With
                End Select

                ' This runs for every index after the Select, so each case only needs to set the
                ' bare caption and any Multiline flag.
                With ClsRef_DKind.Cls_TextBox(MDEnum_IS)
                    ' The suffix is appended once per wrapper. For example, "交付年月日" becomes
                    ' "交付年月日を入力します。". An empty or Nothing caption is left unchanged, so no suffix
                    ' appears on its own. The wrapper is new on this pass, so the caption cannot
                    ' already carry the suffix.
                    If String.IsNullOrEmpty(.InputCustomMsg) = False Then .InputCustomMsg += "を入力します。"

                    ' The IsNot Nothing test comes first because a wrapper whose index matched no
                    ' case has no text box; AndAlso then skips reading Multiline. The value read
                    ' is the control's current Multiline, so a setting made elsewhere counts too,
                    ' not only the six set above. The hint goes into InputCustomMsg2 and leaves
                    ' InputCustomMsg unchanged.
                    If .SetTextBox IsNot Nothing AndAlso .SetTextBox.Multiline Then .InputCustomMsg2 = " (改行入力:<Ctrl>+<Enter>)"
                End With

                ' The wrapper is added only after all settings, which keeps the list in index
                ' order with one entry per index, matching the array.
                ClsRef_DKind.Cls_TextBoxList.Add(ClsRef_DKind.Cls_TextBox(MDEnum_IS))

                ' Called last on each pass, after the caption suffix and the list insertion, so
                ' the helper receives the finished wrapper.
                Call InitControl_TextBox_SetStdInfo(ClsRef_DKind.Cls_TextBox(MDEnum_IS))
            Next

            '--------------------------------------------------------------------------------------------------------------

            ReDim ClsRef_DKind.Cls_CheckBox(53)

            ' The check-box loop reuses the text-box enum as a counter, from Txt_Grant_YMD up to
            ' the literal 53. That matches the ReDim of Cls_CheckBox to 54 slots just above. The
            ' member names in the Case labels therefore stand only for positions. For example, the
            ' Txt_Grant_No position holds Chk_IndustrialWaste2_Kind1_1, which has nothing to do
            ' with the issue number.
            For MDEnum_IS As NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index = _
NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Grant_YMD To _
53

                ' A new check-box wrapper is created for each position before the Select. A
                ' position that turns out to have no case still gets this object before the loop
                ' exits.
                ClsRef_DKind.Cls_CheckBox(MDEnum_IS) = New NSDCheckBox

                With ClsRef_DKind.Cls_CheckBox(MDEnum_IS)
                    ' These focus and colour defaults are shared by every check box. Only the
                    ' check box, BorderWidth, the group box and the message differ per position.
                    .GetCursorKeyEvents = True  'カーソルキーをKeyDownで受け取る
                    .BackColorChange = True     'チェック(青灰)⇔未チェック(白灰)の色を自動的に変える
                    .LabelColorChange = True    'チェック(文字黒)⇔未チェック(文字灰)の色を自動的に変える
                    .PaintBorder = True         'フォーカスを着けた時に枠を表示 (ThemesEnableでもBorderWidthを1以上に設定する)

                    ' These are the same two status-bar labels the text-box wrappers use.
                    .SetToolStripStatusLabel = ToolStripStatusLabel1        'ToolStripStatusLabel
                    .SetToolStripStatusLabel2 = ToolStripStatusLabel2
                End With

                ' Positions map to check boxes in this order: the ordinary-waste type header, its
                ' 20 coded items, its two extra items, the specially-controlled type header, its
                ' 19 coded items, its three extra items, four further waste categories, and
                ' finally four "as recorded" choices. That makes 54 in total.
                Select Case MDEnum_IS
                    ' Ordinary-waste type header. After the suffix step, its message becomes
                    ' "「種類(普通の産業廃棄物)」の場合はチェックを付けます。".
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Grant_YMD
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「種類(普通の産業廃棄物)」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Grant_No
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1_1
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「0100 燃えがら」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Grant_ReferenceNo
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1_2
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「0200 汚泥」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Grant_Tantousya
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1_3
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「0300 廃油」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Entrepreneur_Name
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1_4
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「0400 廃酸」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Entrepreneur_ZipCode
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1_5
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「0500 廃アルカリ」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Entrepreneur_TelNo
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1_6
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「0600 廃プラスチック類」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Entrepreneur_Address1
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1_7
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「0700 紙くず」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Entrepreneur_Address2
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1_8
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「0800 木くず」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Office_Name
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1_9
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「0900 繊維くず」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Office_ZipCode
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1_10
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「1000 動植物性残さ」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Office_TelNo
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1_11
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「1100 ゴムくず」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Office_Address1
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1_12
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「1200 金属くず」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Office_Address2
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1_13
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「1300 ガラス・コンクリート・陶磁器くず」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Kind1_Space1_Name
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1_14
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「1400 鉱さい」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Kind1_Space2_Name
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1_15
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「1500 がれき類」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Kind2_Space1_Name
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1_16
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「1600 家畜のふん尿」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Kind2_Space2_Name
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1_17
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「1700 家畜の死体」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Kind2_Space3_Name
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1_18
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「1800 ばいじん」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Suu1
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1_19
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「1900 13号廃棄物」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Suu2
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1_20
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「4000 動物系固形不要物」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Nusigata1
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1_21
                        ' Only the five extra-item check boxes, two ordinary and three special,
                        ' get BorderWidth 2.0; every other check box keeps the wrapper's default.
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).BorderWidth = 2.0
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「普通の産業廃棄物 － 追加項目1」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Nusigata2
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind1_22
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).BorderWidth = 2.0
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「普通の産業廃棄物 － 追加項目2」"


                    ' Specially-controlled type header. Through the second Select, it goes into
                    ' GB_A_Nonstop2_3 together with the ordinary header.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_SangyouHaikibutu_Name
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「種類(特別管理産業廃棄物)」"


                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_YuugaiBussitu1
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2_1
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「7000 引火性廃油」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_YuugaiBussitu2
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2_2
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「7010 引火性廃油(有害)」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_SyobunHouhou1
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2_3
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「7100 強酸」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_SyobunHouhou2
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2_4
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「7110 強酸(有害)」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Bikou1
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2_5
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「7200 強アルカリ」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Bikou2
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2_6
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「7210 強アルカリ(有害)」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Bikou3
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2_7
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「7300 感染性廃棄物」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IntermediateTreatmentIndustrialWaste_Name1
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2_8
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「7410 PCB等」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IntermediateTreatmentIndustrialWaste_Name2
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2_9
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「7421 廃石綿等」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_PlaceFinalDisposal_Name
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2_10
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「7422 指定下水汚泥」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_PlaceFinalDisposal_Address
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2_11
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「7423 鉱さい(有害)」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_PlaceFinalDisposal_Tel
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2_12
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「7424 燃えがら(有害)」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Name
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2_13
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「7425 廃油(有害)」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_ZipCode
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2_14
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「7426 汚泥(有害)」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Tel
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2_15
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「7427 廃酸(有害)」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Address1
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2_16
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「7428 廃アルカリ(有害)」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Address2
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2_17
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「7429 ばいじん(有害)」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Office_Name
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2_18
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「7430 13号廃棄物(有害)」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Office_ZipCode
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2_19
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「7440 廃水銀等」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Office_Tel
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2_20
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).BorderWidth = 2.0
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「特別管理産業廃棄物 － 追加項目1」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Office_Address1
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2_21
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).BorderWidth = 2.0
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「特別管理産業廃棄物 － 追加項目2」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Office_Address2
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind2_22
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).BorderWidth = 2.0
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「特別管理産業廃棄物 － 追加項目3」"


                    ' The four further waste categories are bound to GB_A_Nonstop2_3, the same
                    ' group box that holds the type headers and the waste detail rows.
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_DisposalTrustee_Name
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind3_1
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「水銀使用製品産業廃棄物」"
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).AddLabelCtrl(GB_A_Nonstop2_3)

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_DisposalTrustee_ZipCode
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind3_2
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「水銀含有ばいじん等」"
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).AddLabelCtrl(GB_A_Nonstop2_3)

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_DisposalTrustee_Tel
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind3_3
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「石綿含有産業廃棄物」"
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).AddLabelCtrl(GB_A_Nonstop2_3)

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_DisposalTrustee_Address1
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_Kind3_4
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「特定産業廃棄物」"
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).AddLabelCtrl(GB_A_Nonstop2_3)

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_DisposalTrustee_Address2
                        ' The four "as recorded" choices have no case in the second Select, so the
                        ' group box added here is their only one: GB_A_Nonstop2_6 for intermediate
                        ' treatment and GB_A_Nonstop2_7 for the final disposal place.
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_1
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).AddLabelCtrl(GB_A_Nonstop2_6)
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「中間処理産業廃棄物 － 帳簿記載のとおり」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_DisposalTrustee_Transshipment_Name
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_2
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).AddLabelCtrl(GB_A_Nonstop2_6)
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「中間処理産業廃棄物 － 当欄記載のとおり」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_DisposalTrustee_Transshipment_ZipCode
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_3
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).AddLabelCtrl(GB_A_Nonstop2_7)
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「最終処分の場所 － 委託契約書記載のとおり」"

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_DisposalTrustee_Transshipment_Tel
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).SetCheckBox = Chk_IndustrialWaste2_4
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).AddLabelCtrl(GB_A_Nonstop2_7)
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).CustomMsg = "「最終処分の場所 － 当欄記載のとおり」"

                    ' Any position without a case leaves the loop immediately. That position and
                    ' all later ones then skip the message suffix, the group binding and
                    ' InitControl_CheckBox_SetStdInfo.
                    Case Else
                        Exit For

                End Select

                ' The suffix is appended once. For example, "「0100 燃えがら」" becomes "「0100
                ' 燃えがら」の場合はチェックを付けます。". An empty or Nothing message is left as it is.
                With ClsRef_DKind.Cls_CheckBox(MDEnum_IS)
                    If String.IsNullOrEmpty(.CustomMsg) = False Then .CustomMsg += "の場合はチェックを付けます。"
                End With

                ' Second grouping pass: it adds the group box by position, so the headers and
                ' coded items get their group here rather than inside the first Select. Positions
                ' listed in none of these cases receive no group box in this pass.
                Select Case MDEnum_IS
                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Grant_YMD, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_SangyouHaikibutu_Name, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_DisposalTrustee_Name, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_DisposalTrustee_ZipCode, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_DisposalTrustee_Tel, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_DisposalTrustee_Address1
                        ' The two type headers and the four further waste categories go to
                        ' GB_A_Nonstop2_3, the same group box as the waste detail text boxes.
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).AddLabelCtrl(GB_A_Nonstop2_3)

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Grant_No, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Grant_ReferenceNo, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Grant_Tantousya, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Entrepreneur_Name, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Entrepreneur_ZipCode, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Entrepreneur_TelNo, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Entrepreneur_Address1, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Entrepreneur_Address2, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Office_Name, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Office_ZipCode, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Office_TelNo, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Office_Address1, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_Office_Address2, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Kind1_Space1_Name, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Kind1_Space2_Name, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Kind2_Space1_Name, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Kind2_Space2_Name, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Kind2_Space3_Name, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Suu1, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Suu2, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Nusigata1, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Nusigata2
                        ' The ordinary-waste coded items and its two extra items go to
                        ' GB_A_Nonstop2_4, which also holds the two ordinary extra-item name text
                        ' boxes.
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).AddLabelCtrl(GB_A_Nonstop2_4)

                    Case NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_YuugaiBussitu1, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_YuugaiBussitu2, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_SyobunHouhou1, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_SyobunHouhou2, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Bikou1, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Bikou2, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IndustrialWaste_Bikou3, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IntermediateTreatmentIndustrialWaste_Name1, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_IntermediateTreatmentIndustrialWaste_Name2, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_PlaceFinalDisposal_Name, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_PlaceFinalDisposal_Address, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_PlaceFinalDisposal_Tel, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Name, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_ZipCode, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Tel, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Address1, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Address2, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Office_Name, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Office_ZipCode, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Office_Tel, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Office_Address1, _
                        NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index.Txt_ConveyanceTrustee_Office_Address2
                        ' The specially-controlled coded items and its three extra items go to
                        ' GB_A_Nonstop2_5, shared with the three special extra-item name text
                        ' boxes.
                        ClsRef_DKind.Cls_CheckBox(MDEnum_IS).AddLabelCtrl(GB_A_Nonstop2_5)
                End Select

                ' Called for each position that reached this point, after the message suffix and
                ' the group binding, so the helper sees the finished wrapper.
                Call InitControl_CheckBox_SetStdInfo(ClsRef_DKind.Cls_CheckBox(MDEnum_IS))
            Next

            '--------------------------------------------------------------------------------------------------------------

            If ClsRef_DKind.Cls_CtrlMoveInfo Is Nothing Then
                ' Created only when missing, so on a repeat call the existing move-info object is
                ' kept. The two properties set at the end are assigned again on every call.
                ClsRef_DKind.Cls_CtrlMoveInfo = New NSDControlMove.NSD_C_MoveInfo
            End If
            If ClsRef_DKind.Cls_CtrlList Is Nothing Then
                ' Likewise created only when missing. This method adds nothing to it directly; it
                ' reaches the helper only through ClsRef_DKind inside SDIS.
                ClsRef_DKind.Cls_CtrlList = New ArrayList
            End If

            ' SDIS carries the per-slot settings. One instance is reused for every slot, so a
            ' field set on one pass carries over to the next unless it is reset.
            Dim SDIS As New NSD_PG_DenpyouCtrlSettingInfo

            ' Gives the helper the same ClsRef_DKind whose wrapper arrays and lists were filled
            ' above.
            SDIS.Cls_DKind = ClsRef_DKind

            ' Int_MIndex starts at whatever the new SDIS holds and is never changed in this loop
            ' body. The loop therefore ends only when InitControl_SetDenpyouCtrlInfo moves it past
            ' 123. The cases below cover every value from 0 to 123 with no gap.
            Do While SDIS.Int_MIndex <= 123
                ' Reset on each pass because SDIS is reused. Any slot whose case sets no tab page,
                ' such as 0 to 3, then passes Nothing instead of a page left over from an earlier
                ' pass.
                SDIS.Ctrl_TabPage = Nothing

                Select Case SDIS.Int_MIndex
                    ' The first four slots are text boxes with no tab page.
                    Case 0 To 3
                        SDIS.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox

                    ' Slots 4 to 13 are text boxes on TabPage2_1.
                    Case 4 To 13
                        SDIS.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        SDIS.Ctrl_TabPage = TabPage2_1

                    ' Check-box slots on TabPage2_2. These runs add up to 50; with the four on
                    ' TabPage2_3 they make 54, the size of Cls_CheckBox.
                    Case 14 To 35, 37, 39 To 59, 61, 63, 74 To 77
                        SDIS.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_CheckBox
                        SDIS.Ctrl_TabPage = TabPage2_2

                    ' Text-box slots on TabPage2_2 are interleaved with the check-box runs; for
                    ' example, 36 sits between 35 and 37. The index position, not the control
                    ' kind, decides the sequence.
                    Case 36, 38, 60, 62, 64 To 73, 78 To 80
                        SDIS.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        SDIS.Ctrl_TabPage = TabPage2_2

                    ' Four check-box slots on TabPage2_3, interleaved with text-box slots 83 and
                    ' 84.
                    Case 81, 82, 85, 86
                        SDIS.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_CheckBox
                        SDIS.Ctrl_TabPage = TabPage2_3

                    ' The remaining TabPage2_3 slots are text boxes, filling the gaps left between
                    ' the four check-box slots.
                    Case 83, 84, 87 To 89
                        SDIS.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        SDIS.Ctrl_TabPage = TabPage2_3

                    ' Slots 90 to 120 are 31 text-box slots, all on TabPage2_4.
                    Case 90 To 120
                        SDIS.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        SDIS.Ctrl_TabPage = TabPage2_4

                    ' The last three slots are on TabPage2_5. Adding slots after them requires
                    ' raising the loop bound of 123 as well.
                    Case 121 To 123
                        SDIS.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        SDIS.Ctrl_TabPage = TabPage2_5
                End Select

                ' Passes the whole SDIS, so the helper sees the Int_CStyle and Ctrl_TabPage chosen
                ' just above for the current Int_MIndex. The second argument is the constant -1
                ' for every slot.
                Call InitControl_SetDenpyouCtrlInfo(SDIS, -1)
            Loop

            ' Assigned after all slots have been handed over, once per call, regardless of how
            ' many slots the loop processed.
            With ClsRef_DKind.Cls_CtrlMoveInfo
                ' The target here is the screen panel P_Manifest_IndustrialWaste_A_Nonstop2, not
                ' one of the field controls registered above.
                .Cls_LastNextCtrl = P_Manifest_IndustrialWaste_A_Nonstop2
                ' Set together with Cls_LastNextCtrl, and overwritten on every call just like it.
                .BlnCls_LastNextCtrl_MoveAndReturn = True
            End With
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class

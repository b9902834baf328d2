Option Strict Off
Option Explicit On

Imports NSD_DenpyoDataInfo
Imports NSDManifest
Imports NSDControlMove

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '*************************************************************
    '機能：一般廃棄物管理票（マニフェスト） - 画面に関わる処理。
    '
    '引数：ClsRef_DKind：コントロール情報構造体。
    '
    '戻値：なし。
    '
    '備考：テキストボックスの並びは NSD_Wastes_Data_InputState_Index（0～TextMaxIndex）の順。
    '    　積替・保管と車種はコードを入力し、コンボボックスで選択する。
    '*************************************************************
    ''' <summary>一般廃棄物管理票（マニフェスト）コントロールの初期化</summary>
    ''' <param name="ClsRef_DKind">コントロール情報構造体</param>
    Private Sub InitControl_ManifestWastes(ByRef ClsRef_DKind As NSD_DenpyouKindCtrlInfo)
        ' Every step of this method runs inside one Try. If any step throws, the rest of the setup
        ' is skipped: later slots get no text box, and the cursor-move table at the end is never
        ' built. The Catch shows the message only when the Debug constant is defined, so in other
        ' builds the method just returns with the setup half done.
        Try

            'グループボックスの文字色を黒にする。
            Call InitCtrol_SetForeColorBlack(GB_Manifest_Wastes)
            ' Nine group boxes, the outer one included, are passed one at a time to
            ' InitCtrol_SetForeColorBlack. A group box added to this page later needs its own call
            ' here to get the same fore color.
            Call InitCtrol_SetForeColorBlack(GB_Create)
            Call InitCtrol_SetForeColorBlack(GB_DischargeOfficePerson)
            Call InitCtrol_SetForeColorBlack(GB_DenpyouCreater)
            Call InitCtrol_SetForeColorBlack(GB_SIN)
            Call InitCtrol_SetForeColorBlack(GB_KindQuantity)
            Call InitCtrol_SetForeColorBlack(GB_KQ_1)
            Call InitCtrol_SetForeColorBlack(GB_CTIC)
            Call InitCtrol_SetForeColorBlack(GB_R)

            '積替・保管（印刷なし）
            With Cmb_TransshipmentNo
                ' The items are cleared first, so calling this method a second time leaves three
                ' entries, not six. The order of the Add calls matters: indexes 0, 1 and 2 are the
                ' positions that the codes 0, 1 and 2 in the storage box's key list and message
                ' refer to.
                .Items.Clear()
                .Items.Add("印刷なし")
                .Items.Add("有")
                .Items.Add("無")
                ' Index 0 is "印刷なし", so a new slip starts with that choice shown. Setting
                ' SelectedIndex from code raises the combo's SelectedIndexChanged event, so any
                ' handler wired to it runs at this point.
                .SelectedIndex = 0
            End With

            '車種（印刷なし）
            With Cmb_CarStyle
                ' This list is cleared for the same reason. After the six Adds it holds indexes 0
                ' to 5, the same count as the six codes D0 to D5 given to the car-style box
                ' further down.
                .Items.Clear()
                .Items.Add("印刷なし")
                .Items.Add("ダンプ")
                .Items.Add("平ボデー")
                .Items.Add("パッカー")
                .Items.Add("コンテナ")
                .Items.Add("その他")
                ' The car-style combo also starts at index 0, "印刷なし", until a code is typed or an
                ' item is picked.
                .SelectedIndex = 0
            End With

            '各コントロールにクラスをインスタンス、初期化する。
            ReDim ClsRef_DKind.Cls_TextBox(NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.TextMaxIndex)
            ' The array above is rebuilt by ReDim without Preserve, so it always starts with
            ' TextMaxIndex + 1 empty slots, and because the argument is ByRef the caller sees the
            ' new array. The list is handled differently: an existing ArrayList is reused, and the
            ' boxes made below are appended to what it already holds. After a second call the list
            ' is therefore longer than the array.
            If ClsRef_DKind.Cls_TextBoxList Is Nothing Then
                ClsRef_DKind.Cls_TextBoxList = New ArrayList
            End If
            ' The loop walks the enum from Txt_Create_YMD up to TextMaxIndex, one pass per slot.
            ' There is no Case Else in the Select, so every value in that range is expected to
            ' have a Case that assigns SetTextBox. The check after the Select reads
            ' SetTextBox.Multiline with no test for Nothing.
            For i_Index As NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index = NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_Create_YMD To NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.TextMaxIndex
                ' A new NSDTextBox is made on every pass. No setting carries over from another
                ' slot or from an earlier call of this method.
                ClsRef_DKind.Cls_TextBox(i_Index) = New NSDTextBox
                With ClsRef_DKind.Cls_TextBox(i_Index)
                    ' These defaults are written before the Select, and the Select runs after
                    ' them. Any Case that sets InputString therefore replaces All, while fields
                    ' whose Case sets none, such as the addresses and names, keep All.
                    .InputString = NSDTextBox.INPUT_STRING.All
                    ' This flag is set for every box here, and no Case changes it afterwards.
                    .GotFocusSelectedText = True    'ｷｬﾗｸﾀｰ選択。

                    'テキストボックスの色を変える。
                    .BackColorChange = True
                    .LabelColorChange = True

                    ' Every box is handed the same two status-strip labels of this form, so all
                    ' fields on this slip share them.
                    .SetToolStripStatusLabel = Me.ToolStripStatusLabel1
                    .SetToolStripStatusLabel2 = Me.ToolStripStatusLabel2
                End With

                ' Each Case binds one enum slot to its text box, its main label and its group box
                ' on the form. It then narrows the input kind and sets the message where the field
                ' needs it. Labels passed to AddLabelCtrl are kept alongside the one given to
                ' SetLabel.
                Select Case i_Index
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_Create_YMD
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            ' The creation date is the one field in this method with a button and
                            ' a dialog form. The button is Btn_CreateDate, and the dialog is built
                            ' two lines below.
                            .SetTextBox = Me.Txt_CreateDate
                            .SetLabel = Me.Lbl_CreateDate
                            .AddLabelCtrl(Me.GB_Create, False)
                            .SetButton = Me.Btn_CreateDate
                            ' A new calendar dialog is made for this box alone. The CType on the
                            ' next line works only because SetDialogForm was just given a
                            ' Dialog_Calender. Its Tag is then set to that dialog's own
                            ' Month_Calender.
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            ' DateNo replaces the default All for this box, because the Select
                            ' runs after the defaults were written.
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            ' LostFocusDataChange is set on three boxes in this method, all in
                            ' their own Case: this date, the discharger postal code and the
                            ' collection company postal code.
                            .LostFocusDataChange = True
                            ' The suffix is added after the Select, so this message ends up as
                            ' "伝票作成 － 日付を入力します。".
                            .InputCustomMsg = "伝票作成 － 日付"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_Create_YMD_Hour
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CreateTime
                            .SetLabel = Me.Lbl_CreateTime
                            .AddLabelCtrl(Me.GB_Create, False)
                            ' The hour is a separate Number box from the date. Nothing in this
                            ' Case limits its value to a range of hours.
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "伝票作成 － 時"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_Create_PrintNo
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            ' The print number also gets Number, and it links to the same creation
                            ' group box as the date and the hour.
                            .SetTextBox = Me.Txt_PrintNo
                            .SetLabel = Me.Lbl_PrintNo1
                            .AddLabelCtrl(Me.GB_Create, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "伝票作成 － 発行番号"
                        End With
                    ' The postal code pairs ZipCode with LostFocusDataChange, the same pair the
                    ' collection company postal code uses further down.
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_DischargeOfficePerson_ZipCode
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_DOP_Zip
                            .SetLabel = Me.LB_DOP_01
                            .AddLabelCtrl(Me.GB_DischargeOfficePerson, False)
                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True
                            .InputCustomMsg = "排出事業者 － 郵便番号"
                        End With
                    ' The address sets no InputString, so it keeps the default All and accepts any
                    ' text.
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_DischargeOfficePerson_Address
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_DOP_Address
                            .SetLabel = Me.LB_DOP_02
                            .AddLabelCtrl(Me.GB_DischargeOfficePerson, False)
                            .InputCustomMsg = "排出事業者 － 住所"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_DischargeOfficePerson_EntrepreneurName
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_DOP_EName
                            .SetLabel = Me.LB_DOP_03
                            .AddLabelCtrl(Me.GB_DischargeOfficePerson, False)
                            .InputCustomMsg = "排出事業者 － 事業者名"
                            ' Multiline is set on the control that SetTextBox has just been
                            ' pointed at. It is also set before the check after the Select, which
                            ' reads it. This is the one Case here that sets it, so this field gets
                            ' the Ctrl+Enter hint unless the form designer already made another
                            ' box multiline.
                            .SetTextBox.Multiline = True
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_DischargeOfficePerson_TypeOfIndustry
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_DOP_TypeOfIndustry
                            .SetLabel = Me.LB_DOP_04
                            .AddLabelCtrl(Me.GB_DischargeOfficePerson, False)
                            .InputCustomMsg = "排出事業者 － 業種"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_DischargeOfficePerson_TellNo
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_DOP_TelNo
                            .SetLabel = Me.LB_DOP_05
                            .AddLabelCtrl(Me.GB_DischargeOfficePerson, False)
                            ' Here the discharger phone box is narrowed to TelNo. The
                            ' clerical-wastes slip below leaves its discharger phone box at All.
                            .InputString = NSDTextBox.INPUT_STRING.TelNo
                            .InputCustomMsg = "排出事業者 － 電話番号"
                        End With
                    ' The discharge place number sets no InputString, so it keeps All. Only boxes
                    ' whose Case names Number are narrowed to Number.
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_DischargeOfficePerson_DischargePlaceNumber
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_DOP_DPNo
                            .SetLabel = Me.LB_DOP_06
                            .AddLabelCtrl(Me.GB_DischargeOfficePerson, False)
                            .InputCustomMsg = "排出事業者 － 排出場所番号"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_DischargeOfficePerson_DischargePlaceAddress1
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_DOP_DPAddress1
                            .SetLabel = Me.LB_DOP_07
                            .AddLabelCtrl(Me.GB_DischargeOfficePerson, False)
                            .InputCustomMsg = "排出事業者 － 排出場所住所(上段)"
                        End With
                    ' The lower address line reuses LB_DOP_07, the label of the upper line, so
                    ' both boxes are linked to one label.
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_DischargeOfficePerson_DischargePlaceAddress2
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_DOP_DPAddress2
                            .SetLabel = Me.LB_DOP_07
                            .AddLabelCtrl(Me.GB_DischargeOfficePerson, False)
                            .InputCustomMsg = "排出事業者 － 排出場所住所(下段)"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_DischargeOfficePerson_DischargePlaceName1
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_DOP_DPName1
                            .SetLabel = Me.LB_DOP_08
                            .AddLabelCtrl(Me.GB_DischargeOfficePerson, False)
                            .InputCustomMsg = "排出事業者 － 排出場所名称(上段)"
                        End With
                    ' The lower name line likewise reuses LB_DOP_08 from the upper name line.
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_DischargeOfficePerson_DischargePlaceName2
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_DOP_DPName2
                            .SetLabel = Me.LB_DOP_08
                            .AddLabelCtrl(Me.GB_DischargeOfficePerson, False)
                            .InputCustomMsg = "排出事業者 － 排出場所名称(下段)"
                        End With
                    ' The creator group has three boxes: affiliation, name and phone. Of the
                    ' three, only the phone number is narrowed, to TelNo.
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_Checkmaker_Affiliation
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_C_Affiliation
                            .SetLabel = Me.Lbl_DC_01
                            .AddLabelCtrl(Me.GB_DenpyouCreater, False)
                            .InputCustomMsg = "伝票作成者 － 所属"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_Checkmaker_Name
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_C_Name
                            .SetLabel = Me.Lbl_DC_02
                            .AddLabelCtrl(Me.GB_DenpyouCreater, False)
                            .InputCustomMsg = "伝票作成者 － 氏名"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_Checkmaker_TellNo
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_C_TelNo
                            .SetLabel = Me.Lbl_DC_03
                            .AddLabelCtrl(Me.GB_DenpyouCreater, False)
                            .InputString = NSDTextBox.INPUT_STRING.TelNo
                            .InputCustomMsg = "伝票作成者 － 電話番号"
                        End With
                    ' The seal month and day are two separate Number boxes in GB_SIN. This Case
                    ' sets only Number, so it does not limit the month to 1 through 12 or the day
                    ' to a calendar range.
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_SealOfApproval_Month
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_S_Month
                            .SetLabel = Me.Lbl_S_Month
                            .AddLabelCtrl(Me.GB_SIN, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "検印 － 月"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_SealOfApproval_Day
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_S_Day
                            .SetLabel = Me.Lbl_S_Day
                            .AddLabelCtrl(Me.GB_SIN, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "検印 － 日"
                        End With
                    ' The total and every quantity value box link a second label besides their
                    ' group box. The second label's number runs one ahead of the box number:
                    ' Txt_KQ_V_01 pairs with Lbl_KQ_K02 and Txt_KQ_V_10 with Lbl_KQ_K11, while the
                    ' total takes K01.
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_Total
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_KQ_All
                            .SetLabel = Me.Lbl_KQ_All
                            .AddLabelCtrl(Me.GB_KindQuantity, False)
                            .AddLabelCtrl(Me.Lbl_KQ_K01, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            ' After the suffix step this becomes "「全体量」を入力します。".
                            .InputCustomMsg = "「全体量」"
                        End With
                    ' The kind boxes from here on link GB_KQ_1, while the total alone links
                    ' GB_KindQuantity. Each named kind is a Number box with a fixed label.
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_KitchenWaste
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_KQ_V_01
                            .SetLabel = Me.Lbl_KQ_01
                            .AddLabelCtrl(Me.GB_KQ_1, False)
                            .AddLabelCtrl(Me.Lbl_KQ_K02, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "「厨芥」"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_Wastepaper
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_KQ_V_02
                            .SetLabel = Me.Lbl_KQ_02
                            .AddLabelCtrl(Me.GB_KQ_1, False)
                            .AddLabelCtrl(Me.Lbl_KQ_K03, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "「紙くず」"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_TreeWaste
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_KQ_V_03
                            .SetLabel = Me.Lbl_KQ_03
                            .AddLabelCtrl(Me.GB_KQ_1, False)
                            .AddLabelCtrl(Me.Lbl_KQ_K04, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "「木くず」"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_FiberWaste
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_KQ_V_04
                            .SetLabel = Me.Lbl_KQ_04
                            .AddLabelCtrl(Me.GB_KQ_1, False)
                            .AddLabelCtrl(Me.Lbl_KQ_K05, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "「繊維くず」"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_IncinerationResidualAsh
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_KQ_V_05
                            .SetLabel = Me.Lbl_KQ_05
                            .AddLabelCtrl(Me.GB_KQ_1, False)
                            .AddLabelCtrl(Me.Lbl_KQ_K06, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "「焼却残灰」"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_RoadParkGarbage_Quantity
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_KQ_V_06
                            .SetLabel = Me.Lbl_KQ_06
                            .AddLabelCtrl(Me.GB_KQ_1, False)
                            .AddLabelCtrl(Me.Lbl_KQ_K07, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "「道路公園ごみ」"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_SisaFusa
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_KQ_V_07
                            .SetLabel = Me.Lbl_KQ_07
                            .AddLabelCtrl(Me.GB_KQ_1, False)
                            .AddLabelCtrl(Me.Lbl_KQ_K08, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "「しさ、ふさ」"
                        End With
                    ' Items 08, 09 and 10 each have a name box and a value box that share one
                    ' label, for example Lbl_KQ_08. The name box keeps All and links no second
                    ' label. Only the value box is narrowed to Number and gets the extra label.
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_08_Name
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_KQ_N_08
                            .SetLabel = Me.Lbl_KQ_08
                            .AddLabelCtrl(Me.GB_KQ_1, False)
                            .InputCustomMsg = "事業系一般廃棄物種類・量（㎏） － 項目08の名前"
                        End With
                    ' The value box of item 08 links Lbl_KQ_K09 as its second label, following the
                    ' one-ahead numbering of the quantity labels.
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_08_Value
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_KQ_V_08
                            .SetLabel = Me.Lbl_KQ_08
                            .AddLabelCtrl(Me.GB_KQ_1, False)
                            .AddLabelCtrl(Me.Lbl_KQ_K09, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "事業系一般廃棄物種類・量（㎏） － 項目08の値"
                        End With
                    ' Item 09's name box follows the same pattern as item 08: it keeps All and
                    ' shares Lbl_KQ_09 with its value box.
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_09_Name
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_KQ_N_09
                            .SetLabel = Me.Lbl_KQ_09
                            .AddLabelCtrl(Me.GB_KQ_1, False)
                            .InputCustomMsg = "事業系一般廃棄物種類・量（㎏） － 項目09の名前"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_09_Value
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_KQ_V_09
                            .SetLabel = Me.Lbl_KQ_09
                            .AddLabelCtrl(Me.GB_KQ_1, False)
                            .AddLabelCtrl(Me.Lbl_KQ_K10, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "事業系一般廃棄物種類・量（㎏） － 項目09の値"
                        End With
                    ' Item 10's name box is the last of the free-name rows and shares Lbl_KQ_10
                    ' with its value box.
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_10_Name
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_KQ_N_10
                            .SetLabel = Me.Lbl_KQ_10
                            .AddLabelCtrl(Me.GB_KQ_1, False)
                            .InputCustomMsg = "事業系一般廃棄物種類・量（㎏） － 項目10の名前"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_10_Value
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_KQ_V_10
                            .SetLabel = Me.Lbl_KQ_10
                            .AddLabelCtrl(Me.GB_KQ_1, False)
                            .AddLabelCtrl(Me.Lbl_KQ_K11, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "事業系一般廃棄物種類・量（㎏） － 項目10の値"
                        End With
                    ' The collection company number, driver, car number and company number set no
                    ' InputString, so all four accept any text.
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_CollectionTransportIndustryCompany_Number
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CTIC_01
                            .SetLabel = Me.Lbl_CTIC_01
                            .AddLabelCtrl(Me.GB_CTIC, False)
                            .InputCustomMsg = "収集・運搬業者 － 持込み事業者登録番号"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_CollectionTransportIndustryCompany_Driver
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CTIC_02
                            .SetLabel = Me.Lbl_CTIC_02
                            .AddLabelCtrl(Me.GB_CTIC, False)
                            .InputCustomMsg = "収集・運搬業者 － 運転者名"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_CollectionTransportIndustryCompany_CarNo
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CTIC_03
                            .SetLabel = Me.Lbl_CTIC_03
                            .AddLabelCtrl(Me.GB_CTIC, False)
                            .InputCustomMsg = "収集・運搬業者 － 車両番号"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_CollectionTransportIndustryCompany_No
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CTIC_04
                            .SetLabel = Me.Lbl_CTIC_04
                            .AddLabelCtrl(Me.GB_CTIC, False)
                            .InputCustomMsg = "収集・運搬業者 － 業者番号"
                        End With
                    ' This second postal code gets the same ZipCode and LostFocusDataChange pair
                    ' as the discharger's postal code above.
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_CollectionTransportIndustryCompany_ZipCode
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CTIC_05
                            .SetLabel = Me.Lbl_CTIC_05
                            .AddLabelCtrl(Me.GB_CTIC, False)
                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True
                            .InputCustomMsg = "収集・運搬業者 － 郵便番号"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_CollectionTransportIndustryCompany_Address
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CTIC_06
                            .SetLabel = Me.Lbl_CTIC_06
                            .AddLabelCtrl(Me.GB_CTIC, False)
                            .InputCustomMsg = "収集・運搬業者 － 住所"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_CollectionTransportIndustryCompany_Name
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CTIC_07
                            .SetLabel = Me.Lbl_CTIC_07
                            .AddLabelCtrl(Me.GB_CTIC, False)
                            .InputCustomMsg = "収集・運搬業者 － 業者名"
                        End With
                    ' The collection company phone is the third TelNo box in this method, with the
                    ' discharger phone and the creator phone.
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_CollectionTransportIndustryCompany_TellNo
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CTIC_08
                            .SetLabel = Me.Lbl_CTIC_08
                            .AddLabelCtrl(Me.GB_CTIC, False)
                            .InputString = NSDTextBox.INPUT_STRING.TelNo
                            .InputCustomMsg = "収集・運搬業者 － 電話番号"
                        End With
                    ' The storage box is a code box tied to Cmb_TransshipmentNo, which was filled
                    ' above. SelectCode replaces All. The message pairs each digit with a combo
                    ' item in the order they were added, so code 2 stands for "無", which sits at
                    ' index 2.
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_CollectionTransportIndustryCompany_Storage
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CTIC_09
                            .SetLabel = Me.Lbl_CTIC_09
                            .AddLabelCtrl(Me.GB_CTIC, False)
                            .SetComboBox = Me.Cmb_TransshipmentNo
                            .InputString = NSDTextBox.INPUT_STRING.SelectCode
                            ' Three top-row digit keys match the three combo items. If an item is
                            ' added to or removed from Cmb_TransshipmentNo, change this array and
                            ' the code list in the message with it. NumPad digit keys are separate
                            ' Keys values and are not in the array.
                            .SelectKeyCodes = New Keys() {Keys.D0, Keys.D1, Keys.D2}
                            .InputCustomMsg = "積替・保管(0:印刷なし 1:有 2:無)"
                        End With
                    ' The car-style box works like the storage box, with Cmb_CarStyle and six
                    ' codes. For example, code 3 is "パッカー", the item added fourth and so at index
                    ' 3.
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_CollectionTransportIndustryCompany_CarStyle
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CTIC_10
                            .SetLabel = Me.Lbl_CTIC_10
                            .AddLabelCtrl(Me.GB_CTIC, False)
                            .SetComboBox = Me.Cmb_CarStyle
                            .InputString = NSDTextBox.INPUT_STRING.SelectCode
                            .SelectKeyCodes = New Keys() {Keys.D0, Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.D5}
                            .InputCustomMsg = "車種(0:印刷なし 1:ダンプ 2:平ボデー 3:パッカー 4:コンテナ 5:その他)"
                        End With
                    ' The vehicle weight is a Number box linked only to GB_CTIC. The
                    ' clerical-wastes slip below gives its vehicle weight an extra label as well.
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_CollectionTransportIndustryCompany_CarQuantity
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CTIC_11
                            .SetLabel = Me.Lbl_CTIC_11
                            .AddLabelCtrl(Me.GB_CTIC, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "収集・運搬業者 － 車両重量"
                        End With
                    ' The receipt month and day are two Number boxes in GB_R. As with the seal
                    ' date, this Case sets no range for either value.
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_Receipt_Month
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_R_1
                            .SetLabel = Me.Lbl_R_Month
                            .AddLabelCtrl(Me.GB_R, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "受領印 － 月"
                        End With
                    Case NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_Receipt_Day
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_R_2
                            .SetLabel = Me.Lbl_R_Day
                            .AddLabelCtrl(Me.GB_R, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "受領印 － 日"
                        End With
                End Select
                '入力メッセージクリア（あれば）とＣＲを追加（なければ）処理。
                With ClsRef_DKind.Cls_TextBox(i_Index)
                    ' Every Case here sets a message, so every box gets the suffix. Each box is
                    ' new in this pass, so the suffix is added only once. For example, "受領印 － 日"
                    ' becomes "受領印 － 日を入力します。".
                    If String.IsNullOrEmpty(.InputCustomMsg) = False Then
                        .InputCustomMsg &= "を入力します。"
                    End If
                    ' The hint is stored in InputCustomMsg2, kept apart from the main message, so
                    ' the suffix step above never touches it.
                    If .SetTextBox.Multiline = True Then
                        .InputCustomMsg2 = " (改行入力:<Ctrl>+<Enter>)"
                    End If
                End With
                ' Boxes are appended in enum order, so the new entries follow the array from
                ' Txt_Create_YMD upward, after anything the list held before this call.
                ClsRef_DKind.Cls_TextBoxList.Add(ClsRef_DKind.Cls_TextBox(i_Index))
                ' The standard settings are applied last, after the Case and the message step, so
                ' InitControl_TextBox_SetStdInfo receives each box with its final control, label
                ' and input kind already set.
                Call InitControl_TextBox_SetStdInfo(ClsRef_DKind.Cls_TextBox(i_Index))
            Next i_Index

            '伝票カーソル移動コントロールオブジェクトを用意する。
            If ClsRef_DKind.Cls_CtrlMoveInfo Is Nothing Then
                ' The move-info object is created only when missing. An existing one is reused as
                ' it is and is not reset here.
                ClsRef_DKind.Cls_CtrlMoveInfo = New NSD_C_MoveInfo
            End If
            '伝票カーソル移動コントロールリストの作成。
            If ClsRef_DKind.Cls_CtrlList Is Nothing Then
                ' The control list is also kept if it already exists, just like the text box list
                ' above.
                ClsRef_DKind.Cls_CtrlList = New ArrayList
            End If

            '項目情報と画面情報を関連付ける。（すべてテキストボックス、タブページなし）
            Dim str_Info As New NSD_PG_DenpyouCtrlSettingInfo
            ' str_Info is given ClsRef_DKind, so InitControl_SetDenpyouCtrlInfo can reach the text
            ' boxes built in the loop above.
            str_Info.Cls_DKind = ClsRef_DKind
            ' Int_MIndex is never changed in this loop body, so the loop ends only when
            ' InitControl_SetDenpyouCtrlInfo advances it past TextMaxIndex. The bound is the same
            ' TextMaxIndex used to size the array, so a change to the enum changes both at once.
            Do While str_Info.Int_MIndex <= NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.TextMaxIndex
                ' Every entry on this slip is a text box and none sits on a tab page, so the same
                ' two values are written on each pass before the call. The call receives -1 every
                ' time.
                str_Info.Int_CStyle = NSD_CM_Ctrl_Style.Style_TextBox
                str_Info.Ctrl_TabPage = Nothing
                '本体のコントロールテーブルに各項目を追加する。
                InitControl_SetDenpyouCtrlInfo(str_Info, -1)
            Loop

        Catch ex As Exception
#If Debug Then
            ' Only the message text is shown, and only in builds that define Debug. In every build
            ' the method returns at this point.
            MessageBox.Show(ex.Message)
#End If
        End Try
    End Sub


    '*************************************************************
    '機能：マニフェスト事務系一般廃棄物伝票 - 画面に関わる処理。
    '
    '引数：なし。
    '
    '戻値：なし。
    '
    '備考：３．種類区分毎の選別処理。
    '    　　３−１．コントロールの描画。
    '    　　　　　　：帳票区分毎の描画（共通）。　：「InitControl_DenpyouInputPage_Sub」）
    '    　　　　　　：管理票系、マニフェスト系。
    '
    '    　　３−２．伝票作成形式による制御。
    '    　　　　　　：帳票作成形式による制御（共通）。　：「InitControl_DenpyouInputPage_Sub」）。 
    '*************************************************************
    ''' <summary>マニフェスト事務系一般廃棄物コントロールの初期化</summary>
    ''' <param name="ClsRef_DKind">コントロール情報構造体</param>
    Private Sub InitControl_ManifestClericalWastes(ByRef ClsRef_DKind As NSD_DenpyouKindCtrlInfo)
        ' ClsRef_DKind is passed ByRef, so the array and lists assigned to it here are seen by the
        ' caller.
        Try

            'グループボックスの文字色を黒にする。
            'マニフェスト用
            Call InitCtrol_SetForeColorBlack(GB_Manifest_ClericalWastes)
            ' Eight group boxes, the outer GB_Manifest_ClericalWastes included, are set to black
            ' one by one. A new group box on this page needs its own call here.
            Call InitCtrol_SetForeColorBlack(GB_CW_Create)
            Call InitCtrol_SetForeColorBlack(GB_CW_DischargeOfficePerson)
            Call InitCtrol_SetForeColorBlack(GB_CW_DenpyouCreater)
            Call InitCtrol_SetForeColorBlack(GB_CW_KindQuantity)
            Call InitCtrol_SetForeColorBlack(GB_CW_Destination)
            Call InitCtrol_SetForeColorBlack(GB_CW_KQ_1)
            Call InitCtrol_SetForeColorBlack(GB_CW_CTIC)

            '搬入先（印刷なし）
            With Cmb_CW_Destination
                ' The list is cleared first so that running this setup again does not duplicate
                ' the five entries.
                .Items.Clear()
                ' The five entries take indexes 0 to 4 in the order they are added. That order is
                ' what the codes 0 to 4 in the destination key list and message refer to.
                .Items.Add("印刷なし")
                .Items.Add("北部クリーンセンター")
                .Items.Add("環境美化センター")
                .Items.Add("大津クリーンセンター")
                .Items.Add("その他")
                ' Index 0 is "印刷なし", so a new slip starts with no destination chosen. Code 0 in
                ' the key list below maps to this item.
                .SelectedIndex = 0
            End With

            '車種（印刷なし）
            With Cmb_CW_CarStyle
                ' This list is also cleared first, for the same reason, before the six entries are
                ' added.
                .Items.Clear()
                ' The six car-type entries take indexes 0 to 5, in the same order as on the
                ' general-wastes slip.
                .Items.Add("印刷なし")
                .Items.Add("ダンプ")
                .Items.Add("平ボデー")
                .Items.Add("パッカー")
                .Items.Add("コンテナ")
                .Items.Add("その他")
                ' Index 0 is "印刷なし" here too, and code 0 in the car-type key list maps to it.
                .SelectedIndex = 0
            End With

            '各コントロールにクラスをインスタンス、初期化する。
            '事務系一般：
            ClsRef_DKind.Cls_TextBox = New NSDTextBox(38) {}
            ' An existing list is kept, not replaced. The boxes made here are appended after
            ' whatever it already holds, so running this setup again adds a second set of entries.
            If ClsRef_DKind.Cls_TextBoxList Is Nothing Then
                ClsRef_DKind.Cls_TextBoxList = New ArrayList
            End If
            ' The loop runs over the enum values up to 38, the last slot of the 39-element array.
            ' It relies on every index in that range having a Case below, because Case Else leaves
            ' the loop.
            For i_Index As NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index = NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Create_YMD To 38
                ' The array was replaced by a fresh 39-slot array just above, so every slot starts
                ' as Nothing and gets its box here. Any boxes from an earlier call remain only in
                ' the list.
                ClsRef_DKind.Cls_TextBox(i_Index) = New NSDTextBox
                With ClsRef_DKind.Cls_TextBox(i_Index)
                    ' These are the defaults for every box. The Select below runs after them, so a
                    ' per-field InputString overrides All. Fields with no override accept any
                    ' input.
                    .InputString = NSDTextBox.INPUT_STRING.All
                    ' As on the general-wastes slip, this flag is set for every box before its
                    ' Case, and no Case changes it.
                    .GotFocusSelectedText = True    'ｷｬﾗｸﾀｰ選択。

                    'テキストボックスの色を変える。
                    .BackColorChange = True
                    ' Both color flags stay on for every box, because no Case below resets them.
                    .LabelColorChange = True

                    ' Both status labels are given to every box before its own Case runs.
                    .SetToolStripStatusLabel = Me.ToolStripStatusLabel1
                    .SetToolStripStatusLabel2 = Me.ToolStripStatusLabel2
                End With

                ' Each Case binds one enum slot to its text box, main label and group box, then
                ' narrows the input kind where needed. Every Case sets an InputCustomMsg, so the
                ' suffix step after the Select applies to every box it reaches.
                Select Case i_Index
                    ' This slip has three date fields: the creation date, the receipt date and the
                    ' processing date. Each has its own button and its own calendar dialog, and
                    ' each combines DateNo with LostFocusDataChange.
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Create_YMD                       '作成年月日
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_CreateDate
                            .SetLabel = Me.Lbl_CW_CreateDate
                            .AddLabelCtrl(Me.GB_CW_Create, False)
                            .SetButton = Me.Btn_CW_CreateDate
                            .SetDialogForm = New Dialog_Calender
                            ' The CType only succeeds because SetDialogForm was given a
                            ' Dialog_Calender on the line above. Each date field gets its own
                            ' dialog instance, so the three calendars do not share state.
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            ' DateNo replaces the default All here, because the Select runs after
                            ' the defaults.
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            ' LostFocusDataChange is set only on the date and postal-code boxes.
                            .LostFocusDataChange = True
                            .InputCustomMsg = "伝票作成年月日"
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_DischargeOfficePerson_ZipCode   '排出事務郵便番号
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_DOP_Zip
                            .SetLabel = Me.LB_CW_DOP_01
                            .AddLabelCtrl(Me.GB_CW_DischargeOfficePerson, False)
                            ' The postal code combines ZipCode with LostFocusDataChange, as the
                            ' collection company postal code does further down.
                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True
                            .InputCustomMsg = "排出事務者 － 郵便番号"
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_DischargeOfficePerson_Address  '排出事務者住所
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_DOP_Address
                            .SetLabel = Me.LB_CW_DOP_02
                            .AddLabelCtrl(Me.GB_CW_DischargeOfficePerson, False)
                            ' The address sets no InputString, so it keeps All and takes any text.
                            .InputCustomMsg = "排出事務者 － 住所"
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_DischargeOfficePerson_EntrepreneurName    'Txt_DischargeOfficePerson_EntrepreneurName
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_DOP_EName
                            .SetLabel = Me.LB_CW_DOP_03
                            .AddLabelCtrl(Me.GB_CW_DischargeOfficePerson, False)
                            .InputCustomMsg = "排出事務者 － 事業者名"
                            ' Multiline has to be set after SetTextBox, because it acts on the box
                            ' just assigned. It must also be set before the hint check below,
                            ' which reads it.
                            .SetTextBox.Multiline = True
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_DischargeOfficePerson_TellNo   '排出事務者 電話番号
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_DOP_TelNo
                            .SetLabel = Me.LB_CW_DOP_05
                            .AddLabelCtrl(Me.GB_CW_DischargeOfficePerson, False)
                            ' This phone box sets no InputString, so it keeps All. The creator
                            ' phone box below sets TelNo instead.
                            .InputCustomMsg = "排出事務者 － 電話番号"
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_DischargeOfficePerson_DischargePlaceAddress1  '排出場所住所(上段)
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_DOP_DPAddress1
                            .SetLabel = Me.LB_CW_DOP_07
                            .AddLabelCtrl(Me.GB_CW_DischargeOfficePerson, False)
                            .InputCustomMsg = "排出事務者 － 排出場所住所(上段)"
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_DischargeOfficePerson_DischargePlaceAddress2  '排出場所住所(下段)
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_DOP_DPAddress2
                            ' This box shares LB_CW_DOP_07 with the upper address line, so both
                            ' boxes link to the same label.
                            .SetLabel = Me.LB_CW_DOP_07
                            .AddLabelCtrl(Me.GB_CW_DischargeOfficePerson, False)
                            .InputCustomMsg = "排出事務者 － 排出場所住所(下段)"
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_DischargeOfficePerson_DischargePlaceName1    'Txt_DischargeOfficePerson_DischargePlaceName1
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_DOP_DPName1
                            .SetLabel = Me.LB_CW_DOP_08
                            .AddLabelCtrl(Me.GB_CW_DischargeOfficePerson, False)
                            .InputCustomMsg = "排出事務者 － 排出場所名称(上段)"
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_DischargeOfficePerson_DischargePlaceName2    'Txt_DischargeOfficePerson_DischargePlaceName2
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_DOP_DPName2
                            ' This box shares LB_CW_DOP_08 with the upper name line.
                            .SetLabel = Me.LB_CW_DOP_08
                            .AddLabelCtrl(Me.GB_CW_DischargeOfficePerson, False)
                            .InputCustomMsg = "排出事務者 － 排出場所名称(下段)"
                        End With
                    ' The creator name keeps All. The creator group on this slip maps a name box
                    ' and a phone box.
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Checkmaker_Name    'Txt_Checkmaker_Name,
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_C_Name
                            .SetLabel = Me.Lbl_CW_DC_02
                            .AddLabelCtrl(Me.GB_CW_DenpyouCreater, False)
                            .InputCustomMsg = "伝票作成者 － 氏名"
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Checkmaker_TellNo     'Txt_Checkmaker_TellNo
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_C_TelNo
                            .SetLabel = Me.Lbl_CW_DC_03
                            .AddLabelCtrl(Me.GB_CW_DenpyouCreater, False)
                            ' The creator phone is narrowed to TelNo, unlike the discharger phone
                            ' above.
                            .InputString = NSDTextBox.INPUT_STRING.TelNo
                            .InputCustomMsg = "伝票作成者 － 電話番号"
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_KindQuantity_Total      'Txt_KindQuantity_Total
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_KQ_All
                            .SetLabel = Me.Lbl_CW_KQ_All
                            .AddLabelCtrl(Me.GB_CW_KindQuantity, False)
                            ' Quantity boxes link a second label besides the group box. Each one
                            ' uses its own Lbl_CW_KQ_Kxx, K01 for the total through K08 for item
                            ' 7.
                            .AddLabelCtrl(Me.Lbl_CW_KQ_K01, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "「全体量」"
                        End With
                    ' Quantity items 1 to 5 each get Number and link GB_CW_KQ_1 plus one second
                    ' label, K02 to K06 in turn.
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_KindQuantity_RawGarbageWaste         'Txt_KindQuantity_1_Value
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_KQ_V_01
                            .SetLabel = Me.Lbl_CW_KQ_01
                            .AddLabelCtrl(Me.GB_CW_KQ_1, False)
                            .AddLabelCtrl(Me.Lbl_CW_KQ_K02, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            ' After the suffix step this becomes "「生ごみ」を入力します。".
                            .InputCustomMsg = "「生ごみ」"
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_KindQuantity_TreeWaste               'Txt_KindQuantity_TreeWaste
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_KQ_V_02
                            .SetLabel = Me.Lbl_CW_KQ_02
                            .AddLabelCtrl(Me.GB_CW_KQ_1, False)
                            .AddLabelCtrl(Me.Lbl_CW_KQ_K03, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "「木くず」"
                        End With
                    ' This row follows the same pattern: a Number box with a fixed name, linked to
                    ' GB_CW_KQ_1 and Lbl_CW_KQ_K04.
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_KindQuantity_GrassWaste             'Txt_KindQuantity_GrassWaste
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_KQ_V_03
                            .SetLabel = Me.Lbl_CW_KQ_03
                            .AddLabelCtrl(Me.GB_CW_KQ_1, False)
                            .AddLabelCtrl(Me.Lbl_CW_KQ_K04, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "「刈草・剪定枝」"
                        End With
                    ' Same pattern, with the second label Lbl_CW_KQ_K05.
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_KindQuantity_WastePaper           'Txt_KindQuantity_WastePaper
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_KQ_V_04
                            .SetLabel = Me.Lbl_CW_KQ_04
                            .AddLabelCtrl(Me.GB_CW_KQ_1, False)
                            .AddLabelCtrl(Me.Lbl_CW_KQ_K05, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "「紙くず」"
                        End With
                    ' This is the last fixed-name row. Its second label is Lbl_CW_KQ_K06, and the
                    ' free-name items 6 and 7 follow.
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_KindQuantity_LargeGarbageWaste     'Txt_KindQuantity_LargeGarbageWaste
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_KQ_V_05
                            .SetLabel = Me.Lbl_CW_KQ_05
                            .AddLabelCtrl(Me.GB_CW_KQ_1, False)
                            .AddLabelCtrl(Me.Lbl_CW_KQ_K06, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "「大型ごみ」"
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_KindQuantity_6_Name             'Txt_KindQuantity_6_Name
                        ' Unlike items 6 and 7's value boxes, this name box keeps InputString All,
                        ' so any text is accepted.
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_KQ_N_06
                            .SetLabel = Me.Lbl_CW_KQ_06
                            .AddLabelCtrl(Me.GB_CW_KQ_1, False)
                            '手入力。
                            .InputCustomMsg = "事務系一般廃棄物種類・量（㎏） － 項目6の名前"
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_KindQuantity_6_Value            'Txt_KindQuantity_6_Value
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_KQ_V_06
                            ' The name box and the value box of item 6 both link to Lbl_CW_KQ_06.
                            .SetLabel = Me.Lbl_CW_KQ_06
                            .AddLabelCtrl(Me.GB_CW_KQ_1, False)
                            .AddLabelCtrl(Me.Lbl_CW_KQ_K07, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "事務系一般廃棄物種類・量（㎏） － 項目6の値"
                        End With
                    ' Item 7's name box, like item 6's, keeps All and links no second label beside
                    ' GB_CW_KQ_1.
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_KindQuantity_7_Name             'Txt_KindQuantity_7_Name
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_KQ_N_07
                            .SetLabel = Me.Lbl_CW_KQ_07
                            .AddLabelCtrl(Me.GB_CW_KQ_1, False)
                            .InputCustomMsg = "事務系一般廃棄物種類・量（㎏） － 項目7の名前"
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_KindQuantity_7_Value            'Txt_KindQuantity_7_Value
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_KQ_V_07
                            ' The name box and the value box of item 7 both link to Lbl_CW_KQ_07.
                            .SetLabel = Me.Lbl_CW_KQ_07
                            .AddLabelCtrl(Me.GB_CW_KQ_1, False)
                            .AddLabelCtrl(Me.Lbl_CW_KQ_K08, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "事務系一般廃棄物種類・量（㎏） － 項目7の値"
                        End With
                    ' The destination group holds two boxes: this code box, tied to the combo, and
                    ' a free-text name box.
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Collection_Destination           '搬入先
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_D_Destination
                            .SetLabel = Me.Lbl_CW_D_Destination
                            .AddLabelCtrl(Me.GB_CW_Destination, False)
                            ' Linking the combo box here ties the code typed into
                            ' Txt_CW_D_Destination to Cmb_CW_Destination, which was filled above.
                            .SetComboBox = Me.Cmb_CW_Destination
                            .InputString = NSDTextBox.INPUT_STRING.SelectCode
                            ' The key list must line up with the items of Cmb_CW_Destination. D0
                            ' to D4 are five codes for its five entries, in order from index 0. If
                            ' an item is added or removed there, change this array and the code
                            ' list in the message with it. Only top-row digit key values are
                            ' listed; NumPad keys are separate Keys values and are not in the
                            ' array.
                            .SelectKeyCodes = New Keys() {Keys.D0, Keys.D1, Keys.D2, Keys.D3, Keys.D4}
                            ' The message gives the same five codes in the same order as the combo
                            ' items, so a user can read which digit picks which entry.
                            .InputCustomMsg = "搬入先(0:印刷なし 1:北部クリーンセンター 2:環境美化センター 3:大津クリーンセンター 4:その他)"

                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Collection_DestinationName          '搬入先 - その他
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_D_DestinationName
                            ' The free-text destination box shares the label of the destination
                            ' code box.
                            .SetLabel = Me.Lbl_CW_D_Destination
                            .AddLabelCtrl(Me.GB_CW_Destination, False)
                            ' The free-text box keeps All. Nothing in this method ties what is
                            ' typed here to the "その他" code of the combo.
                            .InputCustomMsg = "搬入先 - その他"
                        End With
                    ' The collection postal code is the second ZipCode box on this slip and also
                    ' sets LostFocusDataChange.
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Collection_ZipCode         '収集運搬業者 郵便番号
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_CTIC_00
                            .SetLabel = Me.Lbl_CW_CTIC_00
                            .AddLabelCtrl(Me.GB_CW_CTIC, False)
                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True
                            .InputCustomMsg = "収集・運搬業者 － 郵便番号"
                        End With
                    ' The collection address, name and permit number set no InputString, so all
                    ' three keep All.
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Collection_Addres          '収集運搬業者 住所
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_CTIC_01
                            .SetLabel = Me.Lbl_CW_CTIC_01
                            .AddLabelCtrl(Me.GB_CW_CTIC, False)
                            .InputCustomMsg = "収集・運搬業者 － 住所"
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Collection_Name            '収集運搬業者 業者名
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_CTIC_02
                            .SetLabel = Me.Lbl_CW_CTIC_02
                            .AddLabelCtrl(Me.GB_CW_CTIC, False)
                            .InputCustomMsg = "収集・運搬業者 － 事業者名"
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Collection_PermissionNumber  '収集・運搬業者 許可番号
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_CTIC_03
                            .SetLabel = Me.Lbl_CW_CTIC_03
                            .AddLabelCtrl(Me.GB_CW_CTIC, False)
                            .InputCustomMsg = "収集・運搬業者 － 許可番号"
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Collection_Driver         '収集・運搬担当者 ドライバー
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_CTIC_04
                            .SetLabel = Me.Lbl_CW_CTIC_04
                            .AddLabelCtrl(Me.GB_CW_CTIC, False)
                            ' The driver name keeps All. The driver phone that follows is narrowed
                            ' to TelNo.
                            .InputCustomMsg = "収集・運搬業者 － 運転者名"
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Collection_Driver_TelNo    '収集運搬業者 運転者TEL
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_CTIC_05
                            .SetLabel = Me.Lbl_CW_CTIC_05
                            .AddLabelCtrl(Me.GB_CW_CTIC, False)
                            ' This is the second TelNo box on this slip, with the creator phone.
                            .InputString = NSDTextBox.INPUT_STRING.TelNo
                            .InputCustomMsg = "収集・運搬業者 － 運転者TEL"
                        End With
                    ' The car-type box is tied to Cmb_CW_CarStyle and uses SelectCode in place of
                    ' All.
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Collection_CarStyle     '車種
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_CTIC_06
                            .SetLabel = Me.Lbl_CW_CTIC_06
                            .AddLabelCtrl(Me.GB_CW_CTIC, False)
                            .SetComboBox = Me.Cmb_CW_CarStyle
                            .InputString = NSDTextBox.INPUT_STRING.SelectCode
                            ' Six codes, D0 to D5, match the six items of Cmb_CW_CarStyle. The
                            ' list, this array and the message text must change together.
                            .SelectKeyCodes = New Keys() {Keys.D0, Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.D5}
                            ' For example, code 1 is "ダンプ", the second item added to
                            ' Cmb_CW_CarStyle and so at index 1.
                            .InputCustomMsg = "車種(0:印刷なし 1:ダンプ 2:平ボデー 3:パッカー 4:コンテナ 5:その他)"
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Collection_CarNo         '車両番号
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_CTIC_07
                            .SetLabel = Me.Lbl_CW_CTIC_07
                            .AddLabelCtrl(Me.GB_CW_CTIC, False)
                            ' The car number keeps All, since this Case sets no InputString.
                            .InputCustomMsg = "収集・運搬業者 － 車両番号"
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Car_Quantity      'Txt_Car_Quantity,

                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_CTIC_08
                            .SetLabel = Me.Lbl_CW_CTIC_08
                            .AddLabelCtrl(Me.GB_CW_CTIC, False)
                            ' Like the quantity rows, the vehicle weight links an extra label next
                            ' to the group box.
                            .AddLabelCtrl(Me.Lbl_CW_CTIC_08_01, False)
                            ' The vehicle weight is narrowed to Number and linked to the extra
                            ' label Lbl_CW_CTIC_08_01.
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "車両重量（Kg）"
                        End With
                    ' The receipt name keeps All. The receipt date in the next Case is a date box
                    ' with a calendar.
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Receipt_Name         '収集・運搬　受領印
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_CTIC_09
                            .SetLabel = Me.Lbl_CW_CTIC_09
                            .AddLabelCtrl(Me.GB_CW_CTIC, False)
                            .InputCustomMsg = "受領印（許可業者）"
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Receipt_Day         '収集・運搬　受領年月日
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_CTIC_10
                            .SetLabel = Me.Lbl_CW_CTIC_10
                            .AddLabelCtrl(Me.GB_CW_CTIC, False)
                            .SetButton = Me.Btn_CW_CTIC_10
                            ' This is a separate calendar dialog from the one for the creation
                            ' date. Its Tag holds this dialog's own Month_Calender.
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True
                            .InputCustomMsg = "受領年月日"
                        End With
                    ' The facility name keeps All, while the processing date after it is a
                    ' calendar-backed date box.
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Processing_Facility_Name      '収集・運搬　処理業者　処理施設名
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_CTIC_11
                            .SetLabel = Me.Lbl_CW_CTIC_11
                            .AddLabelCtrl(Me.GB_CW_CTIC, False)
                            .InputCustomMsg = "処理施設"
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Processing_Facility_Day      '収集・運搬　処理業者　処理年月日
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_CTIC_12
                            .SetLabel = Me.Lbl_CW_CTIC_12
                            .AddLabelCtrl(Me.GB_CW_CTIC, False)
                            .SetButton = Me.Btn_CW_CTIC_12
                            ' This is the third date field. It follows the same dialog, DateNo and
                            ' LostFocusDataChange pattern as the other two, and its Tag is set
                            ' from its own dialog.
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True
                            .InputCustomMsg = "処理年月日"
                        End With
                    ' The seal name keeps All and sets no second label.
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_SealOfApproval_Name            '検印（排出業者）
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_CTIC_13
                            .SetLabel = Me.Lbl_CW_CTIC_13
                            .AddLabelCtrl(Me.GB_CW_CTIC, False)
                            .InputCustomMsg = "検印(排出業者)"
                        End With
                    ' The cumulative count and the cumulative quantity are both narrowed to
                    ' Number.
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Cumulative                '累計
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_CTIC_14
                            .SetLabel = Me.Lbl_CW_CTIC_14
                            .AddLabelCtrl(Me.GB_CW_CTIC, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "累計(社)"
                        End With
                    Case NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Cumulative_Quantity    '累計　量
                        With ClsRef_DKind.Cls_TextBox(i_Index)
                            .SetTextBox = Me.Txt_CW_CTIC_15
                            .SetLabel = Me.Lbl_CW_CTIC_15
                            .AddLabelCtrl(Me.GB_CW_CTIC, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            .InputCustomMsg = "累計(Kg)"
                        End With
                    Case Else
                        ' Any index that no Case names ends the whole loop, not just this pass.
                        ' The NSDTextBox already made for that slot is then neither added to
                        ' Cls_TextBoxList nor given standard settings. Every later slot stays
                        ' Nothing.
                        Exit For
                End Select
                '入力メッセージクリア（あれば）とＣＲを追加（なければ）処理。
                With ClsRef_DKind.Cls_TextBox(i_Index)
                    ' Each box is created fresh in this pass, so the suffix is appended exactly
                    ' once. For example, "伝票作成年月日" becomes "伝票作成年月日を入力します。". An empty message gets
                    ' no suffix.
                    If String.IsNullOrEmpty(.InputCustomMsg) = False Then
                        .InputCustomMsg &= "を入力します。"
                    End If
                    If .SetTextBox IsNot Nothing Then
                        ' Only the business-name box sets Multiline in its Case. That makes it the
                        ' one field that gets the Ctrl+Enter hint, unless the designer already
                        ' made another box multiline.
                        If .SetTextBox.Multiline = True Then
                            .InputCustomMsg2 = " (改行入力:<Ctrl>+<Enter>)"
                        End If
                    End If
                End With
                ' Boxes are added in index order, so the list follows the enum order, except when
                ' the loop left early.
                ClsRef_DKind.Cls_TextBoxList.Add(ClsRef_DKind.Cls_TextBox(i_Index))
                ' The standard settings are applied last, after the Case, the suffix and the hint,
                ' so each box reaches InitControl_TextBox_SetStdInfo in its final state.
                Call InitControl_TextBox_SetStdInfo(ClsRef_DKind.Cls_TextBox(i_Index))
            Next i_Index

            '伝票カーソル移動コントロールオブジェクトを用意する。
            If ClsRef_DKind.Cls_CtrlMoveInfo Is Nothing Then
                ' The move-info object is created only when missing and is otherwise reused
                ' without being reset.
                ClsRef_DKind.Cls_CtrlMoveInfo = New NSD_C_MoveInfo
            End If
            '伝票カーソル移動コントロールリストの作成。
            If ClsRef_DKind.Cls_CtrlList Is Nothing Then
                ' An existing control list is kept and not cleared, just as the text box list is.
                ClsRef_DKind.Cls_CtrlList = New ArrayList
            End If

            '項目情報と画面情報を関連付ける。
            Dim str_Info As New NSD_PG_DenpyouCtrlSettingInfo

            ' str_Info is given ClsRef_DKind, so InitControl_SetDenpyouCtrlInfo can reach the 39
            ' text boxes set up above.
            str_Info.Cls_DKind = ClsRef_DKind
            ' Int_MIndex is never changed inside this loop body, so the loop ends only when
            ' InitControl_SetDenpyouCtrlInfo moves it past 38. The bound 38 must match the last
            ' slot of Cls_TextBox and the upper limit of the For loop above.
            Do While str_Info.Int_MIndex <= 38
                ' Each pass passes -1 to InitControl_SetDenpyouCtrlInfo. The call works on
                ' str_Info, whose style is set to text box on every pass.
                With str_Info
                    'テキストボックス
                    .Int_CStyle = NSD_CM_Ctrl_Style.Style_TextBox
                    ' str_Info is reused for every pass, so the style and tab page are set again
                    ' each time. Nothing means these fields are not placed on a tab page.
                    .Ctrl_TabPage = Nothing
                End With
                '本体のコントロールテーブルに各項目を追加する。
                InitControl_SetDenpyouCtrlInfo(str_Info, -1)
            Loop

        Catch ex As Exception
#If Debug Then
            ' The message is shown only when the Debug constant is defined. In every build the
            ' Catch ends the method, and the steps after the failing one are not run.
            MessageBox.Show(ex.Message)
#End If
        End Try
    End Sub

End Class

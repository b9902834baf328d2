Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.ControlChars
Imports Microsoft.VisualBasic.FileIO


Imports System.Data.SqlClient

Imports System.Drawing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "入力項目制御"

#Region "マニフェスト関連"

#Region "産業廃棄物の処理の委託に関する契約書（建設系）"

    '*********************************************************************************
    '機能：産業廃棄物の処理の委託に関する契約書（建設系）の入力項目の設定
    '　　： 
    '　　： 
    '引数：Byref ClsRef_DKind                     :伝票種別のコントロール情報(参照渡し)
    '　　： 
    '戻値：なし
    '　　：
    '備考：
    '　　：
    '*********************************************************************************
    Private Sub InitControl_Manifest_IndustrialWaste_Construction_Relation_Waste(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)


        ' Sets up the construction-related waste manifest page for the slip kind passed in. It
        ' fills the seven option combo boxes and builds 136 NSDTextBox wrappers for
        ' Txt_IWCR_Waste_1 to 136 and 53 NSDCheckBox wrappers for Chk_IWCR_Waste_1 to 53. It then
        ' registers 189 keyboard move positions, 0 to 188. The three counts depend on one another:
        ' array bounds 135 and 52, loop bounds 135 and 52, and move positions 0 to 188 (136 + 53 =
        ' 189) must all change together when a field is added.
        Try

            '------------------------------------------------------------------------------
            'テキスト制御情報の初期化
            'ManifestのGroupBoxの前景色をBlackにする
            '------------------------------------------------------------------------------
            InitCtrol_SetForeColorBlack(GB_Manifest_IndustrialWaste_Construction_Relation_Waste)
            ' Every group box named in the cases below is in this list. A new group box given to a
            ' field also needs its own call here.
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_1)
            ' GB_IWCR_Waste_1 to 5 are added only by text wrappers. The checkboxes further down
            ' add only GB_IWCR_Waste_6 to 10, 19 and 20, so a box in this list can belong to text
            ' fields, to checkboxes or to both.
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_2)
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_3)
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_4)
            ' Of all the fields set up below, only the unit code box Txt_IWCR_Waste_17 adds
            ' GB_IWCR_Waste_5, and no checkbox adds it.
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_5)
            ' GB_IWCR_Waste_6 is added by the sixteen stable-type text fields Txt_IWCR_Waste_18 to
            ' 33 and by Chk_IWCR_Waste_1 to 12. The text and check wrappers for that section
            ' therefore share one group box.
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_6)
            ' GB_IWCR_Waste_7 is shared by the fourteen managed-type text fields Txt_IWCR_Waste_34
            ' to 47 and by the ten checkboxes Chk_IWCR_Waste_13 to 22.
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_7)
            ' GB_IWCR_Waste_8 is shared by the eleven special-management text fields
            ' Txt_IWCR_Waste_48 to 58 and by the six checkboxes Chk_IWCR_Waste_23 to 28.
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_8)
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_9)
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_10)
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_11)
            ' GB_IWCR_Waste_12 is added by the final-disposal-place pair: the free-text name
            ' Txt_IWCR_Waste_68 and the code box Txt_IWCR_Waste_69.
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_12)
            ' GB_IWCR_Waste_13 groups the first carrier's seven fields, Txt_IWCR_Waste_70 to 76.
            ' Its code box Txt_IWCR_Waste_74 is among them.
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_13)
            ' GB_IWCR_Waste_14 goes with the first carrier's receipt block: the two signature rows
            ' and the end date, Txt_IWCR_Waste_77 to 79.
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_14)
            ' GB_IWCR_Waste_15 does for the second carrier what GB_IWCR_Waste_13 does for the
            ' first. It covers Txt_IWCR_Waste_80 to 86.
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_15)
            ' GB_IWCR_Waste_16 is the second carrier's receipt block, Txt_IWCR_Waste_87 to 89,
            ' laid out like GB_IWCR_Waste_14.
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_16)
            ' GB_IWCR_Waste_17 is added by the four destination-facility fields Txt_IWCR_Waste_90
            ' to 93.
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_17)
            ' GB_IWCR_Waste_18 is recoloured here, but no text or checkbox wrapper in this method
            ' passes it to AddLabelCtrl.
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_18)
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_19)
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_20)
            ' GB_IWCR_Waste_21 belongs to the four disposal-contractor fields Txt_IWCR_Waste_99 to
            ' 102.
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_21)
            ' GB_IWCR_Waste_22 is added by the six transshipment fields Txt_IWCR_Waste_103 to 108.
            ' Two of them are code boxes backed by Cmb_IWCR_Waste_6 and 7.
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_22)
            ' GB_IWCR_Waste_23 collects the receipt signature rows Txt_IWCR_Waste_109 and 110 and
            ' the receipt date Txt_IWCR_Waste_111.
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_23)
            ' GB_IWCR_Waste_24 collects the disposal signature rows Txt_IWCR_Waste_112 and 113 and
            ' the disposal end date Txt_IWCR_Waste_114.
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_24)
            ' GB_IWCR_Waste_25 holds the final-disposal end date Txt_IWCR_Waste_115 and its
            ' confirmer Txt_IWCR_Waste_116.
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_25)
            ' GB_IWCR_Waste_26 is the only control the two place rows Txt_IWCR_Waste_117 and 118
            ' add.
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_26)
            ' GB_IWCR_Waste_27 is shared by all ten note lines, Txt_IWCR_Waste_119 to 128.
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_27)
            ' GB_IWCR_Waste_28 is added by each of the eight collation fields Txt_IWCR_Waste_129
            ' to 136. Each of them adds it after Lbl_IWCR_Waste_84 or 85.
            InitCtrol_SetForeColorBlack(GB_IWCR_Waste_28)

            '------------------------------------------------------------------------------
            'コンボボックスの設定
            '------------------------------------------------------------------------------
            '産業廃棄物の種類 － 単位
            With Cmb_IWCR_Waste_1
                ' Clearing first keeps exactly these items if the method runs again on the same
                ' form. Otherwise a second run would append a second copy and the typed codes
                ' would no longer match the item positions.
                .Items.Clear()

                ' The position of each item is the code the clerk types. The help text of
                ' Txt_IWCR_Waste_17 lists the same order, from 0:印刷なし to 4:リットル, and its
                ' SelectKeys accept only D0 to D4. Inserting or reordering an item here must be
                ' matched in both places.
                .Items.Add("印刷なし")
                ' Position 1, so the digit 1 typed into Txt_IWCR_Waste_17 corresponds to t.
                .Items.Add("t")
                ' Position 2. The message for Txt_IWCR_Waste_17 writes this unit as Kg, while the
                ' item itself uses the single character ㎏. The code is the same either way.
                .Items.Add("㎏")
                ' Position 3, reached by the D3 slot in the SelectKeys array of Txt_IWCR_Waste_17.
                .Items.Add("立法メートル(㎥)")
                ' Position 4 is the last index. SelectKeys for Txt_IWCR_Waste_17 needs an upper
                ' bound of 4 to cover it. A sixth item here would also need a sixth slot holding
                ' Keys.D5.
                .Items.Add("リットル(ℓ)")

                ' The field starts on 印刷なし. Index 0 exists because items were just added.
                .SelectedIndex = 0
            End With
            '中間処理産業廃棄物 － 管理票交付者（処分委託者）の氏名又は名称及び管理票の交付番号（登録番号）
            With Cmb_IWCR_Waste_2
                ' Items.Clear also leaves the combo with no selected item. The SelectedIndex
                ' assignment after the adds is what puts it back on 印刷なし.
                .Items.Clear()

                ' Codes 0 to 2 match the help text of Txt_IWCR_Waste_67, whose SelectKeys accept
                ' only D0 to D2.
                .Items.Add("印刷なし")
                ' Code 1. The message for Txt_IWCR_Waste_67 lists it as 1:帳簿記載のとおり.
                .Items.Add("帳簿記載のとおり")
                ' Code 2 is the highest index here and the last key, D2, that Txt_IWCR_Waste_67
                ' accepts.
                .Items.Add("当欄記載のとおり")

                ' Assigning SelectedIndex raises the combo's SelectedIndexChanged event when the
                ' index changes, here from none to 0. A handler attached to this combo would
                ' therefore run during setup.
                .SelectedIndex = 0
            End With
            '最終処分(埋立処分、再生等)の場所(予定) － 所在地/名称
            With Cmb_IWCR_Waste_3
                ' Same clear-then-add order as the other combos, so a repeated call still leaves
                ' three items, not six.
                .Items.Clear()

                ' Codes 0 to 2 match the help text of Txt_IWCR_Waste_69.
                .Items.Add("印刷なし")
                ' Code 1. With the suffix added after the Select, the message for
                ' Txt_IWCR_Waste_69 reads 最終処分(埋立処分、再生等)の場所(予定) － 記載種類(0:印刷なし 1:委託契約書記載のとおり
                ' 2:当欄記載のとおり)を入力します。
                .Items.Add("委託契約書記載のとおり")
                ' Code 2 carries the same wording as code 2 in Cmb_IWCR_Waste_2.
                .Items.Add("当欄記載のとおり")

                ' Starts on 印刷なし, code 0, like the other six combos in this method.
                .SelectedIndex = 0
            End With
            '運搬受託者(収集運搬業者)(1) － 積替え・保管
            With Cmb_IWCR_Waste_4
                .Items.Clear()

                ' Codes 0 to 2 match the help text of Txt_IWCR_Waste_74, the first carrier's
                ' 積替え・保管 field.
                .Items.Add("印刷なし")
                ' 有 is code 1 and 無 is code 2. Cmb_IWCR_Waste_4, 5 and 6 use this same order, so a
                ' digit means the same thing in all three code boxes.
                .Items.Add("有")
                .Items.Add("無")

                ' A freshly set-up page therefore shows 印刷なし as the first carrier's selected item.
                .SelectedIndex = 0
            End With
            '運搬受託者(収集運搬業者)(2) － 積替え・保管
            With Cmb_IWCR_Waste_5
                ' Cmb_IWCR_Waste_5 is filled separately from Cmb_IWCR_Waste_4. Changing the
                ' wording of one list does not change the other, so both blocks must be edited to
                ' keep the carriers alike.
                .Items.Clear()

                ' Same list as Cmb_IWCR_Waste_4. It serves Txt_IWCR_Waste_84, the second carrier.
                .Items.Add("印刷なし")
                .Items.Add("有")
                .Items.Add("無")

                .SelectedIndex = 0
            End With
            '積替え又は保管 － 有価物拾集
            With Cmb_IWCR_Waste_6
                .Items.Clear()

                ' Codes 0 to 2 match the help text of Txt_IWCR_Waste_106.
                .Items.Add("印刷なし")
                ' The message for Txt_IWCR_Waste_106 repeats 1:有 2:無 under the caption 有価物拾集.
                .Items.Add("有")
                .Items.Add("無")

                ' Index 0 selects 印刷なし.
                .SelectedIndex = 0
            End With
            '積替え又は保管 － 実績数量の単位
            With Cmb_IWCR_Waste_7
                ' Cmb_IWCR_Waste_7 is the only unit list with t and ㎥ but no ㎏ or ℓ.
                .Items.Clear()

                ' This unit list has three items, so code 2 here is ㎥. In Cmb_IWCR_Waste_1, code 2
                ' is ㎏ and ㎥ is 3. Txt_IWCR_Waste_108 accepts only D0 to D2 to match.
                .Items.Add("印刷なし")
                ' t keeps code 1, as in Cmb_IWCR_Waste_1.
                .Items.Add("t")
                .Items.Add("立法メートル(㎥)")

                .SelectedIndex = 0
            End With


            '######################################################################
            '　NSD_PG_DenpyouCtrlInfo側の設定
            '######################################################################
            ReDim ClsRef_DKind.Cls_TextBox(135)

            ' An existing list is kept. A second call on the same ClsRef_DKind therefore appends
            ' another 136 entries after the earlier ones, while the ReDim above has already
            ' replaced the array with new slots.
            If ClsRef_DKind.Cls_TextBoxList Is Nothing Then
                ' Wrappers are appended to this list one per loop pass, in ascending index order,
                ' each right after its message is finished.
                ClsRef_DKind.Cls_TextBoxList = New ArrayList '登録されているコントロールリスト
            End If

            'ループ
            For l_Cnt As NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index = NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_GrantYMD To 135
                '1.テキストボックス定義
                ClsRef_DKind.Cls_TextBox(l_Cnt) = New NSDTextBox

                ' Settings shared by every field come first so the case for each field can
                ' override them. InputString starts as ALL and is narrowed to DateNo, Number,
                ' ZipCode or SelectCode only where a case sets it. Free-text fields such as names
                ' and addresses never set it.
                With ClsRef_DKind.Cls_TextBox(l_Cnt)

                    '入力フラグの初期化 
                    .InputString = NSDTextBox.INPUT_STRING.ALL

                    '----------
                    'GotFocus時、選択されたテキストにするか
                    '------------------------------------------------------
                    .GotFocusSelectedText = True

                    '----------
                    '色の設定
                    '------------------------------------------------------
                    .BackColorChange = True '入力フォーカスONでバックカラーチェンジするか
                    ' Several fields share one label. For example, Txt_IWCR_Waste_18 to 23 all use
                    ' Lbl_IWCR_Waste_19, so a focus colour change on any of them lands on that
                    ' shared label.
                    .LabelColorChange = True '入力フォーカスONでラベルの色を変更するか

                    '----------
                    'StatusBarの設定
                    '------------------------------------------------------
                    .SetToolStripStatusLabel = ToolStripStatusLabel1
                    ' All 136 fields share these two status-bar labels.
                    .SetToolStripStatusLabel2 = ToolStripStatusLabel2

                End With

                ' Each value from Txt_GrantYMD up to 135 has one case, and each case binds one
                ' Txt_IWCR_Waste_n, with n running from 1 to 136 in case order. Cases can appear
                ' in any order, because Select Case matches on the value.
                Select Case l_Cnt

                    ' The loop's start value is Txt_GrantYMD, so this case runs on the first pass.
                    ' In the checkbox loop the same member selects Chk_IWCR_Waste_1, and there
                    ' only its place in the enum matters.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_GrantYMD '「交付年月日」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            ' Date fields follow one pattern: a calendar button, a new
                            ' Dialog_Calender, DateNo input and LostFocusDataChange. The same
                            ' block appears for Txt_IWCR_Waste_79, 89, 111, 114, 115, 130, 132,
                            ' 134 and 136, each with its own button, Btn_IWCR_Waste_2 to 10.
                            .SetTextBox = Txt_IWCR_Waste_1
                            ' Lbl_IWCR_Waste_1 is used by this field alone.
                            .SetLabel = Lbl_IWCR_Waste_1

                            ' Txt_IWCR_Waste_1, 2, 5 and 6 all pass GB_IWCR_Waste_1, so these four
                            ' header fields share that group box.
                            .AddLabelCtrl(GB_IWCR_Waste_1, False)
                            ' The button is bound to the same wrapper that receives the calendar
                            ' dialog on the next line, so the button and the dialog belong to one
                            ' field.
                            .SetButton = Btn_IWCR_Waste_1
                            ' Each date field gets its own dialog instance, ten in all.
                            .SetDialogForm = New Dialog_Calender
                            ' The CType needs SetDialogForm to already hold a Dialog_Calender, so
                            ' this line must stay after the assignment above. The Tag then carries
                            ' that dialog's Month_Calender. Each date field repeats this pair in
                            ' this order.
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            ' DateNo overrides the ALL value set in the shared block, which ran
                            ' earlier in this same pass. The other modes used in this method are
                            ' Number, ZipCode and SelectCode.
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            ' In this method, LostFocusDataChange is set on every DateNo and
                            ' ZipCode field and on no other field.
                            .LostFocusDataChange = True

                            .InputCustomMsg = "交付年月日"

                        End With

                    ' Second case. It binds Txt_IWCR_Waste_2, and the same member selects
                    ' Chk_IWCR_Waste_2 in the checkbox loop.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_GrantNo '「交付番号」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_2
                            ' The label is attached even though the text box is disabled a few
                            ' steps later.
                            .SetLabel = Lbl_IWCR_Waste_2

                            ' Shares GB_IWCR_Waste_1 with the date field above.
                            .AddLabelCtrl(GB_IWCR_Waste_1, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number
                            ' This goes through .SetTextBox, so it must follow the SetTextBox
                            ' assignment in this case. The box is disabled but still registered,
                            ' listed and given Number input like any other field.
                            .SetTextBox.Enabled = False

                            ' The message is still completed for this disabled field and becomes
                            ' 交付番号を入力します。 A disabled WinForms control cannot receive focus, so the
                            ' clerk cannot type into it.
                            .InputCustomMsg = "交付番号"

                        End With

                    ' Third member. It binds Txt_IWCR_Waste_3 here and selects Chk_IWCR_Waste_3 in
                    ' the checkbox loop.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_GrantSyozoku '「交付担当者 － 所属」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_3
                            ' Lbl_IWCR_Waste_3 and 4 are one label per field, unlike the shared
                            ' labels used later in the waste-item sections.
                            .SetLabel = Lbl_IWCR_Waste_3

                            .AddLabelCtrl(GB_IWCR_Waste_2, False)
                            ' No InputString is set, so 所属 stays on the ALL default from the
                            ' shared block.
                            .InputCustomMsg = "交付担当者 － 所属"

                        End With

                    ' Binds Txt_IWCR_Waste_4, the second and last field that adds GB_IWCR_Waste_2.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_GrantTantousya '「交付担当者 － 氏名」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_4
                            .SetLabel = Lbl_IWCR_Waste_4

                            .AddLabelCtrl(GB_IWCR_Waste_2, False)
                            ' After the Select this becomes 交付担当者 － 氏名を入力します。
                            .InputCustomMsg = "交付担当者 － 氏名"

                        End With

                    ' Txt_IWCR_Waste_5 and 6 go back to GB_IWCR_Waste_1 with the date and number
                    ' fields. GB_IWCR_Waste_2 holds only the two 交付担当者 fields.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_GrantReferenceNo '「整理番号」
                        ' Fifth member: Txt_IWCR_Waste_5 here and Chk_IWCR_Waste_5 in the checkbox
                        ' loop.
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_5
                            ' This field is free text under the ALL default, although
                            ' Txt_IWCR_Waste_2 in the same group box takes only Number input.
                            .SetLabel = Lbl_IWCR_Waste_5

                            .AddLabelCtrl(GB_IWCR_Waste_1, False)
                            .InputCustomMsg = "整理番号"

                        End With

                    ' Sixth member. It binds Txt_IWCR_Waste_6, the last header field, and later
                    ' selects Chk_IWCR_Waste_6.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_GrantPriorConsultation '「事前協議　番号/年月日等」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_6
                            .SetLabel = Lbl_IWCR_Waste_6

                            .AddLabelCtrl(GB_IWCR_Waste_1, False)
                            ' The caption mentions 年月日, but this field keeps ALL input and gets no
                            ' calendar button or dialog.
                            .InputCustomMsg = "事前協議　番号/年月日等"

                        End With

                    ' The emitter fields Txt_IWCR_Waste_7 to 11 share GB_IWCR_Waste_3. The site
                    ' fields 12 to 16 share GB_IWCR_Waste_4 with the same layout: name, zip code,
                    ' address, second name, phone.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Entrepreneur_Name '「排出事業者 － 事業者」
                        ' Seventh member: Txt_IWCR_Waste_7 here and Chk_IWCR_Waste_7 in the
                        ' checkbox loop.
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_7
                            ' Lbl_IWCR_Waste_7 to 16 each label exactly one emitter or site field.
                            .SetLabel = Lbl_IWCR_Waste_7

                            .AddLabelCtrl(GB_IWCR_Waste_3, False)
                            .InputCustomMsg = "排出事業者 － 事業者"

                            ' Multiline is read again after the Select to add the Ctrl+Enter hint,
                            ' so it must be set inside the case, before that check runs. The
                            ' multiline boxes are Txt_IWCR_Waste_7, 10, 12, 15, 72, 82, 92 and
                            ' 101.
                            .SetTextBox.Multiline = True

                        End With

                    ' Eighth member: Txt_IWCR_Waste_8 here and Chk_IWCR_Waste_8 in the checkbox
                    ' loop.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Entrepreneur_ZipCode '「排出事業者 － 郵便番号」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_8
                            .SetLabel = Lbl_IWCR_Waste_8

                            .AddLabelCtrl(GB_IWCR_Waste_3, False)
                            ' The ZipCode fields are Txt_IWCR_Waste_8, 13, 70, 80, 90, 99 and 103,
                            ' and each also sets LostFocusDataChange.
                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True

                            ' The finished message is 排出事業者 － 郵便番号を入力します。
                            .InputCustomMsg = "排出事業者 － 郵便番号"

                        End With

                    ' Ninth member. The same value later selects Chk_IWCR_Waste_9, the first
                    ' stable-type 追加項目 box.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Entrepreneur_Address '「排出事業者 － 住所」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_9
                            .SetLabel = Lbl_IWCR_Waste_9

                            .AddLabelCtrl(GB_IWCR_Waste_3, False)
                            ' Single-line. Of the five emitter fields, only Txt_IWCR_Waste_7 and
                            ' 10 are made multiline.
                            .InputCustomMsg = "排出事業者 － 住所"

                        End With

                    ' Tenth member. It binds Txt_IWCR_Waste_10 and later selects
                    ' Chk_IWCR_Waste_10.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Entrepreneur_Name2 '「排出事業者 － 氏名又は名称」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_10
                            .SetLabel = Lbl_IWCR_Waste_10

                            .AddLabelCtrl(GB_IWCR_Waste_3, False)
                            .InputCustomMsg = "排出事業者 － 氏名又は名称"

                            ' As the second multiline field in the emitter group, it also receives
                            ' InputCustomMsg2 once its case is done, just as Txt_IWCR_Waste_7
                            ' does.
                            .SetTextBox.Multiline = True

                        End With

                    ' Eleventh member: Txt_IWCR_Waste_11 here and Chk_IWCR_Waste_11 in the
                    ' checkbox loop.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Entrepreneur_TelNo '「排出事業者 － 電話番号」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_11
                            .SetLabel = Lbl_IWCR_Waste_11

                            .AddLabelCtrl(GB_IWCR_Waste_3, False)
                            ' The phone field keeps the ALL mode rather than Number. In this
                            ' method Number is set only on Txt_IWCR_Waste_2 and on quantity and
                            ' total fields.
                            .InputCustomMsg = "排出事業者 － 電話番号"

                        End With

                    ' Twelfth member and first site field. Its value also selects
                    ' Chk_IWCR_Waste_12, the last checkbox that adds GB_IWCR_Waste_6.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Office_Name '「排出事業者 － 事業場(作業所)」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_12
                            .SetLabel = Lbl_IWCR_Waste_12

                            .AddLabelCtrl(GB_IWCR_Waste_4, False)
                            .InputCustomMsg = "排出事業者 － 事業場(作業所)"

                            ' The site name is multiline, like the emitter name Txt_IWCR_Waste_7.
                            .SetTextBox.Multiline = True

                        End With

                    ' Thirteenth member. It binds Txt_IWCR_Waste_13 here and, in the checkbox
                    ' loop, Chk_IWCR_Waste_13, the first managed-type box.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Office_ZipCode '「排出事業者 － 事業場の郵便番号」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_13
                            .SetLabel = Lbl_IWCR_Waste_13

                            .AddLabelCtrl(GB_IWCR_Waste_4, False)
                            ' Second ZipCode field. Like the first, it pairs ZipCode with
                            ' LostFocusDataChange.
                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True

                            .InputCustomMsg = "排出事業者 － 事業場の郵便番号"

                        End With

                    ' Fourteenth member: Txt_IWCR_Waste_14 here and Chk_IWCR_Waste_14 in the
                    ' checkbox loop.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Office_Address '「排出事業者 － 事業場の所在地」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_14
                            .SetLabel = Lbl_IWCR_Waste_14

                            .AddLabelCtrl(GB_IWCR_Waste_4, False)
                            ' The site address stays single-line with ALL input, the same as the
                            ' emitter address Txt_IWCR_Waste_9.
                            .InputCustomMsg = "排出事業者 － 事業場の所在地"

                        End With

                    ' Fifteenth member: Txt_IWCR_Waste_15 here and Chk_IWCR_Waste_15 in the
                    ' checkbox loop.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Office_Name2 '「排出事業者 － 事業場の名称」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_15
                            .SetLabel = Lbl_IWCR_Waste_15

                            .AddLabelCtrl(GB_IWCR_Waste_4, False)
                            .InputCustomMsg = "排出事業者 － 事業場の名称"

                            .SetTextBox.Multiline = True

                        End With

                    ' Sixteenth member and last field on GB_IWCR_Waste_4. In the checkbox loop it
                    ' selects Chk_IWCR_Waste_16.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Office_TelNo '「排出事業者 － 事業場の電話番号」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_16
                            .SetLabel = Lbl_IWCR_Waste_16

                            .AddLabelCtrl(GB_IWCR_Waste_4, False)
                            .InputCustomMsg = "排出事業者 － 事業場の電話番号"

                        End With
                    ' Seventeenth member. It binds Txt_IWCR_Waste_17 here and selects
                    ' Chk_IWCR_Waste_17 in the checkbox loop.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_UnitNo '「産業廃棄物の種類 － 単位」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_17
                            ' Lbl_IWCR_Waste_17 is the last one-field label before the shared
                            ' labels of the item sections begin.
                            .SetLabel = Lbl_IWCR_Waste_17

                            .AddLabelCtrl(GB_IWCR_Waste_5, False)
                            'SetComboBox
                            .SetComboBox = Cmb_IWCR_Waste_1
                            ' A SelectCode field is tied to a combo box. SelectKeyCodes restricts
                            ' the accepted digits to that combo box's item positions, which here
                            ' are five.
                            .InputString = NSDTextBox.INPUT_STRING.SelectCode
                            ' Dim SelectKeys(4) has upper bound 4, giving five slots for D0 to D4.
                            ' The other SelectCode fields use SelectKeys(2) for three slots. The
                            ' same name is declared again in later cases, but each declaration
                            ' sits inside its own With block, so the arrays are separate.
                            Dim SelectKeys(4) As Keys
                            ' Slot 0 holds D0, the key for item 0, 印刷なし.
                            SelectKeys(0) = Keys.D0
                            SelectKeys(1) = Keys.D1
                            SelectKeys(2) = Keys.D2
                            SelectKeys(3) = Keys.D3
                            ' D4 in the last slot lets the clerk reach item 4, リットル(ℓ).
                            SelectKeys(4) = Keys.D4
                            ' The key list is handed to the wrapper only after all five slots are
                            ' filled. A new item in Cmb_IWCR_Waste_1 would need SelectKeys(5) and
                            ' Keys.D5 before this assignment.
                            .SelectKeyCodes = SelectKeys

                            ' The codes in this message must agree with the item order in
                            ' Cmb_IWCR_Waste_1 and with the keys above. The text is shown as
                            ' written here plus the suffix added after the Select.
                            .InputCustomMsg = "産業廃棄物の種類 － 単位(0:印刷なし 1:t 2:Kg 3:立法メートル(㎥) 4:リットル(ℓ))"

                        End With

                    ' Eighteenth member: Txt_IWCR_Waste_18 here, and Chk_IWCR_Waste_18,
                    ' managed-type item 16, in the checkbox loop.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_01_Suu '安定型品目 － 「01 コンクリートがら(数量)」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_18
                            ' From here on the label number no longer follows the field number:
                            ' Txt_IWCR_Waste_18 uses Lbl_IWCR_Waste_19.
                            .SetLabel = Lbl_IWCR_Waste_19

                            .AddLabelCtrl(GB_IWCR_Waste_6, False)
                            ' Quantity fields take Number input. Their paired name boxes keep the
                            ' default ALL.
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            ' The finished message reads 安定型品目 － 「01 コンクリートがら(数量)」を入力します。
                            .InputCustomMsg = "安定型品目 － 「01 コンクリートがら(数量)」"

                        End With
                    ' Binds Txt_IWCR_Waste_19. The same member selects Chk_IWCR_Waste_19 in the
                    ' checkbox loop.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_02_Suu '安定型品目 － 「02 アスコンがら(数量)」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_19
                            .SetLabel = Lbl_IWCR_Waste_19

                            .AddLabelCtrl(GB_IWCR_Waste_6, False)
                            ' Number, like every stable-type quantity from 01 to 12.
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "安定型品目 － 「02 アスコンがら(数量)」"

                        End With
                    ' Binds Txt_IWCR_Waste_20. The same value selects Chk_IWCR_Waste_20 later.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_03_Suu '安定型品目 － 「03 その他がれき類(数量)」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_20
                            .SetLabel = Lbl_IWCR_Waste_19

                            .AddLabelCtrl(GB_IWCR_Waste_6, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "安定型品目 － 「03 その他がれき類(数量)」"

                        End With
                    ' Binds Txt_IWCR_Waste_21. Later the value selects Chk_IWCR_Waste_21.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_04_Suu '安定型品目 － 「04 ガラス・陶磁器くず(数量)」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_21
                            .SetLabel = Lbl_IWCR_Waste_19

                            .AddLabelCtrl(GB_IWCR_Waste_6, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "安定型品目 － 「04 ガラス・陶磁器くず(数量)」"

                        End With
                    ' Binds Txt_IWCR_Waste_22. Later it selects Chk_IWCR_Waste_22, the last
                    ' checkbox that adds GB_IWCR_Waste_7.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_05_Suu '安定型品目 － 「05 廃プラスチック類(数量)」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_22
                            .SetLabel = Lbl_IWCR_Waste_19

                            .AddLabelCtrl(GB_IWCR_Waste_6, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "安定型品目 － 「05 廃プラスチック類(数量)」"

                        End With
                    ' Binds Txt_IWCR_Waste_23, the last of six quantities labelled by
                    ' Lbl_IWCR_Waste_19. Later the value selects Chk_IWCR_Waste_23.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_06_Suu '安定型品目 － 「06 金属くず(数量)」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_23
                            .SetLabel = Lbl_IWCR_Waste_19

                            .AddLabelCtrl(GB_IWCR_Waste_6, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "安定型品目 － 「06 金属くず(数量)」"

                        End With

                    ' Binds Txt_IWCR_Waste_24. In the checkbox loop this value selects
                    ' Chk_IWCR_Waste_24.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_07_Suu '安定型品目 － 「07 混合（安定型のみ）(数量)」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_24
                            ' Txt_IWCR_Waste_24, 25, 27, 29, 31 and 33 use Lbl_IWCR_Waste_21,
                            ' while 18 to 23 use Lbl_IWCR_Waste_19.
                            .SetLabel = Lbl_IWCR_Waste_21

                            .AddLabelCtrl(GB_IWCR_Waste_6, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "安定型品目 － 「07 混合（安定型のみ）(数量)」"

                        End With
                    ' Binds Txt_IWCR_Waste_25, the second and last fixed item on Lbl_IWCR_Waste_21
                    ' before the added-item pairs.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_08_Suu '安定型品目 － 「08 石綿含有産業廃棄物(数量)」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_25
                            .SetLabel = Lbl_IWCR_Waste_21

                            .AddLabelCtrl(GB_IWCR_Waste_6, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "安定型品目 － 「08 石綿含有産業廃棄物(数量)」"

                        End With
                    ' The added-item pairs 09 to 12 start here. Each pair is a name field on
                    ' Lbl_IWCR_Waste_20 followed by a quantity field on Lbl_IWCR_Waste_21.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_09_Name '安定型品目 － 「09 追加項目の名前」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            ' The name half of each added-item pair keeps ALL input. Only the
                            ' quantity half that follows is Number.
                            .SetTextBox = Txt_IWCR_Waste_26
                            .SetLabel = Lbl_IWCR_Waste_20

                            .AddLabelCtrl(GB_IWCR_Waste_6, False)

                            ' The finished message reads 安定型品目 － 「09 追加項目の名前」を入力します。
                            .InputCustomMsg = "安定型品目 － 「09 追加項目の名前」"

                        End With
                    ' Quantity half of pair 09, Txt_IWCR_Waste_27.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_09_Suu '安定型品目 － 「09 追加項目の数量」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_27
                            .SetLabel = Lbl_IWCR_Waste_21

                            .AddLabelCtrl(GB_IWCR_Waste_6, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "安定型品目 － 「09 追加項目の数量」"

                        End With
                    ' Name half of pair 10, Txt_IWCR_Waste_28, with no InputString override.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_10_Name '安定型品目 － 「10 追加項目の名前」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_28
                            .SetLabel = Lbl_IWCR_Waste_20

                            .AddLabelCtrl(GB_IWCR_Waste_6, False)
                            .InputCustomMsg = "安定型品目 － 「10 追加項目の名前」"

                        End With
                    ' Quantity half of pair 10, Txt_IWCR_Waste_29, with Number input.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_10_Suu '安定型品目 － 「10 追加項目の数量」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_29
                            .SetLabel = Lbl_IWCR_Waste_21

                            .AddLabelCtrl(GB_IWCR_Waste_6, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "安定型品目 － 「10 追加項目の数量」"

                        End With
                    ' Pair 11 name, Txt_IWCR_Waste_30.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_11_Name '安定型品目 － 「11 追加項目の名前」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_30
                            .SetLabel = Lbl_IWCR_Waste_20

                            .AddLabelCtrl(GB_IWCR_Waste_6, False)
                            .InputCustomMsg = "安定型品目 － 「11 追加項目の名前」"

                        End With
                    ' Pair 11 quantity, Txt_IWCR_Waste_31.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_11_Suu '安定型品目 － 「11 追加項目の数量」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_31
                            .SetLabel = Lbl_IWCR_Waste_21

                            .AddLabelCtrl(GB_IWCR_Waste_6, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "安定型品目 － 「11 追加項目の数量」"

                        End With
                    ' Pair 12 name, Txt_IWCR_Waste_32, the last text field on Lbl_IWCR_Waste_20.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_12_Name '安定型品目 － 「12 追加項目の名前」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_32
                            .SetLabel = Lbl_IWCR_Waste_20

                            .AddLabelCtrl(GB_IWCR_Waste_6, False)
                            .InputCustomMsg = "安定型品目 － 「12 追加項目の名前」"

                        End With
                    ' Pair 12 quantity, Txt_IWCR_Waste_33, the last stable-type text field on
                    ' GB_IWCR_Waste_6.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_12_Suu '安定型品目 － 「12 追加項目の数量」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_33
                            .SetLabel = Lbl_IWCR_Waste_21

                            .AddLabelCtrl(GB_IWCR_Waste_6, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "安定型品目 － 「12 追加項目の数量」"

                        End With

                    ' First managed-type field, Txt_IWCR_Waste_34. The group box changes here to
                    ' GB_IWCR_Waste_7.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_11_Suu '管理型品目 － 「11 建設汚泥(数量)」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_34
                            ' Txt_IWCR_Waste_34 to 39 use Lbl_IWCR_Waste_23. The quantity and
                            ' total boxes 40, 42, 44, 46 and 47 use Lbl_IWCR_Waste_25.
                            .SetLabel = Lbl_IWCR_Waste_23

                            .AddLabelCtrl(GB_IWCR_Waste_7, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "管理型品目 － 「11 建設汚泥(数量)」"

                        End With

                    ' Managed-type 12, Txt_IWCR_Waste_35, with the same label and group as item
                    ' 11.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_12_Suu '管理型品目 － 「12 紙くず(数量)」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_35
                            .SetLabel = Lbl_IWCR_Waste_23

                            .AddLabelCtrl(GB_IWCR_Waste_7, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "管理型品目 － 「12 紙くず(数量)」"

                        End With

                    ' Managed-type 13, Txt_IWCR_Waste_36.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_13_Suu '管理型品目 － 「13 木くず(数量)」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_36
                            .SetLabel = Lbl_IWCR_Waste_23

                            .AddLabelCtrl(GB_IWCR_Waste_7, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "管理型品目 － 「13 木くず(数量)」"

                        End With
                    ' Managed-type 14, Txt_IWCR_Waste_37.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_14_Suu '管理型品目 － 「14 繊維くず(数量)」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_37
                            .SetLabel = Lbl_IWCR_Waste_23

                            .AddLabelCtrl(GB_IWCR_Waste_7, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "管理型品目 － 「14 繊維くず(数量)」"

                        End With
                    ' Managed-type 15, Txt_IWCR_Waste_38.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_15_Suu '管理型品目 － 「15 廃石膏ボード(数量)」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_38
                            .SetLabel = Lbl_IWCR_Waste_23

                            .AddLabelCtrl(GB_IWCR_Waste_7, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "管理型品目 － 「15 廃石膏ボード(数量)」"

                        End With
                    ' Managed-type 16, Txt_IWCR_Waste_39, the last field on Lbl_IWCR_Waste_23.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_16_Suu '管理型品目 － 「16 混合(管理型含む)(数量)」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_39
                            .SetLabel = Lbl_IWCR_Waste_23

                            .AddLabelCtrl(GB_IWCR_Waste_7, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "管理型品目 － 「16 混合(管理型含む)(数量)」"

                        End With
                    ' Item 17 is a fixed item like 11 to 16, but its label switches to
                    ' Lbl_IWCR_Waste_25.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_17_Suu '管理型品目 － 「17 石綿含有産業廃棄物(数量)」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_40
                            .SetLabel = Lbl_IWCR_Waste_25

                            .AddLabelCtrl(GB_IWCR_Waste_7, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "管理型品目 － 「17 石綿含有産業廃棄物(数量)」"

                        End With
                    ' Added-item pair 18 puts the name on Lbl_IWCR_Waste_24 and the quantity on
                    ' Lbl_IWCR_Waste_25. Pairs 19 and 20 use the same split.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_18_Name '管理型品目 － 「18 追加項目の名前」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_41
                            .SetLabel = Lbl_IWCR_Waste_24

                            .AddLabelCtrl(GB_IWCR_Waste_7, False)
                            .InputCustomMsg = "管理型品目 － 「18 追加項目の名前」"

                        End With
                    ' Pair 18 quantity, Txt_IWCR_Waste_42.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_18_Suu '管理型品目 － 「18 追加項目の数量」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_42
                            .SetLabel = Lbl_IWCR_Waste_25

                            .AddLabelCtrl(GB_IWCR_Waste_7, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "管理型品目 － 「18 追加項目の数量」"

                        End With

                    ' Pair 19 name, Txt_IWCR_Waste_43, on the ALL default.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_19_Name '管理型品目 － 「19 追加項目の名前」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_43
                            .SetLabel = Lbl_IWCR_Waste_24

                            .AddLabelCtrl(GB_IWCR_Waste_7, False)
                            .InputCustomMsg = "管理型品目 － 「19 追加項目の名前」"

                        End With
                    ' Pair 19 quantity, Txt_IWCR_Waste_44.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_19_Suu '管理型品目 － 「19 追加項目の数量」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_44
                            .SetLabel = Lbl_IWCR_Waste_25

                            .AddLabelCtrl(GB_IWCR_Waste_7, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "管理型品目 － 「19 追加項目の数量」"

                        End With
                    ' Pair 20 name, Txt_IWCR_Waste_45, the last text field on Lbl_IWCR_Waste_24.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_20_Name '管理型品目 － 「20 追加項目の名前」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_45
                            .SetLabel = Lbl_IWCR_Waste_24

                            .AddLabelCtrl(GB_IWCR_Waste_7, False)
                            .InputCustomMsg = "管理型品目 － 「20 追加項目の名前」"

                        End With
                    ' Pair 20 quantity, Txt_IWCR_Waste_46.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_20_Suu '管理型品目 － 「20 追加項目の数量」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_46
                            .SetLabel = Lbl_IWCR_Waste_25

                            .AddLabelCtrl(GB_IWCR_Waste_7, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "管理型品目 － 「20 追加項目の数量」"

                        End With
                    ' Txt_IWCR_Waste_47 holds the total. Nothing in this method derives it from
                    ' the item quantities; it is registered like any other input field.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_Total_Suu '管理型品目 － 「総重量又は総容量」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_47
                            .SetLabel = Lbl_IWCR_Waste_25

                            .AddLabelCtrl(GB_IWCR_Waste_7, False)
                            ' The total field is the only one in its group with a second extra
                            ' label, Lbl_IWCR_Waste_26, added alongside the group box.
                            .AddLabelCtrl(Lbl_IWCR_Waste_26, False)
                            ' Number input, as for the item quantities.
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            ' The finished message reads 管理型品目 － 「総重量又は総容量」を入力します。
                            .InputCustomMsg = "管理型品目 － 「総重量又は総容量」"

                        End With

                    ' Special-management 21, Txt_IWCR_Waste_48, is the first field on
                    ' GB_IWCR_Waste_8.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_21_Suu '特別管理産廃 － 「21 廃石綿等(数量)」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_48
                            ' Quantity boxes Txt_IWCR_Waste_48, 50, 52, 54, 56 and 58 share
                            ' Lbl_IWCR_Waste_28.
                            .SetLabel = Lbl_IWCR_Waste_28

                            .AddLabelCtrl(GB_IWCR_Waste_8, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "特別管理産廃 － 「21 廃石綿等(数量)」"

                        End With
                    ' Pair 22 name, Txt_IWCR_Waste_49, kept on ALL input.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_22_Name '特別管理産廃 － 「22 追加項目の名前」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_49
                            .SetLabel = Lbl_IWCR_Waste_27

                            .AddLabelCtrl(GB_IWCR_Waste_8, False)
                            .InputCustomMsg = "特別管理産廃 － 「22 追加項目の名前」"

                        End With
                    ' Pair 22 quantity, Txt_IWCR_Waste_50.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_22_Suu '特別管理産廃 － 「22 追加項目の数量」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_50
                            .SetLabel = Lbl_IWCR_Waste_28

                            .AddLabelCtrl(GB_IWCR_Waste_8, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "特別管理産廃 － 「22 追加項目の数量」"

                        End With
                    ' Pair 23 name, Txt_IWCR_Waste_51.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_23_Name '特別管理産廃 － 「23 追加項目の名前」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_51
                            .SetLabel = Lbl_IWCR_Waste_27

                            .AddLabelCtrl(GB_IWCR_Waste_8, False)
                            .InputCustomMsg = "特別管理産廃 － 「23 追加項目の名前」"

                        End With
                    ' Pair 23 quantity, Txt_IWCR_Waste_52.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_23_Suu '特別管理産廃 － 「23 追加項目の数量」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_52
                            .SetLabel = Lbl_IWCR_Waste_28

                            .AddLabelCtrl(GB_IWCR_Waste_8, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "特別管理産廃 － 「23 追加項目の数量」"

                        End With
                    ' Pair 24 name, Txt_IWCR_Waste_53.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_24_Name '特別管理産廃 － 「24 追加項目の名前」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_53
                            .SetLabel = Lbl_IWCR_Waste_27

                            .AddLabelCtrl(GB_IWCR_Waste_8, False)
                            .InputCustomMsg = "特別管理産廃 － 「24 追加項目の名前」"

                        End With
                    ' Pair 24 quantity, Txt_IWCR_Waste_54.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_24_Suu '特別管理産廃 － 「24 追加項目の数量」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_54
                            .SetLabel = Lbl_IWCR_Waste_28

                            .AddLabelCtrl(GB_IWCR_Waste_8, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "特別管理産廃 － 「24 追加項目の数量」"

                        End With
                    ' Pair 25 name, Txt_IWCR_Waste_55.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_25_Name '特別管理産廃 － 「25 追加項目の名前」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_55
                            .SetLabel = Lbl_IWCR_Waste_27

                            .AddLabelCtrl(GB_IWCR_Waste_8, False)
                            .InputCustomMsg = "特別管理産廃 － 「25 追加項目の名前」"

                        End With
                    ' Pair 25 quantity, Txt_IWCR_Waste_56.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_25_Suu '特別管理産廃 － 「25 追加項目の数量」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_56
                            .SetLabel = Lbl_IWCR_Waste_28

                            .AddLabelCtrl(GB_IWCR_Waste_8, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "特別管理産廃 － 「25 追加項目の数量」"

                        End With
                    ' Pair 26 name, Txt_IWCR_Waste_57, the last name field on Lbl_IWCR_Waste_27.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_26_Name '特別管理産廃 － 「26 追加項目の名前」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_57
                            .SetLabel = Lbl_IWCR_Waste_27

                            .AddLabelCtrl(GB_IWCR_Waste_8, False)
                            .InputCustomMsg = "特別管理産廃 － 「26 追加項目の名前」"

                        End With
                    ' Pair 26 quantity, Txt_IWCR_Waste_58, the last special-management field.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_26_Suu '特別管理産廃 － 「26 追加項目の数量」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_58
                            .SetLabel = Lbl_IWCR_Waste_28

                            .AddLabelCtrl(GB_IWCR_Waste_8, False)
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "特別管理産廃 － 「26 追加項目の数量」"

                        End With

                    ' Form added-item 4 name. Form items 1 to 3 are fixed checkboxes,
                    ' Chk_IWCR_Waste_29 to 31, and have no name field.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_Form_4_Name '形状 － 「4 追加項目の名前」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            ' Form, packing, intermediate-treatment, final-disposal-place and
                            ' additional-note boxes get no SetLabel. Only their group box is
                            ' attached.
                            .SetTextBox = Txt_IWCR_Waste_59

                            ' Txt_IWCR_Waste_59 to 62 are the names for form items 4 to 7 in
                            ' GB_IWCR_Waste_9, next to checkboxes Chk_IWCR_Waste_29 to 35.
                            .AddLabelCtrl(GB_IWCR_Waste_9, False)
                            ' The finished message reads 形状 － 「4 追加項目の名前」を入力します。
                            .InputCustomMsg = "形状 － 「4 追加項目の名前」"

                        End With

                    ' Form added-item 5 name, Txt_IWCR_Waste_60.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_Form_5_Name '形状 － 「5 追加項目の名前」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_60

                            .AddLabelCtrl(GB_IWCR_Waste_9, False)
                            .InputCustomMsg = "形状 － 「5 追加項目の名前」"

                        End With

                    ' Form added-item 6 name, Txt_IWCR_Waste_61.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_Form_6_Name '形状 － 「6 追加項目の名前」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_61

                            .AddLabelCtrl(GB_IWCR_Waste_9, False)
                            .InputCustomMsg = "形状 － 「6 追加項目の名前」"

                        End With

                    ' Form added-item 7 name, Txt_IWCR_Waste_62, the last text field on
                    ' GB_IWCR_Waste_9.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_Form_7_Name '形状 － 「7 追加項目の名前」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_62

                            .AddLabelCtrl(GB_IWCR_Waste_9, False)
                            .InputCustomMsg = "形状 － 「7 追加項目の名前」"

                        End With

                    ' Packing added-item 5 name. Packing items 1 to 4 are fixed checkboxes,
                    ' Chk_IWCR_Waste_36 to 39, and have no name field.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_Nisugata_5_Name '荷姿 － 「5 追加項目の名前」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_63

                            ' Txt_IWCR_Waste_63 to 65 are the names for packing items 5 to 7 in
                            ' GB_IWCR_Waste_10, next to Chk_IWCR_Waste_36 to 42.
                            .AddLabelCtrl(GB_IWCR_Waste_10, False)
                            .InputCustomMsg = "荷姿 － 「5 追加項目の名前」"

                        End With

                    ' Packing added-item 6 name, Txt_IWCR_Waste_64.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_Nisugata_6_Name '荷姿 － 「6 追加項目の名前」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_64

                            .AddLabelCtrl(GB_IWCR_Waste_10, False)
                            .InputCustomMsg = "荷姿 － 「6 追加項目の名前」"

                        End With

                    ' Packing added-item 7 name, Txt_IWCR_Waste_65, the last text field on
                    ' GB_IWCR_Waste_10.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_Nisugata_7_Name '荷姿 － 「7 追加項目の名前」
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_65

                            .AddLabelCtrl(GB_IWCR_Waste_10, False)
                            .InputCustomMsg = "荷姿 － 「7 追加項目の名前」"

                        End With


                    ' Txt_IWCR_Waste_66 holds the free-text entry. Its code partner
                    ' Txt_IWCR_Waste_67 follows in the next case.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IntermediateTreatmentIndustrialWaste_Name '中間処理産業廃棄物 － 管理票交付者（処分委託者）の氏名又は名称及び管理票の交付番号（登録番号）
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_66
                            ' Lbl_IWCR_Waste_29 is this field's own label.
                            .SetLabel = Lbl_IWCR_Waste_29

                            ' This free-text box and the SelectCode box Txt_IWCR_Waste_67 share
                            ' GB_IWCR_Waste_11.
                            .AddLabelCtrl(GB_IWCR_Waste_11, False)
                            ' The long caption becomes the message with を入力します。 appended after the
                            ' Select.
                            .InputCustomMsg = "中間処理産業廃棄物 － 管理票交付者（処分委託者）の氏名又は名称及び管理票の交付番号（登録番号）"

                        End With
                    ' Code box for the intermediate-treatment entry. Cmb_IWCR_Waste_2 supplies its
                    ' three choices.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IntermediateTreatmentIndustrialWaste_No '中間処理産業廃棄物 － 記載種類
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_67
                            .SetLabel = Lbl_IWCR_Waste_30

                            .AddLabelCtrl(GB_IWCR_Waste_11, False)
                            'SetComboBox
                            .SetComboBox = Cmb_IWCR_Waste_2
                            ' Three items in Cmb_IWCR_Waste_2, so the keys run D0 to D2.
                            .InputString = NSDTextBox.INPUT_STRING.SelectCode
                            Dim SelectKeys(2) As Keys
                            SelectKeys(0) = Keys.D0
                            SelectKeys(1) = Keys.D1
                            SelectKeys(2) = Keys.D2
                            .SelectKeyCodes = SelectKeys

                            ' The finished message reads 中間処理産業廃棄物 － 記載種類(0:印刷なし 1:帳簿記載のとおり
                            ' 2:当欄記載のとおり)を入力します。
                            .InputCustomMsg = "中間処理産業廃棄物 － 記載種類(0:印刷なし 1:帳簿記載のとおり 2:当欄記載のとおり)"

                        End With

                    ' Free-text place name, Txt_IWCR_Waste_68. Its code box Txt_IWCR_Waste_69
                    ' follows.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_PlaceFinalDisposal_Name '最終処分(埋立処分、再生等)の場所(予定) － 所在地/名称
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_68
                            .SetLabel = Lbl_IWCR_Waste_31

                            .AddLabelCtrl(GB_IWCR_Waste_12, False)
                            .InputCustomMsg = "最終処分(埋立処分、再生等)の場所(予定) － 所在地/名称"


                        End With

                    ' Code box tied to Cmb_IWCR_Waste_3. It shares GB_IWCR_Waste_12 with the name
                    ' field before it.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_PlaceFinalDisposal_No '最終処分(埋立処分、再生等)の場所(予定) － 記載種類
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_69
                            .SetLabel = Lbl_IWCR_Waste_32

                            .AddLabelCtrl(GB_IWCR_Waste_12, False)
                            'SetComboBox
                            .SetComboBox = Cmb_IWCR_Waste_3
                            ' Three items in Cmb_IWCR_Waste_3, so the keys run D0 to D2.
                            .InputString = NSDTextBox.INPUT_STRING.SelectCode
                            Dim SelectKeys(2) As Keys
                            SelectKeys(0) = Keys.D0
                            SelectKeys(1) = Keys.D1
                            SelectKeys(2) = Keys.D2
                            .SelectKeyCodes = SelectKeys

                            .InputCustomMsg = "最終処分(埋立処分、再生等)の場所(予定) － 記載種類(0:印刷なし 1:委託契約書記載のとおり 2:当欄記載のとおり)"

                        End With

                    ' The first carrier block starts here with the zip code, Txt_IWCR_Waste_70.
                    ' Fields 70 to 79 make up this carrier.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_1_ZipCode '運搬受託者(収集運搬業者)(1) － 郵便番号
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_70
                            .SetLabel = Lbl_IWCR_Waste_33

                            .AddLabelCtrl(GB_IWCR_Waste_13, False)
                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True

                            .InputCustomMsg = "運搬受託者(収集運搬業者)(1) － 郵便番号"

                        End With

                    ' Carrier 1 address, Txt_IWCR_Waste_71, with ALL input.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_1_Address '運搬受託者(収集運搬業者)(1) － 住所
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_71
                            .SetLabel = Lbl_IWCR_Waste_34

                            .AddLabelCtrl(GB_IWCR_Waste_13, False)
                            .InputCustomMsg = "運搬受託者(収集運搬業者)(1) － 住所"

                        End With

                    ' Carrier 1 name, Txt_IWCR_Waste_72, the only multiline field on
                    ' GB_IWCR_Waste_13.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_1_Name '運搬受託者(収集運搬業者)(1) － 氏名又は名称
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_72
                            .SetLabel = Lbl_IWCR_Waste_35

                            .AddLabelCtrl(GB_IWCR_Waste_13, False)
                            .InputCustomMsg = "運搬受託者(収集運搬業者)(1) － 氏名又は名称"

                            .SetTextBox.Multiline = True

                        End With

                    ' Carrier 1 phone, Txt_IWCR_Waste_73, kept on ALL input.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_1_Tel '運搬受託者(収集運搬業者)(1) － 電話番号
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_73
                            .SetLabel = Lbl_IWCR_Waste_36

                            .AddLabelCtrl(GB_IWCR_Waste_13, False)
                            .InputCustomMsg = "運搬受託者(収集運搬業者)(1) － 電話番号"

                        End With
                    ' Code box for carrier 1's 積替え・保管, backed by Cmb_IWCR_Waste_4.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_1_No '運搬受託者(収集運搬業者)(1) － 積替え・保管
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_74
                            .SetLabel = Lbl_IWCR_Waste_37

                            .AddLabelCtrl(GB_IWCR_Waste_13, False)
                            'SetComboBox
                            .SetComboBox = Cmb_IWCR_Waste_4
                            ' Three items in Cmb_IWCR_Waste_4, so the keys run D0 to D2.
                            .InputString = NSDTextBox.INPUT_STRING.SelectCode
                            Dim SelectKeys(2) As Keys
                            SelectKeys(0) = Keys.D0
                            SelectKeys(1) = Keys.D1
                            SelectKeys(2) = Keys.D2
                            .SelectKeyCodes = SelectKeys

                            ' The finished message reads 運搬受託者(収集運搬業者)(1) － 積替え・保管(0:印刷なし 1:有
                            ' 2:無)を入力します。
                            .InputCustomMsg = "運搬受託者(収集運搬業者)(1) － 積替え・保管(0:印刷なし 1:有 2:無)"

                        End With

                    ' Vehicle number, Txt_IWCR_Waste_75, kept on the ALL default rather than
                    ' Number.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_1_CarNo '運搬受託者(収集運搬業者)(1) － 収集運搬車両番号
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_75
                            .SetLabel = Lbl_IWCR_Waste_38

                            .AddLabelCtrl(GB_IWCR_Waste_13, False)
                            .InputCustomMsg = "運搬受託者(収集運搬業者)(1) － 収集運搬車両番号"

                        End With
                    ' Vehicle type, Txt_IWCR_Waste_76, the last field on GB_IWCR_Waste_13.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_1_CarKind '運搬受託者(収集運搬業者)(1) － 車種
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_76
                            .SetLabel = Lbl_IWCR_Waste_39

                            .AddLabelCtrl(GB_IWCR_Waste_13, False)
                            .InputCustomMsg = "運搬受託者(収集運搬業者)(1) － 車種"

                        End With
                    ' The receipt block for carrier 1 begins here. Fields 77 to 79 add
                    ' GB_IWCR_Waste_14 instead of GB_IWCR_Waste_13.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_1_Name1 '運搬の受託(1) － 会社名及び運搬担当者名(署名又は受領印)(上段)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            ' The upper and lower rows, Txt_IWCR_Waste_77 and 78, share
                            ' Lbl_IWCR_Waste_40 and the same group box.
                            .SetTextBox = Txt_IWCR_Waste_77
                            .SetLabel = Lbl_IWCR_Waste_40

                            .AddLabelCtrl(GB_IWCR_Waste_14, False)
                            .InputCustomMsg = "運搬の受託(1) － 会社名及び運搬担当者名(署名又は受領印)(上段)"

                        End With

                    ' Lower signature row, Txt_IWCR_Waste_78.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_1_Name2 '運搬の受託(1) － 会社名及び運搬担当者名(署名又は受領印)(下段)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_78
                            .SetLabel = Lbl_IWCR_Waste_40

                            .AddLabelCtrl(GB_IWCR_Waste_14, False)
                            .InputCustomMsg = "運搬の受託(1) － 会社名及び運搬担当者名(署名又は受領印)(下段)"

                        End With

                    ' End date of carrier 1, Txt_IWCR_Waste_79, using the second calendar button.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_1_Day '運搬の受託(1) － 運搬終了年月日
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_79
                            .SetLabel = Lbl_IWCR_Waste_41

                            .AddLabelCtrl(GB_IWCR_Waste_14, False)
                            ' Btn_IWCR_Waste_2 is bound to this field only.
                            .SetButton = Btn_IWCR_Waste_2
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True

                            ' The finished message reads 運搬の受託(1) － 運搬終了年月日を入力します。
                            .InputCustomMsg = "運搬の受託(1) － 運搬終了年月日"

                        End With

                        '2台目
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_2_ZipCode '運搬受託者(収集運搬業者)(2) － 郵便番号
                        ' The second carrier mirrors the first. Txt_IWCR_Waste_80 to 89 follow the
                        ' layout of 70 to 79, with Cmb_IWCR_Waste_5 and Btn_IWCR_Waste_3 in place
                        ' of Cmb_IWCR_Waste_4 and Btn_IWCR_Waste_2.
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_80
                            .SetLabel = Lbl_IWCR_Waste_42

                            .AddLabelCtrl(GB_IWCR_Waste_15, False)
                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True

                            ' The input rules match the first carrier's zip code. The caption
                            ' differs only in its (2), giving 運搬受託者(収集運搬業者)(2) － 郵便番号を入力します。
                            .InputCustomMsg = "運搬受託者(収集運搬業者)(2) － 郵便番号"

                        End With

                    ' Carrier 2 address, Txt_IWCR_Waste_81.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_2_Address '運搬受託者(収集運搬業者)(2) － 住所
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_81
                            .SetLabel = Lbl_IWCR_Waste_43

                            .AddLabelCtrl(GB_IWCR_Waste_15, False)
                            .InputCustomMsg = "運搬受託者(収集運搬業者)(2) － 住所"

                        End With

                    ' Carrier 2 name, Txt_IWCR_Waste_82, multiline like Txt_IWCR_Waste_72.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_2_Name '運搬受託者(収集運搬業者)(2) － 氏名又は名称
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_82
                            .SetLabel = Lbl_IWCR_Waste_44

                            .AddLabelCtrl(GB_IWCR_Waste_15, False)
                            .InputCustomMsg = "運搬受託者(収集運搬業者)(2) － 氏名又は名称"

                            .SetTextBox.Multiline = True

                        End With

                    ' Carrier 2 phone, Txt_IWCR_Waste_83.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_2_Tel '運搬受託者(収集運搬業者)(2) － 電話番号
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_83
                            .SetLabel = Lbl_IWCR_Waste_45

                            .AddLabelCtrl(GB_IWCR_Waste_15, False)
                            .InputCustomMsg = "運搬受託者(収集運搬業者)(2) － 電話番号"

                        End With

                    ' Carrier 2's code box is tied to Cmb_IWCR_Waste_5 rather than 4, so each
                    ' carrier keeps its own combo selection.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_2_No '運搬受託者(収集運搬業者)(2) － 積替え・保管
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_84
                            .SetLabel = Lbl_IWCR_Waste_46

                            .AddLabelCtrl(GB_IWCR_Waste_15, False)
                            'SetComboBox
                            .SetComboBox = Cmb_IWCR_Waste_5
                            ' Three items in Cmb_IWCR_Waste_5, so the keys run D0 to D2.
                            .InputString = NSDTextBox.INPUT_STRING.SelectCode
                            Dim SelectKeys(2) As Keys
                            SelectKeys(0) = Keys.D0
                            SelectKeys(1) = Keys.D1
                            SelectKeys(2) = Keys.D2
                            .SelectKeyCodes = SelectKeys

                            .InputCustomMsg = "運搬受託者(収集運搬業者)(2) － 積替え・保管(0:印刷なし 1:有 2:無)"

                        End With

                    ' Carrier 2 vehicle number, Txt_IWCR_Waste_85.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_2_CarNo '運搬受託者(収集運搬業者)(2) － 収集運搬車両番号
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_85
                            .SetLabel = Lbl_IWCR_Waste_47

                            .AddLabelCtrl(GB_IWCR_Waste_15, False)
                            .InputCustomMsg = "運搬受託者(収集運搬業者)(2) － 収集運搬車両番号"

                        End With
                    ' Carrier 2 vehicle type, Txt_IWCR_Waste_86, the last field on
                    ' GB_IWCR_Waste_15.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_2_CarKind '運搬受託者(収集運搬業者)(2) － 車種
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_86
                            .SetLabel = Lbl_IWCR_Waste_48

                            .AddLabelCtrl(GB_IWCR_Waste_15, False)
                            .InputCustomMsg = "運搬受託者(収集運搬業者)(2) － 車種"

                        End With
                    ' Carrier 2 signature rows, Txt_IWCR_Waste_87 and 88, share Lbl_IWCR_Waste_49,
                    ' just as 77 and 78 share Lbl_IWCR_Waste_40.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_2_Name1 '運搬の受託(2) － 会社名及び運搬担当者名(署名又は受領印)(上段)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_87
                            .SetLabel = Lbl_IWCR_Waste_49

                            .AddLabelCtrl(GB_IWCR_Waste_16, False)
                            .InputCustomMsg = "運搬の受託(2) － 会社名及び運搬担当者名(署名又は受領印)(上段)"

                        End With
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_2_Name2 '運搬の受託(2) － 会社名及び運搬担当者名(署名又は受領印)(下段)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_88
                            .SetLabel = Lbl_IWCR_Waste_49

                            .AddLabelCtrl(GB_IWCR_Waste_16, False)
                            .InputCustomMsg = "運搬の受託(2) － 会社名及び運搬担当者名(署名又は受領印)(下段)"

                        End With

                    ' Carrier 2 end date, Txt_IWCR_Waste_89, with Btn_IWCR_Waste_3.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_2_Day '運搬の受託(2) － 運搬終了年月日
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_89
                            .SetLabel = Lbl_IWCR_Waste_50

                            .AddLabelCtrl(GB_IWCR_Waste_16, False)
                            .SetButton = Btn_IWCR_Waste_3
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True

                            .InputCustomMsg = "運搬の受託(2) － 運搬終了年月日"

                        End With

                    ' The destination-facility block starts here, and its labels start at
                    ' Lbl_IWCR_Waste_60.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_Office_ZipCode '運搬先の事業場(処分業者の処理施設) － 郵便番号
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_90
                            .SetLabel = Lbl_IWCR_Waste_60

                            .AddLabelCtrl(GB_IWCR_Waste_17, False)
                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True

                            .InputCustomMsg = "運搬先の事業場(処分業者の処理施設) － 郵便番号"

                        End With

                    ' Destination address, Txt_IWCR_Waste_91.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_Office_Address '運搬先の事業場(処分業者の処理施設) － 所在地
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_91
                            .SetLabel = Lbl_IWCR_Waste_61

                            .AddLabelCtrl(GB_IWCR_Waste_17, False)
                            .InputCustomMsg = "運搬先の事業場(処分業者の処理施設) － 所在地"

                        End With

                    ' Destination name, Txt_IWCR_Waste_92, a multiline field.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_Office_Name '運搬先の事業場(処分業者の処理施設) － 名称
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_92
                            .SetLabel = Lbl_IWCR_Waste_62

                            .AddLabelCtrl(GB_IWCR_Waste_17, False)
                            .InputCustomMsg = "運搬先の事業場(処分業者の処理施設) － 名称"

                            .SetTextBox.Multiline = True

                        End With

                    ' Destination phone, Txt_IWCR_Waste_93, the last field on GB_IWCR_Waste_17.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_Office_Tel '運搬先の事業場(処分業者の処理施設) － 電話番号
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_93
                            .SetLabel = Lbl_IWCR_Waste_63

                            .AddLabelCtrl(GB_IWCR_Waste_17, False)
                            .InputCustomMsg = "運搬先の事業場(処分業者の処理施設) － 電話番号"

                        End With

                    ' First of five intermediate-treatment name fields. The added-item numbering 4
                    ' to 8 follows the fixed items 1 to 3, whose captions appear on
                    ' Chk_IWCR_Waste_43 to 45.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_Office_IntermediateTreatment_4_Name ' 運搬先の事業場(処分業者の処理施設) － 中間処理 － 4.追加項目の名前
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            ' Txt_IWCR_Waste_94 to 98 are names for intermediate-treatment items 4
                            ' to 8. They have no label of their own.
                            .SetTextBox = Txt_IWCR_Waste_94

                            .AddLabelCtrl(GB_IWCR_Waste_19, False)
                            .InputCustomMsg = "運搬先の事業場(処分業者の処理施設) － 中間処理 － 4.追加項目の名前"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_Office_IntermediateTreatment_5_Name ' 運搬先の事業場(処分業者の処理施設) － 中間処理 － 5.追加項目の名前
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_95

                            .AddLabelCtrl(GB_IWCR_Waste_19, False)
                            ' The finished message reads 運搬先の事業場(処分業者の処理施設) － 中間処理 －
                            ' 5.追加項目の名前を入力します。
                            .InputCustomMsg = "運搬先の事業場(処分業者の処理施設) － 中間処理 － 5.追加項目の名前"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_Office_IntermediateTreatment_6_Name ' 運搬先の事業場(処分業者の処理施設) － 中間処理 － 6.追加項目の名前
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_96

                            .AddLabelCtrl(GB_IWCR_Waste_19, False)
                            ' Item 6 name, Txt_IWCR_Waste_96, with no InputString override.
                            .InputCustomMsg = "運搬先の事業場(処分業者の処理施設) － 中間処理 － 6.追加項目の名前"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_Office_IntermediateTreatment_7_Name ' 運搬先の事業場(処分業者の処理施設) － 中間処理 － 7.追加項目の名前
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_97

                            .AddLabelCtrl(GB_IWCR_Waste_19, False)
                            ' Item 7 name, Txt_IWCR_Waste_97.
                            .InputCustomMsg = "運搬先の事業場(処分業者の処理施設) － 中間処理 － 7.追加項目の名前"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_Office_IntermediateTreatment_8_Name ' 運搬先の事業場(処分業者の処理施設) － 中間処理 － 8.追加項目の名前
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_98

                            .AddLabelCtrl(GB_IWCR_Waste_19, False)
                            ' Item 8 name, Txt_IWCR_Waste_98, the last text field on
                            ' GB_IWCR_Waste_19.
                            .InputCustomMsg = "運搬先の事業場(処分業者の処理施設) － 中間処理 － 8.追加項目の名前"

                        End With


                    ' The disposal-contractor block, Txt_IWCR_Waste_99 to 102, all adding
                    ' GB_IWCR_Waste_21.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_DisposalTrustee_ZipCode '処分受託者(処分業者) － 郵便番号
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_99
                            .SetLabel = Lbl_IWCR_Waste_64

                            .AddLabelCtrl(GB_IWCR_Waste_21, False)
                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True

                            .InputCustomMsg = "処分受託者(処分業者) － 郵便番号"

                        End With

                    ' Disposal-contractor address, Txt_IWCR_Waste_100.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_DisposalTrustee_Address '処分受託者(処分業者) － 住所
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_100
                            .SetLabel = Lbl_IWCR_Waste_65

                            .AddLabelCtrl(GB_IWCR_Waste_21, False)
                            .InputCustomMsg = "処分受託者(処分業者) － 住所"

                        End With

                    ' Disposal-contractor name, Txt_IWCR_Waste_101, multiline.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_DisposalTrustee_Name '処分受託者(処分業者) － 氏名又は名称
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_101
                            .SetLabel = Lbl_IWCR_Waste_66

                            .AddLabelCtrl(GB_IWCR_Waste_21, False)
                            .InputCustomMsg = "処分受託者(処分業者) － 氏名又は名称"

                            .SetTextBox.Multiline = True

                        End With

                    ' Disposal-contractor phone, Txt_IWCR_Waste_102.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_DisposalTrustee_Tel '処分受託者(処分業者) － 電話番号
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_102
                            .SetLabel = Lbl_IWCR_Waste_67

                            .AddLabelCtrl(GB_IWCR_Waste_21, False)
                            .InputCustomMsg = "処分受託者(処分業者) － 電話番号"

                        End With

                    ' The transshipment block, Txt_IWCR_Waste_103 to 108, all adding
                    ' GB_IWCR_Waste_22.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Transshipment_ZipCode '積替え又は保管 － 郵便番号
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_103
                            .SetLabel = Lbl_IWCR_Waste_68

                            .AddLabelCtrl(GB_IWCR_Waste_22, False)
                            .InputString = NSDTextBox.INPUT_STRING.ZipCode
                            .LostFocusDataChange = True

                            .InputCustomMsg = "積替え又は保管 － 郵便番号"

                        End With

                    ' Transshipment location, Txt_IWCR_Waste_104.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Transshipment_Address '積替え又は保管 － 所在地
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_104
                            .SetLabel = Lbl_IWCR_Waste_69

                            .AddLabelCtrl(GB_IWCR_Waste_22, False)
                            .InputCustomMsg = "積替え又は保管 － 所在地"

                        End With

                    ' Transshipment phone, Txt_IWCR_Waste_105.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Transshipment_Tel '積替え又は保管 － 電話番号
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_105
                            .SetLabel = Lbl_IWCR_Waste_70

                            .AddLabelCtrl(GB_IWCR_Waste_22, False)
                            .InputCustomMsg = "積替え又は保管 － 電話番号"

                        End With

                    ' Code box backed by Cmb_IWCR_Waste_6.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Transshipment_No '積替え又は保管 － 有無
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_106
                            .SetLabel = Lbl_IWCR_Waste_71

                            .AddLabelCtrl(GB_IWCR_Waste_22, False)
                            'SetComboBox
                            .SetComboBox = Cmb_IWCR_Waste_6
                            ' Three items in Cmb_IWCR_Waste_6, so the keys run D0 to D2.
                            .InputString = NSDTextBox.INPUT_STRING.SelectCode
                            Dim SelectKeys(2) As Keys
                            SelectKeys(0) = Keys.D0
                            SelectKeys(1) = Keys.D1
                            SelectKeys(2) = Keys.D2
                            .SelectKeyCodes = SelectKeys

                            ' The caption here reads 有価物拾集, so the message becomes 積替え又は保管 － 有価物拾集
                            ' (0:印刷なし 1:有 2:無)を入力します。
                            .InputCustomMsg = "積替え又は保管 － 有価物拾集 (0:印刷なし 1:有 2:無)"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Transshipment_Suu '積替え又は保管 － 実績数量
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_107
                            .SetLabel = Lbl_IWCR_Waste_72

                            .AddLabelCtrl(GB_IWCR_Waste_22, False)
                            ' The quantity is paired with its unit field Txt_IWCR_Waste_108 in the
                            ' same group box.
                            .InputString = NSDTextBox.INPUT_STRING.Number

                            .InputCustomMsg = "積替え又は保管 － 実績数量"

                        End With

                    ' Unit code box backed by Cmb_IWCR_Waste_7, the three-item unit list.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Transshipment_UnitNo '積替え又は保管 － 実績数量の単位(0:印刷なし 1:t 2:立法メートル)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_108
                            .SetLabel = Lbl_IWCR_Waste_73

                            .AddLabelCtrl(GB_IWCR_Waste_22, False)
                            'SetComboBox
                            .SetComboBox = Cmb_IWCR_Waste_7
                            ' Cmb_IWCR_Waste_7 has three items, so only D0 to D2 are accepted.
                            .InputString = NSDTextBox.INPUT_STRING.SelectCode
                            Dim SelectKeys(2) As Keys
                            SelectKeys(0) = Keys.D0
                            SelectKeys(1) = Keys.D1
                            SelectKeys(2) = Keys.D2
                            .SelectKeyCodes = SelectKeys

                            ' The finished message reads 積替え又は保管 － 実績数量の単位(0:印刷なし 1:t
                            ' 2:立法メートル(㎥))を入力します。
                            .InputCustomMsg = "積替え又は保管 － 実績数量の単位(0:印刷なし 1:t 2:立法メートル(㎥))"

                        End With

                    ' The receipt block on GB_IWCR_Waste_23 begins with the upper signature row,
                    ' Txt_IWCR_Waste_109.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_CommissionOfDisposal_1_Name1 '処分の委託(受領) － 会社名及び運搬担当者名(署名又は受領印)(上段)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_109
                            ' The two receipt rows, Txt_IWCR_Waste_109 and 110, share
                            ' Lbl_IWCR_Waste_74.
                            .SetLabel = Lbl_IWCR_Waste_74

                            .AddLabelCtrl(GB_IWCR_Waste_23, False)
                            .InputCustomMsg = "処分の委託(受領) － 会社名及び運搬担当者名(署名又は受領印)(上段)"

                        End With
                    ' Lower receipt row, Txt_IWCR_Waste_110.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_CommissionOfDisposal_1_Name2 '処分の委託(受領) － 会社名及び運搬担当者名(署名又は受領印)(下段)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_110
                            .SetLabel = Lbl_IWCR_Waste_74

                            .AddLabelCtrl(GB_IWCR_Waste_23, False)
                            .InputCustomMsg = "処分の委託(受領) － 会社名及び運搬担当者名(署名又は受領印)(下段)"

                        End With

                    ' Receipt date, Txt_IWCR_Waste_111, with the fourth calendar button,
                    ' Btn_IWCR_Waste_4.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_CommissionOfDisposal_1_Date '処分の委託(受領) － 受領日
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_111
                            .SetLabel = Lbl_IWCR_Waste_75

                            .AddLabelCtrl(GB_IWCR_Waste_23, False)
                            .SetButton = Btn_IWCR_Waste_4
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True

                            ' The finished message reads 処分の委託(受領) － 受領日を入力します。
                            .InputCustomMsg = "処分の委託(受領) － 受領日"

                        End With


                    ' The disposal block on GB_IWCR_Waste_24 begins with the upper signature row,
                    ' Txt_IWCR_Waste_112.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_CommissionOfDisposal_2_Name1 '処分の委託(処分) － 会社名及び運搬担当者名(署名又は受領印)(上段)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_112
                            ' The two disposal rows, Txt_IWCR_Waste_112 and 113, share
                            ' Lbl_IWCR_Waste_76.
                            .SetLabel = Lbl_IWCR_Waste_76

                            .AddLabelCtrl(GB_IWCR_Waste_24, False)
                            .InputCustomMsg = "処分の委託(処分) － 会社名及び運搬担当者名(署名又は受領印)(上段)"

                        End With

                    ' Lower disposal row, Txt_IWCR_Waste_113.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_CommissionOfDisposal_2_Name2 '処分の委託(処分) － 会社名及び運搬担当者名(署名又は受領印)(下段)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_113
                            .SetLabel = Lbl_IWCR_Waste_76

                            .AddLabelCtrl(GB_IWCR_Waste_24, False)
                            .InputCustomMsg = "処分の委託(処分) － 会社名及び運搬担当者名(署名又は受領印)(下段)"

                        End With

                    ' Disposal end date, Txt_IWCR_Waste_114, with Btn_IWCR_Waste_5.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_CommissionOfDisposal_2_Date '処分の委託(処分) － 処分終了日
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_114
                            .SetLabel = Lbl_IWCR_Waste_77

                            .AddLabelCtrl(GB_IWCR_Waste_24, False)
                            .SetButton = Btn_IWCR_Waste_5
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True

                            .InputCustomMsg = "処分の委託(処分) － 処分終了日"

                        End With

                    ' Final-disposal end date, Txt_IWCR_Waste_115, with Btn_IWCR_Waste_6.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_Office_FinalDisposal_Day '最終処分終了日(埋立処分、再生等) － 年月日
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_115
                            .SetLabel = Lbl_IWCR_Waste_78

                            .AddLabelCtrl(GB_IWCR_Waste_25, False)
                            .SetButton = Btn_IWCR_Waste_6
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True

                            .InputCustomMsg = "最終処分終了日(埋立処分、再生等) － 年月日"

                        End With

                    ' Confirmer, Txt_IWCR_Waste_116, free text under ALL.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_Office_FinalDisposal_Name '最終処分終了日(埋立処分、再生等) － 確認者
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_116
                            .SetLabel = Lbl_IWCR_Waste_79

                            .AddLabelCtrl(GB_IWCR_Waste_25, False)
                            .InputCustomMsg = "最終処分終了日(埋立処分、再生等) － 確認者"

                        End With

                    ' The two place rows differ only in their text box and in 上段 or 下段 at the end
                    ' of the caption.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_Office_FinalDisposal_Address1 '最終処分(埋立処分、再生等)を行った場所　所在地/名称(委託契約書記載の最終処分場所については、処分先№でも可)(上段)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            ' Two rows, Txt_IWCR_Waste_117 and 118, with no label of their own.
                            .SetTextBox = Txt_IWCR_Waste_117

                            .AddLabelCtrl(GB_IWCR_Waste_26, False)
                            .InputCustomMsg = "最終処分(埋立処分、再生等)を行った場所　所在地/名称(委託契約書記載の最終処分場所については、処分先№でも可)(上段)"

                        End With

                    ' Lower place row, Txt_IWCR_Waste_118.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_ConveyanceTrustee_Office_FinalDisposal_Address2 '最終処分(埋立処分、再生等)を行った場所　所在地/名称(委託契約書記載の最終処分場所については、処分先№でも可)(下段)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_118

                            .AddLabelCtrl(GB_IWCR_Waste_26, False)
                            .InputCustomMsg = "最終処分(埋立処分、再生等)を行った場所　所在地/名称(委託契約書記載の最終処分場所については、処分先№でも可)(下段)"

                        End With

                    ' The note lines begin here. The ten cases differ only in their text box and
                    ' in the line number in the caption.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Bikou_1 '追加記載事項 － 追加記載事項(1行目)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            ' Ten note lines, Txt_IWCR_Waste_119 to 128. None is set to Multiline,
                            ' so none gets the Ctrl+Enter hint.
                            .SetTextBox = Txt_IWCR_Waste_119

                            .AddLabelCtrl(GB_IWCR_Waste_27, False)
                            .InputCustomMsg = "追加記載事項 － 追加記載事項(1行目)"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Bikou_2 '追加記載事項 － 追加記載事項(2行目)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_120

                            .AddLabelCtrl(GB_IWCR_Waste_27, False)
                            ' The finished message reads 追加記載事項 － 追加記載事項(2行目)を入力します。
                            .InputCustomMsg = "追加記載事項 － 追加記載事項(2行目)"

                        End With
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Bikou_3 '追加記載事項 － 追加記載事項(3行目)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_121

                            .AddLabelCtrl(GB_IWCR_Waste_27, False)
                            .InputCustomMsg = "追加記載事項 － 追加記載事項(3行目)"

                        End With
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Bikou_4 '追加記載事項 － 追加記載事項(4行目)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_122

                            .AddLabelCtrl(GB_IWCR_Waste_27, False)
                            .InputCustomMsg = "追加記載事項 － 追加記載事項(4行目)"

                        End With
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Bikou_5 '追加記載事項 － 追加記載事項(5行目)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_123

                            .AddLabelCtrl(GB_IWCR_Waste_27, False)
                            .InputCustomMsg = "追加記載事項 － 追加記載事項(5行目)"

                        End With
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Bikou_6 '追加記載事項 － 追加記載事項(6行目)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_124

                            .AddLabelCtrl(GB_IWCR_Waste_27, False)
                            .InputCustomMsg = "追加記載事項 － 追加記載事項(6行目)"

                        End With
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Bikou_7 '追加記載事項 － 追加記載事項(7行目)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_125

                            .AddLabelCtrl(GB_IWCR_Waste_27, False)
                            .InputCustomMsg = "追加記載事項 － 追加記載事項(7行目)"

                        End With
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Bikou_8 '追加記載事項 － 追加記載事項(8行目)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_126

                            .AddLabelCtrl(GB_IWCR_Waste_27, False)
                            .InputCustomMsg = "追加記載事項 － 追加記載事項(8行目)"

                        End With
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Bikou_9 '追加記載事項 － 追加記載事項(9行目)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_127

                            .AddLabelCtrl(GB_IWCR_Waste_27, False)
                            .InputCustomMsg = "追加記載事項 － 追加記載事項(9行目)"

                        End With
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Bikou_10 '追加記載事項 － 追加記載事項(10行目)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_128

                            .AddLabelCtrl(GB_IWCR_Waste_27, False)
                            .InputCustomMsg = "追加記載事項 － 追加記載事項(10行目)"

                        End With

                    ' The collation section holds four name/date pairs for the B1, B2, D and E
                    ' slips, Txt_IWCR_Waste_129 to 136.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_CollationCheck_Txt_B1_Name '照合確認 － B1票(正式名称)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_129
                            .SetLabel = Lbl_IWCR_Waste_80

                            ' In the collation check, name boxes add Lbl_IWCR_Waste_84 and date
                            ' boxes add Lbl_IWCR_Waste_85. Each B1, B2, D and E name and date pair
                            ' shares one label: Lbl_IWCR_Waste_80, 81, 82 and 83.
                            .AddLabelCtrl(Lbl_IWCR_Waste_84, False)
                            .AddLabelCtrl(GB_IWCR_Waste_28, False)
                            ' The message says 名前, so the finished text reads 照合確認 －
                            ' B1票(名前)を入力します。
                            .InputCustomMsg = "照合確認 － B1票(名前)"

                        End With

                    ' B1 date, Txt_IWCR_Waste_130, using Btn_IWCR_Waste_7.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_CollationCheck_Txt_B1 '照合確認 － B1票(年月日)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_130
                            .SetLabel = Lbl_IWCR_Waste_80

                            .AddLabelCtrl(Lbl_IWCR_Waste_85, False)
                            .AddLabelCtrl(GB_IWCR_Waste_28, False)
                            'SetButton
                            .SetButton = Btn_IWCR_Waste_7
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True

                            .InputCustomMsg = "照合確認 － B1票(年月日)"

                        End With

                    ' B2 name, Txt_IWCR_Waste_131, on the ALL default.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_CollationCheck_Txt_B2_Name '照合確認 － B2票(正式名称)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_131
                            .SetLabel = Lbl_IWCR_Waste_81

                            .AddLabelCtrl(Lbl_IWCR_Waste_84, False)
                            .AddLabelCtrl(GB_IWCR_Waste_28, False)
                            .InputCustomMsg = "照合確認 － B2票(名前)"

                        End With

                    ' B2 date, Txt_IWCR_Waste_132, with Btn_IWCR_Waste_8.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_CollationCheck_Txt_B2 '照合確認 － B2票(年月日)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_132
                            .SetLabel = Lbl_IWCR_Waste_81

                            .AddLabelCtrl(Lbl_IWCR_Waste_85, False)
                            .AddLabelCtrl(GB_IWCR_Waste_28, False)
                            'SetButton
                            .SetButton = Btn_IWCR_Waste_8
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True

                            .InputCustomMsg = "照合確認 － B2票(年月日)"

                        End With

                    ' D name, Txt_IWCR_Waste_133.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_CollationCheck_Txt_D_Name '照合確認 － D票(正式名称)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_133
                            .SetLabel = Lbl_IWCR_Waste_82

                            .AddLabelCtrl(Lbl_IWCR_Waste_84, False)
                            .AddLabelCtrl(GB_IWCR_Waste_28, False)
                            .InputCustomMsg = "照合確認 － D票(名前)"

                        End With

                    ' D date, Txt_IWCR_Waste_134, with Btn_IWCR_Waste_9.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_CollationCheck_Txt_D '照合確認 － D票(年月日)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_134
                            .SetLabel = Lbl_IWCR_Waste_82

                            .AddLabelCtrl(Lbl_IWCR_Waste_85, False)
                            .AddLabelCtrl(GB_IWCR_Waste_28, False)
                            'SetButton
                            .SetButton = Btn_IWCR_Waste_9
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True

                            .InputCustomMsg = "照合確認 － D票(年月日)"

                        End With

                    ' E name, Txt_IWCR_Waste_135.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_CollationCheck_Txt_E_Name '照合確認 － E票(正式名称)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_135
                            .SetLabel = Lbl_IWCR_Waste_83

                            .AddLabelCtrl(Lbl_IWCR_Waste_84, False)
                            .AddLabelCtrl(GB_IWCR_Waste_28, False)
                            .InputCustomMsg = "照合確認 － E票(名前)"

                        End With

                    ' E date, Txt_IWCR_Waste_136, the last case of the text loop, with the tenth
                    ' calendar button, Btn_IWCR_Waste_10.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_CollationCheck_Txt_E '照合確認 － E票(年月日)
                        With ClsRef_DKind.Cls_TextBox(l_Cnt)

                            .SetTextBox = Txt_IWCR_Waste_136
                            .SetLabel = Lbl_IWCR_Waste_83

                            .AddLabelCtrl(Lbl_IWCR_Waste_85, False)
                            .AddLabelCtrl(GB_IWCR_Waste_28, False)
                            'SetButton
                            .SetButton = Btn_IWCR_Waste_10
                            .SetDialogForm = New Dialog_Calender
                            .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                            .InputString = NSDTextBox.INPUT_STRING.DateNo
                            .LostFocusDataChange = True

                            .InputCustomMsg = "照合確認 － E票(年月日)"

                        End With

                End Select

                ' This runs for every field after its case. For example, "交付年月日" becomes
                ' "交付年月日を入力します。". An empty message stays empty and gets no suffix. The message is
                ' completed here, before the wrapper is added to the list and before
                ' InitControl_TextBox_SetStdInfo is called, so both see the final text.
                With ClsRef_DKind.Cls_TextBox(l_Cnt)
                    'ToolTipで使用するMessageの作成
                    If Not String.IsNullOrEmpty(.InputCustomMsg) Then
                        ' The suffix is appended in place, so running this on a wrapper whose
                        ' message is already complete would add it a second time.
                        .InputCustomMsg &= "を入力します。"
                    End If

                    '複数行入力可能のTextBoxならMessage追加
                    If Not .SetTextBox Is Nothing Then
                        ' Reading .Multiline on Nothing would throw, so the check on SetTextBox
                        ' comes first. Every case in this method assigns a text box, so in
                        ' practice the check only matters if a value ever falls through without a
                        ' case.
                        If .SetTextBox.Multiline Then
                            ' Only multiline boxes get this second hint. InputCustomMsg2 is not
                            ' set on any other field here.
                            .InputCustomMsg2 = " (改行入力:<Ctrl>+<Enter>)"
                        End If
                    End If

                End With

                '登録されたことを通知
                ClsRef_DKind.Cls_TextBoxList.Add(ClsRef_DKind.Cls_TextBox(l_Cnt))
                'デフォルトStrings設定
                InitControl_TextBox_SetStdInfo(ClsRef_DKind.Cls_TextBox(l_Cnt))

            Next


            'CheckBox
            ReDim ClsRef_DKind.Cls_CheckBox(52)

            '読み込み
            For l_Cnt As NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index = NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_GrantYMD To 52
                '1.チェックボックス定義
                ClsRef_DKind.Cls_CheckBox(l_Cnt) = New NSDCheckBox

                ' Checkbox defaults are set before the per-box cases so those cases can override
                ' them. GetCursorKeyEvents and PaintBorder are set only on checkboxes, not on text
                ' boxes.
                With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                    '----------
                    '色の設定
                    '------------------------------------------------------
                    .GetCursorKeyEvents = True
                    ' Set to the same value as on the text wrappers.
                    .BackColorChange = True '入力フォーカスONでバックカラーチェンジするか
                    ' Also matches the text wrappers, so checkbox and text wrappers carry the same
                    ' two focus colouring flags.
                    .LabelColorChange = True '入力フォーカスONでラベルの色を変更するか
                    ' PaintBorder is on for all 53 boxes. The cases below change only the width.
                    .PaintBorder = True 'Label,PictureBox,Panel,GroupBoxを作成する場合、枠をPaintするか

                    '----------
                    'StatusBarの設定
                    '------------------------------------------------------
                    .SetToolStripStatusLabel = ToolStripStatusLabel1
                    ' The checkboxes write to the same two status-bar labels as the text fields.
                    .SetToolStripStatusLabel2 = ToolStripStatusLabel2

                End With

                ' The checkbox cases use the text-box index enum only as a counter. The case named
                ' Txt_GrantYMD sets up Chk_IWCR_Waste_1, Txt_GrantNo sets up Chk_IWCR_Waste_2, and
                ' so on in enum order, up to Txt_IndustrialWaste_ManagesSpecially_24_Name for
                ' Chk_IWCR_Waste_53. The member names say nothing about the checkbox they select.
                ' Only their order matters, so reordering that enum also reorders the checkboxes
                ' here and in the group-box Select further down.
                Select Case l_Cnt

                    '2.設定
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_GrantYMD
                        ' A checkbox case binds only the control, its caption label and its
                        ' message. The group box is attached in the second Select below, keyed on
                        ' the same index.
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_1
                            ' Lbl_IWCR_Waste_18 is the caption for Chk_IWCR_Waste_1 to 6. It is
                            ' not attached to any text box here.
                            .AddLabelCtrl(Lbl_IWCR_Waste_18)
                            ' Chk_IWCR_Waste_1 to 6 are the fixed stable-type items 01 to 06, and
                            ' none of them sets BorderWidth.
                            .CustomMsg = "「安定型品目 － 01 コンクリートがら」"

                        End With

                    ' Chk_IWCR_Waste_2 is selected by Txt_GrantNo, the member whose text-loop case
                    ' disables Txt_IWCR_Waste_2. Nothing in this case disables the checkbox.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_GrantNo
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_2
                            .AddLabelCtrl(Lbl_IWCR_Waste_18)
                            .CustomMsg = "「安定型品目 － 02 アスコンがら」"

                        End With

                    ' Chk_IWCR_Waste_3 is selected by Txt_GrantSyozoku. Only that member's place
                    ' in the enum counts here.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_GrantSyozoku
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_3
                            .AddLabelCtrl(Lbl_IWCR_Waste_18)
                            .CustomMsg = "「安定型品目 － 03 その他がれき類」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_GrantTantousya
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_4
                            .AddLabelCtrl(Lbl_IWCR_Waste_18)
                            ' The finished message reads 「安定型品目 － 04 ガラス・陶磁器くず」の場合はチェックを付けます。
                            .CustomMsg = "「安定型品目 － 04 ガラス・陶磁器くず」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_GrantReferenceNo
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_5
                            .AddLabelCtrl(Lbl_IWCR_Waste_18)
                            .CustomMsg = "「安定型品目 － 05 廃プラスチック類」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_GrantPriorConsultation
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_6
                            .AddLabelCtrl(Lbl_IWCR_Waste_18)
                            ' Chk_IWCR_Waste_6 is the last checkbox captioned by
                            ' Lbl_IWCR_Waste_18.
                            .CustomMsg = "「安定型品目 － 06 金属くず」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Entrepreneur_Name
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_7
                            ' Lbl_IWCR_Waste_20 captions Chk_IWCR_Waste_7 to 12 and is also the
                            ' label of the name boxes Txt_IWCR_Waste_26, 28, 30 and 32. Focus on
                            ' any of them affects this one label.
                            .AddLabelCtrl(Lbl_IWCR_Waste_20)
                            ' Item 07 is a fixed item, so it keeps the default border width even
                            ' though it shares Lbl_IWCR_Waste_20 with the added items.
                            .CustomMsg = "「安定型品目 － 07 混合（安定型のみ）」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Entrepreneur_ZipCode
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_8
                            .AddLabelCtrl(Lbl_IWCR_Waste_20)
                            ' Item 08 is also fixed and keeps the default border width.
                            .CustomMsg = "「安定型品目 － 08 石綿含有産業廃棄物」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Entrepreneur_Address
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_9
                            .AddLabelCtrl(Lbl_IWCR_Waste_20)
                            ' Within the item, form and packing groups, BorderWidth 2 is set on
                            ' every 追加項目 box and on no other. The intermediate-treatment 追加項目
                            ' boxes, Chk_IWCR_Waste_46 to 50, keep the default.
                            .BorderWidth = 2
                            ' The finished message reads 「安定型品目 － 09 追加項目」の場合はチェックを付けます。
                            .CustomMsg = "「安定型品目 － 09 追加項目」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Entrepreneur_Name2
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_10
                            .AddLabelCtrl(Lbl_IWCR_Waste_20)
                            .BorderWidth = 2
                            .CustomMsg = "「安定型品目 － 10 追加項目」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Entrepreneur_TelNo
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_11
                            .AddLabelCtrl(Lbl_IWCR_Waste_20)
                            .BorderWidth = 2
                            .CustomMsg = "「安定型品目 － 11 追加項目」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Office_Name
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_12
                            .AddLabelCtrl(Lbl_IWCR_Waste_20)
                            .BorderWidth = 2
                            ' Chk_IWCR_Waste_12 is the last of the twelve checkboxes that add
                            ' GB_IWCR_Waste_6.
                            .CustomMsg = "「安定型品目 － 12 追加項目」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Office_ZipCode
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_13
                            ' Lbl_IWCR_Waste_22 captions Chk_IWCR_Waste_13 to 18, the six fixed
                            ' managed-type items.
                            .AddLabelCtrl(Lbl_IWCR_Waste_22)
                            .CustomMsg = "「管理型品目 － 11 建設汚泥」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Office_Address
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_14
                            .AddLabelCtrl(Lbl_IWCR_Waste_22)
                            ' The finished message reads 「管理型品目 － 12 紙くず」の場合はチェックを付けます。
                            .CustomMsg = "「管理型品目 － 12 紙くず」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Office_Name2
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_15
                            .AddLabelCtrl(Lbl_IWCR_Waste_22)
                            .CustomMsg = "「管理型品目 － 13 木くず」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Office_TelNo
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_16
                            .AddLabelCtrl(Lbl_IWCR_Waste_22)
                            .CustomMsg = "「管理型品目 － 14 繊維くず」"

                        End With

                    ' Selected by Txt_IndustrialWaste_UnitNo, the member that binds the unit code
                    ' box in the text loop.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_UnitNo
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_17
                            .AddLabelCtrl(Lbl_IWCR_Waste_22)
                            .CustomMsg = "「管理型品目 － 15 廃石膏ボード」"

                        End With
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_01_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_18
                            .AddLabelCtrl(Lbl_IWCR_Waste_22)
                            ' Chk_IWCR_Waste_18 is the last checkbox captioned by
                            ' Lbl_IWCR_Waste_22.
                            .CustomMsg = "「管理型品目 － 16 混合(管理型含む)」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_02_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_19
                            ' Lbl_IWCR_Waste_24 captions Chk_IWCR_Waste_19 to 22 and is also the
                            ' label of the managed-type name boxes Txt_IWCR_Waste_41, 43 and 45.
                            .AddLabelCtrl(Lbl_IWCR_Waste_24)
                            ' Item 17 is fixed, so unlike the added items 18 to 20 it sets no
                            ' BorderWidth.
                            .CustomMsg = "「管理型品目 － 17 石綿含有産業廃棄物」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_03_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_20
                            .AddLabelCtrl(Lbl_IWCR_Waste_24)
                            .BorderWidth = 2
                            ' Added items 18, 19 and 20 each set BorderWidth 2.
                            .CustomMsg = "「管理型品目 － 18 追加項目」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_04_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_21
                            .AddLabelCtrl(Lbl_IWCR_Waste_24)
                            .BorderWidth = 2
                            .CustomMsg = "「管理型品目 － 19 追加項目」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_05_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_22
                            .AddLabelCtrl(Lbl_IWCR_Waste_24)
                            .BorderWidth = 2
                            .CustomMsg = "「管理型品目 － 20 追加項目」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_06_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_23
                            ' Lbl_IWCR_Waste_27 captions Chk_IWCR_Waste_23 to 28 and is also the
                            ' label of the special-management name boxes Txt_IWCR_Waste_49, 51,
                            ' 53, 55 and 57.
                            .AddLabelCtrl(Lbl_IWCR_Waste_27)
                            ' Item 21 is the one fixed special-management item. Items 22 to 26 are
                            ' added items with BorderWidth 2.
                            .CustomMsg = "「特別管理産廃 － 21 廃石綿等」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_07_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_24
                            .AddLabelCtrl(Lbl_IWCR_Waste_27)
                            .BorderWidth = 2
                            .CustomMsg = "「特別管理産廃 － 22 追加項目」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_08_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_25
                            .AddLabelCtrl(Lbl_IWCR_Waste_27)
                            .BorderWidth = 2
                            .CustomMsg = "「特別管理産廃 － 23 追加項目」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_09_Name
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_26
                            .AddLabelCtrl(Lbl_IWCR_Waste_27)
                            .BorderWidth = 2
                            .CustomMsg = "「特別管理産廃 － 24 追加項目」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_09_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_27
                            .AddLabelCtrl(Lbl_IWCR_Waste_27)
                            .BorderWidth = 2
                            .CustomMsg = "「特別管理産廃 － 25 追加項目」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_10_Name
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_28
                            .AddLabelCtrl(Lbl_IWCR_Waste_27)
                            .BorderWidth = 2
                            ' Chk_IWCR_Waste_28 is the last checkbox that adds a caption label.
                            .CustomMsg = "「特別管理産廃 － 26 追加項目」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_10_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_29
                            ' From Chk_IWCR_Waste_29 onward no caption label is attached. These
                            ' checkboxes get only their group box from the second Select.
                            .CustomMsg = "「形状 － 1 固形型」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_11_Name
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_30
                            .CustomMsg = "「形状 － 2 泥　状」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_11_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_31
                            .CustomMsg = "「形状 － 3 液　状」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_12_Name
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_32
                            .BorderWidth = 2
                            ' Form items 4 to 7 are the added items and set BorderWidth 2.
                            .CustomMsg = "「形状 － 4 追加項目」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_12_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_33
                            .BorderWidth = 2
                            .CustomMsg = "「形状 － 5 追加項目」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_11_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_34
                            .BorderWidth = 2
                            .CustomMsg = "「形状 － 6 追加項目」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_12_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_35
                            .BorderWidth = 2
                            .CustomMsg = "「形状 － 7 追加項目」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_13_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_36
                            ' Packing items 1 to 4 are fixed items with no border override.
                            .CustomMsg = "「荷姿 － 1 バラ」"

                        End With
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_14_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_37
                            .CustomMsg = "「荷姿 － 2 コンテナ」"

                        End With
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_15_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_38
                            .CustomMsg = "「荷姿 － 3 ドラム缶」"

                        End With
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_16_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_39
                            .CustomMsg = "「荷姿 － 4 袋」"

                        End With
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_17_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_40
                            .BorderWidth = 2
                            ' Packing added items 5 to 7 set BorderWidth 2.
                            .CustomMsg = "「荷姿 － 5 追加項目」"

                        End With
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_18_Name
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_41
                            .BorderWidth = 2
                            .CustomMsg = "「荷姿 － 6 追加項目」"

                        End With
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_18_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_42
                            .BorderWidth = 2
                            .CustomMsg = "「荷姿 － 7 追加項目」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_19_Name
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_43
                            ' Chk_IWCR_Waste_43 to 50 belong with the intermediate-treatment name
                            ' boxes Txt_IWCR_Waste_94 to 98, which sit in the same
                            ' GB_IWCR_Waste_19.
                            .CustomMsg = "「運搬先の事業場(処分業者の処理施設) － 中間処理 － 1. 脱水」"

                        End With
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_19_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_44
                            ' The finished message reads 「運搬先の事業場(処分業者の処理施設) － 中間処理 － 2.
                            ' 焼却」の場合はチェックを付けます。
                            .CustomMsg = "「運搬先の事業場(処分業者の処理施設) － 中間処理 － 2. 焼却」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_20_Name
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_45
                            .CustomMsg = "「運搬先の事業場(処分業者の処理施設) － 中間処理 － 3. 破砕」"

                        End With
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_20_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_46
                            .CustomMsg = "「運搬先の事業場(処分業者の処理施設) － 中間処理 － 4.追加項目」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_Total_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_47
                            .CustomMsg = "「運搬先の事業場(処分業者の処理施設) － 中間処理 － 5.追加項目」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_21_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_48
                            .CustomMsg = "「運搬先の事業場(処分業者の処理施設) － 中間処理 － 6.追加項目」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_22_Name
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_49
                            ' The finished message reads 「運搬先の事業場(処分業者の処理施設) － 中間処理 －
                            ' 7.追加項目」の場合はチェックを付けます。
                            .CustomMsg = "「運搬先の事業場(処分業者の処理施設) － 中間処理 － 7.追加項目」"

                        End With
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_22_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_50
                            ' Chk_IWCR_Waste_50 is the eighth and last checkbox that adds
                            ' GB_IWCR_Waste_19.
                            .CustomMsg = "「運搬先の事業場(処分業者の処理施設) － 中間処理 － 8.追加項目」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_23_Name
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_51
                            ' Chk_IWCR_Waste_51 to 53 are the last three checkboxes. They go to
                            ' GB_IWCR_Waste_20, which no text box uses.
                            .CustomMsg = "「運搬先の事業場(処分業者の処理施設) － 最終処分 － 1. 安定型」"

                        End With
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_23_Suu
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_52
                            .CustomMsg = "「運搬先の事業場(処分業者の処理施設) － 最終処分 － 2. 管理型」"

                        End With

                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_24_Name
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'SetCheckBox
                            .SetCheckBox = Chk_IWCR_Waste_53
                            ' Last case of the first Select. Chk_IWCR_Waste_53 fills the 53rd slot
                            ' made by the ReDim.
                            .CustomMsg = "「運搬先の事業場(処分業者の処理施設) － 最終処分 － 3. 遮断型」"

                        End With

                End Select

                ' This second pass over the same index gives each checkbox its group box. The
                ' ranges must line up with the first Select: 12 stable-type boxes (Chk 1 to 12) go
                ' to GB_IWCR_Waste_6, 10 managed-type (13 to 22) to GB_7, 6 special (23 to 28) to
                ' GB_8, 7 form (29 to 35) to GB_9, 7 packing (36 to 42) to GB_10, 8 intermediate
                ' treatment (43 to 50) to GB_19 and 3 final disposal (51 to 53) to GB_20. That is
                ' 12+10+6+7+7+8+3 = 53, the full array.
                Select Case l_Cnt
                    ' The cases list enum members, not numbers. Each value here must be one that
                    ' selected Chk_IWCR_Waste_1 to 12 in the first Select, or the wrong checkbox
                    ' would get this group box.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_GrantYMD,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_GrantNo,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_GrantSyozoku,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_GrantTantousya,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_GrantReferenceNo,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_GrantPriorConsultation,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Entrepreneur_Name,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Entrepreneur_ZipCode,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Entrepreneur_Address,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Entrepreneur_Name2,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Entrepreneur_TelNo,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Office_Name
                        ' Twelve values, Chk_IWCR_Waste_1 to 12: the stable-type items 01 to 12.
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'GroupBoxを追加する
                            .AddLabelCtrl(GB_IWCR_Waste_6)

                        End With

                    ' These are the 13th to 22nd members in enum order, Txt_Office_ZipCode through
                    ' Txt_IndustrialWaste_StableType_05_Suu.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Office_ZipCode,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Office_Address,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Office_Name2,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_Office_TelNo,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_UnitNo,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_01_Suu,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_02_Suu,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_03_Suu,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_04_Suu,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_05_Suu
                        ' Ten values, Chk_IWCR_Waste_13 to 22: managed-type 11 to 17 and the three
                        ' added items 18 to 20.
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'GroupBoxを追加する
                            .AddLabelCtrl(GB_IWCR_Waste_7)

                        End With

                    ' The 23rd to 28th members, which selected Chk_IWCR_Waste_23 to 28 above.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_06_Suu,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_07_Suu,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_08_Suu,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_09_Name,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_09_Suu,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_10_Name
                        ' Six values, Chk_IWCR_Waste_23 to 28: special management 21 and added
                        ' items 22 to 26.
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'GroupBoxを追加する
                            .AddLabelCtrl(GB_IWCR_Waste_8)

                        End With

                    ' The 29th to 35th members, which selected the form checkboxes above.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_10_Suu,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_11_Name,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_11_Suu,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_12_Name,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_StableType_12_Suu,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_11_Suu,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_12_Suu
                        ' Seven values, Chk_IWCR_Waste_29 to 35: form 1 to 3 and added items 4 to
                        ' 7.
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'GroupBoxを追加する
                            .AddLabelCtrl(GB_IWCR_Waste_9)

                        End With

                    ' The 36th to 42nd members, which selected the packing checkboxes above.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_13_Suu,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_14_Suu,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_15_Suu,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_16_Suu,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_17_Suu,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_18_Name,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_18_Suu
                        ' Seven values, Chk_IWCR_Waste_36 to 42: packing 1 to 4 and added items 5
                        ' to 7.
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'GroupBoxを追加する
                            .AddLabelCtrl(GB_IWCR_Waste_10)

                        End With

                    ' The 43rd to 50th members, which selected the intermediate-treatment
                    ' checkboxes above.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_19_Name,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_19_Suu,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_20_Name,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_20_Suu,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagedType_Total_Suu,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_21_Suu,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_22_Name,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_22_Suu
                        ' Eight values, Chk_IWCR_Waste_43 to 50: intermediate treatment 1 to 8.
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'GroupBoxを追加する
                            .AddLabelCtrl(GB_IWCR_Waste_19)

                        End With

                    ' The 51st to 53rd members, which selected the final-disposal checkboxes
                    ' above.
                    Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_23_Name,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_23_Suu,
                         NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index.Txt_IndustrialWaste_ManagesSpecially_24_Name
                        ' Three values, Chk_IWCR_Waste_51 to 53: final disposal 1 to 3.
                        With ClsRef_DKind.Cls_CheckBox(l_Cnt)

                            'GroupBoxを追加する
                            .AddLabelCtrl(GB_IWCR_Waste_20)

                        End With

                End Select

                ' For example, "「安定型品目 － 01 コンクリートがら」" becomes "「安定型品目 － 01
                ' コンクリートがら」の場合はチェックを付けます。". The suffix is added after both Selects, so it is added
                ' exactly once per pass.
                With ClsRef_DKind.Cls_CheckBox(l_Cnt)
                    'ToolTipで使用するMessageの作成
                    If Not String.IsNullOrEmpty(.CustomMsg) Then
                        ' The suffix is appended in place, so it relies on CustomMsg being set
                        ' fresh by the case in this same pass.
                        .CustomMsg &= "の場合はチェックを付けます。"
                    End If

                End With


                'デフォルトのspecStringを設定
                InitControl_CheckBox_SetStdInfo(ClsRef_DKind.Cls_CheckBox(l_Cnt))

            Next


            '######################################################################
            'ActiveCtrlMoveInfoへの追加
            '######################################################################
            '----------
            'コントロール移動情報設定
            '------------------------------------------------------
            If ClsRef_DKind.Cls_CtrlMoveInfo Is Nothing Then
                ' This is created only when missing, so move information already on ClsRef_DKind
                ' is kept and the 189 positions are added to it.
                ClsRef_DKind.Cls_CtrlMoveInfo = New NSDControlMove.NSD_C_MoveInfo() 'コントロール情報移動クラス
            End If

            ' Like the move information, an existing control list is kept and extended rather than
            ' replaced.
            If ClsRef_DKind.Cls_CtrlList Is Nothing Then
                ' This list is filled by the registration calls below.
                ClsRef_DKind.Cls_CtrlList = New ArrayList
            End If

            ' A new setting object is built on each call. Its Cls_DKind refers to the same
            ' ClsRef_DKind, so every position lands on the caller's slip kind.
            Dim PGDenCtrlSetting As New NSD_PG_DenpyouCtrlSettingInfo
            ' The loop that follows runs while Int_MIndex is at most 188. This method never
            ' changes Int_MIndex, so the loop ends only if InitControl_SetDenpyouCtrlInfo moves it
            ' past 188. Positions 0 to 188 make 189 entries, one for each wrapper built above: 136
            ' text boxes plus 53 checkboxes. Adding or removing a field means changing this bound
            ' and the case table below together.
            PGDenCtrlSetting.Cls_DKind = ClsRef_DKind

            'ループ
            Do While PGDenCtrlSetting.Int_MIndex <= 188

                '1.コントロールマスター情報設定候補クラスの設定
                'で設定したコントロールの設定を初期化
                PGDenCtrlSetting.Ctrl_TabPage = Nothing

                '2.個別設定(TabPage毎に設定する場合など)
                'Cls_CheckBox,Cls_TextBoxの設定
                Select Case PGDenCtrlSetting.Int_MIndex
                    'テキスト
                    Case 0 To 5
                        ' Ctrl_TabPage was just reset to Nothing, so positions 0 to 5 are
                        ' registered with no tab page and do not carry over the page from the
                        ' previous pass. Int_CStyle is not reset between passes, so every index
                        ' must reach a case. All of 0 to 188 do: each number appears in exactly
                        ' one case.
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                    ' With 0 to 5, this gives sixteen leading text positions, the same count as
                    ' Txt_IWCR_Waste_1 to 16. Positions 0 to 5 alone match the six fields on
                    ' GB_IWCR_Waste_1 and 2.
                    Case 6 To 15
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        ' Positions 6 to 15 are ten text positions on TabPage10.
                        PGDenCtrlSetting.Ctrl_TabPage = TabPage10
                    ' TabPage11 holds positions 16 to 106, which is 91 positions: 49 text and 42
                    ' check. Text and check indices alternate across these cases, so inserting a
                    ' field on this page shifts the number of every later position up to 188.
                    Case 16, 18, 20, 22, 24, 26, 28, 30, 32, 34, 35
                        ' Eleven text positions. From 16 to 33 they alternate with check
                        ' positions, then 34 and 35 are two text positions in a row.
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        PGDenCtrlSetting.Ctrl_TabPage = TabPage11
                    Case 37, 38, 40, 41, 43, 44
                        ' Six text positions in pairs, 37-38, 40-41 and 43-44, each pair followed
                        ' by one check position.
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        PGDenCtrlSetting.Ctrl_TabPage = TabPage11
                    Case 46, 48, 50, 52, 54, 56, 58, 60, 61, 63, 64
                        ' Eleven more text positions: the even numbers 46 to 60, then 61, 63 and
                        ' 64.
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        PGDenCtrlSetting.Ctrl_TabPage = TabPage11
                    Case 66 To 68
                        ' Three consecutive text positions, 66 to 68, with check positions 65 and
                        ' 69 on either side.
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        PGDenCtrlSetting.Ctrl_TabPage = TabPage11
                    Case 70, 72, 73, 75, 76, 78, 79, 81, 82, 84, 85
                        ' Eleven text positions: 70, then the pairs 72-73, 75-76, 78-79, 81-82 and
                        ' 84-85.
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        PGDenCtrlSetting.Ctrl_TabPage = TabPage11
                    Case 90, 92, 94, 96
                        ' Four text positions placed between the check positions from 86 to 95.
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        PGDenCtrlSetting.Ctrl_TabPage = TabPage11
                    Case 102, 104, 106
                        ' Three text positions among the check positions 97 to 105. Position 106
                        ' is the last one on TabPage11.
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        PGDenCtrlSetting.Ctrl_TabPage = TabPage11
                        'チェック
                    Case 17, 19, 21, 23, 25, 27, 29, 31, 33, 36, 39, 42
                        ' The 42 check positions on TabPage11 match the 42 checkboxes grouped
                        ' under GB_IWCR_Waste_6 to 10 (12+10+6+7+7).
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_CheckBox
                        ' Twelve check positions, the same count as Chk_IWCR_Waste_1 to 12 under
                        ' GB_IWCR_Waste_6.
                        PGDenCtrlSetting.Ctrl_TabPage = TabPage11
                    Case 45, 47, 49, 51, 53, 55, 57, 59, 62, 65
                        ' Ten check positions, the same count as the checkboxes under
                        ' GB_IWCR_Waste_7.
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_CheckBox
                        PGDenCtrlSetting.Ctrl_TabPage = TabPage11
                    Case 69, 71, 74, 77, 80, 83
                        ' Six check positions, the same count as the checkboxes under
                        ' GB_IWCR_Waste_8.
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_CheckBox
                        PGDenCtrlSetting.Ctrl_TabPage = TabPage11
                    Case 86 To 89, 91, 93, 95
                        ' Seven check positions, four consecutive then three alternating, the same
                        ' count as the checkboxes under GB_IWCR_Waste_9.
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_CheckBox
                        PGDenCtrlSetting.Ctrl_TabPage = TabPage11
                    Case 97 To 101, 103, 105
                        ' Seven check positions, the same count as the checkboxes under
                        ' GB_IWCR_Waste_10.
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_CheckBox
                        PGDenCtrlSetting.Ctrl_TabPage = TabPage11
                        'テキスト
                    Case 107 To 110
                        ' Positions 107 to 110 are four text positions on TabPage12.
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        ' The same count as Txt_IWCR_Waste_66 to 69, the four fields on
                        ' GB_IWCR_Waste_11 and 12.
                        PGDenCtrlSetting.Ctrl_TabPage = TabPage12
                    ' Positions 111 to 130 are twenty text positions on TabPage13.
                    Case 111 To 130
                        ' Twenty positions, the same count as the two carrier blocks,
                        ' Txt_IWCR_Waste_70 to 89.
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        PGDenCtrlSetting.Ctrl_TabPage = TabPage13
                    ' TabPage14 spans positions 131 to 166, which is 36 positions: 25 text and 11
                    ' check.
                    Case 131 To 134
                        ' Four text positions, the same count as the destination fields
                        ' Txt_IWCR_Waste_90 to 93.
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        PGDenCtrlSetting.Ctrl_TabPage = TabPage14
                    Case 139, 141, 143, 145, 147
                        ' Five text positions interleaved with checks, the same count as the
                        ' intermediate-treatment name fields Txt_IWCR_Waste_94 to 98.
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        PGDenCtrlSetting.Ctrl_TabPage = TabPage14
                    Case 151 To 166
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        ' Sixteen text positions, the same count as Txt_IWCR_Waste_99 to 114.
                        PGDenCtrlSetting.Ctrl_TabPage = TabPage14
                        'チェック
                    Case 135 To 138, 140, 142, 144, 146
                        ' The 11 check positions on TabPage14 (135 to 138, 140, 142, 144, 146 and
                        ' 148 to 150) match the 11 checkboxes under GB_IWCR_Waste_19 and 20 (8+3).
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_CheckBox
                        ' Eight check positions, 135 to 138 and the even numbers 140 to 146, the
                        ' same count as Chk_IWCR_Waste_43 to 50.
                        PGDenCtrlSetting.Ctrl_TabPage = TabPage14
                    Case 148 To 150
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_CheckBox
                        ' Three check positions, the same count as the final-disposal checkboxes
                        ' Chk_IWCR_Waste_51 to 53.
                        PGDenCtrlSetting.Ctrl_TabPage = TabPage14
                        'テキスト
                    Case 167 To 180
                        ' Positions 167 to 180 are fourteen text positions on TabPage15.
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        ' The same count as Txt_IWCR_Waste_115 to 128, the final-disposal, place
                        ' and note fields.
                        PGDenCtrlSetting.Ctrl_TabPage = TabPage15
                    ' Positions 181 to 188 are eight text positions on TabPage16. Position 188 is
                    ' the last one and matches the loop bound.
                    Case 181 To 188
                        PGDenCtrlSetting.Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        ' The same count as the eight collation fields Txt_IWCR_Waste_129 to 136.
                        PGDenCtrlSetting.Ctrl_TabPage = TabPage16
                End Select

                '3.コントロールマスター情報設定クラスの設定
                'で設定されたコントロールの情報設定を行う
                InitControl_SetDenpyouCtrlInfo(PGDenCtrlSetting, PGDenCtrlSetting.Int_MIndex)

            Loop

            'ActiveMoveCtrlInfoの設定
            With ClsRef_DKind.Cls_CtrlMoveInfo
                'このページの最終アクティブコントロール
                .Cls_LastNextCtrl = P_Manifest_IndustrialWaste_Construction_Relation_Waste '初期表示コントロール
                'コントロール移動キーのシフトかシフトしないか
                .BlnCls_LastNextCtrl_MoveAndReturn = True
            End With

        Catch ex As System.Exception

        End Try

    End Sub

#End Region
#End Region


#End Region

End Class

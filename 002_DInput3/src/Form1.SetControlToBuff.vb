' Copies what the user has entered on the manifest-entry screen into a manifest data object, one
' method per manifest layout. One method fills a record for the direct-transport (Nonstop2)
' industrial-waste manifest from combo-box entry 4. The other fills a record for the
' intermediate-treatment (Transshipment) manifest from combo-box entry 2. Both switch the thread
' culture to the invariant culture for the whole copy and put the caller's culture back on both
' the normal path and the exception path. Each field is bound to a control by a fixed position in
' a text-box or check-box collection, so the two index sequences must stay in step with how those
' collections are filled.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '--------------------------------------------------------------------------------
    '   コントロールデータをバッファに格納(マニフェストI：廃棄物)
    '
    '   〇 内部仕様
    '   ----------------------------------------------------------------------------
    '   @Param[in]ClsRef_IndustrialWaste_A_Nonstop2(参照渡しのためポインタ)
    '   ----------------------------------------------------------------------------
    '   @Create 2013/2/11
    '   ----------------------------------------------------------------------------
    '   @Update '13/11/04 電子マニ対応改修BTS-69 セット内容変更(直行)
    '--------------------------------------------------------------------------------
    Private Sub SetControlToBuff_NSDManifest_IndustrialWaste_A_Nonstop2(ByRef ClsRef_IndustrialWaste_A_Nonstop2 As NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.IndustrialWaste_A_Nonstop2_Data)

        'フォーマット変更（同じ方法にするため）
        Dim CultureBufferOriginal As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture

        ' Holds the control wrapper for one slip kind. Its Cls_TextBox and Cls_CheckBox
        ' collections are indexed by position below. Text boxes and check boxes are numbered
        ' separately, so text-box 14 and check-box 21 are neighbouring fields on the form.
        Dim Cls_NSD_Denkind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo

        ' Every step from the culture switch to the last assignment sits inside this Try. A failed
        ' cast, an index past the end of either collection, or an error raised from GetDateTime
        ' all reach the Catch, where the culture is restored. Fields are assigned one at a time,
        ' so an exception part-way leaves the caller's record partly overwritten: earlier fields
        ' hold the new values and later ones keep their old values.
        Try
            'フォーマット変更（同じ方法にするため）
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.InvariantCulture

            ' Reads combo-box entry 4 by position, not the selected item, so it returns the same
            ' control set whatever the user has chosen in the combo box. If the list has fewer
            ' than five entries, the index throws. If entry 4 is not an NSD_DenpyouKindCtrlInfo,
            ' CType throws. Either way the Catch restores the culture and rethrows. Inserting or
            ' reordering combo entries would make this method read another slip kind's controls.
            Cls_NSD_Denkind = CType(Me.Cmb_DenpyouKind.Items(4), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)

            ' The parameter is ByRef, so the assignments reach the caller's variable even if the
            ' record type is a structure. Plain text fields copy .Text as it stands, with no
            ' trimming or validation, so empty boxes give empty strings. Check boxes give their
            ' Checked state. Only the seven date fields go through GetDateTime, which is passed
            ' the text-box wrapper itself rather than its text.
            With ClsRef_IndustrialWaste_A_Nonstop2

                '交付年月日        
                .Date_GrantDay = GetDateTime(Cls_NSD_Denkind.Cls_TextBox(0))

                '交付番号
                .Str_GrantNo = Cls_NSD_Denkind.Cls_TextBox(1).SetTextBox.Text

                '管理番号
                .Str_ReferenceNo = Cls_NSD_Denkind.Cls_TextBox(2).SetTextBox.Text

                '交付担当者
                .Str_GrantTantousya = Cls_NSD_Denkind.Cls_TextBox(3).SetTextBox.Text
                ' '13/11/04 add start 電子マニ対応改修BTS-69 ---------------------------------
                '事業者名
                .Str_Entrepreneur_Name = Cls_NSD_Denkind.Cls_TextBox(4).SetTextBox.Text

                '事業者郵便番号
                .Str_Entrepreneur_ZipCode = Cls_NSD_Denkind.Cls_TextBox(5).SetTextBox.Text

                '事業者電話番号
                .Str_Entrepreneur_TelNo = Cls_NSD_Denkind.Cls_TextBox(6).SetTextBox.Text

                '事業者住所1
                .Str_Entrepreneur_Address1 = Cls_NSD_Denkind.Cls_TextBox(7).SetTextBox.Text

                '事業者住所2
                .Str_Entrepreneur_Address2 = Cls_NSD_Denkind.Cls_TextBox(8).SetTextBox.Text

                '事業場名
                .Str_Office_Name = Cls_NSD_Denkind.Cls_TextBox(9).SetTextBox.Text

                '事業場郵便番号
                .Str_Office_ZipCode = Cls_NSD_Denkind.Cls_TextBox(10).SetTextBox.Text

                '事業場電話番号
                .Str_Office_TelNo = Cls_NSD_Denkind.Cls_TextBox(11).SetTextBox.Text

                '事業場住所1
                .Str_Office_Address1 = Cls_NSD_Denkind.Cls_TextBox(12).SetTextBox.Text

                '事業場住所2
                .Str_Office_Address2 = Cls_NSD_Denkind.Cls_TextBox(13).SetTextBox.Text
                ' '13/11/04 add end -----------------------------------------------------------

                '産業廃棄物の種類 ALLフラグ
                .Bln_IndustrialWaste_Kind_ALL_1 = Cls_NSD_Denkind.Cls_CheckBox(0).SetCheckBox.Checked

                '産業廃棄物の種類１ 燃え殻
                .Bln_IndustrialWaste_Kind1_0100 = Cls_NSD_Denkind.Cls_CheckBox(1).SetCheckBox.Checked

                '産業廃棄物の種類１ 汚泥
                .Bln_IndustrialWaste_Kind1_0200 = Cls_NSD_Denkind.Cls_CheckBox(2).SetCheckBox.Checked

                '産業廃棄物の種類１ 廃油
                .Bln_IndustrialWaste_Kind1_0300 = Cls_NSD_Denkind.Cls_CheckBox(3).SetCheckBox.Checked

                '産業廃棄物の種類１ 廃酸
                .Bln_IndustrialWaste_Kind1_0400 = Cls_NSD_Denkind.Cls_CheckBox(4).SetCheckBox.Checked

                '産業廃棄物の種類１ 廃アルカリ
                .Bln_IndustrialWaste_Kind1_0500 = Cls_NSD_Denkind.Cls_CheckBox(5).SetCheckBox.Checked

                '産業廃棄物の種類１ 廃プラスチック類
                .Bln_IndustrialWaste_Kind1_0600 = Cls_NSD_Denkind.Cls_CheckBox(6).SetCheckBox.Checked

                '産業廃棄物の種類１ ゴムくず
                .Bln_IndustrialWaste_Kind1_0700 = Cls_NSD_Denkind.Cls_CheckBox(7).SetCheckBox.Checked

                '産業廃棄物の種類１ 金属くず
                .Bln_IndustrialWaste_Kind1_0800 = Cls_NSD_Denkind.Cls_CheckBox(8).SetCheckBox.Checked

                '産業廃棄物の種類１ 塩化物等
                .Bln_IndustrialWaste_Kind1_0900 = Cls_NSD_Denkind.Cls_CheckBox(9).SetCheckBox.Checked

                '産業廃棄物の種類１ 金属イオン等
                .Bln_IndustrialWaste_Kind1_1000 = Cls_NSD_Denkind.Cls_CheckBox(10).SetCheckBox.Checked

                '産業廃棄物の種類１ 紙くず
                .Bln_IndustrialWaste_Kind1_1100 = Cls_NSD_Denkind.Cls_CheckBox(11).SetCheckBox.Checked

                '産業廃棄物の種類１ 木くず
                .Bln_IndustrialWaste_Kind1_1200 = Cls_NSD_Denkind.Cls_CheckBox(12).SetCheckBox.Checked

                '産業廃棄物の種類１ 繊維くず
                .Bln_IndustrialWaste_Kind1_1300 = Cls_NSD_Denkind.Cls_CheckBox(13).SetCheckBox.Checked

                '産業廃棄物の種類１ 動植物性残さ
                .Bln_IndustrialWaste_Kind1_1400 = Cls_NSD_Denkind.Cls_CheckBox(14).SetCheckBox.Checked

                '産業廃棄物の種類１ 動物系固形不要物
                .Bln_IndustrialWaste_Kind1_1500 = Cls_NSD_Denkind.Cls_CheckBox(15).SetCheckBox.Checked

                '産業廃棄物の種類１ 動物のふん尿
                .Bln_IndustrialWaste_Kind1_1600 = Cls_NSD_Denkind.Cls_CheckBox(16).SetCheckBox.Checked

                '産業廃棄物の種類１ 動物の死体
                .Bln_IndustrialWaste_Kind1_1700 = Cls_NSD_Denkind.Cls_CheckBox(17).SetCheckBox.Checked

                '産業廃棄物の種類１ ばいじん
                .Bln_IndustrialWaste_Kind1_1800 = Cls_NSD_Denkind.Cls_CheckBox(18).SetCheckBox.Checked

                '産業廃棄物の種類１ 13号廃棄物
                .Bln_IndustrialWaste_Kind1_1900 = Cls_NSD_Denkind.Cls_CheckBox(19).SetCheckBox.Checked

                '産業廃棄物の種類１ 19号廃棄物
                .Bln_IndustrialWaste_Kind1_4000 = Cls_NSD_Denkind.Cls_CheckBox(20).SetCheckBox.Checked

                '産業廃棄物の種類１ スペース１
                .Bln_IndustrialWaste_Kind1_Space1 = Cls_NSD_Denkind.Cls_CheckBox(21).SetCheckBox.Checked
                ' The free-text name for the first spare kind-1 slot is text-box 14, paired with
                ' check-box 21. The text is copied whether or not the box is ticked, so a name can
                ' be stored for an unticked slot. Kind 1 uses check-boxes 0 to 22 but only
                ' text-boxes 14 and 15, which is why the two counters drift apart here.
                .Str_IndustrialWaste_Kind1_Space1_Name = Cls_NSD_Denkind.Cls_TextBox(14).SetTextBox.Text

                '産業廃棄物の種類１ スペース２
                .Bln_IndustrialWaste_Kind1_Space2 = Cls_NSD_Denkind.Cls_CheckBox(22).SetCheckBox.Checked
                ' The second spare kind-1 slot pairs check-box 22 with text-box 15. After this,
                ' the kind-2 flags resume at check-box 23 while text boxes resume at 16.
                .Str_IndustrialWaste_Kind1_Space2_Name = Cls_NSD_Denkind.Cls_TextBox(15).SetTextBox.Text

                '産業廃棄物の種類２　ALLフラグ
                .Bln_IndustrialWaste_Kind_ALL_2 = Cls_NSD_Denkind.Cls_CheckBox(23).SetCheckBox.Checked

                '産業廃棄物の種類２ 特別有害産業廃棄物(広域関連)
                .Bln_IndustrialWaste_Kind2_7000 = Cls_NSD_Denkind.Cls_CheckBox(24).SetCheckBox.Checked

                '産業廃棄物の種類２ 特別有害 燃え殻
                .Bln_IndustrialWaste_Kind2_7010 = Cls_NSD_Denkind.Cls_CheckBox(25).SetCheckBox.Checked

                '産業廃棄物の種類２ 特別有害 汚泥
                .Bln_IndustrialWaste_Kind2_7100 = Cls_NSD_Denkind.Cls_CheckBox(26).SetCheckBox.Checked

                '産業廃棄物の種類２ 特別有害 廃油
                .Bln_IndustrialWaste_Kind2_7110 = Cls_NSD_Denkind.Cls_CheckBox(27).SetCheckBox.Checked

                '産業廃棄物の種類２ 特別有害 廃酸
                .Bln_IndustrialWaste_Kind2_7200 = Cls_NSD_Denkind.Cls_CheckBox(28).SetCheckBox.Checked

                '産業廃棄物の種類２ 特別有害 廃アルカリ
                .Bln_IndustrialWaste_Kind2_7210 = Cls_NSD_Denkind.Cls_CheckBox(29).SetCheckBox.Checked

                '産業廃棄物の種類２ 特別有害 感染性産業廃棄物
                .Bln_IndustrialWaste_Kind2_7300 = Cls_NSD_Denkind.Cls_CheckBox(30).SetCheckBox.Checked

                '産業廃棄物の種類２ PCB 廃PCB等
                .Bln_IndustrialWaste_Kind2_7410 = Cls_NSD_Denkind.Cls_CheckBox(31).SetCheckBox.Checked

                '産業廃棄物の種類２ PCB 廃PCB等 POLY塩化ジベンゾフラン(PCDF)
                .Bln_IndustrialWaste_Kind2_7421 = Cls_NSD_Denkind.Cls_CheckBox(32).SetCheckBox.Checked

                '産業廃棄物の種類２ PCB 廃PCB等 ジベンゾ-パラ-ジオキシン
                .Bln_IndustrialWaste_Kind2_7422 = Cls_NSD_Denkind.Cls_CheckBox(33).SetCheckBox.Checked

                '産業廃棄物の種類２ PCB 廃PCB等 コプラナ-PCB
                .Bln_IndustrialWaste_Kind2_7423 = Cls_NSD_Denkind.Cls_CheckBox(34).SetCheckBox.Checked

                '産業廃棄物の種類２ PCB PCB汚染物
                .Bln_IndustrialWaste_Kind2_7424 = Cls_NSD_Denkind.Cls_CheckBox(35).SetCheckBox.Checked

                '産業廃棄物の種類２ PCB PCB処理物
                .Bln_IndustrialWaste_Kind2_7425 = Cls_NSD_Denkind.Cls_CheckBox(36).SetCheckBox.Checked

                '産業廃棄物の種類２ PCB 小型コンデンサー
                .Bln_IndustrialWaste_Kind2_7426 = Cls_NSD_Denkind.Cls_CheckBox(37).SetCheckBox.Checked

                '産業廃棄物の種類２ PCB 廃PCB等を含む
                .Bln_IndustrialWaste_Kind2_7427 = Cls_NSD_Denkind.Cls_CheckBox(38).SetCheckBox.Checked

                '産業廃棄物の種類２ PCB PCB汚染物等を含む
                .Bln_IndustrialWaste_Kind2_7428 = Cls_NSD_Denkind.Cls_CheckBox(39).SetCheckBox.Checked

                '産業廃棄物の種類２ ＰＣＢ PCB処理物等を含む
                .Bln_IndustrialWaste_Kind2_7429 = Cls_NSD_Denkind.Cls_CheckBox(40).SetCheckBox.Checked

                '産業廃棄物の種類２ ＰＣＢ ポリ塩化ビフェニル
                .Bln_IndustrialWaste_Kind2_7430 = Cls_NSD_Denkind.Cls_CheckBox(41).SetCheckBox.Checked

                '産業廃棄物の種類２ ＰＣＢ 廃油
                .Bln_IndustrialWaste_Kind2_7440 = Cls_NSD_Denkind.Cls_CheckBox(42).SetCheckBox.Checked

                '産業廃棄物の種類２ スペース１
                .Bln_IndustrialWaste_Kind2_Space1 = Cls_NSD_Denkind.Cls_CheckBox(43).SetCheckBox.Checked
                ' Kind-2 spare slots follow the same pairing as kind 1: check-boxes 43, 44 and 45
                ' go with text-boxes 16, 17 and 18. Each name is copied whatever the check-box
                ' state.
                .Str_IndustrialWaste_Kind2_Space1_Name = Cls_NSD_Denkind.Cls_TextBox(16).SetTextBox.Text

                '産業廃棄物の種類２ スペース２
                .Bln_IndustrialWaste_Kind2_Space2 = Cls_NSD_Denkind.Cls_CheckBox(44).SetCheckBox.Checked
                ' Second kind-2 spare name, text-box 17, paired with check-box 44 above.
                .Str_IndustrialWaste_Kind2_Space2_Name = Cls_NSD_Denkind.Cls_TextBox(17).SetTextBox.Text

                '産業廃棄物の種類２ スペース３
                .Bln_IndustrialWaste_Kind2_Space3 = Cls_NSD_Denkind.Cls_CheckBox(45).SetCheckBox.Checked
                ' Third kind-2 spare name, text-box 18. The next text field, kind-1 quantity,
                ' continues at text-box 19 while check boxes pause at 45 until the kind-3 flags
                ' start at 46.
                .Str_IndustrialWaste_Kind2_Space3_Name = Cls_NSD_Denkind.Cls_TextBox(18).SetTextBox.Text

                '産業廃棄物の種類１ 数量
                .Str_Kind_Suu1 = Cls_NSD_Denkind.Cls_TextBox(19).SetTextBox.Text

                '産業廃棄物の種類２ 数量
                .Str_Kind_Suu2 = Cls_NSD_Denkind.Cls_TextBox(20).SetTextBox.Text

                '産業廃棄物の種類１ 荷姿
                .Str_Kind_Nusigata1 = Cls_NSD_Denkind.Cls_TextBox(21).SetTextBox.Text

                '産業廃棄物の種類２ 荷姿
                .Str_Kind_Nusigata2 = Cls_NSD_Denkind.Cls_TextBox(22).SetTextBox.Text

                '産業廃棄物の種類で 産業廃棄物の種類
                .Str_Kind_SangyouHaikibutu_Name = Cls_NSD_Denkind.Cls_TextBox(23).SetTextBox.Text

                '産業廃棄物の種類で 有害物質１
                .Str_Kind_YuugaiBussitu1 = Cls_NSD_Denkind.Cls_TextBox(24).SetTextBox.Text

                '産業廃棄物の種類で 有害物質２
                .Str_Kind_YuugaiBussitu2 = Cls_NSD_Denkind.Cls_TextBox(25).SetTextBox.Text

                '産業廃棄物の種類で 処分方法１
                .Str_Kind_SyobunHouhou1 = Cls_NSD_Denkind.Cls_TextBox(26).SetTextBox.Text

                '産業廃棄物の種類で 処分方法２
                .Str_Kind_SyobunHouhou2 = Cls_NSD_Denkind.Cls_TextBox(27).SetTextBox.Text

                '産業廃棄物の種類３ 1.廃水銀等
                .Bln_IndustrialWaste_Kind3_1 = Cls_NSD_Denkind.Cls_CheckBox(46).SetCheckBox.Checked

                '産業廃棄物の種類３ 2.ばい煙発生施設を設置する事業場に係るばいじん
                .Bln_IndustrialWaste_Kind3_2 = Cls_NSD_Denkind.Cls_CheckBox(47).SetCheckBox.Checked

                '産業廃棄物の種類３ 3.水銀使用製品産業廃棄物
                .Bln_IndustrialWaste_Kind3_3 = Cls_NSD_Denkind.Cls_CheckBox(48).SetCheckBox.Checked

                '産業廃棄物の種類３ 4.石綿含有産業廃棄物
                .Bln_IndustrialWaste_Kind3_4 = Cls_NSD_Denkind.Cls_CheckBox(49).SetCheckBox.Checked

                '産業廃棄物の種類３ 備考１
                .Str_Kind_Bikou1 = Cls_NSD_Denkind.Cls_TextBox(28).SetTextBox.Text

                '産業廃棄物の種類３ 備考２
                .Str_Kind_Bikou2 = Cls_NSD_Denkind.Cls_TextBox(29).SetTextBox.Text

                '産業廃棄物の種類３ 備考３
                .Str_Kind_Bikou3 = Cls_NSD_Denkind.Cls_TextBox(30).SetTextBox.Text

                '中間処理産業廃棄物 チェック１
                .Bln_IntermediateTreatmentIndustrialWaste_Check1 = Cls_NSD_Denkind.Cls_CheckBox(50).SetCheckBox.Checked

                '中間処理産業廃棄物 チェック２
                .Bln_IntermediateTreatmentIndustrialWaste_Check2 = Cls_NSD_Denkind.Cls_CheckBox(51).SetCheckBox.Checked

                '中間処理産業廃棄物 名称１
                .Str_IntermediateTreatmentIndustrialWaste_Name1 = Cls_NSD_Denkind.Cls_TextBox(31).SetTextBox.Text

                '中間処理産業廃棄物 名称２
                .Str_IntermediateTreatmentIndustrialWaste_Name2 = Cls_NSD_Denkind.Cls_TextBox(32).SetTextBox.Text

                '最終処分場所 チェック１
                .Bln_PlaceFinalDisposal_Check1 = Cls_NSD_Denkind.Cls_CheckBox(52).SetCheckBox.Checked

                '最終処分場所 チェック２
                .Bln_PlaceFinalDisposal_Check2 = Cls_NSD_Denkind.Cls_CheckBox(53).SetCheckBox.Checked

                '最終処分場所 名称
                .Str_PlaceFinalDisposal_Name = Cls_NSD_Denkind.Cls_TextBox(33).SetTextBox.Text

                '最終処分場所 所在地
                .Str_PlaceFinalDisposal_Address = Cls_NSD_Denkind.Cls_TextBox(34).SetTextBox.Text

                '最終処分場所 連絡先
                .Str_PlaceFinalDisposal_Tel = Cls_NSD_Denkind.Cls_TextBox(35).SetTextBox.Text

                ' '13/11/04 add start 電子マニ対応改修BTS-69 ---------------------------------
                ' 運搬を委託した者情報
                .Str_ConveyanceTrustee_Name = Cls_NSD_Denkind.Cls_TextBox(36).SetTextBox.Text
                ' The conveyance consignor's postal code, telephone and two address lines come
                ' from consecutive text-boxes 37 to 40, in the same name/zip/tel/address1/address2
                ' order used for the business operator (4 to 8) and its site (9 to 13).
                .Str_ConveyanceTrustee_ZipCode = Cls_NSD_Denkind.Cls_TextBox(37).SetTextBox.Text
                ' Telephone comes before the address lines here, as in the other party blocks.
                ' Swapping the order on the form without changing these indices would put a phone
                ' number into an address field.
                .Str_ConveyanceTrustee_Tel = Cls_NSD_Denkind.Cls_TextBox(38).SetTextBox.Text
                ' First address line of the conveyance consignor, text-box 39.
                .Str_ConveyanceTrustee_Address1 = Cls_NSD_Denkind.Cls_TextBox(39).SetTextBox.Text
                ' Second address line, text-box 40, closes the consignor's own five-field block.
                ' The next five text boxes, 41 to 45, hold the consignor's site.
                .Str_ConveyanceTrustee_Address2 = Cls_NSD_Denkind.Cls_TextBox(40).SetTextBox.Text
                ' （運搬を委託した者、事業場情報）
                .Str_ConveyanceTrustee_Office_Name = Cls_NSD_Denkind.Cls_TextBox(41).SetTextBox.Text
                ' The consignor's site block repeats the five-field pattern at text-boxes 41 to
                ' 45. Adding a field to one block shifts every later index, including the dates
                ' read from text-boxes 58 and 62 onward.
                .Str_ConveyanceTrustee_Office_ZipCode = Cls_NSD_Denkind.Cls_TextBox(42).SetTextBox.Text
                ' Telephone of the consignor's site, text-box 43.
                .Str_ConveyanceTrustee_Office_Tel = Cls_NSD_Denkind.Cls_TextBox(43).SetTextBox.Text
                ' First address line of the consignor's site, text-box 44.
                .Str_ConveyanceTrustee_Office_Address1 = Cls_NSD_Denkind.Cls_TextBox(44).SetTextBox.Text
                ' Second address line of the consignor's site, text-box 45. The disposal consignor
                ' block starts at 46.
                .Str_ConveyanceTrustee_Office_Address2 = Cls_NSD_Denkind.Cls_TextBox(45).SetTextBox.Text

                ' 処分を委託した者情報
                .Str_DisposalTrustee_Name = Cls_NSD_Denkind.Cls_TextBox(46).SetTextBox.Text
                ' The disposal consignor block uses text-boxes 46 to 50 in the same order. For
                ' example, its postal code is 46 + 1 = 47, matching the +1 offset used for every
                ' other party's postal code.
                .Str_DisposalTrustee_ZipCode = Cls_NSD_Denkind.Cls_TextBox(47).SetTextBox.Text
                ' Telephone of the disposal consignor, 46 + 2 = 48.
                .Str_DisposalTrustee_Tel = Cls_NSD_Denkind.Cls_TextBox(48).SetTextBox.Text
                ' First address line, 46 + 3 = 49.
                .Str_DisposalTrustee_Address1 = Cls_NSD_Denkind.Cls_TextBox(49).SetTextBox.Text
                ' Second address line, 46 + 4 = 50.
                .Str_DisposalTrustee_Address2 = Cls_NSD_Denkind.Cls_TextBox(50).SetTextBox.Text
                ' （処分を委託した者（中間処理産業廃棄物）
                .Str_DisposalTrustee_Transshipment_Name = Cls_NSD_Denkind.Cls_TextBox(51).SetTextBox.Text
                ' The intermediate-treatment disposal consignor is the last five-field block,
                ' text-boxes 51 to 55. Its postal code is 51 + 1 = 52.
                .Str_DisposalTrustee_Transshipment_ZipCode = Cls_NSD_Denkind.Cls_TextBox(52).SetTextBox.Text
                ' Telephone, 51 + 2 = 53.
                .Str_DisposalTrustee_Transshipment_Tel = Cls_NSD_Denkind.Cls_TextBox(53).SetTextBox.Text
                ' First address line, 51 + 3 = 54.
                .Str_DisposalTrustee_Transshipment_Address1 = Cls_NSD_Denkind.Cls_TextBox(54).SetTextBox.Text
                ' Second address line, 51 + 4 = 55. The conveyance-trust fields follow from 56,
                ' with the trust date at 58.
                .Str_DisposalTrustee_Transshipment_Address2 = Cls_NSD_Denkind.Cls_TextBox(55).SetTextBox.Text
                ' '13/11/04 add end -----------------------------------------------------------

                '運搬の受託 運搬受託者
                .Str_TrustOfConveyance_Name1 = Cls_NSD_Denkind.Cls_TextBox(56).SetTextBox.Text

                '運搬の受託 処分受託者
                .Str_TrustOfConveyance_Name2 = Cls_NSD_Denkind.Cls_TextBox(57).SetTextBox.Text

                '運搬の受託 年月日
                .Date_TrustOfConveyance_Day = GetDateTime(Cls_NSD_Denkind.Cls_TextBox(58))

                '運搬の受託 数量
                .Str_TrustOfConveyance_Suu = Cls_NSD_Denkind.Cls_TextBox(59).SetTextBox.Text

                '処分の委託 収集運搬業者の名称
                .Str_CommissionOfDisposal_Name1 = Cls_NSD_Denkind.Cls_TextBox(60).SetTextBox.Text

                '処分の委託 処分業者の名称
                .Str_CommissionOfDisposal_Name2 = Cls_NSD_Denkind.Cls_TextBox(61).SetTextBox.Text

                '処分の委託 運搬の受託年月日
                .Date_CommissionOfDisposal_Day1 = GetDateTime(Cls_NSD_Denkind.Cls_TextBox(62))

                '処分の委託 処分の受託年月日
                .Date_CommissionOfDisposal_Day2 = GetDateTime(Cls_NSD_Denkind.Cls_TextBox(63))

                '(最終処分を完了した場所)  名称
                .Str_PlaceWhichPerformedFinalDisposal_Name = Cls_NSD_Denkind.Cls_TextBox(64).SetTextBox.Text

                '(最終処分を完了した場所)  所在場所                
                .Str_PlaceWhichPerformedFinalDisposal_Address = Cls_NSD_Denkind.Cls_TextBox(65).SetTextBox.Text

                '(最終処分を完了した場所)  電話番号
                .Str_PlaceWhichPerformedFinalDisposal_Tel = Cls_NSD_Denkind.Cls_TextBox(66).SetTextBox.Text

                '照合確認 年月日1
                .Date_CollationCheck_Day1 = GetDateTime(Cls_NSD_Denkind.Cls_TextBox(67))

                '照合確認 年月日2
                .Date_CollationCheck_Day2 = GetDateTime(Cls_NSD_Denkind.Cls_TextBox(68))

                '照合確認 年月日3
                .Date_CollationCheck_Day3 = GetDateTime(Cls_NSD_Denkind.Cls_TextBox(69))

            End With
            ' Puts the caller's culture back on the normal path. The original was captured before
            ' the Try, so it is the culture that was current on entry to this method. The same
            ' restore is repeated in the Catch, so the invariant culture never outlives the method
            ' on either path.
            System.Threading.Thread.CurrentThread.CurrentCulture = CultureBufferOriginal

        Catch ex As Exception

            'フォーマット変更（同じ方法にするため）
            System.Threading.Thread.CurrentThread.CurrentCulture = CultureBufferOriginal
            ' A bare Throw rethrows the original exception with its stack trace intact. The caller
            ' therefore sees the real failing step, such as a bad cast or an out-of-range index,
            ' and by this point the thread culture has already been restored.
            Throw

        End Try
    End Sub

    '---------------------------------------------------------------------------
    ' 処理概要：
    'Paramプログラム情報クラスに、コントロールからの編集情報を保存する
    '
    ' Create 2013.07.25
    '---------------------------------------------------------------------------
    ''' <summary>
    '''Paramプログラム情報クラスに、コントロールからの編集情報を保存する（中間処理）</summary>
    Private Sub SetControlToBuff_NSDManifest_IndustrialWaste_A_Transshipment(ByRef ClsRef_IndustrialWaste_A_Transshipment As NSDSystemTable.NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info)

        'フォーマット変更（同じ方法にするため）
        Dim CultureBufferOriginal As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture

        ' Holds the control wrapper for the intermediate-treatment slip. Here the text boxes run 0
        ' to 82 and the check boxes only 0 to 9, because most of this form is free text.
        Dim Cls_NSD_Denkind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo


        ' As in the direct-transport method, the culture switch and every assignment sit inside
        ' the Try. The Catch restores the culture on any failure, and a failure part-way leaves
        ' the caller's record partly updated.
        Try
            'フォーマット変更（同じ方法にするため）
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.InvariantCulture

            ' Takes combo-box entry 2 by position, ignoring the current selection. The method
            ' depends on that entry being the intermediate-treatment control set. A list with
            ' fewer than three entries, or a different item type at that position, throws and goes
            ' through the Catch.
            Cls_NSD_Denkind = CType(Me.Cmb_DenpyouKind.Items(2), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)

            ' Unlike the direct-transport record, this target comes from the NSDSystemTable
            ' namespace and holds waste kinds as text (text-boxes 14 and 15) instead of per-kind
            ' check boxes. The eleven date fields go through GetDateTime; every other field copies
            ' .Text or .Checked unchanged.
            With ClsRef_IndustrialWaste_A_Transshipment

                '交付年月日        
                .Date_GrantDay = GetDateTime(Cls_NSD_Denkind.Cls_TextBox(0))

                '交付番号
                .Str_GrantNo = Cls_NSD_Denkind.Cls_TextBox(1).SetTextBox.Text

                '管理番号
                .Str_ReferenceNo = Cls_NSD_Denkind.Cls_TextBox(2).SetTextBox.Text

                '担当者名
                .Str_Tantousya_Name = Cls_NSD_Denkind.Cls_TextBox(3).SetTextBox.Text

                '事業者名
                .Str_Entrepreneur_Name = Cls_NSD_Denkind.Cls_TextBox(4).SetTextBox.Text

                '事業者郵便番号
                .Str_Entrepreneur_ZipCode = Cls_NSD_Denkind.Cls_TextBox(5).SetTextBox.Text

                '事業者電話番号
                .Str_Entrepreneur_TelNo = Cls_NSD_Denkind.Cls_TextBox(6).SetTextBox.Text

                '事業者住所1
                .Str_Entrepreneur_Address1 = Cls_NSD_Denkind.Cls_TextBox(7).SetTextBox.Text

                '事業者住所2
                .Str_Entrepreneur_Address2 = Cls_NSD_Denkind.Cls_TextBox(8).SetTextBox.Text

                '事業場名
                .Str_Office_Name = Cls_NSD_Denkind.Cls_TextBox(9).SetTextBox.Text

                '事業場郵便番号
                .Str_Office_ZipCode = Cls_NSD_Denkind.Cls_TextBox(10).SetTextBox.Text

                '事業場電話番号
                .Str_Office_TelNo = Cls_NSD_Denkind.Cls_TextBox(11).SetTextBox.Text

                '事業場住所1
                .Str_Office_Address1 = Cls_NSD_Denkind.Cls_TextBox(12).SetTextBox.Text

                '事業場住所2
                .Str_Office_Address2 = Cls_NSD_Denkind.Cls_TextBox(13).SetTextBox.Text '20130826 Edit

                '産業廃棄物の種類１
                .Str_IndustrialWaste_Kind1 = Cls_NSD_Denkind.Cls_TextBox(14).SetTextBox.Text

                '産業廃棄物の種類２
                .Str_IndustrialWaste_Kind2 = Cls_NSD_Denkind.Cls_TextBox(15).SetTextBox.Text

                '産業廃棄物の数量
                .Str_IndustrialWaste_Suu = Cls_NSD_Denkind.Cls_TextBox(16).SetTextBox.Text

                '産業廃棄物の荷姿
                .Str_IndustrialWaste_Nisugata = Cls_NSD_Denkind.Cls_TextBox(17).SetTextBox.Text

                '産業廃棄物の産業廃棄物の種類
                .Str_IndustrialWaste_Name = Cls_NSD_Denkind.Cls_TextBox(18).SetTextBox.Text

                '産業廃棄物の産業廃棄物の有害物質
                .Str_IndustrialWaste_YuugaiBussitu = Cls_NSD_Denkind.Cls_TextBox(19).SetTextBox.Text

                '産業廃棄物の処分方法
                .Str_IndustrialWaste_SyobunHouhou = Cls_NSD_Denkind.Cls_TextBox(20).SetTextBox.Text

                '中間処理産業廃棄物 チェック1
                .Bln_IntermediateTreatmentIndustrialWaste_1 = Cls_NSD_Denkind.Cls_CheckBox(0).SetCheckBox.Checked

                '中間処理産業廃棄物 チェック2
                .Bln_IntermediateTreatmentIndustrialWaste_2 = Cls_NSD_Denkind.Cls_CheckBox(1).SetCheckBox.Checked

                '中間処理産業廃棄物 名称
                .Str_IntermediateTreatmentIndustrialWaste_Name = Cls_NSD_Denkind.Cls_TextBox(21).SetTextBox.Text

                '最終処分場所 名称
                .Str_PlaceFinalDisposal_Name = Cls_NSD_Denkind.Cls_TextBox(22).SetTextBox.Text

                '最終処分場所 チェック1
                .Bln_PlaceFinalDisposal_1 = Cls_NSD_Denkind.Cls_CheckBox(2).SetCheckBox.Checked

                '最終処分場所 チェック2
                .Bln_PlaceFinalDisposal_2 = Cls_NSD_Denkind.Cls_CheckBox(3).SetCheckBox.Checked

                '最終処分場所 所在地
                .Str_PlaceFinalDisposal_Address = Cls_NSD_Denkind.Cls_TextBox(23).SetTextBox.Text

                '運搬を委託した者1 名称
                .Str_ConveyanceTrustee_1_Name = Cls_NSD_Denkind.Cls_TextBox(24).SetTextBox.Text

                '運搬を委託した者1 郵便番号
                .Str_ConveyanceTrustee_1_ZipCode = Cls_NSD_Denkind.Cls_TextBox(25).SetTextBox.Text

                '運搬を委託した者1 電話番号
                .Str_ConveyanceTrustee_1_Tel = Cls_NSD_Denkind.Cls_TextBox(26).SetTextBox.Text

                '運搬を委託した者1 住所1
                .Str_ConveyanceTrustee_1_Address1 = Cls_NSD_Denkind.Cls_TextBox(27).SetTextBox.Text

                '運搬を委託した者1 住所2
                .Str_ConveyanceTrustee_1_Address2 = Cls_NSD_Denkind.Cls_TextBox(28).SetTextBox.Text

                '運搬を委託した者1 所在地 事業場 区分 処分施設
                .Bln_ConveyanceTrustee_1_Office_DisposalInstitution = Cls_NSD_Denkind.Cls_CheckBox(4).SetCheckBox.Checked

                '運搬を委託した者1 所在地 事業場 区分 積替保管施設
                .Bln_ConveyanceTrustee_1_Office_TransshipmentStorage = Cls_NSD_Denkind.Cls_CheckBox(5).SetCheckBox.Checked

                '運搬を委託した者1 所在地 事業場 名称
                .Str_ConveyanceTrustee_1_Office_Name = Cls_NSD_Denkind.Cls_TextBox(29).SetTextBox.Text

                '運搬を委託した者1 所在地 事業場 郵便番号
                .Str_ConveyanceTrustee_1_Office_ZipCode = Cls_NSD_Denkind.Cls_TextBox(30).SetTextBox.Text

                '運搬を委託した者1 所在地 事業場 電話番号
                .Str_ConveyanceTrustee_1_Office_Tel = Cls_NSD_Denkind.Cls_TextBox(31).SetTextBox.Text

                '運搬を委託した者1 所在地 事業場 住所1
                .Str_ConveyanceTrustee_1_Office_Address1 = Cls_NSD_Denkind.Cls_TextBox(32).SetTextBox.Text

                '運搬を委託した者1 所在地 事業場 住所2
                .Str_ConveyanceTrustee_1_Office_Address2 = Cls_NSD_Denkind.Cls_TextBox(33).SetTextBox.Text

                '運搬を委託した者2 名称
                .Str_ConveyanceTrustee_2_Name = Cls_NSD_Denkind.Cls_TextBox(34).SetTextBox.Text

                '運搬を委託した者2 郵便番号
                .Str_ConveyanceTrustee_2_ZipCode = Cls_NSD_Denkind.Cls_TextBox(35).SetTextBox.Text

                '運搬を委託した者2 電話番号
                .Str_ConveyanceTrustee_2_Tel = Cls_NSD_Denkind.Cls_TextBox(36).SetTextBox.Text

                '運搬を委託した者2住所1
                .Str_ConveyanceTrustee_2_Address1 = Cls_NSD_Denkind.Cls_TextBox(37).SetTextBox.Text

                '運搬を委託した者2 住所2
                .Str_ConveyanceTrustee_2_Address2 = Cls_NSD_Denkind.Cls_TextBox(38).SetTextBox.Text

                '運搬を委託した者2 所在地 事業場 区分 処分施設
                .Bln_ConveyanceTrustee_2_Office_DisposalInstitution = Cls_NSD_Denkind.Cls_CheckBox(6).SetCheckBox.Checked

                '運搬を委託した者2 所在地 事業場 区分 積替保管施設
                .Bln_ConveyanceTrustee_2_Office_TransshipmentStorage = Cls_NSD_Denkind.Cls_CheckBox(7).SetCheckBox.Checked

                '運搬を委託した者2 所在地 事業場 名称
                .Str_ConveyanceTrustee_2_Office_Name = Cls_NSD_Denkind.Cls_TextBox(39).SetTextBox.Text

                '運搬を委託した者2 所在地 事業場 郵便番号
                .Str_ConveyanceTrustee_2_Office_ZipCode = Cls_NSD_Denkind.Cls_TextBox(40).SetTextBox.Text

                '運搬を委託した者2 所在地 事業場 電話番号
                .Str_ConveyanceTrustee_2_Office_Tel = Cls_NSD_Denkind.Cls_TextBox(41).SetTextBox.Text

                '運搬を委託した者2 所在地 事業場 住所1
                .Str_ConveyanceTrustee_2_Office_Address1 = Cls_NSD_Denkind.Cls_TextBox(42).SetTextBox.Text

                '運搬を委託した者2 所在地 事業場 住所2
                .Str_ConveyanceTrustee_2_Office_Address2 = Cls_NSD_Denkind.Cls_TextBox(43).SetTextBox.Text '20130826 Edit

                '運搬を委託した者3 名称
                .Str_ConveyanceTrustee_3_Name = Cls_NSD_Denkind.Cls_TextBox(44).SetTextBox.Text

                '運搬を委託した者3 郵便番号
                .Str_ConveyanceTrustee_3_ZipCode = Cls_NSD_Denkind.Cls_TextBox(45).SetTextBox.Text

                '運搬を委託した者3 電話番号
                .Str_ConveyanceTrustee_3_Tel = Cls_NSD_Denkind.Cls_TextBox(46).SetTextBox.Text

                '運搬を委託した者3 住所1
                .Str_ConveyanceTrustee_3_Address1 = Cls_NSD_Denkind.Cls_TextBox(47).SetTextBox.Text

                '運搬を委託した者3 住所2
                .Str_ConveyanceTrustee_3_Address2 = Cls_NSD_Denkind.Cls_TextBox(48).SetTextBox.Text

                '運搬を委託した者3 所在地 事業場 区分 処分施設
                .Bln_ConveyanceTrustee_3_Office_DisposalInstitution = Cls_NSD_Denkind.Cls_CheckBox(8).SetCheckBox.Checked

                '運搬を委託した者3 所在地 事業場 区分 積替保管施設
                .Bln_ConveyanceTrustee_3_Office_TransshipmentStorage = Cls_NSD_Denkind.Cls_CheckBox(9).SetCheckBox.Checked

                '運搬を委託した者3 所在地 事業場 名称
                .Str_ConveyanceTrustee_3_Office_Name = Cls_NSD_Denkind.Cls_TextBox(49).SetTextBox.Text

                '運搬を委託した者3 所在地 事業場 郵便番号
                .Str_ConveyanceTrustee_3_Office_ZipCode = Cls_NSD_Denkind.Cls_TextBox(50).SetTextBox.Text

                '運搬を委託した者3 所在地 事業場 電話番号
                .Str_ConveyanceTrustee_3_Office_Tel = Cls_NSD_Denkind.Cls_TextBox(51).SetTextBox.Text

                '運搬を委託した者3 所在地 事業場 住所1
                .Str_ConveyanceTrustee_3_Office_Address1 = Cls_NSD_Denkind.Cls_TextBox(52).SetTextBox.Text

                '運搬を委託した者3 所在地 事業場 住所2
                .Str_ConveyanceTrustee_3_Office_Address2 = Cls_NSD_Denkind.Cls_TextBox(53).SetTextBox.Text

                '処分を委託した者 名称
                .Str_DisposalTrustee_Name = Cls_NSD_Denkind.Cls_TextBox(54).SetTextBox.Text

                '処分を委託した者 郵便番号
                .Str_DisposalTrustee_ZipCode = Cls_NSD_Denkind.Cls_TextBox(55).SetTextBox.Text

                '処分を委託した者 電話番号
                .Str_DisposalTrustee_Tel = Cls_NSD_Denkind.Cls_TextBox(56).SetTextBox.Text

                '処分を委託した者 住所1
                .Str_DisposalTrustee_Address1 = Cls_NSD_Denkind.Cls_TextBox(57).SetTextBox.Text

                '処分を委託した者 住所2
                .Str_DisposalTrustee_Address2 = Cls_NSD_Denkind.Cls_TextBox(58).SetTextBox.Text '20130826 Edit

                '運搬の受託 運搬受託者1
                .Str_TrustOfConveyance_1_Name1 = Cls_NSD_Denkind.Cls_TextBox(59).SetTextBox.Text

                '運搬の受託 処分受託者1
                .Str_TrustOfConveyance_1_Name2 = Cls_NSD_Denkind.Cls_TextBox(60).SetTextBox.Text

                '運搬の受託1 年月日
                .Date_TrustOfConveyance_1_Date = GetDateTime(Cls_NSD_Denkind.Cls_TextBox(61))

                '運搬の受託1 数量
                .Str_TrustOfConveyance_1_Suu = Cls_NSD_Denkind.Cls_TextBox(62).SetTextBox.Text

                '運搬の受託 運搬受託者2
                .Str_TrustOfConveyance_2_Name1 = Cls_NSD_Denkind.Cls_TextBox(63).SetTextBox.Text

                '運搬の受託 処分受託者2
                .Str_TrustOfConveyance_2_Name2 = Cls_NSD_Denkind.Cls_TextBox(64).SetTextBox.Text

                '運搬の受託2 年月日
                .Date_TrustOfConveyance_2_Date = GetDateTime(Cls_NSD_Denkind.Cls_TextBox(65))

                '運搬の受託2 数量
                .Str_TrustOfConveyance_2_Suu = Cls_NSD_Denkind.Cls_TextBox(66).SetTextBox.Text

                '運搬の受託 運搬受託者3
                .Str_TrustOfConveyance_3_Name1 = Cls_NSD_Denkind.Cls_TextBox(67).SetTextBox.Text

                '運搬の受託 処分受託者3
                .Str_TrustOfConveyance_3_Name2 = Cls_NSD_Denkind.Cls_TextBox(68).SetTextBox.Text

                '運搬の受託3 年月日
                .Date_TrustOfConveyance_3_Date = GetDateTime(Cls_NSD_Denkind.Cls_TextBox(69))

                '運搬の受託3 数量
                .Str_TrustOfConveyance_3_Suu = Cls_NSD_Denkind.Cls_TextBox(70).SetTextBox.Text

                '処分の委託 収集運搬業者の名称
                .Str_CommissionOfDisposal_Name1 = Cls_NSD_Denkind.Cls_TextBox(71).SetTextBox.Text

                '処分の委託 処分業者の名称
                .Str_CommissionOfDisposal_Name2 = Cls_NSD_Denkind.Cls_TextBox(72).SetTextBox.Text

                '処分の委託 運搬の受託年月日
                .Date_CommissionOfDisposal_Date1 = GetDateTime(Cls_NSD_Denkind.Cls_TextBox(73))

                '処分の委託 処分の受託年月日
                .Date_CommissionOfDisposal_Date2 = GetDateTime(Cls_NSD_Denkind.Cls_TextBox(74))

                '最終処分を完了した場所 名称
                .Str_PlaceWhichPerformedFinalDisposal_Name = Cls_NSD_Denkind.Cls_TextBox(75).SetTextBox.Text

                '最終処分を完了した場所 所在地
                .Str_PlaceWhichPerformedFinalDisposal_Address = Cls_NSD_Denkind.Cls_TextBox(76).SetTextBox.Text

                '備考
                .Str_Bikou = Cls_NSD_Denkind.Cls_TextBox(77).SetTextBox.Text

                '照合確認 年月日Ａ
                .Date_CollationCheck_Date_B2 = GetDateTime(Cls_NSD_Denkind.Cls_TextBox(78))

                '照合確認 年月日Ｂ
                .Date_CollationCheck_Date_B4 = GetDateTime(Cls_NSD_Denkind.Cls_TextBox(79))

                '照合確認 年月日Ｃ
                .Date_CollationCheck_Date_B6 = GetDateTime(Cls_NSD_Denkind.Cls_TextBox(80))

                '照合確認 年月日Ｄ
                .Date_CollationCheck_Date_D = GetDateTime(Cls_NSD_Denkind.Cls_TextBox(81))

                '照合確認 年月日Ｅ
                .Date_CollationCheck_Date_E = GetDateTime(Cls_NSD_Denkind.Cls_TextBox(82))

            End With
            ' Restores the culture captured on entry once all fields are copied. This mirrors the
            ' direct-transport method, so both leave the thread in the state they found it.
            System.Threading.Thread.CurrentThread.CurrentCulture = CultureBufferOriginal

        Catch ex As Exception

            'フォーマット変更（同じ方法にするため）
            System.Threading.Thread.CurrentThread.CurrentCulture = CultureBufferOriginal
            ' Rethrows the original exception unchanged after the culture is restored, so the
            ' caller can still tell which control read failed.
            Throw

        End Try
    End Sub
End Class

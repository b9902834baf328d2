' Defines one construction-waste manifest record as a flat set of fields, together with an enum
' that numbers its input fields in entry order. The constructor puts every field back to an empty
' state: each Bln_ flag becomes False, several Int_ fields become 0, and everything else becomes
' Nothing. Clone returns a field-by-field copy of that record. The enum runs two independent
' sequences that both start at 0: Txt members for entry fields and Chk members for the Bln_ flags,
' in the same order the constructor lists the fields. StartIndex, TextMaxIndex, CheckBoxMaxIndex
' and MaxIndex mark the bounds of those sequences.
Option Strict Off
Option Explicit On

Partial Public Class NSDManifest
    Implements ICloneable

    Partial Public Class NSDManifest_IndustrialWaste_Construction_Relation_Waste
        Implements IDisposable

        Partial Public Class IndustrialWaste_Construction_Relation_Waste_Data
            Implements ICloneable

            ''' <summary>
            ''' Resets the record to its blank state, so a new instance carries no values from an
            ''' earlier one. In Visual Basic, Nothing assigned to a value-type field gives that
            ''' type's default. A Date field would therefore read as its minimum date and an Integer
            ''' as 0, not as null, so a test for "not entered" on such fields has to compare against
            ''' those defaults.
            ''' </summary>
            Public Sub New()
                '建設マニフェストと排出(産廃)票を紐づける番号(null は可)
                Str_JisyaDenpyouNo = Nothing
                '建マニフェストの交付年月日(null は可)
                Date_GrantDay = Nothing
                '建マニ産廃交付番号
                Str_GrantNo = Nothing
                ' 建マニ産廃所属
                Str_GrantSyozoku = Nothing
                '建マニ産廃担当者
                Str_GrantTantousya = Nothing
                '建マニ産廃照会番号
                Str_GrantReferenceNo = Nothing
                ' 建マニ産廃事前調整実施確認欄
                Str_GrantPriorConsultation = Nothing

                ' The issuer and office blocks each hold five fields in the same order: name, zip
                ' code, address, second name and phone. They match enum indices 6 to 10 and 11 to
                ' 15.
                Str_Entrepreneur_Name = Nothing
                Str_Entrepreneur_ZipCode = Nothing
                Str_Entrepreneur_Address = Nothing
                Str_Entrepreneur_Name2 = Nothing
                Str_Entrepreneur_TelNo = Nothing
                Str_Office_Name = Nothing
                Str_Office_ZipCode = Nothing
                Str_Office_Address = Nothing
                Str_Office_Name2 = Nothing
                Str_Office_TelNo = Nothing
                '建マニ産廃の票No 排出( 産廃票)と同じでよい（括弧外の数字)
                Int_IndustrialWaste_UnitNo = Nothing ' int と string に変換して使用すべし
                ' StableType 01 to 12 pair a Bln_ flag with a Str_ quantity. The flags map in
                ' order onto Chk indices 0 to 11, and this group's text fields onto Txt indices 17
                ' to 32.
                Bln_IndustrialWaste_StableType_01 = False
                Str_IndustrialWaste_StableType_01_Suu = Nothing
                Bln_IndustrialWaste_StableType_02 = False
                Str_IndustrialWaste_StableType_02_Suu = Nothing
                Bln_IndustrialWaste_StableType_03 = False
                Str_IndustrialWaste_StableType_03_Suu = Nothing
                Bln_IndustrialWaste_StableType_04 = False
                Str_IndustrialWaste_StableType_04_Suu = Nothing
                Bln_IndustrialWaste_StableType_05 = False
                Str_IndustrialWaste_StableType_05_Suu = Nothing
                Bln_IndustrialWaste_StableType_06 = False
                Str_IndustrialWaste_StableType_06_Suu = Nothing
                Bln_IndustrialWaste_StableType_07 = False
                Str_IndustrialWaste_StableType_07_Suu = Nothing
                Bln_IndustrialWaste_StableType_08 = False
                Str_IndustrialWaste_StableType_08_Suu = Nothing
                Bln_IndustrialWaste_StableType_09 = False
                ' Slots 09 to 12 also carry a name beside the quantity, each with its own Txt
                ' index. This is why the text run for this group is longer than its flag run.
                Str_IndustrialWaste_StableType_09_Name = Nothing
                Str_IndustrialWaste_StableType_09_Suu = Nothing
                Bln_IndustrialWaste_StableType_10 = False
                Str_IndustrialWaste_StableType_10_Name = Nothing
                Str_IndustrialWaste_StableType_10_Suu = Nothing
                Bln_IndustrialWaste_StableType_11 = False
                Str_IndustrialWaste_StableType_11_Name = Nothing
                Str_IndustrialWaste_StableType_11_Suu = Nothing
                Bln_IndustrialWaste_StableType_12 = False
                Str_IndustrialWaste_StableType_12_Name = Nothing
                Str_IndustrialWaste_StableType_12_Suu = Nothing
                ' ManagedType numbering begins at 11, not 1. The flags take Chk indices 12 to 21,
                ' and their text fields, including the names for 18 to 20, take Txt indices 33 to
                ' 45.
                Bln_IndustrialWaste_ManagedType_11 = False
                Str_IndustrialWaste_ManagedType_11_Suu = Nothing
                Bln_IndustrialWaste_ManagedType_12 = False
                Str_IndustrialWaste_ManagedType_12_Suu = Nothing
                Bln_IndustrialWaste_ManagedType_13 = False
                Str_IndustrialWaste_ManagedType_13_Suu = Nothing
                Bln_IndustrialWaste_ManagedType_14 = False
                Str_IndustrialWaste_ManagedType_14_Suu = Nothing
                Bln_IndustrialWaste_ManagedType_15 = False
                Str_IndustrialWaste_ManagedType_15_Suu = Nothing
                Bln_IndustrialWaste_ManagedType_16 = False
                Str_IndustrialWaste_ManagedType_16_Suu = Nothing
                Bln_IndustrialWaste_ManagedType_17 = False
                Str_IndustrialWaste_ManagedType_17_Suu = Nothing
                Bln_IndustrialWaste_ManagedType_18 = False
                Str_IndustrialWaste_ManagedType_18_Name = Nothing
                Str_IndustrialWaste_ManagedType_18_Suu = Nothing
                Bln_IndustrialWaste_ManagedType_19 = False
                Str_IndustrialWaste_ManagedType_19_Name = Nothing
                Str_IndustrialWaste_ManagedType_19_Suu = Nothing
                Bln_IndustrialWaste_ManagedType_20 = False
                Str_IndustrialWaste_ManagedType_20_Name = Nothing
                Str_IndustrialWaste_ManagedType_20_Suu = Nothing
                ' The total has a Txt slot (46) but no flag. It is stored as entered; nothing here
                ' sums the ManagedType quantities into it.
                Str_IndustrialWaste_ManagedType_Total_Suu = Nothing
                ' ManagesSpecially 21 to 26 take Chk indices 22 to 27. Slots 22 to 26 each add a
                ' name field, so the group's text fields run from Txt 47 to 57.
                Bln_IndustrialWaste_ManagesSpecially_21 = False
                Str_IndustrialWaste_ManagesSpecially_21_Suu = Nothing
                Bln_IndustrialWaste_ManagesSpecially_22 = False
                Str_IndustrialWaste_ManagesSpecially_22_Name = Nothing
                Str_IndustrialWaste_ManagesSpecially_22_Suu = Nothing
                Bln_IndustrialWaste_ManagesSpecially_23 = False
                Str_IndustrialWaste_ManagesSpecially_23_Name = Nothing
                Str_IndustrialWaste_ManagesSpecially_23_Suu = Nothing
                Bln_IndustrialWaste_ManagesSpecially_24 = False
                Str_IndustrialWaste_ManagesSpecially_24_Name = Nothing
                Str_IndustrialWaste_ManagesSpecially_24_Suu = Nothing
                Bln_IndustrialWaste_ManagesSpecially_25 = False
                Str_IndustrialWaste_ManagesSpecially_25_Name = Nothing
                Str_IndustrialWaste_ManagesSpecially_25_Suu = Nothing
                Bln_IndustrialWaste_ManagesSpecially_26 = False
                Str_IndustrialWaste_ManagesSpecially_26_Name = Nothing
                Str_IndustrialWaste_ManagesSpecially_26_Suu = Nothing
                ' Form 1 to 3 are flags only, while 4 to 7 pair each flag with a name. The flags
                ' use Chk 28 to 34 and the names Txt 58 to 61.
                Bln_IndustrialWaste_Form_1 = False
                Bln_IndustrialWaste_Form_2 = False
                Bln_IndustrialWaste_Form_3 = False
                Bln_IndustrialWaste_Form_4 = False
                Str_IndustrialWaste_Form_4_Name = Nothing
                Bln_IndustrialWaste_Form_5 = False
                Str_IndustrialWaste_Form_5_Name = Nothing
                Bln_IndustrialWaste_Form_6 = False
                Str_IndustrialWaste_Form_6_Name = Nothing
                Bln_IndustrialWaste_Form_7 = False
                Str_IndustrialWaste_Form_7_Name = Nothing
                ' Nisugata follows the same shape, with names only on 5 to 7: Chk 35 to 41 and Txt
                ' 62 to 64.
                Bln_IndustrialWaste_Nisugata_1 = False
                Bln_IndustrialWaste_Nisugata_2 = False
                Bln_IndustrialWaste_Nisugata_3 = False
                Bln_IndustrialWaste_Nisugata_4 = False
                Bln_IndustrialWaste_Nisugata_5 = False
                Str_IndustrialWaste_Nisugata_5_Name = Nothing
                Bln_IndustrialWaste_Nisugata_6 = False
                Str_IndustrialWaste_Nisugata_6_Name = Nothing
                Bln_IndustrialWaste_Nisugata_7 = False
                Str_IndustrialWaste_Nisugata_7_Name = Nothing
                Str_IntermediateTreatmentIndustrialWaste_Name = Nothing
                ' Number fields here are cleared with 0 rather than Nothing. A blank record
                ' therefore shows 0 for an unentered number.
                Int_IntermediateTreatmentIndustrialWaste_No = 0
                Str_PlaceFinalDisposal_Name = Nothing
                Int_PlaceFinalDisposal_No = 0
                ' 建マニ（産廃）運搬受託多者目
                Str_ConveyanceTrustee_1_ZipCode = Nothing
                Str_ConveyanceTrustee_1_Address = Nothing
                Str_ConveyanceTrustee_1_Name = Nothing
                Str_ConveyanceTrustee_1_Tel = Nothing
                ' 建マニ(産廃)運搬受託1枚目登録番号
                Int_ConveyanceTrustee_1_No = 0
                Str_ConveyanceTrustee_1_CarNo = Nothing
                Str_ConveyanceTrustee_1_CarKind = Nothing
                '排出事業者
                Str_ConveyanceTrustee_1_Name1 = Nothing
                Str_ConveyanceTrustee_1_Name2 = Nothing
                ' The block's date is cleared with Nothing like the strings. Its text entry,
                ' Txt_ConveyanceTrustee_1_Day (78), is the last index of the first conveyance
                ' block.
                Date_ConveyanceTrustee_1_Day = Nothing
                ' 建マニ（産廃）運搬受託2枚目多者目
                Str_ConveyanceTrustee_2_ZipCode = Nothing
                Str_ConveyanceTrustee_2_Address = Nothing
                Str_ConveyanceTrustee_2_Name = Nothing
                Str_ConveyanceTrustee_2_Tel = Nothing

                ' 建マニ(産廃)運搬受託2枚目登録番号
                Int_ConveyanceTrustee_2_No = 0
                Str_ConveyanceTrustee_2_CarNo = Nothing
                Str_ConveyanceTrustee_2_CarKind = Nothing
                '排出事業者
                Str_ConveyanceTrustee_2_Name1 = Nothing
                Str_ConveyanceTrustee_2_Name2 = Nothing
                Date_ConveyanceTrustee_2_Day = Nothing

                ' 運搬受託事業所(産廃)
                Str_ConveyanceTrustee_Office_ZipCode = Nothing
                Str_ConveyanceTrustee_Office_Address = Nothing
                Str_ConveyanceTrustee_Office_Name = Nothing
                Str_ConveyanceTrustee_Office_Tel = Nothing
                ' The eight IntermediateTreatment flags take Chk 42 to 49. Only 4 to 8 carry
                ' names, matching Txt 93 to 97.
                Bln_ConveyanceTrustee_Office_IntermediateTreatment_1 = False
                Bln_ConveyanceTrustee_Office_IntermediateTreatment_2 = False
                Bln_ConveyanceTrustee_Office_IntermediateTreatment_3 = False
                Bln_ConveyanceTrustee_Office_IntermediateTreatment_4 = False
                Str_ConveyanceTrustee_Office_IntermediateTreatment_4_Name = Nothing
                Bln_ConveyanceTrustee_Office_IntermediateTreatment_5 = False
                Str_ConveyanceTrustee_Office_IntermediateTreatment_5_Name = Nothing
                Bln_ConveyanceTrustee_Office_IntermediateTreatment_6 = False
                Str_ConveyanceTrustee_Office_IntermediateTreatment_6_Name = Nothing
                Bln_ConveyanceTrustee_Office_IntermediateTreatment_7 = False
                Str_ConveyanceTrustee_Office_IntermediateTreatment_7_Name = Nothing
                Bln_ConveyanceTrustee_Office_IntermediateTreatment_8 = False
                Str_ConveyanceTrustee_Office_IntermediateTreatment_8_Name = Nothing
                ' The three FinalDisposal flags close the check-box run at Chk 50 to 52, and none
                ' of them has its own name field.
                Bln_ConveyanceTrustee_Office_FinalDisposal_1 = False
                Bln_ConveyanceTrustee_Office_FinalDisposal_2 = False
                Bln_ConveyanceTrustee_Office_FinalDisposal_3 = False

                ' 建マニ産廃処分委託多者目
                Str_DisposalTrustee_ZipCode = Nothing
                Str_DisposalTrustee_Address = Nothing
                Str_DisposalTrustee_Name = Nothing
                Str_DisposalTrustee_Tel = Nothing
                ' 最終処分(処分)中間処理事業所(産廃)
                Str_Transshipment_ZipCode = Nothing
                Str_Transshipment_Address = Nothing
                Str_Transshipment_Tel = Nothing
                ' Transshipment has no name field. Its six entries, Txt 102 to 107, cover zip
                ' code, address, phone, number, quantity and unit in that order.
                Int_Transshipment_No = 0
                Str_Transshipment_Suu = Nothing
                Int_Transshipment_UnitNo = 0

                ' 最終処分(処分)事業所(建マニ産廃)
                '排出事業者
                Str_CommissionOfDisposal_1_Name1 = Nothing
                '担当者
                Str_CommissionOfDisposal_1_Name2 = Nothing
                ' Each CommissionOfDisposal block pairs two names with a date, taking Txt 108 to
                ' 110 for the first block and 111 to 113 for the second.
                Date_CommissionOfDisposal_1_Date = Nothing
                '排出事業者
                Str_CommissionOfDisposal_2_Name1 = Nothing
                '担当者
                Str_CommissionOfDisposal_2_Name2 = Nothing
                Date_CommissionOfDisposal_2_Date = Nothing
                'ConveyanceTrustee_Office_FinalDisposal
                Date_ConveyanceTrustee_Office_FinalDisposal_Day = Nothing
                Str_ConveyanceTrustee_Office_FinalDisposal_Name = Nothing

                ' The two address lines are separate fields with consecutive Txt indices 116 and
                ' 117.
                Str_ConveyanceTrustee_Office_FinalDisposal_Address1 = Nothing
                Str_ConveyanceTrustee_Office_FinalDisposal_Address2 = Nothing

                '備考1～10
                Str_Bikou_1 = Nothing
                ' The ten remark lines use Txt 118 to 127 in order, so remark n sits at index 117
                ' + n; for example, remark 10 is at 127.
                Str_Bikou_2 = Nothing
                Str_Bikou_3 = Nothing
                Str_Bikou_4 = Nothing
                Str_Bikou_5 = Nothing
                Str_Bikou_6 = Nothing
                Str_Bikou_7 = Nothing
                Str_Bikou_8 = Nothing
                Str_Bikou_9 = Nothing
                Str_Bikou_10 = Nothing
                '（B1)(建マニ産廃)照合確認
                Str_CollationCheck_Date_B1_Name = Nothing
                ' Each check block pairs a name with a date. B1, B2, D and E take Txt 128 to 135
                ' as name-then-date pairs.
                Date_CollationCheck_Date_B1 = Nothing
                '（B2)(建マニ産廃)照合確認
                Str_CollationCheck_Date_B2_Name = Nothing
                Date_CollationCheck_Date_B2 = Nothing
                '（D)(建マニ産廃)照合確認
                Str_CollationCheck_Date_D_Name = Nothing
                Date_CollationCheck_Date_D = Nothing
                '（E)(建マニ産廃)照合確認
                Str_CollationCheck_Date_E_Name = Nothing
                Date_CollationCheck_Date_E = Nothing
            End Sub

            ''' <summary>
            ''' MemberwiseClone copies the value of every field of this class, including those
            ''' declared in its other partial declarations, without running the constructor. Any
            ''' reference-typed field would be shared by the original and the copy, not duplicated.
            ''' </summary>
            Public Function Clone() As Object Implements ICloneable.Clone
                Return Me.MemberwiseClone()
            End Function
        End Class

        '************************************************************************************************
        '機能: データを入力される順番のindexを定義する。入力データルーチンの中でも使われる。
        'インデックスは「Txt での始まり」と「Chk での始まり」でそれぞれ 0 から始める。
        '		これにより、コントロール配列を故意に作成せず順番をわかり易くする
        '************************************************************************************************
        Public Enum NSD_IndustrialWaste_Construction_Relation_Waste_Data_InputState_Index

            ''' <summary>
            ''' Txt_GrantYMD opens the text run at 0 and corresponds to Date_GrantDay.
            ''' Str_JisyaDenpyouNo, which the constructor also clears, has no member in this enum.
            ''' </summary>
            Txt_GrantYMD = 0
            Txt_GrantNo
            Txt_GrantSyozoku
            Txt_GrantTantousya
            Txt_GrantReferenceNo
            Txt_GrantPriorConsultation

            Txt_Entrepreneur_Name
            Txt_Entrepreneur_ZipCode
            Txt_Entrepreneur_Address
            Txt_Entrepreneur_Name2
            Txt_Entrepreneur_TelNo
            Txt_Office_Name
            Txt_Office_ZipCode
            Txt_Office_Address
            Txt_Office_Name2
            Txt_Office_TelNo

            ''' <summary>
            ''' Txt_IndustrialWaste_UnitNo is 16. Each following waste entry counts up by one from
            ''' it, so the waste block ends at Txt_PlaceFinalDisposal_No = 68.
            ''' </summary>
            Txt_IndustrialWaste_UnitNo
            Txt_IndustrialWaste_StableType_01_Suu
            Txt_IndustrialWaste_StableType_02_Suu
            Txt_IndustrialWaste_StableType_03_Suu
            Txt_IndustrialWaste_StableType_04_Suu
            Txt_IndustrialWaste_StableType_05_Suu
            Txt_IndustrialWaste_StableType_06_Suu
            Txt_IndustrialWaste_StableType_07_Suu
            Txt_IndustrialWaste_StableType_08_Suu
            Txt_IndustrialWaste_StableType_09_Name
            Txt_IndustrialWaste_StableType_09_Suu
            Txt_IndustrialWaste_StableType_10_Name
            Txt_IndustrialWaste_StableType_10_Suu
            Txt_IndustrialWaste_StableType_11_Name
            Txt_IndustrialWaste_StableType_11_Suu
            Txt_IndustrialWaste_StableType_12_Name
            Txt_IndustrialWaste_StableType_12_Suu
            Txt_IndustrialWaste_ManagedType_11_Suu
            Txt_IndustrialWaste_ManagedType_12_Suu
            Txt_IndustrialWaste_ManagedType_13_Suu
            Txt_IndustrialWaste_ManagedType_14_Suu
            Txt_IndustrialWaste_ManagedType_15_Suu
            Txt_IndustrialWaste_ManagedType_16_Suu
            Txt_IndustrialWaste_ManagedType_17_Suu
            Txt_IndustrialWaste_ManagedType_18_Name
            Txt_IndustrialWaste_ManagedType_18_Suu
            Txt_IndustrialWaste_ManagedType_19_Name
            Txt_IndustrialWaste_ManagedType_19_Suu
            Txt_IndustrialWaste_ManagedType_20_Name
            Txt_IndustrialWaste_ManagedType_20_Suu
            Txt_IndustrialWaste_ManagedType_Total_Suu
            Txt_IndustrialWaste_ManagesSpecially_21_Suu
            Txt_IndustrialWaste_ManagesSpecially_22_Name
            Txt_IndustrialWaste_ManagesSpecially_22_Suu
            Txt_IndustrialWaste_ManagesSpecially_23_Name
            Txt_IndustrialWaste_ManagesSpecially_23_Suu
            Txt_IndustrialWaste_ManagesSpecially_24_Name
            Txt_IndustrialWaste_ManagesSpecially_24_Suu
            Txt_IndustrialWaste_ManagesSpecially_25_Name
            Txt_IndustrialWaste_ManagesSpecially_25_Suu
            Txt_IndustrialWaste_ManagesSpecially_26_Name
            Txt_IndustrialWaste_ManagesSpecially_26_Suu
            Txt_IndustrialWaste_Form_4_Name
            Txt_IndustrialWaste_Form_5_Name
            Txt_IndustrialWaste_Form_6_Name
            Txt_IndustrialWaste_Form_7_Name
            Txt_IndustrialWaste_Nisugata_5_Name
            Txt_IndustrialWaste_Nisugata_6_Name
            Txt_IndustrialWaste_Nisugata_7_Name
            Txt_IntermediateTreatmentIndustrialWaste_Name
            Txt_IntermediateTreatmentIndustrialWaste_No
            Txt_PlaceFinalDisposal_Name
            Txt_PlaceFinalDisposal_No

            '運搬受託者あて先1票目（産廃）
            Txt_ConveyanceTrustee_1_ZipCode
            Txt_ConveyanceTrustee_1_Address
            Txt_ConveyanceTrustee_1_Name
            Txt_ConveyanceTrustee_1_Tel
            ''' <summary>
            ''' Both conveyance blocks list ten entries in the same order, so each block-2 member is
            ''' its block-1 counterpart plus 10. For example, Txt_ConveyanceTrustee_1_No is 73 and
            ''' Txt_ConveyanceTrustee_2_No is 83.
            ''' </summary>
            Txt_ConveyanceTrustee_1_No
            Txt_ConveyanceTrustee_1_CarNo
            Txt_ConveyanceTrustee_1_CarKind
            Txt_ConveyanceTrustee_1_Name1
            Txt_ConveyanceTrustee_1_Name2
            Txt_ConveyanceTrustee_1_Day

            '運搬受託者あて先2票目（産廃）
            Txt_ConveyanceTrustee_2_ZipCode
            Txt_ConveyanceTrustee_2_Address
            Txt_ConveyanceTrustee_2_Name
            Txt_ConveyanceTrustee_2_Tel
            Txt_ConveyanceTrustee_2_No
            Txt_ConveyanceTrustee_2_CarNo
            Txt_ConveyanceTrustee_2_CarKind
            Txt_ConveyanceTrustee_2_Name1
            Txt_ConveyanceTrustee_2_Name2
            Txt_ConveyanceTrustee_2_Day

            '運搬受託事業所（産廃）
            Txt_ConveyanceTrustee_Office_ZipCode
            Txt_ConveyanceTrustee_Office_Address
            Txt_ConveyanceTrustee_Office_Name
            Txt_ConveyanceTrustee_Office_Tel
            Txt_ConveyanceTrustee_Office_IntermediateTreatment_4_Name
            Txt_ConveyanceTrustee_Office_IntermediateTreatment_5_Name
            Txt_ConveyanceTrustee_Office_IntermediateTreatment_6_Name
            Txt_ConveyanceTrustee_Office_IntermediateTreatment_7_Name
            Txt_ConveyanceTrustee_Office_IntermediateTreatment_8_Name

            ' （建マニ（産廃））処分委託者あて先
            Txt_DisposalTrustee_ZipCode
            Txt_DisposalTrustee_Address
            Txt_DisposalTrustee_Name
            Txt_DisposalTrustee_Tel

            '（建マニ(産廃)）中間処理事業所(番号有無)
            Txt_Transshipment_ZipCode
            Txt_Transshipment_Address
            Txt_Transshipment_Tel
            Txt_Transshipment_No
            '数量
            Txt_Transshipment_Suu
            '単位
            Txt_Transshipment_UnitNo
            '建マニ(産廃)最終処分(処分)事業所A1
            Txt_CommissionOfDisposal_1_Name1
            Txt_CommissionOfDisposal_1_Name2
            Txt_CommissionOfDisposal_1_Date
            '建マニ(産廃)最終処分(処分)事業所A2
            Txt_CommissionOfDisposal_2_Name1
            Txt_CommissionOfDisposal_2_Name2
            Txt_CommissionOfDisposal_2_Date
            '		(建マニ産廃)最終処分(処分)事業所B
            Txt_ConveyanceTrustee_Office_FinalDisposal_Day
            Txt_ConveyanceTrustee_Office_FinalDisposal_Name
            Txt_ConveyanceTrustee_Office_FinalDisposal_Address1
            Txt_ConveyanceTrustee_Office_FinalDisposal_Address2

            '備考欄最大10行
            Txt_Bikou_1
            Txt_Bikou_2
            Txt_Bikou_3
            Txt_Bikou_4
            Txt_Bikou_5
            Txt_Bikou_6
            Txt_Bikou_7
            Txt_Bikou_8
            Txt_Bikou_9
            Txt_Bikou_10

            ' 照合確認欄月日
            '（B1)(建マニ産廃)照合確認
            Txt_CollationCheck_Txt_B1_Name
            Txt_CollationCheck_Txt_B1
            '（B2)(建マニ産廃)照合確認
            Txt_CollationCheck_Txt_B2_Name
            Txt_CollationCheck_Txt_B2
            '（D)(建マニ産廃)照合確認
            Txt_CollationCheck_Txt_D_Name
            Txt_CollationCheck_Txt_D
            '（E)(建マニ産廃)照合確認
            Txt_CollationCheck_Txt_E_Name
            ''' <summary>
            ''' Txt_CollationCheck_Txt_E is the last text member, at 135, which makes 136 text
            ''' indices in all.
            ''' </summary>
            Txt_CollationCheck_Txt_E

            ''' <summary>
            ''' Assigning 0 restarts the numbering, so every Chk value equals some Txt value;
            ''' Chk_IndustrialWaste_StableType_01 and Txt_GrantYMD are both 0. An index alone cannot
            ''' tell which run it belongs to, and converting 0 back to the enum may give either
            ''' name, so callers must know which run they are walking.
            ''' </summary>
            Chk_IndustrialWaste_StableType_01 = 0
            Chk_IndustrialWaste_StableType_02
            Chk_IndustrialWaste_StableType_03
            Chk_IndustrialWaste_StableType_04
            Chk_IndustrialWaste_StableType_05
            Chk_IndustrialWaste_StableType_06
            Chk_IndustrialWaste_StableType_07
            Chk_IndustrialWaste_StableType_08
            Chk_IndustrialWaste_StableType_09
            Chk_IndustrialWaste_StableType_10
            Chk_IndustrialWaste_StableType_11
            Chk_IndustrialWaste_StableType_12
            Chk_IndustrialWaste_ManagedType_11
            Chk_IndustrialWaste_ManagedType_12
            Chk_IndustrialWaste_ManagedType_13
            Chk_IndustrialWaste_ManagedType_14
            Chk_IndustrialWaste_ManagedType_15
            Chk_IndustrialWaste_ManagedType_16
            Chk_IndustrialWaste_ManagedType_17
            Chk_IndustrialWaste_ManagedType_18
            Chk_IndustrialWaste_ManagedType_19
            Chk_IndustrialWaste_ManagedType_20
            Chk_IndustrialWaste_ManagesSpecially_21
            Chk_IndustrialWaste_ManagesSpecially_22
            Chk_IndustrialWaste_ManagesSpecially_23
            Chk_IndustrialWaste_ManagesSpecially_24
            Chk_IndustrialWaste_ManagesSpecially_25
            Chk_IndustrialWaste_ManagesSpecially_26
            Chk_IndustrialWaste_Form_1
            Chk_IndustrialWaste_Form_2
            Chk_IndustrialWaste_Form_3
            Chk_IndustrialWaste_Form_4
            Chk_IndustrialWaste_Form_5
            Chk_IndustrialWaste_Form_6
            Chk_IndustrialWaste_Form_7
            Chk_IndustrialWaste_Nisugata_1
            Chk_IndustrialWaste_Nisugata_2
            Chk_IndustrialWaste_Nisugata_3
            Chk_IndustrialWaste_Nisugata_4
            Chk_IndustrialWaste_Nisugata_5
            Chk_IndustrialWaste_Nisugata_6
            Chk_IndustrialWaste_Nisugata_7
            Chk_ConveyanceTrustee_Office_IntermediateTreatment_1
            Chk_ConveyanceTrustee_Office_IntermediateTreatment_2
            Chk_ConveyanceTrustee_Office_IntermediateTreatment_3
            Chk_ConveyanceTrustee_Office_IntermediateTreatment_4
            Chk_ConveyanceTrustee_Office_IntermediateTreatment_5
            Chk_ConveyanceTrustee_Office_IntermediateTreatment_6
            Chk_ConveyanceTrustee_Office_IntermediateTreatment_7
            Chk_ConveyanceTrustee_Office_IntermediateTreatment_8
            Chk_ConveyanceTrustee_Office_FinalDisposal_1
            Chk_ConveyanceTrustee_Office_FinalDisposal_2
            Chk_ConveyanceTrustee_Office_FinalDisposal_3
            '-----------------------------
            '定数定義
            StartIndex = Txt_GrantYMD
            ''' <summary>
            ''' TextMaxIndex and CheckBoxMaxIndex are tied to the last member of each run, currently
            ''' 135 and 52. They move with the run when members are appended at its end. Inserting a
            ''' member in the middle renumbers every later member of that run.
            ''' </summary>
            TextMaxIndex = Txt_CollationCheck_Txt_E
            CheckBoxMaxIndex = Chk_ConveyanceTrustee_Office_FinalDisposal_3
            ''' <summary>
            ''' The literal 136 equals TextMaxIndex + 1, so MaxIndex is 52 + 136 = 188, one less
            ''' than the 189 Txt and Chk members together. Because 136 is a fixed number, MaxIndex
            ''' does not follow TextMaxIndex when text members are added or removed.
            ''' </summary>
            MaxIndex = Chk_ConveyanceTrustee_Office_FinalDisposal_3 + 136
        End Enum
    End Class
End Class

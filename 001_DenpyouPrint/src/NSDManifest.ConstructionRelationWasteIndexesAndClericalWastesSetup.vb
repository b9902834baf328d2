' Defines, inside the partial NSDManifest class, two index enumerations for the construction-type
' mixed waste record and a small class that prepares printing resources for the five-part
' clerical-waste manifest. The first enum numbers the data items that may be written into the
' record, from 0 to 188. The second numbers the print on/off switches, from 0 to 245, in its own
' separate layout. NSDManifest_ClericalWastes builds a printer-settings object and a
' slip-structure reader in New, adds slip style 1 to the shared Mdl_Common style list when it is
' missing, and exposes both objects' folder settings as properties. Those properties work only
' between New and Dispose, because Dispose drops both objects.
Option Explicit On

Imports System.Xml.Serialization
Imports System.Windows.Forms

Partial Public Class NSDManifest
    Implements ICloneable

#Region "共通記載 --産業廃棄物建設系混合廃棄物記録--"
    '--------------------------------
    '共通記載(産業廃棄物建設系混合廃棄物記録)用クラス+データ列挙
    '--------------------------------
    Partial Public Class NSDManifest_IndustrialWaste_Construction_Relation_Waste
        Implements IDisposable

#Region "共通記載データ項目--産業廃棄物建設系混合廃棄物記録用データ Enum"
        ''' <summary>
        ''' Values run from 0 to 188 with no gaps. StartIndex and Txt_GrantYMD are both set to 0,
        ''' each later member takes the previous value plus one, and MaxIndex is the literal 188, an
        ''' alias of the last item, Txt_CollationCheck_Txt_E. A loop For i = StartIndex To MaxIndex
        ''' therefore visits 189 items. Inserting or removing a member shifts every later value and
        ''' makes the trailing number comments stale, and MaxIndex must then be changed by hand.
        ''' </summary>
        Public Enum NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index As Integer
            '-------------------------------------------------
            '記載していいデータ項目Index
            '-------------------------------------------------
            StartIndex = 0

            '交付日
            Txt_GrantYMD = 0                                    ' 0
            ''' <summary>
            ''' Has no initializer, so VB gives it 1, one more than Txt_GrantYMD. From here on each
            ''' value is set by position alone.
            ''' </summary>
            Txt_GrantNo                                         ' 1
            Txt_GrantSyozoku                                    ' 2
            Txt_GrantTantousya                                  ' 3
            Txt_GrantReferenceNo                                ' 4
            ''' <summary>
            ''' Last grant item, at 5. The entrepreneur group continues at 6 with no gap.
            ''' </summary>
            Txt_GrantPriorConsultation                          ' 5
            '事業者情報
            Txt_Entrepreneur_Name                               ' 6
            ''' <summary>
            ''' Txt_Entrepreneur_Name, the first member of this group, is 6, so this zip-code item
            ''' is 7 and the group ends at 10.
            ''' </summary>
            Txt_Entrepreneur_ZipCode                            ' 7
            Txt_Entrepreneur_Address                            ' 8
            Txt_Entrepreneur_Name2                              ' 9
            ''' <summary>
            ''' The entrepreneur group closes at 10. The office group that follows uses the same
            ''' five-field order.
            ''' </summary>
            Txt_Entrepreneur_TelNo                              ' 10
            '事業場情報
            Txt_Office_Name                                     ' 11
            ''' <summary>
            ''' The office group spans 11 to 15 in the same order as the entrepreneur group, so
            ''' matching fields differ by exactly 5, e.g. the addresses at 8 and 13.
            ''' </summary>
            Txt_Office_ZipCode                                  ' 12
            Txt_Office_Address                                  ' 13
            Txt_Office_Name2                                    ' 14
            Txt_Office_TelNo                                    ' 15
            '廃棄物情報
            Txt_IndustrialWaste_UnitNo                          ' 16
            '安定型
            Chk_IndustrialWaste_StableType_01                   ' 17
            ''' <summary>
            ''' Kinds 01 to 08 each take a check item followed by its quantity, so the check for
            ''' kind n is at 17 + 2 x (n - 1) and the quantity is one higher. Kind 05, for example,
            ''' is at 25 and 26.
            ''' </summary>
            Txt_IndustrialWaste_StableType_01_Suu               ' 18
            Chk_IndustrialWaste_StableType_02                   ' 19
            Txt_IndustrialWaste_StableType_02_Suu               ' 20
            Chk_IndustrialWaste_StableType_03                   ' 21
            Txt_IndustrialWaste_StableType_03_Suu               ' 22
            Chk_IndustrialWaste_StableType_04                   ' 23
            Txt_IndustrialWaste_StableType_04_Suu               ' 24
            Chk_IndustrialWaste_StableType_05                   ' 25
            Txt_IndustrialWaste_StableType_05_Suu               ' 26
            Chk_IndustrialWaste_StableType_06                   ' 27
            Txt_IndustrialWaste_StableType_06_Suu               ' 28
            Chk_IndustrialWaste_StableType_07                   ' 29
            Txt_IndustrialWaste_StableType_07_Suu               ' 30
            Chk_IndustrialWaste_StableType_08                   ' 31
            Txt_IndustrialWaste_StableType_08_Suu               ' 32
            Chk_IndustrialWaste_StableType_09                   ' 33
            ''' <summary>
            ''' Kind 09 is the first kind with three slots: check 33, name 34, quantity 35. Kinds 10
            ''' to 12 follow at 36, 39 and 42.
            ''' </summary>
            Txt_IndustrialWaste_StableType_09_Name              ' 34
            Txt_IndustrialWaste_StableType_09_Suu               ' 35
            Chk_IndustrialWaste_StableType_10                   ' 36
            Txt_IndustrialWaste_StableType_10_Name              ' 37
            Txt_IndustrialWaste_StableType_10_Suu               ' 38
            Chk_IndustrialWaste_StableType_11                   ' 39
            Txt_IndustrialWaste_StableType_11_Name              ' 40
            Txt_IndustrialWaste_StableType_11_Suu               ' 41
            Chk_IndustrialWaste_StableType_12                   ' 42
            Txt_IndustrialWaste_StableType_12_Name              ' 43
            ''' <summary>
            ''' The last stable-type item is at 44. The managed-type block starts at 45 with its
            ''' kind 11.
            ''' </summary>
            Txt_IndustrialWaste_StableType_12_Suu               ' 44
            '管理型
            Chk_IndustrialWaste_ManagedType_11                  ' 45
            ''' <summary>
            ''' Managed kinds 11 to 17 take two slots each, with the check at 45 + 2 x (n - 11).
            ''' Kind 14, for example, is at 51 and 52. Kinds 18 to 20 add a name slot.
            ''' </summary>
            Txt_IndustrialWaste_ManagedType_11_Suu              ' 46
            Chk_IndustrialWaste_ManagedType_12                  ' 47
            Txt_IndustrialWaste_ManagedType_12_Suu              ' 48
            Chk_IndustrialWaste_ManagedType_13                  ' 49
            Txt_IndustrialWaste_ManagedType_13_Suu              ' 50
            Chk_IndustrialWaste_ManagedType_14                  ' 51
            Txt_IndustrialWaste_ManagedType_14_Suu              ' 52
            Chk_IndustrialWaste_ManagedType_15                  ' 53
            Txt_IndustrialWaste_ManagedType_15_Suu              ' 54
            Chk_IndustrialWaste_ManagedType_16                  ' 55
            Txt_IndustrialWaste_ManagedType_16_Suu              ' 56
            Chk_IndustrialWaste_ManagedType_17                  ' 57
            Txt_IndustrialWaste_ManagedType_17_Suu              ' 58
            Chk_IndustrialWaste_ManagedType_18                  ' 59
            ''' <summary>
            ''' Kind 18 is laid out as check 59, name 60, quantity 61.
            ''' </summary>
            Txt_IndustrialWaste_ManagedType_18_Name             ' 60
            Txt_IndustrialWaste_ManagedType_18_Suu              ' 61
            Chk_IndustrialWaste_ManagedType_19                  ' 62
            Txt_IndustrialWaste_ManagedType_19_Name             ' 63
            Txt_IndustrialWaste_ManagedType_19_Suu              ' 64
            Chk_IndustrialWaste_ManagedType_20                  ' 65
            Txt_IndustrialWaste_ManagedType_20_Name             ' 66
            Txt_IndustrialWaste_ManagedType_20_Suu              ' 67
            ''' <summary>
            ''' A single total-quantity item, at 68. It comes after kind 20 and is not paired with
            ''' any check item. The next block starts at 69.
            ''' </summary>
            Txt_IndustrialWaste_ManagedType_Total_Suu           ' 68
            '特別管理廃棄物
            Chk_IndustrialWaste_ManagesSpecially_21             ' 69
            ''' <summary>
            ''' Kind 21 alone has two slots (69, 70). Kinds 22 to 26 have three each, starting at 71
            ''' and stepping by 3, so kind 24 is check 77, name 78, quantity 79.
            ''' </summary>
            Txt_IndustrialWaste_ManagesSpecially_21_Suu         ' 70
            Chk_IndustrialWaste_ManagesSpecially_22             ' 71
            Txt_IndustrialWaste_ManagesSpecially_22_Name        ' 72
            Txt_IndustrialWaste_ManagesSpecially_22_Suu         ' 73
            Chk_IndustrialWaste_ManagesSpecially_23             ' 74
            Txt_IndustrialWaste_ManagesSpecially_23_Name        ' 75
            Txt_IndustrialWaste_ManagesSpecially_23_Suu         ' 76
            Chk_IndustrialWaste_ManagesSpecially_24             ' 77
            Txt_IndustrialWaste_ManagesSpecially_24_Name        ' 78
            Txt_IndustrialWaste_ManagesSpecially_24_Suu         ' 79
            Chk_IndustrialWaste_ManagesSpecially_25             ' 80
            Txt_IndustrialWaste_ManagesSpecially_25_Name        ' 81
            Txt_IndustrialWaste_ManagesSpecially_25_Suu         ' 82
            Chk_IndustrialWaste_ManagesSpecially_26             ' 83
            Txt_IndustrialWaste_ManagesSpecially_26_Name        ' 84
            Txt_IndustrialWaste_ManagesSpecially_26_Suu         ' 85
            '形状
            Chk_IndustrialWaste_Form_1                          ' 86
            ''' <summary>
            ''' Forms 1 to 3 are check items only, at 86 to 88. Forms 4 to 7 each pair a check with
            ''' a name, so form 6 is at 93 and 94.
            ''' </summary>
            Chk_IndustrialWaste_Form_2                          ' 87
            Chk_IndustrialWaste_Form_3                          ' 88
            Chk_IndustrialWaste_Form_4                          ' 89
            Txt_IndustrialWaste_Form_4_Name                     ' 90
            Chk_IndustrialWaste_Form_5                          ' 91
            Txt_IndustrialWaste_Form_5_Name                     ' 92
            Chk_IndustrialWaste_Form_6                          ' 93
            Txt_IndustrialWaste_Form_6_Name                     ' 94
            Chk_IndustrialWaste_Form_7                          ' 95
            Txt_IndustrialWaste_Form_7_Name                     ' 96
            '荷姿
            Chk_IndustrialWaste_Nisugata_1                      ' 97
            ''' <summary>
            ''' Packing items 1 to 4 are checks only, at 97 to 100. Items 5 to 7 pair a check with a
            ''' name, at 101 to 106.
            ''' </summary>
            Chk_IndustrialWaste_Nisugata_2                      ' 98
            Chk_IndustrialWaste_Nisugata_3                      ' 99
            Chk_IndustrialWaste_Nisugata_4                      ' 100
            Chk_IndustrialWaste_Nisugata_5                      ' 101
            Txt_IndustrialWaste_Nisugata_5_Name                 ' 102
            Chk_IndustrialWaste_Nisugata_6                      ' 103
            Txt_IndustrialWaste_Nisugata_6_Name                 ' 104
            Chk_IndustrialWaste_Nisugata_7                      ' 105
            Txt_IndustrialWaste_Nisugata_7_Name                 ' 106

            '中間処理名
            Txt_IntermediateTreatmentIndustrialWaste_Name       ' 107
            ''' <summary>
            ''' The intermediate-treatment name and number sit at 107 and 108. The final disposal
            ''' place follows at 109 and 110.
            ''' </summary>
            Txt_IntermediateTreatmentIndustrialWaste_No         ' 108
            '最終処分場所
            Txt_PlaceFinalDisposal_Name                         ' 109
            Txt_PlaceFinalDisposal_No                           ' 110
            '運搬受託者 １
            Txt_ConveyanceTrustee_1_ZipCode                     ' 111
            Txt_ConveyanceTrustee_1_Address                     ' 112
            ''' <summary>
            ''' Carrier 1 takes ten items, 111 to 120, in this order: zip code, address, name,
            ''' telephone, number, car number, car kind, two names and a day.
            ''' </summary>
            Txt_ConveyanceTrustee_1_Name                        ' 113
            Txt_ConveyanceTrustee_1_Tel                         ' 114
            Txt_ConveyanceTrustee_1_No                          ' 115
            Txt_ConveyanceTrustee_1_CarNo                       ' 116
            Txt_ConveyanceTrustee_1_CarKind                     ' 117
            Txt_ConveyanceTrustee_1_Name1                       ' 118
            Txt_ConveyanceTrustee_1_Name2                       ' 119
            ''' <summary>
            ''' The day item at 120 ends carrier 1. Carrier 2 starts at 121.
            ''' </summary>
            Txt_ConveyanceTrustee_1_Day                         ' 120
            '運搬受託者 2
            Txt_ConveyanceTrustee_2_ZipCode                     ' 121
            ''' <summary>
            ''' Carrier 2 repeats carrier 1's ten-item layout exactly 10 higher (121 to 130). A
            ''' carrier-2 field is therefore its carrier-1 index plus 10, e.g. the telephone items
            ''' at 114 and 124.
            ''' </summary>
            Txt_ConveyanceTrustee_2_Address                     ' 122
            Txt_ConveyanceTrustee_2_Name                        ' 123
            Txt_ConveyanceTrustee_2_Tel                         ' 124
            Txt_ConveyanceTrustee_2_No                          ' 125
            Txt_ConveyanceTrustee_2_CarNo                       ' 126
            Txt_ConveyanceTrustee_2_CarKind                     ' 127
            Txt_ConveyanceTrustee_2_Name1                       ' 128
            Txt_ConveyanceTrustee_2_Name2                       ' 129
            Txt_ConveyanceTrustee_2_Day                         ' 130
            '運行管理者
            Txt_ConveyanceTrustee_Office_ZipCode                ' 131
            ''' <summary>
            ''' The operations manager's contact items, 131 to 134, use the same order as a
            ''' carrier's first four items.
            ''' </summary>
            Txt_ConveyanceTrustee_Office_Address                ' 132
            Txt_ConveyanceTrustee_Office_Name                   ' 133
            Txt_ConveyanceTrustee_Office_Tel                    ' 134
            '運行管理者 中間処理
            Chk_ConveyanceTrustee_Office_IntermediateTreatment_1 ' 135
            ''' <summary>
            ''' Treatment options 1 to 3 are lone checks at 135 to 137. Options 4 to 8 each pair a
            ''' check with a name, so option 8 is at 146 and 147.
            ''' </summary>
            Chk_ConveyanceTrustee_Office_IntermediateTreatment_2 ' 136
            Chk_ConveyanceTrustee_Office_IntermediateTreatment_3 ' 137
            Chk_ConveyanceTrustee_Office_IntermediateTreatment_4 ' 138
            Txt_ConveyanceTrustee_Office_IntermediateTreatment_4_Name ' 139
            Chk_ConveyanceTrustee_Office_IntermediateTreatment_5 ' 140
            Txt_ConveyanceTrustee_Office_IntermediateTreatment_5_Name ' 141
            Chk_ConveyanceTrustee_Office_IntermediateTreatment_6 ' 142
            Txt_ConveyanceTrustee_Office_IntermediateTreatment_6_Name ' 143
            Chk_ConveyanceTrustee_Office_IntermediateTreatment_7 ' 144
            Txt_ConveyanceTrustee_Office_IntermediateTreatment_7_Name ' 145
            Chk_ConveyanceTrustee_Office_IntermediateTreatment_8 ' 146
            Txt_ConveyanceTrustee_Office_IntermediateTreatment_8_Name ' 147
            '運行管理者　最終処分
            Chk_ConveyanceTrustee_Office_FinalDisposal_1        ' 148
            ''' <summary>
            ''' Three final-disposal checks sit at 148 to 150, with no name items. The day, name and
            ''' address items for this heading come later, at 167 to 170.
            ''' </summary>
            Chk_ConveyanceTrustee_Office_FinalDisposal_2        ' 149
            Chk_ConveyanceTrustee_Office_FinalDisposal_3        ' 150
            '処分受託者
            Txt_DisposalTrustee_ZipCode                         ' 151
            ''' <summary>
            ''' The disposal contractor takes 151 to 154, in zip, address, name, telephone order.
            ''' </summary>
            Txt_DisposalTrustee_Address                         ' 152
            Txt_DisposalTrustee_Name                            ' 153
            Txt_DisposalTrustee_Tel                             ' 154
            '積替え保管場所
            Txt_Transshipment_ZipCode                           ' 155
            ''' <summary>
            ''' The transshipment block, 155 to 160, has no name item, unlike the contact blocks
            ''' before it.
            ''' </summary>
            Txt_Transshipment_Address                           ' 156
            Txt_Transshipment_Tel                               ' 157
            Txt_Transshipment_No                                ' 158
            Txt_Transshipment_Suu                               ' 159
            Txt_Transshipment_UnitNo                            ' 160
            ' 運搬終了報告
            Txt_CommissionOfDisposal_1_Name1                    ' 161
            ''' <summary>
            ''' The two completion-report entries take three items each (name, second name, date),
            ''' at 161 to 163 and 164 to 166.
            ''' </summary>
            Txt_CommissionOfDisposal_1_Name2                    ' 162
            Txt_CommissionOfDisposal_1_Date                     ' 163
            Txt_CommissionOfDisposal_2_Name1                    ' 164
            Txt_CommissionOfDisposal_2_Name2                    ' 165
            Txt_CommissionOfDisposal_2_Date                     ' 166
            ' 運行管理者　最終処分
            Txt_ConveyanceTrustee_Office_FinalDisposal_Day      ' 167
            ''' <summary>
            ''' Items 167 to 170 hold the day, name and two address lines under the final-disposal
            ''' heading. They are kept apart from that heading's three checks at 148 to 150.
            ''' </summary>
            Txt_ConveyanceTrustee_Office_FinalDisposal_Name     ' 168
            Txt_ConveyanceTrustee_Office_FinalDisposal_Address1 ' 169
            Txt_ConveyanceTrustee_Office_FinalDisposal_Address2 ' 170
            '備考
            Txt_Bikou_1                                         ' 171
            ''' <summary>
            ''' Ten remark lines take 171 to 180 in order, so remark n is at 170 + n.
            ''' </summary>
            Txt_Bikou_2                                         ' 172
            Txt_Bikou_3                                         ' 173
            Txt_Bikou_4                                         ' 174
            Txt_Bikou_5                                         ' 175
            Txt_Bikou_6                                         ' 176
            Txt_Bikou_7                                         ' 177
            Txt_Bikou_8                                         ' 178
            Txt_Bikou_9                                         ' 179
            Txt_Bikou_10                                        ' 180
            ' 照合
            Txt_CollationCheck_Txt_B1_Name                      ' 181
            ''' <summary>
            ''' Collation entries B1, B2, D and E each take a name item and a value item, from 181
            ''' to 188.
            ''' </summary>
            Txt_CollationCheck_Txt_B1                           ' 182
            Txt_CollationCheck_Txt_B2_Name                      ' 183
            Txt_CollationCheck_Txt_B2                           ' 184
            Txt_CollationCheck_Txt_D_Name                       ' 185
            Txt_CollationCheck_Txt_D                            ' 186
            Txt_CollationCheck_Txt_E_Name                       ' 187
            ''' <summary>
            ''' E's value, at 188, is the item that MaxIndex aliases.
            ''' </summary>
            Txt_CollationCheck_Txt_E                            ' 188
            '-------------------------------------------------
            '記載していいデータ項目MaxIndex
            '-------------------------------------------------
            MaxIndex = 188
        End Enum
#End Region

#Region "共通記載データの印字可否設定項目"
        ''' <summary>
        ''' Print switches are numbered in their own sequence, from 0 (Grant_Info, first and without
        ''' an initializer) to 245. This enum has 246 items against 189 in the data enum and adds
        ''' group-level entries such as Grant_Info, so the two do not line up. For example,
        ''' Txt_Entrepreneur_Name is 6 while Entrepreneur_Info_Name is 10. Use each index only with
        ''' the enum it belongs to.
        ''' </summary>
        Public Enum NSD_IndustrialWaste_Construction_Relation_Waste_Data_PrintState_Index As Integer
            '基本情報
            '交付日
            Grant_Info                                                          ' 0
            Grant_Info_Year                                                     ' 1
            Grant_Info_Month                                                    ' 2
            Grant_Info_Day                                                      ' 3
            ''' <summary>
            ''' This switch is 4 while Txt_GrantNo is 1, an offset of 3. For the entrepreneur name
            ''' the offset is 4, so no single offset converts between the enums.
            ''' </summary>
            Grant_Info_No                                                       ' 4
            Grant_Info_Syozoku                                                  ' 5
            Grant_Info_Tantousya                                                ' 6
            Grant_Info_ReferenceNo                                              ' 7
            Grant_Info_PriorConsultation                                        ' 8
            '事業者
            Entrepreneur_Info                                                   ' 9
            ''' <summary>
            ''' The entrepreneur heading is 9 and its five field switches follow at 10 to 14.
            ''' </summary>
            Entrepreneur_Info_Name                                              ' 10
            Entrepreneur_Info_ZipCode                                           ' 11
            Entrepreneur_Info_Address                                           ' 12
            Entrepreneur_Info_Name2                                             ' 13
            Entrepreneur_Info_TelNo                                             ' 14
            '事業場
            Office_Info_Name                                                    ' 15
            ''' <summary>
            ''' The office group has no heading entry: Office_Info_Name directly follows
            ''' Entrepreneur_Info_TelNo, at 15. Office fields are therefore 5 above the matching
            ''' entrepreneur fields, e.g. the addresses at 12 and 17.
            ''' </summary>
            Office_Info_ZipCode                                                 ' 16
            Office_Info_Address                                                 ' 17
            Office_Info_Name2                                                   ' 18
            Office_Info_TelNo                                                   ' 19
            '廃棄物情報
            IndustrialWaste_Info                                                ' 20
            ''' <summary>
            ''' Waste heading 20 is followed by four unit-number switches, 21 to 24. The data enum
            ''' has a single Txt_IndustrialWaste_UnitNo.
            ''' </summary>
            IndustrialWaste_Info_UnitNo1                                        ' 21
            IndustrialWaste_Info_UnitNo2                                        ' 22
            IndustrialWaste_Info_UnitNo3                                        ' 23
            IndustrialWaste_Info_UnitNo4                                        ' 24
            '安定型
            IndustrialWaste_StableType_Info                                     ' 25
            ''' <summary>
            ''' The stable heading is 25. Kinds 01 to 08 have their switch at 26 + 2 x (n - 1) and
            ''' the quantity one above, so kind 08 is at 40 and 41. Kinds 09 to 12 take three slots
            ''' each, starting at 42.
            ''' </summary>
            IndustrialWaste_StableType_Info_01                                  ' 26
            IndustrialWaste_StableType_Info_01_Suu                              ' 27
            IndustrialWaste_StableType_Info_02                                  ' 28
            IndustrialWaste_StableType_Info_02_Suu                              ' 29
            IndustrialWaste_StableType_Info_03                                  ' 30
            IndustrialWaste_StableType_Info_03_Suu                              ' 31
            IndustrialWaste_StableType_Info_04                                  ' 32
            IndustrialWaste_StableType_Info_04_Suu                              ' 33
            IndustrialWaste_StableType_Info_05                                  ' 34
            IndustrialWaste_StableType_Info_05_Suu                              ' 35
            IndustrialWaste_StableType_Info_06                                  ' 36
            IndustrialWaste_StableType_Info_06_Suu                              ' 37
            IndustrialWaste_StableType_Info_07                                  ' 38
            IndustrialWaste_StableType_Info_07_Suu                              ' 39
            IndustrialWaste_StableType_Info_08                                  ' 40
            IndustrialWaste_StableType_Info_08_Suu                              ' 41
            IndustrialWaste_StableType_Info_09                                  ' 42
            IndustrialWaste_StableType_Info_09_Name                             ' 43
            IndustrialWaste_StableType_Info_09_Suu                              ' 44
            IndustrialWaste_StableType_Info_10                                  ' 45
            IndustrialWaste_StableType_Info_10_Name                             ' 46
            IndustrialWaste_StableType_Info_10_Suu                              ' 47
            IndustrialWaste_StableType_Info_11                                  ' 48
            IndustrialWaste_StableType_Info_11_Name                             ' 49
            IndustrialWaste_StableType_Info_11_Suu                              ' 50
            IndustrialWaste_StableType_Info_12                                  ' 51
            IndustrialWaste_StableType_Info_12_Name                             ' 52
            IndustrialWaste_StableType_Info_12_Suu                              ' 53
            '管理型
            IndustrialWaste_ManagedType_Info                                    ' 54
            ''' <summary>
            ''' The managed heading is 54. Kinds 11 to 17 sit at 55 + 2 x (n - 11), so kind 13 is at
            ''' 59 and 60.
            ''' </summary>
            IndustrialWaste_ManagedType_Info_11                                 ' 55
            IndustrialWaste_ManagedType_Info_11_Suu                             ' 56
            IndustrialWaste_ManagedType_Info_12                                 ' 57
            IndustrialWaste_ManagedType_Info_12_Suu                             ' 58
            IndustrialWaste_ManagedType_Info_13                                 ' 59
            IndustrialWaste_ManagedType_Info_13_Suu                             ' 60
            IndustrialWaste_ManagedType_Info_14                                 ' 61
            IndustrialWaste_ManagedType_Info_14_Suu                             ' 62
            IndustrialWaste_ManagedType_Info_15                                 ' 63
            IndustrialWaste_ManagedType_Info_15_Suu                             ' 64
            IndustrialWaste_ManagedType_Info_16                                 ' 65
            IndustrialWaste_ManagedType_Info_16_Suu                             ' 66
            IndustrialWaste_ManagedType_Info_17                                 ' 67
            IndustrialWaste_ManagedType_Info_17_Suu                             ' 68
            IndustrialWaste_ManagedType_Info_18                                 ' 69
            IndustrialWaste_ManagedType_Info_18_Name                            ' 70
            IndustrialWaste_ManagedType_Info_18_Suu                             ' 71
            IndustrialWaste_ManagedType_Info_19                                 ' 72
            IndustrialWaste_ManagedType_Info_19_Name                            ' 73
            IndustrialWaste_ManagedType_Info_19_Suu                             ' 74
            IndustrialWaste_ManagedType_Info_20                                 ' 75
            IndustrialWaste_ManagedType_Info_20_Name                            ' 76
            IndustrialWaste_ManagedType_Info_20_Suu                             ' 77
            ''' <summary>
            ''' The total-quantity switch is at 78, just before the special-block heading at 79.
            ''' </summary>
            IndustrialWaste_ManagedType_Info_Total_Suu                          ' 78
            '特別管理廃棄物
            IndustrialWaste_ManagesSpecially_Info                               ' 79
            ''' <summary>
            ''' The special heading is 79. Kind 21 is at 80 and 81, then kinds 22 to 26 take three
            ''' slots each from 82, so kind 26 is at 94, 95 and 96.
            ''' </summary>
            IndustrialWaste_ManagesSpecially_Info_21                            ' 80
            IndustrialWaste_ManagesSpecially_Info_21_Suu                        ' 81
            IndustrialWaste_ManagesSpecially_Info_22                            ' 82
            IndustrialWaste_ManagesSpecially_Info_22_Name                       ' 83
            IndustrialWaste_ManagesSpecially_Info_22_Suu                        ' 84
            IndustrialWaste_ManagesSpecially_Info_23                            ' 85
            IndustrialWaste_ManagesSpecially_Info_23_Name                       ' 86
            IndustrialWaste_ManagesSpecially_Info_23_Suu                        ' 87
            IndustrialWaste_ManagesSpecially_Info_24                            ' 88
            IndustrialWaste_ManagesSpecially_Info_24_Name                       ' 89
            IndustrialWaste_ManagesSpecially_Info_24_Suu                        ' 90
            IndustrialWaste_ManagesSpecially_Info_25                            ' 91
            IndustrialWaste_ManagesSpecially_Info_25_Name                       ' 92
            IndustrialWaste_ManagesSpecially_Info_25_Suu                        ' 93
            IndustrialWaste_ManagesSpecially_Info_26                            ' 94
            IndustrialWaste_ManagesSpecially_Info_26_Name                       ' 95
            IndustrialWaste_ManagesSpecially_Info_26_Suu                        ' 96
            '形状
            IndustrialWaste_Form_Info                                           ' 97
            ''' <summary>
            ''' The form heading is 97. Forms 1 to 7 take 98 to 108, the same shape as data items 86
            ''' to 96 but exactly 12 higher.
            ''' </summary>
            IndustrialWaste_Form_Info_1                                         ' 98
            IndustrialWaste_Form_Info_2                                         ' 99
            IndustrialWaste_Form_Info_3                                         ' 100
            IndustrialWaste_Form_Info_4                                         ' 101
            IndustrialWaste_Form_Info_4_Name                                    ' 102
            IndustrialWaste_Form_Info_5                                         ' 103
            IndustrialWaste_Form_Info_5_Name                                    ' 104
            IndustrialWaste_Form_Info_6                                         ' 105
            IndustrialWaste_Form_Info_6_Name                                    ' 106
            IndustrialWaste_Form_Info_7                                         ' 107
            IndustrialWaste_Form_Info_7_Name                                    ' 108
            '荷姿
            IndustrialWaste_Nisugata_Info                                       ' 109
            ''' <summary>
            ''' The packing heading is 109. Packing switches take 110 to 119, exactly 13 above the
            ''' data items 97 to 106.
            ''' </summary>
            IndustrialWaste_Nisugata_Info_1                                     ' 110
            IndustrialWaste_Nisugata_Info_2                                     ' 111
            IndustrialWaste_Nisugata_Info_3                                     ' 112
            IndustrialWaste_Nisugata_Info_4                                     ' 113
            IndustrialWaste_Nisugata_Info_5                                     ' 114
            IndustrialWaste_Nisugata_Info_5_Name                                ' 115
            IndustrialWaste_Nisugata_Info_6                                     ' 116
            IndustrialWaste_Nisugata_Info_6_Name                                ' 117
            IndustrialWaste_Nisugata_Info_7                                     ' 118
            IndustrialWaste_Nisugata_Info_7_Name                                ' 119

            '中間処理名
            IntermediateTreatmentIndustrialWaste_Info                           ' 120
            ''' <summary>
            ''' Switches with Syasen in their names (121, 145, 189, 229) have no same-named item in
            ''' the data enum.
            ''' </summary>
            IntermediateTreatmentIndustrialWaste_Name_Syasen                    ' 121
            IntermediateTreatmentIndustrialWaste_Info_Name                      ' 122
            ''' <summary>
            ''' Where the data enum has one number item, at 108, this group has two switches: No1 at
            ''' 123 and No2 at 124.
            ''' </summary>
            IntermediateTreatmentIndustrialWaste_Info_No1                       ' 123
            IntermediateTreatmentIndustrialWaste_Info_No2                       ' 124
            '最終処分方法
            PlaceFinalDisposal_Info                                             ' 125
            PlaceFinalDisposal_Info_Name                                        ' 126
            PlaceFinalDisposal_Info_No1                                         ' 127
            PlaceFinalDisposal_Info_No2                                         ' 128
            '運搬受託者 １
            ConveyanceTrustee_1_Info                                            ' 129
            ''' <summary>
            ''' Carrier 1 runs from heading 129 to 143. Its contact switches are 130 to 137, then a
            ''' second heading, ConveyanceTrustee_1_Info1, at 138, with names and year, month and
            ''' day at 139 to 143.
            ''' </summary>
            ConveyanceTrustee_1_Info_ZipCode                                    ' 130
            ConveyanceTrustee_1_Info_Address                                    ' 131
            ConveyanceTrustee_1_Info_Name                                       ' 132
            ConveyanceTrustee_1_Info_Tel                                        ' 133
            ConveyanceTrustee_1_Info_No1                                        ' 134
            ConveyanceTrustee_1_Info_No2                                        ' 135
            ConveyanceTrustee_1_Info_CarNo                                      ' 136
            ConveyanceTrustee_1_Info_CarKind                                    ' 137
            ConveyanceTrustee_1_Info1                                           ' 138
            ConveyanceTrustee_1_Info1_Name1                                     ' 139
            ConveyanceTrustee_1_Info1_Name2                                     ' 140
            ConveyanceTrustee_1_Info1_Year                                      ' 141
            ConveyanceTrustee_1_Info1_Month                                     ' 142
            ConveyanceTrustee_1_Info1_Day                                       ' 143
            '運搬受託者 ２
            ConveyanceTrustee_2_Info                                            ' 144
            ''' <summary>
            ''' Carrier 2 is not carrier 1 plus a fixed offset. Its extra Syasen switch puts ZipCode
            ''' at 146 against 130 (16 higher), while the heading is only 15 higher (144 against
            ''' 129).
            ''' </summary>
            ConveyanceTrustee_2_Code_Syasen                                     ' 145
            ConveyanceTrustee_2_Info_ZipCode                                    ' 146
            ConveyanceTrustee_2_Info_Address                                    ' 147
            ConveyanceTrustee_2_Info_Name                                       ' 148
            ConveyanceTrustee_2_Info_Tel                                        ' 149
            ConveyanceTrustee_2_Info_No1                                        ' 150
            ConveyanceTrustee_2_Info_No2                                        ' 151
            ConveyanceTrustee_2_Info_CarNo                                      ' 152
            ConveyanceTrustee_2_Info_CarKind                                    ' 153
            ConveyanceTrustee_2_Info1                                           ' 154
            ConveyanceTrustee_2_Info1_Name1                                     ' 155
            ConveyanceTrustee_2_Info1_Name2                                     ' 156
            ConveyanceTrustee_2_Info1_Year                                      ' 157
            ConveyanceTrustee_2_Info1_Month                                     ' 158
            ''' <summary>
            ''' Carrier 2's day switch, at 159, ends the carrier groups.
            ''' </summary>
            ConveyanceTrustee_2_Info1_Day                                       ' 159
            '運行管理者
            ConveyanceTrustee_Office_Info                                       ' 160
            ''' <summary>
            ''' The operations manager heading is 160, with contact switches at 161 to 164.
            ''' </summary>
            ConveyanceTrustee_Office_Info_ZipCode                               ' 161
            ConveyanceTrustee_Office_Info_Address                               ' 162
            ConveyanceTrustee_Office_Info_Name                                  ' 163
            ConveyanceTrustee_Office_Info_Tel                                   ' 164
            '運行管理者 中間処理
            ConveyanceTrustee_Office_IntermediateTreatment_Info                 ' 165
            ''' <summary>
            ''' The heading is 165. Options 1 to 3 are at 166 to 168, and options 4 to 8 are
            ''' check-name pairs from 169, so option 8 is at 177 and 178.
            ''' </summary>
            ConveyanceTrustee_Office_IntermediateTreatment_Info_1               ' 166
            ConveyanceTrustee_Office_IntermediateTreatment_Info_2               ' 167
            ConveyanceTrustee_Office_IntermediateTreatment_Info_3               ' 168
            ConveyanceTrustee_Office_IntermediateTreatment_Info_4               ' 169
            ConveyanceTrustee_Office_IntermediateTreatment_Info_4_Name          ' 170
            ConveyanceTrustee_Office_IntermediateTreatment_Info_5               ' 171
            ConveyanceTrustee_Office_IntermediateTreatment_Info_5_Name          ' 172
            ConveyanceTrustee_Office_IntermediateTreatment_Info_6               ' 173
            ConveyanceTrustee_Office_IntermediateTreatment_Info_6_Name          ' 174
            ConveyanceTrustee_Office_IntermediateTreatment_Info_7               ' 175
            ConveyanceTrustee_Office_IntermediateTreatment_Info_7_Name          ' 176
            ConveyanceTrustee_Office_IntermediateTreatment_Info_8               ' 177
            ConveyanceTrustee_Office_IntermediateTreatment_Info_8_Name          ' 178
            '運行管理者　最終処分
            ConveyanceTrustee_Office_FinalDisposal_Info                         ' 179
            ''' <summary>
            ''' Heading 179 and its three checks sit at 180 to 182. The date, name and address
            ''' switches for this heading form another group, at 210 to 216.
            ''' </summary>
            ConveyanceTrustee_Office_FinalDisposal_Info_1                       ' 180
            ConveyanceTrustee_Office_FinalDisposal_Info_2                       ' 181
            ConveyanceTrustee_Office_FinalDisposal_Info_3                       ' 182
            '処分受託者
            DisposalTrustee_Info                                                ' 183
            ''' <summary>
            ''' The disposal contractor heading is 183, with contact switches at 184 to 187.
            ''' </summary>
            DisposalTrustee_Info_ZipCode                                        ' 184
            DisposalTrustee_Info_Address                                        ' 185
            DisposalTrustee_Info_Name                                           ' 186
            DisposalTrustee_Info_Tel                                            ' 187
            '積替え保管場所
            Transshipment_Info                                                  ' 188
            Transshipment_Syasen                                                ' 189
            ''' <summary>
            ''' The transshipment heading (188) and its Syasen switch (189) come before the contact
            ''' switches at 190. Number and unit number each get two switches, at 193 and 194 and at
            ''' 196 and 197.
            ''' </summary>
            Transshipment_Info_ZipCode                                          ' 190
            Transshipment_Info_Address                                          ' 191
            Transshipment_Info_Tel                                              ' 192
            Transshipment_Info_No1                                              ' 193
            Transshipment_Info_No2                                              ' 194
            Transshipment_Info_Suu                                              ' 195
            Transshipment_Info_UnitNo1                                          ' 196
            Transshipment_Info_UnitNo2                                          ' 197
            ' 運搬終了報告
            CommissionOfDisposal_1_Info                                         ' 198
            ''' <summary>
            ''' The two completion-report groups take six switches each (heading, two names, year,
            ''' month, day), at 198 to 203 and 204 to 209. Entry 2 is therefore entry 1 plus 6.
            ''' </summary>
            CommissionOfDisposal_1_Info_Name1                                   ' 199
            CommissionOfDisposal_1_Info_Name2                                   ' 200
            CommissionOfDisposal_1_Info_Year                                    ' 201
            CommissionOfDisposal_1_Info_Month                                   ' 202
            CommissionOfDisposal_1_Info_Day                                     ' 203
            CommissionOfDisposal_2_Info                                         ' 204
            CommissionOfDisposal_2_Info_Name1                                   ' 205
            CommissionOfDisposal_2_Info_Name2                                   ' 206
            CommissionOfDisposal_2_Info_Year                                    ' 207
            CommissionOfDisposal_2_Info_Month                                   ' 208
            CommissionOfDisposal_2_Info_Day                                     ' 209
            ' 運行管理者　最終処分
            ConveyanceTrustee_Office_FinalDisposal_Info1                        ' 210
            ''' <summary>
            ''' The heading is 210, year, month and day are 211 to 213, and the name and two address
            ''' lines are 214 to 216.
            ''' </summary>
            ConveyanceTrustee_Office_FinalDisposal_Info1_Year                   ' 211
            ConveyanceTrustee_Office_FinalDisposal_Info1_Month                  ' 212
            ConveyanceTrustee_Office_FinalDisposal_Info1_Day                    ' 213
            ConveyanceTrustee_Office_FinalDisposal_Info1_Name                   ' 214
            ConveyanceTrustee_Office_FinalDisposal_Info1_Address1               ' 215
            ConveyanceTrustee_Office_FinalDisposal_Info1_Address2               ' 216
            '備考
            Bikou_Info                                                          ' 217
            ''' <summary>
            ''' The remarks heading is 217 and remark n's switch is at 217 + n, so remark 10 is at
            ''' 227.
            ''' </summary>
            Bikou_Info_1                                                        ' 218
            Bikou_Info_2                                                        ' 219
            Bikou_Info_3                                                        ' 220
            Bikou_Info_4                                                        ' 221
            Bikou_Info_5                                                        ' 222
            Bikou_Info_6                                                        ' 223
            Bikou_Info_7                                                        ' 224
            Bikou_Info_8                                                        ' 225
            Bikou_Info_9                                                        ' 226
            Bikou_Info_10                                                       ' 227
            ' 照合
            CollationCheck_Info                                                 ' 228
            CollationCheck_Date_B1_Syasen                                       ' 229
            ''' <summary>
            ''' The collation heading is 228 and its Syasen switch is 229. B1, B2, D and E then take
            ''' four switches each (name, year, month, day) from 230, so E's day, at 245, is the
            ''' last value.
            ''' </summary>
            CollationCheck_Info_B1_Name                                         ' 230
            CollationCheck_Info_B1_Year                                         ' 231
            CollationCheck_Info_B1_Month                                        ' 232
            CollationCheck_Info_B1_Day                                          ' 233
            CollationCheck_Info_B2_Name                                         ' 234
            CollationCheck_Info_B2_Year                                         ' 235
            CollationCheck_Info_B2_Month                                        ' 236
            CollationCheck_Info_B2_Day                                          ' 237
            CollationCheck_Info_D_Name                                          ' 238
            CollationCheck_Info_D_Year                                          ' 239
            CollationCheck_Info_D_Month                                         ' 240
            CollationCheck_Info_D_Day                                           ' 241
            CollationCheck_Info_E_Name                                          ' 242
            CollationCheck_Info_E_Year                                          ' 243
            CollationCheck_Info_E_Month                                         ' 244
            CollationCheck_Info_E_Day                                           ' 245
            '-------------------------------------------------
            '記載していいデータ項目MaxIndex
            '-------------------------------------------------
            StartIndex = 0
            ''' <summary>
            ''' StartIndex and MaxIndex come after all the real switches and are both set
            ''' explicitly. StartIndex = 0 aliases Grant_Info, and MaxIndex = 245 aliases
            ''' CollationCheck_Info_E_Day. Because both are literals, adding a switch anywhere means
            ''' raising MaxIndex by hand.
            ''' </summary>
            MaxIndex = 245
        End Enum

#End Region

    End Class

#End Region

#Region "事業者記載 --廃棄物処理委託 共通記載(清掃系)クラス(産業廃棄物管理票 A票 5枚綴り A,B1,C1,D,E)--"

    '--------------------------------
    '事業者記載用--
    '   共通記載(清掃系)
    '   産業廃棄物管理票 A票 5枚綴り A,B1,C1,D,E 
    '   用クラス+データ列挙
    '--------------------------------
    Partial Public Class NSDManifest_ClericalWastes
        Implements IDisposable

#Region " 変数・オブジェクト"

        ''' <summary>
        ''' New passes this same name to the printer SetInfomation, the style AddItem and the reader
        ''' SetInfomation. Changing it changes the name all three calls receive.
        ''' </summary>
        Private Const StrCstCls_MyName As String = "ManifestClericalWastes"               ' クラス名

        ''' <summary>
        ''' Created in New and set to Nothing in Dispose. PrinterInformationFolder reads and writes
        ''' through it, so it needs New to have finished and Dispose not yet called.
        ''' </summary>
        Private Cls_PrinterInfo As NSDClass.NSD_PrinterInfo                               ' プリンタ操作クラス

        ''' <summary>
        ''' Has the same lifetime as the printer field. DenpyoReadStructureInfoInformationFolder
        ''' reads and writes through it.
        ''' </summary>
        Private Cls_DenpyoReadStructureInfo As NSDClass.NSD_DenpyoReadStructureInfo       ' 伝票構成情報読み取り用（シート毎）

        ''' <summary>
        ''' Assigned first in New, outside the Try. Dispose does not clear it.
        ''' </summary>
        Private Cls_Manifest As NSDManifest                                               ' マニフェストクラス

#End Region

#Region " コンストラクタ/デストラクタ"
        ''' <summary>
        ''' Steps run in this order: manifest, printer settings, style registration, structure
        ''' reader. A constructor that returns normally leaves both the printer and the reader
        ''' fields set.
        ''' </summary>
        Sub New()
            ' This line is outside the Try. An exception from the NSDManifest constructor
            ' reaches the caller, as do failures in the steps below.
            Cls_Manifest = New NSDManifest()

            ' Any exception in these steps is passed on to the caller, and the remaining steps
            ' are skipped, so New does not return a half-built object.
            Try
                ' プリンタ情報
                If Cls_PrinterInfo Is Nothing Then
                    ' On a new instance the field is still Nothing at this point, so this branch
                    ' runs on every construction.
                    Cls_PrinterInfo = New NSDClass.NSD_PrinterInfo
                End If
                ' Runs once per instance, straight after the object is created, with the class
                ' name and True.
                Cls_PrinterInfo.SetInfomation(StrCstCls_MyName, True)

                '伝票スタイル
                If Mdl_Common.ClsPub_DenpyouStyleInfo.IsStyleNo(1) = False Then
                    ' Mdl_Common.ClsPub_DenpyouStyleInfo is reached through its type name, so all
                    ' instances share it. AddItem runs only while IsStyleNo(1) returns False, so
                    ' once that reports True, later constructions skip adding style 1.
                    Mdl_Common.ClsPub_DenpyouStyleInfo.AddItem(StrCstCls_MyName, 1, True)
                End If

                ' DenpyoReadStructureInfo(伝票構成情報リーダー)
                If Cls_DenpyoReadStructureInfo Is Nothing Then
                    ' As with the printer field, this is Nothing on a new instance, so the reader
                    ' is always created here.
                    Cls_DenpyoReadStructureInfo = New NSDClass.NSD_DenpyoReadStructureInfo()
                End If
                ' Configures the reader with the same name and flag as the printer call.
                Cls_DenpyoReadStructureInfo.SetInfomation(StrCstCls_MyName, True)

            Catch ex As Exception
                ' Throw with no operand rethrows the caught exception with its original stack
                ' trace. The empty Finally adds no work.
                Throw
            Finally
            End Try
        End Sub

        ''' <summary>
        ''' Clears only the printer and reader references; Cls_Manifest and the shared style entry
        ''' stay as they are. The Nothing checks make a second call harmless. An override replaces
        ''' this body unless it calls MyBase.Dispose.
        ''' </summary>
        Public Overridable Sub Dispose() Implements IDisposable.Dispose
            ' The empty Catch swallows any exception raised in this block, so Dispose passes none
            ' to its caller.
            Try
                ' プリンタ操作
                If Not Cls_PrinterInfo Is Nothing Then
                    ' Only drops the reference; no cleanup method is called on the printer object.
                    Cls_PrinterInfo = Nothing
                End If

                ' DenpyoReadStructureInfo(伝票構成情報リーダー)
                If Not Cls_DenpyoReadStructureInfo Is Nothing Then
                    ' After this line, both folder properties throw NullReferenceException until a
                    ' new instance is made.
                    Cls_DenpyoReadStructureInfo = Nothing
                End If

            Catch ex As Exception
            Finally
            End Try

        End Sub
#End Region

#Region " プロパティ"

        ''' <summary>
        ''' プリンター操作クラス用 初期取得元フォルダ or 設定値のセットフォルダ
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property PrinterInformationFolder As String
            Get
                ' No Nothing check is made here. Reading this property after Dispose throws
                ' NullReferenceException.
                Return Cls_PrinterInfo.InformationFolder
            End Get
            Set(ByVal value As String)
                ' The setter has no Nothing check either, so after Dispose it throws
                ' NullReferenceException. The value is passed through unchanged, with no
                ' validation here.
                Cls_PrinterInfo.InformationFolder = value
            End Set
        End Property


        ''' <summary>
        ''' DenpyoReadStructureInfo(伝票構成情報読み取り用)[印刷データ読み取り用]のセットフォルダ
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property DenpyoReadStructureInfoInformationFolder As String
            Get
                ' Reads the reader's StdInformationFolder. Like the printer property, it throws
                ' NullReferenceException after Dispose.
                Return Cls_DenpyoReadStructureInfo.StdInformationFolder
            End Get
            Set(ByVal value As String)
                ' Passes the value straight to the reader's StdInformationFolder, with no check
                ' here.
                Cls_DenpyoReadStructureInfo.StdInformationFolder = value
            End Set
        End Property
#End Region

    End Class

#End Region


End Class

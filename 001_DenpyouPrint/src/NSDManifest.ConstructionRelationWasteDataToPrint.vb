' Fills the print layout of a construction-related industrial waste manifest from one saved
' record, either with that record's values or with each layout entry's own sample text. The method
' first turns the record's ten dates into print strings through Cls_Manifest.GetPrnYMDStr, kept in
' a fixed-order array. It then walks the layout's entry indexes from 0 upward, picks for each
' index the record field, derived year, month or day text, or a "1" choice mark that belongs
' there, and writes it into EntryItems(index).Str_PrintData. Heading indexes and unchosen marks
' get Nothing. The walk ends at the first index that has no case. Option Strict Off lets flag
' fields and the padding character convert implicitly.
Option Explicit On
Option Strict Off

Partial Public Class NSDManifest

    Partial Public Class NSDManifest_IndustrialWaste_Construction_Relation_Waste
        Implements IDisposable

        ''' <summary>
        ''' 処理タイプ:保存発生工事情報データから入力情報に読込後PrintClassにセット
        ''' </summary>
        ''' <param name="ClsVal_Data">入力用のデータクラス</param>
        ''' <param name="ClsRef_PPI">印刷クラス</param>
        ''' <param name="BlnVal_SampleDataSet">サンプルデータセットTrue/ブランクデータセット</param>
        ''' <remarks></remarks>
        Public Sub SetReadDataToPrintData(ByVal ClsVal_Data As NSDSystemTable.NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info, ByRef ClsRef_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo, Optional ByVal BlnVal_SampleDataSet As Boolean = False)
            ' Any exception is rethrown unchanged with its stack trace, so the caller sees the
            ' original error. Entries already written before the failure keep their new
            ' Str_PrintData, while later entries keep whatever they held before the call.
            Try

                ' Counter for the date pass only; the entry pass uses its own index, IntIdx, so
                ' the two loops never share a counter.
                Dim IntCnt As Integer = 0
                ' Ten slots, 0 to 9, one per date on the record. The slot order is a contract with
                ' the entry pass below: slot 0 is the grant day, 1 and 2 the two conveyance days,
                ' 3 and 4 the two disposal commission dates, 5 the final disposal day, and 6 to 9
                ' the B1, B2, D and E collation dates. Adding a date means enlarging this array,
                ' adding a case in the first Select, and pointing the new entry cases at the new
                ' slot.
                Dim StrDateStr(9) As String
                ' Nothing for a DateTime is its default value, midnight on 1 January of year 1.
                ' That value is passed as the second argument of every GetPrnYMDStr call below.
                Dim DteBlank As DateTime = Nothing

                ' StrDateStr.Length - 1 is 9, so this runs exactly ten times and fills every slot
                ' before any entry is written. The entry cases later read these slots by fixed
                ' number.
                For IntCnt = 0 To StrDateStr.Length - 1
                    '各日付の印刷用文字列を作成(日付流し込み)
                    Dim DteDateTmp As DateTime
                    ' Every value from 0 to 9 has a case, so DteDateTmp is always assigned before
                    ' the call below. This matters because a variable declared inside a loop body
                    ' without an initializer would otherwise carry the previous pass's date.
                    Select Case IntCnt
                        Case 0
                            DteDateTmp = ClsVal_Data.Date_GrantDay
                        Case 1
                            DteDateTmp = ClsVal_Data.Date_ConveyanceTrustee_1_Day
                        Case 2
                            DteDateTmp = ClsVal_Data.Date_ConveyanceTrustee_2_Day
                        Case 3
                            DteDateTmp = ClsVal_Data.Date_CommissionOfDisposal_1_Date
                        Case 4
                            DteDateTmp = ClsVal_Data.Date_CommissionOfDisposal_2_Date
                        Case 5
                            DteDateTmp = ClsVal_Data.Date_ConveyanceTrustee_Office_FinalDisposal_Day
                        Case 6
                            DteDateTmp = ClsVal_Data.Date_CollationCheck_Date_B1
                        Case 7
                            DteDateTmp = ClsVal_Data.Date_CollationCheck_Date_B2
                        Case 8
                            DteDateTmp = ClsVal_Data.Date_CollationCheck_Date_D
                        Case 9
                            DteDateTmp = ClsVal_Data.Date_CollationCheck_Date_E
                    End Select
                    ' The layout object is passed along with the date, so the print text can
                    ' depend on the layout. The entry pass treats an empty or Nothing result in a
                    ' slot as "no date to print": it then leaves that date's month and day entries
                    ' blank. Year text is always asked for through GetPrnYearStr with the same
                    ' slot.
                    StrDateStr(IntCnt) = Cls_Manifest.GetPrnYMDStr(DteDateTmp, DteBlank, ClsRef_PPI)
                Next

                ' Holds the text for the current entry. Nothing is a meaningful result here: it is
                ' what heading entries and unchosen choice marks end up writing.
                Dim StrTmp As String = Nothing
                'データセット処理
                Dim IntIdx As Integer = 0
                ' This loop has no condition of its own. Its only normal exit is the Case Else
                ' branch, which leaves the whole method once IntIdx passes the last numbered case.
                Do
                    ' The reset must happen at the top of each pass. Heading cases, and choice
                    ' cases whose value does not match, assign nothing. Without the reset, the
                    ' previous entry's text would leak into them, for example a ticked "1"
                    ' repeating into the next box.
                    StrTmp = Nothing

                    ' Each case number is the index of an entry in ClsRef_PPI.EntryItems, so the
                    ' numbers must match the layout's entry order exactly. Renumbering a case
                    ' moves its value to a different printed field.
                    Select Case IntIdx
                        ' Group heading entries such as this one assign nothing, so their
                        ' Str_PrintData becomes Nothing unless sample mode replaces it.
                        Case 0 '交付年月日

                        ' The year text is derived from the formatted slot string rather than from
                        ' the raw date, so whatever GetPrnYMDStr returned for the grant day
                        ' decides this entry.
                        Case 1 '交付年月日(和暦)
                            StrTmp = Cls_Manifest.GetPrnYearStr(StrDateStr(0), ClsRef_PPI)
                        Case 2 '交付年月日(月)
                            ' Month and day are printed only when slot 0 holds text; for a date
                            ' that formats to empty, these two entries stay Nothing.
                            If Not String.IsNullOrEmpty(StrDateStr(0)) Then
                                ' The month comes from the raw DateTime, padded to width two with
                                ' a leading space: month 3 gives " 3" and month 11 gives "11".
                                ' Space(1) is a String, and it is accepted as PadLeft's Char
                                ' argument only through the implicit conversion that Option Strict
                                ' Off allows.
                                StrTmp = (ClsVal_Data.Date_GrantDay.Month).ToString.PadLeft(2, Space(1))
                            End If
                        Case 3 '交付年月日(日)
                            If Not String.IsNullOrEmpty(StrDateStr(0)) Then
                                ' Same rule for the day: day 5 prints as " 5", and day 28 prints
                                ' as "28".
                                StrTmp = (ClsVal_Data.Date_GrantDay.Day).ToString.PadLeft(2, Space(1))
                            End If
                        Case 4 '交付番号
                            ' Plain text fields like this one are copied as they are; Nothing or
                            ' empty values on the record reach the entry unchanged.
                            StrTmp = ClsVal_Data.Str_GrantNo
                        Case 5 '交付所属
                            StrTmp = ClsVal_Data.Str_GrantSyozoku
                        Case 6 '担当者
                            StrTmp = ClsVal_Data.Str_Tantousya_Name
                        Case 7 '照会No
                            StrTmp = ClsVal_Data.Str_ReferenceNo
                        Case 8 '事前協議*・通知
                            StrTmp = ClsVal_Data.Str_GrantPriorConsultation
                        ' Another heading entry with no value of its own.
                        Case 9 'あて先項目

                        Case 10 '事業場の名称
                            StrTmp = ClsVal_Data.Str_Entrepreneur_Name
                        Case 11 '事業場郵便番号
                            StrTmp = ClsVal_Data.Str_Entrepreneur_ZipCode
                        Case 12 '事業場所在地
                            StrTmp = ClsVal_Data.Str_Entrepreneur_Address
                        Case 13 '事業場の名称2
                            StrTmp = ClsVal_Data.Str_Entrepreneur_Name2
                        Case 14 '事業場の電話番号
                            StrTmp = ClsVal_Data.Str_Entrepreneur_TelNo
                        Case 15 '排出事業者
                            StrTmp = ClsVal_Data.Str_Office_Name
                        Case 16 '排出事業者郵便番号
                            StrTmp = ClsVal_Data.Str_Office_ZipCode
                        Case 17 '排出事業者所在地
                            StrTmp = ClsVal_Data.Str_Office_Address
                        Case 18 '排出事業者の名称2
                            StrTmp = ClsVal_Data.Str_Office_Name2
                        Case 19 '排出事業者電話番号
                            StrTmp = ClsVal_Data.Str_Office_TelNo
                        Case 20 'マニ票番号

                        Case 21 '連絡番号.1
                            ' The four entries 21 to 24 act as one choice group keyed on
                            ' Int_IndustrialWaste_UnitNo. Only the entry whose position matches
                            ' the number gets "1". For example, a value of 3 marks entry 23 and
                            ' leaves 21, 22 and 24 as Nothing. A value of 0, or anything above 4,
                            ' marks none of them.
                            Select Case ClsVal_Data.Int_IndustrialWaste_UnitNo
                                Case 1
                                    StrTmp = "1"
                            End Select
                        Case 22 '連絡番号.2
                            Select Case ClsVal_Data.Int_IndustrialWaste_UnitNo
                                Case 2
                                    StrTmp = "1"
                            End Select
                        Case 23 '連絡番号.3
                            Select Case ClsVal_Data.Int_IndustrialWaste_UnitNo
                                Case 3
                                    StrTmp = "1"
                            End Select
                        Case 24 '連絡番号.4
                            Select Case ClsVal_Data.Int_IndustrialWaste_UnitNo
                                Case 4
                                    StrTmp = "1"
                            End Select
                        Case 25 '産廃

                        Case 26 '産廃の種類1
                            ' Entries named Bln_ are assigned straight into the String variable.
                            ' If these fields are Boolean, the implicit conversion allowed by
                            ' Option Strict Off turns them into "True" or "False", and that text
                            ' is what Str_PrintData receives.
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_StableType_01
                        Case 27 '産廃の種類1数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_StableType_01_Suu
                        Case 28 '産廃の種類2
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_StableType_02
                        Case 29 '産廃の種類2数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_StableType_02_Suu
                        Case 30 '産廃の種類3
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_StableType_03
                        Case 31 '産廃の種類3数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_StableType_03_Suu
                        Case 32 '産廃の種類4
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_StableType_04
                        Case 33 '産廃の種類4数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_StableType_04_Suu
                        Case 34 '産廃の種類5
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_StableType_05
                        Case 35 '産廃の種類5数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_StableType_05_Suu
                        Case 36 '産廃の種類6
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_StableType_06
                        Case 37 '産廃の種類6数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_StableType_06_Suu
                        Case 38 '産廃の種類7
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_StableType_07
                        Case 39 '産廃の種類7数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_StableType_07_Suu
                        Case 40 '産廃の種類8
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_StableType_08
                        Case 41 '産廃の種類8数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_StableType_08_Suu
                        Case 42 '産廃の種類9
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_StableType_09
                        Case 43 '産廃の種類9の名称
                            ' For types 9 to 12, each type has three entries (flag, name,
                            ' quantity) instead of two. From here on the case numbers advance by
                            ' three per type, not by two.
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_StableType_09_Name
                        Case 44 '産廃の種類9の数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_StableType_09_Suu
                        Case 45 '産廃の種類10
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_StableType_10
                        Case 46 '産廃の種類10の名称
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_StableType_10_Name
                        Case 47 '産廃の種類10の数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_StableType_10_Suu
                        Case 48 '産廃の種類11
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_StableType_11
                        Case 49 '産廃の種類11の名称
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_StableType_11_Name
                        Case 50 '産廃の種類11の数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_StableType_11_Suu
                        Case 51 '産廃の種類12
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_StableType_12
                        Case 52 '産廃の種類12の名称
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_StableType_12_Name
                        Case 53 '産廃の種類12の数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_StableType_12_Suu
                        Case 54 '管理型

                        Case 55 '11
                            ' The managed-type block follows the same pattern as the stable types:
                            ' two entries per type for 11 to 17, then three entries for 18 to 20,
                            ' where a free-text name is added.
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_ManagedType_11
                        Case 56 '11数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagedType_11_Suu
                        Case 57 '12
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_ManagedType_12
                        Case 58 '12数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagedType_12_Suu
                        Case 59 '13
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_ManagedType_13
                        Case 60 '13数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagedType_13_Suu
                        Case 61 '14
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_ManagedType_14
                        Case 62 '14数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagedType_14_Suu
                        Case 63 '15
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_ManagedType_15
                        Case 64 '15数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagedType_15_Suu
                        Case 65 '16
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_ManagedType_16
                        Case 66 '16数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagedType_16_Suu
                        Case 67 '17
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_ManagedType_17
                        Case 68 '17数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagedType_17_Suu
                        Case 69 '18
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_ManagedType_18
                        Case 70 '18名称
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagedType_18_Name
                        Case 71 '18数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagedType_18_Suu
                        Case 72 '19
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_ManagedType_19
                        Case 73 '19名称
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagedType_19_Name
                        Case 74 '19数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagedType_19_Suu
                        Case 75 '20
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_ManagedType_20
                        Case 76 '20名称
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagedType_20_Name
                        Case 77 '20数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagedType_20_Suu
                        Case 78 '合計
                            ' The total quantity is a single record field copied as it is; nothing
                            ' in this method sums the individual quantities.
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagedType_Total_Suu
                        Case 79 '特別
                        ' Case 79 is a heading with no body, like the others, even though no blank
                        ' line follows it.
                        Case 80 '特別21
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_ManagesSpecially_21
                        Case 81 '特別21数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagesSpecially_21_Suu
                        Case 82 '特別22
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_ManagesSpecially_22
                        Case 83 '特別22の名称
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagesSpecially_22_Name
                        Case 84 '特別22数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagesSpecially_22_Suu
                        Case 85 '特別23
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_ManagesSpecially_23
                        Case 86 '特別23の名称
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagesSpecially_23_Name
                        Case 87 '特別23数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagesSpecially_23_Suu
                        Case 88 '特別24
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_ManagesSpecially_24
                        Case 89 '特別24の名称
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagesSpecially_24_Name
                        Case 90 '特別24数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagesSpecially_24_Suu
                        Case 91 '特別25
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_ManagesSpecially_25
                        Case 92 '特別25の名称
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagesSpecially_25_Name
                        Case 93 '特別25数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagesSpecially_25_Suu
                        Case 94 '特別26
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_ManagesSpecially_26
                        Case 95 '特別26の名称
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagesSpecially_26_Name
                        Case 96 '特別26数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_ManagesSpecially_26_Suu
                        Case 97 '産廃の形状

                        Case 98 '01
                            ' Waste forms 01 to 03 carry only a flag. Forms 04 to 07 add a name
                            ' entry, so the index steps by two for each of them.
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_Form_1
                        Case 99 '02
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_Form_2
                        Case 100 '03
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_Form_3
                        Case 101 '04
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_Form_4
                        Case 102 '04の名称
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_Form_4_Name
                        Case 103 '05
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_Form_5
                        Case 104 '05の名称
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_Form_5_Name
                        Case 105 '06
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_Form_6
                        Case 106 '06の名称
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_Form_6_Name
                        Case 107 '07
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_Form_7
                        Case 108 '07の名称
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_Form_7_Name
                        Case 109 '荷姿
                        ' Case 109 is a heading with no body. Packaging entries 110 to 114 are
                        ' flags only, and 115 to 119 pair each of the last three flags with a
                        ' name.
                        Case 110 '荷姿.1
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_Nisugata_1
                        Case 111 '荷姿.2
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_Nisugata_2
                        Case 112 '荷姿.3
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_Nisugata_3
                        Case 113 '荷姿.4
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_Nisugata_4
                        Case 114 '荷姿.5
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_Nisugata_5
                        Case 115 '荷姿.5の名称
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_Nisugata_5_Name
                        Case 116 '荷姿.6
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_Nisugata_6
                        Case 117 '荷姿.6の名称
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_Nisugata_6_Name
                        Case 118 '荷姿.7
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_Nisugata_7
                        Case 119 '荷姿.7の名称
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_Nisugata_7_Name
                        Case 120 '中間処理業者

                        Case 121 '運搬名
                            StrTmp = ClsVal_Data.Bln_IntermediateTreatmentIndustrialWaste_Name_Syasen
                        Case 122 '運搬名の名称
                            StrTmp = ClsVal_Data.Str_IntermediateTreatmentIndustrialWaste_Name
                        Case 123 '運搬名.1
                            ' Entries 123 and 124 form a two-way choice on
                            ' Int_IntermediateTreatmentIndustrialWaste_No: 1 marks entry 123, 2
                            ' marks entry 124, and any other value marks neither.
                            Select Case ClsVal_Data.Int_IntermediateTreatmentIndustrialWaste_No
                                Case 1
                                    StrTmp = "1"
                            End Select
                        Case 124 '運搬名.2
                            Select Case ClsVal_Data.Int_IntermediateTreatmentIndustrialWaste_No
                                Case 2
                                    StrTmp = "1"
                            End Select
                        Case 125 '処分

                        Case 126 '処分.運搬名の名称
                            StrTmp = ClsVal_Data.Str_PlaceFinalDisposal_Name
                        Case 127 '処分.1
                            ' Same two-way rule for the final disposal place:
                            ' Int_PlaceFinalDisposal_No of 2 marks entry 128 only.
                            Select Case ClsVal_Data.Int_PlaceFinalDisposal_No
                                Case 1
                                    StrTmp = "1"
                            End Select
                        Case 128 '処分.2
                            Select Case ClsVal_Data.Int_PlaceFinalDisposal_No
                                Case 2
                                    StrTmp = "1"
                            End Select
                        Case 129 '運搬先

                        Case 130 '運搬先郵便番号
                            ' Conveyance trustee 1 fills entries 130 to 143, including the choice
                            ' pair 134 and 135 on Int_ConveyanceTrustee_1_No.
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_1_ZipCode
                        Case 131 '運搬先所在地
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_1_Address
                        Case 132 '運搬先の名称
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_1_Name
                        Case 133 '運搬先電話番号
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_1_Tel
                        Case 134 '運搬先No.1
                            Select Case ClsVal_Data.Int_ConveyanceTrustee_1_No
                                Case 1
                                    StrTmp = "1"
                            End Select
                        Case 135 '運搬先No.2
                            Select Case ClsVal_Data.Int_ConveyanceTrustee_1_No
                                Case 2
                                    StrTmp = "1"
                            End Select
                        Case 136 '自動車登録番号
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_1_CarNo
                        Case 137 '車番
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_1_CarKind
                        Case 138 '最終処分

                        Case 139 '最終処分.名称1
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_1_Name1
                        Case 140 '最終処分.名称2
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_1_Name2
                        Case 141 '最終処分.年(和暦)
                            ' This entry and the next two read slot 1, the first conveyance
                            ' trustee day. The slot and the date field below must refer to the
                            ' same date, or the year would disagree with the month and day.
                            StrTmp = Cls_Manifest.GetPrnYearStr(StrDateStr(1), ClsRef_PPI)
                        Case 142 '最終処分.月
                            If Not String.IsNullOrEmpty(StrDateStr(1)) Then
                                ' The month is read from Date_ConveyanceTrustee_1_Day itself; the
                                ' slot string only decides whether it prints at all.
                                StrTmp = (ClsVal_Data.Date_ConveyanceTrustee_1_Day.Month).ToString.PadLeft(2, Space(1))
                            End If
                        Case 143 '最終処分.日
                            If Not String.IsNullOrEmpty(StrDateStr(1)) Then
                                StrTmp = (ClsVal_Data.Date_ConveyanceTrustee_1_Day.Day).ToString.PadLeft(2, Space(1))
                            End If
                        Case 144 '運搬先2

                        Case 145 '運搬先(2).車両略字
                            ' Conveyance trustee 2 repeats trustee 1's layout in entries 145 to
                            ' 159, with a flag in place of the first block's leading entry.
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_2_Code_Syasen
                        Case 146 '運搬先(2)郵便番号
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_2_ZipCode
                        Case 147 '運搬先(2).所在地
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_2_Address
                        Case 148 '運搬先(2).の名称
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_2_Name
                        Case 149 '運搬先(2)電話番号
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_2_Tel
                        Case 150 '運搬先(2).No.1
                            Select Case ClsVal_Data.Int_ConveyanceTrustee_2_No
                                Case 1
                                    StrTmp = "1"
                            End Select
                        Case 151 '運搬先(2).No.2
                            Select Case ClsVal_Data.Int_ConveyanceTrustee_2_No
                                Case 2
                                    StrTmp = "1"
                            End Select
                        Case 152 '自動車登録番号(2)
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_2_CarNo
                        Case 153 '車番(2)
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_2_CarKind
                        Case 154 '最終処分(2)

                        Case 155 '最終処分(2).名称1
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_2_Name1
                        Case 156 '最終処分(2).名称2
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_2_Name2
                        Case 157 '最終処分(2).年(和暦)
                            ' Slot 2 belongs to Date_ConveyanceTrustee_2_Day, matching the month
                            ' and day cases that follow.
                            StrTmp = Cls_Manifest.GetPrnYearStr(StrDateStr(2), ClsRef_PPI)
                        Case 158 '最終処分(2).月
                            If Not String.IsNullOrEmpty(StrDateStr(2)) Then
                                StrTmp = (ClsVal_Data.Date_ConveyanceTrustee_2_Day.Month).ToString.PadLeft(2, Space(1))
                            End If
                        Case 159 '最終処分(2).日
                            If Not String.IsNullOrEmpty(StrDateStr(2)) Then
                                StrTmp = (ClsVal_Data.Date_ConveyanceTrustee_2_Day.Day).ToString.PadLeft(2, Space(1))
                            End If
                        Case 160 '運搬の委託者

                        Case 161 '運搬の委託者.郵便番号
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_Office_ZipCode
                        Case 162 '運搬の委託者.所在地
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_Office_Address
                        Case 163 '運搬の委託者.名称
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_Office_Name
                        Case 164 '運搬の委託者.電話番号
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_Office_Tel
                        Case 165 '処分の委託者

                        Case 166 '中間処理.1
                            ' Intermediate treatment methods 1 to 3 are flags only, while 4 to 8
                            ' each take a flag entry followed by a name entry.
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_Office_IntermediateTreatment_1
                        Case 167 '中間処理.2
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_Office_IntermediateTreatment_2
                        Case 168 '中間処理.3
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_Office_IntermediateTreatment_3
                        Case 169 '中間処理.4
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_Office_IntermediateTreatment_4
                        Case 170 '中間処理.4の名称
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_Office_IntermediateTreatment_4_Name
                        Case 171 '中間処理.5
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_Office_IntermediateTreatment_5
                        Case 172 '中間処理.5の名称
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_Office_IntermediateTreatment_5_Name
                        Case 173 '中間処理.6
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_Office_IntermediateTreatment_6
                        Case 174 '中間処理.6の名称
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_Office_IntermediateTreatment_6_Name
                        Case 175 '中間処理.7
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_Office_IntermediateTreatment_7
                        Case 176 '中間処理.7の名称
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_Office_IntermediateTreatment_7_Name
                        Case 177 '中間処理.8
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_Office_IntermediateTreatment_8
                        Case 178 '中間処理.8の名称
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_Office_IntermediateTreatment_8_Name
                        Case 179 '最終処分

                        Case 180 '最終処分.1
                            ' Three final disposal flags, each copied into its own entry with no
                            ' choice logic.
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_Office_FinalDisposal_1
                        Case 181 '最終処分.2
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_Office_FinalDisposal_2
                        Case 182 '最終処分.3
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_Office_FinalDisposal_3
                        Case 183 '処分の受託者（会社名）

                        Case 184 '郵便番号
                            StrTmp = ClsVal_Data.Str_DisposalTrustee_ZipCode
                        Case 185 '所在地
                            StrTmp = ClsVal_Data.Str_DisposalTrustee_Address
                        Case 186 '会社名
                            StrTmp = ClsVal_Data.Str_DisposalTrustee_Name
                        Case 187 '電話番号
                            StrTmp = ClsVal_Data.Str_DisposalTrustee_Tel
                        Case 188 '積替え、保管

                        Case 189 '車両略号
                            StrTmp = ClsVal_Data.Bln_Transshipment_Syasen
                        Case 190 '郵便番号
                            StrTmp = ClsVal_Data.Str_Transshipment_ZipCode
                        Case 191 '所在地
                            StrTmp = ClsVal_Data.Str_Transshipment_Address
                        Case 192 '電話番号
                            StrTmp = ClsVal_Data.Str_Transshipment_Tel
                        Case 193 'No.1
                            ' Two independent choice pairs follow: entries 193 and 194 on
                            ' Int_Transshipment_No, and entries 196 and 197 on
                            ' Int_Transshipment_UnitNo. Each pair marks only the entry matching 1
                            ' or 2.
                            Select Case ClsVal_Data.Int_Transshipment_No
                                Case 1
                                    StrTmp = "1"
                            End Select
                        Case 194 'No.2
                            Select Case ClsVal_Data.Int_Transshipment_No
                                Case 2
                                    StrTmp = "1"
                            End Select
                        Case 195 '数量
                            StrTmp = ClsVal_Data.Str_Transshipment_Suu
                        Case 196 '単位.1
                            Select Case ClsVal_Data.Int_Transshipment_UnitNo
                                Case 1
                                    StrTmp = "1"
                            End Select
                        Case 197 '単位.2
                            Select Case ClsVal_Data.Int_Transshipment_UnitNo
                                Case 2
                                    StrTmp = "1"
                            End Select
                        Case 198 '受渡し、再生利用

                        Case 199 '受渡し、再生利用.名称1
                            StrTmp = ClsVal_Data.Str_CommissionOfDisposal_1_Name1
                        Case 200 '受渡し、再生利用.名称2
                            StrTmp = ClsVal_Data.Str_CommissionOfDisposal_1_Name2
                        Case 201 '受渡し、再生利用.年(和暦)
                            ' Slot 3 is the first disposal commission date; entries 201 to 203
                            ' depend on it.
                            StrTmp = Cls_Manifest.GetPrnYearStr(StrDateStr(3), ClsRef_PPI)
                        Case 202 '受渡し、再生利用.月
                            If Not String.IsNullOrEmpty(StrDateStr(3)) Then
                                StrTmp = (ClsVal_Data.Date_CommissionOfDisposal_1_Date.Month).ToString.PadLeft(2, Space(1))
                            End If
                        Case 203 '受渡し、再生利用.日
                            If Not String.IsNullOrEmpty(StrDateStr(3)) Then
                                StrTmp = (ClsVal_Data.Date_CommissionOfDisposal_1_Date.Day).ToString.PadLeft(2, Space(1))
                            End If
                        Case 204 '処分業者(2)

                        Case 205 '処分業者(2).名称
                            StrTmp = ClsVal_Data.Str_CommissionOfDisposal_2_Name1
                        Case 206 '処分業者(2).名称（文字）
                            StrTmp = ClsVal_Data.Str_CommissionOfDisposal_2_Name2
                        Case 207 '処分業者(2).年(和暦)
                            ' Slot 4 is the second disposal commission date, which drives entries
                            ' 207 to 209.
                            StrTmp = Cls_Manifest.GetPrnYearStr(StrDateStr(4), ClsRef_PPI)
                        Case 208 '処分業者(2).月
                            If Not String.IsNullOrEmpty(StrDateStr(4)) Then
                                StrTmp = (ClsVal_Data.Date_CommissionOfDisposal_2_Date.Month).ToString.PadLeft(2, Space(1))
                            End If
                        Case 209 '処分業者(2).日
                            If Not String.IsNullOrEmpty(StrDateStr(4)) Then
                                StrTmp = (ClsVal_Data.Date_CommissionOfDisposal_2_Date.Day).ToString.PadLeft(2, Space(1))
                            End If
                        Case 210 '最終処分終了年月日

                        Case 211 '最終処分終了年月日.年(和暦)
                            ' Slot 5 is the final disposal end day. Its name and two address lines
                            ' follow in entries 214 to 216, and they print whether or not the date
                            ' is blank.
                            StrTmp = Cls_Manifest.GetPrnYearStr(StrDateStr(5), ClsRef_PPI)
                        Case 212 '最終処分終了年月日.月
                            If Not String.IsNullOrEmpty(StrDateStr(5)) Then
                                StrTmp = (ClsVal_Data.Date_ConveyanceTrustee_Office_FinalDisposal_Day.Month).ToString.PadLeft(2, Space(1))
                            End If
                        Case 213 '最終処分終了年月日.日
                            If Not String.IsNullOrEmpty(StrDateStr(5)) Then
                                StrTmp = (ClsVal_Data.Date_ConveyanceTrustee_Office_FinalDisposal_Day.Day).ToString.PadLeft(2, Space(1))
                            End If
                        Case 214 '最終処分終了年月日.名
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_Office_FinalDisposal_Name
                        Case 215 '最終処分終了年月日.住所1
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_Office_FinalDisposal_Address1
                        Case 216 '最終処分終了年月日.住所2
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_Office_FinalDisposal_Address2
                        Case 217 '備考

                        Case 218 '備考(入力レイアウト 1)
                            ' Ten remark lines map one to one onto entries 218 to 227, in order.
                            StrTmp = ClsVal_Data.Str_Bikou_1
                        Case 219 '備考(入力レイアウト 2)
                            StrTmp = ClsVal_Data.Str_Bikou_2
                        Case 220 '備考(入力レイアウト 3)
                            StrTmp = ClsVal_Data.Str_Bikou_3
                        Case 221 '備考(入力レイアウト 4)
                            StrTmp = ClsVal_Data.Str_Bikou_4
                        Case 222 '備考(入力レイアウト 5)
                            StrTmp = ClsVal_Data.Str_Bikou_5
                        Case 223 '備考(入力レイアウト 6)
                            StrTmp = ClsVal_Data.Str_Bikou_6
                        Case 224 '備考(入力レイアウト 7)
                            StrTmp = ClsVal_Data.Str_Bikou_7
                        Case 225 '備考(入力レイアウト 8)
                            StrTmp = ClsVal_Data.Str_Bikou_8
                        Case 226 '備考(入力レイアウト 9)
                            StrTmp = ClsVal_Data.Str_Bikou_9
                        Case 227 '備考(入力レイアウト 10)
                            StrTmp = ClsVal_Data.Str_Bikou_10
                        Case 228 '照合記入欄

                        Case 229 '照合記入欄.B1
                            ' The collation block starts with a flag, then B1's name and its date
                            ' parts from slot 6. Unlike B1, the B2, D and E groups each start
                            ' directly with a name.
                            StrTmp = ClsVal_Data.Bln_CollationCheck_Date_B1_Syasen
                        Case 230 '照合記入欄.B1の名称
                            StrTmp = ClsVal_Data.Str_CollationCheck_Date_B1_Name
                        Case 231 '照合記入欄.B1-年(和暦)
                            StrTmp = Cls_Manifest.GetPrnYearStr(StrDateStr(6), ClsRef_PPI)
                        Case 232 '照合記入欄.B1-月
                            If Not String.IsNullOrEmpty(StrDateStr(6)) Then
                                StrTmp = (ClsVal_Data.Date_CollationCheck_Date_B1.Month).ToString.PadLeft(2, Space(1))
                            End If
                        Case 233 '照合記入欄.B1-日
                            If Not String.IsNullOrEmpty(StrDateStr(6)) Then
                                StrTmp = (ClsVal_Data.Date_CollationCheck_Date_B1.Day).ToString.PadLeft(2, Space(1))
                            End If
                        Case 234 '照合記入欄.B2.名称
                            StrTmp = ClsVal_Data.Str_CollationCheck_Date_B2_Name
                        Case 235 '照合記入欄.B2.年(和暦)
                            ' Slot 7 is the B2 collation date, used for entries 235 to 237.
                            StrTmp = Cls_Manifest.GetPrnYearStr(StrDateStr(7), ClsRef_PPI)
                        Case 236 '照合記入欄.B2.月
                            If Not String.IsNullOrEmpty(StrDateStr(7)) Then
                                StrTmp = (ClsVal_Data.Date_CollationCheck_Date_B2.Month).ToString.PadLeft(2, Space(1))
                            End If
                        Case 237 '照合記入欄.B2.日
                            If Not String.IsNullOrEmpty(StrDateStr(7)) Then
                                StrTmp = (ClsVal_Data.Date_CollationCheck_Date_B2.Day).ToString.PadLeft(2, Space(1))
                            End If
                        Case 238 '照合記入欄.D
                            StrTmp = ClsVal_Data.Str_CollationCheck_Date_D_Name
                        Case 239 '照合記入欄.D-年(和暦)
                            ' Slot 8 is the D collation date, used for entries 239 to 241.
                            StrTmp = Cls_Manifest.GetPrnYearStr(StrDateStr(8), ClsRef_PPI)
                        Case 240 '照合記入欄.D-月
                            If Not String.IsNullOrEmpty(StrDateStr(8)) Then
                                StrTmp = (ClsVal_Data.Date_CollationCheck_Date_D.Month).ToString.PadLeft(2, Space(1))
                            End If
                        Case 241 '照合記入欄.D-日
                            If Not String.IsNullOrEmpty(StrDateStr(8)) Then
                                StrTmp = (ClsVal_Data.Date_CollationCheck_Date_D.Day).ToString.PadLeft(2, Space(1))
                            End If
                        Case 242 '照合記入欄.E
                            StrTmp = ClsVal_Data.Str_CollationCheck_Date_E_Name
                        Case 243 '照合記入欄.E-年(和暦)
                            ' Slot 9 is the E collation date, the last slot in the array and the
                            ' last date group on the layout.
                            StrTmp = Cls_Manifest.GetPrnYearStr(StrDateStr(9), ClsRef_PPI)
                        Case 244 '照合記入欄.E-月
                            If Not String.IsNullOrEmpty(StrDateStr(9)) Then
                                StrTmp = (ClsVal_Data.Date_CollationCheck_Date_E.Month).ToString.PadLeft(2, Space(1))
                            End If
                        Case 245 '照合記入欄.E-日
                            If Not String.IsNullOrEmpty(StrDateStr(9)) Then
                                StrTmp = (ClsVal_Data.Date_CollationCheck_Date_E.Day).ToString.PadLeft(2, Space(1))
                            End If
                        ' The first index without a case is 246, so entries 0 to 245 are written
                        ' and the method returns here. Because this exit fires on any unhandled
                        ' index, deleting or skipping a case number in the middle would also end
                        ' the method at that gap, and every later entry would be left untouched.
                        Case Else
                            Exit Sub
                    End Select

                    ' EntryItems is read at every index from 0 to 245, so the layout passed in
                    ' must provide an entry at each of those positions. Only the entries'
                    ' Str_PrintData changes; the ClsRef_PPI reference itself is never reassigned.
                    With ClsRef_PPI.EntryItems(IntIdx)
                        ' In sample mode the value computed above is discarded and replaced by the
                        ' entry's own Str_SampleData, heading entries included. The record is
                        ' still read and its dates still formatted first, so ClsVal_Data must be
                        ' usable even when only sample output is wanted.
                        If BlnVal_SampleDataSet = True Then
                            StrTmp = .Str_SampleData
                        End If
                        ' Str_PrintData is always overwritten for every handled index. Nothing
                        ' therefore clears whatever a previous call had put in that entry.
                        .Str_PrintData = StrTmp
                    End With

                    ' The index steps by one per pass, so the cases are visited strictly in
                    ' ascending order from 0 and none is skipped.
                    IntIdx += 1
                Loop

            Catch ex As Exception
                ' Plain Throw rethrows the caught exception without wrapping it, keeping the
                ' original stack trace for the caller.
                Throw
            End Try

        End Sub

    End Class

End Class

' Copies one industrial waste manifest A-slip (transshipment) record into a print layout, one text
' value per layout entry. SetReadDataToPrintData works in two passes. First it turns eleven dates
' of the record into printable strings through Cls_Manifest.GetPrnYMDStr and keeps them in a local
' array. Then it walks the layout's EntryItems by index from 0 to 147, choosing each entry's text
' from a record member or from those date strings. In sample mode each entry gets its own sample
' text instead. The layout object passed in is both an input to the formatting helpers and the
' target that receives the text.
Option Explicit On
Option Compare Binary

Imports DenpyouPrint.NSDSystemTable
Imports System.Xml.Serialization


Partial Public Class NSDManifest
    Implements ICloneable

    ''' <summary>
    ''' マニフェスト_産業廃棄物A票（積替え）
    ''' </summary>
    Partial Public Class NSDManifest_IndustrialWaste_A_Transshipment
        Implements IDisposable



        ''' <summary>取得データを印刷情報にセットする</summary>
        ''' <param name="ClsVal_Data">セット元データ</param>
        ''' <param name="ClsRef_PPI">対象の印刷文字列管理クラス（Out）</param>
        Public Sub SetReadDataToPrintData(ByVal ClsVal_Data As NSDSystemTable.NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info _
                , ByRef ClsRef_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo _
                , Optional ByVal BlnVal_SampleDataSet As Boolean = False)

            ' Fills every print field of ClsRef_PPI from ClsVal_Data, or with each field's sample
            ' text when BlnVal_SampleDataSet is True. ClsRef_PPI is only changed through its
            ' members, never replaced. Any exception is passed on to the caller, so filling
            ' stops at that field. Fields not reached yet keep whatever they held
            ' before the call.
            Try
                ' IntRow1 is the row counter for the second pass and also its Select Case key. It
                ' starts at 0, so the first value written goes to EntryItems(0).
                Dim IntRow1 As Integer = 0
                ' Declared with upper bound 10, so it holds 11 slots (0 to 10), one for each Case
                ' of the date loop below. Later rows read a slot by its fixed index. For example,
                ' slot 6 holds the formatted Date_CollationCheck_Date_B2 and is read only by rows
                ' 133 to 135.
                Dim StrAr_tmp(10) As String
                ' dtmTmp is set to a fresh default Date just below and handed unchanged as the
                ' second argument of every GetPrnYMDStr call in the loop.
                Dim dtmTmp As Date
                ' StrTmp carries the text chosen for the current row, from the Select Case to the
                ' With block that stores it.
                Dim StrTmp As String
                ' DtmYMD is never read before it is assigned. Every index from 0 to 10 in the loop
                ' has a matching Case, so each pass sets it first.
                Dim DtmYMD As DateTime

                '*******************************************************
                'ﾌｫｰﾏｯﾄ変換によって印刷文字列をセットする
                '*******************************************************
                dtmTmp = New Date

                '▼▼▼日付の変換
                For IntFor1 = 0 To StrAr_tmp.Length - 1
                    ' The loop index is the slot in StrAr_tmp. Indices 1 to 3 are the three
                    ' intermediate-treatment delivery dates, read later by rows 97–99, 105–107 and
                    ' 113–115.
                    Select Case IntFor1
                        Case 0
                            DtmYMD = ClsVal_Data.Date_GrantDay
                        Case 1
                            DtmYMD = ClsVal_Data.Date_TrustOfConveyance_1_Date
                        Case 2
                            DtmYMD = ClsVal_Data.Date_TrustOfConveyance_2_Date
                        Case 3
                            DtmYMD = ClsVal_Data.Date_TrustOfConveyance_3_Date
                        Case 4
                            ' Indices 4 and 5 both come from the commission-of-disposal dates.
                            ' Slot 4 (Date1) feeds rows 121–123 and slot 5 (Date2) feeds rows
                            ' 124–126.
                            DtmYMD = ClsVal_Data.Date_CommissionOfDisposal_Date1
                        Case 5
                            DtmYMD = ClsVal_Data.Date_CommissionOfDisposal_Date2
                        Case 6
                            ' Indices 6 to 10 are the collation check dates. Each feeds one triple
                            ' of year, month and day rows between 133 and 147.
                            DtmYMD = ClsVal_Data.Date_CollationCheck_Date_B2
                        Case 7
                            DtmYMD = ClsVal_Data.Date_CollationCheck_Date_B4
                        Case 8
                            DtmYMD = ClsVal_Data.Date_CollationCheck_Date_B6
                        Case 9
                            DtmYMD = ClsVal_Data.Date_CollationCheck_Date_D
                        Case 10
                            DtmYMD = ClsVal_Data.Date_CollationCheck_Date_E
                    End Select
                    ' The layout info goes in with each date, so the formatted text can depend on
                    ' the layout. The result is stored as returned. Later rows only test it for
                    ' Nothing or empty, to decide whether to print the month and day. This
                    ' conversion runs in sample mode too.
                    StrAr_tmp(IntFor1) = Cls_Manifest.GetPrnYMDStr(DtmYMD, dtmTmp, ClsRef_PPI)
                Next

                ' The loop has no counter limit. It ends only in Case Else, once IntRow1 passes
                ' the last listed row (147), or through an exception thrown while filling.
                Do While True
                    ' Resetting StrTmp on each pass makes heading rows, and month or day rows
                    ' whose date string is empty, store Nothing. Without it they would store the
                    ' previous row's text.
                    StrTmp = Nothing

                    ' Each Case number is a fixed position in the layout. Inserting or removing a
                    ' Case shifts every later row onto a different entry. Any new field must keep
                    ' the numbers matched to EntryItems.
                    Select Case IntRow1
                        ' Row 0 assigns nothing, so its entry gets Nothing, or its sample text in
                        ' sample mode. The grant year itself is produced at row 1.
                        Case 0
                            '▼▼▼交付番号(年)
                        Case 1
                            ' GetPrnYearStr gets the already formatted grant date string from slot
                            ' 0, not the Date value. Rows 97, 105, 121, 124, 133, 136, 139, 142
                            ' and 145 do the same with their own slots.
                            StrTmp = Cls_Manifest.GetPrnYearStr(StrAr_tmp(0), ClsRef_PPI)
                        ' Month rows read the month straight from the Date member. The formatted
                        ' string only decides whether it is printed. PadLeft uses the blank
                        ' returned by Space(1), so month 3 becomes " 3" and month 12 stays "12".
                        ' An empty slot 0 leaves the row Nothing.
                        Case 2
                            '▼▼▼交付番号(月)
                            If Not String.IsNullOrEmpty(StrAr_tmp(0)) Then
                                StrTmp = ClsVal_Data.Date_GrantDay.Month.ToString.PadLeft(2, Space(1))
                            End If
                        ' Same rule for the day: day 7 becomes " 7" and day 25 stays "25". It is
                        ' printed only when slot 0 is not empty.
                        Case 3
                            '▼▼▼交付番号(日)
                            If Not String.IsNullOrEmpty(StrAr_tmp(0)) Then
                                StrTmp = ClsVal_Data.Date_GrantDay.Day.ToString.PadLeft(2, Space(1))
                            End If
                        ' The grant number text is copied as it stands, with no padding or
                        ' trimming. The same holds for rows 5 and 6 and the other plain Str_ rows
                        ' below.
                        Case 4
                            '▼▼▼交付番号(番号)
                            StrTmp = ClsVal_Data.Str_GrantNo
                        Case 5
                            '▼▼▼管理番号
                            StrTmp = ClsVal_Data.Str_ReferenceNo
                        Case 6
                            '▼▼▼承認欄
                            StrTmp = ClsVal_Data.Str_Tantousya_Name
                        ' Rows 7, 13, 19, 28, 33, 38, 45, 54, 61, 70, 77, 86, 93, 101, 109, 117,
                        ' 127, 130 and 132 are section headings with no assignment. Each still
                        ' uses up one entry index, and that entry is set to Nothing, or to its
                        ' sample text in sample mode.
                        Case 7
                            '▼▼▼事業者
                        Case 8
                            '▼▼▼事業者(氏名又は名称)
                            StrTmp = ClsVal_Data.Str_Entrepreneur_Name
                        ' Zip code and telephone values here and in the later blocks are printed
                        ' as stored. No separator or digit formatting is added.
                        Case 9
                            '▼▼▼事業者(郵便番号)
                            StrTmp = ClsVal_Data.Str_Entrepreneur_ZipCode
                        Case 10
                            '▼▼▼事業者(電話番号)
                            StrTmp = ClsVal_Data.Str_Entrepreneur_TelNo
                        Case 11
                            '▼▼▼事業者(所在地①)
                            StrTmp = ClsVal_Data.Str_Entrepreneur_Address1
                        Case 12
                            '▼▼▼事業者(所在地②)
                            StrTmp = ClsVal_Data.Str_Entrepreneur_Address2
                        Case 13
                            '▼▼▼事務所
                        Case 14
                            '▼▼▼事務所(名称)
                            StrTmp = ClsVal_Data.Str_Office_Name
                        Case 15
                            '▼▼▼事務所(郵便番号)
                            StrTmp = ClsVal_Data.Str_Office_ZipCode
                        Case 16
                            '▼▼▼事務所(電話番号)
                            StrTmp = ClsVal_Data.Str_Office_TelNo
                        Case 17
                            '▼▼▼事務所(所在地①)
                            StrTmp = ClsVal_Data.Str_Office_Address1
                        Case 18
                            '▼▼▼事務所(所在地②)
                            StrTmp = ClsVal_Data.Str_Office_Address2
                        Case 19
                            '▼▼▼産業廃棄物
                        Case 20
                            '▼▼▼産業廃棄物_種類1
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_Kind1
                        Case 21
                            '▼▼▼産業廃棄物_種類2
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_Kind2
                        Case 22
                            '▼▼▼産業廃棄物_数量
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_Suu
                        Case 23
                            '▼▼▼産業廃棄物_荷姿
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_Nisugata
                        Case 24
                            '▼▼▼産業廃棄物_管理者
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_Name
                        ' A Bln_ member is assigned to the String StrTmp, so the entry receives
                        ' its string conversion. If these members are Boolean, that text is "True"
                        ' or "False". Rows 29–31, 35–36, 39, 46–48, 55, 62–64, 71, 78–80, 87, 94,
                        ' 102, 110 and 118 follow the same pattern.
                        Case 25
                            '▼▼▼産業廃棄物_有害物質含有車専
                            StrTmp = ClsVal_Data.Bln_IndustrialWaste_YuugaiBussitu_Syasen
                        Case 26
                            '▼▼▼産業廃棄物_有害物質
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_YuugaiBussitu
                        Case 27
                            '▼▼▼産業廃棄物_処分方法
                            StrTmp = ClsVal_Data.Str_IndustrialWaste_SyobunHouhou
                        Case 28
                            '▼▼▼中間処理後産業廃棄物
                        Case 29
                            '▼▼▼中間処理後産業廃棄物_処分方法
                            StrTmp = ClsVal_Data.Bln_IntermediateTreatmentIndustrialWaste_1
                        Case 30
                            '▼▼▼中間処理後産業廃棄物_種類
                            StrTmp = ClsVal_Data.Bln_IntermediateTreatmentIndustrialWaste_2
                        Case 31
                            '▼▼▼中間処理後産業廃棄物_車専
                            StrTmp = ClsVal_Data.Bln_IntermediateTreatmentIndustrialWaste_Syasen
                        Case 32
                            '▼▼▼中間処理後産業廃棄物_名称
                            StrTmp = ClsVal_Data.Str_IntermediateTreatmentIndustrialWaste_Name
                        Case 33
                            '▼▼▼最終処分場
                        Case 34
                            '▼▼▼最終処分場_名称
                            StrTmp = ClsVal_Data.Str_PlaceFinalDisposal_Name
                        Case 35
                            '▼▼▼最終処分場_第一種特定
                            StrTmp = ClsVal_Data.Bln_PlaceFinalDisposal_1
                        Case 36
                            '▼▼▼最終処分場_第二種特定
                            StrTmp = ClsVal_Data.Bln_PlaceFinalDisposal_2
                        Case 37
                            '▼▼▼最終処分場_所在地
                            StrTmp = ClsVal_Data.Str_PlaceFinalDisposal_Address
                        ' The three conveyance trustee blocks (rows 38–53, 54–69 and 70–85) share
                        ' one 16-row shape. Each has a heading, a flag, name, zip, telephone, two
                        ' address lines, an office heading, three office flags and five office
                        ' text fields. They differ only in the _1, _2 and _3 member sets.
                        Case 38
                            '▼▼▼運搬受託者①
                        Case 39
                            '▼▼▼運搬受託者①_積
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_1_Syasen
                        Case 40
                            '▼▼▼運搬受託者①_名称
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_1_Name
                        Case 41
                            '▼▼▼運搬受託者①_郵便番号
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_1_ZipCode
                        Case 42
                            '▼▼▼運搬受託者①_電話番号
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_1_Tel
                        Case 43
                            '▼▼▼運搬受託者①_所在地①
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_1_Address1
                        Case 44
                            '▼▼▼運搬受託者①_所在地②
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_1_Address2
                        ' The office sub-block of each trustee starts with its own heading row,
                        ' here 45, and then reads the Office members in the same order in all
                        ' three trustee blocks.
                        Case 45
                            '▼▼▼運搬受託者①_事務所
                        Case 46
                            '▼▼▼運搬受託者①_積
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_1_Office_Syasen
                        Case 47
                            '▼▼▼運搬受託者①_事業場
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_1_Office_DisposalInstitution
                        Case 48
                            '▼▼▼運搬受託者①_積替え
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_1_Office_TransshipmentStorage
                        Case 49
                            '▼▼▼運搬受託者①_事前名称
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_1_Office_Name
                        Case 50
                            '▼▼▼運搬受託者①_事前郵便番号
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_1_Office_ZipCode
                        Case 51
                            '▼▼▼運搬受託者①_事前電話番号
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_1_Office_Tel
                        Case 52
                            '▼▼▼運搬受託者①_事前所在地①
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_1_Office_Address1
                        Case 53
                            '▼▼▼運搬受託者①_事前所在地②
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_1_Office_Address2
                        Case 54
                            '▼▼▼運搬受託者②
                        Case 55
                            '▼▼▼運搬受託者②_積
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_2_Syasen
                        Case 56
                            '▼▼▼運搬受託者②_名称
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_2_Name
                        Case 57
                            '▼▼▼運搬受託者②_郵便番号
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_2_ZipCode
                        Case 58
                            '▼▼▼運搬受託者②_電話番号
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_2_Tel
                        Case 59
                            '▼▼▼運搬受託者②_所在地①
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_2_Address1
                        Case 60
                            '▼▼▼運搬受託者②_所在地②
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_2_Address2
                        Case 61
                            '▼▼▼運搬受託者②_事務所
                        Case 62
                            '▼▼▼運搬受託者②_積
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_2_Office_Syasen
                        Case 63
                            '▼▼▼運搬受託者②_事業場
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_2_Office_DisposalInstitution
                        Case 64
                            '▼▼▼運搬受託者②_積替え
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_2_Office_TransshipmentStorage
                        Case 65
                            '▼▼▼運搬受託者②_事前名称
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_2_Office_Name
                        Case 66
                            '▼▼▼運搬受託者②_事前郵便番号
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_2_Office_ZipCode
                        Case 67
                            '▼▼▼運搬受託者②_事前電話番号
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_2_Office_Tel
                        Case 68
                            '▼▼▼運搬受託者②_事前所在地①
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_2_Office_Address1
                        Case 69
                            '▼▼▼運搬受託者②_事前所在地②
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_2_Office_Address2
                        Case 70
                            '▼▼▼運搬受託者③
                        Case 71
                            '▼▼▼運搬受託者③_積
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_3_Syasen
                        Case 72
                            '▼▼▼運搬受託者③_名称
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_3_Name
                        Case 73
                            '▼▼▼運搬受託者③_郵便番号
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_3_ZipCode
                        Case 74
                            '▼▼▼運搬受託者③_電話番号
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_3_Tel
                        Case 75
                            '▼▼▼運搬受託者③_所在地①
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_3_Address1
                        Case 76
                            '▼▼▼運搬受託者③_所在地②
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_3_Address2
                        Case 77
                            '▼▼▼運搬受託者③_事務所
                        Case 78
                            '▼▼▼運搬受託者③_積
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_3_Office_Syasen
                        Case 79
                            '▼▼▼運搬受託者③_事業場
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_3_Office_DisposalInstitution
                        Case 80
                            '▼▼▼運搬受託者③_積替え
                            StrTmp = ClsVal_Data.Bln_ConveyanceTrustee_3_Office_TransshipmentStorage
                        Case 81
                            '▼▼▼運搬受託者③_事前名称
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_3_Office_Name
                        Case 82
                            '▼▼▼運搬受託者③_事前郵便番号
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_3_Office_ZipCode
                        Case 83
                            '▼▼▼運搬受託者③_事前電話番号
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_3_Office_Tel
                        Case 84
                            '▼▼▼運搬受託者③_事前所在地①
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_3_Office_Address1
                        Case 85
                            '▼▼▼運搬受託者③_事前所在地②
                            StrTmp = ClsVal_Data.Str_ConveyanceTrustee_3_Office_Address2
                        ' Rows 86 to 92 fill the disposal trustee: a heading, one flag, then name,
                        ' zip, telephone and two address lines, as in the trustee blocks but
                        ' without an office part.
                        Case 86
                            '▼▼▼処分受託者
                        Case 87
                            '▼▼▼処分受託者_積
                            StrTmp = ClsVal_Data.Bln_DisposalTrustee_Syasen
                        Case 88
                            '▼▼▼処分受託者_名称
                            StrTmp = ClsVal_Data.Str_DisposalTrustee_Name
                        Case 89
                            '▼▼▼処分受託者_郵便番号
                            StrTmp = ClsVal_Data.Str_DisposalTrustee_ZipCode
                        Case 90
                            '▼▼▼処分受託者_電話番号
                            StrTmp = ClsVal_Data.Str_DisposalTrustee_Tel
                        Case 91
                            '▼▼▼処分受託者_所在地①
                            StrTmp = ClsVal_Data.Str_DisposalTrustee_Address1
                        Case 92
                            '▼▼▼処分受託者_所在地②
                            StrTmp = ClsVal_Data.Str_DisposalTrustee_Address2
                        ' Rows 93–100, 101–108 and 109–116 repeat one 8-row shape for the three
                        ' intermediate-treatment entrustments. Each has a heading, a flag, two
                        ' name lines, year, month, day and a quantity. They use slots 1, 2 and 3
                        ' of StrAr_tmp in turn.
                        Case 93
                            '▼▼中間処理業者(再生含む)への委託
                        Case 94
                            '▼▼▼中間処理業者(再生含む)への委託①_積
                            StrTmp = ClsVal_Data.Bln_TrustOfConveyance_1_Syasen
                        Case 95
                            '▼▼▼中間処理業者(再生含む)への委託①_名称１
                            StrTmp = ClsVal_Data.Str_TrustOfConveyance_1_Name1
                        Case 96
                            '▼▼▼中間処理業者(再生含む)への委託①_名称２
                            StrTmp = ClsVal_Data.Str_TrustOfConveyance_1_Name2
                        Case 97
                            '▼▼▼中間処理業者(再生含む)への委託①_交付年月日
                            StrTmp = Cls_Manifest.GetPrnYearStr(StrAr_tmp(1), ClsRef_PPI)
                        Case 98
                            '▼▼▼中間処理業者(再生含む)への委託①_交付年月日_月
                            If Not String.IsNullOrEmpty(StrAr_tmp(1)) Then
                                StrTmp = ClsVal_Data.Date_TrustOfConveyance_1_Date.Month.ToString.PadLeft(2, Space(1))
                            End If
                        Case 99
                            '▼▼▼中間処理業者(再生含む)への委託①_交付年月日_日
                            If Not String.IsNullOrEmpty(StrAr_tmp(1)) Then
                                StrTmp = ClsVal_Data.Date_TrustOfConveyance_1_Date.Day.ToString.PadLeft(2, Space(1))
                            End If
                        ' The quantity is copied as stored text, so units or number formatting
                        ' must already be in the member.
                        Case 100
                            '▼▼▼中間処理業者(再生含む)への委託①_運搬数量
                            StrTmp = ClsVal_Data.Str_TrustOfConveyance_1_Suu
                        Case 101
                            '▼▼中間処理委託②
                        Case 102
                            '▼▼▼中間処理業者(再生含む)への委託②_積
                            StrTmp = ClsVal_Data.Bln_TrustOfConveyance_2_Syasen
                        Case 103
                            '▼▼▼中間処理業者(再生含む)への委託②_名称１
                            StrTmp = ClsVal_Data.Str_TrustOfConveyance_2_Name1
                        Case 104
                            '▼▼▼中間処理業者(再生含む)への委託②_名称２
                            StrTmp = ClsVal_Data.Str_TrustOfConveyance_2_Name2
                        Case 105
                            '▼▼▼中間処理業者(再生含む)への委託②_交付年月日
                            StrTmp = Cls_Manifest.GetPrnYearStr(StrAr_tmp(2), ClsRef_PPI)
                        Case 106
                            '▼▼▼中間処理業者(再生含む)への委託②_交付年月日_月
                            If Not String.IsNullOrEmpty(StrAr_tmp(2)) Then
                                StrTmp = ClsVal_Data.Date_TrustOfConveyance_2_Date.Month.ToString.PadLeft(2, Space(1))
                            End If
                        Case 107
                            '▼▼▼中間処理業者(再生含む)への委託②_交付年月日_日
                            If Not String.IsNullOrEmpty(StrAr_tmp(2)) Then
                                StrTmp = ClsVal_Data.Date_TrustOfConveyance_2_Date.Day.ToString.PadLeft(2, Space(1))
                            End If
                        Case 108
                            '▼▼▼中間処理業者(再生含む)への委託②_運搬数量
                            StrTmp = ClsVal_Data.Str_TrustOfConveyance_2_Suu
                        Case 109
                            '▼▼中間処理委託③
                        Case 110
                            '▼▼▼中間処理業者(再生含む)への委託③_積
                            StrTmp = ClsVal_Data.Bln_TrustOfConveyance_3_Syasen
                        Case 111
                            '▼▼▼中間処理業者(再生含む)への委託③_名称１
                            StrTmp = ClsVal_Data.Str_TrustOfConveyance_3_Name1
                        Case 112
                            '▼▼▼中間処理業者(再生含む)への委託③_名称２
                            StrTmp = ClsVal_Data.Str_TrustOfConveyance_3_Name2
                        ' Unlike the other year rows, the year here is the first two characters of
                        ' slot 3, cut directly, without calling GetPrnYearStr. A non-empty slot
                        ' shorter than two characters makes Substring throw
                        ' ArgumentOutOfRangeException, and filling stops at this row.
                        Case 113
                            '▼▼▼中間処理業者(再生含む)への委託③_交付年月日_令和年度
                            If Not String.IsNullOrEmpty(StrAr_tmp(3)) Then
                                '年を２桁にして印字
                                StrTmp = StrAr_tmp(3).Substring(0, 2)
                            End If
                        Case 114
                            '▼▼▼中間処理業者(再生含む)への委託③_交付年月日
                            If Not String.IsNullOrEmpty(StrAr_tmp(3)) Then
                                StrTmp = ClsVal_Data.Date_TrustOfConveyance_3_Date.Month.ToString.PadLeft(2, Space(1))
                            End If
                        Case 115
                            '▼▼▼中間処理業者(再生含む)への委託③_交付年月日_日
                            If Not String.IsNullOrEmpty(StrAr_tmp(3)) Then
                                StrTmp = ClsVal_Data.Date_TrustOfConveyance_3_Date.Day.ToString.PadLeft(2, Space(1))
                            End If
                        Case 116
                            '▼▼▼中間処理業者(再生含む)への委託③_運搬数量
                            StrTmp = ClsVal_Data.Str_TrustOfConveyance_3_Suu
                        ' Rows 117 to 123 fill the commission-completed block. Its date comes from
                        ' slot 4 (Date_CommissionOfDisposal_Date1), with the same empty-slot
                        ' gating for the month and day rows.
                        Case 117
                            '▼▼全ての中間処理・処分の委託が完了
                        Case 118
                            '▼▼▼全ての中間処理・処分の委託が完了_積
                            StrTmp = ClsVal_Data.Bln_CommissionOfDisposal_Syasen
                        Case 119
                            '▼▼▼全ての中間処理・処分の委託が完了_名称１
                            StrTmp = ClsVal_Data.Str_CommissionOfDisposal_Name1
                        Case 120
                            '▼▼▼全ての中間処理・処分の委託が完了_名称２
                            StrTmp = ClsVal_Data.Str_CommissionOfDisposal_Name2
                        Case 121
                            '▼▼▼全ての中間処理・処分の委託が完了_交付年月日
                            StrTmp = Cls_Manifest.GetPrnYearStr(StrAr_tmp(4), ClsRef_PPI)
                        Case 122
                            '▼▼▼全ての中間処理・処分の委託が完了_交付年月日_月
                            If Not String.IsNullOrEmpty(StrAr_tmp(4)) Then
                                StrTmp = ClsVal_Data.Date_CommissionOfDisposal_Date1.Month.ToString.PadLeft(2, Space(1))
                            End If
                        Case 123
                            '▼▼▼全ての中間処理・処分の委託が完了_交付年月日_日
                            If Not String.IsNullOrEmpty(StrAr_tmp(4)) Then
                                StrTmp = ClsVal_Data.Date_CommissionOfDisposal_Date1.Day.ToString.PadLeft(2, Space(1))
                            End If
                        ' The disposal end date uses slot 5, filled from
                        ' Date_CommissionOfDisposal_Date2, and the member Date2 itself for the
                        ' month and day.
                        Case 124
                            '▼▼▼処分終了年月日（年）
                            StrTmp = Cls_Manifest.GetPrnYearStr(StrAr_tmp(5), ClsRef_PPI)
                        Case 125
                            '▼▼▼処分終了年月日（月）
                            If Not String.IsNullOrEmpty(StrAr_tmp(5)) Then
                                StrTmp = ClsVal_Data.Date_CommissionOfDisposal_Date2.Month.ToString.PadLeft(2, Space(1))
                            End If
                        Case 126
                            '▼▼▼処分終了年月日（日）
                            If Not String.IsNullOrEmpty(StrAr_tmp(5)) Then
                                StrTmp = ClsVal_Data.Date_CommissionOfDisposal_Date2.Day.ToString.PadLeft(2, Space(1))
                            End If
                        ' Rows 127 to 129 fill the place where final disposal was done. These are
                        ' different members from the planned final disposal site in rows 33 to 37.
                        Case 127
                            '▼▼最終処分の場所
                        Case 128
                            '▼▼▼最終処分の場所_名称
                            StrTmp = ClsVal_Data.Str_PlaceWhichPerformedFinalDisposal_Name
                        Case 129
                            '▼▼▼最終処分の場所_所在地
                            StrTmp = ClsVal_Data.Str_PlaceWhichPerformedFinalDisposal_Address
                        ' Row 130 is a heading only. The text under it, at row 131, comes from
                        ' Str_Bikou.
                        Case 130
                            '▼▼特別管理産業廃棄物の管理上の注意
                        Case 131
                            '▼▼▼Ｆ
                            StrTmp = ClsVal_Data.Str_Bikou
                        ' Rows 132 to 135 fill the B slip return date from slot 6 and
                        ' Date_CollationCheck_Date_B2.
                        Case 132
                            '▼B票回付日
                        Case 133
                            '▼B票回付日(年)
                            StrTmp = Cls_Manifest.GetPrnYearStr(StrAr_tmp(6), ClsRef_PPI)
                        Case 134
                            '▼B票回付日(月)
                            If Not String.IsNullOrEmpty(StrAr_tmp(6)) Then
                                StrTmp = ClsVal_Data.Date_CollationCheck_Date_B2.Month.ToString.PadLeft(2, Space(1))
                            End If
                        Case 135
                            '▼B票回付日(日)
                            If Not String.IsNullOrEmpty(StrAr_tmp(6)) Then
                                StrTmp = ClsVal_Data.Date_CollationCheck_Date_B2.Day.ToString.PadLeft(2, Space(1))
                            End If
                        ' Rows 136–138 read slot 7 (Date_B4) and rows 139–141 read slot 8
                        ' (Date_B6). Both triples carry the same C heading text, so tell them
                        ' apart by the slot they read.
                        Case 136
                            '▼C票回付日(年)
                            StrTmp = Cls_Manifest.GetPrnYearStr(StrAr_tmp(7), ClsRef_PPI)
                        Case 137
                            '▼C票回付日(月)
                            If Not String.IsNullOrEmpty(StrAr_tmp(7)) Then
                                StrTmp = ClsVal_Data.Date_CollationCheck_Date_B4.Month.ToString.PadLeft(2, Space(1))
                            End If
                        Case 138
                            '▼C票回付日(日)
                            If Not String.IsNullOrEmpty(StrAr_tmp(7)) Then
                                StrTmp = ClsVal_Data.Date_CollationCheck_Date_B4.Day.ToString.PadLeft(2, Space(1))
                            End If
                        Case 139
                            '▼C票回付日(年)
                            StrTmp = Cls_Manifest.GetPrnYearStr(StrAr_tmp(8), ClsRef_PPI)
                        Case 140
                            '▼C票回付日(月)
                            If Not String.IsNullOrEmpty(StrAr_tmp(8)) Then
                                StrTmp = ClsVal_Data.Date_CollationCheck_Date_B6.Month.ToString.PadLeft(2, Space(1))
                            End If
                        Case 141
                            '▼C票回付日(日)
                            If Not String.IsNullOrEmpty(StrAr_tmp(8)) Then
                                StrTmp = ClsVal_Data.Date_CollationCheck_Date_B6.Day.ToString.PadLeft(2, Space(1))
                            End If
                        ' The D slip date rows read slot 9 and Date_CollationCheck_Date_D.
                        Case 142
                            '▼D票送付日(年)
                            StrTmp = Cls_Manifest.GetPrnYearStr(StrAr_tmp(9), ClsRef_PPI)
                        Case 143
                            '▼D票送付日(月)
                            If Not String.IsNullOrEmpty(StrAr_tmp(9)) Then
                                StrTmp = ClsVal_Data.Date_CollationCheck_Date_D.Month.ToString.PadLeft(2, Space(1))
                            End If
                        Case 144
                            '▼D票送付日(日)
                            If Not String.IsNullOrEmpty(StrAr_tmp(9)) Then
                                StrTmp = ClsVal_Data.Date_CollationCheck_Date_D.Day.ToString.PadLeft(2, Space(1))
                            End If
                        ' The E slip date rows read slot 10 and Date_CollationCheck_Date_E. Row
                        ' 147 is the last one filled.
                        Case 145
                            '▼E票送付日(年)
                            StrTmp = Cls_Manifest.GetPrnYearStr(StrAr_tmp(10), ClsRef_PPI)
                        Case 146
                            '▼E票送付日(月)
                            If Not String.IsNullOrEmpty(StrAr_tmp(10)) Then
                                StrTmp = ClsVal_Data.Date_CollationCheck_Date_E.Month.ToString.PadLeft(2, Space(1))
                            End If
                        Case 147
                            '▼E票送付日(日)
                            If Not String.IsNullOrEmpty(StrAr_tmp(10)) Then
                                StrTmp = ClsVal_Data.Date_CollationCheck_Date_E.Day.ToString.PadLeft(2, Space(1))
                            End If
                        ' Reached when IntRow1 is 148. The loop ends before the With block runs,
                        ' so nothing is written for this index or any higher one.
                        Case Else
                            '▼▼▼対象のインデックスがない場合
                            Exit Do
                    End Select

                    ' IntRow1 is both the Select Case key and the index into EntryItems, so the
                    ' case numbers must follow the layout's field order. EntryItems needs at least
                    ' 148 items (0 to 147). If it has fewer, the out-of-range index ends the fill
                    ' through the exception passed on to the caller.
                    With ClsRef_PPI.EntryItems(IntRow1)
                        ' In sample mode the row's chosen value is thrown away here. Every Case
                        ' above has still read ClsVal_Data and the date loop has still run, so
                        ' ClsVal_Data must not be Nothing even when only sample text is printed.
                        If BlnVal_SampleDataSet = True Then
                            StrTmp = .Str_SampleData
                        End If
                        ' Str_PrintData is overwritten on every row, including with Nothing. Text
                        ' left from an earlier fill of the same layout is always replaced for rows
                        ' 0 to 147.
                        .Str_PrintData = StrTmp
                    End With


                    '次の行へ
                    IntRow1 += 1
                Loop

            Catch ex As Exception
                ' A bare Throw passes the same exception object on with its original stack trace.
                ' Nothing is rolled back, so entries already written keep their new text.
                Throw
            End Try

        End Sub

    End Class

End Class

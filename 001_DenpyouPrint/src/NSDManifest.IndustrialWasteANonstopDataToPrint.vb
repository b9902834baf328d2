Imports DenpyouPrint.NSDManifest

Partial Public Class NSDManifest
    Implements ICloneable
    Partial Public Class NSDManifest_IndustrialWaste_A_Nonstop
        Implements IDisposable

#Region "伝票へのデータセット"

        ''' <summary>
        ''' 伝票データセット
        ''' </summary>
        ''' <param name="ClsVal_Data">データソース</param>
        ''' <param name="ClsRef_PPI">プリンターへのレイアウト情報</param>
        ''' <param name="BlnVal_SampleDataSet">サンプルデータのセット指示</param>
        Public Sub SetReadDataToPrintData(ByVal ClsVal_Data As NSDSystemTable.NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info, ByRef ClsRef_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo, _
                               Optional ByVal BlnVal_SampleDataSet As Boolean = False)

            ' Int_FLG is both the Case value and the EntryItems index, so each Case number must
            ' equal the position of its field in the layout.
            Dim Int_FLG As Integer
            ' Int_Cnt is used only by the date pass. It picks both the Date property that is read
            ' and the Str_DATEDATA slot that receives the formatted string, so the slot number and
            ' the property must stay paired in the Select Case below.
            Dim Int_Cnt As Integer
            ' Out_Date carries one Date at a time from ClsVal_Data into GetPrnYMDStr. It is not
            ' reset between passes, so a slot index that had no Case would quietly format the date
            ' read on the previous pass.
            Dim Out_Date As Date

            ' Any exception ends the method and is passed on to the caller. Entries already written keep their
            ' new data, and later ones are left as they were.
            Try

                ' Numbering starts at 0 so that the first pass of the Do loop writes
                ' EntryItems(0). The loop only counts upward by one, so any other start would
                ' leave the lower entries untouched.
                Int_FLG = 0

                ' Upper bound 6 gives seven slots, one per date read in the loop below. Index 0 is
                ' the grant date, 1 the conveyance commission, 2 and 3 the disposal commissions,
                ' and 4 to 6 the collation checks.
                Dim Str_DATEDATA(6) As String
                ' Nothing for a Date is DateTime.MinValue (0001-01-01 00:00:00). It is passed
                ' along with every date to GetPrnYMDStr.
                Dim Date_NullCheck As Date = Nothing

                '日付ワークの生成
                For Int_Cnt = 0 To Str_DATEDATA.Length - 1
                    ' The loop bound comes from the array length. Adding a date therefore means
                    ' enlarging Str_DATEDATA and adding a matching Case here; otherwise the new
                    ' slot would repeat the previous Out_Date.
                    Select Case Int_Cnt
                        ' Slot 0 is read again by fields 1 to 3 of the print loop.
                        Case 0
                            '交付年月日
                            Out_Date = ClsVal_Data.Date_GrantDay
                        ' Slot 1 is read again by fields 130 to 132.
                        Case 1
                            '収集運搬受託者への処分を委託した年月日
                            Out_Date = ClsVal_Data.Date_TrustOfConveyance_Day
                        ' Slot 2 is read again by fields 138 to 140.
                        Case 2
                            '処分受託者による処分を委託した年月日
                            Out_Date = ClsVal_Data.Date_CommissionOfDisposal_Day1
                        ' Slot 3 is read again by fields 141 to 143, a second date block with the
                        ' same layout as slot 2.
                        Case 3
                            '処分受託者による処分を委託した年月日
                            Out_Date = ClsVal_Data.Date_CommissionOfDisposal_Day2
                        ' Slot 4 is read again by fields 149 to 151.
                        Case 4
                            '運搬された状況及び処分された状況の確認+処分が終了した旨
                            Out_Date = ClsVal_Data.Date_CollationCheck_Day1
                        Case 5
                            ' Slot 5 is read again by fields 152 to 154.
                            Out_Date = ClsVal_Data.Date_CollationCheck_Day2
                        Case 6
                            ' Slot 6 is read again by fields 155 to 157, the last date block in
                            ' the layout.
                            Out_Date = ClsVal_Data.Date_CollationCheck_Day3
                    End Select

                    ' Later steps use this string in two ways: they test whether it is empty, and
                    ' they pass it to GetPrnYearStr for the year. Month and day are read again
                    ' from the Date field itself.
                    Str_DATEDATA(Int_Cnt) = Cls_Manifest.GetPrnYMDStr(Out_Date, Date_NullCheck, ClsRef_PPI)
                Next
                '------------------------------------------------------------------------------

                '------------------------------------------------------------------------------
                'マニフェストの種類　
                '-----------------

                Dim Int_Syurui As Integer = 0     '0=処分受託者記載欄以降が通常の産廃マニ,1=処分受託者記載欄以降が中間処理産業廃棄物のマニ

                ' Nothing, "", non-numeric text and any value other than 0 or 1 all end up as
                ' subtype 0.
                If IsNothing(ClsVal_Data.Str_DenpyouSubKind) = False Then
                    ' The expression is read as (Str_DenpyouSubKind = "") = True. An empty string
                    ' therefore takes this empty branch, and Int_Syurui keeps its default of 0.
                    If ClsVal_Data.Str_DenpyouSubKind = "" = True Then
                        'デフォルトは通常の産廃マニ
                    Else
                        ' IsNumeric also accepts decimals and values beyond Integer range. CInt
                        ' rounds half to even, so "0.6" gives 1 and "1.5" gives 2, which then
                        ' falls back to 0. A value such as "3000000000" passes IsNumeric but makes
                        ' CInt throw OverflowException, so no field is filled.
                        If IsNumeric(ClsVal_Data.Str_DenpyouSubKind) = True Then
                            ' For example, "1" gives 1 and "0" gives 0. "2" also passes IsNumeric
                            ' and becomes 2 here, but the Select Case below resets it to 0.
                            Int_Syurui = CInt(ClsVal_Data.Str_DenpyouSubKind)
                        End If
                    End If
                End If

                ' Only 0 and 1 are kept; every other number is reset to 0 here.
                Select Case Int_Syurui
                    ' From here on, Int_Syurui is only read. Every gated case in the field loop
                    ' compares against it. Subtype 0 fills fields 64, 65, 82 to 85 and 89. Subtype
                    ' 1 fills fields 158, 159 and 164 to 167 instead.
                    Case 0
                        '通常の産廃
                    Case 1
                        '中間処理産業廃棄物
                    Case Else
                        '初期状態は通常の産廃
                        Int_Syurui = 0

                End Select

                '------------------------------------------------------------------------------
                '初期データをセットします。

                Dim Str_Data As String
                ' When True, sample text is not substituted for the current field. The field keeps
                ' whatever Str_Data holds, which for most gated cases is Nothing.
                Dim Flg_SobiKijyutuCheck As Boolean

                ' Runs with Int_FLG = 0, 1, 2, ... and stops at the first number that has no Case.
                ' Cases 0 to 167 all exist, so the loop ends at 168. A new field number must
                ' follow 167 directly, or it is never reached.
                Do

                    ' Int_Year is declared inside the loop without an initializer, so VB keeps its
                    ' value from one pass to the next. Each case assigns it before reading it, so
                    ' no old value reaches the output. Despite its name, it holds a month or a
                    ' day.
                    Dim Int_Year As Integer

                    '変数リセット
                    Str_Data = Nothing
                    ' Both resets are needed on every pass. The '空欄' cases assign nothing, so
                    ' without the resets they would inherit the previous field's text or flag.
                    Flg_SobiKijyutuCheck = False

                    ' Case order does not affect matching. 158, 159 and 160 to 167 are placed
                    ' among the lower numbers, next to their counterpart fields.
                    Select Case Int_FLG
                        ' Field 0 is not flagged. It prints Nothing in normal mode and the
                        ' layout's sample text in preview mode.
                        Case 0
                        'デフォルトは空白のままとする

                        Case 1
                            ' Cases 1 to 3 print the grant date as year, month and day. Month and
                            ' day stay blank when the formatted date string is empty.
                            Str_Data = Cls_Manifest.GetPrnYearStr(Str_DATEDATA(0), ClsRef_PPI)
                        ' The month comes straight from Date_GrantDay. For example, a grant day of
                        ' 5 March gives " 3" here and " 5" in the next case.
                        Case 2
                            ' Int_Year holds the month here. PadLeft pads to width 2 with a space,
                            ' so 3 becomes " 3" and 12 stays "12".
                            If String.IsNullOrEmpty(Str_DATEDATA(0)) = False Then
                                ' Month is always 1 to 12, so padding to width 2 adds at most one
                                ' leading space and never truncates.
                                Int_Year = ClsVal_Data.Date_GrantDay.Month
                                ' Space(1) returns a one-character string. CChar takes that
                                ' character as the pad character for PadLeft.
                                Str_Data = Int_Year.ToString.PadLeft(2, CChar(Space(1)))
                            End If

                        Case 3
                            ' The day field is gated on the same slot as the month. Year, month
                            ' and day therefore print or stay blank together, as far as the month
                            ' and day parts go.
                            If String.IsNullOrEmpty(Str_DATEDATA(0)) = False Then
                                ' Day is always 1 to 31. For example, 9 becomes " 9" and 28 stays
                                ' "28".
                                Int_Year = ClsVal_Data.Date_GrantDay.Day
                                Str_Data = Int_Year.ToString.PadLeft(2, CChar(Space(1)))
                            End If
                        Case 4
                            ' String fields are passed through unchanged. A Nothing value stays
                            ' Nothing in normal printing.
                            Str_Data = ClsVal_Data.Str_GrantNo
                        Case 5
                            Str_Data = ClsVal_Data.Str_ReferenceNo
                        Case 6
                            Str_Data = ClsVal_Data.Str_Tantousya_Name
                        ' Blank cases leave Str_Data as Nothing and the flag as False. Normal
                        ' printing writes Nothing, and preview writes the sample text.
                        Case 7
                        '空欄
                        Case 8
                            ' Fields 8 to 12 take the entrepreneur's name, postcode, phone and two
                            ' address lines, in the order the layout expects.
                            Str_Data = ClsVal_Data.Str_Entrepreneur_Name
                        Case 9
                            Str_Data = ClsVal_Data.Str_Entrepreneur_ZipCode
                        Case 10
                            Str_Data = ClsVal_Data.Str_Entrepreneur_TelNo
                        Case 11
                            Str_Data = ClsVal_Data.Str_Entrepreneur_Address1
                        Case 12
                            Str_Data = ClsVal_Data.Str_Entrepreneur_Address2
                        Case 13
                        '空欄
                        Case 14
                            ' Fields 14 to 18 follow the same order as fields 8 to 12, using the
                            ' office values.
                            Str_Data = ClsVal_Data.Str_Office_Name
                        Case 15
                            Str_Data = ClsVal_Data.Str_Office_ZipCode
                        Case 16
                            Str_Data = ClsVal_Data.Str_Office_TelNo
                        Case 17
                            Str_Data = ClsVal_Data.Str_Office_Address1
                        Case 18
                            Str_Data = ClsVal_Data.Str_Office_Address2
                        Case 19
                        '空欄
                        Case 20
                            ' Boolean flags go into the String Str_Data by implicit conversion,
                            ' which gives "True" or "False".
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind_ALL_1
                        Case 21
                            ' Fields 21 to 44 each take one flag or name from the first kind
                            ' group. None of them depends on the subtype.
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind1_0100
                        Case 22
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind1_0200
                        Case 23
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind1_0300
                        Case 24
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind1_0400
                        Case 25
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind1_0500
                        Case 26
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind1_0600
                        Case 27
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind1_0700
                        Case 28
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind1_0800
                        Case 29
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind1_0900
                        Case 30
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind1_1000
                        Case 31
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind1_1100
                        Case 32
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind1_1200
                        Case 33
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind1_1300
                        Case 34
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind1_1400
                        Case 35
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind1_1500
                        Case 36
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind1_1600
                        Case 37
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind1_1700
                        Case 38
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind1_1800
                        Case 39
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind1_1900
                        Case 40
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind1_4000
                        Case 41
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind1_Space1
                        Case 42
                            Str_Data = ClsVal_Data.Str_IndustrialWaste_Kind1_Space1_Name
                        Case 43
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind1_Space2
                        Case 44
                            Str_Data = ClsVal_Data.Str_IndustrialWaste_Kind1_Space2_Name
                        Case 45
                            ' Field 45 starts the second kind group. Fields 46 to 63 below are
                            ' filled for either subtype.
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind_ALL_2
                        Case 46
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_7000
                        Case 47
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_7010
                        Case 48
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_7100
                        Case 49
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_7110
                        Case 50
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_7200
                        Case 51
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_7210
                        Case 52
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_7300
                        Case 53
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_7410
                        Case 54
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_7421
                        Case 55
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_7422
                        Case 56
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_7423
                        Case 57
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_7424
                        Case 58
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_7425
                        Case 59
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_7426
                        Case 60
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_7427
                        Case 61
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_7428
                        Case 62
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_7429
                        Case 63
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_7430
                        ' Field 159 is filled only for subtype 1.
                        Case 159
                            ' With subtype 1, the stored flag prints as "True" or "False". With
                            ' subtype 0, the flagged field keeps Nothing even in preview.
                            If Int_Syurui = 1 Then
                                Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_7440
                            Else
                                ' Setting the flag here is the only thing that stops the sample
                                ' text from filling this field in preview mode.
                                Flg_SobiKijyutuCheck = True
                            End If

                            '通常産廃
                        Case 64
                            ' Fields 64 and 65 are filled only for subtype 0.
                            If Int_Syurui = 0 Then
                                ' With subtype 1, this field gets neither data nor sample text.
                                ' The entry prints Nothing in both modes.
                                Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_Space1
                            Else
                                Flg_SobiKijyutuCheck = True
                            End If
                        Case 65
                            If Int_Syurui = 0 Then
                                Str_Data = ClsVal_Data.Str_IndustrialWaste_Kind2_Space1_Name
                            Else
                                Flg_SobiKijyutuCheck = True
                            End If

                        Case 66
                            ' Fields 66 to 71 are filled for both subtypes, unlike the first space
                            ' pair in fields 64 and 65.
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_Space2
                        Case 67
                            Str_Data = ClsVal_Data.Str_IndustrialWaste_Kind2_Space2_Name
                        Case 68
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_Space3
                        Case 69
                            Str_Data = ClsVal_Data.Str_IndustrialWaste_Kind2_Space3_Name
                        Case 70
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind2_Space4
                        Case 71
                            Str_Data = ClsVal_Data.Str_IndustrialWaste_Kind2_Space4_Name
                        Case 72
                            ' Fields 72 to 81 are always filled from their stored values. Each
                            ' Str_ property is passed as it stands.
                            Str_Data = ClsVal_Data.Str_Kind_Suu1
                        Case 73
                            Str_Data = ClsVal_Data.Str_Kind_Suu2
                        Case 74
                            Str_Data = ClsVal_Data.Str_Kind_Nisugata1
                        Case 75
                            Str_Data = ClsVal_Data.Str_Kind_Nisugata2
                        Case 76
                            Str_Data = ClsVal_Data.Str_Kind_SangyouHaikibutu_Name
                        Case 77
                            Str_Data = ClsVal_Data.Bln_Kind_YuugaiBussitu_Syasen
                        Case 78
                            Str_Data = ClsVal_Data.Str_Kind_YuugaiBussitu1
                        Case 79
                            Str_Data = ClsVal_Data.Str_Kind_YuugaiBussitu2
                        Case 80
                            Str_Data = ClsVal_Data.Str_Kind_SyobunHouhou1
                        Case 81
                            Str_Data = ClsVal_Data.Str_Kind_SyobunHouhou2
                            '通常産廃
                        Case 82
                            ' The remark values go to fields 82 to 85 for subtype 0 and to fields
                            ' 164 to 167 for subtype 1. Whichever set is not in use gets neither
                            ' data nor sample text.
                            If Int_Syurui = 0 Then
                                ' Bln_Kind_Bikou_Syasen is read by two cases, this one and field
                                ' 164. The subtype makes sure that only one of them receives the
                                ' value.
                                Str_Data = ClsVal_Data.Bln_Kind_Bikou_Syasen
                            Else
                                Flg_SobiKijyutuCheck = True
                            End If

                        Case 160
                            ' Fields 160 to 163 receive the stored value for either subtype. The
                            ' subtype check below only decides whether sample text may replace it.
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind3_1
                            '中間処理
                            If Int_Syurui <> 1 Then
                                ' Example for subtype 0 with Bln_IndustrialWaste_Kind3_1 set to
                                ' True: field 160 prints "True" in normal mode. Because the field
                                ' is flagged, preview also shows "True" instead of the sample
                                ' text.
                                Flg_SobiKijyutuCheck = True
                            End If
                        Case 161
                            ' Fields 161 to 163 repeat the rule of field 160 for the next three
                            ' flags.
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind3_2
                            '中間処理
                            If Int_Syurui <> 1 Then
                                Flg_SobiKijyutuCheck = True
                            End If
                        Case 162
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind3_3
                            '中間処理
                            If Int_Syurui <> 1 Then
                                Flg_SobiKijyutuCheck = True
                            End If
                        Case 163
                            Str_Data = ClsVal_Data.Bln_IndustrialWaste_Kind3_4
                            '中間処理
                            If Int_Syurui <> 1 Then
                                Flg_SobiKijyutuCheck = True
                            End If

                            '通常産廃
                        Case 83
                            If Int_Syurui = 0 Then
                                ' Fields 83 to 85 pair one to one with fields 165 to 167. The same
                                ' Bikou value goes to the field for the current subtype, and the
                                ' other field of the pair stays Nothing.
                                Str_Data = ClsVal_Data.Str_Kind_Bikou1
                            Else
                                Flg_SobiKijyutuCheck = True
                            End If
                        Case 84
                            If Int_Syurui = 0 Then
                                Str_Data = ClsVal_Data.Str_Kind_Bikou2
                            Else
                                Flg_SobiKijyutuCheck = True
                            End If
                        Case 85
                            If Int_Syurui = 0 Then
                                Str_Data = ClsVal_Data.Str_Kind_Bikou3
                            Else
                                Flg_SobiKijyutuCheck = True
                            End If

                            '中間処理産業廃棄物
                        Case 164
                            If Int_Syurui = 1 Then
                                ' Example for subtype 1 with the flag set to True: field 82 is
                                ' flagged and prints Nothing, while this field prints "True".
                                Str_Data = ClsVal_Data.Bln_Kind_Bikou_Syasen
                            Else
                                Flg_SobiKijyutuCheck = True
                            End If
                        Case 165
                            If Int_Syurui = 1 Then
                                ' With subtype 0, fields 164 to 167 print Nothing in both modes.
                                Str_Data = ClsVal_Data.Str_Kind_Bikou1
                            Else
                                Flg_SobiKijyutuCheck = True
                            End If
                        Case 166
                            If Int_Syurui = 1 Then
                                Str_Data = ClsVal_Data.Str_Kind_Bikou2
                            Else
                                Flg_SobiKijyutuCheck = True
                            End If
                        Case 167
                            If Int_Syurui = 1 Then
                                Str_Data = ClsVal_Data.Str_Kind_Bikou3
                            Else
                                Flg_SobiKijyutuCheck = True
                            End If
                        ' Field 86 gets no data. Its printed content comes only from sample text
                        ' in preview.
                        Case 86
                        '空欄
                        Case 87
                            ' Fields 87 and 88 are filled regardless of subtype.
                            Str_Data = ClsVal_Data.Bln_IntermediateTreatmentIndustrialWaste_Check1
                        Case 88
                            Str_Data = ClsVal_Data.Bln_IntermediateTreatmentIndustrialWaste_Check2
                            '通常
                        Case 89
                            ' Bln_IntermediateTreatmentIndustrialWaste_Syasen goes to field 89 for
                            ' subtype 0 and to field 158 for subtype 1.
                            If Int_Syurui = 0 Then
                                ' With subtype 1, field 89 is flagged and stays Nothing. The same
                                ' value appears at field 158 instead.
                                Str_Data = ClsVal_Data.Bln_IntermediateTreatmentIndustrialWaste_Syasen
                            Else
                                Flg_SobiKijyutuCheck = True
                            End If
                            '中間処理
                        Case 158
                            If Int_Syurui = 1 Then
                                ' Field 158 mirrors field 89, so exactly one of the two entries
                                ' carries the value for a given subtype.
                                Str_Data = ClsVal_Data.Bln_IntermediateTreatmentIndustrialWaste_Syasen
                            Else
                                Flg_SobiKijyutuCheck = True
                            End If
                        Case 90
                            ' Fields 90 and 91 are always filled, whatever the subtype.
                            Str_Data = ClsVal_Data.Str_IntermediateTreatmentIndustrialWaste_Name1
                        Case 91
                            Str_Data = ClsVal_Data.Str_IntermediateTreatmentIndustrialWaste_Name2
                        Case 92
                        '空欄
                        Case 93
                            ' Fields 93 to 97 take two check flags followed by the name, address
                            ' and phone of the final disposal place.
                            Str_Data = ClsVal_Data.Bln_PlaceFinalDisposal_Check1
                        Case 94
                            Str_Data = ClsVal_Data.Bln_PlaceFinalDisposal_Check2
                        Case 95
                            Str_Data = ClsVal_Data.Str_PlaceFinalDisposal_Name
                        Case 96
                            Str_Data = ClsVal_Data.Str_PlaceFinalDisposal_Address
                        Case 97
                            Str_Data = ClsVal_Data.Str_PlaceFinalDisposal_Tel
                        Case 98
                        '空欄
                        Case 99
                            ' Fields 99 to 104 begin a pattern that repeats at 106, 113 and 120: a
                            ' Syasen flag, then name, postcode, phone and two address lines, with
                            ' a blank field after each block.
                            Str_Data = ClsVal_Data.Bln_ConveyanceTrustee_Syasen
                        Case 100
                            Str_Data = ClsVal_Data.Str_ConveyanceTrustee_Name
                        Case 101
                            Str_Data = ClsVal_Data.Str_ConveyanceTrustee_ZipCode
                        Case 102
                            Str_Data = ClsVal_Data.Str_ConveyanceTrustee_Tel
                        Case 103
                            Str_Data = ClsVal_Data.Str_ConveyanceTrustee_Address1
                        Case 104
                            Str_Data = ClsVal_Data.Str_ConveyanceTrustee_Address2
                        Case 105
                        '空欄
                        Case 106
                            ' Same six-field pattern as fields 99 to 104, using the
                            ' ConveyanceTrustee_Office values.
                            Str_Data = ClsVal_Data.Bln_ConveyanceTrustee_Office_Syasen
                        Case 107
                            Str_Data = ClsVal_Data.Str_ConveyanceTrustee_Office_Name
                        Case 108
                            Str_Data = ClsVal_Data.Str_ConveyanceTrustee_Office_ZipCode
                        Case 109
                            Str_Data = ClsVal_Data.Str_ConveyanceTrustee_Office_Tel
                        Case 110
                            Str_Data = ClsVal_Data.Str_ConveyanceTrustee_Office_Address1
                        Case 111
                            Str_Data = ClsVal_Data.Str_ConveyanceTrustee_Office_Address2
                        Case 112
                        '空欄
                        Case 113
                            ' Same six-field pattern, using the DisposalTrustee values.
                            Str_Data = ClsVal_Data.Bln_DisposalTrustee_Syasen
                        Case 114
                            Str_Data = ClsVal_Data.Str_DisposalTrustee_Name
                        Case 115
                            Str_Data = ClsVal_Data.Str_DisposalTrustee_ZipCode
                        Case 116
                            Str_Data = ClsVal_Data.Str_DisposalTrustee_Tel
                        Case 117
                            Str_Data = ClsVal_Data.Str_DisposalTrustee_Address1
                        Case 118
                            Str_Data = ClsVal_Data.Str_DisposalTrustee_Address2
                        Case 119
                        '空欄
                        Case 120
                            ' Same six-field pattern, using the Transshipment values.
                            Str_Data = ClsVal_Data.Bln_DisposalTrustee_Transshipment_Syasen
                        Case 121
                            Str_Data = ClsVal_Data.Str_DisposalTrustee_Transshipment_Name
                        Case 122
                            Str_Data = ClsVal_Data.Str_DisposalTrustee_Transshipment_ZipCode
                        Case 123
                            Str_Data = ClsVal_Data.Str_DisposalTrustee_Transshipment_Tel
                        Case 124
                            Str_Data = ClsVal_Data.Str_DisposalTrustee_Transshipment_Address1
                        Case 125
                            Str_Data = ClsVal_Data.Str_DisposalTrustee_Transshipment_Address2
                        Case 126
                        '空欄
                        Case 127
                            ' Fields 127 to 133 take the flag, two names, a date split into three
                            ' fields and a count. Fields 135 to 143 repeat this shape with two
                            ' dates and no count.
                            Str_Data = ClsVal_Data.Bln_TrustOfConveyance_Syasen
                        Case 128
                            Str_Data = ClsVal_Data.Str_TrustOfConveyance_Name1
                        Case 129
                            Str_Data = ClsVal_Data.Str_TrustOfConveyance_Name2
                        Case 130
                            ' Cases 130 to 132 print date slot 1 the same way as the grant date.
                            ' Cases 138 to 143 use slots 2 and 3, and cases 149 to 157 use slots 4
                            ' to 6.
                            Str_Data = Cls_Manifest.GetPrnYearStr(Str_DATEDATA(1), ClsRef_PPI)
                        ' The month is read from Date_TrustOfConveyance_Day, the same property
                        ' that filled slot 1. The gate and the printed value therefore always
                        ' describe the same date.
                        Case 131
                            If String.IsNullOrEmpty(Str_DATEDATA(1)) = False Then
                                Int_Year = ClsVal_Data.Date_TrustOfConveyance_Day.Month
                                Str_Data = Int_Year.ToString.PadLeft(2, CChar(Space(1)))
                            End If
                        Case 132
                            ' Gated on slot 1 as well, so month and day appear or vanish together.
                            If String.IsNullOrEmpty(Str_DATEDATA(1)) = False Then
                                Int_Year = ClsVal_Data.Date_TrustOfConveyance_Day.Day
                                Str_Data = Int_Year.ToString.PadLeft(2, CChar(Space(1)))
                            End If

                        Case 133
                            ' Str_TrustOfConveyance_Suu is passed through unchanged. It is the
                            ' only count field in this block.
                            Str_Data = ClsVal_Data.Str_TrustOfConveyance_Suu
                        Case 134
                        '空欄
                        Case 135
                            Str_Data = ClsVal_Data.Bln_CommissionOfDisposal_Syasen
                        Case 136
                            Str_Data = ClsVal_Data.Str_CommissionOfDisposal_Name1
                        Case 137
                            Str_Data = ClsVal_Data.Str_CommissionOfDisposal_Name2
                        Case 138
                            ' Slot 2 was filled from Date_CommissionOfDisposal_Day1, which is the
                            ' property the next two cases read.
                            Str_Data = Cls_Manifest.GetPrnYearStr(Str_DATEDATA(2), ClsRef_PPI)
                        Case 139
                            If String.IsNullOrEmpty(Str_DATEDATA(2)) = False Then
                                Int_Year = ClsVal_Data.Date_CommissionOfDisposal_Day1.Month
                                Str_Data = Int_Year.ToString.PadLeft(2, CChar(Space(1)))
                            End If
                        Case 140
                            If String.IsNullOrEmpty(Str_DATEDATA(2)) = False Then
                                Int_Year = ClsVal_Data.Date_CommissionOfDisposal_Day1.Day
                                Str_Data = Int_Year.ToString.PadLeft(2, CChar(Space(1)))
                            End If
                        Case 141
                            ' Slot 3 was filled from Date_CommissionOfDisposal_Day2. Keeping slot
                            ' numbers and properties aligned is what keeps fields 141 to 143
                            ' consistent.
                            Str_Data = Cls_Manifest.GetPrnYearStr(Str_DATEDATA(3), ClsRef_PPI)
                        Case 142
                            If String.IsNullOrEmpty(Str_DATEDATA(3)) = False Then
                                Int_Year = ClsVal_Data.Date_CommissionOfDisposal_Day2.Month
                                Str_Data = Int_Year.ToString.PadLeft(2, CChar(Space(1)))
                            End If
                        Case 143
                            If String.IsNullOrEmpty(Str_DATEDATA(3)) = False Then
                                Int_Year = ClsVal_Data.Date_CommissionOfDisposal_Day2.Day
                                Str_Data = Int_Year.ToString.PadLeft(2, CChar(Space(1)))
                            End If
                        Case 144
                        '空欄
                        Case 145
                            ' Fields 145 to 147 give the name, address and phone of the place
                            ' where final disposal was performed. They are filled for both
                            ' subtypes.
                            Str_Data = ClsVal_Data.Str_PlaceWhichPerformedFinalDisposal_Name
                        Case 146
                            Str_Data = ClsVal_Data.Str_PlaceWhichPerformedFinalDisposal_Address
                        Case 147
                            Str_Data = ClsVal_Data.Str_PlaceWhichPerformedFinalDisposal_Tel
                        Case 148
                        '空欄
                        Case 149
                            ' Fields 149 to 157 hold the three collation-check dates, each split
                            ' into year, month and day fields.
                            Str_Data = Cls_Manifest.GetPrnYearStr(Str_DATEDATA(4), ClsRef_PPI)
                        Case 150
                            If String.IsNullOrEmpty(Str_DATEDATA(4)) = False Then
                                ' Date_CollationCheck_Day1 matches slot 4. A change to one must be
                                ' made to the other.
                                Int_Year = ClsVal_Data.Date_CollationCheck_Day1.Month
                                Str_Data = Int_Year.ToString.PadLeft(2, CChar(Space(1)))
                            End If
                        Case 151
                            If String.IsNullOrEmpty(Str_DATEDATA(4)) = False Then
                                Int_Year = ClsVal_Data.Date_CollationCheck_Day1.Day
                                Str_Data = Int_Year.ToString.PadLeft(2, CChar(Space(1)))
                            End If
                        Case 152
                            Str_Data = Cls_Manifest.GetPrnYearStr(Str_DATEDATA(5), ClsRef_PPI)
                        Case 153
                            If String.IsNullOrEmpty(Str_DATEDATA(5)) = False Then
                                ' Date_CollationCheck_Day2 matches slot 5.
                                Int_Year = ClsVal_Data.Date_CollationCheck_Day2.Month
                                Str_Data = Int_Year.ToString.PadLeft(2, CChar(Space(1)))
                            End If
                        Case 154
                            If String.IsNullOrEmpty(Str_DATEDATA(5)) = False Then
                                Int_Year = ClsVal_Data.Date_CollationCheck_Day2.Day
                                Str_Data = Int_Year.ToString.PadLeft(2, CChar(Space(1)))
                            End If
                        Case 155
                            Str_Data = Cls_Manifest.GetPrnYearStr(Str_DATEDATA(6), ClsRef_PPI)
                        Case 156
                            If String.IsNullOrEmpty(Str_DATEDATA(6)) = False Then
                                ' Date_CollationCheck_Day3 matches slot 6. Case 157 is the last
                                ' day field before the loop ends.
                                Int_Year = ClsVal_Data.Date_CollationCheck_Day3.Month
                                Str_Data = Int_Year.ToString.PadLeft(2, CChar(Space(1)))
                            End If
                        Case 157
                            If String.IsNullOrEmpty(Str_DATEDATA(6)) = False Then
                                Int_Year = ClsVal_Data.Date_CollationCheck_Day3.Day
                                Str_Data = Int_Year.ToString.PadLeft(2, CChar(Space(1)))
                            End If
                        ' The first value without a Case is 168, since every number from 0 to 167
                        ' has one. EntryItems(168) is never read or written by this method.
                        Case Else
                            ' Leaves the loop before EntryItems(168) is touched.
                            Exit Do

                    End Select

                    ' Every field number from 0 to 167 reaches this block, so the layout is
                    ' expected to hold entries for all of them.
                    With ClsRef_PPI.EntryItems(Int_FLG)
                        '初期設定
                        If BlnVal_SampleDataSet = True Then
                            ' In preview, sample text replaces the value of every field unless the
                            ' field was flagged above. This includes the '空欄' cases and dates
                            ' whose string is empty.
                            If Flg_SobiKijyutuCheck = False Then
                                ' Preview replaces real data as well as blanks. An unflagged field
                                ' shows its sample text even when ClsVal_Data holds a value, so
                                ' only flagged fields can show stored data in preview.
                                Str_Data = .Str_SampleData
                            End If
                        End If

                        '通常印刷
                        .Str_PrintData = Str_Data
                    End With

                    ' Int_FLG is advanced only here, after the entry is written. Exit Do skips
                    ' this line, which leaves Int_FLG at 168 when the loop ends.
                    Int_FLG = Int_FLG + 1

                Loop


            Catch ex As Exception
                ' Throw with no argument rethrows the same exception with its original stack
                ' trace. The Catch adds no handling of its own.
                Throw
            End Try

        End Sub

#End Region

    End Class


End Class

' Fills the print text of a layout's numbered entries from one industrial-waste manifest record.
' Seven record dates are first passed through Cls_Manifest.GetPrnYMDStr, and each result decides
' whether that date's year, month and day cells get any text. A counter then walks entry indexes 0
' to 151, picks the record value mapped to each index and writes it to ClsRef_PPI.EntryItems at
' that same index. The mapping is purely positional, so a record field lands on whatever entry
' sits at its index, and moving a case or an entry shifts every printed field after it. When the
' sample flag is set, each entry's own Str_SampleData is written instead of the record value.
Option Explicit On

Partial Public Class NSDManifest
    Implements ICloneable

    Partial Public Class NSDManifest_IndustrialWaste_A_Nonstop2
        Implements IDisposable



        ''' <summary>
        ''' Writes Str_PrintData on EntryItems 0 through 151 of ClsRef_PPI and leaves entries from
        ''' 152 on unchanged. BlnVal_SampleDataSet defaults to False, so callers that omit it print
        ''' the record values.
        ''' </summary>
        Public Sub SetReadDataToPrintData(ByVal ClsVal_Data As IndustrialWaste_A_Nonstop2_Data,
                                               ByRef ClsRef_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo, Optional BlnVal_SampleDataSet As Boolean = False)

            ' The Catch block rethrows, so any exception reaches the caller. Entries up to the
            ' failing index hold their new values, and the rest keep what they held before.
            Try
                ' Serves as both the Select Case selector and the EntryItems index, so case N
                ' always writes entry N.
                Dim IntOBJCnt As Integer = 0
                ' Holds seven slots (0 to 6), one per date: grant, trust of conveyance, disposal
                ' 1, disposal 2 and collation checks 1 to 3. Later cases read them by these
                ' indexes, for example case 125 reads slot 1.
                Dim StrDatedOBJ() As String = New String(6) {}
                ' Starts as the default Date (Nothing) and is the same variable on all seven
                ' GetPrnYMDStr calls below.
                Dim DtePrintDateMember As Date = Nothing
                ' Needs no initial value because cases 0 to 6 cover every pass of the loop below,
                ' so it is set before each use.
                Dim DteVal_PrintDate As Date

                ' Runs from 0 to StrDatedOBJ.Length - 1, which is 0 to 6, so the Select below must
                ' keep one case per slot.
                For IntDateCnt As Integer = 0 To StrDatedOBJ.Length - 1
                    Select Case IntDateCnt
                        Case 0
                            DteVal_PrintDate = ClsVal_Data.Date_GrantDay
                        Case 1
                            DteVal_PrintDate = ClsVal_Data.Date_TrustOfConveyance_Day
                        Case 2
                            DteVal_PrintDate = ClsVal_Data.Date_CommissionOfDisposal_Day1
                        Case 3
                            DteVal_PrintDate = ClsVal_Data.Date_CommissionOfDisposal_Day2
                        Case 4
                            DteVal_PrintDate = ClsVal_Data.Date_CollationCheck_Day1
                        Case 5
                            DteVal_PrintDate = ClsVal_Data.Date_CollationCheck_Day2
                        Case 6
                            DteVal_PrintDate = ClsVal_Data.Date_CollationCheck_Day3
                    End Select

                    ' Only the emptiness of each stored string is tested later for the month and
                    ' day cells, while the year cell passes the string itself to GetPrnYearStr.
                    StrDatedOBJ(IntDateCnt) = Cls_Manifest.GetPrnYMDStr(DteVal_PrintDate, DtePrintDateMember, ClsRef_PPI)
                Next

                ' Has no condition, so the loop ends only through Case Else once IntOBJCnt passes
                ' the last mapped index.
                Do
                    ' The "= Nothing" matters: a VB local declared inside a loop body without an
                    ' initializer keeps its value from the previous pass. Without it, the cases
                    ' that assign nothing would repeat the previous entry's text.
                    Dim StrPrintData As String = Nothing
                    Select Case IntOBJCnt
                        ' Empty cases such as 0, 7, 13 and 19 leave StrPrintData as Nothing, so
                        ' that entry's Str_PrintData is set to Nothing unless sample data is
                        ' requested.
                        Case 0
                        Case 1
                            ' Builds the grant-date year cell from the preformatted string in slot
                            ' 0, not from the Date itself.
                            StrPrintData = Cls_Manifest.GetPrnYearStr(StrDatedOBJ(0), ClsRef_PPI)
                        Case 2
                            ' The month is shown only when slot 0 is non-empty, so an empty
                            ' formatted date blanks the month and day cells as well as the year.
                            If Not String.IsNullOrEmpty(StrDatedOBJ(0)) Then
                                ' Reads the month straight from the Date and right-aligns it to
                                ' two characters with a space. Space(1) is a one-character String
                                ' that becomes the pad Char. For example, March gives "3" then "
                                ' 3", and November stays "11".
                                StrPrintData = ClsVal_Data.Date_GrantDay.Month.ToString().PadLeft(2, Space(1))
                            End If
                        Case 3
                            If Not String.IsNullOrEmpty(StrDatedOBJ(0)) Then
                                ' Uses the same two-character padding as the month, so day 5
                                ' becomes " 5" and day 28 stays "28".
                                StrPrintData = ClsVal_Data.Date_GrantDay.Day.ToString().PadLeft(2, Space(1))
                            End If
                        Case 4
                            ' Text fields like this one are copied as they are, with no trimming
                            ' or length check, so an empty or Nothing field prints blank.
                            StrPrintData = ClsVal_Data.Str_GrantNo
                        Case 5
                            StrPrintData = ClsVal_Data.Str_ReferenceNo
                        Case 6
                            StrPrintData = ClsVal_Data.Str_GrantTantousya
                        Case 7
                        Case 8
                            StrPrintData = ClsVal_Data.Str_Entrepreneur_Name
                        Case 9
                            StrPrintData = ClsVal_Data.Str_Entrepreneur_ZipCode
                        Case 10
                            StrPrintData = ClsVal_Data.Str_Entrepreneur_TelNo
                        Case 11
                            StrPrintData = ClsVal_Data.Str_Entrepreneur_Address1
                        Case 12
                            StrPrintData = ClsVal_Data.Str_Entrepreneur_Address2
                        Case 13
                        Case 14
                            StrPrintData = ClsVal_Data.Str_Office_Name
                        Case 15
                            StrPrintData = ClsVal_Data.Str_Office_ZipCode
                        Case 16
                            StrPrintData = ClsVal_Data.Str_Office_TelNo
                        Case 17
                            StrPrintData = ClsVal_Data.Str_Office_Address1
                        Case 18
                            StrPrintData = ClsVal_Data.Str_Office_Address2
                        Case 19
                        Case 20
                            ' Boolean fields are assigned to a String here, so VB's conversion
                            ' writes "True" or "False" as the entry text.
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind_ALL_1
                        Case 21
                            ' The intermediate-treatment names follow their two check flags at
                            ' cases 88 and 89 and are copied as text.
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_0100
                        Case 22
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_0200
                        Case 23
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_0300
                        Case 24
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_0400
                        Case 25
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_0500
                        Case 26
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_0600
                        Case 27
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_0700
                        Case 28
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_0800
                        Case 29
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_0900
                        Case 30
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_1000
                        Case 31
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_1100
                        Case 32
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_1200
                        Case 33
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_1300
                        Case 34
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_1400
                        Case 35
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_1500
                        Case 36
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_1600
                        Case 37
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_1700
                        Case 38
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_1800
                        ' Repeats the slot 0 pattern for the trust-of-conveyance date: slot 1
                        ' gives the year cell here and gates the month and day cells in cases 126
                        ' and 127.
                        Case 39
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_1900
                        Case 40
                            ' The quantity is copied as text, so any formatting has to be done
                            ' before the record reaches this method.
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_4000
                        Case 41
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_Space1
                        Case 42
                            ' The two disposal dates use slots 2 and 3 for cases 132 to 137, in
                            ' the same year, month and day order as the grant date.
                            StrPrintData = ClsVal_Data.Str_IndustrialWaste_Kind1_Space1_Name
                        Case 43
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_Space2
                        Case 44
                            StrPrintData = ClsVal_Data.Str_IndustrialWaste_Kind1_Space2_Name
                        Case 45
                            ' Like the other empty cases, this index gets Nothing and separates
                            ' the disposal-date cells from the final-disposal place fields.
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind_ALL_2
                        Case 46
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7000
                        Case 47
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7010
                        ' The three collation-check dates fill cases 143 to 151 from slots 4, 5
                        ' and 6, with three cells per date.
                        Case 48
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7100
                        Case 49
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7110
                        Case 50
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7200
                        Case 51
                            ' The last date is gated by slot 6. An empty formatted string leaves
                            ' both the month cell here and the day cell in case 151 as Nothing.
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7210
                        Case 52
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7300
                        Case 53
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7410
                        Case 54
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7421
                        Case 55
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7422
                        Case 56
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7423
                        Case 57
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7424
                        Case 58
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7425
                        Case 59
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7426
                        Case 60
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7427
                        Case 61
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7428
                        Case 62
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7429
                        Case 63
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7430
                        Case 64
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7440
                        Case 65
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_Space1
                        Case 66
                            StrPrintData = ClsVal_Data.Str_IndustrialWaste_Kind2_Space1_Name
                        Case 67
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_Space2
                        Case 68
                            StrPrintData = ClsVal_Data.Str_IndustrialWaste_Kind2_Space2_Name
                        Case 69
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_Space3
                        Case 70
                            StrPrintData = ClsVal_Data.Str_IndustrialWaste_Kind2_Space3_Name
                        Case 71
                            StrPrintData = ClsVal_Data.Str_Kind_Suu1
                        Case 72
                            StrPrintData = ClsVal_Data.Str_Kind_Suu2
                        Case 73
                            StrPrintData = ClsVal_Data.Str_Kind_Nusigata1
                        Case 74
                            StrPrintData = ClsVal_Data.Str_Kind_Nusigata2
                        Case 75
                            StrPrintData = ClsVal_Data.Str_Kind_SangyouHaikibutu_Name
                        Case 76
                            StrPrintData = ClsVal_Data.Str_Kind_YuugaiBussitu1
                        Case 77
                            StrPrintData = ClsVal_Data.Str_Kind_YuugaiBussitu2
                        Case 78
                            StrPrintData = ClsVal_Data.Str_Kind_SyobunHouhou1
                        Case 79
                            StrPrintData = ClsVal_Data.Str_Kind_SyobunHouhou2
                        Case 80
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind3_1
                        Case 81
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind3_2
                        Case 82
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind3_3
                        Case 83
                            StrPrintData = ClsVal_Data.Bln_IndustrialWaste_Kind3_4
                        Case 84
                            StrPrintData = ClsVal_Data.Str_Kind_Bikou1
                        Case 85
                            StrPrintData = ClsVal_Data.Str_Kind_Bikou2
                        Case 86
                            StrPrintData = ClsVal_Data.Str_Kind_Bikou3
                        Case 87
                        Case 88
                            StrPrintData = ClsVal_Data.Bln_IntermediateTreatmentIndustrialWaste_Check1
                        Case 89
                            StrPrintData = ClsVal_Data.Bln_IntermediateTreatmentIndustrialWaste_Check2
                        Case 90
                            StrPrintData = ClsVal_Data.Str_IntermediateTreatmentIndustrialWaste_Name1
                        Case 91
                            StrPrintData = ClsVal_Data.Str_IntermediateTreatmentIndustrialWaste_Name2
                        Case 92
                        Case 93
                            StrPrintData = ClsVal_Data.Bln_PlaceFinalDisposal_Check1
                        Case 94
                            StrPrintData = ClsVal_Data.Bln_PlaceFinalDisposal_Check2
                        Case 95
                            StrPrintData = ClsVal_Data.Str_PlaceFinalDisposal_Name
                        Case 96
                            StrPrintData = ClsVal_Data.Str_PlaceFinalDisposal_Address
                        Case 97
                            StrPrintData = ClsVal_Data.Str_PlaceFinalDisposal_Tel
                        Case 98
                        Case 99
                            StrPrintData = ClsVal_Data.Str_ConveyanceTrustee_Name
                        Case 100
                            StrPrintData = ClsVal_Data.Str_ConveyanceTrustee_ZipCode
                        Case 101
                            StrPrintData = ClsVal_Data.Str_ConveyanceTrustee_Tel
                        Case 102
                            StrPrintData = ClsVal_Data.Str_ConveyanceTrustee_Address1
                        Case 103
                            StrPrintData = ClsVal_Data.Str_ConveyanceTrustee_Address2
                        Case 104
                        Case 105
                            StrPrintData = ClsVal_Data.Str_ConveyanceTrustee_Office_Name
                        Case 106
                            StrPrintData = ClsVal_Data.Str_ConveyanceTrustee_Office_ZipCode
                        Case 107
                            StrPrintData = ClsVal_Data.Str_ConveyanceTrustee_Office_Tel
                        Case 108
                            StrPrintData = ClsVal_Data.Str_ConveyanceTrustee_Office_Address1
                        Case 109
                            StrPrintData = ClsVal_Data.Str_ConveyanceTrustee_Office_Address2
                        Case 110
                        Case 111
                            StrPrintData = ClsVal_Data.Str_DisposalTrustee_Name
                        Case 112
                            StrPrintData = ClsVal_Data.Str_DisposalTrustee_ZipCode
                        Case 113
                            StrPrintData = ClsVal_Data.Str_DisposalTrustee_Tel
                        Case 114
                            StrPrintData = ClsVal_Data.Str_DisposalTrustee_Address1
                        Case 115
                            StrPrintData = ClsVal_Data.Str_DisposalTrustee_Address2
                        Case 116
                        Case 117
                            StrPrintData = ClsVal_Data.Str_DisposalTrustee_Transshipment_Name
                        Case 118
                            StrPrintData = ClsVal_Data.Str_DisposalTrustee_Transshipment_ZipCode
                        Case 119
                            StrPrintData = ClsVal_Data.Str_DisposalTrustee_Transshipment_Tel
                        Case 120
                            StrPrintData = ClsVal_Data.Str_DisposalTrustee_Transshipment_Address1
                        Case 121
                            StrPrintData = ClsVal_Data.Str_DisposalTrustee_Transshipment_Address2
                        Case 122
                        Case 123
                            StrPrintData = ClsVal_Data.Str_TrustOfConveyance_Name1
                        Case 124
                            StrPrintData = ClsVal_Data.Str_TrustOfConveyance_Name2
                        Case 125
                            StrPrintData = Cls_Manifest.GetPrnYearStr(StrDatedOBJ(1), ClsRef_PPI)
                        Case 126
                            If Not String.IsNullOrEmpty(StrDatedOBJ(1)) Then
                                StrPrintData = ClsVal_Data.Date_TrustOfConveyance_Day.Month.ToString().PadLeft(2, Space(1))
                            End If
                        Case 127
                            If Not String.IsNullOrEmpty(StrDatedOBJ(1)) Then
                                StrPrintData = ClsVal_Data.Date_TrustOfConveyance_Day.Day.ToString().PadLeft(2, Space(1))
                            End If
                        Case 128
                            StrPrintData = ClsVal_Data.Str_TrustOfConveyance_Suu
                        Case 129
                        Case 130
                            StrPrintData = ClsVal_Data.Str_CommissionOfDisposal_Name1
                        Case 131
                            StrPrintData = ClsVal_Data.Str_CommissionOfDisposal_Name2
                        Case 132
                            StrPrintData = Cls_Manifest.GetPrnYearStr(StrDatedOBJ(2), ClsRef_PPI)
                        Case 133
                            If Not String.IsNullOrEmpty(StrDatedOBJ(2)) Then
                                StrPrintData = ClsVal_Data.Date_CommissionOfDisposal_Day1.Month.ToString().PadLeft(2, Space(1))
                            End If
                        Case 134
                            If Not String.IsNullOrEmpty(StrDatedOBJ(2)) Then
                                StrPrintData = ClsVal_Data.Date_CommissionOfDisposal_Day1.Day.ToString().PadLeft(2, Space(1))
                            End If
                        Case 135
                            StrPrintData = Cls_Manifest.GetPrnYearStr(StrDatedOBJ(3), ClsRef_PPI)
                        Case 136
                            If Not String.IsNullOrEmpty(StrDatedOBJ(3)) Then
                                StrPrintData = ClsVal_Data.Date_CommissionOfDisposal_Day2.Month.ToString().PadLeft(2, Space(1))
                            End If
                        Case 137
                            If Not String.IsNullOrEmpty(StrDatedOBJ(3)) Then
                                StrPrintData = ClsVal_Data.Date_CommissionOfDisposal_Day2.Day.ToString().PadLeft(2, Space(1))
                            End If

                        Case 138
                        Case 139
                            StrPrintData = ClsVal_Data.Str_PlaceWhichPerformedFinalDisposal_Name
                        Case 140
                            StrPrintData = ClsVal_Data.Str_PlaceWhichPerformedFinalDisposal_Address
                        Case 141
                            StrPrintData = ClsVal_Data.Str_PlaceWhichPerformedFinalDisposal_Tel
                        Case 142
                        Case 143
                            StrPrintData = Cls_Manifest.GetPrnYearStr(StrDatedOBJ(4), ClsRef_PPI)
                        Case 144
                            If Not String.IsNullOrEmpty(StrDatedOBJ(4)) Then
                                StrPrintData = ClsVal_Data.Date_CollationCheck_Day1.Month.ToString().PadLeft(2, Space(1))
                            End If
                        Case 145
                            If Not String.IsNullOrEmpty(StrDatedOBJ(4)) Then
                                StrPrintData = ClsVal_Data.Date_CollationCheck_Day1.Day.ToString().PadLeft(2, Space(1))
                            End If

                        Case 146
                            StrPrintData = Cls_Manifest.GetPrnYearStr(StrDatedOBJ(5), ClsRef_PPI)
                        Case 147
                            If Not String.IsNullOrEmpty(StrDatedOBJ(5)) Then
                                StrPrintData = ClsVal_Data.Date_CollationCheck_Day2.Month.ToString().PadLeft(2, Space(1))
                            End If
                        Case 148
                            If Not String.IsNullOrEmpty(StrDatedOBJ(5)) Then
                                StrPrintData = ClsVal_Data.Date_CollationCheck_Day2.Day.ToString().PadLeft(2, Space(1))
                            End If
                        Case 149
                            StrPrintData = Cls_Manifest.GetPrnYearStr(StrDatedOBJ(6), ClsRef_PPI)
                        Case 150
                            If Not String.IsNullOrEmpty(StrDatedOBJ(6)) Then
                                StrPrintData = ClsVal_Data.Date_CollationCheck_Day3.Month.ToString().PadLeft(2, Space(1))
                            End If
                        Case 151
                            If Not String.IsNullOrEmpty(StrDatedOBJ(6)) Then
                                StrPrintData = ClsVal_Data.Date_CollationCheck_Day3.Day.ToString().PadLeft(2, Space(1))
                            End If
                        ' Index 152 is the first unmapped value, so the method returns here after
                        ' writing entries 0 to 151. It leaves through Exit Sub rather than after
                        ' the loop, and no later code in the Try runs.
                        Case Else
                            Exit Sub
                    End Select

                    ' EntryItems must hold at least 152 entries. A shorter layout throws while
                    ' indexing, and the Catch below passes that on to the caller.
                    With ClsRef_PPI.EntryItems(IntOBJCnt)

                        ' Sample mode overrides every index, including the empty cases and the
                        ' date cells whose formatted string was empty, so a layout can be filled
                        ' without real dates.
                        If BlnVal_SampleDataSet = True Then
                            StrPrintData = .Str_SampleData
                        End If

                        ' Overwrites any earlier Str_PrintData, so calling the method again on the
                        ' same layout replaces the previous record's text entry by entry.
                        .Str_PrintData = StrPrintData
                    End With

                    ' Moves to the next entry. No index is skipped, so the cases must stay
                    ' numbered without gaps up to 151.
                    IntOBJCnt += 1
                Loop


            Catch ex As Exception
                ' A bare Throw rethrows the same exception object and keeps its original stack
                ' trace.
                Throw
            End Try

        End Sub


    End Class
End Class

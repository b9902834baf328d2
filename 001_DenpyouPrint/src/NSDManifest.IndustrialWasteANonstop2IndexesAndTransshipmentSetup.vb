' Defines the index layouts for the nonstop industrial-waste manifest and sets up the
' transshipment manifest's printer and slip-structure settings. The first enum numbers each input
' field of the nonstop form as one slot, from 0 to 123. The second enum numbers print-state slots
' from 0 to 151. It adds a header entry per section and splits each date into year, month and day,
' so the two index sets do not line up. The transshipment class builds its printer-position and
' slip-structure helpers in its constructor and registers slip style 3 in shared state once. It
' exposes the helpers' folders as pass-through properties and drops the helper references on
' Dispose.
Option Explicit On
Option Strict On
Imports Microsoft.VisualBasic.FileIO

Imports NSDListView

Imports NSDDataGridView
Imports NSDGroupBox

Partial Public Class NSDManifest
    Implements System.ICloneable

    Partial Public Class NSDManifest_IndustrialWaste_A_Nonstop2
        Implements System.IDisposable

        'データの型指定用
        Enum NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index
            ''' <summary>
            ''' Values run consecutively from 0 in field order with no gaps, so code can walk the
            ''' enum as a plain array index. Inserting a member in the middle means every later
            ''' literal has to be renumbered by hand.
            ''' </summary>
            Txt_Grant_YMD = 0
            Txt_Grant_No = 1
            Txt_Grant_ReferenceNo = 2
            Txt_Grant_Tantousya = 3
            Txt_Entrepreneur_Name = 4
            Txt_Entrepreneur_ZipCode = 5
            Txt_Entrepreneur_TelNo = 6
            Txt_Entrepreneur_Address1 = 7
            Txt_Entrepreneur_Address2 = 8
            Txt_Office_Name = 9
            Txt_Office_ZipCode = 10
            Txt_Office_TelNo = 11
            Txt_Office_Address1 = 12
            Txt_Office_Address2 = 13
            ''' <summary>
            ''' Chk_IndustrialWaste_Kind_ALL_1 at 14 opens the first block of waste-kind entries,
            ''' which runs through Txt_IndustrialWaste_Kind1_Space2_Name at 38. The second block
            ''' starts at 39 with Chk_IndustrialWaste_Kind_ALL_2.
            ''' </summary>
            Chk_IndustrialWaste_Kind_ALL_1 = 14
            Chk_IndustrialWaste_Kind1_0100 = 15
            Chk_IndustrialWaste_Kind1_0200 = 16
            Chk_IndustrialWaste_Kind1_0300 = 17
            Chk_IndustrialWaste_Kind1_0400 = 18
            Chk_IndustrialWaste_Kind1_0500 = 19
            Chk_IndustrialWaste_Kind1_0600 = 20
            Chk_IndustrialWaste_Kind1_0700 = 21
            Chk_IndustrialWaste_Kind1_0800 = 22
            Chk_IndustrialWaste_Kind1_0900 = 23
            Chk_IndustrialWaste_Kind1_1000 = 24
            Chk_IndustrialWaste_Kind1_1100 = 25
            Chk_IndustrialWaste_Kind1_1200 = 26
            Chk_IndustrialWaste_Kind1_1300 = 27
            Chk_IndustrialWaste_Kind1_1400 = 28
            Chk_IndustrialWaste_Kind1_1500 = 29
            Chk_IndustrialWaste_Kind1_1600 = 30
            Chk_IndustrialWaste_Kind1_1700 = 31
            Chk_IndustrialWaste_Kind1_1800 = 32
            Chk_IndustrialWaste_Kind1_1900 = 33
            Chk_IndustrialWaste_Kind1_4000 = 34
            Chk_IndustrialWaste_Kind1_Space1 = 35
            ''' <summary>
            ''' Each SpaceN check is immediately followed by its own SpaceN_Name text entry, so a
            ''' check and its text sit at adjacent indices, here 35 and 36.
            ''' </summary>
            Txt_IndustrialWaste_Kind1_Space1_Name = 36
            Chk_IndustrialWaste_Kind1_Space2 = 37
            Txt_IndustrialWaste_Kind1_Space2_Name = 38
            Chk_IndustrialWaste_Kind_ALL_2 = 39
            Chk_IndustrialWaste_Kind2_7000 = 40
            Chk_IndustrialWaste_Kind2_7010 = 41
            Chk_IndustrialWaste_Kind2_7100 = 42
            Chk_IndustrialWaste_Kind2_7110 = 43
            Chk_IndustrialWaste_Kind2_7200 = 44
            Chk_IndustrialWaste_Kind2_7210 = 45
            Chk_IndustrialWaste_Kind2_7300 = 46
            Chk_IndustrialWaste_Kind2_7410 = 47
            Chk_IndustrialWaste_Kind2_7421 = 48
            Chk_IndustrialWaste_Kind2_7422 = 49
            Chk_IndustrialWaste_Kind2_7423 = 50
            Chk_IndustrialWaste_Kind2_7424 = 51
            Chk_IndustrialWaste_Kind2_7425 = 52
            Chk_IndustrialWaste_Kind2_7426 = 53
            Chk_IndustrialWaste_Kind2_7427 = 54
            Chk_IndustrialWaste_Kind2_7428 = 55
            Chk_IndustrialWaste_Kind2_7429 = 56
            Chk_IndustrialWaste_Kind2_7430 = 57
            Chk_IndustrialWaste_Kind2_7440 = 58
            Chk_IndustrialWaste_Kind2_Space1 = 59
            Txt_IndustrialWaste_Kind2_Space1_Name = 60
            Chk_IndustrialWaste_Kind2_Space2 = 61
            Txt_IndustrialWaste_Kind2_Space2_Name = 62
            Chk_IndustrialWaste_Kind2_Space3 = 63
            Txt_IndustrialWaste_Kind2_Space3_Name = 64
            ''' <summary>
            ''' Txt_IndustrialWaste_Suu1 and Suu2 at 65 and 66 begin the entries after the two check
            ''' blocks. From here to Txt_IndustrialWaste_Bikou3 at 80, text slots and check slots
            ''' are mixed, with Kind3_1 to Kind3_4 at 74 to 77.
            ''' </summary>
            Txt_IndustrialWaste_Suu1 = 65
            Txt_IndustrialWaste_Suu2 = 66
            Txt_IndustrialWaste_Nusigata1 = 67
            Txt_IndustrialWaste_Nusigata2 = 68
            Txt_IndustrialWaste_SangyouHaikibutu_Name = 69
            Txt_IndustrialWaste_YuugaiBussitu1 = 70
            Txt_IndustrialWaste_YuugaiBussitu2 = 71
            Txt_IndustrialWaste_SyobunHouhou1 = 72
            Txt_IndustrialWaste_SyobunHouhou2 = 73
            Chk_IndustrialWaste_Kind3_1 = 74
            Chk_IndustrialWaste_Kind3_2 = 75
            Chk_IndustrialWaste_Kind3_3 = 76
            Chk_IndustrialWaste_Kind3_4 = 77
            Txt_IndustrialWaste_Bikou1 = 78
            Txt_IndustrialWaste_Bikou2 = 79
            Txt_IndustrialWaste_Bikou3 = 80
            ''' <summary>
            ''' Chk_IntermediateTreatmentIndustrialWaste_Check1 at 81 starts the later sections.
            ''' From here each trustee block holds name, zip code, telephone and two address lines
            ''' in that fixed order.
            ''' </summary>
            Chk_IntermediateTreatmentIndustrialWaste_Check1 = 81
            Chk_IntermediateTreatmentIndustrialWaste_Check2 = 82
            Txt_IntermediateTreatmentIndustrialWaste_Name1 = 83
            Txt_IntermediateTreatmentIndustrialWaste_Name2 = 84
            Chk_PlaceFinalDisposal_Check1 = 85
            Chk_PlaceFinalDisposal_Check2 = 86
            Txt_PlaceFinalDisposal_Name = 87
            Txt_PlaceFinalDisposal_Address = 88
            Txt_PlaceFinalDisposal_Tel = 89
            Txt_ConveyanceTrustee_Name = 90
            Txt_ConveyanceTrustee_ZipCode = 91
            Txt_ConveyanceTrustee_Tel = 92
            ''' <summary>
            ''' Each date is a single _YMD slot here, while the print-state enum splits the same
            ''' date into three slots. This one at 112 matches by name TrustOfConveyance_Date_Year,
            ''' _Month and _Day at 125, 126 and 127 there.
            ''' </summary>
            Txt_ConveyanceTrustee_Address1 = 93
            Txt_ConveyanceTrustee_Address2 = 94
            Txt_ConveyanceTrustee_Office_Name = 95
            Txt_ConveyanceTrustee_Office_ZipCode = 96
            Txt_ConveyanceTrustee_Office_Tel = 97
            Txt_ConveyanceTrustee_Office_Address1 = 98
            Txt_ConveyanceTrustee_Office_Address2 = 99
            Txt_DisposalTrustee_Name = 100
            Txt_DisposalTrustee_ZipCode = 101
            Txt_DisposalTrustee_Tel = 102
            Txt_DisposalTrustee_Address1 = 103
            Txt_DisposalTrustee_Address2 = 104
            Txt_DisposalTrustee_Transshipment_Name = 105
            Txt_DisposalTrustee_Transshipment_ZipCode = 106
            Txt_DisposalTrustee_Transshipment_Tel = 107
            Txt_DisposalTrustee_Transshipment_Address1 = 108
            Txt_DisposalTrustee_Transshipment_Address2 = 109
            Txt_TrustOfConveyance_Name1 = 110
            Txt_TrustOfConveyance_Name2 = 111
            Txt_TrustOfConveyance_Date_YMD = 112
            Txt_TrustOfConveyance_Suu = 113
            Txt_CommissionOfDisposal_Name1 = 114
            Txt_CommissionOfDisposal_Name2 = 115
            Txt_CommissionOfDisposal_Date1_YMD = 116
            Txt_CommissionOfDisposal_Date2_YMD = 117
            Txt_PlaceWhichPerformedFinalDisposal_Name = 118
            Txt_PlaceWhichPerformedFinalDisposal_Address = 119
            Txt_PlaceWhichPerformedFinalDisposal_Tel = 120
            ''' <summary>
            ''' The three collation dates occupy the last slots, 121 to 123, so
            ''' Txt_CollationCheck_Date_E_YMD shares its value with MaxIndex.
            ''' </summary>
            Txt_CollationCheck_Date_B_YMD = 121
            Txt_CollationCheck_Date_D_YMD = 122
            Txt_CollationCheck_Date_E_YMD = 123

            ''' <summary>
            ''' StartIndex and MaxIndex reuse the first and last field values, so a loop from
            ''' StartIndex to MaxIndex visits 124 slots. Because they share values with real fields,
            ''' turning 0 or 123 back into a name through Enum.ToString is not guaranteed to give
            ''' the field name.
            ''' </summary>
            StartIndex = 0
            ''' <summary>
            ''' MaxIndex is a literal, not derived from the last member. Appending a field after
            ''' Txt_CollationCheck_Date_E_YMD therefore means raising it by hand, or loops bounded
            ''' by it will miss the new slot.
            ''' </summary>
            MaxIndex = 123

        End Enum
        'データ内容出力状況設定用
        Enum NSD_IndustrialWaste_A_Nonstop2_Data_PrintState_Index
            ''' <summary>
            ''' Each member is the previous one plus 1, so values are consecutive from 0. Inserting
            ''' a member renumbers everything after it automatically, but any print-state value
            ''' stored or hard-coded elsewhere past that point then refers to a different slot.
            ''' </summary>
            Grant_Info = 0
            ''' <summary>
            ''' Grant_Info is a section header slot with no counterpart in the data enum. The grant
            ''' date takes three slots, 1 to 3, where the data enum uses only Txt_Grant_YMD at 0.
            ''' </summary>
            Grant_Info_Year = Grant_Info + 1
            Grant_Info_Month = Grant_Info_Year + 1
            Grant_Info_Day = Grant_Info_Month + 1
            Grant_Info_No = Grant_Info_Day + 1
            Grant_Info_ReferenceNo = Grant_Info_No + 1
            Grant_Info_Tantousya = Grant_Info_ReferenceNo + 1
            ''' <summary>
            ''' The header slots and split dates make the two enums drift apart.
            ''' Txt_Entrepreneur_Name is 4 in the data enum but Entrepreneur_Name is 8 here, shifted
            ''' by Grant_Info, two extra date slots and Entrepreneur_Info, so a value from one enum
            ''' cannot index the other.
            ''' </summary>
            Entrepreneur_Info = Grant_Info_Tantousya + 1
            Entrepreneur_Name = Entrepreneur_Info + 1
            Entrepreneur_ZipCode = Entrepreneur_Name + 1
            Entrepreneur_TelNo = Entrepreneur_ZipCode + 1
            Entrepreneur_Address1 = Entrepreneur_TelNo + 1
            Entrepreneur_Address2 = Entrepreneur_Address1 + 1
            Office_Info = Entrepreneur_Address2 + 1
            Office_Name = Office_Info + 1
            Office_ZipCode = Office_Name + 1
            Office_TelNo = Office_ZipCode + 1
            Office_Address1 = Office_TelNo + 1
            Office_Address2 = Office_Address1 + 1
            ''' <summary>
            ''' IndustrialWaste_Info resolves to 19, which makes IndustrialWaste_Kind_ALL_1 20
            ''' against 14 in the data enum. The gap keeps growing with every later header and split
            ''' date.
            ''' </summary>
            IndustrialWaste_Info = Office_Address2 + 1
            IndustrialWaste_Kind_ALL_1 = IndustrialWaste_Info + 1
            IndustrialWaste_Kind1_0100 = IndustrialWaste_Kind_ALL_1 + 1
            IndustrialWaste_Kind1_0200 = IndustrialWaste_Kind1_0100 + 1
            IndustrialWaste_Kind1_0300 = IndustrialWaste_Kind1_0200 + 1
            IndustrialWaste_Kind1_0400 = IndustrialWaste_Kind1_0300 + 1
            IndustrialWaste_Kind1_0500 = IndustrialWaste_Kind1_0400 + 1
            IndustrialWaste_Kind1_0600 = IndustrialWaste_Kind1_0500 + 1
            IndustrialWaste_Kind1_0700 = IndustrialWaste_Kind1_0600 + 1
            IndustrialWaste_Kind1_0800 = IndustrialWaste_Kind1_0700 + 1
            IndustrialWaste_Kind1_0900 = IndustrialWaste_Kind1_0800 + 1
            IndustrialWaste_Kind1_1000 = IndustrialWaste_Kind1_0900 + 1
            IndustrialWaste_Kind1_1100 = IndustrialWaste_Kind1_1000 + 1
            IndustrialWaste_Kind1_1200 = IndustrialWaste_Kind1_1100 + 1
            IndustrialWaste_Kind1_1300 = IndustrialWaste_Kind1_1200 + 1
            IndustrialWaste_Kind1_1400 = IndustrialWaste_Kind1_1300 + 1
            IndustrialWaste_Kind1_1500 = IndustrialWaste_Kind1_1400 + 1
            IndustrialWaste_Kind1_1600 = IndustrialWaste_Kind1_1500 + 1
            IndustrialWaste_Kind1_1700 = IndustrialWaste_Kind1_1600 + 1
            IndustrialWaste_Kind1_1800 = IndustrialWaste_Kind1_1700 + 1
            IndustrialWaste_Kind1_1900 = IndustrialWaste_Kind1_1800 + 1
            IndustrialWaste_Kind1_4000 = IndustrialWaste_Kind1_1900 + 1
            IndustrialWaste_Kind1_Space1 = IndustrialWaste_Kind1_4000 + 1
            IndustrialWaste_Kind1_Space1_Name = IndustrialWaste_Kind1_Space1 + 1
            IndustrialWaste_Kind1_Space2 = IndustrialWaste_Kind1_Space1_Name + 1
            IndustrialWaste_Kind1_Space2_Name = IndustrialWaste_Kind1_Space2 + 1
            IndustrialWaste_Kind_ALL_2 = IndustrialWaste_Kind1_Space2_Name + 1
            IndustrialWaste_Kind2_7000 = IndustrialWaste_Kind_ALL_2 + 1
            IndustrialWaste_Kind2_7010 = IndustrialWaste_Kind2_7000 + 1
            IndustrialWaste_Kind2_7100 = IndustrialWaste_Kind2_7010 + 1
            IndustrialWaste_Kind2_7110 = IndustrialWaste_Kind2_7100 + 1
            IndustrialWaste_Kind2_7200 = IndustrialWaste_Kind2_7110 + 1
            IndustrialWaste_Kind2_7210 = IndustrialWaste_Kind2_7200 + 1
            IndustrialWaste_Kind2_7300 = IndustrialWaste_Kind2_7210 + 1
            IndustrialWaste_Kind2_7410 = IndustrialWaste_Kind2_7300 + 1
            IndustrialWaste_Kind2_7421 = IndustrialWaste_Kind2_7410 + 1
            IndustrialWaste_Kind2_7422 = IndustrialWaste_Kind2_7421 + 1
            IndustrialWaste_Kind2_7423 = IndustrialWaste_Kind2_7422 + 1
            IndustrialWaste_Kind2_7424 = IndustrialWaste_Kind2_7423 + 1
            IndustrialWaste_Kind2_7425 = IndustrialWaste_Kind2_7424 + 1
            IndustrialWaste_Kind2_7426 = IndustrialWaste_Kind2_7425 + 1
            IndustrialWaste_Kind2_7427 = IndustrialWaste_Kind2_7426 + 1
            IndustrialWaste_Kind2_7428 = IndustrialWaste_Kind2_7427 + 1
            IndustrialWaste_Kind2_7429 = IndustrialWaste_Kind2_7428 + 1
            IndustrialWaste_Kind2_7430 = IndustrialWaste_Kind2_7429 + 1
            IndustrialWaste_Kind2_7440 = IndustrialWaste_Kind2_7430 + 1
            IndustrialWaste_Kind2_Space1 = IndustrialWaste_Kind2_7440 + 1
            IndustrialWaste_Kind2_Space1_Name = IndustrialWaste_Kind2_Space1 + 1
            IndustrialWaste_Kind2_Space2 = IndustrialWaste_Kind2_Space1_Name + 1
            IndustrialWaste_Kind2_Space2_Name = IndustrialWaste_Kind2_Space2 + 1
            IndustrialWaste_Kind2_Space3 = IndustrialWaste_Kind2_Space2_Name + 1
            IndustrialWaste_Kind2_Space3_Name = IndustrialWaste_Kind2_Space3 + 1
            IndustrialWaste_Suu1 = IndustrialWaste_Kind2_Space3_Name + 1
            IndustrialWaste_Suu2 = IndustrialWaste_Suu1 + 1
            IndustrialWaste_Nusigata1 = IndustrialWaste_Suu2 + 1
            IndustrialWaste_Nusigata2 = IndustrialWaste_Nusigata1 + 1
            IndustrialWaste_SangyouHaikibutu_Name = IndustrialWaste_Nusigata2 + 1
            IndustrialWaste_YuugaiBussitu1 = IndustrialWaste_SangyouHaikibutu_Name + 1
            IndustrialWaste_YuugaiBussitu2 = IndustrialWaste_YuugaiBussitu1 + 1
            IndustrialWaste_SyobunHouhou1 = IndustrialWaste_YuugaiBussitu2 + 1
            IndustrialWaste_SyobunHouhou2 = IndustrialWaste_SyobunHouhou1 + 1
            IndustrialWaste_Kind3_1 = IndustrialWaste_SyobunHouhou2 + 1
            IndustrialWaste_Kind3_2 = IndustrialWaste_Kind3_1 + 1
            IndustrialWaste_Kind3_3 = IndustrialWaste_Kind3_2 + 1
            IndustrialWaste_Kind3_4 = IndustrialWaste_Kind3_3 + 1
            IndustrialWaste_Bikou1 = IndustrialWaste_Kind3_4 + 1
            IndustrialWaste_Bikou2 = IndustrialWaste_Bikou1 + 1
            IndustrialWaste_Bikou3 = IndustrialWaste_Bikou2 + 1
            IntermediateTreatmentIndustrialWaste_Info = IndustrialWaste_Bikou3 + 1
            IntermediateTreatmentIndustrialWaste_Check1 = IntermediateTreatmentIndustrialWaste_Info + 1
            IntermediateTreatmentIndustrialWaste_Check2 = IntermediateTreatmentIndustrialWaste_Check1 + 1
            IntermediateTreatmentIndustrialWaste_Name1 = IntermediateTreatmentIndustrialWaste_Check2 + 1
            IntermediateTreatmentIndustrialWaste_Name2 = IntermediateTreatmentIndustrialWaste_Name1 + 1
            PlaceFinalDisposal_Info = IntermediateTreatmentIndustrialWaste_Name2 + 1
            PlaceFinalDisposal_Check1 = PlaceFinalDisposal_Info + 1
            PlaceFinalDisposal_Check2 = PlaceFinalDisposal_Check1 + 1
            PlaceFinalDisposal_Name = PlaceFinalDisposal_Check2 + 1
            PlaceFinalDisposal_Address = PlaceFinalDisposal_Name + 1
            PlaceFinalDisposal_Tel = PlaceFinalDisposal_Address + 1
            ConveyanceTrustee_Info = PlaceFinalDisposal_Tel + 1
            ConveyanceTrustee_Name = ConveyanceTrustee_Info + 1
            ConveyanceTrustee_ZipCode = ConveyanceTrustee_Name + 1
            ConveyanceTrustee_Tel = ConveyanceTrustee_ZipCode + 1
            ConveyanceTrustee_Address1 = ConveyanceTrustee_Tel + 1
            ConveyanceTrustee_Address2 = ConveyanceTrustee_Address1 + 1
            ConveyanceTrustee_Office_Info = ConveyanceTrustee_Address2 + 1
            ConveyanceTrustee_Office_Name = ConveyanceTrustee_Office_Info + 1
            ConveyanceTrustee_Office_ZipCode = ConveyanceTrustee_Office_Name + 1
            ConveyanceTrustee_Office_Tel = ConveyanceTrustee_Office_ZipCode + 1
            ConveyanceTrustee_Office_Address1 = ConveyanceTrustee_Office_Tel + 1
            ConveyanceTrustee_Office_Address2 = ConveyanceTrustee_Office_Address1 + 1
            DisposalTrustee_Info = ConveyanceTrustee_Office_Address2 + 1
            DisposalTrustee_Name = DisposalTrustee_Info + 1
            DisposalTrustee_ZipCode = DisposalTrustee_Name + 1
            DisposalTrustee_Tel = DisposalTrustee_ZipCode + 1
            DisposalTrustee_Address1 = DisposalTrustee_Tel + 1
            DisposalTrustee_Address2 = DisposalTrustee_Address1 + 1
            DisposalTrustee_Transshipment_Info = DisposalTrustee_Address2 + 1
            DisposalTrustee_Transshipment_Name = DisposalTrustee_Transshipment_Info + 1
            DisposalTrustee_Transshipment_ZipCode = DisposalTrustee_Transshipment_Name + 1
            DisposalTrustee_Transshipment_Tel = DisposalTrustee_Transshipment_ZipCode + 1
            DisposalTrustee_Transshipment_Address1 = DisposalTrustee_Transshipment_Tel + 1
            DisposalTrustee_Transshipment_Address2 = DisposalTrustee_Transshipment_Address1 + 1
            TrustOfConveyance_Info = DisposalTrustee_Transshipment_Address2 + 1
            TrustOfConveyance_Name1 = TrustOfConveyance_Info + 1
            TrustOfConveyance_Name2 = TrustOfConveyance_Name1 + 1
            TrustOfConveyance_Date_Year = TrustOfConveyance_Name2 + 1
            TrustOfConveyance_Date_Month = TrustOfConveyance_Date_Year + 1
            TrustOfConveyance_Date_Day = TrustOfConveyance_Date_Month + 1
            TrustOfConveyance_Suu = TrustOfConveyance_Date_Day + 1
            CommissionOfDisposal_Info = TrustOfConveyance_Suu + 1
            CommissionOfDisposal_Name1 = CommissionOfDisposal_Info + 1
            CommissionOfDisposal_Name2 = CommissionOfDisposal_Name1 + 1
            CommissionOfDisposal_Date1_Year = CommissionOfDisposal_Name2 + 1
            CommissionOfDisposal_Date1_Month = CommissionOfDisposal_Date1_Year + 1
            CommissionOfDisposal_Date1_Day = CommissionOfDisposal_Date1_Month + 1
            CommissionOfDisposal_Date2_Year = CommissionOfDisposal_Date1_Day + 1
            CommissionOfDisposal_Date2_Month = CommissionOfDisposal_Date2_Year + 1
            CommissionOfDisposal_Date2_Day = CommissionOfDisposal_Date2_Month + 1
            PlaceWhichPerformedFinalDisposal_Info = CommissionOfDisposal_Date2_Day + 1
            PlaceWhichPerformedFinalDisposal_Name = PlaceWhichPerformedFinalDisposal_Info + 1
            PlaceWhichPerformedFinalDisposal_Address = PlaceWhichPerformedFinalDisposal_Name + 1
            PlaceWhichPerformedFinalDisposal_Tel = PlaceWhichPerformedFinalDisposal_Address + 1
            ''' <summary>
            ''' The collation section ends the enum. Its header is 142 and the three collation dates
            ''' fill 143 to 151, which is nine slots for the three _YMD entries 121 to 123 of the
            ''' data enum.
            ''' </summary>
            CollationCheck_Info = PlaceWhichPerformedFinalDisposal_Tel + 1
            CollationCheck_Date_B_Year = CollationCheck_Info + 1
            CollationCheck_Date_B_Month = CollationCheck_Date_B_Year + 1
            CollationCheck_Date_B_Day = CollationCheck_Date_B_Month + 1
            CollationCheck_Date_D_Year = CollationCheck_Date_B_Day + 1
            CollationCheck_Date_D_Month = CollationCheck_Date_D_Year + 1
            CollationCheck_Date_D_Day = CollationCheck_Date_D_Month + 1
            CollationCheck_Date_E_Year = CollationCheck_Date_D_Day + 1
            CollationCheck_Date_E_Month = CollationCheck_Date_E_Year + 1
            CollationCheck_Date_E_Day = CollationCheck_Date_E_Month + 1
            ''' <summary>
            ''' StartIndex repeats the value 0 of Grant_Info, so it marks the lower bound without
            ''' adding a slot.
            ''' </summary>
            StartIndex = 0
            ''' <summary>
            ''' The literal 151 equals the chained value of CollationCheck_Date_E_Day, giving 152
            ''' slots in total. Adding or removing any member above changes that chained value while
            ''' this literal stays put, so it must be updated alongside.
            ''' </summary>
            MaxIndex = 151
        End Enum

    End Class

    Partial Public Class NSDManifest_IndustrialWaste_A_Transshipment
        Implements System.IDisposable

        ''' <summary>
        ''' Fixed name passed as the key to both SetInfomation calls and to the shared style
        ''' registration, so every instance loads its printer and slip-structure settings under the
        ''' same name.
        ''' </summary>
        Private Const StrCstCls_MyName As String = "ManifestIndustrialWaste_A_Transshipment"

        '印字位置の情報
        Private Cls_PrinterInfo As NSDClass.NSD_PrinterInfo

        '伝票構造の情報
        Private Cls_DenpyoReadStructureInfo As NSDClass.NSD_DenpyoReadStructureInfo

        ''' <summary>
        ''' Own NSDManifest instance created at the start of the constructor. A nested class has no
        ''' implicit link to an enclosing NSDManifest, so this is separate from any outer object.
        ''' </summary>
        Private Cls_Manifest As NSDManifest

        ''' <summary>
        ''' All setup runs inside one Try whose Catch rethrows the exception. If a step throws, the
        ''' remaining steps are skipped and the exception propagates to the caller, so no
        ''' partially set up object is returned.
        ''' </summary>
        Public Sub New()
            ' Created before the Try, so if this constructor call throws, none of the helpers
            ' below are built. The exception reaches the caller the same way as one raised inside
            ' the Try.
            Cls_Manifest = New NSDManifest
            Try
                ' Inside a constructor the field is still Nothing, so this branch runs on every
                ' construction and each instance gets its own printer-info object.
                If Cls_PrinterInfo Is Nothing Then
                    Cls_PrinterInfo = New NSDClass.NSD_PrinterInfo()
                End If
                ' Loads printer-position settings under this class's name. It must follow the
                ' creation above, since calling it on Nothing would throw.
                Cls_PrinterInfo.SetInfomation(StrCstCls_MyName, True)

                ' Style number 3 lives in shared module-level state, so only an instance that
                ' finds it absent registers it. Later instances skip AddItem and add no duplicate
                ' entry.
                If Not Mdl_Common.ClsPub_DenpyouStyleInfo.IsStyleNo(3) Then
                    Mdl_Common.ClsPub_DenpyouStyleInfo.AddItem(StrCstCls_MyName, 3, True)
                End If

                If Cls_DenpyoReadStructureInfo Is Nothing Then
                    Cls_DenpyoReadStructureInfo = New NSDClass.NSD_DenpyoReadStructureInfo()
                End If
                ' Same pattern as the printer info: the slip-structure object is created first and
                ' then loaded under the same class name.
                Cls_DenpyoReadStructureInfo.SetInfomation(StrCstCls_MyName, True)

            Catch ex As System.Exception
                ' Throw without an argument rethrows the caught exception with its original stack
                ' trace. Helpers built before the failing step are left as they are, since the
                ' Finally block is empty.
                Throw

            Finally

            End Try
        End Sub

        ''' <summary>
        ''' Only clears the two helper references and calls nothing on them. Any exception in the
        ''' Try is swallowed by the empty Catch, so Dispose never throws, and calling it twice just
        ''' skips fields already cleared.
        ''' </summary>
        Public Overridable Sub Dispose() Implements System.IDisposable.Dispose
            Try
                If Not Cls_PrinterInfo Is Nothing Then
                    Cls_PrinterInfo = Nothing
                End If

                If Not Cls_DenpyoReadStructureInfo Is Nothing Then
                    Cls_DenpyoReadStructureInfo = Nothing
                End If

            Catch ex As System.Exception

            Finally

            End Try
        End Sub

        ''' <summary>
        ''' Reads and writes go straight to the printer-info object, with no copy kept here. After
        ''' Dispose the field is Nothing, so either accessor then throws NullReferenceException.
        ''' </summary>
        Public Property PrinterInformationFolder() As String
            Get
                Return Cls_PrinterInfo.InformationFolder
            End Get
            Set(ByVal Value As String)
                ' A value set here arrives after the constructor has already run SetInfomation on
                ' this object.
                Cls_PrinterInfo.InformationFolder = Value
            End Set
        End Property

        ''' <summary>
        ''' Pass-through to the slip-structure object's StdInformationFolder, with the same rule as
        ''' the printer folder: valid only between construction and Dispose.
        ''' </summary>
        Public Property DenpyoReadStructureInfoInformationFolder() As String
            Get
                Return Cls_DenpyoReadStructureInfo.StdInformationFolder
            End Get
            Set(ByVal Value As String)
                ' Like the printer folder, this is set only after SetInfomation has already run in
                ' the constructor.
                Cls_DenpyoReadStructureInfo.StdInformationFolder = Value
            End Set
        End Property

    End Class

End Class

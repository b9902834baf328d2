Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Partial Public Class NSDManifest : Implements ICloneable

    Partial Public Class NSDManifest_IndustrialWaste_A_Transshipment
        Implements IDisposable

        ''' <summary>
        ''' 産業廃棄物(A票)(中間処理品)印字データ列挙体
        ''' </summary>
        ''' <remarks></remarks>
        Public Enum NSD_IndustrialWaste_A_Transshipment_Data_PrintState_Index As Integer
            ''' <summary>
            ''' 交付情報
            ''' </summary>
            ''' <remarks></remarks>
            Grant_Info = 0
            ''' <summary>
            ''' 交付情報.年月日(年)
            ''' </summary>
            ''' <remarks></remarks>
            Grant_Info_Year = 1
            ''' <summary>
            ''' 交付情報.年月日(月)
            ''' </summary>
            ''' <remarks></remarks>
            Grant_Info_Month = 2
            ''' <summary>
            ''' 交付情報.年月日(日)
            ''' </summary>
            ''' <remarks></remarks>
            Grant_Info_Day = 3
            ''' <summary>
            ''' 交付情報.交付番号
            ''' </summary>
            ''' <remarks></remarks>
            Grant_Info_No = 4
            ''' <summary>
            ''' 交付情報.参照表示番号
            ''' </summary>
            ''' <remarks></remarks>
            Grant_Info_ReferenceNo = 5
            ''' <summary>
            ''' 交付情報.担当者
            ''' </summary>
            ''' <remarks></remarks>
            Grant_Info_Tantousya = 6

            ''' <summary>
            ''' 事業者情報
            ''' </summary>
            ''' <remarks></remarks>
            Entrepreneur_Info = 7
            ''' <summary>
            ''' 事業者情報.事業者名
            ''' </summary>
            ''' <remarks></remarks>
            Entrepreneur_Info_Name = 8
            ''' <summary>
            ''' 事業者情報.郵便番号
            ''' </summary>
            ''' <remarks></remarks>
            Entrepreneur_Info_ZipCode = 9
            ''' <summary>
            ''' 事業者情報.電話番号
            ''' </summary>
            ''' <remarks></remarks>
            Entrepreneur_Info_TelNo = 10
            ''' <summary>
            ''' 事業者情報.住所1
            ''' </summary>
            ''' <remarks></remarks>
            Entrepreneur_Info_Address1 = 11
            ''' <summary>
            ''' 事業者情報.住所2
            ''' </summary>
            ''' <remarks></remarks>
            Entrepreneur_Info_Address2 = 12

            ''' <summary>
            ''' 事業場情報
            ''' </summary>
            ''' <remarks></remarks>
            Office_Info = 13
            ''' <summary>
            ''' 事業場情報.事業場名
            ''' </summary>
            ''' <remarks></remarks>
            Office_Info_Name = 14
            ''' <summary>
            ''' 事業場情報.郵便番号
            ''' </summary>
            ''' <remarks></remarks>
            Office_Info_ZipCode = 15
            ''' <summary>
            ''' 事業場情報.電話番号
            ''' </summary>
            ''' <remarks></remarks>
            Office_Info_TelNo = 16
            ''' <summary>
            ''' 事業場情報.住所1
            ''' </summary>
            ''' <remarks></remarks>
            Office_Info_Address1 = 17
            ''' <summary>
            ''' 事業場情報.住所2
            ''' </summary>
            ''' <remarks></remarks>
            Office_Info_Address2 = 18

            ''' <summary>
            ''' 産業廃棄物情報
            ''' </summary>
            ''' <remarks></remarks>
            IndustrialWaste_Info = 19
            ''' <summary>
            ''' 産業廃棄物情報.区分1
            ''' </summary>
            ''' <remarks></remarks>
            IndustrialWaste_Info_Kind1 = 20
            ''' <summary>
            ''' 産業廃棄物情報.区分2
            ''' </summary>
            ''' <remarks></remarks>
            IndustrialWaste_Info_Kind2 = 21
            ''' <summary>
            ''' 産業廃棄物情報.数量
            ''' </summary>
            ''' <remarks></remarks>
            IndustrialWaste_Info_Suu = 22
            ''' <summary>
            ''' 産業廃棄物情報.荷姿
            ''' </summary>
            ''' <remarks></remarks>
            IndustrialWaste_Info_Nisugata = 23
            ''' <summary>
            ''' 産業廃棄物情報.産業廃棄物の種類及び数量
            ''' </summary>
            ''' <remarks></remarks>
            IndustrialWaste_Info_Name = 24
            ''' <summary>
            ''' 産業廃棄物情報.排出時に含まれる有害物質
            ''' </summary>
            ''' <remarks></remarks>
            IndustrialWaste_YuugaiBussitu_Syasen = 25
            ''' <summary>
            ''' 産業廃棄物情報.有害物質
            ''' </summary>
            ''' <remarks></remarks>
            IndustrialWaste_Info_YuugaiBussitu = 26
            ''' <summary>
            ''' 産業廃棄物情報.産業廃棄物の処分方法
            ''' </summary>
            ''' <remarks></remarks>
            IndustrialWaste_Info_SyobunHouhou = 27

            ''' <summary>
            ''' 処分受託の際に中間処理をされた産業廃棄物の種類及び量
            ''' </summary>
            ''' <remarks></remarks>
            IntermediateTreatmentIndustrialWaste_Info = 28
            ''' <summary>
            ''' 処分受託の際に中間処理をされた産業廃棄物の種類及び量(1)
            ''' </summary>
            ''' <remarks></remarks>
            IntermediateTreatmentIndustrialWaste_Info_1 = 29
            ''' <summary>
            ''' 処分受託の際に中間処理をされた産業廃棄物の種類及び量(2)
            ''' </summary>
            ''' <remarks></remarks>
            IntermediateTreatmentIndustrialWaste_Info_2 = 30
            ''' <summary>
            ''' 処分受託の際に中間処理をされた産業廃棄物の種類及び量.排出時に含まれる有害物質
            ''' </summary>
            ''' <remarks></remarks>
            IntermediateTreatmentIndustrialWaste_Syasen = 31
            ''' <summary>
            ''' 処分受託の際に中間処理をされた産業廃棄物の種類及び量.産業廃棄物の種類及び数量
            ''' </summary>
            ''' <remarks></remarks>
            IntermediateTreatmentIndustrialWaste_Info_Name = 32

            ''' <summary>
            ''' 最終処分を行う場所の名称等
            ''' </summary>
            ''' <remarks></remarks>
            PlaceFinalDisposal_Info = 33
            ''' <summary>
            ''' 最終処分を行う場所の名称等.最終処分を行う場所の名称
            ''' </summary>
            ''' <remarks></remarks>
            PlaceFinalDisposal_Info_Name = 34
            ''' <summary>
            ''' 最終処分を行う場所の名称等.(1)
            ''' </summary>
            ''' <remarks></remarks>
            PlaceFinalDisposal_Info_1 = 35
            ''' <summary>
            ''' 最終処分を行う場所の名称等.(2)
            ''' </summary>
            ''' <remarks></remarks>
            PlaceFinalDisposal_Info_2 = 36
            ''' <summary>
            ''' 最終処分を行う場所の名称等.所在地
            ''' </summary>
            ''' <remarks></remarks>
            PlaceFinalDisposal_Info_Address = 37

            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(1)
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_1_Info = 38
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(1).(比較)
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_1_Syasen = 39
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(1).氏名又は名称
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_1_Info_Name = 40
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(1).郵便番号
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_1_Info_ZipCode = 41
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(1).電話番号
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_1_Info_Tel = 42
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(1).住所1
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_1_Info_Address1 = 43
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(1).住所2
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_1_Info_Address2 = 44
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(1).(事)
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_1_Office_Info = 45
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(1).(事).(比較)
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_1_Office_Syasen = 46
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(1).(事).処分施設名称(1)
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_1_Office_Info_DisposalInstitution = 47
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(1).(事).中間処理施設等(2)
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_1_Office_Info_TransshipmentStorage = 48
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(1).(事).事業場の名称
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_1_Office_Info_Name = 49
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(1).(事).郵便番号
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_1_Office_Info_ZipCode = 50
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(1).(事).電話番号
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_1_Office_Info_Tel = 51
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(1).(事).住所1
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_1_Office_Info_Address1 = 52
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(1).(事).住所2
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_1_Office_Info_Address2 = 53
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(2)
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_2_Info = 54
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(2).(比較)
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_2_Syasen = 55
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(2).氏名又は名称
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_2_Info_Name = 56
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(2).郵便番号
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_2_Info_ZipCode = 57
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(2).電話番号
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_2_Info_Tel = 58
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(2).住所1
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_2_Info_Address1 = 59
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(2).住所2
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_2_Info_Address2 = 60
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(2).(事)
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_2_Office_Info = 61
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(2).(事).(比較)
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_2_Office_Syasen = 62
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(2).(事).処分施設名称(1)
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_2_Office_Info_DisposalInstitution = 63
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(2).(事).中間処理施設等(2)
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_2_Office_Info_TransshipmentStorage = 64
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(2).(事).事業場の名称
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_2_Office_Info_Name = 65
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(2).(事).郵便番号
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_2_Office_Info_ZipCode = 66
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(2).(事).電話番号
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_2_Office_Info_Tel = 67
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(2).(事).住所1
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_2_Office_Info_Address1 = 68
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(2).(事).住所2
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_2_Office_Info_Address2 = 69
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(3)
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_3_Info = 70
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(3).(比較)
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_3_Syasen = 71
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(3).氏名又は名称
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_3_Info_Name = 72
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(3).郵便番号
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_3_Info_ZipCode = 73
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(3).電話番号
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_3_Info_Tel = 74
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(3).住所1
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_3_Info_Address1 = 75
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(3).住所2
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_3_Info_Address2 = 76
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(3).(事)
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_3_Office_Info = 77
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(3).(事).(比較)
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_3_Office_Syasen = 78
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(3).(事).処分施設名称(1)
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_3_Office_Info_DisposalInstitution = 79
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(3).(事).中間処理施設等(2)
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_3_Office_Info_TransshipmentStorage = 80
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(3).(事).事業場の名称
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_3_Office_Info_Name = 81
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(3).(事).郵便番号
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_3_Office_Info_ZipCode = 82
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(3).(事).電話番号
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_3_Office_Info_Tel = 83
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(3).(事).住所1
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_3_Office_Info_Address1 = 84
            ''' <summary>
            ''' 処分の受託者に運搬をさせる場合における受託者等(3).(事).住所2
            ''' </summary>
            ''' <remarks></remarks>
            ConveyanceTrustee_3_Office_Info_Address2 = 85

            ''' <summary>
            ''' 処分の受託者
            ''' </summary>
            ''' <remarks></remarks>
            DisposalTrustee_Info = 86
            ''' <summary>
            ''' 処分の受託者.(比較)
            ''' </summary>
            ''' <remarks></remarks>
            DisposalTrustee_Syasen = 87
            ''' <summary>
            ''' 処分の受託者.氏名又は名称
            ''' </summary>
            ''' <remarks></remarks>
            DisposalTrustee_Info_Name = 88
            ''' <summary>
            ''' 処分の受託者.郵便番号
            ''' </summary>
            ''' <remarks></remarks>
            DisposalTrustee_Info_ZipCode = 89
            ''' <summary>
            ''' 処分の受託者.電話番号
            ''' </summary>
            ''' <remarks></remarks>
            DisposalTrustee_Info_Tel = 90
            ''' <summary>
            ''' 処分の受託者.住所1
            ''' </summary>
            ''' <remarks></remarks>
            DisposalTrustee_Info_Address1 = 91
            ''' <summary>
            ''' 処分の受託者.住所2
            ''' </summary>
            ''' <remarks></remarks>
            DisposalTrustee_Info_Address2 = 92

            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(1)
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_1_Info = 93
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(1).(比較)
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_1_Syasen = 94
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(1).帳簿への記載者の氏名又は名称(委託分)
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_1_Info_Name1 = 95
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(1).帳簿への記載者の氏名又は名称(受領分)
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_1_Info_Name2 = 96
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(1).月日(年)
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_1_Info_Date_Year = 97
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(1).月日(月)
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_1_Info_Date_Month = 98
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(1).月日(日)
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_1_Info_Date_Day = 99
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(1).数量
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_1_Info_Suu = 100
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(2)
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_2_Info = 101
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(2).(比較)
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_2_Syasen = 102
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(2).帳簿への記載者の氏名又は名称(委託分)
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_2_Info_Name1 = 103
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(2).帳簿への記載者の氏名又は名称(受領分)
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_2_Info_Name2 = 104
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(2).月日(年)
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_2_Info_Date_Year = 105
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(2).月日(月)
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_2_Info_Date_Month = 106
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(2).月日(日)
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_2_Info_Date_Day = 107
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(2).数量
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_2_Info_Suu = 108
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(3)
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_3_Info = 109
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(3).(比較)
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_3_Syasen = 110
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(3).帳簿への記載者の氏名又は名称(委託分)
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_3_Info_Name1 = 111
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(3).帳簿への記載者の氏名又は名称(受領分)
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_3_Info_Name2 = 112
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(3).月日(年)
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_3_Info_Date_Year = 113
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(3).月日(月)
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_3_Info_Date_Month = 114
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(3).月日(日)
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_3_Info_Date_Day = 115
            ''' <summary>
            ''' 運搬を委託した年月日及び受領した年月日(3).数量
            ''' </summary>
            ''' <remarks></remarks>
            TrustOfConveyance_3_Info_Suu = 116

            ''' <summary>
            ''' 処分を委託した年月日及び処分し、処分再委託し、又は処分委託したことを証する年月日
            ''' </summary>
            ''' <remarks></remarks>
            CommissionOfDisposal_Info = 117
            ''' <summary>
            ''' 処分を委託した年月日及び処分し、処分再委託し、又は処分委託したことを証する年月日.(比較)
            ''' </summary>
            ''' <remarks></remarks>
            CommissionOfDisposal_Syasen = 118
            ''' <summary>
            ''' 処分を委託した年月日及び処分し、処分再委託し、又は処分委託したことを証する年月日.帳簿への記載者の氏名又は名称(処分した旨又は処分を委託した旨)
            ''' </summary>
            ''' <remarks></remarks>
            CommissionOfDisposal_Info_Name1 = 119
            ''' <summary>
            ''' 処分を委託した年月日及び処分し、処分再委託し、又は処分委託したことを証する年月日.帳簿への記載者の氏名又は名称(処分した旨を証する場合)
            ''' </summary>
            ''' <remarks></remarks>
            CommissionOfDisposal_Info_Name2 = 120
            ''' <summary>
            ''' 処分を委託した年月日及び処分し、処分再委託し、又は処分委託したことを証する年月日.年月日(1)(年)
            ''' </summary>
            ''' <remarks></remarks>
            CommissionOfDisposal_Info_Date1_Year = 121
            ''' <summary>
            ''' 処分を委託した年月日及び処分し、処分再委託し、又は処分委託したことを証する年月日.年月日(1)(月)
            ''' </summary>
            ''' <remarks></remarks>
            CommissionOfDisposal_Info_Date1_Month = 122
            ''' <summary>
            ''' 処分を委託した年月日及び処分し、処分再委託し、又は処分委託したことを証する年月日.年月日(1)(日)
            ''' </summary>
            ''' <remarks></remarks>
            CommissionOfDisposal_Info_Date1_Day = 123
            ''' <summary>
            ''' 処分を委託した年月日及び処分し、処分再委託し、又は処分委託したことを証する年月日.年月日(2)(年)
            ''' </summary>
            ''' <remarks></remarks>
            CommissionOfDisposal_Info_Date2_Year = 124
            ''' <summary>
            ''' 処分を委託した年月日及び処分し、処分再委託し、又は処分委託したことを証する年月日.年月日(2)(月)
            ''' </summary>
            ''' <remarks></remarks>
            CommissionOfDisposal_Info_Date2_Month = 125
            ''' <summary>
            ''' 処分を委託した年月日及び処分し、処分再委託し、又は処分委託したことを証する年月日.年月日(2)(日)
            ''' </summary>
            ''' <remarks></remarks>
            CommissionOfDisposal_Info_Date2_Day = 126

            ''' <summary>
            ''' 最終処分又は再生を行った場所
            ''' </summary>
            ''' <remarks></remarks>
            PlaceWhichPerformedFinalDisposal_Info = 127
            ''' <summary>
            ''' 最終処分又は再生を行った場所.名称
            ''' </summary>
            ''' <remarks></remarks>
            PlaceWhichPerformedFinalDisposal_Info_Name = 128
            ''' <summary>
            ''' 最終処分又は再生を行った場所.所在地
            ''' </summary>
            ''' <remarks></remarks>
            PlaceWhichPerformedFinalDisposal_Info_Address = 129

            ''' <summary>
            ''' 備考
            ''' </summary>
            ''' <remarks></remarks>
            Bikou_Info = 130
            ''' <summary>
            ''' 備考.(1)
            ''' </summary>
            ''' <remarks></remarks>
            Bikou_Info_1 = 131

            ''' <summary>
            ''' 照合チェック
            ''' </summary>
            ''' <remarks></remarks>
            CollationCheck_Info = 132
            ''' <summary>
            ''' 照合チェック.(B2)交付者
            ''' </summary>
            ''' <remarks></remarks>
            CollationCheck_Info_Date_B2_Year = 133
            ''' <summary>
            ''' Month and Day have no summary of their own and belong to the B2 date above. Each
            ''' collation date is split into Year, Month and Day fields at consecutive values, here
            ''' 133, 134 and 135.
            ''' </summary>
            CollationCheck_Info_Date_B2_Month = 134
            ''' <summary>
            ''' Every member is given an explicit value, so a field inserted here would collide with
            ''' the next one unless every later member is renumbered by hand. Check any table or
            ''' array keyed by these numbers at the same time.
            ''' </summary>
            CollationCheck_Info_Date_B2_Day = 135
            ''' <summary>
            ''' 照合チェック.(B4)1人目運搬受託者
            ''' </summary>
            ''' <remarks></remarks>
            CollationCheck_Info_Date_B4_Year = 136
            ''' <summary>
            ''' The B4 date for the first carrier takes 136 to 138, directly after B2 with no gap.
            ''' </summary>
            CollationCheck_Info_Date_B4_Month = 137
            ''' <summary>
            ''' Each collation date starts three values after the previous one: B2 at 133, B4 at
            ''' 136, B6 at 139, D at 142 and E at 145.
            ''' </summary>
            CollationCheck_Info_Date_B4_Day = 138
            ''' <summary>
            ''' 照合チェック.(B6)処分受託者
            ''' </summary>
            ''' <remarks></remarks>
            CollationCheck_Info_Date_B6_Year = 139
            ''' <summary>
            ''' The B6 date for the disposal trustee takes 139 to 141.
            ''' </summary>
            CollationCheck_Info_Date_B6_Month = 140
            CollationCheck_Info_Date_B6_Day = 141
            ''' <summary>
            ''' 照合チェック.(D)処分受託者
            ''' </summary>
            ''' <remarks></remarks>
            CollationCheck_Info_Date_D_Year = 142
            ''' <summary>
            ''' The D date takes 142 to 144. Its value order matches the declaration order, B6 then
            ''' D then E.
            ''' </summary>
            CollationCheck_Info_Date_D_Month = 143
            CollationCheck_Info_Date_D_Day = 144
            ''' <summary>
            ''' 照合チェック.(E)最終処分の場
            ''' </summary>
            ''' <remarks></remarks>
            CollationCheck_Info_Date_E_Year = 145
            ''' <summary>
            ''' The E date ends the enum; its three parts hold the last three values, 145 to 147.
            ''' </summary>
            CollationCheck_Info_Date_E_Month = 146
            ''' <summary>
            ''' MaxIndex is declared as this member, not as the number 147, so it moves only when
            ''' that line is edited. A field added after the E date must become the new MaxIndex
            ''' target, or a walk from StartIndex to MaxIndex (0 to 147, 148 fields) stops short of
            ''' it. StartIndex shares 0 with Grant_Info and MaxIndex shares 147 with this member, so
            ''' ToString or Enum.GetName on those values may return either name.
            ''' </summary>
            CollationCheck_Info_Date_E_Day = 147

            ''' <summary>
            ''' データの開始位置
            ''' </summary>
            ''' <remarks></remarks>
            StartIndex = 0
            ''' <summary>
            ''' データの終了位置
            ''' </summary>
            ''' <remarks></remarks>
            MaxIndex = CollationCheck_Info_Date_E_Day
        End Enum

    End Class
End Class

Option Explicit On
Option Strict On

Imports DenpyouPrint.NSDSubFunctions_ControlUtility
Imports DenpyouPrint.NSDSubFunctions_StringUtility

Partial Public Class NSDManifest


#Region "産業廃棄物管理票（Ａ票）_通し_全国"
    Partial Public Class NSDManifest_IndustrialWaste_A_Nonstop

        ''' <summary>
        ''' データ転送箇所のIndex定義
        ''' </summary>
        ''' <remarks>産業廃棄物管理票（Ａ票）/通し/全国</remarks>
        Public Enum NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index

            ''' <summary>開始INDEX</summary>
            StartIndex = 0

            ''' <summary>交付番号</summary>
            Txt_Grant_YMD = StartIndex                '<-- 交付年月日
            ''' <summary>
            ''' Values count up from 0 by position and differ from the print-state enum.
            ''' Txt_Grant_No is 1 here, while Grant_Info_No is 4 there, because Grant_Info and the
            ''' year, month and day entries come first. Never cast one enum to the other.
            ''' </summary>
            Txt_Grant_No                              '<-- 交付番号
            Txt_Grant_ReferenceNo                     '<-- 管理番号
            Txt_Grant_Tantousya                       '<-- 担当者

            Txt_Entrepreneur_Name                     '<-- 事業者　名称
            Txt_Entrepreneur_ZipCode                  '<-- 郵便番号
            Txt_Entrepreneur_TelNo                    '<-- 電話番号
            Txt_Entrepreneur_Address1                 '<-- 住所1
            Txt_Entrepreneur_Address2                 '<-- 住所2

            Txt_Office_Name                           '<-- 事業場　名称
            Txt_Office_ZipCode                        '<-- 郵便番号
            Txt_Office_TelNo                          '<-- 電話番号
            Txt_Office_Address1                       '<-- 住所1
            Txt_Office_Address2                       '<-- 住所2

            ''' <summary>
            ''' Each group check comes before its kinds, and each Space check is followed by its
            ''' name field. The print-state enum keeps the same sub-order after its
            ''' IndustrialWaste_Info entry.
            ''' </summary>
            Chk_IndustrialWaste_Kind_ALL_1            '<-- 廃棄物の種類ʷ
            ''' <summary>
            ''' Inserting a member anywhere above shifts every later value by one. Anything stored
            ''' or sized by these numbers has to move with it; for example,
            ''' Chk_IndustrialWaste_Kind1_0100 is 15.
            ''' </summary>
            Chk_IndustrialWaste_Kind1_0100            '<-- 廃棄物種類　13   汚泥
            Chk_IndustrialWaste_Kind1_0200            '<-- 廃棄物種類　14   廃油
            Chk_IndustrialWaste_Kind1_0300            '<-- 廃棄物種類　15   廃酸
            Chk_IndustrialWaste_Kind1_0400            '<-- 廃棄物種類　16   廃アルカリ
            Chk_IndustrialWaste_Kind1_0500            '<-- 廃棄物種類　17   廃プラスチック類
            Chk_IndustrialWaste_Kind1_0600            '<-- 廃棄物種類　18   ゴムくず
            Chk_IndustrialWaste_Kind1_0700            '<-- 廃棄物種類　19   金属くず
            Chk_IndustrialWaste_Kind1_0800            '<-- 廃棄物種類　20   ガラスくず・コンクリートくず及び陶磁器くず
            Chk_IndustrialWaste_Kind1_0900            '<-- 廃棄物種類　21   鉱さい
            Chk_IndustrialWaste_Kind1_1000            '<-- 廃棄物種類　22   がれき類
            Chk_IndustrialWaste_Kind1_1100            '<-- 廃棄物種類　21   ばいじん
            Chk_IndustrialWaste_Kind1_1200            '<-- 廃棄物種類　23   動物のふん尿
            Chk_IndustrialWaste_Kind1_1300            '<-- 廃棄物種類　24   動物の死体
            Chk_IndustrialWaste_Kind1_1400            '<-- 廃棄物種類　25   紙くず
            Chk_IndustrialWaste_Kind1_1500            '<-- 廃棄物種類　26   木くず
            Chk_IndustrialWaste_Kind1_1600            '<-- 廃棄物種類　27   繊維くず
            Chk_IndustrialWaste_Kind1_1700            '<-- 廃棄物種類　28   動植物性残さ
            Chk_IndustrialWaste_Kind1_1800            '<-- 廃棄物種類　29   動物系固形不要物
            Chk_IndustrialWaste_Kind1_1900            '<-- 廃棄物種類　30   ゴムくず
            Chk_IndustrialWaste_Kind1_4000            '<-- 廃棄物種類　12   特別管理産業廃棄物
            Chk_IndustrialWaste_Kind1_Space1          '<-- 廃棄物種類その他_Space1
            Txt_IndustrialWaste_Kind1_Space1_Name     '<-- 廃棄物種類その他_Space1名称
            Chk_IndustrialWaste_Kind1_Space2          '<-- 廃棄物種類その他_Space1
            Txt_IndustrialWaste_Kind1_Space2_Name     '<-- 廃棄物種類その他_Space2名称
            Chk_IndustrialWaste_Kind_ALL_2            '<-- 廃棄物の種類ʸ
            Chk_IndustrialWaste_Kind2_7000            '<-- 廃棄物種類　
            Chk_IndustrialWaste_Kind2_7010            '<-- 廃棄物種類　
            Chk_IndustrialWaste_Kind2_7100            '<-- 廃棄物種類　
            Chk_IndustrialWaste_Kind2_7110            '<-- 廃棄物種類　
            Chk_IndustrialWaste_Kind2_7200            '<-- 廃棄物種類　
            Chk_IndustrialWaste_Kind2_7210            '<-- 廃棄物種類　
            Chk_IndustrialWaste_Kind2_7300            '<-- 廃棄物種類　
            Chk_IndustrialWaste_Kind2_7410            '<-- 廃棄物種類　
            Chk_IndustrialWaste_Kind2_7421            '<-- 廃棄物種類　
            Chk_IndustrialWaste_Kind2_7422            '<-- 廃棄物種類　
            Chk_IndustrialWaste_Kind2_7423            '<-- 廃棄物種類　
            Chk_IndustrialWaste_Kind2_7424            '<-- 廃棄物種類　
            Chk_IndustrialWaste_Kind2_7425            '<-- 廃棄物種類　
            Chk_IndustrialWaste_Kind2_7426            '<-- 廃棄物種類　
            Chk_IndustrialWaste_Kind2_7427            '<-- 廃棄物種類　
            Chk_IndustrialWaste_Kind2_7428            '<-- 廃棄物種類　
            Chk_IndustrialWaste_Kind2_7429            '<-- 廃棄物種類　
            Chk_IndustrialWaste_Kind2_7430            '<-- 廃棄物種類　
            Chk_IndustrialWaste_Kind2_Space1          '<-- 廃棄物種類その他_Space1
            Txt_IndustrialWaste_Kind2_Space1_Name     '<-- 廃棄物種類その他_Space1名称
            Chk_IndustrialWaste_Kind2_Space2          '<-- 廃棄物種類その他_Space1
            Txt_IndustrialWaste_Kind2_Space2_Name     '<-- 廃棄物種類その他_Space2名称
            Chk_IndustrialWaste_Kind2_Space3          '<-- 廃棄物種類その他_Space1
            Txt_IndustrialWaste_Kind2_Space3_Name     '<-- 廃棄物種類その他_Space3名称
            Chk_IndustrialWaste_Kind2_Space4          '<-- 廃棄物種類その他_Space1
            Txt_IndustrialWaste_Kind2_Space4_Name     '<-- 廃棄物種類その他_Space4名称
            Txt_IndustrialWaste_Suu1                  '<-- 数量１
            Txt_IndustrialWaste_Suu2                  '<-- 数量１
            Txt_IndustrialWaste_Nusigata1             '<-- 荷姿１
            Txt_IndustrialWaste_Nusigata2             '<-- 荷姿２
            Txt_IndustrialWaste_SangyouHaikibutu_Name '<-- 産業廃棄物の名称
            Txt_IndustrialWaste_YuugaiBussitu1        '<-- 有害物質を含む廃棄物（１）
            Txt_IndustrialWaste_YuugaiBussitu2        '<-- 有害物質を含む廃棄物（２）
            Txt_IndustrialWaste_SyobunHouhou1         '<-- 処分の方法（１）
            Txt_IndustrialWaste_SyobunHouhou2         '<-- 処分の方法（２）
            Txt_IndustrialWaste_Bikou1                '<-- 備考（１）
            Txt_IndustrialWaste_Bikou2                '<-- 備考（２）
            Txt_IndustrialWaste_Bikou3                '<-- 備考（３）

            Chk_IntermediateTreatmentIndustrialWaste_Check1 '<-- 中間処理産業廃棄物　チェック
            Chk_IntermediateTreatmentIndustrialWaste_Check2 '<-- 中間処理産業廃棄物　チェック
            Txt_IntermediateTreatmentIndustrialWaste_Name1  '<-- 中間処理産業廃棄物（１の１）
            Txt_IntermediateTreatmentIndustrialWaste_Name2  '<-- 中間処理産業廃棄物（１の２）

            Chk_PlaceFinalDisposal_Check1             '<-- 最終処分場所
            Chk_PlaceFinalDisposal_Check2             '<-- 最終処分場所
            Txt_PlaceFinalDisposal_Name               '<-- 最終処分場の名称
            Txt_PlaceFinalDisposal_Address            '<-- 最終処分場所
            Txt_PlaceFinalDisposal_Tel                '<--  所在地の電話番号

            Txt_ConveyanceTrustee_Name                '<-- 運搬受託者　名称
            Txt_ConveyanceTrustee_ZipCode             '<-- 郵便番号
            Txt_ConveyanceTrustee_Tel                 '<-- 電話番号
            Txt_ConveyanceTrustee_Address1            '<-- 住所1
            Txt_ConveyanceTrustee_Address2            '<-- 住所2

            Txt_ConveyanceTrustee_Office_Name         '<-- 運搬受託者　事業場　名称
            Txt_ConveyanceTrustee_Office_ZipCode      '<-- 事業場　郵便番号
            Txt_ConveyanceTrustee_Office_Tel          '<-- 事業場　電話番号
            Txt_ConveyanceTrustee_Office_Address1     '<-- 事業場　住所1
            Txt_ConveyanceTrustee_Office_Address2     '<-- 事業場　住所2

            Txt_DisposalTrustee_Name                  '<-- 処分受託者　名称
            Txt_DisposalTrustee_ZipCode               '<-- 郵便番号
            Txt_DisposalTrustee_Tel                   '<-- 電話番号
            Txt_DisposalTrustee_Address1              '<-- 住所1
            Txt_DisposalTrustee_Address2              '<-- 住所2

            Txt_DisposalTrustee_Transshipment_Name            '<-- 処分受託者　運搬先事業場　名称
            Txt_DisposalTrustee_Transshipment_ZipCode         '<-- 運搬先事業場　郵便番号
            Txt_DisposalTrustee_Transshipment_Tel             '<-- 運搬先事業場　電話番号
            Txt_DisposalTrustee_Transshipment_Address1        '<-- 運搬先事業場　住所1
            Txt_DisposalTrustee_Transshipment_Address2        '<-- 運搬先事業場　住所2

            Txt_TrustOfConveyance_Name1               '<-- 運搬受託者確認欄氏名（１）
            Txt_TrustOfConveyance_Name2               '<-- 運搬受託者確認欄氏名（２）
            ''' <summary>
            ''' One date index here corresponds to three print entries (year, month and day), so the
            ''' values of the two enums grow further apart after this point. The same holds for the
            ''' disposal and collation dates.
            ''' </summary>
            Txt_TrustOfConveyance_Date_YMD            '<-- 運搬受託者確認欄年月日
            Txt_TrustOfConveyance_Suu                 '<-- 運搬受託者確認欄数量

            Txt_CommissionOfDisposal_Name1            '<-- 処分受託者確認欄氏名_確認（１）
            Txt_CommissionOfDisposal_Name2            '<-- 処分受託者確認欄氏名_確認（２）
            Txt_CommissionOfDisposal_Date1_YMD        '<-- 処分受託者確認欄年月日_処分を終了した日
            Txt_CommissionOfDisposal_Date2_YMD        '<-- 処分受託者確認欄年月日_処分の期間

            Txt_PlaceWhichPerformedFinalDisposal_Name     '<-- 最終処分が終了した場所___名称
            Txt_PlaceWhichPerformedFinalDisposal_Address  '<-- 最終処分が終了した場所 場所
            Txt_PlaceWhichPerformedFinalDisposal_Tel      '<-- 最終処分が終了した場所 電話番号

            Txt_CollationCheck_Date_B_YMD         '<-- いつまで／B欄
            Txt_CollationCheck_Date_D_YMD         '<-- いつまで／D欄
            ''' <summary>
            ''' MaxIndex below has this member's value, so a member added after it must become the
            ''' new MaxIndex, or loops bounded by MaxIndex will skip it. Since two names share one
            ''' value here, and StartIndex shares 0 with Txt_Grant_YMD, ToString on such a value may
            ''' return either name.
            ''' </summary>
            Txt_CollationCheck_Date_E_YMD         '<-- いつまで／E欄

            ''' <summary>最終INDEX</summary>
            MaxIndex = Txt_CollationCheck_Date_E_YMD

        End Enum

        ''' <summary>
        ''' 出力案内情報定義
        ''' </summary>
        ''' <remarks>産業廃棄物管理票（Ａ票）/通し/全国</remarks>
        Public Enum NSD_IndustrialWaste_A_Nonstop_Data_PrintState_Index

            ''' <summary>開始INDEX</summary>
            StartIndex = 0


            ''' <summary>交付情報 情報</summary>
            Grant_Info = StartIndex
            ''' <summary>交付情報 年</summary>
            Grant_Info_Year
            ''' <summary>交付情報 月</summary>
            Grant_Info_Month
            ''' <summary>交付情報 日</summary>
            Grant_Info_Day
            ''' <summary>交付情報 交付番号</summary>
            Grant_Info_No
            ''' <summary>交付情報 管理番号</summary>
            Grant_Info_ReferenceNo
            ''' <summary>交付情報 担当者</summary>
            Grant_Info_Tantousya

            ''' <summary>事業者情報 情報</summary>
            Entrepreneur_Info
            ''' <summary>事業者情報 名称</summary>
            Entrepreneur_Name
            ''' <summary>事業者情報 郵便番号</summary>
            Entrepreneur_ZipCode
            ''' <summary>事業者情報 電話番号</summary>
            Entrepreneur_TelNo
            ''' <summary>事業者情報 住所1</summary>
            Entrepreneur_Address1
            ''' <summary>事業者情報 住所2</summary>
            Entrepreneur_Address2

            ''' <summary>事務所情報 情報</summary>
            Office_Info
            ''' <summary>事務所情報 名称</summary>
            Office_Name
            ''' <summary>事務所情報 郵便番号</summary>
            Office_ZipCode
            ''' <summary>事務所情報 電話番号</summary>
            Office_TelNo
            ''' <summary>事務所情報 住所1</summary>
            Office_Address1
            ''' <summary>事務所情報 住所2</summary>
            Office_Address2

            ''' <summary>廃棄物情報 情報</summary>
            IndustrialWaste_Info
            ''' <summary>廃棄物情報 廃棄物の種類</summary>
            IndustrialWaste_Kind_ALL_1             '<-- 廃棄物の種類　ʷ
            ''' <summary>
            ''' IndustrialWaste_Kind1_0100 is 21 here, because seven grant entries come first and
            ''' each group starts with its own _Info entry. The code in the name is not the value.
            ''' </summary>
            IndustrialWaste_Kind1_0100             '<-- 廃棄物種類　13   汚泥
            IndustrialWaste_Kind1_0200             '<-- 廃棄物種類　14   廃油
            IndustrialWaste_Kind1_0300             '<-- 廃棄物種類　15   廃酸
            IndustrialWaste_Kind1_0400             '<-- 廃棄物種類　16   廃アルカリ
            IndustrialWaste_Kind1_0500             '<-- 廃棄物種類　17   廃プラスチック類
            IndustrialWaste_Kind1_0600             '<-- 廃棄物種類　18   ゴムくず
            IndustrialWaste_Kind1_0700             '<-- 廃棄物種類　19   金属くず
            IndustrialWaste_Kind1_0800             '<-- 廃棄物種類　20   ガラスくず・コンクリートくず及び陶磁器くず
            IndustrialWaste_Kind1_0900             '<-- 廃棄物種類　21   鉱さい
            IndustrialWaste_Kind1_1000             '<-- 廃棄物種類　22   がれき類
            IndustrialWaste_Kind1_1100             '<-- 廃棄物種類　21   ばいじん
            IndustrialWaste_Kind1_1200             '<-- 廃棄物種類　23   動物のふん尿
            IndustrialWaste_Kind1_1300             '<-- 廃棄物種類　24   動物の死体
            IndustrialWaste_Kind1_1400             '<-- 廃棄物種類　25   紙くず
            IndustrialWaste_Kind1_1500             '<-- 廃棄物種類　26   木くず
            IndustrialWaste_Kind1_1600             '<-- 廃棄物種類　27   繊維くず
            IndustrialWaste_Kind1_1700             '<-- 廃棄物種類　28   動植物性残さ
            IndustrialWaste_Kind1_1800             '<-- 廃棄物種類　29   動物系固形不要物
            IndustrialWaste_Kind1_1900             '<-- 廃棄物種類　30   ゴムくず
            IndustrialWaste_Kind1_4000             '<-- 廃棄物種類　12   特別管理産業廃棄物
            IndustrialWaste_Kind1_Space1           '<-- 廃棄物種類その他_Space1
            IndustrialWaste_Kind1_Space1_Name      '<-- 廃棄物種類その他_Space1名称
            IndustrialWaste_Kind1_Space2           '<-- 廃棄物種類その他_Space1
            IndustrialWaste_Kind1_Space2_Name      '<-- 廃棄物種類その他_Space2名称
            IndustrialWaste_Kind_ALL_2             '<-- 廃棄物の種類　ʸ
            IndustrialWaste_Kind2_7000             '<-- 廃棄物種類　
            IndustrialWaste_Kind2_7010             '<-- 廃棄物種類　
            IndustrialWaste_Kind2_7100             '<-- 廃棄物種類　
            IndustrialWaste_Kind2_7110             '<-- 廃棄物種類　
            IndustrialWaste_Kind2_7200             '<-- 廃棄物種類　
            IndustrialWaste_Kind2_7210             '<-- 廃棄物種類　
            IndustrialWaste_Kind2_7300             '<-- 廃棄物種類　
            IndustrialWaste_Kind2_7410             '<-- 廃棄物種類　
            IndustrialWaste_Kind2_7421             '<-- 廃棄物種類　
            IndustrialWaste_Kind2_7422             '<-- 廃棄物種類　
            IndustrialWaste_Kind2_7423             '<-- 廃棄物種類　
            IndustrialWaste_Kind2_7424             '<-- 廃棄物種類　
            IndustrialWaste_Kind2_7425             '<-- 廃棄物種類　
            IndustrialWaste_Kind2_7426             '<-- 廃棄物種類　
            IndustrialWaste_Kind2_7427             '<-- 廃棄物種類　
            IndustrialWaste_Kind2_7428             '<-- 廃棄物種類　
            IndustrialWaste_Kind2_7429             '<-- 廃棄物種類　
            IndustrialWaste_Kind2_7430             '<-- 廃棄物種類　
            IndustrialWaste_Kind2_Space1           '<-- 廃棄物種類その他_Space1
            IndustrialWaste_Kind2_Space1_Name      '<-- 廃棄物種類その他_Space1名称
            IndustrialWaste_Kind2_Space2           '<-- 廃棄物種類その他_Space1
            IndustrialWaste_Kind2_Space2_Name      '<-- 廃棄物種類その他_Space2名称
            IndustrialWaste_Kind2_Space3           '<-- 廃棄物種類その他_Space1
            IndustrialWaste_Kind2_Space3_Name      '<-- 廃棄物種類その他_Space3名称
            IndustrialWaste_Kind2_Space4           '<-- 廃棄物種類その他_Space1
            IndustrialWaste_Kind2_Space4_Name      '<-- 廃棄物種類その他_Space4名称
            IndustrialWaste_Suu1                   '<-- 廃棄物の数量　１
            IndustrialWaste_Suu2                   '<-- 廃棄物の数量　２
            IndustrialWaste_Nisugata1              '<-- 荷姿　１
            IndustrialWaste_Nisugata2              '<-- 荷姿　２
            IndustrialWaste_SangyouHaikibutu_Name  '<-- 産業廃棄物の名称
            ''' <summary>
            ''' This print-only entry has no matching member in the data-move enum, and neither does
            ''' any *_Info or *_Syasen entry.
            ''' </summary>
            IndustrialWaste_YuugaiBussitu_Syasen   '<-- 有害物質が含まれる表記　※注)取り消し線を消すため
            IndustrialWaste_YuugaiBussitu1         '<-- 有害物質を含む廃棄物（１）
            IndustrialWaste_YuugaiBussitu2         '<-- 有害物質を含む廃棄物（２）
            IndustrialWaste_SyobunHouhou1          '<-- 処分の方法　（１）
            IndustrialWaste_SyobunHouhou2          '<-- 処分の方法　（２）
            IndustrialWaste_Bikou_Syasen           '<-- 備考:預かり証(控)番号　※注)取り消し線を消すため
            IndustrialWaste_Bikou1                 '<-- 備考　（１）
            IndustrialWaste_Bikou2                 '<-- 備考　（２）
            IndustrialWaste_Bikou3                 '<-- 備考　（３）

            ''' <summary>中間処理産業廃棄物　その他 情報</summary>
            IntermediateTreatmentIndustrialWaste_Info
            ''' <summary>中間処理産業廃棄物 チェック</summary>
            IntermediateTreatmentIndustrialWaste_Check1
            ''' <summary>中間処理産業廃棄物 チェック</summary>
            IntermediateTreatmentIndustrialWaste_Check2
            ''' <summary>中間処理産業廃棄物 預り証(控)番号</summary>
            IntermediateTreatmentIndustrialWaste_Syasen
            ''' <summary>中間処理産業廃棄物 氏名</summary>
            IntermediateTreatmentIndustrialWaste_Name1
            ''' <summary>中間処理産業廃棄物 氏名</summary>
            IntermediateTreatmentIndustrialWaste_Name2

            ''' <summary>最終処分場所 情報</summary>
            PlaceFinalDisposal_Info
            ''' <summary>最終処分場所 チェック</summary>
            PlaceFinalDisposal_Check1
            ''' <summary>最終処分場所 チェック</summary>
            PlaceFinalDisposal_Check2
            ''' <summary>最終処分場所 名称</summary>
            PlaceFinalDisposal_Name
            ''' <summary>最終処分場所 住所（所在地）</summary>
            PlaceFinalDisposal_Address
            ''' <summary>最終処分場所 所在地の電話番号</summary>
            PlaceFinalDisposal_Tel


            ''' <summary>運搬受託者 情報</summary>
            ConveyanceTrustee_Info
            ''' <summary>運搬受託者 預り証（控）番号</summary>
            ConveyanceTrustee_Syasen
            ''' <summary>運搬受託者 名称</summary>
            ConveyanceTrustee_Name
            ''' <summary>運搬受託者 郵便番号</summary>
            ConveyanceTrustee_ZipCode
            ''' <summary>運搬受託者 電話番号</summary>
            ConveyanceTrustee_Tel
            ''' <summary>運搬受託者 住所1</summary>
            ConveyanceTrustee_Address1
            ''' <summary>運搬受託者 住所2</summary>
            ConveyanceTrustee_Address2

            ''' <summary>運搬受託者 事業場 情報</summary>
            ConveyanceTrustee_Office_Info
            ''' <summary>運搬受託者 事業場 預り証（控）番号</summary>
            ConveyanceTrustee_Office_Syasen
            ''' <summary>運搬受託者 事業場 名称</summary>
            ConveyanceTrustee_Office_Name
            ''' <summary>運搬受託者 事業場 郵便番号</summary>
            ConveyanceTrustee_Office_ZipCode
            ''' <summary>運搬受託者 事業場 電話番号</summary>
            ConveyanceTrustee_Office_Tel
            ''' <summary>運搬受託者 事業場 住所1</summary>
            ConveyanceTrustee_Office_Address1
            ''' <summary>運搬受託者 事業場 住所2</summary>
            ConveyanceTrustee_Office_Address2

            ''' <summary>処分受託者 情報</summary>
            DisposalTrustee_Info
            ''' <summary>処分受託者 預り証（控）番号</summary>
            DisposalTrustee_Syasen
            ''' <summary>処分受託者 名称</summary>
            DisposalTrustee_Name
            ''' <summary>処分受託者 郵便番号</summary>
            DisposalTrustee_ZipCode
            ''' <summary>処分受託者 電話番号</summary>
            DisposalTrustee_Tel
            ''' <summary>処分受託者 住所1</summary>
            DisposalTrustee_Address1
            ''' <summary>処分受託者 住所2</summary>
            DisposalTrustee_Address2

            ''' <summary>処分受託者運搬先事業場 情報</summary>
            DisposalTrustee_Transshipment_Info
            ''' <summary>処分受託者運搬先事業場 預り証（控）番号</summary>
            DisposalTrustee_Transshipment_Syasen
            ''' <summary>処分受託者運搬先事業場 名称</summary>
            DisposalTrustee_Transshipment_Name
            ''' <summary>処分受託者運搬先事業場 郵便番号</summary>
            DisposalTrustee_Transshipment_ZipCode
            ''' <summary>処分受託者運搬先事業場 電話番号</summary>
            DisposalTrustee_Transshipment_Tel
            ''' <summary>処分受託者運搬先事業場 住所1</summary>
            DisposalTrustee_Transshipment_Address1
            ''' <summary>処分受託者運搬先事業場 住所2</summary>
            DisposalTrustee_Transshipment_Address2

            ''' <summary>運搬受託者の確認欄 情報</summary>
            TrustOfConveyance_Info
            ''' <summary>運搬受託者の確認欄 氏名（１）預かり証(控)番号</summary>
            TrustOfConveyance_Syasen
            ''' <summary>運搬受託者の確認欄 氏名（１）</summary>
            TrustOfConveyance_Name1
            ''' <summary>運搬受託者の確認欄 氏名（２）</summary>
            TrustOfConveyance_Name2
            ''' <summary>運搬受託者の確認欄 年月日 運搬を終了した日 年</summary>
            TrustOfConveyance_Date_Year
            ''' <summary>運搬受託者の確認欄 年月日 運搬を終了した日 月</summary>
            TrustOfConveyance_Date_Month
            ''' <summary>運搬受託者の確認欄 年月日 運搬を終了した日 日</summary>
            TrustOfConveyance_Date_Day
            ''' <summary>運搬受託者の確認欄 数量</summary>
            TrustOfConveyance_Suu

            ''' <summary>処分受託者の確認欄 情報</summary>
            CommissionOfDisposal_Info
            ''' <summary>処分受託者の確認欄 氏名（１）預かり証(控)番号</summary>
            CommissionOfDisposal_Syasen
            ''' <summary>処分受託者の確認欄 氏名（１）</summary>
            CommissionOfDisposal_Name1
            ''' <summary>処分受託者の確認欄 氏名（２）</summary>
            CommissionOfDisposal_Name2
            ''' <summary>処分受託者の確認欄 年月日 処分を終了した日 年</summary>
            CommissionOfDisposal_Date1_Year
            ''' <summary>処分受託者の確認欄 年月日 処分を終了した日 月</summary>
            CommissionOfDisposal_Date1_Month
            ''' <summary>処分受託者の確認欄 年月日 処分を終了した日 日</summary>
            CommissionOfDisposal_Date1_Day
            ''' <summary>処分受託者の確認欄 年月日 処分の期間 年</summary>
            CommissionOfDisposal_Date2_Year
            ''' <summary>処分受託者の確認欄 年月日 処分の期間 月</summary>
            CommissionOfDisposal_Date2_Month
            ''' <summary>処分受託者の確認欄 年月日 処分の期間 日</summary>
            CommissionOfDisposal_Date2_Day


            ''' <summary>最終処分を終了した場所 情報</summary>
            PlaceWhichPerformedFinalDisposal_Info
            ''' <summary>最終処分を終了した場所 名称</summary>
            PlaceWhichPerformedFinalDisposal_Name
            ''' <summary>最終処分を終了した場所 住所（所在地）</summary>
            PlaceWhichPerformedFinalDisposal_Address
            ''' <summary>最終処分を終了した場所 所在地の電話番号</summary>
            PlaceWhichPerformedFinalDisposal_Tel

            ''' <summary>いつまで 情報</summary>
            CollationCheck_Info
            ''' <summary>B欄 記入年　元号</summary>
            CollationCheck_Date_B_Year
            ''' <summary>B欄 記入年　月</summary>
            CollationCheck_Date_B_Month
            ''' <summary>B欄 記入年　日</summary>
            CollationCheck_Date_B_Day
            ''' <summary>D欄 記入年　元号</summary>
            CollationCheck_Date_D_Year
            ''' <summary>D欄 記入年　月</summary>
            CollationCheck_Date_D_Month
            ''' <summary>D欄 記入年　日</summary>
            CollationCheck_Date_D_Day
            ''' <summary>E欄 記入年　元号</summary>
            CollationCheck_Date_E_Year
            ''' <summary>E欄 記入年　月</summary>
            CollationCheck_Date_E_Month
            ''' <summary>E欄 記入年　日</summary>
            CollationCheck_Date_E_Day

            '以下、追加2019/04/11対応
            IntermediateTreatmentIndustrialWaste_Syasen2     '<-- 預かり証（控）番号2
            ''' <summary>
            ''' Later entries are appended after CollationCheck_Date_E_Day rather than placed beside
            ''' their related fields, so every earlier value keeps its number. New entries belong
            ''' here too, with MaxIndex moved onto the last one.
            ''' </summary>
            IndustrialWaste_Kind2_7440                       '<-- 廃棄物の種類:7440
            IndustrialWaste_Kind3_1                          '<-- 廃棄物の種類:産業廃棄物の種類の廃棄物の種類:1
            IndustrialWaste_Kind3_2                          '<-- 廃棄物の種類:産業廃棄物の種類の廃棄物の種類:2
            IndustrialWaste_Kind3_3                          '<-- 廃棄物の種類:産業廃棄物の種類の廃棄物の種類:3
            IndustrialWaste_Kind3_4                          '<-- 廃棄物の種類:産業廃棄物の種類の廃棄物の種類:4
            IndustrialWaste_Bikou_Syasen2                    '<-- 備考:預かり証（控）番号
            IndustrialWaste_Kind3_Bikou1                     '<-- 備考:1
            IndustrialWaste_Kind3_Bikou2                     '<-- 備考:2
            ''' <summary>
            ''' MaxIndex equals this last member. An entry added after it must take over MaxIndex,
            ''' or a loop bounded by MaxIndex misses it.
            ''' </summary>
            IndustrialWaste_Kind3_Bikou3                     '<-- 備考:3

            ''' <summary>最終INDEX</summary>
            MaxIndex = IndustrialWaste_Kind3_Bikou3

        End Enum

        ''' <summary>
        ''' 伝票種類
        ''' </summary>
        ''' <remarks>産業廃棄物管理票（Ａ票）/通し/全国</remarks>
        Public Enum NSD_IndustrialWaste_A_Nonstop_Denpyou_Style
            ''' <summary>
            ''' With no explicit values, Style_Old is 0 and Style_New is 1, so an unassigned
            ''' variable of this type reads as Style_Old.
            ''' </summary>
            Style_Old   '<-- 旧CASE.帳票内に"使用済"の文字が記載されていない帳票
            Style_New   '<-- 新CASE.帳票内に"使用済"の文字が記載されている帳票
        End Enum

    End Class
#End Region


#Region "産業廃棄物管理票（運搬受託者用Ａ票）_通し_全国 2"
    ''' <summary>
    ''' クラス内で使う定数等を定義した部分クラス
    ''' </summary>
    Partial Public Class NSDManifest_IndustrialWaste_A_Nonstop2
        Implements IDisposable

        '自クラス名を表す定数
        Private Const StrCstCls_MyName As String = "ManifestIndustrialWaste_A_Nonstop2"

        ''' <summary>
        ''' Both settings objects are set only in the constructor and cleared in Dispose. The folder
        ''' properties use them without a check.
        ''' </summary>
        Private Cls_PrinterInfo As NSDClass.NSD_PrinterInfo
        Private Cls_DenpyoReadStructureInfo As NSDClass.NSD_DenpyoReadStructureInfo
        Private Cls_Manifest As NSDManifest


        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()

            ' Created before the Try; an exception here leaves New, as do the loading steps
            ' below.
            Cls_Manifest = New NSDManifest

            ' Exceptions in this block are passed on to the caller, so New does not return a
            ' half-built object.
            Try

                If Cls_PrinterInfo Is Nothing Then

                    Cls_PrinterInfo = New NSDClass.NSD_PrinterInfo()

                End If

                ' Both loaders get the same name constant, and True in both calls. Changing
                ' StrCstCls_MyName changes what both the printer settings and the layout settings
                ' are asked to load.
                Cls_PrinterInfo.SetInfomation(StrCstCls_MyName, True)

                If Cls_DenpyoReadStructureInfo Is Nothing Then

                    Cls_DenpyoReadStructureInfo = New NSDClass.NSD_DenpyoReadStructureInfo()

                End If

                ' Reached only when the printer settings step finished without an exception.
                Cls_DenpyoReadStructureInfo.SetInfomation(StrCstCls_MyName, True)

            Catch ex As Exception
                Throw

            Finally

            End Try

        End Sub

        ''' <summary>
        ''' Only drops the references and calls nothing on them. Calling Dispose twice is harmless,
        ''' but any folder property access afterwards throws NullReferenceException.
        ''' </summary>
        Public Overridable Sub Dispose() Implements IDisposable.Dispose
            Try

                If Cls_PrinterInfo IsNot Nothing Then

                    Cls_PrinterInfo = Nothing

                End If

                If Cls_DenpyoReadStructureInfo IsNot Nothing Then

                    Cls_DenpyoReadStructureInfo = Nothing

                End If

            Catch ex As Exception

            Finally

            End Try
        End Sub


        ''' <summary>
        ''' 印刷位置情報を読込・書込する際のフォルダ位置を返す
        ''' </summary>
        Public Property PrinterInformationFolder() As String
            Get
                ' There is no Nothing check, so this throws NullReferenceException after Dispose.
                Return Cls_PrinterInfo.InformationFolder
            End Get
            Set(ByVal value As String)
                Cls_PrinterInfo.InformationFolder = value
            End Set
        End Property

        ''' <summary>
        ''' 伝票毎印字位置情報を読込・書込する際のフォルダ位置を返す
        ''' </summary>
        Public Property DenpyoReadStructureInfoInformationFolder() As String
            Get
                ' Maps to StdInformationFolder, not InformationFolder. The same Nothing rule as
                ' PrinterInformationFolder applies.
                Return Cls_DenpyoReadStructureInfo.StdInformationFolder
            End Get
            Set(ByVal value As String)
                Cls_DenpyoReadStructureInfo.StdInformationFolder = value
            End Set
        End Property


    End Class
#End Region


End Class

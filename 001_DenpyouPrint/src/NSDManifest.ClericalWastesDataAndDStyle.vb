Partial Public Class NSDManifest
    Implements ICloneable

    ''' <summary>
    ''' 印刷用ユーザー定義クラス 許可証明書
    ''' </summary>
    ''' <remarks></remarks>
    Partial Public Class NSDManifest_ClericalWastes
        Implements IDisposable

#Region "クリア定義データ 許可証明書情報"
        ''' <summary>
        ''' 印刷用ユーザー定義クラス 許可証明書情報
        ''' </summary>
        ''' <remarks></remarks>
        <System.Xml.Serialization.XmlRoot("ClericalWastesD")>
        Public Class ClericalWastes_Data
            Implements ICloneable



            ''' <summary>自社管理番号</summary>
            <System.Xml.Serialization.XmlElement("CW000")>
            Public Str_JisyaDenpyouNo As String = Nothing

            ''' <summary>作成年月日</summary>
            <System.Xml.Serialization.XmlElement("CW001")>
            Public Date_CreateDay As Date = Nothing

            ''' <summary>（GU-3 マニフェストA欄１） 排出事業場 所在地 〒</summary>
            <System.Xml.Serialization.XmlElement("CW002")>
            Public Str_DischargeEntrepreneur_ZipCode As String = Nothing

            ''' <summary>（GU-64 マニフェストA欄２） 排出事業場 所在地</summary>
            <System.Xml.Serialization.XmlElement("CW003")>
            Public Str_DischargeEntrepreneur_Address As String = Nothing

            ''' <summary>（GU-5 マニフェストA欄３） 排出事業者 事業場の名称</summary>
            <System.Xml.Serialization.XmlElement("CW004")>
            Public Str_DischargeEntrepreneur_Name As String = Nothing

            ''' <summary>（GU-6 マニフェストA欄４） 排出事業者 電話番号</summary>
            <System.Xml.Serialization.XmlElement("CW005")>
            Public Str_DischargeEntrepreneur_TelNo As String = Nothing

            ''' <summary>（（GU-7 マニフェストA欄⑤） 最終処分または再生利用の場所（いずれかに○印） 所在地</summary>
            <System.Xml.Serialization.XmlElement("CW006")>
            Public Str_DischargeEntrepreneur_Place_Address1 As String = Nothing

            ''' <summary>（GU-7 マニフェストA欄⑤） 最終処分または再生利用の場所（いずれかに○印） 所在地</summary>
            <System.Xml.Serialization.XmlElement("CW007")>
            Public Str_DischargeEntrepreneur_Place_Address2 As String = Nothing

            ''' <summary>（GU-8 マニフェストA欄５） 最終処分または再生利用の場所（いずれかに○印）  名称</summary>
            <System.Xml.Serialization.XmlElement("CW008")>
            Public Str_DischargeEntrepreneur_Place_Name1 As String = Nothing

            ''' <summary>（GU-8 マニフェストA欄５） 最終処分または再生利用の場所（いずれかに○印）  名称</summary>
            <System.Xml.Serialization.XmlElement("CW009")>
            Public Str_DischargeEntrepreneur_Place_Name2 As String = Nothing

            ''' <summary>（マニフェストA欄記載者 名称）</summary>
            <System.Xml.Serialization.XmlElement("CW010")>
            Public Str_Create_Name As String = Nothing

            ''' <summary>（マニフェストA欄記載者 電話番号）</summary>
            <System.Xml.Serialization.XmlElement("CW011")>
            Public Str_Create_TelNo As String = Nothing

            ''' <summary>（GU-12 マニフェストA欄⑩）品名と数量 数量計</summary>
            <System.Xml.Serialization.XmlElement("CW012")>
            Public Str_Total_Quantity As String = Nothing

            ''' <summary>（GU-15 マニフェストA欄①）品名と数量 生ゴミ数量</summary>
            <System.Xml.Serialization.XmlElement("CW013")>
            Public Str_KindQuantity_RawGarbageWaste As String = Nothing

            ''' <summary>（GU-16 マニフェストA欄②）品名と数量 木屑数量</summary>
            <System.Xml.Serialization.XmlElement("CW014")>
            Public Str_KindQuantity_TreeWaste As String = Nothing

            ''' <summary>（GU-17 マニフェストA欄③）品名と数量 草数量</summary>
            <System.Xml.Serialization.XmlElement("CW015")>
            Public Str_KindQuantity_GrassWaste As String = Nothing

            ''' <summary>（GU-15 マニフェストA欄④）品名と数量 紙ゴミ数量</summary>
            <System.Xml.Serialization.XmlElement("CW016")>
            Public Str_KindQuantity_WastePaper As String = Nothing

            ''' <summary>（GU-15 マニフェストA欄⑦）品名と数量 粗大ゴミ数量</summary>
            <System.Xml.Serialization.XmlElement("CW017")>
            Public Str_KindQuantity_LargeGarbageWaste As String = Nothing

            ''' <summary>（GU-19 マニフェストA欄⑥) その他(ラベル) </summary>
            <System.Xml.Serialization.XmlElement("CW018")>
            Public Str_KindQuantity_6_Name As String = Nothing

            ''' <summary>（GU-20 マニフェストA欄⑥) その他(値) </summary>
            <System.Xml.Serialization.XmlElement("CW019")>
            Public Str_KindQuantity_6_Value As String = Nothing

            ''' <summary>（GU-21 マニフェストA欄⑦）その他(ラベル)</summary>
            <System.Xml.Serialization.XmlElement("CW020")>
            Public Str_KindQuantity_7_Name As String = Nothing

            ''' <summary>（GU-22 マニフェストA欄⑦）その他(値)</summary>
            <System.Xml.Serialization.XmlElement("CW021")>
            Public Str_KindQuantity_7_Value As String = Nothing

            ''' <summary>（GU-37 マニフェストE欄）車両/積替 車種</summary>
            <System.Xml.Serialization.XmlElement("CW022")>
            Public Str_Collection_Addres As String = Nothing

            ''' <summary>（GU-38 マニフェストE欄）運搬受託者 事業場の名称</summary>
            <System.Xml.Serialization.XmlElement("CW023")>
            Public Str_Collection_Name As String = Nothing

            ''' <summary>（GU-42 マニフェストE欄⑬）運搬作業者</summary>
            <System.Xml.Serialization.XmlElement("CW024")>
            Public Str_Collection_Driver As String = Nothing

            ''' <summary>（GU-39 マニフェストE欄）運転者・作業者 電話番号</summary>
            <System.Xml.Serialization.XmlElement("CW025")>
            Public Str_Collection_Driver_TelNo As String = Nothing

            ''' <summary>（GU-40 マニフェストE欄）車両/積替 車種 車種ボタン選択番号</summary>
            <System.Xml.Serialization.XmlElement("CW026")>
            Public Int_Collection_CarStyle As Integer = Nothing

            ''' <summary>（GU-41 マニフェストE欄）車両/積替 車両番号</summary>
            <System.Xml.Serialization.XmlElement("CW027")>
            Public Str_Collection_CarNo As String = Nothing

            ''' <summary>（GU-42 マニフェストE欄⑭）積替保管する場所</summary>
            <System.Xml.Serialization.XmlElement("CW028")>
            Public Str_Car_Quantity As String = Nothing

            ''' <summary>（GU-43 マニフェストE欄F欄の2つ上の欄）処分の場所 所在地 最終処分か再生利用かのボタン選択結果</summary>
            <System.Xml.Serialization.XmlElement("CW029")>
            Public Int_Collection_Destination As Integer = Nothing

            ''' <summary>（GU-51 マニフェストE欄E欄の下の欄）処分場所名称 所在地下の処分業者名右手の欄</summary>
            <System.Xml.Serialization.XmlElement("CW030")>
            Public Str_Collection_DestinationName As String = Nothing

            ''' <summary>（GU-57 マニフェストE欄E欄の下の許可番号の入った欄）処分の場所　許可番号</summary>
            <System.Xml.Serialization.XmlElement("CW031")>
            Public Str_Collection_PermissionNumber As String = Nothing

            ''' <summary>（運搬受託者・運搬作業者の欄(GU-50)の下段の欄すべて 名号）</summary>
            <System.Xml.Serialization.XmlElement("CW032")>
            Public Str_Receipt_Name As String = Nothing

            ''' <summary>（運搬受託者・運搬作業者の欄(GU-59)の下段の欄すべて 年月日）</summary>
            <System.Xml.Serialization.XmlElement("CW033")>
            Public Date_Receipt_Day As Date = Nothing

            ''' <summary>（GU-46,52 マニフェストE欄F欄の下段の氏名が入った欄 名称）</summary>
            <System.Xml.Serialization.XmlElement("CW034")>
            Public Str_Processing_Facility_Name As String = Nothing

            ''' <summary>（GU-60 マニフェストE欄F欄の下段の氏名が入った欄 年月日）</summary>
            <System.Xml.Serialization.XmlElement("CW035")>
            Public Date_Processing_Facility_Day As Date = Nothing

            ''' <summary>（GU-48 マニフェストE欄F欄の一番下段の欄 名称）</summary>
            <System.Xml.Serialization.XmlElement("CW036")>
            Public Str_SealOfApproval_Name As String = Nothing

            ''' <summary>（GU-67 マニフェストE欄 累計）</summary>
            <System.Xml.Serialization.XmlElement("CW037")>
            Public Str_Cumulative As String = Nothing

            ''' <summary>（GU-68 マニフェストE欄 累計数量）</summary>
            <System.Xml.Serialization.XmlElement("CW038")>
            Public Str_Cumulative_Quantity As String = Nothing

            ''' <summary>
            ''' クローン作成
            ''' </summary>
            ''' <returns>コピーされたインスタンス情報</returns>
            ''' <remarks></remarks>
            Public Function Clone() As Object Implements System.ICloneable.Clone
                ' MemberwiseClone makes a shallow copy, which is enough here only because every
                ' field is a String, Date or Integer.
                Return MemberwiseClone()
            End Function

        End Class
#End Region

#Region "Simeji KeyListr 用ENUM"
        ''' <summary>Simeji KeyListr ENUM</summary>
        Public Enum NSD_ClericalWastes_Data_InputState_Index
            ''' <summary>作成年月日</summary>
            Txt_Create_YMD = 0

            ''' <summary>排出事業場 所在地 〒</summary>
            Txt_DischargeOfficePerson_ZipCode = 1
            ''' <summary>排出事業場 所在地</summary>
            Txt_DischargeOfficePerson_Address = 2
            ''' <summary>排出事業者 事業場の名称</summary>
            Txt_DischargeOfficePerson_EntrepreneurName = 3
            ''' <summary>排出事業者 電話番号</summary>
            Txt_DischargeOfficePerson_TellNo = 4

            ''' <summary>（マニフェストA欄５） 最終処分または再生利用の場所（いずれかに○印） 所在地</summary>
            Txt_DischargeOfficePerson_DischargePlaceAddress1 = 5
            ''' <summary>（マニフェストA欄５） 最終処分または再生利用の場所（いずれかに○印） 所在地</summary>
            Txt_DischargeOfficePerson_DischargePlaceAddress2 = 6
            ''' <summary>（マニフェストA欄６） 最終処分または再生利用の場所（いずれかに○印）  名称</summary>
            Txt_DischargeOfficePerson_DischargePlaceName1 = 7
            ''' <summary>（マニフェストA欄６） 最終処分または再生利用の場所（いずれかに○印）  名称</summary>
            Txt_DischargeOfficePerson_DischargePlaceName2 = 8

            ''' <summary>（マニフェストA欄記載者 名称）</summary>
            Txt_Checkmaker_Name = 9
            ''' <summary>（マニフェストA欄記載者 電話番号）</summary>
            Txt_Checkmaker_TellNo = 10

            ''' <summary>品名と数量 数量計</summary>
            Txt_KindQuantity_Total = 11

            ''' <summary>（品名と数量）生ゴミ数量</summary>
            Txt_KindQuantity_RawGarbageWaste = 12
            ''' <summary>（品名と数量）木屑数量</summary>
            Txt_KindQuantity_TreeWaste = 13
            ''' <summary>（品名と数量）草数量</summary>
            Txt_KindQuantity_GrassWaste = 14
            ''' <summary>（品名と数量）紙ゴミ数量</summary>
            Txt_KindQuantity_WastePaper = 15
            ''' <summary>（品名と数量）粗大ゴミ数量</summary>
            Txt_KindQuantity_LargeGarbageWaste = 16
            ''' <summary>その他(ラベル) </summary>
            Txt_KindQuantity_6_Name = 17
            ''' <summary>その他(値) </summary>
            Txt_KindQuantity_6_Value = 18
            ''' <summary>その他(ラベル)</summary>
            Txt_KindQuantity_7_Name = 19
            ''' <summary>その他(値)</summary>
            Txt_KindQuantity_7_Value = 20

            ''' <summary>（車両/積替 車種ボタン選択番号）処分の場所　所在地 所在地下の処分業者名左手の車種選択結果</summary>
            Txt_Collection_Destination = 21
            ''' <summary>（車両/積替 車種ボタン選択番号）処分の場所　所在地 所在地下の処分業者名右手の事業地名</summary>
            Txt_Collection_DestinationName = 22

            ''' <summary>（運搬受託者 事業場の名称）運搬受託者 事業場の 〒</summary>
            Txt_Collection_ZipCode = 23
            ''' <summary>（運搬受託者 事業場の名称）事業場の 所在地</summary>
            Txt_Collection_Addres = 24
            ''' <summary>（運搬受託者 事業場の名称）事業場の 名称</summary>
            Txt_Collection_Name = 25
            ''' <summary>（運搬受託者 事業場の名称）運搬受託者の事業場の所在地下の許可番号が入った欄</summary>
            Txt_Collection_PermissionNumber = 26

            ''' <summary>運搬作業者</summary>
            Txt_Collection_Driver = 27
            ''' <summary>運転者・作業者 電話番号</summary>
            Txt_Collection_Driver_TelNo = 28

            ''' <summary>車両/積替 車種 車種ボタン選択番号</summary>
            Txt_Collection_CarStyle = 29
            ''' <summary>車両/積替 車両番号</summary>
            Txt_Collection_CarNo = 30

            ''' <summary>運搬作業者氏名の下の欄 積替保管する場所</summary>
            Txt_Car_Quantity = 31

            ''' <summary>（運搬受託者・運搬作業者の欄の下段の欄すべて 名号）</summary>
            Txt_Receipt_Name = 32
            ''' <summary>（マニフェストE欄 年月日）</summary>
            Txt_Receipt_Day = 33

            ''' <summary>（GU-46,52 マニフェストE欄F欄の下段の氏名が入った欄 名称）</summary>
            Txt_Processing_Facility_Name = 34
            ''' <summary>（GU-60 マニフェストE欄F欄の下段の氏名が入った欄 年月日）</summary>
            Txt_Processing_Facility_Day = 35

            ''' <summary>（GU-48 マニフェストE欄F欄の一番下段の欄 名称）</summary>
            Txt_SealOfApproval_Name = 36

            ''' <summary>（GU-67 マニフェストE欄 累計）</summary>
            Txt_Cumulative = 37
            ''' <summary>（GU-68 マニフェストE欄 累計数量）</summary>
            Txt_Cumulative_Quantity = 38

            '**************************************************************************************
            ' ここには追加しないこと
            '**************************************************************************************
            ''' <summary>開始インデックス</summary>
            StartIndex = 0
            ''' <summary>最大インデックス</summary>
            TextMaxIndex = Txt_Cumulative_Quantity
        End Enum
        ''' <summary>Simeji KeyListr ENUM</summary>
        Public Enum NSD_ClericalWastes_Data_Move_Index

            ''' <summary>作成年月日</summary>
            Txt_Create_YMD = 0

            ''' <summary>排出事業場 所在地 〒</summary>
            Txt_DischargeOfficePerson_ZipCode = 1
            ''' <summary>排出事業場 所在地</summary>
            Txt_DischargeOfficePerson_Address = 2
            ''' <summary>排出事業者 事業場の名称</summary>
            Txt_DischargeOfficePerson_EntrepreneurName = 3
            ''' <summary>排出事業者 電話番号</summary>
            Txt_DischargeOfficePerson_TellNo = 4

            ''' <summary>最終処分または再生利用の場所（いずれかに○印） 所在地</summary>
            Txt_DischargeOfficePerson_DischargePlaceAddress1 = 5
            ''' <summary> 最終処分または再生利用の場所（いずれかに○印） 所在地</summary>
            Txt_DischargeOfficePerson_DischargePlaceAddress2 = 6
            ''' <summary> 最終処分または再生利用の場所（いずれかに○印）  名称</summary>
            Txt_DischargeOfficePerson_DischargePlaceName1 = 7
            ''' <summary> 最終処分または再生利用の場所（いずれかに○印）  名称</summary>
            Txt_DischargeOfficePerson_DischargePlaceName2 = 8

            ''' <summary>（マニフェストA欄記載者 名称）</summary>
            Txt_Checkmaker_Name = 9
            ''' <summary>（マニフェストA欄記載者 電話番号）</summary>
            Txt_Checkmaker_TellNo = 10

            ''' <summary>品名と数量 数量計</summary>
            Txt_KindQuantity_Total = 11

            ''' <summary>（品名と数量）生ゴミ数量</summary>
            Txt_KindQuantity_RawGarbageWaste = 12
            ''' <summary>（品名と数量）木屑数量</summary>
            Txt_KindQuantity_TreeWaste = 13
            ''' <summary>（品名と数量）草数量</summary>
            Txt_KindQuantity_GrassWaste = 14
            ''' <summary>（品名と数量）紙ゴミ数量</summary>
            Txt_KindQuantity_WastePaper = 15
            ''' <summary>（品名と数量）粗大ゴミ数量</summary>
            Txt_KindQuantity_LargeGarbageWaste = 16
            ''' <summary>その他(ラベル) </summary>
            Txt_KindQuantity_6_Name = 17
            ''' <summary>その他(値) </summary>
            Txt_KindQuantity_6_Value = 18
            ''' <summary>その他(ラベル)</summary>
            Txt_KindQuantity_7_Name = 19
            ''' <summary>その他(値)</summary>
            Txt_KindQuantity_7_Value = 20


            ''' <summary>（車両/積替 車種ボタン選択番号）処分の場所　所在地 所在地下の処分業者名左手の車種選択結果</summary>
            Txt_Collection_Destination = 21
            ''' <summary>（車両/積替 車種ボタン選択番号）処分の場所　所在地 所在地下の処分業者名右手の事業地名</summary>
            Txt_Collection_DestinationName = 22

            ''' <summary>（運搬受託者 事業場の名称）運搬受託者 事業場の 〒</summary>
            Txt_Collection_ZipCode = 23
            ''' <summary>（運搬受託者 事業場の名称）事業場の 所在地</summary>
            Txt_Collection_Addres = 24
            ''' <summary>（運搬受託者 事業場の名称）事業場の 名称</summary>
            Txt_Collection_Name = 25
            ''' <summary>（運搬受託者 事業場の名称）運搬受託者の事業場の所在地下の許可番号が入った欄</summary>
            Txt_Collection_PermissionNumber = 26

            ''' <summary>運搬作業者</summary>
            Txt_Collection_Driver = 27
            ''' <summary>運転者・作業者 電話番号</summary>
            Txt_Collection_Driver_TelNo = 28

            ''' <summary>車両/積替 車種 車種ボタン選択番号</summary>
            Txt_Collection_CarStyle = 29
            ''' <summary>車両/積替 車両番号</summary>
            Txt_Collection_CarNo = 30

            ''' <summary>（運搬受託者・運搬作業者の欄(GU-42)の　積替保管する場所）</summary>
            Txt_Car_Quantity = 31

            ''' <summary>（運搬受託者・運搬作業者の欄の下段の欄すべて 名号）</summary>
            Txt_Receipt_Name = 32
            ''' <summary>（マニフェストE欄 年月日）</summary>
            Txt_Receipt_Day = 33

            ''' <summary>（GU-46,52 マニフェストE欄F欄の下段の氏名が入った欄 名称）</summary>
            Txt_Processing_Facility_Name = 34
            ''' <summary>（GU-60 マニフェストE欄F欄の下段の氏名が入った欄 年月日）</summary>
            Txt_Processing_Facility_Day = 35

            ''' <summary>（GU-48 マニフェストE欄F欄の一番下段の欄 名称）</summary>
            Txt_SealOfApproval_Name = 36

            ''' <summary>（GU-67 マニフェストE欄 累計）</summary>
            Txt_Cumulative = 37
            ''' <summary>（GU-68 マニフェストE欄 累計数量）</summary>
            Txt_Cumulative_Quantity = 38

            '**************************************************************************************
            ' ここには追加しないこと
            '**************************************************************************************
            ''' <summary>開始インデックス</summary>
            StartIndex = 0
            ''' <summary>最大インデックス</summary>
            MaxIndex = Txt_Cumulative_Quantity
        End Enum

        ''' <summary>Simeji KeyListr ENUM</summary>
        Public Enum NSD_ClericalWastes_Data_PrintState_Index
            ''' <summary>作成年月日</summary>
            Create_YMD_Name = 0
            ''' <summary>作成年月日</summary>
            Create_YMD_Year = 1
            ''' <summary>作成年月日</summary>
            Create_YMD_Month = 2
            ''' <summary>作成年月日</summary>
            Create_YMD_Day = 3

            ''' <summary>排出事業者 排出事業場（所在地・名称・電話）</summary>
            DischargeOfficePerson = 4
            ''' <summary>（GU-3 マニフェストA欄１） 排出事業場 所在地 〒</summary>
            DischargeOfficePerson_ZipCode = 5
            ''' <summary>（GU-64 マニフェストA欄２） 排出事業場 所在地</summary>
            DischargeOfficePerson_Address = 6
            ''' <summary>（GU-5 マニフェストA欄３） 排出事業者 事業場の名称</summary>
            DischargeOfficePerson_EntrepreneurName = 7
            ''' <summary>（GU-6 マニフェストA欄４） 排出事業者 電話番号</summary>
            DischargeOfficePerson_TellNo = 8

            ''' <summary>（GU-7 マニフェストA欄５） 最終処分または再生利用の場所（いずれかに○印） 所在地</summary>
            DischargeOfficePerson_DischargePlaceAddress1 = 9
            ''' <summary>（GU-7 マニフェストA欄５） 最終処分または再生利用の場所（いずれかに○印） 所在地</summary>
            DischargeOfficePerson_DischargePlaceAddress2 = 10
            ''' <summary>（GU-8 マニフェストA欄６） 最終処分または再生利用の場所（いずれかに○印）  名称</summary>
            DischargeOfficePerson_DischargePlaceName1 = 11
            ''' <summary>（GU-8 マニフェストA欄６） 最終処分または再生利用の場所（いずれかに○印）  名称</summary>
            DischargeOfficePerson_DischargePlaceName2 = 12

            ''' <summary>（マニフェストA欄記載者 作成者情報（名称・電話番号））</summary>
            Checkmaker = 13
            ''' <summary>（マニフェストA欄記載者 名称）</summary>
            Checkmaker_Name = 14
            ''' <summary>（マニフェストA欄記載者 電話番号）</summary>
            Checkmaker_TellNo = 15

            ''' <summary>（GU-9 マニフェストA欄７）品名と数量</summary>
            KindQuantity = 16

            ''' <summary>（GU-12 マニフェストA欄⑩）品名と数量 数量計</summary>
            KindQuantity_Total = 17

            ''' <summary>（GU-15 マニフェストA欄①）品名と数量 生ゴミ数量</summary>
            KindQuantity_RawGarbageWaste = 18
            ''' <summary>（GU-16 マニフェストA欄②）品名と数量 木屑数量</summary>
            KindQuantity_TreeWaste = 19
            ''' <summary>（GU-17 マニフェストA欄③）品名と数量 草数量</summary>
            KindQuantity_GrassWaste = 20
            ''' <summary>（GU-15 マニフェストA欄④）品名と数量 紙ゴミ数量</summary>
            KindQuantity_WastePaper = 21
            ''' <summary>（GU-15 マニフェストA欄⑦）品名と数量 粗大ゴミ数量</summary>
            KindQuantity_LargeGarbageWaste = 22
            ''' <summary>（GU-19 マニフェストA欄⑥) その他(ラベル) </summary>
            KindQuantity_6_Name = 23
            ''' <summary>（GU-20 マニフェストA欄⑥) その他(値) </summary>
            KindQuantity_6_Value = 24
            ''' <summary>（GU-21 マニフェストA欄⑦）その他(ラベル)</summary>
            KindQuantity_7_Name = 25
            ''' <summary>（GU-22 マニフェストA欄⑦）その他(値)</summary>
            KindQuantity_7_Value = 26

            ''' <summary>（GU-43 マニフェストE欄FのＦ欄の2つ上の欄に○印 ）処分の場所 所在地 所在地下の処分業者名（名称）</summary>
            Destination = 27
            ''' <summary>（GU-43 マニフェストE欄FのＦ欄の2つ上の欄に○印 ）処分の場所 所在地 </summary>
            Destination_1 = 28
            ''' <summary>（GU-47 マニフェストE欄FのＦ欄 ）処分の場所 所在地</summary>
            Destination_2 = 29
            ''' <summary>（GU-47 マニフェストE欄FのＦ欄）処分の場所 所在地</summary>
            Destination_3 = 30
            ''' <summary>（GU-47 マニフェストE欄FのＦ欄の下の欄記入者 名称 左側の欄）処分の場所 所在地</summary>
            Destination_4 = 31

            ''' <summary>（GU-47 マニフェストE欄FのＦ欄の下の欄記入者 名称 右側の欄）</summary>
            Destination_4_Name = 32

            ''' <summary>(運搬受託者 事業場の名称)</summary>
            CollectionTransportIndustryCompany = 33
            ''' <summary>（運搬受託者 事業場の名称）事業場の 〒</summary>
            CollectionTransportIndustryCompany_ZipCode = 34
            ''' <summary>（運搬受託者 事業場の名称）事業場の 所在地</summary>
            CollectionTransportIndustryCompany_Addres = 35
            ''' <summary>（運搬受託者 事業場の名称）事業場の 名称</summary>
            CollectionTransportIndustryCompany_Name = 36
            ''' <summary>（運搬受託者 事業場の名称）運搬受託者の事業場 所在地下の許可番号</summary>
            PermissionNumber = 37

            ''' <summary>（GU-42 マニフェストE欄⑬）運搬作業者</summary>
            CollectionTransportIndustryCompany_Driver = 38
            ''' <summary>（GU-39 マニフェストE欄）運転者・作業者 電話番号</summary>
            CollectionTransportIndustryCompany_Driver_TelNo = 39
            ''' <summary>（運搬受託者・運搬作業者の欄(GU-40)の運搬を担う　車種 車両情報(左エリア)）</summary>
            CollectionTransportIndustryCompany_CarStyle = 40
            ''' <summary>（運搬受託者・運搬作業者の欄(GU-40)運搬を担う　車種 車両情報 1)</summary>
            CollectionTransportIndustryCompany_CarStyle_1 = 41
            ''' <summary>（運搬受託者・運搬作業者の欄(GU-40)運搬を担う　車種（右エリア）</summary>
            CollectionTransportIndustryCompany_CarStyle_2 = 42
            ''' <summary>（運搬受託者・運搬作業者の欄(GU-40)運搬を担う　車種（右エリア）</summary>
            CollectionTransportIndustryCompany_CarStyle_3 = 43
            ''' <summary>（運搬受託者・運搬作業者の欄(GU-40)運搬を担う車種（右エリア）</summary>
            CollectionTransportIndustryCompany_CarStyle_4 = 44
            ''' <summary>（運搬受託者・運搬作業者の欄の運搬を担う　車種 車両情報 5)</summary>
            CollectionTransportIndustryCompany_CarStyle_5 = 45
            ''' <summary>（運搬受託者・運搬作業者の欄(GU-41)の　(車両/積替) 車両番号 </summary>
            CollectionTransportIndustryCompany_CarStyle_CarNo = 46
            ''' <summary>（運搬受託者・運搬作業者の欄(GU-42)の　積替保管する場所</summary>
            CollectionTransportIndustryCompany_CarStyle_Car_Quantity = 47

            ''' <summary>（運搬受託者・運搬作業者の欄の下段の欄すべて 名号）</summary>
            Receipt_Name = 48
            ''' <summary>（運搬受託者・運搬作業者の欄の下段の欄 年月日) 年</summary>
            Receipt_Year = 49
            ''' <summary>（運搬受託者・運搬作業者の欄の下段の欄 年月日) 月</summary>
            Receipt_Month = 50
            ''' <summary>（運搬受託者・運搬作業者の欄の下段の欄 年月日) 日</summary>
            Receipt_Day = 51

            ''' <summary>（GU-46,52 マニフェストE欄F欄の下段の氏名が入った欄 名称）</summary>
            Processing_Facility_Name = 52

            ''' <summary>（GU-60 マニフェストE欄F欄の下段の氏名が入った欄 年月日)</summary>
            Processing_Facility_Year = 53
            ''' <summary>（GU-60 マニフェストE欄F欄の下段の氏名が入った欄 年月日）</summary>
            Processing_Facility_Month = 54
            ''' <summary>（GU-60 マニフェストE欄F欄の下段の氏名が入った欄 年月日)</summary>
            Processing_Facility_Day = 55

            ''' <summary>（GU-48 マニフェストE欄F欄の一番下段の欄 名称）</summary>
            SealOfApproval_Name = 56

            ''' <summary>（GU-67 マニフェストE欄 累計）</summary>
            Cumulative = 57
            ''' <summary>（GU-68 マニフェストE欄 累計数量）</summary>
            Cumulative_Quantity = 58

            '**************************************************************************************
            ' ここには追加しないこと
            '**************************************************************************************
            ''' <summary>開始インデックス</summary>
            StartIndex = 0
            ''' <summary>最大インデックス</summary>
            MaxIndex = Cumulative_Quantity
        End Enum

#End Region

    End Class

    ''' <summary>
    ''' The style numbers start at 1, and no member has the value 0.
    ''' </summary>
    Public Enum NSDManifest_D_Style
        ''' <summary>マニフェスト(継続)の設定 スタイル1</summary>
        Style_1 = 1
        ''' <summary>マニフェスト(継続)の設定 スタイル2</summary>
        Style_2 = 2
        ''' <summary>マニフェスト(継続)の設定 スタイル3</summary>
        Style_3 = 3
        ''' <summary>マニフェスト(継続)の設定 スタイル4</summary>
        Style_4 = 4
        ''' <summary>マニフェスト(継続)の設定 スタイル5</summary>
        Style_5 = 5
    End Enum
End Class

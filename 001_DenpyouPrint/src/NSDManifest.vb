' Sets up print and form-structure settings for a manifest form, and turns one stored
' waste-manifest record into the text of each printed field. The constructor of the first nested
' class prepares two helper objects and registers style number 2 under the form name. Its two
' properties read and write folders on those helpers, and they fail once Dispose has cleared them.
' In the second nested class, SetReadDataToPrintData walks the print index from 0 to 60, picks or
' formats the text for each slot, and writes it into the layout's entry item at the same index.
' The seal and receipt month slots must come directly before their day slots, because the day text
' is carried from one pass to the next.
Option Explicit On

Imports NSDCalendar
Imports NSDFileFormat

Imports System.Xml
Imports System.Xml.Serialization

Partial Public Class NSDManifest

    ''' <summary>
    ''' 直行用産廃処理情報クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Partial Class NSDManifest_IndustrialWaste_A_Nonstop
        Implements IDisposable

        '伝票名
        Private Const StrCstCls_MyName As String = "ManifestIndustrialWaste_A_Nonstop"

        '印刷制御情報
        Private Cls_PrinterInfo As NSDClass.NSD_PrinterInfo

        ''' <summary>
        ''' Form-structure settings object. The constructor creates it and gives it the form name,
        ''' Dispose clears it, and DenpyoReadStructureInfoInformationFolder reads and writes it.
        ''' </summary>
        Private Cls_DenpyoReadStructureInfo As NSDClass.NSD_DenpyoReadStructureInfo

        ''' <summary>
        ''' Manifest helper created first in the constructor. Dispose clears the two settings
        ''' references but leaves this one set.
        ''' </summary>
        Private Cls_Manifest As NSDManifest

        ''' <summary>
        ''' 初期処理
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()

            ' Created before the Try, so a failure here reaches the caller. Failures in the
            ' steps below reach the caller too.
            Cls_Manifest = New NSDManifest

            ' If a step in this block throws, the later steps are skipped and the exception
            ' is passed on to the caller.
            Try

                '印刷制御
                If (Cls_PrinterInfo Is Nothing) = True Then
                    ' Fields begin as Nothing in a new instance, so this branch runs on every
                    ' construction and always creates a fresh object.
                    Cls_PrinterInfo = New NSDClass.NSD_PrinterInfo
                End If

                '標準ファイルパスを設定
                Call Cls_PrinterInfo.SetInfomation(StrCstCls_MyName, True)

                ' AddItem runs only when IsStyleNo(2) returns False, so a second instance does not
                ' register style number 2 again. ClsPub_DenpyouStyleInfo is not a field of this
                ' class and Dispose does not touch it, so the registration stays after Dispose.
                If ClsPub_DenpyouStyleInfo.IsStyleNo(2) = False Then
                    ClsPub_DenpyouStyleInfo.AddItem(StrCstCls_MyName, 2, True)
                End If

                '帳票の構造種別情報(ユーザー)
                If (Cls_DenpyoReadStructureInfo Is Nothing) = True Then
                    ' As with the printer settings, this branch runs on every construction. Both
                    ' helpers are then set up with the same form name string, StrCstCls_MyName.
                    Cls_DenpyoReadStructureInfo = New NSDClass.NSD_DenpyoReadStructureInfo
                End If

                ' Runs after the style registration, so if this call fails, construction fails but
                ' style number 2 stays registered.
                Call Cls_DenpyoReadStructureInfo.SetInfomation(StrCstCls_MyName, True)

            Catch ex As Exception
                ' Throw without an argument keeps the original stack trace. The empty Finally
                ' below does nothing.
                Throw
            Finally
            End Try
        End Sub

        ''' <summary>
        ''' 開放処理
        ''' </summary>
        ''' <remarks></remarks>
        Public Overridable Sub Dispose() Implements IDisposable.Dispose
            ' Any exception raised while clearing the references is caught and dropped, so Dispose
            ' passes nothing on to its caller.
            Try

                '印刷制御
                If (Cls_PrinterInfo Is Nothing) = False Then
                    ' After this, PrinterInformationFolder throws NullReferenceException when it
                    ' is read or written, because the property dereferences the field with no
                    ' check.
                    Cls_PrinterInfo = Nothing
                End If

                If (Cls_DenpyoReadStructureInfo Is Nothing) = False Then
                    ' After this, DenpyoReadStructureInfoInformationFolder fails in the same way.
                    ' Cls_Manifest is not cleared here.
                    Cls_DenpyoReadStructureInfo = Nothing
                End If

            Catch ex As Exception
            Finally
            End Try
        End Sub

        '*****************************************************************************

        Public Property PrinterInformationFolder() As String
            Get
                ' Passes straight through to the printer settings object with no null check, so it
                ' works only between construction and Dispose.
                Return Cls_PrinterInfo.InformationFolder
            End Get

            Set(ByVal value As String)

                ' The value is stored on the printer settings object, not in this class, and
                ' replaces whatever folder that object held.
                Cls_PrinterInfo.InformationFolder = value

            End Set

        End Property

        ''' <summary>
        ''' Exposes the StdInformationFolder of the form-structure settings object under a different
        ''' name. It has no storage of its own.
        ''' </summary>
        Public Property DenpyoReadStructureInfoInformationFolder() As String
            Get
                ' Like the printer folder getter, this needs the object that Dispose sets to
                ' Nothing.
                Return Cls_DenpyoReadStructureInfo.StdInformationFolder
            End Get

            Set(ByVal value As String)

                ' Throws NullReferenceException if called after Dispose, since the target object
                ' is then Nothing.
                Cls_DenpyoReadStructureInfo.StdInformationFolder = value

            End Set

        End Property

        '*****************************************************************************

    End Class

    ''' <summary>
    ''' マニフェスト・産廃クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Partial Class NSDManifest_Wastes
        Implements IDisposable


        ''' <summary>
        ''' 保持用データクラス
        ''' </summary>
        ''' <remarks></remarks>
        <XmlRoot("WastesD")> _
        Public Class Wastes_Data
            Implements System.ICloneable

            '自社伝票№
            <XmlElement("NMW00")> _
            Public Str_JisyaDenpyouNo As String

            '作成日
            <XmlElement("NMW01")> _
            Public Date_CreateDay As Date

            '作成日時(時間まで)
            <XmlElement("NMW01-1")> _
            Public Str_CreateTime As String

            '整理№
            <XmlElement("NMW02")> _
            Public Str_OutNo As String

            '排出事業者郵便番号
            <XmlElement("NMW03")> _
            Public Str_DischargeEntrepreneur_ZipCode As String

            '排出事業者住所
            <XmlElement("NMW04")> _
            Public Str_DischargeEntrepreneur_Address As String

            '排出事業者名
            <XmlElement("NMW05")> _
            Public Str_DischargeEntrepreneur_Name As String

            '排出事業者業種
            <XmlElement("NMW06")> _
            Public Str_DischargeEntrepreneur_TypeOfIndustry As String

            '排出事業者TEL
            <XmlElement("NMW07")> _
            Public Str_DischargeEntrepreneur_TelNo As String

            '排出事業場№
            <XmlElement("NMW08")> _
            Public Str_DischargeEntrepreneur_Place_No As String

            '排出事業場所在地1
            <XmlElement("NMW091")> _
            Public Str_DischargeEntrepreneur_Place_Address1 As String

            '排出事業場所在地2
            <XmlElement("NMW092")> _
            Public Str_DischargeEntrepreneur_Place_Address2 As String

            '排出事業場名1
            <XmlElement("NMW101")> _
            Public Str_DischargeEntrepreneur_Place_Name1 As String

            '排出事業場名2
            <XmlElement("NMW102")> _
            Public Str_DischargeEntrepreneur_Place_Name2 As String

            '作成者所属
            <XmlElement("NMW11")> _
            Public Str_Create_Affiliation As String

            '作成担当者名
            <XmlElement("NMW12")> _
            Public Str_Create_Name As String

            '作成者TEL
            <XmlElement("NMW13")> _
            Public Str_Create_TelNo As String

            '承認印
            <XmlElement("NMW14")> _
            Public Str_SealOfApproval_MonthDay As String

            '品名数量[合計]
            <XmlElement("NMW15")> _
            Public Str_Total_Quantity As String

            '品名数量[生ゴミ]
            <XmlElement("NMW16")> _
            Public Str_KitchenWaste_Quantity As String

            '品名数量[紙屑]
            <XmlElement("NMW17")> _
            Public Str_Wastepaper_Quantity As String

            '品名数量[木屑]
            <XmlElement("NMW18")> _
            Public Str_TreeWaste_Quantity As String

            '品名数量[繊維屑]
            <XmlElement("NMW19")> _
            Public Str_FiberWaste_Quantity As String

            '品名数量[焼却灰]
            <XmlElement("NMW20")> _
            Public Str_IncinerationResidualAsh_Quantity As String

            '品名数量[路上、構内等のゴミ]
            <XmlElement("NMW21")> _
            Public Str_RoadParkGarbage_Quantity As String

            '品名数量[しさふさ]
            <XmlElement("NMW22")> _
            Public Str_SisaFusa_Quantity As String

            '品名数量[名称08]
            <XmlElement("NMW23N")> _
            Public Str_08_Quantity As String

            '品名数量[値08]
            <XmlElement("NMW23V")> _
            Public Str_08_Quantity_Value As String

            '品名数量[名称09]
            <XmlElement("NMW24N")> _
            Public Str_09_Quantity As String

            '品名数量[値09]
            <XmlElement("NMW24V")> _
            Public Str_09_Quantity_Value As String

            '品名数量[名称10]
            <XmlElement("NMW25N")> _
            Public Str_10_Quantity As String

            '品名数量[値10]
            <XmlElement("NMW25V")> _
            Public Str_10_Quantity_Value As String

            '運搬受託者搬入№
            <XmlElement("NMW26")> _
            Public Str_Collection_CarryingIn_No As String

            '運搬受託者運転者
            <XmlElement("NMW27")> _
            Public Str_Collection_Driver As String

            '運搬受託者車両番号
            <XmlElement("NMW28")> _
            Public Str_Collection_CarNo As String

            '運搬受託者郵便番号
            <XmlElement("NMW29")> _
            Public Str_Collection_ZipNo As String

            '運搬受託者住所
            <XmlElement("NMW30")> _
            Public Str_Collection_Addres As String

            '運搬受託者名
            <XmlElement("NMW31")> _
            Public Str_Collection_Name As String

            '運搬受託者TEL
            <XmlElement("NMW32")> _
            Public Str_Collection_TelNo As String

            '運搬受託者№
            <XmlElement("NMW33")> _
            Public Str_Collection_No As String

            '運搬受託者積替保管
            <XmlElement("NMW34")> _
            Public Int_Collection_TransshipmentNo As Integer

            '運搬受託者車種
            <XmlElement("NMW35")> _
            Public Int_Collection_CarStyle As Integer

            '運搬受託者台数
            <XmlElement("NMW36")> _
            Public Str_Car_Quantity As String

            '領収印
            <XmlElement("NMW37")> _
            Public Str_Receipt_MonthDay As String

            ''' <summary>
            ''' Assigning Nothing gives each field its language default: the strings become null
            ''' references, Date_CreateDay becomes Date.MinValue, and both Integer fields become 0.
            ''' XmlSerializer needs a public parameterless constructor like this one. It writes each
            ''' field under the short name in its XmlElement attribute inside a WastesD root, so
            ''' renaming a field leaves the XML unchanged, while changing an element name stops
            ''' existing XML from filling that field. String fields left at Nothing are omitted from
            ''' the output, but the Date and Integer fields are always written.
            ''' </summary>
            Public Sub New()

                Str_JisyaDenpyouNo = Nothing
                Date_CreateDay = Nothing
                Str_CreateTime = Nothing
                Str_OutNo = Nothing
                Str_DischargeEntrepreneur_ZipCode = Nothing
                Str_DischargeEntrepreneur_Address = Nothing
                Str_DischargeEntrepreneur_Name = Nothing
                Str_DischargeEntrepreneur_TypeOfIndustry = Nothing
                Str_DischargeEntrepreneur_TelNo = Nothing
                Str_DischargeEntrepreneur_Place_No = Nothing
                Str_DischargeEntrepreneur_Place_Address1 = Nothing
                Str_DischargeEntrepreneur_Place_Address2 = Nothing
                Str_DischargeEntrepreneur_Place_Name1 = Nothing
                Str_DischargeEntrepreneur_Place_Name2 = Nothing
                Str_Create_Affiliation = Nothing
                Str_Create_Name = Nothing
                Str_Create_TelNo = Nothing
                Str_SealOfApproval_MonthDay = Nothing
                Str_Total_Quantity = Nothing
                Str_KitchenWaste_Quantity = Nothing
                Str_Wastepaper_Quantity = Nothing
                Str_TreeWaste_Quantity = Nothing
                Str_FiberWaste_Quantity = Nothing
                Str_IncinerationResidualAsh_Quantity = Nothing
                Str_RoadParkGarbage_Quantity = Nothing
                Str_SisaFusa_Quantity = Nothing
                Str_08_Quantity = Nothing
                Str_08_Quantity_Value = Nothing
                Str_09_Quantity = Nothing
                Str_09_Quantity_Value = Nothing
                Str_10_Quantity = Nothing
                Str_10_Quantity_Value = Nothing
                Str_Collection_CarryingIn_No = Nothing
                Str_Collection_Driver = Nothing
                Str_Collection_CarNo = Nothing
                Str_Collection_ZipNo = Nothing
                Str_Collection_Addres = Nothing
                Str_Collection_Name = Nothing
                Str_Collection_TelNo = Nothing
                Str_Collection_No = Nothing
                ' Nothing for an Integer is 0, so a new record starts with no transshipment code
                ' and no car style. In the print routine below, a code of 0 marks no box.
                Int_Collection_TransshipmentNo = Nothing
                Int_Collection_CarStyle = Nothing
                Str_Car_Quantity = Nothing
                Str_Receipt_MonthDay = Nothing

            End Sub

            ''' <summary>
            ''' MemberwiseClone copies every field. Since the fields are only strings, a Date and
            ''' Integers, and a string cannot be changed in place, the copy can be edited without
            ''' affecting the original.
            ''' </summary>
            Public Function Clone() As Object Implements System.ICloneable.Clone
                Return Me.MemberwiseClone
            End Function

        End Class

        ''' <summary>
        ''' 入力用データに読み込み時に使用するインデックス
        ''' </summary>
        ''' <remarks></remarks>
        Public Enum NSD_Wastes_Data_InputState_Index As Integer
            ''' <summary>
            ''' Values run from 0 upward in declaration order: Txt_Create_YMD is 0, Txt_Receipt_Day
            ''' is 44, and the two combo-box members are 45 and 46.
            ''' </summary>
            Txt_Create_YMD
            Txt_Create_YMD_Hour
            Txt_Create_PrintNo

            ''' <summary>
            ''' The discharger entries take values 3 through 12.
            ''' </summary>
            Txt_DischargeOfficePerson_ZipCode
            Txt_DischargeOfficePerson_Address
            Txt_DischargeOfficePerson_EntrepreneurName
            Txt_DischargeOfficePerson_TypeOfIndustry
            Txt_DischargeOfficePerson_TellNo
            Txt_DischargeOfficePerson_DischargePlaceNumber
            Txt_DischargeOfficePerson_DischargePlaceAddress1
            Txt_DischargeOfficePerson_DischargePlaceAddress2
            Txt_DischargeOfficePerson_DischargePlaceName1
            Txt_DischargeOfficePerson_DischargePlaceName2

            ''' <summary>
            ''' Creator and approval-seal entries take 13 through 17. Month and day are separate
            ''' entries here, while the print side derives both from one Date.
            ''' </summary>
            Txt_Checkmaker_Affiliation
            Txt_Checkmaker_Name
            Txt_Checkmaker_TellNo
            Txt_SealOfApproval_Month
            Txt_SealOfApproval_Day
            '品名数量 
            Txt_KindQuantity_Total
            Txt_KindQuantity_KitchenWaste
            Txt_KindQuantity_Wastepaper
            Txt_KindQuantity_TreeWaste
            Txt_KindQuantity_FiberWaste
            Txt_KindQuantity_IncinerationResidualAsh
            Txt_KindQuantity_RoadParkGarbage_Quantity
            Txt_KindQuantity_SisaFusa
            ''' <summary>
            ''' The three free rows, 08 to 10, each have a name entry and a value entry, taking 26
            ''' through 31. The quantity group as a whole runs from 18 to 31.
            ''' </summary>
            Txt_KindQuantity_08_Name
            Txt_KindQuantity_08_Value
            Txt_KindQuantity_09_Name
            Txt_KindQuantity_09_Value
            Txt_KindQuantity_10_Name
            Txt_KindQuantity_10_Value
            '運送受託者
            Txt_CollectionTransportIndustryCompany_Number
            ''' <summary>
            ''' Carrier entries take 32 through 42. Here _No (35) follows _CarNo, whereas in the
            ''' print index it comes after _TellNo, so the two enums cannot be converted into each
            ''' other by value for these fields.
            ''' </summary>
            Txt_CollectionTransportIndustryCompany_Driver
            Txt_CollectionTransportIndustryCompany_CarNo
            Txt_CollectionTransportIndustryCompany_No
            Txt_CollectionTransportIndustryCompany_ZipCode
            Txt_CollectionTransportIndustryCompany_Address
            Txt_CollectionTransportIndustryCompany_Name
            Txt_CollectionTransportIndustryCompany_TellNo
            ''' <summary>
            ''' Storage and CarStyle exist both as text entries (40 and 41) and as the combo-box
            ''' members placed after Txt_Receipt_Day.
            ''' </summary>
            Txt_CollectionTransportIndustryCompany_Storage
            Txt_CollectionTransportIndustryCompany_CarStyle
            Txt_CollectionTransportIndustryCompany_CarQuantity
            '受領印 
            Txt_Receipt_Month
            Txt_Receipt_Day

            '----------ここから下はコンボボックス

            '運送受託者(積替保管で選択)
            Cmb_CollectionTransportIndustryCompany_Storage
            '運送受託者(車種で選択)
            Cmb_CollectionTransportIndustryCompany_CarStyle

            ''' <summary>
            ''' StartIndex and TextMaxIndex are aliases holding 0 and 44. A loop bounded by
            ''' TextMaxIndex covers the text entries only and leaves out the combo boxes at 45 and
            ''' 46.
            ''' </summary>
            StartIndex = Txt_Create_YMD
            TextMaxIndex = Txt_Receipt_Day
        End Enum

        ''' <summary>
        ''' 強制的に移動させる際に使用するインデックスのリスト
        ''' </summary>
        ''' <remarks>チェックボックスは除外</remarks>
        Public Enum NSD_Wastes_Data_Move_Index
            ''' <summary>
            ''' Same names, order and values as the input index for the text entries, 0 through 44,
            ''' but with no combo-box members.
            ''' </summary>
            Txt_Create_YMD
            Txt_Create_YMD_Hour
            Txt_Create_PrintNo

            Txt_DischargeOfficePerson_ZipCode
            Txt_DischargeOfficePerson_Address
            Txt_DischargeOfficePerson_EntrepreneurName
            Txt_DischargeOfficePerson_TypeOfIndustry
            Txt_DischargeOfficePerson_TellNo
            Txt_DischargeOfficePerson_DischargePlaceNumber
            Txt_DischargeOfficePerson_DischargePlaceAddress1
            Txt_DischargeOfficePerson_DischargePlaceAddress2
            Txt_DischargeOfficePerson_DischargePlaceName1
            Txt_DischargeOfficePerson_DischargePlaceName2

            Txt_Checkmaker_Affiliation
            Txt_Checkmaker_Name
            Txt_Checkmaker_TellNo
            Txt_SealOfApproval_Month
            Txt_SealOfApproval_Day
            '品名数量 
            Txt_KindQuantity_Total
            Txt_KindQuantity_KitchenWaste
            Txt_KindQuantity_Wastepaper
            Txt_KindQuantity_TreeWaste
            Txt_KindQuantity_FiberWaste
            Txt_KindQuantity_IncinerationResidualAsh
            Txt_KindQuantity_RoadParkGarbage_Quantity
            Txt_KindQuantity_SisaFusa
            Txt_KindQuantity_08_Name
            Txt_KindQuantity_08_Value
            Txt_KindQuantity_09_Name
            Txt_KindQuantity_09_Value
            Txt_KindQuantity_10_Name
            Txt_KindQuantity_10_Value
            '運送受託者
            Txt_CollectionTransportIndustryCompany_Number
            Txt_CollectionTransportIndustryCompany_Driver
            Txt_CollectionTransportIndustryCompany_CarNo
            Txt_CollectionTransportIndustryCompany_No
            Txt_CollectionTransportIndustryCompany_ZipCode
            Txt_CollectionTransportIndustryCompany_Address
            Txt_CollectionTransportIndustryCompany_Name
            Txt_CollectionTransportIndustryCompany_TellNo
            Txt_CollectionTransportIndustryCompany_Storage
            Txt_CollectionTransportIndustryCompany_CarStyle
            Txt_CollectionTransportIndustryCompany_CarQuantity
            '受領印 
            Txt_Receipt_Month
            Txt_Receipt_Day
            ''' <summary>
            ''' StartIndex is 0 and MaxIndex is 44. Both are aliases of existing members, so they
            ''' add no new values.
            ''' </summary>
            StartIndex = Txt_Create_YMD
            MaxIndex = Txt_Receipt_Day
        End Enum

        ''' <summary>
        ''' 印刷項目のインデックス
        ''' </summary>
        ''' <remarks></remarks>
        Public Enum NSD_Wastes_Data_PrintState_Index As Integer
            '作成日  
            Create_YMD_Name
            ''' <summary>
            ''' Every member, including the group headings such as Create_YMD_Name,
            ''' DischargeOfficePerson and Receipt, is a slot in the layout's EntryItems, but the
            ''' headings get no computed text. Values count up from 0, so Create_YMD_Year is 1 and
            ''' Receipt_Day is 60.
            ''' </summary>
            Create_YMD_Year
            Create_YMD_Month
            Create_YMD_Day
            Create_YMD_Hour
            Create_YMD_PrintNo
            '排出事業者 
            DischargeOfficePerson
            ''' <summary>
            ''' Discharger slots are 7 through 16, after the heading at 6.
            ''' </summary>
            DischargeOfficePerson_ZipCode
            DischargeOfficePerson_Address
            DischargeOfficePerson_EntrepreneurName
            DischargeOfficePerson_TypeOfIndustry
            DischargeOfficePerson_TellNo
            DischargeOfficePerson_DischargePlaceNumber
            DischargeOfficePerson_DischargePlaceAddress1
            DischargeOfficePerson_DischargePlaceAddress2
            DischargeOfficePerson_DischargePlaceName1
            DischargeOfficePerson_DischargePlaceName2
            '(橙枠)作成者 
            Checkmaker
            ''' <summary>
            ''' Creator slots are 18 through 20, and the approval-seal heading, month and day are
            ''' 21, 22 and 23. The month slot must stay immediately before the day slot, because the
            ''' day text is handed over between them.
            ''' </summary>
            Checkmaker_Affiliation
            Checkmaker_Name
            Checkmaker_TellNo
            SealOfApproval
            SealOfApproval_Month
            SealOfApproval_Day
            '品名数量 
            KindQuantity
            ''' <summary>
            ''' Quantity slots are 25 through 38. Amounts are padded to six characters, while the
            ''' names of rows 08 to 10 are not.
            ''' </summary>
            KindQuantity_Total
            KindQuantity_KitchenWaste
            KindQuantity_Wastepaper
            KindQuantity_TreeWaste
            KindQuantity_FiberWaste
            KindQuantity_IncinerationResidualAsh
            KindQuantity_RoadParkGarbage_Quantity
            KindQuantity_SisaFusa
            KindQuantity_08_Name
            KindQuantity_08_Value
            KindQuantity_09_Name
            KindQuantity_09_Value
            KindQuantity_10_Name
            KindQuantity_10_Value
            '運送受託者
            CollectionTransportIndustryCompany
            ''' <summary>
            ''' Carrier slots run from 40 to 57. _No is 47 here, placed after _TellNo.
            ''' </summary>
            CollectionTransportIndustryCompany_Number
            CollectionTransportIndustryCompany_Driver
            CollectionTransportIndustryCompany_CarNo
            CollectionTransportIndustryCompany_ZipCode
            CollectionTransportIndustryCompany_Address
            CollectionTransportIndustryCompany_Name
            CollectionTransportIndustryCompany_TellNo
            CollectionTransportIndustryCompany_No
            CollectionTransportIndustryCompany_Storage
            ''' <summary>
            ''' Transshipment storage prints as two mark slots, 49 and 50, one per choice, rather
            ''' than as text.
            ''' </summary>
            CollectionTransportIndustryCompany_Storage_BeFound
            CollectionTransportIndustryCompany_Storage_Nothing
            CollectionTransportIndustryCompany_CarStyle
            ''' <summary>
            ''' Five car-style mark slots, 52 through 56, one for each code from 1 to 5.
            ''' </summary>
            CollectionTransportIndustryCompany_CarStyle_1
            CollectionTransportIndustryCompany_CarStyle_2
            CollectionTransportIndustryCompany_CarStyle_3
            CollectionTransportIndustryCompany_CarStyle_4
            CollectionTransportIndustryCompany_CarStyle_5
            CollectionTransportIndustryCompany_CarQuantity
            '受領印  
            Receipt
            Receipt_Month
            Receipt_Day

            ''' <summary>
            ''' StartIndex is 0 and MaxIndex is 60. SetReadDataToPrintData fills slots 0 through 60
            ''' and stops when the counter reaches 61.
            ''' </summary>
            StartIndex = Create_YMD_Name
            MaxIndex = Receipt_Day
        End Enum

        ''' <summary>
        ''' 保持用変数データを印刷用変数に書込
        ''' </summary>
        ''' <param name="ClsVal_Wastes_Data">保持用変数データ</param>
        ''' <param name="ClsRef_PPI">印刷情報</param>
        ''' <param name="BlnVal_SampleDataSet">サンプルデータにするか</param>
        Public Sub SetReadDataToPrintData(ByVal ClsVal_Wastes_Data As NSDSystemTable.NSDTbl_Manifest_Wastes_Info, ByRef ClsRef_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo, _
                             Optional ByVal BlnVal_SampleDataSet As Boolean = False)

            ' Counts through the print index and is also the EntryItems position written on each
            ' pass. The source record is an NSDTbl_Manifest_Wastes_Info, not Wastes_Data: for
            ' example, its seal and receipt dates are Date values, whereas Wastes_Data holds them
            ' as strings.
            Dim intLoopCnt As Integer
            ' Grant-day text from GetPrnYMDStr. Whether it is empty decides whether the month and
            ' day slots get text.
            Dim strKeepData As String
            ' Any exception here is passed on to the caller. Items filled before the failure keep their new
            ' text, and all later items keep whatever Str_PrintData they already had.
            Try
                intLoopCnt = 0
                strKeepData = Nothing
                Dim Date_Zero As Date
                ' Nothing for a Date is the default value Date.MinValue. It is passed to
                ' GetPrnYMDStr and is also the value the seal and receipt dates are compared with,
                ' to tell an unset date from a set one.
                Date_Zero = Nothing
                ' Computed once before the loop and reused by the year, month and day slots, which
                ' all take their text from Date_GrantDay.
                strKeepData = Cls_Manifest.GetPrnYMDStr(ClsVal_Wastes_Data.Date_GrantDay, Date_Zero, ClsRef_PPI)
                ' Carries the day text from a month slot to the day slot on the next pass.
                ' SealOfApproval_Month and Receipt_Month set it.
                Dim strKeep_MonthDay As String
                strKeep_MonthDay = Nothing

                ' The only normal way out is the Case Else exit, reached when intLoopCnt passes
                ' MaxIndex (60). An exception also ends the loop, since the Catch rethrows.
                Do While (True)

                    Dim strKeepPrintData As String
                    ' A Dim inside a VB loop keeps its value from the previous pass unless
                    ' assigned. This reset stops a heading slot, or an empty quantity, from
                    ' reprinting the previous slot's text.
                    strKeepPrintData = Nothing


                    Select Case intLoopCnt

                        ' Heading slots like this one have empty cases, so their entry receives
                        ' Nothing unless sample data is requested.
                        Case NSD_Wastes_Data_PrintState_Index.Create_YMD_Name
                        Case NSD_Wastes_Data_PrintState_Index.Create_YMD_Year
                            ' The year slot is derived from the grant-day text and the layout, not
                            ' from the Date directly.
                            strKeepPrintData = Cls_Manifest.GetPrnYearStr(strKeepData, ClsRef_PPI)
                        Case NSD_Wastes_Data_PrintState_Index.Create_YMD_Month
                            ' Month and day print only when the grant-day text is not empty. They
                            ' come straight from the Date without padding, so month 3 prints as
                            ' "3" and day 15 as "15".
                            If (String.IsNullOrEmpty(strKeepData)) = False Then
                                strKeepPrintData = ClsVal_Wastes_Data.Date_GrantDay.Month.ToString
                            End If
                        Case NSD_Wastes_Data_PrintState_Index.Create_YMD_Day
                            If (String.IsNullOrEmpty(strKeepData)) = False Then
                                strKeepPrintData = ClsVal_Wastes_Data.Date_GrantDay.Day.ToString
                            End If
                        Case NSD_Wastes_Data_PrintState_Index.Create_YMD_Hour
                            ' The creation time and reference number are copied unchanged, Nothing
                            ' included.
                            strKeepPrintData = ClsVal_Wastes_Data.Str_CreateTime
                        Case NSD_Wastes_Data_PrintState_Index.Create_YMD_PrintNo
                            strKeepPrintData = ClsVal_Wastes_Data.Str_ReferenceNo
                        Case NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson
                        Case NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson_ZipCode
                            strKeepPrintData = ClsVal_Wastes_Data.Str_DischargeEntrepreneur_ZipCode
                        Case NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson_Address
                            strKeepPrintData = ClsVal_Wastes_Data.Str_DischargeEntrepreneur_Address
                        Case NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson_EntrepreneurName
                            ' Source field names differ from the slot names: this slot reads
                            ' Str_Entrepreneur_Name, and the place-name slots below read
                            ' Str_Office_Name and Str_Office_Name2.
                            strKeepPrintData = ClsVal_Wastes_Data.Str_Entrepreneur_Name
                        Case NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson_TypeOfIndustry
                            strKeepPrintData = ClsVal_Wastes_Data.Str_DischargeEntrepreneur_TypeOfIndustry
                        Case NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson_TellNo
                            strKeepPrintData = ClsVal_Wastes_Data.Str_DischargeEntrepreneur_TelNo
                        Case NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson_DischargePlaceNumber
                            strKeepPrintData = ClsVal_Wastes_Data.Str_DischargeEntrepreneur_Place_No
                        Case NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson_DischargePlaceAddress1
                            strKeepPrintData = ClsVal_Wastes_Data.Str_DischargeEntrepreneur_Place_Address1
                        Case NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson_DischargePlaceAddress2
                            strKeepPrintData = ClsVal_Wastes_Data.Str_DischargeEntrepreneur_Place_Address2
                        Case NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson_DischargePlaceName1
                            strKeepPrintData = ClsVal_Wastes_Data.Str_Office_Name
                        Case NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson_DischargePlaceName2
                            strKeepPrintData = ClsVal_Wastes_Data.Str_Office_Name2
                        Case NSD_Wastes_Data_PrintState_Index.Checkmaker
                        Case NSD_Wastes_Data_PrintState_Index.Checkmaker_Affiliation
                            strKeepPrintData = ClsVal_Wastes_Data.Str_Create_Affiliation
                        Case NSD_Wastes_Data_PrintState_Index.Checkmaker_Name
                            ' The creator-name slot reads Str_Tantousya_Name.
                            strKeepPrintData = ClsVal_Wastes_Data.Str_Tantousya_Name
                        Case NSD_Wastes_Data_PrintState_Index.Checkmaker_TellNo
                            strKeepPrintData = ClsVal_Wastes_Data.Str_Create_TelNo
                        Case NSD_Wastes_Data_PrintState_Index.SealOfApproval
                        Case NSD_Wastes_Data_PrintState_Index.SealOfApproval_Month
                            ' Cleared first so that an unset seal date leaves no day text for the
                            ' next slot.
                            strKeep_MonthDay = Nothing
                            ' Compared with the default Date, so any other value, whatever its
                            ' year, counts as set.
                            If ClsVal_Wastes_Data.Date_SealOfApproval_MonthDay <> Date_Zero Then
                                ' Both parts are right-aligned to two characters: month 3 gives "
                                ' 3" and day 15 gives "15". The day text is kept for the
                                ' SealOfApproval_Day pass that follows.
                                strKeepPrintData = ClsVal_Wastes_Data.Date_SealOfApproval_MonthDay.Month.ToString.PadLeft(2, " "c)
                                strKeep_MonthDay = ClsVal_Wastes_Data.Date_SealOfApproval_MonthDay.Day.ToString.PadLeft(2, " "c)

                            End If

                        Case NSD_Wastes_Data_PrintState_Index.SealOfApproval_Day
                            ' Uses the day text saved by the month pass. If these two members were
                            ' no longer adjacent and in this order, the day slot would print
                            ' blank.
                            If String.IsNullOrEmpty(strKeep_MonthDay) = True Then
                                strKeepPrintData = Nothing
                            Else
                                strKeepPrintData = strKeep_MonthDay.Clone
                            End If

                            ' Cleared so that the saved day cannot reach a later slot.
                            strKeep_MonthDay = Nothing
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_Total
                            ' Quantities are right-aligned to six characters: "12.5" becomes "
                            ' 12.5", and text of six or more characters is left as it is. An empty
                            ' or Nothing quantity leaves the slot at Nothing.
                            If (String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_Total_Quantity) = False) Then
                                strKeepPrintData = ClsVal_Wastes_Data.Str_Total_Quantity.PadLeft(6, " "c)
                            End If
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_KitchenWaste
                            If (String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_KitchenWaste_Quantity) = False) Then
                                strKeepPrintData = ClsVal_Wastes_Data.Str_KitchenWaste_Quantity.PadLeft(6, " "c)
                            End If
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_Wastepaper
                            If (String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_Wastepaper_Quantity) = False) Then
                                strKeepPrintData = ClsVal_Wastes_Data.Str_Wastepaper_Quantity.PadLeft(6, " "c)
                            End If
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_TreeWaste
                            If (String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_TreeWaste_Quantity) = False) Then
                                strKeepPrintData = ClsVal_Wastes_Data.Str_TreeWaste_Quantity.PadLeft(6, " "c)
                            End If
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_FiberWaste
                            If (String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_FiberWaste_Quantity) = False) Then
                                strKeepPrintData = ClsVal_Wastes_Data.Str_FiberWaste_Quantity.PadLeft(6, " "c)
                            End If
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_IncinerationResidualAsh
                            If (String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_IncinerationResidualAsh_Quantity) = False) Then
                                strKeepPrintData = ClsVal_Wastes_Data.Str_IncinerationResidualAsh_Quantity.PadLeft(6, " "c)
                            End If
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_RoadParkGarbage_Quantity
                            If (String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_RoadParkGarbage_Quantity) = False) Then
                                strKeepPrintData = ClsVal_Wastes_Data.Str_RoadParkGarbage_Quantity.PadLeft(6, " "c)
                            End If
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_SisaFusa
                            If (String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_SisaFusa_Quantity) = False) Then
                                strKeepPrintData = ClsVal_Wastes_Data.Str_SisaFusa_Quantity.PadLeft(6, " "c)
                            End If
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_08_Name
                            ' Names of the free rows 08 to 10 are copied without padding; only
                            ' their values are padded like the fixed quantities.
                            strKeepPrintData = ClsVal_Wastes_Data.Str_08_Quantity
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_08_Value
                            If (String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_08_Quantity_Value) = False) Then
                                strKeepPrintData = ClsVal_Wastes_Data.Str_08_Quantity_Value.PadLeft(6, " "c)
                            End If
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_09_Name
                            strKeepPrintData = ClsVal_Wastes_Data.Str_09_Quantity
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_09_Value
                            If (String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_09_Quantity_Value) = False) Then
                                strKeepPrintData = ClsVal_Wastes_Data.Str_09_Quantity_Value.PadLeft(6, " "c)
                            End If
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_10_Name
                            strKeepPrintData = ClsVal_Wastes_Data.Str_10_Quantity

                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_10_Value
                            If (String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_10_Quantity_Value) = False) Then
                                strKeepPrintData = ClsVal_Wastes_Data.Str_10_Quantity_Value.PadLeft(6, " "c)
                            End If
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_Number
                            ' Carrier text slots copy the source fields unchanged, with no empty
                            ' check, so Nothing passes through.
                            strKeepPrintData = ClsVal_Wastes_Data.Str_Collection_CarryingIn_No
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_Driver
                            strKeepPrintData = ClsVal_Wastes_Data.Str_Collection_Driver
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_CarNo
                            strKeepPrintData = ClsVal_Wastes_Data.Str_Collection_CarNo
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_ZipCode
                            strKeepPrintData = ClsVal_Wastes_Data.Str_Collection_ZipNo
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_Address
                            strKeepPrintData = ClsVal_Wastes_Data.Str_Collection_Addres
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_Name
                            strKeepPrintData = ClsVal_Wastes_Data.Str_Collection_Name
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_TellNo
                            strKeepPrintData = ClsVal_Wastes_Data.Str_Collection_TelNo
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_No
                            strKeepPrintData = ClsVal_Wastes_Data.Str_Collection_No
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_Storage
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_Storage_BeFound
                            ' A code of 1 marks this slot with "1". A code of 0, 2 or any other
                            ' value leaves it at Nothing.
                            strKeepPrintData = Nothing
                            Select Case ClsVal_Wastes_Data.Int_Collection_TransshipmentNo
                                Case 0
                                Case 1
                                    strKeepPrintData = "1"
                            End Select
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_Storage_Nothing
                            ' Only a code of 2 marks this slot. At most one of the two storage
                            ' slots gets "1", and neither does for 0 or an unlisted code.
                            strKeepPrintData = Nothing
                            Select Case ClsVal_Wastes_Data.Int_Collection_TransshipmentNo
                                Case 0, 1
                                Case 2
                                    strKeepPrintData = "1"
                            End Select
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_CarStyle
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_CarStyle_1
                            ' Each car-style slot from 1 to 5 is marked "1" only when
                            ' Int_Collection_CarStyle equals its own number. For example, a code
                            ' of 3 marks CarStyle_3 alone, and 0 or 6 marks none.
                            strKeepPrintData = Nothing
                            Select Case ClsVal_Wastes_Data.Int_Collection_CarStyle
                                Case 1
                                    strKeepPrintData = "1"
                            End Select

                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_CarStyle_2
                            strKeepPrintData = Nothing
                            Select Case ClsVal_Wastes_Data.Int_Collection_CarStyle
                                Case 2
                                    strKeepPrintData = "1"
                            End Select
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_CarStyle_3
                            strKeepPrintData = Nothing
                            Select Case ClsVal_Wastes_Data.Int_Collection_CarStyle
                                Case 3
                                    strKeepPrintData = "1"
                            End Select
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_CarStyle_4
                            strKeepPrintData = Nothing
                            Select Case ClsVal_Wastes_Data.Int_Collection_CarStyle
                                Case 4
                                    strKeepPrintData = "1"
                            End Select
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_CarStyle_5
                            strKeepPrintData = Nothing
                            Select Case ClsVal_Wastes_Data.Int_Collection_CarStyle
                                Case 5
                                    strKeepPrintData = "1"
                            End Select
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_CarQuantity
                            ' The car count is copied without padding. The empty check only makes
                            ' empty text print as Nothing.
                            If (String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_Car_Quantity) = False) Then
                                strKeepPrintData = ClsVal_Wastes_Data.Str_Car_Quantity
                            End If
                        Case NSD_Wastes_Data_PrintState_Index.Receipt
                        Case NSD_Wastes_Data_PrintState_Index.Receipt_Month
                            ' Works like the approval-seal pair: the month is padded to two
                            ' characters and the day is saved for the next pass.
                            strKeep_MonthDay = Nothing
                            If ClsVal_Wastes_Data.Date_Receipt_MonthDay <> Date_Zero Then
                                strKeepPrintData = ClsVal_Wastes_Data.Date_Receipt_MonthDay.Month.ToString.PadLeft(2, " "c)
                                strKeep_MonthDay = ClsVal_Wastes_Data.Date_Receipt_MonthDay.Day.ToString.PadLeft(2, " "c)
                            End If
                        Case NSD_Wastes_Data_PrintState_Index.Receipt_Day
                            ' Not cleared afterwards, because this is the last slot and the next
                            ' pass goes to Case Else.
                            strKeepPrintData = strKeep_MonthDay
                        Case Else
                            ' Reached when intLoopCnt is 61, one past MaxIndex. Leaving here skips
                            ' the write below, so EntryItems needs items only for 0 through 60.
                            Exit Sub
                    End Select

                    ' The slot value doubles as the EntryItems index, so this routine relies on
                    ' the layout listing its entry items in the same order as
                    ' NSD_Wastes_Data_PrintState_Index.
                    With ClsRef_PPI.EntryItems(intLoopCnt)
                        ' In sample mode the text computed above is discarded, and every slot,
                        ' headings included, gets the item's own Str_SampleData. The record is
                        ' still read first, so a failure in GetPrnYMDStr or GetPrnYearStr still
                        ' stops the routine.
                        If BlnVal_SampleDataSet = True Then
                            strKeepPrintData = .Str_SampleData
                        End If
                        ' Assigned on every pass, so an item whose slot computes Nothing loses any
                        ' text it held from an earlier call.
                        .Str_PrintData = strKeepPrintData
                    End With

                    intLoopCnt += 1

                Loop


            Catch ex As Exception
                ' Rethrows with the original stack trace. Entry items written before the failure
                ' keep their new text.
                Throw
            End Try
        End Sub

    End Class

End Class

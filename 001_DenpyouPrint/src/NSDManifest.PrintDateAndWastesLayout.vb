' Formats a slip date into a print string according to the layout's era style, takes the year part
' off the front of such a string, and builds the default print layout for a waste collection and
' transport manifest form. GetPrnYMDStr and GetPrnYearStr both branch on Int_EraStyle of the
' layout passed in. GetPrnYearStr only cuts a prefix whose length depends on that style, so its
' result is a meaningful year only when the string follows the same style. The nested
' NSDManifest_Wastes class loads printer, style and slip-reading information under one name key
' when it is constructed, exposes two folder settings through those objects, and drops them on
' Dispose. Its Init_ManifestWastes_Item fills the layout's EntryItems array with one entry per
' Manifest_Wastes value, starting each from per-pass defaults that the matching Case overrides.
#Region "imports"
Option Explicit On

Imports NSDListView
Imports NSDDataGridView
#End Region

''' <summary>
''' マニフェストクラス
''' </summary>
''' <remarks>2013</remarks>
<Xml.Serialization.XmlRoot("N_M_F")>
Partial Public Class NSDManifest
    Implements ICloneable

    ''' <summary>印字日情報を取得</summary>
    ''' <param name="DateVal_CheckDay">伝票日付</param>
    ''' <param name="DateVal_Tmp">空白対象のテンポラリな日付変数</param>
    ''' <param name="ClsRef_PPI">印刷設定情報</param>
    ''' <returns>印刷する情報を返す。印刷しない場合は、空白を返す。</returns>
    ''' <remarks>2013/03/26</remarks>
    Public Function GetPrnYMDStr(ByVal DateVal_CheckDay As Date, _
                              ByVal DateVal_Tmp As Date, _
                              ByRef ClsRef_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo) As String
        ' Stays Nothing when the slip date equals DateVal_Tmp, and then CStr at the end converts
        ' Nothing. With VB's = operator, a Nothing string compares equal to "", so callers that
        ' test with = see a blank.
        Dim ReturnVal As Object = Nothing

        ' DateVal_Tmp works as the "no date" marker, and only a date that differs from it is
        ' formatted. For example, passing the same Date value as both arguments skips the Select
        ' entirely and the method returns the converted Nothing.
        If DateVal_CheckDay <> DateVal_Tmp Then
            'あり
            Dim Cls_Date As New NSDDate
            ' Four named styles each choose their own pattern string. The layout object is only
            ' read here, so the ByRef on ClsRef_PPI has no effect on the caller.
            Select Case ClsRef_PPI.Int_EraStyle
                Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2
                    '和暦２桁
                    ReturnVal = Cls_Date.GetDay_DateFormat("和暦yyMMdd", DateVal_CheckDay)
                Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2
                    '和暦A２桁
                    ReturnVal = Cls_Date.GetDay_DateFormat("和暦ByyMMdd", DateVal_CheckDay)
                Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2
                    '和暦K２桁
                    ReturnVal = Cls_Date.GetDay_DateFormat("和暦ggyyMMdd", DateVal_CheckDay)
                Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4
                    '西暦４桁
                    ReturnVal = Cls_Date.GetDay_DateFormat("yyyyMMdd", DateVal_CheckDay)
                ' A style value outside the four named ones falls back to the same pattern as
                ' STYLE_JAPAN_2, so every date that differs from DateVal_Tmp is formatted,
                ' whatever the style value.
                Case Else
                    '和暦２桁
                    ReturnVal = Cls_Date.GetDay_DateFormat("和暦yyMMdd", DateVal_CheckDay)
            End Select
        End If

        ' ReturnVal is declared As Object, so CStr converts whatever GetDay_DateFormat returned,
        ' or Nothing when the dates matched.
        Return CStr(ReturnVal)
    End Function

    ''' <summary>西暦から表示する年を取得する。</summary>
    ''' <param name="StrVal_YMD">日付情報(西暦で返す)</param>
    ''' <param name="ClsRef_PPI">印字設定情報</param>
    ''' <returns>表示年</returns>
    ''' <remarks>2013/03/26</remarks>
    Public Function GetPrnYearStr(ByVal StrVal_YMD As String, ByRef ClsRef_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo) As String
        ' Stays Nothing for a null or empty input, and also for a style value not listed in the
        ' Select below.
        Dim ReturnStrVal As Object = Nothing

        ' Null and empty strings skip the cut entirely, so they never reach Substring.
        If Not String.IsNullOrEmpty(StrVal_YMD) Then

            ' The result is the first 2, 3, 4 or 4 characters, depending on style. For example,
            ' with STYLE_JAPAN_A2 the input "12345678" gives "123". The input must be at least
            ' that long, because Substring throws ArgumentOutOfRangeException when the requested
            ' length runs past the end of the string.
            Select Case ClsRef_PPI.Int_EraStyle
                Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2
                    '和暦２桁
                    ReturnStrVal = StrVal_YMD.Substring(0, 2)
                Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2
                    '和暦A２桁
                    ReturnStrVal = StrVal_YMD.Substring(0, 3)
                ' STYLE_JAPAN_K2 and STYLE_Year_4 both keep four characters, so "12345678" gives
                ' "1234" under either style.
                Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2
                    '和暦K２桁
                    ReturnStrVal = StrVal_YMD.Substring(0, 4)
                Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4
                    '西暦４桁
                    ReturnStrVal = StrVal_YMD.Substring(0, 4)
            End Select
        End If

        ' This Select has no Case Else, unlike GetPrnYMDStr. A style value outside the four named
        ' ones therefore returns the converted Nothing rather than a fallback prefix.
        Return CStr(ReturnStrVal)
    End Function

    ''' <summary>
    ''' MemberwiseClone copies each field value as it is. Value-type fields are duplicated, but
    ''' reference-type fields such as arrays and objects end up shared between the original and the
    ''' copy, so changing a shared object through one of them is seen through the other.
    ''' </summary>
    Public Function Clone() As Object Implements ICloneable.Clone
        Return Me.MemberwiseClone()
    End Function

#Region "デフォルト値関数"

    ''' <summary>
    ''' マニフェスト 収集運搬票 印字設定クラス
    ''' </summary>
    ''' <remarks>2022/08/01</remarks>
    Partial Public Class NSDManifest_Wastes
        Implements IDisposable

        'クラス共通定数
        Private Const StrCstCls_MyName As String = "ManifestWastes"
        ''' <summary>
        ''' Created and loaded in New and set to Nothing in Dispose. PrinterInformationFolder reads
        ''' and writes straight through this field, so that property works only between construction
        ''' and Dispose.
        ''' </summary>
        Private Cls_PrinterInfo As NSDClass.NSD_PrinterInfo 'プリンタ情報クラス
        ''' <summary>
        ''' Has the same lifetime as Cls_PrinterInfo. DenpyoReadStructureInfoInformationFolder goes
        ''' through this field, so it fails once Dispose has cleared it.
        ''' </summary>
        Private Cls_DenpyoReadStructureInfo As NSDClass.NSD_DenpyoReadStructureInfo '伝票ファイル情報クラス
        Private Cls_Manifest As New NSDManifest

        ''' <summary>
        ''' 初期化処理
        ''' </summary>
        ''' <remarks>2022/08/01</remarks>
        Public Sub New()

            ' Any exception during setup is passed on to the caller, so construction does not
            ' complete with an info object left unset.
            Try

                'プリンタ情報クラスを生成
                If Cls_PrinterInfo Is Nothing Then Cls_PrinterInfo = New NSDClass.NSD_PrinterInfo
                'プリンタ情報クラス初期化
                Cls_PrinterInfo.SetInfomation(StrCstCls_MyName, True)

                '伝票スタイル情報が無い場合生成する
                If Mdl_Common.ClsPub_DenpyouStyleInfo.IsStyleNo(1) = False Then
                    ' Mdl_Common.ClsPub_DenpyouStyleInfo is module-level, so every instance shares
                    ' it. Style number 1 is added under this class's name key only when
                    ' IsStyleNo(1) reports it absent. Later instances therefore leave an existing
                    ' style 1 as it is, even if it was added under another name.
                    Mdl_Common.ClsPub_DenpyouStyleInfo.AddItem(StrCstCls_MyName, 1, True)
                End If

                '読み取り位置情報クラスを生成
                If Cls_DenpyoReadStructureInfo Is Nothing Then Cls_DenpyoReadStructureInfo = New NSDClass.NSD_DenpyoReadStructureInfo
                ' Uses the same StrCstCls_MyName key as the printer info and the style entry, so
                ' changing that constant changes all three calls together.
                Cls_DenpyoReadStructureInfo.SetInfomation(StrCstCls_MyName, True)

            Catch ex As Exception
                ' A bare Throw rethrows the caught exception with its original stack trace. Throw
                ' ex would instead restart the trace at this line.
                Throw
            Finally

            End Try

        End Sub

        ''' <summary>
        ''' 終了処理
        ''' </summary>
        ''' <remarks>2022/08/01</remarks>
        Public Overridable Sub Dispose() Implements IDisposable.Dispose
            ' Only drops the two references, and no Dispose or save method is called on them here.
            ' The empty Catch swallows any exception raised in this block. Because of the IsNot
            ' Nothing checks, a second Dispose call does nothing more, but both folder properties
            ' throw NullReferenceException after the first one.
            Try

                'プリンタ情報クラスを破棄する
                If Cls_PrinterInfo IsNot Nothing Then Cls_PrinterInfo = Nothing
                '読み取り位置情報クラスを破棄する
                If Cls_DenpyoReadStructureInfo IsNot Nothing Then Cls_DenpyoReadStructureInfo = Nothing

            Catch ex As Exception

            Finally

            End Try
        End Sub

        ''' <summary>プリンタ情報ディレクトリ</summary>
        Public Property PrinterInformationFolder() As String
            Get
                ' No value is stored in this class; reading and writing go straight to the printer
                ' info object.
                Return Cls_PrinterInfo.InformationFolder
            End Get
            Set(ByVal value As String)
                Cls_PrinterInfo.InformationFolder = value
            End Set
        End Property
        ''' <summary>伝票フォルダ情報ディレクトリ</summary>
        Public Property DenpyoReadStructureInfoInformationFolder() As String
            Get
                ' Maps to StdInformationFolder on the slip-reading object. The outer property name
                ' differs from the inner member name, so search for both when tracing where the
                ' folder is set.
                Return Cls_DenpyoReadStructureInfo.StdInformationFolder
            End Get
            Set(ByVal value As String)
                Cls_DenpyoReadStructureInfo.StdInformationFolder = value
            End Set
        End Property

        ''' <summary>
        ''' マニフェスト 収集運搬票 印字項目のインデックス（0～60、NSD_Wastes_Data_PrintState_Index と同じ順）
        ''' </summary>
        Public Enum Manifest_Wastes As Integer
            ''' <summary>
            ''' The members have no explicit values, so they count up from 0 to 60 in declaration
            ''' order. Inserting, removing or reordering a member shifts every later index. The
            ''' 61-slot ReDim, the loop bound of 60 and the Select in Init_ManifestWastes_Item all
            ''' rely on this numbering.
            ''' </summary>
            WIDX_EntSts_EntItem_Name
            WIDX_D_Date_Y
            WIDX_D_Date_M
            WIDX_D_Date_D
            WIDX_D_Date_H
            WIDX_SlipNo
            ''' <summary>
            ''' Each Part group starts with a _Title member. In Init_ManifestWastes_Item every
            ''' _Title entry becomes a non-printing Style_Name label with no position.
            ''' </summary>
            WIDX_Part1_Title
            WIDX_Part1_Zip
            WIDX_Part1_Addr
            WIDX_Part1_Company
            WIDX_Part1_Business
            WIDX_Part1_Tel
            WIDX_Part1_CmpPlaceNo
            WIDX_Part1_CmpPlaceAddr
            WIDX_Part1_CmpPlaceAddr2
            WIDX_Part1_CmpPlaceCmp
            WIDX_Part1_CmpPlaceCmp2
            WIDX_Part2_Title
            WIDX_Part2_Position
            WIDX_Part2_Name
            WIDX_Part2_Tel
            WIDX_Part3_Title
            WIDX_Part3_M
            WIDX_Part3_D
            WIDX_Part4_Title
            WIDX_Part4_Zentai
            WIDX_Part4_01Shokutya
            WIDX_Part4_02Kamikuzu
            WIDX_Part4_03Kikuzu
            WIDX_Part4_04Sennikuzu
            WIDX_Part4_05Shoukyakuzan
            WIDX_Part4_06DourokuKouen
            WIDX_Part4_07Shisa
            ''' <summary>
            ''' Rows 08 to 10 come as Name and Data pairs, and Init_ManifestWastes_Item sets all six
            ''' with Bln_Print False.
            ''' </summary>
            WIDX_Part4_08Other_Name
            WIDX_Part4_08Other_Data
            WIDX_Part4_09Other_Name
            WIDX_Part4_09Other_Data
            WIDX_Part4_10Other_Name
            WIDX_Part4_10Other_Data
            WIDX_Part5_Title
            WIDX_Part5_HummanId
            WIDX_Part5_Vehicle_User
            WIDX_Part5_Vehicle_ID
            WIDX_Part5_Manager_Zip
            WIDX_Part5_Manager_Addr
            WIDX_Part5_Manager_Store
            WIDX_Part5_Manager_Tel
            WIDX_Part5_ID
            WIDX_Part6_Title
            ''' <summary>
            ''' Init_ManifestWastes_Item sets the Part6 yes/no members and the Part7 vehicle-type
            ''' members up as Style_PrintCircle marks, not as text.
            ''' </summary>
            WIDX_Part6_Yes
            WIDX_Part6_No
            WIDX_Part7_Title
            WIDX_Part7_TypeDamp
            WIDX_Part7_TypeHiraBody
            WIDX_Part7_TypePacker
            WIDX_Part7_TypeContena
            WIDX_Part7_TypeOther
            WIDX_Part7_Weigth
            WIDX_Part8_Title
            WIDX_Part8_M
            WIDX_Part8_D
        End Enum

        ''' <summary>マニフェスト 収集運搬票 初期情報を設定します。</summary>
        ''' <param name="ClsRef_PPI">印字設定関係クラス</param>
        ''' <remarks>2022/08/01</remarks>
        Public Sub Init_ManifestWastes_Item(ByRef ClsRef_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo)

            ' Any exception is passed on to the caller. That includes Cls_AllFont being Nothing when
            ' the base font is cloned. Entries filled before the failure stay, and the rest remain
            ' Nothing. ReDim without Preserve throws away earlier entries and leaves 61 slots, 0
            ' to 60, which must match the loop bounds. Because the parameter is ByRef, a Nothing
            ' argument is replaced and the caller gets the new layout object.
            Try
                '印字设定クラス判定
                If ClsRef_PPI Is Nothing Then ClsRef_PPI = New NSDPrinterPrintInfo.NSD_P_LayoutInfo

                '項目数を設定します。
                ReDim ClsRef_PPI.EntryItems(60)

                '基本フォント情報クラスを生成
                Dim Cls_HonFontInfo As New NSDClass.NSD_FontInfo.NSDFontInfo

                'フォント情報クラスをデフォルトクラスからコピー
                Cls_HonFontInfo = DirectCast(ClsRef_PPI.Cls_AllFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)

                '項目情報クラスを生成します。
                For WK_int_RowIndex As Integer = 0 To 60

                    '初期値を設定します。
                    Dim Bln_Print As Boolean = True
                    ' Every local below has an explicit initializer, which resets it on each pass.
                    ' In VB, a Dim inside a loop body without an initializer keeps the value from
                    ' the previous pass, so removing one would carry one item's setting into the
                    ' next item.
                    Dim Str_ItemName As String = Nothing
                    ' Together the defaults describe a printing data item at 0,0 using the width
                    ' style, one row, left and top alignment, and no font of its own. Each Case
                    ' changes only what differs from this.
                    Dim Int_ItemStyle As NSDClass.NSD_PrintOutItem_Style = NSDClass.NSD_PrintOutItem_Style.Style_Data
                    Dim Sng_Print_X As Single = 0
                    Dim Sng_Print_Y As Single = 0
                    ' Items using the default Style_Width size themselves with
                    ' Sng_Print_Width_Count. Items switched to Style_FixInputCount set
                    ' Int_Print_FixCount instead, with a right alignment and a width space.
                    Dim IntTmp_HorizontalSettingStyle As NSDClass.NSD_Print_Horizontal_Setting_Style = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                    Dim Sng_Print_Width_Count As Single = 0
                    Dim Int_Print_Width_Align As NSDClass.NSD_HorizontalAlignment = NSDClass.NSD_HorizontalAlignment.Left
                    Dim Int_Print_FixCount As Integer = 0
                    Dim Int_Print_FixCount_Align As NSDClass.NSD_HorizontalAlignment = NSDClass.NSD_HorizontalAlignment.Left
                    Dim Sng_Print_Width_Space As Single = 0
                    ' Row count defaults to 1, the only non-zero numeric default. The circle-mark
                    ' Cases set it to 1 again explicitly.
                    Dim Sng_Print_Row_Count As Single = 1
                    Dim Int_Print_Row_Align As NSDClass.NSD_VerticalAlignment = NSDClass.NSD_VerticalAlignment.Top
                    ' No Case sets the correction offsets, so every entry starts with
                    ' Sng_Print_Hosei_X and Sng_Print_Hosei_Y at 0.
                    Dim Sng_Print_Hosei_X As Single = 0
                    Dim Sng_Print_Hosei_Y As Single = 0
                    ' Stays Nothing unless the Case builds a FontSize 14 clone of the base font.
                    ' An entry whose local is Nothing gets a Nothing font.
                    Dim Cls_Font As NSDClass.NSD_FontInfo.NSDFontInfo = Nothing
                    ' Sample text for each item. For fixed-count items its length matches
                    ' Int_Print_FixCount; for example, "012345" has six characters for a count of
                    ' 6.
                    Dim Str_SampleData As String = Nothing

                    ' The loop counter is compared with Manifest_Wastes values directly. This
                    ' works because the enum is Integer-based and numbered from 0, so each value
                    ' equals its slot in EntryItems.
                    Select Case WK_int_RowIndex

                        ' Index 0 is a non-printing name label with no position and no sample
                        ' data.
                        Case Manifest_Wastes.WIDX_EntSts_EntItem_Name
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "伝票作成"

                            '#Region "操作年月日" '--------------------------------------------------------------------------------↓↓↓

                        Case Manifest_Wastes.WIDX_D_Date_Y
                            Str_ItemName = "年"
                            Sng_Print_X = 16
                            Sng_Print_Y = 6
                            Str_SampleData = "9999"
                            ' The year keeps the width style with Sng_Print_Width_Count left at 0.
                            ' Month, day and hour below use a fixed count of 2 aligned right
                            ' instead.
                            IntTmp_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                        ' Month, day and hour share Y 6 at X 22.5, 27.5 and 32.5, a step of 5.
                        ' Each holds two characters aligned right, with width space 1.
                        Case Manifest_Wastes.WIDX_D_Date_M
                            Str_ItemName = "月"
                            Sng_Print_X = 22.5F
                            Sng_Print_Y = 6
                            Str_SampleData = "99"
                            IntTmp_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 2
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 1
                        Case Manifest_Wastes.WIDX_D_Date_D
                            Str_ItemName = "日"
                            Sng_Print_X = 27.5F
                            Sng_Print_Y = 6
                            Str_SampleData = "99"
                            IntTmp_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 2
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 1
                        Case Manifest_Wastes.WIDX_D_Date_H
                            Str_ItemName = "時"
                            Sng_Print_X = 32.5F
                            Sng_Print_Y = 6
                            Str_SampleData = "99"
                            IntTmp_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 2
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 1

                            '#End Region '----------------------------------------------------------------------------------------↑↑↑

                            '#Region "発行番号" '-------------------------------------------------------------------------------↓↓↓

                        Case Manifest_Wastes.WIDX_SlipNo
                            ' Six fixed places at X 51 on the same Y 6 as the date parts. This
                            ' matches Int_Print_FixCount 6 and the six-character sample.
                            Str_ItemName = "発行番号"
                            Sng_Print_X = 51
                            Sng_Print_Y = 6
                            Str_SampleData = "012345"
                            IntTmp_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 1

                            '#End Region '----------------------------------------------------------------------------------------↑↑↑

                            '#Region "排出事業者" '-----------------------------------------------------------------------------↓↓↓

                        Case Manifest_Wastes.WIDX_Part1_Title
                            ' Title entries carry only a name. With Bln_Print False and
                            ' Style_Name, they keep the default position 0,0.
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "排出事業者"
                        Case Manifest_Wastes.WIDX_Part1_Zip
                            Str_ItemName = "〒"
                            Sng_Print_X = 9
                            Sng_Print_Y = 9
                            Str_SampleData = "999-9999"
                        ' Zip, address and company stack down the Part1 block at Y 9, 9.9 and 11.
                        ' The zip keeps width count 0, while address and company get 35 and 33.
                        Case Manifest_Wastes.WIDX_Part1_Addr
                            Str_ItemName = "住所"
                            Sng_Print_X = 9
                            Sng_Print_Y = 9.9F
                            Str_SampleData = "* 排出事業者 住所 *"
                            Sng_Print_Width_Count = 35
                        Case Manifest_Wastes.WIDX_Part1_Company
                            Str_ItemName = "事業者名"
                            Sng_Print_X = 11
                            Sng_Print_Y = 11
                            Str_SampleData = "* 排出事業者 名称 *"
                            Sng_Print_Width_Count = 33
                        ' Business type and phone share Y 12.5, side by side at X 11 and 26. Only
                        ' the business type is centered vertically in its row.
                        Case Manifest_Wastes.WIDX_Part1_Business
                            Str_ItemName = "（業種）"
                            Sng_Print_X = 11
                            Sng_Print_Y = 12.5
                            Str_SampleData = "一般廃棄物収集運搬処理業"
                            Sng_Print_Width_Count = 12
                            Int_Print_Row_Align = NSDClass.NSD_VerticalAlignment.Center
                        Case Manifest_Wastes.WIDX_Part1_Tel
                            Str_ItemName = "☎"
                            Sng_Print_X = 26
                            Sng_Print_Y = 12.5
                            Str_SampleData = "000-000-0000"
                            Sng_Print_Width_Count = 18

                        ' Seven fixed places, matching the seven-character sample, with the wider
                        ' spacing 3.4. The size change is made on a clone, so Cls_HonFontInfo
                        ' itself keeps its original size for the other items.
                        Case Manifest_Wastes.WIDX_Part1_CmpPlaceNo
                            Str_ItemName = "排出場所番号"
                            Sng_Print_X = 20.5
                            Sng_Print_Y = 14.8
                            Str_SampleData = "0123456"
                            IntTmp_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 7
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.4!
                            Cls_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_Font = DirectCast(Cls_HonFontInfo.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                            Cls_Font.FontSize = 14

                        ' Upper and lower address lines sit at Y 17 and 18, then upper and lower
                        ' name lines at Y 19.5 and 20.5. All four are at X 14 with width count 30.
                        Case Manifest_Wastes.WIDX_Part1_CmpPlaceAddr
                            Str_ItemName = "排出場所住所(上段)"
                            Sng_Print_X = 14
                            Sng_Print_Y = 17
                            Str_SampleData = "排出場所の住所(上段)"
                            Sng_Print_Width_Count = 30

                        Case Manifest_Wastes.WIDX_Part1_CmpPlaceAddr2
                            Str_ItemName = "排出場所住所(下段)"
                            Sng_Print_X = 14
                            Sng_Print_Y = 18
                            Str_SampleData = "排出場所の住所(下段)"
                            Sng_Print_Width_Count = 30

                        Case Manifest_Wastes.WIDX_Part1_CmpPlaceCmp
                            Str_ItemName = "排出場所名称(上段)"
                            Sng_Print_X = 14
                            Sng_Print_Y = 19.5
                            Str_SampleData = "排出場所の名称(上段)"
                            Sng_Print_Width_Count = 30

                        Case Manifest_Wastes.WIDX_Part1_CmpPlaceCmp2
                            Str_ItemName = "排出場所名称(下段)"
                            Sng_Print_X = 14
                            Sng_Print_Y = 20.5
                            Str_SampleData = "排出場所の名称(下段)"
                            Sng_Print_Width_Count = 30

                            '#End Region '----------------------------------------------------------------------------------------↑↑↑

                            '#Region "伝票作成者" '-----------------------------------------------------------------------------↓↓↓

                        Case Manifest_Wastes.WIDX_Part2_Title
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "伝票作成者"
                        ' The creator's affiliation, name and phone stack at X 16 with Y 22.5, 24
                        ' and 25.3. Their width counts are 20, 18 and 18.
                        Case Manifest_Wastes.WIDX_Part2_Position
                            Str_ItemName = "所属"
                            Sng_Print_X = 16
                            Sng_Print_Y = 22.5
                            Str_SampleData = "伝票作成者の所属"
                            Sng_Print_Width_Count = 20
                        Case Manifest_Wastes.WIDX_Part2_Name
                            Str_ItemName = "氏名"
                            Sng_Print_X = 16
                            Sng_Print_Y = 24
                            Str_SampleData = "伝票作成者の氏名"
                            Sng_Print_Width_Count = 18
                        Case Manifest_Wastes.WIDX_Part2_Tel
                            Str_ItemName = "☎"
                            Sng_Print_X = 16
                            Sng_Print_Y = 25.3
                            Str_SampleData = "000-000-0000"
                            Sng_Print_Width_Count = 18

                            '#End Region '----------------------------------------------------------------------------------------↑↑↑

                            '#Region "検印" '-----------------------------------------------------------------------------------↓↓↓

                        Case Manifest_Wastes.WIDX_Part3_Title
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "検印"
                        ' The check-stamp month and day share Y 24 at X 36.5 and 40. Apart from
                        ' that they keep the defaults, so they use the width style with width
                        ' count 0.
                        Case Manifest_Wastes.WIDX_Part3_M
                            Str_ItemName = "月"
                            Sng_Print_X = 36.5
                            Sng_Print_Y = 24
                            Str_SampleData = "99"
                        Case Manifest_Wastes.WIDX_Part3_D
                            Str_ItemName = "日"
                            Sng_Print_X = 40
                            Sng_Print_Y = 24
                            Str_SampleData = "99"

                            '#End Region '----------------------------------------------------------------------------------------↑↑↑

                            '#Region "事務系一般廃棄物種類・量（㎏）" '-----------------------------------------------------------↓↓↓

                        Case Manifest_Wastes.WIDX_Part4_Title
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "事務系一般廃棄物種類・量（㎏）"

                        ' The total and items 01 to 07 form one column at X 58. It starts at Y
                        ' 9.7, then runs 11, 12.5, 14 and on to 20 in steps of 1.5. Each item has
                        ' six fixed places aligned right, spacing 3.3 and a FontSize 14 clone of
                        ' the base font.
                        Case Manifest_Wastes.WIDX_Part4_Zentai
                            Str_ItemName = "全体量"
                            Sng_Print_X = 58
                            Sng_Print_Y = 9.7
                            Str_SampleData = "999999"
                            IntTmp_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.3!
                            Cls_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_Font = DirectCast(Cls_HonFontInfo.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                            Cls_Font.FontSize = 14

                        Case Manifest_Wastes.WIDX_Part4_01Shokutya
                            Str_ItemName = "01 厨茶"
                            Sng_Print_X = 58
                            Sng_Print_Y = 11
                            Str_SampleData = "999999"
                            IntTmp_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.3!
                            Cls_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_Font = DirectCast(Cls_HonFontInfo.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                            Cls_Font.FontSize = 14

                        Case Manifest_Wastes.WIDX_Part4_02Kamikuzu
                            Str_ItemName = "02 紙くず"
                            Sng_Print_X = 58
                            Sng_Print_Y = 12.5
                            Str_SampleData = "999999"
                            IntTmp_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.3!
                            Cls_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_Font = DirectCast(Cls_HonFontInfo.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                            Cls_Font.FontSize = 14

                        Case Manifest_Wastes.WIDX_Part4_03Kikuzu
                            Str_ItemName = "03 木くず"
                            Sng_Print_X = 58
                            Sng_Print_Y = 14
                            Str_SampleData = "999999"
                            IntTmp_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.3!
                            Cls_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_Font = DirectCast(Cls_HonFontInfo.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)

                            Cls_Font.FontSize = 14

                        Case Manifest_Wastes.WIDX_Part4_04Sennikuzu
                            Str_ItemName = "04 繊維くず"
                            Sng_Print_X = 58
                            Sng_Print_Y = 15.5
                            Str_SampleData = "999999"
                            IntTmp_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.3!
                            Cls_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_Font = DirectCast(Cls_HonFontInfo.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)

                            Cls_Font.FontSize = 14

                        Case Manifest_Wastes.WIDX_Part4_05Shoukyakuzan
                            Str_ItemName = "05 焼却残灰"
                            Sng_Print_X = 58
                            Sng_Print_Y = 17
                            Str_SampleData = "999999"
                            IntTmp_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.3!
                            Cls_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_Font = DirectCast(Cls_HonFontInfo.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)

                            Cls_Font.FontSize = 14

                        Case Manifest_Wastes.WIDX_Part4_06DourokuKouen
                            Str_ItemName = "06 道路公園ごみ"
                            Sng_Print_X = 58
                            Sng_Print_Y = 18.5
                            Str_SampleData = "999999"
                            IntTmp_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.3!
                            Cls_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_Font = DirectCast(Cls_HonFontInfo.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)

                            Cls_Font.FontSize = 14

                        Case Manifest_Wastes.WIDX_Part4_07Shisa
                            Str_ItemName = "07 しさ、ふさ"
                            Sng_Print_X = 58
                            Sng_Print_Y = 20
                            Str_SampleData = "999999"
                            IntTmp_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.3!
                            Cls_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_Font = DirectCast(Cls_HonFontInfo.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)

                            Cls_Font.FontSize = 14

                        ' Optional rows 08 to 10 pair a name at X 50, with width count 6, and a
                        ' value at X 58 on the same Y: 21.5, 23 and 24.5, which continue the 1.5
                        ' step of the column. All six start with Bln_Print False.
                        Case Manifest_Wastes.WIDX_Part4_08Other_Name
                            Bln_Print = False
                            Str_ItemName = "08 (名前)"
                            Sng_Print_X = 50
                            Sng_Print_Y = 21.5
                            Str_SampleData = "名前8"
                            Sng_Print_Width_Count = 6

                        Case Manifest_Wastes.WIDX_Part4_08Other_Data
                            Bln_Print = False
                            Str_ItemName = "08 ( 値 )"
                            Sng_Print_X = 58
                            Sng_Print_Y = 21.5
                            Str_SampleData = "999999"
                            IntTmp_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.3!
                            Cls_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_Font = DirectCast(Cls_HonFontInfo.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)

                            Cls_Font.FontSize = 14

                        Case Manifest_Wastes.WIDX_Part4_09Other_Name
                            Bln_Print = False
                            Str_ItemName = "09 (名前)"
                            Sng_Print_X = 50
                            Sng_Print_Y = 23
                            Str_SampleData = "名前9"
                            Sng_Print_Width_Count = 6

                        Case Manifest_Wastes.WIDX_Part4_09Other_Data
                            Bln_Print = False
                            Str_ItemName = "09 ( 値 )"
                            Sng_Print_X = 58
                            Sng_Print_Y = 23
                            Str_SampleData = "999999"
                            IntTmp_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.3!
                            Cls_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_Font = DirectCast(Cls_HonFontInfo.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)

                            Cls_Font.FontSize = 14

                        Case Manifest_Wastes.WIDX_Part4_10Other_Name
                            Bln_Print = False
                            Str_ItemName = "10 (名前)"
                            Sng_Print_X = 50
                            Sng_Print_Y = 24.5
                            Str_SampleData = "名前10"
                            Sng_Print_Width_Count = 6

                        Case Manifest_Wastes.WIDX_Part4_10Other_Data
                            Bln_Print = False
                            Str_ItemName = "10 ( 値 )"
                            Sng_Print_X = 58
                            Sng_Print_Y = 24.5
                            Str_SampleData = "999999"
                            IntTmp_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.3!
                            Cls_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_Font = DirectCast(Cls_HonFontInfo.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)

                            Cls_Font.FontSize = 14

                            '#End Region '----------------------------------------------------------------------------------------↑↑↑

                            '#Region "収集・運搬業者" '-------------------------------------------------------------------------------↓↓↓

                        Case Manifest_Wastes.WIDX_Part5_Title
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "収集・運搬業者"

                        ' The registration number starts with Bln_Print False. It uses the same
                        ' setup as WIDX_Part5_ID: four places, spacing 3.2 and FontSize 14.
                        Case Manifest_Wastes.WIDX_Part5_HummanId
                            Bln_Print = False
                            Str_ItemName = "持込み事業者登録番号"
                            Sng_Print_X = 13
                            Sng_Print_Y = 29
                            Str_SampleData = "9999"
                            IntTmp_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.2!
                            Cls_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_Font = DirectCast(Cls_HonFontInfo.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                            Cls_Font.FontSize = 14

                        ' Driver name and vehicle number are at X 12, Y 31 and 32.5, with width
                        ' count 14 and centered vertically. The vehicle number shares Y 32.5 with
                        ' the vehicle-type marks.
                        Case Manifest_Wastes.WIDX_Part5_Vehicle_User
                            Str_ItemName = "運転者名"
                            Sng_Print_X = 12
                            Sng_Print_Y = 31
                            Str_SampleData = "* - 運転者名 - *"
                            Sng_Print_Width_Count = 14
                            Int_Print_Row_Align = NSDClass.NSD_VerticalAlignment.Center

                        Case Manifest_Wastes.WIDX_Part5_Vehicle_ID
                            Str_ItemName = "車両番号"
                            Sng_Print_X = 12
                            Sng_Print_Y = 32.5
                            Str_SampleData = "●●●●nnn x 00-00"
                            Sng_Print_Width_Count = 14
                            Int_Print_Row_Align = NSDClass.NSD_VerticalAlignment.Center

                        ' The carrier's zip and address share Y 28.3 at X 36 and 44. Its name and
                        ' phone follow at X 33, Y 29.6 and 31, with width counts 27 and 29; the
                        ' address has width count 16.
                        Case Manifest_Wastes.WIDX_Part5_Manager_Zip
                            Str_ItemName = "〒"
                            Sng_Print_X = 36
                            Sng_Print_Y = 28.3
                            Str_SampleData = "999-9999"

                        Case Manifest_Wastes.WIDX_Part5_Manager_Addr
                            Str_ItemName = "住所"
                            Sng_Print_X = 44
                            Sng_Print_Y = 28.3
                            Sng_Print_Width_Count = 16
                            Str_SampleData = "* 収集・運搬業者　住所 *"
                            Int_Print_Row_Align = NSDClass.NSD_VerticalAlignment.Center

                        Case Manifest_Wastes.WIDX_Part5_Manager_Store
                            Str_ItemName = "業者名"
                            Sng_Print_X = 33
                            Sng_Print_Y = 29.6
                            Sng_Print_Width_Count = 27
                            Str_SampleData = "* 収集・運搬業者　名称 *"
                            Int_Print_Row_Align = NSDClass.NSD_VerticalAlignment.Center

                        Case Manifest_Wastes.WIDX_Part5_Manager_Tel
                            Str_ItemName = "☎"
                            Sng_Print_X = 33
                            Sng_Print_Y = 31
                            Str_SampleData = "000-000-0000"
                            Sng_Print_Width_Count = 29
                            Int_Print_Row_Align = NSDClass.NSD_VerticalAlignment.Center

                        ' Four fixed places at X 58, Y 26.8, with spacing 3.2 and FontSize 14.
                        ' This is the same setup as the registration number, but it starts with
                        ' Bln_Print True.
                        Case Manifest_Wastes.WIDX_Part5_ID
                            Str_ItemName = "業者番号"
                            Sng_Print_X = 58
                            Sng_Print_Y = 26.8
                            Str_SampleData = "0123"
                            IntTmp_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.2!
                            Cls_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_Font = DirectCast(Cls_HonFontInfo.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                            Cls_Font.FontSize = 14
                            '#End Region '----------------------------------------------------------------------------------------↑↑↑

                            '#Region "積替・保管" '-----------------------------------------------------------------------------↓↓↓

                        Case Manifest_Wastes.WIDX_Part6_Title
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "積替・保管"

                        ' The yes and no marks are Style_PrintCircle entries at Y 30.4 and X 61.7
                        ' and 67. Both have width count 2.2 and sample "1", and both start with
                        ' Bln_Print False.
                        Case Manifest_Wastes.WIDX_Part6_Yes
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            Str_ItemName = "積替・保管(有り)"
                            Sng_Print_X = 61.7
                            Sng_Print_Y = 30.4
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 2.2
                            Sng_Print_Row_Count = 1
                            Sng_Print_Width_Space = 1

                        Case Manifest_Wastes.WIDX_Part6_No
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            Str_ItemName = "積替・保管(無し)"
                            Sng_Print_X = 67
                            Sng_Print_Y = 30.4
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 2.2
                            Sng_Print_Row_Count = 1
                            Sng_Print_Width_Space = 1
                            '#End Region '----------------------------------------------------------------------------------------↑↑↑

                            '#Region "車情報" '---------------------------------------------------------------------------------↓↓↓

                        Case Manifest_Wastes.WIDX_Part7_Title
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "車情報"

                        ' The five vehicle-type marks share Y 32.5 at X 33, 38, 44, 51 and 57,
                        ' with width count 2.5 and sample "1". Like the Part6 marks, they all
                        ' start with Bln_Print False.
                        Case Manifest_Wastes.WIDX_Part7_TypeDamp
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            Str_ItemName = "車種(ダンプ)"
                            Sng_Print_X = 33
                            Sng_Print_Y = 32.5
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 2.5
                            Sng_Print_Row_Count = 1
                            Sng_Print_Width_Space = 1

                        Case Manifest_Wastes.WIDX_Part7_TypeHiraBody
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            Str_ItemName = "車種(平ボデー)"
                            Sng_Print_X = 38
                            Sng_Print_Y = 32.5
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 2.5
                            Sng_Print_Row_Count = 1
                            Sng_Print_Width_Space = 1

                        Case Manifest_Wastes.WIDX_Part7_TypePacker
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            Str_ItemName = "車種(パッカー)"
                            Sng_Print_X = 44
                            Sng_Print_Y = 32.5
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 2.5
                            Sng_Print_Row_Count = 1
                            Sng_Print_Width_Space = 1

                        Case Manifest_Wastes.WIDX_Part7_TypeContena
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            Str_ItemName = "車種(コンテナ)"
                            Sng_Print_X = 51
                            Sng_Print_Y = 32.5
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 2.5
                            Sng_Print_Row_Count = 1
                            Sng_Print_Width_Space = 1

                        Case Manifest_Wastes.WIDX_Part7_TypeOther
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            Str_ItemName = "車種(その他)"
                            Sng_Print_X = 57
                            Sng_Print_Y = 32.5
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 2.5
                            Sng_Print_Row_Count = 1
                            Sng_Print_Width_Space = 1

                        ' Vehicle weight is a plain data item at X 73, Y 32.5 with width count 0,
                        ' and it starts with Bln_Print False.
                        Case Manifest_Wastes.WIDX_Part7_Weigth
                            Bln_Print = False
                            Str_ItemName = "車両重量"
                            Sng_Print_X = 73
                            Sng_Print_Y = 32.5
                            Str_SampleData = "99"

                            '#End Region '----------------------------------------------------------------------------------------↑↑↑

                            '#Region "受領印" '-----------------------------------------------------------------------------------↓↓↓

                        Case Manifest_Wastes.WIDX_Part8_Title
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "受領印"

                        ' Receipt month and day share Y 28 at X 72 and 76, with default settings
                        ' otherwise.
                        Case Manifest_Wastes.WIDX_Part8_M
                            Str_ItemName = "月"
                            Sng_Print_X = 72
                            Sng_Print_Y = 28
                            Str_SampleData = "99"

                        Case Manifest_Wastes.WIDX_Part8_D
                            Str_ItemName = "日"
                            Sng_Print_X = 76
                            Sng_Print_Y = 28
                            Str_SampleData = "99"

                        ' Exit Sub leaves the whole method, not just this pass, so an index with
                        ' no Case above would leave its own slot and every later slot as Nothing.
                        ' With 61 enum members and the loop running 0 to 60, each index currently
                        ' has its own Case.
                        Case Else

                            '#End Region '----------------------------------------------------------------------------------------↑↑↑

                            Exit Sub

                    End Select

                    '項目情報クラスを生成
                    ClsRef_PPI.EntryItems(WK_int_RowIndex) = New NSDPrinterPrintInfo.NSDPPI_ItemInfo

                    '取得した情報を設定
                    With ClsRef_PPI.EntryItems(WK_int_RowIndex)
                        ' Every field is assigned from the locals, including the defaults the Case
                        ' left alone, so the entry's contents depend only on this pass.
                        .Str_ItemName = Str_ItemName
                        .Int_ItemStyle = Int_ItemStyle
                        .Bln_Print = Bln_Print
                        .Sng_Print_X = Sng_Print_X
                        .Sng_Print_Y = Sng_Print_Y
                        .Sng_Print_Hosei_X = Sng_Print_Hosei_X
                        .Sng_Print_Hosei_Y = Sng_Print_Hosei_Y
                        .Int_HorizontalSettingStyle = IntTmp_HorizontalSettingStyle
                        .Sng_Print_Width_Count = Sng_Print_Width_Count
                        .Int_Print_Width_Align = Int_Print_Width_Align
                        .Int_Print_FixCount = Int_Print_FixCount
                        .Int_Print_FixCount_Align = Int_Print_FixCount_Align
                        .Sng_Print_Width_Space = Sng_Print_Width_Space
                        .Sng_Print_Row_Count = Sng_Print_Row_Count
                        .Int_Print_Row_Align = Int_Print_Row_Align
                        ' A Nothing font is stored as Nothing. Otherwise the entry gets its own
                        ' clone of the Case's font object rather than the local reference.
                        If Cls_Font Is Nothing = True Then
                            .Cls_Font = Nothing
                        Else
                            .Cls_Font = DirectCast(Cls_Font.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                        End If
                        ' Stays Nothing for index 0 and for the title entries, because none of
                        ' them sets a sample.
                        .Str_SampleData = Str_SampleData

                    End With

                Next WK_int_RowIndex

            Catch ex As Exception
                ' A bare Throw keeps the original stack trace, so a failing Clone or cast is
                ' reported at its own line.
                Throw
            End Try

        End Sub


    End Class

#End Region

End Class

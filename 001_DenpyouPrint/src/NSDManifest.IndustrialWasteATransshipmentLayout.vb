' Builds the fixed print layout for one waste manifest form: one method fills a NSD_P_LayoutInfo
' with 148 item descriptors, at indices 0 to 147. A Do loop walks an integer counter. For each
' value, a Select Case changes the settings that differ from a set of per-pass defaults, and a
' shared block copies all of them into a new NSDPPI_ItemInfo at the same index. Heading entries of
' Style_Name carry only a name and are flagged not to print. The other entries store a position, a
' horizontal fitting style, alignment, row count, print style and a sample string. The layout
' object is passed ByRef and is created when the caller passes Nothing, and its global font is
' cloned once as the base for the only item that gets its own font.
Imports DenpyouPrint.NSDPrinterPrintInfo
Imports DenpyouPrint.NSDClass
Imports DenpyouPrint.NSDClass.NSD_FontInfo
Imports DenpyouPrint.NSDClass.NSD_Print_Horizontal_Setting_Style
Imports DenpyouPrint.NSDClass.NSD_PrintOutItem_Style

Partial Public Class NSDManifest

    ''' <summary>
    ''' 産業廃棄物マニフェスト用データ関連の外部格納クラスです
    ''' </summary>
    Partial Class NSDManifest_IndustrialWaste_A_Transshipment

        ''' <summary>
        ''' マニフェスト項目設定を行います
        ''' </summary>
        Public Sub Init_ManifestIndustrialWaste_A_Transshipment_Data_Item(ByRef ClsRef_PPI As NSD_P_LayoutInfo)
            ' Everything up to the end of the loop runs inside this Try. An exception anywhere
            ' leaves the method through the empty Catch with nothing reported or rethrown.
            ' EntryItems then keeps the slots filled before the failure, and the remaining slots
            ' stay Nothing.
            Try

                ' Because the parameter is ByRef, a caller that passes Nothing receives the new
                ' layout object created here. A caller passing an existing object keeps that
                ' object; this method only replaces its EntryItems array and the items stored in
                ' it.
                If ClsRef_PPI Is Nothing Then
                    ClsRef_PPI = New NSD_P_LayoutInfo
                End If

                '項目情報を作成します
                ReDim ClsRef_PPI.EntryItems(147)

                ' The ReDim just above has already replaced any earlier EntryItems with 148 empty
                ' slots. The instance made by New is overwritten on the next line by whatever
                ' Cls_AllFont.Clone returns. If Cls_AllFont is Nothing, that call throws, and the
                ' Catch ends the method with all 148 slots still Nothing.
                Dim FontInfo As New NSDFontInfo                 'フォント サイズなど基本設定
                ' FontInfo is used only as the base for the item font of index 4. No other case
                ' reads it, so every other entry takes no font from this variable.
                FontInfo = CType(ClsRef_PPI.Cls_AllFont.Clone, NSDFontInfo)

                ' ItemCount is both the Select Case key and the EntryItems index. It starts at 0
                ' and rises by one per pass, so slot N always holds the settings of Case N. When
                ' it reaches 148, which has no Case, the loop ends right after slot 147, the last
                ' index allowed by ReDim(147).
                Dim ItemCount As Integer = 0
                ' The loop has no condition of its own; the Case Else branch is its only normal
                ' exit. Adding an item therefore means adding a Case with the next free index and
                ' raising the ReDim bound to match. Otherwise the store below indexes past the
                ' array, and the resulting exception is swallowed by the Catch.
                Do
                    ' All these locals are declared inside the loop, so they are reset to the
                    ' values below on every pass. A Case only sets the fields that differ, and
                    ' nothing set for one index carries into the next. Bln_Print is True unless a
                    ' Case turns it off.
                    Dim Bln_Print As Boolean = True
                    Dim Str_ItemName As String = Nothing
                    ' Style_Data is the default print style. Heading cases switch to Style_Name,
                    ' diagonal-line areas to Style_PrintX_Mark, and tick boxes to
                    ' Style_PrintCheckMark.
                    Dim Int_ItemStyle As NSD_PrintOutItem_Style = NSD_PrintOutItem_Style.Style_Data
                    Dim Sng_Print_X As Single = 0
                    Dim Sng_Print_Y As Single = 0
                    ' Style_Width is the default horizontal style and goes with
                    ' Sng_Print_Width_Count. Only cases 2, 3, 4 and 5 switch to
                    ' Style_FixInputCount. Cases 2, 3 and 5 also set a fixed count with right
                    ' alignment, while case 4 sets only a spacing.
                    Dim Int_HorizontalSettingStyle As NSD_Print_Horizontal_Setting_Style = NSD_Print_Horizontal_Setting_Style.Style_Width
                    ' A width count of 0 stays in every entry whose Case never sets it. Examples
                    ' are the postal code entries, the fixed-count entries and the month and day
                    ' entries of the B2 to E rows near the end.
                    Dim Sng_Print_Width_Count As Single = 0
                    Dim Int_Print_Width_Align As NSD_HorizontalAlignment = NSD_HorizontalAlignment.Left
                    Dim Int_Print_FixCount As Integer = 0
                    Dim Int_Print_FixCount_Align As NSD_HorizontalAlignment = NSD_HorizontalAlignment.Left
                    Dim Sng_Print_Width_Space As Single = 0
                    ' Row count defaults to 1. Mark cases override it: 0.6 for every tick box, 1.3
                    ' for the two small line areas in the waste block, 4.3 for the contractor and
                    ' site blocks, and 1.8 for the receipt rows.
                    Dim Sng_Print_Row_Count As Single = 1
                    ' No Case changes the vertical alignment, so every one of the 148 entries is
                    ' stored with Top.
                    Dim Int_Print_Row_Align As NSD_VerticalAlignment = NSD_VerticalAlignment.Top
                    ' Sub-style stays 0 except in the Style_PrintX_Mark cases. Every one of those,
                    ' from case 25 to case 118, sets it to 1.
                    Dim Int_ItemSubStyle As Integer = 0
                    ' No Case assigns either correction offset, so every entry stores 0 for both
                    ' Hosei values.
                    Dim Sng_Print_Hosei_X As Single = 0
                    Dim Sng_Print_Hosei_Y As Single = 0
                    ' Cls_ItemFont stays Nothing unless a Case supplies a font of its own, and
                    ' only Case 4 does. For all other indices the storing block writes Nothing
                    ' into Cls_Font.
                    Dim Cls_ItemFont As NSDFontInfo = Nothing
                    ' Headings leave the sample Nothing. Every mark case stores "1". Data fields
                    ' store a placeholder shaped like the expected value, such as "9999" for a
                    ' year or "999-9999" for a postal code.
                    Dim Str_SampleText As String = Nothing

                    ' Cases are grouped by section of the form. Each group opens with a Style_Name
                    ' heading at index 0, 7, 13, 19, 28, 33, 38, 45, 54, 61, 70, 77, 86, 93, 101,
                    ' 109, 117, 127, 130 or 132, followed by the printable fields of that section.
                    ' Inserting a case shifts every later index.
                    Select Case ItemCount
                        ' Heading entries are flagged not to print and keep X, Y, width count and
                        ' sample at their defaults. Their only distinguishing data is the name and
                        ' the Style_Name style.
                        Case 0 'マニフェスト交付情報 ●
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "交付情報"
                        ' The year uses Style_Width with width count 4 and right alignment,
                        ' matching the four-character sample. Month and day follow on the same Y
                        ' of 2.9, at X 16.8 and 19.8.
                        Case 1  '年 ●
                            Str_ItemName = "年"
                            Sng_Print_X = 12.0
                            Sng_Print_Y = 2.9
                            Str_SampleText = "9999"
                            Int_HorizontalSettingStyle = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4
                            Int_Print_Width_Align = NSD_HorizontalAlignment.Right
                        ' Month and day use a fixed count of 2, right-aligned, with a spacing of
                        ' 1, matching their two-digit samples. Their X values 16.8 and 19.8 are 3
                        ' apart.
                        Case 2  '月 ●
                            Str_ItemName = "月"
                            Sng_Print_X = 16.8
                            Sng_Print_Y = 2.9
                            Str_SampleText = "99"
                            Int_HorizontalSettingStyle = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 2
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 1
                        Case 3  '日 ●
                            Str_ItemName = "日"
                            Sng_Print_X = 19.8
                            Sng_Print_Y = 2.9
                            Str_SampleText = "99"
                            Int_HorizontalSettingStyle = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 2
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 1
                        ' This entry is flagged not to print, yet it still gets a position, the
                        ' fixed-input style, a spacing of 1.5 and its own font. Its fixed count
                        ' stays at the default 0, unlike the 2 of the month and day and the 8 of
                        ' the reference number.
                        Case 4  '交付番号 ●
                            Str_ItemName = "交付番号"
                            Bln_Print = False
                            Sng_Print_X = 27.6
                            Sng_Print_Y = 2.2
                            Str_SampleText = "99999999999"
                            Int_HorizontalSettingStyle = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Sng_Print_Width_Space = 1.5
                            ' The New instance is replaced at once by the result of
                            ' FontInfo.Clone, and then only its size is set, to 18. The storing
                            ' block calls Clone again on this object before keeping it in the
                            ' entry.
                            Cls_ItemFont = New NSDFontInfo
                            Cls_ItemFont = CType(FontInfo.Clone, NSDFontInfo)
                            Cls_ItemFont.FontSize = 18
                        ' The fixed count of 8 equals the length of the sample "01234567". Right
                        ' alignment and a spacing of 1 match the month and day entries on the same
                        ' Y of 2.9.
                        Case 5  '整理番号 ●
                            Str_ItemName = "整理番号"
                            Sng_Print_X = 49.9
                            Sng_Print_Y = 2.9
                            Str_SampleText = "01234567"
                            Int_HorizontalSettingStyle = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 8
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 1
                        ' The person-in-charge field shares Y 2.9 with the date and reference
                        ' number. It keeps the default Style_Width with a width count of 18 and
                        ' left alignment.
                        Case 6  '交付担当者 ●
                            Str_ItemName = "交付担当者"
                            Sng_Print_X = 63.0
                            Sng_Print_Y = 2.9
                            Str_SampleText = "* 交付担当者名 *"
                            Sng_Print_Width_Count = 18
                        ' The emitter block, cases 8 to 12, places the name, the postal code with
                        ' the telephone, and two address rows at Y 4.9, 5.9, 6.9 and 7.9. The site
                        ' block, cases 14 to 18, repeats those rows with name and address at X 52
                        ' instead of 12.
                        Case 7  '事業者(排出者) ●
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "事業者(排出者)"
                        Case 8  '名前 ●
                            ' Names such as "名称", "郵便番号" and "電話番号" recur in many sections, so the
                            ' name alone does not single out an entry; its index in EntryItems
                            ' does.
                            Str_ItemName = "名称"
                            Sng_Print_X = 12.0
                            Sng_Print_Y = 4.9
                            Str_SampleText = "* 事業者名 *"
                            Sng_Print_Width_Count = 31
                        ' The postal code sets no width, so it is stored with Style_Width and
                        ' width count 0. The telephone on the same row sets 14.
                        Case 9  '郵便番号 ●
                            Str_ItemName = "郵便番号"
                            Sng_Print_X = 16.0
                            Sng_Print_Y = 5.9
                            Str_SampleText = "999-9999"
                        ' The telephone shares Y 5.9 with the postal code, at X 30 against 16. The
                        ' site block repeats this pair at X 57 and 71.
                        Case 10  '電話番号 ●
                            Str_ItemName = "電話番号"
                            Sng_Print_X = 30.0
                            Sng_Print_Y = 5.9
                            Str_SampleText = "000-000-0000"
                            Sng_Print_Width_Count = 14
                        ' Both address rows use width count 31, the same as the name row above
                        ' them. This keeps all three text rows of the block the same width.
                        Case 11  '事業者住所(上段) ●
                            Str_ItemName = "事業者住所(上段)"
                            Sng_Print_X = 12.0
                            Sng_Print_Y = 6.9
                            Str_SampleText = "* 事業者の住所(上段) *"
                            Sng_Print_Width_Count = 31
                        Case 12  '事業者住所(下段) ●
                            Str_ItemName = "事業者住所(下段)"
                            Sng_Print_X = 12.0
                            Sng_Print_Y = 7.9
                            Str_SampleText = "* 事業者の住所(下段) *"
                            Sng_Print_Width_Count = 31
                        Case 13  '事業場(排出事業場) ●
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "事業場(排出事業場)"
                        ' The site rows keep the emitter Y values 4.9 to 7.9, so each printed row
                        ' of the form carries both blocks side by side.
                        Case 14  '事業場名称　●
                            Str_ItemName = "名称"
                            Sng_Print_X = 52.0
                            Sng_Print_Y = 4.9
                            Str_SampleText = "* 事業場名 *"
                            Sng_Print_Width_Count = 31
                        Case 15  '事業場郵便番号　●
                            Str_ItemName = "郵便番号"
                            Sng_Print_X = 57.0
                            Sng_Print_Y = 5.9
                            Str_SampleText = "999-9999"
                        Case 16  '事業場電話番号　●
                            Str_ItemName = "電話番号"
                            Sng_Print_X = 71.0
                            Sng_Print_Y = 5.9
                            Str_SampleText = "000-000-0000"
                            Sng_Print_Width_Count = 14
                        Case 17  '事業場所在地１行目　●
                            Str_ItemName = "事業場所在地(上段)"
                            Sng_Print_X = 52.0
                            Sng_Print_Y = 6.9
                            Str_SampleText = "* 事業場の所在地(上段) *"
                            Sng_Print_Width_Count = 31
                        Case 18  '事業場所在地２行目　●
                            Str_ItemName = "事業場所在地(下段)"
                            Sng_Print_X = 52.0
                            Sng_Print_Y = 7.9
                            Str_SampleText = "* 事業場の所在地(下段) *"
                            Sng_Print_Width_Count = 31
                        Case 19 '産業廃棄物 ●
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "産業廃棄物"
                        ' The two waste-kind rows start at X 14, not the 12 used by the name rows
                        ' above. They use width count 29, on Y 8.9 and 9.9.
                        Case 20  '種類１　●
                            Sng_Print_X = 14
                            Sng_Print_Y = 8.9
                            Str_SampleText = "*- 種類1 -*"
                            Sng_Print_Width_Count = 29
                            Str_ItemName = "種類(上段)"
                        Case 21  '種類２　●
                            Sng_Print_X = 14
                            Sng_Print_Y = 9.9
                            Str_SampleText = "*- 種類2 -*"
                            Sng_Print_Width_Count = 29
                            Str_ItemName = "種類(下段)"
                        ' Quantity and packing share Y 9.9 with the lower kind row, at X 45 and
                        ' 65, each with width count 18.
                        Case 22  '数量　●
                            Sng_Print_X = 45.0
                            Sng_Print_Y = 9.9
                            Str_SampleText = "9999"
                            Sng_Print_Width_Count = 18
                            Str_ItemName = "数量(及び単位)"
                        Case 23  '荷姿　●
                            Sng_Print_X = 65.0
                            Sng_Print_Y = 9.9
                            Str_SampleText = "*- 荷姿 -*"
                            Sng_Print_Width_Count = 18
                            Str_ItemName = "荷姿"
                        ' The waste name, hazardous substances and disposal method share Y 11.9 at
                        ' X 11, 45 and 65, and each has width count 18.
                        Case 24  '産業廃棄物の名称　●　
                            Sng_Print_X = 11
                            Sng_Print_Y = 11.9
                            Str_SampleText = "*- 産業廃棄物の名称 -*"
                            Sng_Print_Width_Count = 18
                            Str_ItemName = "産業廃棄物の名称"
                        ' This line area is set to X 45.5, Y 11.1, width count 18 and row count
                        ' 1.3, with spacing 0.5. It sits 0.5 right of and 0.8 above the
                        ' hazardous-substance field of case 26, which also has width count 18.
                        Case 25 '有害物質等の斜線　●
                            Str_ItemName = "有害物質等の斜線"
                            Sng_Print_X = 45.5
                            Sng_Print_Y = 11.1
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 18
                            Sng_Print_Row_Count = 1.3
                            Sng_Print_Width_Space = 0.5
                            Int_ItemSubStyle = 1
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 26  '有害物質等　●
                            Sng_Print_X = 45
                            Sng_Print_Y = 11.9
                            Str_SampleText = "*- 有害物質等 -*"
                            Sng_Print_Width_Count = 18
                            Str_ItemName = "有害物質等"
                        Case 27  '処分方法　●
                            Sng_Print_X = 65
                            Sng_Print_Y = 11.9
                            Str_SampleText = "*- 処分方法 -*"
                            Sng_Print_Width_Count = 18
                            Str_ItemName = "処分方法"
                        Case 28 '中間処理産業廃棄物 ●
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "中間処理産業廃棄物"
                        ' Every tick box in the table uses width count 0.8, row count 0.6 and
                        ' spacing 0.4. This pair sits on Y 13.9 at X 11 and 27.
                        Case 29  '帳簿記入のとおり　●　
                            Str_ItemName = "帳簿記載のとおり"
                            Sng_Print_X = 11
                            Sng_Print_Y = 13.9
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCheckMark
                        ' The second box of the pair differs from case 29 only in name and X.
                        Case 30  '当欄記入のとおり　●
                            Str_ItemName = "当欄記載のとおり"
                            Sng_Print_X = 27
                            Sng_Print_Y = 13.9
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCheckMark
                        ' This line area starts at X 40, Y 13.2, with width count 44 and row count
                        ' 1.3. The text field of case 32 starts at the same X, at Y 13.9, with
                        ' width count 43.
                        Case 31  '中間処理産業廃棄物の斜線　●
                            Str_ItemName = "中間処理産業廃棄物の斜線"
                            Sng_Print_X = 40.0
                            Sng_Print_Y = 13.2
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 44
                            Sng_Print_Row_Count = 1.3
                            Sng_Print_Width_Space = 0.5
                            Int_ItemSubStyle = 1
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintX_Mark
                        ' This text field takes the row of the two tick boxes, to their right at X
                        ' 40.
                        Case 32  '管理票交付者・管理票の交付番号　●　
                            Str_ItemName = "管理票交付者・管理票の交付番号"
                            Sng_Print_X = 40
                            Sng_Print_Y = 13.9
                            Str_SampleText = "* 管理票交付者・管理票の交付番号 *"
                            Sng_Print_Width_Count = 43
                        Case 33 '最終処分の場所 ●
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "最終処分の場所"
                        ' Cases 34 to 37 reuse the layout of cases 29 to 32. There are tick boxes
                        ' at X 11 and 27 on Y 15.9, and two text rows at X 40 on Y 14.9 and 15.9,
                        ' each with width count 43. This block has no line area.
                        Case 34 '名称/電話番号
                            Str_ItemName = "名称／電話番号"
                            Sng_Print_X = 40
                            Sng_Print_Y = 14.9
                            Str_SampleText = "* 名称／電話番号 *"
                            Sng_Print_Width_Count = 43
                        ' Same box geometry as cases 29 and 30, moved down by 2 to Y 15.9.
                        Case 35 '委託契約書記載のとおり
                            Str_ItemName = "委託契約書記載のとおり"
                            Sng_Print_X = 11
                            Sng_Print_Y = 15.9
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 36 '当欄記入のとおり
                            Str_ItemName = "当欄記載のとおり"
                            Sng_Print_X = 27
                            Sng_Print_Y = 15.9
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 37 '所在地
                            Str_ItemName = "所在地"
                            Sng_Print_X = 40
                            Sng_Print_Y = 15.9
                            Str_SampleText = "* 所在地 *"
                            Sng_Print_Width_Count = 43
                        ' Each transport-contractor block has the same shape: a heading, then a
                        ' line area at X 10.5 with width count 33.5 and row count 4.3. Below it
                        ' come the name, postal code, telephone and two address rows at X 12, 16,
                        ' 30 and 12. Sections 2 and 3 and the disposal-contractor block repeat
                        ' this shape with Y moved down 5 each time; for example the name sits at
                        ' 17.9, 22.9, 27.9 and 32.9.
                        Case 38 '運搬受託者(区間1)　●
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "運搬受託者(区間1)"
                        ' The line area starts 0.7 above the name row of its block. The same
                        ' offset holds in each later block: 22.2 against 22.9, 27.2 against 27.9,
                        ' and 32.2 against 32.9.
                        Case 39 '斜線
                            Str_ItemName = "斜線"
                            Sng_Print_X = 10.5
                            Sng_Print_Y = 17.2
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 33.5
                            Sng_Print_Row_Count = 4.3
                            Sng_Print_Width_Space = 0.5
                            Int_ItemSubStyle = 1
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintX_Mark
                        ' The name row of section 1 is at Y 17.9, and the following rows step by 1
                        ' to 20.9 for the lower address.
                        Case 40 '名称　●
                            Str_ItemName = "名称"
                            Sng_Print_X = 12.0
                            Sng_Print_Y = 17.9
                            Str_SampleText = "* 運搬受託者名(区間1) *"
                            Sng_Print_Width_Count = 31
                        Case 41 '郵便番号　●
                            Str_ItemName = "郵便番号"
                            Sng_Print_X = 16.0
                            Sng_Print_Y = 18.9
                            Str_SampleText = "999-9999"
                        Case 42 '電話番号　●
                            Str_ItemName = "電話番号"
                            Sng_Print_X = 30.0
                            Sng_Print_Y = 18.9
                            Str_SampleText = "000-000-0000"
                            Sng_Print_Width_Count = 14
                        Case 43 '運搬受託者の住所(上段)　●
                            Str_ItemName = "運搬受託者の住所(上段)"
                            Sng_Print_X = 12.0
                            Sng_Print_Y = 19.9
                            Str_SampleText = "* 運搬受託者の住所1(上段) *"
                            Sng_Print_Width_Count = 31
                        Case 44 '運搬受託者の住所(下段)　●
                            Str_ItemName = "運搬受託者の住所(下段)"
                            Sng_Print_X = 12.0
                            Sng_Print_Y = 20.9
                            Str_SampleText = "* 運搬受託者の住所1(下段) *"
                            Sng_Print_Width_Count = 31
                        ' Each destination-site block mirrors a contractor block on the right
                        ' side. Its line area is at X 50.5 with width count 33 instead of 33.5.
                        ' Two tick boxes sit at X 45, each 0.1 above an address row. Name, postal
                        ' code, telephone and addresses are at X 52, 57, 71 and 52.
                        Case 45 '運搬先の事業場1　●
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "運搬先の事業場1"
                        Case 46 '斜線　●
                            Str_ItemName = "斜線"
                            Sng_Print_X = 50.5
                            Sng_Print_Y = 17.2
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 33
                            Sng_Print_Row_Count = 4.3
                            Sng_Print_Width_Space = 0.5
                            Int_ItemSubStyle = 1
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintX_Mark
                        ' The tick boxes sit at Y 19.8 and 20.8, which is 0.1 above the address
                        ' rows at 19.9 and 20.9.
                        Case 47 '処分施設　●
                            Str_ItemName = "処分施設"
                            Sng_Print_X = 45
                            Sng_Print_Y = 19.8
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCheckMark
                        ' Same box as case 47, one row lower.
                        Case 48 '積替保管　●　
                            Str_ItemName = "積替保管"
                            Sng_Print_X = 45
                            Sng_Print_Y = 20.8
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 49 '名称　●
                            Str_ItemName = "名称"
                            Sng_Print_X = 52.0
                            Sng_Print_Y = 17.9
                            Str_SampleText = "* 運搬先の事業場名1 *"
                            Sng_Print_Width_Count = 31
                        Case 50 '郵便番号　●
                            Str_ItemName = "郵便番号"
                            Sng_Print_X = 57.0
                            Sng_Print_Y = 18.9
                            Str_SampleText = "999-9999"
                        Case 51 '電話番号　●
                            Str_ItemName = "電話番号"
                            Sng_Print_X = 71
                            Sng_Print_Y = 18.9
                            Str_SampleText = "000-000-0000"
                            Sng_Print_Width_Count = 14
                        Case 52 '運搬先事業場の所在地(上段)　●
                            Str_ItemName = "運搬先事業場の所在地(上段)"
                            Sng_Print_X = 52
                            Sng_Print_Y = 19.9
                            Str_SampleText = "* 運搬先事業場の所在地1(上段) *"
                            Sng_Print_Width_Count = 31
                        Case 53 '運搬先事業場の所在地(下段)　●
                            Str_ItemName = "運搬先事業場の所在地(下段)"
                            Sng_Print_X = 52
                            Sng_Print_Y = 20.9
                            Str_SampleText = "* 運搬先事業場の所在地1(下段) *"
                            Sng_Print_Width_Count = 31
                        ' Section 2 repeats section 1 with every Y increased by 5: 17.2 becomes
                        ' 22.2, 17.9 becomes 22.9, and 20.9 becomes 25.9. X, widths and styles are
                        ' unchanged.
                        Case 54 '運搬受託者(区間2)	 	●
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "運搬受託者(区間2)"
                        Case 55 '斜線●
                            Str_ItemName = "斜線"
                            Sng_Print_X = 10.5
                            Sng_Print_Y = 22.2
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 33.5
                            Sng_Print_Row_Count = 4.3
                            Sng_Print_Width_Space = 0.5
                            Int_ItemSubStyle = 1
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintX_Mark

                        ' The sample text differs from section 1 only by its number, which shows
                        ' which section an entry belongs to in a preview.
                        Case 56 '名称	　●
                            Str_ItemName = "名称"
                            Sng_Print_X = 12.0
                            Sng_Print_Y = 22.9
                            Str_SampleText = "* 運搬受託者名(区間2) *"
                            Sng_Print_Width_Count = 31
                        Case 57 '郵便番号	　●
                            Str_ItemName = "郵便番号"
                            Sng_Print_X = 16.0
                            Sng_Print_Y = 23.9
                            Str_SampleText = "999-9999"
                        Case 58 '電話番号	　●
                            Str_ItemName = "電話番号"
                            Sng_Print_X = 30.0
                            Sng_Print_Y = 23.9
                            Str_SampleText = "000-000-0000"
                            Sng_Print_Width_Count = 14
                        Case 59 '運搬受託者の住所(上段)	　●
                            Str_ItemName = "運搬受託者の住所(上段)"
                            Sng_Print_X = 12.0
                            Sng_Print_Y = 24.9
                            Str_SampleText = "* 運搬受託者の住所2(上段) *"
                            Sng_Print_Width_Count = 31
                        Case 60 '運搬受託者の住所(下段)	　●
                            Str_ItemName = "運搬受託者の住所(下段)"
                            Sng_Print_X = 12.0
                            Sng_Print_Y = 25.9
                            Str_SampleText = "* 運搬受託者の住所2(下段) *"
                            Sng_Print_Width_Count = 31
                        ' Destination 2 repeats destination 1 moved down by 5. Its tick boxes go
                        ' from 19.8 and 20.8 to 24.8 and 25.8.
                        Case 61 '運搬先の事業場2	 	  		●
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "運搬先の事業場2"
                        ' Width count 33 and X 50.5 are the same in every destination block; only
                        ' Y changes.
                        Case 62 '斜線	　●
                            Str_ItemName = "斜線"
                            Sng_Print_X = 50.5
                            Sng_Print_Y = 22.2
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 33
                            Sng_Print_Row_Count = 4.3
                            Sng_Print_Width_Space = 0.5
                            Int_ItemSubStyle = 1
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintX_Mark
                        ' 24.8 equals 19.8 plus the section step of 5.
                        Case 63 '処分施設	　●	
                            Str_ItemName = "処分施設"
                            Sng_Print_X = 45
                            Sng_Print_Y = 24.8
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 64 '積替保管	　●	
                            Str_ItemName = "積替保管"
                            Sng_Print_X = 45
                            Sng_Print_Y = 25.8
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 65 '名称	　●
                            Str_ItemName = "名称"
                            Sng_Print_X = 52.0
                            Sng_Print_Y = 22.9
                            Str_SampleText = "* 運搬先の事業場名2 *"
                            Sng_Print_Width_Count = 31
                        Case 66 '郵便番号	　●
                            Str_ItemName = "郵便番号"
                            Sng_Print_X = 57.0
                            Sng_Print_Y = 23.9
                            Str_SampleText = "999-9999"
                        Case 67 '電話番号	　●
                            Str_ItemName = "電話番号"
                            Sng_Print_X = 71
                            Sng_Print_Y = 23.9
                            Str_SampleText = "000-000-0000"
                            Sng_Print_Width_Count = 14
                        Case 68 '運搬先事業場の所在地(上段)	　●
                            Str_ItemName = "運搬先事業場の所在地(上段)"
                            Sng_Print_X = 52
                            Sng_Print_Y = 24.9
                            Str_SampleText = "* 運搬先事業場の所在地2(上段) *"
                            Sng_Print_Width_Count = 31
                        Case 69 '運搬先事業場の所在地(下段)	　●
                            Str_ItemName = "運搬先事業場の所在地(下段)"
                            Sng_Print_X = 52
                            Sng_Print_Y = 25.9
                            Str_SampleText = "* 運搬先事業場の所在地2(下段) *"
                            Sng_Print_Width_Count = 31
                        ' Section 3 is section 1 moved down by 10: the line area at 27.2, the name
                        ' at 27.9, and the lower address at 30.9.
                        Case 70 '運搬受託者(区間3)	 	 	●
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "運搬受託者(区間3)"
                        ' Same line-area geometry as cases 39 and 55.
                        Case 71 '斜線●
                            Str_ItemName = "斜線"
                            Sng_Print_X = 10.5
                            Sng_Print_Y = 27.2
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 33.5
                            Sng_Print_Row_Count = 4.3
                            Sng_Print_Width_Space = 0.5
                            Int_ItemSubStyle = 1
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 72 '名称	　●
                            Str_ItemName = "名称"
                            Sng_Print_X = 12.0
                            Sng_Print_Y = 27.9
                            Str_SampleText = "* 運搬受託者名(区間3) *"
                            Sng_Print_Width_Count = 31
                        Case 73 '郵便番号	　●
                            Str_ItemName = "郵便番号"
                            Sng_Print_X = 16.0
                            Sng_Print_Y = 28.9
                            Str_SampleText = "999-9999"
                        Case 74 '電話番号	　●
                            Str_ItemName = "電話番号"
                            Sng_Print_X = 30.0
                            Sng_Print_Y = 28.9
                            Str_SampleText = "000-000-0000"
                            Sng_Print_Width_Count = 14
                        Case 75 '運搬受託者の住所(上段)	　●
                            Str_ItemName = "運搬受託者の住所(上段)"
                            Sng_Print_X = 12.0
                            Sng_Print_Y = 29.9
                            Str_SampleText = "* 運搬受託者の住所3(上段) *"
                            Sng_Print_Width_Count = 31
                        Case 76 '運搬受託者の住所(下段)	　●
                            Str_ItemName = "運搬受託者の住所(下段)"
                            Sng_Print_X = 12.0
                            Sng_Print_Y = 30.9
                            Str_SampleText = "* 運搬受託者の住所3(下段) *"
                            Sng_Print_Width_Count = 31
                        ' Destination 3 is destination 1 moved down by 10, with tick boxes at 29.8
                        ' and 30.8.
                        Case 77 '運搬先の事業場3	 	  		●
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "運搬先の事業場3"
                        ' X 50.5, width count 33 and row count 4.3 match cases 46 and 62.
                        Case 78 '斜線	　●
                            Str_ItemName = "斜線"
                            Sng_Print_X = 50.5
                            Sng_Print_Y = 27.2
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 33
                            Sng_Print_Row_Count = 4.3
                            Sng_Print_Width_Space = 0.5
                            Int_ItemSubStyle = 1
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 79 '処分施設	　●	
                            Str_ItemName = "処分施設"
                            Sng_Print_X = 45
                            Sng_Print_Y = 29.8
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 80 '積替保管	　●	
                            Str_ItemName = "積替保管"
                            Sng_Print_X = 45
                            Sng_Print_Y = 30.8
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 81 '名称	　●
                            Str_ItemName = "名称"
                            Sng_Print_X = 52.0
                            Sng_Print_Y = 27.9
                            Str_SampleText = "* 運搬先の事業場名3 *"
                            Sng_Print_Width_Count = 31
                        Case 82 '郵便番号	　●
                            Str_ItemName = "郵便番号"
                            Sng_Print_X = 57.0
                            Sng_Print_Y = 28.9
                            Str_SampleText = "999-9999"
                        Case 83 '電話番号	　●
                            Str_ItemName = "電話番号"
                            Sng_Print_X = 71
                            Sng_Print_Y = 28.9
                            Str_SampleText = "000-000-0000"
                            Sng_Print_Width_Count = 14
                        Case 84 '運搬先事業場の所在地(上段)	　●
                            Str_ItemName = "運搬先事業場の所在地(上段)"
                            Sng_Print_X = 52
                            Sng_Print_Y = 29.9
                            Str_SampleText = "* 運搬先事業場の所在地3(上段) *"
                            Sng_Print_Width_Count = 31
                        Case 85 '運搬先事業場の所在地(下段)	　●
                            Str_ItemName = "運搬先事業場の所在地(下段)"
                            Sng_Print_X = 52
                            Sng_Print_Y = 30.9
                            Str_SampleText = "* 運搬先事業場の所在地3(下段) *"
                            Sng_Print_Width_Count = 31
                        ' The disposal-contractor block uses the same shape as a
                        ' transport-contractor block at Y 32.2 to 35.9. No destination block
                        ' follows it.
                        Case 86 '処分受託者	 	●	 	
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "処分受託者"
                        ' The line area is at 32.2, which keeps the 0.7 offset above the name row
                        ' at 32.9.
                        Case 87 '斜線●
                            Str_ItemName = "斜線"
                            Sng_Print_X = 10.5
                            Sng_Print_Y = 32.2
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 33.5
                            Sng_Print_Row_Count = 4.3
                            Sng_Print_Width_Space = 0.5
                            Int_ItemSubStyle = 1
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 88 '名称	　●
                            Str_ItemName = "名称"
                            Sng_Print_X = 12.0
                            Sng_Print_Y = 32.9
                            Str_SampleText = "* 処分受託者名 *"
                            Sng_Print_Width_Count = 31
                        Case 89 '郵便番号	　●
                            Str_ItemName = "郵便番号"
                            Sng_Print_X = 16.0
                            Sng_Print_Y = 33.9
                            Str_SampleText = "999-9999"
                        Case 90 '電話番号	　●
                            Str_ItemName = "電話番号"
                            Sng_Print_X = 30.0
                            Sng_Print_Y = 33.9
                            Str_SampleText = "000-000-0000"
                            Sng_Print_Width_Count = 14
                        Case 91 '処分受託者の住所(上段)	　●
                            Str_ItemName = "処分受託者の住所(上段)"
                            Sng_Print_X = 12.0
                            Sng_Print_Y = 34.9
                            Str_SampleText = "* 処分受託者の住所(上段) *"
                            Sng_Print_Width_Count = 31
                        Case 92 '処分受託者の住所(下段)	　●
                            Str_ItemName = "処分受託者の住所(下段)"
                            Sng_Print_X = 12.0
                            Sng_Print_Y = 35.9
                            Str_SampleText = "* 処分受託者の住所(下段) *"
                            Sng_Print_Width_Count = 31
                        ' Each receipt group holds a line area at X 10.5 with width count 42 and
                        ' row count 1.8, and name and person fields at X 21 with width count 26.
                        ' It also holds an end date and a quantity field at X 75.1. Groups 2 and 3
                        ' and the disposal group step Y by 2.5, so the line areas are at 37.1,
                        ' 39.6, 42.1 and 44.6.
                        Case 93 '運搬の受託(区間1)  		●
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "運搬の受託(区間1)"
                        Case 94 '斜線●
                            Str_ItemName = "斜線"
                            Sng_Print_X = 10.5
                            Sng_Print_Y = 37.1
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 42
                            Sng_Print_Row_Count = 1.8
                            Sng_Print_Width_Space = 0.5
                            Int_ItemSubStyle = 1
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintX_Mark
                        ' The name field shares the Y of the line area; the person field is one
                        ' row lower.
                        Case 95 '受託者の氏名又は名称	　●
                            Str_ItemName = "受託者の氏名又は名称"
                            Sng_Print_X = 21.0
                            Sng_Print_Y = 37.1
                            Str_SampleText = "* 受託者の氏名又は名称 1 *"
                            Sng_Print_Width_Count = 26
                        Case 96 '運搬担当者の氏名	　●
                            Str_ItemName = "運搬担当者の氏名"
                            Sng_Print_X = 21.0
                            Sng_Print_Y = 38.1
                            Str_SampleText = "* 運搬担当者の氏名 1 *"
                            Sng_Print_Width_Count = 26
                        ' The end year at X 58.9 uses Style_Width 4 with right alignment. Its Y of
                        ' 38.4 is 0.3 below the person row at 38.1.
                        Case 97 '運搬終了年	　●
                            Str_ItemName = "運搬終了年"
                            Sng_Print_X = 58.9
                            Sng_Print_Y = 38.4
                            Str_SampleText = "9999"
                            Int_HorizontalSettingStyle = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4
                            Int_Print_Width_Align = NSD_HorizontalAlignment.Right
                        ' Month and day at X 63.9 and 65.9 keep the default Style_Width and left
                        ' alignment, with width count 1.5. This is unlike the fixed-count,
                        ' right-aligned month and day of cases 2 and 3.
                        Case 98 '運搬終了月	　●
                            Str_ItemName = "運搬終了月"
                            Sng_Print_X = 63.9
                            Sng_Print_Y = 38.4
                            Str_SampleText = "99"
                            Sng_Print_Width_Count = 1.5
                        Case 99 '運搬終了日	　●
                            Str_ItemName = "運搬終了日"
                            Sng_Print_X = 65.9
                            Sng_Print_Y = 38.4
                            Str_SampleText = "99"
                            Sng_Print_Width_Count = 1.5
                        ' The quantity field uses Y 38.1, the row of the person field, not the
                        ' 38.4 of the date.
                        Case 100 '有価物拾集量	　●	
                            Str_ItemName = "有価物拾集量"
                            Sng_Print_X = 75.1
                            Sng_Print_Y = 38.1
                            Str_SampleText = "9999"
                            Sng_Print_Width_Count = 10
                        ' Group 2 adds 2.5 to every Y of group 1: 37.1 becomes 39.6, 38.1 becomes
                        ' 40.6, and 38.4 becomes 40.9.
                        Case 101 '運搬の受託(区間2)  		●
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "運搬の受託(区間2)"
                        Case 102 '斜線●
                            Str_ItemName = "斜線"
                            Sng_Print_X = 10.5
                            Sng_Print_Y = 39.6
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 42
                            Sng_Print_Row_Count = 1.8
                            Sng_Print_Width_Space = 0.5
                            Int_ItemSubStyle = 1
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 103 '受託者の氏名又は名称	　●
                            Str_ItemName = "受託者の氏名又は名称"
                            Sng_Print_X = 21.0
                            Sng_Print_Y = 39.6
                            Str_SampleText = "* 受託者の氏名又は名称 2 *"
                            Sng_Print_Width_Count = 26
                        Case 104 '運搬担当者の氏名	　●
                            Str_ItemName = "運搬担当者の氏名"
                            Sng_Print_X = 21.0
                            Sng_Print_Y = 40.6
                            Str_SampleText = "* 運搬担当者の氏名 2 *"
                            Sng_Print_Width_Count = 26
                        ' 40.9 is the group-1 date row of 38.4 plus 2.5.
                        Case 105 '運搬終了年	　●
                            Str_ItemName = "運搬終了年"
                            Sng_Print_X = 58.9
                            Sng_Print_Y = 40.9
                            Str_SampleText = "9999"
                            Int_HorizontalSettingStyle = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4
                            Int_Print_Width_Align = NSD_HorizontalAlignment.Right
                        Case 106 '運搬終了月	　●
                            Str_ItemName = "運搬終了月"
                            Sng_Print_X = 63.9
                            Sng_Print_Y = 40.9
                            Str_SampleText = "99"
                            Sng_Print_Width_Count = 1.5
                        Case 107 '運搬終了日	　●
                            Str_ItemName = "運搬終了日"
                            Sng_Print_X = 65.9
                            Sng_Print_Y = 40.9
                            Str_SampleText = "99"
                            Sng_Print_Width_Count = 1.5
                        Case 108 '有価物拾集量	　●	
                            Str_ItemName = "有価物拾集量"
                            Sng_Print_X = 75.1
                            Sng_Print_Y = 40.6
                            Str_SampleText = "9999"
                            Sng_Print_Width_Count = 10
                        ' Group 3 adds 5 to group 1, giving a line area at 42.1, a person row at
                        ' 43.1 and a date row at 43.4.
                        Case 109 '運搬の受託(区間3)  		●
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "運搬の受託(区間3)"
                        Case 110 '斜線●
                            Str_ItemName = "斜線"
                            Sng_Print_X = 10.5
                            Sng_Print_Y = 42.1
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 42
                            Sng_Print_Row_Count = 1.8
                            Sng_Print_Width_Space = 0.5
                            Int_ItemSubStyle = 1
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 111 '受託者の氏名又は名称	　●
                            Str_ItemName = "受託者の氏名又は名称"
                            Sng_Print_X = 21.0
                            Sng_Print_Y = 42.1
                            Str_SampleText = "* 受託者の氏名又は名称 3 *"
                            Sng_Print_Width_Count = 26
                        Case 112 '運搬担当者の氏名	　●
                            Str_ItemName = "運搬担当者の氏名"
                            Sng_Print_X = 21.0
                            Sng_Print_Y = 43.1
                            Str_SampleText = "* 運搬担当者の氏名 3 *"
                            Sng_Print_Width_Count = 26
                        ' 43.4 is 38.4 plus two steps of 2.5.
                        Case 113 '運搬終了年	　●
                            Str_ItemName = "運搬終了年"
                            Sng_Print_X = 58.9
                            Sng_Print_Y = 43.4
                            Str_SampleText = "9999"
                            Int_HorizontalSettingStyle = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4
                            Int_Print_Width_Align = NSD_HorizontalAlignment.Right
                        Case 114 '運搬終了月	　●
                            Str_ItemName = "運搬終了月"
                            Sng_Print_X = 63.9
                            Sng_Print_Y = 43.4
                            Str_SampleText = "99"
                            Sng_Print_Width_Count = 1.5
                        Case 115 '運搬終了日	　●
                            Str_ItemName = "運搬終了日"
                            Sng_Print_X = 65.9
                            Sng_Print_Y = 43.4
                            Str_SampleText = "99"
                            Sng_Print_Width_Count = 1.5
                        Case 116 '有価物拾集量	　●	
                            Str_ItemName = "有価物拾集量"
                            Sng_Print_X = 75.1
                            Sng_Print_Y = 43.1
                            Str_SampleText = "9999"
                            Sng_Print_Width_Count = 10
                        ' The disposal group has the same shape as a receipt group at 44.6 to
                        ' 45.9. Its last slots hold a second date, the final-disposal year, month
                        ' and day at X 75, 79.8 and 81.9, instead of a quantity.
                        Case 117 '処分の委託  		●
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "処分の委託"
                        Case 118 '斜線●
                            Str_ItemName = "斜線"
                            Sng_Print_X = 10.5
                            Sng_Print_Y = 44.6
                            Str_SampleText = "1"
                            Sng_Print_Width_Count = 42
                            Sng_Print_Row_Count = 1.8
                            Sng_Print_Width_Space = 0.5
                            Int_ItemSubStyle = 1
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintX_Mark
                        ' Unlike the receipt groups, this sample text carries no section number.
                        Case 119 '受託者の氏名又は名称	　●
                            Str_ItemName = "受託者の氏名又は名称"
                            Sng_Print_X = 21.0
                            Sng_Print_Y = 44.6
                            Str_SampleText = "* 受託者の氏名又は名称 *"
                            Sng_Print_Width_Count = 26
                        Case 120 '処分担当者の氏名	　●
                            Str_ItemName = "処分担当者の氏名"
                            Sng_Print_X = 21.0
                            Sng_Print_Y = 45.6
                            Str_SampleText = "* 処分担当者の氏名 *"
                            Sng_Print_Width_Count = 26
                        ' The end date of the disposal group sits at Y 45.9, which is 0.3 below
                        ' the person row at 45.6, as in the receipt groups.
                        Case 121 '処分終了年	　●
                            Str_ItemName = "処分終了年"
                            Sng_Print_X = 58.9
                            Sng_Print_Y = 45.9
                            Str_SampleText = "9999"
                            Int_HorizontalSettingStyle = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4
                            Int_Print_Width_Align = NSD_HorizontalAlignment.Right
                        Case 122 '処分終了月	　●
                            Str_ItemName = "処分終了月"
                            Sng_Print_X = 63.9
                            Sng_Print_Y = 45.9
                            Str_SampleText = "99"
                            Sng_Print_Width_Count = 1.5
                        Case 123 '処分終了日	　●
                            Str_ItemName = "処分終了日"
                            Sng_Print_X = 65.9
                            Sng_Print_Y = 45.9
                            Str_SampleText = "99"
                            Sng_Print_Width_Count = 1.5
                        ' The final-disposal year uses the same Style_Width 4, right-aligned shape
                        ' as the other years, on the same Y 45.9.
                        Case 124 '最終処分終了年	　●	
                            Str_ItemName = "最終処分終了年"
                            Sng_Print_X = 75
                            Sng_Print_Y = 45.9
                            Str_SampleText = "9999"
                            Int_HorizontalSettingStyle = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4
                            Int_Print_Width_Align = NSD_HorizontalAlignment.Right
                        Case 125 '最終処分終了月	　●
                            Str_ItemName = "最終処分終了月"
                            Sng_Print_X = 79.8
                            Sng_Print_Y = 45.9
                            Str_SampleText = "99"
                            Sng_Print_Width_Count = 1.5
                        Case 126 '最終処分終了日	　●
                            Str_ItemName = "最終処分終了日"
                            Sng_Print_X = 81.9
                            Sng_Print_Y = 45.9
                            Str_SampleText = "99"
                            Sng_Print_Width_Count = 1.5
                        ' Two text rows follow at X 11, Y 47.8 and 48.8, each with width count 48.
                        Case 127 '最終処分を行った場所 ●
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "最終処分を行った場所"
                        Case 128 '名称／電話番号	　●
                            Str_ItemName = "名称／電話番号"
                            Sng_Print_X = 11.0
                            Sng_Print_Y = 47.8
                            Str_SampleText = "* 名称／000-000-0000 *"
                            Sng_Print_Width_Count = 48
                        Case 129 '住所	　●
                            Str_ItemName = "住所"
                            Sng_Print_X = 11.0
                            Sng_Print_Y = 48.8
                            Str_SampleText = "* 住所 *"
                            Sng_Print_Width_Count = 48
                        ' The remarks field sits at X 7, Y 50.7, with width count 53, the widest
                        ' text entry in the table.
                        Case 130 '備考 ●
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "備考"
                        Case 131 '備考・通信欄	　●
                            Str_ItemName = "備考・通信欄"
                            Sng_Print_X = 7.0
                            Sng_Print_Y = 50.7
                            Str_SampleText = "* 備考 *"
                            Sng_Print_Width_Count = 53
                        ' Five date rows follow, for B2, B4, B6, D and E. Each has its year at X
                        ' 71 (Style_Width 4, right-aligned), its month at 77 and its day at 81. Y
                        ' steps by 1.2 from 47.4: 48.6, 49.8, 51.0 and 52.2.
                        Case 132 '照合確認 ●
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "照合確認"
                        Case 133 'B2票(年)	　●
                            Str_ItemName = "B2票(年)"
                            Sng_Print_X = 71.0
                            Sng_Print_Y = 47.4
                            Str_SampleText = "9999"
                            Int_HorizontalSettingStyle = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4
                            Int_Print_Width_Align = NSD_HorizontalAlignment.Right
                        ' Month and day entries in this block set no width, so they are stored
                        ' with Style_Width, width count 0 and left alignment.
                        Case 134 'B2票(月)	　●
                            Str_ItemName = "B2票(月)"
                            Sng_Print_X = 77.0
                            Sng_Print_Y = 47.4
                            Str_SampleText = "99"
                        Case 135 'B2票(日)	　●
                            Str_ItemName = "B2票(日)"
                            Sng_Print_X = 81.0
                            Sng_Print_Y = 47.4
                            Str_SampleText = "99"
                        Case 136 'B4票(年)	　●	
                            Str_ItemName = "B4票(年)"
                            Sng_Print_X = 71.0
                            Sng_Print_Y = 48.6
                            Str_SampleText = "9999"
                            Int_HorizontalSettingStyle = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4
                            Int_Print_Width_Align = NSD_HorizontalAlignment.Right
                        Case 137 'B4票(月)	　●
                            Str_ItemName = "B4票(月)"
                            Sng_Print_X = 77.0
                            Sng_Print_Y = 48.6
                            Str_SampleText = "99"
                        Case 138 'B4票(日)	　●
                            Str_ItemName = "B4票(日)"
                            Sng_Print_X = 81.0
                            Sng_Print_Y = 48.6
                            Str_SampleText = "99"
                        Case 139 'B6票(年)	　●	
                            Str_ItemName = "B6票(年)"
                            Sng_Print_X = 71.0
                            Sng_Print_Y = 49.8
                            Str_SampleText = "9999"
                            Int_HorizontalSettingStyle = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4
                            Int_Print_Width_Align = NSD_HorizontalAlignment.Right
                        Case 140 'B6票(月)	　●
                            Str_ItemName = "B6票(月)"
                            Sng_Print_X = 77.0
                            Sng_Print_Y = 49.8
                            Str_SampleText = "99"
                        Case 141 'B6票(日)	　●
                            Str_ItemName = "B6票(日)"
                            Sng_Print_X = 81.0
                            Sng_Print_Y = 49.8
                            Str_SampleText = "99"
                        ' The D row is four steps of 1.2 below the B2 row: 47.4 plus 3.6 gives
                        ' 51.0.
                        Case 142 'D 票(年)	　●	
                            Str_ItemName = "D 票(年)"
                            Sng_Print_X = 71.0
                            Sng_Print_Y = 51.0
                            Str_SampleText = "9999"
                            Int_HorizontalSettingStyle = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4
                            Int_Print_Width_Align = NSD_HorizontalAlignment.Right
                        Case 143 'D 票(月)	　●
                            Str_ItemName = "D 票(月)"
                            Sng_Print_X = 77.0
                            Sng_Print_Y = 51.0
                            Str_SampleText = "99"
                        Case 144 'D 票(日)	　●
                            Str_ItemName = "D 票(日)"
                            Sng_Print_X = 81.0
                            Sng_Print_Y = 51.0
                            Str_SampleText = "99"
                        ' The later X and sample assignments replace the earlier ones. The entry
                        ' is stored with X 71, Y 52.2 and sample "9999", the same shape as the
                        ' other year entries of this block.
                        Case 145 'E 票(年)	　●	
                            Str_ItemName = "E 票(年)"
                            Sng_Print_X = 73.0
                            Sng_Print_Y = 52.2
                            Str_SampleText = "99"
                            Sng_Print_X = 71
                            Sng_Print_Y = 52.2
                            Str_SampleText = "9999"
                            Int_HorizontalSettingStyle = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4
                            Int_Print_Width_Align = NSD_HorizontalAlignment.Right
                        Case 146 'E 票(月)	　●
                            Str_ItemName = "E 票(月)"
                            Sng_Print_X = 77.0
                            Sng_Print_Y = 52.2
                            Str_SampleText = "99"
                        Case 147 'E 票(日)	　●
                            Str_ItemName = "E 票(日)"
                            Sng_Print_X = 81.0
                            Sng_Print_Y = 52.2
                            Str_SampleText = "99"
                        ' Any index above 147 lands here. With the ReDim bound of 147, this
                        ' happens once ItemCount reaches 148, after every slot has been filled.
                        ' Exit Do skips the storing block, so nothing is written out of range.
                        Case Else
                            Exit Do
                    End Select
                    ' A new NSDPPI_ItemInfo is created on each pass, so each slot holds its own
                    ' item object.
                    ClsRef_PPI.EntryItems(ItemCount) = New NSDPPI_ItemInfo
                    ' Every field is copied from the locals, including those the current Case left
                    ' at their defaults. An entry therefore carries nothing from an earlier pass.
                    With ClsRef_PPI.EntryItems(ItemCount)
                        .Str_ItemName = Str_ItemName
                        .Int_ItemStyle = Int_ItemStyle
                        .Bln_Print = Bln_Print
                        .Sng_Print_X = Sng_Print_X
                        .Sng_Print_Y = Sng_Print_Y
                        .Sng_Print_Hosei_X = Sng_Print_Hosei_X
                        .Sng_Print_Hosei_Y = Sng_Print_Hosei_Y
                        .Int_HorizontalSettingStyle = Int_HorizontalSettingStyle
                        .Sng_Print_Width_Count = Sng_Print_Width_Count
                        .Int_Print_Width_Align = Int_Print_Width_Align
                        .Int_Print_FixCount = Int_Print_FixCount
                        .Int_Print_FixCount_Align = Int_Print_FixCount_Align
                        .Sng_Print_Width_Space = Sng_Print_Width_Space
                        .Int_ItemSubStyle = Int_ItemSubStyle
                        .Sng_Print_Row_Count = Sng_Print_Row_Count
                        .Int_Print_Row_Align = Int_Print_Row_Align
                        ' Nothing is stored as Nothing, which applies to every index except 4. For
                        ' index 4 the stored Cls_Font is what Clone returns, not the local
                        ' Cls_ItemFont variable itself.
                        If Cls_ItemFont Is Nothing = True Then
                            .Cls_Font = Nothing
                        Else
                            .Cls_Font = CType(Cls_ItemFont.Clone, NSDFontInfo)
                        End If
                        ' The sample text goes into the field named Str_SampleData.
                        .Str_SampleData = Str_SampleText
                    End With
                    ' Advancing only after the store keeps each Case number equal to the slot it
                    ' writes. The next pass starts again from the defaults declared at the top of
                    ' the loop.
                    ItemCount += 1
                Loop

            Catch ex As Exception

            End Try

        End Sub

    End Class

End Class

Option Explicit On
Partial Public Class NSDManifest
    Implements System.ICloneable

    Partial Public Class NSDManifest_IndustrialWaste_A_Nonstop2
        Implements System.IDisposable

        ''' <summary>
        ''' Fills ClsRef_PPI.EntryItems with one layout entry per field of this manifest style.
        ''' Entries are indexed by the Case number below, 0 to 151. ClsRef_PPI is ByRef, so an
        ''' instance created here when the caller passes Nothing is handed back to the caller.
        ''' </summary>
        Public Sub Init_ManifestIndustrialWaste_A_Nonstop2_Data_Item(ByRef ClsRef_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo)
            ' Each local holds one setting of the entry being built. The Select Case writes these
            ' locals and the With block copies them into a new NSDPPI_ItemInfo. Adding a setting
            ' therefore takes four steps: a Dim here, a reset at the top of the loop, assignments
            ' in the Cases that need it, and a copy line in the With block. If a step is left out,
            ' the value silently stays at its type default or at the reset value.
            Dim Str_ItemName As String
            ' Stored False for every section header and for Case 4. Every other entry keeps the
            ' reset value True.
            Dim Bln_Print As Boolean
            ' Stays Nothing on every pass except Case 4. When it is set, the With block stores a
            ' further Clone of it instead of this variable.
            Dim Cls_Font As NSDClass.NSD_FontInfo.NSDFontInfo
            ' Three styles occur in this method: Style_Name on the section headers,
            ' Style_PrintCheckMark on the tick boxes, and Style_Data on every remaining field
            ' through the loop reset.
            Dim Int_ItemStyle As NSDClass.NSD_PrintOutItem_Style
            ' X and Y are Single. Literals such as 2.9 or 16.8 are Double constants stored as the
            ' nearest Single value, so an equality test against the Double literal need not match.
            Dim Sng_Print_X As Single
            Dim Sng_Print_Y As Single
            ' Chooses between a plain width (Style_Width) and a count of fixed input positions
            ' (Style_FixInputCount). Only Cases 2, 3, 4 and 5 select the fixed count.
            Dim Int_HorizontalSettingStyle As NSDClass.NSD_Print_Horizontal_Setting_Style
            ' Single rather than Integer because check boxes use 0.8 and the end-date months and
            ' days use 1.5. Section headers and postal code lines keep 0.
            Dim Sng_Print_Width_Count As Single
            ' Set to Right only for the width-style year fields, Cases 1, 125, 132, 135, 143, 146
            ' and 149. Every other entry is stored with Left.
            Dim Int_Print_Width_Align As NSDClass.NSD_HorizontalAlignment
            ' Has meaning only alongside Style_FixInputCount. It is 2 for the issue month and day,
            ' 8 for Case 5, and 0 for Case 4 and every width-style entry.
            Dim Int_Print_FixCount As Integer
            ' Right for Cases 2, 3 and 5. Case 4 sets no alignment, so it stays at the reset value
            ' Left.
            Dim Int_Print_FixCount_Align As NSDClass.NSD_HorizontalAlignment
            ' Nonzero in three groups: 1 for Cases 2, 3 and 5, 1.5 for Case 4, and 0.4 for every
            ' check box.
            Dim Sng_Print_Width_Space As Single
            ' 0.6 for every check box and 1 for all other entries. It is a Single so that the
            ' fractional box height fits.
            Dim Sng_Print_Row_Count As Single
            Dim Int_Print_Row_Align As NSDClass.NSD_VerticalAlignment
            Dim Sng_Print_Hosei_X As Single
            Dim Sng_Print_Hosei_Y As Single
            ' Each positioned Case sets a sample whose length matches its field, such as "9999"
            ' for a four-wide year or "99" for a month. Headers leave it Nothing.
            Dim Str_SampleData As String

            ' The Catch below has no body, so any exception ends the method quietly and the caller
            ' gets back whatever was filled so far. Slots below the failing index are complete and
            ' later slots stay Nothing. If Cls_AllFont is Nothing, its Clone call throws before
            ' the loop starts, and all 152 slots stay Nothing. A Nothing argument may already have
            ' been replaced with the new instance.
            Try
                ' The ReDim on the next line would throw on a Nothing reference, so an instance
                ' must exist first.
                If ClsRef_PPI Is Nothing Then ClsRef_PPI = New NSDPrinterPrintInfo.NSD_P_LayoutInfo
                ' Upper bound 151 gives 152 slots, 0 to 151, one per Case. The bound and the last
                ' Case number must change together, because a Case 152 would write past the end.
                ' ReDim without Preserve also drops any entries the caller already had.
                ReDim ClsRef_PPI.EntryItems(151)

                '帳票作成に使用するフォントを割り当てます。
                Dim ManifestFont As New NSDClass.NSD_FontInfo.NSDFontInfo
                '個別にフォント情報を変更したい場合は、ここでフォントの内容を変更します。
                ManifestFont = ClsRef_PPI.Cls_AllFont.Clone

                ' Serves as both the Case selector and the EntryItems index, so entry N always
                ' holds the settings of Case N.
                Dim Int_PageNO = 0
                ' Runs until Case Else, which is the only exit, so Case numbers must be contiguous
                ' from 0. A gap stops the fill at that number and leaves every later slot Nothing.
                Do
                    ' Every setting is reset on each pass so that a value set by one Case never
                    ' carries into the next. A Case only lists what differs from these defaults.
                    Bln_Print = True
                    ' Every Case from 0 to 151 assigns its own name, so this reset only matters
                    ' for a Case added without one.
                    Str_ItemName = Nothing
                    ' Entries that set no style, such as names, addresses, phone numbers and
                    ' dates, are stored as Style_Data.
                    Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Data
                    ' Section headers set no position, so they are stored at X 0 and Y 0.
                    Sng_Print_X = 0
                    Sng_Print_Y = 0
                    ' Cases 1, 125, 132, 135, 143, 146 and 149 assign Style_Width again. That is
                    ' the same value as this reset, so those lines store nothing different.
                    Int_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                    ' Postal code lines and section headers keep this 0, because they set no width
                    ' of their own.
                    Sng_Print_Width_Count = 0
                    ' Only the year fields change this to Right.
                    Int_Print_Width_Align = NSDClass.NSD_HorizontalAlignment.Left
                    ' Stays 0 for every entry except Cases 2, 3 and 5.
                    Int_Print_FixCount = 0
                    ' Matters only with Style_FixInputCount. Case 4 is the one fixed-count entry
                    ' that keeps Left here.
                    Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Left
                    ' Check boxes raise this to 0.4, and fixed-count fields raise it to 1 or 1.5.
                    Sng_Print_Width_Space = 0
                    ' Only check boxes lower this, to 0.6. Every text line stays at one row.
                    Sng_Print_Row_Count = 1
                    Int_Print_Row_Align = NSDClass.NSD_VerticalAlignment.Top
                    ' No Case changes the correction offsets, so every entry is stored with Hosei
                    ' X and Y of 0.
                    Sng_Print_Hosei_X = 0
                    Sng_Print_Hosei_Y = 0
                    ' Nothing means the entry gets no font of its own. Only Case 4 replaces it.
                    Cls_Font = Nothing
                    ' Headers leave this Nothing, so a header entry carries a name but no sample
                    ' text.
                    Str_SampleData = Nothing
                    ' The same reset defaults apply to Int_Print_Row_Align, so every entry is
                    ' stored with Top.
                    Select Case Int_PageNO

                        ' Section header entries like this one carry only a name, Style_Name and
                        ' Bln_Print False, and their position and width stay 0. The field Cases
                        ' that follow, up to the next header, belong to that section.
                        Case 0 '1 ----------------------------------------------------
                            ' Not printed. It only names the block of Cases 1 to 6: issue year,
                            ' month and day, the two numbers, and the issuing person.
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "交付情報"
                        ' The year, month, day, reference number and issuer all share Y 2.9. Only
                        ' Case 4 sits higher, at Y 2.2.
                        Case 1 '1 年
                            Str_ItemName = "年"
                            ' Rows within a section step by 1.0 in Y. For example, the generator
                            ' name, postcode line and the two address lines sit at 4.9, 5.9, 6.9
                            ' and 7.9.
                            Sng_Print_X = 11.5
                            Sng_Print_Y = 2.9
                            Str_SampleData = "9999"
                            ' Width style with 4 units, right-aligned, so the four-digit sample
                            ' year "9999" fills the box flush right.
                            Int_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4
                            Int_Print_Width_Align = NSDClass.NSD_HorizontalAlignment.Right

                        ' The month starts at X 16.8, which is 5.3 right of the year at X 11.5.
                        ' The day starts 3.1 further right, at X 19.9.
                        Case 2 '1 月
                            Str_ItemName = "月"
                            Sng_Print_X = 16.8
                            Sng_Print_Y = 2.9
                            Str_SampleData = "99"
                            ' Month and day use a fixed input count of 2 with right alignment and
                            ' a spacing of 1 between positions. A one-digit value therefore lands
                            ' in the right-hand position.
                            Int_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 2
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 1

                        ' Cases 2 and 3 differ only in name and X, so a change to the fixed-count
                        ' settings of one normally applies to both.
                        Case 3 '1 日
                            Str_ItemName = "日"
                            Sng_Print_X = 19.9
                            Sng_Print_Y = 2.9
                            Str_SampleData = "99"
                            Int_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 2
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 1

                        ' Placed at Y 2.2, which is 0.7 above the other issue fields on Y 2.9.
                        Case 4 '1 交付番号
                            Str_ItemName = "交付番号"
                            ' Stored with Bln_Print False even though it has a position, a sample
                            ' and its own font, so the layout is kept while the print flag is off.
                            Bln_Print = False
                            Sng_Print_X = 28.0#
                            Sng_Print_Y = 2.2
                            ' The sample has eleven characters, while the stored fixed count is 0.
                            Str_SampleData = "99999999999"
                            Int_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            ' This entry keeps Int_Print_FixCount at the reset value 0, unlike the
                            ' other fixed-count entries, which set 2 or 8.
                            Sng_Print_Width_Space = 1.5

                            Cls_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            ' Starts from ManifestFont, which was itself cloned from Cls_AllFont,
                            ' and then only FontSize is assigned below.
                            Cls_Font = ManifestFont.Clone
                            ' The only entry with its own font size, 18. Every other entry keeps
                            ' Cls_Font as Nothing.
                            Cls_Font.FontSize = 18

                        ' The reference number sits at X 50 on the issue-date row. With eight
                        ' right-aligned positions, a six-digit value leaves the two left positions
                        ' empty.
                        Case 5 '1 整理番号
                            Str_ItemName = "整理番号"
                            Sng_Print_X = 50!
                            Sng_Print_Y = 2.9
                            Str_SampleData = "01234567"
                            Int_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            ' Eight positions match the eight characters of the sample "01234567".
                            Int_Print_FixCount = 8
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 1

                        ' The issuer name is the last field on the Y 2.9 row, at X 64 with width
                        ' 17 and the default Left alignment.
                        Case 6 '1 交付担当者
                            Str_ItemName = "交付担当者"
                            Sng_Print_X = 64!
                            Sng_Print_Y = 2.9
                            Str_SampleData = "* 交付担当者名 *"
                            Sng_Print_Width_Count = 17

                        ' Header for Cases 8 to 12, the generator block. Its fields use X 12 for
                        ' the name and address, X 16 for the postcode and X 30 for the phone.
                        Case 7 '2 ----------------------------------------------------
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "事業者(排出者)"
                        ' The name line sits at X 12 with width 32. The address lines in Cases 11
                        ' and 12 reuse the same X and width one and two rows lower.
                        Case 8 '2 名称
                            Str_ItemName = "名称"
                            Sng_Print_X = 12
                            Sng_Print_Y = 4.9
                            Str_SampleData = "* 事業者名 *"
                            Sng_Print_Width_Count = 32

                        ' This postal code entry, and those in Cases 15, 100, 106, 112 and 118,
                        ' set no width and keep the reset value 0.
                        Case 9 '2 郵便番号
                            Str_ItemName = "郵便番号"
                            ' The postcode starts at X 16, 4 right of the name column, and the
                            ' phone follows at X 30 on the same Y 5.9.
                            Sng_Print_X = 16
                            Sng_Print_Y = 5.9
                            Str_SampleData = "999-9999"

                        ' Width 15 here, while the site phone in Case 16 and the later phone
                        ' fields use 14.
                        Case 10 '2 電話番号
                            Str_ItemName = "電話番号"
                            Sng_Print_X = 30
                            Sng_Print_Y = 5.9
                            Str_SampleData = "000-000-0000"
                            Sng_Print_Width_Count = 15

                        ' The upper address line is at Y 6.9. The lower line in Case 12 is the
                        ' same field one row down, at 7.9.
                        Case 11 '2 事業者住所(上段)
                            Str_ItemName = "事業者住所(上段)"
                            Sng_Print_X = 12
                            Sng_Print_Y = 6.9
                            Str_SampleData = "事業者の住所(上段)"
                            Sng_Print_Width_Count = 32

                        ' The last row of the generator block. The site block's last row, Case 18,
                        ' uses the same Y 7.9.
                        Case 12 '2 事業者住所(下段)
                            Str_ItemName = "事業者住所(下段)"
                            Sng_Print_X = 12
                            Sng_Print_Y = 7.9
                            Str_SampleData = "事業者の住所(下段)"
                            Sng_Print_Width_Count = 32

                        ' Header for Cases 14 to 18, the site block. Its rows match the generator
                        ' block, but the columns move right: names from X 12 to 51, postcode from
                        ' 16 to 57, and phone from 30 to 71.
                        Case 13 '3 ----------------------------------------------------
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "事業場(排出事業場)"
                        ' Same Y 4.9 and width 32 as Case 8, so the two name lines sit side by
                        ' side.
                        Case 14 '3 名称
                            Str_ItemName = "名称"
                            Sng_Print_X = 51
                            Sng_Print_Y = 4.9
                            Str_SampleData = "事業場の名称"
                            Sng_Print_Width_Count = 32

                        ' The postcode sits at X 57, which is 6 right of the site name column at X
                        ' 51.
                        Case 15 '3 郵便番号
                            Str_ItemName = "郵便番号"
                            Sng_Print_X = 57
                            Sng_Print_Y = 5.9
                            Str_SampleData = "999-9999"

                        ' The site phone is width 14 at X 71, one less than the generator phone in
                        ' Case 10.
                        Case 16 '3 電話番号
                            Str_ItemName = "電話番号"
                            Sng_Print_X = 71
                            Sng_Print_Y = 5.9
                            Str_SampleData = "000-000-0000"
                            Sng_Print_Width_Count = 14

                        ' The upper site address line is at X 51 and Y 6.9, level with the
                        ' generator address in Case 11.
                        Case 17 '3 事業場所在地(上段)
                            Str_ItemName = "事業場所在地(上段)"
                            Sng_Print_X = 51
                            Sng_Print_Y = 6.9
                            Str_SampleData = "事業場の所在地(上段)"
                            Sng_Print_Width_Count = 32

                        ' The lower site address line is at Y 7.9, the last row before the waste
                        ' block begins at Y 9.0.
                        Case 18 '3 事業場所在地(下段)
                            Str_ItemName = "事業場所在地(下段)"
                            Sng_Print_X = 51
                            Sng_Print_Y = 7.9
                            Str_SampleData = "事業場の所在地(下段)"
                            Sng_Print_Width_Count = 32

                        ' Header for Cases 20 to 86, the largest block. It runs from the type
                        ' boxes at Y 9.0 down to the remarks at Y 25.0.
                        Case 19 '4 ----------------------------------------------------
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "産業廃棄物"
                        ' All check mark entries share one box size: width 0.8, row height 0.6,
                        ' spacing 0.4, with sample "1". The section-level type boxes sit at Y 9.0,
                        ' at X 15.2 for ordinary waste and X 39.2 for specially controlled waste.
                        Case 20 '4 種類(普通の産業廃棄物)
                            ' The section-level box for ordinary waste sits 4.2 right of its code
                            ' column at X 11 and 1.0 above that column's first row at Y 10.
                            Str_ItemName = "種類(普通の産業廃棄物)"
                            Sng_Print_X = 15.2
                            Sng_Print_Y = 9.0#
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        ' Ordinary waste boxes form two columns, X 11 for Cases 21 to 31 and X 23
                        ' for Cases 32 to 43. Each column has one row per code from Y 10 to Y 20.
                        Case 21 '4 ■普通の産業廃棄物 【0100】 燃えがら
                            ' In the X 11 column, Y equals the Case number minus 11. For example,
                            ' Case 21 gives Y 10 and Case 31 gives Y 20.
                            Str_ItemName = "0100 燃えがら"
                            Sng_Print_X = 11
                            Sng_Print_Y = 10!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 22 '4 ■普通の産業廃棄物 【0200】 汚泥
                            ' Case 22 minus 11 gives Y 11, the second row of the X 11 column.
                            Str_ItemName = "0200 汚泥"
                            Sng_Print_X = 11
                            Sng_Print_Y = 11!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 23 '4 ■普通の産業廃棄物 【0300】 廃油
                            ' Case 23 is the third row, so Y 12.
                            Str_ItemName = "0300 廃油"
                            Sng_Print_X = 11
                            Sng_Print_Y = 12!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 24 '4 ■普通の産業廃棄物 【0400】 廃酸
                            ' Case 24 is the fourth row, so Y 13, level with the Case 35 box at X
                            ' 23.
                            Str_ItemName = "0400 廃酸"
                            Sng_Print_X = 11
                            Sng_Print_Y = 13!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 25 '4 ■普通の産業廃棄物 【0500】 廃アルカリ
                            ' Case 25 is the fifth row, so Y 14.
                            Str_ItemName = "0500 廃アルカリ"
                            Sng_Print_X = 11
                            Sng_Print_Y = 14!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 26 '4 ■普通の産業廃棄物 【0600】 廃プラスチック類
                            ' Case 26 is the sixth row, so Y 15.
                            Str_ItemName = "0600 廃プラスチック類"
                            Sng_Print_X = 11
                            Sng_Print_Y = 15!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 27 '4 ■普通の産業廃棄物 【0700】 紙くず
                            ' Case 27 is the seventh row, so Y 16.
                            Str_ItemName = "0700 紙くず"
                            Sng_Print_X = 11
                            Sng_Print_Y = 16!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 28 '4 ■普通の産業廃棄物 【0800】 木くず
                            ' Case 28 is the eighth row, so Y 17.
                            Str_ItemName = "0800 木くず"
                            Sng_Print_X = 11
                            Sng_Print_Y = 17!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 29 '4 ■普通の産業廃棄物 【0900】 繊維くず
                            ' From this row on, the column writes Y with the # Double suffix
                            ' instead of the ! Single suffix. Both forms store the same whole
                            ' number in the Single variable.
                            Str_ItemName = "0900 繊維くず"
                            Sng_Print_X = 11
                            Sng_Print_Y = 18.0#
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 30 '4 ■普通の産業廃棄物 【1000】 動植物性残さ
                            ' Case 30 is the tenth row, so Y 19.
                            Str_ItemName = "1000 動植物性残さ"
                            Sng_Print_X = 11
                            Sng_Print_Y = 19.0#
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 31 '4 ■普通の産業廃棄物 【1100】 ゴムくず
                            ' The last row of the X 11 column, at Y 20, level with additional item
                            ' 2 in Case 43.
                            Str_ItemName = "1100 ゴムくず"
                            Sng_Print_X = 11
                            Sng_Print_Y = 20.0#
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 32 '4 ■普通の産業廃棄物 【1200】 金属くず
                            ' In the X 23 column, Y equals the Case number minus 22 through Case
                            ' 41. For example, Case 32 gives 10 and Case 40 gives 18.
                            Str_ItemName = "1200 金属くず"
                            Sng_Print_X = 23
                            Sng_Print_Y = 10!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 33 '4 ■普通の産業廃棄物 【1300】 ガラス・コンクリート・陶磁器くず
                            ' Case 33 minus 22 gives Y 11.
                            Str_ItemName = "1300 ガラス・コンクリート・陶磁器くず"
                            Sng_Print_X = 23
                            Sng_Print_Y = 11!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 34 '4 ■普通の産業廃棄物 【1400】 鉱さい
                            ' Case 34 gives Y 12. The column switches to the # suffix here, while
                            ' the X 11 column switched at Case 29.
                            Str_ItemName = "1400 鉱さい"
                            Sng_Print_X = 23
                            Sng_Print_Y = 12.0#
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 35 '4 ■普通の産業廃棄物 【1500】 がれき類
                            ' Case 35 gives Y 13.
                            Str_ItemName = "1500 がれき類"
                            Sng_Print_X = 23
                            Sng_Print_Y = 13.0#
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 36 '4 ■普通の産業廃棄物 【1600】 家畜のふん尿
                            ' Case 36 gives Y 14.
                            Str_ItemName = "1600 家畜のふん尿"
                            Sng_Print_X = 23
                            Sng_Print_Y = 14.0#
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 37 '4 ■普通の産業廃棄物 【1700】 家畜の死体
                            ' Case 37 gives Y 15.
                            Str_ItemName = "1700 家畜の死体"
                            Sng_Print_X = 23
                            Sng_Print_Y = 15.0#
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 38 '4 ■普通の産業廃棄物 【1800】 ばいじん
                            ' Case 38 gives Y 16.
                            Str_ItemName = "1800 ばいじん"
                            Sng_Print_X = 23
                            Sng_Print_Y = 16.0#
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 39 '4 ■普通の産業廃棄物 【1900】 13号廃棄物
                            ' Case 39 gives Y 17.
                            Str_ItemName = "1900 13号廃棄物"
                            Sng_Print_X = 23
                            Sng_Print_Y = 17.0#
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 40 '4 ■普通の産業廃棄物 【4000】 動物系固形不要物
                            ' Case 40 gives Y 18, the last coded row of this column.
                            Str_ItemName = "4000 動物系固形不要物"
                            Sng_Print_X = 23
                            Sng_Print_Y = 18.0#
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 41 '4 普通の産業廃棄物の追加項目1
                            ' The box for additional item 1 takes the next row, Y 19, after the
                            ' nine coded rows. Its label is the separate entry in Case 42.
                            Str_ItemName = "普通の産業廃棄物の追加項目1"
                            Sng_Print_X = 23
                            Sng_Print_Y = 19.0#
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        ' Each additional item's name prints 2 to the right of its check box on
                        ' the same row. For example, the box is at X 23 and the name at X 25, both
                        ' at Y 19.
                        Case 42
                            ' The label is ordinary data, so it keeps the reset Style_Data and a
                            ' Row_Count of 1, unlike the box it belongs to.
                            Str_ItemName = "普通の産業廃棄物の追加項目1の名前"
                            Sng_Print_X = 25
                            Sng_Print_Y = 19.0#
                            Str_SampleData = "追加項目1の名前"
                            Sng_Print_Width_Count = 9

                        Case 43 '4 普通の産業廃棄物の追加項目2
                            ' The box for additional item 2 is in the last row, Y 20. Because Case
                            ' 42 sits in between, the rule of Case minus 22 no longer holds here.
                            Str_ItemName = "普通の産業廃棄物の追加項目2"
                            Sng_Print_X = 23
                            Sng_Print_Y = 20.0#
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 44
                            ' The label for Case 43 is placed at X 25 and Y 20 with width 9, the
                            ' same as the item 1 label one row higher.
                            Str_ItemName = "普通の産業廃棄物の追加項目2の名前"
                            Sng_Print_X = 25
                            Sng_Print_Y = 20.0#
                            Str_SampleData = "追加項目2の名前"
                            Sng_Print_Width_Count = 9

                        Case 45 '4 種類(特別管理産業廃棄物)
                            ' The section-level box for specially controlled waste is 24 right of
                            ' Case 20 on the same Y 9.0. It is 4.2 right of its code column at X
                            ' 35, the same offset Case 20 has from X 11.
                            Str_ItemName = "種類(特別管理産業廃棄物)"
                            Sng_Print_X = 39.2
                            Sng_Print_Y = 9.0#
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        ' Specially controlled waste boxes form two columns, X 35 for Cases 46 to
                        ' 56 and X 47 for Cases 57 to 69, again from Y 10 to Y 20. The three
                        ' additional items fill Y 18 to 20 of the second column.
                        Case 46 '4 ■特別管理産業廃棄物 【7000】 引火性廃油
                            ' In the X 35 column, Y equals the Case number minus 36. For example,
                            ' Case 46 gives 10 and Case 56 gives 20.
                            Str_ItemName = "7000 引火性廃油"
                            Sng_Print_X = 35
                            Sng_Print_Y = 10!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 47 '4 ■特別管理産業廃棄物 【7010】 引火性廃油(有害)
                            ' Case 47 minus 36 gives Y 11.
                            Str_ItemName = "7010 引火性廃油(有害)"
                            Sng_Print_X = 35
                            Sng_Print_Y = 11!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 48 '4 ■特別管理産業廃棄物 【7100】 強酸
                            ' Case 48 gives Y 12.
                            Str_ItemName = "7100 強酸"
                            Sng_Print_X = 35
                            Sng_Print_Y = 12!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 49 '4 ■特別管理産業廃棄物 【7110】 強酸(有害)
                            ' Case 49 gives Y 13.
                            Str_ItemName = "7110 強酸(有害)"
                            Sng_Print_X = 35
                            Sng_Print_Y = 13!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 50 '4 ■特別管理産業廃棄物 【7200】 強アルカリ
                            ' Case 50 gives Y 14.
                            Str_ItemName = "7200 強アルカリ"
                            Sng_Print_X = 35
                            Sng_Print_Y = 14!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 51 '4 ■特別管理産業廃棄物 【7210】 強アルカリ(有害)
                            ' Case 51 gives Y 15.
                            Str_ItemName = "7210 強アルカリ(有害)"
                            Sng_Print_X = 35
                            Sng_Print_Y = 15!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 52 '4 ■特別管理産業廃棄物 【7300】 感染性廃棄物
                            ' Case 52 gives Y 16.
                            Str_ItemName = "7300 感染性廃棄物"
                            Sng_Print_X = 35
                            Sng_Print_Y = 16!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 53 '4 ■特別管理産業廃棄物 【7410】 PCB等
                            ' Case 53 gives Y 17.
                            Str_ItemName = "7410 PCB等"
                            Sng_Print_X = 35
                            Sng_Print_Y = 17!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 54 '4 ■特別管理産業廃棄物 【7421】 廃石綿等
                            ' Case 54 gives Y 18.
                            Str_ItemName = "7421 廃石綿等"
                            Sng_Print_X = 35
                            Sng_Print_Y = 18!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 55 '4 ■特別管理産業廃棄物 【7422】 指定下水汚泥
                            ' Case 55 gives Y 19.
                            Str_ItemName = "7422 指定下水汚泥"
                            Sng_Print_X = 35
                            Sng_Print_Y = 19!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 56 '4 ■特別管理産業廃棄物 【7423】 鉱さい(有害)
                            ' Case 56 gives Y 20, the last row of the X 35 column.
                            Str_ItemName = "7423 鉱さい(有害)"
                            Sng_Print_X = 35
                            Sng_Print_Y = 20!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 57 '4 ■特別管理産業廃棄物 【7424】 燃えがら(有害)
                            ' The X 47 column starts again at Y 10. Here Y equals the Case number
                            ' minus 47, through Case 64 at Y 17.
                            Str_ItemName = "7424 燃えがら(有害)"
                            Sng_Print_X = 47
                            Sng_Print_Y = 10!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 58 '4 ■特別管理産業廃棄物 【7425】 廃油(有害)
                            ' Case 58 minus 47 gives Y 11.
                            Str_ItemName = "7425 廃油(有害)"
                            Sng_Print_X = 47
                            Sng_Print_Y = 11!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 59 '4 ■特別管理産業廃棄物 【7426】 汚泥(有害)
                            ' Case 59 gives Y 12.
                            Str_ItemName = "7426 汚泥(有害)"
                            Sng_Print_X = 47
                            Sng_Print_Y = 12!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 60 '4 ■特別管理産業廃棄物 【7427】 廃酸(有害)
                            ' Case 60 gives Y 13.
                            Str_ItemName = "7427 廃酸(有害)"
                            Sng_Print_X = 47
                            Sng_Print_Y = 13!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 61 '4 ■特別管理産業廃棄物 【7428】 廃アルカリ(有害)
                            ' Case 61 gives Y 14.
                            Str_ItemName = "7428 廃アルカリ(有害)"
                            Sng_Print_X = 47
                            Sng_Print_Y = 14!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 62 '4 ■特別管理産業廃棄物 【7429】 ばいじん(有害)
                            ' Case 62 gives Y 15.
                            Str_ItemName = "7429 ばいじん(有害)"
                            Sng_Print_X = 47
                            Sng_Print_Y = 15!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 63 '4 ■特別管理産業廃棄物 【7430】 13号廃棄物(有害)
                            ' Case 63 gives Y 16.
                            Str_ItemName = "7430 13号廃棄物(有害)"
                            Sng_Print_X = 47
                            Sng_Print_Y = 16!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 64 '4 ■特別管理産業廃棄物 【7440】 廃水銀等
                            ' Case 64 gives Y 17, the last coded row. Rows 18 to 20 of this column
                            ' go to the additional items.
                            Str_ItemName = "7440 廃水銀等"
                            Sng_Print_X = 47
                            Sng_Print_Y = 17!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        ' Additional item names in this column start at X 49, which is 2 to the
                        ' right of the boxes at X 47, with width 9.
                        Case 65 '4 特別管理産業廃棄物の追加項目1
                            Str_ItemName = "特別管理産業廃棄物の追加項目1"
                            Sng_Print_X = 47
                            Sng_Print_Y = 18!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 66
                            ' The label for the Case 65 box, on the same Y 18.
                            Str_ItemName = "特別管理産業廃棄物の追加項目1の名前"
                            Sng_Print_X = 49
                            Sng_Print_Y = 18!
                            Str_SampleData = "追加項目1の名前"
                            Sng_Print_Width_Count = 9

                        Case 67 '4 特別管理産業廃棄物の追加項目2
                            ' Each additional box is followed by its label Case, so the box Cases
                            ' here are 65, 67 and 69 and their Y values are 18, 19 and 20.
                            Str_ItemName = "特別管理産業廃棄物の追加項目2"
                            Sng_Print_X = 47
                            Sng_Print_Y = 19!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 68
                            ' The label for the Case 67 box, on the same Y 19.
                            Str_ItemName = "特別管理産業廃棄物の追加項目2の名前"
                            Sng_Print_X = 49
                            Sng_Print_Y = 19!
                            Str_SampleData = "追加項目2の名前"
                            Sng_Print_Width_Count = 9

                        Case 69 '4 特別管理産業廃棄物の追加項目3
                            ' The box for additional item 3, in the last row, Y 20. The ordinary
                            ' waste columns have no third additional item.
                            Str_ItemName = "特別管理産業廃棄物の追加項目3"
                            Sng_Print_X = 47
                            Sng_Print_Y = 20!
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 70
                            ' The label for Case 69, and the last entry in the type box area.
                            Str_ItemName = "特別管理産業廃棄物の追加項目3の名前"
                            Sng_Print_X = 49
                            Sng_Print_Y = 20!
                            Str_SampleData = "追加項目3の名前"
                            Sng_Print_Width_Count = 9

                        ' Quantity and packing each take two rows, at Y 9.9 and 10.9. Quantity is
                        ' at X 59 and packing at X 72, both with width 12.
                        Case 71 '4 数量(及び単位)(上段)
                            ' The quantity lines use the numeric sample "9999" but a plain width
                            ' of 12, not the right-aligned setting of the year fields, so they are
                            ' stored with Left.
                            Str_ItemName = "数量(及び単位)(上段)"
                            Sng_Print_X = 59
                            Sng_Print_Y = 9.9
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 12

                        Case 72 '4 数量(及び単位)(下段)
                            ' The lower quantity line sits exactly 1.0 below Case 71, at the same
                            ' X.
                            Str_ItemName = "数量(及び単位)(下段)"
                            Sng_Print_X = 59
                            Sng_Print_Y = 10.9
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 12

                        Case 73 '4 荷姿(上段)
                            ' Packing starts 13 right of quantity (72 minus 59), on the same Y
                            ' 9.9.
                            Str_ItemName = "荷姿(上段)"
                            Sng_Print_X = 72
                            Sng_Print_Y = 9.9
                            Str_SampleData = "* 荷姿(上段) *"
                            Sng_Print_Width_Count = 12

                        Case 74 '4 荷姿(下段)
                            ' The lower packing line is at Y 10.9, level with the lower quantity
                            ' line in Case 72.
                            Str_ItemName = "荷姿(下段)"
                            Sng_Print_X = 72
                            Sng_Print_Y = 10.9
                            Str_SampleData = "* 荷姿(下段) *"
                            Sng_Print_Width_Count = 12

                        ' Placed at Y 12.8 with width 26, so it spans both the X 59 and X 72
                        ' columns used by the rows above and below.
                        Case 75 '4 産業廃棄物の名称
                            Str_ItemName = "産業廃棄物の名称"
                            Sng_Print_X = 59
                            Sng_Print_Y = 12.8
                            Str_SampleData = "* 産業廃棄物の名称 *"
                            Sng_Print_Width_Count = 26

                        Case 76 '4 有害物質等(上段)
                            ' The hazardous substance lines at Y 14.8 and 15.8 sit 2.0 and 3.0
                            ' below the waste name line at 12.8.
                            Str_ItemName = "有害物質等(上段)"
                            Sng_Print_X = 59
                            Sng_Print_Y = 14.8
                            Str_SampleData = "* 有害物質等(上段) *"
                            Sng_Print_Width_Count = 12

                        Case 77 '4 有害物質等(下段)
                            ' The second hazardous substance line is one row below Case 76, in the
                            ' same X 59 column with width 12.
                            Str_ItemName = "有害物質等(下段)"
                            Sng_Print_X = 59
                            Sng_Print_Y = 15.8
                            Str_SampleData = "* 有害物質等(下段) *"
                            Sng_Print_Width_Count = 12

                        Case 78 '4 処分方法(上段)
                            ' The disposal method uses the X 72 column on the same two rows as
                            ' Cases 76 and 77.
                            Str_ItemName = "処分方法(上段)"
                            Sng_Print_X = 72
                            Sng_Print_Y = 14.8
                            Str_SampleData = "* 処分方法(上段) *"
                            Sng_Print_Width_Count = 12

                        Case 79 '4 処分方法(下段)
                            ' The lower disposal method line at Y 15.8 is the last text row before
                            ' the check boxes that start at Y 18.2.
                            Str_ItemName = "処分方法(下段)"
                            Sng_Print_X = 72
                            Sng_Print_Y = 15.8
                            Str_SampleData = "* 処分方法(下段) *"
                            Sng_Print_Width_Count = 12

                        ' These four check boxes share the X 59 column and step by 1.0 from Y 18.2
                        ' to 21.2.
                        Case 80 '4 水銀使用製品産業廃棄物
                            Str_ItemName = "水銀使用製品産業廃棄物"
                            Sng_Print_X = 59
                            Sng_Print_Y = 18.2
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 81 '4 水銀含有ばいじん等
                            ' The second box of the group, at Y 19.2, one row below Case 80.
                            Str_ItemName = "水銀含有ばいじん等"
                            Sng_Print_X = 59
                            Sng_Print_Y = 19.2
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 82 '4 石綿含有産業廃棄物
                            ' The third box, at Y 20.2.
                            Str_ItemName = "石綿含有産業廃棄物"
                            Sng_Print_X = 59
                            Sng_Print_Y = 20.2
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 83 '4 特定産業廃棄物
                            ' The fourth box, at Y 21.2. It is the lowest entry of the X 59 column
                            ' before the remarks at Y 23.0.
                            Str_ItemName = "特定産業廃棄物"
                            Sng_Print_X = 59
                            Sng_Print_Y = 21.2
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        ' The remarks field uses three rows at Y 23.0, 24.0 and 25.0, each with
                        ' width 23 from X 59.
                        Case 84 '4 備考・通信欄(上段)
                            Str_ItemName = "備考・通信欄(上段)"
                            Sng_Print_X = 59
                            Sng_Print_Y = 23.0#
                            Str_SampleData = "* 備考・通信欄(上段) *"
                            Sng_Print_Width_Count = 23

                        Case 85 '4 備考・通信欄(中段)
                            ' The middle remarks line is 1.0 below the upper line, with the same
                            ' width 23.
                            Str_ItemName = "備考・通信欄(中段)"
                            Sng_Print_X = 59
                            Sng_Print_Y = 24.0#
                            Str_SampleData = "* 備考・通信欄(中段) *"
                            Sng_Print_Width_Count = 23

                        Case 86 '4 備考・通信欄(下段)
                            ' The lowest remarks line at Y 25.0 closes the waste block that starts
                            ' with the header in Case 19.
                            Str_ItemName = "備考・通信欄(下段)"
                            Sng_Print_X = 59
                            Sng_Print_Y = 25.0#
                            Str_SampleData = "* 備考・通信欄(下段) *"
                            Sng_Print_Width_Count = 23

                        ' Header for Cases 88 to 91, which combine two check boxes at X 11 with
                        ' two text lines at X 28.
                        Case 87 '4 ----------------------------------------------------
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "中間処理産業廃棄物"
                        ' The two choice boxes sit at X 11 at Y 21.8 and 22.8. The text lines at X
                        ' 28 sit 0.1 higher, at Y 21.7 and 22.7.
                        Case 88 '5 帳簿記載のとおり
                            Str_ItemName = "帳簿記載のとおり"
                            Sng_Print_X = 11
                            Sng_Print_Y = 21.8
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 89 '5 当欄記載のとおり
                            ' The second choice box, 1.0 below Case 88, with the same box size.
                            Str_ItemName = "当欄記載のとおり"
                            Sng_Print_X = 11
                            Sng_Print_Y = 22.8
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 90 '5 管理票交付者(処分委託者)の氏名又は名称
                            ' Width 56 from X 28, one row for the name line of this block.
                            Str_ItemName = "管理票交付者(処分委託者)の氏名又は名称"
                            Sng_Print_X = 28
                            Sng_Print_Y = 21.7
                            Str_SampleData = "* 管理票交付者 *"
                            Sng_Print_Width_Count = 56

                        Case 91 '5 管理票の交付番号(登録番号)
                            ' The sample is ten digits, but this entry uses a plain width of 56
                            ' instead of a fixed input count like Case 4.
                            Str_ItemName = "管理票の交付番号(登録番号)"
                            Sng_Print_X = 28
                            Sng_Print_Y = 22.7
                            Str_SampleData = "9999999999"
                            Sng_Print_Width_Count = 56

                        ' Header for Cases 93 to 97, a second pair of boxes with name, address and
                        ' phone lines at X 28.
                        Case 92 '6 ----------------------------------------------------
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "最終処分の場所"
                        ' The two choice boxes at X 11, Y 24.8 and 25.8, share rows with the
                        ' location and phone lines at X 28.
                        Case 93 '6 委託契約書記載のとおり
                            Str_ItemName = "委託契約書記載のとおり"
                            Sng_Print_X = 11
                            Sng_Print_Y = 24.8
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 94 '6 当欄記載のとおり
                            ' The second box, at Y 25.8, level with the phone line in Case 97.
                            Str_ItemName = "当欄記載のとおり"
                            Sng_Print_X = 11
                            Sng_Print_Y = 25.8
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 0.8
                            Sng_Print_Row_Count = 0.6
                            Sng_Print_Width_Space = 0.4
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        Case 95 '6 最終処分の場所 名称
                            ' The name line at Y 23.8 is one row above the first box at 24.8, so
                            ' the name, address and phone lines occupy Y 23.8, 24.8 and 25.8.
                            Str_ItemName = "名称"
                            Sng_Print_X = 28
                            Sng_Print_Y = 23.8
                            Str_SampleData = "* 最終処分場所名 *"
                            Sng_Print_Width_Count = 56

                        Case 96 '6 最終処分の場所 所在地
                            ' The address line shares Y 24.8 with the Case 93 box.
                            Str_ItemName = "所在地"
                            Sng_Print_X = 28
                            Sng_Print_Y = 24.8
                            Str_SampleData = "* 最終処分場所の所在地 *"
                            Sng_Print_Width_Count = 56

                        Case 97 '6 最終処分の場所 電話番号
                            ' This phone line keeps the full width 56 of the lines above, unlike
                            ' the phone fields of the other blocks, which use 14 or 15.
                            Str_ItemName = "電話番号"
                            Sng_Print_X = 28
                            Sng_Print_Y = 25.8
                            Str_SampleData = "000-000-0000"
                            Sng_Print_Width_Count = 56

                        ' Header for Cases 99 to 103, the carrier block. Its X positions 12, 16
                        ' and 31 are reused by the disposal contractor block in Cases 111 to 115.
                        Case 98 '7 ----------------------------------------------------
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "運搬受託者"
                        ' Carrier and destination blocks mirror each other. Name and address lines
                        ' start at X 12 and X 52 with width 31, and the postcode and phone lines
                        ' sit 1.1 below the name.
                        Case 99 '7 名称
                            Str_ItemName = "名称"
                            Sng_Print_X = 12
                            Sng_Print_Y = 27.7
                            Str_SampleData = "* 運搬受託者名 *"
                            Sng_Print_Width_Count = 31

                        Case 100 '7 郵便番号
                            ' The postcode is 4 right of the name column at X 12, the same offset
                            ' the generator postcode has in Case 9.
                            Str_ItemName = "郵便番号"
                            Sng_Print_X = 16
                            Sng_Print_Y = 28.8
                            Str_SampleData = "999-9999"

                        Case 101 '7 電話番号
                            ' The phone is at X 31 here, while the generator block uses X 30. The
                            ' width is 14.
                            Str_ItemName = "電話番号"
                            Sng_Print_X = 31
                            Sng_Print_Y = 28.8
                            Str_SampleData = "000-000-0000"
                            Sng_Print_Width_Count = 14

                        Case 102 '7 住所(上段)
                            ' The address lines at Y 29.8 and 30.8 sit 1.0 and 2.0 below the
                            ' postcode row at 28.8.
                            Str_ItemName = "住所(上段)"
                            Sng_Print_X = 12
                            Sng_Print_Y = 29.8
                            Str_SampleData = "* 運搬受託者の住所(上段) *"
                            Sng_Print_Width_Count = 31

                        Case 103 '7 住所(下段)
                            ' The lower address line, at the same X 12 and width 31 as the name
                            ' line.
                            Str_ItemName = "住所(下段)"
                            Sng_Print_X = 12
                            Sng_Print_Y = 30.8
                            Str_SampleData = "* 運搬受託者の住所(下段) *"
                            Sng_Print_Width_Count = 31

                        ' Header for Cases 105 to 109, the destination block, placed beside the
                        ' carrier block on the same rows.
                        Case 104 '8 ----------------------------------------------------
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "運搬先の事業場(処分事業場)"
                        Case 105 '8 名称
                            ' X 52 is 40 right of the carrier name at X 12, on the same Y 27.7.
                            Str_ItemName = "名称"
                            Sng_Print_X = 52
                            Sng_Print_Y = 27.7
                            Str_SampleData = "* 運搬先の事業場の名称 *"
                            Sng_Print_Width_Count = 31

                        Case 106 '8 郵便番号
                            ' The postcode sits at X 57, 5 right of the block's name column.
                            Str_ItemName = "郵便番号"
                            Sng_Print_X = 57
                            Sng_Print_Y = 28.8
                            Str_SampleData = "999-9999"

                        Case 107 '8 電話番号
                            ' The phone is at X 71, the same X as the site phone in Case 16.
                            Str_ItemName = "電話番号"
                            Sng_Print_X = 71
                            Sng_Print_Y = 28.8
                            Str_SampleData = "000-000-0000"
                            Sng_Print_Width_Count = 14

                        Case 108 '8 所在地(上段)
                            ' The upper address line at Y 29.8, level with the carrier address in
                            ' Case 102.
                            Str_ItemName = "所在地(上段)"
                            Sng_Print_X = 52
                            Sng_Print_Y = 29.8
                            Str_SampleData = "* 運搬先の事業場所在地(上段) *"
                            Sng_Print_Width_Count = 31

                        Case 109 '8 所在地(下段)
                            ' The lower address line at Y 30.8, the last row before the disposal
                            ' contractor block.
                            Str_ItemName = "所在地(下段)"
                            Sng_Print_X = 52
                            Sng_Print_Y = 30.8
                            Str_SampleData = "* 運搬先の事業場所在地(下段) *"
                            Sng_Print_Width_Count = 31

                        ' Header for Cases 111 to 115. Their X positions repeat the carrier
                        ' block's 12, 16 and 31, and every Y moves down by 4.9: 27.7 to 32.6, 28.8
                        ' to 33.7, 29.8 to 34.7 and 30.8 to 35.7.
                        Case 110 '9 ----------------------------------------------------
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "処分受託者"
                        Case 111 '9 名称
                            ' 32.6 is the carrier name row 27.7 plus 4.9.
                            Str_ItemName = "名称"
                            Sng_Print_X = 12
                            Sng_Print_Y = 32.6
                            Str_SampleData = "* 処分受託者の名称 *"
                            Sng_Print_Width_Count = 31

                        Case 112 '9 郵便番号
                            ' 33.7 is the name row plus 1.1, the same gap as in the carrier block.
                            Str_ItemName = "郵便番号"
                            Sng_Print_X = 16
                            Sng_Print_Y = 33.7
                            Str_SampleData = "999-9999"

                        Case 113 '9 電話番号
                            ' Phone at X 31 with width 14, matching Case 101.
                            Str_ItemName = "電話番号"
                            Sng_Print_X = 31
                            Sng_Print_Y = 33.7
                            Str_SampleData = "000-000-0000"
                            Sng_Print_Width_Count = 14

                        Case 114 '9 住所(上段)
                            ' The upper address line at Y 34.7.
                            Str_ItemName = "住所(上段)"
                            Sng_Print_X = 12
                            Sng_Print_Y = 34.7
                            Str_SampleData = "* 処分受託者の住所(上段) *"
                            Sng_Print_Width_Count = 31

                        Case 115 '9 住所(下段)
                            ' The lower address line at Y 35.7.
                            Str_ItemName = "住所(下段)"
                            Sng_Print_X = 12
                            Sng_Print_Y = 35.7
                            Str_SampleData = "* 処分受託者の住所(下段) *"
                            Sng_Print_Width_Count = 31

                        ' Header for Cases 117 to 121. They mirror the destination block at X 52,
                        ' 57 and 71 and are also moved down by 4.9.
                        Case 116 '10 ----------------------------------------------------
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "積替え又は保管"
                        Case 117 '10 名称
                            ' Level with the disposal contractor name in Case 111, at X 52.
                            Str_ItemName = "名称"
                            Sng_Print_X = 52
                            Sng_Print_Y = 32.6
                            Str_SampleData = "* 積替え又は保管の名称 *"
                            Sng_Print_Width_Count = 31

                        Case 118 '10 郵便番号
                            ' The postcode at X 57 and Y 33.7, shifted 4.9 below Case 106.
                            Str_ItemName = "郵便番号"
                            Sng_Print_X = 57
                            Sng_Print_Y = 33.7
                            Str_SampleData = "999-9999"

                        Case 119 '10 電話番号
                            ' Phone at X 71 with width 14.
                            Str_ItemName = "電話番号"
                            Sng_Print_X = 71
                            Sng_Print_Y = 33.7
                            Str_SampleData = "000-000-0000"
                            Sng_Print_Width_Count = 14

                        Case 120 '10 所在地(上段)
                            ' The upper address line at Y 34.7, the same row as Case 114.
                            Str_ItemName = "所在地(上段)"
                            Sng_Print_X = 52
                            Sng_Print_Y = 34.7
                            Str_SampleData = "積替え又は保管の所在地(上段)"
                            Sng_Print_Width_Count = 31

                        Case 121 '10 所在地(下段)
                            ' The lower address line at Y 35.7, the last row before the transport
                            ' record block.
                            Str_ItemName = "所在地(下段)"
                            Sng_Print_X = 52
                            Sng_Print_Y = 35.7
                            Str_SampleData = "積替え又は保管の所在地(下段)"
                            Sng_Print_Width_Count = 31

                        ' Header for Cases 123 to 128: two name rows at X 21, the end date at X
                        ' 59.5 to 66.7, and the collected amount at X 75.5.
                        Case 122 '11 ----------------------------------------------------
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "運搬の受託"
                        Case 123 '11 受託者の氏名
                            ' The name rows at Y 37.0 and 38.0 start at X 21 with width 26.
                            Str_ItemName = "受託者の氏名"
                            Sng_Print_X = 21
                            Sng_Print_Y = 37.0#
                            Str_SampleData = "受託者の氏名"
                            Sng_Print_Width_Count = 26

                        Case 124 '11 運搬担当者の氏名
                            ' Second name row, 1.0 below Case 123.
                            Str_ItemName = "運搬担当者の氏名"
                            Sng_Print_X = 21
                            Sng_Print_Y = 38.0#
                            Str_SampleData = "運搬担当者の氏名"
                            Sng_Print_Width_Count = 26

                        ' End-date years are width 4 and right-aligned, like the issue year.
                        ' Months and days use a plain width of 1.5 instead of a fixed input count,
                        ' so they are not split into positions.
                        Case 125 '11 運搬終了年
                            Str_ItemName = "運搬終了年"
                            Sng_Print_X = 59.5
                            Sng_Print_Y = 38.3
                            Str_SampleData = "9999"
                            Int_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4
                            Int_Print_Width_Align = NSDClass.NSD_HorizontalAlignment.Right

                        Case 126 '11 運搬終了月
                            Str_ItemName = "運搬終了月"
                            ' Month and day here are 2.4 apart (64.3 and 66.7). In the final
                            ' disposal date below they are 2.0 apart (80.5 and 82.5).
                            Sng_Print_X = 64.3
                            Sng_Print_Y = 38.3
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5

                        Case 127 '11 運搬終了日
                            ' The day sits 2.4 right of the month, with the same width 1.5.
                            Str_ItemName = "運搬終了日"
                            Sng_Print_X = 66.7
                            Sng_Print_Y = 38.3
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5

                        ' Placed at Y 38.0 on the name row, while the end date above sits 0.3
                        ' lower at Y 38.3.
                        Case 128 '11 有価物拾集量
                            Str_ItemName = "有価物拾集量"
                            Sng_Print_X = 75.5
                            Sng_Print_Y = 38.0#
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 9

                        ' Header for Cases 130 to 137. Its rows sit 2.5 below the transport block:
                        ' names from 37.0 to 39.5 and dates from 38.3 to 40.8, with the same X
                        ' values 21, 59.5, 64.3 and 66.7.
                        Case 129 '12 ----------------------------------------------------
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "処分の委託"
                        Case 130 '12 受託者の氏名
                            ' 39.5 is the transport name row 37.0 plus 2.5.
                            Str_ItemName = "受託者の氏名"
                            Sng_Print_X = 21
                            Sng_Print_Y = 39.5
                            Str_SampleData = "* 受託者名 *"
                            Sng_Print_Width_Count = 26

                        Case 131 '12 処分担当者の氏名
                            ' The second name row is at 40.5, 1.0 below Case 130.
                            Str_ItemName = "処分担当者の氏名"
                            Sng_Print_X = 21
                            Sng_Print_Y = 40.5
                            Str_SampleData = "* 処分担当者名 *"
                            Sng_Print_Width_Count = 26

                        Case 132 '12 処分終了年
                            ' A width-style year, right-aligned like Case 125, at the same X 59.5.
                            Str_ItemName = "処分終了年"
                            Sng_Print_X = 59.5
                            Sng_Print_Y = 40.8
                            Str_SampleData = "9999"
                            Int_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4
                            Int_Print_Width_Align = NSDClass.NSD_HorizontalAlignment.Right

                        Case 133 '12 処分終了月
                            ' The month sits 4.8 right of the year (64.3 minus 59.5).
                            Str_ItemName = "処分終了月"
                            Sng_Print_X = 64.3
                            Sng_Print_Y = 40.8
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5

                        Case 134 '12 処分終了日
                            ' The day sits 2.4 right of the month, as in Case 127.
                            Str_ItemName = "処分終了日"
                            Sng_Print_X = 66.7
                            Sng_Print_Y = 40.8
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5

                        ' The final disposal date shares Y 40.8 with the disposal end date and
                        ' starts at X 75.5, where the year is width 4 and right-aligned.
                        Case 135 '12 最終処分終了年
                            Str_ItemName = "最終処分終了年"
                            Sng_Print_X = 75.5
                            Sng_Print_Y = 40.8
                            Str_SampleData = "9999"
                            Int_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4
                            Int_Print_Width_Align = NSDClass.NSD_HorizontalAlignment.Right

                        Case 136 '12 最終処分終了月
                            ' The month sits 5.0 right of the year at 75.5, while the end dates
                            ' use 4.8.
                            Str_ItemName = "最終処分終了月"
                            Sng_Print_X = 80.5
                            Sng_Print_Y = 40.8
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5

                        Case 137 '12 最終処分終了日
                            ' The day sits 2.0 right of the month, and all three date parts share
                            ' Y 40.8.
                            Str_ItemName = "最終処分終了日"
                            Sng_Print_X = 82.5
                            Sng_Print_Y = 40.8
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5

                        ' Header for Cases 139 to 141, three lines at X 12 with width 48.
                        Case 138 '13 ----------------------------------------------------
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "最終処分を行った場所"
                        ' The final disposal location lines all start at X 12 with width 48 and
                        ' step by 1.0 from Y 42.6.
                        Case 139 '13 名称
                            Str_ItemName = "名称"
                            Sng_Print_X = 12
                            Sng_Print_Y = 42.6
                            Str_SampleData = "* 最終処分場所名 *"
                            Sng_Print_Width_Count = 48

                        Case 140 '13 住所
                            ' The address line at Y 43.6, one row below the name.
                            Str_ItemName = "住所"
                            Sng_Print_X = 12
                            Sng_Print_Y = 43.6
                            Str_SampleData = "* 最終処分場所の住所 *"
                            Sng_Print_Width_Count = 48

                        Case 141 '13 電話番号
                            ' The phone keeps the width 48 of the lines above instead of the 14 or
                            ' 15 used by the phone lines of other blocks.
                            Str_ItemName = "電話番号"
                            Sng_Print_X = 12
                            Sng_Print_Y = 44.6
                            Str_SampleData = "000-000-0000"
                            Sng_Print_Width_Count = 48

                        ' Header for Cases 143 to 151, three date rows, each made of a year, a
                        ' month and a day.
                        Case 142 '14 ----------------------------------------------------
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "照合確認"
                        ' The three check dates B2, D and E share X 71, 77.5 and 81.5 and differ
                        ' only in Y: 42.4, 44.2 and 45.9.
                        Case 143 '14 B2票(年)
                            Str_ItemName = "B2票(年)"
                            Sng_Print_X = 71
                            Sng_Print_Y = 42.4
                            Str_SampleData = "9999"
                            Int_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4
                            Int_Print_Width_Align = NSDClass.NSD_HorizontalAlignment.Right

                        ' Months and days here use width 2, wider than the 1.5 of the end dates
                        ' above.
                        Case 144 '14 B2票(月)
                            Str_ItemName = "B2票(月)"
                            Sng_Print_X = 77.5
                            Sng_Print_Y = 42.4
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 2

                        Case 145 '14 B2票(日)
                            ' The day sits 4.0 right of the month at 77.5, and the month sits 6.5
                            ' right of the year at 71.
                            Str_ItemName = "B2票(日)"
                            Sng_Print_X = 81.5
                            Sng_Print_Y = 42.4
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 2

                        Case 146 '14 D 票(年)
                            ' The D row is 1.8 below the B2 row (44.2 minus 42.4).
                            Str_ItemName = "D 票(年)"
                            Sng_Print_X = 71
                            Sng_Print_Y = 44.2
                            Str_SampleData = "9999"
                            Int_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4
                            Int_Print_Width_Align = NSDClass.NSD_HorizontalAlignment.Right

                        Case 147 '14 D 票(月)
                            ' Same X 77.5 and width 2 as the B2 month.
                            Str_ItemName = "D 票(月)"
                            Sng_Print_X = 77.5
                            Sng_Print_Y = 44.2
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 2

                        Case 148 '14 D 票(日)
                            ' Same X 81.5 as the B2 day.
                            Str_ItemName = "D 票(日)"
                            Sng_Print_X = 81.5
                            Sng_Print_Y = 44.2
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 2

                        Case 149 '14 E 票(年)
                            ' The E row is 1.7 below the D row (45.9 minus 44.2).
                            Str_ItemName = "E 票(年)"
                            Sng_Print_X = 71
                            Sng_Print_Y = 45.9
                            Str_SampleData = "9999"
                            Int_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4
                            Int_Print_Width_Align = NSDClass.NSD_HorizontalAlignment.Right

                        Case 150 '14 E 票(月)
                            ' Same X 77.5 and width 2 as the rows above.
                            Str_ItemName = "E 票(月)"
                            Sng_Print_X = 77.5
                            Sng_Print_Y = 45.9
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 2

                        Case 151 '14 E 票(日)
                            ' The last Case. Its number must equal the ReDim upper bound, so
                            ' adding an entry means adding Case 152 and raising the ReDim to 152
                            ' together.
                            Str_ItemName = "E 票(日)"
                            Sng_Print_X = 81.5
                            Sng_Print_Y = 45.9
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 2

                        ' The first number without a Case ends the fill. This is reached at 152,
                        ' just past the array's upper bound.
                        Case Else
                            ' Jumps past the store below, so no write to index 152 is attempted.
                            ' Without this exit, that write would raise IndexOutOfRangeException,
                            ' which the empty Catch would swallow.
                            Exit Do
                    End Select

                    ' A new item is created each pass, so no two entries share one ItemInfo
                    ' object.
                    ClsRef_PPI.EntryItems(Int_PageNO) = New NSDPrinterPrintInfo.NSDPPI_ItemInfo
                    ' With evaluates EntryItems(Int_PageNO) once, so every assignment inside goes
                    ' to the item created on the line above.
                    With ClsRef_PPI.EntryItems(Int_PageNO)
                        .Str_ItemName = Str_ItemName
                        .Int_ItemStyle = Int_ItemStyle
                        ' False for the section headers and for Case 4, and True for every other
                        ' entry.
                        .Bln_Print = Bln_Print
                        .Sng_Print_X = Sng_Print_X
                        .Sng_Print_Y = Sng_Print_Y
                        .Sng_Print_Hosei_X = Sng_Print_Hosei_X
                        .Sng_Print_Hosei_Y = Sng_Print_Hosei_Y
                        ' Style_FixInputCount only for Cases 2 to 5. Every other entry stores
                        ' Style_Width.
                        .Int_HorizontalSettingStyle = Int_HorizontalSettingStyle
                        .Sng_Print_Width_Count = Sng_Print_Width_Count
                        .Int_Print_Width_Align = Int_Print_Width_Align
                        ' Nonzero only for Cases 2, 3 and 5.
                        .Int_Print_FixCount = Int_Print_FixCount
                        .Int_Print_FixCount_Align = Int_Print_FixCount_Align
                        .Sng_Print_Width_Space = Sng_Print_Width_Space
                        ' 0.6 for the check boxes and 1 for every other entry.
                        .Sng_Print_Row_Count = Sng_Print_Row_Count
                        .Int_Print_Row_Align = Int_Print_Row_Align

                        ' Checks for Nothing first, because calling Clone on Nothing would throw
                        ' NullReferenceException.
                        If Cls_Font Is Nothing Then
                            .Cls_Font = Nothing
                        Else
                            ' Each entry gets the result of its own Clone call rather than the
                            ' loop variable itself.
                            .Cls_Font = Cls_Font.Clone
                        End If
                        ' Stored as it is, so the Nothing sample of a header entry stays Nothing
                        ' in the item.
                        .Str_SampleData = Str_SampleData
                    End With

                    ' Advancing past 151 leads to Case Else.
                    Int_PageNO += 1
                Loop

            Catch ex As Exception

            End Try
        End Sub
    End Class

End Class

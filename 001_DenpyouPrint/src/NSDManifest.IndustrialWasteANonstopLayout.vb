' Builds the default print layout for one manifest form by filling a layout object's EntryItems
' array with 168 item descriptors. Each descriptor holds a field's name, drawing style, position,
' width rule, alignment, spacing, row count, optional font and sample text. A loop walks slot
' indexes 0 to 167, and a Select Case on the index picks the values for that slot, starting from
' defaults declared fresh on each pass; the With block then copies them into a new item at that
' index. Items are identified by slot index, because neither the order of the cases in the source
' nor the item names are unique. The only font taken from the layout's shared Cls_AllFont reaches
' an item through Clone calls, and any exception inside the Try is caught and dropped.
Imports System.Xml.Serialization

Imports NSD.PDFPageFullScan.PDF_PageFullScan

Partial Public Class NSDManifest
    Implements ICloneable


    Partial Public Class NSDManifest_IndustrialWaste_A_Nonstop
        Implements IDisposable


        '''' <summary>
        '''' 印刷対象項目の初期値を設定します.
        '''' </summary>
        '''' <param name="ClsRef_PPI"></param>
        '''' <remarks></remarks>
        Public Sub Init_ManifestIndustrialWaste_A_Nonstop_Data_Item(ByRef ClsRef_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo)

            ' The parameter is ByRef, so when the caller passes Nothing the layout created below
            ' is written back to the caller's variable. Every step runs inside this Try, and its
            ' Catch has an empty body. A failure at some slot therefore returns normally: earlier
            ' slots are built, the failing slot may hold a partly filled item, and later slots
            ' stay Nothing as the ReDim left them. The caller gets no exception or return value to
            ' tell it this happened.
            Try

                ' A Nothing argument is replaced by a fresh layout, whose Cls_AllFont is checked
                ' before it is used. An existing layout is reused. Within it, this method assigns
                ' only EntryItems and reads only Cls_AllFont.
                If ClsRef_PPI Is Nothing Then ClsRef_PPI = New NSDPrinterPrintInfo.NSD_P_LayoutInfo()

                ' The slot count sets the array bound and the loop range together. The highest
                ' index with its own Case is 167, which equals ITEM_MAX_COUNT - 1. Adding a field
                ' means raising this number and adding a Case for the new index in the same
                ' change; otherwise the Case Else at the bottom ends the method at the new index.
                Dim ITEM_MAX_COUNT As Integer = 168
                ' ReDim without Preserve discards any items the layout already held, so calling
                ' this method again resets adjusted positions, print flags or fonts to the values
                ' below. The resulting array has bounds 0 to 167, 168 slots in all, each Nothing
                ' until the loop fills it.
                ReDim ClsRef_PPI.EntryItems(ITEM_MAX_COUNT - 1)

                ' BaseFontSet is read only by slot 4. Every other slot leaves MY_Font as Nothing
                ' and stores no font of its own, so a missing Cls_AllFont affects only that one
                ' slot.
                Dim BaseFontSet As New NSDClass.NSD_FontInfo.NSDFontInfo()
                ' Items work from a copy of Cls_AllFont, so a per-slot size change, as in slot
                ' 4, cannot alter the shared font. If Cls_AllFont is Nothing the new default
                ' font above is used as the base instead.
                If ClsRef_PPI.Cls_AllFont IsNot Nothing Then BaseFontSet = ClsRef_PPI.Cls_AllFont.Clone

                'データ書込処理
                For i As Integer = 0 To ITEM_MAX_COUNT - 1

                    ' All of these locals are declared inside the loop body with initialisers, so
                    ' they are reset on each pass and a value chosen for one slot never carries
                    ' into the next. Each Case therefore assigns only what differs from these
                    ' defaults. Bln_Print stays True unless a Case sets it False, which happens
                    ' for the fourteen group-header slots and for slot 4.
                    Dim MY_Bln_Print As Boolean = True
                    ' Every Case assigns a name, so none stays Nothing. Names are not unique: 名称,
                    ' 郵便番号, 電話番号, 住所(上段) and 斜線 appear in several groups, and slots 165 to 167
                    ' reuse the exact names of slots 83 to 85.
                    Dim My_Str_Name As String = Nothing
                    ' Style_Data is kept by plain text fields. Cases switch to Style_Name for the
                    ' group headers, to Style_PrintCheckMark for the single-character mark slots,
                    ' and to Style_PrintX_Mark for the slots whose names end in 斜線 or 斜線2.
                    Dim MY_Int_Style As NSDClass.NSD_PrintOutItem_Style = NSDClass.NSD_PrintOutItem_Style.Style_Data
                    ' Headers keep X and Y at 0.0. Elsewhere, fields stacked in one column step by
                    ' 1.0 in Y. For example, the check column at X 11.0 runs from Y 10.0 for slot
                    ' 21 down to Y 20.0 for slot 31, eleven rows for eleven slots.
                    Dim MY_Sng_Print_X As Single = 0.0F
                    Dim MY_Sng_Print_Y As Single = 0.0F
                    ' Only slots 2, 3, 4 and 5 choose Style_FixInputCount; all others keep
                    ' Style_Width. Slots 2, 3 and 5 also set a fix count and its alignment, while
                    ' slot 4 sets only the style and a spacing.
                    Dim MY_Int_Hosei_Style As NSDClass.NSD_Print_Horizontal_Setting_Style = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                    ' The width count stays 0.0 wherever a Case sets none. This covers the
                    ' headers, the fixed-count slots 2 to 5, and the 郵便番号 slots 9, 15, 101, 108,
                    ' 115 and 122, which set a position and sample but no width.
                    Dim MY_Sng_Width_Count As Single = 0.0F
                    ' Right alignment is chosen only for the four-digit year slots 1, 130, 138,
                    ' 141, 149, 152 and 155. Each of these has width count 4.0, the same as the
                    ' length of its four-character sample "9999".
                    Dim MY_Int_Align As NSDClass.NSD_HorizontalAlignment = NSDClass.NSD_HorizontalAlignment.Left
                    ' Fix count and its alignment keep 0 and Left except in slots 2 and 3, which
                    ' use count 2, and slot 5, which uses count 8; all three right-align within
                    ' that count. Slot 5's sample "01234567" has exactly eight characters,
                    ' matching its count.
                    Dim MY_Int_Fix_Count As Integer = 0
                    Dim MY_Int_Fix_Align As NSDClass.NSD_HorizontalAlignment = NSDClass.NSD_HorizontalAlignment.Left
                    ' Spacing varies by kind of slot. It is 1.0 for the fixed-count slots 2, 3 and
                    ' 5, 1.5 for slot 4, 0.4 for every check-mark slot and 0.5 for every 斜線 slot.
                    ' Plain text fields and headers keep 0.0.
                    Dim MY_Sng_Space As Single = 0.0F
                    ' The row count defaults to one. Check-mark slots reduce it to 0.6. The 斜線
                    ' slots raise it according to the area they cover, from 1.9 for the two name
                    ' areas near the bottom up to 9.3 for slot 164.
                    Dim My_Sng_Row_Count As Single = 1.0F
                    ' No Case changes the vertical alignment, so every stored item has Top.
                    Dim My_Int_Row_Align As NSDClass.NSD_VerticalAlignment = NSDClass.NSD_VerticalAlignment.Top
                    ' Sub-style 1 is set only by the eleven 斜線 slots (77, 82, 164, 89, 158, 99,
                    ' 106, 113, 120, 127 and 135); every other item stores 0.
                    Dim MY_Int_SubStyle As Integer = 0
                    ' No Case assigns either offset, so every item is stored with
                    ' Sng_Print_Hosei_X and Sng_Print_Hosei_Y at 0.0. These offsets are kept apart
                    ' from Sng_Print_X and Sng_Print_Y rather than folded into them.
                    Dim My_Sng_Hosei_X As Single = 0.0F
                    Dim My_Sng_Hosei_Y As Single = 0.0F
                    ' Every slot but 4 leaves this Nothing, and a Nothing here becomes a Nothing
                    ' Cls_Font on the stored item.
                    Dim MY_Font As NSDClass.NSD_FontInfo.NSDFontInfo = Nothing
                    ' Sample text is copied to Str_SampleData exactly as written in the Case.
                    ' Headers leave it Nothing, and every check-mark and 斜線 slot stores "1".
                    Dim MY_Str_SampleData As String = Nothing

                    ' Cases are matched by value, so their order in the source has no effect on
                    ' the result. Slots 159, 164, 160 to 163, 165 to 167 and 158 appear next to
                    ' related fields rather than in numeric order, yet each still fills only its
                    ' own index in EntryItems.
                    Select Case i


                        ' Slot 0 is the first of fourteen group-header slots; the others are 7,
                        ' 13, 19, 86, 92, 98, 105, 112, 119, 126, 134, 144 and 148. Each header
                        ' comes just before the data slots whose trailing comments carry the same
                        ' path segment. Slot 0 itself heads slots 1 to 6.
                        Case 0 'N_M_F/MainPrint/交付情報/@名称 <ViewStatus & PrintStatus & PrintEnable>
                            ' With printing off and Style_Name set, a header stores only its name.
                            ' X, Y, width count and sample keep their defaults of 0.0, 0.0, 0.0
                            ' and Nothing.
                            MY_Bln_Print = False
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            My_Str_Name = "交付情報"

                            'MainPrint 
                        Case 1 'N_M_F/MainPrint/年/年 <ViewStatus & PrintStatus & PrintEnable>
                            ' The year uses Style_Width with width count 4.0 and right alignment.
                            ' The month and day that follow on the same Y 2.9 line use a fixed
                            ' count of 2 instead, so the date mixes two width rules.
                            My_Str_Name = "年"
                            MY_Sng_Print_X = 11.5!
                            MY_Sng_Print_Y = 2.9!
                            MY_Str_SampleData = "9999"
                            MY_Int_Hosei_Style = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            MY_Sng_Width_Count = 4.0!
                            MY_Int_Align = NSDClass.NSD_HorizontalAlignment.Right
                            'MainPrint 
                        Case 2 'N_M_F/MainPrint/月/月 <ViewStatus & PrintStatus & PrintEnable>
                            ' The month uses Style_FixInputCount with count 2, right alignment and
                            ' spacing 1.0. Across the top line X goes from the year's 11.5 to the
                            ' month's 16.8, a gap of 5.3.
                            My_Str_Name = "月"
                            MY_Sng_Print_X = 16.8!
                            MY_Sng_Print_Y = 2.9!
                            MY_Str_SampleData = "99"
                            MY_Int_Hosei_Style = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            MY_Int_Fix_Count = 2
                            MY_Int_Fix_Align = NSDClass.NSD_HorizontalAlignment.Right
                            MY_Sng_Space = 1.0!
                            'MainPrint 
                        Case 3 'N_M_F/MainPrint/日/日 <ViewStatus & PrintStatus & PrintEnable>
                            ' The day repeats the month's settings apart from X 19.9, which is 3.1
                            ' to the right of the month's 16.8.
                            My_Str_Name = "日"
                            MY_Sng_Print_X = 19.9!
                            MY_Sng_Print_Y = 2.9!
                            MY_Str_SampleData = "99"
                            MY_Int_Hosei_Style = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            MY_Int_Fix_Count = 2
                            MY_Int_Fix_Align = NSDClass.NSD_HorizontalAlignment.Right
                            MY_Sng_Space = 1.0!
                            'MainPrint 
                        Case 4 'N_M_F/MainPrint/交付番号/@名称 <PrintStatus & PrintDisable & Rotation>
                            ' Slot 4 is the only data slot with printing switched off and the only
                            ' slot that carries its own font. It sits at Y 2.2, which is 0.7 above
                            ' the other top-line fields at Y 2.9.
                            My_Str_Name = "交付番号"
                            MY_Bln_Print = False
                            MY_Sng_Print_X = 28.0!
                            MY_Sng_Print_Y = 2.2!
                            MY_Str_SampleData = "99999999999"
                            MY_Int_Hosei_Style = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            MY_Sng_Space = 1.5!
                            MY_Font = New NSDClass.NSD_FontInfo.NSDFontInfo()
                            MY_Font = BaseFontSet.Clone()
                            ' The size 18.0 is set on this slot's own copy only. At the end of the
                            ' pass the stored item receives a further Clone of this copy.
                            MY_Font.FontSize = 18.0!

                            'MainPrint 
                        Case 5 'N_M_F/MainPrint/整理番号/整理番号 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' This slot uses a fixed count of 8 with right alignment and spacing
                            ' 1.0, on the same Y 2.9 line as the date fields, at X 50.0.
                            My_Str_Name = "整理番号"
                            MY_Sng_Print_X = 50.0!
                            MY_Sng_Print_Y = 2.9!
                            MY_Str_SampleData = "01234567"
                            MY_Int_Hosei_Style = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            MY_Int_Fix_Count = 8
                            MY_Int_Fix_Align = NSDClass.NSD_HorizontalAlignment.Right
                            MY_Sng_Space = 1.0!
                            'MainPrint 
                        Case 6 'N_M_F/MainPrint/交付担当者/交付担当者 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' The person field keeps the default Style_Width, with width count
                            ' 17.0 at X 64.0. It is the rightmost field on the Y 2.9 line.
                            My_Str_Name = "交付担当者"
                            MY_Sng_Print_X = 64.0!
                            MY_Sng_Print_Y = 2.9!
                            MY_Str_SampleData = "* 交付担当者名 *"
                            MY_Sng_Width_Count = 17.0!
                            'MainPrint 
                            'MainPrint 
                        Case 7 'N_M_F/MainPrint/事業者(排出者)/@名称 <ViewStatus & PrintStatus & PrintEnable>
                            ' Header for slots 8 to 12, the first of two parallel address groups.
                            MY_Bln_Print = False
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            My_Str_Name = "事業者(排出者)"

                            'MainPrint 
                        Case 8 'N_M_F/MainPrint/事業者(排出者)/名称 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' The 事業者 group (slots 8 to 12) mirrors the 事業場 group (slots 14 to
                            ' 18). Both use the same Y values 4.9, 5.9, 6.9 and 7.9 and the same
                            ' order of fields, with the X values 12.0, 16.0 and 30.0 here becoming
                            ' 51.0, 57.0 and 71.0 there.
                            My_Str_Name = "名称"
                            MY_Sng_Print_X = 12.0!
                            MY_Sng_Print_Y = 4.9!
                            MY_Str_SampleData = "* 事業者名 *"
                            MY_Sng_Width_Count = 32.0!
                            'MainPrint 
                        Case 9 'N_M_F/MainPrint/事業者(排出者)/郵便番号 <PrintStatus & PrintDisable>
                            ' Like every 郵便番号 slot, this one sets no width count and keeps
                            ' Style_Width, so it is stored with width 0.0 and left alignment.
                            My_Str_Name = "郵便番号"
                            MY_Sng_Print_X = 16.0!
                            MY_Sng_Print_Y = 5.9!
                            MY_Str_SampleData = "999-9999"
                            'MainPrint 
                        Case 10 'N_M_F/MainPrint/事業者(排出者)/電話番号 <PrintStatus & PrintDisable>
                            ' The phone field here has width count 15.0, while its counterpart
                            ' slot 16 in the parallel group has 14.0.
                            My_Str_Name = "電話番号"
                            MY_Sng_Print_X = 30.0!
                            MY_Sng_Print_Y = 5.9!
                            MY_Str_SampleData = "000-000-0000"
                            MY_Sng_Width_Count = 15.0!
                            'MainPrint 
                        Case 11 'N_M_F/MainPrint/事業者(排出者)/事業者住所(上段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' The upper and lower address lines share X 12.0 and width count 32.0
                            ' and differ only in Y, 6.9 against 7.9. That 1.0 step between stacked
                            ' lines is used throughout the form.
                            My_Str_Name = "事業者住所(上段)"
                            MY_Sng_Print_X = 12.0!
                            MY_Sng_Print_Y = 6.9!
                            MY_Str_SampleData = "事業者の住所(上段)"
                            MY_Sng_Width_Count = 32.0!
                            'MainPrint 
                        Case 12 'N_M_F/MainPrint/事業者(排出者)/事業者住所(下段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "事業者住所(下段)"
                            MY_Sng_Print_X = 12.0!
                            MY_Sng_Print_Y = 7.9!
                            MY_Str_SampleData = "事業者の住所(下段)"
                            MY_Sng_Width_Count = 32.0!
                            'MainPrint 
                            'MainPrint 
                        Case 13 'N_M_F/MainPrint/事業場(排出事業場)/@名称 <ViewStatus & PrintStatus & PrintEnable>
                            ' Header for slots 14 to 18, the right-hand group beside slots 8 to
                            ' 12.
                            MY_Bln_Print = False
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            My_Str_Name = "事業場(排出事業場)"

                            'MainPrint 
                        Case 14 'N_M_F/MainPrint/事業場(排出事業場)/名称 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' The name of the second group starts at X 51.0 with width count 32.0,
                            ' the same width as slot 8 in the first group.
                            My_Str_Name = "名称"
                            MY_Sng_Print_X = 51.0!
                            MY_Sng_Print_Y = 4.9!
                            MY_Str_SampleData = "事業場の名称"
                            MY_Sng_Width_Count = 32.0!
                            'MainPrint 
                        Case 15 'N_M_F/MainPrint/事業場(排出事業場)/郵便番号 <PrintStatus & PrintDisable>
                            ' The postal field here is 6.0 right of the group's name X (57.0
                            ' against 51.0). In the first group the gap is 4.0 (16.0 against
                            ' 12.0).
                            My_Str_Name = "郵便番号"
                            MY_Sng_Print_X = 57.0!
                            MY_Sng_Print_Y = 5.9!
                            MY_Str_SampleData = "999-9999"
                            'MainPrint 
                        Case 16 'N_M_F/MainPrint/事業場(排出事業場)/電話番号 <PrintStatus & PrintDisable>
                            My_Str_Name = "電話番号"
                            MY_Sng_Print_X = 71.0!
                            MY_Sng_Print_Y = 5.9!
                            MY_Str_SampleData = "000-000-0000"
                            MY_Sng_Width_Count = 14.0!
                            'MainPrint 
                        Case 17 'N_M_F/MainPrint/事業場(排出事業場)/事業場所在地(上段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' The two 所在地 lines sit at Y 6.9 and 7.9, level with the 事業者住所 lines
                            ' of slots 11 and 12, and both have width count 32.0.
                            My_Str_Name = "事業場所在地(上段)"
                            MY_Sng_Print_X = 51.0!
                            MY_Sng_Print_Y = 6.9!
                            MY_Str_SampleData = "事業場の所在地(上段)"
                            MY_Sng_Width_Count = 32.0!
                            'MainPrint 
                        Case 18 'N_M_F/MainPrint/事業場(排出事業場)/事業場所在地(下段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "事業場所在地(下段)"
                            MY_Sng_Print_X = 51.0!
                            MY_Sng_Print_Y = 7.9!
                            MY_Str_SampleData = "事業場の所在地(下段)"
                            MY_Sng_Width_Count = 32.0!
                            'MainPrint 
                            'MainPrint 
                        Case 19 'N_M_F/MainPrint/産業廃棄物/@名称 <ViewStatus & PrintStatus & PrintEnable>
                            ' Header for the largest block. The trailing comments of slots 20 to
                            ' 85 and 159 to 167 carry its path, so that block spans two separate
                            ' index ranges.
                            MY_Bln_Print = False
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            My_Str_Name = "産業廃棄物"
                            'MainPrint 
                        Case 20 'N_M_F/MainPrint/産業廃棄物/種類(普通の産業廃棄物) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' Slot 20 is one of two type selectors on the Y 9.0 line; the other is
                            ' slot 45. It uses the geometry shared by every Style_PrintCheckMark
                            ' slot: width count 0.8, row count 0.6, spacing 0.4 and sample "1".
                            My_Str_Name = "種類(普通の産業廃棄物)"
                            MY_Sng_Print_X = 15.2!
                            MY_Sng_Print_Y = 9.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                            'MainPrint 
                        Case 21 'N_M_F/MainPrint/産業廃棄物/0100 燃えがら <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' Slots 21 to 31 form the first check column at X 11.0, one slot per
                            ' 1.0 step from Y 10.0 to 20.0. Slots 32 to 41 and 43 form a second
                            ' column at X 23.0 over the same rows.
                            My_Str_Name = "0100 燃えがら"
                            MY_Sng_Print_X = 11.0!
                            MY_Sng_Print_Y = 10.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 22 'N_M_F/MainPrint/産業廃棄物/0200 汚泥 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "0200 汚泥"
                            MY_Sng_Print_X = 11.0!
                            MY_Sng_Print_Y = 11.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 23 'N_M_F/MainPrint/産業廃棄物/0300 廃油 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "0300 廃油"
                            MY_Sng_Print_X = 11.0!
                            MY_Sng_Print_Y = 12.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 24 'N_M_F/MainPrint/産業廃棄物/0400 廃酸 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "0400 廃酸"
                            MY_Sng_Print_X = 11.0!
                            MY_Sng_Print_Y = 13.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 25 'N_M_F/MainPrint/産業廃棄物/0500 廃アルカリ <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "0500 廃アルカリ"
                            MY_Sng_Print_X = 11.0!
                            MY_Sng_Print_Y = 14.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 26 'N_M_F/MainPrint/産業廃棄物/0600 廃プラスチック類 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "0600 廃プラスチック類"
                            MY_Sng_Print_X = 11.0!
                            MY_Sng_Print_Y = 15.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 27 'N_M_F/MainPrint/産業廃棄物/0700 紙くず <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "0700 紙くず"
                            MY_Sng_Print_X = 11.0!
                            MY_Sng_Print_Y = 16.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 28 'N_M_F/MainPrint/産業廃棄物/0800 木くず <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "0800 木くず"
                            MY_Sng_Print_X = 11.0!
                            MY_Sng_Print_Y = 17.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 29 'N_M_F/MainPrint/産業廃棄物/0900 繊維くず <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "0900 繊維くず"
                            MY_Sng_Print_X = 11.0!
                            MY_Sng_Print_Y = 18.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 30 'N_M_F/MainPrint/産業廃棄物/1000 動植物性残さ <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "1000 動植物性残さ"
                            MY_Sng_Print_X = 11.0!
                            MY_Sng_Print_Y = 19.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 31 'N_M_F/MainPrint/産業廃棄物/1100 ゴムくず <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "1100 ゴムくず"
                            MY_Sng_Print_X = 11.0!
                            MY_Sng_Print_Y = 20.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 32 'N_M_F/MainPrint/産業廃棄物/1200 金属くず <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' The second column restarts at Y 10.0 at X 23.0, which is 12.0 to the
                            ' right of the first column.
                            My_Str_Name = "1200 金属くず"
                            MY_Sng_Print_X = 23.0!
                            MY_Sng_Print_Y = 10.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 33 'N_M_F/MainPrint/産業廃棄物/1300 ガラス・コンクリート・陶磁器くず <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "1300 ガラス・コンクリート・陶磁器くず"
                            MY_Sng_Print_X = 23.0!
                            MY_Sng_Print_Y = 11.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 34 'N_M_F/MainPrint/産業廃棄物/1400 鉱さい <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "1400 鉱さい"
                            MY_Sng_Print_X = 23.0!
                            MY_Sng_Print_Y = 12.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 35 'N_M_F/MainPrint/産業廃棄物/1500 がれき類 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "1500 がれき類"
                            MY_Sng_Print_X = 23.0!
                            MY_Sng_Print_Y = 13.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 36 'N_M_F/MainPrint/産業廃棄物/1600 家畜のふん尿 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "1600 家畜のふん尿"
                            MY_Sng_Print_X = 23.0!
                            MY_Sng_Print_Y = 14.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 37 'N_M_F/MainPrint/産業廃棄物/1700 家畜の死体 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "1700 家畜の死体"
                            MY_Sng_Print_X = 23.0!
                            MY_Sng_Print_Y = 15.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 38 'N_M_F/MainPrint/産業廃棄物/1800 ばいじん <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "1800 ばいじん"
                            MY_Sng_Print_X = 23.0!
                            MY_Sng_Print_Y = 16.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 39 'N_M_F/MainPrint/産業廃棄物/1900 13号廃棄物 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "1900 13号廃棄物"
                            MY_Sng_Print_X = 23.0!
                            MY_Sng_Print_Y = 17.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 40 'N_M_F/MainPrint/産業廃棄物/4000 動物系固形不要物 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "4000 動物系固形不要物"
                            MY_Sng_Print_X = 23.0!
                            MY_Sng_Print_Y = 18.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 41 'N_M_F/MainPrint/産業廃棄物/普通の産業廃棄物の追加項目1 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' This column ends in two extra entries, each pairing a check slot at
                            ' X 23.0 with a text slot at X 25.0 on the same row: 41 with 42 on Y
                            ' 19.0, and 43 with 44 on Y 20.0.
                            My_Str_Name = "普通の産業廃棄物の追加項目1"
                            MY_Sng_Print_X = 23.0!
                            MY_Sng_Print_Y = 19.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 42 'N_M_F/MainPrint/産業廃棄物/普通の産業廃棄物の追加項目1の名前 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' Text partner of slot 41. It keeps the default Style_Data with width
                            ' count 9.0 and sits 2.0 right of the check mark on the same Y.
                            My_Str_Name = "普通の産業廃棄物の追加項目1の名前"
                            MY_Sng_Print_X = 25.0!
                            MY_Sng_Print_Y = 19.0!
                            MY_Str_SampleData = "追加項目1の名前"
                            MY_Sng_Width_Count = 9.0!
                            'MainPrint 
                        Case 43 'N_M_F/MainPrint/産業廃棄物/普通の産業廃棄物の追加項目2 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' Second extra check entry; it takes the last row of the X 23.0
                            ' column, Y 20.0.
                            My_Str_Name = "普通の産業廃棄物の追加項目2"
                            MY_Sng_Print_X = 23.0!
                            MY_Sng_Print_Y = 20.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 44 'N_M_F/MainPrint/産業廃棄物/普通の産業廃棄物の追加項目2の名前 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' Text partner of slot 43, at the same X 25.0 and width count 9.0 as
                            ' slot 42 but 1.0 lower.
                            My_Str_Name = "普通の産業廃棄物の追加項目2の名前"
                            MY_Sng_Print_X = 25.0!
                            MY_Sng_Print_Y = 20.0!
                            MY_Str_SampleData = "追加項目2の名前"
                            MY_Sng_Width_Count = 9.0!
                            'MainPrint 
                        Case 45 'N_M_F/MainPrint/産業廃棄物/種類(特別管理産業廃棄物) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' Slot 45 is the second type selector, at X 39.2 on Y 9.0. It is 24.0
                            ' right of slot 20 at 15.2, the same 24.0 that separates the check
                            ' columns at X 11.0 and 35.0.
                            My_Str_Name = "種類(特別管理産業廃棄物)"
                            MY_Sng_Print_X = 39.2!
                            MY_Sng_Print_Y = 9.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 46 'N_M_F/MainPrint/産業廃棄物/7000 引火性廃油 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' Slots 46 to 56 fill the X 35.0 column from Y 10.0 to 20.0, one row
                            ' each, in the same way slots 21 to 31 fill the X 11.0 column.
                            My_Str_Name = "7000 引火性廃油"
                            MY_Sng_Print_X = 35.0!
                            MY_Sng_Print_Y = 10.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 47 'N_M_F/MainPrint/産業廃棄物/7010 引火性廃油(有害) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "7010 引火性廃油(有害)"
                            MY_Sng_Print_X = 35.0!
                            MY_Sng_Print_Y = 11.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 48 'N_M_F/MainPrint/産業廃棄物/7100 強酸 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "7100 強酸"
                            MY_Sng_Print_X = 35.0!
                            MY_Sng_Print_Y = 12.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 49 'N_M_F/MainPrint/産業廃棄物/7110 強酸(有害) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "7110 強酸(有害)"
                            MY_Sng_Print_X = 35.0!
                            MY_Sng_Print_Y = 13.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 50 'N_M_F/MainPrint/産業廃棄物/7200 強アルカリ <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "7200 強アルカリ"
                            MY_Sng_Print_X = 35.0!
                            MY_Sng_Print_Y = 14.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 51 'N_M_F/MainPrint/産業廃棄物/7210 強アルカリ(有害) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "7210 強アルカリ(有害)"
                            MY_Sng_Print_X = 35.0!
                            MY_Sng_Print_Y = 15.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 52 'N_M_F/MainPrint/産業廃棄物/7300 感染性廃棄物 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "7300 感染性廃棄物"
                            MY_Sng_Print_X = 35.0!
                            MY_Sng_Print_Y = 16.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 53 'N_M_F/MainPrint/産業廃棄物/7410 PCB等 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "7410 PCB等"
                            MY_Sng_Print_X = 35.0!
                            MY_Sng_Print_Y = 17.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 54 'N_M_F/MainPrint/産業廃棄物/7421 廃石綿等 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "7421 廃石綿等"
                            MY_Sng_Print_X = 35.0!
                            MY_Sng_Print_Y = 18.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 55 'N_M_F/MainPrint/産業廃棄物/7422 指定下水汚泥 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "7422 指定下水汚泥"
                            MY_Sng_Print_X = 35.0!
                            MY_Sng_Print_Y = 19.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 56 'N_M_F/MainPrint/産業廃棄物/7423 鉱さい(有害) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "7423 鉱さい(有害)"
                            MY_Sng_Print_X = 35.0!
                            MY_Sng_Print_Y = 20.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 57 'N_M_F/MainPrint/産業廃棄物/7424 燃えがら(有害) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "7424 燃えがら(有害)"
                            ' Slots 57 to 63 start the X 47.0 column at Y 10.0 and stop at Y 16.0.
                            ' Rows 17.0 to 20.0 of that column are assigned to slots 159, 64, 66,
                            ' 68 and 70.
                            MY_Sng_Print_X = 47.0!
                            MY_Sng_Print_Y = 10.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 58 'N_M_F/MainPrint/産業廃棄物/7425 廃油(有害) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "7425 廃油(有害)"
                            MY_Sng_Print_X = 47.0!
                            MY_Sng_Print_Y = 11.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 59 'N_M_F/MainPrint/産業廃棄物/7426 汚泥(有害) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "7426 汚泥(有害)"
                            MY_Sng_Print_X = 47.0!
                            MY_Sng_Print_Y = 12.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 60 'N_M_F/MainPrint/産業廃棄物/7427 廃酸(有害) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "7427 廃酸(有害)"
                            MY_Sng_Print_X = 47.0!
                            MY_Sng_Print_Y = 13.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 61 'N_M_F/MainPrint/産業廃棄物/7428 廃アルカリ(有害) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "7428 廃アルカリ(有害)"
                            MY_Sng_Print_X = 47.0!
                            MY_Sng_Print_Y = 14.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 62 'N_M_F/MainPrint/産業廃棄物/7429 ばいじん(有害) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "7429 ばいじん(有害)"
                            MY_Sng_Print_X = 47.0!
                            MY_Sng_Print_Y = 15.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 63 'N_M_F/MainPrint/産業廃棄物/7430 13号廃棄物(有害) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "7430 13号廃棄物(有害)"
                            MY_Sng_Print_X = 47.0!
                            MY_Sng_Print_Y = 16.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 159 'N_M_F/MainPrint/産業廃棄物/7440 廃水銀等 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' Slot 159 is the one check slot placed outside the 0 to 157 run. Its
                            ' X 47.0 and Y 17.0 are identical to those of slot 64, the next Case
                            ' in the source.
                            My_Str_Name = "7440 廃水銀等"
                            MY_Sng_Print_X = 47.0!
                            MY_Sng_Print_Y = 17.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        ' Slots 64 and 65, 66 and 67, 68 and 69, and 70 and 71 repeat the
                        ' check-plus-text pairing of slots 41 and 42 in the X 47.0 column. The
                        ' text sits at X 49.0 with width count 9.0, on rows Y 17.0 to 20.0.
                        Case 64 'N_M_F/MainPrint/産業廃棄物/特別管理産業廃棄物の追加項目1 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "特別管理産業廃棄物の追加項目1"
                            MY_Sng_Print_X = 47.0!
                            MY_Sng_Print_Y = 17.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 65 'N_M_F/MainPrint/産業廃棄物/特別管理産業廃棄物の追加項目1の名前 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' Each text partner in this column is 2.0 right of its check slot, the
                            ' same gap as between X 23.0 and 25.0 in the second column.
                            My_Str_Name = "特別管理産業廃棄物の追加項目1の名前"
                            MY_Sng_Print_X = 49.0!
                            MY_Sng_Print_Y = 17.0!
                            MY_Str_SampleData = "追加項目1の名前"
                            MY_Sng_Width_Count = 9.0!
                            'MainPrint 
                        Case 66 'N_M_F/MainPrint/産業廃棄物/特別管理産業廃棄物の追加項目2 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "特別管理産業廃棄物の追加項目2"
                            MY_Sng_Print_X = 47.0!
                            MY_Sng_Print_Y = 18.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 67 'N_M_F/MainPrint/産業廃棄物/特別管理産業廃棄物の追加項目2の名前 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "特別管理産業廃棄物の追加項目2の名前"
                            MY_Sng_Print_X = 49.0!
                            MY_Sng_Print_Y = 18.0!
                            MY_Str_SampleData = "追加項目2の名前"
                            MY_Sng_Width_Count = 9.0!
                            'MainPrint 
                        Case 68 'N_M_F/MainPrint/産業廃棄物/特別管理産業廃棄物の追加項目3 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "特別管理産業廃棄物の追加項目3"
                            MY_Sng_Print_X = 47.0!
                            MY_Sng_Print_Y = 19.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 69 'N_M_F/MainPrint/産業廃棄物/特別管理産業廃棄物の追加項目3の名前 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "特別管理産業廃棄物の追加項目3の名前"
                            MY_Sng_Print_X = 49.0!
                            MY_Sng_Print_Y = 19.0!
                            MY_Str_SampleData = "追加項目3の名前"
                            MY_Sng_Width_Count = 9.0!
                            'MainPrint 
                        Case 70 'N_M_F/MainPrint/産業廃棄物/特別管理産業廃棄物の追加項目4 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "特別管理産業廃棄物の追加項目4"
                            MY_Sng_Print_X = 47.0!
                            MY_Sng_Print_Y = 20.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 71 'N_M_F/MainPrint/産業廃棄物/特別管理産業廃棄物の追加項目4の名前 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "特別管理産業廃棄物の追加項目4の名前"
                            MY_Sng_Print_X = 49.0!
                            MY_Sng_Print_Y = 20.0!
                            MY_Str_SampleData = "追加項目4の名前"
                            MY_Sng_Width_Count = 9.0!
                            'MainPrint 
                        Case 72 'N_M_F/MainPrint/産業廃棄物/数量(及び単位)(上段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' The quantity and packing fields use two columns, X 59.0 and X 72.0,
                            ' each with width count 12.0. Their upper and lower lines are 1.0
                            ' apart, at Y 9.9 and 10.9.
                            My_Str_Name = "数量(及び単位)(上段)"
                            MY_Sng_Print_X = 59.0!
                            MY_Sng_Print_Y = 9.9!
                            MY_Str_SampleData = "9999"
                            MY_Sng_Width_Count = 12.0!
                            'MainPrint 
                        Case 73 'N_M_F/MainPrint/産業廃棄物/数量(及び単位)(下段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "数量(及び単位)(下段)"
                            MY_Sng_Print_X = 59.0!
                            MY_Sng_Print_Y = 10.9!
                            MY_Str_SampleData = "9999"
                            MY_Sng_Width_Count = 12.0!
                            'MainPrint 
                        Case 74 'N_M_F/MainPrint/産業廃棄物/荷姿(上段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "荷姿(上段)"
                            MY_Sng_Print_X = 72.0!
                            MY_Sng_Print_Y = 9.9!
                            MY_Str_SampleData = "* 荷姿(上段) *"
                            MY_Sng_Width_Count = 12.0!
                            'MainPrint 
                        Case 75 'N_M_F/MainPrint/産業廃棄物/荷姿(下段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "荷姿(下段)"
                            MY_Sng_Print_X = 72.0!
                            MY_Sng_Print_Y = 10.9!
                            MY_Str_SampleData = "* 荷姿(下段) *"
                            MY_Sng_Width_Count = 12.0!
                            'MainPrint 
                        Case 76 'N_M_F/MainPrint/産業廃棄物/産業廃棄物の名称 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' The name field starts at the left column's X 59.0 but has width
                            ' count 26.0. That is more than the 12.0 of either column above it, so
                            ' it runs under both.
                            My_Str_Name = "産業廃棄物の名称"
                            MY_Sng_Print_X = 59.0!
                            MY_Sng_Print_Y = 12.8!
                            MY_Str_SampleData = "* 産業廃棄物の名称 *"
                            MY_Sng_Width_Count = 26.0!
                            'MainPrint 
                        Case 77 'N_M_F/MainPrint/産業廃棄物/有害物質等の斜線 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' First 斜線 slot: Style_PrintX_Mark with sub-style 1 and spacing 0.5.
                            ' Its origin 58.5, 14.2 lies 0.5 left of and 0.6 above the upper 有害物質等
                            ' text at 59.0, 14.8. Its width count 12.5 exceeds that text's 12.0,
                            ' and its row count 2.4 spans the two text lines at Y 14.8 and 15.8.
                            My_Str_Name = "有害物質等の斜線"
                            MY_Sng_Print_X = 58.5!
                            MY_Sng_Print_Y = 14.2!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 12.5!
                            MY_Sng_Row_Count = 2.4!
                            MY_Sng_Space = 0.5!
                            MY_Int_SubStyle = 1
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                            'MainPrint 
                        Case 78 'N_M_F/MainPrint/産業廃棄物/有害物質等(上段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "有害物質等(上段)"
                            MY_Sng_Print_X = 59.0!
                            MY_Sng_Print_Y = 14.8!
                            MY_Str_SampleData = "* 有害物質等(上段) *"
                            MY_Sng_Width_Count = 12.0!
                            'MainPrint 
                        Case 79 'N_M_F/MainPrint/産業廃棄物/有害物質等(下段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "有害物質等(下段)"
                            MY_Sng_Print_X = 59.0!
                            MY_Sng_Print_Y = 15.8!
                            MY_Str_SampleData = "* 有害物質等(下段) *"
                            MY_Sng_Width_Count = 12.0!
                            'MainPrint 
                        Case 80 'N_M_F/MainPrint/産業廃棄物/処分方法(上段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' The 処分方法 lines mirror the 有害物質等 lines one column to the right: X
                            ' 72.0 instead of 59.0, the same Y 14.8 and 15.8, and the same width
                            ' count 12.0.
                            My_Str_Name = "処分方法(上段)"
                            MY_Sng_Print_X = 72.0!
                            MY_Sng_Print_Y = 14.8!
                            MY_Str_SampleData = "* 処分方法(上段) *"
                            MY_Sng_Width_Count = 12.0!
                            'MainPrint 
                        Case 81 'N_M_F/MainPrint/産業廃棄物/処分方法(下段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "処分方法(下段)"
                            MY_Sng_Print_X = 72.0!
                            MY_Sng_Print_Y = 15.8!
                            MY_Str_SampleData = "* 処分方法(下段) *"
                            MY_Sng_Width_Count = 12.0!
                            'MainPrint 
                        Case 82 'N_M_F/MainPrint/産業廃棄物/備考・通信欄の斜線 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' This 斜線 slot starts at 58.5, 17.2 with width count 25.5 and row
                            ' count 3.3. The remark lines it relates to, slots 83 to 85, start 0.5
                            ' further right at X 59.0 and 0.5 lower at Y 17.7.
                            My_Str_Name = "備考・通信欄の斜線"
                            MY_Sng_Print_X = 58.5!
                            MY_Sng_Print_Y = 17.2!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 25.5!
                            MY_Sng_Row_Count = 3.3!
                            MY_Sng_Space = 0.5!
                            MY_Int_SubStyle = 1
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                            'MainPrint 
                        Case 164 'N_M_F/MainPrint/産業廃棄物/備考・通信欄の斜線2 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' Slot 164 has the same origin, width count, spacing and sub-style as
                            ' slot 82, but row count 9.3 instead of 3.3. The second set of remark
                            ' lines, slots 165 to 167, lies below at Y 23.0 to 25.0.
                            My_Str_Name = "備考・通信欄の斜線2"
                            MY_Sng_Print_X = 58.5!
                            MY_Sng_Print_Y = 17.2!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 25.5!
                            MY_Sng_Row_Count = 9.3!
                            MY_Sng_Space = 0.5!
                            MY_Int_SubStyle = 1
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                            'MainPrint 
                        Case 160 'N_M_F/MainPrint/産業廃棄物/水銀使用製品産業廃棄物 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' Slots 160 to 163 are check slots at X 59.0, one per 1.0 step from Y
                            ' 18.2 to 21.2. They use the same standard check geometry as the waste
                            ' columns.
                            My_Str_Name = "水銀使用製品産業廃棄物"
                            MY_Sng_Print_X = 59.0!
                            MY_Sng_Print_Y = 18.2!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        ' Second of the four checks at X 59.0, at Y 19.2.
                        Case 161 'N_M_F/MainPrint/産業廃棄物/水銀含有ばいじん等 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "水銀含有ばいじん等"
                            MY_Sng_Print_X = 59.0!
                            MY_Sng_Print_Y = 19.2!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        ' Third check at X 59.0, at Y 20.2.
                        Case 162 'N_M_F/MainPrint/産業廃棄物/石綿含有産業廃棄物 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "石綿含有産業廃棄物"
                            MY_Sng_Print_X = 59.0!
                            MY_Sng_Print_Y = 20.2!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark

                        ' Last check of this column at Y 21.2, which is 1.0 below slot 162.
                        Case 163 'N_M_F/MainPrint/産業廃棄物/特定産業廃棄物 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "特定産業廃棄物"
                            MY_Sng_Print_X = 59.0!
                            MY_Sng_Print_Y = 21.2!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark


                        Case 83 'N_M_F/MainPrint/産業廃棄物/備考・通信欄(上段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' Slots 83 to 85 are the three remark lines at X 59.0 and Y 17.7, 18.7
                            ' and 19.7, each with width count 23.0. Slots 165 to 167 repeat the
                            ' same names and widths 5.3 lower, at Y 23.0, 24.0 and 25.0.
                            My_Str_Name = "備考・通信欄(上段)"
                            MY_Sng_Print_X = 59.0!
                            MY_Sng_Print_Y = 17.7!
                            MY_Str_SampleData = "* 備考・通信欄(上段) *"
                            MY_Sng_Width_Count = 23.0!
                            'MainPrint 
                        Case 84 'N_M_F/MainPrint/産業廃棄物/備考・通信欄(中段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "備考・通信欄(中段)"
                            MY_Sng_Print_X = 59.0!
                            MY_Sng_Print_Y = 18.7!
                            MY_Str_SampleData = "* 備考・通信欄(中段) *"
                            MY_Sng_Width_Count = 23.0!
                            'MainPrint 
                        Case 85 'N_M_F/MainPrint/産業廃棄物/備考・通信欄(下段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "備考・通信欄(下段)"
                            MY_Sng_Print_X = 59.0!
                            MY_Sng_Print_Y = 19.7!
                            MY_Str_SampleData = "* 備考・通信欄(下段) *"
                            MY_Sng_Width_Count = 23.0!
                            'MainPrint 
                        Case 165 'N_M_F/MainPrint/産業廃棄物/備考・通信欄(上段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' This slot carries exactly the same name as slot 83. Only the index
                            ' and the Y value of 23.0 against 17.7 tell the two apart.
                            My_Str_Name = "備考・通信欄(上段)"
                            MY_Sng_Print_X = 59.0!
                            MY_Sng_Print_Y = 23.0!
                            MY_Str_SampleData = "* 備考・通信欄(上段) *"
                            MY_Sng_Width_Count = 23.0!
                            'MainPrint 
                        Case 166 'N_M_F/MainPrint/産業廃棄物/備考・通信欄(中段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' Same name as slot 84 and the middle of the lower three lines, 1.0
                            ' below slot 165.
                            My_Str_Name = "備考・通信欄(中段)"
                            MY_Sng_Print_X = 59.0!
                            MY_Sng_Print_Y = 24.0!
                            MY_Str_SampleData = "* 備考・通信欄(中段) *"
                            MY_Sng_Width_Count = 23.0!
                            'MainPrint 
                        Case 167 'N_M_F/MainPrint/産業廃棄物/備考・通信欄(下段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "備考・通信欄(下段)"
                            MY_Sng_Print_X = 59.0!
                            MY_Sng_Print_Y = 25.0!
                            MY_Str_SampleData = "* 備考・通信欄(下段) *"
                            MY_Sng_Width_Count = 23.0!
                            'MainPrint 
                            'MainPrint 
                        Case 86 'N_M_F/MainPrint/中間処理産業廃棄物/@名称 <ViewStatus & PrintStatus & PrintEnable>
                            ' Header for slots 87 to 91 and slot 158.
                            MY_Bln_Print = False
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            My_Str_Name = "中間処理産業廃棄物"

                            'MainPrint 
                        Case 87 'N_M_F/MainPrint/中間処理産業廃棄物/帳簿記載のとおり <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' Two check slots at X 11.0, Y 21.8 and 22.8, reusing the X of the
                            ' first waste column. Slots 93 and 94 repeat this pattern at Y 24.8
                            ' and 25.8.
                            My_Str_Name = "帳簿記載のとおり"
                            MY_Sng_Print_X = 11.0!
                            MY_Sng_Print_Y = 21.8!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 88 'N_M_F/MainPrint/中間処理産業廃棄物/当欄記載のとおり <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "当欄記載のとおり"
                            MY_Sng_Print_X = 11.0!
                            MY_Sng_Print_Y = 22.8!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 89 'N_M_F/MainPrint/中間処理産業廃棄物/斜線 <DBSET & ViewStatus>
                            ' Slot 89 relates to this block's text area. Its origin is 28.0, 21.0,
                            ' its width count 56.0 equals that of slots 90 and 91, and its row
                            ' count 2.5 spans their lines at Y 21.7 and 22.7.
                            My_Str_Name = "斜線"
                            MY_Sng_Print_X = 28.0!
                            MY_Sng_Print_Y = 21.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 56.0!
                            MY_Sng_Row_Count = 2.5!
                            MY_Sng_Space = 0.5!
                            MY_Int_SubStyle = 1
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                            'MainPrint 
                        Case 158 'N_M_F/MainPrint/中間処理産業廃棄物/中間処理産業廃棄物の斜線2 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' Slot 158 is a smaller 斜線 at 28.0, 21.5, with width count 29.0
                            ' against slot 89's 56.0 and row count 2.1 against 2.5.
                            My_Str_Name = "中間処理産業廃棄物の斜線2"
                            MY_Sng_Print_X = 28.0!
                            MY_Sng_Print_Y = 21.5!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 29.0!
                            MY_Sng_Row_Count = 2.1!
                            MY_Sng_Space = 0.5!
                            MY_Int_SubStyle = 1
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                            'MainPrint 
                        Case 90 'N_M_F/MainPrint/中間処理産業廃棄物/管理票交付者(処分委託者)の氏名又は名称 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' This block's two text lines start at X 28.0, the same X as both 斜線
                            ' slots, and each has width count 56.0.
                            My_Str_Name = "管理票交付者(処分委託者)の氏名又は名称"
                            MY_Sng_Print_X = 28.0!
                            MY_Sng_Print_Y = 21.7!
                            MY_Str_SampleData = "* 管理票交付者 *"
                            MY_Sng_Width_Count = 56.0!
                            'MainPrint 
                        Case 91 'N_M_F/MainPrint/中間処理産業廃棄物/管理票の交付番号(登録番号) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "管理票の交付番号(登録番号)"
                            MY_Sng_Print_X = 28.0!
                            MY_Sng_Print_Y = 22.7!
                            MY_Str_SampleData = "9999999999"
                            MY_Sng_Width_Count = 56.0!
                            'MainPrint 
                        Case 92 'N_M_F/MainPrint/最終処分の場所/@名称 <ViewStatus & PrintStatus & PrintEnable>
                            ' Header for slots 93 to 97.
                            MY_Bln_Print = False
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            My_Str_Name = "最終処分の場所"

                            'MainPrint 
                        Case 93 'N_M_F/MainPrint/最終処分の場所/委託契約書記載のとおり <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' Check slots 93 and 94 are at X 11.0, Y 24.8 and 25.8, level with the
                            ' 所在地 and 電話番号 lines of slots 96 and 97 at X 28.0.
                            My_Str_Name = "委託契約書記載のとおり"
                            MY_Sng_Print_X = 11.0!
                            MY_Sng_Print_Y = 24.8!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 94 'N_M_F/MainPrint/最終処分の場所/当欄記載のとおり <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "当欄記載のとおり"
                            MY_Sng_Print_X = 11.0!
                            MY_Sng_Print_Y = 25.8!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 0.8!
                            MY_Sng_Row_Count = 0.6!
                            MY_Sng_Space = 0.4!
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                            'MainPrint 
                        Case 95 'N_M_F/MainPrint/最終処分の場所/名称 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "名称"
                            ' The final-place text lines are at X 28.0 and Y 23.8, 24.8 and 25.8,
                            ' each with width count 56.0 like the block above.
                            MY_Sng_Print_X = 28.0!
                            MY_Sng_Print_Y = 23.8!
                            MY_Str_SampleData = "* 最終処分場所名 *"
                            MY_Sng_Width_Count = 56.0!
                            'MainPrint 
                        Case 96 'N_M_F/MainPrint/最終処分の場所/所在地 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "所在地"
                            MY_Sng_Print_X = 28.0!
                            MY_Sng_Print_Y = 24.8!
                            MY_Str_SampleData = "* 最終処分場所の所在地 *"
                            MY_Sng_Width_Count = 56.0!
                            'MainPrint 
                        Case 97 'N_M_F/MainPrint/最終処分の場所/電話番号 <PrintStatus & PrintDisable>
                            ' Unlike the party-block phone fields (width count 14.0 or 15.0), this
                            ' phone line has width count 56.0, the full width of its block.
                            My_Str_Name = "電話番号"
                            MY_Sng_Print_X = 28.0!
                            MY_Sng_Print_Y = 25.8!
                            MY_Str_SampleData = "000-000-0000"
                            MY_Sng_Width_Count = 56.0!
                            'MainPrint 
                        Case 98 'N_M_F/MainPrint/運搬受託者/@名称 <ViewStatus & PrintStatus & PrintEnable>
                            ' Header for slots 99 to 104.
                            MY_Bln_Print = False
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            My_Str_Name = "運搬受託者"

                            'MainPrint 
                        Case 99 'N_M_F/MainPrint/運搬受託者/斜線 <DBSET & ViewStatus>
                            My_Str_Name = "斜線"
                            MY_Sng_Print_X = 10.5!
                            MY_Sng_Print_Y = 27.1!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 34.0!
                            MY_Sng_Row_Count = 4.3!
                            MY_Sng_Space = 0.5!
                            MY_Int_SubStyle = 1
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                            'MainPrint 
                        Case 100 'N_M_F/MainPrint/運搬受託者/名称 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' Name line at 12.0, 27.7, which is 1.5 right of and 0.6 below the 斜線
                            ' origin of slot 99, with width count 31.0, 3.0 less than the 斜線's
                            ' 34.0.
                            My_Str_Name = "名称"
                            MY_Sng_Print_X = 12.0!
                            MY_Sng_Print_Y = 27.7!
                            MY_Str_SampleData = "* 運搬受託者名 *"
                            MY_Sng_Width_Count = 31.0!
                            'MainPrint 
                        Case 101 'N_M_F/MainPrint/運搬受託者/郵便番号 <PrintStatus & PrintDisable>
                            ' The postal field is 1.1 below the name line (28.8 against 27.7); the
                            ' address lines then follow at 29.8 and 30.8.
                            My_Str_Name = "郵便番号"
                            MY_Sng_Print_X = 16.0!
                            MY_Sng_Print_Y = 28.8!
                            MY_Str_SampleData = "999-9999"
                            'MainPrint 
                        Case 102 'N_M_F/MainPrint/運搬受託者/電話番号 <PrintStatus & PrintDisable>
                            My_Str_Name = "電話番号"
                            MY_Sng_Print_X = 31.0!
                            MY_Sng_Print_Y = 28.8!
                            MY_Str_SampleData = "000-000-0000"
                            MY_Sng_Width_Count = 14.0!
                            'MainPrint 
                        Case 103 'N_M_F/MainPrint/運搬受託者/住所(上段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "住所(上段)"
                            MY_Sng_Print_X = 12.0!
                            MY_Sng_Print_Y = 29.8!
                            MY_Str_SampleData = "* 運搬受託者の住所(上段) *"
                            MY_Sng_Width_Count = 31.0!
                            'MainPrint 
                        Case 104 'N_M_F/MainPrint/運搬受託者/住所(下段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "住所(下段)"
                            MY_Sng_Print_X = 12.0!
                            MY_Sng_Print_Y = 30.8!
                            MY_Str_SampleData = "* 運搬受託者の住所(下段) *"
                            MY_Sng_Width_Count = 31.0!
                            'MainPrint 
                            'MainPrint 
                        Case 105 'N_M_F/MainPrint/運搬先の事業場(処分事業場)/@名称 <ViewStatus & PrintStatus & PrintEnable>
                            ' Header for slots 106 to 111.
                            MY_Bln_Print = False
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            My_Str_Name = "運搬先の事業場(処分事業場)"

                            'MainPrint 
                        Case 106 'N_M_F/MainPrint/運搬先の事業場(処分事業場)/斜線 <DBSET & ViewStatus>
                            ' Right-hand copy of slot 99: X 50.5 instead of 10.5 at the same Y
                            ' 27.1. The other fields of the block shift by the same 40.0, except
                            ' the postal field, which moves 41.0 (16.0 to 57.0).
                            My_Str_Name = "斜線"
                            MY_Sng_Print_X = 50.5!
                            MY_Sng_Print_Y = 27.1!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 34.0!
                            MY_Sng_Row_Count = 4.3!
                            MY_Sng_Space = 0.5!
                            MY_Int_SubStyle = 1
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                            'MainPrint 
                        Case 107 'N_M_F/MainPrint/運搬先の事業場(処分事業場)/名称 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "名称"
                            MY_Sng_Print_X = 52.0!
                            MY_Sng_Print_Y = 27.7!
                            MY_Str_SampleData = "* 運搬先の事業場の名称 *"
                            MY_Sng_Width_Count = 31.0!
                            'MainPrint 
                        Case 108 'N_M_F/MainPrint/運搬先の事業場(処分事業場)/郵便番号 <PrintStatus & PrintDisable>
                            My_Str_Name = "郵便番号"
                            MY_Sng_Print_X = 57.0!
                            MY_Sng_Print_Y = 28.8!
                            MY_Str_SampleData = "999-9999"
                            'MainPrint 
                        Case 109 'N_M_F/MainPrint/運搬先の事業場(処分事業場)/電話番号 <PrintStatus & PrintDisable>
                            My_Str_Name = "電話番号"
                            MY_Sng_Print_X = 71.0!
                            MY_Sng_Print_Y = 28.8!
                            MY_Str_SampleData = "000-000-0000"
                            MY_Sng_Width_Count = 14.0!
                            'MainPrint 
                        Case 110 'N_M_F/MainPrint/運搬先の事業場(処分事業場)/所在地(上段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' The address lines of this block use X 52.0 and Y 29.8 and 30.8,
                            ' matching slots 103 and 104 apart from X.
                            My_Str_Name = "所在地(上段)"
                            MY_Sng_Print_X = 52.0!
                            MY_Sng_Print_Y = 29.8!
                            MY_Str_SampleData = "* 運搬先の事業場所在地(上段) *"
                            MY_Sng_Width_Count = 31.0!
                            'MainPrint 
                        Case 111 'N_M_F/MainPrint/運搬先の事業場(処分事業場)/所在地(下段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "所在地(下段)"
                            MY_Sng_Print_X = 52.0!
                            MY_Sng_Print_Y = 30.8!
                            MY_Str_SampleData = "* 運搬先の事業場所在地(下段) *"
                            MY_Sng_Width_Count = 31.0!
                            'MainPrint 
                            'MainPrint 
                        Case 112 'N_M_F/MainPrint/処分受託者/@名称 <ViewStatus & PrintStatus & PrintEnable>
                            ' Header for slots 113 to 118.
                            MY_Bln_Print = False
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            My_Str_Name = "処分受託者"

                            'MainPrint 
                        Case 113 'N_M_F/MainPrint/処分受託者/斜線 <DBSET & ViewStatus>
                            ' Second row of blocks. The 処分受託者 block repeats the 運搬受託者 layout 4.9
                            ' lower: Y 27.1 becomes 32.0, and 27.7, 28.8, 29.8 and 30.8 become
                            ' 32.6, 33.7, 34.7 and 35.7. The X values are unchanged.
                            My_Str_Name = "斜線"
                            MY_Sng_Print_X = 10.5!
                            MY_Sng_Print_Y = 32.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 34.0!
                            MY_Sng_Row_Count = 4.3!
                            MY_Sng_Space = 0.5!
                            MY_Int_SubStyle = 1
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                            'MainPrint 
                        Case 114 'N_M_F/MainPrint/処分受託者/名称 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "名称"
                            MY_Sng_Print_X = 12.0!
                            MY_Sng_Print_Y = 32.6!
                            MY_Str_SampleData = "* 処分受託者の名称 *"
                            MY_Sng_Width_Count = 31.0!
                            'MainPrint 
                        Case 115 'N_M_F/MainPrint/処分受託者/郵便番号 <PrintStatus & PrintDisable>
                            My_Str_Name = "郵便番号"
                            MY_Sng_Print_X = 16.0!
                            MY_Sng_Print_Y = 33.7!
                            MY_Str_SampleData = "999-9999"
                            'MainPrint 
                        Case 116 'N_M_F/MainPrint/処分受託者/電話番号 <PrintStatus & PrintDisable>
                            My_Str_Name = "電話番号"
                            MY_Sng_Print_X = 31.0!
                            MY_Sng_Print_Y = 33.7!
                            MY_Str_SampleData = "000-000-0000"
                            MY_Sng_Width_Count = 14.0!
                            'MainPrint 
                        Case 117 'N_M_F/MainPrint/処分受託者/住所(上段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' The upper address line at Y 34.7 follows the same 1.0 step below the
                            ' postal line (33.7) as in the first row.
                            My_Str_Name = "住所(上段)"
                            MY_Sng_Print_X = 12.0!
                            MY_Sng_Print_Y = 34.7!
                            MY_Str_SampleData = "* 処分受託者の住所(上段) *"
                            MY_Sng_Width_Count = 31.0!
                            'MainPrint 
                        Case 118 'N_M_F/MainPrint/処分受託者/住所(下段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "住所(下段)"
                            MY_Sng_Print_X = 12.0!
                            MY_Sng_Print_Y = 35.7!
                            MY_Str_SampleData = "* 処分受託者の住所(下段) *"
                            MY_Sng_Width_Count = 31.0!
                            'MainPrint 
                            'MainPrint 
                        Case 119 'N_M_F/MainPrint/積替え又は保管/@名称 <ViewStatus & PrintStatus & PrintEnable>
                            ' Header for slots 120 to 125.
                            MY_Bln_Print = False
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            My_Str_Name = "積替え又は保管"

                            'MainPrint 
                        Case 120 'N_M_F/MainPrint/積替え又は保管/斜線 <DBSET & ViewStatus>
                            ' The same 4.9 downward shift applied to the right-hand block of slot
                            ' 106, from Y 27.1 to 32.0, with X 50.5 unchanged.
                            My_Str_Name = "斜線"
                            MY_Sng_Print_X = 50.5!
                            MY_Sng_Print_Y = 32.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 34.0!
                            MY_Sng_Row_Count = 4.3!
                            MY_Sng_Space = 0.5!
                            MY_Int_SubStyle = 1
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                            'MainPrint 
                        Case 121 'N_M_F/MainPrint/積替え又は保管/名称 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' Name line at 52.0, 32.6, combining the right-hand X of slot 107 with
                            ' the lower-row Y of slot 114.
                            My_Str_Name = "名称"
                            MY_Sng_Print_X = 52.0!
                            MY_Sng_Print_Y = 32.6!
                            MY_Str_SampleData = "* 積替え又は保管の名称 *"
                            MY_Sng_Width_Count = 31.0!
                            'MainPrint 
                        Case 122 'N_M_F/MainPrint/積替え又は保管/郵便番号 <PrintStatus & PrintDisable>
                            My_Str_Name = "郵便番号"
                            MY_Sng_Print_X = 57.0!
                            MY_Sng_Print_Y = 33.7!
                            MY_Str_SampleData = "999-9999"
                            'MainPrint 
                        Case 123 'N_M_F/MainPrint/積替え又は保管/電話番号 <PrintStatus & PrintDisable>
                            My_Str_Name = "電話番号"
                            MY_Sng_Print_X = 71.0!
                            MY_Sng_Print_Y = 33.7!
                            MY_Str_SampleData = "000-000-0000"
                            MY_Sng_Width_Count = 14.0!
                            'MainPrint 
                        Case 124 'N_M_F/MainPrint/積替え又は保管/所在地(上段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "所在地(上段)"
                            MY_Sng_Print_X = 52.0!
                            MY_Sng_Print_Y = 34.7!
                            MY_Str_SampleData = "積替え又は保管の所在地(上段)"
                            MY_Sng_Width_Count = 31.0!
                            'MainPrint 
                        Case 125 'N_M_F/MainPrint/積替え又は保管/所在地(下段) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "所在地(下段)"
                            MY_Sng_Print_X = 52.0!
                            MY_Sng_Print_Y = 35.7!
                            MY_Str_SampleData = "積替え又は保管の所在地(下段)"
                            MY_Sng_Width_Count = 31.0!
                            'MainPrint 
                            'MainPrint 
                        Case 126 'N_M_F/MainPrint/運搬の受託/@名称 <ViewStatus & PrintStatus & PrintEnable>
                            ' Header for slots 127 to 133.
                            MY_Bln_Print = False
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            My_Str_Name = "運搬の受託"

                            'MainPrint 
                        Case 127 'N_M_F/MainPrint/運搬の受託/斜線 <DBSET & ViewStatus>
                            ' The 運搬の受託 and 処分の委託 blocks share one shape, shifted 2.5 apart in Y.
                            ' Each has a 斜線 at X 21.0 with width count 27.0 and row count 1.9, two
                            ' name lines with width count 26.0 starting at the 斜線's Y and 1.0
                            ' below it, and then an end date.
                            My_Str_Name = "斜線"
                            MY_Sng_Print_X = 21.0!
                            MY_Sng_Print_Y = 37.0!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 27.0!
                            MY_Sng_Row_Count = 1.9!
                            MY_Sng_Space = 0.5!
                            MY_Int_SubStyle = 1
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                            'MainPrint 
                        Case 128 'N_M_F/MainPrint/運搬の受託/受託者の氏名 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "受託者の氏名"
                            ' Unlike the party blocks, this name line starts exactly at its 斜線
                            ' slot's origin, 21.0, 37.0, rather than 0.6 below it.
                            MY_Sng_Print_X = 21.0!
                            MY_Sng_Print_Y = 37.0!
                            MY_Str_SampleData = "受託者の氏名"
                            MY_Sng_Width_Count = 26.0!
                            'MainPrint 
                        Case 129 'N_M_F/MainPrint/運搬の受託/運搬担当者の氏名 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "運搬担当者の氏名"
                            MY_Sng_Print_X = 21.0!
                            MY_Sng_Print_Y = 38.0!
                            MY_Str_SampleData = "運搬担当者の氏名"
                            MY_Sng_Width_Count = 26.0!
                            'MainPrint 
                        Case 130 'N_M_F/MainPrint/運搬の受託/運搬終了年 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' End date: the year is right-aligned in width count 4.0 at X 59.5.
                            ' The month and day keep Style_Width with left alignment and width
                            ' count 1.5 at X 64.3 and 66.7, rather than the fixed count of 2 used
                            ' by slots 2 and 3.
                            My_Str_Name = "運搬終了年"
                            MY_Sng_Print_X = 59.5!
                            MY_Sng_Print_Y = 38.3!
                            MY_Str_SampleData = "9999"
                            MY_Int_Hosei_Style = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            MY_Sng_Width_Count = 4.0!
                            MY_Int_Align = NSDClass.NSD_HorizontalAlignment.Right
                            'MainPrint 
                        Case 131 'N_M_F/MainPrint/運搬の受託/運搬終了月 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' The month sits 4.8 right of the year (64.3 against 59.5), and the
                            ' day 2.4 right of the month.
                            My_Str_Name = "運搬終了月"
                            MY_Sng_Print_X = 64.3!
                            MY_Sng_Print_Y = 38.3!
                            MY_Str_SampleData = "99"
                            MY_Sng_Width_Count = 1.5!
                            'MainPrint 
                        Case 132 'N_M_F/MainPrint/運搬の受託/運搬終了日 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "運搬終了日"
                            MY_Sng_Print_X = 66.7!
                            MY_Sng_Print_Y = 38.3!
                            MY_Str_SampleData = "99"
                            MY_Sng_Width_Count = 1.5!
                            'MainPrint 
                        Case 133 'N_M_F/MainPrint/運搬の受託/有価物拾集量 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' Single value at X 75.5, Y 38.0, which is 0.3 above the date line at
                            ' 38.3, with width count 9.0.
                            My_Str_Name = "有価物拾集量"
                            MY_Sng_Print_X = 75.5!
                            MY_Sng_Print_Y = 38.0!
                            MY_Str_SampleData = "9999"
                            MY_Sng_Width_Count = 9.0!
                            'MainPrint 
                            'MainPrint 
                        Case 134 'N_M_F/MainPrint/処分の委託/@名称 <ViewStatus & PrintStatus & PrintEnable>
                            ' Header for slots 135 to 143.
                            MY_Bln_Print = False
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            My_Str_Name = "処分の委託"

                            'MainPrint 
                        Case 135 'N_M_F/MainPrint/処分の委託/斜線 <DBSET & ViewStatus>
                            ' Slot 127 moved down 2.5: Y 39.5 instead of 37.0, with identical X,
                            ' width count, row count and sub-style.
                            My_Str_Name = "斜線"
                            MY_Sng_Print_X = 21.0!
                            MY_Sng_Print_Y = 39.5!
                            MY_Str_SampleData = "1"
                            MY_Sng_Width_Count = 27.0!
                            MY_Sng_Row_Count = 1.9!
                            MY_Sng_Space = 0.5!
                            MY_Int_SubStyle = 1
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                            'MainPrint 
                        Case 136 'N_M_F/MainPrint/処分の委託/受託者の氏名 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "受託者の氏名"
                            MY_Sng_Print_X = 21.0!
                            MY_Sng_Print_Y = 39.5!
                            MY_Str_SampleData = "* 受託者名 *"
                            MY_Sng_Width_Count = 26.0!
                            'MainPrint 
                        Case 137 'N_M_F/MainPrint/処分の委託/処分担当者の氏名 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "処分担当者の氏名"
                            MY_Sng_Print_X = 21.0!
                            MY_Sng_Print_Y = 40.5!
                            MY_Str_SampleData = "* 処分担当者名 *"
                            MY_Sng_Width_Count = 26.0!
                            'MainPrint 
                        Case 138 'N_M_F/MainPrint/処分の委託/処分終了年 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' This end date copies the X values of slots 130 to 132 on Y 40.8,
                            ' which is 2.5 below their 38.3.
                            My_Str_Name = "処分終了年"
                            MY_Sng_Print_X = 59.5!
                            MY_Sng_Print_Y = 40.8!
                            MY_Str_SampleData = "9999"
                            MY_Int_Hosei_Style = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            MY_Sng_Width_Count = 4.0!
                            MY_Int_Align = NSDClass.NSD_HorizontalAlignment.Right
                            'MainPrint 
                        Case 139 'N_M_F/MainPrint/処分の委託/処分終了月 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "処分終了月"
                            MY_Sng_Print_X = 64.3!
                            MY_Sng_Print_Y = 40.8!
                            MY_Str_SampleData = "99"
                            MY_Sng_Width_Count = 1.5!
                            'MainPrint 
                        Case 140 'N_M_F/MainPrint/処分の委託/処分終了日 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "処分終了日"
                            MY_Sng_Print_X = 66.7!
                            MY_Sng_Print_Y = 40.8!
                            MY_Str_SampleData = "99"
                            MY_Sng_Width_Count = 1.5!
                            'MainPrint 
                        Case 141 'N_M_F/MainPrint/処分の委託/最終処分終了年 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' Slots 141 to 143 put a second date on the same Y 40.8 line. The year
                            ' at X 75.5 is right-aligned in 4.0, and the month and day at 80.5 and
                            ' 82.5 have width count 1.5. Their spacing is a 2.0 step, against the
                            ' 2.4 step of the first date from 64.3 to 66.7.
                            My_Str_Name = "最終処分終了年"
                            MY_Sng_Print_X = 75.5!
                            MY_Sng_Print_Y = 40.8!
                            MY_Str_SampleData = "9999"
                            MY_Int_Hosei_Style = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            MY_Sng_Width_Count = 4.0!
                            MY_Int_Align = NSDClass.NSD_HorizontalAlignment.Right
                            'MainPrint 
                        Case 142 'N_M_F/MainPrint/処分の委託/最終処分終了月 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "最終処分終了月"
                            MY_Sng_Print_X = 80.5!
                            MY_Sng_Print_Y = 40.8!
                            MY_Str_SampleData = "99"
                            MY_Sng_Width_Count = 1.5!
                            'MainPrint 
                        Case 143 'N_M_F/MainPrint/処分の委託/最終処分終了日 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "最終処分終了日"
                            MY_Sng_Print_X = 82.5!
                            MY_Sng_Print_Y = 40.8!
                            MY_Str_SampleData = "99"
                            MY_Sng_Width_Count = 1.5!
                            'MainPrint 
                            'MainPrint 
                        Case 144 'N_M_F/MainPrint/最終処分を行った場所/@名称 <ViewStatus & PrintStatus & PrintEnable>
                            ' Header for slots 145 to 147.
                            MY_Bln_Print = False
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            My_Str_Name = "最終処分を行った場所"

                            'MainPrint 
                        Case 145 'N_M_F/MainPrint/最終処分を行った場所/名称 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' The final-place block has three lines at X 12.0, each with width
                            ' count 48.0, stepping 1.0 from Y 42.6 to 44.6.
                            My_Str_Name = "名称"
                            MY_Sng_Print_X = 12.0!
                            MY_Sng_Print_Y = 42.6!
                            MY_Str_SampleData = "* 最終処分場所名 *"
                            MY_Sng_Width_Count = 48.0!
                            'MainPrint 
                        Case 146 'N_M_F/MainPrint/最終処分を行った場所/住所 <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "住所"
                            MY_Sng_Print_X = 12.0!
                            MY_Sng_Print_Y = 43.6!
                            MY_Str_SampleData = "* 最終処分場所の住所 *"
                            MY_Sng_Width_Count = 48.0!
                            'MainPrint 
                        Case 147 'N_M_F/MainPrint/最終処分を行った場所/電話番号 <PrintStatus & PrintDisable>
                            ' Like slot 97, this phone line takes the full block width count of
                            ' 48.0, not the 14.0 or 15.0 of the party-block phone fields.
                            My_Str_Name = "電話番号"
                            MY_Sng_Print_X = 12.0!
                            MY_Sng_Print_Y = 44.6!
                            MY_Str_SampleData = "000-000-0000"
                            MY_Sng_Width_Count = 48.0!
                            'MainPrint 
                            'MainPrint 
                        Case 148 'N_M_F/MainPrint/照合確認/@名称 <ViewStatus & PrintStatus & PrintEnable>
                            ' Header for slots 149 to 157.
                            MY_Bln_Print = False
                            MY_Int_Style = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            My_Str_Name = "照合確認"

                            'MainPrint 
                        Case 149 'N_M_F/MainPrint/照合確認/B2票(年) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' The 照合確認 dates form a three-by-three grid. Years are at X 71.0,
                            ' months at 77.5 and days at 81.5, in rows B2 at Y 42.4, D at 44.2 and
                            ' E at 45.9. Each year is right-aligned in width count 4.0, and each
                            ' month and day has width count 2.0.
                            My_Str_Name = "B2票(年)"
                            MY_Sng_Print_X = 71.0!
                            MY_Sng_Print_Y = 42.4!
                            MY_Str_SampleData = "9999"
                            MY_Int_Hosei_Style = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            MY_Sng_Width_Count = 4.0!
                            MY_Int_Align = NSDClass.NSD_HorizontalAlignment.Right
                            'MainPrint 
                        Case 150 'N_M_F/MainPrint/照合確認/B2票(月) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' Month and day here get width count 2.0, wider than the 1.5 of the
                            ' end-date months and days in slots 131, 132 and 139 to 143.
                            My_Str_Name = "B2票(月)"
                            MY_Sng_Print_X = 77.5!
                            MY_Sng_Print_Y = 42.4!
                            MY_Str_SampleData = "99"
                            MY_Sng_Width_Count = 2.0!
                            'MainPrint 
                        Case 151 'N_M_F/MainPrint/照合確認/B2票(日) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "B2票(日)"
                            MY_Sng_Print_X = 81.5!
                            MY_Sng_Print_Y = 42.4!
                            MY_Str_SampleData = "99"
                            MY_Sng_Width_Count = 2.0!
                            'MainPrint 
                        Case 152 'N_M_F/MainPrint/照合確認/D 票(年) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' The D row is 1.8 below the B2 row (44.2 against 42.4); the E row
                            ' then follows 1.7 lower.
                            My_Str_Name = "D 票(年)"
                            MY_Sng_Print_X = 71.0!
                            MY_Sng_Print_Y = 44.2!
                            MY_Str_SampleData = "9999"
                            MY_Int_Hosei_Style = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            MY_Sng_Width_Count = 4.0!
                            MY_Int_Align = NSDClass.NSD_HorizontalAlignment.Right
                            'MainPrint 
                        Case 153 'N_M_F/MainPrint/照合確認/D 票(月) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "D 票(月)"
                            MY_Sng_Print_X = 77.5!
                            MY_Sng_Print_Y = 44.2!
                            MY_Str_SampleData = "99"
                            MY_Sng_Width_Count = 2.0!
                            'MainPrint 
                        Case 154 'N_M_F/MainPrint/照合確認/D 票(日) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "D 票(日)"
                            MY_Sng_Print_X = 81.5!
                            MY_Sng_Print_Y = 44.2!
                            MY_Str_SampleData = "99"
                            MY_Sng_Width_Count = 2.0!
                            'MainPrint 
                        Case 155 'N_M_F/MainPrint/照合確認/E 票(年) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' The E row at Y 45.9 is the lowest position on the form, with the
                            ' same X values as the two rows above.
                            My_Str_Name = "E 票(年)"
                            MY_Sng_Print_X = 71.0!
                            MY_Sng_Print_Y = 45.9!
                            MY_Str_SampleData = "9999"
                            MY_Int_Hosei_Style = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            MY_Sng_Width_Count = 4.0!
                            MY_Int_Align = NSDClass.NSD_HorizontalAlignment.Right
                            'MainPrint 
                        Case 156 'N_M_F/MainPrint/照合確認/E 票(月) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            My_Str_Name = "E 票(月)"
                            MY_Sng_Print_X = 77.5!
                            MY_Sng_Print_Y = 45.9!
                            MY_Str_SampleData = "99"
                            MY_Sng_Width_Count = 2.0!
                            'MainPrint 
                        Case 157 'N_M_F/MainPrint/照合確認/E 票(日) <DBSET & ViewStatus & PrintStatus & PrintEnable>
                            ' Slot 157 is the last in index order before the out-of-sequence slots
                            ' 158 to 167, all of which have their own Case earlier in the Select.
                            My_Str_Name = "E 票(日)"
                            MY_Sng_Print_X = 81.5!
                            MY_Sng_Print_Y = 45.9!
                            MY_Str_SampleData = "99"
                            MY_Sng_Width_Count = 2.0!
                            'MainPrint 
                            'MainPrint 

                        Case Else
                            ' Each index from 0 to 167 has its own Case above, so this branch is
                            ' reached only if ITEM_MAX_COUNT is raised without adding a Case. The
                            ' method would then return at that index, skipping the item creation
                            ' below and leaving that slot and every later slot Nothing.
                            Exit Sub

                    End Select

                    ' Each slot gets its own new item object, so no item is shared between
                    ' indexes, and the ReDim has already discarded anything stored at this index
                    ' before.
                    ClsRef_PPI.EntryItems(i) = New NSDPrinterPrintInfo.NSDPPI_ItemInfo
                    ' The With block copies every local into the item, whether a Case chose the
                    ' value or it kept its default. The values in these locals are what the item
                    ' ends up holding.
                    With ClsRef_PPI.EntryItems(i)
                        ' The stored name is not unique, so among these fields only the array
                        ' index tells pairs such as slots 83 and 165 apart.
                        .Str_ItemName = My_Str_Name
                        .Int_ItemStyle = MY_Int_Style
                        .Bln_Print = MY_Bln_Print
                        .Sng_Print_X = MY_Sng_Print_X
                        .Sng_Print_Y = MY_Sng_Print_Y
                        ' Both offsets are written as 0.0 for every slot, because no Case assigns
                        ' them.
                        .Sng_Print_Hosei_X = My_Sng_Hosei_X
                        .Sng_Print_Hosei_Y = My_Sng_Hosei_Y

                        ' The width-style, width and fix-count fields are written for every slot.
                        ' An item with Style_Width therefore also carries Int_Print_FixCount 0,
                        ' and the Style_FixInputCount items 2 to 5 carry width count 0.0.
                        .Int_HorizontalSettingStyle = MY_Int_Hosei_Style
                        .Sng_Print_Width_Count = MY_Sng_Width_Count
                        .Int_Print_Width_Align = MY_Int_Align

                        .Int_Print_FixCount = MY_Int_Fix_Count
                        .Int_Print_FixCount_Align = MY_Int_Fix_Align

                        .Sng_Print_Width_Space = MY_Sng_Space

                        ' Sub-style, row count and row alignment are written last. Row alignment
                        ' is Top for every item, and the row count is the one value of these three
                        ' that differs among the check, 斜線 and text slots.
                        .Int_ItemSubStyle = MY_Int_SubStyle
                        .Sng_Print_Row_Count = My_Sng_Row_Count
                        .Int_Print_Row_Align = My_Int_Row_Align

                        ' Slot 4 is the only slot that reaches the Else branch. All others store
                        ' Nothing in Cls_Font.
                        If MY_Font Is Nothing Then
                            .Cls_Font = Nothing
                        Else
                            ' The item receives the result of a further Clone call on MY_Font.
                            ' That local was itself produced by Clone on BaseFontSet, which in
                            ' turn came from Clone on Cls_AllFont when that was set.
                            .Cls_Font = MY_Font.Clone()
                        End If

                        ' Sample text is the last field written. Headers store Nothing, and every
                        ' check-mark and 斜線 slot stores "1".
                        .Str_SampleData = MY_Str_SampleData
                    End With


                Next


            Catch ex As Exception

            End Try
        End Sub
    End Class
End Class

' Builds and then fills the 59-entry print layout for the clerical-waste manifest slip, held in an
' NSD_P_LayoutInfo. Init_ManifestClericalWastes_Item sizes EntryItems to indices 0 to 58. It gives
' each entry a name, style, position, width rules, an optional font of size 14 and sample text.
' SetReadDataToPrintData then walks the same indices and writes each entry's Str_PrintData from an
' NSDTbl_Manifest_ClericalWastes_Info record, or from the stored sample text in sample mode. The
' two methods share no fields and agree only through index numbers, so index n must mean the same
' slip field in both Select Case blocks. Each group of indices opens with a non-printing heading
' entry (0, 4, 13, 16, 27, 33, 40), and vehicle type and destination are circle entries that
' receive "1" only for the chosen option.
Option Strict On
Option Explicit On

Imports DenpyouPrint.NSDClass
Imports DenpyouPrint.NSDPrinterPrintInfo
Imports DenpyouPrint.NSDSystemTable
Partial Public Class NSDManifest
    Implements ICloneable

    Partial Public Class NSDManifest_ClericalWastes
        Implements IDisposable

        ''' <summary>
        ''' Fills ClsRef_PPI.EntryItems with the fixed layout of every slip field. If the caller
        ''' passes Nothing, a new layout object is created here and, because the parameter is ByRef,
        ''' handed back to the caller. Any exception raised inside is caught and dropped by the
        ''' empty Catch, so the caller gets no error. Entries from the failing index onward are then
        ''' left Nothing in the array.
        ''' </summary>
        Public Sub Init_ManifestClericalWastes_Item(ByRef ClsRef_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo)
            Try
                ' The font clone below calls Clone on Cls_AllFont before any entry is built, so
                ' that font must be set on the layout. If it is Nothing, the exception is
                ' swallowed and all 59 slots stay empty.
                If ClsRef_PPI Is Nothing Then ClsRef_PPI = New NSDPrinterPrintInfo.NSD_P_LayoutInfo
                ' ReDim with upper bound 58 gives 59 slots, indices 0 to 58, and without Preserve
                ' it discards whatever entries the layout held before. Calling this method again
                ' therefore rebuilds the layout from scratch.
                ReDim ClsRef_PPI.EntryItems(58)
                Dim Obj_FontAll As New NSD_FontInfo.NSDFontInfo
                ' Obj_FontAll is the source that every per-entry font below is cloned from;
                ' Cls_AllFont itself is never modified by this method.
                Obj_FontAll = CType(ClsRef_PPI.Cls_AllFont.Clone, NSD_FontInfo.NSDFontInfo)
                ' The loop index is only a slot number. The Select Case lists its cases out of
                ' order (27 to 32 and 37 come after 47), but every index from 0 to 58 has exactly
                ' one case.
                For intCnt As Integer = 0 To 58
                    ' Defaults for one entry are declared inside the loop, so each index starts
                    ' clean and a case only overrides what differs. No case changes Print_H_A,
                    ' Sng_Print_Hosei_X or Sng_Print_Hosei_Y, so every entry gets Left width
                    ' alignment and zero correction offsets.
                    Dim Print As Boolean = True
                    Dim Str_ItemName As String = Nothing
                    Dim Obj_Style As NSD_PrintOutItem_Style = NSD_PrintOutItem_Style.Style_Data
                    Dim Sng_Print_X As Single = 0.0!
                    Dim Sng_Print_Y As Single = 0.0!
                    Dim int_H_P_Style As NSD_Print_Horizontal_Setting_Style = NSD_Print_Horizontal_Setting_Style.Style_Width
                    Dim Print_H_Set_Width_Count As Single = 0.0!
                    Dim Print_H_A As NSD_HorizontalAlignment = NSD_HorizontalAlignment.Left
                    Dim Print_H_F_Count As Integer = 0
                    Dim Print_H_F_Count_Align As NSD_HorizontalAlignment = NSD_HorizontalAlignment.Left
                    Dim Print_H_Set_Width_Space As Single = 0.0!    'まだ使用しない(20)
                    Dim Print_V_Set_Row_Count As Single = 1.0!      'まだ使用しない(20)
                    Dim Print_V_A As NSD_VerticalAlignment = NSD_VerticalAlignment.Top 'まだ使用しない(20)
                    Dim Sng_Print_Hosei_X As Single = 0.0!
                    Dim Sng_Print_Hosei_Y As Single = 0.0!
                    ' Nothing means the entry carries no font of its own. Only the fixed-count
                    ' entries 17 to 22, 24, 26 and 37 set one.
                    Dim Obj_Font As NSD_FontInfo.NSDFontInfo = Nothing
                    ' This is the text SetReadDataToPrintData prints in sample mode, so an entry
                    ' whose case sets none prints Nothing then.
                    Dim Str_Print_Sample As String = Nothing
                    Select Case intCnt
                        ' Heading entries like this one take Style_Name and Print False and keep
                        ' zero coordinates. They label a group and never receive data later.
                        Case 0
                            Print = False
                            Obj_Style = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "伝票作成"
                        ' The year keeps Style_Width with width count 0, while month and day use
                        ' fixed input cells. SetReadDataToPrintData builds the year through
                        ' GetPrnYearStr, but takes month and day directly from the Date.
                        Case 1
                            Str_ItemName = "年"
                            Sng_Print_X = 16.0!
                            Sng_Print_Y = 8.5!
                            Str_Print_Sample = "99"
                            int_H_P_Style = NSD_Print_Horizontal_Setting_Style.Style_Width
                        ' The month is set up as two fixed cells aligned right. The text
                        ' SetReadDataToPrintData supplies has no leading zero, so a March date
                        ' arrives as "3" and a December date as "12".
                        Case 2
                            Str_ItemName = "月"
                            Sng_Print_X = 21.0!
                            Sng_Print_Y = 8.5!
                            Str_Print_Sample = "99"
                            int_H_P_Style = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Print_H_F_Count = 2
                            Print_H_F_Count_Align = NSD_HorizontalAlignment.Right
                            Print_H_Set_Width_Space = 1.0!
                        ' The day uses the same two-cell, right-aligned setup as the month; the
                        ' 7th arrives as "7".
                        Case 3
                            Str_ItemName = "日"
                            Sng_Print_X = 25.5!
                            Sng_Print_Y = 8.5!
                            Str_Print_Sample = "99"
                            int_H_P_Style = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Print_H_F_Count = 2
                            Print_H_F_Count_Align = NSD_HorizontalAlignment.Right
                            Print_H_Set_Width_Space = 1.0!
                        Case 4
                            Print = False
                            Obj_Style = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "排出事業者"
                        ' In the discharging-business block, address, name and phone carry width
                        ' counts 35, 33 and 18, while the zip entry keeps width count 0 and the
                        ' default Style_Width.
                        Case 5
                            Str_ItemName = "〒"
                            Sng_Print_X = 6.0!
                            Sng_Print_Y = 11.0!
                            Str_Print_Sample = "999-9999"
                        Case 6
                            Str_ItemName = "住所"
                            Sng_Print_X = 6.0!
                            Sng_Print_Y = 12.3!
                            Str_Print_Sample = "* 排出事業者 住所 *"
                            Print_H_Set_Width_Count = 35.0!
                        Case 7
                            Str_ItemName = "事業者名"
                            Sng_Print_X = 10.0!
                            Sng_Print_Y = 13.8!
                            Str_Print_Sample = "* 排出事業者 名称 *"
                            Print_H_Set_Width_Count = 33.0!
                        Case 8
                            Str_ItemName = "事業者TEL"
                            Sng_Print_X = 22.0!
                            Sng_Print_Y = 15.0!
                            Str_Print_Sample = "000-000-0000"
                            Print_H_Set_Width_Count = 18.0!
                        ' The discharge place address and name each take two lines with the same X
                        ' 12 and width count 30. Only Y differs (16.5 and 17.5 for the address,
                        ' 20.5 and 21.5 for the name), and each line reads its own record field.
                        Case 9
                            Str_ItemName = "排出場所住所(上段)"
                            Sng_Print_X = 12.0!
                            Sng_Print_Y = 16.5!
                            Str_Print_Sample = "排出場所の住所(上段)"
                            Print_H_Set_Width_Count = 30.0!
                        Case 10
                            Str_ItemName = "排出場所住所(下段)"
                            Sng_Print_X = 12.0!
                            Sng_Print_Y = 17.5!
                            Str_Print_Sample = "排出場所の住所(下段)"
                            Print_H_Set_Width_Count = 30.0!
                        Case 11
                            Str_ItemName = "排出場所名称(上段)"
                            Sng_Print_X = 12.0!
                            Sng_Print_Y = 20.5!
                            Str_Print_Sample = "排出場所の名称(上段)"
                            Print_H_Set_Width_Count = 30.0!
                        Case 12
                            Str_ItemName = "排出場所名称(下段)"
                            Sng_Print_X = 12.0!
                            Sng_Print_Y = 21.5!
                            Str_Print_Sample = "排出場所の名称(下段)"
                            Print_H_Set_Width_Count = 30.0!
                        Case 13
                            Print = False
                            Obj_Style = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "伝票作成者"
                        ' The slip author's name and phone share X 17 and width count 18, stacked
                        ' at Y 24.3 and 25.6.
                        Case 14
                            Str_ItemName = "氏名"
                            Sng_Print_X = 17.0!
                            Sng_Print_Y = 24.3!
                            Str_Print_Sample = "伝票作成者の氏名"
                            Print_H_Set_Width_Count = 18.0!

                        Case 15
                            Str_ItemName = "作成者TEL"
                            Sng_Print_X = 17.0!
                            Sng_Print_Y = 25.6!
                            Str_Print_Sample = "000-000-0000"
                            Print_H_Set_Width_Count = 18.0!
                        Case 16
                            Print = False
                            Obj_Style = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "事務系一般廃棄物種類・量（㎏）"
                        ' Quantity rows 17 to 22 share one pattern. Each has X 55.5, four
                        ' right-aligned fixed cells with width space 3.3, and its own font cloned
                        ' from Obj_FontAll at size 14. Only Y changes, stepping about 1.3 per row
                        ' from 12.2 to 18.8.
                        Case 17
                            Str_ItemName = "全体量"
                            Sng_Print_X = 55.5!
                            Sng_Print_Y = 12.2!
                            Str_Print_Sample = "9999"
                            int_H_P_Style = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Print_H_F_Count = 4
                            Print_H_F_Count_Align = NSD_HorizontalAlignment.Right
                            Print_H_Set_Width_Space = 3.3!
                            ' The font prepared here is not stored as is. The With block after the
                            ' Select Case clones Obj_Font again before assigning it to Cls_Font.
                            Obj_Font = New NSD_FontInfo.NSDFontInfo
                            Obj_Font = CType(Obj_FontAll.Clone, NSD_FontInfo.NSDFontInfo)
                            Obj_Font.FontSize = 14.0!
                        Case 18
                            Str_ItemName = "1 生ごみ"
                            Sng_Print_X = 55.5!
                            Sng_Print_Y = 13.5!
                            Str_Print_Sample = "9999"
                            int_H_P_Style = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Print_H_F_Count = 4
                            Print_H_F_Count_Align = NSD_HorizontalAlignment.Right
                            Print_H_Set_Width_Space = 3.3!
                            Obj_Font = New NSD_FontInfo.NSDFontInfo
                            Obj_Font = CType(Obj_FontAll.Clone, NSD_FontInfo.NSDFontInfo)
                            Obj_Font.FontSize = 14.0!
                        Case 19
                            Str_ItemName = "2 木くず"
                            Sng_Print_X = 55.5!
                            Sng_Print_Y = 14.8!
                            Str_Print_Sample = "9999"
                            int_H_P_Style = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Print_H_F_Count = 4
                            Print_H_F_Count_Align = NSD_HorizontalAlignment.Right
                            Print_H_Set_Width_Space = 3.3!
                            Obj_Font = New NSD_FontInfo.NSDFontInfo
                            Obj_Font = CType(Obj_FontAll.Clone, NSD_FontInfo.NSDFontInfo)
                            Obj_Font.FontSize = 14.0!
                        Case 20
                            Str_ItemName = "3 刈草・剪定枝"
                            Sng_Print_X = 55.5!
                            Sng_Print_Y = 16.2!
                            Str_Print_Sample = "9999"
                            int_H_P_Style = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Print_H_F_Count = 4
                            Print_H_F_Count_Align = NSD_HorizontalAlignment.Right
                            Print_H_Set_Width_Space = 3.3!
                            Obj_Font = New NSD_FontInfo.NSDFontInfo
                            Obj_Font = CType(Obj_FontAll.Clone, NSD_FontInfo.NSDFontInfo)
                            Obj_Font.FontSize = 14.0!
                        Case 21
                            Str_ItemName = "4 紙くず"
                            Sng_Print_X = 55.5!
                            Sng_Print_Y = 17.5!
                            Str_Print_Sample = "9999"
                            int_H_P_Style = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Print_H_F_Count = 4
                            Print_H_F_Count_Align = NSD_HorizontalAlignment.Right
                            Print_H_Set_Width_Space = 3.3!
                            Obj_Font = New NSD_FontInfo.NSDFontInfo
                            Obj_Font = CType(Obj_FontAll.Clone, NSD_FontInfo.NSDFontInfo)
                            Obj_Font.FontSize = 14.0!
                        Case 22
                            Str_ItemName = "5 大型ごみ"
                            Sng_Print_X = 55.5!
                            Sng_Print_Y = 18.8!
                            Str_Print_Sample = "9999"
                            int_H_P_Style = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Print_H_F_Count = 4
                            Print_H_F_Count_Align = NSD_HorizontalAlignment.Right
                            Print_H_Set_Width_Space = 3.3!
                            Obj_Font = New NSD_FontInfo.NSDFontInfo
                            Obj_Font = CType(Obj_FontAll.Clone, NSD_FontInfo.NSDFontInfo)
                            Obj_Font.FontSize = 14.0!
                        ' Rows 6 and 7 are free rows. The odd index (23, 25) holds the name text
                        ' at X 48.5 with width count 5 and no own font. The even index after it
                        ' (24, 26) holds the value, in the same four-cell, size-14 layout as the
                        ' fixed quantity rows.
                        Case 23
                            Print = True
                            Str_ItemName = "6 (名前)"
                            Sng_Print_X = 48.5!
                            Sng_Print_Y = 20.3!
                            Str_Print_Sample = "6(名前)"
                            Print_H_Set_Width_Count = 5.0!
                        Case 24
                            Print = True
                            Str_ItemName = "6 ( 値 )"
                            Sng_Print_X = 55.5!
                            Sng_Print_Y = 20.2!
                            Str_Print_Sample = "999999"
                            int_H_P_Style = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Print_H_F_Count = 4
                            Print_H_F_Count_Align = NSD_HorizontalAlignment.Right
                            Print_H_Set_Width_Space = 3.3!
                            Obj_Font = New NSD_FontInfo.NSDFontInfo
                            Obj_Font = CType(Obj_FontAll.Clone, NSD_FontInfo.NSDFontInfo)
                            Obj_Font.FontSize = 14.0!
                        Case 25
                            Print = True
                            Str_ItemName = "7 (名前)"
                            Sng_Print_X = 48.5!
                            Sng_Print_Y = 21.6!
                            Str_Print_Sample = "7(名前)"
                            Print_H_Set_Width_Count = 5.0!
                        Case 26
                            Print = True
                            Str_ItemName = "7 ( 値 )"
                            Sng_Print_X = 55.5!
                            Sng_Print_Y = 21.4!
                            Str_Print_Sample = "999999"
                            int_H_P_Style = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Print_H_F_Count = 4
                            Print_H_F_Count_Align = NSD_HorizontalAlignment.Right
                            Print_H_Set_Width_Space = 3.3!
                            Obj_Font = New NSD_FontInfo.NSDFontInfo
                            Obj_Font = CType(Obj_FontAll.Clone, NSD_FontInfo.NSDFontInfo)
                            Obj_Font.FontSize = 14.0!
                        ' The collector block starts here. Entries 35, 36, 38 and 39 set Print_V_A
                        ' to Center; they are the only entries that change the vertical alignment
                        ' from Top.
                        Case 33
                            Print = False
                            Obj_Style = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = "収集・運搬業者"
                        Case 34
                            Str_ItemName = "〒"
                            Sng_Print_X = 6.0!
                            Sng_Print_Y = 28.3!
                            Str_Print_Sample = "〒999-9999"
                            Print_H_Set_Width_Count = 6.0!
                        Case 35
                            Str_ItemName = "住所"
                            Sng_Print_X = 13.0!
                            Sng_Print_Y = 28.1!
                            Str_Print_Sample = "* 収集・運搬業者　住所 *"
                            Print_H_Set_Width_Count = 27.0!
                            Print_V_A = NSD_VerticalAlignment.Center
                        Case 36
                            Str_ItemName = "事業者名"
                            Sng_Print_X = 13.0!
                            Sng_Print_Y = 29.4!
                            Str_Print_Sample = "* 収集・運搬業者　名称 *"
                            Print_H_Set_Width_Count = 27.0!
                            Print_V_A = NSD_VerticalAlignment.Center
                        Case 38
                            Str_ItemName = "運転者名"
                            Sng_Print_X = 10.0!
                            Sng_Print_Y = 30.8!
                            Str_Print_Sample = "* - 運転者名 - *"
                            Print_H_Set_Width_Count = 14.0!
                            Print_V_A = NSD_VerticalAlignment.Center
                        Case 39
                            Str_ItemName = "運転者TEL"
                            Sng_Print_X = 27.5!
                            Sng_Print_Y = 30.8!
                            Str_Print_Sample = "000-000-0000"
                            Print_H_Set_Width_Count = 29.0!
                            Print_V_A = NSD_VerticalAlignment.Center
                        ' The vehicle group has heading 40, then five circle entries 41 to 45 on Y
                        ' 32.0 at X 17, 24, 33, 40 and 47. They match vehicle type codes 1 to 5 in
                        ' SetReadDataToPrintData.
                        Case 40
                            Print = False
                            Str_ItemName = "車情報"
                            Obj_Style = NSD_PrintOutItem_Style.Style_Name
                        ' Style_PrintCircle entries receive Str_PrintData "1" when their option is
                        ' selected and Nothing otherwise. Because each has sample "1", every
                        ' option shows as marked in sample mode.
                        Case 41
                            Print = True
                            Str_ItemName = "車種(ダンプ)"
                            Obj_Style = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 17.0!
                            Sng_Print_Y = 32.0!
                            Str_Print_Sample = "1"
                            Print_H_Set_Width_Count = 2.5!
                            Print_V_Set_Row_Count = 1.0!       'まだ使用しない
                            Print_H_Set_Width_Space = 1.0!
                        Case 42
                            Print = True
                            Str_ItemName = "車種(平ボデー)"
                            Obj_Style = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 24.0!
                            Sng_Print_Y = 32.0!
                            Str_Print_Sample = "1"
                            Print_H_Set_Width_Count = 2.5!
                            Print_V_Set_Row_Count = 1.0!       'まだ使用しない
                            Print_H_Set_Width_Space = 1.0!
                        Case 43
                            Print = True
                            Str_ItemName = "車種(パッカー)"
                            Obj_Style = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 33.0!
                            Sng_Print_Y = 32.0!
                            Str_Print_Sample = "1"
                            Print_H_Set_Width_Count = 2.5!
                            Print_V_Set_Row_Count = 1.0!       'まだ使用しない
                            Print_H_Set_Width_Space = 1.0!
                        Case 44
                            Print = True
                            Str_ItemName = "車種(コンテナ)"
                            Obj_Style = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 40.0!
                            Sng_Print_Y = 32.0!
                            Str_Print_Sample = "1"
                            Print_H_Set_Width_Count = 2.5!
                            Print_V_Set_Row_Count = 1.0!       'まだ使用しない
                            Print_H_Set_Width_Space = 1.0!
                        Case 45
                            Print = True
                            Str_ItemName = "車種(その他)"
                            Obj_Style = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 47.0!
                            Sng_Print_Y = 32.0!
                            Str_Print_Sample = "1"
                            Print_H_Set_Width_Count = 2.5!
                            Print_V_Set_Row_Count = 1.0!       'まだ使用しない
                            Print_H_Set_Width_Space = 1.0!
                        ' Vehicle number and weight sit to the right of the circles. The weight
                        ' entry keeps width count 0 and the default Style_Width.
                        Case 46
                            Str_ItemName = "車両番号"
                            Sng_Print_X = 61.0!
                            Sng_Print_Y = 31.0!
                            Str_Print_Sample = "●●●●nnn x 00-00"
                            Print_H_Set_Width_Count = 9.0!
                        Case 47
                            Print = True
                            Str_ItemName = "車両重量"
                            Sng_Print_X = 63.0!
                            Sng_Print_Y = 32.0!
                            Str_Print_Sample = "99999"
                        ' The destination group 27 to 32 is listed after 47 but keeps its own
                        ' index numbers, and SetReadDataToPrintData matches them one for one.
                        Case 27
                            Print = False
                            Str_ItemName = "搬入先"
                            Obj_Style = NSD_PrintOutItem_Style.Style_Name
                        ' The destination circles 28 to 31 are smaller than the vehicle circles:
                        ' width count 1.2, row count 0.6 and width space 0.8, all at X 55.6. They
                        ' match destination codes 1 to 4.
                        Case 28
                            Print = True
                            Str_ItemName = "搬入先(北部クリーンセンター)"
                            Obj_Style = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 55.6!
                            Sng_Print_Y = 24.2!
                            Str_Print_Sample = "1"
                            Print_H_Set_Width_Count = 1.2!
                            Print_V_Set_Row_Count = 0.6!       'まだ使用しない
                            Print_H_Set_Width_Space = 0.8!
                        Case 29
                            Print = True
                            Str_ItemName = "搬入先(環境美化センター)"
                            Obj_Style = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 55.6!
                            Sng_Print_Y = 25.2!
                            Str_Print_Sample = "1"
                            Print_H_Set_Width_Count = 1.2!
                            Print_V_Set_Row_Count = 0.6!       'まだ使用しない
                            Print_H_Set_Width_Space = 0.8!
                        Case 30
                            Print = True
                            Str_ItemName = "搬入先(大津クリーンセンター)"
                            Obj_Style = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 55.6!
                            Sng_Print_Y = 26.1!
                            Str_Print_Sample = "1"
                            Print_H_Set_Width_Count = 1.2!
                            Print_V_Set_Row_Count = 0.6!       'まだ使用しない
                            Print_H_Set_Width_Space = 0.8!
                        Case 31
                            Print = True
                            Str_ItemName = "搬入先(その他)"
                            Obj_Style = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 55.6!
                            Sng_Print_Y = 27.1!
                            Str_Print_Sample = "1"
                            Print_H_Set_Width_Count = 1.2!
                            Print_V_Set_Row_Count = 0.6!       'まだ使用しない
                            Print_H_Set_Width_Space = 0.8!
                        ' The free-text destination name sits at X 63 beside the fourth circle and
                        ' is filled only when destination code 4 is chosen.
                        Case 32
                            Print = True
                            Str_ItemName = "搬入先(その他-名前)"
                            Sng_Print_X = 63.0!
                            Sng_Print_Y = 27.0!
                            Str_Print_Sample = "* 名前 *"
                            Print_H_Set_Width_Count = 6.0!
                        ' The permit number uses three right-aligned fixed cells and a size-14
                        ' font, like the quantity rows but one cell shorter.
                        Case 37
                            Str_ItemName = "許可番号"
                            Sng_Print_X = 58.5!
                            Sng_Print_Y = 28.8!
                            Str_Print_Sample = "999"
                            int_H_P_Style = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Print_H_F_Count = 3
                            Print_H_F_Count_Align = NSD_HorizontalAlignment.Right
                            Print_H_Set_Width_Space = 3.3!
                            Obj_Font = New NSD_FontInfo.NSDFontInfo
                            Obj_Font = CType(Obj_FontAll.Clone, NSD_FontInfo.NSDFontInfo)
                            Obj_Font.FontSize = 14.0!

                        ' The right-hand column, entries 48 to 58, holds the receipt and
                        ' processing stamps with their year, month and day at X 71, 75 and 78,
                        ' then the approval stamp and two running totals. None of these entries
                        ' sets a font or a fixed cell count.
                        Case 48
                            Str_ItemName = "受領印（許可業者）"
                            Sng_Print_X = 72.0!
                            Sng_Print_Y = 12.0!
                            Str_Print_Sample = "* 許可業者 *"
                            Print_H_Set_Width_Count = 10.0!
                        ' The receipt date parts share Y 15.0. Like the processing date parts,
                        ' they keep the default Style_Width rather than the two fixed cells used
                        ' for the slip date entries 2 and 3.
                        Case 49
                            Str_ItemName = "受領年月日（年）"
                            Sng_Print_X = 71.0!
                            Sng_Print_Y = 15.0!
                            Str_Print_Sample = "99"
                        Case 50
                            Str_ItemName = "受領年月日（月）"
                            Sng_Print_X = 75.0!
                            Sng_Print_Y = 15.0!
                            Str_Print_Sample = "99"
                        Case 51
                            Str_ItemName = "受領年月日（日）"
                            Sng_Print_X = 78.0!
                            Sng_Print_Y = 15.0!
                            Str_Print_Sample = "99"
                        Case 52
                            Str_ItemName = "処理施設"
                            Sng_Print_X = 72.0!
                            Sng_Print_Y = 19.0!
                            Str_Print_Sample = "* 処理施設 *"
                            Print_H_Set_Width_Count = 10.0!
                        Case 53
                            Str_ItemName = "処理年月日（年）"
                            Sng_Print_X = 71.0!
                            Sng_Print_Y = 21.7!
                            Str_Print_Sample = "99"
                        Case 54
                            Str_ItemName = "処理年月日（月）"
                            Sng_Print_X = 75.0!
                            Sng_Print_Y = 21.7!
                            Str_Print_Sample = "99"
                        Case 55
                            Str_ItemName = "処理年月日（日）"
                            Sng_Print_X = 78.0!
                            Sng_Print_Y = 21.7!
                            Str_Print_Sample = "99"
                        Case 56
                            Str_ItemName = "検印(排出業者)"
                            Sng_Print_X = 72.0!
                            Sng_Print_Y = 26.0!
                            Str_Print_Sample = "* 排出業者 *"
                            Print_H_Set_Width_Count = 10.0!
                        ' The running totals print their source strings unchanged, because
                        ' SetReadDataToPrintData applies no padding to entries 57 and 58.
                        Case 57
                            Str_ItemName = "累計(社)"
                            Sng_Print_X = 77.0!
                            Sng_Print_Y = 30.9!
                            Str_Print_Sample = "99"
                        Case 58
                            Str_ItemName = "累計(Kg)"
                            Sng_Print_X = 75.0!
                            Sng_Print_Y = 32.0!
                            Str_Print_Sample = "99999"
                    End Select
                    ' A new item object is created for every index, so no settings carry over
                    ' between entries or from a layout that was built earlier.
                    ClsRef_PPI.EntryItems(intCnt) = New NSDPPI_ItemInfo
                    With ClsRef_PPI.EntryItems(intCnt)
                        .Str_ItemName = Str_ItemName
                        .Int_ItemStyle = Obj_Style
                        .Bln_Print = Print
                        .Sng_Print_X = Sng_Print_X
                        .Sng_Print_Y = Sng_Print_Y
                        .Sng_Print_Hosei_X = Sng_Print_Hosei_X
                        .Sng_Print_Hosei_Y = Sng_Print_Hosei_Y
                        .Int_HorizontalSettingStyle = int_H_P_Style
                        .Sng_Print_Width_Count = Print_H_Set_Width_Count
                        .Int_Print_Width_Align = Print_H_A
                        .Int_Print_FixCount = Print_H_F_Count
                        .Int_Print_FixCount_Align = Print_H_F_Count_Align
                        .Sng_Print_Width_Space = Print_H_Set_Width_Space
                        .Sng_Print_Row_Count = Print_V_Set_Row_Count
                        .Int_Print_Row_Align = Print_V_A
                        ' Entries without a font of their own get Cls_Font Nothing. The others get
                        ' the result of Obj_Font.Clone, not Obj_Font itself.
                        If Obj_Font Is Nothing Then
                            .Cls_Font = Nothing
                        Else
                            .Cls_Font = CType(Obj_Font.Clone, NSD_FontInfo.NSDFontInfo)
                        End If
                        ' SetReadDataToPrintData reads Str_SampleData back when
                        ' BlnVal_SampleDataSet is True.
                        .Str_SampleData = Str_Print_Sample
                    End With
                Next
            Catch ex As Exception

            End Try
        End Sub
        ''' <summary>
        ''' Writes the text to print into Str_PrintData of each of the 59 layout entries from one
        ''' manifest record. With BlnVal_SampleDataSet True, every entry gets its own Str_SampleData
        ''' instead. The record is still read first, so ClsVal_ClericalWastes_Data must not be
        ''' Nothing even in sample mode. Unlike Init_ManifestClericalWastes_Item, this method
        ''' rethrows errors to the caller.
        ''' </summary>
        Public Sub SetReadDataToPrintData(ClsVal_ClericalWastes_Data As NSDSystemTable.NSDTbl_Manifest_ClericalWastes_Info, ByRef ClsRef_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo, Optional BlnVal_SampleDataSet As Boolean = False)
            Try
                ' intYC is the entry index that drives the loop below. It advances only at the
                ' bottom of each pass, so an exception in any case stops the filling at that
                ' entry.
                Dim intYC As Integer = 0

                ' Slot 0 holds the slip creation date, slot 1 the receipt date and slot 2 the
                ' processing date. The month and day entries below test these strings to decide
                ' whether to print anything.
                Dim Str_PrintYMD(2) As String
                ' Date_Data is passed to GetPrnYMDStr for each of the three dates in turn and is
                ' read nowhere else in this method.
                Dim Date_Data As Date = Nothing
                For intCnt As Integer = 0 To Str_PrintYMD.Length - 1
                    Dim YMDData As Date = Nothing
                    Select Case intCnt
                        Case 0
                            YMDData = ClsVal_ClericalWastes_Data.Date_GrantDay
                        Case 1
                            YMDData = ClsVal_ClericalWastes_Data.Date_Receipt_Day
                        Case 2
                            YMDData = ClsVal_ClericalWastes_Data.Date_Processing_Facility_Day
                    End Select
                    ' Each date is prepared through Cls_Manifest.GetPrnYMDStr together with the
                    ' layout. A null or empty result is the signal used below to leave that date's
                    ' month and day blank.
                    Str_PrintYMD(intCnt) = Cls_Manifest.GetPrnYMDStr(YMDData, Date_Data, ClsRef_PPI)
                Next
                ' This runs intYC from 0 to 58 and writes into EntryItems(intYC), so EntryItems
                ' must already hold at least 59 slots, as Init_ManifestClericalWastes_Item creates
                ' them. A smaller array throws partway through, and the exception is passed on to the caller.
                Do Until intYC > 58
                    Dim Prn_Str As String = Nothing
                    Select Case intYC
                        Case 0
                            '伝票作成
                        Case 1
                            ' GetPrnYearStr receives the prepared string and the layout, so the
                            ' year format is decided there, not in this method.
                            Prn_Str = Cls_Manifest.GetPrnYearStr(Str_PrintYMD(0), ClsRef_PPI)
                        Case 2
                            '伝票作成 月
                            If Not String.IsNullOrEmpty(Str_PrintYMD(0)) Then
                                ' The month is Date.Month written as plain digits with no leading
                                ' zero, so a March date gives "3". It is written only when the
                                ' prepared creation-date string is non-empty.
                                Prn_Str = ClsVal_ClericalWastes_Data.Date_GrantDay.Month.ToString
                            End If
                        Case 3
                            '伝票作成 日
                            If Not String.IsNullOrEmpty(Str_PrintYMD(0)) Then
                                ' The day follows the same rule: the 9th gives "9", and nothing is
                                ' written when the creation-date string is null or empty.
                                Prn_Str = ClsVal_ClericalWastes_Data.Date_GrantDay.Day.ToString
                            End If

                        ' Heading indices such as 4 fall through with Prn_Str still Nothing, so
                        ' their Str_PrintData is cleared to Nothing on every call.
                        Case 4
                            '排出事業者
                        Case 5
                            '〒
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_DischargeEntrepreneur_ZipCode
                        Case 6
                            '住所
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_DischargeEntrepreneur_Address
                        Case 7
                            '事業者名
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_Entrepreneur_Name
                        Case 8
                            '事業者TEL
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_DischargeEntrepreneur_TelNo

                        ' Each discharge place line maps to its own record field. No text is split
                        ' or carried from one line to the other here.
                        Case 9
                            '排出場所住所(上段)
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_DischargeEntrepreneur_Place_Address1
                        Case 10
                            '排出場所住所(下段)
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_DischargeEntrepreneur_Place_Address2
                        ' The place name lines come from Str_Office_Name and Str_Office_Name2, not
                        ' from Str_Entrepreneur_Name, which fills entry 7.
                        Case 11
                            '排出場所名称(上段)
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_Office_Name
                        Case 12
                            '排出場所名称(下段)
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_Office_Name2

                        Case 13
                            '伝票作成者
                        Case 14
                            '氏名
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_Tantousya_Name
                        Case 15
                            '作成者TEL
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_Create_TelNo

                        Case 16
                            '事務系一般廃棄物種類・量（㎏）
                        Case 17
                            ' Quantity entries 17 to 22, 24 and 26 are padded on the left to four
                            ' characters. "25" becomes "  25", while "12345" stays five characters
                            ' because PadLeft never shortens. A null or empty quantity stays
                            ' Nothing rather than becoming four spaces.
                            If Not String.IsNullOrEmpty(ClsVal_ClericalWastes_Data.Str_Total_Quantity) Then
                                Prn_Str = ClsVal_ClericalWastes_Data.Str_Total_Quantity.PadLeft(4, CChar(" "))
                            End If
                        Case 18
                            If Not String.IsNullOrEmpty(ClsVal_ClericalWastes_Data.Str_RawGarbageWaste_Quantity) Then
                                Prn_Str = ClsVal_ClericalWastes_Data.Str_RawGarbageWaste_Quantity.PadLeft(4, CChar(" "))
                            End If
                        Case 19
                            If Not String.IsNullOrEmpty(ClsVal_ClericalWastes_Data.Str_TreeWaste_Quantity) Then
                                Prn_Str = ClsVal_ClericalWastes_Data.Str_TreeWaste_Quantity.PadLeft(4, CChar(" "))
                            End If
                        Case 20
                            If Not String.IsNullOrEmpty(ClsVal_ClericalWastes_Data.Str_GrassWaste_Quantity) Then
                                Prn_Str = ClsVal_ClericalWastes_Data.Str_GrassWaste_Quantity.PadLeft(4, CChar(" "))
                            End If
                        Case 21
                            If Not String.IsNullOrEmpty(ClsVal_ClericalWastes_Data.Str_WastePaper_Quantity) Then
                                Prn_Str = ClsVal_ClericalWastes_Data.Str_WastePaper_Quantity.PadLeft(4, CChar(" "))
                            End If
                        Case 22
                            If Not String.IsNullOrEmpty(ClsVal_ClericalWastes_Data.Str_LargeGarbageWaste_Quantity) Then
                                Prn_Str = ClsVal_ClericalWastes_Data.Str_LargeGarbageWaste_Quantity.PadLeft(4, CChar(" "))
                            End If
                        Case 23
                            ' The row 6 name is copied without an empty check, so an empty field
                            ' gives an empty string rather than Nothing.
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_6_Quantity
                        Case 24
                            If Not String.IsNullOrEmpty(ClsVal_ClericalWastes_Data.Str_6_Quantity_Value) Then
                                Prn_Str = ClsVal_ClericalWastes_Data.Str_6_Quantity_Value.PadLeft(4, CChar(" "))
                            End If
                        Case 25
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_7_Quantity
                        Case 26
                            If Not String.IsNullOrEmpty(ClsVal_ClericalWastes_Data.Str_7_Quantity_Value) Then
                                Prn_Str = ClsVal_ClericalWastes_Data.Str_7_Quantity_Value.PadLeft(4, CChar(" "))
                            End If
                        ' Heading 33 stays Nothing. The collector zip entry that follows prefixes
                        ' "〒" itself, unlike entry 5; since VB concatenation treats Nothing as
                        ' empty, a missing zip still prints the bare mark.
                        Case 33
                            '収集・運搬業者
                        Case 34
                            '〒
                            Prn_Str = "〒" & ClsVal_ClericalWastes_Data.Str_Collection_ZipNo
                        Case 35
                            '住所
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_Collection_Addres
                        Case 36
                            '事業者名
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_Collection_Name
                        Case 38
                            '運転者名
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_Collection_Driver
                        Case 39
                            '運転者TEL
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_Collection_Driver_TelNo
                        Case 40
                            '車情報
                        Case 41
                            '車種(ダンプ)
                            Prn_Str = Nothing
                            ' The vehicle type is one integer code: values 1 to 5 mark entries 41
                            ' to 45 in order, so at most one circle gets "1". Any other value,
                            ' including 0, marks none.
                            If ClsVal_ClericalWastes_Data.Int_Collection_CarStyle = 1 Then Prn_Str = "1"
                        Case 42
                            '車種(平ボデー)
                            Prn_Str = Nothing
                            If ClsVal_ClericalWastes_Data.Int_Collection_CarStyle = 2 Then Prn_Str = "1"
                        Case 43
                            '車種(パッカー)
                            Prn_Str = Nothing
                            If ClsVal_ClericalWastes_Data.Int_Collection_CarStyle = 3 Then Prn_Str = "1"
                        Case 44
                            '車種(コンテナ)
                            Prn_Str = Nothing
                            If ClsVal_ClericalWastes_Data.Int_Collection_CarStyle = 4 Then Prn_Str = "1"
                        Case 45
                            '車種(その他)
                            Prn_Str = Nothing
                            If ClsVal_ClericalWastes_Data.Int_Collection_CarStyle = 5 Then Prn_Str = "1"
                        Case 46
                            '車両番号
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_Collection_CarNo
                        ' The vehicle weight is copied without padding, unlike the waste
                        ' quantities, and an empty value leaves the entry Nothing.
                        Case 47
                            '車両重量
                            If Not String.IsNullOrEmpty(ClsVal_ClericalWastes_Data.Str_Car_Quantity) Then
                                Prn_Str = ClsVal_ClericalWastes_Data.Str_Car_Quantity
                            End If
                        Case 27
                            '搬入先
                        Case 28
                            '搬入先(北部クリーンセンター)
                            Prn_Str = Nothing
                            ' Destination codes 1 to 4 mark entries 28 to 31. Code 4 also fills
                            ' entry 32 with the destination name, so for codes 1 to 3 the name
                            ' entry stays blank even if the record holds a name.
                            If ClsVal_ClericalWastes_Data.Int_Collection_Destination = 1 Then Prn_Str = "1"
                        Case 29
                            '搬入先(環境美化センター)
                            Prn_Str = Nothing
                            If ClsVal_ClericalWastes_Data.Int_Collection_Destination = 2 Then Prn_Str = "1"
                        Case 30
                            '搬入先(大津クリーンセンター)
                            Prn_Str = Nothing
                            If ClsVal_ClericalWastes_Data.Int_Collection_Destination = 3 Then Prn_Str = "1"
                        Case 31
                            '搬入先(その他)
                            Prn_Str = Nothing
                            If ClsVal_ClericalWastes_Data.Int_Collection_Destination = 4 Then Prn_Str = "1"
                        Case 32
                            '搬入先(その他-名前)
                            Prn_Str = Nothing
                            If ClsVal_ClericalWastes_Data.Int_Collection_Destination = 4 Then Prn_Str = ClsVal_ClericalWastes_Data.Str_Collection_DestinationName
                        ' The permit number is passed without padding, even though its layout
                        ' entry uses three fixed cells.
                        Case 37
                            '許可番号
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_Collection_PermissionNumber
                        Case 48
                            '受領印（許可業者）
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_Receipt_Name
                        ' The receipt year, month and day follow the same pattern as the slip
                        ' date, using prepared string slot 1 and Date_Receipt_Day.
                        Case 49
                            '受領年月日（年）
                            Prn_Str = Cls_Manifest.GetPrnYearStr(Str_PrintYMD(1), ClsRef_PPI)
                        Case 50
                            '受領年月日（月）
                            If Not String.IsNullOrEmpty(Str_PrintYMD(1)) Then
                                Prn_Str = ClsVal_ClericalWastes_Data.Date_Receipt_Day.Month.ToString
                            End If
                        Case 51
                            '受領年月日（日）
                            If Not String.IsNullOrEmpty(Str_PrintYMD(1)) Then
                                Prn_Str = ClsVal_ClericalWastes_Data.Date_Receipt_Day.Day.ToString
                            End If
                        Case 52
                            '処理施設
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_Processing_Facility_Name
                        ' The processing date works the same way, using slot 2 and
                        ' Date_Processing_Facility_Day.
                        Case 53
                            '処理年月日（年）
                            Prn_Str = Cls_Manifest.GetPrnYearStr(Str_PrintYMD(2), ClsRef_PPI)
                        Case 54
                            '処理年月日（月）
                            If Not String.IsNullOrEmpty(Str_PrintYMD(2)) Then
                                Prn_Str = ClsVal_ClericalWastes_Data.Date_Processing_Facility_Day.Month.ToString
                            End If
                        Case 55
                            '処理年月日（日）
                            If Not String.IsNullOrEmpty(Str_PrintYMD(2)) Then
                                Prn_Str = ClsVal_ClericalWastes_Data.Date_Processing_Facility_Day.Day.ToString
                            End If
                        Case 56
                            '検印（排出業者）
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_SealOfApproval_Name
                        Case 57
                            '累計(社)
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_Cumulative
                        Case 58
                            '累計(Kg)
                            Prn_Str = ClsVal_ClericalWastes_Data.Str_Cumulative_Quantity
                    End Select
                    ' Beyond the array size, entry intYC must itself be non-Nothing. A With block
                    ' on a Nothing entry throws as soon as a member is touched, and the Catch
                    ' below passes that exception on.
                    With ClsRef_PPI.EntryItems(intYC)
                        ' Sample mode replaces the record-derived text only after it has been
                        ' computed. Sample output therefore always shows the layout's sample
                        ' strings, and heading entries, which have no sample, print Nothing.
                        If BlnVal_SampleDataSet Then
                            Prn_Str = .Str_SampleData
                        End If
                        ' Str_PrintData is overwritten for every entry on each call, so no text
                        ' from an earlier record survives, even where the new result is Nothing.
                        .Str_PrintData = Prn_Str
                    End With
                    ' The loop stops once intYC passes 58, after exactly 59 entries.
                    intYC += 1
                Loop
            Catch ex As Exception
                ' Throw without an argument rethrows the same exception with its original stack
                ' trace.
                Throw
            End Try
        End Sub
    End Class
End Class

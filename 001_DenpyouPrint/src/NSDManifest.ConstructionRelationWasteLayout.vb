Option Explicit On
Option Strict On

Imports System.Drawing.Printing
Imports Microsoft.VisualBasic

Partial Public Class NSDManifest
    Implements System.ICloneable

    ''' <summary>
    ''' 管理票の各エントリのデータを格納しておくクラス(産業廃棄物)
    ''' </summary>
    ''' <remarks></remarks>
    Public Partial Class NSDManifest_IndustrialWaste_Construction_Relation_Waste
        Implements System.IDisposable

        ''' <summary>
        ''' 印字項目の初期設定
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub Init_ManifestIndustrialWaste_Construction_Relation_Waste_Data_Item(ByRef ClsRef_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo)
            ' The value for each entry passes through these locals. The Select Case sets the ones
            ' that entry needs, and the With block after it copies all of them into the slot at
            ' intIdx. The defaults are reassigned at the top of every pass, so a Case only has to
            ' set what differs from them.
            Dim clsAllFont As NSDClass.NSD_FontInfo.NSDFontInfo
            ' intIdx counts up from 0 and stops at 246, where Case Else returns. The values 0 to
            ' 245 serve both as Case labels and as indices into EntryItems, so the two ranges must
            ' stay the same length.
            Dim intIdx As Integer
            Dim blnPrint As Boolean
            Dim clsFont As NSDClass.NSD_FontInfo.NSDFontInfo
            Dim intHSetStyle As NSDClass.NSD_Print_Horizontal_Setting_Style
            Dim intItemStyle As NSDClass.NSD_PrintOutItem_Style
            ' intSubStyle stays 0 except in the strike entries, which set it to 1 together with
            ' Style_PrintX_Mark.
            Dim intSubStyle As Integer
            ' intFixCount is set only in entries that also switch to Style_FixInputCount. It is 2
            ' for the issue month and day, and 4 for every quantity and for the total. The issue
            ' number switches style but leaves the count at 0.
            Dim intFixCount As Integer
            Dim intFixAlign As NSDClass.NSD_HorizontalAlignment
            Dim intRowAlign As NSDClass.NSD_VerticalAlignment
            ' intWidthAlign changes from Left only in the date-year entries (運搬終了日, 受領日, 処分終了日,
            ' 最終処分終了日 and the B1, B2, D and E stamps). Each of these sets it to Right with a width
            ' count of 4.0. The issue date year keeps Left.
            Dim intWidthAlign As NSDClass.NSD_HorizontalAlignment
            Dim sngHoseiX As Single
            Dim sngHoseiY As Single
            ' Across this method sngRowCount takes 1.0 for text, 0.7 for every circle, and for the
            ' strikes 0.9, 5.7, 3.7 or 4.5. The strike values depend on how many rows each strike
            ' must reach over.
            Dim sngRowCount As Single
            Dim sngWidthCount As Single
            ' sngWidthSpace takes a small set of values here: 0 for plain text and quantities, 0.3
            ' for circles, 0.5 for strike lines, 1.0 for the issue month and day, and 1.5 for the
            ' issue number.
            Dim sngWidthSpace As Single
            Dim sngX As Single
            Dim sngY As Single
            ' Every Case, headings included, sets strItemName, so no stored entry has a Nothing
            ' name. The method never reads the name back. Entries are told apart only by index.
            Dim strItemName As String
            ' The samples follow a few patterns. Circles and strikes use "1", numeric fields use
            ' digit strings such as "99", "9999" or "999999", and most free-text fields use their
            ' item name between asterisks. Headings leave it Nothing.
            Dim strSample As String

            ' An exception anywhere in the fill ends the method through the empty handler below.
            ' Slots from the failing index onward stay Nothing, and the caller receives no error.
            Try
                ' ClsRef_PPI is passed ByRef, so a layout created here replaces the caller's
                ' Nothing and is what the caller holds after the call.
                If ClsRef_PPI Is Nothing Then
                    ' The Clone call below reads Cls_AllFont from this same object. A layout
                    ' created here therefore passes whatever font its constructor gives it on as
                    ' the base for the issue-number font.
                    ClsRef_PPI = New NSDPrinterPrintInfo.NSD_P_LayoutInfo()
                End If
                ' An upper bound of 245 gives 246 slots, indices 0 to 245, one for each Case
                ' below. The array is replaced on every call, so entries from an earlier call are
                ' dropped. To add an entry, raise this bound and add a matching Case. A Case
                ' numbered above the bound throws IndexOutOfRangeException on store, and the
                ' handler then ends the fill at that point.
                ClsRef_PPI.EntryItems = New NSDPrinterPrintInfo.NSDPPI_ItemInfo(245) {}
                clsAllFont = New NSDClass.NSD_FontInfo.NSDFontInfo()
                ' This is a working copy of the layout-wide font. Per-entry fonts are cloned from
                ' this copy, not from Cls_AllFont itself.
                clsAllFont = CType(ClsRef_PPI.Cls_AllFont.Clone(), NSDClass.NSD_FontInfo.NSDFontInfo)
                ' The index is both the Case selector and the array slot, so the numbering fixes
                ' where each entry is stored. Renumbering a Case moves its entry to another slot.
                ' Item names repeat (郵便番号, 電話番号, 斜線, 運搬終了日(年)), and the numbers inside names
                ' repeat across groups (11 and 12 appear among both 安定型 and 管理型 items). Only the
                ' index identifies an entry.
                intIdx = 0
                ' The loop has no exit condition of its own. It ends through Case Else once intIdx
                ' passes the last Case, or through the exception handler.
                Do
                    ' These are the defaults for every entry: printed, data style, Style_Width
                    ' with a width count of 0, left alignment, no fixed count, one row with top
                    ' alignment, zero offsets, no font of its own and no sample. Resetting them on
                    ' each pass keeps a value set by one case from carrying into the next.
                    blnPrint = True
                    strItemName = Nothing
                    ' Three kinds of Case override this style: headings use Style_Name, check
                    ' circles use Style_PrintCircle and strike lines use Style_PrintX_Mark.
                    ' Everything else keeps Style_Data, including the quantities, the dates, the
                    ' total and the added-item names.
                    intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Data
                    sngX = 0.0F
                    sngY = 0.0F
                    ' Only two horizontal styles occur in this method. Most text fields keep
                    ' Style_Width. Style_FixInputCount is used by the issue month, day and number,
                    ' every quantity and the total. The year fields that assign Style_Width again
                    ' only restate this default.
                    intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                    sngWidthCount = 0.0F
                    intWidthAlign = NSDClass.NSD_HorizontalAlignment.Left
                    intFixCount = 0
                    intFixAlign = NSDClass.NSD_HorizontalAlignment.Left
                    sngWidthSpace = 0.0F
                    ' The default row count is 1.0. Check circles and strike lines override it,
                    ' and text fields keep it.
                    sngRowCount = 1.0F
                    intRowAlign = NSDClass.NSD_VerticalAlignment.Top
                    intSubStyle = 0
                    ' sngHoseiX and sngHoseiY are never changed from 0 in this method. They are
                    ' only copied into each entry.
                    sngHoseiX = 0.0F
                    sngHoseiY = 0.0F
                    ' Nothing here means the stored entry gets no font of its own (Cls_Font stays
                    ' Nothing). Only case 4 sets one.
                    clsFont = Nothing
                    ' After this reset, only the headings reach the store with strSample still
                    ' Nothing. Every other Case assigns a sample.
                    strSample = Nothing

                    ' Headings sit at indices 0, 9, 20, 25, 54, 79, 97, 109, 120, 125, 129, 138,
                    ' 144, 154, 160, 165, 179, 183, 188, 198, 204, 210, 217 and 228. The entries
                    ' from one heading up to the next belong to that group. Inserting an entry
                    ' shifts every later index, so every later Case label and the array bound must
                    ' be renumbered together.
                    Select Case intIdx
                        ' This is a heading entry: style Style_Name, not printed, with no
                        ' position, width or sample. Each heading takes the slot just before the
                        ' entries of its group.
                        Case 0
                            ' Headings take array slots like any other entry, stored with
                            ' Bln_Print False, X and Y of 0, and width and fixed counts of 0.
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "交付情報"
                        ' This is the issue date year. Its width count of 6 matches the six
                        ' characters of its sample, a two-character prefix followed by two digits.
                        Case 1
                            ' The issue date group (indices 1 to 3) shares Y 2.7. That is slightly
                            ' below the issue number at 2.4 and above the issuer and
                            ' prior-consultation fields at 3.0.
                            strItemName = "年"
                            ' The year keeps Style_Width with the default left alignment. Its text
                            ' therefore starts at 6.0 instead of being pushed to a right edge like
                            ' the later year fields.
                            sngX = 6.0F
                            sngY = 2.7F
                            strSample = "平成99"
                            sngWidthCount = 6.0F
                        ' Month and day use Style_FixInputCount with a count of 2, right aligned,
                        ' and a width space of 1.0. Their X values, 11.9 and 14.8, are 2.9 apart,
                        ' which leaves room for the month's two places before the day begins.
                        Case 2
                            strItemName = "月"
                            sngX = 11.9F
                            sngY = 2.7F
                            strSample = "99"
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            ' With a count of 2, right alignment and a width space of 1.0, the
                            ' month and day are set up identically and differ only in X.
                            intFixCount = 2
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                            sngWidthSpace = 1.0F
                        Case 3
                            strItemName = "日"
                            sngX = 14.8F
                            sngY = 2.7F
                            strSample = "99"
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 2
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                            sngWidthSpace = 1.0F
                        ' This is the issue number. It is marked not printed, but it keeps its
                        ' position, the Style_FixInputCount style, a width space of 1.5 and its
                        ' own font. intFixCount stays at the default 0 here.
                        Case 4
                            strItemName = "交付番号"
                            blnPrint = False
                            sngX = 21.0F
                            sngY = 2.4F
                            ' The sample is eleven digits long. Unlike the month and day, no fixed
                            ' count is given to match it.
                            strSample = "99999999999"
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            sngWidthSpace = 1.5F
                            clsFont = New NSDClass.NSD_FontInfo.NSDFontInfo()
                            ' The entry's font starts as a clone of the layout-wide copy, and only
                            ' its FontSize is changed, to 18. The other font settings follow
                            ' Cls_AllFont.
                            clsFont = CType(clsAllFont.Clone(), NSDClass.NSD_FontInfo.NSDFontInfo)
                            clsFont.FontSize = 18.0F
                        Case 5
                            ' The issuer's department and name share Y 3.0. The department starts
                            ' at X 40.0 with width 16, so it ends at 56.0, before the name starts
                            ' at 58.0.
                            strItemName = "交付担当者 所属"
                            sngX = 40.0F
                            sngY = 3.0F
                            strSample = "* 交付担当者 所属 *"
                            sngWidthCount = 16.0F
                        Case 6
                            strItemName = "交付担当者 氏名"
                            sngX = 58.0F
                            sngY = 3.0F
                            strSample = "* 交付担当者 氏名 *"
                            ' With a width of 12 the name runs from 58.0 to 70.0, which leaves 3.0
                            ' before the prior-consultation field at 73.0.
                            sngWidthCount = 12.0F
                        ' The reference number is at Y 0.7, the smallest Y on the slip. The
                        ' prior-consultation field below it starts at X 73.0 with width 25 and
                        ' reaches 98.0.
                        Case 7
                            strItemName = "整理番号"
                            ' 84.0 + 14.0 = 98.0, the same right edge as the prior-consultation
                            ' field below it, so the two right-hand header fields end together.
                            sngX = 84.0F
                            sngY = 0.7F
                            strSample = "* 整理番号 *"
                            sngWidthCount = 14.0F
                        Case 8
                            strItemName = "事前協議　番号/年月日等"
                            sngX = 73.0F
                            sngY = 3.0F
                            strSample = "* 事前協議　番号/年月日等 *"
                            sngWidthCount = 25.0F
                        Case 9
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "排出事業者"
                        ' This starts the discharger block. Its fields step down by 1.0 in Y, from
                        ' 4.9 to 8.9.
                        Case 10
                            strItemName = "事業者"
                            ' 13.0 + 22.0 = 35.0. The discharger name below also ends at 35.0
                            ' (15.0 + 20.0), so the two name lines share a right edge.
                            sngX = 13.0F
                            sngY = 4.9F
                            strSample = "* 事業者 *"
                            sngWidthCount = 22.0F
                        Case 11
                            ' The postal code sets no width, so its width count stays 0 under
                            ' Style_Width. The same holds for every 郵便番号 entry on the slip.
                            strItemName = "郵便番号"
                            ' The postal code shares X 13.0 with the business name above it, so
                            ' the first two lines of the block start together.
                            sngX = 13.0F
                            sngY = 5.9F
                            strSample = "999-9999"
                        Case 12
                            ' The address starts further left (X 8.2) than the other discharger
                            ' lines, and its width of 27 gives it the longest run in the block,
                            ' reaching 35.2.
                            strItemName = "事業者 住所"
                            sngX = 8.2F
                            sngY = 6.9F
                            strSample = "* 事業者の住所 *"
                            sngWidthCount = 27.0F
                        Case 13
                            strItemName = "事業者 氏名"
                            sngX = 15.0F
                            sngY = 7.9F
                            strSample = "* 事業者 氏名 *"
                            sngWidthCount = 20.0F
                        Case 14
                            ' The phone starts at the name's X of 15.0 and, with width 14, ends at
                            ' 29.0, short of the 35.0 edge of the lines above.
                            strItemName = "電話番号"
                            sngX = 15.0F
                            sngY = 8.9F
                            strSample = "000-000-0000"
                            sngWidthCount = 14.0F
                        ' The worksite block uses the same Y rows as the discharger block, 4.9 to
                        ' 8.9, in a column that starts between X 39.0 and 47.0.
                        Case 15
                            strItemName = "事業場(作業所)"
                            ' 47.0 + 18.0 = 65.0. The location (39.0 + 26.0) and the name (42.0 +
                            ' 23.0) also end at 65.0, so the worksite text lines share one right
                            ' edge.
                            sngX = 47.0F
                            sngY = 4.9F
                            strSample = "* 事業場(作業所) *"
                            sngWidthCount = 18.0F
                        Case 16
                            strItemName = "郵便番号"
                            ' The worksite postal code and phone both start at X 44.0. The phone
                            ' ends at 58.0.
                            sngX = 44.0F
                            sngY = 5.9F
                            strSample = "999-9999"
                        Case 17
                            strItemName = "事業場　所在地"
                            sngX = 39.0F
                            sngY = 6.9F
                            strSample = "* 事業場　所在地 *"
                            sngWidthCount = 26.0F
                        Case 18
                            strItemName = "事業場　名称"
                            sngX = 42.0F
                            sngY = 7.9F
                            strSample = "* 事業場　名称 *"
                            sngWidthCount = 23.0F
                        Case 19
                            strItemName = "電話番号"
                            sngX = 44.0F
                            sngY = 8.9F
                            strSample = "000-000-0000"
                            sngWidthCount = 14.0F
                        Case 20
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "産業廃棄物の種類"
                        ' These are the unit check circles. Each uses Style_PrintCircle with width
                        ' count 1.2, row count 0.7, width space 0.3 and sample "1". Every circle
                        ' on the slip uses these same four settings. The four units sit on Y 10.8
                        ' at X 25.2, 27.0, 28.8 and 31.0.
                        Case 21
                            ' From X 25.2 the units step 1.8 to 27.0 and 28.8, then 2.2 to 31.0.
                            ' The wider last gap is where the fourth circle sits further right.
                            strItemName = "単位(t)"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 25.2F
                            sngY = 10.8F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 22
                            strItemName = "単位(Kg)"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 27.0F
                            sngY = 10.8F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 23
                            strItemName = "単位(立法メートル(㎥))"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 28.8F
                            sngY = 10.8F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 24
                            strItemName = "単位(リットル(ℓ))"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 31.0F
                            sngY = 10.8F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 25
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "安定型品目"
                        ' These are the stable-type item rows. The circle is at X 6.0 and the
                        ' quantity at X 18.0. Each circle's Y is 0.05 greater than its quantity's
                        ' Y (12.85 against 12.8), and rows step by 1.0 from 12.8 to 17.8. A circle
                        ' and its quantity take consecutive indices.
                        Case 26
                            ' Indices 26 to 37 alternate circle and quantity for items 01 to 06.
                            ' In this column each item's circle is on an even index and its
                            ' quantity on the next odd one.
                            strItemName = "01 コンクリートがら"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 6.0F
                            sngY = 12.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 27
                            strItemName = "01 コンクリートがら(数量)"
                            ' The quantity runs from 18.0 to 22.0 (18.0 + 4.0), which stays 0.9
                            ' left of the second stable column's circles at 22.9.
                            sngX = 18.0F
                            sngY = 12.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            ' Quantities use Style_FixInputCount with a count of 4, right aligned,
                            ' matching the "9999" sample and the width count of 4.0. Every
                            ' quantity field on the slip uses these settings.
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 28
                            strItemName = "02 アスコンがら"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 6.0F
                            sngY = 13.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 29
                            strItemName = "02 アスコンがら(数量)"
                            sngX = 18.0F
                            sngY = 13.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 30
                            strItemName = "03 その他がれき類"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 6.0F
                            sngY = 14.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 31
                            strItemName = "03 その他がれき類(数量)"
                            sngX = 18.0F
                            sngY = 14.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 32
                            strItemName = "04 ガラス・陶磁器くず"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 6.0F
                            sngY = 15.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 33
                            strItemName = "04 ガラス・陶磁器くず(数量)"
                            sngX = 18.0F
                            sngY = 15.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 34
                            strItemName = "05 廃プラスチック類"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 6.0F
                            sngY = 16.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 35
                            strItemName = "05 廃プラスチック類(数量)"
                            sngX = 18.0F
                            sngY = 16.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 36
                            strItemName = "06 金属くず"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 6.0F
                            sngY = 17.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 37
                            strItemName = "06 金属くず(数量)"
                            sngX = 18.0F
                            sngY = 17.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 38
                            ' The second stable column, items 07 to 12, has its circle at X 22.9
                            ' and its quantity at X 34.0, on the same Y rows as items 01 to 06.
                            strItemName = "07 混合(安定型のみ)"
                            ' Items 07 and 08 take only a circle and a quantity (indices 38 to
                            ' 41), while items 09 to 12 take three entries each (42 to 53). The
                            ' step between items therefore changes from two to three at index 42.
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 22.9F
                            sngY = 12.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 39
                            strItemName = "07 混合(安定型のみ)(数量)"
                            ' This quantity runs from 34.0 to 38.0, which stays 0.9 left of the
                            ' managed column's circles at 38.9.
                            sngX = 34.0F
                            sngY = 12.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 40
                            strItemName = "08 石綿含有産業廃棄物"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 22.9F
                            sngY = 13.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 41
                            strItemName = "08 石綿含有産業廃棄物(数量)"
                            sngX = 34.0F
                            sngY = 13.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 42
                            ' Items 09 to 12 are added items, each with three consecutive entries:
                            ' circle, name and quantity.
                            strItemName = "09 安定型品目追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 22.9F
                            sngY = 14.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        ' An added item's name starts 0.1 right of its circle (23.0 against 22.9)
                        ' on the quantity's row. With width 11.0 it ends at 34.0, exactly where
                        ' the quantity begins.
                        Case 43
                            strItemName = "09 安定型品目追加項目(名前)"
                            sngX = 23.0F
                            sngY = 14.8F
                            ' Each added-item name sample is the item number followed by the same
                            ' label. The twelve stable rows can be told apart on a sample print
                            ' only by that prefix.
                            strSample = "09 項目名"
                            sngWidthCount = 11.0F
                        Case 44
                            strItemName = "09 安定型品目追加項目(数量)"
                            sngX = 34.0F
                            sngY = 14.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 45
                            strItemName = "10 安定型品目追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 22.9F
                            sngY = 15.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 46
                            strItemName = "10 安定型品目追加項目(名前)"
                            sngX = 23.0F
                            sngY = 15.8F
                            strSample = "10 項目名"
                            sngWidthCount = 11.0F
                        Case 47
                            strItemName = "10 安定型品目追加項目(数量)"
                            sngX = 34.0F
                            sngY = 15.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 48
                            strItemName = "11 安定型品目追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 22.9F
                            sngY = 16.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 49
                            strItemName = "11 安定型品目追加項目(名前)"
                            sngX = 23.0F
                            sngY = 16.8F
                            strSample = "11 項目名"
                            sngWidthCount = 11.0F
                        Case 50
                            strItemName = "11 安定型品目追加項目(数量)"
                            sngX = 34.0F
                            sngY = 16.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 51
                            strItemName = "12 安定型品目追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 22.9F
                            sngY = 17.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 52
                            strItemName = "12 安定型品目追加項目(名前)"
                            sngX = 23.0F
                            sngY = 17.8F
                            strSample = "12 項目名"
                            sngWidthCount = 11.0F
                        Case 53
                            strItemName = "12 安定型品目追加項目(数量)"
                            sngX = 34.0F
                            sngY = 17.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        ' These are the managed item rows. The circle is at X 38.9 and the
                        ' quantity at X 50.0, with the same Y pattern as the stable rows.
                        Case 54
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "管理型品目"
                        Case 55
                            ' Managed items 11 to 16 take pairs at indices 55 to 66. The heading
                            ' at 54 shifts the parity, so here the circle is on the odd index and
                            ' the quantity on the even one, the reverse of the stable column.
                            strItemName = "11 建設汚泥"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 38.9F
                            sngY = 12.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 56
                            strItemName = "11 建設汚泥(数量)"
                            ' This quantity runs from 50.0 to 54.0, which stays 0.5 left of the
                            ' second managed column's circles at 54.5.
                            sngX = 50.0F
                            sngY = 12.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 57
                            strItemName = "12 紙くず"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 38.9F
                            sngY = 13.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 58
                            strItemName = "12 紙くず(数量)"
                            sngX = 50.0F
                            sngY = 13.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 59
                            strItemName = "13 木くず"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 38.9F
                            sngY = 14.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 60
                            strItemName = "13 木くず(数量)"
                            sngX = 50.0F
                            sngY = 14.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 61
                            strItemName = "14 繊維くず"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 38.9F
                            sngY = 15.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 62
                            strItemName = "14 繊維くず(数量)"
                            sngX = 50.0F
                            sngY = 15.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 63
                            strItemName = "15 廃石膏ボード"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 38.9F
                            sngY = 16.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 64
                            strItemName = "15 廃石膏ボード(数量)"
                            sngX = 50.0F
                            sngY = 16.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 65
                            strItemName = "16 混合(管理型含む)"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 38.9F
                            sngY = 17.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 66
                            strItemName = "16 混合(管理型含む)(数量)"
                            sngX = 50.0F
                            sngY = 17.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        ' The second managed column has its circle at X 54.5, its name at X 54.6
                        ' and its quantity at X 66.0. An added item's name of width 11.0 ends at
                        ' 65.6, before the quantity.
                        Case 67
                            ' Item 17 is a pair (67, 68), and items 18 to 20 are triples at 69 to
                            ' 77. This mirrors the second stable column, but with one fixed item
                            ' instead of two.
                            strItemName = "17 石綿含有産業廃棄物"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 54.5F
                            sngY = 12.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 68
                            strItemName = "17 石綿含有産業廃棄物(数量)"
                            ' This quantity runs from 66.0 to 70.0, which stays 0.9 left of the
                            ' specially controlled circles at 70.9.
                            sngX = 66.0F
                            sngY = 12.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 69
                            strItemName = "18 管理型品目追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 54.5F
                            sngY = 13.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 70
                            strItemName = "18 管理型品目追加項目(名前)"
                            sngX = 54.6F
                            sngY = 13.8F
                            strSample = "18 項目名"
                            sngWidthCount = 11.0F
                        Case 71
                            strItemName = "18 管理型品目追加項目(数量)"
                            sngX = 66.0F
                            sngY = 13.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 72
                            strItemName = "19 管理型品目追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 54.5F
                            sngY = 14.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 73
                            strItemName = "19 管理型品目追加項目(名前)"
                            sngX = 54.6F
                            sngY = 14.8F
                            strSample = "19 項目名"
                            sngWidthCount = 11.0F
                        Case 74
                            strItemName = "19 管理型品目追加項目(数量)"
                            sngX = 66.0F
                            sngY = 14.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 75
                            strItemName = "20 管理型品目追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 54.5F
                            sngY = 15.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 76
                            strItemName = "20 管理型品目追加項目(名前)"
                            sngX = 54.6F
                            sngY = 15.8F
                            strSample = "20 項目名"
                            sngWidthCount = 11.0F
                        Case 77
                            strItemName = "20 管理型品目追加項目(数量)"
                            sngX = 66.0F
                            sngY = 15.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        ' The total sits in the X 66.0 quantity column at Y 17.3. That is below
                        ' the last managed added-item row, at 15.8, and 0.5 above the 17.8 rows of
                        ' the other columns. It uses the same four right-aligned places as the
                        ' quantities.
                        Case 78
                            strItemName = "総重量又は総容量"
                            ' Because the total shares X 66.0 and the same four right-aligned
                            ' places as the quantities above it, its digits line up under those of
                            ' items 17 to 20.
                            sngX = 66.0F
                            sngY = 17.3F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        ' These are the specially controlled rows. The circle is at X 70.9, the
                        ' name at X 71.0 and the quantity at X 81.2, on the same rows from 12.8 to
                        ' 17.8.
                        Case 79
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "特別管理産廃"
                        Case 80
                            ' Item 21 is a pair (80, 81). Items 22 to 26 are triples at 82 to 96,
                            ' five added items, more than any other waste column.
                            strItemName = "21 廃石綿等"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 70.9F
                            sngY = 12.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 81
                            strItemName = "21 廃石綿等(数量)"
                            ' The quantity runs from 81.2 to 85.2, left of the shape circles at
                            ' 86.5.
                            sngX = 81.2F
                            sngY = 12.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 82
                            strItemName = "22 特別管理産廃追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 70.9F
                            sngY = 13.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 83
                            strItemName = "22 特別管理産廃追加項目(名前)"
                            sngX = 71.0F
                            sngY = 13.8F
                            strSample = "22 項目名"
                            sngWidthCount = 11.0F
                        Case 84
                            strItemName = "22 特別管理産廃追加項目(数量)"
                            sngX = 81.2F
                            sngY = 13.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 85
                            strItemName = "23 特別管理産廃追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 70.9F
                            sngY = 14.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 86
                            strItemName = "23 特別管理産廃追加項目(名前)"
                            sngX = 71.0F
                            sngY = 14.8F
                            strSample = "23 項目名"
                            sngWidthCount = 11.0F
                        Case 87
                            strItemName = "23 特別管理産廃追加項目(数量)"
                            sngX = 81.2F
                            sngY = 14.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 88
                            strItemName = "24 特別管理産廃追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 70.9F
                            sngY = 15.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 89
                            strItemName = "24 特別管理産廃追加項目(名前)"
                            sngX = 71.0F
                            sngY = 15.8F
                            strSample = "24 項目名"
                            sngWidthCount = 11.0F
                        Case 90
                            strItemName = "24 特別管理産廃追加項目(数量)"
                            sngX = 81.2F
                            sngY = 15.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 91
                            strItemName = "25 特別管理産廃追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 70.9F
                            sngY = 16.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 92
                            strItemName = "25 特別管理産廃追加項目(名前)"
                            sngX = 71.0F
                            sngY = 16.8F
                            strSample = "25 項目名"
                            sngWidthCount = 11.0F
                        Case 93
                            strItemName = "25 特別管理産廃追加項目(数量)"
                            sngX = 81.2F
                            sngY = 16.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 94
                            strItemName = "26 特別管理産廃追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 70.9F
                            sngY = 17.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 95
                            strItemName = "26 特別管理産廃追加項目(名前)"
                            sngX = 71.0F
                            sngY = 17.8F
                            strSample = "26 項目名"
                            sngWidthCount = 11.0F
                        Case 96
                            strItemName = "26 特別管理産廃追加項目(数量)"
                            sngX = 81.2F
                            sngY = 17.8F
                            strSample = "9999"
                            sngWidthCount = 4.0F
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            intFixCount = 4
                            intFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                        ' The shape circles start one row higher than the waste rows, at Y 11.85,
                        ' and step by 1.0 to 17.85.
                        Case 97
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "形状"
                        Case 98
                            ' Shape items 1 to 3 are single circles (98 to 100). Added items 4 to
                            ' 7 each take a circle and then a name (101 to 108), so only the added
                            ' items carry text.
                            strItemName = "1 固形型"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 86.5F
                            sngY = 11.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 99
                            strItemName = "2 泥　状"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 86.5F
                            sngY = 12.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 100
                            strItemName = "3 液　状"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 86.5F
                            sngY = 13.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 101
                            strItemName = "4 形状追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 86.5F
                            sngY = 14.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        ' An added shape's name shares its circle's X, 86.5, at a Y 0.05 less than
                        ' the circle. With width 6.0 it ends at 92.5, before the packing column at
                        ' 93.5.
                        Case 102
                            strItemName = "4 形状追加項目(名前)"
                            sngX = 86.5F
                            sngY = 14.8F
                            strSample = "4 名前"
                            sngWidthCount = 6.0F
                        Case 103
                            strItemName = "5 形状追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 86.5F
                            sngY = 15.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 104
                            strItemName = "5 形状追加項目(名前)"
                            sngX = 86.5F
                            sngY = 15.8F
                            strSample = "5 名前"
                            sngWidthCount = 6.0F
                        Case 105
                            strItemName = "6 形状追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 86.5F
                            sngY = 16.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 106
                            strItemName = "6 形状追加項目(名前)"
                            sngX = 86.5F
                            sngY = 16.8F
                            strSample = "6 名前"
                            sngWidthCount = 6.0F
                        Case 107
                            strItemName = "7 形状追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 86.5F
                            sngY = 17.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 108
                            strItemName = "7 形状追加項目(名前)"
                            sngX = 86.5F
                            sngY = 17.8F
                            strSample = "7 名前"
                            sngWidthCount = 6.0F
                        Case 109
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "荷姿"
                        ' The packing circles and added packing names repeat the shape layout at X
                        ' 93.5, on the same Y rows.
                        Case 110
                            ' Packing has four fixed items, at indices 110 to 113 and reaching Y
                            ' 14.85, one more than the shape column. Its added items therefore
                            ' start at item 5 on Y 15.85 and take indices 114 to 119.
                            strItemName = "1 バラ"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 93.5F
                            sngY = 11.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 111
                            strItemName = "2 コンテナ"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 93.5F
                            sngY = 12.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 112
                            strItemName = "3 ドラム缶"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 93.5F
                            sngY = 13.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 113
                            strItemName = "4 袋"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 93.5F
                            sngY = 14.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 114
                            strItemName = "5 荷姿追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 93.5F
                            sngY = 15.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 115
                            strItemName = "5 荷姿追加項目(名前)"
                            ' The packing names start at the circle's X of 93.5 and, with width
                            ' 6.0, run to 99.5, the furthest right of any text field on the slip.
                            sngX = 93.5F
                            sngY = 15.8F
                            strSample = "5 名前"
                            sngWidthCount = 6.0F
                        Case 116
                            strItemName = "6 荷姿追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 93.5F
                            sngY = 16.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 117
                            strItemName = "6 荷姿追加項目(名前)"
                            sngX = 93.5F
                            sngY = 16.8F
                            strSample = "6 名前"
                            sngWidthCount = 6.0F
                        Case 118
                            strItemName = "7 荷姿追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 93.5F
                            sngY = 17.85F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 119
                            strItemName = "7 荷姿追加項目(名前)"
                            sngX = 93.5F
                            sngY = 17.8F
                            strSample = "7 名前"
                            sngWidthCount = 6.0F
                        Case 120
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "中間処理産業廃棄物"
                        ' This is a strike line: Style_PrintX_Mark with sub style 1, like every 斜線
                        ' entry. It has the same X and Y as the next entry, 66.0 and 19.5. It
                        ' spans width 33.0, to 99.0, and row count 0.9, to Y 20.4, so it lies over
                        ' the 32-wide issuer field from 66.0 to 98.0. If either of these two
                        ' entries moves, move the other with it.
                        Case 121
                            strItemName = "斜線"
                            sngX = 66.0F
                            sngY = 19.5F
                            strSample = "1"
                            sngWidthCount = 33.0F
                            sngRowCount = 0.9F
                            sngWidthSpace = 0.5F
                            intSubStyle = 1
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 122
                            strItemName = "管理票交付者　及び　管理票の交付番号"
                            sngX = 66.0F
                            sngY = 19.5F
                            strSample = "* 管理票交付者　及び　管理票の交付番号 *"
                            sngWidthCount = 32.0F
                        ' The two circles on Y 19.9 choose how the intermediate-treatment waste is
                        ' recorded. Their X values are 38.5 and 54.95.
                        Case 123
                            strItemName = "記載種類 (帳簿記載のとおり)"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            ' Both choice circles sit on Y 19.9, 0.4 below the strike and the
                            ' issuer field at 19.5. They are 16.45 apart in X.
                            sngX = 38.5F
                            sngY = 19.9F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 124
                            strItemName = "記載種類 (当欄記載のとおり)"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 54.95F
                            sngY = 19.9F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 125
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "最終処分(埋立処分、再生等)の場所(予定)"
                        ' The final disposal place is on Y 21.5. It starts at X 61.0 with width 35
                        ' and reaches 96.0. The two circles on Y 21.9, at X 28.6 and 49.0, choose
                        ' how the place is recorded.
                        Case 126
                            strItemName = "所在地/名称"
                            sngX = 61.0F
                            sngY = 21.5F
                            strSample = "* 所在地/名称 *"
                            sngWidthCount = 35.0F
                        Case 127
                            strItemName = "記載種類 (委託契約書記載のとおり)"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 28.6F
                            sngY = 21.9F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 128
                            strItemName = "記載種類 (当欄記載のとおり)"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 49.0F
                            sngY = 21.9F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 129
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "運搬受託者(収集運搬業者)(1)"
                        ' This is the carrier (1) block. Postal code, address, name and phone step
                        ' by 1.0 in Y, from 24.7 to 27.7, all at or left of X 13.0.
                        Case 130
                            strItemName = "郵便番号"
                            ' In the carrier (1) block the postal code and phone share X 11.0. The
                            ' address starts further left at 6.0, and the name further right at
                            ' 13.0.
                            sngX = 11.0F
                            sngY = 24.7F
                            strSample = "999-9999"
                        Case 131
                            strItemName = "運搬受託者(1) 住所"
                            sngX = 6.0F
                            sngY = 25.7F
                            strSample = "* 運搬受託者(1) 住所 *"
                            ' The address runs from 6.0 to 35.0 (6.0 + 29.0), the longest line in
                            ' the block.
                            sngWidthCount = 29.0F
                        Case 132
                            strItemName = "運搬受託者(1) 名称"
                            sngX = 13.0F
                            sngY = 26.7F
                            strSample = "* 運搬受託者(1) 名称 *"
                            ' The name runs from 13.0 to 34.0 (13.0 + 21.0), ending 1.0 short of
                            ' the address.
                            sngWidthCount = 21.0F
                        Case 133
                            strItemName = "電話番号"
                            sngX = 11.0F
                            sngY = 27.7F
                            strSample = "000-000-0000"
                            sngWidthCount = 14.0F
                        ' The transfer or storage yes and no circles are 4.0 apart on Y 29.8. The
                        ' vehicle fields sit 0.05 higher, at Y 29.75. The vehicle number starts at
                        ' 14.2 with width 12 and ends at 26.2, before the vehicle type at 27.0.
                        Case 134
                            strItemName = "積替え・保管(有)"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 6.0F
                            sngY = 29.8F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 135
                            strItemName = "積替え・保管(無)"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 10.0F
                            sngY = 29.8F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 136
                            strItemName = "運搬受託者(1) 収集運搬車両番号"
                            sngX = 14.2F
                            sngY = 29.75F
                            strSample = "* 車両番号1 *"
                            sngWidthCount = 12.0F
                        Case 137
                            strItemName = "運搬受託者(1) 車種"
                            ' The vehicle type runs from 27.0 to 36.0 (27.0 + 9.0).
                            sngX = 27.0F
                            sngY = 29.75F
                            strSample = "* 車種1 *"
                            sngWidthCount = 9.0F
                        Case 138
                            ' The signature rows across the bottom use two company-name lines at Y
                            ' 39.5 and 40.5, each 11.0 wide, with a date row at Y 42.0. The
                            ' columns start at X 6.0 for carrier (1), 18.0 for carrier (2), 30.5
                            ' for receipt and 42.0 for disposal.
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "運搬の受託(1)"
                        Case 139
                            strItemName = "運搬受託者(1) 会社名(上段)"
                            sngX = 6.0F
                            sngY = 39.5F
                            strSample = "会社名1(上段)"
                            ' 6.0 + 11.0 = 17.0, which leaves 1.0 before the carrier (2) column at
                            ' 18.0. The other columns keep the same kind of gap: 29.0 before 30.5,
                            ' 41.5 before 42.0, and 53.0 before the confirmer at 55.5.
                            sngWidthCount = 11.0F
                        Case 140
                            strItemName = "運搬受託者(1) 会社名(下段)"
                            sngX = 6.0F
                            sngY = 40.5F
                            strSample = "会社名1(下段)"
                            sngWidthCount = 11.0F
                        ' The year is Style_Width with width 4.0 and right alignment, so shorter
                        ' values end at the same right edge. Here 7.5 + 4.0 = 11.5, which stays
                        ' left of the month at 12.0. Month and day are 1.5 wide each, and the day
                        ' starts 2.6 after the month.
                        Case 141
                            strItemName = "運搬終了日(年)"
                            sngX = 7.5F
                            sngY = 42.0F
                            strSample = "9999"
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            sngWidthCount = 4.0F
                            intWidthAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 142
                            strItemName = "運搬終了日(月)"
                            ' The month runs from 12.0 to 13.5, and the day starts 1.1 later at
                            ' 14.6.
                            sngX = 12.0F
                            sngY = 42.0F
                            strSample = "99"
                            sngWidthCount = 1.5F
                        Case 143
                            strItemName = "運搬終了日(日)"
                            ' The day runs from 14.6 to 16.1, which stays left of the carrier (2)
                            ' signature column at 18.0.
                            sngX = 14.6F
                            sngY = 42.0F
                            strSample = "99"
                            sngWidthCount = 1.5F
                        Case 144
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "運搬受託者(収集運搬業者)(2)"
                        Case 145
                            ' This strike covers the carrier (2) block. It runs from X 38.0 for
                            ' width 29.5, to 67.5, and from Y 24.5 for row count 5.7, to 30.2.
                            ' That covers entries 146 to 153, whose Y values run from 24.7 to
                            ' 29.8. If the block's rows move, the row count must still reach past
                            ' 29.8.
                            strItemName = "斜線"
                            sngX = 38.0F
                            sngY = 24.5F
                            strSample = "1"
                            sngWidthCount = 29.5F
                            sngRowCount = 5.7F
                            sngWidthSpace = 0.5F
                            intSubStyle = 1
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 146
                            strItemName = "郵便番号"
                            ' The carrier (2) postal code, address, name and phone sit exactly
                            ' 32.0 right of their carrier (1) counterparts: 11.0 to 43.0, 6.0 to
                            ' 38.0, 13.0 to 45.0 and 11.0 to 43.0.
                            sngX = 43.0F
                            sngY = 24.7F
                            strSample = "999-9999"
                        Case 147
                            strItemName = "運搬受託者(2) 住所"
                            sngX = 38.0F
                            sngY = 25.7F
                            strSample = "* 運搬受託者(2) 住所 *"
                            ' 38.0 + 29.0 = 67.0, which stays inside the strike's right edge at
                            ' 67.5.
                            sngWidthCount = 29.0F
                        Case 148
                            strItemName = "運搬受託者(2) 名称"
                            sngX = 45.0F
                            sngY = 26.7F
                            strSample = "* 運搬受託者(2) 名称 *"
                            ' This name is one unit wider than carrier (1)'s. 45.0 + 22.0 = 67.0,
                            ' again inside the strike's 67.5.
                            sngWidthCount = 22.0F
                        Case 149
                            strItemName = "電話番号"
                            sngX = 43.0F
                            sngY = 27.7F
                            strSample = "000-000-0000"
                            sngWidthCount = 14.0F
                        ' The carrier (2) transfer circles at 37.9 and 41.9 start 0.1 left of the
                        ' block's X 38.0. That still lies inside the strike's width.
                        Case 150
                            strItemName = "積替え・保管(有)"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 37.9F
                            sngY = 29.8F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 151
                            strItemName = "積替え・保管(無)"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 41.9F
                            sngY = 29.8F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 152
                            strItemName = "運搬受託者(2) 収集運搬車両番号"
                            sngX = 46.0F
                            ' The vehicle number runs from 46.0 to 58.0, leaving 1.0 before the
                            ' vehicle type at 59.0.
                            sngY = 29.75F
                            strSample = "* 車両番号2 *"
                            sngWidthCount = 12.0F
                        Case 153
                            strItemName = "運搬受託者(2) 車種"
                            sngX = 59.0F
                            sngY = 29.75F
                            strSample = "* 車種2 *"
                            sngWidthCount = 9.0F
                        Case 154
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "運搬の受託(2)"
                        Case 155
                            strItemName = "運搬受託者(2) 会社名(上段)"
                            ' 18.0 + 11.0 = 29.0, which stays 1.5 left of the receipt column at
                            ' 30.5.
                            sngX = 18.0F
                            sngY = 39.5F
                            strSample = "会社名2(上段)"
                            sngWidthCount = 11.0F
                        Case 156
                            strItemName = "運搬受託者(2) 会社名(下段)"
                            sngX = 18.0F
                            sngY = 40.5F
                            strSample = "会社名2(下段)"
                            sngWidthCount = 11.0F
                        ' The carrier (2) dates use the same widths as carrier (1). Here 19.3 +
                        ' 4.0 = 23.3, which stays left of the month at 23.9, and the day follows
                        ' at 26.4.
                        Case 157
                            strItemName = "運搬終了日(年)"
                            sngX = 19.3F
                            sngY = 42.0F
                            strSample = "9999"
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            sngWidthCount = 4.0F
                            intWidthAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 158
                            strItemName = "運搬終了日(月)"
                            ' The month runs from 23.9 to 25.4. The day at 26.4 starts 1.0 later
                            ' and ends at 27.9.
                            sngX = 23.9F
                            sngY = 42.0F
                            strSample = "99"
                            sngWidthCount = 1.5F
                        Case 159
                            strItemName = "運搬終了日(日)"
                            sngX = 26.4F
                            sngY = 42.0F
                            strSample = "99"
                            sngWidthCount = 1.5F
                        Case 160
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "運搬先の事業場"
                        ' The destination block is at X 70.0 to 76.0 on the same Y rows as the
                        ' carrier blocks, 24.7 to 27.7. It has no strike entry.
                        Case 161
                            strItemName = "郵便番号"
                            ' The destination address runs from 70.0 to 98.0, the same right edge
                            ' as the reference and prior-consultation fields at the top. The name
                            ' ends at 95.0 and the phone at 89.0.
                            sngX = 76.0F
                            sngY = 24.7F
                            strSample = "999-9999"
                        Case 162
                            strItemName = "運搬先の事業場 所在地"
                            sngX = 70.0F
                            sngY = 25.7F
                            strSample = "* 運搬先の事業場 所在地 *"
                            sngWidthCount = 28.0F
                        Case 163
                            strItemName = "運搬先の事業場 名称"
                            sngX = 73.0F
                            sngY = 26.7F
                            strSample = "* 運搬先の事業場 名称 *"
                            sngWidthCount = 22.0F
                        Case 164
                            strItemName = "電話番号"
                            sngX = 75.0F
                            sngY = 27.7F
                            strSample = "000-000-0000"
                            sngWidthCount = 14.0F
                        Case 165
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "中間処理"
                        ' The intermediate treatment circles on Y 28.9 are at X 76.9, 80.7, 84.5,
                        ' 88.4, 92.1 and 95.9, roughly 3.8 apart. Added items 4 to 6 place their
                        ' 2.5-wide name between 0.8 and 1.1 right of the circle, on the same row.
                        Case 166
                            strItemName = "1.脱水"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            ' This first circle shares X 76.9 with the 1.安定型 circle on the next
                            ' row, so the two circle rows start in the same column.
                            sngX = 76.9F
                            sngY = 28.9F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 167
                            strItemName = "2.焼却"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 80.7F
                            sngY = 28.9F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 168
                            strItemName = "3.破砕"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 84.5F
                            sngY = 28.9F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 169
                            strItemName = "4. 中間処理追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 88.4F
                            sngY = 28.9F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 170
                            strItemName = "4. 中間処理追加項目(名前)"
                            ' The name runs from 89.2 to 91.7 (89.2 + 2.5), which stays left of
                            ' the next circle at 92.1.
                            sngX = 89.2F
                            sngY = 28.9F
                            strSample = "名④"
                            sngWidthCount = 2.5F
                        Case 171
                            strItemName = "5. 中間処理追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 92.1F
                            sngY = 28.9F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 172
                            strItemName = "5. 中間処理追加項目(名前)"
                            ' 93.2 + 2.5 = 95.7, which stays left of the sixth circle at 95.9.
                            sngX = 93.2F
                            sngY = 28.9F
                            strSample = "名⑤"
                            sngWidthCount = 2.5F
                        Case 173
                            strItemName = "6. 中間処理追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 95.9F
                            sngY = 28.9F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 174
                            strItemName = "6. 中間処理追加項目(名前)"
                            ' 96.9 + 2.5 = 99.4. This name has no circle to its right to stay
                            ' clear of.
                            sngX = 96.9F
                            sngY = 28.9F
                            strSample = "名⑥"
                            sngWidthCount = 2.5F
                        ' Added items 7 and 8 drop to Y 29.8, under the X values of items 5 and 6.
                        ' Their names sit 0.1 lower, at Y 29.9.
                        Case 175
                            strItemName = "7. 中間処理追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            ' Items 7 and 8 reuse the X values of items 5 and 6, 92.1 and 95.9,
                            ' one row lower. The names likewise reuse 93.2 and 96.9.
                            sngX = 92.1F
                            sngY = 29.8F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 176
                            strItemName = "7. 中間処理追加項目(名前)"
                            sngX = 93.2F
                            sngY = 29.9F
                            strSample = "名⑦"
                            sngWidthCount = 2.5F
                        Case 177
                            strItemName = "8. 中間処理追加項目"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 95.9F
                            sngY = 29.8F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 178
                            strItemName = "8. 中間処理追加項目(名前)"
                            sngX = 96.9F
                            sngY = 29.9F
                            strSample = "名⑧"
                            sngWidthCount = 2.5F
                        Case 179
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "最終処分"
                        ' The final disposal type circles share Y 29.8 with intermediate items 7
                        ' and 8. They stay left of 92.1, at X 76.9, 82.0 and 87.2.
                        Case 180
                            strItemName = "1.安定型"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            ' The final disposal circles step 5.1 and then 5.2 in X, wider than
                            ' the 3.8 spacing of the intermediate treatment row above.
                            sngX = 76.9F
                            sngY = 29.8F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 181
                            strItemName = "2.管理型"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 82.0F
                            sngY = 29.8F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 182
                            strItemName = "3.遮断型"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 87.2F
                            sngY = 29.8F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 183
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "処分受託者(処分業者)"
                        ' The disposer block repeats the carrier (1) layout 8.0 lower in Y, from
                        ' 32.7 to 35.7.
                        Case 184
                            strItemName = "郵便番号"
                            sngX = 11.0F
                            sngY = 32.7F
                            strSample = "999-9999"
                        Case 185
                            strItemName = "処分受託者 住所"
                            sngX = 6.0F
                            sngY = 33.7F
                            strSample = "* 処分受託者 住所 *"
                            sngWidthCount = 29.0F
                        Case 186
                            strItemName = "処分受託者 名称"
                            sngX = 13.0F
                            sngY = 34.7F
                            strSample = "* 処分受託者 名称 *"
                            sngWidthCount = 21.0F
                        Case 187
                            strItemName = "電話番号"
                            sngX = 11.0F
                            sngY = 35.7F
                            strSample = "000-000-0000"
                            sngWidthCount = 14.0F
                        Case 188
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "積替え又は保管"
                        Case 189
                            ' This strike covers the transfer or storage block. It runs from X
                            ' 38.0 for width 29.5, to 67.5, and from Y 32.5 for row count 3.7, to
                            ' 36.2. That covers entries 190 to 197, whose Y values run from 32.7
                            ' to 35.9.
                            strItemName = "斜線"
                            sngX = 38.0F
                            sngY = 32.5F
                            strSample = "1"
                            sngWidthCount = 29.5F
                            sngRowCount = 3.7F
                            sngWidthSpace = 0.5F
                            intSubStyle = 1
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 190
                            strItemName = "郵便番号"
                            sngX = 44.0F
                            sngY = 32.7F
                            strSample = "999-9999"
                        Case 191
                            strItemName = "積替え又は保管 所在地"
                            sngX = 38.0F
                            sngY = 33.7F
                            strSample = "* 積替え又は保管 所在地 *"
                            ' 38.0 + 28.0 = 66.0, inside the strike's right edge at 67.5.
                            sngWidthCount = 28.0F
                        Case 192
                            strItemName = "電話番号"
                            sngX = 43.0F
                            sngY = 34.7F
                            strSample = "000-000-0000"
                            ' The phone runs from 43.0 to 57.0. Unlike the carrier blocks, this
                            ' block has no name line between address and phone.
                            sngWidthCount = 14.0F
                        Case 193
                            strItemName = "有価物拾集 (有)"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            ' The valuables yes and no circles are 3.9 apart on Y 35.9, the same
                            ' row as the unit circles further right.
                            sngX = 45.0F
                            sngY = 35.9F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 194
                            strItemName = "有価物拾集 (無)"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 48.9F
                            sngY = 35.9F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        ' The actual quantity uses Style_Width with width 6.0 and no fixed count.
                        ' It runs from 58.0 to 64.0, before the unit circles at 65.0 and 66.8.
                        Case 195
                            strItemName = "実績数量"
                            sngX = 58.0F
                            sngY = 35.8F
                            strSample = "999999"
                            sngWidthCount = 6.0F
                        Case 196
                            strItemName = "単位 (t)"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            ' The two units here are 1.8 apart, the same spacing as t and Kg at
                            ' the top. This block offers only t and ㎥.
                            sngX = 65.0F
                            sngY = 35.9F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 197
                            strItemName = "単位 (立法メートル(㎥))"
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            sngX = 66.8F
                            sngY = 35.9F
                            strSample = "1"
                            sngWidthCount = 1.2F
                            sngRowCount = 0.7F
                            sngWidthSpace = 0.3F
                        Case 198
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "処分の委託(受領)"
                        Case 199
                            strItemName = "処分の委託(受領) 会社名(上段)"
                            ' 30.5 + 11.0 = 41.5, which stays 0.5 left of the disposal column at
                            ' 42.0.
                            sngX = 30.5F
                            sngY = 39.5F
                            strSample = "会社名3(上段)"
                            sngWidthCount = 11.0F
                        Case 200
                            strItemName = "処分の委託(受領) 会社名(下段)"
                            sngX = 30.5F
                            sngY = 40.5F
                            strSample = "会社名3(下段)"
                            sngWidthCount = 11.0F
                        ' The receipt date columns are wider apart than the other date groups: the
                        ' year is at 31.0, the month at 36.0 (5.0 after) and the day at 39.0 (3.0
                        ' after).
                        Case 201
                            strItemName = "受領日(年)"
                            ' The sample has two digits, but the width stays 4.0 with right
                            ' alignment, so the sample ends at 35.0 (31.0 + 4.0), 1.0 before the
                            ' month.
                            sngX = 31.0F
                            sngY = 42.0F
                            strSample = "99"
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            sngWidthCount = 4.0F
                            intWidthAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 202
                            strItemName = "受領日(月)"
                            ' The month runs from 36.0 to 37.5, and the day from 39.0 to 40.5.
                            sngX = 36.0F
                            sngY = 42.0F
                            strSample = "99"
                            sngWidthCount = 1.5F
                        Case 203
                            strItemName = "受領日(日)"
                            sngX = 39.0F
                            sngY = 42.0F
                            strSample = "99"
                            sngWidthCount = 1.5F
                        Case 204
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "処分の委託(処分)"
                        Case 205
                            strItemName = "処分の委託(処分) 会社名(上段)"
                            ' 42.0 + 11.0 = 53.0, which stays 2.5 left of the confirmer field at
                            ' 55.5 on the lower name row.
                            sngX = 42.0F
                            sngY = 39.5F
                            strSample = "会社名4(上段)"
                            sngWidthCount = 11.0F
                        Case 206
                            strItemName = "処分の委託(処分) 会社名(下段)"
                            sngX = 42.0F
                            sngY = 40.5F
                            strSample = "会社名4(下段)"
                            sngWidthCount = 11.0F
                        ' The disposal end date follows the same pattern as the carrier dates.
                        ' Here 43.9 + 4.0 = 47.9, which stays left of the month at 48.4, and the
                        ' day follows at 50.9.
                        Case 207
                            strItemName = "処分終了日(年)"
                            sngX = 43.9F
                            sngY = 42.0F
                            strSample = "9999"
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            sngWidthCount = 4.0F
                            intWidthAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 208
                            strItemName = "処分終了日(月)"
                            ' The month runs from 48.4 to 49.9. The day starts 1.0 later at 50.9
                            ' and ends at 52.4.
                            sngX = 48.4F
                            sngY = 42.0F
                            strSample = "99"
                            sngWidthCount = 1.5F
                        Case 209
                            strItemName = "処分終了日(日)"
                            sngX = 50.9F
                            sngY = 42.0F
                            strSample = "99"
                            sngWidthCount = 1.5F
                        Case 210
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "最終処分終了日(埋立処分、再生等)"
                        ' The final disposal end date is on Y 38.9, above the signature rows at
                        ' 39.5 and 40.5. Here 57.8 + 4.0 = 61.8, which stays left of the month at
                        ' 62.5. The confirmer field sits on Y 40.5.
                        Case 211
                            strItemName = "最終処分終了日(年)"
                            sngX = 57.8F
                            sngY = 38.9F
                            strSample = "9999"
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            sngWidthCount = 4.0F
                            intWidthAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 212
                            strItemName = "最終処分終了日(月)"
                            ' The month runs from 62.5 to 64.0. The day at 65.5 ends at 67.0.
                            sngX = 62.5F
                            sngY = 38.9F
                            strSample = "99"
                            sngWidthCount = 1.5F
                        Case 213
                            strItemName = "最終処分終了日(日)"
                            sngX = 65.5F
                            sngY = 38.9F
                            strSample = "99"
                            sngWidthCount = 1.5F
                        Case 214
                            strItemName = "最終処分終了日 確認者"
                            ' The confirmer runs from 55.5 to 66.5 on the same Y as the lower
                            ' company-name lines, right of the disposal column's 53.0.
                            sngX = 55.5F
                            sngY = 40.5F
                            strSample = "* 確認者 *"
                            sngWidthCount = 11.0F
                        ' The final disposal location and name are at Y 44.1 and 45.1, the lowest
                        ' rows on the slip. At width 58.0 from X 6.0 they reach 64.0.
                        Case 215
                            strItemName = "最終処分　所在地"
                            sngX = 6.0F
                            sngY = 44.1F
                            strSample = "* 最終処分　所在地 *"
                            sngWidthCount = 58.0F
                        Case 216
                            strItemName = "最終処分　名称"
                            sngX = 6.0F
                            sngY = 45.1F
                            strSample = "* 最終処分　名称 *"
                            sngWidthCount = 58.0F
                        Case 217
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "追加記載事項"
                        Case 218
                            strItemName = "追加記載事項　記載事項1行目"
                            ' The additional notes are ten lines at indices 218 to 227, stepping
                            ' 1.0 in Y from 33.0 to 42.0. Each runs from 70.0 to 98.0. An eleventh
                            ' line would need a new Case, a higher array bound and a shift of the
                            ' 照合確認 heading and every stamp entry after it.
                            sngX = 70.0F
                            sngY = 33.0F
                            strSample = "* 追加記載事項　記載事項1 *"
                            sngWidthCount = 28.0F
                        Case 219
                            strItemName = "追加記載事項　記載事項2行目"
                            sngX = 70.0F
                            sngY = 34.0F
                            strSample = "* 追加記載事項　記載事項2 *"
                            sngWidthCount = 28.0F
                        Case 220
                            strItemName = "追加記載事項　記載事項3行目"
                            sngX = 70.0F
                            sngY = 35.0F
                            strSample = "* 追加記載事項　記載事項3 *"
                            sngWidthCount = 28.0F
                        Case 221
                            strItemName = "追加記載事項　記載事項4行目"
                            sngX = 70.0F
                            sngY = 36.0F
                            strSample = "* 追加記載事項　記載事項4 *"
                            sngWidthCount = 28.0F
                        Case 222
                            strItemName = "追加記載事項　記載事項5行目"
                            sngX = 70.0F
                            sngY = 37.0F
                            strSample = "* 追加記載事項　記載事項5 *"
                            sngWidthCount = 28.0F
                        Case 223
                            strItemName = "追加記載事項　記載事項6行目"
                            sngX = 70.0F
                            sngY = 38.0F
                            strSample = "* 追加記載事項　記載事項6 *"
                            sngWidthCount = 28.0F
                        Case 224
                            strItemName = "追加記載事項　記載事項7行目"
                            sngX = 70.0F
                            sngY = 39.0F
                            strSample = "* 追加記載事項　記載事項7 *"
                            sngWidthCount = 28.0F
                        Case 225
                            strItemName = "追加記載事項　記載事項8行目"
                            sngX = 70.0F
                            sngY = 40.0F
                            strSample = "* 追加記載事項　記載事項8 *"
                            sngWidthCount = 28.0F
                        Case 226
                            strItemName = "追加記載事項　記載事項9行目"
                            sngX = 70.0F
                            sngY = 41.0F
                            strSample = "* 追加記載事項　記載事項9 *"
                            sngWidthCount = 28.0F
                        Case 227
                            strItemName = "追加記載事項　記載事項10行目"
                            sngX = 70.0F
                            ' The tenth line shares Y 42.0 with the date rows. It starts at 70.0,
                            ' well right of the last date field, which ends at 52.4 (50.9 + 1.5).
                            sngY = 42.0F
                            strSample = "* 追加記載事項　記載事項10 *"
                            sngWidthCount = 28.0F
                        Case 228
                            blnPrint = False
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            strItemName = "照合確認"
                        ' These are the verification stamps. Each of B1, B2, D and E has a name at
                        ' Y 7.0 and a year, month and day on Y 9.1. The names are at X 70.0, 78.0,
                        ' 85.0 and 92.5. Each year starts 2.1 to 2.6 left of its name.
                        Case 229
                            ' Only B1 has a strike entry. It runs from X 70.0 for width 6.5, to
                            ' 76.5, and from Y 5.0 for row count 4.5, to 9.5, which covers B1's
                            ' name row at 7.0 and date row at 9.1.
                            strItemName = "B1票の斜線"
                            sngX = 70.0F
                            sngY = 5.0F
                            strSample = "1"
                            sngWidthCount = 6.5F
                            sngRowCount = 4.5F
                            sngWidthSpace = 0.5F
                            intSubStyle = 1
                            intItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 230
                            strItemName = "B1票(名前)"
                            sngX = 70.0F
                            sngY = 7.0F
                            strSample = "B1名前"
                            ' The B1 name runs from 70.0 to 76.0, inside the strike's right edge
                            ' at 76.5.
                            sngWidthCount = 6.0F
                        ' The B1 year follows the same right-aligned pattern as the other dates.
                        ' Here 67.9 + 4.0 = 71.9, which stays left of the month at 72.2.
                        Case 231
                            strItemName = "B1票(年)"
                            sngX = 67.9F
                            sngY = 9.1F
                            strSample = "9999"
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            sngWidthCount = 4.0F
                            intWidthAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 232
                            strItemName = "B1票(月)"
                            ' The month runs from 72.2 to 73.7. The day at 74.3 ends at 75.8,
                            ' still left of the strike's 76.5.
                            sngX = 72.2F
                            sngY = 9.1F
                            strSample = "99"
                            sngWidthCount = 1.5F
                        Case 233
                            strItemName = "B1票(日)"
                            sngX = 74.3F
                            sngY = 9.1F
                            strSample = "99"
                            sngWidthCount = 1.5F
                        Case 234
                            strItemName = "B2票(名前)"
                            ' The B2 name runs from 78.0 to 84.0, 2.0 right of the B1 strike's
                            ' edge.
                            sngX = 78.0F
                            sngY = 7.0F
                            strSample = "B2名前"
                            sngWidthCount = 6.0F
                        Case 235
                            strItemName = "B2票(年)"
                            ' 75.4 + 4.0 = 79.4, which stays left of the month at 79.7.
                            sngX = 75.4F
                            sngY = 9.1F
                            strSample = "9999"
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            sngWidthCount = 4.0F
                            intWidthAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 236
                            strItemName = "B2票(月)"
                            ' The month runs from 79.7 to 81.2, and the day starts 0.6 later at
                            ' 81.8.
                            sngX = 79.7F
                            sngY = 9.1F
                            strSample = "99"
                            sngWidthCount = 1.5F
                        Case 237
                            strItemName = "B2票(日)"
                            sngX = 81.8F
                            sngY = 9.1F
                            strSample = "99"
                            sngWidthCount = 1.5F
                        Case 238
                            strItemName = "D票(名前)"
                            ' The D name runs from 85.0 to 91.0.
                            sngX = 85.0F
                            sngY = 7.0F
                            strSample = "D名前"
                            sngWidthCount = 6.0F
                        Case 239
                            strItemName = "D票(年)"
                            ' The sample has two digits, right-aligned in the 4.0 width. 82.9 +
                            ' 4.0 = 86.9, which stays left of the month at 87.2.
                            sngX = 82.9F
                            sngY = 9.1F
                            strSample = "99"
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            sngWidthCount = 4.0F
                            intWidthAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 240
                            strItemName = "D票(月)"
                            ' The month runs from 87.2 to 88.7, and the day starts at 89.3.
                            sngX = 87.2F
                            sngY = 9.1F
                            strSample = "99"
                            sngWidthCount = 1.5F
                        Case 241
                            strItemName = "D票(日)"
                            sngX = 89.3F
                            sngY = 9.1F
                            strSample = "99"
                            sngWidthCount = 1.5F
                        Case 242
                            strItemName = "E票(名前)"
                            ' The E name runs from 92.5 to 98.5.
                            sngX = 92.5F
                            sngY = 7.0F
                            strSample = "E名前"
                            sngWidthCount = 6.0F
                        Case 243
                            strItemName = "E票(年)"
                            ' 90.4 + 4.0 = 94.4, which stays left of the month at 94.7.
                            sngX = 90.4F
                            sngY = 9.1F
                            strSample = "9999"
                            intHSetStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            sngWidthCount = 4.0F
                            intWidthAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 244
                            strItemName = "E票(月)"
                            ' The month runs from 94.7 to 96.2. The day at 96.7 is 2.0 after the
                            ' month, where the other stamps use 2.1.
                            sngX = 94.7F
                            sngY = 9.1F
                            strSample = "99"
                            sngWidthCount = 1.5F
                        Case 245
                            strItemName = "E票(日)"
                            ' The day runs from 96.7 to 98.2, the right end of the stamp row.
                            sngX = 96.7F
                            sngY = 9.1F
                            strSample = "99"
                            sngWidthCount = 1.5F
                        ' This is reached when intIdx is 246, one past the array's upper bound, so
                        ' nothing is stored for it. Any Case number missing below 245 would also
                        ' end the fill at that index and leave the later slots Nothing.
                        Case Else
                            ' Exit Sub inside the Try returns normally. The caller gets the layout
                            ' with every slot from 0 to 245 filled, and no exception is raised.
                            Exit Sub
                    End Select

                    ' Each slot gets its own new item object, so no two entries share one.
                    ClsRef_PPI.EntryItems(intIdx) = New NSDPrinterPrintInfo.NSDPPI_ItemInfo()
                    ' With evaluates ClsRef_PPI.EntryItems(intIdx) once, so every member
                    ' assignment below goes to the object created on the line above.
                    With ClsRef_PPI.EntryItems(intIdx)
                        .Str_ItemName = strItemName
                        .Int_ItemStyle = intItemStyle
                        ' Bln_Print is False only for heading entries and the issue number.
                        .Bln_Print = blnPrint
                        ' X and Y are stored exactly as the Case gave them. The method applies no
                        ' offset, scaling or bounds check, so a wrong number in a Case goes
                        ' straight into the layout.
                        .Sng_Print_X = sngX
                        .Sng_Print_Y = sngY
                        .Sng_Print_Hosei_X = sngHoseiX
                        .Sng_Print_Hosei_Y = sngHoseiY
                        ' Only Style_Width and Style_FixInputCount reach this field from this
                        ' method. The matching width, fixed-count and alignment values are stored
                        ' next to it, whichever style is chosen.
                        .Int_HorizontalSettingStyle = intHSetStyle
                        .Sng_Print_Width_Count = sngWidthCount
                        .Int_Print_Width_Align = intWidthAlign
                        ' The fixed count and its alignment are stored for every entry. Entries
                        ' that never set them carry 0 and Left from the per-pass reset.
                        .Int_Print_FixCount = intFixCount
                        .Int_Print_FixCount_Align = intFixAlign
                        .Sng_Print_Width_Space = sngWidthSpace
                        ' A sub style of 1 reaches only the strike entries. Every other entry is
                        ' stored with 0.
                        .Int_ItemSubStyle = intSubStyle
                        ' Circles store 0.7 and plain fields 1.0. Only the strike entries store a
                        ' row count above 1.0, the amount they must reach down over.
                        .Sng_Print_Row_Count = sngRowCount
                        ' intRowAlign is Top for every entry in this method.
                        .Int_Print_Row_Align = intRowAlign
                        ' An entry without a font of its own keeps Cls_Font as Nothing. An entry
                        ' with one stores a clone rather than the loop's clsFont.
                        If clsFont Is Nothing Then
                            .Cls_Font = Nothing
                        Else
                            .Cls_Font = CType(clsFont.Clone(), NSDClass.NSD_FontInfo.NSDFontInfo)
                        End If
                        ' Str_SampleData holds the sample text for the entry. Check circles and
                        ' strike lines all carry "1".
                        .Str_SampleData = strSample
                    End With
                    ' The index advances only after the slot is filled, so the next pass selects
                    ' the following Case and writes the next slot.
                    intIdx += 1
                Loop
            Catch ex As System.Exception
            End Try
        End Sub
    End Class

End Class

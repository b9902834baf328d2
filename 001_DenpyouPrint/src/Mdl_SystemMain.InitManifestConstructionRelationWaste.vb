Option Explicit On

Partial Module Mdl_SystemMain
#Region "マニフェスト"
    ''' <summary>
    ''' Prepares ClsRef_DKind for the construction-waste manifest slip. It loads eleven printer
    ''' layouts and settings. Unless only the print pattern is being converted, it then fills the
    ''' paper and picture details, reads the initial and current field structures, and marks the
    ''' quantity fields that feed an auto-summed total. For the abridged edition it also defines
    ''' every printable item once. ClsRef_DKind is filled in place, and the shared objects are
    ''' created only on the first call.
    ''' </summary>
    Public Sub Init_ManifestIndustrialWaste_Construction_Relation_Waste(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, _
                                                                        ByVal StrVal_ImageFileName() As String, _
                                                                        Optional ByVal BlnVal_AbridgedEdition As Boolean = False, _
                                                                        Optional BlnVal_PrintPatternConvert As Boolean = False)
        ' Any exception from the steps below goes to the Catch at the end, which shows a message
        ' box and then returns normally. This includes an image index outside the caller's array
        ' and any failing read. The caller therefore gets no exception, and ClsRef_DKind keeps
        ' whatever was filled in before the step that failed.
        Try
            ' IntLoop serves two loops in turn. First it walks the eleven printer-pattern slots,
            ' then the two passes over the initial and current field structures. The second loop
            ' starts only after the first one has ended, so reusing the variable does not
            ' interfere.
            Dim IntLoop As Integer
            ' IntLoop2 walks the CSV item slots inside each pass. Its value is the item index that
            ' is compared with the total and looked up among the sources, not a position in either
            ' list.
            Dim IntLoop2 As Integer

            ' Holds the item numbers while the abridged lists are built, then the position that
            ' ResultList.IndexOf returns inside the linking loop. Within a pass the building ends
            ' before the linking starts, so the two uses never overlap.
            Dim IntValResultCount As Integer
            ' Holds boxed Integer values. A new list replaces it at the start of each pass's
            ' linking step, so no entry from pass 0 is carried into pass 1.
            Dim ResultList As ArrayList


            ' Separate from the shared instance created below. This local instance supplies the
            ' printer folder and each layout's item table. In the abridged edition it also
            ' supplies the structure folder for the standard read.
            Dim ClsLocal_Manifest As NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste
            ' Reader for the printer layout and setting files. It is created just before the
            ' pattern loop and its reference is cleared right after it, so it is only used while
            ' the eleven slots are read.
            Dim ClsLocal_PrinterInfo As NSDPrinterInfo

            '           ※伝票の種類別設定情報クラスの初期化
            '----------------------------------------------------------------------------------------------------

            Dim IntLocal_DStyleNo As Integer

            ' Standard style number; it is replaced just below for the abridged edition.
            IntLocal_DStyleNo = Mdl_SystemMain.CstIntPub_DStyle_ManifestIndustrialWaste_Construction_Relation_Waste

            ' The abridged edition runs under its own style number. Everything keyed by
            ' IntLocal_DStyleNo below, such as run info and CSV info, goes to that style and not
            ' to the standard one.
            If BlnVal_AbridgedEdition = True Then
                ' With BlnVal_AbridgedEdition = False the standard constant stays in place. One
                ' call therefore writes to only one style slot, and initialising both editions
                ' fills two separate run-info entries.
                IntLocal_DStyleNo = Mdl_SystemMain.CstIntPub_DStyle_AbridgedEdition_ManifestIndustrialWaste_Construction_Relation_Waste
            End If

            ' Created on the first call only; later calls reuse the same shared instance.
            If ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste Is Nothing Then
                ' This method reads only the structure folder from the shared instance. The
                ' printer folder, the item tables and the abridged standard read all come from
                ' ClsLocal_Manifest, which is a different instance of the same class.
                ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste = New NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste()
            End If

            ' Set before Init_DenpyouKind runs, so that call already has this slip's structure
            ' folder in ClsRef_DKind.
            ClsRef_DKind.Str_DenpyoReadStructureInfoInformationFolder = ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste.DenpyoReadStructureInfoInformationFolder

            ' Runs after the structure folder is stored and before any of the layout, setting,
            ' run-info or CSV steps below. Those later steps therefore see ClsRef_DKind in
            ' whatever state this call leaves it.
            Call Init_DenpyouKind(ClsRef_DKind)

            ' Created on the first call only, like the shared manifest above.
            If ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_Data Is Nothing Then
                ' This method does not read either of these two shared data objects again. Once a
                ' call gets past this point they exist for other code, even if a later step fails
                ' and ends in the Catch.
                ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_Data = New NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.IndustrialWaste_Construction_Relation_Waste_Data()
            End If

            ' Created on the first call only, like the shared manifest above.
            If ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_DataInfo Is Nothing Then
                ' The same first-call-only pattern as the data object above. A second call keeps
                ' the existing table object and whatever it already holds.
                ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_DataInfo = New NSDSystemTable.NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info()
            End If

            ' Kept if already present, so an earlier initial layout is reused and only its item
            ' table is set again below.
            If ClsRef_DKind.Cls_PPI_InitData Is Nothing Then
                ' This one object is passed to every ReadInfo_PrinterLayOut call in the loop
                ' below, so all eleven layouts are read against the same initial layout.
                ClsRef_DKind.Cls_PPI_InitData = New NSDPrinterPrintInfo.NSD_P_LayoutInfo()
            End If

            ' Called with the same style number that the With block further down uses to index
            ' ClsPub_Denpyou_PRunInfo.
            Call Init_DenpyouPRunInfo(IntLocal_DStyleNo)

            ''▼2014/10/24 プリンター設定を11種類に変更 Sについては５ページ目の内容も印字する
            ReDim Preserve ClsRef_DKind.Cls_PPI_List(10)
            ' Together with the ReDim just above, upper bound 10 gives eleven slots (0 to 10), one
            ' per printer layout, and Preserve keeps entries already present. Both lists must keep
            ' the same bound because the loop below fills them side by side by index.
            ReDim Preserve ClsRef_DKind.Cls_Printer_SettingInfoList(10)
            ''▲2014/10/24

            ClsLocal_Manifest = New NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste()
            ' A fresh manifest instance, separate from the shared one, supplies the printer folder
            ' and fills each layout's item table.
            ClsRef_DKind.Str_PrinterInformationFolder = ClsLocal_Manifest.PrinterInformationFolder

            ' One reader object serves both ReadInfo_PrinterLayOut and ReadInfo_PrinterSetting for
            ' all eleven slots. No state of its own is kept by this method between slots.
            ClsLocal_PrinterInfo = New NSDPrinterInfo()

            ' The standard-info object is needed only for the pattern names and is disposed when
            ' the loop ends.
            Using ClsLocal_StdInfo As NSDClass.NSD_PrinterInfo.NSD_PrinterLayoutStdInfo = New NSDClass.NSD_PrinterInfo.NSD_PrinterLayoutStdInfo()

                ' The initial layout gets the slip's item table before the per-pattern loop,
                ' because every ReadInfo_PrinterLayOut call below receives it alongside the list.
                Call ClsLocal_Manifest.Init_ManifestIndustrialWaste_Construction_Relation_Waste_Data_Item(ClsRef_DKind.Cls_PPI_InitData)

                ' Runs once per slot, so eleven times after the ReDim above. Each pattern gets its
                ' item table, then its saved layout, then its saved setting, then its standard
                ' name.
                For IntLoop = 0 To ClsRef_DKind.Cls_PPI_List.Length - 1

                    ' Prepares slot IntLoop before ReadInfo_PrinterLayOut is handed the list
                    ' together with that same index.
                    Call ClsLocal_Manifest.Init_ManifestIndustrialWaste_Construction_Relation_Waste_Data_Item(ClsRef_DKind.Cls_PPI_List(IntLoop))

                    ' Receives the whole list plus the slot number rather than a single entry.
                    ' BlnPub_ResetStarting and the conversion flag are passed straight through.
                    Call ClsLocal_PrinterInfo.ReadInfo_PrinterLayOut(ClsLocal_Manifest.PrinterInformationFolder, _
                                                                     IntLoop, ClsRef_DKind.Cls_PPI_List, _
                                                                     ClsRef_DKind.Cls_PPI_InitData, _
                                                                     BlnPub_ResetStarting, _
                                                                     BlnVal_PrintPatternConvert)

                    ' Each setting slot is replaced by a new object on every call, so a setting
                    ' held from an earlier call is dropped before the read fills the slot again.
                    ClsRef_DKind.Cls_Printer_SettingInfoList(IntLoop) = New NSDPrinterInfo.SettingInfo()

                    ' Unlike the layout read above, this call gets no conversion flag. A setting
                    ' is therefore read the same way whether or not a print-pattern conversion is
                    ' under way. The slot it fills was replaced with a fresh SettingInfo just
                    ' before the call.
                    ClsLocal_PrinterInfo.ReadInfo_PrinterSetting(ClsLocal_Manifest.PrinterInformationFolder, _
                                                                 IntLoop, ClsRef_DKind.Cls_Printer_SettingInfoList, _
                                                                 BlnPub_ResetStarting)

                    ' Both entries at the same index get the same standard name, which keeps
                    ' layout IntLoop and setting IntLoop paired.
                    ClsRef_DKind.Cls_PPI_List(IntLoop).Str_Name = ClsLocal_StdInfo.GetStdPattenName(IntLoop)
                    ' GetStdPattenName is called twice with the same index, once for each list.
                    ' Any name the two reads above may have left in Str_Name is overwritten here
                    ' by the standard name.
                    ClsRef_DKind.Cls_Printer_SettingInfoList(IntLoop).Str_Name = ClsLocal_StdInfo.GetStdPattenName(IntLoop)
                Next
            End Using

            ' Only the reference is cleared. No later step in this method uses the reader.
            ClsLocal_PrinterInfo = Nothing

            ' A print-pattern conversion needs only the layouts and settings just read. The paper
            ' details, field structure and item definitions below are left untouched.
            If BlnVal_PrintPatternConvert = True Then
                ' Leaving here also skips the Cls_RunInfo link and the item definitions. After a
                ' conversion call, ClsRef_DKind.Cls_RunInfo keeps whatever an earlier call set, or
                ' stays unset if no earlier call set it.
                Exit Sub
            End If

            ' The element for this style number is expected to exist already, because
            ' Init_DenpyouPRunInfo was called with the same number before the pattern loop. Every
            ' assignment in the With block writes straight into that array element.
            With ClsPub_Denpyou_PRunInfo(IntLocal_DStyleNo)
                ' The paper name is a fixed title and the same in both editions. The editions
                ' differ only in which run-info entry receives it.
                .Str_DenpyouPaperName = "産業廃棄物管理票(建設関連廃棄物マニフェスト)"
                ' This slip uses a single picture, so the picture, margin and rotation arrays each
                ' hold one element at index 0.
                ReDim .Str_DenpyouPictureFileName(0)
                ' The caller's array must contain index
                ' CstIntMdl_PicNo_ManifestIndustrialWaste_Construction_Relation_Waste; a shorter
                ' array raises an exception here.
                .Str_DenpyouPictureFileName(0) = StrVal_ImageFileName(CstIntMdl_PicNo_ManifestIndustrialWaste_Construction_Relation_Waste)
                ' The paper is 10.7 by 8.0 inches and the picture is 10.2 by 8.0, so the picture
                ' is 0.5 inch narrower than the paper and the same height.
                .Sng_PaperSize_Inch_Width = 10.7F
                ' The F suffix makes each of these a Single literal, matching the Sng_ fields it
                ' is stored in, so no narrowing from Double takes place.
                .Sng_PaperSize_Inch_Height = 8.0F
                .Sng_Picture_PaperSize_Inch_Width = 10.2F
                .Sng_Picture_PaperSize_Inch_Height = 8.0F
                ' ReDim without Preserve discards any margins a previous call stored. After every
                ' call, each of these arrays therefore holds exactly one element.
                ReDim .Sng_Preview_Margin_Left(0)
                ' Zero margins and zero rotation place the picture unchanged at the top-left
                ' corner of the preview.
                .Sng_Preview_Margin_Left(0) = 0
                ' The top margin follows the same one-element pattern as the left margin, at index
                ' 0 for the single picture.
                ReDim .Sng_Preview_Margin_Top(0)
                .Sng_Preview_Margin_Top(0) = 0
                ReDim .Sng_ImageRotate(0)
                ' Entry 0 of each of the four arrays belongs to picture file 0 set above, so all
                ' of them share the same single index.
                .Sng_ImageRotate(0) = 0
                ' Links the run info back to this slip's kind info; the statement after the With
                ' block links the other way.
                .Obj_Info = ClsRef_DKind
            End With
            ' Assigned after the With block has filled in the paper details for this style.
            ClsRef_DKind.Cls_RunInfo = ClsPub_Denpyou_PRunInfo(IntLocal_DStyleNo)

            ' Declared outside the two-pass loop, so it is not reset between passes. After both
            ' passes it refers to the total item found in the last pass that had CSV info. It
            ' stays Nothing if no item ever matched IntCalcItem.
            Dim DDI_Item As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item = Nothing

            '           ※各帳票の伝票設定情報、支所情報を読み込む
            '----------------------------------------------------------------------------------------------------

            For IntLoop = 0 To 1

                ' Pass 0 works on the initial-value structure (Cls_Read_InitFileInfo) and pass 1
                ' on the current one (Cls_Read_FileInfo). The quantity linking after the second
                ' Select runs in both passes.
                Dim ClsLocal_Read_Data_Info As NSD_Denpyo_ReadData_Info = Nothing

                ' Chooses which of ClsRef_DKind's two structures the current pass works on.
                ' Everything after this point in the pass goes through the local
                ' ClsLocal_Read_Data_Info.
                Select Case IntLoop

                    '                   ◎ 伝票設定の初期値の取得
                    '--------------------------------------------------------------------------------

                    Case 0

                        ' Created only when absent, so a structure held from an earlier call is
                        ' kept.
                        If ClsRef_DKind.Cls_Read_InitFileInfo Is Nothing Then
                            ' On a repeat call the existing initial structure is reused. When the
                            ' system table exists, Init_CSVInfo is run on it again below.
                            ClsRef_DKind.Cls_Read_InitFileInfo = New NSD_Denpyo_ReadData_Info()
                        End If
                        ' From here the local variable and Cls_Read_InitFileInfo refer to the same
                        ' object. A change made through the local is therefore visible through
                        ' ClsRef_DKind.
                        ClsLocal_Read_Data_Info = ClsRef_DKind.Cls_Read_InitFileInfo

                    Case 1

                        ' Created only when absent, so a structure held from an earlier call is
                        ' kept.
                        If ClsRef_DKind.Cls_Read_FileInfo Is Nothing Then
                            ' The same rule as in pass 0, applied to the current structure instead
                            ' of the initial one.
                            ClsRef_DKind.Cls_Read_FileInfo = New NSD_Denpyo_ReadData_Info()
                        End If
                        ' Now refers to the current structure. In this pass both the abridged
                        ' standard read and the linking step work on it.
                        ClsLocal_Read_Data_Info = ClsRef_DKind.Cls_Read_FileInfo

                End Select

                ' Without the system table no CSV info is set up here. In the standard edition
                ' IntCalcItem then stays -1 and ResultList stays empty, so no field is linked.
                If ClsPub_SystemTableWrite IsNot Nothing Then
                    ' The field count comes from table Tbl_Denpyou, page 4, the same page the
                    ' standard edition reads its item indexes from further down.
                    Call Init_CSVInfo(ClsLocal_Read_Data_Info, _
                                        IntLocal_DStyleNo, _
                                        ClsPub_SystemTableWrite.GetTableFieldMaxCount(NSDSystemTable.TableNo.Tbl_Denpyou, 4, _
                                        NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_All))
                End If

                ' Only pass 1 has extra work here; pass 0 goes straight to the linking step.
                Select Case IntLoop

                    ' Pass 0 needs no extra step and goes straight on to rebuilding the lists.
                    Case 0

                    ' Pass 1 is the only place where the abridged edition reads the standard
                    ' structure. That read happens after Init_CSVInfo and before the links are
                    ' made, so the linking works on whatever CSV info the read leaves in place.
                    Case 1

                        Dim ClsLocal_STDInfo As NSD_DenpyoDataInfo
                        ClsLocal_STDInfo = New NSD_DenpyoDataInfo()

                        '                       △ 略式の場合は標準の構造マスタを読み込み部分的に利用する
                        '--------------------------------------------------------------------------------

                        If BlnVal_AbridgedEdition = True Then
                            ' The last argument is False here. The read fills
                            ' ClsLocal_Read_Data_Info, which in this pass is Cls_Read_FileInfo.
                            Call ClsLocal_STDInfo.ReadInfo_DenpyouReadData( _
                                                    ClsLocal_Manifest.DenpyoReadStructureInfoInformationFolder, _
                                                    ClsLocal_Read_Data_Info, _
                                                    BlnPub_ResetStarting, _
                                                    False)
                        End If

                        ' Writes the working reference back so that Cls_Read_FileInfo refers to
                        ' the object used in this pass.
                        ClsRef_DKind.Cls_Read_FileInfo = ClsLocal_Read_Data_Info

                        ' Created on every pass 1, even when the edition is not abridged and the
                        ' read above is skipped.
                        ClsLocal_STDInfo = Nothing

                End Select


                ' Both lists are rebuilt on each pass, so pass 0 and pass 1 get the same links.
                ResultList = New System.Collections.ArrayList()
                ' -1 matches no item index, so unless a branch below sets it, no field becomes the
                ' auto-summed total.
                Dim IntCalcItem As Integer = -1
                ' Used only in the abridged edition, where every source field points back to item
                ' 46 instead of to IntCalcItem.
                Dim IntAutoResult As Integer = 46

                ' Abridged edition only. It holds the item indexes that make up the sum, in the
                ' same order as the entries of ResultList.
                Dim NoSetItemListTmp As ArrayList = New System.Collections.ArrayList()

                ' The edition decides where IntCalcItem and the source list come from. This branch
                ' uses fixed item numbers, and the Else branch uses indexes looked up in the
                ' system table.
                If BlnVal_AbridgedEdition Then
                    ' In the abridged edition item 68 is the auto-summed total.
                    IntCalcItem = 68

                    IntValResultCount = 0

                    '--------------------------------------------------- ２次マニ
                    IntValResultCount = 17
                    ' Each block adds one entry to each list. The item number goes to
                    ' NoSetItemListTmp, and that number plus a step goes to ResultList, with the
                    ' step rising by one per block. Here 17 + 1 = 18; the last block gives 57 + 28
                    ' = 85.
                    NoSetItemListTmp.Add(IntValResultCount)
                    ' Across all blocks ResultList receives 18, 20, 22, 24, 26, 28, 30, 32, 35,
                    ' 38, 41, 44, 46, 48, 50, 52, 54, 56, 58, 61, 64, 67, 70, 73, 76, 79, 82 and
                    ' 85. Item 68, the total, is not among them, so the total never takes the
                    ' source branch.
                    IntValResultCount += 1
                    ' Several numbers occur in both lists, such as 18, 20 and 22. One item can
                    ' therefore be a summed source of the total and also carry a back-reference.
                    ResultList.Add(IntValResultCount)
                    '--------------------------------------------------- ０次産廃
                    IntValResultCount = 18
                    NoSetItemListTmp.Add(IntValResultCount)
                    ' This block stores 18 in NoSetItemListTmp and 18 + 2 = 20 in ResultList.
                    IntValResultCount += 2
                    ResultList.Add(IntValResultCount)
                    '--------------------------------------------------- ０次その他のマニ
                    IntValResultCount = 19
                    NoSetItemListTmp.Add(IntValResultCount)
                    ' 19 goes to NoSetItemListTmp and 19 + 3 = 22 goes to ResultList.
                    IntValResultCount += 3
                    ResultList.Add(IntValResultCount)
                    '--------------------------------------------------- ２次有害
                    IntValResultCount = 20
                    NoSetItemListTmp.Add(IntValResultCount)
                    ' 20 goes to NoSetItemListTmp and 20 + 4 = 24 goes to ResultList.
                    IntValResultCount += 4
                    ResultList.Add(IntValResultCount)
                    '--------------------------------------------------- ０次有害プラ製
                    IntValResultCount = 21
                    NoSetItemListTmp.Add(IntValResultCount)
                    ' 21 goes to NoSetItemListTmp and 21 + 5 = 26 goes to ResultList.
                    IntValResultCount += 5
                    ResultList.Add(IntValResultCount)


                    '--------------------------------------------------- 最終処分計(最終)
                    IntValResultCount = 22
                    '1 脱水
                    NoSetItemListTmp.Add(IntValResultCount)
                    ' 22 + 6 = 28 goes to ResultList. Item 22 already entered ResultList from the
                    ' block 19 + 3, so it is both a summed source and a field with a
                    ' back-reference.
                    IntValResultCount += 6
                    ResultList.Add(IntValResultCount)
                    '2 焼却
                    IntValResultCount = 23
                    NoSetItemListTmp.Add(IntValResultCount)
                    IntValResultCount += 7
                    ResultList.Add(IntValResultCount)
                    '3 破砕
                    IntValResultCount = 24
                    NoSetItemListTmp.Add(IntValResultCount)
                    ' 24 + 8 = 32. The next block starts at 26, so item 25 is in neither list and
                    ' is left as it is by the linking loop.
                    IntValResultCount += 8
                    ResultList.Add(IntValResultCount)
                    '4 追加項目
                    IntValResultCount = 26
                    NoSetItemListTmp.Add(IntValResultCount)
                    ' 26 + 9 = 35. Up to item 32 the item numbers now rise by 2 per block, so
                    ' ResultList gains 3 each time: 35, 38, 41, 44.
                    IntValResultCount += 9
                    ResultList.Add(IntValResultCount)
                    '5 追加項目
                    IntValResultCount = 28
                    NoSetItemListTmp.Add(IntValResultCount)
                    IntValResultCount += 10
                    ResultList.Add(IntValResultCount)
                    '6 追加項目
                    IntValResultCount = 30
                    NoSetItemListTmp.Add(IntValResultCount)
                    IntValResultCount += 11
                    ResultList.Add(IntValResultCount)
                    '7 追加項目
                    IntValResultCount = 32
                    NoSetItemListTmp.Add(IntValResultCount)
                    IntValResultCount += 12
                    ResultList.Add(IntValResultCount)
                    '8 追加項目
                    IntValResultCount = 33
                    NoSetItemListTmp.Add(IntValResultCount)
                    ' 33 + 13 = 46. After 32 the item number rises by only 1, so ResultList gains
                    ' only 2, from 44 to 46.
                    IntValResultCount += 13
                    ResultList.Add(IntValResultCount)
                    '1 安定型
                    IntValResultCount = 34
                    NoSetItemListTmp.Add(IntValResultCount)
                    ' 34 + 14 = 48. The item numbers rise by 1 again for the three blocks that
                    ' follow.
                    IntValResultCount += 14
                    ResultList.Add(IntValResultCount)
                    '2 管理型
                    IntValResultCount = 35
                    NoSetItemListTmp.Add(IntValResultCount)
                    IntValResultCount += 15
                    ResultList.Add(IntValResultCount)
                    '3 遮断型
                    IntValResultCount = 36
                    NoSetItemListTmp.Add(IntValResultCount)
                    ' 36 + 16 = 52.
                    IntValResultCount += 16
                    ResultList.Add(IntValResultCount)

                    '--------------------------------------------------- 処分受託者
                    IntValResultCount = 37
                    NoSetItemListTmp.Add(IntValResultCount)
                    ' 37 + 17 = 54.
                    IntValResultCount += 17
                    ResultList.Add(IntValResultCount)

                    '--------------------------------------------------- 最終処分終了日
                    IntValResultCount = 38
                    NoSetItemListTmp.Add(IntValResultCount)
                    ' 38 + 18 = 56.
                    IntValResultCount += 18
                    ResultList.Add(IntValResultCount)

                    '--------------------------------------------------- 処分先
                    '処分の委託(受領)(1)
                    IntValResultCount = 39
                    NoSetItemListTmp.Add(IntValResultCount)
                    ' 39 + 19 = 58. Item 40 is skipped by the next block, which starts at 41.
                    IntValResultCount += 19
                    ResultList.Add(IntValResultCount)

                    '--------------------------------------------------- 処分の委託(処分)(2)
                    IntValResultCount = 41
                    ' From here the item numbers rise by 2 per block while the step still rises by
                    ' 1, so ResultList gains 3 per block: 61, 64, 67 and so on up to 85.
                    NoSetItemListTmp.Add(IntValResultCount)
                    ' 41 + 20 = 61, the first entry of the stretch that grows by 3 per block.
                    IntValResultCount += 20
                    ResultList.Add(IntValResultCount)

                    '--------------------------------------------------- 運搬先の事業場
                    '1 脱水
                    IntValResultCount = 43
                    NoSetItemListTmp.Add(IntValResultCount)
                    ' 43 + 21 = 64.
                    IntValResultCount += 21
                    ResultList.Add(IntValResultCount)
                    '2 焼却
                    IntValResultCount = 45
                    NoSetItemListTmp.Add(IntValResultCount)
                    IntValResultCount += 22
                    ResultList.Add(IntValResultCount)
                    '3 破砕
                    IntValResultCount = 47
                    NoSetItemListTmp.Add(IntValResultCount)
                    ' 47 + 23 = 70. ResultList goes from 67 to 70 here and passes over 68, which
                    ' is IntCalcItem.
                    IntValResultCount += 23
                    ResultList.Add(IntValResultCount)
                    '4 追加項目
                    IntValResultCount = 49
                    NoSetItemListTmp.Add(IntValResultCount)
                    ' 49 + 24 = 73.
                    IntValResultCount += 24
                    ResultList.Add(IntValResultCount)
                    '5 追加項目
                    IntValResultCount = 51
                    NoSetItemListTmp.Add(IntValResultCount)
                    ' 51 + 25 = 76.
                    IntValResultCount += 25
                    ResultList.Add(IntValResultCount)
                    '6 追加項目
                    IntValResultCount = 53
                    NoSetItemListTmp.Add(IntValResultCount)
                    ' 53 + 26 = 79.
                    IntValResultCount += 26
                    ResultList.Add(IntValResultCount)
                    '7 追加項目
                    IntValResultCount = 55
                    NoSetItemListTmp.Add(IntValResultCount)
                    ' 55 + 27 = 82.
                    IntValResultCount += 27
                    ResultList.Add(IntValResultCount)
                    '8 追加項目
                    IntValResultCount = 57
                    NoSetItemListTmp.Add(IntValResultCount)
                    ' 57 + 28 = 85, the largest value in either list. The linking loop only visits
                    ' slots that exist in the CSV item list. A listed item beyond that list's last
                    ' slot would therefore get no back-reference.
                    IntValResultCount += 28
                    ' After this block both lists hold 28 entries. The sum below sizes its arrays
                    ' from ResultList.Count but reads NoSetItemListTmp at the same positions, so
                    ' the two lists must always grow together.
                    ResultList.Add(IntValResultCount)

                Else

                    ' In the standard edition the item indexes come from the system table's
                    ' control index for page 4 instead of being fixed here.
                    Dim IntTableNo As NSDSystemTable.TableNo = NSDSystemTable.TableNo.Tbl_Denpyou
                    Dim IntTableCtrlPage As Integer = 4
                    ' Holds the item indexes for page 4 and is looked up once per pass, so pass 0
                    ' and pass 1 get the same total and the same sources.
                    Dim ClsLocal_IndexInfo As NSDSystemTableWrite.NSDTableItemIndexInfo

                    ' Repeats the system-table test made before Init_CSVInfo. Within a pass, the
                    ' CSV setup and this index lookup therefore either both run or are both
                    ' skipped.
                    If Not ClsPub_SystemTableWrite Is Nothing Then

                        ' The table number is passed here as an Integer, while
                        ' GetTableFieldMaxCount above takes the enum value directly. Both calls
                        ' name Tbl_Denpyou and page 4, so the field count and the item indexes
                        ' describe the same page.
                        ClsLocal_IndexInfo = ClsPub_SystemTableWrite.TableCtrlIndex(CInt(IntTableNo), IntTableCtrlPage)

                        ' Position 72 of the control index gives the total, and the positions
                        ' added below give its sources. Position 72 is not among them.
                        IntCalcItem = ClsLocal_IndexInfo.Items(72)

                        ' Positions step by 2 from 22 to 36, by 3 from 36 to 48, by 2 from 48 to
                        ' 62 and by 3 from 62 to 89, giving 28 sources in all.
                        ResultList.Add(ClsLocal_IndexInfo.Items(22)) '0次その他のマニフェスト
                        ' Each Add stores the value held at that position of Items, which is an
                        ' item index, not the position number itself. The linking loop compares
                        ' those stored values with IntLoop2.
                        ResultList.Add(ClsLocal_IndexInfo.Items(24)) '2次廃棄物  産廃計

                        ' After the sort, the order of the entries follows their item indexes, not
                        ' the order of these Add calls.
                        ResultList.Add(ClsLocal_IndexInfo.Items(26)) '2次廃棄物  産廃 有害（Ｄ １行目）
                        ResultList.Add(ClsLocal_IndexInfo.Items(28)) '処分（予定先）産廃 氏名有害（Ｄ ２行目）
                        ResultList.Add(ClsLocal_IndexInfo.Items(30)) '0次廃棄物  産廃 プラ

                        ResultList.Add(ClsLocal_IndexInfo.Items(32)) '１ 脱水
                        ResultList.Add(ClsLocal_IndexInfo.Items(34)) '２ 焼却
                        ResultList.Add(ClsLocal_IndexInfo.Items(36)) '３ 破砕

                        ' Position 39 starts a step of 3, so positions 37, 38, 40 and 41 are not
                        ' sources.
                        ResultList.Add(ClsLocal_IndexInfo.Items(39)) '４ 追加項目 （数量・名称）
                        ResultList.Add(ClsLocal_IndexInfo.Items(42)) '５ 追加項目 （数量・名称）
                        ResultList.Add(ClsLocal_IndexInfo.Items(45)) '６ 追加項目 （数量・名称）
                        ResultList.Add(ClsLocal_IndexInfo.Items(48)) '７ 追加項目 （数量・名称）
                        ResultList.Add(ClsLocal_IndexInfo.Items(50)) '８ 追加項目 （数量・名称）

                        ' This group steps by 2, so the odd positions between 48 and 62 are not
                        ' sources.
                        ResultList.Add(ClsLocal_IndexInfo.Items(52)) '１ 安定最終処分
                        ResultList.Add(ClsLocal_IndexInfo.Items(54)) '２ 管理型   最終処分
                        ResultList.Add(ClsLocal_IndexInfo.Items(56)) '３ 遮断型   最終処分

                        ResultList.Add(ClsLocal_IndexInfo.Items(58)) '処分委託先 郵便番号
                        ResultList.Add(ClsLocal_IndexInfo.Items(60)) '最終確認予定日
                        ResultList.Add(ClsLocal_IndexInfo.Items(62)) '許可番号 ／ 確認日
                        ' Position 65 follows 62 by 3, so positions 63 and 64 are not sources.
                        ResultList.Add(ClsLocal_IndexInfo.Items(65)) '産廃中間処理施設

                        ' Position 72 lies between 71 and 74 but is not added, because it gives
                        ' the total read above. In this edition the total is therefore never one
                        ' of its own sources.
                        ResultList.Add(ClsLocal_IndexInfo.Items(68))
                        ResultList.Add(ClsLocal_IndexInfo.Items(71))
                        ResultList.Add(ClsLocal_IndexInfo.Items(74))
                        ResultList.Add(ClsLocal_IndexInfo.Items(77))
                        ResultList.Add(ClsLocal_IndexInfo.Items(80))
                        ResultList.Add(ClsLocal_IndexInfo.Items(83))
                        ResultList.Add(ClsLocal_IndexInfo.Items(86))
                        ResultList.Add(ClsLocal_IndexInfo.Items(89))


                    End If
                End If

                ' Sorting puts the source indexes in ascending order, which is the order the
                ' standard-edition sum lists them in. NoSetItemListTmp is not sorted, but its
                ' abridged values are already ascending.
                ResultList.Sort()

                '▼2014/10/24 プリンター設定を11種類に変更 Sについては５ページ目の内容も印字する
                If Not ClsLocal_Read_Data_Info.Cls_Csv_Info Is Nothing Then

                    ' Walks every item slot of the CSV info. IntLoop2 is the item index that is
                    ' compared with IntCalcItem and looked up in ResultList.
                    For IntLoop2 = 0 To ClsLocal_Read_Data_Info.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList.Length - 1
                        ' Empty slots are filled so that every item can take the flags set below.
                        If ClsLocal_Read_Data_Info.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(IntLoop2) Is Nothing Then
                            ' An existing item keeps every property that is not assigned below.
                            ' Flags left by an earlier call or by the CSV setup stay unless this
                            ' pass overwrites them.
                            ClsLocal_Read_Data_Info.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(IntLoop2) = New NSD_DenpyoDataInfo.NSD_DDI_DCI_Item()
                        End If

                        With ClsLocal_Read_Data_Info.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(IntLoop2)
                            ' Only the item at IntCalcItem becomes the auto-summed total; every
                            ' other item is checked against ResultList in the Else branch.
                            If IntCalcItem = IntLoop2 Then
                                ' DDI_Item refers to the same object that the With block edits,
                                ' not a copy of it.
                                DDI_Item = ClsLocal_Read_Data_Info.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(IntLoop2)
                                ' The total is marked for automatic calculation and taken out of
                                ' condition setting.
                                .Bln_AutoCalc = True
                                .Bln_SetConditions = False

                                ' One index slot per source, so with the 28 abridged entries the
                                ' upper bound is 27. The formula array is given the same length.
                                ReDim .Int_AutoCalcItemIndex(ResultList.Count - 1)
                                ' Reached only when a slot matched IntCalcItem. That value is
                                ' either the fixed 68 or a table lookup, and both paths fill
                                ' ResultList with 28 entries, so here both arrays get upper bound
                                ' 27.
                                ReDim .Int_AutoCalcItemFormulaNo(.Int_AutoCalcItemIndex.Length - 1)

                                ' Walks the index slots in order. At each step it fills the source
                                ' index and, except at the last step, the operator that joins it
                                ' to the next source.
                                For IntLoop3 As Integer = 0 To .Int_AutoCalcItemIndex.Length - 1
                                    ' The edition is tested again on every slot. Each branch reads
                                    ' position IntLoop3 of a 28-entry list, so neither reads past
                                    ' its end.
                                    If BlnVal_AbridgedEdition Then
                                        ' The abridged sum takes its sources from
                                        ' NoSetItemListTmp, which holds items 17 to 57. In that
                                        ' edition ResultList only decides which fields point back
                                        ' to item 46.
                                        .Int_AutoCalcItemIndex(IntLoop3) = CInt(NoSetItemListTmp.Item(IntLoop3))
                                    Else
                                        ' In the standard edition, the total's sources and the
                                        ' fields that point back to it come from the same sorted
                                        ' list. Position 0 therefore holds the smallest source
                                        ' index.
                                        .Int_AutoCalcItemIndex(IntLoop3) = CInt(ResultList.Item(IntLoop3))
                                    End If
                                    ' An operator is written for every source except the last, so
                                    ' entry i joins source i to source i + 1. With 28 sources
                                    ' there are 27 plus signs, and the last slot keeps its default
                                    ' value.
                                    If IntLoop3 <> .Int_AutoCalcItemIndex.Length - 1 Then
                                        ' Formula_Plus is the only operator this method writes, so
                                        ' the total is set up as a plain sum of its sources.
                                        .Int_AutoCalcItemFormulaNo(IntLoop3) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    End If
                                Next
                            Else
                                ' IntValResultCount is reused here as the position in ResultList,
                                ' and is -1 when the item is not a listed source.
                                IntValResultCount = ResultList.IndexOf(IntLoop2)
                                ' Only the found or not-found result is used. The position itself
                                ' is not read again.
                                If IntValResultCount <> -1 Then
                                    ' A source field also leaves condition setting and gets one
                                    ' back-reference to the total it feeds.
                                    .Bln_SetConditions = False
                                    ' ReDim without Preserve rebuilds the single slot on every
                                    ' call, so this code never gives a source more than one
                                    ' back-reference.
                                    ReDim .Int_AutoCalcSourceIndexNo(0)
                                    If BlnVal_AbridgedEdition Then
                                        ' For example, item 20 in the abridged edition is found at
                                        ' position 1 of the sorted list 18, 20, 22 and so on, so
                                        ' its back-reference becomes 46.
                                        .Int_AutoCalcSourceIndexNo(0) = IntAutoResult
                                    Else
                                        ' In the standard edition, each source points back to the
                                        ' item that lists it as a source, because both links come
                                        ' from the same ResultList and IntCalcItem.
                                        .Int_AutoCalcSourceIndexNo(0) = IntCalcItem
                                    End If
                                End If
                            End If

                            ' Every item that has index slots, including ones set up on an earlier
                            ' call, gets one value slot per index. Preserve keeps values already
                            ' held.
                            If Not .Int_AutoCalcItemIndex Is Nothing Then
                                ' For the total, with 28 index slots, this gives
                                ' Str_AutoCalcItemValue upper bound 27, one value slot per source.
                                ReDim Preserve .Str_AutoCalcItemValue(.Int_AutoCalcItemIndex.Length - 1)
                            End If
                        End With
                    Next


                End If
            Next
            '▲2014/10/24

            If BlnVal_AbridgedEdition Then
                ' The item definitions are built only once. A later call finds the array filled
                ' and leaves it unchanged.
                If ClsRef_DKind.Cls_DenpyouData_ItemInfo Is Nothing OrElse ClsRef_DKind.Cls_DenpyouData_ItemInfo.Length = 0 Then
                    ' An enum variable used three ways below: as the Select value, as the array
                    ' index and as the stored ID. Adding 1 to it steps to the next member value.
                    Dim ItemIndex As NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index
                    ' Definitions start at Txt_GrantYMD and advance one enum value at a time.
                    ItemIndex = NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_GrantYMD

                    ' &HBC gives upper bound 188, that is 189 slots. The last enum value defined
                    ' below must not exceed 188.
                    ReDim ClsRef_DKind.Cls_DenpyouData_ItemInfo(&HBC)

                    ' 印字項目定義クラス
                    Dim BlnTMP_SetItemInfo_ItemSample As String = Nothing
                    ' Every Case below assigns both strings before they are stored, so no name or
                    ' sample carries over from the previous item.
                    Dim BlnTMP_SetItemInfo_ItemName As String = Nothing


                    ' This first assignment only gives the variable a defined value before the
                    ' loop. The loop sets it again at the start of every pass.
                    Dim CtrlStyle As NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE =
                        NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_TextBox

                    ' Five counters, one for each control style value 0 to 4, number the controls
                    ' of each style separately. They start as Nothing, which CInt turns into 0.
                    Dim IntArrTextCount(4) As Object

                    ' The loop stops at the first enum value that has no Case below. The values
                    ' from Txt_GrantYMD on must therefore be consecutive, and a new item needs
                    ' both a Case and a value inside that unbroken run.
                    Do
                        ' Reset on every pass because only the check-box cases change the style.
                        ' Without this, a text item that follows a check box would keep the
                        ' check-box style.
                        CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_TextBox

                        ' The order of the Case branches decides nothing. ItemIndex alone picks
                        ' the branch, and the slot written below is the enum value, not the Case's
                        ' place in this list.
                        Select Case ItemIndex
                            ' This Case must stay. Without it, the very first value would go to
                            ' Case Else and the loop would end before any item is defined.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_GrantYMD  '   ※交付年月日
                                BlnTMP_SetItemInfo_ItemName = "交付年月日"
                                ' Sample texts are stored exactly as written, backslash markers
                                ' included.
                                BlnTMP_SetItemInfo_ItemSample = "9999/99/99"
                            ' The issue number is a plain text item, counted in the text-box
                            ' sequence like the date before it.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_GrantNo  '   ※交付番号
                                BlnTMP_SetItemInfo_ItemName = "交付番号"
                                ' Each sample string is copied into SampleData as written. This
                                ' method does not check or interpret it.
                                BlnTMP_SetItemInfo_ItemSample = "9999999999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_GrantSyozoku  '   ※交付担当者 所属
                                BlnTMP_SetItemInfo_ItemName = "交付担当者 所属"
                                BlnTMP_SetItemInfo_ItemSample = "*- 交付担当者 所属 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_GrantTantousya  '   ※交付担当者 氏名
                                BlnTMP_SetItemInfo_ItemName = "交付担当者 氏名"
                                BlnTMP_SetItemInfo_ItemSample = "*- 交付担当者 氏名 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_GrantReferenceNo  '   ※整理番号
                                BlnTMP_SetItemInfo_ItemName = "整理番号"
                                BlnTMP_SetItemInfo_ItemSample = "*- 整理番号 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_GrantPriorConsultation  '   ※事前協議　番号/年月日等
                                BlnTMP_SetItemInfo_ItemName = "事前協議　番号/年月日等"
                                BlnTMP_SetItemInfo_ItemSample = "*- 事前協議　\NO/9999-99-99 -*"
                            ' The issuing party's fields are name, zip code, address, second name
                            ' and phone. The workplace fields below repeat that pattern, and each
                            ' is a separate text item with its own text-box CtrlIndex.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Entrepreneur_Name  '   ※排出事業者 事業者
                                BlnTMP_SetItemInfo_ItemName = "排出事業者 事業者"
                                BlnTMP_SetItemInfo_ItemSample = "*- 排出事業者 事業者 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Entrepreneur_ZipCode  '   ※排出事業者 郵便番号
                                BlnTMP_SetItemInfo_ItemName = "排出事業者 郵便番号"
                                ' The same zip-code sample recurs for every zip-code field in this
                                ' Select, and one phone sample recurs for every phone field.
                                BlnTMP_SetItemInfo_ItemSample = "999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Entrepreneur_Address  '   ※排出事業者 住所
                                BlnTMP_SetItemInfo_ItemName = "排出事業者 住所"
                                BlnTMP_SetItemInfo_ItemSample = "*- 排出事業者 住所 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Entrepreneur_Name2  '   ※排出事業者 氏名又は名称
                                BlnTMP_SetItemInfo_ItemName = "排出事業者 氏名又は名称"
                                BlnTMP_SetItemInfo_ItemSample = "*- 排出事業者 氏名 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Entrepreneur_TelNo  '   ※排出事業者 電話番号
                                BlnTMP_SetItemInfo_ItemName = "排出事業者 電話番号"
                                BlnTMP_SetItemInfo_ItemSample = "999-999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Office_Name  '   ※事業場(作業所)
                                BlnTMP_SetItemInfo_ItemName = "事業場(作業所)"
                                BlnTMP_SetItemInfo_ItemSample = "*- 事業場(作業所) \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Office_ZipCode  '   ※事業場 郵便番号
                                BlnTMP_SetItemInfo_ItemName = "事業場 郵便番号"
                                BlnTMP_SetItemInfo_ItemSample = "999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Office_Address  '   ※事業場 所在地
                                BlnTMP_SetItemInfo_ItemName = "事業場 所在地"
                                BlnTMP_SetItemInfo_ItemSample = "*- 事業場 所在地 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Office_Name2  '   ※事業場 氏名
                                BlnTMP_SetItemInfo_ItemName = "事業場 氏名"
                                BlnTMP_SetItemInfo_ItemSample = "*- 事業場 氏名 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Office_TelNo  '   ※事業場 電話番号
                                BlnTMP_SetItemInfo_ItemName = "事業場 電話番号"
                                BlnTMP_SetItemInfo_ItemSample = "999-999-999\CHK0-9"
                            ' Stays a text box even though its sample begins with a backslash
                            ' marker, like the check-box samples. The style follows only whether a
                            ' Case assigns CtrlStyle, never the sample text.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_UnitNo  '   ※産業廃棄物の種類 単位
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 単位"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-4"
                            ' Each check box here is followed by its quantity field. The check box
                            ' sets CtrlStyle to check box, while the quantity field stays a text
                            ' box.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_StableType_01  '   ※産業廃棄物の種類 01 コンクリートがら
                                ' Takes the next free number in the check-box count in enum order.
                                ' If it is the first check box reached, its CtrlIndex is 0.
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 01 コンクリートがら"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_StableType_01_Suu  '   ※産業廃棄物の種類 01 コンクリートがら(数量)
                                ' The check box before it did not touch the text-box counter. This
                                ' quantity field therefore takes the next text-box number after
                                ' the last text item in enum order.
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 01 コンクリートがら(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_StableType_02  '   ※産業廃棄物の種類 02 アスコンがら
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 02 アスコンがら"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_StableType_02_Suu  '   ※産業廃棄物の種類 02 アスコンがら(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 02 アスコンがら(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_StableType_03  '   ※産業廃棄物の種類 03 その他がれき類
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 03 その他がれき類"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_StableType_03_Suu  '   ※産業廃棄物の種類 03 その他がれき類(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 03 その他がれき類(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_StableType_04  '   ※産業廃棄物の種類 04 ガラス・陶磁器くず
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 04 ガラス・陶磁器くず"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_StableType_04_Suu  '   ※産業廃棄物の種類 04 ガラス・陶磁器くず(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 04 ガラス・陶磁器くず(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_StableType_05  '   ※産業廃棄物の種類 05 廃プラスチック類
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 05 廃プラスチック類"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_StableType_05_Suu  '   ※産業廃棄物の種類 05 廃プラスチック類(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 05 廃プラスチック類(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_StableType_06  '   ※産業廃棄物の種類 06 金属くず
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 06 金属くず"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_StableType_06_Suu  '   ※産業廃棄物の種類 06 金属くず(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 06 金属くず(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_StableType_07  '   ※産業廃棄物の種類 07 混合(安定型のみ)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 07 混合(安定型のみ)"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_StableType_07_Suu  '   ※産業廃棄物の種類 07 混合(安定型のみ)(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 07 混合(安定型のみ)(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_StableType_08  '   ※産業廃棄物の種類 08 石綿含有産業廃棄物
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 08 石綿含有産業廃棄物"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_StableType_08_Suu  '   ※産業廃棄物の種類 08 石綿含有産業廃棄物(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 08 石綿含有産業廃棄物(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            ' From entry 09 on, each added stable-type item is a check box plus
                            ' two text items, so each such triple advances the text-box count by 2
                            ' and the check-box count by 1.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_StableType_09  '   ※産業廃棄物の種類 09 追加項目
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 09 追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            ' The added-item entries come in threes: a check box, a name field and
                            ' a quantity field. Only the check box changes CtrlStyle.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_StableType_09_Name  '   ※産業廃棄物の種類 09 追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 09 追加項目(名前)"
                                ' The name sample carries no marker, unlike the quantity samples
                                ' around it. It is still stored as written.
                                BlnTMP_SetItemInfo_ItemSample = "09 名前"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_StableType_09_Suu  '   ※産業廃棄物の種類 09 追加項目(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 09 追加項目(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_StableType_10  '   ※産業廃棄物の種類 10 追加項目
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 10 追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_StableType_10_Name  '   ※産業廃棄物の種類 10 追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 10 追加項目(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "10 名前"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_StableType_10_Suu  '   ※産業廃棄物の種類 10 追加項目(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 10 追加項目(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_StableType_11  '   ※産業廃棄物の種類 11 追加項目
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 11 追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_StableType_11_Name  '   ※産業廃棄物の種類 11 追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 11 追加項目(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "11 名前"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_StableType_11_Suu  '   ※産業廃棄物の種類 11 追加項目(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 11 追加項目(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_StableType_12  '   ※産業廃棄物の種類 12 追加項目
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 12 追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_StableType_12_Name  '   ※産業廃棄物の種類 12 追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 12 追加項目(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "12 名前"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_StableType_12_Suu  '   ※産業廃棄物の種類 12 追加項目(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 12 追加項目(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            ' Label numbers 11 and 12 also occur among the added stable-type items
                            ' above. The items stay distinct because each has its own enum member
                            ' and slot.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_ManagedType_11  '   ※産業廃棄物の種類 11 建設汚泥
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 11 建設汚泥"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagedType_11_Suu  '   ※産業廃棄物の種類 11 建設汚泥(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 11 建設汚泥(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_ManagedType_12  '   ※産業廃棄物の種類 12 紙くず
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 12 紙くず"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagedType_12_Suu  '   ※産業廃棄物の種類 12 紙くず(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 12 紙くず(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_ManagedType_13  '   ※産業廃棄物の種類 13 木くず
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 13 木くず"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagedType_13_Suu  '   ※産業廃棄物の種類 13 木くず(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 13 木くず(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_ManagedType_14  '   ※産業廃棄物の種類 14 繊維くず
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 14 繊維くず"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagedType_14_Suu  '   ※産業廃棄物の種類 14 繊維くず(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 14 繊維くず(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_ManagedType_15  '   ※産業廃棄物の種類 15 廃石膏ボード
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 15 廃石膏ボード"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagedType_15_Suu  '   ※産業廃棄物の種類 15 廃石膏ボード(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 15 廃石膏ボード(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_ManagedType_16  '   ※産業廃棄物の種類 16 混合(管理型含む)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 16 混合(管理型含む)"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagedType_16_Suu  '   ※産業廃棄物の種類 16 混合(管理型含む)(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 16 混合(管理型含む)(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_ManagedType_17  '   ※産業廃棄物の種類 17 石綿含有産業廃棄物
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 17 石綿含有産業廃棄物"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagedType_17_Suu  '   ※産業廃棄物の種類 17 石綿含有産業廃棄物(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 17 石綿含有産業廃棄物(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_ManagedType_18  '   ※産業廃棄物の種類 18 追加項目
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 18 追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagedType_18_Name  '   ※産業廃棄物の種類 18 追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 18 追加項目(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "18 名前"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagedType_18_Suu  '   ※産業廃棄物の種類 18 追加項目(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 18 追加項目(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_ManagedType_19  '   ※産業廃棄物の種類 19 追加項目
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 19 追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagedType_19_Name  '   ※産業廃棄物の種類 19 追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 19 追加項目(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "19 名前"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagedType_19_Suu  '   ※産業廃棄物の種類 19 追加項目(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 19 追加項目(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_ManagedType_20  '   ※産業廃棄物の種類 20 追加項目
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 20 追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagedType_20_Name  '   ※産業廃棄物の種類 20 追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 20 追加項目(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "20 名前"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagedType_20_Suu  '   ※産業廃棄物の種類 20 追加項目(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 20 追加項目(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            ' The total sits among the managed types, but it is a plain text field
                            ' with the same sample as the single quantities.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagedType_Total_Suu  '   ※産業廃棄物の種類 総重量又は総容量
                                ' Defined like any quantity field: text style and the next
                                ' text-box CtrlIndex. Nothing in this Select marks it as a total,
                                ' because that marking happens only in the CSV linking step.
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 総重量又は総容量"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            ' The specially managed group follows the same pattern as the managed
                            ' types: a check box with a quantity field, and for the added entries
                            ' 22 to 26 a name field in between.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_ManagesSpecially_21  '   ※産業廃棄物の種類 21 廃石綿等
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 21 廃石綿等"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagesSpecially_21_Suu  '   ※産業廃棄物の種類 21 廃石綿等(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 21 廃石綿等(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_ManagesSpecially_22  '   ※産業廃棄物の種類 22 追加項目
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 22 追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagesSpecially_22_Name  '   ※産業廃棄物の種類 22 追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 22 追加項目(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "22 名前"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagesSpecially_22_Suu  '   ※産業廃棄物の種類 22 追加項目(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 22 追加項目(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_ManagesSpecially_23  '   ※産業廃棄物の種類 23 追加項目
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 23 追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagesSpecially_23_Name  '   ※産業廃棄物の種類 23 追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 23 追加項目(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "23 名前"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagesSpecially_23_Suu  '   ※産業廃棄物の種類 23 追加項目(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 23 追加項目(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_ManagesSpecially_24  '   ※産業廃棄物の種類 24 追加項目
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 24 追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagesSpecially_24_Name  '   ※産業廃棄物の種類 24 追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 24 追加項目(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "24 名前"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagesSpecially_24_Suu  '   ※産業廃棄物の種類 24 追加項目(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 24 追加項目(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_ManagesSpecially_25  '   ※産業廃棄物の種類 25 追加項目
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 25 追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagesSpecially_25_Name  '   ※産業廃棄物の種類 25 追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 25 追加項目(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "25 名前"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagesSpecially_25_Suu  '   ※産業廃棄物の種類 25 追加項目(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 25 追加項目(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_ManagesSpecially_26  '   ※産業廃棄物の種類 26 追加項目
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 26 追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagesSpecially_26_Name  '   ※産業廃棄物の種類 26 追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 26 追加項目(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "26 名前"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_ManagesSpecially_26_Suu  '   ※産業廃棄物の種類 26 追加項目(数量)
                                BlnTMP_SetItemInfo_ItemName = "産業廃棄物の種類 26 追加項目(数量)"
                                BlnTMP_SetItemInfo_ItemSample = "999\CHK0-9"
                            ' Shape and packing entries are check boxes, and only the added
                            ' entries carry a name field.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_Form_1  '   ※形状 1 固形型
                                ' Form and packing entries have no quantity field. Each check box
                                ' is followed by the next check box, or by a name field for an
                                ' added entry.
                                BlnTMP_SetItemInfo_ItemName = "形状 1 固形型"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_Form_2  '   ※形状 2 泥　状
                                BlnTMP_SetItemInfo_ItemName = "形状 2 泥　状"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_Form_3  '   ※形状 3 液　状
                                BlnTMP_SetItemInfo_ItemName = "形状 3 液　状"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_Form_4  '   ※形状 4 追加項目
                                BlnTMP_SetItemInfo_ItemName = "形状 4 追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            ' A name field after a check box stays a text box, because the style
                            ' is reset before this Case runs and only check-box Cases change it.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_Form_4_Name  '   ※形状 4 追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "形状 4 追加項目(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "4 名前"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_Form_5  '   ※形状 5 追加項目
                                BlnTMP_SetItemInfo_ItemName = "形状 5 追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_Form_5_Name  '   ※形状 5 追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "形状 5 追加項目(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "5 名前"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_Form_6  '   ※形状 6 追加項目
                                BlnTMP_SetItemInfo_ItemName = "形状 6 追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_Form_6_Name  '   ※形状 6 追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "形状 6 追加項目(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "6 名前"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_Form_7  '   ※形状 7 追加項目
                                BlnTMP_SetItemInfo_ItemName = "形状 7 追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_Form_7_Name  '   ※形状 7 追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "形状 7 追加項目(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "7 名前"
                            ' Packing entries 1 to 4 are plain check boxes. Entries 5 to 7 each
                            ' add a name field, as the form entries 4 to 7 do.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_Nisugata_1  '   ※荷姿 1 バラ
                                BlnTMP_SetItemInfo_ItemName = "荷姿 1 バラ"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_Nisugata_2  '   ※荷姿 2 コンテナ
                                BlnTMP_SetItemInfo_ItemName = "荷姿 2 コンテナ"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_Nisugata_3  '   ※荷姿 3 ドラム缶
                                BlnTMP_SetItemInfo_ItemName = "荷姿 3 ドラム缶"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_Nisugata_4  '   ※荷姿 4 袋
                                BlnTMP_SetItemInfo_ItemName = "荷姿 4 袋"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_Nisugata_5  '   ※荷姿 5 追加項目
                                BlnTMP_SetItemInfo_ItemName = "荷姿 5 追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_Nisugata_5_Name  '   ※荷姿 5 追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "荷姿 5 追加項目(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "5 名前"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_Nisugata_6  '   ※荷姿 6 追加項目
                                BlnTMP_SetItemInfo_ItemName = "荷姿 6 追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_Nisugata_6_Name  '   ※荷姿 6 追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "荷姿 6 追加項目(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "6 名前"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_IndustrialWaste_Nisugata_7  '   ※荷姿 7 追加項目
                                BlnTMP_SetItemInfo_ItemName = "荷姿 7 追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IndustrialWaste_Nisugata_7_Name  '   ※荷姿 7 追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "荷姿 7 追加項目(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "7 名前"
                            ' Identifies the earlier slip for intermediate treatment as one text
                            ' item, followed by its choice field.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IntermediateTreatmentIndustrialWaste_Name  '   ※中間処理産業廃棄物 管理票交付者　及び　管理票の交付番号
                                BlnTMP_SetItemInfo_ItemName = "中間処理産業廃棄物 管理票交付者　及び　管理票の交付番号"
                                BlnTMP_SetItemInfo_ItemSample = "*- 管理票交付者　及び　管理票の交付番号 \NO -*"
                            ' A text item whose sample starts with a backslash marker. It keeps
                            ' the text-box style like the other choice fields without a CtrlStyle
                            ' assignment.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_IntermediateTreatmentIndustrialWaste_No  '   ※中間処理産業廃棄物 記載種類
                                BlnTMP_SetItemInfo_ItemName = "中間処理産業廃棄物 記載種類"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-2"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_PlaceFinalDisposal_Name  '   ※最終処分(埋立処分、再生等)の場所(予定)　所在地/名称
                                BlnTMP_SetItemInfo_ItemName = "最終処分(埋立処分、再生等)の場所(予定)　所在地/名称"
                                BlnTMP_SetItemInfo_ItemSample = "*- 所在地/名称 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_PlaceFinalDisposal_No  '   ※最終処分(埋立処分、再生等)の場所(予定)　記載種類
                                BlnTMP_SetItemInfo_ItemName = "最終処分(埋立処分、再生等)の場所(予定)　記載種類"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-2"
                            ' The first transport contractor group runs zip code, address, name,
                            ' phone, choice field, vehicle number and vehicle kind, followed by
                            ' the receipt fields.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_1_ZipCode  '   ※運搬受託者(収集運搬業者)(1) 郵便番号
                                BlnTMP_SetItemInfo_ItemName = "運搬受託者(収集運搬業者)(1) 郵便番号"
                                BlnTMP_SetItemInfo_ItemSample = "999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_1_Address  '   ※運搬受託者(収集運搬業者)(1) 住所
                                BlnTMP_SetItemInfo_ItemName = "運搬受託者(収集運搬業者)(1) 住所"
                                BlnTMP_SetItemInfo_ItemSample = "*- 運搬受託者 住所 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_1_Name  '   ※運搬受託者(収集運搬業者)(1) 氏名又は名称
                                BlnTMP_SetItemInfo_ItemName = "運搬受託者(収集運搬業者)(1) 氏名又は名称"
                                BlnTMP_SetItemInfo_ItemSample = "*- 運搬受託者 名称 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_1_Tel  '   ※運搬受託者(収集運搬業者)(1) 電話番号
                                BlnTMP_SetItemInfo_ItemName = "運搬受託者(収集運搬業者)(1) 電話番号"
                                BlnTMP_SetItemInfo_ItemSample = "999-999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_1_No  '   ※運搬受託者(収集運搬業者)(1) 積替え・保管
                                BlnTMP_SetItemInfo_ItemName = "運搬受託者(収集運搬業者)(1) 積替え・保管"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-2"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_1_CarNo  '   ※運搬受託者(収集運搬業者)(1) 収集運搬車両番号
                                BlnTMP_SetItemInfo_ItemName = "運搬受託者(収集運搬業者)(1) 収集運搬車両番号"
                                BlnTMP_SetItemInfo_ItemSample = "*- 車両番号\NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_1_CarKind  '   ※運搬受託者(収集運搬業者)(1) 車種
                                BlnTMP_SetItemInfo_ItemName = "運搬受託者(収集運搬業者)(1) 車種"
                                BlnTMP_SetItemInfo_ItemSample = "*- 車種\NO -*"
                            ' The company name is split into an upper and a lower line, each a
                            ' separate text item with its own CtrlIndex.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_1_Name1  '   ※運搬の受託(1) 会社名(上段)
                                BlnTMP_SetItemInfo_ItemName = "運搬の受託(1) 会社名(上段)"
                                BlnTMP_SetItemInfo_ItemSample = "会社名\NO(上段)"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_1_Name2  '   ※運搬の受託(1) 会社名(下段)
                                BlnTMP_SetItemInfo_ItemName = "運搬の受託(1) 会社名(下段)"
                                BlnTMP_SetItemInfo_ItemSample = "会社名\NO(下段)"
                            ' The transport end date reuses the common date sample.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_1_Day  '   ※運搬の受託(1) 運搬終了年月日
                                BlnTMP_SetItemInfo_ItemName = "運搬の受託(1) 運搬終了年月日"
                                BlnTMP_SetItemInfo_ItemSample = "9999/99/99"
                            ' The second transport contractor repeats the first group's fields in
                            ' the same order. Only the enum members and the exact sample strings
                            ' differ.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_2_ZipCode  '   ※運搬受託者(収集運搬業者)(2) 郵便番号
                                BlnTMP_SetItemInfo_ItemName = "運搬受託者(収集運搬業者)(2) 郵便番号"
                                BlnTMP_SetItemInfo_ItemSample = "999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_2_Address  '   ※運搬受託者(収集運搬業者)(2) 住所
                                BlnTMP_SetItemInfo_ItemName = "運搬受託者(収集運搬業者)(2) 住所"
                                BlnTMP_SetItemInfo_ItemSample = "*- 運搬受託者 住所 \NO-*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_2_Name  '   ※運搬受託者(収集運搬業者)(2) 氏名又は名称
                                BlnTMP_SetItemInfo_ItemName = "運搬受託者(収集運搬業者)(2) 氏名又は名称"
                                BlnTMP_SetItemInfo_ItemSample = "*- 運搬受託者 名称 \NO-*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_2_Tel  '   ※運搬受託者(収集運搬業者)(2) 電話番号
                                BlnTMP_SetItemInfo_ItemName = "運搬受託者(収集運搬業者)(2) 電話番号"
                                BlnTMP_SetItemInfo_ItemSample = "999-999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_2_No  '   ※運搬受託者(収集運搬業者)(2) 積替え・保管
                                BlnTMP_SetItemInfo_ItemName = "運搬受託者(収集運搬業者)(2) 積替え・保管"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-2"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_2_CarNo  '   ※運搬受託者(収集運搬業者)(2) 収集運搬車両番号
                                BlnTMP_SetItemInfo_ItemName = "運搬受託者(収集運搬業者)(2) 収集運搬車両番号"
                                BlnTMP_SetItemInfo_ItemSample = "*- 車両番号\NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_2_CarKind  '   ※運搬受託者(収集運搬業者)(2) 車種
                                BlnTMP_SetItemInfo_ItemName = "運搬受託者(収集運搬業者)(2) 車種"
                                BlnTMP_SetItemInfo_ItemSample = "*- 車種\NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_2_Name1  '   ※運搬の受託(2) 会社名(上段)
                                BlnTMP_SetItemInfo_ItemName = "運搬の受託(2) 会社名(上段)"
                                BlnTMP_SetItemInfo_ItemSample = "会社名\NO(上段)"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_2_Name2  '   ※運搬の受託(2) 会社名(下段)
                                BlnTMP_SetItemInfo_ItemName = "運搬の受託(2) 会社名(下段)"
                                BlnTMP_SetItemInfo_ItemSample = "会社名\NO(下段)"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_2_Day  '   ※運搬の受託(2) 運搬終了年月日
                                BlnTMP_SetItemInfo_ItemName = "運搬の受託(2) 運搬終了年月日"
                                BlnTMP_SetItemInfo_ItemSample = "9999/99/99"
                            ' The destination workplace has the zip code, address, name and phone
                            ' pattern used by the other parties, with no second name field.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_Office_ZipCode  '   ※運搬先の事業場 郵便番号
                                BlnTMP_SetItemInfo_ItemName = "運搬先の事業場 郵便番号"
                                BlnTMP_SetItemInfo_ItemSample = "999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_Office_Address  '   ※運搬先の事業場 所在地
                                BlnTMP_SetItemInfo_ItemName = "運搬先の事業場 所在地"
                                BlnTMP_SetItemInfo_ItemSample = "*- 所在地\NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_Office_Name  '   ※運搬先の事業場 名称
                                BlnTMP_SetItemInfo_ItemName = "運搬先の事業場 名称"
                                BlnTMP_SetItemInfo_ItemSample = "*- 名称\NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_Office_Tel  '   ※運搬先の事業場 電話番号
                                BlnTMP_SetItemInfo_ItemName = "運搬先の事業場 電話番号"
                                BlnTMP_SetItemInfo_ItemSample = "999-999-999\CHK0-9"
                            ' The treatment and final-disposal choices are check boxes; the added
                            ' treatments 4 to 8 each have a name field after their check box.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_ConveyanceTrustee_Office_IntermediateTreatment_1  '   ※中間処理 1.脱水
                                ' Treatment choices 1 to 3 are plain check boxes, and the added
                                ' choices that follow also have a name field.
                                BlnTMP_SetItemInfo_ItemName = "中間処理 1.脱水"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_ConveyanceTrustee_Office_IntermediateTreatment_2  '   ※中間処理 2.焼却
                                BlnTMP_SetItemInfo_ItemName = "中間処理 2.焼却"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_ConveyanceTrustee_Office_IntermediateTreatment_3  '   ※中間処理 3.破砕
                                BlnTMP_SetItemInfo_ItemName = "中間処理 3.破砕"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_ConveyanceTrustee_Office_IntermediateTreatment_4  '   ※中間処理 4.追加項目
                                BlnTMP_SetItemInfo_ItemName = "中間処理 4.追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_Office_IntermediateTreatment_4_Name  '   ※中間処理 4.追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "中間処理 4.追加項目(名前)"
                                ' Each added treatment name has a short sample with a circled
                                ' number, stored as written like every other sample.
                                BlnTMP_SetItemInfo_ItemSample = "名④"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_ConveyanceTrustee_Office_IntermediateTreatment_5  '   ※中間処理 5.追加項目
                                BlnTMP_SetItemInfo_ItemName = "中間処理 5.追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_Office_IntermediateTreatment_5_Name  '   ※中間処理 5.追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "中間処理 5.追加項目(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "名⑤"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_ConveyanceTrustee_Office_IntermediateTreatment_6  '   ※中間処理 6.追加項目
                                BlnTMP_SetItemInfo_ItemName = "中間処理 6.追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_Office_IntermediateTreatment_6_Name  '   ※中間処理 6.追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "中間処理 6.追加項目(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "名⑥"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_ConveyanceTrustee_Office_IntermediateTreatment_7  '   ※中間処理 7.追加項目
                                BlnTMP_SetItemInfo_ItemName = "中間処理 7.追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_Office_IntermediateTreatment_7_Name  '   ※中間処理 7.追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "中間処理 7.追加項目(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "名⑦"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_ConveyanceTrustee_Office_IntermediateTreatment_8  '   ※中間処理 8.追加項目
                                BlnTMP_SetItemInfo_ItemName = "中間処理 8.追加項目"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_Office_IntermediateTreatment_8_Name  '   ※中間処理 8.追加項目(名前)
                                BlnTMP_SetItemInfo_ItemName = "中間処理 8.追加項目(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "名⑧"
                            ' The three final-disposal types are plain check boxes with no name
                            ' field, so they advance only the check-box count.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_ConveyanceTrustee_Office_FinalDisposal_1  '   ※最終処分 1.安定型
                                BlnTMP_SetItemInfo_ItemName = "最終処分 1.安定型"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_ConveyanceTrustee_Office_FinalDisposal_2  '   ※最終処分 2.管理型
                                BlnTMP_SetItemInfo_ItemName = "最終処分 2.管理型"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Chk_ConveyanceTrustee_Office_FinalDisposal_3  '   ※最終処分 3.遮断型
                                BlnTMP_SetItemInfo_ItemName = "最終処分 3.遮断型"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            ' The disposal contractor fields follow the zip code, address, name
                            ' and phone pattern.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_DisposalTrustee_ZipCode  '   ※処分受託者 郵便番号
                                BlnTMP_SetItemInfo_ItemName = "処分受託者 郵便番号"
                                BlnTMP_SetItemInfo_ItemSample = "999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_DisposalTrustee_Address  '   ※処分受託者 住所
                                BlnTMP_SetItemInfo_ItemName = "処分受託者 住所"
                                BlnTMP_SetItemInfo_ItemSample = "*- 処分受託者 住所 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_DisposalTrustee_Name  '   ※処分受託者 氏名又は名称
                                BlnTMP_SetItemInfo_ItemName = "処分受託者 氏名又は名称"
                                BlnTMP_SetItemInfo_ItemSample = "*- 処分受託者 名称 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_DisposalTrustee_Tel  '   ※処分受託者 電話番号
                                BlnTMP_SetItemInfo_ItemName = "処分受託者 電話番号"
                                BlnTMP_SetItemInfo_ItemSample = "999-999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Transshipment_ZipCode  '   ※積替え又は保管 郵便番号
                                BlnTMP_SetItemInfo_ItemName = "積替え又は保管 郵便番号"
                                BlnTMP_SetItemInfo_ItemSample = "999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Transshipment_Address  '   ※積替え又は保管 所在地
                                BlnTMP_SetItemInfo_ItemName = "積替え又は保管 所在地"
                                BlnTMP_SetItemInfo_ItemSample = "*- 積替え 所在地 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Transshipment_Tel  '   ※積替え又は保管 電話番号
                                BlnTMP_SetItemInfo_ItemName = "積替え又は保管 電話番号"
                                BlnTMP_SetItemInfo_ItemSample = "999-999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Transshipment_No  '   ※積替え又は保管 有価物拾集
                                BlnTMP_SetItemInfo_ItemName = "積替え又は保管 有価物拾集"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-2"
                            ' The actual-quantity sample has four digit placeholders, while the
                            ' waste-type quantity samples have three.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Transshipment_Suu  '   ※積替え又は保管 実績数量
                                BlnTMP_SetItemInfo_ItemName = "積替え又は保管 実績数量"
                                BlnTMP_SetItemInfo_ItemSample = "9999\CHK0-9"
                            ' The unit here is a text item with a choice-style sample, like the
                            ' other choice fields in this Select.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Transshipment_UnitNo  '   ※積替え又は保管 単位
                                BlnTMP_SetItemInfo_ItemName = "積替え又は保管 単位"
                                BlnTMP_SetItemInfo_ItemSample = "\CHK0-2"
                            ' Both commission blocks, receipt and disposal, use an upper name, a
                            ' lower name and a date, in that order.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_CommissionOfDisposal_1_Name1  '   ※処分の委託(受領) 会社名(上段)
                                BlnTMP_SetItemInfo_ItemName = "処分の委託(受領) 会社名(上段)"
                                BlnTMP_SetItemInfo_ItemSample = "会社名\NO(上段)"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_CommissionOfDisposal_1_Name2  '   ※処分の委託(受領) 会社名(下段)
                                BlnTMP_SetItemInfo_ItemName = "処分の委託(受領) 会社名(下段)"
                                BlnTMP_SetItemInfo_ItemSample = "会社名\NO(下段)"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_CommissionOfDisposal_1_Date  '   ※処分の委託(受領) 受領日
                                BlnTMP_SetItemInfo_ItemName = "処分の委託(受領) 受領日"
                                BlnTMP_SetItemInfo_ItemSample = "9999/99/99"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_CommissionOfDisposal_2_Name1  '   ※処分の委託(処分) 会社名(上段)
                                BlnTMP_SetItemInfo_ItemName = "処分の委託(処分) 会社名(上段)"
                                BlnTMP_SetItemInfo_ItemSample = "会社名\NO(上段)"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_CommissionOfDisposal_2_Name2  '   ※処分の委託(処分) 会社名(下段)
                                BlnTMP_SetItemInfo_ItemName = "処分の委託(処分) 会社名(下段)"
                                BlnTMP_SetItemInfo_ItemSample = "会社名\NO(下段)"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_CommissionOfDisposal_2_Date  '   ※処分の委託(処分) 受領日
                                BlnTMP_SetItemInfo_ItemName = "処分の委託(処分) 受領日"
                                BlnTMP_SetItemInfo_ItemSample = "9999/99/99"
                            ' The final-disposal end date and the confirming person are two
                            ' separate text items.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_Office_FinalDisposal_Day  '   ※最終処分終了日(埋立処分、再生等) 年月日
                                BlnTMP_SetItemInfo_ItemName = "最終処分終了日(埋立処分、再生等) 年月日"
                                BlnTMP_SetItemInfo_ItemSample = "9999/99/99"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_Office_FinalDisposal_Name  '   ※最終処分終了日(埋立処分、再生等) 確認者
                                BlnTMP_SetItemInfo_ItemName = "最終処分終了日(埋立処分、再生等) 確認者"
                                BlnTMP_SetItemInfo_ItemSample = "*-確認者\NO-*"
                            ' The final-disposal location and name are separate text items, each
                            ' with its own text-box number.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_Office_FinalDisposal_Address1  '   ※最終処分　所在地
                                BlnTMP_SetItemInfo_ItemName = "最終処分　所在地"
                                BlnTMP_SetItemInfo_ItemSample = "*- 最終処分　所在地 \NO-*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_ConveyanceTrustee_Office_FinalDisposal_Address2  '   ※最終処分　名称
                                BlnTMP_SetItemInfo_ItemName = "最終処分　名称"
                                BlnTMP_SetItemInfo_ItemSample = "*- 最終処分　名称 \NO-*"
                            ' The ten note lines are separate text items, so each keeps its own
                            ' CtrlIndex in the text-box count.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Bikou_1  '   ※追加記載事項　記載事項(1行目)
                                BlnTMP_SetItemInfo_ItemName = "追加記載事項　記載事項(1行目)"
                                BlnTMP_SetItemInfo_ItemSample = "*- 記載事項\NO-1 -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Bikou_2  '   ※追加記載事項　記載事項(2行目)
                                BlnTMP_SetItemInfo_ItemName = "追加記載事項　記載事項(2行目)"
                                BlnTMP_SetItemInfo_ItemSample = "*- 記載事項\NO-2 -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Bikou_3  '   ※追加記載事項　記載事項(3行目)
                                BlnTMP_SetItemInfo_ItemName = "追加記載事項　記載事項(3行目)"
                                BlnTMP_SetItemInfo_ItemSample = "*- 記載事項\NO-3 -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Bikou_4  '   ※追加記載事項　記載事項(4行目)
                                BlnTMP_SetItemInfo_ItemName = "追加記載事項　記載事項(4行目)"
                                BlnTMP_SetItemInfo_ItemSample = "*- 記載事項\NO-4 -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Bikou_5  '   ※追加記載事項　記載事項(5行目)
                                BlnTMP_SetItemInfo_ItemName = "追加記載事項　記載事項(5行目)"
                                BlnTMP_SetItemInfo_ItemSample = "*- 記載事項\NO-5 -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Bikou_6  '   ※追加記載事項　記載事項(6行目)
                                BlnTMP_SetItemInfo_ItemName = "追加記載事項　記載事項(6行目)"
                                BlnTMP_SetItemInfo_ItemSample = "*- 記載事項\NO-6 -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Bikou_7  '   ※追加記載事項　記載事項(7行目)
                                BlnTMP_SetItemInfo_ItemName = "追加記載事項　記載事項(7行目)"
                                BlnTMP_SetItemInfo_ItemSample = "*- 記載事項\NO-7 -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Bikou_8  '   ※追加記載事項　記載事項(8行目)
                                BlnTMP_SetItemInfo_ItemName = "追加記載事項　記載事項(8行目)"
                                BlnTMP_SetItemInfo_ItemSample = "*- 記載事項\NO-8 -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Bikou_9  '   ※追加記載事項　記載事項(9行目)
                                BlnTMP_SetItemInfo_ItemName = "追加記載事項　記載事項(9行目)"
                                BlnTMP_SetItemInfo_ItemSample = "*- 記載事項\NO-9 -*"
                            ' The tenth note line closes the run of ten note items. Each line has
                            ' its own sample, numbered 1 to 10.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_Bikou_10  '   ※追加記載事項　記載事項(10行目)
                                BlnTMP_SetItemInfo_ItemName = "追加記載事項　記載事項(10行目)"
                                BlnTMP_SetItemInfo_ItemSample = "*- 記載事項\NO-10 -*"
                            ' Each of the four collation copies, B1, B2, D and E, has a name item
                            ' followed by a date item.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_CollationCheck_Txt_B1_Name  '   ※照合確認　B1票(名前)
                                BlnTMP_SetItemInfo_ItemName = "照合確認　B1票(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "B1名前\NO"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_CollationCheck_Txt_B1  '   ※照合確認　B1票(年月日)
                                BlnTMP_SetItemInfo_ItemName = "照合確認　B1票(年月日)"
                                BlnTMP_SetItemInfo_ItemSample = "9999/99/99"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_CollationCheck_Txt_B2_Name  '   ※照合確認　B2票(名前)
                                BlnTMP_SetItemInfo_ItemName = "照合確認　B2票(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "B2名前\NO"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_CollationCheck_Txt_B2  '   ※照合確認　B2票(年月日)
                                BlnTMP_SetItemInfo_ItemName = "照合確認　B2票(年月日)"
                                BlnTMP_SetItemInfo_ItemSample = "9999/99/99"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_CollationCheck_Txt_D_Name  '   ※照合確認　D票(名前)
                                BlnTMP_SetItemInfo_ItemName = "照合確認　D票(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "D名前\NO"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_CollationCheck_Txt_D  '   ※照合確認　D票(年月日)
                                BlnTMP_SetItemInfo_ItemName = "照合確認　D票(年月日)"
                                BlnTMP_SetItemInfo_ItemSample = "9999/99/99"
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_CollationCheck_Txt_E_Name  '   ※照合確認　E票(名前)
                                BlnTMP_SetItemInfo_ItemName = "照合確認　E票(名前)"
                                BlnTMP_SetItemInfo_ItemSample = "E名前\NO"
                            ' A new item needs an enum value that continues the unbroken run and a
                            ' Case that sets its name and sample. Where its Case sits in this
                            ' Select does not matter.
                            Case NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.NSD_IndustrialWaste_Construction_Relation_Waste_Data_Move_Index.Txt_CollationCheck_Txt_E  '   ※照合確認　E票(年月日)
                                BlnTMP_SetItemInfo_ItemName = "照合確認　E票(年月日)"
                                BlnTMP_SetItemInfo_ItemSample = "9999/99/99"
                            ' Reached at the first value past the last defined item; the array
                            ' slot for that value is left as it was.
                            Case Else
                                ' Leaves only the Do loop. The enclosing If blocks then end and
                                ' the method returns without further work.
                                Exit Do
                        End Select

                        ' Stored at the slot equal to its enum value, so ID and array position
                        ' always match.
                        ClsRef_DKind.Cls_DenpyouData_ItemInfo(ItemIndex) = New NSD_DenpyoDataInfo.ItemInfo()

                        ' The With block works on the object just stored, so the fields set below
                        ' land in that array slot.
                        With ClsRef_DKind.Cls_DenpyouData_ItemInfo(ItemIndex)
                            ' Name and SampleData receive the strings chosen by the Case just
                            ' taken. Because Case Else leaves the loop first, no slot is ever
                            ' written with strings from an earlier item.
                            .Name = BlnTMP_SetItemInfo_ItemName
                            .SampleData = BlnTMP_SetItemInfo_ItemSample
                            ' ID is the same enum value used as the array index, so each stored
                            ' ItemInfo's ID equals its position in Cls_DenpyouData_ItemInfo.
                            .ID = ItemIndex
                            ' The style chosen in this pass: Style_CheckBox for the check-box
                            ' Cases, and otherwise the Style_TextBox set at the top of the loop.
                            .CtrlStyle = CtrlStyle
                            ' CtrlIndex counts only within the item's own style, so the first text
                            ' box and the first check box both get 0.
                            .CtrlIndex = CInt(IntArrTextCount(CtrlStyle))
                            ' Adding 1 to a counter that still holds Nothing gives 1, so each
                            ' style counts 0, 1, 2 and so on.
                            IntArrTextCount(CtrlStyle) += 1
                        End With

                        ' Moves to the next enum value, which is why the enum values must run
                        ' without gaps.
                        ItemIndex += 1
                    Loop
                End If

            End If


        Catch ex As Exception
            ' The message joins a fixed heading, a line break and ex.Message. After the box is
            ' closed the method returns normally, so nothing in its return tells the caller that
            ' initialisation stopped early.
            Call NSDMsgBox("伝票の初期設定に失敗しました。" & vbNewLine & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
        End Try

    End Sub

#End Region


End Module

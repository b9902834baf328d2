' Sets up one manifest slip style for the print program: its print layouts, printer settings,
' paper and image sizes, data reading layout, automatic total and, for the abridged edition, its
' input fields. Init_ManifestClericalWastes drives the work and calls the helpers in a fixed
' order. Init_DenpyouKind reads the layout file name from the folder the caller has just set.
' Init_DenpyouPRunInfo makes sure the shared run info slot exists before anything reads it.
' Init_CSVInfo builds a fresh item list that the auto-calc pass then fills in.
' Write_DenpyouKindInfo is the write-side counterpart of Init_DenpyouKind, using the same folder
' and file name.
Option Explicit On
Imports Microsoft.VisualBasic.FileIO
Imports NSD_Denpyou_CSV_Info.NSD_Denpyou_CSV_Info
Imports Microsoft.Win32
Imports NSD_Denpyou_DBInfo.DBAccsess

Partial Module Mdl_SystemMain
#Region "Mdl_ManifestClericalWastes"
    'Mdl_ManifestClericalWastes

    ''' <summary>
    ''' Sets up one manifest style: print layouts and printer settings for pattern numbers 0 to 10,
    ''' paper and image sizes, the read data layout, the total field and the fields that add into
    ''' it. In the abridged edition it also sets the input field list. Any exception ends the method
    ''' at the Catch, which reports it in a message, and the steps already done stay in place.
    ''' </summary>
    Public Sub Init_ManifestClericalWastes(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo,
                                            ByVal StrVal_ImageFileName() As String,
                                            Optional ByVal BlnVal_AbridgedEdition As Boolean = False,
                                            Optional ByVal BlnVal_PrintPatternConvert As Boolean = False)
        Try
            ' The three counters are reused across unrelated loops. IntLoopCnt02 is also used as
            ' the result of ArrayList.IndexOf in the summand branch.
            Dim IntLoopCnt01 As Integer = 0 'ループカウント
            Dim IntLoopCnt02 As Integer = 0 'ループカウント
            Dim IntLoopCnt03 As Integer = 0 'ループカウント

            ' Index into the shared ClsPub_Denpyou_PRunInfo array. The normal and abridged
            ' editions use different slots, so each keeps its own run info.
            Dim IntDStyleNo As Integer '伝票様式No
            ' Item index of the total field. It stays -1 until an edition is chosen, and -1 never
            ' matches a loop index.
            Dim IntAutoCalcTargetIndexNo As Integer '自動計算の計算対象となる項目のIndexNo

            Dim ClsManifest As NSDManifest.NSDManifest_ClericalWastes = Nothing 'ClsManifest_ClericalWastesクラス
            Dim ClsNSDPrinterInfo As NSDPrinterInfo = Nothing 'ClsNSDPrinterInfoクラス

            Dim ClsArrList As ArrayList = Nothing '配列リスト

            Dim ClsNSD_DRData_Info As NSD_Denpyo_ReadData_Info = Nothing 'NSD_Denpyo_ReadData_Infoクラス

            ' The style number is chosen first because Init_DenpyouPRunInfo, the run info With
            ' block and Init_CSVInfo all index by it.
            IntDStyleNo = CstIntPub_DStyle_ManifestClericalWastes
            If BlnVal_AbridgedEdition = True Then
                IntDStyleNo = CstIntPub_DStyle_AbridgedEdition_ManifestClericalWastes
            End If

            ' The shared manifest object is created only on first use and then reused across calls
            ' and editions.
            If ClsPub_ManifestClericalWastes Is Nothing Then
                ClsPub_ManifestClericalWastes = New NSDManifest.NSDManifest_ClericalWastes
            End If
            ' The folder must be copied into ClsRef_DKind before Init_DenpyouKind, which reads its
            ' data from Str_DenpyoReadStructureInfoInformationFolder.
            ClsRef_DKind.Str_DenpyoReadStructureInfoInformationFolder = ClsPub_ManifestClericalWastes.DenpyoReadStructureInfoInformationFolder
            Call Init_DenpyouKind(ClsRef_DKind)

            If ClsPub_ManifestClericalWastes_Data Is Nothing Then
                ClsPub_ManifestClericalWastes_Data = New NSDManifest.NSDManifest_ClericalWastes.ClericalWastes_Data
            End If
            If ClsPub_ManifestClericalWastes_DataInfo Is Nothing Then
                ClsPub_ManifestClericalWastes_DataInfo = New NSDSystemTable.NSDTbl_Manifest_ClericalWastes_Info
            End If

            ' This layout is kept if already present. Every pattern below is initialised from it,
            ' so it must exist before the loop.
            If ClsRef_DKind.Cls_PPI_InitData Is Nothing Then
                ClsRef_DKind.Cls_PPI_InitData = New NSDPrinterPrintInfo.NSD_P_LayoutInfo
            End If

            ' Grows the shared run info array and creates the slot for IntDStyleNo. The With block
            ' and Init_CSVInfo later read this slot, and they would fail on Nothing.
            Call Init_DenpyouPRunInfo(IntDStyleNo)
            ' ReDim Preserve to upper bound 10 gives 11 slots, 0 to 10, and keeps any entries from
            ' an earlier call. A longer array is cut back to 11.
            ReDim Preserve ClsRef_DKind.Cls_PPI_List(10)
            ReDim Preserve ClsRef_DKind.Cls_Printer_SettingInfoList(10)

            ' A new local manifest object, separate from the shared one, supplies the printer
            ' folder and the item initialisation for this call.
            ClsManifest = New NSDManifest.NSDManifest_ClericalWastes
            ClsRef_DKind.Str_PrinterInformationFolder = ClsManifest.PrinterInformationFolder
            ClsNSDPrinterInfo = New NSDPrinterInfo

            ' The standard-layout helper is disposed when the Using block ends. It is used only
            ' for the pattern names.
            Using InitClass As New NSDClass.NSD_PrinterInfo.NSD_PrinterLayoutStdInfo
                Call ClsManifest.Init_ManifestClericalWastes_Item(ClsRef_DKind.Cls_PPI_InitData)

                ' Runs once per slot, 11 times for indices 0 to 10. The pattern number passed to
                ' the reads is the slot index.
                For IntLoopCnt01 = 0 To ClsRef_DKind.Cls_PPI_List.Length - 1
                    Call ClsManifest.Init_ManifestClericalWastes_Item(ClsRef_DKind.Cls_PPI_List(IntLoopCnt01))
                    ' Gets the folder, the pattern index, the whole list and the initial layout,
                    ' together with the reset and convert flags. The layout for slot IntLoopCnt01
                    ' is read from that folder.
                    Call ClsNSDPrinterInfo.ReadInfo_PrinterLayOut(ClsManifest.PrinterInformationFolder,
                                                                  IntLoopCnt01,
                                                                  ClsRef_DKind.Cls_PPI_List,
                                                                  ClsRef_DKind.Cls_PPI_InitData,
                                                                  BlnPub_ResetStarting, BlnVal_PrintPatternConvert)

                    '各伝票の印刷設定情報を取得
                    ClsRef_DKind.Cls_Printer_SettingInfoList(IntLoopCnt01) = New NSDPrinterInfo.SettingInfo
                    ' The new SettingInfo placed in the slot just above is replaced on each call,
                    ' so settings from an earlier call are not carried over before this read fills
                    ' the slot.
                    Call ClsNSDPrinterInfo.ReadInfo_PrinterSetting(ClsManifest.PrinterInformationFolder, IntLoopCnt01,
                                                                   ClsRef_DKind.Cls_Printer_SettingInfoList,
                                                                   BlnPub_ResetStarting)

                    ' Both the layout and the printer setting for a slot get the same standard
                    ' pattern name, set after the reads. The standard name wins over any name the
                    ' reads stored.
                    ClsRef_DKind.Cls_PPI_List(IntLoopCnt01).Str_Name = InitClass.GetStdPattenName(IntLoopCnt01)
                    ClsRef_DKind.Cls_Printer_SettingInfoList(IntLoopCnt01).Str_Name = InitClass.GetStdPattenName(IntLoopCnt01)
                Next
            End Using
            ' When only converting print patterns, the method stops once layouts and settings are
            ' done. Paper sizes, Cls_RunInfo, read info, auto-calc and input fields are then left
            ' as they were.
            ClsNSDPrinterInfo = Nothing
            If BlnVal_PrintPatternConvert = True Then
                Exit Sub
            End If

            ' Fixed page geometry for this slip. The paper is 9 by 6 inches and the slip image 8.5
            ' by 6 inches, so the image is half an inch narrower than the paper.
            With ClsPub_Denpyou_PRunInfo(IntDStyleNo)
                .Str_DenpyouPaperName = "事務系一般廃棄物管理票"

                ' One image only, index 0. The margin and rotation arrays below are likewise one
                ' element long, to match.
                ReDim .Str_DenpyouPictureFileName(0)
                ' StrVal_ImageFileName must be long enough for this picture index. Otherwise the
                ' exception jumps to the Catch and skips everything after this step.
                .Str_DenpyouPictureFileName(0) = StrVal_ImageFileName(CstIntMdl_PicNo_ManifestClericalWastes)

                .Sng_PaperSize_Inch_Width = 9.0F
                .Sng_PaperSize_Inch_Height = 6.0F
                .Sng_Picture_PaperSize_Inch_Width = 8.5F
                .Sng_Picture_PaperSize_Inch_Height = 6.0F

                .Sng_Preview_Margin_Left = New Single() {0}
                .Sng_Preview_Margin_Top = New Single() {0}

                ReDim .Sng_ImageRotate(0)
                .Sng_ImageRotate(0) = 0

                ' The run info points back to ClsRef_DKind, and the next line points ClsRef_DKind
                ' at the run info, so each can reach the other.
                .Obj_Info = ClsRef_DKind
            End With

            ClsRef_DKind.Cls_RunInfo = ClsPub_Denpyou_PRunInfo(IntDStyleNo)

            ' Two passes apply the same CSV and auto-calc setup. Pass 0 fills
            ' Cls_Read_InitFileInfo and pass 1 fills Cls_Read_FileInfo, each created first if
            ' missing.
            For IntLoopCnt03 = 0 To 1
                ClsNSD_DRData_Info = Nothing
                Select Case IntLoopCnt03
                    Case 0
                        If ClsRef_DKind.Cls_Read_InitFileInfo Is Nothing Then
                            ClsRef_DKind.Cls_Read_InitFileInfo = New NSD_Denpyo_ReadData_Info
                        End If
                        ClsNSD_DRData_Info = ClsRef_DKind.Cls_Read_InitFileInfo
                    Case 1
                        If ClsRef_DKind.Cls_Read_FileInfo Is Nothing Then
                            ClsRef_DKind.Cls_Read_FileInfo = New NSD_Denpyo_ReadData_Info
                        End If
                        ClsNSD_DRData_Info = ClsRef_DKind.Cls_Read_FileInfo
                End Select
                ' With no system table writer, Init_CSVInfo is skipped. A newly created read info
                ' then has no Cls_Csv_Info, and the auto-calc block below is skipped for that
                ' pass.
                If ClsPub_SystemTableWrite IsNot Nothing Then
                    ' Init_CSVInfo replaces Cls_Csv_Info with a new, empty item list on every
                    ' pass. Any auto-calc settings from an earlier call are dropped and rebuilt
                    ' below.
                    Call Init_CSVInfo(ClsNSD_DRData_Info, IntDStyleNo,
                                      ClsPub_SystemTableWrite.GetTableFieldMaxCount(NSDSystemTable.TableNo.Tbl_Denpyou, 5,
                                                                                          NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_All))
                End If

                ' Pass 0 needs no extra step. Pass 1 may read stored read-data settings and then
                ' writes the object back.
                Select Case IntLoopCnt03
                    Case 0

                    Case 1
                        Dim ClsDenpyoDataInfo As New NSD_DenpyoDataInfo 'NSD_DenpyoDataInfoクラス

                        If BlnVal_AbridgedEdition = True Then
                            ' Only in the abridged edition, the stored read-data info is read into
                            ' the pass 1 object. This happens after the CSV list is built and
                            ' before the auto-calc settings are applied to it.
                            Call ClsDenpyoDataInfo.ReadInfo_DenpyouReadData(ClsManifest.DenpyoReadStructureInfoInformationFolder, ClsNSD_DRData_Info, BlnPub_ResetStarting, False)
                        End If

                        ' Stores back whatever ClsNSD_DRData_Info now refers to, in case the read
                        ' handed back a different object.
                        ClsRef_DKind.Cls_Read_FileInfo = ClsNSD_DRData_Info
                        ClsDenpyoDataInfo = Nothing
                End Select

                ' A fresh list per pass holds the item indices that add into the total.
                ClsArrList = New ArrayList
                IntAutoCalcTargetIndexNo = -1

                ' Abridged edition: the total is item 11, summed from items 12 to 16, 18 and 20,
                ' which skips 17 and 19. Normal edition: the total is item 24, summed from 15 to
                ' 19, 21 and 23.
                If BlnVal_AbridgedEdition = True Then
                    IntAutoCalcTargetIndexNo = 11

                    ClsArrList.Add(12)
                    ClsArrList.Add(13)
                    ClsArrList.Add(14)
                    ClsArrList.Add(15)
                    ClsArrList.Add(16)
                    ClsArrList.Add(18)
                    ClsArrList.Add(20)
                Else
                    IntAutoCalcTargetIndexNo = 24

                    ClsArrList.Add(15)
                    ClsArrList.Add(16)
                    ClsArrList.Add(17)
                    ClsArrList.Add(18)
                    ClsArrList.Add(19)
                    ClsArrList.Add(21)
                    ClsArrList.Add(23)
                End If

                ' Only items that fit in the list get flags. If the list is shorter than the
                ' total's index, no item is marked as the total.
                If ClsNSD_DRData_Info.Cls_Csv_Info IsNot Nothing Then
                    ' Every slot is visited, and empty slots get a new item, so the item list has
                    ' no Nothing entries when the loop ends.
                    For IntLoopCnt01 = 0 To ClsNSD_DRData_Info.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList.Length - 1
                        If ClsNSD_DRData_Info.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(IntLoopCnt01) Is Nothing Then
                            ClsNSD_DRData_Info.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(IntLoopCnt01) = New NSD_DenpyoDataInfo.NSD_DDI_DCI_Item
                        End If

                        With ClsNSD_DRData_Info.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(IntLoopCnt01)
                            ' Total item: gets the seven summand indices, and Formula_Plus between
                            ' neighbours. For the normal edition that is 15+16+17+18+19+21+23 into
                            ' item 24.
                            If IntAutoCalcTargetIndexNo = IntLoopCnt01 Then
                                '自動計算項目の処理（計算対象の格納）
                                .Bln_AutoCalc = True
                                .Bln_SetConditions = False

                                ' Both arrays get ClsArrList.Count elements, here 7, indices 0 to
                                ' 6. The last formula slot stays at its default because no
                                ' operator follows the last summand.
                                ReDim .Int_AutoCalcItemIndex(ClsArrList.Count - 1)
                                ReDim .Int_AutoCalcItemFormulaNo(.Int_AutoCalcItemIndex.Length - 1)

                                For IntLoopCnt02 = 0 To .Int_AutoCalcItemIndex.Length - 1
                                    .Int_AutoCalcItemIndex(IntLoopCnt02) = CInt(ClsArrList.Item(IntLoopCnt02))

                                    If IntLoopCnt02 <> .Int_AutoCalcItemIndex.Length - 1 Then
                                        .Int_AutoCalcItemFormulaNo(IntLoopCnt02) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    End If
                                Next
                            Else
                                '計算対象の場合の処理
                                IntLoopCnt02 = ClsArrList.IndexOf(IntLoopCnt01)

                                If IntLoopCnt02 <> -1 Then
                                    .Bln_SetConditions = False
                                    ' Each summand records the index of the total it feeds. For
                                    ' example, in the abridged edition item 18 gets source index
                                    ' 11.
                                    ReDim .Int_AutoCalcSourceIndexNo(0)
                                    .Int_AutoCalcSourceIndexNo(0) = IntAutoCalcTargetIndexNo
                                End If
                            End If

                            ' Any item that has summand indices, in practice the total, gets a
                            ' value slot per summand. For seven summands that is
                            ' Str_AutoCalcItemValue(0 to 6), keeping earlier values.
                            If .Int_AutoCalcItemIndex IsNot Nothing Then
                                ReDim Preserve .Str_AutoCalcItemValue(.Int_AutoCalcItemIndex.Length - 1)
                            End If
                        End With
                    Next
                End If
            Next

            ' The input field list is built only in the abridged edition, and only when it is
            ' missing or empty. An existing list is kept as is.
            If BlnVal_AbridgedEdition = True Then
                If ClsRef_DKind.Cls_DenpyouData_ItemInfo Is Nothing OrElse ClsRef_DKind.Cls_DenpyouData_ItemInfo.Length = 0 Then
                    Dim EnmManifestInputStateIndex As NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index = NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Create_YMD
                    Dim StrName As String = Nothing
                    Dim StrSampleData As String = Nothing
                    ' Every field here is a text box, so only the TextBox counter in
                    ' ObjCtrlStyleCnt advances.
                    Dim EnmCtrlStyle As NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_TextBox
                    ' Five Object counters, one per control style, indexed by the style value.
                    ' They start as Nothing.
                    Dim ObjCtrlStyleCnt(4) As Object

                    ' Upper bound 38 gives 39 slots. Every enum value reached by the loop must lie
                    ' within 0 to 38, or the exception goes to the Catch.
                    ReDim ClsRef_DKind.Cls_DenpyouData_ItemInfo(38)

                    ' Starts at Txt_Create_YMD and steps the enum value by one. The loop ends at
                    ' the first value that has no Case here, so the fields must be consecutive
                    ' enum values.
                    Do
                        Select Case EnmManifestInputStateIndex
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Create_YMD
                                StrName = "伝票作成 年月日"
                                StrSampleData = "9999/99/99"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_DischargeOfficePerson_ZipCode '排出事業者-郵便番号
                                StrName = "排出事業者 郵便番号"
                                StrSampleData = "999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_DischargeOfficePerson_Address 'Txt_DischargeOfficePerson_Address(住所)
                                StrName = "排出事業者 住所"
                                StrSampleData = "*-- 排出事業者 住所 \NO --*"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_DischargeOfficePerson_EntrepreneurName ''Txt_DischargeOfficePerson_EntrepreneurName(事業者名)
                                StrName = "排出事業者 事業者名"
                                StrSampleData = "*-- 排出事業者 事業者名 \NO --*"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_DischargeOfficePerson_TellNo 'Txt_DischargeOfficePerson_TellNo(電話)
                                StrName = "排出事業者 TEL"
                                StrSampleData = "999-999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_DischargeOfficePerson_DischargePlaceAddress1 'Txt_DischargeOfficePerson_DischargePlaceAddress1(排出場所住所1)
                                StrName = "排出事業者 排出場所住所(上段)"
                                StrSampleData = "*-- 排出事業者 排出場所住所(上段) \NO --*"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_DischargeOfficePerson_DischargePlaceAddress2 'Txt_DischargeOfficePerson_DischargePlaceAddress2(排出場所住所2)
                                StrName = "排出事業者 排出場所住所(下段)"
                                StrSampleData = "*-- 排出事業者 排出場所住所(下段) \NO --*"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_DischargeOfficePerson_DischargePlaceName1 'Txt_DischargeOfficePerson_DischargePlaceName1(排出場所名称1)
                                StrName = "排出事業者 排出場所名称(上段)"
                                StrSampleData = "*-- 排出事業者 排出場所名称(上段) \NO --*"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_DischargeOfficePerson_DischargePlaceName2 'Txt_DischargeOfficePerson_DischargePlaceName2(排出場所名称2)
                                StrName = "排出事業者 排出場所名称(下段)"
                                StrSampleData = "*-- 排出事業者 排出場所名称(下段) \NO --*"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Checkmaker_Name 'Txt_Checkmaker_Name(氏名)
                                StrName = "伝票作成者 氏名"
                                StrSampleData = "*-- 伝票作成者 氏名 \NO --*"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Checkmaker_TellNo 'Txt_Checkmaker_TellNo(電話)
                                StrName = "伝票作成者 TEL"
                                StrSampleData = "999-999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_KindQuantity_Total 'Txt_KindQuantity_Total(全体量)
                                StrName = "全体量"
                                StrSampleData = "99999\CHK0-9"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_KindQuantity_RawGarbageWaste 'Txt_KindQuantity_RawGarbageWaste(生ごみ)
                                StrName = "生ごみ"
                                StrSampleData = "99999\CHK0-9"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_KindQuantity_TreeWaste 'Txt_KindQuantity_TreeWaste(木くず)
                                StrName = "木くず"
                                StrSampleData = "99999\CHK0-9"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_KindQuantity_GrassWaste 'Txt_KindQuantity_GrassWaste(刈草・剪定枝)
                                StrName = "刈草・剪定枝"
                                StrSampleData = "99999\CHK0-9"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_KindQuantity_WastePaper 'Txt_KindQuantity_WastePaper(紙くず)
                                StrName = "紙くず"
                                StrSampleData = "99999\CHK0-9"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_KindQuantity_LargeGarbageWaste 'Txt_KindQuantity_LargeGarbageWaste(大型ごみ)
                                StrName = "大型ごみ"
                                StrSampleData = "99999\CHK0-9"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_KindQuantity_6_Name 'Txt_KindQuantity_6_Name(6名称)
                                StrName = "6の名称"
                                StrSampleData = "名称6 \NO"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_KindQuantity_6_Value 'Txt_KindQuantity_6_Value(6値)
                                StrName = "6の値"
                                StrSampleData = "99999\CHK0-9"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_KindQuantity_7_Name 'Txt_KindQuantity_7_Name(7名称)
                                StrName = "7の名称"
                                StrSampleData = "名称7 \NO"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_KindQuantity_7_Value 'Txt_KindQuantity_7_Value(7値)
                                StrName = "7の値"
                                StrSampleData = "99999\CHK0-9"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Collection_Destination 'Txt_Collection_Destination(搬入先)
                                StrName = "搬入先"
                                StrSampleData = "\CHK0-4"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Collection_DestinationName 'Txt_Collection_DestinationName(搬入先 - その他)
                                StrName = "搬入先 - その他"
                                StrSampleData = "名前 \NO"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Collection_ZipCode 'Txt_Collection_ZipCode(郵便番号)
                                StrName = "収集・運搬業者 郵便番号"
                                StrSampleData = "999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Collection_Addres 'Txt_Collection_Addres(住所)
                                StrName = "収集・運搬業者 住所"
                                StrSampleData = "*-- 収集・運搬業者 住所 \NO --*"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Collection_Name 'Txt_Collection_Name(事業者名)
                                StrName = "収集・運搬業者 事業者名"
                                StrSampleData = "*-- 収集・運搬業者 事業者名 \NO --*"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Collection_PermissionNumber 'Txt_Collection_PermissionNumber(許可番号)
                                StrName = "許可番号"
                                StrSampleData = "99\CHK0-9"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Collection_Driver 'Txt_Collection_Driver(運転者名)
                                StrName = "運転者名"
                                StrSampleData = "*-- 運転者名 \NO --*"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Collection_Driver_TelNo 'Txt_Collection_Driver_TelNo(運転者TEL)
                                StrName = "運転者TEL"
                                StrSampleData = "999-999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Collection_CarStyle 'Txt_Collection_CarStyle(車種)
                                StrName = "車種"
                                StrSampleData = "\CHK0-5"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Collection_CarNo 'Txt_Collection_CarNo(車両番号)
                                StrName = "車両番号"
                                StrSampleData = "*- 車両番号 \NO -*"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Car_Quantity 'Txt_Car_Quantity(車両重量)
                                StrName = "車両重量"
                                StrSampleData = "9\CHK0-9"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Receipt_Name 'Txt_Receipt_Name(受領印（許可業者）)
                                StrName = "受領印（許可業者）"
                                StrSampleData = "*- 許可業者 \NO -*"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Receipt_Day 'Txt_Receipt_Day(受領日)
                                StrName = "受領日"
                                StrSampleData = "9999/99/99"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Processing_Facility_Name 'Txt_Processing_Facility_Name(処理施設)
                                StrName = "処理施設"
                                StrSampleData = "*- 処理施設 \NO -*"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Processing_Facility_Day 'Txt_Processing_Facility_Day(処理日)
                                StrName = "処理日"
                                StrSampleData = "9999/99/99"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_SealOfApproval_Name 'Txt_SealOfApproval_Name(検印（排出業者）)
                                StrName = "検印(排出業者)"
                                StrSampleData = "*- 排出業者 \NO -*"

                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Cumulative
                                StrName = "累計(社)"
                                StrSampleData = "\NO"
                            Case NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_InputState_Index.Txt_Cumulative_Quantity
                                StrName = "累計(Kg)"
                                StrSampleData = "9\CHK0-9"
                            ' The first value without a name ends the loop. Values after a gap are
                            ' never reached.
                            Case Else
                                Exit Do
                        End Select

                        ' The slot index and the ID are both the enum value, so a field is found
                        ' by its own index.
                        ClsRef_DKind.Cls_DenpyouData_ItemInfo(EnmManifestInputStateIndex) = New NSD_DenpyoDataInfo.ItemInfo
                        With ClsRef_DKind.Cls_DenpyouData_ItemInfo(EnmManifestInputStateIndex)
                            .Name = StrName
                            .SampleData = StrSampleData
                            .ID = EnmManifestInputStateIndex
                            .CtrlStyle = EnmCtrlStyle
                            ' CInt of a counter that is still Nothing gives 0. The first text box
                            ' gets CtrlIndex 0, the next 1, and so on in loop order.
                            .CtrlIndex = CInt(ObjCtrlStyleCnt(EnmCtrlStyle))
                            ObjCtrlStyleCnt(EnmCtrlStyle) = ObjCtrlStyleCnt(EnmCtrlStyle) + 1
                        End With

                        ' Moves to the next field. The Case Else above is the only exit from the
                        ' loop.
                        EnmManifestInputStateIndex += 1
                    Loop
                End If
            End If
        Catch ex As Exception
            '例外が発生した時の処理
            Call NSDMsgBox("伝票の初期設定に失敗しました。" & vbNewLine & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the data-file info from Str_DenpyoReadStructureInfoInformationFolder and copies its
    ''' data layout file path into ClsRef_DKind, or sets Nothing when the read returns no info. The
    ''' folder must be set before the call. Exceptions are swallowed, so on failure the layout file
    ''' name stays unchanged.
    ''' </summary>
    Private Sub Init_DenpyouKind(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
        Try
            Dim ClsNSDDenpyoData As NSD_DenpyoDataInfo = New NSD_DenpyoDataInfo 'NSD_DenpyoDataInfoクラス
            Dim ClsNSD_Denpyou_ReadDataFile_Info As NSD_Denpyou_ReadDataFile_Info = Nothing 'NSD_Denpyou_ReadDataFile_Infoクラス

            ' The info variable starts as Nothing, so the Nothing check below can tell that no
            ' info object was returned.
            Call ClsNSDDenpyoData.ReadInfo_DenpyouReadDataFileInfo(ClsRef_DKind.Str_DenpyoReadStructureInfoInformationFolder,
                                                                   ClsNSD_Denpyou_ReadDataFile_Info, BlnPub_ResetStarting, False)
            If ClsNSD_Denpyou_ReadDataFile_Info IsNot Nothing Then
                '伝票読込構造定義情報関連

                '読込データレイアウトファイル名
                ClsRef_DKind.Str_DenpyoReadDataLayoutFileName = ClsNSD_Denpyou_ReadDataFile_Info.StrCls_DataLayoutFilePath
            Else
                '伝票読込構造定義情報関連

                '読込データレイアウトファイル名
                ClsRef_DKind.Str_DenpyoReadDataLayoutFileName = Nothing
            End If
        Catch ex As Exception
            '例外が発生した時の処理
        End Try
    End Sub
    ''' <summary>
    ''' Counterpart of Init_DenpyouKind. It puts Str_DenpyoReadDataLayoutFileName into a new info
    ''' object and writes it to the same folder, so a later Init_DenpyouKind reads this name back.
    ''' Write failures are swallowed without a message.
    ''' </summary>
    Public Sub Write_DenpyouKindInfo(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
        Try
            Dim ClsNSDDenpyoData As New NSD_DenpyoDataInfo 'NSD_DenpyoDataInfoクラス
            Dim ClsNSD_Denpyou_ReadDataFile_Info As New NSD_Denpyou_ReadDataFile_Info 'NSD_Denpyou_ReadDataFile_Infoクラス

            ClsNSD_Denpyou_ReadDataFile_Info.StrCls_DataLayoutFilePath = ClsRef_DKind.Str_DenpyoReadDataLayoutFileName
            Call ClsNSDDenpyoData.WriteInfo_DenpyouReadDataFileInfo(ClsRef_DKind.Str_DenpyoReadStructureInfoInformationFolder, ClsNSD_Denpyou_ReadDataFile_Info, False)
        Catch ex As Exception
            '例外が発生した時の処理
        End Try
    End Sub

    ''' <summary>
    ''' Ensures ClsPub_Denpyou_PRunInfo has a RunInfo at IntVal_DStyleNo. The array only grows. For
    ''' example, with length 3 and style 5, ReDim Preserve gives 6 slots, keeps 0 to 2 and creates
    ''' slot 5, leaving 3 and 4 as Nothing.
    ''' </summary>
    Private Sub Init_DenpyouPRunInfo(ByVal IntVal_DStyleNo As Integer)
        Try
            If ClsPub_Denpyou_PRunInfo Is Nothing OrElse
                    (ClsPub_Denpyou_PRunInfo.Length - 1) < IntVal_DStyleNo Then
                ReDim Preserve ClsPub_Denpyou_PRunInfo(IntVal_DStyleNo)
            End If
            ' An existing RunInfo is kept, so settings made for this style in earlier calls stay
            ' until overwritten.
            If ClsPub_Denpyou_PRunInfo(IntVal_DStyleNo) Is Nothing Then
                ClsPub_Denpyou_PRunInfo(IntVal_DStyleNo) = New NSDPrinterInfo.RunInfo
            End If
        Catch ex As Exception
            '例外が発生した時の処理
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the CSV info of ClsRef_DRDInfo. It names it after the run info paper name, sets a
    ''' one-line-one-data structure and makes an empty item list. Because VB array bounds are upper
    ''' indices, a max index of 40 gives 41 slots, all Nothing. Exceptions are swallowed and leave
    ''' the object partly built.
    ''' </summary>
    Private Sub Init_CSVInfo(ByRef ClsRef_DRDInfo As NSD_Denpyo_ReadData_Info, ByVal IntVal_DStyleNo As Integer,
                             ByVal IntVal_ItemMaxIndex As Integer)
        Try
            ' The run info slot for this style must already exist. The caller sets the paper name
            ' before this is called, so the name is current.
            ClsRef_DRDInfo.StrCls_DenpyouName = ClsPub_Denpyou_PRunInfo(IntVal_DStyleNo).Str_DenpyouPaperName
            ClsRef_DRDInfo.Cls_Csv_Info = New NSD_Denpyou_CSV_Info.NSD_CSV_FileInfo
            ClsRef_DRDInfo.Cls_Csv_Info.Int_DataStructure = NSD_Denpyou_CSV_Info.NSD_D_CSV_FILE_DATA_STRUCTURE_STYLE.STYLE_OneLineOneData
            ClsRef_DRDInfo.Cls_Csv_Info.Cls_DataChangeInfo = New NSD_DenpyoDataInfo.NSD_DDI_DataChangeInfo
            ClsRef_DRDInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList = New NSD_DenpyoDataInfo.NSD_DDI_DCI_Item(IntVal_ItemMaxIndex) {}
        Catch ex As Exception
            '例外が発生した時の処理
        End Try
    End Sub
#End Region
End Module

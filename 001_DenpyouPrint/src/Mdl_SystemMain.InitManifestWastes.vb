' Sets up the waste manifest slip in its standard or abridged layout by filling one slip-kind
' record (ClsRef_DKind) and the module-wide run-info entry for that layout. It first makes sure
' the shared manifest objects exist. It then loads eleven printer layout patterns and their
' printer settings from the manifest's printer information folder. Unless only pattern conversion
' was asked for, it goes on to set the paper and page-image sizes, prepare the initial-data and
' data read structures with a rule that totals ten item columns into one, and, for the abridged
' layout, build the list of input items with sample text. The run-info entry and ClsRef_DKind are
' linked through .Obj_Info and Cls_RunInfo.
Imports DenpyouPrint.NSDClass

Partial Module Mdl_SystemMain

#Region "一般廃棄物管理票（マニフェスト）"

    ''' <summary>
    ''' ClsRef_DKind is filled in place. StrVal_ImageFileName must reach every index named by the
    ''' four CstIntMdl_PicNo_ManifestWastes constants; otherwise the lookup throws and ends in the
    ''' Catch below. BlnVal_AbridgedEdition switches the style slot, the summed columns, the saved
    ''' read structure and the input item list. BlnVal_PrintPatternConvert is passed to the layout
    ''' reader and also ends the routine once the printer patterns are loaded.
    ''' </summary>
    Public Sub Init_ManifestWastes(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo,
                                   ByVal StrVal_ImageFileName() As String,
                                   Optional ByVal BlnVal_AbridgedEdition As Boolean = False,
                                   Optional ByVal BlnVal_PrintPatternConvert As Boolean = False)

        ' Any exception stops initialization where it happens and is reported in a message, so
        ' ClsRef_DKind can be left partly filled.
        Try
            ' IntCnt walks the eleven printer patterns and later the two read-structure passes.
            Dim IntCnt As Integer
            ' IntCnt2 walks the CSV data-change items when the summing rule is applied.
            Dim IntCnt2 As Integer
            ' IntCnt_W walks the columns that are added into the total column.
            Dim IntCnt_W As Integer
            ' Position of the current item inside the summed-column list, or -1 when the item is
            ' not one of the summed columns.
            Dim IntFindIndex As Integer
            ' Holds the item indexes that are added together into the total column; it is rebuilt
            ' on each of the two passes.
            Dim AL As ArrayList

            '★一般廃棄物管理票（マニフェスト）初期化処理

            '伝票判別情報初期化
            '#11355 帳票レイアウト(一般廃棄物管理票（マニフェスト）)　BNo.410 Start ---------
            Dim IntIndex As Integer = CstIntPub_DStyle_ManifestWastes
            ' The abridged layout has its own style slot, so the two layouts keep separate entries
            ' in ClsPub_Denpyou_PRunInfo and do not overwrite each other.
            If BlnVal_AbridgedEdition = True Then
                IntIndex = CstIntPub_DStyle_AbridgedEdition_ManifestWastes
            End If
            '#11355 帳票レイアウト(一般廃棄物管理票（マニフェスト）)　BNo.410 End -----------

            'マスタ情報
            If ClsPub_ManifestWastes Is Nothing Then
                ' Created once and reused on later calls; here only its read-structure folder is
                ' taken from it.
                ClsPub_ManifestWastes = New NSDManifest.NSDManifest_Wastes
            End If
            ' The read-structure folder is copied onto the slip kind before Init_DenpyouKind is
            ' run on the same object.
            ClsRef_DKind.Str_DenpyoReadStructureInfoInformationFolder =
             ClsPub_ManifestWastes.DenpyoReadStructureInfoInformationFolder

            Call Init_DenpyouKind(ClsRef_DKind)

            '伝票情報クラス
            If ClsPub_ManifestWastes_Data Is Nothing Then
                ' The module-level data and master-table objects are created only when absent, so
                ' a repeated call keeps whatever they already hold.
                ClsPub_ManifestWastes_Data = New NSDManifest.NSDManifest_Wastes.Wastes_Data
            End If

            'マスタ情報クラス
            If ClsPub_ManifestWastes_DataInfo Is Nothing Then
                ClsPub_ManifestWastes_DataInfo = New NSDSystemTable.NSDTbl_Manifest_Wastes_Info
            End If

            'プリンタ設定
            If ClsRef_DKind.Cls_PPI_InitData Is Nothing Then
                ' The default layout info is created only if missing; an existing one is kept and
                ' then re-initialised with the manifest items below.
                ClsRef_DKind.Cls_PPI_InitData = New NSDPrinterPrintInfo.NSD_P_LayoutInfo
            End If
            ' Prepares the run-info slot for this style, which the With block further down fills
            ' once the patterns are loaded.
            Call Init_DenpyouPRunInfo(IntIndex)

            ' Both lists are sized to eleven entries (indexes 0 to 10). Preserve keeps entries
            ' already loaded, and a longer list would be cut back to eleven.
            ReDim Preserve ClsRef_DKind.Cls_PPI_List(10)
            ReDim Preserve ClsRef_DKind.Cls_Printer_SettingInfoList(10)

            ' A fresh manifest object supplies the printer folder and item defaults for the
            ' pattern loop, and later the read-structure folder for the abridged data read.
            Dim Cls_NSD_Manifest_Wastes As New NSDManifest.NSDManifest_Wastes
            ClsRef_DKind.Str_PrinterInformationFolder =
                Cls_NSD_Manifest_Wastes.PrinterInformationFolder

            ' Reads the layout and printer setting of each pattern and is released once the loop
            ' ends.
            Dim Cls_NSDPrinterInfo = New NSDPrinterInfo

            ' Supplies the standard pattern names and is disposed at End Using, even when a read
            ' throws.
            Using ClsMdl_PrintLayoutStdInfo = New NSD_PrinterInfo.NSD_PrinterLayoutStdInfo
                '標準フォーマット　一般廃棄物管理票（マニフェスト）
                Call Cls_NSD_Manifest_Wastes.Init_ManifestWastes_Item(ClsRef_DKind.Cls_PPI_InitData)
                ' One pass per pattern slot. The pattern number IntCnt is also the slot that
                ' ReadInfo_PrinterLayOut and ReadInfo_PrinterSetting are given.
                For IntCnt = 0 To ClsRef_DKind.Cls_PPI_List.Length - 1
                    ' The slot first receives the manifest item defaults. It is then handed to
                    ' ReadInfo_PrinterLayOut with the whole list and Cls_PPI_InitData for the same
                    ' pattern number.
                    Call Cls_NSD_Manifest_Wastes.Init_ManifestWastes_Item(
                                    ClsRef_DKind.Cls_PPI_List(IntCnt))

                    Call Cls_NSDPrinterInfo.ReadInfo_PrinterLayOut(Cls_NSD_Manifest_Wastes.PrinterInformationFolder, IntCnt,
                        ClsRef_DKind.Cls_PPI_List,
                        ClsRef_DKind.Cls_PPI_InitData,
                        Mdl_NSDSystemCommonInformation.BlnPub_ResetStarting,
                        BlnVal_PrintPatternConvert)

                    ' Each call replaces the setting entry with a new SettingInfo before reading,
                    ' so a setting left from an earlier call is not reused.
                    ClsRef_DKind.Cls_Printer_SettingInfoList(IntCnt) = New NSDPrinterInfo.SettingInfo
                    Call Cls_NSDPrinterInfo.ReadInfo_PrinterSetting(
                                        Cls_NSD_Manifest_Wastes.PrinterInformationFolder, IntCnt,
                                        ClsRef_DKind.Cls_Printer_SettingInfoList,
                                        Mdl_NSDSystemCommonInformation.BlnPub_ResetStarting)

                    ' The names are set after both reads, so the standard name for pattern IntCnt
                    ' is what remains on the layout and on the setting entry.
                    ClsRef_DKind.Cls_PPI_List(IntCnt).Str_Name = ClsMdl_PrintLayoutStdInfo.GetStdPattenName(IntCnt)
                    ClsRef_DKind.Cls_Printer_SettingInfoList(IntCnt).Str_Name = ClsMdl_PrintLayoutStdInfo.GetStdPattenName(IntCnt)
                Next
            End Using
            ' Drops the reader once all eleven patterns are loaded.
            Cls_NSDPrinterInfo = Nothing

            ' In conversion mode only the printer patterns are needed. The run info, the read
            ' structures and the item list are left as they were.
            If BlnVal_PrintPatternConvert = True Then
                Exit Sub
            End If

            ' Fills the run-info entry that Init_DenpyouPRunInfo prepared for the chosen style.
            With ClsPub_Denpyou_PRunInfo(IntIndex)
                .Str_DenpyouPaperName = "一般廃棄物管理票（マニフェスト）"

                ' Four page images, each looked up in the caller's array through a fixed
                ' picture-number constant.
                ReDim .Str_DenpyouPictureFileName(3)
                .Str_DenpyouPictureFileName(0) = StrVal_ImageFileName(CstIntMdl_PicNo_ManifestWastes_1)
                .Str_DenpyouPictureFileName(1) = StrVal_ImageFileName(CstIntMdl_PicNo_ManifestWastes_2)
                .Str_DenpyouPictureFileName(2) = StrVal_ImageFileName(CstIntMdl_PicNo_ManifestWastes_3)
                .Str_DenpyouPictureFileName(3) = StrVal_ImageFileName(CstIntMdl_PicNo_ManifestWastes_4)
                '用紙サイズ
                .Sng_PaperSize_Inch_Width = 9.0
                ' The print paper is 9 by 6 inches while the page image below is 8.5 by 6, so the
                ' image is half an inch narrower than the paper at the same height.
                .Sng_PaperSize_Inch_Height = 6.0

                '一般廃棄物管理票（マニフェスト）の用紙は8.5インチ×6インチ
                .Sng_Picture_PaperSize_Inch_Width = 8.5
                .Sng_Picture_PaperSize_Inch_Height = 6.0

                ' Each of the four page images gets a zero left offset, a zero top offset and a
                ' zero rotation, one entry per image.
                ReDim .Sng_Preview_Margin_Left(3)
                .Sng_Preview_Margin_Left(0) = 0.0
                .Sng_Preview_Margin_Left(1) = 0.0
                .Sng_Preview_Margin_Left(2) = 0.0
                .Sng_Preview_Margin_Left(3) = 0.0
                ReDim .Sng_Preview_Margin_Top(3)
                .Sng_Preview_Margin_Top(0) = 0.0
                .Sng_Preview_Margin_Top(1) = 0.0
                .Sng_Preview_Margin_Top(2) = 0.0
                .Sng_Preview_Margin_Top(3) = 0.0

                ReDim .Sng_ImageRotate(3)
                .Sng_ImageRotate(0) = 0.0
                .Sng_ImageRotate(1) = 0.0
                .Sng_ImageRotate(2) = 0.0
                .Sng_ImageRotate(3) = 0.0

                ' Back-reference from the run info to this slip kind.
                .Obj_Info = ClsRef_DKind

            End With

            ' Gives the slip kind its run-info entry for this style, the same one chosen by
            ' IntIndex above.
            ClsRef_DKind.Cls_RunInfo = ClsPub_Denpyou_PRunInfo(IntIndex)

            ' Pass 0 prepares the initial-data structure and pass 1 the data structure. Both get
            ' the same CSV setup and the same summing rule.
            For IntCnt = 0 To 1
                Dim ClsM_DataInfo As NSD_Denpyo_ReadData_Info = Nothing
                Select Case IntCnt
                    Case 0
                        '★初期データ
                        If ClsRef_DKind.Cls_Read_InitFileInfo Is Nothing = True Then
                            ClsRef_DKind.Cls_Read_InitFileInfo = New NSD_Denpyo_ReadData_Info

                        End If
                        ' ClsM_DataInfo refers to the structure held on ClsRef_DKind, so the
                        ' changes made through it below land on the slip kind.
                        ClsM_DataInfo = ClsRef_DKind.Cls_Read_InitFileInfo
                    Case 1
                        '★データ
                        If ClsRef_DKind.Cls_Read_FileInfo Is Nothing Then
                            ClsRef_DKind.Cls_Read_FileInfo = New NSD_Denpyo_ReadData_Info
                        End If
                        ClsM_DataInfo = ClsRef_DKind.Cls_Read_FileInfo
                End Select

                '★CSV情報　初期化
                If ClsPub_SystemTableWrite Is Nothing = False Then
                    ' The CSV info is set up only when the system table writer exists. The field
                    ' count passed is the writer's largest field count for the slip table over all
                    ' styles. If Cls_Csv_Info stays Nothing, the summing step below is skipped.
                    Call Init_CSVInfo(ClsM_DataInfo, IntIndex,
                            ClsPub_SystemTableWrite.GetTableFieldMaxCount(NSDSystemTable.TableNo.Tbl_Denpyou, 1,
                            NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_All
                            ))
                End If

                '伝票判別情報初期化
                Select Case IntCnt
                    ' Nothing more is needed for the initial data.
                    Case 0
                        '★初期データ
                    Case 1
                        '★データ
                        Dim ClsM_DenpyoDataInfo = New NSD_DenpyoDataInfo
                        ' Only the abridged layout reads its saved read structure into the data
                        ' structure, taken from the manifest's read-structure folder.
                        If BlnVal_AbridgedEdition = True Then
                            Call ClsM_DenpyoDataInfo.ReadInfo_DenpyouReadData(Cls_NSD_Manifest_Wastes.DenpyoReadStructureInfoInformationFolder, ClsM_DataInfo,
                                Mdl_NSDSystemCommonInformation.BlnPub_ResetStarting, False)
                        End If
                        ' Writes the reference back so that Cls_Read_FileInfo holds whatever
                        ' ClsM_DataInfo refers to after the read.
                        ClsRef_DKind.Cls_Read_FileInfo = ClsM_DataInfo
                        ClsM_DenpyoDataInfo = Nothing

                End Select

                '計算内容反映
                AL = New ArrayList()

                ' Column that receives the total; both branches below replace the -1.
                Dim IntSrcIndex As Integer = -1
                If BlnVal_AbridgedEdition Then
                    '一般廃棄物管理票（マニフェスト）略式
                    IntSrcIndex = 18
                    AL.Add(19)
                    AL.Add(20)
                    AL.Add(21)
                    AL.Add(22)
                    AL.Add(23)
                    AL.Add(24)
                    AL.Add(25)
                    AL.Add(27)
                    AL.Add(29)
                    AL.Add(31)
                Else
                    ' Standard layout: column 34 becomes the sum of columns 21 to 27, 29, 31 and
                    ' 33, also ten columns.
                    IntSrcIndex = 34
                    AL.Add(21)
                    AL.Add(22)
                    AL.Add(23)
                    AL.Add(24)
                    AL.Add(25)
                    AL.Add(26)
                    AL.Add(27)
                    AL.Add(29)
                    AL.Add(31)
                    AL.Add(33)
                End If

                ' Both lists are already ascending, so sorting leaves them as they are. It would
                ' keep the summed columns in ascending order if entries were added out of order.
                AL.Sort()

                ' Skipped when no CSV info was created for this structure.
                If ClsM_DataInfo.Cls_Csv_Info Is Nothing = False Then
                    For IntCnt2 = 0 To ClsM_DataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList.Length - 1
                        ' Empty items are filled so every item can take the summing settings
                        ' below.
                        If ClsM_DataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(IntCnt2) Is Nothing = True Then
                            ClsM_DataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(IntCnt2) = New NSD_DenpyoDataInfo.NSD_DDI_DCI_Item

                        End If
                        With ClsM_DataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(IntCnt2)
                            ' Example for the standard layout: item 34 takes this branch and gets
                            ' Int_AutoCalcItemIndex {21,22,23,24,25,26,27,29,31,33}. If the item
                            ' list is too short to reach 34, no item becomes the total column.
                            If IntSrcIndex = IntCnt2 Then
                                '係数に自動計算の設定かつ配列内容設定
                                .Bln_AutoCalc = True
                                .Bln_SetConditions = False
                                ' The column-index and formula arrays both get AL.Count entries,
                                ' ten in either layout.
                                ReDim .Int_AutoCalcItemIndex(AL.Count - 1)
                                ReDim .Int_AutoCalcItemFormulaNo(.Int_AutoCalcItemIndex.Length - 1)


                                For IntCnt_W = 0 To .Int_AutoCalcItemIndex.Length - 1
                                    .Int_AutoCalcItemIndex(IntCnt_W) = AL(IntCnt_W)
                                    ' A formula is set only between two adjacent columns, so the
                                    ' last formula entry keeps its default. With ten columns,
                                    ' entries 0 to 8 are Formula_Plus and entry 9 is untouched.
                                    If IntCnt_W <> .Int_AutoCalcItemIndex.Length - 1 Then
                                        .Int_AutoCalcItemFormulaNo(IntCnt_W) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    End If
                                Next

                            Else
                                '係数にテキストボックスの入力値を設定
                                IntFindIndex = AL.IndexOf(IntCnt2)

                                ' A summed column records the total column as its only source; for
                                ' example, item 27 in the standard layout gets {34}. Items outside
                                ' the list, such as 28, are left unchanged.
                                If IntFindIndex <> -1 Then
                                    .Bln_SetConditions = False
                                    ReDim .Int_AutoCalcSourceIndexNo(0)
                                    .Int_AutoCalcSourceIndexNo(0) = IntSrcIndex
                                End If
                            End If
                            ' Any item with a column list, such as the total column, gets one
                            ' value slot per column. Preserve keeps values already present.
                            If .Int_AutoCalcItemIndex Is Nothing = False Then
                                ReDim Preserve .Str_AutoCalcItemValue(.Int_AutoCalcItemIndex.Length - 1)
                            End If
                        End With
                    Next
                End If

            Next

            ' The input item list exists only for the abridged layout. It is built only when none
            ' exists yet, so a list already loaded is kept.
            If BlnVal_AbridgedEdition = True Then
                '******   簡易版用コントロール配置情報   ******
                If ClsRef_DKind.Cls_DenpyouData_ItemInfo Is Nothing = True OrElse
                        ClsRef_DKind.Cls_DenpyouData_ItemInfo.Length = 0 Then

                    ' Makes 45 slots, indexes 0 to 44, one for each of the 45 named cases below
                    ' when their enum values run from 0 to 44.
                    ReDim ClsRef_DKind.Cls_DenpyouData_ItemInfo(44)

                    ' Walks the input-state enum from 0 upward. The first value with no case below
                    ' falls to Case Else and ends the loop, so a gap in the enum values stops the
                    ' list early.
                    Dim Ary_NSD_InputState_Index As NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index = 0
                    ' Each slot counts the items placed so far with that CtrlStyle, and an item
                    ' takes the count from before its own increment.
                    Dim SizeStyle(4) As Object
                    ' Every item here is a text box, so only one SizeStyle slot is ever used and
                    ' CtrlIndex runs 0, 1, 2, and so on in item order.
                    Dim CtrlStyle As NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_TextBox
                    ' Every handled case sets both SampleName and SampleData, so nothing carries
                    ' over from the previous item.
                    Dim SampleName As String = Nothing
                    Dim SampleData As String = Nothing
                    Do
                        Select Case Ary_NSD_InputState_Index
                            ' Each case gives the item's display name and the sample text shown
                            ' for it in layout editing.
                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_Create_YMD
                                '伝票作成 年月日
                                SampleName = "伝票作成 年月日"
                                SampleData = "9999/99/99"
                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_Create_YMD_Hour
                                SampleName = "伝票作成 時"
                                SampleData = "\CHK0-9"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_Create_PrintNo
                                '発行番号
                                SampleName = "発行番号"
                                SampleData = "99999\CHK0-9"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_DischargeOfficePerson_ZipCode
                                '排出事業者 郵便番号
                                SampleName = "排出事業者 郵便番号"
                                SampleData = "999-999\CHK0-9"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_DischargeOfficePerson_Address
                                '排出事業者 住所
                                SampleName = "排出事業者 住所"
                                SampleData = "*-- 排出事業者 住所 \NO --*"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_DischargeOfficePerson_EntrepreneurName
                                '排出事業者 事業者名
                                SampleName = "排出事業者 事業者名"
                                SampleData = "*-- 排出事業者 事業者名 \NO --*"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_DischargeOfficePerson_TypeOfIndustry
                                '排出事業者 (業種)
                                SampleName = "排出事業者 (業種)"
                                SampleData = "*-- 排出事業者 (業種) \NO --*"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_DischargeOfficePerson_TellNo
                                '排出事業者 電話番号
                                SampleName = "排出事業者 電話番号"
                                SampleData = "999-999-999\CHK0-9"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_DischargeOfficePerson_DischargePlaceNumber
                                '排出事業者 排出場所番号
                                SampleName = "排出事業者 排出場所番号"
                                SampleData = "012345\CHK0-9"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_DischargeOfficePerson_DischargePlaceAddress1
                                '排出事業者 排出場所住所(上段)
                                SampleName = "排出事業者 排出場所住所(上段)"
                                SampleData = "*-- 排出事業者 排出場所住所(上段) \NO --*"
                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_DischargeOfficePerson_DischargePlaceAddress2
                                '排出事業者 排出場所住所(下段)
                                SampleName = "排出事業者 排出場所住所(下段)"
                                SampleData = "*-- 排出事業者 排出場所住所(下段) \NO --*"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_DischargeOfficePerson_DischargePlaceName1
                                '排出事業者 排出場所名称(上段)
                                SampleName = "排出事業者 排出場所名称(上段)"
                                SampleData = "*-- 排出事業者 排出場所名称(上段) \NO --*"
                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_DischargeOfficePerson_DischargePlaceName2
                                '排出事業者 排出場所名称(下段)
                                SampleName = "排出事業者 排出場所名称(下段)"
                                SampleData = "*-- 排出事業者 排出場所名称(下段) \NO --*"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_Checkmaker_Affiliation
                                '伝票作成者 所属
                                SampleName = "伝票作成者 所属"
                                SampleData = "*-- 伝票作成者 所属 \NO --*"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_Checkmaker_Name
                                '伝票作成者 氏名
                                SampleName = "伝票作成者 氏名"
                                SampleData = "*-- 伝票作成者 氏名 \NO --*"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_Checkmaker_TellNo
                                '伝票作成者 電話番号
                                SampleName = "伝票作成者 電話番号"
                                SampleData = "999-999-999\CHK0-9"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_SealOfApproval_Month
                                '検印 月
                                SampleName = "検印 月"
                                SampleData = "\CHK1-9"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_SealOfApproval_Day
                                '検印 日
                                SampleName = "検印 日"
                                SampleData = "\CHK1-9"

                            ' The total and each waste-kind quantity share the same numeric
                            ' sample, as they are the columns summed above.
                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_Total
                                '全体量
                                SampleName = "全体量"
                                SampleData = "99999\CHK0-9"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_KitchenWaste
                                '厨芥
                                SampleName = "厨芥"
                                SampleData = "99999\CHK0-9"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_Wastepaper
                                '紙くず
                                SampleName = "紙くず"
                                SampleData = "99999\CHK0-9"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_TreeWaste
                                '木くず
                                SampleName = "木くず"
                                SampleData = "99999\CHK0-9"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_FiberWaste
                                '繊維くず
                                SampleName = "繊維くず"
                                SampleData = "99999\CHK0-9"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_IncinerationResidualAsh
                                '焼却残灰
                                SampleName = "焼却残灰"
                                SampleData = "99999\CHK0-9"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_RoadParkGarbage_Quantity
                                '道路公園ごみ
                                SampleName = "道路公園ごみ"
                                SampleData = "99999\CHK0-9"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_SisaFusa
                                'しさ、ふさ
                                SampleName = "しさ、ふさ"
                                SampleData = "99999\CHK0-9"

                            ' Kinds 08 to 10 come in pairs, a free name item followed by its value
                            ' item.
                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_08_Name
                                '08の名称
                                SampleName = "08の名称"
                                SampleData = "名称08 \NO"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_08_Value
                                '08の値
                                SampleName = "08の値"
                                SampleData = "99999\CHK0-9"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_09_Name
                                '09の名称
                                SampleName = "09の名称"
                                SampleData = "名称09 \NO"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_09_Value
                                '09の値
                                SampleName = "09の値"
                                SampleData = "99999\CHK0-9"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_10_Name
                                '10の名称
                                SampleName = "10の名称"
                                SampleData = "名称10 \NO"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_KindQuantity_10_Value
                                '10の値
                                SampleName = "10の値"
                                SampleData = "99999\CHK0-9"

                            ' The collection and transport company items follow, closing with its
                            ' storage, vehicle-type and vehicle-weight fields.
                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_CollectionTransportIndustryCompany_Number
                                '収集・運搬業者 持込み事業者登録番号
                                SampleName = "収集・運搬業者 持込み事業者登録番号"
                                SampleData = "999\CHK0-9"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_CollectionTransportIndustryCompany_Driver
                                '収集・運搬業者 運転者名
                                SampleName = "収集・運搬業者 運転者名"
                                SampleData = "*-- 運転者名 \NO --*"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_CollectionTransportIndustryCompany_CarNo
                                '収集・運搬業者 車両番号
                                SampleName = "収集・運搬業者 車両番号"
                                SampleData = "*-- 車両番号 \NO --*"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_CollectionTransportIndustryCompany_No
                                '収集・運搬業者 業者番号
                                SampleName = "収集・運搬業者 業者番号"
                                SampleData = "999\CHK0-9"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_CollectionTransportIndustryCompany_ZipCode
                                '収集・運搬業者 郵便番号
                                SampleName = "収集・運搬業者 郵便番号"
                                SampleData = "999-999\CHK0-9"


                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_CollectionTransportIndustryCompany_Address
                                '収集・運搬業者 住所
                                SampleName = "収集・運搬業者 住所"
                                SampleData = "*-- 収集・運搬業者 住所 \NO --*"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_CollectionTransportIndustryCompany_Name
                                '収集・運搬業者 業者名
                                SampleName = "収集・運搬業者 業者名"
                                SampleData = "*-- 収集・運搬業者 業者名 \NO --*"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_CollectionTransportIndustryCompany_TellNo
                                '収集・運搬業者 電話番号
                                SampleName = "収集・運搬業者 電話番号"
                                SampleData = "999-999-999\CHK0-9"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_CollectionTransportIndustryCompany_Storage
                                '収集・運搬業者 積替・保管
                                SampleName = "収集・運搬業者 積替・保管"
                                SampleData = "\CHK0-2"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_CollectionTransportIndustryCompany_CarStyle
                                '収集・運搬業者 車種
                                SampleName = "収集・運搬業者 車種"
                                SampleData = "\CHK0-5"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_CollectionTransportIndustryCompany_CarQuantity
                                '収集・運搬業者 車両重量
                                SampleName = "収集・運搬業者 車両重量"
                                SampleData = "9\CHK0-9"

                            ' The receipt month and day use the same sample as the approval month
                            ' and day.
                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_Receipt_Month
                                '受領印 月
                                SampleName = "受領印 月"
                                SampleData = "\CHK1-9"

                            Case NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_InputState_Index.Txt_Receipt_Day
                                '受領印 日
                                SampleName = "受領印 日"
                                SampleData = "\CHK1-9"

                            ' An enum value without a case ends the list here. Any slots after the
                            ' last placed item stay Nothing.
                            Case Else
                                Exit Do

                        End Select
                        ' The slot is chosen by the enum value itself. A value above 44 would fall
                        ' outside the 45 slots and end in the Catch.
                        ClsRef_DKind.Cls_DenpyouData_ItemInfo(Ary_NSD_InputState_Index) =
                            New NSD_DenpyoDataInfo.ItemInfo
                        With ClsRef_DKind.Cls_DenpyouData_ItemInfo(Ary_NSD_InputState_Index)
                            .Name = SampleName
                            .SampleData = SampleData
                            ' ID equals the enum value and the slot index.
                            .ID = Ary_NSD_InputState_Index
                            .CtrlStyle = CtrlStyle
                            ' The first item reads the slot while it is still Nothing. Adding 1 to
                            ' Nothing gives 1, so the second item gets 1, the third 2, and so on.
                            .CtrlIndex = SizeStyle(CtrlStyle)
                            SizeStyle(CtrlStyle) += 1
                        End With

                        ' Moves to the next enum value. The loop ends only through Case Else or an
                        ' exception.
                        Ary_NSD_InputState_Index += 1
                    Loop
                End If
            End If

        Catch ex As Exception
            ' Shows the failure with the exception message and then returns normally, so the
            ' caller gets no sign that setup stopped partway.
            Call NSDMsgBox("伝票の初期設定に失敗しました。" & vbNewLine & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
        End Try

    End Sub

#End Region


End Module

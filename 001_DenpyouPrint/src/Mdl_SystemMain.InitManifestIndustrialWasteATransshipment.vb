' Prepares one slip kind, the industrial waste manifest for transshipment, for printing, and
' reports any failure in an error message box instead of raising it. The module-level manifest,
' data and table objects are created only when missing and are then reused by later calls. For
' each of 11 patterns, the layout and printer settings are loaded into the caller's ClsRef_DKind.
' When BlnVal_PrintPatternConvert is set, the routine stops there. Otherwise it fills the run info
' for the chosen style with paper name, two page images, sizes, margins and rotation, and prepares
' the initial and file read-data infos. In abridged mode it also builds a default item table by
' walking the data move-index enumeration. Init_DenpyouPRunInfo must run before the run-info entry
' for the style is filled, and the structure folder must be on ClsRef_DKind before
' Init_DenpyouKind is called.
Partial Module Mdl_SystemMain

    ''' <summary>
    ''' 印刷の動作に必要な各種情報をロードする必要がある
    ''' </summary>
    ''' <param name="ClsRef_DKind">ロードする伝票種類情報</param>
    ''' <param name="StrVal_ImageFileName">仕様する画像ファイル名</param>
    ''' <param name="BlnVal_AbridgedEdition">省式実行フラグ</param>
    ''' <param name="BlnVal_PrintPatternConvert">パターン変更 省式対応は行わない。また、印字データは初期化しない</param>
    Public Sub Init_ManifestIndustrialWaste_A_Transshipment(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, ByVal StrVal_ImageFileName() As String, Optional ByVal BlnVal_AbridgedEdition As Boolean = False, Optional ByVal BlnVal_PrintPatternConvert As Boolean = False)
        ' Every exception below is reported in a message by the Catch at the end. On a failure,
        ' ClsRef_DKind keeps whatever earlier steps had already assigned,
        ' and later steps do not run.
        Try

            ' The style index selects which run-info entry is initialised and filled, and which
            ' CSV layout Init_CSVInfo sizes. The normal and abridged editions therefore keep
            ' separate entries in ClsPub_Denpyou_PRunInfo.
            Dim intDStyle As Integer = CstIntPub_DStyle_ManifestIndustrialWaste_A_Transshipment
            ' Only an explicit True switches to the abridged style. The default False keeps the
            ' normal transshipment style.
            If BlnVal_AbridgedEdition = True Then
                intDStyle = CstIntPub_DStyle_AbridgedEdition_ManifestIndustrialWaste_A_Transshipment
            End If


            ' The shared manifest object is created once and then kept for later calls, so
            ' repeated initialisation does not replace it.
            If ClsPub_ManifestIndustrialWaste_A_Transshipment Is Nothing Then ClsPub_ManifestIndustrialWaste_A_Transshipment = New NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment
            ' The structure-info folder is copied onto ClsRef_DKind before Init_DenpyouKind is
            ' called, so the path is already present on the object that call receives.
            ClsRef_DKind.Str_DenpyoReadStructureInfoInformationFolder = ClsPub_ManifestIndustrialWaste_A_Transshipment.DenpyoReadStructureInfoInformationFolder()

            '伝票情報の解析
            Call Init_DenpyouKind(ClsRef_DKind)

            ' The shared data object and its table-info object are created only when absent and
            ' are never reset here. Their contents from an earlier call carry over.
            If ClsPub_ManifestIndustrialWaste_A_Transshipment_Data Is Nothing Then ClsPub_ManifestIndustrialWaste_A_Transshipment_Data = New NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.IndustrialWaste_A_Transshipment_Data
            If ClsPub_ManifestIndustrialWaste_A_Transshipment_DataInfo Is Nothing Then ClsPub_ManifestIndustrialWaste_A_Transshipment_DataInfo = New NSDSystemTable.NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info

            ' The base layout is allocated only if the caller has none. The item initialiser below
            ' then fills it, and it serves as the base for every pattern's layout read.
            If ClsRef_DKind.Cls_PPI_InitData Is Nothing Then ClsRef_DKind.Cls_PPI_InitData = New NSDPrinterPrintInfo.NSD_P_LayoutInfo

            ' Prepares the run-info entry for intDStyle. This must come before the With block
            ' further down, which fills ClsPub_Denpyou_PRunInfo(intDStyle). It also runs when the
            ' routine exits early for a pattern conversion.
            Init_DenpyouPRunInfo(intDStyle)

            ' ReDim Preserve with upper bound 10 gives 11 slots (0 to 10) and keeps existing
            ' entries. For example, a 5-element list keeps slots 0 to 4 and gains 5 to 10 as
            ' Nothing. A longer list is cut down to 11.
            ReDim Preserve ClsRef_DKind.Cls_PPI_List(10)
            ' The settings list is given the same 11 slots, so both lists line up index by index
            ' with the pattern loop below.
            ReDim Preserve ClsRef_DKind.Cls_Printer_SettingInfoList(10)
            'フォルダ情報はここで取得
            Dim ClsPI_MainData As NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment
            ' This is a fresh local manifest object, separate from the shared one. It supplies the
            ' printer and structure folders and the item initialiser used below.
            ClsPI_MainData = New NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment

            ' The folder is recorded on ClsRef_DKind. The readers in the loop are given the same
            ' path directly from ClsPI_MainData.
            ClsRef_DKind.Str_PrinterInformationFolder = ClsPI_MainData.PrinterInformationFolder()

            ' Cls_Work reads the layout and setting files for each pattern. It is released once
            ' the loop has finished.
            Dim Cls_Work As New NSDPrinterInfo
            ' The Using block disposes the standard-pattern-name provider when the loop ends,
            ' including when a read throws and control passes to the Catch.
            Using ClsStdInfo As New NSDClass.NSD_PrinterInfo.NSD_PrinterLayoutStdInfo
                '各情報の初期化
                Call ClsPI_MainData.Init_ManifestIndustrialWaste_A_Transshipment_Data_Item(ClsRef_DKind.Cls_PPI_InitData)

                Dim IntCnt As Integer
                ' The loop runs over the list length, 11 with the ReDim above, so IntCnt goes from
                ' 0 to 10. It identifies the pattern both in the files read and in the two lists.
                For IntCnt = 0 To ClsRef_DKind.Cls_PPI_List.Length - 1
                    ' Each pattern entry goes through the same item initialiser as the base layout
                    ' before its stored layout is read over it.
                    Call ClsPI_MainData.Init_ManifestIndustrialWaste_A_Transshipment_Data_Item(ClsRef_DKind.Cls_PPI_List(IntCnt))
                    ' The reader receives the whole list, the index, the base layout, the global
                    ' reset flag and the pattern-convert flag. It works on slot IntCnt of the
                    ' list.
                    Call Cls_Work.ReadInfo_PrinterLayOut(ClsPI_MainData.PrinterInformationFolder, IntCnt, ClsRef_DKind.Cls_PPI_List, _
                                                         ClsRef_DKind.Cls_PPI_InitData,
                                                         Mdl_NSDSystemCommonInformation.BlnPub_ResetStarting, BlnVal_PrintPatternConvert)
                    ' Each slot gets a new SettingInfo, so settings from an earlier call are
                    ' discarded before the file is read into that slot.
                    ClsRef_DKind.Cls_Printer_SettingInfoList(IntCnt) = New NSDPrinterInfo.SettingInfo
                    ' Same as the layout read: the folder, the index, the whole settings list and
                    ' the reset flag. There is no pattern-convert flag here.
                    Cls_Work.ReadInfo_PrinterSetting(ClsPI_MainData.PrinterInformationFolder, IntCnt, ClsRef_DKind.Cls_Printer_SettingInfoList, Mdl_NSDSystemCommonInformation.BlnPub_ResetStarting)

                    ' The standard name is assigned after both reads, so it replaces any name the
                    ' files supplied. Layout slot IntCnt and setting slot IntCnt always end with
                    ' the same name.
                    ClsRef_DKind.Cls_PPI_List(IntCnt).Str_Name = ClsStdInfo.GetStdPattenName(IntCnt)
                    ClsRef_DKind.Cls_Printer_SettingInfoList(IntCnt).Str_Name = ClsStdInfo.GetStdPattenName(IntCnt)
                Next
            End Using
            ' Drops the reader now that all 11 patterns are loaded.
            Cls_Work = Nothing

            ' In pattern-convert mode only the layouts and settings are refreshed. The run info,
            ' the read-data infos and the item table keep their previous state.
            If BlnVal_PrintPatternConvert = True Then Exit Sub

            ' All fields below are written to the entry chosen by intDStyle. That entry is then
            ' also stored on ClsRef_DKind as its run info.
            With ClsPub_Denpyou_PRunInfo(intDStyle)
                ' The paper name is the same for the normal and the abridged style.
                .Str_DenpyouPaperName = "産業廃棄物管理票(マニフェスト) 積替用"
                ' There are two page images, index 0 and index 1. StrVal_ImageFileName must reach
                ' both picture-number constants. A shorter array throws here, and the Catch
                ' reports it with the rest unset.
                ReDim .Str_DenpyouPictureFileName(1)
                ' Page 0 takes the file name at the first picture-number index of the caller's
                ' array.
                .Str_DenpyouPictureFileName(0) = StrVal_ImageFileName(CstIntMdl_PicNo_ManifestIndustrialWaste_A_Transshipment)
                ' Page 1 takes the file name at the second picture-number index.
                .Str_DenpyouPictureFileName(1) = StrVal_ImageFileName(CstIntMdl_PicNo_ManifestIndustrialWaste_A_Transshipment2)

                ' Sizes are in inches. The paper is 9.2 wide and 9 high, and the picture area is
                ' 8.8 by 9, which is 0.4 inch narrower than the paper and the same height.
                .Sng_PaperSize_Inch_Width = 9.2
                .Sng_PaperSize_Inch_Height = 9
                .Sng_Picture_PaperSize_Inch_Width = 8.8
                .Sng_Picture_PaperSize_Inch_Height = 9

                ' There is one preview margin per page image, two of each. All four are zero, so
                ' each image is previewed at the page origin.
                ReDim .Sng_Preview_Margin_Left(1)
                ReDim .Sng_Preview_Margin_Top(1)
                .Sng_Preview_Margin_Left(0) = 0
                .Sng_Preview_Margin_Left(1) = 0
                .Sng_Preview_Margin_Top(0) = 0
                .Sng_Preview_Margin_Top(1) = 0


                ' There is one rotation per page image. Zero leaves both images unrotated.
                ReDim .Sng_ImageRotate(1)
                .Sng_ImageRotate(0) = 0
                .Sng_ImageRotate(1) = 0

                '戻り値に設定
                .Obj_Info = ClsRef_DKind
            End With

            'コントロールINDEXをクラスに設定
            ClsRef_DKind.Cls_RunInfo = ClsPub_Denpyou_PRunInfo(intDStyle)

            '初期処理がある場合は初期処理
            For intCnt As Integer = 0 To 1
                ' Reset to Nothing on each pass, so the second pass cannot reuse the first pass's
                ' object by accident.
                Dim Cls_ReadDataInfo As NSD_Denpyo_ReadData_Info = Nothing
                ' Pass 0 works on the initial-file read info and pass 1 on the file read info.
                ' Each is created on ClsRef_DKind only if it is missing, so existing objects are
                ' reused.
                Select Case intCnt
                    Case 0
                        If ClsRef_DKind.Cls_Read_InitFileInfo Is Nothing Then ClsRef_DKind.Cls_Read_InitFileInfo = New NSD_Denpyo_ReadData_Info
                        Cls_ReadDataInfo = ClsRef_DKind.Cls_Read_InitFileInfo
                    Case 1
                        If ClsRef_DKind.Cls_Read_FileInfo Is Nothing Then ClsRef_DKind.Cls_Read_FileInfo = New NSD_Denpyo_ReadData_Info
                        Cls_ReadDataInfo = ClsRef_DKind.Cls_Read_FileInfo
                End Select
                ' Init_CSVInfo runs only when the system table writer exists. It sizes the data to
                ' the maximum field index of slip data 3 (this kind), across all styles.
                ' Without the writer, Cls_Csv_Info keeps its previous state, and the replacement
                ' step below is skipped whenever it is Nothing.
                If Not Mdl_Common.ClsPub_SystemTableWrite Is Nothing Then Call Init_CSVInfo(Cls_ReadDataInfo, intDStyle, Mdl_Common.ClsPub_SystemTableWrite.GetTableFieldMaxCount(NSDSystemTable.TableNo.Tbl_Denpyou, 3, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_All))
                ' Only pass 1 does extra work. Pass 0 falls through to the replacement-item step
                ' with just the CSV initialisation applied.
                Select Case intCnt
                    Case 0
                    Case 1
                        ' A throwaway reader object, used only to fill Cls_ReadDataInfo from the
                        ' structure folder.
                        Dim clsWork As NSD_DenpyoDataInfo = New NSD_DenpyoDataInfo
                        ' The read structure is loaded only in the abridged edition. It takes the
                        ' folder from ClsPI_MainData, and the last argument is False. In the
                        ' normal edition the file read info keeps only what Init_CSVInfo set.
                        If BlnVal_AbridgedEdition = True Then Call clsWork.ReadInfo_DenpyouReadData(ClsPI_MainData.DenpyoReadStructureInfoInformationFolder, Cls_ReadDataInfo, Mdl_NSDSystemCommonInformation.BlnPub_ResetStarting, False)
                        ClsRef_DKind.Cls_Read_FileInfo = Cls_ReadDataInfo

                        clsWork = Nothing
                End Select

                'データ置換部の処理
                If Not Cls_ReadDataInfo.Cls_Csv_Info Is Nothing Then
                    ' Walks every slot of the data-change item list. Empty slots get a new item,
                    ' so each slot can be dereferenced below and by later users.
                    For intCnt2 As Integer = 0 To Cls_ReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList.Length - 1

                        If Cls_ReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(intCnt2) Is Nothing Then
                            Cls_ReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(intCnt2) = New NSD_DenpyoDataInfo.NSD_DDI_DCI_Item
                        End If
                        ' This keeps each item's auto-calculation value array in step with its
                        ' index array. An index array of length 3 gives value slots 0 to 2;
                        ' existing values are kept and any extra ones are dropped. When there is
                        ' no index array, the values are left as they are.
                        With Cls_ReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(intCnt2)
                            '自動計算先の対象も値数にあわせる
                            If Not .Int_AutoCalcItemIndex Is Nothing Then ReDim Preserve .Str_AutoCalcItemValue(.Int_AutoCalcItemIndex.Length - 1)
                        End With
                    Next
                End If
            Next

            '省式の場合は特殊な初期化を行う
            If BlnVal_AbridgedEdition = True Then
                '//項目情報がない場合に設定
                If ClsRef_DKind.Cls_DenpyouData_ItemInfo Is Nothing OrElse ClsRef_DKind.Cls_DenpyouData_ItemInfo.Length = 0 Then
                    ' The default table is built only when there is none, so a table from an
                    ' earlier call or from another source is kept. The 93 slots (0 to 92) are
                    ' addressed by enum value, so every value reached must stay within 92.
                    ReDim ClsRef_DKind.Cls_DenpyouData_ItemInfo(92)
                    ' The walk starts at Txt_Grant_YMD and steps the enum value by one. It
                    ' therefore relies on the values from there on being consecutive; the order of
                    ' the Case lines does not matter.
                    Dim Cls_DefineIndex As NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index = NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_Grant_YMD

                    ' Each matched Case sets both the name and the sample text before the item is
                    ' stored. The sample strings are stored exactly as written.
                    Dim strSampleData As String = Nothing
                    Dim strName As String = Nothing
                    ' Text box is the default style. Only the Chk_ cases change it.
                    Dim CtrlStyle As NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_TextBox
                    ' Five counters, indexed by the integer value of the control style, so style
                    ' values must lie in 0 to 4. The elements start as Nothing, which CInt turns
                    ' into 0, and += 1 turns them into 1.
                    Dim GetCtrlIndex(4) As Object
                    ' The loop has no condition. Its only exit is the Case Else below, taken at
                    ' the first enum value that has no Case.
                    Do
                        ' The style is reset for every item, so a checkbox choice never carries
                        ' over to the next item.
                        CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_TextBox
                        ' Maps the current enum value to its display name and sample text. Each
                        ' case covers one slip field.
                        Select Case Cls_DefineIndex
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_Grant_YMD
                                strName = "交付年月日"
                                strSampleData = "9999/99/99"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_Grant_No
                                strName = "交付番号"
                                strSampleData = "9999999999\CHK0-9"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_Grant_ReferenceNo
                                strName = "整理番号"
                                strSampleData = "9999999\CHK0-9"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_Grant_Tantousya
                                strName = "交付担当者"
                                strSampleData = "*- 交付担当者 \NO -*"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_Entrepreneur_Name
                                strName = "事業者 氏名又は名称"
                                strSampleData = "*- 事業者 名称 \NO -*"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_Entrepreneur_ZipCode
                                strName = "事業者 郵便番号"
                                strSampleData = "999-999\CHK0-9"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_Entrepreneur_TelNo
                                strName = "事業者 電話番号"
                                strSampleData = "999-999-999\CHK0-9"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_Entrepreneur_Address1
                                strName = "事業者 住所(上段)"
                                strSampleData = "*-- 事業者 住所(上段) \NO --*"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_Entrepreneur_Address2
                                strName = "事業者 住所(下段)"
                                strSampleData = "*-- 事業者 住所(下段) \NO --*"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_Office_Name
                                strName = "事業場 名称"
                                strSampleData = "*- 事業場 名称 \NO -*"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_Office_ZipCode
                                strName = "事業場 郵便番号"
                                strSampleData = "999-999\CHK0-9"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_Office_TelNo
                                strName = "事業場 電話番号"
                                strSampleData = "999-999-999\CHK0-9"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_Office_Address1
                                strName = "事業場 所在地(上段)"
                                strSampleData = "*-- 事業場 所在地(上段) \NO --*"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_Office_Address2
                                strName = "事業場 所在地(下段)"
                                strSampleData = "*-- 事業場 所在地(下段) \NO --*"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_IndustrialWaste_Kind1
                                strName = "産業廃棄物 種類(上段)"
                                strSampleData = "*- 産業廃棄物 種類(上段) \NO -*"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_IndustrialWaste_Kind2
                                strName = "産業廃棄物 種類(下段)"
                                strSampleData = "*- 産業廃棄物 種類(下段) \NO -*"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_IndustrialWaste_Suu
                                strName = "産業廃棄物 数量"
                                strSampleData = "999\CHK0-9"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_IndustrialWaste_Nisugata
                                strName = "産業廃棄物 荷姿"
                                strSampleData = "* 荷姿 \NO *"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_IndustrialWaste_Name
                                strName = "産業廃棄物 名称"
                                strSampleData = "* 産業廃棄物の名称 \NO *"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_IndustrialWaste_YuugaiBussitu
                                strName = "産業廃棄物 有害物質等"
                                strSampleData = "* 有害物質等 \NO *"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_IndustrialWaste_SyobunHouhou
                                strName = "産業廃棄物 処分方法"
                                strSampleData = "* 処分方法 \NO *"

                            ' This is the first of the ten Chk_ cases. Each of them sets
                            ' Style_CheckBox, which moves it onto its own control-index counter.
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Chk_IntermediateTreatmentIndustrialWaste_1
                                strName = "中間処理産業廃棄物 帳簿記載のとおり"
                                strSampleData = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Chk_IntermediateTreatmentIndustrialWaste_2
                                strName = "中間処理産業廃棄物 当欄記載のとおり"
                                strSampleData = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_IntermediateTreatmentIndustrialWaste_Name
                                strName = "中間処理産業廃棄物 管理票交付者・交付番号"
                                strSampleData = "*- 管理票交付者・交付番号 \NO -*"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_PlaceFinalDisposal_Name
                                strName = "最終処分の場所 名称／電話番号"
                                strSampleData = "*- 名称／999-999-9999 \NO -*"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Chk_PlaceFinalDisposal_1
                                strName = "最終処分の場所 委託契約書記載のとおり"
                                strSampleData = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Chk_PlaceFinalDisposal_2
                                strName = "最終処分の場所 当欄記載のとおり"
                                strSampleData = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_PlaceFinalDisposal_Address
                                strName = "最終処分の場所 所在地"
                                strSampleData = "*-  所在地 \NO  -*"

                            ' The carrier block repeats for sections 1, 2 and 3 with the same
                            ' twelve fields each: five carrier fields, two destination checkboxes
                            ' and five destination-site fields.
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_1_Name
                                strName = "運搬受託者(区間1) 氏名又は名称"
                                strSampleData = "*- 氏名又は名称1 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_1_ZipCode
                                strName = "運搬受託者(区間1) 郵便番号"
                                strSampleData = "999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_1_Tel
                                strName = "運搬受託者(区間1) 電話番号"
                                strSampleData = "999-999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_1_Address1
                                strName = "運搬受託者(区間1) 住所(上段)"
                                strSampleData = "*- 運搬受託者(区間1) 住所(上段) \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_1_Address2
                                strName = "運搬受託者(区間1) 住所(下段)"
                                strSampleData = "*- 運搬受託者(区間1) 住所(下段) \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Chk_ConveyanceTrustee_1_Office_DisposalInstitution
                                strName = "運搬先の事業場1 処分施設"
                                strSampleData = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Chk_ConveyanceTrustee_1_Office_TransshipmentStorage
                                strName = "運搬先の事業場1 積替保管"
                                strSampleData = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_1_Office_Name
                                strName = "運搬先の事業場1 名称"
                                strSampleData = "*- 事業場名称1 \NO-*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_1_Office_ZipCode
                                strName = "運搬先の事業場1 郵便番号"
                                strSampleData = "999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_1_Office_Tel
                                strName = "運搬先の事業場1 電話番号"
                                strSampleData = "999-999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_1_Office_Address1
                                strName = "運搬先の事業場1 所在地(上段)"
                                strSampleData = "*- 運搬先の事業場1 所在地(上段) \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_1_Office_Address2
                                strName = "運搬先の事業場1 所在地(下段)"
                                strSampleData = "*- 運搬先の事業場1 所在地(下段) \NO -*"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_2_Name
                                strName = "運搬受託者(区間2) 氏名又は名称"
                                strSampleData = "*- 氏名又は名称2 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_2_ZipCode
                                strName = "運搬受託者(区間2) 郵便番号"
                                strSampleData = "999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_2_Tel
                                strName = "運搬受託者(区間2) 電話番号"
                                strSampleData = "999-999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_2_Address1
                                strName = "運搬受託者(区間2) 住所(上段)"
                                strSampleData = "*- 運搬受託者(区間2) 住所(上段) \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_2_Address2
                                strName = "運搬受託者(区間2) 住所(下段)"
                                strSampleData = "*- 運搬受託者(区間2) 住所(下段) \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Chk_ConveyanceTrustee_2_Office_DisposalInstitution
                                strName = "運搬先の事業場2 処分施設"
                                strSampleData = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Chk_ConveyanceTrustee_2_Office_TransshipmentStorage
                                strName = "運搬先の事業場2 積替保管"
                                strSampleData = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_2_Office_Name
                                strName = "運搬先の事業場2 名称"
                                strSampleData = "*- 事業場名称2 \NO-*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_2_Office_ZipCode
                                strName = "運搬先の事業場2 郵便番号"
                                strSampleData = "999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_2_Office_Tel
                                strName = "運搬先の事業場2 電話番号"
                                strSampleData = "999-999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_2_Office_Address1
                                strName = "運搬先の事業場2 所在地(上段)"
                                strSampleData = "*- 運搬先の事業場2 所在地(上段) \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_2_Office_Address2
                                strName = "運搬先の事業場2 所在地(下段)"
                                strSampleData = "*- 運搬先の事業場2 所在地(下段) \NO -*"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_3_Name
                                strName = "運搬受託者(区間3) 氏名又は名称"
                                strSampleData = "*- 氏名又は名称3 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_3_ZipCode
                                strName = "運搬受託者(区間3) 郵便番号"
                                strSampleData = "999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_3_Tel
                                strName = "運搬受託者(区間3) 電話番号"
                                strSampleData = "999-999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_3_Address1
                                strName = "運搬受託者(区間3) 住所(上段)"
                                strSampleData = "*- 運搬受託者(区間3) 住所(上段) \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_3_Address2
                                strName = "運搬受託者(区間3) 住所(下段)"
                                strSampleData = "*- 運搬受託者(区間3) 住所(下段) \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Chk_ConveyanceTrustee_3_Office_DisposalInstitution
                                strName = "運搬先の事業場3 処分施設"
                                strSampleData = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Chk_ConveyanceTrustee_3_Office_TransshipmentStorage
                                strName = "運搬先の事業場3 積替保管"
                                strSampleData = "\CHK0-1"
                                CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_3_Office_Name
                                strName = "運搬先の事業場3 名称"
                                strSampleData = "*- 事業場名称3 \NO-*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_3_Office_ZipCode
                                strName = "運搬先の事業場3 郵便番号"
                                strSampleData = "999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_3_Office_Tel
                                strName = "運搬先の事業場3 電話番号"
                                strSampleData = "999-999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_3_Office_Address1
                                strName = "運搬先の事業場3 所在地(上段)"
                                strSampleData = "*- 運搬先の事業場3 所在地(上段) \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_ConveyanceTrustee_3_Office_Address2
                                strName = "運搬先の事業場3 所在地(下段)"
                                strSampleData = "*- 運搬先の事業場3 所在地(下段) \NO -*"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_DisposalTrustee_Name
                                strName = "処分受託者 氏名又は名称"
                                strSampleData = "*- 処分受託者名 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_DisposalTrustee_ZipCode
                                strName = "処分受託者 郵便番号"
                                strSampleData = "999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_DisposalTrustee_Tel
                                strName = "処分受託者 電話番号"
                                strSampleData = "999-999-999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_DisposalTrustee_Address1
                                strName = "処分受託者 住所(上段)"
                                strSampleData = "*- 処分受託者 住所(上段) \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_DisposalTrustee_Address2
                                strName = "処分受託者 住所(下段)"
                                strSampleData = "*- 処分受託者 住所(下段) \NO -*"

                            ' For each of sections 1 to 3, the transport acceptance block has four
                            ' fields: acceptor name, driver name, end date and quantity.
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_TrustOfConveyance_1_Name1
                                strName = "運搬の受託(区間1) 受託者の氏名"
                                strSampleData = "*- 受託者名1 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_TrustOfConveyance_1_Name2
                                strName = "運搬の受託(区間1) 運搬担当者の氏名"
                                strSampleData = "*- 運搬担当者名1 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_TrustOfConveyance_1_Date_YMD
                                strName = "運搬の受託(区間1) 運搬終了年月日"
                                strSampleData = "9999/99/99"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_TrustOfConveyance_1_Suu
                                strName = "運搬の受託(区間1) 有価物拾集量"
                                strSampleData = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_TrustOfConveyance_2_Name1
                                strName = "運搬の受託(区間2) 受託者の氏名"
                                strSampleData = "*- 受託者名2 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_TrustOfConveyance_2_Name2
                                strName = "運搬の受託(区間2) 運搬担当者の氏名"
                                strSampleData = "*- 運搬担当者名2 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_TrustOfConveyance_2_Date_YMD
                                strName = "運搬の受託(区間2) 運搬終了年月日"
                                strSampleData = "9999/99/99"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_TrustOfConveyance_2_Suu
                                strName = "運搬の受託(区間2) 有価物拾集量"
                                strSampleData = "999\CHK0-9"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_TrustOfConveyance_3_Name1
                                strName = "運搬の受託(区間3) 受託者の氏名"
                                strSampleData = "*- 受託者名3 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_TrustOfConveyance_3_Name2
                                strName = "運搬の受託(区間3) 運搬担当者の氏名"
                                strSampleData = "*- 運搬担当者名3 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_TrustOfConveyance_3_Date_YMD
                                strName = "運搬の受託(区間3) 運搬終了年月日"
                                strSampleData = "9999/99/99"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_TrustOfConveyance_3_Suu
                                strName = "運搬の受託(区間3) 有価物拾集量"
                                strSampleData = "999\CHK0-9"

                            ' The disposal-commission block has four fields: acceptor, staff,
                            ' disposal end date and final disposal end date.
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_CommissionOfDisposal_Name1
                                strName = "処分の委託 受託者の氏名"
                                strSampleData = "*- 受託者名 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_CommissionOfDisposal_Name2
                                strName = "処分の委託 処分担当者の氏名"
                                strSampleData = "*- 担当者名 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_CommissionOfDisposal_Date1_YMD
                                strName = "処分の委託 処分終了年月日"
                                strSampleData = "9999/99/99"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_CommissionOfDisposal_Date2_YMD
                                strName = "処分の委託 最終処分終了年月日"
                                strSampleData = "9999/99/99"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_PlaceWhichPerformedFinalDisposal_Name
                                strName = "最終処分を行った場所 名称／電話番号"
                                strSampleData = "*- 名称 \NO／999-999-9999 -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_PlaceWhichPerformedFinalDisposal_Address
                                strName = "最終処分を行った場所 住所"
                                strSampleData = "*- 住所 \NO -*"
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_Bikou
                                strName = "備考・通信欄"
                                strSampleData = "*- 備考 \NO -*"
                            ' There are five collation-check dates, one each for the B2, B4, B6, D
                            ' and E sheets.
                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_CollationCheck_Date_B2_YMD
                                strName = "照合確認 B2票(年月日)"
                                strSampleData = "9999/99/99"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_CollationCheck_Date_B4_YMD
                                strName = "照合確認 B4票(年月日)"
                                strSampleData = "9999/99/99"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_CollationCheck_Date_B6_YMD
                                strName = "照合確認 B6票(年月日)"
                                strSampleData = "9999/99/99"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_CollationCheck_Date_D_YMD
                                strName = "照合確認 D 票(年月日)"
                                strSampleData = "9999/99/99"

                            Case NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.NSD_IndustrialWaste_A_Transshipment_Data_Move_Index.Txt_CollationCheck_Date_E_YMD
                                strName = "照合確認 E 票(年月日)"
                                strSampleData = "9999/99/99"

                            ' The first value without a Case ends the table. That value's slot and
                            ' all slots after it stay Nothing.
                            Case Else
                                Exit Do
                        End Select
                        ' The item is stored at the slot equal to the enum's integer value. An
                        ' existing item at that slot is replaced.
                        ClsRef_DKind.Cls_DenpyouData_ItemInfo(CType(Cls_DefineIndex, Integer)) = New NSD_DenpyoDataInfo.ItemInfo
                        With ClsRef_DKind.Cls_DenpyouData_ItemInfo(CType(Cls_DefineIndex, Integer))
                            .Name = strName
                            .SampleData = strSampleData
                            ' The ID always equals the slot index, so a lookup by ID and a lookup
                            ' by position agree.
                            .ID = CType(Cls_DefineIndex, Integer)
                            .CtrlStyle = CtrlStyle
                            ' The control index counts items within one style. For example, three
                            ' text boxes followed by a checkbox get 0, 1, 2 and 0.
                            .CtrlIndex = CInt(GetCtrlIndex(CType(CtrlStyle, Integer)))
                            ' The counter is advanced after use, so the next control of the same
                            ' style gets the following number.
                            GetCtrlIndex(CType(CtrlStyle, Integer)) += 1
                        End With
                        ' Adding one to the enum value moves to the next field. When that value
                        ' has no Case, the loop ends at the Case Else above.
                        Cls_DefineIndex += 1
                    Loop
                End If
            End If
        Catch ex As Exception
            ' The error is only shown to the user. The sub then returns normally, so the caller
            ' gets no exception and should not assume that ClsRef_DKind was fully set up.
            Call NSDMsgBox("伝票の初期設定に失敗しました。" & vbNewLine & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
        End Try

    End Sub
End Module

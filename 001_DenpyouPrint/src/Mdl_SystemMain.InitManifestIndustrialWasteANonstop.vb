' Prepares shared print objects and the caller's kind record for the direct-delivery industrial
' waste manifest, in either the normal or the abridged style. Module-level objects are created
' only while they are still Nothing, so later calls reuse them and whatever they already hold. The
' run-info entry for the chosen style is rewritten on every call that is not a pattern conversion.
' Printer layouts and settings for eleven pattern slots come from the standard printer folder, and
' both reads for each slot are given BlnPub_ResetStarting. In the abridged style, a GoTo loop
' walks an enum from its first text item until a value matches no Case, and fills the item list as
' it goes.
Option Explicit On

Imports DenpyouPrint.Mdl_Common
Imports DenpyouPrint.Mdl_NSDSystemCommonInformation
Imports DenpyouPrint.NSDManifest
Imports DenpyouPrint.NSDPrinterInfo
Imports DenpyouPrint.NSDPrinterPrintInfo
Imports DenpyouPrint.NSDClass
Imports DenpyouPrint.NSD_DenpyoDataInfo
Imports DenpyouPrint.NSDSystemTable
Imports DenpyouPrint.NSDSystemTableWrite

Partial Module Mdl_SystemMain

    ''' <summary>
    ''' 産業廃棄物管理票(A2票) 初期化 
    ''' </summary>
    Public Sub Init_ManifestIndustrialWaste_A_Nonstop(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo _
                                                 , ByVal StrVal_ImageFileName() As String _
                                                 , Optional ByVal BlnVal_AbridgedEdition As Boolean = False _
                                                 , Optional ByVal BlnVal_PrintPatternConvert As Boolean = False)
        ' Sets up the direct-delivery manifest form in a fixed order: shared objects, printer
        ' patterns, run info (paper, images, margins), CSV read settings, then for the simplified
        ' mode the item list. When BlnVal_PrintPatternConvert is True, only the printer patterns
        ' are refreshed. The Catch below reports any exception in a message, and whatever
        ' was filled in so far is left as it is.
        Try
            ' One counter serves two loops. It first runs over the printer pattern slots 0 to 10,
            ' and later over the two read-data passes 0 and 1. Both loops set it from zero, so
            ' nothing carries over from the first loop into the second.
            Dim IntLoopCnt As Integer

            ' The style index chooses which ClsPub_Denpyou_PRunInfo entry is filled below, and it
            ' is also passed to Init_DenpyouPRunInfo and Init_CSVInfo. The normal and abridged
            ' modes therefore keep separate run-info entries and CSV setups. A call in one mode
            ' never overwrites the entry that belongs to the other mode.
            Dim IntVal_D_Style As Integer = CstIntPub_DStyle_ManifestIndustrialWaste_A_Nonstop
            If (BlnVal_AbridgedEdition = True) Then
                IntVal_D_Style = CstIntPub_DStyle_AbridgedEdition_ManifestIndustrialWaste_A_Nonstop
            End If

            ' The manifest object is created only on the first call, or after something else has
            ' set it back to Nothing. Every later call reuses the same instance. Its
            ' DenpyoReadStructureInfoInformationFolder is copied into the kind record before
            ' Init_DenpyouKind runs, so the record already carries that folder when it is handed
            ' over.
            If (ClsPub_ManifestIndustrialWaste_A_Nonstop Is Nothing) Then
                ClsPub_ManifestIndustrialWaste_A_Nonstop = New NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop
            End If
            ' This assignment has to stay ahead of the Init_DenpyouKind call on the next line.
            ' Moving it below that call would hand over a record whose read-structure folder has
            ' not yet been filled in.
            ClsRef_DKind.Str_DenpyoReadStructureInfoInformationFolder = ClsPub_ManifestIndustrialWaste_A_Nonstop.DenpyoReadStructureInfoInformationFolder

            ' Init_DenpyouKind gets the record after the folder is set, but before
            ' Cls_PPI_InitData is checked. If that call leaves Cls_PPI_InitData as Nothing, the
            ' check further down creates it before the printer loop needs it.
            Call Init_DenpyouKind(ClsRef_DKind)

            ' The data object uses the same lazy pattern: it is created once and kept across
            ' calls. This method does not read it or change it after creating it.
            If (ClsPub_ManifestIndustrialWaste_A_Nonstop_Data Is Nothing) Then
                ClsPub_ManifestIndustrialWaste_A_Nonstop_Data = New NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.IndustrialWaste_A_Nonstop_Data
            End If

            ' The table info object is also created only when it is missing. Like the data object
            ' above, it is left for other code and is not used again in this method.
            If (ClsPub_ManifestIndustrialWaste_A_Nonstop_DataInfo Is Nothing) Then
                ClsPub_ManifestIndustrialWaste_A_Nonstop_DataInfo = New NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info
            End If

            ' Cls_PPI_InitData must exist before the printer loop, because it is passed to
            ' Init_ManifestIndustrialWaste_A_Nonstop_Data_Item first and then to every
            ' ReadInfo_PrinterLayOut call. An existing object is kept and is filled again by those
            ' calls.
            If (ClsRef_DKind.Cls_PPI_InitData Is Nothing) Then
                ClsRef_DKind.Cls_PPI_InitData = New NSD_P_LayoutInfo
            End If

            ' Init_DenpyouPRunInfo runs with the chosen style index before the run-info entry is
            ' written further down. It also runs in pattern-conversion mode, even though that mode
            ' exits before any run-info fields are set here.
            Call Init_DenpyouPRunInfo(IntVal_D_Style)

            'プリンタの設定内容を配列に追加
            ReDim Preserve ClsRef_DKind.Cls_PPI_List(10)
            ' With an upper bound of 10, both lists have eleven slots, 0 to 10. Preserve keeps
            ' entries already in range. A longer list from an earlier state is cut back to eleven
            ' slots, and any new slots start as Nothing. The printer loop reads
            ' Cls_PPI_List.Length, so this bound sets how many patterns are loaded.
            ReDim Preserve ClsRef_DKind.Cls_Printer_SettingInfoList(10)

            '標準情報格納フォルダのプリンタ情報を読み込む
            Dim StdPDir As New NSDManifest_IndustrialWaste_A_Nonstop
            ' StdPDir is a new instance, separate from ClsPub_ManifestIndustrialWaste_A_Nonstop.
            ' Here it is used for its folder properties and its item defaults. Its
            ' PrinterInformationFolder is stored in the kind record and is also passed to every
            ' printer read in the loop. StdPDir stays alive after the loop because the abridged
            ' read further down uses its DenpyoReadStructureInfoInformationFolder.
            ClsRef_DKind.Str_PrinterInformationFolder = StdPDir.PrinterInformationFolder

            ' A single PInfo reader serves all eleven slots. The reference is dropped once the
            ' loop ends.
            Dim PInfo As New NSDPrinterInfo '初期設定ファイル内の全プリンタ情報読込用
            ' WKPSI exists only to supply the standard pattern names, and it is disposed at End
            ' Using after the last slot. The names it returns are stored in both lists, so they
            ' stay available after it is disposed.
            Using WKPSI As New NSDClass.NSD_PrinterInfo.NSD_PrinterLayoutStdInfo
                '印刷情報
                StdPDir.Init_ManifestIndustrialWaste_A_Nonstop_Data_Item(ClsRef_DKind.Cls_PPI_InitData)

                ' Each slot goes through the same steps in order. First its layout object gets the
                ' item defaults. Then the layout is read with the whole list, the slot index, the
                ' init data, the reset flag and the conversion flag. Next a new setting object is
                ' created and read. Last, both entries get the standard name. Because the names
                ' are written after the reads, they replace any Str_Name the reads may have left.
                For IntLoopCnt = 0 To ClsRef_DKind.Cls_PPI_List.Length - 1
                    '標準設定のOBJ初期設定
                    StdPDir.Init_ManifestIndustrialWaste_A_Nonstop_Data_Item(ClsRef_DKind.Cls_PPI_List(IntLoopCnt))

                    '初期設定ファイルから設定を読み込む
                    Call PInfo.ReadInfo_PrinterLayOut(StdPDir.PrinterInformationFolder, IntLoopCnt, ClsRef_DKind.Cls_PPI_List, ClsRef_DKind.Cls_PPI_InitData, BlnPub_ResetStarting, BlnVal_PrintPatternConvert)
                    ' A new SettingInfo replaces the slot on every call, unlike the lazy pattern
                    ' used elsewhere in this method. Any settings held from an earlier call are
                    ' dropped before ReadInfo_PrinterSetting fills the slot again.
                    ClsRef_DKind.Cls_Printer_SettingInfoList(IntLoopCnt) = New NSDPrinterInfo.SettingInfo
                    Call PInfo.ReadInfo_PrinterSetting(StdPDir.PrinterInformationFolder, IntLoopCnt, ClsRef_DKind.Cls_Printer_SettingInfoList, BlnPub_ResetStarting)

                    '名称を保存しておく
                    ClsRef_DKind.Cls_PPI_List(IntLoopCnt).Str_Name = WKPSI.GetStdPattenName(IntLoopCnt)
                    ' The layout entry and the setting entry for the same slot get the same name
                    ' from GetStdPattenName. For example, slot 3 in both lists carries the name
                    ' returned for index 3, which keeps the two lists paired by index and by name.
                    ClsRef_DKind.Cls_Printer_SettingInfoList(IntLoopCnt).Str_Name = WKPSI.GetStdPattenName(IntLoopCnt)
                Next
            End Using
            ' Only PInfo is released at this point. StdPDir is kept because the read of actual
            ' data further down still needs its read-structure folder.
            PInfo = Nothing

            'パターン変換の場合はここでおわり
            If BlnVal_PrintPatternConvert = True Then Exit Sub

            ' In pattern-conversion mode the method has already exited, so none of the steps from
            ' here on run in that mode. The ClsPub_Denpyou_PRunInfo array must reach
            ' IntVal_D_Style. Otherwise the access throws and the Catch reports the exception.
            With ClsPub_Denpyou_PRunInfo(IntVal_D_Style)
                '伝票名称設定
                .Str_DenpyouPaperName = "産業廃棄物管理票(マニフェスト) 直行用"

                '伝票画像設定
                ReDim .Str_DenpyouPictureFileName(1)
                ' StrVal_ImageFileName must have entries at both picture-number constants. A
                ' shorter array throws here, the Catch reports it, and the rest of
                ' the setup is skipped.
                .Str_DenpyouPictureFileName(0) = StrVal_ImageFileName(CstIntMdl_PicNo_ManifestIndustrialWaste_A_Nonstop)
                ' The two picture slots are paired by index with the margin and rotation arrays
                ' below. Picture 1 takes Sng_Preview_Margin_Left(1), Sng_Preview_Margin_Top(1) and
                ' Sng_ImageRotate(1), so all four arrays must keep the same upper bound of 1.
                .Str_DenpyouPictureFileName(1) = StrVal_ImageFileName(CstIntMdl_PicNo_ManifestIndustrialWaste_A_Nonstop2)

                '用紙サイズの設定 単位はInchです
                .Sng_PaperSize_Inch_Width = 9.2
                ' The paper is 9.2 by 8.0 inches and the picture area is 8.8 by 8.0 inches. The
                ' picture is therefore 0.4 inch narrower than the paper (9.2 minus 8.8), while the
                ' two heights are the same.
                .Sng_PaperSize_Inch_Height = 8.0
                .Sng_Picture_PaperSize_Inch_Width = 8.8
                .Sng_Picture_PaperSize_Inch_Height = 8.0
                ' ReDim without Preserve drops margins left from an earlier call, and each value
                ' is then set again. There is one entry per picture, with upper bound 1, matching
                ' Str_DenpyouPictureFileName.
                ReDim .Sng_Preview_Margin_Left(1)
                .Sng_Preview_Margin_Left(0) = 0.0
                .Sng_Preview_Margin_Left(1) = 0.0
                ReDim .Sng_Preview_Margin_Top(1)
                .Sng_Preview_Margin_Top(0) = 0.0
                ' Of the four margin values, this is the only one that is not zero, and it is
                ' negative. It applies only to the second picture, while the first picture keeps a
                ' top margin of 0.0.
                .Sng_Preview_Margin_Top(1) = -0.9
                ' The rotation array is rebuilt in the same way, with one value per picture.
                ' Picture 0 gets 0.045 and picture 1 gets 0.05, and the values are used as they
                ' stand.
                ReDim .Sng_ImageRotate(1)
                .Sng_ImageRotate(0) = 0.045
                .Sng_ImageRotate(1) = 0.05

                '入力対象のクラス保存
                .Obj_Info = ClsRef_DKind

            End With

            ' The kind record receives the run-info entry only after Obj_Info was set inside the
            ' With block. The entry it gets therefore already names the record as its input
            ' object.
            ClsRef_DKind.Cls_RunInfo = ClsPub_Denpyou_PRunInfo(IntVal_D_Style)

            ' There are two passes, one for each read-data info. Pass 0 handles the template info,
            ' Cls_Read_InitFileInfo, and pass 1 handles the actual-data info, Cls_Read_FileInfo.
            ' Each info object is created only when it is missing. Both passes then share the CSV
            ' setup and the change-item preparation that follow.
            For IntLoopCnt = 0 To 1

                ' The declaration has an initializer, so the working reference goes back to
                ' Nothing at the start of every pass. Pass 1 can never see the object from pass 0,
                ' even if neither Select branch were to assign it.
                Dim ClsWK_Denpyo_ReadData_Info As NSD_Denpyo_ReadData_Info = Nothing
                Select Case IntLoopCnt
                    Case 0          '定型
                        ' The template info is created once and then kept. Later calls reuse it,
                        ' and Init_CSVInfo sets it up again.
                        If (ClsRef_DKind.Cls_Read_InitFileInfo Is Nothing) Then
                            ClsRef_DKind.Cls_Read_InitFileInfo = New NSD_Denpyo_ReadData_Info
                        End If
                        ClsWK_Denpyo_ReadData_Info = ClsRef_DKind.Cls_Read_InitFileInfo
                    Case 1          '実データ
                        ' The actual-data info follows the same lazy rule. An existing object
                        ' keeps whatever an earlier call read into it until the steps below run.
                        If (ClsRef_DKind.Cls_Read_FileInfo Is Nothing) Then
                            ClsRef_DKind.Cls_Read_FileInfo = New NSD_Denpyo_ReadData_Info
                        End If
                        ClsWK_Denpyo_ReadData_Info = ClsRef_DKind.Cls_Read_FileInfo
                End Select

                ' CSV setup depends on ClsPub_SystemTableWrite. The field maximum passed in comes
                ' from GetTableFieldMaxCount for Tbl_Denpyou with the arguments 2 and Style_All.
                ' When ClsPub_SystemTableWrite is Nothing this step is skipped, and the
                ' change-item block below then runs only if Cls_Csv_Info already exists from
                ' before.
                If (ClsPub_SystemTableWrite IsNot Nothing) Then
                    Call Init_CSVInfo(ClsWK_Denpyo_ReadData_Info _
                                                            , IntVal_D_Style _
                                                            , ClsPub_SystemTableWrite.GetTableFieldMaxCount(TableNo.Tbl_Denpyou, 2, NSD_MAX_INDEX_STYLE.Style_All))
                End If

                ' This second Select runs after the CSV setup. Only the actual-data pass has
                ' anything to do here, and the template pass goes straight on to the change-item
                ' preparation.
                Select Case IntLoopCnt
                    Case 0          '定型
                        '何もしない

                    Case 1          '実データ

                        'ここでデータの定型化
                        'ファイル情報の取得
                        Dim DenpyoDataInfo As New NSD_DenpyoDataInfo
                        ' Saved read data is loaded only in the abridged style. The data comes
                        ' from StdPDir's read-structure folder and goes into the actual-data info,
                        ' with BlnPub_ResetStarting and a final False passed in. In the normal
                        ' style, Cls_Read_FileInfo keeps only what Init_CSVInfo and earlier calls
                        ' left in it.
                        If (BlnVal_AbridgedEdition = True) Then     '簡易設定の場合はデータ読込
                            DenpyoDataInfo.ReadInfo_DenpyouReadData(StdPDir.DenpyoReadStructureInfoInformationFolder, ClsWK_Denpyo_ReadData_Info, BlnPub_ResetStarting, False)
                        End If
                        ' The working reference is stored back into Cls_Read_FileInfo. Pass 0 has
                        ' no matching store, because its object is already the one held in
                        ' Cls_Read_InitFileInfo.
                        ClsRef_DKind.Cls_Read_FileInfo = ClsWK_Denpyo_ReadData_Info
                        ' The local reader is released at once, because this method makes no
                        ' further use of it.
                        DenpyoDataInfo = Nothing
                End Select

                'CSVのタイトル等が読込まれているか確認し、無い場合は生成
                If (ClsWK_Denpyo_ReadData_Info.Cls_Csv_Info IsNot Nothing) Then
                    'CSV読込時の変更を行う場所がある時はインスタンス作成
                    For intLoopCnt2 As Integer = 0 To ClsWK_Denpyo_ReadData_Info.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList.Length - 1
                        ' Every empty change-item slot gets an object, so later code can use each
                        ' entry without a Nothing check. Slots that are already filled are left as
                        ' they are. Cls_DataChangeInfo and its Cls_ItemList are used here without
                        ' a check, so if either is Nothing the code throws and the Catch reports
                        ' the exception.
                        If (ClsWK_Denpyo_ReadData_Info.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(intLoopCnt2) Is Nothing) Then
                            ClsWK_Denpyo_ReadData_Info.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(intLoopCnt2) = New NSD_DenpyoDataInfo.NSD_DDI_DCI_Item
                        End If
                        ' Each change item now exists, so the With block can read it without a
                        ' Nothing check.
                        With ClsWK_Denpyo_ReadData_Info.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(intLoopCnt2)
                            ' The value array is sized to match the index array. For example,
                            ' three entries in Int_AutoCalcItemIndex give Str_AutoCalcItemValue an
                            ' upper bound of 2. Preserve keeps the values that fit, cuts off any
                            ' beyond the new length and leaves new slots as Nothing. Items with no
                            ' index array keep their value array as it is.
                            If (.Int_AutoCalcItemIndex IsNot Nothing) Then
                                ReDim Preserve .Str_AutoCalcItemValue(.Int_AutoCalcItemIndex.Length - 1)
                            End If
                        End With
                    Next
                End If
            Next

            '簡易設定の場合は設定項目をここで作成
            If (BlnVal_AbridgedEdition = True) Then
                ' The item list is built only when it is missing or empty. A list already present,
                ' from an earlier call or from the data read, is left completely untouched, so
                ' repeated abridged calls do not rebuild it or change its counters.
                If (ClsRef_DKind.Cls_DenpyouData_ItemInfo Is Nothing OrElse ClsRef_DKind.Cls_DenpyouData_ItemInfo.Length = 0) Then
                    ' The upper bound of 120 gives slots 0 to 120. Each item is stored at the slot
                    ' equal to its enum value, so no item value may exceed 120. A larger value
                    ' throws, and the Catch reports it with the list only partly built.
                    ReDim ClsRef_DKind.Cls_DenpyouData_ItemInfo(120)

                    '帳票に項目の設定をする
                    Dim IntItemIndex As NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index = NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_Grant_YMD           '設定する項目位置
                    ' The walk starts at Txt_Grant_YMD, which is set on IntItemIndex when it is
                    ' declared. StrItemName and StrSampleData are overwritten by every Case that
                    ' matches before they are stored.
                    Dim StrItemName As String = Nothing             '設定する項目名称
                    ' The style is reset at the top of every pass, so this starting value only
                    ' matters for the first item.
                    Dim CtrlStyle As NSD_D_DDI_ITEM_CTRL_STYLE = NSD_D_DDI_ITEM_CTRL_STYLE.Style_TextBox
                    Dim StrSampleData As String = Nothing           '設定するサンプルデータ
                    ' IntCtrlIndex holds five counters, slots 0 to 4, one for each control style,
                    ' and all of them start as Nothing. Each style's counter is looked up by the
                    ' style's integer value, so every style used must convert to a value from 0 to
                    ' 4. Because the array is typed As Object and only Option Explicit is set,
                    ' CInt of a Nothing slot gives 0 and adding 1 to it gives 1.
                    Dim IntCtrlIndex(4) As Object
' This label is the head of a GoTo loop that handles one enum value per pass. The value goes up by
' 1 each time, so the walk reaches only the items whose values follow Txt_Grant_YMD with no gap.
' The first value that has no Case ends the list, and any item after that gap is never added.
new_cyokkou:
                    ' This reset is needed because only the check-box cases set CtrlStyle. Without
                    ' it, a text item that follows a check box would keep the check-box style and
                    ' be counted in the wrong counter.
                    CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_TextBox '入力対象
                    ' Each matching case sets a display name and a sample string, and the
                    ' check-box cases also set their style. The sample strings are stored in
                    ' ItemInfo.SampleData exactly as written.
                    Select Case IntItemIndex
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_Grant_YMD
                            StrItemName = "交付年月日"
                            StrSampleData = "9999/99/99"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_Grant_No
                            StrItemName = "交付番号"
                            StrSampleData = "9999999999\CHK0-9"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_Grant_ReferenceNo
                            StrItemName = "整理番号"
                            StrSampleData = "9999999\CHK0-9"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_Grant_Tantousya
                            StrItemName = "交付担当者"
                            StrSampleData = "*- 交付担当者 \NO -*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_Entrepreneur_Name
                            StrItemName = "事業者 氏名又は名称"
                            StrSampleData = "*- 事業者 名称 \NO -*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_Entrepreneur_ZipCode
                            StrItemName = "事業者 郵便番号"
                            StrSampleData = "999-999\CHK0-9"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_Entrepreneur_TelNo
                            StrItemName = "事業者 電話番号"
                            StrSampleData = "999-999-999\CHK0-9"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_Entrepreneur_Address1
                            StrItemName = "事業者 住所(上段)"
                            StrSampleData = "*-- 事業者 住所(上段) \NO --*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_Entrepreneur_Address2
                            StrItemName = "事業者 住所(下段)"
                            StrSampleData = "*-- 事業者 住所(下段) \NO --*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_Office_Name
                            StrItemName = "事業場 名称"
                            StrSampleData = "*- 事業場 名称 \NO -*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_Office_ZipCode
                            StrItemName = "事業場 郵便番号"
                            StrSampleData = "999-999\CHK0-9"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_Office_TelNo
                            StrItemName = "事業場 電話番号"
                            StrSampleData = "999-999-999\CHK0-9"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_Office_Address1
                            StrItemName = "事業場 住所(上段)"
                            StrSampleData = "*-- 事業場 住所(上段) \NO --*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_Office_Address2
                            StrItemName = "事業場 住所(下段)"
                            StrSampleData = "*-- 事業場 住所(下段) \NO --*"
                        ' This is the first check-box item. Every case that sets Style_CheckBox
                        ' draws its CtrlIndex from the check-box counter, separately from the text
                        ' boxes.
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind_ALL_1
                            StrItemName = "産業廃棄物 種類(普通の産業廃棄物)"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind1_0100
                            StrItemName = "産業廃棄物 0100 燃えがら"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind1_0200
                            StrItemName = "産業廃棄物 0200 汚泥"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind1_0300
                            StrItemName = "産業廃棄物 0300 廃油"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind1_0400
                            StrItemName = "産業廃棄物 0400 廃酸"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind1_0500
                            StrItemName = "産業廃棄物 0500 廃アルカリ"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind1_0600
                            StrItemName = "産業廃棄物 0600 廃プラスチック類"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind1_0700
                            StrItemName = "産業廃棄物 0700 紙くず"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind1_0800
                            StrItemName = "産業廃棄物 0800 木くず"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind1_0900
                            StrItemName = "産業廃棄物 0900 繊維くず"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind1_1000
                            StrItemName = "産業廃棄物 1000 動植物性残さ"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind1_1100
                            StrItemName = "産業廃棄物 1100 ゴムくず"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind1_1200
                            StrItemName = "産業廃棄物 1200 金属くず"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind1_1300
                            StrItemName = "産業廃棄物 1300 ガラス・コンクリート・陶磁器くず"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind1_1400
                            StrItemName = "産業廃棄物 1400 鉱さい"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind1_1500
                            StrItemName = "産業廃棄物 1500 がれき類"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind1_1600
                            StrItemName = "産業廃棄物 1600 家畜のふん尿"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind1_1700
                            StrItemName = "産業廃棄物 1700 家畜の死体"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind1_1800
                            StrItemName = "産業廃棄物 1800 ばいじん"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind1_1900
                            StrItemName = "産業廃棄物 1900 13号廃棄物"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind1_4000
                            StrItemName = "産業廃棄物 4000 動物系固形不要物"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind1_Space1
                            StrItemName = "産業廃棄物 追加項目1"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        ' The extra kind slot has two separate items: a check box and a text item
                        ' for its name. The name item keeps the TextBox style from the reset at
                        ' the loop head, so it counts among the text boxes.
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_IndustrialWaste_Kind1_Space1_Name
                            StrItemName = "産業廃棄物 追加項目1の名称"
                            StrSampleData = "*-項目1-\NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind1_Space2
                            StrItemName = "産業廃棄物 追加項目2"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_IndustrialWaste_Kind1_Space2_Name
                            StrItemName = "産業廃棄物 追加項目2の名称"
                            StrSampleData = "*-項目2-\NO-*"
                        ' The check boxes for the second kind group, including its own overall
                        ' group box, share the same check-box counter as the first group. Their
                        ' CtrlIndex values continue from where the first group's values stopped in
                        ' enum order.
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind_ALL_2
                            StrItemName = "産業廃棄物 種類(特別管理産業廃棄物)"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind2_7000
                            StrItemName = "産業廃棄物 7000 引火性廃油"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind2_7010
                            StrItemName = "産業廃棄物 7010 引火性廃油(有害)"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind2_7100
                            StrItemName = "産業廃棄物 7100 強酸"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind2_7110
                            StrItemName = "産業廃棄物 7110 強酸(有害)"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind2_7200
                            StrItemName = "産業廃棄物 7200 強アルカリ"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind2_7210
                            StrItemName = "産業廃棄物 7210 強アルカリ(有害)"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind2_7300
                            StrItemName = "産業廃棄物 7300 感染性廃棄物"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind2_7410
                            StrItemName = "産業廃棄物 7410 PCB等"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind2_7421
                            StrItemName = "産業廃棄物 7421 廃石綿等"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind2_7422
                            StrItemName = "産業廃棄物 7422 指定下水汚泥"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind2_7423
                            StrItemName = "産業廃棄物 7423 鉱さい(有害)"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind2_7424
                            StrItemName = "産業廃棄物 7424 燃えがら(有害)"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind2_7425
                            StrItemName = "産業廃棄物 7425 廃油(有害)"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind2_7426
                            StrItemName = "産業廃棄物 7426 汚泥(有害)"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind2_7427
                            StrItemName = "産業廃棄物 7427 廃酸(有害)"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind2_7428
                            StrItemName = "産業廃棄物 7428 廃アルカリ(有害)"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind2_7429
                            StrItemName = "産業廃棄物 7429 ばいじん(有害)"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind2_7430
                            StrItemName = "産業廃棄物 7430 13号廃棄物(有害)"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind2_Space1
                            StrItemName = "産業廃棄物 特別管理産業廃棄物の追加項目1"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_IndustrialWaste_Kind2_Space1_Name
                            StrItemName = "産業廃棄物 特別管理産業廃棄物の追加項目1の名称"
                            StrSampleData = "*-項目1-\NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind2_Space2
                            StrItemName = "産業廃棄物 特別管理産業廃棄物の追加項目2"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_IndustrialWaste_Kind2_Space2_Name
                            StrItemName = "産業廃棄物 特別管理産業廃棄物の追加項目2の名称"
                            StrSampleData = "*-項目2-\NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind2_Space3
                            StrItemName = "産業廃棄物 特別管理産業廃棄物の追加項目3"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_IndustrialWaste_Kind2_Space3_Name
                            StrItemName = "産業廃棄物 特別管理産業廃棄物の追加項目3の名称"
                            StrSampleData = "*-項目3-\NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IndustrialWaste_Kind2_Space4
                            StrItemName = "産業廃棄物 特別管理産業廃棄物の追加項目4"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_IndustrialWaste_Kind2_Space4_Name
                            StrItemName = "産業廃棄物 特別管理産業廃棄物の追加項目4の名称"
                            StrSampleData = "*-項目4-\NO-*"
                        ' The quantity item and the items after it are text items that set no
                        ' style, so they fall back to the TextBox style from the loop head.
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_IndustrialWaste_Suu1
                            StrItemName = "産業廃棄物 数量(及び単位) (上段)"
                            StrSampleData = "99999999\CHK0-9"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_IndustrialWaste_Suu2
                            StrItemName = "産業廃棄物 数量(及び単位) (下段)"
                            StrSampleData = "1\NO トン"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_IndustrialWaste_Nusigata1
                            StrItemName = "産業廃棄物 荷姿(上段)"
                            StrSampleData = "*-荷姿(上段)-\NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_IndustrialWaste_Nusigata2
                            StrItemName = "産業廃棄物 荷姿(下段)"
                            StrSampleData = "*-荷姿(下段)-\NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_IndustrialWaste_SangyouHaikibutu_Name
                            StrItemName = "産業廃棄物 産業廃棄物の名称"
                            StrSampleData = "*-産業廃棄物の名称 \NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_IndustrialWaste_YuugaiBussitu1
                            StrItemName = "産業廃棄物 有害物質等(上段)"
                            StrSampleData = "*-有害物質等(上段)-\NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_IndustrialWaste_YuugaiBussitu2
                            StrItemName = "産業廃棄物 有害物質等(下段)"
                            StrSampleData = "*-有害物質等(下段)-\NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_IndustrialWaste_SyobunHouhou1
                            StrItemName = "産業廃棄物 処分方法(上段)"
                            StrSampleData = "*-処分方法(上段)-\NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_IndustrialWaste_SyobunHouhou2
                            StrItemName = "産業廃棄物 処分方法(下段)"
                            StrSampleData = "*-処分方法(下段)-\NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_IndustrialWaste_Bikou1
                            StrItemName = "産業廃棄物 備考・通信欄 1"
                            StrSampleData = "*-備考・通信欄(上段)-\NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_IndustrialWaste_Bikou2
                            StrItemName = "産業廃棄物 備考・通信欄 2"
                            StrSampleData = "*-備考・通信欄(中段)-\NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_IndustrialWaste_Bikou3
                            StrItemName = "産業廃棄物 備考・通信欄 3"
                            StrSampleData = "*-備考・通信欄(下段)-\NO-*"
                        ' These paired check boxes, and the ones for the final disposal place, are
                        ' separate items with their own enum values and their own check-box
                        ' indexes.
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IntermediateTreatmentIndustrialWaste_Check1
                            StrItemName = "中間処理産業廃棄物 帳簿記載のとおり"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_IntermediateTreatmentIndustrialWaste_Check2
                            StrItemName = "中間処理産業廃棄物 当欄記載のとおり"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_IntermediateTreatmentIndustrialWaste_Name1
                            StrItemName = "中間処理産業廃棄物 管理票交付者"
                            StrSampleData = "*-管理票交付者 \NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_IntermediateTreatmentIndustrialWaste_Name2
                            StrItemName = "中間処理産業廃棄物 管理票の交付番号"
                            StrSampleData = "999999999\CHK0-9"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_PlaceFinalDisposal_Check1
                            StrItemName = "最終処分の場所 委託契約書記載のとおり"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Chk_PlaceFinalDisposal_Check2
                            StrItemName = "最終処分の場所 当欄記載のとおり"
                            StrSampleData = "\CHK0-1"
                            CtrlStyle = NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_PlaceFinalDisposal_Name
                            StrItemName = "最終処分の場所 名称"
                            StrSampleData = "*-名称 \NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_PlaceFinalDisposal_Address
                            StrItemName = "最終処分の場所 所在地"
                            StrSampleData = "*-所在地 \NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_PlaceFinalDisposal_Tel
                            StrItemName = "最終処分の場所 電話番号"
                            StrSampleData = "999-999-999\CHK0-9"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_ConveyanceTrustee_Name
                            StrItemName = "運搬受託者 氏名又は名称"
                            StrSampleData = "*-名称 \NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_ConveyanceTrustee_ZipCode
                            StrItemName = "運搬受託者 郵便番号"
                            StrSampleData = "999-999\CHK0-9"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_ConveyanceTrustee_Tel
                            StrItemName = "運搬受託者 電話番号"
                            StrSampleData = "999-999-999\CHK0-9"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_ConveyanceTrustee_Address1
                            StrItemName = "運搬受託者 住所(上段)"
                            StrSampleData = "*-住所(上段) \NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_ConveyanceTrustee_Address2
                            StrItemName = "運搬受託者 住所(下段)"
                            StrSampleData = "*-住所(下段) \NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_ConveyanceTrustee_Office_Name
                            StrItemName = "運搬先の事業場(処分事業場) 名称"
                            StrSampleData = "*-名称 \NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_ConveyanceTrustee_Office_ZipCode
                            StrItemName = "運搬先の事業場(処分事業場) 郵便番号"
                            StrSampleData = "999-9999"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_ConveyanceTrustee_Office_Tel
                            StrItemName = "運搬先の事業場(処分事業場) 電話番号"
                            StrSampleData = "999-999-9999"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_ConveyanceTrustee_Office_Address1
                            StrItemName = "運搬先の事業場(処分事業場) 所在地(上段)"
                            StrSampleData = "*-所在地(上段) \NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_ConveyanceTrustee_Office_Address2
                            StrItemName = "運搬先の事業場(処分事業場) 所在地(下段)"
                            StrSampleData = "*-所在地(下段) \NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_DisposalTrustee_Name
                            StrItemName = "処分受託者 氏名又は名称"
                            StrSampleData = "*-名称 \NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_DisposalTrustee_ZipCode
                            StrItemName = "処分受託者 郵便番号"
                            StrSampleData = "999-999\CHK0-9"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_DisposalTrustee_Tel
                            StrItemName = "処分受託者 電話番号"
                            StrSampleData = "999-999-999\CHK0-9"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_DisposalTrustee_Address1
                            StrItemName = "処分受託者 住所(上段)"
                            StrSampleData = "*-住所(上段) \NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_DisposalTrustee_Address2
                            StrItemName = "処分受託者 住所(下段)"
                            StrSampleData = "*-住所(下段) \NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_DisposalTrustee_Transshipment_Name
                            StrItemName = "積替え又は保管 名称"
                            StrSampleData = "*-名称 \NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_DisposalTrustee_Transshipment_ZipCode
                            StrItemName = "積替え又は保管 郵便番号"
                            StrSampleData = "999-999\CHK0-9"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_DisposalTrustee_Transshipment_Tel
                            StrItemName = "積替え又は保管 電話番号"
                            StrSampleData = "999-999-999\CHK0-9"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_DisposalTrustee_Transshipment_Address1
                            StrItemName = "積替え又は保管 所在地(上段)"
                            StrSampleData = "*-所在地(上段) \NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_DisposalTrustee_Transshipment_Address2
                            StrItemName = "積替え又は保管 所在地(下段)"
                            StrSampleData = "*-所在地(下段) \NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_TrustOfConveyance_Name1
                            StrItemName = "運搬の受託 受託者の名称"
                            StrSampleData = "*-名称 \NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_TrustOfConveyance_Name2
                            StrItemName = "運搬の受託 運搬担当者の氏名"
                            StrSampleData = "*-氏名 \NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_TrustOfConveyance_Date_YMD
                            StrItemName = "運搬の受託 運搬終了年月日"
                            StrSampleData = "9999/99/99"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_TrustOfConveyance_Suu
                            StrItemName = "運搬の受託 有価物拾集量"
                            StrSampleData = "999\CHK0-9"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_CommissionOfDisposal_Name1
                            StrItemName = "処分の委託 受託者の名称"
                            StrSampleData = "*-名称 \NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_CommissionOfDisposal_Name2
                            StrItemName = "処分の委託 処分担当者の氏名"
                            StrSampleData = "*-氏名 \NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_CommissionOfDisposal_Date1_YMD
                            StrItemName = "処分の委託 処分終了年月日"
                            StrSampleData = "9999/99/99"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_CommissionOfDisposal_Date2_YMD
                            StrItemName = "処分の委託 最終処分終了年月日"
                            StrSampleData = "9999/99/99"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_PlaceWhichPerformedFinalDisposal_Name
                            StrItemName = "最終処分を行った場所 名称"
                            StrSampleData = "*-名称 \NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_PlaceWhichPerformedFinalDisposal_Address
                            StrItemName = "最終処分を行った場所 住所"
                            StrSampleData = "*-住所 \NO-*"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_PlaceWhichPerformedFinalDisposal_Tel
                            StrItemName = "最終処分を行った場所 電話番号"
                            StrSampleData = "999-999-999\CHK0-9"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_CollationCheck_Date_B_YMD
                            StrItemName = "照合確認 B2票(年月日)"
                            StrSampleData = "9999/99/99"
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_CollationCheck_Date_D_YMD
                            StrItemName = "照合確認 D 票(年月日)"
                            StrSampleData = "9999/99/99"
                        ' This is the last named case. The enum value after it matches no Case,
                        ' which sends the walk to Case Else.
                        Case NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index.Txt_CollationCheck_Date_E_YMD
                            StrItemName = "照合確認 E 票(年月日)"
                            StrSampleData = "9999/99/99"
                        ' Case Else ends the walk by jumping out of both If blocks to the label
                        ' just before Catch. The sub then returns normally, with every item
                        ' reached so far stored in the list.
                        Case Else
                            GoTo Init_ManifestIndustrialWaste_A_Nonstop_previous
                    End Select
                    '設定
                    ClsRef_DKind.Cls_DenpyouData_ItemInfo(CInt(IntItemIndex)) = New ItemInfo
                    ' The array slot is the enum value itself. The ID below is set to the same
                    ' number, so the item's ID and its slot in the list always agree.
                    With ClsRef_DKind.Cls_DenpyouData_ItemInfo(CInt(IntItemIndex))
                        .Name = StrItemName
                        .SampleData = StrSampleData
                        .ID = CInt(IntItemIndex)
                        .CtrlStyle = CtrlStyle
                        ' CtrlIndex counts items within their own control style, in enum order.
                        ' For example, Txt_Grant_YMD, the first item, is a text box and gets 0.
                        ' The first check box reached also gets 0, however many text boxes came
                        ' before it, and the next check box gets 1.
                        .CtrlIndex = CInt(IntCtrlIndex(CInt(CtrlStyle)))
                        ' The counter goes up only after it has been read, so each style's indexes
                        ' start at 0 and run without gaps. The addition is late-bound because the
                        ' array is typed As Object.
                        IntCtrlIndex(CInt(CtrlStyle)) += 1

                    End With
                    ' The enum cannot be incremented directly, so it is converted to Integer,
                    ' increased by 1 and converted back. A value with no named member still
                    ' converts back, and then falls to Case Else.
                    IntItemIndex = CType(CInt(IntItemIndex) + 1, NSDManifest_IndustrialWaste_A_Nonstop.NSDManifest_IndustrialWaste_A_Nonstop_Data_Move_Index)
                    ' The jump back to the loop head repeats the reset and the Select for the next
                    ' value. The only way out of the loop is through Case Else or an exception.
                    GoTo new_cyokkou
                End If
            End If
' Both the end of the item list and the normal finish of the simplified setup arrive here. After
' this label there is only the Catch, which reports any exception raised above in a message.
Init_ManifestIndustrialWaste_A_Nonstop_previous:
        Catch ex As Exception
            ' The exception is shown in a message box and is not thrown again, so the sub returns
            ' to the caller as it would after a normal finish. The message joins the fixed
            ' Japanese text to ex.Message on a new line.
            Call NSDMsgBox("伝票の初期設定に失敗しました。" & vbNewLine & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
        End Try

    End Sub

End Module

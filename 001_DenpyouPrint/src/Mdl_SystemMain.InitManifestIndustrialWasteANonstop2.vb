' Builds the control information for the industrial-waste manifest slip into the kind object the
' caller passes in, which is filled in place. The steps run in a fixed order. Shared objects held
' outside the method are created on first use, then 11 printer layout and printer setting patterns
' are loaded from the layout class's folder. Unless only a print-pattern conversion was asked for,
' the method then fills the run-info slot at the fixed index in IntLoop3, the two CSV read-info
' objects and the entry-item table. Any exception is caught and shown in a message box, not passed
' to the caller.
Partial Module Mdl_SystemMain
    ''' <summary>
    ''' 伝票種別コントロール情報の初期化情報（マニフェスト作成(建廃_A_直行用2)）
    ''' </summary>
    ''' <param name="ClsRef_DKind">[OUT]伝票種別コントロール情報</param>
    ''' <param name="StrVal_ImageFileName">[IN]帳票画像ファイル名</param>
    ''' <param name="BlnVal_AbridgedEdition">[IN]簡易出力モードであればTrue、通常出力モードであればFalse</param>
    ''' <remarks></remarks>
    Public Sub Init_ManifestIndustrialWaste_A_Nonstop2(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, _
                                                       ByVal StrVal_ImageFileName() As String, _
                                                       Optional ByVal BlnVal_AbridgedEdition As Boolean = False, _
                                                       Optional ByVal BlnVal_PrintPatternConvert As Boolean = False)
        ' All steps run inside one Try. An exception at any point stops the remaining steps and
        ' jumps to the message box at the end. Examples are an image array too short for the
        ' picture index, or an unallocated list whose Length is read. The method still returns
        ' normally, and ClsRef_DKind keeps whatever had been filled before the failure.
        Try
            ' IntLoop is reused for two jobs: first as the printer pattern number (0 to 10), then
            ' as the pass number of the read-info loop (0 and 1).
            Dim IntLoop As Integer
            ' Despite its name, IntLoop3 never loops; it holds the fixed run-info slot of this
            ' slip kind.
            Dim IntLoop3 As Integer
            ' FileInfo is an alias for the read-info object of the current pass. These objects are
            ' reference types (the code tests them with Is Nothing), so writing through FileInfo
            ' changes the object that ClsRef_DKind holds.
            Dim FileInfo As NSD_Denpyo_ReadData_Info


            ' Typed as the InputState_Index enum but used only as a plain counter over the
            ' change-info item list. The loop bound comes from that list's Length, not from the
            ' enum's members.
            Dim InputStateIndex As NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_InputState_Index
            ' One running counter per control style, indexed by the style's numeric value. The
            ' slots start as Nothing and count how many items of each style have received a
            ' CtrlIndex so far.
            Dim ParamValue() As Object
            ' Control style of the item being built; the same value also selects the ParamValue
            ' counter.
            Dim DDCSytle As NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE
            ' Walks the Move_Index values upward from 0. The same number is the item's slot in
            ' Cls_DenpyouData_ItemInfo and its ID.
            Dim P_DataIndex As NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index
            ' Display name and sample text of the item being built; every matched Case sets both.
            Dim ItemName As String
            Dim SampleData As String

            ' The same slot number is passed to the run-info setup, used for the run-info array
            ' access and passed to Init_CSVInfo, so all three work on one entry for this slip
            ' kind.
            IntLoop3 = CstIntPub_DStyle_AbridgedEdition_ManifestIndustrialWaste_A_Nonstop2


            '初期化情報有無チェック
            If ClsPub_ManifestIndustrialWaste_A_Nonstop2 Is Nothing Then
                ' Created only on the first call and kept afterwards, so later calls reuse the
                ' same instance. Its read-structure folder name is copied into the kind before
                ' Init_DenpyouKind runs.
                ClsPub_ManifestIndustrialWaste_A_Nonstop2 = New NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2()
            End If

            '帳票格納サブフォルダ名(標準/)を設定
            ClsRef_DKind.Str_DenpyoReadStructureInfoInformationFolder = ClsPub_ManifestIndustrialWaste_A_Nonstop2.DenpyoReadStructureInfoInformationFolder

            '伝票種別による初期化処理
            Init_DenpyouKind(ClsRef_DKind)

            '伝票入力データ用
            If ClsPub_ManifestIndustrialWaste_A_Nonstop2_Data Is Nothing Then
                ' The entry-data object is likewise created once and kept between calls; this
                ' method does not fill it any further.
                ClsPub_ManifestIndustrialWaste_A_Nonstop2_Data = New NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.IndustrialWaste_A_Nonstop2_Data()
            End If
            '********************************************************
            '起動設定情報の初期化
            '********************************************************
            If ClsRef_DKind.Cls_PPI_InitData Is Nothing Then
                ' This object must exist before the printer loop, because it goes to the item
                ' initialisation there and to every ReadInfo_PrinterLayOut call.
                ClsRef_DKind.Cls_PPI_InitData = New NSDPrinterPrintInfo.NSD_P_LayoutInfo
            End If

            '起動設定情報
            Init_DenpyouPRunInfo(IntLoop3)

            '********************************************************
            'プリンターレイアウト情報の初期化
            '********************************************************
            ReDim Preserve ClsRef_DKind.Cls_PPI_List(10)
            ' Both lists get upper bound 10, that is 11 entries, one per pattern 0 to 10. Preserve
            ' keeps entries left by an earlier call, a Nothing array is created, and a longer
            ' array is cut back to 11. The loop below indexes both lists with the same counter, so
            ' their bounds must match.
            ReDim Preserve ClsRef_DKind.Cls_Printer_SettingInfoList(10)
            '初期値の設定
            Dim ClsP_Layout As New NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2
            ' ClsP_Layout is a fresh instance, separate from the shared one above. It supplies the
            ' printer folder here, the item setup for each pattern and, later, the folder for the
            ' per-form CSV read.
            ClsRef_DKind.Str_PrinterInformationFolder = ClsP_Layout.PrinterInformationFolder
            ' CIPI reads the layout and printer settings of each pattern number from files in the
            ' printer folder.
            Dim CIPI As New NSDPrinterInfo
            'プリンタレイアウト標準パターン名称取得用クラス
            Using NSD_PLSInfo As New NSDClass.NSD_PrinterInfo.NSD_PrinterLayoutStdInfo
                ' The initial-value layout is prepared once before the loop, so each pattern read
                ' below receives a ready default together with the pattern list.
                ClsP_Layout.Init_ManifestIndustrialWaste_A_Nonstop2_Data_Item(ClsRef_DKind.Cls_PPI_InitData)
                ' Runs 11 times (0 to 10) because the list was just sized to upper bound 10. Each
                ' pass fills entry IntLoop in both lists.
                For IntLoop = 0 To ClsRef_DKind.Cls_PPI_List.Length - 1
                    ' Item setup for this pattern's layout entry runs before the layout read for
                    ' the same pattern number.
                    ClsP_Layout.Init_ManifestIndustrialWaste_A_Nonstop2_Data_Item(ClsRef_DKind.Cls_PPI_List(IntLoop))
                    ' The reader gets the whole list plus the pattern number, not the single
                    ' entry. It also receives the initial-value layout, the shared reset flag and
                    ' the caller's conversion flag.
                    CIPI.ReadInfo_PrinterLayOut(ClsP_Layout.PrinterInformationFolder, IntLoop, ClsRef_DKind.Cls_PPI_List, ClsRef_DKind.Cls_PPI_InitData, BlnPub_ResetStarting, BlnVal_PrintPatternConvert)
                    ' A new SettingInfo replaces any entry kept by ReDim Preserve, so settings
                    ' from an earlier call are not carried over. The read below then fills this
                    ' fresh entry.
                    ClsRef_DKind.Cls_Printer_SettingInfoList(IntLoop) = New NSDPrinterInfo.SettingInfo
                    CIPI.ReadInfo_PrinterSetting(ClsP_Layout.PrinterInformationFolder, IntLoop, ClsRef_DKind.Cls_Printer_SettingInfoList, BlnPub_ResetStarting)
                    ' The standard name is assigned after both reads. Any name the reads stored in
                    ' Str_Name is therefore replaced by the standard name for this pattern number.
                    ClsRef_DKind.Cls_PPI_List(IntLoop).Str_Name = NSD_PLSInfo.GetStdPattenName(IntLoop)
                    ' The setting entry gets the same standard name, so the layout and setting of
                    ' one pattern number carry matching names.
                    ClsRef_DKind.Cls_Printer_SettingInfoList(IntLoop).Str_Name = NSD_PLSInfo.GetStdPattenName(IntLoop)
                Next
            End Using
            ' Drops the reader reference; the Using block has already disposed of the pattern-name
            ' object.
            CIPI = Nothing

            ' With the conversion flag set, the method stops here. Run information, read
            ' information and item information are left exactly as they were before the call.
            If BlnVal_PrintPatternConvert Then Exit Sub

            '起動設定情報作成
            With ClsPub_Denpyou_PRunInfo(IntLoop3)
                .Str_DenpyouPaperName = "産業廃棄物管理票(マニフェスト) 直行用2" 'マニフェストA3
                ' The picture list has exactly one entry, taken from the caller's image array at
                ' this slip kind's fixed picture index. If the array does not reach that index,
                ' the access throws and the Catch reports it.
                .Str_DenpyouPictureFileName = New String() _
                {StrVal_ImageFileName(CstIntMdl_PicNo_ManifestIndustrialWaste_A_Nonstop2)}
                ' The paper is 9.2 by 8 inches and the picture is 8.8 by 8. The picture is
                ' therefore 0.4 inch narrower than the paper and the same height.
                .Sng_PaperSize_Inch_Width = 9.2 'マニフェストA3
                .Sng_PaperSize_Inch_Height = 8 'マニフェストA3
                .Sng_Picture_PaperSize_Inch_Width = 8.8
                .Sng_Picture_PaperSize_Inch_Height = 8
                ' Margins and rotation are one-element arrays, the same count as
                ' Str_DenpyouPictureFileName, so element 0 belongs to the single picture. Only the
                ' top offset (-0.9) and the rotation (-0.05) are non-zero.
                .Sng_Preview_Margin_Left = New Single() {0}
                .Sng_Preview_Margin_Top = New Single() {-0.9}
                .Sng_ImageRotate = New Single() {-0.05}
                ' The run information keeps the kind object in Obj_Info, so code holding only the
                ' run information can get back to this slip kind's control data.
                .Obj_Info = ClsRef_DKind
            End With

            ' Publishes the filled run-info slot on the kind. The slot must exist by now; the With
            ' block above already used it, after Init_DenpyouPRunInfo was called with the same
            ' index.
            ClsRef_DKind.Cls_RunInfo = ClsPub_Denpyou_PRunInfo(IntLoop3)

            '読込情報初期値
            For IntLoop = 0 To 2 - 1
                ' Reset each pass. The Select then points FileInfo at the initial-value object on
                ' pass 0 and at the per-form object on pass 1, creating either one if it is still
                ' Nothing.
                FileInfo = Nothing
                ' IntLoop only takes 0 and 1, so one case always matches and FileInfo is never
                ' Nothing after this Select.
                Select Case IntLoop
                    Case 0
                        If ClsRef_DKind.Cls_Read_InitFileInfo Is Nothing Then
                            ClsRef_DKind.Cls_Read_InitFileInfo = New NSD_Denpyo_ReadData_Info
                        End If
                        FileInfo = ClsRef_DKind.Cls_Read_InitFileInfo
                    Case 1
                        If ClsRef_DKind.Cls_Read_FileInfo Is Nothing Then
                            ClsRef_DKind.Cls_Read_FileInfo = New NSD_Denpyo_ReadData_Info
                        End If
                        FileInfo = ClsRef_DKind.Cls_Read_FileInfo
                End Select

                ' Both passes go through the same CSV setup, with this slip kind's slot and the
                ' literal 123. The same literal is the upper bound used when the item table is
                ' sized further down.
                Init_CSVInfo(FileInfo, IntLoop3, 123)

                Select Case IntLoop
                    ' Pass 0 keeps only what Init_CSVInfo set; nothing is read from disk for the
                    ' initial values.
                    Case 0 '初期値
                        'CSV出力データ用
                    Case 1 '帳票毎
                        ' Pass 1 then reads the per-form structure into the same object. It uses
                        ' the layout class's read-structure folder, the shared reset flag, and
                        ' False as the last argument.
                        Dim ClsP_DataInfo As New NSD_DenpyoDataInfo
                        'CSV出力データ用
                        ClsP_DataInfo.ReadInfo_DenpyouReadData(ClsP_Layout.DenpyoReadStructureInfoInformationFolder, FileInfo, BlnPub_ResetStarting, False)
                        ' FileInfo was taken from this member, so the member now holds whatever
                        ' object FileInfo refers to after the read.
                        ClsRef_DKind.Cls_Read_FileInfo = FileInfo
                        ClsP_DataInfo = Nothing
                End Select


                'データ制御情報
                'CSV出力データ内容用】
                '入力データ制御情報の変換データをインデックスから項目の数に変更
                With FileInfo.Cls_Csv_Info.Cls_DataChangeInfo
                    ' Runs over every slot of the change-info item list. The list itself must
                    ' already be allocated, since Length on Nothing throws and the Catch then ends
                    ' the method.
                    For InputStateIndex = 0 To FileInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList.Length - 1
                        ' Empty slots are filled with a new item, so the resize step below can
                        ' access every slot without failing on Nothing.
                        If IsNothing(.Cls_ItemList(InputStateIndex)) Then
                            .Cls_ItemList(InputStateIndex) = New NSD_DenpyoDataInfo.NSD_DDI_DCI_Item
                        End If
                        With .Cls_ItemList(InputStateIndex)
                            ' Items without an auto-calc index array are left alone. Otherwise the
                            ' value array is resized to the index array's length, keeping existing
                            ' values. With 3 indexes and 5 old values, values 0 to 2 stay and 3 to
                            ' 4 are dropped. With 3 indexes and 1 value, slots 1 and 2 are added
                            ' as Nothing. With 0 indexes, the value array becomes empty (upper
                            ' bound -1).
                            If Not IsNothing(.Int_AutoCalcItemIndex) Then
                                ReDim Preserve .Str_AutoCalcItemValue(.Int_AutoCalcItemIndex.Length - 1)
                            End If
                        End With
                    Next
                End With
            Next


            '該当伝票項目情報
            If ClsRef_DKind.Cls_DenpyouData_ItemInfo Is Nothing OrElse ClsRef_DKind.Cls_DenpyouData_ItemInfo.Length = 0 Then
                ' The table is built only when it is missing or empty, so a repeated call keeps
                ' the items already there. Upper bound 123 gives 124 slots, exactly as many as the
                ' Case entries below, and each matched case creates one item.
                ReDim ClsRef_DKind.Cls_DenpyouData_ItemInfo(123)
                ' Numbering starts at 0, so the first item created is the one whose Move_Index
                ' value is 0.
                P_DataIndex = 0

                ' Cleared before the loop. Every matched case overwrites both, so these Nothing
                ' values never reach an item.
                ItemName = Nothing
                SampleData = Nothing

                DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_TextBox
                ' Five counters, indexes 0 to 4. Every control style used below must have a
                ' numeric value in that range, or ParamValue(DDCSytle) throws.
                ReDim ParamValue(5 - 1)

                ' The loop has no built-in end; it stops only at Case Else, at the first
                ' P_DataIndex that matches none of the cases. Items are created for 0, 1, 2 and so
                ' on up to the first gap, so a member valued beyond a gap gets no item. There are
                ' at most 124 distinct case values, so the highest slot filled is 123, the last
                ' one.
                Do While True
                    ' Reset every pass because only the check-box cases set the style. Without it,
                    ' a text item after a check box would inherit the check-box style and take a
                    ' check-box index.
                    DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_TextBox

                    ' The match is on the numeric value of P_DataIndex. Items are therefore
                    ' created in order of the enum values, not in the order the cases are written
                    ' here.
                    Select Case P_DataIndex
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_Grant_YMD
                            ItemName = "交付年月日"
                            SampleData = "9999/99/99"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_Grant_No
                            ItemName = "交付番号"
                            SampleData = "9999999999\CHK0-9"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_Grant_ReferenceNo
                            ItemName = "整理番号"
                            SampleData = "9999999\CHK0-9"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_Grant_Tantousya
                            ItemName = "交付担当者"
                            SampleData = "*- 交付担当者 \NO -*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_Entrepreneur_Name
                            ItemName = "事業者 氏名又は名称"
                            SampleData = "*- 事業者 名称 \NO -*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_Entrepreneur_ZipCode
                            ItemName = "事業者 郵便番号"
                            SampleData = "999-999\CHK0-9"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_Entrepreneur_TelNo
                            ItemName = "事業者 電話番号"
                            SampleData = "999-999-999\CHK0-9"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_Entrepreneur_Address1
                            ItemName = "事業者 住所(上段)"
                            SampleData = "*-- 事業者 住所(上段) \NO --*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_Entrepreneur_Address2
                            ItemName = "事業者 住所(下段)"
                            SampleData = "*-- 事業者 住所(下段) \NO --*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_Office_Name
                            ItemName = "事業場 名称"
                            SampleData = "*- 事業場 名称 \NO -*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_Office_ZipCode
                            ItemName = "事業場 郵便番号"
                            SampleData = "999-999\CHK0-9"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_Office_TelNo
                            ItemName = "事業場 電話番号"
                            SampleData = "999-999-999\CHK0-9"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_Office_Address1
                            ItemName = "事業場 住所(上段)"
                            SampleData = "*-- 事業場 住所(上段) \NO --*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_Office_Address2
                            ItemName = "事業場 住所(下段)"
                            SampleData = "*-- 事業場 住所(下段) \NO --*"

                        ' Check-box items start here. Each sets the check-box style, which sends
                        ' its CtrlIndex to the check-box counter instead of the text-box counter.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind_ALL_1
                            ItemName = "産業廃棄物 種類(普通の産業廃棄物)"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind1_0100
                            ItemName = "産業廃棄物 0100 燃えがら"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind1_0200
                            ItemName = "産業廃棄物 0200 汚泥"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind1_0300
                            ItemName = "産業廃棄物 0300 廃油"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind1_0400
                            ItemName = "産業廃棄物 0400 廃酸"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind1_0500
                            ItemName = "産業廃棄物 0500 廃アルカリ"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind1_0600
                            ItemName = "産業廃棄物 0600 廃プラスチック類"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind1_0700
                            ItemName = "産業廃棄物 0700 紙くず"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind1_0800
                            ItemName = "産業廃棄物 0800 木くず"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind1_0900
                            ItemName = "産業廃棄物 0900 繊維くず"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind1_1000
                            ItemName = "産業廃棄物 1000 動植物性残さ"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind1_1100
                            ItemName = "産業廃棄物 1100 ゴムくず"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind1_1200
                            ItemName = "産業廃棄物 1200 金属くず"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind1_1300
                            ItemName = "産業廃棄物 1300 ガラス・コンクリート・陶磁器くず"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind1_1400
                            ItemName = "産業廃棄物 1400 鉱さい"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind1_1500
                            ItemName = "産業廃棄物 1500 がれき類"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind1_1600
                            ItemName = "産業廃棄物 1600 家畜のふん尿"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind1_1700
                            ItemName = "産業廃棄物 1700 家畜の死体"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind1_1800
                            ItemName = "産業廃棄物 1800 ばいじん"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind1_1900
                            ItemName = "産業廃棄物 1900 13号廃棄物"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind1_4000
                            ItemName = "産業廃棄物 4000 動物系固形不要物"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind1_Space1
                            ItemName = "産業廃棄物 追加項目1"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        ' The name fields of the extra entries stay text boxes although they sit
                        ' between check boxes. They take the next text-box index and do not move
                        ' the check-box numbering.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_IndustrialWaste_Kind1_Space1_Name
                            ItemName = "産業廃棄物 追加項目1の名称"
                            SampleData = "*-項目1-\NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind1_Space2
                            ItemName = "産業廃棄物 追加項目2"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_IndustrialWaste_Kind1_Space2_Name
                            ItemName = "産業廃棄物 追加項目2の名称"
                            SampleData = "*-項目2-\NO-*"

                        ' Second check-box group. Across all cases, 54 items are check boxes and
                        ' 70 are text boxes. When all 124 items are created, check-box indexes
                        ' therefore end at 53 and text-box indexes at 69.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind_ALL_2
                            ItemName = "産業廃棄物 種類(特別管理産業廃棄物)"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind2_7000
                            ItemName = "産業廃棄物 7000 引火性廃油"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind2_7010
                            ItemName = "産業廃棄物 7010 引火性廃油(有害)"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind2_7100
                            ItemName = "産業廃棄物 7100 強酸"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind2_7110
                            ItemName = "産業廃棄物 7110 強酸(有害)"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind2_7200
                            ItemName = "産業廃棄物 7200 強アルカリ"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind2_7210
                            ItemName = "産業廃棄物 7210 強アルカリ(有害)"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind2_7300
                            ItemName = "産業廃棄物 7300 感染性廃棄物"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind2_7410
                            ItemName = "産業廃棄物 7410 PCB等"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind2_7421
                            ItemName = "産業廃棄物 7421 廃石綿等"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind2_7422
                            ItemName = "産業廃棄物 7422 指定下水汚泥"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind2_7423
                            ItemName = "産業廃棄物 7423 鉱さい(有害)"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind2_7424
                            ItemName = "産業廃棄物 7424 燃えがら(有害)"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind2_7425
                            ItemName = "産業廃棄物 7425 廃油(有害)"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind2_7426
                            ItemName = "産業廃棄物 7426 汚泥(有害)"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind2_7427
                            ItemName = "産業廃棄物 7427 廃酸(有害)"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind2_7428
                            ItemName = "産業廃棄物 7428 廃アルカリ(有害)"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind2_7429
                            ItemName = "産業廃棄物 7429 ばいじん(有害)"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind2_7430
                            ItemName = "産業廃棄物 7430 13号廃棄物(有害)"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind2_7440
                            ItemName = "産業廃棄物 7440 廃水銀等"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind2_Space1
                            ItemName = "産業廃棄物 特別管理産業廃棄物の追加項目1"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_IndustrialWaste_Kind2_Space1_Name
                            ItemName = "産業廃棄物 特別管理産業廃棄物の追加項目1の名称"
                            SampleData = "*-項目1-\NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind2_Space2
                            ItemName = "産業廃棄物 特別管理産業廃棄物の追加項目2"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_IndustrialWaste_Kind2_Space2_Name
                            ItemName = "産業廃棄物 特別管理産業廃棄物の追加項目2の名称"
                            SampleData = "*-項目2-\NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind2_Space3
                            ItemName = "産業廃棄物 特別管理産業廃棄物の追加項目3"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_IndustrialWaste_Kind2_Space3_Name
                            ItemName = "産業廃棄物 特別管理産業廃棄物の追加項目3の名称"
                            SampleData = "*-項目3-\NO-*"

                        ' These nine cases, for quantity, packing, waste name, hazardous
                        ' substances and disposal method, are all text boxes, so each of them
                        ' moves only the text-box counter.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_IndustrialWaste_Suu1
                            ItemName = "産業廃棄物 数量(及び単位) (上段)"
                            SampleData = "99999999\CHK0-9"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_IndustrialWaste_Suu2
                            ItemName = "産業廃棄物 数量(及び単位) (下段)"
                            SampleData = "1\NO トン"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_IndustrialWaste_Nusigata1
                            ItemName = "産業廃棄物 荷姿(上段)"
                            SampleData = "*-荷姿(上段)-\NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_IndustrialWaste_Nusigata2
                            ItemName = "産業廃棄物 荷姿(下段)"
                            SampleData = "*-荷姿(下段)-\NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_IndustrialWaste_SangyouHaikibutu_Name
                            ItemName = "産業廃棄物 産業廃棄物の名称"
                            SampleData = "*-産業廃棄物の名称 \NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_IndustrialWaste_YuugaiBussitu1
                            ItemName = "産業廃棄物 有害物質等(上段)"
                            SampleData = "*-有害物質等(上段)-\NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_IndustrialWaste_YuugaiBussitu2
                            ItemName = "産業廃棄物 有害物質等(下段)"
                            SampleData = "*-有害物質等(下段)-\NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_IndustrialWaste_SyobunHouhou1
                            ItemName = "産業廃棄物 処分方法(上段)"
                            SampleData = "*-処分方法(上段)-\NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_IndustrialWaste_SyobunHouhou2
                            ItemName = "産業廃棄物 処分方法(下段)"
                            SampleData = "*-処分方法(下段)-\NO-*"

                        ' Four check boxes are followed by three remark lines that remain text
                        ' boxes.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind3_1
                            ItemName = "産業廃棄物 水銀使用製品産業廃棄物"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind3_2
                            ItemName = "産業廃棄物 水銀含有ばいじん等"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind3_3
                            ItemName = "産業廃棄物 石綿含有産業廃棄物"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IndustrialWaste_Kind3_4
                            ItemName = "産業廃棄物 特定産業廃棄物"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_IndustrialWaste_Bikou1
                            ItemName = "産業廃棄物 備考・通信欄 1"
                            SampleData = "*-備考・通信欄(上段)-\NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_IndustrialWaste_Bikou2
                            ItemName = "産業廃棄物 備考・通信欄 2"
                            SampleData = "*-備考・通信欄(中段)-\NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_IndustrialWaste_Bikou3
                            ItemName = "産業廃棄物 備考・通信欄 3"
                            SampleData = "*-備考・通信欄(下段)-\NO-*"

                        ' Two check boxes come here, each paired with a text field; each item
                        ' takes the next index of its own style.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IntermediateTreatmentIndustrialWaste_Check1
                            ItemName = "中間処理産業廃棄物 帳簿記載のとおり"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_IntermediateTreatmentIndustrialWaste_Check2
                            ItemName = "中間処理産業廃棄物 当欄記載のとおり"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_IntermediateTreatmentIndustrialWaste_Name1
                            ItemName = "中間処理産業廃棄物 管理票交付者"
                            SampleData = "*-管理票交付者 \NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_IntermediateTreatmentIndustrialWaste_Name2
                            ItemName = "中間処理産業廃棄物 管理票の交付番号"
                            SampleData = "999999999\CHK0-9"

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_PlaceFinalDisposal_Check1
                            ItemName = "最終処分の場所 委託契約書記載のとおり"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Chk_PlaceFinalDisposal_Check2
                            ItemName = "最終処分の場所 当欄記載のとおり"
                            SampleData = "\CHK0-1"
                            DDCSytle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_PlaceFinalDisposal_Name
                            ItemName = "最終処分の場所 名称"
                            SampleData = "*-名称 \NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_PlaceFinalDisposal_Address
                            ItemName = "最終処分の場所 所在地"
                            SampleData = "*-所在地 \NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_PlaceFinalDisposal_Tel
                            ItemName = "最終処分の場所 電話番号"
                            SampleData = "999-999-999\CHK0-9"

                        ' Every case from here to the end of the Select is a text box. The sample
                        ' texts vary by field but have no effect on the control style.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_ConveyanceTrustee_Name
                            ItemName = "運搬受託者 氏名又は名称"
                            SampleData = "*-名称 \NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_ConveyanceTrustee_ZipCode
                            ItemName = "運搬受託者 郵便番号"
                            SampleData = "999-999\CHK0-9"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_ConveyanceTrustee_Tel
                            ItemName = "運搬受託者 電話番号"
                            SampleData = "999-999-999\CHK0-9"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_ConveyanceTrustee_Address1
                            ItemName = "運搬受託者 住所(上段)"
                            SampleData = "*-住所(上段) \NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_ConveyanceTrustee_Address2
                            ItemName = "運搬受託者 住所(下段)"
                            SampleData = "*-住所(下段) \NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_ConveyanceTrustee_Office_Name
                            ItemName = "運搬先の事業場(処分事業場) 名称"
                            SampleData = "*-名称 \NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_ConveyanceTrustee_Office_ZipCode
                            ItemName = "運搬先の事業場(処分事業場) 郵便番号"
                            SampleData = "999-9999"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_ConveyanceTrustee_Office_Tel
                            ItemName = "運搬先の事業場(処分事業場) 電話番号"
                            SampleData = "999-999-9999"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_ConveyanceTrustee_Office_Address1
                            ItemName = "運搬先の事業場(処分事業場) 所在地(上段)"
                            SampleData = "*-所在地(上段) \NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_ConveyanceTrustee_Office_Address2
                            ItemName = "運搬先の事業場(処分事業場) 所在地(下段)"
                            SampleData = "*-所在地(下段) \NO-*"

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_DisposalTrustee_Name
                            ItemName = "処分受託者 氏名又は名称"
                            SampleData = "*-名称 \NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_DisposalTrustee_ZipCode
                            ItemName = "処分受託者 郵便番号"
                            SampleData = "999-999\CHK0-9"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_DisposalTrustee_Tel
                            ItemName = "処分受託者 電話番号"
                            SampleData = "999-999-999\CHK0-9"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_DisposalTrustee_Address1
                            ItemName = "処分受託者 住所(上段)"
                            SampleData = "*-住所(上段) \NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_DisposalTrustee_Address2
                            ItemName = "処分受託者 住所(下段)"
                            SampleData = "*-住所(下段) \NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_DisposalTrustee_Transshipment_Name
                            ItemName = "積替え又は保管 名称"
                            SampleData = "*-名称 \NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_DisposalTrustee_Transshipment_ZipCode
                            ItemName = "積替え又は保管 郵便番号"
                            SampleData = "999-999\CHK0-9"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_DisposalTrustee_Transshipment_Tel
                            ItemName = "積替え又は保管 電話番号"
                            SampleData = "999-999-999\CHK0-9"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_DisposalTrustee_Transshipment_Address1
                            ItemName = "積替え又は保管 所在地(上段)"
                            SampleData = "*-所在地(上段) \NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_DisposalTrustee_Transshipment_Address2
                            ItemName = "積替え又は保管 所在地(下段)"
                            SampleData = "*-所在地(下段) \NO-*"

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_TrustOfConveyance_Name1
                            ItemName = "運搬の受託 受託者の名称"
                            SampleData = "*-名称 \NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_TrustOfConveyance_Name2
                            ItemName = "運搬の受託 運搬担当者の氏名"
                            SampleData = "*-氏名 \NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_TrustOfConveyance_Date_YMD
                            ItemName = "運搬の受託 運搬終了年月日"
                            SampleData = "9999/99/99"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_TrustOfConveyance_Suu
                            ItemName = "運搬の受託 有価物拾集量"
                            SampleData = "999\CHK0-9"

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_CommissionOfDisposal_Name1
                            ItemName = "処分の委託 受託者の名称"
                            SampleData = "*-名称 \NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_CommissionOfDisposal_Name2
                            ItemName = "処分の委託 処分担当者の氏名"
                            SampleData = "*-氏名 \NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_CommissionOfDisposal_Date1_YMD
                            ItemName = "処分の委託 処分終了年月日"
                            SampleData = "9999/99/99"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_CommissionOfDisposal_Date2_YMD
                            ItemName = "処分の委託 最終処分終了年月日"
                            SampleData = "9999/99/99"

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_PlaceWhichPerformedFinalDisposal_Name
                            ItemName = "最終処分を行った場所 名称"
                            SampleData = "*-名称 \NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_PlaceWhichPerformedFinalDisposal_Address
                            ItemName = "最終処分を行った場所 住所"
                            SampleData = "*-住所 \NO-*"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_PlaceWhichPerformedFinalDisposal_Tel
                            ItemName = "最終処分を行った場所 電話番号"
                            SampleData = "999-999-999\CHK0-9"

                        ' The last three cases. If the Move_Index values run 0 to 123 without
                        ' gaps, the next value, 124, falls to Case Else and ends the loop.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_CollationCheck_Date_B_YMD
                            ItemName = "照合確認 B2票(年月日)"
                            SampleData = "9999/99/99"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_CollationCheck_Date_D_YMD
                            ItemName = "照合確認 D 票(年月日)"
                            SampleData = "9999/99/99"
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.NSDManifest_IndustrialWaste_A_Nonstop2_Data_Move_Index.Txt_CollationCheck_Date_E_YMD
                            ItemName = "照合確認 E 票(年月日)"
                            SampleData = "9999/99/99"

                        ' Reaching this branch ends the loop before any item is created for this
                        ' index, so this slot and all later slots stay Nothing.
                        Case Else
                            Exit Do
                    End Select
                    '伝票項目情報設定
                    ClsRef_DKind.Cls_DenpyouData_ItemInfo(P_DataIndex) = New NSD_DenpyoDataInfo.ItemInfo
                    With ClsRef_DKind.Cls_DenpyouData_ItemInfo(P_DataIndex)
                        .Name = ItemName
                        .SampleData = SampleData
                        ' ID equals the array slot, so an item is stored under the same number it
                        ' is identified by.
                        .ID = P_DataIndex
                        .CtrlStyle = DDCSytle
                        ' Takes this style's running count before increasing it, so items of one
                        ' style are numbered in creation order. The first item of each style gets
                        ' the initial Nothing, which becomes 0 if CtrlIndex is numeric, and
                        ' Nothing + 1 then gives 1. Example: text, text, check box get text 0,
                        ' text 1 and check 0. Inserting a check box earlier shifts every later
                        ' check-box index by one.
                        .CtrlIndex = ParamValue(DDCSytle)
                        ParamValue(DDCSytle) += 1
                    End With

                    ' Advances to the next Move_Index value; Case Else is the only way out of the
                    ' loop.
                    P_DataIndex = P_DataIndex + 1
                Loop

            End If

        Catch ex As Exception
            ' Shows the failure with the exception text and does not rethrow. The caller cannot
            ' tell from the return that the setup stopped part way.
            Call NSDMsgBox("伝票の初期設定に失敗しました。" & vbNewLine & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
        End Try
    End Sub


End Module

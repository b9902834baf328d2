' Keeps the field-name metadata for each master table and for the slip table in three roles
' (search, output and write), and maps a TableNo plus a data style number to the matching record
' class, search item list or output descriptor. Every metadata object is created by a field
' initializer, so the lookup methods work on a new instance with no further setup, and Dispose
' only drops the references. Init_WriteTableInfo must run before ClsPub_WriteTableItemListInfo is
' read, because it builds that array from the write objects and fills in field details through
' Mdl_Common.ClsPub_SystemTableWrite.GetTableFieldName. GetPattenFileName builds a path under the
' client data folder, and Read_OutInfo loads an XML item array from such a file with timed
' retries. Each method catches its own exceptions without rethrowing them, so a failure shows up
' as Nothing or False.
Imports System.IO
Imports System.Xml.Serialization
Partial Public Class NSDSystemTable : Implements IDisposable

    '//縺・★繧後・蜃ｺ蜉帛・蜀・ｮｹ縺檎峩謗･蜿ら・縺吶ｋ繝・・繧ｿ繝輔ぃ繧､繝ｫ縺ｮNo

    Public CstClsStr_OutInfo_FolderName As String = "OutInfo"
    Public CstClsStr_OutInfo_FileName As String = "O_LayoutInfo_"
    ''' <summary>
    ''' Default file name that GetPattenFileName uses when the caller passes Nothing or an empty
    ''' string as the file name.
    ''' </summary>
    Public CstClsStr_OutPatternList_FileName As String = "O_PatternList"

    '//蜈･蜉帶ｸ医∩縺ｮ繝・・繧ｿ繝輔ぃ繧､繝ｫ
    Public IntPub_TableFileNo() As NSDDataFile.NSD_FILE_NO = Nothing
    ''' <summary>
    ''' Dispose calls Clear before releasing this list, so any other holder of the same ArrayList
    ''' also sees it empty afterwards.
    ''' </summary>
    Public ClsPub_OutInfoClassList As ArrayList = Nothing

    '//蜈･蜉帙お繝ｳ繝・ぅ繝・ぅ謇区署縺南S繝・・繧ｿ繝輔ぃ繧､繝ｫ豌ｸ邯壼喧
    Public ClsPub_WriteTableItemListInfo() As NSDWrite_ItemNames = Nothing

    '//蜈･蜉帶ｸ医∩繝・・繧ｿ繝輔ぃ繧､繝ｫ繧貞・縺､縺、繝・・繧ｿ繝輔ぃ繧､繝ｫ雋ｬ莉ｻ閠・按蜥梧署蜃ｺ蜍諢冗ｷｨ髮・
    Public DenpyouNoInfo As NSDDenpyouNo_Info = New NSDDenpyouNo_Info
    Public TableName As NSDTableNameInfo = New NSDTableNameInfo

    '//牢19089
    Public SearchPBInfoName As NSDSearch_PBInfo = New NSDSearch_PBInfo
    Public OutPBInfoName As NSDOut_PBInfo = New NSDOut_PBInfo
    Public WritePBInfoName As NSDWrite_PBInfo = New NSDWrite_PBInfo

    '//菴懈･ｭ閠・Ζ22892
    Public SearchTantousyaName As NSDSearch_Tantousya = New NSDSearch_Tantousya
    Public OutTantousyaInfoName As NSDOut_TantousyaInfo = New NSDOut_TantousyaInfo
    Public WriteTantousyaInfoName As NSDWrite_TantousyaInfo = New NSDWrite_TantousyaInfo

    '邱乗･ｭ霆Ι22955
    Public SearchSyaryouName As NSDSearch_Syaryou = New NSDSearch_Syaryou
    Public OutSyaryouInfoName As NSDOut_SyaryouInfo = New NSDOut_SyaryouInfo
    Public WriteSyaryouInfoName As NSDWrite_SyaryouInfo = New NSDWrite_SyaryouInfo

    '蜒ｹ蝮｡
    Public SearchNisugataName As NSDSearch_Nisugata = New NSDSearch_Nisugata
    Public OutNisugataInfoName As NSDOut_NisugataInfo = New NSDOut_NisugataInfo
    Public WriteNisugataInfoName As NSDWrite_NisugataInfo = New NSDWrite_NisugataInfo


    '菴懈･ｭ閠・Ζ22892
    Public SearchHaikibutuName As NSDSearch_HaikibutuName = New NSDSearch_HaikibutuName
    Public OutHaikibutuNameInfoName As NSDOut_HaikibutuNameInfo = New NSDOut_HaikibutuNameInfo
    Public WriteHaikibutuNameInfoName As NSDWrite_HaikibutuNameInfo = New NSDWrite_HaikibutuNameInfo

    '譛臥ｮｳ迚ｩ雉ｪ
    Public SearchToxicSubstanceName As NSDSearch_ToxicSubstance = New NSDSearch_ToxicSubstance
    Public OutToxicSubstanceInfoName As NSDOut_ToxicSubstanceInfo = New NSDOut_ToxicSubstanceInfo
    Public WriteToxicSubstanceInfoName As NSDWrite_ToxicSubstanceInfo = New NSDWrite_ToxicSubstanceInfo

    '蜃ｦ蛻⑦婿豕・
    Public SearchDisposalMethodName As NSDSearch_DisposalMethod = New NSDSearch_DisposalMethod
    Public OutDisposalMethodInfoName As NSDOut_DisposalMethodInfo = New NSDOut_DisposalMethodInfo
    Public WriteDisposalMethodInfoName As NSDWrite_DisposalMethodInfo = New NSDWrite_DisposalMethodInfo

    '蜴溷歓倡ｨｮ鬘・
    Public SearchKindName As NSDSearch_Kind = New NSDSearch_Kind
    Public OutKindInfoName As NSDOut_KindInfo = New NSDOut_KindInfo
    Public WriteKindInfoName As NSDWrite_KindInfo = New NSDWrite_KindInfo

    '蜊倩ｪ搾ｼ・22955
    Public SearchUnitName As NSDSearch_Unit = New NSDSearch_Unit
    Public OutUnitInfoName As NSDOut_UnitInfo = New NSDOut_UnitInfo
    Public WriteUnitInfoName As NSDWrite_UnitInfo = New NSDWrite_UnitInfo

    '蛯呵・碑00796
    Public SearchBikouName As NSDSearch_Bikou = New NSDSearch_Bikou
    Public OutBikouInfoName As NSDOut_BikouInfo = New NSDOut_BikouInfo
    Public WriteBikouInfoName As NSDWrite_BikouInfo = New NSDWrite_BikouInfo

    '讌ｭ遞ｮ謨ｰ00796
    Public SearchGyousyuName As NSDSearch_Gyousyu = New NSDSearch_Gyousyu
    Public OutGyousyuInfoName As NSDOut_GyousyuInfo = New NSDOut_GyousyuInfo
    Public WriteGyousyuInfoName As NSDWrite_GyousyuInfo = New NSDWrite_GyousyuInfo

    '莨晉･ｨ菨俶・蜈･蜉帶ュ蝣ｱ謇区署
    Public SearchManifestDenpyouInfoName As NSDSearch_ManifestDenpyouInfo = New NSDSearch_ManifestDenpyouInfo
    ''' <summary>
    ''' The slip table has a search object and a style-0 output object but no write object, and
    ''' Init_WriteTableInfo gives it no slot.
    ''' </summary>
    Public OutManifestDenpyouInfo As NSDOut_ManifestDenpyouInfo = New NSDOut_ManifestDenpyouInfo


    '//DSManifestInfo繝・・繧ｿ繝・・繝悶Ν縺ｮ縲御ｼ晉･ｨ繝・・繧ｿ縲阪↓蟇ｾ蠢懊☆繧句・蜉帷畑諠・ｱ
    Public OutManifest_Wastes_InfoInfoName As NSDOut_Manifest_Wastes_InfoInfo = New NSDOut_Manifest_Wastes_InfoInfo

    '//DSManifestInfo繝・・繧ｿ繝・・繝悶Ν縺ｮ縲檎肌蜑､菴懈･ｭ菴懈･ｭ蜀咲ｼｮ邨｡縲阪↓蟇ｾ蠢懊☆繧句・蜉帷畑諠・ｱ
    Public OutDManifest_IndustrialWaste_A_Nonstop_InfoInfoName As NSDOut_DManifest_IndustrialWaste_A_Nonstop_InfoInfo = New NSDOut_DManifest_IndustrialWaste_A_Nonstop_InfoInfo

    '//DSManifestInfo繝・・繧ｿ繝・・繝悶Ν縺ｮ縲檎肌蜑､菴懈･ｭ蜿ら・驟咲ｮ｡縲阪↓蟇ｾ蠢懊☆繧句・蜉帷畑諠・ｱ
    Public OutManifest_IndustrialWaste_A_Transshipment_InfoInfoName As NSDOut_Manifest_IndustrialWaste_A_Transshipment_InfoInfo = New NSDOut_Manifest_IndustrialWaste_A_Transshipment_InfoInfo

    '//DSManifestInfo繝・・繧ｿ繝・・繝悶Ν縺ｮ縲檎肌蜑､菴懈･ｭ蜑ｲ蜷医→縺吶ｋ蝗槫供蟇ｾ雎｡縺ｨ縺ｪ繧九b縺ｮ縲阪↓蟇ｾ蠢懊☆繧句・蜉帷畑諠・ｱ
    Public OutIndustrialWaste_Construction_Relation_Waste_Data_InfoInfoName As NSDOut_IndustrialWaste_Construction_Relation_Waste_Data_InfoInfo = New NSDOut_IndustrialWaste_Construction_Relation_Waste_Data_InfoInfo

    '//DSManifestInfo繝・・繧ｿ繝・・繝悶Ν縺ｮ縲井｜莠句ºｮ髱｢蜀翫→縺翫ｈ縺ｳ菴懈･ｭ蜻･蟾･遞具ｼ郁・蟾･縺ｮ蝣ｴ蜷茨ｼ峨・蜀咲ｫ玖ｲｻ縲阪↓逶ｸ蠖薙☆繧句・蜉帷畑諠・ｱ
    Public OutManifest_ClericalWastes_InfoInfoName As NSDOut_Manifest_ClericalWastes_InfoInfo = New NSDOut_Manifest_ClericalWastes_InfoInfo

    '//驟崎・縺ｫ蜈･蜉帙ｒ蛻ｶ髯舌☆繧矩ｸ謚櫁い
    Public Const CstIntPub_PBInfo_No_MaxLength As Integer = 10
    Public Const CstIntPub_Tantousya_No_MaxLength As Integer = 10
    Public Const CstIntPub_Syaryou_No_MaxLength As Integer = 10
    Public Const CstIntPub_Nisugata_No_MaxLength As Integer = 10
    Public Const CstIntPub_HaikibutuName_No_MaxLength As Integer = 10
    Public Const CstIntPub_ToxicSubstance_No_MaxLength As Integer = 10
    Public Const CstIntPub_DisposalMethod_No_MaxLength As Integer = 10
    Public Const CstIntPub_Kind_No_MaxLength As Integer = 10
    Public Const CstIntPub_Unit_No_MaxLength As Integer = 10
    Public Const CstIntPub_Bikou_No_MaxLength As Integer = 10
    Public Const CstIntPub_Gyousyu_No_MaxLength As Integer = 10



    ''' <summary>
    ''' Field initializers run before this body, so every metadata object already exists by the time
    ''' the empty Try runs.
    ''' </summary>
    Public Sub New()
        Try
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Dispose
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Dispose only sets references to Nothing and does not call Dispose on the objects it
        ' releases. A second call does no harm, because each step either checks for Nothing or
        ' assigns Nothing again.
        Try

            ' This array is set to Nothing unconditionally, while the fields below are checked
            ' first. The end result is the same either way.
            IntPub_TableFileNo = Nothing
            If ClsPub_OutInfoClassList Is Nothing = False Then
                ' Clear empties the shared list object itself before the reference is dropped.
                ClsPub_OutInfoClassList.Clear()
                ClsPub_OutInfoClassList = Nothing
            End If
            If ClsPub_WriteTableItemListInfo Is Nothing = False Then
                ClsPub_WriteTableItemListInfo = Nothing
            End If
            If TableName Is Nothing = False Then
                TableName = Nothing
            End If
            If DenpyouNoInfo Is Nothing = False Then
                DenpyouNoInfo = Nothing
            End If
            ' Once these are Nothing, GetOutInfoName returns Nothing. GetSearchInfoNameItem also
            ' returns Nothing, because reading .Item from Nothing throws and its Catch swallows
            ' the exception.
            If SearchPBInfoName Is Nothing = False Then
                SearchPBInfoName = Nothing
            End If
            If OutPBInfoName Is Nothing = False Then
                OutPBInfoName = Nothing
            End If
            If WritePBInfoName Is Nothing = False Then
                WritePBInfoName = Nothing
            End If
            If SearchTantousyaName Is Nothing = False Then
                SearchTantousyaName = Nothing
            End If
            If OutTantousyaInfoName Is Nothing = False Then
                OutTantousyaInfoName = Nothing
            End If
            If WriteTantousyaInfoName Is Nothing = False Then
                WriteTantousyaInfoName = Nothing
            End If
            If SearchSyaryouName Is Nothing = False Then
                SearchSyaryouName = Nothing
            End If
            If OutSyaryouInfoName Is Nothing = False Then
                OutSyaryouInfoName = Nothing
            End If
            If WriteSyaryouInfoName Is Nothing = False Then
                WriteSyaryouInfoName = Nothing
            End If

            If SearchNisugataName Is Nothing = False Then
                SearchNisugataName = Nothing
            End If
            If OutNisugataInfoName Is Nothing = False Then
                OutNisugataInfoName = Nothing
            End If
            If WriteNisugataInfoName Is Nothing = False Then
                WriteNisugataInfoName = Nothing
            End If

            If SearchHaikibutuName Is Nothing = False Then
                SearchHaikibutuName = Nothing
            End If
            If OutHaikibutuNameInfoName Is Nothing = False Then
                OutHaikibutuNameInfoName = Nothing
            End If
            If WriteHaikibutuNameInfoName Is Nothing = False Then
                WriteHaikibutuNameInfoName = Nothing
            End If
            If SearchToxicSubstanceName Is Nothing = False Then
                SearchToxicSubstanceName = Nothing
            End If
            If OutToxicSubstanceInfoName Is Nothing = False Then
                OutToxicSubstanceInfoName = Nothing
            End If
            If WriteToxicSubstanceInfoName Is Nothing = False Then
                WriteToxicSubstanceInfoName = Nothing
            End If
            If SearchDisposalMethodName Is Nothing = False Then
                SearchDisposalMethodName = Nothing
            End If
            If OutDisposalMethodInfoName Is Nothing = False Then
                OutDisposalMethodInfoName = Nothing
            End If
            If WriteDisposalMethodInfoName Is Nothing = False Then
                WriteDisposalMethodInfoName = Nothing
            End If
            If SearchKindName Is Nothing = False Then
                SearchKindName = Nothing
            End If
            If OutKindInfoName Is Nothing = False Then
                OutKindInfoName = Nothing
            End If
            If WriteKindInfoName Is Nothing = False Then
                WriteKindInfoName = Nothing
            End If
            If SearchUnitName Is Nothing = False Then
                SearchUnitName = Nothing
            End If
            If OutUnitInfoName Is Nothing = False Then
                OutUnitInfoName = Nothing
            End If
            If WriteUnitInfoName Is Nothing = False Then
                WriteUnitInfoName = Nothing
            End If
            If SearchBikouName Is Nothing = False Then
                SearchBikouName = Nothing
            End If
            If OutBikouInfoName Is Nothing = False Then
                OutBikouInfoName = Nothing
            End If
            If WriteBikouInfoName Is Nothing = False Then
                WriteBikouInfoName = Nothing
            End If
            If SearchGyousyuName Is Nothing = False Then
                SearchGyousyuName = Nothing
            End If
            If OutGyousyuInfoName Is Nothing = False Then
                OutGyousyuInfoName = Nothing
            End If
            If WriteGyousyuInfoName Is Nothing = False Then
                WriteGyousyuInfoName = Nothing
            End If
            ' Releasing the slip-table search object makes GetSearchInfoNameItem return Nothing
            ' for TableNo.Tbl_Denpyou from this point on.
            If SearchManifestDenpyouInfoName Is Nothing = False Then
                SearchManifestDenpyouInfoName = Nothing
            End If
            If OutManifestDenpyouInfo Is Nothing = False Then
                OutManifestDenpyouInfo = Nothing
            End If

            '//DSManifestInfo繝・・繧ｿ繝・・繝悶Ν縺ｮ縲御ｼ晉･ｨ繝・・繧ｿ縲阪↓蟇ｾ蠢懊☆繧句・蜉帷畑諠・ｱ
            If OutManifest_Wastes_InfoInfoName Is Nothing = False Then
                ' The five styled slip-table descriptors are released separately from the style-0
                ' one above. After Dispose, every data style of GetOutInfoName returns Nothing.
                OutManifest_Wastes_InfoInfoName = Nothing
            End If

            '//DSManifestInfo繝・・繧ｿ繝・・繝悶Ν縺ｮ縲檎肌蜑､菴懈･ｭ菴懈･ｭ蜀咲ｼｮ邨｡縲阪↓蟇ｾ蠢懊☆繧句・蜉帷畑諠・ｱ
            If OutDManifest_IndustrialWaste_A_Nonstop_InfoInfoName Is Nothing = False Then
                OutDManifest_IndustrialWaste_A_Nonstop_InfoInfoName = Nothing
            End If

            '//DSManifestInfo繝・・繧ｿ繝・・繝悶Ν縺ｮ縲檎肌蜑､菴懈･ｭ蜿ら・驟咲ｮ｡縲阪↓蟇ｾ蠢懊☆繧句・蜉帷畑諠・ｱ
            If OutManifest_IndustrialWaste_A_Transshipment_InfoInfoName Is Nothing = False Then
                OutManifest_IndustrialWaste_A_Transshipment_InfoInfoName = Nothing
            End If

            '//DSManifestInfo繝・・繧ｿ繝・・繝悶Ν縺ｮ縲檎肌蜑､菴懈･ｭ蜑ｲ蜷医→縺吶ｋ蝗槫供蟇ｾ雎｡縺ｨ縺ｪ繧九b縺ｮ縲阪↓蟇ｾ蠢懊☆繧句・蜉帷畑諠・ｱ
            If OutIndustrialWaste_Construction_Relation_Waste_Data_InfoInfoName Is Nothing = False Then
                OutIndustrialWaste_Construction_Relation_Waste_Data_InfoInfoName = Nothing
            End If

            '//DSManifestInfo繝・・繧ｿ繝・・繝悶Ν縺ｮ縲井｜莠句ºｮ髱｢蜀翫→縺翫ｈ縺ｳ菴懈･ｭ蜻･蟾･遞具ｼ郁・蟾･縺ｮ蝣ｴ蜷茨ｼ峨・蜀咲ｫ玖ｲｻ縲阪↓逶ｸ蠖薙☆繧句・蜉帷畑諠・ｱ
            If OutManifest_ClericalWastes_InfoInfoName Is Nothing = False Then
                OutManifest_ClericalWastes_InfoInfoName = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 謖・ｮ壻ｼ晉･ｨ縺ｮ蜃ｺ蜉帙ラ繝･繝｡繝ｳ繝医そ繝・ヨ蜷阪ｒ蜿門ｾ嶺ｻ倥″蜑・勸譁蟄苓｡悟炎髯､
    ''' </summary>
    ''' <param name="IntVal_FileNo">謖・ｮ壹ヵ繧｡繧､繝ｫNo</param>
    ''' <param name="IntVal_DataStyleNo">謖・ｮ壹ヵ繧｡繧､繝ｫ縺ｮDataStyleNo</param>
    ''' <param name="BlnVal_GetFileNameOrFolderName">蜃ｺ蜉帙ヵ繧｡繧､繝ｫ髮・′蟇ｾ雎｡縺ｧ縺ゅｋ蝣ｴ蜷団rue</param>
    ''' <returns>謇区署蜑・勸譁蟄苓｡悟炎髯､譚｡莉ｶ縺ｫ蜷医▲縺櫁｡後・蜃ｺ蜉帛・蜀・ｮｹ縺ｮ驟榊・</returns>
    ''' <remarks></remarks>
    Public Function GetPattenFileName(ByVal IntVal_FileNo As Integer _
                                      , ByVal IntVal_DataStyleNo As Integer _
                                      , Optional ByVal StrVal_FileName As String = Nothing _
                                      , Optional ByVal BlnVal_GetFileNameOrFolderName As Boolean = True) As String

        ' Stays Nothing if any step throws. That includes an IntVal_FileNo outside ClsPub_DataFile
        ' and an unset client data folder, where EndsWith fails. Callers must therefore check for
        ' Nothing before using the path.
        Dim ReturnVal As String = Nothing
        Try
            Dim StrWk_TargetClientFolder As String
            Dim strFileName As String
            Dim strFolderName As String
            ' The base folder comes from the shared program settings, not from this instance.
            StrWk_TargetClientFolder = Mdl_Common.ClsPub_PgInfo.Str_SystemClientDataFolder

            '//譛ｫ蟆ｾ縺ｫ\謇鍋噪縺ｫ譛ｪ險ｭ螳壼､窶倥・縺ｨ縺阪・縲閪・
            If StrWk_TargetClientFolder.EndsWith(CStr(Path.DirectorySeparatorChar)) = False Then
                StrWk_TargetClientFolder = StrWk_TargetClientFolder + CStr(Path.DirectorySeparatorChar)
            End If
            ' The folder name is taken from Mdl_Common.ClsPub_Table, the shared instance, even
            ' when this method is called on another instance.
            StrWk_TargetClientFolder = StrWk_TargetClientFolder + Mdl_Common.ClsPub_Table.CstClsStr_OutInfo_FolderName
            ' For example, with base folder Base and data file Name Slip on a system using the
            ' backslash separator, strFolderName becomes Base\OutInfo\Slip.
            strFolderName = StrWk_TargetClientFolder _
                + Path.DirectorySeparatorChar _
                + Mdl_Common.ClsPub_DataFile(IntVal_FileNo).Name

            '//謖・ｮ壹ヵ繧｡繧､繝ｫ蜷阪′謖・ｮ壹＆繧後※縺・↑縺代ｌ縺ｰ繝・ヵ繧ｩ繝ｫ繝・
            strFileName = StrVal_FileName
            ' Both Nothing and an empty string fall back to the pattern-list default.
            If String.IsNullOrEmpty(strFileName) = True Then
                strFileName = Mdl_Common.ClsPub_Table.CstClsStr_OutPatternList_FileName
            End If

            ' The branch depends only on how many entries FileType has. Exactly one entry puts
            ' files straight under the data-file folder and ignores IntVal_DataStyleNo. Zero
            ' entries, or two or more, take Case Else and add a Type subfolder.
            Select Case Mdl_Common.ClsPub_DataFile(IntVal_FileNo).FileType.Length
                                '//IDX0縺ｮ縺ｿ縺ｮ蝣ｴ蜷・窶ｦ迚｡騾｣邯夐コ縺ｪ繧当ype蛻・ｂ
                Case 1
                    ReturnVal = strFolderName
                    ' When the flag is False, the caller gets the folder only, with no file name.
                    If BlnVal_GetFileNameOrFolderName = True Then
                        ReturnVal = strFolderName _
                            + Path.DirectorySeparatorChar _
                            + strFileName
                    End If
                Case Else
                    ' Continuing the example with two FileType entries, IntVal_DataStyleNo 3 and
                    ' no file name, the result is Base\OutInfo\Slip\Type3\O_PatternList. With the
                    ' flag False it stops at Base\OutInfo\Slip\Type3.
                    ReturnVal = strFolderName _
                        + Path.DirectorySeparatorChar _
                        + "Type" + IntVal_DataStyleNo.ToString
                    If BlnVal_GetFileNameOrFolderName = True Then
                        ReturnVal = ReturnVal _
                            + Path.DirectorySeparatorChar _
                            + strFileName
                    End If
            End Select
        Catch ex As Exception

        End Try
        GetPattenFileName = ReturnVal
    End Function

    ''' <summary>
    ''' Builds the write item list for each master table and fills in the field details of every
    ''' item. It returns True only when every slot was processed without an exception. A failure
    ''' part way through returns False and leaves the array only partly filled.
    ''' </summary>
    Public Function Init_WriteTableInfo() As Boolean
        Dim ReturnVal As Boolean = False
        Try
            ' ReDim with upper bound 13 replaces any earlier array with 14 empty slots, 0 to 13,
            ' so calling this again rebuilds the list from scratch.
            ReDim ClsPub_WriteTableItemListInfo(13)
            Dim ClsWk_Item As NSDWrite_ItemNames
            For i As Integer = 0 To ClsPub_WriteTableItemListInfo.Length - 1
                ' Resetting on each pass keeps slots 0, 1 and 13, which have no case, at Nothing
                ' instead of reusing the previous table's item.
                ClsWk_Item = Nothing
                Select Case i
                    ' Slot number i is also passed as CType(i, TableNo) below, so these case
                    ' numbers must agree with the TableNo values of the tables they load.
                    Case 2
                        ClsWk_Item = New NSDWrite_ItemNames
                        ClsWk_Item.Items = WritePBInfoName.Items
                    Case 3
                        ClsWk_Item = New NSDWrite_ItemNames
                        ClsWk_Item.Items = WriteTantousyaInfoName.Items
                    Case 4
                        ClsWk_Item = New NSDWrite_ItemNames
                        ClsWk_Item.Items = WriteSyaryouInfoName.Items
                    Case 5
                        ClsWk_Item = New NSDWrite_ItemNames
                        ClsWk_Item.Items = WriteNisugataInfoName.Items
                    Case 6
                        ClsWk_Item = New NSDWrite_ItemNames
                        ClsWk_Item.Items = WriteHaikibutuNameInfoName.Items
                    Case 7
                        ClsWk_Item = New NSDWrite_ItemNames
                        ClsWk_Item.Items = WriteToxicSubstanceInfoName.Items
                    Case 8
                        ClsWk_Item = New NSDWrite_ItemNames
                        ClsWk_Item.Items = WriteDisposalMethodInfoName.Items
                    Case 9
                        ClsWk_Item = New NSDWrite_ItemNames
                        ClsWk_Item.Items = WriteKindInfoName.Items
                    Case 10
                        ClsWk_Item = New NSDWrite_ItemNames
                        ClsWk_Item.Items = WriteUnitInfoName.Items
                    Case 11
                        ClsWk_Item = New NSDWrite_ItemNames
                        ClsWk_Item.Items = WriteBikouInfoName.Items
                    Case 12
                        ClsWk_Item = New NSDWrite_ItemNames
                        ClsWk_Item.Items = WriteGyousyuInfoName.Items
                End Select
                If ClsWk_Item Is Nothing = False Then
                    ' Items that are Nothing make Length throw. The outer Catch then ends the
                    ' whole build with False.
                    For j As Integer = 0 To ClsWk_Item.Items.Length - 1
                        ' The item's IndexNo, FieldInfo and DataStyle are handed to the shared
                        ' table writer for the table whose number is the slot index. Its result is
                        ' not checked here.
                        Call Mdl_Common.ClsPub_SystemTableWrite.GetTableFieldName(CType(i, TableNo), _
                                                                       ClsWk_Item.Items(j).IndexNo, _
                                                                       ClsWk_Item.Items(j).FieldInfo, _
                                                                       ClsWk_Item.Items(j).DataStyle)
                    Next
                    ' The slot is filled only after all its items are processed, so a failure in
                    ' this loop leaves the slot at Nothing.
                    ClsPub_WriteTableItemListInfo(i) = ClsWk_Item
                End If
            Next
            ' This is reached only after all 14 slots have been processed.
            ReturnVal = True
        Catch ex As Exception

        End Try
        Init_WriteTableInfo = ReturnVal
    End Function


    ''' <summary>
    ''' Returns a new, empty record object for the given table. IntVal_DataStyle matters only for
    ''' the slip table, where it selects one of six record classes numbered 0 to 5. Any other style,
    ''' or any table not listed, returns Nothing.
    ''' </summary>
    Public Function GetNewTableData(ByVal IntVal_TableNo As TableNo, ByVal IntVal_DataStyle As Integer) As Object

        GetNewTableData = Nothing
        '//驕ｸ謚槭＆繧後◆Table謇区署縺ｫ貅匁侠縺吶ｋClass繧偵う繝ｳ繧ｹ繧ｿ繝ｳ繧ｹ蛹・
        Try
            Select Case IntVal_TableNo
                Case TableNo.Tbl_PBInfo
                    GetNewTableData = New NSDTbl_PBInfo
                Case TableNo.Tbl_Tantousya
                    GetNewTableData = New NSDTbl_Tantousya
                Case TableNo.Tbl_Syaryou
                    GetNewTableData = New NSDTbl_Syaryou
                Case TableNo.Tbl_Nisugata
                    GetNewTableData = New NSDTbl_Nisugata
                Case TableNo.Tbl_HaikibutuName
                    GetNewTableData = New NSDTbl_HaikibutuName
                Case TableNo.Tbl_ToxicSubstance
                    GetNewTableData = New NSDTbl_ToxicSubstance
                Case TableNo.Tbl_DisposalMethod
                    GetNewTableData = New NSDTbl_DisposalMethod
                Case TableNo.Tbl_Kind
                    GetNewTableData = New NSDTbl_Kind
                Case TableNo.Tbl_Unit
                    GetNewTableData = New NSDTbl_Unit
                Case TableNo.Tbl_Bikou
                    GetNewTableData = New NSDTbl_Bikou
                Case TableNo.Tbl_Gyousyu
                    GetNewTableData = New NSDTbl_Gyousyu
                Case TableNo.Tbl_Denpyou
                    ' The style numbers 0 to 5 here match the style numbers in GetOutInfoName, so
                    ' a record and its output descriptor are chosen with the same key.
                    Select Case IntVal_DataStyle
                        Case 0
                            GetNewTableData = New NSDTbl_Manifest_DenpyouKind_Info
                        Case 1
                            GetNewTableData = New NSDTbl_Manifest_Wastes_Info
                        Case 2
                            GetNewTableData = New NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info
                        Case 3
                            GetNewTableData = New NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info
                        Case 4
                            GetNewTableData = New NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info
                        Case 5
                            GetNewTableData = New NSDTbl_Manifest_ClericalWastes_Info
                    End Select
            End Select
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' IntVal_DataStyle is ignored, so every slip-table style gets the same search item list. The
    ''' array returned is the Item member of the stored search object, not one built here.
    ''' </summary>
    Public Function GetSearchInfoNameItem(ByVal IntVal_TableNo As TableNo, ByVal IntVal_DataStyle As Integer) As NSDSearch_ItemName()
        GetSearchInfoNameItem = Nothing
        Try
            Select Case IntVal_TableNo
                Case TableNo.Tbl_PBInfo
                    GetSearchInfoNameItem = SearchPBInfoName.Item
                Case TableNo.Tbl_Tantousya
                    GetSearchInfoNameItem = SearchTantousyaName.Item
                Case TableNo.Tbl_Syaryou
                    GetSearchInfoNameItem = SearchSyaryouName.Item
                Case TableNo.Tbl_Nisugata
                    GetSearchInfoNameItem = SearchNisugataName.Item
                Case TableNo.Tbl_HaikibutuName
                    GetSearchInfoNameItem = SearchHaikibutuName.Item
                Case TableNo.Tbl_ToxicSubstance
                    GetSearchInfoNameItem = SearchToxicSubstanceName.Item
                Case TableNo.Tbl_DisposalMethod
                    GetSearchInfoNameItem = SearchDisposalMethodName.Item
                Case TableNo.Tbl_Kind
                    GetSearchInfoNameItem = SearchKindName.Item
                Case TableNo.Tbl_Unit
                    GetSearchInfoNameItem = SearchUnitName.Item
                Case TableNo.Tbl_Bikou
                    GetSearchInfoNameItem = SearchBikouName.Item
                Case TableNo.Tbl_Gyousyu
                    GetSearchInfoNameItem = SearchGyousyuName.Item
                Case TableNo.Tbl_Denpyou
                    GetSearchInfoNameItem = SearchManifestDenpyouInfoName.Item
            End Select
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Returns the stored descriptor object, typed as Object, so callers must cast it to the class
    ''' of the table they asked for. A table not listed returns Nothing.
    ''' </summary>
    Public Function GetOutInfoName(ByVal IntVal_TableNo As TableNo, ByVal IntVal_DataStyle As Integer) As Object
        GetOutInfoName = Nothing
        Try
            Select Case IntVal_TableNo
                Case TableNo.Tbl_PBInfo
                    GetOutInfoName = OutPBInfoName
                Case TableNo.Tbl_Tantousya
                    GetOutInfoName = OutTantousyaInfoName
                Case TableNo.Tbl_Syaryou
                    GetOutInfoName = OutSyaryouInfoName
                Case TableNo.Tbl_Nisugata
                    GetOutInfoName = OutNisugataInfoName
                Case TableNo.Tbl_HaikibutuName
                    GetOutInfoName = OutHaikibutuNameInfoName
                Case TableNo.Tbl_ToxicSubstance
                    GetOutInfoName = OutToxicSubstanceInfoName
                Case TableNo.Tbl_DisposalMethod
                    GetOutInfoName = OutDisposalMethodInfoName
                Case TableNo.Tbl_Kind
                    GetOutInfoName = OutKindInfoName
                Case TableNo.Tbl_Unit
                    GetOutInfoName = OutUnitInfoName
                Case TableNo.Tbl_Bikou
                    GetOutInfoName = OutBikouInfoName
                Case TableNo.Tbl_Gyousyu
                    GetOutInfoName = OutGyousyuInfoName
                Case TableNo.Tbl_Denpyou
                    ' This default means an unknown slip-table style, for example 7, falls back to
                    ' the style-0 descriptor instead of Nothing, unlike GetNewTableData.
                    GetOutInfoName = OutManifestDenpyouInfo
                    Select Case IntVal_DataStyle
                        Case 0
                            GetOutInfoName = OutManifestDenpyouInfo
                        Case 1
                            GetOutInfoName = OutManifest_Wastes_InfoInfoName
                        Case 2
                            GetOutInfoName = OutDManifest_IndustrialWaste_A_Nonstop_InfoInfoName
                        Case 3
                            GetOutInfoName = OutManifest_IndustrialWaste_A_Transshipment_InfoInfoName
                        Case 4
                            GetOutInfoName = OutIndustrialWaste_Construction_Relation_Waste_Data_InfoInfoName
                        Case 5
                            GetOutInfoName = OutManifest_ClericalWastes_InfoInfoName
                    End Select
            End Select
        Catch ex As Exception

        End Try
    End Function


#Region "蜑ｲOut/In謇区署菫晏ｭ倥・隱ｭ縺ｿ霎ｼ縺ｿ"


    ''' <summary>
    ''' 謖・ｮ壹ヵ繧｡繧､繝ｫ諠・ｱInfo繝輔ぃ繧､繝ｫ隱ｭ縺ｿ霎ｼ縺ｿ
    ''' </summary>
    Public Function Read_OutInfo(ByVal StrVal_InfoFileName As String, ByRef ClsRef_Info As Object) As Boolean
        ' ClsRef_Info is assigned only when a non-empty file deserializes successfully. A Nothing
        ' or empty name, or a file that does not exist, returns False without touching it.
        Dim ReturnVal As Boolean = False
        Try
            If String.IsNullOrEmpty(StrVal_InfoFileName) = False Then
                If System.IO.File.Exists(StrVal_InfoFileName) = True Then
                    ' The loop tries up to IntPub_FileReadWriteRetryCount times, and at least
                    ' once. With a count of 3, three failures increase the counter to 1, 2 and 3,
                    ' sleep after the first two, and stop after the third because 3 is not less
                    ' than 3.
                    Dim BlnWk_Retry As Boolean = False
                    Dim IntWk_RetryCount As Integer = 0
                    Dim BlnWk_Read As Boolean = False
                    Do
                        BlnWk_Retry = False
                        ' The XML is read as an array of NSDOut_ItemName, so that array is
                        ' what ClsRef_Info receives.
                        Dim serializer As New XmlSerializer(GetType(NSDOut_ItemName()))
                        Try
                            ' The file is opened read-only, so it is never created or changed
                            ' here.
                            Using fs As New System.IO.FileStream(StrVal_InfoFileName, FileMode.Open, FileAccess.Read)
                                ' Reading a zero-length file throws nothing, so it counts as a
                                ' successful read with nothing assigned.
                                If fs.Length <> 0 Then
                                    ' A malformed XML document throws inside this Try, so it is
                                    ' retried just like a locked or unreadable file.
                                    ClsRef_Info = serializer.Deserialize(fs)
                                End If
                                ' Close before End Using is harmless, because Using disposes the
                                ' stream on every path, including when Deserialize throws.
                                fs.Close()
                            End Using
                            BlnWk_Read = True
                        Catch ex As Exception
                            ' Each exception from opening or deserializing uses up one attempt.
                            IntWk_RetryCount = IntWk_RetryCount + 1
                            If IntWk_RetryCount < Mdl_Common.IntPub_FileReadWriteRetryCount Then
                                BlnWk_Retry = True
                                ' Thread.Sleep takes milliseconds, so
                                ' IntPub_FileReadWriteRetryTime is the pause in milliseconds
                                ' between attempts.
                                Threading.Thread.Sleep(Mdl_Common.IntPub_FileReadWriteRetryTime)
                            End If
                        Finally

                        End Try
                        ' A new serializer is built on each pass of the loop, so nothing is
                        ' carried over between attempts.
                        serializer = Nothing
                    Loop While BlnWk_Retry = True
                    ' True here means one attempt opened the file without error. An empty file
                    ' still returns True and leaves ClsRef_Info as it was, so callers must check
                    ' ClsRef_Info as well. A read that failed on every attempt returns False.
                    ReturnVal = BlnWk_Read
                End If
            End If
        Catch ex As Exception

        End Try
        ' Exceptions outside the retry loop, such as a failure in File.Exists, are caught by the
        ' outer Try and also return False.
        Read_OutInfo = ReturnVal
    End Function

#End Region

End Class

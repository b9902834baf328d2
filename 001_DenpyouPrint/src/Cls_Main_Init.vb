' Sets up the program's data-file layer from the server and client data folders. InitDataFileInfo
' replaces the shared ClsPub_DataFile with a new NSDDataFile, sets its folders, has SetFileInfo
' describe and register the tables, then opens the management file, stopping at the first step
' that fails. SetFileInfo walks the NSDSystemTable table numbers and builds one NSD_DataFileInfo
' per listed table: file names, block size, record classes, search keys and unique key. Along the
' way it fills the shared ClsPub_Table arrays IntPub_TableFileNo and ClsPub_OutInfoClassList in
' loop order. SetSearchAndHelpInfo turns a table's search items into key and display settings.
' When the program style includes PG_DataOut, SetFileInfo also writes a default output pattern for
' each record class that has no pattern file yet.
Option Explicit On

Imports System.IO
Imports NSDGroupBox
Imports NSDCalendar
Imports System.Drawing.Printing

''' <summary>
''' Holds no state of its own; all work goes through the shared ClsPub_DataFile, ClsPub_Table and
''' ClsPub_PgInfo, so calling InitDataFileInfo again rebuilds the data file and resets the table
''' arrays rather than adding to them.
''' </summary>
Public Class Cls_Main_Init
    Implements IDisposable

    ''' <summary>
    ''' データファイル情報を作成
    ''' </summary>
    ''' <param name="StrVal_ServerDataPath"></param>
    ''' <param name="StrVal_ClientDataPath"></param>
    ''' <param name="IntVal_PgStyle"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function InitDataFileInfo(ByVal StrVal_ServerDataPath As String, ByVal StrVal_ClientDataPath As String, _
                                     Optional ByVal IntVal_PgStyle As NSD_Program_Style = NSD_Program_Style.PG_DataWrite) As Boolean
        ' Returns True only when the data folder is set, the tables register and the management
        ' file opens. With ClsPub_Table Nothing (DInput3) no table is registered and that is no
        ' failure. Any exception is caught, leaves the result False and shows no message.
        Dim RtnVal As Boolean = False

        Try
            ' A data file left from an earlier call is disposed before the new one replaces it, so
            ' re-initialising does not keep the old folders or table registrations.
            If ClsPub_DataFile IsNot Nothing Then
                ClsPub_DataFile.Dispose()
                ClsPub_DataFile = Nothing
            End If

            ClsPub_DataFile = New NSDDataFile()

            ' Folder setup is the first step; on failure a message is shown, the table and
            ' management-file steps are skipped and the result stays False.
            If ClsPub_DataFile.SetDataFolder(StrVal_ServerDataPath, StrVal_ClientDataPath) = False Then
                NSDMsgBox("プログラムで使用するデータフォルダが設定できません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, Nothing)
                Exit Try
            End If

            ' SetFileInfo runs even when ClsPub_Table is Nothing, and the AndAlso test only
            ' decides whether its False result stops initialisation or is passed over silently.
            If SetFileInfo(IntVal_PgStyle) = False AndAlso ClsPub_Table IsNot Nothing Then
                NSDMsgBox("データファイル情報が設定できません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, Nothing)
                Exit Try
            End If

            ' Opened only after SetFileInfo has registered the tables with ClsPub_DataFile.
            If ClsPub_DataFile.OpenFile_Management() = False Then
                NSDMsgBox("管理ファイルがオープンできません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, Nothing)
                Exit Try
            End If

            RtnVal = True 'OK

        Catch ex As Exception
        End Try

        Return RtnVal

    End Function

    ''' <summary>
    ''' ファイルクラスにメンバーを設定
    ''' </summary>
    ''' <param name="IntVal_PgStyle"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SetFileInfo(ByVal IntVal_PgStyle As NSD_Program_Style) As Boolean
        Dim RtnVal As Boolean = False
        Dim Syocode As String
        Dim Syori As String

        Try
            ' Without ClsPub_Table there is nowhere to store file numbers or output info, so the
            ' method returns False at once, which InitDataFileInfo does not treat as an error.
            If ClsPub_Table Is Nothing Then Exit Try

            ' Syocode and Syori form the extension of every file name built below: "V3_PBInfo01" &
            ' "." & "NSD" gives "V3_PBInfo01.NSD".
            Syocode = "."
            Dim DFileInfo As NSDDataFile.NSD_DataFileInfo
            Dim FileClassAry() As System.Type
            Dim StrTblName As String

            ' Fourteen slots, indices 0 to 13, later indexed by table number; a table number above
            ' 13 throws, is caught, and makes the method return False.
            ClsPub_Table.IntPub_TableFileNo = New NSDDataFile.NSD_FILE_NO(13) {}

            ' An existing list is cleared, and entries are appended in loop
            ' order. The two management tables add empty placeholders so the list stays in step
            ' with the loop.
            If ClsPub_Table.ClsPub_OutInfoClassList Is Nothing Then
                ClsPub_Table.ClsPub_OutInfoClassList = New ArrayList
            Else
                ClsPub_Table.ClsPub_OutInfoClassList.Clear()
            End If

            'マスタの設定
            For DnpTblItr As NSDSystemTable.TableNo = NSDSystemTable.TableNo.Tbl_ServerKanri To NSDSystemTable.TableNo.MAX_TableCnt
                ' The two management tables only get their file numbers in fixed slots 0 and 1;
                ' Continue For skips building an NSD_DataFileInfo and the
                ' ClsPub_DataFile.SetFileInfo call at the end of the loop body.
                If DnpTblItr = NSDSystemTable.TableNo.Tbl_ServerKanri Then
                    ClsPub_Table.IntPub_TableFileNo(0) = NSDDataFile.NSD_FILE_NO.File_Management
                    ClsPub_Table.ClsPub_OutInfoClassList.Add("")
                    Continue For
                ElseIf DnpTblItr = NSDSystemTable.TableNo.Tbl_ClientKanri Then
                    ClsPub_Table.IntPub_TableFileNo(1) = NSDDataFile.NSD_FILE_NO.File_ClientManagement
                    ClsPub_Table.ClsPub_OutInfoClassList.Add("")
                    Continue For
                End If
                ' A new info object, a reset Syori and a new FileClassAry are made on every pass
                ' because each info object is handed over to ClsPub_DataFile.SetFileInfo at the
                ' end of its iteration.
                DFileInfo = New NSDDataFile.NSD_DataFileInfo
                StrTblName = Nothing
                Syori = "NSD"
                ReDim FileClassAry(0)

                With DFileInfo
                    .Name = ClsPub_Table.TableName.GetTableName(DnpTblItr)
                    ' 512 is the block size for master tables; the denpyou case overrides it with
                    ' 2048.
                    .OneDataBlockSize = 512
                    .LastWriteDayFieldName = StrPub_Field_Name_DataInputLastDay
                    ' The master cases set the same properties and differ only in base name,
                    ' count-field display name, file number and record class; a new master needs
                    ' its own case with its record class in both FileType and FileClass.
                    Select Case DnpTblItr
                        Case NSDSystemTable.TableNo.Tbl_PBInfo
                            StrTblName = "PBInfo01"
                            .DataTableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER
                            .CountSpecifyFieldName = StrPub_Field_Name_No
                            .CountSpecifyFieldDispName = "事業所№" '10桁
                            .FileNo = NSDDataFile.NSD_FILE_NO.File_Master_01
                            .SetMasterDefaltFileNo()
                            FileClassAry(0) = GetType(NSDSystemTable.NSDTbl_PBInfo)
                            .FileType = FileClassAry
                            .FileClass = New NSDSystemTable.NSDTbl_PBInfo
                            .CrLf_FieldNames = "Str_Memo"
                        Case NSDSystemTable.TableNo.Tbl_Tantousya
                            StrTblName = "Tantousya01"
                            .DataTableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER
                            .CountSpecifyFieldName = StrPub_Field_Name_No
                            .CountSpecifyFieldDispName = "担当者№" '5桁
                            .FileNo = NSDDataFile.NSD_FILE_NO.File_Master_02
                            .SetMasterDefaltFileNo()
                            FileClassAry(0) = GetType(NSDSystemTable.NSDTbl_Tantousya)
                            .FileType = FileClassAry
                            .FileClass = New NSDSystemTable.NSDTbl_Tantousya
                            .CrLf_FieldNames = "Str_Memo"
                        Case NSDSystemTable.TableNo.Tbl_Syaryou
                            StrTblName = "Syaryou01"
                            .DataTableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER
                            .CountSpecifyFieldName = StrPub_Field_Name_No
                            .CountSpecifyFieldDispName = "車両№" '5桁
                            .FileNo = NSDDataFile.NSD_FILE_NO.File_Master_03
                            .SetMasterDefaltFileNo()
                            FileClassAry(0) = GetType(NSDSystemTable.NSDTbl_Syaryou)
                            .FileType = FileClassAry
                            .FileClass = New NSDSystemTable.NSDTbl_Syaryou
                            .CrLf_FieldNames = "Str_Memo"
                        Case NSDSystemTable.TableNo.Tbl_Nisugata
                            StrTblName = "Nisugata01"
                            .DataTableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER
                            .CountSpecifyFieldName = StrPub_Field_Name_No
                            .CountSpecifyFieldDispName = "荷姿№" '5桁
                            .FileNo = NSDDataFile.NSD_FILE_NO.File_Master_04
                            .SetMasterDefaltFileNo()
                            FileClassAry(0) = GetType(NSDSystemTable.NSDTbl_Nisugata)
                            .FileType = FileClassAry
                            .FileClass = New NSDSystemTable.NSDTbl_Nisugata
                            .CrLf_FieldNames = "Str_Memo"
                        Case NSDSystemTable.TableNo.Tbl_HaikibutuName
                            StrTblName = "HaikibutuName01"
                            .DataTableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER
                            .CountSpecifyFieldName = StrPub_Field_Name_No
                            .CountSpecifyFieldDispName = "廃棄物№" '5桁
                            .FileNo = NSDDataFile.NSD_FILE_NO.File_Master_05
                            .SetMasterDefaltFileNo()
                            FileClassAry(0) = GetType(NSDSystemTable.NSDTbl_HaikibutuName)
                            .FileType = FileClassAry
                            .FileClass = New NSDSystemTable.NSDTbl_HaikibutuName
                            .CrLf_FieldNames = "Str_Memo"
                        Case NSDSystemTable.TableNo.Tbl_ToxicSubstance
                            StrTblName = "ToxicSubstance01"
                            .DataTableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER
                            .CountSpecifyFieldName = StrPub_Field_Name_No
                            .CountSpecifyFieldDispName = "有害物質№" '5桁
                            .FileNo = NSDDataFile.NSD_FILE_NO.File_Master_06
                            .SetMasterDefaltFileNo()
                            FileClassAry(0) = GetType(NSDSystemTable.NSDTbl_ToxicSubstance)
                            .FileType = FileClassAry
                            .FileClass = New NSDSystemTable.NSDTbl_ToxicSubstance
                            .CrLf_FieldNames = "Str_Memo"
                        Case NSDSystemTable.TableNo.Tbl_DisposalMethod
                            StrTblName = "DisposalMethod01"
                            .DataTableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER
                            .CountSpecifyFieldName = StrPub_Field_Name_No
                            .CountSpecifyFieldDispName = "処分方法№" '5桁
                            .FileNo = NSDDataFile.NSD_FILE_NO.File_Master_07
                            .SetMasterDefaltFileNo()
                            FileClassAry(0) = GetType(NSDSystemTable.NSDTbl_DisposalMethod)
                            .FileType = FileClassAry
                            .FileClass = New NSDSystemTable.NSDTbl_DisposalMethod
                            .CrLf_FieldNames = "Str_Memo"
                        Case NSDSystemTable.TableNo.Tbl_Kind
                            StrTblName = "Kind01"
                            .DataTableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER
                            .CountSpecifyFieldName = StrPub_Field_Name_No
                            .CountSpecifyFieldDispName = "種類№" '5桁
                            .FileNo = NSDDataFile.NSD_FILE_NO.File_Master_08
                            .SetMasterDefaltFileNo()
                            FileClassAry(0) = GetType(NSDSystemTable.NSDTbl_Kind)
                            .FileType = FileClassAry
                            .FileClass = New NSDSystemTable.NSDTbl_Kind
                            .CrLf_FieldNames = "Str_Memo"
                        Case NSDSystemTable.TableNo.Tbl_Unit
                            StrTblName = "Unit01"
                            .DataTableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER
                            .CountSpecifyFieldName = StrPub_Field_Name_No
                            .CountSpecifyFieldDispName = "単位№" '5桁
                            .FileNo = NSDDataFile.NSD_FILE_NO.File_Master_09
                            .SetMasterDefaltFileNo()
                            FileClassAry(0) = GetType(NSDSystemTable.NSDTbl_Unit)
                            .FileType = FileClassAry
                            .FileClass = New NSDSystemTable.NSDTbl_Unit
                            .CrLf_FieldNames = "Str_Memo"
                        Case NSDSystemTable.TableNo.Tbl_Bikou
                            StrTblName = "Bikou01"
                            .DataTableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER
                            .CountSpecifyFieldName = StrPub_Field_Name_No
                            .CountSpecifyFieldDispName = "備考№" '5桁
                            .FileNo = NSDDataFile.NSD_FILE_NO.File_Master_10
                            .SetMasterDefaltFileNo()
                            FileClassAry(0) = GetType(NSDSystemTable.NSDTbl_Bikou)
                            .FileType = FileClassAry
                            .FileClass = New NSDSystemTable.NSDTbl_Bikou
                            .CrLf_FieldNames = "Str_Memo"
                        Case NSDSystemTable.TableNo.Tbl_Gyousyu
                            StrTblName = "Gyousyu01"
                            .DataTableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER
                            .CountSpecifyFieldName = StrPub_Field_Name_No
                            .CountSpecifyFieldDispName = "業種№" '5桁
                            .FileNo = NSDDataFile.NSD_FILE_NO.File_Master_11
                            .SetMasterDefaltFileNo()
                            FileClassAry(0) = GetType(NSDSystemTable.NSDTbl_Gyousyu)
                            .FileType = FileClassAry
                            .FileClass = New NSDSystemTable.NSDTbl_Gyousyu
                            .CrLf_FieldNames = "Str_Memo"
                        Case NSDSystemTable.TableNo.Tbl_Denpyou

                            StrTblName = "DenInfo01"
                            .DataTableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_DENPYOU
                            .DataTableDenpyouStyle = NSDDataFile.NSD_DENPYOU_DATA_STYLE.STYLE_ONE_ANY_STYLE_DATA 'スタイルに関係無く、伝票は1レコード
                            .CountSpecifyFieldName = StrPub_Field_Name_JisyaDenpyouNo
                            .CountSpecifyFieldDispName = "自社伝票№"  '10桁
                            .FileNo = NSDDataFile.NSD_FILE_NO.File_DenpyouHead01
                            .SetMasterDefaltFileNo()

                            ' The denpyou table has six record classes; FileType, FileClass and
                            ' FileClassSubName are filled at the same indices 0 to 5, so index n
                            ' in each refers to the same record class.
                            ReDim FileClassAry(5)

                            FileClassAry(0) = GetType(NSDSystemTable.NSDTbl_Manifest_DenpyouKind_Info)
                            FileClassAry(1) = GetType(NSDSystemTable.NSDTbl_Manifest_Wastes_Info)
                            FileClassAry(2) = GetType(NSDSystemTable.NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info)
                            FileClassAry(3) = GetType(NSDSystemTable.NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info)
                            FileClassAry(4) = GetType(NSDSystemTable.NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info)
                            FileClassAry(5) = GetType(NSDSystemTable.NSDTbl_Manifest_ClericalWastes_Info)
                            .FileType = FileClassAry

                            Dim obj(5) As Object
                            Dim arFileSubName(5) As String

                            arFileSubName(0) = "マニフェスト伝票種類情報" : obj(0) = New NSDSystemTable.NSDTbl_Manifest_DenpyouKind_Info
                            arFileSubName(1) = "一般廃棄物管理票(マニフェスト)" : obj(1) = New NSDSystemTable.NSDTbl_Manifest_Wastes_Info
                            arFileSubName(2) = "産業廃棄物管理票(マニフェスト) 直行用" : obj(2) = New NSDSystemTable.NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info
                            arFileSubName(3) = "産業廃棄物管理票(マニフェスト) 積替用" : obj(3) = New NSDSystemTable.NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info
                            arFileSubName(4) = "産業廃棄物管理票(建設関連廃棄物マニフェスト)" : obj(4) = New NSDSystemTable.NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info
                            arFileSubName(5) = "事務系一般廃棄物管理票" : obj(5) = New NSDSystemTable.NSDTbl_Manifest_ClericalWastes_Info

                            .FileClass = obj
                            .FileClassSubName = arFileSubName
                            ' Overrides the 512 set before the Select, for this table only.
                            .OneDataBlockSize = 2048
                            .DenpyouKindFieldName = StrPub_Field_Name_DenpyouKind
                            .DataUseFieldName = Nothing

                        ' The first table number without a case disposes its unused info object
                        ' and ends the whole loop, so no table number after it is registered, even
                        ' one with a case above.
                        Case Else
                            DFileInfo.Dispose()
                            Exit For
                    End Select

                    ' Example: "DenInfo01" becomes "V3_DenInfo01", giving FileName
                    ' "V3_DenInfo01.NSD" and search management file
                    ' "V3_DenInfo01_SManagement.NSD"; the prefixed name is also the base for the
                    ' search key files.
                    StrTblName = "V3_" & StrTblName
                    .FileName = StrTblName & Syocode & Syori
                    .SearchManagementFileName = StrTblName & "_SManagement" & Syocode & Syori
                    ' Only the denpyou table gets its line-break field here, after the switch;
                    ' each master already set "Str_Memo" inside its case.
                    Select Case DnpTblItr
                        Case NSDSystemTable.TableNo.Tbl_Denpyou
                            .CrLf_FieldNames = StrPub_Field_Name_Memo
                    End Select

                    Dim SearchItemAry As NSDSystemTable.NSDSearch_ItemName()
                    ' Item 0 of this array also becomes the unique-key field below, so each table
                    ' must return at least one search item; an empty array throws at
                    ' SearchItemAry(0), which the Catch turns into a False result.
                    SearchItemAry = ClsPub_Table.GetSearchInfoNameItem(DnpTblItr, 0)
                    Dim MemorySearchInfo As New NSDDataFile.NSD_MEMORY_SEARCH_INFO
                    Dim UniqueInfo As NSDDataFile.NSD_UNIQUEDATA_FIELD_INFO = New NSDDataFile.NSD_UNIQUEDATA_FIELD_INFO

                    ' Fills MemorySearchInfo with one key and one display entry per search item;
                    ' both are then copied onto the file info.
                    SetSearchAndHelpInfo(DFileInfo, StrTblName, SearchItemAry, MemorySearchInfo)

                    .SearchInfo = MemorySearchInfo.SearchNameInfo
                    .SearchHelpDispInfo = MemorySearchInfo.SearchDispNameInfo
                    .MemoryOrFileSearch = False

                    '一意検索情報を設定
                    Dim StrUniqueDisp As String = SearchItemAry(0).DispName
                    ' The unique key uses the whole InsideName, while SetSearchAndHelpInfo keeps
                    ' only its first comma-separated field for the display column.
                    Dim StrUniqueSearchName As String = SearchItemAry(0).InsideName

                    UniqueInfo.AddUniqueInfo(DFileInfo, StrUniqueDisp, StrUniqueSearchName)
                    .UniqueDataFieldInfo = UniqueInfo
                End With
                ' NSD_Program_Style values are bit flags, so this tests only the PG_DataOut bit: a
                ' style of 3 (PG_DataWrite Or PG_DataOut) passes, while the default 1 adds nothing
                ' and leaves ClsPub_OutInfoClassList with the two placeholders only.
                If (IntVal_PgStyle And NSD_Program_Style.PG_DataOut) <> 0 Then
                    ' A single-class table adds one output-info entry; a multi-class table such as
                    ' the denpyou table adds an ArrayList with one entry per record class in
                    ' FileType order, which the pattern loop below reads back by the same index.
                    If DFileInfo.FileType.Length = 1 Then
                        ClsPub_Table.ClsPub_OutInfoClassList.Add(ClsPub_Table.GetOutInfoName(DnpTblItr, 0))
                    Else
                        Dim OutClass As New ArrayList
                        For c20 As Integer = 0 To DFileInfo.FileType.Length - 1
                            OutClass.Add(ClsPub_Table.GetOutInfoName(DnpTblItr, c20))
                        Next
                        ClsPub_Table.ClsPub_OutInfoClassList.Add(OutClass)
                    End If
                End If
                ' Records the table's file number under its table number; registration with the
                ' data file comes last, once every property of the info object is set.
                ClsPub_Table.IntPub_TableFileNo(DnpTblItr) = DFileInfo.FileNo
                ClsPub_DataFile.SetFileInfo(DFileInfo)
            Next

            ' Default output patterns are created only when the client data folder exists and the
            ' program style includes PG_DataOut.
            If Mdl_FileFolder.IsFolder(ClsPub_PgInfo.Str_SystemClientDataFolder) = True AndAlso (IntVal_PgStyle And NSD_Program_Style.PG_DataOut) <> 0 Then
                Dim OutInfoFolder As String
                OutInfoFolder = ClsPub_PgInfo.Str_SystemClientDataFolder
                If OutInfoFolder.EndsWith(System.IO.Path.DirectorySeparatorChar) = False Then
                    OutInfoFolder &= System.IO.Path.DirectorySeparatorChar
                End If
                OutInfoFolder &= ClsPub_Table.CstClsStr_OutInfo_FolderName

                ' The index c20 into UseTableName is also the index into ClsPub_OutInfoClassList,
                ' so both must list the tables in the same order, management placeholders
                ' included.
                For c20 As Integer = 0 To ClsPub_DataFile.UseTableName.Count - 1
                    Dim FileIndex As Integer = CInt(CType(ClsPub_DataFile.UseTableName(c20), NSDDataFile.NSD_DataFileInfoName).FileNo)
                    ' Only master and denpyou tables get patterns; tables of any other style are
                    ' skipped.
                    Select Case ClsPub_DataFile.Item(CType(FileIndex, NSDDataFile.NSD_FILE_NO)).DataTableStyle
                        Case NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER, NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_DENPYOU
                        Case Else
                            Continue For
                    End Select

                    ' One pattern list per record class: one for a master table, six for the
                    ' denpyou table.
                    For c10 As Integer = 0 To ClsPub_DataFile.Item(CType(FileIndex, NSDDataFile.NSD_FILE_NO)).FileType.Length - 1
                        Dim FileName As String = ClsPub_Table.GetPattenFileName(FileIndex, c10, Nothing, True)
                        ' A pattern list already on disk is kept; only missing ones are written.
                        If Mdl_FileFolder.IsFile(FileName) = True Then Continue For

                        Using ClsDenpyouPatternInfo As New NSDClass.NSD_OutPatternInfo
                            ' Every default pattern uses the same output-info name with suffix
                            ' "0001"; GetPattenFileName receives the table, record class and this
                            ' name to build the path written below.
                            Dim OutFileName As String = ClsPub_Table.CstClsStr_OutInfo_FileName & "0001"
                            Dim OutFileItemCount As Integer = 0
                            Dim OutFileItemAry As NSDSystemTable.NSDOut_ItemName() = Nothing
                            ' The entry is an ArrayList for multi-class tables and a single
                            ' output-info object otherwise; both branches read Items through late
                            ' binding, since ArrayList elements are typed Object.
                            If TypeOf ClsPub_Table.ClsPub_OutInfoClassList(c20) Is ArrayList Then
                                OutFileItemAry = ClsPub_Table.ClsPub_OutInfoClassList(c20).Item(c10).Items
                            Else
                                OutFileItemAry = ClsPub_Table.ClsPub_OutInfoClassList(c20).Items
                            End If
                            ' Two passes: the first counts items whose DefaultOnOff is True to
                            ' size the array, the second copies those items in their original
                            ' order. Example: 10 items with 4 on give an Items array of length 4;
                            ' with none on, ReDim to -1 leaves an empty array.
                            For c30 As Integer = 0 To OutFileItemAry.Length - 1
                                If OutFileItemAry(c30).DefaultOnOff = True Then OutFileItemCount += 1
                            Next
                            Dim OutFileItemInfo As New NSDSystemTable.NSDOut_ItemNames
                            ReDim OutFileItemInfo.Items(OutFileItemCount - 1)
                            OutFileItemCount = 0
                            For c30 As Integer = 0 To OutFileItemAry.Length - 1
                                If OutFileItemAry(c30).DefaultOnOff = True Then
                                    OutFileItemInfo.Items(OutFileItemCount) = New NSDSystemTable.NSDOut_ItemName
                                    OutFileItemInfo.Items(OutFileItemCount) = OutFileItemAry(c30)
                                    OutFileItemCount += 1
                                End If
                            Next
                            ' The output-info file holds only the default-on items.
                            ClsPub_Table.Write_OutInfo(ClsPub_Table.GetPattenFileName(FileIndex, c10, OutFileName, True), OutFileItemInfo)
                            ' The pattern entry records the full item count,
                            ' OutFileItemAry.Length, not the number selected: 10, not 4, in the
                            ' example above.
                            ClsDenpyouPatternInfo.AddItem("パターン1", OutFileName, OutFileItemAry.Length)

                            ' Written to the path checked for existence above, so on the next run
                            ' this record class is skipped.
                            ClsDenpyouPatternInfo.Write_PatternList(FileName, ClsDenpyouPatternInfo)

                        End Using
                    Next

                Next
            End If
            ' Reached only if no step threw; an exception anywhere above leaves False, and tables
            ' registered before it are not undone here.
            RtnVal = True 'OK

        Catch ex As Exception
        End Try

        Return RtnVal

    End Function

    ''' <summary>
    ''' データファイル、マスター用検索情報を入力された情報を基に設定
    ''' </summary>
    ''' <param name="ClsVal_DataFileInfo"></param>
    ''' <param name="StrVal_FileName"></param>
    ''' <param name="ClsVal_Item"></param>
    ''' <param name="ClsRef_MemorySearchInfo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SetSearchAndHelpInfo(ByVal ClsVal_DataFileInfo As NSDDataFile.NSD_DataFileInfo, _
                                          ByVal StrVal_FileName As String, _
                                          ByVal ClsVal_Item As NSDSystemTable.NSDSearch_ItemName(),
                                          ByRef ClsRef_MemorySearchInfo As NSDDataFile.NSD_MEMORY_SEARCH_INFO) As Boolean
        Dim RtnVal As Boolean = False

        Try
            Dim StrAry_Field() As String = Nothing

            ' One search key per item: item cnt gets its own key file and a display layout in
            ' which it comes first. Example: items A, B, C with cnt 1 give DispNames B, A, C and
            ' key file base & "_Key1.NSD".
            For cnt As Integer = 0 To ClsVal_Item.Length - 1
                Dim KeyInfo As New NSDDataFile.NSD_SEARCH_KEY_SETTING_INFO
                Dim DispNameInfo As New NSDDataFile.NSD_SEARCH_DATA_DISPLAY_NAME_INFO

                With KeyInfo
                    .SearchName = CStr(ClsVal_Item(cnt).DispName.Clone)
                    .SearchKeyNames = CStr(ClsVal_Item(cnt).InsideName.Clone)
                    .SearchKeyDataStyle = CStr(ClsVal_Item(cnt).SearchKeyDataStyle.Clone)
                    .SearchKeyManagementFileName = ClsVal_DataFileInfo.SearchManagementFileName
                    ' The extension is fixed here as ".NSD", so "V3_Unit01" gives
                    ' "V3_Unit01_Key0.NSD" for the first item.
                    .SearchKeyFileName = StrVal_FileName & "_Key" & cnt & ".NSD"
                    .SearchOption = New NSDDataFile.NSD_ADD_SEARCH_KEY_ARGUMENT_OPTION
                    ' Key comparisons ignore case under the current culture.
                    .SearchOption.Int_ComparisonType = StringComparison.CurrentCultureIgnoreCase
                End With
                With DispNameInfo
                    '表示名
                    ReDim .DispNames(ClsVal_Item.Length - 1)
                    ReDim .FieldNames(ClsVal_Item.Length - 1)
                    ReDim .Width(ClsVal_Item.Length - 1)
                    ReDim .MainDispNames(ClsVal_Item.Length - 1)
                    ReDim .SubDispNames(ClsVal_Item.Length - 1)
                    ReDim .DispHelpList(ClsVal_Item.Length - 1)
                    ReDim .HelpListTableNo(ClsVal_Item.Length - 1)
                    ReDim .HelpValueField(ClsVal_Item.Length - 1)


                    ' Each display array is sized to the full item count because every item
                    ' appears once in each layout, the searched item in slot 0.
                    Dim Int_Index As Integer = 0
                    '検索項目を最初に設定
                    .DispNames(Int_Index) = CStr(ClsVal_Item(cnt).DispName.Clone)
                    ' InsideName may list several comma-separated fields; the display column uses
                    ' only the first, while SearchKeyNames above keeps the whole string.
                    StrAry_Field = ClsVal_Item(cnt).InsideName.Split(","c)
                    .FieldNames(Int_Index) = StrAry_Field(0)
                    .Width(Int_Index) = ClsVal_Item(cnt).DispWidth
                    ' Main and sub display names, help table number and help value field are set
                    ' only for the leading column; for the other columns those slots stay Nothing.
                    .MainDispNames(Int_Index) = ClsVal_Item(cnt).MainDispName
                    .SubDispNames(Int_Index) = ClsVal_Item(cnt).SubDispName
                    .DispHelpList(Int_Index) = ClsVal_Item(cnt).DispHelpList
                    .HelpListTableNo(Int_Index) = ClsVal_Item(cnt).HelpListTableNo
                    .HelpValueField(Int_Index) = ClsVal_Item(cnt).HelpValueField

                    'その他を設定
                    For flcnt As Integer = 0 To ClsVal_Item.Length - 1
                        ' Skipping cnt keeps the other items in their original order after the
                        ' leading one; Int_Index is incremented first because slot 0 is already
                        ' filled.
                        If flcnt <> cnt Then
                            Int_Index += 1
                            .DispNames(Int_Index) = CStr(ClsVal_Item(flcnt).DispName.Clone)
                            StrAry_Field = ClsVal_Item(flcnt).InsideName.Split(","c)
                            .FieldNames(Int_Index) = StrAry_Field(0)
                            .Width(Int_Index) = ClsVal_Item(flcnt).DispWidth
                            .DispHelpList(Int_Index) = ClsVal_Item(flcnt).DispHelpList
                        End If
                    Next flcnt
                End With
                ' Appends to the caller's MemorySearchInfo, so entry order matches item order and
                ' the key index in each file name.
                ClsRef_MemorySearchInfo.AddSearchKeyAndDispInfo(KeyInfo, DispNameInfo)
            Next

            ' An empty item array leaves the loop unrun and still returns True; a Nothing array
            ' throws on Length and returns False.
            RtnVal = True 'OK
        Catch ex As Exception
        End Try

        Return RtnVal

    End Function

#Region " 定数定義 "
    ''' <summary>
    ''' Bit-flag values meant to be combined with Or and tested with And; SetFileInfo checks only
    ''' the PG_DataOut bit.
    ''' </summary>
    Public Enum NSD_Program_Style As Integer
        PG_DataWrite = 1
        PG_DataOut = 2
        PG_DataPrint = 4
    End Enum
#End Region
#Region " IInitialize の実装 "

    ''' <summary>
    ''' このクラスが使用しているすべてのリソースを解放します
    ''' </summary>
    ''' <remarks>このメソッドが呼び出された後、他のオブジェクト変数がこの
    ''' オブジェクトの参照を保持している場合でも、プログラムからこのオブ
    ''' ジェクトを呼び出すことはできません。オブジェクトのすべての参照を
    ''' 解放してください。</remarks>
    Public Overridable Sub Dispose() Implements IDisposable.Dispose

        Try
        Catch ex As Exception
        End Try

    End Sub

#End Region
End Class

' Holds program-wide state for the slip-printing program: numeric codes for page pictures and
' manifest styles, shared print, font and manifest objects, and the startup routines.
' Pg_Initialize creates the shared print object when print mode is requested. SetDefaultPgInfo
' works out the ini file names and, when this program's ini does not exist yet, offers to import
' data from an older installation; otherwise it fills defaults and loads the saved settings. The
' import copies the legacy folders and reads the legacy ini. It lets the user pick a new data
' folder, copies the *.NSD files found by SearchFile there with a V3_ prefix, and then rewrites
' the ini and per-style table settings. SearchFile drives an asynchronous file search through
' callbacks and module flags, pumping the message loop until the search ends.
Imports System.IO

Partial Module Mdl_SystemMain
    ''' <summary>
    ''' Picture numbers run from 0 to 9 with no gaps; several kinds come in numbered pairs or sets
    ''' (Wastes 1 to 4, Nonstop and Nonstop2, Transshipment and Transshipment2).
    ''' </summary>
    Private CstIntMdl_PicNo_ManifestWastes_1 As Integer = 0
    Private CstIntMdl_PicNo_ManifestWastes_2 As Integer = 1
    Private CstIntMdl_PicNo_ManifestIndustrialWaste_A_Nonstop As Integer = 2
    Private CstIntMdl_PicNo_ManifestIndustrialWaste_A_Transshipment As Integer = 3
    Private CstIntMdl_PicNo_ManifestIndustrialWaste_Construction_Relation_Waste As Integer = 4
    Private CstIntMdl_PicNo_ManifestWastes_3 As Integer = 5
    Private CstIntMdl_PicNo_ManifestWastes_4 As Integer = 6
    Private CstIntMdl_PicNo_ManifestIndustrialWaste_A_Nonstop2 As Integer = 7
    Private CstIntMdl_PicNo_ManifestIndustrialWaste_A_Transshipment2 As Integer = 8
    Private CstIntMdl_PicNo_ManifestClericalWastes As Integer = 9

    ''' <summary>
    ''' Style codes run from 0 to 5, with 0 meaning unknown. The import in SetDefaultPgInfo loops
    ''' from ManifestWastes to Construction_Relation_Waste, which is 1 to 4, so the clerical style 5
    ''' is outside that loop. Renumbering these values changes that range.
    ''' </summary>
    Public CstIntPub_DStyle_Unknown As Integer = 0
    Public CstIntPub_DStyle_ManifestWastes As Integer = 1
    Public CstIntPub_DStyle_ManifestIndustrialWaste_A_Nonstop As Integer = 2
    Public CstIntPub_DStyle_ManifestIndustrialWaste_A_Transshipment As Integer = 3
    Public CstIntPub_DStyle_ManifestIndustrialWaste_Construction_Relation_Waste As Integer = 4
    Public CstIntPub_DStyle_ManifestClericalWastes As Integer = 5

    '抄票のスタイル
    Public CstIntPub_DStyle_AbridgedEdition_ManifestWastes As Integer = 0
    ''' <summary>
    ''' Abridged-edition codes are a separate numbering that starts at 0 with the ManifestWastes
    ''' entry declared just above. The same number means different styles in the two sets: 1 is
    ''' Nonstop here but ManifestWastes in the CstIntPub_DStyle_ codes.
    ''' </summary>
    Public CstIntPub_DStyle_AbridgedEdition_ManifestIndustrialWaste_A_Nonstop As Integer = 1
    Public CstIntPub_DStyle_AbridgedEdition_ManifestIndustrialWaste_A_Transshipment As Integer = 2
    Public CstIntPub_DStyle_AbridgedEdition_ManifestIndustrialWaste_Construction_Relation_Waste As Integer = 3
    Public CstIntPub_DStyle_AbridgedEdition_ManifestIndustrialWaste_A_Nonstop2 As Integer = 4
    Public CstIntPub_DStyle_AbridgedEdition_ManifestClericalWastes As Integer = 5

    Public ClsPub_NSDPBPS As New NSDPrintOut                        'PBPS用
    Public ClsPub_AllFont As New NSDClass.NSD_FontInfo.NSDFontInfo
    Public ClsPub_CheckFont As New NSDClass.NSD_FontInfo
    ''' <summary>
    ''' Stays Nothing until Pg_Initialize runs with the PG_DataPrint flag, so printing code must run
    ''' after that call.
    ''' </summary>
    Public ClsPub_DenpyouPrint As NSDDenpyouPrint = Nothing
    Public ClsPub_PG_AnyClient As New NSDPGName.NSD_ANY_CLIENT

    '電票読込み用のデータバージョンNo.
    Public IntPub64_DataVersion_Major As Object = 2
    ''' <summary>
    ''' Declared As Object, so the parts are held as boxed Integers; together with the major part
    ''' above they make version 2.0.0.
    ''' </summary>
    Public IntPub64_DataVersion_Minor As Object = 0
    Public IntPub64_DataVersion_Build As Object = 0

    '電票読込み用の設定ファイル格納先パス
    Public StrPub_DenpyouReadDataSettingPath As String = Nothing

    '電票画像作成用の設定ファイルリスト
    Public ClsPub_DenpyouSettingFileList As New NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo


    ''' <summary>
    ''' Bare file names with no folder part.
    ''' </summary>
    Private StrMdl_ClientFileName As String = "ClientInfo.NSD"
    Private StrMdl_PrinterInfoFileName As String = "PrinterInfo.NSD"
    Private StrMdl_DenpyouNoInfoFileName As String = "DenpyouNoInfo.NSD"
    Private StrMdl_ProgramName_KanriIn As String = "KanriIn.exe"
    Private StrMdl_ProgramName_KanriC As String = "Kanri_C.NSD"
    Private StrMdl_KeyListHelp As String = "KeyHelp.NSD"
    ''' <summary>
    ''' BlnCls_SearchStartFlag is True while a search started by SearchFile is running, and
    ''' SearchFile's wait loop ends once it turns False. BlnCls_StopFlag makes both search callbacks
    ''' ask the search to stop and makes SearchFile return False.
    ''' </summary>
    Private BlnCls_SearchStartFlag As Boolean = False
    Private BlnCls_StopFlag As Boolean = False

    Private BlnCls_BackUpRestore_Start As Boolean = False
    Private BlnCls_BackUpRestore_StopCheck As Boolean = False
    Private BlnCls_BackUpRestore_Stop As Boolean = False

    '* Fileクラス関連
    Private IntCls_EventVal_GetFileListOneAdd As NSDFile.FileListEventHandler = Nothing
    ''' <summary>
    ''' The callback delegates are kept in module fields, so they stay referenced for the whole
    ''' asynchronous search that SearchFile starts.
    ''' </summary>
    Private IntCls_EventVal_GetFileListOneFolderEnd As NSDFile.FileListEventHandler = Nothing
    Private IntCls_EventVal_GetFileListEnd As NSDFile.FileListEventHandler = Nothing
    '* Copy
    Private Cls_CopyFileList As ArrayList = Nothing
    Private IntCls_Event_CopyFileDataWrite As NSDFile.NSDCopyFile.FileCopyEventHandler = Nothing
    Private IntCls_Event_CopyFileEnd As NSDFile.NSDCopyFile.FileCopyEventHandler = Nothing
    Private Cls_CopyFileDispControl As New NSDFile.NSD_Asynchronization_DispControl
    '* CheckSum
    Private Cls_FileList As ArrayList = Nothing
    Public ClsPub_Denpyou_PRunInfo As NSDPrinterInfo.RunInfo() = Nothing
    ''' <summary>
    ''' Most manifest kinds get four shared slots here: the manifest object, its data, a table info
    ''' and a file-data table info. Nonstop2 has only the object and its data. All of them start as
    ''' Nothing.
    ''' </summary>
    Public ClsPub_ManifestWastes As NSDManifest.NSDManifest_Wastes = Nothing
    Public ClsPub_ManifestWastes_Data As NSDManifest.NSDManifest_Wastes.Wastes_Data = Nothing
    Public ClsPub_ManifestWastes_DataInfo As NSDSystemTable.NSDTbl_Manifest_Wastes_Info = Nothing
    Public ClsPub_ManifestWastes_FileData As NSDSystemTable.NSDTbl_Manifest_Wastes_Info = Nothing

    Public ClsPub_ManifestIndustrialWaste_A_Nonstop As NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop = Nothing
    Public ClsPub_ManifestIndustrialWaste_A_Nonstop_Data As NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.IndustrialWaste_A_Nonstop_Data = Nothing
    Public ClsPub_ManifestIndustrialWaste_A_Nonstop_DataInfo As NSDSystemTable.NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info = Nothing
    Public ClsPub_ManifestIndustrialWaste_A_Nonstop_FileData As NSDSystemTable.NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info = Nothing

    Public ClsPub_ManifestIndustrialWaste_A_Nonstop2 As NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2 = Nothing
    Public ClsPub_ManifestIndustrialWaste_A_Nonstop2_Data As NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop2.IndustrialWaste_A_Nonstop2_Data = Nothing
    Public ClsPub_ManifestIndustrialWaste_A_Transshipment As NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment = Nothing
    Public ClsPub_ManifestIndustrialWaste_A_Transshipment_Data As NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment.IndustrialWaste_A_Transshipment_Data = Nothing
    Public ClsPub_ManifestIndustrialWaste_A_Transshipment_DataInfo As NSDSystemTable.NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info = Nothing
    Public ClsPub_ManifestIndustrialWaste_A_Transshipment_FileData As NSDSystemTable.NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info = Nothing

    Public ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste As NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste = Nothing
    Public ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_Data As NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste.IndustrialWaste_Construction_Relation_Waste_Data = Nothing
    Public ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_DataInfo As NSDSystemTable.NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info = Nothing
    Public ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_FileData As NSDSystemTable.NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info = Nothing

    Public ClsPub_ManifestClericalWastes As NSDManifest.NSDManifest_ClericalWastes = Nothing
    Public ClsPub_ManifestClericalWastes_Data As NSDManifest.NSDManifest_ClericalWastes.ClericalWastes_Data = Nothing
    Public ClsPub_ManifestClericalWastes_DataInfo As NSDSystemTable.NSDTbl_Manifest_ClericalWastes_Info = Nothing
    Public ClsPub_ManifestClericalWastes_FileData As NSDSystemTable.NSDTbl_Manifest_ClericalWastes_Info = Nothing


    ''' <summary>
    ''' Tests the PG_DataPrint bit with And, so other style bits may be set at the same time. The
    ''' print object is created only when none exists, so repeated calls keep the same instance.
    ''' Exceptions are swallowed.
    ''' </summary>
    Public Sub Pg_Initialize(ByRef Form1 As Form, _
                             ByVal IntVal_PGStyle As Cls_Main_Init.NSD_Program_Style)

        Try

            '伝票印刷用
            If (IntVal_PGStyle And Cls_Main_Init.NSD_Program_Style.PG_DataPrint) <> 0 Then
                If ClsPub_DenpyouPrint Is Nothing Then
                    ClsPub_DenpyouPrint = New NSDDenpyouPrint
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' デフォルトPGの情報
    ''' </summary>
    Public Function SetDefaultPgInfo(ByRef ClsRef_SplashScreen1 As SplashScreen1, _
                                     ByRef ClsRef_PgInfo As ClsSystemMain.NSDPgInfo) As Integer
        ' Returns -2 right after a legacy import, and -1 after the normal load. It returns 0 if an
        ' exception was caught first, because every exception is swallowed and ret keeps its
        ' starting value.
        Dim ret As Integer = 0
        Try
            Dim BlnImportFlag As Boolean = False

            '旧バージョンからの確認と取込み
            Using OldClass As New NSDFile
                Dim StrMyCompanyName As String

                Using OldClass2 As New NSDClass.NSD_DataFolderInfo
                    StrMyCompanyName = OldClass2.GetMyCompanyDataFolder(True)

                    ' The program ini path is the data folder, a separator, then the license name
                    ' if set or else the exe name, plus .In2. For example, license name ABC gives
                    ' the data folder's ABC.In2 and the bare system ini name ABC.NSD.
                    StrPub_ProgramIniFileName = OldClass2.GetDataFolder(True, True) & System.IO.Path.DirectorySeparatorChar
                    If String.IsNullOrEmpty(StrPub_LicenseFileName) = True Then
                        StrPub_ProgramIniFileName &= OldClass.GetMyExeName
                        StrPub_SystemIniFileName = OldClass.GetMyExeName
                    Else
                        StrPub_ProgramIniFileName &= StrPub_LicenseFileName
                        StrPub_SystemIniFileName = StrPub_LicenseFileName
                    End If
                    StrPub_ProgramIniFileName &= ".In2"
                    StrPub_SystemIniFileName &= ".NSD"
                End Using

                '自分用のファイルが存在しない場合
                If OldClass.IsFile(StrPub_ProgramIniFileName) = False Then

                    'データフォルダへのパス取得
                    Dim StrMyDataFolder As String
                    ' Reached only when the program ini file is absent, as on a first run; this
                    ' data folder is the target for the legacy copy.
                    Using OldClass2 As New NSDClass.NSD_DataFolderInfo
                        StrMyDataFolder = OldClass2.GetDataFolder(True, True)
                    End Using

                    Using Cls_B As New NSDFile.NSDCopyFolder

                        Dim BlnOldFoldering As Boolean = False
                        ' Probes four legacy version folders under the company folder in a fixed
                        ' order and stops at the first one that exists; finding any one is enough
                        ' to offer the import.
                        For IntCounter As Integer = 0 To 3
                            Dim Str_NowVer As String = ""
                            Select Case IntCounter
                                Case 0 : Str_NowVer = CstClsStr_SystemNameVer1s
                                Case 1 : Str_NowVer = CstClsStr_SystemNameVer1
                                Case 2 : Str_NowVer = CstClsStr_SystemNameVer2
                                Case 3 : Str_NowVer = CstClsStr_SystemNameVer2s
                            End Select
                            Dim StrImportFolder As String = StrMyCompanyName & Path.DirectorySeparatorChar & Str_NowVer
                            If OldClass.IsFolder(StrImportFolder) = True Then
                                BlnOldFoldering = True
                                Exit For
                            End If
                        Next IntCounter

                        If BlnOldFoldering = True Then
                            Dim StrMessage As String = Nothing

                            '旧バージョンの情報を取込む

                            ClsRef_SplashScreen1.SetInitMessage("VISIBLE OFF")

                            StrMessage = "旧バージョンのデータを検出しました。" & vbNewLine
                            StrMessage &= "データをインポートします。" & vbNewLine
                            StrMessage &= "よろしいですか？"
                            ' Answering No skips the whole import and falls through to the normal
                            ' load with no ini file present.
                            If NSDMsgBox(StrMessage, MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.Yes Then

                                Using OldClass3 As New Dialog_SetDataFolder
                                    Dim BlnRunContinue As Boolean
                                    Dim StrVerFolder As String = ""

                                    Dim StrProgramIniPath As String = ""
                                    Dim StrProgramIniFileName As String
                                    Dim StrOldImportProgramIniFileName As String = ""
                                    Dim StrOldImportSystemIniFileName As String = ""

                                    ' Unlike the probe, this loop does not stop early. Every
                                    ' existing legacy folder is copied into the new data folder
                                    ' with overwrite, so later folders in the order replace files
                                    ' from earlier ones. The last folder that has its own .In2
                                    ' decides which legacy ini is read; if none has one, both
                                    ' names stay empty.
                                    For IntCounter As Integer = 0 To 3
                                        Dim Str_NowVer As String = ""
                                        Select Case IntCounter
                                            Case 0 : Str_NowVer = CstClsStr_SystemNameVer1s
                                            Case 1 : Str_NowVer = CstClsStr_SystemNameVer1
                                            Case 2 : Str_NowVer = CstClsStr_SystemNameVer2
                                            Case 3 : Str_NowVer = CstClsStr_SystemNameVer2s
                                        End Select
                                        Dim StrImportFolder As String = StrMyCompanyName & Path.DirectorySeparatorChar & Str_NowVer
                                        If OldClass.IsFolder(StrImportFolder) = True Then
                                            'データをコピー
                                            CopyFolder(StrImportFolder, StrMyDataFolder, True)

                                            ' The legacy ini is named after its version folder;
                                            ' for example, folder X is expected to hold X.In2.
                                            StrProgramIniFileName = StrImportFolder & Path.DirectorySeparatorChar & Str_NowVer & ".In2"

                                            If OldClass.IsFile(StrProgramIniFileName) = True Then
                                                StrOldImportProgramIniFileName = StrProgramIniFileName
                                                StrOldImportSystemIniFileName = Str_NowVer & ".NSD"
                                            End If

                                        End If
                                    Next IntCounter

                                    ' Starts True so that, when the legacy ini names no existing
                                    ' data folder, the import goes on without the folder dialog or
                                    ' the file copy.
                                    BlnRunContinue = True
                                    ' Reads the legacy settings into ClsRef_PgInfo, which supplies
                                    ' the Str_SystemDataFolder checked next.
                                    ReadProgramIni(StrOldImportProgramIniFileName, StrOldImportSystemIniFileName, ClsRef_PgInfo)

                                    If OldClass.IsFolder(ClsRef_PgInfo.Str_SystemDataFolder) = True Then
                                        ' Cancelling the folder dialog ends the import as a
                                        ' failure.
                                        If OldClass3.ShowDialog = Windows.Forms.DialogResult.OK Then
                                            'データをコピーする

                                            Dim StrCopyPath As String = OldClass.AddLastDirectorySeparatorChar(OldClass3.DataFolder)
                                            Dim StrToPaths() As String
                                            Dim LngNedFreeSpace As Long
                                            Dim LngFreeSpace As Long

                                            BlnRunContinue = True

                                            LngNedFreeSpace = 0
                                            ' Cls_FileList is read as the search leaves it; a
                                            ' missing or empty list means there is nothing to
                                            ' copy, and the import continues.
                                            SearchFile(ClsRef_PgInfo.Str_SystemDataFolder)

                                            If Cls_FileList Is Nothing OrElse Cls_FileList.Count = 0 Then
                                                BlnRunContinue = True
                                            Else

                                                ' Every destination is the chosen folder plus a V3_
                                                ' prefix; for example, Data.NSD becomes V3_Data.NSD
                                                ' there. If any destination already exists, the
                                                ' import stops before anything is copied.
                                                ReDim StrToPaths(0 To Cls_FileList.Count - 1)
                                                For IntCnt As Integer = 0 To Cls_FileList.Count - 1
                                                    ' List items are read late-bound through ArrayList,
                                                    ' so they must expose Length, Name and FullName. The
                                                    ' summed lengths give the space the copy needs.
                                                    LngNedFreeSpace += Cls_FileList(IntCnt).Length

                                                    StrToPaths(IntCnt) = StrCopyPath & "V3_" & Cls_FileList(IntCnt).Name
                                                    If OldClass.IsFile(StrToPaths(IntCnt)) = True Then
                                                        StrMessage = "インポート先にデータが存在します。" & vbNewLine
                                                        StrMessage &= "別のフォルダーを指定してください。"
                                                        NSDMsgBox(StrMessage, MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)

                                                        BlnRunContinue = False
                                                        GoTo SkipImportCopy
                                                    End If
                                                Next

                                                ' Free space is checked once against the total size
                                                ' of all files before any copy, so a drive that is
                                                ' too small stops the import with nothing copied.
                                                LngFreeSpace = OldClass.GetDriveFreeSpace(StrCopyPath)
                                                If LngFreeSpace < LngNedFreeSpace Then
                                                    StrMessage = "インポート先の空き容量がありません。" & vbNewLine
                                                    StrMessage &= "別のドライブを指定してください。"
                                                    NSDMsgBox(StrMessage, MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)

                                                    BlnRunContinue = False
                                                Else
                                                    ' Copies do not overwrite, and the first failure
                                                    ' jumps to the failure handling; files copied before
                                                    ' it are not removed by this loop.
                                                    For IntCnt As Integer = 0 To Cls_FileList.Count - 1
                                                        If fCopyFile(Cls_FileList(IntCnt).FullName, StrToPaths(IntCnt), True) = False Then
                                                            StrMessage = "インポートが失敗しました。" & vbNewLine
                                                            NSDMsgBox(StrMessage, MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)

                                                            BlnRunContinue = False
                                                            GoTo SkipImportCopy
                                                        End If
                                                    Next

                                                    ' The chosen folder is stored on the shared
                                                    ' ClsPub_PgInfo instance.
                                                    ClsPub_PgInfo.Str_SystemDataFolder = StrCopyPath
                                                End If

                                            End If

                                        Else
                                            BlnRunContinue = False
                                        End If
                                    End If
' Every failure path lands here. The program ini and the whole new data folder are deleted, and
' the shared settings object is replaced with a fresh one. Control then goes on to the normal
' default load instead of returning -2.
SkipImportCopy:
                                    If BlnRunContinue = False Then
                                        'Iniファイルを削除し、データフォルダーを消去する
                                        OldClass.DeleteFile(StrPub_ProgramIniFileName)

                                        Dim OldClass_B As New NSDFile.NSDDeleteFolder
                                        Using OldClass_B
                                            OldClass_B.DeleteFolder(StrMyDataFolder)
                                        End Using

                                        ClsPub_PgInfo = Nothing
                                        ClsPub_PgInfo = New ClsSystemMain.NSDPgInfo

                                        GoTo SkipSystemFunctionNo311
                                    End If

                                    ' Client and printer folders are emptied so SetInitDataFolder
                                    ' starts from blank values after the import.
                                    ClsRef_PgInfo.Str_SystemClientDataFolder = ""
                                    ClsRef_PgInfo.Str_SystemPrinterInfoFolder = ""
                                    SetInitDataFolder()

                                    ' The legacy system ini in the data folder is copied to this
                                    ' program's own system ini name in the same folder, without
                                    ' overwrite. For example, X.NSD is copied to ABC.NSD; an
                                    ' existing file of that name is kept.
                                    StrVerFolder = ClsRef_PgInfo.Str_SystemDataFolder & Path.DirectorySeparatorChar & StrOldImportSystemIniFileName
                                    StrProgramIniPath = ClsRef_PgInfo.Str_SystemDataFolder & Path.DirectorySeparatorChar & StrPub_SystemIniFileName
                                    fCopyFile(StrVerFolder, StrProgramIniPath, False)

                                    ' Once the program ini exists at StrPub_ProgramIniFileName,
                                    ' later starts skip this import branch.
                                    WriteProgramIni(ClsPub_PgInfo, StrPub_ProgramIniFileName, StrPub_SystemIniFileName, False)
                                    BlnImportFlag = True

                                    SetInitDataFolder()
                                    If ClsPub_Table Is Nothing Then
                                        ClsPub_Table = New NSDSystemTable
                                    End If

                                    If String.IsNullOrEmpty(ClsPub_PgInfo.Str_SystemDataFolder) = False Then
                                        Using Cls_Init As New Cls_Main_Init
                                            Cls_Init.InitDataFileInfo(ClsPub_PgInfo.Str_SystemDataFolder, ClsPub_PgInfo.Str_SystemClientDataFolder, Cls_Main_Init.NSD_Program_Style.PG_DataWrite)
                                        End Using
                                    End If

                                    Dim Cls_TableWrite As New NSDSystemTableWrite
                                    Cls_TableWrite.Init_InputInfo(Nothing, -1, -1)
                                    ' For each style from 1 to 4, the input settings of table 13
                                    ' are reread and each field's Bln_Multiline flag is set from
                                    ' its field definition. The settings are then written back.
                                    ' Styles with no stored settings are skipped.
                                    For IntStyle As Integer = CstIntPub_DStyle_ManifestWastes To CstIntPub_DStyle_ManifestIndustrialWaste_Construction_Relation_Waste
                                        Dim IntTableNo As Integer = 13
                                        Cls_TableWrite.Read_TableInputInfo(Cls_TableWrite(IntTableNo, IntStyle))
                                        If Cls_TableWrite(IntTableNo, IntStyle) Is Nothing Then
                                            Continue For
                                        End If

                                        For IntItem As Integer = 0 To Cls_TableWrite(IntTableNo, IntStyle).Items.Length - 1
                                            Dim Cls_FieldInfo As NSDSystemTableWrite.NSD_PG_TableFieldInfo = Nothing
                                            Cls_TableWrite.GetTableFieldName(CType(IntTableNo, NSDSystemTable.TableNo), IntItem, Cls_FieldInfo, IntStyle)
                                            Cls_TableWrite(IntTableNo, IntStyle).Items(IntItem).Bln_Multiline = Cls_FieldInfo.Bln_Multiline
                                        Next
                                        Cls_TableWrite.Write_TableInputInfo(Cls_TableWrite(IntTableNo, IntStyle))
                                    Next

                                    ' Image control info is rebuilt for four manifest kinds, each
                                    ' with a newly created info object.
                                    Dim Cls_DenpyoDataInfo As New NSD_DenpyoDataInfo
                                    Dim StrImageFileNames() As String = Cls_DenpyoDataInfo.ReadDenpyouImageFileName()
                                    Dim Cls_KindCtrlInfo As New NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
                                    Init_ManifestWastes(Cls_KindCtrlInfo, StrImageFileNames, False, True)
                                    Cls_KindCtrlInfo = Nothing
                                    Cls_KindCtrlInfo = New NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
                                    Init_ManifestIndustrialWaste_A_Nonstop(Cls_KindCtrlInfo, StrImageFileNames, False, True)
                                    Cls_KindCtrlInfo = Nothing
                                    Cls_KindCtrlInfo = New NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
                                    Init_ManifestIndustrialWaste_A_Transshipment(Cls_KindCtrlInfo, StrImageFileNames, False, True)
                                    Cls_KindCtrlInfo = Nothing
                                    Cls_KindCtrlInfo = New NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
                                    Init_ManifestIndustrialWaste_Construction_Relation_Waste(Cls_KindCtrlInfo, StrImageFileNames, False, True)

                                    ' -2 tells the caller an import happened; the master-count
                                    ' defaults and the normal ini read below do not run on this
                                    ' path.
                                    ret = -2
                                    Return ret
                                End Using
                            End If
                        End If
SkipSystemFunctionNo311:
                    End Using

                End If
            End Using

            ' Defaults for 14 master tables: every entry is enabled with count 5. The Select has
            ' only Case Else, so all indexes 0 to 13 get the same values.
            ReDim ClsRef_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(0 To 14 - 1)
            ReDim ClsRef_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo(0 To 14 - 1)
            For IntCounter As Integer = 0 To ClsRef_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo.Length - 1
                Select Case IntCounter
                    Case Else
                        ClsRef_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo(IntCounter) = True
                        ClsRef_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(IntCounter) = 5
                End Select
            Next

            ' The normal ini is read only when this is not a reset start and no import happened;
            ' its values may replace the defaults just set.
            If BlnPub_ResetStarting = False AndAlso BlnImportFlag = False Then
                ReadProgramIni(StrPub_ProgramIniFileName, StrPub_SystemIniFileName, ClsRef_PgInfo)
            End If

            CheckAndSetDefaultClientDataInfo()

            ' Color strings from the shared settings are converted to Color values on the same
            ' shared object.
            Using Cls_Color As New NSDHtmlColor
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor = Cls_Color.GetColor(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Str_InputTextBackColor)
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TextForColor = Cls_Color.GetColor(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Str_TextForColor)
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor = Cls_Color.GetColor(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Str_TitleForColor)
            End Using
            ' ReDim Preserve keeps any values read from the ini while forcing both arrays back to
            ' indexes 0 to 13. Extra entries are dropped, and added ones come back as 0 and False.
            ReDim Preserve ClsRef_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(0 To 14 - 1)
            ReDim Preserve ClsRef_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo(0 To 14 - 1)

            If ret = 0 Then ret = -1
        Catch ex As Exception

        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Starts a search for *.NSD under the folder with the three module-field callbacks. It then
    ''' waits, pumping Application.DoEvents, until BlnCls_SearchStartFlag turns False or the search
    ''' reports NotRunning. It returns False when the stop flag is set or an exception occurs, and
    ''' True otherwise. A search that fails to start sets the flag False, ends the wait at once, and
    ''' still returns True.
    ''' </summary>
    Private Function SearchFile(ByVal StrVal_Folder As String) As Boolean
        Dim BlnReturn As Boolean = False

        Try
            Using OldClass As New NSDFile
                IntCls_EventVal_GetFileListOneAdd = Nothing
                IntCls_EventVal_GetFileListOneAdd = AddressOf GetFileListOneAdd_Callback
                IntCls_EventVal_GetFileListOneFolderEnd = Nothing
                IntCls_EventVal_GetFileListOneFolderEnd = AddressOf GetFileListOneFolderEnd_Callback
                IntCls_EventVal_GetFileListEnd = Nothing
                IntCls_EventVal_GetFileListEnd = AddressOf GetFileListEnd_Callback

                If OldClass.GetFileList(StrVal_Folder, "*.NSD", True, IntCls_EventVal_GetFileListOneAdd, IntCls_EventVal_GetFileListOneFolderEnd, IntCls_EventVal_GetFileListEnd, False) = False Then
                    OldClass.StopGetFileList = True
                    BlnCls_SearchStartFlag = False
                Else
                    BlnCls_SearchStartFlag = True
                End If

                ' Busy-wait on the calling thread; DoEvents lets the callbacks and the window keep
                ' running while it waits.
                Do While True
                    Application.DoEvents()
                    If BlnCls_SearchStartFlag = False Then
                        Exit Do
                    End If
                    If OldClass.IsGetFileRunning = NSDFile.NSD_File_Run_Style.NotRunning Then
                        Exit Do
                    End If
                Loop

                If BlnCls_StopFlag = True Then
                    Exit Function
                End If

            End Using

            BlnReturn = True
        Catch ex As Exception

        End Try

        Return BlnReturn
    End Function

    ''' <summary>
    ''' Runs for each item found. When BlnCls_StopFlag is set, it sets e.SearchStop to end the
    ''' search, and DoEvents keeps the window responsive.
    ''' </summary>
    Private Sub GetFileListOneAdd_Callback(ByVal sender As Object, ByVal e As NSDFile.NSDFileFolderListEventArgs)

        Try

            '* 検索中止
            If BlnCls_StopFlag = True Then
                e.SearchStop = True
            End If

            Application.DoEvents()

        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Same stop check as GetFileListOneAdd_Callback, run when a folder has been finished.
    ''' </summary>
    Private Sub GetFileListOneFolderEnd_Callback(ByVal sender As Object, ByVal e As NSDFile.NSDFileFolderListEventArgs)
        Try

            '* 検索中止
            If BlnCls_StopFlag = True Then
                e.SearchStop = True
            End If

            Application.DoEvents()
        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' フォルダをサブフォルダごとコピーします
    ''' </summary>
    ''' <param name="StrVal_FromFolder">コピー元フォルダ</param>
    ''' <param name="StrVal_ToFolder">コピー先フォルダ</param>
    ''' <param name="BlnVal_OverWrite">True:同名ファイルを上書き</param>
    Private Sub CopyFolder(ByVal StrVal_FromFolder As String, ByVal StrVal_ToFolder As String, ByVal BlnVal_OverWrite As Boolean)
        ' My.Computer.FileSystem.CopyDirectory creates the target as needed and copies subfolders.
        ' Every exception is swallowed, so callers cannot tell whether the copy happened.
        Try
            My.Computer.FileSystem.CopyDirectory(StrVal_FromFolder, StrVal_ToFolder, BlnVal_OverWrite)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ファイルをコピーします
    ''' </summary>
    ''' <param name="StrVal_FromFile">コピー元ファイル</param>
    ''' <param name="StrVal_ToFile">コピー先ファイル</param>
    ''' <param name="BlnVal_OverWrite">True:上書き</param>
    ''' <returns>True:コピー成功</returns>
    Private Function fCopyFile(ByVal StrVal_FromFile As String, ByVal StrVal_ToFile As String, ByVal BlnVal_OverWrite As Boolean) As Boolean
        ' Returns True only when File.Copy completes; with overwrite False, an existing target
        ' makes it return False.
        Try
            File.Copy(StrVal_FromFile, StrVal_ToFile, BlnVal_OverWrite)
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function
End Module

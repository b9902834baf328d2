' Loads and saves the program's settings as XML, records file-list and file-copy callback results,
' checks that the data folder is usable and how many clients are running, and releases
' module-level objects at shutdown. ReadProgramIni and WriteProgramIni mirror each other over
' three files: the program file, a system-info file inside Str_SystemDataFolder, and a client file
' inside Str_SystemClientDataFolder. Each later file replaces a nested part of the object built
' from the earlier one, so the steps must run in that order. Every read and write shares one retry
' pattern, driven by IntPub_FileReadWriteRetryCount and IntPub_FileReadWriteRetryTime. Failures
' are swallowed, so callers keep their previous values.
Option Strict On
Option Explicit On

Imports NSDFile.NSDFile
Imports System.IO

Partial Module Mdl_SystemMain

    Private Sub GetFileListEnd_Callback(ByVal sender As Object, ByVal e As NSDFile.NSDFile.NSDFileFolderListEventArgs)
        Try
            ' Clone copies the sender's list into a new ArrayList, so later changes to the event's
            ' list do not alter Cls_FileList. The copy is shallow, so the elements are still
            ' shared. Any exception leaves Cls_FileList unchanged.
            Cls_FileList = CType(e.List.Clone, ArrayList)

        Catch ex As Exception

        Finally

        End Try

    End Sub

    Private Sub Event_CopyFileDataWrite_CallBack(ByVal sender As Object, ByVal e As NSDCopyFile.NSDFileCopyEventArgs)
        Try


        Catch ex As Exception

        End Try
    End Sub

    Private Sub Event_CopyFileEnd_CallBack(ByVal sender As Object, ByVal e As NSDCopyFile.NSDFileCopyEventArgs)
        Try

            ' CallbackObj must be the NSDCopyFile that raised the event. If it is any other type,
            ' the CType throws, the catch swallows it, and the display control is not reset.
            With CType(e.CallbackObj, NSDCopyFile)
                .SetControl_Init(Cls_CopyFileDispControl)
            End With

        Catch ex As Exception

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Fills in default help-search settings only when Int_Help_SearchKeyNo has never been
    ''' allocated, for example after a client file that lacked it. When that happens, the string and
    ''' flag arrays are resized and every element is overwritten, even if those arrays already held
    ''' values.
    ''' </summary>
    Private Sub CheckAndSetDefaultClientDataInfo()
        Try
            With ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo
                If .Int_Help_SearchKeyNo Is Nothing = True Then
                    ' ReDim with upper bound 13 gives 14 elements, indexes 0 to 13. Preserve on an
                    ' array that is Nothing simply allocates a new one, so the key-number elements
                    ' keep their type's default value.
                    ReDim Preserve .Int_Help_SearchKeyNo(13)
                    ReDim Preserve .Str_Help_SearchStringNo(13)
                    For i As Integer = 0 To .Str_Help_SearchStringNo.Length - 1
                        .Str_Help_SearchStringNo(i) = "4"
                    Next
                    ReDim Preserve .Bln_Help_AutoStringCheck(13)
                    For i As Integer = 0 To .Bln_Help_AutoStringCheck.Length - 1
                        .Bln_Help_AutoStringCheck(i) = True
                    Next

                End If

            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills ClsRef_PgInfo in three stages. First the program file replaces the whole object. Then
    ''' the system-info file replaces Cls_SystemInfo. Then the client file replaces
    ''' Cls_SystemInfo.Cls_SystemCliantInfo. Any file that is missing or empty leaves the matching
    ''' part as it was. All exceptions end in the outer catch, which skips every stage after the one
    ''' that failed.
    ''' </summary>
    Public Sub ReadProgramIni(ByVal StrVal_PgInfoFileName As String, ByVal StrVal_SystemInfoFileName As String, ByRef ClsRef_PgInfo As ClsSystemMain.NSDPgInfo)
        Try
            Dim RetryFlg As Boolean
            If (String.IsNullOrEmpty(StrVal_PgInfoFileName) = False) AndAlso _
                (File.Exists(StrVal_PgInfoFileName) = True) Then

                Dim BlnFlg_SystemInfo As Boolean = False

                Dim Cls_WKSystemInfo As New ClsSystemMain.NSDPgSystemInfo

                ' Deserializing the program file replaces the whole object, including
                ' Cls_SystemInfo. The existing system info is kept here and put back after the
                ' loop, so system data loaded earlier survives a reread of the program file.
                If ClsRef_PgInfo.Cls_SystemInfo Is Nothing = False Then
                    Cls_WKSystemInfo = ClsRef_PgInfo.Cls_SystemInfo
                    BlnFlg_SystemInfo = True
                End If

                RetryFlg = False

                Dim RetryCnt As Integer
                RetryCnt = 0
                ' Retry pattern used throughout this module. Each failure increments RetryCnt, and
                ' the loop retries only while RetryCnt is still below
                ' IntPub_FileReadWriteRetryCount, sleeping IntPub_FileReadWriteRetryTime
                ' milliseconds before each retry. With a count of 3, the third failure stops the
                ' loop after 3 attempts. With a count of 1 or less, there is a single attempt.
                ' After the last failure, the target keeps its earlier value.
                Do
                    RetryFlg = False
                    Dim objreader As New System.Xml.Serialization.XmlSerializer(GetType(ClsSystemMain.NSDPgInfo))
                    Try
                        Using sr As New System.IO.FileStream(StrVal_PgInfoFileName, IO.FileMode.Open, IO.FileAccess.Read)
                            ' A zero-length file is treated as no data rather than an error.
                            ' ClsRef_PgInfo is left untouched and no retry happens.
                            If sr.Length <> 0 Then
                                ClsRef_PgInfo = DirectCast(objreader.Deserialize(sr), ClsSystemMain.NSDPgInfo)
                            End If
                            sr.Close()
                        End Using
                    Catch ex As Exception
                        RetryCnt += 1
                        If RetryCnt < IntPub_FileReadWriteRetryCount Then
                            RetryFlg = True
                            System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                        End If
                    Finally
                    End Try
                    objreader = Nothing
                Loop While (RetryFlg = True)
                If BlnFlg_SystemInfo = True Then
                    ClsRef_PgInfo.Cls_SystemInfo = Cls_WKSystemInfo
                End If

            End If

            ' The system-info path is built from the folder just read from the program file, so
            ' this stage depends on the first stage having run. A trailing separator is added only
            ' if the folder lacks one, so "C:\Data" and "C:\Data\" resolve to the same file.
            If (String.IsNullOrEmpty(ClsRef_PgInfo.Str_SystemDataFolder) = False) AndAlso (String.IsNullOrEmpty(StrVal_SystemInfoFileName) = False) Then
                Dim StrSystemInfoFile As String

                StrSystemInfoFile = ClsRef_PgInfo.Str_SystemDataFolder
                If StrSystemInfoFile.EndsWith(IO.Path.DirectorySeparatorChar) = False Then
                    StrSystemInfoFile &= IO.Path.DirectorySeparatorChar
                End If
                StrSystemInfoFile &= StrVal_SystemInfoFileName

                If File.Exists(StrSystemInfoFile) Then

                    RetryFlg = False
                    Dim RetryCnt As Integer
                    RetryCnt = 0
                    Do
                        RetryFlg = False
                        Dim objreader As New System.Xml.Serialization.XmlSerializer(GetType(ClsSystemMain.NSDPgSystemInfo))
                        Try
                            Using sr As New System.IO.FileStream(StrSystemInfoFile, IO.FileMode.Open, IO.FileAccess.Read)
                                If sr.Length <> 0 Then
                                    ClsRef_PgInfo.Cls_SystemInfo = DirectCast(objreader.Deserialize(sr), ClsSystemMain.NSDPgSystemInfo)
                                End If
                                sr.Close()
                            End Using
                        Catch ex As Exception
                            RetryCnt += 1
                            If RetryCnt < IntPub_FileReadWriteRetryCount Then
                                RetryFlg = True
                                System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                            End If
                        Finally
                        End Try
                        objreader = Nothing
                    Loop While (RetryFlg = True)
                End If

            End If

            ' The client file name comes from the module-level StrMdl_ClientFileName, not from a
            ' parameter. This stage runs whenever the client folder is set, even when no
            ' system-info name was passed.
            If (String.IsNullOrEmpty(ClsRef_PgInfo.Str_SystemClientDataFolder) = False) Then
                Dim StrSystemInfoFile As String

                StrSystemInfoFile = ClsRef_PgInfo.Str_SystemClientDataFolder
                If StrSystemInfoFile.EndsWith(IO.Path.DirectorySeparatorChar) = False Then
                    StrSystemInfoFile &= IO.Path.DirectorySeparatorChar
                End If
                StrSystemInfoFile &= StrMdl_ClientFileName

                If File.Exists(StrSystemInfoFile) Then

                    RetryFlg = False
                    Dim RetryCnt As Integer
                    RetryCnt = 0
                    Do
                        RetryFlg = False
                        Dim objreader As New System.Xml.Serialization.XmlSerializer(GetType(ClsSystemMain.NSDPgSystemCliantInfo))
                        Try
                            Using sr As New System.IO.FileStream(StrSystemInfoFile, IO.FileMode.Open, IO.FileAccess.Read)
                                If sr.Length <> 0 Then
                                    ' This assigns into Cls_SystemInfo. If no system info was
                                    ' present or loaded at this point, the assignment throws, and
                                    ' the outer catch then skips the color conversion below.
                                    ClsRef_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo = DirectCast(objreader.Deserialize(sr), ClsSystemMain.NSDPgSystemCliantInfo)
                                End If
                                sr.Close()
                            End Using
                        Catch ex As Exception
                            RetryCnt += 1
                            If RetryCnt < IntPub_FileReadWriteRetryCount Then
                                RetryFlg = True
                                System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                            End If
                        Finally
                        End Try
                        objreader = Nothing
                    Loop While (RetryFlg = True)
                End If

            End If

            ' The stored color strings are converted into color values. The conversion reads and
            ' writes the module-wide ClsPub_PgInfo rather than ClsRef_PgInfo, so the results
            ' appear on ClsPub_PgInfo whichever object the caller passed.
            Using ClsHtmlColor As New NSDHtmlColor()
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor = ClsHtmlColor.GetColor(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Str_InputTextBackColor)
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TextForColor = ClsHtmlColor.GetColor(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Str_TextForColor)
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor = ClsHtmlColor.GetColor(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Str_TitleForColor)
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_ChangeBackColor = ClsHtmlColor.GetColor(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Str_ChangeBackColor)
            End Using


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes the same three files that ReadProgramIni reads, in the same order. The file name
    ''' defaults to Mdl_Common.StrPub_ProgramIniFileName. BlnVal_ClientOnly skips only the program
    ''' file. The system-info file is still written whenever both the data folder and
    ''' StrVal_SystemInfoFileName are set.
    ''' </summary>
    Public Sub WriteProgramIni(ByVal ClsVal_PgInfo As ClsSystemMain.NSDPgInfo, _
                               Optional ByVal StrVal_PgInfoFileName As String = Nothing, _
                               Optional ByVal StrVal_SystemInfoFileName As String = Nothing, _
                               Optional ByVal BlnVal_ClientOnly As Boolean = False)

        Try
            Dim RetryFlg As Boolean
            Dim StrWKFileName As String
            Dim StrWKFolderName As String
            Dim Wki As Integer

            StrWKFileName = StrVal_PgInfoFileName
            If String.IsNullOrEmpty(StrWKFileName) = True Then
                StrWKFileName = Mdl_Common.StrPub_ProgramIniFileName
            End If

            StrWKFolderName = StrWKFileName
            ' The folder is everything before the last separator. For example, "C:\App\Pg.xml"
            ' gives "C:\App", which is created if it is absent so that the FileStream below can
            ' open.
            Wki = StrWKFolderName.LastIndexOf(IO.Path.DirectorySeparatorChar)
            If Wki <> -1 Then
                StrWKFolderName = StrWKFolderName.Substring(0, Wki)
            End If

            If Directory.Exists(StrWKFolderName) = False Then
                Directory.CreateDirectory(StrWKFolderName)
            End If

            Dim WKReader As System.Xml.Serialization.XmlSerializer = Nothing

            If BlnVal_ClientOnly = False Then
                RetryFlg = False

                Dim RetryCnt As Integer
                RetryCnt = 0
                Do
                    RetryFlg = False
                    WKReader = New System.Xml.Serialization.XmlSerializer(GetType(ClsSystemMain.NSDPgInfo))

                    Try
                        ' FileMode.Create truncates any existing file. If serialization fails
                        ' partway, the file is left partly written until a retry succeeds.
                        Using sr As New System.IO.FileStream(StrWKFileName, IO.FileMode.Create)
                            WKReader.Serialize(sr, ClsVal_PgInfo)
                            sr.Close()
                        End Using

                    Catch ex As Exception
                        RetryCnt += 1
                        If RetryCnt < IntPub_FileReadWriteRetryCount Then
                            RetryFlg = True
                            System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                        End If
                    Finally
                    End Try
                    WKReader = Nothing
                Loop While (RetryFlg = True)
            End If

            ' Only the program file's folder is created above. Here the data folder is used as it
            ' stands, so a missing folder makes every attempt fail until the retry limit is
            ' reached.
            If (String.IsNullOrEmpty(ClsVal_PgInfo.Str_SystemDataFolder) = False) AndAlso _
                (String.IsNullOrEmpty(StrVal_SystemInfoFileName) = False) Then

                StrWKFileName = ClsVal_PgInfo.Str_SystemDataFolder
                If StrWKFileName.EndsWith(IO.Path.DirectorySeparatorChar) = False Then
                    StrWKFileName &= IO.Path.DirectorySeparatorChar
                End If
                StrWKFileName &= StrVal_SystemInfoFileName

                RetryFlg = False

                Dim RetryCnt As Integer
                RetryCnt = 0
                Do
                    RetryFlg = False
                    WKReader = New System.Xml.Serialization.XmlSerializer(GetType(ClsSystemMain.NSDPgSystemInfo))
                    Try
                        Using sr As New System.IO.FileStream(StrWKFileName, IO.FileMode.Create)
                            WKReader.Serialize(sr, ClsVal_PgInfo.Cls_SystemInfo)
                            sr.Close()
                        End Using
                    Catch ex As Exception
                        RetryCnt += 1
                        If RetryCnt < IntPub_FileReadWriteRetryCount Then
                            RetryFlg = True
                            System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                        End If
                    Finally
                    End Try
                    WKReader = Nothing
                Loop While (RetryFlg = True)

            End If

            ' Saves only the nested client part. ReadProgramIni places this file back under
            ' Cls_SystemInfo.Cls_SystemCliantInfo.
            If (String.IsNullOrEmpty(ClsVal_PgInfo.Str_SystemClientDataFolder) = False) Then

                StrWKFileName = ClsVal_PgInfo.Str_SystemClientDataFolder
                If StrWKFileName.EndsWith(IO.Path.DirectorySeparatorChar) = False Then
                    StrWKFileName &= IO.Path.DirectorySeparatorChar
                End If
                StrWKFileName &= StrMdl_ClientFileName

                RetryFlg = False
                Dim RetryCnt As Integer
                RetryCnt = 0
                Do
                    RetryFlg = False
                    WKReader = New System.Xml.Serialization.XmlSerializer(GetType(ClsSystemMain.NSDPgSystemCliantInfo))
                    Try
                        Using sr As New System.IO.FileStream(StrWKFileName, IO.FileMode.Create)
                            WKReader.Serialize(sr, ClsVal_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo)
                            sr.Close()
                        End Using
                    Catch ex As Exception
                        RetryCnt += 1
                        If RetryCnt < IntPub_FileReadWriteRetryCount Then
                            RetryFlg = True
                            System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                        End If
                    Finally
                    End Try
                    WKReader = Nothing
                Loop While (RetryFlg = True)

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the slip style settings from Str_SystemPrinterInfoFolder plus
    ''' StrMdl_PrinterInfoFileName. An unset folder, a missing file, an empty file, or repeated read
    ''' failures all leave ClsRef_DenpyouStyleInfo as the caller passed it.
    ''' </summary>
    Public Sub ReadDenpyouStyleInfo(ByRef ClsRef_DenpyouStyleInfo As ClsSystemMain.NSDDenpyouStyleInfo)
        Try
            Dim StrWK As String = ClsPub_PgInfo.Str_SystemPrinterInfoFolder
            If String.IsNullOrEmpty(StrWK) = False Then
                If StrWK.EndsWith(IO.Path.DirectorySeparatorChar) = False Then
                    StrWK &= IO.Path.DirectorySeparatorChar
                End If
                StrWK &= StrMdl_PrinterInfoFileName

                Dim RetryFlg As Boolean
                If String.IsNullOrEmpty(StrWK) = False Then
                    If File.Exists(StrWK) Then
                        RetryFlg = False

                        Dim RetryCnt As Integer
                        RetryCnt = 0
                        Do
                            RetryFlg = False
                            Dim objreader As New System.Xml.Serialization.XmlSerializer(GetType(ClsSystemMain.NSDDenpyouStyleInfo))
                            Try
                                Using sr As New System.IO.FileStream(StrWK, IO.FileMode.Open, IO.FileAccess.Read)
                                    If sr.Length <> 0 Then
                                        ' Deserialization replaces the caller's object as a whole.
                                        ' Fields that are absent from the XML take the type's
                                        ' defaults, not the caller's earlier values.
                                        ClsRef_DenpyouStyleInfo = DirectCast(objreader.Deserialize(sr), ClsSystemMain.NSDDenpyouStyleInfo)
                                    End If
                                    sr.Close()
                                End Using
                            Catch ex As Exception
                                RetryCnt += 1
                                If RetryCnt < IntPub_FileReadWriteRetryCount Then
                                    RetryFlg = True
                                    System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                                End If
                            Finally
                            End Try
                            objreader = Nothing
                        Loop While (RetryFlg = True)

                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saves the slip style settings to the path that ReadDenpyouStyleInfo reads, creating the
    ''' printer-info folder first. Unlike the read, there is no check that the folder setting is
    ''' set. If it is Nothing, EndsWith throws and the outer catch ends the method without writing.
    ''' </summary>
    Public Sub WriteDenpyouStyleInfo(ByVal ClsVal_DenpyouStyleInfo As ClsSystemMain.NSDDenpyouStyleInfo)
        Try
            Dim StrWK As String = ClsPub_PgInfo.Str_SystemPrinterInfoFolder
            If StrWK.EndsWith(IO.Path.DirectorySeparatorChar) = False Then
                StrWK &= IO.Path.DirectorySeparatorChar
            End If
            StrWK &= StrMdl_PrinterInfoFileName

            Dim StrWKFolderName As String = StrWK
            Dim Wki As Integer = StrWKFolderName.LastIndexOf(IO.Path.DirectorySeparatorChar)
            If Wki <> -1 Then
                StrWKFolderName = StrWKFolderName.Substring(0, Wki)
            End If

            If Directory.Exists(StrWKFolderName) = False Then
                Directory.CreateDirectory(StrWKFolderName)
            End If

            Dim RetryFlg As Boolean = False
            Dim RetryCnt As Integer = 0
            Do
                RetryFlg = False
                Dim objreader As New System.Xml.Serialization.XmlSerializer(GetType(ClsSystemMain.NSDDenpyouStyleInfo))
                Try
                    ' FileMode.Create overwrites the previous settings file, and each attempt
                    ' starts again from an empty file.
                    Using sr As New System.IO.FileStream(StrWK, IO.FileMode.Create)
                        objreader.Serialize(sr, ClsVal_DenpyouStyleInfo)
                        sr.Close()
                    End Using
                Catch ex As Exception
                    RetryCnt += 1
                    If RetryCnt < IntPub_FileReadWriteRetryCount Then
                        RetryFlg = True
                        System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                    End If
                Finally
                End Try
                objreader = Nothing
            Loop While (RetryFlg = True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the data folder is registered and exists, and the running-client
    ''' check passes or BlnVal_KanriPg is True. IntRef_OkClient reports the client check result and
    ''' keeps the caller's value when that check is never reached.
    ''' </summary>
    Public Function IsSetOkMainDataFolder(ByVal ClsVal_PgInfo As ClsSystemMain.NSDPgInfo, _
                                          Optional ByVal BlnVal_KanriPg As Boolean = False, _
                                          Optional ByRef IntRef_OkClient As NSDPGName.NSD_ANY_CLIENT.NSD_OK_CLIENT_STYLE = _
                                                                            NSDPGName.NSD_ANY_CLIENT.NSD_OK_CLIENT_STYLE.STYLE_NoCheck _
                                         ) As Boolean

        ' Assigning the function name sets the return value, so every Exit Function before the
        ' final assignment returns False.
        IsSetOkMainDataFolder = False

        Try
            If String.IsNullOrEmpty(ClsVal_PgInfo.Str_SystemDataFolder) = True Then
                '未登録
                Exit Function
            End If
            Using ClsFile As New NSDFile.NSDFile()
                If ClsFile.IsFolder(ClsVal_PgInfo.Str_SystemDataFolder) = False Then
                    '存在しない
                    Exit Function
                End If
            End Using
            Try
                With ClsPub_PG_AnyClient
                    Using ClsFile As New NSDFile.NSDFile()
                        ' The client-tracking file lives in the data folder. Its name is "V3_"
                        ' followed by StrMdl_ProgramName_KanriC, so every program using the same
                        ' data folder shares one file.
                        .ClientFile = ClsFile.AddLastDirectorySeparatorChar(ClsVal_PgInfo.Str_SystemDataFolder) & "V3_" & StrMdl_ProgramName_KanriC
                    End Using
                    ' An allowed count of 0 is raised to 1. For example, when Int32_Priority02 is
                    ' 0, one running client is still accepted.
                    .UsedClientCount = ClsPub_PG_RUN_INFO.Int32_Priority02
                    If .UsedClientCount = 0 Then
                        .UsedClientCount = 1
                    End If
                    If .IsOkClient() = False Then
                        '指定数以上起動している時
                        IntRef_OkClient = NSDPGName.NSD_ANY_CLIENT.NSD_OK_CLIENT_STYLE.STYLE_NotUseClient
                        ' With BlnVal_KanriPg set, exceeding the client limit is recorded in
                        ' IntRef_OkClient but does not block the call, which then returns True.
                        If BlnVal_KanriPg = True Then
                            '無視して続行
                        Else
                            Exit Function
                        End If
                    Else
                        IntRef_OkClient = NSDPGName.NSD_ANY_CLIENT.NSD_OK_CLIENT_STYLE.STYLE_OkClient
                    End If
                End With
            Catch ex As Exception

            End Try

            IsSetOkMainDataFolder = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Releases module-level objects at program end. Objects that support it are disposed, and
    ''' every field is then set to Nothing, so a second call finds nothing left to release. All
    ''' steps share one Try, so an exception from any Dispose skips every release after it.
    ''' </summary>
    Public Sub Pg_End_Dispose()
        Try
            If ClsPub_NSDPBPS IsNot Nothing Then
                ClsPub_NSDPBPS.Dispose()
                ClsPub_NSDPBPS = Nothing
            End If
            If ClsPub_AllFont IsNot Nothing Then
                ClsPub_AllFont = Nothing
            End If
            If ClsPub_CheckFont IsNot Nothing Then
                ClsPub_CheckFont.Dispose()
                ClsPub_CheckFont = Nothing
            End If

            If ClsPub_PgInfo IsNot Nothing Then
                ClsPub_PgInfo = Nothing
            End If
            If ClsPub_DenpyouSettingFileList IsNot Nothing Then
                ClsPub_DenpyouSettingFileList = Nothing
            End If

            If ClsPub_Denpyou_PRunInfo IsNot Nothing Then
                ' Each element is cleared before the array itself is released. No Dispose is
                ' called on the elements.
                For i As Integer = 0 To ClsPub_Denpyou_PRunInfo.Length - 1
                    ClsPub_Denpyou_PRunInfo(i) = Nothing
                Next
                ClsPub_Denpyou_PRunInfo = Nothing
            End If

            ' The field qualified with Mdl_Common is released here, and the unqualified
            ' ClsPub_SystemTableWrite is released further down. Each goes through its own null
            ' check, so whichever is reached second is skipped if it is already Nothing.
            If Mdl_Common.ClsPub_SystemTableWrite IsNot Nothing Then
                Mdl_Common.ClsPub_SystemTableWrite.Dispose()
                Mdl_Common.ClsPub_SystemTableWrite = Nothing
            End If
            If Mdl_Common.ClsPub_PgImage IsNot Nothing Then
                Mdl_Common.ClsPub_PgImage.Dispose()
                Mdl_Common.ClsPub_PgImage = Nothing
            End If

            If ClsPub_DenpyouPrint IsNot Nothing Then
                ClsPub_DenpyouPrint.Dispose()
                ClsPub_DenpyouPrint = Nothing
            End If


            ' Only the arrays inside the style info are cleared, and the style object itself is
            ' then dropped. It is not disposed.
            If ClsPub_DenpyouStyleInfo IsNot Nothing Then
                If ClsPub_DenpyouStyleInfo.IntCls_DenpyouStyleNo IsNot Nothing Then
                    ClsPub_DenpyouStyleInfo.IntCls_DenpyouStyleNo = Nothing
                End If
                If ClsPub_DenpyouStyleInfo.StrCls_DenpyouPrinterInfoFolder IsNot Nothing Then
                    For i As Integer = 0 To ClsPub_DenpyouStyleInfo.StrCls_DenpyouPrinterInfoFolder.Length - 1
                        ClsPub_DenpyouStyleInfo.StrCls_DenpyouPrinterInfoFolder(i) = Nothing
                    Next
                End If

                ClsPub_DenpyouStyleInfo = Nothing
            End If

            If ClsPub_Table IsNot Nothing Then
                ClsPub_Table.Dispose()
                ClsPub_Table = Nothing
            End If

            If ClsPub_SystemTableWrite IsNot Nothing Then
                ClsPub_SystemTableWrite.Dispose()
                ClsPub_SystemTableWrite = Nothing
            End If

            If ClsPub_ManifestWastes IsNot Nothing Then
                ClsPub_ManifestWastes.Dispose()
                ClsPub_ManifestWastes = Nothing
            End If
            If ClsPub_ManifestWastes_DataInfo IsNot Nothing Then
                ClsPub_ManifestWastes_DataInfo = Nothing
            End If
            If ClsPub_ManifestWastes_FileData IsNot Nothing Then
                ClsPub_ManifestWastes_FileData = Nothing
            End If

            ' Each manifest form follows the same pattern: the form object is disposed, and its
            ' data-info and file-data fields are only set to Nothing.
            If ClsPub_ManifestIndustrialWaste_A_Nonstop IsNot Nothing Then
                ClsPub_ManifestIndustrialWaste_A_Nonstop.Dispose()
                ClsPub_ManifestIndustrialWaste_A_Nonstop = Nothing
            End If
            If ClsPub_ManifestIndustrialWaste_A_Nonstop_DataInfo IsNot Nothing Then
                ClsPub_ManifestIndustrialWaste_A_Nonstop_DataInfo = Nothing
            End If
            If ClsPub_ManifestIndustrialWaste_A_Nonstop_FileData IsNot Nothing Then
                ClsPub_ManifestIndustrialWaste_A_Nonstop_FileData = Nothing
            End If

            If ClsPub_ManifestIndustrialWaste_A_Transshipment IsNot Nothing Then
                ClsPub_ManifestIndustrialWaste_A_Transshipment.Dispose()
                ClsPub_ManifestIndustrialWaste_A_Transshipment = Nothing
            End If
            If ClsPub_ManifestIndustrialWaste_A_Transshipment_DataInfo IsNot Nothing Then
                ClsPub_ManifestIndustrialWaste_A_Transshipment_DataInfo = Nothing
            End If
            If ClsPub_ManifestIndustrialWaste_A_Transshipment_FileData IsNot Nothing Then
                ClsPub_ManifestIndustrialWaste_A_Transshipment_FileData = Nothing
            End If

            If ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste IsNot Nothing Then
                ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste.Dispose()
                ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste = Nothing
            End If
            If ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_DataInfo IsNot Nothing Then
                ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_DataInfo = Nothing
            End If
            If ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_FileData IsNot Nothing Then
                ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_FileData = Nothing
            End If

            If ClsPub_ManifestIndustrialWaste_A_Nonstop2 IsNot Nothing Then
                ClsPub_ManifestIndustrialWaste_A_Nonstop2.Dispose()
                ClsPub_ManifestIndustrialWaste_A_Nonstop2 = Nothing
            End If
            If ClsPub_ManifestIndustrialWaste_A_Nonstop2_Data IsNot Nothing Then
                ClsPub_ManifestIndustrialWaste_A_Nonstop2_Data = Nothing
            End If

            If ClsPub_ManifestClericalWastes IsNot Nothing Then
                ClsPub_ManifestClericalWastes.Dispose()
                ClsPub_ManifestClericalWastes = Nothing
            End If
            If ClsPub_ManifestClericalWastes_DataInfo IsNot Nothing Then
                ClsPub_ManifestClericalWastes_DataInfo = Nothing
            End If
            If ClsPub_ManifestClericalWastes_FileData IsNot Nothing Then
                ClsPub_ManifestClericalWastes_FileData = Nothing
            End If

            If ClsPub_DataFile IsNot Nothing Then
                ClsPub_DataFile.Dispose()
                ClsPub_DataFile = Nothing
            End If


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Called when no data folder is set. It explains the problem and, if the ledger registration
    ''' program's path is known, offers to launch it. If the path is not known, it shows an error
    ''' message only. It never registers the folder itself.
    ''' </summary>
    Public Sub RunKanriPg()
        Try
            Dim StrKanriPgFName As String = GetKanriPgPathName()
            Dim Res As Windows.Forms.DialogResult
            Dim StrMsg As String = Nothing

            StrMsg = "データ用フォルダが設定されていません。" & vbCrLf

            ' An empty path from GetKanriPgPathName means the program cannot be located, so only
            ' the instruction message with an error icon is shown.
            If String.IsNullOrEmpty(StrKanriPgFName) = False Then
                StrMsg &= "管理台帳登録で先にデータ用フォルダを登録後に起動してください。" & vbCrLf
                StrMsg &= vbCrLf
                StrMsg &= "管理台帳登録を起動します。" & vbCrLf
                StrMsg &= "よろしいですか？"

                Res = NSDMsgBox(StrMsg, _
                                Windows.Forms.MessageBoxButtons.YesNo, _
                                Nothing, _
                                Windows.Forms.MessageBoxIcon.Exclamation, _
                                Windows.Forms.MessageBoxDefaultButton.Button1, _
                                Nothing)
                If Res = Windows.Forms.DialogResult.Yes Then
                    ' Process.Start starts the program and returns at once, without waiting for
                    ' the folder to be registered. Any launch failure is swallowed by the catch
                    ' below.
                    Process.Start(StrKanriPgFName)
                Else
                    Exit Sub
                End If
            Else
                StrMsg &= "管理台帳登録で先にデータ用フォルダを登録後に起動してください。"

                NSDMsgBox(StrMsg, _
                          Windows.Forms.MessageBoxButtons.OK, _
                          Nothing, _
                          Windows.Forms.MessageBoxIcon.Error, _
                          Windows.Forms.MessageBoxDefaultButton.Button1, _
                          Nothing)
            End If

        Catch ex As Exception

        End Try
    End Sub

End Module

' Saves and loads the slip-reading settings as XML, and declares the records and enums that the
' slip screens share. Three Read/Write pairs map three settings classes to fixed file names. Each
' pair wraps an XmlSerializer in a retry loop bounded by IntPub_FileReadWriteRetryCount, pauses
' IntPub_FileReadWriteRetryTime between tries and discards exceptions; on a first start each Read
' deletes its file instead of loading it. Create_DenpyoSettingFileFolder builds the usual folder
' for those files, and ReadDenpyouImageFileName resolves the image paths listed in PicFile.xml.
' GetAutoFileName picks data files by extension, fixed text and an embedded date, indexing the
' sixteen formats that NSD_DenpyouSetting_ReadFileNameInfo lists in a fixed order.
Imports System.Text
Imports System.Xml.Serialization
Imports NSDCalendar
Imports NSDCalendar.NSDateTime
Imports NSDListView
''' <summary>
''' 伝票印刷用の情報クラス
''' </summary>
Public Class NSD_DenpyoDataInfo
    ''' <summary>
    ''' ReadInfo_DenpyouReadData and WriteInfo_DenpyouReadData append this name to the folder when
    ''' they are not given a full path. Both sides must use this same constant, or a file that was
    ''' written is never found again.
    ''' </summary>
    Private CstClsStr_ReadDataInfoFileName As String = "D_ReadDataInfo"
    ''' <summary>
    ''' Name used by the ReadDataFileInfo read/write pair. It differs from D_ReadDataInfo, so both
    ''' files can sit in one folder without overwriting each other.
    ''' </summary>
    Private CstClsStr_ReadDataFileInfo_FileName As String = "D_ReadDataInfoFile"
    ''' <summary>
    ''' Name used by the setting-file list pair. Unlike the other two names, those methods always
    ''' append it, because they have no full-path option.
    ''' </summary>
    Private CstClsStr_DenpyouReadInfo_SettingFileName As String = "D_ReadDataSettingInfo"

    Public Const CstClsStr_NSD_IndustrialWaste_A_Nonstop_Info_DENPYOU_STYLE_OLD As String = "旧様式"
    Public Const CstClsStr_NSD_IndustrialWaste_A_Nonstop_Info_DENPYOU_STYLE_NEW As String = "新様式"

    ''' <summary>
    ''' 伝票読込情報クラスの読込
    ''' </summary>
    ''' <param name="StrVal_PathName">印刷設定ファイルが含まれるフォルダ名</param>
    ''' <param name="ClsRef_DReadDataInfo">伝票読込クラス</param>
    ''' <param name="BlnVal_RestStarting">初回起動時かどうか(True:初回起動時 False:初回起動時ではない)</param>
    ''' <param name="BlnVal_SetPathFullPath">印刷設定ファイルパス指定方法(True:StrVal_PathNameで指定されたパスを読み込むファイルのフルパスとする False:StrVal_PathNameで指定されたフォルダの中に印刷設定ファイルを指定する)</param>
    Public Sub ReadInfo_DenpyouReadData(ByVal StrVal_PathName As String,
                                 ByRef ClsRef_DReadDataInfo As NSD_Denpyo_ReadData_Info,
                                 ByVal BlnVal_RestStarting As Boolean,
                                 Optional ByVal BlnVal_SetPathFullPath As Boolean = False)
        ' Loads NSD_Denpyo_ReadData_Info from XML into the ByRef argument, or deletes the stored
        ' file when called for a first start. If the file is missing, nothing happens and the
        ' caller's object is kept as it was. Every exception is swallowed, including a failure on
        ' the last retry. The caller cannot tell from a return value whether the load worked and
        ' must inspect the object afterwards.
        Try
            Dim StrInputFileFullPath As String = StrVal_PathName

            ' With the default False, the argument is a folder and the fixed name is joined on
            ' with Path.DirectorySeparatorChar; folder F gives F\D_ReadDataInfo. With True, the
            ' argument is used as the file path exactly as passed.
            If BlnVal_SetPathFullPath = False Then
                '伝票読込情報クラス情報を読み込む
                StrInputFileFullPath &= System.IO.Path.DirectorySeparatorChar & CstClsStr_ReadDataInfoFileName
            End If

            ' When the file is missing, both the load and the first-start delete are skipped.
            If System.IO.File.Exists(StrInputFileFullPath) = True Then
                '対象ファイルが存在するなら


                If BlnVal_RestStarting = False Then
                    '初回起動時以外なら
                    'ClassをXMLから読み込む
                    Dim BlnLoop As Boolean
                    Dim IntLoopCnt As Integer

                    BlnLoop = False
                    IntLoopCnt = 0
                    ' Retry scheme shared by every read and write here. Each failed attempt adds
                    ' one to IntLoopCnt and sleeps before the next try, as long as IntLoopCnt
                    ' stays below IntPub_FileReadWriteRetryCount. With a count of 3 the file is
                    ' tried three times. A count of 0 or 1 still gives exactly one attempt,
                    ' because the Do body runs before the Loop While test.
                    Do
                        ' Reset on each pass so that only the Catch branch can ask for another
                        ' pass; a successful pass leaves through Exit Do.
                        BlnLoop = False

                        ' A new serializer is built for each attempt and released in Finally, so a
                        ' failed attempt leaves nothing behind for the next one.
                        Dim NSD_DenpyoPrintSettingInfo_serializer As New Xml.Serialization.XmlSerializer(GetType(NSD_Denpyo_ReadData_Info))
                        Try

                            ' The file is opened read-only with FileMode.Open. A file that was
                            ' removed after the Exists check, or that another process holds
                            ' locked, throws here and goes to the retry branch.
                            Using rfs As New System.IO.FileStream(StrInputFileFullPath,
                                                                 System.IO.FileMode.Open,
                                                                 System.IO.FileAccess.Read)

                                ' When the caller passed Nothing, a default instance is stored in
                                ' the argument before Deserialize runs. If every attempt then
                                ' fails, that empty default instance, not Nothing, is what the
                                ' caller gets back.
                                If ClsRef_DReadDataInfo Is Nothing Then
                                    ClsRef_DReadDataInfo = New NSD_Denpyo_ReadData_Info()
                                End If
                                'デシリアライズする
                                ClsRef_DReadDataInfo = CType(NSD_DenpyoPrintSettingInfo_serializer.Deserialize(rfs), NSD_Denpyo_ReadData_Info)
                                ' Rebuilds the encoding object from the stored code page number.
                                ' WriteInfo_DenpyouReadData copies that number from Cls_Encode
                                ' just before saving, so the number is what carries the encoding
                                ' through the file. An unknown page number throws here after the
                                ' argument already holds the new object, and the attempt counts as
                                ' failed and is retried.
                                ClsRef_DReadDataInfo.Cls_Encode = System.Text.Encoding.GetEncoding(ClsRef_DReadDataInfo.Int_CsvTextEncodePageNo)

                                'ファイルを閉じる
                                rfs.Close()
                            End Using
                            ' Leaving here skips the Catch, so a successful read never sleeps.
                            Exit Do
                        Catch ex As Exception
                            IntLoopCnt += 1
                            ' The test is strict. Once the attempt numbered
                            ' IntPub_FileReadWriteRetryCount fails, BlnLoop stays False and the
                            ' loop ends without another try.
                            If IntLoopCnt < IntPub_FileReadWriteRetryCount Then
                                BlnLoop = True
                                ' Thread.Sleep takes milliseconds, so
                                ' IntPub_FileReadWriteRetryTime is the wait in milliseconds before
                                ' the file is reopened.
                                System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                            End If
                        Finally
                            '後処理
                            NSD_DenpyoPrintSettingInfo_serializer = Nothing
                        End Try
                    Loop While BlnLoop = True
                Else
                    ' On a first start the stored file is deleted rather than read, so values
                    ' saved by an earlier run are dropped. The ByRef argument is left unchanged.
                    Using Cls_NSDFile As New NSDFile
                        'ファイルを削除する
                        Cls_NSDFile.DeleteFile(StrInputFileFullPath)
                    End Using
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' 伝票読込情報クラスの書込
    ''' </summary>
    ''' <param name="StrVal_PathName">印刷設定ファイルが含まれるフォルダ名</param>
    ''' <param name="ClsRef_DReadDataInfo">伝票読込クラス</param>
    ''' <param name="BlnVal_SetPathFullPath">印刷設定ファイルパス指定方法(True:StrVal_PathNameで指定されたパスを読み込むファイルのフルパスとする False:StrVal_PathNameで指定されたフォルダの中に印刷設定ファイルを指定する)</param>
    Public Sub WriteInfo_DenpyouReadData(ByVal StrVal_PathName As String,
                                         ByRef ClsRef_DReadDataInfo As NSD_Denpyo_ReadData_Info,
                                         Optional ByVal BlnVal_SetPathFullPath As Boolean = False)
        ' Writes the argument as XML with the same retry scheme and the same swallowing of errors
        ' as the read. FileMode.Create empties or creates the file before serializing, so a failed
        ' attempt can leave an empty or partial file. Apart from Int_CsvTextEncodePageNo on the
        ' object, nothing the caller holds is changed, although the parameter is ByRef.
        Try
            Dim StrOutputFileFullPath As String = StrVal_PathName

            ' Builds the path the same way as the read, so with the same arguments both methods
            ' name the same file.
            If BlnVal_SetPathFullPath = False Then
                StrOutputFileFullPath &= System.IO.Path.DirectorySeparatorChar & CstClsStr_ReadDataInfoFileName
            End If

            Dim BlnLoop As Boolean
            Dim IntLoopCnt As Integer

            BlnLoop = False
            IntLoopCnt = 0
            Do
                BlnLoop = False

                ' A fresh serializer for each attempt, released in Finally.
                Dim NSD_DenpyoPrintSettingInfo_serializer As New Xml.Serialization.XmlSerializer(GetType(NSD_Denpyo_ReadData_Info))

                Try

                    '作成するXMLファイル名
                    Using wfs As New System.IO.FileStream(StrOutputFileFullPath,
                                                         System.IO.FileMode.Create)
                        'シリアル化し、XMLファイルに保存する

                        ClsRef_DReadDataInfo.Int_CsvTextEncodePageNo = ClsRef_DReadDataInfo.Cls_Encode.CodePage
                        ' Int_CsvTextEncodePageNo has just been set from Cls_Encode.CodePage, so
                        ' the number saved matches the encoding in use and the read can rebuild
                        ' it. If Cls_Encode is Nothing, that assignment throws after the file was
                        ' already created empty, and each retry fails the same way.
                        NSD_DenpyoPrintSettingInfo_serializer.Serialize(wfs, ClsRef_DReadDataInfo)

                        'ファイルを閉じる
                        wfs.Close()

                        ' Exit Do inside the Using block still disposes the stream before the loop
                        ' is left.
                        Exit Do
                    End Using
                Catch ex As Exception
                    IntLoopCnt += 1
                    If IntLoopCnt < IntPub_FileReadWriteRetryCount Then
                        BlnLoop = True
                        System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                    End If
                Finally
                    '後処理
                    NSD_DenpyoPrintSettingInfo_serializer = Nothing
                End Try
            Loop While BlnLoop = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' 伝票読込ファイル情報を読込む
    ''' </summary>
    ''' <param name="StrVal_PathName">印刷設定ファイルが含まれるフォルダ名</param>
    ''' <param name="ClsRef_DReadDataFileInfo">伝票読込ファイル情報</param>
    ''' <param name="BlnVal_RestStarting">初回起動時かどうか(True:初回起動時 False:初回起動時ではない)</param>
    ''' <param name="BlnVal_SetPathFullPath">印刷設定ファイルパス指定方法(True:StrVal_PathNameで指定されたパスを読み込むファイルのフルパスとする False:StrVal_PathNameで指定されたフォルダの中に印刷設定ファイルを指定する)</param>
    Public Sub ReadInfo_DenpyouReadDataFileInfo(ByVal StrVal_PathName As String,
                                                ByRef ClsRef_DReadDataFileInfo As NSD_Denpyou_ReadDataFile_Info,
                                                ByVal BlnVal_RestStarting As Boolean,
                                                Optional ByVal BlnVal_SetPathFullPath As Boolean = False)
        ' Same read-or-delete flow as ReadInfo_DenpyouReadData, here for
        ' NSD_Denpyou_ReadDataFile_Info stored under D_ReadDataInfoFile. There is no encoding
        ' fix-up after the object is deserialized. When the file is missing, the argument keeps
        ' whatever it held before.
        Try
            Dim StrInputFileFullPath As String = StrVal_PathName

            ' Appends D_ReadDataInfoFile, not the D_ReadDataInfo name used by the read-data pair.
            If BlnVal_SetPathFullPath = False Then
                '伝票読込情報クラス情報を読み込む
                StrInputFileFullPath &= System.IO.Path.DirectorySeparatorChar & CstClsStr_ReadDataFileInfo_FileName
            End If

            If System.IO.File.Exists(StrInputFileFullPath) = True Then
                '対象ファイルが存在するなら


                If BlnVal_RestStarting = False Then
                    '初回起動時以外なら
                    'ClassをXMLから読み込む
                    Dim BlnLoop As Boolean
                    Dim IntLoopCnt As Integer

                    BlnLoop = False
                    IntLoopCnt = 0
                    ' Same bounds as the other loops: at most IntPub_FileReadWriteRetryCount
                    ' attempts, and at least one.
                    Do
                        BlnLoop = False

                        Dim NSD_DenpyoPrintSettingInfo_serializer As New Xml.Serialization.XmlSerializer(GetType(NSD_Denpyou_ReadDataFile_Info))
                        Try

                            Using rfs As New System.IO.FileStream(StrInputFileFullPath,
                                                                 System.IO.FileMode.Open,
                                                                 System.IO.FileAccess.Read)

                                ' As in the other reads, a Nothing argument is replaced by a
                                ' default instance. That instance stays in the argument if every
                                ' attempt fails.
                                If ClsRef_DReadDataFileInfo Is Nothing Then
                                    ClsRef_DReadDataFileInfo = New NSD_Denpyou_ReadDataFile_Info()
                                End If
                                'デシリアライズする
                                ClsRef_DReadDataFileInfo = CType(NSD_DenpyoPrintSettingInfo_serializer.Deserialize(rfs), NSD_Denpyou_ReadDataFile_Info)

                                'ファイルを閉じる
                                rfs.Close()
                            End Using
                            Exit Do
                        Catch ex As Exception
                            IntLoopCnt += 1
                            If IntLoopCnt < IntPub_FileReadWriteRetryCount Then
                                BlnLoop = True
                                System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                            End If
                        Finally
                            '後処理
                            NSD_DenpyoPrintSettingInfo_serializer = Nothing
                        End Try
                    Loop While BlnLoop = True
                Else
                    ' First start: the stored file is removed and the argument is not touched.
                    Using Cls_NSDFile As New NSDFile
                        'ファイルを削除する
                        Cls_NSDFile.DeleteFile(StrInputFileFullPath)
                    End Using
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' 伝票読込ファイル情報を書込む
    ''' </summary>
    ''' <param name="StrVal_PathName">印刷設定ファイルが含まれるフォルダ名</param>
    ''' <param name="ClsVal_DReadDataFileInfo">伝票読込ファイル情報</param>
    ''' <param name="BlnVal_SetPathFullPath">印刷設定ファイルパス指定方法(True:StrVal_PathNameで指定されたパスを読み込むファイルのフルパスとする False:StrVal_PathNameで指定されたフォルダの中に印刷設定ファイルを指定する)</param>
    Public Sub WriteInfo_DenpyouReadDataFileInfo(ByVal StrVal_PathName As String,
                                                 ByVal ClsVal_DReadDataFileInfo As NSD_Denpyou_ReadDataFile_Info,
                                                 Optional ByVal BlnVal_SetPathFullPath As Boolean = False)
        ' Serializes the argument as given. It is taken ByVal and no field is set, unlike the
        ' read-data write, which updates the code page first. The file is written to
        ' D_ReadDataInfoFile in the folder or to the full path, replacing any existing file, with
        ' the shared retry scheme. Failures are swallowed.
        Try
            Dim StrOutputFileFullPath As String = StrVal_PathName

            If BlnVal_SetPathFullPath = False Then
                StrOutputFileFullPath &= System.IO.Path.DirectorySeparatorChar & CstClsStr_ReadDataFileInfo_FileName
            End If

            Dim BlnLoop As Boolean
            Dim IntLoopCnt As Integer

            BlnLoop = False
            IntLoopCnt = 0
            Do
                BlnLoop = False

                Dim NSD_DenpyoPrintSettingInfo_serializer As New Xml.Serialization.XmlSerializer(GetType(NSD_Denpyou_ReadDataFile_Info))

                ' FileMode.Create truncates the existing file on each attempt, so a retry starts
                ' from an empty file rather than appending.
                Try
                    '作成するXMLファイル名
                    Using wfs As New System.IO.FileStream(StrOutputFileFullPath,
                                                         System.IO.FileMode.Create)
                        'シリアル化し、XMLファイルに保存する
                        NSD_DenpyoPrintSettingInfo_serializer.Serialize(wfs, ClsVal_DReadDataFileInfo)
                        'ファイルを閉じる
                        wfs.Close()

                        ' Exit Do here still closes the stream through the Using block.
                        Exit Do
                    End Using
                Catch ex As Exception
                    IntLoopCnt += 1
                    If IntLoopCnt < IntPub_FileReadWriteRetryCount Then
                        BlnLoop = True
                        System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                    End If
                Finally
                    '後処理
                    NSD_DenpyoPrintSettingInfo_serializer = Nothing
                End Try
            Loop While BlnLoop = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' イメージファイル名の取得
    ''' </summary>
    Public Function ReadDenpyouImageFileName() As String()
        ' Returns Nothing when PicFile.xml beside the executable is missing or cannot be read
        ' within the retries. Otherwise it returns a copy of the listed names, each rewritten to a
        ' full path where a matching file is found. The order of the entries follows the file.
        Dim StrReturn() As String = Nothing

        Try
            ' The executable's folder is the base both for PicFile.xml and for resolving names
            ' that do not exist as given.
            Dim Cls_FInfo As New System.IO.FileInfo(Windows.Forms.Application.ExecutablePath)
            Dim StrFullFileName As String = Cls_FInfo.Directory.FullName & System.IO.Path.DirectorySeparatorChar & "PicFile.xml"
            Dim Cls_PicFileListInfo As NSD_PicFileListInfo = Nothing

            If System.IO.File.Exists(StrFullFileName) = True Then
                '対象ファイルが存在するなら
                Dim BlnLoop As Boolean
                Dim IntLoopCnt As Integer

                BlnLoop = False
                IntLoopCnt = 0
                Do
                    BlnLoop = False

                    Dim NSD_ClsPicFileNameInfo_serializer As New Xml.Serialization.XmlSerializer(GetType(NSD_PicFileListInfo))

                    Try
                        Using rfs As New System.IO.FileStream(StrFullFileName,
                                                                 System.IO.FileMode.Open,
                                                                 System.IO.FileAccess.Read)

                            ' The default instance is overwritten at once by Deserialize. It only
                            ' matters if Deserialize throws, and in that case StrReturn stays
                            ' Nothing.
                            If Cls_PicFileListInfo Is Nothing Then
                                Cls_PicFileListInfo = New NSD_PicFileListInfo()
                            End If
                            'デシリアライズする
                            Cls_PicFileListInfo = CType(NSD_ClsPicFileNameInfo_serializer.Deserialize(rfs), NSD_PicFileListInfo)

                            ' Cloned so that the path rewriting below works on a separate array.
                            ' If the file has no FNAME entries and Str_FileName is Nothing, this
                            ' line throws, and the retry loop treats it as a failed read.
                            StrReturn = CType(Cls_PicFileListInfo.Str_FileName.Clone, String())

                            'ファイルを閉じる
                            rfs.Close()
                        End Using
                        Exit Do
                    Catch ex As Exception
                        IntLoopCnt += 1
                        If IntLoopCnt < IntPub_FileReadWriteRetryCount Then
                            BlnLoop = True
                            System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                        End If
                    Finally
                        '後処理
                        NSD_ClsPicFileNameInfo_serializer = Nothing
                    End Try
                Loop While BlnLoop = True
            End If

            ' Each entry is resolved in two steps. A path that exists as given is replaced by its
            ' full path; FileInfo takes a relative name against the process's current directory.
            ' Otherwise the name is joined to the executable folder and used if that file exists.
            ' An entry found in neither place is left exactly as read. Example: pic\a.bmp, missing
            ' from the current directory but present under the exe folder, becomes the exe folder
            ' followed by \pic\a.bmp.
            If StrReturn IsNot Nothing Then
                Dim IntLoopCnt As Integer

                For IntLoopCnt = 0 To StrReturn.Length - 1
                    ' An empty or malformed entry makes FileInfo throw. The outer Catch then
                    ' returns the array with that entry and every later entry left unresolved,
                    ' while earlier entries keep their rewritten paths.
                    Dim Cls_FInfo2 As New System.IO.FileInfo(StrReturn(IntLoopCnt))
                    If Cls_FInfo2.Exists = False Then
                        Dim StrFullFileName2 As String = Cls_FInfo.Directory.FullName & System.IO.Path.DirectorySeparatorChar & StrReturn(IntLoopCnt)
                        Dim Cls_FInfo3 As New System.IO.FileInfo(StrFullFileName2)
                        If Cls_FInfo3.Exists = True Then
                            StrReturn(IntLoopCnt) = StrFullFileName2
                        End If
                    Else
                        StrReturn(IntLoopCnt) = Cls_FInfo2.FullName
                    End If
                Next
            End If
        Catch ex As Exception
        End Try

        ' Nothing when no list was loaded. Otherwise the array is returned, whether or not every
        ' entry could be resolved.
        Return StrReturn
    End Function
    ''' <summary>
    ''' 伝票設定ファイルを格納するフォルダ名を作成する
    ''' </summary>
    ''' <returns>作成したフォルダ名</returns>
    Public Function Create_DenpyoSettingFileFolder(Optional ByVal BlnVal_CommonApplicationData As Boolean = True) As String
        ' Builds the path special folder\company\system name\SettingFileInfo and asks
        ' Mdl_FileFolder.CreateFolder to create it. The default True uses the all-users
        ' CommonApplicationData folder. False uses the current user's roaming ApplicationData
        ' folder.
        Dim StrReturn As String = Nothing

        Try
            ' StrPub_SystemName wins when it is set. A Nothing or empty value falls back to
            ' Mdl_FileFolder.GetAppName().
            Dim StrName As String = Mdl_NSDSystemCommonInformation.StrPub_SystemName

            If String.IsNullOrEmpty(StrName) = True Then
                StrName = Mdl_FileFolder.GetAppName()
            End If
            ' CompanyName comes from the assembly's attributes. When it is empty, the assembly
            ' name is used instead, so this segment of the path is not left blank.
            Dim StrName_company As String = My.Application.Info.CompanyName

            If String.IsNullOrEmpty(StrName_company) = True Then
                StrName_company = My.Application.Info.AssemblyName
            End If

            ' Only this flag changes the root. The segments below are the same for both roots, so
            ' the two choices give folders with the same layout.
            If BlnVal_CommonApplicationData = True Then
                StrReturn = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData)
            Else
                StrReturn = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData)
            End If
            ' Example: with company C, system name S and the default flag, the result is the
            ' CommonApplicationData path followed by \C\S\SettingFileInfo.
            StrReturn &= System.IO.Path.DirectorySeparatorChar & StrName_company & System.IO.Path.DirectorySeparatorChar & StrName & System.IO.Path.DirectorySeparatorChar & "SettingFileInfo"
            ' If folder creation throws, the path built so far is still returned, so a caller can
            ' get a path that does not exist. Nothing is returned only when something fails before
            ' this line.
            Mdl_FileFolder.CreateFolder(StrReturn)
        Catch ex As Exception
        End Try

        Return StrReturn
    End Function
    ''' <summary>
    ''' クラスの読込
    ''' </summary>
    ''' <param name="StrVal_PathName">フォルダ名</param>
    ''' <param name="ClsRef_List">読込クラス</param>
    ''' <param name="BlnVal_RestStarting">初回起動時かどうか(True:初回起動時 False:初回起動時ではない)</param>
    Public Sub ReadInfo_DenpyouSettingFileList(ByVal StrVal_PathName As String,
                                               ByRef ClsRef_List As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo,
                                               ByVal BlnVal_RestStarting As Boolean)
        ' Same read-or-delete flow as the other Read methods, for the list of setting files. The
        ' argument is always a folder and D_ReadDataSettingInfo is always appended; there is no
        ' full-path parameter.
        Try
            Dim StrInputFileFullPath As String = StrVal_PathName

            '印刷設定情報クラス情報を読み込む
            StrInputFileFullPath &= System.IO.Path.DirectorySeparatorChar & CstClsStr_DenpyouReadInfo_SettingFileName

            ' When the file is missing, the caller's list is left as passed, which may be Nothing.
            If System.IO.File.Exists(StrInputFileFullPath) = True Then
                '対象ファイルが存在するなら


                If BlnVal_RestStarting = False Then
                    '初回起動時以外なら
                    'ClassをXMLから読み込む
                    Dim BlnLoop As Boolean
                    Dim IntLoopCnt As Integer

                    BlnLoop = False
                    IntLoopCnt = 0
                    ' Same bounded retry as the other reads.
                    Do
                        BlnLoop = False

                        Dim NSD_DenpyoPrintSettingInfo_serializer As New Xml.Serialization.XmlSerializer(GetType(NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo))
                        Try

                            Using rfs As New System.IO.FileStream(StrInputFileFullPath,
                                                                 System.IO.FileMode.Open,
                                                                 System.IO.FileAccess.Read)

                                ' A Nothing list becomes a default instance, with
                                ' IntCls_StartItemNo -1 and no items. The caller keeps that
                                ' instance if every attempt fails.
                                If ClsRef_List Is Nothing Then
                                    ClsRef_List = New NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo()
                                End If
                                'デシリアライズする
                                ClsRef_List = CType(NSD_DenpyoPrintSettingInfo_serializer.Deserialize(rfs), NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo)

                                'ファイルを閉じる
                                rfs.Close()
                            End Using
                            Exit Do
                        Catch ex As Exception
                            IntLoopCnt += 1
                            If IntLoopCnt < IntPub_FileReadWriteRetryCount Then
                                BlnLoop = True
                                System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                            End If
                        Finally
                            '後処理
                            NSD_DenpyoPrintSettingInfo_serializer = Nothing
                        End Try
                    Loop While BlnLoop = True
                Else
                    ' First start: the stored list file is deleted and the argument is not
                    ' touched.
                    Using Cls_NSDFile As New NSDFile
                        'ファイルを削除する
                        Cls_NSDFile.DeleteFile(StrInputFileFullPath)
                    End Using
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' クラスの書込
    ''' </summary>
    ''' <param name="StrVal_PathName">フォルダ名</param>
    ''' <param name="ClsVal_List">書込クラス</param>
    Public Sub WriteInfo_DenpyouSettingFileList(ByVal StrVal_PathName As String,
                                                ByVal ClsVal_List As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo)
        ' Counterpart of ReadInfo_DenpyouSettingFileList. It writes the list to
        ' folder\D_ReadDataSettingInfo, replacing any existing file, with the shared retry scheme
        ' and no error reported to the caller.
        Try
            Dim StrOutputFileFullPath As String = StrVal_PathName

            '印刷設定情報クラス情報を書き込む
            StrOutputFileFullPath &= System.IO.Path.DirectorySeparatorChar & CstClsStr_DenpyouReadInfo_SettingFileName

            Dim IntLoopCnt As Integer

            Dim BlnLoop As Boolean

            BlnLoop = False
            IntLoopCnt = 0
            ' Same loop bounds as the other writes: at most IntPub_FileReadWriteRetryCount
            ' attempts, and at least one.
            Do
                BlnLoop = False

                Dim NSD_DenpyoPrintSettingInfo_serializer As New Xml.Serialization.XmlSerializer(GetType(NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo))
                Try

                    '作成するXMLファイル名
                    Using wfs As New System.IO.FileStream(StrOutputFileFullPath,
                                                         System.IO.FileMode.Create)
                        'シリアル化し、XMLファイルに保存する
                        NSD_DenpyoPrintSettingInfo_serializer.Serialize(wfs, ClsVal_List)
                        'ファイルを閉じる
                        wfs.Close()
                        ' Leaving inside the Using still disposes the stream.
                        Exit Do

                    End Using
                Catch ex As Exception
                    IntLoopCnt += 1
                    If IntLoopCnt < IntPub_FileReadWriteRetryCount Then
                        BlnLoop = True
                        System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                    End If
                Finally
                    '後処理
                    NSD_DenpyoPrintSettingInfo_serializer = Nothing
                End Try
            Loop While BlnLoop = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Root of the setting-file list file. The short XML names NSD_DSFLI, N_00 and N_01 are what
    ''' XmlSerializer matches in stored files, so renaming them stops existing files from loading.
    ''' </summary>
    <XmlRoot("NSD_DSFLI")>
    Public Class NSD_DenpyouSettingFileListInfo
        Implements ICloneable

        ''' <summary>
        ''' Stored as N_00. XmlSerializer leaves the field initializer in place when the element is
        ''' absent, so an older file without it loads as -1.
        ''' </summary>
        <XmlElement("N_00")>
        Public IntCls_StartItemNo As Integer = -1
        ''' <summary>
        ''' XmlElement on an array writes one N_01 element per entry, with no wrapping element
        ''' around them.
        ''' </summary>
        <XmlElement("N_01")>
        Public Cls_ItemList() As NSD_DenpyouSettingFileInfo = Nothing

        ''' <summary>
        ''' MemberwiseClone is shallow. The clone shares the same Cls_ItemList array and entry
        ''' objects, so changing an entry through either copy shows in both.
        ''' </summary>
        Public Function Clone() As Object Implements ICloneable.Clone
            Return Me.MemberwiseClone()
        End Function
    End Class

    ''' <summary>
    ''' One setting-file entry. It holds the display strings for the three data-file selection
    ''' styles, the button captions, the date-check labels and the NDLF extension. It also holds the
    ''' persisted fields that GetAutoFileName reads to choose data files automatically.
    ''' Int_PrinterPatternNo has no XmlElement attribute, so XmlSerializer writes it under its own
    ''' field name.
    ''' </summary>
    <XmlRoot("NSD_D_SFI")>
    Public Class NSD_DenpyouSettingFileInfo
        Implements ICloneable

        ''' <summary>
        ''' 1ファイルを読み込みます。
        ''' </summary>
        Public Const CstStrCls_DataFileStyle_Name_OneFileOnly As String = "1ファイルを読み込みます。"
        ''' <summary>
        ''' 複数ファイルを選択し読み込みます。
        ''' </summary>
        Public Const CstStrCls_DataFileStyle_Name_AnyFileSelect As String = "複数ファイルを選択し読み込みます。"
        ''' <summary>
        ''' 複数ファイルを自動選択し読み込みます。
        ''' </summary>
        Public Const CstStrCls_DataFileStyle_Name_AnyFileAutoSelect As String = "複数ファイルを自動選択し読み込みます。"

        ''' <summary>
        ''' データ読込(&amp;R)
        ''' </summary>
        Public Const CstStrCls_DataRead_ButtonText_0 As String = "データ読込(&R)"
        ''' <summary>
        ''' 複数データ読込(&amp;R)
        ''' </summary>
        Public Const CstStrCls_DataRead_ButtonText_1 As String = "複数データ読込(&R)"
        ''' <summary>
        ''' 複数データ自動読込(&amp;R)
        ''' </summary>
        Public Const CstStrCls_DataRead_ButtonText_2 As String = "複数データ自動読込(&R)"

        ''' <summary>
        ''' 読込印刷(&amp;E)
        ''' </summary>
        Public Const CstStrCls_DataReadAndPrint_ButtonText_0 As String = "読込印刷(&E)"
        ''' <summary>
        ''' 複数読込印刷(&amp;E)
        ''' </summary>
        Public Const CstStrCls_DataReadAndPrint_ButtonText_1 As String = "複数読込印刷(&E)"
        ''' <summary>
        ''' 複数自動読込印刷(&amp;E)
        ''' </summary>
        Public Const CstStrCls_DataReadAndPrint_ButtonText_2 As String = "複数自動読込印刷(&E)"

        ''' <summary>
        ''' ファイル名の先頭から確認します。
        ''' </summary>
        Public Const CstStrCls_DateCheckStyle_Name_Start As String = "ファイル名の先頭から確認します。"
        ''' <summary>
        ''' ファイル名の最後から確認します。
        ''' </summary>
        Public Const CstStrCls_DateCheckStyle_Name_End As String = "ファイル名の最後から確認します。"

        ''' <summary>
        ''' 伝票設定ファイル
        ''' </summary>
        Public Const CstStrCls_DenpyouSettingFileExeName As String = "NDLF"

        ''' <summary>
        ''' 設定ファイル名
        ''' </summary>
        <XmlElement("NAME")>
        Public Str_Name As String = Nothing
        ''' <summary>
        ''' 設定情報ファイル
        ''' </summary>
        <XmlElement("SFNAME")>
        Public Str_SettingInfoFileName As String = Nothing
        ''' <summary>
        ''' データファイル名
        ''' </summary>
        <XmlElement("DFNAME")>
        Public Str_DataFileName As String = Nothing
        ''' <summary>
        ''' 移動先フォルダ
        ''' </summary>
        <XmlElement("MFNAME")>
        Public Str_MoveFolderName As String = Nothing
        ''' <summary>
        ''' 印刷するプリンタの設定パターン
        ''' </summary>
        Public Int_PrinterPatternNo As Integer = 0

        ''' <summary>
        ''' データファイルの選択スタイル
        ''' </summary>
        <XmlElement("DFRINFO")>
        Public Int_DataFileStyle As NSD_DENPYOU_READ_DATA_FILE_STYLE = NSD_DENPYOU_READ_DATA_FILE_STYLE.Style_Read_OneFile

        ''' <summary>
        ''' データファイル内容確認情報 値
        ''' </summary>
        <XmlElement("RFI_F_V")>
        Public Str_ReadFileInfo_Fix_Value As String = Nothing
        ''' <summary>
        ''' データファイル内容確認情報 開始位置
        ''' </summary>
        <XmlElement("RFI_F_SN")>
        Public Int_ReadFileInfo_Fix_StartNo As Integer = 0

        ''' <summary>
        ''' データファイル内容確認情報 日付確認するかどうか
        ''' </summary>
        <XmlElement("RFI_D_C")>
        Public Bln_ReadFileInfo_Date_Contained As Boolean = False
        ''' <summary>
        ''' データファイル内容確認情報 日付 フォーマット番号
        ''' </summary>
        <XmlElement("RFI_D_F")>
        Public Int_ReadFileInfo_Date_Format As Integer = 0
        ''' <summary>
        ''' データファイル内容確認情報 日付 確認番号
        ''' 0:ファイル名の先頭から確認する
        ''' 1:ファイル名の最後から確認する
        ''' </summary>
        <XmlElement("RFI_D_CS")>
        Public Int_ReadFileInfo_Date_CheckStyle As Integer = 0
        ''' <summary>
        ''' データファイル内容確認情報 日付 確認開始位置
        ''' </summary>
        <XmlElement("RFI_D_CSN")>
        Public Int_ReadFileInfo_Date_Check_StartNo As Integer = 0
        ''' <summary>
        ''' データファイル内容確認情報 日付 実行ファイル名
        ''' </summary>
        <XmlElement("RFI_D_EN")>
        Public Str_ReadFileInfo_Date_ExeName As String = Nothing

        ''' <summary>
        ''' Lists the files named by Str_DataFileName through Mdl_FileFolder.GetFileList. It fills
        ''' the ByRef array, in listing order, with the files that pass three optional filters:
        ''' extension, fixed text at a position, and a date inside the name. It returns True when
        ''' the whole list was scanned, even if no file passed and the array is Nothing. It returns
        ''' False when Str_DataFileName is empty, when the listing is Nothing, or when anything
        ''' throws; in that last case the array keeps the files accepted before the error.
        ''' </summary>
        Public Function GetAutoFileName(ByRef StrRef_FileNameList() As String) As Boolean
            Dim BlnReturn As Boolean = False
            ' Created only to look up the date format string by Int_ReadFileInfo_Date_Format. The
            ' outer Finally disposes it whether the scan succeeds or not.
            Dim Cls_DateFormat As New NSD_DenpyouSetting_ReadFileNameInfo
            Try
                Try
                    '初期化
                    StrRef_FileNameList = Nothing

                    '定期ファイル選択の場合
                    Dim StrFileNameList() As String = Nothing
                    ' The result array has just been reset to Nothing, so the caller's old list
                    ' does not survive any return. Only Str_DataFileName varies in the GetFileList
                    ' call; the other arguments are fixed.
                    If String.IsNullOrEmpty(Me.Str_DataFileName) = False Then
                        StrFileNameList = Mdl_FileFolder.GetFileList(Me.Str_DataFileName, FileAttribute.Normal, True, "", False, False)
                    End If

                    If StrFileNameList Is Nothing Then
                        ' Exit Try leaves only the inner Try. BlnReturn stays False, and the outer
                        ' Finally still releases the format list.
                        Exit Try
                    End If

                    Using Cls_NSDFile As New NSDFile

                        Dim StrFolderName As String
                        Dim StrFileName As String
                        Dim StrFileExe As String

                        Dim IntLoopCnt As Integer
                        Dim IntChkStartNo As Integer
                        Dim IntFileNameCnt As Integer

                        Dim StrExeName() As String = Nothing

                        StrFolderName = Nothing
                        StrFileName = Nothing
                        StrFileExe = Nothing
                        ' IntFileNameCnt is reloaded from the array length before each append, so
                        ' its starting value matters only for the first accepted file.
                        IntFileNameCnt = 0
                        IntChkStartNo = 0

                        If String.IsNullOrEmpty(Me.Str_ReadFileInfo_Date_ExeName) = False Then
                            ' A comma list such as csv,txt gives one entry per extension. Entries
                            ' are compared exactly as split, with case ignored, so a space next to
                            ' a comma becomes part of the entry. Empty entries are skipped.
                            StrExeName = Me.Str_ReadFileInfo_Date_ExeName.Split(","c)
                        End If
                        For IntLoopCnt = 0 To StrFileNameList.Length - 1
                            ' Each listed path is split into folder, name and extension parts. The
                            ' filters below test only the name and extension parts, and the full
                            ' listed path is what gets added.
                            Cls_NSDFile.DecompositionFileName(StrFileNameList(IntLoopCnt), StrFolderName, StrFileName, StrFileExe)

                            '拡張子が指定されている場合、チェックを実行する
                            If StrExeName Is Nothing = False Then
                                ' When an extension filter is set, a file whose extension part is
                                ' empty is rejected outright.
                                If String.IsNullOrEmpty(StrFileExe) = True Then
                                    Continue For
                                End If

                                'ファイルと同じ拡張子が存在するか確認する
                                Dim BlnChk As Boolean = False
                                Dim IntCnt As Integer
                                ' The scan does not stop at the first match. BlnChk only records
                                ' that at least one entry matched.
                                For IntCnt = 0 To StrExeName.Length - 1
                                    If String.IsNullOrEmpty(StrExeName(IntCnt)) = False AndAlso
                                       StrFileExe.ToUpper = StrExeName(IntCnt).ToUpper Then
                                        BlnChk = True
                                    End If
                                Next

                                If BlnChk = False Then
                                    Continue For
                                End If
                            End If

                            ' Fixed-text filter. Int_ReadFileInfo_Fix_StartNo is 1-based, and 0 or
                            ' a negative value means the first character. Example: StartNo 3 with
                            ' value AB compares the characters at indexes 2 and 3, so xxAByy
                            ' passes and xxCDyy is skipped. Case is ignored on both sides.
                            If String.IsNullOrEmpty(Me.Str_ReadFileInfo_Fix_Value) = False Then
                                'チェックする文字列がある場合
                                'チェック開始位置を設定する
                                IntChkStartNo = Me.Int_ReadFileInfo_Fix_StartNo
                                If IntChkStartNo > 0 Then
                                    IntChkStartNo -= 1
                                End If
                                If IntChkStartNo < 0 Then
                                    IntChkStartNo = 0
                                End If
                                ' A name too short to hold the value at that position is skipped
                                ' here instead of letting Substring throw and end the scan.
                                If StrFileName.Length < IntChkStartNo + Me.Str_ReadFileInfo_Fix_Value.Length Then
                                    '存在しない文字列をチェックする場合、処理をスキップする
                                    Continue For
                                End If
                                If StrFileName.Substring(IntChkStartNo, Me.Str_ReadFileInfo_Fix_Value.Length).ToUpper <> Me.Str_ReadFileInfo_Fix_Value.ToUpper Then
                                    'チェックする文字列があり、文字列が異なる場合、処理を中断する
                                    Continue For
                                End If
                            End If

                            ' Date filter. The format string only supplies the length of the slice
                            ' to cut; YYYYMMDDHHNNSS gives 14. The slice is then rebuilt piece by
                            ' piece into a year/month/day hour:minute:second string, and the file
                            ' is kept only if IsDate accepts that string.
                            If Me.Bln_ReadFileInfo_Date_Contained = True Then
                                ' The format number indexes the sixteen-entry list directly, so
                                ' only 0 to 15 are valid. Any other number throws here and ends
                                ' the whole scan with False.
                                Dim StrDateFormat As String = CType(Cls_DateFormat.ItemList.Item(Int_ReadFileInfo_Date_Format), NSD_DenpyouSetting_ReadFileNameInfo.NSD_DenpyouSetting_ReadFileNameInfo_Item).Format

                                ' A format longer than the name can never fit, so the file is
                                ' skipped before any position is worked out.
                                If StrDateFormat.Length > StrFileName.Length Then
                                    'ファイル名より長いフォーマットは適用外とする
                                    Continue For
                                End If

                                'チェック開始位置を設定する
                                IntChkStartNo = Me.Int_ReadFileInfo_Date_Check_StartNo
                                ' Position rule. Style 0 reads Int_ReadFileInfo_Date_Check_StartNo
                                ' as 1-based from the start, with 0 or less meaning the first
                                ' character. Style 1 counts back from the end: StartNo 8 on a
                                ' 20-character name gives index 12, which is the last 8
                                ' characters. Any other style uses the number unchanged as a
                                ' 0-based index.
                                Select Case Me.Int_ReadFileInfo_Date_CheckStyle
                                    Case 0
                                        If IntChkStartNo > 0 Then
                                            IntChkStartNo -= 1
                                        End If
                                        If IntChkStartNo < 0 Then
                                            IntChkStartNo = 0
                                        End If
                                    Case 1
                                        IntChkStartNo = StrFileName.Length - Me.Int_ReadFileInfo_Date_Check_StartNo
                                End Select

                                ' Example: format YYYYMMDD, length 8, starting at index 12 needs a
                                ' name of at least 20 characters. A shorter name is skipped.
                                If StrFileName.Length < StrDateFormat.Length + IntChkStartNo Then
                                    '存在しない文字列をチェックする場合、処理をスキップする
                                    Continue For
                                End If

                                ' Only this slice is parsed. Characters of the name before and
                                ' after it are ignored.
                                Dim StrChk As String = StrFileName.Substring(IntChkStartNo, StrDateFormat.Length)
                                Dim StrDateData As String = Nothing

                                '年月日時分秒の解釈
                                Select Case Me.Int_ReadFileInfo_Date_Format
                                    ' Formats 0 to 7 start with a four-digit year and formats 8 to
                                    ' 15 with a two-digit year. How a two-digit year maps to a
                                    ' century is left to IsDate.
                                    Case 0, 1, 2, 3, 4, 5, 6, 7
                                        '年
                                        StrDateData = StrChk.Substring(0, 4)
                                        StrChk = StrChk.Substring(4)
                                    Case 8, 9, 10, 11, 12, 13, 14, 15
                                        '年
                                        StrDateData = StrChk.Substring(0, 2)
                                        StrChk = StrChk.Substring(2)
                                End Select
                                Select Case Me.Int_ReadFileInfo_Date_Format
                                    ' These are the formats whose pattern puts hyphens between
                                    ' year, month and day. If a hyphen is missing where one is
                                    ' expected, the file is rejected rather than parsed further.
                                    Case 1, 2, 4, 5, 7, 9, 10, 12, 13, 15
                                        If StrChk.StartsWith("-") = False Then
                                            '"-"以外の文字が来た場合、項目が異なるものとみなす
                                            Continue For
                                        End If
                                        StrChk = StrChk.Substring(1)
                                End Select
                                '月
                                StrDateData &= "/" & StrChk.Substring(0, 2)
                                StrChk = StrChk.Substring(2)
                                Select Case Me.Int_ReadFileInfo_Date_Format
                                    Case 1, 2, 4, 5, 7, 9, 10, 12, 13, 15
                                        If StrChk.StartsWith("-") = False Then
                                            '"-"以外の文字が来た場合、項目が異なるものとみなす
                                            Continue For
                                        End If
                                        StrChk = StrChk.Substring(1)
                                End Select
                                '日
                                StrDateData &= "/" & StrChk.Substring(0, 2)
                                StrChk = StrChk.Substring(2)
                                Select Case Me.Int_ReadFileInfo_Date_Format
                                    ' Only formats 1, 4, 9 and 12 have a space between the date
                                    ' and the time.
                                    Case 1, 4, 9, 12
                                        If StrChk.StartsWith(" ") = False Then
                                            '" "以外の文字が来た場合、項目が異なるものとみなす
                                            Continue For
                                        End If
                                        StrChk = StrChk.Substring(1)
                                End Select
                                Select Case Me.Int_ReadFileInfo_Date_Format
                                    ' Hour and minute exist only in formats 0 to 5 and 8 to 13.
                                    ' The date-only formats 6, 7, 14 and 15 stop after the day.
                                    Case 0, 1, 2, 3, 4, 5, 8, 9, 10, 11, 12, 13
                                        '時
                                        StrDateData &= " "
                                        StrDateData &= StrChk.Substring(0, 2)
                                        StrChk = StrChk.Substring(2)
                                        '分
                                        StrDateData &= ":" & StrChk.Substring(0, 2)
                                        StrChk = StrChk.Substring(2)
                                End Select
                                Select Case Me.Int_ReadFileInfo_Date_Format
                                    ' Seconds exist only in formats 0, 1, 2, 8, 9 and 10. Example
                                    ' for format 1: a slice shaped YYYY-MM-DD HHNNSS is rebuilt as
                                    ' YYYY/MM/DD HH:NN:SS before the IsDate test.
                                    Case 0, 1, 2, 8, 9, 10
                                        '秒
                                        StrDateData &= ":" & StrChk.Substring(0, 2)
                                End Select
                                ' IsDate parses with the current culture. A slice that has the
                                ' right shape but digits out of range, such as month 13, fails
                                ' here and the file is skipped.
                                If IsDate(StrDateData) = False Then
                                    Continue For
                                End If
                            End If

                            '処理を通過したファイルは読み込みファイルに追加する
                            If StrRef_FileNameList IsNot Nothing Then
                                ' Appends by growing the array one slot at a time. On the first
                                ' hit the count is 0, so ReDim makes a one-element array; after
                                ' that the count is the current length, so each accepted path goes
                                ' at the end, in listing order.
                                IntFileNameCnt = StrRef_FileNameList.Length
                            End If
                            ReDim Preserve StrRef_FileNameList(IntFileNameCnt)
                            StrRef_FileNameList(IntFileNameCnt) = StrFileNameList(IntLoopCnt)
                            IntFileNameCnt += 1
                        Next
                    End Using

                    ' Reached only when the full list was scanned without an exception. That
                    ' includes the case where no file passed.
                    BlnReturn = True
                Catch ex As Exception
                End Try
            Finally
                ' Runs after an exception too, so the format list is released on every path out of
                ' the method.
                Cls_DateFormat.Dispose()
                Cls_DateFormat = Nothing
            End Try


            Return BlnReturn
        End Function

        ''' <summary>
        ''' Every field of this class is a string, number, Boolean or enum. The shallow
        ''' MemberwiseClone therefore gives a copy that can be changed without affecting the
        ''' original.
        ''' </summary>
        Public Function Clone() As Object Implements System.ICloneable.Clone
            Return Me.MemberwiseClone()
        End Function

        ''' <summary>
        ''' Stored as the XML text 0, 1 or 2, matching the numeric values. GetAutoFileName does not
        ''' read Int_DataFileStyle; it only checks the filter fields.
        ''' </summary>
        <XmlType("E_NSD_D_R_D_FILE_STYLE")>
        Public Enum NSD_DENPYOU_READ_DATA_FILE_STYLE
            ''' <summary>
            ''' 通常読込時に使用するデータファイルを指定します
            ''' </summary>
            <XmlEnum("0")>
            Style_Read_OneFile = 0

            ''' <summary>
            ''' 通常読込時に使用するデータファイルを複数選択し指定します
            ''' </summary>
            <XmlEnum("1")>
            Style_Read_Select_AnyFile = 1

            ''' <summary>
            ''' 通常読込時に使用するデータファイルを自動で複数選択し指定します
            ''' </summary>
            <XmlEnum("2")>
            Style_Read_Auto_AnyFile = 2
        End Enum
    End Class

    ''' <summary>
    ''' Holds the sixteen file-name date formats in a fixed order. A position in ItemList is the
    ''' number stored in Int_ReadFileInfo_Date_Format, and the Select Case blocks in GetAutoFileName
    ''' depend on that same numbering. Reordering or inserting entries would change how saved
    ''' settings are read. The constructor also records the longest format and name lengths.
    ''' </summary>
    Public Class NSD_DenpyouSetting_ReadFileNameInfo
        Implements IDisposable

        ''' <summary>
        ''' 読込フォーマット情報
        ''' </summary>
        Public Class NSD_DenpyouSetting_ReadFileNameInfo_Item
            ''' <summary>
            ''' One format entry: the pattern text, whose length sets the slice size in
            ''' GetAutoFileName, and its label.
            ''' </summary>
            Private StrCls_Format As String = Nothing
            Private StrCls_DispName As String = Nothing

            ''' <summary>
            ''' Stores both strings as given. Nothing is accepted for either.
            ''' </summary>
            Public Sub New(ByVal StrVal_Format As String, ByVal StrVal_Name As String)
                Try
                    StrCls_Format = StrVal_Format
                    StrCls_DispName = StrVal_Name
                Catch ex As Exception
                End Try
            End Sub

            ''' <summary>
            ''' フォーマット情報
            ''' </summary>
            Public Property Format As String
                Get
                    Return StrCls_Format
                End Get
                Set(value As String)
                    StrCls_Format = value
                End Set
            End Property

            ''' <summary>
            ''' フォーマット名
            ''' </summary>
            Public Property Name As String
                Get
                    Return StrCls_DispName
                End Get
                Set(value As String)
                    StrCls_DispName = value
                End Set
            End Property

            ''' <summary>
            ''' 表示文字列
            ''' </summary>
            Public ReadOnly Property Display As String
                Get
                    ' Example: format YYYYMMDD with name 年月日 shows as YYYYMMDD (年月日).
                    Return String.Format("{0} ({1})", Me.Format, Me.Name)
                End Get
            End Property
        End Class

        ''' <summary>
        ''' データリスト
        ''' </summary>
        Private Cls_ItemList As System.Collections.ArrayList = Nothing

        ''' <summary>
        ''' Filled by the constructor. The longest pattern is YYYY-MM-DD HHNNSS, so the value is 17.
        ''' </summary>
        Private IntCls_MaxFormatLength As Integer = 0
        ''' <summary>
        ''' Also filled by the constructor. The longest label is 年-月-日 時分秒, which is 9 characters.
        ''' </summary>
        Private IntCls_MaxDispNameLength As Integer = 0

        Public Sub New()
            Try
                ' In a new instance the list field is still Nothing at this point, so it is
                ' created here.
                If Cls_ItemList Is Nothing Then
                    Cls_ItemList = New System.Collections.ArrayList
                End If

                Dim IntCnt As Integer = 0
                Dim StrFormat As String = Nothing
                Dim StrFormatName As String = Nothing

                'データ格納
                '初期化
                IntCls_MaxFormatLength = 0
                IntCls_MaxDispNameLength = 0

                ' Indexes 0 to 7 use a four-digit year, and 8 to 15 repeat the same separators and
                ' time parts with a two-digit year. Entry n+8 is entry n with YY in place of YYYY.
                For IntCnt = 0 To 15 Step 1
                    Select Case IntCnt
                        Case 0
                            StrFormat = "YYYYMMDDHHNNSS"
                            StrFormatName = "年月日時分秒"
                        Case 1
                            StrFormat = "YYYY-MM-DD HHNNSS"
                            StrFormatName = "年-月-日 時分秒"
                        Case 2
                            StrFormat = "YYYY-MM-DDHHNNSS"
                            StrFormatName = "年-月-日時分秒"
                        Case 3
                            StrFormat = "YYYYMMDDHHNN"
                            StrFormatName = "年月日時分"
                        Case 4
                            StrFormat = "YYYY-MM-DD HHNN"
                            StrFormatName = "年-月-日 時分"
                        Case 5
                            StrFormat = "YYYY-MM-DDHHNN"
                            StrFormatName = "年-月-日時分"
                        Case 6
                            StrFormat = "YYYYMMDD"
                            StrFormatName = "年月日"
                        Case 7
                            StrFormat = "YYYY-MM-DD"
                            StrFormatName = "年-月-日"


                        Case 8
                            StrFormat = "YYMMDDHHNNSS"
                            StrFormatName = "年月日時分秒"
                        Case 9
                            StrFormat = "YY-MM-DD HHNNSS"
                            StrFormatName = "年-月-日 時分秒"
                        Case 10
                            StrFormat = "YY-MM-DDHHNNSS"
                            StrFormatName = "年-月-日時分秒"
                        Case 11
                            StrFormat = "YYMMDDHHNN"
                            StrFormatName = "年月日時分"
                        Case 12
                            StrFormat = "YY-MM-DD HHNN"
                            StrFormatName = "年-月-日 時分"
                        Case 13
                            StrFormat = "YY-MM-DDHHNN"
                            StrFormatName = "年-月-日時分"
                        Case 14
                            StrFormat = "YYMMDD"
                            StrFormatName = "年月日"
                        Case 15
                            StrFormat = "YY-MM-DD"
                            StrFormatName = "年-月-日"
                    End Select

                    ' Items are added in loop order, so the ItemList index equals the Case number.
                    Cls_ItemList.Add(New NSD_DenpyouSetting_ReadFileNameInfo_Item(StrFormat, StrFormatName))

                    ' Running maximums over all sixteen entries.
                    If IntCls_MaxFormatLength < StrFormat.Length Then IntCls_MaxFormatLength = StrFormat.Length
                    If IntCls_MaxDispNameLength < StrFormatName.Length Then IntCls_MaxDispNameLength = StrFormatName.Length
                Next
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Empties the list and drops it. After this, ItemList returns Nothing and any lookup
        ''' throws, which is why GetAutoFileName disposes only after its scan. A second call does
        ''' nothing.
        ''' </summary>
        Public Overridable Overloads Sub Dispose() Implements IDisposable.Dispose
            Try
                If Cls_ItemList IsNot Nothing Then
                    Cls_ItemList.Clear()
                    Cls_ItemList = Nothing
                End If
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' データリスト
        ''' </summary>
        Public Property ItemList As System.Collections.ArrayList
            Get
                ' Returns the live list, not a copy. The setter replaces the list without
                ' recomputing MaxFormatLength or MaxNameLength.
                Return Cls_ItemList
            End Get
            Set(value As System.Collections.ArrayList)
                Cls_ItemList = value
            End Set
        End Property

        ''' <summary>
        ''' フォーマットリストの最大長
        ''' </summary>
        Public Property MaxFormatLength As Integer
            Get
                ' The setters of MaxFormatLength and MaxNameLength overwrite the stored value.
                ' Nothing here recomputes either value from the list afterwards.
                Return IntCls_MaxFormatLength
            End Get
            Set(value As Integer)
                IntCls_MaxFormatLength = value
            End Set
        End Property

        ''' <summary>
        ''' フォーマット名の最大長
        ''' </summary>
        Public Property MaxNameLength As Integer
            Get
                Return IntCls_MaxDispNameLength
            End Get
            Set(value As Integer)
                IntCls_MaxDispNameLength = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Layout of PicFile.xml as read by ReadDenpyouImageFileName: an NSD_PIC_FILE root holding one
    ''' FNAME element for each image path, in the order the paths are returned.
    ''' </summary>
    <XmlRoot("NSD_PIC_FILE")>
    Public Class NSD_PicFileListInfo
        <XmlElement("FNAME")>
        Public Str_FileName() As String
    End Class

    ''' <summary>
    ''' 項目情報クラス(伝票読込新)
    ''' </summary>
    <XmlRoot("NSDDDInfo_II")>
    Public Class ItemInfo
        Implements ICloneable

        ''' <summary>
        ''' 項目ID
        ''' </summary>
        <XmlIgnore>
        Private IntCls_ID As Integer = -1
        ''' <summary>
        ''' コントロールインデックス番号
        ''' </summary>
        <XmlIgnore>
        Private IntCls_Index As Integer = -1
        ''' <summary>
        ''' コントロールスタイル
        ''' </summary>
        <XmlIgnore>
        Private IntCls_CtrlStyle As NSD_D_DDI_ITEM_CTRL_STYLE = NSD_D_DDI_ITEM_CTRL_STYLE.Style_Nothing


        ''' <summary>
        ''' 項目名
        ''' </summary>
        <XmlIgnore>
        Private StrCls_Name As String = Nothing
        ''' <summary>
        ''' データ情報(CSVデータ)
        ''' </summary>
        <XmlIgnore>
        Private StrCls_Data As String = Nothing

        ''' <summary>
        ''' データ情報(確定データ 主に読込用)
        ''' </summary>
        <XmlIgnore>
        Private ObjCls_Data As Object = Nothing

        ''' <summary>
        ''' サンプルデータ情報
        ''' </summary>
        <XmlIgnore>
        Private StrCls_SampleData As String = Nothing

        ''' <summary>
        ''' Persisted through the I00 to I04 properties, which read and write the private fields. ID
        ''' and CtrlIndex default to -1 and CtrlStyle to Style_Nothing. XmlSerializer keeps these
        ''' defaults when an element is missing from the file.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("I00")>
        Public Property ID As Integer
            Get
                Return IntCls_ID
            End Get
            Set(value As Integer)
                IntCls_ID = value
            End Set
        End Property
        <System.Xml.Serialization.XmlElement("I01")>
        Public Property Name As String
            Get
                Return StrCls_Name
            End Get
            Set(value As String)
                StrCls_Name = value
            End Set
        End Property
        ''' <summary>
        ''' 項目名（DisplayMember の効かない一覧でも項目名を表示する）
        ''' </summary>
        Public Overrides Function ToString() As String
            ' Returns Nothing when Name was never set.
            Return StrCls_Name
        End Function
        <System.Xml.Serialization.XmlElement("I02")>
        Public Property SampleData As String
            Get
                Return StrCls_SampleData
            End Get
            Set(value As String)
                StrCls_SampleData = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElement("I03")>
        Public Property CtrlIndex As Integer
            Get
                Return IntCls_Index
            End Get
            Set(value As Integer)
                IntCls_Index = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElement("I04")>
        Public Property CtrlStyle As NSD_D_DDI_ITEM_CTRL_STYLE
            Get
                Return IntCls_CtrlStyle
            End Get
            Set(value As NSD_D_DDI_ITEM_CTRL_STYLE)
                IntCls_CtrlStyle = value
            End Set
        End Property

        ''' <summary>
        ''' Marked XmlIgnore, so after a load Data is Nothing until code assigns it again.
        ''' </summary>
        <XmlIgnore>
        Public Property Data As Object
            Get
                Return ObjCls_Data
            End Get
            Set(value As Object)
                ObjCls_Data = value
            End Set
        End Property

        ''' <summary>
        ''' Shallow copy. If Data holds a reference-type object, the clone and the original share
        ''' it.
        ''' </summary>
        Public Function Clone() As Object Implements ICloneable.Clone
            Return Me.MemberwiseClone()
        End Function
    End Class

    ''' <summary>
    ''' 特定の入力による項目内容変化設定情報(伝票読込新)
    ''' </summary>
    <XmlRoot("NSD_DDI_DCI")>
    Public Class NSD_DDI_DataChangeInfo
        Implements ICloneable

        ''' <summary>
        ''' The list of change rules, written as repeated I01 elements. Clone copies only the array
        ''' reference, so both copies share the same rule objects.
        ''' </summary>
        <XmlElement("I01")>
        Public Cls_ItemList() As NSD_DDI_DCI_Item = Nothing

        Public Function Clone() As Object Implements System.ICloneable.Clone
            Return Me.MemberwiseClone()
        End Function
    End Class

    ''' <summary>
    ''' 特定の入力による項目内容変化設定情報(伝票読込新)
    ''' </summary>
    <XmlRoot("NSDDDI_DCII")>
    Public Class NSD_DDI_DCI_Item
        Implements ICloneable

        ''' <summary>
        ''' One change rule. I01 (fixed value), I02 (conditions), I03 (auto-calc flag), I04 and I05
        ''' (item-number lists) are persisted. The XmlIgnore fields are runtime state only and are
        ''' not kept through a save and load.
        ''' </summary>
        <XmlElement("I01")>
        Public Str_FixValue As String = Nothing
        ''' <summary>
        ''' 変更情報を設定する(画面表示用)
        ''' </summary>
        <XmlIgnore>
        Public Bln_SetConditions As Boolean = True
        <XmlElement("I02")>
        Public Cls_Conditions() As NSD_DDI_DCI_Item_Conditions = Nothing
        <XmlElement("I04")>
        Public Int_AddItemNoList() As Integer
        <XmlElement("I05")>
        Public Int_DivisionItemNoList() As Integer

        <XmlElement("I03")>
        Public Bln_AutoCalc As Boolean = False
        ''' <summary>
        ''' Runtime-only auto-calculation arrays, all XmlIgnore. They are Nothing after every load
        ''' until code fills them.
        ''' </summary>
        <XmlIgnore>
        Public Int_AutoCalcSourceIndexNo() As Integer
        <XmlIgnore>
        Public Int_AutoCalcItemIndex() As Integer '演算を行う項目のインデックス番号
        <XmlIgnore>
        Public Int_AutoCalcItemFormulaNo() As NSD_D_DDI_ITEM_FormulaNo '演算を行う項目の作用
        <XmlIgnore>
        Public Str_AutoCalcItemValue() As String '演算を行う項目の作用先

        ''' <summary>
        ''' Runtime flag, default False, not saved.
        ''' </summary>
        <XmlIgnore>
        Public Bln_TextBox_TextChanged As Boolean = False


        ''' <summary>
        ''' Shallow copy. The arrays are shared, so setting an element through the clone changes the
        ''' original too.
        ''' </summary>
        Public Function Clone() As Object Implements System.ICloneable.Clone
            Return Me.MemberwiseClone()
        End Function
    End Class

    ''' <summary>
    ''' 特定の入力による項目内容変化設定情報(伝票読込新)
    ''' </summary>
    <XmlRoot("NSDDDI_DCIIC")>
    Public Class NSD_DDI_DCI_Item_Conditions
        Implements ICloneable

        ''' <summary>
        ''' One condition: C01 is the value, C02 the comparison kind, C03 the change number and C04
        ''' the value to apply.
        ''' </summary>
        <XmlElement("C01")>
        Public Str_Value As String = Nothing
        <XmlElement("C02")>
        Public Int_FormulaNo As NSD_D_DDI_FORMULA_NO = NSD_D_DDI_FORMULA_NO.NO_Equal
        ''' <summary>
        ''' Defaults to -1. A file that lacks C03 also loads as -1, because XmlSerializer keeps the
        ''' initializer.
        ''' </summary>
        <XmlElement("C03")>
        Public Int_Change_No As Integer = -1
        <XmlElement("C04")>
        Public Str_ChangeValue As String = Nothing

        ''' <summary>
        ''' All fields are strings or values, so this shallow copy can be changed without affecting
        ''' the original.
        ''' </summary>
        Public Function Clone() As Object Implements System.ICloneable.Clone
            Return Me.MemberwiseClone()
        End Function
    End Class

    ''' <summary>
    ''' 伝票種類ごとのコントロール管理情報(伝票読込新)
    ''' </summary>
    Public Class NSD_DenpyouKindCtrlInfo
        Implements IDisposable

        ''' <summary>
        ''' 伝票の種類
        ''' </summary>
        Public Str_Name As String = Nothing
        ''' <summary>
        ''' 伝票種類
        ''' </summary>
        Public Int_Kind As NSD_DENPYOU_KIND

        ''' <summary>
        ''' グループボックス情報
        ''' </summary>
        Public Cls_GB As GroupBox = Nothing
        ''' <summary>
        ''' 対象のテキストボックス
        ''' </summary>
        Public Cls_TextBox() As NSDTextBox = Nothing
        ''' <summary>
        ''' 対象のテキストボックスリスト情報(自動計算用)
        ''' </summary>
        Public Cls_TextBoxList As ArrayList = Nothing

        ''' <summary>
        ''' 対象のチェックボックス
        ''' </summary>
        Public Cls_CheckBox() As NSDCheckBox = Nothing

        ''' <summary>
        ''' 全てのコントロールのリスト情報
        ''' </summary>
        Public Cls_CtrlList As ArrayList = Nothing

        ''' <summary>
        ''' ファイル情報(全てファイルリストが含まれる)
        ''' </summary>
        Public Cls_Read_FileInfo As NSD_Denpyo_ReadData_Info = Nothing
        ''' <summary>
        ''' 初期状態のファイル情報(初期状態から中身が変化しない)
        ''' </summary>
        Public Cls_Read_InitFileInfo As NSD_Denpyo_ReadData_Info = Nothing
        ''' <summary>
        ''' 伝票設定情報
        ''' </summary>
        Public Cls_DenpyouData_ItemInfo() As NSD_DenpyoDataInfo.ItemInfo = Nothing

        ''' <summary>
        ''' 読み込んだデータ
        ''' </summary>
        Public Cls_ReadData As ArrayList = Nothing

        ''' <summary>
        ''' 読み込んだファイル名
        ''' </summary>
        Public Cls_ReadDataFileName As ArrayList = Nothing
        ''' <summary>
        ''' コントロール移動情報
        ''' </summary>
        Public Cls_CtrlMoveInfo As NSDControlMove.NSD_C_MoveInfo = Nothing

        ''' <summary>
        ''' 実行情報
        ''' </summary>
        Public Cls_RunInfo As NSDPrinterInfo.RunInfo = Nothing

        ''' <summary>
        ''' 自社伝票CSV番号(読込時に使用)
        ''' </summary>
        Public IntCls_JisyaDenpyouNo_TextBoxIndex As Integer = -1

        ''' <summary>
        ''' 日付(自動判断用)
        ''' </summary>
        Public IntCls_SetDay_TextBoxIndex As Integer = -1
        Public IntCls_SetDay2_TextBoxIndex As Integer = -1

        ''' <summary>
        ''' イメージファイルのファイル番号
        ''' </summary>
        Public IntCls_FileNo As Int32 = -1

        ''' <summary>
        ''' CSVデータ
        ''' </summary>
        Public ObjCls_DataClassObject As Object = Nothing

        ''' <summary>
        ''' プリンタ情報フォルダ
        ''' </summary>
        Public Str_PrinterInformationFolder As String = Nothing

        ''' <summary>
        ''' プリント用の処理をするイベント
        ''' </summary>
        Public Int_Instance_Event_PrintPage As System.Drawing.Printing.PrintPageEventHandler = Nothing
        ''' <summary>
        ''' プリントプレビュー表示前に処理を行う場合、行う処理を記述する(コントロールの中身を変更するときは利用)
        ''' </summary>
        Public Int_Instance_Event_PrintPreviewShow As NSDClass.NSD_PrinterInfo.NSDPrintPreviewShow = Nothing

        ''' <summary>
        ''' プリンタ設定情報
        ''' </summary>
        Public Cls_Printer_SettingInfoList() As NSDPrinterInfo.SettingInfo = Nothing

        ''' <summary>
        ''' 伝票位置判断に使用する線の色+余白を含めた伝票の大きさ(外枠の位置)
        ''' </summary>
        Public Cls_PPI_List() As NSDPrinterPrintInfo.NSD_P_LayoutInfo = Nothing
        ''' <summary>
        ''' 伝票位置判断に使用する線の色+余白を含めた伝票の大きさ(外枠の位置)
        ''' </summary>
        Public Cls_PPI_InitData As NSDPrinterPrintInfo.NSD_P_LayoutInfo = Nothing
        ''' <summary>
        ''' 伝票位置判断に使用する線の色+余白を含めた伝票の大きさ(外枠の位置)
        ''' </summary>
        Public Cls_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo = Nothing

        ''' <summary>
        ''' 伝票情報
        ''' </summary>
        Public Str_DenpyoReadStructureInfoInformationFolder As String = Nothing

        ''' <summary>
        ''' 伝票レイアウトファイル名
        ''' </summary>
        Public Str_DenpyoReadDataLayoutFileName As String = Nothing

        Public Sub New()
            Try
            Catch ex As Exception
            End Try
        End Sub
        ''' <summary>
        ''' Releases the controls of one slip kind. Text boxes, check boxes and Cls_CtrlMoveInfo are
        ''' disposed. The group box, file info, item infos, run info, event handlers, printer
        ''' settings and layouts are only set to Nothing. The two ArrayLists are emptied without
        ''' disposing their contents. Each handled member is checked for Nothing first, so calling
        ''' Dispose again does nothing further.
        ''' </summary>
        Public Overridable Overloads Sub Dispose() Implements IDisposable.Dispose
            Try
                If Cls_GB IsNot Nothing Then
                    Cls_GB = Nothing
                End If
                If Cls_TextBox IsNot Nothing Then
                    Dim IntLoopCnt As Integer

                    ' Disposing a text box destroys its control, so these boxes cannot be used
                    ' after Dispose even if other code still holds them.
                    For IntLoopCnt = 0 To Cls_TextBox.Length - 1
                        If Cls_TextBox(IntLoopCnt) IsNot Nothing Then
                            Cls_TextBox(IntLoopCnt).Dispose()
                            Cls_TextBox(IntLoopCnt) = Nothing
                        End If
                    Next
                    Cls_TextBox = Nothing
                End If
                If Cls_TextBoxList IsNot Nothing Then
                    Cls_TextBoxList.Clear()
                    Cls_TextBoxList = Nothing
                End If

                If Cls_CheckBox IsNot Nothing Then
                    Dim IntLoopCnt As Integer

                    For IntLoopCnt = 0 To Cls_CheckBox.Length - 1
                        If Cls_CheckBox(IntLoopCnt) IsNot Nothing Then
                            Cls_CheckBox(IntLoopCnt).Dispose()
                            Cls_CheckBox(IntLoopCnt) = Nothing
                        End If
                    Next
                    Cls_CheckBox = Nothing
                End If

                If Cls_CtrlList IsNot Nothing Then
                    Cls_CtrlList.Clear()
                    Cls_CtrlList = Nothing
                End If

                If Cls_Read_FileInfo IsNot Nothing Then
                    Cls_Read_FileInfo = Nothing
                End If

                ' ItemInfo does not implement IDisposable, so clearing each slot and dropping the
                ' array is all that is done.
                If Cls_DenpyouData_ItemInfo IsNot Nothing Then
                    Dim IntLoopCnt As Integer

                    For IntLoopCnt = 0 To Cls_DenpyouData_ItemInfo.Length - 1
                        If Cls_DenpyouData_ItemInfo(IntLoopCnt) IsNot Nothing Then
                            Cls_DenpyouData_ItemInfo(IntLoopCnt) = Nothing
                        End If
                    Next
                    Cls_DenpyouData_ItemInfo = Nothing
                End If

                If Cls_ReadData IsNot Nothing Then
                    Cls_ReadData.Clear()
                    Cls_ReadData = Nothing
                End If

                If Cls_ReadDataFileName IsNot Nothing Then
                    Cls_ReadDataFileName.Clear()
                    Cls_ReadDataFileName = Nothing
                End If
                ' The only member here, besides the text and check boxes, that is disposed rather
                ' than just set to Nothing.
                If Cls_CtrlMoveInfo IsNot Nothing Then
                    Cls_CtrlMoveInfo.Dispose()
                    Cls_CtrlMoveInfo = Nothing
                End If

                If Cls_RunInfo IsNot Nothing Then
                    Cls_RunInfo = Nothing
                End If

                If Int_Instance_Event_PrintPage IsNot Nothing Then
                    Int_Instance_Event_PrintPage = Nothing
                End If

                If Int_Instance_Event_PrintPreviewShow IsNot Nothing Then
                    Int_Instance_Event_PrintPreviewShow = Nothing
                End If

                If Cls_Printer_SettingInfoList IsNot Nothing Then
                    Dim IntLoopCnt As Integer

                    For IntLoopCnt = 0 To Cls_Printer_SettingInfoList.Length - 1
                        If Cls_Printer_SettingInfoList(IntLoopCnt) IsNot Nothing Then
                            Cls_Printer_SettingInfoList(IntLoopCnt) = Nothing
                        End If
                    Next
                    Cls_Printer_SettingInfoList = Nothing
                End If

                If Cls_PPI_List IsNot Nothing Then
                    Dim IntLoopCnt As Integer

                    For IntLoopCnt = 0 To Cls_PPI_List.Length - 1
                        If Cls_PPI_List(IntLoopCnt) IsNot Nothing Then
                            Cls_PPI_List(IntLoopCnt) = Nothing
                        End If
                    Next
                    Cls_PPI_List = Nothing
                End If

                If Cls_PPI_InitData IsNot Nothing Then
                    Cls_PPI_InitData = Nothing
                End If
                If Cls_PPI IsNot Nothing Then
                    Cls_PPI = Nothing
                End If
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' 伝票の名前
        ''' </summary>
        Public Property Name As String
            Get
                ' Name reads and writes the public Str_Name field, so the two always hold the same
                ' value.
                Return Str_Name
            End Get
            Set(value As String)
                Str_Name = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' １つのテーブルに表示されるコントロールの管理情報
    ''' </summary>
    Public Class NSD_OneTableCtrlInfo
        Implements IDisposable

        ''' <summary>
        ''' 設定の名前
        ''' </summary>
        Public Str_Name As String = Nothing

        ''' <summary>
        ''' グループボックス情報
        ''' </summary>
        Public Cls_GB As GroupBox = Nothing
        ''' <summary>
        ''' 対象のテキストボックス
        ''' </summary>
        Public Cls_TextBox() As NSDTextBox = Nothing
        ''' <summary>
        ''' 対象のテキストボックスリスト情報(自動計算用)
        ''' </summary>
        Public Cls_TextBoxList As ArrayList = Nothing

        ''' <summary>
        ''' 対象のチェックボックス
        ''' </summary>
        Public Cls_CheckBox() As NSDCheckBox = Nothing

        ''' <summary>
        ''' 対象のヘルプボタン
        ''' </summary>
        Public Cls_Button_Help() As Windows.Forms.Button = Nothing

        ''' <summary>
        ''' 全てのコントロールのリスト情報
        ''' </summary>
        Public Cls_CtrlList As ArrayList = Nothing

        ''' <summary>
        ''' コントロール移動情報
        ''' </summary>
        Public Cls_CtrlMoveInfo As NSDControlMove.NSD_C_MoveInfo = Nothing

        Public Sub New()
            Try
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Same release pattern as NSD_DenpyouKindCtrlInfo.Dispose, for the controls of one table.
        ''' Help buttons are only set to Nothing, not disposed, unlike the text and check boxes. A
        ''' repeated call finds every handled member already Nothing.
        ''' </summary>
        Public Overridable Overloads Sub Dispose() Implements IDisposable.Dispose
            Try
                If Cls_GB IsNot Nothing Then
                    Cls_GB = Nothing
                End If

                If Cls_TextBox IsNot Nothing Then
                    Dim IntLoopCnt As Integer

                    For IntLoopCnt = 0 To Cls_TextBox.Length - 1
                        If Cls_TextBox(IntLoopCnt) IsNot Nothing Then
                            Cls_TextBox(IntLoopCnt).Dispose()
                            Cls_TextBox(IntLoopCnt) = Nothing
                        End If
                    Next
                    Cls_TextBox = Nothing
                End If
                If Cls_TextBoxList IsNot Nothing Then
                    Cls_TextBoxList.Clear()
                    Cls_TextBoxList = Nothing
                End If

                If Cls_CheckBox IsNot Nothing Then
                    Dim IntLoopCnt As Integer

                    For IntLoopCnt = 0 To Cls_CheckBox.Length - 1
                        If Cls_CheckBox(IntLoopCnt) IsNot Nothing Then
                            Cls_CheckBox(IntLoopCnt).Dispose()
                            Cls_CheckBox(IntLoopCnt) = Nothing
                        End If
                    Next
                    Cls_CheckBox = Nothing
                End If

                ' Clearing each help button slot only drops this array's reference. The buttons
                ' themselves stay alive as long as a form still holds them.
                If Cls_Button_Help IsNot Nothing Then
                    Dim IntLoopCnt As Integer

                    For IntLoopCnt = 0 To Cls_Button_Help.Length - 1
                        If Cls_Button_Help(IntLoopCnt) IsNot Nothing Then
                            Cls_Button_Help(IntLoopCnt) = Nothing
                        End If
                    Next
                    Cls_Button_Help = Nothing
                End If

                If Cls_CtrlList IsNot Nothing Then
                    Cls_CtrlList.Clear()
                    Cls_CtrlList = Nothing
                End If

                If Cls_CtrlMoveInfo IsNot Nothing Then
                    Cls_CtrlMoveInfo.Dispose()
                    Cls_CtrlMoveInfo = Nothing
                End If

            Catch ex As Exception
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' Each member is stored as the numeric text given in its XmlEnumAttribute, which equals its
    ''' value. D_Unknown has no attribute, so XmlSerializer writes it under its member name
    ''' D_Unknown.
    ''' </summary>
    <XmlType("E_NSD_DDI_DK")>
    Public Enum NSD_DENPYOU_KIND

        '100のコントロール数の範囲にしておくと後々管理しやすいです。
        '複数のグループボックスにそれぞれコントロールを定義する場合、コントロールの数（だいたい100前後）を100ずつ開けておくように決めておきます。

        D_Unknown = 0

        ''' <summary>
        ''' 返送リスト 1 (D_Turnaround:回送)
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("10")>
        D_Turnaround_1 = 10
        ''' <summary>
        ''' 返送リスト 2 (D_Turnaround:回送)
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("11")>
        D_Turnaround_2 = 11
        ''' <summary>
        ''' 返送リスト 3 (D_Turnaround:回送)
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("12")>
        D_Turnaround_3 = 12
        ''' <summary>
        ''' 返送リスト 4 (D_Turnaround:回送)
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("13")>
        D_Turnaround_4 = 13
        ''' <summary>
        ''' 返送リスト 5 (D_Turnaround:回送)
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("14")>
        D_Turnaround_Type = 14
        ''' <summary>
        ''' 返送リスト 6 (D_Turnaround:回送)
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("15")>
        D_Turnaround_Type_1 = 15
        ''' <summary>
        ''' 返送リスト 7 (D_Turnaround:回送)
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("16")>
        D_Turnaround_Tegaki = 16

        ''' <summary>
        ''' 運行記録(マニフェスト) 廃棄物
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("10000")>
        D_Manifest_Wastes = 10000
        ''' <summary>
        ''' 運行記録(マニフェスト) 産業廃棄物(A_Nonstop)
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("10100")>
        D_Manifest_IndustrialWaste_A_Nonstop = 10100
        ''' <summary>
        ''' 運行記録(マニフェスト) 産業廃棄物(A_Transshipment)
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("10200")>
        D_Manifest_IndustrialWaste_A_Transshipment = 10200
        ''' <summary>
        ''' 運行記録(マニフェスト) 産業廃棄物(Construction_Relation_Waste)
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("10300")>
        D_Manifest_IndustrialWaste_Construction_Relation_Waste = 10300
        ''' <summary>
        ''' 運行記録(マニフェスト) 産業廃棄物(A_Nonstop2)
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("10400")>
        D_Manifest_IndustrialWaste_A_Nonstop2 = 10400
        ''' <summary>
        ''' 運行記録(マニフェスト) 事務処理伝票(ClericalWastes) 10500
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("10500")>
        D_Manifest_ClericalWastes = 10500

    End Enum

    ''' <summary>
    ''' データ情報(伝票読込新)
    ''' </summary>
    <XmlType("E_NSD_DDI_D_D_S")>
    Public Enum NSD_DENPYOU_DATA_STYLE
        ''' <summary>
        ''' 文字列
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("0")>
        DATA_STRING = 0
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("10")>
        DATA_NAME_ALL = 10
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("11")>
        DATA_NAME = 11
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("12")>
        DATA_NAME_1 = 12
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("13")>
        DATA_NAME_2 = 13
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("14")>
        DATA_NAME_3 = 14
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("15")>
        DATA_NAME_4 = 15
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("16")>
        DATA_NAME_5 = 16
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("17")>
        DATA_NAME_6 = 17
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("18")>
        DATA_NAME_7 = 18
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("19")>
        DATA_NAME_8 = 19

        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("30")>
        DATA_ADDRESS_ALL = 30
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("31")>
        DATA_ADDRESS = 31
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("32")>
        DATA_ADDRESS_1 = 32
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("33")>
        DATA_ADDRESS_2 = 33
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("34")>
        DATA_ADDRESS_3 = 34
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("35")>
        DATA_ADDRESS_4 = 35
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("36")>
        DATA_ADDRESS_5 = 36
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("37")>
        DATA_ADDRESS_6 = 37
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("38")>
        DATA_ADDRESS_7 = 38
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("39")>
        DATA_ADDRESS_8 = 39

        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("60")>
        DATA_TEL = 60
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("70")>
        DATA_FAX = 70

        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("80")>
        DATA_ZIP = 80

        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("100")>
        DATA_YYYYMMDD = 100
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("101")>
        DATA_YYMMDD = 101
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("110")>
        DATA_MMDD = 110
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("115")>
        DATA_Month = 115
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("120")>
        DATA_Day = 120
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("150")>
        DATA_NO_1 = 150
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("151")>
        DATA_NO_2 = 151
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("152")>
        DATA_NO_3 = 152
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("153")>
        DATA_NO_4 = 153
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("154")>
        DATA_NO_5 = 154
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("155")>
        DATA_NO_6 = 155
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("156")>
        DATA_NO_7 = 156
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("157")>
        DATA_NO_8 = 157
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("158")>
        DATA_NO_9 = 158
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("159")>
        DATA_NO_10 = 159
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("160")>
        DATA_NO_11 = 160
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("161")>
        DATA_NO_12 = 161
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("162")>
        DATA_NO_13 = 162
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("163")>
        DATA_NO_14 = 163
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("164")>
        DATA_NO_15 = 164
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("165")>
        DATA_NO_16 = 165
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("166")>
        DATA_NO_17 = 166
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("167")>
        DATA_NO_18 = 167
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("168")>
        DATA_NO_19 = 168
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("169")>
        DATA_NO_20 = 169

        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("180")>
        DATA_NO_C_4 = 180
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("181")>
        DATA_NO_C_5 = 181
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("182")>
        DATA_NO_C_6 = 182
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("183")>
        DATA_NO_C_7 = 183
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("184")>
        DATA_NO_C_8 = 184
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("185")>
        DATA_NO_C_9 = 185
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("186")>
        DATA_NO_C_10 = 186
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("187")>
        DATA_NO_C_11 = 187
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("188")>
        DATA_NO_C_12 = 188

        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("200")>
        DATA_MONEY_2 = 200
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("201")>
        DATA_MONEY_3 = 201
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("202")>
        DATA_MONEY_4 = 202
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("203")>
        DATA_MONEY_5 = 203
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("204")>
        DATA_MONEY_6 = 204
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("205")>
        DATA_MONEY_7 = 205
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("206")>
        DATA_MONEY_8 = 206
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("207")>
        DATA_MONEY_9 = 207
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("208")>
        DATA_MONEY_10 = 208

        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("220")>
        DATA_MONEY_C_4 = 220
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("221")>
        DATA_MONEY_C_5 = 221
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("222")>
        DATA_MONEY_C_6 = 222
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("223")>
        DATA_MONEY_C_7 = 223
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("224")>
        DATA_MONEY_C_8 = 224
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("225")>
        DATA_MONEY_C_9 = 225
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("226")>
        DATA_MONEY_C_10 = 226

        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("240")>
        DATA_UnitPrice_2 = 240
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("241")>
        DATA_UnitPrice_3 = 241
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("242")>
        DATA_UnitPrice_4 = 242
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("243")>
        DATA_UnitPrice_5 = 243
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("244")>
        DATA_UnitPrice_6 = 244
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("245")>
        DATA_UnitPrice_7 = 245
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("246")>
        DATA_UnitPrice_8 = 246
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("247")>
        DATA_UnitPrice_9 = 247
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("248")>
        DATA_UnitPrice_10 = 248

        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("260")>
        DATA_UnitPrice_C_4 = 260
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("261")>
        DATA_UnitPrice_C_5 = 261
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("262")>
        DATA_UnitPrice_C_6 = 262
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("263")>
        DATA_UnitPrice_C_7 = 263
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("264")>
        DATA_UnitPrice_C_8 = 264
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("265")>
        DATA_UnitPrice_C_9 = 265
        ''' <summary>
        ''' 確定データ
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("266")>
        DATA_UnitPrice_C_10 = 266

    End Enum

    ''' <summary>
    ''' 公式(伝票読込新)
    ''' </summary>
    <XmlType("E_NSD_DDI_FN")>
    Public Enum NSD_D_DDI_FORMULA_NO
        ''' <summary>
        ''' を含む
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("0")>
        NO_Equal = 0
        ''' <summary>
        ''' のもの以外
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("1")>
        NO_NotEqual = 1
    End Enum

    ''' <summary>
    ''' コントロールに関わるスタイル(伝票読込新)
    ''' </summary>
    <XmlType("E_NSD_D_DDI_ICS")>
    Public Enum NSD_D_DDI_ITEM_CTRL_STYLE
        ''' <summary>
        ''' コントロールなし
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("0")>
        Style_Nothing = 0
        ''' <summary>
        ''' テキストボックス
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("1")>
        Style_TextBox = 1
        ''' <summary>
        ''' チェックボックス
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("2")>
        Style_CheckBox = 2
        ''' <summary>
        ''' コンボボックス
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("3")>
        Style_ComboBox = 3
        ''' <summary>
        ''' ラジオボタン
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("4")>
        Style_RadioButton = 4

        ''' <summary>
        ''' Index最大値
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("4")>
        MaxIndex = 4
    End Enum

    ''' <summary>
    ''' 演算種別(伝票読込新)
    ''' </summary>
    <XmlType("E_NSD_DDI_I_FN")>
    Public Enum NSD_D_DDI_ITEM_FormulaNo
        ''' <summary>
        ''' 足す
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("0")>
        Formula_Plus = 0
        ''' <summary>
        ''' 引く
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("1")>
        Formula_Minus = 1
        ''' <summary>
        ''' 掛ける
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("2")>
        Formula_Multiplication = 2
        ''' <summary>
        ''' 割る
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("3")>
        Formula_Division = 3
    End Enum

End Class

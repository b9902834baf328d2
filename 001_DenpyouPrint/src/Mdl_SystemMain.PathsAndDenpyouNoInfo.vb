' Builds file paths in the program folder or the system data folder, checks whether files exist
' there, and loads or saves the DenpyouNo info record as XML. Each path helper adds a directory
' separator only when it is missing, then appends a file name. The DenpyouNo file and the key help
' file get a "V3_" prefix. Read and write both find the file through
' ClsPub_PgInfo.Str_SystemDataFolder. They retry a failed attempt up to
' IntPub_FileReadWriteRetryCount times, sleeping IntPub_FileReadWriteRetryTime between tries.
' Every method swallows its exceptions, so callers only see failure as Nothing, False or an
' unchanged record.
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.IO
Imports DenpyouPrint.Mdl_Common

Partial Module Mdl_SystemMain

    '伝票№記憶情報ファイル名

    '管理モジュール｢DenpyouPrint_KanriX.XXX｣のファイル名

    'キーヘルプファイル名

    ''' <summary>
    ''' 管理モジュールのファイルパス名を返す
    ''' </summary>
    ''' <returns>管理モジュールのファイルパス</returns>
    ''' <remarks></remarks>
    Friend Function GetKanriPgPathName() As String

        ' Stays Nothing if GetMyPath throws, because the catch below is empty.
        Dim StrTmpPathName As String = Nothing

        Try

            Using My_File As New NSDFile

                'プログラムのパスを取得
                StrTmpPathName = My_File.GetMyPath

                ' Adds the separator only when it is missing, so "C:\App" and "C:\App\" both
                ' become "C:\App\" before the name is appended.
                If Not StrTmpPathName.EndsWith(IO.Path.DirectorySeparatorChar) Then
                    StrTmpPathName &= IO.Path.DirectorySeparatorChar
                End If

                ' The management module name gets no "V3_" prefix, unlike the key help and
                ' DenpyouNo files.
                StrTmpPathName &= StrMdl_ProgramName_KanriIn

                '指定されたファイルは存在するか？
                If Not My_File.IsFile(StrTmpPathName) Then

                    'ない場合は戻り値をNothingにする
                    StrTmpPathName = Nothing
                End If

            End Using

        Catch ex As Exception
        Finally
        End Try

        ' Returns Nothing when the file is absent or GetMyPath threw; otherwise returns the full
        ' path.
        Return StrTmpPathName

    End Function

    ''' <summary>
    ''' キーヘルプファイルのパスを取得する
    ''' </summary>
    ''' <returns>キーヘルプファイルのパス</returns>
    ''' <remarks></remarks>
    Public Function GetKeyHelpFileName() As String

        ' Unlike GetKanriPgPathName, this never checks that the file exists, so callers get a path
        ' even when there is no file there.
        Dim StrTmpPathName As String = Nothing

        Try
            Using My_File As New NSDFile

                'プログラムのパスを取得
                StrTmpPathName = My_File.GetMyPath

                If Not StrTmpPathName.EndsWith(IO.Path.DirectorySeparatorChar) Then
                    StrTmpPathName &= IO.Path.DirectorySeparatorChar
                End If

                ' The key help file carries the "V3_" prefix before its name.
                StrTmpPathName = StrTmpPathName & "V3_" & StrMdl_KeyListHelp

            End Using

        Catch ex As Exception
        Finally
        End Try

        Return StrTmpPathName

    End Function

    ''' <summary>
    ''' 指定されたフォルダにシステム情報ファイルが存在するか？
    ''' </summary>
    ''' <param name="StrVal_Folder">フォルダのパス</param>
    ''' <returns>True:存在する,False:存在しない</returns>
    ''' <remarks></remarks>
    Public Function IsSystemIniFile(ByVal StrVal_Folder As String) As Boolean

        Dim BlnTmp_Ret As Boolean = False

        Try

            Dim StrTmp_FillName As String = StrVal_Folder

            ' A null or empty folder returns False without touching the file system.
            If Not String.IsNullOrEmpty(StrTmp_FillName) Then

                If Not StrTmp_FillName.EndsWith(IO.Path.DirectorySeparatorChar) Then
                    StrTmp_FillName &= IO.Path.DirectorySeparatorChar
                End If

                ' The system ini name is appended without the "V3_" prefix that the DenpyouNo file
                ' uses.
                StrTmp_FillName &= StrPub_SystemIniFileName


                Using MyFile As New NSDFile

                    '指定されたファイルは存在するか？
                    BlnTmp_Ret = MyFile.IsFile(StrTmp_FillName)

                End Using

            End If


        Catch ex As Exception

        End Try

        Return BlnTmp_Ret

    End Function

    ''' <summary>
    ''' 指定されたフォルダに伝票№記憶情報ファイルが存在するか？
    ''' </summary>
    ''' <param name="StrVal_FileName">フォルダのパス</param>
    ''' <returns>True:存在する,False:存在しない</returns>
    ''' <remarks></remarks>
    Public Function IsDenpyouNoInfo(ByVal StrVal_FileName As String) As Boolean

        Dim BlnTmp_Ret As Boolean = False

        Try


            ' The argument is a folder, not a file; the "V3_" DenpyouNo file name is appended to
            ' it below.
            Dim StrTmp_FillName As String = StrVal_FileName

            If Not String.IsNullOrEmpty(StrTmp_FillName) Then

                If Not StrTmp_FillName.EndsWith(IO.Path.DirectorySeparatorChar) Then
                    StrTmp_FillName &= IO.Path.DirectorySeparatorChar
                End If

                StrTmp_FillName = StrTmp_FillName & "V3_" & StrMdl_DenpyouNoInfoFileName


                Using MyFile As New NSDFile

                    '指定されたファイルは存在するか？
                    BlnTmp_Ret = MyFile.IsFile(StrTmp_FillName)

                End Using

            End If

        Catch ex As Exception

        End Try

        Return BlnTmp_Ret

    End Function

    ''' <summary>
    ''' 伝票№記憶情報ファイルを読み込む
    ''' </summary>
    ''' <param name="ClsRef_DenpyouNoInfo">伝票№記憶情報クラス</param>
    ''' <remarks></remarks>
    Public Sub ReadDenpyouNoInfo(ByRef ClsRef_DenpyouNoInfo As NSDLibrary.NSDSystemTable.NSDDenpyouNo_Info)

        ' Because the record is passed ByRef, it is replaced only when the file exists, is
        ' non-empty and deserializes. In every other case the caller's object is left as it was.
        Try

            Dim StrTmp_FillPath As String = ClsPub_PgInfo.Str_SystemDataFolder

            If Not String.IsNullOrEmpty(StrTmp_FillPath) Then

                If Not StrTmp_FillPath.EndsWith(IO.Path.DirectorySeparatorChar) Then
                    StrTmp_FillPath &= IO.Path.DirectorySeparatorChar
                End If

                StrTmp_FillPath = StrTmp_FillPath & "V3_" & StrMdl_DenpyouNoInfoFileName

                '指定されたファイルは存在するか？
                If Not String.IsNullOrEmpty(StrTmp_FillPath) Then

                    If System.IO.File.Exists(StrTmp_FillPath) Then

                        Dim BlnTmp_RetryFlag As Boolean = False
                        ' Counts failed attempts for this single read; the count resets on each
                        ' call.
                        Dim IntTmp_RetryCount As Integer = 0

                        Do

                            BlnTmp_RetryFlag = False
                            Dim My_XmlSr As New XmlSerializer(GetType(NSDLibrary.NSDSystemTable.NSDDenpyouNo_Info))

                            Try

                                ' Opens the file read-only. An exception from open or deserialize,
                                ' such as a lock held by a writer, goes to the retry logic in the
                                ' catch.
                                Using My_FileSm As New System.IO.FileStream(StrTmp_FillPath, System.IO.FileMode.Open, System.IO.FileAccess.Read)

                                    'ファイルが空でない場合、処理をする
                                    If My_FileSm.Length <> 0 Then

                                        ' A zero-length file counts as success, so the loop ends
                                        ' with no retry and the record stays unchanged.
                                        ClsRef_DenpyouNoInfo = CType(My_XmlSr.Deserialize(My_FileSm), NSDLibrary.NSDSystemTable.NSDDenpyouNo_Info)

                                    End If

                                    My_FileSm.Close()

                                End Using

                            Catch ex As Exception

                                ' With IntPub_FileReadWriteRetryCount = 3: the first failure gives
                                ' 1 < 3 and retries, the second gives 2 < 3 and retries, the third
                                ' gives 3 and stops. That is three attempts and two sleeps. A
                                ' value of 1 or less allows only one attempt.
                                IntTmp_RetryCount += 1
                                If IntTmp_RetryCount < IntPub_FileReadWriteRetryCount Then
                                    BlnTmp_RetryFlag = True
                                    System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                                End If

                            Finally
                            End Try

                            My_XmlSr = Nothing

                        Loop While BlnTmp_RetryFlag

                    End If

                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' 伝票№記憶情報ファイルを書き込む
    ''' </summary>
    ''' <param name="ClsVal_DenpyouNoInfo">伝票№記憶情報クラス</param>
    ''' <remarks></remarks>
    Public Sub WriteDenpyouNoInfo(ByVal ClsVal_DenpyouNoInfo As NSDLibrary.NSDSystemTable.NSDDenpyouNo_Info)

        ' Str_SystemDataFolder is not null-checked here. If it is Nothing, EndsWith throws, the
        ' outer catch swallows the error, and nothing is written.
        Try

            'システムデータフォルダを取得
            Dim StrTmp_FillName As String = ClsPub_PgInfo.Str_SystemDataFolder
            If Not StrTmp_FillName.EndsWith(IO.Path.DirectorySeparatorChar) Then
                StrTmp_FillName &= IO.Path.DirectorySeparatorChar
            End If

            StrTmp_FillName = StrTmp_FillName & "V3_" & StrMdl_DenpyouNoInfoFileName

            'ファイルが配置されているフォルダが存在するか？
            Dim StrTmp_Dir = StrTmp_FillName
            ' Cuts the path at the last separator to get the parent folder, so "D:\Data\V3_x"
            ' becomes "D:\Data".
            Dim IntTmp_Pos As Integer
            IntTmp_Pos = StrTmp_Dir.LastIndexOf(IO.Path.DirectorySeparatorChar)
            If IntTmp_Pos <> -1 Then
                StrTmp_Dir = StrTmp_Dir.Substring(0, IntTmp_Pos)
            End If
            If Not IO.Directory.Exists(StrTmp_Dir) Then
                ' CreateDirectory also creates any missing parent folders.
                IO.Directory.CreateDirectory(StrTmp_Dir)
            End If

            Dim BlnTmp_RetryFlag As Boolean = False
            Dim IntTmp_RetryCount As Integer = 0

            Do

                BlnTmp_RetryFlag = False
                Dim My_XmlSr As New XmlSerializer(GetType(NSDLibrary.NSDSystemTable.NSDDenpyouNo_Info))

                Try

                    ' FileMode.Create truncates an existing file, so each retry writes the XML
                    ' again from an empty file.
                    Using My_FileSm As New System.IO.FileStream(StrTmp_FillName, System.IO.FileMode.Create)

                        My_XmlSr.Serialize(My_FileSm, ClsVal_DenpyouNoInfo)

                        My_FileSm.Close()

                    End Using

                Catch ex As Exception

                    ' Uses the same retry count and sleep interval as ReadDenpyouNoInfo.
                    IntTmp_RetryCount += 1
                    If IntTmp_RetryCount < IntPub_FileReadWriteRetryCount Then
                        BlnTmp_RetryFlag = True
                        System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                    End If


                Finally

                End Try

                ' A new serializer is built on each pass of the loop.
                My_XmlSr = Nothing

            Loop While BlnTmp_RetryFlag

        Catch ex As Exception

        End Try

    End Sub

End Module

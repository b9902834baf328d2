Option Explicit On

''' <summary>
''' ファイル・フォルダ関連の共通関数
''' </summary>
''' <remarks></remarks>
Public Module Mdl_FileFolder

    ''' <summary>
    ''' アプリケーション名を取得する
    ''' </summary>
    ''' <returns>実行ファイル名(拡張子なし)</returns>
    Public Function GetAppName() As String
        Dim StrRet_Name As String = Nothing
        Try
            ' Returns Nothing if the lookup throws. For an executable named Tool.exe the result is
            ' "Tool".
            StrRet_Name = System.IO.Path.GetFileNameWithoutExtension(Application.ExecutablePath)
        Catch ex As Exception
        End Try
        Return StrRet_Name
    End Function

    ''' <summary>
    ''' アプリケーションのフォルダを取得する
    ''' </summary>
    ''' <returns>実行ファイルのあるフォルダ</returns>
    Public Function GetAppPath() As String
        Dim StrRet_Path As String = Nothing
        Try
            ' StartupPath has no trailing separator, so names joined onto it need one added, for
            ' example with CheckAndSetLastMark or Path.Combine.
            StrRet_Path = Application.StartupPath
        Catch ex As Exception
        End Try
        Return StrRet_Path
    End Function

    ''' <summary>
    ''' 文字列の最後が区切り文字でなければ付ける
    ''' </summary>
    ''' <param name="StrVal_Path">パス</param>
    ''' <param name="StrVal_Mark">区切り文字("\"はこの環境の区切り文字として扱う)</param>
    ''' <returns>区切り文字で終わるパス</returns>
    Public Function CheckAndSetLastMark(ByVal StrVal_Path As String, ByVal StrVal_Mark As String) As String
        Dim StrRet_Path As String = StrVal_Path
        Try
            ' Only a backslash mark is swapped for the platform separator, so on Linux "data" with
            ' "\" becomes "data/", and any other mark is used as given. A Nothing path becomes "",
            ' so the result is just the mark. A Nothing mark makes EndsWith throw, and the path
            ' comes back without a mark.
            If StrVal_Mark = "\" Then StrVal_Mark = System.IO.Path.DirectorySeparatorChar
            If StrRet_Path Is Nothing Then StrRet_Path = ""
            If StrRet_Path.EndsWith(StrVal_Mark) = False Then StrRet_Path &= StrVal_Mark
        Catch ex As Exception
        End Try
        Return StrRet_Path
    End Function

    ''' <summary>
    ''' ファイル・アドレスをデスクトップの既定のプログラムで開く(Windows以外は xdg-open)
    ''' </summary>
    ''' <param name="StrVal_Path">ファイル名かアドレス("\"はこの環境の区切り文字として扱う)</param>
    Public Sub OpenFileOrAddress(ByVal StrVal_Path As String)
        ' There is no Try here, so a failure to start the process reaches the caller. On Windows
        ' NT the path goes straight to Process.Start.
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            System.Diagnostics.Process.Start(StrVal_Path)
        Else
            ' Elsewhere the path is given to xdg-open inside double quotes so that spaces keep it
            ' one argument. Backslashes are turned into the platform separator first, and a web
            ' address is changed the same way.
            System.Diagnostics.Process.Start("xdg-open", """" & StrVal_Path.Replace("\"c, System.IO.Path.DirectorySeparatorChar) & """")
        End If
    End Sub

    ''' <summary>ファイル・フォルダの操作(ファイルライブラリ)</summary>
    Private ReadOnly ClsMdl_File As New NSDFile

    ''' <summary>
    ''' ファイルが存在するか
    ''' </summary>
    ''' <param name="StrVal_FileName">ファイル名</param>
    Public Function IsFile(ByVal StrVal_FileName As String) As Boolean
        ' IsFile, IsFolder, CreateFolder and DeleteFile only pass through to the one NSDFile
        ' instance this module holds for its lifetime.
        Return ClsMdl_File.IsFile(StrVal_FileName)
    End Function

    ''' <summary>
    ''' フォルダが存在するか
    ''' </summary>
    ''' <param name="StrVal_FolderName">フォルダ名</param>
    Public Function IsFolder(ByVal StrVal_FolderName As String) As Boolean
        Return ClsMdl_File.IsFolder(StrVal_FolderName)
    End Function

    ''' <summary>
    ''' フォルダを作成する(途中のフォルダも作る)
    ''' </summary>
    ''' <param name="StrVal_FolderName">フォルダ名</param>
    ''' <returns>True:フォルダがある</returns>
    Public Function CreateFolder(ByVal StrVal_FolderName As String) As Boolean
        Return ClsMdl_File.CreateFolder(StrVal_FolderName)
    End Function

    ''' <summary>
    ''' ファイルを削除する(無ければ何もしない)
    ''' </summary>
    ''' <param name="StrVal_FileName">ファイル名</param>
    ''' <returns>True:ファイルが無い</returns>
    Public Function DeleteFile(ByVal StrVal_FileName As String) As Boolean
        Return ClsMdl_File.DeleteFile(StrVal_FileName)
    End Function

    ''' <summary>
    ''' フォルダと拡張子を除いたファイル名を取得する
    ''' </summary>
    ''' <param name="StrVal_FileName">ファイル名</param>
    ''' <returns>例 "C:\a\V3_PBInfo01.NSD" → "V3_PBInfo01"</returns>
    Public Function GetFileNameOnly(ByVal StrVal_FileName As String) As String
        Dim StrRet_Name As String = Nothing
        Try
            ' A Nothing name gives Nothing, and an exception also gives Nothing.
            StrRet_Name = System.IO.Path.GetFileNameWithoutExtension(StrVal_FileName)
        Catch ex As Exception
        End Try
        Return StrRet_Name
    End Function

    ''' <summary>
    ''' フルパスからフォルダ部分を取得する
    ''' </summary>
    ''' <param name="StrVal_FullPath">ファイルのフルパス</param>
    ''' <returns>例 "C:\a\b.txt" → "C:\a"</returns>
    Public Function GetFullPathFolder(ByVal StrVal_FullPath As String) As String
        Dim StrRet_Folder As String = Nothing
        Try
            ' GetDirectoryName gives "" for a bare name such as "b.txt" and Nothing for a root
            ' such as "C:\". Callers must handle both, as well as the Nothing from an exception.
            StrRet_Folder = System.IO.Path.GetDirectoryName(StrVal_FullPath)
        Catch ex As Exception
        End Try
        Return StrRet_Folder
    End Function

    ''' <summary>
    ''' フォルダ内のファイル一覧を取得する
    ''' </summary>
    ''' <param name="StrVal_FolderName">フォルダ名</param>
    ''' <param name="IntVal_Attribute">未使用(呼び出し元は Normal：全てのファイル)</param>
    ''' <param name="BlnVal_FullPath">True:フルパスで返す False:ファイル名のみ</param>
    ''' <param name="StrVal_SearchPattern">検索パターン(空は全て)</param>
    ''' <param name="BlnVal_SubFolder">未使用(サブフォルダは調べない)</param>
    ''' <param name="BlnVal_AddFolder">未使用(フォルダは含めない)</param>
    ''' <returns>ファイル名の配列(フォルダが無いか失敗したときはNothing)</returns>
    Public Function GetFileList(ByVal StrVal_FolderName As String, ByVal IntVal_Attribute As FileAttribute, ByVal BlnVal_FullPath As Boolean,
                                ByVal StrVal_SearchPattern As String, ByVal BlnVal_SubFolder As Boolean, ByVal BlnVal_AddFolder As Boolean) As String()
        Dim StrRet_List() As String = Nothing
        Try
            ' Exit Try jumps to the return, so a missing folder gives Nothing while an existing
            ' empty folder gives an empty array.
            If IsFolder(StrVal_FolderName) = False Then Exit Try
            ' A Nothing or empty pattern means every file, and a pattern such as "*.NSD" keeps
            ' only those. Only the top level of the folder is searched.
            If String.IsNullOrEmpty(StrVal_SearchPattern) Then StrVal_SearchPattern = "*"
            ' GetFiles joins each name to the folder as passed, so a relative folder gives
            ' relative paths even when BlnVal_FullPath is True.
            Dim ClsList As New List(Of String)(System.IO.Directory.GetFiles(StrVal_FolderName, StrVal_SearchPattern))
            If BlnVal_FullPath = False Then
                For i As Integer = 0 To ClsList.Count - 1
                    ClsList(i) = System.IO.Path.GetFileName(ClsList(i))
                Next
            End If
            StrRet_List = ClsList.ToArray
        Catch ex As Exception
            ' Errors such as denied access also give Nothing, the same as a missing folder.
            StrRet_List = Nothing
        End Try
        Return StrRet_List
    End Function

    ''' <summary>
    ''' プログラム共通データのフォルダを取得する
    ''' </summary>
    ''' <param name="BlnVal_UserApplicationData">未使用(全ユーザー共通のCommonApplicationDataに置く)</param>
    ''' <param name="StrVal_FolderName">データの種類のフォルダ名(例 "ClientData")</param>
    ''' <param name="StrVal_ProgramName">プログラム名(空はシステム名かアプリケーション名)</param>
    ''' <param name="BlnVal_UserFolder">未使用(ユーザー名のフォルダは付けない)</param>
    ''' <param name="StrVal_RootFolder">未使用</param>
    ''' <param name="BlnVal_CreateFolder">True:フォルダを作成する</param>
    ''' <returns>CommonApplicationData\会社名\プログラム名\フォルダ名</returns>
    Public Function GetPgCommonDataFolder(ByVal BlnVal_UserApplicationData As Boolean, ByVal StrVal_FolderName As String, ByVal StrVal_ProgramName As String,
                                          ByVal BlnVal_UserFolder As Boolean, ByVal StrVal_RootFolder As String, ByVal BlnVal_CreateFolder As Boolean) As String
        Dim StrRet_Folder As String = Nothing
        Try
            ' The folder is built from the company name, else the assembly name, and then the
            ' program name, else the system name, else the executable name. For example, company
            ' "X", no program or system name, executable "Tool" and folder "ClientData" give
            ' CommonApplicationData\X\Tool\ClientData.
            Dim StrCompanyName As String = My.Application.Info.CompanyName
            If String.IsNullOrEmpty(StrCompanyName) Then StrCompanyName = My.Application.Info.AssemblyName
            Dim StrProgramName As String = StrVal_ProgramName
            If String.IsNullOrEmpty(StrProgramName) Then StrProgramName = Mdl_NSDSystemCommonInformation.StrPub_SystemName
            If String.IsNullOrEmpty(StrProgramName) Then StrProgramName = GetAppName()

            StrRet_Folder = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), StrCompanyName, StrProgramName)
            ' A Nothing or empty folder name returns the program folder itself.
            If String.IsNullOrEmpty(StrVal_FolderName) = False Then StrRet_Folder = System.IO.Path.Combine(StrRet_Folder, StrVal_FolderName)
            ' The path is returned whether or not CreateFolder succeeded, and also when creation
            ' was not asked for.
            If BlnVal_CreateFolder Then CreateFolder(StrRet_Folder)
        Catch ex As Exception
        End Try
        Return StrRet_Folder
    End Function


    ''' <summary>
    ''' フォルダ内のサブフォルダ一覧を取得する
    ''' </summary>
    ''' <param name="StrVal_FolderName">フォルダ名</param>
    ''' <param name="IntVal_Attribute">取得する属性(Normalは全て)</param>
    ''' <param name="BlnVal_FullPath">True:フルパスで返す False:フォルダ名のみ</param>
    ''' <param name="BlnVal_SubFolder">True:サブフォルダの下も調べる</param>
    ''' <param name="BlnVal_Hidden">True:隠しフォルダも含める</param>
    ''' <returns>フォルダ名の配列(フォルダが無いか失敗したときはNothing)</returns>
    Public Function GetSubFolder(ByVal StrVal_FolderName As String, ByVal IntVal_Attribute As FileAttribute, ByVal BlnVal_FullPath As Boolean,
                                 ByVal BlnVal_SubFolder As Boolean, ByVal BlnVal_Hidden As Boolean) As String()
        Dim StrRet_List() As String = Nothing
        Try
            ' Existence is checked with Directory.Exists here, not through the NSDFile instance,
            ' and a missing folder returns Nothing.
            If IO.Directory.Exists(StrVal_FolderName) = False Then Exit Try
            Dim ClsList As New List(Of String)
            ' With BlnVal_SubFolder the whole tree is walked. When BlnVal_FullPath is False,
            ' nested folders keep only their last name, so two folders named "a" at different
            ' depths both appear as "a".
            For Each StrName As String In IO.Directory.GetDirectories(StrVal_FolderName, "*", If(BlnVal_SubFolder, IO.SearchOption.AllDirectories, IO.SearchOption.TopDirectoryOnly))
                ' A hidden folder is skipped. When the whole tree is walked, GetDirectories has
                ' already returned its subfolders, and they are still listed unless they are
                ' hidden themselves.
                If BlnVal_Hidden = False AndAlso (IO.File.GetAttributes(StrName) And IO.FileAttributes.Hidden) <> 0 Then Continue For
                ClsList.Add(If(BlnVal_FullPath, StrName, IO.Path.GetFileName(StrName)))
            Next
            StrRet_List = ClsList.ToArray
        Catch ex As Exception
            ' An exception anywhere, including an unreadable subfolder while the tree is walked,
            ' makes the whole result Nothing rather than a partial list.
            StrRet_List = Nothing
        End Try
        Return StrRet_List
    End Function
End Module

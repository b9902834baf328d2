' Stand-in for the maker's file-system library NSDFile (callers also spell it NSDFile.NSDFile,
' NSDLibrary.NSDFile and NSD_FileSystemControl.NSDFile): file and folder helpers, listing a
' folder tree and copying files on a worker thread with callbacks and progress display.
' Written from the callers in 001/002/003; only the members they use.

''' <summary>
''' ファイル・フォルダ操作クラス
''' </summary>
Public Class NSDFile
    Implements IDisposable

    ''' <summary>NSDFile.NSDFile の綴りで呼ぶ呼び出し元用（同じクラス）</summary>
    Public Class NSDFile
        Inherits Global.NSDFile
    End Class

    ''' <summary>ファイル一覧取得のコールバック</summary>
    Public Delegate Sub FileListEventHandler(ByVal sender As Object, ByVal e As NSDFileFolderListEventArgs)

    ''' <summary>ファイル一覧取得の実行状態</summary>
    Public Enum NSD_File_Run_Style
        NotRunning = 0
        Running = 1
    End Enum

    ''' <summary>表示コントロールの更新方法</summary>
    Public Enum NSD_DispControl_Style
        ChangeText
    End Enum

    ''' <summary>表示コントロールに出す値</summary>
    Public Enum NSD_DispControl_TextStyle
        ''' <summary>コピー済みバイト数/ファイルサイズ</summary>
        CopyFile_CopySize
        ''' <summary>コピー済みの割合(%)</summary>
        CopyFile_Parsent
    End Enum

    ''' <summary>ファイル一覧取得の通知情報</summary>
    Public Class NSDFileFolderListEventArgs
        Inherits EventArgs
        ''' <summary>これまでに見つかったファイル（IO.FileInfo）の一覧</summary>
        Public Property List As ArrayList
        ''' <summary>Trueにすると一覧取得を中止する</summary>
        Public Property SearchStop As Boolean = False
    End Class

    Private IntCls_RunStyle As NSD_File_Run_Style = NSD_File_Run_Style.NotRunning
    Private BlnCls_StopGetFileList As Boolean = False

    Public Sub Dispose() Implements IDisposable.Dispose
        BlnCls_StopGetFileList = True
    End Sub

#Region "パス"
    ''' <summary>実行ファイルのフォルダ（末尾の区切り文字なし）</summary>
    Public Function GetMyPath() As String
        Return IO.Path.GetDirectoryName(Application.ExecutablePath)
    End Function

    ''' <summary>実行ファイル名（拡張子なし）</summary>
    Public Function GetMyExeName() As String
        Return IO.Path.GetFileNameWithoutExtension(Application.ExecutablePath)
    End Function

    ''' <summary>末尾に区切り文字がなければ付ける</summary>
    Public Function AddLastDirectorySeparatorChar(ByVal StrVal_Path As String) As String
        If String.IsNullOrEmpty(StrVal_Path) Then Return StrVal_Path
        If StrVal_Path.EndsWith(IO.Path.DirectorySeparatorChar) Then Return StrVal_Path
        Return StrVal_Path & IO.Path.DirectorySeparatorChar
    End Function

    ''' <summary>最後の階層を取り除いたパス（"C:\A\B" → "C:\A"）</summary>
    Public Function CutLastPath(ByVal StrVal_Path As String) As String
        Return IO.Path.GetDirectoryName(StrVal_Path.TrimEnd(IO.Path.DirectorySeparatorChar))
    End Function

    ''' <summary>ファイルパスのフォルダ部分</summary>
    ''' <param name="BlnVal_AddLastSeparator">Trueなら末尾に区切り文字を付ける</param>
    Public Function GetFolderPath(ByVal StrVal_Path As String, ByVal BlnVal_AddLastSeparator As Boolean) As String
        Dim StrFolder As String = IO.Path.GetDirectoryName(StrVal_Path)
        If BlnVal_AddLastSeparator Then StrFolder = AddLastDirectorySeparatorChar(StrFolder)
        Return StrFolder
    End Function

    ''' <summary>パスをフォルダ、拡張子なしのファイル名、点なしの拡張子に分ける</summary>
    Public Function DecompositionFileName(ByVal StrVal_Path As String, ByRef StrRef_Folder As String,
                                          ByRef StrRef_FileName As String, ByRef StrRef_ExName As String) As Boolean
        Try
            StrRef_Folder = IO.Path.GetDirectoryName(StrVal_Path)
            StrRef_FileName = IO.Path.GetFileNameWithoutExtension(StrVal_Path)
            StrRef_ExName = IO.Path.GetExtension(StrVal_Path).TrimStart("."c)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>拡張子を変える。Nothingまたは空なら拡張子を取り除く（"a.dat.gz" → "a.dat"）</summary>
    Public Function ChangeExName(ByVal StrVal_Path As String, ByVal StrVal_ExName As String) As String
        If String.IsNullOrEmpty(StrVal_ExName) Then Return IO.Path.ChangeExtension(StrVal_Path, Nothing)
        Return IO.Path.ChangeExtension(StrVal_Path, StrVal_ExName)
    End Function

    ''' <summary>Windowsでファイル名（BlnVal_Path=Trueならパス）として使えるか</summary>
    Public Function IsUseOkFileName(ByVal StrVal_Name As String, ByVal BlnVal_Path As Boolean) As Boolean
        If String.IsNullOrEmpty(StrVal_Name) OrElse StrVal_Name.Trim.Length = 0 Then Return False
        Dim StrNg As String = If(BlnVal_Path, "*?""<>|", "\/:*?""<>|")
        For Each ChrOne As Char In StrVal_Name
            If AscW(ChrOne) < 32 OrElse StrNg.IndexOf(ChrOne) >= 0 Then Return False
        Next
        Return True
    End Function
#End Region

#Region "ファイル・フォルダ"
    Public Function IsFile(ByVal StrVal_Path As String) As Boolean
        Return Not String.IsNullOrEmpty(StrVal_Path) AndAlso IO.File.Exists(StrVal_Path)
    End Function

    Public Function IsFolder(ByVal StrVal_Path As String) As Boolean
        Return Not String.IsNullOrEmpty(StrVal_Path) AndAlso IO.Directory.Exists(StrVal_Path)
    End Function

    ''' <summary>フォルダを（途中の階層も）作る</summary>
    Public Function CreateFolder(ByVal StrVal_Path As String) As Boolean
        Try
            IO.Directory.CreateDirectory(StrVal_Path)
        Catch ex As Exception
        End Try
        Return IsFolder(StrVal_Path)
    End Function

    ''' <summary>ファイルを削除する（読み取り専用も）。ファイルが残っていなければTrue</summary>
    Public Function DeleteFile(ByVal StrVal_Path As String) As Boolean
        Try
            If IsFile(StrVal_Path) Then
                IO.File.SetAttributes(StrVal_Path, IO.FileAttributes.Normal)
                IO.File.Delete(StrVal_Path)
            End If
        Catch ex As Exception
        End Try
        Return Not IsFile(StrVal_Path)
    End Function

    ''' <summary>パスのあるドライブの空き容量（バイト）。取れなければ0</summary>
    Public Function GetDriveFreeSpace(ByVal StrVal_Path As String) As Long
        Try
            Dim StrDir As String = IO.Path.GetFullPath(StrVal_Path)
            Do While Not IO.Directory.Exists(StrDir)
                StrDir = IO.Path.GetDirectoryName(StrDir)
            Loop
            Return New IO.DriveInfo(StrDir).AvailableFreeSpace
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>画像ファイルを読む（ファイルはロックしない）</summary>
    Public Function ReadImageFile(ByVal StrVal_Path As String, ByRef ImgRef_Image As Bitmap) As Boolean
        Try
            Using StmFile As New IO.FileStream(StrVal_Path, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                Using ImgFile As Image = Image.FromStream(StmFile)
                    ImgRef_Image = New Bitmap(ImgFile)
                End Using
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>INIファイルの[セクション]のキーの値を読む（BOMがなければShift-JIS）。なければFalse</summary>
    Public Function GetProfileStr(ByVal StrVal_File As String, ByVal StrVal_Section As String,
                                  ByVal StrVal_Key As String, ByRef StrRef_Value As String) As Boolean
        Try
            If Not IsFile(StrVal_File) Then Return False
            Dim BlnSection As Boolean = False
            For Each StrLine As String In IO.File.ReadAllLines(StrVal_File, Text.Encoding.GetEncoding(932))
                Dim StrTrim As String = StrLine.Trim
                If StrTrim.StartsWith("[") AndAlso StrTrim.EndsWith("]") Then
                    BlnSection = String.Equals(StrTrim.Substring(1, StrTrim.Length - 2).Trim, StrVal_Section, StringComparison.OrdinalIgnoreCase)
                ElseIf BlnSection AndAlso StrTrim.IndexOf("="c) > 0 Then
                    Dim IntEq As Integer = StrTrim.IndexOf("="c)
                    If String.Equals(StrTrim.Substring(0, IntEq).Trim, StrVal_Key, StringComparison.OrdinalIgnoreCase) Then
                        StrRef_Value = StrTrim.Substring(IntEq + 1).Trim
                        Return True
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
        Return False
    End Function
#End Region

#Region "ファイル一覧取得"
    ''' <summary>一覧取得の実行状態</summary>
    Public ReadOnly Property IsGetFileRunning As NSD_File_Run_Style
        Get
            Return IntCls_RunStyle
        End Get
    End Property

    ''' <summary>Trueにすると実行中の一覧取得を中止する</summary>
    Public Property StopGetFileList As Boolean
        Get
            Return BlnCls_StopGetFileList
        End Get
        Set(value As Boolean)
            BlnCls_StopGetFileList = value
        End Set
    End Property

    ''' <summary>フォルダ内の全ファイルの一覧を取得する</summary>
    Public Function GetFileList(ByVal StrVal_Folder As String, ByVal BlnVal_SubFolder As Boolean,
                                ByVal IntVal_OneAdd As FileListEventHandler, ByVal IntVal_OneFolderEnd As FileListEventHandler,
                                ByVal IntVal_End As FileListEventHandler, ByVal BlnVal_Wait As Boolean) As Boolean
        Return GetFileList(StrVal_Folder, "*", BlnVal_SubFolder, IntVal_OneAdd, IntVal_OneFolderEnd, IntVal_End, BlnVal_Wait)
    End Function

    ''' <summary>
    ''' フォルダ内のパターンに合うファイル（IO.FileInfo）の一覧を取得する。
    ''' BlnVal_WaitがFalseなら別スレッドで取得し、すぐ戻る（IsGetFileRunningで終了を待つ）。
    ''' コールバックは呼び出し元スレッド（UIスレッド）で、ファイル毎・フォルダ終了毎・全体の終了時に呼ぶ。
    ''' 終了コールバックの後でIsGetFileRunningがNotRunningになる。
    ''' </summary>
    ''' <returns>開始できなければFalse（実行中、フォルダなし）</returns>
    Public Function GetFileList(ByVal StrVal_Folder As String, ByVal StrVal_Pattern As String, ByVal BlnVal_SubFolder As Boolean,
                                ByVal IntVal_OneAdd As FileListEventHandler, ByVal IntVal_OneFolderEnd As FileListEventHandler,
                                ByVal IntVal_End As FileListEventHandler, ByVal BlnVal_Wait As Boolean) As Boolean
        If IntCls_RunStyle = NSD_File_Run_Style.Running OrElse Not IsFolder(StrVal_Folder) Then Return False
        BlnCls_StopGetFileList = False
        IntCls_RunStyle = NSD_File_Run_Style.Running
        Dim Cls_Context As Threading.SynchronizationContext = If(BlnVal_Wait, Nothing, Threading.SynchronizationContext.Current)
        Dim Sub_Run As Threading.ThreadStart =
            Sub()
                Dim Cls_List As New ArrayList
                Try
                    GetFileListFolder(StrVal_Folder, StrVal_Pattern, BlnVal_SubFolder, Cls_List, IntVal_OneAdd, IntVal_OneFolderEnd, Cls_Context)
                Catch ex As Exception
                Finally
                    RaiseFileList(IntVal_End, Cls_List, Cls_Context)
                    IntCls_RunStyle = NSD_File_Run_Style.NotRunning
                End Try
            End Sub
        If BlnVal_Wait Then
            Sub_Run()
        Else
            Dim Thr As New Threading.Thread(Sub_Run)
            Thr.IsBackground = True
            Thr.Start()
        End If
        Return True
    End Function

    ''' <summary>一つのフォルダを調べる。中止されたらFalse</summary>
    Private Function GetFileListFolder(ByVal StrVal_Folder As String, ByVal StrVal_Pattern As String, ByVal BlnVal_SubFolder As Boolean,
                                       ByVal Cls_List As ArrayList, ByVal IntVal_OneAdd As FileListEventHandler,
                                       ByVal IntVal_OneFolderEnd As FileListEventHandler, ByVal Cls_Context As Threading.SynchronizationContext) As Boolean
        For Each StrFile As String In IO.Directory.GetFiles(StrVal_Folder, StrVal_Pattern)
            If BlnCls_StopGetFileList Then Return False
            Cls_List.Add(New IO.FileInfo(StrFile))
            If RaiseFileList(IntVal_OneAdd, Cls_List, Cls_Context) Then Return False
        Next
        If BlnVal_SubFolder Then
            For Each StrSub As String In IO.Directory.GetDirectories(StrVal_Folder)
                If Not GetFileListFolder(StrSub, StrVal_Pattern, True, Cls_List, IntVal_OneAdd, IntVal_OneFolderEnd, Cls_Context) Then Return False
            Next
        End If
        Return Not RaiseFileList(IntVal_OneFolderEnd, Cls_List, Cls_Context)
    End Function

    ''' <summary>コールバックを呼ぶ。中止が求められたらTrue</summary>
    Private Function RaiseFileList(ByVal IntVal_Event As FileListEventHandler, ByVal Cls_List As ArrayList,
                                   ByVal Cls_Context As Threading.SynchronizationContext) As Boolean
        If IntVal_Event IsNot Nothing Then
            Dim e As New NSDFileFolderListEventArgs With {.List = Cls_List}
            If Cls_Context Is Nothing Then
                IntVal_Event(Me, e)
            Else
                Cls_Context.Send(Sub(o) IntVal_Event(Me, e), Nothing)
            End If
            If e.SearchStop Then BlnCls_StopGetFileList = True
        End If
        Return BlnCls_StopGetFileList
    End Function
#End Region

#Region "フォルダ削除"
    ''' <summary>フォルダ削除クラス</summary>
    Public Class NSDDeleteFolder
        Implements IDisposable

        ''' <summary>フォルダを中身ごと削除する（読み取り専用も）。フォルダが残っていなければTrue</summary>
        Public Function DeleteFolder(ByVal StrVal_Folder As String) As Boolean
            Try
                If IO.Directory.Exists(StrVal_Folder) Then
                    For Each StrFile As String In IO.Directory.GetFiles(StrVal_Folder, "*", IO.SearchOption.AllDirectories)
                        IO.File.SetAttributes(StrFile, IO.FileAttributes.Normal)
                    Next
                    IO.Directory.Delete(StrVal_Folder, True)
                End If
            Catch ex As Exception
            End Try
            Return Not IO.Directory.Exists(StrVal_Folder)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
#End Region

#Region "フォルダコピー"
    ''' <summary>フォルダコピークラス（呼び出し元は作って破棄するだけ）</summary>
    Public Class NSDCopyFolder
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
#End Region

#Region "テキストファイル"
    ''' <summary>テキストファイルクラス</summary>
    Public Class NSDTextFile
        Implements IDisposable

        ''' <summary>ファイルの末尾に1行追加する（ファイルがなければ作る）</summary>
        Public Function AppendOneLine(ByVal StrVal_Path As String, ByVal StrVal_Line As String,
                                      ByVal ClsVal_Encoding As Text.Encoding, ByVal StrVal_NewLine As String) As Boolean
            Try
                IO.File.AppendAllText(StrVal_Path, StrVal_Line & StrVal_NewLine, ClsVal_Encoding)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
#End Region

#Region "ファイルコピー"
    ''' <summary>ファイルコピークラス（別スレッドでコピーし、進捗を表示コントロールに出す）</summary>
    Public Class NSDCopyFile
        Implements IDisposable

        ''' <summary>ファイルコピーのコールバック</summary>
        Public Delegate Sub FileCopyEventHandler(ByVal sender As Object, ByVal e As NSDFileCopyEventArgs)

        ''' <summary>ファイルコピーの通知情報</summary>
        Public Class NSDFileCopyEventArgs
            Inherits EventArgs
            ''' <summary>CopyFileに渡されたオブジェクト</summary>
            Public Property CallbackObj As Object
        End Class

        Private BlnCls_Running As Boolean = False
        Private BlnCls_Stop As Boolean = False

        ''' <summary>コピー中ならTrue（終了コールバックの後でFalseになる）</summary>
        Public ReadOnly Property IsCopyFileRunning As Boolean
            Get
                Return BlnCls_Running
            End Get
        End Property

        ''' <summary>
        ''' ファイルをコピーする。BlnVal_ThreadがTrueなら別スレッドでコピーしてすぐ戻る。
        ''' 書込み毎にIntVal_DataWrite、終了時にIntVal_Endを呼出し元スレッド（UIスレッド）で呼び、
        ''' ClsVal_DispControlに進捗を出す。ObjVal_CallbackはNSDFileCopyEventArgs.CallbackObjで戻る。
        ''' </summary>
        ''' <returns>開始できなければFalse（実行中、元ファイルなし、上書き不可で先ファイルあり）</returns>
        Public Function CopyFile(ByVal StrVal_From As String, ByVal StrVal_To As String,
                                 ByVal BlnVal_OverWrite As Boolean, ByVal BlnVal_Thread As Boolean,
                                 ByVal IntVal_DataWrite As FileCopyEventHandler, ByVal IntVal_End As FileCopyEventHandler,
                                 ByVal ClsVal_DispControl As NSD_Asynchronization_DispControl, ByVal ObjVal_Callback As Object) As Boolean
            If BlnCls_Running OrElse Not IO.File.Exists(StrVal_From) Then Return False
            If Not BlnVal_OverWrite AndAlso IO.File.Exists(StrVal_To) Then Return False
            BlnCls_Running = True
            BlnCls_Stop = False
            Dim Cls_Context As Threading.SynchronizationContext = If(BlnVal_Thread, Threading.SynchronizationContext.Current, Nothing)
            Dim Sub_Run As Threading.WaitCallback =
                Sub(o)
                    Try
                        CopyFileData(StrVal_From, StrVal_To, IntVal_DataWrite, ClsVal_DispControl, ObjVal_Callback, Cls_Context)
                    Catch ex As Exception
                    Finally
                        RaiseCopy(IntVal_End, ObjVal_Callback, Cls_Context)
                        BlnCls_Running = False
                    End Try
                End Sub
            If BlnVal_Thread Then
                Threading.ThreadPool.QueueUserWorkItem(Sub_Run)
            Else
                Sub_Run(Nothing)
            End If
            Return True
        End Function

        Private Sub CopyFileData(ByVal StrVal_From As String, ByVal StrVal_To As String, ByVal IntVal_DataWrite As FileCopyEventHandler,
                                 ByVal ClsVal_DispControl As NSD_Asynchronization_DispControl, ByVal ObjVal_Callback As Object,
                                 ByVal Cls_Context As Threading.SynchronizationContext)
            Using StmFrom As New IO.FileStream(StrVal_From, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                ' Create ではなく開いてから空にする (Mono は他が開いているファイルを開けなくても Create で空にしてしまう)
                Using StmTo As New IO.FileStream(StrVal_To, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
                    StmTo.SetLength(0)
                    Dim ByteBuff(65535) As Byte
                    Dim LngCopy As Long = 0
                    Do
                        Dim IntRead As Integer = StmFrom.Read(ByteBuff, 0, ByteBuff.Length)
                        If IntRead = 0 OrElse BlnCls_Stop Then Exit Do
                        StmTo.Write(ByteBuff, 0, IntRead)
                        LngCopy += IntRead
                        If ClsVal_DispControl IsNot Nothing Then ClsVal_DispControl.DispCopy(LngCopy, StmFrom.Length)
                        RaiseCopy(IntVal_DataWrite, ObjVal_Callback, Cls_Context)
                    Loop
                End Using
            End Using
            If BlnCls_Stop Then
                IO.File.Delete(StrVal_To)
            Else
                IO.File.SetLastWriteTime(StrVal_To, IO.File.GetLastWriteTime(StrVal_From))
            End If
        End Sub

        Private Sub RaiseCopy(ByVal IntVal_Event As FileCopyEventHandler, ByVal ObjVal_Callback As Object,
                              ByVal Cls_Context As Threading.SynchronizationContext)
            If IntVal_Event Is Nothing Then Exit Sub
            Dim e As New NSDFileCopyEventArgs With {.CallbackObj = ObjVal_Callback}
            If Cls_Context Is Nothing Then
                IntVal_Event(Me, e)
            Else
                Cls_Context.Send(Sub(o) IntVal_Event(Me, e), Nothing)
            End If
        End Sub

        ''' <summary>表示コントロールを初期表示（進捗0、見出しのみ）に戻す</summary>
        Public Sub SetControl_Init(ByVal ClsVal_DispControl As NSD_Asynchronization_DispControl)
            If ClsVal_DispControl IsNot Nothing Then ClsVal_DispControl.DispInit()
        End Sub

        ''' <summary>実行中のコピーを中止する（途中のコピー先は消す）</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            BlnCls_Stop = True
        End Sub
    End Class
#End Region

#Region "非同期処理の表示"
    ''' <summary>別スレッドの処理の進捗を出すコントロールの管理クラス</summary>
    Public Class NSD_Asynchronization_DispControl
        Implements IDisposable

        Private Class DispItem
            Public Ctrl As Control
            Public Style As NSD_DispControl_Style
            Public TextStyle As NSD_DispControl_TextStyle
            Public Title As String
            Public Prefix As String
            Public Suffix As String
        End Class

        Private Cls_ProgressBars As New List(Of ProgressBar)
        Private Cls_Items As New List(Of DispItem)

        ''' <summary>進捗(%)を出すプログレスバーを登録する</summary>
        Public Sub AddProgressBar(ByVal ClsVal_ProgressBar As ProgressBar)
            Cls_ProgressBars.Add(ClsVal_ProgressBar)
        End Sub

        ''' <summary>値を「見出し＋前＋値＋後」で出すコントロールを登録する</summary>
        Public Sub AddControl(ByVal ClsVal_Control As Control, ByVal IntVal_Style As NSD_DispControl_Style,
                              ByVal IntVal_TextStyle As NSD_DispControl_TextStyle, ByVal StrVal_Title As String,
                              ByVal StrVal_Prefix As String, ByVal StrVal_Suffix As String)
            Cls_Items.Add(New DispItem With {.Ctrl = ClsVal_Control, .Style = IntVal_Style, .TextStyle = IntVal_TextStyle,
                                             .Title = StrVal_Title, .Prefix = StrVal_Prefix, .Suffix = StrVal_Suffix})
        End Sub

        ''' <summary>コピーの進捗を出す</summary>
        Friend Sub DispCopy(ByVal LngVal_Copy As Long, ByVal LngVal_Size As Long)
            Dim IntPercent As Integer = If(LngVal_Size <= 0, 100, CInt(Fix(LngVal_Copy * 100 \ LngVal_Size)))
            For Each Cls_Bar As ProgressBar In Cls_ProgressBars.ToArray
                SetControl(Cls_Bar, Sub()
                                        Cls_Bar.Maximum = 100
                                        Cls_Bar.Value = Math.Min(IntPercent, 100)
                                    End Sub)
            Next
            For Each Cls_Item As DispItem In Cls_Items.ToArray
                Dim StrValue As String
                If Cls_Item.TextStyle = NSD_DispControl_TextStyle.CopyFile_Parsent Then
                    StrValue = IntPercent.ToString
                Else
                    StrValue = LngVal_Copy.ToString("#,0") & "/" & LngVal_Size.ToString("#,0")
                End If
                Dim StrText As String = Cls_Item.Title & Cls_Item.Prefix & StrValue & Cls_Item.Suffix
                SetControl(Cls_Item.Ctrl, Sub() Cls_Item.Ctrl.Text = StrText)
            Next
        End Sub

        ''' <summary>初期表示に戻す</summary>
        Friend Sub DispInit()
            For Each Cls_Bar As ProgressBar In Cls_ProgressBars.ToArray
                SetControl(Cls_Bar, Sub() Cls_Bar.Value = 0)
            Next
            For Each Cls_Item As DispItem In Cls_Items.ToArray
                SetControl(Cls_Item.Ctrl, Sub() Cls_Item.Ctrl.Text = Cls_Item.Title)
            Next
        End Sub

        ''' <summary>コントロールのスレッドで更新する</summary>
        Private Sub SetControl(ByVal ClsVal_Control As Control, ByVal SubVal_Set As MethodInvoker)
            Try
                If ClsVal_Control.IsDisposed Then Exit Sub
                If ClsVal_Control.InvokeRequired Then
                    ClsVal_Control.BeginInvoke(SubVal_Set)
                Else
                    SubVal_Set()
                End If
            Catch ex As Exception
            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Cls_ProgressBars.Clear()
            Cls_Items.Clear()
        End Sub
    End Class
#End Region

End Class

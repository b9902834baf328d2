' Loads initial master data from gzip archives in the application's Init_Data folder into the
' shared data files, rebuilds their search keys, and reports progress on optional WinForms
' controls. The caller assigns the progress bar and labels through the properties and then calls
' Create_InitData. Every control is checked for Nothing before use, so any of them may be left
' unset. Create_InitData takes archive paths and file numbers either from the caller or from
' master tables whose server management info reports no data. For each archive it writes the
' decompressed body to the table's data file, stores the management header and calls
' RefreshSearchKey, while Get_SearchKeyRefreshOneDataInfo is subscribed to the refresh event to
' drive the progress bar and percent label.
Imports System.IO
Imports System.IO.Compression

''' <summary>
''' Keeps only references to the progress controls; all table access goes through the shared
''' Mdl_Common.ClsPub_DataFile.
''' </summary>
Public Class ClsKanriMain
    Implements IDisposable

#Region "DISPOSE処理"
    ' IDisposable
    Public Overridable Shadows Sub Dispose() Implements IDisposable.Dispose
            ' Only the control references are cleared; the controls themselves are not disposed
            ' here, and a later Create_InitData call simply skips all progress display.
            Try
            Cls_ProgressBar = Nothing
            Cls_TitleLabel = Nothing
            Cls_GetDataLable = Nothing
            Cls_ParsetLabel = Nothing
        Catch ex As Exception

            End Try
    End Sub

#End Region

    ''' <summary>
    ''' コンストラクター
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' No setup is needed here because the controls are supplied afterwards through the
        ' properties.
        Try
        Catch ex As Exception
        End Try
    End Sub

#Region "プロパティー定義"
    ''' <summary>
    ''' ProgressBar
    ''' </summary>
    ''' <remarks></remarks>
    Private Cls_ProgressBar As System.Windows.Forms.ProgressBar = Nothing
    ''' <summary>
    ''' ProgressBar
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property [PBar]() As System.Windows.Forms.ProgressBar
        Get
            Return Me.Cls_ProgressBar
        End Get
        Set(ByVal value As System.Windows.Forms.ProgressBar)
            Me.Cls_ProgressBar = value
        End Set
    End Property

    ''' <summary>
    ''' Titleラベル
    ''' </summary>
    ''' <remarks></remarks>
    Private Cls_TitleLabel As System.Windows.Forms.Label = Nothing
    ''' <summary>
    ''' Titleラベル
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property [TitleLabel]() As System.Windows.Forms.Label
        Get
            Return Me.Cls_TitleLabel
        End Get
        Set(ByVal value As System.Windows.Forms.Label)
            Me.Cls_TitleLabel = value
        End Set
    End Property

    ''' <summary>
    ''' 受信サイズラベル
    ''' </summary>
    ''' <remarks></remarks>
    Private Cls_GetDataLable As System.Windows.Forms.Label = Nothing
    ''' <summary>
    ''' 受信サイズラベル
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property [GetDataLable]() As System.Windows.Forms.Label
        Get
            Return Me.Cls_GetDataLable
        End Get
        Set(ByVal value As System.Windows.Forms.Label)
            Me.Cls_GetDataLable = value
        End Set
    End Property

    ''' <summary>
    ''' パーセントラベル
    ''' </summary>
    ''' <remarks></remarks>
    Private Cls_ParsetLabel As System.Windows.Forms.Label = Nothing
    ''' <summary>
    ''' パーセントラベル
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property [ParsetLabel]() As System.Windows.Forms.Label
        Get
            Return Me.Cls_ParsetLabel
        End Get
        Set(ByVal value As System.Windows.Forms.Label)
            Me.Cls_ParsetLabel = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' 初期データ作成処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Function [Create_InitData](Optional ByVal StrVal_InitDataFile() As String = Nothing, Optional ByVal IntVal_FileNo() As Integer = Nothing) As Boolean

        ' Stays False if an exception escapes anywhere below, so False means the run stopped
        ' part-way; True is returned even when nothing needed loading.
        Dim rBool_Ret As Boolean = False

        Try

            Dim StrLoc_FolderPath As String

            ' Archives are looked up in an Init_Data folder beside the executable.
            StrLoc_FolderPath = Application.StartupPath _
                              & Path.DirectorySeparatorChar

            StrLoc_FolderPath &= "Init_Data" _
                              & Path.DirectorySeparatorChar

            Using ClsLoc_NSDFile As New NSDFile

                Dim StrLoc_InitDataFile() As String = StrVal_InitDataFile
                Dim IntLoc_FileNo() As Integer = IntVal_FileNo
                Dim StrLoc_Name() As String = Nothing

                Dim IntLoc_FileCount As Integer = 0
                Dim BlnLoc_ExistsData As Boolean = False

                ' The scan runs only when either array is missing; when the caller passes both,
                ' they are used as given, no existing-data check is made and the listed tables are
                ' overwritten.
                If StrLoc_InitDataFile Is Nothing _
                    OrElse IntLoc_FileNo Is Nothing Then
                    For IntLoc_Cnt As Integer = 0 _
                                            To Mdl_Common.ClsPub_DataFile.UseTableName.Count - 1

                        Dim ClsLoc_DataFile As NSDDataFile.NSD_DataFileInfo

                        ClsLoc_DataFile = _
                            Mdl_Common.ClsPub_DataFile( _
                                    DirectCast(Mdl_Common.ClsPub_DataFile.UseTableName(IntLoc_Cnt), _
                                            NSDDataFile.NSD_DataFileInfoName).FileNo _
                                                )

                        ' Only master-style tables are candidates; tables of other styles are
                        ' ignored even if an archive exists for them.
                        Select Case ClsLoc_DataFile.DataTableStyle
                            Case NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER
                                Dim StrLoc_FileName As String
                                Dim StrLoc_FilePath As String

                                StrLoc_FileName = ClsLoc_DataFile.FileName

                                StrLoc_FilePath = _
                                    ClsLoc_NSDFile.ChangeExName(StrLoc_FolderPath & StrLoc_FileName, "gz")

                                ' A master table without a matching archive is skipped without
                                ' notice.
                                If ClsLoc_NSDFile.IsFile(StrLoc_FilePath) Then
                                    Dim ClsLoc_Management As New NSDDataFile.NSD_DATA_ManagementInfo

                                    Mdl_Common.ClsPub_DataFile.Read_OneManagement( _
                                            ClsLoc_DataFile.FileNo, _
                                                ClsLoc_Management, _
                                                    NSDDataFile.NSD_FILE_MANAGEMENT_KIND.KIND_SERVER)

                                    ' Any master table that already holds data sets this flag,
                                    ' which later cancels loading for every table, not just this
                                    ' one.
                                    If ClsLoc_Management.Int64_NativeDataCount _
                                            <> 0 Then
                                        BlnLoc_ExistsData = True
                                    Else

                                        ' The three arrays grow by one per empty table: the new
                                        ' index equals the current length, which is 0 on the first
                                        ' append because the array starts as Nothing.
                                        If StrLoc_InitDataFile Is Nothing = False Then
                                            IntLoc_FileCount = StrLoc_InitDataFile.Length
                                        End If

                                        ReDim Preserve StrLoc_InitDataFile(IntLoc_FileCount)
                                        StrLoc_InitDataFile(IntLoc_FileCount) = StrLoc_FilePath
                                        ReDim Preserve IntLoc_FileNo(IntLoc_FileCount)
                                        IntLoc_FileNo(IntLoc_FileCount) = ClsLoc_DataFile.FileNo

                                        ReDim Preserve StrLoc_Name(IntLoc_FileCount)
                                        StrLoc_Name(IntLoc_FileCount) = _
                                            ClsLoc_DataFile.Name
                                    End If

                                End If
                        End Select
                    Next IntLoc_Cnt
                End If

                ' Writing runs only when at least one archive is queued and no scanned master
                ' table already holds data.
                If StrLoc_InitDataFile Is Nothing = False _
                    AndAlso BlnLoc_ExistsData = False Then
                    'フォームタイトル表示
                    If Me.Cls_TitleLabel Is Nothing = False Then
                        Me.Cls_TitleLabel.Text = "初期データの作成中"
                        ' DoEvents lets the label repaint, since the whole load runs on the
                        ' calling thread.
                        Application.DoEvents()
                    End If

                    If Me.Cls_GetDataLable Is Nothing = False Then
                        Me.Cls_GetDataLable.Text = Nothing
                    End If

                    For IntLoc_Cnt As Integer = 0 _
                                            To StrLoc_InitDataFile.Length - 1
                        ' Builds the progress prefix. For example, the second of three files named
                        ' X gives "[X](2/3 - ", and the read counter plus ")" is appended below.
                        ' Names exist only when the list came from the scan.
                        Dim StrLoc_GetData As String = String.Concat("(", (IntLoc_Cnt + 1).ToString, "/", StrLoc_InitDataFile.Length.ToString, " - ")

                        If StrLoc_Name Is Nothing = False Then
                            StrLoc_GetData = "[" & StrLoc_Name(IntLoc_Cnt) & "]" & StrLoc_GetData
                        End If

                        If Me.Cls_GetDataLable Is Nothing = False Then
                            ' Shows 0 reads before copying starts, e.g. "[X](2/3 - 0)".
                            Me.Cls_GetDataLable.Text = StrLoc_GetData & "0)"
                            Application.DoEvents()
                        End If

                        Dim IntLoc_CntProcess As Integer = 0

                        'データの書き込み
                        Dim ClsLoc_Management As New _
                                NSDDataFile.NSD_DATA_ManagementInfo

                        'インフォメーションの設定
                        Using ClsLoc_InitData As New FileStream(StrLoc_InitDataFile(IntLoc_Cnt), _
                                                        FileMode.Open, FileAccess.Read)
                            Using ClsLoc_GZip As New GZipStream(ClsLoc_InitData, CompressionMode.Decompress)
                                Dim BinLoc_Buf() As Byte = Nothing
                                ' The first Read into this 256-element buffer is handed to
                                ' Convert_ManagementInfo to fill the management info, and the rest
                                ' of the stream is treated as table data.
                                ReDim BinLoc_Buf(255)

                                Dim IntLoc_ReadCnt As Integer

                                IntLoc_ReadCnt = _
                                    ClsLoc_GZip.Read(BinLoc_Buf, 0, _
                                                     BinLoc_Buf.Length)

                                'データアクセスモジュールのセットアップ
                                Mdl_Common.ClsPub_DataFile.Convert_ManagementInfo( _
                                    False, _
                                    ClsLoc_Management, _
                                    BinLoc_Buf _
                                                                                )

                                ' The target data file is taken from the file number at the same
                                ' index as the archive path, so the two arrays must stay parallel.
                                Dim ClsLoc_DataFileInfo As NSDDataFile.NSD_DataFileInfo = _
                                            Mdl_Common.ClsPub_DataFile(IntLoc_FileNo(IntLoc_Cnt))

                                ' The previous data file is deleted and recreated, so its content
                                ' is replaced rather than merged.
                                ClsLoc_NSDFile.DeleteFile(ClsLoc_DataFileInfo.FullPath)

                                Using ClsLoc_FileStream As New FileStream(ClsLoc_DataFileInfo.FullPath, _
                                                    FileMode.Create, FileAccess.Write)
                                    Dim BinLoc_Write() As Byte = Nothing
                                    ReDim BinLoc_Write(1023)
                                    Dim IntLoc_WriteSize As Integer

                                    ' Copies the remaining decompressed bytes in reads of up to
                                    ' 1024 until Read returns 0. The label counts reads, not
                                    ' bytes: 3000 bytes returned as 1024, 1024 and 952 show 3.
                                    Do

                                        IntLoc_WriteSize = _
                                            ClsLoc_GZip.Read(BinLoc_Write, 0, BinLoc_Write.Length)

                                        If IntLoc_WriteSize = 0 Then
                                            Exit Do
                                        End If

                                        If Me.Cls_GetDataLable Is Nothing = False Then
                                            IntLoc_CntProcess += 1
                                            Me.Cls_GetDataLable.Text = StrLoc_GetData & IntLoc_CntProcess.ToString & ")"
                                            Application.DoEvents()
                                        End If

                                        ClsLoc_FileStream.Write(BinLoc_Write, 0, IntLoc_WriteSize)
                                    Loop

                                    ClsLoc_FileStream.Close()
                                End Using

                                ClsLoc_GZip.Close()
                            End Using

                            ClsLoc_InitData.Close()
                        End Using

                        ' The management info from the archive header is stored under the server
                        ' kind only after the body has been fully copied.
                        Mdl_Common.ClsPub_DataFile.Write_OneManagement( _
                                IntLoc_FileNo(IntLoc_Cnt), _
                                    ClsLoc_Management, _
                                        NSDDataFile.NSD_FILE_MANAGEMENT_KIND.KIND_SERVER)

                        ' After each table the data label falls back to just the table name, or
                        ' stays empty when names are not known.
                        If Me.Cls_GetDataLable Is Nothing = False Then
                            Me.Cls_GetDataLable.Text = Nothing

                            If StrLoc_Name Is Nothing = False Then
                                Me.Cls_GetDataLable.Text = " [" & StrLoc_Name(IntLoc_Cnt) & "]"
                            End If

                            Application.DoEvents()
                        End If

                        '検索キーの再構築
                        'フォームタイトル表示
                        If Me.Cls_TitleLabel Is Nothing = False Then
                            Me.Cls_TitleLabel.Text = "検索キーの構築中"
                            Application.DoEvents()
                        End If

                        ' The handler is attached per table and removed in Finally, so it never
                        ' stacks across tables or repeated calls. Errors from RefreshSearchKey are
                        ' swallowed and the loop moves on to the next archive.
                        AddHandler Mdl_Common.ClsPub_DataFile.Event_SearchKeyRefreshOneData, AddressOf Get_SearchKeyRefreshOneDataInfo

                        Try
                            Dim EnmLoc_ErrNo As NSDDataFile.NSD_DATAFILE_ERROR_NO = _
                                            NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_SUCCESS

                            Mdl_Common.ClsPub_DataFile.RefreshSearchKey( _
                                            IntLoc_FileNo(IntLoc_Cnt), -1, EnmLoc_ErrNo)
                        Catch ex As Exception

                        Finally
                            RemoveHandler Mdl_Common.ClsPub_DataFile.Event_SearchKeyRefreshOneData, AddressOf Get_SearchKeyRefreshOneDataInfo
                        End Try
                    Next IntLoc_Cnt

                End If
            End Using

            ' Also reached when the existing-data check skipped all work.
            rBool_Ret = True
        Catch ex As Exception

        End Try

        Return rBool_Ret
    End Function

    ''' <summary>
    ''' Progress callback raised by the data file while RefreshSearchKey runs; it updates only the
    ''' controls that have been set.
    ''' </summary>
    Private Sub Get_SearchKeyRefreshOneDataInfo(ByRef sender As Object, _
                ByRef ClsRef_RefreshKeyInfo As NSDDataFile.NSD_DATA_RefreshSearchKeyInfo)
        Dim StrLoc_Data As String

        Try
            Const N_INDEX As Double = 100.0

            Const S_PARSENT_UNIT As String = "%"

            Const S_LEFT_SETM As String = " ( "
            Const S_CENTER_SETM As String = "/"
            Const S_RIGHT_SETM As String = " )"

            ' The percentage is truncated with Fix. For example, 37 of 120 gives 30.83, which
            ' shows as "30% ( 37/120 )".
            Dim IntLoc_AllData As Double = Fix(ClsRef_RefreshKeyInfo.Int64_FinishProcessCount / _
                                               ClsRef_RefreshKeyInfo.Int64_AllDataCount * N_INDEX)

            StrLoc_Data = IntLoc_AllData.ToString & S_PARSENT_UNIT _
                & S_LEFT_SETM & ClsRef_RefreshKeyInfo.Int64_FinishProcessCount.ToString _
                & S_CENTER_SETM & ClsRef_RefreshKeyInfo.Int64_AllDataCount.ToString & S_RIGHT_SETM

            If Me.Cls_ProgressBar Is Nothing = False Then
                With Me.Cls_ProgressBar
                    ' Maximum is set before Value on each event. If Value falls outside the bar's
                    ' range, the control throws; the Catch absorbs that, and the percent label
                    ' update below is skipped.
                    .Maximum = ClsRef_RefreshKeyInfo.Int64_AllDataCount
                    .Value = ClsRef_RefreshKeyInfo.Int64_FinishProcessCount
                End With
            End If

            If Me.Cls_ParsetLabel Is Nothing = False Then
                Me.Cls_ParsetLabel.Text = StrLoc_Data
            End If

            ' Called on every event so the bar and label repaint while the rebuild runs on the
            ' calling thread.
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub
End Class

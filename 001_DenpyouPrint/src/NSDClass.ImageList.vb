' Builds an ImageList from image files listed in IConFile.xml in the executable's folder. The
' constructor calls ReadIConFileName, which deserializes the list with retries and turns each
' entry into a full path. It then loads every file, copies it into a Bitmap and adds it at 10×10,
' so the images take list indexes in file order. Dispose clears and disposes the list, and IMGList
' exposes it or replaces it.
Imports System.IO
Imports System.Xml.Serialization

Partial Public Class NSDClass
    ''' <summary>
    ''' イメージリスト
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_ImageList
        Implements IDisposable

        ''' <summary>
        ''' イメージリスト
        ''' </summary>
        ''' <remarks></remarks>
        Private Cls_ImageList As ImageList = Nothing

        ''' <summary>
        ''' イメージインデックスの定数
        ''' </summary>
        ''' <remarks></remarks>
        Public Enum NSD_ImageNo
            ''' <summary>
            ''' The index of the first image, which comes from the first file name in IConFile.xml.
            ''' </summary>
            IMG_WritePgButton = 0
        End Enum

        ''' <summary>
        ''' IConファイル名リスト
        ''' </summary>
        ''' <remarks></remarks>
        <XmlRoot("CYRIBEX_ICON_FILE")>
        Public Class NSD_IConFileListInfo
            ''' <summary>
            ''' IConファイル名リスト
            ''' </summary>
            ''' <remarks></remarks>
            <XmlElement("FNAME")>
            Public Str_FileName As String()

        End Class

        ''' <summary>
        ''' イメージのの設定
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            Try
                Dim SelectStr() As String = Nothing
                '   指定されたindexのリソースに基づいたイメージリストを作成する

                'リソースの作成
                If Cls_ImageList Is Nothing Then
                    Cls_ImageList = New ImageList
                End If

                SelectStr = ReadIConFileName()
                ' When the list is missing or empty, the ImageList stays empty at its default
                ' image size.
                If SelectStr IsNot Nothing AndAlso SelectStr.Length <> 0 Then
                    'サイズ
                    Cls_ImageList.ImageSize = New Size(10, 10)

                    Dim ListCount As Integer
                    For ListCount = 0 To SelectStr.Length - 1
                        ' Image.FromFile keeps its file locked until disposed. Copying into a new
                        ' Bitmap lets the Using block release the file while the list keeps the
                        ' copy. A file that fails to load ends the loop through the outer Catch,
                        ' so only the images before it are kept.
                        Using LoadImage As System.Drawing.Image = System.Drawing.Image.FromFile(SelectStr(ListCount))
                            Cls_ImageList.Images.Add(New System.Drawing.Bitmap(LoadImage))
                        End Using
                    Next
                End If
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' リソース解放
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub Dispose() Implements System.IDisposable.Dispose
            Try
                If Cls_ImageList IsNot Nothing Then
                    Cls_ImageList.Images.Clear()
                    Cls_ImageList.Dispose()
                    Cls_ImageList = Nothing
                End If
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' イメージリスト
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property IMGList() As ImageList
            Get
                Return (Cls_ImageList)
            End Get
            Set(value As ImageList)
                ' Replacing the list does not dispose the previous one; Dispose acts on whichever
                ' list is set at that time.
                Cls_ImageList = value
            End Set
        End Property

        ''' <summary>
        ''' IConファイルリスト読み込み
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function ReadIConFileName() As String()
            Dim StdStringList As String() = Nothing

            Try
                Dim ExecInfo As New FileInfo(Application.ExecutablePath)
                ' The XML is looked up in the executable's folder, not the current directory.
                Dim FileListPath As String = ExecInfo.Directory.FullName & IO.Path.DirectorySeparatorChar & "IConFile.xml"
                Dim IconInfo As NSD_IConFileListInfo = Nothing

                If File.Exists(FileListPath) Then
                    '読み込み処理
                    Dim BlnRestert As Boolean = False
                    Dim RetryCount As Integer = 0
                    Dim serializer As XmlSerializer
                    ' Each failed attempt, whether the file is locked or malformed, adds one to
                    ' RetryCount. A new attempt is made after waiting
                    ' IntPub_FileReadWriteRetryTime while the count stays below
                    ' IntPub_FileReadWriteRetryCount. With a limit of 3, at most three attempts
                    ' are made.
                    Do
                        BlnRestert = False
                        serializer = New XmlSerializer(GetType(NSD_IConFileListInfo))
                        Try
                            Using fs As New System.IO.FileStream(FileListPath, System.IO.FileMode.Open, System.IO.FileAccess.Read)

                                If IconInfo Is Nothing Then
                                    IconInfo = New NSD_IConFileListInfo
                                End If
                                IconInfo = CType(serializer.Deserialize(fs), NSD_IConFileListInfo)

                                ' Clone gives an array separate from the deserialized object. XML
                                ' with no FNAME elements leaves Str_FileName as Nothing, so this
                                ' line throws and is handled like any other read failure.
                                StdStringList = CType(IconInfo.Str_FileName.Clone, String())

                                fs.Close()
                            End Using
                        Catch ex As Exception
                            RetryCount += 1
                            If RetryCount < Mdl_Common.IntPub_FileReadWriteRetryCount Then
                                BlnRestert = True
                                System.Threading.Thread.Sleep(Mdl_Common.IntPub_FileReadWriteRetryTime)
                            End If
                        End Try
                        serializer = Nothing
                    Loop While BlnRestert = True
                End If

                'サーチを掛け直す
                If StdStringList IsNot Nothing Then
                    Dim ListCount As Integer
                    Dim StdFile As FileInfo
                    For ListCount = 0 To StdStringList.Length - 1
                        ' A name that exists as written, including relative to the current
                        ' directory, becomes its full path. Otherwise the executable's folder is
                        ' tried. If neither exists, the entry stays as written, and loading it
                        ' later fails.
                        StdFile = New FileInfo(StdStringList(ListCount))
                        If StdFile.Exists = False Then
                            'カレントディレクトリを探す
                            Dim StdFilePath As String = ExecInfo.Directory.FullName & IO.Path.DirectorySeparatorChar & StdStringList(ListCount)
                            Dim StdFile2 As New FileInfo(StdFilePath)
                            If StdFile2.Exists = True Then StdStringList(ListCount) = StdFilePath
                        Else
                            StdStringList(ListCount) = StdFile.FullName
                        End If
                    Next
                End If
            Catch ex As Exception

            End Try

            Return (StdStringList)
        End Function

    End Class


End Class

' Keeps a list of output patterns, each with a name, file name and item count, plus the selected
' pattern number, and saves or loads them as XML. AddItem appends one pattern. Read_PatternList
' loads a file into this instance or into a caller's variable. Write_PatternList serializes
' whatever instance it is given. Both reads and writes retry using the shared retry count and wait
' from Mdl_Common. The serializer reaches the private fields through the public SelectNo and List
' properties.
Option Explicit On
Option Strict On
Imports System.IO
Imports System.Xml.Serialization

Partial Public Class NSDClass
    ''' <summary>
    ''' 出力パターン情報
    ''' </summary>
    ''' <remarks></remarks>
    <XmlRoot("N_OutPI")>
    Public Class NSD_OutPatternInfo
        Implements IDisposable

        ''' <summary>
        ''' 選択中出力パターン
        ''' </summary>
        ''' <remarks></remarks>
        Private IntCls_SelectPatternNo As Integer = 0

        ''' <summary>
        ''' 出力パターン
        ''' </summary>
        ''' <remarks></remarks>
        Private Cls_List As NSD_OutPattern_ListItem() = Nothing

        ''' <summary>
        ''' 出力パターン項目
        ''' </summary>
        ''' <remarks></remarks>
        <XmlRoot("N_OutPLI")>
        Public Class NSD_OutPattern_ListItem
            ''' <summary>
            ''' パターン名
            ''' </summary>
            ''' <remarks></remarks>
            <XmlElement("PName")>
            Public PattenName As String = Nothing

            ''' <summary>
            ''' パターンファイル名
            ''' </summary>
            ''' <remarks></remarks>
            <XmlElement("PFName")>
            Public PattenFileName As String = Nothing

            ''' <summary>
            ''' 項目数
            ''' </summary>
            ''' <remarks></remarks>
            <XmlElement("IC")>
            Public ItemCount As Integer = 0

            ''' <summary>
            ''' パターン名の文字列を返す
            ''' </summary>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Overrides Function ToString() As String
                Return PattenName.ToString
            End Function
        End Class

        Public Sub New()
            Try

            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' リソース解放
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Clears each slot and then the array reference; the items themselves hold nothing
            ' that needs releasing.
            Try
                Dim ListCount As Integer
                If Cls_List IsNot Nothing Then
                    For ListCount = 0 To Cls_List.Length - 1
                        Cls_List(ListCount) = Nothing
                    Next
                    Cls_List = Nothing
                End If
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' 選択中出力パターン
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <XmlElement("SNo")>
        Public Property SelectNo() As Integer
            Get
                ' Stored as given; nothing here checks it against the length of List.
                Return (IntCls_SelectPatternNo)
            End Get
            Set(value As Integer)
                IntCls_SelectPatternNo = value
            End Set
        End Property

        ''' <summary>
        ''' 出力パターン
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <XmlElement("List")>
        Public Property List() As NSD_OutPattern_ListItem()
            Get
                Return (Cls_List)
            End Get
            Set(value As NSD_OutPattern_ListItem())
                Cls_List = value
            End Set
        End Property

        ''' <summary>
        ''' 出力パターンを追加する
        ''' </summary>
        ''' <param name="StrVal_Name">パターン名</param>
        ''' <param name="StrVal_FileName">パターンファイル名</param>
        ''' <param name="IntVal_ItemCount">項目数</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function AddItem(ByVal StrVal_Name As String, ByVal StrVal_FileName As String, ByVal IntVal_ItemCount As Integer) As Object
            ' The Boolean result is returned boxed as an Object. The array grows by one each call.
            ' For example, an empty list gets index 0, and a list of two gets index 2.
            Dim RtnBln As Boolean = False
            Try
                Dim AddIndex As Integer = 0
                If Cls_List IsNot Nothing Then
                    AddIndex = Cls_List.Length
                End If
                ReDim Preserve Cls_List(AddIndex)
                Cls_List(AddIndex) = New NSD_OutPattern_ListItem
                Cls_List(AddIndex).PattenName = StrVal_Name
                Cls_List(AddIndex).PattenFileName = StrVal_FileName
                Cls_List(AddIndex).ItemCount = IntVal_ItemCount
                RtnBln = True
            Catch ex As Exception

            End Try
            Return (RtnBln)
        End Function

        ''' <summary>
        ''' 出力パターン一覧の読み込み
        ''' </summary>
        ''' <param name="StrVal_InfoFileName">情報ファイル名</param>
        ''' <param name="ClsRef_Info">読み込み先(未指定の場合は自身に読み込む)</param>
        ''' <remarks></remarks>
        Public Sub Read_PatternList(ByVal StrVal_InfoFileName As String, Optional ByRef ClsRef_Info As NSD_OutPatternInfo = Nothing)
            Try
                ' A Nothing or empty name, or a missing file, leaves everything unchanged. A
                ' zero-length file is opened but not read and is not retried.
                If String.IsNullOrEmpty(StrVal_InfoFileName) = False AndAlso File.Exists(StrVal_InfoFileName) Then
                    '読み込み処理
                    Dim BlnRestert As Boolean = False
                    Dim RetryCount As Integer = 0
                    Do
                        BlnRestert = False
                        Dim serializer As New XmlSerializer(GetType(NSD_OutPatternInfo))
                        Try
                            Using fs As New FileStream(StrVal_InfoFileName, FileMode.Open, FileAccess.Read)
                                If fs.Length <> 0 Then
                                    If ClsRef_Info Is Nothing Then
                                        Dim StdInfo As New NSD_OutPatternInfo
                                        Try
                                            ' Cls_List receives a clone of the array because
                                            ' StdInfo.Dispose in Finally sets every slot of
                                            ' StdInfo's own array to Nothing. Sharing that array
                                            ' would leave this list full of Nothing. A failure
                                            ' here, including a file without a List element, is
                                            ' retried like any other read error.
                                            StdInfo = CType(serializer.Deserialize(fs), NSD_OutPatternInfo)
                                            Cls_List = CType(StdInfo.Cls_List.Clone, NSD_OutPattern_ListItem())
                                            IntCls_SelectPatternNo = StdInfo.IntCls_SelectPatternNo
                                        Catch ex As Exception
                                            RetryCount += 1
                                            If RetryCount < Mdl_Common.IntPub_FileReadWriteRetryCount Then
                                                BlnRestert = True
                                                System.Threading.Thread.Sleep(Mdl_Common.IntPub_FileReadWriteRetryTime)
                                            End If
                                        Finally
                                            StdInfo.Dispose()
                                            StdInfo = Nothing
                                        End Try
                                    Else
                                        ' Replaces the caller's variable with a new instance and
                                        ' leaves this instance untouched. A failure here reaches
                                        ' the outer Catch and is retried.
                                        ClsRef_Info = CType(serializer.Deserialize(fs), NSD_OutPatternInfo)
                                    End If
                                End If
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
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' 出力パターン一覧の書き込み
        ''' </summary>
        ''' <param name="StrVal_InfoFileName">情報ファイル名</param>
        ''' <param name="ClsVal_Info">書き込む情報</param>
        ''' <remarks></remarks>
        Public Sub Write_PatternList(ByVal StrVal_InfoFileName As String, ByVal ClsVal_Info As NSD_OutPatternInfo)
            ' Writes ClsVal_Info, not this instance; pass Me to save this object.
            Try
                Dim BlnRestert As Boolean
                Dim IntIndex As Integer
                Dim RetryCount As Integer
                Dim StrFolder As String = StrVal_InfoFileName

                'フォルダの確認
                IntIndex = StrFolder.LastIndexOf(Path.DirectorySeparatorChar)
                If IntIndex <> -1 Then
                    StrFolder = StrFolder.Substring(0, IntIndex)
                End If
                If IntIndex <> -1 AndAlso Directory.Exists(StrFolder) = False Then
                    Directory.CreateDirectory(StrFolder)
                End If

                '書き込み処理
                BlnRestert = False
                RetryCount = 0
                Do
                    BlnRestert = False
                    Dim serializer As New XmlSerializer(GetType(NSD_OutPatternInfo))
                    Try
                        ' FileMode.Create truncates an existing file, so each attempt rewrites it
                        ' from the start.
                        Using fs As New FileStream(StrVal_InfoFileName, FileMode.Create)
                            serializer.Serialize(fs, ClsVal_Info)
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
            Catch ex As Exception

            End Try
        End Sub
    End Class
End Class

' Sets the folder for printer information files. SetInfomation joins the data folder from
' NSD_DataFolderInfo.GetDataFolder, a fixed PrinterInfo folder and the given name, and stores the
' result in InformationFolder before asking Mdl_FileFolder.CreateFolder to make sure it exists. It
' returns True when no exception occurred, and a later failure can leave the path set.
' NSD_PrinterLayoutStdInfo.GetStdPattenName returns a fixed default name for pattern 0 and, for
' any other number, a fixed prefix followed by that number, so 2 gives the prefix plus "2". Its
' Dispose does nothing.
Partial Public Class NSDClass
    ''' <summary>
    ''' Mdl_PrinterInfo 拡張クラス
    ''' </summary>
    ''' <remarks></remarks>
    Partial Public Class NSD_PrinterInfo

        ''' <summary>
        ''' プリンタ情報ファイルのパス
        ''' </summary>
        ''' <remarks></remarks>
        Private StrCls_InformationFolderPath As String = Nothing

        ''' <summary>
        ''' プリンタ情報ファイルのパス
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property InformationFolder() As String
            Get
                Return (StrCls_InformationFolderPath)
            End Get
            Set(value As String)
                StrCls_InformationFolderPath = value
            End Set
        End Property

        ''' <summary>
        ''' 渡されたパスをベースにプリンタ情報ファイルのパスを生成する
        ''' </summary>
        ''' <param name="StrVal_InfomationName">プリンタ情報ファイル・フォルダ名</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function SetInfomation(ByVal StrVal_InfomationName As String, Optional ByVal BlnVal_CommonApplicationData As Boolean = True) As Boolean
            Dim RtnBln As Boolean = False
            Try
                Using StdClass As New NSDClass.NSD_DataFolderInfo

                    StrCls_InformationFolderPath = StdClass.GetDataFolder(BlnVal_CommonApplicationData) _
                        & IO.Path.DirectorySeparatorChar & "PrinterInfo" _
                        & IO.Path.DirectorySeparatorChar & StrVal_InfomationName

                End Using

                'フォルダの確認
                Mdl_FileFolder.CreateFolder(StrCls_InformationFolderPath)

                RtnBln = True
            Catch ex As Exception

            End Try
            Return (RtnBln)
        End Function

        ''' <summary>
        ''' 印刷設定標準を書くクラス
        ''' </summary>
        ''' <remarks></remarks>
        Public Class NSD_PrinterLayoutStdInfo
            Implements IDisposable

            ''' <summary>
            ''' リソース解放
            ''' </summary>
            ''' <remarks></remarks>
            Public Sub Dispose() Implements IDisposable.Dispose
                Try

                Catch ex As Exception

                End Try
            End Sub

            ''' <summary>
            ''' 各パターンの標準名を取得する
            ''' </summary>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Function GetStdPattenName(ByVal IntVal_No As Integer) As String
                Dim RtnStr As String = "標準"

                Try
                    If IntVal_No <> 0 Then
                        RtnStr = "パターン" & IntVal_No.ToString
                    End If
                Catch ex As Exception

                End Try

                Return (RtnStr)
            End Function

        End Class

    End Class

End Class

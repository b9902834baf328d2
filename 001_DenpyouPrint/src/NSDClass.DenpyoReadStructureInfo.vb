' Sets the folder for reading-structure information files. SetInfomation joins the data folder
' from NSD_DataFolderInfo.GetDataFolder, a fixed ReadStructureInfo folder and the given name, then
' asks Mdl_FileFolder.CreateFolder to make sure it exists. It returns True when no exception
' occurred. For example, a data folder D and the name A give D\ReadStructureInfo\A on Windows.
Option Strict On
Option Explicit On
Imports System.IO
Imports System.Xml.Serialization

Partial Public Class NSDClass

    ''' <summary>
    ''' クラス構造体の伝票等読込情報
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_DenpyoReadStructureInfo
        ''' <summary>
        ''' 伝票等読込構造情報マスタ情報ファイルのパス
        ''' </summary>
        ''' <remarks></remarks>
        Private StrCls_Std_InformationFolderPath As String = Nothing

        ''' <summary>
        ''' 伝票等読込構造情報マスタ情報ファイルのパス
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property StdInformationFolder() As String
            Get
                Return (StrCls_Std_InformationFolderPath)
            End Get
            Set(value As String)
                StrCls_Std_InformationFolderPath = value
            End Set
        End Property

        ''' <summary>
        ''' 渡されたパスをベースに読込情報の情報ファイルのパスを生成する
        ''' </summary>
        ''' <param name="StrVal_InfomationName">伝票情報ファイル・フォルダ名</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function SetInfomation(ByVal StrVal_InfomationName As String, Optional ByVal BlnVal_CommonApplicationData As Boolean = True) As Boolean
            Dim RtnBln As Boolean = False
            Try
                Using StdClass As New NSDClass.NSD_DataFolderInfo

                    ' The path is stored before the folder is created, so a False result can still
                    ' leave StdInformationFolder set to the new path.
                    StrCls_Std_InformationFolderPath = StdClass.GetDataFolder(BlnVal_CommonApplicationData) _
                        & IO.Path.DirectorySeparatorChar & "ReadStructureInfo" _
                        & IO.Path.DirectorySeparatorChar & StrVal_InfomationName

                End Using

                'フォルダの確認
                Mdl_FileFolder.CreateFolder(StrCls_Std_InformationFolderPath)

                RtnBln = True
            Catch ex As Exception

            End Try
            Return (RtnBln)
        End Function
    End Class

End Class

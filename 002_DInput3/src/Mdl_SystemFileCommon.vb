' Holds module-wide file read/write retry settings: a retry count of five and an interval of ten
' between retries.
Imports System.IO.File
Imports System.Text

Module Mdl_SystemFileCommon
    Public IntPub_FileReadWriteRetryCount As Integer = 5                    '文件读写重试次数
    Public IntPub_FileReadWriteRetryTime As Integer = 10                    '文件读写重试时间间隔

    ''' <summary>
    ''' 设置编码支持 CodePagesEncodingProvider
    ''' </summary>
    Public Sub setCodePagesEncodingProvider()
    End Sub
End Module

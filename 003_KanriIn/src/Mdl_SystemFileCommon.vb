''' <summary>
''' Holds module-wide, writable retry settings for file reads and writes, defaulting to five
''' retries.
''' </summary>
Friend Module Mdl_SystemFileCommon

    '' ファイルのリトライ回数
    Public IntPub_FileReadWriteRetryCount As Integer = 5
    Public IntPub_FileReadWriteRetryTime As Integer = 10

    '''' <summary>
    '''' CodePages対応
    '''' </summary>
    Public Sub setCodePagesEncodingProvider()
    End Sub

End Module

Module Mdl_SystemFileCommon
    ' IntPub_FileReadWriteRetryCount / IntPub_FileReadWriteRetryTime are declared once, in Mdl_Common.

    Public Sub setCodePagesEncodingProvider()

    End Sub
End Module

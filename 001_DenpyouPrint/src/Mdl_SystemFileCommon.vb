Module Mdl_SystemFileCommon
    ''' <summary>
    ''' Public module fields, so any caller's change applies application-wide.
    ''' </summary>
    Public IntPub_FileReadWriteRetryCount As Integer = 5       'デフォルトは5回リトライする
    Public IntPub_FileReadWriteRetryTime As Integer = 10       'デフォルトは10ms待つ

    Public Sub setCodePagesEncodingProvider()

    End Sub
End Module

''' <summary>
''' Holds public retry settings that any code in the program can read for file read and write
''' attempts.
''' </summary>
Module Mdl_SystemFileCommon

    Public IntPub_FileReadWriteRetryCount As Integer = 5    'ファイルの読込リトライ回数
    Public IntPub_FileReadWriteRetryTime As Integer = 10

    Public Sub setCodePagesEncodingProvider()

    End Sub

End Module

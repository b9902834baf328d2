''' <summary>
''' Holds public, program-wide file read/write retry settings: a retry count of 5 and a retry time
''' of 10 seconds.
''' </summary>
Module Mdl_SystemFileCommon

    '**********************************************變數宣告-Start
    Public IntPub_FileReadWriteRetryCount As Integer = 5 '重讀檔案次數
    Public IntPub_FileReadWriteRetryTime As Integer = 10 '重讀檔案秒數

    Public Sub setCodePagesEncodingProvider()

    End Sub

End Module

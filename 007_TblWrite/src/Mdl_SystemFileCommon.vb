''' <summary>
''' Holds shared, changeable settings for retrying text file output: a maximum retry count of 5 and
''' a retry interval of 10 seconds.
''' </summary>
Module Mdl_SystemFileCommon

    '//▽▽20160608
    '// テキストファイル出力状況取得用（ファイル出力失敗例対応）
    Public IntPub_FileReadWriteRetryCount As Integer = 5  '// リトライ最大数
    Public IntPub_FileReadWriteRetryTime As Integer = 10  '// リトライ間隔（単位；秒）
    '//△△20160608

    Public Sub setCodePagesEncodingProvider()
    End Sub

End Module

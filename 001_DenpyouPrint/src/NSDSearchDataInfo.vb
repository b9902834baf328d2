''' <summary>
''' 検索データの情報
''' </summary>
Public Class NSDSearchDataInfo

    ''' <summary>
    ''' ヘルプ一覧の検索項目のコンボボックスに入れる１項目
    ''' </summary>
    Public Class NSD_HelpSelsectDispInfo
        ''' <summary>
        ''' 表示名
        ''' </summary>
        Public Name As String = Nothing
        ''' <summary>
        ''' 検索情報
        ''' </summary>
        Public Cls_SearchDataNameInfo As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO = Nothing
        ''' <summary>
        ''' 検索情報の番号（SearchInfo の位置）
        ''' </summary>
        Public Int_Index As Integer = -1

        ''' <summary>
        ''' コンボボックスに表示する文字列
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

End Class

''' <summary>
''' システム情報
''' </summary>
Public Class ClsSystem_Info

    ''' <summary>
    ''' ライセンスの種類（ClsPub_PG_RUN_INFO.Int32_Priority01 の値。0,1 = 簡易版、2 以上 = 全機能）
    ''' </summary>
    Public Enum ENM_PowerCenterType
        ''' <summary>簡易版（10クライアントまで）</summary>
        ProCenter_under10Client = 0
        ''' <summary>簡易版（3クライアントまで）</summary>
        ProCenter_under3Client = 1
        ''' <summary>標準版</summary>
        Standard = 2
        ''' <summary>標準版（情報表示あり）</summary>
        Standard_Visible_Info = 3
        ''' <summary>標準版（5クライアント）</summary>
        StandardClient5 = 4
        ''' <summary>標準版（5クライアント、情報表示あり）</summary>
        StandardCleint5_Visible_Info = 5
        ''' <summary>標準版（Nクライアント）</summary>
        StandardClientN = 6
        ''' <summary>標準版（Nクライアント、情報表示あり）</summary>
        StandardClientN_Visible_Info = 7
    End Enum

End Class

''' <summary>
''' プログラムのライセンス情報（種類、優先順位、クライアント数）
''' </summary>
Public Class NSDPGName

    ''' <summary>
    ''' ライセンスファイルの拡張子（ピリオドは含まない）
    ''' </summary>
    Public Const CstStr_LicenseExName As String = "LIC"

    ''' <summary>
    ''' 起動したプログラムのライセンス情報
    ''' </summary>
    Public Class NSD_PG_INFO
        ''' <summary>
        ''' 使用ライセンス番号
        ''' </summary>
        Public Int32_UsedLicenseNo As Int32 = 0
        ''' <summary>
        ''' 優先順位１（0,1 = 簡易版、2 以上 = 全機能、-1 = ライセンス情報なし）
        ''' </summary>
        Public Int32_Priority01 As Int32 = -1
        ''' <summary>
        ''' 優先順位２（クライアント数、0 は 1 として扱われる）
        ''' </summary>
        Public Int32_Priority02 As Int32 = 0
        ''' <summary>
        ''' 優先順位３
        ''' </summary>
        Public Int32_Priority03 As Int32 = 0
        ''' <summary>
        ''' 優先順位４
        ''' </summary>
        Public Int32_Priority04 As Int32 = 0
        ''' <summary>
        ''' プログラム名
        ''' </summary>
        Public Str_PgName As String = Nothing
        ''' <summary>
        ''' カスタマイズ名
        ''' </summary>
        Public Str_CustomizeName As String = Nothing
    End Class

    ''' <summary>
    ''' ライセンスファイル（.NAME）の内容
    ''' </summary>
    Public Class NSD_PG_Name_Info
        ''' <summary>
        ''' 使用ライセンス番号
        ''' </summary>
        Public Str_UsedLicenseNo As String = Nothing
        ''' <summary>
        ''' 優先順位（"優先順位１.優先順位２.優先順位３.優先順位４"）
        ''' </summary>
        Public Str_Priority As String = Nothing
        ''' <summary>
        ''' プログラム名
        ''' </summary>
        Public Str_PGName As String = Nothing
        ''' <summary>
        ''' カスタマイズ名
        ''' </summary>
        Public Str_CustomizeName As String = Nothing
    End Class

    ''' <summary>
    ''' データ用フォルダを使うクライアント数の確認
    ''' </summary>
    Public Class NSD_ANY_CLIENT

        ''' <summary>
        ''' クライアント数の確認結果
        ''' </summary>
        Public Enum NSD_OK_CLIENT_STYLE
            ''' <summary>確認していない</summary>
            STYLE_NoCheck = 0
            ''' <summary>ライセンス数を超えている</summary>
            STYLE_NotUseClient = 1
            ''' <summary>使用できる</summary>
            STYLE_OkClient = 2
        End Enum

        ''' <summary>
        ''' 使用しているクライアント（コンピュータ名を１行ずつ）を記録するファイル
        ''' </summary>
        Public ClientFile As String = Nothing

        ''' <summary>
        ''' 使用できるクライアント数（ライセンス数）
        ''' </summary>
        Public UsedClientCount As Integer = 1

        ''' <summary>
        ''' このコンピュータがデータ用フォルダを使えるか確かめ、使えるなら記録する
        ''' </summary>
        ''' <returns>True = 記録済みか、ライセンス数に空きがあった</returns>
        Public Function IsOkClient() As Boolean
            IsOkClient = False
            Try
                Dim StrLoc_Name As String = System.Windows.Forms.SystemInformation.ComputerName
                Dim ClsLoc_List As New List(Of String)
                If System.IO.File.Exists(ClientFile) Then
                    For Each StrLoc_Line As String In System.IO.File.ReadAllLines(ClientFile, System.Text.Encoding.UTF8)
                        If String.IsNullOrEmpty(StrLoc_Line) = False Then ClsLoc_List.Add(StrLoc_Line)
                    Next
                End If
                If ClsLoc_List.Contains(StrLoc_Name) = False Then
                    If ClsLoc_List.Count >= UsedClientCount Then
                        Exit Function
                    End If
                    ClsLoc_List.Add(StrLoc_Name)
                    System.IO.File.WriteAllLines(ClientFile, ClsLoc_List.ToArray, System.Text.Encoding.UTF8)
                End If
                IsOkClient = True
            Catch ex As Exception

            End Try
        End Function

    End Class

End Class

' Stand-in for the maker's colour library NSDHtmlColor: turns an HTML colour name or #RRGGBB value
' (as stored in the settings, e.g. "lightyellow") into a Color. Written from the callers
' (001 Mdl_SystemMain); only the members they use.

''' <summary>
''' HTML色名の変換クラス
''' </summary>
Public Class NSDHtmlColor
    Implements IDisposable

    ''' <summary>HTMLの色名・#RRGGBBをColorにする。変換できなければColor.Empty</summary>
    Public Function GetColor(ByVal StrVal_Color As String) As Color
        Try
            Return ColorTranslator.FromHtml(StrVal_Color)
        Catch ex As Exception
            Return Color.Empty
        End Try
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class

''' <summary>
''' Holds a string helper that treats Nothing, empty text and whitespace-only text alike as empty.
''' </summary>
Module Mdl_String
    ''' <summary>
    ''' Nothingの場合と空(空白のみを含む)の場合にTrueを返す
    ''' </summary>
    Friend Function IsNullOrEmpty_Trim(StrVal_Data As String) As Boolean
        Dim BolRet As Boolean = True
        Try

            If Not String.IsNullOrEmpty(StrVal_Data) Then
                ' Trim strips surrounding whitespace, so text of only spaces leaves BolRet at
                ' True.
                If Not String.IsNullOrEmpty(StrVal_Data.Trim()) Then
                    BolRet = False
                End If
            End If

        Catch ex As Exception
            '処理を終了する
        End Try
        Return BolRet
    End Function


End Module

''' <summary>
''' Provides a check that reports null, empty, or whitespace-only text as blank.
''' </summary>
Module Mdl_String
    '//空或空白系の文字列かを調べる
    Friend Function IsNullOrEmpty_Trim(ByVal StrVal_Data As String) As Boolean
        Dim BlnVal_Res As Boolean

        ' Starts as True, so a value is reported non-blank only when it still has characters after
        ' trimming.
        BlnVal_Res = True

        Try
            '引数がNull,空の場合
            If String.IsNullOrEmpty(StrVal_Data) = False Then
                '空白系の文字がある場合
                If String.IsNullOrEmpty(StrVal_Data.Trim()) = False Then
                    BlnVal_Res = False
                End If
            End If

        Catch ex As Exception

        Finally
        End Try

        Return BlnVal_Res
    End Function

End Module

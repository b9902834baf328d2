''' <summary>
''' Reports whether a string is Nothing, empty, or only whitespace.
''' </summary>
Module Mdl_String

    ''' <summary>
    ''' 指定した文字列がNull、空、または空白文字列かどうか
    ''' </summary>
    ''' <param name="StrVal_Data">対象の文字列</param>
    ''' <returns>true：Null、空、または空白文字 / false：Null、空、空白文字ではない</returns>
    Friend Function IsNullOrEmpty_Trim(ByVal StrVal_Data As String) As Boolean

        ' Defaults to True, and only text still non-empty after Trim sets it to False, so "  a "
        ' gives False while "   " gives True.
        Dim RetBln As Boolean = True

        Try

            ' Testing for Nothing first means Trim is never called on a null reference.
            If String.IsNullOrEmpty(StrVal_Data) = False Then

                If String.IsNullOrEmpty(StrVal_Data.Trim) = False Then

                    RetBln = False

                End If

            End If

        Catch ex As Exception

        Finally

        End Try

        Return RetBln

    End Function


End Module

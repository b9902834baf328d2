''' <summary>
''' Tells whether text is null, empty, or only whitespace, returning True in each of those cases.
''' </summary>
Friend Module Mdl_String
    Friend Function IsNullOrEmpty_Trim(StrVal_Data As String) As Boolean
        Dim Wk_Flg As Boolean = True

        Try
            ' AndAlso keeps Trim from running on Nothing, while " a " trims to "a" and returns
            ' False.
            If Not String.IsNullOrEmpty(StrVal_Data) AndAlso
               Not String.IsNullOrEmpty(StrVal_Data.Trim) Then
                Wk_Flg = False
            End If
        Catch ex As Exception
        End Try

        Return Wk_Flg
    End Function

End Module

''' <summary>
''' Treats a string as blank when it is Nothing, empty, or only whitespace once trimmed, returning
''' True for those cases and False otherwise.
''' </summary>
Module Mdl_String


#Region "字符串为空或者空字符"

    ''' <summary>
    ''' 字符串为空或者空字符
    ''' </summary>
    ''' <param name="StrVal_Data"></param>
    ''' <returns></returns>
    Friend Function IsNullOrEmpty_Trim(ByVal StrVal_Data As String) As Boolean
        IsNullOrEmpty_Trim = True
        Try

            ' Checked first so Trim is never called on Nothing.
            If Not String.IsNullOrEmpty(StrVal_Data) Then
                If Not String.IsNullOrEmpty(StrVal_Data.Trim) Then
                    IsNullOrEmpty_Trim = False
                End If
            End If

        Catch ex As Exception

        Finally

        End Try
    End Function

#End Region

End Module

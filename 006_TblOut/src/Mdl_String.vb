''' <summary>
''' Reports whether a string is Nothing, empty, or only white space after trimming: returns True in
''' those cases and False only when trimmed text remains, and an exception also yields True.
''' </summary>
Module Mdl_String
    ''' <summary>
    ''' 依傳入字串資料是否為Nothing or Empty(Include Space)
    ''' </summary>
    ''' <param name="StrVal_Data">字串資料</param>
    ''' <returns>傳出布林資料</returns>
    Friend Function IsNullOrEmpty_Trim(ByVal StrVal_Data As String) As Boolean
        Dim bolRtn As Boolean = True '傳出布林資料
        Try
            If (Not String.IsNullOrEmpty(StrVal_Data)) AndAlso (Not String.IsNullOrEmpty(StrVal_Data.Trim())) Then
                bolRtn = False
            End If
        Catch ex As Exception

        End Try
        Return bolRtn
    End Function
End Module

' Provides a null-or-whitespace string check and shared retry settings for file reads and writes.
Option Explicit On
Option Strict On

Module Mdl_String
    Friend Function IsNullOrEmpty_Trim(ByVal StrVal_Data As String) As Boolean
        Dim bytBol_Result As Boolean = True
        Try
            ' Trimming makes whitespace-only input count as empty, so "  " returns True just like
            ' Nothing or "", while " a " returns False.
            If (Not String.IsNullOrEmpty(StrVal_Data) AndAlso Not String.IsNullOrEmpty(StrVal_Data.Trim())) Then
                bytBol_Result = False
            End If
        Catch ExceptionERR As Exception

        End Try
        Return bytBol_Result
    End Function

End Module

Module Mdl_SystemFileCommon

    Public IntPub_FileReadWriteRetryCount As Integer = 5
    Public IntPub_FileReadWriteRetryTime As Integer = 10

    Public Sub setCodePagesEncodingProvider()
    End Sub

End Module

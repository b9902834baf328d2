Option Explicit On

''' <summary>
''' 値の変換など低レベルの共通関数
''' </summary>
''' <remarks></remarks>
Public Module Mdl_LowLevelFunction

    ''' <summary>
    ''' 値をInteger(Int32)に変換する
    ''' </summary>
    ''' <param name="ObjVal_Value">変換する値(数値か数字の文字列)</param>
    ''' <returns>変換した値(Nothing・空・数値でない値は0)</returns>
    Public Function ConvertInt32(ByVal ObjVal_Value As Object) As Int32
        Dim IntRet_Value As Int32 = 0
        Try
            ' Nothing and DBNull give 0 without any attempt to convert.
            If ObjVal_Value Is Nothing OrElse ObjVal_Value Is DBNull.Value Then Exit Try
            If TypeOf ObjVal_Value Is String Then
                Dim DblValue As Double
                ' Strings are parsed with the invariant culture and any number style, so " 12.7 "
                ' gives 12, "-3.9" gives -3 because Fix truncates toward zero, and "1,000" gives
                ' 1000. Text that cannot be parsed gives 0. A value outside Int32 makes CInt
                ' throw, which also gives 0.
                If Double.TryParse(CStr(ObjVal_Value).Trim, Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, DblValue) Then
                    IntRet_Value = CInt(Fix(DblValue))
                End If
            Else
                ' Other types go through CInt, which rounds halves to even. So 2.5 gives 2, unlike
                ' the truncation used for strings, and True gives -1.
                IntRet_Value = CInt(ObjVal_Value)
            End If
        Catch ex As Exception
            IntRet_Value = 0
        End Try
        Return IntRet_Value
    End Function

    ''' <summary>
    ''' 値をIntegerに変換する
    ''' </summary>
    ''' <param name="ObjVal_Value">変換する値</param>
    ''' <returns>変換した値(変換できない値は0)</returns>
    Public Function ConvertInteger(ByVal ObjVal_Value As Object) As Integer
        Return ConvertInt32(ObjVal_Value)
    End Function

    ''' <summary>
    ''' 値をBooleanに変換する
    ''' </summary>
    ''' <param name="ObjVal_Value">変換する値("True"/"False"や数値)</param>
    ''' <param name="BlnVal_Default">変換できないときの値</param>
    ''' <returns>変換した値</returns>
    Public Function CBool2(ByVal ObjVal_Value As Object, ByVal BlnVal_Default As Boolean) As Boolean
        Dim BlnRet_Value As Boolean = BlnVal_Default
        Try
            If ObjVal_Value Is Nothing OrElse ObjVal_Value Is DBNull.Value Then Exit Try
            If TypeOf ObjVal_Value Is String AndAlso String.IsNullOrEmpty(CStr(ObjVal_Value).Trim) Then Exit Try
            ' Blank strings keep the default. CBool takes "True" or "False" in any case, or a
            ' number, so "0" gives False and "2" gives True, while "abc" throws and falls back to
            ' the default.
            BlnRet_Value = CBool(ObjVal_Value)
        Catch ex As Exception
            BlnRet_Value = BlnVal_Default
        End Try
        Return BlnRet_Value
    End Function

End Module

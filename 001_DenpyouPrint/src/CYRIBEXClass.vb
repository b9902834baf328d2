Partial Public Class NSDClass
    ''' <summary>
    ''' エンコード情報
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_EncodeInfo

        ''' <summary>
        ''' このクラスの名前
        ''' </summary>
        ''' <remarks></remarks>
        Private Str_Name As String = Nothing

        ''' <summary>
        ''' エンコード
        ''' </summary>
        ''' <remarks></remarks>
        Private Enc As System.Text.Encoding = Nothing

        ''' <summary>
        ''' エンコード情報作成
        ''' </summary>
        ''' <param name="ByVal_Name">名前</param>
        ''' <param name="ByVal_Enc">エンコードクラス</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal ByVal_Name As String, ByVal ByVal_Enc As System.Text.Encoding)
            ' Both values are stored as passed, with no check. A Nothing name is accepted here but
            ' makes ToString throw later.
            Try
                Str_Name = ByVal_Name
                Enc = ByVal_Enc
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' エンコードクラス
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property Encode() As System.Text.Encoding
            Get
                Return Enc
            End Get
        End Property

        ''' <summary>
        ''' 名前の文字列を返す
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides Function ToString() As String
            ' List and combo box controls show an item through ToString, so this name is the
            ' visible text.
            Return Str_Name.ToString
        End Function

    End Class

End Class

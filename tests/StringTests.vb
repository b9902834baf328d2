''' <summary>必須項目の判定(Mdl_String)</summary>
Public Class StringTests

    <Fact>
    Public Sub BlankTextCountsAsEmpty()
        Assert.True(Mdl_String.IsNullOrEmpty_Trim(Nothing))
        Assert.True(Mdl_String.IsNullOrEmpty_Trim("   "))
        Assert.False(Mdl_String.IsNullOrEmpty_Trim(" 事業所 "))
    End Sub

End Class

Public Class StrToolTests
    <Fact>
    Public Sub ValToStr_TwoArguments_FormatsWithoutPadding()
        Assert.Equal("12.50", StrTool.ValToStr(12.5, "0.00"))
        Assert.Equal("  12.50", StrTool.ValToStr(12.5, "0.00", 7))
    End Sub
End Class

Public Class StrToolTests
    <Fact>
    Public Sub ValToStr_TwoArguments_PadsToTheDataFileFieldWidth()
        ' OpenFileAs reads the design file in 11-character fields (Mid(A, 1, 11), Mid(A, 12, 11)).
        Assert.Equal("      12.50", StrTool.ValToStr(12.5, "0.00"))
        Assert.Equal("  12.50", StrTool.ValToStr(12.5, "0.00", 7))
    End Sub
End Class

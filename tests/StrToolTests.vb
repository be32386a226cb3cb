Public Class StrToolTests
    <Fact>
    Public Sub ValToStr_TwoArguments_PadsToTheElevenColumnFields()
        ' The data files are read back in 11-column fields (FILE_IO.2.vb: Mid$(A, 1, 11), ...).
        Assert.Equal("      12.50", StrTool.ValToStr(12.5, "0.00"))
        Assert.Equal("  12.50", StrTool.ValToStr(12.5, "0.00", 7))
    End Sub
End Class

Namespace GALDEREN_SI
Partial Module GARDENIA_PZK_mk
    ''' <summary>
    ''' The drawing records (K, L, ...) hold fields five columns wide, so a width left out here
    ''' means 5, as the sibling writers pass it.
    ''' </summary>
    Private Function ValToStr(ByVal X As Object, ByVal fx As String, Optional ByVal i As Integer = 5)
        Return StrTool.ValToStr(X, fx, i)
    End Function
End Module
End Namespace

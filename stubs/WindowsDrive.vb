' Stand-in for the Visual Basic runtime's ChDrive, which throws under Mono for every argument:
' Linux has one root and no drive letters, so there is no drive to change. The program's own
' unqualified ChDrive calls bind to this module (it sits in the program's namespace).
Namespace GALDEREN_SI
    Module WindowsDrive
        Public Sub ChDrive(ByVal Drive As String)
        End Sub
    End Module
End Namespace

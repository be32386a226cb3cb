Namespace GALDEREN_SI
Module SysVer
    ''' <summary>
    ''' The program's version as a number (1.1.0 is 11000). The data files carry it as their first
    ''' line; CHK_VER_NUM holds the number read back from a file.
    ''' </summary>
    Public Const SYS_VER_NUM As Integer = 20000
    Public Const SYSTEM_VER As String = "2.0.0"
    Public CHK_VER_NUM As Single = SYS_VER_NUM
End Module
End Namespace

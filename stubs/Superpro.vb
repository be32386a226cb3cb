' Stand-in for the Sentinel SuperPro dongle class Superpro (a hardware key; not available here).
' FindUnit looks for a key issued for the program and returns a status: 0 found, 3 not found.
' No key is attached here, so it always reports none.
Public Class Superpro
    Public Const SP_SUCCESS As Integer = 0
    Public Const SP_UNIT_NOT_FOUND As Integer = 3

    Public Function FindUnit(ByVal ProgramNum As Integer) As Integer
        Return SP_UNIT_NOT_FOUND
    End Function
End Class

' Stand-in for the maker's web licence client GARDENIALicense2 (not available here).
' The real class talks to the maker's licence server and keeps the offline pass file NetKey.DAT
' in its own cipher. There is no server here, so every call refuses: no login succeeds, nothing
' is locked, and no text can be protected or read back (the callers treat "" as an unreadable
' pass file and delete it). Failure values are the ones the callers test for.
Namespace GARDENIALicense2
    Public Class Class1
        ' Login to the licence server. Above zero is success, -99 asks for the offline pass.
        Public Function login1(ByVal ProgramNum As Integer, ByVal ProgName As String, ByVal SrialNo As String, _
                               ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String, _
                               ByVal UserPcno As String, ByVal LoginMode As Integer) As Integer
            Return -1
        End Function

        ' Licence limit date and server date. Nothing is returned; the arguments keep their values.
        Public Function ymd(ByVal ProgramNum As Integer, ByVal ProgName As String, ByVal SrialNo As String, _
                            ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String, _
                            ByRef LMDate As String, ByRef TDDate As String, ByRef ModeFlag As Integer) As Boolean
            Return False
        End Function

        ' Whether the licence allows the offline pass. Never here.
        Public Function lock(ByVal ProgramNum As Integer, ByVal ProgName As String, ByVal SrialNo As String, _
                             ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String) As Boolean
            Return False
        End Function

        ' Tells the server that the offline pass is in use. Not told here.
        Public Function Avoid(ByVal ProgramNum As Integer, ByVal ProgName As String, ByVal SrialNo As String, _
                              ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String) As Boolean
            Return False
        End Function

        ' Recheck of a running licence. Above zero is success.
        Public Function LCheck(ByVal ProgramNum As Integer, ByVal ProgName As String, ByVal SrialNo As String, _
                               ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String) As Integer
            Return -1
        End Function

        ' Releases the licence. 1 is success.
        Public Function logout(ByVal ProgramNum As Integer, ByVal ProgName As String, ByVal SrialNo As String, _
                               ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String) As Integer
            Return -1
        End Function

        ' Time and count of the last server contact. Nothing is returned.
        Public Function hms(ByVal ProgramNum As Integer, ByVal ProgName As String, ByVal SrialNo As String, _
                            ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String, _
                            ByRef LMDCNT As Long, ByRef LMDINF As String, ByRef ModeFlag As Integer) As Boolean
            Return False
        End Function

        ' Network adapters of this PC (NIC: ":"-separated). Below zero means none was found.
        Public Function Get_Nic(ByRef MACA As String, ByRef NIC As String) As Integer
            MACA = ""
            NIC = ""
            Return -1
        End Function

        ' The library's cipher is not available: nothing is protected.
        Public Function ProtectedString(ByVal Str As String) As String
            Return ""
        End Function

        ' The library's cipher is not available: no pass file can be read.
        Public Function UnProtectedString(ByVal Str As String) As String
            Return ""
        End Function
    End Class
End Namespace

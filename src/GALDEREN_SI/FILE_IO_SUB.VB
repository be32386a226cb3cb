Option Strict Off
Option Explicit On
Imports System.IO

Namespace GALDEREN_SI
Module FILE_IO_SUB
    Public Function DeleteFolder(ByVal astrDesFolderName As String) As Boolean
        Dim result As Boolean = False
        Try
            For Each strFile As String In System.IO.Directory.GetFiles(astrDesFolderName)
                System.IO.File.Delete(strFile)
            Next
            result = True
        Catch ex As Exception

        End Try
        Return result
    End Function

End Module
End Namespace

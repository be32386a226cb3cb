Option Strict Off
Option Explicit On

Imports System.IO

Namespace GALDEREN_SI
''' <summary>
''' The program that opens the HTML/PDF help, as found at start-up by FindExecutableFile and kept by
''' Save_HTML_EXEPATH_FILE in GALDEREN_PATH\HTML_EXE_PATH.
''' </summary>
Module BrowserExePath

    ''' <summary>
    ''' HTML_EXE_PATHファイルに記録された、ヘルプを開くexeのパスを返す。
    ''' The file is read on every call, so the value written at start-up is what frmError's help
    ''' button starts. Save_HTML_EXEPATH_FILE writes one Shift-JIS line; that first line is returned.
    ''' A missing or unreadable file, or an empty one (no program was found), gives "".
    ''' </summary>
    Public ReadOnly Property browserPath As String
        Get
            Dim s As String = ""
            Try
                Using swIN As New StreamReader(GALDEREN_PATH & "\HTML_EXE_PATH",
                                               System.Text.Encoding.GetEncoding("Shift-JIS"))
                    s = swIN.ReadLine()
                End Using
            Catch ex As Exception

            End Try
            If s Is Nothing Then s = ""
            Return s
        End Get
    End Property

End Module
End Namespace

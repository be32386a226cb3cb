Imports System.IO
Imports System.IO.Compression

Namespace GALDEREN_SI
Module Zip_Process
    ''' <summary>
    ''' Packs every file of the work folder into the project file (.ykz), replacing it.
    ''' </summary>
    Public Sub File_to_Zip(ByVal AppPath As String, ByVal WorkPath As String, ByVal ZipName As String)
        If File.Exists(ZipName) Then File.Delete(ZipName)
        Using zip As ZipArchive = ZipFile.Open(ZipName, ZipArchiveMode.Create)
            For Each fi As FileInfo In New DirectoryInfo(WorkPath).GetFiles()
                zip.CreateEntryFromFile(fi.FullName, fi.Name)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Unpacks the project file (.ykz) into the work folder, replacing files of the same name. A
    ''' missing or unreadable file unpacks nothing; the caller's read of GALDEREN_Data.txt then
    ''' reports it.
    ''' </summary>
    Public Sub Zip_to_File(ByVal AppPath As String, ByVal WorkPath As String, ByVal ZipName As String)
        Try
            Using zip As ZipArchive = ZipFile.OpenRead(ZipName)
                For Each ent As ZipArchiveEntry In zip.Entries
                    ent.ExtractToFile(WorkPath & ent.Name, True)
                Next
            End Using
        Catch ex As Exception
        End Try
    End Sub
End Module
End Namespace

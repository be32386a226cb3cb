Option Strict Off
Option Explicit On
Imports System.IO

Namespace GALDEREN_SI
Module FILE_IO_CK

    Public Sub Chk_And_Save_Rslt_File(ByVal rFileName As String, ByVal rFldrName As String, ByVal wFileName As String, ByVal wFldrName As String)

        If rFileName = wFileName And rFldrName = wFldrName Then Exit Sub
        ' Œv‹pŒ‹‰Ê•\.CAL‚Ì‚«‚à‚Ì‚à‚Å‚«‚½ê‡A
        If Chk_ReadData_Exist(rFileName, rFldrName, "cal") = 0 Then
            System.IO.File.Copy(rFldrName & rFileName & ".cal", wFldrName & "Cal_data.txt")
        End If
        If Chk_ReadData_Exist(rFileName, rFldrName, "dmg") = 0 Then
            System.IO.File.Copy(rFldrName & rFileName & ".dmg", wFldrName & "Dmg_data.txt")
        End If
        If Chk_ReadData_Exist(rFileName, rFldrName, "hmg") = 0 Then
            System.IO.File.Copy(rFldrName & rFileName & ".hmg", wFldrName & "Hmg_data.txt")
        End If
        If Chk_ReadData_Exist(rFileName, rFldrName, "hme") = 0 Then
            System.IO.File.Copy(rFldrName & rFileName & ".hme", wFldrName & "Hme_data.txt")
        End If
        If Chk_ReadData_Exist(rFileName, rFldrName, "htd") = 0 Then
            System.IO.File.Copy(rFldrName & rFileName & ".htd", wFldrName & "Htd_data.txt")
        End If
        If Chk_ReadData_Exist(rFileName, rFldrName, "Skd") = 0 Then
            System.IO.File.Copy(rFldrName & rFileName & ".Skd", wFldrName & "Skd_data.txt")
        End If
        If Chk_ReadData_Exist(rFileName, rFldrName, "hsd") = 0 Then
            System.IO.File.Copy(rFldrName & rFileName & ".hsd", wFldrName & "Hsd_data.txt")
        End If
        If Chk_ReadData_Exist(rFileName, rFldrName, "scl") = 0 Then
            System.IO.File.Copy(rFldrName & rFileName & ".scl", wFldrName & "Scl_data.txt")
        End If
        If Chk_ReadData_Exist(rFileName, rFldrName, "rgk") = 0 Then
            System.IO.File.Copy(rFldrName & rFileName & ".rgk", wFldrName & "Rgk_data.txt")
        End If
        If Chk_ReadData_Exist(rFileName, rFldrName, "rky") = 0 Then
            System.IO.File.Copy(rFldrName & rFileName & ".rky", wFldrName & "Rky_data.txt")
        End If
        If Chk_ReadData_Exist(rFileName, rFldrName, "csv") = 0 Then
            System.IO.File.Copy(rFldrName & rFileName & ".csv", wFldrName & "Csv_data.txt")
        End If
        If Chk_ReadData_Exist(rFileName, rFldrName, "ekj") = 0 Then
            System.IO.File.Copy(rFldrName & rFileName & ".ekj", wFldrName & "Ekj_data.txt")
        End If
    End Sub

    Public Function Chk_File_Exist(ByVal FileName As String, ByVal FldrName As String, ByVal KCS As String) As Integer
        Return Chk_File_Exist(FldrName & FileName & "." & KCS)
    End Function

    Public Function Chk_File_Exist(ByVal FileName As String) As Integer
        Chk_File_Exist = 0
        If System.IO.File.Exists(FileName) = True Then
            Chk_File_Exist = 0

        Else
            Chk_File_Exist = 1
        End If
    End Function


    Public Function Read_And_Save_File(ByVal rFileName As String, ByVal rFldrName As String, ByVal wFileNmae As String, ByVal wFldrName As String, _
                                             ByVal KCS As String)
        Dim buf As String, srcfile As String, dstfile As String
        Dim fp_B As Integer, fp_A As Integer
        srcfile = rFldrName & rFileName & "." & KCS
        dstfile = wFldrName & wFileNmae & "." & KCS
        fp_A = 10
        fp_B = 20
        FileOpen(fp_A, srcfile, OpenMode.Input)
        FileOpen(fp_B, dstfile, OpenMode.Output)
        Do While Not EOF(fp_A)
            buf = LineInput(fp_A)
            PrintLine(fp_B, buf)
        Loop
        FileClose(fp_A)
        FileClose(fp_B)
        Read_And_Save_File = 0
        Exit Function
    End Function


End Module
End Namespace

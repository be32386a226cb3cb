Namespace GALDEREN_SI
Partial Module Cal_Frame
    ''' <summary>
    ''' Check output of the global stiffness matrix Ks for direction sw, as assembled by Cal_Matrix
    ''' from the member matrices and the support springs and before CalInverse factors it. Row i of
    ''' the file is row i of Ks (m_iI rows of m_iI values). Each solve of the direction rewrites it.
    ''' </summary>
    Sub Print_Chk_Ks(ByVal sw As Integer)
        Dim s As String
        Dim FileNM As String
        Dim i As Integer
        Dim j As Integer

        FileNM = GALDEREN_PATH & "\" & "Ks_Data" & sw.ToString & ".csv"
        Try
            Using fw As New System.IO.StreamWriter(FileNM, False, System.Text.Encoding.GetEncoding("Shift-JIS"))

                For i = 0 To CInt(m_iI - 1)
                    s = Ks(i, 0).ToString
                    For j = 1 To CInt(m_iI - 1)
                        s = s & "," & Ks(i, j).ToString
                    Next
                    fw.WriteLine(s)
                Next
            End Using
        Catch ex As Exception
        End Try


    End Sub
End Module
End Namespace

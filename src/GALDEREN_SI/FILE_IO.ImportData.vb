Option Strict Off
Option Explicit On

Imports System.IO

Namespace GALDEREN_SI
Partial Module FILE_IO

    'Form‚ÌŠÈˆÕî•ñ
    Public Structure FormState
        ''' <summary>
        ''' Neither field is read or written by the two procedures in this module; both are plain
        ''' Integers that start at zero in a new FormState.
        ''' </summary>
        Public CAL As Integer 'Œv‹pœŒ‹‰Ê•\ŽYPÝ”ñ•\ŽPC”Ô
        Public Dirty As Integer '•ÏX‚ª‚ ‚Á‚½ŽžPA’l
    End Structure
    ' HTMLƒ}ƒjƒ…ƒAƒ‹êAHTML_EXE_PATH‚Ìì¬‚ð—v¸‚ª‚ ‚éB
    Public Sub Save_HTML_EXEPATH_FILE(ByVal EXE_Path As String)

        'ÝŒv‚ÆˆÙí‚ðŠî€‚Æ‚·‚éƒJƒŒƒ“ƒgƒhƒ‰ƒCƒuEƒtƒHƒ‹ƒ_‚ðì‚éB
        ChDrive(GALDEREN_PATH)
        ' Both calls make GALDEREN_PATH the process-wide current directory, so the relative name
        ' "HTML_EXE_PATH" below resolves inside that folder; the change stays in effect for
        ' everything that runs afterwards.
        ChDir(GALDEREN_PATH)
        Try
            ' False truncates any existing file, so it always holds just the latest path, written
            ' in Shift-JIS; any exception from opening or writing is caught and dropped, and the
            ' caller gets no sign of whether the file was written.
            Using swOUT1 As New System.IO.StreamWriter("HTML_EXE_PATH", False,
                                                         System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' The file holds a single line, the path passed in, followed by a line break.
                swOUT1.WriteLine(EXE_Path)
            End Using

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads a Shift-JIS, comma-separated text file strictly line by line in a fixed order and
    ''' fills GALDEREN by reference; every field is taken by position, so the file layout must match
    ''' the read sequence exactly, with each count line followed by exactly that many records.
    ''' </summary>
    Public Function OpenFileAs_Import(FileName As String, ByRef GALDEREN As GALDEREN_data) As Object


        ' This is the only value ever assigned to the result, so every call returns 0 whether the
        ' import succeeded or not.
        OpenFileAs_Import = 0
        ' The loop variables are reused with different meanings further down: KaiStart indexes
        ' blocks or GHR entries, KaiEnd holds counts read from the file, and KSu is never used.
        Dim I As Integer, J As Integer, KaiStart As Integer, KaiEnd As Integer, KSu As Integer
        Dim str() As String
        Dim A_Dens As Double
        Dim iKNum_i As Integer

        ' Any failure, such as a line with too few fields (IndexOutOfRangeException) or reading
        ' past the end of the file (ReadLine returns Nothing, so Split throws), jumps to the Catch
        ' and leaves GALDEREN partly filled.
        Try
            Using swIN As New StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                '#Region "ŠîŠb–¼Ì@•¡•»¬°¬°¬°¬°¬°¬°¬°¬°¬°¬°¬°¬°¬°¬°¬°¬°¬°"

                'ŠîŠb–¼Ì
                str = swIN.ReadLine.Split(","c) : GALDEREN.khn.Name = str(0)
                'ŠîŠbî•ñ
                str = swIN.ReadLine.Split(","c) : GALDEREN.khn.sww = Val(str(0))
                ' The same split line also supplies sw_Genk from fields 1 to 7 below, so this line
                ' needs at least eight comma-separated fields.
                str = swIN.ReadLine.Split(","c) : GALDEREN.khn.Sw_Sekkei = Val(str(0))
                'Œ´—
                For I = 0 To 6
                    ' Val turns text that does not start with a number into 0, so a malformed
                    ' field silently becomes zero instead of raising an error.
                    GALDEREN.Clj.sw_Genk(I) = Val(str(I + 1))
                Next
                'ŠîŠbî•ñC²—
                str = swIN.ReadLine.Split(","c)
                ' One line of four values fills the 2x2 array row by row: fields 0 and 1 go to row
                ' 0, fields 2 and 3 to row 1.
                GALDEREN.khn.Sw_KntP_Hk(0, 0) = Val(str(0)) : GALDEREN.khn.Sw_KntP_Hk(0, 1) = Val(str(1))
                GALDEREN.khn.Sw_KntP_Hk(1, 0) = Val(str(2)) : GALDEREN.khn.Sw_KntP_Hk(1, 1) = Val(str(3))
                'Šp——Þ
                str = swIN.ReadLine.Split(","c) : GALDEREN.khn.B_Length = Val(str(0))
                str = swIN.ReadLine.Split(","c) : GALDEREN.khn.B_Widths = Val(str(0))
                str = swIN.ReadLine.Split(","c) : GALDEREN.khn.Jobu_Up_z = Val(str(0))
                str = swIN.ReadLine.Split(","c) : GALDEREN.khn.Jobu_Up_h = Val(str(0))
                str = swIN.ReadLine.Split(","c) : GALDEREN.khn.Jobu_Dw = Val(str(0))
                str = swIN.ReadLine.Split(","c) : GALDEREN.khn.Jobu_sp1 = Val(str(0))
                str = swIN.ReadLine.Split(","c) : GALDEREN.khn.Jobu_sp2 = Val(str(0))
                str = swIN.ReadLine.Split(","c) : GALDEREN.khn.B_KuiJdn = Val(str(0))
                str = swIN.ReadLine.Split(","c) : GALDEREN.khn.K_TopPos = Val(str(0))
                ' KuiNum(0) is a count; exactly that many single-value lines of positions follow.
                str = swIN.ReadLine.Split(","c) : GALDEREN.khn.KuiNum(0) = Val(str(0))
                With GALDEREN.khn
                    ' The upper bound is KuiNum(0), so the array has one slot more than the loop
                    ' fills; Preserve keeps the earlier contents of that extra slot.
                    ReDim Preserve .HK(0).KuiPos(.KuiNum(0))
                    For J = 0 To .KuiNum(0) - 1
                        str = swIN.ReadLine.Split(","c) : .HK(0).KuiPos(J) = Val(str(0))
                    Next
                    ' A zero spacing would divide by zero below, so the second row is given no
                    ' piles.
                    If .B_KuiJdn = 0 Then
                        .KuiNum(1) = 0
                    Else
                        ' A_Dens ends up as the first position of the second row, chosen so the
                        ' leftover length is split equally between both ends. Example: length 10,
                        ' spacing 3 gives ratio 3.333 and Int 3, so A_Dens = 0.333*3/2 = 0.5 and 4
                        ' piles at 0.5, 3.5, 6.5, 9.5.
                        A_Dens = .B_Length / .B_KuiJdn
                        iKNum_i = Int(.B_Length / .B_KuiJdn)
                        ' A ratio within 0.0001 of a whole number counts as exact. Example: length
                        ' 9, spacing 3 gives 3, reduced to 2, so there are 3 piles starting at 1.5
                        ' (1.5, 4.5, 7.5) with 1.5 left at each end.
                        If Math.Abs(A_Dens - iKNum_i) < 0.0001 Then
                            iKNum_i -= 1
                            A_Dens = .B_KuiJdn / 2
                        Else
                            A_Dens = (A_Dens - iKNum_i) * .B_KuiJdn / 2
                        End If
                        .KuiNum(1) = iKNum_i + 1
                    End If
                End With
                ' Plain ReDim discards old contents; JKN(1) is sized from the first row's count,
                ' JKN(2) and JKN(3) from the second row's, and JKN(0) is left untouched.
                For J = 1 To 3
                    If J = 1 Then
                        ReDim GALDEREN.khn.JKN(J).sw_JKN(GALDEREN.khn.KuiNum(0))
                        ReDim GALDEREN.khn.JKN(J).Kv_JKN(GALDEREN.khn.KuiNum(0))
                    Else
                        ReDim GALDEREN.khn.JKN(J).sw_JKN(GALDEREN.khn.KuiNum(1))
                        ReDim GALDEREN.khn.JKN(J).Kv_JKN(GALDEREN.khn.KuiNum(1))
                    End If
                Next
                With GALDEREN.khn
                    ' Each next position adds the spacing to the previous one; with KuiNum(1) = 0
                    ' the single slot gets A_Dens, which is then still 0.
                    ReDim .HK(1).KuiPos(.KuiNum(1)) : .HK(1).KuiPos(0) = A_Dens
                    For J = 1 To .KuiNum(1) - 1
                        .HK(1).KuiPos(J) = .HK(1).KuiPos(J - 1) + .B_KuiJdn
                    Next
                End With
                'KMWS
                swIN.ReadLine()
                ' Four blocks follow a skipped line, each made of a skipped header, 6 lines of 18
                ' Kke values and 4 lines of 18 Kss values, all stored under the sww index read
                ' earlier, so sww must be a valid first index of KMWS.
                For KaiStart = 0 To 3
                    swIN.ReadLine()
                    For I = 0 To 5
                        str = swIN.ReadLine.Split(","c)
                        For J = 0 To 17
                            GALDEREN.KMWS(GALDEREN.khn.sww, KaiStart).Kke(I, J) = Val(str(J))
                        Next
                    Next
                    For I = 0 To 3
                        str = swIN.ReadLine.Split(","c)
                        For J = 0 To 17
                            GALDEREN.KMWS(GALDEREN.khn.sww, KaiStart).Kss(I, J) = Val(str(J))
                        Next
                    Next
                Next
                '#Region "ŒvŽZ‹@ƒf[ƒ^"
                swIN.ReadLine()
                Dim I_Smax As Integer, IX As Integer
                For KaiStart = 0 To 1
                    ' Both blocks rebuild 17 horizontal and 13 vertical entries from scratch
                    ' before reading, so values from an earlier import do not survive.
                    ReDim GALDEREN.jbk(KaiStart).GPos_H(16)
                    For I = 0 To 16
                        GALDEREN.jbk(KaiStart).GPos_H(I).Init()
                    Next
                    ReDim GALDEREN.jbk(KaiStart).GPos_V(12)
                    For I = 0 To 12
                        GALDEREN.jbk(KaiStart).GPos_V(I).Init()
                    Next
                    GALDEREN.jbk(KaiStart).Set_KuiTo_Array(GALDEREN.khn.KuiNum(KaiStart), 0)
                    swIN.ReadLine()
                    swIN.ReadLine()
                    str = swIN.ReadLine.Split(","c)
                    GALDEREN.jbk(KaiStart).sw_k = Val(str(0))
                    ' The value read from the file is replaced at once, so sw_k always ends as 1
                    ' and the line only moves the reader forward.
                    GALDEREN.jbk(KaiStart).sw_k = 1
                    str = swIN.ReadLine.Split(","c)
                    ' Each horizontal record is an index line, then an npT count with that many
                    ' 4-value rows, then an npS count with that many 3-value rows; IX must lie in
                    ' 0 to 16.
                    For I = 0 To CInt(Val(str(0))) - 1
                        str = swIN.ReadLine.Split(","c) : IX = Val(str(0))
                        If KaiStart = 0 Then
                            Select Case IX     'ŒvŽZ‚·‚é‰Šú’l
                                Case 13 To 16   '“YŽš
                                    ' Only the first block keeps names, and only for indices 13 to
                                    ' 16, stored in columns 0 to 3 (IX 14 goes to column 1).
                                    GALDEREN.Clj.KT_Name(0, IX - 13) = str(1)
                            End Select
                        End If
                        str = swIN.ReadLine.Split(","c)
                        GALDEREN.jbk(KaiStart).GPos_H(IX).npT = Val(str(0))
                        ' The bound is evaluated once when the loop starts; a count of 0 means no
                        ' rows are read.
                        For J = 0 To GALDEREN.jbk(KaiStart).GPos_H(IX).npT - 1
                            str = swIN.ReadLine.Split(","c)
                            GALDEREN.jbk(KaiStart).GPos_H(IX).Xi(J) = Val(str(0))
                            GALDEREN.jbk(KaiStart).GPos_H(IX).Qi(J) = Val(str(1))
                            GALDEREN.jbk(KaiStart).GPos_H(IX).Xj(J) = Val(str(2))
                            GALDEREN.jbk(KaiStart).GPos_H(IX).Qj(J) = Val(str(3))
                        Next J
                        str = swIN.ReadLine.Split(","c)
                        GALDEREN.jbk(KaiStart).GPos_H(IX).npS = Val(str(0))
                        For J = 0 To GALDEREN.jbk(KaiStart).GPos_H(IX).npS - 1
                            str = swIN.ReadLine.Split(","c)
                            GALDEREN.jbk(KaiStart).GPos_H(IX).ys(J) = Val(str(0))
                            GALDEREN.jbk(KaiStart).GPos_H(IX).Pk(J) = Val(str(1))
                            GALDEREN.jbk(KaiStart).GPos_H(IX).Mk(J) = Val(str(2))
                        Next J
                    Next I
                    ' The vertical records use the same layout, with IX in 0 to 12 and names kept
                    ' for 9 to 12 in the first block.
                    swIN.ReadLine()
                    str = swIN.ReadLine.Split(","c)
                    For I = 0 To CInt(Val(str(0))) - 1
                        str = swIN.ReadLine.Split(","c) : IX = Val(str(0))
                        If KaiStart = 0 Then
                            Select Case IX     'ŒvŽZ‚·‚é‰Šú’l
                                Case 9 To 12   '“YŽš
                                    GALDEREN.Clj.KT_Name(1, IX - 9) = str(1)
                            End Select
                        End If
                        str = swIN.ReadLine.Split(","c)
                        GALDEREN.jbk(KaiStart).GPos_V(IX).npT = Val(str(0))
                        For J = 0 To GALDEREN.jbk(KaiStart).GPos_V(IX).npT - 1
                            str = swIN.ReadLine.Split(","c)
                            GALDEREN.jbk(KaiStart).GPos_V(IX).Xi(J) = Val(str(0))
                            GALDEREN.jbk(KaiStart).GPos_V(IX).Qi(J) = Val(str(1))
                            GALDEREN.jbk(KaiStart).GPos_V(IX).Xj(J) = Val(str(2))
                            GALDEREN.jbk(KaiStart).GPos_V(IX).Qj(J) = Val(str(3))
                        Next J
                        str = swIN.ReadLine.Split(","c)
                        GALDEREN.jbk(KaiStart).GPos_V(IX).npS = Val(str(0))
                        For J = 0 To GALDEREN.jbk(KaiStart).GPos_V(IX).npS - 1
                            str = swIN.ReadLine.Split(","c)
                            GALDEREN.jbk(KaiStart).GPos_V(IX).ys(J) = Val(str(0))
                            GALDEREN.jbk(KaiStart).GPos_V(IX).Pk(J) = Val(str(1))
                            GALDEREN.jbk(KaiStart).GPos_V(IX).Mk(J) = Val(str(2))
                        Next J
                    Next I
                Next KaiStart

                ' For each extra case, the name goes to column 4 + IX of row 1, after the four
                ' names from the vertical records. Per pile come two 4-value lines, then a skipped
                ' line, then two lines for each gap between piles; with 3 piles that makes 6
                ' lines, 1 skipped and 4 lines.
                str = swIN.ReadLine.Split(","c) : KaiEnd = Val(str(0))
                If KaiEnd <> 0 Then
                    For IX = 0 To KaiEnd - 1
                        str = swIN.ReadLine.Split(","c) : GALDEREN.Clj.KT_Name(1, 4 + IX) = str(0)
                        For J = 0 To GALDEREN.khn.KuiNum(0) - 1
                            For I = 0 To 1
                                str = swIN.ReadLine.Split(","c)
                                GALDEREN.jbk(0).KuT(IX, 0, J).Mv(I) = Val(str(0))
                                GALDEREN.jbk(0).KuT(IX, 0, J).Hk(I) = Val(str(1))
                                GALDEREN.jbk(0).KuT(IX, 0, J).Vk(I) = Val(str(2))
                                GALDEREN.jbk(0).KuT(IX, 0, J).Mh(I) = Val(str(3))
                            Next I
                        Next J
                        swIN.ReadLine()
                        For J = 0 To GALDEREN.khn.KuiNum(0) - 2
                            For I = 0 To 1
                                str = swIN.ReadLine.Split(","c)
                                GALDEREN.jbk(0).KuT(IX, 1, J).Mv(I) = Val(str(0))
                                GALDEREN.jbk(0).KuT(IX, 1, J).Hk(I) = Val(str(1))
                                GALDEREN.jbk(0).KuT(IX, 1, J).Vk(I) = Val(str(2))
                                GALDEREN.jbk(0).KuT(IX, 1, J).Mh(I) = Val(str(3))
                            Next I
                        Next J
                    Next IX
                End If
                ' Nothing below reads KaiEnd, so this line only moves the reader forward.
                str = swIN.ReadLine.Split(","c) : KaiEnd = Val(str(0))
                '#End Region
                '#End Region
                '#Region "GHR"
                '«²ÌßÀÞ”
                GALDEREN.GHR.Init()
                ' GHR is reset and then sized from the first row's pile count before its data is
                ' read.
                GALDEREN.GHR.Set_KuiTo_Array(GALDEREN.khn.KuiNum(0), 0)
                swIN.ReadLine()
                str = swIN.ReadLine.Split(","c)
                ' Each of the np entries has a line with hd and ni, then a GPos_Y list and a
                ' GPos_T list of 4-value rows; neither list has the 3-value section.
                GALDEREN.GHR.np = Val(str(0))
                For KaiStart = 0 To GALDEREN.GHR.np - 1
                    str = swIN.ReadLine.Split(","c)
                    GALDEREN.GHR.hd(KaiStart) = Val(str(0))
                    GALDEREN.GHR.ni(KaiStart) = Val(str(1))
                    '<<Yìü–Ê‚ÌOŠg‘å
                    str = swIN.ReadLine.Split(","c)
                    GALDEREN.GHR.GPos_Y(KaiStart).npT = Val(str(0))
                    For J = 0 To GALDEREN.GHR.GPos_Y(KaiStart).npT - 1
                        str = swIN.ReadLine.Split(","c)
                        GALDEREN.GHR.GPos_Y(KaiStart).Xi(J) = Val(str(0))
                        GALDEREN.GHR.GPos_Y(KaiStart).Qi(J) = Val(str(1))
                        GALDEREN.GHR.GPos_Y(KaiStart).Xj(J) = Val(str(2))
                        GALDEREN.GHR.GPos_Y(KaiStart).Qj(J) = Val(str(3))
                    Next J
                    str = swIN.ReadLine.Split(","c)
                    GALDEREN.GHR.GPos_T(KaiStart).npT = Val(str(0))
                    For J = 0 To GALDEREN.GHR.GPos_T(KaiStart).npT - 1
                        str = swIN.ReadLine.Split(","c)
                        GALDEREN.GHR.GPos_T(KaiStart).Xi(J) = Val(str(0))
                        GALDEREN.GHR.GPos_T(KaiStart).Qi(J) = Val(str(1))
                        GALDEREN.GHR.GPos_T(KaiStart).Xj(J) = Val(str(2))
                        GALDEREN.GHR.GPos_T(KaiStart).Qj(J) = Val(str(3))
                    Next J
                Next
                ' The two GPos_V blocks exist only when np is nonzero; with np = 0 the reader
                ' stops after the entry count. Each block starts with one line that is read and
                ' ignored.
                If GALDEREN.GHR.np <> 0 Then
                    '«²ÌßÀÞ”ˆÈŠO
                    swIN.ReadLine() : swIN.ReadLine()
                    For KaiStart = 0 To 1
                        str = swIN.ReadLine.Split(","c)
                        str = swIN.ReadLine.Split(","c)
                        GALDEREN.GHR.GPos_V(KaiStart).npT = Val(str(0))
                        For J = 0 To GALDEREN.GHR.GPos_V(KaiStart).npT - 1
                            str = swIN.ReadLine.Split(","c)
                            GALDEREN.GHR.GPos_V(KaiStart).Xi(J) = Val(str(0))
                            GALDEREN.GHR.GPos_V(KaiStart).Qi(J) = Val(str(1))
                            GALDEREN.GHR.GPos_V(KaiStart).Xj(J) = Val(str(2))
                            GALDEREN.GHR.GPos_V(KaiStart).Qj(J) = Val(str(3))
                        Next J
                        str = swIN.ReadLine.Split(","c)
                        GALDEREN.GHR.GPos_V(KaiStart).npS = Val(str(0))
                        For J = 0 To GALDEREN.GHR.GPos_V(KaiStart).npS - 1
                            str = swIN.ReadLine.Split(","c)
                            GALDEREN.GHR.GPos_V(KaiStart).ys(J) = Val(str(0))
                            GALDEREN.GHR.GPos_V(KaiStart).Pk(J) = Val(str(1))
                            GALDEREN.GHR.GPos_V(KaiStart).Mk(J) = Val(str(2))
                        Next J
                    Next KaiStart
                End If
                '#End Region
                swIN.Close()
            End Using
        Catch ex As Exception
            ' This local reset has no effect outside the function; the exception is swallowed, the
            ' function still returns 0, and GALDEREN keeps whatever was read before the failure.
            A_Dens = 0
        End Try

    End Function

End Module
End Namespace

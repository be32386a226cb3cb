' Writes the horizontal-load characteristic-value tables from a computed result into an output
' file that is already open, as lines that first name a layout file with a "$0" or "$1" directive
' and then give coded rows. The one routine runs two passes: bending moments from jbp.m_dMp, then
' shear forces from jbp.m_dSp. Each pass walks the load groups in a fixed order and prints a group
' only when its Knt flag is nonzero, using a two-column layout for paired cases and a one-column
' layout for single cases. Each pass ends with a blank layout and a hand-off to one of two
' check-section writers.
Option Strict Off
Option Explicit On


Namespace GALDEREN_SI
Partial Module AEC_Print
    ''' <summary>
    ''' Knt holds one flag per load slot, indexed 0 to 17, where nonzero means the slot is printed.
    ''' jbp supplies value rows 0 to 20, each with two columns, so Knt needs at least 18 entries and
    ''' both value arrays need at least 21 rows by 2 columns. fp is the file number that PrintLine
    ''' writes to. sww picks labels for the structure type and also decides what slots 8 and 9 mean.
    ''' GALDEREN supplies the names of the free-form load slots.
    ''' </summary>
    Private Sub mkp_Hr_bp_list_H(ByVal jbp As Cal_Hari.JBP_Data, ByVal Knt() As Integer, ByVal p As Integer, ByVal GALDEREN As GALDEREN_data, ByVal fp As Integer, ByVal sww As Integer)

        Dim buf As String
        Dim keika(1) As String
        Dim KS(1) As String
        Dim sno(1) As String
        ' j and k change roles through the routine. In paired blocks j is the case column and k
        ' the row. In single-case blocks j is fixed to choose the value row and k is the row. In
        ' the last two loops k counts slots and j is the row.
        Dim i, j, k, Jy1 As Integer

        keika(0) = "モーメント"
        keika(1) = "せん断力"
        ' GALDERENData.khn.Sw_Sekkei = 2 selects the first pair of state labels, and any other value
        ' selects the second pair.
        If GALDERENData.khn.Sw_Sekkei = 2 Then
            KS(0) = "断面破壊"
            KS(1) = "使用性"
        Else
            KS(0) = "終局限界状態"
            KS(1) = "使用限界状態"
        End If
        sno(0) = "支点部"
        sno(1) = "支間部"
        ' Pass i = 0 prints moments and pass i = 1 prints shears. Knt is not changed between
        ' passes, so both passes list the same groups in the same order, and only the source array
        ' differs.
        For i = 0 To 1
            If i = 0 Then
                ' The moment pass opens GALDEREN_HRP01 with prefix $0 and the shear pass with $1, each
                ' followed by its own title line.
                buf = "$0  GALDEREN_HRP01.PFM"
                PrintLine(fp, buf)
                buf = "00  曲げモーメントの特性値"
                PrintLine(fp, buf)
            Else
                buf = "$1  GALDEREN_HRP01.PFM"
                PrintLine(fp, buf)
                buf = "00   せ ん 断 力 の 特性値"
                PrintLine(fp, buf)
            End If

            '波力
            If Knt(0) <> 0 Then

                ' Paired blocks follow one pattern: a "99" title line, "00" and "01" column
                ' labels, then four values coded 10 + j + k*20. Because j is the outer loop, the
                ' codes come out as 10, 30, 11, 31. For example, code 31 (j = 1, k = 1) carries
                ' m_dMp(1,1) in the moment pass.
                buf = "$0  GALDEREN_HRP03.PFM"
                PrintLine(fp, buf)
                ' sww = 4 only relabels value rows 0 and 1 as residual water pressure on the
                ' harbour-outer and harbour-inner sides, instead of wave crest and trough. The
                ' values that are read stay the same.
                If sww = 4 Then     'i堤＋防波ケーソン
                    buf = "99  " & KMj(0) & "残留水圧"
                    PrintLine(fp, buf)
                    buf = "00" & "  港外側  "
                    PrintLine(fp, buf)
                    ' The "01" label stays in buf and is written by the PrintLine after End If,
                    ' which is why neither branch prints its own last label.
                    buf = "01" & "  港内側  "

                Else
                    buf = "99  " & KMj(0) & "波力    "
                    PrintLine(fp, buf)
                    buf = "00" & "  波の山  "
                    PrintLine(fp, buf)
                    buf = "01" & "  波の谷  "
                End If
                PrintLine(fp, buf)
                If i = 0 Then
                    For j = 0 To 1
                        For k = 0 To 1
                            ' Each value goes through ValToStr with the mask "###0.000" and 9, so
                            ' every group prints its numbers in the same form.
                            buf = CStr(10 + j + k * 20) & "  " & ValToStr(jbp.m_dMp(j, k), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Next
                Else
                    For j = 0 To 1
                        For k = 0 To 1
                            buf = CStr(10 + j + k * 20) & "  " & ValToStr(jbp.m_dSp(j, k), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Next
                End If

            End If

            '動水圧
            If Knt(1) <> 0 Then

                ' Dynamic water pressure uses the same two-column pattern but reads value rows 2
                ' and 3, through the offset j + 2.
                buf = "$0  GALDEREN_HRP03.PFM"
                PrintLine(fp, buf)
                buf = "99  " & KMj(1) & "動水圧  "
                PrintLine(fp, buf)
                buf = "00" & "  港外側  "
                PrintLine(fp, buf)
                buf = "01" & "  港内側  "
                PrintLine(fp, buf)
                If i = 0 Then
                    For j = 0 To 1
                        For k = 0 To 1
                            buf = CStr(10 + j + k * 20) & "  " & ValToStr(jbp.m_dMp(j + 2, k), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Next
                Else
                    For j = 0 To 1
                        For k = 0 To 1
                            buf = CStr(10 + j + k * 20) & "  " & ValToStr(jbp.m_dSp(j + 2, k), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Next
                End If

            End If

            '静水圧
            If (Knt(2) <> 0) And (Knt(3) <> 0) Then
                ' When slots 2 and 3 are both set, a single two-column block shows the permanent
                ' case (row 4) beside the seismic case (row 5). The title is static water pressure
                ' when sww = 7 and tie-member reaction otherwise. When both slots are zero, none
                ' of the three branches prints anything.
                buf = "$0  GALDEREN_HRP03.PFM"
                PrintLine(fp, buf)
                If sww = 7 Then     '消波ブロック被覆堤
                    buf = "99" & "  静水圧　"
                    PrintLine(fp, buf)
                Else
                    buf = "99  タイ材反力"
                    PrintLine(fp, buf)
                End If

                buf = "00" & "  " & KMj(2) & "永続    "
                PrintLine(fp, buf)
                buf = "01" & "  " & KMj(3) & "地震    "
                PrintLine(fp, buf)
                If i = 0 Then
                    For j = 0 To 1
                        For k = 0 To 1
                            buf = CStr(10 + j + k * 20) & "  " & ValToStr(jbp.m_dMp(j + 4, k), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Next
                Else
                    For j = 0 To 1
                        For k = 0 To 1
                            buf = CStr(10 + j + k * 20) & "  " & ValToStr(jbp.m_dSp(j + 4, k), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Next
                End If


            Else
                ' With only one case of the pair present, the one-column layout GALDEREN_HRP06 is used
                ' and rows are coded 10 and 30 only. j is set to 0 here for the permanent case, or
                ' 1 below for the seismic case, so the matching row of the value array is still
                ' read.
                If (Knt(2) <> 0) And (Knt(3) = 0) Then
                    buf = "$0  GALDEREN_HRP06.PFM"
                    PrintLine(fp, buf)
                    If sww = 7 Then     '消波ブロック被覆堤
                        buf = "99" & "  静水圧　"
                        PrintLine(fp, buf)
                    Else
                        buf = "99  タイ材反力"
                        PrintLine(fp, buf)
                    End If

                    buf = "00" & "  " & KMj(2) & "永続    "
                    PrintLine(fp, buf)
                    j = 0
                    If i = 0 Then
                        For k = 0 To 1
                            ' A one-column block prints only codes 10 and 30, reading m_dMp(4,0)
                            ' and m_dMp(4,1) for the permanent case.
                            buf = CStr(10 + k * 20) & "  " & ValToStr(jbp.m_dMp(j + 4, k), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Else
                        For k = 0 To 1
                            buf = CStr(10 + k * 20) & "  " & ValToStr(jbp.m_dSp(j + 4, k), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    End If
                Else
                    If (Knt(2) = 0) And (Knt(3) <> 0) Then
                        buf = "$0  GALDEREN_HRP06.PFM"
                        PrintLine(fp, buf)
                        If sww = 7 Then     '消波ブロック被覆堤
                            buf = "99" & "  静水圧　"
                            PrintLine(fp, buf)
                        Else
                            buf = "99  タイ材反力"
                            PrintLine(fp, buf)
                        End If

                        buf = "00" & "  " & KMj(3) & "地震    "
                        PrintLine(fp, buf)
                        ' With j = 1 the seismic-only block reads row 5, but under the same codes
                        ' 10 and 30 that a permanent-only block would use.
                        j = 1
                        If i = 0 Then
                            For k = 0 To 1
                                buf = CStr(10 + k * 20) & "  " & ValToStr(jbp.m_dMp(j + 4, k), "###0.000", 9)
                                PrintLine(fp, buf)
                            Next
                        Else
                            For k = 0 To 1
                                buf = CStr(10 + k * 20) & "  " & ValToStr(jbp.m_dSp(j + 4, k), "###0.000", 9)
                                PrintLine(fp, buf)
                            Next
                        End If

                    End If


                End If
            End If
            '地震力
            If Knt(4) <> 0 Then
                ' Seismic force is a plain two-column block over value rows 6 and 7, and its
                ' labels do not depend on sww.
                buf = "$0  GALDEREN_HRP03.PFM"
                PrintLine(fp, buf)
                buf = "99  " & KMj(4) & "地震力  "
                PrintLine(fp, buf)
                buf = "00" & "  港外側  "
                PrintLine(fp, buf)
                buf = "01" & "  港内側  "
                PrintLine(fp, buf)
                If i = 0 Then
                    For j = 0 To 1
                        For k = 0 To 1
                            buf = CStr(10 + j + k * 20) & "  " & ValToStr(jbp.m_dMp(j + 6, k), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Next
                Else
                    For j = 0 To 1
                        For k = 0 To 1
                            buf = CStr(10 + j + k * 20) & "  " & ValToStr(jbp.m_dSp(j + 6, k), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Next
                End If

            End If
            '主働土圧
            If (Knt(5) <> 0) And (Knt(6) <> 0) Then
                ' Earth pressure repeats the three-way choice used for slots 2 and 3, here on
                ' slots 5 and 6 over value rows 8 and 9. The title is active earth pressure when
                ' sww = 7 and plain earth pressure otherwise.
                buf = "$0  GALDEREN_HRP03.PFM"
                PrintLine(fp, buf)

                If sww = 7 Then     '消波ブロック被覆堤
                    buf = "99" & "  主働土圧"
                    PrintLine(fp, buf)
                Else
                    buf = "99  土圧      "
                    PrintLine(fp, buf)
                End If
                buf = "00" & "  " & KMj(5) & "永続    "
                PrintLine(fp, buf)
                buf = "01" & "  " & KMj(6) & "地震    "
                PrintLine(fp, buf)
                If i = 0 Then
                    For j = 0 To 1
                        For k = 0 To 1
                            buf = CStr(10 + j + k * 20) & "  " & ValToStr(jbp.m_dMp(j + 8, k), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Next
                Else
                    For j = 0 To 1
                        For k = 0 To 1
                            buf = CStr(10 + j + k * 20) & "  " & ValToStr(jbp.m_dSp(j + 8, k), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Next
                End If


            Else
                ' Worked case: Knt(5) = 0 and Knt(6) = 2 fail this test and reach the next branch.
                ' That branch prints an HRP06 block with the seismic label and j = 1, so codes 10
                ' and 30 carry m_dMp(9,0) and m_dMp(9,1).
                If (Knt(5) <> 0) And (Knt(6) = 0) Then
                    buf = "$0  GALDEREN_HRP06.PFM"
                    PrintLine(fp, buf)
                    If sww = 7 Then     '消波ブロック被覆堤
                        buf = "99" & "  主働土圧"
                        PrintLine(fp, buf)
                    Else
                        buf = "99  土圧      "
                        PrintLine(fp, buf)
                    End If
                    buf = "00" & "  " & KMj(5) & "永続    "
                    PrintLine(fp, buf)

                    j = 0
                    If i = 0 Then
                        For k = 0 To 1
                            buf = CStr(10 + k * 20) & "  " & ValToStr(jbp.m_dMp(j + 8, k), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Else
                        For k = 0 To 1
                            buf = CStr(10 + k * 20) & "  " & ValToStr(jbp.m_dSp(j + 8, k), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    End If

                Else
                    If (Knt(5) = 0) And (Knt(6) <> 0) Then
                        buf = "$0  GALDEREN_HRP06.PFM"
                        PrintLine(fp, buf)
                        If sww = 7 Then     '消波ブロック被覆堤
                            buf = "99" & "  主働土圧"
                            PrintLine(fp, buf)
                        Else
                            buf = "99  土圧      "
                            PrintLine(fp, buf)
                        End If
                        buf = "00" & "  " & KMj(6) & "地震    "
                        PrintLine(fp, buf)

                        j = 1
                        If i = 0 Then
                            For k = 0 To 1
                                buf = CStr(10 + k * 20) & "  " & ValToStr(jbp.m_dMp(j + 8, k), "###0.000", 9)
                                PrintLine(fp, buf)
                            Next
                        Else
                            For k = 0 To 1
                                buf = CStr(10 + k * 20) & "  " & ValToStr(jbp.m_dSp(j + 8, k), "###0.000", 9)
                                PrintLine(fp, buf)
                            Next
                        End If

                    End If

                End If
            End If

            '受働土圧
            If Knt(7) <> 0 Then

                buf = "$0  GALDEREN_HRP02.PFM"
                PrintLine(fp, buf)
                buf = "00" & "  " & KMj(7) & "受働土圧"
                PrintLine(fp, buf)
                If i = 0 Then
                    For k = 0 To 1
                        ' Passive earth pressure has a single case at value row 10 and uses the
                        ' one-column layout GALDEREN_HRP02.
                        buf = CStr(10 + k * 20) & "  " & ValToStr(jbp.m_dMp(10, k), "###0.000", 9)
                        PrintLine(fp, buf)
                    Next
                Else
                    For k = 0 To 1
                        buf = CStr(10 + k * 20) & "  " & ValToStr(jbp.m_dSp(10, k), "###0.000", 9)
                        PrintLine(fp, buf)
                    Next
                End If

            End If

            ' Value rows 11 and 12 mean different things depending on sww. When sww = 7, slots 8
            ' and 9 form a passive earth pressure pair (permanent and seismic) read through j +
            ' 11. For any other sww, the same slots and rows hold berthing force (row 11) and
            ' traction (row 12) as two separate single blocks.
            If sww = 7 Then
                If (Knt(8) <> 0) And (Knt(9) <> 0) Then
                    buf = "$0  GALDEREN_HRP03.PFM"
                    PrintLine(fp, buf)
                    buf = "99  受働土圧"
                    PrintLine(fp, buf)
                    buf = "00" & "  " & KMj(8) & "永続    "
                    PrintLine(fp, buf)
                    buf = "01" & "  " & KMj(9) & "地震    "
                    PrintLine(fp, buf)
                    If i = 0 Then
                        For j = 0 To 1
                            For k = 0 To 1
                                buf = CStr(10 + j + k * 20) & "  " & ValToStr(jbp.m_dMp(j + 11, k), "###0.000", 9)
                                PrintLine(fp, buf)
                            Next
                        Next
                    Else
                        For j = 0 To 1
                            For k = 0 To 1
                                buf = CStr(10 + j + k * 20) & "  " & ValToStr(jbp.m_dSp(j + 11, k), "###0.000", 9)
                                PrintLine(fp, buf)
                            Next
                        Next
                    End If

                Else
                    ' The one-sided pattern is the same as for slots 2 and 3 and slots 5 and 6.
                    ' For example, Knt(8) set alone prints rows m_dMp(11,0) and m_dMp(11,1) under
                    ' codes 10 and 30, with the permanent label.
                    If (Knt(8) <> 0) And (Knt(9) = 0) Then
                        buf = "$0  GALDEREN_HRP06.PFM"
                        PrintLine(fp, buf)
                        buf = "99  受働土圧"
                        PrintLine(fp, buf)
                        buf = "00" & "  " & KMj(8) & "永続    "
                        PrintLine(fp, buf)
                        j = 0
                        If i = 0 Then
                            For k = 0 To 1
                                buf = CStr(10 + k * 20) & "  " & ValToStr(jbp.m_dMp(j + 11, k), "###0.000", 9)
                                PrintLine(fp, buf)
                            Next
                        Else
                            For k = 0 To 1
                                buf = CStr(10 + k * 20) & "  " & ValToStr(jbp.m_dSp(j + 11, k), "###0.000", 9)
                                PrintLine(fp, buf)
                            Next
                        End If

                    Else
                        If (Knt(8) = 0) And (Knt(9) <> 0) Then
                            buf = "$0  GALDEREN_HRP06.PFM"
                            PrintLine(fp, buf)
                            buf = "99  受働土圧"
                            PrintLine(fp, buf)
                            buf = "00" & "  " & KMj(9) & "地震    "
                            PrintLine(fp, buf)
                            j = 1
                            If i = 0 Then
                                For k = 0 To 1
                                    buf = CStr(10 + k * 20) & "  " & ValToStr(jbp.m_dMp(j + 11, k), "###0.000", 9)
                                    PrintLine(fp, buf)
                                Next
                            Else
                                For k = 0 To 1
                                    buf = CStr(10 + k * 20) & "  " & ValToStr(jbp.m_dSp(j + 11, k), "###0.000", 9)
                                    PrintLine(fp, buf)
                                Next
                            End If

                        End If

                    End If
                End If
            Else
                '接岸力
                If Knt(8) <> 0 Then

                    ' Berthing and traction are tested separately. When both flags are set, two
                    ' one-column HRP02 blocks are printed one after the other, instead of one
                    ' paired block.
                    buf = "$0  GALDEREN_HRP02.PFM"
                    PrintLine(fp, buf)
                    buf = "00" & "  " & KMj(8) & "接岸力  "
                    PrintLine(fp, buf)
                    If i = 0 Then
                        For k = 0 To 1
                            buf = CStr(10 + k * 20) & "  " & ValToStr(jbp.m_dMp(11, k), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Else
                        For k = 0 To 1
                            buf = CStr(10 + k * 20) & "  " & ValToStr(jbp.m_dSp(11, k), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    End If

                End If

                '牽引力
                If Knt(9) <> 0 Then

                    buf = "$0  GALDEREN_HRP02.PFM"
                    PrintLine(fp, buf)
                    buf = "00" & "  " & KMj(9) & "牽引力  "
                    PrintLine(fp, buf)
                    If i = 0 Then
                        For k = 0 To 1
                            buf = CStr(10 + k * 20) & "  " & ValToStr(jbp.m_dMp(12, k), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Else
                        For k = 0 To 1
                            buf = CStr(10 + k * 20) & "  " & ValToStr(jbp.m_dSp(12, k), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    End If

                End If


            End If
            Jy1 = 0

            'その他外力 Start
            For k = 0 To 3  'その他外力
                ' The free-form slots Knt(10) to Knt(13) map to value rows 13 to 16, and their
                ' display names come from GALDEREN.Clj.KT_Name(0, k). The roles are swapped here:
                ' k picks the slot and value row, and j picks the column and the row code. For
                ' example, k = 2 tests Knt(12), titles the block as number 3, and prints
                ' m_dMp(15,0) under code 10 and m_dMp(15,1) under code 30.
                If Knt(10 + k) <> 0 Then

                    ' With Jy1 at 0, each present slot opens its own GALDEREN_HRP05 block, titled
                    ' with the slot's 1-based number k + 1.
                    If Jy1 = 0 Then
                        buf = "$0  GALDEREN_HRP05.PFM"
                        PrintLine(fp, buf)
                        buf = "99  その他外力" & CStr(k + 1)
                        PrintLine(fp, buf)
                    Else
                        buf = "$0  GALDEREN_HRP04.PFM"
                        PrintLine(fp, buf)
                    End If
                    ' The label line puts the slot's KMj entry in front of the user-supplied name,
                    ' so an empty name still leaves the KMj part.
                    buf = "00" & "  " & KMj(10 + k) & GALDEREN.Clj.KT_Name(0, k)

                    PrintLine(fp, buf)

                    If i = 0 Then
                        For j = 0 To 1
                            buf = CStr(10 + j * 20) & "  " & ValToStr(jbp.m_dMp(k + 13, j), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Else
                        For j = 0 To 1
                            buf = CStr(10 + j * 20) & "  " & ValToStr(jbp.m_dSp(k + 13, j), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    End If

                End If
            Next

            'その他外力 End

            'Sekisitu Start
            Jy1 = 0
            For k = 0 To 3  '作用力
                ' The acting-force slots Knt(14) to Knt(17) map to value rows 17 to 20. Their
                ' names are read from KT_Name(0, k + 4), so they follow the four names used by the
                ' previous loop in the same name table. For example, k = 0 tests Knt(14) and
                ' prints m_dMp(17,0) and m_dMp(17,1).
                If Knt(14 + k) <> 0 Then
                    If Jy1 = 0 Then
                        buf = "$0  GALDEREN_HRP05.PFM"
                        PrintLine(fp, buf)
                        buf = "99  作用力" & CStr(k + 1)
                        PrintLine(fp, buf)
                    Else
                        buf = "$0  GALDEREN_HRP04.PFM"
                        PrintLine(fp, buf)
                    End If
                    buf = "00" & "  " & KMj(14 + k) & GALDEREN.Clj.KT_Name(0, k + 4)

                    PrintLine(fp, buf)

                    If i = 0 Then
                        For j = 0 To 1
                            buf = CStr(10 + j * 20) & "  " & ValToStr(jbp.m_dMp(k + 17, j), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Else
                        For j = 0 To 1
                            buf = CStr(10 + j * 20) & "  " & ValToStr(jbp.m_dSp(k + 17, j), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    End If

                End If
            Next
            'Sekisitu END
            buf = "$0  BLANK02.PFM"
            ' The BLANK02 layout closes the tables of this pass before its check section. Output
            ' therefore runs as moment tables, blank, moment check, and then the shear header of
            ' the next pass.
            PrintLine(fp, buf)
            ' When Sw_Sekkei on GALDEREN_Chk is 0, mkp_Hr_bp_KMWS_Kyoy writes the check section for
            ' pass i; any other value uses mkp_Hr_bp_KMWS_Genk2.
            If GALDEREN_Chk.khn.Sw_Sekkei = 0 Then
                ' Both writers receive the pass index i, so the check section that follows matches
                ' the quantity (moment or shear) whose tables were just printed.
                mkp_Hr_bp_KMWS_Kyoy(jbp, i, fp, GALDEREN)
            Else
                mkp_Hr_bp_KMWS_Genk2(jbp, i, fp, GALDEREN)
            End If


        Next

    End Sub
End Module
End Namespace

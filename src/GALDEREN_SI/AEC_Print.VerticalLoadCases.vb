Imports GARDENIA_CMD.CmdDefine
Imports GARDENIA_DXFLIB
Imports BMP_FILEp
Imports System.IO.Compression

Namespace GALDEREN_SI
Partial Module AEC_Print
    ' *****************************************************************************
    '　概略検討　bp作用外力諸量
    '
    ' *****************************************************************************
    Private Sub mkp_Hr_bp_list_V(jbp As Cal_Hari.JBP_Data, Knt() As Integer, p As Integer, GALDEREN As Include.GALDEREN_data, fp As Integer, sww As Integer)

        ' Writes the characteristic moment table (w = 0), then the shear table (w = 1), each
        ' followed by its combined limit-state results. Knt needs slots 0 to 15, and a nonzero
        ' slot means that load case is printed. m_dMp and m_dSp need rows 0 to 16, with column 0
        ' for the support and column 1 for the span. Data rows line up with Knt(n) as row n + 1
        ' from slot 2 onward, because the wave case takes rows 1 and 2.
        Dim i As Integer, j As Integer, w As Integer, k As Integer
        ' Each report line is built in buf and written to fp at once, so the order of the
        ' PrintLine calls is the order of the output. Each tagged line (00, 01, 10, 30, 99 and so
        ' on) follows the $0 or $1 template line it belongs to.
        Dim buf As String
        Dim nm() As String
        Dim nms() As String
        Dim NMN() As String

        ReDim nm(1)
        ReDim nms(1)
        ReDim NMN(1)
        nm(0) = "モーメント"
        nm(1) = "せん断力"

        nms(0) = "終局限界状態"
        nms(1) = "使用限界状態"

        NMN(0) = "支点部"
        NMN(1) = "支間部"

        ' There are two passes over the same case list: w = 0 reads m_dMp and w = 1 reads m_dSp.
        ' Which cases print, which templates are written and which tags they get are the same in
        ' both passes, so a change to one branch usually needs the matching change in its twin.
        For w = 0 To 1

            ' The first pass opens its table with a $0 template line and the second with $1, the
            ' same prefix the structure list uses for sections after the first.
            If w = 0 Then
                buf = "$0  GALDEREN_HRP01.PFM"
                PrintLine(fp, buf)
            Else
                buf = "$1  GALDEREN_HRP01.PFM"
                PrintLine(fp, buf)
            End If
            ' Tag 00 of HRP01 holds the table title, so the title alone tells the moment table
            ' from the shear table.
            If w = 0 Then
                buf = "00  曲げモーメントの特性値"
                PrintLine(fp, buf)
            Else
                buf = "00   せ ん 断 力 の 特性値"
                PrintLine(fp, buf)
            End If
            '自重
            If Knt(0) <> 0 Then
                ' The dead load is a single case with no group heading. It uses template HRP02
                ' with one label at tag 00 and two values from row 0, and it prints only when
                ' Knt(0) is nonzero.
                buf = "$0  GALDEREN_HRP02.PFM"
                PrintLine(fp, buf)

                ' The label is KMj(0) with the case name appended. Most case labels in this
                ' routine are built the same way from the KMj entry of their Knt slot.
                buf = "00  " & KMj(0) & "自重"
                PrintLine(fp, buf)

                If w = 0 Then
                    For i = 0 To 1
                        ' Tag 10 + i*20 gives 10 for the support value and 30 for the span value.
                        ' Values are formatted to three decimals in a field 9 wide.
                        buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dMp(0, i), "###0.000", 9)
                        PrintLine(fp, buf)
                    Next
                Else
                    For i = 0 To 1
                        buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dSp(0, i), "###0.000", 9)
                        PrintLine(fp, buf)
                    Next
                End If
            End If
            '波力、地震
            If Knt(1) <> 0 And Knt(2) <> 0 Then
                ' When sww is 0, 5 or 6, wave crest and wave trough are printed separately (rows 1
                ' and 2) along with the earthquake case (row 3). Any other sww prints row 1,
                ' labelled permanent, and row 3.
                If sww = 0 Or sww = 5 Or sww = 6 Then
                    ' j runs over rows 1 to 3 through 1 + j: crest, trough and earthquake. Each
                    ' case gets its own template line, so its values keep tags 10 and 30.
                    For j = 0 To 2
                        ' Only the first case in a group writes template HRP05 and the "99" group
                        ' heading. Later cases use HRP04 without a heading, so the heading appears
                        ' once per group.
                        If j = 0 Then
                            buf = "$0  GALDEREN_HRP05.PFM"
                            PrintLine(fp, buf)

                            buf = "99  浮力    "
                            PrintLine(fp, buf)
                        Else
                            buf = "$0  GALDEREN_HRP04.PFM"
                            PrintLine(fp, buf)
                        End If

                        If j = 0 Then
                            ' Crest and trough both take their label prefix from KMj(1) because
                            ' they share Knt slot 1. The earthquake case takes KMj(2).
                            buf = "00  " + KMj(1) + "波の山  "
                            PrintLine(fp, buf)
                        ElseIf j = 1 Then
                            buf = "00  " + KMj(1) + "波の谷  "
                            PrintLine(fp, buf)
                        ElseIf j = 2 Then
                            buf = "00  " + KMj(2) + "地震    "
                            PrintLine(fp, buf)
                        End If

                        If w = 0 Then
                            For i = 0 To 1
                                buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dMp(1 + j, i), "###0.000", 9)
                                PrintLine(fp, buf)
                            Next
                        Else
                            For i = 0 To 1
                                buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dSp(1 + j, i), "###0.000", 9)
                                PrintLine(fp, buf)
                            Next
                        End If
                    Next
                    '永続、地震
                Else
                    ' Step 2 visits only j = 0 and j = 2, so row 2 is never printed here and row 3
                    ' is still reached as 1 + j.
                    For j = 0 To 2 Step 2
                        If j = 0 Then
                            buf = "$0  GALDEREN_HRP05.PFM"
                            PrintLine(fp, buf)
                            buf = "99  浮力    "
                            PrintLine(fp, buf)
                        Else
                            buf = "$0  GALDEREN_HRP04.PFM"
                            PrintLine(fp, buf)
                        End If

                        If j = 0 Then
                            ' In this branch row 1 is labelled permanent instead of wave crest,
                            ' but its values are still read from row 1 through 1 + j.
                            buf = "00  " + KMj(1) + "永続　  "
                            PrintLine(fp, buf)
                        ElseIf j = 1 Then
                            buf = "00  " + KMj(1) + "永続　  "
                            PrintLine(fp, buf)
                        ElseIf j = 2 Then
                            buf = "00  " + KMj(2) + "地震    "
                            PrintLine(fp, buf)
                        End If

                        If w = 0 Then
                            For i = 0 To 1
                                buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dMp(1 + j, i), "###0.000", 9)
                                PrintLine(fp, buf)
                            Next
                        Else
                            For i = 0 To 1
                                buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dSp(1 + j, i), "###0.000", 9)
                                PrintLine(fp, buf)
                            Next
                        End If
                    Next
                End If

            ElseIf Knt(1) <> 0 And Knt(2) = 0 Then
                '波力
                If sww = 0 Or sww = 5 Or sww = 6 Then
                    ' When only the wave case is set and sww is 0, 5 or 6, crest and trough share
                    ' one HRP03 template. Their labels take tags 00 and 01, and their values take
                    ' the paired tags worked out below.
                    buf = "$0  GALDEREN_HRP03.PFM"
                    PrintLine(fp, buf)

                    ' Here KMj(1) goes into the group heading line. The combined branch puts it in
                    ' front of the case labels instead.
                    buf = "99  " & KMj(1) & "浮力    "
                    PrintLine(fp, buf)

                    buf = "00  波の山  "
                    PrintLine(fp, buf)
                    buf = "01  波の谷  "
                    PrintLine(fp, buf)
                    If w = 0 Then
                        For j = 0 To 1
                            For i = 0 To 1
                                ' With two cases in one template, tag 10 + j + i*20 gives 10 and
                                ' 11 for the support values and 30 and 31 for the span values. For
                                ' example, the trough value at the span goes to tag 31 from
                                ' m_dMp(2, 1).
                                buf = CStr(10 + j + i * 20) & "  " & StrTool.ValToStr(jbp.m_dMp(j + 1, i), "###0.000", 9)
                                PrintLine(fp, buf)
                            Next
                        Next
                    Else
                        For j = 0 To 1
                            For i = 0 To 1
                                buf = CStr(10 + j + i * 20) & "  " & StrTool.ValToStr(jbp.m_dSp(j + 1, i), "###0.000", 9)
                                PrintLine(fp, buf)
                            Next
                        Next
                    End If
                Else
                    ' For any other sww, the wave case prints as a single permanent case in
                    ' template HRP06, which carries its own 99 heading.
                    buf = "$0  GALDEREN_HRP06.PFM"
                    PrintLine(fp, buf)

                    buf = "99  浮力    "
                    PrintLine(fp, buf)
                    buf = "00  " & KMj(1) + "永続    "
                    PrintLine(fp, buf)
                    ' j is set so that the shared expression j + 1 lands on row 1, the same row
                    ' the combined branch uses for this case.
                    j = 0
                    If w = 0 Then
                        For i = 0 To 1
                            buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dMp(j + 1, i), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Else
                        For i = 0 To 1
                            buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dSp(j + 1, i), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    End If
                End If
            ElseIf Knt(1) = 0 And Knt(2) <> 0 Then
                '地震
                buf = "$0  GALDEREN_HRP06.PFM"
                PrintLine(fp, buf)

                buf = "99  浮力    "
                PrintLine(fp, buf)

                buf = "00  " & KMj(2) + "地震    "
                PrintLine(fp, buf)
                ' j = 2 makes j + 1 equal row 3, the earthquake row, matching the combined wave
                ' and earthquake branch.
                j = 2
                If w = 0 Then
                    For i = 0 To 1
                        buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dMp(j + 1, i), "###0.000", 9)
                        PrintLine(fp, buf)
                    Next
                Else
                    For i = 0 To 1
                        buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dSp(j + 1, i), "###0.000", 9)
                        PrintLine(fp, buf)
                    Next
                End If
            End If
            '揚圧力
            If Knt(3) <> 0 Then
                ' Uplift is a standalone case read from row 4 and is laid out like the dead load,
                ' with no group heading.
                buf = "$0  GALDEREN_HRP02.PFM"
                PrintLine(fp, buf)

                buf = "00  " + KMj(3) + "揚圧力  "
                PrintLine(fp, buf)

                If w = 0 Then
                    For i = 0 To 1
                        buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dMp(4, i), "###0.000", 9)
                        PrintLine(fp, buf)
                    Next
                Else
                    For i = 0 To 1
                        buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dSp(4, i), "###0.000", 9)
                        PrintLine(fp, buf)
                    Next
                End If
            End If
            '上載荷重、地震
            If Knt(4) <> 0 And Knt(5) <> 0 Then
                ' When both surcharge cases are set, they share one HRP03 template: labels at tags
                ' 00 and 01, values from rows 5 and 6. For example, the earthquake span moment
                ' m_dMp(6, 1) goes to tag 10 + 1 + 20 = 31.
                buf = "$0  GALDEREN_HRP03.PFM"
                PrintLine(fp, buf)

                ' sww = 7 only changes the group heading to active earth pressure. The rows read
                ' (5 and 6) stay the same.
                If sww = 7 Then
                    buf = "99  主働土圧"
                    PrintLine(fp, buf)
                Else
                    buf = "99  上載荷重"
                    PrintLine(fp, buf)
                End If

                buf = "00  " & KMj(4) & "永続    "
                PrintLine(fp, buf)

                buf = "01  " & KMj(5) & "地震    "
                PrintLine(fp, buf)

                If w = 0 Then
                    For j = 0 To 1
                        For i = 0 To 1
                            buf = CStr(10 + j + i * 20) & "  " & StrTool.ValToStr(jbp.m_dMp(j + 5, i), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Next
                Else
                    For j = 0 To 1
                        For i = 0 To 1
                            buf = CStr(10 + j + i * 20) & "  " & StrTool.ValToStr(jbp.m_dSp(j + 5, i), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Next
                End If
            ElseIf Knt(4) <> 0 And Knt(5) = 0 Then

                ' With only the permanent surcharge set, it prints alone in HRP06, so its label
                ' stays at tag 00 and its values at tags 10 and 30.
                buf = "$0  GALDEREN_HRP06.PFM"
                PrintLine(fp, buf)

                If sww = 7 Then
                    buf = "99  主働土圧"
                    PrintLine(fp, buf)
                Else
                    buf = "99  上載荷重"
                    PrintLine(fp, buf)
                End If

                buf = "00  " & KMj(4) & "永続    "
                PrintLine(fp, buf)
                ' j = 0 makes j + 5 equal row 5, the row the paired branch uses for the permanent
                ' surcharge.
                j = 0
                If w = 0 Then
                    For i = 0 To 1
                        buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dMp(j + 5, i), "###0.000", 9)
                        PrintLine(fp, buf)
                    Next
                Else
                    For i = 0 To 1
                        buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dSp(j + 5, i), "###0.000", 9)
                        PrintLine(fp, buf)
                    Next
                End If
            ElseIf Knt(4) = 0 And Knt(5) <> 0 Then
                buf = "$0  GALDEREN_HRP06.PFM"
                PrintLine(fp, buf)

                If sww = 7 Then
                    buf = "99  主働土圧"
                    PrintLine(fp, buf)
                Else
                    buf = "99  上載荷重"
                    PrintLine(fp, buf)
                End If
                buf = "00  " & KMj(5) & "地震    "
                PrintLine(fp, buf)
                ' j = 1 selects row 6, the earthquake half of the surcharge pair. The label keeps
                ' tag 00 and the values keep tags 10 and 30 because this case is alone in its
                ' template.
                j = 1
                If w = 0 Then
                    For i = 0 To 1
                        buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dMp(j + 5, i), "###0.000", 9)
                        PrintLine(fp, buf)
                    Next
                Else
                    For i = 0 To 1
                        buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dSp(j + 5, i), "###0.000", 9)
                        PrintLine(fp, buf)
                    Next
                End If
            End If
            '受働土圧、地震
            If Knt(6) <> 0 And Knt(7) <> 0 Then

                ' Earth pressure follows the surcharge pattern one pair further on: slots 6 and 7,
                ' rows 7 and 8. It has the same three branches: both set, permanent only and
                ' earthquake only.
                buf = "$0  GALDEREN_HRP03.PFM"
                PrintLine(fp, buf)

                ' sww = 7 only changes the heading to passive earth pressure. Rows 7 and 8 are
                ' read either way.
                If sww = 7 Then
                    buf = "99  受働土圧"
                    PrintLine(fp, buf)
                Else
                    buf = "99  土圧    "
                    PrintLine(fp, buf)
                End If

                buf = "00  " & KMj(6) & "永続    "
                PrintLine(fp, buf)

                buf = "01  " & KMj(7) & "地震    "
                PrintLine(fp, buf)

                If w = 0 Then
                    For j = 0 To 1
                        For i = 0 To 1
                            buf = CStr(10 + j + i * 20) & "  " & StrTool.ValToStr(jbp.m_dMp(j + 7, i), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Next
                Else
                    For j = 0 To 1
                        For i = 0 To 1
                            buf = CStr(10 + j + i * 20) & "  " & StrTool.ValToStr(jbp.m_dSp(j + 7, i), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Next
                End If
            ElseIf Knt(6) <> 0 And Knt(7) = 0 Then
                ' With only the permanent earth pressure set, it prints alone in HRP06 and reads
                ' row 7.
                buf = "$0  GALDEREN_HRP06.PFM"
                PrintLine(fp, buf)

                If sww = 7 Then
                    buf = "99  受働土圧"
                    PrintLine(fp, buf)
                Else
                    buf = "99  土圧    "
                    PrintLine(fp, buf)
                End If
                buf = "00  " & KMj(6) + "永続    "
                PrintLine(fp, buf)
                ' j = 0 selects row 7 through j + 7, matching the paired branch.
                j = 0
                If w = 0 Then
                    For i = 0 To 1
                        buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dMp(j + 7, i), "###0.000", 9)
                        PrintLine(fp, buf)
                    Next
                Else
                    For i = 0 To 1
                        buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dSp(j + 7, i), "###0.000", 9)
                        PrintLine(fp, buf)
                    Next
                End If
            ElseIf Knt(6) = 0 And Knt(7) <> 0 Then
                buf = "$0  GALDEREN_HRP06.PFM"
                PrintLine(fp, buf)
                If sww = 7 Then
                    buf = "99  受働土圧"
                    PrintLine(fp, buf)
                Else
                    buf = "99  土圧    "
                    PrintLine(fp, buf)
                End If
                buf = "00  " & KMj(7) + "地震    "
                PrintLine(fp, buf)
                ' j = 1 selects row 8, the earthquake half of the earth pressure pair.
                j = 1
                If w = 0 Then
                    For i = 0 To 1
                        buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dMp(j + 7, i), "###0.000", 9)
                        PrintLine(fp, buf)
                    Next
                Else
                    For i = 0 To 1
                        buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dSp(j + 7, i), "###0.000", 9)
                        PrintLine(fp, buf)
                    Next
                End If
            End If
            '　　　その他外力
            k = 0
            For j = 0 To 3
                ' Slot 8 + j maps to row 9 + j, so a nonzero Knt(10) prints row 11.
                If Knt(8 + j) <> 0 Then
                    If k = 0 Then
                        buf = "$0  GALDEREN_HRP05.PFM"
                        PrintLine(fp, buf)

                        buf = "99  その他外力"
                        PrintLine(fp, buf)
                    Else
                        buf = "$0  GALDEREN_HRP04.PFM"
                        PrintLine(fp, buf)
                    End If

                    ' The case name comes from column j (0 to 3) of KT_Name row 1, so the
                    ' other-load names sit in the first four columns.
                    buf = "00  " & KMj(8 + j) & GALDEREN.Clj.KT_Name(1, j)
                    PrintLine(fp, buf)

                    If w = 0 Then
                        For i = 0 To 1
                            buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dMp(9 + j, i), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Else
                        For i = 0 To 1
                            buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dSp(9 + j, i), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    End If
                    ' k grows only when a case prints, so skipped slots do not change which
                    ' template the next printed case uses.
                    k = k + 1
                End If
            Next
            '　　　作用力
            k = 0
            For j = 0 To 3
                ' Slots 12 to 15 map to rows 13 to 16 and to KT_Name columns 4 to 7, continuing
                ' after the other-load group.
                If Knt(12 + j) <> 0 Then
                    If k = 0 Then
                        buf = "$0  GALDEREN_HRP05.PFM"
                        PrintLine(fp, buf)

                        buf = "99  作用力"
                        PrintLine(fp, buf)
                    Else
                        buf = "$0  GALDEREN_HRP04.PFM"
                        PrintLine(fp, buf)
                    End If

                    ' Adding 4 to j skips the four other-load names, so slot 12 is labelled from
                    ' KT_Name(1, 4).
                    buf = "00  " & KMj(12 + j) & GALDEREN.Clj.KT_Name(1, j + 4)
                    PrintLine(fp, buf)

                    If w = 0 Then
                        For i = 0 To 1
                            ' Row 13 + j stays one ahead of slot 12 + j, the same offset used by
                            ' every case from slot 2 onward.
                            buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dMp(13 + j, i), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    Else
                        For i = 0 To 1
                            buf = CStr(10 + i * 20) & "  " & StrTool.ValToStr(jbp.m_dSp(13 + j, i), "###0.000", 9)
                            PrintLine(fp, buf)
                        Next
                    End If
                    k = k + 1
                End If
            Next
            ' A blank form separates the characteristic values from the combined results. Because
            ' this runs inside the w loop, the moment table and the shear table each get their own
            ' combined section.
            buf = "$0  BLANK02.PFM"
            PrintLine(fp, buf)

            ' Sw_Sekkei = 0 selects the Kyoy routine and any other value selects Genk2. w is
            ' passed on so the combined results match the table just written.
            If Include.GALDEREN_Chk.khn.Sw_Sekkei = 0 Then
                mkp_Hr_bp_KMWS_Kyoy(jbp, w, fp, GALDEREN)
            Else
                mkp_Hr_bp_KMWS_Genk2(jbp, w, fp, GALDEREN)
            End If
        Next
    End Sub

End Module
End Namespace

' Writes a load diagram for a straight frame as text drawing records, one record per PrintLine
' call to file number fp. Joint X positions are scaled so that a length of dLen spans 2000 units
' to the right of z_gx, and load values are scaled so that dpy_max spans 1000 units measured from
' the baseline z_gy. A direction legend is written first, then every joint with its support mark,
' concentrated force, moment and number, then every member with its end values Qi and Qj and a
' bracketed label. Each text item is a K record immediately followed by a line holding the string
' itself.
Option Strict Off
Option Explicit On

Namespace GALDEREN_SI
Partial Module GARDENIA_PZK_mk


    ''' <summary>
    ''' Each Mm(i).sp and Mm(i).ep must be a valid index into cj. dLen and dpy_max must be nonzero,
    ''' or the scaled coordinates cannot be stored in the Integer variables. d_mz(0) sets the size
    ''' of every text item.
    ''' </summary>
    Public Sub mkp_zmn_line_kj_V(ByVal fp%, ByVal sw%, ByVal cj() As Cal_Frame.Joint_Data, _
                                 ByVal Mm() As Cal_Frame.Member_Data, ByVal dLen As Double)

        Dim i%
        Dim p1x%, p1y%, p2x%, p2y%, p3x%, p3y%, p1z%, p2z%

        Dim buf As String, f_val As Double, f_valy As Double

        ' Horizontal scale. For example, with dLen = 10 a joint at X = 5 lands at 1000 + 5 * 200 =
        ' 2000.
        f_val = 2000 / dLen

        '以下座標値算出
        z_gx = 1000
        ' Vertical scale. For example, with dpy_max = 50 a load of 10 is drawn 10 * 20 = 200 units
        ' from the baseline.
        f_valy = 1000 / dpy_max
        z_gy = 1200

        '水平線
        p1x = z_gx - 100 : p2x = p1x - 90
        ' The legend line runs from x = 900 back to x = 810 on the baseline, to the left of the
        ' diagram origin z_gx.
        p1y = z_gy : p2y = p1y
        buf = "L" & _
                ValToStr(p1x, "###0", 5) & ValToStr(p1y, "###0", 5) & _
                ValToStr(p2x, "###0", 5) & ValToStr(p2y, "###0", 5) & _
                " 0 4"
        ' The next two records draw legs from (900, 1200) to (860, 1180) and (860, 1220), so the
        ' arrowhead sits at the right end of the legend line.
        PrintLine(fp%, buf)
        '↑
        buf = "L" & ValToStr(p1x, "###0", 5) & ValToStr(p1y, "###0", 5) & _
                     ValToStr(p1x - 40, "###0", 5) & ValToStr(p1y + 20, "###0", 5) & _
                     " 0 4"
        PrintLine(fp%, buf)
        '↓
        buf = "L" & ValToStr(p1x, "###0", 5) & ValToStr(p1y, "###0", 5) & _
                     ValToStr(p1x - 40, "###0", 5) & ValToStr(p1y - 20, "###0", 5) & _
                     " 0 4"
        PrintLine(fp%, buf)
        buf = "x"

        ' Text is centred by shifting left a quarter of the size for each character. With d_mz(0)
        ' = 20, "x" starts at 855 - 5 = 850 and sits 30 units below the line in y.
        p3x = CInt((p1x + p2x) / 2 - Len(buf) * d_mz(0) / 2 / 2)
        p3y = CInt(p1y + d_mz(0) * 3 / 2)
        ' The K record carries the position and the size twice; the string goes on the next line,
        ' so these two PrintLine calls must stay in this order.
        buf = "K" & ValToStr(p3x, "###0", 5) & ValToStr(p3y, "###0", 5) & _
                    ValToStr(d_mz(0), "###0", 5) & ValToStr(d_mz(0), "###0", 5) & _
                    "    0 2"
        PrintLine(fp%, buf)
        buf = "x"
        PrintLine(fp%, buf)

        '節点描画
        For i = 0 To cj.Length - 1
            ' Int floors rather than truncates, so a negative X moves one unit further left. For
            ' example, -2.5 becomes -3.
            p1x = z_gx + Int(cj(i).X * f_val)
            p1y = 1200

            ' Only Jnt values 2 and 1 draw a mark. Value 1 gives a triangle with its apex at the
            ' joint and its base 35 units lower in y, 40 units wide. Any other value draws
            ' nothing.
            If cj(i).Jnt = 2 Then
                buf = "A" & ValToStr(p1x, "###0", 5) & ValToStr(p1y, "###0", 5) & _
                 " 15 2"
                PrintLine(fp%, buf)
            ElseIf cj(i).Jnt = 1 Then
                buf = "L" & ValToStr(p1x, "###0", 5) & ValToStr(p1y, "###0", 5) & _
                             ValToStr(p1x - 20, "###0", 5) & ValToStr(p1y + 35, "###0", 5) & _
                             " 0 2"
                PrintLine(fp%, buf)
                buf = "L" & ValToStr(p1x, "###0", 5) & ValToStr(p1y, "###0", 5) & _
                             ValToStr(p1x + 20, "###0", 5) & ValToStr(p1y + 35, "###0", 5) & _
                             " 0 2"
                PrintLine(fp%, buf)
                buf = "L" & ValToStr(p1x - 20, "###0", 5) & ValToStr(p1y + 35, "###0", 5) & _
                             ValToStr(p1x + 20, "###0", 5) & ValToStr(p1y + 35, "###0", 5) & _
                             " 0 2"
                PrintLine(fp%, buf)
            End If


            ' A positive Pkk goes to a smaller y than the baseline. The vertical line is written
            ' even when Pkk is 0, in which case it has zero length.
            p1z = z_gy - Int(cj(i).Pkk * f_valy)
            buf = "L" & ValToStr(p1x, "###0", 5) & ValToStr(p1y, "###0", 5) & _
                        ValToStr(p1x, "###0", 5) & ValToStr(p1z, "###0", 5) & " 0 3"
            PrintLine(fp%, buf)

            If cj(i).Pkk <> 0 Then                          '集中外力がある場合（常にz方向）
                ' The arrowhead is always at the baseline point. Its legs point toward the side
                ' where the load line was drawn, 40 units away in y and 20 units either side in x.
                If cj(i).Pkk > 0 Then
                    buf = "L" & ValToStr(p1x, "###0", 5) & ValToStr(p1y, "###0", 5) & _
                                ValToStr(p1x - 20, "###0", 5) & ValToStr(p1y - 40, "###0", 5) & _
                                " 0 3"
                    PrintLine(fp%, buf)
                    buf = "L" & ValToStr(p1x, "###0", 5) & ValToStr(p1y, "###0", 5) & _
                                ValToStr(p1x + 20, "###0", 5) & ValToStr(p1y - 40, "###0", 5) & _
                                " 0 3"
                    PrintLine(fp%, buf)
                ElseIf cj(i).Pkk < 0 Then
                    buf = "L" & ValToStr(p1x, "###0", 5) & ValToStr(p1y, "###0", 5) & _
                                ValToStr(p1x - 20, "###0", 5) & ValToStr(p1y + 40, "###0", 5) & _
                                " 0 3"
                    PrintLine(fp%, buf)
                    buf = "L" & ValToStr(p1x, "###0", 5) & ValToStr(p1y, "###0", 5) & _
                                ValToStr(p1x + 20, "###0", 5) & ValToStr(p1y + 40, "###0", 5) & _
                                " 0 3"
                    PrintLine(fp%, buf)
                End If
            End If

            If cj(i).Mkk <> 0 Then
                ' A P record through three points: the joint and the points 71 units to either
                ' side and 71 units further in y. Any nonzero Mkk writes it.
                buf = "P" & ValToStr(p1x + 71, "###0", 5) & ValToStr(p1y + 71, "###0", 5) & _
                         ValToStr(p1x, "###0", 5) & ValToStr(p1y, "###0", 5) & _
                         ValToStr(p1x - 71, "###0", 5) & ValToStr(p1y + 71, "###0", 5) & _
                         " 3 3"
                PrintLine(fp%, buf)
                ' The sign of Mkk picks the end that gets the arrowhead. A positive value puts it
                ' on the right point and a negative value on the left point, with legs offset
                ' 10/40 and 35/20.
                If cj(i).Mkk > 0 Then
                    buf = "L" & ValToStr(p1x + 71, "###0", 5) & ValToStr(p1y + 71, "###0", 5) & _
                             ValToStr(p1x + 71 + 10, "###0", 5) & ValToStr(p1y + 71 - 40, "###0", 5) & _
                             " 0 3"
                    PrintLine(fp%, buf)
                    buf = "L" & ValToStr(p1x + 71, "###0", 5) & ValToStr(p1y + 71, "###0", 5) & _
                             ValToStr(p1x + 71 + 35, "###0", 5) & ValToStr(p1y + 71 - 20, "###0", 5) & _
                             " 0 3"
                    PrintLine(fp%, buf)

                ElseIf cj(i).Mkk < 0 Then
                    buf = "L" & ValToStr(p1x - 71, "###0", 5) & ValToStr(p1y + 71, "###0", 5) & _
                             ValToStr(p1x - 71 - 10, "###0", 5) & ValToStr(p1y + 71 - 40, "###0", 5) & _
                             " 0 3"
                    PrintLine(fp%, buf)
                    buf = "L" & ValToStr(p1x - 71, "###0", 5) & ValToStr(p1y + 71, "###0", 5) & _
                             ValToStr(p1x - 71 - 35, "###0", 5) & ValToStr(p1y + 71 - 20, "###0", 5) & _
                             " 0 3"
                    PrintLine(fp%, buf)
                End If
            End If

            buf = CStr(i + 1)
            ' The joint number, counted from 1, is centred on the joint's x and placed 1.5 times
            ' the text size below the baseline.
            p3x = CInt(p1x - Len(buf) * d_mz(0) / 2 / 2)
            p3y = CInt(p1y + d_mz(0) * 3 / 2)
            buf = "K" & ValToStr(p3x, "###0", 5) & ValToStr(p3y, "###0", 5) & _
                        ValToStr(d_mz(0), "###0", 5) & ValToStr(d_mz(0), "###0", 5) & _
                        "    0 2"
            PrintLine(fp%, buf)
            buf = CStr(i + 1)
            PrintLine(fp%, buf)
        Next

        '部材

        For i = 0 To Mm.Length - 1
            ' Member ends take their X from the joints they reference, so they use the same scale
            ' and the same Int flooring as the joint marks.
            p1x = z_gx + Int(cj(Mm(i).sp).X * f_val)
            p2x = z_gx + Int(cj(Mm(i).ep).X * f_val)

            p1y = 1200 : p2y = p1y

            buf = "L" & ValToStr(p1x, "###0", 5) & ValToStr(p1y, "###0", 5) & _
                        ValToStr(p2x, "###0", 5) & ValToStr(p2y, "###0", 5) & _
                        " 0 2"
            PrintLine(fp%, buf)

            ' Together with the member line on the baseline, the two end verticals and the line
            ' joining their tops form a closed outline. It is a trapezoid, or it crosses the
            ' baseline when Qi and Qj differ in sign.
            p1z = z_gy - Int(Mm(i).Qi * f_valy)
            p2z = z_gy - Int(Mm(i).Qj * f_valy)

            buf = "L" & ValToStr(p1x, "###0", 5) & ValToStr(p1y, "###0", 5) & _
                  ValToStr(p1x, "###0", 5) & ValToStr(p1z, "###0", 5) & _
                  " 0 1"
            PrintLine(fp%, buf)
            buf = "L" & ValToStr(p2x, "###0", 5) & ValToStr(p2y, "###0", 5) & _
                  ValToStr(p2x, "###0", 5) & ValToStr(p2z, "###0", 5) & _
                  " 0 1"
            PrintLine(fp%, buf)

            buf = "L" & ValToStr(p1x, "###0", 5) & ValToStr(p1z, "###0", 5) & _
                  ValToStr(p2x, "###0", 5) & ValToStr(p2z, "###0", 5) & _
                  " 0 1"
            PrintLine(fp%, buf)

            ' Arrowheads at each member end follow the same sign rule as the joint forces, but use
            ' the last field 1 instead of 3.
            If Mm(i).Qi <> 0 Then
                If Mm(i).Qi > 0 Then
                    buf = "L" & ValToStr(p1x, "###0", 5) & ValToStr(p1y, "###0", 5) & _
                                ValToStr(p1x - 20, "###0", 5) & ValToStr(p1y - 40, "###0", 5) & _
                                " 0 1"
                    PrintLine(fp%, buf)
                    buf = "L" & ValToStr(p1x, "###0", 5) & ValToStr(p1y, "###0", 5) & _
                                ValToStr(p1x + 20, "###0", 5) & ValToStr(p1y - 40, "###0", 5) & _
                                " 0 1"
                    PrintLine(fp%, buf)
                ElseIf Mm(i).Qi < 0 Then
                    buf = "L" & ValToStr(p1x, "###0", 5) & ValToStr(p1y, "###0", 5) & _
                                ValToStr(p1x - 20, "###0", 5) & ValToStr(p1y + 40, "###0", 5) & _
                                " 0 1"
                    PrintLine(fp%, buf)
                    buf = "L" & ValToStr(p1x, "###0", 5) & ValToStr(p1y, "###0", 5) & _
                                ValToStr(p1x + 20, "###0", 5) & ValToStr(p1y + 40, "###0", 5) & _
                                " 0 1"
                    PrintLine(fp%, buf)
                End If
            End If
            If Mm(i).Qj <> 0 Then
                If Mm(i).Qj > 0 Then
                    buf = "L" & ValToStr(p2x, "###0", 5) & ValToStr(p2y, "###0", 5) & _
                                ValToStr(p2x - 20, "###0", 5) & ValToStr(p2y - 40, "###0", 5) & _
                                " 0 1"
                    PrintLine(fp%, buf)
                    buf = "L" & ValToStr(p2x, "###0", 5) & ValToStr(p2y, "###0", 5) & _
                                ValToStr(p2x + 20, "###0", 5) & ValToStr(p2y - 40, "###0", 5) & _
                                " 0 1"
                    PrintLine(fp%, buf)
                ElseIf Mm(i).Qj < 0 Then
                    buf = "L" & ValToStr(p2x, "###0", 5) & ValToStr(p2y, "###0", 5) & _
                                ValToStr(p2x - 20, "###0", 5) & ValToStr(p2y + 40, "###0", 5) & _
                                " 0 1"
                    PrintLine(fp%, buf)
                    buf = "L" & ValToStr(p2x, "###0", 5) & ValToStr(p2y, "###0", 5) & _
                                ValToStr(p2x + 20, "###0", 5) & ValToStr(p2y + 40, "###0", 5) & _
                                " 0 1"
                    PrintLine(fp%, buf)
                End If
            End If

            buf = "(" & CStr(i + 1) & ")"
            ' The label "(n)" is centred at the member midpoint. For example, "(12)" with d_mz(0)
            ' = 20 shifts 4 * 5 = 20 units left.
            p3x = CInt((p1x + p2x) / 2 - Len(buf) * d_mz(0) / 2 / 2)
            p3y = CInt(p1y + d_mz(0) * 3 / 2)
            buf = "K" & ValToStr(p3x, "###0", 5) & ValToStr(p3y, "###0", 5) & _
                        ValToStr(d_mz(0), "###0", 5) & ValToStr(d_mz(0), "###0", 5) & _
                        "    0 2"
            PrintLine(fp%, buf)
            buf = "(" & CStr(i + 1) & ")"
            PrintLine(fp%, buf)

        Next i

    End Sub

End Module
End Namespace

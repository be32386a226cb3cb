' Writes a graph of one frame line as text plot records to file number fp. Joints and members sit
' on a vertical axis at x = 2300, placed by their X coordinate, and load values are drawn as
' horizontal offsets from that axis. One shared routine does the work. It first draws the axis
' arrow and its "x" label. It then draws a support symbol, load arrow, moment arc and number for
' each joint in cj. Last, it draws a load outline and a "(n)" label for each member in Mm; members
' find their end points by indexing back into cj.
Namespace GALDEREN_SI
Partial Module GARDENIA_PZK_mk

    '************************************************************
    '*   層間変形角グラフ-------------------------
    '*   X方向                              1 /  H
    '************************************************************
    Public Sub mkp_zmn_line_kj_H(fp As Integer, sw As Integer, cj() As Joint_Data, Mm() As Member_Data, dLen As Double)
        Dim n As Integer
        Dim cx As Double

        ' sw picks the vertical scale and the baseline. For example, with sw = 0 and dLen = 5000,
        ' cx is 0.2 and the baseline z_gy is 1200; any other sw doubles the scale and moves the
        ' baseline to 2200. dLen must be nonzero.
        If sw = 0 Then  'L
            cx = (1000 / dLen)
            z_gy = 1200
        Else
            cx = (2000 / dLen)
            z_gy = 2200
        End If
        ' cy turns a load value into a horizontal offset, so dpy_max must be nonzero. For example,
        ' with dpy_max = 0.01, cy is 100000.
        Dim cy As Double = 1000 / dpy_max '[mm]/rad

        '枠Y軸印字
        z_gx = 2300
        Dim sx, sy, ex, ey, vx_i, vx_j, kx, ky As Integer
        Dim st_mz As String
        ' Draws a 90-unit vertical stroke starting 100 below the baseline. Two wing strokes from
        ' its upper end (sy) give it an arrowhead.
        sx = z_gx : ex = sx
        sy = z_gy + 100 : ey = sy + 90
        st_mz = "L" & ValToStr(sx, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(ex, "###0", 5) & ValToStr(ey, "###0", 5) & " 0 4"
        PrintLine(fp, st_mz)
        st_mz = "L" & ValToStr(sx, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(sx + 20, "###0", 5) & ValToStr(sy + 40, "###0", 5) & " 0 4"
        PrintLine(fp, st_mz)
        st_mz = "L" & ValToStr(sx, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(sx - 20, "###0", 5) & ValToStr(sy + 40, "###0", 5) & " 0 4"
        PrintLine(fp, st_mz)
        st_mz = "x"
        ' Text records give a lower-left corner and a size, and the next line holds the text.
        ' Subtracting (Len + 1) * d_mz(0) / 2 shifts the label to the left of the axis; for "x" it
        ' moves d_mz(0) units left. The results are stored as Integer, so the halves are rounded.
        kx = sx - (Len(st_mz) + 1) * d_mz(0) / 2 : ky = (sy + ey) / 2 + d_mz(0) / 2
        st_mz = "K" & ValToStr(kx, "###0", 5) & ValToStr(ky, "###0", 5) & ValToStr(d_mz(0), "###0", 5) & ValToStr(d_mz(0), "###0", 5) & "    0 2"
        PrintLine(fp, st_mz)
        ''x軸印字
        st_mz = "x"
        PrintLine(fp, st_mz)

        'グラフデータ
        For n = 0 To cj.Length - 1
            ' Int floors the value, so points are placed on whole units. For example, with X =
            ' 2500 and cx = 0.2, sy = 1200 - 500 = 700. Larger X gives a smaller sy.
            sx = 2300 : sy = z_gy - Int(cj(n).X * cx)

            ' The shape drawn depends on Jnt. For 2, an "A" record is written at the point. For 1,
            ' three strokes form a triangle to the right of the point. For 0, a horizontal bar is
            ' drawn with four slanted hatch strokes below it. Any other value draws no symbol.
            If cj(n).Jnt = 2 Then
                st_mz = "A" & ValToStr(sx, "###0", 5) & ValToStr(sy, "###0", 5) & " 15 2"
                PrintLine(fp, st_mz)
            ElseIf cj(n).Jnt = 1 Then
                st_mz = "L" & ValToStr(sx, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(sx + 35, "###0", 5) & ValToStr(sy - 20, "###0", 5) & " 0 2"
                PrintLine(fp, st_mz)
                st_mz = "L" & ValToStr(sx, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(sx + 35, "###0", 5) & ValToStr(sy + 20, "###0", 5) & " 0 2"
                PrintLine(fp, st_mz)
                st_mz = "L" & ValToStr(sx + 35, "###0", 5) & ValToStr(sy - 20, "###0", 5) & ValToStr(sx + 35, "###0", 5) & ValToStr(sy + 20, "###0", 5) & " 0 2"
                PrintLine(fp, st_mz)
            ElseIf cj(n).Jnt = 0 Then  'Not Use
                st_mz = "L" & ValToStr(sx - 20, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(sx + 20, "###0", 5) & ValToStr(sy, "###0", 5) & " 0 2"
                PrintLine(fp, st_mz)
                st_mz = "L" & ValToStr(sx - 15, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(sx - 25, "###0", 5) & ValToStr(sy + 26, "###0", 5) & " 0 2"
                PrintLine(fp, st_mz)
                st_mz = "L" & ValToStr(sx - 5, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(sx - 15, "###0", 5) & ValToStr(sy + 26, "###0", 5) & " 0 2"
                PrintLine(fp, st_mz)
                st_mz = "L" & ValToStr(sx + 5, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(sx - 5, "###0", 5) & ValToStr(sy + 26, "###0", 5) & " 0 2"
                PrintLine(fp, st_mz)
                st_mz = "L" & ValToStr(sx + 15, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(sx + 5, "###0", 5) & ValToStr(sy + 26, "###0", 5) & " 0 2"
                PrintLine(fp, st_mz)
            End If

            ' Pkk is negated, so a positive value extends to the left. For example, Pkk = 0.002
            ' with cy = 100000 gives vx_i = 2100. The line is still written when Pkk is 0; it just
            ' has zero length.
            vx_i = z_gx + Int(-cj(n).Pkk * cy) : st_mz = "L" & ValToStr(sx, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(vx_i, "###0", 5) & ValToStr(sy, "###0", 5) & " 0 3" : PrintLine(fp, st_mz)
            If cj(n).Pkk <> 0 Then
                ' The arrowhead sits at the joint, with its wings on the same side as the line, so
                ' the arrow points toward the axis.
                If cj(n).Pkk > 0 Then
                    st_mz = "L" & ValToStr(sx, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(sx - 40, "###0", 5) & ValToStr(sy + 20, "###0", 5) & " 0 3" : PrintLine(fp, st_mz)
                    st_mz = "L" & ValToStr(sx, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(sx - 40, "###0", 5) & ValToStr(sy - 20, "###0", 5) & " 0 3" : PrintLine(fp, st_mz)
                ElseIf cj(n).Pkk < 0 Then
                    st_mz = "L" & ValToStr(sx, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(sx + 40, "###0", 5) & ValToStr(sy + 20, "###0", 5) & " 0 3" : PrintLine(fp, st_mz)
                    st_mz = "L" & ValToStr(sx, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(sx + 40, "###0", 5) & ValToStr(sy - 20, "###0", 5) & " 0 3" : PrintLine(fp, st_mz)
                End If
            End If
            ' The "P" record passes through three points: 71 units up-right of the joint, the
            ' joint itself, and 71 units down-right. This gives an arc on the right side. The sign
            ' of Mkk decides which end of the arc gets the arrowhead.
            If cj(n).Mkk <> 0 Then
                st_mz = "P" & ValToStr(sx + 71, "###0", 5) & ValToStr(sy - 71, "###0", 5) & ValToStr(sx, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(sx + 71, "###0", 5) & ValToStr(sy + 71, "###0", 5) & " 3 3"
                PrintLine(fp, st_mz)
                If cj(n).Mkk > 0 Then
                    st_mz = "L" & ValToStr(sx + 71, "###0", 5) & ValToStr(sy - 71, "###0", 5) & ValToStr(sx + 71 - 40, "###0", 5) & ValToStr(sy - 71 - 10, "###0", 5) & " 0 3" : PrintLine(fp, st_mz)
                    st_mz = "L" & ValToStr(sx + 71, "###0", 5) & ValToStr(sy - 71, "###0", 5) & ValToStr(sx + 71 - 20, "###0", 5) & ValToStr(sy - 71 - 35, "###0", 5) & " 0 3" : PrintLine(fp, st_mz)
                ElseIf cj(n).Mkk < 0 Then
                    st_mz = "L" & ValToStr(sx + 71, "###0", 5) & ValToStr(sy + 71, "###0", 5) & ValToStr(sx + 71 - 40, "###0", 5) & ValToStr(sy + 71 + 10, "###0", 5) & " 0 3" : PrintLine(fp, st_mz)
                    st_mz = "L" & ValToStr(sx + 71, "###0", 5) & ValToStr(sy + 71, "###0", 5) & ValToStr(sx + 71 - 20, "###0", 5) & ValToStr(sy + 71 + 35, "###0", 5) & " 0 3" : PrintLine(fp, st_mz)
                End If
            End If
            ''節点番号表示
            st_mz = CStr(n + 1)
            ' Joint labels are 1-based and are placed at the joint height, shifted left of the
            ' axis in the same way as the "x" label.
            kx = sx - (Len(st_mz) + 1) * d_mz(0) / 2 : ky = sy + d_mz(0) / 2
            st_mz = "K" & ValToStr(kx, "###0", 5) & ValToStr(ky, "###0", 5) & ValToStr(d_mz(0), "###0", 5) & ValToStr(d_mz(0), "###0", 5) & "    0 2"
            PrintLine(fp, st_mz)
            ''x軸印字
            st_mz = CStr(n + 1)
            ' Only this text line is printed. The preceding K record gives its position and size.
            PrintLine(fp, st_mz)
        Next n

        '部材荷重グラフX方向                              1 /  H
        For n = 0 To Mm.Length - 1
            sx = 2300 : ex = sx
            ' sp and ep are used directly as 0-based indices into cj, so both must lie within the
            ' cj array.
            sy = z_gy - Int(cj(Mm(n).sp).X * cx)
            ey = z_gy - Int(cj(Mm(n).ep).X * cx)

            st_mz = "L" & ValToStr(sx, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(ex, "###0", 5) & ValToStr(ey, "###0", 5) & " 0 2"
            PrintLine(fp, st_mz)

            ' The member load is outlined as three strokes: a horizontal stroke at each end and a
            ' line joining their far ends. Qi and Qj are negated in the same way as Pkk, and pen "
            ' 0 1" keeps these strokes apart from the joint loads.
            vx_i = z_gx + Int(-Mm(n).Qi * cy) : vx_j = z_gx + Int(-Mm(n).Qj * cy)
            st_mz = "L" & ValToStr(sx, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(vx_i, "###0", 5) & ValToStr(sy, "###0", 5) & " 0 1"
            PrintLine(fp, st_mz)
            st_mz = "L" & ValToStr(ex, "###0", 5) & ValToStr(ey, "###0", 5) & ValToStr(vx_j, "###0", 5) & ValToStr(ey, "###0", 5) & " 0 1"
            PrintLine(fp, st_mz)
            st_mz = "L" & ValToStr(vx_i, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(vx_j, "###0", 5) & ValToStr(ey, "###0", 5) & " 0 1"
            PrintLine(fp, st_mz)

            ' The same arrowhead rule as for Pkk is used, drawn separately at the start end for Qi
            ' and at the end point for Qj.
            If Mm(n).Qi <> 0 Then
                If Mm(n).Qi > 0 Then
                    st_mz = "L" & ValToStr(sx, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(sx - 40, "###0", 5) & ValToStr(sy + 20, "###0", 5) & " 0 1"
                    PrintLine(fp, st_mz)
                    st_mz = "L" & ValToStr(sx, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(sx - 40, "###0", 5) & ValToStr(sy - 20, "###0", 5) & " 0 1"
                    PrintLine(fp, st_mz)
                ElseIf Mm(n).Qi < 0 Then
                    st_mz = "L" & ValToStr(sx, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(sx + 40, "###0", 5) & ValToStr(sy + 20, "###0", 5) & " 0 1"
                    PrintLine(fp, st_mz)
                    st_mz = "L" & ValToStr(sx, "###0", 5) & ValToStr(sy, "###0", 5) & ValToStr(sx + 40, "###0", 5) & ValToStr(sy - 20, "###0", 5) & " 0 1"
                    PrintLine(fp, st_mz)
                End If
            End If
            If Mm(n).Qj <> 0 Then
                If Mm(n).Qj > 0 Then
                    st_mz = "L" & ValToStr(ex, "###0", 5) & ValToStr(ey, "###0", 5) & ValToStr(ex - 40, "###0", 5) & ValToStr(ey + 20, "###0", 5) & " 0 1"
                    PrintLine(fp, st_mz)
                    st_mz = "L" & ValToStr(ex, "###0", 5) & ValToStr(ey, "###0", 5) & ValToStr(ex - 40, "###0", 5) & ValToStr(ey - 20, "###0", 5) & " 0 1"
                    PrintLine(fp, st_mz)
                ElseIf Mm(n).Qj < 0 Then
                    st_mz = "L" & ValToStr(ex, "###0", 5) & ValToStr(ey, "###0", 5) & ValToStr(ex + 40, "###0", 5) & ValToStr(ey + 20, "###0", 5) & " 0 1"
                    PrintLine(fp, st_mz)
                    st_mz = "L" & ValToStr(ex, "###0", 5) & ValToStr(ey, "###0", 5) & ValToStr(ex + 40, "###0", 5) & ValToStr(ey - 20, "###0", 5) & " 0 1"
                    PrintLine(fp, st_mz)
                End If
            End If
            ''部材番号表示
            st_mz = "(" & CStr(n + 1) & ")"
            ' The member label is centred at the mid-height of the member. Its extra width from
            ' the parentheses moves it further left.
            kx = sx - (Len(st_mz) + 1) * d_mz(0) / 2 : ky = (sy + ey) / 2 + d_mz(0) / 2
            st_mz = "K" & ValToStr(kx, "###0", 5) & ValToStr(ky, "###0", 5) & ValToStr(d_mz(0), "###0", 5) & ValToStr(d_mz(0), "###0", 5) & "    0 2"
            PrintLine(fp, st_mz)
            ''x軸印字
            st_mz = "(" & CStr(n + 1) & ")"
            PrintLine(fp, st_mz)
        Next
    End Sub


End Module
End Namespace

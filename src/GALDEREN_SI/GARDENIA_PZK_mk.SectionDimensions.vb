' Writes drawing records for the dimensions of one cross-section to the open file `fp`, as lines
' of text. It puts out four groups in order: two fixed captions, leader lines with elevation
' labels, width dimensions above the section, and a chain of pile-spacing dimensions below it.
' Each "L" record is a line from (x1, y1) to (x2, y2), and each "K" record is followed at once by
' a line holding its text. Every coordinate is mapped through the module-level `dx_min`, `dy_min`,
' `dz_scl`, the view origins `dd_gx(1)` and `dd_gx(2)`, and the text sizes `d_mz(0)` and
' `dd_mz(0)`, so those must be set before the call.
Namespace GALDEREN_SI
Partial Module GARDENIA_PZK_mk
    ''' <summary>
    ''' Reads every value from `khn`, and the `dd_gx` and scale fields from the module. Y grows
    ''' downward on the sheet, so a higher value gives a smaller Y. Several values that are `Double`
    ''' are assigned into `Integer` variables, so they are rounded on assignment.
    ''' </summary>
    Private Sub mkp_zmn_sunpo_HT(ByVal fp As Integer, khn As KihonData)
        Dim i, j, wk_x1, wk_y1, wk_x2, wk_y2, wk_X, wk_Y, wk_y3, wk_y4, k As Integer
        Dim wk_Xa(8), wk_Ya(8) As Integer
        Dim wk_dim(3) As Double
        Dim wk_p As Integer
        Dim wk_dmx, wk_dmn As Double
        Dim str As String

        ' The two captions sit at fixed sheet positions with their own text sizes of 120 and 100,
        ' and do not depend on `khn` or the scale.
        wk_X = 200
        wk_Y = 700
        str = "K" & ValToStr(wk_X, "###0", 5) & ValToStr(wk_Y, "###0", 5) & ValToStr(120, "###0", 5) & ValToStr(120, "###0", 5) & "    0 2"
        PrintLine(fp, str)

        str = "法線直角方向"
        PrintLine(fp, str)

        wk_X = 400
        wk_Y = 900
        str = "K" & ValToStr(wk_X, "###0", 5) & ValToStr(wk_Y, "###0", 5) & ValToStr(100, "###0", 5) & ValToStr(100, "###0", 5) & "    0 2"
        PrintLine(fp, str)

        str = "海→"
        PrintLine(fp, str)

        ' `wk_y2` (2600) is the sheet Y for the value `dy_min`. Any value v maps to 2600 - (v -
        ' `dy_min`) * `dz_scl`, so with `dy_min` = 0 and `dz_scl` = 100, a value of 3.5 lands at Y
        ' 2250.
        wk_y1 = dd_gx(1)
        wk_y2 = 2600
        i = 0

        ' Builds the list of up to four values to label: the larger top value, the smaller one if
        ' it differs by more than 0.0001, `K_TopPos` if it differs from `Jobu_Dw`, and then
        ' `Jobu_Dw`. Equal values are dropped, so the same number is never labelled twice.
        If khn.Jobu_Up_z > khn.Jobu_Up_h Then
            wk_dmx = khn.Jobu_Up_z
            wk_dmn = khn.Jobu_Up_h
        Else
            wk_dmx = khn.Jobu_Up_h
            wk_dmn = khn.Jobu_Up_z
        End If
        wk_dim(i) = wk_dmx
        i = i + 1
        If Math.Abs(wk_dmx - wk_dmn) > 0.0001 Then
            wk_dim(i) = wk_dmn
            i = i + 1
        End If

        If Math.Abs(khn.Jobu_Dw - khn.K_TopPos) > 0.0001 Then
            wk_dim(i) = khn.K_TopPos
            i = i + 1
        End If

        wk_dim(i) = khn.Jobu_Dw
        i = i + 1

        ' `k` holds the Y of the previous label's baseline. Its start value of 0 lets the first
        ' label stay at its own height unless that height is within 1.6 text heights of the sheet
        ' top.
        k = 0
        For wk_p = 0 To i - 1
            wk_Xa(0) = wk_y1
            wk_Ya(0) = wk_y2 - CInt((wk_dim(wk_p) - dy_min) * dz_scl)

            wk_Xa(1) = wk_Xa(0) - d_mz(0) / 2
            wk_Ya(1) = wk_Ya(0)

            ' Keeps labels from overlapping when two values are close. For example, with
            ' `dd_mz(0)` = 30 the limit is 48: if the previous label sat at Y 1000 and this point
            ' maps to Y 1020, the bend point is pushed down to 1048. The label is then one that
            ' the leader reaches with a jog.
            If wk_Ya(0) - k < CInt(dd_mz(0) * 1.6) Then
                wk_Xa(2) = wk_Xa(1) - dd_mz(0) / 2
                wk_Ya(2) = k + CInt(dd_mz(0) * 1.6)
            Else
                wk_Xa(2) = wk_Xa(1) - dd_mz(0) / 2
                wk_Ya(2) = wk_Ya(0)
            End If

            wk_Ya(3) = wk_Ya(2)
            ' The horizontal run of the leader is 10 half text heights (5 × `dd_mz(0)`) to the
            ' left of the bend, giving room for the label.
            wk_Xa(3) = wk_Xa(2) - dd_mz(0) / 2 * 10

            k = wk_Ya(3)

            ' When no push-down happened, all four points share one Y, so a single straight line
            ' from the start to the end is drawn. Otherwise the three segments through the bend
            ' are drawn.
            If wk_Ya(0) = wk_Ya(2) Then
                str = "L" & ValToStr(wk_Xa(0), "###0", 5) & ValToStr(wk_Ya(0), "###0", 5) & ValToStr(wk_Xa(3), "###0", 5) & ValToStr(wk_Ya(3), "###0", 5) & " 0 2"
                PrintLine(fp, str)
            Else
                For j = 0 To 2
                    str = "L" & ValToStr(wk_Xa(j), "###0", 5) & ValToStr(wk_Ya(j), "###0", 5) & ValToStr(wk_Xa(j + 1), "###0", 5) & ValToStr(wk_Ya(j + 1), "###0", 5) & " 0 2"
                    PrintLine(fp, str)
                Next
            End If

            wk_X = wk_Xa(3)
            ' The label starts at the far end of the leader and is raised by 0.2 × `d_mz(0)`, so
            ' its text sits just above the line.
            wk_Y = wk_Ya(3) - CInt(d_mz(0) * 0.2)
            str = "K" & ValToStr(wk_X, "###0", 5) & ValToStr(wk_Y, "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 2"
            PrintLine(fp, str)

            str = ValToStr(wk_dim(wk_p), "#0.000", 7)
            PrintLine(fp, str)

        Next

        wk_y1 = dd_gx(2)

        ' The overall width dimension is placed 100 above the higher of the two top values, so it
        ' clears both ends.
        If khn.Jobu_Up_h > khn.Jobu_Up_z Then
            wk_dmx = khn.Jobu_Up_h
        Else
            wk_dmx = khn.Jobu_Up_z
        End If

        ' The extension lines at x for 0 and `B_Widths` run 100 further up. The dimension line is
        ' then drawn 60 above their foot.
        wk_x1 = wk_y1 + CInt((0 - dx_min) * dz_scl)
        wk_y3 = wk_y2 - CInt((wk_dmx - dy_min) * dz_scl) - 100
        wk_x2 = wk_y1 + CInt((khn.B_Widths - dx_min) * dz_scl)
        wk_y4 = wk_y2 - CInt((wk_dmx - dy_min) * dz_scl) - 100
        str = "L" & ValToStr(wk_x1, "###0", 5) & ValToStr(wk_y3, "###0", 5) & ValToStr(wk_x1, "###0", 5) & ValToStr(wk_y3 - 100, "###0", 5) & " 0 1"
        PrintLine(fp, str)

        str = "L" & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y4, "###0", 5) & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y4 - 100, "###0", 5) & " 0 1"
        PrintLine(fp, str)

        str = "L" & ValToStr(wk_x1, "###0", 5) & ValToStr(wk_y3 - 60, "###0", 5) & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y4 - 60, "###0", 5) & " 0 1"
        PrintLine(fp, str)

        ' Each arrowhead is a pair of strokes 30 long that spread ±10 from the tip. Left-end
        ' strokes point right and right-end strokes point left.
        str = "L" & ValToStr(wk_x1, "###0", 5) & ValToStr(wk_y3 - 60, "###0", 5) & ValToStr(wk_x1 + 30, "###0", 5) & ValToStr(wk_y3 - 60 + 10, "###0", 5) & " 0 1"
        PrintLine(fp, str)

        str = "L" & ValToStr(wk_x1, "###0", 5) & ValToStr(wk_y3 - 60, "###0", 5) & ValToStr(wk_x1 + 30, "###0", 5) & ValToStr(wk_y3 - 60 - 10, "###0", 5) & " 0 1"
        PrintLine(fp, str)

        str = "L" & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y4 - 60, "###0", 5) & ValToStr(wk_x2 - 30, "###0", 5) & ValToStr(wk_y4 - 60 + 10, "###0", 5) & " 0 1"
        PrintLine(fp, str)

        str = "L" & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y4 - 60, "###0", 5) & ValToStr(wk_x2 - 30, "###0", 5) & ValToStr(wk_y4 - 60 - 10, "###0", 5) & " 0 1"
        PrintLine(fp, str)


        str = Format(khn.B_Widths, "#0.000")
        ' Centres the text by assuming each character is half a text height wide. For example,
        ' "12.500" has 6 characters, so it starts 1.5 × `dd_mz(0)` left of the midpoint.
        wk_X = (wk_x1 + wk_x2) / 2 - Len(str) / 2 / 2 * dd_mz(0)
        wk_Y = wk_y3 - 60 - CInt(d_mz(0) * 0.2)
        str = "K" & ValToStr(wk_X, "###0", 5) & ValToStr(wk_Y, "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 2"
        PrintLine(fp, str)
        str = Format(khn.B_Widths, "#0.000")
        PrintLine(fp, str)

        ' The split dimensions are drawn only when the two top values differ by more than 0.0001.
        If Math.Abs(khn.Jobu_Up_z - khn.Jobu_Up_h) > 0.0001 Then
            If khn.Jobu_Up_h < khn.Jobu_Up_z Then
                ' The split dimensions sit halfway between the lower top value and `Jobu_Dw`, so
                ' `wk_y3` and `wk_y4` are equal throughout this block.
                wk_dmx = ((khn.Jobu_Up_h) + khn.Jobu_Dw) / 2
            Else
                wk_dmx = ((khn.Jobu_Up_z) + khn.Jobu_Dw) / 2
            End If

            wk_x1 = wk_y1 + CInt((0 - dx_min) * dz_scl)
            wk_y3 = wk_y2 - CInt((wk_dmx - dy_min) * dz_scl)
            wk_x2 = wk_y1 + CInt((khn.B_Widths - dx_min) * dz_scl)
            wk_y4 = wk_y2 - CInt((wk_dmx - dy_min) * dz_scl)
            ' A full-width line with arrows at both ends is drawn first. The part dimensions below
            ' are laid over it, and `wk_x1` and `wk_x2` then walk left to right across the width.
            str = "L" & ValToStr(wk_x1, "###0", 5) & ValToStr(wk_y3, "###0", 5) & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y4, "###0", 5) & " 0 1"
            PrintLine(fp, str)
            str = "L" & ValToStr(wk_x1, "###0", 5) & ValToStr(wk_y3, "###0", 5) & ValToStr(wk_x1 + 30, "###0", 5) & ValToStr(wk_y3 + 10, "###0", 5) & " 0 1"
            PrintLine(fp, str)
            str = "L" & ValToStr(wk_x1, "###0", 5) & ValToStr(wk_y3, "###0", 5) & ValToStr(wk_x1 + 30, "###0", 5) & ValToStr(wk_y3 - 10, "###0", 5) & " 0 1"
            PrintLine(fp, str)

            str = "L" & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y4, "###0", 5) & ValToStr(wk_x2 - 30, "###0", 5) & ValToStr(wk_y4 + 10, "###0", 5) & " 0 1"
            PrintLine(fp, str)
            str = "L" & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y4, "###0", 5) & ValToStr(wk_x2 - 30, "###0", 5) & ValToStr(wk_y4 - 10, "###0", 5) & " 0 1"
            PrintLine(fp, str)


            ' The tick at `Jobu_sp1` is drawn even when `Jobu_sp1` is zero, and then it falls on
            ' the left edge.
            wk_x2 = wk_y1 + CInt((khn.Jobu_sp1 - dx_min) * dz_scl)
            str = "L" & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y4 - 100, "###0", 5) & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y4 + 50, "###0", 5) & " 0 1"
            PrintLine(fp, str)

            If khn.Jobu_sp1 <> 0 Then
                str = "L" & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y4, "###0", 5) & ValToStr(wk_x2 - 30, "###0", 5) & ValToStr(wk_y4 + 10, "###0", 5) & " 0 1"
                PrintLine(fp, str)
                str = "L" & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y4, "###0", 5) & ValToStr(wk_x2 - 30, "###0", 5) & ValToStr(wk_y4 - 10, "###0", 5) & " 0 1"
                PrintLine(fp, str)

                str = Format(khn.Jobu_sp1, "#0.000")
                ' Once the `Jobu_sp1` part is labelled, `wk_x1` moves to its end, so the next part
                ' starts there.
                wk_X = (wk_x1 + wk_x2) / 2 - Len(str) / 2 / 2 * dd_mz(0)
                wk_Y = wk_y3 - CInt(d_mz(0) * 0.2)
                str = "K" & ValToStr(wk_X, "###0", 5) & ValToStr(wk_Y, "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 2"
                PrintLine(fp, str)
                str = Format(khn.Jobu_sp1, "#0.000")
                PrintLine(fp, str)

                wk_x1 = wk_x2
            End If

            ' The second tick is at `Jobu_sp1` + `Jobu_sp2`. If `Jobu_sp1` was zero, `wk_x1` is
            ' still the left edge, so this part spans from 0.
            wk_x2 = wk_y1 + CInt((khn.Jobu_sp1 + khn.Jobu_sp2 - dx_min) * dz_scl)
            str = "L" & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y4 - 100, "###0", 5) & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y4 + 50, "###0", 5) & " 0 1"
            PrintLine(fp, str)

            If khn.Jobu_sp2 <> 0 Then

                str = "L" & ValToStr(wk_x1, "###0", 5) & ValToStr(wk_y3, "###0", 5) & ValToStr(wk_x1 + 30, "###0", 5) & ValToStr(wk_y3 + 10, "###0", 5) & " 0 1"
                PrintLine(fp, str)
                str = "L" & ValToStr(wk_x1, "###0", 5) & ValToStr(wk_y3, "###0", 5) & ValToStr(wk_x1 + 30, "###0", 5) & ValToStr(wk_y3 - 10, "###0", 5) & " 0 1"
                PrintLine(fp, str)

                str = "L" & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y4, "###0", 5) & ValToStr(wk_x2 - 30, "###0", 5) & ValToStr(wk_y4 + 10, "###0", 5) & " 0 1"
                PrintLine(fp, str)
                str = "L" & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y4, "###0", 5) & ValToStr(wk_x2 - 30, "###0", 5) & ValToStr(wk_y4 - 10, "###0", 5) & " 0 1"
                PrintLine(fp, str)

                str = Format(khn.Jobu_sp2, "#0.000")
                wk_X = (wk_x1 + wk_x2) / 2 - Len(str) / 2 / 2 * dd_mz(0)
                wk_Y = wk_y3 - CInt(d_mz(0) * 0.2)
                str = "K" & ValToStr(wk_X, "###0", 5) & ValToStr(wk_Y, "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 2"
                PrintLine(fp, str)

                str = Format(khn.Jobu_sp2, "#0.000")
                PrintLine(fp, str)

                wk_x1 = wk_x2
            End If

            ' Whatever width is left after the two parts (`B_Widths` - `Jobu_sp1` - `Jobu_sp2`) is
            ' labelled only when it exceeds 0.0001. For example, 10.0 - 3.0 - 4.0 gives a label of
            ' "3.000".
            wk_x2 = wk_y1 + CInt((khn.B_Widths - dx_min) * dz_scl)
            If Math.Abs(khn.B_Widths - khn.Jobu_sp1 - khn.Jobu_sp2) > 0.0001 Then
                str = "L" & ValToStr(wk_x1, "###0", 5) & ValToStr(wk_y3, "###0", 5) & ValToStr(wk_x1 + 30, "###0", 5) & ValToStr(wk_y3 + 10, "###0", 5) & " 0 1"
                PrintLine(fp, str)
                str = "L" & ValToStr(wk_x1, "###0", 5) & ValToStr(wk_y3, "###0", 5) & ValToStr(wk_x1 + 30, "###0", 5) & ValToStr(wk_y3 - 10, "###0", 5) & " 0 1"
                PrintLine(fp, str)

                str = "L" & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y4, "###0", 5) & ValToStr(wk_x2 - 30, "###0", 5) & ValToStr(wk_y4 + 10, "###0", 5) & " 0 1"
                PrintLine(fp, str)
                str = "L" & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y4, "###0", 5) & ValToStr(wk_x2 - 30, "###0", 5) & ValToStr(wk_y4 - 10, "###0", 5) & " 0 1"
                PrintLine(fp, str)

                str = Format(khn.B_Widths - khn.Jobu_sp1 - khn.Jobu_sp2, "#0.000")
                wk_X = (wk_x1 + wk_x2) / 2 - Len(str) / 2 / 2 * dd_mz(0)
                wk_Y = wk_y3 - CInt(d_mz(0) * 0.2)
                str = "K" & ValToStr(wk_X, "###0", 5) & ValToStr(wk_Y, "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 2"
                PrintLine(fp, str)

                str = Format(khn.B_Widths - khn.Jobu_sp1 - khn.Jobu_sp2, "#0.000")
                PrintLine(fp, str)
            End If

        End If

        ' The spacing chain uses `Jobu_Dw` + 100 as the reference Y: extension lines from +200 to
        ' +350, with the dimension line at +300. `wk_dmx` is reset to 0 and becomes the previous
        ' position in the chain.
        wk_dmx = 0
        wk_x1 = wk_y1 + CInt((wk_dmx - dx_min) * dz_scl)
        wk_y3 = wk_y2 - CInt((khn.Jobu_Dw - dy_min) * dz_scl) + 100
        wk_y4 = wk_y2 - CInt((khn.K_TopPos - dy_min) * dz_scl)
        str = "L" & ValToStr(wk_x1, "###0", 5) & ValToStr(wk_y3 + 200, "###0", 5) & ValToStr(wk_x1, "###0", 5) & ValToStr(wk_y3 + 350, "###0", 5) & " 0 1"
        PrintLine(fp, str)

        ' Runs `KuiNum(0)` + 1 times. The first `KuiNum(0)` passes end at each `HK(0).KuiPos`, and
        ' the last pass closes the chain at `B_Widths`. For example, with width 10 and positions 2
        ' and 8, the labels are 2.000, 6.000 and 2.000.
        For i = 0 To khn.KuiNum(0)
            If i = khn.KuiNum(0) Then
                wk_x2 = wk_y1 + CInt((khn.B_Widths - dx_min) * dz_scl)
                wk_dmn = khn.B_Widths
            Else
                wk_x2 = wk_y1 + CInt((khn.HK(0).KuiPos(i) - dx_min) * dz_scl)
                wk_dmn = khn.HK(0).KuiPos(i)
                ' Only the pile positions get a vertical line from the `K_TopPos` level down to
                ' just above the chain, using the attribute pair "2 4" instead of "0 1". The
                ' closing `B_Widths` pass draws none.
                str = "L" & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y4, "###0", 5) & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y3 + 100, "###0", 5) & " 2 4"
                PrintLine(fp, str)
            End If

            str = "L" & ValToStr(wk_x1, "###0", 5) & ValToStr(wk_y3 + 200, "###0", 5) & ValToStr(wk_x1, "###0", 5) & ValToStr(wk_y3 + 350, "###0", 5) & " 0 1"
            PrintLine(fp, str)

            str = "L" & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y3 + 200, "###0", 5) & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y3 + 350, "###0", 5) & " 0 1"
            PrintLine(fp, str)

            str = "L" & ValToStr(wk_x1, "###0", 5) & ValToStr(wk_y3 + 300, "###0", 5) & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y3 + 300, "###0", 5) & " 0 1"
            PrintLine(fp, str)

            ' A segment of zero length, such as a pile at position 0, gets extension lines and a
            ' dimension line but no arrows or label.
            If Math.Abs(wk_dmx - wk_dmn) > 0.0001 Then
                str = "L" & ValToStr(wk_x1, "###0", 5) & ValToStr(wk_y3 + 300, "###0", 5) & ValToStr(wk_x1 + 30, "###0", 5) & ValToStr(wk_y3 + 300 + 10, "###0", 5) & " 0 1"
                PrintLine(fp, str)

                str = "L" & ValToStr(wk_x1, "###0", 5) & ValToStr(wk_y3 + 300, "###0", 5) & ValToStr(wk_x1 + 30, "###0", 5) & ValToStr(wk_y3 + 300 - 10, "###0", 5) & " 0 1"
                PrintLine(fp, str)

                str = "L" & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y3 + 300, "###0", 5) & ValToStr(wk_x2 - 30, "###0", 5) & ValToStr(wk_y3 + 300 + 10, "###0", 5) & " 0 1"
                PrintLine(fp, str)
                str = "L" & ValToStr(wk_x2, "###0", 5) & ValToStr(wk_y3 + 300, "###0", 5) & ValToStr(wk_x2 - 30, "###0", 5) & ValToStr(wk_y3 + 300 - 10, "###0", 5) & " 0 1"
                PrintLine(fp, str)

                ' The label is the current position minus the previous one, so its sign follows
                ' the order of the positions in `KuiPos`.
                str = Format(wk_dmn - wk_dmx, "#0.000")
                wk_X = (wk_x1 + wk_x2) / 2 - Len(str) / 2 / 2 * dd_mz(0)
                wk_Y = wk_y3 + 300 - CInt(d_mz(0) * 0.2)
                str = "K" & ValToStr(wk_X, "###0", 5) & ValToStr(wk_Y, "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 2"
                PrintLine(fp, str)

                str = Format(wk_dmn - wk_dmx, "#0.000")
                PrintLine(fp, str)
            End If

            ' Carries the end of this segment over as the start of the next, in both model and
            ' sheet units.
            wk_dmx = wk_dmn
            wk_x1 = wk_x2
        Next

    End Sub

End Module
End Namespace

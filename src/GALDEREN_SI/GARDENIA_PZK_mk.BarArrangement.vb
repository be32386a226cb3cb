' Writes the plot commands for a box culvert cross-section's reinforcement drawing to the open
' file number fp. Each record is a line of fixed-width fields: "L" for a line segment, "K" for a
' text header whose text follows on the next line, and "A" for a bar mark at a point with a size.
' The section outline comes first, then the first bar row with its pitch, width and left-side
' depth dimensions, then the second row with its pitch and right-side depth dimensions. Each row
' ends with leaders labelled with the bar diameters. Every model coordinate goes through the
' module-level dx_min, dy_min, dz_scl and the text size dd_mz(0).
Option Strict Off
Option Explicit On

Namespace GALDEREN_SI
Partial Module GARDENIA_PZK_mk
    '<<<ファイル処理>>>------------------------------------------------------------------------

    '/*  ボックスカルバート            */
    Private Sub mk_BZ_jbp(ByVal fp As Integer, ByVal sw As Integer, ByVal jbp As Cal_Hari.JBP_Data)

        ' fp is a file number already opened for output by the caller. sw only chooses the row
        ' captions. jbp supplies width m_db and bar pitches Pich in millimetres, height m_dh in
        ' metres, bar depths m_ddy in millimetres, and diameters m_dke(row, 0) for main bars and
        ' m_dke(row, 1) for secondary bars.
        Dim i As Integer
        Dim tnk_num As Integer
        Dim Ln, f As Integer
        Dim dx1, dx2, dy1, dy2 As Integer
        Dim xx, yy, x1, y1 As Integer
        Dim xx_j, yy_j As Integer

        Dim xx_s, yy_s As Double
        Dim l_str As String
        Dim moji_str As String

        Dim base_dx As Integer
        Dim base_dy As Integer

        ' Fixed plot offsets leave room left of and above the section for the dimension chains,
        ' which sit at dx1-250, dx1-550 and at plot y 350 and 150.
        base_dx = 1500
        base_dy = 500

        ' Model metres map to plot units as base + (value - min) * dz_scl. m_db is divided by 1000
        ' because it is in millimetres, while m_dh is already in metres. For example, with dx_min
        ' = 0, dz_scl = 400 and m_db = 2000, dx2 = 1500 + 800 = 2300.
        dx1 = base_dx + CInt((-dx_min) * dz_scl)
        dy1 = base_dy + CInt((-dy_min) * dz_scl)
        dx2 = base_dx + CInt((jbp.m_db / 1000 - dx_min) * dz_scl)
        dy2 = base_dy + CInt((jbp.m_dh - dy_min) * dz_scl)
        '/*  基桁下辺線     */

        l_str = "L" & ValToStr(dx1, "###0", 5) & ValToStr(dy1, "###0", 5) & ValToStr(dx2, "###0", 5) & ValToStr(dy1, "###0", 5) & " 0 2"
        ' The four outline edges carry a last flag of 2 where every other line uses 1. The
        ' horizontal edges carry a middle flag of 0 and the vertical edges 1.
        PrintLine(fp, l_str)

        l_str = "L" & ValToStr(dx1, "###0", 5) & ValToStr(dy2, "###0", 5) & ValToStr(dx2, "###0", 5) & ValToStr(dy2, "###0", 5) & " 0 2"
        PrintLine(fp, l_str)

        l_str = "L" & ValToStr(dx1, "###0", 5) & ValToStr(dy1, "###0", 5) & ValToStr(dx1, "###0", 5) & ValToStr(dy2, "###0", 5) & " 1 2"
        PrintLine(fp, l_str)

        l_str = "L" & ValToStr(dx2, "###0", 5) & ValToStr(dy1, "###0", 5) & ValToStr(dx2, "###0", 5) & ValToStr(dy2, "###0", 5) & " 1 2"
        PrintLine(fp, l_str)

        ' Only whole pitches fit, and the leftover is split evenly so the row is centred. With
        ' m_db = 2000 and Pich(0) = 150 there are 13 bars and a leftover of 50, so the first
        ' centre is at 25 + 75 = 100 mm and the last at 1900 mm. Pich(0) must be nonzero.
        tnk_num = CInt(Int(jbp.m_db / jbp.Pich(0)))
        xx_s = (jbp.m_db - jbp.Pich(0) * tnk_num) / 2 / 1000
        xx_s += jbp.Pich(0) / 2 / 1000
        ' Row 0 lies m_ddy(0) millimetres in from the m_dh edge of the section, that is, from the
        ' dy2 side.
        yy_s = (jbp.m_dh - jbp.m_ddy(0) / 1000)

        ' Ln is the mark size for main bars. f is the size of secondary-bar marks, and it stays
        ' zero when row 0 has no secondary diameter.
        Ln = 15

        ' f serves both as the secondary mark size and, through If f, as the switch for drawing
        ' secondary bars and their leader.
        If jbp.m_dke(0, 1) = 0 Then  '/* 基底枚数 */
            f = 0
        Else
            f = 10
        End If

        Dim tk_sw As Integer
        ' When tk_sw is nonzero and secondary bars exist, the loop stops before the secondary bar
        ' after the last main bar, so only tnk_num - 1 secondary bars lie between main bars.
        tk_sw = jbp.TK_sw

        ' x1 and y1 locate the first bar of row 0. y1 must be taken here, before the loop reuses
        ' it, because the left dimension chain below splits at this height.
        x1 = base_dx + CInt((xx_s - dx_min) * dz_scl)
        y1 = base_dy + CInt((yy_s - dy_min) * dz_scl)

        ' sw values 0 and 2 caption the rows sea side and land side; any other value uses upper
        ' side and lower side.
        If sw = 0 Or sw = 2 Then
            moji_str = "海側"
        Else
            moji_str = "上側"
        End If
        ' The caption ends 100 units left of the first bar's extension line, because the text
        ' width Len * dd_mz(0) is subtracted. It is raised by a fifth of the text size so it sits
        ' on the pitch dimension line at y 350.
        l_str = "K" & ValToStr(x1 - 100 - Len(moji_str) * dd_mz(0), "###0", 5) & ValToStr(350 - CInt(dd_mz(0) * 0.2), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        PrintLine(fp, moji_str)

        ' The pitch dimension spans the first two bars of the row. Extension lines run from 40
        ' units off the outline up to y 300.
        l_str = "L" & ValToStr(x1, "###0", 5) & ValToStr(dy1 - 40, "###0", 5) & ValToStr(x1, "###0", 5) & ValToStr(300, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)

        ' xx and yy first hold the second bar position for this dimension. The loop overwrites
        ' them at i = 0 with the first bar's leader end, so the leader after the loop relies on
        ' the loop running at least once.
        xx = base_dx + CInt((xx_s + jbp.Pich(0) / 1000 - dx_min) * dz_scl)
        yy = base_dy + CInt((yy_s - dy_min) * dz_scl)

        l_str = "L" & ValToStr(xx, "###0", 5) & ValToStr(dy1 - 40, "###0", 5) & ValToStr(xx, "###0", 5) & ValToStr(300, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(x1, "###0", 5) & ValToStr(350, "###0", 5) & ValToStr(xx, "###0", 5) & ValToStr(350, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)

        ' Each arrowhead is two 30-unit strokes, spread 10 units either side of the dimension line
        ' and pointing inward from both ends.
        l_str = "L" & ValToStr(x1, "###0", 5) & ValToStr(350, "###0", 5) & ValToStr(x1 + 30, "###0", 5) & ValToStr(360, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(x1, "###0", 5) & ValToStr(350, "###0", 5) & ValToStr(x1 + 30, "###0", 5) & ValToStr(340, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(xx, "###0", 5) & ValToStr(350, "###0", 5) & ValToStr(xx - 30, "###0", 5) & ValToStr(360, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(xx, "###0", 5) & ValToStr(350, "###0", 5) & ValToStr(xx - 30, "###0", 5) & ValToStr(340, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)

        moji_str = Format(jbp.Pich(0), "##0")
        ' Text is centred by moving left a quarter of the text size per character, which assumes a
        ' character is half as wide as it is tall. The value "150" moves left 0.75 * dd_mz(0).
        l_str = "K" & ValToStr((x1 + xx) / 2 - Len(moji_str) / 2 / 2 * dd_mz(0), "###0", 5) & ValToStr(350 - CInt(dd_mz(0) * 0.2), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)

        moji_str = Format(jbp.Pich(0), "##0")
        PrintLine(fp, moji_str)
        ' The overall width dimension uses the outline corners dx1 and dx2, with its line at y 150
        ' and extension lines up to y 100.
        l_str = "L" & ValToStr(dx1, "###0", 5) & ValToStr(dy1 - 40, "###0", 5) & ValToStr(dx1, "###0", 5) & ValToStr(100, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx2, "###0", 5) & ValToStr(dy1 - 40, "###0", 5) & ValToStr(dx2, "###0", 5) & ValToStr(100, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)

        l_str = "L" & ValToStr(dx1, "###0", 5) & ValToStr(150, "###0", 5) & ValToStr(dx2, "###0", 5) & ValToStr(150, "###0", 5) & " 0 1" '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx1, "###0", 5) & ValToStr(150, "###0", 5) & ValToStr(dx1 + 30, "###0", 5) & ValToStr(160, "###0", 5) & " 0 1" '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx1, "###0", 5) & ValToStr(150, "###0", 5) & ValToStr(dx1 + 30, "###0", 5) & ValToStr(140, "###0", 5) & " 0 1" '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx2, "###0", 5) & ValToStr(150, "###0", 5) & ValToStr(dx2 - 30, "###0", 5) & ValToStr(160, "###0", 5) & " 0 1" '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx2, "###0", 5) & ValToStr(150, "###0", 5) & ValToStr(dx2 - 30, "###0", 5) & ValToStr(140, "###0", 5) & " 0 1" '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)

        moji_str = Format(jbp.m_db, "##0")
        l_str = "K" & ValToStr((dx1 + dx2) / 2 - Len(moji_str) / 2 / 2 * dd_mz(0), "###0", 5) & ValToStr(150 - CInt(dd_mz(0) * 0.2), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)

        moji_str = Format(jbp.m_db, "##0")
        PrintLine(fp, moji_str)

        ' The inner left chain at dx1-250 runs the full height and is split at the bar row height
        ' y1. Extension lines at dy1 and dy2 run out to dx1-300.
        l_str = "L" & ValToStr(dx1 - 250, "###0", 5) & ValToStr(dy1, "###0", 5) & ValToStr(dx1 - 250, "###0", 5) & ValToStr(dy2, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx1 - 40, "###0", 5) & ValToStr(dy1, "###0", 5) & ValToStr(dx1 - 300, "###0", 5) & ValToStr(dy1, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx1 - 250, "###0", 5) & ValToStr(dy1, "###0", 5) & ValToStr(dx1 - 250 + 10, "###0", 5) & ValToStr(dy1 + 30, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx1 - 250, "###0", 5) & ValToStr(dy1, "###0", 5) & ValToStr(dx1 - 250 - 10, "###0", 5) & ValToStr(dy1 + 30, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)

        l_str = "L" & ValToStr(dx1 - 40, "###0", 5) & ValToStr(dy2, "###0", 5) & ValToStr(dx1 - 300, "###0", 5) & ValToStr(dy2, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx1 - 250, "###0", 5) & ValToStr(dy2, "###0", 5) & ValToStr(dx1 - 250 + 10, "###0", 5) & ValToStr(dy2 - 30, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx1 - 250, "###0", 5) & ValToStr(dy2, "###0", 5) & ValToStr(dx1 - 250 - 10, "###0", 5) & ValToStr(dy2 - 30, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)

        ' At the split point y1, arrowheads point both up and down, closing the two chain segments
        ' that meet there.
        l_str = "L" & ValToStr(dx1 - 40, "###0", 5) & ValToStr(y1, "###0", 5) & ValToStr(dx1 - 300, "###0", 5) & ValToStr(y1, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx1 - 250, "###0", 5) & ValToStr(y1, "###0", 5) & ValToStr(dx1 - 250 + 10, "###0", 5) & ValToStr(y1 + 30, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx1 - 250, "###0", 5) & ValToStr(y1, "###0", 5) & ValToStr(dx1 - 250 - 10, "###0", 5) & ValToStr(y1 + 30, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)

        l_str = "L" & ValToStr(dx1 - 250, "###0", 5) & ValToStr(y1, "###0", 5) & ValToStr(dx1 - 250 + 10, "###0", 5) & ValToStr(y1 - 30, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx1 - 250, "###0", 5) & ValToStr(y1, "###0", 5) & ValToStr(dx1 - 250 - 10, "###0", 5) & ValToStr(y1 - 30, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)

        ' The upper segment is labelled m_dh * 1000 - m_ddy(0) in millimetres. With m_dh = 1.5 and
        ' m_ddy(0) = 100 the two labels read 1400 and 100, summing to the overall height.
        moji_str = Format(jbp.m_dh * 1000 - jbp.m_ddy(0), "##0")

        ' Chain labels sit 270 units left of dx1, less half the text length times dd_mz(0), and at
        ' the segment's mid-height, shifted by half the text size.
        l_str = "K" & ValToStr(dx1 - 270 - Len(moji_str) / 2 * dd_mz(0), "###0", 5) & ValToStr((dy1 + y1) / 2 + CInt(dd_mz(0) / 2), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 1"  '/* 文字 0:白 1:黒 */

        PrintLine(fp, l_str)

        moji_str = Format(jbp.m_dh * 1000 - jbp.m_ddy(0), "##0")
        PrintLine(fp, moji_str)

        moji_str = Format(jbp.m_ddy(0), "##0")

        l_str = "K" & ValToStr(dx1 - 270 - Len(moji_str) / 2 * dd_mz(0), "###0", 5) & ValToStr((y1 + dy2) / 2 + CInt(dd_mz(0) / 2), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        moji_str = Format(jbp.m_ddy(0), "##0")
        PrintLine(fp, moji_str)

        ' The outer chain at dx1-550 gives the overall height m_dh * 1000, with its own extension
        ' lines reaching dx1-600.
        l_str = "L" & ValToStr(dx1 - 550, "###0", 5) & ValToStr(dy1, "###0", 5) & ValToStr(dx1 - 550, "###0", 5) & ValToStr(dy2, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx1 - 40, "###0", 5) & ValToStr(dy1, "###0", 5) & ValToStr(dx1 - 600, "###0", 5) & ValToStr(dy1, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx1 - 550, "###0", 5) & ValToStr(dy1, "###0", 5) & ValToStr(dx1 - 550 + 10, "###0", 5) & ValToStr(dy1 + 30, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx1 - 550, "###0", 5) & ValToStr(dy1, "###0", 5) & ValToStr(dx1 - 550 - 10, "###0", 5) & ValToStr(dy1 + 30, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)

        l_str = "L" & ValToStr(dx1 - 40, "###0", 5) & ValToStr(dy2, "###0", 5) & ValToStr(dx1 - 600, "###0", 5) & ValToStr(dy2, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx1 - 550, "###0", 5) & ValToStr(dy2, "###0", 5) & ValToStr(dx1 - 550 + 10, "###0", 5) & ValToStr(dy2 - 30, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx1 - 550, "###0", 5) & ValToStr(dy2, "###0", 5) & ValToStr(dx1 - 550 - 10, "###0", 5) & ValToStr(dy2 - 30, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)

        moji_str = Format(jbp.m_dh * 1000, "##0")
        l_str = "K" & ValToStr(dx1 - 570 - Len(moji_str) / 2 * dd_mz(0), "###0", 5) & ValToStr((dy1 + dy2) / 2 + CInt(dd_mz(0) / 2), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        moji_str = Format(jbp.m_dh * 1000, "##0")
        PrintLine(fp, moji_str)

        ' Each pass places one main bar at xx_s and draws a 180-unit diagonal leader stub from it.
        ' Only the first bar's stub end is kept for the row's label leader.
        For i = 0 To tnk_num - 1
            x1 = base_dx + CInt((xx_s - dx_min) * dz_scl)
            y1 = base_dy + CInt((yy_s - dy_min) * dz_scl)

            l_str = "A" & ValToStr(x1, "###0", 5) & ValToStr(y1, "###0", 5) & " " & ValToStr(Ln, "#0", 2) & " 1"
            PrintLine(fp, l_str)
            l_str = "L" & ValToStr(x1, "###0", 5) & ValToStr(y1, "###0", 5) & ValToStr(x1 + 180, "###0", 5) & ValToStr(y1 - 180, "###0", 5) & " 0 1"
            PrintLine(fp, l_str)
            If i = 0 Then
                xx = x1 + 180
                yy = y1 - 180
            End If

            ' The exit happens before the secondary bar and the pitch step, so the last main bar
            ' gets no partner on its right.
            If f Then
                If tk_sw Then
                    If i = tnk_num - 1 Then
                        Exit For
                    End If
                End If

                ' A secondary bar sits half a pitch right of its main bar at the same depth,
                ' marked with size f.
                x1 = base_dx + CInt((xx_s + jbp.Pich(0) / 1000 / 2 - dx_min) * dz_scl)
                y1 = base_dy + CInt((yy_s - dy_min) * dz_scl)

                l_str = "A" & ValToStr(x1, "###0", 5) & ValToStr(y1, "###0", 5) & " " & ValToStr(f, "#0", 2) & " 1"
                PrintLine(fp, l_str)

                l_str = "L" & ValToStr(x1, "###0", 5) & ValToStr(y1, "###0", 5) & ValToStr(x1 + 60, "###0", 5) & ValToStr(y1 - 60, "###0", 5) & " 0 1"
                PrintLine(fp, l_str)

                If i = 0 Then
                    xx_j = x1 + 60
                    yy_j = y1 - 60
                End If
            End If

            ' Advancing in metres keeps xx_s in the same units as dx_min for the next pass.
            xx_s += jbp.Pich(0) / 1000
        Next

        ' The leader runs horizontally from the first bar's stub end to dx2+800. The main-bar
        ' caption is at dx2+400 and its diameter at dx2+650, each lowered by a tenth of the text
        ' size.
        l_str = "L" & ValToStr(xx, "###0", 5) & ValToStr(yy, "###0", 5) & ValToStr(dx2 + 800, "###0", 5) & ValToStr(yy, "###0", 5) & " 0 1"
        PrintLine(fp, l_str)
        l_str = "K" & ValToStr(dx2 + 400, "###0", 5) & ValToStr(yy - CInt(dd_mz(0) * 0.1), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        moji_str = "主筋"
        PrintLine(fp, moji_str)
        l_str = "K" & ValToStr(dx2 + 650, "###0", 5) & ValToStr(yy - CInt(dd_mz(0) * 0.1), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        moji_str = "D" & Format(jbp.m_dke(0, 0), "#0")
        PrintLine(fp, moji_str)

        ' The secondary leader starts from the first secondary stub, which is shorter at 60 units,
        ' so it ends on a different line from the main leader.
        If f Then
            l_str = "L" & ValToStr(xx_j, "###0", 5) & ValToStr(yy_j, "###0", 5) & ValToStr(dx2 + 800, "###0", 5) & ValToStr(yy_j, "###0", 5) & " 0 1"
            PrintLine(fp, l_str)
            l_str = "K" & ValToStr(dx2 + 400, "###0", 5) & ValToStr(yy_j - CInt(dd_mz(0) * 0.1), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 1"  '/* 文字 0:白 1:黒 */
            PrintLine(fp, l_str)
            moji_str = "副筋"
            PrintLine(fp, moji_str)
            l_str = "K" & ValToStr(dx2 + 650, "###0", 5) & ValToStr(yy_j - CInt(dd_mz(0) * 0.1), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 1"  '/* 文字 0:白 1:黒 */
            PrintLine(fp, l_str)
            moji_str = "D" & Format(jbp.m_dke(0, 1), "#0")
            PrintLine(fp, moji_str)
        End If

        ' Row 1 repeats the same centring with Pich(1). With m_db = 2000 and Pich(1) = 300 there
        ' are 6 bars and a leftover of 200, so the first centre is at 100 + 150 = 250 mm.
        tnk_num = CInt(Int(jbp.m_db / jbp.Pich(1)))

        xx_s = (jbp.m_db - jbp.Pich(1) * tnk_num) / 2 / 1000
        xx_s = xx_s + jbp.Pich(1) / 2 / 1000          '/* 1本目の中心 */

        ' Unlike row 0, row 1's depth is measured from the dy1 edge, as m_ddy(1) millimetres.
        yy_s = jbp.m_ddy(1) / 1000                    '/* 段高さ */

        Ln = 15

        ' The secondary switch and size are decided again from this row's own diameter,
        ' independent of row 0.
        If jbp.m_dke(1, 1) = 0 Then  '/* 基底枚数 */
            f = 0
        Else
            f = 10
        End If

        ' y1 is taken before the loop for the same reason as in row 0. The right chain uses it as
        ' its split height.
        x1 = base_dx + CInt((xx_s - dx_min) * dz_scl)
        y1 = base_dy + CInt((yy_s - dy_min) * dz_scl)

        If sw = 0 Or sw = 2 Then
            moji_str = "陸側"
        Else
            moji_str = "下側"
        End If
        ' Row 1's pitch dimension and caption sit below the outline at dy2+250, with extension
        ' lines from dy2+40 to dy2+300.
        l_str = "K" & ValToStr(x1 - 100 - Len(moji_str) * dd_mz(0), "###0", 5) & ValToStr(dy2 + 250 - CInt(dd_mz(0) * 0.2), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        PrintLine(fp, moji_str)

        l_str = "L" & ValToStr(x1, "###0", 5) & ValToStr(dy2 + 40, "###0", 5) & ValToStr(x1, "###0", 5) & ValToStr(dy2 + 300, "###0", 5) & " 0 1" '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)

        xx = base_dx + CInt((xx_s + jbp.Pich(1) / 1000 - dx_min) * dz_scl)
        yy = base_dy + CInt((yy_s - dy_min) * dz_scl)

        l_str = "L" & ValToStr(xx, "###0", 5) & ValToStr(dy2 + 40, "###0", 5) & ValToStr(xx, "###0", 5) & ValToStr(dy2 + 300, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(x1, "###0", 5) & ValToStr(dy2 + 250, "###0", 5) & ValToStr(xx, "###0", 5) & ValToStr(dy2 + 250, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)

        l_str = "L" & ValToStr(x1, "###0", 5) & ValToStr(dy2 + 250, "###0", 5) & ValToStr(x1 + 30, "###0", 5) & ValToStr(dy2 + 250 + 10, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(x1, "###0", 5) & ValToStr(dy2 + 250, "###0", 5) & ValToStr(x1 + 30, "###0", 5) & ValToStr(dy2 + 250 - 10, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(xx, "###0", 5) & ValToStr(dy2 + 250, "###0", 5) & ValToStr(xx - 30, "###0", 5) & ValToStr(dy2 + 250 + 10, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(xx, "###0", 5) & ValToStr(dy2 + 250, "###0", 5) & ValToStr(xx - 30, "###0", 5) & ValToStr(dy2 + 250 - 10, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)

        moji_str = Format(jbp.Pich(1), "##0")
        l_str = "K" & ValToStr((x1 + xx) / 2 - Len(moji_str) / 2 / 2 * dd_mz(0), "###0", 5) & ValToStr(dy2 + 250 - CInt(dd_mz(0) * 0.2), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)

        moji_str = Format(jbp.Pich(1), "##0")
        PrintLine(fp, moji_str)

        ' The right chain at dx2+250 mirrors the left inner chain. There is no outer
        ' overall-height chain on this side.
        l_str = "L" & ValToStr(dx2 + 250, "###0", 5) & ValToStr(dy1, "###0", 5) & ValToStr(dx2 + 250, "###0", 5) & ValToStr(dy2, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx2 + 40, "###0", 5) & ValToStr(dy1, "###0", 5) & ValToStr(dx2 + 300, "###0", 5) & ValToStr(dy1, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx2 + 250, "###0", 5) & ValToStr(dy1, "###0", 5) & ValToStr(dx2 + 250 + 10, "###0", 5) & ValToStr(dy1 + 30, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx2 + 250, "###0", 5) & ValToStr(dy1, "###0", 5) & ValToStr(dx2 + 250 - 10, "###0", 5) & ValToStr(dy1 + 30, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx2 + 40, "###0", 5) & ValToStr(dy2, "###0", 5) & ValToStr(dx2 + 300, "###0", 5) & ValToStr(dy2, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx2 + 250, "###0", 5) & ValToStr(dy2, "###0", 5) & ValToStr(dx2 + 250 + 10, "###0", 5) & ValToStr(dy2 - 30, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx2 + 250, "###0", 5) & ValToStr(dy2, "###0", 5) & ValToStr(dx2 + 250 - 10, "###0", 5) & ValToStr(dy2 - 30, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)

        l_str = "L" & ValToStr(dx2 + 40, "###0", 5) & ValToStr(y1, "###0", 5) & ValToStr(dx2 + 300, "###0", 5) & ValToStr(y1, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx2 + 250, "###0", 5) & ValToStr(y1, "###0", 5) & ValToStr(dx2 + 250 + 10, "###0", 5) & ValToStr(y1 + 30, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx2 + 250, "###0", 5) & ValToStr(y1, "###0", 5) & ValToStr(dx2 + 250 - 10, "###0", 5) & ValToStr(y1 + 30, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx2 + 250, "###0", 5) & ValToStr(y1, "###0", 5) & ValToStr(dx2 + 250 + 10, "###0", 5) & ValToStr(y1 - 30, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        l_str = "L" & ValToStr(dx2 + 250, "###0", 5) & ValToStr(y1, "###0", 5) & ValToStr(dx2 + 250 - 10, "###0", 5) & ValToStr(y1 - 30, "###0", 5) & " 0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)

        ' These labels use ValToStr with width 4 rather than Format. They are placed at fixed
        ' dx2+270 without centring, since the text starts to the right of the chain.
        moji_str = ValToStr(jbp.m_ddy(1), "##0", 4)
        ' The segment from dy1 to y1 reads m_ddy(1), and the segment from y1 to dy2 reads the
        ' remainder of m_dh * 1000, matching row 1's depth rule.
        l_str = "K" & ValToStr(dx2 + 270, "###0", 5) & ValToStr((dy1 + y1) / 2 + CInt(dd_mz(0) / 2), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 1"
        PrintLine(fp, l_str)
        moji_str = ValToStr(jbp.m_ddy(1), "##0", 4)
        PrintLine(fp, moji_str)
        moji_str = ValToStr(jbp.m_dh * 1000 - jbp.m_ddy(1), "##0", 4)
        l_str = "K" & ValToStr(dx2 + 270, "###0", 5) & ValToStr((y1 + dy2) / 2 + CInt(dd_mz(0) / 2), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 1"
        PrintLine(fp, l_str)
        moji_str = ValToStr(jbp.m_dh * 1000 - jbp.m_ddy(1), "##0", 4)
        PrintLine(fp, moji_str)

        ' This loop draws row 1 as the earlier loop drew row 0: main marks of size Ln, secondary
        ' marks of size f, and the tk_sw cut before the last secondary bar.
        For i = 0 To tnk_num - 1
            x1 = base_dx + CInt((xx_s - dx_min) * dz_scl)
            y1 = base_dy + CInt((yy_s - dy_min) * dz_scl)

            l_str = "A" & ValToStr(x1, "###0", 5) & ValToStr(y1, "###0", 5) & " " & ValToStr(Ln, "#0", 2) & " 1"
            PrintLine(fp, l_str)
            l_str = "L" & ValToStr(x1, "###0", 5) & ValToStr(y1, "###0", 5) & ValToStr(x1 + 180, "###0", 5) & ValToStr(y1 - 180, "###0", 5) & " 0 1"
            PrintLine(fp, l_str)
            If i = 0 Then
                xx = x1 + 180
                yy = y1 - 180
            End If

            If f Then
                If tk_sw Then
                    If i = tnk_num - 1 Then
                        Exit For
                    End If
                End If

                x1 = base_dx + CInt((xx_s + jbp.Pich(1) / 1000 / 2 - dx_min) * dz_scl)
                y1 = base_dy + CInt((yy_s - dy_min) * dz_scl)

                l_str = "A" & ValToStr(x1, "###0", 5) & ValToStr(y1, "###0", 5) & " " & ValToStr(f, "#0", 2) & " 1"
                PrintLine(fp, l_str)

                l_str = "L" & ValToStr(x1, "###0", 5) & ValToStr(y1, "###0", 5) & ValToStr(x1 + 60, "###0", 5) & ValToStr(y1 - 60, "###0", 5) & " 0 1"
                PrintLine(fp, l_str)
                If i = 0 Then
                    xx_j = x1 + 60
                    yy_j = y1 - 60
                End If
            End If

            xx_s += jbp.Pich(1) / 1000
        Next

        ' Row 1's leaders reuse dx2+800 and the same caption offsets. They come from this row's
        ' first bar, so they sit at row 1's height.
        l_str = "L" & ValToStr(xx, "###0", 5) & ValToStr(yy, "###0", 5) & ValToStr(dx2 + 800, "###0", 5) & ValToStr(yy, "###0", 5) & " 0 1"
        PrintLine(fp, l_str)
        l_str = "K" & ValToStr(dx2 + 400, "###0", 5) & ValToStr(yy - CInt(dd_mz(0) * 0.1), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        moji_str = "主筋"
        PrintLine(fp, moji_str)
        l_str = "K" & ValToStr(dx2 + 650, "###0", 5) & ValToStr(yy - CInt(dd_mz(0) * 0.1), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 1"  '/* 文字 0:白 1:黒 */
        PrintLine(fp, l_str)
        moji_str = "D" & Format(jbp.m_dke(1, 0), "#0")
        PrintLine(fp, moji_str)
        If f Then
            l_str = "L" & ValToStr(xx_j, "###0", 5) & ValToStr(yy_j, "###0", 5) & ValToStr(dx2 + 800, "###0", 5) & ValToStr(yy_j, "###0", 5) & " 0 1"
            PrintLine(fp, l_str)
            l_str = "K" & ValToStr(dx2 + 400, "###0", 5) & ValToStr(yy_j - CInt(dd_mz(0) * 0.1), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 1"  '/* 文字 0:白 1:黒 */
            PrintLine(fp, l_str)
            moji_str = "副筋"
            PrintLine(fp, moji_str)
            l_str = "K" & ValToStr(dx2 + 650, "###0", 5) & ValToStr(yy_j - CInt(dd_mz(0) * 0.1), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & ValToStr(dd_mz(0), "###0", 5) & "    0 1"  '/* 文字 0:白 1:黒 */
            PrintLine(fp, l_str)
            moji_str = "D" & Format(jbp.m_dke(1, 1), "#0")
            PrintLine(fp, moji_str)
        End If
    End Sub

End Module
End Namespace

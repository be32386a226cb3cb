' Writes dimension annotations for one drawing as text records to the open file number fp, using
' khn for B_Widths, B_Length, KuiNum and the HK position lists. K records place the text on the
' line that follows them, L records draw segments, and A records draw circles. Values map to sheet
' units as X1 + (value - dx_min) * dz_scl across and Z1 - (value - dy_min) * dz_scl vertically, so
' larger widths land at smaller y. The column at dd_gx(1) gets captions and a width dimension. The
' column at dd_gx(2) gets the length dimensions, a mark at each position pair and a chain of width
' spacings, so dd_gx, dx_min, dy_min, dz_scl, d_mz and dd_mz must be set before the call.
Option Strict Off
Option Explicit On

Imports JWS.MsgBox
Imports JBLib.MsgBox
Imports System.Math

Namespace GALDEREN_SI
Partial Module GARDENIA_PZK_mk


    Private Sub mkp_zmn_sunpo_HH(fp As Integer, khn As Include.KihonData)

        ' Sizes the leader point arrays; indexes 0 to 3 are the ones used.
        Const n_col As Integer = 8
        Dim a, b, j, x, y As Integer
        Dim X1 As Integer
        Dim X2 As Integer
        Dim X3 As Integer
        Dim Z1 As Integer
        Dim Z2 As Integer
        Dim Z3 As Integer
        Dim xx(n_col) As Integer
        Dim yy(n_col) As Integer

        Dim z(3) As Double

        Dim pr As String
        Dim str1 As String
        Dim kui_pos, dx, k_max As Double

        x = 200 : y = 3550
        ' Each K record carries x, y and two equal text sizes, and the next PrintLine is the text
        ' it places.
        pr = "K" & ValToStr(x, "###0") & ValToStr(y, "###0") & ValToStr(120, "###0") & ValToStr(120, "###0") & "    0 2"
        PrintLine(fp, pr)
        pr = "法線平行方向"
        PrintLine(fp, pr)


        x = 400 : y = 3750
        pr = "K" & ValToStr(x, "###0") & ValToStr(y, "###0") & ValToStr(100, "###0") & ValToStr(100, "###0") & "    0 2"
        PrintLine(fp, pr)
        pr = "海"
        PrintLine(fp, pr)

        x = 400 : y = 3850
        pr = "K" & ValToStr(x, "###0") & ValToStr(y, "###0") & ValToStr(100, "###0") & ValToStr(100, "###0") & "    0 2"
        PrintLine(fp, pr)
        pr = "↓"
        PrintLine(fp, pr)
        ' Z1 = 5550 is the vertical baseline shared by both columns; X1 is reassigned to dd_gx(2)
        ' for the second one.
        X1 = dd_gx(1) : Z1 = 5550


        ' j holds the end y of the previous leader so the next one can be pushed clear of it; it
        ' starts at 0.
        j = 0

        a = 0
        z(a) = khn.B_Widths
        a = a + 1
        z(a) = 0.0

        ' a is 2 here, and the For bound a - 1 is evaluated once as 1 before a is reset, so the
        ' loop handles z(0) = B_Widths and then z(1) = 0.
        a = a + 1
        For a = 0 To a - 1
            xx(0) = X1
            yy(0) = Z1 - CInt((z(a) - dy_min) * dz_scl)
            xx(1) = CInt(xx(0) - d_mz(0) / 2)
            yy(1) = yy(0)
            ' If this leader starts within 1.6 text sizes of the previous leader end, its end is
            ' moved to j + 1.6 * dd_mz(0) so the two stay apart.
            If (yy(0) - j) < CInt(dd_mz(0) * 1.6) Then
                xx(2) = CInt(xx(1) - dd_mz(0) / 2)
                yy(2) = j + CInt((dd_mz(0) * 1.6))
            Else
                xx(2) = CInt(xx(1) - dd_mz(0) / 2)
                yy(2) = yy(0)
            End If
            yy(3) = yy(2)
            xx(3) = CInt(xx(2) - (dd_mz(0) / 2) * 10)
            j = yy(3)


            ' Only one segment is written, from the start point straight to the leader end; xx(1)
            ' and xx(2) only feed the end's position.
            pr = "L" & ValToStr(xx(0), "###0") & ValToStr(yy(0), "###0") & ValToStr(xx(3), "###0") & ValToStr(yy(3), "###0") & " 0 2"

            PrintLine(fp, pr)
            ' The B_Widths end goes to X2/Z2 and the zero end to X3/Z3, each moved 50 right of the
            ' leader end, for the dimension line below.
            If a = 0 Then
                X2 = xx(3) + 50
                Z2 = yy(3)
            Else
                X3 = xx(3) + 50
                Z3 = yy(3)
            End If

        Next a


        pr = "L" & ValToStr(X2, "###0") & ValToStr(Z2, "###0") & ValToStr(X3, "###0") & ValToStr(Z3, "###0") & " 0 1"
        PrintLine(fp, pr)
        ' Each end gets a two-stroke arrowhead whose strokes run 30 units toward the other end.
        pr = "L" & ValToStr(X2, "###0") & ValToStr(Z2, "###0") & ValToStr(X2 + 10, "###0") & ValToStr(Z2 + 30, "###0") & " 0 1"
        PrintLine(fp, pr)
        pr = "L" & ValToStr(X2, "###0") & ValToStr(Z2, "###0") & ValToStr(X2 - 10, "###0") & ValToStr(Z2 + 30, "###0") & " 0 1"
        PrintLine(fp, pr)
        pr = "L" & ValToStr(X3, "###0") & ValToStr(Z3, "###0") & ValToStr(X3 + 10, "###0") & ValToStr(Z3 - 30, "###0") & " 0 1"
        PrintLine(fp, pr)
        pr = "L" & ValToStr(X3, "###0") & ValToStr(Z3, "###0") & ValToStr(X3 - 10, "###0") & ValToStr(Z3 - 30, "###0") & " 0 1"
        PrintLine(fp, pr)

        ' The label sits 50 right of the dimension line and is lowered by half a text size from
        ' the midpoint of the two ends.
        x = X2 + 50 : y = CInt(((Z2 + Z3) / 2) + (dd_mz(0) / 2))
        pr = "K" & ValToStr(x, "###0") & ValToStr(y, "###0") & ValToStr(dd_mz(0), "###0") & ValToStr(dd_mz(0), "###0") & "    0 2"

        PrintLine(fp, pr)
        pr = ValToStr(khn.B_Widths, "#0.000")
        PrintLine(fp, pr)


        X1 = dd_gx(2)

        dx = khn.B_Widths
        X2 = X1 + CInt((0 - dx_min) * dz_scl)
        ' The length dimensions start 100 above the B_Widths edge; extension lines rise 300 from
        ' there, and the overall length line sits at 260.
        Z2 = Z1 - CInt((dx - dy_min) * dz_scl) - 100
        X3 = X1 + CInt(((khn.B_Length - dx_min) * dz_scl))
        Z3 = Z1 - CInt(((dx - dy_min) * dz_scl)) - 100
        pr = "L" & ValToStr(X2, "###0") & ValToStr(Z2, "###0") & ValToStr(X2, "###0") & ValToStr(Z2 - 300, "###0") & " 0 1"
        PrintLine(fp, pr)

        pr = "L" & ValToStr(X3, "###0") & ValToStr(Z3, "###0") & ValToStr(X3, "###0") & ValToStr(Z3 - 300, "###0") & " 0 1"
        PrintLine(fp, pr)
        pr = "L" & ValToStr(X2, "###0") & ValToStr(Z2 - 260, "###0") & ValToStr(X3, "###0") & ValToStr(Z3 - 260, "###0") & " 0 1"
        PrintLine(fp, pr)
        pr = "L" & ValToStr(X2, "###0") & ValToStr(Z2 - 260, "###0") & ValToStr(X2 + 30, "###0") & ValToStr(Z2 - 260 + 10, "###0") & " 0 1"
        PrintLine(fp, pr)
        pr = "L" & ValToStr(X2, "###0") & ValToStr(Z2 - 260, "###0") & ValToStr(X2 + 30, "###0") & ValToStr(Z2 - 260 - 10, "###0") & " 0 1"
        PrintLine(fp, pr)
        pr = "L" & ValToStr(X3, "###0") & ValToStr(Z3 - 260, "###0") & ValToStr(X3 - 30, "###0") & ValToStr(Z3 - 260 + 10, "###0") & " 0 1"
        PrintLine(fp, pr)
        pr = "L" & ValToStr(X3, "###0") & ValToStr(Z3 - 260, "###0") & ValToStr(X3 - 30, "###0") & ValToStr(Z3 - 260 - 10, "###0") & " 0 1"
        PrintLine(fp, pr)
        str1 = Format$(khn.B_Length, "#0.000")
        ' Centers text by taking each character as half a text size wide; a six-character string
        ' such as "12.500" moves left by 6 / 2 / 2 = 1.5 * dd_mz(0).
        x = CInt(((X2 + X3) / 2) - (Len(str1) / 2 / 2 * dd_mz(0)))
        y = Z2 - 260 - CInt(d_mz(0) * 0.2)
        pr = "K" & ValToStr(x, "###0") & ValToStr(y, "###0") & ValToStr(dd_mz(0), "###0") & ValToStr(dd_mz(0), "###0") & "    0 2"
        PrintLine(fp, pr)
        str1 = Format$(khn.B_Length, "#0.000")
        PrintLine(fp, str1)

        pr = "L" & ValToStr(X2, "###0") & ValToStr(Z2 - 100, "###0") & ValToStr(X3, "###0") & ValToStr(Z3 - 100, "###0") & " 0 1"
        PrintLine(fp, pr)
        dx = 0.0
        X2 = X1 + CInt((dx - dx_min) * dz_scl)

        ' Runs KuiNum(1) + 1 times to dimension each gap: start to first position, between
        ' neighbours, then last position to B_Length; positions 2 and 6 with B_Length 10 give 2, 4
        ' and 4.
        For a = 0 To khn.KuiNum(1)

            If a = 0 Then
                kui_pos = khn.HK(1).KuiPos(0)
            ElseIf a = khn.KuiNum(1) Then
                kui_pos = khn.B_Length - khn.HK(1).KuiPos(a - 1)
            Else
                kui_pos = khn.HK(1).KuiPos(a) - khn.HK(1).KuiPos(a - 1)
            End If

            ' dx is the running sum of the gaps, so X3 is the current position and X2 is carried
            ' from the last pass.
            X3 = X1 + CInt((dx + kui_pos - dx_min) * dz_scl)
            pr = "L" & ValToStr(X3, "###0") & ValToStr(Z2, "###0") & ValToStr(X3, "###0") & ValToStr(Z2 - 150, "###0") & " 0 1"
            PrintLine(fp, pr)
            pr = "L" & ValToStr(X2, "###0") & ValToStr(Z2 - 100, "###0") & ValToStr(X2 + 30, "###0") & ValToStr(Z2 - 100 + 10, "###0") & " 0 1"
            PrintLine(fp, pr)
            pr = "L" & ValToStr(X2, "###0") & ValToStr(Z2 - 100, "###0") & ValToStr(X2 + 30, "###0") & ValToStr(Z2 - 100 - 10, "###0") & " 0 1"
            PrintLine(fp, pr)
            pr = "L" & ValToStr(X3, "###0") & ValToStr(Z2 - 100, "###0") & ValToStr(X3 - 30, "###0") & ValToStr(Z2 - 100 + 10, "###0") & " 0 1"
            PrintLine(fp, pr)
            pr = "L" & ValToStr(X3, "###0") & ValToStr(Z2 - 100, "###0") & ValToStr(X3 - 30, "###0") & ValToStr(Z2 - 100 - 10, "###0") & " 0 1"
            PrintLine(fp, pr)
            str1 = Format$(kui_pos, "#0.000")
            x = CInt(((X2 + X3) / 2) - (Len(str1) / 2 / 2 * dd_mz(0)))
            y = Z2 - 100 - CInt(dd_mz(0) * 0.2)
            pr = "K" & ValToStr(x, "###0") & ValToStr(y, "###0") & ValToStr(dd_mz(0), "###0") & ValToStr(dd_mz(0), "###0") & "    0 2"
            PrintLine(fp, pr)
            str1 = Format$(kui_pos, "#0.000")
            PrintLine(fp, str1)
            dx = dx + kui_pos
            X2 = X3
        Next a

        k_max = 0.0
        ' Writes a circle of 30 and a cross at every pairing of an HK(1) position with an HK(0)
        ' position, KuiNum(1) times KuiNum(0) marks.
        For a = 0 To khn.KuiNum(1) - 1

            k_max = khn.HK(1).KuiPos(a)

            X2 = X1 + CInt((k_max - dx_min) * dz_scl)
            For b = 0 To khn.KuiNum(0) - 1
                ' HK(0) positions are measured from the B_Widths edge, so they are subtracted from
                ' B_Widths before mapping.
                Z2 = Z1 - CInt((khn.B_Widths - khn.HK(0).KuiPos(b) - dy_min) * dz_scl)
                pr = "A" & ValToStr(X2, "###0") & ValToStr(Z2, "###0") & " 30 1"
                PrintLine(fp, pr)
                pr = "L" & ValToStr(X2, "###0") & ValToStr(Z2 + 30, "###0") & ValToStr(X2, "###0") & ValToStr(Z2 - 30, "###0") & " 1 1"
                PrintLine(fp, pr)
                pr = "L" & ValToStr(X2 + 30, "###0") & ValToStr(Z2, "###0") & ValToStr(X2 - 30, "###0") & ValToStr(Z2, "###0") & " 1 1"
                PrintLine(fp, pr)
            Next b
        Next a

        ' The width chain sits right of the drawing: extension lines span 100 to 250 past the
        ' B_Length edge, with the dimension line at 200.
        X2 = X1 + CInt(((khn.B_Length - dx_min) * dz_scl)) + 100
        Z2 = Z1 - CInt(((khn.B_Widths - dy_min) * dz_scl))
        X3 = X1 + CInt(((khn.B_Length - dx_min) * dz_scl)) + 250
        Z3 = Z1 - CInt(((0 - dy_min) * dz_scl))
        pr = "L" & ValToStr(X2, "###0") & ValToStr(Z2, "###0") & ValToStr(X3, "###0") & ValToStr(Z2, "###0") & " 0 1"
        PrintLine(fp, pr)
        pr = "L" & ValToStr(X2, "###0") & ValToStr(Z3, "###0") & ValToStr(X3, "###0") & ValToStr(Z3, "###0") & " 0 1"
        PrintLine(fp, pr)
        pr = "L" & ValToStr(X2 + 100, "###0") & ValToStr(Z2, "###0") & ValToStr(X2 + 100, "###0") & ValToStr(Z3, "###0") & " 0 1"
        PrintLine(fp, pr)

        kui_pos = 0.0
        ' Walks down from the B_Widths edge in KuiNum(0) + 1 steps, the last reaching 0; B_Widths
        ' 8 with positions 3 and 5 gives 3, 2 and 3.
        For a = 0 To khn.KuiNum(0)
            If a = khn.KuiNum(0) Then
                Z3 = Z1 - CInt(((0 - dy_min) * dz_scl))
                kui_pos = khn.B_Widths - kui_pos
            Else
                Z3 = Z1 - CInt(((khn.B_Widths - khn.HK(0).KuiPos(a) - dy_min) * dz_scl))
                ' kui_pos holds the previous position on entry, so the difference is the gap from
                ' it.
                kui_pos = khn.HK(0).KuiPos(a) - kui_pos
            End If
            pr = "L" & ValToStr(X2, "###0") & ValToStr(Z3, "###0") & ValToStr(X3, "###0") & ValToStr(Z3, "###0") & " 0 1"
            PrintLine(fp, pr)

            pr = "L" & ValToStr(X2 + 100, "###0") & ValToStr(Z2, "###0") & ValToStr(X2 + 100 + 10, "###0") & ValToStr(Z2 + 30, "###0") & " 0 1"
            PrintLine(fp, pr)
            pr = "L" & ValToStr(X2 + 100, "###0") & ValToStr(Z2, "###0") & ValToStr(X2 + 100 - 10, "###0") & ValToStr(Z2 + 30, "###0") & " 0 1"
            PrintLine(fp, pr)
            pr = "L" & ValToStr(X2 + 100, "###0") & ValToStr(Z3, "###0") & ValToStr(X2 + 100 + 10, "###0") & ValToStr(Z3 - 30, "###0") & " 0 1"
            PrintLine(fp, pr)
            pr = "L" & ValToStr(X2 + 100, "###0") & ValToStr(Z3, "###0") & ValToStr(X2 + 100 - 10, "###0") & ValToStr(Z3 - 30, "###0") & " 0 1"
            PrintLine(fp, pr)

            x = X2 + 120 : y = CInt(((Z2 + Z3) / 2) + (dd_mz(0) / 2))
            pr = "K" & ValToStr(x, "###0") & ValToStr(y, "###0") & ValToStr(dd_mz(0), "###0") & ValToStr(dd_mz(0), "###0") & "    0 2"
            PrintLine(fp, pr)
            pr = ValToStr(kui_pos, "#0.000", 5)
            PrintLine(fp, pr)
            ' Stores this position so the next pass can subtract it.
            kui_pos = khn.HK(0).KuiPos(a)


            ' The next segment starts where this one ended.
            Z2 = Z3
        Next a


    End Sub


End Module
End Namespace

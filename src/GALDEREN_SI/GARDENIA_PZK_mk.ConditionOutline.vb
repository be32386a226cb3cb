' Draws a condition sketch of a beam section or plan into a text plot file. An mk_ routine first
' fills the shared Kzh point arrays and Kln line arrays with an outline. mkp_zmn_min_max then
' takes the bounding box of that outline. mkp_zmn_knt_scl turns the box into a scale and column
' positions. Finally mkp_zmn_GALDEREN writes one "L" record per line to file number fp, so the
' calls must run in that order.
Namespace GALDEREN_SI
Partial Module GARDENIA_PZK_mk

    ''' <summary>
    ''' Builds a closed six-point outline: from (0,Jobu_Dw) up to Jobu_Up_z, across Jobu_sp1,
    ''' sloping over Jobu_sp2 up to Jobu_Up_h, then on to B_Widths and back down to Jobu_Dw.
    ''' </summary>
    Private Sub mk_GALDEREN_xy_HT(khn As KihonData) 'Ｔ梁

        Kzh.Init(256)
        Kln.Init(256)

        Dim k As Integer = 0
        Kzh.x(k) = 0 : Kzh.y(k) = khn.Jobu_Dw : k += 1
        Kzh.x(k) = 0 : Kzh.y(k) = khn.Jobu_Up_z : k += 1
        Kzh.x(k) = Kzh.x(k - 1) + khn.Jobu_sp1 : Kzh.y(k) = khn.Jobu_Up_z : k += 1
        Kzh.x(k) = Kzh.x(k - 1) + khn.Jobu_sp2 : Kzh.y(k) = khn.Jobu_Up_h : k += 1
        Kzh.x(k) = khn.B_Widths : Kzh.y(k) = khn.Jobu_Up_h : k += 1
        Kzh.x(k) = khn.B_Widths : Kzh.y(k) = khn.Jobu_Dw : k += 1
        Kzh.np = k

        For i As Integer = 0 To Kzh.np - 1
            Kln.tp(i) = 0
            Kln.ps(i) = i
            Kln.pe(i) = i + 1
            ' The last line ends at point 0, which closes the outline, so the line count equals
            ' the point count.
            If Kln.pe(i) = Kzh.np Then Kln.pe(i) = 0
        Next

        Kln.nl = Kzh.np

    End Sub

    ''' <summary>
    ''' Builds a B_Length by B_Widths rectangle whose four lines are typed 0, 1, 0, 1 in turn, so
    ''' the long and short sides differ; the fourth line returns to point 0.
    ''' </summary>
    Private Sub mk_GALDEREN_xy_HH(khn As KihonData) 'Ｈ梁 横線

        Kzh.Init(256)
        Kln.Init(256)

        Dim k As Integer = 0
        Kzh.x(k) = 0 : Kzh.y(k) = 0 : k += 1
        Kln.ps(k - 1) = k - 1 : Kln.pe(k - 1) = k : Kln.tp(k - 1) = 0
        Kzh.x(k) = khn.B_Length : Kzh.y(k) = 0 : k += 1
        Kln.ps(k - 1) = k - 1 : Kln.pe(k - 1) = k : Kln.tp(k - 1) = 1
        Kzh.x(k) = khn.B_Length : Kzh.y(k) = khn.B_Widths : k += 1
        Kln.ps(k - 1) = k - 1 : Kln.pe(k - 1) = k : Kln.tp(k - 1) = 0
        Kzh.x(k) = 0 : Kzh.y(k) = khn.B_Widths : k += 1
        Kln.ps(k - 1) = k - 1 : Kln.pe(k - 1) = 0 : Kln.tp(k - 1) = 1
        Kzh.np = k ' 節点の数を数える

        Kln.nl = k ' 節点の数を数える

    End Sub

    ''' <summary>
    ''' Only points that some line references affect the bounds.
    ''' </summary>
    Private Sub mkp_zmn_min_max()
        dx_min = 99999 : dx_max = -99999
        dy_min = 99999 : dy_max = -99999
        For i As Integer = 0 To Kln.nl - 1
            If Kzh.x(Kln.ps(i)) < dx_min Then dx_min = Kzh.x(Kln.ps(i))
            If Kzh.x(Kln.ps(i)) > dx_max Then dx_max = Kzh.x(Kln.ps(i))
            If Kzh.y(Kln.ps(i)) < dy_min Then dy_min = Kzh.y(Kln.ps(i))
            If Kzh.y(Kln.ps(i)) > dy_max Then dy_max = Kzh.y(Kln.ps(i))

            If Kzh.x(Kln.pe(i)) < dx_min Then dx_min = Kzh.x(Kln.pe(i))
            If Kzh.x(Kln.pe(i)) > dx_max Then dx_max = Kzh.x(Kln.pe(i))
            If Kzh.y(Kln.pe(i)) < dy_min Then dy_min = Kzh.y(Kln.pe(i))
            If Kzh.y(Kln.pe(i)) > dy_max Then dy_max = Kzh.y(Kln.pe(i))
        Next
        dx_max += 2 : dy_max += 1 'BM印字のため
    End Sub

    Private Sub mkp_zmn_knt_scl()
        Dim a, b, c As Integer
        Dim sum_sz As Integer

        dd_mz(0) = 70 : dd_mz(1) = 60
        ' Column widths: dd_sz(0)=70*10/2+50=400, dd_sz(1)=140, and dd_sz(2)=3500-540=2960 is the
        ' room left for the sketch.
        dd_sz(0) = dd_mz(0) * 10 / 2 + 50
        dd_sz(1) = dd_mz(0) * 2
        dd_sz(2) = 3500 - dd_sz(0) - dd_sz(1)

        Dim dx As Double = dx_max - dx_min
        Dim dy As Double = dy_max - dy_min

        a = dd_sz(2) : b = 2000
        Dim z1 As Double = a / dx
        Dim z2 As Double = b / dy
        ' Takes the smaller ratio so the sketch fits both 2960 wide and 2000 high.
        If z1 < z2 Then
            dz_scl = z1
        Else
            dz_scl = z2
        End If
        ' Rounds the scaled width up to a multiple of 10. For example, dx=100 and dy=50 give a
        ' scale of 29.6, and 2960/10+1=297 becomes 2970.
        dd_sz(2) = CInt(dx * dz_scl / 10 + 1) * 10

        sum_sz = 0
        c = 0
        Do
            sum_sz += dd_sz(c)
            c += 1
        Loop Until c > 2

        ' Centres the columns in 3500 from x=200. With the sum 3510 from the example, dd_gx
        ' becomes 195, 595 and 735.
        dd_gx(0) = 200 + (3500 - sum_sz) / 2
        For c = 1 To 2
            dd_gx(c) = dd_gx(c - 1) + dd_sz(c - 1)
        Next

    End Sub
    ''' <summary>
    ''' Writes the page frame, a rule under the heading, and a text record followed by its title
    ''' string.
    ''' </summary>
    Private Sub mkp_zmn_knt_Title(fp As Integer)
        Dim s As String
        s = "L  100  300 4000  300 0 3" : PrintLine(fp, s)
        s = "L 4000  300 4000 6200 0 3" : PrintLine(fp, s)
        s = "L 4000 6200  100 6200 0 3" : PrintLine(fp, s)
        s = "L  100 6200  100  300 0 3" : PrintLine(fp, s)

        s = "L  100  500 4000  500 0 3" : PrintLine(fp, s)
        s = "K  300  460  120  120    0 2" : PrintLine(fp, s)
        s = "《 検 討 条 件 図 》" : PrintLine(fp, s)
    End Sub
    Private Sub mkp_zmn_GALDEREN(n As Integer, fp As Integer)
        Dim i, z1, z2, z3, z4 As Integer

        Dim pzx0 As Integer = dd_gx(2)
        Dim pzy0 As Integer

        If n = 0 Then
            pzy0 = 2600
        Else
            pzy0 = 5550
        End If

        For i = 0 To Kln.nl - 1
            ' Subtracting y flips it, so larger model y is drawn higher above the baseline chosen
            ' by n.
            z1 = pzx0 + CInt((Kzh.x(Kln.ps(i)) - dx_min) * dz_scl)
            z2 = pzy0 - CInt((Kzh.y(Kln.ps(i)) - dy_min) * dz_scl)
            z3 = pzx0 + CInt((Kzh.x(Kln.pe(i)) - dx_min) * dz_scl)
            z4 = pzy0 - CInt((Kzh.y(Kln.pe(i)) - dy_min) * dz_scl)
            ' Record layout is four 5-wide integer coordinates, the line type, then " 2".
            Dim str1 As String = "L" & ValToStr(z1, "###0", 5) & ValToStr(z2, "###0", 5) & ValToStr(z3, "###0", 5) & ValToStr(z4, "###0", 5) & " " & ValToStr(Kln.tp(i), "0", 1) & " 2"
            PrintLine(fp, str1)
        Next
    End Sub

End Module
End Namespace

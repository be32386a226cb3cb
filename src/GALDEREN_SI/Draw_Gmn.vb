' Two routines draw fixed explanatory diagrams onto a Graphics surface supplied by the caller,
' clearing it to black first and calling Invalidate on the caller's PictureBox at the end so it
' repaints. Draw_Keijo builds a front outline (Bmn) and an inner shape (Byori) and copies each one
' shifted by (-94,-159) as a back layer. It joins matching front and back vertices with filled
' quadrilaterals to give an oblique solid look, then adds leaders, dimension lines and labels.
' Draw_Kui_Pos draws a plan outline with three column centre lines and their spacing dimensions.
' In both routines, sw picks the variant drawn.
Namespace GALDEREN_SI

Module Draw_Gmn

    ''' <summary>
    ''' Paints back to front so later fills cover earlier ones: the Byori back face, then either the
    ''' Byori side faces (sw 1, 2 or 6) or an extension dimension (any other sw), then the Bmn side
    ''' faces, the front faces, and finally the labels and dimensions.
    ''' </summary>
    Public Sub Draw_Keijo(ByVal Pic_bm As System.Drawing.Graphics, ByVal Pic_gm As System.Windows.Forms.PictureBox, ByVal sw As Integer)
        Dim idx As Integer
        Dim n As Integer
        Dim m As Integer
        Dim Bmn(,) As Point
        Dim Byori(,) As Point
        Dim DimL() As Point
        Dim DimR() As Point
        Dim P() As Point
        Dim Bmn_X0 As Single
        Dim Bmn_Y0 As Single
        Dim Font As New Font("ＭＳ Ｐゴシック", 11)
        Dim St As String
        Dim X As Single
        Dim Y As Single

        Pic_bm.Clear(Color.Black)

        ' The first index is the layer (0 front, 1 back) and the second is the vertex: Bmn has 6
        ' vertices and Byori has 4. DimL holds a two-point segment and DimR holds one four-point
        ' side face.
        ReDim Bmn(1, 5)
        ReDim Byori(1, 3)
        ReDim DimL(1)
        ReDim DimR(3)

        ' This offset moves every front vertex. For example, the first Bmn vertex becomes (187+29,
        ' 223+2) = (216, 225).
        Bmn_X0 = 29
        Bmn_Y0 = 2

        n = 0
        idx = 0
        Bmn(n, idx).X = 187 + Bmn_X0
        Bmn(n, idx).Y = 223 + Bmn_Y0
        idx = idx + 1
        Bmn(n, idx).X = 205 + Bmn_X0
        Bmn(n, idx).Y = 223 + Bmn_Y0
        idx = idx + 1
        Bmn(n, idx).X = 225 + Bmn_X0
        Bmn(n, idx).Y = 243 + Bmn_Y0
        idx = idx + 1
        Bmn(n, idx).X = 261 + Bmn_X0
        Bmn(n, idx).Y = 243 + Bmn_Y0
        idx = idx + 1
        Bmn(n, idx).X = 261 + Bmn_X0
        Bmn(n, idx).Y = 286 + Bmn_Y0
        idx = idx + 1
        Bmn(n, idx).X = 187 + Bmn_X0
        Bmn(n, idx).Y = 286 + Bmn_Y0
        idx = idx + 1

        idx = 0
        Byori(n, idx).X = 213 + Bmn_X0
        Byori(n, idx).Y = 265 + Bmn_Y0
        idx = idx + 1
        Byori(n, idx).X = 226 + Bmn_X0
        Byori(n, idx).Y = 265 + Bmn_Y0
        idx = idx + 1
        Byori(n, idx).X = 226 + Bmn_X0
        Byori(n, idx).Y = 374 + Bmn_Y0
        idx = idx + 1
        Byori(n, idx).X = 213 + Bmn_X0
        Byori(n, idx).Y = 374 + Bmn_Y0
        idx = idx + 1

        DimL(0).X = 74 + Bmn_X0
        DimL(0).Y = 315
        DimL(1).X = 266 + Bmn_X0
        DimL(1).Y = 315

        ' Builds the back layer by subtracting 94 from X and 159 from Y. For example, Bmn(0,0) at
        ' (216,225) gives Bmn(1,0) at (122,66).
        m = 1
        For idx = 0 To Bmn.GetLength(1) - 1
            Bmn(m, idx).X = Bmn(n, idx).X - 94
            Bmn(m, idx).Y = Bmn(n, idx).Y - 159
        Next

        For idx = 0 To Byori.GetLength(1) - 1
            Byori(m, idx).X = Byori(n, idx).X - 94
            Byori(m, idx).Y = Byori(n, idx).Y - 159
        Next

        ' The Byori back face is painted first so that everything drawn afterwards can overlap it.
        ReDim P(Byori.GetLength(1) - 1)

        For idx = 0 To P.Length - 1
            P(idx).X = Byori(m, idx).X
            P(idx).Y = Byori(m, idx).Y
        Next
        Pic_bm.FillPolygon(Brushes.Cyan, P)
        Pic_bm.DrawPolygon(Pens.White, P)

        Select Case sw
            Case 1, 2, 6
                ' For each edge n→n+1 this builds the quad front n, back n, back n+1, front n+1.
                ' When idx reaches the vertex count it wraps to 0, which closes the ring. The
                ' closing edge (vertex 3 back to 0) is filled DeepSkyBlue and the other edges
                ' SteelBlue. This loop reuses m, so later code indexes layers with the literals 0
                ' and 1.
                For n = 0 To Byori.GetLength(1) - 1
                    For m = 0 To 3
                        Select Case m
                            Case 0
                                idx = n
                                DimR(m).X = Byori(0, idx).X
                                DimR(m).Y = Byori(0, idx).Y

                            Case 1
                                idx = n
                                DimR(m).X = Byori(1, idx).X
                                DimR(m).Y = Byori(1, idx).Y

                            Case 2
                                idx = n + 1
                                If idx = Byori.GetLength(1) Then
                                    idx = 0
                                End If
                                DimR(m).X = Byori(1, idx).X
                                DimR(m).Y = Byori(1, idx).Y

                            Case 3
                                idx = n + 1
                                If idx = Byori.GetLength(1) Then
                                    idx = 0
                                End If
                                DimR(m).X = Byori(0, idx).X
                                DimR(m).Y = Byori(0, idx).Y
                        End Select
                    Next

                    If n = Byori.GetLength(1) - 1 Then
                        Pic_bm.FillPolygon(Brushes.DeepSkyBlue, DimR)
                    Else
                        Pic_bm.FillPolygon(Brushes.SteelBlue, DimR)
                    End If
                Next

            Case Else
                ' Draws one segment at fixed coordinates plus its copy shifted by the same
                ' (-94,-159), then a connecting line from (309,236) to (215,77) with short
                ' arrowhead ticks at both ends. DrawPolygon with two points draws a single line.
                DimL(0).X = 293
                DimL(0).Y = 243
                DimL(1).X = 319
                DimL(1).Y = 230

                Pic_bm.DrawPolygon(Pens.Lime, DimL)

                DimL(0).X -= 94
                DimL(0).Y -= 159
                DimL(1).X -= 94
                DimL(1).Y -= 159

                Pic_bm.DrawPolygon(Pens.Lime, DimL)

                DimL(0).X = 309
                DimL(0).Y = 236

                DimL(1).X = DimL(0).X - 94
                DimL(1).Y = DimL(0).Y - 159

                Pic_bm.DrawPolygon(Pens.Lime, DimL)

                Pic_bm.DrawLine(Pens.Lime, DimL(0).X, DimL(0).Y, DimL(0).X - 0, DimL(0).Y - 4)
                Pic_bm.DrawLine(Pens.Lime, DimL(0).X, DimL(0).Y, DimL(0).X - 4, DimL(0).Y - 2)
                Pic_bm.DrawLine(Pens.Lime, DimL(1).X, DimL(1).Y, DimL(1).X + 0, DimL(1).Y + 4)
                Pic_bm.DrawLine(Pens.Lime, DimL(1).X, DimL(1).Y, DimL(1).X + 4, DimL(1).Y + 2)

                St = "延長"
                X = 264
                Y = 134
                Pic_bm.DrawString(St, Font, Brushes.Cyan, X, Y)
        End Select

        ' Uses the same face construction as the Byori loop above. It runs after that loop so the
        ' Bmn side faces paint over the Byori faces. The closing edge (vertex 5 back to 0) is
        ' filled Gray and the other edges DimGray.
        For n = 0 To Bmn.GetLength(1) - 1
            For m = 0 To 3
                Select Case m
                    Case 0
                        idx = n
                        DimR(m).X = Bmn(0, idx).X
                        DimR(m).Y = Bmn(0, idx).Y

                    Case 1
                        idx = n
                        DimR(m).X = Bmn(1, idx).X
                        DimR(m).Y = Bmn(1, idx).Y

                    Case 2
                        idx = n + 1
                        If idx = Bmn.GetLength(1) Then
                            idx = 0
                        End If
                        DimR(m).X = Bmn(1, idx).X
                        DimR(m).Y = Bmn(1, idx).Y

                    Case 3
                        idx = n + 1
                        If idx = Bmn.GetLength(1) Then
                            idx = 0
                        End If
                        DimR(m).X = Bmn(0, idx).X
                        DimR(m).Y = Bmn(0, idx).Y
                End Select
            Next

            If n = Bmn.GetLength(1) - 1 Then
                Pic_bm.FillPolygon(Brushes.Gray, DimR)
            Else
                Pic_bm.FillPolygon(Brushes.DimGray, DimR)
            End If
        Next

        ' The Bmn front face goes down in Silver, then the Byori front face is painted over it in
        ' Cyan, so the inner shape stays visible.
        ReDim P(Bmn.GetLength(1) - 1)
        For idx = 0 To P.Length - 1
            P(idx).X = Bmn(0, idx).X
            P(idx).Y = Bmn(0, idx).Y
        Next
        Pic_bm.FillPolygon(Brushes.Silver, P)
        Pic_bm.DrawPolygon(Pens.White, P)

        ReDim P(Byori.GetLength(1) - 1)
        For idx = 0 To P.Length - 1
            P(idx).X = Byori(0, idx).X
            P(idx).Y = Byori(0, idx).Y
        Next
        Pic_bm.FillPolygon(Brushes.Cyan, P)
        Pic_bm.DrawPolygon(Pens.White, P)

        ' Each label draws a horizontal leader from x=3 to 5 px left of the referenced front
        ' vertex, at that vertex's Y, and puts its text 17 px above the leader. The vertices used
        ' are Bmn 0, Bmn 2, Byori 0 and Bmn 5.
        St = "上部工天端高　前面"
        DimL(0).X = 3
        DimL(0).Y = Bmn(0, 0).Y
        DimL(1).X = Bmn(0, 0).X - 5
        DimL(1).Y = Bmn(0, 0).Y
        Pic_bm.DrawPolygon(Pens.Lime, DimL)
        X = DimL(0).X + 2
        Y = DimL(0).Y - 17
        Pic_bm.DrawString(St, Font, Brushes.Cyan, X, Y)

        St = "上部工天端高　背面"
        DimL(0).X = 3
        DimL(0).Y = Bmn(0, 2).Y
        DimL(1).X = Bmn(0, 2).X - 5
        DimL(1).Y = Bmn(0, 2).Y
        Pic_bm.DrawPolygon(Pens.Lime, DimL)
        X = DimL(0).X + 2
        Y = DimL(0).Y - 17
        Pic_bm.DrawString(St, Font, Brushes.Cyan, X, Y)

        St = "鋼材天端高"
        DimL(0).X = 3
        DimL(0).Y = Byori(0, 0).Y
        DimL(1).X = Byori(0, 0).X - 5
        DimL(1).Y = Byori(0, 0).Y
        Pic_bm.DrawPolygon(Pens.Lime, DimL)
        X = DimL(0).X + 2
        Y = DimL(0).Y - 17
        Pic_bm.DrawString(St, Font, Brushes.Cyan, X, Y)

        St = "上部工下端高"
        DimL(0).X = 3
        DimL(0).Y = Bmn(0, 5).Y
        DimL(1).X = Bmn(0, 5).X - 5
        DimL(1).Y = Bmn(0, 5).Y
        Pic_bm.DrawPolygon(Pens.Lime, DimL)
        X = DimL(0).X + 2
        Y = DimL(0).Y - 17
        Pic_bm.DrawString(St, Font, Brushes.Cyan, X, Y)

        ' Width dimension: extension lines drop from front vertices 5 and 4 down to y=415, and the
        ' dimension line runs between them at y=410. With the offsets applied, it spans x=216 to
        ' x=290.
        DimL(0).X = Bmn(0, 5).X
        DimL(0).Y = Bmn(0, 5).Y + 5
        DimL(1).X = Bmn(0, 5).X
        DimL(1).Y = 415
        Pic_bm.DrawPolygon(Pens.Lime, DimL)

        DimL(0).X = Bmn(0, 4).X
        DimL(0).Y = Bmn(0, 4).Y + 5
        DimL(1).X = Bmn(0, 4).X
        DimL(1).Y = 415
        Pic_bm.DrawPolygon(Pens.Lime, DimL)

        DimL(0).X = Bmn(0, 5).X
        DimL(0).Y = 410
        DimL(1).X = Bmn(0, 4).X
        DimL(1).Y = 410
        Pic_bm.DrawPolygon(Pens.Lime, DimL)

        Pic_bm.DrawLine(Pens.Lime, DimL(0).X, DimL(0).Y, DimL(0).X + 5, DimL(0).Y + 2)
        Pic_bm.DrawLine(Pens.Lime, DimL(0).X, DimL(0).Y, DimL(0).X + 5, DimL(0).Y - 2)
        Pic_bm.DrawLine(Pens.Lime, DimL(1).X, DimL(1).Y, DimL(1).X - 5, DimL(1).Y + 2)
        Pic_bm.DrawLine(Pens.Lime, DimL(1).X, DimL(1).Y, DimL(1).X - 5, DimL(1).Y - 2)


        St = "幅"
        ' Centres the text under the dimension, here (216+290)/2 - 8 = 245.
        X = (DimL(0).X + DimL(1).X) / 2 - 8
        Y = 393
        Pic_bm.DrawString(St, Font, Brushes.Cyan, X, Y)

        ' Dimensions on the back layer: extension lines rise from back vertices 0, 1 and 2 (x =
        ' 122, 140, 160) up to y=45, and one dimension line at y=50 spans vertex 0 to vertex 2.
        DimL(0).X = Bmn(1, 0).X
        DimL(0).Y = Bmn(1, 0).Y - 5
        DimL(1).X = Bmn(1, 0).X
        DimL(1).Y = 45
        Pic_bm.DrawPolygon(Pens.Lime, DimL)

        DimL(0).X = Bmn(1, 1).X
        DimL(0).Y = Bmn(1, 1).Y - 5
        DimL(1).X = Bmn(1, 1).X
        DimL(1).Y = 45
        Pic_bm.DrawPolygon(Pens.Lime, DimL)

        DimL(0).X = Bmn(1, 2).X
        DimL(0).Y = Bmn(1, 2).Y - 5
        DimL(1).X = Bmn(1, 2).X
        DimL(1).Y = 45
        Pic_bm.DrawPolygon(Pens.Lime, DimL)

        DimL(0).X = Bmn(1, 0).X
        DimL(0).Y = 50
        DimL(1).X = Bmn(1, 2).X
        DimL(1).Y = 50
        Pic_bm.DrawPolygon(Pens.Lime, DimL)

        Pic_bm.DrawLine(Pens.Lime, DimL(0).X, DimL(0).Y, DimL(0).X + 5, DimL(0).Y + 2)
        Pic_bm.DrawLine(Pens.Lime, DimL(0).X, DimL(0).Y, DimL(0).X + 5, DimL(0).Y - 2)
        Pic_bm.DrawLine(Pens.Lime, DimL(1).X, DimL(1).Y, DimL(1).X - 5, DimL(1).Y + 2)
        Pic_bm.DrawLine(Pens.Lime, DimL(1).X, DimL(1).Y, DimL(1).X - 5, DimL(1).Y - 2)

        ' These extra arrowheads sit at back vertex 1 and split the top dimension into two parts.
        ' Both DimL points have Y=50 here.
        Pic_bm.DrawLine(Pens.Lime, Bmn(1, 1).X, DimL(0).Y, Bmn(1, 1).X + 5, DimL(0).Y + 2)
        Pic_bm.DrawLine(Pens.Lime, Bmn(1, 1).X, DimL(0).Y, Bmn(1, 1).X + 5, DimL(0).Y - 2)
        Pic_bm.DrawLine(Pens.Lime, Bmn(1, 1).X, DimL(1).Y, Bmn(1, 1).X - 5, DimL(1).Y + 2)
        Pic_bm.DrawLine(Pens.Lime, Bmn(1, 1).X, DimL(1).Y, Bmn(1, 1).X - 5, DimL(1).Y - 2)


        St = "上部工寸法１"
        X = 57
        Y = 27
        Pic_bm.DrawString(St, Font, Brushes.Cyan, X, Y)

        St = "上部工寸法２"
        X = 150
        Y = 27
        Pic_bm.DrawString(St, Font, Brushes.Cyan, X, Y)


        ' Drawing went to Pic_bm, so this only asks the PictureBox to repaint. The font is no
        ' longer needed once all text is drawn.
        Pic_gm.Invalidate()
        Font.Dispose()

    End Sub

    ''' <summary>
    ''' When sw is 0 it draws a six-vertex outline with a sloped notch at the top left; any other
    ''' value draws the plain rectangle x 7–193, y 27–70. The column markings below are the same for
    ''' both.
    ''' </summary>
    Public Sub Draw_Kui_Pos(ByVal Pic_bm As System.Drawing.Graphics, ByVal Pic_gm As System.Windows.Forms.PictureBox, ByVal sw As Integer)
        Dim idx As Integer
        Dim X1 As Single
        Dim Y1 As Single
        Dim X2 As Single
        Dim Y2 As Single
        Dim X3 As Single
        Dim Y3 As Single
        Dim St As String
        Dim P() As Point
        Dim myPen As New Pen(Color.Cyan)
        Dim Font As New Font("ＭＳ Ｐゴシック", 11)

        ' This dash-dot pen is used only for the column centre lines.
        myPen.DashStyle = Drawing2D.DashStyle.DashDot
        Pic_bm.Clear(Color.Black)

        idx = 0
        Select Case sw
            Case 0
                ReDim P(5)
                P(idx).X = 7
                P(idx).Y = 70
                idx += 1
                P(idx).X = 193
                P(idx).Y = 70
                idx += 1
                P(idx).X = 193
                P(idx).Y = 27
                idx += 1
                P(idx).X = 50
                P(idx).Y = 27
                idx += 1
                P(idx).X = 30
                P(idx).Y = 7
                idx += 1
                P(idx).X = 7
                P(idx).Y = 7
                idx += 1
            Case Else
                ReDim P(3)
                P(idx).X = 7
                P(idx).Y = 70
                idx += 1
                P(idx).X = 193
                P(idx).Y = 70
                idx += 1
                P(idx).X = 193
                P(idx).Y = 27
                idx += 1
                P(idx).X = 7
                P(idx).Y = 27
        End Select

        Pic_bm.FillPolygon(Brushes.DimGray, P)
        Pic_bm.DrawPolygon(Pens.White, P)

        ' X1 steps to 50, 100 and 150. For each column, the centre line runs from y=65 down to Y2
        ' = 104+18n (104, 122, 140). The two member edges sit at X1±7 between y 70 and 97. A
        ' spacing dimension runs from x=7 to X1 at Y3 = Y2+15 (119, 137, 155) with arrowheads at
        ' both ends.
        X1 = 0
        Y1 = 65
        X3 = 7
        Dim n As Integer
        For n = 0 To 2
            X1 += 50
            X2 = X1
            Y2 = 104 + 18 * n
            Y3 = Y2 + 15
            Pic_bm.DrawLine(myPen, X1, Y1, X2, Y2)
            Pic_bm.DrawLine(Pens.White, X1 - 7, 70, X1 - 7, 97)
            Pic_bm.DrawLine(Pens.White, X1 + 7, 70, X1 + 7, 97)
            Pic_bm.DrawLine(Pens.Lime, X2, Y2 + 5, X2, Y2 + 20)
            Pic_bm.DrawLine(Pens.Lime, X3, Y3, X2, Y3)
            Pic_bm.DrawLine(Pens.Lime, X3, Y3, X3 + 5, Y3 - 2)
            Pic_bm.DrawLine(Pens.Lime, X3, Y3, X3 + 5, Y3 + 2)
            Pic_bm.DrawLine(Pens.Lime, X2, Y3, X2 - 5, Y3 - 2)
            Pic_bm.DrawLine(Pens.Lime, X2, Y3, X2 - 5, Y3 + 2)
            ' The third column gets the general label, standing for any later column.
            Select Case n
                Case 0
                    St = "1列目"
                Case 1
                    St = "2列目"
                Case Else
                    St = "n列目"
            End Select
            ' The label sits 42 px left of the column line and 18 px above its dimension line.
            Pic_bm.DrawString(St, Font, Brushes.Cyan, X1 - 42, Y3 - 18)
        Next

        ' After the loop Y2 holds the last column's 140, so this shared left extension line runs
        ' from y=75 to y=160 and covers all three dimensions.
        Pic_bm.DrawLine(Pens.Lime, X3, 75, X3, Y2 + 20)

        ' The note text depends on sw, matching the outline variant drawn above.
        If sw = 0 Then
            St = "法線直角方向の杭間隔は"
        Else
            St = "法線平行方向の杭間隔は"
        End If
        X3 = 15
        Y3 = 161
        Pic_bm.DrawString(St, Font, Brushes.Cyan, X3, Y3)

        St = "次のように入力する"
        X3 = 15
        Y3 = 180
        Pic_bm.DrawString(St, Font, Brushes.Cyan, X3, Y3)
        Font.Dispose()
        myPen.Dispose()


        Pic_gm.Invalidate()

    End Sub

End Module

End Namespace

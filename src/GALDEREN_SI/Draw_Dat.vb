' Draws annotated load diagrams for a beam onto a Graphics surface, using one of two layout slots:
' 0 for a horizontal beam and 1 for a vertical one, with the _HR routines always vertical. First,
' Draw_Kju_Scl or Draw_Kju_Scl_HR fixes the data-to-pixel mapping for a slot in the module's
' two-element arrays. Next, a MK_GALDEREN_GPow_MIN_MAX overload that takes grids sets the
' pixel-per-load scale for the same slot from the largest absolute load in GALDERENData and the
' grids. Then Draw_Kju_Data or Draw_Kju_Data_HR reads both to draw the grid rows, the beam,
' supports and a highlight for the current grid cell. The overloads that take no grids only store
' their maxima in GARDENIA_PZK_mk fields.
Namespace GALDEREN_SI
''' <summary>
''' All state is module-level and indexed by layout slot, so a slot holds one mapping at a time;
''' Draw_Kju_Scl and Draw_Kju_Scl_HR called with the same slot overwrite each other's values, and
''' the margins and arrow sizes are shared by both slots.
''' </summary>
Module Draw_Dat
    '**********************************************************
    Private cx(1), cy(1), ax As Single, ay As Single 'x,y軸の座標
    ''' <summary>
    ''' Added to every mapped x pixel, so the left end of the data range lands 50 pixels inside the
    ''' client area; each Scl call sets it again to 50.
    ''' </summary>
    Private idX As Single 'Ｘ軸用座標のオフセット数値
    ''' <summary>
    ''' Added to every mapped y pixel in the same way, so the top of the data range, y_max, lands 50
    ''' pixels below the top edge.
    ''' </summary>
    Private idY As Single 'Ｙ軸用座標のオフセット数値
    ''' <summary>
    ''' Data-space x bounds per slot; the Scl routines first set the padded beam range and then
    ''' widen whichever axis did not set the scale, so the whole inner area keeps one scale.
    ''' </summary>
    Dim x_min(1) As Double, x_max(1) As Double 'ｘ軸の最大、最小値
    ''' <summary>
    ''' y_max matters most: a data y becomes pixel Int((y_max - y) * z_scl) + idY, so larger y
    ''' values are drawn higher up the screen.
    ''' </summary>
    Dim y_min(1) As Double, y_max(1) As Double 'Ｙ軸の最大、最小値
    ''' <summary>
    ''' Pixels per data unit, shared by both axes so that beam lengths and widths keep their
    ''' proportions; a data x becomes pixel Int((x - x_min) * z_scl) + idX.
    ''' </summary>
    Private z_scl(1) As Double 'スケール値計算用（描影領域にズームをかける）
    ''' <summary>
    ''' Pixels per unit of load, set only by the grid-taking MIN_MAX overloads; a load is drawn as
    ''' its negated value times y_scl added to the axis pixel, so it does not follow z_scl.
    ''' </summary>
    Private y_scl(1) As Double '応力度表記用スケール
    ''' <summary>
    ''' Inner drawing area in pixels, the client area less the margin on each side; only the
    ''' differences max minus min are read, to size the area.
    ''' </summary>
    Private zx_min(1), zx_max(1) As Single '描影領域左上隅（画面上の座標）
    ''' <summary>
    ''' For a 600 by 400 client area these become 50 and 350, giving an inner height of 300.
    ''' </summary>
    Private zy_min(1), zy_max(1) As Single '描影領域右下隅（画面上の座標）
    ''' <summary>
    ''' Module-level pens are created once and reused by every call; this one draws the Grid2 arrows
    ''' in Draw_Kju_Data.
    ''' </summary>
    Private BPen1 As New Pen(Color.OrangeRed, 2) '規定値表示（力）
    ''' <summary>
    ''' Used for the arc drawn for every nonzero Grid2 cell 2 value.
    ''' </summary>
    Private BPen2 As New Pen(Color.Red, 2) '規定値表示(モーメント)
    ''' <summary>
    ''' Used for the highlighted Grid2 arrow or arc when n2 is 1 or 2.
    ''' </summary>
    Private BPen3 As New Pen(Color.Cyan, 2) '作用値表示（モーメント）
    '
    '========================================================================================
    '横桁（プレートガーター）図面タイトル等の初期設定処理
    '========================================================================================
    Public Sub Draw_Kju_Scl(ByVal Pic_gm As PictureBox, ByVal Leng As Double, ByVal sw1 As Integer)
        ' These are Integer, so both spans are rounded: with Leng 10.6 the x span 14.6 becomes 15,
        ' z_scl is 500 / 15 ≈ 33.3 on a 600-pixel-wide box, and after recentring x runs from -2.2
        ' to 12.8.
        Dim xmin As Integer, xmax As Integer, xwid As Integer
        Dim ymin As Integer, ymax As Integer, yheight As Integer

        ' ax is the half-width and ay the length, in pixels, of every arrowhead drawn later; the
        ' values are set here because both Scl routines share these fields.
        ax = 2 : ay = 5 : idX = 50 : idY = 50
        ' For a 600 by 400 client area the inner area runs from x 50 to 550 and y 50 to 350.
        zx_min(sw1) = Pic_gm.ClientRectangle.Left + idX
        zx_max(sw1) = Pic_gm.ClientRectangle.Width - idX
        zy_min(sw1) = Pic_gm.ClientRectangle.Top + idY
        zy_max(sw1) = Pic_gm.ClientRectangle.Height - idY
        ' cx and cy are the client-area centre; the drawing routines place dimension lines
        ' relative to them and use cx*2 and cy*2 as the full width and height.
        cx(sw1) = Pic_gm.ClientRectangle.Width / 2
        cy(sw1) = Pic_gm.ClientRectangle.Height / 2
        '
        If sw1 = 0 Then
            ' Horizontal layout: the beam spans x from 0 to Leng with 2 units of margin on each
            ' side, and y gets a nominal ±1, so the scale comes from the width alone.
            x_min(sw1) = -2
            x_max(sw1) = Leng + 2
            y_min(sw1) = -1
            y_max(sw1) = 1
            xmin = zx_max(sw1) - zx_min(sw1) : xmax = x_max(sw1) - x_min(sw1)
            ymin = zy_max(sw1) - zy_min(sw1) : ymax = y_max(sw1) - y_min(sw1)
            ' Width 600 and Leng 10 give 500 / 14 ≈ 35.7 pixels per unit.
            z_scl(sw1) = xmin / xmax
        Else
            ' Vertical layout mirrors the horizontal one: the beam runs along y from 0 to Leng
            ' with 2 units of margin, and the height sets the scale.
            x_min(sw1) = -1
            x_max(sw1) = 1
            y_min(sw1) = -2
            y_max(sw1) = Leng + 2
            xmin = zx_max(sw1) - zx_min(sw1) : xmax = x_max(sw1) - x_min(sw1)
            ymin = zy_max(sw1) - zy_min(sw1) : ymax = y_max(sw1) - y_min(sw1)
            z_scl(sw1) = ymin / ymax
        End If
        Dim xMid As Double 'データ上の図面の構成n要素の中心座標
        Dim yMid As Double 'データ上の中心座標
        ' Recentring keeps each midpoint and stretches both ranges to span the inner area at
        ' z_scl; in the 600 by 400, Leng 10 example y becomes ±4.2, so y 0 maps to about Int(4.2 *
        ' 35.7) + 50 = 200, the vertical centre, while x stays -2 to 12.
        xMid = (x_max(sw1) + x_min(sw1)) / 2
        yMid = (y_max(sw1) + y_min(sw1)) / 2
        x_max(sw1) = xMid + xmin / z_scl(sw1) / 2
        x_min(sw1) = xMid - xmin / z_scl(sw1) / 2
        y_max(sw1) = yMid + ymin / z_scl(sw1) / 2
        y_min(sw1) = yMid - ymin / z_scl(sw1) / 2
    End Sub
    '========================================================================================
    '横桁最大・最小値設定
    '========================================================================================
    Public Sub MK_GALDEREN_GPow_MIN_MAX(ByVal sw() As Integer)
        ' Stores the longest enabled dimension in GARDENIA_PZK_mk.dpx_max and the largest absolute
        ' Pk, Qi or Qj of the enabled sets in dpy_max. sw must have at least four elements. sw(0)
        ' and sw(2) switch on the GPos_H sets of jbk(0) and jbk(1), and sw(1) and sw(3) the GPos_V
        ' sets. sw(0) also enables the height Jobu_Up_z - K_TopPos, sw(1) enables B_Widths, and
        ' sw(2) or sw(3) enables B_Length. With every flag 0 both results stay 0.
        Dim i As Integer, j As Integer, n As Integer
        Dim npk As Integer, npi As Integer, nmk As Integer
        Dim pmax As Double, lmax As Double

        '寸法・変位
        pmax = 0 : lmax = 0
        ' A candidate replaces lmax only when it is larger, so the result is the largest enabled
        ' length, and a height that is zero or negative never rises above the starting 0.
        If sw(0) <> 0 Then If lmax < GALDERENData.khn.Jobu_Up_z - GALDERENData.khn.K_TopPos Then lmax = GALDERENData.khn.Jobu_Up_z - GALDERENData.khn.K_TopPos
        If sw(1) <> 0 Then If lmax < GALDERENData.khn.B_Widths Then lmax = GALDERENData.khn.B_Widths
        If (sw(2) <> 0) Or (sw(3) <> 0) Then If lmax < GALDERENData.khn.B_Length Then lmax = GALDERENData.khn.B_Length

        For n = 0 To 1
            If sw(n * 2 + 1) <> 0 Then
                ' GPos_V is read at 13 positions, 0 to 12, and GPos_H below at 14, 0 to 13, so
                ' both arrays must have at least that many entries for each jbk.
                For j = 0 To 12
                    'npk:[K線形要素]の分割数
                    npk = GALDERENData.jbk(n).GPos_V(j).npS - 1
                    '分割したS線形要素ごとのP値(,Mk値)
                    For i = 0 To npk
                        If pmax < Math.Abs(GALDERENData.jbk(n).GPos_V(j).Pk(i)) Then pmax = Math.Abs(GALDERENData.jbk(n).GPos_V(j).Pk(i))
                    Next
                    ' Pk is bounded by npS but Qi and Qj by npT, so the two counts are used
                    ' separately; a count of 0 gives an upper bound of -1 and skips that loop.
                    npi = GALDERENData.jbk(n).GPos_V(j).npT - 1
                    For i = 0 To npi
                        If pmax < Math.Abs(GALDERENData.jbk(n).GPos_V(j).Qi(i)) Then pmax = Math.Abs(GALDERENData.jbk(n).GPos_V(j).Qi(i))
                        If pmax < Math.Abs(GALDERENData.jbk(n).GPos_V(j).Qj(i)) Then pmax = Math.Abs(GALDERENData.jbk(n).GPos_V(j).Qj(i))
                    Next
                Next
            End If

            If sw(n * 2 + 0) <> 0 Then
                ' Same scan as above for the GPos_H entries, over one more position.
                For j = 0 To 13
                    'npk:[K線形要素]の分割数
                    npk = GALDERENData.jbk(n).GPos_H(j).npS - 1
                    '分割したS線形要素ごとのP値(,Mk値)
                    For i = 0 To npk
                        If pmax < Math.Abs(GALDERENData.jbk(n).GPos_H(j).Pk(i)) Then pmax = Math.Abs(GALDERENData.jbk(n).GPos_H(j).Pk(i))
                    Next
                    npi = GALDERENData.jbk(n).GPos_H(j).npT - 1
                    For i = 0 To npi
                        If pmax < Math.Abs(GALDERENData.jbk(n).GPos_H(j).Qi(i)) Then pmax = Math.Abs(GALDERENData.jbk(n).GPos_H(j).Qi(i))
                        If pmax < Math.Abs(GALDERENData.jbk(n).GPos_H(j).Qj(i)) Then pmax = Math.Abs(GALDERENData.jbk(n).GPos_H(j).Qj(i))
                    Next
                Next
            End If
        Next
        ' Both fields are overwritten on every call, with 0 when no flag is set or all read values
        ' are 0.
        GARDENIA_PZK_mk.dpx_max = lmax
        GARDENIA_PZK_mk.dpy_max = pmax
    End Sub

    ''' <summary>
    ''' Sets y_scl(sw1) from the largest absolute load among listed stored entries and the rows of
    ''' both grids. sw1 0 scans GPos_V entries listed in HCm(n).Cmb10_v and any other value scans
    ''' GPos_H entries listed in HCm(n).Cmb10_h, for both jbk sets. Entry Index of set sw2 is left
    ''' out, so for that entry the grids alone supply the values. Unlike the first overload, Mk
    ''' values are compared too.
    ''' </summary>
    Public Sub MK_GALDEREN_GPow_MIN_MAX(ByVal sw1 As Integer, ByVal sw2 As Integer, ByVal Index As Integer, ByVal Grid1 As GARDENIA_GRID, ByVal Grid2 As GARDENIA_GRID)
        Dim pmax As Double
        Dim i As Integer, j As Integer, n As Integer
        Dim nmaxPK As Integer, nmaxQI As Integer

        pmax = 0
        ' Both n values run the same scan on their own jbk(n) and HCm(n); the sw1 branches differ
        ' in array and list count, CmbNm10(1) for GPos_V and CmbNm10(0) for GPos_H.
        For n = 0 To 1
            If sw1 = 0 Then
                If n = 0 Then
                    ' CmbNm10(1) is the count of listed entries, and each Cmb10_v(i) is an index
                    ' into GPos_V, so the scan reads only the positions named in the list.
                    nmaxPK = HCm(n).CmbNm10(1) - 1
                    '
                    For i = 0 To nmaxPK
                        ' Or makes the skip apply only when both match: with Index 2 and sw2 1,
                        ' entry 2 is still read for n 0 and skipped only for n 1.
                        If i <> Index Or n <> sw2 Then
                            ' nmaxQI is reused as the bound for Pk and Mk, from npS, and then for
                            ' Qi and Qj, from npT.
                            nmaxQI = GALDERENData.jbk(n).GPos_V(HCm(n).Cmb10_v(i)).npS - 1
                            For j = 0 To nmaxQI
                                If pmax < Math.Abs(GALDERENData.jbk(n).GPos_V(HCm(n).Cmb10_v(i)).Pk(j)) Then pmax = Math.Abs(GALDERENData.jbk(n).GPos_V(HCm(n).Cmb10_v(i)).Pk(j))
                                If pmax < Math.Abs(GALDERENData.jbk(n).GPos_V(HCm(n).Cmb10_v(i)).Mk(j)) Then pmax = Math.Abs(GALDERENData.jbk(n).GPos_V(HCm(n).Cmb10_v(i)).Mk(j))
                            Next
                            '
                            nmaxQI = GALDERENData.jbk(n).GPos_V(HCm(n).Cmb10_v(i)).npT - 1
                            For j = 0 To nmaxQI
                                If pmax < Math.Abs(GALDERENData.jbk(n).GPos_V(HCm(n).Cmb10_v(i)).Qi(j)) Then pmax = Math.Abs(GALDERENData.jbk(n).GPos_V(HCm(n).Cmb10_v(i)).Qi(j))
                                If pmax < Math.Abs(GALDERENData.jbk(n).GPos_V(HCm(n).Cmb10_v(i)).Qj(j)) Then pmax = Math.Abs(GALDERENData.jbk(n).GPos_V(HCm(n).Cmb10_v(i)).Qj(j))
                            Next
                        End If
                    Next
                Else
                    nmaxPK = HCm(n).CmbNm10(1) - 1
                    '
                    For i = 0 To nmaxPK
                        If i <> Index Or n <> sw2 Then
                            nmaxQI = GALDERENData.jbk(n).GPos_V(HCm(n).Cmb10_v(i)).npS - 1
                            For j = 0 To nmaxQI
                                If pmax < Math.Abs(GALDERENData.jbk(n).GPos_V(HCm(n).Cmb10_v(i)).Pk(j)) Then pmax = Math.Abs(GALDERENData.jbk(n).GPos_V(HCm(n).Cmb10_v(i)).Pk(j))
                                If pmax < Math.Abs(GALDERENData.jbk(n).GPos_V(HCm(n).Cmb10_v(i)).Mk(j)) Then pmax = Math.Abs(GALDERENData.jbk(n).GPos_V(HCm(n).Cmb10_v(i)).Mk(j))
                            Next
                            '
                            nmaxQI = GALDERENData.jbk(n).GPos_V(HCm(n).Cmb10_v(i)).npT - 1
                            For j = 0 To nmaxQI
                                If pmax < Math.Abs(GALDERENData.jbk(n).GPos_V(HCm(n).Cmb10_v(i)).Qi(j)) Then pmax = Math.Abs(GALDERENData.jbk(n).GPos_V(HCm(n).Cmb10_v(i)).Qi(j))
                                If pmax < Math.Abs(GALDERENData.jbk(n).GPos_V(HCm(n).Cmb10_v(i)).Qj(j)) Then pmax = Math.Abs(GALDERENData.jbk(n).GPos_V(HCm(n).Cmb10_v(i)).Qj(j))
                            Next
                        End If
                    Next
                End If
            Else
                If n = 0 Then
                    ' Any nonzero sw1 reads the horizontal lists, counted by CmbNm10(0) and
                    ' indexed through Cmb10_h.
                    nmaxPK = HCm(n).CmbNm10(0) - 1
                    '
                    For i = 0 To nmaxPK
                        If i <> Index Or n <> sw2 Then
                            nmaxQI = GALDERENData.jbk(n).GPos_H(HCm(n).Cmb10_h(i)).npS - 1
                            For j = 0 To nmaxQI
                                If pmax < Math.Abs(GALDERENData.jbk(n).GPos_H(HCm(n).Cmb10_h(i)).Pk(j)) Then pmax = Math.Abs(GALDERENData.jbk(n).GPos_H(HCm(n).Cmb10_h(i)).Pk(j))
                                If pmax < Math.Abs(GALDERENData.jbk(n).GPos_H(HCm(n).Cmb10_h(i)).Mk(j)) Then pmax = Math.Abs(GALDERENData.jbk(n).GPos_H(HCm(n).Cmb10_h(i)).Mk(j))
                            Next
                            '
                            nmaxQI = GALDERENData.jbk(n).GPos_H(HCm(n).Cmb10_h(i)).npT - 1
                            For j = 0 To nmaxQI
                                If pmax < Math.Abs(GALDERENData.jbk(n).GPos_H(HCm(n).Cmb10_h(i)).Qi(j)) Then pmax = Math.Abs(GALDERENData.jbk(n).GPos_H(HCm(n).Cmb10_h(i)).Qi(j))
                                If pmax < Math.Abs(GALDERENData.jbk(n).GPos_H(HCm(n).Cmb10_h(i)).Qj(j)) Then pmax = Math.Abs(GALDERENData.jbk(n).GPos_H(HCm(n).Cmb10_h(i)).Qj(j))
                            Next
                        End If
                    Next
                Else
                    nmaxPK = HCm(n).CmbNm10(0) - 1
                    '
                    For i = 0 To nmaxPK
                        If i <> Index Or n <> sw2 Then
                            nmaxQI = GALDERENData.jbk(n).GPos_H(HCm(n).Cmb10_h(i)).npS - 1
                            For j = 0 To nmaxQI
                                If pmax < Math.Abs(GALDERENData.jbk(n).GPos_H(HCm(n).Cmb10_h(i)).Pk(j)) Then pmax = Math.Abs(GALDERENData.jbk(n).GPos_H(HCm(n).Cmb10_h(i)).Pk(j))
                                If pmax < Math.Abs(GALDERENData.jbk(n).GPos_H(HCm(n).Cmb10_h(i)).Mk(j)) Then pmax = Math.Abs(GALDERENData.jbk(n).GPos_H(HCm(n).Cmb10_h(i)).Mk(j))
                            Next
                            '
                            nmaxQI = GALDERENData.jbk(n).GPos_H(HCm(n).Cmb10_h(i)).npT - 1
                            For j = 0 To nmaxQI
                                If pmax < Math.Abs(GALDERENData.jbk(n).GPos_H(HCm(n).Cmb10_h(i)).Qi(j)) Then pmax = Math.Abs(GALDERENData.jbk(n).GPos_H(HCm(n).Cmb10_h(i)).Qi(j))
                                If pmax < Math.Abs(GALDERENData.jbk(n).GPos_H(HCm(n).Cmb10_h(i)).Qj(j)) Then pmax = Math.Abs(GALDERENData.jbk(n).GPos_H(HCm(n).Cmb10_h(i)).Qj(j))
                            Next
                        End If
                    Next
                End If
            End If
        Next

        ' Rows are read until the first one with any listed cell empty, and later rows are ignored
        ' even if filled. Val gives 0 for text that does not begin with a number, so such a cell
        ' cannot raise pmax.
        For i = 0 To Grid1.Rows.Count - 1
            If Grid1.Rows(i).Cells(0).Value = "" Or Grid1.Rows(i).Cells(1).Value = "" Or Grid1.Rows(i).Cells(2).Value = "" Or Grid1.Rows(i).Cells(3).Value = "" Then Exit For
            ' Cells 1 and 3 hold the two load values of a Grid1 row; cells 0 and 2 are positions
            ' and take no part in the maximum.
            If pmax < Math.Abs(Val(Grid1.Rows(i).Cells(1).Value)) Then pmax = Math.Abs(Val(Grid1.Rows(i).Cells(1).Value))
            If pmax < Math.Abs(Val(Grid1.Rows(i).Cells(3).Value)) Then pmax = Math.Abs(Val(Grid1.Rows(i).Cells(3).Value))
        Next

        For i = 0 To Grid2.Rows.Count - 1
            ' Grid2 rows need three cells; cells 1 and 2 are the values Draw_Kju_Data draws as an
            ' arrow and as an arc, and both count toward the same pmax.
            If Grid2.Rows(i).Cells(0).Value = "" Or Grid2.Rows(i).Cells(1).Value = "" Or Grid2.Rows(i).Cells(2).Value = "" Then Exit For
            If pmax < Math.Abs(Val(Grid2.Rows(i).Cells(1).Value)) Then pmax = Math.Abs(Val(Grid2.Rows(i).Cells(1).Value))
            If pmax < Math.Abs(Val(Grid2.Rows(i).Cells(2).Value)) Then pmax = Math.Abs(Val(Grid2.Rows(i).Cells(2).Value))
        Next
        ' The scale caps the largest load at 120 pixels horizontally or 200 vertically, with a
        ' fixed scale below each threshold; the branches meet at the threshold, 120 / 40 = 3 and
        ' 200 / 50 = 4. With pmax 80 horizontally, y_scl is 1.5 and a load of 80 reaches 120
        ' pixels from the axis.
        If sw1 = 0 Then
            If pmax > 40 Then
                y_scl(sw1) = 120 / (pmax * 1)
            Else
                y_scl(sw1) = 3
            End If

        Else
            If pmax > 50 Then
                y_scl(sw1) = 200 / (pmax * 1)
            Else
                y_scl(sw1) = 4
            End If
        End If
    End Sub
    '
    '**********************************************************
    '**********************************************************
    '                  GALDEREN 横桁断面照査用データ図
    '**********************************************************
    Public Sub Draw_Kju_Data(ByVal Pic_gm As PictureBox _
                             , ByVal Pic_bm As Graphics _
                             , ByVal Leng As Double _
                             , ByVal Wdth As Double _
                             , ByVal sw1 As Integer _
                             , ByVal Grid1 As GARDENIA_GRID _
                             , ByVal Grid2 As GARDENIA_GRID _
                             , ByVal Cmb As ComboBox _
                             , ByVal p As Integer _
                             , ByVal Index As Integer _
                             , ByVal n1 As Integer _
                             , ByVal n2 As Integer)
        ' Redraws one beam diagram into Pic_bm and asks Pic_gm to repaint. p picks the direction
        ' title and the pile drawing; sw1 0 lays the beam out horizontally, 1 vertically with a
        ' deck outline of width Wdth. Draw_Kju_Scl and the grid overload of MK_GALDEREN_GPow_MIN_MAX
        ' must have run for the same sw1.
        Dim x0 As Double, x1 As Double, x2 As Double, x3 As Double
        ' Single and Double locals hold mapped pixels and data values; zx1 and zy1 are also reused
        ' below as arc offsets, so they are recomputed before any later use as coordinates.
        Dim y0 As Double, y1 As Double, y2 As Double, y3 As Double
        Dim n As Integer, n0 As Integer
        Dim w As Single, w1 As Single, w2 As Single, w3 As Single, w4 As Single, w5 As Single
        Dim zx0 As Single, zy0 As Single, zx1 As Single, zy1 As Single
        Dim zx2 As Single, zy2 As Single
        ' Point stores integers, so the Single pixel values are rounded when copied in; the four
        ' corners of one Grid1 row are gathered here for the fill.
        Dim pts(3) As Point '多角形の座標群を持つ配列
        '
        ''枠内クリア・タイトル表示
        Pic_bm.Clear(Color.Black)
        ' The title prefix is chosen before the combo check but is drawn only when the combo has
        ' items.
        If p = 0 Then
            Moji = "法線直角方向－"
        Else
            Moji = "法線平行方向－"
        End If
        ' With an empty combo the surface stays plain black and nothing else is drawn.
        If Cmb.Items.Count = 0 Then
            Pic_gm.Invalidate()
            Return
        End If
        Moji = Moji & Cmb.Text
        Pic_bm.DrawString(Moji, obFnt5, Brushes.White, 4, 4)

        ' With Leng 0 only the title is drawn, and the rest is skipped.
        If Leng = 0 Then
            Pic_gm.Invalidate()
            Return
        End If
        ' Draws the direction sign. In the horizontal layout it is a 20-pixel arrow at the left
        ' edge pointing right along cy. In the vertical layout it is at the bottom centre pointing
        ' up. ax and ay set the half-width and length of its head.
        If sw1 = 0 Then
            Moji = "梁"
            Pic_bm.DrawString(Moji, obFnt2, Brushes.White, 20, cy(sw1) - 18)
            Pic_bm.DrawLine(Pens.White, 20, cy(sw1), 40, cy(sw1))
            Pic_bm.DrawLine(Pens.White, 40, cy(sw1), 40 - ay, cy(sw1) - ax)
            Pic_bm.DrawLine(Pens.White, 40, cy(sw1), 40 - ay, cy(sw1) + ax)
            Moji = "＋"
            Moji = "－"
        Else
            Moji = "梁"
            Pic_bm.DrawString(Moji, obFnt2, Brushes.White, cx(sw1) - 20, cy(sw1) * 2 - 35)
            Pic_bm.DrawLine(Pens.White, cx(sw1), cy(sw1) * 2 - 20, cx(sw1), cy(sw1) * 2 - 40)
            Pic_bm.DrawLine(Pens.White, cx(sw1), cy(sw1) * 2 - 40, cx(sw1) - ax, cy(sw1) * 2 - 40 + ay)
            Pic_bm.DrawLine(Pens.White, cx(sw1), cy(sw1) * 2 - 40, cx(sw1) + ax, cy(sw1) * 2 - 40 + ay)
            Moji = "＋"
            Moji = "－"
        End If

        '表１入力値用
        For n = 0 To Grid1.RowCount - 1
            ' Only a row with all four cells empty ends the loop, so a partly filled row is still
            ' drawn, with Val turning its empty cells into 0.
            If Grid1.Rows(n).Cells(0).Value = "" And Grid1.Rows(n).Cells(1).Value = "" And Grid1.Rows(n).Cells(2).Value = "" And Grid1.Rows(n).Cells(3).Value = "" Then Exit For

            If sw1 = 0 Then
                ' The row becomes a quadrilateral: axis at cell 0, load at cell 0, load at cell 2,
                ' axis at cell 2. Loads are negated before scaling, so a positive value ends above
                ' the axis; with y_scl 3 a value of 10 sits 30 pixels above the axis pixel
                ' Int(y_max * z_scl) + idY.
                x1 = Val(Grid1.Rows(n).Cells(0).Value) : y1 = 0 : x2 = Val(Grid1.Rows(n).Cells(0).Value) : y2 = Val(Grid1.Rows(n).Cells(1).Value) * -1
                zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
                zx1 = Int((x2 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = y2 * y_scl(sw1) + Int(y_max(sw1) * z_scl(sw1)) + idY
                pts(0).X = zx0 : pts(0).Y = zy0
                pts(1).X = zx1 : pts(1).Y = zy1
                Pic_bm.DrawLine(Pens.Orange, zx0, zy0, zx1, zy1)
                ' The end of the first edge becomes the start of the edge leading to the second
                ' load value.
                zx0 = zx1 : zy0 = zy1
                x2 = Val(Grid1.Rows(n).Cells(2).Value) : y2 = Val(Grid1.Rows(n).Cells(3).Value) * -1
                zx1 = Int((x2 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = y2 * y_scl(sw1) + Int(y_max(sw1) * z_scl(sw1)) + idY
                Pic_bm.DrawLine(Pens.Orange, zx0, zy0, zx1, zy1)
                x1 = Val(Grid1.Rows(n).Cells(2).Value) : y1 = 0 : x2 = Val(Grid1.Rows(n).Cells(2).Value) : y2 = Val(Grid1.Rows(n).Cells(3).Value) * -1
                zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
                zx1 = Int((x2 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = y2 * y_scl(sw1) + Int(y_max(sw1) * z_scl(sw1)) + idY
                pts(2).X = zx1 : pts(2).Y = zy1
                pts(3).X = zx0 : pts(3).Y = zy0
                Pic_bm.DrawLine(Pens.Orange, zx0, zy0, zx1, zy1)
                ' The fill covers the edges drawn just before it, so three outline edges are drawn
                ' again on top; the axis side is left to the white beam line drawn after both
                ' loops.
                Pic_bm.FillPolygon(Brushes.Gold, pts)
                Pic_bm.DrawLine(Pens.Orange, pts(0).X, pts(0).Y, pts(1).X, pts(1).Y)
                Pic_bm.DrawLine(Pens.Orange, pts(1).X, pts(1).Y, pts(2).X, pts(2).Y)
                Pic_bm.DrawLine(Pens.Orange, pts(2).X, pts(2).Y, pts(3).X, pts(3).Y)

            Else
                ' The vertical layout swaps the roles: position cells give y, and loads give a
                ' horizontal offset from the axis x 0, negated so positive values go to the left
                ' of it.
                y1 = Val(Grid1.Rows(n).Cells(0).Value) : x1 = 0 : y2 = Val(Grid1.Rows(n).Cells(0).Value) : x2 = Val(Grid1.Rows(n).Cells(1).Value) * -1
                zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
                zx1 = x2 * y_scl(sw1) + Int((0 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY
                pts(0).X = zx0 : pts(0).Y = zy0
                pts(1).X = zx1 : pts(1).Y = zy1
                Pic_bm.DrawLine(Pens.Orange, zx0, zy0, zx1, zy1)
                zx0 = zx1 : zy0 = zy1
                y2 = Val(Grid1.Rows(n).Cells(2).Value) : x2 = Val(Grid1.Rows(n).Cells(3).Value) * -1
                zx1 = x2 * y_scl(sw1) + Int((0 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY
                Pic_bm.DrawLine(Pens.Orange, zx0, zy0, zx1, zy1)
                y1 = Val(Grid1.Rows(n).Cells(2).Value) : x1 = 0 : y2 = Val(Grid1.Rows(n).Cells(2).Value) : x2 = Val(Grid1.Rows(n).Cells(3).Value) * -1
                zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
                zx1 = x2 * y_scl(sw1) + Int((0 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY
                pts(2).X = zx1 : pts(2).Y = zy1
                pts(3).X = zx0 : pts(3).Y = zy0
                Pic_bm.DrawLine(Pens.Orange, zx0, zy0, zx1, zy1)
                Pic_bm.FillPolygon(Brushes.Gold, pts)
                Pic_bm.DrawLine(Pens.Orange, pts(0).X, pts(0).Y, pts(1).X, pts(1).Y)
                Pic_bm.DrawLine(Pens.Orange, pts(1).X, pts(1).Y, pts(2).X, pts(2).Y)
                Pic_bm.DrawLine(Pens.Orange, pts(2).X, pts(2).Y, pts(3).X, pts(3).Y)
            End If

        Next

        '断面図表示・表2
        For n = 0 To Grid2.RowCount - 1
            ' Grid2 rows end only when cells 0 to 2 are all empty. For each row, the cell 2 value
            ' is drawn first as an arc and the cell 1 value then as an arrow, both at the cell 0
            ' position on the axis.
            If Grid2.Rows(n).Cells(0).Value = "" And Grid2.Rows(n).Cells(1).Value = "" And Grid2.Rows(n).Cells(2).Value = "" Then Exit For
            If sw1 = 0 Then
                x1 = Val(Grid2.Rows(n).Cells(0).Value) : y1 = 0 : x2 = Val(Grid2.Rows(n).Cells(0).Value) : y2 = Val(Grid2.Rows(n).Cells(2).Value) * -1
                zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
                zx1 = Int((x2 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = y2 * y_scl(sw1) + Int(y_max(sw1) * z_scl(sw1)) + idY
                ' The arc has radius 30 around the axis point, starting at 120 degrees and
                ' sweeping 300, so it ends at 60 degrees; GDI+ measures these angles clockwise on
                ' a screen whose y grows downward.
                If (y2 <> 0) Then
                    Pic_bm.DrawArc(BPen2, zx0 - 30, zy0 - 30, 60, 60, 120, 300)
                    ' zx1 and zy1 become offsets: 30·cos 30° ≈ 26 and 30·sin 30° = 15. The point
                    ' (zx0 + 15, zy0 + 26) is the arc end at 60 degrees and takes the head for a
                    ' positive value (y2 < 0). The point (zx0 - 15, zy0 + 26) is the start at 120
                    ' degrees, used for a negative value. A zero value draws no arc.
                    zx1 = 30 * Math.Cos(Math.PI / 6)
                    zy1 = 30 * Math.Sin(Math.PI / 6)

                    If y2 < 0 Then
                        Pic_bm.DrawLine(BPen2, zx0 + zy1, zy0 + zx1, zx0 + zy1 + ay, zy0 + zx1)
                        Pic_bm.DrawLine(BPen2, zx0 + zy1, zy0 + zx1, zx0 + zy1 + ax, zy0 + zx1 - ay)
                    ElseIf y2 > 0 Then
                        Pic_bm.DrawLine(BPen2, zx0 - zy1, zy0 + zx1, zx0 - zy1 - ay, zy0 + zx1)
                        Pic_bm.DrawLine(BPen2, zx0 - zy1, zy0 + zx1, zx0 - zy1 - ax, zy0 + zx1 - ay)
                    End If
                End If

                ' Both points are computed again for the cell 1 value, because the arc code reused
                ' zx1 and zy1.
                x1 = Val(Grid2.Rows(n).Cells(0).Value) : y1 = 0 : x2 = Val(Grid2.Rows(n).Cells(0).Value) : y2 = Val(Grid2.Rows(n).Cells(1).Value) * -1
                zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
                zx1 = Int((x2 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = y2 * y_scl(sw1) + Int(y_max(sw1) * z_scl(sw1)) + idY

                ' The arrowhead tip sits on the axis with its wings on the shaft side, so the
                ' arrow always points at the beam; for a negative value (y2 > 0) the shaft runs
                ' below and the wings sit at zy0 + ay.
                If (y2 <> 0) Then
                    Pic_bm.DrawLine(BPen1, zx0, zy0, zx1, zy1)
                    '
                    If y2 > 0 Then
                        Pic_bm.DrawLine(BPen1, zx0, zy0, zx0 + ax, zy0 + ay)
                        Pic_bm.DrawLine(BPen1, zx0, zy0, zx0 - ax, zy0 + ay)
                    ElseIf y2 < 0 Then
                        Pic_bm.DrawLine(BPen1, zx0, zy0, zx0 + ax, zy0 - ay)
                        Pic_bm.DrawLine(BPen1, zx0, zy0, zx0 - ax, zy0 - ay)
                    End If
                End If
            Else
                y1 = Val(Grid2.Rows(n).Cells(0).Value) : x1 = 0 : y2 = Val(Grid2.Rows(n).Cells(0).Value) : x2 = Val(Grid2.Rows(n).Cells(2).Value) * -1
                zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
                zx1 = x2 * y_scl(sw1) + Int((0 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY
                ' The vertical arc starts at 30 degrees and ends at 330; with the same offsets,
                ' (zx0 + 26, zy0 + 15) is its start, used for x2 > 0, and (zx0 + 26, zy0 - 15) its
                ' end, used for x2 < 0.
                If (x2 <> 0) Then
                    Pic_bm.DrawArc(BPen2, zx0 - 30, zy0 - 30, 60, 60, 30, 300)
                    zx1 = 30 * Math.Cos(Math.PI / 6)
                    zy1 = 30 * Math.Sin(Math.PI / 6)

                    If x2 > 0 Then
                        Pic_bm.DrawLine(BPen2, zx0 + zx1, zy0 + zy1, zx0 + zx1, zy0 + zy1 + ay)
                        Pic_bm.DrawLine(BPen2, zx0 + zx1, zy0 + zy1, zx0 + zx1 - ay, zy0 + zy1 + ax)
                    ElseIf x2 < 0 Then
                        Pic_bm.DrawLine(BPen2, zx0 + zx1, zy0 - zy1, zx0 + zx1, zy0 - zy1 - ay)
                        Pic_bm.DrawLine(BPen2, zx0 + zx1, zy0 - zy1, zx0 + zx1 - ay, zy0 - zy1 - ax)
                    End If
                End If
                y1 = Val(Grid2.Rows(n).Cells(0).Value) : x1 = 0 : y2 = Val(Grid2.Rows(n).Cells(0).Value) : x2 = Val(Grid2.Rows(n).Cells(1).Value) * -1
                zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
                zx1 = x2 * y_scl(sw1) + Int((0 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY

                ' The same arrowhead rule, turned sideways: the tip is on the axis, and the wings
                ' are at zx0 + ay when the shaft runs right (x2 > 0) and at zx0 - ay when it runs
                ' left.
                If (x2 <> 0) Then
                    Pic_bm.DrawLine(BPen1, zx0, zy0, zx1, zy1)
                    If x2 > 0 Then
                        Pic_bm.DrawLine(BPen1, zx0, zy0, zx0 + ay, zy0 + ax)
                        Pic_bm.DrawLine(BPen1, zx0, zy0, zx0 + ay, zy0 - ax)
                    ElseIf x2 < 0 Then
                        Pic_bm.DrawLine(BPen1, zx0, zy0, zx0 - ay, zy0 + ax)
                        Pic_bm.DrawLine(BPen1, zx0, zy0, zx0 - ay, zy0 - ax)
                    End If
                End If
            End If
        Next

        '表示0寸法・位置・ラベル表示
        If sw1 = 0 Then
            ' The beam line from 0 to Leng on the axis is drawn after the load fills, so it stays
            ' visible on top of them.
            x1 = 0 : y1 = 0 : x2 = Leng : y2 = 0
            zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
            zx1 = Int((x2 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY
            Pic_bm.DrawLine(Pens.White, zx0, zy0, zx1, zy1)

            Moji = "左側"
            ' Len of the two-character label times 14, plus 5, gives 33 pixels, moving the left
            ' label so it ends before the line starts.
            Pic_bm.DrawString(Moji, obFnt1, Brushes.White, zx0 - (Len(Moji) * 14) - 5, zy0 - 5)
            Moji = "右側"
            Pic_bm.DrawString(Moji, obFnt1, Brushes.White, zx1 + 3, zy1 - 5)

            ' p also picks the support set: KuiNum(0) markers at HK(0).KuiPos for p 0, KuiNum(1)
            ' markers at HK(1).KuiPos otherwise. Each marker is a triangle with its apex on the
            ' axis and two 50-pixel legs below it. The p 0 triangles are 20 pixels wide and 17
            ' high, the others 12 by 10.
            If p = 0 Then
                For n = 0 To GALDERENData.khn.KuiNum(0) - 1
                    x0 = GALDERENData.khn.HK(0).KuiPos(n) : y0 = 0
                    zx0 = Int((x0 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y0) * z_scl(sw1)) + idY
                    Pic_bm.DrawLine(Pens.White, zx0, zy0, zx0 - 10, zy0 + 17) '主桁直角方向の辺を描画
                    Pic_bm.DrawLine(Pens.White, zx0, zy0, zx0 + 10, zy0 + 17) '主桁直角方向の辺を描画
                    Pic_bm.DrawLine(Pens.White, zx0 - 10, zy0 + 17, zx0 + 10, zy0 + 17)
                    Pic_bm.DrawLine(Pens.White, zx0 - 10, zy0 + 17, zx0 - 10, zy0 + 17 + 50)
                    Pic_bm.DrawLine(Pens.White, zx0 + 10, zy0 + 17, zx0 + 10, zy0 + 17 + 50)
                Next
            Else
                For n = 0 To GALDERENData.khn.KuiNum(1) - 1
                    x0 = GALDERENData.khn.HK(1).KuiPos(n) : y0 = 0
                    zx0 = Int((x0 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y0) * z_scl(sw1)) + idY
                    Pic_bm.DrawLine(Pens.White, zx0, zy0, zx0 - 6, zy0 + 10) '主桁直角方向の辺を描画
                    Pic_bm.DrawLine(Pens.White, zx0, zy0, zx0 + 6, zy0 + 10) '主桁直角方向の辺を描画
                    Pic_bm.DrawLine(Pens.White, zx0 - 6, zy0 + 10, zx0 + 6, zy0 + 10) ';上辺を描画
                    Pic_bm.DrawLine(Pens.White, zx0 - 6, zy0 + 10, zx0 - 6, zy0 + 10 + 50) '上辺を描画
                    Pic_bm.DrawLine(Pens.White, zx0 + 6, zy0 + 10, zx0 + 6, zy0 + 10 + 50) '上辺を描画
                Next
            End If
        Else
            ' The vertical beam runs along x 0 from y 0 at the bottom to Leng at the top.
            x1 = 0 : y1 = 0 : x2 = 0 : y2 = Leng
            zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
            zx1 = Int((x2 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY
            Pic_bm.DrawLine(Pens.White, zx0, zy0, zx1, zy1)

            Moji = "下限"
            Pic_bm.DrawString(Moji, obFnt1, Brushes.White, zx0 - 14, zy0 + 2)
            Moji = "上限"
            Pic_bm.DrawString(Moji, obFnt1, Brushes.White, zx1 - 14, zy1 - 14)

            ' The outline rectangle starts at the top of the beam line and spans the beam length
            ' downward and Wdth across; both sizes pass through Math.Abs, so the rectangle always
            ' extends right from the line by the measured distance.
            w2 = Math.Abs(zy0 - zy1)
            x0 = Wdth : y0 = 0
            zx0 = Int((x0 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y0) * z_scl(sw1)) + idY
            w1 = Math.Abs(zx0 - zx1)
            Pic_bm.DrawRectangle(Pens.White, zx1, zy1, w1, w2)

            ' For p 0 the supports are triangles at y 0. Otherwise a circle with a cross is drawn
            ' for every pair of one HK(1) position, used as y, and one HK(0) position, used as x,
            ' so KuiNum(0) times KuiNum(1) markers appear.
            If p = 0 Then
                For n = 0 To GALDERENData.khn.KuiNum(0) - 1
                    x0 = GALDERENData.khn.HK(0).KuiPos(n) : y0 = 0
                    zx0 = Int((x0 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y0) * z_scl(sw1)) + idY
                    Pic_bm.DrawLine(Pens.White, zx0, zy0, zx0 - 10, zy0 + 17) '主桁直角方向の辺を描画
                    Pic_bm.DrawLine(Pens.White, zx0, zy0, zx0 + 10, zy0 + 17) '主桁直角方向の辺を描画
                    Pic_bm.DrawLine(Pens.White, zx0 - 10, zy0 + 17, zx0 + 10, zy0 + 17) ';上辺を描画
                    Pic_bm.DrawLine(Pens.White, zx0 - 10, zy0 + 17, zx0 - 10, zy0 + 17 + 50) '上辺を描画
                    Pic_bm.DrawLine(Pens.White, zx0 + 10, zy0 + 17, zx0 + 10, zy0 + 17 + 50) '上辺を描画
                Next
            Else
                For n = 0 To GALDERENData.khn.KuiNum(1) - 1
                    y0 = GALDERENData.khn.HK(1).KuiPos(n)
                    For n0 = 0 To GALDERENData.khn.KuiNum(0) - 1
                        x0 = GALDERENData.khn.HK(0).KuiPos(n0)
                        zx0 = Int((x0 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y0) * z_scl(sw1)) + idY
                        Pic_bm.DrawEllipse(Pens.White, zx0 - 6, zy0 - 6, 12, 12)
                        Pic_bm.DrawLine(Pens.White, zx0 - 6, zy0, zx0 + 6, zy0)
                        Pic_bm.DrawLine(Pens.White, zx0, zy0 - 6, zx0, zy0 + 6)
                    Next
                Next
            End If
        End If

        '表１作用位置・荷重ラベル,矢印
        If sw1 = 0 Then
            ' n1 says which Grid1 column holds the current cell: 0 and 2 are positions, 1 and 3
            ' loads. Any other n1, or an n2 outside 0 to 2, draws no highlight. Both grids need a
            ' current cell, since its value and row index are read without a check.
            Select Case n1
                Case 0
                    x0 = 0
                    x2 = Val(Grid1.CurrentCell.Value) 'アクティブなセルの値が代入される
                    zx0 = Int((x0 - x_min(sw1)) * z_scl(sw1)) + idX
                    zx1 = Int((x2 - x_min(sw1)) * z_scl(sw1)) + idX

                    ' n first holds the row index and is then reused as a side sign. It is -1 when
                    ' the row's cell 1 value is zero or positive, which is drawn above the axis,
                    ' and 1 otherwise, so the dimension lands on the same side as the load.
                    n = Grid1.CurrentCell.RowIndex
                    y2 = Val(Grid1.Rows(n).Cells(1).Value) * -1
                    If y2 <= 0 Then n = -1 Else n = 1

                    ' Extension lines run 50 to 90 pixels from the centre line cy, and the
                    ' dimension line sits at 80 with its arrowhead at the current value's end.
                    ' With cy 200 and a positive load they span y 150 to 110, and the line is at
                    ' 120.
                    zy0 = cy(sw1) + 50 * n
                    zy1 = cy(sw1) + 90 * n
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx0, zy1)
                    Pic_bm.DrawLine(Pens.Cyan, zx1, zy0, zx1, zy1)
                    zy0 = cy(sw1) + 80 * n
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx1, zy0)
                    Pic_bm.DrawLine(Pens.Cyan, zx1, zy0, zx1 - ay, zy0 + ax)
                    Pic_bm.DrawLine(Pens.Cyan, zx1, zy0, zx1 - ay, zy0 - ax)
                    '
                    Moji = "左側作用位置"
                    ' The label is placed about on the middle of the dimension line and 15 pixels
                    ' farther out on the load side.
                    Pic_bm.DrawString(Moji, obFnt1, Brushes.Lime, (zx0 + zx1) / 2 - 30, zy0 + 15 * n)

                Case 1
                    ' The current row's first load is drawn again in cyan over the orange outline,
                    ' with its arrowhead on the axis pointing toward the beam from the load's
                    ' side.
                    n = Grid1.CurrentCell.RowIndex
                    x1 = Val(Grid1.Rows(n).Cells(0).Value) : y1 = 0 : x2 = Val(Grid1.Rows(n).Cells(0).Value) : y2 = Val(Grid1.Rows(n).Cells(1).Value) * -1
                    If y2 <= 0 Then n = -1 Else n = 1
                    zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
                    zx1 = Int((x2 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = y2 * y_scl(sw1) + Int(y_max(sw1) * z_scl(sw1)) + idY
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx1, zy1)

                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx0 + ax, zy0 + ay * n)
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx0 - ax, zy0 + ay * n)
                    '
                    Moji = "左側作用荷重"
                    ' The label sits 15 pixels beyond the load end, on the outer side.
                    Pic_bm.DrawString(Moji, obFnt1, Brushes.Lime, zx0 - 30, zy1 + 15 * n)

                ' Second position: the geometry is the same as case 0, and the side is again taken
                ' from cell 1.
                Case 2
                    x0 = 0
                    x2 = Val(Grid1.CurrentCell.Value) 'アクティブなセルの値が代入される
                    zx0 = Int((x0 - x_min(sw1)) * z_scl(sw1)) + idX
                    zx1 = Int((x2 - x_min(sw1)) * z_scl(sw1)) + idX
                    n = Grid1.CurrentCell.RowIndex
                    y2 = Val(Grid1.Rows(n).Cells(1).Value) * -1
                    If y2 <= 0 Then n = -1 Else n = 1
                    zy0 = cy(sw1) + 50 * n
                    zy1 = cy(sw1) + 90 * n
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx0, zy1)
                    Pic_bm.DrawLine(Pens.Cyan, zx1, zy0, zx1, zy1)
                    zy0 = cy(sw1) + 80 * n
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx1, zy0)
                    Pic_bm.DrawLine(Pens.Cyan, zx1, zy0, zx1 - ay, zy0 + ax)
                    Pic_bm.DrawLine(Pens.Cyan, zx1, zy0, zx1 - ay, zy0 - ax)
                    '
                    Moji = "右側作用位置"
                    Pic_bm.DrawString(Moji, obFnt1, Brushes.Lime, (zx0 + zx1) / 2 - 30, zy0 + 15 * n)

                Case 3
                    n = Grid1.CurrentCell.RowIndex
                    ' Cells 2 and 3 give the second end of the row, drawn the same way as case 1.
                    x1 = Val(Grid1.Rows(n).Cells(2).Value) : y1 = 0 : x2 = Val(Grid1.Rows(n).Cells(2).Value) : y2 = Val(Grid1.Rows(n).Cells(3).Value) * -1
                    If y2 <= 0 Then n = -1 Else n = 1
                    zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
                    zx1 = Int((x2 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = y2 * y_scl(sw1) + Int(y_max(sw1) * z_scl(sw1)) + idY
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx1, zy1)

                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx0 + ax, zy0 + ay * n)
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx0 - ax, zy0 + ay * n)
                    '
                    Moji = "右側作用荷重"
                    Pic_bm.DrawString(Moji, obFnt1, Brushes.Lime, zx0 - 30, zy1 + 15 * n)
            End Select
            '
            Select Case n2
                ' Grid2 highlights use the geometry of the Grid2 loop. Case 0 measures from 0 to
                ' the current value. Case 1 redraws the cell 1 arrow with BPen3. Case 2 redraws
                ' the cell 2 arc with BPen3.
                Case 0
                    x0 = 0 : x2 = Val(Grid2.CurrentCell.Value) 'アクティブなセルの値が代入される
                    zx0 = Int((x0 - x_min(sw1)) * z_scl(sw1)) + idX : zx1 = Int((x2 - x_min(sw1)) * z_scl(sw1)) + idX

                    n = Grid2.CurrentCell.RowIndex
                    y2 = Val(Grid2.Rows(n).Cells(1).Value) * -1
                    If y2 <= 0 Then n = -1 Else n = 1

                    zy0 = cy(sw1) + 50 * n : zy1 = cy(sw1) + 90 * n
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx0, zy1)
                    Pic_bm.DrawLine(Pens.Cyan, zx1, zy0, zx1, zy1)
                    zy0 = cy(sw1) + 80 * n
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx1, zy0)
                    Pic_bm.DrawLine(Pens.Cyan, zx1, zy0, zx1 - ay, zy0 + ax)
                    Pic_bm.DrawLine(Pens.Cyan, zx1, zy0, zx1 - ay, zy0 - ax)
                    '
                    Moji = "作用位置"
                    Pic_bm.DrawString(Moji, obFnt1, Brushes.Lime, (zx0 + zx1) / 2 - 20, zy0 + 15 * n)

                Case 1
                    n = Grid2.CurrentCell.RowIndex
                    x1 = Val(Grid2.Rows(n).Cells(0).Value) : y1 = 0 : x2 = Val(Grid2.Rows(n).Cells(0).Value) : y2 = Val(Grid2.Rows(n).Cells(1).Value) * -1
                    If y2 <= 0 Then n = -1 Else n = 1
                    zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
                    zx1 = Int((x2 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = y2 * y_scl(sw1) + Int(y_max(sw1) * z_scl(sw1)) + idY
                    Pic_bm.DrawLine(BPen3, zx0, zy0, zx1, zy1)
                    Pic_bm.DrawLine(BPen3, zx0, zy0, zx0 + ax, zy0 + ay * n)
                    Pic_bm.DrawLine(BPen3, zx0, zy0, zx0 - ax, zy0 + ay * n)
                    '
                    Moji = "作用荷重"
                    Pic_bm.DrawString(Moji, obFnt1, Brushes.Lime, zx0 - 30, zy1 + 15 * n)

                Case 2
                    n = Grid2.CurrentCell.RowIndex
                    x1 = Val(Grid2.Rows(n).Cells(0).Value) : y1 = 0 : x2 = Val(Grid2.Rows(n).Cells(0).Value) : y2 = Val(Grid2.Rows(n).Cells(2).Value) * -1
                    If y2 <= 0 Then n = -1 Else n = 1
                    zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
                    zx1 = Int((x2 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = y2 * y_scl(sw1) + Int(y_max(sw1) * z_scl(sw1)) + idY
                    '
                    Moji = "モーメント"
                    ' The label is drawn while zy1 still holds the scaled moment end; right after,
                    ' zx1 and zy1 are reused as arc offsets.
                    Pic_bm.DrawString(Moji, obFnt1, Brushes.Lime, zx0 - 25, zy1 + 15 * n)
                    Pic_bm.DrawArc(BPen3, zx0 - 30, zy0 - 30, 60, 60, 120, 300)
                    zx1 = 30 * Math.Cos(Math.PI / 6)
                    zy1 = 30 * Math.Sin(Math.PI / 6)
                    If y2 < 0 Then
                        Pic_bm.DrawLine(BPen3, zx0 + zy1, zy0 + zx1, zx0 + zy1 + ay, zy0 + zx1)
                        Pic_bm.DrawLine(BPen3, zx0 + zy1, zy0 + zx1, zx0 + zy1 + ax, zy0 + zx1 - ay)
                    ElseIf y2 > 0 Then
                        Pic_bm.DrawLine(BPen3, zx0 - zy1, zy0 + zx1, zx0 - zy1 - ay, zy0 + zx1)
                        Pic_bm.DrawLine(BPen3, zx0 - zy1, zy0 + zx1, zx0 - zy1 - ax, zy0 + zx1 - ay)
                    End If
            End Select
        Else
            ' The vertical highlights turn the same geometry sideways: dimension lines run
            ' horizontally out from cx, and the side sign comes from the horizontal load offset
            ' x2.
            Select Case n1
                Case 0
                    y0 = 0 : y2 = Val(Grid1.CurrentCell.Value) 'アクティブなセルの値が代入される
                    zy0 = Int((y_max(sw1) - y0) * z_scl(sw1)) + idY
                    zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY

                    n = Grid1.CurrentCell.RowIndex
                    x2 = Val(Grid1.Rows(n).Cells(1).Value) * -1
                    If x2 <= 0 Then n = -1 Else n = 1

                    zx0 = cx(sw1) + 50 * n
                    zx1 = cx(sw1) + 90 * n
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx1, zy0)
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy1, zx1, zy1)
                    zx0 = cx(sw1) + 80 * n
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx0, zy1)
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy1, zx0 + ax, zy1 + ay)
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy1, zx0 - ax, zy1 + ay)
                    '
                    Moji = "下限作用位置"
                    ' n is reused a third time: 1 on the left side moves the label 66 pixels left
                    ' of the dimension line so the text lies outside it, and 0 on the right leaves
                    ' it at the line.
                    If x2 <= 0 Then n = 1 Else n = 0
                    Pic_bm.DrawString(Moji, obFnt1, Brushes.Lime, zx0 - 66 * n, (zy0 + zy1) / 2 - 5)

                Case 1
                    n = Grid1.CurrentCell.RowIndex
                    y1 = Val(Grid1.Rows(n).Cells(0).Value) : x1 = 0 : y2 = Val(Grid1.Rows(n).Cells(0).Value) : x2 = Val(Grid1.Rows(n).Cells(1).Value) * -1
                    If x2 <= 0 Then n = -1 Else n = 1
                    zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
                    zx1 = x2 * y_scl(sw1) + Int((0 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx1, zy1)
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx0 + ay * n, zy0 + ax)
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx0 + ay * n, zy0 - ax)
                    '
                    Moji = "下限作用荷重"
                    ' cx*2 is the client width, so a label on the right starts 110 pixels in from
                    ' the right edge, and one on the left starts 50 pixels from the left edge.
                    If x2 <= 0 Then
                        zx1 = 50
                    Else
                        zx1 = cx(sw1) * 2 - 50 - 60
                    End If
                    Pic_bm.DrawString(Moji, obFnt1, Brushes.Lime, zx1, zy0 - 5)
                Case 2
                    y0 = 0 : y2 = Val(Grid1.CurrentCell.Value) 'アクティブなセルの値が代入される
                    zy0 = Int((y_max(sw1) - y0) * z_scl(sw1)) + idY
                    zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY

                    n = Grid1.CurrentCell.RowIndex
                    x2 = Val(Grid1.Rows(n).Cells(3).Value) * -1
                    If x2 <= 0 Then n = -1 Else n = 1
                    zx0 = cx(sw1) + 50 * n
                    zx1 = cx(sw1) + 90 * n
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx1, zy0)
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy1, zx1, zy1)
                    zx0 = cx(sw1) + 80 * n
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx0, zy1)
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy1, zx0 + ax, zy1 + ay)
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy1, zx0 - ax, zy1 + ay)
                    '
                    Moji = "上限作用位置"
                    If x2 <= 0 Then n = 1 Else n = 0
                    Pic_bm.DrawString(Moji, obFnt1, Brushes.Lime, zx0 - 66 * n, (zy0 + zy1) / 2 - 5)

                Case 3
                    n = Grid1.CurrentCell.RowIndex
                    y1 = Val(Grid1.Rows(n).Cells(2).Value) : x1 = 0 : y2 = Val(Grid1.Rows(n).Cells(2).Value) : x2 = Val(Grid1.Rows(n).Cells(3).Value) * -1
                    If x2 <= 0 Then n = -1 Else n = 1

                    zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
                    zx1 = x2 * y_scl(sw1) + Int((0 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx1, zy1)
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx0 + ay * n, zy0 + ax)
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx0 + ay * n, zy0 - ax)
                    '
                    Moji = "上限作用荷重"
                    If x2 <= 0 Then
                        zx1 = 50
                    Else
                        zx1 = cx(sw1) * 2 - 50 - 60
                    End If
                    Pic_bm.DrawString(Moji, obFnt1, Brushes.Lime, zx1, zy0 - 5)
            End Select

            '表２作用位置・荷重ラベル,矢印
            Select Case n2
                ' Grid2 position: the same sideways dimension as Grid1 case 0, with its side taken
                ' from Grid2 cell 1.
                Case 0
                    y0 = 0 : y2 = Val(Grid2.CurrentCell.Value) 'アクティブなセルの値が代入される
                    zy0 = Int((y_max(sw1) - y0) * z_scl(sw1)) + idY
                    zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY

                    n = Grid2.CurrentCell.RowIndex
                    x2 = Val(Grid2.Rows(n).Cells(1).Value) * -1
                    If x2 <= 0 Then n = -1 Else n = 1

                    zx0 = cx(sw1) + 50 * n
                    zx1 = cx(sw1) + 90 * n
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx1, zy0)
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy1, zx1, zy1)
                    zx0 = cx(sw1) + 80 * n
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx0, zy1)
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy1, zx0 + ax, zy1 + ay)
                    Pic_bm.DrawLine(Pens.Cyan, zx0, zy1, zx0 - ax, zy1 + ay)
                    '
                    Moji = "作用位置"
                    If x2 <= 0 Then n = 1 Else n = 0
                    Pic_bm.DrawString(Moji, obFnt1, Brushes.Lime, zx0 - 66 * n, (zy0 + zy1) / 2 - 5)

                Case 1
                    n = Grid2.CurrentCell.RowIndex
                    y1 = Val(Grid2.Rows(n).Cells(0).Value) : x1 = 0 : y2 = Val(Grid2.Rows(n).Cells(0).Value) : x2 = Val(Grid2.Rows(n).Cells(1).Value) * -1
                    If x2 <= 0 Then n = -1 Else n = 1
                    zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
                    zx1 = x2 * y_scl(sw1) + Int((0 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY
                    ' Grid2 arrow in BPen3: the tip is on the axis, and the wings sit ay pixels
                    ' toward the shaft side.
                    Pic_bm.DrawLine(BPen3, zx0, zy0, zx1, zy1)
                    Pic_bm.DrawLine(BPen3, zx0, zy0, zx0 + ay * n, zy0 + ax)
                    Pic_bm.DrawLine(BPen3, zx0, zy0, zx0 + ay * n, zy0 - ax)
                    Moji = "作用荷重"
                    If x2 <= 0 Then
                        zx1 = 50
                    Else
                        zx1 = cx(sw1) * 2 - 50 - 60
                    End If
                    Pic_bm.DrawString(Moji, obFnt1, Brushes.Lime, zx1, zy0 - 5)
                ' Moment arc as in the Grid2 loop of the vertical layout, drawn with BPen3, with
                ' its head placed by the sign of x2.
                Case 2
                    n = Grid2.CurrentCell.RowIndex
                    y1 = Val(Grid2.Rows(n).Cells(0).Value) : x1 = 0 : y2 = Val(Grid2.Rows(n).Cells(0).Value) : x2 = Val(Grid2.Rows(n).Cells(2).Value) * -1
                    If x2 <= 0 Then n = -1 Else n = 1
                    zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
                    zx1 = x2 * y_scl(sw1) + Int((0 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY
                    '
                    Moji = "モーメント"
                    ' The label uses zy1 before it is reused as an arc offset just below.
                    Pic_bm.DrawString(Moji, obFnt1, Brushes.Lime, zx0 - 25, zy1 + 15 * n)
                    Pic_bm.DrawArc(BPen3, zx0 - 30, zy0 - 30, 60, 60, 30, 300)
                    zx1 = 30 * Math.Cos(Math.PI / 6)
                    zy1 = 30 * Math.Sin(Math.PI / 6)
                    If x2 > 0 Then
                        Pic_bm.DrawLine(BPen3, zx0 + zx1, zy0 + zy1, zx0 + zx1, zy0 + zy1 + ay)
                        Pic_bm.DrawLine(BPen3, zx0 + zx1, zy0 + zy1, zx0 + zx1 - ay, zy0 + zy1 + ax)
                    ElseIf x2 < 0 Then
                        Pic_bm.DrawLine(BPen3, zx0 + zx1, zy0 - zy1, zx0 + zx1, zy0 - zy1 - ay)
                        Pic_bm.DrawLine(BPen3, zx0 + zx1, zy0 - zy1, zx0 + zx1 - ay, zy0 - zy1 - ax)
                    End If

            End Select
        End If
        ' Invalidate only queues a repaint of Pic_gm; all drawing into Pic_bm is already done at
        ' this point.
        Pic_gm.Invalidate()
    End Sub
    '========================================================================================
    '横桁（ハーフムーン）図面タイトル等の初期設定処理
    '========================================================================================
    Public Sub Draw_Kju_Scl_HR(ByVal Pic_gm As PictureBox, ByVal Leng As Double, ByVal sw1 As Integer)
        ' Always lays the beam out vertically, like Draw_Kju_Scl with sw1 1 but with 0.5 units of
        ' margin instead of 2; here sw1 only picks the array slot.
        Dim xmin As Integer, xmax As Integer, xwid As Integer
        Dim ymin As Integer, ymax As Integer, yheight As Integer
        '
        ax = 2 : ay = 5 : idX = 50 : idY = 50
        zx_min(sw1) = Pic_gm.ClientRectangle.Left + idX
        zx_max(sw1) = Pic_gm.ClientRectangle.Width - idX
        zy_min(sw1) = Pic_gm.ClientRectangle.Top + idY
        zy_max(sw1) = Pic_gm.ClientRectangle.Height - idY
        cx(sw1) = Pic_gm.ClientRectangle.Width / 2
        cy(sw1) = Pic_gm.ClientRectangle.Height / 2
        '
        x_min(sw1) = -1
        x_max(sw1) = 1
        y_min(sw1) = -0.5
        ' For a 600 by 400 client area and Leng 3 the y span is 4, so z_scl is 300 / 4 = 75; y 0
        ' then maps to Int(3.5 * 75) + 50 = 312 and y 3 to Int(0.5 * 75) + 50 = 87.
        y_max(sw1) = Leng + 0.5
        xmin = zx_max(sw1) - zx_min(sw1) : xmax = x_max(sw1) - x_min(sw1)
        ymin = zy_max(sw1) - zy_min(sw1) : ymax = y_max(sw1) - y_min(sw1)
        z_scl(sw1) = ymin / ymax
        '
        Dim xMid As Double 'データ上の図面の構成n要素の中心座標
        Dim yMid As Double 'データ上の中心座標
        ' In that example recentring leaves y at -0.5 to 3.5 and widens x to about ±500 / 75 / 2 ≈
        ' ±3.3.
        xMid = (x_max(sw1) + x_min(sw1)) / 2
        yMid = (y_max(sw1) + y_min(sw1)) / 2
        x_max(sw1) = xMid + xmin / z_scl(sw1) / 2
        x_min(sw1) = xMid - xmin / z_scl(sw1) / 2
        y_max(sw1) = yMid + ymin / z_scl(sw1) / 2
        y_min(sw1) = yMid - ymin / z_scl(sw1) / 2
    End Sub
    '
    '========================================================================================
    '横桁最大・最小値設定
    '========================================================================================
    Public Sub MK_GALDEREN_GPow_MIN_MAX_HR()
        ' Stores in GARDENIA_PZK_mk.dpyHmax the largest absolute end load Qi or Qj over all 20
        ' positions of both GPos_Y and GPos_T. Pk and Mk are not read here.
        Dim i As Integer, j As Integer, n As Integer
        Dim npk As Integer, npi As Integer, nmk As Integer
        Dim pmax As Double, lmax As Double


        ' A position whose npT is 0 gives a bound of -1 and adds nothing; the maximum starts at 0,
        ' so all-zero data stores 0.
        pmax = 0
        For n = 0 To 1
            If n = 0 Then
                '本来は要素数19だけど20にしないとエラーとなる
                For j = 0 To 19
                    npi = GALDERENData.GHR.GPos_Y(j).npT - 1
                    For i = 0 To npi
                        If pmax < Math.Abs(GALDERENData.GHR.GPos_Y(j).Qi(i)) Then pmax = Math.Abs(GALDERENData.GHR.GPos_Y(j).Qi(i))
                        If pmax < Math.Abs(GALDERENData.GHR.GPos_Y(j).Qj(i)) Then pmax = Math.Abs(GALDERENData.GHR.GPos_Y(j).Qj(i))
                    Next
                Next
            Else
                '本来は要素数19だけど20でないとエラーとなる
                For j = 0 To 19
                    npi = GALDERENData.GHR.GPos_T(j).npT - 1
                    For i = 0 To npi
                        If pmax < Math.Abs(GALDERENData.GHR.GPos_T(j).Qi(i)) Then pmax = Math.Abs(GALDERENData.GHR.GPos_T(j).Qi(i))
                        If pmax < Math.Abs(GALDERENData.GHR.GPos_T(j).Qj(i)) Then pmax = Math.Abs(GALDERENData.GHR.GPos_T(j).Qj(i))
                    Next
                Next
            End If
        Next
        GARDENIA_PZK_mk.dpyHmax = pmax
    End Sub

    ''' <summary>
    ''' Sets y_scl(sw) for the Draw_Kju_Data_HR layout. It takes the largest absolute Qi or Qj over
    ''' positions 0 to 19 of GPos_Y (n 0) and GPos_T (n 1), leaving out position Index of the set
    ''' chosen by sw. It also takes load cells 1 and 3 of both grids. sw therefore picks both the
    ''' skipped set and the y_scl slot, so Draw_Kju_Data_HR has to use the same value as sw1.
    ''' </summary>
    Public Sub MK_GALDEREN_GPow_MIN_MAX_HR(ByVal sw As Integer, ByVal Index As Integer, ByVal Grid1 As GARDENIA_GRID, ByVal Grid2 As GARDENIA_GRID)
        Dim pmax As Double
        Dim i As Integer, j As Integer, n As Integer
        Dim nmaxPK As Integer, nmaxQI As Integer

        pmax = 0
        For n = 0 To 1
            If n = 0 Then
                For j = 0 To 19
                    ' With sw 0 and Index 5, GPos_Y(5) is skipped while GPos_T(5) is still read.
                    If j <> Index Or n <> sw Then
                        nmaxQI = GALDERENData.GHR.GPos_Y(j).npT - 1
                        For i = 0 To nmaxQI
                            If pmax < Math.Abs(GALDERENData.GHR.GPos_Y(j).Qi(i)) Then pmax = Math.Abs(GALDERENData.GHR.GPos_Y(j).Qi(i))
                            If pmax < Math.Abs(GALDERENData.GHR.GPos_Y(j).Qj(i)) Then pmax = Math.Abs(GALDERENData.GHR.GPos_Y(j).Qj(i))
                        Next
                    End If
                Next
            Else
                For j = 0 To 19
                    If j <> Index Or n <> sw Then
                        nmaxQI = GALDERENData.GHR.GPos_T(j).npT - 1
                        For i = 0 To nmaxQI
                            If pmax < Math.Abs(GALDERENData.GHR.GPos_T(j).Qi(i)) Then pmax = Math.Abs(GALDERENData.GHR.GPos_T(j).Qi(i))
                            If pmax < Math.Abs(GALDERENData.GHR.GPos_T(j).Qj(i)) Then pmax = Math.Abs(GALDERENData.GHR.GPos_T(j).Qj(i))
                        Next
                    End If
                Next
            End If
        Next

        ' Rows are read until the first one with any of cells 0 to 3 empty; both grids are treated
        ' as four-cell rows here.
        For i = 0 To Grid1.Rows.Count - 1
            If Grid1.Rows(i).Cells(0).Value = "" Or Grid1.Rows(i).Cells(1).Value = "" Or Grid1.Rows(i).Cells(2).Value = "" Or Grid1.Rows(i).Cells(3).Value = "" Then Exit For
            If pmax < Math.Abs(Val(Grid1.Rows(i).Cells(1).Value)) Then pmax = Math.Abs(Val(Grid1.Rows(i).Cells(1).Value))
            If pmax < Math.Abs(Val(Grid1.Rows(i).Cells(3).Value)) Then pmax = Math.Abs(Val(Grid1.Rows(i).Cells(3).Value))
        Next

        For i = 0 To Grid2.Rows.Count - 1
            If Grid2.Rows(i).Cells(0).Value = "" Or Grid2.Rows(i).Cells(1).Value = "" Or Grid2.Rows(i).Cells(2).Value = "" Or Grid2.Rows(i).Cells(3).Value = "" Then Exit For
            If pmax < Math.Abs(Val(Grid2.Rows(i).Cells(1).Value)) Then pmax = Math.Abs(Val(Grid2.Rows(i).Cells(1).Value))
            If pmax < Math.Abs(Val(Grid2.Rows(i).Cells(3).Value)) Then pmax = Math.Abs(Val(Grid2.Rows(i).Cells(3).Value))
        Next

        ' The threshold 30 keeps the scale continuous, since 120 / 30 = 4 equals the fixed scale
        ' below it, so the largest load never reaches past 120 pixels.
        If pmax > 30 Then
            y_scl(sw) = 120 / (pmax * 1)
        Else
            y_scl(sw) = 4
        End If
    End Sub

    '
    '**********************************************************
    '**********************************************************
    '                  GALDEREN 横桁ハーフムーン断面照査用データ図
    'n1：寸法・位置の種類
    '**********************************************************
    Public Sub Draw_Kju_Data_HR(ByVal Pic_gm As PictureBox _
                             , ByVal Pic_bm As Graphics _
                             , ByVal Leng As Double _
                             , ByVal Wdth As Double _
                             , ByVal sw1 As Integer _
                             , ByVal Grid1 As GARDENIA_GRID _
                             , ByVal Index As Integer _
                             , ByVal n1 As Integer)
        ' Uses the vertical mapping from Draw_Kju_Scl_HR and y_scl(sw1) from the grid overload of
        ' MK_GALDEREN_GPow_MIN_MAX_HR, both for the same sw1. It draws the Grid1 rows as filled
        ' shapes, then the beam, its outline of width Wdth, the supports and the highlight chosen
        ' by n1. sw1 also picks the title suffix.
        Dim x0 As Double, x1 As Double, x2 As Double, x3 As Double
        Dim y0 As Double, y1 As Double, y2 As Double, y3 As Double
        Dim n As Integer, n0 As Integer, n2 As Integer
        Dim w As Single, w1 As Single, w2 As Single, w3 As Single, w4 As Single, w5 As Single
        Dim zx0 As Single, zy0 As Single, zx1 As Single, zy1 As Single
        Dim zx2 As Single, zy2 As Single
        Dim pts(3) As Point '多角形の座標群を持つ配列
        '
        Pic_bm.Clear(Color.Black)
        ' Leng 0 returns before any title is drawn, leaving only the black background.
        If Leng = 0 Then
            Pic_gm.Invalidate()
            Return
        End If

        ' HrGHko is formatted with at least one integer digit and three decimals, so 2.5 gives
        ' 2.500 followed by the unit and the suffix.
        Moji = Format(HrGHko, "#0.000") & " m －"
        If sw1 = 0 Then
            Moji = Moji & "波の山"
        Else
            Moji = Moji & "波の谷"
        End If
        Pic_bm.DrawString(Moji, obFnt5, Brushes.White, 4, 4)
        '
        '座標軸表示
        Moji = "梁"
        ' The direction sign is always the vertical one, at the bottom centre pointing up.
        Pic_bm.DrawString(Moji, obFnt2, Brushes.White, cx(sw1) - 20, cy(sw1) * 2 - 35)
        Pic_bm.DrawLine(Pens.White, cx(sw1), cy(sw1) * 2 - 20, cx(sw1), cy(sw1) * 2 - 40)
        Pic_bm.DrawLine(Pens.White, cx(sw1), cy(sw1) * 2 - 40, cx(sw1) - ax, cy(sw1) * 2 - 40 + ay)
        Pic_bm.DrawLine(Pens.White, cx(sw1), cy(sw1) * 2 - 40, cx(sw1) + ax, cy(sw1) * 2 - 40 + ay)

        '表１入力値用
        For n = 0 To Grid1.RowCount - 1
            ' Same row rule and shape as the vertical layout of Draw_Kju_Data: the loop ends only
            ' when all four cells are empty, and loads are negated so positive values go left of x
            ' 0.
            If Grid1.Rows(n).Cells(0).Value = "" And Grid1.Rows(n).Cells(1).Value = "" And Grid1.Rows(n).Cells(2).Value = "" And Grid1.Rows(n).Cells(3).Value = "" Then Exit For

            y1 = Val(Grid1.Rows(n).Cells(0).Value) : x1 = 0 : y2 = Val(Grid1.Rows(n).Cells(0).Value) : x2 = Val(Grid1.Rows(n).Cells(1).Value) * -1
            zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
            zx1 = x2 * y_scl(sw1) + Int((0 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY
            pts(0).X = zx0 : pts(0).Y = zy0
            pts(1).X = zx1 : pts(1).Y = zy1
            Pic_bm.DrawLine(Pens.Orange, zx0, zy0, zx1, zy1)
            zx0 = zx1 : zy0 = zy1
            y2 = Val(Grid1.Rows(n).Cells(2).Value) : x2 = Val(Grid1.Rows(n).Cells(3).Value) * -1
            zx1 = x2 * y_scl(sw1) + Int((0 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY
            Pic_bm.DrawLine(Pens.Orange, zx0, zy0, zx1, zy1)
            y1 = Val(Grid1.Rows(n).Cells(2).Value) : x1 = 0 : y2 = Val(Grid1.Rows(n).Cells(2).Value) : x2 = Val(Grid1.Rows(n).Cells(3).Value) * -1
            zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
            zx1 = x2 * y_scl(sw1) + Int((0 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY
            pts(2).X = zx1 : pts(2).Y = zy1
            pts(3).X = zx0 : pts(3).Y = zy0
            Pic_bm.DrawLine(Pens.Orange, zx0, zy0, zx1, zy1)
            ' The outline is drawn again over the fill, leaving the axis side to the white beam
            ' line drawn after the loop.
            Pic_bm.FillPolygon(Brushes.Gold, pts)
            Pic_bm.DrawLine(Pens.Orange, pts(0).X, pts(0).Y, pts(1).X, pts(1).Y)
            Pic_bm.DrawLine(Pens.Orange, pts(1).X, pts(1).Y, pts(2).X, pts(2).Y)
            Pic_bm.DrawLine(Pens.Orange, pts(2).X, pts(2).Y, pts(3).X, pts(3).Y)
        Next

        '表示0寸法・位置・ラベル表示
        '
        x1 = 0 : y1 = 0 : x2 = 0 : y2 = Leng
        ' Beam line from y 0 to Leng at x 0, with labels at both ends, then the outline rectangle
        ' of width Wdth from its top, built as in Draw_Kju_Data.
        zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
        zx1 = Int((x2 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY
        Pic_bm.DrawLine(Pens.White, zx0, zy0, zx1, zy1)

        Moji = "下限"
        Pic_bm.DrawString(Moji, obFnt1, Brushes.White, zx0 - 14, zy0 + 2)
        Moji = "上限"
        Pic_bm.DrawString(Moji, obFnt1, Brushes.White, zx1 - 14, zy1 - 14)

        w2 = Math.Abs(zy0 - zy1)
        x0 = Wdth : y0 = 0
        zx0 = Int((x0 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y0) * z_scl(sw1)) + idY
        w1 = Math.Abs(zx0 - zx1)
        Pic_bm.DrawRectangle(Pens.White, zx1, zy1, w1, w2)

        x1 = 0 : y1 = 0 : x2 = 0 : y2 = Leng
        zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
        zx1 = Int((x2 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY
        Pic_bm.DrawLine(Pens.White, zx0, zy0, zx1, zy1)

        w2 = Math.Abs(zy0 - zy1)
        x0 = Wdth : y0 = 0
        zx0 = Int((x0 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y0) * z_scl(sw1)) + idY
        w1 = Math.Abs(zx0 - zx1)
        Pic_bm.DrawRectangle(Pens.White, zx1, zy1, w1, w2)
        '
        For n = 0 To GALDERENData.khn.KuiNum(0) - 1
            ' Supports always come from the HK(0) positions, drawn as 20 by 17 pixel triangles at
            ' y 0 with 50-pixel legs below.
            x0 = GALDERENData.khn.HK(0).KuiPos(n) : y0 = 0
            zx0 = Int((x0 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y0) * z_scl(sw1)) + idY
            Pic_bm.DrawLine(Pens.White, zx0, zy0, zx0 - 10, zy0 + 17) '主桁直角方向の辺を描画
            Pic_bm.DrawLine(Pens.White, zx0, zy0, zx0 + 10, zy0 + 17) '主桁直角方向の辺を描画
            Pic_bm.DrawLine(Pens.White, zx0 - 10, zy0 + 17, zx0 + 10, zy0 + 17) ':上辺を描画
            Pic_bm.DrawLine(Pens.White, zx0 - 10, zy0 + 17, zx0 - 10, zy0 + 17 + 50) '上辺を描画
            Pic_bm.DrawLine(Pens.White, zx0 + 10, zy0 + 17, zx0 + 10, zy0 + 17 + 50) '上辺を描画
        Next

        '表１作用位置・荷重ラベル,矢印
        Select Case n1
            ' n1 picks the Grid1 column of the current cell, as in the vertical layout of
            ' Draw_Kju_Data; any value outside 0 to 3 draws no highlight.
            Case 0
                y0 = 0 : y2 = Val(Grid1.CurrentCell.Value) 'アクティブなセルの値が代入される
                zy0 = Int((y_max(sw1) - y0) * z_scl(sw1)) + idY
                zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY

                n = Grid1.CurrentCell.RowIndex
                x2 = Val(Grid1.Rows(n).Cells(1).Value) * -1
                ' n changes from row index to side sign: left (-1) when cell 1 is zero or
                ' positive; the dimension line sits 80 pixels from cx on that side with its
                ' arrowhead at the current value.
                If x2 <= 0 Then n = -1 Else n = 1

                zx0 = cx(sw1) + 50 * n
                zx1 = cx(sw1) + 90 * n
                Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx1, zy0)
                Pic_bm.DrawLine(Pens.Cyan, zx0, zy1, zx1, zy1)
                zx0 = cx(sw1) + 80 * n
                Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx0, zy1)
                Pic_bm.DrawLine(Pens.Cyan, zx0, zy1, zx0 + ax, zy1 + ay)
                Pic_bm.DrawLine(Pens.Cyan, zx0, zy1, zx0 - ax, zy1 + ay)
                '
                Moji = "下限作用位置"
                ' The label moves 66 pixels left when it is on the left side, so it stays outside
                ' the dimension line.
                If x2 <= 0 Then n = 1 Else n = 0
                Pic_bm.DrawString(Moji, obFnt1, Brushes.Lime, zx0 - 66 * n, (zy0 + zy1) / 2 - 5)

            Case 1
                n = Grid1.CurrentCell.RowIndex
                y1 = Val(Grid1.Rows(n).Cells(0).Value) : x1 = 0 : y2 = Val(Grid1.Rows(n).Cells(0).Value) : x2 = Val(Grid1.Rows(n).Cells(1).Value) * -1
                If x2 <= 0 Then n = -1 Else n = 1
                zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
                zx1 = x2 * y_scl(sw1) + Int((0 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY
                Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx1, zy1)
                Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx0 + ay * n, zy0 + ax)
                Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx0 + ay * n, zy0 - ax)
                '
                Moji = "下限作用荷重"
                ' The label starts 50 pixels from the left edge for a load drawn to the left, or
                ' 110 pixels in from the right edge otherwise.
                If x2 <= 0 Then
                    zx1 = 50
                Else
                    zx1 = cx(sw1) * 2 - 50 - 60
                End If
                Pic_bm.DrawString(Moji, obFnt1, Brushes.Lime, zx1, zy0 - 5)

            Case 2
                y0 = 0 : y2 = Val(Grid1.CurrentCell.Value) 'アクティブなセルの値が代入される
                zy0 = Int((y_max(sw1) - y0) * z_scl(sw1)) + idY
                zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY
                n = Grid1.CurrentCell.RowIndex
                ' The second position takes its side from cell 3, the second load value of the
                ' current row.
                x2 = Val(Grid1.Rows(n).Cells(3).Value) * -1
                If x2 <= 0 Then n = -1 Else n = 1
                zx0 = cx(sw1) + 50 * n
                zx1 = cx(sw1) + 90 * n
                Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx1, zy0)
                Pic_bm.DrawLine(Pens.Cyan, zx0, zy1, zx1, zy1)
                zx0 = cx(sw1) + 80 * n
                Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx0, zy1)
                Pic_bm.DrawLine(Pens.Cyan, zx0, zy1, zx0 + ax, zy1 + ay)
                Pic_bm.DrawLine(Pens.Cyan, zx0, zy1, zx0 - ax, zy1 + ay)
                '
                Moji = "上限作用位置"
                If x2 <= 0 Then n = 1 Else n = 0
                Pic_bm.DrawString(Moji, obFnt1, Brushes.Lime, zx0 - 66 * n, (zy0 + zy1) / 2 - 5)

            Case 3
                n = Grid1.CurrentCell.RowIndex
                y1 = Val(Grid1.Rows(n).Cells(2).Value) : x1 = 0 : y2 = Val(Grid1.Rows(n).Cells(2).Value) : x2 = Val(Grid1.Rows(n).Cells(3).Value) * -1
                ' The second end's load from cells 2 and 3 is drawn again in cyan with its
                ' arrowhead tip on the axis, pointing from the load's side.
                If x2 <= 0 Then n = -1 Else n = 1

                zx0 = Int((x1 - x_min(sw1)) * z_scl(sw1)) + idX : zy0 = Int((y_max(sw1) - y1) * z_scl(sw1)) + idY
                zx1 = x2 * y_scl(sw1) + Int((0 - x_min(sw1)) * z_scl(sw1)) + idX : zy1 = Int((y_max(sw1) - y2) * z_scl(sw1)) + idY
                Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx1, zy1)
                Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx0 + ay * n, zy0 + ax)
                Pic_bm.DrawLine(Pens.Cyan, zx0, zy0, zx0 + ay * n, zy0 - ax)
                '
                Moji = "上限作用荷重"
                If x2 <= 0 Then
                    zx1 = 50
                Else
                    zx1 = cx(sw1) * 2 - 50 - 60
                End If
                Pic_bm.DrawString(Moji, obFnt1, Brushes.Lime, zx1, zy0 - 5)
        End Select
        '

        Pic_gm.Invalidate()
    End Sub

End Module
End Namespace

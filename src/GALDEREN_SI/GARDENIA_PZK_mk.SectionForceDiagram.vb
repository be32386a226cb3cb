' Produces a section-force drawing file of L records, which carry two end points, and K records,
' each followed by a text line, and keeps the axis limits the drawing is sized from. Limits for
' eight kinds in b_min, b_max and b_ymx are reset to sentinels, and can be saved to and read back
' from Scl_Data.txt in a fixed order. mkp_zmn_Dmn_jbk picks one kind m and writes the frame.
' mkp_zmn_scl_jdmn then turns that kind's limits into module-level pitch, division and scale
' values that the tick and curve writers read, so the scale step must come before them. The curves
' follow the member array MD, grouped into runs that share one sp value.
Namespace GALDEREN_SI
Partial Module GARDENIA_PZK_mk
    Dim y_mmx As Double '節点間距離の最大値
    Dim y_scl As Double  'Y方向比例尺
    Dim z_gx As Single  'プロッタ出力用原点座標と位置
    Dim z_gy As Single  'プロッタ出力用原点座標と位置
    Public dpx_max As Double ' ''P方向外力のスケール
    Public dpy_max As Double ' ''P集中外力のスケール(断面力図)
    Public dpyHmax As Double ' ''P集中外力のスケール(荷重図)

    Private dx_max As Double '軸線最大値(m)
    Private dx_min As Double '軸線最少値(m)
    Private dy_max As Double 'ベースの縦軸(m)
    Private dy_min As Double 'ベースの縦軸(m)
    Private dz_scl As Double  '外力比例尺

    ''' <summary>
    ''' Index 0 is the shear axis and index 1 the moment axis, as mkp_zmn_line_jdmn_H labels them.
    ''' d_bun holds the divisions on each side of zero, d_pit the value per division, d_scl the plot
    ''' units per unit of force, and d_mz(0) the text size set in mkp_zmn_Dmn_jbk.
    ''' </summary>
    Private d_bun(1) As Double
    Private d_pit(1) As Double
    Private d_min(1) As Double
    Private d_max(1) As Double
    Private d_scl(1) As Double
    Private d_mz(1) As Integer
    '断面力図スケール用.
    Public b_min(7, 1) As Double  ''断面力(F)の最小
    Public b_max(7, 1) As Double  ''断面力(F)の最大
    Public b_ymx(7) As Double  ''節点間距離の最大値

    Private dd_mz(2) As Integer  '文字の寸法
    Private dd_sz(2) As Integer  '文字の寸法
    Private dd_gx(2) As Integer  '文字開始のX座標

    Public Kzh As GALDEREN_Zahyo
    Public Kln As GALDEREN_Line

    ''' <summary>
    ''' Sets every minimum to 999.9 and every maximum to -999.9 as empty starting values; b_ymx and
    ''' the load scales are left as they are.
    ''' </summary>
    Public Sub Reset_B_Scl_data()
        ''項目:種類,(F),(y0+nL)
        Dim i As Integer = 0
        Dim j As Integer
        For i = 0 To 7
            For j = 0 To 1
                b_min(i, j) = 999.9
                b_max(i, j) = -999.9
            Next
        Next i
    End Sub
    ''' <summary>
    ''' Writes a heading, then for each kind two "max,min" lines (axis 0, then axis 1) followed by a
    ''' b_ymx line, then a second heading and "dpy_max,dpyHmax". Read_B_Scl_Data expects exactly
    ''' this line order, so the two must change together. File number 25 is fixed and must not be
    ''' open elsewhere at the time.
    ''' </summary>
    Public Sub Save_B_Scl_Data()
        Dim fp As Integer = 25
        Dim i As Integer = 0
        Dim j As Integer
        Dim wkc As String
        FileOpen(fp, GALDEREN_CPATH & "Scl_Data.txt", OpenMode.Output)
        wkc = "断面力図"
        PrintLine(fp, wkc)
        For i = 0 To 7
            For j = 0 To 1
                wkc = ValToStr(b_max(i, j), "##0.000", 11) & "," & ValToStr(b_min(i, j), "##0.000", 11)
                PrintLine(fp, wkc)
            Next
            wkc = ValToStr(b_ymx(i), "##0.000", 11)
            PrintLine(fp, wkc)
        Next i
        wkc = "荷重図"
        PrintLine(fp, wkc)
        wkc = ValToStr(dpy_max, "###0.000", 11) & "," & ValToStr(dpyHmax, "###0.000", 11)
        PrintLine(fp, wkc)
        FileClose(fp)
    End Sub
    ''' <summary>
    ''' Reads Save_B_Scl_Data's layout line by line and skips both headings. A line without a comma
    ''' makes fc(1) raise an index error, and nothing here catches it.
    ''' </summary>
    Public Sub Read_B_Scl_Data()
        Dim fp As Integer = 25
        Dim i As Integer = 0
        Dim j As Integer
        Dim wkc As String
        Dim fc() As String
        FileOpen(fp, GALDEREN_CPATH & "Scl_Data.txt", OpenMode.Input)
        wkc = LineInput(fp)  '見出し行
        For i = 0 To 7
            For j = 0 To 1
                wkc = LineInput(fp)  ' 断面力
                fc = wkc.Split(CType(",", Char))
                b_max(i, j) = Val(fc(0)) : b_min(i, j) = Val(fc(1))
            Next j
            wkc = LineInput(fp)  ' 断面力
            fc = wkc.Split(CType(",", Char))
            b_ymx(i) = Val(fc(0))
        Next i
        wkc = LineInput(fp)  '見出し行
        wkc = LineInput(fp)  '荷重
        fc = wkc.Split(CType(",", Char))
        dpy_max = Val(fc(0)) : dpyHmax = Val(fc(1))
        FileClose(fp)
    End Sub

    Public Function mkp_zmn_Dmn_jbk(ByVal m As Integer, ByVal n As Integer, vk As String) As String
        '-----------------------------------------------------------------------------
        ' 機能      : お絵書モードにより自動描画・断面力図
        ' 返り値    : ['ZM_JBmn.PZK' ]
        '-----------------------------------------------------------------------------
        Dim fp As Integer = 50
        Dim fn As String   ' 図面用ファイル名
        Dim rn As String

        d_mz(0) = 70  '文字サイズ(mm)
        ' Pads n to two digits, so m=3 and n=7 give "ZM_JB307.PZK". The name carries no directory,
        ' so the file is created in the current directory.
        Dim gd_n As String = n
        If n < 10 Then gd_n = "0" & gd_n
        fn = "ZM_JB" & m & gd_n & ".PZK"  ' 図面名称のみ
        Try
            FileOpen(fp, fn, OpenMode.Output)
            rn = fn & "   断面力図"
            PrintLine(fp, rn)
            rn = "46  65"
            PrintLine(fp, rn)
            ' The frame needs no scale, so it goes first. mkp_zmn_scl_jdmn must run before the
            ' tick and curve writers because they read the d_pit, d_bun, d_scl and y_scl values it
            ' sets.
            mkp_zmn_waku_jbk(fp, n, vk) '外力・反力以外
            mkp_zmn_scl_jdmn(m)
            mkp_zmn_memori_jbk(fp)
            mkp_zmn_line_jdmn(fp)
            FileClose(fp)
        Catch ex As Exception
            FileClose(fp)
            fn = ""
        End Try
        mkp_zmn_Dmn_jbk = fn

    End Function
    '
    Private Sub mkp_zmn_waku_jbk(ByVal fp As Integer, ByVal n As Integer, vk As String)
        Dim red As String
        red = "L  100  300 4000  300 0 3"
        PrintLine(fp, red)
        red = "L 4000  300 4000 6200 0 3"
        PrintLine(fp, red)
        red = "L 4000 6200  100 6200 0 3"
        PrintLine(fp, red)
        red = "L  100 6200  100  300 0 3"
        PrintLine(fp, red)
        red = "L  300  300  300 6200 0 3"
        PrintLine(fp, red)
        red = "K  260 6100  120  120   90 2"
        PrintLine(fp, red)
        red = "〔上部工〕" & vk
        PrintLine(fp, red)
        red = "L  500 5050 3900 5050 0 3"
        PrintLine(fp, red)
        red = "L  500 5700 3900 5700 0 3"
        PrintLine(fp, red)
        red = "L 2200 5700 2200  550 1 3"
        PrintLine(fp, red)
        red = "K  390 5500   70   70   90 2"
        PrintLine(fp, red)
        red = "モーメント"
        PrintLine(fp, red)
        red = "K  460 5500   70   70   90 2"
        PrintLine(fp, red)
        red = " M (kN・m)"
        PrintLine(fp, red)
        red = "L  320 5520  320 4920 0 2"
        PrintLine(fp, red)
        red = "L  460 5520  460 4920 0 2"
        PrintLine(fp, red)
        red = "L  320 5520  460 5520 0 2"
        PrintLine(fp, red)
        red = "L  320 4920  460 4920 0 2"
        PrintLine(fp, red)
        red = "L  320 5140  460 5140 0 2"
        PrintLine(fp, red)
        red = "L  390 5100  390 4960 0 6"
        PrintLine(fp, red)
        red = "K  390 6150   70   70   90 2"
        PrintLine(fp, red)
        red = " せん断力 "
        PrintLine(fp, red)
        red = "K  460 6150   70   70   90 2"
        PrintLine(fp, red)
        red = "  S ( kN )"
        PrintLine(fp, red)
        red = "L  320 6170  320 5570 0 2"
        PrintLine(fp, red)
        red = "L  460 6170  460 5570 0 2"
        PrintLine(fp, red)
        red = "L  320 6170  460 6170 0 2"
        PrintLine(fp, red)
        red = "L  320 5570  460 5570 0 2"
        PrintLine(fp, red)
        red = "L  320 5790  460 5790 0 2"
        PrintLine(fp, red)
        red = "L  390 5750  390 5610 1 2"
        PrintLine(fp, red)
    End Sub
    '
    Private Sub mkp_zmn_scl_jdmn(ByVal m As Integer)

        '最大最小荷重更新
        Dim i As Integer
        For i = 0 To 1
            d_min(i) = b_min(m, i)
            d_max(i) = b_max(m, i)
        Next i
        y_mmx = b_ymx(m)

        ''スケール決定

        For i = 0 To 1
            ' Only the larger magnitude is kept because the axis is made symmetric about zero
            ' below.
            If Math.Abs(d_max(i)) < Math.Abs(d_min(i)) Then d_max(i) = Math.Abs(d_min(i))
            Dim wkd10 As Integer = 10
            Dim wkd01 As Double = 0.01
            ' Tries pitches 0.1, 0.2, 0.25, 0.5, 1, 2, 2.5, 5, 10 and so on, and stops at the
            ' first whose rounded-up limit fits in 3, 4 or 5 divisions. Example: d_max 37.2 fails
            ' at pitch 5 (limit 40 would need 8) and stops at pitch 10 with limit 40 and 4
            ' divisions.
            Do
                d_pit(i) = wkd10 * wkd01
                ' wkt is the next pitch multiple strictly above d_max, so a value on a multiple
                ' still gets headroom: 40 at pitch 10 gives 50.
                Dim wkt As Double = (Int(d_max(i) / d_pit(i)) + 1) * d_pit(i)
                If d_pit(i) * 3 >= wkt Then d_bun(i) = 3 : Exit Do
                If d_pit(i) * 4 >= wkt Then d_bun(i) = 4 : Exit Do
                If d_pit(i) * 5 >= wkt Then d_bun(i) = 5 : Exit Do
                ' The GoTo skips the remaining tests; without it, 10 would cascade through 20, 25
                ' and 50 in a single pass. Only the step from 50 back to 10 raises the decade.
                If wkd10 = 10 Then wkd10 = 20 : GoTo lbb_Y1
                If wkd10 = 20 Then wkd10 = 25 : GoTo lbb_Y1
                If wkd10 = 25 Then wkd10 = 50 : GoTo lbb_Y1
                If wkd10 = 50 Then wkd10 = 10 : wkd01 = wkd01 * 10
lbb_Y1:
            Loop
            ' Continuing the example: limit 40, axis -40 to 40, and d_scl = 3400 / 80 = 42.5 plot
            ' units per kN or kN・m.
            d_max(i) = d_pit(i) * d_bun(i)
            d_min(i) = -d_max(i)
            d_scl(i) = (15700 - 12300) / (d_max(i) - d_min(i))
        Next i
        '・高さ方向スケールを決定する.
        y_scl = (10300 - 5600) / y_mmx
    End Sub
    '
    Private Sub mkp_zmn_memori_jbk(ByVal fp As Integer)
        Dim y As Double
        Dim dh As Double
        Dim w0 As Integer, w2 As Integer  'スケール軸Ｘ座標（ｍｍ）
        Dim w1 As Integer 'スケール軸Y座標（ｍｍ）
        Dim w1_moji As Integer
        Dim wkc As String
        Dim gd_s As String, gd_s1 As String
        Dim i As Integer, j As Integer
        '
        '横サイズの最大（小）＋初期スタートＸ座標を決定する．
        '長さ方向スケール（単位はＰなので対応するｘ座標がかわる.
        'スケールマイナス方向値とスケール軸ｘ座標を決定する.
        For i = 0 To 1
            z_gx = 500 'プロッタ出力用原点座標と位置
            If i = 1 Then
                z_gy = 5050
            Else
                z_gy = 5700 'プロッタ出力用原点座標と位置
            End If
            '
            '目盛線と目盛線用マイナス数値を書く.
            For j = 0 To d_bun(i) * 2
                y = d_min(i) + d_pit(i) * j
                w0 = CInt(z_gx + Int((y - d_min(i)) * d_scl(i)))
                wkc = "L" & ValToStr(w0, "###0", 5) & ValToStr(z_gy, "###0", 5) & ValToStr(w0, "###0", 5) & ValToStr(z_gy + 20, "###0", 5) & " 0 2"
                PrintLine(fp, wkc)
                ' Each label sits half a character right of its tick and 266 units past the
                ' baseline (z_gy - 20 - 14 + 300 for size 70).
                w1 = CInt(w0 + d_mz(0) / 2)
                w2 = CInt(z_gy - 20 - Int(d_mz(0) * 0.2) + 300)
                gd_s1 = Format$(y, "##0.00")
                wkc = "K" & ValToStr(w1, "###0", 5) & ValToStr(w2, "###0", 5) & ValToStr(d_mz(0), "###0", 5) & ValToStr(d_mz(0), "###0", 5) & "   90 2"
                PrintLine(fp, wkc)
                wkc = gd_s1
                PrintLine(fp, wkc)
            Next
        Next
        'ＭＫのスケール数値を出力する.(1行目)
        z_gx = 2200 'プロッタ出力用原点座標と位置
        z_gy = 5050 'プロッタ出力用原点座標と位置
        For dh = 10 To y_mmx Step 10
            gd_s = Format$(dh, "#0.0")
            w1_moji = CInt(z_gx - Len(gd_s) * d_mz(0) / 2 / 2 + d_mz(0))
            w2 = CInt(z_gy - Int(dh * y_scl))
            wkc = "K" & ValToStr(w1_moji, "###0", 5) & ValToStr(w2, "###0", 5) & ValToStr(d_mz(0), "###0", 5) & ValToStr(d_mz(0), "###0", 5) & "   90 2"
            PrintLine(fp, wkc)
            wkc = gd_s
            PrintLine(fp, wkc)      '数値データ文字列を出力する.
        Next
    End Sub
    ''' <summary>
    ''' Axis 0 is drawn by mkp_zmn_line_jdmn_C and axis 1 by mkp_zmn_line_jdmn_H, both into the same
    ''' open file.
    ''' </summary>
    Private Sub mkp_zmn_line_jdmn(ByVal fp As Integer)
        mkp_zmn_line_jdmn_C(fp, 0)
        mkp_zmn_line_jdmn_H(fp, 1)
    End Sub
    ''' <summary>
    ''' Draws one force curve along MD, sampled at fixed steps and interpolated between member
    ''' values. ms picks the axis and the columns: Fx(ms) pairs with a member's start position and
    ''' Fx(ms + 2) with its Lng.
    ''' </summary>
    Private Sub mkp_zmn_line_jdmn_H(ByVal fp As Integer, ByVal ms As Integer)
        '断面力線データから断面力線を仮想モーメント図を描く.
        Dim i As Integer, j As Integer
        Dim x As Double, p As Double 'Ｘ（Ｆ）座標値(kN)
        Dim ss As String
        Dim i_ryu_s As Double
        Dim i_ryu_n As Integer, jd_m As Integer
        Dim s_jd(4) As Double, f_jd(4) As Double
        Dim s_n As Integer
        '開始Ｘ､Ｙ座標（m）を決定する．
        z_gx = 500 'プロッタ出力用原点座標と位置
        z_gy = 5050 'プロッタ出力用原点座標と位置
        ''X値を初期化する.
        Dim sp As Double = 0
        Dim md_sp As Integer = MD(0).sp
        Dim jd_s As Integer, jd_y As Integer
        Dim jd_sn As Integer, jd_yn As Integer
        Dim jd_s1 As Integer, jd_s2 As Integer, jd_s3 As Integer
        Dim jd_y1 As Integer, jd_y2 As Integer, jd_y3 As Integer
        Dim mdn As Integer
        Dim tyk() As Integer = New Integer(0) {}
        Dim tek() As Integer = New Integer(0) {}
        tyk(0) = 0
        ' Splits MD into runs of consecutive members that share one sp. tyk holds each run's first
        ' index and tek its last. Example: sp values 1,1,2,2,2 give tyk {0,2}, tek {1,4} and jdmn
        ' 2.
        For i = 1 To UBound(MD)
            If md_sp <> MD(i).sp Then
                md_sp = MD(i).sp
                tek(mdn) = i - 1
                mdn = mdn + 1
                ReDim Preserve tyk(mdn)
                ReDim Preserve tek(mdn)
                tyk(mdn) = i
            End If
        Next
        tek(mdn) = UBound(MD)
        Dim jdmn As Integer = mdn + 1
        sp = 0
        jd_s1 = 0 : jd_y1 = 0 : jd_s3 = 0 : jd_y3 = 0
        For i = 0 To jdmn - 1
            jd_sn = tyk(i)
            jd_yn = tek(i)
            ' Each run begins at the Lng of the previous run's last member, so Lng acts as a
            ' running distance.
            If i = 0 Then
                sp = 0
            Else
                sp = MD(tek(i - 1)).Lng
            End If
            ' Shear is sampled every 10 plot units (10 / y_scl of distance) and moment every 0.05
            ' of distance.
            If ms = 0 Then
                ss = "#    せん断力  S"
                p = 10 / y_scl
            Else
                ss = "#   モーメント M"
                p = 0.05
            End If
            '
            '開始～終了座標
            jd_m = CInt(Int(Marume.funMarume((MD(jd_yn).Lng - sp) / p, 0, MRE_SW)))
            '
            mdn = 0
            x = MD(tyk(i)).Fx(ms)   ' Fx(0)=ｔｼ  ｔｼ,mx等
            jd_s2 = CInt(z_gx + Int((x - d_min(ms)) * d_scl(ms))) '値をスケールに変換する.
            jd_y2 = CInt(z_gy - Int(sp * y_scl))
            '
            jd_s3 = jd_s2 : jd_y3 = jd_y2 '
            ' jd_s1 and jd_y1 stay 0 until a run has been drawn, so this test joins a run's start
            ' to the previous run's end only from the second run on. Moment uses style 0 6 and
            ' shear 1 2.
            If ms <> 0 And jd_s1 <> 0 And jd_y1 <> 0 And jd_s3 <> 0 And jd_y3 <> 0 Then
                ss = "L" & ValToStr(jd_s1, "###0", 5) & ValToStr(jd_y1, "###0", 5) & ValToStr(jd_s3, "###0", 5) & ValToStr(jd_y3, "###0", 5) & " 0 6"  '直線データ作
                PrintLine(fp, ss)
            End If
            If ms = 0 And jd_s1 <> 0 And jd_y1 <> 0 And jd_s3 <> 0 And jd_y3 <> 0 Then
                ss = "L" & ValToStr(jd_s1, "###0", 5) & ValToStr(jd_y1, "###0", 5) & ValToStr(jd_s3, "###0", 5) & ValToStr(jd_y3, "###0", 5) & " 1 2"  '直線データ作
                PrintLine(fp, ss)
            End If

            For j = 1 To jd_m
                i_ryu_s = sp + j * p
                ' Finds the member whose span holds the sample; when none matches, i_ryu_n keeps
                ' its previous value.
                If sp <= i_ryu_s And i_ryu_s <= MD(jd_sn).Lng Then
                    i_ryu_n = jd_sn
                Else
                    For s_n = jd_sn To jd_yn - 1
                        If MD(s_n).Lng <= i_ryu_s And i_ryu_s <= MD(s_n + 1).Lng Then
                            i_ryu_n = s_n : Exit For
                        End If
                    Next
                End If
                '
                If i_ryu_n = 0 Then
                    jd_s = i_ryu_n
                ElseIf i_ryu_n = jd_yn - 1 Then
                    jd_s = i_ryu_n - 2
                Else
                    jd_s = i_ryu_n - 1
                End If
                If jd_s < jd_sn Then jd_s = jd_sn
                ' The window has 4 points for runs of three or more members and 3 for two. A
                ' single member gets 2 points, with the window fixed at the run start.
                If jd_yn - jd_sn >= 2 Then
                    jd_y = 4
                ElseIf jd_yn - jd_sn = 1 Then
                    jd_y = 3
                Else
                    jd_y = 0
                End If
                If jd_y = 0 Then jd_s = jd_sn : jd_y = 2
                ' Point 0 is the start of member jd_s with its Fx(ms) value. The following points
                ' are the Lng of members jd_s, jd_s+1 and so on, with their Fx(ms + 2) values.
                s_n = 0
                If jd_s + s_n = jd_sn Then
                    s_jd(0) = sp
                ElseIf jd_s + s_n > jd_sn Then
                    s_jd(0) = MD(jd_s + s_n - 1).Lng
                End If
                If ms = 0 Then
                    f_jd(0) = MD(jd_s + s_n).Fx(0)
                Else
                    f_jd(0) = MD(jd_s + s_n).Fx(1)
                End If
                s_n = s_n + 1
                s_jd(s_n) = MD(jd_s + s_n - 1).Lng
                If ms = 0 Then
                    f_jd(s_n) = MD(jd_s + s_n - 1).Fx(2)
                Else
                    f_jd(s_n) = MD(jd_s + s_n - 1).Fx(3)
                End If
                For s_n = 2 To jd_y - 1
                    s_jd(s_n) = MD(jd_s + s_n - 1).Lng
                    If ms = 0 Then
                        f_jd(s_n) = MD(jd_s + s_n - 1).Fx(2)
                    Else
                        f_jd(s_n) = MD(jd_s + s_n - 1).Fx(3)
                    End If
                Next
                ' x goes into the call with the points and the sample position and is then mapped
                ' to plot coordinates, so the curve value comes back through x.
                CalTool.jcal_Ragranju(jd_y, s_jd, f_jd, i_ryu_s, x)
                jd_s3 = CInt(z_gx + Int((x - d_min(ms)) * d_scl(ms))) '値をスケールに変換する.
                jd_y3 = CInt(z_gy - Int(i_ryu_s * y_scl))
                '開始～終了座標
                If ms = 0 Then
                    If mdn = 0 Then
                        ss = "L" & ValToStr(jd_s2, "###0", 5) & ValToStr(jd_y2, "###0", 5) & ValToStr(jd_s3, "###0", 5) & ValToStr(jd_y3, "###0", 5) & " 1 2"  '直線データ作
                        PrintLine(fp, ss)
                        mdn = 1
                    Else
                        mdn = 0
                    End If
                Else
                    ss = "L" & ValToStr(jd_s2, "###0", 5) & ValToStr(jd_y2, "###0", 5) & ValToStr(jd_s3, "###0", 5) & ValToStr(jd_y3, "###0", 5) & " 0 6"  '直線データ作
                    PrintLine(fp, ss)
                End If
                jd_s2 = jd_s3 : jd_y2 = jd_y3
            Next
            ' Closes the run at the last member's Lng with its Fx(ms + 2) value, then stores that
            ' end point in jd_s1 and jd_y1 for the join to the next run.
            x = MD(jd_yn).Fx(ms + 2)
            jd_s3 = CInt(z_gx + Int((x - d_min(ms)) * d_scl(ms))) '値をスケールに変換する.
            jd_y3 = CInt(z_gy - Int(MD(jd_yn).Lng * y_scl))

            If ms = 0 Then
                If mdn = 0 Then
                    ss = "L" & ValToStr(jd_s2, "###0", 5) & ValToStr(jd_y2, "###0", 5) & ValToStr(jd_s3, "###0", 5) & ValToStr(jd_y3, "###0", 5) & " 1 2"  '直線データ作
                    PrintLine(fp, ss)
                    mdn = 1
                Else
                    mdn = 0
                End If
            Else
                ss = "L" & ValToStr(jd_s2, "###0", 5) & ValToStr(jd_y2, "###0", 5) & ValToStr(jd_s3, "###0", 5) & ValToStr(jd_y3, "###0", 5) & " 0 6"  '直線データ作
                PrintLine(fp, ss)
            End If
            jd_s2 = jd_s3
            jd_y2 = jd_y3
            jd_s1 = jd_s3
            jd_y1 = jd_y3
        Next i
    End Sub
End Module
End Namespace

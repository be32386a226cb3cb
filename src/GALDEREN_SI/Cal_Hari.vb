' Builds and keeps the per-point reinforcement data for four bar layouts, selected by sw 0 to 3.
' Set_jbp_PointData fills the shared scratch lists kt_pt and sk_pt and the counts ktp_n and skp_n
' for one layout. Set_jbp_Array then copies those lists into that layout's jbp array, so each
' layout must be pointed and copied before the next one overwrites the scratch lists, as Set_Jbp
' does. Set_jbp_Shgn then fills each point with cover, pitch, depth and a bar-size candidate
' table. Print_jbp_data and Read_jbp_data write and read the arrays as a counts line followed by
' one line per point.
Imports AS_MSGBOX  '17/04/20

Namespace GALDEREN_SI
Partial Module Cal_Hari


    '鋼材数[間,段]  1:表鉄筋 2:裏鉄筋 3:表せん断補強鉄筋(あばら) 4:中間帯鉄筋(腹鉄筋)
    Public nKe(,), gKe(,), pKe(,) As Integer  '間単位鋼材数
    ''' <summary>
    ''' Same column layout as the per-span tables, but only rows 0 to 3.
    ''' </summary>
    Public nKs(,), gKs(,), pKs(,) As Integer  '継手内鋼材数

    ''' <summary>
    ''' Indexed by sw 0 to 3; ktp_n holds the number of main points (m_ip = 0) and skp_n the number
    ''' of midpoints (m_ip = 1) for that layout.
    ''' </summary>
    Public ktp_n(3) As Integer '鋼材位置リスト数
    Public skp_n(3) As Integer

    Public TKK As TKK_Data '鉄筋断面データ

    ''' <summary>
    ''' sw 2 fills jbp_HH_h and sw 3 fills jbp_HH_v.
    ''' </summary>
    Public jbp_HH_h() As JBP_Data  'w
    Public jbp_HH_v() As JBP_Data  'W

    ''' <summary>
    ''' sw 0 fills jbp_HT_h and sw 1 fills jbp_HT_v.
    ''' </summary>
    Public jbp_HT_h() As JBP_Data  'w
    Public jbp_HT_v() As JBP_Data  'W
    ''' <summary>
    ''' Scratch lists shared by all four layouts; each Set_jbp_PointData call replaces them, so they
    ''' hold only the most recently pointed layout.
    ''' </summary>
    Public kt_pt() As Double '鋼材位置リスト
    Public sk_pt() As Double


    ''' <summary>
    ''' Clears the counts for all four layouts, making any later print or copy of them treat every
    ''' layout as empty.
    ''' </summary>
    Public Sub Init_jbp_Count_data()
        For n = 0 To 3
            ktp_n(n) = 0 '鋼材位置リスト数
            skp_n(n) = 0
        Next
    End Sub


    ''' <summary>
    ''' Reallocating with ReDim discards any earlier contents, so every call starts from the -1 / 0
    ''' pattern.
    ''' </summary>
    Public Sub Init_Cal_Hari()
        ReDim nKe(6, 10), gKe(6, 10), pKe(6, 10)
        ReDim nKs(3, 10), gKs(3, 10), pKs(3, 10)
        For n = 0 To 6
            For m = 0 To 7
                nKe(n, m) = -1
                gKe(n, m) = -1
                pKe(n, m) = -1
            Next
            For m = 8 To 10
                nKe(n, m) = 0
                gKe(n, m) = 0
                pKe(n, m) = 0

            Next
        Next
        For n = 0 To 3
            For m = 0 To 7
                nKs(n, m) = -1
                gKs(n, m) = -1
                pKs(n, m) = -1
            Next
            For m = 8 To 10
                nKs(n, m) = 0
                gKs(n, m) = 0
                pKs(n, m) = 0

            Next
        Next
    End Sub

    ''' <summary>
    ''' Each layout is copied before the next Set_jbp_PointData call, because kt_pt and sk_pt are
    ''' overwritten for every sw.
    ''' </summary>
    Public Sub Set_Jbp()
        For n As Integer = 0 To 3
            Set_jbp_PointData(n, GALDEREN_Chk.khn) '主筋位置設定
            Set_jbp_Array(n) '主筋データ設定
        Next
    End Sub
    ''' <summary>
    ''' The result holds main points first and midpoints after them. For example, 3 main points and
    ''' 2 midpoints give 5 entries: 0 to 2 with m_ip = 0 and 3 to 4 with m_ip = 1. If both counts
    ''' are 0, ReDim (-1) leaves an empty array.
    ''' </summary>
    Public Sub Set_jbp_Array(ByVal sw As Integer)
        Dim i As Integer
        Dim n As Integer
        n = ktp_n(sw)
        If skp_n(sw) > 0 Then n = n + skp_n(sw)
        Select Case sw
            Case 0
                ReDim jbp_HT_h(n - 1)
                For i = 0 To n - 1
                    jbp_HT_h(i).Init()
                Next
                For i = 0 To ktp_n(sw) - 1
                    jbp_HT_h(i).m_dX = kt_pt(i)
                    jbp_HT_h(i).m_ip = 0
                Next
                For i = ktp_n(sw) To ktp_n(sw) + skp_n(sw) - 1
                    jbp_HT_h(i).m_dX = sk_pt(i - ktp_n(sw))
                    jbp_HT_h(i).m_ip = 1
                Next
            Case 1
                ReDim jbp_HT_v(n - 1)
                For i = 0 To n - 1
                    jbp_HT_v(i).Init()
                Next
                For i = 0 To ktp_n(sw) - 1
                    jbp_HT_v(i).m_dX = kt_pt(i)
                    jbp_HT_v(i).m_ip = 0
                Next
                For i = ktp_n(sw) To ktp_n(sw) + skp_n(sw) - 1
                    jbp_HT_v(i).m_dX = sk_pt(i - ktp_n(sw))
                    jbp_HT_v(i).m_ip = 1
                Next
            Case 2
                ReDim jbp_HH_h(n - 1)
                For i = 0 To n - 1
                    jbp_HH_h(i).Init()
                Next
                For i = 0 To ktp_n(sw) - 1
                    jbp_HH_h(i).m_dX = kt_pt(i)
                    jbp_HH_h(i).m_ip = 0
                Next
                For i = ktp_n(sw) To ktp_n(sw) + skp_n(sw) - 1
                    jbp_HH_h(i).m_dX = sk_pt(i - ktp_n(sw))
                    jbp_HH_h(i).m_ip = 1
                Next
            Case 3
                ReDim jbp_HH_v(n - 1)
                For i = 0 To n - 1
                    jbp_HH_v(i).Init()
                Next
                For i = 0 To ktp_n(sw) - 1
                    jbp_HH_v(i).m_dX = kt_pt(i)
                    jbp_HH_v(i).m_ip = 0
                Next
                For i = ktp_n(sw) To ktp_n(sw) + skp_n(sw) - 1
                    jbp_HH_v(i).m_dX = sk_pt(i - ktp_n(sw))
                    jbp_HH_v(i).m_ip = 1
                Next
        End Select
    End Sub

    ''' <summary>
    ''' The counts come from ktp_n and skp_n, so they must still match the array length for that sw.
    ''' </summary>
    Public Sub Print_jbp_Array(ByVal sw As Integer, ByVal fp As Integer)
        Select Case sw
            Case 0
                Print_jbp_data(fp, jbp_HT_h, ktp_n(sw), skp_n(sw))
            Case 1
                Print_jbp_data(fp, jbp_HT_v, ktp_n(sw), skp_n(sw))
            Case 2
                Print_jbp_data(fp, jbp_HH_h, ktp_n(sw), skp_n(sw))
            Case 3
                Print_jbp_data(fp, jbp_HH_v, ktp_n(sw), skp_n(sw))
        End Select
    End Sub

    ''' <summary>
    ''' For sw 1 to 3, one midpoint lies between each pair of neighbouring main points, so skp_n =
    ''' ktp_n - 1. With a single main point skp_n is 0 and sk_pt is left as it was.
    ''' </summary>
    Public Sub Set_jbp_PointData(ByVal sw As Integer, ByVal khn As KihonData)
        Dim i As Integer
        Select Case sw
            Case 0 '肩
                ' Uses a single point at position 0 and no midpoints.
                ReDim kt_pt(0) : ReDim sk_pt(0)
                kt_pt(0) = 0
                ktp_n(sw) = 1 : skp_n(sw) = 0
            Case 1 '主筋_Y
                ' Reads positions from the first KuiNum and HK entries; sw 2 and 3 use the second
                ' entries instead.
                ktp_n(sw) = khn.KuiNum(0)
                skp_n(sw) = khn.KuiNum(0) - 1
                ReDim kt_pt(ktp_n(sw) - 1)
                If (skp_n(sw) > 0) Then ReDim sk_pt(skp_n(sw) - 1)
                For n As Integer = 0 To khn.KuiNum(0) - 1
                    kt_pt(n) = khn.HK(0).KuiPos(n)
                Next
            Case 2, 3 '主筋_XV
                ktp_n(sw) = khn.KuiNum(1)
                skp_n(sw) = khn.KuiNum(1) - 1
                ReDim kt_pt(ktp_n(sw) - 1)
                If (skp_n(sw) > 0) Then ReDim sk_pt(skp_n(sw) - 1)
                For n As Integer = 0 To ktp_n(sw) - 1
                    kt_pt(n) = khn.HK(1).KuiPos(n)
                Next
        End Select

        ' Midpoints are averages of neighbours: main points 0, 2.5 and 5 give midpoints 1.25 and
        ' 3.75.
        Select Case sw
            Case 1 To 3
                For n As Integer = 0 To skp_n(sw) - 1
                    sk_pt(n) = (kt_pt(n + 1) + kt_pt(n)) / 2
                Next
        End Select
    End Sub

    ''' <summary>
    ''' The header line carries m and n so that Read_jbp_data can size the array before reading the
    ''' m + n point lines.
    ''' </summary>
    Public Sub Print_jbp_data(ByVal fp As Integer, ByVal jbp() As JBP_Data, ByVal m As Integer, ByVal n As Integer)
        Dim kaigyo As String
        Dim str As String
        Dim i As Integer

        kaigyo = StrTool.ValToStr(m, "0", 11) & "," & StrTool.ValToStr(n, "0", 11)
        PrintLine(fp, kaigyo)
        For i = 0 To m + n - 1
            ' Only m_dX (three decimals) and m_ip are written; all other fields of the point are
            ' left out.
            str = StrTool.ValToStr(jbp(i).m_dX, "#0.000", 11) & "," & StrTool.ValToStr(jbp(i).m_ip, "0", 11)
            PrintLine(fp, str)
        Next
    End Sub
    ''' <summary>
    ''' The jbp argument is ByRef because the array is reallocated here. The counts for sw are also
    ''' overwritten, so they match what was read rather than anything set earlier.
    ''' </summary>
    Public Sub Read_jbp_data(ByVal fp As Integer, ByVal sw As Integer, ByRef jbp() As JBP_Data)
        Dim i As Integer
        Dim c As String()
        Dim m As Integer
        Dim n As Integer
        Dim kaigyo As String
        Dim str As String

        c = LineInput(fp).Split(",")
        m = Val(c(0))
        n = Val(c(1))
        ktp_n(sw) = m
        skp_n(sw) = n
        ' A header of 0,0 gives an empty array, and the loop below reads no further lines.
        ReDim jbp(m + n - 1)

        For i = 0 To jbp.Length - 1
            c = LineInput(fp).Split(",")
            jbp(i).Init()
            jbp(i).m_dX = Val(c(0))
            jbp(i).m_ip = Val(c(1))
        Next
    End Sub

    ''' <summary>
    ''' Layouts 0 and 1 take their settings from jbk(0), and layouts 2 and 3 from jbk(1). Each
    ''' element is passed ByRef, so the values filled in land in the array slot.
    ''' </summary>
    Public Sub Set_jbp_Shgn(ByVal sw As Integer, ByVal GALDEREN As GALDEREN_data)
        Dim i As Integer
        Select Case sw
            Case 0
                For i = 0 To jbp_HT_h.Length - 1
                    Set_jbp_Shgn_Data(i, jbp_HT_h(i), GALDEREN.khn, GALDEREN.jbk(0), sw, GALDEREN.Clj)
                Next
            Case 1
                For i = 0 To jbp_HT_v.Length - 1
                    Set_jbp_Shgn_Data(i, jbp_HT_v(i), GALDEREN.khn, GALDEREN.jbk(0), sw, GALDEREN.Clj)
                Next
            Case 2
                For i = 0 To jbp_HH_h.Length - 1
                    Set_jbp_Shgn_Data(i, jbp_HH_h(i), GALDEREN.khn, GALDEREN.jbk(1), sw, GALDEREN.Clj)
                Next
            Case 3
                For i = 0 To jbp_HH_v.Length - 1
                    Set_jbp_Shgn_Data(i, jbp_HH_v(i), GALDEREN.khn, GALDEREN.jbk(1), sw, GALDEREN.Clj)
                Next
        End Select
    End Sub


    ''' <summary>
    ''' Index i of the paired arrays (JBkb, Pich, TKHn, dTK and so on) runs over two entries, 0 and
    ''' 1. m_ip selects between main-point and midpoint settings in the default branch and the HTK
    ''' data, while n selects per-point entries in the jbp_H and jbp_V tables of the non-default
    ''' branch.
    ''' </summary>
    Public Sub Set_jbp_Shgn_Data(ByVal n As Integer, ByRef jbp As JBP_Data, ByVal khn As KihonData,
         ByVal jbk As JobukoData, ByVal sw As Integer, ByVal Clj As CalJokenData)

        Dim j As Integer
        Dim n2 As Integer
        Dim sw_TK_c As Integer
        Dim sw_TK_hs As Integer
        Dim x, y As Double

        ' Default mode sets the width m_db to 1000 and takes cover and pitch from tables indexed
        ' by m_ip.
        If jbk.Sw_BzShgn = 0 Then '既定
            sw_TK_c = 0
            sw_TK_hs = 0
            jbp.TK_sw = 0
            jbp.m_db = 1000 '既定

            For i As Integer = 0 To 1

                If (sw = 0 Or sw = 2) Then
                    jbp.JBkb(i) = jbk.JBkb_T(i)
                    jbp.Pich(i) = jbk.Pich_T(jbp.m_ip, i)
                    jbp.m_dh = khn.B_Widths
                Else
                    jbp.JBkb(i) = jbk.JBkb_Y(i)
                    jbp.Pich(i) = jbk.Pich_Y(jbp.m_ip, i)
                    If (sw = 1) Then
                        ' For sw 1, the depth depends on the position. Positions at or before
                        ' Jobu_sp1 use Jobu_Up_z, positions strictly between Jobu_sp1 and Jobu_sp1
                        ' + Jobu_sp2 use the average of Up_z and Up_h, and the rest use Up_h, each
                        ' minus Jobu_Dw. With Up_z = 2, Up_h = 3 and Dw = 0.5, a middle point gets
                        ' 2.0.
                        If (jbp.m_dX <= khn.Jobu_sp1) Then
                            jbp.m_dh = khn.Jobu_Up_z - khn.Jobu_Dw
                        ElseIf (jbp.m_dX > khn.Jobu_sp1 And jbp.m_dX < (khn.Jobu_sp1 + khn.Jobu_sp2)) Then
                            jbp.m_dh = (khn.Jobu_Up_z + khn.Jobu_Up_h) / 2.0 - khn.Jobu_Dw
                        Else
                            jbp.m_dh = khn.Jobu_Up_h - khn.Jobu_Dw
                        End If
                    Else
                        jbp.m_dh = khn.Jobu_Up_h - khn.Jobu_Dw
                    End If
                End If
            Next
        Else

            sw_TK_c = jbk.sw_TK_c
            sw_TK_hs = jbk.sw_TK_hs

            ' A zero sw_Haba keeps the width at 1000; otherwise Haba is scaled by 1000.
            If jbk.sw_Haba = 0 Then  '担保なし
                jbp.m_db = 1000
            Else
                jbp.m_db = jbk.Haba * 1000
            End If
            jbp.TK_sw = jbk.sw_TK_hs
            For i As Integer = 0 To 1

                If (sw = 0 Or sw = 2) Then
                    jbp.JBkb(i) = jbk.jbp_H(n).JBkb(i)
                    jbp.Pich(i) = jbk.jbp_H(n).Pich(i)
                    jbp.TKHn(i) = jbk.jbp_H(n).TKHn(i)
                    jbp.TKKN(i) = jbk.jbp_H(n).TKKN(i)
                    jbp.TKFN(i) = jbk.jbp_H(n).TKFN(i)
                    jbp.TgKm(i) = jbk.jbp_H(n).TgKm(i)
                    ' When a bar count TKHn is given, the pitch is recomputed from it. For
                    ' example, m_db 1000 and TKHn 8 give 125. Int truncates, while the other path
                    ' rounds through funMarume with 3.
                    If jbk.sw_TK_hs <> 0 Then
                        If TKK.sw_Keta_TKK = 0 Then
                            x = Int(jbp.m_db / jbp.TKHn(i))
                        Else
                            x = funMarume(jbp.m_db / jbp.TKHn(i), 3, MRE_SW)
                        End If
                        jbp.Pich(i) = x
                    End If
                    jbp.m_dh = khn.B_Widths
                Else
                    jbp.JBkb(i) = jbk.jbp_V(n).JBkb(i)
                    jbp.Pich(i) = jbk.jbp_V(n).Pich(i)
                    jbp.TKHn(i) = jbk.jbp_V(n).TKHn(i)
                    jbp.TKKN(i) = jbk.jbp_V(n).TKKN(i)
                    jbp.TKFN(i) = jbk.jbp_V(n).TKFN(i)
                    jbp.TgKm(i) = jbk.jbp_V(n).TgKm(i)
                    If jbk.sw_TK_hs <> 0 Then
                        If TKK.sw_Keta_TKK = 0 Then
                            x = Int(jbp.m_db / jbp.TKHn(i))
                        Else
                            x = funMarume(jbp.m_db / jbp.TKHn(i), 3, MRE_SW)
                        End If
                        jbp.Pich(i) = x
                    End If
                    If (sw = 1) Then
                        If (jbp.m_dX <= khn.Jobu_sp1) Then
                            jbp.m_dh = khn.Jobu_Up_z - khn.Jobu_Dw
                        ElseIf (jbp.m_dX > khn.Jobu_sp1 And jbp.m_dX < (khn.Jobu_sp1 + khn.Jobu_sp2)) Then
                            jbp.m_dh = (khn.Jobu_Up_z + khn.Jobu_Up_h) / 2.0 - khn.Jobu_Dw
                        Else
                            jbp.m_dh = khn.Jobu_Up_h - khn.Jobu_Dw
                        End If
                    Else
                        jbp.m_dh = khn.Jobu_Up_h - khn.Jobu_Dw
                    End If
                End If
            Next
        End If

        ' The effective depth is the depth scaled by 1000 minus the cover on that side. For
        ' example, m_dh 1.5 and JBkb 100 give 1400. m_dd2 takes the opposite side's cover.
        For j = 0 To 1
            jbp.m_ddy(j) = jbp.m_dh * 1000.0 - jbp.JBkb(j)
        Next
        jbp.m_dd2(0) = jbp.JBkb(1)
        jbp.m_dd2(1) = jbp.JBkb(0)

        jbp.HTK.TKei = jbk.HTK(jbp.m_ip).TKei
        jbp.HTK.Pich = jbk.HTK(jbp.m_ip).Pich
        jbp.HTK.Angl = jbk.HTK(jbp.m_ip).Angl
        jbp.HTK.Cple = jbk.HTK(jbp.m_ip).Cple

        Select Case sw '19/01/22
            Case 0, 2 '19/01/22
                ' For sw 0 and 2, a zero sw_HTK_h suppresses the intermediate bars even when
                ' jbk.HTK has a size.
                If (jbk.sw_HTK_h = 0) Then jbp.HTK.TKei = 0  '16/05/16 ヘッダー表示がYの場合でも,中間帯鉄筋が無い場合があることを考慮
        End Select                        '16/05/16 ヘッダー表示がYの場合でも,中間帯鉄筋が無い場合があることを考慮

        ' TKei is a 1-based index into the TKK tables, and 0 means none, so Kei and Ashk become 0.
        If jbp.HTK.TKei = 0 Then
            jbp.HTK.Kei = 0
            jbp.HTK.Ashk = 0
        Else
            jbp.HTK.Kei = TKK.tkK(jbp.HTK.TKei - 1)
            '17/09/28 --- 
            jbp.HTK.Ashk = funMarume(2 * TKK.tkA(jbp.HTK.TKei - 1) * jbp.HTK.Cple, 1, MRE_SW)
            jbp.HTK.Ashk = funMarume(Cal_HTK_As(TKK.tkA(jbp.HTK.TKei - 1), jbp.HTK.Cple, jbp.HTK.Pich, khn.Sw_Sekkei, Clj.sw_KyAHkS), 1, MRE_SW)
            '--- 17/09/28
        End If

        Select Case sw
            Case 0 '主筋(T)横(ヘッダー)
            Case 1 '主筋_Y
            Case 2 '主筋(T)縦(ヘッダー)
            Case 3 '主筋_XV
        End Select


        ' x is the bar count over width m_db at pitch Pich(i). For example, 1000 / 125 = 8.
        For i = 0 To 1
            j = 0
            If TKK.sw_Keta_TKK = 0 Then
                x = Int(jbp.m_db / jbp.Pich(i))
            Else
                x = funMarume(jbp.m_db / jbp.Pich(i), 3, MRE_SW)
            End If

            ' sw_TK_c = 0 lists every size from Clj.Sw_minK upward as a candidate, plus every
            ' two-size pairing when Sw_TKF is nonzero. Otherwise a single fixed entry is built at
            ' index 0.
            If sw_TK_c = 0 Then


                For n2 = Clj.Sw_minK To TKK.tkA.Length - 1

                    ' j restarts at 0 for each i, and ReDim Preserve grows the arrays one slot at
                    ' a time, so their final length equals the number of candidates.
                    ReDim Preserve jbp.dTK(i).m_dtkK(j)
                    ReDim Preserve jbp.dTK(i).m_dtk2(j)
                    ReDim Preserve jbp.dTK(i).m_dtkA(j)
                    jbp.dTK(i).m_dtkK(j) = TKK.tkK(n2)
                    jbp.dTK(i).m_dtk2(j) = 0
                    If sw_TK_hs = 0 Then
                        jbp.dTK(i).m_dtkA(j) = TKK.tkA(n2) * x
                    Else
                        jbp.dTK(i).m_dtkA(j) = TKK.tkA(n2) * jbp.TKHn(i)
                    End If
                    j = j + 1
                    If (jbk.Sw_TKF <> 0) Then
                        ' The ByVal parameter n is reused here as a loop index; its point index
                        ' has already been used above.
                        For n = Clj.Sw_minK To TKK.tkA.Length - 1
                            ReDim Preserve jbp.dTK(i).m_dtkK(j)
                            ReDim Preserve jbp.dTK(i).m_dtk2(j)
                            ReDim Preserve jbp.dTK(i).m_dtkA(j)
                            jbp.dTK(i).m_dtkK(j) = TKK.tkK(n2)
                            jbp.dTK(i).m_dtk2(j) = TKK.tkK(n)
                            If (jbk.sw_TK_hs = 0) Then
                                jbp.dTK(i).m_dtkA(j) = TKK.tkA(n2) * x + TKK.tkA(n) * x
                            Else
                                ' With a given count, the first size takes TKHn bars and the
                                ' second TKHn - 1. For example, TKHn 8 gives 8 and 7.
                                jbp.dTK(i).m_dtkA(j) = TKK.tkA(n2) * jbp.TKHn(i) + TKK.tkA(n) * (jbp.TKHn(i) - 1)
                            End If
                            j = j + 1
                        Next
                    End If

                Next
                ' A bubble sort puts candidates in ascending order of area. It swaps m_dtkK and
                ' m_dtk2 together with m_dtkA so that each entry's sizes stay with its area.
                For m = j - 1 To 0 Step -1
                    For n = 1 To m

                        If jbp.dTK(i).m_dtkA(n - 1) > jbp.dTK(i).m_dtkA(n) Then
                            y = jbp.dTK(i).m_dtkA(n - 1)
                            jbp.dTK(i).m_dtkA(n - 1) = jbp.dTK(i).m_dtkA(n)
                            jbp.dTK(i).m_dtkA(n) = y
                            y = jbp.dTK(i).m_dtkK(n - 1)
                            jbp.dTK(i).m_dtkK(n - 1) = jbp.dTK(i).m_dtkK(n)
                            jbp.dTK(i).m_dtkK(n) = y
                            y = jbp.dTK(i).m_dtk2(n - 1)
                            jbp.dTK(i).m_dtk2(n - 1) = jbp.dTK(i).m_dtk2(n)
                            jbp.dTK(i).m_dtk2(n) = y
                        End If
                    Next
                Next
            Else

                ReDim Preserve jbp.dTK(i).m_dtkK(j)
                ReDim Preserve jbp.dTK(i).m_dtk2(j)
                ReDim Preserve jbp.dTK(i).m_dtkA(j)

                ' TKKN and TKFN are 1-based size numbers. A TKFN of 0 or less gives n2 < 0, which
                ' means there is no second size.
                n = jbp.TKKN(i) - 1
                n2 = jbp.TKFN(i) - 1
                jbp.dTK(i).m_dtkK(j) = TKK.tkK(n)
                If jbk.Sw_TKF <> 0 Then
                    If n2 >= 0 Then
                        jbp.dTK(i).m_dtk2(j) = TKK.tkK(n2)
                    Else
                        jbp.dTK(i).m_dtk2(j) = 0
                    End If
                Else
                    jbp.dTK(i).m_dtk2(j) = 0
                End If
                If jbk.sw_TK_hs = 0 Then
                    If (jbk.Sw_TKF = 0) Then
                        jbp.dTK(i).m_dtkA(j) = TKK.tkA(n) * x
                    Else
                        If n2 >= 0 Then
                            jbp.dTK(i).m_dtkA(j) = TKK.tkA(n) * x + TKK.tkA(n2) * x
                        Else
                            jbp.dTK(i).m_dtkA(j) = TKK.tkA(n) * x
                        End If
                    End If
                Else
                    If (jbk.Sw_TKF = 0) Then
                        jbp.dTK(i).m_dtkA(j) = TKK.tkA(n) * jbp.TKHn(i)
                    Else
                        If n2 >= 0 Then
                            jbp.dTK(i).m_dtkA(j) = TKK.tkA(n) * jbp.TKHn(i) + TKK.tkA(n2) * (jbp.TKHn(i) - 1)
                        Else
                            jbp.dTK(i).m_dtkA(j) = TKK.tkA(n) * jbp.TKHn(i)
                        End If
                    End If
                End If
            End If
        Next

    End Sub


    ''' <summary>
    ''' The tables are reset before every dispatch, so an sw outside 0 to 3 leaves them at the -1 /
    ''' 0 pattern from Init_Cal_Hari.
    ''' </summary>
    Public Sub Set_nKe_nKs(ByVal KMWS As KMAWS_Data, ByVal sw As Integer, ByVal ksw As Integer)

        Init_Cal_Hari()
        Select Case sw
            Case 0, 2 ' "0:主筋(T)横(ヘッダー)", "2:主筋(T)縦(ヘッダー)")
                Set_nKe_nKs_H(KMWS, ksw)
            Case 1, 3 '  "1:主筋_Y", "3:主筋_XV" 主筋が複数所
                Set_nKe_nKs_V(KMWS, ksw)
            Case Else
        End Select
    End Sub

End Module
End Namespace

' Computes reinforcing-bar areas from bar diameters and counts, then runs limit-state checks on
' one section side p of a JBP_Data record and writes the results back into its indexed arrays.
' Cal_As_Pich and Cal_As_TKHn look a nominal size up in TKK.tkK(0..12) and use the same index into
' TKK.ktk for the diameter. Both overloads of Cal_HTK_As give a shear-reinforcement area per set
' or per 1000 units of length. Cal_Genk_Jbp_eg fills m_dpw, m_dBd, m_dBp and m_dBn, which
' Cal_Genk_Jbp_sg then reads for the same p, so the eg check must run first. Each check function
' returns how many of its enabled checks failed, so 0 means all passed.
Namespace GALDEREN_SI
Partial Module Cal_Hari

    '===============================================================================
    ' JKK鉄筋量算定処理 長さ方向ピッチ,間隔指定
    '===============================================================================
    Public Function Cal_As_Pich(Kei1 As Double, Kei2 As Double, Pich As Double, Haba As Double) As Double
        Dim i As Integer
        Dim Dnn As Double

        ' The bar count is truncated when sw_Keta_TKK is 0, so Haba 1000 and Pich 300 give 3 bars;
        ' otherwise the fractional count 3.333 is kept after funMarume rounding.
        If TKK.sw_Keta_TKK = 0 Then
            Dnn = Int(Haba / Pich)                 '解析モデルピッチから算出
        Else
            Dnn = funMarume(Haba / Pich, 3, MRE_SW)             '解析モデルピッチから本数（小数）
        End If

        ' If Kei1 is not in the table, the loop leaves i at 13 and the result is 0.
        For i = 0 To 12
            If Kei1 = TKK.tkK(i) Then Exit For
        Next
        If i > 12 Then
            Cal_As_Pich = 0.0#
        Else
            Cal_As_Pich = funMarume(Math.PI * (TKK.ktk(i) ^ 2) / 4.0#, 3, MRE_SW) * Dnn
        End If
        ' A second size Kei2 adds its area times the same count; a Kei2 missing from the table
        ' adds nothing.
        If Kei2 <> 0 Then
            For i = 0 To 12
                If Kei2 = TKK.tkK(i) Then Exit For
            Next
            If i <= 12 Then Cal_As_Pich = Cal_As_Pich + _
                funMarume(Math.PI * (TKK.ktk(i) ^ 2) / 4.0#, 3, MRE_SW) * Dnn
        End If
    End Function

    '===============================================================================
    ' JK鉄筋量算定処理 間隔指定
    '===============================================================================
    Public Function Cal_As_TKHn(Kei1 As Double, Kei2 As Double, TKHn As Double) As Double
        Dim i As Integer
        Dim Dnn As Double

        ' The count is given directly, not derived from a width and pitch.
        Dnn = TKHn

        For i = 0 To 12
            If Kei1 = TKK.tkK(i) Then Exit For
        Next
        If i > 12 Then
            Cal_As_TKHn = 0.0#
        Else
            Cal_As_TKHn = funMarume(Math.PI * (TKK.ktk(i) ^ 2) / 4.0#, 3, MRE_SW) * Dnn
        End If
        If Kei2 <> 0 Then
            For i = 0 To 12
                If Kei2 = TKK.tkK(i) Then Exit For
            Next
            ' The second size uses one bar fewer than the first, so TKHn 5 gives 5 bars of Kei1
            ' and 4 of Kei2.
            If i <= 12 Then Cal_As_TKHn = Cal_As_TKHn + _
                funMarume(Math.PI * (TKK.ktk(i) ^ 2) / 4.0#, 3, MRE_SW) * (Dnn - 1.0#)
        End If
    End Function

    '===============================================================================
    ' せん断補強筋算定処理
    '===============================================================================
    Public Function Cal_HTK_As(Kei1 As Integer, Cple As Double, Pich As Double, Ssw As Integer, Hksw As Integer) As Double
        Dim i As Integer

        ' Kei1 is an Integer, so only whole-number table sizes can match it.
        For i = 0 To 12
            If Kei1 = TKK.tkK(i) Then Exit For
        Next

        If i > 12 Then Return 0.0#
        ' The argument is a Double, so this call goes to the area-based overload, not back into
        ' this one.
        Return Cal_HTK_As(Math.PI * (TKK.ktk(i) ^ 2) / 4.0#, Cple, Pich, Ssw, Hksw)

    End Function

    '===============================================================================
    ' せん断補強筋算定処理
    '===============================================================================
    Public Function Cal_HTK_As(tkA As Double, Cple As Double, Pich As Double, Ssw As Integer, Hksw As Integer) As Double
        Dim e As Double

        ' Each set counts twice the bar area, times Cple.
        e = tkA * Cple * 2.0#

        ' Only when Ssw is 0 and Hksw is nonzero is the result scaled to sets per 1000 units, so
        ' Pich 250 multiplies it by 4.
        If Ssw = 0 AndAlso Hksw <> 0 Then
            e = e * funMarume(1000.0# / Pich, 3, MRE_SW)
        End If

        Return e

    End Function

    '===============================================================================
    ' 限界状態設計法　応力度照査 JBP算定処理（引張鉄筋　曲げモーメントによる許容応力度（引張鉄筋降伏 ＆ Mdeg > Mueg ））
    '===============================================================================
    Public Function Cal_Genk_Jbp_eg(ByRef jbp As JBP_Data, GALDEREN As GALDEREN_data, p As Integer,
                                     sw1 As Integer, sw2 As Integer, sw3 As Integer) As Integer
        ' Counts the failed checks that are enabled, up to two from moment and one from shear.
        Dim anzen As Integer    ' 安全リターン値

        Dim Js1 As Integer
        Dim Js2 As Integer
        Dim e As Double

        Dim sinθ As Double
        Dim cosθ As Double

        Dim bba As Double
        Dim wall As Double
        Dim ft As Double
        Dim b123 As Double
        Dim fe As Double

        Dim c2x As Double
        Dim fx As Double
        Dim d8 As Double

        Dim b1 As Double
        Dim b2 As Double
        Dim b3 As Double
        Dim k4 As Double

        anzen = 0         ' 安全リターン値

        '===================================================================
        ' 引張鉄筋,軸方向鉄筋のいずれで設計されているか eg:=1.0 -> 1.15
        '===================================================================
        '（ 4. 6. 4 ）
        jbp.m_dpw(p) = funMarume(jbp.m_dAs(p) / jbp.m_db / jbp.m_ddy(p), 6, MRE_SW)
        ' 4.6.4(3) Edition (p.83)   m_ddy(p):はりの有効高さ , p:引張鉄筋量
        jbp.m_dBd(p) = funMarume((1000.0# / jbp.m_ddy(p)) ^ 0.25, 3, MRE_SW)
        ' d = 500 gives 2^0.25 ≈ 1.189, which is kept; d = 100 gives about 1.778, which is limited
        ' to 1.5.
        If jbp.m_dBd(p) > 1.5 Then jbp.m_dBd(p) = 1.5
        '寸法効果係数 1.0≦βd＝（1000/d）1/4≦1.5  ( = 1.0 )
        ' 4.6.4(6) Edition (p.85)
        jbp.m_dBp(p) = funMarume((100.0# * jbp.m_dpw(p)) ^ (1.0# / 3.0#), 3, MRE_SW)
        ' pw = 0.008 gives 0.8^(1/3) ≈ 0.928; only the upper limit of 1.5 is applied.
        If jbp.m_dBp(p) > 1.5 Then jbp.m_dBp(p) = 1.5
        'せん断耐荷力の算定に用いる引張鉄筋比の影響に関する係数　1.0≦βp＝（100pw）1/3≦1.5
        ' 4.6.4(8) Edition (p.86) 
        jbp.m_dBn(p) = 1.0#             '軸方向圧縮力がある真部材に対する補正係数

        '===================================================================
        ' 曲げモーメントに対する鉄筋量の計算(eg)
        '===================================================================
        b1 = 1.7 * jbp.m_db * TKK.m_dFcd(0)
        b2 = jbp.m_ddy(p)
        ' m_iMeg selects both the column of GanmaB here and the GanmaI index used for k4.
        If jbp.m_iMeg(p) <> 1 Then
            b3 = GALDEREN.Gnk.GanmaB(0, 0)
        Else
            b3 = GALDEREN.Gnk.GanmaB(0, 1)
        End If
        ' 4.6.6(1)a Edition (p.91)
        k4 = GALDEREN.Gnk.GanmaI(jbp.m_iMeg(p))
        d8 = jbp.m_dMdeg(p)              ' （Ｎ・ｍｍ）へ変換 (Mdeg・eg,eu kNm)
        d8 = Math.Abs(d8 * 1000000.0#)  ' (Mdeg kN・m)
        ' This is the smaller root of the quadratic that balances the factored moment k4·b3·Md
        ' against the steel force. If the moment is too large for the section, the square-root
        ' argument goes negative, Math.Sqrt returns NaN, and the comparison below is then false.
        c2x = b1 * (b2 - Math.Sqrt(b2 * b2 - 4.0# * b3 * k4 * d8 / b1)) / (2.0# * TKK.m_dFyd(0))
        jbp.m_dAsn(p) = funMarume(c2x, 1, MRE_SW)       ' 必要鉄筋量（cm2）

        ' 4.6.6(1)b Edition (p.91)
        fx = jbp.m_dAs(p) * TKK.m_dFyd(0) * b2 * (1.0# - (jbp.m_dpw(p) / 1.7 * TKK.m_dFyd(0) / TKK.m_dFcd(0)))
        ' This is the resisting moment of the As actually provided, reduced by the
        ' compression-block lever-arm term and divided by b3.
        jbp.m_dMueg(p) = fx / b3
        jbp.m_dMueg(p) = funMarume(jbp.m_dMueg(p) / 1000000.0#, 3, MRE_SW)    ' (kN・m)
        ' MdeMueg
        jbp.egMdMu(p) = funMarume(k4 * jbp.m_dMdeg(p) / jbp.m_dMueg(p), 3, MRE_SW)

        ' MdeMueg>1 ｴﾗｰ
        If sw1 <> 0 Then

            ' sw1 turns on both moment checks; the required-area check also needs sw3 to be 0.
            If (sw3 = 0) AndAlso (jbp.m_dAsn(p) > jbp.m_dAs(p)) Then  ' sw3=0:ブランク ( 0:チェック無し )
                ' チェック無しで m_dAsn(p)を採用
                anzen = anzen + 1
            End If

            If jbp.egMdMu(p) > 1.0# Then
                anzen = anzen + 1
            End If

        End If

        '===================================================================
        ' せん断力に対する許容応力度
        '===================================================================
        e = jbp.m_dSdeg(p)
        ' Js1 picks column 1 of GanmaB only when m_iSeg is exactly 1, and column 0 otherwise.
        If jbp.m_iSeg(p) <> 1 Then Js1 = 0 Else Js1 = 1
        bba = GALDEREN.Gnk.GanmaB(1, Js1)
        Js2 = jbp.m_iSeg(p)
        k4 = GALDEREN.Gnk.GanmaI(Js2)

        ' 1) コンクリートが負担できるせん断力  4.6.3(3)   Edition (p.81)
        jbp.m_dVcdeg(p) = jbp.m_dBd(p) * jbp.m_dBp(p) * jbp.m_dBn(p) * TKK.m_dFvcd(0) * jbp.m_db * jbp.m_ddy(p) / bba  '14/06/12

        ' コンクリートのせん断力の合計 ( 限界値：台帳データ )
        jbp.m_dVcdeg(p) = funMarume(jbp.m_dVcdeg(p) / 1000.0#, 3, MRE_SW)   ' (kN)

        ' The stirrup term is included only when a stirrup size TKei is set; otherwise Vsd is 0.
        If jbp.HTK.TKei <> 0 Then
            ' 終局状態
            ' 14/06/12 Edition (P. 81) 式⑨
            If jbp.m_iSeg(p) <> 1 Then Js1 = 0 Else Js1 = 1
            bba = GALDEREN.Gnk.GanmaB(2, Js1)
            ft = TKK.m_dFwyd

            wall = jbp.m_ddy(p) / 1.15                           '（ｃｍへ変換）
            cosθ = (jbp.HTK.Angl) * Math.PI / 180.0#                  '（rad. へ変換）
            ' Both variables hold the same angle in radians, so 90° gives sin + cos = 1 and 45°
            ' gives about 1.414.
            sinθ = (jbp.HTK.Angl) * Math.PI / 180.0#                  '（rad. へ変換）

            fe = jbp.HTK.Ashk                              ' Aw  （cm2）
            b123 = jbp.HTK.Pich                            ' Sj  (cm)-----> (m×1000)

            jbp.m_dVsdeg(p) = fe * ft * _
                (Math.Sin(sinθ) + Math.Cos(cosθ)) / b123 * wall / bba             ' (kN)
            jbp.m_dVsdeg(p) = funMarume(jbp.m_dVsdeg(p) / 1000.0, 3, MRE_SW)        ' （ｋＮ）

            ' せん断力の合計 ( 限界値：台帳データ )
        Else
            jbp.m_dVsdeg(p) = 0.0#
        End If
        ' The design capacity is the sum of the concrete and stirrup contributions.
        jbp.m_dVydeg(p) = jbp.m_dVcdeg(p) + jbp.m_dVsdeg(p)
        b123 = jbp.m_dVydeg(p)
        ' If Vyd is 0, the ratio is not finite.
        jbp.egVdVyd(p) = funMarume(k4 * e / b123, 3, MRE_SW)  ' new.04/10/05

        '' VdVyd>1 エラー
        If (sw2 <> 0) Then
            If jbp.egVdVyd(p) > 1.0# Then
                anzen = anzen + 1
            End If
        End If

        ' せん断に対する検討
        ' ’98 Edition   p.135  ... 4.5(6)③式
        ' 14/06/12 Edition (P. 81) 式 ⑦
        ' OK!! 14/06/12
        If jbp.m_iSeg(p) <> 1 Then Js1 = 0 Else Js1 = 1
        bba = GALDEREN.Gnk.GanmaB(1, Js1)
        ft = TKK.m_dFwcd(0)             ' Ｆｃｖd kn/cm2
        wall = jbp.m_db
        b123 = jbp.m_ddy(p)
        ' This web-crushing capacity is divided by the same GanmaB(1, Js1). Its ratio egVdVwd is
        ' stored but does not add to anzen.
        jbp.m_dVwdeg(p) = ft * wall * b123 / bba                   ' Vwd反映  04/12/06
        jbp.m_dVwdeg(p) = funMarume(jbp.m_dVwdeg(p) / 1000.0, 3, MRE_SW)     ' (kN)
        jbp.egVdVwd(p) = funMarume(k4 * e / jbp.m_dVwdeg(p), 3, MRE_SW)       ' new.04/10/05

        ' The caller gets the number of failures, 0 to 3.
        Return anzen        ' 安全リターン値
    End Function

    '===============================================================================
    ' 限界状態設計法　応力度照査 JBP算定処理 （ 引張鉄筋 軸方向力によるコンクリートの許容応力度：コンクリートが圧縮力をすべて受け持つ ）
    '===============================================================================

    Public Function Cal_Genk_Jbp_sg(ByRef jbp As JBP_Data, GALDEREN As GALDEREN_data, p As Integer,
                                     sw1 As Integer, sw2 As Integer, sw3 As Integer, sw4 As Integer,
                                     hsw As Integer) As Integer
        Dim Jw As Integer
        Dim Jh As Integer
        Dim anzen As Integer

        Dim e As Double
        Dim d8 As Double

        Dim ap0 As Double
        Dim af As Double
        Dim yd As Double
        Dim b123 As Double
        Dim pw As Double

        Dim gc1 As Double
        Dim gc2 As Double
        Dim gc3 As Double
        Dim gc4 As Double

        Dim k1 As Double, k2 As Double, k3 As Double

        Dim sinθ As Double
        Dim cosθ As Double

        Dim ft As Double, wall As Double
        Dim Bd As Double
        Dim Bp As Double
        Dim Bn As Double

        Dim cj As Double

        anzen = 0           ' 安全リターン値

        '-------------------------------------------------------------------
        ' ＝＝＝鉄筋と隣接するコンクリートの許容応力度の検討＝＝＝
        '-------------------------------------------------------------------
        If p = 0 Then Jw = 1 Else Jw = 0
        ' Jh selects the row of wlim: row 0 for hsw 0 or 2, and row 1 for any other value.
        If hsw = 0 Or hsw = 2 Then Jh = 0 Else Jh = 1

        ' まず基本量の設定
        ' コンクリート床版、張出し床版を鉄筋コンクリート梁に準じて照査する場合に適用する。
        ' 部材の配置方向によって異なるが、ここでは、｢共通編解説-6編・4節、5節｣
        ' (それぞれ、p77,p86)の記載を参考に、要素寸法の半分を部材幅とするものとした。
        e = jbp.m_dAs(p)
        yd = jbp.m_ddy(p)              ' 有効高さ（cm）
        ap0 = TKK.m_dNe
        ' pw must already have been set by Cal_Genk_Jbp_eg for the same p.
        pw = jbp.m_dpw(p)

        '圧縮縁コンクリートの断面係数割合
        gc1 = Math.Sqrt(2.0# * ap0 * pw + (ap0 * pw) ^ 2.0#) - ap0 * pw
        ' With np = 0.1, k = √0.21 − 0.1 ≈ 0.358, and j below becomes about 0.881.
        jbp.m_dkk(p) = funMarume(gc1, 6, MRE_SW)
        ' 圧縮縁コンクリートの圧縮応力度分布図の図心間の割合
        gc2 = 1.0 - jbp.m_dkk(p) / 3.0#
        jbp.m_djj(p) = funMarume(gc2, 6, MRE_SW)

        ' 圧縮鉄筋の有効高さの割合 ( 理論ではないので分数で ) OK!! 14/06/12
        gc3 = GALDEREN.Gnk.GanmaI(4)
        ' The cover is a fixed 50 or 70 for p = 0 or 1 when sw_wlim is 0. Otherwise it is JBkb
        ' minus 10 plus 10 per full 20 of m_dkmx, so m_dkmx 35 and JBkb 80 give 60.
        If GALDEREN.Gnk.sw_wlim = 0 Then
            If p = 0 Then
                cj = 50.0#
            Else
                cj = 70.0#
            End If
        Else
            ' 中立軸の高さ15cm以下の場合、中立軸が底面に一致する時の数値を適用 04/12/13
            ' (7)  Edition (P. 89)  図4-27～4-32 点線
            cj = jbp.JBkb(p) - (10.0# + Math.Floor(jbp.m_dkmx(p) / 20.0#) * 10.0#)
        End If
        ' 14/06/16 追加
        If sw4 <> 0 AndAlso cj >= 100.0# Then
            cj = 100.0#
        End If

        ' The unscaled cover is kept here and reloaded further down for the crack-width formula.
        jbp.m_dCj(p) = cj

        ' コンクリートの許容ひび割れ幅（cm）
        ' (7)  Edition (P. 89)  式㉕
        cj = jbp.m_dCj(p) * GALDEREN.Gnk.wlim(Jh, p)

        ' 04/09/29 追加
        ' 13.4.3条参照

        ' cj値の上限拘束
        If cj > 100.0# * GALDEREN.Gnk.wlim(Jh, p) Then cj = 100.0# * GALDEREN.Gnk.wlim(Jh, p)

        ' The cap above only takes effect when Cj exceeds 100, which can happen only if sw4 is 0.
        jbp.m_dwlim(p) = cj

        '①荷重分類による低減係数
        '(8)  Edition (P. 91)
        jbp.k1(p) = 1.0#                   ' Ds＝Dp＝Dlとすれば
        '②コンクリート強度による低減係数
        ' (9)  Edition (P. 92) 式㉙
        jbp.k2(p) = funMarume(15.0# / (TKK.m_dFcd(1) + 20.0#) + 0.7, 6, MRE_SW)
        '③鉄筋段数による低減係数
        ' (10)  Edition (P. 92)
        jbp.k3(p) = 1.0#

        k1 = jbp.k1(p)
        ' fcd(1) = 30 gives k2 = 15/50 + 0.7 = 1.0.
        k2 = jbp.k2(p)
        k3 = jbp.k3(p)

        ' ＣＦ:=Pich配筋間隔 / 2.0  1) 詳細法=Pich/2 ,   2) 簡易法=Pich/4
        If jbp.m_dke(p, 1) = 0.0# Then
            ' When m_dke(p,1) is 0, the full pitch is used; otherwise half of it is used.
            jbp.m_dcf(p) = jbp.Pich(p)
        Else
            jbp.m_dcf(p) = jbp.Pich(p) / 2.0#
        End If

        cj = jbp.m_dCj(p)
        b123 = jbp.m_dcf(p)
        wall = jbp.m_dkmn(p)

        ' 鉄筋に発生する応力度の算定 Sgｓe
        ' 4.6.5 (8)a   Edition (p.89)
        d8 = jbp.m_dMdsg(p)
        d8 = d8 * 1000.0#
        ' Md is scaled by 1000 twice, and dividing by As·j·d gives the steel stress. The sign of
        ' Md is kept.
        jbp.m_dSgse(p) = funMarume(d8 / (e * jbp.m_djj(p) * yd) * 1000.0#, 3, MRE_SW)

        '鉄筋と隣接するコンクリートの応力度の算定
        ' Edition (P. 89) 式㉓
        jbp.m_dwdsg(p) = funMarume(1.1 * k1 * k2 * k3 * _
                                   (4.0# * cj + 0.7 * (b123 - wall)) * (jbp.m_dSgse(p) / 1000.0# / GALDEREN.khn.Ess + GALDEREN.Gnk.EpFAs), 3, MRE_SW)

        '　中立軸の高さは、Cjd＝wall:1.7・ｈ/(6・m+128・cj)
        '     As=中立軸より引張側の有効面積( As=バー数1本の面積)

        ' コンクリートの圧縮応力度  4.6.5 (8)Edition (p.89)
        d8 = Math.Abs(d8 * 1000.0#)
        ' 14/06/12
        jbp.m_dSgc(p) = funMarume(2.0# * d8 / _
            (jbp.m_dkk(p) * jbp.m_djj(p) * jbp.m_db * yd * yd), 2, MRE_SW)

        '-------------------------------------------------------------------
        ' 判定
        '-------------------------------------------------------------------
        If (sw1 <> 0) Then
            ' The compressive stress is limited to 0.4·Fck, and the crack width to the allowable
            ' width stored above.
            If jbp.m_dSgc(p) > 0.4 * TKK.m_dFck Then anzen = anzen + 1
        End If

        ' 鉄筋の腐食のおそれの判定
        If (sw2 <> 0) Then
            If jbp.m_dwdsg(p) > jbp.m_dwlim(p) Then anzen = anzen + 1
        End If

        '-------------------------------------------------------------------
        ' ＝＝＝斜め引張鉄筋と隣接するコンクリートの許容応力度の検討＝＝＝
        '-------------------------------------------------------------------
        e = jbp.m_dSdsg(p)
        Bd = jbp.m_dBd(p)
        Bp = jbp.m_dBp(p)
        Bn = jbp.m_dBn(p)
        ' Column 2 of GanmaB is used here, unlike the eg check, which uses column 0 or 1.
        gc4 = GALDEREN.Gnk.GanmaB(1, 2)
        ' ①ｒ＝(Bd･Bp･Bn)：寸法効果に対する補正係数
        ' Edition (P. 90) 式㉗, 式㉘
        ' OK!! 14/06/12
        '【注意】「Bd」,「Bp」の係数は、Build3Dと異なるため要注意
        jbp.m_dVcdsg(p) = Bd * Bp * Bn * TKK.m_dFvcd(1) * jbp.m_db * yd / gc4
        jbp.m_dVcdsg(p) = funMarume(jbp.m_dVcdsg(p) / 1000.0, 3, MRE_SW)

        ' 4.6.4(9) Edition (p.86)
        ' 耐荷力Vcd=<Vyd=0.7・Vcd とならないと斜め引張鉄筋は設置出来ないよう
        ' sw3を設定した人は，たまにVcd<Vydにもかかわらず斜め引張りを採用した
        ' 場合が判定するので 04/10/10 追加
        If 0.7 * jbp.m_dVcdsg(p) < jbp.m_dSdsg(p) Then

            ' The stirrup stress is evaluated only when Sdsg exceeds 0.7·Vcd; with Vcd 100, an
            ' Sdsg of 60 skips it and 80 enters it.
            If jbp.HTK.TKei <> 0 Then

                ' （ｃｍへ変換）
                pw = jbp.HTK.Pich
                ' （ｒad.へ変換）
                sinθ = (jbp.HTK.Angl) * Math.PI / 180.0#
                cosθ = (jbp.HTK.Angl) * Math.PI / 180.0#
                af = jbp.HTK.Ashk      ' Aw  （ｃｍ２）

                ' pw is reused here to hold the stirrup pitch, and the lever arm is taken as
                ' d/1.15.
                wall = yd / 1.15
                ft = TKK.m_dFwyd
                ' The stirrup stress is the shear left after m_dk2·Vcd is subtracted, spread over
                ' Aw·z·(sin + cos) per pitch.
                jbp.m_dSgwds(p) = (jbp.m_dSdsg(p) - GALDEREN.Gnk.m_dk2 * jbp.m_dVcdsg(p)) * _
                    1000.0# * pw / (af * wall * (Math.Sin(sinθ) + Math.Cos(cosθ)))

                ' The stress is rescaled by the ratio of |Vedsg| on the opposite side Jw to Sdsg,
                ' each with Vcd added.
                jbp.m_dSgwds(p) = jbp.m_dSgwds(p) * (Math.Abs(jbp.m_dVedsg(Jw)) + jbp.m_dVcdsg(p)) / (jbp.m_dSdsg(p) + jbp.m_dVcdsg(p))

                jbp.m_dSgwds(p) = funMarume(jbp.m_dSgwds(p), 3, MRE_SW)

                If sw3 <> 0 Then
                    If jbp.m_dSgwds(p) > GALDEREN.Gnk.Tk_Oryk_a Then anzen = anzen + 1
                End If

            Else
                jbp.m_dSgwds(p) = 0.0#
                ' When the shear exceeds 0.7·Vcd and no stirrup is set, the check fails whenever
                ' sw3 is on.
                If sw3 <> 0 Then
                    anzen = anzen + 1
                End If
            End If         ' HTK.Tk

        Else
            ' Below the threshold, the stress is reported as 0 and no stirrup check is counted.
            jbp.m_dSgwds(p) = 0.0#
        End If

        ' Up to three failures can be returned: concrete stress, crack width and stirrup stress.
        Return anzen
    End Function

End Module
End Namespace

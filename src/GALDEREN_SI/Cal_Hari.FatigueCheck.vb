' Computes fatigue-style and allowable-stress checks for reinforced concrete members held in
' JBP_Data, writing every intermediate value back into the member and counting or flagging
' failures. Cal_Genk_Jbp_hg evaluates both sides of one member over a list of repeated load steps.
' It derives elastic section constants, stress ranges and log-linear cycle counts, then compares
' the design range with the strength at the summed equivalent cycles for concrete, longitudinal
' steel and shear or stirrup steel. Cal_Kyok selects one of four module-level member arrays, and
' Cal_Kyok_Jbp applies trial indices through Set_Jbp_TKK until Cal_Kyok_Jbp_ky reports no failure,
' then prints. All calculations read the module-level TKK values, so Set_Jbp_TKK must run before
' Cal_Kyok_Jbp_ky, and rounding goes through Marume.funMarume with MRE_SW.
Namespace GALDEREN_SI
Partial Module Cal_Hari

    ''' <summary>
    ''' Checks one member on its two sides (i = 0, 1) and returns how many ratios exceed 1.0. Each
    ''' side can add one for concrete, one for longitudinal steel, and one for either shear (no
    ''' stirrups) or stirrup steel, so the result runs from 0 to 6. sw = 1 includes the sustained
    ''' terms Mpg and Spg, and any other value zeroes them. The TKK values read here are whatever
    ''' the module holds at call time.
    ''' </summary>
    Public Function Cal_Genk_Jbp_hg(ByRef jbp As JBP_Data, GALDEREN As GALDEREN_data,
                                    sw1 As Integer, sw2 As Integer, sw As Integer) As Integer

        Dim i As Integer
        Dim gosa As Integer
        Dim dpw1 As Double
        Dim dpw2 As Double
        Dim ddy As Double
        Dim dd2 As Double
        Dim dNe As Double
        Dim djj As Double
        Dim dkk As Double
        Dim dMml As Double
        Dim dVri As Double
        Dim dTul As Double
        Dim dk0 As Double
        Dim dk1 As Double
        Dim dk2 As Double
        Dim dka As Double
        Dim dkb As Double
        Dim dalf As Double
        Dim angl As Double
        Dim dbd As Double
        Dim dhp1 As Double
        Dim dbn As Double
        Dim dVpi As Double
        Dim dVcd As Double
        Dim dTwx1(1) As Double
        Dim dSgwi As Double
        Dim dAshk As Double
        Dim dPich As Double
        Dim dDcc As Double
        Dim dfs2 As Double
        Dim dSgwp As Double

        Cal_Genk_Jbp_hg = 0
        dNe = TKK.m_dNe
        ' The step count np is copied from GALDEREN.GHR. Every gosa loop below runs from 0 to np -
        ' 1 and indexes Mp, Sp and ni by it, so those arrays must hold at least np rows.
        jbp.HRG.np = GALDEREN.GHR.np

        For i = 0 To 1
            ' Both steel ratios use the effective depth of side i. For i = 0, As(0) becomes dpw1
            ' and As(1) becomes dpw2; for i = 1 they swap. So dpw1 is always the layer whose
            ' stress later uses (1 - k)/k, and dpw2 is the layer offset by dd2.
            jbp.HRG.m_dpwa(i) = Marume.funMarume(jbp.m_dAs(0) / jbp.m_db / jbp.m_ddy(i), 6, MRE_SW)
            jbp.HRG.m_dpwb(i) = Marume.funMarume(jbp.m_dAs(1) / jbp.m_db / jbp.m_ddy(i), 6, MRE_SW)

            ddy = jbp.m_ddy(i)
            dd2 = jbp.m_dd2(i)
            If i = 0 Then
                dpw1 = jbp.HRG.m_dpwa(i)
                dpw2 = jbp.HRG.m_dpwb(i)
            Else
                dpw1 = jbp.HRG.m_dpwb(i)
                dpw2 = jbp.HRG.m_dpwa(i)
            End If

            ' Neutral-axis ratio with steel at both faces is k = -n(p1 + p2) + sqrt(2n(p1 +
            ' p2·d2/d) + n²(p1 + p2)²). Example with n = 15, p1 = 0.01 and p2 = 0: -0.15 +
            ' sqrt(0.3225) = 0.418.
            jbp.HRG.m_dkk(i) = Marume.funMarume(-dNe * (dpw1 + dpw2) +
                             Math.Sqrt(2.0# * dNe * (dpw1 + dd2 * dpw2 / ddy) + dNe * dNe * (dpw1 + dpw2) * (dpw1 + dpw2)), 3, MRE_SW)

            jbp.HRG.m_djj(i) = Marume.funMarume(1.0# - jbp.HRG.m_dkk(i) / 3.0#, 6, MRE_SW)

            dkk = jbp.HRG.m_dkk(i)
            djj = jbp.HRG.m_djj(i)
            ' Cc is the coefficient in σc = M / (b·d²·Cc): the concrete term k/2·(1 - k/3) plus
            ' the compression-steel term. k appears as a divisor here and below, so it must be
            ' nonzero.
            jbp.HRG.m_dCc(i) = Marume.funMarume((dkk / 2.0# * (1.0# - dkk / 3.0#) +
                                dNe * dpw2 / dkk * (dkk - dd2 / ddy) * (1.0# - dd2 / ddy)), 6, MRE_SW)
            ' The running maxima start at zero and grow only on a strict increase, so iSgcrd and
            ' iSgsrd keep their earlier values if every stress is zero.
            jbp.HRG.m_dSgcrd(i) = 0.0#
            jbp.HRG.m_dSgsrd(i) = 0.0#
        Next

        For gosa = 0 To jbp.HRG.np - 1
            For i = 0 To 1
                ' Only the moment's magnitude is used; which face is in tension comes from the
                ' side i being evaluated.
                dMml = Math.Abs(jbp.HRG.m_dMp(gosa, i) * 1000000.0#)
                dkk = jbp.HRG.m_dkk(i)
                ddy = jbp.m_ddy(i)
                dd2 = jbp.m_dd2(i)
                jbp.HRG.m_dSgca(gosa, i) = Marume.funMarume(dMml / jbp.m_db / ddy / ddy / jbp.HRG.m_dCc(i), 3, MRE_SW)
                ' This 0.75·Sgca value, not Sgca itself, becomes the concrete stress range Sgcri.
                jbp.HRG.m_dSgcb(gosa, i) = Marume.funMarume(0.75 * jbp.HRG.m_dSgca(gosa, i), 3, MRE_SW)

                If i = 0 Then
                    ' On side 0 the As(0) layer gets the (1 - k)/k formula and is stored negative,
                    ' while As(1) gets the d2 formula; side 1 mirrors this. So Sgsa always belongs
                    ' to the As(0) layer and Sgsb to the As(1) layer.
                    jbp.HRG.m_dSgsa(gosa, i) = Marume.funMarume(jbp.HRG.m_dSgca(gosa, i) * dNe * (1.0# - dkk) / dkk, 3, MRE_SW) * -1.0#
                    jbp.HRG.m_dSgsb(gosa, i) = Marume.funMarume(jbp.HRG.m_dSgca(gosa, i) * dNe * (1.0# - dd2 / dkk / ddy), 3, MRE_SW)
                Else
                    jbp.HRG.m_dSgsa(gosa, i) = Marume.funMarume(jbp.HRG.m_dSgca(gosa, i) * dNe * (1.0# - dd2 / dkk / ddy), 3, MRE_SW)
                    jbp.HRG.m_dSgsb(gosa, i) = Marume.funMarume(jbp.HRG.m_dSgca(gosa, i) * dNe * (1.0# - dkk) / dkk, 3, MRE_SW) * -1.0#
                End If

                jbp.HRG.m_dSgcri(gosa, i) = Math.Abs(jbp.HRG.m_dSgcb(gosa, i))
                If jbp.HRG.m_dSgcrd(i) < Math.Abs(jbp.HRG.m_dSgcri(gosa, i)) Then
                    jbp.HRG.m_dSgcrd(i) = Math.Abs(jbp.HRG.m_dSgcri(gosa, i))
                    jbp.HRG.m_iSgcrd(i) = gosa
                End If
            Next
            ' In this loop i indexes the steel layer, not the side. A layer's range is the
            ' difference between its stresses on side 0 and side 1. Example: Sgsa(g,0) = -120 and
            ' Sgsa(g,1) = 30 give Sgsri(g,0) = 150.
            For i = 0 To 1
                If i = 0 Then
                    jbp.HRG.m_dSgsri(gosa, i) = Math.Abs(jbp.HRG.m_dSgsa(gosa, 0) - jbp.HRG.m_dSgsa(gosa, 1))
                Else
                    jbp.HRG.m_dSgsri(gosa, i) = Math.Abs(jbp.HRG.m_dSgsb(gosa, 0) - jbp.HRG.m_dSgsb(gosa, 1))
                End If
                If jbp.HRG.m_dSgsrd(i) < Math.Abs(jbp.HRG.m_dSgsri(gosa, i)) Then
                    jbp.HRG.m_dSgsrd(i) = Math.Abs(jbp.HRG.m_dSgsri(gosa, i))
                    jbp.HRG.m_iSgsrd(i) = gosa
                End If
            Next

        Next

        ' Sustained-load stresses feed the (1 - Sgcp/Fcd) and (1 - Sgsp/Fud) reductions below.
        ' When sw is not 1 they are 0 and the reductions have no effect.
        If sw = 1 Then

            For i = 0 To 1
                dMml = Math.Abs(jbp.HRG.m_dMpg(i) * 1000000.0#)
                dkk = jbp.HRG.m_dkk(i)
                ddy = jbp.m_ddy(i)
                dd2 = jbp.m_dd2(i)
                jbp.HRG.m_dSgcp(i) = Marume.funMarume(dMml / jbp.m_db / ddy / ddy / jbp.HRG.m_dCc(i) * 3.0# / 4.0#, 3, MRE_SW)
                jbp.HRG.m_dSgspe(i, 0) = Marume.funMarume(jbp.HRG.m_dSgcp(i) * dNe * (1.0# - dkk) / dkk, 3, MRE_SW)
                jbp.HRG.m_dSgspe(i, 1) = Marume.funMarume(jbp.HRG.m_dSgcp(i) * dNe * (1.0# - dd2 / dkk / ddy), 3, MRE_SW)
            Next
            ' For each layer the larger of its (1 - k)/k stress on one side and its d2 stress on
            ' the other side is kept. Layer a compares Sgspe(0,0) with Sgspe(1,1), and layer b
            ' compares Sgspe(0,1) with Sgspe(1,0).
            If jbp.HRG.m_dSgspe(0, 0) > jbp.HRG.m_dSgspe(1, 1) Then
                jbp.HRG.m_dSgsp(0) = jbp.HRG.m_dSgspe(0, 0)
            Else
                jbp.HRG.m_dSgsp(0) = jbp.HRG.m_dSgspe(1, 1)
            End If
            If jbp.HRG.m_dSgspe(0, 1) > jbp.HRG.m_dSgspe(1, 0) Then
                jbp.HRG.m_dSgsp(1) = jbp.HRG.m_dSgspe(0, 1)
            Else
                jbp.HRG.m_dSgsp(1) = jbp.HRG.m_dSgspe(1, 0)
            End If
        Else
            For i = 0 To 1
                jbp.HRG.m_dSgcp(i) = 0.0#
                jbp.HRG.m_dSgsp(i) = 0.0#

            Next

        End If

        For i = 0 To 1

            '                                                         'ﾛ ｧﾌ ﾄ Rｽﾞ   
            jbp.HRG.m_dk1(i) = 0.85#
            dk1 = jbp.HRG.m_dk1(i)
            jbp.HRG.m_dka(i) = 10.0#
            dka = jbp.HRG.m_dka(i)
            jbp.HRG.m_dZNic(i) = 0.0#
            For gosa = 0 To jbp.HRG.np - 1
                ' Cycle count this step's range would allow alone: log10 N = ka·(1 - σ/(k1·(Fcd -
                ' σp))). Example with ka = 10: a ratio of 0.4 gives 10^6, which is at most
                ' 2,000,000, so iNicj = 1. A ratio of 0.3 gives 10^7, and the step is left out of
                ' the sum.
                dTul = dka - dka * jbp.HRG.m_dSgcri(gosa, i) / (dk1 * (TKK.m_dFcd(2) - jbp.HRG.m_dSgcp(i)))
                jbp.HRG.m_dNica(gosa, i) = 10.0# ^ dTul
                ' The Count10 result is used as a power of ten. The count divided by that power,
                ' rounded to 8 places, is stored beside it as a second form of the same value.
                jbp.HRG.m_dNica10(gosa, i) = CalTool.Count10(jbp.HRG.m_dNica(gosa, i))
                jbp.HRG.m_dNica1D(gosa, i) = Marume.funMarume(jbp.HRG.m_dNica(gosa, i) / 10.0# ^ jbp.HRG.m_dNica10(gosa, i), 8, MRE_SW)

                If jbp.HRG.m_dNica(gosa, i) > 2000000 Then
                    jbp.HRG.m_iNicj(gosa, i) = 0
                Else
                    jbp.HRG.m_iNicj(gosa, i) = 1
                End If

                ' Converts the ni cycles of this step to an equivalent count at the largest range
                ' Sgcrd. Since Sgcri ≤ Sgcrd, the exponent is at most 0, so Nicb never exceeds
                ' ni(gosa).
                dTul = dka / (dk1 * TKK.m_dFcd(2) * (1.0# - jbp.HRG.m_dSgcp(i) / TKK.m_dFcd(2))) *
                    (jbp.HRG.m_dSgcri(gosa, i) - jbp.HRG.m_dSgcrd(i))
                jbp.HRG.m_dNicb(gosa, i) = GALDEREN.GHR.ni(gosa) * 10.0# ^ dTul
                jbp.HRG.m_dNicb10(gosa, i) = CalTool.Count10(jbp.HRG.m_dNicb(gosa, i))
                jbp.HRG.m_dNicb1D(gosa, i) = Marume.funMarume(jbp.HRG.m_dNicb(gosa, i) / 10.0# ^ jbp.HRG.m_dNicb10(gosa, i), 8, MRE_SW)

                ' Only steps flagged 1 contribute to ZNic, that is, steps whose standalone count
                ' is at most 2,000,000.
                If jbp.HRG.m_iNicj(gosa, i) = 1 Then
                    jbp.HRG.m_dZNic(i) = jbp.HRG.m_dZNic(i) + jbp.HRG.m_dNicb(gosa, i)
                End If
            Next
            ' Log10 needs a positive total. When no step contributes, Fcrd and hgSgFcrd are not
            ' recomputed and nothing is counted.
            If jbp.HRG.m_dZNic(i) > 0.0# Then
                ' Strength at ZNic cycles on the same line is k1·(Fcd - Sgcp)·(1 - log10 ZNic /
                ' ka). Example: ZNic = 10^5 with ka = 10 leaves half of k1·(Fcd - Sgcp).
                jbp.HRG.m_dFcrd(i) = dk1 * TKK.m_dFcd(2) * (1.0# - jbp.HRG.m_dSgcp(i) / TKK.m_dFcd(2)) * (1.0# - Math.Log10(jbp.HRG.m_dZNic(i)) / dka)
                jbp.HRG.m_dFcrd(i) = Marume.funMarume(jbp.HRG.m_dFcrd(i), 3, MRE_SW)
                ' Ratio = GanmaI(5) · design range / (strength / GanmaB(0,3)); a value above 1.0
                ' adds one to the result.
                jbp.HRG.hgSgFcrd(i) = GALDEREN.Gnk.GanmaI(5) * jbp.HRG.m_dSgcrd(i) / (jbp.HRG.m_dFcrd(i) / GALDEREN.Gnk.GanmaB(0, 3))
                If jbp.HRG.hgSgFcrd(i) > 1.0# Then
                    Cal_Genk_Jbp_hg = Cal_Genk_Jbp_hg + 1
                End If
            End If

            '                                                           'ｼｮﾀｲ Rｽﾞ   
            jbp.HRG.m_dFai(i) = jbp.m_dkmn(i)
            jbp.HRG.m_dk0(i) = 1.0#
            dk0 = jbp.HRG.m_dk0(i)
            jbp.HRG.m_dkb(i) = 0.12
            dkb = jbp.HRG.m_dkb(i)
            ' Example: kmn = 22 gives alf = 0.81 - 0.066 = 0.744, so 190·10^alf is about 1054
            ' before the reductions.
            jbp.HRG.m_dalf(i) = Marume.funMarume(dk0 * (0.81 - 0.003 * jbp.HRG.m_dFai(i)), 3, MRE_SW)
            dalf = jbp.HRG.m_dalf(i)

            jbp.HRG.m_dZNis(i) = 0.0#
            For gosa = 0 To jbp.HRG.np - 1
                ' A zero range gives dTul = 0 and Nisa = 0. That is at most 2,000,000, so iNisj
                ' becomes 1, but Nisb below is also 0 and adds nothing.
                If jbp.HRG.m_dSgsri(gosa, i) = 0.0# Then
                    dTul = 0.0#
                Else
                    dTul = 190.0# * 10 ^ dalf / jbp.HRG.m_dSgsri(gosa, i) * (1.0# - jbp.HRG.m_dSgsp(i) / TKK.m_dFud(2)) / GALDEREN.Gnk.GanmaM(1, 2)
                End If
                ' With kb = 0.12 the exponent 1/kb is about 8.33, so the count is very sensitive
                ' to dTul: doubling dTul multiplies Nisa by about 322.
                jbp.HRG.m_dNisa(gosa, i) = dTul ^ (1.0# / dkb)
                jbp.HRG.m_dNisa10(gosa, i) = CalTool.Count10(jbp.HRG.m_dNisa(gosa, i))
                jbp.HRG.m_dNisa1D(gosa, i) = Marume.funMarume(jbp.HRG.m_dNisa(gosa, i) / 10.0# ^ jbp.HRG.m_dNisa10(gosa, i), 8, MRE_SW)

                If jbp.HRG.m_dNisa(gosa, i) > 2000000 Then
                    jbp.HRG.m_iNisj(gosa, i) = 0
                Else
                    jbp.HRG.m_iNisj(gosa, i) = 1
                End If

                ' Equivalent cycles at the largest range are ni·(Sgsri/Sgsrd)^(1/kb). The zero
                ' test on Sgsrd avoids a division by zero when every range is zero.
                If jbp.HRG.m_dSgsrd(i) = 0.0# Then
                    dTul = 0.0#
                Else
                    dTul = jbp.HRG.m_dSgsri(gosa, i) / jbp.HRG.m_dSgsrd(i)
                End If
                jbp.HRG.m_dNisb(gosa, i) = GALDEREN.GHR.ni(gosa) * dTul ^ (1.0# / dkb)
                jbp.HRG.m_dNisb10(gosa, i) = CalTool.Count10(jbp.HRG.m_dNisb(gosa, i))
                jbp.HRG.m_dNisb1D(gosa, i) = Marume.funMarume(jbp.HRG.m_dNisb(gosa, i) / 10.0# ^ jbp.HRG.m_dNisb10(gosa, i), 8, MRE_SW)

                If jbp.HRG.m_iNisj(gosa, i) = 1 Then
                    jbp.HRG.m_dZNis(i) = jbp.HRG.m_dZNis(i) + jbp.HRG.m_dNisb(gosa, i)
                End If
            Next
            If jbp.HRG.m_dZNis(i) > 0.0# Then
                ' Inverse of the per-step formula: the strength whose life is ZNis cycles,
                ' 190·10^alf / ZNis^kb, with the same sustained-stress and GanmaM(1,2) factors.
                jbp.HRG.m_dFsrd(i) = 190.0# * 10 ^ dalf / jbp.HRG.m_dZNis(i) ^ dkb * (1.0# - jbp.HRG.m_dSgsp(i) / TKK.m_dFud(2)) / GALDEREN.Gnk.GanmaM(1, 2)
                jbp.HRG.m_dFsrd(i) = Marume.funMarume(jbp.HRG.m_dFsrd(i), 3, MRE_SW)
                jbp.HRG.hgSgFsrd(i) = GALDEREN.Gnk.GanmaI(5) * jbp.HRG.m_dSgsrd(i) / (jbp.HRG.m_dFsrd(i) / GALDEREN.Gnk.GanmaB(0, 3))
                If jbp.HRG.hgSgFsrd(i) > 1.0# Then
                    Cal_Genk_Jbp_hg = Cal_Genk_Jbp_hg + 1
                End If
            End If

        Next

        If sw = 1 Then
            For i = 0 To 1
                ' The sustained shear magnitude Vpi lowers the shear strength below and enters the
                ' stirrup stress formulas; it is 0 when sw is not 1.
                jbp.HRG.m_dVpdhg(i) = Math.Abs(jbp.HRG.m_dSpg(i))
            Next

        Else
            For i = 0 To 1
                jbp.HRG.m_dVpdhg(i) = 0.0#
            Next

        End If
        ' Here i indexes the side again, through ddy(i) and Sp(gosa, i).
        For i = 0 To 1
            dVpi = jbp.HRG.m_dVpdhg(i)
            dbd = jbp.m_dBd(i)
            dhp1 = jbp.m_dBp(i)
            dbn = jbp.m_dBn(i)


            ' Vcd is the scale for every shear ratio below and appears as a divisor, so it must be
            ' nonzero. Its product is divided by 1000 before being compared with Sp.
            jbp.HRG.m_dVcdhg(i) = Marume.funMarume(dbd * dhp1 * dbn * TKK.m_dFvcd(2) * jbp.m_db * jbp.m_ddy(i) / 1000.0#, 3, MRE_SW)
            dVcd = jbp.HRG.m_dVcdhg(i)
            jbp.HRG.m_dVrdhg(i) = 0.0#

            For gosa = 0 To jbp.HRG.np - 1
                dVri = Math.Abs(jbp.HRG.m_dSp(gosa, i))
                jbp.HRG.m_dVrihg(gosa, i) = dVri
                ' dTwx1(i) records the largest shear magnitude and keeps its initial 0 if every Sp
                ' is zero.
                If jbp.HRG.m_dVrdhg(i) < jbp.HRG.m_dVrihg(gosa, i) Then
                    jbp.HRG.m_dVrdhg(i) = jbp.HRG.m_dVrihg(gosa, i)
                    jbp.HRG.m_iVrdhg(i) = gosa
                    dTwx1(i) = jbp.HRG.m_dVrdhg(i)
                End If
            Next


            jbp.HRG.m_dZNiv(i) = 0.0#
            jbp.HRG.m_dZNiw(i) = 0.0#
            For gosa = 0 To jbp.HRG.np - 1
                ' log10 N = 11·(1 - Vri/Vcd). Example: Vri/Vcd = 0.5 gives 10^5.5, about 316,000
                ' cycles, so the step counts toward ZNiv.
                dTul = 11.0# * (1.0# - jbp.HRG.m_dVrihg(gosa, i) / dVcd)

                jbp.HRG.m_dNiva(gosa, i) = 10.0# ^ dTul
                jbp.HRG.m_dNiva10(gosa, i) = CalTool.Count10(jbp.HRG.m_dNiva(gosa, i))
                jbp.HRG.m_dNiva1D(gosa, i) = Marume.funMarume(jbp.HRG.m_dNiva(gosa, i) / 10.0# ^ jbp.HRG.m_dNiva10(gosa, i), 8, MRE_SW)
                If jbp.HRG.m_dNiva(gosa, i) > 2000000 Then
                    jbp.HRG.m_iNivj(gosa, i) = 0
                Else
                    jbp.HRG.m_iNivj(gosa, i) = 1
                End If

                ' The exponent is 11/Vcd·(Vri - Vmax), which is at most 0, so ni is converted to
                ' cycles at the largest shear.
                dTul = 11.0# / (1.0# * dVcd) * (jbp.HRG.m_dVrihg(gosa, i) - dTwx1(i))
                jbp.HRG.m_dNivb(gosa, i) = GALDEREN.GHR.ni(gosa) * 10.0# ^ dTul
                jbp.HRG.m_dNivb10(gosa, i) = CalTool.Count10(jbp.HRG.m_dNivb(gosa, i))
                jbp.HRG.m_dNivb1D(gosa, i) = Marume.funMarume(jbp.HRG.m_dNivb(gosa, i) / 10.0# ^ jbp.HRG.m_dNivb10(gosa, i), 8, MRE_SW)


                If jbp.HRG.m_iNivj(gosa, i) = 1 Then
                    jbp.HRG.m_dZNiv(i) = jbp.HRG.m_dZNiv(i) + jbp.HRG.m_dNivb(gosa, i)

                End If
            Next

            If jbp.HRG.m_dZNiv(i) > 0.0# Then
                ' Shear strength at ZNiv cycles is (Vcd - Vpi)·(1 - log10 ZNiv / 11).
                jbp.HRG.m_dVrcd(i) = Marume.funMarume(dVcd * (1.0# - dVpi / dVcd) * (1.0# - Math.Log10(jbp.HRG.m_dZNiv(i)) / 11.0#), 3, MRE_SW)


                ' This ratio uses GanmaB(1,3). It is added to the result only in the no-stirrup
                ' branch below.
                jbp.HRG.hgVrdVrcd(i) = GALDEREN.Gnk.GanmaI(5) * jbp.HRG.m_dVrdhg(i) / (jbp.HRG.m_dVrcd(i) / GALDEREN.Gnk.GanmaB(1, 3))
            End If

            ' With stirrups, the stirrup stress check replaces the shear ratio in the count,
            ' although both values are still computed.
            If jbp.HTK.TKei > 0 Then                    '    '帯筋有り

                dAshk = jbp.HTK.Ashk
                dPich = jbp.HTK.Pich
                ' The lever arm is taken as d/1.15, and the stirrup angle is converted from
                ' degrees to radians for the sin + cos term.
                dDcc = jbp.m_ddy(i) / 1.15
                dalf = 1.0# * (0.81 - 0.003 * jbp.HTK.Kei)
                angl = jbp.HTK.Angl * Math.PI / 180.0#
                dk2 = GALDEREN.Gnk.m_dk2
                ' Sgwpd and Sgwrd share the stirrup stress (Vpi + Vmax - k2·Vcd)·s / (Aw·z·(sin θ
                ' + cos θ))·1000. They split it by Vmax/(Vpi + Vmax + Vcd) and (Vpi + Vcd)/(Vpi +
                ' Vmax + Vcd), and the two fractions sum to 1. If Vpi + Vmax is below k2·Vcd, both
                ' values are negative.
                jbp.HRG.m_dSgwpd(i) = Marume.funMarume((dVpi + dTwx1(i) - dk2 * dVcd) * dPich /
                                            (dAshk * dDcc * (Math.Sin(angl) + Math.Cos(angl))) * dTwx1(i) / (dVpi + dTwx1(i) + dVcd) * 1000.0#, 3, MRE_SW)
                jbp.HRG.m_dSgwrd(i) = Marume.funMarume((dVpi + dTwx1(i) - dk2 * dVcd) * dPich /
                        (dAshk * dDcc * (Math.Sin(angl) + Math.Cos(angl))) * (dVpi + dVcd) / (dVpi + dTwx1(i) + dVcd) * 1000.0#, 3, MRE_SW)

                For gosa = 0 To jbp.HRG.np - 1
                    dVri = jbp.HRG.m_dVrihg(gosa, i)
                    ' Applies the same formula to each step's own Vri and stores the result in
                    ' Sgsi. Steps where it is zero or negative get no cycle count.
                    dSgwi = Marume.funMarume((dVpi + dVri - dk2 * dVcd) * dPich /
                        (dAshk * dDcc * (Math.Sin(angl) + Math.Cos(angl))) * (dVpi + dVcd) / (dVpi + dVri + dVcd) * 1000.0#, 3, MRE_SW)
                    jbp.HRG.m_dSgsi(gosa, i) = dSgwi

                    If dSgwi > 0.0# And jbp.HRG.m_dSgwrd(i) > 0.0# Then
                        dTul = 190.0# * 10.0# ^ dalf / Math.Abs(dSgwi) * (1.0# - jbp.HRG.m_dSgwpd(i) / TKK.m_dFud(2)) / GALDEREN.Gnk.GanmaM(1, 2)
                    Else
                        dTul = 0.0#
                    End If
                    jbp.HRG.m_dNiwa(gosa, i) = dTul ^ (1.0# / dkb)
                    jbp.HRG.m_dNiwa10(gosa, i) = CalTool.Count10(jbp.HRG.m_dNiwa(gosa, i))
                    jbp.HRG.m_dNiwa1D(gosa, i) = Marume.funMarume(jbp.HRG.m_dNiwa(gosa, i) / 10.0# ^ jbp.HRG.m_dNiwa10(gosa, i), 8, MRE_SW)

                    ' Unlike the longitudinal steel, non-positive counts are flagged 0 here, so
                    ' steps without stirrup stress never enter ZNiw.
                    If jbp.HRG.m_dNiwa(gosa, i) > 2000000 Or jbp.HRG.m_dNiwa(gosa, i) <= 0.0# Then
                        jbp.HRG.m_iNiwj(gosa, i) = 0
                    Else
                        jbp.HRG.m_iNiwj(gosa, i) = 1
                    End If

                    If dSgwi > 0.0# And jbp.HRG.m_dSgwrd(i) > 0 Then
                        ' Equivalent cycles at Sgwrd are ni·(Sgwi/Sgwrd)^(1/kb). kb still holds
                        ' 0.12 from the longitudinal steel part of this method.
                        jbp.HRG.m_dNiwb(gosa, i) = GALDEREN.GHR.ni(gosa) * (dSgwi / jbp.HRG.m_dSgwrd(i)) ^ (1.0# / dkb)
                    Else
                        jbp.HRG.m_dNiwb(gosa, i) = 0.0#
                    End If


                    jbp.HRG.m_dNiwb10(gosa, i) = CalTool.Count10(jbp.HRG.m_dNiwb(gosa, i))
                    jbp.HRG.m_dNiwb1D(gosa, i) = Marume.funMarume(jbp.HRG.m_dNiwb(gosa, i) / 10.0# ^ jbp.HRG.m_dNiwb10(gosa, i), 8, MRE_SW)

                    If jbp.HRG.m_iNiwj(gosa, i) = 1 Then
                        jbp.HRG.m_dZNiw(i) = jbp.HRG.m_dZNiw(i) + jbp.HRG.m_dNiwb(gosa, i)
                    End If
                Next
                dalf = 1.0# * (0.81 - 0.003 * jbp.HTK.Kei)
                dfs2 = GALDEREN.Gnk.GanmaM(1, 2) '                       'ｾﾝﾀﾞｲ   
                If jbp.HRG.m_dZNiw(i) > 0.0# Then
                    dSgwp = jbp.HRG.m_dSgwpd(i)
                    ' Strength at ZNiw cycles, reduced by the sustained part Sgwpd. This ratio is
                    ' rounded to 3 places before the comparison with 1.0, unlike the concrete and
                    ' steel ratios.
                    jbp.HRG.m_dFwsrd(i) = Marume.funMarume(190.0# * 10 ^ dalf / jbp.HRG.m_dZNiw(i) ^ dkb * (1.0# - dSgwp / TKK.m_dFud(2)) / dfs2, 3, MRE_SW)
                    jbp.HRG.hgSgFwsrd(i) = Marume.funMarume(GALDEREN.Gnk.GanmaI(5) * jbp.HRG.m_dSgwrd(i) / (jbp.HRG.m_dFwsrd(i) / GALDEREN.Gnk.GanmaB(1, 3)), 3, MRE_SW)
                    If jbp.HRG.hgSgFwsrd(i) > 1.0# Then
                        Cal_Genk_Jbp_hg = Cal_Genk_Jbp_hg + 1
                    End If
                End If
            Else
                ' Without stirrups, the shear ratio computed above is the one counted.
                If jbp.HRG.hgVrdVrcd(i) > 1.0# Then
                    Cal_Genk_Jbp_hg = Cal_Genk_Jbp_hg + 1
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Writes the member count, formatted "#0" in a field of 11, as one line to file number fp. It
    ''' then calls each member's two print routines in array order. The return value is never
    ''' assigned, so callers receive 0.
    ''' </summary>
    Public Function Print_Genk_Jbp(jbp() As JBP_Data, GALDEREN As GALDEREN_data, sw As Integer, fp As Integer) As Integer
        Dim i As Integer
        Dim str As String

        str = StrTool.ValToStr(jbp.Length, "#0", 11)
        PrintLine(fp, str)
        For i = 0 To jbp.Length - 1
            jbp(i).Print_Data_Shgn(fp)
            jbp(i).Print_Data_Gnk(fp, sw)
        Next

    End Function

    ''' <summary>
    ''' Picks one of four module-level member arrays by sw (0 to 3); any other value does nothing.
    ''' </summary>
    Public Sub Cal_Kyok(sw As Integer, GALDEREN As GALDEREN_data, fp As Integer)

        Select Case sw
            Case 0
                Cal_Kyok_Jbp(jbp_HT_h, GALDEREN, fp)
            Case 1
                Cal_Kyok_Jbp(jbp_HT_v, GALDEREN, fp)
            Case 2
                Cal_Kyok_Jbp(jbp_HH_h, GALDEREN, fp)
            Case 3
                Cal_Kyok_Jbp(jbp_HH_v, GALDEREN, fp)
        End Select

    End Sub

    ''' <summary>
    ''' For each side sw1 = 0 and then 1, tries trial indices j in order. Each trial is applied with
    ''' Set_Jbp_TKK and checked with Cal_Kyok_Jbp_ky, and the first j with no failures ends that
    ''' side's search. If no j passes, the members stay set to the last trial. Printing follows
    ''' whatever Sw_BZ_Cal holds.
    ''' </summary>
    Public Function Cal_Kyok_Jbp(ByRef jbp() As JBP_Data, GALDEREN As GALDEREN_data, fp As Integer) As Integer
        Dim j As Integer
        Dim np As Integer
        Dim sdn(1) As Integer
        Dim sw1 As Integer
        Dim sw2 As Integer

        ' Both sides use the trial count of the first member's dTK(0).m_dtkA, so jbp must contain
        ' at least one member.
        sdn(0) = jbp(0).dTK(0).m_dtkA.Length
        sdn(1) = jbp(0).dTK(0).m_dtkA.Length
        ' Sw_BZ_Cal chooses the search mode. 0 searches one j for all members together; 1 runs
        ' separate searches for members with m_ip = 0 and m_ip = 1; 2 searches each member on its
        ' own. Any other value skips the search.
        Select Case GALDEREN.Clj.Sw_BZ_Cal
            Case 0
                For sw1 = 0 To 1
                    For j = 0 To sdn(sw1) - 1
                        sw2 = 0
                        For np = 0 To jbp.Length - 1
                            Call Set_Jbp_TKK(jbp(np), sw1, j)
                            ' Failures are summed, so a trial is accepted only when every member
                            ' in the group passes.
                            sw2 = sw2 + Cal_Kyok_Jbp_ky(jbp(np), GALDEREN, sw1, GALDEREN.Clj.sw_Asn_kt)
                        Next
                        If sw2 = 0 Then
                            Exit For
                        End If
                    Next
                Next


            Case 1
                For sw1 = 0 To 1
                    For j = 0 To sdn(sw1) - 1
                        sw2 = 0
                        For np = 0 To jbp.Length - 1
                            If jbp(np).m_ip = 0 Then
                                Call Set_Jbp_TKK(jbp(np), sw1, j)
                                sw2 = sw2 + Cal_Kyok_Jbp_ky(jbp(np), GALDEREN, sw1, GALDEREN.Clj.sw_Asn_kt)
                            End If
                        Next
                        If sw2 = 0 Then
                            Exit For
                        End If

                    Next
                    For j = 0 To sdn(sw1) - 1
                        sw2 = 0
                        For np = 0 To jbp.Length - 1
                            If jbp(np).m_ip = 1 Then
                                Call Set_Jbp_TKK(jbp(np), sw1, j)
                                sw2 = sw2 + Cal_Kyok_Jbp_ky(jbp(np), GALDEREN, sw1, GALDEREN.Clj.sw_Asn_kt)
                            End If
                        Next
                        If sw2 = 0 Then
                            Exit For
                        End If

                    Next
                Next

            Case 2
                For sw1 = 0 To 1
                    For np = 0 To jbp.Length - 1
                        For j = 0 To sdn(sw1) - 1
                            sw2 = 0
                            Call Set_Jbp_TKK(jbp(np), sw1, j)
                            sw2 = sw2 + Cal_Kyok_Jbp_ky(jbp(np), GALDEREN, sw1, GALDEREN.Clj.sw_Asn_kt)
                            ' sw2 is reset for each trial of a single member, so the search stops
                            ' at that member's first passing j.
                            If sw2 = 0 Then
                                Exit For
                            End If
                        Next
                    Next

                Next
        End Select


        Call Print_Kyok_Jbp(jbp, GALDEREN, fp)

    End Function

    ''' <summary>
    ''' Checks side p of one member against the values Set_Jbp_TKK has placed in TKK. It returns 1
    ''' if any check fails, and several failures still give 1. Required areas and stresses are
    ''' written into jbp.
    ''' </summary>
    Public Function Cal_Kyok_Jbp_ky(ByRef jbp As JBP_Data, GALDEREN As GALDEREN_data, p As Integer, sw3 As Integer) As Integer
        Dim Ast As Double
        Dim ddy As Double
        Dim dNe As Double
        Dim dpH As Double
        Dim kw As Double
        Dim dkk As Double
        Dim djj As Double
        Dim Mk As Double
        Dim ymQs As Double
        Dim ymQsk As Double
        Dim ymQss As Double
        Dim dAshk As Double
        Dim swAhk As Double
        Dim lk As Double
        Dim ks As Double

        '******************************************************************************
        '	現時点の耐力に対する検定
        '	Cal_Kyok_Jbp = 0    正常終了
        '				 = 1	検定失敗
        '=========================

        Cal_Kyok_Jbp_ky = 0

        '◆						ステップ6.5
        jbp.m_dpw(p) = Marume.funMarume(jbp.m_dAs(p) / jbp.m_db / jbp.m_ddy(p), 6, MRE_SW)

        Ast = jbp.m_dAs(p)
        ddy = jbp.m_ddy(p)
        dNe = TKK.m_dNe
        dpH = jbp.m_dpw(p)

        ' Neutral-axis ratio for tension steel only is k = sqrt(2np + (np)²) - np. Example with n
        ' = 15 and p = 0.01: sqrt(0.3225) - 0.15 = 0.418, giving j = 0.861.
        jbp.m_dkk(p) = Marume.funMarume(Math.Sqrt(2.0# * dNe * dpH + (dNe * dpH) ^ 2.0#) - dNe * dpH, 6, MRE_SW)
        dkk = jbp.m_dkk(p)
        jbp.m_djj(p) = Marume.funMarume(1.0# - jbp.m_dkk(p) / 3.0#, 6, MRE_SW)
        djj = jbp.m_djj(p)

        '◆						ステップ9
        Mk = Math.Abs(jbp.m_dMdeg(p) * 1.0E+06)
        ' A flag value of 1 raises both allowable stresses by 50% (kw = 1.5).
        If jbp.m_iMeg(p) = 1 Then
            kw = 1.5
        Else
            kw = 1.0#
        End If
        ' The required steel area uses a lever arm of 7/8·d rather than the computed j·d, and it
        ' is not rounded.
        jbp.m_dAsn(p) = Mk / (TKK.m_dSgsa * kw * 7.0# / 8.0# * ddy)

        ' Stresses come from the elastic section: σc = 2M/(k·j·b·d²) and σs = M/(p·j·b·d²).
        jbp.m_dSgc(p) = Marume.funMarume(2.0# * Mk / (dkk * djj * jbp.m_db * ddy * ddy), 3, MRE_SW)
        jbp.m_dSgs(p) = Marume.funMarume(Mk / (dpH * djj * jbp.m_db * ddy * ddy), 3, MRE_SW)

        jbp.m_dSgca(p) = TKK.m_dSgca * kw
        jbp.m_dSgsa(p) = TKK.m_dSgsa * kw

        If jbp.m_dSgc(p) > jbp.m_dSgca(p) Then
            Cal_Kyok_Jbp_ky = 1
        End If
        If jbp.m_dSgs(p) > jbp.m_dSgsa(p) Then
            Cal_Kyok_Jbp_ky = 1
        End If

        ' When sw3 is not 0, an area shortfall is only recorded in m_dAsn and is not reported as a
        ' failure.
        If sw3 = 0 Then
            If jbp.m_dAsn(p) > jbp.m_dAs(p) Then     '0でないと鉄筋比が大きくならない
                Cal_Kyok_Jbp_ky = 1
            End If
        End If

        '◆						ステップ10
        If jbp.m_iSeg(p) = 1 Then
            kw = 1.5
        Else
            kw = 1.0#
        End If

        ' lk scales the allowable shear stress, and ks scales the steel stress used for the shear
        ' steel. Each takes the shear multiplier only when its switch is nonzero.
        If GALDEREN.Clj.sw_Ky_Sdn = 0 Then
            lk = 1.0#
        Else
            lk = kw
        End If
        If GALDEREN.Clj.sw_Ky_AsS = 0 Then
            ks = 1.0#
        Else
            ks = kw
        End If

        ymQs = Math.Abs(jbp.m_dSdeg(p) * 1000.0#)
        jbp.m_dTul(p) = Marume.funMarume(ymQs / (jbp.m_db * djj * ddy), 3, MRE_SW)
        ' With the switch at 0 the area basis is one stirrup pitch; otherwise it is a length of
        ' 1000. swAhk converts the stirrup stress to that basis; for example, a pitch of 250 gives
        ' swAhk = 4.
        If GALDEREN.Clj.sw_KyAHkS = 0 Then
            dAshk = jbp.HTK.Pich
            swAhk = 1
        Else
            dAshk = 1000.0#
            swAhk = dAshk / jbp.HTK.Pich
        End If


        If GALDEREN.Clj.sw_Ky_HkS = 0 Then
            ' With sw_Ky_HkS = 0, the whole shear is assigned to the steel.
            jbp.m_dAws(p) = Marume.funMarume(ymQs / (TKK.m_dSgsa * ks * djj * ddy) * dAshk, 1, MRE_SW)
        Else
            ' At or above τa(0), the concrete carries 0.5·τa(0)·b·lk·j·d and the stirrups carry
            ' the rest, and both shares are stored divided by 1000. If Ashk ≤ 0, neither branch
            ' runs and m_dAws keeps its earlier value.
            If jbp.m_dTul(p) >= TKK.m_dTuca(0) * lk And jbp.HTK.Ashk > 0.0# Then
                ymQsk = Marume.funMarume(0.5# * TKK.m_dTuca(0) * jbp.m_db * lk * djj * ddy, 0, MRE_SW)
                ymQss = ymQs - ymQsk

                jbp.m_dSdck(p) = ymQsk / 1000.0#
                jbp.m_dSdsk(p) = ymQss / 1000.0#

                jbp.m_dAws(p) = Marume.funMarume(ymQss / (TKK.m_dSgsa * ks * djj * ddy) * dAshk, 1, MRE_SW)


                jbp.m_dSGsh(p) = Marume.funMarume(ymQss / (jbp.HTK.Ashk * djj * ddy) * swAhk, 3, MRE_SW)

            ElseIf jbp.m_dTul(p) <= TKK.m_dTuca(0) * lk And jbp.HTK.Ashk > 0.0# Then
                ' Below τa(0), only a minimum area of 0.15% of b times the basis length is
                ' required. Example: b = 400 with a basis of 250 gives 150.
                jbp.m_dAws(p) = jbp.m_db * dAshk * 0.0015
            End If
        End If

        ' Without stirrups τ is limited by τa(0); with stirrups it is limited by τa(1). With
        ' stirrups, the stirrup stress is also limited by σsa·kw when sw_Ky_HkS is nonzero.
        If jbp.HTK.TKei = 0 Then
            If jbp.m_dTul(p) > TKK.m_dTuca(0) * lk Then
                Cal_Kyok_Jbp_ky = 1
            End If
        Else
            If jbp.m_dTul(p) > TKK.m_dTuca(1) * lk Then
                Cal_Kyok_Jbp_ky = 1
            End If
            If GALDEREN.Clj.sw_Ky_HkS <> 0 Then
                If jbp.m_dSGsh(p) > TKK.m_dSgsa * kw Then
                    Cal_Kyok_Jbp_ky = 1
                End If
            End If
        End If

    End Function


End Module
End Namespace

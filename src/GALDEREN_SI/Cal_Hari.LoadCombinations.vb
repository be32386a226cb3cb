' Builds load-combination envelopes for member results and then reduces them to governing values
' per slot. Set_PlanValue_2 runs first. For each gKe row and each gKs row, it multiplies the
' per-component effects by factors from Gnk.GanmaF and tries every pattern of alternate factors.
' It writes the extreme sums, and the factors that produced them, into shared arrays such as
' m_dmaxMddeg, m_dmaxSddeg, m_dmaxMddsg and m_dmaxSddsg. Set_PlanValue_eg and Set_PlanValue_sg
' read those arrays, so they must be called after it. They pick the row of largest magnitude,
' store its absolute value with a category code in the fields below, and can make the two S slots
' equal.
Namespace GALDEREN_SI
Partial Module Cal_Hari
    Partial Structure JBP_Data
        ''' <summary>
        ''' Category code (0 to 3) of the gKe row whose M result governs, per output slot, written
        ''' by Set_PlanValue_eg. It is declared without bounds, so it must be dimensioned to at
        ''' least two elements before that method runs.
        ''' </summary>
        Dim m_iMeg() As Integer
        ''' <summary>
        ''' Category code of the gKe row whose S result governs, with the same slot order and sizing
        ''' rule as m_iMeg.
        ''' </summary>
        Dim m_iSeg() As Integer
        ''' <summary>
        ''' Absolute governing M value per output slot. It stays unfactored even when the row was
        ''' chosen by comparing values scaled by dandi and dangai.
        ''' </summary>
        Dim m_dMdeg() As Double
        ''' <summary>
        ''' Absolute governing S value per output slot, filled the same way as m_dMdeg.
        ''' </summary>
        Dim m_dSdeg() As Double

        ''' <summary>
        ''' Snow counterparts filled by Set_PlanValue_sg from the gKs rows, with the same slot swap
        ''' and code meaning as the fields above; they also need two elements.
        ''' </summary>
        Dim m_iMsg() As Integer
        Dim m_iSsg() As Integer
        Dim m_dMdsg() As Double
        Dim m_dSdsg() As Double

#Region "平成12年度建告版　中間階応答　荷重組合せ設定ープランチャートによる設定ー"
        ''' <summary>
        ''' Works row by row: the gKe rows give the M and S envelopes, the gKs rows give the snow
        ''' envelopes, and a final block fills the HRG sums. The argument m selects the factor set
        ''' passed to Gnk.GanmaF, and when m is 1 it also turns on the slot swap for some component
        ''' categories.
        ''' </summary>
        Public Sub Set_PlanValue_2(ByVal m As Integer, ByVal Gnk As Include.GenkaiJT_Data)

            Dim ma, mb, mc As Integer
            ' With n = gKe(ma,10) components, the loops visit 2^n factor patterns. Component
            ' arrays hold 7 entries, and the pattern dimension 0 to 63 caps n at 6, since 2^6 =
            ' 64.
            Dim m_iKe(6), m_iGe(6), m_ix(2) As Integer
            Dim mi, mh As Integer
            Dim m_dMpg(1), m_dSpg(1) As Double
            Dim m_dGanma(6) As Double
            Dim m_dMg(1), m_dSg(1) As Double
            ' Per-pattern stores, indexed by slot, pattern number mi and component, so a chosen
            ' pattern's factors and effects can be copied back later.
            Dim m_dMdn(1, 63, 6), m_dMge(1, 63, 6), m_dMgd(1, 63, 6) As Double
            Dim m_dMgI(1, 63) As Double
            Dim m_dMps(1) As Double
            Dim m_dMns(1) As Double
            Dim m_dMmx(1) As Double
            Dim m_iMe(1, 1) As Integer
            Dim m_iMx(1) As Integer
            Dim m_dSdn(1, 63, 6), m_dSge(1, 63, 6), m_dSgd(1, 63, 6) As Double
            Dim m_dSgI(1, 63) As Double
            Dim m_dSps(1) As Double
            Dim m_dSns(1) As Double
            Dim m_dSmx(1) As Double
            Dim m_iSe(1, 1) As Integer
            Dim m_iSx(1) As Integer

            '長期(平12建告1458号第2号ロ-(1)-(ロ)) ‘04/01/20
            ''方向（X,Y)
            m_ix(0) = 1
            ' m_ix maps slot 0 to 1 and slot 1 to 0, for effects that must be read from the
            ' opposite slot.
            m_ix(1) = 0
            ' The seven gKe rows are handled independently, and every scratch array is zeroed
            ' first so that no pattern from the previous row leaks into this one.
            For ma = 0 To 6
                For mb = 0 To 1
                    m_dMmx(mb) = 0
                    m_iMx(mb) = 0
                    m_iMe(0, mb) = 0
                    m_iMe(1, mb) = 0
                    m_dMps(mb) = 0
                    m_dMns(mb) = 0
                    For mc = 0 To 63
                        m_dMgI(mb, mc) = 0
                        For mh = 0 To 6
                            m_dMdn(mb, mc, mh) = 0
                            m_dMge(mb, mc, mh) = 0
                            m_dMgd(mb, mc, mh) = 0
                        Next
                    Next
                Next
                ' Base case: every component uses factor variant 0. These factors are recorded in
                ' m_dGfmeg so the row still has factors even if no pattern beats the base sum.
                For mb = 0 To gKe(ma, 10) - 1  ' 2001/12/7 for 6/1ﾓﾃﾞﾙ対応   系の自由度
                    m_iKe(mb) = gKe(ma, mb)
                    m_dGanma(mb) = Gnk.GanmaF(m, m_iKe(mb), 0)
                    For mc = 0 To 1
                        m_dGfmeg(ma, mb, mc) = m_dGanma(mb)
                    Next
                Next
                m_dMpg(0) = 0
                m_dMpg(1) = 0
                For mb = 0 To gKe(ma, 10) - 1  ' 2001/12/7 for 6/1ﾓﾃﾞﾙ対応
                    For mc = 0 To 1
                        m_dMpg(mc) = m_dMpg(mc) + m_dMegex(ma, mb, mc) * m_dGanma(mb)
                    Next
                Next
                ' Slot 0 keeps only the positive extreme and slot 1 only the negative one. For
                ' example, a base slot-0 sum of -3 is stored as 0.
                If m_dMpg(0) < 0 Then
                    m_dMpg(0) = 0
                End If
                If m_dMpg(1) > 0 Then
                    m_dMpg(1) = 0
                End If
                m_dmaxMddeg(ma, 0) = m_dMpg(0)
                m_dmaxMddeg(ma, 1) = m_dMpg(1)
                ' Enumerates every on/off pattern of the n components. mi is decoded into bits,
                ' highest first, by subtracting the already-found higher bits. With n = 3 and mi =
                ' 5, this gives m_iGe = (1, 0, 1).
                For mi = 0 To 2 ^ gKe(ma, 10) - 1  ' 2001/12/7 for 6/1ﾓﾃﾞﾙ対応
                    For mb = gKe(ma, 10) - 1 To 0 Step -1  ' 2001/12/7 for 6/1ﾓﾃﾞﾙ対応
                        m_iGe(mb) = mi
                        For mc = gKe(ma, 10) - 1 To mb + 1 Step -1  ' 2001/12/7 for 6/1ﾓﾃﾞﾙ対応
                            m_iGe(mb) = m_iGe(mb) - m_iGe(mc) * 2 ^ mc
                        Next
                        If mb <> 0 Then m_iGe(mb) = Int(m_iGe(mb) / 2 ^ mb)
                    Next
                    m_dMg(0) = 0
                    m_dMg(1) = 0
                    For mb = 0 To gKe(ma, 10) - 1  ' 2001/12/7 for 6/1ﾓﾃﾞﾙ対応
                        ' Each component's bit picks its factor variant (0 or 1) for this pattern.
                        m_dGanma(mb) = Gnk.GanmaF(m, m_iKe(mb), m_iGe(mb))
                        m_dMdn(0, mi, mb) = m_dGanma(mb)
                        m_dMdn(1, mi, mb) = m_dGanma(mb)
                        For mc = 0 To 1
                            m_dMg(mc) = m_dMg(mc) + m_dMegex(ma, mb, mc) * m_dGanma(mb)
                            m_dMge(mc, mi, mb) = m_dMegex(ma, mb, mc)
                            m_dMgd(mc, mi, mb) = m_dMegex(ma, mb, mc)
                        Next
                    Next
                    ' The unclamped sums are kept so that the later search can tell positive from
                    ' negative patterns.
                    m_dMgI(0, mi) = m_dMg(0)
                    m_dMgI(1, mi) = m_dMg(1)
                    If m_dMg(0) < 0 Then
                        m_dMg(0) = 0
                    End If
                    If m_dMg(1) > 0 Then
                        m_dMg(1) = 0
                    End If
                    ' Only a strictly larger magnitude replaces the running extreme, so on ties
                    ' the earlier pattern and its factors stay.
                    For mc = 0 To 1
                        If Math.Abs(m_dMpg(mc)) < Math.Abs(m_dMg(mc)) Then
                            m_dMpg(mc) = m_dMg(mc)
                            m_dmaxMddeg(ma, mc) = m_dMpg(mc)
                            For mb = 0 To gKe(ma, 10) - 1  ' 2001/12/7 for 6/1ﾓﾃﾞﾙ対応
                                m_dGfmeg(ma, mb, mc) = m_dGanma(mb)
                            Next
                        End If
                    Next
                Next
                ' Second search over the stored unclamped sums. It finds the largest positive and
                ' the most negative sum per slot, with pattern numbers kept in m_iMe(0, slot) and
                ' m_iMe(1, slot).
                For mi = 0 To 2 ^ gKe(ma, 10) - 1  ' 2001/12/7 for 6/1ﾓﾃﾞﾙ対応
                    For mb = 0 To 1
                        If Math.Abs(m_dMps(mb)) < Math.Abs(m_dMgI(mb, mi)) And m_dMgI(mb, mi) > 0 Then
                            m_dMps(mb) = m_dMgI(mb, mi)
                            m_iMe(0, mb) = mi
                        End If
                        If Math.Abs(m_dMns(mb)) < Math.Abs(m_dMgI(mb, mi)) And m_dMgI(mb, mi) < 0 Then
                            m_dMns(mb) = m_dMgI(mb, mi)
                            m_iMe(1, mb) = mi
                        End If
                    Next
                Next
                ' Merges the two slots: m_dMmx(0) becomes the positive extreme across both and
                ' m_dMmx(1) the negative one, and m_iMx records which slot supplied each. Ties go
                ' to slot 1.
                If Math.Abs(m_dMps(0)) > Math.Abs(m_dMps(1)) Then
                    m_dMmx(0) = m_dMps(0)
                    m_iMx(0) = 0
                Else
                    m_dMmx(0) = m_dMps(1)
                    m_iMx(0) = 1
                End If
                If Math.Abs(m_dMns(0)) > Math.Abs(m_dMns(1)) Then
                    m_dMmx(1) = m_dMns(0)
                    m_iMx(1) = 0
                Else
                    m_dMmx(1) = m_dMns(1)
                    m_iMx(1) = 1
                End If
                For mb = 0 To 1
                    ' If the merged extreme exceeds the clamped search result, or equals it within
                    ' 0.0001, it becomes the row result. The winning pattern's factors and effects
                    ' are then written back over m_dGfmeg and m_dMegex for this row.
                    If Math.Abs(m_dMmx(mb)) > Math.Abs(m_dMpg(mb)) Or Math.Abs(m_dMmx(mb) - m_dMpg(mb)) < 0.0001 Then
                        m_dmaxMddeg(ma, mb) = m_dMmx(mb)
                        For mc = 0 To nKe(ma, 10) - 1  ' 2001/12/7 for 6/1ﾓﾃﾞﾙ対応
                            m_dGfmeg(ma, mc, mb) = m_dMdn(m_iMx(mb), m_iMe(mb, m_iMx(mb)), mc)
                            m_dMegex(ma, mc, mb) = m_dMge(m_iMx(mb), m_iMe(mb, m_iMx(mb)), mc)
                        Next
                    End If
                Next

                '短期地震(平12建告1458号第2号イ-(1)-(イ)) ‘04/01/20
                ''方向（X,Y)
                For mb = 0 To 1
                    ' Short-term block for the same row, with its own reset so no M-side values
                    ' carry over.
                    m_dSmx(mb) = 0
                    m_iSx(mb) = 0
                    m_iSe(0, mb) = 0
                    m_iSe(1, mb) = 0
                    m_dSps(mb) = 0
                    m_dSns(mb) = 0
                    For mc = 0 To 63
                        m_dSgI(mb, mc) = 0
                        For mh = 0 To 6
                            m_dSdn(mb, mc, mh) = 0
                            m_dSge(mb, mc, mh) = 0
                            m_dSgd(mb, mc, mh) = 0
                        Next
                    Next
                Next
                For mb = 0 To gKe(ma, 10) - 1  ' 2001/12/7 for 6/1ﾓﾃﾞﾙ対応   系の自由度
                    m_iKe(mb) = gKe(ma, mb)
                    m_dGanma(mb) = Gnk.GanmaF(m, m_iKe(mb), 0)
                    For mc = 0 To 1
                        m_dGfseg(ma, mb, mc) = m_dGanma(mb)
                    Next
                Next
                m_dSpg(0) = 0
                m_dSpg(1) = 0
                For mb = 0 To gKe(ma, 10) - 1  ' 2001/12/7 for 6/1ﾓﾃﾞﾙ対応
                    For mc = 0 To 1
                        ' When m is 1 and the component category in nKe is 1, 3 or 4, effects come
                        ' from the opposite slot through m_ix, so slot 0 sums slot-1 effects and
                        ' vice versa.
                        If m = 1 And (nKe(ma, mb) = 1 Or nKe(ma, mb) = 3 Or nKe(ma, mb) = 4) Then
                            m_dSpg(mc) = m_dSpg(mc) + m_dSegex(ma, mb, m_ix(mc)) * m_dGanma(mb)
                        Else
                            m_dSpg(mc) = m_dSpg(mc) + m_dSegex(ma, mb, mc) * m_dGanma(mb)
                        End If
                    Next
                Next
                ' Unlike the M side, the S sums are not clamped, so both slots keep their sign and
                ' compete on magnitude only.
                m_dmaxSddeg(ma, 0) = m_dSpg(0)
                m_dmaxSddeg(ma, 1) = m_dSpg(1)
                For mi = 0 To 2 ^ gKe(ma, 10) - 1  ' 2001/12/7 for 6/1ﾓﾃﾞﾙ対応
                    For mb = gKe(ma, 10) - 1 To 0 Step -1  ' 2001/12/7 for 6/1ﾓﾃﾞﾙ対応
                        m_iGe(mb) = mi
                        For mc = gKe(ma, 10) - 1 To mb + 1 Step -1  ' 2001/12/7 for 6/1ﾓﾃﾞﾙ対応
                            m_iGe(mb) = m_iGe(mb) - m_iGe(mc) * 2 ^ mc
                        Next
                        If mb <> 0 Then m_iGe(mb) = Int(m_iGe(mb) / 2 ^ mb)
                    Next
                    m_dSg(0) = 0
                    m_dSg(1) = 0
                    For mb = 0 To gKe(ma, 10) - 1  ' 2001/12/7 for 6/1ﾓﾃﾞﾙ対応
                        m_dGanma(mb) = Gnk.GanmaF(m, m_iKe(mb), m_iGe(mb))
                        m_dSdn(0, mi, mb) = m_dGanma(mb)
                        m_dSdn(1, mi, mb) = m_dGanma(mb)
                        For mc = 0 To 1
                            If m = 1 And (nKe(ma, mb) = 1 Or nKe(ma, mb) = 3 Or nKe(ma, mb) = 4) Then
                                m_dSg(mc) = m_dSg(mc) + m_dSegex(ma, mb, m_ix(mc)) * m_dGanma(mb)
                                m_dSge(mc, mi, mb) = m_dSegex(ma, mb, m_ix(mc))
                                m_dSgd(mc, mi, mb) = m_dSegex(ma, mb, m_ix(mc))
                            Else
                                m_dSg(mc) = m_dSg(mc) + m_dSegex(ma, mb, mc) * m_dGanma(mb)
                                m_dSge(mc, mi, mb) = m_dSegex(ma, mb, mc)
                                m_dSgd(mc, mi, mb) = m_dSegex(ma, mb, mc)
                            End If
                        Next
                    Next
                    m_dSgI(0, mi) = m_dSg(0)
                    m_dSgI(1, mi) = m_dSg(1)
                    For mc = 0 To 1
                        If Math.Abs(m_dSpg(mc)) < Math.Abs(m_dSg(mc)) Then
                            m_dSpg(mc) = m_dSg(mc)
                            m_dmaxSddeg(ma, mc) = m_dSpg(mc)
                            For mb = 0 To gKe(ma, 10) - 1  ' 2001/12/7 for 6/1ﾓﾃﾞﾙ対応
                                m_dGfseg(ma, mb, mc) = m_dGanma(mb)
                            Next
                        End If
                    Next
                Next
                ' Largest magnitude of either sign per slot. Because m_dSpg already followed the
                ' same search, this normally equals it, which the 0.0001 tolerance below accepts.
                For mi = 0 To 2 ^ gKe(ma, 10) - 1  ' 2001/12/7 for 6/1ﾓﾃﾞﾙ対応
                    For mb = 0 To 1
                        If Math.Abs(m_dSps(mb)) < Math.Abs(m_dSgI(mb, mi)) Then
                            m_dSps(mb) = m_dSgI(mb, mi)
                        End If
                    Next
                Next
                For mb = 0 To 1
                    m_dSmx(mb) = m_dSps(mb)
                Next
                For mb = 0 To 1
                    If Math.Abs(m_dSmx(mb)) > Math.Abs(m_dSpg(mb)) Or Math.Abs(m_dSmx(mb) - m_dSpg(mb)) < 0.0001 Then
                        m_dmaxSddeg(ma, mb) = m_dSmx(mb)
                    End If
                Next
                ' Keeps the final M extremes in their sign ranges: slot 0 non-negative and slot 1
                ' non-positive.
                If m_dmaxMddeg(ma, 0) < 0 Then
                    m_dmaxMddeg(ma, 0) = 0
                End If
                If m_dmaxMddeg(ma, 1) > 0 Then
                    m_dmaxMddeg(ma, 1) = 0
                End If
            Next
            '短期積雪時(平12建告1458号第2号ロ-(1)-(イ)) ‘04/01/20
            For ma = 0 To 3
                ' The four gKs rows use one fixed pattern only (mi = 0), so there is no bit
                ' enumeration here.
                For mb = 0 To 1
                    m_dMmx(mb) = 0
                    m_iMx(mb) = 0
                    m_dSmx(mb) = 0
                    m_iSx(mb) = 0
                    m_iMe(0, mb) = 0
                    m_iMe(1, mb) = 0
                    m_iSe(0, mb) = 0
                    m_iSe(1, mb) = 0
                    m_dMps(mb) = 0
                    m_dMns(mb) = 0
                    m_dSps(mb) = 0
                    m_dSns(mb) = 0
                    For mc = 0 To 63
                        m_dMgI(mb, mc) = 0
                        m_dSgI(mb, mc) = 0
                        For mh = 0 To 6
                            m_dMdn(mb, mc, mh) = 0
                            m_dMge(mb, mc, mh) = 0
                            m_dMgd(mb, mc, mh) = 0
                            m_dSdn(mb, mc, mh) = 0
                            m_dMge(mb, mc, mh) = 0
                            m_dSgd(mb, mc, mh) = 0
                        Next
                    Next
                Next
                mi = 0
                For mb = 0 To gKs(ma, 10) - 1  ' 2001/12/7 for 6/1ﾓﾃﾞﾙ対応   系の自由度
                    m_iKe(mb) = gKs(ma, mb)
                    For mc = 0 To 1
                        ' Factor variant 2 applies to every snow component and is recorded for
                        ' both M and S and both slots.
                        m_dGanma(mb) = Gnk.GanmaF(m, m_iKe(mb), 2)
                        m_dGfmsg(ma, mb, mc) = m_dGanma(mb)
                        m_dGfssg(ma, mb, mc) = m_dGanma(mb)
                        m_dSdn(0, mi, mb) = m_dGanma(mb)
                        m_dSdn(1, mi, mb) = m_dGanma(mb)
                    Next
                Next
                m_dMpg(0) = 0
                m_dMpg(1) = 0
                m_dSpg(0) = 0
                m_dSpg(1) = 0
                ' M sums use effects from the same slot. S sums follow the same m = 1 category
                ' swap as the short-term block, using nKs instead of nKe.
                For mb = 0 To gKs(ma, 10) - 1  ' 2001/12/7 for 6/1ﾓﾃﾞﾙ対応
                    For mc = 0 To 1
                        m_dMpg(mc) = m_dMpg(mc) + m_dMsgex(ma, mb, mc) * m_dGanma(mb)
                        If m = 1 And (nKs(ma, mb) = 1 Or nKs(ma, mb) = 3 Or nKs(ma, mb) = 4) Then
                            m_dSpg(mc) = m_dSpg(mc) + m_dSsgex(ma, mb, m_ix(mc)) * m_dGanma(mb)
                            m_dSge(mc, mi, mb) = m_dSsgex(ma, mb, m_ix(mc))
                            m_dSgd(mc, mi, mb) = m_dSsgex(ma, mb, m_ix(mc))
                        Else
                            m_dSpg(mc) = m_dSpg(mc) + m_dSsgex(ma, mb, mc) * m_dGanma(mb)
                            m_dSge(mc, mi, mb) = m_dSsgex(ma, mb, mc)
                            m_dSgd(mc, mi, mb) = m_dSsgex(ma, mb, mc)
                        End If
                    Next
                    m_dSgI(0, 0) = m_dSpg(0)
                    m_dSgI(1, 0) = m_dSpg(1)
                Next
                ' m_dSps is still zero here, so any nonzero sum is taken; an all-zero sum leaves
                ' m_dSmx at 0.
                For mi = 0 To 0
                    For mb = 0 To 1
                        If Math.Abs(m_dSps(mb)) < Math.Abs(m_dSgI(mb, mi)) Then
                            m_dSmx(mb) = m_dSgI(mb, mi)
                        End If
                    Next
                Next
                For mb = 0 To 1
                    ' Example: with m_dSmx(0) = 4.2 and m_dSpg(0) = 4.2, the tolerance test passes
                    ' and m_dmaxSddsg(ma, 0) becomes 4.2.
                    If Math.Abs(m_dSmx(mb)) > Math.Abs(m_dSpg(mb)) Or Math.Abs(m_dSmx(mb) - m_dSpg(mb)) < 0.0001 Then
                        m_dmaxSddsg(ma, mb) = m_dSmx(mb)
                    End If
                Next
                ' Snow M results are clamped like the long-term ones: slot 0 non-negative and slot
                ' 1 non-positive.
                m_dmaxMddsg(ma, 0) = m_dMpg(0)
                m_dmaxMddsg(ma, 1) = m_dMpg(1)
                If m_dmaxMddsg(ma, 0) < 0 Then
                    m_dmaxMddsg(ma, 0) = 0
                End If
                If m_dmaxMddsg(ma, 1) > 0 Then
                    m_dmaxMddsg(ma, 1) = 0
                End If
            Next

            '平12建告1458号第2号ニ
            m_dGfesg(0) = Gnk.GanmaF(1, 0, 0)
            ' Both entries use m = 1 and variant 0, whatever m the caller passed.
            m_dGfesg(1) = Gnk.GanmaF(1, 0, 0)
            For ma = 0 To 1
                ' Factor variant 3 fills both indices of both HRG factor tables.
                HRG.m_dGfmhg(0, ma) = Gnk.GanmaF(1, 0, 3)
                HRG.m_dGfmhg(1, ma) = Gnk.GanmaF(1, 0, 3)
                HRG.m_dGfshg(0, ma) = Gnk.GanmaF(1, 0, 3)
                HRG.m_dGfshg(1, ma) = Gnk.GanmaF(1, 0, 3)
            Next
            For ma = 0 To 1
                ' Each slot sums two entries. For example, with a factor of 1.2, m_dMgex(0,0) = 10
                ' and m_dMgex(1,0) = -4, the slot-0 sum is 1.2*10 + 1.2*(-4) = 7.2.
                HRG.m_dMpg(ma) = HRG.m_dGfmhg(ma, 0) * HRG.m_dMgex(0, ma) + HRG.m_dGfmhg(ma, 1) * HRG.m_dMgex(1, ma)
                HRG.m_dSpg(ma) = HRG.m_dGfshg(ma, 0) * HRG.m_dSgex(0, ma) + HRG.m_dGfshg(ma, 1) * HRG.m_dSgex(1, ma)
            Next
            ' Only the M sums are clamped into their sign ranges; the S sums keep their sign.
            If HRG.m_dMpg(0) < 0 Then
                HRG.m_dMpg(0) = 0
            End If
            If HRG.m_dMpg(1) > 0 Then
                HRG.m_dMpg(1) = 0
            End If
        End Sub
#End Region
#Region "平成12年度建告版　中間階応答　荷重組合せ設定"
        ''' <summary>
        ''' Reduces the seven gKe row results from Set_PlanValue_2 to one governing M and S value
        ''' per slot. Gnk.Sw_Set_PVal chooses between comparing raw values and comparing values
        ''' scaled by dandi and dangai. swSdn affects only the S scaling, and swSvl makes the two S
        ''' slots equal.
        ''' </summary>
        Public Sub Set_PlanValue_eg(ByVal Gnk As Include.GenkaiJT_Data, ByVal swSvl As Integer, ByVal swSdn As Integer)
            Dim ma, mb, na As Integer
            Dim m_dM0(1) As Double
            Dim m_dS0(1) As Double
            Dim dandi As Double, dangai As Double
            Dim m_dM01(1) As Double
            Dim m_dS01(1) As Double
            ' Input slot mb is written to output index na = 1 - mb, so results are stored in
            ' swapped slot order.
            For mb = 0 To 1
                If mb = 0 Then
                    na = 1
                Else
                    na = 0
                End If
                m_dM0(mb) = 0
                m_dS0(mb) = 0
                m_dM01(mb) = 0
                m_dS01(mb) = 0
                For ma = 0 To 6
                    ' Scaling factors for the M comparison. With Gnk.sw_Sekkei = 0, a nonzero flag
                    ' 8 gives 2/3. Otherwise the factors come from Gnk.GanmaB and Gnk.GanmaI,
                    ' chosen by flags 8 and 9.
                    If Gnk.sw_Sekkei = 0 Then
                        If nKe(ma, 8) = 0 Then
                            dandi = 1
                            dangai = 1
                        Else
                            dandi = 2 / 3
                            dangai = 1
                        End If
                    Else
                        ' If no branch matches, dandi and dangai keep the values set for the
                        ' previous row or the previous pass.
                        If nKe(ma, 8) = 0 And nKe(ma, 9) = 0 Then
                            dandi = Gnk.GanmaB(0, 0)
                            dangai = Gnk.GanmaI(0)
                        ElseIf nKe(ma, 8) = 1 Then
                            dandi = Gnk.GanmaB(0, 1)
                            dangai = Gnk.GanmaI(1)
                        ElseIf nKe(ma, 9) = 1 Then
                            dandi = Gnk.GanmaB(0, 0)
                            dangai = Gnk.GanmaI(3)
                        ElseIf nKe(ma, 9) = 2 Then
                            dandi = Gnk.GanmaB(0, 0)
                            dangai = Gnk.GanmaI(2)
                        End If
                    End If
                    ' Raw mode picks the row with the largest magnitude. The category code is 0
                    ' when both flags are 0, 1 for flag 8 = 1, 3 for flag 9 = 1 and 2 for flag 9 =
                    ' 2.
                    If Gnk.Sw_Set_PVal = 0 Then
                        If Math.Abs(m_dM0(mb)) < Math.Abs(m_dmaxMddeg(ma, mb)) Then
                            m_dM0(mb) = m_dmaxMddeg(ma, mb)
                            If nKe(ma, 8) = 0 And nKe(ma, 9) = 0 Then
                                m_iMeg(na) = 0
                            ElseIf nKe(ma, 8) = 1 Then
                                m_iMeg(na) = 1
                            ElseIf nKe(ma, 9) = 1 Then
                                m_iMeg(na) = 3
                            ElseIf nKe(ma, 9) = 2 Then
                                m_iMeg(na) = 2
                            End If
                        End If
                    Else
                        ' Rows compete on scaled values, but the unscaled value is kept. Example:
                        ' row A gives 10 with factors 1, and row B gives 12 with dandi 2/3; B
                        ' scales to 8, so A stays and m_dM0 = 10.
                        If Math.Abs(m_dM01(mb)) < Math.Abs(m_dmaxMddeg(ma, mb) * dandi * dangai) Then
                            m_dM01(mb) = m_dmaxMddeg(ma, mb) * dandi * dangai
                            m_dM0(mb) = m_dmaxMddeg(ma, mb)
                            If nKe(ma, 8) = 0 And nKe(ma, 9) = 0 Then
                                m_iMeg(na) = 0
                            ElseIf nKe(ma, 8) = 1 Then
                                m_iMeg(na) = 1
                            ElseIf nKe(ma, 9) = 1 Then
                                m_iMeg(na) = 3
                            ElseIf nKe(ma, 9) = 2 Then
                                m_iMeg(na) = 2
                            End If
                        End If
                    End If
                    ' The S-side factors mirror the M side but use the first index 1 of GanmaB.
                    ' With sw_Sekkei = 0, the 2/3 factor applies only when swSdn is nonzero.
                    If Gnk.sw_Sekkei = 0 Then
                        If nKe(ma, 8) = 0 Then
                            dandi = 1
                            dangai = 1
                        Else
                            If swSdn = 0 Then
                                dandi = 1
                                dangai = 1
                            Else
                                dandi = 2 / 3
                                dangai = 1
                            End If
                        End If
                    Else
                        If nKe(ma, 8) = 0 And nKe(ma, 9) = 0 Then
                            dandi = Gnk.GanmaB(1, 0)
                            dangai = Gnk.GanmaI(0)
                        ElseIf nKe(ma, 8) = 1 Then
                            dandi = Gnk.GanmaB(1, 1)
                            dangai = Gnk.GanmaI(1)
                        ElseIf nKe(ma, 9) = 1 Then
                            dandi = Gnk.GanmaB(1, 0)
                            dangai = Gnk.GanmaI(3)
                        ElseIf nKe(ma, 9) = 2 Then
                            dandi = Gnk.GanmaB(1, 0)
                            dangai = Gnk.GanmaI(2)
                        End If
                    End If
                    If Gnk.Sw_Set_PVal = 0 Then
                        If Math.Abs(m_dS0(mb)) < Math.Abs(m_dmaxSddeg(ma, mb)) Then
                            m_dS0(mb) = m_dmaxSddeg(ma, mb)
                            If nKe(ma, 8) = 0 And nKe(ma, 9) = 0 Then
                                m_iSeg(na) = 0
                            ElseIf nKe(ma, 8) = 1 Then
                                m_iSeg(na) = 1
                            ElseIf nKe(ma, 9) = 1 Then
                                m_iSeg(na) = 3
                            ElseIf nKe(ma, 9) = 2 Then
                                m_iSeg(na) = 2
                            End If
                        End If
                    Else
                        If Math.Abs(m_dS01(mb)) < Math.Abs(m_dmaxSddeg(ma, mb) * dandi * dangai) Then
                            m_dS01(mb) = m_dmaxSddeg(ma, mb) * dandi * dangai
                            m_dS0(mb) = m_dmaxSddeg(ma, mb)
                            If nKe(ma, 8) = 0 And nKe(ma, 9) = 0 Then
                                m_iSeg(na) = 0
                            ElseIf nKe(ma, 8) = 1 Then
                                m_iSeg(na) = 1
                            ElseIf nKe(ma, 9) = 1 Then
                                m_iSeg(na) = 3
                            ElseIf nKe(ma, 9) = 2 Then
                                m_iSeg(na) = 2
                            End If
                        End If
                    End If
                Next
                ' Only magnitudes are stored; if no row beats zero, the value is 0 and that slot's
                ' category code is left as it was.
                m_dMdeg(na) = Math.Abs(m_dM0(mb))
                m_dSdeg(na) = Math.Abs(m_dS0(mb))
            Next
            ' Makes both S slots equal to the larger one. For example, (5.0, 3.0) becomes (5.0,
            ' 5.0), and the code of slot 0 is copied to slot 1. If the smaller slot is 0.001 or
            ' less, its code is kept. On a tie, slot 1 is copied to slot 0.
            If swSvl <> 0 Then
                If m_dSdeg(0) > m_dSdeg(1) Then
                    If m_dSdeg(1) > 0.001 Then m_iSeg(1) = m_iSeg(0)
                    m_dSdeg(1) = m_dSdeg(0)
                Else
                    If m_dSdeg(0) > 0.001 Then m_iSeg(0) = m_iSeg(1)
                    m_dSdeg(0) = m_dSdeg(1)
                End If
            End If
        End Sub
#End Region

#Region "平成12年度建告版　中間階応答　On_Setting積雪用荷重組合せ設定"
        ''' <summary>
        ''' Snow counterpart of Set_PlanValue_eg over the four gKs rows. Rows compete on raw values
        ''' only, and the results use the same category codes, slot swap and swSvl equalizing.
        ''' </summary>
        Public Sub Set_PlanValue_sg(ByVal swSvl As Integer)
            Dim ma, mb, na As Integer
            Dim m_dM0(1) As Double
            Dim m_dS0(1) As Double
            For mb = 0 To 1
                If mb = 0 Then
                    na = 1
                Else
                    na = 0
                End If
                m_dM0(mb) = 0
                m_dS0(mb) = 0
                ' A strictly larger magnitude is needed to replace the current value, so the
                ' earliest of equal rows wins.
                For ma = 0 To 3
                    If Math.Abs(m_dM0(mb)) < Math.Abs(m_dmaxMddsg(ma, mb)) Then
                        m_dM0(mb) = m_dmaxMddsg(ma, mb)
                        If nKs(ma, 8) = 0 And nKs(ma, 9) = 0 Then
                            m_iMsg(na) = 0
                        ElseIf nKs(ma, 8) = 1 Then
                            m_iMsg(na) = 1
                        ElseIf nKs(ma, 9) = 1 Then
                            m_iMsg(na) = 3
                        ElseIf nKs(ma, 9) = 2 Then
                            m_iMsg(na) = 2
                        End If
                    End If
                    If Math.Abs(m_dS0(mb)) < Math.Abs(m_dmaxSddsg(ma, mb)) Then
                        m_dS0(mb) = m_dmaxSddsg(ma, mb)
                        If nKs(ma, 8) = 0 And nKs(ma, 9) = 0 Then
                            m_iSsg(na) = 0
                        ElseIf nKs(ma, 8) = 1 Then
                            m_iSsg(na) = 1
                        ElseIf nKs(ma, 9) = 1 Then
                            m_iSsg(na) = 3
                        ElseIf nKs(ma, 9) = 2 Then
                            m_iSsg(na) = 2
                        End If
                    End If
                Next
                ' Absolute values in swapped slot order, read from m_dmaxMddsg and m_dmaxSddsg as
                ' left by Set_PlanValue_2.
                m_dMdsg(na) = Math.Abs(m_dM0(mb))
                m_dSdsg(na) = Math.Abs(m_dS0(mb))
            Next
            ' Same equalizing rule as in Set_PlanValue_eg: the larger S slot is copied to the
            ' other, and the category code moves only when the other slot exceeds 0.001.
            If swSvl <> 0 Then
                If m_dSdsg(0) > m_dSdsg(1) Then
                    If m_dSdsg(1) > 0.001 Then m_iSsg(1) = m_iSsg(0)
                    m_dSdsg(1) = m_dSdsg(0)
                Else
                    If m_dSdsg(0) > 0.001 Then m_iSsg(0) = m_iSsg(1)
                    m_dSdsg(0) = m_dSdsg(1)
                End If
            End If
        End Sub
#End Region

    End Structure

End Module
End Namespace

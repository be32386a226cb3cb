' Finds, for each group of members, the largest positive and most negative factored totals by
' trying every per-member choice between two factor options from Gnk.GanmaF, and stores those
' extremes with the factors that produced them. Set_PlanValue searches each gKe group twice, first
' with the m_dMegex coefficients and then with m_dSegex. It then makes a single option-2 pass over
' the four gKs groups and finally fills the fixed factors for m_dGfesg and HRG's arrays. Side
' index k is 0 for the positive extreme, which is kept at or above zero, and 1 for the negative
' one, which is kept at or below zero. The coefficient arrays m_dMegex, m_dSegex and m_dSsgex are
' read and then rewritten in the same pass, so a later call starts from the columns the earlier
' call chose.
Namespace GALDEREN_SI
Partial Module Cal_Hari
    Partial Public Structure JBP_Data

        ''' <summary>
        ''' Per gKe group i and side k, this holds the clamped extreme of the sum of m_dMegex
        ''' coefficients times the chosen factors; m_dmaxSddeg holds the same for m_dSegex.
        ''' </summary>
        Dim m_dmaxMddeg(,) As Double
        Dim m_dmaxSddeg(,) As Double
        ''' <summary>
        ''' Per group i, member j and side k, these are the factors that gave m_dmaxMddeg(i, k);
        ''' m_dGfseg plays the same part for m_dmaxSddeg.
        ''' </summary>
        Dim m_dGfmeg(,,) As Double
        Dim m_dGfseg(,,) As Double
        ''' <summary>
        ''' These hold the same extremes for the four gKs groups, built from option-2 factors only;
        ''' m_dGfmsg and m_dGfssg keep those factors.
        ''' </summary>
        Dim m_dmaxMddsg(,) As Double
        Dim m_dmaxSddsg(,) As Double
        Dim m_dGfmsg(,,) As Double
        Dim m_dGfssg(,,) As Double
        ''' <summary>
        ''' Both entries receive GanmaF(1, 0, 0), which passes 1 as the first argument whatever m
        ''' is.
        ''' </summary>
        Dim m_dGfesg() As Double  'ψ



        ''' <summary>
        ''' m is passed as the first argument of Gnk.GanmaF for every group search. The field arrays
        ''' must already be dimensioned for 7 gKe groups and 4 gKs groups. gKe(i, 10) may not exceed
        ''' 6, since its 2^n combinations index scratch slots 0 to 63.
        ''' </summary>
        Public Sub Set_PlanValue(ByVal m As Integer, ByVal Gnk As Include.GenkaiJT_Data)
            Dim i, j, k As Integer
            ' ii holds the current group's member indices, and jj holds the option bit (0 or 1)
            ' for each member in the combination being tried.
            Dim ii(6) As Integer
            Dim jj(6) As Integer
            ' l maps side 0 to coefficient column 1 and side 1 to column 0. It is used for the
            ' swapped members when m = 1.
            Dim l(2) As Integer
            Dim Ll As Integer
            Dim P As Integer
            Dim dMahari(1) As Double
            Dim maxpls(1) As Double
            Dim dRS(6) As Double
            Dim dMaviri(1) As Double
            Dim dSaviri(1) As Double
            ' These scratch tables are indexed by side, combination (0 to 63) and member (0 to 6).
            ' The i tables record the factors tried for each combination, and the p tables record
            ' the coefficients used with them.
            Dim dGfmegi(1, 63, 6) As Double
            Dim dGfmegp(1, 63, 6) As Double
            Dim dGfmegt(1, 63, 6) As Double
            ' These are the unclamped totals for each side and combination, searched later for the
            ' largest positive and most negative value.
            Dim dLegxp(1, 63) As Double
            Dim dmaxpl(1) As Double
            Dim dmaxtl(1) As Double
            Dim dmaxp(1) As Double
            ' NNp(0, k) and NNp(1, k) record the combination giving side k's largest positive and
            ' most negative total; NNd records which side supplied each overall winner.
            Dim NNp(1, 1) As Integer
            Dim NNd(1) As Integer
            Dim dGfsmegi(1, 63, 6) As Double
            Dim dGfsmegp(1, 63, 6) As Double
            Dim dGfsmegt(1, 63, 6) As Double
            Dim dSegxp(1, 63) As Double
            Dim dsmaxpl(1) As Double
            Dim dsmaxtl(1) As Double
            Dim dsmaxp(1) As Double
            Dim NNps(1, 1) As Integer
            Dim NNds(1) As Integer

            l(0) = 1
            l(1) = 0


            For i = 0 To 6

                ' Scratch values are cleared for every group, so slots beyond this group's
                ' combinations read as zero.
                For k = 0 To 1
                    dmaxp(k) = 0.0
                    NNd(k) = 0
                    NNp(0, k) = 0
                    NNp(1, k) = 0
                    dmaxpl(k) = 0.0
                    dmaxtl(k) = 0.0

                    For P = 0 To 63
                        dLegxp(k, P) = 0.0
                        For Ll = 0 To 6
                            dGfmegi(k, P, Ll) = 0.0
                            dGfmegp(k, P, Ll) = 0.0
                            dGfmegt(k, P, Ll) = 0.0
                        Next Ll
                    Next P

                Next k

                ' Column 10 of gKe holds the group's member count, and columns 0 onward hold its
                ' member indices. The baseline uses option 0 for every member and seeds m_dGfmeg
                ' for both sides.
                For j = 0 To gKe(i, 10) - 1
                    ii(j) = gKe(i, j)
                    dRS(j) = Gnk.GanmaF(m, ii(j), 0)

                    For k = 0 To 1
                        m_dGfmeg(i, j, k) = dRS(j)
                    Next k
                Next j

                dMahari(0) = 0.0
                dMahari(1) = 0.0
                For j = 0 To gKe(i, 10) - 1
                    For k = 0 To 1
                        dMahari(k) = dMahari(k) + m_dMegex(i, j, k) * dRS(j)
                    Next k
                Next j
                ' Side 0 keeps only positive totals and side 1 only negative ones; a total of the
                ' wrong sign becomes zero.
                If dMahari(0) < 0.0 Then dMahari(0) = 0.0
                If dMahari(1) > 0.0 Then dMahari(1) = 0.0
                m_dmaxMddeg(i, 0) = dMahari(0)
                m_dmaxMddeg(i, 1) = dMahari(1)

                ' Every one of the 2^n combinations is tried, and combination 0 repeats the
                ' baseline.
                For Ll = 0 To 2 ^ gKe(i, 10) - 1
                    ' Ll is decoded into one bit per member, highest first. For example, n = 3 and
                    ' Ll = 5 give jj(2) = Int(5/4) = 1, jj(1) = Int((5-4)/2) = 0 and jj(0) = 5-4-0
                    ' = 1.
                    For j = gKe(i, 10) - 1 To 0 Step -1
                        jj(j) = Ll
                        For k = gKe(i, 10) - 1 To j + 1 Step -1
                            jj(j) = jj(j) - jj(k) * 2 ^ k
                        Next k
                        If j <> 0 Then
                            jj(j) = Int(jj(j) / (2 ^ j))
                        End If
                    Next j
                    dMaviri(0) = 0.0
                    dMaviri(1) = 0.0
                    For j = 0 To gKe(i, 10) - 1
                        ' Each member's factor is taken with its own option jj(j), so members vary
                        ' independently of one another.
                        dRS(j) = Gnk.GanmaF(m, ii(j), jj(j))

                        dGfmegi(0, Ll, j) = dRS(j)
                        dGfmegi(1, Ll, j) = dRS(j)

                        For k = 0 To 1
                            dMaviri(k) = dMaviri(k) + m_dMegex(i, j, k) * dRS(j)
                            dGfmegp(k, Ll, j) = m_dMegex(i, j, k)
                            dGfmegt(k, Ll, j) = m_dMegex(i, j, k)
                        Next k

                    Next j
                    ' The totals are stored before clamping, so the later search sees totals of
                    ' both signs on both sides.
                    dLegxp(0, Ll) = dMaviri(0)
                    dLegxp(1, Ll) = dMaviri(1)
                    If dMaviri(0) < 0.0 Then dMaviri(0) = 0.0
                    If dMaviri(1) > 0.0 Then dMaviri(1) = 0.0

                    For k = 0 To 1
                        ' The strict comparison keeps the earliest combination on ties. dRS still
                        ' holds this combination's factors, which become the side's factors.
                        If Math.Abs(dMahari(k)) < Math.Abs(dMaviri(k)) Then

                            dMahari(k) = dMaviri(k)
                            m_dmaxMddeg(i, k) = dMahari(k)
                            For j = 0 To gKe(i, 10) - 1
                                m_dGfmeg(i, j, k) = dRS(j)

                            Next j

                        End If
                    Next k
                Next Ll            'L

                ' This second search looks across both sides: for each side it finds the
                ' combination with the largest positive total and the one with the most negative
                ' total.
                For Ll = 0 To 2 ^ gKe(i, 10) - 1
                    For k = 0 To 1
                        If Math.Abs(dmaxpl(k)) < Math.Abs(dLegxp(k, Ll)) And dLegxp(k, Ll) > 0.0 Then
                            dmaxpl(k) = dLegxp(k, Ll)
                            NNp(0, k) = Ll
                        End If

                        If Math.Abs(dmaxtl(k)) < Math.Abs(dLegxp(k, Ll)) And dLegxp(k, Ll) < 0.0 Then
                            dmaxtl(k) = dLegxp(k, Ll)
                            NNp(1, k) = Ll
                        End If
                    Next k
                Next Ll

                ' The side with the larger positive total wins, and on equal magnitudes side 1 is
                ' taken.
                If Math.Abs(dmaxpl(0)) > Math.Abs(dmaxpl(1)) Then

                    dmaxp(0) = dmaxpl(0)
                    NNd(0) = 0

                Else

                    dmaxp(0) = dmaxpl(1)
                    NNd(0) = 1
                End If


                ' The most negative totals of the two sides are compared the same way, again
                ' favouring side 1 on equal magnitudes.
                If Math.Abs(dmaxtl(0)) > Math.Abs(dmaxtl(1)) Then

                    dmaxp(1) = dmaxtl(0)
                    NNd(1) = 0

                Else

                    dmaxp(1) = dmaxtl(1)
                    NNd(1) = 1
                End If

                For k = 0 To 1
                    ' The cross-side result replaces the first search's result when it is larger
                    ' or within 0.0001 of it, so near ties favour this search. The winning side's
                    ' coefficient column is copied into m_dMegex for side k.
                    If Math.Abs(dmaxp(k)) > Math.Abs(dMahari(k)) Or Math.Abs(dmaxp(k) - dMahari(k)) < 0.0001 Then
                        m_dmaxMddeg(i, k) = dmaxp(k)

                        For j = 0 To nKe(i, 10) - 1
                            ' NNp is indexed as (k, winning side): row k picks the positive (0) or
                            ' negative (1) record, and column NNd(k) picks the side it came from.
                            m_dGfmeg(i, j, k) = dGfmegi(NNd(k), NNp(k, NNd(k)), j)
                            m_dMegex(i, j, k) = dGfmegp(NNd(k), NNp(k, NNd(k)), j)
                        Next j

                    End If
                Next k
                ' EGD End

                ' EGS  Start

                For k = 0 To 1
                    ' The same two-stage search follows for m_dSegex, writing m_dmaxSddeg and
                    ' m_dGfseg.
                    dsmaxp(k) = 0.0
                    NNds(k) = 0
                    NNps(0, k) = 0
                    NNps(1, k) = 0
                    dsmaxpl(k) = 0.0
                    dsmaxtl(k) = 0.0

                    For P = 0 To 63
                        dSegxp(k, P) = 0.0
                        For Ll = 0 To 6
                            dGfsmegi(k, P, Ll) = 0.0
                            dGfsmegp(k, P, Ll) = 0.0
                            dGfsmegt(k, P, Ll) = 0.0
                        Next Ll
                    Next P

                Next k
                For j = 0 To gKe(i, 10) - 1
                    ii(j) = Cal_Hari.gKe(i, j)
                    dRS(j) = Gnk.GanmaF(m, ii(j), 0)

                    For k = 0 To 1
                        m_dGfseg(i, j, k) = dRS(j)
                    Next k
                Next j


                maxpls(0) = 0.0
                maxpls(1) = 0.0
                For j = 0 To gKe(i, 10) - 1
                    For k = 0 To 1
                        ' When m = 1, members whose nKe kind is 1, 3 or 4 take their coefficient
                        ' from the opposite side's column through l; for example, side 0 reads
                        ' m_dSegex(i, j, 1).
                        If m = 1 And (nKe(i, j) = 1 Or nKe(i, j) = 3 Or nKe(i, j) = 4) Then
                            maxpls(k) = maxpls(k) + m_dSegex(i, j, l(k)) * dRS(j)
                        Else
                            maxpls(k) = maxpls(k) + m_dSegex(i, j, k) * dRS(j)
                        End If
                    Next k
                Next j
                If maxpls(0) < 0.0 Then maxpls(0) = 0.0
                If maxpls(1) > 0.0 Then maxpls(1) = 0.0
                m_dmaxSddeg(i, 0) = maxpls(0)
                m_dmaxSddeg(i, 1) = maxpls(1)


                For Ll = 0 To 2 ^ gKe(i, 10) - 1
                    For j = gKe(i, 10) - 1 To 0 Step -1
                        jj(j) = Ll
                        For k = gKe(i, 10) - 1 To j + 1 Step -1
                            jj(j) = jj(j) - jj(k) * 2 ^ k
                        Next k
                        If j <> 0 Then
                            jj(j) = Int(jj(j) / (2 ^ j))
                        End If
                    Next j
                    dSaviri(0) = 0.0
                    dSaviri(1) = 0.0
                    For j = 0 To gKe(i, 10) - 1
                        dRS(j) = Gnk.GanmaF(m, ii(j), jj(j))
                        dGfsmegi(0, Ll, j) = dRS(j)
                        dGfsmegi(1, Ll, j) = dRS(j)
                        For k = 0 To 1
                            ' The swapped coefficient is also recorded in dGfsmegp, so any
                            ' write-back into m_dSegex carries the swapped column.
                            If m = 1 And (nKe(i, j) = 1 Or nKe(i, j) = 3 Or nKe(i, j) = 4) Then
                                dSaviri(k) = dSaviri(k) + m_dSegex(i, j, l(k)) * dRS(j)
                                dGfsmegp(k, Ll, j) = m_dSegex(i, j, l(k))
                                dGfsmegt(k, Ll, j) = m_dSegex(i, j, l(k))
                            Else
                                dSaviri(k) = dSaviri(k) + m_dSegex(i, j, k) * dRS(j)
                                dGfsmegp(k, Ll, j) = m_dSegex(i, j, k)
                                dGfsmegt(k, Ll, j) = m_dSegex(i, j, k)
                            End If
                        Next k
                    Next j
                    dSegxp(0, Ll) = dSaviri(0)
                    dSegxp(1, Ll) = dSaviri(1)
                    If dSaviri(0) < 0.0 Then dSaviri(0) = 0.0
                    If dSaviri(1) > 0.0 Then dSaviri(1) = 0.0


                    For k = 0 To 1


                        If Math.Abs(maxpls(k)) < Math.Abs(dSaviri(k)) Then
                            maxpls(k) = dSaviri(k)
                            m_dmaxSddeg(i, k) = maxpls(k)

                            For j = 0 To gKe(i, 10) - 1
                                m_dGfseg(i, j, k) = dRS(j)

                            Next j

                        End If

                    Next k
                Next Ll            'L


                For Ll = 0 To 2 ^ gKe(i, 10) - 1
                    For k = 0 To 1
                        If Math.Abs(dsmaxpl(k)) < Math.Abs(dSegxp(k, Ll)) And dSegxp(k, Ll) > 0.0 Then
                            dsmaxpl(k) = dSegxp(k, Ll)
                            NNps(0, k) = Ll
                        End If

                        If Math.Abs(dsmaxtl(k)) < Math.Abs(dSegxp(k, Ll)) And dSegxp(k, Ll) < 0.0 Then
                            dsmaxtl(k) = dSegxp(k, Ll)
                            NNps(1, k) = Ll
                        End If

                    Next k

                Next Ll

                If Math.Abs(dsmaxpl(0)) > Math.Abs(dsmaxpl(1)) Then
                    dsmaxp(0) = dsmaxpl(0)
                    NNds(0) = 0
                Else
                    dsmaxp(0) = dsmaxpl(1)
                    NNds(0) = 1
                End If

                If Math.Abs(dsmaxtl(0)) > Math.Abs(dsmaxtl(1)) Then '符号が'='でない　18/9/23
                    dsmaxp(1) = dsmaxtl(0)
                    NNds(1) = 0
                Else
                    dsmaxp(1) = dsmaxtl(1)
                    NNds(1) = 1
                End If

                For k = 0 To 1
                    ' The same rule as the first search applies: a larger result, or one within
                    ' 0.0001, from the cross-side search wins, and it rewrites m_dSegex for side
                    ' k.
                    If Math.Abs(dsmaxp(k)) > Math.Abs(maxpls(k)) Or Math.Abs(dsmaxp(k) - maxpls(k)) < 0.0001 Then
                        m_dmaxSddeg(i, k) = dsmaxp(k)

                        For j = 0 To nKe(i, 10) - 1
                            m_dGfseg(i, j, k) = dGfsmegi(NNds(k), NNps(k, NNds(k)), j)
                            m_dSegex(i, j, k) = dGfsmegp(NNds(k), NNps(k, NNds(k)), j)
                        Next j

                    End If
                Next k

                ' A final clamp keeps the sign convention whichever of the two searches wrote the
                ' value.
                If m_dmaxMddeg(i, 0) < 0.0 Then m_dmaxMddeg(i, 0) = 0.0 ' Destruct Moment > 0.0
                If m_dmaxMddeg(i, 1) > 0.0 Then m_dmaxMddeg(i, 1) = 0.0 ' Constract Moment < 0.0
                If m_dmaxSddeg(i, 0) < 0.0 Then m_dmaxSddeg(i, 0) = 0.0
                If m_dmaxSddeg(i, 1) > 0.0 Then m_dmaxSddeg(i, 1) = 0.0
            Next i

            ' Calculate Yield Ultimate
            For i = 0 To 3

                ' The scratch state is reset for each of the four gKs groups.
                For k = 0 To 1
                    dmaxp(k) = 0.0
                    NNd(k) = 0
                    dsmaxp(k) = 0.0
                    NNds(k) = 0
                    NNp(0, k) = 0
                    NNp(1, k) = 0
                    NNps(0, k) = 0
                    NNps(1, k) = 0
                    dmaxpl(k) = 0.0
                    dmaxtl(k) = 0.0
                    dsmaxpl(k) = 0.0
                    dsmaxtl(k) = 0.0

                    For P = 0 To 63
                        dLegxp(k, P) = 0.0
                        dSegxp(k, P) = 0.0
                        For Ll = 0 To 6
                            dGfmegi(k, P, Ll) = 0.0
                            dGfmegp(k, P, Ll) = 0.0
                            dGfmegt(k, P, Ll) = 0.0

                            dGfsmegi(k, P, Ll) = 0.0
                            dGfmegp(k, P, Ll) = 0.0
                            dGfsmegt(k, P, Ll) = 0.0
                        Next Ll
                    Next P
                Next k

                ' EGD Start
                P = 0
                ' For gKs groups only option 2 is used for every member, so there is a single
                ' combination in slot P = 0. Both sides' factor arrays are seeded with it.
                For j = 0 To gKs(i, 10) - 1
                    ii(j) = gKs(i, j)
                    For k = 0 To 1
                        dRS(j) = Gnk.GanmaF(m, ii(j), 2)
                        m_dGfmsg(i, j, k) = dRS(j)
                        m_dGfssg(i, j, k) = dRS(j)
                        dGfsmegi(0, P, j) = dRS(j)
                        dGfsmegi(1, P, j) = dRS(j)
                    Next k
                Next
                dMahari(0) = 0.0
                dMahari(1) = 0.0
                maxpls(0) = 0.0
                maxpls(1) = 0.0

                For j = 0 To gKs(i, 10) - 1
                    For k = 0 To 1
                        ' The moment total uses m_dMsgex and is not searched further.
                        dMahari(k) = dMahari(k) + m_dMsgex(i, j, k) * dRS(j)

                        ' The same l swap as in the gKe pass applies when m = 1 to members of kind
                        ' 1, 3 or 4 in nKs.
                        If m = 1 And (nKs(i, j) = 1 Or nKs(i, j) = 3 Or nKs(i, j) = 4) Then
                            maxpls(k) = maxpls(k) + m_dSsgex(i, j, l(k)) * dRS(j)
                            dGfsmegp(k, P, j) = m_dSsgex(i, j, l(k))
                            dGfsmegt(k, P, j) = m_dSsgex(i, j, l(k))
                        Else
                            maxpls(k) = maxpls(k) + m_dSsgex(i, j, k) * dRS(j)
                            dGfsmegp(k, P, j) = m_dSsgex(i, j, k)
                            dGfsmegt(k, P, j) = m_dSsgex(i, j, k)
                        End If
                    Next k
                    ' Slot 0 is rewritten after each member, so after the loop it holds the full
                    ' totals.
                    dSegxp(0, 0) = maxpls(0)
                    dSegxp(1, 0) = maxpls(1)
                Next j
                ' The value is stored unclamped here; the clamp at the end of the group applies
                ' it.
                m_dmaxSddsg(i, 0) = maxpls(0)
                m_dmaxSddsg(i, 1) = maxpls(1)

                ' The search covers the single slot 0 only.
                For P = 0 To 0
                    For k = 0 To 1
                        If Math.Abs(dsmaxpl(k)) < Math.Abs(dSegxp(k, P)) And dSegxp(k, P) > 0.0 Then
                            dsmaxpl(k) = dSegxp(k, P)
                            NNps(0, k) = P
                        End If

                        If Math.Abs(dsmaxtl(k)) < Math.Abs(dSegxp(k, P)) And dSegxp(k, P) < 0.0 Then
                            dsmaxtl(k) = dSegxp(k, P)
                            NNps(1, k) = P
                        End If
                    Next k
                Next P


                If Math.Abs(dsmaxpl(0)) > Math.Abs(dsmaxpl(1)) Then
                    dsmaxp(0) = dsmaxpl(0)
                    NNds(0) = 0
                Else
                    dsmaxp(0) = dsmaxpl(1)
                    NNds(0) = 1
                End If

                If Math.Abs(dsmaxtl(0)) > Math.Abs(dsmaxtl(1)) Then '符号が'='でない　18/9/23
                    dsmaxp(1) = dsmaxtl(0)
                    NNds(1) = 0
                Else
                    dsmaxp(1) = dsmaxtl(1)
                    NNds(1) = 1
                End If

                For k = 0 To 1
                    ' With one combination, dsmaxp(k) is the larger of the two sides' totals of
                    ' matching sign, so m_dSsgex for side k may receive the other side's column.
                    If Math.Abs(dsmaxp(k)) > Math.Abs(maxpls(k)) Or Math.Abs(dsmaxp(k) - maxpls(k)) < 0.0001 Then
                        m_dmaxSddsg(i, k) = dsmaxp(k)

                        For j = 0 To gKs(i, 10) - 1
                            m_dGfssg(i, j, k) = dGfsmegi(NNds(k), NNps(k, NNds(k)), j)
                            m_dSsgex(i, j, k) = dGfsmegp(NNds(k), NNps(k, NNds(k)), j)
                        Next j

                    End If
                Next k

                ' The moment extremes come straight from the option-2 sums, without any side
                ' comparison.
                m_dmaxMddsg(i, 0) = dMahari(0)
                m_dmaxMddsg(i, 1) = dMahari(1)

                If m_dmaxMddsg(i, 0) < 0.0 Then m_dmaxMddsg(i, 0) = 0.0 ' Destruct Moment > 0.0
                If m_dmaxMddsg(i, 1) > 0.0 Then m_dmaxMddsg(i, 1) = 0.0 ' Constract Moment < 0.0

                If m_dmaxSddsg(i, 0) < 0.0 Then m_dmaxSddsg(i, 0) = 0.0
                If m_dmaxSddsg(i, 1) > 0.0 Then m_dmaxSddsg(i, 1) = 0.0

            Next i


            ' F's
            m_dGfesg(0) = Gnk.GanmaF(1, 0, 0)
            ' Both entries use the same factor, so m_dGfesg(0) and m_dGfesg(1) always match.
            m_dGfesg(1) = Gnk.GanmaF(1, 0, 0)

            ' F's

            For k = 0 To 1
                ' HRG's moment and shear factors for both rows and sides all come from GanmaF(1,
                ' 0, 3), again passing 1 whatever m is.
                HRG.m_dGfmhg(0, k) = Gnk.GanmaF(1, 0, 3)
                HRG.m_dGfmhg(1, k) = Gnk.GanmaF(1, 0, 3)
                HRG.m_dGfshg(0, k) = Gnk.GanmaF(1, 0, 3)
                HRG.m_dGfshg(1, k) = Gnk.GanmaF(1, 0, 3)
            Next k

            ' Calculate Hinge Region T-Total
            For k = 0 To 1
                ' Each side's total adds two rows of factor times HRG coefficient. For example,
                ' factors 1.2 with coefficients 10 and -3 give 12 - 3.6 = 8.4.
                HRG.m_dMpg(k) = HRG.m_dGfmhg(k, 0) * HRG.m_dMgex(0, k) + HRG.m_dGfmhg(k, 1) * HRG.m_dMgex(1, k)
                HRG.m_dSpg(k) = HRG.m_dGfshg(k, 0) * HRG.m_dSgex(0, k) + HRG.m_dGfshg(k, 1) * HRG.m_dSgex(1, k)
            Next k

            ' The same sign clamp leaves index 0 at or above zero and index 1 at or below zero.
            If HRG.m_dMpg(0) < 0.0 Then HRG.m_dMpg(0) = 0.0 ' Destruct Moment > 0.0
            If HRG.m_dMpg(1) > 0.0 Then HRG.m_dMpg(1) = 0.0 ' Constract Moment < 0.0
            If HRG.m_dSpg(0) < 0.0 Then HRG.m_dSpg(0) = 0.0  ' Destruct Moment > 0.0
            If HRG.m_dSpg(1) > 0.0 Then HRG.m_dSpg(1) = 0.0  ' Constract Moment < 0.0
        End Sub

    End Structure
End Module
End Namespace

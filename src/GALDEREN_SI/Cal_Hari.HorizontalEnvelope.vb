' Reads material strength values from a sequential text file into TKK_Data, sizes the per-side
' working arrays of JBP_Data, and builds envelopes of the largest section forces for groups of
' combinations. Read_Data reads seven comma-separated lines in a fixed order. Init gives each
' per-side array two slots, where index 0 is the positive side and index 1 is the negative side,
' and zeroes them. Set_GenkKju_H then scans m_dMp and m_dSp through the row lists held in nKe and
' nKs. For each slot it keeps the entry of largest magnitude. Init must run first, because it
' sizes and zeroes the envelope arrays that Set_GenkKju_H compares against.
Option Strict Off
Option Explicit On
Imports AS_MSGBOX
Namespace GALDEREN_SI
Partial Module Cal_Hari


    Partial Structure TKK_Data

        ''' <summary>
        ''' Reads from the already open file number fp. Each LineInput moves forward one line, so
        ''' the field order below must match the file exactly. Val turns a non-numeric field into 0,
        ''' but a line with too few fields throws when an index is missing.
        ''' </summary>
        Public Sub Read_Data(ByVal fp As Integer)

            Dim wData() As String
            Dim cnt1 As Integer

            cnt1 = 0

            ' First line has five values: the three characteristic strengths and the two moduli.
            wData = LineInput(fp).Split(",")

            m_dFck = Val(wData(0))
            m_dFyk = Val(wData(1))
            m_dFuk = Val(wData(2))
            m_dEc = Val(wData(3))
            m_dEs = Val(wData(4))

            ' Second line has two values.
            wData = LineInput(fp).Split(",")

            m_dFwyd = Val(wData(0))
            m_dNe = Val(wData(1))

            ' Three lines follow, one per array slot 0 to 2, each with six values. m_dFcd through
            ' m_dFwcd must already have at least three elements.
            For cnt1 = 0 To 2

                wData = LineInput(fp).Split(",")

                m_dFcd(cnt1) = Val(wData(0))
                m_dFyd(cnt1) = Val(wData(1))
                m_dFud(cnt1) = Val(wData(2))
                m_dFpcd(cnt1) = Val(wData(3))
                m_dFvcd(cnt1) = Val(wData(4))
                m_dFwcd(cnt1) = Val(wData(5))

            Next

            ' Last line has four values. The last two fill both slots of m_dTuca, which must have
            ' at least two elements.
            wData = LineInput(fp).Split(",")

            m_dSgsa = Val(wData(0))
            m_dSgca = Val(wData(1))
            m_dTuca(0) = Val(wData(2))
            m_dTuca(1) = Val(wData(3))

        End Sub

    End Structure

    '接合部の終局性能の算定で使用するデータ構造(YKJから参照されているのでPublic)
    Partial Structure JBP_Data
        ''' <summary>
        ''' Like the fields below, Init sizes this to two slots, one per side.
        ''' </summary>
        Dim TKKN() As Integer
        Dim TKFN() As Integer
        Dim TgKm() As Double

        '芯鉄筋関連 

        '山側(1:正側 2:負側)
        '谷側(1:正側 2:負側
        Dim dTK() As jbp_TKK_Data









        ''' <summary>
        ''' ReDim without Preserve drops whatever the arrays held before. Calling Init again
        ''' therefore wipes any results computed earlier.
        ''' </summary>
        Public Sub Init()

            ReDim Pich(1)
            ReDim JBkb(1)
            ReDim TKHn(1)
            ReDim TgKm(1)
            ReDim TKKN(1)
            ReDim TKFN(1)

            ReDim dTK(1)

            ReDim m_ddy(1)
            ReDim m_dAs(1)
            ReDim m_dpw(1)
            ReDim m_dd2(1)

            ' m_dke has two slots in each of its two dimensions.
            ReDim m_dke(1, 1)

            ReDim m_dkmx(1)
            ReDim m_dkmn(1)
            ReDim m_dAsn(1)

            ReDim m_dBd(1)
            ReDim m_dBp(1)
            ReDim m_dBn(1)

            ' Rows 0 to 20 match the row numbers stored in nKe and nKs. Rows up to 20 are read
            ' directly, and cases 0, 2 and 6 also read the next row, up to row 7.
            ReDim m_dMp(20, 1)
            ReDim m_dSp(20, 1)

            ReDim m_iMeg(1)
            ReDim m_iSeg(1)
            ReDim m_dMdeg(1)
            ReDim m_dSdeg(1)

            ' The first index covers the seven nKe groups, 0 to 6, that Set_GenkKju_H scans. The
            ' middle index of the envelope arrays allows at most seven entries per group.
            ReDim m_dmaxMddeg(6, 1)
            ReDim m_dmaxSddeg(6, 1)

            ReDim m_dMegex(6, 6, 1)
            ReDim m_dSegex(6, 6, 1)

            ReDim m_dGfmeg(6, 6, 1)
            ReDim m_dGfseg(6, 6, 1)

            ReDim m_dMueg(1)
            ReDim egMdMu(1)

            ReDim m_dVcdeg(1)
            ReDim m_dVsdeg(1)
            ReDim m_dVydeg(1)
            ReDim egVdVyd(1)

            ReDim m_dVwdeg(1)
            ReDim egVdVwd(1)

            ReDim m_iMsg(1)
            ReDim m_iSsg(1)
            ReDim m_dMdsg(1)
            ReDim m_dSdsg(1)

            ' The first index covers the four nKs groups, 0 to 3.
            ReDim m_dmaxMddsg(3, 1)
            ReDim m_dmaxSddsg(3, 1)
            ReDim m_dMsgex(3, 6, 1)
            ReDim m_dSsgex(3, 6, 1)

            ReDim m_dGfmsg(3, 6, 1)
            ReDim m_dGfssg(3, 6, 1)

            ReDim m_dkk(1)
            ReDim m_djj(1)
            ReDim m_dwlim(1)
            ReDim m_dCj(1)
            ReDim m_dcf(1)
            ReDim k1(1)
            ReDim k2(1)
            ReDim k3(1)

            ReDim m_dSgse(1)
            ReDim m_dwdsg(1)
            ReDim m_dVcdsg(1)
            ReDim m_dSgwds(1)

            ReDim m_dVedsg(1)
            ReDim m_dGfesg(1)

            ' Zeroes the per-side results again. A fresh ReDim already holds zeros, so this only
            ' restates that start value.
            For i As Integer = 0 To 1

                m_ddy(i) = 0
                m_dAs(i) = 0
                m_dpw(i) = 0
                m_dAsn(i) = 0
                m_dBd(i) = 0
                m_dBp(i) = 0
                m_dBn(i) = 0

                m_dMueg(i) = 0
                egMdMu(i) = 0
                m_dVcdeg(i) = 0
                m_dVsdeg(i) = 0
                m_dVydeg(i) = 0
                egVdVyd(i) = 0

                m_dVwdeg(i) = 0
                egVdVwd(i) = 0

                m_dVedsg(i) = 0

                m_dGfesg(i) = 0

            Next

            ' HRG is reset together with the rest of the structure.
            HRG.Init()

            ReDim m_dSgc(1)
            ReDim m_dSgs(1)
            ReDim m_dSgca(1)
            ReDim m_dSgsa(1)
            ReDim m_dTul(1)
            ReDim m_dAws(1)
            ReDim m_dSdck(1)
            ReDim m_dSdsk(1)
            ReDim m_dSGsh(1)

        End Sub

        ''' <summary>
        ''' Keeps, per group entry and per side, the moment and shear of largest magnitude. It only
        ''' replaces a stored value when a larger one appears, so stored results build up across
        ''' calls until Init clears them.
        ''' </summary>
        Public Sub Set_GenkKju_H()
            Dim i As Integer
            Dim k As Integer
            Dim cnt1 As Integer
            Dim cnt2 As Integer
            Dim kei As Integer

            ' Column 10 of nKe holds how many entries a group has. That count must not exceed 7,
            ' because m_dMegex only has slots 0 to 6 in its middle index.
            For cnt1 = 0 To 6

                For cnt2 = 0 To nKe(cnt1, 10) - 1

                    ' kei is a row number of m_dMp and m_dSp. Values not listed in the cases
                    ' below, such as 1, 3 or 7, are skipped.
                    kei = nKe(cnt1, cnt2)

                    Select Case kei
                        ' These rows come in pairs, so rows kei and kei+1 are both checked. For
                        ' example, with m_dMp(2,0)=30 and m_dMp(3,0)=45 and a zeroed slot, the
                        ' slot becomes 30 and then 45.
                        Case 0, 2, 6

                            For i = 0 To 1

                                For k = 0 To 1

                                    ' (-1)^k is 1 for k=0 and -1 for k=1. Slot 0 therefore only
                                    ' takes positive values and slot 1 only negative ones, each
                                    ' keeping the larger magnitude. Ties keep the earlier value.
                                    If Math.Abs(m_dMegex(cnt1, cnt2, k)) < Math.Abs(m_dMp(nKe(cnt1, cnt2) + i, k)) And m_dMp(nKe(cnt1, cnt2) + i, k) * ((-1) ^ k) > 0 Then
                                        m_dMegex(cnt1, cnt2, k) = m_dMp(nKe(cnt1, cnt2) + i, k)
                                    End If

                                    If Math.Abs(m_dSegex(cnt1, cnt2, k)) < Math.Abs(m_dSp(nKe(cnt1, cnt2) + i, k)) And m_dSp(nKe(cnt1, cnt2) + i, k) * ((-1) ^ k) > 0 Then
                                        m_dSegex(cnt1, cnt2, k) = m_dSp(nKe(cnt1, cnt2) + i, k)
                                    End If

                                Next

                            Next

                        ' Here a single row is checked with the same sign rule as above.
                        Case 4, 5, 8, 9, 10
                            For k = 0 To 1

                                If Math.Abs(m_dMegex(cnt1, cnt2, k)) < Math.Abs(m_dMp(nKe(cnt1, cnt2), k)) And m_dMp(nKe(cnt1, cnt2), k) * ((-1) ^ k) > 0 Then
                                    m_dMegex(cnt1, cnt2, k) = m_dMp(nKe(cnt1, cnt2), k)
                                End If

                                If Math.Abs(m_dSegex(cnt1, cnt2, k)) < Math.Abs(m_dSp(nKe(cnt1, cnt2), k)) And m_dSp(nKe(cnt1, cnt2), k) * ((-1) ^ k) > 0 Then
                                    m_dSegex(cnt1, cnt2, k) = m_dSp(nKe(cnt1, cnt2), k)
                                End If

                            Next

                            ' If one side found nothing, it borrows the other side's signed value.
                            ' For example, slot 0 at 0 and slot 1 at -40 gives -40 in both slots.
                            If m_dMegex(cnt1, cnt2, 0) = 0 Then
                                m_dMegex(cnt1, cnt2, 0) = m_dMegex(cnt1, cnt2, 1)
                            ElseIf m_dMegex(cnt1, cnt2, 1) = 0 Then
                                m_dMegex(cnt1, cnt2, 1) = m_dMegex(cnt1, cnt2, 0)
                            End If
                            If m_dSegex(cnt1, cnt2, 0) = 0 Then
                                m_dSegex(cnt1, cnt2, 0) = m_dSegex(cnt1, cnt2, 1)
                            ElseIf m_dSegex(cnt1, cnt2, 1) = 0 Then
                                m_dSegex(cnt1, cnt2, 1) = m_dSegex(cnt1, cnt2, 0)
                            End If

                        ' Single row with the sign rule, but no borrowing between sides.
                        Case 11, 12
                            For k = 0 To 1

                                If Math.Abs(m_dMegex(cnt1, cnt2, k)) < Math.Abs(m_dMp(nKe(cnt1, cnt2), k)) And m_dMp(nKe(cnt1, cnt2), k) * ((-1) ^ k) > 0 Then
                                    m_dMegex(cnt1, cnt2, k) = m_dMp(nKe(cnt1, cnt2), k)
                                End If

                                If Math.Abs(m_dSegex(cnt1, cnt2, k)) < Math.Abs(m_dSp(nKe(cnt1, cnt2), k)) And m_dSp(nKe(cnt1, cnt2), k) * ((-1) ^ k) > 0 Then
                                    m_dSegex(cnt1, cnt2, k) = m_dSp(nKe(cnt1, cnt2), k)
                                End If

                            Next

                        ' Handled the same way as 11 and 12 in this loop.
                        Case 13, 14, 15, 16

                            For k = 0 To 1

                                If Math.Abs(m_dMegex(cnt1, cnt2, k)) < Math.Abs(m_dMp(nKe(cnt1, cnt2), k)) And m_dMp(nKe(cnt1, cnt2), k) * ((-1) ^ k) > 0 Then
                                    m_dMegex(cnt1, cnt2, k) = m_dMp(nKe(cnt1, cnt2), k)
                                End If

                                If Math.Abs(m_dSegex(cnt1, cnt2, k)) < Math.Abs(m_dSp(nKe(cnt1, cnt2), k)) And m_dSp(nKe(cnt1, cnt2), k) * ((-1) ^ k) > 0 Then
                                    m_dSegex(cnt1, cnt2, k) = m_dSp(nKe(cnt1, cnt2), k)
                                End If

                            Next

                        ' No sign test here, so either slot may hold a value of either sign. Only
                        ' the magnitude decides.
                        Case 17, 18, 19, 20
                            For k = 0 To 1
                                If Math.Abs(m_dMegex(cnt1, cnt2, k)) < Math.Abs(m_dMp(nKe(cnt1, cnt2), k)) Then
                                    m_dMegex(cnt1, cnt2, k) = m_dMp(nKe(cnt1, cnt2), k)
                                End If

                                If Math.Abs(m_dSegex(cnt1, cnt2, k)) < Math.Abs(m_dSp(nKe(cnt1, cnt2), k)) Then
                                    m_dSegex(cnt1, cnt2, k) = m_dSp(nKe(cnt1, cnt2), k)
                                End If
                            Next
                    End Select
                Next
            Next

            ' Same scan for the four nKs groups into m_dMsgex and m_dSsgex. The count in nKs
            ' column 10 must also not exceed 7.
            For cnt1 = 0 To 3

                For cnt2 = 0 To nKs(cnt1, 10) - 1

                    kei = nKs(cnt1, cnt2)

                    Select Case kei
                        Case 0, 2, 6

                            For i = 0 To 1

                                For k = 0 To 1

                                    If Math.Abs(m_dMsgex(cnt1, cnt2, k)) < Math.Abs(m_dMp(nKs(cnt1, cnt2) + i, k)) And m_dMp(nKs(cnt1, cnt2) + i, k) * ((-1) ^ k) > 0 Then
                                        m_dMsgex(cnt1, cnt2, k) = m_dMp(nKs(cnt1, cnt2) + i, k)
                                    End If

                                    If Math.Abs(m_dSsgex(cnt1, cnt2, k)) < Math.Abs(m_dSp(nKs(cnt1, cnt2) + i, k)) And m_dSp(nKs(cnt1, cnt2) + i, k) * ((-1) ^ k) > 0 Then
                                        m_dSsgex(cnt1, cnt2, k) = m_dSp(nKs(cnt1, cnt2) + i, k)
                                    End If

                                Next

                            Next

                        ' Unlike the nKe loop, rows 11 and 12 also borrow between sides when one
                        ' side is still zero.
                        Case 4, 5, 8, 9, 10, 11, 12
                            For k = 0 To 1

                                If Math.Abs(m_dMsgex(cnt1, cnt2, k)) < Math.Abs(m_dMp(nKs(cnt1, cnt2), k)) And m_dMp(nKs(cnt1, cnt2), k) * ((-1) ^ k) > 0 Then
                                    m_dMsgex(cnt1, cnt2, k) = m_dMp(nKs(cnt1, cnt2), k)
                                End If

                                If Math.Abs(m_dSsgex(cnt1, cnt2, k)) < Math.Abs(m_dSp(nKs(cnt1, cnt2), k)) And m_dSp(nKs(cnt1, cnt2), k) * ((-1) ^ k) > 0 Then
                                    m_dSsgex(cnt1, cnt2, k) = m_dSp(nKs(cnt1, cnt2), k)
                                End If

                            Next

                            ' If one side is still zero, it takes the other side's signed value.
                            If m_dMsgex(cnt1, cnt2, 0) = 0 Then
                                m_dMsgex(cnt1, cnt2, 0) = m_dMsgex(cnt1, cnt2, 1)
                            ElseIf m_dMsgex(cnt1, cnt2, 1) = 0 Then
                                m_dMsgex(cnt1, cnt2, 1) = m_dMsgex(cnt1, cnt2, 0)
                            End If
                            If m_dSsgex(cnt1, cnt2, 0) = 0 Then
                                m_dSsgex(cnt1, cnt2, 0) = m_dSsgex(cnt1, cnt2, 1)
                            ElseIf m_dSsgex(cnt1, cnt2, 1) = 0 Then
                                m_dSsgex(cnt1, cnt2, 1) = m_dSsgex(cnt1, cnt2, 0)
                            End If

                        ' Sign rule applies, with no borrowing between sides.
                        Case 13, 14, 15, 16
                            For k = 0 To 1

                                If Math.Abs(m_dMsgex(cnt1, cnt2, k)) < Math.Abs(m_dMp(nKs(cnt1, cnt2), k)) And m_dMp(nKs(cnt1, cnt2), k) * ((-1) ^ k) > 0 Then
                                    m_dMsgex(cnt1, cnt2, k) = m_dMp(nKs(cnt1, cnt2), k)
                                End If

                                If Math.Abs(m_dSsgex(cnt1, cnt2, k)) < Math.Abs(m_dSp(nKs(cnt1, cnt2), k)) And m_dSp(nKs(cnt1, cnt2), k) * ((-1) ^ k) > 0 Then
                                    m_dSsgex(cnt1, cnt2, k) = m_dSp(nKs(cnt1, cnt2), k)
                                End If

                            Next

                        ' Magnitude alone decides, so the sign of the stored value is not fixed
                        ' per slot.
                        Case 17, 18, 19, 20
                            For k = 0 To 1
                                If Math.Abs(m_dMsgex(cnt1, cnt2, k)) < Math.Abs(m_dMp(nKs(cnt1, cnt2), k)) Then
                                    m_dMsgex(cnt1, cnt2, k) = m_dMp(nKs(cnt1, cnt2), k)
                                End If

                                If Math.Abs(m_dSsgex(cnt1, cnt2, k)) < Math.Abs(m_dSp(nKs(cnt1, cnt2), k)) Then
                                    m_dSsgex(cnt1, cnt2, k) = m_dSp(nKs(cnt1, cnt2), k)
                                End If
                            Next
                    End Select
                Next
            Next
        End Sub

    End Structure

End Module
End Namespace

' Builds running envelopes from the rows of m_dMp and m_dSp: for each position listed in the nKe
' and nKs code tables, the rows picked by that position's code are merged so that side 0 keeps the
' largest positive value and side 1 the largest-magnitude negative one. The nKe pass fills
' m_dMegex and m_dSegex for seven groups. The nKs pass fills m_dMsgex and m_dSsgex for four
' groups, and also records code 0's absolute values in m_dVedsg. The code decides which rows are
' read, whether the sign is checked and whether an empty side is filled from the other. The HRG
' pairs are then copied into their own envelope arrays; nothing here allocates any array, so all
' must already be sized for the indices used.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Namespace GALDEREN_SI
Partial Module Cal_Hari

    Partial Structure JBP_Data
        ''' <summary>
        ''' Rows are indexed by the codes read from nKe and nKs (rows 0 through 16 can be read,
        ''' including the partner rows 2 and 4 used by codes 1 and 3), columns by side 0 and 1;
        ''' m_dSp uses the same layout.
        ''' </summary>
        Dim m_dMp(,) As Double '主筋配筋情報
        Dim m_dSp(,) As Double 'せん断補強筋配筋情報

        ''' <summary>
        ''' Indexed (group k of 0 to 6, position j in that group's code list, side i); side 0
        ''' collects positive values and side 1 negative ones, and m_dSegex shares this layout.
        ''' </summary>
        Dim m_dMegex(,,) As Double
        Dim m_dSegex(,,) As Double
        ''' <summary>
        ''' Same (group, position, side) layout as m_dMegex, filled by the nKs pass, so only groups
        ''' 0 to 3 are written; m_dSsgex mirrors it.
        ''' </summary>
        Dim m_dMsgex(,,) As Double
        Dim m_dSsgex(,,) As Double
        ''' <summary>
        ''' Receives the absolute values of m_dSp row 0 for sides 0 and 1, so it needs at least two
        ''' elements.
        ''' </summary>
        Dim m_dVedsg() As Double

        ''' <summary>
        ''' Its m_dMe and m_dSe 2x2 values are copied into m_dMgex and m_dSgex at the end of
        ''' Set_GenkKju_V.
        ''' </summary>
        Dim HRG As JBP_Data.jbp_Hr_Data
        ''' <summary>
        ''' Runs the nKe pass, the nKs pass and the HRG copy in that order. Each envelope entry is
        ''' compared against its current contents, so whatever the arrays already hold is the
        ''' starting point and no entry is lowered in magnitude; only the HRG arrays are
        ''' overwritten.
        ''' </summary>
        Public Sub Set_GenkKju_V()
            Dim i, j, k, k1 As Integer


            ' Column 10 of each nKe row holds how many codes the row lists from column 0 onward; a
            ' count of 0 skips the group.
            For k = 0 To 6 Step 1
                For j = 0 To nKe(k, 10) - 1
                    ' Codes 0, 7 and 8 are handled here and find no branch in the If chain below,
                    ' so each code is processed once; code 2 and any code outside 0 to 16 match
                    ' nothing and leave the entry unchanged.
                    Select Case nKe(k, j)
                        Case 0, 7, 8
                            For i = 0 To 1
                                ' (-1) ^ i is 1 for side 0 and -1 for side 1, so side 0 accepts
                                ' only positive candidates and side 1 only negative ones, and only
                                ' when larger in magnitude. Example: current (80, -90) with row
                                ' (100, -150) becomes (100, -150); row (-200, 50) changes nothing
                                ' because both signs mismatch.
                                If System.Math.Abs(m_dMegex(k, j, i)) < System.Math.Abs(m_dMp(nKe(k, j), i)) And m_dMp(nKe(k, j), i) * (-1) ^ i > 0 Then
                                    m_dMegex(k, j, i) = m_dMp(nKe(k, j), i)
                                End If
                                If System.Math.Abs(m_dSegex(k, j, i)) < System.Math.Abs(m_dSp(nKe(k, j), i)) And m_dSp(nKe(k, j), i) * (-1) ^ i > 0 Then
                                    m_dSegex(k, j, i) = m_dSp(nKe(k, j), i)
                                End If
                            Next i
                            ' A side still zero after merging takes the other side's value, sign
                            ' included: (0, -120) becomes (-120, -120). If both sides are zero
                            ' they stay zero, and the ElseIf means at most one side is copied.
                            If m_dMegex(k, j, 0) = 0 Then
                                m_dMegex(k, j, 0) = m_dMegex(k, j, 1)
                            ElseIf m_dMegex(k, j, 1) = 0 Then
                                m_dMegex(k, j, 1) = m_dMegex(k, j, 0)
                            End If
                            If m_dSegex(k, j, 0) = 0 Then
                                m_dSegex(k, j, 0) = m_dSegex(k, j, 1)
                            ElseIf m_dSegex(k, j, 1) = 0 Then
                                m_dSegex(k, j, 1) = m_dSegex(k, j, 0)
                            End If
                    End Select
                    ' Code 4 gets the same sign-checked merge and zero fill as codes 0, 7 and 8.
                    If (nKe(k, j) = 4) Then
                        For i = 0 To 1
                            If (System.Math.Abs(m_dMegex(k, j, i)) < System.Math.Abs(m_dMp(nKe(k, j), i))) And (m_dMp(nKe(k, j), i) * (-1) ^ i) > 0 Then
                                m_dMegex(k, j, i) = m_dMp(nKe(k, j), i)
                            End If
                            If (System.Math.Abs(m_dSegex(k, j, i)) < System.Math.Abs(m_dSp(nKe(k, j), i))) And (m_dSp(nKe(k, j), i) * (-1) ^ i) > 0 Then
                                m_dSegex(k, j, i) = m_dSp(nKe(k, j), i)
                            End If
                        Next i
                        If m_dMegex(k, j, 0) = 0 Then
                            m_dMegex(k, j, 0) = m_dMegex(k, j, 1)
                        ElseIf m_dMegex(k, j, 1) = 0 Then
                            m_dMegex(k, j, 1) = m_dMegex(k, j, 0)
                        End If
                        If m_dSegex(k, j, 0) = 0 Then
                            m_dSegex(k, j, 0) = m_dSegex(k, j, 1)
                        ElseIf m_dSegex(k, j, 1) = 0 Then
                            m_dSegex(k, j, 1) = m_dSegex(k, j, 0)
                        End If
                    ElseIf (nKe(k, j) = 1 Or nKe(k, j) = 3) Then
                        ' With column 8 at 0, the code's own row and the next row are both merged
                        ' into one entry: code 1 draws on rows 1 and 2, and code 3 on rows 3 and
                        ' 4. The larger qualifying magnitude from either row wins on each side.
                        If nKe(k, 8) = 0 Then '対称
                            For i = 0 To 1
                                For k1 = 0 To 1
                                    If ((System.Math.Abs(m_dMegex(k, j, k1)) < System.Math.Abs(m_dMp(nKe(k, j) + i, k1))) And (m_dMp(nKe(k, j) + i, k1) * (-1) ^ k1) > 0) Then
                                        m_dMegex(k, j, k1) = m_dMp(nKe(k, j) + i, k1)
                                    End If
                                    If ((System.Math.Abs(m_dSegex(k, j, k1)) < System.Math.Abs(m_dSp(nKe(k, j) + i, k1))) And (m_dSp(nKe(k, j) + i, k1) * (-1) ^ k1) > 0) Then
                                        m_dSegex(k, j, k1) = m_dSp(nKe(k, j) + i, k1)
                                    End If
                                Next k1
                            Next i
                            If m_dMegex(k, j, 0) = 0 Then
                                m_dMegex(k, j, 0) = m_dMegex(k, j, 1)
                            ElseIf m_dMegex(k, j, 1) = 0 Then
                                m_dMegex(k, j, 1) = m_dMegex(k, j, 0)
                            End If
                            If m_dSegex(k, j, 0) = 0 Then
                                m_dSegex(k, j, 0) = m_dSegex(k, j, 1)
                            ElseIf m_dSegex(k, j, 1) = 0 Then
                                m_dSegex(k, j, 1) = m_dSegex(k, j, 0)
                            End If
                        Else
                            ' Only the code's own row is read; i is fixed at 0 so the same
                            ' indexing as the two-row branch applies.
                            i = 0
                            For k1 = 0 To 1
                                If ((System.Math.Abs(m_dMegex(k, j, k1)) < System.Math.Abs(m_dMp(nKe(k, j) + i, k1))) And (m_dMp(nKe(k, j) + i, k1) * (-1) ^ k1) > 0) Then
                                    m_dMegex(k, j, k1) = m_dMp(nKe(k, j) + i, k1)
                                End If
                                If ((System.Math.Abs(m_dSegex(k, j, k1)) < System.Math.Abs(m_dSp(nKe(k, j) + i, k1))) And (m_dSp(nKe(k, j) + i, k1) * (-1) ^ k1) > 0) Then
                                    m_dSegex(k, j, k1) = m_dSp(nKe(k, j) + i, k1)
                                End If
                            Next k1
                            If m_dMegex(k, j, 0) = 0 Then
                                m_dMegex(k, j, 0) = m_dMegex(k, j, 1)
                            ElseIf m_dMegex(k, j, 1) = 0 Then
                                m_dMegex(k, j, 1) = m_dMegex(k, j, 0)
                            End If
                            If m_dSegex(k, j, 0) = 0 Then
                                m_dSegex(k, j, 0) = m_dSegex(k, j, 1)
                            ElseIf m_dSegex(k, j, 1) = 0 Then
                                m_dSegex(k, j, 1) = m_dSegex(k, j, 0)
                            End If
                        End If
                    ElseIf (nKe(k, j) = 5 Or nKe(k, j) = 6 Or (nKe(k, j) >= 9 And nKe(k, j) <= 12)) Then
                        ' Codes 5, 6 and 9 to 12 use the sign-checked merge with no zero fill, so
                        ' a side with no qualifying value keeps whatever it held, often 0.
                        For i = 0 To 1
                            If (System.Math.Abs(m_dMegex(k, j, i)) < System.Math.Abs(m_dMp(nKe(k, j), i))) And (m_dMp(nKe(k, j), i) * (-1) ^ i > 0) Then
                                m_dMegex(k, j, i) = m_dMp(nKe(k, j), i)
                            End If
                            If (System.Math.Abs(m_dSegex(k, j, i)) < System.Math.Abs(m_dSp(nKe(k, j), i))) And (m_dSp(nKe(k, j), i) * (-1) ^ i > 0) Then
                                m_dSegex(k, j, i) = m_dSp(nKe(k, j), i)
                            End If
                        Next i
                    ElseIf ((nKe(k, j) >= 13) And (nKe(k, j) <= 16)) Then
                        For i = 0 To 1
                            ' Codes 13 to 16 take any larger magnitude whatever its sign, so side
                            ' 0 can end up negative and side 1 positive; these codes get no zero
                            ' fill either.
                            If (System.Math.Abs(m_dMegex(k, j, i)) < System.Math.Abs(m_dMp(nKe(k, j), i))) Then
                                m_dMegex(k, j, i) = m_dMp(nKe(k, j), i)
                            End If
                            If (System.Math.Abs(m_dSegex(k, j, i)) < System.Math.Abs(m_dSp(nKe(k, j), i))) Then
                                m_dSegex(k, j, i) = m_dSp(nKe(k, j), i)
                            End If
                        Next i
                    End If
                Next
            Next
            ' Second pass over the four nKs groups, with the same count column 10, flag column 8
            ' and per-code rules, writing m_dMsgex and m_dSsgex.
            For k = 0 To 3 Step 1
                For j = 0 To nKs(k, 10) - 1
                    Select Case nKs(k, j)
                        Case 0, 7, 8
                            For i = 0 To 1
                                If System.Math.Abs(m_dMsgex(k, j, i)) < System.Math.Abs(m_dMp(nKs(k, j), i)) And m_dMp(nKs(k, j), i) * (-1) ^ i > 0 Then
                                    m_dMsgex(k, j, i) = m_dMp(nKs(k, j), i)
                                End If
                                If System.Math.Abs(m_dSsgex(k, j, i)) < System.Math.Abs(m_dSp(nKs(k, j), i)) And m_dSp(nKs(k, j), i) * (-1) ^ i > 0 Then
                                    m_dSsgex(k, j, i) = m_dSp(nKs(k, j), i)
                                End If
                            Next i
                            If m_dMsgex(k, j, 0) = 0 Then
                                m_dMsgex(k, j, 0) = m_dMsgex(k, j, 1)
                            ElseIf m_dMsgex(k, j, 1) = 0 Then
                                m_dMsgex(k, j, 1) = m_dMsgex(k, j, 0)
                            End If
                            If m_dSsgex(k, j, 0) = 0 Then
                                m_dSsgex(k, j, 0) = m_dSsgex(k, j, 1)
                            ElseIf m_dSsgex(k, j, 1) = 0 Then
                                m_dSsgex(k, j, 1) = m_dSsgex(k, j, 0)
                            End If
                            ' Only in this pass does code 0 also set m_dVedsg. Every occurrence
                            ' reads the same row 0, so repeated hits give the same result.
                            ' m_dVedsg keeps its previous contents if no nKs group lists code 0.
                            If nKs(k, j) = 0 Then
                                For i = 0 To 1
                                    m_dVedsg(i) = Math.Abs(m_dSp(nKs(k, j), i))
                                Next
                            End If
                    End Select

                    ' Code 4 repeats the sign-checked merge and zero fill of codes 0, 7 and 8, as
                    ' in the nKe pass.
                    If (nKs(k, j) = 4) Then
                        For i = 0 To 1
                            If (System.Math.Abs(m_dMsgex(k, j, i)) < System.Math.Abs(m_dMp(nKs(k, j), i))) And (m_dMp(nKs(k, j), i) * (-1) ^ i > 0) Then
                                m_dMsgex(k, j, i) = m_dMp(nKs(k, j), i)
                            End If
                            If (System.Math.Abs(m_dSsgex(k, j, i)) < System.Math.Abs(m_dSp(nKs(k, j), i))) And (m_dSp(nKs(k, j), i) * (-1) ^ i > 0) Then
                                m_dSsgex(k, j, i) = m_dSp(nKs(k, j), i)
                            End If
                        Next i
                        If m_dMsgex(k, j, 0) = 0 Then
                            m_dMsgex(k, j, 0) = m_dMsgex(k, j, 1)
                        ElseIf m_dMsgex(k, j, 1) = 0 Then
                            m_dMsgex(k, j, 1) = m_dMsgex(k, j, 0)
                        End If
                        If m_dSsgex(k, j, 0) = 0 Then
                            m_dSsgex(k, j, 0) = m_dSsgex(k, j, 1)
                        ElseIf m_dSsgex(k, j, 1) = 0 Then
                            m_dSsgex(k, j, 1) = m_dSsgex(k, j, 0)
                        End If
                    ElseIf (nKs(k, j) = 1 Or nKs(k, j) = 3) Then
                        ' Same two-row rule as the nKe pass, driven here by nKs column 8.
                        If nKs(k, 8) = 0 Then '対称
                            For i = 0 To 1
                                For k1 = 0 To 1
                                    If ((System.Math.Abs(m_dMsgex(k, j, k1)) < System.Math.Abs(m_dMp(nKs(k, j) + i, k1))) And (m_dMp(nKs(k, j) + i, k1) * (-1) ^ k1) > 0) Then
                                        m_dMsgex(k, j, k1) = m_dMp(nKs(k, j) + i, k1)
                                    End If
                                    If ((System.Math.Abs(m_dSsgex(k, j, k1)) < System.Math.Abs(m_dSp(nKs(k, j) + i, k1))) And (m_dSp(nKs(k, j) + i, k1) * (-1) ^ k1) > 0) Then
                                        m_dSsgex(k, j, k1) = m_dSp(nKs(k, j) + i, k1)
                                    End If
                                Next k1
                            Next i
                            If m_dMsgex(k, j, 0) = 0 Then
                                m_dMsgex(k, j, 0) = m_dMsgex(k, j, 1)
                            ElseIf m_dMsgex(k, j, 1) = 0 Then
                                m_dMsgex(k, j, 1) = m_dMsgex(k, j, 0)
                            End If
                            If m_dSsgex(k, j, 0) = 0 Then
                                m_dSsgex(k, j, 0) = m_dSsgex(k, j, 1)
                            ElseIf m_dSsgex(k, j, 1) = 0 Then
                                m_dSsgex(k, j, 1) = m_dSsgex(k, j, 0)
                            End If
                        Else
                            ' Single-row case: i stays 0 so only row nKs(k,j) is merged.
                            i = 0
                            For k1 = 0 To 1
                                If ((System.Math.Abs(m_dMsgex(k, j, k1)) < System.Math.Abs(m_dMp(nKs(k, j) + i, k1))) And (m_dMp(nKs(k, j) + i, k1) * (-1) ^ k1) > 0) Then
                                    m_dMsgex(k, j, k1) = m_dMp(nKs(k, j) + i, k1)
                                End If
                                If ((System.Math.Abs(m_dSsgex(k, j, k1)) < System.Math.Abs(m_dSp(nKs(k, j) + i, k1))) And (m_dSp(nKs(k, j) + i, k1) * (-1) ^ k1) > 0) Then
                                    m_dSsgex(k, j, k1) = m_dSp(nKs(k, j) + i, k1)
                                End If
                            Next k1
                            If m_dMsgex(k, j, 0) = 0 Then
                                m_dMsgex(k, j, 0) = m_dMsgex(k, j, 1)
                            ElseIf m_dMsgex(k, j, 1) = 0 Then
                                m_dMsgex(k, j, 1) = m_dMsgex(k, j, 0)
                            End If
                            If m_dSsgex(k, j, 0) = 0 Then
                                m_dSsgex(k, j, 0) = m_dSsgex(k, j, 1)
                            ElseIf m_dSsgex(k, j, 1) = 0 Then
                                m_dSsgex(k, j, 1) = m_dSsgex(k, j, 0)
                            End If
                        End If
                    ElseIf (nKs(k, j) = 5 Or nKs(k, j) = 6 Or (nKs(k, j) >= 9 And nKs(k, j) <= 12)) Then
                        For i = 0 To 1
                            If (System.Math.Abs(m_dMsgex(k, j, i)) < System.Math.Abs(m_dMp(nKs(k, j), i))) And (m_dMp(nKs(k, j), i) * (-1) ^ i > 0) Then
                                m_dMsgex(k, j, i) = m_dMp(nKs(k, j), i)
                            End If
                            If (System.Math.Abs(m_dSsgex(k, j, i)) < System.Math.Abs(m_dSp(nKs(k, j), i))) And (m_dSp(nKs(k, j), i) * (-1) ^ i > 0) Then
                                m_dSsgex(k, j, i) = m_dSp(nKs(k, j), i)
                            End If
                        Next i
                    ElseIf (nKs(k, j) >= 13 And nKs(k, j) <= 16) Then
                        ' As in the first pass, codes 13 to 16 skip the sign check and the zero
                        ' fill.
                        For i = 0 To 1
                            If (System.Math.Abs(m_dMsgex(k, j, i)) < System.Math.Abs(m_dMp(nKs(k, j), i))) Then
                                m_dMsgex(k, j, i) = m_dMp(nKs(k, j), i)
                            End If
                            If (System.Math.Abs(m_dSsgex(k, j, i)) < System.Math.Abs(m_dSp(nKs(k, j), i))) Then
                                m_dSsgex(k, j, i) = m_dSp(nKs(k, j), i)
                            End If
                        Next i
                    End If
                Next j
            Next k
            ' The HRG values are copied outright rather than compared, so earlier contents of
            ' m_dMgex and m_dSgex for rows j = 0 and 1 are discarded.
            For j = 0 To 1
                For i = 0 To 1
                    HRG.m_dMgex(j, i) = HRG.m_dMe(j, i)
                    HRG.m_dSgex(j, i) = HRG.m_dSe(j, i)
                Next i
                ' The same one-sided zero fill, applied after the copy: a zero side takes the
                ' other side's value, sign included.
                If HRG.m_dMgex(j, 0) = 0 Then
                    HRG.m_dMgex(j, 0) = HRG.m_dMgex(j, 1)
                ElseIf HRG.m_dMgex(j, 1) = 0 Then
                    HRG.m_dMgex(j, 1) = HRG.m_dMgex(j, 0)
                End If
                If HRG.m_dSgex(j, 0) = 0 Then
                    HRG.m_dSgex(j, 0) = HRG.m_dSgex(j, 1)
                ElseIf HRG.m_dSgex(j, 1) = 0 Then
                    HRG.m_dSgex(j, 1) = HRG.m_dSgex(j, 0)
                End If
            Next j
        End Sub
    End Structure

End Module
End Namespace

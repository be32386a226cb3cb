' Writes one block of a formatted print text for beam design forces to an open file number through
' PrintLine, showing bending moment when p is 0 and shear otherwise. Output comes in a fixed
' order: an ultimate-state table driven by the module arrays nKe and pKe, then a serviceability
' table driven by nKs and pKs. Each table opens with a "$R" row count, computed in a first pass
' over the same cases before any of that table's rows are written. For each active case the
' routine lists load names from KMj, then, for each sign whose design value is nonzero, the load
' factors and component values from the JBP_Data arrays, the design value, and a mark when that
' value governs. When Clj.Sw_Set_PVal is nonzero, ultimate rows also show the value multiplied by
' the γb and γi coefficients from Gnk, and a legend of those coefficients follows the table.
Option Strict Off
Option Explicit On
Imports System
Namespace GALDEREN_SI
Partial Module AEC_Print

#Region "HRコマンド用関数(KMWS)"
    '-----------------------------------------------------------------------
    '    インプレスと鉄コン用のテキストを出力
    '                                      '06.10.05
    '-----------------------------------------------------------------------
    '   引き数  :    (I) Jbp       JBP_DATA                設計断面力
    '           :    (I) p         INTEGER                 0=M ,  1=S
    '           :    (I) fp        INTEGER                 ファイルポインタ
    '           :    (I) GALDEREN     GALDEREN_data                   各種データ
    '   備考    :
    '-----------------------------------------------------------------------
    Private Sub mkp_Hr_bp_KMWS_Genk2(ByVal jbp As Cal_Hari.JBP_Data, ByVal p As Integer, ByVal fp As Integer, ByVal GALDEREN As Include.GALDEREN_data)
        Dim i            As Integer
        Dim j            As Integer
        Dim k            As Integer
        Dim l            As Integer
        Dim m            As Integer
        Dim ss           As String
        Dim ganmaB       As Double
        Dim ganmaI       As Double
        Dim nSw_Gnk      As Integer

        Dim nSw_fc       As Integer

        ' Slots 0 to 3 stand for the persistent, seismic, berthing and towing conditions in that
        ' order. The counting pass sets them, and the legend after the ultimate table reads them
        ' back, so the legend lists only conditions that occur in some active case.
        Dim IMPflg(3) As Integer '1：PVal明細出力フラグ 1=する

        For i = 0 To 3
            IMPflg(3) = 0
        Next i

        '///////// 終局（照査時に用いる部分係数の値は各ケース毎に異なる）

        k = 4

        ' The counting pass adds one row per active case (nKe(i, 10) > 0) and two rows per sign
        ' with a nonzero design value, on top of a base of 4. For example, with two active cases,
        ' where the first has both signs nonzero and the second only the positive one, k = 4 + 1 +
        ' 2 + 2 + 1 + 2 = 12.
        For i = 0 To 6
            If nKe(i, 10) > 0 Then
                k = k + 1
                If p = 0 Then
                    For j = 0 To 1
                        If jbp.m_dmaxMddeg(i, j) <> 0 Then
                            k = k + 2
                        End If
                    Next j
                Else
                    For j = 0 To 1
                        If jbp.m_dmaxSddeg(i, j) <> 0 Then
                            k = k + 2
                        End If
                    Next j
                End If

                ' Conditions are tested in a fixed order: persistent when columns 8 and 9 are both
                ' 0, then seismic when column 8 is 1, then berthing or towing when column 9 is 1
                ' or 2. A case that matches none of these sets no flag.
                If GALDEREN.Clj.Sw_Set_PVal <> 0 Then

                    If nKe(i, 8) = 0 And nKe(i, 9) = 0 Then        '永続状態
                        IMPflg(0) = 1
                    ElseIf nKe(i, 8) = 1 Then                       '地震時
                        IMPflg(1) = 1
                    ElseIf nKe(i, 9) = 1 Then                       '接岸時
                        IMPflg(2) = 1
                    ElseIf nKe(i, 9) = 2 Then                       '牽引時
                        IMPflg(3) = 1
                    End If
                End If

            End If
        Next i

        ' The legend adds one row per flagged condition plus 2. In the example above, if both
        ' cases are persistent, the count becomes 12 + 1 + 2 = 15.
        If GALDEREN.Clj.Sw_Set_PVal <> 0 Then
            For i = 0 To 3
                If IMPflg(i) <> 0 Then
                    k = k + 1
                End If
            Next i
            k = k + 2
        End If

        ' The row count is written first, followed by the title and column-header templates.
        ss = "$R  " & CStr(k)
        PrintLine(fp, ss)
        ss = "$0  BLANK01.PFM"
        PrintLine(fp, ss)
        ' This reads the module-level GALDERENData rather than the GALDEREN argument, and it changes only
        ' the title text.
        If GALDERENData.khn.Sw_Sekkei = 2 Then       '---   '03/11/17
            ss = "00  安全性(断面破壊)"  '03/08/28
        Else
            ss = "00  終局限界状態"      '03/08/22
        End If
        PrintLine(fp, ss)
        ss = "$0  GALDEREN_HRP63.PFM"
        PrintLine(fp, ss)
        ' The unit label follows p: kN・m for moment and kN for shear. The same p also picks the M
        ' or S arrays further down.
        If p = 0 Then
            ss = "10  M (kN・m)"    '03/08/22
        Else

            ss = "10  S ( kN ) "
        End If
        PrintLine(fp, ss)
        ' k is reused here as the printed case number. It also advances for inactive slots, so the
        ' number shown is always the slot index plus one. For example, if slot 0 is inactive and
        ' slot 1 is active, the first case printed is "case-2".
        k = 0
        For i = 0 To 6
            If nKe(i, 10) > 0 Then
                ss = "$0  GALDEREN_HRP64.PFM"
                PrintLine(fp, ss)
                ss = "00  " & "case" & "-" & CStr(k + 1)
                PrintLine(fp, ss)
                k = k + 1
                l = 0
                ' l counts only the entries with pKe(i, j) >= 0, so the name lines get consecutive
                ' codes 10, 11, 12 and so on. The value lines below use the slot index m instead.
                For j = 0 To 7
                    If pKe(i, j) >= 0 Then
                        ss = CStr(10 + l) & "  " & KMj(pKe(i, j))
                        PrintLine(fp, ss)
                        l = l + 1
                    End If
                Next j


                ' nSw_Gnk is reset for each case and set after the first sign is printed. This
                ' writes the condition label "41" at most once per case, even when both signs are
                ' printed.
                nSw_Gnk = 0

                If p = 0 Then

                    ' j = 0 is the positive sign and j = 1 the negative one. nSw_fc maps them in
                    ' reverse onto the index of the overall value m_dMdeg: j = 0 uses index 1 and
                    ' j = 1 uses index 0.
                    For j = 0 To 1
                        'ori parity=0 odd=1 nonflg=0
                        If j = 0 Then
                            nSw_fc = 1
                        Else
                            nSw_fc = 0
                        End If


                        ' A sign is skipped when its design value is exactly zero. The counting
                        ' pass used the same test, so the rows written agree with the "$R" count.
                        If jbp.m_dmaxMddeg(i, j) <> 0 Then
                            ss = "$0  GALDEREN_HRP65.PFM"
                            PrintLine(fp, ss)
                            If j = 0 Then
                                ss = "00  +"
                                PrintLine(fp, ss)
                            Else
                                ss = "00  -"
                                PrintLine(fp, ss)
                            End If


                            ' Without PVal both factors are 1.0, and the factored line "21" is not
                            ' written at all. With PVal, GanmaB uses row 0 for moment, with column
                            ' 1 for seismic and column 0 otherwise. GanmaI uses index 0 for
                            ' persistent, 1 for seismic, 3 for berthing and 2 for towing. If no
                            ' condition matches, both factors keep their earlier values and no
                            ' label is written.
                            If GALDEREN.Clj.Sw_Set_PVal = 0 Then
                                ganmaB = 1.0#
                                ganmaI = 1.0#
                            Else
                                If nKe(i, 8) = 0 And nKe(i, 9) = 0 Then         '永続状態
                                    ganmaB = GALDEREN.Gnk.GanmaB(0, 0)
                                    ganmaI = GALDEREN.Gnk.GanmaI(0)
                                    If nSw_Gnk = 0 Then
                                        ss = "41  永続"      '03/08/22
                                        PrintLine(fp, ss)
                                    End If
                                ElseIf nKe(i, 8) = 1 Then                       '地震時
                                    ganmaB = GALDEREN.Gnk.GanmaB(0, 1)
                                    ganmaI = GALDEREN.Gnk.GanmaI(1)
                                    If nSw_Gnk = 0 Then
                                        ss = "41  地震"      '03/08/22
                                        PrintLine(fp, ss)
                                    End If
                                ElseIf nKe(i, 9) = 1 Then                       '接岸時
                                    ganmaB = GALDEREN.Gnk.GanmaB(0, 0)
                                    ganmaI = GALDEREN.Gnk.GanmaI(3)
                                    If nSw_Gnk = 0 Then
                                        ss = "41  接岸"     '03/08/22
                                        PrintLine(fp, ss)
                                    End If
                                ElseIf nKe(i, 9) = 2 Then                       '牽引時
                                    ganmaB = GALDEREN.Gnk.GanmaB(0, 0)
                                    ganmaI = GALDEREN.Gnk.GanmaI(2)
                                    If nSw_Gnk = 0 Then
                                        ss = "41  牽引"      '03/08/22
                                        PrintLine(fp, ss)
                                    End If
                                End If

                                ' Setting the flag here, after the first printed sign, stops the
                                ' negative sign from repeating the label.
                                If nSw_Gnk = 0 Then
                                    nSw_Gnk = nSw_Gnk + 1
                                End If

                            End If

                            ' For each load slot m with nKe(i, m) >= 0, the factor is written at
                            ' code 10+m in format "0.00" and the component value at code 30+m.
                            ' Because the codes follow m, a skipped slot leaves a gap in them.
                            For m = 0 To 7
                                If nKe(i, m) >= 0 Then
                                    ss = CStr(10 + m) & "  " & StrTool.ValToStr(jbp.m_dGfmeg(i, m, j), "0.00", 4)
                                    PrintLine(fp, ss)
                                    ss = CStr(30 + m) & "  " & StrTool.ValToStr(jbp.m_dMegex(i, m, j), "##0.000", 8)
                                    PrintLine(fp, ss)
                                End If
                            Next m
                            ' Code 20 holds this case's design value for the sign.
                            ss = "20  " & StrTool.ValToStr(jbp.m_dmaxMddeg(i, j), "###0.000", 10)
                            PrintLine(fp, ss)
                            If GALDEREN.Clj.Sw_Set_PVal <> 0 Then
                                ' The factored value is the design value times both coefficients.
                                ' For example, 100.000 × 1.10 × 1.20 gives "(132.000)".
                                ss = "21" & "  " & "(" & StrTool.ValToStr(jbp.m_dmaxMddeg(i, j) * ganmaB * ganmaI, "###0.000", 9) & ")"
                                PrintLine(fp, ss)
                            End If
                            ' Absolute values are compared with a tolerance of 1e-6, so the sign
                            ' and tiny rounding differences are ignored. For example, 250.0000004
                            ' against -250 is marked. More than one case can carry the mark if
                            ' several reach the same value.
                            If Math.Abs(Math.Abs(jbp.m_dmaxMddeg(i, j)) - Math.Abs(jbp.m_dMdeg(nSw_fc))) < 0.000001 Then
                                If j = 0 Then
                                    ss = "40  * max"
                                    PrintLine(fp, ss)
                                Else
                                    ss = "40  * min"
                                    PrintLine(fp, ss)
                                End If
                            End If
                        End If
                    Next j
                Else

                    ' The shear branch mirrors the moment branch. It reads the S arrays and uses
                    ' row 1 of GanmaB for the coefficients.
                    For j = 0 To 1
                        'ori parity=0 odd=1 nonflg=0
                        If j = 0 Then
                            nSw_fc = 1
                        Else
                            nSw_fc = 0
                        End If

                        If jbp.m_dmaxSddeg(i, j) <> 0 Then

                            ss = "$0  GALDEREN_HRP65.PFM"
                            PrintLine(fp, ss)

                            If j = 0 Then
                                ss = "00  +"
                                PrintLine(fp, ss)
                            Else
                                ss = "00  -"
                                PrintLine(fp, ss)
                            End If
                            If GALDEREN.Clj.Sw_Set_PVal = 0 Then
                                ganmaB = 1.0#
                                ganmaI = 1.0#
                            Else
                                If nKe(i, 8) = 0 And nKe(i, 9) = 0 Then         '永続状態
                                    ganmaB = GALDEREN.Gnk.GanmaB(1, 0)
                                    ganmaI = GALDEREN.Gnk.GanmaI(0)
                                    If nSw_Gnk = 0 Then
                                        ss = "41  永続"      '03/08/22
                                        PrintLine(fp, ss)
                                    End If
                                ElseIf nKe(i, 8) = 1 Then                       '地震時
                                    ganmaB = GALDEREN.Gnk.GanmaB(1, 1)
                                    ganmaI = GALDEREN.Gnk.GanmaI(1)
                                    If nSw_Gnk = 0 Then
                                        ss = "41  地震"      '03/08/22
                                        PrintLine(fp, ss)
                                    End If
                                ElseIf nKe(i, 9) = 1 Then                       '接岸時
                                    ganmaB = GALDEREN.Gnk.GanmaB(1, 0)
                                    ganmaI = GALDEREN.Gnk.GanmaI(3)
                                    If nSw_Gnk = 0 Then
                                        ss = "41  接岸"     '03/08/22
                                        PrintLine(fp, ss)
                                    End If
                                ElseIf nKe(i, 9) = 2 Then                       '牽引時
                                    ganmaB = GALDEREN.Gnk.GanmaB(1, 0)
                                    ganmaI = GALDEREN.Gnk.GanmaI(2)
                                    If nSw_Gnk = 0 Then
                                        ss = "41  牽引"      '03/08/22
                                        PrintLine(fp, ss)
                                    End If
                                End If
                                If nSw_Gnk = 0 Then
                                    nSw_Gnk = nSw_Gnk + 1
                                End If
                            End If

                            For m = 0 To 7
                                If nKe(i, m) >= 0 Then
                                    ss = CStr(10 + m) & "  " & StrTool.ValToStr(jbp.m_dGfseg(i, m, j), "0.00", 4)
                                    PrintLine(fp, ss)
                                    ss = CStr(30 + m) & "  " & StrTool.ValToStr(jbp.m_dSegex(i, m, j), "##0.000", 8)
                                    PrintLine(fp, ss)
                                End If
                            Next m
                            ss = "20  " & StrTool.ValToStr(jbp.m_dmaxSddeg(i, j), "###0.000", 10)
                            PrintLine(fp, ss)
                            If GALDEREN.Clj.Sw_Set_PVal <> 0 Then
                                ss = "21" & "  " & "(" & StrTool.ValToStr(jbp.m_dmaxSddeg(i, j) * ganmaB * ganmaI, "###0.000", 9) & ")"
                                PrintLine(fp, ss)
                            End If
                            ' The governing mark for shear compares against m_dSdeg, using the
                            ' same reversed index nSw_fc.
                            If Math.Abs(Math.Abs(jbp.m_dmaxSddeg(i, j)) - Math.Abs(jbp.m_dSdeg(nSw_fc))) < 0.000001 Then
                                If j = 0 Then
                                    ss = "40  * max"
                                    PrintLine(fp, ss)
                                Else
                                    ss = "40  * min"
                                    PrintLine(fp, ss)
                                End If
                            End If

                        End If
                    Next j
                End If
            Else
                k = k + 1
            End If
        Next i
        ' This closes the ultimate table, whether or not any case was active.
        ss = "$0  BLANK02.PFM"
        PrintLine(fp, ss)

        '.... PVal 明細 '06.10.05
        If GALDEREN.Clj.Sw_Set_PVal <> 0 Then

            ' The note explains that the comparison uses forces multiplied by the coefficients. A
            ' blank-template row and one line follow for each condition flagged in the counting
            ' pass.
            ss = "00    ※ 各条件での構造物係数と部材係数を断面力にかけた値で比較を行っています"
            PrintLine(fp, ss)

            For i = 0 To 3

                'PVal＝１ならば出力
                If IMPflg(i) <> 0 Then

                    ss = "$0  BLANK01.PFM"
                    PrintLine(fp, ss)

                    ' Here the GanmaB row is p itself, which gives the same coefficients as the
                    ' literal 0 and 1 used in the moment and shear tables. GanmaI keeps the same
                    ' mapping, so berthing reads index 3 and towing index 2.
                    Select Case i
                        Case 0  '永続状態
                            ganmaB = GALDEREN.Gnk.GanmaB(p, 0)
                            ganmaI = GALDEREN.Gnk.GanmaI(0)
                            ss = "00        永続"
                        Case 1  '地震時
                            ganmaB = GALDEREN.Gnk.GanmaB(p, 1)
                            ganmaI = GALDEREN.Gnk.GanmaI(1)
                            ss = "00        地震"
                        Case 2  '接岸時
                            ganmaB = GALDEREN.Gnk.GanmaB(p, 0)
                            ganmaI = GALDEREN.Gnk.GanmaI(3)
                            ss = "00        接岸"
                        Case 3  '牽引時
                            ganmaB = GALDEREN.Gnk.GanmaB(p, 0)
                            ganmaI = GALDEREN.Gnk.GanmaI(2)
                            ss = "00        牽引"
                    End Select

                    ' The condition label gets both coefficients appended, each formatted "0.00".
                    ' For example, a persistent case with 1.10 and 1.20 prints both values after
                    ' the label on one line.
                    ss = ss & "  γ$Sb$Z = " & StrTool.ValToStr(ganmaB, "0.00", 4) & " , γ$Si$Z = " & StrTool.ValToStr(ganmaI, "0.00", 4)
                    PrintLine(fp, ss)

                End If
            Next i

            '///////////////
            ss = "$0  BLANK02.PFM"
            PrintLine(fp, ss)

        End If


        '///////// 使用性

        k = 4

        ' The serviceability count uses the same formula over four slots of nKs and the Mddsg or
        ' Sddsg arrays. It adds no legend rows, because this table has no coefficient lines.
        For i = 0 To 3
            If nKs(i, 10) > 0 Then
                k = k + 1
                If p = 0 Then
                    For j = 0 To 1
                        If jbp.m_dmaxMddsg(i, j) <> 0 Then
                            k = k + 2
                        End If
                    Next j
                Else
                    For j = 0 To 1
                        If jbp.m_dmaxSddsg(i, j) <> 0 Then
                            k = k + 2
                        End If
                    Next j
                End If
            End If
        Next i
        ss = "$R  " & CStr(k)
        PrintLine(fp, ss)
        ss = "$0  BLANK01.PFM"
        PrintLine(fp, ss)
        ' The same module-level switch that chose the ultimate title picks the serviceability
        ' title text.
        If GALDERENData.khn.Sw_Sekkei = 2 Then       '---   '03/11/17
            ss = "00  使用性"  '03/08/22
        Else
            ss = "00  使用限界状態"  '03/08/22
        End If

        PrintLine(fp, ss)
        ss = "$0  GALDEREN_HRP63.PFM"
        PrintLine(fp, ss)
        If p = 0 Then
            ss = "10  M (kN・m)"  '03/08/22
        Else
            ss = "10  S ( kN ) "
        End If
        PrintLine(fp, ss)
        k = 0
        ' Case numbering works as in the ultimate table, so the printed number is again the slot
        ' index plus one, here across four slots.
        For i = 0 To 3
            If nKs(i, 10) > 0 Then
                ss = "$0  GALDEREN_HRP64.PFM"
                PrintLine(fp, ss)
                ss = "00" & "  " & "case" & "-" & CStr(k + 1)
                PrintLine(fp, ss)
                k = k + 1
                l = 0
                For j = 0 To 7
                    If pKs(i, j) >= 0 Then
                        ss = CStr(10 + l) & "  " & KMj(pKs(i, j))
                        PrintLine(fp, ss)
                        l = l + 1
                    End If
                Next j
                ' Serviceability rows have no condition label and no factored line. The component
                ' values use a width of 4 rather than 8.
                If p = 0 Then
                    For j = 0 To 1
                        If j = 0 Then
                            nSw_fc = 1
                        Else
                            nSw_fc = 0
                        End If

                        If jbp.m_dmaxMddsg(i, j) <> 0 Then

                            ss = "$0  GALDEREN_HRP65.PFM"
                            PrintLine(fp, ss)

                            If j = 0 Then
                                ss = "00  +"
                                PrintLine(fp, ss)
                            Else
                                ss = "00  -"
                                PrintLine(fp, ss)
                            End If
                            For m = 0 To 7
                                If nKs(i, m) >= 0 Then
                                    ss = CStr(10 + m) & "  " & StrTool.ValToStr(jbp.m_dGfmsg(i, m, j), "0.00", 4)
                                    PrintLine(fp, ss)
                                    ss = CStr(30 + m) & "  " & StrTool.ValToStr(jbp.m_dMsgex(i, m, j), "##0.000", 4)
                                    PrintLine(fp, ss)
                                End If
                            Next m
                            ss = "20  " & StrTool.ValToStr(jbp.m_dmaxMddsg(i, j), "###0.000", 10)
                            PrintLine(fp, ss)
                            ' This value is marked when its absolute value matches m_dMdsg at the
                            ' reversed index nSw_fc, within 1e-6.
                            If Math.Abs(Math.Abs(jbp.m_dmaxMddsg(i, j)) - Math.Abs(jbp.m_dMdsg(nSw_fc))) < 0.000001 Then
                                If j = 0 Then
                                    ss = "40  * max"
                                    PrintLine(fp, ss)
                                Else
                                    ss = "40  * min"
                                    PrintLine(fp, ss)
                                End If
                            End If

                        End If
                    Next j
                Else
                    ' The shear branch reads the Sdsg-family arrays with the same sign and index
                    ' mapping as the moment branch above.
                    For j = 0 To 1
                        If j = 0 Then
                            nSw_fc = 1
                        Else
                            nSw_fc = 0
                        End If

                        If jbp.m_dmaxSddsg(i, j) <> 0 Then

                            ss = "$0  GALDEREN_HRP65.PFM"
                            PrintLine(fp, ss)

                            If j = 0 Then
                                ss = "00  +"
                                PrintLine(fp, ss)
                            Else
                                ss = "00  -"
                                PrintLine(fp, ss)
                            End If

                            For m = 0 To 7
                                If nKs(i, m) >= 0 Then
                                    ss = CStr(10 + m) & "  " & StrTool.ValToStr(jbp.m_dGfssg(i, m, j), "0.00", 4)
                                    PrintLine(fp, ss)
                                    ss = CStr(30 + m) & "  " & StrTool.ValToStr(jbp.m_dSsgex(i, m, j), "##0.000", 4)
                                    PrintLine(fp, ss)
                                End If
                            Next m
                            ss = "20  " & StrTool.ValToStr(jbp.m_dmaxSddsg(i, j), "###0.000", 10)
                            PrintLine(fp, ss)
                            ' Same governing test against m_dSdsg, with the same tolerance.
                            If Math.Abs(Math.Abs(jbp.m_dmaxSddsg(i, j)) - Math.Abs(jbp.m_dSdsg(nSw_fc))) < 0.000001 Then
                                If j = 0 Then
                                    ss = "40  * max"
                                    PrintLine(fp, ss)
                                Else
                                    ss = "40  * min"
                                    PrintLine(fp, ss)
                                End If
                            End If

                        End If
                    Next j
                End If
            Else
                k = k + 1
            End If
        Next i
        ' This closes the serviceability table. No legend follows it, even when PVal is set.
        ss = "$0  BLANK02.PFM"
        PrintLine(fp, ss)
    End Sub
#End Region

End Module
End Namespace

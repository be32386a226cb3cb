' Writes two kinds of report blocks to the already-open file number fp, one line per PrintLine:
' "$"-prefixed lines that name .PFM templates or headings, and numbered field lines of the form
' "NN  value". Both routines split section indexes at Cal_Hari.ktp_n(sw): indexes below it are
' labelled 支点部 and the rest 支間部, with numbering restarting at 1. mkp_Hr_bp_HRG_list prints one
' section's table of m rows from Include.GALDEREN_Chk.GHR and jbp.HRG. make_Hr_genk_write_ek_eg
' walks every jbp entry and prints the sw1 block, the sw2 block, or both, each ending in O.K./N.G.
' verdicts. Several values come from shared state (Cal_Hari.ktp_n, Cal_Hari.TKK, GALDEREN.Gnk)
' rather than from the arguments.
Namespace GALDEREN_SI
Partial Module AEC_Print

    ''' <summary>
    ''' Prints one section's block. n is the zero-based section index and m is the number of table
    ''' rows. For example, with ktp_n(sw)=3, n=1 gives 支点部2 and n=4 gives 支間部2.
    ''' </summary>
    Private Sub mkp_Hr_bp_HRG_list(jbp As Cal_Hari.JBP_Data, n As Integer, m As Integer, sw As Integer, fp As Integer)
        Dim i As Integer, j As Integer, k As Integer, saku As String, sa As String

        saku = ""
        ' The directive carries m plus six, so m=4 prints "$R10".
        sa = "$R" & CStr(m + 6)
        PrintLine(fp, sa)

        If n < Cal_Hari.ktp_n(sw) Then
            sa = "$N3 支点部" & CStr(n + 1)
            PrintLine(fp, sa)
            saku = "00  支点部" & CStr(n + 1)
            k = n + 1
        ElseIf n >= Cal_Hari.ktp_n(sw) Then
            sa = "$N3 支間部" & CStr(n - Cal_Hari.ktp_n(sw) + 1)
            PrintLine(fp, sa)
            saku = "00  支間部" & CStr(n - Cal_Hari.ktp_n(sw) + 1)
            k = n - Cal_Hari.ktp_n(sw) + 1
        End If
        If n = 0 Then
            sa = "$0  BLANK02.PFM"
            PrintLine(fp, sa)
        Else
            sa = "$0  BLANK02.PFM"
            PrintLine(fp, sa)
        End If
        ' The section label is written as field 00 after the blank template, so it fills that
        ' template's first field.
        PrintLine(fp, saku)
        ' 図(1)
        sa = "$0  GALDEREN_HRG01.PFM"
        PrintLine(fp, sa)

        ' Each row repeats template HRG02. Field 00 is the 1-based row number, and fields 01 and
        ' 02 come from the shared GHR arrays, so hd and ni must hold at least m entries.
        For k = 0 To m - 1
            ' 図(2)
            sa = "$0  GALDEREN_HRG02.PFM"
            PrintLine(fp, sa)
            sa = "00  " & CStr(k + 1)
            PrintLine(fp, sa)
            sa = "01  " & StrTool.ValToStr(Include.GALDEREN_Chk.GHR.hd(k), "###0.000", 8)
            PrintLine(fp, sa)
            sa = "02  " & StrTool.ValToStr(Include.GALDEREN_Chk.GHR.ni(k), "###########0", 14)
            PrintLine(fp, sa)
            ' 図(3)
            For i = 0 To 1
                If i = 0 Then
                    j = 1
                Else
                    j = 0
                End If
                sa = CStr(10 + i) & "  " & StrTool.ValToStr(jbp.HRG.m_dMp(k, j), "###0.000", 8)
                PrintLine(fp, sa)
                sa = CStr(20 + i) & "  " & StrTool.ValToStr(jbp.HRG.m_dSp(k, j), "###0.000", 8)
                PrintLine(fp, sa)
            Next
        Next
        sa = "$0  BLANK02.PFM"
        PrintLine(fp, sa)
    End Sub
    ''' <summary>
    ''' Writes one entry per element of jbp, in array order. sw1 and sw2 switch the two check blocks
    ''' on when nonzero. sw selects both the ktp_n split and the side labels.
    ''' </summary>
    Private Sub make_Hr_genk_write_ek_eg(jbp() As Cal_Hari.JBP_Data, fp As Integer, GALDEREN As Include.GALDEREN_data, sw As Integer, sw1 As Integer, sw2 As Integer)
        Dim i As Integer, j As Integer, sm As Integer, sa As String

        ' The header templates are printed once, before the loop, and only for the blocks that are
        ' enabled.
        If sw1 <> 0 Then
            sa = "$0  GALDEREN_EGK00.PFM   GALDEREN_EGK00.PZK"
            PrintLine(fp, sa)
        End If

        If sw2 <> 0 Then
            sa = "$0  GALDEREN_EGK01.PFM"
            PrintLine(fp, sa)
        End If

        ' sw values 0–1 take the setting from jbk(0) and 2–3 from jbk(1). Any other sw leaves sm
        ' at its Integer default of 0.
        Select Case sw
            Case 0 To 1
                sm = GALDEREN.jbk(0).sw_TK_hs
            Case 2 To 3
                sm = GALDEREN.jbk(1).sw_TK_hs
        End Select
        For i = 0 To jbp.Length - 1
            If i < Cal_Hari.ktp_n(sw) Then
                j = i + 1
                sa = "$N2 支点部" & CStr(j)
                PrintLine(fp, sa)
            Else
                ' j first holds the 1-based section number for the heading; it is reused as the
                ' side index in the loops below.
                j = i - Cal_Hari.ktp_n(sw) + 1
                sa = "$N2 支間部" & CStr(j)
                PrintLine(fp, sa)
            End If
            sa = "$1  BLANK01.PFM"
            PrintLine(fp, sa)

            If sw1 <> 0 Then
                ' Template EGK02 is used when sw_Asn_kt is 0; any other value selects EGK08.
                If GALDEREN.Clj.sw_Asn_kt = 0 Then
                    sa = "$0  GALDEREN_EGK02.PFM"
                    PrintLine(fp, sa)
                Else
                    sa = "$0  GALDEREN_EGK08.PFM"
                    PrintLine(fp, sa)
                End If

                If i < Cal_Hari.ktp_n(sw) Then
                    j = i + 1
                    sa = "00  支点部" & CStr(j)
                    PrintLine(fp, sa)
                Else
                    j = i - Cal_Hari.ktp_n(sw) + 1
                    sa = "00  支間部" & CStr(j)
                    PrintLine(fp, sa)
                End If

                ' sw 0 or 2 labels the two sides 海側/陸側, and sw 1 or 3 labels them 上側/下側. Index 0
                ' of each per-side array matches label 01 and index 1 matches label 02.
                If (sw = 0 Or sw = 2) Then
                    sa = "01  海    側"
                    PrintLine(fp, sa)
                    sa = "02  陸    側"
                    PrintLine(fp, sa)
                Else
                    sa = "01  上    側"
                    PrintLine(fp, sa)
                    sa = "02  下    側"
                    PrintLine(fp, sa)
                End If

                ' Field numbers are offset by 20 per side: j=0 writes fields 10–15 and j=1 writes
                ' 30–35. m_db has no side index, so it prints the same value in 10 and 30.
                For j = 0 To 1
                    sa = CStr(10 + j * 20) & "  " & StrTool.ValToStr(jbp(i).m_db, "####0", 10)
                    PrintLine(fp, sa)
                    sa = CStr(11 + j * 20) & "  " & StrTool.ValToStr(jbp(i).m_ddy(j), "####0", 10)
                    PrintLine(fp, sa)
                    sa = CStr(12 + j * 20) & "  " & StrTool.ValToStr(jbp(i).m_dMdeg(j), "###0.000", 10)
                    PrintLine(fp, sa)
                    sa = CStr(13 + j * 20) & "  " & StrTool.ValToStr(jbp(i).m_dAsn(j), "######0.0", 10)
                    PrintLine(fp, sa)
                    ' GanmaB row 0 takes column 0 only when m_iMeg(j) is 0 and column 1 otherwise.
                    ' GanmaI is indexed by m_iMeg(j) directly, so that value must be a valid
                    ' index.
                    If jbp(i).m_iMeg(j) = 0 Then
                        sa = CStr(14 + j * 20) & "  " & StrTool.ValToStr(GALDEREN.Gnk.GanmaB(0, 0), "0.00", 10)
                        PrintLine(fp, sa)
                    Else
                        sa = CStr(14 + j * 20) & "  " & StrTool.ValToStr(GALDEREN.Gnk.GanmaB(0, 1), "0.00", 10)
                        PrintLine(fp, sa)
                    End If
                    sa = CStr(15 + j * 20) & "  " & StrTool.ValToStr(GALDEREN.Gnk.GanmaI(jbp(i).m_iMeg(j)), "0.00", 10)
                    PrintLine(fp, sa)
                Next

                sa = "$0  GALDEREN_EGK03.PFM"
                PrintLine(fp, sa)

                ' The mkp_TKK_Data output sits between templates EGK03 and EGK04 and receives the
                ' sm chosen above.
                mkp_TKK_Data(fp, jbp(i), sm)

                sa = "$0  GALDEREN_EGK04.PFM"
                PrintLine(fp, sa)

                For j = 0 To 1
                    sa = CStr(10 + j * 20) & "  " & StrTool.ValToStr(jbp(i).m_dAs(j), "####0.0", 10)
                    PrintLine(fp, sa)
                    sa = CStr(11 + j * 20) & "  " & StrTool.ValToStr(jbp(i).m_dpw(j), "0.000000", 10)
                    PrintLine(fp, sa)
                    ' Fcd and Fyd come from index 0 of the shared Cal_Hari.TKK, so every section
                    ' and side prints the same values.
                    sa = CStr(12 + j * 20) & "  " & StrTool.ValToStr(Cal_Hari.TKK.m_dFcd(0), "###0.0", 10)
                    PrintLine(fp, sa)
                    sa = CStr(13 + j * 20) & "  " & StrTool.ValToStr(Cal_Hari.TKK.m_dFyd(0), "###0.0", 10)
                    PrintLine(fp, sa)
                    sa = CStr(14 + j * 20) & "  " & StrTool.ValToStr(jbp(i).m_dMueg(j), "####0.000", 10)
                    PrintLine(fp, sa)
                    sa = CStr(15 + j * 20) & "  " & StrTool.ValToStr(jbp(i).egMdMu(j), "####0.000", 10)
                    PrintLine(fp, sa)
                    ' A ratio of exactly 1.0 still prints O.K.; for example, 1.02 prints N.G.
                    If jbp(i).egMdMu(j) <= 1 Then
                        sa = CStr(16 + j * 20) & "  O.K."
                        PrintLine(fp, sa)
                    Else
                        sa = CStr(16 + j * 20) & "  N.G."
                        PrintLine(fp, sa)
                    End If
                Next
                sa = "$0  BLANK01.PFM"
                PrintLine(fp, sa)
            End If

            ' This block is laid out like the sw1 block, with the same label lines, but prints
            ' shear-related arrays; on each side it fills fields 10–21 or 30–41.
            If sw2 <> 0 Then
                sa = "$0  GALDEREN_EGK05.PFM"
                PrintLine(fp, sa)

                If i < Cal_Hari.ktp_n(sw) Then
                    j = i + 1
                    sa = "00  支点部" & CStr(j)
                    PrintLine(fp, sa)
                Else
                    j = i - Cal_Hari.ktp_n(sw) + 1
                    sa = "00  支間部" & CStr(j)
                    PrintLine(fp, sa)
                End If

                If (sw = 0 Or sw = 2) Then
                    sa = "01  海    側"
                    PrintLine(fp, sa)
                    sa = "02  陸    側"
                    PrintLine(fp, sa)
                Else
                    sa = "01  上    側"
                    PrintLine(fp, sa)
                    sa = "02  下    側"
                    PrintLine(fp, sa)
                End If

                For j = 0 To 1
                    sa = CStr(10 + j * 20) & "  " & StrTool.ValToStr(jbp(i).m_db, "####0", 10)
                    PrintLine(fp, sa)
                    sa = CStr(11 + j * 20) & "  " & StrTool.ValToStr(jbp(i).m_ddy(j), "####0", 10)
                    PrintLine(fp, sa)
                    sa = CStr(12 + j * 20) & "  " & StrTool.ValToStr(jbp(i).m_dSdeg(j), "###0.000", 10)
                    PrintLine(fp, sa)
                    sa = CStr(13 + j * 20) & "  " & StrTool.ValToStr(jbp(i).m_dAs(j), "####0.0", 10)
                    PrintLine(fp, sa)
                    sa = CStr(14 + j * 20) & "  " & StrTool.ValToStr(jbp(i).m_dpw(j), "0.000000", 10)
                    PrintLine(fp, sa)
                    sa = CStr(15 + j * 20) & "  " & StrTool.ValToStr(jbp(i).m_dBd(j), "0.000", 10)
                    PrintLine(fp, sa)
                    sa = CStr(16 + j * 20) & "  " & StrTool.ValToStr(jbp(i).m_dBp(j), "0.000", 10)
                    PrintLine(fp, sa)
                    sa = CStr(17 + j * 20) & "  " & StrTool.ValToStr(jbp(i).m_dBn(j), "0.000", 10)
                    PrintLine(fp, sa)
                    sa = CStr(18 + j * 20) & "  " & StrTool.ValToStr(Cal_Hari.TKK.m_dFvcd(0), "###0.000", 10)
                    PrintLine(fp, sa)
                    sa = CStr(19 + j * 20) & "  " & StrTool.ValToStr(Cal_Hari.TKK.m_dFwyd, "0.000", 10)
                    PrintLine(fp, sa)
                    ' The same 0-versus-other rule as above applies, but here it uses GanmaB row 1
                    ' and m_iSeg.
                    If jbp(i).m_iSeg(j) = 0 Then
                        sa = CStr(20 + j * 20) & "  " & StrTool.ValToStr(GALDEREN.Gnk.GanmaB(1, 0), "0.00", 10)
                        PrintLine(fp, sa)
                    Else
                        sa = CStr(20 + j * 20) & "  " & StrTool.ValToStr(GALDEREN.Gnk.GanmaB(1, 1), "0.00", 10)
                        PrintLine(fp, sa)
                    End If
                    sa = CStr(21 + j * 20) & "  " & StrTool.ValToStr(GALDEREN.Gnk.GanmaI(jbp(i).m_iSeg(j)), "0.00", 10)
                    PrintLine(fp, sa)
                Next

                ' Template EGK06 is skipped when HTK.TKei is Single. Otherwise it writes fields
                ' 10, 13, 14, 15 and 16 for each side. Field 10 joins "D", Kei, Cple, " 組 ", Pich
                ' and " mm" into one string.
                If jbp(i).HTK.TKei <> Cal_Hari.arrTKei.Single Then
                    sa = "$0  GALDEREN_EGK06.PFM"
                    PrintLine(fp, sa)
                    For j = 0 To 1
                        sa = CStr(10 + j * 20) & "  D" & StrTool.ValToStr(jbp(i).HTK.Kei, "#0", 2) _
                            & StrTool.ValToStr(jbp(i).HTK.Cple, "###0", 3) & " 組 " & StrTool.ValToStr(jbp(i).HTK.Pich, "###0", 5) & " mm"
                        PrintLine(fp, sa)
                        ' HTK has no side index, so both sides print identical Ashk and Angl
                        ' values.
                        sa = CStr(13 + j * 20) & "  " & StrTool.ValToStr(jbp(i).HTK.Ashk, "###0.0", 10)
                        PrintLine(fp, sa)
                        sa = CStr(14 + j * 20) & "  " & StrTool.ValToStr(jbp(i).HTK.Angl, "#0.0", 10)
                        PrintLine(fp, sa)
                        ' Here GanmaB row 2 is used, again choosing column 0 only when m_iSeg(j)
                        ' is 0.
                        If jbp(i).m_iSeg(j) = 0 Then
                            sa = CStr(15 + j * 20) & "  " & StrTool.ValToStr(GALDEREN.Gnk.GanmaB(2, 0), "0.00", 10)
                            PrintLine(fp, sa)
                        Else
                            sa = CStr(15 + j * 20) & "  " & StrTool.ValToStr(GALDEREN.Gnk.GanmaB(2, 1), "0.00", 10)
                            PrintLine(fp, sa)
                        End If
                        sa = CStr(16 + j * 20) & "  " & StrTool.ValToStr(jbp(i).m_dVsdeg(j), "###0.000", 10)
                        PrintLine(fp, sa)
                    Next
                End If

                ' Template EGK07 is printed in every sw2 block, whatever the value of HTK.TKei.
                sa = "$0  GALDEREN_EGK07.PFM"
                PrintLine(fp, sa)
                For j = 0 To 1
                    sa = CStr(10 + j * 20) & "  " & StrTool.ValToStr(jbp(i).m_dVcdeg(j), "###0.000", 10)
                    PrintLine(fp, sa)
                    sa = CStr(11 + j * 20) & "  " & StrTool.ValToStr(jbp(i).m_dVydeg(j), "###0.000", 10)
                    PrintLine(fp, sa)
                    sa = CStr(12 + j * 20) & "  " & StrTool.ValToStr(jbp(i).egVdVyd(j), "0.000", 10)
                    PrintLine(fp, sa)
                    ' The same threshold applies as in the bending block: egVdVyd at or below 1
                    ' prints O.K., and anything above prints N.G.
                    If jbp(i).egVdVyd(j) <= 1 Then
                        sa = CStr(13 + j * 20) & "  O.K."
                        PrintLine(fp, sa)
                    Else
                        sa = CStr(13 + j * 20) & "  N.G."
                        PrintLine(fp, sa)
                    End If
                Next

            End If

        Next

    End Sub

End Module
End Namespace

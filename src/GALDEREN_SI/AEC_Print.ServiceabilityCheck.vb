' Writes the reinforced-concrete serviceability results for one group of sections as lines of a
' form-driven print file opened as file number fp. Lines beginning with "$0" name a .PFM form.
' Lines beginning with "$N2" and "$1" carry a heading or blank form. Each "NN  value" line fills
' numbered field NN of the most recently named form. Three flags choose which blocks are written:
' sw1 for the stress check, sw2 for the crack-width check, and sw3 for the shear and bond checks.
' Each selected block is repeated for every entry of jbp, and the shared d_TK_HS is passed to
' mkp_TKK_Data for each block.
Option Strict Off
Option Explicit On
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.Compatibility
Imports GALDEREN_SI.Cal_RC
Namespace GALDEREN_SI
Partial Module AEC_Print

    ''' <summary>
    ''' sw selects the section group: it picks which GALDEREN.jbk entry is used, which side labels
    ''' are printed, and which Cal_Hari.ktp_n count splits support entries from span entries. jbp
    ''' holds one entry per section, each with two faces at index 0 and 1.
    ''' </summary>
    Private Sub make_Hr_genk_write_ek_sg(ByVal jbp() As Cal_Hari.JBP_Data, ByVal fp As Integer, ByVal GALDEREN As Include.GALDEREN_data,
                           ByVal sw As Integer, ByVal sw1 As Integer, ByVal sw2 As Integer, ByVal sw3 As Integer)
        Dim i As Integer
        Dim j As Integer, m As Integer, tmp_Str As String
        ' Stays 0 when sw is outside 0 to 3, because neither Case matches.
        Dim d_TK_HS As Integer

        '****************************************
        '***** RC工作応力度照査　 出力処理 WRIT *****
        '****************************************

        '対象断面を判別　上部工→0    下部工(杭)→1
        Select Case sw
            ' sw 0 and 1 read from jbk(0), and sw 2 and 3 read from jbk(1).
            Case 0 To 1
                d_TK_HS = GALDEREN.jbk(0).sw_TK_hs
            Case 2 To 3
                d_TK_HS = GALDEREN.jbk(1).sw_TK_hs
        End Select

        ' The header forms are written once, before the per-section loop, and only for the checks
        ' that are switched on.
        If sw1 <> 0 Then
            tmp_Str = "$0" & "  GALDEREN_SGK00.PFM"
            PrintLine(fp, tmp_Str)
        End If

        ' The crack-width header is the only one that also fills fields: field 00 gets Ess and
        ' field 01 gets EpFAs.
        If sw2 <> 0 Then
            tmp_Str = "$0" & "  GALDEREN_SGK01.PFM"
            PrintLine(fp, tmp_Str)
            tmp_Str = "00  " & ValToStr(GALDEREN.khn.Ess, "##0.0", 5)
            PrintLine(fp, tmp_Str)
            tmp_Str = "01  " & ValToStr(GALDEREN.Gnk.EpFAs, "0.0000000", 10)
            PrintLine(fp, tmp_Str)

            tmp_Str = "$0" & "  GALDEREN_SGK02.PFM"
            PrintLine(fp, tmp_Str)

            tmp_Str = "$0" & "  GALDEREN_SGK03.PFM"
            PrintLine(fp, tmp_Str)

            tmp_Str = "$0" & "  GALDEREN_SGK04.PFM"
            PrintLine(fp, tmp_Str)
        End If

        ' The shear header consists of two forms with no field values.
        If sw3 <> 0 Then
            tmp_Str = "$0" & "  GALDEREN_SGK06.PFM"
            PrintLine(fp, tmp_Str)

            tmp_Str = "$0" & "  GALDEREN_SGK07.PFM"
            PrintLine(fp, tmp_Str)
        End If

        ' The first ktp_n(sw) entries are labelled 支点部 and the rest 支間部, and numbering restarts at
        ' 1 for the span group. For example, with ktp_n(sw)=2 and five entries, i=0,1 give 支点部1
        ' and 2, and i=2,3,4 give 支間部1, 2 and 3.
        For i = 0 To jbp.Length - 1
            If (i < Cal_Hari.ktp_n(sw)) Then
                ' j serves here only as the printed label number; the field loops below overwrite
                ' it.
                j = i + 1
                tmp_Str = "$N2 支点部" & CStr(j)
                PrintLine(fp, tmp_Str)
            Else
                j = i - Cal_Hari.ktp_n(sw) + 1
                tmp_Str = "$N2 支間部" & CStr(j)
                PrintLine(fp, tmp_Str)
            End If

            tmp_Str = "$1" & "  BLANK01.PFM"
            PrintLine(fp, tmp_Str)

            ' Stress check block: section geometry, design moment and steel area per face, then
            ' the concrete stress judgement.
            If sw1 <> 0 Then
                tmp_Str = "$0" & "  GALDEREN_SGK14.PFM"
                PrintLine(fp, tmp_Str)

                ' The same label rule as the heading above, written into field 00 of SGK14.
                If (i < Cal_Hari.ktp_n(sw)) Then
                    j = i + 1
                    tmp_Str = "00  支点部" & CStr(j)
                    PrintLine(fp, tmp_Str)
                Else
                    j = i - Cal_Hari.ktp_n(sw) + 1
                    tmp_Str = "00  支間部" & CStr(j)
                    PrintLine(fp, tmp_Str)
                End If

                ' Groups 0 and 2 label the two faces 海側/陸側, and groups 1 and 3 label them 上側/下側;
                ' index 0 is the first label and index 1 the second.
                If (sw = 0 Or sw = 2) Then
                    tmp_Str = "01  海    側"
                    PrintLine(fp, tmp_Str)
                    tmp_Str = "02  陸    側"
                    PrintLine(fp, tmp_Str)
                Else
                    tmp_Str = "01  上    側"
                    PrintLine(fp, tmp_Str)
                    tmp_Str = "02  下    側"
                    PrintLine(fp, tmp_Str)
                End If

                ' Field numbers are offset by 20 per face, so j=0 fills 10 to 13 and j=1 fills 30
                ' to 33. m_db has no face index, so the same width is printed for both faces.
                For j = 0 To 1
                    tmp_Str = CStr(10 + j * 20) & "  " & ValToStr((jbp(i).m_db), "####0", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(11 + j * 20) & "  " & ValToStr((jbp(i).m_ddy(j)), "####0", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(12 + j * 20) & "  " & ValToStr(jbp(i).m_dMdsg(j), "###0.000", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(13 + j * 20) & "  " & ValToStr(jbp(i).m_dAs(j), "####0.0", 10)
                    PrintLine(fp, tmp_Str)
                Next j
                '*********** SGK09 ******************************************************

                tmp_Str = "$0" & "  GALDEREN_SGK09.PFM"
                PrintLine(fp, tmp_Str)

                ' Writes the TKK data for this section after the SGK09 form name, using the
                ' d_TK_HS chosen from sw.
                mkp_TKK_Data(fp, jbp(i), d_TK_HS)

                '*********** SGK15  せん断力に対する検討 ********************************
                tmp_Str = "$0" & "  GALDEREN_SGK15.PFM"
                PrintLine(fp, tmp_Str)

                ' The same +20 offset gives fields 10 to 15 for face 0 and 30 to 35 for face 1.
                ' The Fck value is global, so the same figure appears on both faces.
                For j = 0 To 1
                    tmp_Str = CStr(10 + j * 20) & "  " & ValToStr(jbp(i).m_dpw(j), "0.000000", 10)
                    PrintLine(fp, tmp_Str)

                    tmp_Str = CStr(11 + j * 20) & "  " & ValToStr(jbp(i).m_dkk(j), "0.000000", 10)
                    PrintLine(fp, tmp_Str)

                    tmp_Str = CStr(12 + j * 20) & "  " & ValToStr(jbp(i).m_djj(j), "0.000000", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(13 + j * 20) & "  " & ValToStr(jbp(i).m_dSgc(j), "##0.0", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(14 + j * 20) & "  " & ValToStr(Cal_Hari.TKK.m_dFck, "##0.0", 10)
                    PrintLine(fp, tmp_Str)

                    ' The limit is 0.4 times Fck and equality passes. For example, with Fck = 24.0
                    ' the limit is 9.6, so Sgc = 9.6 prints O.K. and 9.7 prints N.G.
                    If (jbp(i).m_dSgc(j) <= 0.4 * Cal_Hari.TKK.m_dFck) Then
                        tmp_Str = CStr(15 + j * 20) & "  " & "O.K."
                        PrintLine(fp, tmp_Str)
                    Else
                        tmp_Str = CStr(15 + j * 20) & "  " & "N.G."
                        PrintLine(fp, tmp_Str)
                    End If
                Next

                tmp_Str = "$0" & "  BLANK01.PFM"
                PrintLine(fp, tmp_Str)
            End If

            ' Crack-width block. It repeats the label, side and section fields of the stress block
            ' on the SGK08 form, then writes SGK09 data and the SGK10 results.
            If sw2 <> 0 Then
                tmp_Str = "$0" & "  GALDEREN_SGK08.PFM"
                PrintLine(fp, tmp_Str)

                If (i < Cal_Hari.ktp_n(sw)) Then
                    j = i + 1
                    tmp_Str = "00  支点部" & CStr(j)
                    PrintLine(fp, tmp_Str)
                Else
                    j = i - Cal_Hari.ktp_n(sw) + 1
                    tmp_Str = "00  支間部" & CStr(j)
                    PrintLine(fp, tmp_Str)
                End If

                If (sw = 0 Or sw = 2) Then
                    tmp_Str = "01  海    側"
                    PrintLine(fp, tmp_Str)
                    tmp_Str = "02  陸    側"
                    PrintLine(fp, tmp_Str)
                Else
                    tmp_Str = "01  上    側"
                    PrintLine(fp, tmp_Str)
                    tmp_Str = "02  下    側"
                    PrintLine(fp, tmp_Str)
                End If

                For j = 0 To 1
                    tmp_Str = CStr(10 + j * 20) & "  " & ValToStr((jbp(i).m_db), "####0", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(11 + j * 20) & "  " & ValToStr((jbp(i).m_ddy(j)), "####0", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(12 + j * 20) & "  " & ValToStr(jbp(i).m_dMdsg(j), "###0.000", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(13 + j * 20) & "  " & ValToStr(jbp(i).m_dAs(j), "####0.0", 10)
                    PrintLine(fp, tmp_Str)
                Next j

                tmp_Str = "$0" & "  GALDEREN_SGK09.PFM"
                PrintLine(fp, tmp_Str)

                mkp_TKK_Data(fp, jbp(i), d_TK_HS)

                tmp_Str = "$0" & "  GALDEREN_SGK10.PFM"
                PrintLine(fp, tmp_Str)

                ' Each face fills two field ranges: 20 to 24 for the k factors and cover values,
                ' and 10 to 16 for ratios, steel stress and widths. Face 1 shifts these to 40 to
                ' 44 and 30 to 36.
                For j = 0 To 1
                    tmp_Str = CStr(20 + j * 20) & "  " & ValToStr(jbp(i).k1(j), "0.000", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(21 + j * 20) & "  " & ValToStr(jbp(i).k2(j), "0.000", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(22 + j * 20) & "  " & ValToStr(jbp(i).k3(j), "0.000", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(23 + j * 20) & "  " & ValToStr(jbp(i).m_dCj(j), "###0", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(24 + j * 20) & "  " & ValToStr(jbp(i).m_dcf(j), "###0", 10)
                    PrintLine(fp, tmp_Str)

                    tmp_Str = CStr(10 + j * 20) & "  " & ValToStr(jbp(i).m_dpw(j), "0.000000", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(11 + j * 20) & "  " & ValToStr(jbp(i).m_dkk(j), "0.000000", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(12 + j * 20) & "  " & ValToStr(jbp(i).m_djj(j), "0.000000", 10)
                    PrintLine(fp, tmp_Str)

                    tmp_Str = CStr(13 + j * 20) & "  " & ValToStr(jbp(i).m_dSgse(j), "###0.000", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(14 + j * 20) & "  " & ValToStr(jbp(i).m_dwdsg(j), "###0.000", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(15 + j * 20) & "  " & ValToStr(jbp(i).m_dwlim(j), "###0.000", 10)
                    PrintLine(fp, tmp_Str)

                    ' Design crack width against its own limit per face; equal values pass.
                    If (jbp(i).m_dwdsg(j) <= jbp(i).m_dwlim(j)) Then
                        tmp_Str = CStr(16 + j * 20) & "  " & "O.K."
                        PrintLine(fp, tmp_Str)
                    Else
                        tmp_Str = CStr(16 + j * 20) & "  " & "N.G."
                        PrintLine(fp, tmp_Str)
                    End If
                Next
            End If

            ' Shear block. It prints the design shear Sdsg instead of the moment, and also pw and
            ' the three B factors, on SGK11.
            If (sw3 <> 0) Then
                tmp_Str = "$0" & "  GALDEREN_SGK11.PFM"
                PrintLine(fp, tmp_Str)

                If (i < Cal_Hari.ktp_n(sw)) Then
                    j = i + 1
                    tmp_Str = "00  支点部" & CStr(j)
                    PrintLine(fp, tmp_Str)
                Else
                    j = i - Cal_Hari.ktp_n(sw) + 1
                    tmp_Str = "00  支間部" & CStr(j)
                    PrintLine(fp, tmp_Str)
                End If

                If (sw = 0 Or sw = 2) Then
                    tmp_Str = "01  海    側"
                    PrintLine(fp, tmp_Str)
                    tmp_Str = "02  陸    側"
                    PrintLine(fp, tmp_Str)
                Else
                    tmp_Str = "01  上    側"
                    PrintLine(fp, tmp_Str)
                    tmp_Str = "02  下    側"
                    PrintLine(fp, tmp_Str)
                End If

                For j = 0 To 1
                    tmp_Str = CStr(10 + j * 20) & "  " & ValToStr(jbp(i).m_db, "####0", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(11 + j * 20) & "  " & ValToStr(jbp(i).m_ddy(j), "####0", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(12 + j * 20) & "  " & ValToStr(jbp(i).m_dSdsg(j), "###0.000", 10)
                    PrintLine(fp, tmp_Str)
                    ' Steel area uses a wider integer pattern here than in the other two blocks.
                    tmp_Str = CStr(13 + j * 20) & "  " & ValToStr(jbp(i).m_dAs(j), "######0.0", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(14 + j * 20) & "  " & ValToStr(jbp(i).m_dpw(j), "0.000000", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(15 + j * 20) & "  " & ValToStr(jbp(i).m_dBd(j), "0.000", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(16 + j * 20) & "  " & ValToStr(jbp(i).m_dBp(j), "0.000", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(17 + j * 20) & "  " & ValToStr(jbp(i).m_dBn(j), "0.000", 10)
                    PrintLine(fp, tmp_Str)
                    ' Element 1 of the global Fvcd array is printed for both faces.
                    tmp_Str = CStr(18 + j * 20) & "  " & ValToStr(Cal_Hari.TKK.m_dFvcd(1), "###0.000", 10)
                    PrintLine(fp, tmp_Str)
                Next j

                '*********** SGK12(腹鉄筋算定) ******************************************
                If (jbp(i).HTK.TKei <> 0) Then
                    tmp_Str = "$0" & "  GALDEREN_SGK12.PFM"
                    PrintLine(fp, tmp_Str)

                    For j = 0 To 1
                        ' Builds text such as "D" + diameter (width 2) + count (width 3) + " 組 " +
                        ' pitch (width 5) + " mm". Fields 11 and 12 of each face are left
                        ' unwritten.
                        tmp_Str = CStr(10 + j * 20) & "  D" & ValToStr(jbp(i).HTK.Kei, "#0", 2) & ValToStr(jbp(i).HTK.Cple, "###0", 3) & " 組 " & ValToStr(jbp(i).HTK.Pich, "###0", 5) & " mm"
                        PrintLine(fp, tmp_Str)

                        tmp_Str = CStr(13 + j * 20) & "  " & ValToStr(jbp(i).HTK.Ashk, "###0.0", 10)
                        PrintLine(fp, tmp_Str)
                        tmp_Str = CStr(14 + j * 20) & "  " & ValToStr(jbp(i).HTK.Angl, "#0.0", 10)
                        PrintLine(fp, tmp_Str)
                    Next j

                End If

                '*********** SGK13(斜め引張応力度の照査と腹鉄筋) ************************
                tmp_Str = "$0  GALDEREN_SGK13.PFM"
                PrintLine(fp, tmp_Str)

                For j = 0 To 1
                    ' Field 11 holds 0.7 times Vcdsg, the same bound the judgement below compares
                    ' against.
                    tmp_Str = CStr(10 + j * 20) & "  " & ValToStr(jbp(i).m_dVcdsg(j), "###0.000", 10)
                    PrintLine(fp, tmp_Str)
                    tmp_Str = CStr(11 + j * 20) & "  " & ValToStr(jbp(i).m_dVcdsg(j) * 0.7, "###0.000", 10)
                    PrintLine(fp, tmp_Str)

                    ' A face passes when Sdsg ≤ 0.7·Vcdsg; for example, Vcdsg = 100.0 gives a
                    ' bound of 70.0. A face that exceeds the bound is marked N.G. only when no web
                    ' reinforcement is defined; otherwise it gets a dash and is judged in SGK16.
                    If (jbp(i).m_dSdsg(j) <= 0.7 * jbp(i).m_dVcdsg(j)) Then
                        tmp_Str = CStr(12 + j * 20) & "  " & "O.K."
                        PrintLine(fp, tmp_Str)
                    Else
                        If (jbp(i).HTK.TKei = 0) Then
                            tmp_Str = CStr(12 + j * 20) & "  " & "N.G."
                            PrintLine(fp, tmp_Str)
                        Else
                            tmp_Str = CStr(12 + j * 20) & "  " & "────"
                            PrintLine(fp, tmp_Str)
                        End If
                    End If
                Next j

                '*********** SGK16(付着に対する照査) ************************
                If (jbp(i).HTK.TKei <> 0) Then
                    tmp_Str = "$0  GALDEREN_SGK16.PFM"
                    PrintLine(fp, tmp_Str)

                    For j = 0 To 1
                        ' m is the other face's index (0→1, 1→0), and it is used only to read
                        ' m_dVedsg.
                        If (j = 0) Then
                            m = 1
                        Else
                            m = 0
                        End If

                        ' Faces that passed the 0.7·Vcdsg bound get dashes in all five fields, so
                        ' both faces always write fields 10 to 14 or 30 to 34.
                        If (jbp(i).m_dSdsg(j) <= 0.7 * jbp(i).m_dVcdsg(j)) Then
                            tmp_Str = CStr(10 + j * 20) & "  " & "────"
                            PrintLine(fp, tmp_Str)
                            tmp_Str = CStr(11 + j * 20) & "  " & "────"
                            PrintLine(fp, tmp_Str)
                            tmp_Str = CStr(12 + j * 20) & "  " & "────"
                            PrintLine(fp, tmp_Str)
                            tmp_Str = CStr(13 + j * 20) & "  " & "────"
                            PrintLine(fp, tmp_Str)
                            tmp_Str = CStr(14 + j * 20) & "  " & "────"
                            PrintLine(fp, tmp_Str)
                        Else
                            tmp_Str = CStr(10 + j * 20) & "  " & ValToStr(jbp(i).m_dVedsg(m), "###0.000", 10)
                            PrintLine(fp, tmp_Str)
                            tmp_Str = CStr(11 + j * 20) & "  " & ValToStr(GALDEREN.Gnk.m_dk2, "0.00", 10)
                            PrintLine(fp, tmp_Str)
                            tmp_Str = CStr(12 + j * 20) & "  " & ValToStr(jbp(i).m_dSgwds(j), "###0.000", 10)
                            PrintLine(fp, tmp_Str)
                            tmp_Str = CStr(13 + j * 20) & "  " & ValToStr(GALDEREN.Gnk.Tk_Oryk_a, "###0.000", 10)
                            PrintLine(fp, tmp_Str)

                            ' The bond stress is compared with the single allowable value
                            ' Tk_Oryk_a from GALDEREN.Gnk; equality passes.
                            If (jbp(i).m_dSgwds(j) <= GALDEREN.Gnk.Tk_Oryk_a) Then
                                tmp_Str = CStr(14 + j * 20) & "  " & "O.K."
                                PrintLine(fp, tmp_Str)
                            Else
                                tmp_Str = CStr(14 + j * 20) & "  " & "N.G."
                                PrintLine(fp, tmp_Str)
                            End If
                        End If
                    Next j
                End If
            End If
        Next i
    End Sub

End Module
End Namespace

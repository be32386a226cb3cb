' Writes the allowable-stress and shear check report for each section in jbp as text lines to file
' number fp. The lines are a mix of template directives (starting with $ and naming a .PFM layout)
' and numbered field lines of the form "NN  value". make_Hr_kyok_write_ek walks the sections in
' order and labels each one as a support or span part using Cal_Hari.ktp_n(sw). It then writes the
' bending stress, material, shear stress and optional shear-reinforcement pages. Values come from
' each JBP_Data entry and the shared Cal_Hari.TKK allowables, and each check prints O.K. or N.G.
Imports Microsoft.VisualBasic
Namespace GALDEREN_SI
Partial Module AEC_Print
    ''' <summary>
    ''' sw drives two choices. Values 0 and 2 label the sides sea/land, and 1 and 3 label them
    ''' upper/lower. ktp_n(sw) gives how many leading jbp entries are support sections. fp must
    ''' already be an open file number accepted by PrintLine.
    ''' </summary>
    Private Sub make_Hr_kyok_write_ek(ByVal jbp() As Cal_Hari.JBP_Data, ByVal fp As Integer, ByVal GALDEREN As Include.GALDEREN_data, ByVal sw As Integer)
        Dim i As Integer
        Dim ip As Integer
        Dim sTKei As Integer
        Dim W_str As String
        ' sTKei comes from jbk(0) for sw 0–1 and from jbk(1) for sw 2–3. Any other sw leaves it at
        ' its default of 0 when it reaches mkp_TKK_Data.
        Select Case sw
            Case 0 To 1
                sTKei = GALDEREN.jbk(0).sw_TK_hs
            Case 2 To 3
                sTKei = GALDEREN.jbk(1).sw_TK_hs
        End Select
        ' Entries 0 to ktp_n(sw)-1 are support parts numbered from 1, and the rest are span parts
        ' renumbered from 1. For example, with ktp_n(sw)=2, i=3 prints 支間部2.
        For i = 0 To jbp.Length - 1
            ' ＮＯ．２－１～３　断面計算書
            If i < Cal_Hari.ktp_n(sw) Then
                ip = i + 1
                W_str = "$N2 支点部" & ip
                PrintLine(fp, W_str)
            Else
                ip = i - Cal_Hari.ktp_n(sw) + 1
                W_str = "$N2 支間部" & ip
                PrintLine(fp, W_str)
            End If
            ' 次頁
            If i = 0 Then
                W_str = "$1  BLANK01.PFM"
                PrintLine(fp, W_str)
            Else
                W_str = "$1  BLANK01.PFM"
                PrintLine(fp, W_str)
            End If
            ' 支点反力にあたり変化する試算表
            If GALDEREN.Clj.sw_Asn_kt = 0 Then
                ' The sw_Asn_kt setting picks the bending-page layout: KYK01 when it is 0, KYK06
                ' otherwise.
                W_str = "$0  GALDEREN_KYK01.PFM"
                PrintLine(fp, W_str)
            Else
                W_str = "$0  GALDEREN_KYK06.PFM"
                PrintLine(fp, W_str)
            End If
            If i < Cal_Hari.ktp_n(sw) Then
                ip = i + 1
                W_str = "00  支点部" & ip
                PrintLine(fp, W_str)
            Else
                ip = i - Cal_Hari.ktp_n(sw) + 1
                W_str = "00  支間部" & ip
                PrintLine(fp, W_str)
            End If
            '上下側
            If sw = 0 Or sw = 2 Then
                ' Fields 01 and 02 name the two sides. The same sea/land or upper/lower choice is
                ' repeated before the shear page.
                W_str = "01  海    側"
                PrintLine(fp, W_str)
                W_str = "02  陸    側"
                PrintLine(fp, W_str)
            Else
                W_str = "01  上    側"
                PrintLine(fp, W_str)
                W_str = "02  下    側"
                PrintLine(fp, W_str)
            End If
            '
            For ip = 0 To 1
                ' Each side ip writes the same field set with numbers offset by 20, so side 0
                ' fills fields 10–13 and side 1 fills 30–33. m_db is a single value per section
                ' and is printed for both sides.
                W_str = (10 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_db, "###0", 10)
                PrintLine(fp, W_str)
                W_str = (11 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_ddy(ip), "###0", 10)
                PrintLine(fp, W_str)
                W_str = (12 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_dMdeg(ip), "###0.000", 10)
                PrintLine(fp, W_str)
                W_str = (13 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_dAsn(ip), "###0.000", 10)
                PrintLine(fp, W_str)
            Next ip
            '
            ' 材料に関する計算
            W_str = "$0  GALDEREN_KYK02.PFM"
            PrintLine(fp, W_str)
            ' The sTKei chosen at the top is passed to mkp_TKK_Data for the material page opened
            ' by the KYK02 directive.
            mkp_TKK_Data(fp, jbp(i), sTKei)

            ' せん断照査
            W_str = "$0  GALDEREN_KYK03.PFM"
            PrintLine(fp, W_str)
            Dim Cfac As Double
            Dim Sfac As Double


            For ip = 0 To 1
                W_str = (10 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_dAs(ip), "####0.0", 10)
                PrintLine(fp, W_str)
                W_str = (11 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_dpw(ip), "0.000000", 10)
                PrintLine(fp, W_str)
                W_str = (12 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_dkk(ip), "0.000000", 10)
                PrintLine(fp, W_str)
                W_str = (13 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_dSgc(ip), "##0.000", 10)
                PrintLine(fp, W_str)
                If (jbp(i).m_iMeg(ip) = 1) Then
                    Cfac = 1.5
                Else
                    Cfac = 1.0
                End If

                W_str = (14 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_dSgca(ip), "##0.000", 10)
                PrintLine(fp, W_str)
                ' The concrete stress check is inclusive: m_dSgc 8.000 against m_dSgca 8.000
                ' prints O.K. in field 15 for side 0, or field 35 for side 1.
                If (jbp(i).m_dSgc(ip) <= jbp(i).m_dSgca(ip)) Then
                    W_str = (15 + ip * 20).ToString & "  O.K."
                    PrintLine(fp, W_str)
                Else
                    W_str = (15 + ip * 20).ToString & "  N.G."
                    PrintLine(fp, W_str)
                End If

                W_str = (16 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_dSgs(ip), "##0.000", 10)
                PrintLine(fp, W_str)
                W_str = (17 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_dSgsa(ip), "##0.000", 10)
                PrintLine(fp, W_str)
                ' The steel stress check against m_dSgsa goes to field 18 or 38 with the same
                ' inclusive rule.
                If (jbp(i).m_dSgs(ip) <= jbp(i).m_dSgsa(ip)) Then
                    W_str = (18 + ip * 20).ToString & "  O.K."
                    PrintLine(fp, W_str)
                Else
                    W_str = (18 + ip * 20).ToString & "  N.G."
                    PrintLine(fp, W_str)
                End If
            Next ip

            W_str = "$0  BLANK01.PFM"
            PrintLine(fp, W_str)
            ' HTK.TKei = 0 means this section has no shear reinforcement (HWC), so KYK04 is used.
            ' Otherwise sw_Ky_HkS chooses between KYK07 and KYK08.
            If jbp(i).HTK.TKei = 0 Then
                ' ＨＷＣが　無し
                W_str = "$0  GALDEREN_KYK04.PFM"
                PrintLine(fp, W_str)
            Else
                ' ＨＷＣが　有り
                If GALDEREN.Clj.sw_Ky_HkS = 0 Then
                    W_str = "$0  GALDEREN_KYK07.PFM"
                    PrintLine(fp, W_str)
                Else
                    W_str = "$0  GALDEREN_KYK08.PFM"
                    PrintLine(fp, W_str)
                End If
            End If

            '上下側
            If sw = 0 Or sw = 2 Then
                W_str = "01  海    側"
                PrintLine(fp, W_str)
                W_str = "02  陸    側"
                PrintLine(fp, W_str)
            Else
                W_str = "01  上    側"
                PrintLine(fp, W_str)
                W_str = "02  下    側"
                PrintLine(fp, W_str)
            End If

            '
            For ip = 0 To 1
                W_str = (10 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_db, "###0", 10)
                PrintLine(fp, W_str)
                W_str = (11 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_ddy(ip), "###0", 10)
                PrintLine(fp, W_str)
                W_str = (12 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_dSdeg(ip), "###0.000", 10)
                PrintLine(fp, W_str)
                W_str = (13 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_dAs(ip), "####0.0", 10)
                PrintLine(fp, W_str)
                W_str = (14 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_dpw(ip), "0.000000", 10)
                PrintLine(fp, W_str)
                W_str = (15 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_djj(ip), "0.000000", 10)
                PrintLine(fp, W_str)
                W_str = (16 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_dTul(ip), "##0.000", 10)
                PrintLine(fp, W_str)

                ' Cfac is 1.5 when m_iSeg for this side is 1, and 1.0 otherwise. It scales the
                ' shear allowable only when sw_Ky_Sdn is nonzero, but it always scales the
                ' reinforcement stress allowable further down.
                If (jbp(i).m_iSeg(ip) = 1) Then
                    Cfac = 1.5
                Else
                    Cfac = 1.0
                End If


                If (GALDEREN.Clj.sw_Ky_Sdn = 0) Then
                    Sfac = 1.0
                Else
                    Sfac = Cfac
                End If

                ' Without reinforcement, the shear stress m_dTul is judged only against
                ' m_dTuca(0)*Sfac.
                If jbp(i).HTK.TKei = 0 Then
                    ' ＨＷＣが無し
                    W_str = (17 + ip * 20).ToString & "  " & StrTool.ValToStr(Cal_Hari.TKK.m_dTuca(0) * Sfac, "##0.000", 10)
                    PrintLine(fp, W_str)
                    If (jbp(i).m_dTul(ip) <= Cal_Hari.TKK.m_dTuca(0) * Sfac) Then
                        W_str = (18 + ip * 20).ToString & "  O.K."
                        PrintLine(fp, W_str)
                    Else
                        W_str = (18 + ip * 20).ToString & "  N.G."
                        PrintLine(fp, W_str)
                    End If
                Else
                    ' ＨＷＣが有り
                    If (jbp(i).m_dTul(ip) <= Cal_Hari.TKK.m_dTuca(0) * Sfac) Then
                        W_str = (17 + ip * 20).ToString & "  " & StrTool.ValToStr(Cal_Hari.TKK.m_dTuca(0) * Sfac, "##0.000", 10)
                        PrintLine(fp, W_str)
                        W_str = (18 + ip * 20).ToString & "  O.K."
                        PrintLine(fp, W_str)
                    Else
                        W_str = (17 + ip * 20).ToString & "  " & StrTool.ValToStr(Cal_Hari.TKK.m_dTuca(1) * Sfac, "##0.000", 10)
                        PrintLine(fp, W_str)
                        If (jbp(i).m_dTul(ip) <= Cal_Hari.TKK.m_dTuca(1) * Sfac) Then
                            W_str = (18 + ip * 20).ToString & "  O.K."
                            PrintLine(fp, W_str)
                        Else
                            W_str = (18 + ip * 20).ToString & "  N.G."
                            PrintLine(fp, W_str)
                        End If
                    End If
                End If

                ' Reinforcement detail lines are written only when HWC exists. Field 50 is
                ' rewritten with the same text for each side, and field 25 or 45 shows bar size,
                ' number of sets and pitch.
                If jbp(i).HTK.TKei <> 0 Then
                    W_str = "50  せん断補強鉄筋径・組数・間隔"
                    PrintLine(fp, W_str)
                    W_str = (25 + ip * 20).ToString & "  D" & StrTool.ValToStr(jbp(i).HTK.Kei, "#0", 2) & StrTool.ValToStr(jbp(i).HTK.Cple, "###0", 3) & " 組 " & StrTool.ValToStr(jbp(i).HTK.Pich, "###0", 5) & " mm"
                    PrintLine(fp, W_str)

                    ' The stress detail is filled in only when m_dTul exceeds m_dTuca(0) without
                    ' the Sfac factor. Otherwise fields 19, 20, 22, 23 and 24 get dashes, while 21
                    ' and 26 still show Ashk and m_dAws.
                    If (jbp(i).m_dTul(ip) > Cal_Hari.TKK.m_dTuca(0)) Then

                        W_str = (19 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_dSdck(ip), "###0.000", 10)
                        PrintLine(fp, W_str)
                        W_str = (20 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_dSdsk(ip), "###0.000", 10)
                        PrintLine(fp, W_str)
                        W_str = (21 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).HTK.Ashk, "####0.0", 10)
                        PrintLine(fp, W_str)
                        W_str = (26 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_dAws(ip), "####0.0", 10)
                        PrintLine(fp, W_str)
                        W_str = (22 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_dSGsh(ip), "###0.000", 10)
                        PrintLine(fp, W_str)
                        ' Reinforcement stress m_dSGsh is judged against m_dSgsa*Cfac. For
                        ' example, m_dSgsa 180 with Cfac 1.5 gives a printed limit of 270.000.
                        W_str = (23 + ip * 20).ToString & "  " & StrTool.ValToStr(Cal_Hari.TKK.m_dSgsa * Cfac, "####0.000", 10)
                        PrintLine(fp, W_str)
                        ' Field 24 receives a dash line first, followed by the O.K./N.G. line with
                        ' the same field number.
                        W_str = (24 + ip * 20).ToString & "  " & "────"
                        PrintLine(fp, W_str)
                        If (jbp(i).m_dSGsh(ip) <= Cal_Hari.TKK.m_dSgsa * Cfac) Then
                            W_str = (24 + ip * 20).ToString & "  O.K."
                            PrintLine(fp, W_str)

                        Else
                            W_str = (24 + ip * 20).ToString & "  N.G."
                            PrintLine(fp, W_str)

                        End If
                    Else
                        W_str = (19 + ip * 20).ToString & "  " & "────"
                        PrintLine(fp, W_str)
                        W_str = (20 + ip * 20).ToString & "  " & "────"
                        PrintLine(fp, W_str)
                        W_str = (21 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).HTK.Ashk, "####0.0", 10)
                        PrintLine(fp, W_str)
                        W_str = (26 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_dAws(ip), "####0.0", 10)
                        PrintLine(fp, W_str)
                        W_str = (22 + ip * 20).ToString & "  " & "────"
                        PrintLine(fp, W_str)
                        W_str = (23 + ip * 20).ToString & "  " & "────"
                        PrintLine(fp, W_str)
                        W_str = (24 + ip * 20).ToString & "  " & "────"
                        PrintLine(fp, W_str)
                    End If


                End If
            Next ip
            ' The KYK05 area page appears only when sw_Ky_HkS is 0 and HWC exists, the same case
            ' that selected KYK07 above. Each side passes when Ashk is at least m_dAws; for
            ' example, 253.4 against 200.0 prints O.K. in field 18.
            If GALDEREN.Clj.sw_Ky_HkS = 0 And jbp(i).HTK.TKei <> 0 Then
                W_str = "$0  GALDEREN_KYK05.PFM"
                PrintLine(fp, W_str)
                For ip = 0 To 1
                    W_str = (16 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).HTK.Ashk, "####0.0", 10)
                    PrintLine(fp, W_str)
                    W_str = (17 + ip * 20).ToString & "  " & StrTool.ValToStr(jbp(i).m_dAws(ip), "####0.0", 10)
                    PrintLine(fp, W_str)
                    If (jbp(i).HTK.Ashk >= jbp(i).m_dAws(ip)) Then
                        W_str = (18 + ip * 20).ToString & "  O.K."
                        PrintLine(fp, W_str)
                    Else
                        W_str = (18 + ip * 20).ToString & "  N.G."
                        PrintLine(fp, W_str)
                    End If
                Next ip
            End If

        Next i
    End Sub
End Module
End Namespace

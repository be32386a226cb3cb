' Writes one beam's design-force report as lines of template directives: a line starting with $0
' selects a PFM form, and a line starting with a two-digit number fills a field of that form.
' There are two parts, ultimate (or safety) and serviceability. Each part walks its
' load-combination slots and prints a case header and the names of the load terms. Then, for the
' positive and negative sense, it prints the per-term values and the governing design value. The
' parameter p switches every value between the bending-moment arrays and the shear arrays, and
' PrintLine needs file number fp to be open for output already.
Option Strict Off
Option Explicit On

Namespace GALDEREN_SI
Partial Module AEC_Print

    ''' <summary>
    ''' 断面設計（梁の設計用応力） HRP60.PFM
    ''' </summary>
    ''' <param name="jbp">梁の計算データ</param>
    ''' <param name="p">0=曲げ,1=せん断</param>
    ''' <param name="fp">ファイル番号</param>
    Private Sub mkp_Hr_bp_KMWS_Genk1(ByVal jbp As Cal_Hari.JBP_Data, ByVal p As Integer, ByVal fp As Integer)
        Dim s As String

        Dim i As Integer, nn As Integer
        Dim k As Integer, kk As Integer
        Dim m As Integer

        s = "$0  BLANK01.PFM"
        PrintLine(fp, s)
        ' Sw_Sekkei equal to 2 changes only the heading wording; the values printed afterwards do
        ' not depend on it.
        If (Include.GALDERENData.khn.Sw_Sekkei = 2) Then
            s = "00  安全性(断面破壊)"
            PrintLine(fp, s)
        Else
            s = "00  終局限界状態"
            PrintLine(fp, s)
        End If

        '
        '       終局限界状態の設計用応力
        '
        s = "$0  GALDEREN_HRP60.PFM"     'KMWSPT.TBLより
        PrintLine(fp, s)
        If p = 0 Then
            s = "10  設計用値 M (kN・m)"
            PrintLine(fp, s)
        Else
            s = "10  設計用値 S ( kN ) "
            PrintLine(fp, s)
        End If


        ' nn counts every combination slot, including skipped ones, so labels keep the slot
        ' position: if slot 0 is empty and slot 1 is used, the first case printed is case-2.
        nn = 0
        For i = 0 To 6
            ' Column 10 of nKe gates the whole combination; when it is zero or negative nothing is
            ' printed for slot i.
            If nKe(i, 10) > 0 Then
                'KMWSPT.TBLより
                s = "$0  GALDEREN_HRP61.PFM"
                PrintLine(fp, s)
                s = "00  case-" & nn + 1
                PrintLine(fp, s)

                nn = nn + 1
                ' kk numbers the name fields consecutively from 10 and closes up gaps in pKe: with
                ' pKe entries 3, -1, 5 for slot i, the two names go to fields 10 and 11.
                kk = 0
                For k = 0 To 7

                    If pKe(i, k) >= 0 Then
                        s = CStr(10 + kk) & "  " & KMj(pKe(i, k))
                        PrintLine(fp, s)
                        kk = kk + 1
                    End If

                Next

                If p = 0 Then
                    ' m = 0 is the positive sense and m = 1 the negative; a sense whose governing
                    ' moment is exactly zero gets no HRP62 block at all.
                    For m = 0 To 1
                        If jbp.m_dmaxMddeg(i, m) <> 0 Then
                            'KMWSPT.TBLより
                            s = "$0  GALDEREN_HRP62.PFM"
                            PrintLine(fp, s)
                            If m = 0 Then
                                s = "00  +"
                                PrintLine(fp, s)
                            Else
                                s = "00  -"
                                PrintLine(fp, s)
                            End If


                            ' Value fields are numbered 10 + k from the term index itself and
                            ' gated on nKe rather than pKe, so they are not compacted the way the
                            ' name fields are.
                            For k = 0 To 7
                                If nKe(i, k) >= 0 Then
                                    s = CStr(10 + k) & "  " & StrTool.ValToStr(jbp.m_dGfmeg(i, k, m), "0.00", 4)
                                    PrintLine(fp, s)
                                End If
                            Next

                            ' Field 20 carries the governing design value with three decimals,
                            ' after the per-term values printed with two.
                            s = "20  " & StrTool.ValToStr(jbp.m_dmaxMddeg(i, m), "###0.000", 10)
                            PrintLine(fp, s)
                        End If
                    Next
                Else
                    ' The shear branch has the same layout as the moment branch but reads
                    ' m_dmaxSddeg and m_dGfseg.
                    For m = 0 To 1
                        If jbp.m_dmaxSddeg(i, m) <> 0 Then
                            'KMWSPT.TBLより
                            s = "$0  GALDEREN_HRP62.PFM"
                            PrintLine(fp, s)
                            If m = 0 Then
                                s = "00  +"
                                PrintLine(fp, s)
                            Else
                                s = "00  -"
                                PrintLine(fp, s)
                            End If


                            For k = 0 To 7
                                If nKe(i, k) >= 0 Then
                                    s = CStr(10 + k) & "  " & StrTool.ValToStr(jbp.m_dGfseg(i, k, m), "0.00", 4)
                                    PrintLine(fp, s)
                                End If
                            Next

                            s = "20  " & StrTool.ValToStr(jbp.m_dmaxSddeg(i, m), "###0.000", 10)
                            PrintLine(fp, s)
                        End If
                    Next
                End If
            Else
                ' Keeps the case number in step with i even though this slot prints nothing.
                nn = nn + 1
            End If
        Next

        ' BLANK02 separates the ultimate section from the serviceability heading that follows.
        s = "$0  BLANK02.PFM"
        PrintLine(fp, s)

        '
        '       使用限界状態（No.1式）の設計用応力
        '
        s = "$0  BLANK01.PFM"
        PrintLine(fp, s)
        If (Include.GALDERENData.khn.Sw_Sekkei = 2) Then
            s = "00  使用性"
            PrintLine(fp, s)
        Else
            s = "00  使用限界状態"
            PrintLine(fp, s)
        End If
        s = "$0  GALDEREN_HRP60.PFM"     'KMWSPT.TBLより
        PrintLine(fp, s)

        If p = 0 Then
            s = "10  設計用値 M (kN・m)"
            PrintLine(fp, s)
        Else
            s = "10  設計用値 S ( kN ) "
            PrintLine(fp, s)
        End If


        ' Serviceability uses the same layout over four slots, reading nKs, pKs and the sg arrays;
        ' nn restarts, so labels again follow the slot position from case-1.
        nn = 0
        For i = 0 To 3
            If nKs(i, 10) > 0 Then
                'KMWSPT.TBLより

                s = "$0  GALDEREN_HRP61.PFM"
                PrintLine(fp, s)
                s = "00  case-" & nn + 1
                PrintLine(fp, s)

                nn = nn + 1

                kk = 0
                For k = 0 To 7

                    ' Uses the same compaction as the ultimate names: only non-negative pKs
                    ' entries print, on consecutive fields.
                    If pKs(i, k) >= 0 Then
                        s = CStr(10 + kk) & "  " & KMj(pKs(i, k))
                        PrintLine(fp, s)
                        kk = kk + 1
                    End If

                Next

                If p = 0 Then
                    For m = 0 To 1
                        If jbp.m_dmaxMddsg(i, m) <> 0 Then
                            'KMWSPT.TBLより
                            s = "$0  GALDEREN_HRP62.PFM"
                            PrintLine(fp, s)
                            If m = 0 Then
                                s = "00  +"
                                PrintLine(fp, s)
                            Else
                                s = "00  -"
                                PrintLine(fp, s)
                            End If


                            For k = 0 To 7
                                If nKs(i, k) >= 0 Then
                                    s = CStr(10 + k) & "  " & StrTool.ValToStr(jbp.m_dGfmsg(i, k, m), "0.00", 4)
                                    PrintLine(fp, s)
                                End If
                            Next

                            ' Field 20 here is the governing serviceability moment for sense m.
                            s = "20  " & StrTool.ValToStr(jbp.m_dmaxMddsg(i, m), "###0.000", 10)
                            PrintLine(fp, s)
                        End If
                    Next
                Else
                    For m = 0 To 1
                        If jbp.m_dmaxSddsg(i, m) <> 0 Then
                            'KMWSPT.TBLより
                            s = "$0  GALDEREN_HRP62.PFM"
                            PrintLine(fp, s)
                            If m = 0 Then
                                s = "00  +"
                                PrintLine(fp, s)
                            Else
                                s = "00  -"
                                PrintLine(fp, s)
                            End If


                            For k = 0 To 7
                                If nKs(i, k) >= 0 Then
                                    ' As in the ultimate section, the shear term values use field
                                    ' 10 + k and are gated on nKs.
                                    s = CStr(10 + k) & "  " & StrTool.ValToStr(jbp.m_dGfssg(i, k, m), "0.00", 4)
                                    PrintLine(fp, s)
                                End If
                            Next

                            s = "20  " & StrTool.ValToStr(jbp.m_dmaxSddsg(i, m), "###0.000", 10)
                            PrintLine(fp, s)
                        End If
                    Next
                End If
            Else
                ' Skipped serviceability slots still advance nn, so the later case labels stay
                ' tied to their slot.
                nn = nn + 1
            End If
        Next

    End Sub

End Module
End Namespace

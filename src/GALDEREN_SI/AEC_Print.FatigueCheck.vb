Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Namespace GALDEREN_SI
Partial Module AEC_Print
    '-----------------------------------------------------------------------
    '　補強後の判定結果の出力（杭基礎以外）
    '-----------------------------------------------------------------------
    Private Sub make_Hr_genk_write_ek_hg(ByVal jbp() As JBP_Data, ByVal fp As Integer, ByVal GALDEREN As GALDEREN_data, ByVal sw As Integer, ByVal sw1 As Integer, ByVal sw2 As Integer)

        ' Writes one bending and/or shear fatigue block per entry of jbp. A nonzero sw1 turns the
        ' bending part on and a nonzero sw2 the shear part, so if both are zero only the member
        ' titles are written. The first ktp_n(sw) entries print as supports and the rest as spans.
        ' An sw of 0 or 2 labels the two sides 海/陸; any other value labels them 上/下.
        Dim i As Integer
        Dim wr As Integer
        ' k serves three jobs here: the side index in the material table, the load-case row in the
        ' stress tables, and the load-case row in the detail loops. Each For starts it again, so
        ' no value carries from one section to the next.
        Dim k As Integer
        ' s is the side index, 0 for 海/上 and 1 for 陸/下, in every table except the material table,
        ' where k holds the side instead.
        Dim s As Integer
        ' vari(0) holds the three-place mantissa and vari(1) the power of ten whenever a count is
        ' written in the a×10$U b form.
        Dim vari(1) As Double
        ' aa and bb are indexed by a verdict flag, so every flag used with them must be 0 or 1, or
        ' the lookup throws.
        Dim aa(1) As String
        Dim bb(1) As String
        ' These two hold the values for fields 14 and 15 (34 and 35 on side 1). They are set again
        ' on every pass of the side loop, so nothing carries over between sides or members.
        Dim m_dpa As Double
        Dim m_dpb As Double
        ' m_sw is loaded from an index array just before each life lookup in the summaries. It
        ' serves as a row of the life arrays, not as a flag.
        Dim m_sw As Integer
        ' sw3 is set back to 0 before each summary (bending, concrete shear, reinforcement shear),
        ' so the note after a summary depends only on the flags read in that summary.
        Dim sw3 As Integer

        ' Every output line is built in this one string and then handed to PrintLine. Each
        ' assignment replaces the whole line, so a PrintLine with no new assignment before it
        ' writes the previous text again.
        Dim ktp_sftk As String


        ' 2016.10.19 (H28補強会)
        ktp_sftk = "$0  GALDEREN_HGK03.PFM   GALDEREN_HGK03.PZK"
        ' These template lines are written once, before the member loop, not once per member.
        PrintLine(fp, ktp_sftk)
        ' 2016.10.19 (H28補強会)
        ktp_sftk = "$0  GALDEREN_HGK01.PFM   GALDEREN_HGK01.PZK"
        PrintLine(fp, ktp_sftk)
        ' 2016.10.19 (H28補強会)
        ktp_sftk = "$0  GALDEREN_HGK02.PFM   GALDEREN_HGK02.PZK"
        PrintLine(fp, ktp_sftk)
        ' 2017.06.07 (H29補強会)
        ktp_sftk = "$0  GALDEREN_HGK04.PFM                "
        ' Unlike the other template lines, this one names only a .PFM file, padded with spaces
        ' where the .PZK name would go.
        PrintLine(fp, ktp_sftk)

        ' 2016.10.19 (H28補強会) 注①
        ktp_sftk = "$0  GALDEREN_HGK05.PFM   GALDEREN_HGK05.PZK"
        PrintLine(fp, ktp_sftk)
        ' 2016.10.19 (H28補強会) 注①
        ktp_sftk = "$0  GALDEREN_HGK06.PFM   GALDEREN_HGK06.PZK"
        PrintLine(fp, ktp_sftk)



        ' An empty jbp writes only the template lines above.
        For i = 0 To jbp.Length - 1
            ' 2015.04.08 ２行に分割
            If (i < ktp_n(sw)) Then
                ' Support entries are numbered i + 1. With ktp_n(sw) = 3, entries 0 to 2 print as
                ' 支点部1 to 支点部3.
                wr = i + 1
                ktp_sftk = "$N3 支点部" & wr
                PrintLine(fp, ktp_sftk)
                ' 2015.04.08 ２行に分割

            Else
                ' Span numbers start again at 1 after the supports. With ktp_n(sw) = 3, entry 3
                ' prints as 支間部1 and entry 4 as 支間部2.
                wr = i - ktp_n(sw) + 1
                ktp_sftk = "$N3 支間部" & wr
                PrintLine(fp, ktp_sftk)

            End If

            ktp_sftk = "$1  BLANK01.PFM"
            PrintLine(fp, ktp_sftk)
            '
            If sw1 <> 0 Then

                ' The 00 line below fills this template's title field, repeating the member name
                ' already printed by the $N3 line.
                ktp_sftk = "$0  GALDEREN_HGK10.PFM" ' 2015.02.12
                PrintLine(fp, ktp_sftk) ' 2015.02.12
                ' 

                If (i < ktp_n(sw)) Then
                    ' This uses the same split on ktp_n(sw) as the $N3 heading, so the two names
                    ' always agree for a given entry.
                    wr = i + 1
                    ktp_sftk = "00  支点部" & wr
                    PrintLine(fp, ktp_sftk)
                Else
                    wr = i - ktp_n(sw) + 1
                    ktp_sftk = "00  支間部" & wr
                    PrintLine(fp, ktp_sftk)
                End If
                ' sw = 0 and sw = 2 share the 海/陸 labels, and every other sw value, negative ones
                ' included, takes the 上/下 labels. The same test is repeated in each table below,
                ' so a new sw value must be handled in all of them alike.
                If sw = 0 Or sw = 2 Then
                    ktp_sftk = "01  海    側"
                    PrintLine(fp, ktp_sftk)
                    ktp_sftk = "02  陸    側"
                    PrintLine(fp, ktp_sftk)
                Else
                    ktp_sftk = "01  上    側"
                    PrintLine(fp, ktp_sftk)
                    ktp_sftk = "02  下    側"
                    PrintLine(fp, ktp_sftk)
                End If

                ' k is the side here: 0 for 海/上, 1 for 陸/下.
                For k = 0 To 1
                    ' Side 0 puts m_dpwa in the first field and m_dpwb in the second. Side 1 reads
                    ' them the other way round, so fields 14/34 and 15/35 do not come from the
                    ' same array on both sides.
                    If (k = 0) Then
                        m_dpa = jbp(i).HRG.m_dpwa(k)
                        m_dpb = jbp(i).HRG.m_dpwb(k)
                    Else
                        m_dpa = jbp(i).HRG.m_dpwb(k)
                        m_dpb = jbp(i).HRG.m_dpwa(k)
                    End If

                    ' + binds tighter than &, so the field code is worked out before joining. k =
                    ' 0 gives codes 10 to 16 and k = 1 gives 30 to 36. m_db is one value written
                    ' for both sides.
                    ktp_sftk = 10 + (k) * 20 & "  " & StrTool.ValToStr(jbp(i).m_db, "###0", 10)
                    PrintLine(fp, ktp_sftk)

                    ' ヤング係数
                    ktp_sftk = 11 + (k) * 20 & "  " & StrTool.ValToStr(jbp(i).m_ddy(k), "###0", 10)
                    ' m_ddy, m_dd2 and m_dAs are read at the side index k, so each needs at least
                    ' two entries.
                    PrintLine(fp, ktp_sftk)
                    '  設計基準強度
                    ktp_sftk = 12 + (k) * 20 & "  " & StrTool.ValToStr(jbp(i).m_dd2(k), "###0", 10)
                    PrintLine(fp, ktp_sftk)
                    '  鉄筋量 
                    ktp_sftk = 13 + (k) * 20 & "  " & StrTool.ValToStr(jbp(i).m_dAs(k), "###0.000", 10)
                    ' Field 13 uses three decimals, while the ###0 format of fields 10 to 12 shows
                    ' whole numbers.
                    PrintLine(fp, ktp_sftk)

                    ' 新設材料（下段筋:上値下段、 下段筋:引張鉄筋段）
                    ktp_sftk = 14 + (k) * 20 & "  " & StrTool.ValToStr(m_dpa, "0.000000", 10)
                    ' Fields 14 and 15 use six decimals, the finest format in this table.
                    PrintLine(fp, ktp_sftk)

                    ktp_sftk = 15 + (k) * 20 & "  " & StrTool.ValToStr(m_dpb, "0.000000", 10)
                    PrintLine(fp, ktp_sftk)

                    ' 中立軸    
                    ktp_sftk = 16 + (k) * 20 & "  " & StrTool.ValToStr(jbp(i).HRG.m_dkk(k), "0.000", 10)
                    ' m_dkk(k) is the last field for each side. After side 1 the loop ends and the
                    ' two blank templates below close the table.
                    PrintLine(fp, ktp_sftk)

                Next

                ' A $0 blank followed by a $1 blank separates the material table from the bending
                ' section.
                ktp_sftk = "$0  BLANK01.PFM"
                PrintLine(fp, ktp_sftk)
                ktp_sftk = "$1  BLANK02.PFM"
                PrintLine(fp, ktp_sftk)


                ' The bending section has three parts in this order: permanent-load stresses,
                ' variable-load stresses for each load case, and then the fatigue summary with its
                ' per-side detail blocks.
                ktp_sftk = "00  曲げに対する検討"
                PrintLine(fp, ktp_sftk)
                ktp_sftk = "$0  BLANK01.PFM"
                PrintLine(fp, ktp_sftk)

                ktp_sftk = "00  永久荷重"
                PrintLine(fp, ktp_sftk)
                ' HGK32 is written once as the heading of the permanent-load table, and HGK33 is
                ' then written once per side inside the loop below.
                ktp_sftk = "$0  GALDEREN_HGK32.PFM"
                PrintLine(fp, ktp_sftk)

                '  応力度
                For s = 0 To 1
                    ' Each side gets its own HGK33 block, so this loop writes two blocks whatever
                    ' the data holds.
                    ktp_sftk = "$0  GALDEREN_HGK33.PFM" ' 2015.02.12
                    PrintLine(fp, ktp_sftk) ' 2015.02.12
                    If sw = 0 Or sw = 2 Then
                        If s = 0 Then
                            ktp_sftk = "00  海側"
                            PrintLine(fp, ktp_sftk)
                        Else
                            ktp_sftk = "00  陸側"
                            PrintLine(fp, ktp_sftk)
                        End If
                    Else
                        If s = 0 Then
                            ktp_sftk = "00  上側"
                            PrintLine(fp, ktp_sftk)
                        Else
                            ktp_sftk = "00  下側"
                            PrintLine(fp, ktp_sftk)
                        End If
                    End If
                    '基礎
                    If sw = 1 Then '上部
                        '新設曲げモーメント
                        ktp_sftk = "01  " & StrTool.ValToStr(jbp(i).HRG.m_dMpg(s), "###0.000", 10)
                        ' Only sw = 1 prints HRG.m_dMpg. For every other sw, field 01 is written
                        ' as 0.000, but the stresses in fields 10 to 12 are still read from HRG
                        ' for every sw value.
                        PrintLine(fp, ktp_sftk)
                    Else
                        ktp_sftk = "01  " & StrTool.ValToStr(0.0, "###0.000", 10)
                        PrintLine(fp, ktp_sftk)
                    End If
                    '新設コンクリートの圧縮応力度
                    ktp_sftk = "10  " & StrTool.ValToStr(jbp(i).HRG.m_dSgcp(s), "###0.000", 8)
                    PrintLine(fp, ktp_sftk)
                    '新設鉄筋の圧縮応力度
                    ktp_sftk = "11  " & StrTool.ValToStr(jbp(i).HRG.m_dSgspe(s, 0), "###0.000", 8)
                    ' m_dSgspe is read with second index 0 for field 11 and 1 for field 12, so it
                    ' needs two columns for each side.
                    PrintLine(fp, ktp_sftk)
                    '新設鉄筋の引張応力度
                    ktp_sftk = "12  " & StrTool.ValToStr(jbp(i).HRG.m_dSgspe(s, 1), "###0.000", 8)
                    PrintLine(fp, ktp_sftk)
                Next

                ' Two $0 blanks in a row separate the permanent-load table from the variable-load
                ' table.
                ktp_sftk = "$0  BLANK01.PFM"
                PrintLine(fp, ktp_sftk)
                ktp_sftk = "$0  BLANK01.PFM"
                PrintLine(fp, ktp_sftk)


                ktp_sftk = "00  変動荷重"
                PrintLine(fp, ktp_sftk)

                '
                For s = 0 To 1
                    ' The number after $R is 3 plus np and grows with the load cases printed
                    ' below. For example, np = 4 writes "$R  7".
                    ktp_sftk = "$R  " & 3 + jbp(i).HRG.np
                    PrintLine(fp, ktp_sftk)
                    ' HGK11 opens each side's variable-load block. It is written once per side,
                    ' right after that side's $R line.
                    ktp_sftk = "$0  GALDEREN_HGK11.PFM" ' 2015.02.12
                    PrintLine(fp, ktp_sftk) ' 2015.02.12
                    If sw = 0 Or sw = 2 Then
                        If s = 0 Then
                            ktp_sftk = "00  海側"
                            PrintLine(fp, ktp_sftk)
                        Else
                            ktp_sftk = "00  陸側"
                            PrintLine(fp, ktp_sftk)
                        End If
                    Else
                        If s = 0 Then
                            ktp_sftk = "00  上側"
                            PrintLine(fp, ktp_sftk)
                        Else
                            ktp_sftk = "00  下側"
                            PrintLine(fp, ktp_sftk)
                        End If
                    End If
                    ' One HGK12 row per load case k, numbered from 1. np = 0 writes only the side
                    ' header.
                    For k = 0 To jbp(i).HRG.np - 1
                        ' HGK12 is repeated for every load-case row, so the output grows with
                        ' HRG.np. This is why the $R value above adds np.
                        ktp_sftk = "$0  GALDEREN_HGK12.PFM" ' 2015.02.12
                        PrintLine(fp, ktp_sftk) ' 2015.02.12
                        ' Rows are numbered from 1 with k + 1 joined as text, so k = 0 writes "00
                        ' 1".
                        ktp_sftk = "00  " & k + 1
                        PrintLine(fp, ktp_sftk)
                        '新設曲げモーメント
                        ktp_sftk = "01  " & StrTool.ValToStr(jbp(i).HRG.m_dMp(k, s), "###0.000", 10)
                        ' m_dMp and the four stress arrays below are read at (k, s), so each needs
                        ' at least HRG.np rows and two columns.
                        PrintLine(fp, ktp_sftk)
                        '新設コンクリートの引張応力度
                        ktp_sftk = "10  " & StrTool.ValToStr(jbp(i).HRG.m_dSgca(k, s), "###0.000", 8)
                        PrintLine(fp, ktp_sftk)
                        '新設コンクリートの圧縮応力度
                        ktp_sftk = "11  " & StrTool.ValToStr(jbp(i).HRG.m_dSgcb(k, s), "###0.000", 8)
                        PrintLine(fp, ktp_sftk)
                        '新設鉄筋の圧縮応力度
                        ktp_sftk = "12  " & StrTool.ValToStr(jbp(i).HRG.m_dSgsa(k, s), "###0.000", 8)
                        PrintLine(fp, ktp_sftk)
                        '新設鉄筋の圧縮応力度
                        ktp_sftk = "13  " & StrTool.ValToStr(jbp(i).HRG.m_dSgsb(k, s), "###0.000", 8)
                        PrintLine(fp, ktp_sftk)
                    Next

                    ' A blank follows each side's block, so the variable-load table ends with two
                    ' blanks, one per side.
                    ktp_sftk = "$0  BLANK01.PFM"
                    PrintLine(fp, ktp_sftk)
                Next

                '鉄筋応力度変化量
                ktp_sftk = "$R  " & 4 + jbp(i).HRG.np
                ' With np = 4 this writes "$R  8", one more than the variable-load table's count
                ' for the same np.
                PrintLine(fp, ktp_sftk)
                ktp_sftk = "$0  GALDEREN_HGK13.PFM" ' 2015.02.12
                PrintLine(fp, ktp_sftk) ' 2015.02.12
                If sw = 0 Or sw = 2 Then
                    ktp_sftk = "01  海側"
                    PrintLine(fp, ktp_sftk)
                    ktp_sftk = "02  陸側"
                    PrintLine(fp, ktp_sftk)
                    ktp_sftk = "11  $Ss海$Z"
                    PrintLine(fp, ktp_sftk)
                    ktp_sftk = "12  $Ss陸$Z"
                    PrintLine(fp, ktp_sftk)
                Else
                    ktp_sftk = "01  上側"
                    PrintLine(fp, ktp_sftk)
                    ktp_sftk = "02  下側"
                    PrintLine(fp, ktp_sftk)
                    ktp_sftk = "11  $Ss上$Z"
                    PrintLine(fp, ktp_sftk)
                    ktp_sftk = "12  $Ss下$Z"
                    PrintLine(fp, ktp_sftk)
                End If
                ' This table writes one HGK14 row per load case and puts both sides' values in
                ' that row. The variable-load table does the opposite, looping sides outside load
                ' cases.
                For k = 0 To jbp(i).HRG.np - 1
                    ktp_sftk = "$0  GALDEREN_HGK14.PFM" ' 2015.02.12
                    PrintLine(fp, ktp_sftk) ' 2015.02.12
                    ktp_sftk = "00  " & k + 1
                    PrintLine(fp, ktp_sftk)
                    ' For side s the field codes are 10+s, 20+s and 12+10*s. That gives 10, 20, 12
                    ' for s = 0 and 11, 21, 22 for s = 1, so the six codes never collide.
                    For s = 0 To 1
                        '鉄筋の応力度変化量（海側）
                        ktp_sftk = 10 + s & "  " & StrTool.ValToStr(jbp(i).HRG.m_dSgsa(k, s), "###0.000", 8)
                        ' Fields 10+s and 20+s print m_dSgsa and m_dSgsb at (k, s), the same
                        ' entries that fields 12 and 13 of the variable-load table show. The two
                        ' tables therefore show identical numbers in these columns.
                        PrintLine(fp, ktp_sftk)
                        '鉄筋の応力度変化量（陸側）
                        ktp_sftk = 20 + s & "  " & StrTool.ValToStr(jbp(i).HRG.m_dSgsb(k, s), "###0.000", 8)
                        PrintLine(fp, ktp_sftk)
                        '鉄筋の応力度変化量（陸側）
                        ktp_sftk = 12 + (10 * s) & "  " & StrTool.ValToStr(jbp(i).HRG.m_dSgsri(k, s), "###0.000", 8)
                        ' m_dSgsri(k, s) is also the stress shown in field 01 of the steel detail
                        ' block further down.
                        PrintLine(fp, ktp_sftk)

                    Next
                Next

                ktp_sftk = "$0  BLANK01.PFM"
                PrintLine(fp, ktp_sftk)
                ' This $R is written after the blank. A fixed $R 8 follows for the HGK15 summary,
                ' whose rows do not depend on np.
                ktp_sftk = "$R  " & 4 + jbp(i).HRG.np
                PrintLine(fp, ktp_sftk)

                ktp_sftk = "$R  8"
                PrintLine(fp, ktp_sftk)
                ' HGK15 holds the bending fatigue summary. For each side it gives the allowable
                ' stress, the life with its comparison mark and the verdict text, first for
                ' concrete and then for steel.
                ktp_sftk = "$0  GALDEREN_HGK15.PFM" ' 2015.02.12
                PrintLine(fp, ktp_sftk) ' 2015.02.12
                If sw = 0 Or sw = 2 Then
                    ktp_sftk = "01  海側"
                    PrintLine(fp, ktp_sftk)
                    ktp_sftk = "02  陸側"
                    PrintLine(fp, ktp_sftk)
                Else
                    ktp_sftk = "01  上側"
                    PrintLine(fp, ktp_sftk)
                    ktp_sftk = "02  下側"
                    PrintLine(fp, ktp_sftk)
                End If

                ' Index 0 is the pass pair (＞, 疲労破壊しない) and index 1 is the fail pair (≦, 疲労破壊する).
                ' The printed comparison is always against 2.0×10$U6$Z.
                aa(0) = "＞"
                aa(1) = "≦"
                bb(0) = "疲労破壊しない"
                bb(1) = "疲労破壊する"

                ' sw3 becomes 1 when any side's concrete or steel flag is nonzero. It then selects
                ' the note saying the detailed check follows.
                sw3 = 0

                ' Each pass writes six fields: concrete at 10-12 or 20-22 and steel at 30-32 or
                ' 40-42. Both sides' results therefore share one HGK15 row.
                For s = 0 To 1

                    ' Field codes are 10-12 and 30-32 for side 0, and 20-22 and 40-42 for side 1.
                    ktp_sftk = 10 + (s) * 10 & "  " & StrTool.ValToStr(jbp(i).HRG.m_dSgcrd(s), "##0.000", 8)
                    PrintLine(fp, ktp_sftk)
                    ' m_sw is a row index into the two-dimensional life arrays. It picks which
                    ' load case's life is reported for side s and must stay within the first bound
                    ' of m_dNica1D.
                    m_sw = jbp(i).HRG.m_iSgcrd(s)
                    ' The life is printed as a mantissa with the exponent between $U and $Z.
                    ' ValToStrB with width 2 formats the exponent here, while the detail rows
                    ' further down use ValToStr with width 1.
                    ktp_sftk = 11 + (s) * 10 & "  " & StrTool.ValToStr(jbp(i).HRG.m_dNica1D(m_sw, s), "0.000", 5) & "×10$U" & StrTool.ValToStrB(jbp(i).HRG.m_dNica10(m_sw, s), "0", 2) & "$Z  " & aa(jbp(i).HRG.m_iNicj(m_sw, s)) & "  2.0×10$U6$Z"
                    ' m_dNica1D, m_dNica10 and m_iNicj are all read at the same (m_sw, s), so the
                    ' mantissa, the exponent and the verdict always come from one load case.
                    PrintLine(fp, ktp_sftk)
                    ktp_sftk = 12 + (s) * 10 & "  " & bb(jbp(i).HRG.m_iNicj(m_sw, s))
                    PrintLine(fp, ktp_sftk)
                    ' Only the flag in the row chosen by m_sw is tested. Flags of other load cases
                    ' never change sw3.
                    If (jbp(i).HRG.m_iNicj(m_sw, s) <> 0) Then

                        sw3 = 1

                    End If

                    ' Steel fields are written in the same pass as concrete, so for s = 0 the
                    ' codes run 10-12 and then 30-32 before side 1 begins.
                    ktp_sftk = 30 + (s) * 10 & "  " & StrTool.ValToStr(jbp(i).HRG.m_dSgsrd(s), "##0.000", 8)

                    PrintLine(fp, ktp_sftk)
                    ' m_sw is reloaded from m_iSgsrd, so the steel life of a side can come from a
                    ' different load case than its concrete life.
                    m_sw = jbp(i).HRG.m_iSgsrd(s)
                    ktp_sftk = 31 + (s) * 10 & "  " & StrTool.ValToStr(jbp(i).HRG.m_dNisa1D(m_sw, s), "0.000", 5) & "×10$U" & StrTool.ValToStrB(jbp(i).HRG.m_dNisa10(m_sw, s), "0", 2) & "$Z  " & aa(jbp(i).HRG.m_iNisj(m_sw, s)) & "  2.0×10$U6$Z"
                    PrintLine(fp, ktp_sftk)
                    ktp_sftk = 32 + (s) * 10 & "  " & bb(jbp(i).HRG.m_iNisj(m_sw, s))
                    PrintLine(fp, ktp_sftk)
                    If (jbp(i).HRG.m_iNisj(m_sw, s) <> 0) Then
                        sw3 = 1
                    End If
                Next

                ' 2015.04.13 回数を調整
                ktp_sftk = "$0  BLANK02.PFM"
                PrintLine(fp, ktp_sftk)

                ' Both notes start at field 00; only the sw3 = 0 note has a second, 01 line.
                If (sw3 = 0) Then
                    ' With sw3 = 0 the two-line note is written, and otherwise the one-line note.
                    ' Either branch leaves its last line in ktp_sftk.
                    ktp_sftk = "00  疲労寿命は全て200万回を越えている場合、"
                    PrintLine(fp, ktp_sftk)
                    ktp_sftk = "01  もしくは疲労寿命が0の場合には疲労に対する検討を省略する"
                    PrintLine(fp, ktp_sftk)

                Else
                    ktp_sftk = "00  疲労寿命が200万回を下回る部材について疲労に対する検討を行う"
                    PrintLine(fp, ktp_sftk)


                End If
                ' 2015.04.13
                PrintLine(fp, ktp_sftk)

                ' The concrete loop finishes both sides before the steel loop starts, so all
                ' concrete detail blocks come before all steel blocks.
                For s = 0 To 1
                    ' A zero equivalent count skips the whole detail block for that side. sw3 does
                    ' not gate these blocks.
                    If jbp(i).HRG.m_dZNic(s) <> 0 Then
                        ' The detail row count is 10 plus np, so np = 4 writes "$R  14".
                        ktp_sftk = "$R  " & 10 + jbp(i).HRG.np
                        PrintLine(fp, ktp_sftk)
                        ' HGK16 heads both the concrete and the steel detail blocks, and only the
                        ' 00 title tells them apart.
                        ktp_sftk = "$0  GALDEREN_HGK16.PFM" ' 2015.02.12
                        PrintLine(fp, ktp_sftk) ' 2015.02.12
                        If sw = 0 Or sw = 2 Then
                            If s = 0 Then
                                ktp_sftk = "00  コンクリート－海側"
                            Else
                                ktp_sftk = "00  コンクリート－陸側"
                            End If
                        Else
                            If s = 0 Then
                                ktp_sftk = "00  コンクリート－上側"
                            Else
                                ktp_sftk = "00  コンクリート－下側"
                            End If
                        End If
                        ' The title is chosen in the If block above and printed once here, rather
                        ' than inside each branch as the earlier tables do.
                        PrintLine(fp, ktp_sftk)
                        For k = 0 To jbp(i).HRG.np - 1
                            ' HGK17 is written once for each load-case row, so the block grows
                            ' with np.
                            ktp_sftk = "$0  GALDEREN_HGK17.PFM" ' 2015.02.12
                            PrintLine(fp, ktp_sftk) ' 2015.02.12

                            ' hd and ni come from GALDEREN.GHR and are indexed by load case k, so they
                            ' need at least HRG.np entries.
                            ktp_sftk = "00  " & StrTool.ValToStr(GALDEREN.GHR.hd(k), "##0.000", 8) ' 2015.04.13
                            PrintLine(fp, ktp_sftk)

                            '新設コンクリートの応力度（上値下段、次値引張鉄筋段）
                            ktp_sftk = "01  " & StrTool.ValToStr(jbp(i).HRG.m_dSgcri(k, s), "##0.000", 8)
                            ' Field 02 below reads m_dNica1D and m_dNica10 at (k, s). These are
                            ' the arrays the summary reads at (m_sw, s), so the summary row
                            ' reappears here among the others.
                            PrintLine(fp, ktp_sftk)
                            '新設コンクリートの応力度変化量
                            ktp_sftk = "02  " & StrTool.ValToStr(jbp(i).HRG.m_dNica1D(k, s), "0.000", 5) & "×10$U" & StrTool.ValToStr(jbp(i).HRG.m_dNica10(k, s), "0", 1)
                            ' This exponent uses ValToStr with width 1, and the line ends at the
                            ' exponent with no $Z marker after it, unlike the summary line.
                            PrintLine(fp, ktp_sftk)

                            '新設コンクリートの応力度繰り返し数
                            vari(1) = CalTool.Count10(GALDEREN.GHR.ni(k))
                            ' The count is divided by 10 raised to vari(1) before funMarume gets 3
                            ' and MRE_SW. For instance, if Count10 gives 6 for a count of
                            ' 2,000,000, the scaled value is 2 and the line reads 2.000×10$U6.
                            vari(0) = Marume.funMarume(GALDEREN.GHR.ni(k) / 10 ^ vari(1), 3, MRE_SW)
                            ktp_sftk = "03  " & StrTool.ValToStr(vari(0), "0.000", 5) & "×10$U" & StrTool.ValToStr(vari(1), "0", 1)
                            PrintLine(fp, ktp_sftk)
                            '新設コンクリートの設計基準強度
                            If (jbp(i).HRG.m_iNicj(k, s) <> 0) Then
                                ' Field 04 appears only when m_iNicj(k, s) is nonzero, so rows for
                                ' load cases flagged 0 stop at field 03.
                                ktp_sftk = "04  " & StrTool.ValToStr(jbp(i).HRG.m_dNicb1D(k, s), "0.000", 5) & "×10$U" & StrTool.ValToStr(jbp(i).HRG.m_dNicb10(k, s), "0", 1)
                                PrintLine(fp, ktp_sftk)
                            End If
                        Next

                        '等価繰り返し携挙
                        ktp_sftk = "$0  GALDEREN_HGK18.PFM" ' 2015.02.12
                        PrintLine(fp, ktp_sftk) ' 2015.02.12
                        ' m_dZNic(s) is nonzero here, since the block is entered only then. It is
                        ' split into mantissa and exponent in the same way as the per-case counts
                        ' above.
                        vari(1) = CalTool.Count10(jbp(i).HRG.m_dZNic(s))
                        vari(0) = Marume.funMarume(jbp(i).HRG.m_dZNic(s) / 10 ^ vari(1), 3, MRE_SW)
                        ktp_sftk = "00  " & StrTool.ValToStr(vari(0), "0.000", 5) & "×10$U" & StrTool.ValToStr(vari(1), "0", 1)
                        PrintLine(fp, ktp_sftk)
                        '引張強度
                        ktp_sftk = "01  " & StrTool.ValToStr(jbp(i).HRG.m_dFcrd(s), "###0.000", 8)
                        PrintLine(fp, ktp_sftk)
                        '新設強度による許容応力度
                        ktp_sftk = "02  " & StrTool.ValToStr(jbp(i).HRG.m_dSgcrd(s), "###0.000", 8)
                        ' m_dSgcrd(s) here is the same value written at field 10+10s of the HGK15
                        ' summary. m_dFcrd is likewise indexed by side only.
                        PrintLine(fp, ktp_sftk)
                        '応力度比
                        ktp_sftk = "03  " & StrTool.ValToStr(jbp(i).HRG.hgSgFcrd(s), "###0.000", 8)
                        PrintLine(fp, ktp_sftk)
                        ' A ratio of exactly 1 is O.K. The test uses the unrounded value, so a
                        ' printed 1.000 can still sit next to N.G. when the value is slightly
                        ' above 1.
                        If jbp(i).HRG.hgSgFcrd(s) <= 1 Then
                            ktp_sftk = "04  O.K."
                        Else
                            ktp_sftk = "04  N.G."
                        End If
                        PrintLine(fp, ktp_sftk)
                        ' BLANK02 closes each side's detail block, so a side with a zero m_dZNic
                        ' leaves no blank behind.
                        ktp_sftk = "$0  BLANK02.PFM"
                        PrintLine(fp, ktp_sftk)
                    End If
                Next

                ' Same layout as the concrete block above, driven by m_dZNis and the steel arrays.
                For s = 0 To 1
                    ' Steel blocks are gated by m_dZNis alone, independently of m_dZNic. A side
                    ' can show a steel block without a concrete block, or the reverse.
                    If jbp(i).HRG.m_dZNis(s) <> 0 Then
                        ktp_sftk = "$R  " & 10 + jbp(i).HRG.np
                        PrintLine(fp, ktp_sftk)
                        ktp_sftk = "$0  GALDEREN_HGK16.PFM" ' 2015.02.12
                        PrintLine(fp, ktp_sftk) ' 2015.02.12
                        If sw = 0 Or sw = 2 Then
                            If s = 0 Then
                                ktp_sftk = "00  鉄筋－海側"
                            Else
                                ktp_sftk = "00  鉄筋－陸側"
                            End If
                        Else
                            If s = 0 Then
                                ktp_sftk = "00  鉄筋－上側"
                            Else
                                ktp_sftk = "00  鉄筋－下側"
                            End If
                        End If
                        PrintLine(fp, ktp_sftk)
                        For k = 0 To jbp(i).HRG.np - 1
                            ktp_sftk = "$0  GALDEREN_HGK17.PFM" ' 2015.02.12
                            PrintLine(fp, ktp_sftk) ' 2015.02.12

                            ' The first field holds the same GALDEREN.GHR.hd(k) as in the concrete
                            ' block, so both detail tables start each load-case row with the same
                            ' value.
                            ktp_sftk = "00  " & StrTool.ValToStr(GALDEREN.GHR.hd(k), "##0.000", 8)
                            PrintLine(fp, ktp_sftk)

                            '新設鉄筋の応力度（上値下段、次値引張鉄筋段）
                            ktp_sftk = "01  " & StrTool.ValToStr(jbp(i).HRG.m_dSgsri(k, s), "##0.000", 8)
                            PrintLine(fp, ktp_sftk)

                            '新設鉄筋の応力度変化量
                            ktp_sftk = "02  " & StrTool.ValToStr(jbp(i).HRG.m_dNisa1D(k, s), "0.000", 5) & "×10$U" & StrTool.ValToStr(jbp(i).HRG.m_dNisa10(k, s), "0", 1)
                            PrintLine(fp, ktp_sftk)

                            '新設鉄筋の応力度繰り返し数
                            vari(1) = CalTool.Count10(GALDEREN.GHR.ni(k))
                            vari(0) = Marume.funMarume(GALDEREN.GHR.ni(k) / 10 ^ vari(1), 3, MRE_SW)
                            ktp_sftk = "03  " & StrTool.ValToStr(vari(0), "0.000", 5) & "×10$U" & StrTool.ValToStr(vari(1), "0", 1)
                            PrintLine(fp, ktp_sftk)
                            '新設鉄筋の設計基準強度
                            If (jbp(i).HRG.m_iNisj(k, s) <> 0) Then
                                ' As in the concrete block, field 04 is printed only when the
                                ' per-case flag m_iNisj(k, s) is nonzero.
                                ktp_sftk = "04  " & StrTool.ValToStr(jbp(i).HRG.m_dNisb1D(k, s), "0.000", 5) & "×10$U" & StrTool.ValToStr(jbp(i).HRG.m_dNisb10(k, s), "0", 1)
                                PrintLine(fp, ktp_sftk)
                            End If
                        Next

                        '等価繰り返し携挙
                        ktp_sftk = "$0  GALDEREN_HGK19.PFM" ' 2015.02.12
                        PrintLine(fp, ktp_sftk) ' 2015.02.12
                        vari(1) = CalTool.Count10(jbp(i).HRG.m_dZNis(s))
                        vari(0) = Marume.funMarume(jbp(i).HRG.m_dZNis(s) / 10 ^ vari(1), 3, MRE_SW)
                        ktp_sftk = "00  " & StrTool.ValToStr(vari(0), "0.000", 5) & "×10$U" & StrTool.ValToStr(vari(1), "0", 1)
                        PrintLine(fp, ktp_sftk)
                        '引張強度
                        ktp_sftk = "01  " & StrTool.ValToStr(jbp(i).HRG.m_dFsrd(s), "###0.000", 8)
                        PrintLine(fp, ktp_sftk)
                        '新設強度による許容応力度
                        ktp_sftk = "02  " & StrTool.ValToStr(jbp(i).HRG.m_dSgsrd(s), "###0.000", 8)
                        ' m_dSgsrd(s) is the same value printed at field 30+10s of the HGK15
                        ' summary. m_dFsrd takes the place of the concrete strength array.
                        PrintLine(fp, ktp_sftk)
                        '応力度比
                        ktp_sftk = "03  " & StrTool.ValToStr(jbp(i).HRG.hgSgFsrd(s), "###0.000", 8)
                        PrintLine(fp, ktp_sftk)
                        ' Same rule as the concrete ratio: at most 1 is O.K., tested on the
                        ' unrounded value.
                        If jbp(i).HRG.hgSgFsrd(s) <= 1 Then
                            ktp_sftk = "04  O.K."
                        Else
                            ktp_sftk = "04  N.G."
                        End If
                        PrintLine(fp, ktp_sftk)
                        ktp_sftk = "$0  BLANK02.PFM"
                        PrintLine(fp, ktp_sftk)
                    End If
                Next

            End If
            '
            If sw2 <> 0 Then

                ' The shear section starts with its own $1 blank and title and does not depend on
                ' sw1, so shear output can appear with no bending output at all.
                ktp_sftk = "$1  BLANK02.PFM"
                PrintLine(fp, ktp_sftk)
                ktp_sftk = "00  せん断に対する検討"
                PrintLine(fp, ktp_sftk)

                ' Written before the Kei test, so both shear layouts share this count of 5 plus
                ' np.
                ktp_sftk = "$R  " & 5 + jbp(i).HRG.np ' 2016.10.20
                PrintLine(fp, ktp_sftk)

                ' Kei = 0 prints only the variable shear stresses and their concrete shear check.
                ' Any other Kei prints permanent shear, variable shear with m_dSgsi, and the shear
                ' reinforcement check using the HGK22, HGK23, HGK25 and HGK29-31 templates.
                If (jbp(i).HTK.Kei = 0) Then ' 2016.10.20

                    ' HGK20 carries the side labels of the variable shear table, and its rows
                    ' follow as HGK21 blocks.
                    ktp_sftk = "$0  GALDEREN_HGK20.PFM" ' 2015.02.12
                    PrintLine(fp, ktp_sftk) ' 2015.02.12
                    If sw = 0 Or sw = 2 Then
                        ktp_sftk = "01  海側"
                        PrintLine(fp, ktp_sftk)
                        ktp_sftk = "02  陸側"
                        PrintLine(fp, ktp_sftk)
                    Else
                        ktp_sftk = "01  上側"
                        PrintLine(fp, ktp_sftk)
                        ktp_sftk = "02  下側"
                        PrintLine(fp, ktp_sftk)
                    End If

                    ' This loop is bounded by GALDEREN.GHR.np, while the detail loops use
                    ' jbp(i).HRG.np. m_dVrihg must have at least GALDEREN.GHR.np rows.
                    For k = 0 To GALDEREN.GHR.np - 1


                        ' HGK21 is repeated for each k up to GALDEREN.GHR.np. Each block holds
                        ' both sides in fields 10 and 11.
                        ktp_sftk = "$0  GALDEREN_HGK21.PFM" ' 2015.02.12
                        PrintLine(fp, ktp_sftk) ' 2015.02.12
                        ktp_sftk = "00  " & k + 1
                        PrintLine(fp, ktp_sftk)

                        For s = 0 To 1
                            ' s = 0 writes code 10 and s = 1 writes code 11, so one HGK21 row
                            ' holds both sides.
                            ktp_sftk = 10 + (s) & "  " & StrTool.ValToStr(jbp(i).HRG.m_dVrihg(k, s), "###0.000", 8)
                            PrintLine(fp, ktp_sftk)

                        Next

                    Next

                    ktp_sftk = "$0  BLANK02.PFM"
                    PrintLine(fp, ktp_sftk)


                    ' A fixed count of 6, since the summary below has one group of fields per side
                    ' and no load-case rows.
                    ktp_sftk = "$R  " & 6

                    PrintLine(fp, ktp_sftk)



                    ' HGK24 is the shear summary for Kei = 0. The other branch uses HGK25, which
                    ' adds the m_dSgwrd field for each side.
                    ktp_sftk = "$0  GALDEREN_HGK24.PFM" ' 2015.02.12
                    PrintLine(fp, ktp_sftk) ' 2015.02.12
                    If sw = 0 Or sw = 2 Then
                        ktp_sftk = "01  海側"
                        PrintLine(fp, ktp_sftk)
                        ktp_sftk = "02  陸側"
                        PrintLine(fp, ktp_sftk)
                    Else
                        ktp_sftk = "01  上側"
                        PrintLine(fp, ktp_sftk)
                        ktp_sftk = "02  下側"
                        PrintLine(fp, ktp_sftk)
                    End If

                    ' The verdict arrays are filled with the same four strings as in the bending
                    ' summary, so the marks and texts match either way.
                    aa(0) = "＞"
                    aa(1) = "≦"
                    bb(0) = "疲労破壊しない"
                    bb(1) = "疲労破壊する"

                    ' sw3 is reset so that the shear note reflects only the m_iNivj flags and not
                    ' the bending result.
                    sw3 = 0

                    For s = 0 To 1

                        ' Per side the codes are 10-12 for s = 0 and 20-22 for s = 1, with
                        ' m_dVrdhg written first.
                        ktp_sftk = 10 + (s) * 10 & "  " & StrTool.ValToStr(jbp(i).HRG.m_dVrdhg(s), "##0.000", 8)
                        PrintLine(fp, ktp_sftk)
                        ' m_sw picks the load case whose shear life is reported, as in the bending
                        ' summary.
                        m_sw = jbp(i).HRG.m_iVrdhg(s)
                        ' For example, m_iNivj(m_sw, s) = 1 gives the ≦ mark and 疲労破壊する, and it
                        ' also sets sw3 just below.
                        ktp_sftk = 11 + (s) * 10 & "  " & StrTool.ValToStr(jbp(i).HRG.m_dNiva1D(m_sw, s), "0.000", 5) & "×10$U" & StrTool.ValToStrB(jbp(i).HRG.m_dNiva10(m_sw, s), "0", 2) & "$Z  " & aa(jbp(i).HRG.m_iNivj(m_sw, s)) & "  2.0×10$U6$Z"
                        PrintLine(fp, ktp_sftk)
                        ktp_sftk = 12 + (s) * 10 & "  " & bb(jbp(i).HRG.m_iNivj(m_sw, s))
                        PrintLine(fp, ktp_sftk)

                        If (jbp(i).HRG.m_iNivj(m_sw, s) <> 0) Then
                            sw3 = 1
                        End If

                    Next

                    ktp_sftk = "$0  BLANK02.PFM"
                    PrintLine(fp, ktp_sftk)

                    ' 2015.04.13 回数を調整
                    If (sw3 = 0) Then
                        ' As in bending, sw3 = 0 gives the two-line note and any other value the
                        ' one-line note.
                        ktp_sftk = "00  疲労寿命は全て200万回を越えている場合、"
                        PrintLine(fp, ktp_sftk)
                        ktp_sftk = "01  もしくは疲労寿命が0の場合には疲労に対する検討を省略する"
                        PrintLine(fp, ktp_sftk)

                    Else
                        ktp_sftk = "00  疲労寿命が200万回を下回る部材について疲労に対する検討を行う"
                        PrintLine(fp, ktp_sftk)

                    End If
                    ' 2015.04.13
                    PrintLine(fp, ktp_sftk)


                    ' Each side is checked in turn, and a side's block appears only when its
                    ' m_dZNiv is nonzero.
                    For s = 0 To 1
                        ' A zero equivalent shear count skips the detail block for that side.
                        If jbp(i).HRG.m_dZNiv(s) <> 0 Then
                            ' With np = 3 this writes "$R  13".
                            ktp_sftk = "$R  " & 10 + jbp(i).HRG.np
                            PrintLine(fp, ktp_sftk)
                            ' HGK26 heads the concrete shear detail, with one HGK27 row per load
                            ' case below it.
                            ktp_sftk = "$0  GALDEREN_HGK26.PFM" ' 2015.02.12
                            PrintLine(fp, ktp_sftk) ' 2015.02.12
                            If sw = 0 Or sw = 2 Then
                                If s = 0 Then
                                    ktp_sftk = "00  せん断－海側"
                                Else
                                    ktp_sftk = "00  せん断－陸側"
                                End If
                            Else
                                If s = 0 Then
                                    ktp_sftk = "00  せん断－上側"
                                Else
                                    ktp_sftk = "00  せん断－下側"
                                End If
                            End If
                            PrintLine(fp, ktp_sftk)
                            For k = 0 To jbp(i).HRG.np - 1
                                ktp_sftk = "$0  GALDEREN_HGK27.PFM" ' 2015.02.12
                                PrintLine(fp, ktp_sftk) ' 2015.02.12

                                ktp_sftk = "00  " & StrTool.ValToStr(GALDEREN.GHR.hd(k), "##0.000", 8) ' 2015.04.13
                                PrintLine(fp, ktp_sftk)

                                '新設コンクリートのせん断応力度（上値下段、次値引張鉄筋段）
                                ktp_sftk = "01  " & StrTool.ValToStr(jbp(i).HRG.m_dVrihg(k, s), "##0.000", 8)
                                ' Field 01 shows m_dVrihg(k, s), the value already printed in the
                                ' variable shear table for that load case and side.
                                PrintLine(fp, ktp_sftk)
                                '新設コンクリートせん断応力度変化量
                                ktp_sftk = "02  " & StrTool.ValToStr(jbp(i).HRG.m_dNiva1D(k, s), "0.000", 5) & "×10$U" & StrTool.ValToStr(jbp(i).HRG.m_dNiva10(k, s), "0", 1)
                                PrintLine(fp, ktp_sftk)

                                '新設コンクリートのせん断応力度繰り返し数
                                vari(1) = CalTool.Count10(GALDEREN.GHR.ni(k))
                                vari(0) = Marume.funMarume(GALDEREN.GHR.ni(k) / 10 ^ vari(1), 3, MRE_SW)
                                ktp_sftk = "03  " & StrTool.ValToStr(vari(0), "0.000", 5) & "×10$U" & StrTool.ValToStr(vari(1), "0", 1)
                                PrintLine(fp, ktp_sftk)
                                '新設コンクリートの設計基準強度
                                If (jbp(i).HRG.m_iNivj(k, s) <> 0) Then
                                    ' Field 04 is written only when m_iNivj(k, s) is nonzero.
                                    ktp_sftk = "04  " & StrTool.ValToStr(jbp(i).HRG.m_dNivb1D(k, s), "0.000", 5) & "×10$U" & StrTool.ValToStr(jbp(i).HRG.m_dNivb10(k, s), "0", 1)
                                    PrintLine(fp, ktp_sftk)
                                End If
                            Next

                            '等価繰り返し携挙
                            ktp_sftk = "$0  GALDEREN_HGK28.PFM" ' 2015.02.12
                            PrintLine(fp, ktp_sftk) ' 2015.02.12
                            vari(1) = CalTool.Count10(jbp(i).HRG.m_dZNiv(s))
                            vari(0) = Marume.funMarume(jbp(i).HRG.m_dZNiv(s) / 10 ^ vari(1), 3, MRE_SW)
                            ktp_sftk = "00  " & StrTool.ValToStr(vari(0), "0.000", 5) & "×10$U" & StrTool.ValToStr(vari(1), "0", 1)
                            PrintLine(fp, ktp_sftk)
                            '引張強度
                            ktp_sftk = "01  " & StrTool.ValToStr(jbp(i).HRG.m_dVrcd(s), "###0.000", 8)
                            PrintLine(fp, ktp_sftk)
                            '新設強度による許容応力度
                            ktp_sftk = "02  " & StrTool.ValToStr(jbp(i).HRG.m_dVrdhg(s), "###0.000", 8)
                            ' m_dVrdhg(s) is the same value written at field 10+10s of the HGK24
                            ' summary. m_dVrcd is likewise indexed by side only.
                            PrintLine(fp, ktp_sftk)
                            '応力度比
                            ktp_sftk = "03  " & StrTool.ValToStr(jbp(i).HRG.hgVrdVrcd(s), "###0.000", 8)
                            PrintLine(fp, ktp_sftk)
                            ' At most 1 is O.K., tested on the unrounded ratio.
                            If jbp(i).HRG.hgVrdVrcd(s) <= 1 Then
                                ktp_sftk = "04  O.K."
                            Else
                                ktp_sftk = "04  N.G."
                            End If
                            PrintLine(fp, ktp_sftk)
                            ktp_sftk = "$0  BLANK02.PFM"
                            PrintLine(fp, ktp_sftk)
                        End If
                    Next

                Else ' 2016.10.20

                    ' This branch opens with the same permanent/variable split as the bending
                    ' section, each part introduced by its own 00 title.
                    ktp_sftk = "$0  BLANK01.PFM"
                    PrintLine(fp, ktp_sftk)

                    ktp_sftk = "00  永久荷重"
                    PrintLine(fp, ktp_sftk)

                    ktp_sftk = "$0  GALDEREN_HGK20.PFM"
                    PrintLine(fp, ktp_sftk)
                    If sw = 0 Or sw = 2 Then
                        ktp_sftk = "01  海側"
                        PrintLine(fp, ktp_sftk)
                        ktp_sftk = "02  陸側"
                        PrintLine(fp, ktp_sftk)
                    Else
                        ktp_sftk = "01  上側"
                        PrintLine(fp, ktp_sftk)
                        ktp_sftk = "02  下側"
                        PrintLine(fp, ktp_sftk)
                    End If


                    ' Only one HGK21 row is written here, not one per load case, because m_dVpdhg
                    ' has no load-case index.
                    ktp_sftk = "$0  GALDEREN_HGK21.PFM"
                    PrintLine(fp, ktp_sftk)

                    ' Permanent shear is written as one row holding both sides, codes 10 and 11.
                    For s = 0 To 1

                        ktp_sftk = 10 + (s) & "  " & StrTool.ValToStr(jbp(i).HRG.m_dVpdhg(s), "###0.000", 8)
                        PrintLine(fp, ktp_sftk)

                    Next

                    ktp_sftk = "$0  BLANK01.PFM"
                    PrintLine(fp, ktp_sftk)
                    ktp_sftk = "$0  BLANK01.PFM"
                    PrintLine(fp, ktp_sftk)

                    ktp_sftk = "00  変動荷重"
                    PrintLine(fp, ktp_sftk)

                    ' HGK22 opens the variable shear table, and each load case follows as an HGK23
                    ' row.
                    ktp_sftk = "$0  GALDEREN_HGK22.PFM"
                    PrintLine(fp, ktp_sftk)
                    If sw = 0 Or sw = 2 Then
                        ktp_sftk = "01  海側"
                        PrintLine(fp, ktp_sftk)
                        ktp_sftk = "02  陸側"
                        PrintLine(fp, ktp_sftk)
                    Else
                        ktp_sftk = "01  上側"
                        PrintLine(fp, ktp_sftk)
                        ktp_sftk = "02  下側"
                        PrintLine(fp, ktp_sftk)
                    End If

                    ' This loop is also bounded by GALDEREN.GHR.np, so m_dVrihg and m_dSgsi need that
                    ' many rows.
                    For k = 0 To GALDEREN.GHR.np - 1

                        ktp_sftk = "$0  GALDEREN_HGK23.PFM"
                        PrintLine(fp, ktp_sftk)

                        ktp_sftk = "00  " & k + 1
                        PrintLine(fp, ktp_sftk)

                        For s = 0 To 1

                            ' Codes 10+s and 20+s carry the shear stress and m_dSgsi for each
                            ' side, one row per load case.
                            ktp_sftk = 10 + (s) & "  " & StrTool.ValToStr(jbp(i).HRG.m_dVrihg(k, s), "###0.000", 8)
                            ' s = 0 writes codes 10 and 20, and s = 1 writes codes 11 and 21.
                            PrintLine(fp, ktp_sftk)

                            ktp_sftk = 20 + (s) & "  " & StrTool.ValToStr(jbp(i).HRG.m_dSgsi(k, s), "###0.000", 8)
                            PrintLine(fp, ktp_sftk)

                        Next

                    Next

                    ktp_sftk = "$0  BLANK02.PFM"
                    PrintLine(fp, ktp_sftk)

                    ktp_sftk = "$R  " & 6
                    PrintLine(fp, ktp_sftk)

                    ktp_sftk = "$0  GALDEREN_HGK25.PFM"
                    PrintLine(fp, ktp_sftk)
                    If sw = 0 Or sw = 2 Then
                        ktp_sftk = "01  海側"
                        PrintLine(fp, ktp_sftk)
                        ktp_sftk = "02  陸側"
                        PrintLine(fp, ktp_sftk)
                    Else
                        ktp_sftk = "01  上側"
                        PrintLine(fp, ktp_sftk)
                        ktp_sftk = "02  下側"
                        PrintLine(fp, ktp_sftk)
                    End If

                    aa(0) = "＞"
                    aa(1) = "≦"
                    bb(0) = "疲労破壊しない"
                    bb(1) = "疲労破壊する"

                    ' sw3 is reset, so only the m_iNiwj flags of sides with a positive m_dSgwrd
                    ' can raise it.
                    sw3 = 0

                    For s = 0 To 1

                        ' Code 15+10s (m_dVrdhg) is written before 10+10s (m_dSgwrd): 15 and 10
                        ' for s = 0, 25 and 20 for s = 1.
                        ktp_sftk = 15 + (s) * 10 & "  " & StrTool.ValToStr(jbp(i).HRG.m_dVrdhg(s), "##0.000", 8)
                        PrintLine(fp, ktp_sftk)

                        ktp_sftk = 10 + (s) * 10 & "  " & StrTool.ValToStr(jbp(i).HRG.m_dSgwrd(s), "##0.000", 8)
                        PrintLine(fp, ktp_sftk)

                        ' m_sw comes from m_iVrdhg, and the fields below read the Niwa and Niwj
                        ' arrays at that row.
                        m_sw = jbp(i).HRG.m_iVrdhg(s)

                        ' When m_dSgwrd is zero or negative, rule lines replace the life and
                        ' verdict and sw3 is left alone. Such a side never switches on the detail
                        ' note.
                        If jbp(i).HRG.m_dSgwrd(s) > 0.0 Then

                            ktp_sftk = 11 + (s) * 10 & "  " & StrTool.ValToStr(jbp(i).HRG.m_dNiwa1D(m_sw, s), "0.000", 5) & "×10$U" & StrTool.ValToStrB(jbp(i).HRG.m_dNiwa10(m_sw, s), "0", 2) & "$Z  " & aa(jbp(i).HRG.m_iNiwj(m_sw, s)) & "  2.0×10$U6$Z"
                            PrintLine(fp, ktp_sftk)
                            ktp_sftk = 12 + (s) * 10 & "  " & bb(jbp(i).HRG.m_iNiwj(m_sw, s))
                            PrintLine(fp, ktp_sftk)

                            If (jbp(i).HRG.m_iNiwj(m_sw, s) <> 0) Then
                                sw3 = 1
                            End If

                        Else
                            ' Fields 11+10s and 12+10s are still written, holding rule lines, so
                            ' each side fills the same four codes in both branches.
                            ktp_sftk = 11 + (s) * 10 & "  " & "─────────────"
                            PrintLine(fp, ktp_sftk)
                            ktp_sftk = 12 + (s) * 10 & "  " & "───────"
                            PrintLine(fp, ktp_sftk)


                        End If

                    Next

                    ktp_sftk = "$0  BLANK02.PFM"
                    PrintLine(fp, ktp_sftk)

                    ' Here the note is written once, with no repeat of its last line.
                    If (sw3 = 0) Then
                        ktp_sftk = "00  疲労寿命は全て200万回を越えている場合、"
                        PrintLine(fp, ktp_sftk)
                        ktp_sftk = "01  もしくは疲労寿命が0の場合には疲労に対する検討を省略する"
                        PrintLine(fp, ktp_sftk)

                    Else
                        ktp_sftk = "00  疲労寿命が200万回を下回る部材について疲労に対する検討を行う"
                        PrintLine(fp, ktp_sftk)

                    End If

                    ' Only m_dZNiw(s) gates this block. m_dSgwrd(s) is not checked, so a side that
                    ' showed rule lines in the summary still gets a detail block when m_dZNiw is
                    ' nonzero.
                    For s = 0 To 1
                        ' A zero m_dZNiw skips the reinforcement detail block for that side.
                        If jbp(i).HRG.m_dZNiw(s) <> 0 Then
                            ktp_sftk = "$R  " & 10 + jbp(i).HRG.np
                            PrintLine(fp, ktp_sftk)
                            ' HGK29 heads the reinforcement detail, and an HGK30 row follows for
                            ' each load case.
                            ktp_sftk = "$0  GALDEREN_HGK29.PFM" ' 2015.02.12
                            PrintLine(fp, ktp_sftk) ' 2015.02.12
                            If sw = 0 Or sw = 2 Then
                                If s = 0 Then
                                    ktp_sftk = "00  せん断－海側"
                                Else
                                    ktp_sftk = "00  せん断－陸側"
                                End If
                            Else
                                If s = 0 Then
                                    ktp_sftk = "00  せん断－上側"
                                Else
                                    ktp_sftk = "00  せん断－下側"
                                End If
                            End If
                            PrintLine(fp, ktp_sftk)
                            For k = 0 To jbp(i).HRG.np - 1


                                ' Every load case writes HGK30 and fields 00 and 01, but fields 02
                                ' to 04 only when m_dSgsi(k, s) is positive. Rows with zero or
                                ' negative stress are therefore shorter.
                                ktp_sftk = "$0  GALDEREN_HGK30.PFM" ' 2015.02.12
                                PrintLine(fp, ktp_sftk) ' 2015.02.12

                                ktp_sftk = "00  " & StrTool.ValToStr(GALDEREN.GHR.hd(k), "##0.000", 8)
                                PrintLine(fp, ktp_sftk)

                                '変動曲げモーメントによる新設コンクリートのせん断応力度（上値下段、次値引張鉄筋段）
                                ktp_sftk = "01  " & StrTool.ValToStr(jbp(i).HRG.m_dSgsi(k, s), "##0.000", 8)
                                ' m_dSgsi(k, s) is the same value printed at field 20+s of the
                                ' HGK23 table for this load case.
                                PrintLine(fp, ktp_sftk)
                                '新設せん断補強鉄筋の引張応力度
                                If jbp(i).HRG.m_dSgsi(k, s) > 0.0 Then
                                    ktp_sftk = "02  " & StrTool.ValToStr(jbp(i).HRG.m_dNiwa1D(k, s), "0.000", 5) & "×10$U" & StrTool.ValToStr(jbp(i).HRG.m_dNiwa10(k, s), "0", 1)
                                    PrintLine(fp, ktp_sftk)

                                    vari(1) = CalTool.Count10(GALDEREN.GHR.ni(k))
                                    vari(0) = Marume.funMarume(GALDEREN.GHR.ni(k) / 10 ^ vari(1), 3, MRE_SW)
                                    ktp_sftk = "03  " & StrTool.ValToStr(vari(0), "0.000", 5) & "×10$U" & StrTool.ValToStr(vari(1), "0", 1)
                                    PrintLine(fp, ktp_sftk)

                                    '新設鉄筋の設計基準強度

                                    If (jbp(i).HRG.m_iNiwj(k, s) <> 0) Then
                                        ' Field 04 also needs m_iNiwj(k, s) to be nonzero, on top
                                        ' of the positive-stress test.
                                        ktp_sftk = "04  " & StrTool.ValToStr(jbp(i).HRG.m_dNiwb1D(k, s), "0.000", 5) & "×10$U" & StrTool.ValToStr(jbp(i).HRG.m_dNiwb10(k, s), "0", 1)
                                        PrintLine(fp, ktp_sftk)
                                    End If
                                    ' 2017.09.12
                                End If


                            Next
                            ' 2015.04.13 
                            '等価繰り返し携挙
                            ktp_sftk = "$0  GALDEREN_HGK31.PFM" ' 2015.02.12
                            PrintLine(fp, ktp_sftk) ' 2015.02.12
                            ' m_dZNiw(s) is nonzero here, as the block is entered only then. It is
                            ' split into mantissa and exponent like the other equivalent counts.
                            vari(1) = CalTool.Count10(jbp(i).HRG.m_dZNiw(s))
                            vari(0) = Marume.funMarume(jbp(i).HRG.m_dZNiw(s) / 10 ^ vari(1), 3, MRE_SW)
                            ktp_sftk = "00  " & StrTool.ValToStr(vari(0), "0.000", 5) & "×10$U" & StrTool.ValToStr(vari(1), "0", 1)
                            PrintLine(fp, ktp_sftk)
                            '引張強度
                            ktp_sftk = "01  " & StrTool.ValToStr(jbp(i).HRG.m_dFwsrd(s), "###0.000", 8)
                            PrintLine(fp, ktp_sftk)
                            '新設強度による許容応力度
                            ktp_sftk = "02  " & StrTool.ValToStr(jbp(i).HRG.m_dSgwrd(s), "###0.000", 8)
                            ' m_dSgwrd(s) is the same value written at field 10+10s of the HGK25
                            ' summary. m_dFwsrd is indexed by side only.
                            PrintLine(fp, ktp_sftk)
                            '応力度比
                            ktp_sftk = "03  " & StrTool.ValToStr(jbp(i).HRG.hgSgFwsrd(s), "###0.000", 8)
                            PrintLine(fp, ktp_sftk)
                            ' At most 1 is O.K., tested on the unrounded ratio.
                            If jbp(i).HRG.hgSgFwsrd(s) <= 1 Then
                                ktp_sftk = "04  O.K."
                            Else
                                ktp_sftk = "04  N.G."
                            End If
                            PrintLine(fp, ktp_sftk)
                            ktp_sftk = "$0  BLANK02.PFM"
                            PrintLine(fp, ktp_sftk)
                        End If

                    Next

                End If
                ' 2016.10.20
            End If

        Next
    End Sub

End Module
End Namespace

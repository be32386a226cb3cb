' Writes and reads one fixed, line-ordered, comma-separated record of the structure's planning
' values: per-load moment/shear pairs, the ultimate and serviceability design values and states,
' their per-case breakdowns with load factors, and the HRG member arrays. Print_PlanValue emits
' lines in a strict order, and Read_PlanValue consumes them with LineInput in exactly the same
' order, taking only leading numeric fields and ignoring the trailing text label. Any change to
' the number or order of lines in one method must be mirrored in the other, or every later value
' is read from the wrong line. Print_Data_Shgn separately writes a nine-line block of section and
' HTK values.
Namespace GALDEREN_SI
    Partial Module Cal_Hari

        Partial Structure JBP_Data

            '終局限界式

            '使用限界式

            '並列20系2019/02/14

            Public Sub Print_PlanValue(ByVal fp As Integer, ByVal sw As Integer, ByVal sww As Integer)
                '*********************************************************************
                '[機能]
                '   ２－２　計画値計算
                '   終局及び使用限界状態 の値を出力する
                '[引数]
                '	fp  : 出力ファイル番号
                '	sw  : 0:上部工 1:下部工表１ 2:下部工表２ 3:下部工表３
                '	sww : 4:残留水圧
                '[戻り値]
                '	無し
                '*********************************************************************
                Dim j As Integer
                Dim jj As Integer
                Dim i As Integer
                Dim stbf As String
                ' Twenty-one labels match the twenty-one load rows printed next; labels 0 and 1
                ' are also reused for the two HRG rows at the end.
                Dim smsg(20) As String


                ' For any sw outside 0 to 3 no case matches and every label stays Nothing, which
                ' the & operator treats as an empty string, so each row simply ends in a comma.
                Select Case sw
                    Case 0, 2   '上部工および下部工表２

                        ' sww changes only the first two labels, and only for sw 0 or 2; the
                        ' numeric output is the same either way.
                        If sww = 4 Then
                            smsg(0) = "残留水圧・永続"
                            smsg(1) = "残留水圧・自身"
                        Else
                            smsg(0) = "波力・波の山"
                            smsg(1) = "波力・波の谷"
                        End If
                        smsg(2) = "動水圧・港外側"
                        smsg(3) = "動水圧・港内側"
                        smsg(4) = "タイ材反力・永続"
                        smsg(5) = "タイ材反力・地震"
                        smsg(6) = "地震力・港外側"
                        smsg(7) = "地震力・港内側"
                        smsg(8) = "土圧・永続"
                        smsg(9) = "土圧・地震"


                        smsg(10) = "受働土圧"
                        smsg(11) = "接岸力"
                        smsg(12) = "牽引力"

                        smsg(13) = "その他外力No.01"
                        smsg(14) = "その他外力No.02"
                        smsg(15) = "その他外力No.03"
                        smsg(16) = "その他外力No.04"

                        smsg(17) = "作用力No.01"
                        smsg(18) = "作用力No.02"
                        smsg(19) = "作用力No.03"
                        smsg(20) = "作用力No.04"

                    ' This set has seventeen labels, so rows 17 to 20 get empty labels but their
                    ' values are still printed.
                    Case 1, 3   '下部工表１および下部工表３

                        smsg(0) = "自重"
                        If (sw = 0 Or sw = 5 Or sw = 6) Then
                            smsg(1) = "浮力・波の山"
                            smsg(2) = "浮力・波の谷"
                        Else
                            smsg(1) = "浮力・永続"
                            smsg(2) = "浮力・永続"
                        End If

                        smsg(3) = "浮力・地震"
                        smsg(4) = "揚圧力"
                        smsg(5) = "上載荷重・永続"
                        smsg(6) = "上載荷重・地震"
                        smsg(7) = "土圧・永続"
                        smsg(8) = "土圧・地震"
                        smsg(9) = "その他外力No.01"
                        smsg(10) = "その他外力No.02"
                        smsg(11) = "その他外力No.03"
                        smsg(12) = "その他外力No.04"
                        smsg(13) = "作用力No.01"
                        smsg(14) = "作用力No.02"
                        smsg(15) = "作用力No.03"
                        smsg(16) = "作用力No.04"
                        smsg(17) = ""
                        smsg(18) = ""
                        smsg(19) = ""
                        smsg(20) = ""
                End Select

                ' Each load row holds Mp(j,0), Sp(j,0), Mp(j,1), Sp(j,1) and then the label, which
                ' is the field order Read_PlanValue expects at indices 0 to 3.
                For j = 0 To 20
                    stbf = ""
                    For jj = 0 To 1
                        stbf = stbf & StrTool.ValToStr(m_dMp(j, jj), "###0.000", 11) & ","
                        stbf = stbf & StrTool.ValToStr(m_dSp(j, jj), "###0.000", 11) & ","
                    Next jj
                    stbf = stbf & smsg(j)
                    PrintLine(fp, stbf)
                Next j

                ' One line of ultimate design values in the order Mdeg(0), Sdeg(0), Mdeg(1),
                ' Sdeg(1); the reader takes index j*2 for moment and j*2+1 for shear.
                stbf = ""
                For j = 0 To 1
                    stbf = stbf & StrTool.ValToStr(m_dMdeg(j), "###0.000", 11) & ","
                    stbf = stbf & StrTool.ValToStr(m_dSdeg(j), "###0.000", 11) & ","
                Next j
                stbf = stbf & "終局限界状態　設計用値"
                PrintLine(fp, stbf)

                ' States are written with format "0" as whole numbers, and the reader turns them
                ' back into integers.
                stbf = ""
                For j = 0 To 1
                    stbf = stbf & StrTool.ValToStr(m_iMeg(j), "0", 11) & ","
                    stbf = stbf & StrTool.ValToStr(m_iSeg(j), "0", 11) & ","
                Next j
                stbf = stbf & "終局限界状態　状態"
                PrintLine(fp, stbf)

                ' Seven ultimate cases, each one header line plus four lines for each of the two
                ' jj indices, which gives 9 lines per case and 63 in all; the header label counts
                ' from 1, so j=0 prints "設計用値1".
                For j = 0 To 6
                    stbf = ""
                    For jj = 0 To 1
                        stbf = stbf & StrTool.ValToStr(m_dmaxMddeg(j, jj), "###0.000", 11) & ","
                        stbf = stbf & StrTool.ValToStr(m_dmaxSddeg(j, jj), "###0.000", 11) & ","
                    Next jj
                    stbf = stbf & "設計用値" & CStr(j + 1)
                    PrintLine(fp, stbf)
                    For jj = 0 To 1
                        stbf = ""
                        ' Each breakdown line holds seven values over index i, with jj fixed by
                        ' the outer loop, so the reader fills (j, i, jj) from fields 0 to 6.
                        For i = 0 To 6
                            stbf = stbf & StrTool.ValToStr(m_dMegex(j, i, jj), "###0.000", 11) & ","
                        Next i
                        stbf = stbf & "モーメント"
                        PrintLine(fp, stbf)
                        stbf = ""
                        '2021.05.31
                        For i = 0 To 6
                            ' Load factors use two decimals, unlike the three used for forces.
                            stbf = stbf & StrTool.ValToStr(m_dGfmeg(j, i, jj), "0.00", 11) & ","
                        Next i
                        stbf = stbf & "モーメント　荷重係数"
                        PrintLine(fp, stbf)
                        '終局せん断力
                        stbf = ""
                        For i = 0 To 6
                            stbf = stbf & StrTool.ValToStr(m_dSegex(j, i, jj), "###0.000", 11) & ","
                        Next i
                        stbf = stbf & "せん断力"
                        PrintLine(fp, stbf)
                        stbf = ""
                        'せん断力　荷重係数
                        For i = 0 To 6
                            stbf = stbf & StrTool.ValToStr(m_dGfseg(j, i, jj), "0.00", 11) & ","
                        Next i
                        stbf = stbf & "せん断力　荷重係数"
                        PrintLine(fp, stbf)

                    Next jj
                Next j

                ' The serviceability section repeats the ultimate layout: a design-value line, a
                ' state line, then the case blocks.
                stbf = ""
                For j = 0 To 1
                    stbf = stbf & StrTool.ValToStr(m_dMdsg(j), "###0.000", 11) & ","
                    stbf = stbf & StrTool.ValToStr(m_dSdsg(j), "###0.000", 11) & ","
                Next j
                stbf = stbf & "使用限界状態　設計用値"
                PrintLine(fp, stbf)

                stbf = ""
                For j = 0 To 1
                    stbf = stbf & StrTool.ValToStr(m_iMsg(j), "0", 11) & ","
                    stbf = stbf & StrTool.ValToStr(m_iSsg(j), "0", 11) & ","
                Next j
                stbf = stbf & "使用限界状態　状態"
                PrintLine(fp, stbf)

                ' Only four serviceability cases, 36 lines, against seven for the ultimate
                ' section.
                For j = 0 To 3
                    stbf = ""
                    For jj = 0 To 1
                        stbf = stbf & StrTool.ValToStr(m_dmaxMddsg(j, jj), "###0.000", 11) & ","
                        stbf = stbf & StrTool.ValToStr(m_dmaxSddsg(j, jj), "###0.000", 11) & ","
                    Next jj
                    stbf = stbf & "設計用値" & CStr(j + 1)
                    PrintLine(fp, stbf)
                    For jj = 0 To 1
                        stbf = ""
                        For i = 0 To 6
                            stbf = stbf & StrTool.ValToStr(m_dMsgex(j, i, jj), "###0.000", 11) & ","
                        Next i
                        stbf = stbf & "モーメント"
                        PrintLine(fp, stbf)
                        stbf = ""
                        '2021.05.31
                        For i = 0 To 6
                            stbf = stbf & StrTool.ValToStr(m_dGfmsg(j, i, jj), "0.00", 11) & ","
                        Next i
                        stbf = stbf & "モーメント　荷重係数"
                        PrintLine(fp, stbf)
                        stbf = ""
                        For i = 0 To 6
                            stbf = stbf & StrTool.ValToStr(m_dSsgex(j, i, jj), "###0.000", 11) & ","
                        Next i
                        stbf = stbf & "せん断力"
                        PrintLine(fp, stbf)
                        stbf = ""
                        For i = 0 To 6
                            stbf = stbf & StrTool.ValToStr(m_dGfssg(j, i, jj), "0.00", 11) & ","
                        Next i
                        stbf = stbf & "せん断力　荷重係数"
                        PrintLine(fp, stbf)
                    Next jj
                Next j

                ' Each of the two HRG rows takes five lines: the Mpg/Spg pair with label smsg(j),
                ' two design-action lines and two load-factor lines, ten lines in all; with sw 0
                ' and sww 4, row 0 is labelled "残留水圧・永続".
                For j = 0 To 1
                    stbf = StrTool.ValToStr(HRG.m_dMpg(j), "###0.000", 11) & "," _
                                & StrTool.ValToStr(HRG.m_dSpg(j), "###0.000", 11) & "," _
                                & smsg(j)

                    PrintLine(fp, stbf)
                    '設計作用
                    For i = 0 To 1
                        ' These lines carry only two values and no label, so the reader reads
                        ' fields 0 and 1.
                        stbf = StrTool.ValToStr(HRG.m_dMe(j, i), "###0.000", 11) & "," _
                                      & StrTool.ValToStr(HRG.m_dSe(j, i), "###0.000", 11)
                        PrintLine(fp, stbf)
                    Next i
                    '荷重係数
                    For i = 0 To 1
                        stbf = StrTool.ValToStr(HRG.m_dGfmhg(j, i), "0.00", 11) & "," _
                                      & StrTool.ValToStr(HRG.m_dGfshg(j, i), "0.00", 11)
                        PrintLine(fp, stbf)
                    Next i
                Next j

            End Sub
            ''' <summary>
            ''' Because JBP_Data is a structure, this fills the instance it is called on; a call on
            ''' a copy leaves the original unchanged. Each LineInput consumes one line, so the file
            ''' must be in the layout Print_PlanValue writes.
            ''' </summary>
            Public Sub Read_PlanValue(ByVal fp As Integer)
                '*********************************************************************
                '[機能]
                '   ２－２　計画値計算
                '   終局及び使用限界状態 の値ファイルから読み込み
                '[引数]
                '	fp  : 入力ファイル番号
                '[戻り値]
                '	無し
                '*********************************************************************
                Dim j As Integer
                Dim jj As Integer
                Dim i As Integer
                Dim bf() As String


                ' Val ignores blanks, stops at the first non-numeric character and returns 0 for
                ' an empty field, so the label after the fourth comma is never used.
                For j = 0 To 20
                    ' A line with fewer fields than the indices read throws
                    ' IndexOutOfRangeException, and reading past the end of the file throws as
                    ' well.
                    bf = (LineInput(fp)).Split(",")
                    m_dMp(j, 0) = Val(bf(0))
                    m_dSp(j, 0) = Val(bf(1))
                    m_dMp(j, 1) = Val(bf(2))
                    m_dSp(j, 1) = Val(bf(3))
                Next j

                bf = (LineInput(fp)).Split(",")
                For j = 0 To 1
                    ' For j=1 this reads bf(2) and bf(3), the second moment/shear pair on the
                    ' line.
                    m_dMdeg(j) = Val(bf(j * 2))
                    m_dSdeg(j) = Val(bf(j * 2 + 1))
                Next j

                bf = (LineInput(fp)).Split(",")
                For j = 0 To 1
                    ' CInt rounds half to even, so a stored 2.5 would read back as 2.
                    m_iMeg(j) = CInt(Val(bf(j * 2)))
                    m_iSeg(j) = CInt(Val(bf(j * 2 + 1)))
                Next j

                ' Each pass consumes 9 lines: the Mddeg/Sddeg header, then moment, moment factor,
                ' shear and shear factor for jj 0 and again for jj 1.
                For j = 0 To 6

                    bf = (LineInput(fp)).Split(",")
                    For jj = 0 To 1
                        m_dmaxMddeg(j, jj) = Val(bf(jj * 2))
                        m_dmaxSddeg(j, jj) = Val(bf(jj * 2 + 1))
                    Next jj

                    For jj = 0 To 1
                        bf = (LineInput(fp)).Split(",")
                        For i = 0 To 6
                            m_dMegex(j, i, jj) = Val(bf(i))
                        Next i

                        bf = (LineInput(fp)).Split(",")
                        '2021.05.31
                        For i = 0 To 6
                            m_dGfmeg(j, i, jj) = Val(bf(i))
                        Next i

                        bf = (LineInput(fp)).Split(",")
                        For i = 0 To 6
                            m_dSegex(j, i, jj) = Val(bf(i))
                        Next i

                        bf = (LineInput(fp)).Split(",")
                        For i = 0 To 6
                            m_dGfseg(j, i, jj) = Val(bf(i))
                        Next i

                    Next jj
                Next j

                bf = (LineInput(fp)).Split(",")
                For j = 0 To 1
                    m_dMdsg(j) = Val(bf(j * 2))
                    m_dSdsg(j) = Val(bf(j * 2 + 1))
                Next j

                bf = (LineInput(fp)).Split(",")
                For j = 0 To 1
                    m_iMsg(j) = CInt(Val(bf(j * 2)))
                    m_iSsg(j) = CInt(Val(bf(j * 2 + 1)))
                Next j

                ' Four serviceability cases of 9 lines each, matching the writer.
                For j = 0 To 3

                    bf = (LineInput(fp)).Split(",")
                    For jj = 0 To 1
                        m_dmaxMddsg(j, jj) = Val(bf(jj * 2))
                        m_dmaxSddsg(j, jj) = Val(bf(jj * 2 + 1))
                    Next jj

                    For jj = 0 To 1
                        bf = (LineInput(fp)).Split(",")
                        For i = 0 To 6
                            m_dMsgex(j, i, jj) = Val(bf(i))
                        Next i

                        bf = (LineInput(fp)).Split(",")
                        '2021.05.31
                        For i = 0 To 6
                            m_dGfmsg(j, i, jj) = Val(bf(i))
                        Next i

                        bf = (LineInput(fp)).Split(",")
                        For i = 0 To 6
                            m_dSsgex(j, i, jj) = Val(bf(i))
                        Next i

                        bf = (LineInput(fp)).Split(",")
                        For i = 0 To 6
                            m_dGfssg(j, i, jj) = Val(bf(i))
                        Next i

                    Next jj
                Next j
                ' The ten HRG lines are read only when CHK_VER_NUM exceeds 11000; otherwise the
                ' HRG arrays keep their previous values and the file position stays just after the
                ' serviceability blocks.
                If SysVer.CHK_VER_NUM > 11000 Then
                    For j = 0 To 1
                        bf = LineInput(fp).Split(","c)
                        HRG.m_dMpg(j) = Val(bf(0))
                        HRG.m_dSpg(j) = Val(bf(1))

                        For i = 0 To 1
                            bf = LineInput(fp).Split(","c)
                            HRG.m_dMe(j, i) = Val(bf(0))
                            HRG.m_dSe(j, i) = Val(bf(1))
                        Next i
                        '荷重係数
                        For i = 0 To 1
                            bf = LineInput(fp).Split(","c)
                            HRG.m_dGfmhg(j, i) = Val(bf(0))
                            HRG.m_dGfshg(j, i) = Val(bf(1))
                        Next i
                    Next j
                End If

            End Sub

            ''' <summary>
            ''' Writes nine lines: m_ip with m_dX, then m_dh, m_db and TK_sw, then three lines for
            ''' each of indices 0 and 1, and finally one HTK line.
            ''' </summary>
            Public Sub Print_Data_Shgn(ByVal fp As Integer)
                Dim stbf As String
                Dim j As Integer
                stbf = StrTool.ValToStr(m_ip, "0", 11) & "," &
                    StrTool.ValToStr(m_dX, "##0.000", 11)
                PrintLine(fp, stbf)
                stbf = StrTool.ValToStr(m_dh, "##0.000", 11) & "," &
                StrTool.ValToStr(m_db, "##0.000", 11) & "," &
                StrTool.ValToStr(TK_sw, "##0", 11)
                PrintLine(fp, stbf)


                ' Per index: Pich, JBkb and TKHn; then the two m_dke values with m_dkmx and
                ' m_dkmn; then m_ddy, m_dd2, m_dAs and m_dpw, the last with eight decimals.
                For j = 0 To 1
                    stbf = StrTool.ValToStr(Pich(j), "##0.000", 11) & "," _
                            & StrTool.ValToStr(JBkb(j), "##0.000", 11) & "," _
                            & StrTool.ValToStr(TKHn(j), "##0", 11)
                    PrintLine(fp, stbf)
                    stbf = StrTool.ValToStr(m_dke(j, 0), "##0.000", 11) & "," _
                            & StrTool.ValToStr(m_dke(j, 1), "##0.000", 11) & "," _
                            & StrTool.ValToStr(m_dkmx(j), "##0.000", 11) & "," _
                            & StrTool.ValToStr(m_dkmn(j), "##0.000", 11)
                    PrintLine(fp, stbf)
                    stbf = StrTool.ValToStr(m_ddy(j), "##0.000", 11) & "," _
                            & StrTool.ValToStr(m_dd2(j), "##0.000", 11) & "," _
                            & StrTool.ValToStr(m_dAs(j), "####0.000", 11) & "," _
                            & StrTool.ValToStr(m_dpw(j), "0.00000000", 11)
                    PrintLine(fp, stbf)
                Next j
                '2008.12.19
                stbf = StrTool.ValToStr(HTK.TKei, "#0", 11) & "," _
                    & StrTool.ValToStr(HTK.Kei, "#0", 11) & "," _
                    & StrTool.ValToStr(HTK.Pich, "###0", 11) & "," _
                    & StrTool.ValToStr(HTK.Cple, "#0.0", 11) & "," _
                    & StrTool.ValToStr(HTK.Angl, "##0.0", 11) & "," _
                    & StrTool.ValToStr(HTK.Ashk, "####0.0", 11)
                PrintLine(fp, stbf)
            End Sub


        End Structure

    End Module
End Namespace

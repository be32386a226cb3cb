' Writes the report data files (.PDT) for superstructure section data, member forces under
' permanent load and design member forces, as lines of layout codes such as "$M", "$0
' BLANK01.PFM" and numbered fields. mkp_Sgn_Hr_e reads Hme_Data.txt block by block and fills the
' module-level arrays cj, Mm and MD. After each data section it calls mkp_Sgn_list or
' mkp_Dmn_list, which read those arrays instead of taking them as arguments. MD must have its sp
' and ep group numbers set before mkp_Dmn_list runs, because the table is laid out by those
' groups. mkp_Skd writes the design-value files separately: it calls Read_Skd before reading Pkd,
' and it rebuilds KMj through Set_KMj_Data before the pattern listings of each direction.
Option Explicit On
Imports System.Math
Imports System.IO.File
Imports AS_MSGBOX.AS_MSG_BOX
Imports GALDEREN_SI.Cal_Frame
Imports GALDEREN_SI.Cal_Frame.Joint_Data
Imports GALDEREN_SI.Cal_Frame.Member_Data
Imports GALDEREN_SI.Cal_Frame.Calculation_Parameter
Imports GALDEREN_SI.Marume
Imports GALDEREN_SI.Cal_frm


Namespace GALDEREN_SI
Partial Module AEC_Print


#Region " 断面力（永久荷重時）出力関数群 "

    '-------------------------------------------------------------------
    '　断面力リスト作成
    '
    ' 【引 数】 wfp  :出力ファイル番号
    '           sw   :出力時　０：永久　１：レベル１　２：レベル２（水平）　３：レベル２（鉛直）
    '           swp  :組合わせパターン番号　0～
    '           vk   :活荷重名（VKey)
    '           Clj  :計算条件データ
    ' 【戻り値】 なし
    '-------------------------------------------------------------------
    Private Sub mkp_Dmn_list(wfp As Integer, sw As Integer, swp As Integer, ByRef r As Integer, vk As String,
                             mnsw As Integer, ByVal kso As Integer, bw As Double, Clj As Include.CalJokenData)
        ' r is taken by reference and shared across calls in one block. mnsw picks the "$M" or
        ' "$N" heading form, kso is the number written after that code, and bw is the member width
        ' that the design forces are scaled by. cj, Mm and MD must already be filled by the
        ' caller.
        Dim i, j, k, Fsw As Integer

        Dim ll As Integer
        Dim tt As String
        Dim fst, sp As Integer
        Dim lngl As Double
        Dim nj As Integer

        ' fst first counts the cj entries with a nonzero Pkk or Mkk. Further down it is reused as
        ' the row index into Clj.FKsu.
        nj = cj.Length
        fst = 0

        For i = 0 To nj - 1
            If cj(i).Pkk <> 0 Or cj(i).Mkk <> 0 Then
                fst = fst + 1
            End If
        Next

        ' nj is reused here as a count of the Mm entries with a nonzero Qi or Qj.
        nj = 0

        sp = Mm.Length

        For i = 0 To sp - 1
            If Mm(i).Qi <> 0 Or Mm(i).Qj <> 0 Then
                nj = nj + 1
            End If
        Next

        ' When neither array has any load, nothing is written, not even the heading, and r stays
        ' unchanged.
        If (fst = 0 And nj = 0) Then
            GoTo mkp_mem_list_end
        End If

        ' sp is the highest group number in MD, so there are sp + 1 groups. Each group prints one
        ' start row plus one row per member, which gives ll + sp + 1 data rows. The "$R" count
        ' adds 8 to that (7 when mnsw is nonzero), and the line is written only while the total
        ' stays within 60.
        ll = MD.Length
        sp = MD(ll - 1).ep

        If (mnsw = 0) Then
            If ll + sp + 9 <= 60 Then
                tt = "$R  " & (ll + sp + 9)
                PrintLine(wfp, tt)
            End If
            tt = "$M" & ""
        Else
            If ll + sp + 8 <= 60 Then
                tt = "$R  " & (ll + sp + 8)
                PrintLine(wfp, tt)
            End If
            tt = "$N" & ""
        End If

        tt = tt & kso & " " & vk
        PrintLine(wfp, tt)
        ' Both branches write the same blank line. r changes only on the first list of a block,
        ' going from 0 to 1, so later calls can tell that a list was already written.
        If (r = 0) Then
            tt = "$0  BLANK01.PFM"
            PrintLine(wfp, tt)
            r = r + 1
        Else
            tt = "$0  BLANK01.PFM"
            PrintLine(wfp, tt)
        End If


        ' In the "$N" form, the live-load name is repeated as field 00 under the heading.
        If (mnsw <> 0) Then
            tt = "00" & "  " & vk
            PrintLine(wfp, tt)
        End If
        tt = "$0  BLANK01.PFM"
        PrintLine(wfp, tt)
        tt = "$0  GALDEREN_DMN01.PFM"
        PrintLine(wfp, tt)
        tt = "01  上部工"
        PrintLine(wfp, tt)
        tt = "04  長  さ"
        PrintLine(wfp, tt)
        tt = "07  (m)"
        PrintLine(wfp, tt)
        tt = "02  曲げ　　　"
        PrintLine(wfp, tt)
        tt = "05  モーメント"
        PrintLine(wfp, tt)
        tt = "08  (kN・m)"
        PrintLine(wfp, tt)
        tt = "03  "
        PrintLine(wfp, tt)
        tt = "06  せん断力"
        PrintLine(wfp, tt)
        tt = "09  (kN)"
        PrintLine(wfp, tt)

        tt = "10  支点部・支間部で"
        PrintLine(wfp, tt)
        tt = "11  用いる断面力"
        PrintLine(wfp, tt)
        tt = "12  M (kN・m)"
        PrintLine(wfp, tt)
        tt = "13  S (kN)"
        PrintLine(wfp, tt)
        ' fst now selects the row of Clj.FKsu: 0 for sw 0, 1 and 4, and 1 for sw 2, 3 and 6.
        Select Case sw
            Case 0, 1, 4
                fst = 0
            Case 2, 3, 6
                fst = 1
        End Select

        ' The groups are walked in order. lngl is reset for each group and takes the Lng of every
        ' member outside it. So when the group's first member is reached, lngl holds the j-end
        ' position of the member just before it, or 0 for group 0, and that becomes the start
        ' row's length.
        For i = 0 To sp
            k = 0
            lngl = 0
            For j = 0 To ll - 1
                If MD(j).sp = i Then
                    ' The first member of a group writes an i-end row (Fx(1) as moment, Fx(0) as
                    ' shear) and then its j-end row (Fx(3), Fx(2)). Later members write only the
                    ' j-end row, because within a group each member's i-end forces equal the
                    ' previous member's j-end forces.
                    If (k = 0) Then
                        tt = "$0  GALDEREN_DMN02.PFM"
                        PrintLine(wfp, tt)
                        tt = "00  " & StrTool.ValToStr(lngl, "##0.000", 7)
                        PrintLine(wfp, tt)
                        tt = "01  " & StrTool.ValToStr(MD(j).Fx(1), "##0.000", 8)
                        PrintLine(wfp, tt)
                        tt = "02  " & StrTool.ValToStr(MD(j).Fx(0), "##0.000", 8)
                        PrintLine(wfp, tt)
                        ' A nonzero stp marks the row as a design point. Values under 100 are
                        ' support numbers, and values of 100 or more are span numbers offset by
                        ' 100. For example, stp 102 prints span 2 and sets Fsw to 1, which picks
                        ' the span column of FKsu.
                        If (MD(j).stp(0) <> 0) Then
                            If (MD(j).stp(0) < 100) Then
                                tt = "05  支点部" & MD(j).stp(0)
                                PrintLine(wfp, tt)
                                Fsw = 0
                            Else
                                tt = "05  支間部" & MD(j).stp(0) - 100
                                PrintLine(wfp, tt)
                                Fsw = 1
                            End If
                            ' The design moment is the force times bw. It is further multiplied by
                            ' FKsu(fst, Fsw) only when Clj.Sw_FlatSlav is nonzero and sw is
                            ' neither 0 nor 4, then rounded to three decimals by funMarume.
                            ' Example: Fx(1) 120.5, bw 2.0 and factor 0.8 give 192.8. The shear is
                            ' only scaled by bw.
                            If Clj.Sw_FlatSlav = 0 Or sw = 0 Or sw = 4 Then
                                tt = "03  " & StrTool.ValToStr(funMarume(MD(j).Fx(1) * bw, 3, Include.MRE_SW), "##0.000", 8)
                                PrintLine(wfp, tt)
                            Else
                                tt = "03  " & StrTool.ValToStr(funMarume(MD(j).Fx(1) * bw * Clj.FKsu(fst, Fsw), 3, Include.MRE_SW), "##0.000", 8)
                                PrintLine(wfp, tt)
                            End If
                            tt = "04  " & StrTool.ValToStr(funMarume(MD(j).Fx(0) * bw, 3, Include.MRE_SW), "##0.000", 8)
                            PrintLine(wfp, tt)
                        End If
                        tt = "$0  GALDEREN_DMN02.PFM"
                        PrintLine(wfp, tt)
                        tt = "00  " & StrTool.ValToStr(MD(j).Lng, "##0.000", 7)
                        PrintLine(wfp, tt)
                        tt = "01  " & StrTool.ValToStr(MD(j).Fx(3), "##0.000", 8)
                        PrintLine(wfp, tt)
                        tt = "02  " & StrTool.ValToStr(MD(j).Fx(2), "##0.000", 8)
                        PrintLine(wfp, tt)
                        ' The j end gets the same support/span tagging, using stp(1) with Fx(3)
                        ' and Fx(2).
                        If (MD(j).stp(1) <> 0) Then
                            If (MD(j).stp(1) < 100) Then
                                tt = "05  支点部" & MD(j).stp(1)
                                PrintLine(wfp, tt)
                                Fsw = 0
                            Else
                                tt = "05  支間部" & MD(j).stp(1) - 100
                                PrintLine(wfp, tt)
                                Fsw = 1
                            End If
                            If Clj.Sw_FlatSlav = 0 Or sw = 0 Or sw = 4 Then
                                tt = "03  " & StrTool.ValToStr(funMarume(MD(j).Fx(3) * bw, 3, Include.MRE_SW), "##0.000", 8)
                                PrintLine(wfp, tt)
                            Else
                                tt = "03  " & StrTool.ValToStr(funMarume(MD(j).Fx(3) * bw * Clj.FKsu(fst, Fsw), 3, Include.MRE_SW), "##0.000", 8)
                                PrintLine(wfp, tt)
                            End If
                            tt = "04  " & StrTool.ValToStr(funMarume(MD(j).Fx(2) * bw, 3, Include.MRE_SW), "##0.000", 8)
                            PrintLine(wfp, tt)
                        End If
                        k = k + 1
                    Else
                        ' Continuation rows carry only the j end. Their length is MD(j).Lng, as
                        ' read from the member's second input line.
                        tt = "$0  GALDEREN_DMN02.PFM"
                        PrintLine(wfp, tt)
                        tt = "00  " & StrTool.ValToStr(MD(j).Lng, "##0.000", 7)
                        PrintLine(wfp, tt)
                        tt = "01  " & StrTool.ValToStr(MD(j).Fx(3), "##0.000", 8)
                        PrintLine(wfp, tt)
                        tt = "02  " & StrTool.ValToStr(MD(j).Fx(2), "##0.000", 8)
                        PrintLine(wfp, tt)
                        If (MD(j).stp(1) <> 0) Then
                            If (MD(j).stp(1) < 100) Then
                                tt = "05  支点部" & MD(j).stp(1)
                                PrintLine(wfp, tt)
                                Fsw = 0
                            Else
                                tt = "05  支間部" & MD(j).stp(1) - 100
                                PrintLine(wfp, tt)
                                Fsw = 1
                            End If

                            If Clj.Sw_FlatSlav = 0 Or sw = 0 Or sw = 4 Then
                                tt = "03  " & StrTool.ValToStr(funMarume(MD(j).Fx(3) * bw, 3, Include.MRE_SW), "##0.000", 8)
                                PrintLine(wfp, tt)
                            Else
                                tt = "03  " & StrTool.ValToStr(funMarume(MD(j).Fx(3) * bw * Clj.FKsu(fst, Fsw), 3, Include.MRE_SW), "##0.000", 8)
                                PrintLine(wfp, tt)
                            End If
                            tt = "04  " & StrTool.ValToStr(funMarume(MD(j).Fx(2) * bw, 3, Include.MRE_SW), "##0.000", 8)
                            PrintLine(wfp, tt)
                        End If
                    End If
                Else
                    lngl = MD(j).Lng
                End If
            Next
        Next


        ' When bw differs from 1, a note states the width that the design forces were converted
        ' to.
        If bw <> 1 Then
            tt = "$0  BLANK01.PFM"
            PrintLine(wfp, tt)
            tt = "00" & "      " & "※ 支点部・支間部で用いる断面力は部材幅" & StrTool.ValToStr(bw, "#0.000", 6) & "m に換算されています"
            PrintLine(wfp, tt)
        End If

        ' This note appears under the same condition as the reduced moments above. It prints both
        ' FKsu factors of row fst, support first and then span.
        If Not (Clj.Sw_FlatSlav = 0 Or sw = 0 Or sw = 0 Or sw = 4) Then
            tt = "$0  BLANK01.PFM"
            PrintLine(wfp, tt)
            tt = "00" & "      " & "※ 曲げモーメントは支点部" & StrTool.ValToStr(Clj.FKsu(fst, 0), "#0.000", 6) & "  支間部" & StrTool.ValToStr(Clj.FKsu(fst, 1), "#0.000", 6) & "で低減"
            PrintLine(wfp, tt)
        End If
        '全体Zu出力でない場合
        If Clj.sw_DMN_Zu = 0 Then
            ' The trailing "$1" line takes its text from GARDENIA_PZK_mk.mkp_zmn_Dmn_jbk, given
            ' this sw, pattern swp and live-load name.
            tt = "$1                  " & GARDENIA_PZK_mk.mkp_zmn_Dmn_jbk(sw, swp, vk)
            PrintLine(wfp, tt)
        End If

mkp_mem_list_end:

    End Sub

    '-------------------------------------------------------------------
    '  断面力一覧表制作
    '
    '  【引　数】 Clj    : 計算条件データ
    '  【戻り値】 なし
    '-------------------------------------------------------------------
    Private Sub mkp_Sgn_Hr_e(ByVal Clj As Include.CalJokenData)
        ' Reads Hme_Data.txt from GALDEREN_CPATH. Each KNTP block writes one HMG section-data file and
        ' one HMN member-force file. Each of its Stp steps holds two blocks, Sgn_data or Dmn_data.
        Dim ksp, jsp, i, j, k, m, Ksu, Lng, Stp As Integer
        Dim Jsw, Knt, MNsw, r As Integer
        Dim fnmhm, tt, Vkey As String
        Dim sData() As String
        Dim bw As Double
        Dim fst, Slav As Double


        ' The file numbers are fixed: 10 for the input, 20 for the section-data output and 30 for
        ' the member-force output. mkp_Skd also uses 20, so the two cannot have files open at the
        ' same time.
        Knt = &HA
        ksp = &H14
        MNsw = &H1E
        ' Jsw rises by 3 per KNTP block, so output names run GALDEREN_01, GALDEREN_04, GALDEREN_07 and so on, and
        ' the same value is passed as sw.
        Jsw = -2
        '
        ChDrive(Include.GALDEREN_PATH)
        ' Output files are opened by bare name and so land in GALDEREN_PATH. The input file uses the
        ' full GALDEREN_CPATH prefix.
        ChDir(Include.GALDEREN_PATH)

        Try
            FileOpen(Knt, Include.GALDEREN_CPATH & "Hme_Data.txt", OpenMode.Input)
            ' Lines outside a KNTP block are read and discarded. This is also how the contents of
            ' a block with Stp 0 are passed over.
            Do Until EOF(Knt)
                tt = LineInput(Knt)
                If tt = "KNTP" Then
                    ' jsp and r are reset for each block. r lets mkp_Dmn_list know whether a list
                    ' has already been written to this block's member-force file.
                    jsp = 0
                    r = 0

                    Jsw = Jsw + 3
                    tt = LineInput(Knt)
                    sData = tt.Split(","c)
                    ' The line after KNTP carries the step count in field 0 and the block title in
                    ' field 1, which is used in both file headings.
                    Stp = Val(sData(0))

                    '断面力ファイル出力
                    If Stp <> 0 Then
                        fnmhm = "GALDEREN_0" & Jsw & "HMG.PDT"
                        FileOpen(ksp, fnmhm, OpenMode.Output)
                        tt = "断面諸元－" & sData(1)
                        PrintLine(ksp, tt)
                        prt_date(ksp)
                        tt = "$M2 各種諸元　永久荷重"
                        PrintLine(ksp, tt)
                        tt = "$0  BLANK01.PFM"
                        PrintLine(ksp, tt)

                        fnmhm = "GALDEREN_0" & Jsw & "HMN.PDT"
                        FileOpen(MNsw, fnmhm, OpenMode.Output)
                        tt = "断面力　－" & sData(1)
                        PrintLine(MNsw, tt)
                        prt_date(MNsw)
                        tt = "$M2 上部工　　永久荷重　断面力"
                        PrintLine(MNsw, tt)
                        tt = "$0  BLANK01.PFM"
                        PrintLine(MNsw, tt)


                        ' Each step index i is passed on as the pattern number.
                        For i = 0 To Stp - 1
                            For j = 0 To 1
                                tt = LineInput(Knt)
                                sData = tt.Split(","c)
                                If sData(0) = "Sgn_data" Then

                                    tt = LineInput(Knt)
                                    sData = tt.Split(","c)
                                    Vkey = sData(2)

                                    ' The width, length, fst and Slav fields are optional; a short
                                    ' header line falls back to a width of 1.0 and zeros. bw keeps
                                    ' its last value across steps, so a Dmn_data section uses the
                                    ' width from the most recent Sgn_data section.
                                    If sData.Length > 3 Then
                                        bw = Val(sData(3))
                                        Lng = Val(sData(4))
                                        fst = Val(sData(5))
                                        Slav = Val(sData(6))
                                    Else
                                        bw = 1.0
                                        Lng = 0
                                        fst = 0
                                        Slav = 0
                                    End If
                                    tt = LineInput(Knt)
                                    sData = tt.Split(","c)
                                    ' Each array section starts with a line whose first field is
                                    ' the record count. ReDim then replaces the previous section's
                                    ' records.
                                    Ksu = Val(sData(0))

                                    ReDim cj(Ksu - 1)
                                    For k = 0 To Ksu - 1
                                        cj(k).Init()
                                        tt = LineInput(Knt)
                                        sData = tt.Split(","c)
                                        cj(k).X = Val(sData(0)) 'X
                                        cj(k).Y = Val(sData(1))  'Y
                                        cj(k).Jnt = Val(sData(2))  '節点
                                        cj(k).Pkk = Val(sData(3))   'X方向集中力
                                        cj(k).Mkk = Val(sData(4))   'モーメント
                                    Next

                                    tt = LineInput(Knt)
                                    sData = tt.Split(","c)
                                    Ksu = Val(sData(0))
                                    ReDim Mm(Ksu - 1)
                                    For k = 0 To Ksu - 1
                                        Mm(k).Init()
                                        tt = LineInput(Knt)
                                        sData = tt.Split(","c)
                                        Mm(k).sp = Val(sData(0))      '始点
                                        Mm(k).ep = Val(sData(1))      '終点
                                        Mm(k).Qi = Val(sData(2))         'Y方向集中力
                                        Mm(k).Qj = Val(sData(3))        'Y方向集中力
                                    Next

                                    ' The line that closes the Sgn_data section is read past
                                    ' before the list is written.
                                    tt = LineInput(Knt)
                                    mkp_Sgn_list(ksp, jsp, Vkey, 0, 3, Jsw, i, Lng, Slav, fst)

                                ElseIf sData(0) = "Dmn_data" Then

                                    tt = LineInput(Knt)
                                    sData = tt.Split(","c)
                                    Vkey = sData(2)

                                    tt = LineInput(Knt)
                                    sData = tt.Split(","c)
                                    Ksu = Val(sData(0))
                                    ReDim MD(Ksu - 1)
                                    For k = 0 To Ksu - 1
                                        MD(k).Init()

                                        ' Each member has two lines, the i end (m = 0) and then
                                        ' the j end (m = 1). Fields 1 and 2 fill Fx(2m) and
                                        ' Fx(2m+1), and field 3 fills the stp tag. Lng comes only
                                        ' from field 0 of the j-end line, because it is assigned
                                        ' after the loop.
                                        For m = 0 To 1
                                            tt = LineInput(Knt)
                                            sData = tt.Split(","c)
                                            MD(k).Fx(0 + m * 2) = Val(sData(1))
                                            MD(k).Fx(1 + m * 2) = Val(sData(2))
                                            MD(k).stp(m) = Val(sData(3))
                                        Next
                                        MD(k).Lng = Val(sData(0))
                                    Next

                                    ' Members are grouped into runs whose forces are continuous.
                                    ' Member k joins the group of k-1 when its Fx(0) and Fx(1)
                                    ' each differ from the previous Fx(2) and Fx(3) by less than
                                    ' 0.0001; otherwise it opens group ep + 1. Example: a j end of
                                    ' 50.0/-10.0 followed by an i end of 50.0/-10.0 stays in group
                                    ' 0, while a following member starting at 48.0 begins group 1.
                                    ' sp and ep end up equal for each member.
                                    MD(0).sp = 0
                                    MD(0).ep = 0
                                    For k = 1 To Ksu - 1
                                        If Abs(MD(k).Fx(0) - MD(k - 1).Fx(2)) < 0.0001 And Abs(MD(k).Fx(1) - MD(k - 1).Fx(3)) < 0.0001 Then

                                            MD(k).sp = MD(k - 1).ep
                                            MD(k).ep = MD(k - 1).ep
                                        Else
                                            MD(k).sp = MD(k - 1).ep + 1
                                            MD(k).ep = MD(k - 1).ep + 1
                                        End If
                                    Next
                                    tt = LineInput(Knt)
                                    ' mnsw 0 gives the "$M" form with kso 3, and Jsw is passed as
                                    ' sw, so the FKsu row and the reduction depend on the block's
                                    ' Jsw.
                                    mkp_Dmn_list(MNsw, Jsw, i, r, Vkey, 0, 3, bw, Clj)

                                End If
                            Next
                        Next
                        FileClose(ksp)
                        FileClose(MNsw)

                    End If

                End If
            Loop

            FileClose(Knt)

        Catch ex As Exception

            ' Any exception during the read or write, not only a missing file, reaches this point
            ' with the same message. All three file numbers are then closed.
            AS_MSG("HMEファイルが見つかりません", MsgBoxStyle.OkOnly, "エラー")
            FileClose(Knt)
            FileClose(ksp)
            FileClose(MNsw)
        End Try
    End Sub

#End Region

#Region " 設計断面力表出力 "

    '-------------------------------------------------------------------
    '　設計断面力出力処理
    '
    ' 【引　数】  GALDEREN : 計算データ
    ' 【戻り値】  なし
    '-------------------------------------------------------------------
    ''' <summary>
    ''' Writes one design member-force file per load direction 0 to 3, named GALDEREN_00EBP.PDT to
    ''' GALDEREN_03EBP.PDT. Directions whose sw_N and sw_M sum to zero are skipped.
    ''' </summary>
    Private Sub mkp_Skd(GALDEREN As Include.GALDEREN_data)
        Dim i, j, M_N, KSp As Integer
        Dim fst As Integer
        Dim Knm As String
        Dim s As String

        KSp = &H14

        ' Pkd is read only after Read_Skd has run, and each of its four entries drives one file.
        Call Read_Skd()

        For i = 0 To 3
            M_N = Pkd(i).sw_N + Pkd(i).sw_M
            If (M_N <> 0) Then
                Knm = "GALDEREN_0" & i & "EBP." & "PDT"

                FileOpen(KSp, Knm, OpenMode.Output)
                ' Set_nKe_nKs receives the KMWS entry for the current sww setting and this
                ' direction before anything else is written for the direction.
                Call Set_nKe_nKs(GALDEREN.KMWS(GALDEREN.khn.sww, i), i, GALDEREN.khn.sww)

                s = "設計用値－" & Pkd(i).DName
                PrintLine(KSp, s)
                prt_date(KSp)

                fst = 0

                ' When n_dmg for the direction is zero, a direction heading and a blank line are
                ' written first and fst becomes 1. fst then decides whether the line after "$M1"
                ' uses the "$1" or the "$0" code.
                If GALDEREN.Clj.n_dmg(i) = 0 Then
                    fst = 1
                    Select Case i
                        Case 0
                            s = "$M0 法線直角方向－水平"
                            PrintLine(KSp, s)
                        Case 1
                            s = "$M0 法線直角方向－鉛直"
                            PrintLine(KSp, s)
                        Case 2
                            s = "$M0 法線平行方向－水平"
                            PrintLine(KSp, s)
                        Case 3
                            s = "$M0 法線平行方向－鉛直"
                            PrintLine(KSp, s)
                    End Select
                    s = "$0  BLANK01.PFM"
                    PrintLine(KSp, s)

                End If

                s = "$M1 設計部材力"
                PrintLine(KSp, s)

                If fst = 0 Then
                    s = "$1  BLANK01.PFM"
                    PrintLine(KSp, s)
                Else
                    s = "$0  BLANK01.PFM"
                    PrintLine(KSp, s)

                End If
                s = "$M2 検討パターンと荷重の組み合わせ"
                PrintLine(KSp, s)
                s = "$0  BLANK01.PFM"
                PrintLine(KSp, s)

                ' KMj is rebuilt from this direction's Knt before the patterns are listed, so its
                ' labels reflect only the current direction.
                Call Set_KMj_Data(Pkd(i).Knt)

                ' For each pattern in jbp, mkp_Hr_bp_list writes its listing and then
                ' write_BZ_jbp_Name writes its name, both using j as the pattern index.
                For j = 0 To Pkd(i).jbp.Length - 1
                    Call mkp_Hr_bp_list(Pkd(i).jbp(j), Pkd(i).Knt, j, i, GALDEREN, KSp, GALDEREN.khn.sww)
                    Call write_BZ_jbp_Name(KSp, i, j)
                Next
                FileClose(KSp)
            End If
        Next
    End Sub


    ''' <summary>
    ''' KMj gets one entry per Knt entry. Zero entries get an empty string, and nonzero entries get
    ''' consecutive bracketed numbers that count only the nonzero entries. Example: Knt {3, 0, 5}
    ''' gives "[1]", "", "[2]", with each number formatted by ValToStr to two characters.
    ''' </summary>
    Private Sub Set_KMj_Data(ByVal Knt() As Integer)
        Dim i, cn As Integer
        ReDim KMj(Knt.Length - 1)
        cn = 0
        For i = 0 To KMj.Length - 1
            KMj(i) = ""
            If Knt(i) <> 0 Then
                cn = cn + 1
                KMj(i) = "[" & StrTool.ValToStr(cn, "#0", 2) & "]"
            End If
        Next
    End Sub
#End Region

End Module
End Namespace

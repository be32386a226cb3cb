' Writes report data files (.PDT) for the elastic-foundation beam: extreme moments or shears per
' load case, ultimate, serviceability and fatigue strength tables, allowable-stress tables, and
' fatigue section-data, section-force and design-load listings. Each writer opens a numbered file
' handle, prints a title line, prints the date through prt_date, then prints "$M", "$0" and "$1"
' lines that name .PFM templates. It hands the body to other list writers and closes the handle.
' The data come from module-level arrays such as Pkd, nKe, pKe, cj, Mm and MD, which are filled by
' the Read_* routines or by parsing Hmg_Data.txt here. mkp_HRG runs the fatigue path in a fixed
' order: mkp_Sgn_Hrg sets Pkd(...).sw_Nhr, and mkp_Skd_Hrg then reads it to decide which
' design-load files to write.
Option Strict Off
Option Explicit On

Namespace GALDEREN_SI
Partial Module AEC_Print

#Region "配置・ジョイント"
#End Region


#Region "弾性床梁計算結果"
    ''' <summary>
    ''' 支点反力行列
    ''' </summary>
    Private Sub mkp_Hr_bp_KMWS_Kyoy(ByVal jbp As Cal_Hari.JBP_Data, ByVal p As Integer, ByVal fp As Integer, ByVal GALDEREN As Include.GALDEREN_data)
        ' sw walks the eight component slots of a case. sw1 is first the running row number for
        ' component names, and later the index into m_dMdeg or m_dSdeg.
        Dim sw, sw1 As Integer
        Dim k, i, j As Integer, s As String
        Dim sw_M(1) As Integer
        Dim f As Double

        For i = 0 To 1
            sw_M(i) = 0
        Next
        ' Row count for the $R header, worked out before anything is written. It starts at 3, adds
        ' 1 per active case and 1 per nonzero extreme, or 2 when nKe(k, 8) is nonzero and
        ' Sw_Set_PVal is on. Keep it in step with the second loop.
        j = 3
        For k = 0 To 6
            If (nKe(k, 10) > 0) Then
                j = j + 1
                If (p = 0) Then
                    For i = 0 To 1
                        If (jbp.m_dmaxMddeg(k, i) <> 0) Then
                            If (nKe(k, 8) = 0 Or GALDEREN.Clj.Sw_Set_PVal = 0) Then j = j + 1 Else j = j + 2
                        End If
                    Next i
                Else
                    For i = 0 To 1
                        If (jbp.m_dmaxSddeg(k, i) <> 0) Then
                            If (nKe(k, 8) = 0 Or GALDEREN.Clj.Sw_Set_PVal = 0) Then j = j + 1 Else j = j + 2
                        End If
                    Next i
                End If
            End If
        Next k
        '------------------------------------------------------------------------------------ ''''2014.08.17
        s = "$R  " & CStr(j)
        PrintLine(fp, s)
        s = "$0  GALDEREN_HRP63.PFM"
        PrintLine(fp, s)
        ' p chooses the quantity. A value of 0 prints moments (m_dmaxMddeg, m_dMegex, m_dMdeg) in
        ' kN・m, and any other value prints shears (m_dmaxSddeg, m_dSegex, m_dSdeg) in kN. The two
        ' branches below are otherwise the same.
        If (p = 0) Then
            s = "10  M (kN・m)"
            PrintLine(fp, s)
        Else
            s = "10  S ( kN ) "
            PrintLine(fp, s)
        End If
        ' j now numbers the cases. It also advances for inactive cases, so the label is always
        ' case-(k+1): k=2 prints case-3 even when k=0 and k=1 were skipped.
        j = 0
        For k = 0 To 6
            If (nKe(k, 10) > 0) Then
                s = "$0  GALDEREN_HRP64.PFM"
                PrintLine(fp, s)
                s = "00  case-" & CStr(j + 1)
                PrintLine(fp, s)
                j = j + 1
                sw1 = 0
                ' Component names are numbered 10, 11, ... with no gaps. Only slots where
                ' pKe(k,sw) is non-negative are printed, and the value of pKe selects the name in
                ' KMj.
                For sw = 0 To 7
                    If (pKe(k, sw) >= 0) Then
                        s = CStr(10 + sw1) & "  " & (KMj(pKe(k, sw)))
                        PrintLine(fp, s)
                        sw1 = sw1 + 1
                    End If
                Next sw
            Else
                j = j + 1
            End If

            If (p = 0) Then
                ' i=0 is the positive extreme and i=1 the negative one. A zero extreme skips the
                ' whole block, so no template, sign or value lines are written for it.
                For i = 0 To 1
                    ' The index is crossed: the positive extreme (i=0) is compared with
                    ' m_dMdeg(1), and the negative one with m_dMdeg(0), in the max/min mark below.
                    If (i = 0) Then sw1 = 1 Else sw1 = 0
                    If (jbp.m_dmaxMddeg(k, i) <> 0) Then
                        ' f is the divisor for the bracketed "21" line. It is 1.5, with template
                        ' HRP65, only when Sw_Set_PVal is on and nKe(k,8) is nonzero. Otherwise it
                        ' is 1, with HRP66.
                        If (GALDEREN.Clj.Sw_Set_PVal = 0) Then
                            f = 1
                            s = "$0  GALDEREN_HRP66.PFM" '※２
                            PrintLine(fp, s)
                        Else
                            If (nKe(k, 8) = 0) Then
                                f = 1
                                s = "$0  GALDEREN_HRP66.PFM" '※２
                                PrintLine(fp, s)
                            Else
                                f = 1.5 '変更2014.8.28
                                s = "$0  GALDEREN_HRP65.PFM" '※２
                                PrintLine(fp, s)
                            End If
                        End If
                        If (i = 0) Then
                            s = "00  +"
                            PrintLine(fp, s)
                        Else
                            s = "00  -"
                            PrintLine(fp, s)
                        End If
                        ' Rows 30 to 37 are numbered by slot position sw, so they can have gaps,
                        ' unlike the name rows above. They are printed where nKe(k,sw) is
                        ' non-negative.
                        For sw = 0 To 7
                            If (nKe(k, sw) >= 0) Then
                                s = CStr(30 + sw) & "  " &
                                    (StrTool.ValToStr(jbp.m_dMegex(k, sw, i), "##0.000", 8))
                                PrintLine(fp, s)
                            End If
                        Next sw
                        s = "20  " & StrTool.ValToStr(jbp.m_dmaxMddeg(k, i), "###0.000", 10)
                        PrintLine(fp, s)
                        ' Example: an extreme of 150.000 in an HRP65 case prints "21  (100.000)".
                        ' In an HRP66 case the bracket repeats the value, because f is 1.
                        If (GALDEREN.Clj.Sw_Set_PVal <> 0) Then ''''''''''''''''''''''2014.8.20
                            s = "21  (" & StrTool.ValToStr((jbp.m_dmaxMddeg(k, i) / f), "###0.000", 9) & ")"
                            PrintLine(fp, s)
                        End If
                        '------------------------------------------------------------------------------------ ''''2014.08.17
                        If (Math.Abs(Math.Abs(jbp.m_dmaxMddeg(k, i)) - Math.Abs(jbp.m_dMdeg(sw1))) < 0.000001) Then
                            If (i = 0) Then
                                s = "40  * max"
                                PrintLine(fp, s)
                            Else
                                s = "40  * min"
                                PrintLine(fp, s)
                            End If
                        End If
                    End If
                Next i
            Else
                ' The shear branch mirrors the moment branch line for line. A change to one
                ' usually needs the same change in the other and in the row count at the top.
                For i = 0 To 1
                    If (i = 0) Then sw1 = 1 Else sw1 = 0
                    If (jbp.m_dmaxSddeg(k, i) <> 0) Then
                        If (GALDEREN.Clj.Sw_Set_PVal = 0) Then
                            f = 1
                            s = "$0  GALDEREN_HRP66.PFM" '※２
                            PrintLine(fp, s)
                        Else
                            If (nKe(k, 8) = 0) Then
                                f = 1
                                s = "$0  GALDEREN_HRP66.PFM" '※２
                                PrintLine(fp, s)
                            Else
                                f = 1.5 '変更2014.8.28
                                s = "$0  GALDEREN_HRP65.PFM" '※２
                                PrintLine(fp, s)
                            End If
                        End If
                        If (i = 0) Then
                            s = "00  +"
                            PrintLine(fp, s)
                        Else
                            s = "00  -"
                            PrintLine(fp, s)
                        End If
                        For sw = 0 To 7
                            If (nKe(k, sw) >= 0) Then
                                s = CStr(30 + sw) & "  " &
                                (StrTool.ValToStr(jbp.m_dSegex(k, sw, i), "##0.000", 8))
                                PrintLine(fp, s)
                            End If
                        Next sw
                        s = "20  " & StrTool.ValToStr(jbp.m_dmaxSddeg(k, i), "###0.000", 10)
                        PrintLine(fp, s)
                        If (GALDEREN.Clj.Sw_Set_PVal <> 0) Then
                            s = "21  (" & StrTool.ValToStr((jbp.m_dmaxSddeg(k, i) / f), "###0.000", 9) & ")"
                            PrintLine(fp, s)
                        End If
                        '------------------------------------------------------------------------------------ ''''2014.08.17
                        If (Math.Abs(Math.Abs(jbp.m_dmaxSddeg(k, i)) - Math.Abs(jbp.m_dSdeg(sw1))) < 0.000001) Then
                            If (i = 0) Then
                                s = "40  * max"
                                PrintLine(fp, s)
                            Else
                                s = "40  * min"
                                PrintLine(fp, s)
                            End If
                        End If
                    End If
                Next i
            End If

        Next k

        s = "$0  BLANK02.PFM"
        PrintLine(fp, s)

        ' The closing note about dividing by 1.5 appears only when Sw_Set_PVal is on, the same
        ' switch that enables the "21" lines.
        If (GALDEREN.Clj.Sw_Set_PVal <> 0) Then
            s = "00    ※ 地震時での断面力は1.5で割った値で比較を行っています"
            PrintLine(fp, s)
        End If

    End Sub
#End Region


#Region "強度計算"
#Region "根"
    ''' <summary>
    ''' 　弾性床梁根元計算表
    ''' </summary>
    Private Sub mkp_Genk(ByVal sw_Gnk() As Integer, ByVal GALDEREN As Include.GALDEREN_data)

        Dim fp As Integer = 20, sn As String
        Dim p As Integer, fn As String

        ' Read_Genk loads the strength data before the loop. A Pkd(p) with neither its N nor its M
        ' switch set gets no files.
        Call Read_Genk()

        ' p runs over four slots (0 to 3), and the file names embed it: p=2 gives
        ' GALDEREN_02GKE.PDT, GALDEREN_02GKS.PDT and GALDEREN_02HSK.PDT.
        For p = 0 To 3

            If (Pkd(p).sw_N + Pkd(p).sw_M) <> 0 Then
                ' mkp_zmn_jbp runs once per slot that has data, before any of the three files is
                ' written, so every writer sees the same prepared Pkd(p).jbp.
                Call mkp_zmn_jbp(p, Pkd(p).jbp)

                ' Handle 20 is shared by the three files. Each file is closed before the next is
                ' opened, so the open, write, close order must be kept.
                If (sw_Gnk(0) <> 0 Or sw_Gnk(1) <> 0) Then
                    fn = "GALDEREN_0" & CStr(p) & "GKE.PDT"
                    FileOpen(fp, fn, OpenMode.Output)
                    ' Titles use the global Include.GALDERENData, not the GALDEREN argument.
                    ' Sw_Sekkei = 2 chooses the 安全性/使用性 wording, and any other value chooses the
                    ' 限界状態 wording.
                    If Include.GALDERENData.khn.Sw_Sekkei = 2 Then
                        sn = "安全性(断面破壊)－" & (Pkd(p).DName)
                        PrintLine(fp, sn)
                    Else
                        sn = "終局限界状態－" & (Pkd(p).DName)
                        PrintLine(fp, sn)
                    End If
                    Call prt_date(fp)

                    If Include.GALDERENData.khn.Sw_Sekkei = 2 Then
                        sn = "$M1 安全性(断面破壊)"
                        PrintLine(fp, sn)
                    Else
                        sn = "$M1 終局限界状態"
                        PrintLine(fp, sn)
                    End If
                    sn = "$1  BLANK01.PFM"
                    PrintLine(fp, sn)
                    ' sw_Gnk(0) and (1) go to the ultimate writer, sw_Gnk(2) to (4) to the
                    ' serviceability writer, and sw_Gnk(5) and (6) to the fatigue writer.
                    Call make_Hr_genk_write_ek_eg(Pkd(p).jbp, fp, GALDEREN, p, sw_Gnk(0), sw_Gnk(1))
                    FileClose(fp)

                End If
                If (sw_Gnk(2) <> 0 Or sw_Gnk(3) <> 0 Or sw_Gnk(4) <> 0) Then
                    fn = "GALDEREN_0" & CStr(p) & "GKS.PDT"
                    FileOpen(fp, fn, OpenMode.Output)
                    If Include.GALDERENData.khn.Sw_Sekkei = 2 Then
                        sn = "使用性－" & (Pkd(p).DName)
                        PrintLine(fp, sn)
                    Else
                        sn = "使用限界状態－" & (Pkd(p).DName)
                        PrintLine(fp, sn)
                    End If
                    Call prt_date(fp)
                    If Include.GALDERENData.khn.Sw_Sekkei = 2 Then
                        sn = "$M1 使用性"
                        PrintLine(fp, sn)
                    Else
                        sn = "$M1 使用限界状態"
                        PrintLine(fp, sn)
                    End If
                    sn = "$1  BLANK01.PFM"
                    PrintLine(fp, sn)
                    Call make_Hr_genk_write_ek_sg(Pkd(p).jbp, fp, GALDEREN, p, sw_Gnk(2), sw_Gnk(3), sw_Gnk(4))
                    FileClose(fp)

                End If
                If (sw_Gnk(5) <> 0 Or sw_Gnk(6) <> 0) Then
                    ' The fatigue file is written only for p = 0, 1 or 2. Slot 3 never gets an HSK
                    ' file, even when its switches are set.
                    If (p = 0 Or p = 1 Or p = 2) Then '''2014.08.17 照査不要(一次設計用橋脚,タイプＩＩＩ)
                        fn = "GALDEREN_0" & CStr(p) & "HSK.PDT"
                        FileOpen(fp, fn, OpenMode.Output)
                        If Include.GALDERENData.khn.Sw_Sekkei = 2 Then
                            sn = "安全性(疲労破壊)－" & (Pkd(p).DName)
                            PrintLine(fp, sn)
                        Else
                            sn = "疲労限界状態－" & (Pkd(p).DName)
                            PrintLine(fp, sn)
                        End If
                        Call prt_date(fp)
                        If Include.GALDERENData.khn.Sw_Sekkei = 2 Then
                            sn = "$M2 安全性(疲労破壊)"
                            PrintLine(fp, sn)
                        Else
                            sn = "$M2 疲労限界状態"
                            PrintLine(fp, sn)
                        End If
                        sn = "$1  BLANK01.PFM"
                        PrintLine(fp, sn)
                        Call make_Hr_genk_write_ek_hg(Pkd(p).jbp, fp, GALDEREN, p, sw_Gnk(5), sw_Gnk(6))
                        FileClose(fp)
                    End If
                End If

            End If

        Next p


    End Sub
#End Region
#Region "許容応力度法"

    ''' <summary>
    ''' 　弾性床梁許容応力度計算表
    ''' </summary>
    Private Sub mkp_Kyok(ByVal GALDEREN As Include.GALDEREN_data)

        Dim fp As Integer = 20, sn As String
        Dim p As Integer, fn As String

        ' Same flow as mkp_Genk, but each slot with data gets a single KYK file.
        Call Read_Kyok()
        For p = 0 To 3
            If (Pkd(p).sw_N + Pkd(p).sw_M) <> 0 Then
                Call mkp_zmn_jbp(p, Pkd(p).jbp)

                fn = "GALDEREN_0" & CStr(p) & "KYK.PDT"
                FileOpen(fp, fn, OpenMode.Output)

                sn = "許容応力度法－" & (Pkd(p).DName)
                PrintLine(fp, sn)

                Call prt_date(fp)
                sn = "$M1 許容応力度法"
                PrintLine(fp, sn)

                sn = "$1  BLANK01.PFM"
                PrintLine(fp, sn)

                sn = "$0  RCF_HKY90.PFM"
                PrintLine(fp, sn)


                ' The two switches choose one of four templates: both zero gives RCF_HKY91, only
                ' sw_KyAHkS gives 92, only sw_Ky_HkS gives 93, and both set gives 94.
                If (GALDEREN.Clj.sw_Ky_HkS = 0) Then
                    If (GALDEREN.Clj.sw_KyAHkS = 0) Then
                        sn = "$0  RCF_HKY91.PFM"
                        PrintLine(fp, sn)
                    Else
                        sn = "$0  RCF_HKY92.PFM"
                        PrintLine(fp, sn)
                    End If
                Else
                    If (GALDEREN.Clj.sw_KyAHkS = 0) Then
                        sn = "$0  RCF_HKY93.PFM"
                        PrintLine(fp, sn)
                    Else
                        sn = "$0  RCF_HKY94.PFM"
                        PrintLine(fp, sn)
                    End If
                End If


                sn = "$0  RCF_HKY99.PFM   RCF_HKY99.PZK"
                PrintLine(fp, sn)



                Call make_Hr_kyok_write_ek(Pkd(p).jbp, fp, GALDEREN, p)


                FileClose(fp)
            End If
        Next p


    End Sub


    Private Sub mkp_HRG(ByVal GALDEREN As Include.GALDEREN_data)

        ' All fatigue output is skipped when Sw_Sekkei is 0, or when neither fatigue switch
        ' sw_Genk(5) nor sw_Genk(6) is set.
        If GALDEREN.khn.Sw_Sekkei = 0 Then Return


        If (GALDEREN.Clj.sw_Genk(5) = 0 And GALDEREN.Clj.sw_Genk(6) = 0) Then Return

        ' The order matters: mkp_Sgn_Hrg sets Pkd(...).sw_Nhr, which mkp_Skd_Hrg reads to decide
        ' which HDP files to write.
        Call mkp_Sgn_Hrg(GALDEREN.Clj)

        ' mkp_Sgn_Hr_e runs only when sww is 0, 4 or 5.
        Select Case GALDEREN.khn.sww
            Case 0, 4, 5
                Call mkp_Sgn_Hr_e(GALDEREN.Clj)
        End Select
        Call mkp_Skd_Hrg()

    End Sub

    Private Sub mkp_Sgn_Hrg(ByVal Clj As Include.CalJokenData)

        Dim fn As String
        Dim fp As Integer, fp1 As Integer, sn As String
        Dim i, k, m, fp3, fp4 As Integer
        Dim tn As String
        Dim sw1, sw2, tg As Integer
        Dim kh As Integer
        Dim tw As Double

        ' Three handles are used: 10 for the input, 20 for the HMG section-data file and 30 for
        ' the HMN section-force file. fp4 starts at -2 so that the first KNTP block lands on slot
        ' 0.
        fp = 10
        fp1 = 20
        fp3 = 30
        fp4 = -2

        ' The output names below are relative, so the .PDT files are written into GALDEREN_PATH.
        ChDrive(GALDEREN_PATH)
        ChDir(GALDEREN_PATH)

        Try

            FileOpen(fp, GALDEREN_CPATH & "Hmg_Data.txt", OpenMode.Input)


            ' Input layout as parsed: a KNTP line, then a "count,name" line, then count groups of
            ' two blocks, each opened by a "Sgn_data" or "Dmn_data" tag line.
            Do While EOF(fp) <> True


                sn = LineInput(fp)
                If sn = "KNTP" Then

                    sw1 = 0
                    sw2 = 0

                    ' Each KNTP block advances the slot by 2: the first goes to Pkd(0), the second
                    ' to Pkd(2), the third to Pkd(4).
                    fp4 = fp4 + 2

                    sn = LineInput(fp)
                    Dim sp() As String
                    sp = sn.Split(",")
                    i = Val(sp(0))

                    ' A zero count still records sw_Nhr = 0, which later stops mkp_Skd_Hrg from
                    ' writing that slot's design-load file.
                    Pkd(fp4).sw_Nhr = i

                    If (i <> 0) Then

                        fn = "GALDEREN_0" & CStr(fp4) & "HMG.PDT"
                        FileOpen(fp1, fn, OpenMode.Output)
                        sn = "断面諸元－" & (sp(1))

                        PrintLine(fp1, sn)
                        tn = sp(1)
                        Call prt_date(fp1)

                        If Include.GALDERENData.khn.Sw_Sekkei = 2 Then
                            sn = "$M1 安全性(疲労破壊)"
                            PrintLine(fp1, sn)
                        Else
                            sn = "$M1 疲労限界状態"
                            PrintLine(fp1, sn)
                        End If
                        sn = "$1  BLANK01.PFM"
                        PrintLine(fp1, sn)
                        sn = "$M2 各種諸元"
                        PrintLine(fp1, sn)
                        sn = "$0  BLANK01.PFM"
                        PrintLine(fp1, sn)


                        fn = "GALDEREN_0" & CStr(fp4) & "HMN.PDT"
                        FileOpen(fp3, fn, OpenMode.Output)
                        sn = "断面力　－" & (sp(1))
                        PrintLine(fp3, sn)
                        Call prt_date(fp3)


                        sn = "$M2 上部工　断面力"
                        PrintLine(fp3, sn)
                        sn = "$0  BLANK01.PFM"
                        PrintLine(fp3, sn)

                        ' The For bound is fixed when the loop starts, so reassigning i inside it
                        ' for the cj, Mm and MD counts does not change how many groups are read.
                        For kh = 0 To i - 1
                            For k = 0 To 1
                                sn = LineInput(fp)
                                sp = sn.Split(",")


                                ' In the header line, field 2 is the title. When there are more
                                ' than three fields, fields 3 to 6 hold tw, FlgMin, MinSuu and
                                ' MinRng. Otherwise tw defaults to 1 and the rest to 0.
                                If sp(0) = "Sgn_data" Then
                                    sn = LineInput(fp)
                                    sp = sn.Split(",")
                                    tn = sp(2)

                                    Dim FlgMin As Integer
                                    Dim MinSuu As Double
                                    Dim MinRng As Double

                                    If sp.Length > 3 Then
                                        ' tw keeps this value after the block and is passed to the
                                        ' next Dmn_data call. Before any Sgn_data block it is
                                        ' still 0, the Double default.
                                        tw = Val(sp(3))
                                        FlgMin = Val(sp(4))
                                        MinSuu = Val(sp(5))
                                        MinRng = Val(sp(6))
                                    Else
                                        tw = 1
                                        FlgMin = 0
                                        MinSuu = 0
                                        MinRng = 0
                                    End If


                                    sn = LineInput(fp)
                                    sp = sn.Split(",")

                                    i = Val(sp(0))

                                    ' ReDim replaces cj with count elements. A count of 0 gives an
                                    ' empty array, and no member lines are read.
                                    ReDim cj(i - 1)
                                    For tg = 0 To i - 1
                                        cj(tg).Init()
                                        sn = LineInput(fp)
                                        sp = sn.Split(",")

                                        cj(tg).X = Val(sp(0))
                                        cj(tg).Y = Val(sp(1))
                                        cj(tg).Jnt = Val(sp(2))
                                        cj(tg).Pkk = Val(sp(3))
                                        cj(tg).Mkk = Val(sp(4))
                                    Next tg


                                    sn = LineInput(fp)
                                    sp = sn.Split(",")

                                    i = Val(sp(0))


                                    ReDim Mm(i - 1)
                                    For tg = 0 To i - 1
                                        Mm(tg).Init()
                                        sn = LineInput(fp)
                                        sp = sn.Split(",")
                                        Mm(tg).sp = Val(sp(0))
                                        Mm(tg).ep = Val(sp(1))
                                        Mm(tg).Qi = Val(sp(2))
                                        Mm(tg).Qj = Val(sp(3))
                                    Next tg

                                    ' One trailing line after the members is read and discarded
                                    ' before the list is written.
                                    sn = LineInput(fp)
                                    ' The id passed is kh + k*30 + 30: group kh=1 in the second
                                    ' block (k=1) gives 61.
                                    Call mkp_Sgn_list(fp1, sw1, tn, 1, 3, fp4, kh + k * 30 + 30, FlgMin, MinRng, MinSuu)


                                ElseIf sp(0) = "Dmn_data" Then
                                    sn = LineInput(fp)
                                    sp = sn.Split(",")
                                    tn = sp(2)


                                    sn = LineInput(fp)
                                    sp = sn.Split(",")

                                    i = Val(sp(0))

                                    ' Each member reads two lines. The first sets Fx(0), Fx(1) and
                                    ' stp(0), the second sets Fx(2), Fx(3) and stp(1), and Lng
                                    ' comes from the first field of the second line.
                                    ReDim MD(i - 1)
                                    For tg = 0 To i - 1
                                        MD(tg).Init()
                                        For m = 0 To 1
                                            sn = LineInput(fp)
                                            sp = sn.Split(",")
                                            MD(tg).Fx(0 + m * 2) = Val(sp(1))
                                            MD(tg).Fx(1 + m * 2) = Val(sp(2))
                                            MD(tg).stp(m) = Val(sp(3))
                                        Next
                                        MD(tg).Lng = Val(sp(0))
                                    Next tg
                                    ' sp and ep give each member a node index. A member whose
                                    ' start Fx(0) matches the previous end Fx(2) within 0.0001
                                    ' reuses the previous index; otherwise the index rises by 1.
                                    ' Members spanning 0–5, 5–9 and 10–12 get 0, 0 and 1.
                                    MD(0).sp = 0
                                    MD(0).ep = 0
                                    For tg = 1 To i - 1
                                        If (Math.Abs(MD(tg).Fx(0) - MD(tg - 1).Fx(2)) < 0.0001) Then
                                            MD(tg).sp = MD(tg - 1).ep
                                            MD(tg).ep = MD(tg - 1).ep
                                        Else
                                            MD(tg).sp = MD(tg - 1).ep + 1
                                            MD(tg).ep = MD(tg - 1).ep + 1
                                        End If
                                    Next


                                    sn = LineInput(fp)
                                    ' Passes slot fp4 + 4 (4 for the first KNTP block, 6 for the
                                    ' second) together with Clj.
                                    Call mkp_Dmn_list(fp3, fp4 + 4, kh, sw2, tn, 1, 3, tw, Clj)

                                End If
                            Next k
                        Next kh
                        FileClose(fp1)
                        FileClose(fp3)
                    End If


                End If
            Loop

            FileClose(fp)

        Catch ex As Exception
            ' Any exception in the Try block ends here, not only a missing input file. A message
            ' is shown and all three handles are closed.
            AS_MSG("HMGファイルが見つかりません", MsgBoxStyle.OkOnly, "エラー", Nothing)

            FileClose(fp)
            FileClose(fp1)
            FileClose(fp3)
        End Try
    End Sub

    Private Sub mkp_Skd_Hrg()
        Dim k As Integer, fn As String, i As Integer
        Dim fp1 As Integer, sn As String


        ' Read_Hsd and Read_Htd load the fatigue data before any file is written.
        Call Read_Hsd()
        Call Read_Htd()

        fp1 = 10

        ' Only slots 0 to 2 are checked. mkp_Sgn_Hrg sets sw_Nhr on slots 0, 2, 4 and so on, so
        ' among these only slots 0 and 2 take their value from it.
        For k = 0 To 2

            If Pkd(k).sw_Nhr <> 0 Then


                fn = "GALDEREN_0" & CStr(k) & "HDP.PDT"
                FileOpen(fp1, fn, OpenMode.Output)


                sn = "設計荷重－" & (Pkd(k).DHrName)

                PrintLine(fp1, sn)


                Call prt_date(fp1)

                ' Only slot 1 gets the $M1 heading and the BLANK01 page line before the $M2
                ' heading.
                If k = 1 Then
                    If Include.GALDERENData.khn.Sw_Sekkei = 2 Then
                        sn = "$M1 安全性(疲労破壊)"
                        PrintLine(fp1, sn)
                    Else
                        sn = "$M1 疲労限界状態"
                        PrintLine(fp1, sn)
                    End If
                    sn = "$1  BLANK01.PFM"
                    PrintLine(fp1, sn)
                End If

                sn = "$M2 疲労　設計荷重"

                PrintLine(fp1, sn)

                sn = "$0  BLANK01.PFM"

                PrintLine(fp1, sn)

                ' Each jbp element of the slot is listed in order, with its index i and
                ' Include.GALDEREN_Chk.GHR.np.
                For i = 0 To Pkd(k).jbp.Length - 1

                    mkp_Hr_bp_HRG_list(Pkd(k).jbp(i), i, Include.GALDEREN_Chk.GHR.np, k, fp1)
                Next

                FileClose(fp1)

            End If

        Next

    End Sub

#End Region
#End Region

End Module
End Namespace

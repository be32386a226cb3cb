' Writes the input-data check list as plain text: one main file, GALDEREN_00CHK.PDT, made of lines
' that start with $N, $0, $1, $R or a two-digit code, plus the GALDEREN_CHK01 to CHK04, CHJ01 and
' CHJ02 PFM files that the main file names and this module writes itself. mkp_CheckList is the
' only public method; it opens the main file on number 90 and calls the private section writers in
' a fixed order, each appending to that same handle and some opening their own PFM on number 15.
' Every writer reads the one GALDEREN_data argument, and make_jk_list_Data also reads the public
' ChkCmbNm and ChkCmbNmHV tables. Which blocks appear is decided by the direction switches
' Sw_KntP_D and Sw_KntP_Hk, the structure type sww and the design method Sw_Sekkei.
Namespace GALDEREN_SI
Module GARDENIA_CheckList
    ''' <summary>
    ''' Public, so it can be set from outside the module. make_jk_list_Data reads ChkCmbNm(sw, j) as
    ''' the number of loads to list for direction sw (0 法線直角, 1 法線平行) and component j (0 horizontal,
    ''' 1 vertical). A count above 21 would run past the last dimension of ChkCmbNmHV.
    ''' </summary>
    Public ChkCmbNm(1, 1) As Integer
    ''' <summary>
    ''' ChkCmbNmHV(sw, j, i) is the index into jbk.GPos_H (j = 0) or jbk.GPos_V (j = 1) of the i-th
    ''' listed load for that direction and component. Only the first ChkCmbNm(sw, j) entries of each
    ''' row are read.
    ''' </summary>
    Public ChkCmbNmHV(1, 1, 20) As Integer

    ''' <summary>
    ''' Builds the main report file GALDEREN_00CHK.PDT and the PFM files it names. make_ChkList_pfm runs
    ''' before any section is written. Sections follow a fixed order, and each direction section
    ''' appears only when at least one component of that direction is switched on.
    ''' </summary>
    Public Sub mkp_CheckList(ByVal GALDEREN As GALDEREN_data)
        Dim j As Integer
        Dim i As Integer
        Dim Line As String
        Dim fp As Integer
        Dim ktd(1, 1) As Integer

        ' ktd(j, i) is nonzero only when both Sw_KntP_D and Sw_KntP_Hk are nonzero for direction j
        ' and component i. Example: D(1, 0) = 1 with Hk(1, 0) = 0 gives 0, so that component alone
        ' does not open the 法線平行方向 section.
        For j = 0 To 1
            For i = 0 To 1
                ktd(j, i) = GALDEREN.khn.Sw_KntP_D(j, i) * GALDEREN.khn.Sw_KntP_Hk(j, i)
            Next
        Next

        Call make_ChkList_pfm(GALDEREN)

        ' Number 90 stays open across every section writer and is closed only at the end. The
        ' writers open their own PFM files on 15, so the two numbers must stay different.
        fp = 90
        ' OpenMode.Output replaces any earlier GALDEREN_00CHK.PDT, so each call rebuilds the whole
        ' list from the start.
        FileOpen(fp, "GALDEREN_00CHK.PDT", OpenMode.Output)
        Line = "入力データチェックリスト"
        PrintLine(fp, Line)
        Call prt_date(fp)
        Line = "$N0 入力データチェックリスト"
        PrintLine(fp, Line)
        Line = "$1  BLANK01.PFM"
        PrintLine(fp, Line)
        Call make_khnj_list(fp, GALDEREN)
        Call make_KMWS_list(fp, GALDEREN)
        ' The 法線直角方向 load section is written when either of its components has both switches set.
        ' The next test does the same for row 1, 法線平行方向.
        If (ktd(0, 0) <> 0 Or ktd(0, 1) <> 0) Then
            Call make_HTjk_list(fp, GALDEREN)
        End If
        If (ktd(1, 0) <> 0 Or ktd(1, 1) <> 0) Then
            Call make_HHjk_list(fp, GALDEREN)
        End If
        ' These two writers run whatever the direction switches are. make_Genk_list writes nothing
        ' at all when Sw_Sekkei is 0.
        Call make_Calj_list(fp, GALDEREN)
        Call make_Genk_list(fp, GALDEREN)

        ' Each PFM opened by the writers is already closed by this point; only the main file
        ' remains open.
        FileClose(fp)
    End Sub

    ''' <summary>
    ''' Writes the 基本条件 section: heading lines in the main file plus the four PFM files GALDEREN_CHK01 to
    ''' GALDEREN_CHK04. Each PFM is named in the main file before it is written, so the main file keeps
    ''' its order even though the PFM content is produced later in this method.
    ''' </summary>
    Private Sub make_khnj_list(ByVal fp As Integer, ByVal GALDEREN As GALDEREN_data)
        Dim Lineb As Integer
        Dim Line As String
        Dim fp4 As Integer
        Dim i As Integer
        Dim chk_flg(3) As Integer

        ' The same number, 15, serves all four PFM files here. Each file is closed before the next
        ' FileOpen, because opening a number that is still in use raises an error.
        fp4 = 15
        Line = "$N1 基本条件"
        PrintLine(fp, Line)
        Line = "$0  BLANK02.PFM"
        PrintLine(fp, Line)
        Line = "00  【基本条件】"
        PrintLine(fp, Line)

        Line = "$N2 条件その１"
        PrintLine(fp, Line)
        Line = "$0  BLANK02.PFM"
        PrintLine(fp, Line)
        Line = "00  《条件その１》"
        PrintLine(fp, Line)

        ' Moji is declared outside this method. Its value is only printed after GALDEREN_CHK01 is
        ' opened further down. An sww outside 0 to 7 matches no case, and Moji then keeps whatever
        ' it held before.
        Select Case GALDEREN.khn.sww
            Case Is = 0
                Moji = "任意構造物"
            Case Is = 1
                Moji = "自立矢板・控え矢板－前面矢板"
            Case Is = 2
                Moji = "控え矢板－控え工（鋼矢板・鋼管矢板）"
            Case Is = 3
                Moji = "控え矢板－控え工（鋼管杭）"
            Case Is = 4
                Moji = "棚式"
            Case Is = 5
                Moji = "カーテン式・自立式（鋼管杭）"
            Case Is = 6
                Moji = "自立式（鋼矢板・鋼管矢板）"
            Case Is = 7
                Moji = "胸壁・防潮堤"
        End Select

        Line = "$0  GALDEREN_CHK01.PFM"
        PrintLine(fp, Line)

        Line = "$N2 条件その２"
        PrintLine(fp, Line)
        Line = "$0  BLANK02.PFM"
        PrintLine(fp, Line)
        Line = "00  《条件その２》"
        PrintLine(fp, Line)

        ' Both pile-row tables belong to 条件その２: the 法線直角方向 table first, then the 法線平行方向 table.
        Line = "$0  GALDEREN_CHK02.PFM"
        PrintLine(fp, Line)
        Line = "$0  GALDEREN_CHK03.PFM"
        PrintLine(fp, Line)

        Line = "$N2 条件その３"
        PrintLine(fp, Line)
        ' Unlike the earlier subheadings in this method, 条件その３ puts $1 rather than $0 before
        ' BLANK02.
        Line = "$1  BLANK02.PFM"
        PrintLine(fp, Line)
        Line = "00  《条件その３》"
        PrintLine(fp, Line)

        Line = "$0  GALDEREN_CHK04.PFM"
        PrintLine(fp, Line)

        ' Lineb is written as the second line of GALDEREN_CHK01.PFM, ahead of the body. It starts at 27
        ' and is raised from Sw_KntP_Hk alone: 2 for each direction with both components set, and
        ' 1 for each set component. Example: all four set gives 27 + 2 + 2 + 4 = 35. In the other
        ' PFM files of this module the same second-line value equals the number of body lines that
        ' follow.
        Lineb = 27
        If (GALDEREN.khn.Sw_KntP_Hk(0, 0) <> 0 And GALDEREN.khn.Sw_KntP_Hk(0, 1) <> 0) Then
            Lineb = Lineb + 2
        End If
        If (GALDEREN.khn.Sw_KntP_Hk(1, 0) <> 0 And GALDEREN.khn.Sw_KntP_Hk(1, 1) <> 0) Then
            Lineb = Lineb + 2
        End If
        If (GALDEREN.khn.Sw_KntP_Hk(0, 0) <> 0) Then
            Lineb = Lineb + 1
        End If
        If (GALDEREN.khn.Sw_KntP_Hk(0, 1) <> 0) Then
            Lineb = Lineb + 1
        End If
        If (GALDEREN.khn.Sw_KntP_Hk(1, 0) <> 0) Then
            Lineb = Lineb + 1
        End If
        If (GALDEREN.khn.Sw_KntP_Hk(1, 1) <> 0) Then
            Lineb = Lineb + 1
        End If

        ' Output mode replaces any earlier copy. The first line is the file's own name and the
        ' second is the Lineb count, the same header form as every PFM this module writes.
        FileOpen(fp4, "GALDEREN_CHK01.PFM", OpenMode.Output)
        Line = "GALDEREN_CHK01.PFM"
        PrintLine(fp4, Line)
        Line = CStr(Lineb)
        PrintLine(fp4, Line)

        Line = "  ◎ 業務名称     [ " & GALDEREN.khn.Name & "]"
        PrintLine(fp4, Line)
        Line = "  ◎ 構造物の設定             " & Moji
        PrintLine(fp4, Line)

        ' Sw_Sekkei 0 selects 許容応力度法 and 1 selects 限界状態設計法. Every other value, including negative
        ' ones, gets the 港湾H30 label. Moji is reused here, so the structure label printed just
        ' above is overwritten.
        If GALDEREN.khn.Sw_Sekkei = 0 Then
            Moji = "許容応力度法"
        ElseIf GALDEREN.khn.Sw_Sekkei = 1 Then
            Moji = "限界状態設計法"
        Else
            Moji = "限界状態設計法(港湾H30)"
        End If
        Line = "  ◎ 設計方法                 " & Moji
        PrintLine(fp4, Line)

        For i = 0 To 3
            chk_flg(i) = 0
        Next i
        ' chk_flg marks which boundary-condition blocks GALDEREN_CHK04 prints. Indexes 0 and 1 are
        ' 法線直角方向 horizontal and vertical, and indexes 2 and 3 are 法線平行方向 horizontal and vertical.
        Line = "  ◎ 検討方向                        "
        PrintLine(fp4, Line)
        ' A direction block is written only when both components of Sw_KntP_Hk are set, and each
        ' component line inside it also needs Sw_KntP_D. Example: Hk(0,0) = Hk(0,1) = 1 with
        ' D(0,0) = 1 and D(0,1) = 0 prints the heading, 水平 and a blank, and sets only chk_flg(0).
        ' With only one Hk component set, nothing is printed and both flags stay 0, so
        ' GALDEREN_CHK04 leaves that direction out as well.
        If (GALDEREN.khn.Sw_KntP_Hk(0, 0) <> 0 And GALDEREN.khn.Sw_KntP_Hk(0, 1) <> 0) Then
            Line = "   ■ 法線直角方向             "
            PrintLine(fp4, Line)
            If (GALDEREN.khn.Sw_KntP_Hk(0, 0) <> 0 And GALDEREN.khn.Sw_KntP_D(0, 0) <> 0) Then
                Line = "    水平"
                PrintLine(fp4, Line)
                chk_flg(0) = 1
            End If
            If (GALDEREN.khn.Sw_KntP_Hk(0, 1) <> 0 And GALDEREN.khn.Sw_KntP_D(0, 1) <> 0) Then
                Line = "    鉛直"
                PrintLine(fp4, Line)
                chk_flg(1) = 1
            End If
            Line = "  "
            PrintLine(fp4, Line)
        End If

        ' Mirrors the 法線直角方向 block above using row 1, and it sets chk_flg(2) and chk_flg(3).
        If (GALDEREN.khn.Sw_KntP_Hk(1, 0) <> 0 And GALDEREN.khn.Sw_KntP_Hk(1, 1) <> 0) Then
            Line = "   ■ 法線平行方向             "
            PrintLine(fp4, Line)
            If (GALDEREN.khn.Sw_KntP_Hk(1, 0) <> 0 And GALDEREN.khn.Sw_KntP_D(1, 0) <> 0) Then
                Line = "    水平"
                PrintLine(fp4, Line)
                chk_flg(2) = 1
            End If
            If (GALDEREN.khn.Sw_KntP_Hk(1, 1) <> 0 And GALDEREN.khn.Sw_KntP_D(1, 1) <> 0) Then
                Line = "    鉛直"
                PrintLine(fp4, Line)
                chk_flg(3) = 1
            End If
            Line = "  "
            PrintLine(fp4, Line)
        End If

        Line = "  "
        PrintLine(fp4, Line)

        Line = "  " & "◎ 上部工形状               "
        PrintLine(fp4, Line)
        ' ValToStr with "##0.000" and width 10 keeps every dimension at three decimals in a fixed
        ' column. Values are printed as stored, with " (m)" appended and no unit conversion.
        Line = "    " & "◇ 延長                   " & ValToStr(GALDEREN.khn.B_Length, "##0.000", 10) & " (m)"
        PrintLine(fp4, Line)
        Line = "    " & "◇ 幅                     " & ValToStr(GALDEREN.khn.B_Widths, "##0.000", 10) & " (m)"
        PrintLine(fp4, Line)
        Line = "    " & "◇ 上部工天端高　前面     " & ValToStr(GALDEREN.khn.Jobu_Up_z, "##0.000", 10) & " (m)"
        PrintLine(fp4, Line)
        Line = "    " & "◇ 上部工天端高　背面     " & ValToStr(GALDEREN.khn.Jobu_Up_h, "##0.000", 10) & " (m)"
        PrintLine(fp4, Line)
        Line = "    " & "◇ 上部工下端高           " & ValToStr(GALDEREN.khn.Jobu_Dw, "##0.000", 10) & " (m)"
        PrintLine(fp4, Line)
        Line = "    " & "◇ 上部工寸法１           " & ValToStr(GALDEREN.khn.Jobu_sp1, "##0.000", 10) & " (m)"
        PrintLine(fp4, Line)
        Line = "    " & "◇ 上部工寸法２           " & ValToStr(GALDEREN.khn.Jobu_sp2, "##0.000", 10) & " (m)"
        PrintLine(fp4, Line)
        Line = "    " & "◇ 鋼材天端高             " & ValToStr(GALDEREN.khn.K_TopPos, "##0.000", 10) & " (m)"
        PrintLine(fp4, Line)

        Line = "  "
        PrintLine(fp4, Line)

        Line = "  " & "◎ 上部工コンクリート諸元   "
        PrintLine(fp4, Line)
        Line = "   " & "■ コンクリート            "
        PrintLine(fp4, Line)
        ' Strengths are formatted with one decimal and Young's moduli with three. Each value is
        ' followed by its unit text exactly as written in the string.
        Line = "    " & "◇ 設計基準強度           " & ValToStr(GALDEREN.khn.Fck, "##0.0", 10) & " (N/mm$U2$Z)"
        PrintLine(fp4, Line)
        Line = "    " & "◇ ヤング係数             " & ValToStr(GALDEREN.khn.Eck, "##0.000", 10) & " (kN/mm$U2$Z)"
        PrintLine(fp4, Line)
        Line = "  "
        PrintLine(fp4, Line)
        Line = "   " & "■ 鉄筋                    "
        PrintLine(fp4, Line)
        Line = "    " & "◇ ヤング係数             " & ValToStr(GALDEREN.khn.Ess, "##0.000", 10) & " (kN/mm$U2$Z)"
        PrintLine(fp4, Line)
        Line = "    " & "◇ 引張降伏強度           " & ValToStr(GALDEREN.khn.Fyk, "##0.0", 10) & " (N/mm$U2$Z)"
        PrintLine(fp4, Line)
        Line = "    " & "◇ 引張強度               " & ValToStr(GALDEREN.khn.Fuk, "##0.0", 10) & " (N/mm$U2$Z)"
        PrintLine(fp4, Line)
        Line = "    " & "◇ 許容応力度             " & ValToStr(GALDEREN.khn.SGm, "##0.0", 10) & " (N/mm$U2$Z)"
        PrintLine(fp4, Line)
        Line = "  "
        PrintLine(fp4, Line)

        ' CHK01 has to be closed here, because fp4 is reopened straight away for GALDEREN_CHK02.
        FileClose(fp4)

        ' Lineb equals the body lines of GALDEREN_CHK02.PFM. The title, count line, blank, column
        ' header and trailing blank make 5, plus one row per pile row. Example: KuiNum(0) = 4
        ' gives 9.
        Lineb = 5
        Lineb = Lineb + GALDEREN.khn.KuiNum(0)
        FileOpen(fp4, "GALDEREN_CHK02.PFM", OpenMode.Output)
        Line = "GALDEREN_CHK02.PFM"
        PrintLine(fp4, Line)
        Line = CStr(Lineb)
        PrintLine(fp4, Line)

        Line = "  ◎ 鋼材の設定                 "
        PrintLine(fp4, Line)
        Line = "    ◇ 法線直角方向の鋼材本数 " & ValToStr(GALDEREN.khn.KuiNum(0), "##0", 10) & " (本)"
        PrintLine(fp4, Line)
        Line = "  "
        PrintLine(fp4, Line)

        Line = "       鋼材列       列位置(m)"
        PrintLine(fp4, Line)
        ' With KuiNum(0) = 0 the loop body never runs and only the column header is printed.
        ' HK(0).KuiPos must hold at least KuiNum(0) entries. Row numbers use "#0" with width 2, so
        ' KuiNum(0) = 4 prints rows 1列目 to 4列目, each followed by its position to three decimals.
        For i = 0 To GALDEREN.khn.KuiNum(0) - 1
            Line = "      " & ValToStr((i + 1), "#0", 2) & "列目     " & ValToStr(GALDEREN.khn.HK(0).KuiPos(i), "##0.000", 10)
            PrintLine(fp4, Line)
        Next
        Line = "  "
        PrintLine(fp4, Line)
        FileClose(fp4)

        ' This is the same as GALDEREN_CHK02 but without the 鋼材の設定 title, hence a base of 4. Example:
        ' KuiNum(1) = 3 gives 7.
        Lineb = 4
        Lineb = Lineb + GALDEREN.khn.KuiNum(1)
        FileOpen(fp4, "GALDEREN_CHK03.PFM", OpenMode.Output)
        Line = "GALDEREN_CHK03.PFM"
        PrintLine(fp4, Line)
        Line = CStr(Lineb)
        PrintLine(fp4, Line)

        Line = "    ◇ 法線平行方向の鋼材本数 " & ValToStr(GALDEREN.khn.KuiNum(1), "##0", 10) & " (本)"
        PrintLine(fp4, Line)
        Line = "  "
        PrintLine(fp4, Line)

        Line = "       鋼材列       列位置(m)"
        PrintLine(fp4, Line)
        ' Same loop as the 法線直角方向 table, reading HK(1).KuiPos with KuiNum(1) rows. A count of 0
        ' prints the header alone.
        For i = 0 To GALDEREN.khn.KuiNum(1) - 1
            Line = "      " & ValToStr((i + 1), "#0", 2) & "列目     " & ValToStr(GALDEREN.khn.HK(1).KuiPos(i), "##0.000", 10)
            PrintLine(fp4, Line)
        Next
        Line = "  "
        PrintLine(fp4, Line)
        FileClose(fp4)


        ' The base 2 covers the 境界条件 title and the blank after it. Each set chk_flg adds its three
        ' lines: heading, condition and blank. Example: chk_flg(0) and chk_flg(2) set gives 2 + 3
        ' + 3 = 8.
        Lineb = 2
        If (chk_flg(0) <> 0) Then
            Lineb = Lineb + 3
        End If
        If (chk_flg(1) <> 0) Then
            Lineb = Lineb + 3
        End If
        If (chk_flg(2) <> 0) Then
            Lineb = Lineb + 3
        End If
        If (chk_flg(3) <> 0) Then
            Lineb = Lineb + 3
        End If

        FileOpen(fp4, "GALDEREN_CHK04.PFM", OpenMode.Output)
        Line = "GALDEREN_CHK04.PFM"
        PrintLine(fp4, Line)
        Line = CStr(Lineb)
        PrintLine(fp4, Line)

        Line = "  ◎ 境界条件"
        PrintLine(fp4, Line)
        Line = "  "
        PrintLine(fp4, Line)
        ' Blocks are written in index order 0 to 3, and each reads JKN(i) with the same index as
        ' its chk_flg. sw_KuiJKN 0 prints ピン, 1 prints 固定, and 2 prints ばね with Ip and Kv
        ' formatted by ValtoSSu. Any other value matches no case, so Line still holds the heading
        ' and that text is printed a second time.
        For i = 0 To 3
            If (chk_flg(i) <> 0) Then
                Select Case i
                    Case Is = 0
                        Line = "   ■ 法線直角方向－水平"
                    Case Is = 1
                        Line = "   ■ 法線直角方向－鉛直"
                    Case Is = 2
                        Line = "   ■ 法線平行方向－水平"
                    Case Is = 3
                        Line = "   ■ 法線平行方向－鉛直"
                End Select
                PrintLine(fp4, Line)
                Select Case GALDEREN.khn.JKN(i).sw_KuiJKN
                    Case Is = 0
                        Line = "         ピン"
                    Case Is = 1
                        Line = "         固定"
                    Case Is = 2
                        Line = "         ばね  　断面二次モーメント" & ValtoSSu(GALDEREN.khn.JKN(i).Ip) & "(m$U4$Z)    ばね値" & ValtoSSu(GALDEREN.khn.JKN(i).Kv) & "(kN/m)"
                End Select
                PrintLine(fp4, Line)
                Line = "  "
                PrintLine(fp4, Line)
            End If
        Next i
        FileClose(fp4)


    End Sub

    ''' <summary>
    ''' Writes the 組合せ section. It adds one subsection for each direction-component pair whose
    ''' Sw_KntP_D and Sw_KntP_Hk are both nonzero, in the order 法線直角 horizontal, 法線直角 vertical, 法線平行
    ''' horizontal, 法線平行 vertical. Each subsection has a Kke case table and, when Sw_Sekkei is not
    ''' 0, a second Kss table. Both come from GALDEREN.KMWS(sww, i) and are filtered by the two
    ''' helper writers.
    ''' </summary>
    Private Sub make_KMWS_list(ByVal fp As Integer, ByVal GALDEREN As GALDEREN_data)
        Dim i As Integer
        Dim n As Integer
        Dim m As Integer
        Dim Line As String

        Line = "$N1 組合せ"
        PrintLine(fp, Line)
        Line = "$1  BLANK02.PFM"
        PrintLine(fp, Line)
        Line = "00  【組合せ】"
        PrintLine(fp, Line)

        ' i runs over the four direction and component pairs: m = i \ 2 is the direction and n = i
        ' Mod 2 is the component. Example: i = 2 is 法線平行方向 horizontal. The same i selects
        ' GALDEREN.KMWS(sww, i).
        For i = 0 To 3
            Select Case i
                Case Is = 0
                    m = 0
                    n = 0
                Case Is = 1
                    m = 0
                    n = 1
                Case Is = 2
                    m = 1
                    n = 0
                Case Is = 3
                    m = 1
                    n = 1
            End Select
            If GALDEREN.khn.Sw_KntP_D(m, n) <> 0 And GALDEREN.khn.Sw_KntP_Hk(m, n) <> 0 Then
                Select Case i
                    Case Is = 0
                        Line = "$N2 法線直角方向－水平"
                        PrintLine(fp, Line)
                    Case Is = 1
                        Line = "$N2 法線直角方向－鉛直"
                        PrintLine(fp, Line)
                    Case Is = 2
                        Line = "$N2 法線平行方向－水平"
                        PrintLine(fp, Line)
                    Case Is = 3
                        Line = "$N2 法線平行方向－鉛直"
                        PrintLine(fp, Line)
                End Select
                ' Only pair 0 uses $0 before BLANK02; pairs 1 to 3 always use $1. This holds even
                ' when pair 0 is switched off and another pair is the first one written.
                If i = 0 Then
                    Line = "$0  BLANK02.PFM"
                    PrintLine(fp, Line)
                Else
                    Line = "$1  BLANK02.PFM"
                    PrintLine(fp, Line)
                End If
                Select Case i
                    Case Is = 0
                        Line = "00  《法線直角方向－水平》"
                        PrintLine(fp, Line)
                    Case Is = 1
                        Line = "00  《法線直角方向－鉛直》"
                        PrintLine(fp, Line)
                    Case Is = 2
                        Line = "00  《法線平行方向－水平》"
                        PrintLine(fp, Line)
                    Case Is = 3
                        Line = "00  《法線平行方向－鉛直》"
                        PrintLine(fp, Line)
                End Select

                Line = "$0  BLANK01.PFM"
                PrintLine(fp, Line)
                ' The label is read from GALDEREN_Chk.khn.Sw_Sekkei: 0 gives 許容応力度法, 1 gives
                ' 終局限界状態, and any other value gives 安全性(断面破壊).
                If GALDEREN_Chk.khn.Sw_Sekkei = 0 Then
                    Line = "00  ●許容応力度法"
                    PrintLine(fp, Line)
                ElseIf GALDEREN_Chk.khn.Sw_Sekkei = 1 Then
                    Line = "00  ●終局限界状態"
                    PrintLine(fp, Line)
                Else
                    Line = "00  ●安全性(断面破壊)"
                    PrintLine(fp, Line)
                End If
                ' sww chooses the structure type's column map inside the helper. i tells it
                ' whether the pair is horizontal (0 or 2) or vertical (1 or 3). The KMWS element
                ' is indexed by the same two values.
                Call make_KMWS_list_Kke(fp, GALDEREN.khn.sww, i, GALDEREN.KMWS(GALDEREN.khn.sww, i))

                Line = "$0  BLANK02.PFM"
                PrintLine(fp, Line)

                ' The second table exists only for the limit-state methods. It is labelled 使用限界状態
                ' when Sw_Sekkei is 1 and 使用性 for any other nonzero value.
                If GALDEREN.khn.Sw_Sekkei <> 0 Then
                    Line = "$0  BLANK01.PFM"
                    PrintLine(fp, Line)
                    If GALDEREN.khn.Sw_Sekkei = 1 Then
                        Line = "00  ●使用限界状態"
                        PrintLine(fp, Line)
                    Else
                        Line = "00  ●使用性"
                        PrintLine(fp, Line)
                    End If
                    Call make_KMWS_list_Kss(fp, GALDEREN.khn.sww, i, GALDEREN.KMWS(GALDEREN.khn.sww, i))
                    Line = "$0  BLANK02.PFM"
                    PrintLine(fp, Line)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Prints one ○ line for each selected column of KMWS.Kke, across cases 0 to 6. nc maps output
    ''' row j to a Kke column for structure type sw, and the row code is j + 10, so codes stay
    ''' contiguous where the map skips columns. Example: sw = 5 horizontal gives nc = 0, 1, 4, 8, 9,
    ''' 10 … 17, so code 12 reports Kke(i, 4) and code 13 reports Kke(i, 8).
    ''' </summary>
    Private Sub make_KMWS_list_Kke(ByVal fp As Integer, ByVal sw As Integer, ByVal n As Integer, ByVal KMWS As KMAWS_Data)
        Dim i As Integer
        Dim j As Integer
        ' Dim nc(0) starts with a one-element array. A map left at UBound 0, whether by ReDim
        ' nc(0) or by an sw outside 0 to 7, writes nothing for this pair.
        Dim nc(0) As Integer
        Dim Line As String

        ' n 0 and 2 are horizontal components and 1 and 3 are vertical, and the two groups use
        ' different layout files (GALDEREN_CHB00/01 against GALDEREN_CHB02/03). Any n outside 0 to 3 prints
        ' nothing.
        Select Case n
            Case Is = 0, 2
                Select Case sw
                    Case Is = 0 '任意構造物
                        ReDim nc(17)
                        For i = 0 To 17
                            nc(i) = i
                        Next i
                    ' For sw 1 the horizontal map skips Kke columns 0 to 3, so nc(0..13) = 4..17.
                    ' Pair 2 (法線平行 horizontal) is cut back to nc(0), so only pair 0 is listed.
                    Case Is = 1
                        ReDim nc(13)
                        For i = 0 To 13
                            nc(i) = i + 4
                        Next
                        If (n = 2) Then
                            ReDim nc(0)
                        End If
                    ' sw 2 and sw 3 build the same map: nc(0..5) = 2..7 and nc(6..13) = 10..17,
                    ' skipping columns 0, 1, 8 and 9. Only sw 2 empties the map for pair 2.
                    Case Is = 2
                        ReDim nc(13)
                        For i = 0 To 5
                            nc(i) = i + 2
                        Next
                        For i = 6 To 13
                            nc(i) = i + 4
                        Next
                        If (n = 2) Then
                            ReDim nc(0)
                        End If
                    Case Is = 3
                        ReDim nc(13)
                        For i = 0 To 5
                            nc(i) = i + 2
                        Next
                        For i = 6 To 13
                            nc(i) = i + 4
                        Next
                    ' sw 4 keeps columns 0 and 1, then continues from 4, so nc(2..15) = 4..17 and
                    ' columns 2 and 3 are skipped.
                    Case Is = 4
                        ReDim nc(15)
                        nc(0) = 0
                        nc(1) = 1
                        For i = 2 To 15
                            nc(i) = i + 2
                        Next
                    ' sw 5 and sw 6 use columns 0, 1, 4, 8, 9 and then 10 to 17 through nc(5..12)
                    ' = i + 5. sw 6 also empties the map for pair 2.
                    Case Is = 5
                        ReDim nc(12)
                        nc(0) = 0
                        nc(1) = 1
                        nc(2) = 4
                        nc(3) = 8
                        nc(4) = 9
                        For i = 5 To 12
                            nc(i) = i + 5
                        Next
                    Case Is = 6 '自立式
                        ReDim nc(12)
                        nc(0) = 0
                        nc(1) = 1
                        nc(2) = 4
                        nc(3) = 8
                        nc(4) = 9
                        For i = 5 To 12
                            nc(i) = i + 5
                        Next
                        If (n = 2) Then
                            ReDim nc(0)
                        End If
                    ' sw 7 keeps columns 0 to 6 and 8 to 17, skipping only column 7: nc(7) = 8 and
                    ' nc(16) = 17.
                    Case Is = 7 '胸壁
                        ReDim nc(16)
                        For i = 0 To 6
                            nc(i) = i
                        Next
                        For i = 7 To 16
                            nc(i) = i + 1
                        Next
                End Select
                ' All seven cases are walked for every mapped pair. A case with no selected column
                ' still gets its GALDEREN_CHB01 line and its case-N label, numbered from 1.
                If (UBound(nc)) > 0 Then
                    Line = "$0  GALDEREN_CHB00.PFM"
                    PrintLine(fp, Line)
                    For i = 0 To 6
                        Line = "$0  GALDEREN_CHB01.PFM"
                        PrintLine(fp, Line)
                        Line = "90  case-" & CStr(i + 1)
                        PrintLine(fp, Line)
                        For j = 0 To UBound(nc)
                            If KMWS.Kke(i, nc(j)) <> 0 Then
                                ' The row code comes from the map position j, not from the Kke
                                ' column, so code 10 always reports the first mapped column.
                                Line = CStr(j + 10) & "  ○"
                                PrintLine(fp, Line)
                            End If
                        Next j
                    Next i
                End If
            ' Vertical pairs use their own maps with the GALDEREN_CHB02 and CHB03 layouts. sw 1
            ' and sw 2 have no vertical map, sw 3 has none for pair 1 and sw 6 none for pair 3, so
            ' those combinations write nothing.
            Case Is = 1, 3
                Select Case sw
                    Case Is = 0
                        ReDim nc(15)
                        For i = 0 To 15
                            nc(i) = i
                        Next
                    Case Is = 1
                        ReDim nc(0)
                    Case Is = 2
                        ReDim nc(0)
                    Case Is = 3
                        ReDim nc(15)
                        For i = 0 To 15
                            nc(i) = i
                        Next
                        If (n = 1) Then
                            ReDim nc(0)
                        End If
                    Case Is = 4
                        ReDim nc(15)
                        For i = 0 To 15
                            nc(i) = i
                        Next
                    ' sw 5 and sw 6 take columns 0 to 5 and then 8 to 15, skipping 6 and 7. sw 0,
                    ' 3, 4 and 7 take columns 0 to 15 in order.
                    Case Is = 5
                        ReDim nc(13)
                        For i = 0 To 5
                            nc(i) = i
                        Next
                        For i = 6 To 13
                            nc(i) = i + 2
                        Next
                    Case Is = 6
                        ReDim nc(13)
                        For i = 0 To 5
                            nc(i) = i
                        Next
                        For i = 6 To 13
                            nc(i) = i + 2
                        Next
                        If (n = 3) Then
                            ReDim nc(0)
                        End If
                    Case Is = 7
                        ReDim nc(15)
                        For i = 0 To 15
                            nc(i) = i
                        Next
                End Select
                If (UBound(nc)) > 0 Then
                    Line = "$0  GALDEREN_CHB02.PFM"
                    PrintLine(fp, Line)
                    For i = 0 To 6
                        Line = "$0  GALDEREN_CHB03.PFM"
                        PrintLine(fp, Line)
                        Line = "90  case-" & CStr(i + 1)
                        PrintLine(fp, Line)
                        For j = 0 To UBound(nc)
                            If KMWS.Kke(i, nc(j)) <> 0 Then
                                Line = CStr(j + 10) & "  ○"
                                PrintLine(fp, Line)
                            End If
                        Next j
                    Next i
                End If
            Case Else
                Exit Sub
        End Select
    End Sub
    ''' <summary>
    ''' Mirrors the Kke writer for the Kss table, but over four cases (0 to 3) instead of seven.
    ''' Horizontal pairs reuse the Kke column maps and the GALDEREN_CHB00/01 layouts. Vertical pairs
    ''' have maps that always skip Kss column 3 and use the GALDEREN_CHB04/05 layouts.
    ''' </summary>
    Private Sub make_KMWS_list_Kss(ByVal fp As Integer, ByVal sw As Integer, ByVal n As Integer, ByVal KMWS As KMAWS_Data)
        Dim i As Integer
        Dim j As Integer
        Dim nc(0) As Integer
        Dim Line As String

        Select Case n
            Case Is = 0, 2
                Select Case sw
                    Case Is = 0 '任意構造物
                        ReDim nc(17)
                        For i = 0 To 17
                            nc(i) = i
                        Next i
                    Case Is = 1
                        ReDim nc(13)
                        For i = 0 To 13
                            nc(i) = i + 4
                        Next
                        If (n = 2) Then
                            ReDim nc(0)
                        End If
                    Case Is = 2
                        ReDim nc(13)
                        For i = 0 To 5
                            nc(i) = i + 2
                        Next
                        For i = 6 To 13
                            nc(i) = i + 4
                        Next
                        If (n = 2) Then
                            ReDim nc(0)
                        End If
                    Case Is = 3
                        ReDim nc(13)
                        For i = 0 To 5
                            nc(i) = i + 2
                        Next
                        For i = 6 To 13
                            nc(i) = i + 4
                        Next
                    Case Is = 4
                        ReDim nc(15)
                        nc(0) = 0
                        nc(1) = 1
                        For i = 2 To 15
                            nc(i) = i + 2
                        Next
                    Case Is = 5
                        ReDim nc(12)
                        nc(0) = 0
                        nc(1) = 1
                        nc(2) = 4
                        nc(3) = 8
                        nc(4) = 9
                        For i = 5 To 12
                            nc(i) = i + 5
                        Next
                    Case Is = 6 '自立式
                        ReDim nc(12)
                        nc(0) = 0
                        nc(1) = 1
                        nc(2) = 4
                        nc(3) = 8
                        nc(4) = 9
                        For i = 5 To 12
                            nc(i) = i + 5
                        Next
                        If (n = 2) Then
                            ReDim nc(0)
                        End If
                    Case Is = 7 '胸壁
                        ReDim nc(16)
                        For i = 0 To 6
                            nc(i) = i
                        Next
                        For i = 7 To 16
                            nc(i) = i + 1
                        Next
                End Select
                If (UBound(nc)) > 0 Then
                    Line = "$0  GALDEREN_CHB00.PFM"
                    PrintLine(fp, Line)
                    For i = 0 To 3
                        Line = "$0  GALDEREN_CHB01.PFM"
                        PrintLine(fp, Line)
                        Line = "90  case-" & CStr(i + 1)
                        PrintLine(fp, Line)
                        For j = 0 To UBound(nc)
                            If KMWS.Kss(i, nc(j)) <> 0 Then
                                Line = CStr(j + 10) & "  ○"
                                PrintLine(fp, Line)
                            End If
                        Next j
                    Next i
                End If
            Case Is = 1, 3
                Select Case sw
                    Case Is = 0
                        ' Example for sw 0: nc(0..2) = 0..2 and nc(3..14) = 4..15, so code 13
                        ' reports Kss(i, 4). sw 3, 4 and 7 build the same map, and sw 3 empties it
                        ' for pair 1.
                        ReDim nc(14)
                        For i = 0 To 14
                            If i <= 2 Then
                                nc(i) = i
                            Else
                                nc(i) = i + 1
                            End If
                        Next
                    Case Is = 1
                        ReDim nc(0)
                    Case Is = 2
                        ReDim nc(0)
                    Case Is = 3
                        ReDim nc(14)
                        For i = 0 To 14
                            If i <= 2 Then
                                nc(i) = i
                            Else
                                nc(i) = i + 1
                            End If
                        Next
                        If (n = 1) Then
                            ReDim nc(0)
                        End If
                    Case Is = 4
                        ReDim nc(14)
                        For i = 0 To 14
                            If i <= 2 Then
                                nc(i) = i
                            Else
                                nc(i) = i + 1
                            End If
                        Next
                    ' sw 5 and sw 6 skip columns 3, 6 and 7, giving the map 0, 1, 2, 4, 5, 8 … 15.
                    ' sw 6 empties it for pair 3.
                    Case Is = 5
                        ReDim nc(12)
                        For i = 0 To 2
                            nc(i) = i
                        Next
                        For i = 3 To 4
                            nc(i) = i + 1
                        Next
                        For i = 5 To 12
                            nc(i) = i + 3
                        Next
                    Case Is = 6
                        ReDim nc(12)
                        For i = 0 To 2
                            nc(i) = i
                        Next
                        For i = 3 To 4
                            nc(i) = i + 1
                        Next
                        For i = 5 To 12
                            nc(i) = i + 3
                        Next
                        If (n = 3) Then
                            ReDim nc(0)
                        End If
                    Case Is = 7
                        ReDim nc(14)
                        For i = 0 To 14
                            If i <= 2 Then
                                nc(i) = i
                            Else
                                nc(i) = i + 1
                            End If
                        Next
                End Select
                If (UBound(nc)) > 0 Then
                    Line = "$0  GALDEREN_CHB04.PFM"
                    PrintLine(fp, Line)
                    ' Only four cases are scanned here, against seven in the Kke table.
                    For i = 0 To 3
                        Line = "$0  GALDEREN_CHB05.PFM"
                        PrintLine(fp, Line)
                        Line = "90  case-" & CStr(i + 1)
                        PrintLine(fp, Line)
                        For j = 0 To UBound(nc)
                            If KMWS.Kss(i, nc(j)) <> 0 Then
                                Line = CStr(j + 10) & "  ○"
                                PrintLine(fp, Line)
                            End If
                        Next j
                    Next i
                End If
            Case Else
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Writes the 法線直角方向 section and passes the row-0 data to make_jk_list_Data: direction flag 0,
    ''' KuiNum(0) as p, jbk(0), and KMWS(sww, 0) and KMWS(sww, 1) as the horizontal and vertical
    ''' case tables. Each ktd entry is the product of its two switches and gates that component's
    ''' load and force subsections.
    ''' </summary>
    Private Sub make_HTjk_list(ByVal fp As Integer, ByVal GALDEREN As GALDEREN_data)
        Dim ktd(1) As Integer        'ktd(0)法線直角水平,ktd(1)法線直角鉛直
        Dim p As Integer
        Dim Line As String

        ktd(0) = GALDEREN.khn.Sw_KntP_D(0, 0) * GALDEREN.khn.Sw_KntP_Hk(0, 0)
        ktd(1) = GALDEREN.khn.Sw_KntP_D(0, 1) * GALDEREN.khn.Sw_KntP_Hk(0, 1)
        p = GALDEREN.khn.KuiNum(0)
        Line = "$N1 法線直角方向"
        PrintLine(fp, Line)
        Line = "$1  BLANK02.PFM"
        PrintLine(fp, Line)
        Line = "00  【法線直角方向】"
        PrintLine(fp, Line)

        Call make_jk_list_Data(fp, 0, p, GALDEREN.jbk(0), GALDEREN.KMWS(GALDEREN.khn.sww, 0), GALDEREN.KMWS(GALDEREN.khn.sww, 1), GALDEREN.khn.Sw_Sekkei, ktd)

    End Sub
    ''' <summary>
    ''' Same as the 法線直角方向 writer but for row 1: direction flag 1, KuiNum(1), jbk(1), and KMWS
    ''' elements 2 and 3.
    ''' </summary>
    Private Sub make_HHjk_list(ByVal fp As Integer, ByVal GALDEREN As GALDEREN_data)
        Dim ktd(1) As Integer        'ktd(0)法線平行水平,ktd(1)法線平行鉛直
        Dim p As Integer
        Dim Line As String

        ktd(0) = GALDEREN.khn.Sw_KntP_D(1, 0) * GALDEREN.khn.Sw_KntP_Hk(1, 0)
        ktd(1) = GALDEREN.khn.Sw_KntP_D(1, 1) * GALDEREN.khn.Sw_KntP_Hk(1, 1)
        p = GALDEREN.khn.KuiNum(1)
        Line = "$N1 法線平行方向"
        PrintLine(fp, Line)
        Line = "$1  BLANK02.PFM"
        PrintLine(fp, Line)
        Line = "00  【法線平行方向】"
        PrintLine(fp, Line)

        Call make_jk_list_Data(fp, 1, p, GALDEREN.jbk(1), GALDEREN.KMWS(GALDEREN.khn.sww, 2), GALDEREN.KMWS(GALDEREN.khn.sww, 3), GALDEREN.khn.Sw_Sekkei, ktd)

    End Sub
    ''' <summary>
    ''' Lists one direction's superstructure data, loads and action forces. sw is the direction (0
    ''' 法線直角, 1 法線平行), p its pile count, KMWH and KMWV the horizontal and vertical case tables, SWW
    ''' the design method and ktD the two component switches. The load lists read ChkCmbNm and
    ''' ChkCmbNmHV. The force lists appear only when a case table selects one of columns 14 to 17
    ''' (horizontal) or 12 to 15 (vertical).
    ''' </summary>
    Private Sub make_jk_list_Data(ByVal fp As Integer, ByVal sw As Integer, ByVal p As Integer, ByVal jbk As JobukoData, ByVal KMWH As KMAWS_Data, ByVal KMWV As KMAWS_Data, ByVal SWW As Integer, ByVal ktD As Integer())
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        Dim n As Integer
        Dim Line As String
        Dim p1 As Integer
        Dim ch_flg(3) As Integer
        Dim ch_flgb(3) As Integer

        Line = "$N2 上部工諸元"
        PrintLine(fp, Line)
        Line = "$0  BLANK02.PFM"
        PrintLine(fp, Line)
        Line = "00  《上部工諸元》"
        PrintLine(fp, Line)
        Line = "$0  GALDEREN_CHC02.PFM"
        PrintLine(fp, Line)
        ' Codes start at 10 + 10i, so HTK(0) fills 10, 11 and 12 and HTK(1) fills 20, 21 and 22:
        ' bar name from TKK_Mj, Cple with one decimal, and Pich as a whole number.
        For i = 0 To 1
            Line = CStr(10 + i * 10) & "  " & TKK_Mj(jbk.HTK(i).TKei)
            PrintLine(fp, Line)
            Line = CStr(11 + i * 10) & "  " & ValToStr(jbk.HTK(i).Cple, "#0.0", 3)
            PrintLine(fp, Line)
            Line = CStr(12 + i * 10) & "  " & ValToStr(jbk.HTK(i).Pich, "###0", 4)
            PrintLine(fp, Line)
        Next i
        ' Sw_BzShgn 0 writes the simple layout with GALDEREN_CHC01 and CHC03. Any other value
        ' writes the detailed per-section layout with GALDEREN_CHC04, CHC20 and CHC21.
        If (jbk.Sw_BzShgn = 0) Then     '簡易設定
            Line = "$0  BLANK02.PFM"
            PrintLine(fp, Line)
            Line = "00    ◎ 部材諸元　簡易設定"
            PrintLine(fp, Line)
            Line = "$0  GALDEREN_CHC01.PFM"
            PrintLine(fp, Line)
            ' JBkb_T(0) and JBkb_T(1) go to codes 10 and 11, and JBkb_Y(0) and JBkb_Y(1) go to 20
            ' and 21. The two arrays are written interleaved.
            For i = 0 To 1
                Line = CStr(10 + i) & "  " & ValToStr(jbk.JBkb_T(i), "###0", 4)
                PrintLine(fp, Line)
                Line = CStr(20 + i) & "  " & ValToStr(jbk.JBkb_Y(i), "###0", 4)
                PrintLine(fp, Line)
            Next i
            If (jbk.Sw_TKF <> 0) Then
                Line = "$0  BLANK02.PFM"
                PrintLine(fp, Line)
                Line = "00  ◎ 副筋を使用"
                PrintLine(fp, Line)
            End If


            Line = "$0  GALDEREN_CHC03.PFM"
            PrintLine(fp, Line)
            ' The code for Pich_T(i, j) is 10 + 20i + j and for Pich_Y(i, j) it is 20 + 20i + j.
            ' Example: i = 1, j = 0 puts Pich_T at 30 and Pich_Y at 40, so the four blocks are
            ' 10–11, 20–21, 30–31 and 40–41.
            For i = 0 To 1
                For j = 0 To 1
                    Line = CStr(10 + i * 20 + j) & "  " & ValToStr(jbk.Pich_T(i, j), "###0", 4)
                    PrintLine(fp, Line)
                    Line = CStr(20 + i * 20 + j) & "  " & ValToStr(jbk.Pich_Y(i, j), "###0", 4)
                    PrintLine(fp, Line)
                Next j
            Next i

        Else                            '詳細設定
            Line = "$0  BLANK02.PFM"
            PrintLine(fp, Line)
            Line = "00    ◎ 部材諸元　詳細設定"
            PrintLine(fp, Line)
            Line = "$0  GALDEREN_CHC04.PFM"
            PrintLine(fp, Line)
            ' sw_Haba 0 prints only 規定値. Any other value prints the 入力値 caption followed by Haba
            ' at code 01 with two decimals.
            If jbk.sw_Haba = 0 Then
                Line = "00  規定値"
                PrintLine(fp, Line)
            Else
                Line = "00  入力値(m)"
                PrintLine(fp, Line)
                Line = "01  " & ValToStr(jbk.Haba, "#0.00", 6)
                PrintLine(fp, Line)
            End If
            If jbk.Sw_TKF <> 0 Then
                Line = "$0  BLANK02.PFM"
                PrintLine(fp, Line)
                Line = "00  ◎ 副筋を使用"
                PrintLine(fp, Line)
            End If
            ' i = 0 lists jbp_H (縦筋, sides 海側 and 陸側) and i = 1 lists jbp_V (横筋, sides 上側 and 下側).
            ' Both loops visit every element from 0 to UBound.
            For i = 0 To 1
                If i = 0 Then
                    Line = "$0  BLANK01.PFM"
                    PrintLine(fp, Line)
                    Line = "00  縦筋(水平方向)"
                    PrintLine(fp, Line)
                    For j = 0 To UBound(jbk.jbp_H)
                        ' sw_TK_c 0 uses GALDEREN_CHC20 with no bar names. Otherwise
                        ' GALDEREN_CHC21 gets the main-bar names at 31 and 32 and the sub-bar
                        ' names at 41 and 42. When Sw_TKF is 0 the sub-bar fields get ── instead
                        ' of a name.
                        If jbk.sw_TK_c = 0 Then
                            Line = "$0  GALDEREN_CHC20.PFM"
                            PrintLine(fp, Line)
                        Else
                            Line = "$0  GALDEREN_CHC21.PFM"
                            PrintLine(fp, Line)
                            Line = "30  主筋"
                            PrintLine(fp, Line)
                            Line = "40  副筋"
                            PrintLine(fp, Line)
                            For k = 0 To 1
                                Line = CStr(30 + k + 1) & "  " & TKK_Mj(jbk.jbp_H(j).TKKN(k))
                                PrintLine(fp, Line)
                                If jbk.Sw_TKF = 0 Then
                                    Line = CStr(40 + k + 1) & "  " & "──"
                                    PrintLine(fp, Line)
                                Else
                                    Line = CStr(40 + k + 1) & "  " & TKK_Mj(jbk.jbp_H(j).TKFN(k))
                                    PrintLine(fp, Line)
                                End If
                            Next k
                        End If
                        ' For sw 0 every horizontal entry is labelled 支点部 1. Otherwise entries
                        ' below p are supports and the rest are spans numbered from 1: with p = 3,
                        ' j = 0 to 2 become 支点部 1 to 3 and j = 3 and 4 become 支間部 1 and 2.
                        If (sw = 0) Then
                            Line = "00  支点部 " & CStr(1)
                            PrintLine(fp, Line)
                        Else
                            If (j < p) Then
                                Line = "00  支点部 " & CStr(j + 1)
                                PrintLine(fp, Line)
                            Else
                                Line = "00  支間部 " & CStr(j - p + 1)
                                PrintLine(fp, Line)
                            End If
                        End If
                        Line = "01  海側"
                        PrintLine(fp, Line)
                        Line = "02  陸側"
                        PrintLine(fp, Line)
                        Line = "10  有効かぶり(mm)"
                        PrintLine(fp, Line)
                        ' sw_TK_hs chooses between spacing (Pich, mm) and bar count (TKHn) for
                        ' codes 21 and 22 under the matching code-20 caption. The cover values
                        ' JBkb follow at codes 11 and 12, after the 20s, so codes are not written
                        ' in ascending order.
                        If jbk.sw_TK_hs = 0 Then
                            Line = "20  配筋間隔(mm)"
                            PrintLine(fp, Line)
                            For k = 0 To 1
                                Line = CStr(20 + k + 1) & "  " & ValToStr(jbk.jbp_H(j).Pich(k), "###0", 4)
                                PrintLine(fp, Line)
                            Next k
                        Else
                            Line = "20  配筋本数(本)"
                            PrintLine(fp, Line)
                            For k = 0 To 1
                                Line = CStr(20 + k + 1) & "  " & ValToStr(jbk.jbp_H(j).TKHn(k), "###0", 4)
                                PrintLine(fp, Line)
                            Next k
                        End If
                        For k = 0 To 1
                            Line = CStr(10 + k + 1) & "  " & ValToStr(jbk.jbp_H(j).JBkb(k), "###0", 4)
                            PrintLine(fp, Line)
                        Next k
                        Line = "$0  BLANK01.PFM"
                        PrintLine(fp, Line)
                    Next j
                Else
                    Line = "$0  BLANK01.PFM"
                    PrintLine(fp, Line)
                    Line = "00  横筋(鉛直方向)"
                    PrintLine(fp, Line)
                    For j = 0 To UBound(jbk.jbp_V)
                        If jbk.sw_TK_c = 0 Then
                            Line = "$0  GALDEREN_CHC20.PFM"
                            PrintLine(fp, Line)
                        Else
                            Line = "$0  GALDEREN_CHC21.PFM"
                            PrintLine(fp, Line)
                            Line = "30  主筋"
                            PrintLine(fp, Line)
                            Line = "40  副筋"
                            PrintLine(fp, Line)
                            For k = 0 To 1
                                Line = CStr(30 + k + 1) & "  " & TKK_Mj(jbk.jbp_V(j).TKKN(k))
                                PrintLine(fp, Line)
                                If jbk.Sw_TKF = 0 Then
                                    Line = CStr(40 + k + 1) & "  " & "──"
                                    PrintLine(fp, Line)
                                Else
                                    Line = CStr(40 + k + 1) & "  " & TKK_Mj(jbk.jbp_V(j).TKFN(k))
                                    PrintLine(fp, Line)
                                End If
                            Next k
                        End If
                        ' Vertical entries always use the support/span split, even for sw 0.
                        If (j < p) Then
                            Line = "00  支点部 " & CStr(j + 1)
                            PrintLine(fp, Line)
                        Else
                            Line = "00  支間部 " & CStr(j - p + 1)
                            PrintLine(fp, Line)
                        End If
                        Line = "01  上側"
                        PrintLine(fp, Line)
                        Line = "02  下側"
                        PrintLine(fp, Line)
                        Line = "10  有効かぶり(mm)"
                        PrintLine(fp, Line)
                        If jbk.sw_TK_hs = 0 Then
                            Line = "20  配筋間隔(mm)"
                            PrintLine(fp, Line)
                            For k = 0 To 1
                                Line = CStr(20 + k + 1) & "  " & ValToStr(jbk.jbp_V(j).Pich(k), "###0", 4)
                                PrintLine(fp, Line)
                            Next k
                        Else
                            Line = "20  配筋本数(本)"
                            PrintLine(fp, Line)
                            For k = 0 To 1
                                Line = CStr(20 + k + 1) & "  " & ValToStr(jbk.jbp_V(j).TKHn(k), "###0", 4)
                                PrintLine(fp, Line)
                            Next k
                        End If
                        For k = 0 To 1
                            Line = CStr(10 + k + 1) & "  " & ValToStr(jbk.jbp_V(j).JBkb(k), "###0", 4)
                            PrintLine(fp, Line)
                        Next k
                        Line = "$0  BLANK01.PFM"
                        PrintLine(fp, Line)
                    Next j
                End If
            Next i
        End If

        '荷重－水平方向
        If (ktD(0) <> 0) Then
            Line = "$N2 荷重－水平方向"
            PrintLine(fp, Line)
            Line = "$1  BLANK02.PFM"
            PrintLine(fp, Line)
            Line = "00  《荷重－水平方向》"
            PrintLine(fp, Line)

            ' Each listed load is GPos_H(ChkCmbNmHV(sw, 0, i)), for i below ChkCmbNm(sw, 0). A
            ' count of 0 leaves just the heading lines.
            j = 0
            For i = 0 To ChkCmbNm(sw, j) - 1
                ' n is the value written after $R: 2, plus 5 + npT when there are distributed
                ' rows, plus 5 + npS when there are concentrated rows. Example: npT = 3 and npS =
                ' 0 gives 2 + 5 + 3 = 10.
                n = 2
                If jbk.GPos_H(ChkCmbNmHV(sw, j, i)).npT > 0 Then
                    n = n + 5 + jbk.GPos_H(ChkCmbNmHV(sw, j, i)).npT
                End If
                If jbk.GPos_H(ChkCmbNmHV(sw, j, i)).npS > 0 Then
                    n = n + 5 + jbk.GPos_H(ChkCmbNmHV(sw, j, i)).npS
                End If
                Line = "$R  " & CStr(n)
                PrintLine(fp, Line)
                Line = "$0  BLANK02.PFM"
                PrintLine(fp, Line)
                Line = "00  ◎ " & jbk.GPos_H(ChkCmbNmHV(sw, j, i)).Name
                PrintLine(fp, Line)
                ' Distributed rows go through GALDEREN_CHC06 and CHC07, with each row's start and
                ' end at codes 01 to 04 (Xi, Qi, Xj, Qj). The column captions here are 下限 and 上限;
                ' the vertical list uses 左側 and 右側 instead.
                If jbk.GPos_H(ChkCmbNmHV(sw, j, i)).npT > 0 Then
                    Line = "$0  GALDEREN_CHC06.PFM"
                    PrintLine(fp, Line)
                    Line = "00  下限"
                    PrintLine(fp, Line)
                    Line = "01  上限"
                    PrintLine(fp, Line)
                    For k = 0 To jbk.GPos_H(ChkCmbNmHV(sw, j, i)).npT - 1
                        Line = "$0  GALDEREN_CHC07.PFM"
                        PrintLine(fp, Line)
                        Line = "00  " & CStr(k + 1)
                        PrintLine(fp, Line)
                        Line = "01  " & ValToStr(jbk.GPos_H(ChkCmbNmHV(sw, j, i)).Xi(k), "##0.000", 8)
                        PrintLine(fp, Line)
                        Line = "02  " & ValToStr(jbk.GPos_H(ChkCmbNmHV(sw, j, i)).Qi(k), "##0.000", 8)
                        PrintLine(fp, Line)
                        Line = "03  " & ValToStr(jbk.GPos_H(ChkCmbNmHV(sw, j, i)).Xj(k), "##0.000", 8)
                        PrintLine(fp, Line)
                        Line = "04  " & ValToStr(jbk.GPos_H(ChkCmbNmHV(sw, j, i)).Qj(k), "##0.000", 8)
                        PrintLine(fp, Line)
                    Next k

                    Line = "$0  BLANK02.PFM"
                    PrintLine(fp, Line)
                End If
                ' Concentrated rows use GALDEREN_CHC08 and CHC09, with ys, Pk and Mk at codes 01
                ' to 03. An npS of 0 or less skips the table and its trailing blank.
                If jbk.GPos_H(ChkCmbNmHV(sw, j, i)).npS > 0 Then
                    Line = "$0  GALDEREN_CHC08.PFM"
                    PrintLine(fp, Line)
                    For k = 0 To jbk.GPos_H(ChkCmbNmHV(sw, j, i)).npS - 1
                        Line = "$0  GALDEREN_CHC09.PFM"
                        PrintLine(fp, Line)
                        Line = "00  " & CStr(k + 1)
                        PrintLine(fp, Line)
                        Line = "01  " & ValToStr(jbk.GPos_H(ChkCmbNmHV(sw, j, i)).ys(k), "##0.000", 8)
                        PrintLine(fp, Line)
                        Line = "02  " & ValToStr(jbk.GPos_H(ChkCmbNmHV(sw, j, i)).Pk(k), "##0.000", 8)
                        PrintLine(fp, Line)
                        Line = "03  " & ValToStr(jbk.GPos_H(ChkCmbNmHV(sw, j, i)).Mk(k), "##0.000", 8)
                        PrintLine(fp, Line)
                    Next k
                    Line = "$0  BLANK02.PFM"
                    PrintLine(fp, Line)
                End If
            Next i
        End If
        '荷重－鉛直方向
        If (ktD(1) <> 0) Then
            Line = "$N2 荷重－鉛直方向"
            PrintLine(fp, Line)
            Line = "$1  BLANK02.PFM"
            PrintLine(fp, Line)
            Line = "00  《荷重－鉛直方向》"
            PrintLine(fp, Line)

            ' The vertical list mirrors the horizontal one, using j = 1 and GPos_V. It ends with
            ' one extra BLANK02 after the last load.
            j = 1
            For i = 0 To ChkCmbNm(sw, j) - 1
                n = 2
                If jbk.GPos_V(ChkCmbNmHV(sw, j, i)).npT > 0 Then
                    n = n + 5 + jbk.GPos_V(ChkCmbNmHV(sw, j, i)).npT
                End If
                If jbk.GPos_V(ChkCmbNmHV(sw, j, i)).npS > 0 Then
                    n = n + 5 + jbk.GPos_V(ChkCmbNmHV(sw, j, i)).npS
                End If
                Line = "$R  " & CStr(n)
                PrintLine(fp, Line)
                Line = "$0  BLANK02.PFM"
                PrintLine(fp, Line)
                Line = "00  ◎ " & jbk.GPos_V(ChkCmbNmHV(sw, j, i)).Name
                PrintLine(fp, Line)
                If jbk.GPos_V(ChkCmbNmHV(sw, j, i)).npT > 0 Then
                    Line = "$0  GALDEREN_CHC06.PFM"
                    PrintLine(fp, Line)
                    Line = "00  左側"
                    PrintLine(fp, Line)
                    Line = "01  右側"
                    PrintLine(fp, Line)
                    For k = 0 To jbk.GPos_V(ChkCmbNmHV(sw, j, i)).npT - 1
                        Line = "$0  GALDEREN_CHC07.PFM"
                        PrintLine(fp, Line)
                        Line = "00  " & CStr(k + 1)
                        PrintLine(fp, Line)
                        Line = "01  " & ValToStr(jbk.GPos_V(ChkCmbNmHV(sw, j, i)).Xi(k), "##0.000", 8)
                        PrintLine(fp, Line)
                        Line = "02  " & ValToStr(jbk.GPos_V(ChkCmbNmHV(sw, j, i)).Qi(k), "##0.000", 8)
                        PrintLine(fp, Line)
                        Line = "03  " & ValToStr(jbk.GPos_V(ChkCmbNmHV(sw, j, i)).Xj(k), "##0.000", 8)
                        PrintLine(fp, Line)
                        Line = "04  " & ValToStr(jbk.GPos_V(ChkCmbNmHV(sw, j, i)).Qj(k), "##0.000", 8)
                        PrintLine(fp, Line)
                    Next k
                    Line = "$0  BLANK02.PFM"
                    PrintLine(fp, Line)
                End If
                If jbk.GPos_V(ChkCmbNmHV(sw, j, i)).npS > 0 Then
                    Line = "$0  GALDEREN_CHC08.PFM"
                    PrintLine(fp, Line)
                    For k = 0 To jbk.GPos_V(ChkCmbNmHV(sw, j, i)).npS - 1
                        Line = "$0  GALDEREN_CHC09.PFM"
                        PrintLine(fp, Line)
                        Line = "00  " & CStr(k + 1)
                        PrintLine(fp, Line)
                        Line = "01  " & ValToStr(jbk.GPos_V(ChkCmbNmHV(sw, j, i)).ys(k), "##0.000", 8)
                        PrintLine(fp, Line)
                        Line = "02  " & ValToStr(jbk.GPos_V(ChkCmbNmHV(sw, j, i)).Pk(k), "##0.000", 8)
                        PrintLine(fp, Line)
                        Line = "03  " & ValToStr(jbk.GPos_V(ChkCmbNmHV(sw, j, i)).Mk(k), "##0.000", 8)
                        PrintLine(fp, Line)
                    Next k
                    Line = "$0  BLANK02.PFM"
                    PrintLine(fp, Line)
                End If
            Next i
            Line = "$0  BLANK02.PFM"
            PrintLine(fp, Line)
        End If
        '各caseごとの寸法指定がある場合
        For i = 0 To 3
            ch_flg(i) = 0
            ch_flgb(i) = 0
        Next i
        ' ch_flg(k) sums KMWH.Kke column 14 + k over cases 0 to 6, and also Kss column 14 + k over
        ' cases 0 to 3 when SWW is not 0. ch_flgb does the same with KMWV and columns 12 to 15. A
        ' nonzero sum makes force No.0(k + 1) appear below. Example: only Kke(2, 15) = 1 gives
        ' ch_flg = 0, 1, 0, 0, so only No.02 is written.
        For j = 0 To 6
            For k = 0 To 3
                ch_flg(k) = ch_flg(k) + KMWH.Kke(j, k + 14)
            Next
        Next
        If (SWW <> 0) Then
            For j = 0 To 3
                For k = 0 To 3
                    ch_flg(k) = ch_flg(k) + KMWH.Kss(j, k + 14)
                Next
            Next
        End If
        For j = 0 To 6
            For k = 0 To 3
                ch_flgb(k) = ch_flgb(k) + KMWV.Kke(j, k + 12)
            Next
        Next
        If (SWW <> 0) Then
            For j = 0 To 3
                For k = 0 To 3
                    ch_flgb(k) = ch_flgb(k) + KMWV.Kss(j, k + 12)
                Next
            Next
        End If
        ' p1 saves the pile count so it can be restored after the horizontal forces. For sw 0
        ' those forces use p = 1, which gives one support row and no span part.
        p1 = p
        If (sw = 0) Then
            p = 1
        End If
        '作用力－水平
        If ktD(0) <> 0 AndAlso (ch_flg(0) <> 0 Or ch_flg(1) <> 0 Or ch_flg(2) <> 0 Or ch_flg(3) <> 0) Then
            Line = "$N2 作用力－水平"
            PrintLine(fp, Line)
            Line = "$1  BLANK02.PFM"
            PrintLine(fp, Line)
            Line = "00  《作用力－水平》"
            PrintLine(fp, Line)
            For i = 0 To 3
                ' The $R value for each force is 2, plus 3 + 2p when p > 0. Example: p = 3 gives
                ' 11. The span part writes its own $R of 4 + 2(p − 1), which is 8 for p = 3,
                ' before its heading.
                n = 2
                If (p > 0) Then
                    n = n + 3 + p * 2
                End If
                If (ch_flg(i) <> 0) Then
                    Line = "$R  " & CStr(n)
                    PrintLine(fp, Line)
                    Line = "$0  BLANK01.PFM"
                    PrintLine(fp, Line)
                    Line = "00  ◎ No.0" & CStr(i + 1)
                    PrintLine(fp, Line)
                    ' j = 0 is the support part with p rows and j = 1 the span part with p − 1
                    ' rows. A part with no rows (spans when p = 1, or both parts when p ≤ 0) is
                    ' skipped. Values come from jbk.KuT(i, j, k), indexed by force i, part j and
                    ' row k.
                    For j = 0 To 1
                        If j = 0 Then
                            m = p
                        Else
                            m = p - 1
                        End If
                        If (m > 0) Then
                            If j = 1 Then
                                n = 4 + (p - 1) * 2
                                Line = "$R  " & CStr(n)
                                PrintLine(fp, Line)
                            End If
                            Line = "$0  BLANK01.PFM"
                            PrintLine(fp, Line)
                            If j = 0 Then
                                Line = "00  支点部"
                                PrintLine(fp, Line)
                            Else
                                Line = "00  支間部"
                                PrintLine(fp, Line)
                            End If
                            Line = "$0  GALDEREN_CHC10.PFM"
                            PrintLine(fp, Line)
                            Line = "00  H (kN)"
                            PrintLine(fp, Line)
                            For k = 0 To m - 1
                                Line = "$0  GALDEREN_CHC11.PFM"
                                PrintLine(fp, Line)
                                Line = "00  " & ValToStr(k + 1, "#0", 2)
                                PrintLine(fp, Line)
                                ' Codes 10 and 11 take Mh(0) and Hk(0), and codes 20 and 21 take
                                ' Mh(1) and Hk(1), each with three decimals.
                                For l = 0 To 1
                                    Line = CStr(10 + l * 10) & "  " & ValToStr(jbk.KuT(i, j, k).Mh(l), "##0.000", 8)
                                    PrintLine(fp, Line)
                                    Line = CStr(11 + l * 10) & "  " & ValToStr(jbk.KuT(i, j, k).Hk(l), "##0.000", 8)
                                    PrintLine(fp, Line)
                                Next l
                            Next k
                            Line = "$0  BLANK01.PFM"
                            PrintLine(fp, Line)
                        End If
                    Next j
                End If
            Next i
            Line = "$0  BLANK02.PFM"
            PrintLine(fp, Line)
        End If
        ' Restores the real pile count for sw 0, so the vertical forces list every support and
        ' span row.
        If sw = 0 Then
            p = p1
        End If
        '作用力－鉛直
        If ktD(1) <> 0 AndAlso (ch_flgb(0) <> 0 Or ch_flgb(1) <> 0 Or ch_flgb(2) <> 0 Or ch_flgb(3) <> 0) Then
            ' The vertical forces repeat the horizontal layout using ch_flgb, Mv and Vk. Before
            ' each part heading they use BLANK02 where the horizontal list uses BLANK01.
            Line = "$N2 作用力－鉛直"
            PrintLine(fp, Line)
            Line = "$1  BLANK02.PFM"
            PrintLine(fp, Line)
            Line = "00  《作用力－鉛直》"
            PrintLine(fp, Line)
            For i = 0 To 3
                n = 2
                If (p > 0) Then
                    n = n + 3 + p * 2
                End If
                If (ch_flgb(i) <> 0) Then
                    Line = "$R  " & CStr(n)
                    PrintLine(fp, Line)
                    Line = "$0  BLANK01.PFM"
                    PrintLine(fp, Line)
                    Line = "00  ◎ No.0" & CStr(i + 1)
                    PrintLine(fp, Line)
                    For j = 0 To 1
                        If j = 0 Then
                            m = p
                        Else
                            m = p - 1
                        End If
                        If (m > 0) Then
                            If j = 1 Then
                                n = 4 + (p - 1) * 2
                                Line = "$R  " & CStr(n)
                                PrintLine(fp, Line)
                            End If
                            Line = "$0  BLANK02.PFM"
                            PrintLine(fp, Line)
                            If j = 0 Then
                                Line = "00  支点部"
                                PrintLine(fp, Line)
                            Else
                                Line = "00  支間部"
                                PrintLine(fp, Line)
                            End If
                            Line = "$0  GALDEREN_CHC10.PFM"
                            PrintLine(fp, Line)
                            Line = "00  V (kN)"
                            PrintLine(fp, Line)
                            For k = 0 To m - 1
                                Line = "$0  GALDEREN_CHC11.PFM"
                                PrintLine(fp, Line)
                                Line = "00  " & ValToStr(k + 1, "#0", 2)
                                PrintLine(fp, Line)
                                For l = 0 To 1
                                    Line = CStr(10 + l * 10) & "  " & ValToStr(jbk.KuT(i, j, k).Mv(l), "##0.000", 8)
                                    PrintLine(fp, Line)
                                    Line = CStr(11 + l * 10) & "  " & ValToStr(jbk.KuT(i, j, k).Vk(l), "##0.000", 8)
                                    PrintLine(fp, Line)
                                Next l
                            Next k
                            Line = "$0  BLANK01.PFM"
                            PrintLine(fp, Line)
                        End If
                    Next j
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Writes the 計算条件 and その他 sections into the main file, plus the PFM files GALDEREN_CHJ01 and
    ''' CHJ02. Each PFM is named in the main file just before it is written. All settings come from
    ''' GALDEREN.Clj, and some wording is switched by Sw_Sekkei.
    ''' </summary>
    Private Sub make_Calj_list(ByVal fp As Integer, ByVal GALDEREN As GALDEREN_data)
        Dim fp4 As Integer
        Dim Line As String
        Dim i As Integer
        Dim j As Integer

        fp4 = 15

        Line = "$N1 計算条件"
        PrintLine(fp, Line)
        Line = "$1  BLANK02.PFM"
        PrintLine(fp, Line)
        Line = "00  【計算条件】"
        PrintLine(fp, Line)
        Line = "$N2 計算条件"
        PrintLine(fp, Line)
        Line = "$0  BLANK02.PFM"
        PrintLine(fp, Line)
        Line = "00  《計算条件》"
        PrintLine(fp, Line)

        ' j first counts how many of the seven switches sw_Genk(0..6) are on. The method block is
        ' written only for a limit-state design (Sw_Sekkei not 0) with at least one switch on.
        ' Inside it, j is recounted for each group: 0–1 section failure, 2–4 serviceability, 5–6
        ' fatigue. A group with no switch on prints no heading.
        j = 0
        For i = 0 To 6
            If (GALDEREN.Clj.sw_Genk(i) <> 0) Then
                j = j + 1
            End If
        Next
        If GALDEREN.khn.Sw_Sekkei <> 0 And j <> 0 Then
            Line = "$0  BLANK01.PFM"
            PrintLine(fp, Line)
            Line = "00  ◎ 限界状態の計算方法"
            PrintLine(fp, Line)

            j = 0
            For i = 0 To 1
                If (GALDEREN.Clj.sw_Genk(i) <> 0) Then
                    j = j + 1
                End If
            Next
            If (j <> 0) Then
                Line = "$0  BLANK01.PFM"
                PrintLine(fp, Line)
                ' The label is read from GALDEREN_Chk.khn.Sw_Sekkei. The value 1 gives the 限界状態
                ' names, and every other value gives the 安全性 and 使用性 names.
                If GALDEREN_Chk.khn.Sw_Sekkei <> 1 Then
                    Line = "00   ■ 安全性(断面破壊)"
                    PrintLine(fp, Line)
                Else
                    Line = "00   ■ 終局限界状態"
                    PrintLine(fp, Line)
                End If

                If (GALDEREN.Clj.sw_Genk(0) <> 0) Then
                    Line = "$0  BLANK01.PFM"
                    PrintLine(fp, Line)
                    Line = "00    ◇ 曲げの検討"
                    PrintLine(fp, Line)
                End If
                If (GALDEREN.Clj.sw_Genk(1) <> 0) Then
                    Line = "$0  BLANK01.PFM"
                    PrintLine(fp, Line)
                    Line = "00    ◇ せん断の検討"
                    PrintLine(fp, Line)
                End If
                Line = "$0  BLANK01.PFM"
                PrintLine(fp, Line)
            End If

            j = 0
            For i = 2 To 4
                If (GALDEREN.Clj.sw_Genk(i) <> 0) Then
                    j = j + 1
                End If
            Next
            If (j <> 0) Then
                Line = "$0  BLANK01.PFM"
                PrintLine(fp, Line)
                If GALDEREN_Chk.khn.Sw_Sekkei <> 1 Then
                    Line = "00   ■ 使用性"
                    PrintLine(fp, Line)
                Else
                    Line = "00   ■ 使用限界状態"
                    PrintLine(fp, Line)
                End If

                If (GALDEREN.Clj.sw_Genk(2) <> 0) Then
                    Line = "$0  BLANK01.PFM"
                    PrintLine(fp, Line)
                    Line = "00    ◇ 曲げ圧縮の検討"
                    PrintLine(fp, Line)
                End If
                If (GALDEREN.Clj.sw_Genk(3) <> 0) Then
                    Line = "$0  BLANK01.PFM"
                    PrintLine(fp, Line)
                    Line = "00    ◇ 曲げひび割れの検討"
                    PrintLine(fp, Line)
                End If
                If (GALDEREN.Clj.sw_Genk(4) <> 0) Then
                    Line = "$0  BLANK01.PFM"
                    PrintLine(fp, Line)
                    Line = "00    ◇ せん断ひび割れの検討"
                    PrintLine(fp, Line)
                End If
                Line = "$0  BLANK01.PFM"
                PrintLine(fp, Line)
            End If

            j = 0
            For i = 5 To 6
                If (GALDEREN.Clj.sw_Genk(i) <> 0) Then
                    j = j + 1
                End If
            Next
            If (j <> 0) Then
                Line = "$0  BLANK01.PFM"
                PrintLine(fp, Line)
                If GALDEREN_Chk.khn.Sw_Sekkei <> 1 Then
                    Line = "00   ■ 安全性(疲労破壊)"
                    PrintLine(fp, Line)
                Else
                    Line = "00   ■ 疲労限界状態"
                    PrintLine(fp, Line)
                End If

                If (GALDEREN.Clj.sw_Genk(5) <> 0) Then
                    Line = "$0  BLANK01.PFM"
                    PrintLine(fp, Line)
                    Line = "00    ◇ 曲げの検討"
                    PrintLine(fp, Line)
                End If
                If (GALDEREN.Clj.sw_Genk(6) <> 0) Then
                    Line = "$0  BLANK01.PFM"
                    PrintLine(fp, Line)
                    Line = "00    ◇ せん断の検討"
                    PrintLine(fp, Line)
                End If
                Line = "$0  BLANK01.PFM"
                PrintLine(fp, Line)
            End If
        End If

        Line = "$0  GALDEREN_CHJ01.PFM"
        PrintLine(fp, Line)
        FileOpen(fp4, "GALDEREN_CHJ01.PFM", OpenMode.Output)
        Line = "GALDEREN_CHJ01.PFM"
        PrintLine(fp4, Line)
        ' The fixed count 3 matches the three body lines written below: method, bar size and a
        ' blank.
        Line = "3"
        PrintLine(fp4, Line)

        Line = "  ◎ 部材－鉄筋の設定方法         "
        ' Sw_BZ_Cal 0 gives one bar size for the whole beam, 1 one size per support and span, and
        ' any other value individual sizes. The bar-size line reads TKK_Mj at Sw_minK + 1, so
        ' Sw_minK = 0 prints TKK_Mj(1).
        If (GALDEREN.Clj.Sw_BZ_Cal = 0) Then
            Line = Line & "梁全体で同じ径を設定"
        ElseIf (GALDEREN.Clj.Sw_BZ_Cal = 1) Then
            Line = Line & "支点部・支間部毎に同じ径を設定"
        Else
            Line = Line & "個別に径を設定"
        End If
        PrintLine(fp4, Line)
        Line = "  ◎ 使用鉄筋径             "
        Line = Line & TKK_Mj(GALDEREN.Clj.Sw_minK + 1)
        PrintLine(fp4, Line)
        Line = ""
        PrintLine(fp4, Line)

        FileClose(fp4)

        ' The reduction factors appear only when Sw_FlatSlav is nonzero. For direction d, FKsu(d,
        ' 0) is the support value and FKsu(d, 1) the span value, both formatted "0.000" with width
        ' 7.
        If GALDEREN.Clj.Sw_FlatSlav <> 0 Then
            Line = "$0  BLANK01.PFM"
            PrintLine(fp, Line)
            Line = "00  ◎ 断面力の低減"
            PrintLine(fp, Line)

            Line = "$0  BLANK02.PFM"
            PrintLine(fp, Line)
            Line = "00   ◇ 法線直角方向"
            PrintLine(fp, Line)
            Line = "01      支点部" & ValToStr(GALDEREN.Clj.FKsu(0, 0), "0.000", 7) & "   支間部" & ValToStr(GALDEREN.Clj.FKsu(0, 1), "0.000", 7)
            PrintLine(fp, Line)

            Line = "$0  BLANK02.PFM"
            PrintLine(fp, Line)
            Line = "00   ◇ 法線平行方向"
            PrintLine(fp, Line)
            Line = "01      支点部" & ValToStr(GALDEREN.Clj.FKsu(1, 0), "0.000", 7) & "   支間部" & ValToStr(GALDEREN.Clj.FKsu(1, 1), "0.000", 7)
            PrintLine(fp, Line)
        End If

        Line = "$0  BLANK01.PFM"
        PrintLine(fp, Line)
        ' The caption follows Sw_Sekkei (断面力 for 0, 設計用値 otherwise) and the wording follows
        ' Sw_Set_PVal. The same Sw_Set_PVal therefore reads differently under each method.
        If (GALDEREN.khn.Sw_Sekkei = 0) Then
            Line = "00  ◎ 断面力の設定方法             "
            If (GALDEREN.Clj.Sw_Set_PVal = 0) Then
                Line = Line & "各caseの断面力を比較"
            Else
                Line = Line & "地震時の断面力は1.5で割った値で比較"
            End If
        Else
            Line = "00  ◎ 設計用値の設定方法           "
            If (GALDEREN.Clj.Sw_Set_PVal = 0) Then
                Line = Line & "各caseの設計用値を比較"
            Else
                Line = Line & "各caseの設計用値×部材係数×構造物係数を比較"
            End If
        End If
        PrintLine(fp, Line)

        Line = "$0  BLANK01.PFM"
        PrintLine(fp, Line)
        Line = "00  ◎ 設計用値－せん断力の算定方法           "
        If (GALDEREN.Clj.Sw_Cal_Sval = 0) Then
            Line = Line & "＋,－毎で最大となる設計用値を算定"
        Else
            Line = Line & "絶対値 で最大となる設計用値を算定"
        End If
        PrintLine(fp, Line)

        Line = "$0  BLANK01.PFM"
        PrintLine(fp, Line)
        Line = "00  ◎ 鉄筋本数の考え方                       "
        If (GALDEREN.Clj.sw_Keta_TKK = 0) Then
            Line = Line & "小数点桁切り捨て"
        Else
            Line = Line & "小数点桁丸め"
        End If

        PrintLine(fp, Line)
        Line = "$0  BLANK02.PFM"
        PrintLine(fp, Line)
        Line = "$N2 その他"
        PrintLine(fp, Line)
        Line = "$0  BLANK02.PFM"
        PrintLine(fp, Line)
        Line = "00  【その他】"
        PrintLine(fp, Line)
        Line = "$0  BLANK02.PFM"
        PrintLine(fp, Line)
        Line = "00  ◎ 丸め方法                 "
        ' Sw_Marume 0 prints rule B; any other value prints rule A.
        If (GALDEREN.Clj.Sw_Marume = 0) Then
            Line = Line & "四捨五入(JIS Z8401 規則B)"
        Else
            Line = Line & "五捨五入(JIS Z8401 規則A)"
        End If
        PrintLine(fp, Line)

        Line = "$0  BLANK02.PFM"
        PrintLine(fp, Line)
        Line = "00  ◎ 帳票印刷－断面力図の表示 "
        ' sw_DMN_Zu 0 means the diagram is shown (する); any other value prints しない.
        If (GALDEREN.Clj.sw_DMN_Zu = 0) Then
            Line = Line & "する"
        Else
            Line = Line & "しない"
        End If
        PrintLine(fp, Line)

        Line = "$0  GALDEREN_CHJ02.PFM"
        PrintLine(fp, Line)
        ' GALDEREN_CHJ02 lists the renamed load titles. KT_Name(d, 0..3) are その他外力 No.01 to 04 and
        ' KT_Name(d, 4..7) are 作用力 No.01 to 04, with d = 0 horizontal and d = 1 vertical. The
        ' count 21 is the title, two captions, sixteen names and two blanks.
        FileOpen(fp4, "GALDEREN_CHJ02.PFM", OpenMode.Output)
        Line = "GALDEREN_CHJ02.PFM"
        PrintLine(fp4, Line)
        Line = "21"
        PrintLine(fp4, Line)

        Line = "  ◎ 帳票印刷－荷重名称の変更"
        PrintLine(fp4, Line)
        Line = "    ◇ 水平方向"
        PrintLine(fp4, Line)
        Line = "       その他外力No.01 : " & GALDEREN.Clj.KT_Name(0, 0)
        PrintLine(fp4, Line)
        Line = "       その他外力No.02 : " & GALDEREN.Clj.KT_Name(0, 1)
        PrintLine(fp4, Line)
        Line = "       その他外力No.03 : " & GALDEREN.Clj.KT_Name(0, 2)
        PrintLine(fp4, Line)
        Line = "       その他外力No.04 : " & GALDEREN.Clj.KT_Name(0, 3)
        PrintLine(fp4, Line)
        Line = "       作用力No.01 : " & GALDEREN.Clj.KT_Name(0, 4)
        PrintLine(fp4, Line)
        Line = "       作用力No.02 : " & GALDEREN.Clj.KT_Name(0, 5)
        PrintLine(fp4, Line)
        Line = "       作用力No.03 : " & GALDEREN.Clj.KT_Name(0, 6)
        PrintLine(fp4, Line)
        Line = "       作用力No.04 : " & GALDEREN.Clj.KT_Name(0, 7)
        PrintLine(fp4, Line)
        Line = ""
        PrintLine(fp4, Line)
        Line = "    ◇ 鉛直方向"
        PrintLine(fp4, Line)
        Line = "       その他外力No.01 : " & GALDEREN.Clj.KT_Name(1, 0)
        PrintLine(fp4, Line)
        Line = "       その他外力No.02 : " & GALDEREN.Clj.KT_Name(1, 1)
        PrintLine(fp4, Line)
        Line = "       その他外力No.03 : " & GALDEREN.Clj.KT_Name(1, 2)
        PrintLine(fp4, Line)
        Line = "       その他外力No.04 : " & GALDEREN.Clj.KT_Name(1, 3)
        PrintLine(fp4, Line)
        Line = "       作用力No.01 : " & GALDEREN.Clj.KT_Name(1, 4)
        PrintLine(fp4, Line)
        Line = "       作用力No.02 : " & GALDEREN.Clj.KT_Name(1, 5)
        PrintLine(fp4, Line)
        Line = "       作用力No.03 : " & GALDEREN.Clj.KT_Name(1, 6)
        PrintLine(fp4, Line)
        Line = "       作用力No.04 : " & GALDEREN.Clj.KT_Name(1, 7)
        PrintLine(fp4, Line)
        Line = ""
        PrintLine(fp4, Line)

        FileClose(fp4)

    End Sub

    ''' <summary>
    ''' Writes the 限界状態 section, but only when Sw_Sekkei is not 0. It gives load factors for both
    ''' components and partial factors for serviceability. When sw_Genk(5) or sw_Genk(6) is on, it
    ''' adds the wave conditions and the wave action forces from GALDEREN.GHR. Headings use 使用性 and
    ''' 疲労破壊 when GALDEREN_Chk.khn.Sw_Sekkei is 2, and the 限界 names otherwise.
    ''' </summary>
    Private Sub make_Genk_list(ByVal fp As Integer, ByVal GALDEREN As GALDEREN_data)
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim m As Integer
        Dim n As Integer
        Dim Line As String

        If GALDEREN.khn.Sw_Sekkei <> 0 Then
            Line = "$N1 限界状態"
            PrintLine(fp, Line)
            Line = "$1  BLANK02.PFM"
            PrintLine(fp, Line)
            Line = "00  【限界状態】"
            PrintLine(fp, Line)

            Line = "$N2 荷重係数"
            PrintLine(fp, Line)
            Line = "$0  BLANK02.PFM"
            PrintLine(fp, Line)
            Line = "00  《荷重係数》"
            PrintLine(fp, Line)
            Line = "$0  BLANK02.PFM"
            PrintLine(fp, Line)
            Line = "00  ◎ 荷重係数"
            PrintLine(fp, Line)

            ' i = 0 lists 16 horizontal loads and i = 1 lists 14 vertical loads. Each load is a
            ' GALDEREN_CHG01 row with its name at 00 and GanmaF(i, j, 0..3) at codes 10 to 13.
            For i = 0 To 1
                Line = "$0  GALDEREN_CHG00.PFM"
                PrintLine(fp, Line)
                If i = 0 Then
                    Line = "00  水平方向"
                    PrintLine(fp, Line)
                    m = 16
                Else
                    Line = "00  鉛直方向"
                    PrintLine(fp, Line)
                    m = 14
                End If
                For j = 0 To m - 1
                    Line = "$0  GALDEREN_CHG01.PFM"
                    PrintLine(fp, Line)
                    If i = 0 Then
                        Select Case j
                            Case Is = 0
                                ' Horizontal row 0 is named 残留水圧 for sww 4 and 波圧 for every other
                                ' structure type.
                                If GALDEREN.khn.sww = 4 Then
                                    Line = "00  残留水圧"
                                    PrintLine(fp, Line)
                                Else
                                    Line = "00  波圧"
                                    PrintLine(fp, Line)
                                End If
                            Case Is = 1
                                If GALDEREN.khn.sww = 4 Then
                                    Line = "00  動水圧"
                                    PrintLine(fp, Line)
                                Else
                                    Line = "00  動水圧"
                                    PrintLine(fp, Line)
                                End If
                            Case Is = 2
                                Line = "00  タイ材反力　　永続"
                                PrintLine(fp, Line)
                            Case Is = 3
                                Line = "00  タイ材反力　　地震"
                                PrintLine(fp, Line)
                            Case Is = 4
                                Line = "00  地震力"
                                PrintLine(fp, Line)
                            Case Is = 5
                                Line = "00  土圧          永続"
                                PrintLine(fp, Line)
                            Case Is = 6
                                Line = "00  土圧          地震"
                                PrintLine(fp, Line)
                            Case Is = 7
                                Line = "00  接岸力・牽引力"
                                PrintLine(fp, Line)
                            ' Rows 8 to 11 are その他外力1 to 4 and rows 12 to 15 are 作用力1 to 4.
                            ' Example: j = 12 gives 作用力1.
                            Case 8 To 11
                                Line = "00  その他外力" & CStr(j - 7)
                                PrintLine(fp, Line)
                            Case 12 To 15
                                Line = "00  作用力" & CStr(j - 11)
                                PrintLine(fp, Line)
                        End Select
                    Else
                        Select Case j
                            Case Is = 0
                                Line = "00  自重・浮力"
                                PrintLine(fp, Line)
                            Case Is = 1
                                Line = "00  上載荷重      永続"
                                PrintLine(fp, Line)
                            Case Is = 2
                                Line = "00  上載荷重      地震"
                                PrintLine(fp, Line)
                            Case Is = 3
                                Line = "00  揚圧力"
                                PrintLine(fp, Line)
                            Case Is = 4
                                Line = "00  土圧          永続"
                                PrintLine(fp, Line)
                            Case Is = 5
                                Line = "00  土圧          地震"
                                PrintLine(fp, Line)
                            ' Vertical rows 6 to 9 and 10 to 13 number the same loads from 1,
                            ' using offsets 5 and 9.
                            Case 6 To 9
                                Line = "00  その他外力" & CStr(j - 5)
                                PrintLine(fp, Line)
                            Case 10 To 13
                                Line = "00  作用力" & CStr(j - 9)
                                PrintLine(fp, Line)
                        End Select

                    End If
                    For k = 0 To 3
                        Line = CStr(10 + k) & "  " & ValToStr(GALDEREN.Gnk.GanmaF(i, j, k), "0.00", 4)
                        PrintLine(fp, Line)
                    Next
                Next
                Line = "$0  BLANK02.PFM"
                PrintLine(fp, Line)
            Next
            If GALDEREN_Chk.khn.Sw_Sekkei = 2 Then
                Line = "$N2 部分係数・使用性"
                PrintLine(fp, Line)
                Line = "$1  BLANK02.PFM"
                PrintLine(fp, Line)
                Line = "00  《部分係数・使用性》"
                PrintLine(fp, Line)
            Else
                Line = "$N2 部分係数・使用限界"
                PrintLine(fp, Line)
                Line = "$1  BLANK02.PFM"
                PrintLine(fp, Line)
                Line = "00  《部分係数・使用限界》"
                PrintLine(fp, Line)
            End If

            Line = "$0  GALDEREN_CHG02.PFM"
            PrintLine(fp, Line)
            ' GanmaB(i, j) is written at code 10 + 10i + j, giving 10–13, 20–23 and 30–33.
            For i = 0 To 2
                For j = 0 To 3
                    Line = CStr(10 + i * 10 + j) & "  " & ValToStr(GALDEREN.Gnk.GanmaB(i, j), "0.00", 4)
                    PrintLine(fp, Line)
                Next j
            Next i
            Line = "$0  GALDEREN_CHG03.PFM"
            PrintLine(fp, Line)
            ' The six GanmaI values fill codes 10 to 15 in order.
            For i = 0 To 5
                Line = CStr(10 + i) & "  " & ValToStr(GALDEREN.Gnk.GanmaI(i), "0.00", 4)
                PrintLine(fp, Line)
            Next i
            Line = "$0  GALDEREN_CHG04.PFM"
            PrintLine(fp, Line)
            ' GanmaM(i, j) fills codes 10–12 for i = 0 and 20–22 for i = 1.
            For i = 0 To 1
                For j = 0 To 2
                    Line = CStr(10 + i * 10 + j) & "  " & ValToStr(GALDEREN.Gnk.GanmaM(i, j), "0.00", 4)
                    PrintLine(fp, Line)
                Next j
            Next i
            Line = "$0  GALDEREN_CHG05.PFM"
            PrintLine(fp, Line)
            ' sw_wlim only chooses the caption; wlim is printed either way. wlim(0, 0..1) go to
            ' codes 10 and 11 and wlim(1, 0..1) to 15 and 16. Tk_Oryk_a, m_dk2 and EpFAs then fill
            ' 12, 13 and 14, so codes are not written in ascending order.
            If (GALDEREN.Gnk.sw_wlim = 0) Then
                Line = "00  最小かぶりを使用"
                PrintLine(fp, Line)
            Else
                Line = "00  入力値を使用"
                PrintLine(fp, Line)
            End If
            For i = 0 To 1
                Line = CStr(10 + i) & "  " & ValToStr(GALDEREN.Gnk.wlim(0, i), "0.0000", 6)
                PrintLine(fp, Line)
            Next i
            For i = 0 To 1
                Line = CStr(15 + i) & "  " & ValToStr(GALDEREN.Gnk.wlim(1, i), "0.0000", 6)
                PrintLine(fp, Line)
            Next i
            Line = "12  " & ValToStr(GALDEREN.Gnk.Tk_Oryk_a, "##0.0", 5)
            PrintLine(fp, Line)
            Line = "13  " & ValToStr(GALDEREN.Gnk.m_dk2, "0.00", 4)
            PrintLine(fp, Line)
            Line = "14  " & ValToStr(GALDEREN.Gnk.EpFAs, "0.0000000", 10)
            PrintLine(fp, Line)

            If (GALDEREN.Clj.sw_Genk(5) <> 0 Or GALDEREN.Clj.sw_Genk(6) <> 0) Then
                If GALDEREN_Chk.khn.Sw_Sekkei = 2 Then
                    Line = "$N2 疲労破壊"
                    PrintLine(fp, Line)
                    Line = "$1  BLANK02.PFM"
                    PrintLine(fp, Line)
                    Line = "00  《疲労破壊》"
                    PrintLine(fp, Line)
                Else
                    Line = "$N2 疲労限界"
                    PrintLine(fp, Line)
                    Line = "$1  BLANK02.PFM"
                    PrintLine(fp, Line)
                    Line = "00  《疲労限界》"
                    PrintLine(fp, Line)
                End If
                Line = "$0  BLANK02.PFM"
                PrintLine(fp, Line)
                Line = "00  ◎ 波条件"
                PrintLine(fp, Line)
                ' One block is written for each of the GHR.np wave conditions. Its $R value is 4,
                ' plus 5 + npT for each of the crest (GPos_Y) and trough (GPos_T) tables that has
                ' rows. Example: crest 2 rows and trough 0 rows gives 4 + 5 + 2 = 11.
                For i = 0 To GALDEREN.GHR.np - 1
                    n = 4
                    If GALDEREN.GHR.GPos_Y(i).npT > 0 Then
                        n = n + 5 + GALDEREN.GHR.GPos_Y(i).npT
                    End If
                    If GALDEREN.GHR.GPos_T(i).npT > 0 Then
                        n = n + 5 + GALDEREN.GHR.GPos_T(i).npT
                    End If
                    Line = "$R  " & CStr(n)
                    PrintLine(fp, Line)
                    Line = "$0  GALDEREN_CHG06.PFM"
                    PrintLine(fp, Line)
                    ' hd is printed with three decimals. ni is printed as a whole number in a
                    ' 12-wide field.
                    Line = "00  " & ValToStr(GALDEREN.GHR.hd(i), "##0.000", 7)
                    PrintLine(fp, Line)
                    Line = "01  " & ValToStr(GALDEREN.GHR.ni(i), "##########0", 12)
                    PrintLine(fp, Line)

                    If GALDEREN.GHR.GPos_Y(i).npT > 0 Then
                        Line = "$0  BLANK02.PFM"
                        PrintLine(fp, Line)
                        Line = "01   ◇ 波の山"
                        PrintLine(fp, Line)
                        Line = "$0  GALDEREN_CHG07.PFM"
                        PrintLine(fp, Line)
                        For j = 0 To GALDEREN.GHR.GPos_Y(i).npT - 1
                            Line = "$0  GALDEREN_CHG08.PFM"
                            PrintLine(fp, Line)
                            Line = "00  " & CStr(j + 1)
                            PrintLine(fp, Line)
                            Line = "01  " & ValToStr(GALDEREN.GHR.GPos_Y(i).Xi(j), "##0.000", 8)
                            PrintLine(fp, Line)
                            Line = "02  " & ValToStr(GALDEREN.GHR.GPos_Y(i).Qi(j), "##0.000", 8)
                            PrintLine(fp, Line)
                            Line = "03  " & ValToStr(GALDEREN.GHR.GPos_Y(i).Xj(j), "##0.000", 8)
                            PrintLine(fp, Line)
                            Line = "04  " & ValToStr(GALDEREN.GHR.GPos_Y(i).Qj(j), "##0.000", 8)
                            PrintLine(fp, Line)
                        Next j
                    End If
                    If GALDEREN.GHR.GPos_T(i).npT > 0 Then
                        Line = "$0  BLANK02.PFM"
                        PrintLine(fp, Line)
                        Line = "01   ◇ 波の谷"
                        PrintLine(fp, Line)
                        Line = "$0  GALDEREN_CHG07.PFM"
                        PrintLine(fp, Line)
                        For j = 0 To GALDEREN.GHR.GPos_T(i).npT - 1
                            Line = "$0  GALDEREN_CHG08.PFM"
                            PrintLine(fp, Line)
                            Line = "00  " & CStr(j + 1)
                            PrintLine(fp, Line)
                            Line = "01  " & ValToStr(GALDEREN.GHR.GPos_T(i).Xi(j), "##0.000", 8)
                            PrintLine(fp, Line)
                            Line = "02  " & ValToStr(GALDEREN.GHR.GPos_T(i).Qi(j), "##0.000", 8)
                            PrintLine(fp, Line)
                            Line = "03  " & ValToStr(GALDEREN.GHR.GPos_T(i).Xj(j), "##0.000", 8)
                            PrintLine(fp, Line)
                            Line = "04  " & ValToStr(GALDEREN.GHR.GPos_T(i).Qj(j), "##0.000", 8)
                            PrintLine(fp, Line)
                        Next j
                    End If
                    Line = "$0  BLANK02.PFM"
                    PrintLine(fp, Line)
                Next i
                If GALDEREN_Chk.khn.Sw_Sekkei = 2 Then
                    Line = "$N2 疲労破壊－作用力"
                    PrintLine(fp, Line)
                    Line = "$1  BLANK02.PFM"
                    PrintLine(fp, Line)
                    Line = "00  《疲労破壊－作用力》"
                    PrintLine(fp, Line)
                Else
                    Line = "$N2 疲労限界－作用力"
                    PrintLine(fp, Line)
                    Line = "$1  BLANK02.PFM"
                    PrintLine(fp, Line)
                    Line = "00  《疲労限界－作用力》"
                    PrintLine(fp, Line)
                End If
                ' The fatigue action forces always use the 法線直角方向 pile count KuiNum(0), for every
                ' wave condition. The $R values follow the pattern 1 + 3 + 2p for the whole block
                ' and 4 + 2(p − 1) for the span part. Example: KuiNum(0) = 2 gives 8 and 6.
                For i = 0 To GALDEREN.GHR.np - 1
                    Line = "$0  GALDEREN_CHG10.PFM"
                    PrintLine(fp, Line)
                    Line = "00  " & ValToStr(GALDEREN.GHR.hd(i), "##0.000", 7)
                    PrintLine(fp, Line)
                    j = 1
                    If GALDEREN.khn.KuiNum(0) > 0 Then
                        j = j + 3 + GALDEREN.khn.KuiNum(0) * 2
                    End If
                    Line = "$R  " & CStr(j)
                    PrintLine(fp, Line)
                    For k = 0 To 1
                        If k = 0 Then
                            m = GALDEREN.khn.KuiNum(0)
                        Else
                            m = GALDEREN.khn.KuiNum(0) - 1
                        End If
                        If (m > 0) Then
                            If k = 1 Then
                                ' j holds the span $R value only briefly; the row loop below
                                ' reuses it as the row counter.
                                j = 4 + (GALDEREN.khn.KuiNum(0) - 1) * 2
                                Line = "$R  " & CStr(j)
                                PrintLine(fp, Line)
                            End If

                            ' Each part gets a further $R of m + 5, for example 7 for two support
                            ' rows.
                            Line = "$R  " & CStr(m + 5)
                            PrintLine(fp, Line)
                            Line = "$0  BLANK01.PFM"
                            PrintLine(fp, Line)
                            If k = 0 Then
                                Line = "00  支点部"
                                PrintLine(fp, Line)
                            Else
                                Line = "00  支間部"
                                PrintLine(fp, Line)
                            End If
                            Line = "$0  GALDEREN_CHR01.PFM"
                            PrintLine(fp, Line)
                            Line = "01   ◇ 波の山"
                            PrintLine(fp, Line)
                            Line = "02   ◇ 波の谷"
                            PrintLine(fp, Line)
                            For j = 0 To m - 1
                                Line = "$0  GALDEREN_CHR02.PFM"
                                PrintLine(fp, Line)
                                Line = "00  " & ValToStr(j + 1, "#0", 2)
                                PrintLine(fp, Line)
                                ' For side n, the crest values KuT_Y(i, k, j).Mv and Vk go to
                                ' codes 10 + 10n and 11 + 10n, and the trough values from KuT_T go
                                ' to 30 + 10n and 31 + 10n. So n = 0 fills 10, 11, 30 and 31, and
                                ' n = 1 fills 20, 21, 40 and 41.
                                For n = 0 To 1
                                    Line = CStr(10 + n * 10) & "  " & ValToStr(GALDEREN.GHR.KuT_Y(i, k, j).Mv(n), "##0.000", 8)
                                    PrintLine(fp, Line)
                                    Line = CStr(11 + n * 10) & "  " & ValToStr(GALDEREN.GHR.KuT_Y(i, k, j).Vk(n), "##0.000", 8)
                                    PrintLine(fp, Line)
                                    Line = CStr(30 + n * 10) & "  " & ValToStr(GALDEREN.GHR.KuT_T(i, k, j).Mv(n), "##0.000", 8)
                                    PrintLine(fp, Line)
                                    Line = CStr(31 + n * 10) & "  " & ValToStr(GALDEREN.GHR.KuT_T(i, k, j).Vk(n), "##0.000", 8)
                                    PrintLine(fp, Line)
                                Next
                            Next j
                            Line = "$0  BLANK01.PFM"
                            PrintLine(fp, Line)
                        End If
                    Next k
                Next i

            End If

        End If


    End Sub

End Module
End Namespace

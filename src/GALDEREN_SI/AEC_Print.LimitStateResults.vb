' Writes the limit-state check results of a finished calculation to GALDEREN_RSLT.PDT as a text
' stream of directive lines (starting with $) and data rows keyed by two-digit codes.
' mkp_Rslt_Genk walks four result groups held in the module-level Pkd array and skips any group
' whose sw_N plus sw_M is zero. For each section of a printed group it emits one block: a label
' row, then ultimate and serviceability results, and for groups 0 and 2 only, fatigue results,
' each gated by the caller's sw_Gnk switches. It reads shared state from Pkd, Cal_Hari and TKK, so
' those must already hold the computed results when it is called.
Namespace GALDEREN_SI
Partial Module AEC_Print

    '************************************************************************************************
    '*　機能：計算終了後終局・使用・疲労の検討結果出力処理
    '*　引数：int[]   sw_Gnk    (I)   計算した関数を設定
    '*　　　 GALDEREN_data GALDEREN       (I)   モデル値
    '*  説明：
    '************************************************************************************************

    Private Sub mkp_Rslt_Genk(ByVal sw_Gnk() As Integer, ByVal GALDEREN As GALDEREN_data)
        Dim FNO As Integer
        Dim ans As String
        Dim No_page, No_tp, No_jbp As Integer
        ' One row-count figure per group 0 to 3, written as the $R value at the start of every
        ' section block of that group.
        Dim ListMax(3) As Integer
        Dim No_sen As Integer
        Dim j As Integer
        Dim k As Integer
        ' Flags for the three result headers (ultimate, serviceability, fatigue). They depend only
        ' on sw_Gnk, so once a flag is set it holds for every later group.
        Dim ListSw(2) As Integer

        ' File number 20 is fixed, so FileOpen fails if that number is already open.
        ' OpenMode.Output replaces any existing GALDEREN_RSLT.PDT in the current directory.
        FNO = 20

        'ファイルオープン
        FileOpen(FNO, "GALDEREN_RSLT.PDT", OpenMode.Output)

        ' The title row, the date directive, the $M0 title and the $1 BLANK01 line form the head
        ' of the file and are written once, before any group.
        ans = "計算結果一覧"
        PrintLine(FNO, ans)

        prt_date(FNO)  '赤黒の切替、日付・ページ指定

        ans = "$M0 計算結果一覧"
        PrintLine(FNO, ans)

        ans = "$1  BLANK01.PFM"
        PrintLine(FNO, ans)

        'TEST FILE_ERR_IO対応追加
        For j = 0 To ListSw.Length - 1
            ' Clears the header flags. Nothing below resets them, so they only ever move from 0 to
            ' 1.
            ListSw(j) = 0
        Next

        ' Starts at -1 so that the first group which actually prints reaches 0 and gets the $0
        ' form of BLANK01 below, while later groups get $1.
        No_page = -1
        For No_tp = 0 To 3

            ' The count starts at 3, adds 1 for each header that will print, then adds 1 per
            ' enabled check (2 for switch 5). Example: sw_Gnk = {1,1,0,0,0,1,0} gives 3+1+1+1+1+2
            ' = 9 for groups 0 and 2, and 3+1+1+1 = 6 for groups 1 and 3.
            ListMax(No_tp) = 3  'SW数をきめる
            ' Switches 0 and 1 drive the bending and shear rows under the ultimate header, so
            ' either one makes that header print.
            If sw_Gnk(0) <> 0 Or sw_Gnk(1) <> 0 Then
                ListMax(No_tp) = ListMax(No_tp) + 1

                ListSw(0) = 1
            End If
            ' Switches 2 to 4 (bending compression, bending crack, shear crack) share the
            ' serviceability header.
            If sw_Gnk(2) <> 0 Or sw_Gnk(3) <> 0 Or sw_Gnk(4) <> 0 Then
                ListMax(No_tp) = ListMax(No_tp) + 1

                ListSw(1) = 1
            End If
            ' Only groups 0 and 2 count fatigue. Indexes 5 and 6 are read directly here, so sw_Gnk
            ' needs at least seven elements. The loop below walks the whole array, but Select Case
            ' ignores any index above 6.
            If No_tp = 0 Or No_tp = 2 Then        '海側又は上側
                If sw_Gnk(5) <> 0 Or sw_Gnk(6) <> 0 Then
                    ListMax(No_tp) = ListMax(No_tp) + 1
                    ListSw(2) = 1
                End If
                For j = 0 To sw_Gnk.Length - 1
                    If sw_Gnk(j) <> 0 Then
                        Select Case j
                            Case 0 To 4, 6
                                ListMax(No_tp) = ListMax(No_tp) + 1
                            Case 5
                                ListMax(No_tp) = ListMax(No_tp) + 2
                        End Select
                    End If
                Next
            ElseIf No_tp = 1 Or No_tp = 3 Then
                ' Groups 1 and 3 count only switches 0 to 4, matching their blocks, which never
                ' print the fatigue part.
                For j = 0 To 4  'LCY_gnk.DV_HR
                    If sw_Gnk(j) <> 0 Then
                        ListMax(No_tp) = ListMax(No_tp) + 1
                    End If
                Next
            End If

            'TEST FILE_ERR_IO対応メモmod
            If (Pkd(No_tp).sw_N + Pkd(No_tp).sw_M) <> 0 Then 'そのＤ係数で曲げもしくは軸力が検討されているとき
                ' Counts printed groups only, so a skipped group consumes no page number.
                No_page = No_page + 1
                ' The page heading is the group's DName.
                ans = "$M1 " & Pkd(No_tp).DName
                PrintLine(FNO, ans)

                If No_page = 0 Then
                    ans = "$0  BLANK01.PFM"
                    PrintLine(FNO, ans)
                Else
                    ans = "$1  BLANK01.PFM"
                    PrintLine(FNO, ans)
                End If

                ' One block per entry of jbp. A zero-length jbp prints the group heading with no
                ' section blocks.
                For No_jbp = 0 To Pkd(No_tp).jbp.Length - 1   'ｉ：面内のＤ係数' j:節点番号(ブロック数)

                    'TEST 空欄で出す
                    ans = "$R  " & CStr(ListMax(No_tp))
                    ' Every section of a group writes the same value here, because ListMax depends
                    ' only on the group and sw_Gnk.
                    PrintLine(FNO, ans)

                    ' Sections below ktp_n are supports and the rest are spans, each numbered from
                    ' 1. With ktp_n = 2 and five sections: 支点部1, 支点部2, 支間部1, 支間部2, 支間部3. The same
                    ' label goes into both the $N2 line and row 00 of GALDEREN_RST00.
                    If No_jbp < Cal_Hari.ktp_n(No_tp) Then      '支点部か支間部読み込み
                        No_sen = No_jbp + 1
                        ans = "$N2 支点部" & No_sen
                        PrintLine(FNO, ans)
                    Else
                        No_sen = No_jbp - Cal_Hari.ktp_n(No_tp) + 1
                        ans = "$N2 支間部" & No_sen
                        PrintLine(FNO, ans)
                    End If

                    ans = "$0  GALDEREN_RST00.PFM"
                    PrintLine(FNO, ans)
                    If No_jbp < Cal_Hari.ktp_n(No_tp) Then      '支点部か支間部読み込み
                        No_sen = No_jbp + 1
                        ans = "00  支点部" & No_sen
                        PrintLine(FNO, ans)
                    Else
                        No_sen = No_jbp - Cal_Hari.ktp_n(No_tp) + 1
                        ans = "00  支間部" & No_sen
                        PrintLine(FNO, ans)
                    End If

                    'TEST ﾌｧｲﾙｴﾗｰ　資源
                    If ListSw(0) <> 0 Then
                        ' The side labels follow the group: groups 0 and 2 write 海側/陸側 as rows 01
                        ' and 02, groups 1 and 3 write 上側/下側. The shared PrintLine after End If
                        ' writes row 02 for whichever branch ran.
                        ans = "$0  GALDEREN_RST01.PFM"
                        PrintLine(FNO, ans)


                        ' A Sw_Sekkei of 2 selects the 安全性 wording. Any other value prints the
                        ' 限界状態 wording.
                        If (GALDEREN.khn.Sw_Sekkei = 2) Then
                            ans = "00   安 全 性 (断 面 破 壊) "
                            PrintLine(FNO, ans)
                        Else
                            ans = "00   終　局　限　界　状　態 "
                            PrintLine(FNO, ans)
                        End If
                        If (No_tp = 0) Or (No_tp = 2) Then
                            ans = "01  海    側"
                            PrintLine(FNO, ans)
                            ans = "02  陸    側"
                        Else
                            ans = "01  上    側"
                            PrintLine(FNO, ans)
                            ans = "02  下    側"
                        End If
                        PrintLine(FNO, ans)
                    End If

                    ' The switch is tested as a Boolean, so any nonzero value prints the block.
                    If sw_Gnk(0) Then
                        ans = "$0  GALDEREN_RST02.PFM"
                        PrintLine(FNO, ans)
                        ans = "00  曲げに対する検討"
                        PrintLine(FNO, ans)
                        ' k = 0 and 1 are the two faces labelled in rows 01 and 02, and each
                        ' result row code is 10 + 10k, so 10 then 20. A ratio of exactly 1 still
                        ' prints ≦; for example, egMdMu(1) = 1.2 gives row 20 with ＞ before the
                        ' fixed limit 1.000.
                        For k = 0 To 1
                            If Pkd(No_tp).jbp(No_jbp).egMdMu(k) <= 1 Then
                                ans = CStr(10 + k * 10) & "  " & _
                                      ValToStr(Pkd(No_tp).jbp(No_jbp).egMdMu(k), "0.000", 5) & " ≦ "
                            Else
                                ans = CStr(10 + k * 10) & "  " & _
                                      ValToStr(Pkd(No_tp).jbp(No_jbp).egMdMu(k), "0.000", 5) & " ＞ "
                            End If
                            ans = ans & "1.000"
                            PrintLine(FNO, ans)
                        Next k
                    End If

                    If sw_Gnk(1) Then
                        ans = "$0  GALDEREN_RST02.PFM"
                        PrintLine(FNO, ans)
                        ans = "00  せん断に対する検討"
                        PrintLine(FNO, ans)
                        For k = 0 To 1
                            ' Same row layout as the bending block, with egVdVyd as the ratio
                            ' compared against 1.000.
                            If Pkd(No_tp).jbp(No_jbp).egVdVyd(k) <= 1 Then
                                ans = CStr(10 + k * 10) & "  " & _
                                      ValToStr(Pkd(No_tp).jbp(No_jbp).egVdVyd(k), "0.000", 5) & " ≦ "
                            Else
                                ans = CStr(10 + k * 10) & "  " & _
                                      ValToStr(Pkd(No_tp).jbp(No_jbp).egVdVyd(k), "0.000", 5) & " ＞ "
                            End If
                            ans = ans & "1.000"
                            PrintLine(FNO, ans)
                        Next k
                    End If

                    If ListSw(1) <> 0 Then
                        ans = "$0  GALDEREN_RST01.PFM"
                        PrintLine(FNO, ans)
                        If (GALDEREN.khn.Sw_Sekkei = 2) Then
                            ans = "00   使　用　性 "
                            PrintLine(FNO, ans)
                        Else
                            ans = "00   使　用　限　界　状　態 "
                            PrintLine(FNO, ans)
                        End If
                        If (No_tp = 0) Or (No_tp = 2) Then
                            ans = "01  海    側"
                            PrintLine(FNO, ans)
                            ans = "02  陸    側"
                        Else
                            ans = "01  上    側"
                            PrintLine(FNO, ans)
                            ans = "02  下    側"
                        End If
                        PrintLine(FNO, ans)
                    End If
                    If sw_Gnk(2) <> 0 Then
                        ans = "$0  GALDEREN_RST02.PFM"
                        PrintLine(FNO, ans)
                        ans = "00  曲げ圧縮に対する検討"
                        PrintLine(FNO, ans)
                        For k = 0 To 1
                            ans = CStr(10 + k * 10) & "  " & _
                                  ValToStr(Pkd(No_tp).jbp(No_jbp).m_dSgc(k), "0.000", 5)

                            ' The limit is 40 percent of TKK.m_dFck. With m_dFck = 24 the limit is
                            ' 9.6, so a stress of 8.0 prints ≦ and 10.0 prints ＞. The limit is
                            ' formatted wider than the stress.
                            If Pkd(No_tp).jbp(No_jbp).m_dSgc(k) <= 0.4 * TKK.m_dFck Then
                                ans = ans & " ≦ "
                            Else
                                ans = ans & " ＞ "
                            End If
                            ans = ans & ValToStr(0.4 * TKK.m_dFck, "##0.000", 7)
                            PrintLine(FNO, ans)
                        Next k
                    End If
                    If sw_Gnk(3) <> 0 Then
                        ans = "$0  GALDEREN_RST02.PFM"
                        PrintLine(FNO, ans)
                        ans = "00  曲げひび割れに対する検討"
                        PrintLine(FNO, ans)
                        For k = 0 To 1
                            ans = CStr(10 + k * 10) & "  " & _
                                  ValToStr(Pkd(No_tp).jbp(No_jbp).m_dwdsg(k), "0.000", 5)
                            ' Each face compares against its own limit m_dwlim(k), and that same
                            ' per-face limit is the value printed on the right.
                            If Pkd(No_tp).jbp(No_jbp).m_dwdsg(k) <= Pkd(No_tp).jbp(No_jbp).m_dwlim(k) Then
                                ans = ans & " ≦ "
                            Else
                                ans = ans & " ＞ "
                            End If
                            ans = ans & ValToStr(Pkd(No_tp).jbp(No_jbp).m_dwlim(k), "0.000", 5)
                            PrintLine(FNO, ans)
                        Next k
                    End If
                    If sw_Gnk(4) <> 0 Then
                        ans = "$0  GALDEREN_RST02.PFM"
                        PrintLine(FNO, ans)
                        ans = "00  せん断ひび割れに対する検討"
                        PrintLine(FNO, ans)

                        ' A Kei of 0 always prints m_dSdsg against 0.7 times m_dVcdsg; for
                        ' example, m_dVcdsg = 100 gives a printed limit of 70.000.
                        If Pkd(No_tp).jbp(No_jbp).HTK.Kei = 0 Then
                            '矩形・T形断面
                            For k = 0 To 1

                                ans = CStr(10 + k * 10) & "  " & _
                                      ValToStr(Pkd(No_tp).jbp(No_jbp).m_dSdsg(k), "##0.000", 7)

                                If Pkd(No_tp).jbp(No_jbp).m_dSdsg(k) <= Pkd(No_tp).jbp(No_jbp).m_dVcdsg(k) * 0.7 Then
                                    ans = ans & " ≦ "
                                    ans = ans & ValToStr(Pkd(No_tp).jbp(No_jbp).m_dVcdsg(k) * 0.7, "##0.000", 7)
                                Else
                                    ans = ans & " ＞ "
                                    ans = ans & ValToStr(Pkd(No_tp).jbp(No_jbp).m_dVcdsg(k) * 0.7, "##0.000", 7)
                                End If

                                PrintLine(FNO, ans)

                            Next k

                        Else
                            '特殊な形状
                            For k = 0 To 1
                                '△版
                                If Pkd(No_tp).jbp(No_jbp).m_dSdsg(k) <= Pkd(No_tp).jbp(No_jbp).m_dVcdsg(k) * 0.7 Then
                                    ' In this branch the first comparison decides which pair the
                                    ' row shows. If m_dSdsg is within 0.7 × m_dVcdsg, that pair is
                                    ' printed. Otherwise the row switches to m_dSgwds checked
                                    ' against GALDEREN.Gnk.Tk_Oryk_a, so rows of one block may
                                    ' show different quantities.
                                    ans = CStr(10 + k * 10) & "  " & _
                                          ValToStr(Pkd(No_tp).jbp(No_jbp).m_dSdsg(k), "##0.000", 7)
                                    ans = ans & "  ≦ "
                                    ans = ans & ValToStr(Pkd(No_tp).jbp(No_jbp).m_dVcdsg(k) * 0.7, "##0.000", 7)
                                Else
                                    ans = CStr(10 + k * 10) & "  " & _
                                          ValToStr(Pkd(No_tp).jbp(No_jbp).m_dSgwds(k), "##0.000", 7)

                                    If Pkd(No_tp).jbp(No_jbp).m_dSgwds(k) <= GALDEREN.Gnk.Tk_Oryk_a Then
                                        ans = ans & " ≦ "
                                        ans = ans & ValToStr(GALDEREN.Gnk.Tk_Oryk_a, "##0.000", 7)
                                    Else
                                        ans = ans & " ＞ "
                                        ans = ans & ValToStr(GALDEREN.Gnk.Tk_Oryk_a, "##0.000", 7)
                                    End If

                                End If
                                ' One row per face is written whichever pair was chosen.
                                PrintLine(FNO, ans)
                            Next k
                        End If
                    End If

                    ' The fatigue part exists only for groups 0 and 2, matching the groups whose
                    ' ListMax included fatigue.
                    If (No_tp = 0) Or (No_tp = 2) Then
                        If ListSw(2) <> 0 Then
                            ans = "$0  GALDEREN_RST01.PFM"
                            PrintLine(FNO, ans)
                            If (GALDEREN.khn.Sw_Sekkei = 2) Then
                                ans = "00   安 全 性 (疲 労 破 壊) "
                                PrintLine(FNO, ans)
                            Else
                                ans = "00   疲　労　限　界　状　態 "
                                PrintLine(FNO, ans)
                            End If
                            If (No_tp = 0) Or (No_tp = 2) Then
                                ans = "01  海    側"
                                PrintLine(FNO, ans)
                                ans = "02  陸    側"
                            Else
                                ans = "01  上    側"
                                PrintLine(FNO, ans)
                                ans = "02  下    側"
                            End If
                            PrintLine(FNO, ans)
                        End If
                        If sw_Gnk(5) <> 0 Then
                            ' RST04 carries two value columns named by rows 05 (concrete) and 06
                            ' (steel). Each face writes row 10+10k for concrete and 11+10k for
                            ' steel.
                            ans = "$0  GALDEREN_RST04.PFM"
                            PrintLine(FNO, ans)
                            ans = "00  曲げに対する検討"
                            PrintLine(FNO, ans)
                            ans = "05  コンクリート"
                            PrintLine(FNO, ans)
                            ans = "06  鉄筋"
                            PrintLine(FNO, ans)
                            For k = 0 To 1
                                ' A zero m_dZNic(k) prints a dash row in place of the ratio, so no
                                ' comparison is made for that face. m_dZNis does the same for the
                                ' steel row below.
                                If Pkd(No_tp).jbp(No_jbp).HRG.m_dZNic(k) = 0 Then
                                    ans = CStr(10 + k * 10) & "  ────────"
                                    PrintLine(FNO, ans)
                                Else
                                    If Pkd(No_tp).jbp(No_jbp).HRG.hgSgFcrd(k) <= 1 Then
                                        ans = CStr(10 + k * 10) & "  " & _
                                              ValToStr(Pkd(No_tp).jbp(No_jbp).HRG.hgSgFcrd(k), "0.000", 5) & " ≦ "
                                    Else
                                        ans = CStr(10 + k * 10) & "  " & _
                                              ValToStr(Pkd(No_tp).jbp(No_jbp).HRG.hgSgFcrd(k), "0.000", 5) & " ＞ "
                                    End If
                                    ans = ans & "1.000"
                                    PrintLine(FNO, ans)
                                End If
                                If Pkd(No_tp).jbp(No_jbp).HRG.m_dZNis(k) = 0 Then

                                    ' The steel row code is one above the concrete row, giving 11
                                    ' and 21.
                                    ans = CStr(11 + k * 10) & "  ────────"
                                    PrintLine(FNO, ans)
                                Else
                                    If Pkd(No_tp).jbp(No_jbp).HRG.hgSgFsrd(k) <= 1 Then
                                        ans = CStr(11 + k * 10) & "  " & _
                                                      ValToStr(Pkd(No_tp).jbp(No_jbp).HRG.hgSgFsrd(k), "0.000", 5) & " ≦ "
                                    Else
                                        ans = CStr(11 + k * 10) & "  " & _
                                              ValToStr(Pkd(No_tp).jbp(No_jbp).HRG.hgSgFsrd(k), "0.000", 5) & " ＞ "
                                    End If
                                    ans = ans & "1.000"

                                    PrintLine(FNO, ans)
                                End If
                            Next k

                        End If
                        If sw_Gnk(6) <> 0 Then
                            ans = "$0  GALDEREN_RST02.PFM"
                            PrintLine(FNO, ans)
                            ans = "00  せん断に対する検討"
                            PrintLine(FNO, ans)
                            'TEST耐圧不足時空白にする処理
                            For k = 0 To 1
                                ' The section shape picks the quantities: a Kei of 0 uses m_dZNiv
                                ' and hgVrdVrcd, other shapes use m_dZNiw and hgSgFwsrd. A zero in
                                ' the first of each pair prints a dash row for that face.
                                If Pkd(No_tp).jbp(No_jbp).HTK.Kei = 0 Then
                                    If Pkd(No_tp).jbp(No_jbp).HRG.m_dZNiv(k) = 0 Then

                                        ans = CStr(10 + k * 10) & "  ────────"
                                        PrintLine(FNO, ans)
                                    Else
                                        If Pkd(No_tp).jbp(No_jbp).HRG.hgVrdVrcd(k) <= 1 Then
                                            ans = CStr(10 + k * 10) & "  " & _
                                                  ValToStr(Pkd(No_tp).jbp(No_jbp).HRG.hgVrdVrcd(k), "0.000", 5) & " ≦ "
                                        Else
                                            ans = CStr(10 + k * 10) & "  " & _
                                                  ValToStr(Pkd(No_tp).jbp(No_jbp).HRG.hgVrdVrcd(k), "0.000", 5) & " ＞ "
                                        End If
                                        ans = ans & "1.000"
                                        PrintLine(FNO, ans)
                                    End If
                                Else
                                    If Pkd(No_tp).jbp(No_jbp).HRG.m_dZNiw(k) = 0 Then

                                        ans = CStr(10 + k * 10) & "  ────────"
                                        PrintLine(FNO, ans)
                                    Else

                                        If Pkd(No_tp).jbp(No_jbp).HRG.hgSgFwsrd(k) <= 1 Then
                                            ans = CStr(10 + k * 10) & "  " &
                                                  ValToStr(Pkd(No_tp).jbp(No_jbp).HRG.hgSgFwsrd(k), "0.000", 5) & " ≦ "
                                        Else
                                            ans = CStr(10 + k * 10) & "  " &
                                                  ValToStr(Pkd(No_tp).jbp(No_jbp).HRG.hgSgFwsrd(k), "0.000", 5) & " ＞ "
                                        End If
                                        ans = ans & "1.000"
                                        PrintLine(FNO, ans)

                                    End If
                                End If
                            Next k
                        End If
                    End If

                    ' BLANK02 ends every section block, including blocks where no switch printed
                    ' any check.
                    ans = "$0  BLANK02.PFM"
                    PrintLine(FNO, ans)
                Next No_jbp
            End If
        Next No_tp

        ' Closing releases file number 20 so a later call can open it again under the same fixed
        ' number.
        FileClose(FNO)

    End Sub
End Module
End Namespace

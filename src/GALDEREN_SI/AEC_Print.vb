' Builds print output for a calculation run. AEC_Print_Data moves to the working folder and loads
' the run's date, time and file name from TIMEDATE, then writes a list file and either the KYOK or
' the GENK file set, chosen by Sw_Sekkei, before producing the PDT page files. Read_TIME must run
' before prt_date, because prt_date formats the module fields f_dt, f_tm and PRT_FNAME that
' Read_TIME fills. mkp_Sgn walks Dmg_Data.txt group by group, stores each group's member count in
' Clj.n_dmg and writes a DMG and a DMN page file for every group with members. It refills the
' module arrays cj, Mm and MD per record for the list routines it calls.
Imports AS_MSGBOX
Imports GALDEREN_SI.GARDENIA_CheckList
Imports GALDEREN_SI.AEC_PFM_list
Imports GALDEREN_SI.GARDENIA_PZK_mk
Imports GALDEREN_SI.Cal_Frame
Imports GALDEREN_SI.Cal_parameter
Imports GALDEREN_SI.HRG_SS
Imports GALDEREN_SI.Include
Imports GALDEREN_SI.StrTool

Namespace GALDEREN_SI
Partial Module AEC_Print

    ''' <summary>
    ''' Set by Read_TIME from the fourth line of TIMEDATE.
    ''' </summary>
    Private PRT_FPATH As String
    ''' <summary>
    ''' Set by Read_TIME from the third line of TIMEDATE and printed after the time stamp by
    ''' prt_date.
    ''' </summary>
    Private PRT_FNAME As String

    ''' <summary>
    ''' Three two-digit date fields and three two-digit time fields parsed by Read_TIME.
    ''' </summary>
    Private f_dt(2) As Integer, f_tm(2) As Integer

    ''' <summary>
    ''' cj and Mm are replaced on every Sgn_data record, and MD on every Dmn_data record, before the
    ''' matching list routine is called.
    ''' </summary>
    Private cj() As Joint_Data
    Private Mm() As Member_Data
    Public MD() As Member_Data
    Private KMj() As String
    Public Pkd() As JBP_Array

    '********************************************************
    '   印刷用データ作成
    '********************************************************
    Public Sub AEC_Print_Data()

        ' Read_TIME opens and closes this same number 10 before the list file below is opened on
        ' it.
        Dim fp As Integer = 10

        'カレントドライブ・フォルダの変更
        ChDrive(GALDEREN_PATH)
        ' Relative file names below, including TIMEDATE and every output file, resolve against
        ' GALDEREN_PATH after this change.
        ChDir(GALDEREN_PATH)
        ' Must come before any writer that calls prt_date, since the time stamp fields are empty
        ' until this runs.
        Read_TIME()
        Call Read_B_Scl_Data()
        FileOpen(fp, "PFM_LIST.PFA", OpenMode.Output)

        Call make_BLANK_pfm(fp)
        Call make_Hr_DmnSgn_pfm(fp)
        Call make_Hr_ek_Bpd_pfm(fp)
        Call make_SKJ_pfm(fp)

        FileClose(fp)

        ' Zero selects the KYOK outputs; any other value selects the GENK outputs and is also
        ' passed to make_Genk_sg_pfm.
        If GALDEREN_Chk.khn.Sw_Sekkei = 0 Then
            FileOpen(fp, "PFM_KYOK.PFA", OpenMode.Output)

            Call make_Kyok_pfm(fp)
            Call make_Kyoy_Rslt_pfm(fp)

            FileClose(fp)
            '*** pzk  ***
            FileOpen(fp, "PZK_KYOK.PZA", OpenMode.Output)

            Call make_Kyoy_dt_pzk(fp)

            FileClose(fp)
        Else
            '*** pfm   ***
            FileOpen(fp, "PFM_GENK.PFA", OpenMode.Output)

            Call make_Genk_eg_pfm(fp)
            Call make_Genk_sg_pfm(fp, GALDEREN_Chk.khn.Sw_Sekkei)
            Call make_Genk_hg_pfm(fp)
            Call make_Genk_Rslt_pfm(fp)

            FileClose(fp)
            '*** pzk  ***
            FileOpen(fp, "PZK_GENK.PZA", OpenMode.Output)

            Call make_Genk_eg_pzk(fp)
            Call make_Genk_sg_pzk(fp)
            Call make_Genk_hg_pzk(fp)

            FileClose(fp)
        End If

        '"***  PDT  ***"
        Call mkp_CheckList(GALDEREN_Chk)
        ' The PDT files are written in both branches; only the last calls depend on Sw_Sekkei.
        Call mkp_SKJ(GALDEREN_Chk)
        Call mkp_Sgn(GALDEREN_Chk.Clj)
        Call mkp_Skd(GALDEREN_Chk)

        If GALDEREN_Chk.khn.Sw_Sekkei = 0 Then
            Call mkp_Kyok(GALDEREN_Chk)
            Call mkp_Rslt_Kyok()
        Else
            Call mkp_HRG(GALDEREN_Chk)
            Call mkp_Genk(GALDEREN_Chk.Clj.sw_Genk, GALDEREN_Chk)
            Call mkp_Rslt_Genk(GALDEREN_Chk.Clj.sw_Genk, GALDEREN_Chk)
        End If
    End Sub
    '********************************************************
    '       TIMEデータ選択
    '********************************************************
    Public Sub Read_TIME()

        Dim buf As String
        Dim fp As Integer, i As Integer

        fp = 10
        FileOpen(fp, "TIMEDATE", OpenMode.Input)
        '---日付---
        buf = LineInput(fp)
        For i = 0 To 2
            ' Fields are two characters at positions 1, 4 and 7, so a line "24/05/13" yields 24, 5
            ' and 13.
            f_dt(i) = Val(Mid(buf, 1 + i * 3, 2))
        Next i

        buf = LineInput(fp)
        For i = 0 To 2
            f_tm(i) = Val(Mid(buf, 1 + i * 3, 2))
        Next i

        ' The third and fourth lines are taken whole, without trimming or checks.
        PRT_FNAME = LineInput(fp)
        PRT_FPATH = LineInput(fp)

        FileClose(fp)

    End Sub
    '********************************************************
    '       印刷時間表示　データ作成
    '********************************************************
    Public Sub prt_date(ByVal fp As Integer)

        Dim buf As String

        ' Six numeric fields, each formatted by ValToStr with "#0" and width 4, are followed by
        ' eight spaces and the file name, all on one line.
        buf = ValToStr(f_dt(0), "#0", 4) & ValToStr(f_dt(1), "#0", 4) & ValToStr(f_dt(2), "#0", 4) &
              ValToStr(f_tm(0), "#0", 4) & ValToStr(f_tm(1), "#0", 4) & ValToStr(f_tm(2), "#0", 4) &
                            "        " & PRT_FNAME

        PrintLine(fp, buf)
    End Sub
    '********************************************************
    '   印刷用断面諸元作成
    '********************************************************
    Private Sub mkp_Sgn(ByVal Clj As CalJokenData)

        Dim k As Integer, i As Integer, j As Integer
        Dim M1 As Integer, M2 As Integer, M3 As Integer, M4 As Integer
        Dim kn As Integer, kn_max As Integer
        Dim dmg_no As Integer, sgn_cnt As Integer, dmn_cnt As Integer
        Dim Dt As String, buf As String, bf() As String, cnm As String
        Dim tkk As Double, sn As Integer
        Dim sk As Double, tk As Double, tno As Integer

        M1 = 10
        M2 = 20
        M3 = 30
        ' Starting at -1 makes the first KNTP header group number 0.
        kn = -1

        'カレントドライブ・フォルダの変更
        ChDrive(GALDEREN_PATH)
        ChDir(GALDEREN_PATH)
        dmg_no = 0
        Try

            ' The input is read from GALDEREN_CPATH, while the PDT files are created in the
            ' current folder GALDEREN_PATH.
            FileOpen(M1, GALDEREN_CPATH & "Dmg_Data.txt", OpenMode.Input)
            While (Not EOF(M1))
                buf = LineInput(M1)

                ' Only KNTP lines start a group; other lines at this level are skipped. Every
                ' header advances kn, even one with zero members, so file numbers follow header
                ' order.
                If buf = "KNTP" Then
                    sgn_cnt = 0
                    dmn_cnt = 0
                    kn = kn + 1
                    buf = LineInput(M1)
                    bf = buf.Split(",")
                    ' The first field is the group's member count and the third field is the title
                    ' used on the page headers.
                    kn_max = Val(bf(0))
                    '計算用の集計部材数
                    If dmg_no < Clj.n_dmg.Length Then
                        Clj.n_dmg(dmg_no) = kn_max
                        dmg_no = dmg_no + 1
                    End If

                    If kn_max <> 0 Then
                        ' Group 0 gives GALDEREN_00DMG.PDT and group 12 gives GALDEREN_012DMG.PDT.
                        Dt = "GALDEREN_0" & kn & "DMG.PDT"
                        FileOpen(M2, Dt, OpenMode.Output)
                        ' Both page files start with a title line, then the time stamp line from
                        ' prt_date, then header directives.
                        buf = "断面諸元－" & bf(2)
                        PrintLine(M2, buf)
                        Call prt_date(M2)
                        buf = "$M0 " & bf(2)
                        PrintLine(M2, buf)
                        buf = "$1  BLANK01.PFM"
                        PrintLine(M2, buf)
                        buf = "$M1 各種諸元"
                        PrintLine(M2, buf)
                        buf = "$0  BLANK01.PFM"
                        PrintLine(M2, buf)

                        ' This is the section-force counterpart of the DMG file, numbered the same
                        ' way.
                        Dt = "GALDEREN_0" & kn & "DMN.PDT"
                        FileOpen(M3, Dt, OpenMode.Output)
                        buf = "断面力　－" & bf(2)
                        PrintLine(M3, buf)
                        Call prt_date(M3)
                        buf = "$M1 上部工　断面力"
                        PrintLine(M3, buf)
                        buf = "$0  BLANK01.PFM"
                        PrintLine(M3, buf)

                        For i = 0 To kn_max - 1
                            ' Each member is read as two tagged records. A record with any other
                            ' tag consumes only its header line.
                            For j = 0 To 1
                                buf = LineInput(M1)
                                bf = buf.Split(",")
                                If bf(0) = "Sgn_data" Then
                                    buf = LineInput(M1)
                                    bf = buf.Split(",")
                                    cnm = bf(2)
                                    ' A header with only three fields gets the defaults tkk 1, tno
                                    ' 0, sk 0 and tk 0.
                                    If bf.Length > 3 Then
                                        ' tkk keeps its last value across records and groups, so
                                        ' each Dmn_data record uses the factor of the most recent
                                        ' Sgn_data record.
                                        tkk = Val(bf(3))
                                        tno = Val(bf(4))
                                        sk = Val(bf(5))
                                        tk = Val(bf(6))
                                    Else
                                        tkk = 1
                                        tno = 0
                                        sk = 0
                                        tk = 0
                                    End If

                                    buf = LineInput(M1)
                                    bf = buf.Split(",")
                                    M4 = Val(bf(0))
                                    ' After a count line come that many joint lines; a count of 0
                                    ' gives an empty array and no lines are read.
                                    ReDim cj(M4 - 1)

                                    For k = 0 To M4 - 1
                                        Call cj(k).Init()
                                        buf = LineInput(M1)
                                        bf = buf.Split(",")
                                        cj(k).X = Val(bf(0))
                                        cj(k).Y = Val(bf(1))
                                        cj(k).Jnt = Val(bf(2))
                                        cj(k).Pkk = Val(bf(3))
                                        cj(k).Mkk = Val(bf(4))
                                        cj(k).kh(0) = Val(bf(5))
                                    Next k

                                    buf = LineInput(M1)
                                    bf = buf.Split(",")
                                    M4 = Val(bf(0))
                                    ' Member lines give the start and end joint numbers followed
                                    ' by Qi and Qj.
                                    ReDim Mm(M4 - 1)
                                    For k = 0 To M4 - 1
                                        Call Mm(k).Init()
                                        buf = LineInput(M1)
                                        bf = buf.Split(",")
                                        Mm(k).sp = Val(bf(0))
                                        Mm(k).ep = Val(bf(1))
                                        Mm(k).Qi = Val(bf(2))
                                        Mm(k).Qj = Val(bf(3))
                                    Next k

                                    ' The line after the member block is consumed without use so
                                    ' that reading stays aligned on the next record.
                                    buf = LineInput(M1)
                                    '*** SGN_LIST.PFA印刷 2002.4.29
                                    Call mkp_Sgn_list(M2, sgn_cnt, cnm, 0, 2, kn, i, tno, tk, sk)

                                ElseIf bf(0) = "Dmn_data" Then

                                    buf = LineInput(M1)
                                    bf = buf.Split(",")
                                    cnm = bf(2)

                                    buf = LineInput(M1)
                                    bf = buf.Split(",")
                                    M4 = Val(bf(0))
                                    ReDim MD(M4 - 1)
                                    For k = 0 To M4 - 1
                                        Call MD(k).Init()
                                        ' Each MD element spans two lines: the first fills Fx(0),
                                        ' Fx(1) and stp(0), the second fills Fx(2), Fx(3) and
                                        ' stp(1). Lng comes from the first field of the second
                                        ' line.
                                        For sn = 0 To 1
                                            buf = LineInput(M1)
                                            bf = buf.Split(",")
                                            MD(k).Fx(0 + sn * 2) = Val(bf(1))
                                            MD(k).Fx(1 + sn * 2) = Val(bf(2))
                                            MD(k).stp(sn) = Val(bf(3))
                                        Next sn
                                        MD(k).Lng = Val(bf(0))

                                    Next k
                                    MD(0).sp = 0
                                    MD(0).ep = 0
                                    ' A segment whose start matches the previous segment's end
                                    ' within 0.0001 in both coordinates reuses that point number;
                                    ' otherwise the number goes up by one. For example,
                                    ' (0,0)-(5,0) followed by (5,0)-(10,0) keeps 0, while a
                                    ' following (6,0)-(10,0) gets 1.
                                    For k = 1 To M4 - 1
                                        If ((System.Math.Abs(MD(k).Fx(0) - MD(k - 1).Fx(2)) < 0.0001) And
                                            (Math.Abs(MD(k).Fx(1) - MD(k - 1).Fx(3)) < 0.0001)) Then
                                            MD(k).sp = MD(k - 1).ep
                                            MD(k).ep = MD(k - 1).ep
                                        Else
                                            MD(k).sp = MD(k - 1).ep + 1
                                            MD(k).ep = MD(k - 1).ep + 1
                                        End If
                                    Next k

                                    ' The record's trailing line is consumed here as well,
                                    ' matching the Sgn_data layout.
                                    buf = LineInput(M1)
                                    '*** DMN_LIST.PFA印刷　2002.5.14
                                    Call mkp_Dmn_list(M3, kn, i, dmn_cnt, cnm, 0, 2, tkk, Clj)
                                End If
                            Next j
                        Next i

                        ' Both group files close only after all members are read, so the next
                        ' group can reopen numbers 20 and 30.
                        FileClose(M2)
                        FileClose(M3)
                    End If
                End If

            End While
            FileClose(M1)

        Catch ex As Exception
            ' Any failure while reading or writing, not only a missing input file, shows this
            ' message; all three file numbers are then closed.
            AS_MSG_BOX.AS_MSG("DMGファイルが見つかりません", vbOKOnly, "エラー", Nothing)
            FileClose(M1)
            FileClose(M2)
            FileClose(M3)
        End Try
    End Sub

End Module
End Namespace

' Writes fixed-name .PDT text files that lay out a structural check report: a list of calculation
' results, the check conditions and a rebar layout block. Each line is a "$" tag line, a .PFM form
' name, or a two-digit code followed by a value. mkp_Rslt_Kyok reads the shared Pkd array,
' Cal_Hari.ktp_n and TKK. mkp_Rslt_Kyok and mkp_SKJ each open their own file number, write
' everything in order and close it. mkp_TKK_Data instead writes to a file number the caller
' already has open.
Option Strict Off
Option Explicit On

Imports System.Math
Imports ESA_Class.MATH_CLASS

Namespace GALDEREN_SI
Partial Module AEC_Print

    ''' <summary>
    ''' Holds one member's JBP_Data sections with their switches. mkp_Rslt_Kyok reads only sw_N,
    ''' sw_M, DName and jbp from it.
    ''' </summary>
    Public Structure JBP_Array
        Dim jbp() As Cal_Hari.JBP_Data
        Dim sw_N As Integer 'N制限
        Dim sw_M As Integer 'M制限
        Dim sw_Nhr As Integer '平桁制御
        Dim Knt() As Integer

        Dim DName As String
        Dim DHrName As String

        ''' <summary>
        ''' Resets only the three switches and leaves jbp, Knt and the names as they are. With sw_N
        ''' and sw_M both zero, mkp_Rslt_Kyok skips the entry.
        ''' </summary>
        Sub Init()
            sw_N = 0
            sw_M = 0
            sw_Nhr = 0
        End Sub
    End Structure

    '=========================================================
    '   計算結果一覧
    '=========================================================
    Private Sub mkp_Rslt_Kyok()

        Const BUF_LINE As Integer = 200
        Dim rno As Integer
        Dim buf As String
        Dim i, ii, nn, nk, kk As Integer

        ' FileOpen raises an error if number 20 is already open, so any earlier use of it must be
        ' closed first.
        rno = 20
        ' Unit 20 is used only here. Output mode replaces any earlier GALDEREN_RST.PDT.
        FileOpen(rno, "GALDEREN_RSLT.PDT", OpenMode.Output)
        '表題ー＞計算結果一覧
        buf = Format$("計算結果一覧")
        PrintLine(rno, buf)
        prt_date(rno)
        '$M0 計算結果一覧
        buf = Format$("$M0 計算結果一覧")
        PrintLine(rno, buf)
        '$1  BLANK01
        buf = Format$("$1  BLANK01.PFM")
        PrintLine(rno, buf)
        ' kk counts the entries printed so far, so only the first printed entry gets the "$0
        ' BLANK01" line and later ones get "$1".
        kk = -1
        '------------------------------------
        For i = 0 To 3
            ' The entry is printed when the sum is nonzero, so one switch set to 1 is enough, but
            ' values of 1 and -1 would cancel out.
            If Pkd(i).sw_N + Pkd(i).sw_M <> 0 Then
                kk = kk + 1
                buf = Format$("$M1 " & Pkd(i).DName)
                PrintLine(rno, buf)
                If kk = 0 Then
                    buf = Format$("$0  BLANK01.PFM")
                    PrintLine(rno, buf)
                Else
                    buf = Format$("$1  BLANK01.PFM")
                    PrintLine(rno, buf)
                End If
                '
                For ii = 0 To Pkd(i).jbp.Length - 1
                    buf = Format$("$R  10")
                    PrintLine(rno, buf)
                    ' The first ktp_n(i) sections are labelled 支点部 and the rest 支間部, and each
                    ' series counts from 1. For example, with ktp_n(i)=2 and five sections, the
                    ' labels are 支点部1, 支点部2, 支間部1, 支間部2, 支間部3.
                    If ii < Cal_Hari.ktp_n(i) Then
                        nn = ii + 1
                        buf = Format$("$N2 支点部" & CStr(nn))
                        PrintLine(rno, buf)
                    Else
                        nn = ii - Cal_Hari.ktp_n(i) + 1
                        buf = Format$("$N2 支間部" & CStr(nn))
                        PrintLine(rno, buf)
                    End If
                    '$0  GALDEREN_RST00.PFM
                    buf = Format$("$0  GALDEREN_RST00.PFM")
                    PrintLine(rno, buf)
                    ' Repeats the same label as field 00 of the RST00 form.
                    If ii < Cal_Hari.ktp_n(i) Then
                        nn = ii + 1
                        buf = Format$("00  支点部" & CStr(nn))
                        PrintLine(rno, buf)
                    Else
                        nn = ii - Cal_Hari.ktp_n(i) + 1
                        buf = Format$("00  支間部" & CStr(nn))
                        PrintLine(rno, buf)
                    End If
                    ' Entries 0 and 2 label their two sides 海側/陸側, and entries 1 and 3 use 上側/下側.
                    If i = 0 Or i = 2 Then
                        '01  海側
                        buf = Format$("01  海    側")
                        PrintLine(rno, buf)
                        '02  陸側
                        buf = Format$("02  陸    側")
                        PrintLine(rno, buf)
                    Else
                        '01  上側
                        buf = Format$("01  上    側")
                        PrintLine(rno, buf)
                        '02  下側
                        buf = Format$("02  下    側")
                        PrintLine(rno, buf)
                    End If
                    '$0  GALDEREN_RST01.PFM
                    buf = Format$("$0  GALDEREN_RST01.PFM")
                    PrintLine(rno, buf)
                    buf = Format$("00  曲げに対する検討")
                    PrintLine(rno, buf)
                    buf = Format$("05  コンクリート")
                    PrintLine(rno, buf)
                    buf = Format$("06  鉄筋")
                    PrintLine(rno, buf)
                    ' For side nn, concrete uses code 10 or 20 and rebar uses 11 or 21. Each value
                    ' line is written twice: once alone, then again with the comparison and the
                    ' allowable value added. A value equal to its allowable prints ≦.
                    For nn = 0 To 1
                        buf = Format$(10 + nn * 10) & "  " & ValToStr(Pkd(i).jbp(ii).m_dSgc(nn), "##0.000", 7)
                        PrintLine(rno, buf)
                        If Pkd(i).jbp(ii).m_dSgc(nn) <= Pkd(i).jbp(ii).m_dSgca(nn) Then
                            buf = buf & " ≦ "
                        Else
                            buf = buf & " ＞ "
                        End If
                        buf = buf & ValToStr(Pkd(i).jbp(ii).m_dSgca(nn), "##0.000", 7)
                        PrintLine(rno, buf)
                        buf = Format$(11 + nn * 10) & "  " & ValToStr(Pkd(i).jbp(ii).m_dSgs(nn), "##0.000", 7)
                        PrintLine(rno, buf)
                        If Pkd(i).jbp(ii).m_dSgs(nn) <= Pkd(i).jbp(ii).m_dSgsa(nn) Then
                            buf = buf & " ≦ "
                        Else
                            buf = buf & " ＞ "
                        End If
                        buf = buf & ValToStr(Pkd(i).jbp(ii).m_dSgsa(nn), "##0.000", 7)
                        PrintLine(rno, buf)
                    Next
                    '$0  GALDEREN_RST02.PFM
                    buf = Format$("$0  GALDEREN_RST02.PFM")
                    PrintLine(rno, buf)
                    buf = Format$("00  せん断に対する検討")
                    PrintLine(rno, buf)
                    ' HTK.Kei only chooses which of the two TKK.m_dTuca allowables to use. That
                    ' allowable comes from the shared TKK, not from the section itself.
                    If Pkd(i).jbp(ii).HTK.Kei = 0 Then
                        nk = 0
                    Else
                        nk = 1
                    End If
                    For nn = 0 To 1
                        ' Like the bending block, this writes the shear value alone under code 10
                        ' or 20, then again with its comparison.
                        buf = Format$(10 + nn * 10) & "  " & ValToStr(Pkd(i).jbp(ii).m_dTul(nn), "##0.000", 7)
                        PrintLine(rno, buf)
                        If Pkd(i).jbp(ii).m_dTul(nn) <= TKK.m_dTuca(nk) Then
                            buf = buf & " ≦ "
                        Else
                            buf = buf & " ＞ "
                        End If
                        buf = buf & ValToStr(TKK.m_dTuca(nk), "##0.000", 7)
                        PrintLine(rno, buf)
                    Next
                    ' BLANK02 ends each section block.
                    buf = Format$("$0  BLANK02.PFM")
                    PrintLine(rno, buf)
                Next
            End If
        Next
        '------------------------------------
        FileClose(rno)
    End Sub

    '===============================================
    '検討条件
    '===============================================
    Private Sub mkp_SKJ(GALDEREN As Include.GALDEREN_data)
        Const BUF_LINE As Integer = 200
        Dim rno As Integer
        Dim buf As String

        ' Uses fixed file number 10. Output mode replaces any earlier GALDEREN_00CKJ.PDT.
        rno = 10
        '出力ファイルを開く
        FileOpen(rno, "GALDEREN_00CKJ.PDT", OpenMode.Output)
        '表題ー＞検討条件
        buf = Format$("検討条件")
        PrintLine(rno, buf)
        prt_date(rno)
        'ＭＪ－＞基本条件
        buf = Format$("$M0 基本条件")
        PrintLine(rno, buf)
        '基本条件－＞$0  BLANK01.PFM
        buf = Format$("$0  BLANK01.PFM")
        PrintLine(rno, buf)
        'ＭＪ－＞形状寸法
        buf = Format$("$M1 形状寸法")
        PrintLine(rno, buf)
        '$0  GALDEREN_SKJ01.PFM
        buf = Format$("$0  GALDEREN_SKJ01.PFM")
        PrintLine(rno, buf)
        'ＭＪ－＞形状寸法
        'ここから形状寸法へ
        Select Case GALDEREN.khn.sww
            '形状寸法－＞00
            Case 0
                '  任意構造物
                buf = Format$("00  任意構造物")
            Case 1
                '  自立矢板・控え矢板－前面矢板
                buf = Format$("00  自立矢板・控え矢板－前面矢板")
            Case 2
                '  控え矢板－控え工（鋼矢板・鋼管矢板）
                buf = Format$("00  控え矢板－控え工（鋼矢板・鋼管矢板）")
            Case 3
                '  控え矢板－控え工（鋼管杭）
                buf = Format$("00  控え矢板－控え工（鋼管杭）")
            Case 4
                '  棚式
                buf = Format$("00  棚式")
            Case 5
                '  カーテン式・自立式（鋼管杭）
                buf = Format$("00  カーテン式・自立式（鋼管杭）")
            Case 6
                '自立式（鋼矢板・鋼管矢板）
                buf = Format$("00  自立式（鋼矢板・鋼管矢板）")
        End Select
        ' If sww is outside 0 to 6, no Case matches, so buf still holds the SKJ01 form line and
        ' that line is written a second time.
        PrintLine(rno, buf)
        '01  上部工上面高
        buf = Format$("01  " & ValToStr(GALDEREN.khn.Jobu_Up_z, "0.000", 8))
        PrintLine(rno, buf)
        '02  上部工高
        buf = Format$("02  " & ValToStr(GALDEREN.khn.Jobu_Up_h, "0.000", 8))
        PrintLine(rno, buf)
        '03  基礎長
        buf = Format$("03  " & ValToStr(GALDEREN.khn.Jobu_Dw, "0.000", 8))
        PrintLine(rno, buf)
        '04  仮締切り高さ
        buf = Format$("04  " & ValToStr(GALDEREN.khn.K_TopPos, "0.000", 8))
        PrintLine(rno, buf)
        '検討条件図－＞$N1 検討条件図
        buf = Format$("$N1 検討条件図")
        PrintLine(rno, buf)

        ' mkp_zmn_k gets the open file number, so it must run before FileClose.
        mkp_zmn_k(rno, GALDEREN)

        FileClose(rno)
    End Sub

    '==============================================================
    '
    '   鉄筋計算データをＰＲＴファイルに出力
    '
    '   2003/04/07  追加
    '==============================================================
    Private Sub mkp_TKK_Data(ByVal fp As Integer, ByVal jbp As Cal_Hari.JBP_Data, ByVal psw As Integer)
        ' Writes the rebar layout into file fp, which the caller must have open. This method
        ' neither opens nor closes it. A psw of 0 prints bar spacing, and any other value prints
        ' bar counts.
        Dim buf As String
        Dim i, j As Integer
        '---------------------------------------------
        '　配筋
        '---------------------------------------------
        Select Case (psw)
            Case 0
                '間隔タイプ
                buf = Format$("00  配筋 (鉄筋径と間隔)")
                PrintLine(fp, buf)
                For i = 0 To 1
                    ' Row i=0 uses code 10 and row i=1 uses code 30.
                    buf = Format$(10 + i * 20) & "  "
                    ' A zero second diameter means one bar size, such as "D22". Otherwise both
                    ' sizes are printed, as in "D22,D19".
                    If jbp.m_dke(i, 1) = 0.0# Then
                        buf = buf + "D" & ValToStr(jbp.m_dke(i, 0), "#0", 2)
                    Else
                        buf = buf + "D" & ValToStr(jbp.m_dke(i, 0), "#0", 2) & ",D" & ValToStr(jbp.m_dke(i, 1), "#0", 2)
                    End If
                    ' Pads the line with spaces to 10 characters. For example, "10  D22" has 7
                    ' characters, so the loop runs for j from 0 to 2 and adds 3 spaces. A line of
                    ' 10 or more characters gets no padding.
                    For j = 0 To 9 - buf.Length
                        buf = buf + " "
                    Next
                    ' Pich is printed with no decimals at width 5, followed by "mm".
                    buf = buf & ValToStr(jbp.Pich(i), "###0", 5) & " mm"
                    PrintLine(fp, buf)
                Next
            Case Else
                '本数タイプ
                buf = Format$("00  配筋 (鉄筋径と本数)")
                PrintLine(fp, buf)
                For i = 0 To 1
                    buf = Format$(10 + i * 20) & "  "
                    If jbp.m_dke(i, 1) = 0.0# Then
                        buf = buf + "D" & ValToStr(jbp.m_dke(i, 0), "#0", 2)
                    Else
                        buf = buf + "D" & ValToStr(jbp.m_dke(i, 0), "#0", 2) & ",D" & ValToStr(jbp.m_dke(i, 1), "#0", 2)
                    End If
                    For j = 0 To 9 - buf.Length
                        buf = buf + " "
                    Next
                    ' With one bar size, only the count is printed.
                    If jbp.m_dke(i, 1) = 0.0# Then
                        buf = buf & ValToStr(jbp.TKHn(i), "#0", 2) & " 本"
                    Else
                        ' With two sizes, the count is printed, then the count minus one in
                        ' parentheses. For example, TKHn=8 shows 8 and then 7.
                        buf = buf & ValToStr(jbp.TKHn(i), "#0", 2) & " 本 (" & ValToStr(jbp.TKHn(i) - 1, "#0", 2) & " 本)"
                    End If
                    PrintLine(fp, buf)
                Next
        End Select

    End Sub

End Module
End Namespace

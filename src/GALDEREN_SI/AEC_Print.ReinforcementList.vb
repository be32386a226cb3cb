' Writes one reinforcement-list section to print file fp: a heading, a form line and a label, then
' the H or V list chosen by sw.
Option Strict Off
Option Explicit On
Imports System.Math

Namespace GALDEREN_SI
Partial Module AEC_Print
    '４．配筋リスト処理
    Private Sub mkp_Hr_bp_list(jbp As Cal_Hari.JBP_Data, Knt() As Integer, n As Integer, sw As Integer,
                            GALDEREN As Include.GALDEREN_data, fp As Integer, sww As Integer)
        Dim wkStr1 As String
        Dim wkStr2 As String = ""
        Dim mn As Integer

        ' Indices below ktp_n(sw) are support sections numbered from 1, and the rest are span
        ' sections renumbered from 1, e.g. ktp_n(sw)=3 and n=4 gives 支間部2 with mn=2.
        If (n < Cal_Hari.ktp_n(sw)) Then
            wkStr1 = "$N3 支点部" & (n + 1)
            PrintLine(fp, wkStr1)
            wkStr2 = "00  支点部" & (n + 1)
            mn = n + 1
        ElseIf (n >= Cal_Hari.ktp_n(sw)) Then
            wkStr1 = "$N3 支間部" & (n - Cal_Hari.ktp_n(sw) + 1)
            PrintLine(fp, wkStr1)
            wkStr2 = "00  支間部" & (n - Cal_Hari.ktp_n(sw) + 1)
            mn = n - Cal_Hari.ktp_n(sw) + 1
        End If

        ' Only the first section (n=0) gets the $0 form line; later sections get $1.
        If (n = 0) Then         '端点
            wkStr1 = "$0  BLANK02.PFM"
            PrintLine(fp, wkStr1)
        Else
            wkStr1 = "$1  BLANK02.PFM"
            PrintLine(fp, wkStr1)
        End If


        PrintLine(fp, wkStr2)

        ' An sw outside 0 to 3 writes the headings but no list.
        Select Case sw
            Case 0, 2
                mkp_Hr_bp_list_H(jbp, Knt, mn, GALDEREN, fp, sww)
            Case 1, 3
                mkp_Hr_bp_list_V(jbp, Knt, mn, GALDEREN, fp, sww)
        End Select

    End Sub

End Module
End Namespace

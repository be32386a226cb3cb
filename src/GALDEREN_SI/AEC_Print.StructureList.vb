' Writes one structure-list section of an SGN print file to file number wfp, built from the
' module-level node array cj and member array Mm. Nothing is written unless some node or member
' carries a load above 0.0001 in magnitude. The section always runs in the same order: rank
' header, page control, node coordinates, joint conditions, members, optional section constants,
' load tables, then a closing line from GARDENIA_PZK_mk.mkp_zmn_Kju_jbk. Most records are a "$0"
' line naming a .PFM layout, followed by lines tagged with two-digit field numbers.
Option Strict Off
Option Explicit On
Imports AS_MSGBOX.MSG_Utility
Namespace GALDEREN_SI
Partial Module AEC_Print

    ''' <summary>
    ''' mnsw picks the $M or $N header prefix, and kso and vk follow it; sw picks the force label
    ''' and, with pw, is passed to the closing call; swe decides whether Ec and Ic are printed.
    ''' </summary>
    Private Sub mkp_Sgn_list(ByVal wfp As Integer,
                             ByRef q As Integer, ByVal vk As String,
                             ByVal mnsw As Integer, ByVal kso As Integer, ByVal sw As Integer, ByVal pw As Integer,
                             ByVal swe As Integer, ByVal Ec As Double, ByVal Ic As Double)
        'SGN印刷ファイル作成(構造リスト)
        Dim ln As String
        Dim i, j, mx As Integer
        ' j and mx count loaded nodes and loaded members; they drive both the early exit and which
        ' load tables appear, so these 0.0001 tests must match the ones in the print loops.
        j = 0
        For i = 0 To cj.Length - 1
            If Math.Abs(cj(i).Pkk) > 0.0001 Or Math.Abs(cj(i).Mkk) > 0.0001 Then
                j += 1 '荷重ありの節点計上
            End If
        Next
        mx = 0
        For i = 0 To Mm.Length - 1
            If Math.Abs(Mm(i).Qi) > 0.0001 Or Math.Abs(Mm(i).Qj) > 0.0001 Then
                mx += 1 '荷重ありの部材計上
            End If
        Next
        If j = 0 And mx = 0 Then Exit Sub
        If mnsw = 0 Then
            ln = "$M"
        Else
            ln = "$N"
        End If
        ln = ln & kso & " " & vk
        PrintLine(wfp, ln)                  'ランク名Mm-sf0...
        ' q is shared with the caller by reference: only a call that sees 0 writes the $0 BLANK01
        ' form and raises q, so every later call writes the $1 form instead.
        If q = 0 Then                      '改ページ1
            ln = "$0  BLANK01.PFM"
            PrintLine(wfp, ln)
            q += 1
        Else
            ln = "$1  BLANK01.PFM"            '自動改ページのため改ページしない
            PrintLine(wfp, ln)
        End If
        ln = "$0  BLANK02.PFM"             '説明-&-
        PrintLine(wfp, ln)
        ln = "00  節点諸元"                  '節点諸元
        PrintLine(wfp, ln)
        ln = "$0  GALDEREN_SGN01.PFM"
        PrintLine(wfp, ln)

        ' Each SGN02 record holds two nodes, in fields 00-02 and 03-05, and the loop advances i
        ' itself for the second node. With 3 nodes, the pass at i=0 prints nodes 1 and 2 and
        ' leaves i at 1; Next moves i to 2, and node 3 fills only the first half.
        For i = 0 To cj.Length - 1
            ln = "$0  GALDEREN_SGN02.PFM"
            PrintLine(wfp, ln)
            ' The width is the digit count of the number itself, so no padding is added.
            ln = "00  " & StrTool.ValToStr(i + 1, "#0", Len(CStr(i + 1)))
            PrintLine(wfp, ln)
            ln = "01  " & StrTool.ValToStr(cj(i).X, "##0.000", 7)
            PrintLine(wfp, ln)
            ln = "02  " & StrTool.ValToStr(cj(i).Y, "##0.000", 7)
            PrintLine(wfp, ln)
            If i < cj.Length - 1 Then
                i += 1
                ln = "03  " & StrTool.ValToStr(i + 1, "#0", Len(CStr(i + 1)))
                PrintLine(wfp, ln)
                ln = "04  " & StrTool.ValToStr(cj(i).X, "##0.000", 7)
                PrintLine(wfp, ln)
                ln = "05  " & StrTool.ValToStr(cj(i).Y, "##0.000", 7)
                PrintLine(wfp, ln)
            End If
        Next
        ln = "$0  BLANK02.PFM"             '説明-&-
        PrintLine(wfp, ln)
        ln = "$0  BLANK02.PFM"             '説明-&-
        PrintLine(wfp, ln)
        ln = "00  結合諸元"
        PrintLine(wfp, ln)
        ln = "$0  GALDEREN_SGN03.PFM"
        PrintLine(wfp, ln)

        For i = 0 To cj.Length - 1
            ' Nodes with Jnt 2 get no row; 0 prints as fixed, 1 as pin, and any other value as a
            ' spring showing kh(0) in kN/m.
            If cj(i).Jnt <> 2 Then
                ln = "$0  GALDEREN_SGN04.PFM"
                PrintLine(wfp, ln)
                ln = "00  " & StrTool.ValToStr(i + 1, "##0", Len(CStr(i + 1)))
                PrintLine(wfp, ln)
                If cj(i).Jnt = 0 Then
                    ln = "01  固定"
                ElseIf cj(i).Jnt = 1 Then
                    ln = "01  ピン"
                Else
                    ln = "01  ばね(K$Sv$Z=" & StrTool.ValtoSSu(cj(i).kh(0)) & "(kN/m))"
                End If
                PrintLine(wfp, ln)
            End If
        Next
        ln = "$0  BLANK02.PFM"             '説明-&-
        PrintLine(wfp, ln)
        ln = "$0  BLANK02.PFM"             '説明-&-
        PrintLine(wfp, ln)
        ln = "00  部材諸元"
        PrintLine(wfp, ln)
        ln = "$0  GALDEREN_SGN05.PFM"
        PrintLine(wfp, ln)

        For i = 0 To Mm.Length - 1
            ln = "$0  GALDEREN_SGN06.PFM"
            PrintLine(wfp, ln)
            ln = "01  " & CStr(i + 1)
            PrintLine(wfp, ln)
            ' sp and ep are zero-based node indices, printed one-based so they match the node
            ' numbers listed above.
            ln = "02  " & CStr(Mm(i).sp + 1)
            PrintLine(wfp, ln)
            ln = "03  " & CStr(Mm(i).ep + 1)
            PrintLine(wfp, ln)
        Next
        ' With swe 0 only a blank record follows; otherwise a BLANK04 record carries Ec and Ic,
        ' formatted by StrTool.ValtoSSu.
        If swe = 0 Then
            ln = "$0  BLANK02.PFM"             '説明-&-
            PrintLine(wfp, ln)
        Else
            ln = "$0  BLANK04.PFM"             '説明-&-
            PrintLine(wfp, ln)
            ln = "00        ヤング係数         : " & StrTool.ValtoSSu(Ec) & "(kN/m$U2$Z)"
            PrintLine(wfp, ln)
            ln = "01        断面二次モーメント : " & StrTool.ValtoSSu(Ic) & "(m$U4$Z)"
            PrintLine(wfp, ln)
        End If
        If j <> 0 Or mx <> 0 Then
            ln = "$0  BLANK02.PFM"             '説明-&-
            PrintLine(wfp, ln)
            ln = "00  荷重リスト"
            PrintLine(wfp, ln)
        Else
            GoTo AA_
        End If
        If j <> 0 Then                        '節点荷重ありの場合
            ln = "$0  BLANK02.PFM"             '説明-&-
            PrintLine(wfp, ln)
            ln = "00  集中荷重"
            PrintLine(wfp, ln)
            ln = "$0  GALDEREN_SGN07.PFM"
            PrintLine(wfp, ln)
            ln = "01  節点"
            PrintLine(wfp, ln)
            ln = "05  番号"
            PrintLine(wfp, ln)
            ' sw 0 or 2 labels the node forces as horizontal and any other value as vertical; the
            ' Pkk column is printed the same way in both cases.
            If sw = 0 Or sw = 2 Then '荷重外力
                ln = "02  水平力"
                PrintLine(wfp, ln)
            Else
                ln = "02  鉛直力"
                PrintLine(wfp, ln)
            End If
            ln = "03  モーメント"
            PrintLine(wfp, ln)

            ln = "06  (kN)"
            PrintLine(wfp, ln)
            ln = "07  (kN・m)"
            PrintLine(wfp, ln)
            ' Rows keep the array position plus one, so unloaded nodes that are skipped leave gaps
            ' in the numbering.
            For i = 0 To cj.Length - 1
                If Math.Abs(cj(i).Pkk) > 0.0001 Or Math.Abs(cj(i).Mkk) > 0.0001 Then
                    ln = "$0  GALDEREN_SGN08.PFM"
                    PrintLine(wfp, ln)
                    ln = "00  " & CStr(i + 1)
                    PrintLine(wfp, ln)
                    ln = "01  " & StrTool.ValToStr(cj(i).Pkk, "##0.000", 7)
                    PrintLine(wfp, ln)
                    ln = "02  " & StrTool.ValToStr(cj(i).Mkk, "##0.000", 7)
                    PrintLine(wfp, ln)

                End If
            Next
            ln = "$0  BLANK02.PFM"             '説明-&-
            PrintLine(wfp, ln)
        End If
        If mx <> 0 Then                   '等変分布荷重ありの場合
            ln = "$0  BLANK02.PFM"             '説明-&-
            PrintLine(wfp, ln)
            ln = "00  等変分布荷重"
            PrintLine(wfp, ln)
            ln = "$0  GALDEREN_SGN07.PFM"
            PrintLine(wfp, ln)
            ln = "01  部材"
            PrintLine(wfp, ln)
            ln = "05  番号"
            PrintLine(wfp, ln)
            ln = "02  i端側荷重"
            PrintLine(wfp, ln)
            ln = "03  j端側荷重"
            PrintLine(wfp, ln)
            ln = "06  (kN/m$U2$Z)"
            PrintLine(wfp, ln)
            ln = "07  (kN/m$U2$Z)"
            PrintLine(wfp, ln)
            ' This uses the same filter as the mx count, and the two columns are the i-end and
            ' j-end intensities Qi and Qj.
            For i = 0 To Mm.Length - 1
                If Math.Abs(Mm(i).Qi) > 0.0001 Or Math.Abs(Mm(i).Qj) > 0.0001 Then
                    ln = "$0  GALDEREN_SGN08.PFM"
                    PrintLine(wfp, ln)
                    ln = "00  " & CStr(i + 1)
                    PrintLine(wfp, ln)
                    ln = "01  " & StrTool.ValToStr(Mm(i).Qi, "##0.000", 7)
                    PrintLine(wfp, ln)
                    ln = "02  " & StrTool.ValToStr(Mm(i).Qj, "##0.000", 7)
                    PrintLine(wfp, ln)

                End If
            Next
        End If
        ln = "$0  BLANK02.PFM"             '説明-&-
        PrintLine(wfp, ln)
AA_:
        ln = "$0  BLANK01.PFM"
        PrintLine(wfp, ln)
        ' The closing record is a fixed run of spaces followed by the string returned from
        ' mkp_zmn_Kju_jbk, which is given sw, pw, Include.GALDEREN_Chk.khn and both arrays.
        ln = "$0                  " & GARDENIA_PZK_mk.mkp_zmn_Kju_jbk(sw, pw, Include.GALDEREN_Chk.khn, cj, Mm)
        PrintLine(wfp, ln)
    End Sub

End Module
End Namespace

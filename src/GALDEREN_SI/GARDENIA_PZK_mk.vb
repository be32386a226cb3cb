' Writes section-force diagram data into .PZK text files as "L" lines holding two integer point
' pairs and a style code. The private routine splits the shared MD array into runs of entries with
' equal sp. It plots each run as a polyline of scaled force against scaled Lng, measured downward
' from the origin (500, 5050), and links consecutive runs with a connecting segment. The public
' function picks a span from KihonData by direction m and opens file number 50 under a name built
' from m and n. It writes a two-line header, passes the open file to a horizontal or vertical
' routine, and returns the name, or an empty string on failure.
Option Strict Off
Option Explicit On
Imports System.Math
Namespace GALDEREN_SI
Partial Module GARDENIA_PZK_mk

    Private Sub mkp_zmn_line_jdmn_C(ByVal fp As Integer, ByVal ms As Integer)
        Dim xx(4), yy(4), x2, y2 As Double
        Dim i, ii, s1, e1, ld1, x1, y1, xp, yp, xp1, yp1 As Integer
        Dim p1, p2, msg1 As String
        Dim lng0, lng1, LL As Double
        Dim ofl, cnt1 As Integer
        ' Plot origin: x grows with force, and y falls as Lng grows.
        z_gx = 500.0 : z_gy = 5050.0
        ofl = False
        LL = 0
        i = UBound(MD)
        cnt1 = MD(0).sp : ld1 = 0
        Dim sp(0), ep(0) As Integer
        sp(0) = 0
        '区間の算出
        ii = 0
        ' Splits MD into runs of consecutive entries that share one sp value. For sp values
        ' 1,1,2,2,2 this gives sp=(0,2), ep=(1,4) and ld1=2.
        For i = 1 To UBound(MD)
            If cnt1 <> MD(i).sp Then
                cnt1 = MD(i).sp
                ep(ii) = i - 1
                ii = ii + 1
                ReDim Preserve sp(ii), ep(ii)
                sp(ii) = i
            End If
        Next i
        ep(ii) = UBound(MD)
        ld1 = ii + 1

        LL = 0
        xp = 0 : yp = 0 : xp1 = 0 : yp1 = 0
        For ii = 0 To ld1 - 1
            s1 = sp(ii) : e1 = ep(ii)
            ' Each run after the first starts at the Lng where the previous run ended.
            If ii = 0 Then
                LL = 0
            Else
                LL = MD(ep(ii - 1)).Lng
            End If
            If ms = 0 Then
                p1 = "#    せん断力  S" : msg1 = 10 / y_scl
            Else
                p1 = "#   モーメント M" : msg1 = ""
            End If
            cnt1 = 0
            x2 = MD(sp(ii)).Fx(ms)
            ' Force is shifted by d_min(ms) and scaled by d_scl(ms). For example, x2 equal to
            ' d_min with LL=2 and y_scl=100 gives the point (500, 4850). The start point reads
            ' Fx(ms), while later points read Fx(ms+2).
            x1 = z_gx + Int((x2 - d_min(ms)) * d_scl(ms))
            y1 = z_gy - Int(LL * y_scl)
            xp1 = x1 : yp1 = y1
            '追加データを出力
            If ms <> 0 And xp <> 0 And yp <> 0 And xp1 <> 0 And yp1 <> 0 Then
                p1 = "L" & ValToStr(xp, "###0", 5) & ValToStr(yp, "###0", 5) _
                & ValToStr(xp1, "###0", 5) & ValToStr(yp1, "###0", 5) & " 0 6"
                PrintLine(fp, p1)
            End If
            If ms = 0 And xp <> 0 And yp <> 0 And xp1 <> 0 And yp1 <> 0 Then
                p1 = "L" & ValToStr(xp, "###0", 5) & ValToStr(yp, "###0", 5) _
                & ValToStr(xp1, "###0", 5) & ValToStr(yp1, "###0", 5) & " 1 2"
                PrintLine(fp, p1)
            End If
            ' One segment per consecutive pair of entries, with x1 and y1 carrying the previous
            ' point.
            For i = s1 To e1 - 1
                LL = MD(i).Lng
                x2 = MD(i).Fx(ms + 2)
                xp = z_gx + Int((x2 - d_min(ms)) * d_scl(ms))
                yp = z_gy - Int(LL * y_scl)
                '追加データを出力
                If ms = 0 Then
                    p1 = "L" & ValToStr(x1, "###0", 5) & ValToStr(y1, "###0", 5) _
                    & ValToStr(xp, "###0", 5) & ValToStr(yp, "###0", 5) & " 1 2"
                    PrintLine(fp, p1)
                Else
                    p1 = "L" & ValToStr(x1, "###0", 5) & ValToStr(y1, "###0", 5) _
                    & ValToStr(xp, "###0", 5) & ValToStr(yp, "###0", 5) & " 0 6"
                    PrintLine(fp, p1)
                End If
                x1 = xp : y1 = yp
            Next i
            ' Last segment of the run; it also leaves xp and yp as the start of the next
            ' connector.
            x2 = MD(e1).Fx(ms + 2)
            xp = z_gx + Int((x2 - d_min(ms)) * d_scl(ms))
            yp = z_gy - Int(MD(e1).Lng * y_scl)
            If ms = 0 Then
                If cnt1 = 0 Then
                    '追加データを出力
                    p1 = "L" & ValToStr(x1, "###0", 5) & ValToStr(y1, "###0", 5) _
                    & ValToStr(xp, "###0", 5) & ValToStr(yp, "###0", 5) & " 1 2"
                    PrintLine(fp, p1)
                    cnt1 = 1
                Else
                    cnt1 = 0
                End If
            Else
                '追加データを出力
                p1 = "L" & ValToStr(x1, "###0", 5) & ValToStr(y1, "###0", 5) _
                & ValToStr(xp, "###0", 5) & ValToStr(yp, "###0", 5) & " 0 6"
                PrintLine(fp, p1)
            End If
            x1 = xp : y1 = yp
        Next ii
    End Sub

    Public Function mkp_zmn_Kju_jbk(ByVal m As Integer, ByVal n As Integer, ByVal khn As KihonData, ByVal cj() As Joint_Data, ByVal Mm() As Member_Data) As String

        Dim fp As Integer = 50, j As Double
        d_mz(0) = 70
        Dim nn As String = n
        ' Pads n to two digits, so m=1 and n=3 give "ZM_KJ103.PZK".
        If n < 10 Then nn = "0" & nn
        Dim msg1, fn1 As String
        '通り芯間ルート
        If m = 0 Then
            j = khn.Jobu_Up_z - khn.K_TopPos
        ElseIf m = 1 Then
            j = khn.B_Widths
        Else
            j = khn.B_Length
        End If
        fn1 = "ZM_KJ" & m & nn & ".PZK"
        Try
            FileOpen(fp, fn1, OpenMode.Output)
            msg1 = fn1 & "   断面力図"
            PrintLine(fp, msg1)
            If m = 0 Then
                msg1 = "46  14"
                PrintLine(fp, msg1)
            Else
                msg1 = "46  24"
                PrintLine(fp, msg1)
            End If
            ' m values 0 and 2 go to the horizontal routine, and every other value goes to the
            ' vertical one.
            If m = 0 Or m = 2 Then
                mkp_zmn_line_kj_H(fp, m, cj, Mm, j)
            Else
                mkp_zmn_line_kj_V(fp, m, cj, Mm, j)
            End If
            FileClose(fp)
        Catch ex As Exception
            FileClose(fp)
            fn1 = ""
        End Try
        mkp_zmn_Kju_jbk = fn1
    End Function

End Module
End Namespace

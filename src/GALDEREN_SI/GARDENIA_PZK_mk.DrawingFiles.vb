' Writes plain-text drawing files through VB file numbers. An entry naming each file goes to the
' already-open file fd, then the drawing file itself is opened on number 26, given a name line and
' a "46 ..." header, and filled by the drawing routines. The review-condition drawing draws each
' direction only when its switches allow it. The reinforcement drawings make one numbered file per
' JBP_Data entry. Errors are swallowed, and Finally always closes number 26.
Namespace GALDEREN_SI
Partial Module GARDENIA_PZK_mk

    Public Sub mkp_zmn_k(fd As Integer, ByVal GALDEREN As Include.GALDEREN_data)
        Dim n As Integer, ft As Integer, fn As String, s As String

        ft = 26 : fn = "ZM_KNT.PZK"
        ' This entry is printed before the file is opened, so it stays even if opening fails.
        s = "$1                  ZM_KNT.PZK" : PrintLine(fd, s)
        Try
            FileOpen(ft, fn, OpenMode.Output)
            s = "ZN_KNT.PZK    検討条件図" : PrintLine(ft, s)
            s = "46  64" : PrintLine(ft, s)

            mkp_zmn_knt_Title(ft)

            ' Here n=0 draws direction X and n=1 draws Y. A direction is drawn when either Hk
            ' switch times D(·,0) is nonzero: for example, Hk=0 and 1 with D=2 gives 2, so it is
            ' drawn.
            For n = 0 To 1
                If n = 0 Then
                    '方向Ｘ
                    If (GALDEREN.khn.Sw_KntP_Hk(0, 0) * GALDEREN.khn.Sw_KntP_D(0, 0) <> 0) Or GALDEREN.khn.Sw_KntP_Hk(0, 1) * GALDEREN.khn.Sw_KntP_D(0, 0) <> 0 Then
                        mk_GALDEREN_xy_HT(GALDEREN.khn)
                        ' Bounds come before scale, and scale comes before drawing.
                        mkp_zmn_min_max()
                        mkp_zmn_knt_scl()
                        mkp_zmn_GALDEREN(n, ft) '層外枠：本体｜１Ｆ枠
                        mkp_zmn_sunpo_HT(ft, GALDEREN.khn)
                    End If
                Else
                    '方向Ｙ
                    If (GALDEREN.khn.Sw_KntP_Hk(1, 0) * GALDEREN.khn.Sw_KntP_D(1, 0) <> 0) Or GALDEREN.khn.Sw_KntP_Hk(1, 1) * GALDEREN.khn.Sw_KntP_D(1, 0) <> 0 Then
                        mk_GALDEREN_xy_HH(GALDEREN.khn)
                        mkp_zmn_min_max()
                        mkp_zmn_knt_scl()
                        mkp_zmn_GALDEREN(n, ft) '層外枠：本体｜１Ｆ枠
                        mkp_zmn_sunpo_HH(ft, GALDEREN.khn)
                    End If
                End If
            Next

        Catch ex As Exception
        Finally
            FileClose(ft)
        End Try


    End Sub

    Public Sub write_BZ_jbp_Name(fd As Integer, sw As Integer, n As Integer)
        Dim s As String : Dim m As String

        ' For example, sw=1 and n=3 give ZM_HBZ103.PZK. This matches the name that mkp_zmn_BZ_jbp
        ' builds.
        m = "ZM_HBZ" & CStr(sw)
        If n < 10 Then
            m = m & "0" & CStr(n)
        Else
            m = m & CStr(n)
        End If
        m = m & ".PZK"

        s = "$0                  " & m : PrintLine(fd, s)
    End Sub

    Public Sub mkp_zmn_jbp(sw As Integer, jbp() As Cal_Hari.JBP_Data)
        Dim i As Integer

        ' An empty array writes no files.
        For i = 0 To jbp.Length - 1
            mkp_zmn_BZ_jbp(sw, i, jbp(i))
        Next

    End Sub


    Public Sub mkp_zmn_BZ_jbp(sw As Integer, n As Integer, ByVal jbp As Cal_Hari.JBP_Data)
        Dim ft As Integer, s As String

        ft = 26 : s = "ZM_HBZ" & CStr(sw)
        If n < 10 Then
            s = s & "0" & CStr(n)
        Else
            s = s & CStr(n)
        End If
        s = s & ".PZK"
        Try
            FileOpen(ft, s, OpenMode.Output)
            s = s & "    配筋" : PrintLine(ft, s)
            s = "46  25" : PrintLine(ft, s)

            mkBZ_max_min(jbp)
            mk_BZ_scl()
            mk_BZ_jbp(ft, sw, jbp)
        Catch ex As Exception
        Finally
            FileClose(ft)
        End Try

    End Sub

    Private Sub mkBZ_max_min(ByVal jbp As Cal_Hari.JBP_Data)
        ' The x extent is m_db divided by 1000, while the y extent is m_dh unchanged.
        dx_min = 0 : dx_max = jbp.m_db / 1000
        dy_min = 0 : dy_max = jbp.m_dh
    End Sub
    Private Sub mk_BZ_scl()
        Dim dx As Double, dy As Double, sx As Double, sy As Double

        dx = dx_max - dx_min
        dy = dy_max - dy_min
        ' Uses the smaller factor so both extents fit within 1500. For example, dx=2 and dy=5 give
        ' 750 and 300, so 300 is chosen.
        sx = 1500 / dx
        sy = 1500 / dy
        If sx < sy Then
            dz_scl = sx
        Else
            dz_scl = sy
        End If
    End Sub
End Module
End Namespace

Namespace GALDEREN_SI
Partial Module AEC_PFM_list

    '******************************************************************************
    '見出し・空行用　ＰＦＭ
    '
    '   fp : ファイル番号
    '
    '   機能     : 入力されたファイル番号へ書込む
    '   返素     : なし
    '   機能説明 : BLANK01/02/04.PFM を書く
    '   備考     : BLANK0n は n 行で、k 行目に $0k の文字項目を持つ。
    '              データが無い項目は空行になる。
    '
    '******************************************************************************
    Public Sub make_BLANK_pfm(ByVal fp As Integer)

        Dim out_data As String

        ' The PDT files name these layouts with or without a "00  text" line (and "01" for
        ' BLANK04), so one template serves both a heading and a plain gap. Each field starts at
        ' column 3, the indent of the "  ◎" lines of the check-list layouts, and runs 76 wide.
        out_data = "BLANK01.PFM"
        PrintLine(fp, out_data)

        out_data = "1"
        PrintLine(fp, out_data)

        out_data = "  $00^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^"
        PrintLine(fp, out_data)

        out_data = "$E"
        PrintLine(fp, out_data)


        out_data = "BLANK02.PFM"
        PrintLine(fp, out_data)

        out_data = "2"
        PrintLine(fp, out_data)

        out_data = "  $00^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^"
        PrintLine(fp, out_data)

        out_data = "  $01^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^"
        PrintLine(fp, out_data)

        out_data = "$E"
        PrintLine(fp, out_data)


        ' GALDEREN_SGN writes 00 and 01 (Young's modulus and second moment) into this one and leaves
        ' the last two lines blank, the gap BLANK02 gives when it is used alone.
        out_data = "BLANK04.PFM"
        PrintLine(fp, out_data)

        out_data = "4"
        PrintLine(fp, out_data)

        out_data = "  $00^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^"
        PrintLine(fp, out_data)

        out_data = "  $01^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^"
        PrintLine(fp, out_data)

        out_data = "  $02^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^"
        PrintLine(fp, out_data)

        out_data = "  $03^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^"
        PrintLine(fp, out_data)

        out_data = "$E"
        PrintLine(fp, out_data)

    End Sub

    '******************************************************************************
    '入力データチェックリスト　ＰＦＭ
    '
    '   GALDEREN : 入力データ
    '
    '   機能     : PFM_CHK.PFA を作成する
    '   返素     : なし
    '   機能説明 : 組合せ表(CHB)、上部工諸元(CHC)、疲労(CHR)、限界状態(CHG)
    '   備考     : CHK/CHJ は mkp_CheckList が自分で書く
    '
    '******************************************************************************
    Public Sub make_ChkList_pfm(ByVal GALDEREN As GALDEREN_data)

        Dim fp As Integer

        ' mkp_CheckList calls this before it opens its report on number 90, and AEC_Print_Data has
        ' closed number 10 by then.
        fp = 10
        FileOpen(fp, "PFM_CHK.PFA", OpenMode.Output)

        Call make_ChkList_KMWS_pfm(fp, GALDEREN.khn.sww)
        Call make_ChkList_jbk_pfm(fp)
        Call make_ChkList_HR_pfm(fp)
        ' Sw_Sekkei 2 (港湾H30) takes the 断面破壊/使用性 wording.
        Call make_ChkList_Genk_pfm(fp, GALDEREN.khn.Sw_Sekkei)

        FileClose(fp)

    End Sub

    '******************************************************************************
    '組合せ表　ＰＦＭ
    '
    '   fp  : ファイル番号
    '   sww : 構造物の設定
    '
    '   機能説明 : GALDEREN_CHB00/01 水平、CHB02/03 鉛直(終局)、CHB04/05 鉛直(使用)
    '   備考     : 偶数番は見出し２行、奇数番はケース１行。
    '              ケース行は $90 がケース名、$10 から列順に○の項目。
    '
    '******************************************************************************
    Private Sub make_ChkList_KMWS_pfm(ByVal fp As Integer, ByVal sww As Integer)

        Dim k As Integer
        Dim j As Integer
        Dim nc() As Integer
        Dim grp() As String
        Dim lbl() As String
        Dim out_data As String
        Dim w_s(2) As String

        ' k 0 is the horizontal table (Kke and Kss share it), 1 the vertical Kke table and 2 the
        ' vertical Kss table, which has no uplift column. Position j of nc is the printed column and
        ' nc(j) the load column of the input grid, as in make_KMWS_list_Kke / _Kss.
        For k = 0 To 2
            nc = ChkList_KMWS_nc(sww, k)
            ' A single element means this structure has no such table.
            If UBound(nc) > 0 Then
                Call ChkList_KMWS_Label(sww, k, grp, lbl)

                out_data = "GALDEREN_CHB0" & CStr(k * 2) & ".PFM"
                PrintLine(fp, out_data)

                out_data = "2," & CStr(nc.Length + 1) & ",4,0"
                PrintLine(fp, out_data)

                ' 8 for the case name and 4 (two full-width characters) for each load column: 18
                ' horizontal columns make 80.
                out_data = "8"
                For j = 0 To UBound(nc)
                    out_data = out_data & ",4"
                Next
                PrintLine(fp, out_data)

                ' Upper heading row. A load with its own pair or set of columns (永続/地震, No.1-4)
                ' names the set across them with "@"; a single load shows its first two characters
                ' here and the rest in the lower row, inside one open-bottomed cell.
                w_s(0) = "3"
                w_s(1) = ""
                w_s(2) = "1011"
                For j = 0 To UBound(nc)
                    If j > 0 AndAlso grp(nc(j)) <> "" AndAlso grp(nc(j)) = grp(nc(j - 1)) Then
                        w_s(0) = w_s(0) & ",@"
                        w_s(1) = w_s(1) & ",@"
                        w_s(2) = w_s(2) & ",@"
                    ElseIf grp(nc(j)) <> "" Then
                        w_s(0) = w_s(0) & ",3"
                        w_s(1) = w_s(1) & "," & grp(nc(j))
                        w_s(2) = w_s(2) & ",1111"
                    Else
                        w_s(0) = w_s(0) & ",3"
                        w_s(1) = w_s(1) & "," & Mid(lbl(nc(j)), 1, 2)
                        w_s(2) = w_s(2) & ",1011"
                    End If
                Next
                PrintLine(fp, w_s(0))
                PrintLine(fp, w_s(1))
                PrintLine(fp, w_s(2))

                ' Lower heading row.
                w_s(0) = "3"
                w_s(1) = ""
                w_s(2) = "1110"
                For j = 0 To UBound(nc)
                    w_s(0) = w_s(0) & ",3"
                    If grp(nc(j)) <> "" Then
                        w_s(1) = w_s(1) & "," & lbl(nc(j))
                        w_s(2) = w_s(2) & ",1111"
                    Else
                        w_s(1) = w_s(1) & "," & Mid(lbl(nc(j)), 3)
                        w_s(2) = w_s(2) & ",1110"
                    End If
                Next
                PrintLine(fp, w_s(0))
                PrintLine(fp, w_s(1))
                PrintLine(fp, w_s(2))

                out_data = "$E"
                PrintLine(fp, out_data)

                ' One case row; the PDT writes "90  case-n" and a "○" for each used column.
                out_data = "GALDEREN_CHB0" & CStr(k * 2 + 1) & ".PFM"
                PrintLine(fp, out_data)

                out_data = "1," & CStr(nc.Length + 1) & ",4,0"
                PrintLine(fp, out_data)

                out_data = "8"
                For j = 0 To UBound(nc)
                    out_data = out_data & ",4"
                Next
                PrintLine(fp, out_data)

                w_s(0) = "2"
                w_s(1) = " $90"
                w_s(2) = "1111"
                For j = 0 To UBound(nc)
                    w_s(0) = w_s(0) & ",3"
                    w_s(1) = w_s(1) & ",$" & CStr(10 + j)
                    w_s(2) = w_s(2) & ",1111"
                Next
                PrintLine(fp, w_s(0))
                PrintLine(fp, w_s(1))
                PrintLine(fp, w_s(2))

                out_data = "$E"
                PrintLine(fp, out_data)
            End If
        Next k

    End Sub

    '******************************************************************************
    '組合せ表の列（印刷位置 → 荷重列）
    '
    '   sww : 構造物の設定
    '   k   : 0 水平、1 鉛直(終局)、2 鉛直(使用)
    '
    '   返素     : 荷重列の配列。要素１つは表なし
    '   備考     : make_KMWS_list_Kke / _Kss と同じ列の選び方
    '              (方向による表なしは PDT 側で判定する)
    '
    '******************************************************************************
    Private Function ChkList_KMWS_nc(ByVal sww As Integer, ByVal k As Integer) As Integer()
        Dim i As Integer
        Dim nc(0) As Integer

        If k = 0 Then
            Select Case sww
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
                Case Is = 2, 3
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
                Case Is = 5, 6
                    ReDim nc(12)
                    nc(0) = 0
                    nc(1) = 1
                    nc(2) = 4
                    nc(3) = 8
                    nc(4) = 9
                    For i = 5 To 12
                        nc(i) = i + 5
                    Next
                Case Is = 7 '胸壁
                    ReDim nc(16)
                    For i = 0 To 6
                        nc(i) = i
                    Next
                    For i = 7 To 16
                        nc(i) = i + 1
                    Next
            End Select
        Else
            ' The vertical Kss table leaves out load column 3 (揚圧力), which the serviceability
            ' grid never shows.
            Select Case sww
                Case Is = 0, 3, 4, 7
                    If k = 1 Then
                        ReDim nc(15)
                        For i = 0 To 15
                            nc(i) = i
                        Next
                    Else
                        ReDim nc(14)
                        For i = 0 To 14
                            If i <= 2 Then
                                nc(i) = i
                            Else
                                nc(i) = i + 1
                            End If
                        Next
                    End If
                Case Is = 5, 6
                    If k = 1 Then
                        ReDim nc(13)
                        For i = 0 To 5
                            nc(i) = i
                        Next
                        For i = 6 To 13
                            nc(i) = i + 2
                        Next
                    Else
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
                    End If
            End Select
        End If

        ChkList_KMWS_nc = nc
    End Function

    '******************************************************************************
    '組合せ表の見出し
    '
    '   sww : 構造物の設定
    '   k   : 0 水平、1・2 鉛直
    '   grp : 荷重列ごとの組の名前（単独の荷重は ""）
    '   lbl : 荷重列ごとの名前（組の中では 永続/地震、No.1～4）
    '
    '   備考     : 入力画面 frmM_KMSkju_H / _V の列見出しと同じ
    '
    '******************************************************************************
    Private Sub ChkList_KMWS_Label(ByVal sww As Integer, ByVal k As Integer, ByRef grp() As String, ByRef lbl() As String)
        Dim i As Integer
        Dim n As Integer

        If k = 0 Then
            n = 17
        Else
            n = 15
        End If
        ReDim grp(n)
        ReDim lbl(n)
        For i = 0 To n
            grp(i) = ""
            lbl(i) = ""
        Next

        If k = 0 Then
            '水平
            If sww = 4 Then
                lbl(0) = "残留水圧"
            Else
                lbl(0) = "波圧"
            End If
            lbl(1) = "動水圧"
            If sww = 7 Then
                grp(2) = "静水圧"
            Else
                grp(2) = "ﾀｲ材反力"
            End If
            grp(3) = grp(2)
            lbl(2) = "永続"
            lbl(3) = "地震"
            lbl(4) = "地震力"
            If sww = 7 Then
                grp(5) = "主働土圧"
            Else
                grp(5) = "土圧"
            End If
            grp(6) = grp(5)
            lbl(5) = "永続"
            lbl(6) = "地震"
            lbl(7) = "受働土圧"
            ' For 胸壁 columns 8 and 9 hold passive earth pressure in place of berthing and
            ' tractive force.
            If sww = 7 Then
                grp(8) = "受働土圧"
                grp(9) = "受働土圧"
                lbl(8) = "永続"
                lbl(9) = "地震"
            Else
                lbl(8) = "接岸力"
                lbl(9) = "牽引力"
            End If
            For i = 0 To 3
                grp(10 + i) = "その他外力"
                lbl(10 + i) = "No." & CStr(i + 1)
                grp(14 + i) = "作用力"
                lbl(14 + i) = "No." & CStr(i + 1)
            Next
        Else
            '鉛直
            lbl(0) = "自重"
            grp(1) = "浮力"
            grp(2) = "浮力"
            lbl(1) = "永続"
            lbl(2) = "地震"
            lbl(3) = "揚圧力"
            If sww = 7 Then
                grp(4) = "主働土圧"
                grp(6) = "受働土圧"
            Else
                grp(4) = "上載荷重"
                grp(6) = "土圧"
            End If
            grp(5) = grp(4)
            grp(7) = grp(6)
            lbl(4) = "永続"
            lbl(5) = "地震"
            lbl(6) = "永続"
            lbl(7) = "地震"
            For i = 0 To 3
                grp(8 + i) = "その他外力"
                lbl(8 + i) = "No." & CStr(i + 1)
                grp(12 + i) = "作用力"
                lbl(12 + i) = "No." & CStr(i + 1)
            Next
        End If
    End Sub

End Module
End Namespace

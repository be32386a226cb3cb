' Writes a GALDEREN_data instance to a Shift-JIS text file as a fixed sequence of lines. The order
' is: version and name, structure switches, $上部工形状 geometry and materials, the 8×4
' load-combination matrices, per-direction $上部工 loads and action forces, calculation conditions,
' load names, limit-state factors, fatigue wave data, an optional block taken from Include.HCm,
' and fatigue permanent loads. Beyond the $ labels, line position is the only structure, so each
' section's place depends on every line written before it. Most variable-length lists are written
' as a count line (KuiNum, npT, npS, GHR.np, CmbNm10) followed by that many entries. SW decides
' whether the Include.HCm block is written and whether FState.Dirty is cleared.
Imports System.IO
Imports System.IO.Compression
Imports System.Text

Imports AS_MSGBOX
Namespace GALDEREN_SI
Partial Module FILE_IO

    ''' <summary>
    ''' Overwrites FileName with the full contents of GALDEREN. Any exception, from opening the file
    ''' to the last write, is caught and shown in a message box instead of being rethrown. The only
    ''' outside sign of success is FState.Dirty becoming False, and that happens only when SW is 0.
    ''' </summary>
    Sub SaveFileAs(ByVal FileName As String, ByVal SW As Integer, ByVal GALDEREN As GALDEREN_data)
        Try
            ' The False argument truncates an existing file instead of appending to it. Every
            ' string, including the Japanese labels and the KT_Name texts, is encoded as
            ' Shift-JIS, so characters outside that code page cannot round-trip.
            Using Writer As New StreamWriter(FileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
            With Writer

                ' These counters are shared by all sections and reassigned freely. II is a row
                ' bound in the load-factor and action-force sections but a row counter in the
                ' combination matrices, so check its current meaning before reusing it.
                Dim I As Integer
                Dim J As Integer
                Dim K As Integer
                Dim II As Integer
                Dim JJ As Integer
                Dim KK As Integer
                Dim AJ As Integer
                Dim Ch As String

                ' The version number is the first line and the structure name the second; neither
                ' carries a $ label.
                Ch = CStr(SysVer.SYS_VER_NUM)
                .WriteLine(Ch)

                Ch = GALDEREN.khn.Name
                .WriteLine(Ch)

                ' Five switch digits share one line with no separator added here: sww first, then
                ' Sw_KntP_D in the order (0,0), (0,1), (1,0), (1,1).
                Ch = StrTool.ValToStr(GALDEREN.khn.sww, "0") _
                    & StrTool.ValToStr(GALDEREN.khn.Sw_KntP_D(0, 0), "0") _
                    & StrTool.ValToStr(GALDEREN.khn.Sw_KntP_D(0, 1), "0") _
                    & StrTool.ValToStr(GALDEREN.khn.Sw_KntP_D(1, 0), "0") _
                    & StrTool.ValToStr(GALDEREN.khn.Sw_KntP_D(1, 1), "0") _
                    & "     " & "$構造物の設定"
                .WriteLine(Ch)

                ' The constant -1 takes no value from GALDEREN but occupies the first field. Removing
                ' it would move the two switches that follow into different positions.
                Ch = StrTool.ValToStr(-1, "#0") _
                    & StrTool.ValToStr(GALDEREN.khn.Sw_KntP_Hk(0, 0), "0") _
                    & StrTool.ValToStr(GALDEREN.khn.Sw_KntP_Hk(0, 1), "0") _
                    & "     " & "$検討方向　法線直角方向"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(-1, "#0") _
                    & StrTool.ValToStr(GALDEREN.khn.Sw_KntP_Hk(1, 0), "0") _
                    & StrTool.ValToStr(GALDEREN.khn.Sw_KntP_Hk(1, 1), "0") _
                    & "     " & "$検討方向　法線平行方向"
                .WriteLine(Ch)

                ' Clj.Sw_minK is written here and again on the $使用鉄筋径 line of the calculation
                ' conditions, so both positions carry the same value.
                Ch = StrTool.ValToStr(GALDEREN.khn.Sw_Sekkei, "0") _
                    & StrTool.ValToStr(GALDEREN.khn.sw_KuiJKN, "0") _
                    & StrTool.ValToStr(GALDEREN.Clj.Sw_minK, "0") _
                    & "     " & "$設計方法　0：許容応力度法　1：限界状態設計法"
                .WriteLine(Ch)

                '-----------------
                '   上部工形状
                '-----------------
                Ch = "$上部工形状"
                .WriteLine(Ch)

                ' Each geometry and material value gets its own line in a fixed order. Lengths and
                ' levels use three decimals, while Fck, Fyk, Fuk and SGm use one.
                Ch = StrTool.ValToStr(GALDEREN.khn.B_Length, "#0.000") & "     " & "$延長"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.khn.B_Widths, "#0.000") & "     " & "$幅"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.khn.Jobu_Up_z, "#0.000") & "     " & "$上部工天端高　前面"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.khn.Jobu_Up_h, "#0.000") & "     " & "$上部工天端高　背面"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.khn.Jobu_Dw, "#0.000") & "     " & "$上部工下端高"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.khn.Jobu_sp1, "#0.000") & "     " & "$上部工寸法１"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.khn.Jobu_sp2, "#0.000") & "     " & "$上部工寸法２"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.khn.B_KuiJdn, "#0.000") _
                    & "     " & "$法線平行方向鋼材間隔"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.khn.K_TopPos, "#0.000") & "     " & "$鋼材天端高"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.khn.Fck, "#0.0") _
                    & "     " & "$コンクリート　設計基準強度"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.khn.Eck, "#0.000") _
                    & "     " & "$コンクリート　ヤング係数"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.khn.Ess, "#0.000") _
                    & "     " & "$鉄筋　ヤング係数"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.khn.Fyk, "#0.0") _
                    & "     " & "$引張降伏強度"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.khn.Fuk, "#0.0") _
                    & "     " & "$引張強度"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.khn.SGm, "#0.0") _
                    & "     " & "$許容応力度"
                .WriteLine(Ch)

                ' Both counts are written before either position list, so together they tell how
                ' many position lines follow in each of the two loops below.
                Ch = StrTool.ValToStr(GALDEREN.khn.KuiNum(0), "#0") _
                    & "     " & "$法線直角方向の鋼材本数（本）"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.khn.KuiNum(1), "#0") _
                    & "     " & "$法線平行方向の鋼材本数（本）"
                .WriteLine(Ch)

                ' Writes KuiNum(0) positions from HK(0).KuiPos. A count of zero writes none, and
                ' KuiPos must hold at least that many entries; for example, KuiNum(0) = 3 writes
                ' KuiPos(0) to KuiPos(2).
                For I = 0 To GALDEREN.khn.KuiNum(0) - 1

                    Ch = StrTool.ValToStr(GALDEREN.khn.HK(0).KuiPos(I), "#0.000") _
                        & "     " & "$杭間隔－法直"
                    .WriteLine(Ch)
                Next

                ' Same layout for the KuiNum(1) positions, read from HK(1).KuiPos.
                For I = 0 To GALDEREN.khn.KuiNum(1) - 1

                    Ch = StrTool.ValToStr(GALDEREN.khn.HK(1).KuiPos(I), "#0.000") _
                        & "     " & "$杭間隔－法平"
                    .WriteLine(Ch)
                Next

                ' Only JKN(1) to JKN(3) are written. Each gives two switch lines, one Ip/Kv line
                ' and one line per sw_JKN element.
                For I = 1 To 3

                    Ch = StrTool.ValToStr(GALDEREN.khn.JKN(I).sw_KuiSet, "#0") _
                        & "     " & "$境界条件の設定　0：一律設定　1：個別設定"
                    .WriteLine(Ch)

                    Ch = StrTool.ValToStr(GALDEREN.khn.JKN(I).sw_KuiJKN, "#0") _
                        & "     " & "$境界条件(一律)　0：ピン　　　1：固定"
                    .WriteLine(Ch)

                    ' Ip and Kv use scientific notation with three mantissa decimals and share one
                    ' line.
                    Ch = StrTool.ValToStr(GALDEREN.khn.JKN(I).Ip, "0.000e+00") _
                        & StrTool.ValToStr(GALDEREN.khn.JKN(I).Kv, "0.000e+00") _
                        & "     " & "$断面二次モーメント"
                    .WriteLine(Ch)

                    ' No count precedes these lines, so their number equals the current length of
                    ' sw_JKN, and Kv_JKN must be at least that long. Resizing sw_JKN shifts the
                    ' position of everything written after it.
                    For AJ = 0 To GALDEREN.khn.JKN(I).sw_JKN.Length - 1

                        Ch = StrTool.ValToStr(GALDEREN.khn.JKN(I).sw_JKN(AJ), "#0") _
                            & StrTool.ValToStr(GALDEREN.khn.JKN(I).Kv_JKN(AJ), "0.000e+00") _
                            & "     " & "$境界条件＆支点ばね"
                        .WriteLine(Ch)
                    Next
                Next

                '------------------
                ' 荷重の組み合わせ
                '------------------
                Ch = "$荷重の組み合わせ"
                .WriteLine(Ch)

                ' Writes 8 structure-type blocks of 4 directions, each with a 7-row $終局限界 matrix
                ' and a 4-row $使用限界 matrix of 18 columns. Per direction that is 1 + (1 + 7) + (1 +
                ' 4) = 14 lines, per type 1 + 4 × 14 = 57, and 456 lines for the section after its
                ' header.
                For I = 0 To 7
                    Select Case I
                        Case 0
                            Ch = "$任意構造物"

                        Case 1
                            Ch = "$自立矢板・控え矢板－前面矢板"

                        Case 2
                            Ch = "$控え矢板－控え工（鋼矢板・鋼管矢板）"

                        Case 3
                            Ch = "$控え矢板－控え工（鋼管杭）"

                        Case 4
                            Ch = "$棚式"

                        Case 5
                            Ch = "$カーテン式・自立式（鋼管杭）"

                        Case 6
                            Ch = "$自立式（鋼矢板・鋼管矢板）"

                        Case 7
                            Ch = "$胸壁・防潮堤"

                    End Select
                    .WriteLine(Ch)

                    ' J indexes the second dimension of KMWS as well as choosing the direction
                    ' label, so the label order must match KMWS.
                    For J = 0 To 3

                        Select Case J
                            Case 0
                                Ch = "$法線直角方向－水平"

                            Case 1
                                Ch = "$法線直角方向－鉛直"

                            Case 2
                                Ch = "$法線平行方向－水平"

                            Case 3
                                Ch = "$法線平行方向－鉛直"

                        End Select
                        .WriteLine(Ch)

                        ' K only selects which matrix to write; it is not an index into KMWS.
                        For K = 0 To 1

                            Select Case K
                                Case 0
                                    Ch = "$終局限界"
                                    .WriteLine(Ch)


                                    ' Each of the 7 rows joins the 18 entries Kke(II, 0) to
                                    ' Kke(II, 17) into one line through the three-argument
                                    ' ValToStr overload.
                                    For II = 0 To 6
                                        Ch = ""
                                        For JJ = 0 To 17
                                            Ch = Ch _
                                                & StrTool.ValToStr(GALDEREN.KMWS(I, J).Kke(II, JJ), "0", 5)
                                        Next
                                        .WriteLine(Ch)
                                    Next


                                Case 1
                                    Ch = "$使用限界"
                                    .WriteLine(Ch)

                                    ' The $使用限界 matrix has 4 rows of the same 18 columns, read
                                    ' from Kss.
                                    For II = 0 To 3
                                        Ch = ""
                                        For JJ = 0 To 17
                                            Ch = Ch _
                                                & StrTool.ValToStr(GALDEREN.KMWS(I, J).Kss(II, JJ), "0", 5)
                                        Next
                                        .WriteLine(Ch)
                                    Next


                            End Select
                        Next
                    Next
                Next

                '----------
                '   上部工
                '----------
                Ch = "$上部工"
                .WriteLine(Ch)

                ' I = 0 writes the $法線直角方向 block from jbk(0) and I = 1 the $法線平行方向 block from
                ' jbk(1). The two share one layout apart from which jbp lists are written.
                For I = 0 To 1

                    Select Case I
                        Case 0
                            Ch = "$法線直角方向"
                        Case 1
                            Ch = "$法線平行方向"
                    End Select
                    .WriteLine(Ch)

                    ' Each of these pair lines holds index 0 and then index 1 of the array.
                    Ch = StrTool.ValToStr(GALDEREN.jbk(I).JBkb_T(0), "##0") _
                        & StrTool.ValToStr(GALDEREN.jbk(I).JBkb_T(1), "##0") _
                        & "     " & "$有効かぶり　縦筋（水平方向）"
                    .WriteLine(Ch)

                    Ch = StrTool.ValToStr(GALDEREN.jbk(I).JBkb_Y(0), "##0") _
                        & StrTool.ValToStr(GALDEREN.jbk(I).JBkb_Y(1), "##0") _
                        & "     " & "$有効かぶり　横筋（鉛直方向）"
                    .WriteLine(Ch)

                    ' J is set explicitly to pick HTK(0) for the $支点部 line and HTK(1) for the $支間部
                    ' line, with four values on each line.
                    J = 0
                    Ch = StrTool.ValToStr(GALDEREN.jbk(I).HTK(J).TKei, "#0") _
                        & StrTool.ValToStr(GALDEREN.jbk(I).HTK(J).Pich, "##0") _
                        & StrTool.ValToStr(GALDEREN.jbk(I).HTK(J).Angl, "#0.0") _
                        & StrTool.ValToStr(GALDEREN.jbk(I).HTK(J).Cple, "#0.0") _
                        & "     " & "$せん断補強筋　支点部"
                    .WriteLine(Ch)

                    J = 1
                    Ch = StrTool.ValToStr(GALDEREN.jbk(I).HTK(J).TKei, "#0") _
                        & StrTool.ValToStr(GALDEREN.jbk(I).HTK(J).Pich, "##0") _
                        & StrTool.ValToStr(GALDEREN.jbk(I).HTK(J).Angl, "#0.0") _
                        & StrTool.ValToStr(GALDEREN.jbk(I).HTK(J).Cple, "#0.0") _
                        & "     " & "$せん断補強筋　支間部"
                    .WriteLine(Ch)

                    ' J now selects the first index of Pich_T and Pich_Y: 0 for the $支点部 pair of
                    ' lines and 1 for the $支間部 pair.
                    J = 0
                    Ch = StrTool.ValToStr(GALDEREN.jbk(I).Pich_T(J, 0), "##0") _
                        & StrTool.ValToStr(GALDEREN.jbk(I).Pich_T(J, 1), "##0") _
                        & "     " & "$配筋ピッチ　支点部　縦筋（水平方向）"
                    .WriteLine(Ch)

                    Ch = StrTool.ValToStr(GALDEREN.jbk(I).Pich_Y(J, 0), "##0") _
                        & StrTool.ValToStr(GALDEREN.jbk(I).Pich_Y(J, 1), "##0") _
                        & "     " & "$配筋ピッチ　支点部　横筋（鉛直方向）"
                    .WriteLine(Ch)

                    J = 1
                    Ch = StrTool.ValToStr(GALDEREN.jbk(I).Pich_T(J, 0), "##0") _
                        & StrTool.ValToStr(GALDEREN.jbk(I).Pich_T(J, 1), "##0") _
                        & "     " & "$配筋ピッチ　支間部　縦筋（水平方向）"
                    .WriteLine(Ch)

                    Ch = StrTool.ValToStr(GALDEREN.jbk(I).Pich_Y(J, 0), "##0") _
                        & StrTool.ValToStr(GALDEREN.jbk(I).Pich_Y(J, 1), "##0") _
                        & "     " & "$配筋ピッチ　支間部　横筋（鉛直方向）"
                    .WriteLine(Ch)

                    ' m_dk is written with two decimals, followed on the same line by the Sw_TKF
                    ' and sw_HTK_h switches.
                    Ch = StrTool.ValToStr(GALDEREN.jbk(I).m_dk, "0.00") _
                         & StrTool.ValToStr(GALDEREN.jbk(I).Sw_TKF, "0") _
                         & StrTool.ValToStr(GALDEREN.jbk(I).sw_HTK_h, "0") _
                         & "     " & "$設計震度＆副筋の使用"
                    .WriteLine(Ch)

                    Ch = StrTool.ValToStr(GALDEREN.jbk(I).sw_k, "0") _
                         & "     " & "$地震力の算定方法"
                    .WriteLine(Ch)

                    Ch = StrTool.ValToStr(GALDEREN.jbk(I).Sw_BzShgn, "0") _
                        & "     " & "$部材の設定　0：簡易設定　1：詳細設定"
                    .WriteLine(Ch)
                    ' The sw_Haba switch precedes the Haba value on one line.
                    Ch = StrTool.ValToStr(GALDEREN.jbk(I).sw_Haba, "0") _
                        & StrTool.ValToStr(GALDEREN.jbk(I).Haba, "#0.000") _
                         & "     " & "$部材幅の設定"
                    .WriteLine(Ch)

                    Ch = StrTool.ValToStr(GALDEREN.jbk(I).sw_TK_c, "0") _
                        & StrTool.ValToStr(GALDEREN.jbk(I).sw_TK_hs, "0") _
                        & "     " & "$鉄筋の設定,鉄筋本数の設定"
                    .WriteLine(Ch)

                    ' For I = 0, jbp_H is written unconditionally and jbp_V only when KuiNum(0) is
                    ' positive. For I = 1, both lists depend on KuiNum(1). No count line precedes
                    ' them, so their lengths come from the arrays themselves.
                    If (I = 0) Then
                        '法線直角方向
                        For J = 0 To GALDEREN.jbk(I).jbp_H.Length - 1
                            For K = 0 To 1
                                ' Each jbp element produces two lines, K = 0 and K = 1, of six
                                ' values; only TgKm carries decimals.
                                Ch = StrTool.ValToStr(GALDEREN.jbk(I).jbp_H(J).TKKN(K), "0") _
                                    & StrTool.ValToStr(GALDEREN.jbk(I).jbp_H(J).TKFN(K), "0") _
                                    & StrTool.ValToStr(GALDEREN.jbk(I).jbp_H(J).TKHn(K), "0") _
                                    & StrTool.ValToStr(GALDEREN.jbk(I).jbp_H(J).JBkb(K), "0") _
                                    & StrTool.ValToStr(GALDEREN.jbk(I).jbp_H(J).Pich(K), "0") _
                                    & StrTool.ValToStr(GALDEREN.jbk(I).jbp_H(J).TgKm(K), "0.00")
                                .WriteLine(Ch)
                            Next
                        Next

                        ' With KuiNum(0) = 0, the jbp_V lines are left out entirely for this
                        ' direction.
                        If (GALDEREN.khn.KuiNum(I) > 0) Then

                            For J = 0 To GALDEREN.jbk(I).jbp_V.Length - 1

                                For K = 0 To 1

                                    Ch = StrTool.ValToStr(GALDEREN.jbk(I).jbp_V(J).TKKN(K), "0") _
                                    & StrTool.ValToStr(GALDEREN.jbk(I).jbp_V(J).TKFN(K), "0") _
                                    & StrTool.ValToStr(GALDEREN.jbk(I).jbp_V(J).TKHn(K), "0") _
                                    & StrTool.ValToStr(GALDEREN.jbk(I).jbp_V(J).JBkb(K), "0") _
                                    & StrTool.ValToStr(GALDEREN.jbk(I).jbp_V(J).Pich(K), "0") _
                                    & StrTool.ValToStr(GALDEREN.jbk(I).jbp_V(J).TgKm(K), "0.00")
                                    .WriteLine(Ch)
                                Next
                            Next
                        End If

                    Else
                        ' With KuiNum(1) = 0, neither jbp_H nor jbp_V of jbk(1) is written.
                        If (GALDEREN.khn.KuiNum(I) > 0) Then

                            For J = 0 To GALDEREN.jbk(I).jbp_H.Length - 1

                                For K = 0 To 1

                                    Ch = StrTool.ValToStr(GALDEREN.jbk(I).jbp_H(J).TKKN(K), "0") _
                                    & StrTool.ValToStr(GALDEREN.jbk(I).jbp_H(J).TKFN(K), "0") _
                                    & StrTool.ValToStr(GALDEREN.jbk(I).jbp_H(J).TKHn(K), "0") _
                                    & StrTool.ValToStr(GALDEREN.jbk(I).jbp_H(J).JBkb(K), "0") _
                                    & StrTool.ValToStr(GALDEREN.jbk(I).jbp_H(J).Pich(K), "0") _
                                    & StrTool.ValToStr(GALDEREN.jbk(I).jbp_H(J).TgKm(K), "0.00")
                                    .WriteLine(Ch)
                                Next
                            Next

                            For J = 0 To GALDEREN.jbk(I).jbp_V.Length - 1

                                For K = 0 To 1

                                    Ch = StrTool.ValToStr(GALDEREN.jbk(I).jbp_V(J).TKKN(K), "0") _
                                    & StrTool.ValToStr(GALDEREN.jbk(I).jbp_V(J).TKFN(K), "0") _
                                    & StrTool.ValToStr(GALDEREN.jbk(I).jbp_V(J).TKHn(K), "0") _
                                    & StrTool.ValToStr(GALDEREN.jbk(I).jbp_V(J).JBkb(K), "0") _
                                    & StrTool.ValToStr(GALDEREN.jbk(I).jbp_V(J).Pich(K), "0") _
                                    & StrTool.ValToStr(GALDEREN.jbk(I).jbp_V(J).TgKm(K), "0.00")
                                    .WriteLine(Ch)
                                Next
                            Next

                        End If

                    End If

                    Ch = "$荷重　水平方向"
                    .WriteLine(Ch)

                    ' Seventeen horizontal load groups follow. Each is a name line without a $
                    ' prefix, then a distributed-load count and its entries, then a
                    ' concentrated-load count and its entries.
                    For J = 0 To 16
                        Select Case J
                            Case 0
                                ' When khn.sww is 4, the first two group names are residual water
                                ' pressures; otherwise they are wave crest and trough. The data
                                ' written is GPos_H(J) in either case.
                                If (GALDEREN.khn.sww = 4) Then
                                    Ch = "残留水圧・港外側"
                                Else
                                    Ch = "波力・波の山"
                                End If

                            Case 1
                                If (GALDEREN.khn.sww = 4) Then
                                    Ch = "残留水圧・港内側"
                                Else
                                    Ch = "波力・波の谷"
                                End If

                            ' For J = 2 and J = 3, both branches set the same text, so sww does
                            ' not change these names.
                            Case 2
                                If (GALDEREN.khn.sww = 4) Then
                                    Ch = "動水圧・港外側"
                                Else
                                    Ch = "動水圧・港外側"
                                End If

                            Case 3
                                If (GALDEREN.khn.sww = 4) Then
                                    Ch = "動水圧・港内側"
                                Else
                                    Ch = "動水圧・港内側"
                                End If

                            Case 4
                                Ch = "タイ材反力・永続"

                            Case 5
                                Ch = "タイ材反力・地震"

                            Case 6
                                Ch = "地震力・港外側"

                            Case 7
                                Ch = "地震力・港内側"

                            Case 8
                                Ch = "土圧・永続"

                            Case 9
                                Ch = "土圧・変動"

                            Case 10
                                Ch = "受働土圧"

                            Case 11
                                Ch = "接岸力"

                            Case 12
                                Ch = "牽引力"

                            Case 13 To 16
                                ' J - 12 numbers the four extra groups 1 to 4, so J = 13 gives the
                                ' suffix No.01 and J = 16 gives No.04.
                                Ch = "その他外力No.0" & CStr(J - 12)
                        End Select
                        .WriteLine(Ch)

                        ' npT is written first and then bounds the loop, so each of the npT lines
                        ' holds Xi, Qi, Xj and Qj for one distributed load. With npT = 0, only the
                        ' count line appears.
                        Ch = StrTool.ValToStr(GALDEREN.jbk(I).GPos_H(J).npT, "#0") _
                           & "     " & "$等変分布荷重作用数"
                        .WriteLine(Ch)

                        For K = 0 To GALDEREN.jbk(I).GPos_H(J).npT - 1
                            Ch = ""
                            Ch = Ch _
                                & StrTool.ValToStr(GALDEREN.jbk(I).GPos_H(J).Xi(K), "##0.000")
                            Ch = Ch _
                                & StrTool.ValToStr(GALDEREN.jbk(I).GPos_H(J).Qi(K), "##0.000")
                            Ch = Ch _
                                & StrTool.ValToStr(GALDEREN.jbk(I).GPos_H(J).Xj(K), "##0.000")
                            Ch = Ch _
                                & StrTool.ValToStr(GALDEREN.jbk(I).GPos_H(J).Qj(K), "##0.000")
                            .WriteLine(Ch)
                        Next
                        ' The concentrated-load block works the same way, with npS lines of ys, Pk
                        ' and Mk.
                        Ch = StrTool.ValToStr(GALDEREN.jbk(I).GPos_H(J).npS, "#0") _
                           & "     " & "$集中荷重作用数"
                        .WriteLine(Ch)

                        For K = 0 To GALDEREN.jbk(I).GPos_H(J).npS - 1
                            Ch = ""
                            Ch = Ch _
                                & StrTool.ValToStr(GALDEREN.jbk(I).GPos_H(J).ys(K), "##0.000")
                            Ch = Ch _
                                & StrTool.ValToStr(GALDEREN.jbk(I).GPos_H(J).Pk(K), "##0.000")
                            Ch = Ch _
                                & StrTool.ValToStr(GALDEREN.jbk(I).GPos_H(J).Mk(K), "##0.000")
                            .WriteLine(Ch)
                        Next
                    Next

                    Ch = "$荷重　鉛直方向"
                    .WriteLine(Ch)

                    ' Thirteen vertical load groups follow, taken from GPos_V, with the same
                    ' count-then-entries layout as the horizontal ones.
                    For J = 0 To 12
                        Select Case J
                            Case 0
                                Ch = "自重"

                            Case 1
                                Ch = "浮力・波の山"

                            Case 2
                                Ch = "浮力・波の谷"

                            Case 3
                                Ch = "浮力・地震時"

                            Case 4
                                Ch = "揚圧力"

                            Case 5
                                Ch = "上載荷重・永続"

                            Case 6
                                Ch = "上載荷重・地震"

                            Case 7
                                Ch = "土圧・永続"

                            Case 8
                                Ch = "土圧・変動"

                            Case 9 To 12
                                ' J - 8 numbers the extra vertical groups 1 to 4, so J = 9 gives
                                ' No.01.
                                Ch = "その他外力No.0" & CStr(J - 8)
                        End Select
                        .WriteLine(Ch)

                        Ch = StrTool.ValToStr(GALDEREN.jbk(I).GPos_V(J).npT, "#0") _
                           & "     " & "$等変分布荷重作用数"
                        .WriteLine(Ch)
                        For K = 0 To GALDEREN.jbk(I).GPos_V(J).npT - 1
                            Ch = ""
                            Ch = Ch _
                                & StrTool.ValToStr(GALDEREN.jbk(I).GPos_V(J).Xi(K), "##0.000")
                            Ch = Ch _
                                & StrTool.ValToStr(GALDEREN.jbk(I).GPos_V(J).Qi(K), "##0.000")
                            Ch = Ch _
                                & StrTool.ValToStr(GALDEREN.jbk(I).GPos_V(J).Xj(K), "##0.000")
                            Ch = Ch _
                                & StrTool.ValToStr(GALDEREN.jbk(I).GPos_V(J).Qj(K), "##0.000")
                            .WriteLine(Ch)
                        Next

                        Ch = StrTool.ValToStr(GALDEREN.jbk(I).GPos_V(J).npS, "#0") _
                           & "     " & "$集中荷重作用数"
                        .WriteLine(Ch)
                        For K = 0 To GALDEREN.jbk(I).GPos_V(J).npS - 1
                            Ch = ""
                            Ch = Ch _
                                & StrTool.ValToStr(GALDEREN.jbk(I).GPos_V(J).ys(K), "##0.000")
                            Ch = Ch _
                                & StrTool.ValToStr(GALDEREN.jbk(I).GPos_V(J).Pk(K), "##0.000")
                            Ch = Ch _
                                & StrTool.ValToStr(GALDEREN.jbk(I).GPos_V(J).Mk(K), "##0.000")
                            .WriteLine(Ch)
                        Next
                    Next

                    Ch = "$作用力"
                    .WriteLine(Ch)

                    For J = 0 To 3
                        ' The four cases are labelled $ケース01 to $ケース04 from J + 1.
                        Ch = "$ケース0" & CStr(J + 1)
                        .WriteLine(Ch)

                        For K = 0 To 1

                            Select Case K
                                Case 0
                                    Ch = "$支点部"
                                    .WriteLine(Ch)
                                    ' The $支点部 part has KuiNum(I) entries and the $支間部 part one
                                    ' fewer. With KuiNum(I) = 3, the support part writes 3 × 2 = 6
                                    ' lines and the span part 2 × 2 = 4.
                                    II = GALDEREN.khn.KuiNum(I)

                                Case 1
                                    Ch = "$支間部"
                                    .WriteLine(Ch)
                                    ' When KuiNum(I) is 0, II becomes -1 and the loop below runs
                                    ' zero times, just as it does for II = 0.
                                    II = GALDEREN.khn.KuiNum(I) - 1
                            End Select

                            ' No count is written for these entries; their number follows from the
                            ' KuiNum values near the top of the file. Each entry gives two lines,
                            ' KK = 0 and 1, of Mv, Hk, Vk and Mh.
                            For JJ = 0 To II - 1

                                For KK = 0 To 1
                                    Ch = ""
                                    Ch = Ch _
                                        & StrTool.ValToStr(GALDEREN.jbk(I).KuT(J, K, JJ).Mv(KK), "###0.000")
                                    Ch = Ch _
                                        & StrTool.ValToStr(GALDEREN.jbk(I).KuT(J, K, JJ).Hk(KK), "###0.000")
                                    Ch = Ch _
                                        & StrTool.ValToStr(GALDEREN.jbk(I).KuT(J, K, JJ).Vk(KK), "###0.000")
                                    Ch = Ch _
                                        & StrTool.ValToStr(GALDEREN.jbk(I).KuT(J, K, JJ).Mh(KK), "###0.000")
                                    .WriteLine(Ch)
                                Next
                            Next
                        Next
                    Next
                Next

                '--------------
                '  計算条件
                '--------------
                Ch = "$計算条件"
                .WriteLine(Ch)

                Ch = "$限界状態の計算方法"
                .WriteLine(Ch)

                ' sw_Genk holds seven switches spread over three lines: indexes 0–1 for $終局限界状態,
                ' 2–4 for $使用限界状態 and 5–6 for $疲労限界状態.
                Ch = StrTool.ValToStr(GALDEREN.Clj.sw_Genk(0), "0") _
                    & StrTool.ValToStr(GALDEREN.Clj.sw_Genk(1), "0") _
                    & "     " & "$終局限界状態"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.Clj.sw_Genk(2), "0") _
                    & StrTool.ValToStr(GALDEREN.Clj.sw_Genk(3), "0") _
                    & StrTool.ValToStr(GALDEREN.Clj.sw_Genk(4), "0") _
                    & "     " & "$使用限界状態"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.Clj.sw_Genk(5), "0") _
                    & StrTool.ValToStr(GALDEREN.Clj.sw_Genk(6), "0") _
                    & "     " & "$疲労限界状態"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.Clj.Sw_BZ_Cal, "0") _
                    & "     " & "$部材の照査方法"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.Clj.Sw_minK, "#0") _
                    & StrTool.ValToStr(GALDEREN.Clj.sw_Asn_kt, "#0") _
                    & "     " & "$使用鉄筋径"
                .WriteLine(Ch)

                ' Seven Clj switches share this single line in the order listed.
                Ch = StrTool.ValToStr(GALDEREN.Clj.sw_DMN_Zu, "0") _
                    & StrTool.ValToStr(GALDEREN.Clj.Sw_Set_PVal, "0") _
                    & StrTool.ValToStr(GALDEREN.Clj.Sw_Cal_Sval, "0") _
                    & StrTool.ValToStr(GALDEREN.Clj.sw_Ky_HkS, "0") _
                    & StrTool.ValToStr(GALDEREN.Clj.sw_KyAHkS, "0") _
                    & StrTool.ValToStr(GALDEREN.Clj.sw_Ky_Sdn, "0") _
                    & StrTool.ValToStr(GALDEREN.Clj.sw_Ky_AsS, "0") _
                    & "     " & "$上部工－断面力図の表示＆設計用値の考え方＆設計用値－せん断力の算定方法"
                .WriteLine(Ch)

                ' Sw_FlatSlav is followed by the four FKsu values in row-major order.
                Ch = StrTool.ValToStr(GALDEREN.Clj.Sw_FlatSlav, "0") _
                    & StrTool.ValToStr(GALDEREN.Clj.FKsu(0, 0), "0.000") _
                    & StrTool.ValToStr(GALDEREN.Clj.FKsu(0, 1), "0.000") _
                    & StrTool.ValToStr(GALDEREN.Clj.FKsu(1, 0), "0.000") _
                    & StrTool.ValToStr(GALDEREN.Clj.FKsu(1, 1), "0.000") _
                    & "     " & "$フラットスラブによる低減"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.Clj.Sw_Marume, "0") _
                    & StrTool.ValToStr(GALDEREN.Clj.sw_Keta_TKK, "0") _
                    & "     " & "$丸め方法"
                .WriteLine(Ch)

                '------------------
                '  荷重の名称
                '------------------
                Ch = "$荷重の名称"
                .WriteLine(Ch)

                ' Writes two groups of eight names from KT_Name(I, J), I = 0 under $水平方向 and I = 1
                ' under $鉛直方向.
                For I = 0 To 1

                    If (I = 0) Then
                        '水平方向
                        Ch = "$水平方向"
                    Else
                        Ch = "$鉛直方向"
                    End If
                    .WriteLine(Ch)

                    For J = 0 To 7
                        ' Each name is written as a whole line with no formatting or label, so a
                        ' name containing a line break would take up more than one line.
                        Ch = GALDEREN.Clj.KT_Name(I, J)
                        .WriteLine(Ch)
                    Next
                Next

                '-----------------
                '  限界状態
                '-----------------
                Ch = "$限界状態"
                .WriteLine(Ch)

                '------------
                '   荷重係数
                '------------
                Ch = "$荷重係数"
                .WriteLine(Ch)

                ' II is the row count for each direction: 16 horizontal rows and 14 vertical rows,
                ' each holding GanmaF(I, J, 0) to GanmaF(I, J, 3).
                For I = 0 To 1
                    Select Case I
                        Case 0
                            Ch = "$水平方向"
                            II = 16

                        Case 1
                            Ch = "$鉛直方向"
                            II = 14
                    End Select
                    .WriteLine(Ch)

                    For J = 0 To II - 1

                        Ch = ""

                        For K = 0 To 3
                            Ch = Ch _
                                & StrTool.ValToStr(GALDEREN.Gnk.GanmaF(I, J, K), "0.00")
                        Next

                        ' The label appended after the four factors depends on both direction and
                        ' row; it does not change the values written.
                        If (I = 0) Then

                            Select Case J
                                Case 0
                                    Ch = Ch & "     " & "$波圧"

                                Case 1
                                    Ch = Ch & "     " & "$動水圧"

                                Case 2
                                    Ch = Ch & "     " & "$タイ材反力　永続"

                                Case 3
                                    Ch = Ch & "     " & "$タイ材反力　地震"

                                Case 4
                                    Ch = Ch & "     " & "$地震力"

                                Case 5
                                    Ch = Ch & "     " & "$土圧　永続"

                                Case 6
                                    Ch = Ch & "     " & "$土圧　変動"

                                Case 7
                                    Ch = Ch & "     " & "$接岸力・牽引力"

                                ' Horizontal rows 8–11 are numbered 1–4 through J - 7, and rows
                                ' 12–15 through J - 11, so J = 12 gives $作用力1.
                                Case 8 To 11
                                    Ch = Ch & "     " & "$その他外力" & CStr(J - 7)

                                Case 12 To 15
                                    Ch = Ch & "     " & "$作用力" & CStr(J - 11)
                            End Select
                        Else

                            Select Case J
                                Case 0
                                    Ch = Ch & "     " & "$自重・浮力"

                                Case 1
                                    Ch = Ch & "     " & "$上載・永続"

                                Case 2
                                    Ch = Ch & "     " & "$上載・地震"

                                Case 3
                                    Ch = Ch & "     " & "$揚圧力"

                                Case 4
                                    Ch = Ch & "     " & "$土圧　永続"

                                Case 5
                                    Ch = Ch & "     " & "$土圧　変動"

                                ' Vertical rows 6–9 use J - 5 and rows 10–13 use J - 9, so J = 10
                                ' gives $作用力1.
                                Case 6 To 9
                                    Ch = Ch & "     " & "$その他外力" & CStr(J - 5)

                                Case 10 To 13
                                    Ch = Ch & "     " & "$作用力" & CStr(J - 9)
                            End Select
                        End If

                        .WriteLine(Ch)
                    Next
                Next

                '-------------
                '   部材係数
                '-------------
                Ch = "$部材係数"
                .WriteLine(Ch)

                ' GanmaB is written as three lines of four values, with no $ label on the value
                ' lines.
                For I = 0 To 2

                    Ch = ""
                    For J = 0 To 3
                        Ch = Ch _
                            & StrTool.ValToStr(GALDEREN.Gnk.GanmaB(I, J), "0.00")
                    Next
                    .WriteLine(Ch)
                Next

                '-------------
                '   材料係数
                '-------------
                Ch = "$材料係数"
                .WriteLine(Ch)

                ' GanmaM is written as two lines of three values.
                For I = 0 To 1

                    Ch = ""

                    For J = 0 To 2
                        Ch = Ch _
                            & StrTool.ValToStr(GALDEREN.Gnk.GanmaM(I, J), "0.00")
                    Next
                    .WriteLine(Ch)
                Next

                '----------------
                '   構造物係数
                '----------------
                Ch = "$構造物係数"
                .WriteLine(Ch)

                Ch = ""

                ' All six GanmaI values share one line.
                For I = 0 To 5
                    Ch = Ch _
                        & StrTool.ValToStr(GALDEREN.Gnk.GanmaI(I), "0.00")
                Next
                .WriteLine(Ch)

                '---------------
                '   使用限界
                '---------------
                Ch = "$使用限界"
                .WriteLine(Ch)

                ' sw_wlim comes first, then wlim in row-major order: (0,0), (0,1), (1,0), (1,1).
                Ch = StrTool.ValToStr(GALDEREN.Gnk.sw_wlim, "0") _
                    & StrTool.ValToStr(GALDEREN.Gnk.wlim(0, 0), "0.0000") _
                    & StrTool.ValToStr(GALDEREN.Gnk.wlim(0, 1), "0.0000") _
                    & StrTool.ValToStr(GALDEREN.Gnk.wlim(1, 0), "0.0000") _
                    & StrTool.ValToStr(GALDEREN.Gnk.wlim(1, 1), "0.0000") _
                    & "     " & "$かぶり＆許容ひび割れ幅"
                .WriteLine(Ch)

                ' EpFAs is written with seven decimals, more than any other fixed-point value in
                ' the file.
                Ch = StrTool.ValToStr(GALDEREN.Gnk.EpFAs, "0.0000000") _
                    & "     " & "$コンクリートの乾燥収縮及びクリープによるひび割れを考慮するための数値"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.Gnk.Tk_Oryk_a, "##0.0") _
                    & "     " & "$鉄筋応力度増加量の制限値"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.Gnk.m_dk2, "0.00") _
                    & StrTool.ValToStr(GALDEREN.Gnk.sw_KBR_mx, "0") _
                    & "     " & "$変動荷重の頻度の影響を考慮する係数＆純かぶりの制限"
                .WriteLine(Ch)

                '----------------
                '   疲労限界
                '----------------
                Ch = "$疲労限界"
                .WriteLine(Ch)

                ' The fatigue section opens with GHR.Hkd and the wave count np, which bounds both
                ' per-wave loops below.
                Ch = StrTool.ValToStr(GALDEREN.GHR.Hkd, "##0.000") _
                      & "     " & "$検討潮位"
                .WriteLine(Ch)

                Ch = StrTool.ValToStr(GALDEREN.GHR.np, "#0") _
                 & "     " & "$波条件データ数"
                .WriteLine(Ch)


                ' For each wave, a height/count line is followed by the GPos_Y block and then the
                ' GPos_T block. Each block is an npT count line and npT lines of Xi, Qi, Xj and
                ' Qj.
                For I = 0 To GALDEREN.GHR.np - 1

                    ' hd and ni share this line, and the same pair is written again at the start
                    ' of each wave under $疲労限界－作用力.
                    Ch = StrTool.ValToStr(GALDEREN.GHR.hd(I), "###0.000") _
                         & StrTool.ValToStr(GALDEREN.GHR.ni(I), "###########0", 22) _
                        & "     " & "$波高＆作用回数"
                    .WriteLine(Ch)

                    Ch = StrTool.ValToStr(GALDEREN.GHR.GPos_Y(I).npT, "#0") _
                           & "     " & "$波の山　等変分布荷重作用数"
                    .WriteLine(Ch)

                    For J = 0 To GALDEREN.GHR.GPos_Y(I).npT - 1
                        Ch = ""
                        Ch = Ch _
                            & StrTool.ValToStr(GALDEREN.GHR.GPos_Y(I).Xi(J), "##0.000")
                        Ch = Ch _
                            & StrTool.ValToStr(GALDEREN.GHR.GPos_Y(I).Qi(J), "##0.000")
                        Ch = Ch _
                            & StrTool.ValToStr(GALDEREN.GHR.GPos_Y(I).Xj(J), "##0.000")
                        Ch = Ch _
                            & StrTool.ValToStr(GALDEREN.GHR.GPos_Y(I).Qj(J), "##0.000")
                        .WriteLine(Ch)
                    Next

                    Ch = StrTool.ValToStr(GALDEREN.GHR.GPos_T(I).npT, "#0") _
                           & "     " & "$波の谷　等変分布荷重作用数"
                    .WriteLine(Ch)

                    For J = 0 To GALDEREN.GHR.GPos_T(I).npT - 1
                        Ch = ""
                        Ch = Ch _
                            & StrTool.ValToStr(GALDEREN.GHR.GPos_T(I).Xi(J), "##0.000")
                        Ch = Ch _
                            & StrTool.ValToStr(GALDEREN.GHR.GPos_T(I).Qi(J), "##0.000")
                        Ch = Ch _
                            & StrTool.ValToStr(GALDEREN.GHR.GPos_T(I).Xj(J), "##0.000")
                        Ch = Ch _
                            & StrTool.ValToStr(GALDEREN.GHR.GPos_T(I).Qj(J), "##0.000")
                        .WriteLine(Ch)
                    Next
                Next

                Ch = "$疲労限界－作用力"
                .WriteLine(Ch)

                ' Loops over the same np waves a second time, repeating the hd/ni line so each
                ' force block follows its wave.
                For I = 0 To GALDEREN.GHR.np - 1

                    Ch = StrTool.ValToStr(GALDEREN.GHR.hd(I), "###0.000") _
                    & StrTool.ValToStr(GALDEREN.GHR.ni(I), "###########0", 22) _
                    & "     " & "$波高＆作用回数"
                    .WriteLine(Ch)

                    For J = 0 To 1
                        If (J = 0) Then
                            ' Both parts use KuiNum(0) whatever the direction: KuiNum(0) support
                            ' entries and KuiNum(0) - 1 span entries, each as two lines. With
                            ' KuiNum(0) = 0, only the two part labels are written.
                            II = GALDEREN.khn.KuiNum(0)

                            Ch = "$支点部"
                            .WriteLine(Ch)
                        Else
                            II = GALDEREN.khn.KuiNum(0) - 1

                            Ch = "$支間部"
                            .WriteLine(Ch)
                        End If

                        For K = 0 To II - 1
                            For KK = 0 To 1
                                ' Each line pairs KuT_Y and KuT_T for the same wave, part and
                                ' entry: Mv and Vk from KuT_Y, then Mv and Vk from KuT_T.
                                Ch = StrTool.ValToStr(GALDEREN.GHR.KuT_Y(I, J, K).Mv(KK), "###0.000") _
                                     & StrTool.ValToStr(GALDEREN.GHR.KuT_Y(I, J, K).Vk(KK), "###0.000") _
                                     & StrTool.ValToStr(GALDEREN.GHR.KuT_T(I, J, K).Mv(KK), "###0.000") _
                                     & StrTool.ValToStr(GALDEREN.GHR.KuT_T(I, J, K).Vk(KK), "###0.000")
                                .WriteLine(Ch)
                            Next
                        Next
                    Next
                Next

                ' The mixed Boolean/Integer And is evaluated bitwise, with True as -1, so the
                ' block is written when KuiNum(0) > 0, KuiNum(1) is nonzero and SW is not 0. For
                ' KuiNum(0) = 2, KuiNum(1) = 3, SW = 1: -1 And 3 = 3, then 3 And -1 = 3, which is
                ' nonzero. All three operands are always evaluated.
                If ((GALDEREN.khn.KuiNum(0) > 0) And GALDEREN.khn.KuiNum(1) And (SW <> 0)) Then

                    '----------------------
                    '   荷重の設定状態
                    '----------------------
                    Ch = "$荷重の設定状態"
                    .WriteLine(Ch)

                    Ch = "$法線直角方向"
                    .WriteLine(Ch)

                    ' This block reads Include.HCm instead of GALDEREN. I = 0 selects HCm(0) for
                    ' $法線直角方向, and the repeat below uses HCm(1).
                    I = 0
                    For J = 0 To 1
                        If (J = 0) Then
                            Ch = "$水平方向"
                            .WriteLine(Ch)
                        Else
                            Ch = "$鉛直方向"
                            .WriteLine(Ch)
                        End If

                        ' Inside this nested With, the leading dot refers to Include.HCm(I) rather
                        ' than the outer Writer, so output has to go through Writer by name.
                        With Include.HCm(I)

                            Ch = StrTool.ValToStr(.CmbNm10(J), "#0") _
                                    & "     " & "$使用荷重データ数"
                            Writer.WriteLine(Ch)

                            ' CmbNm10(J) is written as the count and then bounds the list. J = 0
                            ' writes Cmb10_h entries and J = 1 writes Cmb10_v entries, one per
                            ' line.
                            For K = 0 To .CmbNm10(J) - 1
                                If (J = 0) Then
                                    Ch = StrTool.ValToStr(.Cmb10_h(K), "#0")
                                    Writer.WriteLine(Ch)
                                Else
                                    Ch = StrTool.ValToStr(.Cmb10_v(K), "#0")
                                    Writer.WriteLine(Ch)
                                End If
                            Next
                        End With
                    Next

                    Ch = "$法線平行方向"
                    .WriteLine(Ch)

                    ' Same layout as above, applied to Include.HCm(1).
                    I = 1
                    For J = 0 To 1
                        If (J = 0) Then
                            Ch = "$水平方向"
                            .WriteLine(Ch)
                        Else
                            Ch = "$鉛直方向"
                            .WriteLine(Ch)
                        End If

                        With Include.HCm(I)

                            Ch = StrTool.ValToStr(.CmbNm10(J), "#0") _
                                    & "     " & "$使用荷重データ数"
                            Writer.WriteLine(Ch)

                            For K = 0 To .CmbNm10(J) - 1
                                If (J = 0) Then
                                    Ch = StrTool.ValToStr(.Cmb10_h(K), "#0")
                                    Writer.WriteLine(Ch)
                                Else
                                    Ch = StrTool.ValToStr(.Cmb10_v(K), "#0")
                                    Writer.WriteLine(Ch)
                                End If
                            Next
                        End With
                    Next
                End If



                ' The two fatigue permanent-load groups, GHR.GPos_V(0) and GPos_V(1), come after
                ' the optional block, so their position in the file depends on whether that block
                ' was written.
                Ch = "$疲労限界－永久荷重"
                .WriteLine(Ch)

                For J = 0 To 1
                    Select Case J
                        Case 0
                            Ch = "自重"
                            .WriteLine(Ch)

                        Case 1
                            Ch = "浮力"
                            .WriteLine(Ch)

                    End Select

                    ' Same count-then-entries layout as the $上部工 load groups: npT distributed
                    ' lines, then npS concentrated lines.
                    Ch = StrTool.ValToStr(GALDEREN.GHR.GPos_V(J).npT, "#0") _
                           & "     " & "$等変分布荷重作用数"
                    .WriteLine(Ch)

                    For K = 0 To GALDEREN.GHR.GPos_V(J).npT - 1
                        Ch = ""
                        Ch = Ch _
                            & StrTool.ValToStr(GALDEREN.GHR.GPos_V(J).Xi(K), "##0.000")
                        Ch = Ch _
                            & StrTool.ValToStr(GALDEREN.GHR.GPos_V(J).Qi(K), "##0.000")
                        Ch = Ch _
                            & StrTool.ValToStr(GALDEREN.GHR.GPos_V(J).Xj(K), "##0.000")
                        Ch = Ch _
                            & StrTool.ValToStr(GALDEREN.GHR.GPos_V(J).Qj(K), "##0.000")
                        .WriteLine(Ch)
                    Next

                    Ch = StrTool.ValToStr(GALDEREN.GHR.GPos_V(J).npS, "#0") _
                           & "     " & "$集中荷重作用数"
                    .WriteLine(Ch)

                    For K = 0 To GALDEREN.GHR.GPos_V(J).npS - 1
                        Ch = ""
                        Ch = Ch _
                            & StrTool.ValToStr(GALDEREN.GHR.GPos_V(J).ys(K), "##0.000")
                        Ch = Ch _
                            & StrTool.ValToStr(GALDEREN.GHR.GPos_V(J).Pk(K), "##0.000")
                        Ch = Ch _
                            & StrTool.ValToStr(GALDEREN.GHR.GPos_V(J).Mk(K), "##0.000")
                        .WriteLine(Ch)
                    Next
                Next


                ' An empty line ends the file.
                Ch = ""
                .WriteLine(Ch)

                ' Close flushes the Shift-JIS writer, and the Using block then disposes the
                ' already-closed writer when it exits.
                .Close()


            End With
            End Using

            ' This runs only after every write succeeded, since any exception jumps straight to
            ' the Catch. Even then, the dirty flag is cleared only when SW is 0.
            If (SW = 0) Then
                FState.Dirty = False
            End If

        Catch ex As Exception
            ' The message box shows the exception text. Because the file was opened for overwrite,
            ' it may already hold only the lines written before the failure.
            Call AS_MSG_BOX.AS_MSG("ファイルの保存に失敗しました" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "保存エラー")
        End Try
    End Sub

End Module
End Namespace

' Loads a fixed-width, Shift-JIS text design file into a GALDEREN_data structure, reading it in
' the same order the writer produces it. The order is: a version line, basic calculation
' conditions and pile positions, per-group pile settings, rebar tables, the two cross-joint blocks
' with their load cases and pile results, footing-beam and checklist factors, and cantilever slab
' data. Most numeric fields sit in 11-character columns parsed with Val; rebar counts use
' 5-character columns. The file version read first decides which optional blocks are present and
' which defaults fill in for absent ones. Pile counts read early set array sizes and loop bounds
' that the cross-joint, pile-group and cantilever blocks depend on.
Option Explicit On
Imports System.IO

Namespace GALDEREN_SI
Partial Module FILE_IO

    ''' <summary>
    ''' Reads a design file into GALDEREN. The file is strictly sequential, so every ReadLine here must
    ''' stay in step with the writer, including those whose value is thrown away. When sw is 0 the
    ''' load is interactive: messages are shown, check data is copied, and the previous-file record
    ''' and the dirty flag are updated. Any other sw loads silently and also reads the checklist
    ''' block. Returns 0 on success, or 1 when the file is newer than the program or when reading
    ''' fails.
    ''' </summary>
    Function OpenFileAs(ByVal FileName As String, ByVal sw As Integer, ByRef GALDEREN As Include.GALDEREN_data) As Object

        Dim i As Integer, i0 As Integer
        Dim j As Integer, j1 As Integer, j2 As Integer
        Dim k As Integer, k0 As Integer, k1 As Integer, k2 As Integer
        Dim m As Integer, m1 As Integer, ks As Integer, A As String
        Dim tdata As Double, jdan As Integer, SV As Double, FileVer As Single
        ' kuiend is reused as a loop upper bound by several blocks below, so it must be set again
        ' just before each loop that uses it.
        Dim kuiend As Integer

        ' The result stays 0 unless the version check refuses the file or an exception reaches the
        ' Catch, where it becomes 1.
        OpenFileAs = 0
        Try
        ' Shift-JIS is needed because names and header lines contain Japanese text. The Using
        ' block disposes the reader on every exit, including the GoTo jump and exceptions.
        Using sr As New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

            ' The first line is the file version. Val reads only its leading numeric part, so a
            ' first line that does not start with a number gives 0, and every version gate below
            ' then takes its older-file branch.
            A = sr.ReadLine()

            FileVer = Val(A)
            ' A newer file is refused before GALDEREN.Init, so the data already in GALDEREN is left
            ' untouched on this path.
            If SysVer.SYS_VER_NUM < FileVer Then
                If sw = 0 Then
                    Call AS_MSG_BOX.AS_MSG("開こうとしているファイルは" + vbCr + _
                                    "現在使用しているシステムのバージョンよりも新しいバージョンで作成されたものです。" + vbCr + _
                                    "本システムを最新版にしてから開いて下さい", MsgBoxStyle.Critical, "ファイルエラー", Nothing)
                End If

                sr.Close()
                OpenFileAs = 1
                ' Jumping to the label leaves both the Using and the Try, so the reader is
                ' disposed and the function returns 1 without touching GALDEREN.
                GoTo FN_EX03
            End If

            ' Init runs only after the version check passes. Every field that this particular file
            ' version does not contain keeps the value Init gave it.
            Call GALDEREN.Init()

            '-----<< 計算条件の読込み >>-------------------------------------
            A = sr.ReadLine()
            ' The whole line is the name, not an 11-character column, so a name may hold spaces or
            ' be longer than 11 characters.
            GALDEREN.khn.Name = A
            A = sr.ReadLine()
            ' Fields in one line are 11-character columns: Mid$(A, 1, 11) is characters 1–11,
            ' Mid$(A, 12, 11) is 12–22, Mid$(A, 23, 11) is 23–33, and so on. A blank or short
            ' column gives 0 through Val.
            GALDEREN.khn.sww = Val(Mid$(A, 1, 11))
            GALDEREN.khn.Sw_KntP_D(0, 0) = Val(Mid$(A, 12, 11))
            GALDEREN.khn.Sw_KntP_D(0, 1) = Val(Mid$(A, 23, 11))
            GALDEREN.khn.Sw_KntP_D(1, 0) = Val(Mid$(A, 34, 11))
            GALDEREN.khn.Sw_KntP_D(1, 1) = Val(Mid$(A, 45, 11))
            A = sr.ReadLine()
            ' The first column is a flag read into i. When it is 0 or more, the two values just
            ' read are replaced by a pair chosen from sww; for example, sww = 2 gives (1, 0). The
            ' file's values are kept when the flag is negative or when sww is outside 0–6.
            i = Val(Mid$(A, 1, 11))
            GALDEREN.khn.Sw_KntP_Hk(0, 0) = Val(Mid$(A, 12, 11))
            GALDEREN.khn.Sw_KntP_Hk(0, 1) = Val(Mid$(A, 23, 11))
            If i >= 0 Then
                Select Case GALDEREN.khn.sww
                    Case 0, 4, 5
                        GALDEREN.khn.Sw_KntP_Hk(0, 0) = 1
                        GALDEREN.khn.Sw_KntP_Hk(0, 1) = 1
                    Case 1, 2, 3, 6
                        GALDEREN.khn.Sw_KntP_Hk(0, 0) = 1
                        GALDEREN.khn.Sw_KntP_Hk(0, 1) = 0
                End Select
            End If
            A = sr.ReadLine()
            ' This is the same flag rule for the second row, but with a different case table: sww
            ' = 3 gives (1, 1) here, while the first row gives (1, 0), and sww = 1, 2 or 6 zero
            ' both values.
            i = Val(Mid$(A, 1, 11))
            GALDEREN.khn.Sw_KntP_Hk(1, 0) = Val(Mid$(A, 12, 11))
            GALDEREN.khn.Sw_KntP_Hk(1, 1) = Val(Mid$(A, 23, 11))
            If i >= 0 Then
                Select Case GALDEREN.khn.sww
                    Case 0, 3, 4, 5
                        GALDEREN.khn.Sw_KntP_Hk(1, 0) = 1
                        GALDEREN.khn.Sw_KntP_Hk(1, 1) = 1
                    Case 1, 2, 6
                        GALDEREN.khn.Sw_KntP_Hk(1, 0) = 0
                        GALDEREN.khn.Sw_KntP_Hk(1, 1) = 0
                End Select
            End If

            A = sr.ReadLine()
            GALDEREN.khn.Sw_Sekkei = Val(Mid$(A, 1, 11))
            GALDEREN.khn.sw_KuiJKN = Val(Mid$(A, 12, 11))
            ' Sw_minK is read again in the footing-beam block, and that later value replaces this
            ' one.
            GALDEREN.Clj.Sw_minK = Val(Mid$(A, 23, 11))

            ' This line is skipped but must still be consumed to keep later reads aligned.
            A = sr.ReadLine()
            A = sr.ReadLine()
            GALDEREN.khn.B_Length = Val(Mid$(A, 1, 11))

            A = sr.ReadLine()
            GALDEREN.khn.B_Widths = Val(Mid$(A, 1, 11))
            A = sr.ReadLine()
            GALDEREN.khn.Jobu_Up_z = Val(Mid$(A, 1, 11))
            A = sr.ReadLine()
            GALDEREN.khn.Jobu_Up_h = Val(Mid$(A, 1, 11))
            A = sr.ReadLine()
            GALDEREN.khn.Jobu_Dw = Val(Mid$(A, 1, 11))
            A = sr.ReadLine()
            GALDEREN.khn.Jobu_sp1 = Val(Mid$(A, 1, 11))
            A = sr.ReadLine()
            GALDEREN.khn.Jobu_sp2 = Val(Mid$(A, 1, 11))
            A = sr.ReadLine()
            GALDEREN.khn.B_KuiJdn = Val(Mid$(A, 1, 11))
            A = sr.ReadLine()
            GALDEREN.khn.K_TopPos = Val(Mid$(A, 1, 11))
            A = sr.ReadLine()
            GALDEREN.khn.Fck = Val(Mid$(A, 1, 11))
            A = sr.ReadLine()
            GALDEREN.khn.Eck = Val(Mid$(A, 1, 11))
            A = sr.ReadLine()
            GALDEREN.khn.Ess = Val(Mid$(A, 1, 11))
            A = sr.ReadLine()
            GALDEREN.khn.Fyk = Val(Mid$(A, 1, 11))
            A = sr.ReadLine()
            GALDEREN.khn.Fuk = Val(Mid$(A, 1, 11))
            A = sr.ReadLine()
            GALDEREN.khn.SGm = Val(Mid$(A, 1, 11))

            A = sr.ReadLine()
            ' The two pile counts read here set the sizes of the pile-position, pile-group,
            ' cross-joint and cantilever arrays and the line counts of many later blocks.
            GALDEREN.khn.KuiNum(0) = Val(Mid$(A, 1, 11))
            A = sr.ReadLine()
            GALDEREN.khn.KuiNum(1) = Val(Mid$(A, 1, 11))

            ' ReDim to KuiNum gives KuiNum + 1 elements, but only KuiNum lines are read. With a
            ' count of 0, no line is read and a single element remains, which the zero-pile
            ' handling at the end relies on.
            ReDim GALDEREN.khn.HK(0).KuiPos(GALDEREN.khn.KuiNum(0))
            kuiend = GALDEREN.khn.KuiNum(0) - 1
            For i = 0 To kuiend
                A = sr.ReadLine()
                GALDEREN.khn.HK(0).KuiPos(i) = Val(Mid$(A, 1, 11))
            Next i

            ' Only files above 11002 store the second row's pile positions. Older files get evenly
            ' spaced positions derived from B_Length and B_KuiJdn, without consuming any lines.
            If FileVer > 11002 Then
                ReDim GALDEREN.khn.HK(1).KuiPos(GALDEREN.khn.KuiNum(1))
                kuiend = GALDEREN.khn.KuiNum(1) - 1
                For i = 0 To kuiend
                    A = sr.ReadLine()
                    GALDEREN.khn.HK(1).KuiPos(i) = Val(Mid$(A, 1, 11))
                Next i
            Else
                ' The leftover length beyond whole spacings is split equally between the two ends.
                ' Example: B_Length 10 and B_KuiJdn 3 give tdata 3.333 and jdan 3, so SV = 0.333 ×
                ' 3 / 2 = 0.5 and the positions are 0.5, 3.5, 6.5. For an exact fit, B_Length 9
                ' gives jdan 2 and SV 1.5, so half a spacing sits at each end.
                tdata = GALDEREN.khn.B_Length / GALDEREN.khn.B_KuiJdn
                If GALDEREN.khn.B_KuiJdn <> 0 Then
                    jdan = Int(GALDEREN.khn.B_Length / GALDEREN.khn.B_KuiJdn)
                    If Math.Abs(tdata - jdan) < 0.0001 Then
                        jdan = jdan - 1
                        SV = GALDEREN.khn.B_KuiJdn / 2
                    Else
                        SV = (tdata - jdan) * GALDEREN.khn.B_KuiJdn / 2
                    End If

                    ReDim GALDEREN.khn.HK(1).KuiPos(GALDEREN.khn.KuiNum(1))
                    GALDEREN.khn.HK(1).KuiPos(0) = SV
                    For i = 1 To GALDEREN.khn.KuiNum(1) - 1
                        GALDEREN.khn.HK(1).KuiPos(i) = GALDEREN.khn.HK(1).KuiPos(i - 1) + GALDEREN.khn.B_KuiJdn
                    Next i
                Else
                    ' With zero spacing, the positions array is only sized, so every second-row
                    ' position stays 0.
                    ReDim GALDEREN.khn.HK(1).KuiPos(GALDEREN.khn.KuiNum(1))
                End If
            End If

            '-----<< 杭の設定 >>-----------------------------------------------
            If FileVer > 13100 Then
                ' Three pile groups, j = 1 to 3. Group 1 is sized from KuiNum(0), and groups 2 and
                ' 3 from KuiNum(1). The inner loop runs up to UBound, so it reads KuiNum + 1 lines
                ' per group, one more than the pile count.
                For j = 1 To 3
                    A = sr.ReadLine()
                    GALDEREN.khn.JKN(j).sw_KuiSet = Val(Mid$(A, 1, 11))
                    A = sr.ReadLine()
                    GALDEREN.khn.JKN(j).sw_KuiJKN = Val(Mid$(A, 1, 11))
                    A = sr.ReadLine()
                    GALDEREN.khn.JKN(j).Ip = Val(Mid$(A, 1, 11))
                    GALDEREN.khn.JKN(j).Kv = Val(Mid$(A, 12, 11))
                    If j = 1 Then
                        ReDim GALDEREN.khn.JKN(j).sw_JKN(GALDEREN.khn.KuiNum(0))
                        ReDim GALDEREN.khn.JKN(j).Kv_JKN(GALDEREN.khn.KuiNum(0))
                    Else
                        ReDim GALDEREN.khn.JKN(j).sw_JKN(GALDEREN.khn.KuiNum(1))    '基礎ばり杭の位置データ(左->右)書く
                        ReDim GALDEREN.khn.JKN(j).Kv_JKN(GALDEREN.khn.KuiNum(1))    '基礎ばり杭の間隔を保存する配列（左->右）書く
                    End If
                    For i = 0 To UBound(GALDEREN.khn.JKN(j).sw_JKN)
                        A = sr.ReadLine()
                        GALDEREN.khn.JKN(j).sw_JKN(i) = Val(Mid$(A, 1, 11))
                        GALDEREN.khn.JKN(j).Kv_JKN(i) = Val(Mid$(A, 12, 11))
                    Next i
                Next j

            Else
                ' Files up to 13100 have no pile-group block. Every group and every pile then
                ' takes the global sw_KuiJKN, with zero values elsewhere, and no lines are
                ' consumed.
                For j = 1 To 3
                    GALDEREN.khn.JKN(j).sw_KuiSet = 0
                    GALDEREN.khn.JKN(j).sw_KuiJKN = GALDEREN.khn.sw_KuiJKN
                    GALDEREN.khn.JKN(j).Ip = 0
                    GALDEREN.khn.JKN(j).Kv = 0
                    If j = 1 Then
                        ReDim GALDEREN.khn.JKN(j).sw_JKN(GALDEREN.khn.KuiNum(0))
                        ReDim GALDEREN.khn.JKN(j).Kv_JKN(GALDEREN.khn.KuiNum(0))
                    Else
                        ReDim GALDEREN.khn.JKN(j).sw_JKN(GALDEREN.khn.KuiNum(1))
                        ReDim GALDEREN.khn.JKN(j).Kv_JKN(GALDEREN.khn.KuiNum(1))
                    End If
                    For i = 0 To UBound(GALDEREN.khn.JKN(j).sw_JKN)
                        GALDEREN.khn.JKN(j).sw_JKN(i) = GALDEREN.khn.sw_KuiJKN
                        GALDEREN.khn.JKN(j).Kv_JKN(i) = 0
                    Next i
                Next j

            End If

            ' k0 is the last rebar group index. Files above 13000 hold eight groups (0–7), and
            ' older ones hold seven (0–6).
            If FileVer > 13000 Then
                k0 = 7
            Else
                k0 = 6
            End If
            A = sr.ReadLine()

            '-----<< 鉄筋の入力 >>-------------------------------------------
            For k2 = 0 To k0
                ' The layout per group k2 is one header line, then for each k1 a header line, then
                ' for each m a header line followed by 7 rows (m = 0) or 4 rows (m = 1) of table
                ' data.
                A = sr.ReadLine()
                For k1 = 0 To 3
                    A = sr.ReadLine()
                    For m = 0 To 1
                        A = sr.ReadLine()
                        If m = 0 Then
                            i = 0
                            For j1 = 0 To 6
                                A = sr.ReadLine()
                                For j2 = 0 To 17
                                    ' Each row has 18 five-character columns starting at 1 + 5 ×
                                    ' j2, so j2 = 17 covers characters 86–90. CInt rounds the
                                    ' parsed value to an integer.
                                    GALDEREN.KMWS(k2, k1).Kke(j1, j2) = CInt(Val(Mid$(A, 1 + 5 * j2, 5)))
                                    ' i sums every count in the table so that an all-zero table
                                    ' can be detected after the rows are read.
                                    i = i + GALDEREN.KMWS(k2, k1).Kke(j1, j2)
                                Next j2
                            Next j1
                        Else
                            i = 0
                            For j1 = 0 To 3
                                A = sr.ReadLine()
                                For j2 = 0 To 17
                                    GALDEREN.KMWS(k2, k1).Kss(j1, j2) = CInt(Val(Mid$(A, 1 + 5 * j2, 5)))
                                    i = i + GALDEREN.KMWS(k2, k1).Kss(j1, j2)
                                Next j2
                            Next j1
                        End If

                        ' An all-zero table is treated as empty and refilled by Set_KMWS_Data. k1
                        ' Mod 2 maps k1 = 0, 1, 2, 3 to 0, 1, 0, 1.
                        If i = 0 Then Call GALDEREN.KMWS(k2, k1).Set_KMWS_Data(k2, k1 Mod 2, m)
                    Next m
                Next k1
            Next k2

            ' Files up to 13000 have no group 7, so it is reset and filled with both m tables
            ' without any check, and no lines are consumed.
            If FileVer <= 13000 Then
                '新規に追加された352(上D38ダブル)を初期化
                For k2 = 7 To 7
                    For k1 = 0 To 3
                        GALDEREN.KMWS(k2, k1).Init()
                        For m = 0 To 1
                            GALDEREN.KMWS(k2, k1).Set_KMWS_Data(k2, k1 Mod 2, m)
                        Next m
                    Next k1
                Next k2
            End If
            '-----<< 十字継手の設定 >>-----------------------------------------
            A = sr.ReadLine()
            ' Two cross-joint blocks follow, and block j1 uses pile count KuiNum(j1) throughout.
            For j1 = 0 To 1
                A = sr.ReadLine()
                A = sr.ReadLine()
                ' JBkb_T, JBkb_Y, Pich_T and Pich_Y are the block-wide values that older files
                ' copy into every segment further down.
                GALDEREN.jbk(j1).JBkb_T(0) = Val(Mid$(A, 1, 11))
                GALDEREN.jbk(j1).JBkb_T(1) = Val(Mid$(A, 12, 11))
                A = sr.ReadLine()
                GALDEREN.jbk(j1).JBkb_Y(0) = Val(Mid$(A, 1, 11))
                GALDEREN.jbk(j1).JBkb_Y(1) = Val(Mid$(A, 12, 11))
                For i = 0 To 1
                    A = sr.ReadLine()
                    GALDEREN.jbk(j1).HTK(i).TKei = Val(Mid$(A, 1, 11))
                    GALDEREN.jbk(j1).HTK(i).Pich = Val(Mid$(A, 12, 11))
                    GALDEREN.jbk(j1).HTK(i).Angl = Val(Mid$(A, 23, 11))
                    GALDEREN.jbk(j1).HTK(i).Cple = Val(Mid$(A, 34, 11))
                Next i
                For i = 0 To 1
                    A = sr.ReadLine()
                    GALDEREN.jbk(j1).Pich_T(i, 0) = Val(Mid$(A, 1, 11))
                    GALDEREN.jbk(j1).Pich_T(i, 1) = Val(Mid$(A, 12, 11))
                    A = sr.ReadLine()
                    GALDEREN.jbk(j1).Pich_Y(i, 0) = Val(Mid$(A, 1, 11))
                    GALDEREN.jbk(j1).Pich_Y(i, 1) = Val(Mid$(A, 12, 11))
                Next i

                A = sr.ReadLine()
                GALDEREN.jbk(j1).m_dk = Val(Mid$(A, 1, 11))
                GALDEREN.jbk(j1).Sw_TKF = Val(Mid$(A, 12, 11))
                GALDEREN.jbk(j1).sw_HTK_h = Val(Mid$(A, 23, 11))
                A = sr.ReadLine()
                GALDEREN.jbk(j1).sw_k = Val(Mid$(A, 1, 11))

                ' The sw_k value just read is replaced, so sw_k is 1 after every load.
                GALDEREN.jbk(j1).sw_k = 1
                GALDEREN.jbk(j1).chkKuiNum = GALDEREN.khn.KuiNum(j1)
                If j1 = 0 Then
                    ' The loops further down take their bounds from the lengths of jbp_H and jbp_V
                    ' as they are after these Init_Jbp calls. For piles, the second argument is 2
                    ' × KuiNum − 2; for example, 3 piles give 4.
                    Call GALDEREN.jbk(j1).Init_Jbp(0, 0, 3, 0)    'Init_Jbp_LenTK() Ver.996 汎用化
                    If GALDEREN.khn.KuiNum(j1) > 0 Then
                        ' With no piles in row 0, no vertical Init_Jbp call is made, and every
                        ' later jbp_V loop for that row is likewise skipped under the same KuiNum
                        ' > 0 test.
                        Call GALDEREN.jbk(j1).Init_Jbp(1, (GALDEREN.khn.KuiNum(j1) * 2) - 2, 3, 0)    'Init_Jbp_LenTK() Ver.996 汎用化 ケタ数は初期値3とする
                    End If
                Else
                    If GALDEREN.khn.KuiNum(j1) > 0 Then
                        Call GALDEREN.jbk(j1).Init_Jbp(0, (GALDEREN.khn.KuiNum(j1) * 2) - 2, 3, 0)    'Init_Jbp_LenTK() Ver.996 汎用化 ケタ数は初期値3とする
                        Call GALDEREN.jbk(j1).Init_Jbp(1, (GALDEREN.khn.KuiNum(j1) * 2) - 2, 3, 0)    'Init_Jbp_LenTK() Ver.996 汎用化 ケタ数は初期値3とする
                    End If

                End If

                ' Files above 13100 store per-segment data: two lines per segment (i = 0, 1), each
                ' with six 11-character columns.
                If FileVer > 13100 Then
                    A = sr.ReadLine()
                    GALDEREN.jbk(j1).Sw_BzShgn = Val(Mid$(A, 1, 11))
                    A = sr.ReadLine()
                    GALDEREN.jbk(j1).sw_Haba = Val(Mid$(A, 1, 11))
                    GALDEREN.jbk(j1).Haba = Val(Mid$(A, 12, 11))
                    A = sr.ReadLine()
                    GALDEREN.jbk(j1).sw_TK_c = Val(Mid$(A, 1, 11))
                    GALDEREN.jbk(j1).sw_TK_hs = Val(Mid$(A, 12, 11))

                    If j1 = 0 Then
                        ' Row 0 always reads its horizontal segments. Row 1 reads both its segment
                        ' sets only when it has piles, matching the Init_Jbp calls above.
                        kuiend = GALDEREN.jbk(j1).jbp_H.Length - 1
                        For m = 0 To kuiend
                            For i = 0 To 1
                                A = sr.ReadLine()
                                GALDEREN.jbk(j1).jbp_H(m).TKKN(i) = Val(Mid$(A, 1, 11))
                                GALDEREN.jbk(j1).jbp_H(m).TKFN(i) = Val(Mid$(A, 12, 11))
                                GALDEREN.jbk(j1).jbp_H(m).TKHn(i) = Val(Mid$(A, 23, 11))
                                GALDEREN.jbk(j1).jbp_H(m).JBkb(i) = Val(Mid$(A, 34, 11))
                                GALDEREN.jbk(j1).jbp_H(m).Pich(i) = Val(Mid$(A, 45, 11))

                                GALDEREN.jbk(j1).jbp_H(m).TgKm(i) = Val(Mid$(A, 56, 11))
                            Next i
                        Next m
                        If GALDEREN.khn.KuiNum(j1) > 0 Then
                            kuiend = GALDEREN.jbk(j1).jbp_V.Length - 1
                            For m = 0 To kuiend
                                For i = 0 To 1
                                    A = sr.ReadLine()
                                    GALDEREN.jbk(j1).jbp_V(m).TKKN(i) = Val(Mid$(A, 1, 11))
                                    GALDEREN.jbk(j1).jbp_V(m).TKFN(i) = Val(Mid$(A, 12, 11))
                                    GALDEREN.jbk(j1).jbp_V(m).TKHn(i) = Val(Mid$(A, 23, 11))
                                    GALDEREN.jbk(j1).jbp_V(m).JBkb(i) = Val(Mid$(A, 34, 11))
                                    GALDEREN.jbk(j1).jbp_V(m).Pich(i) = Val(Mid$(A, 45, 11))
                                    GALDEREN.jbk(j1).jbp_V(m).TgKm(i) = Val(Mid$(A, 56, 11))

                                Next i
                            Next m
                        End If
                    Else
                        If GALDEREN.khn.KuiNum(j1) > 0 Then
                            kuiend = GALDEREN.jbk(j1).jbp_H.Length - 1
                            For m = 0 To kuiend
                                For i = 0 To 1
                                    A = sr.ReadLine()
                                    GALDEREN.jbk(j1).jbp_H(m).TKKN(i) = Val(Mid$(A, 1, 11))
                                    GALDEREN.jbk(j1).jbp_H(m).TKFN(i) = Val(Mid$(A, 12, 11))
                                    GALDEREN.jbk(j1).jbp_H(m).TKHn(i) = Val(Mid$(A, 23, 11))
                                    GALDEREN.jbk(j1).jbp_H(m).JBkb(i) = Val(Mid$(A, 34, 11))
                                    GALDEREN.jbk(j1).jbp_H(m).Pich(i) = Val(Mid$(A, 45, 11))
                                    GALDEREN.jbk(j1).jbp_H(m).TgKm(i) = Val(Mid$(A, 56, 11))
                                Next i
                            Next m

                            kuiend = GALDEREN.jbk(j1).jbp_V.Length - 1
                            For m = 0 To kuiend
                                For i = 0 To 1
                                    A = sr.ReadLine()
                                    GALDEREN.jbk(j1).jbp_V(m).TKKN(i) = Val(Mid$(A, 1, 11))
                                    GALDEREN.jbk(j1).jbp_V(m).TKFN(i) = Val(Mid$(A, 12, 11))
                                    GALDEREN.jbk(j1).jbp_V(m).TKHn(i) = Val(Mid$(A, 23, 11))
                                    GALDEREN.jbk(j1).jbp_V(m).JBkb(i) = Val(Mid$(A, 34, 11))
                                    GALDEREN.jbk(j1).jbp_V(m).Pich(i) = Val(Mid$(A, 45, 11))
                                    GALDEREN.jbk(j1).jbp_V(m).TgKm(i) = Val(Mid$(A, 56, 11))
                                Next i
                            Next m
                        End If
                    End If
                Else
                    ' In older files, each segment inherits the block-wide values read above, and
                    ' Haba defaults to 1.
                    GALDEREN.jbk(j1).Sw_BzShgn = 0    'Ver8.01
                    GALDEREN.jbk(j1).sw_Haba = 0
                    GALDEREN.jbk(j1).sw_TK_c = 0    'VerMH IndexDef()で初期化すると初期状態でONになってしまう
                    GALDEREN.jbk(j1).Haba = 1
                    GALDEREN.jbk(j1).sw_TK_hs = 0
                    '側面データのコピー
                    If j1 = 0 Then
                        kuiend = GALDEREN.jbk(j1).jbp_H.Length - 1
                        For m = 0 To kuiend
                            For i = 0 To 1
                                GALDEREN.jbk(j1).jbp_H(m).JBkb(i) = GALDEREN.jbk(j1).JBkb_T(i)
                                GALDEREN.jbk(j1).jbp_H(m).Pich(i) = GALDEREN.jbk(j1).Pich_T(0, i)
                            Next i
                        Next m
                        If GALDEREN.khn.KuiNum(j1) > 0 Then
                            kuiend = GALDEREN.jbk(j1).jbp_V.Length - 1
                            For m = 0 To kuiend
                                ' Vertical segments with index below KuiNum take the first pitch
                                ' row, and the remaining ones take the second. For example, with 3
                                ' piles, segments 0–2 use Pich_Y(0, …) and segments 3 and up use
                                ' Pich_Y(1, …).
                                If m < GALDEREN.khn.KuiNum(j1) Then
                                    For i = 0 To 1
                                        GALDEREN.jbk(j1).jbp_V(m).JBkb(i) = GALDEREN.jbk(j1).JBkb_Y(i)
                                        GALDEREN.jbk(j1).jbp_V(m).Pich(i) = GALDEREN.jbk(j1).Pich_Y(0, i)
                                    Next i
                                Else
                                    For i = 0 To 1
                                        GALDEREN.jbk(j1).jbp_V(m).JBkb(i) = GALDEREN.jbk(j1).JBkb_Y(i)
                                        GALDEREN.jbk(j1).jbp_V(m).Pich(i) = GALDEREN.jbk(j1).Pich_Y(1, i)
                                    Next i
                                End If
                            Next m
                        End If
                    Else
                        If GALDEREN.khn.KuiNum(j1) > 0 Then
                            kuiend = GALDEREN.jbk(j1).jbp_H.Length - 1
                            For m = 0 To kuiend
                                If m < GALDEREN.khn.KuiNum(j1) Then
                                    For i = 0 To 1
                                        GALDEREN.jbk(j1).jbp_H(m).JBkb(i) = GALDEREN.jbk(j1).JBkb_T(i)
                                        GALDEREN.jbk(j1).jbp_H(m).Pich(i) = GALDEREN.jbk(j1).Pich_T(0, i)
                                    Next i
                                Else
                                    For i = 0 To 1
                                        GALDEREN.jbk(j1).jbp_H(m).JBkb(i) = GALDEREN.jbk(j1).JBkb_T(i)
                                        GALDEREN.jbk(j1).jbp_H(m).Pich(i) = GALDEREN.jbk(j1).Pich_T(1, i)
                                    Next i
                                End If
                            Next m
                            kuiend = GALDEREN.jbk(j1).jbp_V.Length - 1
                            For m = 0 To kuiend
                                If m < GALDEREN.khn.KuiNum(j1) Then
                                    For i = 0 To 1
                                        GALDEREN.jbk(j1).jbp_V(m).JBkb(i) = GALDEREN.jbk(j1).JBkb_Y(i)
                                        GALDEREN.jbk(j1).jbp_V(m).Pich(i) = GALDEREN.jbk(j1).Pich_Y(0, i)
                                    Next i
                                Else
                                    For i = 0 To 1
                                        GALDEREN.jbk(j1).jbp_V(m).JBkb(i) = GALDEREN.jbk(j1).JBkb_Y(i)
                                        GALDEREN.jbk(j1).jbp_V(m).Pich(i) = GALDEREN.jbk(j1).Pich_Y(1, i)
                                    Next i
                                End If
                            Next m
                        End If
                    End If
                End If

                A = sr.ReadLine()
                ' There are 17 horizontal load cases. Each has a name line, a count npT followed
                ' by npT lines of four columns, then a count npS followed by npS lines of three
                ' columns. A count of 0 means no lines follow.
                For i = 0 To 16
                    A = sr.ReadLine()
                    GALDEREN.jbk(j1).GPos_H(i).Name = A
                    A = sr.ReadLine()
                    GALDEREN.jbk(j1).GPos_H(i).npT = Val(Mid$(A, 1, 11))
                    For m = 0 To GALDEREN.jbk(j1).GPos_H(i).npT - 1
                        A = sr.ReadLine()
                        GALDEREN.jbk(j1).GPos_H(i).Xi(m) = Val(Mid$(A, 1, 11))
                        GALDEREN.jbk(j1).GPos_H(i).Qi(m) = Val(Mid$(A, 12, 11))
                        GALDEREN.jbk(j1).GPos_H(i).Xj(m) = Val(Mid$(A, 23, 11))
                        GALDEREN.jbk(j1).GPos_H(i).Qj(m) = Val(Mid$(A, 34, 11))
                    Next m
                    A = sr.ReadLine()
                    GALDEREN.jbk(j1).GPos_H(i).npS = Val(Mid$(A, 1, 11))
                    For m = 0 To GALDEREN.jbk(j1).GPos_H(i).npS - 1
                        A = sr.ReadLine()
                        GALDEREN.jbk(j1).GPos_H(i).ys(m) = Val(Mid$(A, 1, 11))
                        GALDEREN.jbk(j1).GPos_H(i).Pk(m) = Val(Mid$(A, 12, 11))
                        GALDEREN.jbk(j1).GPos_H(i).Mk(m) = Val(Mid$(A, 23, 11))
                    Next m
                Next i
                A = sr.ReadLine()
                ' There are 13 vertical load cases, with the same layout as the horizontal ones.
                For i = 0 To 12
                    A = sr.ReadLine()
                    GALDEREN.jbk(j1).GPos_V(i).Name = A
                    A = sr.ReadLine()
                    GALDEREN.jbk(j1).GPos_V(i).npT = Val(Mid$(A, 1, 11))
                    For m = 0 To GALDEREN.jbk(j1).GPos_V(i).npT - 1
                        A = sr.ReadLine()
                        GALDEREN.jbk(j1).GPos_V(i).Xi(m) = Val(Mid$(A, 1, 11))
                        GALDEREN.jbk(j1).GPos_V(i).Qi(m) = Val(Mid$(A, 12, 11))
                        GALDEREN.jbk(j1).GPos_V(i).Xj(m) = Val(Mid$(A, 23, 11))
                        GALDEREN.jbk(j1).GPos_V(i).Qj(m) = Val(Mid$(A, 34, 11))
                    Next m
                    A = sr.ReadLine()
                    GALDEREN.jbk(j1).GPos_V(i).npS = Val(Mid$(A, 1, 11))
                    For m = 0 To GALDEREN.jbk(j1).GPos_V(i).npS - 1
                        A = sr.ReadLine()
                        GALDEREN.jbk(j1).GPos_V(i).ys(m) = Val(Mid$(A, 1, 11))
                        GALDEREN.jbk(j1).GPos_V(i).Pk(m) = Val(Mid$(A, 12, 11))
                        GALDEREN.jbk(j1).GPos_V(i).Mk(m) = Val(Mid$(A, 23, 11))
                    Next m
                Next i
                A = sr.ReadLine()
                ' The pile result array is set up for KuiNum(j1) before its lines are read. Its
                ' bounds must cover the indices used in the loop below.
                GALDEREN.jbk(j1).Set_KuiTo_Array(GALDEREN.khn.KuiNum(j1), 0)
                ' Each of the 4 cases has a header line, then for m1 = 0 KuiNum entries and for m1
                ' = 1 KuiNum − 1 entries, with two lines per entry. For example, 3 piles give 6
                ' and 4 lines. With 0 piles, both inner loops run no passes.
                For m = 0 To 3
                    A = sr.ReadLine()
                    For m1 = 0 To 1
                        A = sr.ReadLine()
                        If m1 = 0 Then
                            kuiend = GALDEREN.khn.KuiNum(j1)
                        Else
                            kuiend = GALDEREN.khn.KuiNum(j1) - 1
                        End If
                        For i0 = 0 To kuiend - 1
                            For ks = 0 To 1
                                A = sr.ReadLine()
                                GALDEREN.jbk(j1).KuT(m, m1, i0).Mv(ks) = Val(Mid$(A, 1, 11))
                                GALDEREN.jbk(j1).KuT(m, m1, i0).Hk(ks) = Val(Mid$(A, 12, 11))
                                GALDEREN.jbk(j1).KuT(m, m1, i0).Vk(ks) = Val(Mid$(A, 23, 11))
                                GALDEREN.jbk(j1).KuT(m, m1, i0).Mh(ks) = Val(Mid$(A, 34, 11))
                            Next ks
                        Next i0
                    Next m1
                Next m

                If sw = 0 Then
                    ' The check copy is taken per row, only after that row's block has been read
                    ' completely.
                    Call Include.Cpy_Chkjbk_Data(j1, GALDEREN)
                End If

            Next j1
            '-----<< 基礎梁の設定 >>------------------------------------------
            A = sr.ReadLine()
            ' This skips two header lines; the third read supplies the first data line.
            A = sr.ReadLine()
            A = sr.ReadLine()

            GALDEREN.Clj.sw_Genk(0) = Val(Mid$(A, 1, 11))
            GALDEREN.Clj.sw_Genk(1) = Val(Mid$(A, 12, 11))

            A = sr.ReadLine()
            GALDEREN.Clj.sw_Genk(2) = Val(Mid$(A, 1, 11))

            ' These values come from the same line as sw_Genk(2), in its second and third columns.
            GALDEREN.Clj.sw_Genk(3) = Val(Mid$(A, 12, 11))
            GALDEREN.Clj.sw_Genk(4) = Val(Mid$(A, 23, 11))
            A = sr.ReadLine()
            GALDEREN.Clj.sw_Genk(5) = Val(Mid$(A, 1, 11))
            GALDEREN.Clj.sw_Genk(6) = Val(Mid$(A, 12, 11))
            A = sr.ReadLine()
            GALDEREN.Clj.Sw_BZ_Cal = Val(Mid$(A, 1, 11))
            A = sr.ReadLine()
            ' This Sw_minK replaces the value read with the basic calculation conditions.
            GALDEREN.Clj.Sw_minK = Val(Mid$(A, 1, 11))
            GALDEREN.Clj.sw_Asn_kt = Val(Mid$(A, 12, 11))
            '処理の順番を考慮すると
            'sw_KyAHkS＝sw_Ky_HkSの反転
            'sw_Ky_HkS=1;sw_KyAHkS=0;
            'sw_Ky_HkS=0;sw_KyAHkS=1;

            A = sr.ReadLine()
            GALDEREN.Clj.sw_DMN_Zu = Val(Mid$(A, 1, 11))
            GALDEREN.Clj.Sw_Set_PVal = Val(Mid$(A, 12, 11))
            GALDEREN.Clj.Sw_Cal_Sval = Val(Mid$(A, 23, 11))
            GALDEREN.Clj.sw_Ky_HkS = Val(Mid$(A, 34, 11))
            GALDEREN.Clj.sw_KyAHkS = Val(Mid$(A, 45, 11))
            GALDEREN.Clj.sw_Ky_Sdn = Val(Mid$(A, 56, 11))
            GALDEREN.Clj.sw_Ky_AsS = Val(Mid$(A, 67, 11))

            A = sr.ReadLine()
            GALDEREN.Clj.Sw_FlatSlav = Val(Mid$(A, 1, 11))
            GALDEREN.Clj.FKsu(0, 0) = Val(Mid$(A, 12, 11))
            GALDEREN.Clj.FKsu(0, 1) = Val(Mid$(A, 23, 11))
            GALDEREN.Clj.FKsu(1, 0) = Val(Mid$(A, 34, 11))
            GALDEREN.Clj.FKsu(1, 1) = Val(Mid$(A, 45, 11))
            For i = 0 To 1
                For j = 0 To 1
                    ' A zero factor, such as the one a blank column yields, is turned into 1.
                    If GALDEREN.Clj.FKsu(i, j) = 0 Then
                        GALDEREN.Clj.FKsu(i, j) = 1
                    End If
                Next j
            Next i

            A = sr.ReadLine()
            GALDEREN.Clj.Sw_Marume = Val(Mid$(A, 1, 11))
            GALDEREN.Clj.sw_Keta_TKK = Val(Mid$(A, 12, 11))

            ' For files up to 13106, the read sw_KyAHkS is discarded and derived from sw_Ky_HkS
            ' instead. sw_Ky_AsS becomes 0 only for exactly 13106, and 1 for every older file.
            If FileVer <= 13106 Then
                If GALDEREN.Clj.sw_Ky_HkS = 0 Then
                    GALDEREN.Clj.sw_KyAHkS = 1
                Else
                    GALDEREN.Clj.sw_KyAHkS = 0
                End If
                If FileVer = 13106 Then
                    GALDEREN.Clj.sw_Ky_AsS = 0
                Else
                    GALDEREN.Clj.sw_Ky_AsS = 1
                End If
            End If

            A = sr.ReadLine()    'チェックリスト形状種類
            For j = 0 To 1
                A = sr.ReadLine()    'チェックリスト形状種類
                ' There are 2 × 8 names, each taking a whole line like the design name.
                For i = 0 To 7
                    A = sr.ReadLine()
                    GALDEREN.Clj.KT_Name(j, i) = A
                Next i
            Next j

            A = sr.ReadLine()
            A = sr.ReadLine()

            ' Factor table GanmaF has 16 rows for j = 0 and 14 for j = 1, after one header line
            ' each. Every row holds 4 columns at 1 + 11 × m.
            For j = 0 To 1

                A = sr.ReadLine()
                If j = 0 Then
                    i = 16
                Else
                    i = 14
                End If
                For k = 0 To i - 1
                    A = sr.ReadLine()
                    For m = 0 To 3
                        GALDEREN.Gnk.GanmaF(j, k, m) = Val(Mid$(A, 1 + 11 * m, 11))
                    Next m
                Next k
            Next j

            A = sr.ReadLine()
            ' GanmaB has three rows of four columns, and GanmaM below has two rows of three. Each
            ' row is one line.
            For j = 0 To 2
                A = sr.ReadLine()
                For k = 0 To 3
                    GALDEREN.Gnk.GanmaB(j, k) = Val(Mid$(A, 1 + k * 11, 11))
                Next k
            Next j

            A = sr.ReadLine()
            For j = 0 To 1
                A = sr.ReadLine()
                For k = 0 To 2
                    GALDEREN.Gnk.GanmaM(j, k) = Val(Mid$(A, 1 + k * 11, 11))
                Next k
            Next j

            A = sr.ReadLine()
            A = sr.ReadLine()    'チェックリスト項目の形状名称用
            ' All six GanmaI values come from a single line.
            For k = 0 To 5
                GALDEREN.Gnk.GanmaI(k) = Val(Mid$(A, 1 + k * 11, 11))
            Next k

            A = sr.ReadLine()
            A = sr.ReadLine()    'C部材
            GALDEREN.Gnk.sw_wlim = Val(Mid$(A, 1, 11))
            GALDEREN.Gnk.wlim(0, 0) = Val(Mid$(A, 12, 11))
            GALDEREN.Gnk.wlim(0, 1) = Val(Mid$(A, 23, 11))
            GALDEREN.Gnk.wlim(1, 0) = Val(Mid$(A, 34, 11))
            GALDEREN.Gnk.wlim(1, 1) = Val(Mid$(A, 45, 11))
            ' A zero in the second wlim row falls back to the first row's value in the same
            ' column. For example, wlim(0, 1) = 0.4 and wlim(1, 1) = 0 leave wlim(1, 1) = 0.4.
            For i = 0 To 1
                If GALDEREN.Gnk.wlim(1, i) = 0 Then GALDEREN.Gnk.wlim(1, i) = GALDEREN.Gnk.wlim(0, i)
            Next i

            A = sr.ReadLine()
            GALDEREN.Gnk.EpFAs = Val(Mid$(A, 1, 11))    'EpFAs:杭による基礎梁幅制限
            A = sr.ReadLine()
            GALDEREN.Gnk.Tk_Oryk_a = Val(Mid$(A, 1, 11))    'Tk_Oryk_a
            A = sr.ReadLine()    'm_dk2
            GALDEREN.Gnk.m_dk2 = Val(Mid$(A, 1, 11))
            GALDEREN.Gnk.sw_KBR_mx = Val(Mid$(A, 12, 11))

            '-----<< 片持ちスラブの入力 >>------------------------------------
            A = sr.ReadLine()
            A = sr.ReadLine()
            GALDEREN.GHR.Hkd = Val(Mid$(A, 1, 11))

            A = sr.ReadLine()
            ' np is the number of cantilever entries. Each entry has one line with hd and ni, then
            ' two load lists (GPos_Y, then GPos_T), each given as a count followed by that many
            ' lines.
            GALDEREN.GHR.np = Val(Mid$(A, 1, 11))

            For m = 0 To GALDEREN.GHR.np - 1
                A = sr.ReadLine()
                GALDEREN.GHR.hd(m) = Val(Mid$(A, 1, 11))
                GALDEREN.GHR.ni(m) = Val(Mid$(A, 12, 22))

                A = sr.ReadLine()
                GALDEREN.GHR.GPos_Y(m).npT = Val(Mid$(A, 1, 11))
                For j = 0 To GALDEREN.GHR.GPos_Y(m).npT - 1
                    A = sr.ReadLine()
                    GALDEREN.GHR.GPos_Y(m).Xi(j) = Val(Mid$(A, 1, 11))
                    GALDEREN.GHR.GPos_Y(m).Qi(j) = Val(Mid$(A, 12, 11))
                    GALDEREN.GHR.GPos_Y(m).Xj(j) = Val(Mid$(A, 23, 11))
                    GALDEREN.GHR.GPos_Y(m).Qj(j) = Val(Mid$(A, 34, 11))
                Next j
                A = sr.ReadLine()
                GALDEREN.GHR.GPos_T(m).npT = Val(Mid$(A, 1, 11))
                For j = 0 To GALDEREN.GHR.GPos_T(m).npT - 1
                    A = sr.ReadLine()
                    GALDEREN.GHR.GPos_T(m).Xi(j) = Val(Mid$(A, 1, 11))
                    GALDEREN.GHR.GPos_T(m).Qi(j) = Val(Mid$(A, 12, 11))
                    GALDEREN.GHR.GPos_T(m).Xj(j) = Val(Mid$(A, 23, 11))
                    GALDEREN.GHR.GPos_T(m).Qj(j) = Val(Mid$(A, 34, 11))
                Next j
            Next m
            ' The cantilever result arrays are set up for KuiNum(0) even when the file predates
            ' the block that fills them.
            Call GALDEREN.GHR.Set_KuiTo_Array(GALDEREN.khn.KuiNum(0), 0)
            ' Only files above 11000 carry cantilever pile results. Each line holds Y and T values
            ' side by side, with the same KuiNum and KuiNum − 1 entry counts as the cross-joint
            ' results.
            If FileVer > 11000 Then
                A = sr.ReadLine()
                For m = 0 To GALDEREN.GHR.np - 1
                    A = sr.ReadLine()
                    For m1 = 0 To 1
                        If m1 = 0 Then
                            kuiend = GALDEREN.khn.KuiNum(0)
                            A = sr.ReadLine()
                        Else
                            kuiend = GALDEREN.khn.KuiNum(0) - 1
                            A = sr.ReadLine()
                        End If
                        For i0 = 0 To kuiend - 1
                            For ks = 0 To 1
                                A = sr.ReadLine()
                                GALDEREN.GHR.KuT_Y(m, m1, i0).Mv(ks) = Val(Mid$(A, 1, 11))
                                GALDEREN.GHR.KuT_Y(m, m1, i0).Vk(ks) = Val(Mid$(A, 12, 11))
                                GALDEREN.GHR.KuT_T(m, m1, i0).Mv(ks) = Val(Mid$(A, 23, 11))
                                GALDEREN.GHR.KuT_T(m, m1, i0).Vk(ks) = Val(Mid$(A, 34, 11))
                            Next ks
                        Next i0
                    Next m1
                Next m
            End If
            ' This block is read only when sw is not 0. Its values go to GARDENIA_CheckList, not
            ' into GALDEREN.
            If GALDEREN.khn.KuiNum(0) > 0 And GALDEREN.khn.KuiNum(1) And sw <> 0 Then

                A = sr.ReadLine()

                For m = 0 To 1
                    A = sr.ReadLine()
                    For m1 = 0 To 1
                        A = sr.ReadLine()
                        A = sr.ReadLine()
                        ' The count read here decides how many of the lines below belong to this
                        ' combination list.
                        GARDENIA_CheckList.ChkCmbNm(m, m1) = Val(Mid$(A, 1, 11))

                        For i = 0 To GARDENIA_CheckList.ChkCmbNm(m, m1) - 1
                            A = sr.ReadLine()
                            GARDENIA_CheckList.ChkCmbNmHV(m, m1, i) = Val(Mid$(A, 1, 11))
                        Next i
                    Next m1
                Next m
            End If

            ' Only files above 11001 carry the two GPos_V load lists, laid out like the
            ' cross-joint load cases but without name lines.
            If FileVer > 11001 Then
                A = sr.ReadLine()
                For m1 = 0 To 1
                    A = sr.ReadLine()
                    A = sr.ReadLine()
                    GALDEREN.GHR.GPos_V(m1).npT = Val(Mid$(A, 1, 11))

                    For i = 0 To GALDEREN.GHR.GPos_V(m1).npT - 1
                        A = sr.ReadLine()
                        GALDEREN.GHR.GPos_V(m1).Xi(i) = Val(Mid$(A, 1, 11))
                        GALDEREN.GHR.GPos_V(m1).Qi(i) = Val(Mid$(A, 12, 11))
                        GALDEREN.GHR.GPos_V(m1).Xj(i) = Val(Mid$(A, 23, 11))
                        GALDEREN.GHR.GPos_V(m1).Qj(i) = Val(Mid$(A, 34, 11))
                    Next i
                    A = sr.ReadLine()
                    GALDEREN.GHR.GPos_V(m1).npS = Val(Mid$(A, 1, 11))
                    For i = 0 To GALDEREN.GHR.GPos_V(m1).npS - 1
                        A = sr.ReadLine()
                        GALDEREN.GHR.GPos_V(m1).ys(i) = Val(Mid$(A, 1, 11))
                        GALDEREN.GHR.GPos_V(m1).Pk(i) = Val(Mid$(A, 12, 11))
                        GALDEREN.GHR.GPos_V(m1).Mk(i) = Val(Mid$(A, 23, 11))
                    Next i
                Next m1
            End If
            If sw = 0 Then
                Call Include.Cpy_ChkGHR_Data(GALDEREN)    'ver8.04 rev
            End If

            '-----<< ２段配筋に対する処置 >>----------------------------------
            If GALDEREN.khn.KuiNum(0) = 0 Then
                ' A zero pile count is turned into one pile at position 0 only after every read
                ' sized by the count is done. KuiPos(0) exists because the earlier ReDim always
                ' leaves one element.
                GALDEREN.khn.KuiNum(0) = 1
                GALDEREN.khn.HK(0).KuiPos(0) = 0
            End If

            sr.Close()

            ' The window title drops the last four characters of GALDEREN_FTitle; for example,
            ' "plan.dat" shows as "plan".
            frmMain.Text = Include.frmMainName & Left$(Include.GALDEREN_FTitle, Len(Include.GALDEREN_FTitle) - 4)
            If sw = 0 Then
                If Include.GALDEREN_FTitle <> "" Then
                    ' The previous-file record is updated only when a title is set, so an empty
                    ' title leaves the last record in place.
                    Include.GALDEREN_PrvTL = Left$(Include.GALDEREN_FTitle, Len(Include.GALDEREN_FTitle) - 4)
                    Include.GALDEREN_PrvFP = Include.GALDEREN_FPath
                End If
                ' Dirty is cleared only for interactive loads, since the data then matches the
                ' file just read.
                FState.Dirty = 0
            End If
        End Using

        Catch ex As Exception
            ' Every exception raised inside the Try ends here, not only a missing file. GALDEREN.Init
            ' has already run by then, so GALDEREN can be left holding a partly loaded design. The
            ' message is shown only when sw is 0, and the result is 1.
            If sw = 0 Then
                Call AS_MSG_BOX.AS_MSG("ファイルが見つかりません", MsgBoxStyle.OkOnly, "エラー", Nothing)
            End If
            OpenFileAs = 1
        End Try
' Only the version refusal jumps here. By then the result is already 1 and the reader has been
' disposed on leaving the Using.
FN_EX03:
    End Function

End Module
End Namespace

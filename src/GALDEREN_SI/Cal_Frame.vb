' Computes shear and bending moment along a straight beam in one of four directions chosen by sw,
' using a displacement-method solver that works on the module-level joint array cj and member
' array Mm, and writes the results to text outputs and to the jbp result arrays. Every calculation
' runs in the same order: build the span and its load joints, place supports and midpoint joints,
' subdivide, assemble and solve, recover member-end forces, tag members, then print. Those steps
' share cj, Mm, ktp, skp, Ks, Heni and Cs, so each pass rebuilds the model from scratch and the
' order must not change. Cal_EK instead moves a unit load across every joint to build influence
' lines, and the fatigue routines repeat the pipeline per load set and keep the largest positive
' and negative values at each jbp position.
Namespace GALDEREN_SI
Partial Module Cal_Frame
    ''' <summary>
    ''' Working joints of the current model, in creation order rather than position order;
    ''' Set_Mm_Kju_Data rebuilds this at the start of every calculation, and Member_Data.Section
    ''' reads it directly through sp and ep.
    ''' </summary>
    Private cj() As Joint_Data
    ''' <summary>
    ''' Members of the current model, kept in ascending position because every split inserts the new
    ''' piece right after the member it cuts; the extraction routines rely on this to see the left
    ''' member's end before the right member's start at a shared joint.
    ''' </summary>
    Private Mm() As Member_Data
    ''' <summary>
    ''' Position-sorted joints: Set_Mm_Divide fills only X, Y and Jnt, while Cal_EK replaces them
    ''' with deep copies that carry the influence values read by Print_ek_ckj.
    ''' </summary>
    Private ckj() As Joint_Data
    ''' <summary>
    ''' Swap buffer for the bubble sort of ckj in Cal_EK.
    ''' </summary>
    Private DmyCj As Joint_Data

    ''' <summary>
    ''' ktp holds the cj index of each support joint and ktp_x its position, one entry per support
    ''' in KuiPos order; skp and skp_x hold the same for the joints placed midway between
    ''' neighbouring supports.
    ''' </summary>
    Private ktp() As Integer
    Private ktp_x() As Double
    Private skp() As Integer
    Private skp_x() As Double
    ''' <summary>
    ''' Number of unknown displacements, the sum of Jnt over all joints; it sizes Ks, Heni and Cs
    ''' and bounds every loop in CalInverse.
    ''' </summary>
    Private m_iI As Single
    ''' <summary>
    ''' Assembled stiffness matrix; after CalInverse it holds the eliminated factors instead of the
    ''' stiffness, so it must be assembled again before any new solve.
    ''' </summary>
    Private Ks(,) As Double
    ''' <summary>
    ''' Starts as a copy of the load vector Cs and is overwritten in place with the solved
    ''' displacements.
    ''' </summary>
    Private Heni() As Double
    ''' <summary>
    ''' Load vector: joint loads are written first, then each member's end loads are added into the
    ''' same slots.
    ''' </summary>
    Private Cs() As Double
    ''' <summary>
    ''' Scratch load set for Cal_Dmn_HR_Data, used when a varying load is replaced by one uniform
    ''' segment.
    ''' </summary>
    Private HH_GPow As GairyokuData
    ''' <summary>
    ''' Running totals of applied vertical load and moment from the last Cal_Matrix or Cal_Matrix_ek
    ''' call; Print_Chk_Pow writes sV beside the summed shear jumps as a check.
    ''' </summary>
    Private sV As Double
    Private sM As Double
    Public max_l As Double = 1
    ''' <summary>
    ''' Runs one ordinary load combination for direction sw. sw 0 uses the height between Jobu_Up_z
    ''' and K_TopPos, sw 1 the width B_Widths, sw 2 and 3 the length B_Length; sw 0 and 1 read
    ''' jbk(0) with HCm(0), sw 2 and 3 read jbk(1) with HCm(1), and entry n of the chosen Cmb10
    ''' table gives nn, the load set. The model is printed before subdivision and the results after,
    ''' so the first record describes input and the second output.
    ''' </summary>
    Sub Cal_Dmn(ByVal sw As Integer, ByVal n As Integer, ByVal fp As Integer, ByVal fpp As Integer, ByVal GALDEREN As GALDEREN_data)
        Dim nn As Integer
        Dim Length As Double

        ' Heights and lengths pass through funMarume to three places; the width B_Widths is used
        ' as stored.
        Select Case sw
            Case 0
                Length = funMarume(Math.Abs(GALDEREN.khn.Jobu_Up_z - GALDEREN.khn.K_TopPos), 3, MRE_SW)
                Set_Mm_Kju_Data(Length, GALDEREN.jbk(0).GPos_H(HCm(0).Cmb10_h(n)))
                nn = HCm(0).Cmb10_h(n)
            Case 1
                Length = GALDEREN.khn.B_Widths
                Set_Mm_Kju_Data(Length, GALDEREN.jbk(0).GPos_V(HCm(0).Cmb10_v(n)))
                nn = HCm(0).Cmb10_v(n)
            Case 2
                Length = funMarume(GALDEREN.khn.B_Length, 3, MRE_SW)
                Set_Mm_Kju_Data(Length, GALDEREN.jbk(1).GPos_H(HCm(1).Cmb10_h(n)))
                nn = HCm(1).Cmb10_h(n)
            Case 3
                Length = funMarume(GALDEREN.khn.B_Length, 3, MRE_SW)
                Set_Mm_Kju_Data(Length, GALDEREN.jbk(1).GPos_V(HCm(1).Cmb10_v(n)))
                nn = HCm(1).Cmb10_v(n)
        End Select
        ' Stores the length rounded by CInt plus one in slot sw; a length of 7.3 stores 8.
        GARDENIA_PZK_mk.b_ymx(sw) = CInt(Length) + 1
        Call Set_KuiTob(Length, sw, GALDEREN.khn)
        ' Label rule: for sw 0 and 2, combinations 13 to 16 may carry a name from KT_Name row 0,
        ' and for sw 1 and 3, combinations 9 to 12 from row 1; an empty name or a lower number
        ' falls back to mjSW 0, so the printer uses Gr_Moji. Example: sw 1 with nn 10 uses
        ' KT_Name(1, 1) when set. An nn outside these ranges prints no record.
        Select Case sw
            Case 0, 2
                Select Case nn
                    Case 0 To 12
                        Call PrintSgnData_Fp(fp, sw, n, nn, 0, "", GALDEREN)
                    Case 13 To 16
                        If GALDEREN.Clj.KT_Name(0, nn - 13) = "" Then
                            Call PrintSgnData_Fp(fp, sw, n, nn, 0, "", GALDEREN)
                        Else
                            Call PrintSgnData_Fp(fp, sw, n, nn, 1, GALDEREN.Clj.KT_Name(0, nn - 13), GALDEREN)
                        End If
                End Select
            Case 1, 3
                Select Case nn
                    Case 0 To 8
                        Call PrintSgnData_Fp(fp, sw, n, nn, 0, "", GALDEREN)
                    Case 9 To 12
                        If GALDEREN.Clj.KT_Name(1, nn - 9) = "" Then
                            Call PrintSgnData_Fp(fp, sw, n, nn, 0, "", GALDEREN)
                        Else
                            Call PrintSgnData_Fp(fp, sw, n, nn, 1, GALDEREN.Clj.KT_Name(1, nn - 9), GALDEREN)
                        End If
                End Select
        End Select
        ' Subdivision comes after the model record, so that record lists only load, support and
        ' end joints, and before Cal_Matrix, which needs the fine members.
        Call Set_Mm_Divide(Length)
        Call Cal_Matrix(sw, nn, GALDEREN.khn)
        ' The stp tags are set after subdivision and before both result printers, which write them
        ' as the last column of each row.
        Call Set_jbp_Stp(sw)
        Call PrintCalData(sw, n, nn)
        Select Case sw
            Case 0, 2
                Select Case nn
                    Case 0 To 12
                        Call PrintCalData_Fp(fp, sw, n, nn, 0, "")
                    Case 13 To 16
                        If GALDEREN.Clj.KT_Name(0, nn - 13) = "" Then
                            Call PrintCalData_Fp(fp, sw, n, nn, 0, "")
                        Else
                            Call PrintCalData_Fp(fp, sw, n, nn, 1, GALDEREN.Clj.KT_Name(0, nn - 13))
                        End If
                End Select
            Case 1, 3
                Select Case nn
                    Case 0 To 8
                        Call PrintCalData_Fp(fp, sw, n, nn, 0, "")
                    Case 9 To 12
                        If GALDEREN.Clj.KT_Name(1, nn - 9) = "" Then
                            Call PrintCalData_Fp(fp, sw, n, nn, 0, "")
                        Else
                            Call PrintCalData_Fp(fp, sw, n, nn, 1, GALDEREN.Clj.KT_Name(1, nn - 9))
                        End If
                End Select
        End Select
        ' Compares total applied load with the shear jumps at the kt_pt positions for this
        ' combination.
        Call Print_Chk_Pow(fpp, sw, nn)
    End Sub
    ''' <summary>
    ''' Turns support positions into joints with fixity. sw 0 clamps joint 0 only, giving a
    ''' cantilever from x = 0; sw 1 uses KuiNum(0) and HK(0).KuiPos, sw 2 and 3 use KuiNum(1) and
    ''' HK(1).KuiPos. A support on an existing joint reuses it; one inside a member splits that
    ''' member. With two or more supports a free joint is then placed midway between each
    ''' neighbouring pair, and at the end all members get fresh arrays from Init.
    ''' </summary>
    Sub Set_KuiTob(ByVal Lng As Double, ByVal sw As Integer, ByVal khn As KihonData)
        '骨とも点の生成
        Dim i As Integer
        Dim j As Integer
        Dim sp As Integer
        Dim X(1) As Double
        Dim nk(3) As Integer
        Dim lng_cj As Integer
        For i = 0 To Mm.Length - 1
            j = Mm(i).sp
        Next
        ' nk(sw) becomes 1 only when the direction has at least two supports; it gates the
        ' midpoint pass below.
        For i = 0 To 3
            nk(i) = 0
        Next
        Select Case sw
            Case 0
                ' sw 0 gets a single ktp entry pointing at joint 0, and skp and skp_x one zero
                ' slot each, so later code that reads their lengths still finds arrays.
                ReDim ktp(0)
                ReDim ktp_x(0)
                ReDim skp(0)
                ReDim skp_x(0)
                ktp(0) = 0
                ' Jnt 0 gives the joint no unknowns, so x = 0 is fully fixed while the far end
                ' keeps the free state from Init.
                cj(0).Jnt = 0 : cj(0).pJnt = 0
            Case 1
                ' One ktp slot per support; the midpoint arrays get one fewer and are only resized
                ' when there are two or more supports.
                ReDim ktp(khn.KuiNum(0) - 1)
                ReDim ktp_x(khn.KuiNum(0) - 1)
                If khn.KuiNum(0) - 2 >= 0 Then
                    ReDim skp(khn.KuiNum(0) - 2)
                    ReDim skp_x(khn.KuiNum(0) - 2)
                    nk(sw) = 1
                End If
                ' For each support the member scan stops at the first member whose start, end or
                ' interior holds the position, with 0.0001 slack at the ends. A position beyond
                ' every member matches nothing and leaves ktp(i) at 0.
                For i = 0 To khn.KuiNum(0) - 1
                    For j = 0 To Mm.Length - 1
                        If Math.Abs(khn.HK(0).KuiPos(i) - cj(Mm(j).sp).X) < 0.0001 Then  'スパンの始点に桁位置
                            ' With sw_KuiSet 0 all supports follow one rule: a lone support is
                            ' clamped, otherwise sw_KuiJKN chooses; with any other value each
                            ' support i uses its own sw_JKN(i) and Kv_JKN(i).
                            If khn.JKN(sw).sw_KuiSet = 0 Then
                                If khn.KuiNum(0) = 1 Then   '桁１本
                                    cj(Mm(j).sp).Jnt = 0
                                    cj(Mm(j).sp).pJnt = 0
                                ElseIf khn.JKN(sw).sw_KuiJKN = 0 Then   '単純支持
                                    cj(Mm(j).sp).Jnt = 1
                                    cj(Mm(j).sp).pJnt = 1
                                ElseIf khn.JKN(sw).sw_KuiJKN = 1 Then   '剛結
                                    cj(Mm(j).sp).Jnt = 0
                                    cj(Mm(j).sp).pJnt = 0
                                Else
                                    ' Jnt is left as it was, so the joint keeps its deflection
                                    ' unknown and Cal_Matrix adds kh(0) to that diagonal term;
                                    ' pJnt 3 only marks the type in the printout.
                                    cj(Mm(j).sp).pJnt = 3            '任意バネ支持
                                    cj(Mm(j).sp).kh(0) = khn.JKN(sw).Kv
                                End If
                            Else
                                If khn.JKN(sw).sw_JKN(i) = 0 Then   '単純支持
                                    cj(Mm(j).sp).Jnt = 1
                                    cj(Mm(j).sp).pJnt = 1
                                ElseIf khn.JKN(sw).sw_JKN(i) = 1 Then   '剛結
                                    cj(Mm(j).sp).Jnt = 0
                                    cj(Mm(j).sp).pJnt = 0
                                Else
                                    cj(Mm(j).sp).pJnt = 3            '任意バネ支持
                                    cj(Mm(j).sp).kh(0) = khn.JKN(sw).Kv_JKN(i)
                                End If
                            End If
                            ' The joint's own X is recorded, so ktp_x is exact even though the
                            ' match allowed 0.0001 slack.
                            ktp(i) = Mm(j).sp
                            ktp_x(i) = cj(Mm(j).sp).X
                            Exit For
                        ElseIf Math.Abs(khn.HK(0).KuiPos(i) - cj(Mm(j).ep).X) < 0.0001 Then  'スパンの終点に桁位置
                            If khn.JKN(sw).sw_KuiSet = 0 Then
                                If khn.KuiNum(0) = 1 Then   '桁１本
                                    cj(Mm(j).ep).Jnt = 0
                                    cj(Mm(j).ep).pJnt = 0
                                ElseIf khn.JKN(sw).sw_KuiJKN = 0 Then   '単純支持
                                    cj(Mm(j).ep).Jnt = 1
                                    cj(Mm(j).ep).pJnt = 1
                                ElseIf khn.JKN(sw).sw_KuiJKN = 1 Then   '剛結
                                    cj(Mm(j).ep).Jnt = 0
                                    cj(Mm(j).ep).pJnt = 0
                                Else
                                    cj(Mm(j).ep).pJnt = 3            '任意バネ支持
                                    cj(Mm(j).ep).kh(0) = khn.JKN(sw).Kv
                                End If
                            Else
                                If khn.JKN(sw).sw_JKN(i) = 0 Then   '単純支持
                                    cj(Mm(j).ep).Jnt = 1
                                    cj(Mm(j).ep).pJnt = 1
                                ElseIf khn.JKN(sw).sw_JKN(i) = 1 Then   '剛結
                                    cj(Mm(j).ep).Jnt = 0
                                    cj(Mm(j).ep).pJnt = 0
                                Else
                                    cj(Mm(j).ep).pJnt = 3            '任意バネ支持
                                    cj(Mm(j).ep).kh(0) = khn.JKN(sw).Kv_JKN(i)
                                End If
                            End If
                            ktp(i) = Mm(j).ep
                            ktp_x(i) = cj(Mm(j).ep).X
                            Exit For
                        ElseIf cj(Mm(j).sp).X < khn.HK(0).KuiPos(i) And khn.HK(0).KuiPos(i) < cj(Mm(j).ep).X Then '部材内に桁位置
                            sp = cj.Length
                            ReDim Preserve cj(sp)
                            cj(sp).Init()
                            cj(sp).X = khn.HK(0).KuiPos(i)
                            cj(sp).Y = 0.0#
                            If khn.JKN(sw).sw_KuiSet = 0 Then
                                If khn.KuiNum(0) = 1 Then   '桁１本
                                    cj(sp).Jnt = 0
                                    cj(sp).pJnt = 0
                                ElseIf khn.JKN(sw).sw_KuiJKN = 0 Then   '単純支持
                                    cj(sp).Jnt = 1
                                    cj(sp).pJnt = 1
                                ElseIf khn.JKN(sw).sw_KuiJKN = 1 Then   '剛結
                                    cj(sp).Jnt = 0
                                    cj(sp).pJnt = 0
                                Else
                                    cj(sp).pJnt = 3            '任意バネ支持
                                    cj(sp).kh(0) = khn.JKN(sw).Kv
                                End If
                            Else
                                If khn.JKN(sw).sw_JKN(i) = 0 Then   '単純支持
                                    cj(sp).Jnt = 1
                                    cj(sp).pJnt = 1
                                ElseIf khn.JKN(sw).sw_JKN(i) = 1 Then   '剛結
                                    cj(sp).Jnt = 0
                                    cj(sp).pJnt = 0
                                Else
                                    cj(sp).pJnt = 3            '任意バネ支持
                                    cj(sp).kh(0) = khn.JKN(sw).Kv_JKN(i)
                                End If
                            End If
                            ktp(i) = sp
                            ktp_x(i) = cj(sp).X
                            ' Load intensity at the cut, interpolated linearly: a member from x 0
                            ' to 4 with Qi 2 and Qj 6 cut at 1 gives 2 + 1/4 × 4 = 3, so the
                            ' pieces carry 2 to 3 and 3 to 6 and the total load is unchanged.
                            X(0) = (cj(sp).X - cj(Mm(j).sp).X) / (cj(Mm(j).ep).X - cj(Mm(j).sp).X) * (Mm(j).Qj - Mm(j).Qi) + Mm(j).Qi
                            X(1) = Mm(j).Qj
                            lng_cj = Mm.Length
                            ReDim Preserve Mm(lng_cj)
                            ' Members j and later move up one slot, copying only sp, ep, Qi and
                            ' Qj; member j+1 is then rewritten as the right-hand piece. Leaving
                            ' the member loop afterwards matters because Mm has just grown under
                            ' it.
                            For n = lng_cj - 1 To j Step -1
                                Mm(n + 1).sp = Mm(n).sp
                                Mm(n + 1).ep = Mm(n).ep
                                Mm(n + 1).Qi = Mm(n).Qi
                                Mm(n + 1).Qj = Mm(n).Qj
                            Next
                            Mm(j).ep = sp
                            Mm(j + 1).sp = sp
                            Mm(j).Qj = X(0)
                            Mm(j + 1).Qi = X(0)
                            Mm(j + 1).Qj = X(1)
                            Exit For
                        End If
                    Next
                Next
            ' sw 2 and 3 repeat the same placement with row 1 of KuiNum and HK and with the JKN
            ' settings of their own sw.
            Case 2, 3
                ReDim ktp(khn.KuiNum(1) - 1)
                ReDim ktp_x(khn.KuiNum(1) - 1)
                If khn.KuiNum(1) - 2 >= 0 Then
                    ReDim skp(khn.KuiNum(1) - 2)
                    ReDim skp_x(khn.KuiNum(1) - 2)
                    nk(sw) = 1
                End If
                For i = 0 To khn.KuiNum(1) - 1
                    For j = 0 To Mm.Length - 1
                        If Math.Abs(khn.HK(1).KuiPos(i) - cj(Mm(j).sp).X) < 0.0001 Then  'スパンの始点に桁位置
                            If khn.JKN(sw).sw_KuiSet = 0 Then
                                If khn.KuiNum(1) = 1 Then   '桁１本
                                    cj(Mm(j).sp).Jnt = 0
                                    cj(Mm(j).sp).pJnt = 0
                                ElseIf khn.JKN(sw).sw_KuiJKN = 0 Then   '単純支持
                                    cj(Mm(j).sp).Jnt = 1
                                    cj(Mm(j).sp).pJnt = 1
                                ElseIf khn.JKN(sw).sw_KuiJKN = 1 Then   '剛結
                                    cj(Mm(j).sp).Jnt = 0
                                    cj(Mm(j).sp).pJnt = 0
                                Else
                                    cj(Mm(j).sp).pJnt = 3            '任意バネ支持
                                    cj(Mm(j).sp).kh(0) = khn.JKN(sw).Kv
                                End If
                            Else
                                If khn.JKN(sw).sw_JKN(i) = 0 Then   '単純支持
                                    cj(Mm(j).sp).Jnt = 1
                                    cj(Mm(j).sp).pJnt = 1
                                ElseIf khn.JKN(sw).sw_JKN(i) = 1 Then   '剛結
                                    cj(Mm(j).sp).Jnt = 0
                                    cj(Mm(j).sp).pJnt = 0
                                Else
                                    cj(Mm(j).sp).pJnt = 3            '任意バネ支持
                                    cj(Mm(j).sp).kh(0) = khn.JKN(sw).Kv_JKN(i)
                                End If
                            End If
                            ktp(i) = Mm(j).sp
                            ktp_x(i) = cj(Mm(j).sp).X
                            Exit For
                        ElseIf Math.Abs(khn.HK(1).KuiPos(i) - cj(Mm(j).ep).X) < 0.0001 Then  'スパンの終点に桁位置
                            If khn.JKN(sw).sw_KuiSet = 0 Then
                                If khn.KuiNum(1) = 1 Then   '桁１本
                                    cj(Mm(j).ep).Jnt = 0
                                    cj(Mm(j).ep).pJnt = 0
                                ElseIf khn.JKN(sw).sw_KuiJKN = 0 Then   '単純支持
                                    cj(Mm(j).ep).Jnt = 1
                                    cj(Mm(j).ep).pJnt = 1
                                ElseIf khn.JKN(sw).sw_KuiJKN = 1 Then   '剛結
                                    cj(Mm(j).ep).Jnt = 0
                                    cj(Mm(j).ep).pJnt = 0
                                Else
                                    cj(Mm(j).ep).pJnt = 3            '任意バネ支持
                                    cj(Mm(j).ep).kh(0) = khn.JKN(sw).Kv
                                End If
                            Else
                                If khn.JKN(sw).sw_JKN(i) = 0 Then   '単純支持
                                    cj(Mm(j).ep).Jnt = 1
                                    cj(Mm(j).ep).pJnt = 1
                                ElseIf khn.JKN(sw).sw_JKN(i) = 1 Then   '剛結
                                    cj(Mm(j).ep).Jnt = 0
                                    cj(Mm(j).ep).pJnt = 0
                                Else
                                    cj(Mm(j).ep).pJnt = 3            '任意バネ支持
                                    cj(Mm(j).ep).kh(0) = khn.JKN(sw).Kv_JKN(i)
                                End If
                            End If
                            ktp(i) = Mm(j).ep
                            ktp_x(i) = cj(Mm(j).ep).X
                            Exit For
                        ElseIf cj(Mm(j).sp).X < khn.HK(1).KuiPos(i) And khn.HK(1).KuiPos(i) < cj(Mm(j).ep).X Then '部材内に桁位置
                            sp = cj.Length
                            ReDim Preserve cj(sp)
                            cj(sp).Init()
                            cj(sp).X = khn.HK(1).KuiPos(i)
                            cj(sp).Y = 0.0#
                            If khn.JKN(sw).sw_KuiSet = 0 Then
                                If khn.KuiNum(1) = 1 Then   '桁１本
                                    cj(sp).Jnt = 0
                                    cj(sp).pJnt = 0
                                ElseIf khn.JKN(sw).sw_KuiJKN = 0 Then   '単純支持
                                    cj(sp).Jnt = 1
                                    cj(sp).pJnt = 1
                                ElseIf khn.JKN(sw).sw_KuiJKN = 1 Then   '剛結
                                    cj(sp).Jnt = 0
                                    cj(sp).pJnt = 0
                                Else
                                    cj(sp).pJnt = 3            '任意バネ支持
                                    cj(sp).kh(0) = khn.JKN(sw).Kv
                                End If
                            Else
                                If khn.JKN(sw).sw_JKN(i) = 0 Then   '単純支持
                                    cj(sp).Jnt = 1
                                    cj(sp).pJnt = 1
                                ElseIf khn.JKN(sw).sw_JKN(i) = 1 Then   '剛結
                                    cj(sp).Jnt = 0
                                    cj(sp).pJnt = 0
                                Else
                                    cj(sp).pJnt = 3            '任意バネ支持
                                    cj(sp).kh(0) = khn.JKN(sw).Kv_JKN(i)
                                End If
                            End If
                            ktp(i) = sp
                            ktp_x(i) = cj(sp).X
                            X(0) = (cj(sp).X - cj(Mm(j).sp).X) / (cj(Mm(j).ep).X - cj(Mm(j).sp).X) * (Mm(j).Qj - Mm(j).Qi) + Mm(j).Qi
                            X(1) = Mm(j).Qj
                            lng_cj = Mm.Length
                            ReDim Preserve Mm(lng_cj)
                            For n = lng_cj - 1 To j Step -1
                                Mm(n + 1).sp = Mm(n).sp
                                Mm(n + 1).ep = Mm(n).ep
                                Mm(n + 1).Qi = Mm(n).Qi
                                Mm(n + 1).Qj = Mm(n).Qj
                            Next
                            Mm(j).ep = sp
                            Mm(j + 1).sp = sp
                            Mm(j).Qj = X(0)
                            Mm(j + 1).Qi = X(0)
                            Mm(j + 1).Qj = X(1)
                            Exit For
                        End If
                    Next
                Next
        End Select
        ' sw 0 never sets nk, so it gets no midpoint joints.
        Select Case sw
            Case 1 To 3
                If nk(sw) <> 0 Then
                    '仮想断点位置計算
                    For i = 0 To skp_x.Length - 1
                        ' Midpoint of supports i and i+1, e.g. supports at 1.0 and 5.0 give 3.0;
                        ' ktp_x must ascend for these to fall between supports.
                        skp_x(i) = (ktp_x(i + 1) + ktp_x(i)) / 2.0#
                        For j = 0 To Mm.Length - 1
                            If Math.Abs(skp_x(i) - cj(Mm(j).sp).X) < 0.0001 Then  'スパンの始点に仮想断点位置
                                skp(i) = Mm(j).sp
                                Exit For
                            ElseIf Math.Abs(skp_x(i) - cj(Mm(j).ep).X) < 0.0001 Then  'スパンの終点に仮想断点位置
                                skp(i) = Mm(j).ep
                                Exit For
                            ElseIf cj(Mm(j).sp).X < skp_x(i) And skp_x(i) < cj(Mm(j).ep).X Then '部材内に仮想断点位置
                                sp = cj.Length
                                ReDim Preserve cj(sp)
                                cj(sp).Init()
                                cj(sp).X = skp_x(i)
                                cj(sp).Y = 0.0#
                                skp(i) = sp
                                X(0) = (cj(sp).X - cj(Mm(j).sp).X) / (cj(Mm(j).ep).X - cj(Mm(j).sp).X) * (Mm(j).Qj - Mm(j).Qi) + Mm(j).Qi
                                X(1) = Mm(j).Qj
                                lng_cj = Mm.Length
                                ReDim Preserve Mm(lng_cj)
                                For n = lng_cj - 1 To j Step -1
                                    Mm(n + 1).sp = Mm(n).sp
                                    Mm(n + 1).ep = Mm(n).ep
                                    Mm(n + 1).Qi = Mm(n).Qi
                                    Mm(n + 1).Qj = Mm(n).Qj
                                Next
                                Mm(j).ep = sp
                                Mm(j + 1).sp = sp
                                Mm(j).Qj = X(0)
                                Mm(j + 1).Qi = X(0)
                                Mm(j + 1).Qj = X(1)
                                Exit For
                            End If
                        Next
                    Next
                End If
        End Select

        ' Members made by ReDim Preserve arrive with empty arrays; Init allocates and zeroes them
        ' for the solver while keeping sp, ep, Qi and Qj.
        For i = 0 To Mm.Length - 1
            Mm(i).Init()
        Next
        For i = 0 To cj.Length - 1
            j = j
        Next
    End Sub
    ''' <summary>
    ''' Bare span with no loads: joints at 0 and Lng, both free after Init, joined by one member;
    ''' used by Cal_EK. Init leaves X and Y alone, so setting them first loses nothing.
    ''' </summary>
    Sub Set_Mm_Kju_Data(ByVal Lng As Double)
        Dim n As Integer
        ReDim cj(1)
        cj(0).X = 0.0#
        cj(0).Y = 0.0#
        cj(1).X = Lng
        cj(1).Y = 0.0#
        For n = 0 To cj.Length - 1
            cj(n).Init()
        Next
        ReDim Mm(0)
        Mm(0).sp = 0 : Mm(0).ep = 1

    End Sub
    ''' <summary>
    ''' Builds the loaded span. Distributed segment i runs from Xi to Xj with intensity Qi to Qj:
    ''' its start becomes a joint and the member beginning there takes Qi, its end becomes a joint
    ''' and the member ending there takes Qj. Each point load at ys then lands on a joint, Pk as
    ''' force and Mk as moment, splitting a member when it falls inside one.
    ''' </summary>
    Sub Set_Mm_Kju_Data(ByVal Lng As Double, ByVal GPow As GairyokuData)
        Dim lng_cj As Integer
        Dim i As Integer
        Dim j As Integer
        Dim n As Integer
        Dim X(1) As Double
        ReDim cj(1)
        cj(0).X = 0.0#
        cj(0).Y = 0.0#
        cj(1).X = Lng
        cj(1).Y = 0.0#
        For n = 0 To cj.Length - 1
            cj(n).Init()
        Next
        ReDim Mm(0)
        Mm(0).sp = 0 : Mm(0).ep = 1

        For i = 0 To GPow.npT - 1
            '遊力データを格納する配列に入ってくる座標情報から、点と部材の再設定。
            For j = 0 To Mm.Length - 1
                ' The start scan matches only member start joints; a coordinate on an existing
                ' start just sets that member's starting intensity.
                If Math.Abs(GPow.Xi(i) - cj(Mm(j).sp).X) < 0.0001 Then  'スパンの始点にGPowデータ座標がある場合
                    Mm(j).Qi = GPow.Qi(i)
                    Exit For
                ElseIf cj(Mm(j).sp).X < GPow.Xi(i) And GPow.Xi(i) < cj(Mm(j).ep).X Then '部材内にGPowデータ座標がある場合
                    lng_cj = cj.Length
                    ReDim Preserve cj(lng_cj)
                    cj(lng_cj).Init()
                    cj(lng_cj).X = GPow.Xi(i)
                    cj(lng_cj).Y = 0.0#
                    Dim lng_Mm As Integer = Mm.Length
                    ReDim Preserve Mm(lng_Mm)
                    For n = lng_Mm - 1 To j Step -1
                        Mm(n + 1).sp = Mm(n).sp
                        Mm(n + 1).ep = Mm(n).ep
                    Next
                    Mm(j).ep = lng_cj
                    Mm(j + 1).sp = lng_cj
                    Mm(j + 1).Qi = GPow.Qi(i)
                    Exit For

                End If
            Next
            ' A second scan over the now-split members handles the segment's end the same way,
            ' matching member end joints.
            For j = 0 To Mm.Length - 1
                If Math.Abs(GPow.Xj(i) - cj(Mm(j).ep).X) < 0.0001 Then  'スパンの終点にGPowデータ座標がある場合
                    Mm(j).Qj = GPow.Qj(i)
                    Exit For
                ElseIf cj(Mm(j).sp).X < GPow.Xj(i) And GPow.Xj(i) < cj(Mm(j).ep).X Then '部材内にGPowデータ座標がある場合
                    lng_cj = cj.Length
                    ReDim Preserve cj(lng_cj)
                    cj(lng_cj).Init()
                    cj(lng_cj).X = GPow.Xj(i)
                    cj(lng_cj).Y = 0.0#
                    Dim lng_Mm As Integer = Mm.Length
                    ReDim Preserve Mm(lng_Mm)
                    For n = lng_Mm - 1 To j Step -1
                        Mm(n + 1).sp = Mm(n).sp
                        Mm(n + 1).ep = Mm(n).ep
                    Next
                    Mm(j).ep = lng_cj
                    Mm(j + 1).sp = lng_cj
                    Mm(j).Qj = GPow.Qj(i)
                    Exit For
                End If
            Next
        Next
        ' Point loads: a position on an existing joint only stores Pk and Mk there; Pkk and Mkk
        ' later become that joint's entries in the load vector.
        For i = 0 To GPow.npS - 1
            '遊力データを格納する配列に入ってくる座標情報から、点と部材の再設定。
            For j = 0 To Mm.Length - 1
                If Math.Abs(GPow.ys(i) - cj(Mm(j).sp).X) < 0.0001 Then  'スパンの始点に集中荷重の座標がある場合
                    cj(Mm(j).sp).Pkk = GPow.Pk(i)  '上載荷重のモーメントのセット
                    cj(Mm(j).sp).Mkk = GPow.Mk(i)  '上載荷重のモーメントのセット
                    Exit For
                ElseIf Math.Abs(GPow.ys(i) - cj(Mm(j).ep).X) < 0.0001 Then  'スパンの終点に集中荷重の座標がある場合
                    cj(Mm(j).ep).Pkk = GPow.Pk(i)   '上載荷重のモーメントのセット
                    cj(Mm(j).ep).Mkk = GPow.Mk(i)  '上載荷重のモーメントのセット
                    Exit For
                ElseIf cj(Mm(j).sp).X < GPow.ys(i) And GPow.ys(i) < cj(Mm(j).ep).X Then '部材内に集中荷重の座標がある場合
                    lng_cj = cj.Length
                    ReDim Preserve cj(lng_cj)
                    cj(lng_cj).Init()
                    cj(lng_cj).X = GPow.ys(i)
                    cj(lng_cj).Y = 0.0#
                    cj(lng_cj).Pkk = GPow.Pk(i)   '上載荷重の反力のセット
                    cj(lng_cj).Mkk = GPow.Mk(i) '上載荷重のモーメントのセット
                    ' The split keeps the distributed load continuous by interpolating the
                    ' intensity at the new joint, as in Set_KuiTob.
                    X(0) = (cj(lng_cj).X - cj(Mm(j).sp).X) / (cj(Mm(j).ep).X - cj(Mm(j).sp).X) * (Mm(j).Qj - Mm(j).Qi) + Mm(j).Qi
                    X(1) = Mm(j).Qj
                    Dim lng_Mm As Integer = Mm.Length
                    ReDim Preserve Mm(lng_Mm)
                    For n = lng_Mm - 1 To j Step -1
                        Mm(n + 1).sp = Mm(n).sp
                        Mm(n + 1).ep = Mm(n).ep
                        Mm(n + 1).Qi = Mm(n).Qi
                        Mm(n + 1).Qj = Mm(n).Qj
                    Next
                    Mm(j).ep = lng_cj
                    Mm(j + 1).sp = lng_cj
                    Mm(j).Qj = X(0)
                    Mm(j + 1).Qi = X(0)
                    Mm(j + 1).Qj = X(1)
                    Exit For
                End If
            Next
        Next
        For n = 0 To Mm.Length - 1
            j = Mm(n).sp
        Next
        For n = 0 To cj.Length - 1
            j = j
        Next
    End Sub
    ''' <summary>
    ''' Assembles and solves the displacement method for the current cj and Mm, then recovers
    ''' member-end forces. Each joint has up to two unknowns, deflection then rotation, numbered
    ''' from 1 in joint order, with 0 meaning fixed. n only passes on to the displacement check
    ''' file.
    ''' </summary>
    Private Sub Cal_Matrix(ByVal sw As Integer, ByVal n As Integer, ByVal khn As KihonData)
        Dim EI As Double
        Dim i As Integer
        Dim j As Integer
        Dim b_c As Integer = 0
        sV = 0.0#
        sM = 0.0#
        '節点の固定度判定
        '節点数の継続
        m_iI = 0
        ' Numbering example: joints with Jnt 0, 2, 1 give the first nothing, the second Fp 1 and
        ' 2, and the third only the rotation Fp(1) = 3, so m_iI is 3. Jnt equals the count of
        ' unknowns it creates, which keeps m_iI and b_c in step.
        For i = 0 To cj.Length - 1
            m_iI += cj(i).Jnt
            Select Case cj(i).Jnt
                Case 0  '剛結
                Case 1  '単純支持
                    b_c += 1
                    cj(i).Fp(1) = b_c
                Case 2  '自由
                    b_c += 1
                    cj(i).Fp(0) = b_c
                    b_c += 1
                    cj(i).Fp(1) = b_c
            End Select
        Next
        '未知数の数を決定
        ReDim Ks(CInt(m_iI - 1), CInt(m_iI - 1))
        ReDim Heni(CInt(m_iI - 1))
        ReDim Cs(CInt(m_iI - 1))

        'EI値の定義
        If khn.JKN(sw).sw_KuiSet = 0 Then  '桁を残る
            If khn.JKN(sw).sw_KuiJKN <> 2 Then   '桁を残さない　単純支持または剛結
                EI = 250000.0#      '曲げ剛性が無限となるように
            Else                    '桁を残す　ラーメン構造
                EI = khn.Eck * 1000000# * khn.JKN(sw).Ip
            End If
        Else                           '桁を残さない
            EI = khn.Eck * 1000000# * khn.JKN(sw).Ip
        End If
        '各部材の要素剛性マトリックスの作成
        For i = 0 To Mm.Length - 1
            ' Lengths are rounded to three decimals, and the printers sum these rounded lengths.
            ' Mat is assembled, Tie receives the same stiffness for section recovery, and CPe
            ' holds the coefficients CalPe uses to turn Qi and Qj into end loads C.
            Mm(i).Lng = Math.Round(Math.Abs(cj(Mm(i).sp).X - cj(Mm(i).ep).X), 3)
            Mm(i).Mat.CalMatrix(EI, Mm(i).Lng)
            Mm(i).CPe.CalCMtx(Mm(i).Lng)
            Mm(i).Tie.CalMatrix(EI, Mm(i).Lng)
            Mm(i).CalPe(Mm(i).Qi, Mm(i).Qj)
            ' f maps local slots 0 to 3 (start deflection, start rotation, end deflection, end
            ' rotation) to global unknowns, 0 where the joint fixes that slot.
            Mm(i).f(0) = cj(Mm(i).sp).Fp(0)
            Mm(i).f(1) = cj(Mm(i).sp).Fp(1)
            Mm(i).f(2) = cj(Mm(i).ep).Fp(0)
            Mm(i).f(3) = cj(Mm(i).ep).Fp(1)
        Next
        'プログラム参照用の要素剛性マトリックスの作成
        'Ksの作成
        For i = 0 To Mm.Length - 1
            For j = 0 To 3
                For k = 0 To 3
                    ' Only entries where both slots are free are added; dropping fixed slots
                    ' imposes zero displacement there.
                    If Mm(i).f(j) > 0 And Mm(i).f(k) > 0 Then
                        Ks(Mm(i).f(j) - 1, Mm(i).f(k) - 1) = Ks(Mm(i).f(j) - 1, Mm(i).f(k) - 1) + Mm(i).Mat.K(j, k)
                    End If
                Next
            Next
        Next
        'バネ定数の追加
        For i = 0 To cj.Length - 1
            ' kh(1) is never set in this module, so only kh(0) springs on deflection unknowns
            ' change Ks; a spring on a joint without a deflection unknown is skipped.
            For j = 0 To 1
                If cj(i).Fp(j) > 0 Then
                    Ks(cj(i).Fp(j) - 1, cj(i).Fp(j) - 1) = Ks(cj(i).Fp(j) - 1, cj(i).Fp(j) - 1) + cj(i).kh(j)
                End If
            Next
        Next
        ' Print_Chk_Ks sees the stiffness after springs are added and before elimination
        ' overwrites it.
        Print_Chk_Ks(sw)
        '中立の生成
        For i = 0 To cj.Length - 1
            ' Joint loads are assigned into Cs and member loads are added on top. sV and sM take
            ' joint loads only at free unknowns, but take member end loads at every slot, fixed or
            ' free.
            If cj(i).Fp(0) > 0 Then
                Cs(cj(i).Fp(0) - 1) = cj(i).Pkk '集中荷重のセット
                sV += cj(i).Pkk
            End If
            If cj(i).Fp(1) > 0 Then
                Cs(cj(i).Fp(1) - 1) = cj(i).Mkk  '集中荷重のモーメントのセット
                sM += cj(i).Mkk
            End If
        Next
        For i = 0 To Mm.Length - 1
            For j = 0 To 3
                If Mm(i).f(j) > 0 Then
                    Cs(Mm(i).f(j) - 1) = Cs(Mm(i).f(j) - 1) + Mm(i).C(j)
                End If
                Select Case j
                    Case 0, 2
                        sV += Mm(i).C(j)
                    Case 1, 3
                        sM += Mm(i).C(j)
                End Select
            Next
        Next
        ' j_c counts nonzero load entries; with no load the solve is skipped and the displacements
        ' stay at the zeros set by Init, so all section forces come out zero.
        Dim j_c As Integer = 0
        For i = 0 To Cs.Length - 1
            Heni(i) = Cs(i)

            If Cs(i) <> 0.0# Then
                j_c += 1
            End If
        Next
        If j_c <> 0 Then
            Call CalInverse(sw, n)
            Call CalSection(sw)
        Else
            Call CalSection(sw)
        End If

    End Sub
    ''' <summary>
    ''' Solves Ks · Heni = Cs in place by Gaussian elimination in the given row order: each
    ''' multiplier Ks(j,i)/Ks(i,i) is stored back into Ks(j,i) and the rest of row j is reduced,
    ''' then forward and back substitution run on Heni. It returns 1 on a zero diagonal met during
    ''' elimination, leaving Heni and the joints' dya untouched; the callers in this module discard
    ''' the return value.
    ''' </summary>
    Private Function CalInverse(ByVal sw As Integer, ByVal n As Integer) As Integer
        '======================
        '【Functionプロシジャ】
        'Ｎ元連立１次方程式を解くモジュール
        'ガウス法（ピボット選択）
        'cno = 0:計算された
        '      1:計算されなかった
        '======================
        Dim cno As Integer = 0
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        For i = 0 To CInt(m_iI - 1)
            For j = i + 1 To CInt(m_iI - 1)
                If Ks(i, i) = 0.0# Then
                    cno = 1
                    Return cno
                End If
                ' Rows whose entry below the pivot is already zero are skipped, which saves work
                ' on the banded matrix a beam produces.
                If Ks(j, i) <> 0.0# Then
                    Ks(j, i) = Ks(j, i) / Ks(i, i)
                    For k = i + 1 To CInt(m_iI - 1)
                        Ks(j, k) = Ks(j, k) - Ks(j, i) * Ks(i, k)
                    Next k
                End If
            Next j
        Next i
        ' The forward pass applies the stored multipliers to the right-hand side in the same order
        ' as the elimination.
        For i = 0 To CInt(m_iI - 1)
            For j = i + 1 To CInt(m_iI - 1)
                Heni(j) = Heni(j) - Heni(i) * Ks(j, i)
            Next
        Next
        ' Back substitution from the last unknown upward; afterwards Heni holds displacements.
        For i = CInt(m_iI - 1) To 0 Step -1
            For j = i + 1 To CInt(m_iI - 1)
                Heni(i) = Heni(i) - Ks(i, j) * Heni(j)
            Next
            Heni(i) = Heni(i) / Ks(i, i)
        Next
        ' Each joint reads its deflection and rotation by its Fp number; fixed slots keep their
        ' previous value, which is 0 after Init or dya_Clear.
        For i = 0 To cj.Length - 1
            If cj(i).Fp(0) > 0 Then
                cj(i).dya(0) = Heni(cj(i).Fp(0) - 1)
            End If
            If cj(i).Fp(1) > 0 Then
                cj(i).dya(1) = Heni(cj(i).Fp(1) - 1)
            End If
        Next
        Print_Chk_Heni(sw, n)
        Return cno
    End Function
    ''' <summary>
    ''' Fills Fx for every member: Section(0) gives the start values in cFx(0) and cFx(1), and
    ''' Section at the member length gives the end values in the same two slots, copied to Fx(2) and
    ''' Fx(3). So Fx(0) and Fx(1) are shear and moment at the start, Fx(2) and Fx(3) at the end,
    ''' both from the start-side expressions; the first pass also copies cFx(2) and cFx(3), which
    ''' the second pass replaces. No value is returned.
    ''' </summary>
    Private Function CalSection(ByVal sw As Integer)
        With Mm
            Dim i As Integer
            Dim j As Integer
            For i = 0 To Mm.Length - 1
                Mm(i).Section(0.0#)
                For j = 0 To 3
                    Mm(i).Fx(j) = Mm(i).cFx(j)
                Next
                Mm(i).Section(Mm(i).Lng)
                For j = 2 To 3
                    Mm(i).Fx(j) = Mm(i).cFx(j - 2)
                Next
                j = j
            Next
        End With

    End Function
    ''' <summary>
    ''' Same assembly and solve as Cal_Matrix for one unit-load case of Cal_EK, with three
    ''' differences: distributed intensities and earlier Fx are zeroed first, lengths are not
    ''' rounded, and results go to the joints' influence arrays through CalSection_ek at slot n.
    ''' With Qi and Qj at zero, the repeated CalPe calls add nothing to C.
    ''' </summary>
    Private Sub Cal_Matrix_ek(ByVal sw As Integer, ByVal n As Integer, ByVal khn As KihonData)
        Dim EI As Double
        Dim i As Integer
        Dim j As Integer
        Dim b_c As Integer = 0
        sV = 0.0#
        sM = 0.0#
        '集中荷重を０にする
        For i = 0 To Mm.Length - 1
            Mm(i).Fx(0) = 0.0#
            Mm(i).Fx(1) = 0.0#
            Mm(i).Fx(2) = 0.0#
            Mm(i).Fx(3) = 0.0#
            Mm(i).Qi = 0.0#
            Mm(i).Qj = 0.0#
        Next

        '節点の固定度判定
        '節点数の継続
        m_iI = 0
        ' Numbering is redone each call from unchanged Jnt values, so every unit-load case uses
        ' the same unknown numbers.
        For i = 0 To cj.Length - 1
            m_iI += cj(i).Jnt
            Select Case cj(i).Jnt
                Case 0  '剛結
                Case 1  '単純支持
                    b_c += 1
                    cj(i).Fp(1) = b_c
                Case 2  '自由
                    b_c += 1
                    cj(i).Fp(0) = b_c
                    b_c += 1
                    cj(i).Fp(1) = b_c
            End Select
        Next
        '未知数の数を決定
        ReDim Ks(CInt(m_iI - 1), CInt(m_iI - 1))
        ReDim Heni(CInt(m_iI - 1))
        ReDim Cs(CInt(m_iI - 1))

        'EI値の定義
        If khn.JKN(sw).sw_KuiSet = 0 Then  '桁を残る
            If khn.JKN(sw).sw_KuiJKN <> 2 Then   '桁を残さない　単純支持または剛結
                EI = 250000.0#      '曲げ剛性が無限となるように
            Else                    '桁を残す　ラーメン構造
                EI = khn.Eck * 1000000 * khn.JKN(sw).Ip
            End If
        Else                           '桁を残さない
            EI = khn.Eck * 1000000 * khn.JKN(sw).Ip
        End If
        '各部材の要素剛性マトリックスの作成
        For i = 0 To Mm.Length - 1
            Mm(i).Lng = Math.Abs(cj(Mm(i).sp).X - cj(Mm(i).ep).X)
            Mm(i).Mat.CalMatrix(EI, Mm(i).Lng)
            Mm(i).CPe.CalCMtx(Mm(i).Lng)
            Mm(i).Tie.CalMatrix(EI, Mm(i).Lng)
            Mm(i).CalPe(Mm(i).Qi, Mm(i).Qj)
            Mm(i).f(0) = cj(Mm(i).sp).Fp(0)
            Mm(i).f(1) = cj(Mm(i).sp).Fp(1)
            Mm(i).f(2) = cj(Mm(i).ep).Fp(0)
            Mm(i).f(3) = cj(Mm(i).ep).Fp(1)
        Next
        'プログラム参照用の要素剛性マトリックスの作成
        'Ksの作成
        For i = 0 To Mm.Length - 1
            For j = 0 To 3
                For k = 0 To 3
                    If Mm(i).f(j) > 0 And Mm(i).f(k) > 0 Then
                        Ks(Mm(i).f(j) - 1, Mm(i).f(k) - 1) = Ks(Mm(i).f(j) - 1, Mm(i).f(k) - 1) + Mm(i).Mat.K(j, k)
                    End If
                Next
            Next
        Next
        'バネ定数の追加
        For i = 0 To cj.Length - 1
            For j = 0 To 1
                If cj(i).Fp(j) > 0 Then
                    Ks(cj(i).Fp(j) - 1, cj(i).Fp(j) - 1) = Ks(cj(i).Fp(j) - 1, cj(i).Fp(j) - 1) + cj(i).kh(j)
                End If
            Next
        Next
        '中立の生成
        For i = 0 To cj.Length - 1

            If cj(i).Fp(0) > 0 Then
                ' One joint carries Pkk 1 per case; Mkk is zero on every joint of the bare span.
                Cs(cj(i).Fp(0) - 1) = cj(i).Pkk '集中荷重のセット
                sV += cj(i).Pkk
            End If
            If cj(i).Fp(1) > 0 Then
                Cs(cj(i).Fp(1) - 1) = cj(i).Mkk  '集中荷重のモーメントのセット
                sM += cj(i).Mkk
            End If
        Next
        For i = 0 To Mm.Length - 1
            For j = 0 To 3
                If Mm(i).f(j) > 0 Then
                    Cs(Mm(i).f(j) - 1) = Cs(Mm(i).f(j) - 1) + Mm(i).C(j)
                End If
                Select Case j
                    Case 0, 2
                        sV += Mm(i).C(j)
                    Case 1, 3
                        sM += Mm(i).C(j)
                End Select
            Next
        Next
        Dim j_c As Integer = 0
        For i = 0 To Cs.Length - 1
            Heni(i) = Cs(i)

            If Cs(i) <> 0.0# Then
                j_c += 1
            End If
        Next
        If j_c <> 0 Then
            Call CalInverse(sw, n)
            Call CalSection_ek(n)
        Else
            Call CalSection_ek(n)
        End If

    End Sub
    ''' <summary>
    ''' For case n, member start values go to the start joint's Sl(n) and Ml(n) and member end
    ''' values to the end joint's Sr(n) and Mr(n), so an interior joint gets one value from each
    ''' adjoining member. Only the displacement part is used because the unit load sits on a joint.
    ''' </summary>
    Private Sub CalSection_ek(ByVal n As Integer)
        With Mm
            Dim i As Integer
            Dim j As Integer
            For i = 0 To Mm.Length - 1
                For j = 0 To 1
                    If j = 0 Then
                        Mm(i).Section_ek(0.0#)
                        cj(Mm(i).sp).Sl(n) = Mm(i).cFx(0)
                        cj(Mm(i).sp).Ml(n) = Mm(i).cFx(1)
                    Else
                        Mm(i).Section_ek(Mm(i).Lng)
                        cj(Mm(i).ep).Sr(n) = Mm(i).cFx(0)
                        cj(Mm(i).ep).Mr(n) = Mm(i).cFx(1)
                    End If
                Next
            Next
        End With

    End Sub
    ''' <summary>
    ''' Writes the current member-end results to a file in GALDEREN_PATH named from sw and m: sw, a
    ''' 0, another 0 when m is below 10, then m, so sw 1 and m 7 give Dmn_data1007.csv and m 12
    ''' gives Dmn_data1012.csv. ChDrive and ChDir change the process's current directory so the
    ''' relative name lands there. Moji is state shared with the other printers.
    ''' </summary>
    Sub PrintCalData(ByVal sw As Integer, ByVal m As Integer, ByVal n As Integer)
        '曲げモーメント及びせん断力のプリント  Moji
        Dim i As Integer
        Dim s As String
        Dim sw_g As Integer
        Moji = CStr(sw)
        Moji &= "0"
        If m < 10 Then
            Moji &= "0"
        End If
        Moji &= CStr(m)
        '2005.2.7追加
        s = "Dmn_data" & Moji & ".csv"
        Moji = s

        ChDrive(GALDEREN_PATH)
        ChDir(GALDEREN_PATH)
        '出力部
        '桁更新　桁数を２減らす
        sw_g = sw
        ' sw 2 and 3 map to Gr_Moji rows 0 and 1, the same label rows as sw 0 and 1.
        If sw_g >= 2 Then : sw_g = sw_g - 2 : End If
        ' Any exception from opening or writing is caught and discarded, so a failed write gives
        ' the caller no sign.
        Try
            Using fw As New System.IO.StreamWriter(Moji, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                Dim s_c As Integer
                s = ValToStr(sw, "0", 11) & "," & ValToStr(n, "0", 11) & "," & Gr_Moji(sw_g, n)
                fw.WriteLine(s)
                s_c = 0
                ' Each member writes a start row (position, Fx(0), Fx(1), stp(0)) and an end row
                ' (position, Fx(2), Fx(3), stp(1)), so interior joints appear twice and any jump
                ' shows; two 0.2 members give positions 0, 0.2, 0.2, 0.4.
                s = ValToStr(Mm.Length + s_c, "0", 11) & "," & "     $部材数"
                fw.WriteLine(s)
                Dim jspan As Double = 0.0#
                For i = 0 To Mm.Length - 1
                    s = ValToStr(jspan, "##0.000", 11) & "," & ValToStr(Mm(i).Fx(0), "##0.000", 11) & "," & ValToStr(Mm(i).Fx(1), "##0.000", 11) & "," & ValToStr(Mm(i).stp(0), "0", 11)
                    fw.WriteLine(s)
                    jspan += Mm(i).Lng
                    s = ValToStr(jspan, "##0.000", 11) & "," & ValToStr(Mm(i).Fx(2), "##0.000", 11) & "," & ValToStr(Mm(i).Fx(3), "##0.000", 11) & "," & ValToStr(Mm(i).stp(1), "0", 11)
                    fw.WriteLine(s)
                Next
                fw.Close()
            End Using
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same rows as PrintCalData, written with PrintLine to the open file number fp and framed by a
    ''' name line and END. It also widens b_max and b_min in row sw: column 0 over Fx(0) and Fx(2),
    ''' column 1 over Fx(1) and Fx(3). They are only widened here, never reset, so they hold the
    ''' range over all calls since they were last set.
    ''' </summary>
    Sub PrintCalData_Fp(ByVal fp As Integer, ByVal sw As Integer, ByVal m As Integer, ByVal n As Integer, ByVal mjSW As Integer, ByVal Mj As String)
        '曲げモーメント及びせん断力のプリント  Moji
        Dim i As Integer
        Dim s_c As Integer
        Dim s As String
        Dim sw_g As Integer
        Moji = CStr(sw)
        Moji &= "0"
        If m < 10 Then
            Moji &= "0"
        End If
        Moji &= CStr(m)
        '2005.2.7追加
        '桁更新　桁数を２減らす
        sw_g = sw
        If sw_g >= 2 Then : sw_g = sw_g - 2 : End If
        s = "Dmn_data," & Moji & ".csv"
        PrintLine(fp, s)
        Dim jspan As Double = 0.0#
        ' mjSW 0 takes the label from Gr_Moji; any other value prints Mj as given.
        Select Case mjSW
            Case 0
                s = ValToStr(sw, "0", 11) & "," & ValToStr(n, "0", 11) & "," & Gr_Moji(sw_g, n)
                PrintLine(fp, s)
            Case Else
                s = ValToStr(sw, "0", 11) & "," & ValToStr(n, "0", 11) & "," & Mj
                PrintLine(fp, s)
        End Select

        s_c = 0
        s = ValToStr(Mm.Length + s_c, "0", 11) & "," & "     $部材数"
        PrintLine(fp, s)

        jspan = 0.0#
        '2007.10.05追加 最大値最小値格納
        '2008.04.22添え字の都合により修正
        For i = 0 To Mm.Length - 1
            If b_max(sw, 0) < Mm(i).Fx(0) Then : b_max(sw, 0) = Mm(i).Fx(0) : End If
            If b_max(sw, 0) < Mm(i).Fx(2) Then : b_max(sw, 0) = Mm(i).Fx(2) : End If
            If b_min(sw, 0) > Mm(i).Fx(0) Then : b_min(sw, 0) = Mm(i).Fx(0) : End If
            If b_min(sw, 0) > Mm(i).Fx(2) Then : b_min(sw, 0) = Mm(i).Fx(2) : End If

            If b_max(sw, 1) < Mm(i).Fx(1) Then : b_max(sw, 1) = Mm(i).Fx(1) : End If
            If b_max(sw, 1) < Mm(i).Fx(3) Then : b_max(sw, 1) = Mm(i).Fx(3) : End If
            If b_min(sw, 1) > Mm(i).Fx(1) Then : b_min(sw, 1) = Mm(i).Fx(1) : End If
            If b_min(sw, 1) > Mm(i).Fx(3) Then : b_min(sw, 1) = Mm(i).Fx(3) : End If

            s = ValToStr(jspan, "##0.000", 11) & "," & ValToStr(Mm(i).Fx(0), "##0.000", 11) & "," & ValToStr(Mm(i).Fx(1), "##0.000", 11) & "," & ValToStr(Mm(i).stp(0), "0", 11)
            PrintLine(fp, s)
            jspan += Mm(i).Lng
            s = ValToStr(jspan, "##0.000", 11) & "," & ValToStr(Mm(i).Fx(2), "##0.000", 11) & "," & ValToStr(Mm(i).Fx(3), "##0.000", 11) & "," & ValToStr(Mm(i).stp(1), "0", 11)
            PrintLine(fp, s)
        Next
        s = "END"
        PrintLine(fp, s)
    End Sub
    ''' <summary>
    ''' Like PrintCalData_Fp but always labelled with Mj and keeping the extremes in row sw + p;
    ''' Cal_Dmn_HR_Data passes 4, so fatigue cases for sw 0 and 2 land in rows 4 and 6, apart from
    ''' the ordinary combinations.
    ''' </summary>
    Sub PrintCalData_Hfp(ByVal fp As Integer, ByVal sw As Integer, ByVal m As Integer, ByVal n As Integer, ByVal Mj As String, ByVal p As Integer)
        '曲げモーメント及びせん断力のプリント  Moji
        Dim i As Integer
        Dim s As String
        Dim sw_g As Integer
        Moji = CStr(sw)
        Moji &= "0"
        If m < 10 Then
            Moji &= "0"
        End If
        Moji &= CStr(m)
        '2005.2.7追加
        '桁更新　桁数を２減らす
        sw_g = sw
        If sw_g >= 2 Then : sw_g = sw_g - 2 : End If
        s = "Dmn_data," & Moji & ".csv"
        PrintLine(fp, s)
        s = ValToStr(sw, "0", 11) & "," & ValToStr(n, "0", 11) & "," & Mj
        PrintLine(fp, s)
        s = ValToStr(Mm.Length, "0", 11) & "," & "     $部材数"
        PrintLine(fp, s)
        Dim jspan As Double = 0.0#
        '2007.10.05追加 最大値最小値格納
        For i = 0 To Mm.Length - 1
            If b_max(sw + p, 0) < Mm(i).Fx(0) Then : b_max(sw + p, 0) = Mm(i).Fx(0) : End If
            If b_max(sw + p, 0) < Mm(i).Fx(2) Then : b_max(sw + p, 0) = Mm(i).Fx(2) : End If
            If b_min(sw + p, 0) > Mm(i).Fx(0) Then : b_min(sw + p, 0) = Mm(i).Fx(0) : End If
            If b_min(sw + p, 0) > Mm(i).Fx(2) Then : b_min(sw + p, 0) = Mm(i).Fx(2) : End If

            If b_max(sw + p, 1) < Mm(i).Fx(1) Then : b_max(sw + p, 1) = Mm(i).Fx(1) : End If
            If b_max(sw + p, 1) < Mm(i).Fx(3) Then : b_max(sw + p, 1) = Mm(i).Fx(3) : End If
            If b_min(sw + p, 1) > Mm(i).Fx(1) Then : b_min(sw + p, 1) = Mm(i).Fx(1) : End If
            If b_min(sw + p, 1) > Mm(i).Fx(3) Then : b_min(sw + p, 1) = Mm(i).Fx(3) : End If

            s = ValToStr(jspan, "##0.000", 11) & "," & ValToStr(Mm(i).Fx(0), "##0.000", 11) & "," & ValToStr(Mm(i).Fx(1), "##0.000", 11) & "," & ValToStr(Mm(i).stp(0), "0", 11)
            PrintLine(fp, s)
            jspan += Mm(i).Lng
            s = ValToStr(jspan, "##0.000", 11) & "," & ValToStr(Mm(i).Fx(2), "##0.000", 11) & "," & ValToStr(Mm(i).Fx(3), "##0.000", 11) & "," & ValToStr(Mm(i).stp(1), "0", 11)
            PrintLine(fp, s)
        Next
        s = "END"
        PrintLine(fp, s)
    End Sub
    ''' <summary>
    ''' Writes the model record: a label line with width factor Bh (1 when sw_Haba is 0), sw_KuiSet,
    ''' Ip and Eck × 1,000,000; then every joint in creation order with X, Y, pJnt, Pkk, Mkk and
    ''' spring kh(0); then every member as sp, ep, Qi, Qj. Joints are not sorted, so a reader
    ''' connects them through the member rows.
    ''' </summary>
    Sub PrintSgnData_Fp(ByVal fp As Integer, ByVal sw As Integer, ByVal m As Integer, ByVal n As Integer, ByVal mjSW As Integer, ByVal Mj As String, ByVal GALDEREN As GALDEREN_data)
        '曲げモーメント及びせん断力のプリント  Moji
        Dim i As Integer
        Dim s As String
        Dim sw_g As Integer
        Moji = CStr(sw)
        Moji &= "0"
        If m < 10 Then
            Moji &= "0"
        End If
        Moji &= CStr(m)
        '桁更新　桁数を２減らす
        sw_g = sw
        If sw_g >= 2 Then : sw_g = sw_g - 2 : End If
        s = "Sgn_data," & Moji & ".csv"
        PrintLine(fp, s)
        Dim c_ck As Integer '追加
        Dim Bh As Double
        ' sw 0 and 1 take the width setting from jbk(0), sw 2 and 3 from jbk(1).
        Select Case sw
            Case 0, 1
                c_ck = 0
            Case 2, 3
                c_ck = 1
        End Select
        If GALDEREN.jbk(c_ck).sw_Haba = 0 Then
            Bh = 1.0#
        Else
            Bh = GALDEREN.jbk(c_ck).Haba
        End If
        Select Case mjSW
            Case 0
                s = ValToStr(sw, "0", 11) & "," & ValToStr(n, "0", 11) & "," & Gr_Moji(sw_g, n)
            Case Else
                s = ValToStr(sw, "0", 11) & "," & ValToStr(n, "0", 11) & "," & Mj
        End Select
        s &= "," & ValToStr(Bh, "##0.000", 11) & "," & ValToStr(GALDEREN.khn.JKN(sw).sw_KuiSet, "0", 11) & "," & ValToStr(GALDEREN.khn.JKN(sw).Ip, "0.000e+00", 11) & "," & ValToStr(GALDEREN.khn.Eck * 1000000, "0.000e+00", 11)
        PrintLine(fp, s)

        s = ValToStr(cj.Length, "0", 11) & "," & "     $節点数"
        PrintLine(fp, s)
        For i = 0 To cj.Length - 1
            s = ValToStr(cj(i).X, "##0.000", 11) & "," & ValToStr(cj(i).Y, "##0.000", 11) & "," & ValToStr(cj(i).pJnt, "0", 11) & "," & ValToStr(cj(i).Pkk, "##0.000", 11) & "," & ValToStr(cj(i).Mkk, "##0.000", 11) & "," & ValToStr(cj(i).kh(0), "0.000e+00", 11)
            PrintLine(fp, s)
        Next

        s = ValToStr(Mm.Length, "0", 11) & "," & "     $部材数"
        PrintLine(fp, s)
        For i = 0 To Mm.Length - 1
            s = ValToStr(Mm(i).sp, "#0", 11) & "," & ValToStr(Mm(i).ep, "#0", 11) & "," & ValToStr(Mm(i).Qi, "##0.000", 11) & "," & ValToStr(Mm(i).Qj, "##0.000", 11)
            PrintLine(fp, s)
        Next
        s = "END"
        PrintLine(fp, s)
    End Sub
    ''' <summary>
    ''' Adds free joints on a regular grid so results come at close spacing. Pitch is 0.2 up to
    ''' length 5, 0.4 up to 10, else 1.0; each grid point is rounded to three decimals so steps do
    ''' not drift, and one within 0.0001 of the end snaps to it. Example: length 4.5 gives 23 steps
    ''' of 0.2, and the last point, 4.6, lies beyond the beam and is ignored.
    ''' </summary>
    Sub Set_Mm_Divide(ByVal Lng As Double)
        '積解用要素節点を生成する
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim m As Integer
        Dim n As Double
        Dim X(1) As Double
        Dim pitch As Double
        Dim Dmy() As Double
        If Lng <= 5.0# Then
            pitch = 0.2
        ElseIf Lng <= 10.0# Then
            pitch = 0.4
        Else
            pitch = 1.0#
        End If
        n = Math.Ceiling(Lng / pitch)
        ReDim Dmy(CInt(n))
        For i = 1 To CInt(n)
            Dmy(i) = Math.Round(Dmy(i - 1) + pitch, 3)
            If Math.Abs(Dmy(i) - Lng) < 0.0001 Then
                Dmy(i) = Lng
            End If
        Next
        For i = 0 To Dmy.Length - 1
            For j = 0 To Mm.Length - 1
                ' Grid points on an existing support, load or end joint are skipped; points inside
                ' a member split it with interpolated load, as in Set_KuiTob.
                If Math.Abs(Dmy(i) - cj(Mm(j).sp).X) < 0.0001 OrElse Math.Abs(Dmy(i) - cj(Mm(j).ep).X) < 0.0001 Then
                    Exit For
                ElseIf cj(Mm(j).sp).X < Dmy(i) And Dmy(i) < cj(Mm(j).ep).X Then
                    k = cj.Length
                    ReDim Preserve cj(k)

                    cj(k).Init()
                    cj(k).X = Dmy(i) : cj(k).Y = 0
                    cj(k).Jnt = 2

                    X(0) = (cj(k).X - cj(Mm(j).sp).X) / (cj(Mm(j).ep).X - cj(Mm(j).sp).X) * (Mm(j).Qj - Mm(j).Qi) + Mm(j).Qi
                    X(1) = Mm(j).Qj
                    m = Mm.Length
                    ReDim Preserve Mm(m)
                    For p As Integer = m - 1 To j Step -1
                        Mm(p + 1).sp = Mm(p).sp
                        Mm(p + 1).ep = Mm(p).ep
                        Mm(p + 1).Qi = Mm(p).Qi
                        Mm(p + 1).Qj = Mm(p).Qj
                    Next
                    Mm(j).ep = k
                    Mm(j + 1).sp = k
                    Mm(j).Qj = X(0)
                    Mm(j + 1).Qi = X(0)
                    Mm(j + 1).Qj = X(1)
                    Exit For
                End If
            Next
        Next
        ' ckj is rebuilt as a position-sorted copy by insertion: a joint goes before the first
        ' neighbour pair it falls between, otherwise it is appended at slot i, which works because
        ' ckj grows by one per joint. Only X, Y and Jnt are carried.
        For i = 0 To cj.Length - 1
            If i = 0 Then
                ReDim ckj(i)
                ckj(i).Init()
                ckj(i).X = cj(i).X
                ckj(i).Y = cj(i).Y
                ckj(i).Jnt = cj(i).Jnt
            Else
                n = 0.0#
                If ckj.Length > 1 Then
                    For j = 1 To ckj.Length - 1
                        If ckj(j - 1).X < cj(i).X And cj(i).X < ckj(j).X Then
                            k = ckj.Length
                            ReDim Preserve ckj(k)

                            ckj(k).Init()

                            For m = k - 1 To j Step -1
                                ckj(m + 1).Init()
                                ckj(m + 1).X = ckj(m).X
                                ckj(m + 1).Y = ckj(m).Y
                                ckj(m + 1).Jnt = ckj(m).Jnt
                            Next
                            ckj(j).X = cj(i).X
                            ckj(j).Y = cj(i).Y
                            ckj(j).Jnt = cj(i).Jnt
                            n = 1.0#

                        End If
                    Next
                End If
                If n = 0.0# Then
                    ReDim Preserve ckj(i)
                    ckj(i).X = cj(i).X
                    ckj(i).Init()
                    ckj(i).X = cj(i).X
                    ckj(i).Y = cj(i).Y
                    ckj(i).Jnt = cj(i).Jnt

                End If

            End If
        Next
        ' Members made above arrive with empty arrays; Init allocates and zeroes them for
        ' Cal_Matrix while keeping sp, ep, Qi and Qj.
        For i = 0 To Mm.Length - 1
            Mm(i).Init()
        Next
        For i = 0 To cj.Length - 1
            j = j
        Next
    End Sub

    ''' <summary>
    ''' Picks the result array and load table for direction sw and passes the HCm combination number
    ''' to Set_jbp_Dmn_Data as the slot to fill.
    ''' </summary>
    Sub Set_jbp_Dmn(ByVal sw As Integer, ByVal n As Integer, ByVal GALDEREN As GALDEREN_data)
        '積解用要素節点に変位・断面力を配置する

        Select Case sw
            Case 0
                Call Set_jbp_Dmn_Data(jbp_HT_h, jbp_HT_h.Length, HCm(0).Cmb10_h(n), sw, GALDEREN.jbk(0), GALDEREN.Clj)
            Case 1
                Call Set_jbp_Dmn_Data(jbp_HT_v, jbp_HT_v.Length, HCm(0).Cmb10_v(n), sw, GALDEREN.jbk(0), GALDEREN.Clj)
            Case 2
                Call Set_jbp_Dmn_Data(jbp_HH_h, jbp_HH_h.Length, HCm(1).Cmb10_h(n), sw, GALDEREN.jbk(1), GALDEREN.Clj)
            Case 3
                Call Set_jbp_Dmn_Data(jbp_HH_v, jbp_HH_v.Length, HCm(1).Cmb10_v(n), sw, GALDEREN.jbk(1), GALDEREN.Clj)
        End Select
    End Sub
    ''' <summary>
    ''' For each result position m_dX, collects from the members meeting there the largest positive
    ''' and the most negative moment (X) and shear (mX), multiplies them by width Bh, passes them
    ''' through funMarume with 3 and MRE_SW, and stores them in slot n of m_dMp and m_dSp. Column 0
    ''' holds the positive extreme and column 1 the negative, each 0 when none occurs; a position on
    ''' no joint records zeros.
    ''' </summary>
    Sub Set_jbp_Dmn_Data(ByRef jbp() As JBP_Data, ByVal m As Integer, ByVal n As Integer, ByVal p As Integer, ByVal jbk As JobukoData, ByVal Clj As CalJokenData)
        Dim i As Integer
        Dim j As Integer
        Dim X(1) As Double
        Dim mX(1) As Double
        Dim Bh As Double
        If jbk.sw_Haba = 0 Then
            Bh = 1.0#
        Else
            Bh = jbk.Haba
        End If
        For i = 0 To m - 1
            X(0) = 0.0#
            mX(0) = 0.0#
            X(1) = 0.0#
            mX(1) = 0.0#
            ' Members run in position order, so at a shared joint the left member's end is seen
            ' first and the right member's start second, after which the scan stops; both sides of
            ' the joint are compared.
            For j = 0 To Mm.Length - 1
                If Math.Abs(jbp(i).m_dX - cj(Mm(j).ep).X) < 0.0001 Then
                    If Math.Abs(X(0)) < Math.Abs(Mm(j).Fx(3)) And Mm(j).Fx(3) > 0.0# Then
                        X(0) = Mm(j).Fx(3)
                    End If
                    If Math.Abs(X(1)) < Math.Abs(Mm(j).Fx(3)) And Mm(j).Fx(3) < 0.0# Then
                        X(1) = Mm(j).Fx(3)
                    End If
                    If Math.Abs(mX(0)) < Math.Abs(Mm(j).Fx(2)) And Mm(j).Fx(2) > 0.0# Then
                        mX(0) = Mm(j).Fx(2)
                    End If
                    If Math.Abs(mX(1)) < Math.Abs(Mm(j).Fx(2)) And Mm(j).Fx(2) < 0.0# Then
                        mX(1) = Mm(j).Fx(2)
                    End If
                End If
                If Math.Abs(jbp(i).m_dX - cj(Mm(j).sp).X) < 0.0001 Then
                    If Math.Abs(X(0)) < Math.Abs(Mm(j).Fx(1)) And Mm(j).Fx(1) > 0.0# Then
                        X(0) = Mm(j).Fx(1)
                    End If
                    If Math.Abs(X(1)) < Math.Abs(Mm(j).Fx(1)) And Mm(j).Fx(1) < 0.0# Then
                        X(1) = Mm(j).Fx(1)
                    End If

                    If Math.Abs(mX(0)) < Math.Abs(Mm(j).Fx(0)) And Mm(j).Fx(0) > 0.0# Then
                        mX(0) = Mm(j).Fx(0)
                    End If
                    If Math.Abs(mX(1)) < Math.Abs(Mm(j).Fx(0)) And Mm(j).Fx(0) < 0.0# Then
                        mX(1) = Mm(j).Fx(0)
                    End If
                    Exit For
                End If
            Next
            ' With Sw_FlatSlav set, moments (not shears) are multiplied by FKsu: row 0 for p 1,
            ' row 1 for p 2 and 3, none for p 0. The column sw_skp is 0 for the first ktp_n(p)
            ' entries of jbp and 1 for the rest, so with ktp_n(p) 3 entry 4 uses column 1.
            If Clj.Sw_FlatSlav = 0 Then
                For j = 0 To 1
                    jbp(i).m_dMp(n, j) = funMarume(X(j) * Bh, 3, MRE_SW)
                    jbp(i).m_dSp(n, j) = funMarume(mX(j) * Bh, 3, MRE_SW)
                Next
            Else
                Dim sw_skp As Integer = 0
                If i >= ktp_n(p) Then
                    sw_skp = 1
                End If
                Select Case p
                    Case 0
                        For j = 0 To 1
                            jbp(i).m_dMp(n, j) = funMarume(X(j) * Bh, 3, MRE_SW)
                            jbp(i).m_dSp(n, j) = funMarume(mX(j) * Bh, 3, MRE_SW)
                        Next
                    Case 1
                        For j = 0 To 1
                            jbp(i).m_dMp(n, j) = funMarume(X(j) * Bh * Clj.FKsu(0, sw_skp), 3, MRE_SW)
                            jbp(i).m_dSp(n, j) = funMarume(mX(j) * Bh, 3, MRE_SW)
                        Next
                    Case 2, 3
                        For j = 0 To 1
                            jbp(i).m_dMp(n, j) = funMarume(X(j) * Bh * Clj.FKsu(1, sw_skp), 3, MRE_SW)
                            jbp(i).m_dSp(n, j) = funMarume(mX(j) * Bh, 3, MRE_SW)
                        Next
                End Select
            End If

        Next
    End Sub
    ''' <summary>
    ''' Routes direction sw to its jbp array in the same mapping as Set_jbp_Dmn.
    ''' </summary>
    Sub Set_jbp_Stp(ByVal sw As Integer)
        '積解用要素節点に変位・断面力を配置する

        Select Case sw
            Case 0
                Call Set_jbp_Stp_Data(jbp_HT_h, jbp_HT_h.Length, sw)
            Case 1
                Call Set_jbp_Stp_Data(jbp_HT_v, jbp_HT_v.Length, sw)
            Case 2
                Call Set_jbp_Stp_Data(jbp_HH_h, jbp_HH_h.Length, sw)
            Case 3
                Call Set_jbp_Stp_Data(jbp_HH_v, jbp_HH_v.Length, sw)
        End Select
    End Sub
    ''' <summary>
    ''' Tags each member end sitting at a result position with that position's number: i + 1 for the
    ''' first ktp_n(p) entries, i − ktp_n(p) + 1 + 100 for the rest, so ktp_n 3 and i 4 give 102.
    ''' Untagged ends keep the 0 from Init.
    ''' </summary>
    Sub Set_jbp_Stp_Data(ByRef jbp() As JBP_Data, ByVal m As Integer, ByVal p As Integer)
        Dim i As Integer
        Dim j As Integer
        For i = 0 To m - 1
            For j = 0 To Mm.Length - 1
                If Math.Abs(jbp(i).m_dX - cj(Mm(j).ep).X) < 0.0001 Then
                    If i < ktp_n(p) Then
                        Mm(j).stp(1) = i + 1
                    Else
                        Mm(j).stp(1) = i - ktp_n(p) + 1 + 100
                    End If
                End If
                If Math.Abs(jbp(i).m_dX - cj(Mm(j).sp).X) < 0.0001 Then
                    If i < ktp_n(p) Then
                        Mm(j).stp(0) = i + 1
                    Else
                        Mm(j).stp(0) = i - ktp_n(p) + 1 + 100
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Passes ktp_n and skp_n as the sizes of the two groups of jbp entries and routes each
    ''' direction to the copier for its kind of values.
    ''' </summary>
    Sub Set_jbp_KuT(ByVal sw As Integer, ByVal GALDEREN As GALDEREN_data)
        '積解用要素節点に変位・断面力を配置する
        Dim np(1) As Integer
        np(0) = ktp_n(sw)
        np(1) = skp_n(sw)
        Select Case sw
            Case 0
                Call Set_jbp_KuT_Data_K(jbp_HT_h, jbp_HT_h.Length, np, GALDEREN.jbk(0))
            Case 1
                Call Set_jbp_KuT_Data_V(jbp_HT_v, jbp_HT_v.Length, np, GALDEREN.jbk(0))
            Case 2
                Call Set_jbp_KuT_Data_H(jbp_HH_h, jbp_HH_h.Length, np, GALDEREN.jbk(1))
            Case 3
                Call Set_jbp_KuT_Data_V(jbp_HH_v, jbp_HH_v.Length, np, GALDEREN.jbk(1))
        End Select

    End Sub
    ''' <summary>
    ''' Copies jbk.KuT for group j, entry i into jbp entry j × np(0) + i, with Mv and Vk of the four
    ''' m values in slots 13 to 16, so group 1 starts right after group 0. The array is passed
    ''' ByVal, but arrays are reference types, so element writes reach the caller's array.
    ''' </summary>
    Sub Set_jbp_KuT_Data_V(ByVal jbp() As JBP_Data, ByVal n As Integer, ByVal np() As Integer, ByVal jbk As JobukoData)
        ''積解用要素節点に変位・断面力を配置する
        For j As Integer = 0 To 1
            Dim m As Integer
            Dim k As Integer
            Dim i As Integer
            For i = 0 To np(j) - 1
                k = j * np(0) + i
                For m = 0 To 3
                    For l = 0 To 1
                        jbp(k).m_dMp(m + 13, l) = jbk.KuT(m, j, i).Mv(l)
                        jbp(k).m_dSp(m + 13, l) = jbk.KuT(m, j, i).Vk(l)
                    Next
                Next
            Next
        Next
    End Sub
    ''' <summary>
    ''' Same layout as the V copier, with Mh and Hk in slots 17 to 20.
    ''' </summary>
    Sub Set_jbp_KuT_Data_H(ByVal jbp() As JBP_Data, ByVal n As Integer, ByVal np() As Integer, ByVal jbk As JobukoData)
        ''積解用要素節点に変位・断面力を配置する
        For j As Integer = 0 To 1
            Dim m As Integer
            Dim k As Integer
            Dim i As Integer
            For i = 0 To np(j) - 1
                k = j * np(0) + i
                For m = 0 To 3
                    For l = 0 To 1
                        jbp(k).m_dMp(m + 17, l) = jbk.KuT(m, j, i).Mh(l)
                        jbp(k).m_dSp(m + 17, l) = jbk.KuT(m, j, i).Hk(l)
                    Next
                Next
            Next
        Next
    End Sub
    ''' <summary>
    ''' Adds Mh and Hk of every group-0 entry into jbp(0), slots 17 to 20, so the first result
    ''' position holds their sum; values add onto what is already there, so a repeated call adds
    ''' again.
    ''' </summary>
    Sub Set_jbp_KuT_Data_K(ByVal jbp() As JBP_Data, ByVal n As Integer, ByVal np() As Integer, ByVal jbk As JobukoData)
        ''積解用要素節点に変位・断面力を配置する
        Dim m As Integer
        Dim i As Integer
        For i = 0 To np(0) - 1
            For m = 0 To 3
                For l = 0 To 1
                    jbp(0).m_dMp(m + 17, l) = jbp(0).m_dMp(m + 17, l) + jbk.KuT(m, 0, i).Mh(l)
                    jbp(0).m_dSp(m + 17, l) = jbp(0).m_dSp(m + 17, l) + jbk.KuT(m, 0, i).Hk(l)
                Next
            Next
        Next

    End Sub
    ''' <summary>
    ''' Runs the fatigue cases for sw 0 or 2 only when sw_Genk(5) or sw_Genk(6) is set. Each of the
    ''' GHR.np heights has two load sets, GPos_Y and GPos_T; each set's extremes go to the HrgYT
    ''' store, and Set_jbp_Dmn_Hrg then merges the two per height. hn is 1 for n above 0 and 0
    ''' otherwise, so n 0 writes a zero count to all three files and runs no case.
    ''' </summary>
    Sub Cal_Dmn_HR(ByVal sw As Integer, ByVal fp1 As Integer, ByVal fp2 As Integer, ByVal fp3 As Integer, ByVal GALDEREN As GALDEREN_data, ByVal n As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim hn As Integer
        Dim Ms As String
        Dim Length As Double
        '条件選択により供試体を選ぶ
        If GALDEREN.Clj.sw_Genk(5) = 0 And GALDEREN.Clj.sw_Genk(6) = 0 Then
            Exit Sub
        ElseIf sw = 1 Or sw = 3 Then          '転置したくらくよは作らない
            Exit Sub
        End If

        '供試体数nは０以上とする。

        If n > 0 Then
            hn = 1
        ElseIf n = 0 Then
            hn = 0
        End If

        Select Case sw
            Case 0
                ' Unlike Cal_Dmn, this length does not pass through funMarume.
                Length = Math.Abs(GALDEREN.khn.Jobu_Up_z - GALDEREN.khn.K_TopPos)

                PrintLine(fp1, ValToStr(GALDEREN.GHR.np * 2 * hn, "#0", 11) & ",法線直角方向－疲労")
                PrintLine(fp2, ValToStr(GALDEREN.GHR.np * 2 * hn, "#0", 11) & ",法線直角方向－疲労")
                PrintLine(fp3, ValToStr(GALDEREN.GHR.np * 2 * hn, "#0", 11) & ",法線直角方向－疲労")
            Case 2
                Length = GALDEREN.khn.B_Length
                PrintLine(fp1, ValToStr(GALDEREN.GHR.np * 2 * hn, "#0", 11) & ",法線平行方向－疲労")
                PrintLine(fp2, ValToStr(GALDEREN.GHR.np * 2 * hn, "#0", 11) & ",法線平行方向－疲労")
                PrintLine(fp3, ValToStr(GALDEREN.GHR.np * 2 * hn, "#0", 11) & ",法線平行方向－疲労")
        End Select
        ' Fatigue uses b_ymx slots 4 and 6, apart from the ordinary slots 0 to 3.
        GARDENIA_PZK_mk.b_ymx(sw + 4) = CInt(Length) + 1
        If GALDEREN.GHR.np * hn <> 0 Then
            For i = 0 To GALDEREN.GHR.np - 1
                Ms = "H = " & Format(GALDEREN.GHR.hd(i), "#0.000") & "(m)  "
                For j = 0 To 1
                    If j = 0 Then
                        Call Cal_Dmn_HR_Data(sw, Length, i, fp1, fp3, GALDEREN.GHR.GPos_Y(i), GALDEREN, Ms & "波の山")
                    Else
                        Call Cal_Dmn_HR_Data(sw, Length, i, fp1, fp3, GALDEREN.GHR.GPos_T(i), GALDEREN, Ms & "波の谷")
                    End If
                    Call Set_jbp_Dmn_HrgYT(sw, i, j)
                Next
            Next
            Call Set_jbp_Dmn_Hrg(sw, GALDEREN.GHR.np, fp2, GALDEREN)
        End If
    End Sub
    ''' <summary>
    ''' Runs one fatigue load set through the same pipeline as Cal_Dmn. sw 0 uses the set as given;
    ''' otherwise the varying load is replaced by one uniform segment over the whole length at the
    ''' largest-magnitude intensity found, keeping its sign, so intensities 2, −5 and 3 give −5
    ''' everywhere.
    ''' </summary>
    Sub Cal_Dmn_HR_Data(ByVal sw As Integer, ByVal Length As Double, ByVal n As Integer, ByVal fp As Integer, ByVal fpp As Integer, ByVal GPow As GairyokuData, ByVal GALDEREN As GALDEREN_data, ByVal Mj As String)
        Dim i As Integer
        If sw = 0 Then
            Call Set_Mm_Kju_Data(Length, GPow)
        Else
            Dim q_max As Double = 0.0#
            HH_GPow.Init()
            For i = 0 To GPow.npT - 1
                If Math.Abs(q_max) < Math.Abs(GPow.Qi(i)) Then
                    q_max = GPow.Qi(i)
                End If
                If Math.Abs(q_max) < Math.Abs(GPow.Qj(i)) Then
                    q_max = GPow.Qj(i)
                End If
            Next
            ' The replacement segment runs from 0 to Length, so it lands on the two existing end
            ' joints, adds none, and both ends carry q_max.
            HH_GPow.npT = 1
            HH_GPow.Xi(0) = 0.0#
            HH_GPow.Xj(0) = Length
            HH_GPow.Qi(0) = q_max
            HH_GPow.Qj(0) = q_max
            Call Set_Mm_Kju_Data(Length, HH_GPow)
        End If
        Call Set_KuiTob(Length, sw, GALDEREN.khn)
        Call PrintSgnData_Fp(fp, sw, n, i, 1, Mj, GALDEREN)
        Call Set_Mm_Divide(Length)
        Call Cal_Matrix(sw, n, GALDEREN.khn)
        Call Set_jbp_Stp(sw)
        Call PrintCalData_Hfp(fp, sw, n, i, Mj, 4)
        Call Print_Chk_Pow(fpp, Mj)
    End Sub
    ''' <summary>
    ''' One joint: position X (Y stays 0 here), Jnt as the count of unknowns (0, 1 or 2), pJnt as
    ''' the printed type, dya the solved deflection and rotation, Pkk and Mkk the applied force and
    ''' moment, Fp the global unknown numbers, kh the springs, and Ml, Mr, Sl, Sr the per-case
    ''' influence values filled only by Cal_EK.
    ''' </summary>
    Structure Joint_Data
        Dim X As Double
        Dim Y As Double
        Dim Jnt As Integer
        Dim pJnt As Integer
        Dim dya() As Double
        Dim Pkk As Double
        Dim Mkk As Double
        Dim Fp() As Integer
        Dim kh() As Double
        Dim Ml() As Double
        Dim Mr() As Double
        Dim Sl() As Double
        Dim Sr() As Double
        ''' <summary>
        ''' Makes the joint free and allocates dya, Fp and kh at zero; X, Y, Pkk, Mkk and the
        ''' influence arrays are left unchanged.
        ''' </summary>
        Sub Init()
            Jnt = 2 : pJnt = 2
            ReDim dya(1)
            ReDim Fp(1)
            ReDim kh(1)
            For i As Integer = 0 To 1
                dya(i) = 0.0#
                Fp(i) = 0
            Next
        End Sub
        Sub dya_Clear()
            For i As Integer = 0 To 1
                dya(i) = 0.0#
            Next
        End Sub
        ''' <summary>
        ''' Deep copy via Clone, so the sorted ckj shares no arrays with cj and swaps during sorting
        ''' do not disturb the source. The source's influence arrays must already exist, which holds
        ''' only after Set_Mm_Divide_ek.
        ''' </summary>
        Sub Copy_cj_data(ByVal cj As Joint_Data)
            Me.X = cj.X
            Me.Y = cj.Y
            Me.Jnt = cj.Jnt : Me.pJnt = cj.Jnt
            ReDim dya(cj.dya.Length - 1)
            dya = cj.dya.Clone
            Me.Pkk = cj.Pkk
            Me.Mkk = cj.Mkk
            ReDim Fp(cj.Fp.Length - 1)

            Fp = cj.Fp.Clone
            ReDim Ml(cj.Ml.Length - 1)
            ReDim Mr(cj.Mr.Length - 1)
            ReDim Sl(cj.Sl.Length - 1)
            ReDim Sr(cj.Sr.Length - 1)
            Ml = cj.Ml.Clone
            Mr = cj.Mr.Clone
            Sl = cj.Sl.Clone
            Sr = cj.Sr.Clone

        End Sub
    End Structure
    Structure Member_Data
        ''' <summary>
        ''' 4×4 matrices for one member: K is a stiffness, and b is a coefficient or work matrix
        ''' depending on which method filled it last.
        ''' </summary>
        Structure Matrix_Data
            Dim K(,) As Double
            Dim b(,) As Double
            Sub Init()
                ReDim K(3, 3)
                ReDim b(3, 3)
                For i As Integer = 0 To 3
                    For j As Integer = 0 To 3
                        K(i, j) = 0.0#
                        b(i, j) = 0.0#
                    Next
                Next
            End Sub
            ''' <summary>
            ''' Fills the Euler–Bernoulli beam stiffness for slots start deflection, start rotation,
            ''' end deflection, end rotation; the intermediate terms simplify, e.g. K(0,1) = 12EI/L²
            ''' − 6EI/L² = 6EI/L², K(1,1) = 4EI/L, K(1,3) = 2EI/L. With EI 1 and L 2: K(0,0) 1.5,
            ''' K(0,1) 1.5, K(1,1) 2, K(1,3) 1. The result is symmetric.
            ''' </summary>
            Sub CalMatrix(ByVal EI As Double, ByVal L As Double)
                Dim ij As Integer = 2
                Dim EI6EA As Double = 12.0# * EI / L ^ 3
                Dim EI4EA As Double = 4.0# * EI / L
                Dim EI6EB As Double = 6.0# * EI / L ^ 2
                K(0, 0) = EI6EA : K(0, 1) = EI6EA * L - EI6EB
                K(1, 0) = K(0, 1)
                K(1, 1) = EI6EA * L * L - 2.0# * EI6EB * L + EI4EA
                K(0, 0 + ij) = -EI6EA : K(0, 1 + ij) = EI6EB
                K(1, 0 + ij) = -EI6EA * L + EI6EB : K(1, 1 + ij) = EI6EB * L - EI4EA
                K(0 + ij, 0) = K(0, 0 + ij)
                K(0 + ij, 1) = K(1, 0 + ij)
                K(1 + ij, 0) = K(0, 1 + ij) : K(1 + ij, 1) = K(1, 1 + ij)
                K(0 + ij, 0 + ij) = EI6EA : K(0 + ij, 1 + ij) = -EI6EB
                K(1 + ij, 0 + ij) = K(0 + ij, 1 + ij) : K(1 + ij, 1 + ij) = EI4EA
            End Sub
            Sub CalMatrix(ByVal EI As Double, ByVal B As Double, ByVal L As Double)
                Dim BL As Double = B * L
                Dim z As Double = Math.Sinh(BL) ^ 2 - Math.Sin(BL) ^ 2
                '-------------------------------------------------------------------------
                K(0, 0) = (4.0# * EI * B ^ 3 * (Math.Sin(BL) * Math.Cos(BL) + Math.Sinh(BL) * Math.Cosh(BL))) / z
                K(0, 1) = (2.0# * EI * B ^ 2 * (Math.Sin(BL) * Math.Sin(BL) + Math.Sinh(BL) * Math.Sinh(BL))) / z
                K(0, 2) = (-4.0# * EI * B ^ 3 * (Math.Sin(BL) * Math.Cosh(BL) + Math.Cos(BL) * Math.Sinh(BL))) / z
                K(0, 3) = (4.0# * EI * B ^ 2 * (Math.Sin(BL) * Math.Sinh(BL))) / z
                '-------------------------------------------------------------------------
                K(1, 0) = K(0, 1)
                K(1, 1) = (2.0# * EI * B * (Math.Sinh(BL) * Math.Cosh(BL) - Math.Sin(BL) * Math.Cos(BL))) / z
                K(1, 2) = -K(0, 3)
                K(1, 1) = (2.0# * EI * B * (Math.Sin(BL) * Math.Cosh(BL) - Math.Sinh(BL) * Math.Cos(BL))) / z
                '-------------------------------------------------------------------------
                K(2, 0) = K(0, 2)
                K(2, 1) = K(1, 2)
                K(2, 2) = K(0, 0)
                K(2, 3) = -K(0, 1)
                '-------------------------------------------------------------------------
                K(3, 0) = K(0, 3)
                K(3, 1) = K(1, 3)
                K(3, 2) = K(2, 3)
                K(3, 3) = K(1, 1)
                '-------------------------------------------------------------------------
            End Sub
            ''' <summary>
            ''' Row k of b holds one cubic Hermite shape function as coefficients of x⁰ to x³: row 0
            ''' is 1 − 3x²/L² + 2x³/L³, row 2 is 3x²/L² − 2x³/L³, and rows 1 and 3 are the rotation
            ''' shapes x − 2x²/L + x³/L² and −x²/L + x³/L². Only nonzero entries are written, so
            ''' Init must have zeroed b.
            ''' </summary>
            Sub CalCMtx(ByVal Lng As Double)
                b(0, 0) = 1#
                b(0, 2) = -3.0# / Lng ^ 2 : b(0, 3) = 2.0# / Lng ^ 3
                b(1, 1) = 1.0# : b(1, 2) = -2.0# / Lng ^ 1 : b(1, 3) = 1.0# / Lng ^ 2
                b(2, 2) = 3.0# / Lng ^ 2 : b(2, 3) = -2.0# / Lng ^ 3
                b(3, 2) = -1.0# / Lng ^ 1 : b(3, 3) = 1.0# / Lng ^ 2
            End Sub
            ''' <summary>
            ''' Sets b = Tx · K: the start force row is negated, the start moment row gets −x times
            ''' the start force row added, the end force row is negated, and the end moment row gets
            ''' x times it added. Applied to the end displacements this gives the shear and moment
            ''' carried to distance x. b is rebuilt on each call and only serves Section.
            ''' </summary>
            Sub CTx(ByVal x As Double)
                Dim Tx(3, 3) As Double
                Dim i As Integer
                Dim j As Integer
                Dim k As Integer
                For i = 0 To 3
                    For j = 0 To 3
                        b(i, j) = 0.0#
                        Tx(i, j) = 0.0#
                    Next
                Next
                Tx(0, 0) = -1.0# : Tx(1, 0) = -x : Tx(1, 1) = 1.0#
                Tx(2, 2) = -1.0# : Tx(3, 2) = x : Tx(3, 3) = 1.0#
                For i = 0 To 3
                    For j = 0 To 3
                        For k = 0 To 3
                            b(i, j) = b(i, j) + Tx(i, k) * Me.K(k, j)
                        Next
                    Next
                Next
            End Sub
        End Structure
        ''' <summary>
        ''' sp and ep index cj; f holds global unknown numbers per slot; C the consistent end loads;
        ''' Fx the final start and end shear and moment; cFx the output of Section; stp the
        ''' result-position tags; Qi and Qj the load intensity at start and end.
        ''' </summary>
        Dim sp As Integer
        Dim ep As Integer
        Dim Lng As Double
        Dim E As Double
        Dim I As Double
        Dim f() As Integer
        Dim C() As Double
        Dim Fx() As Double
        Dim cFx() As Double
        Dim dFx() As Double
        Dim stp() As Integer
        Dim Qi As Double
        Dim Qj As Double
        Dim Mat As Matrix_Data
        Dim CPe As Matrix_Data
        Dim Tie As Matrix_Data
        ''' <summary>
        ''' Allocates and zeroes the per-member arrays and matrices; sp, ep, Lng, Qi and Qj are left
        ''' alone, which lets the splitting routines set those first and call Init afterwards.
        ''' </summary>
        Sub Init()
            ReDim f(3)
            ReDim C(3)
            ReDim Fx(3)
            ReDim cFx(3)
            ReDim dFx(3)
            ReDim stp(1)
            For i As Integer = 0 To 3
                f(i) = 0 : C(i) = 0.0#
                Fx(i) = 0.0# : cFx(i) = 0.0# : dFx(i) = 0.0#
            Next
            For i As Integer = 0 To 1
                stp(i) = 0
            Next
            Mat.Init()
            CPe.Init()
            Tie.Init()
        End Sub
        ''' <summary>
        ''' PeL(k) is the integral of q(x)·x^k over the member for the linear load, equal to
        ''' L^(k+1)(Qi + (k+1)Qj)/((k+1)(k+2)). Example L 2, Qi = Qj = 1: PeL is 2, 2, 8/3, 4, and
        ''' the Hermite rows give C(0) = 1 and C(1) = 1/3, i.e. qL/2 and qL²/12. C is added to, not
        ''' replaced, so it relies on Init having zeroed it.
        ''' </summary>
        Sub CalPe(ByVal Qi As Double, ByVal Qj As Double)
            Dim i As Integer
            Dim j As Integer
            Dim PeL(3) As Double
            PeL(0) = (Lng ^ 1 * Qi + 1 * Lng ^ 1 * Qj) / 2.0#
            PeL(1) = (Lng ^ 2 * Qi + 2 * Lng ^ 2 * Qj) / 6.0#
            PeL(2) = (Lng ^ 3 * Qi + 3 * Lng ^ 3 * Qj) / 12.0#
            PeL(3) = (Lng ^ 4 * Qi + 4 * Lng ^ 4 * Qj) / 20.0#
            For i = 0 To 3
                For j = 0 To 3
                    C(i) = C(i) + CPe.b(i, j) * PeL(j)
                Next
            Next

        End Sub
        ''' <summary>
        ''' Section forces at distance x from the start: the displacement part from Tie.CTx times
        ''' the four end displacements, then the load part, where (2Qi + x(Qj − Qi)/L)·x/2 is the
        ''' load resultant over 0 to x and Qi x²/2 + x³(Qj − Qi)/(6L) its moment about x. Uniform q
        ''' 1 at x 2 gives resultant 2 and moment 2. It reads cj directly, so the joint
        ''' displacements must be current.
        ''' </summary>
        Sub Section(ByVal x As Double)
            Dim dya(3) As Double
            Dim i As Integer
            Dim j As Integer
            '　　せん断力
            '　　曲げモーメント
            dya(0) = cj(sp).dya(0)
            dya(1) = cj(sp).dya(1)
            dya(2) = cj(ep).dya(0)
            dya(3) = cj(ep).dya(1)
            Tie.CTx(x)
            For i = 0 To 3
                cFx(i) = 0.0#
                For j = 0 To 3
                    cFx(i) = cFx(i) + Tie.b(i, j) * dya(j)
                Next
            Next
            '2linei
            cFx(0) = cFx(0) + C(0) - (2.0# * Qi + x / Lng * (Qj - Qi)) * x / 2.0#
            '4linei
            cFx(1) = cFx(1) + C(0) * x - C(1) - (Qi * x ^ 2 / 2.0# + x ^ 3 / 6.0# / Lng * (Qj - Qi))
            '2linej
            cFx(2) = cFx(2) - C(2) - (2.0# * Qi + x / Lng * (Qj - Qi)) * x / 2.0#
            '4linej
            cFx(3) = cFx(3) + C(3) - (Qi * x ^ 2 / 2.0# + x ^ 3 / 6.0# / Lng * (Qj - Qi))
        End Sub
        ''' <summary>
        ''' Displacement part only, for unit joint loads where members carry no distributed load.
        ''' </summary>
        Sub Section_ek(ByVal x As Double)
            Dim dya(3) As Double
            Dim i As Integer
            Dim j As Integer
            dya(0) = cj(sp).dya(0)
            dya(1) = cj(sp).dya(1)
            dya(2) = cj(ep).dya(0)
            dya(3) = cj(ep).dya(1)
            Tie.CTx(x)
            For i = 0 To 3
                cFx(i) = 0.0#
                For j = 0 To 3
                    cFx(i) = cFx(i) + Tie.b(i, j) * dya(j)
                Next
            Next
        End Sub
    End Structure
    Structure Joint_ek_Data
        Dim X As Double
        Dim pm() As Double
        Dim ps() As Double
    End Structure
    Structure Member_ek_Data
        Dim sp As Integer
        Dim ep As Integer
    End Structure

    ''' <summary>
    ''' Builds influence lines for sw 1 and 3; sw 0 and 2 return at once. On the unloaded span with
    ''' supports and the influence grid, a unit force goes to each joint in turn, in position order,
    ''' and each case's section forces fill slot i of every joint's Ml, Mr, Sl, Sr. After the joints
    ''' are sorted into ckj, slot i of any joint is the value for a load at ckj(i).X, which is how
    ''' Print_ek_ckj pairs positions with values.
    ''' </summary>
    Sub Cal_EK(ByVal sw As Integer, ByVal fp As Integer, ByVal fp1 As Integer, ByVal GALDEREN As GALDEREN_data) '2009.02.06 fp1追加
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim Length As Double
        Dim dY As Double

        '条件選択により供試体を選ぶ
        If sw = 0 Or sw = 2 Then
            '転置したくらくよは作らない
            Exit Sub
        End If
        '中立軸上に載荷

        Select Case sw
            Case 0
                Length = funMarume(Math.Abs(GALDEREN.khn.Jobu_Up_z - GALDEREN.khn.K_TopPos), 3, MRE_SW)
            Case 1
                Length = GALDEREN.khn.B_Widths
            Case 2
                Length = funMarume(GALDEREN.khn.B_Length, 3, MRE_SW)
            Case 3
                Length = funMarume(GALDEREN.khn.B_Length, 3, MRE_SW)
        End Select
        Call Set_Mm_Kju_Data(Length)
        Call Set_KuiTob(Length, sw, GALDEREN.khn)
        '　中立軸に影響線を生成
        Call Set_Mm_Divide_ek(sw, Length, GALDEREN.khn)
        Call Set_jbp_Stp(sw)
        ' im and ip are sorted together by position with a bubble sort, so im(i) is the cj index
        ' of the i-th joint from the left; joints at X 0, 10, 2 give im 0, 2, 1.
        Dim im(cj.Length - 1) As Integer
        Dim ip(cj.Length - 1) As Double
        For i = 0 To im.Length - 1
            im(i) = i
            ip(i) = cj(i).X
        Next
        For j = cj.Length - 1 To 0 Step -1
            For i = 1 To j
                If ip(i - 1) > ip(i) Then
                    k = im(i)
                    im(i) = im(i - 1)
                    im(i - 1) = k
                    dY = ip(i)
                    ip(i) = ip(i - 1)
                    ip(i - 1) = dY
                End If
            Next
        Next
        ' Before each case every joint's load and displacements are cleared, so one unit load acts
        ' alone and fixed slots read zero.
        For i = 0 To cj.Length - 1
            For j = 0 To cj.Length - 1
                cj(j).Pkk = 0
                cj(j).dya_Clear()
            Next
            cj(im(i)).Pkk = 1.0#
            Call Cal_Matrix_ek(sw, i, GALDEREN.khn)
            ' Each case is also printed to fp1 with a label carrying its index.
            Call PrintCalData_Fp(fp1, sw, i, im(i), 1, "影響線" & i)
        Next
        ReDim ckj(cj.Length - 1)
        For i = 0 To cj.Length - 1
            ckj(i).Copy_cj_data(cj(i))
        Next
        For j = cj.Length - 1 To 0 Step -1
            For i = 1 To j
                If ckj(i - 1).X > ckj(i).X Then
                    DmyCj.Copy_cj_data(ckj(i))
                    ckj(i).Copy_cj_data(ckj(i - 1))
                    ckj(i - 1).Copy_cj_data(DmyCj)
                End If
            Next
        Next
        'せん断力と曲げモーメントのデータを出力
        'データフォーマットは
        '曲げモーメント図データ
        'データフォーマット
        '◇応力値データ全体(２部材)
        '影響線の番号、節点の番号
        '部材の節点番号区切り
        Call Print_ek_ckj(fp)

    End Sub
    ''' <summary>
    ''' Grid for influence lines: the overhangs before the first support and after the last get one
    ''' point each at their far ends, and each span between supports is cut into 10 equal parts.
    ''' Length 10 with supports at 2 and 8 gives 2, then 2.6 to 8.0 in steps of 0.6, then 10;
    ''' zero-length overhangs add nothing. Afterwards each joint's influence arrays get one slot per
    ''' joint, one per unit-load case.
    ''' </summary>
    Sub Set_Mm_Divide_ek(ByVal sw As Integer, ByVal Lng As Double, ByVal khn As KihonData)
        '積解用要素節点を生成する
        Dim i As Integer
        Dim j As Integer
        Dim kc As Integer
        Dim k As Integer
        Dim no As Integer
        Dim m As Integer
        Dim max_lng_cj As Integer
        Dim n As Integer
        Dim dp As Double
        Dim dpp As Double
        Dim X(1) As Double
        Dim pitch As Double
        Dim dmy_lng() As Double
        Dim dY As Double

        dp = 0.0#
        j = 0
        kc = 0
        ' dmy_lng always keeps one slot past the last filled index; it stays 0, falls on the joint
        ' at x = 0 and adds no joint.
        ReDim Preserve dmy_lng(kc)

        If sw = 1 Then
            Dim Kui_j As Integer
            For kui_j = 0 To khn.KuiNum(0)
                If kui_j = khn.KuiNum(0) Then
                    dpp = Lng - dp
                Else
                    dpp = khn.HK(0).KuiPos(kui_j) - dp
                End If
                dp = khn.HK(0).KuiPos(kui_j)
                If kui_j = 0 Or kui_j = khn.KuiNum(0) Then
                    pitch = dpp
                    j = 1
                    If Math.Abs(dpp) < 0.0001 Then
                        j = 0
                    End If
                Else
                    pitch = dpp / 10
                    j = 10
                End If
                '分割数だけ節点数ふやし
                kc += j
                ReDim Preserve dmy_lng(kc)
                For k = kc - j To kc - 1
                    If k = 0 Then
                        dmy_lng(k) = pitch
                    Else
                        dmy_lng(k) = dmy_lng(k - 1) + pitch
                    End If
                Next
            Next
        Else
            Dim Kui_j As Integer
            For kui_j = 0 To khn.KuiNum(1)
                If kui_j = khn.KuiNum(1) Then
                    dpp = Lng - dp
                Else
                    dpp = khn.HK(1).KuiPos(kui_j) - dp
                End If
                dp = khn.HK(1).KuiPos(kui_j)
                If kui_j = 0 Or kui_j = khn.KuiNum(1) Then
                    pitch = dpp
                    j = 1
                    If Math.Abs(dpp) < 0.0001 Then
                        j = 0
                    End If
                Else
                    pitch = dpp / 10
                    j = 10
                End If
                '分割数だけ節点数ふやし
                kc += j
                ReDim Preserve dmy_lng(kc)
                For k = kc - j To kc - 1
                    If k = 0 Then
                        dmy_lng(k) = pitch
                    Else
                        dmy_lng(k) = dmy_lng(k - 1) + pitch
                    End If
                Next
            Next
        End If

        For i = 0 To dmy_lng.Length - 1
            For j = 0 To Mm.Length - 1
                If Math.Abs(dmy_lng(i) - cj(Mm(j).sp).X) < 0.0001 OrElse Math.Abs(dmy_lng(i) - cj(Mm(j).ep).X) < 0.0001 Then
                    Exit For
                ElseIf cj(Mm(j).sp).X < dmy_lng(i) And dmy_lng(i) < cj(Mm(j).ep).X Then
                    k = cj.Length
                    ReDim Preserve cj(k)

                    cj(k).Init()
                    cj(k).X = dmy_lng(i) : cj(k).Y = 0
                    cj(k).Jnt = 2
                    X(0) = (cj(k).X - cj(Mm(j).sp).X) / (cj(Mm(j).ep).X - cj(Mm(j).sp).X) * (Mm(j).Qj - Mm(j).Qi) + Mm(j).Qi
                    X(1) = Mm(j).Qj
                    m = Mm.Length
                    ReDim Preserve Mm(m)
                    For n = m - 1 To j Step -1
                        Mm(n + 1).sp = Mm(n).sp
                        Mm(n + 1).ep = Mm(n).ep
                        Mm(n + 1).Qi = Mm(n).Qi
                        Mm(n + 1).Qj = Mm(n).Qj
                    Next
                    Mm(j).ep = k
                    Mm(j + 1).sp = k
                    Mm(j).Qj = X(0)
                    Mm(j + 1).Qi = X(0)
                    Mm(j + 1).Qj = X(1)
                    Exit For
                End If
            Next
        Next
        For i = 0 To Mm.Length - 1
            Mm(i).Init()
        Next
        ' This must come after every joint exists, because the slot count is cj.Length.
        For i = 0 To cj.Length - 1
            ReDim cj(i).Ml(cj.Length - 1)
            ReDim cj(i).Mr(cj.Length - 1)
            ReDim cj(i).Sl(cj.Length - 1)
            ReDim cj(i).Sr(cj.Length - 1)
        Next
    End Sub

    ''' <summary>
    ''' Writes the influence lines from ckj, moments first, then shears. Each support gives two
    ''' curves, Mr then Ml, so the count line is twice the number of supports, and each midpoint
    ''' gives one curve. Each curve starts with position, point count and Jnt, followed by one line
    ''' per load position ckj(i).X. If no ckj position matches, j keeps its previous value.
    ''' </summary>
    Sub Print_ek_ckj(ByVal fp As Integer) '2009.02.06 変更
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim s As String

        s = "曲げモーメント"
        PrintLine(fp, s)
        s = ValToStr(ktp.Length * 2, "#0", 11)
        PrintLine(fp, s)
        ' The joint at the support position supplies the curve; i then walks the load positions.
        For k = 0 To ktp.Length - 1
            For i = 0 To ckj.Length - 1
                If Math.Abs(ktp_x(k) - ckj(i).X) < 0.0001 Then
                    j = i
                    Exit For
                End If
            Next
            s = ValToStr(ktp_x(k), "#0.000", 11) & "," & ValToStr(ckj(j).Mr.Length, "#0", 11) & "," & ValToStr(ckj(j).Jnt, "0", 11)
            PrintLine(fp, s)
            For i = 0 To ckj(j).Mr.Length - 1
                s = ValToStr(ckj(i).X, "##0.000", 11) & "," & ValToStr(ckj(j).Mr(i), "#0.000000000000", 20)
                PrintLine(fp, s)
            Next
            s = ValToStr(ktp_x(k), "#0.000", 11) & "," & ValToStr(ckj(j).Ml.Length, "#0", 11) & "," & ValToStr(ckj(j).Jnt, "0", 11)
            PrintLine(fp, s)
            For i = 0 To ckj(j).Ml.Length - 1
                s = ValToStr(ckj(i).X, "##0.000", 11) & "," & ValToStr(ckj(j).Ml(i), "#0.000000000000", 20)
                PrintLine(fp, s)
            Next
        Next
        s = ValToStr(skp.Length, "#0", 11)
        PrintLine(fp, s)
        For k = 0 To skp.Length - 1
            For i = 0 To ckj.Length - 1
                If Math.Abs(skp_x(k) - ckj(i).X) < 0.0001 Then
                    j = i
                    Exit For
                End If
            Next
            s = ValToStr(skp_x(k), "#0.000", 11) & "," & ValToStr(ckj(j).Mr.Length, "#0", 11) & "," & ValToStr(ckj(j).Jnt, "0", 11)
            PrintLine(fp, s)
            For i = 0 To ckj(j).Mr.Length - 1
                s = ValToStr(ckj(i).X, "##0.000", 11) & "," & ValToStr(ckj(j).Mr(i), "#0.000000000000", 20)
                PrintLine(fp, s)
            Next
        Next
        'せん断力の出力
        s = "せん断力"
        PrintLine(fp, s)
        s = ValToStr(ktp.Length * 2, "#0", 11)
        PrintLine(fp, s)
        For k = 0 To ktp.Length - 1
            For i = 0 To ckj.Length - 1
                If Math.Abs(ktp_x(k) - ckj(i).X) < 0.0001 Then
                    j = i
                    Exit For
                End If
            Next
            ' Support shear curves have one extra point, hence Sr.Length + 1: at the section's own
            ' position the right-side curve writes Sr − 1 before Sr and the left-side curve writes
            ' Sl + 1 after Sl, showing the unit jump as the load crosses the section.
            s = ValToStr(ktp_x(k), "#0.000", 11) & "," & ValToStr(ckj(j).Sr.Length + 1, "#0", 11) & "," & ValToStr(ckj(j).Jnt, "0", 11)
            PrintLine(fp, s)
            For i = 0 To ckj(j).Sr.Length - 1
                If Math.Abs(ckj(j).X - ckj(i).X) < 0.0001 Then
                    s = ValToStr(ckj(i).X, "##0.000", 11) & "," & ValToStr(ckj(j).Sr(i) - 1.0#, "#0.000000000000", 20)
                    PrintLine(fp, s)
                End If
                s = ValToStr(ckj(i).X, "##0.000", 11) & "," & ValToStr(ckj(j).Sr(i), "#0.000000000000", 20)
                PrintLine(fp, s)
            Next
            s = ValToStr(ktp_x(k), "#0.000", 11) & "," & ValToStr(ckj(j).Sl.Length + 1, "#0", 11) & "," & ValToStr(ckj(j).Jnt, "0", 11)
            PrintLine(fp, s)
            For i = 0 To ckj(j).Sl.Length - 1
                s = ValToStr(ckj(i).X, "##0.000", 11) & "," & ValToStr(ckj(j).Sl(i), "#0.000000000000", 20)
                PrintLine(fp, s)
                If Math.Abs(ckj(j).X - ckj(i).X) < 0.0001 Then
                    s = ValToStr(ckj(i).X, "##0.000", 11) & "," & ValToStr(ckj(j).Sl(i) + 1.0#, "#0.000000000000", 20)
                    PrintLine(fp, s)
                End If
            Next
        Next
        s = ValToStr(skp.Length, "#0", 11)
        PrintLine(fp, s)
        For k = 0 To skp.Length - 1
            For i = 0 To ckj.Length - 1
                If Math.Abs(skp_x(k) - ckj(i).X) < 0.0001 Then
                    j = i
                    Exit For
                End If
            Next
            ' A midpoint shear curve is Sl from the left end up to and including the section's own
            ' position, then Sr from that same index to the right end, so that position appears
            ' once on each side and the count is N + 1; the second loop resumes i where the first
            ' stopped.
            s = ValToStr(skp_x(k), "#0.000", 11) & "," & ValToStr(ckj(j).Sl.Length + 1, "#0", 11) & "," & ValToStr(ckj(j).Jnt, "0", 11)
            PrintLine(fp, s)
            For i = 0 To ckj(j).Sl.Length - 1
                s = ValToStr(ckj(i).X, "##0.000", 11) & "," & ValToStr(ckj(j).Sl(i), "#0.000000000000", 20)
                PrintLine(fp, s)
                If Math.Abs(ckj(j).X - ckj(i).X) < 0.0001 Then
                    Exit For
                End If
            Next
            For i = i To ckj(j).Sr.Length - 1
                s = ValToStr(ckj(i).X, "##0.000", 11) & "," & ValToStr(ckj(j).Sr(i), "#0.000000000000", 20)
                PrintLine(fp, s)
            Next
        Next
    End Sub
    ''' <summary>
    ''' For sw 1 only, runs two load sets, GHR.GPos_V(0) and GPos_V(1), labelled Mj(0) and Mj(1),
    ''' over width B_Widths through the usual pipeline, and stores each set's extremes in slot i of
    ''' the HRG m_dMe and m_dSe arrays of jbp_HT_v.
    ''' </summary>
    Sub Cal_Dmn_HR_e(ByVal sw As Integer, ByVal fp As Integer, ByVal GALDEREN As GALDEREN_data, ByVal p As Integer)
        Dim i As Integer
        Dim Length As Double
        Dim Mj(1) As String

        '条件選択により供試体を選ぶ
        If sw = 0 Or sw = 2 Or sw = 3 Then
            Exit Sub
        End If
        Mj(0) = "自重"
        Mj(1) = "浮力"

        Length = GALDEREN.khn.B_Widths
        For i = 0 To 1
            Call Set_Mm_Kju_Data(Length, GALDEREN.GHR.GPos_V(i))

            GARDENIA_PZK_mk.b_ymx(sw) = CInt(Length) + 1
            Call Set_KuiTob(Length, sw, GALDEREN.khn)
            Call PrintSgnData_Fp(fp, sw, i, i, 1, Mj(i), GALDEREN)
            Call Set_Mm_Divide(Length)
            Call Cal_Matrix(sw, i, GALDEREN.khn)
            Call Set_jbp_Stp(sw)
            Call PrintCalData_Fp(fp, sw, i, i, 1, Mj(i))
            Call Set_jbp_Dmn_Data_HR_pe(jbp_HT_v, jbp_HT_v.Length, i, sw, GALDEREN)
        Next


    End Sub
    ''' <summary>
    ''' Writes each joint's position, deflection and rotation, in creation order, to Heni_Data
    ''' followed by sw and n in GALDEREN_PATH, e.g. sw 1 and n 5 give Heni_Data15.csv. Exceptions
    ''' are discarded.
    ''' </summary>
    Sub Print_Chk_Heni(ByVal sw As Integer, ByVal n As Integer)
        Dim s As String
        Dim FileNM As String
        Dim i As Integer

        FileNM = GALDEREN_PATH & "\" & "Heni_Data" & sw.ToString & n.ToString & ".csv"
        '2005.02.21追加
        Try
            Using fw As New System.IO.StreamWriter(FileNM, False, System.Text.Encoding.GetEncoding("Shift-JIS"))

                For i = 0 To cj.Length - 1
                    s = cj(i).X.ToString & "," & cj(i).dya(0).ToString & "," & cj(i).dya(1).ToString
                    fw.WriteLine(s)
                Next
            End Using
        Catch ex As Exception
        End Try


    End Sub
    ''' <summary>
    ''' Check line: walks the members in order and, at each kt_pt position taken in turn, subtracts
    ''' the shear at the end of the member arriving there and adds the shear at the start of the
    ''' member leaving, so sp is the sum of shear jumps at those positions, written beside the total
    ''' load sV. Positions are compared exactly, so kt_pt values must equal joint X values. It stops
    ''' once every kt_pt position is used.
    ''' </summary>
    Sub Print_Chk_Pow(ByVal fp As Integer, ByVal sw As Integer, ByVal n As Integer)
        Dim s As String
        Dim i As Integer
        Dim j As Integer

        Dim sp As Double = 0
        Dim mp As Double = 0
        '020502次の点
        j = 0
        For i = 0 To Mm.Length - 1
            If j = kt_pt.Length Then
                Exit For
            End If
            If i > 0 Then
                If kt_pt(j) = cj(Mm(i).ep).X Then
                    sp -= Mm(i).Fx(2)
                    mp -= Mm(i).Fx(3)
                End If
            End If
            If i < Mm.Length - 1 Then
                If kt_pt(j) = cj(Mm(i).sp).X Then
                    sp += Mm(i).Fx(0)
                    mp += Mm(i).Fx(1)
                    j = j + 1
                End If
            End If
        Next
        '020502次の点END

        If sw >= 2 Then : sw = sw - 2 : End If

        s = Gr_Moji(sw, n) & "," & Format(sV, "###0.000") & "," & Format(sp, "###0.000")
        PrintLine(fp, s)
    End Sub
    ''' <summary>
    ''' Same check with the label taken from Mj, used by the fatigue cases.
    ''' </summary>
    Sub Print_Chk_Pow(ByVal fp As Integer, ByVal Mj As String)
        Dim s As String
        Dim i As Integer
        Dim j As Integer

        Dim sp As Double = 0
        Dim mp As Double = 0
        '020502次の点
        j = 0
        For i = 0 To Mm.Length - 1
            If j = kt_pt.Length Then
                Exit For
            End If
            If i > 0 Then
                If kt_pt(j) = cj(Mm(i).ep).X Then
                    sp -= Mm(i).Fx(2)
                    mp -= Mm(i).Fx(3)
                End If
            End If
            If i < Mm.Length - 1 Then
                If kt_pt(j) = cj(Mm(i).sp).X Then
                    sp += Mm(i).Fx(0)
                    mp += Mm(i).Fx(1)
                    j = j + 1
                End If
            End If
        Next
        '020502次の点END

        s = Mj & "," & Format(sV, "###0.000") & "," & Format(sp, "###0.000")
        PrintLine(fp, s)
    End Sub
    ''' <summary>
    ''' For sw 1 only: copies the precomputed GHR KuT values of each height into jbp_HT_v, with p 0
    ''' taken from KuT_Y and p 1 from KuT_T, then merges and prints them through
    ''' Set_jbp_Dmn_Hrg_Data. hn follows the same rule as in Cal_Dmn_HR.
    ''' </summary>
    Sub Cal_KT_HR(ByVal sw As Integer, ByVal fp As Integer, ByVal GALDEREN As GALDEREN_data, ByVal n As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim hn As Integer
        Dim Length As Double
        Dim Hs As String
        '条件選択により供試体を選ぶ

        If sw = 0 Or sw = 2 Or sw = 3 Then
            Exit Sub
        End If
        '供試体数nは０以上とする。
        If n > 0 Then
            hn = 1
        ElseIf n = 0 Then
            hn = 0
        End If
        '横断方向桁高
        PrintLine(fp, ValToStr(GALDEREN.GHR.np * 2 * hn, "#0", 11) & ",法線直角方向－疲労")
        If GALDEREN.GHR.np * hn <> 0 Then
            For i = 0 To GALDEREN.GHR.np - 1
                Hs = "H = " & Format(GALDEREN.GHR.hd(i), "#0.000") & "(m)  "

                For j = 0 To 1
                    Call Set_jbp_KT_HrgYT_Data(jbp_HT_v, jbp_HT_v.Length, i, j, GALDEREN.GHR)
                Next
            Next
            Call Set_jbp_Dmn_Hrg_Data(jbp_HT_v, jbp_HT_v.Length, GALDEREN.GHR.np, fp, sw, GALDEREN)
        End If
    End Sub
    ''' <summary>
    ''' Entries with m_ip 0 take the next index of group 0 and the others the next of group 1; the
    ''' counters start at −1 and rise before use, so m_ip 0, 1, 0 read group 0 index 0, group 1
    ''' index 0, group 0 index 1.
    ''' </summary>
    Sub Set_jbp_KT_HrgYT_Data(ByRef jbp() As JBP_Data, ByVal m As Integer, ByVal n As Integer, ByVal p As Integer, ByVal GHR As Hirou_Gairyoku_data)
        Dim i As Integer
        Dim j As Integer
        Dim X(1) As Double
        Dim mX(1) As Double
        Dim maxT As Integer
        Dim maxY As Integer
        maxY = -1
        maxT = -1
        For i = 0 To m - 1
            X(0) = 0
            mX(0) = 0
            X(1) = 0
            mX(1) = 0
            If jbp(i).m_ip = 0 Then
                maxY = maxY + 1
                For j = 0 To 1
                    If p = 0 Then
                        X(j) = GHR.KuT_Y(n, 0, maxY).Mv(j)
                        mX(j) = GHR.KuT_Y(n, 0, maxY).Vk(j)
                    Else
                        X(j) = GHR.KuT_T(n, 0, maxY).Mv(j)
                        mX(j) = GHR.KuT_T(n, 0, maxY).Vk(j)
                    End If
                Next
            Else
                maxT = maxT + 1
                For j = 0 To 1
                    If p = 0 Then
                        X(j) = GHR.KuT_Y(n, 1, maxT).Mv(j)
                        mX(j) = GHR.KuT_Y(n, 1, maxT).Vk(j)
                    Else
                        X(j) = GHR.KuT_T(n, 1, maxT).Mv(j)
                        mX(j) = GHR.KuT_T(n, 1, maxT).Vk(j)
                    End If
                Next
            End If
            For j = 0 To 1
                jbp(i).HRG.m_dMpYT(p, n, j) = X(j)
                jbp(i).HRG.m_dSpYT(p, n, j) = mX(j)
            Next
        Next
    End Sub
    Sub Set_jbp_Dmn_HrgYT(ByVal sw As Integer, ByVal n As Integer, ByVal p As Integer)
        '最大値を求める。
        Select Case sw
            Case 0
                Call Set_jbp_Dmn_HrgYT_Data(jbp_HT_h, jbp_HT_h.Length, n, p)
            Case 2
                Call Set_jbp_Dmn_HrgYT_Data(jbp_HH_h, jbp_HH_h.Length, n, p)
        End Select
    End Sub
    ''' <summary>
    ''' Same extraction as Set_jbp_Dmn_Data without width factor or rounding, stored at set p and
    ''' height n of m_dMpYT and m_dSpYT. The positive tests compare with X(0) itself rather than its
    ''' absolute value, which gives the same result because X(0) only holds 0 or a positive value.
    ''' </summary>
    Sub Set_jbp_Dmn_HrgYT_Data(ByRef jbp() As JBP_Data, ByVal m As Integer, ByVal n As Integer, ByVal p As Integer)
        Dim i As Integer
        Dim j As Integer

        Dim X(1) As Double
        Dim mX(1) As Double

        For i = 0 To m - 1
            X(0) = 0.0#
            mX(0) = 0.0#
            X(1) = 0.0#
            mX(1) = 0.0#
            For j = 0 To Mm.Length - 1
                If Math.Abs(jbp(i).m_dX - cj(Mm(j).ep).X) < 0.0001 Then
                    If X(0) < Math.Abs(Mm(j).Fx(3)) And Mm(j).Fx(3) > 0.0# Then
                        X(0) = Mm(j).Fx(3)
                    End If
                    If Math.Abs(X(1)) < Math.Abs(Mm(j).Fx(3)) And Mm(j).Fx(3) < 0.0# Then
                        X(1) = Mm(j).Fx(3)
                    End If
                    If mX(0) < Math.Abs(Mm(j).Fx(2)) And Mm(j).Fx(2) > 0.0# Then
                        mX(0) = Mm(j).Fx(2)
                    End If
                    If Math.Abs(mX(1)) < Math.Abs(Mm(j).Fx(2)) And Mm(j).Fx(2) < 0.0# Then
                        mX(1) = Mm(j).Fx(2)
                    End If
                End If
                If Math.Abs(jbp(i).m_dX - cj(Mm(j).sp).X) < 0.0001 Then
                    If X(0) < Math.Abs(Mm(j).Fx(1)) And Mm(j).Fx(1) > 0.0# Then
                        X(0) = Mm(j).Fx(1)
                    End If
                    If Math.Abs(X(1)) < Math.Abs(Mm(j).Fx(1)) And Mm(j).Fx(1) < 0.0# Then
                        X(1) = Mm(j).Fx(1)
                    End If

                    If mX(0) < Math.Abs(Mm(j).Fx(0)) And Mm(j).Fx(0) > 0.0# Then
                        mX(0) = Mm(j).Fx(0)
                    End If
                    If Math.Abs(mX(1)) < Math.Abs(Mm(j).Fx(0)) And Mm(j).Fx(0) < 0.0# Then
                        mX(1) = Mm(j).Fx(0)
                    End If
                    Exit For
                End If
            Next
            For j = 0 To 1
                jbp(i).HRG.m_dMpYT(p, n, j) = X(j)
                jbp(i).HRG.m_dSpYT(p, n, j) = mX(j)
            Next
        Next
    End Sub

    Sub Set_jbp_Dmn_Hrg(ByVal sw As Integer, ByVal np As Integer, ByVal fp As Integer, ByVal GALDEREN As GALDEREN_data)
        '最大値を求める。
        Select Case sw
            Case 0
                Call Set_jbp_Dmn_Hrg_Data(jbp_HT_h, jbp_HT_h.Length, np, fp, sw, GALDEREN)
            Case 2
                Call Set_jbp_Dmn_Hrg_Data(jbp_HH_h, jbp_HH_h.Length, np, fp, sw, GALDEREN)
        End Select
    End Sub
    ''' <summary>
    ''' For each position and height, takes whichever of the two sets has the larger magnitude for
    ''' column j 0 and for column j 1, then stores them swapped: j 0 goes to column 1 of m_dMp and
    ''' m_dSp, j 1 to column 0. l is reused for the target column, which works because the next pass
    ''' restarts it. With Sw_FlatSlav set, moments for sw other than 0 are multiplied by FKsu(1,
    ''' sw_skp). The results are then printed.
    ''' </summary>
    Sub Set_jbp_Dmn_Hrg_Data(ByRef jbp() As JBP_Data, ByVal m As Integer, ByVal np As Integer, ByVal fp As Integer, ByVal sw As Integer, ByVal GALDEREN As GALDEREN_data)
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim sw_skp As Integer
        Dim X(1) As Double
        Dim mX(1) As Double
        For k = 0 To m - 1
            For i = 0 To np - 1
                X(0) = 0.0#
                X(1) = 0.0#
                mX(0) = 0.0#
                mX(1) = 0.0#
                For j = 0 To 1
                    For l = 0 To 1
                        If Math.Abs(X(j)) < Math.Abs(jbp(k).HRG.m_dMpYT(l, i, j)) Then
                            X(j) = jbp(k).HRG.m_dMpYT(l, i, j)
                        End If
                        If Math.Abs(mX(j)) < Math.Abs(jbp(k).HRG.m_dSpYT(l, i, j)) Then
                            mX(j) = jbp(k).HRG.m_dSpYT(l, i, j)
                        End If
                    Next
                    If j = 0 Then
                        l = 1
                    Else
                        l = 0
                    End If
                    If GALDEREN.Clj.Sw_FlatSlav = 0 Then
                        jbp(k).HRG.m_dMp(i, l) = X(j)
                        jbp(k).HRG.m_dSp(i, l) = mX(j)
                    Else
                        sw_skp = 0
                        If k >= ktp_n(sw) Then
                            sw_skp = 1
                        End If
                        If sw = 0 Then
                            jbp(k).HRG.m_dMp(i, l) = X(j)
                            jbp(k).HRG.m_dSp(i, l) = mX(j)
                        Else
                            jbp(k).HRG.m_dMp(i, l) = X(j) * GALDEREN.Clj.FKsu(1, sw_skp)
                            jbp(k).HRG.m_dSp(i, l) = mX(j)
                        End If
                    End If
                Next
            Next
        Next
        Call Print_jbp_Dmn_Hrg_Data(jbp, m, np, fp)
    End Sub
    ''' <summary>
    ''' The heading depends on the module-wide GALDERENData.khn.Sw_Sekkei, not on the arguments;
    ''' then come the counts m and np, and for each position and height two lines, column 0 then 1,
    ''' each moment then shear, then END.
    ''' </summary>
    Sub Print_jbp_Dmn_Hrg_Data(ByRef jbp() As JBP_Data, ByVal m As Integer, ByVal np As Integer, ByVal fp As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim s As String
        If GALDERENData.khn.Sw_Sekkei = 2 Then
            s = "Dmn_HRG,安全性(疲労破壊)の設計用値"
            PrintLine(fp, s)
        Else
            s = "Dmn_HRG,疲労限界状態の設計用値"
            PrintLine(fp, s)
        End If
        s = ValToStr(m, "#0", 11) & "," & ValToStr(np, "#0", 11)
        PrintLine(fp, s)
        For i = 0 To m - 1
            For k = 0 To np - 1
                For j = 0 To 1
                    s = ValToStr(jbp(i).HRG.m_dMp(k, j), "###0.000", 11) & "," & ValToStr(jbp(i).HRG.m_dSp(k, j), "###0.000", 11)
                    PrintLine(fp, s)
                Next
            Next
        Next
        s = "END"
        PrintLine(fp, s)
    End Sub

    ''' <summary>
    ''' Same extraction as Set_jbp_Dmn_Data but without width or rounding, stored in slot n of the
    ''' HRG m_dMe and m_dSe arrays; the flat-slab factor follows the same p rule.
    ''' </summary>
    Sub Set_jbp_Dmn_Data_HR_pe(ByRef jbp() As JBP_Data, ByVal m As Integer, ByVal n As Integer, ByVal p As Integer, ByVal GALDEREN As GALDEREN_data)
        Dim i As Integer
        Dim j As Integer
        Dim X(1) As Double
        Dim mX(1) As Double
        For i = 0 To m - 1
            X(0) = 0
            mX(0) = 0
            X(1) = 0
            mX(1) = 0
            For j = 0 To Mm.Length - 1
                If Math.Abs(jbp(i).m_dX - cj(Mm(j).ep).X) < 0.0001 Then
                    If Math.Abs(X(0)) < Math.Abs(Mm(j).Fx(3)) And Mm(j).Fx(3) > 0 Then
                        X(0) = Mm(j).Fx(3)
                    End If
                    If Math.Abs(X(1)) < Math.Abs(Mm(j).Fx(3)) And Mm(j).Fx(3) < 0 Then
                        X(1) = Mm(j).Fx(3)
                    End If
                    If Math.Abs(mX(0)) < Math.Abs(Mm(j).Fx(2)) And Mm(j).Fx(2) > 0 Then
                        mX(0) = Mm(j).Fx(2)
                    End If
                    If Math.Abs(mX(1)) < Math.Abs(Mm(j).Fx(2)) And Mm(j).Fx(2) < 0 Then
                        mX(1) = Mm(j).Fx(2)
                    End If
                End If
                If Math.Abs(jbp(i).m_dX - cj(Mm(j).sp).X) < 0.0001 Then
                    If Math.Abs(X(0)) < Math.Abs(Mm(j).Fx(1)) And Mm(j).Fx(1) > 0 Then
                        X(0) = Mm(j).Fx(1)
                    End If
                    If Math.Abs(X(1)) < Math.Abs(Mm(j).Fx(1)) And Mm(j).Fx(1) < 0 Then
                        X(1) = Mm(j).Fx(1)
                    End If

                    If Math.Abs(mX(0)) < Math.Abs(Mm(j).Fx(0)) And Mm(j).Fx(0) > 0 Then
                        mX(0) = Mm(j).Fx(0)
                    End If
                    If Math.Abs(mX(1)) < Math.Abs(Mm(j).Fx(0)) And Mm(j).Fx(0) < 0 Then
                        mX(1) = Mm(j).Fx(0)
                    End If
                    Exit For
                End If
            Next
            If GALDEREN.Clj.Sw_FlatSlav = 0 Then
                For j = 0 To 1
                    jbp(i).HRG.m_dMe(n, j) = X(j)
                    jbp(i).HRG.m_dSe(n, j) = mX(j)
                Next
            Else
                Dim sw_skp As Integer = 0
                If i >= ktp_n(p) Then
                    sw_skp = 1
                End If
                Select Case p
                    Case 0
                        For j = 0 To 1
                            jbp(i).HRG.m_dMe(n, j) = X(j)
                            jbp(i).HRG.m_dSe(n, j) = mX(j)
                        Next
                    Case 1
                        For j = 0 To 1
                            jbp(i).HRG.m_dMe(n, j) = X(j) * GALDEREN.Clj.FKsu(0, sw_skp)
                            jbp(i).HRG.m_dSe(n, j) = mX(j)
                        Next
                    Case 2, 3
                        For j = 0 To 1
                            jbp(i).HRG.m_dMe(n, j) = X(j) * GALDEREN.Clj.FKsu(1, sw_skp)
                            jbp(i).HRG.m_dSe(n, j) = mX(j)
                        Next
                End Select
            End If

        Next
    End Sub
End Module
End Namespace

Option Strict Off
Option Explicit On

Namespace GALDEREN_SI
Partial Module FILE_IO

    ''' <summary>
    ''' Checks the calculation input in a fixed order and stops at the first failure. It returns 0
    ''' when every test passes and 1 otherwise. At most one error dialog is shown per call. Each
    ''' dialog gets its text, title and help link in ErMsgMoji, ErMsgTitl and ErMsgPath, which are
    ''' filled before frmError.ShowDialog. The load, wave and permanent-load positions in GALDEREN are
    ''' overwritten with their funMarume values as a side effect.
    ''' </summary>
    Public Function Data_Check(ByVal GALDEREN As GALDEREN_data) As Integer

        '******************************************************
        '   入力項目のチェック
        '******************************************************

        ' データチェックフラグ
        Dim check As Integer
        ' 算定方向フラグ
        Dim Sekkei(3) As Integer
        ' The first index of sw is the direction pair used by KMWS and the error titles. The
        ' second index is horizontal (0) or vertical (1).
        Dim sw(1, 1) As Integer
        ' jk_tmp has only indices 0 and 1. These match the two permanent-load sets GHR.GPos_V(0)
        ' and GPos_V(1) checked near the end. jk_tmp(x) is appended to every message in that
        ' block, so the outer loop there must not go past x = 1.
        Dim jk_tmp(1) As String
        ' sx holds an Integer total of one combination table. The tests only ask whether the total
        ' is zero, not which cells are set. A table whose entries add up to 0 is reported as
        ' having no combination, and a single cell holding 1 is enough to pass.
        Dim sx As Integer
        ' These counters are shared by every section and reassigned freely. x serves in turn as
        ' direction pair, steel-list index, steel index inside JKN, wave-condition index and
        ' permanent-load index, and y once holds a loop bound. Each section sets its counters
        ' before use, so code moved between sections has to set them again.
        Dim x, y, z, k, xx As Integer
        ' ヘルプ頁数
        Dim PrePage As Integer
        ' Stays 0 unless a test fails. Nothing sets it back once it is 1.
        check = 0

        ' These are the labels for GPos_V(0) and GPos_V(1) in the permanent-load messages.
        jk_tmp(0) = "自重"
        jk_tmp(1) = "浮力"

        ' This is the base help page. Each message adds an offset from 0 to 9 to it.
        PrePage = 46

        'モード毎に必要条件をチェック


        'スイッチのチェック（検討方向）
        For x = 0 To 1
            ' x is the direction pair and y the horizontal or vertical side, so all four sw cells
            ' are written here before any later test reads sw.
            For y = 0 To 1
                ' The switch is compared with 0, so any nonzero Sw_KntP_Hk, including a negative
                ' one, counts as on. For example, Hk = 2 with D = 1 leaves sw = 1, and Hk = 0 with
                ' D = 1 leaves sw = 0 because the D value is never copied.
                If GALDEREN.khn.Sw_KntP_Hk(x, y) <> 0 Then
                    sw(x, y) = 1
                Else
                    sw(x, y) = 0
                End If
                ' A direction counts as active only when its Sw_KntP_Hk switch is nonzero. sw then
                ' takes the Sw_KntP_D value, so Hk = 1 with D = 0 still leaves sw at 0.
                If sw(x, y) = 1 Then sw(x, y) = GALDEREN.khn.Sw_KntP_D(x, y)
            Next y
        Next x

        ' At least one of the four directions must be active. The messages pair sw(0,0) with
        ' 法線直角方向－水平, sw(0,1) with 法線直角方向－鉛直, sw(1,0) with 法線平行方向－水平 and sw(1,1) with 法線平行方向－鉛直.
        If sw(0, 0) = 0 And sw(0, 1) = 0 And sw(1, 0) = 0 And sw(1, 1) = 0 Then
            ' Every failure site in the function follows the same order. It sets check to 1,
            ' clears ErrIndex and ErNumber, fills ErMsgMoji, ErMsgTitl and ErMsgPath, shows the
            ' dialog, then leaves. Setting check first keeps the return value at 1 whichever way
            ' control reaches ErrJp.
            check = 1
            ErrIndex = 0
            ErNumber = 0
            ErMsgMoji = "検討方向が設定されていません"
            ErMsgTitl = "【基本条件】－条件その１"
            ' + is evaluated before &, so the page number is added first. PrePage + 0 gives
            ' "#page=46", and the PrePage + 6 used for combinations gives "#page=52".
            ErMsgPath = HlpPathM & "#page=" & PrePage + 0
            ' ShowDialog is modal, so the function waits here until the user closes the dialog.
            ' Only afterwards does the jump return 1, and none of the later tests run in this
            ' call.
            frmError.ShowDialog()
            GoTo ErrJp
        End If

        '前書き条件
        ' 骨組み線(荷重の組合せはすべてに必要)
        If sw(0, 0) <> 0 Then
            ' sww selects the first index of KMWS. The second index 0 to 3 follows the sw order
            ' (0,0), (0,1), (1,0), (1,1). A zero total over the 7 by 18 Kke table is taken to mean
            ' no combination is set.
            sx = 0
            ' KMWS(sww, n) must exist for n from 0 to 3 whenever the matching direction is active,
            ' because each direction reads its own column. Example: Kke(3, 5) = 1 with every other
            ' cell 0 gives sx = 1, so the first test passes and the Else branch is taken.
            For x = 0 To 6
                For y = 0 To 17
                    sx = sx + GALDEREN.KMWS(GALDEREN.khn.sww, 0).Kke(x, y)
                Next y
            Next x
            If sx = 0 Then
                check = 1
                ErrIndex = 0
                ErNumber = 0
                ' Chr(13) is a carriage return that puts the direction name on its own line in the
                ' dialog. Every appended label in this function uses the same separator.
                ErMsgMoji = "次の荷重の組み合わせが設定されていません" & Chr(13) & "『法線直角方向－水平』"
                ErMsgTitl = "【組合せ】"
                ' PrePage + 6 is 52, the help page used for every combination error in the four
                ' direction blocks.
                ErMsgPath = HlpPathM & "#page=" & PrePage + 6
                frmError.ShowDialog()
                GoTo ErrJp
            Else
                ' The Kss table (4 by 18) is summed only when Sw_Sekkei is nonzero.
                If GALDEREN.khn.Sw_Sekkei <> 0 Then
                    ' Example: with one Kke cell set and every Kss cell 0, sx is 0 after this
                    ' loop. The shared test below then shows the combination message for this
                    ' direction even though the frame-line table is filled.
                    sx = 0
                    For x = 0 To 3
                        For y = 0 To 17
                            sx = sx + GALDEREN.KMWS(GALDEREN.khn.sww, 0).Kss(x, y)
                        Next y
                    Next x
                End If
            End If
            ' Kke had entries if control reaches this test. When Sw_Sekkei is zero, sx still holds
            ' that nonzero Kke total and the test passes. When Sw_Sekkei is nonzero, sx was reset
            ' to the Kss total, so a direction with frame-line combinations but no Kss entries is
            ' rejected here with the same message.
            If sx = 0 Then
                ' This second failure repeats the message, title and page of the first. The dialog
                ' therefore gives the same text whether Kke or Kss was empty for this direction.
                check = 1
                ErrIndex = 0
                ErNumber = 0
                ErMsgMoji = "次の荷重の組み合わせが設定されていません" & Chr(13) & "『法線直角方向－水平』"
                ErMsgTitl = "【組合せ】"
                ErMsgPath = HlpPathM & "#page=" & PrePage + 6
                frmError.ShowDialog()
                GoTo ErrJp
            End If
        End If
        ' The vertical normal-perpendicular block reads KMWS column 1. The four direction blocks
        ' differ only in the sw cell they test, the KMWS column and the direction name in the
        ' message. A change to one block normally has to be made in all four.
        If sw(0, 1) <> 0 Then
            ' 骨組み線(荷重の組合せはすべてに必要)
            sx = 0
            For x = 0 To 6
                For y = 0 To 17
                    ' sx was set to 0 just before this loop, so a total left over from the
                    ' previous direction block never carries into this one.
                    sx = sx + GALDEREN.KMWS(GALDEREN.khn.sww, 1).Kke(x, y)
                Next y
            Next x
            If sx = 0 Then
                check = 1
                ErrIndex = 0
                ErNumber = 0
                ErMsgMoji = "次の荷重の組み合わせが設定されていません" & Chr(13) & "『法線直角方向－鉛直』"
                ErMsgTitl = "【組合せ】"
                ErMsgPath = HlpPathM & "#page=" & PrePage + 6
                frmError.ShowDialog()
                GoTo ErrJp
            Else
                If GALDEREN.khn.Sw_Sekkei <> 0 Then
                    sx = 0
                    For x = 0 To 3
                        For y = 0 To 17
                            sx = sx + GALDEREN.KMWS(GALDEREN.khn.sww, 1).Kss(x, y)
                        Next y
                    Next x
                End If
            End If
            ' This has the same two-step meaning as the horizontal normal-perpendicular case. A
            ' nonzero Kke total passes when Sw_Sekkei is zero. Otherwise the Kss total alone
            ' decides.
            If sx = 0 Then
                check = 1
                ErrIndex = 0
                ErNumber = 0
                ErMsgMoji = "次の荷重の組み合わせが設定されていません" & Chr(13) & "『法線直角方向－鉛直』"
                ErMsgTitl = "【組合せ】"
                ErMsgPath = HlpPathM & "#page=" & PrePage + 6
                frmError.ShowDialog()
                GoTo ErrJp
            End If
        End If
        ' Column 2 of KMWS belongs to the horizontal normal-parallel direction and is read only
        ' when sw(1, 0) is nonzero.
        If sw(1, 0) <> 0 Then
            ' 骨組み線(荷重の組合せはすべてに必要)
            sx = 0
            For x = 0 To 6
                For y = 0 To 17
                    sx = sx + GALDEREN.KMWS(GALDEREN.khn.sww, 2).Kke(x, y)
                Next y
            Next x
            If sx = 0 Then
                check = 1
                ErrIndex = 0
                ErNumber = 0
                ErMsgMoji = "次の荷重の組み合わせが設定されていません" & Chr(13) & "『法線平行方向－水平』"
                ErMsgTitl = "【組合せ】"
                ErMsgPath = HlpPathM & "#page=" & PrePage + 6
                frmError.ShowDialog()
                GoTo ErrJp
            Else
                If GALDEREN.khn.Sw_Sekkei <> 0 Then
                    sx = 0
                    For x = 0 To 3
                        For y = 0 To 17
                            sx = sx + GALDEREN.KMWS(GALDEREN.khn.sww, 2).Kss(x, y)
                        Next y
                    Next x
                End If
            End If
            ' This has the same two-step meaning as the other directions. sx is the Kke total when
            ' Sw_Sekkei is zero and the Kss total when it is not.
            If sx = 0 Then
                check = 1
                ErrIndex = 0
                ErNumber = 0
                ErMsgMoji = "次の荷重の組み合わせが設定されていません" & Chr(13) & "『法線平行方向－水平』"
                ErMsgTitl = "【組合せ】"
                ErMsgPath = HlpPathM & "#page=" & PrePage + 6
                frmError.ShowDialog()
                GoTo ErrJp
            End If
        End If
        ' Column 3 is the vertical normal-parallel direction. Once all four blocks pass, each
        ' active direction has a nonzero Kke total and, when Sw_Sekkei is nonzero, a nonzero Kss
        ' total. Columns of inactive directions are never read.
        If sw(1, 1) <> 0 Then
            ' 骨組み線(荷重の組合せはすべてに必要)
            sx = 0
            For x = 0 To 6
                For y = 0 To 17
                    sx = sx + GALDEREN.KMWS(GALDEREN.khn.sww, 3).Kke(x, y)
                Next y
            Next x
            If sx = 0 Then
                check = 1
                ErrIndex = 0
                ErNumber = 0
                ErMsgMoji = "次の荷重の組み合わせが設定されていません" & Chr(13) & "『法線平行方向－鉛直』"
                ErMsgTitl = "【組合せ】"
                ErMsgPath = HlpPathM & "#page=" & PrePage + 6
                frmError.ShowDialog()
                GoTo ErrJp
            Else
                If GALDEREN.khn.Sw_Sekkei <> 0 Then
                    sx = 0
                    For x = 0 To 3
                        For y = 0 To 17
                            sx = sx + GALDEREN.KMWS(GALDEREN.khn.sww, 3).Kss(x, y)
                        Next y
                    Next x
                End If
            End If
            ' This has the same two-step meaning as the other directions. sx is the Kke total when
            ' Sw_Sekkei is zero and the Kss total when it is not.
            If sx = 0 Then
                check = 1
                ErrIndex = 0
                ErNumber = 0
                ErMsgMoji = "次の荷重の組み合わせが設定されていません" & Chr(13) & "『法線平行方向－鉛直』"
                ErMsgTitl = "【組合せ】"
                ErMsgPath = HlpPathM & "#page=" & PrePage + 6
                frmError.ShowDialog()
                GoTo ErrJp
            End If
        End If
        ' 上部工形状
        If sw(0, 1) * GALDEREN.khn.Sw_KntP_Hk(0, 1) <> 0 And GALDEREN.khn.B_Widths = 0.0 Then
            ' The width is required only when the vertical normal-perpendicular direction is
            ' active. The product is nonzero exactly when both sw(0, 1) and Sw_KntP_Hk(0, 1) are
            ' nonzero, so with that direction off a B_Widths of 0 is accepted here. Help page 46
            ' is used.
            check = 1
            ErrIndex = 0
            ErNumber = 0
            ErMsgMoji = "上部工形状－幅が入力されていません"
            ErMsgTitl = "【基本条件】－条件その１"
            ErMsgPath = HlpPathM & "#page=" & PrePage + 0
            ' No GoTo follows this dialog. The check = 0 guard after the If block is what stops
            ' the later tests, so this dialog is the last one shown in the call.
            frmError.ShowDialog()
        ElseIf GALDEREN.khn.sww = 0 Or GALDEREN.khn.sww = 3 Or GALDEREN.khn.sww = 4 Or GALDEREN.khn.sww = 5 Then
            ' The length test is an ElseIf, so it runs only when the width test did not fail.
            ' B_Length is required for sww 0, 3, 4 and 5. For sww 1, 2 or any other value, a
            ' B_Length of 0 is accepted at this point.
            If GALDEREN.khn.B_Length = 0.0 Then
                check = 1
                ErrIndex = 0
                ErNumber = 0
                ErMsgMoji = "上部工形状－延長が入力されていません"
                ErMsgTitl = "【基本条件】－条件その１"
                ErMsgPath = HlpPathM & "#page=" & PrePage + 0
                frmError.ShowDialog()
            End If
        End If
        ' The width and length checks above show their dialog without jumping to ErrJp. This guard
        ' skips every remaining test after one of them fails, so only one dialog is shown for the
        ' call.
        If check = 0 Then
            ' Both top heights, Jobu_Up_h and Jobu_Up_z, must be strictly above Jobu_Dw. Equal
            ' values are rejected.
            If GALDEREN.khn.Jobu_Up_h <= GALDEREN.khn.Jobu_Dw Or GALDEREN.khn.Jobu_Up_z <= GALDEREN.khn.Jobu_Dw Then
                ' Example: with Jobu_Dw = 2.0, Jobu_Up_h = 5.0 and Jobu_Up_z = 2.0, the second
                ' comparison 2.0 <= 2.0 is true. This message then appears with help page 48.
                check = 1
                ErrIndex = 0
                ErNumber = 0
                ErMsgMoji = "上部工下端高が上部工天端高以上の値が設定されています"
                ErMsgTitl = "【基本条件】－条件その１"
                ErMsgPath = HlpPathM & "#page=" & PrePage + 2
                frmError.ShowDialog()
            ElseIf GALDEREN.khn.K_TopPos < GALDEREN.khn.Jobu_Dw Then
                check = 1
                ErrIndex = 0
                ErNumber = 0
                ErMsgMoji = "鋼材天端高が上部工下端高を下回った位置で設定されています"
                ErMsgTitl = "【基本条件】－条件その１"
                ErMsgPath = HlpPathM & "#page=" & PrePage + 2
                frmError.ShowDialog()
            ElseIf GALDEREN.khn.K_TopPos >= GALDEREN.khn.Jobu_Up_z Then
                check = 1
                ErrIndex = 0
                ErNumber = 0
                ErMsgMoji = "鋼材天端高が上部工天端高以上の位置で設定されています"
                ErMsgTitl = "【基本条件】－条件その１"
                ErMsgPath = HlpPathM & "#page=" & PrePage + 2
                frmError.ShowDialog()
            Else

                ' 鋼材ごとに必要な条件をチェック
                Select Case GALDEREN.khn.sww
                    ' Only sww 0 to 5 have a case. Any other value, such as 7, skips the
                    ' steel-count and order tests and goes straight to the range loops, which do
                    ' nothing when the counts are 0.
                    Case 0, 4, 5
                        ' 鋼矢板・U型ジョイント（桟橋）・鋼管矢板
                        ' 鋼材の数は０でない
                        For x = 0 To 1
                            ' Both position lists, index 0 and index 1, need at least one steel.
                            If GALDEREN.khn.KuiNum(x) = 0 Then
                                ' GoTo leaves the For loop and the Select Case at once, since
                                ' ErrJp lies outside every block. No later steel list is examined
                                ' after this failure.
                                check = 1
                                ErrIndex = 0
                                ErNumber = 0
                                ErMsgMoji = "鋼材本数が入力されていません"
                                ErMsgTitl = "【基本条件】－条件その２"
                                ErMsgPath = HlpPathM & "#page=" & PrePage + 0
                                frmError.ShowDialog()
                                GoTo ErrJp
                            End If
                            ' Each pair y < z is tested, so positions must be strictly increasing.
                            ' With 0.5, 1.2, 1.2 the pair (1,2) reports a duplicate. With 0.5,
                            ' 2.0, 1.2 the same pair reports a wrong order. With a single position
                            ' the inner loop is empty.
                            For y = 0 To GALDEREN.khn.KuiNum(x) - 1
                                ' For KuiNum(x) = n this compares n(n - 1) / 2 pairs, so 4
                                ' positions give 6 pairs. The comparisons use the raw KuiPos
                                ' values, while the range tests further down use funMarume values.
                                For z = y + 1 To GALDEREN.khn.KuiNum(x) - 1
                                    ' Pairs are visited y first, then z, and the first failing
                                    ' pair decides the message. With 1.0, 3.0, 2.0, 3.0 the pair
                                    ' (1, 2) fails first on order, so the order message appears
                                    ' even though 3.0 is also repeated.
                                    If GALDEREN.khn.HK(x).KuiPos(y) = GALDEREN.khn.HK(x).KuiPos(z) Then
                                        check = 1
                                        ErrIndex = 0
                                        ErNumber = 0
                                        ErMsgMoji = "鋼材位置が重複しています"
                                        ErMsgTitl = "【基本条件】－条件その２"
                                        ErMsgPath = HlpPathM & "#page=" & PrePage + 1
                                        frmError.ShowDialog()
                                        GoTo ErrJp
                                    End If
                                    If GALDEREN.khn.HK(x).KuiPos(y) > GALDEREN.khn.HK(x).KuiPos(z) Then
                                        check = 1
                                        ErrIndex = 0
                                        ErNumber = 0
                                        ErMsgMoji = "鋼材位置が正しく入力されていません"
                                        ErMsgTitl = "【基本条件】－条件その２"
                                        ErMsgPath = HlpPathM & "#page=" & PrePage + 1
                                        frmError.ShowDialog()
                                        GoTo ErrJp
                                    End If
                                Next
                            Next
                        Next
                    ' sww 3 requires both counts to be nonzero but tests order only for index 1.
                    ' The index 0 positions are checked only against the width range below, so for
                    ' this type they may be entered in any order.
                    Case 3
                        ' 杭横桟橋
                        ' 鋼材の数は０でない
                        For x = 0 To 1
                            ' sww 3 needs steels in both lists, but only the index 1 positions
                            ' must be strictly increasing.
                            If GALDEREN.khn.KuiNum(x) = 0 Then
                                check = 1
                                ErrIndex = 0
                                ErNumber = 0
                                ErMsgMoji = "鋼材本数が入力されていません"
                                ErMsgTitl = "【基本条件】－条件その２"
                                ErMsgPath = HlpPathM & "#page=" & PrePage + 0
                                frmError.ShowDialog()
                                GoTo ErrJp
                            End If
                        Next
                        ' ジョイント（法線方向）の鋼材位置
                        x = 1
                        ' x is set to 1 explicitly because the For loop above ends with x = 2
                        ' after its last pass.
                        For y = 0 To GALDEREN.khn.KuiNum(x) - 1
                            For z = y + 1 To GALDEREN.khn.KuiNum(x) - 1
                                If GALDEREN.khn.HK(x).KuiPos(y) = GALDEREN.khn.HK(x).KuiPos(z) Then
                                    check = 1
                                    ErrIndex = 0
                                    ErNumber = 0
                                    ErMsgMoji = "鋼材位置が重複しています"
                                    ErMsgTitl = "【基本条件】－条件その２"
                                    ErMsgPath = HlpPathM & "#page=" & PrePage + 1
                                    frmError.ShowDialog()
                                    GoTo ErrJp
                                End If
                                If GALDEREN.khn.HK(x).KuiPos(y) > GALDEREN.khn.HK(x).KuiPos(z) Then
                                    check = 1
                                    ErrIndex = 0
                                    ErNumber = 0
                                    ErMsgMoji = "鋼材位置が正しく入力されていません"
                                    ErMsgTitl = "【基本条件】－条件その２"
                                    ErMsgPath = HlpPathM & "#page=" & PrePage + 1
                                    frmError.ShowDialog()
                                    GoTo ErrJp
                                End If
                            Next
                        Next
                    ' For sww 1 and 2 the index 1 list is neither counted nor ordered. Any
                    ' positions it does hold are still range-checked against B_Length below.
                    Case 1, 2
                        ' 矢板式岸壁（仮締切）・自立矢板
                        ' 鋼材の数は０でない
                        x = 0
                        ' sww 1 and 2 need steels only at index 0. Index 1 may be empty, and its
                        ' range loop then does nothing.
                        If GALDEREN.khn.KuiNum(x) = 0 Then
                            check = 1
                            ErrIndex = 0
                            ErNumber = 0
                            ErMsgMoji = "鋼材本数が入力されていません"
                            ErMsgTitl = "【基本条件】－条件その２"
                            ErMsgPath = HlpPathM & "#page=" & PrePage + 0
                            frmError.ShowDialog()
                            GoTo ErrJp
                        End If
                End Select
                ' 鋼材位置は上部工幅の範囲内にある
                ' 水平方向（胸壁部）
                x = 0
                ' This loop runs for every sww, including values without a case above. Both the
                ' position and B_Widths go through funMarume before the comparison. Example: with
                ' B_Widths = 12.0, positions 0.0, 6.0 and 12.0 pass, and -0.5 or 12.5 fails with
                ' help page 47.
                For y = 0 To GALDEREN.khn.KuiNum(x) - 1
                    ' The range is inclusive on both ends and uses the funMarume values. A
                    ' position exactly at 0 or exactly at B_Widths passes.
                    If (Marume.funMarume(GALDEREN.khn.HK(x).KuiPos(y), 3, MRE_SW) < 0.0) Or (Marume.funMarume(GALDEREN.khn.HK(x).KuiPos(y), 3, MRE_SW) > Marume.funMarume(GALDEREN.khn.B_Widths, 3, MRE_SW)) Then
                        check = 1
                        ErrIndex = 0
                        ErNumber = 0
                        ErMsgMoji = "鋼材位置は上部工形状－幅の範囲にありません"
                        ErMsgTitl = "【基本条件】－条件その２"
                        ErMsgPath = HlpPathM & "#page=" & PrePage + 1
                        frmError.ShowDialog()
                        GoTo ErrJp
                    End If
                Next
                ' 鉛直方向（土留部）
                x = 1
                For y = 0 To GALDEREN.khn.KuiNum(x) - 1
                    ' Index 1 positions are measured against B_Length. B_Length is required only
                    ' for sww 0, 3, 4 and 5. For other types with B_Length left at 0, any positive
                    ' KuiPos(1) fails here.
                    If (Marume.funMarume(GALDEREN.khn.HK(x).KuiPos(y), 3, MRE_SW) < 0.0) Or (Marume.funMarume(GALDEREN.khn.HK(x).KuiPos(y), 3, MRE_SW) > Marume.funMarume(GALDEREN.khn.B_Length, 3, MRE_SW)) Then
                        ' Example: with B_Length = 20.0, a position of 20.0 passes and 20.5 fails
                        ' with the 延長 message and help page 47.
                        check = 1
                        ErrIndex = 0
                        ErNumber = 0
                        ErMsgMoji = "鋼材位置は上部工形状－延長の範囲にありません"
                        ErMsgTitl = "【基本条件】－条件その２"
                        ErMsgPath = HlpPathM & "#page=" & PrePage + 1
                        frmError.ShowDialog()
                        GoTo ErrJp
                    End If
                Next
                ' 断面諸元
                ' コンクリート
                If GALDEREN.khn.Eck <= 0 Or GALDEREN.khn.Fck <= 0 Then
                    ' Eck and Fck must both be strictly positive, so a zero in either fails.
                    ' Concrete is checked before steel, so when both groups are wrong only the
                    ' concrete message with page 48 is shown.
                    check = 1
                    ErrIndex = 0
                    ErNumber = 0
                    ErMsgMoji = "コンクリートの断面諸元に適切な値が入力されていません"
                    ErMsgTitl = "【基本条件】－条件その２"
                    ErMsgPath = HlpPathM & "#page=" & PrePage + 2
                    frmError.ShowDialog()
                    GoTo ErrJp
                Else
                    ' 鉄筋
                    If GALDEREN.khn.Ess <= 0 Or GALDEREN.khn.SGm <= 0 Then
                        ' Ess and SGm are reached only after the concrete values pass. This
                        ' message and page 49 are shared with the Fuk and Fyk test below, so the
                        ' dialog does not say which of the four values was rejected.
                        check = 1
                        ErrIndex = 0
                        ErNumber = 0
                        ErMsgMoji = "鉄筋の断面諸元に適切な値が入力されていません"
                        ErMsgTitl = "【基本条件】－条件その２"
                        ErMsgPath = HlpPathM & "#page=" & PrePage + 3
                        frmError.ShowDialog()
                        GoTo ErrJp
                    Else
                        '新設計の場合、20200706にて修正
                        If GALDEREN.khn.Sw_Sekkei > 0 Then                '新設計の場合
                            ' Fuk and Fyk are required only when Sw_Sekkei is greater than 0.
                            If GALDEREN.khn.Fuk <= 0 Or GALDEREN.khn.Fyk <= 0 Then
                                ' This test uses > 0, so only a positive Sw_Sekkei requires Fuk
                                ' and Fyk. The Kss and partial-factor sections instead test
                                ' Sw_Sekkei <> 0.
                                check = 1
                                ErrIndex = 0
                                ErNumber = 0
                                ErMsgMoji = "鉄筋の断面諸元に適切な値が入力されていません"
                                ErMsgTitl = "【基本条件】－条件その２"
                                ErMsgPath = HlpPathM & "#page=" & PrePage + 3
                                frmError.ShowDialog()
                                GoTo ErrJp
                            End If
                        End If
                        ' Sekkei(0) is fixed at 0, so JKN(0) is never examined by the loop below.
                        ' The other entries square their switch, which is nonzero exactly when the
                        ' switch is nonzero.
                        Sekkei(0) = 0                           '旧設計（基本設計）ON/OFF
                        ' Sw_KntP_D is not consulted here, unlike sw. A direction whose Hk switch
                        ' is on but whose D switch is 0 still has its JKN entry checked.
                        Sekkei(1) = GALDEREN.khn.Sw_KntP_Hk(0, 1) * GALDEREN.khn.Sw_KntP_Hk(0, 1)                '設計断面力　法線直角　鉛直方向ON/OFF
                        Sekkei(2) = GALDEREN.khn.Sw_KntP_Hk(1, 0) * GALDEREN.khn.Sw_KntP_Hk(1, 0)                '設計断面力　法線平行　水平方向ON/OFF
                        Sekkei(3) = GALDEREN.khn.Sw_KntP_Hk(1, 1) * GALDEREN.khn.Sw_KntP_Hk(1, 1)                '設計断面力　法線平行　鉛直方向ON/OFF

                        '変更
                        For y = 0 To GALDEREN.khn.JKN.Length - 1       '断面力の数だけ繰り返し
                            ' Sekkei has indices 0 to 3, so JKN may hold at most four entries for
                            ' this loop to stay in range. With fewer entries, only those
                            ' directions are checked.
                            If Sekkei(y) <> 0 Then
                                ' When sw_KuiSet is 0, an entry is checked only if sw_KuiJKN is 2,
                                ' and then both Ip and Kv must be positive. Any other sw_KuiJKN
                                ' value leaves the entry unchecked.
                                If GALDEREN.khn.JKN(y).sw_KuiSet = 0 Then                                                            '鋼材間隔がある場合
                                    ' With sw_KuiSet = 0, a single Ip and a single Kv are checked
                                    ' per direction, Ip first. When both are nonpositive, only the
                                    ' Ip message appears.
                                    If GALDEREN.khn.JKN(y).sw_KuiJKN = 2 Then                                                        '1支点の固定度の場合
                                        If GALDEREN.khn.JKN(y).Ip <= 0 Then                                                                '鋼材連結部1支点固定度における断面二次モーメント
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "上部工の断面二次モーメントに適切な値が入力されていません"
                                            ' The direction suffix follows the index. For example,
                                            ' y = 2 appends 法線平行方向－水平.
                                            Select Case y                                                                                   '判定 法線直角/平行－水平/鉛直
                                                Case 0
                                                    ErMsgMoji += Chr(13) & "  法線直角方向－水平"
                                                Case 1
                                                    ErMsgMoji += Chr(13) & "  法線直角方向－鉛直"
                                                Case 2
                                                    ErMsgMoji += Chr(13) & "  法線平行方向－水平"
                                                Case 3
                                                    ErMsgMoji += Chr(13) & "  法線平行方向－鉛直"
                                            End Select
                                            ' The Ip and Kv messages share this title and help
                                            ' page 49. Only the first line and the direction
                                            ' suffix differ.
                                            ErMsgTitl = "【基本条件】－条件その３"
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 3
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                        ' Kv here must be strictly positive. The per-steel Kv_JKN
                                        ' in the other branch is rejected only when it equals 0,
                                        ' so a negative Kv_JKN passes that test.
                                        If GALDEREN.khn.JKN(y).Kv <= 0 Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "上部工の支点ばねに適切な値が入力されていません"
                                            Select Case y                                                                                   '判定 法線直角/平行－水平/鉛直
                                                Case 0
                                                    ErMsgMoji += Chr(13) & "  法線直角方向－水平"
                                                Case 1
                                                    ErMsgMoji += Chr(13) & "  法線直角方向－鉛直"
                                                Case 2
                                                    ErMsgMoji += Chr(13) & "  法線平行方向－水平"
                                                Case 3
                                                    ErMsgMoji += Chr(13) & "  法線平行方向－鉛直"
                                            End Select
                                            ErMsgTitl = "【基本条件】－条件その３"
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 3
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                    End If
                                    '計算に合わせて、2020.06.09 変更
                                Else
                                    ' With sw_KuiSet nonzero, Ip is required for the direction
                                    ' whatever the joint settings are. The support spring is then
                                    ' checked per steel rather than once per direction.
                                    If GALDEREN.khn.JKN(y).Ip <= 0 Then
                                        check = 1
                                        ErrIndex = 0
                                        ErNumber = 0
                                        ErMsgMoji = "上部工の断面二次モーメントに適切な値が入力されていません"
                                        Select Case y                                                                                   '判定 法線直角/平行－水平/鉛直
                                            Case 0
                                                ErMsgMoji += Chr(13) & "  法線直角方向－水平"
                                            Case 1
                                                ErMsgMoji += Chr(13) & "  法線直角方向－鉛直"
                                            Case 2
                                                ErMsgMoji += Chr(13) & "  法線平行方向－水平"
                                            Case 3
                                                ErMsgMoji += Chr(13) & "  法線平行方向－鉛直"
                                        End Select
                                        ErMsgTitl = "【基本条件】－条件その３"
                                        ErMsgPath = HlpPathM & "#page=" & PrePage + 3
                                        frmError.ShowDialog()
                                        GoTo ErrJp
                                    End If
                                    ' x is borrowed here as a steel index. The For loop over
                                    ' directions that follows sets it again. Kv_JKN is indexed by
                                    ' the bound of sw_JKN, so it must be at least as long.
                                    For x = 0 To GALDEREN.khn.JKN(y).sw_JKN.Length - 1                                               '鋼材の数（配列数）より
                                        ' Example: with sw_JKN = {0, 2, 1} and Kv_JKN = {0, 0, 5},
                                        ' steel 0 is skipped because its setting is 0. Steel 1
                                        ' fails because its setting is 2 and its Kv_JKN is 0, so
                                        ' steel 2 is never reached.
                                        If GALDEREN.khn.JKN(y).sw_JKN(x) = 2 Then                                                    '1支点の固定度が選択されている場合
                                            ' A steel whose joint setting is 2 needs a nonzero
                                            ' Kv_JKN.
                                            If GALDEREN.khn.JKN(y).Kv_JKN(x) = 0 Then                                                '支点ばねkv=0
                                                check = 1
                                                ErrIndex = 0
                                                ErNumber = 0
                                                ErMsgMoji = "上部工の支点ばねに適切な値が入力されていません"
                                                Select Case y                                                                               '判定 法線直角/平行－水平/鉛直
                                                    Case 0
                                                        ErMsgMoji += Chr(13) & "  法線直角方向－水平"
                                                    Case 1
                                                        ErMsgMoji += Chr(13) & "  法線直角方向－鉛直"
                                                    Case 2
                                                        ErMsgMoji += Chr(13) & "  法線平行方向－水平"
                                                    Case 3
                                                        ErMsgMoji += Chr(13) & "  法線平行方向－鉛直"
                                                End Select
                                                ErMsgTitl = "【基本条件】－条件その３"
                                                ErMsgPath = HlpPathM & "#page=" & PrePage + 3
                                                frmError.ShowDialog()
                                                GoTo ErrJp
                                            End If
                                        End If
                                    Next
                                End If
                            End If                                                                                              '変更終わり
                        Next
                    End If
                End If
                ' 上部工指定
                For x = 0 To 1
                    ' The product is nonzero only when both switches are set, which matches the
                    ' rule used for sw.
                    If GALDEREN.khn.Sw_KntP_Hk(x, 0) * GALDEREN.khn.Sw_KntP_D(x, 0) <> 0 Then
                        ' Sw_BzShgn = 0 means reinforcement is entered directly. Any other value
                        ' means graph input.
                        If GALDEREN.jbk(x).Sw_BzShgn = 0 Then ' 配筋直接指定
                            ' For direct input, y = 0 and 1 each run three rules in order:
                            ' JBkb_T(y), the shear values in HTK(y), then Pich_T(y, 0) and
                            ' Pich_T(y, 1). Every rule for y = 0 finishes before any rule for y =
                            ' 1, so a bad JBkb_T(1) is reported only after the whole support part
                            ' passes.
                            For y = 0 To 1
                                ' Both JBkb_T entries must be positive.
                                If GALDEREN.jbk(x).JBkb_T(y) <= 0 Then
                                    check = 1
                                    ErrIndex = 0
                                    ErNumber = 0
                                    ' x alone picks the title, with 0 giving 【法直方向】 and 1 giving
                                    ' 【法平方向】. The same test repeats at every failure in this
                                    ' section.
                                    If x = 0 Then
                                        ErMsgTitl = "【法直方向】－上部工諸元"
                                    Else
                                        ErMsgTitl = "【法平方向】－上部工諸元"
                                    End If
                                    ErMsgMoji = "上部工の有効かぶりに適切な値が入力されていません"
                                    ' Every cover, pitch, count and shear message in this section
                                    ' uses help page 49.
                                    ErMsgPath = HlpPathM & "#page=" & PrePage + 3
                                    frmError.ShowDialog()
                                    GoTo ErrJp
                                End If
                                ' Shear reinforcement values are required only when TKei is
                                ' nonzero. Both Cple and Pich must then be positive.
                                If GALDEREN.jbk(x).HTK(y).TKei <> 0 Then
                                    ' Example: with TKei = 13, Cple = 2 and Pich = 0, the Or is
                                    ' true and the shear message appears. With TKei = 0 the same
                                    ' Cple and Pich are not read at all.
                                    If GALDEREN.jbk(x).HTK(y).Cple <= 0 Or GALDEREN.jbk(x).HTK(y).Pich <= 0 Then
                                        check = 1
                                        ErrIndex = 0
                                        ErNumber = 0
                                        If x = 0 Then
                                            ErMsgTitl = "【法直方向】－上部工諸元"
                                        Else
                                            ErMsgTitl = "【法平方向】－上部工諸元"
                                        End If
                                        ErMsgMoji = "上部工のせん断補強筋に関する諸元で適切な値が入力されていません"
                                        ErMsgPath = HlpPathM & "#page=" & PrePage + 3
                                        frmError.ShowDialog()
                                        GoTo ErrJp
                                    End If
                                End If
                                ' The support part (y = 0) always needs both Pich_T entries. The
                                ' span part (y = 1) needs them only for sww 0, 3, 4, 5 or 7, and
                                ' only when there is more than one position at index 0.
                                If y = 0 Then
                                    ' Both support pitches, Pich_T(0, 0) and Pich_T(0, 1), are
                                    ' tested in z order. The first nonpositive one stops the call.
                                    For z = 0 To 1
                                        If GALDEREN.jbk(x).Pich_T(y, z) <= 0 Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            If x = 0 Then
                                                ErMsgTitl = "【法直方向】－上部工諸元"
                                            Else
                                                ErMsgTitl = "【法平方向】－上部工諸元"
                                            End If
                                            ErMsgMoji = "次の鉄筋の配筋間隔に適切な値が入力されていません"
                                            ' Inside this branch y is always 0, so the suffix
                                            ' added is 支点部.
                                            If y = 0 Then
                                                ErMsgMoji += Chr(13) & "  支点部"
                                            Else
                                                ErMsgMoji += Chr(13) & "  支間部"
                                            End If
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 3
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                    Next
                                    ' 支点部が複数でない限り支間部の配筋間隔を使用するかのチェック（桟橋等
                                Else
                                    ' sww 7 is listed here but has no case in the steel-count
                                    ' Select Case. For sww 7, KuiNum(0) may therefore be 0 or 1,
                                    ' and the span pitch is then not required. For sww values
                                    ' outside this list, the span pitch is never required on this
                                    ' side.
                                    If GALDEREN.khn.sww = 0 Or GALDEREN.khn.sww = 3 Or GALDEREN.khn.sww = 4 Or GALDEREN.khn.sww = 5 Or GALDEREN.khn.sww = 7 Then
                                        ' Example: for sww 0 with KuiNum(0) = 1, the span pitches
                                        ' are skipped. With KuiNum(0) = 3, both Pich_T(1, 0) and
                                        ' Pich_T(1, 1) must be positive.
                                        If GALDEREN.khn.KuiNum(0) > 1 Then
                                            For z = 0 To 1
                                                If GALDEREN.jbk(x).Pich_T(y, z) <= 0 Then
                                                    check = 1
                                                    ErrIndex = 0
                                                    ErNumber = 0
                                                    If x = 0 Then
                                                        ErMsgTitl = "【法直方向】－上部工諸元"
                                                    Else
                                                        ErMsgTitl = "【法平方向】－上部工諸元"
                                                    End If
                                                    ErMsgMoji = "次の鉄筋の配筋間隔に適切な値が入力されていません"
                                                    ' Inside this branch y is 1, so the suffix added is
                                                    ' 支間部.
                                                    If y = 0 Then
                                                        ErMsgMoji += Chr(13) & "  支点部"
                                                    Else
                                                        ErMsgMoji += Chr(13) & "  支間部"
                                                    End If
                                                    ErMsgPath = HlpPathM & "#page=" & PrePage + 3
                                                    frmError.ShowDialog()
                                                    GoTo ErrJp
                                                End If
                                            Next
                                        End If
                                    End If
                                End If
                            Next
                        Else
                            ' 配筋をグラフ入力
                            If GALDEREN.jbk(x).jbp_H.Length <> 0 Then
                                ' Each jbp_H entry is labelled as one section in the messages. For
                                ' each entry, every index from 0 to TKKN.Length - 1 is read from
                                ' JBkb and from Pich or TKHn, so those arrays must be at least as
                                ' long as TKKN.
                                For y = 0 To GALDEREN.jbk(x).jbp_H.Length - 1
                                    For z = 0 To GALDEREN.jbk(x).jbp_H(y).TKKN.Length - 1
                                        ' For each bar index, the cover test runs before the pitch
                                        ' or count test, so only the first failing value of that
                                        ' index is reported. Later indices and sections are not
                                        ' read after a failure.
                                        If GALDEREN.jbk(x).jbp_H(y).JBkb(z) <= 0 Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            If x = 0 Then
                                                ErMsgTitl = "【法直方向】－上部工諸元"
                                            Else
                                                ErMsgTitl = "【法平方向】－上部工諸元"
                                            End If
                                            ErMsgMoji = "上部工の有効かぶりに適切な値が入力されていません"
                                            ' Sections below KuiNum(x) are labelled as support
                                            ' section y + 1. Later sections are labelled as span
                                            ' sections numbered y - KuiNum(1) + 1.
                                            If y < GALDEREN.khn.KuiNum(x) Then
                                                ' For x = 1, both the test and the numbering use
                                                ' KuiNum(1). With KuiNum(1) = 2, y = 0 and 1 are
                                                ' labelled 支点部1 and 支点部2, and y = 2 is labelled
                                                ' 支間部1.
                                                ErMsgMoji += Chr(13) & "  支点部" & y + 1
                                            Else
                                                ErMsgMoji += Chr(13) & "  支間部" & y - GALDEREN.khn.KuiNum(1) + 1
                                            End If
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 3
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                        ' sw_TK_hs = 0 means bars are given by pitch. Any other
                                        ' value means bars are given by count, so TKHn is checked
                                        ' instead.
                                        If GALDEREN.jbk(x).sw_TK_hs = 0 Then
                                            ' sw_TK_hs is read from jbk(x), not from the section.
                                            ' One setting therefore chooses between Pich and TKHn
                                            ' for every section of this direction, on both the
                                            ' horizontal and the vertical side.
                                            If GALDEREN.jbk(x).jbp_H(y).Pich(z) <= 0 Then
                                                check = 1
                                                ErrIndex = 0
                                                ErNumber = 0
                                                If x = 0 Then
                                                    ErMsgTitl = "【法直方向】－上部工諸元"
                                                Else
                                                    ErMsgTitl = "【法平方向】－上部工諸元"
                                                End If
                                                ErMsgMoji = "次の鉄筋の配筋間隔に適切な値が入力されていません"
                                                If y < GALDEREN.khn.KuiNum(x) Then
                                                    ErMsgMoji += Chr(13) & "  支点部" & y + 1
                                                Else
                                                    ErMsgMoji += Chr(13) & "  支間部" & y - GALDEREN.khn.KuiNum(1) + 1
                                                End If
                                                ErMsgPath = HlpPathM & "#page=" & PrePage + 3
                                                frmError.ShowDialog()
                                                GoTo ErrJp
                                            End If
                                        Else
                                            ' Count input uses the 配筋本数 message but the same title
                                            ' rule and help page 49 as pitch input.
                                            If GALDEREN.jbk(x).jbp_H(y).TKHn(z) <= 0 Then
                                                check = 1
                                                ErrIndex = 0
                                                ErNumber = 0
                                                If x = 0 Then
                                                    ErMsgTitl = "【法直方向】－上部工諸元"
                                                Else
                                                    ErMsgTitl = "【法平方向】－上部工諸元"
                                                End If
                                                ErMsgMoji = "次の鉄筋の配筋本数に適切な値が入力されていません"
                                                If y < GALDEREN.khn.KuiNum(x) Then
                                                    ErMsgMoji += Chr(13) & "  支点部" & y + 1
                                                Else
                                                    ErMsgMoji += Chr(13) & "  支間部" & y - GALDEREN.khn.KuiNum(1) + 1
                                                End If
                                                ErMsgPath = HlpPathM & "#page=" & PrePage + 3
                                                frmError.ShowDialog()
                                                GoTo ErrJp
                                            End If
                                        End If
                                    Next
                                Next
                            End If
                            ' The shear reinforcement rule applies in graph mode too. It runs even
                            ' when jbp_H is empty.
                            For y = 0 To 1
                                If GALDEREN.jbk(x).HTK(y).TKei <> 0 Then
                                    If GALDEREN.jbk(x).HTK(y).Cple <= 0 Or GALDEREN.jbk(x).HTK(y).Pich <= 0 Then
                                        check = 1
                                        ErrIndex = 0
                                        ErNumber = 0
                                        If x = 0 Then
                                            ErMsgTitl = "【法直方向】－上部工諸元"
                                        Else
                                            ErMsgTitl = "【法平方向】－上部工諸元"
                                        End If
                                        ErMsgMoji = "上部工のせん断補強筋に関する諸元で適切な値が入力されていません"
                                        ErMsgPath = HlpPathM & "#page=" & PrePage + 3
                                        frmError.ShowDialog()
                                        GoTo ErrJp
                                    End If
                                End If
                            Next
                        End If
                    End If
                    ' The vertical side repeats the horizontal rules using JBkb_Y, Pich_Y and
                    ' jbp_V. It is gated by its own switch pair.
                    If GALDEREN.khn.Sw_KntP_Hk(x, 1) * GALDEREN.khn.Sw_KntP_D(x, 1) <> 0 Then
                        ' The vertical side reads the same Sw_BzShgn flag as the horizontal side,
                        ' so both sides of one direction share an input mode. HTK is shared as
                        ' well. When both sides are active, the shear values have already passed
                        ' once, so the repeated test on this side finds nothing new.
                        If GALDEREN.jbk(x).Sw_BzShgn = 0 Then ' 配筋直接指定
                            For y = 0 To 1
                                ' JBkb_Y takes the place of JBkb_T here, and both of its entries
                                ' must be strictly positive.
                                If GALDEREN.jbk(x).JBkb_Y(y) <= 0 Then
                                    check = 1
                                    ErrIndex = 0
                                    ErNumber = 0
                                    If x = 0 Then
                                        ErMsgTitl = "【法直方向】－上部工諸元"
                                    Else
                                        ErMsgTitl = "【法平方向】－上部工諸元"
                                    End If
                                    ErMsgMoji = "上部工の有効かぶりに適切な値が入力されていません"
                                    ErMsgPath = HlpPathM & "#page=" & PrePage + 3
                                    frmError.ShowDialog()
                                    GoTo ErrJp
                                End If
                                If GALDEREN.jbk(x).HTK(y).TKei <> 0 Then
                                    If GALDEREN.jbk(x).HTK(y).Cple <= 0 Or GALDEREN.jbk(x).HTK(y).Pich <= 0 Then
                                        check = 1
                                        ErrIndex = 0
                                        ErNumber = 0
                                        If x = 0 Then
                                            ErMsgTitl = "【法直方向】－上部工諸元"
                                        Else
                                            ErMsgTitl = "【法平方向】－上部工諸元"
                                        End If
                                        ErMsgMoji = "上部工のせん断補強筋に関する諸元で適切な値が入力されていません"
                                        ErMsgPath = HlpPathM & "#page=" & PrePage + 3
                                        frmError.ShowDialog()
                                        GoTo ErrJp
                                    End If
                                End If
                                ' The support pitches Pich_Y(0, 0) and Pich_Y(0, 1) are required
                                ' whenever this side is active, matching the horizontal rule for
                                ' Pich_T.
                                If y = 0 Then
                                    For z = 0 To 1
                                        If GALDEREN.jbk(x).Pich_Y(y, z) <= 0 Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            If x = 0 Then
                                                ErMsgTitl = "【法直方向】－上部工諸元"
                                            Else
                                                ErMsgTitl = "【法平方向】－上部工諸元"
                                            End If
                                            ErMsgMoji = "次の鉄筋の配筋間隔に適切な値が入力されていません"
                                            If y = 0 Then
                                                ErMsgMoji += Chr(13) & "  支点部"
                                            Else
                                                ErMsgMoji += Chr(13) & "  支間部"
                                            End If
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 3
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                    Next
                                    '支間部の数が複数のとき
                                Else
                                    ' On the vertical side, the span pitch is required whenever
                                    ' there is more than one position at index 1, for any sww.
                                    If GALDEREN.khn.KuiNum(1) > 1 Then
                                        ' Example: with KuiNum(1) = 1, the span pitches Pich_Y(1,
                                        ' 0) and Pich_Y(1, 1) are not read. With KuiNum(1) = 2,
                                        ' both must be positive.
                                        For z = 0 To 1
                                            If GALDEREN.jbk(x).Pich_Y(y, z) <= 0 Then
                                                check = 1
                                                ErrIndex = 0
                                                ErNumber = 0
                                                If x = 0 Then
                                                    ErMsgTitl = "【法直方向】－上部工諸元"
                                                Else
                                                    ErMsgTitl = "【法平方向】－上部工諸元"
                                                End If
                                                ErMsgMoji = "次の鉄筋の配筋間隔に適切な値が入力されていません"
                                                If y = 0 Then
                                                    ErMsgMoji += Chr(13) & "  支点部"
                                                Else
                                                    ErMsgMoji += Chr(13) & "  支間部"
                                                End If
                                                ErMsgPath = HlpPathM & "#page=" & PrePage + 3
                                                frmError.ShowDialog()
                                                GoTo ErrJp
                                            End If
                                        Next
                                    End If
                                End If
                            Next
                        Else
                            ' 配筋をグラフ入力
                            If GALDEREN.jbk(x).jbp_V.Length <> 0 Then
                                ' jbp_V sections get the same checks, order and section labels as
                                ' jbp_H sections, including the KuiNum-based numbering.
                                For y = 0 To GALDEREN.jbk(x).jbp_V.Length - 1
                                    For z = 0 To GALDEREN.jbk(x).jbp_V(y).TKKN.Length - 1
                                        If GALDEREN.jbk(x).jbp_V(y).JBkb(z) <= 0 Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            If x = 0 Then
                                                ErMsgTitl = "【法直方向】－上部工諸元"
                                            Else
                                                ErMsgTitl = "【法平方向】－上部工諸元"
                                            End If
                                            ErMsgMoji = "上部工の有効かぶりに適切な値が入力されていません"
                                            If y < GALDEREN.khn.KuiNum(x) Then
                                                ErMsgMoji += Chr(13) & "  支点部" & y + 1
                                            Else
                                                ErMsgMoji += Chr(13) & "  支間部" & y - GALDEREN.khn.KuiNum(1) + 1
                                            End If
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 3
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                        ' The same per-direction sw_TK_hs that chose between Pich
                                        ' and TKHn on the horizontal side applies here.
                                        If GALDEREN.jbk(x).sw_TK_hs = 0 Then
                                            If GALDEREN.jbk(x).jbp_V(y).Pich(z) <= 0 Then
                                                check = 1
                                                ErrIndex = 0
                                                ErNumber = 0
                                                If x = 0 Then
                                                    ErMsgTitl = "【法直方向】－上部工諸元"
                                                Else
                                                    ErMsgTitl = "【法平方向】－上部工諸元"
                                                End If
                                                ErMsgMoji = "次の鉄筋の配筋間隔に適切な値が入力されていません"
                                                If y < GALDEREN.khn.KuiNum(x) Then
                                                    ErMsgMoji += Chr(13) & "  支点部" & y + 1
                                                Else
                                                    ErMsgMoji += Chr(13) & "  支間部" & y - GALDEREN.khn.KuiNum(1) + 1
                                                End If
                                                ErMsgPath = HlpPathM & "#page=" & PrePage + 3
                                                frmError.ShowDialog()
                                                GoTo ErrJp
                                            End If
                                        Else
                                            If GALDEREN.jbk(x).jbp_V(y).TKHn(z) <= 0 Then
                                                check = 1
                                                ErrIndex = 0
                                                ErNumber = 0
                                                If x = 0 Then
                                                    ErMsgTitl = "【法直方向】－上部工諸元"
                                                Else
                                                    ErMsgTitl = "【法平方向】－上部工諸元"
                                                End If
                                                ErMsgMoji = "次の鉄筋の配筋本数に適切な値が入力されていません"
                                                If y < GALDEREN.khn.KuiNum(x) Then
                                                    ErMsgMoji += Chr(13) & "  支点部" & y + 1
                                                Else
                                                    ErMsgMoji += Chr(13) & "  支間部" & y - GALDEREN.khn.KuiNum(1) + 1
                                                End If
                                                ErMsgPath = HlpPathM & "#page=" & PrePage + 3
                                                frmError.ShowDialog()
                                                GoTo ErrJp
                                            End If
                                        End If
                                    Next
                                Next
                            End If
                            For y = 0 To 1
                                If GALDEREN.jbk(x).HTK(y).TKei <> 0 Then
                                    If GALDEREN.jbk(x).HTK(y).Cple <= 0 Or GALDEREN.jbk(x).HTK(y).Pich <= 0 Then
                                        check = 1
                                        ErrIndex = 0
                                        ErNumber = 0
                                        If x = 0 Then
                                            ErMsgTitl = "【法直方向】－上部工諸元"
                                        Else
                                            ErMsgTitl = "【法平方向】－上部工諸元"
                                        End If
                                        ErMsgMoji = "上部工のせん断補強筋に関する諸元で適切な値が入力されていません"
                                        ErMsgPath = HlpPathM & "#page=" & PrePage + 3
                                        frmError.ShowDialog()
                                        GoTo ErrJp
                                    End If
                                End If
                            Next
                        End If
                    End If
                    ' 等分布荷重
                    For y = 0 To GALDEREN.jbk(x).GPos_H.Length - 1
                        ' マルメの表示にあわす
                        For z = 0 To GALDEREN.jbk(x).GPos_H(y).npT - 1
                            ' These rounded values are written back into GALDEREN, not kept in locals.
                            ' This happens for every load case in GPos_H, not only those named by
                            ' the active combinations. The range and overlap tests further down
                            ' read the fields directly, so they see the processed values. The
                            ' writes stay even if a later test fails.
                            GALDEREN.jbk(x).GPos_H(y).Xi(z) = Marume.funMarume(GALDEREN.jbk(x).GPos_H(y).Xi(z), 3, MRE_SW)
                            GALDEREN.jbk(x).GPos_H(y).Xj(z) = Marume.funMarume(GALDEREN.jbk(x).GPos_H(y).Xj(z), 3, MRE_SW)
                            GALDEREN.jbk(x).GPos_H(y).Qi(z) = Marume.funMarume(GALDEREN.jbk(x).GPos_H(y).Qi(z), 3, MRE_SW)
                            GALDEREN.jbk(x).GPos_H(y).Qj(z) = Marume.funMarume(GALDEREN.jbk(x).GPos_H(y).Qj(z), 3, MRE_SW)
                        Next z
                        ' npS bounds the entries that the checks below read as 集中荷重 positions. ys,
                        ' Pk and Mk are passed through funMarume for indices 0 to npS - 1 only,
                        ' and entries beyond that count are left as stored.
                        For z = 0 To GALDEREN.jbk(x).GPos_H(y).npS - 1
                            GALDEREN.jbk(x).GPos_H(y).ys(z) = Marume.funMarume(GALDEREN.jbk(x).GPos_H(y).ys(z), 3, MRE_SW)
                            GALDEREN.jbk(x).GPos_H(y).Pk(z) = Marume.funMarume(GALDEREN.jbk(x).GPos_H(y).Pk(z), 3, MRE_SW)
                            GALDEREN.jbk(x).GPos_H(y).Mk(z) = Marume.funMarume(GALDEREN.jbk(x).GPos_H(y).Mk(z), 3, MRE_SW)
                        Next
                    Next
                    ' The vertical sets go through the same fields and bounds, again for every
                    ' entry of GPos_V. This happens for jbk(x) even when direction x is not
                    ' active, because the loop is not gated by sw.
                    For y = 0 To GALDEREN.jbk(x).GPos_V.Length - 1
                        ' マルメの表示にあわす
                        For z = 0 To GALDEREN.jbk(x).GPos_V(y).npT - 1
                            GALDEREN.jbk(x).GPos_V(y).Xi(z) = Marume.funMarume(GALDEREN.jbk(x).GPos_V(y).Xi(z), 3, MRE_SW)
                            GALDEREN.jbk(x).GPos_V(y).Xj(z) = Marume.funMarume(GALDEREN.jbk(x).GPos_V(y).Xj(z), 3, MRE_SW)
                            GALDEREN.jbk(x).GPos_V(y).Qi(z) = Marume.funMarume(GALDEREN.jbk(x).GPos_V(y).Qi(z), 3, MRE_SW)
                            GALDEREN.jbk(x).GPos_V(y).Qj(z) = Marume.funMarume(GALDEREN.jbk(x).GPos_V(y).Qj(z), 3, MRE_SW)
                        Next z
                        For z = 0 To GALDEREN.jbk(x).GPos_V(y).npS - 1
                            GALDEREN.jbk(x).GPos_V(y).ys(z) = Marume.funMarume(GALDEREN.jbk(x).GPos_V(y).ys(z), 3, MRE_SW)
                            GALDEREN.jbk(x).GPos_V(y).Pk(z) = Marume.funMarume(GALDEREN.jbk(x).GPos_V(y).Pk(z), 3, MRE_SW)
                            GALDEREN.jbk(x).GPos_V(y).Mk(z) = Marume.funMarume(GALDEREN.jbk(x).GPos_V(y).Mk(z), 3, MRE_SW)
                        Next
                    Next
                    ' For x = 0, horizontal loads use the beam length Jobu_Up_z - K_TopPos and
                    ' vertical loads use B_Widths. For x = 1, both horizontal and vertical loads
                    ' use B_Length.
                    If x = 0 Then
                        ' 法線直角方向の場合
                        If sw(x, 0) <> 0 Then
                            ' Cmb10_h holds indices into GPos_H for the combinations in use. When
                            ' it is Nothing, no horizontal load of this direction is checked.
                            ' Gr_Moji(0, index) supplies the load-case label.
                            If Not HCm(x).Cmb10_h Is Nothing Then
                                ' Every Cmb10_h value must be a valid GPos_H index. A case that
                                ' appears in several entries is checked once per appearance, with
                                ' the same result each time.
                                For y = 0 To HCm(x).Cmb10_h.Length - 1
                                    ' For each referenced case, each segment is first checked on
                                    ' its own, then all pairs are checked for overlap, then each
                                    ' point load. One case is finished before the next Cmb10_h
                                    ' entry is read.
                                    For z = 0 To GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).npT - 1
                                        ' Xi must be strictly less than Xj, so a zero-length
                                        ' segment is rejected. The ElseIf order means only the
                                        ' first failing rule is reported for a segment: reversed
                                        ' ends, then negative ends, then ends past the beam.
                                        If Marume.funMarume(GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(z), 3, MRE_SW) >= Marume.funMarume(GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(z), 3, MRE_SW) Then
                                            ' Example: Xi = 2.0 with Xj = 2.0 fails here because
                                            ' equal ends count as reversed. Xi = 1.0 with Xj = 2.0
                                            ' goes on to the sign test.
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ' The line continuation joins the message and
                                            ' Gr_Moji(0, n), so the load-case label follows the
                                            ' text on its own line. The vertical checks read row 1
                                            ' of Gr_Moji instead.
                                            ErMsgMoji = "等変分布荷重の下限作用位置に上限作用位置よりも大きい値が入力されています" & Chr(13) & _
                                            Gr_Moji(0, HCm(x).Cmb10_h(y))
                                            ErMsgTitl = "【法直方向】－『荷重－水平方向』"
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 4
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        ElseIf Marume.funMarume(GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(z), 3, MRE_SW) < 0.0 Or Marume.funMarume(GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(z), 3, MRE_SW) < 0.0 Then
                                            ' This test is reached only when Xi < Xj, so a
                                            ' negative Xj always comes with a negative Xi. Both
                                            ' ends are still tested.
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "等変分布荷重の作用位置に0.000よりも小さい値が入力されています" & Chr(13) & _
                                            Gr_Moji(0, HCm(x).Cmb10_h(y))
                                            ErMsgTitl = "【法直方向】－『荷重－水平方向』"
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 4
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        ElseIf Marume.funMarume(GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(z), 3, MRE_SW) > Marume.funMarume(GALDEREN.khn.Jobu_Up_z - GALDEREN.khn.K_TopPos, 3, MRE_SW) Or Marume.funMarume(GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(z), 3, MRE_SW) > Marume.funMarume(GALDEREN.khn.Jobu_Up_z - GALDEREN.khn.K_TopPos, 3, MRE_SW) Then
                                            ' Example: with Jobu_Up_z = 5.0 and K_TopPos = 2.0 the
                                            ' limit is 3.0. A segment from 0.0 to 3.0 passes, and
                                            ' one ending at 3.5 fails. The order and sign tests
                                            ' use help page 50, and this range test uses page 51.
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "等変分布荷重の作用位置に梁の長さよりも大きい値が入力されています" & Chr(13) & _
                                            Gr_Moji(0, HCm(x).Cmb10_h(y))
                                            ErMsgTitl = "【法直方向】－『荷重－水平方向』"
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                    Next
                                    ' 重複のチェック(等変分布荷重は開始・終了位置が完全に等しいか、
                                    '                区間内で重なっていないかをあわせてチェックする必要が有る。)
                                    ' 小さい方から
                                    '   完全に等しい場合
                                    ' ・始点位置（開始位置）のチェック
                                    For z = 0 To GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).npT - 2
                                        ' The forward pass compares each segment z with every
                                        ' later segment xx. With npT = 3 the pairs are (0, 1), (0,
                                        ' 2) and (1, 2). With npT of 0 or 1, the outer loop does
                                        ' not run and no pair is tested.
                                        For xx = z + 1 To GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).npT - 1
                                            ' Segment z is flagged when its start or its end lies
                                            ' strictly inside a later segment xx. The strict
                                            ' comparisons let segments that only touch pass. For
                                            ' example, [0,2] followed by [2,5] is accepted, while
                                            ' [0,3] followed by [2,5] is rejected because 2 < 3 <
                                            ' 5.
                                            If (GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(xx) < GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(z) And GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(z) < GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(xx)) Or (GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(xx) < GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(z) And GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(z) < GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(xx)) Then
                                                ' All overlap passes share this message, title and
                                                ' help page 51. The dialog does not say which pair
                                                ' or which pass found the overlap.
                                                check = 1
                                                ErrIndex = 0
                                                ErNumber = 0
                                                ErMsgMoji = "等変分布荷重が重複して入力されています" & Chr(13) & _
                                                Gr_Moji(0, HCm(x).Cmb10_h(y))
                                                ErMsgTitl = "【法直方向】－『荷重－水平方向』"
                                                ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                                frmError.ShowDialog()
                                                GoTo ErrJp
                                            End If
                                        Next xx
                                    Next z
                                    ' [1, 3] followed by [1, 4] never reaches this test, because
                                    ' the forward strict pass above already found 1 < 3 < 4.
                                    For z = 0 To GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).npT - 2
                                        For xx = z + 1 To GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).npT - 1
                                            ' The strict comparisons never flag two segments with
                                            ' identical ends, so equality of both start and end is
                                            ' tested on its own. [1,3] entered twice is rejected
                                            ' only by this test.
                                            If GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(xx) = GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(z) _
                                              And GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(z) = GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(xx) Then
                                                check = 1
                                                ErrIndex = 0
                                                ErNumber = 0
                                                ErMsgMoji = "等変分布荷重が重複して入力されています" & Chr(13) & _
                                                Gr_Moji(0, HCm(x).Cmb10_h(y))
                                                ErMsgTitl = "【法直方向】－『荷重－水平方向』"
                                                ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                                frmError.ShowDialog()
                                                GoTo ErrJp
                                            End If
                                        Next xx
                                    Next z
                                    ' This backward pass swaps the roles and tests each later
                                    ' segment's ends against the earlier ones. It catches cases
                                    ' the forward pass misses. [0,5] followed by [1,4] passes
                                    ' forward but fails here because 0 < 1 < 5. [0,5] followed by
                                    ' [0,3] also fails here because 0 < 3 < 5.
                                    For z = GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).npT - 1 To 1 Step -1
                                        For xx = z - 1 To 0 Step -1
                                            ' Example: [1, 6] followed by [2, 6] shares an end and
                                            ' passes both forward tests. It fails here because 1 <
                                            ' 2 < 6.
                                            If (GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(xx) < GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(z) And GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(z) < GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(xx)) Or (GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(xx) < GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(z) And GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(z) < GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(xx)) Then
                                                check = 1
                                                ErrIndex = 0
                                                ErNumber = 0
                                                ErMsgMoji = "等変分布荷重が重複して入力されています" & Chr(13) & _
                                                Gr_Moji(0, HCm(x).Cmb10_h(y))
                                                ErMsgTitl = "【法直方向】－『荷重－水平方向』"
                                                ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                                frmError.ShowDialog()
                                                GoTo ErrJp
                                            End If
                                        Next xx
                                    Next z
                                    ' ・終点位置（終了位置）のチェック
                                    For z = GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).npT - 1 To 1 Step -1
                                        For xx = z - 1 To 0 Step -1
                                            If GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(xx) = GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(z) And GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(z) = GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(xx) Then
                                                check = 1
                                                ErrIndex = 0
                                                ErNumber = 0
                                                ErMsgMoji = "等変分布荷重が重複して入力されています" & Chr(13) & _
                                                Gr_Moji(0, HCm(x).Cmb10_h(y))
                                                ErMsgTitl = "【法直方向】－『荷重－水平方向』"
                                                ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                                frmError.ShowDialog()
                                                GoTo ErrJp
                                            End If
                                        Next xx
                                    Next z
                                    ' 集中荷重
                                    For z = 0 To GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).npS - 1
                                        ' ys is compared raw against 0 but against the funMarume'd
                                        ' beam length at the top. It was already rounded in place
                                        ' above. A load exactly at the beam end passes.
                                        If GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).ys(z) < 0 Then
                                            ' Example: with a limit of 3.0, ys = 3.0 passes and ys
                                            ' = -0.1 fails here with page 51. ys = 3.5 fails at
                                            ' the next test with page 52.
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "集中荷重の作用位置に0.000よりも小さい値が入力されています" & Chr(13) & _
                                            Gr_Moji(0, HCm(x).Cmb10_h(y))
                                            ErMsgTitl = "【法直方向】－『荷重－水平方向』"
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        ElseIf GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).ys(z) > Marume.funMarume(GALDEREN.khn.Jobu_Up_z - GALDEREN.khn.K_TopPos, 3, MRE_SW) Then
                                            ' The limit is the funMarume value of Jobu_Up_z -
                                            ' K_TopPos, the same expression used for the
                                            ' distributed loads of this direction.
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "集中荷重の作用位置に梁の長さよりも大きい値が入力されています" & Chr(13) & _
                                            Gr_Moji(0, HCm(x).Cmb10_h(y))
                                            ErMsgTitl = "【法直方向】－『荷重－水平方向』"
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 6
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                    Next z
                                Next
                            End If
                        End If
                        ' Vertical loads of this direction are checked only when sw(x, 1) is
                        ' active.
                        If sw(x, 1) <> 0 Then
                            ' The vertical normal-perpendicular loads run along B_Widths, the same
                            ' width the index 0 steel positions were checked against.
                            If Not HCm(x).Cmb10_v Is Nothing Then
                                For y = 0 To HCm(x).Cmb10_v.Length - 1
                                    For z = 0 To GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).npT - 1
                                        ' These comparisons use the fields directly. They were
                                        ' rounded in place just before, so they match the
                                        ' displayed values.
                                        If GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(z) >= GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(z) Then
                                            ' The rule Xi < Xj is the same as in the horizontal
                                            ' case. This message names the 左側 and 右側 ends instead
                                            ' of 下限 and 上限, and uses help page 50.
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "等変分布荷重の左側作用位置に右側作用位置よりも大きい値が入力されています" & Chr(13) & _
                                            Gr_Moji(1, HCm(x).Cmb10_v(y))
                                            ErMsgTitl = "【法直方向】－『荷重－鉛直方向』"
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 4
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        ElseIf GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(z) < 0.0 Or GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(z) < 0.0 Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "等変分布荷重の作用位置に0.000よりも小さい値が入力されています" & Chr(13) & _
                                            Gr_Moji(1, HCm(x).Cmb10_v(y))
                                            ErMsgTitl = "【法直方向】－『荷重－鉛直方向』"
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 4
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        ElseIf GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(z) > GALDEREN.khn.B_Widths And Math.Abs(GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(z) - GALDEREN.khn.B_Widths) > 0.001 Or _
                                        GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(z) > GALDEREN.khn.B_Widths And Math.Abs(GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(z) - GALDEREN.khn.B_Widths) > 0.001 Then
                                            ' Each end may exceed B_Widths by at most 0.001. In
                                            ' VB, And binds tighter than Or, so each end forms its
                                            ' own pair of conditions. Example: with B_Widths =
                                            ' 10.0, an end at 10.0 passes and an end at 10.5 fails
                                            ' with page 51.
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "等変分布荷重の作用位置に梁の長さよりも大きい値が入力されています" & Chr(13) & _
                                            Gr_Moji(1, HCm(x).Cmb10_v(y))
                                            ErMsgTitl = "【法直方向】－『荷重－鉛直方向』"
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                    Next
                                    ' 重複のチェック(等変分布荷重は開始・終了位置が完全に等しいか、
                                    '                区間内で重なっていないかをあわせてチェックする必要が有る。)
                                    ' 小さい方から
                                    '   完全に等しい場合
                                    ' ・始点位置（開始位置）のチェック
                                    For z = 0 To GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).npT - 2
                                        ' Example: [2, 5] followed by [4, 8] fails here because 4
                                        ' < 5 < 8. The end of the first segment lies inside the
                                        ' second.
                                        For xx = z + 1 To GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).npT - 1
                                            ' This is the same forward strict-inside test as for
                                            ' the horizontal loads, applied to the vertical
                                            ' segments named by Cmb10_v.
                                            If (GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(xx) < GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(z) And GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(z) < GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(xx)) Or (GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(xx) < GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(z) And GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(z) < GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(xx)) Then
                                                check = 1
                                                ErrIndex = 0
                                                ErNumber = 0
                                                ErMsgMoji = "等変分布荷重が重複して入力されています" & Chr(13) & _
                                                Gr_Moji(1, HCm(x).Cmb10_v(y))
                                                ErMsgTitl = "【法直方向】－『荷重－鉛直方向』"
                                                ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                                frmError.ShowDialog()
                                                GoTo ErrJp
                                            End If
                                        Next xx
                                    Next z
                                    ' With npT = 4 this pass compares 6 pairs, the same pairs as
                                    ' the forward strict pass above.
                                    For z = 0 To GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).npT - 2
                                        For xx = z + 1 To GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).npT - 1
                                            ' Identical vertical segments pass the strict tests,
                                            ' so they are rejected only here.
                                            If GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(xx) = GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(z) _
                                               And GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(z) = GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(xx) Then
                                                check = 1
                                                ErrIndex = 0
                                                ErNumber = 0
                                                ErMsgMoji = "等変分布荷重が重複して入力されています" & Chr(13) & _
                                                Gr_Moji(1, HCm(x).Cmb10_v(y))
                                                ErMsgTitl = "【法直方向】－『荷重－鉛直方向』"
                                                ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                                frmError.ShowDialog()
                                                GoTo ErrJp
                                            End If
                                        Next xx
                                    Next z
                                    ' The outer loop counts down from npT - 1 to 1 and the inner
                                    ' loop from z - 1 to 0. Each pair is visited once, with the
                                    ' later segment as z.
                                    For z = GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).npT - 1 To 1 Step -1
                                        For xx = z - 1 To 0 Step -1
                                            ' The backward pass is needed here too. [0,5] followed
                                            ' by [1,4] is caught only in this direction.
                                            If (GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(xx) < GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(z) And GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(z) < GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(xx)) Or (GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(xx) < GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(z) And GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(z) < GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(xx)) Then
                                                check = 1
                                                ErrIndex = 0
                                                ErNumber = 0
                                                ErMsgMoji = "等変分布荷重が重複して入力されています" & Chr(13) & _
                                                Gr_Moji(1, HCm(x).Cmb10_v(y))
                                                ErMsgTitl = "【法直方向】－『荷重－鉛直方向』"
                                                ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                                frmError.ShowDialog()
                                                GoTo ErrJp
                                            End If
                                        Next xx
                                    Next z
                                    ' ・終点位置（終了位置）のチェック
                                    For z = GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).npT - 1 To 1 Step -1
                                        For xx = z - 1 To 0 Step -1
                                            If GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(xx) = GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(z) And GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(z) = GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(xx) Then
                                                check = 1
                                                ErrIndex = 0
                                                ErNumber = 0
                                                ErMsgMoji = "等変分布荷重が重複して入力されています" & Chr(13) & _
                                                Gr_Moji(1, HCm(x).Cmb10_v(y))
                                                ErMsgTitl = "【法直方向】－『荷重－鉛直方向』"
                                                ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                                frmError.ShowDialog()
                                                GoTo ErrJp
                                            End If
                                        Next xx
                                    Next z
                                    ' 集中荷重
                                    For z = 0 To GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).npS - 1
                                        ' Point loads on this side are limited by
                                        ' funMarume(B_Widths) with no 0.001 allowance, unlike the
                                        ' segment ends above. With B_Widths = 10.0, ys = 10.0
                                        ' passes, and ys = 10.5 fails at the next test with page
                                        ' 52.
                                        If GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).ys(z) < 0 Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "集中荷重の作用位置に0.000よりも小さい値が入力されています" & Chr(13) & _
                                            Gr_Moji(1, HCm(x).Cmb10_v(y))
                                            ErMsgTitl = "【法直方向】－『荷重－鉛直方向』"
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        ElseIf GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).ys(z) > Marume.funMarume(GALDEREN.khn.B_Widths, 3, MRE_SW) Then
                                            ' Only the limit is passed through funMarume here. ys
                                            ' itself was processed in place before these tests.
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "集中荷重の作用位置に梁の長さよりも大きい値が入力されています" & Chr(13) & _
                                            Gr_Moji(1, HCm(x).Cmb10_v(y))
                                            ErMsgTitl = "【法直方向】－『荷重－鉛直方向』"
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 6
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                    Next z
                                Next
                            End If
                        End If
                    Else
                        ' 法線平行方向の場合
                        If sw(x, 0) <> 0 Then
                            ' Horizontal normal-parallel loads are checked only when Cmb10_h is
                            ' set for x = 1.
                            If Not HCm(x).Cmb10_h Is Nothing Then
                                ' For x = 1, the horizontal segments are compared directly against
                                ' B_Length with the 0.001 allowance, using the values processed in
                                ' place above. For x = 0 they were compared as funMarume values
                                ' against funMarume(Jobu_Up_z - K_TopPos) with no allowance.
                                For y = 0 To HCm(x).Cmb10_h.Length - 1
                                    For z = 0 To GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).npT - 1
                                        ' In the normal-parallel direction, horizontal loads run
                                        ' along B_Length rather than the wall height.
                                        If GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(z) >= GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(z) Then
                                            ' Equal ends fail here, as on the normal-perpendicular
                                            ' side. The title switches to 【法平方向】.
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "等変分布荷重の下限作用位置に上限作用位置よりも大きい値が入力されています" & Chr(13) & _
                                            Gr_Moji(0, HCm(x).Cmb10_h(y))
                                            ErMsgTitl = "【法平方向】－『荷重－水平方向』"
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 4
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        ElseIf GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(z) < 0.0 Or GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(z) < 0.0 Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "等変分布荷重の作用位置に0.000よりも小さい値が入力されています" & Chr(13) & _
                                            Gr_Moji(0, HCm(x).Cmb10_h(y))
                                            ErMsgTitl = "【法平方向】－『荷重－水平方向』"
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 4
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        ElseIf GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(z) > GALDEREN.khn.B_Length And Math.Abs(GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(z) - GALDEREN.khn.B_Length) > 0.001 Or _
                                            GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(z) > GALDEREN.khn.B_Length And Math.Abs(GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(z) - GALDEREN.khn.B_Length) > 0.001 Then
                                            ' Example: with B_Length = 20.0, an end at 20.0 passes
                                            ' and an end at 20.5 fails with page 51.
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "等変分布荷重の作用位置に梁の長さよりも大きい値が入力されています" & Chr(13) & _
                                            Gr_Moji(0, HCm(x).Cmb10_h(y))
                                            ErMsgTitl = "【法平方向】－『荷重－水平方向』"
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                    Next
                                    ' 重複のチェック(等変分布荷重は開始・終了位置が完全に等しいか、
                                    '                区間内で重なっていないかをあわせてチェックする必要が有る。)
                                    ' 小さい方から
                                    '   完全に等しい場合
                                    ' ・始点位置（開始位置）のチェック
                                    For z = 0 To GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).npT - 2
                                        ' An npT of 0 or 1 leaves these pair loops empty, so a
                                        ' case with a single segment is checked only on its own.
                                        For xx = z + 1 To GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).npT - 1
                                            ' The forward strict-inside test for normal-parallel
                                            ' horizontal segments. [2,6] followed by [4,8] fails
                                            ' because 4 < 6 < 8.
                                            If (GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(xx) < GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(z) And GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(z) < GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(xx)) Or (GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(xx) < GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(z) And GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(z) < GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(xx)) Then
                                                check = 1
                                                ErrIndex = 0
                                                ErNumber = 0
                                                ErMsgMoji = "等変分布荷重が重複して入力されています" & Chr(13) & _
                                                Gr_Moji(0, HCm(x).Cmb10_h(y))
                                                ErMsgTitl = "【法平方向】－『荷重－水平方向』"
                                                ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                                frmError.ShowDialog()
                                                GoTo ErrJp
                                            End If
                                        Next xx
                                    Next z
                                    ' Exact copies, such as [3, 7] entered twice, pass the strict
                                    ' forward pass and fail here.
                                    For z = 0 To GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).npT - 2
                                        For xx = z + 1 To GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).npT - 1
                                            If GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(xx) = GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(z) _
                                              And GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(z) = GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(xx) Then
                                                check = 1
                                                ErrIndex = 0
                                                ErNumber = 0
                                                ErMsgMoji = "等変分布荷重が重複して入力されています" & Chr(13) & _
                                                Gr_Moji(0, HCm(x).Cmb10_h(y))
                                                ErMsgTitl = "【法平方向】－『荷重－水平方向』"
                                                ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                                frmError.ShowDialog()
                                                GoTo ErrJp
                                            End If
                                        Next xx
                                    Next z
                                    ' This backward pass reads the same GPos_H case as the forward
                                    ' passes. Each pair of segments in the case is therefore
                                    ' tested both ways before the point loads are read.
                                    For z = GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).npT - 1 To 1 Step -1
                                        For xx = z - 1 To 0 Step -1
                                            ' The backward pass for normal-parallel horizontal
                                            ' segments catches containment by an earlier segment.
                                            If (GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(xx) < GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(z) And GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(z) < GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(xx)) Or (GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(xx) < GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(z) And GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(z) < GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(xx)) Then
                                                check = 1
                                                ErrIndex = 0
                                                ErNumber = 0
                                                ErMsgMoji = "等変分布荷重が重複して入力されています" & Chr(13) & _
                                                Gr_Moji(0, HCm(x).Cmb10_h(y))
                                                ErMsgTitl = "【法平方向】－『荷重－水平方向』"
                                                ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                                frmError.ShowDialog()
                                                GoTo ErrJp
                                            End If
                                        Next xx
                                    Next z
                                    ' ・終点位置（終了位置）のチェック
                                    For z = GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).npT - 1 To 1 Step -1
                                        For xx = z - 1 To 0 Step -1
                                            If GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(xx) = GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xi(z) And GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(z) = GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).Xj(xx) Then
                                                check = 1
                                                ErrIndex = 0
                                                ErNumber = 0
                                                ErMsgMoji = "等変分布荷重が重複して入力されています" & Chr(13) & _
                                                Gr_Moji(0, HCm(x).Cmb10_h(y))
                                                ErMsgTitl = "【法平方向】－『荷重－水平方向』"
                                                ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                                frmError.ShowDialog()
                                                GoTo ErrJp
                                            End If
                                        Next xx
                                    Next z
                                    ' 集中荷重
                                    For z = 0 To GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).npS - 1
                                        ' Point loads on this side are bounded below by 0 and
                                        ' above by funMarume(B_Length). A ys equal to either bound
                                        ' passes.
                                        If GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).ys(z) < 0 Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "集中荷重の作用位置に0.000よりも小さい値が入力されています" & Chr(13) & _
                                            Gr_Moji(0, HCm(x).Cmb10_h(y))
                                            ErMsgTitl = "【法平方向】－『荷重－水平方向』"
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        ElseIf GALDEREN.jbk(x).GPos_H(HCm(x).Cmb10_h(y)).ys(z) > Marume.funMarume(GALDEREN.khn.B_Length, 3, MRE_SW) Then
                                            ' Help page 52 is used for the over-length point-load
                                            ' message, as on every other side.
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "集中荷重の作用位置に梁の長さよりも大きい値が入力されています" & Chr(13) & _
                                            Gr_Moji(0, HCm(x).Cmb10_h(y))
                                            ErMsgTitl = "【法平方向】－『荷重－水平方向』"
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 6
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                    Next z
                                Next
                            End If
                        End If
                        ' With x = 1, both the horizontal and vertical loads are limited by
                        ' B_Length. B_Length = 0 is accepted earlier for sww 1 and 2, and in that
                        ' case any positive position here fails when this side is active.
                        If sw(x, 1) <> 0 Then
                            If Not HCm(x).Cmb10_v Is Nothing Then
                                For y = 0 To HCm(x).Cmb10_v.Length - 1
                                    For z = 0 To GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).npT - 1
                                        ' The rule Xi < Xj is checked on the values processed in
                                        ' place, with help page 50.
                                        If GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(z) >= GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(z) Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "等変分布荷重の左側作用位置に右側作用位置よりも大きい値が入力されています" & Chr(13) & _
                                                Gr_Moji(1, HCm(x).Cmb10_v(y))
                                            ErMsgTitl = "【法平方向】－『荷重－鉛直方向』"
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 4
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        ElseIf GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(z) < 0.0 Or GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(z) < 0.0 Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "等変分布荷重の作用位置に0.000よりも小さい値が入力されています" & Chr(13) & _
                                              Gr_Moji(1, HCm(x).Cmb10_v(y))
                                            ErMsgTitl = "【法平方向】－『荷重－鉛直方向』"
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 4
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        ElseIf GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(z) > GALDEREN.khn.B_Length And Math.Abs(GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(z) - GALDEREN.khn.B_Length) > 0.001 Or _
                                            GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(z) > GALDEREN.khn.B_Length And Math.Abs(GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(z) - GALDEREN.khn.B_Length) > 0.001 Then
                                            ' This uses the same 0.001 allowance as the
                                            ' normal-perpendicular vertical loads, measured from
                                            ' B_Length instead of B_Widths.
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "等変分布荷重の作用位置に梁の長さよりも大きい値が入力されています" & Chr(13) & _
                                              Gr_Moji(1, HCm(x).Cmb10_v(y))
                                            ErMsgTitl = "【法平方向】－『荷重－鉛直方向』"
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                    Next
                                    ' 重複のチェック(等変分布荷重は開始・終了位置が完全に等しいか、
                                    '                区間内で重なっていないかをあわせてチェックする必要が有る。)
                                    ' 小さい方から
                                    '   完全に等しい場合
                                    ' ・始点位置（開始位置）のチェック
                                    For z = 0 To GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).npT - 2
                                        ' Example: [1, 4] followed by [3, 9] fails here because 3
                                        ' < 4 < 9.
                                        For xx = z + 1 To GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).npT - 1
                                            ' The forward strict-inside test for normal-parallel
                                            ' vertical segments.
                                            If (GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(xx) < GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(z) And GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(z) < GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(xx)) Or (GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(xx) < GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(z) And GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(z) < GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(xx)) Then
                                                check = 1
                                                ErrIndex = 0
                                                ErNumber = 0
                                                ErMsgMoji = "等変分布荷重が重複して入力されています" & Chr(13) & _
                                                  Gr_Moji(1, HCm(x).Cmb10_v(y))
                                                ErMsgTitl = "【法平方向】－『荷重－鉛直方向』"
                                                ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                                frmError.ShowDialog()
                                                GoTo ErrJp
                                            End If
                                        Next xx
                                    Next z
                                    For z = 0 To GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).npT - 2
                                        For xx = z + 1 To GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).npT - 1
                                            If GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(xx) = GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(z) _
                                               And GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(z) = GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(xx) Then
                                                check = 1
                                                ErrIndex = 0
                                                ErNumber = 0
                                                ErMsgMoji = "等変分布荷重が重複して入力されています" & Chr(13) & _
                                                  Gr_Moji(1, HCm(x).Cmb10_v(y))
                                                ErMsgTitl = "【法平方向】－『荷重－鉛直方向』"
                                                ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                                frmError.ShowDialog()
                                                GoTo ErrJp
                                            End If
                                        Next xx
                                    Next z
                                    ' Example: [1, 9] followed by [3, 4] passes the forward tests
                                    ' and fails here because 1 < 3 < 9.
                                    For z = GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).npT - 1 To 1 Step -1
                                        For xx = z - 1 To 0 Step -1
                                            ' The backward pass for normal-parallel vertical
                                            ' segments.
                                            If (GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(xx) < GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(z) And GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(z) < GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(xx)) Or (GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(xx) < GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(z) And GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(z) < GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(xx)) Then
                                                check = 1
                                                ErrIndex = 0
                                                ErNumber = 0
                                                ErMsgMoji = "等変分布荷重が重複して入力されています" & Chr(13) & _
                                                  Gr_Moji(1, HCm(x).Cmb10_v(y))
                                                ErMsgTitl = "【法平方向】－『荷重－鉛直方向』"
                                                ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                                frmError.ShowDialog()
                                                GoTo ErrJp
                                            End If
                                        Next xx
                                    Next z
                                    ' ・終点位置（終了位置）のチェック
                                    For z = GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).npT - 1 To 1 Step -1
                                        For xx = z - 1 To 0 Step -1
                                            If GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(xx) = GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xi(z) And GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(z) = GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).Xj(xx) Then
                                                check = 1
                                                ErrIndex = 0
                                                ErNumber = 0
                                                ErMsgMoji = "等変分布荷重が重複して入力されています" & Chr(13) & _
                                                  Gr_Moji(1, HCm(x).Cmb10_v(y))
                                                ErMsgTitl = "【法平方向】－『荷重－鉛直方向』"
                                                ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                                frmError.ShowDialog()
                                                GoTo ErrJp
                                            End If
                                        Next xx
                                    Next z
                                    ' 集中荷重
                                    For z = 0 To GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).npS - 1
                                        ' The vertical normal-parallel point loads, like the
                                        ' horizontal ones of this direction, use B_Length as the
                                        ' upper limit.
                                        If GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).ys(z) < 0 Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ' This message alone places the title text on its own
                                            ' line, between the first line and the load-case
                                            ' label.
                                            ErMsgMoji = "集中荷重の作用位置に0.000よりも小さい値が入力されています" & Chr(13) & _
                                              "【法平方向】－『荷重－鉛直方向』" & Chr(13) & _
                                            Gr_Moji(1, HCm(x).Cmb10_v(y))
                                            ErMsgTitl = "【法平方向】－『荷重－鉛直方向』"
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        ElseIf GALDEREN.jbk(x).GPos_V(HCm(x).Cmb10_v(y)).ys(z) > Marume.funMarume(GALDEREN.khn.B_Length, 3, MRE_SW) Then
                                            ' The over-length limit here is funMarume(B_Length),
                                            ' with no 0.001 allowance.
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "集中荷重の作用位置に梁の長さよりも大きい値が入力されています" & Chr(13) & _
                                              Gr_Moji(1, HCm(x).Cmb10_v(y))
                                            ErMsgTitl = "【法平方向】－『荷重－鉛直方向』"
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 6
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                    Next z
                                Next
                            End If
                        End If
                    End If
                Next
                ' 部分係数のチェック
                If GALDEREN.khn.Sw_Sekkei <> 0 Then
                    ' The partial-factor tests run only when Sw_Sekkei is nonzero, and only after
                    ' every reinforcement and load test above has passed.
                    For x = 0 To 1
                        ' y is reused here as the upper bound of z. The horizontal group has 16
                        ' load factors (0 to 15) and the vertical group has 14 (0 to 13).
                        If x = 0 Then
                            y = 15
                        Else
                            y = 13
                        End If
                        For z = 0 To y
                            ' k is reset for each factor z, so the Do While visits k = 0, 1, 2 and
                            ' 3 and leaves when k reaches 4. The horizontal group reads 64 values
                            ' and the vertical group 56.
                            k = 0
                            ' k runs over the four limit-state columns 0 to 3. Columns 0 and 1
                            ' share one label in the message.
                            Do While k <= 3
                                ' Example: for x = 1, z = 2, k = 3 and Sw_Sekkei = 1, the message
                                ' reads 鉛直方向－, then the text of Lbl_gm5g(18), then －疲労限界.
                                If GALDEREN.Gnk.GanmaF(x, z, k) <= 0 Then
                                    check = 1
                                    ErrIndex = 0
                                    ErNumber = 0
                                    ErMsgMoji = "次の荷重係数が適切に入力されていません"
                                    If x = 0 Then
                                        ErMsgMoji += (Chr(13) & "水平方向－")
                                        ' Horizontal factor z reads Lbl_gm5g(z) directly, so z =
                                        ' 15 reads label 15. The text comes from FrmM_GnkJkn's
                                        ' controls at the time of the failure.
                                        ErMsgMoji += FrmM_GnkJkn.Lbl_gm5g(z).Text
                                    Else
                                        ErMsgMoji += (Chr(13) & "鉛直方向－")
                                        ' Horizontal factor labels occupy Lbl_gm5g(0) to
                                        ' Lbl_gm5g(15), so vertical labels start at 16. Vertical z
                                        ' = 0 reads label 16 and z = 13 reads label 29.
                                        ErMsgMoji += FrmM_GnkJkn.Lbl_gm5g(z + 16).Text
                                    End If
                                    ' Sw_Sekkei = 1 selects the 限界 wording. Any other nonzero
                                    ' value selects the 断面破壊, 使用性 and 疲労破壊 wording.
                                    If GALDEREN.khn.Sw_Sekkei = 1 Then
                                        Select Case k
                                            Case 0, 1
                                                ErMsgMoji += "－終局限界"
                                            Case 2
                                                ErMsgMoji += "－使用限界"
                                            Case 3
                                                ErMsgMoji += "－疲労限界"
                                        End Select
                                    Else
                                        Select Case k
                                            Case 0, 1
                                                ErMsgMoji += "－断面破壊"
                                            Case 2
                                                ErMsgMoji += "－使用性"
                                            Case 3
                                                ErMsgMoji += "－疲労破壊"
                                        End Select
                                    End If
                                    ' Every load-factor failure uses help page 52, as do the
                                    ' member factors below. Material factors, structure factors
                                    ' and the wlim group use page 53.
                                    ErMsgTitl = "【限界状態】－荷重係数"
                                    ErMsgPath = HlpPathM & "#page=" & PrePage + 6
                                    frmError.ShowDialog()
                                    GoTo ErrJp
                                End If
                                k += 1
                            Loop
                        Next
                    Next
                    ' All twelve member factors GanmaB(0..2, 0..3) must be positive.
                    For x = 0 To 2
                        ' Entries are visited x first, then y, so the first nonpositive one in
                        ' that order stops the call. The message does not say which entry it was.
                        For y = 0 To 3
                            If GALDEREN.Gnk.GanmaB(x, y) <= 0 Then
                                check = 1
                                ErrIndex = 0
                                ErNumber = 0
                                ErMsgMoji = "部材係数が適切に入力されていません"
                                ' The title depends only on whether Sw_Sekkei equals 1. Every
                                ' other nonzero value gets the 使用性 wording.
                                If GALDEREN.khn.Sw_Sekkei = 1 Then
                                    ErMsgTitl = "【限界状態】－部分係数・使用限界"
                                Else
                                    ErMsgTitl = "【限界状態】－部分係数・使用性"
                                End If
                                ErMsgPath = HlpPathM & "#page=" & PrePage + 6
                                frmError.ShowDialog()
                                GoTo ErrJp
                            End If
                        Next
                    Next
                    ' All six material factors GanmaM(0..1, 0..2) must be positive.
                    For x = 0 To 1
                        ' The six material factors are visited x first, then y, and use help page
                        ' 53.
                        For y = 0 To 2
                            If GALDEREN.Gnk.GanmaM(x, y) <= 0 Then
                                check = 1
                                ErrIndex = 0
                                ErNumber = 0
                                ErMsgMoji = "材料係数が適切に入力されていません"
                                If GALDEREN.khn.Sw_Sekkei = 1 Then
                                    ErMsgTitl = "【限界状態】－部分係数・使用限界"
                                Else
                                    ErMsgTitl = "【限界状態】－部分係数・使用性"
                                End If
                                ErMsgPath = HlpPathM & "#page=" & PrePage + 7
                                frmError.ShowDialog()
                                GoTo ErrJp
                            End If
                        Next
                    Next
                    ' All six structure factors GanmaI(0..5) must be positive.
                    For x = 0 To 5
                        ' Example: GanmaI = {1.0, 1.1, 0, 1.0, 1.0, 1.0} fails at index 2, and
                        ' indices 3 to 5 are not read.
                        If GALDEREN.Gnk.GanmaI(x) <= 0 Then
                            check = 1
                            ErrIndex = 0
                            ErNumber = 0
                            ErMsgMoji = "構造物係数が適切に入力されていません"
                            If GALDEREN.khn.Sw_Sekkei = 1 Then
                                ErMsgTitl = "【限界状態】－部分係数・使用限界"
                            Else
                                ErMsgTitl = "【限界状態】－部分係数・使用性"
                            End If
                            ErMsgPath = HlpPathM & "#page=" & PrePage + 7
                            frmError.ShowDialog()
                            GoTo ErrJp
                        End If
                    Next
                    ' 使用限界パラメータ　ひび割れ
                    If GALDEREN.Gnk.wlim(0, 0) <= 0 Or GALDEREN.Gnk.wlim(0, 1) <= 0 _
                        Or GALDEREN.Gnk.wlim(1, 0) <= 0 Or GALDEREN.Gnk.wlim(1, 1) <= 0 _
                        Or GALDEREN.Gnk.Tk_Oryk_a <= 0 Or GALDEREN.Gnk.m_dk2 < 0 _
                        Or GALDEREN.Gnk.EpFAs < 0 Then
                        ' The wlim entries and Tk_Oryk_a must be strictly positive, while m_dk2
                        ' and EpFAs only need to be non-negative, so 0 passes for those two. The
                        ' wave checks in the ElseIf run only when all seven values pass.
                        check = 1
                        ErrIndex = 0
                        ErNumber = 0
                        ' Only Sw_Sekkei = 2 gets the 使用性 message text. The title below instead
                        ' switches on Sw_Sekkei = 1, so any other nonzero value gets the 使用性
                        ' title.
                        If GALDEREN.khn.Sw_Sekkei = 2 Then
                            ErMsgMoji = "使用性に関する諸元が適切に入力されていません"
                        Else
                            ErMsgMoji = "使用限界に関する諸元が適切に入力されていません"
                        End If
                        If GALDEREN.khn.Sw_Sekkei = 1 Then
                            ErMsgTitl = "【限界状態】－部分係数・使用限界"
                        Else
                            ErMsgTitl = "【限界状態】－部分係数・使用性"
                        End If
                        ErMsgPath = HlpPathM & "#page=" & PrePage + 7
                        ' There is no jump here. Nothing follows this If block before ErrJp, so
                        ' control still ends the function, and the fatigue checks in the ElseIf do
                        ' not run.
                        frmError.ShowDialog()
                    ElseIf GALDEREN.Clj.sw_Genk(5) <> 0 Or GALDEREN.Clj.sw_Genk(6) <> 0 Then                       '　疲労の照査あり（20200902）
                        ' 疲労破壊／限界　発生予測回数　波形のチェック

                        If GALDEREN.GHR.np = 0 Then
                            ' With both sw_Genk(5) and sw_Genk(6) at 0, the function returns 0
                            ' after the partial-factor tests without reading GHR at all.
                            check = 1

                            ErrIndex = 0
                            ErNumber = 0
                            ' The message text depends on Sw_Sekkei = 2 and the title on Sw_Sekkei
                            ' = 1, the same split as in the test above.
                            If GALDEREN.khn.Sw_Sekkei = 2 Then
                                ErMsgMoji = "疲労破壊－波条件が設定されていません"
                            Else
                                ErMsgMoji = "疲労限界－波条件が設定されていません"
                            End If
                            If GALDEREN.khn.Sw_Sekkei = 1 Then
                                ErMsgTitl = "【限界状態】－疲労限界"
                            Else
                                ErMsgTitl = "【限界状態】－疲労破壊"
                            End If
                            ErMsgPath = HlpPathM & "#page=" & PrePage + 7
                            ' There is no jump here either. With no wave conditions, the Else
                            ' branch is skipped and control falls through to ErrJp with check set
                            ' to 1.
                            frmError.ShowDialog()
                        Else
                            ' Each wave condition needs a positive occurrence count before its
                            ' load segments are examined.
                            For x = 0 To GALDEREN.GHR.np - 1
                                ' ni, GPos_Y, GPos_T and hd are read at every index up to np - 1,
                                ' so each must hold at least np entries. Example: with np = 3 and
                                ' ni = {100, 0, 50}, condition 0 is fully checked, crest and
                                ' trough included, before condition 1 fails here. This test and
                                ' the order and sign tests use page 54. Range and overlap tests
                                ' use page 55.
                                If GALDEREN.GHR.ni(x) <= 0 Then
                                    check = 1
                                    ErrIndex = 0
                                    ErNumber = 0
                                    If GALDEREN.khn.Sw_Sekkei = 2 Then
                                        ErMsgMoji = "疲労破壊－発生回数が適切に入力されていません"
                                    Else
                                        ErMsgMoji = "疲労限界－発生回数が適切に入力されていません"
                                    End If
                                    If GALDEREN.khn.Sw_Sekkei = 1 Then
                                        ErMsgTitl = "【限界状態】－疲労限界"
                                    Else
                                        ErMsgTitl = "【限界状態】－疲労破壊"
                                    End If
                                    ErMsgPath = HlpPathM & "#page=" & PrePage + 8
                                    frmError.ShowDialog()
                                    GoTo ErrJp
                                End If

                                ' Crest (GPos_Y) and trough (GPos_T) segments are rounded in place
                                ' before any of their checks read them, for every wave condition
                                ' in turn.
                                For xx = 0 To GALDEREN.GHR.GPos_Y(x).npT - 1

                                    ' Condition x's segments are processed only after ni(x)
                                    ' passes. Condition x + 1 is not processed until condition x
                                    ' has passed every test.
                                    GALDEREN.GHR.GPos_Y(x).Xi(xx) = Marume.funMarume(GALDEREN.GHR.GPos_Y(x).Xi(xx), 3, MRE_SW)
                                    GALDEREN.GHR.GPos_Y(x).Qi(xx) = Marume.funMarume(GALDEREN.GHR.GPos_Y(x).Qi(xx), 3, MRE_SW)
                                    GALDEREN.GHR.GPos_Y(x).Xj(xx) = Marume.funMarume(GALDEREN.GHR.GPos_Y(x).Xj(xx), 3, MRE_SW)
                                    GALDEREN.GHR.GPos_Y(x).Qj(xx) = Marume.funMarume(GALDEREN.GHR.GPos_Y(x).Qj(xx), 3, MRE_SW)
                                Next
                                For xx = 0 To GALDEREN.GHR.GPos_T(x).npT - 1
                                    GALDEREN.GHR.GPos_T(x).Xi(xx) = Marume.funMarume(GALDEREN.GHR.GPos_T(x).Xi(xx), 3, MRE_SW)
                                    GALDEREN.GHR.GPos_T(x).Qi(xx) = Marume.funMarume(GALDEREN.GHR.GPos_T(x).Qi(xx), 3, MRE_SW)
                                    GALDEREN.GHR.GPos_T(x).Xj(xx) = Marume.funMarume(GALDEREN.GHR.GPos_T(x).Xj(xx), 3, MRE_SW)
                                    GALDEREN.GHR.GPos_T(x).Qj(xx) = Marume.funMarume(GALDEREN.GHR.GPos_T(x).Qj(xx), 3, MRE_SW)
                                Next

                                ' The first loop checks segments one by one, and the following
                                ' four loops compare pairs. All five loops read the values
                                ' processed just above.
                                For xx = 0 To GALDEREN.GHR.GPos_Y(x).npT - 1
                                    ' Crest loads follow the same rules as horizontal
                                    ' normal-perpendicular loads. The start must be below the end,
                                    ' neither end may be negative, and both ends must lie within
                                    ' Jobu_Up_z - K_TopPos. hd(x) is shown with "#0.000", so 2.5
                                    ' appears as "2.500 m".
                                    If GALDEREN.GHR.GPos_Y(x).Xi(xx) >= GALDEREN.GHR.GPos_Y(x).Xj(xx) Then
                                        check = 1
                                        ErrIndex = 0
                                        ErNumber = 0
                                        ErMsgMoji = "次の波高条件で等変分布荷重の下限作用位置に" & Chr(13) & _
                                        "上限作用位置よりも大きい値が入力されています" & Chr(13) & _
                                        Format(GALDEREN.GHR.hd(x), "#0.000") & " m －波の山"
                                        If GALDEREN.khn.Sw_Sekkei = 1 Then
                                            ErMsgTitl = "【限界状態】－疲労限界"
                                        Else
                                            ErMsgTitl = "【限界状態】－疲労破壊"
                                        End If
                                        ErMsgPath = HlpPathM & "#page=" & PrePage + 8
                                        frmError.ShowDialog()
                                        GoTo ErrJp
                                    ElseIf GALDEREN.GHR.GPos_Y(x).Xi(xx) < 0 Or GALDEREN.GHR.GPos_Y(x).Xj(xx) < 0 Then
                                        check = 1
                                        ErrIndex = 0
                                        ErNumber = 0
                                        '判定内容変更（0.00以上）
                                        ErMsgMoji = "次の波高条件で等変分布荷重の作用位置に" & Chr(13) & _
                                        "0.000よりも小さい値が入力されています" & Chr(13) & _
                                        Format(GALDEREN.GHR.hd(x), "#0.000") & " m －波の山"
                                        If GALDEREN.khn.Sw_Sekkei = 1 Then
                                            ErMsgTitl = "【限界状態】－疲労限界"
                                        Else
                                            ErMsgTitl = "【限界状態】－疲労破壊"
                                        End If
                                        ErMsgPath = HlpPathM & "#page=" & PrePage + 8
                                        frmError.ShowDialog()
                                        GoTo ErrJp
                                    ElseIf Marume.funMarume(GALDEREN.GHR.GPos_Y(x).Xi(xx), 3, MRE_SW) > Marume.funMarume(GALDEREN.khn.Jobu_Up_z - GALDEREN.khn.K_TopPos, 3, MRE_SW) Or Marume.funMarume(GALDEREN.GHR.GPos_Y(x).Xj(xx), 3, MRE_SW) > Marume.funMarume(GALDEREN.khn.Jobu_Up_z - GALDEREN.khn.K_TopPos, 3, MRE_SW) Then
                                        ' funMarume is applied again to values already processed
                                        ' in place, and to the beam length, so both sides of the
                                        ' comparison have gone through it. Example: Jobu_Up_z =
                                        ' 5.0 and K_TopPos = 2.0 give 3.0. An end at 3.0 passes,
                                        ' and one at 3.5 fails with page 55.
                                        check = 1
                                        ErrIndex = 0
                                        ErNumber = 0
                                        ErMsgMoji = "次の波高条件で等変分布荷重の作用位置に" & Chr(13) & _
                                        "梁の長さよりも大きい値が入力されています" & Chr(13) & _
                                        Format(GALDEREN.GHR.hd(x), "#0.000") & " m －波の山"
                                        If GALDEREN.khn.Sw_Sekkei = 1 Then
                                            ErMsgTitl = "【限界状態】－疲労限界"
                                        Else
                                            ErMsgTitl = "【限界状態】－疲労破壊"
                                        End If
                                        ErMsgPath = HlpPathM & "#page=" & PrePage + 9
                                        frmError.ShowDialog()
                                        GoTo ErrJp
                                    End If
                                Next xx
                                ' y is free to serve as the second segment index here because the
                                ' JKN and reinforcement loops that used it have finished.
                                For xx = 0 To GALDEREN.GHR.GPos_Y(x).npT - 2
                                    For y = xx + 1 To GALDEREN.GHR.GPos_Y(x).npT - 1
                                        ' These are the same strict-inside rules as for the
                                        ' combination loads, applied within one wave condition's
                                        ' crest segments. Touching ends such as [0,1] and [1,2]
                                        ' are accepted.
                                        If (GALDEREN.GHR.GPos_Y(x).Xi(y) < GALDEREN.GHR.GPos_Y(x).Xi(xx) And GALDEREN.GHR.GPos_Y(x).Xi(xx) < GALDEREN.GHR.GPos_Y(x).Xj(y)) Or (GALDEREN.GHR.GPos_Y(x).Xi(y) < GALDEREN.GHR.GPos_Y(x).Xj(xx) And GALDEREN.GHR.GPos_Y(x).Xj(xx) < GALDEREN.GHR.GPos_Y(x).Xj(y)) Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "次の波高条件で等変分布荷重が重複して入力されています" & Chr(13) & _
                                            Format(GALDEREN.GHR.hd(x), "#0.000") & " m －波の山"
                                            If GALDEREN.khn.Sw_Sekkei = 1 Then
                                                ErMsgTitl = "【限界状態】－疲労限界"
                                            Else
                                                ErMsgTitl = "【限界状態】－疲労破壊"
                                            End If
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 9
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                    Next
                                Next
                                ' Example: crest segments [0, 2] and [0, 2] within one condition
                                ' fail here. The same segment in two different conditions is never
                                ' compared.
                                For xx = 0 To GALDEREN.GHR.GPos_Y(x).npT - 2
                                    For y = xx + 1 To GALDEREN.GHR.GPos_Y(x).npT - 1
                                        ' Identical crest segments are caught only by this
                                        ' equality test.
                                        If GALDEREN.GHR.GPos_Y(x).Xi(y) = GALDEREN.GHR.GPos_Y(x).Xi(xx) And GALDEREN.GHR.GPos_Y(x).Xj(xx) = GALDEREN.GHR.GPos_Y(x).Xj(y) Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "次の波高条件で等変分布荷重が重複して入力されています" & Chr(13) & _
                                            Format(GALDEREN.GHR.hd(x), "#0.000") & " m －波の山"
                                            If GALDEREN.khn.Sw_Sekkei = 1 Then
                                                ErMsgTitl = "【限界状態】－疲労限界"
                                            Else
                                                ErMsgTitl = "【限界状態】－疲労破壊"
                                            End If
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 9
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                    Next
                                Next
                                ' The backward pass catches a later crest segment lying inside an
                                ' earlier one, such as [0,4] followed by [1,2].
                                For xx = GALDEREN.GHR.GPos_Y(x).npT - 1 To 1 Step -1
                                    For y = xx - 1 To 0 Step -1
                                        If (GALDEREN.GHR.GPos_Y(x).Xi(y) < GALDEREN.GHR.GPos_Y(x).Xi(xx) And GALDEREN.GHR.GPos_Y(x).Xi(xx) < GALDEREN.GHR.GPos_Y(x).Xj(y)) Or (GALDEREN.GHR.GPos_Y(x).Xi(y) < GALDEREN.GHR.GPos_Y(x).Xj(xx) And GALDEREN.GHR.GPos_Y(x).Xj(xx) < GALDEREN.GHR.GPos_Y(x).Xj(y)) Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "次の波高条件で等変分布荷重が重複して入力されています" & Chr(13) & _
                                            Format(GALDEREN.GHR.hd(x), "#0.000") & " m －波の山"
                                            If GALDEREN.khn.Sw_Sekkei = 1 Then
                                                ErMsgTitl = "【限界状態】－疲労限界"
                                            Else
                                                ErMsgTitl = "【限界状態】－疲労破壊"
                                            End If
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 9
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                    Next
                                Next
                                For xx = GALDEREN.GHR.GPos_Y(x).npT - 1 To 1 Step -1
                                    For y = xx - 1 To 0 Step -1
                                        If GALDEREN.GHR.GPos_Y(x).Xi(y) = GALDEREN.GHR.GPos_Y(x).Xi(xx) And GALDEREN.GHR.GPos_Y(x).Xj(xx) = GALDEREN.GHR.GPos_Y(x).Xj(y) Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "次の波高条件で等変分布荷重が重複して入力されています" & Chr(13) & _
                                            Format(GALDEREN.GHR.hd(x), "#0.000") & " m －波の山"
                                            If GALDEREN.khn.Sw_Sekkei = 1 Then
                                                ErMsgTitl = "【限界状態】－疲労限界"
                                            Else
                                                ErMsgTitl = "【限界状態】－疲労破壊"
                                            End If
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 9
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                    Next
                                Next

                                ' Trough loads follow the same order, sign and beam-length rules
                                ' as the crest loads.
                                For xx = 0 To GALDEREN.GHR.GPos_T(x).npT - 1
                                    ' Trough messages end in 波の谷 instead of 波の山. Otherwise the
                                    ' titles and pages follow the crest rules exactly.
                                    If GALDEREN.GHR.GPos_T(x).Xi(xx) >= GALDEREN.GHR.GPos_T(x).Xj(xx) Then
                                        check = 1
                                        ErrIndex = 0
                                        ErNumber = 0
                                        ErMsgMoji = "次の波高条件で等変分布荷重の下限作用位置に" & Chr(13) & _
                                        "上限作用位置よりも大きい値が入力されています" & Chr(13) & _
                                        Format(GALDEREN.GHR.hd(x), "#0.000") & " m －波の谷"
                                        If GALDEREN.khn.Sw_Sekkei = 1 Then
                                            ErMsgTitl = "【限界状態】－疲労限界"
                                        Else
                                            ErMsgTitl = "【限界状態】－疲労破壊"
                                        End If
                                        ErMsgPath = HlpPathM & "#page=" & PrePage + 8
                                        frmError.ShowDialog()
                                        GoTo ErrJp
                                    ElseIf GALDEREN.GHR.GPos_T(x).Xi(xx) < 0 Or GALDEREN.GHR.GPos_T(x).Xj(xx) < 0 Then
                                        check = 1
                                        ErrIndex = 0
                                        ErNumber = 0
                                        '判定内容変更（0.00以上）
                                        ErMsgMoji = "次の波高条件で等変分布荷重の作用位置に" & Chr(13) & _
                                                "0.000よりも小さい値が入力されています" & Chr(13) & _
                                                Format(GALDEREN.GHR.hd(x), "#0.000") & " m －波の谷"
                                        If GALDEREN.khn.Sw_Sekkei = 1 Then
                                            ErMsgTitl = "【限界状態】－疲労限界"
                                        Else
                                            ErMsgTitl = "【限界状態】－疲労破壊"
                                        End If
                                        ErMsgPath = HlpPathM & "#page=" & PrePage + 8
                                        frmError.ShowDialog()
                                        GoTo ErrJp

                                    ElseIf Marume.funMarume(GALDEREN.GHR.GPos_T(x).Xi(xx), 3, MRE_SW) > Marume.funMarume(GALDEREN.khn.Jobu_Up_z - GALDEREN.khn.K_TopPos, 3, MRE_SW) Or Marume.funMarume(GALDEREN.GHR.GPos_T(x).Xj(xx), 3, MRE_SW) > Marume.funMarume(GALDEREN.khn.Jobu_Up_z - GALDEREN.khn.K_TopPos, 3, MRE_SW) Then
                                        ' The trough limit is also Jobu_Up_z - K_TopPos, so crest
                                        ' and trough loads share one beam length.
                                        check = 1
                                        ErrIndex = 0
                                        ErNumber = 0
                                        ErMsgMoji = "次の波高条件で等変分布荷重の作用位置に" & Chr(13) & _
                                        "梁の長さよりも大きい値が入力されています" & Chr(13) & _
                                        Format(GALDEREN.GHR.hd(x), "#0.000") & " m －波の谷"
                                        If GALDEREN.khn.Sw_Sekkei = 1 Then
                                            ErMsgTitl = "【限界状態】－疲労限界"
                                        Else
                                            ErMsgTitl = "【限界状態】－疲労破壊"
                                        End If
                                        ErMsgPath = HlpPathM & "#page=" & PrePage + 9
                                        frmError.ShowDialog()
                                        GoTo ErrJp
                                    End If
                                Next xx
                                ' The trough segments of one wave condition must not overlap one
                                ' another. Segments from different conditions are never compared.
                                For xx = 0 To GALDEREN.GHR.GPos_T(x).npT - 2
                                    For y = xx + 1 To GALDEREN.GHR.GPos_T(x).npT - 1
                                        ' Example: trough segments [1, 3] and [2, 6] fail here
                                        ' because 2 < 3 < 6.
                                        If (GALDEREN.GHR.GPos_T(x).Xi(y) < GALDEREN.GHR.GPos_T(x).Xi(xx) And GALDEREN.GHR.GPos_T(x).Xi(xx) < GALDEREN.GHR.GPos_T(x).Xj(y)) Or (GALDEREN.GHR.GPos_T(x).Xi(y) < GALDEREN.GHR.GPos_T(x).Xj(xx) And GALDEREN.GHR.GPos_T(x).Xj(xx) < GALDEREN.GHR.GPos_T(x).Xj(y)) Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "次の波高条件で等変分布荷重が重複して入力されています" & Chr(13) & _
                                            Format(GALDEREN.GHR.hd(x), "#0.000") & " m －波の谷"
                                            If GALDEREN.khn.Sw_Sekkei = 1 Then
                                                ErMsgTitl = "【限界状態】－疲労限界"
                                            Else
                                                ErMsgTitl = "【限界状態】－疲労破壊"
                                            End If
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 9
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                    Next
                                Next
                                ' Exact copies of a trough segment pass the strict tests and are
                                ' rejected here.
                                For xx = 0 To GALDEREN.GHR.GPos_T(x).npT - 2
                                    For y = xx + 1 To GALDEREN.GHR.GPos_T(x).npT - 1
                                        If GALDEREN.GHR.GPos_T(x).Xi(y) = GALDEREN.GHR.GPos_T(x).Xi(xx) And GALDEREN.GHR.GPos_T(x).Xj(xx) = GALDEREN.GHR.GPos_T(x).Xj(y) Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "次の波高条件で等変分布荷重が重複して入力されています" & Chr(13) & _
                                            Format(GALDEREN.GHR.hd(x), "#0.000") & " m －波の谷"
                                            If GALDEREN.khn.Sw_Sekkei = 1 Then
                                                ErMsgTitl = "【限界状態】－疲労限界"
                                            Else
                                                ErMsgTitl = "【限界状態】－疲労破壊"
                                            End If
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 9
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                    Next
                                Next
                                ' Example: [0, 8] followed by [2, 5] passes the forward trough
                                ' tests and fails here because 0 < 2 < 8.
                                For xx = GALDEREN.GHR.GPos_T(x).npT - 1 To 1 Step -1
                                    For y = xx - 1 To 0 Step -1
                                        If (GALDEREN.GHR.GPos_T(x).Xi(y) < GALDEREN.GHR.GPos_T(x).Xi(xx) And GALDEREN.GHR.GPos_T(x).Xi(xx) < GALDEREN.GHR.GPos_T(x).Xj(y)) Or (GALDEREN.GHR.GPos_T(x).Xi(y) < GALDEREN.GHR.GPos_T(x).Xj(xx) And GALDEREN.GHR.GPos_T(x).Xj(xx) < GALDEREN.GHR.GPos_T(x).Xj(y)) Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "次の波高条件で等変分布荷重が重複して入力されています" & Chr(13) & _
                                            Format(GALDEREN.GHR.hd(x), "#0.000") & " m －波の谷"
                                            If GALDEREN.khn.Sw_Sekkei = 1 Then
                                                ErMsgTitl = "【限界状態】－疲労限界"
                                            Else
                                                ErMsgTitl = "【限界状態】－疲労破壊"
                                            End If
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 9
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                    Next
                                Next
                                For xx = GALDEREN.GHR.GPos_T(x).npT - 1 To 1 Step -1
                                    For y = xx - 1 To 0 Step -1
                                        If GALDEREN.GHR.GPos_T(x).Xi(y) = GALDEREN.GHR.GPos_T(x).Xi(xx) And GALDEREN.GHR.GPos_T(x).Xj(xx) = GALDEREN.GHR.GPos_T(x).Xj(y) Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "次の波高条件で等変分布荷重が重複して入力されています" & Chr(13) & _
                                            Format(GALDEREN.GHR.hd(x), "#0.000") & " m －波の谷"
                                            If GALDEREN.khn.Sw_Sekkei = 1 Then
                                                ErMsgTitl = "【限界状態】－疲労限界"
                                            Else
                                                ErMsgTitl = "【限界状態】－疲労破壊"
                                            End If
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 9
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                    Next
                                Next


                            Next x

                            '*********************************************************
                            For x = 0 To 1
                                ' The permanent-load block runs once, after every wave condition
                                ' has passed. Its forward loops take their bounds from
                                ' Include.GALDERENData.GHR while reading and writing the GALDEREN
                                ' argument. The npT and npS counts there must therefore fit the
                                ' arrays of the argument.
                                For xx = 0 To Include.GALDERENData.GHR.GPos_V(x).npT - 1
                                    ' GPos_V(0) and GPos_V(1) are processed in place like the
                                    ' other load sets, before their own tests read them.
                                    GALDEREN.GHR.GPos_V(x).Xi(xx) = Marume.funMarume(GALDEREN.GHR.GPos_V(x).Xi(xx), 3, MRE_SW)
                                    GALDEREN.GHR.GPos_V(x).Xj(xx) = Marume.funMarume(GALDEREN.GHR.GPos_V(x).Xj(xx), 3, MRE_SW)
                                    GALDEREN.GHR.GPos_V(x).Qi(xx) = Marume.funMarume(GALDEREN.GHR.GPos_V(x).Qi(xx), 3, MRE_SW)
                                    GALDEREN.GHR.GPos_V(x).Qj(xx) = Marume.funMarume(GALDEREN.GHR.GPos_V(x).Qj(xx), 3, MRE_SW)
                                Next
                                For xx = 0 To Include.GALDERENData.GHR.GPos_V(x).npS - 1
                                    GALDEREN.GHR.GPos_V(x).ys(xx) = Marume.funMarume(GALDEREN.GHR.GPos_V(x).ys(xx), 3, MRE_SW)
                                    GALDEREN.GHR.GPos_V(x).Pk(xx) = Marume.funMarume(GALDEREN.GHR.GPos_V(x).Pk(xx), 3, MRE_SW)
                                    GALDEREN.GHR.GPos_V(x).Mk(xx) = Marume.funMarume(GALDEREN.GHR.GPos_V(x).Mk(xx), 3, MRE_SW)
                                Next
                                ' Each segment of the set is checked on its own in the same ElseIf
                                ' order as the other load sets, using pages 50 and 51.
                                For xx = 0 To Include.GALDERENData.GHR.GPos_V(x).npT - 1
                                    ' Xi must be strictly below Xj for both permanent-load sets.
                                    If GALDEREN.GHR.GPos_V(x).Xi(xx) >= GALDEREN.GHR.GPos_V(x).Xj(xx) Then
                                        check = 1
                                        ErrIndex = 0
                                        ErNumber = 0
                                        ErMsgMoji = "等変分布荷重の左側作用位置に右側作用位置よりも大きい値が入力されています" & Chr(13) & _
                                        jk_tmp(x)
                                        If GALDEREN.khn.Sw_Sekkei = 1 Then
                                            ErMsgTitl = "【限界状態】－『疲労限界－永久荷重』"
                                        Else
                                            ErMsgTitl = "【限界状態】－『疲労破壊－永久荷重』"
                                        End If
                                        ErMsgPath = HlpPathM & "#page=" & PrePage + 4
                                        frmError.ShowDialog()
                                        GoTo ErrJp
                                    ElseIf GALDEREN.GHR.GPos_V(x).Xi(xx) < 0.0 Or GALDEREN.GHR.GPos_V(x).Xj(xx) < 0.0 Then
                                        check = 1
                                        ErrIndex = 0
                                        ErNumber = 0
                                        ErMsgMoji = "等変分布荷重の作用位置に0.000よりも小さい値が入力されています" & Chr(13) & _
                                        jk_tmp(x)
                                        If GALDEREN.khn.Sw_Sekkei = 1 Then
                                            ErMsgTitl = "【限界状態】－『疲労限界－永久荷重』"
                                        Else
                                            ErMsgTitl = "【限界状態】－『疲労破壊－永久荷重』"
                                        End If
                                        ErMsgPath = HlpPathM & "#page=" & PrePage + 4
                                        frmError.ShowDialog()
                                        GoTo ErrJp
                                    ElseIf GALDEREN.GHR.GPos_V(x).Xi(xx) > GALDEREN.khn.B_Widths And Math.Abs(GALDEREN.GHR.GPos_V(x).Xi(xx) - GALDEREN.khn.B_Widths) > 0.001 Or _
                                    GALDEREN.GHR.GPos_V(x).Xj(xx) > GALDEREN.khn.B_Widths And Math.Abs(GALDEREN.GHR.GPos_V(x).Xj(xx) - GALDEREN.khn.B_Widths) > 0.001 Then
                                        ' Example: with B_Widths = 10.0, an end at 10.5 fails with
                                        ' page 51, with the label from jk_tmp(x) on the second
                                        ' line.
                                        check = 1
                                        ErrIndex = 0
                                        ErNumber = 0
                                        ErMsgMoji = "等変分布荷重の作用位置に梁の長さよりも大きい値が入力されています" & Chr(13) & _
                                        jk_tmp(x)
                                        If GALDEREN.khn.Sw_Sekkei = 1 Then
                                            ErMsgTitl = "【限界状態】－『疲労限界－永久荷重』"
                                        Else
                                            ErMsgTitl = "【限界状態】－『疲労破壊－永久荷重』"
                                        End If
                                        ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                        frmError.ShowDialog()
                                        GoTo ErrJp
                                    End If
                                Next
                                For xx = 0 To Include.GALDERENData.GHR.GPos_V(x).npT - 2
                                    For y = xx + 1 To Include.GALDERENData.GHR.GPos_V(x).npT - 1
                                        ' Overlap is tested only within one permanent-load set.
                                        ' GPos_V(0) and GPos_V(1) may cover the same span.
                                        If (GALDEREN.GHR.GPos_V(x).Xi(y) < GALDEREN.GHR.GPos_V(x).Xi(xx) And GALDEREN.GHR.GPos_V(x).Xi(xx) < GALDEREN.GHR.GPos_V(x).Xj(y)) Or (GALDEREN.GHR.GPos_V(x).Xi(y) < GALDEREN.GHR.GPos_V(x).Xj(xx) And GALDEREN.GHR.GPos_V(x).Xj(xx) < GALDEREN.GHR.GPos_V(x).Xj(y)) Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "等変分布荷重が重複して入力されています" & Chr(13) & _
                                            jk_tmp(x)
                                            If GALDEREN.khn.Sw_Sekkei = 1 Then
                                                ErMsgTitl = "【限界状態】－『疲労限界－永久荷重』"
                                            Else
                                                ErMsgTitl = "【限界状態】－『疲労破壊－永久荷重』"
                                            End If
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                    Next
                                Next
                                ' Example: within one set, [0, 5] followed by [4, 5] passes both
                                ' forward tests and fails here because 0 < 4 < 5.
                                For xx = GALDEREN.GHR.GPos_V(x).npT - 1 To 1 Step -1
                                    For y = xx - 1 To 0 Step -1
                                        If (GALDEREN.GHR.GPos_V(x).Xi(y) < GALDEREN.GHR.GPos_V(x).Xi(xx) And GALDEREN.GHR.GPos_V(x).Xi(xx) < GALDEREN.GHR.GPos_V(x).Xj(y)) Or (GALDEREN.GHR.GPos_V(x).Xi(y) < GALDEREN.GHR.GPos_V(x).Xj(xx) And GALDEREN.GHR.GPos_V(x).Xj(xx) < GALDEREN.GHR.GPos_V(x).Xj(y)) Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "等変分布荷重が重複して入力されています" & Chr(13) & _
                                            jk_tmp(x)
                                            If GALDEREN.khn.Sw_Sekkei = 1 Then
                                                ErMsgTitl = "【限界状態】－『疲労限界－永久荷重』"
                                            Else
                                                ErMsgTitl = "【限界状態】－『疲労破壊－永久荷重』"
                                            End If
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                    Next
                                Next
                                For xx = GALDEREN.GHR.GPos_V(x).npT - 1 To 1 Step -1
                                    For y = xx - 1 To 0 Step -1
                                        If GALDEREN.GHR.GPos_V(x).Xi(y) = GALDEREN.GHR.GPos_V(x).Xi(xx) And GALDEREN.GHR.GPos_V(x).Xj(xx) = GALDEREN.GHR.GPos_V(x).Xj(y) Then
                                            check = 1
                                            ErrIndex = 0
                                            ErNumber = 0
                                            ErMsgMoji = "等変分布荷重が重複して入力されています" & Chr(13) & _
                                            jk_tmp(x)
                                            If GALDEREN.khn.Sw_Sekkei = 1 Then
                                                ErMsgTitl = "【限界状態】－『疲労限界－永久荷重』"
                                            Else
                                                ErMsgTitl = "【限界状態】－『疲労破壊－永久荷重』"
                                            End If
                                            ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                            frmError.ShowDialog()
                                            GoTo ErrJp
                                        End If
                                    Next
                                Next
                                ' Point loads of both sets are bounded by 0 and by
                                ' funMarume(B_Widths). A ys equal to either bound passes.
                                For xx = 0 To GALDEREN.GHR.GPos_V(x).npS - 1
                                    If GALDEREN.GHR.GPos_V(x).ys(xx) < 0 Then
                                        check = 1
                                        ErrIndex = 0
                                        ErNumber = 0
                                        ErMsgMoji = "集中荷重の作用位置に0.000よりも小さい値が入力されています" & Chr(13) & _
                                            jk_tmp(x)
                                        If GALDEREN.khn.Sw_Sekkei = 1 Then
                                            ErMsgTitl = "【限界状態】－『疲労限界－永久荷重』"
                                        Else
                                            ErMsgTitl = "【限界状態】－『疲労破壊－永久荷重』"
                                        End If
                                        ErMsgPath = HlpPathM & "#page=" & PrePage + 5
                                        frmError.ShowDialog()
                                        GoTo ErrJp
                                    ElseIf GALDEREN.GHR.GPos_V(x).ys(xx) > Marume.funMarume(GALDEREN.khn.B_Widths, 3, MRE_SW) Then
                                        ' The over-width message uses help page 52, the same page
                                        ' as every other over-length point load.
                                        check = 1
                                        ErrIndex = 0
                                        ErNumber = 0
                                        ErMsgMoji = "集中荷重の作用位置に梁の長さよりも大きい値が入力されています" & Chr(13) & _
                                            jk_tmp(x)
                                        If GALDEREN.khn.Sw_Sekkei = 1 Then
                                            ErMsgTitl = "【限界状態】－『疲労限界－永久荷重』"
                                        Else
                                            ErMsgTitl = "【限界状態】－『疲労破壊－永久荷重』"
                                        End If
                                        ErMsgPath = HlpPathM & "#page=" & PrePage + 6
                                        frmError.ShowDialog()
                                        GoTo ErrJp
                                    End If
                                Next
                            Next
                        End If
                    End If
                End If
            End If
        End If
' Every GoTo lands here. check is 1 whenever any test has failed.
ErrJp:
        ' The function has no other exit, so this is the only place its return value is set.
        Data_Check = check
    End Function
End Module
End Namespace

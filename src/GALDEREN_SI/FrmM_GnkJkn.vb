' Binds the form's individually named labels, text boxes, picture boxes and grids into arrays,
' fills them from GALDERENData, and writes the edited values back. The values cover the partial
' safety factors, the pile foundation check and the transverse horizontal force on the
' superstructure. Set_Control_Gnk must run before the other methods, because Set_Dsp,
' SetTabData_Gnk and GetTabData_Gnk index arrays such as Lbl_gm5g, Txt_gm5g, Txt_gm7g and
' GridofHrPow that only it fills. SetTabData_Gnk and GetTabData_Gnk walk the same index layouts in
' opposite directions, so a change to one layout must be made in both.
Option Strict Off
Option Explicit On
Namespace GALDEREN_SI
Partial Public Class FrmM_GnkJkn
    Inherits System.Windows.Forms.Form

#Region "ラジオボタンCheakedChanged処理"

    ''' <summary>
    ''' Rewrites captions from the option buttons on the main form. It writes Lbl_gm5g(0) and
    ''' Lbl_gm5g(1), so Set_Control_Gnk must already have filled that array. Lbl_gm5g(1) gets the
    ''' same text in both branches, and only Lbl_gm5g(0) depends on Opt_gm00(4).
    ''' </summary>
    Private Sub Set_Dsp(ByVal MFrm As frmMain)

        If MFrm.Opt_gm00(4).Checked = True Then
            Lbl_gm5g(0).Text = "残留水圧" : Lbl_gm5g(1).Text = "動水圧"
        Else
            Lbl_gm5g(0).Text = "波力" : Lbl_gm5g(1).Text = "動水圧"
        End If

        'KuiTo  '  ----- 2014/10/05 追加 ----- START
        Tab_P053.Enabled = (MFrm.Opt_gm00(0).Checked) Or (MFrm.Opt_gm00(4).Checked) Or (MFrm.Opt_gm00(5).Checked)
        ' Both Tab_P053 and Tab_P054 are enabled only while option 0, 4 or 5 of Opt_gm00 is
        ' checked; any other choice disables both tabs.
        Tab_P054.Enabled = (MFrm.Opt_gm00(0).Checked) Or (MFrm.Opt_gm00(4).Checked) Or (MFrm.Opt_gm00(5).Checked)
        'KuiTo  ' ----- 2014/10/05 追加 ----- E N D

        If MFrm.Opt_gm0001.Checked = True Then
            ' Opt_gm0001 gives one wording set and Opt_gm0002 gives the other. If neither is
            ' checked, every caption keeps its previous text. Lbl_gm0556 and Lbl_gm0557 are not
            ' touched by either branch.
            Lbl_gm0550.Text = "終局限界" : Lbl_gm0551.Text = "使用限界" : Lbl_gm0552.Text = "疲労限界"
            Lbl_gm0553.Text = "終局限界" : Lbl_gm0554.Text = "使用限界" : Lbl_gm0555.Text = "疲労限界"

            Lbl_gm0558.Text = "使用限界" : Lbl_gm0559.Text = "疲労限界"
            Lbl_gm0560.Text = "使用限界" : Lbl_gm0561.Text = "疲労限界"
            Lbl_gm0562.Text = "終局限界" : Lbl_gm0563.Text = "使用限界" : Lbl_gm0564.Text = "疲労限界"
            Gpb_gm0505.Text = "終局限界"
            Gpb_gm0507.Text = "使用限界"
            Tab_P051.Text = "部分係数・使用限界"
            Tab_P052.Text = "疲労限界"

            'KuiTo  ' ----- 2014/10/05 追加 ----- START
            Tab_P053.Text = "疲労限界－作用力"
            Tab_P054.Text = "疲労限界－永久荷重"
            'KuiTo  ' ----- 2014/10/05 追加 ----- E N D
        ElseIf MFrm.Opt_gm0002.Checked = True Then
            ' Mirrors the branch above caption for caption, so a caption added to one branch must
            ' also be added here or it will keep stale text after a switch.
            Lbl_gm0550.Text = "断面破壊" : Lbl_gm0551.Text = " 使用性 " : Lbl_gm0552.Text = "疲労破壊"
            Lbl_gm0553.Text = "断面破壊" : Lbl_gm0554.Text = " 使用性 " : Lbl_gm0555.Text = "疲労破壊"

            Lbl_gm0558.Text = " 使用性 " : Lbl_gm0559.Text = "疲労破壊"
            Lbl_gm0560.Text = " 使用性 " : Lbl_gm0561.Text = "疲労破壊"
            Lbl_gm0562.Text = "断面破壊" : Lbl_gm0563.Text = " 使用性 " : Lbl_gm0564.Text = "疲労破壊"
            Gpb_gm0505.Text = "断面破壊"
            Gpb_gm0507.Text = "使用性"
            Tab_P051.Text = "部分係数・使用性"
            Tab_P052.Text = "疲労破壊"

            'KuiTo  ' ----- 2014/10/05 追加 ----- START
            Tab_P053.Text = "疲労破壊－作用力"
            Tab_P054.Text = "疲労破壊－永久荷重"
            'KuiTo  ' ----- 2014/10/05 追加 ----- E N D
        End If


    End Sub
#End Region

#Region "各コントロールの作成（又は、パラメーター設定）"
    ''' <summary>
    ''' Builds the control arrays with ReDim, which replaces any earlier arrays. It also attaches
    ''' drawing surfaces and sets up the grids. It has to run once before SetTabData_Gnk or
    ''' GetTabData_Gnk.
    ''' </summary>
    Public Sub Set_Control_Gnk()

        Dim k As Integer

        '********************************************************************************************************
        '   部分安全係数
        '********************************************************************************************************
        'タブ―１　-----------------------------------------------------------
        '荷重組合せ係数計算用のコントロールをセットする
        '       リスト　＆　テキスト
        ReDim Lbl_gm5g(29)
        ' Lbl_gm5g(n) holds Lbl_gm05nn for n from 0 to 29, which is 30 entries.
        Lbl_gm5g(0) = Lbl_gm0500 : Lbl_gm5g(1) = Lbl_gm0501 : Lbl_gm5g(2) = Lbl_gm0502
        Lbl_gm5g(3) = Lbl_gm0503 : Lbl_gm5g(4) = Lbl_gm0504 : Lbl_gm5g(5) = Lbl_gm0505
        Lbl_gm5g(6) = Lbl_gm0506 : Lbl_gm5g(7) = Lbl_gm0507 : Lbl_gm5g(8) = Lbl_gm0508
        Lbl_gm5g(9) = Lbl_gm0509 : Lbl_gm5g(10) = Lbl_gm0510 : Lbl_gm5g(11) = Lbl_gm0511
        Lbl_gm5g(12) = Lbl_gm0512 : Lbl_gm5g(13) = Lbl_gm0513 : Lbl_gm5g(14) = Lbl_gm0514
        Lbl_gm5g(15) = Lbl_gm0515 : Lbl_gm5g(16) = Lbl_gm0516 : Lbl_gm5g(17) = Lbl_gm0517
        Lbl_gm5g(18) = Lbl_gm0518 : Lbl_gm5g(19) = Lbl_gm0519 : Lbl_gm5g(20) = Lbl_gm0520
        Lbl_gm5g(21) = Lbl_gm0521 : Lbl_gm5g(22) = Lbl_gm0522 : Lbl_gm5g(23) = Lbl_gm0523
        Lbl_gm5g(24) = Lbl_gm0524 : Lbl_gm5g(25) = Lbl_gm0525 : Lbl_gm5g(26) = Lbl_gm0526
        Lbl_gm5g(27) = Lbl_gm0527 : Lbl_gm5g(28) = Lbl_gm0528 : Lbl_gm5g(29) = Lbl_gm0529
        ' Txt_gm5g(n) holds the box numbered 500 + n, so index 100 is Txt_gm0600. The first 64
        ' slots are 16 rows of 4 for the first factor set. The remaining 56 slots (64 to 119) are
        ' 14 rows of 4 for the second set.
        ReDim Txt_gm5g(120 - 1)
        Txt_gm5g(0) = Txt_gm0500 : Txt_gm5g(1) = Txt_gm0501 : Txt_gm5g(2) = Txt_gm0502 : Txt_gm5g(3) = Txt_gm0503 : Txt_gm5g(4) = Txt_gm0504
        Txt_gm5g(5) = Txt_gm0505 : Txt_gm5g(6) = Txt_gm0506 : Txt_gm5g(7) = Txt_gm0507 : Txt_gm5g(8) = Txt_gm0508 : Txt_gm5g(9) = Txt_gm0509
        Txt_gm5g(10) = Txt_gm0510 : Txt_gm5g(11) = Txt_gm0511 : Txt_gm5g(12) = Txt_gm0512 : Txt_gm5g(13) = Txt_gm0513 : Txt_gm5g(14) = Txt_gm0514
        Txt_gm5g(15) = Txt_gm0515 : Txt_gm5g(16) = Txt_gm0516 : Txt_gm5g(17) = Txt_gm0517 : Txt_gm5g(18) = Txt_gm0518
        Txt_gm5g(19) = Txt_gm0519 : Txt_gm5g(20) = Txt_gm0520 : Txt_gm5g(21) = Txt_gm0521 : Txt_gm5g(22) = Txt_gm0522 : Txt_gm5g(23) = Txt_gm0523
        Txt_gm5g(24) = Txt_gm0524 : Txt_gm5g(25) = Txt_gm0525 : Txt_gm5g(26) = Txt_gm0526 : Txt_gm5g(27) = Txt_gm0527 : Txt_gm5g(28) = Txt_gm0528
        Txt_gm5g(29) = Txt_gm0529 : Txt_gm5g(30) = Txt_gm0530 : Txt_gm5g(31) = Txt_gm0531 : Txt_gm5g(32) = Txt_gm0532 : Txt_gm5g(33) = Txt_gm0533
        Txt_gm5g(34) = Txt_gm0534 : Txt_gm5g(35) = Txt_gm0535 : Txt_gm5g(36) = Txt_gm0536 : Txt_gm5g(37) = Txt_gm0537 : Txt_gm5g(38) = Txt_gm0538
        Txt_gm5g(39) = Txt_gm0539 : Txt_gm5g(40) = Txt_gm0540 : Txt_gm5g(41) = Txt_gm0541 : Txt_gm5g(42) = Txt_gm0542 : Txt_gm5g(43) = Txt_gm0543
        Txt_gm5g(44) = Txt_gm0544 : Txt_gm5g(45) = Txt_gm0545 : Txt_gm5g(46) = Txt_gm0546 : Txt_gm5g(47) = Txt_gm0547 : Txt_gm5g(48) = Txt_gm0548
        Txt_gm5g(49) = Txt_gm0549 : Txt_gm5g(50) = Txt_gm0550 : Txt_gm5g(51) = Txt_gm0551 : Txt_gm5g(52) = Txt_gm0552 : Txt_gm5g(53) = Txt_gm0553
        Txt_gm5g(54) = Txt_gm0554 : Txt_gm5g(55) = Txt_gm0555 : Txt_gm5g(56) = Txt_gm0556 : Txt_gm5g(57) = Txt_gm0557 : Txt_gm5g(58) = Txt_gm0558
        Txt_gm5g(59) = Txt_gm0559 : Txt_gm5g(60) = Txt_gm0560 : Txt_gm5g(61) = Txt_gm0561 : Txt_gm5g(62) = Txt_gm0562 : Txt_gm5g(63) = Txt_gm0563
        Txt_gm5g(64) = Txt_gm0564 : Txt_gm5g(65) = Txt_gm0565 : Txt_gm5g(66) = Txt_gm0566 : Txt_gm5g(67) = Txt_gm0567 : Txt_gm5g(68) = Txt_gm0568
        Txt_gm5g(69) = Txt_gm0569 : Txt_gm5g(70) = Txt_gm0570 : Txt_gm5g(71) = Txt_gm0571 : Txt_gm5g(72) = Txt_gm0572 : Txt_gm5g(73) = Txt_gm0573
        Txt_gm5g(74) = Txt_gm0574 : Txt_gm5g(75) = Txt_gm0575 : Txt_gm5g(76) = Txt_gm0576 : Txt_gm5g(77) = Txt_gm0577 : Txt_gm5g(78) = Txt_gm0578
        Txt_gm5g(79) = Txt_gm0579 : Txt_gm5g(80) = Txt_gm0580 : Txt_gm5g(81) = Txt_gm0581 : Txt_gm5g(82) = Txt_gm0582 : Txt_gm5g(83) = Txt_gm0583
        Txt_gm5g(84) = Txt_gm0584 : Txt_gm5g(85) = Txt_gm0585 : Txt_gm5g(86) = Txt_gm0586 : Txt_gm5g(87) = Txt_gm0587 : Txt_gm5g(88) = Txt_gm0588
        Txt_gm5g(89) = Txt_gm0589 : Txt_gm5g(90) = Txt_gm0590 : Txt_gm5g(91) = Txt_gm0591 : Txt_gm5g(92) = Txt_gm0592 : Txt_gm5g(93) = Txt_gm0593
        Txt_gm5g(94) = Txt_gm0594 : Txt_gm5g(95) = Txt_gm0595 : Txt_gm5g(96) = Txt_gm0596 : Txt_gm5g(97) = Txt_gm0597 : Txt_gm5g(98) = Txt_gm0598
        Txt_gm5g(99) = Txt_gm0599 : Txt_gm5g(100) = Txt_gm0600 : Txt_gm5g(101) = Txt_gm0601 : Txt_gm5g(102) = Txt_gm0602 : Txt_gm5g(103) = Txt_gm0603
        Txt_gm5g(104) = Txt_gm0604 : Txt_gm5g(105) = Txt_gm0605 : Txt_gm5g(106) = Txt_gm0606 : Txt_gm5g(107) = Txt_gm0607 : Txt_gm5g(108) = Txt_gm0608
        Txt_gm5g(109) = Txt_gm0609 : Txt_gm5g(110) = Txt_gm0610 : Txt_gm5g(111) = Txt_gm0611 : Txt_gm5g(112) = Txt_gm0612 : Txt_gm5g(113) = Txt_gm0613
        Txt_gm5g(114) = Txt_gm0614 : Txt_gm5g(115) = Txt_gm0615 : Txt_gm5g(116) = Txt_gm0616 : Txt_gm5g(117) = Txt_gm0617 : Txt_gm5g(118) = Txt_gm0618
        Txt_gm5g(119) = Txt_gm0619
        ' The loop bound comes from Length, so the font reaches every box the ReDim allowed for.
        For k = 0 To Txt_gm5g.Length - 1
            Txt_gm5g(k).Font = moFnt
        Next

        '********************************************************************************************************
        '   杭基礎の照査
        '********************************************************************************************************
        'タブ5
        '       グラフ表示用
        ReDim Pic_gm70(1), Pic_bm70(1)
        ' Each of the two picture boxes gets a bitmap sized to its client area at this moment. The
        ' matching Graphics object is kept in Pic_bm70 for the later Draw_Kju_Data_HR calls.
        Pic_gm70(0) = Pic_gm0500 : Pic_gm70(1) = Pic_gm0501
        For k = 0 To 1
            Pic_gm70(k).Image = New Bitmap(Pic_gm70(k).ClientRectangle.Width, Pic_gm70(k).ClientRectangle.Height)
            Pic_bm70(k) = Graphics.FromImage(Pic_gm70(k).Image)
        Next

        ReDim GridofHrPow(1)
        ' Grid index 0 or 1 is passed alongside each grid, both here and in SetTabData_Gnk.
        GridofHrPow(0) = GridofHrGPow001 : GridofHrPow(1) = GridofHrGPow002

        ' Reset to -1 before the grids are built; this value is later passed to
        ' MK_GALDEREN_GPow_MIN_MAX_HR.
        HrGRow = -1
        '       グリッドのサイズと初期表示
        Call Set_Grid_Hr(GridofHrGPow000)

        ' Sets up both load grids with their own index after the main grid GridofHrGPow000.
        For k = 0 To 1
            Call Set_Grid_HrGPow(GridofHrPow(k), k)
        Next k

        '
        GroupBox24.Visible = False
        GroupBox24.Enabled = False
        ' DropDownList restricts the combo box to its listed items, so no free text can be typed.
        Cmb_gm0500.DropDownStyle = ComboBoxStyle.DropDownList

        '杭傾斜用コントロール
        ReDim GridofHrGKT(1, 1)
        ' The 2 by 2 layout matches the (set, k) pairs used in SetTabData_Gnk: the first index
        ' selects the set (0 or 1) and the second index is k.
        GridofHrGKT(0, 0) = GridofHrGKT000
        GridofHrGKT(0, 1) = GridofHrGKT001
        GridofHrGKT(1, 0) = GridofHrGKT002
        GridofHrGKT(1, 1) = GridofHrGKT003
        ' All four grids get identical setup arguments, the value 1 and the shared status label.
        Call Set_Grid_KuiTo(GridofHrGKT(0, 0), 1, ToolStripStatusLabel1)
        Call Set_Grid_KuiTo(GridofHrGKT(0, 1), 1, ToolStripStatusLabel1)
        Call Set_Grid_KuiTo(GridofHrGKT(1, 0), 1, ToolStripStatusLabel1)
        Call Set_Grid_KuiTo(GridofHrGKT(1, 1), 1, ToolStripStatusLabel1)

        ' Each label lines up with the grid at the same position in GridofHrGKT and is passed with
        ' it to Set_Grid_HrgKT_Data.
        ReDim Lbl_gm80(1, 1)
        Lbl_gm80(0, 0) = Lbl_gm0810
        Lbl_gm80(0, 1) = Lbl_gm0811
        Lbl_gm80(1, 0) = Lbl_gm0812
        Lbl_gm80(1, 1) = Lbl_gm0813

        ' Twenty-four boxes: 0 to 11 hold GanmaB (3 rows of 4), 12 to 17 hold GanmaM (2 rows of
        ' 3), and 18 to 23 hold GanmaI (6 values).
        ReDim Txt_gm7g(24 - 1)
        Txt_gm7g(0) = Txt_gm0700 : Txt_gm7g(1) = Txt_gm0701 : Txt_gm7g(2) = Txt_gm0702 : Txt_gm7g(3) = Txt_gm0703
        Txt_gm7g(4) = Txt_gm0704 : Txt_gm7g(5) = Txt_gm0705 : Txt_gm7g(6) = Txt_gm0706 : Txt_gm7g(7) = Txt_gm0707
        Txt_gm7g(8) = Txt_gm0708 : Txt_gm7g(9) = Txt_gm0709 : Txt_gm7g(10) = Txt_gm0710 : Txt_gm7g(11) = Txt_gm0711
        Txt_gm7g(12) = Txt_gm0712 : Txt_gm7g(13) = Txt_gm0713 : Txt_gm7g(14) = Txt_gm0714 : Txt_gm7g(15) = Txt_gm0715
        Txt_gm7g(16) = Txt_gm0716 : Txt_gm7g(17) = Txt_gm0717 : Txt_gm7g(18) = Txt_gm0718 : Txt_gm7g(19) = Txt_gm0719
        Txt_gm7g(20) = Txt_gm0720 : Txt_gm7g(21) = Txt_gm0721 : Txt_gm7g(22) = Txt_gm0722 : Txt_gm7g(23) = Txt_gm0723
        For k = 0 To Txt_gm7g.Length - 1
            Txt_gm7g(k).Font = moFnt
        Next

        '
        Pic_gm60 = Pic_gm0600

        ' Same bitmap-and-Graphics pairing as for Pic_gm70, here for the single transverse force
        ' picture.
        Pic_gm60.Image = New Bitmap(Pic_gm60.ClientRectangle.Width, Pic_gm60.ClientRectangle.Height)
        Pic_bm60 = Graphics.FromImage(Pic_gm60.Image)
        '
        ReDim GridofHrVPw(1)
        GridofHrVPw(0) = GridofGPow600
        GridofHrVPw(1) = GridofGPow601
        '       グリッドのサイズと初期表示
        Call Set_Grid_GPow(GridofGPow600, 0, 1, ToolStripStatusLabel1)
        Call Set_Grid_GPow(GridofGPow601, 1, 1, ToolStripStatusLabel1)

        '   その他のテキスト
        Txt_gm0750.Font = moFnt
        Txt_gm0751.Font = moFnt
        Txt_gm0752.Font = moFnt
        Txt_gm0753.Font = moFnt
        Txt_gm0754.Font = moFnt
        Txt_gm0755.Font = moFnt
        Txt_gm0756.Font = moFnt
        Txt_gm0800.Font = moFnt

        '2020/06/22 追加
        Call Set_Cmb_HrG_List(Cmb_gm0510)
    End Sub

#End Region

#Region "主桁・横桁タブが生成された際のデータの表示"
    ''' <summary>
    ''' Copies GALDERENData into the controls and redraws the load diagrams. Set_Dsp runs first so
    ''' the captions match the main form's options before any values appear.
    ''' </summary>
    Sub SetTabData_Gnk(ByVal MFrm As frmMain)


        Dim i As Integer, k As Integer
        Dim KK_set As Integer, KK_set2 As Integer

        Call Set_Dsp(MFrm)

        '********************************************************************************************************
        '   部分安全係数
        '********************************************************************************************************
        'タブ－１　-----------------------------------------------------------
        '   テキスト
        KK_set = 0 : KK_set2 = 0
        ' A box index is i * 4 + k + KK_set2. For example, i = 3 and k = 2 in the first set gives
        ' box 14, and the last cell of the second set (i = 13, k = 3) gives 64 + 55 = 119.
        For i = 0 To 16 - 1
            For k = 0 To 3
                ' Values are shown rounded to two decimals, and GetTabData_Gnk reads the displayed
                ' text back. A stored value such as 1.125 therefore returns as the rounded text
                ' value after a round trip.
                Txt_gm5g(i * 4 + k + KK_set2).Text = Format(GALDERENData.Gnk.GanmaF(KK_set, i, k), "0.00")
            Next
        Next
        KK_set = 1 : KK_set2 = 64
        For i = 0 To 14 - 1
            For k = 0 To 3
                Txt_gm5g(i * 4 + k + KK_set2).Text = Format(GALDERENData.Gnk.GanmaF(KK_set, i, k), "0.00")
            Next
        Next
        '
        KK_set2 = 0 : KK_set = 0
        For i = 0 To 2
            For k = 0 To 3
                ' GanmaB rows 0 to 2 fill boxes 0 to 11.
                Txt_gm7g(i * 4 + k + KK_set2).Text = Format(GALDERENData.Gnk.GanmaB(i, k), "0.00")
            Next
        Next

        '   テキスト
        KK_set2 = 12 : KK_set = 0
        For i = 0 To 1
            For k = 0 To 2
                ' Rows here are 3 wide, so i = 1 and k = 2 gives 3 + 2 + 12 = 17, the last GanmaM
                ' box.
                Txt_gm7g(i * 3 + k + KK_set2).Text = Format(GALDERENData.Gnk.GanmaM(i, k), "0.00")
            Next
        Next
        '   テキスト
        KK_set2 = 18 : KK_set = 0
        For i = 0 To 5
            ' GanmaI(0..5) fills boxes 18 to 23, the last six boxes of Txt_gm7g.
            Txt_gm7g(i + KK_set2).Text = Format(GALDERENData.Gnk.GanmaI(i), "0.00")
        Next

        ' Only 0 selects Opt_gm0500, and any other stored value selects Opt_gm0501. GetTabData_Gnk
        ' writes back only 0 or 1.
        If GALDERENData.Gnk.sw_wlim = 0 Then
            Opt_gm0500.Checked = True
        Else
            Opt_gm0501.Checked = True
        End If
        ' wlim row 0 goes to boxes 750 and 751, and row 1 goes to boxes 755 and 756.
        ' GetTabData_Gnk reads them back with the same mapping.
        Txt_gm0750.Text = Format(GALDERENData.Gnk.wlim(0, 0), "0.0000")
        Txt_gm0751.Text = Format(GALDERENData.Gnk.wlim(0, 1), "0.0000")
        Txt_gm0755.Text = Format(GALDERENData.Gnk.wlim(1, 0), "0.0000")
        Txt_gm0756.Text = Format(GALDERENData.Gnk.wlim(1, 1), "0.0000")
        Txt_gm0752.Text = Format(GALDERENData.Gnk.Tk_Oryk_a, "0.0")
        Txt_gm0753.Text = Format(GALDERENData.Gnk.m_dk2, "0.00")
        Txt_gm0754.Text = Format(GALDERENData.Gnk.EpFAs, "0.0000000")

        ' Any nonzero sw_KBR_mx checks the box.
        If GALDERENData.Gnk.sw_KBR_mx = 0 Then
            Chk_gm0500.Checked = False
        Else
            Chk_gm0500.Checked = True
        End If

        '********************************************************************************************************
        '   杭基礎の照査
        '********************************************************************************************************
        'タブ5
        ' 荷重の範囲
        Lbl_gm0600.Text = "0.000 m ～ " & Format(GALDERENData.khn.Jobu_Up_z - GALDERENData.khn.K_TopPos, "#0.000") & " mの範囲内で設定して下さい"
        '       その他のテキスト
        Txt_gm0800.Text = Format(GALDERENData.GHR.Hkd, "##0.000")

        'グリッドのサイズと初期表示_____________________________________________________________________
        Call Set_Grid_Hr_Data(GridofHrGPow000)
        ' The grid contents are loaded before drawing, because the drawing calls below read from
        ' these grids.
        For i = 0 To 1
            Call Set_Grid_HrGPow_Data(GridofHrPow(i), i)
        Next i

        '描画
        '
        For i = 0 To 1
            ' The scale length is the absolute difference of the two heights. For example,
            ' Jobu_Up_z = 3.5 and K_TopPos = 5.0 give 1.5.
            Call Draw_Kju_Scl_HR(Pic_gm70(i), Math.Abs(GALDERENData.khn.Jobu_Up_z - GALDERENData.khn.K_TopPos), i)
            ' Both grids are passed on every pass, together with HrGRow, which Set_Control_Gnk
            ' reset to -1.
            Call MK_GALDEREN_GPow_MIN_MAX_HR(i, HrGRow, GridofHrPow(0), GridofHrPow(1))
        Next

        For i = 0 To 1
            ' Data is drawn after every scale and min/max pass has finished, with each picture
            ' paired with its own grid and Graphics object.
            Call Draw_Kju_Data_HR(Pic_gm70(i), Pic_bm70(i), Math.Abs(GALDERENData.khn.Jobu_Up_z - GALDERENData.khn.K_TopPos), GALDERENData.khn.B_Widths, 1, GridofHrPow(i), 0, -1)
        Next

        'チェックされた杭本数　2020/06/01
        ChkHrnp = GALDERENData.GHR.np



        ' KK_set is reused here to hold the result of Set_Cmb_HrGKT_List, which is then passed
        ' unchanged to all four grid fills.
        KK_set = Set_Cmb_HrGKT_List(GridofHrGPow000, Cmb_gm0500, Pnl_gm0500)

        For k = 0 To 1
            ' The fourth argument is the grid set (0 or 1) and k picks the grid within the set,
            ' matching the GridofHrGKT(set, k) layout.
            Call Set_Grid_HrgKT_Data(GridofHrGKT(0, k), Lbl_gm80(0, k), k, CmbN50b, 0, KK_set)
            Call Set_Grid_HrgKT_Data(GridofHrGKT(1, k), Lbl_gm80(1, k), k, CmbN50b, 1, KK_set)
        Next k

        '********************************************************************************************************
        '   橋軸直角方向の水平力による上部工
        '********************************************************************************************************
        ' 荷重の範囲
        Lbl_gm0610.Text = "0.000 m ～ " & Format(GALDERENData.khn.B_Widths, "#0.000") & " mの範囲内で設定して下さい"
        '   表示方向
        For k = 0 To 1
            ' Each grid is filled with its index and the same CmbN60b argument.
            Call Set_Grid_HrVPw_Data(GridofHrVPw(k), k, CmbN60b)
        Next

        ' The same order as for the pile pictures: scale first, then min/max, then data, with
        ' B_Widths as the scale length.
        Call Draw_Kju_Scl(Pic_gm60, GALDERENData.khn.B_Widths, 0)

        Call MK_GALDEREN_GPow_MIN_MAX(0, 0, 0, GridofHrVPw(0), GridofHrVPw(1))

        Call Draw_Kju_Data(Pic_gm60, Pic_bm60, GALDERENData.khn.B_Widths, 0.0, 0, GridofHrVPw(0), GridofHrVPw(1), Cmb_gm0510, 0, -1, -1, -1)


    End Sub
#End Region

#Region "主桁・横桁タブでのデータ取得"
    ''' <summary>
    ''' The reverse of SetTabData_Gnk. Each text is parsed with Val, which reads the leading number
    ''' and yields 0 when the text has none, so an empty or non-numeric box stores 0. The grids are
    ''' not read here.
    ''' </summary>
    Sub GetTabData_Gnk()

        Dim i As Integer, k As Integer
        Dim KK_set As Integer, KK_set2 As Integer

        '********************************************************************************************************
        '   部分安全係数
        '********************************************************************************************************
        'タブ－１　-----------------------------------------------------------
        '   テキスト
        KK_set = 0 : KK_set2 = 0
        ' Must use the same index layout as SetTabData_Gnk, so box 64 still maps to the second
        ' set, row 0, column 0.
        For i = 0 To 16 - 1
            For k = 0 To 3
                GALDERENData.Gnk.GanmaF(KK_set, i, k) = Val(Txt_gm5g(i * 4 + k + KK_set2).Text)
            Next
        Next
        KK_set = 1 : KK_set2 = 64
        For i = 0 To 14 - 1
            For k = 0 To 3
                GALDERENData.Gnk.GanmaF(KK_set, i, k) = Val(Txt_gm5g(i * 4 + k + KK_set2).Text)
            Next
        Next

        KK_set2 = 0 : KK_set = 0
        For i = 0 To 2
            For k = 0 To 3
                GALDERENData.Gnk.GanmaB(i, k) = Val(Txt_gm7g(i * 4 + k + KK_set2).Text)
            Next
        Next

        '   テキスト
        KK_set2 = 12 : KK_set = 0
        For i = 0 To 1
            For k = 0 To 2
                GALDERENData.Gnk.GanmaM(i, k) = Val(Txt_gm7g(i * 3 + k + KK_set2).Text)
            Next
        Next
        '   テキスト
        KK_set2 = 18 : KK_set = 0
        For i = 0 To 5
            GALDERENData.Gnk.GanmaI(i) = Val(Txt_gm7g(i + KK_set2).Text)
        Next

        ' Only two states are stored: 0 for Opt_gm0500 and 1 otherwise.
        If Opt_gm0500.Checked = True Then
            GALDERENData.Gnk.sw_wlim = 0
        Else
            GALDERENData.Gnk.sw_wlim = 1
        End If
        ' Uses the same box-to-wlim mapping as SetTabData_Gnk: 750 and 751 for row 0, 755 and 756
        ' for row 1.
        GALDERENData.Gnk.wlim(0, 0) = Val(Txt_gm0750.Text)
        GALDERENData.Gnk.wlim(0, 1) = Val(Txt_gm0751.Text)
        GALDERENData.Gnk.wlim(1, 0) = Val(Txt_gm0755.Text)
        GALDERENData.Gnk.wlim(1, 1) = Val(Txt_gm0756.Text)
        GALDERENData.Gnk.Tk_Oryk_a = Val(Txt_gm0752.Text)
        GALDERENData.Gnk.m_dk2 = Val(Txt_gm0753.Text)
        GALDERENData.Gnk.EpFAs = Val(Txt_gm0754.Text)

        ' Stores 0 or 1 only, whatever nonzero value was loaded.
        If Chk_gm0500.Checked = False Then
            GALDERENData.Gnk.sw_KBR_mx = 0
        Else
            GALDERENData.Gnk.sw_KBR_mx = 1
        End If

        '********************************************************************************************************
        '   杭基礎の照査
        '********************************************************************************************************
        'タブ5
        '       その他のテキスト
        GALDERENData.GHR.Hkd = Val(Txt_gm0800.Text)


        ' Hkd is stored before this call, so the call sees the value just entered.
        Call Cpy_ChkGHR_Data(GALDERENData)

    End Sub
#End Region

End Class
End Namespace

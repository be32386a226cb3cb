Namespace GALDEREN_SI
Partial Public Class FrmM_GnkJkn
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Builds Tab_C005 and its five pages. frmMain moves Tab_C005 onto the main window, so every
    ''' control below hangs under one of its pages. Each page is laid out in rows of 26 pixels:
    ''' a caption label on the left and the input boxes in columns 70 pixels apart.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim k As Integer
        Dim T5(119) As TextBox, L5(29) As Label, T7(23) As TextBox

        ' Names a control, places it on Holder at (x, y) with size (w, h), and sets its text
        ' when s is not Nothing.
        Dim Put As Action(Of Control, String, Control, Integer, Integer, Integer, Integer, String) =
            Sub(Ctl, CtlName, Holder, x, y, w, h, s)
                Ctl.Name = CtlName
                Ctl.Location = New Point(x, y)
                Ctl.Size = New Size(w, h)
                If s IsNot Nothing Then Ctl.Text = s
                Holder.Controls.Add(Ctl)
            End Sub

        Me.Tab_C005 = New System.Windows.Forms.TabControl()
        Me.Tab_P050 = New System.Windows.Forms.TabPage() : Me.Tab_P051 = New System.Windows.Forms.TabPage()
        Me.Tab_P052 = New System.Windows.Forms.TabPage() : Me.Tab_P053 = New System.Windows.Forms.TabPage()
        Me.Tab_P054 = New System.Windows.Forms.TabPage()
        Me.Tab_C005.SuspendLayout()
        Me.SuspendLayout()

        '
        'Tab_C005
        '
        Me.Tab_C005.Controls.Add(Me.Tab_P050)
        Me.Tab_C005.Controls.Add(Me.Tab_P051)
        Me.Tab_C005.Controls.Add(Me.Tab_P052)
        Me.Tab_C005.Controls.Add(Me.Tab_P053)
        Me.Tab_C005.Controls.Add(Me.Tab_P054)
        Me.Tab_C005.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C005.Location = New System.Drawing.Point(0, 0)
        Me.Tab_C005.Name = "Tab_C005"
        Me.Tab_C005.SelectedIndex = 0
        Me.Tab_C005.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C005.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_P050.Name = "Tab_P050" : Me.Tab_P050.Text = "荷重係数"
        Me.Tab_P051.Name = "Tab_P051" : Me.Tab_P051.Text = "部分係数・使用限界"
        Me.Tab_P052.Name = "Tab_P052" : Me.Tab_P052.Text = "疲労限界"
        Me.Tab_P053.Name = "Tab_P053" : Me.Tab_P053.Text = "疲労限界－作用力"
        Me.Tab_P054.Name = "Tab_P054" : Me.Tab_P054.Text = "疲労限界－永久荷重"
        For Each Pg As TabPage In Me.Tab_C005.TabPages
            Pg.Size = New System.Drawing.Size(936, 534)
            Pg.UseVisualStyleBackColor = True
        Next

        '
        'Tab_P050 荷重係数 γf: GanmaF(0, 16 rows, 4 columns) in Gpb_gm0501, GanmaF(1, 14 rows, 4
        'columns) in Gpb_gm0502. Row label n (Lbl_gm0500 + n) goes with boxes Txt_gm0500 + 4n to +4n+3.
        '
        Me.Btn_Hlp500 = New System.Windows.Forms.Button()
        Me.Gpb_gm0500 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0501 = New System.Windows.Forms.GroupBox() : Me.Gpb_gm0502 = New System.Windows.Forms.GroupBox()
        Me.Panel16 = New System.Windows.Forms.Panel() : Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0550 = New System.Windows.Forms.Label() : Me.Lbl_gm0551 = New System.Windows.Forms.Label() : Me.Lbl_gm0552 = New System.Windows.Forms.Label()
        Me.Lbl_gm0553 = New System.Windows.Forms.Label() : Me.Lbl_gm0554 = New System.Windows.Forms.Label() : Me.Lbl_gm0555 = New System.Windows.Forms.Label()
        Put(Me.Btn_Hlp500, "Btn_Hlp500", Me.Tab_P050, 846, 4, 80, 26, "ヘルプ")
        Put(Me.Gpb_gm0500, "Gpb_gm0500", Me.Tab_P050, 4, 34, 928, 494, "荷重係数 γf")
        Put(Me.Gpb_gm0501, "Gpb_gm0501", Me.Gpb_gm0500, 6, 20, 456, 466, "水平方向")
        Put(Me.Gpb_gm0502, "Gpb_gm0502", Me.Gpb_gm0500, 466, 20, 456, 466, "鉛直方向")
        ' Column heads: the first spans the two ultimate-state columns 0 and 1.
        Put(Me.Panel16, "Panel16", Me.Gpb_gm0501, 170, 16, 274, 26, Nothing)
        Put(Me.Lbl_gm0550, "Lbl_gm0550", Me.Panel16, 0, 2, 134, 22, "終局限界")
        Put(Me.Lbl_gm0551, "Lbl_gm0551", Me.Panel16, 140, 2, 64, 22, "使用限界")
        Put(Me.Lbl_gm0552, "Lbl_gm0552", Me.Panel16, 210, 2, 64, 22, "疲労限界")
        Put(Me.Panel17, "Panel17", Me.Gpb_gm0502, 170, 16, 274, 26, Nothing)
        Put(Me.Lbl_gm0553, "Lbl_gm0553", Me.Panel17, 0, 2, 134, 22, "終局限界")
        Put(Me.Lbl_gm0554, "Lbl_gm0554", Me.Panel17, 140, 2, 64, 22, "使用限界")
        Put(Me.Lbl_gm0555, "Lbl_gm0555", Me.Panel17, 210, 2, 64, 22, "疲労限界")
        For Each Lb As Label In New Label() {Me.Lbl_gm0550, Me.Lbl_gm0551, Me.Lbl_gm0552, Me.Lbl_gm0553, Me.Lbl_gm0554, Me.Lbl_gm0555}
            Lb.TextAlign = ContentAlignment.MiddleCenter
        Next
        ' Row captions follow the load rows of the combination screens (frmM_KMSkju_H/_V); Data_Check
        ' quotes them in its messages.
        Dim RowNm() As String = {"波力", "動水圧", "タイ材反力(永続)", "タイ材反力(地震)", "地震力", "土圧(永続)", "土圧(地震)", "接岸力・牽引力",
            "その他外力 No.01", "その他外力 No.02", "その他外力 No.03", "その他外力 No.04", "作用力 No.01", "作用力 No.02", "作用力 No.03", "作用力 No.04",
            "自重・浮力", "上載荷重(永続)", "上載荷重(地震)", "揚圧力", "土圧(永続)", "土圧(地震)",
            "その他外力 No.01", "その他外力 No.02", "その他外力 No.03", "その他外力 No.04", "作用力 No.01", "作用力 No.02", "作用力 No.03", "作用力 No.04"}
        Dim Gpb As GroupBox, r As Integer
        For k = 0 To 29
            If k < 16 Then Gpb = Me.Gpb_gm0501 : r = k Else Gpb = Me.Gpb_gm0502 : r = k - 16
            L5(k) = New System.Windows.Forms.Label()
            Put(L5(k), "Lbl_gm" & Format(500 + k, "0000"), Gpb, 8, 46 + r * 26, 158, 22, RowNm(k))
            L5(k).TextAlign = ContentAlignment.MiddleLeft
            For c As Integer = 0 To 3
                T5(k * 4 + c) = New System.Windows.Forms.TextBox()
                Put(T5(k * 4 + c), "Txt_gm" & Format(500 + k * 4 + c, "0000"), Gpb, 170 + c * 70, 46 + r * 26, 64, 22, Nothing)
                T5(k * 4 + c).TextAlign = HorizontalAlignment.Right
            Next
        Next
        ' Each field takes its box or label from the arrays built above.
        Me.Txt_gm0500 = T5(0) : Me.Txt_gm0501 = T5(1) : Me.Txt_gm0502 = T5(2) : Me.Txt_gm0503 = T5(3) : Me.Txt_gm0504 = T5(4)
        Me.Txt_gm0505 = T5(5) : Me.Txt_gm0506 = T5(6) : Me.Txt_gm0507 = T5(7) : Me.Txt_gm0508 = T5(8) : Me.Txt_gm0509 = T5(9)
        Me.Txt_gm0510 = T5(10) : Me.Txt_gm0511 = T5(11) : Me.Txt_gm0512 = T5(12) : Me.Txt_gm0513 = T5(13) : Me.Txt_gm0514 = T5(14)
        Me.Txt_gm0515 = T5(15) : Me.Txt_gm0516 = T5(16) : Me.Txt_gm0517 = T5(17) : Me.Txt_gm0518 = T5(18) : Me.Txt_gm0519 = T5(19)
        Me.Txt_gm0520 = T5(20) : Me.Txt_gm0521 = T5(21) : Me.Txt_gm0522 = T5(22) : Me.Txt_gm0523 = T5(23) : Me.Txt_gm0524 = T5(24)
        Me.Txt_gm0525 = T5(25) : Me.Txt_gm0526 = T5(26) : Me.Txt_gm0527 = T5(27) : Me.Txt_gm0528 = T5(28) : Me.Txt_gm0529 = T5(29)
        Me.Txt_gm0530 = T5(30) : Me.Txt_gm0531 = T5(31) : Me.Txt_gm0532 = T5(32) : Me.Txt_gm0533 = T5(33) : Me.Txt_gm0534 = T5(34)
        Me.Txt_gm0535 = T5(35) : Me.Txt_gm0536 = T5(36) : Me.Txt_gm0537 = T5(37) : Me.Txt_gm0538 = T5(38) : Me.Txt_gm0539 = T5(39)
        Me.Txt_gm0540 = T5(40) : Me.Txt_gm0541 = T5(41) : Me.Txt_gm0542 = T5(42) : Me.Txt_gm0543 = T5(43) : Me.Txt_gm0544 = T5(44)
        Me.Txt_gm0545 = T5(45) : Me.Txt_gm0546 = T5(46) : Me.Txt_gm0547 = T5(47) : Me.Txt_gm0548 = T5(48) : Me.Txt_gm0549 = T5(49)
        Me.Txt_gm0550 = T5(50) : Me.Txt_gm0551 = T5(51) : Me.Txt_gm0552 = T5(52) : Me.Txt_gm0553 = T5(53) : Me.Txt_gm0554 = T5(54)
        Me.Txt_gm0555 = T5(55) : Me.Txt_gm0556 = T5(56) : Me.Txt_gm0557 = T5(57) : Me.Txt_gm0558 = T5(58) : Me.Txt_gm0559 = T5(59)
        Me.Txt_gm0560 = T5(60) : Me.Txt_gm0561 = T5(61) : Me.Txt_gm0562 = T5(62) : Me.Txt_gm0563 = T5(63) : Me.Txt_gm0564 = T5(64)
        Me.Txt_gm0565 = T5(65) : Me.Txt_gm0566 = T5(66) : Me.Txt_gm0567 = T5(67) : Me.Txt_gm0568 = T5(68) : Me.Txt_gm0569 = T5(69)
        Me.Txt_gm0570 = T5(70) : Me.Txt_gm0571 = T5(71) : Me.Txt_gm0572 = T5(72) : Me.Txt_gm0573 = T5(73) : Me.Txt_gm0574 = T5(74)
        Me.Txt_gm0575 = T5(75) : Me.Txt_gm0576 = T5(76) : Me.Txt_gm0577 = T5(77) : Me.Txt_gm0578 = T5(78) : Me.Txt_gm0579 = T5(79)
        Me.Txt_gm0580 = T5(80) : Me.Txt_gm0581 = T5(81) : Me.Txt_gm0582 = T5(82) : Me.Txt_gm0583 = T5(83) : Me.Txt_gm0584 = T5(84)
        Me.Txt_gm0585 = T5(85) : Me.Txt_gm0586 = T5(86) : Me.Txt_gm0587 = T5(87) : Me.Txt_gm0588 = T5(88) : Me.Txt_gm0589 = T5(89)
        Me.Txt_gm0590 = T5(90) : Me.Txt_gm0591 = T5(91) : Me.Txt_gm0592 = T5(92) : Me.Txt_gm0593 = T5(93) : Me.Txt_gm0594 = T5(94)
        Me.Txt_gm0595 = T5(95) : Me.Txt_gm0596 = T5(96) : Me.Txt_gm0597 = T5(97) : Me.Txt_gm0598 = T5(98) : Me.Txt_gm0599 = T5(99)
        Me.Txt_gm0600 = T5(100) : Me.Txt_gm0601 = T5(101) : Me.Txt_gm0602 = T5(102) : Me.Txt_gm0603 = T5(103) : Me.Txt_gm0604 = T5(104)
        Me.Txt_gm0605 = T5(105) : Me.Txt_gm0606 = T5(106) : Me.Txt_gm0607 = T5(107) : Me.Txt_gm0608 = T5(108) : Me.Txt_gm0609 = T5(109)
        Me.Txt_gm0610 = T5(110) : Me.Txt_gm0611 = T5(111) : Me.Txt_gm0612 = T5(112) : Me.Txt_gm0613 = T5(113) : Me.Txt_gm0614 = T5(114)
        Me.Txt_gm0615 = T5(115) : Me.Txt_gm0616 = T5(116) : Me.Txt_gm0617 = T5(117) : Me.Txt_gm0618 = T5(118) : Me.Txt_gm0619 = T5(119)
        Me.Lbl_gm0500 = L5(0) : Me.Lbl_gm0501 = L5(1) : Me.Lbl_gm0502 = L5(2) : Me.Lbl_gm0503 = L5(3) : Me.Lbl_gm0504 = L5(4)
        Me.Lbl_gm0505 = L5(5) : Me.Lbl_gm0506 = L5(6) : Me.Lbl_gm0507 = L5(7) : Me.Lbl_gm0508 = L5(8) : Me.Lbl_gm0509 = L5(9)
        Me.Lbl_gm0510 = L5(10) : Me.Lbl_gm0511 = L5(11) : Me.Lbl_gm0512 = L5(12) : Me.Lbl_gm0513 = L5(13) : Me.Lbl_gm0514 = L5(14)
        Me.Lbl_gm0515 = L5(15) : Me.Lbl_gm0516 = L5(16) : Me.Lbl_gm0517 = L5(17) : Me.Lbl_gm0518 = L5(18) : Me.Lbl_gm0519 = L5(19)
        Me.Lbl_gm0520 = L5(20) : Me.Lbl_gm0521 = L5(21) : Me.Lbl_gm0522 = L5(22) : Me.Lbl_gm0523 = L5(23) : Me.Lbl_gm0524 = L5(24)
        Me.Lbl_gm0525 = L5(25) : Me.Lbl_gm0526 = L5(26) : Me.Lbl_gm0527 = L5(27) : Me.Lbl_gm0528 = L5(28) : Me.Lbl_gm0529 = L5(29)

        '
        'Tab_P051 部分係数・使用限界: GanmaB (Txt_gm0700-0711), GanmaM (0712-0717), GanmaI (0718-0723),
        'crack-width limits wlim (Txt_gm0750, 0751, 0755, 0756) and the other serviceability values.
        '
        Me.Btn_Hlp501 = New System.Windows.Forms.Button()
        Me.Gpb_gm0503 = New System.Windows.Forms.GroupBox() : Me.Gpb_gm0504 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0505 = New System.Windows.Forms.GroupBox() : Me.Gpb_gm0506 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0507 = New System.Windows.Forms.GroupBox()
        Me.GroupBox46 = New System.Windows.Forms.GroupBox() : Me.GroupBox47 = New System.Windows.Forms.GroupBox()
        Put(Me.Btn_Hlp501, "Btn_Hlp501", Me.Tab_P051, 846, 4, 80, 26, "ヘルプ")
        Put(Me.Gpb_gm0503, "Gpb_gm0503", Me.Tab_P051, 4, 34, 460, 126, "部材係数 γb")
        Put(Me.Gpb_gm0506, "Gpb_gm0506", Me.Tab_P051, 4, 166, 460, 100, "材料係数 γm")
        Put(Me.Gpb_gm0504, "Gpb_gm0504", Me.Tab_P051, 4, 272, 460, 212, "構造物係数 γi")
        Put(Me.Gpb_gm0505, "Gpb_gm0505", Me.Gpb_gm0504, 8, 20, 244, 130, "終局限界")
        Put(Me.Gpb_gm0507, "Gpb_gm0507", Me.Tab_P051, 472, 34, 458, 300, "使用限界")
        Put(Me.GroupBox46, "GroupBox46", Me.Gpb_gm0507, 8, 20, 442, 134, "ひび割れ幅の限界値の係数")
        Put(Me.GroupBox47, "GroupBox47", Me.Gpb_gm0507, 8, 160, 442, 132, "ひび割れ幅の算定")

        ' 部材係数 γb: rows 曲げ / せん断 Vcd / せん断 Vsd, columns 永続 / 地震 / 使用 / 疲労
        Me.Lbl_gm0556 = New System.Windows.Forms.Label() : Me.Lbl_gm0557 = New System.Windows.Forms.Label()
        Me.Lbl_gm0558 = New System.Windows.Forms.Label() : Me.Lbl_gm0559 = New System.Windows.Forms.Label()
        Me.Label292 = New System.Windows.Forms.Label() : Me.Label293 = New System.Windows.Forms.Label() : Me.Label294 = New System.Windows.Forms.Label()
        Put(Me.Lbl_gm0556, "Lbl_gm0556", Me.Gpb_gm0503, 176, 18, 64, 22, "永続")
        Put(Me.Lbl_gm0557, "Lbl_gm0557", Me.Gpb_gm0503, 246, 18, 64, 22, "地震")
        Put(Me.Lbl_gm0558, "Lbl_gm0558", Me.Gpb_gm0503, 316, 18, 64, 22, "使用限界")
        Put(Me.Lbl_gm0559, "Lbl_gm0559", Me.Gpb_gm0503, 386, 18, 64, 22, "疲労限界")
        Put(Me.Label292, "Label292", Me.Gpb_gm0503, 8, 44, 164, 22, "曲げ")
        Put(Me.Label293, "Label293", Me.Gpb_gm0503, 8, 70, 164, 22, "せん断 Vcd")
        Put(Me.Label294, "Label294", Me.Gpb_gm0503, 8, 96, 164, 22, "せん断 Vsd")

        ' 材料係数 γm: rows コンクリート / 鉄筋, columns 終局 / 使用 / 疲労
        Me.Lbl_gm0562 = New System.Windows.Forms.Label() : Me.Lbl_gm0563 = New System.Windows.Forms.Label() : Me.Lbl_gm0564 = New System.Windows.Forms.Label()
        Me.Label303 = New System.Windows.Forms.Label() : Me.Label304 = New System.Windows.Forms.Label()
        Put(Me.Lbl_gm0562, "Lbl_gm0562", Me.Gpb_gm0506, 176, 18, 64, 22, "終局限界")
        Put(Me.Lbl_gm0563, "Lbl_gm0563", Me.Gpb_gm0506, 246, 18, 64, 22, "使用限界")
        Put(Me.Lbl_gm0564, "Lbl_gm0564", Me.Gpb_gm0506, 316, 18, 64, 22, "疲労限界")
        Put(Me.Label303, "Label303", Me.Gpb_gm0506, 8, 44, 164, 22, "コンクリート γc")
        Put(Me.Label304, "Label304", Me.Gpb_gm0506, 8, 70, 164, 22, "鉄筋 γs")
        For Each Lb As Label In New Label() {Me.Lbl_gm0556, Me.Lbl_gm0557, Me.Lbl_gm0558, Me.Lbl_gm0559, Me.Lbl_gm0562, Me.Lbl_gm0563, Me.Lbl_gm0564}
            Lb.TextAlign = ContentAlignment.MiddleCenter
        Next

        ' 構造物係数 γi: GanmaI(0-3) for the ultimate cases in Gpb_gm0505, (4) and (5) below it
        Me.Label300 = New System.Windows.Forms.Label() : Me.Label301 = New System.Windows.Forms.Label()
        Me.Label302 = New System.Windows.Forms.Label() : Me.Label308 = New System.Windows.Forms.Label()
        Me.Lbl_gm0560 = New System.Windows.Forms.Label() : Me.Lbl_gm0561 = New System.Windows.Forms.Label()
        Put(Me.Label300, "Label300", Me.Gpb_gm0505, 8, 22, 150, 22, "永続")
        Put(Me.Label301, "Label301", Me.Gpb_gm0505, 8, 48, 150, 22, "地震")
        Put(Me.Label302, "Label302", Me.Gpb_gm0505, 8, 74, 150, 22, "牽引")
        Put(Me.Label308, "Label308", Me.Gpb_gm0505, 8, 100, 150, 22, "接岸")
        Put(Me.Lbl_gm0560, "Lbl_gm0560", Me.Gpb_gm0504, 16, 156, 150, 22, "使用限界")
        Put(Me.Lbl_gm0561, "Lbl_gm0561", Me.Gpb_gm0504, 16, 182, 150, 22, "疲労限界")

        For k = 0 To 23
            T7(k) = New System.Windows.Forms.TextBox()
            Dim Nm As String = "Txt_gm" & Format(700 + k, "0000")
            Select Case k
                Case Is < 12 : Put(T7(k), Nm, Me.Gpb_gm0503, 176 + (k Mod 4) * 70, 44 + (k \ 4) * 26, 64, 22, Nothing)
                Case Is < 18 : Put(T7(k), Nm, Me.Gpb_gm0506, 176 + ((k - 12) Mod 3) * 70, 44 + ((k - 12) \ 3) * 26, 64, 22, Nothing)
                Case Is < 22 : Put(T7(k), Nm, Me.Gpb_gm0505, 168, 22 + (k - 18) * 26, 64, 22, Nothing)
                Case Else : Put(T7(k), Nm, Me.Gpb_gm0504, 176, 156 + (k - 22) * 26, 64, 22, Nothing)
            End Select
            T7(k).TextAlign = HorizontalAlignment.Right
        Next
        Me.Txt_gm0700 = T7(0) : Me.Txt_gm0701 = T7(1) : Me.Txt_gm0702 = T7(2) : Me.Txt_gm0703 = T7(3)
        Me.Txt_gm0704 = T7(4) : Me.Txt_gm0705 = T7(5) : Me.Txt_gm0706 = T7(6) : Me.Txt_gm0707 = T7(7)
        Me.Txt_gm0708 = T7(8) : Me.Txt_gm0709 = T7(9) : Me.Txt_gm0710 = T7(10) : Me.Txt_gm0711 = T7(11)
        Me.Txt_gm0712 = T7(12) : Me.Txt_gm0713 = T7(13) : Me.Txt_gm0714 = T7(14) : Me.Txt_gm0715 = T7(15)
        Me.Txt_gm0716 = T7(16) : Me.Txt_gm0717 = T7(17) : Me.Txt_gm0718 = T7(18) : Me.Txt_gm0719 = T7(19)
        Me.Txt_gm0720 = T7(20) : Me.Txt_gm0721 = T7(21) : Me.Txt_gm0722 = T7(22) : Me.Txt_gm0723 = T7(23)

        ' 使用限界: wlim(row, column) with rows 法線直角 / 法線平行 and columns 上側 / 下側
        Me.Opt_gm0500 = New System.Windows.Forms.RadioButton() : Me.Opt_gm0501 = New System.Windows.Forms.RadioButton()
        Me.Label24 = New System.Windows.Forms.Label() : Me.Label27 = New System.Windows.Forms.Label()
        Me.Label318 = New System.Windows.Forms.Label() : Me.Label319 = New System.Windows.Forms.Label()
        Me.Txt_gm0750 = New System.Windows.Forms.TextBox() : Me.Txt_gm0751 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0755 = New System.Windows.Forms.TextBox() : Me.Txt_gm0756 = New System.Windows.Forms.TextBox()
        Put(Me.Opt_gm0500, "Opt_gm0500", Me.GroupBox46, 10, 22, 120, 22, "標準値")
        Put(Me.Opt_gm0501, "Opt_gm0501", Me.GroupBox46, 140, 22, 120, 22, "指定値")
        Put(Me.Label24, "Label24", Me.GroupBox46, 180, 50, 90, 22, "上側")
        Put(Me.Label27, "Label27", Me.GroupBox46, 276, 50, 90, 22, "下側")
        Put(Me.Label318, "Label318", Me.GroupBox46, 10, 76, 166, 22, "法線直角方向")
        Put(Me.Txt_gm0750, "Txt_gm0750", Me.GroupBox46, 180, 76, 90, 22, Nothing)
        Put(Me.Txt_gm0751, "Txt_gm0751", Me.GroupBox46, 276, 76, 90, 22, Nothing)
        Put(Me.Label319, "Label319", Me.GroupBox46, 10, 102, 166, 22, "法線平行方向")
        Put(Me.Txt_gm0755, "Txt_gm0755", Me.GroupBox46, 180, 102, 90, 22, Nothing)
        Put(Me.Txt_gm0756, "Txt_gm0756", Me.GroupBox46, 276, 102, 90, 22, Nothing)
        Me.Label24.TextAlign = ContentAlignment.MiddleCenter : Me.Label27.TextAlign = ContentAlignment.MiddleCenter

        ' Steel stress limit Tk_Oryk_a, k2 and ε'csd, and the cover limit switch sw_KBR_mx
        Me.Label311 = New System.Windows.Forms.Label() : Me.Label312 = New System.Windows.Forms.Label() : Me.Label313 = New System.Windows.Forms.Label()
        Me.Label314 = New System.Windows.Forms.Label() : Me.Label315 = New System.Windows.Forms.Label() : Me.Label316 = New System.Windows.Forms.Label()
        Me.Label317 = New System.Windows.Forms.Label()
        Me.Txt_gm0752 = New System.Windows.Forms.TextBox() : Me.Txt_gm0753 = New System.Windows.Forms.TextBox() : Me.Txt_gm0754 = New System.Windows.Forms.TextBox()
        Me.Chk_gm0500 = New System.Windows.Forms.CheckBox()
        Put(Me.Label311, "Label311", Me.GroupBox47, 10, 22, 166, 22, "鉄筋応力度の制限値")
        Put(Me.Txt_gm0752, "Txt_gm0752", Me.GroupBox47, 180, 22, 90, 22, Nothing)
        Put(Me.Label312, "Label312", Me.GroupBox47, 276, 22, 80, 22, "N/mm2")
        Put(Me.Label313, "Label313", Me.GroupBox47, 10, 48, 166, 22, "係数 k2")
        Put(Me.Txt_gm0753, "Txt_gm0753", Me.GroupBox47, 180, 48, 90, 22, Nothing)
        Put(Me.Label314, "Label314", Me.GroupBox47, 276, 48, 80, 22, "－")
        Put(Me.Label315, "Label315", Me.GroupBox47, 10, 74, 166, 22, "ε'csd")
        Put(Me.Txt_gm0754, "Txt_gm0754", Me.GroupBox47, 180, 74, 90, 22, Nothing)
        Put(Me.Label316, "Label316", Me.GroupBox47, 276, 74, 80, 22, "－")
        Put(Me.Chk_gm0500, "Chk_gm0500", Me.GroupBox47, 10, 100, 250, 22, "かぶりの上限値を設ける")
        Put(Me.Label317, "Label317", Me.GroupBox47, 276, 100, 150, 22, "c ≦ 100 mm")
        For Each Tx As TextBox In New TextBox() {Me.Txt_gm0750, Me.Txt_gm0751, Me.Txt_gm0755, Me.Txt_gm0756, Me.Txt_gm0752, Me.Txt_gm0753, Me.Txt_gm0754}
            Tx.TextAlign = HorizontalAlignment.Right
        Next

        '
        'Tab_P052 疲労限界: wave heights and counts (GridofHrGPow000), and for the chosen height the
        'crest loads (GridofHrGPow001, drawn in Pic_gm0500) and trough loads (GridofHrGPow002, Pic_gm0501).
        '
        Me.Lbl_gm0600 = New System.Windows.Forms.Label()
        Me.Btn_Hlp502 = New System.Windows.Forms.Button()
        Me.GridofHrGPow000 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Label320 = New System.Windows.Forms.Label() : Me.Label321 = New System.Windows.Forms.Label()
        ' GridofHrPow() is a GARDENIA_GRID array that takes these two grids, so they are made as
        ' GARDENIA_GRID.
        Me.GridofHrGPow001 = New GALDEREN_SI.GARDENIA_GRID() : Me.GridofHrGPow002 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Pic_gm0500 = New System.Windows.Forms.PictureBox() : Me.Pic_gm0501 = New System.Windows.Forms.PictureBox()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Label272 = New System.Windows.Forms.Label()
        Me.Txt_gm0800 = New System.Windows.Forms.TextBox()
        Put(Me.Lbl_gm0600, "Lbl_gm0600", Me.Tab_P052, 8, 10, 600, 20, "")
        Put(Me.Btn_Hlp502, "Btn_Hlp502", Me.Tab_P052, 846, 4, 80, 26, "ヘルプ")
        Put(Me.GridofHrGPow000, "GridofHrGPow000", Me.Tab_P052, 8, 40, 220, 430, Nothing)
        Put(Me.Label320, "Label320", Me.Tab_P052, 240, 40, 200, 20, "波の山")
        Put(Me.GridofHrGPow001, "GridofHrGPow001", Me.Tab_P052, 240, 62, 340, 210, Nothing)
        Put(Me.Pic_gm0500, "Pic_gm0500", Me.Tab_P052, 588, 62, 340, 210, Nothing)
        Put(Me.Label321, "Label321", Me.Tab_P052, 240, 280, 200, 20, "波の谷")
        Put(Me.GridofHrGPow002, "GridofHrGPow002", Me.Tab_P052, 240, 302, 340, 210, Nothing)
        Put(Me.Pic_gm0501, "Pic_gm0501", Me.Tab_P052, 588, 302, 340, 210, Nothing)
        ' Set_Control_Gnk hides and disables this box.
        Put(Me.GroupBox24, "GroupBox24", Me.Tab_P052, 8, 476, 220, 50, "")
        Put(Me.Label272, "Label272", Me.GroupBox24, 8, 18, 100, 22, "Hkd")
        Put(Me.Txt_gm0800, "Txt_gm0800", Me.GroupBox24, 110, 18, 90, 22, Nothing)
        Me.Txt_gm0800.TextAlign = HorizontalAlignment.Right
        Me.Pic_gm0500.BackColor = Color.White : Me.Pic_gm0500.BorderStyle = BorderStyle.FixedSingle
        Me.Pic_gm0501.BackColor = Color.White : Me.Pic_gm0501.BorderStyle = BorderStyle.FixedSingle

        '
        'Tab_P053 疲労限界－作用力: pile-top moment and axial force per wave height (Cmb_gm0500), at the
        'piles (GridofHrGKT000/002) and between them (001/003), for the crest (GroupBox50) and trough (GroupBox51).
        '
        Me.Pnl_gm0500 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Cmb_gm0500 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0500 = New System.Windows.Forms.Button() : Me.Btn_gm0501 = New System.Windows.Forms.Button()
        Me.Btn_gm0502 = New System.Windows.Forms.Button() : Me.Btn_gm0503 = New System.Windows.Forms.Button()
        Me.Btn_Hlp503 = New System.Windows.Forms.Button()
        Me.GroupBox50 = New System.Windows.Forms.GroupBox() : Me.GroupBox51 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel() : Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Lbl_gm0810 = New System.Windows.Forms.Label() : Me.Lbl_gm0811 = New System.Windows.Forms.Label()
        Me.Lbl_gm0812 = New System.Windows.Forms.Label() : Me.Lbl_gm0813 = New System.Windows.Forms.Label()
        ' GridofHrGKT(,) is a GARDENIA_GRID array that takes these four grids.
        Me.GridofHrGKT000 = New GALDEREN_SI.GARDENIA_GRID() : Me.GridofHrGKT001 = New GALDEREN_SI.GARDENIA_GRID()
        Me.GridofHrGKT002 = New GALDEREN_SI.GARDENIA_GRID() : Me.GridofHrGKT003 = New GALDEREN_SI.GARDENIA_GRID()
        Put(Me.Pnl_gm0500, "Pnl_gm0500", Me.Tab_P053, 4, 4, 480, 32, Nothing)
        Put(Me.Label17, "Label17", Me.Pnl_gm0500, 4, 6, 70, 22, "波高 (m)")
        Put(Me.Cmb_gm0500, "Cmb_gm0500", Me.Pnl_gm0500, 80, 4, 120, 24, Nothing)
        Put(Me.Btn_gm0500, "Btn_gm0500", Me.Pnl_gm0500, 208, 2, 50, 26, "<<")
        Put(Me.Btn_gm0501, "Btn_gm0501", Me.Pnl_gm0500, 260, 2, 50, 26, "<")
        Put(Me.Btn_gm0502, "Btn_gm0502", Me.Pnl_gm0500, 312, 2, 50, 26, ">")
        Put(Me.Btn_gm0503, "Btn_gm0503", Me.Pnl_gm0500, 364, 2, 50, 26, ">>")
        Put(Me.Btn_Hlp503, "Btn_Hlp503", Me.Tab_P053, 846, 4, 80, 26, "ヘルプ")
        Put(Me.GroupBox50, "GroupBox50", Me.Tab_P053, 4, 40, 460, 488, "波の山")
        Put(Me.GroupBox51, "GroupBox51", Me.Tab_P053, 472, 40, 460, 488, "波の谷")
        ' Each table panel: a caption row over a grid row, the piles on the left and the spans
        ' between piles on the right.
        For Each Tp As TableLayoutPanel In New TableLayoutPanel() {Me.TableLayoutPanel1, Me.TableLayoutPanel2}
            Tp.ColumnCount = 2 : Tp.RowCount = 2
            Tp.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
            Tp.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
            Tp.RowStyles.Add(New RowStyle(SizeType.Absolute, 24.0!))
            Tp.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
            Tp.Dock = DockStyle.Fill
        Next
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1" : Me.GroupBox50.Controls.Add(Me.TableLayoutPanel1)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2" : Me.GroupBox51.Controls.Add(Me.TableLayoutPanel2)
        Me.Lbl_gm0810.Name = "Lbl_gm0810" : Me.Lbl_gm0810.Text = "杭位置" : Me.TableLayoutPanel1.Controls.Add(Me.Lbl_gm0810, 0, 0)
        Me.Lbl_gm0811.Name = "Lbl_gm0811" : Me.Lbl_gm0811.Text = "杭間" : Me.TableLayoutPanel1.Controls.Add(Me.Lbl_gm0811, 1, 0)
        Me.GridofHrGKT000.Name = "GridofHrGKT000" : Me.TableLayoutPanel1.Controls.Add(Me.GridofHrGKT000, 0, 1)
        Me.GridofHrGKT001.Name = "GridofHrGKT001" : Me.TableLayoutPanel1.Controls.Add(Me.GridofHrGKT001, 1, 1)
        Me.Lbl_gm0812.Name = "Lbl_gm0812" : Me.Lbl_gm0812.Text = "杭位置" : Me.TableLayoutPanel2.Controls.Add(Me.Lbl_gm0812, 0, 0)
        Me.Lbl_gm0813.Name = "Lbl_gm0813" : Me.Lbl_gm0813.Text = "杭間" : Me.TableLayoutPanel2.Controls.Add(Me.Lbl_gm0813, 1, 0)
        Me.GridofHrGKT002.Name = "GridofHrGKT002" : Me.TableLayoutPanel2.Controls.Add(Me.GridofHrGKT002, 0, 1)
        Me.GridofHrGKT003.Name = "GridofHrGKT003" : Me.TableLayoutPanel2.Controls.Add(Me.GridofHrGKT003, 1, 1)
        For Each Ct As Control In New Control() {Me.Lbl_gm0810, Me.Lbl_gm0811, Me.Lbl_gm0812, Me.Lbl_gm0813,
                                                 Me.GridofHrGKT000, Me.GridofHrGKT001, Me.GridofHrGKT002, Me.GridofHrGKT003}
            Ct.Dock = DockStyle.Fill
        Next

        '
        'Tab_P054 疲労限界－永久荷重: self-weight / buoyancy (Cmb_gm0510) distributed loads (GridofGPow600)
        'and concentrated loads (GridofGPow601) across the width, drawn in Pic_gm0600.
        '
        Me.Lbl_gm0610 = New System.Windows.Forms.Label()
        Me.Btn_Hlp504 = New System.Windows.Forms.Button()
        Me.Pnl_gm0801 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0510 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0510 = New System.Windows.Forms.Button() : Me.Btn_gm0511 = New System.Windows.Forms.Button()
        ' GridofHrVPw() is a GARDENIA_GRID array that takes these two grids.
        Me.GridofGPow600 = New GALDEREN_SI.GARDENIA_GRID() : Me.GridofGPow601 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Pic_gm0600 = New System.Windows.Forms.PictureBox()
        Put(Me.Lbl_gm0610, "Lbl_gm0610", Me.Tab_P054, 8, 10, 600, 20, "")
        Put(Me.Btn_Hlp504, "Btn_Hlp504", Me.Tab_P054, 846, 4, 80, 26, "ヘルプ")
        Put(Me.Pnl_gm0801, "Pnl_gm0801", Me.Tab_P054, 4, 34, 300, 32, Nothing)
        Put(Me.Cmb_gm0510, "Cmb_gm0510", Me.Pnl_gm0801, 4, 4, 120, 24, Nothing)
        Put(Me.Btn_gm0510, "Btn_gm0510", Me.Pnl_gm0801, 132, 2, 50, 26, "<<")
        Put(Me.Btn_gm0511, "Btn_gm0511", Me.Pnl_gm0801, 184, 2, 50, 26, ">>")
        Put(Me.GridofGPow600, "GridofGPow600", Me.Tab_P054, 8, 72, 440, 220, Nothing)
        Put(Me.GridofGPow601, "GridofGPow601", Me.Tab_P054, 8, 300, 440, 220, Nothing)
        Put(Me.Pic_gm0600, "Pic_gm0600", Me.Tab_P054, 456, 72, 472, 448, Nothing)
        Me.Pic_gm0600.BackColor = Color.White : Me.Pic_gm0600.BorderStyle = BorderStyle.FixedSingle

        ' The context-help buttons stay hidden, as on the other input screens.
        For Each Btn As Button In {Me.Btn_Hlp500, Me.Btn_Hlp501, Me.Btn_Hlp502, Me.Btn_Hlp503, Me.Btn_Hlp504}
            Btn.Visible = False
        Next

        '
        'FrmM_GnkJkn
        '
        Me.ClientSize = New System.Drawing.Size(952, 574)
        Me.Controls.Add(Me.Tab_C005)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "FrmM_GnkJkn"
        Me.Text = "FrmM_GnkJkn"
        Me.Tab_C005.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace

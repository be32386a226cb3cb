' Binds the form's designer controls into indexed arrays and fills them with one direction's data
' from GALDERENData. Set_Control_Hkp allocates those arrays, sets fonts and list styles, gives two
' pictures their bitmaps, prepares the grids and places the panels according to nIndex.
' SetTabData_Hkp must run after it, because it indexes every one of those arrays. It copies flags
' and numbers from jbk(Index), khn, HCm and the CmbNmKT/CmbKTNm tables into the controls, then
' draws two charts from the load grids.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Namespace GALDEREN_SI
Partial Public Class FrmM_HkoSgn
    Inherits System.Windows.Forms.Form

    Private Sub FrmM_HkoSgn_Load(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Each ReDim drops the old array, so calling this again rebuilds the arrays around the same
    ''' designer controls. In each array, the position of a control is the key that SetTabData_Hkp
    ''' uses to find it.
    ''' </summary>
    Public Sub Set_Control_Hkp()

        ' The position follows the formula first + second * 2 from the Set_Grid_GPow arguments
        ' below. For example, GridofGPow002 has (0, 1) and sits at 2. SetTabData_Hkp uses the same
        ' i + Jb * 2 to pair grids with Cmb_gmGpL(Jb).
        ReDim GridofGPow(3)
        GridofGPow(0) = GridofGPow000
        GridofGPow(1) = GridofGPow001
        GridofGPow(2) = GridofGPow002
        GridofGPow(3) = GridofGPow003
        ReDim Cmb_gmGpL(1)
        Cmb_gmGpL(0) = Cmb_gm0110
        Cmb_gmGpL(1) = Cmb_gm0111
        ReDim Tab_gmGpL(1)
        Tab_gmGpL(0) = Tab_P011
        Tab_gmGpL(1) = Tab_P012
        Gpb_gmGpL = Gpb_gm0100
        ReDim Txt_gmJKBv(1)
        ReDim Txt_gmJKBh(1)
        Txt_gmJKBv(0) = Txt_gm0100
        Txt_gmJKBv(1) = Txt_gm0101
        Txt_gmJKBh(0) = Txt_gm0102
        Txt_gmJKBh(1) = Txt_gm0103
        ' The first index is the member Jb, the same one that selects Cmb_gmHTK(Jb). The second
        ' index picks Cple (0) or Pich (1) when SetTabData_Hkp fills these boxes.
        ReDim Txt_gmHTK(1, 1)
        Txt_gmHTK(0, 0) = Txt_gm0104
        Txt_gmHTK(0, 1) = Txt_gm0105

        Txt_gmHTK(1, 0) = Txt_gm0106
        Txt_gmHTK(1, 1) = Txt_gm0107
        ReDim Cmb_gmHTK(1)
        Cmb_gmHTK(0) = Cmb_gm0100
        Cmb_gmHTK(1) = Cmb_gm0101

        ' The indexes are (Jb, i). Txt_gmPicv receives Pich_T and Txt_gmPich receives Pich_Y.
        ' Their enabling is split the same way, by Sw_KntP column 0 or column 1.
        ReDim Txt_gmPicv(1, 1)
        ReDim Txt_gmPich(1, 1)
        Txt_gmPicv(0, 0) = Txt_gm0108
        Txt_gmPicv(0, 1) = Txt_gm0109
        Txt_gmPich(0, 0) = Txt_gm0110
        Txt_gmPich(0, 1) = Txt_gm0111
        Txt_gmPicv(1, 0) = Txt_gm0112
        Txt_gmPicv(1, 1) = Txt_gm0113
        Txt_gmPich(1, 0) = Txt_gm0114
        Txt_gmPich(1, 1) = Txt_gm0115
        '梁幅高さ
        ReDim Txt_TgK(1)
        Txt_TgK(0) = Txt_gm0201
        Txt_TgK(1) = Txt_gm0202
        For Jb = 0 To 1
            Txt_gmJKBh(Jb).Font = moFnt
            Txt_gmJKBv(Jb).Font = moFnt
            For i = 0 To 1
                Txt_gmHTK(Jb, i).Font = moFnt
                Txt_gmPich(Jb, i).Font = moFnt
                Txt_gmPicv(Jb, i).Font = moFnt
            Next i

            Txt_TgK(Jb).Font = moFnt
        Next Jb
        Txt_gm0200.Font = moFnt

        '計算条件入力（形状検定を行う場合のくい種）
        ReDim Cmb_gmKuT(1)

        Cmb_gmKuT(0) = Cmb_gm0120

        Cmb_gmKuT(1) = Cmb_gm0121

        ' DropDownList lets only listed items be chosen, so SelectedIndex always names a list
        ' entry.
        For Jb = 0 To 1
            Cmb_gmKuT(Jb).DropDownStyle = ComboBoxStyle.DropDownList
        Next Jb

        ReDim Tab_gmKuT(1)
        Tab_gmKuT(0) = Tab_P013
        Tab_gmKuT(1) = Tab_P014
        ReDim Opt_gmjs(1)
        Opt_gmjs(0) = Opt_gm0100
        Opt_gmjs(1) = Opt_gm0101
        Txt_gmjs = Txt_gm0120
        ReDim Lbl_gmGpL(1, 1)
        Lbl_gmGpL(0, 0) = Lbl_gm0100
        Lbl_gmGpL(0, 1) = Lbl_gm0101
        Lbl_gmGpL(1, 0) = Lbl_gm0102
        Lbl_gmGpL(1, 1) = Lbl_gm0103
        Chk_gmHTK = Chk_gm0100
        ReDim Lbl_gmHT(1)
        Lbl_gmHT(0) = Lbl_gm0110
        Lbl_gmHT(1) = Lbl_gm0111
        Chk_gmHK = Chk_gm0110

        ' Only elements 1 and 2 get a bitmap and a Graphics below. The drawing calls in
        ' SetTabData_Hkp use only those two.
        ReDim Pic_gm10(2)
        ReDim Pic_bm10(2)
        Pic_gm10(0) = Pic_gm0100
        Pic_gm10(1) = Pic_gm0101
        Pic_gm10(2) = Pic_gm0102

        ' This refers to the same two combos as Cmb_gmHTK. Their lists must be filled here, before
        ' SetTabData_Hkp sets SelectedIndex from HTK(Jb).TKei.
        ReDim Cmb_HTK(1)
        Cmb_HTK(0) = Cmb_gm0100
        Cmb_HTK(1) = Cmb_gm0101
        For i = 0 To 1
            Cmb_HTK(i).DropDownStyle = ComboBoxStyle.DropDownList
            Set_Control_Sub.Set_Cmb_TKK_List(Cmb_HTK(i), 1)
        Next i

        ReDim Cmb_TK20(1, 1)

        Cmb_TK20(0, 0) = Cmb_TK0200
        Cmb_TK20(0, 1) = Cmb_TK0201
        Cmb_TK20(1, 0) = Cmb_TK0202
        Cmb_TK20(1, 1) = Cmb_TK0203

        ' Column j selects which list kind Set_Cmb_TKK_List loads. All four combos start hidden
        ' and disabled.
        For i = 0 To 1
            For j = 0 To 1
                Cmb_TK20(i, j).Font = moFnt
                Cmb_TK20(i, j).DropDownStyle = ComboBoxStyle.DropDownList
                Cmb_TK20(i, j).ItemHeight = 16
                Set_Control_Sub.Set_Cmb_TKK_List(Cmb_TK20(i, j), j)
                Cmb_TK20(i, j).Visible = False
                Cmb_TK20(i, j).Enabled = False
            Next j
        Next i
        ReDim Pnl_gmHT(4)
        Pnl_gmHT(0) = Pnl_gm0100
        Pnl_gmHT(1) = Pnl_gm0101
        Pnl_gmHT(2) = Pnl_gm0102
        Pnl_gmHT(3) = Pnl_gm0103
        Pnl_gmHT(4) = Pnl_gm0104

        ReDim GridofKuiTo(1, 1)
        GridofKuiTo(0, 0) = GridofKuiTo000
        GridofKuiTo(0, 1) = GridofKuiTo001
        GridofKuiTo(1, 0) = GridofKuiTo002
        GridofKuiTo(1, 1) = GridofKuiTo003

        ' Each bitmap takes the picture's client size at this moment. It does not follow any later
        ' resize.
        For Jb = 1 To 2
            Pic_gm10(Jb).Image = New Bitmap(Pic_gm10(Jb).ClientRectangle.Width, Pic_gm10(Jb).ClientRectangle.Height)
            Pic_bm10(Jb) = Graphics.FromImage(Pic_gm10(Jb).Image)
        Next Jb

        Set_Control_Sub.Set_Grid_GPow(GridofGPow000, 0, 0, ToolStripStatusLabel1)
        Set_Control_Sub.Set_Grid_GPow(GridofGPow001, 1, 0, ToolStripStatusLabel1)
        Set_Control_Sub.Set_Grid_GPow(GridofGPow002, 0, 1, ToolStripStatusLabel1)
        Set_Control_Sub.Set_Grid_GPow(GridofGPow003, 1, 1, ToolStripStatusLabel1)

        ' The second argument equals the first index of GridofKuiTo(i, j): grids 000 and 001 get
        ' 0, and grids 002 and 003 get 1.
        Set_Control_Sub.Set_Grid_KuiTo(GridofKuiTo000, 0, ToolStripStatusLabel1)
        Set_Control_Sub.Set_Grid_KuiTo(GridofKuiTo001, 0, ToolStripStatusLabel1)
        Set_Control_Sub.Set_Grid_KuiTo(GridofKuiTo002, 1, ToolStripStatusLabel1)
        Set_Control_Sub.Set_Grid_KuiTo(GridofKuiTo003, 1, ToolStripStatusLabel1)

        ReDim GridofBzTK(1)
        GridofBzTK(0) = GridofBz_Edt00
        GridofBzTK(1) = GridofBz_Edt01
        For i = 0 To GridofBzTK.Length - 1

            Set_Grid_Bz_Edt(GridofBzTK(i))

        Next i


        ' Both panels are placed at the same point, so they overlap.
        Pnl_gm0110.Left = 6
        Pnl_gm0110.Top = 46

        Pnl_gm0111.Left = 6
        Pnl_gm0111.Top = 46

        Gpb_gm0200.Height = 230
        ' Adding the group box to Pnl_gm0100 moves it out of its former parent. Its Left and Top
        ' are then measured inside that panel.
        Pnl_gm0100.Controls.Add(Gpb_gm0200)
        Gpb_gm0200.Left = 27
        Gpb_gm0200.Top = 287
        ' The three panels are laid out in a row whose order depends on nIndex. For example, with
        ' widths of 100 for 0121 and 200 for 0120, case 0 gives lefts 1, 103 and 302, and the
        ' other case gives 1, 200 and 299. A -1 overlaps borders by one pixel, while +2 leaves a
        ' gap.
        Select Case nIndex
            Case 0
                Pnl_gm0121.Left = 1
                Pnl_gm0120.Left = Pnl_gm0121.Left + Pnl_gm0121.Width + 2
                Pnl_gm0122.Left = Pnl_gm0120.Left + Pnl_gm0120.Width - 1
            Case Else
                Pnl_gm0120.Left = 1
                Pnl_gm0121.Left = Pnl_gm0120.Left + Pnl_gm0120.Width - 1
                Pnl_gm0122.Left = Pnl_gm0121.Left + Pnl_gm0121.Width - 1
        End Select

    End Sub
    ''' <summary>
    ''' Index selects the direction in jbk, khn, HCm and CmbNmKT, and MFrm supplies the tab control.
    ''' sw_Dsp stays 0 while controls are written and is set to 1 only as the last step.
    ''' </summary>
    Public Sub SetTabData_Hkp(ByVal Index As Integer, ByVal MFrm As frmMain)
        Dim a As Integer

        sw_Dsp = 0
        ' The section list is rebuilt from this direction's data below; the section shown before
        ' (cmb_HR_n, shared by both directions) and the old list are dropped first, so no grid is
        ' saved to or filled from a section of the other direction or of the previous file.
        cmb_HR_n = -1
        Cmb_gm0200.Items.Clear()
        For a = 0 To 1
            Set_Cmb_KWS_Lst(MFrm, Index, a, GALDERENData.khn.sww, GALDERENData.khn.Sw_Sekkei)
        Next a
        Pic_gm0100.Visible = (Index = 0)
        Pic_gm0200.Visible = (Index <> 0)
        ' Index 0 drives Tab_gm(1) and other indexes drive Tab_gm(Index + 1). This restores the
        ' page remembered in sw_Tab_HV for that direction.
        MFrm.Tab_gm(Index + 1).SelectedIndex = sw_Tab_HV(Index)
        Set_HT_Panel_Enabled()

        For Jb = 0 To 1
            ' "##0" rounds to a whole number and always shows at least one digit, so 12.6 becomes
            ' "13" and 0 becomes "0". Cple below uses "##0.0", so 3.26 becomes "3.3".
            Txt_gmJKBv(Jb).Text = Format(GALDERENData.jbk(Index).JBkb_T(Jb), "##0")
            Txt_gmJKBh(Jb).Text = Format(GALDERENData.jbk(Index).JBkb_Y(Jb), "##0")
            ' The combo was filled in Set_Control_Hkp. A TKei outside -1 to Count - 1 makes this
            ' assignment throw.
            Cmb_gmHTK(Jb).SelectedIndex = GALDERENData.jbk(Index).HTK(Jb).TKei
            Txt_gmHTK(Jb, 0).Text = Format(GALDERENData.jbk(Index).HTK(Jb).Cple, "##0.0")
            Txt_gmHTK(Jb, 1).Text = Format(GALDERENData.jbk(Index).HTK(Jb).Pich, "##0")
            For i = 0 To 1
                Txt_gmPicv(Jb, i).Text = Format(GALDERENData.jbk(Index).Pich_T(Jb, i), "##0")
                Txt_gmPich(Jb, i).Text = Format(GALDERENData.jbk(Index).Pich_Y(Jb, i), "##0")
            Next i
        Next Jb

        ' Each flag follows the same rule: zero unchecks and any other value checks.
        If GALDERENData.jbk(Index).Sw_BzShgn = 0 Then
            Chk_gm0220.Checked = False
        Else
            Chk_gm0220.Checked = True
        End If
        Set_Chk_Dsp(Chk_gm0220)
        If GALDERENData.jbk(Index).sw_TK_c = 0 Then
            Chk_gm0200.Checked = False
        Else
            Chk_gm0200.Checked = True
        End If
        If GALDERENData.jbk(Index).Sw_TKF = 0 Then
            Chk_gm0201.Checked = False
        Else
            Chk_gm0201.Checked = True
        End If
        If GALDERENData.jbk(Index).sw_TK_hs = 0 Then
            Opt_gm0202.Checked = True
        Else
            Opt_gm0203.Checked = True
        End If
        If GALDERENData.jbk(Index).sw_Haba = 0 Then
            Opt_gm0200.Checked = True
        Else
            Opt_gm0201.Checked = True
        End If
        Txt_gm0200.Text = Format(GALDERENData.jbk(Index).Haba, "##0.00")

        ' The panels are shown first and hidden only when Index is 0 and there are no KuiNum
        ' entries. For other indexes they stay visible even at zero.
        Pnl_gm0120.Visible = True
        Pnl_gm0122.Visible = True
        ' With KuiNum at zero, Chk_gm0220 is forced off and disabled, overriding the value set
        ' above. Set_Chk_Dsp then runs again, and the Bz grids are not refilled.
        If GALDERENData.khn.KuiNum(Index) = 0 Then
            Select Case Index
                Case 0
                    Pnl_gm0120.Visible = False
                    Pnl_gm0122.Visible = False
            End Select
            Chk_gm0220.Checked = False
            Chk_gm0220.Enabled = False
            Set_Chk_Dsp(Chk_gm0220)
        Else
            Chk_gm0220.Enabled = True
            ' For Index 0 only slot 1 is initialised, while other indexes initialise slots 0 and
            ' 1. The count is 2 * KuiNum - 2, so KuiNum = 3 gives 4.
            a = 0
            If Index <> 0 Then
                GALDERENData.jbk(Index).Init_Jbp(a, 2 * GALDERENData.khn.KuiNum(Index) - 2, 3, 1)
            End If
            a = a + 1
            GALDERENData.jbk(Index).Init_Jbp(a, 2 * GALDERENData.khn.KuiNum(Index) - 2, 3, 1)
            ' Cmb_gm0200 must be filled before the loop below reads its SelectedIndex.
            Set_Cmb_gm_Hr(Cmb_gm0200, GALDERENData.khn.KuiNum(Index))
            For a = 0 To GridofBzTK.Length - 1
                ' Each grid a receives the section selected in Cmb_gm0200 and the three check and
                ' option states set above, so those must be assigned first.
                Set_Grid_Bz_Edt_Data(GridofBzTK(a), nIndex, a, Cmb_gm0200.SelectedIndex, Chk_gm0200.Checked, Chk_gm0201.Checked, Opt_gm0202.Checked)
            Next a
        End If

        ' Chk_gmHTK follows Sw_TKF exactly as Chk_gm0201 does.
        If GALDERENData.jbk(Index).Sw_TKF = 0 Then
            Chk_gmHTK.Checked = False
        Else
            Chk_gmHTK.Checked = True
        End If
        ' This flag is inverted: zero checks the box.
        If GALDERENData.jbk(Index).sw_HTK_h = 0 Then
            Chk_gmHK.Checked = True
        Else
            Chk_gmHK.Checked = False
        End If
        Txt_gmjs.Text = Format(GALDERENData.jbk(Index).m_dk, "0.00")
        If GALDERENData.jbk(Index).sw_k = 0 Then
            Opt_gmjs(0).Checked = True
        Else
            Opt_gmjs(1).Checked = True
        End If

        For Jb = 0 To 1
            ' When the combo has items, HCm(Index).CmbN10b(Jb) restores the selection and picks an
            ' entry of Cmb10_h (Jb 0, grids 0 and 1) or Cmb10_v (Jb 1, grids 2 and 3). When it is
            ' empty, the headers and cells of those two grids are blanked.
            If Cmb_gmGpL(Jb).Items.Count > 0 Then
                Cmb_gmGpL(Jb).SelectedIndex = HCm(Index).CmbN10b(Jb)
                For i = 0 To 1
                    If Jb = 0 Then
                        Set_Grid_GPow_Data(GridofGPow(i), i, Jb, Index, HCm(Index).Cmb10_h(HCm(Index).CmbN10b(Jb)))
                    Else
                        Set_Grid_GPow_Data(GridofGPow(i + 2), i, Jb, Index, HCm(Index).Cmb10_v(HCm(Index).CmbN10b(Jb)))
                    End If
                Next i
            Else
                For i = 0 To 1
                    For iRow = 0 To GridofGPow(i + Jb * 2).RowCount - 1
                        GridofGPow(i + Jb * 2).Rows(iRow).HeaderCell.Value = ""
                        For iCol = 0 To GridofGPow(i + Jb * 2).ColumnCount - 1
                            GridofGPow(i + Jb * 2).Rows(iRow).Cells(iCol).Value = ""
                        Next iCol
                    Next iRow
                Next i
            End If
        Next Jb

        For j = 0 To 1
            For i = 0 To 1
                ' A negative CmbNmKT entry passes -1 instead of a CmbKTNm lookup. The Boolean
                ' result of each fill sets the visibility of the matching label.
                If CmbNmKT(Index, i) >= 0 Then
                    Lbl_gmGpL(i, j).Visible = Set_Grid_KuiTo_Data(GridofKuiTo(i, j), j, Index, CmbKTNm(Index, i, CmbNmKT(Index, i)), i)
                Else
                    Lbl_gmGpL(i, j).Visible = Set_Grid_KuiTo_Data(GridofKuiTo(i, j), j, Index, -1, i)
                End If
            Next i
        Next j

        ' The product is nonzero only when both flags are nonzero; for example, D = 1 and Hk = 0
        ' disables the group. This group covers the Txt_gmJKBv and Txt_gmPicv boxes with their
        ' labels, and the next group covers Txt_gmJKBh and Txt_gmPich.
        If GALDERENData.khn.Sw_KntP_D(Index, 0) * GALDERENData.khn.Sw_KntP_Hk(Index, 0) <> 0 Then
            Label32.Enabled = True
            Label35.Enabled = True
            Label36.Enabled = True
            Txt_gm0100.Enabled = True
            Txt_gm0101.Enabled = True
            Label49.Enabled = True
            Label53.Enabled = True
            Txt_gm0108.Enabled = True
            Txt_gm0109.Enabled = True
            Txt_gm0112.Enabled = True
            Txt_gm0113.Enabled = True
        Else
            Label32.Enabled = False
            Label35.Enabled = False
            Label36.Enabled = False
            Txt_gm0100.Enabled = False
            Txt_gm0101.Enabled = False
            Label49.Enabled = False
            Label53.Enabled = False
            Txt_gm0108.Enabled = False
            Txt_gm0109.Enabled = False
            Txt_gm0112.Enabled = False
            Txt_gm0113.Enabled = False
        End If
        If GALDERENData.khn.Sw_KntP_D(Index, 1) * GALDERENData.khn.Sw_KntP_Hk(Index, 1) <> 0 Then
            Label37.Enabled = True
            Label38.Enabled = True
            Label39.Enabled = True
            Txt_gm0102.Enabled = True
            Txt_gm0103.Enabled = True
            Label46.Enabled = True
            Label50.Enabled = True
            Txt_gm0110.Enabled = True
            Txt_gm0111.Enabled = True
            Txt_gm0114.Enabled = True
            Txt_gm0115.Enabled = True
        Else
            Label37.Enabled = False
            Label38.Enabled = False
            Label39.Enabled = False
            Txt_gm0102.Enabled = False
            Txt_gm0103.Enabled = False
            Label46.Enabled = False
            Label50.Enabled = False
            Txt_gm0110.Enabled = False
            Txt_gm0111.Enabled = False
            Txt_gm0114.Enabled = False
            Txt_gm0115.Enabled = False
        End If

        ' For each picture, the scale is drawn first, then MK_GALDEREN_GPow_MIN_MAX runs over the
        ' same grid pair, then the data is drawn. Picture 1 uses grids 0 and 1 with Cmb_gmGpL(0),
        ' and picture 2 uses grids 2 and 3 with Cmb_gmGpL(1).
        Select Case Index
            Case 0
                ' Index 0 bounds the first length by Jobu_Up_z - K_TopPos; for example, 5.5 - 1.25
                ' shows "4.250". The drawing calls take the absolute value of that difference.
                Lbl_gmHT(0).Text = "0.000 m ～ " & Format(GALDERENData.khn.Jobu_Up_z - GALDERENData.khn.K_TopPos, "#0.000") & " mの範囲内で設定して下さい"
                Lbl_gmHT(1).Text = "0.000 m ～ " & Format(GALDERENData.khn.B_Widths, "#0.000") & " mの範囲内で設定して下さい"
                Draw_Dat.Draw_Kju_Scl(Pic_gm10(1), Math.Abs(GALDERENData.khn.Jobu_Up_z - GALDERENData.khn.K_TopPos), 1)
                Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(1, 0, 0, GridofGPow(0), GridofGPow(1))
                Draw_Dat.Draw_Kju_Data(Pic_gm10(1), Pic_bm10(1), Math.Abs(GALDERENData.khn.Jobu_Up_z - GALDERENData.khn.K_TopPos), GALDERENData.khn.B_Widths, 1, GridofGPow(0), GridofGPow(1), Cmb_gmGpL(0), 0, -1, -1, -1)
                Draw_Dat.Draw_Kju_Scl(Pic_gm10(2), GALDERENData.khn.B_Widths, 0)
                Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(0, 0, 0, GridofGPow(2), GridofGPow(3))
                Draw_Dat.Draw_Kju_Data(Pic_gm10(2), Pic_bm10(2), GALDERENData.khn.B_Widths, 0, 0, GridofGPow(2), GridofGPow(3), Cmb_gmGpL(1), 0, -1, -1, -1)
            Case Else
                Lbl_gmHT(0).Text = "0.000 m ～ " & Format(GALDERENData.khn.B_Length, "#0.000") & " mの範囲内で設定して下さい"
                Lbl_gmHT(1).Text = "0.000 m ～ " & Format(GALDERENData.khn.B_Length, "#0.000") & " mの範囲内で設定して下さい"
                Draw_Dat.Draw_Kju_Scl(Pic_gm10(1), GALDERENData.khn.B_Length, 1)
                Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(1, 1, 0, GridofGPow(0), GridofGPow(1))
                Draw_Dat.Draw_Kju_Data(Pic_gm10(1), Pic_bm10(1), GALDERENData.khn.B_Length, GALDERENData.khn.B_Widths, 1, GridofGPow(0), GridofGPow(1), Cmb_gmGpL(0), 1, -1, -1, -1)
                Draw_Dat.Draw_Kju_Scl(Pic_gm10(2), GALDERENData.khn.B_Length, 0)
                Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(0, 1, 0, GridofGPow(2), GridofGPow(3))
                Draw_Dat.Draw_Kju_Data(Pic_gm10(2), Pic_bm10(2), GALDERENData.khn.B_Length, 0, 0, GridofGPow(2), GridofGPow(3), Cmb_gmGpL(1), 1, -1, -1, -1)
                ' This checks element 1 of KuiNum, not element Index. A count of exactly 1
                ' disables both group boxes.
                If GALDERENData.khn.KuiNum(1) = 1 Then
                    GroupBox15.Enabled = False
                    GroupBox12.Enabled = False
                Else
                    GroupBox15.Enabled = True
                    GroupBox12.Enabled = True
                End If
        End Select
        sw_Dsp = 1
    End Sub
End Class
End Namespace

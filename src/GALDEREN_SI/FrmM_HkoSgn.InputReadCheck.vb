' Moves one tab's editing state between the form controls and GALDERENData.jbk, and compares it
' with the Chkjbk snapshot. GetTabData_Hkp reads text boxes, check boxes, option buttons, combos
' and grids into jbk(Index), HCm and CmbNmKT. ChkTabData_Hkp calls it first and then compares
' jbk(Index) field by field with Chkjbk(Index), so running the check also stores the screen
' values. Set_Grid_GPow_Data goes the other way, writing GPos_H or GPos_V entries into a grid.
' Set_HT_Panel_Enabled leaves only the panel of the selected Tab_C001 page enabled.
Namespace GALDEREN_SI
Partial Public Class FrmM_HkoSgn
    Inherits System.Windows.Forms.Form

#Region "入力データ読込み処理"
    ''' <summary>
    ''' Copies the controls of tab Index into GALDERENData.jbk(Index) and the combo selections into HCm
    ''' and CmbNmKT. Val gives 0 for empty or non-numeric text, and stops at the first character it
    ''' cannot read.
    ''' </summary>
    Public Sub GetTabData_Hkp(ByVal Index As Integer, ByVal MFrm As frmMain)
        Dim n As Integer
        Dim i As Integer
        Dim j As Integer

        ' Tab_gm is offset by one from Index, so tab 0 of the data reads the selected page of
        ' MFrm.Tab_gm(1).
        sw_Tab_HV(Index) = MFrm.Tab_gm(Index + 1).SelectedIndex
        ' Each of these fields holds two entries, indexed 0 and 1, and the Pich_T/Pich_Y pitches
        ' are two-by-two.
        For i = 0 To 1
            GALDERENData.jbk(Index).JBkb_T(i) = Val(Txt_gmJKBv(i).Text)
            GALDERENData.jbk(Index).JBkb_Y(i) = Val(Txt_gmJKBh(i).Text)
            GALDERENData.jbk(Index).HTK(i).TKei = Cmb_gmHTK(i).SelectedIndex
            GALDERENData.jbk(Index).HTK(i).Cple = Val(Txt_gmHTK(i, 0).Text)
            GALDERENData.jbk(Index).HTK(i).Pich = Val(Txt_gmHTK(i, 1).Text)
            For j = 0 To 1
                GALDERENData.jbk(Index).Pich_T(i, j) = Val(Txt_gmPicv(i, j).Text)
                GALDERENData.jbk(Index).Pich_Y(i, j) = Val(Txt_gmPich(i, j).Text)
            Next j
        Next i

        ' Sw_TKF takes its source from a different check box depending on Chk_gm0220. When
        ' Chk_gm0220 is unchecked, Sw_TKF follows Chk_gmHTK and Sw_BzShgn is 0. When it is
        ' checked, Sw_TKF follows Chk_gm0201 and Sw_BzShgn is 1.
        If Chk_gm0220.Checked = False Then
            GALDERENData.jbk(Index).Sw_BzShgn = 0
            If Chk_gmHTK.Checked = False Then GALDERENData.jbk(Index).Sw_TKF = 0 Else GALDERENData.jbk(Index).Sw_TKF = 1
        Else
            GALDERENData.jbk(Index).Sw_BzShgn = 1
            If Chk_gm0201.Checked = False Then GALDERENData.jbk(Index).Sw_TKF = 0 Else GALDERENData.jbk(Index).Sw_TKF = 1
        End If
        If Chk_gm0200.Checked = False Then GALDERENData.jbk(Index).sw_TK_c = 0 Else GALDERENData.jbk(Index).sw_TK_c = 1

        ' Each option pair is stored as 0 when the named option is selected and 1 otherwise, so a
        ' form with neither option selected also stores 1.
        If Opt_gm0202.Checked = True Then GALDERENData.jbk(Index).sw_TK_hs = 0 Else GALDERENData.jbk(Index).sw_TK_hs = 1
        If Opt_gm0200.Checked = True Then GALDERENData.jbk(Index).sw_Haba = 0 Else GALDERENData.jbk(Index).sw_Haba = 1
        GALDERENData.jbk(Index).Haba = Val(Txt_gm0200.Text)

        ' Tab 0 always reads grid 0, passing 0 instead of the combo selection. It reads grid 1
        ' with Cmb_gm0200's selection only when KuiNum(0) > 0. Every other tab reads every grid in
        ' GridofBzTK with the combo selection, and reads none when its KuiNum is 0.
        Select Case Index
            Case 0
                n = 0
                Call Get_Grid_Bz_Edt_Data(GridofBzTK(n), Index, n, 0, Chk_gm0200.Checked, _
                                          Chk_gm0201.Checked, Opt_gm0202.Checked)
                If GALDERENData.khn.KuiNum(Index) > 0 Then
                    n = 1
                    Call Get_Grid_Bz_Edt_Data(GridofBzTK(n), Index, n, Cmb_gm0200.SelectedIndex, Chk_gm0200.Checked, _
                                              Chk_gm0201.Checked, Opt_gm0202.Checked)
                End If
            Case Else
                If GALDERENData.khn.KuiNum(Index) > 0 Then
                    For n = 0 To GridofBzTK.Length - 1
                        Call Get_Grid_Bz_Edt_Data(GridofBzTK(n), Index, n, Cmb_gm0200.SelectedIndex, _
                                                  Chk_gm0200.Checked, Chk_gm0201.Checked, Opt_gm0202.Checked)
                    Next n
                End If
        End Select
        ' The stored switch is inverted relative to the check box: unchecked gives 1 and checked
        ' gives 0.
        If Chk_gmHK.Checked = False Then GALDERENData.jbk(Index).sw_HTK_h = 1 Else GALDERENData.jbk(Index).sw_HTK_h = 0
        GALDERENData.jbk(Index).m_dk = Val(Txt_gmjs.Text)
        If Opt_gmjs(0).Checked = True Then GALDERENData.jbk(Index).sw_k = 0 Else GALDERENData.jbk(Index).sw_k = 1

        ' Row 0 (j = 0) reads GridofGPow(0) and (1) using the Cmb10_h entry picked by
        ' Cmb_gmGpL(0). Row 1 reads GridofGPow(2) and (3) using Cmb10_v. A combo with no items
        ' skips its pair of grids and leaves CmbN10b unchanged.
        For j = 0 To 1
            If Cmb_gmGpL(j).Items.Count > 0 Then
                HCm(Index).CmbN10b(j) = Cmb_gmGpL(j).SelectedIndex
                For n = 0 To 1
                    If j = 0 Then
                        ' EndEdit commits a cell still being typed in, so its value is in the grid
                        ' before Get_Grid_GPow_Data reads it.
                        GridofGPow(n).EndEdit()
                        Call Get_Grid_GPow_Data(GridofGPow(n), n, j, Index, HCm(Index).Cmb10_h(HCm(Index).CmbN10b(j)))
                    Else
                        GridofGPow(n + 2).EndEdit()
                        Call Get_Grid_GPow_Data(GridofGPow(n + 2), n, j, Index, HCm(Index).Cmb10_v(HCm(Index).CmbN10b(j)))
                    End If
                Next n
            End If
        Next j
        ' The combo selections are stored before the grids are read, because CmbNmKT picks which
        ' CmbKTNm entry each grid is read against.
        CmbNmKT(Index, 0) = Cmb_gmKuT(0).SelectedIndex
        CmbNmKT(Index, 1) = Cmb_gmKuT(1).SelectedIndex
        For n = 0 To 1
            For j = 0 To 1
                ' A selection of -1 means nothing is chosen in that combo, and its grids are not
                ' read.
                If CmbNmKT(Index, j) >= 0 Then
                    ' Commits any pending cell edit so the read sees the value currently on
                    ' screen.
                    GridofKuiTo(j, n).EndEdit()
                    Call Get_Grid_KuiTo_Data(GridofKuiTo(j, n), n, Index, CmbKTNm(Index, j, CmbNmKT(Index, j)), j)
                End If
            Next j
        Next n
    End Sub
#End Region

#Region "入力情報のチェック"
    ''' <summary>
    ''' Returns -1 when any field of jbk(Index) differs from the Chkjbk snapshot, otherwise 0.
    ''' GALDERENData is overwritten with the form values as a side effect.
    ''' </summary>
    Public Function ChkTabData_Hkp(ByVal Index As Integer, ByVal MFrm As frmMain) As Integer
        Dim p As Integer
        Dim n As Integer
        Dim j As Integer
        Dim i As Integer
        Dim kui As Integer
        Dim Svflg As Integer

        Dim chk1 As Integer

        ' Copy the form into GALDERENData first, so the comparison with the Chkjbk snapshot sees what
        ' is on screen now rather than the last stored values.
        Call GetTabData_Hkp(Index, MFrm)
        ' The Do While runs its body exactly once, because chk1 is set to 1 at the end. The Exit
        ' For statements inside it only leave the innermost For, not this loop.
        chk1 = 0
        Svflg = 0
        Do While Svflg = 0 And chk1 = 0
            If Chkjbk(Index).m_dk <> GALDERENData.jbk(Index).m_dk Then Svflg = -1
            If Chkjbk(Index).sw_k <> GALDERENData.jbk(Index).sw_k Then Svflg = -1
            If Chkjbk(Index).Sw_TKF <> GALDERENData.jbk(Index).Sw_TKF Then Svflg = -1
            If Chkjbk(Index).sw_HTK_h <> GALDERENData.jbk(Index).sw_HTK_h Then Svflg = -1
            If Chkjbk(Index).Sw_BzShgn <> GALDERENData.jbk(Index).Sw_BzShgn Then Svflg = -1
            If Chkjbk(Index).sw_Haba <> GALDERENData.jbk(Index).sw_Haba Then Svflg = -1
            If Chkjbk(Index).Haba <> GALDERENData.jbk(Index).Haba Then Svflg = -1
            If Chkjbk(Index).sw_TK_c <> GALDERENData.jbk(Index).sw_TK_c Then Svflg = -1
            If Chkjbk(Index).sw_TK_hs <> GALDERENData.jbk(Index).sw_TK_hs Then Svflg = -1


            ' jbp_H is compared only when both sides exist. If either is Nothing, no difference is
            ' recorded for it. A length difference counts as a change without comparing the
            ' entries.
            If IsNothing(GALDERENData.jbk(Index).jbp_H) = False And IsNothing(Chkjbk(Index).jbp_H) = False Then
                If Chkjbk(Index).jbp_H.Length <> GALDERENData.jbk(Index).jbp_H.Length Then
                    Svflg = -1
                Else
                    For p = 0 To Chkjbk(Index).jbp_H.Length - 1
                        For n = 0 To 1
                            If Chkjbk(Index).jbp_H(p).TKKN(n) <> GALDERENData.jbk(Index).jbp_H(p).TKKN(n) Then Svflg = -1
                            If Chkjbk(Index).jbp_H(p).TKFN(n) <> GALDERENData.jbk(Index).jbp_H(p).TKFN(n) Then Svflg = -1
                            If Chkjbk(Index).jbp_H(p).JBkb(n) <> GALDERENData.jbk(Index).jbp_H(p).JBkb(n) Then Svflg = -1
                            If Chkjbk(Index).jbp_H(p).Pich(n) <> GALDERENData.jbk(Index).jbp_H(p).Pich(n) Then Svflg = -1
                            If Chkjbk(Index).jbp_H(p).TKHn(n) <> GALDERENData.jbk(Index).jbp_H(p).TKHn(n) Then Svflg = -1
                        Next n
                    Next p
                End If
            End If

            ' Same rule as for jbp_H: both must be non-Nothing, and unequal lengths count as a
            ' change.
            If IsNothing(GALDERENData.jbk(Index).jbp_V) = False And IsNothing(Chkjbk(Index).jbp_V) = False Then
                If Chkjbk(Index).jbp_V.Length <> GALDERENData.jbk(Index).jbp_V.Length Then
                    Svflg = -1
                Else
                    For p = 0 To Chkjbk(Index).jbp_V.Length - 1
                        For n = 0 To 1
                            If Chkjbk(Index).jbp_V(p).TKKN(n) <> GALDERENData.jbk(Index).jbp_V(p).TKKN(n) Then Svflg = -1
                            If Chkjbk(Index).jbp_V(p).TKFN(n) <> GALDERENData.jbk(Index).jbp_V(p).TKFN(n) Then Svflg = -1
                            If Chkjbk(Index).jbp_V(p).JBkb(n) <> GALDERENData.jbk(Index).jbp_V(p).JBkb(n) Then Svflg = -1
                            If Chkjbk(Index).jbp_V(p).Pich(n) <> GALDERENData.jbk(Index).jbp_V(p).Pich(n) Then Svflg = -1
                            If Chkjbk(Index).jbp_V(p).TKHn(n) <> GALDERENData.jbk(Index).jbp_V(p).TKHn(n) Then Svflg = -1
                        Next n
                    Next p
                End If
            End If

            For n = 0 To 1
                If Chkjbk(Index).JBkb_T(n) <> GALDERENData.jbk(Index).JBkb_T(n) Then Svflg = -1
                If Chkjbk(Index).JBkb_Y(n) <> GALDERENData.jbk(Index).JBkb_Y(n) Then Svflg = -1
                If Chkjbk(Index).HTK(n).TKei <> GALDERENData.jbk(Index).HTK(n).TKei Then Svflg = -1
                If Chkjbk(Index).HTK(n).Cple <> GALDERENData.jbk(Index).HTK(n).Cple Then Svflg = -1
                If Chkjbk(Index).HTK(n).Pich <> GALDERENData.jbk(Index).HTK(n).Pich Then Svflg = -1
                For j = 0 To 1
                    If Chkjbk(Index).Pich_T(n, j) <> GALDERENData.jbk(Index).Pich_T(n, j) Then Svflg = -1
                    If Chkjbk(Index).Pich_Y(n, j) <> GALDERENData.jbk(Index).Pich_Y(n, j) Then Svflg = -1
                Next j
            Next n

            ' GPos_H is checked for entries 0 to 16. A difference in npT or npS sets the flag and
            ' leaves the n loop, so later entries are not compared. The value loops use
            ' GALDERENData's count, which by then equals Chkjbk's count.
            For n = 0 To 16
                If Chkjbk(Index).GPos_H(n).npT <> GALDERENData.jbk(Index).GPos_H(n).npT Then
                    Svflg = -1
                    Exit For
                End If
                For j = 0 To GALDERENData.jbk(Index).GPos_H(n).npT - 1
                    ' Values differing by at most 0.0001 count as equal. For example, 1.00005
                    ' against 1.0 is no change, while 1.0002 against 1.0 is a change.
                    If Math.Abs(Chkjbk(Index).GPos_H(n).Xi(j) - GALDERENData.jbk(Index).GPos_H(n).Xi(j)) > 0.0001 Then Svflg = -1
                    If Math.Abs(Chkjbk(Index).GPos_H(n).Qi(j) - GALDERENData.jbk(Index).GPos_H(n).Qi(j)) > 0.0001 Then Svflg = -1
                    If Math.Abs(Chkjbk(Index).GPos_H(n).Xj(j) - GALDERENData.jbk(Index).GPos_H(n).Xj(j)) > 0.0001 Then Svflg = -1
                    If Math.Abs(Chkjbk(Index).GPos_H(n).Qj(j) - GALDERENData.jbk(Index).GPos_H(n).Qj(j)) > 0.0001 Then Svflg = -1
                Next j
                If Chkjbk(Index).GPos_H(n).npS <> GALDERENData.jbk(Index).GPos_H(n).npS Then
                    Svflg = -1
                    Exit For
                End If
                For j = 0 To GALDERENData.jbk(Index).GPos_H(n).npS - 1
                    If Math.Abs(Chkjbk(Index).GPos_H(n).ys(j) - GALDERENData.jbk(Index).GPos_H(n).ys(j)) > 0.0001 Then Svflg = -1
                    If Math.Abs(Chkjbk(Index).GPos_H(n).Pk(j) - GALDERENData.jbk(Index).GPos_H(n).Pk(j)) > 0.0001 Then Svflg = -1
                    If Math.Abs(Chkjbk(Index).GPos_H(n).Mk(j) - GALDERENData.jbk(Index).GPos_H(n).Mk(j)) > 0.0001 Then Svflg = -1
                Next j
            Next n

            ' GPos_V uses the same rules as GPos_H but covers entries 0 to 12.
            For n = 0 To 12
                If Chkjbk(Index).GPos_V(n).npT <> GALDERENData.jbk(Index).GPos_V(n).npT Then
                    Svflg = -1
                    Exit For
                End If
                For j = 0 To GALDERENData.jbk(Index).GPos_V(n).npT - 1
                    If Math.Abs(Chkjbk(Index).GPos_V(n).Xi(j) - GALDERENData.jbk(Index).GPos_V(n).Xi(j)) > 0.0001 Then Svflg = -1
                    If Math.Abs(Chkjbk(Index).GPos_V(n).Qi(j) - GALDERENData.jbk(Index).GPos_V(n).Qi(j)) > 0.0001 Then Svflg = -1
                    If Math.Abs(Chkjbk(Index).GPos_V(n).Xj(j) - GALDERENData.jbk(Index).GPos_V(n).Xj(j)) > 0.0001 Then Svflg = -1
                    If Math.Abs(Chkjbk(Index).GPos_V(n).Qj(j) - GALDERENData.jbk(Index).GPos_V(n).Qj(j)) > 0.0001 Then Svflg = -1
                Next j
                If Chkjbk(Index).GPos_V(n).npS <> GALDERENData.jbk(Index).GPos_V(n).npS Then
                    Svflg = -1
                    Exit For
                End If
                For j = 0 To GALDERENData.jbk(Index).GPos_V(n).npS - 1
                    If Math.Abs(Chkjbk(Index).GPos_V(n).ys(j) - GALDERENData.jbk(Index).GPos_V(n).ys(j)) > 0.0001 Then Svflg = -1
                    If Math.Abs(Chkjbk(Index).GPos_V(n).Pk(j) - GALDERENData.jbk(Index).GPos_V(n).Pk(j)) > 0.0001 Then Svflg = -1
                    If Math.Abs(Chkjbk(Index).GPos_V(n).Mk(j) - GALDERENData.jbk(Index).GPos_V(n).Mk(j)) > 0.0001 Then Svflg = -1
                Next j
            Next n

            ' Each of the four i groups is checked for two p rows. Row 0 covers KuiNum entries and
            ' row 1 covers one fewer. With KuiNum = 3, p = 0 compares n = 0..2 and p = 1 compares
            ' n = 0..1.
            For i = 0 To 3
                For p = 0 To 1
                    Select Case p
                        Case 0
                            kui = GALDERENData.khn.KuiNum(Index)
                        Case Else
                            kui = GALDERENData.khn.KuiNum(Index) - 1
                    End Select
                    ' A chkKuiNum or KuT size mismatch exits only the p loop, so the i loop
                    ' carries on and may set the flag again.
                    If Chkjbk(Index).chkKuiNum <> GALDERENData.jbk(Index).chkKuiNum Then
                        Svflg = -1
                        Exit For
                    Else
                        If Chkjbk(Index).chkKuiNum = GALDERENData.jbk(Index).chkKuiNum And GALDERENData.jbk(Index).chkKuiNum > 0 Then
                            ' KuT.Length is the total element count of the three-dimensional
                            ' array, so a different shape with the same total size passes this
                            ' test.
                            If Math.Abs(Chkjbk(Index).KuT.Length - GALDERENData.jbk(Index).KuT.Length) > 0.0001 Then
                                Svflg = -1
                                Exit For
                            End If
                            ' When KuiNum is 1, row p = 1 has kui = 0 and compares nothing. The
                            ' Exit For statements here leave only the j loop after the first
                            ' mismatch.
                            For n = 0 To kui - 1
                                For j = 0 To 1
                                    If Math.Abs(Chkjbk(Index).KuT(i, p, n).Mh(j) - GALDERENData.jbk(Index).KuT(i, p, n).Mh(j)) > 0.0001 Then
                                        Svflg = -1
                                        Exit For
                                    End If
                                    If Math.Abs(Chkjbk(Index).KuT(i, p, n).Mv(j) - GALDERENData.jbk(Index).KuT(i, p, n).Mv(j)) > 0.0001 Then
                                        Svflg = -1
                                        Exit For
                                    End If
                                    If Math.Abs(Chkjbk(Index).KuT(i, p, n).Hk(j) - GALDERENData.jbk(Index).KuT(i, p, n).Hk(j)) > 0.0001 Then
                                        Svflg = -1
                                        Exit For
                                    End If
                                    If Math.Abs(Chkjbk(Index).KuT(i, p, n).Vk(j) - GALDERENData.jbk(Index).KuT(i, p, n).Vk(j)) > 0.0001 Then
                                        Svflg = -1
                                        Exit For
                                    End If
                                Next j
                            Next n
                        End If
                    End If
                Next p
            Next i
            chk1 = 1
        Loop
        ChkTabData_Hkp = Svflg

        Return Svflg

    End Function
#End Region

#Region "補正表の編集禁止設定"
    ''' <summary>
    ''' Nothing changes while Tab_C001 is disabled. Otherwise Pnl_gmHT is indexed by tab page, so it
    ''' needs at least as many entries as Tab_C001 has pages.
    ''' </summary>
    Private Sub Set_HT_Panel_Enabled()
        If Tab_C001.Enabled = True Then
            Dim i As Integer
            For i = 0 To Tab_C001.TabPages.Count - 1
                If i = Tab_C001.SelectedIndex Then
                    Pnl_gmHT(i).Enabled = True
                Else
                    Pnl_gmHT(i).Enabled = False
                End If
            Next i
        End If
    End Sub
#End Region

#Region "グリッドにGPosデータセット"
    ''' <summary>
    ''' Index chooses the table layout. Index 0 shows npT rows of Xi, Qi, Xj, Qj, and Index 1 shows
    ''' npS rows of ys, Pk, Mk; any other value writes nothing. sw 0 selects GPos_H and any other
    ''' value selects GPos_V. p is the jbk entry and n the GPos entry.
    ''' </summary>
    Private Sub Set_Grid_GPow_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, _
                                   ByVal sw As Integer, ByVal p As Integer, ByVal n As Integer)
        Dim i As Integer
        If sw = 0 Then
            Select Case Index
                Case 0
                    ' The grid must already have at least npT rows. Row headers are numbered from
                    ' 1.
                    For i = 0 To GALDERENData.jbk(p).GPos_H(n).npT - 1
                        Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
                        ' "##0.000" always shows three decimals, so 12.5 is displayed as "12.500"
                        ' and 0 as "0.000".
                        Grid.Rows(i).Cells(0).Value = Format(GALDERENData.jbk(p).GPos_H(n).Xi(i), "##0.000")
                        Grid.Rows(i).Cells(1).Value = Format(GALDERENData.jbk(p).GPos_H(n).Qi(i), "##0.000")
                        Grid.Rows(i).Cells(2).Value = Format(GALDERENData.jbk(p).GPos_H(n).Xj(i), "##0.000")
                        Grid.Rows(i).Cells(3).Value = Format(GALDERENData.jbk(p).GPos_H(n).Qj(i), "##0.000")
                    Next i
                    ' Rows past the filled count are blanked so values from an earlier, longer
                    ' table do not stay visible.
                    For i = GALDERENData.jbk(p).GPos_H(n).npT To Grid.Rows.Count - 1
                        Grid.Rows(i).HeaderCell.Value = ""
                        Grid.Rows(i).Cells(0).Value = ""
                        Grid.Rows(i).Cells(1).Value = ""
                        Grid.Rows(i).Cells(2).Value = ""
                        Grid.Rows(i).Cells(3).Value = ""
                    Next i
                    ' AEC_RowCount is set to the number of filled rows, which is 0 when npT is 0.
                    Grid.AEC_RowCount = GALDERENData.jbk(p).GPos_H(n).npT
                Case 1
                    ' Same filling as the four-column case, but with three columns and npS as the
                    ' row count.
                    For i = 0 To GALDERENData.jbk(p).GPos_H(n).npS - 1
                        Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
                        Grid.Rows(i).Cells(0).Value = Format(GALDERENData.jbk(p).GPos_H(n).ys(i), "##0.000")
                        Grid.Rows(i).Cells(1).Value = Format(GALDERENData.jbk(p).GPos_H(n).Pk(i), "##0.000")
                        Grid.Rows(i).Cells(2).Value = Format(GALDERENData.jbk(p).GPos_H(n).Mk(i), "##0.000")
                    Next i
                    For i = GALDERENData.jbk(p).GPos_H(n).npS To Grid.Rows.Count - 1
                        Grid.Rows(i).HeaderCell.Value = ""
                        Grid.Rows(i).Cells(0).Value = ""
                        Grid.Rows(i).Cells(1).Value = ""
                        Grid.Rows(i).Cells(2).Value = ""
                    Next i
                    Grid.AEC_RowCount = GALDERENData.jbk(p).GPos_H(n).npS
            End Select
        Else
            ' Any nonzero sw reads GPos_V, with the same column layouts as the GPos_H branch
            ' above.
            Select Case Index
                Case 0
                    For i = 0 To GALDERENData.jbk(p).GPos_V(n).npT - 1
                        Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
                        Grid.Rows(i).Cells(0).Value = Format(GALDERENData.jbk(p).GPos_V(n).Xi(i), "##0.000")
                        Grid.Rows(i).Cells(1).Value = Format(GALDERENData.jbk(p).GPos_V(n).Qi(i), "##0.000")
                        Grid.Rows(i).Cells(2).Value = Format(GALDERENData.jbk(p).GPos_V(n).Xj(i), "##0.000")
                        Grid.Rows(i).Cells(3).Value = Format(GALDERENData.jbk(p).GPos_V(n).Qj(i), "##0.000")
                    Next i
                    For i = GALDERENData.jbk(p).GPos_V(n).npT To Grid.Rows.Count - 1
                        Grid.Rows(i).HeaderCell.Value = ""
                        Grid.Rows(i).Cells(0).Value = ""
                        Grid.Rows(i).Cells(1).Value = ""
                        Grid.Rows(i).Cells(2).Value = ""
                        Grid.Rows(i).Cells(3).Value = ""
                    Next i
                    Grid.AEC_RowCount = GALDERENData.jbk(p).GPos_V(n).npT
                Case 1
                    For i = 0 To GALDERENData.jbk(p).GPos_V(n).npS - 1
                        Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
                        Grid.Rows(i).Cells(0).Value = Format(GALDERENData.jbk(p).GPos_V(n).ys(i), "##0.000")
                        Grid.Rows(i).Cells(1).Value = Format(GALDERENData.jbk(p).GPos_V(n).Pk(i), "##0.000")
                        Grid.Rows(i).Cells(2).Value = Format(GALDERENData.jbk(p).GPos_V(n).Mk(i), "##0.000")
                    Next i
                    ' Clears the leftover rows of the three-column vertical table before the row
                    ' count is set.
                    For i = GALDERENData.jbk(p).GPos_V(n).npS To Grid.Rows.Count - 1
                        Grid.Rows(i).HeaderCell.Value = ""
                        Grid.Rows(i).Cells(0).Value = ""
                        Grid.Rows(i).Cells(1).Value = ""
                        Grid.Rows(i).Cells(2).Value = ""
                    Next i
                    Grid.AEC_RowCount = GALDERENData.jbk(p).GPos_V(n).npS
            End Select
        End If
    End Sub
#End Region
End Class
End Namespace

' Compares the form's inputs with the project data held in GALDERENData, and moves grid contents
' between the form and that data in both directions. ChkTabData_Gnk reads the text boxes and
' option controls directly, then calls the Get_Grid_* readers so that GALDERENData.GHR is
' refreshed from the grids before it is compared field by field against chkGHR. The Set_Grid_*
' methods fill grids from GALDERENData, and the Get_Grid_* methods read them back and rebuild the
' counts np and npT. The GPos_Y and GPos_T readers and writers act on the entry chosen by HrGRow,
' so HrGRow must point at the intended row before they run. Set_Genk_GanmaF_Enabled enables groups
' of labels and text boxes from the column-0 values of a pair of grids.
Namespace GALDEREN_SI
Partial Public Class FrmM_GnkJkn
    Inherits System.Windows.Forms.Form

    Friend WithEvents Chk_gm0500 As System.Windows.Forms.CheckBox
    Friend WithEvents Opt_gm0500 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Txt_gm0750 to Txt_gm0756 are each compared with a single scalar in ChkTabData_Gnk:
    ''' wlim(0,0), wlim(0,1), Tk_Oryk_a, m_dk2, EpFAs, wlim(1,0) and wlim(1,1), in the order 0750 to
    ''' 0756.
    ''' </summary>
    Friend WithEvents Txt_gm0753 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0752 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0755 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0756 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0750 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0751 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0754 As System.Windows.Forms.TextBox
    Friend WithEvents GridofHrGPow000 As GARDENIA_GRID

    ''' <summary>
    ''' Label n heads the text boxes Txt_gm5g(4n) to Txt_gm5g(4n+3). Set_Genk_GanmaF_Enabled uses
    ''' labels 0 to 29, which covers text boxes 0 to 119.
    ''' </summary>
    Public Lbl_gm5g() As Label

    ''' <summary>
    ''' This is a flat array. Entries 0 to 63 hold GanmaF(0,k1,k2) for 16 rows of 4, and entries
    ''' from 64 hold GanmaF(1,k1,k2) for 14 rows of 4. The index is k1*4+k2+offset, so GanmaF(1,2,3)
    ''' is at 2*4+3+64 = 75.
    ''' </summary>
    Private Txt_gm5g() As TextBox
    ''' <summary>
    ''' Entries 0 to 11 hold GanmaB(i,k2) as 3 rows of 4. Entries 12 to 17 hold GanmaM(i,k2) as 2
    ''' rows of 3, so GanmaM(1,2) is at 1*3+2+12 = 17. Entries 18 to 23 hold GanmaI(0) to GanmaI(5).
    ''' </summary>
    Private Txt_gm7g() As TextBox
    ''' <summary>
    ''' The element index is passed as Index to Get_Grid_HrGPow_Data. Element 0 feeds GPos_Y and
    ''' element 1 feeds GPos_T.
    ''' </summary>
    Private GridofHrPow() As GARDENIA_GRID
    ''' <summary>
    ''' The first index is passed as the last argument of Get_Grid_HrgKT_Data, and the second index
    ''' is passed as its k1.
    ''' </summary>
    Private GridofHrGKT(,) As GARDENIA_GRID
    Private GridofHrVPw() As GARDENIA_GRID

    ''' <summary>
    ''' Returns -1 when anything on the form differs from the stored project data and 0 when all
    ''' match. The grids are also written into GALDERENData on the way, so this is not a read-only check.
    ''' </summary>
    Public Function ChkTabData_Gnk() As Integer
        Dim i As Integer, j As Integer, LPs As Integer
        Dim bh As Integer = 0
        ' Any mismatch sets nyu to -1, and nothing sets it back to 0. A later match therefore
        ' cannot clear an earlier difference.
        Dim nyu As Integer = 0

        ' The body runs once. bh is set to 1 at its end, so the condition fails on the next test
        ' whatever nyu holds.
        Do While nyu = 0 And bh = 0
            i = 0
            j = 0
            LPs = 16
            For k1 = 0 To LPs - 1
                For k2 = 0 To 3
                    ' Val reads the leading numeric part of the text, and empty text gives 0, so
                    ' an empty box matches a stored 0. The comparison is exact, with no tolerance.
                    If Val(Txt_gm5g(k1 * 4 + k2 + j).Text) <> GALDERENData.Gnk.GanmaF(i, k1, k2) Then nyu = -1
                Next k2
            Next k1
            ' The second GanmaF block has 14 rows and starts at offset 64, directly after the 16×4
            ' entries of the first block.
            i = 1
            j = 64
            LPs = 14
            For k1 = 0 To LPs - 1
                For k2 = 0 To 3
                    If Val(Txt_gm5g(k1 * 4 + k2 + j).Text) <> GALDERENData.Gnk.GanmaF(i, k1, k2) Then nyu = -1
                Next k2
            Next k1
            j = 0
            For i = 0 To 2
                For k2 = 0 To 3
                    If Val(Txt_gm7g(i * 4 + k2 + j).Text) <> GALDERENData.Gnk.GanmaB(i, k2) Then nyu = -1
                Next k2
            Next i
            j = 12
            For i = 0 To 1
                For k2 = 0 To 2
                    If Val(Txt_gm7g(i * 3 + k2 + j).Text) <> GALDERENData.Gnk.GanmaM(i, k2) Then nyu = -1
                Next k2
            Next i
            j = 18
            For i = 0 To 5
                If Val(Txt_gm7g(i + j).Text) <> GALDERENData.Gnk.GanmaI(i) Then nyu = -1
            Next i
            ' A checked Opt_gm0500 must pair with sw_wlim = 0, and an unchecked one must pair with
            ' 1. Any other stored value counts as a difference either way.
            If Opt_gm0500.Checked = True Then
                If GALDERENData.Gnk.sw_wlim <> 0 Then nyu = -1
            Else
                If GALDERENData.Gnk.sw_wlim <> 1 Then nyu = -1
            End If
            If Val(Txt_gm0750.Text) <> GALDERENData.Gnk.wlim(0, 0) Then nyu = -1
            If Val(Txt_gm0751.Text) <> GALDERENData.Gnk.wlim(0, 1) Then nyu = -1
            If Val(Txt_gm0755.Text) <> GALDERENData.Gnk.wlim(1, 0) Then nyu = -1
            If Val(Txt_gm0756.Text) <> GALDERENData.Gnk.wlim(1, 1) Then nyu = -1
            If Val(Txt_gm0752.Text) <> GALDERENData.Gnk.Tk_Oryk_a Then nyu = -1
            If Val(Txt_gm0753.Text) <> GALDERENData.Gnk.m_dk2 Then nyu = -1
            If Val(Txt_gm0754.Text) <> GALDERENData.Gnk.EpFAs Then nyu = -1
            ' An unchecked Chk_gm0500 must pair with sw_KBR_mx = 0, and a checked one must pair
            ' with 1.
            If Chk_gm0500.Checked = False Then
                If GALDERENData.Gnk.sw_KBR_mx <> 0 Then nyu = -1
            Else
                If GALDERENData.Gnk.sw_KBR_mx <> 1 Then nyu = -1
            End If
            ' Hkd is compared before the grid readers below run, so it is checked against the
            ' stored GHR value.
            If chkGHR.Hkd <> GALDERENData.GHR.Hkd Then nyu = -1
            ' Commits a cell edit still in progress, so the value being typed is in the cell
            ' before Get_Grid_Hr_Data reads it.
            GridofHrGPow000.EndEdit()

            ' From here on, GALDERENData.GHR holds the grid contents, and the comparisons below are
            ' against chkGHR. Reading the grids must therefore stay ahead of these comparisons.
            Get_Grid_Hr_Data(GridofHrGPow000)
            For i = 0 To 1
                GridofHrPow(i).EndEdit()
                Get_Grid_HrGPow_Data(GridofHrPow(i), i)
            Next i

            For k1 = 0 To 1
                ' Both first-index rows of GridofHrGKT are read for each k1, with CmbN50b passed
                ' along. GridofHrVPw below is read the same way with CmbN60b.
                Get_Grid_HrgKT_Data(GridofHrGKT(0, k1), k1, CmbN50b, 0)
                Get_Grid_HrgKT_Data(GridofHrGKT(1, k1), k1, CmbN50b, 1)
            Next k1
            For k1 = 0 To 1
                Get_Grid_HrVPw_Data(GridofHrVPw(k1), k1, CmbN60b)
            Next k1

            ' If the row counts differ, the whole per-row block is skipped, including the KuT
            ' checks, because the indexes would not line up. GPos_V below is still compared.
            If chkGHR.np <> GALDERENData.GHR.np Then
                nyu = -1
            Else
                For i = 0 To GALDERENData.GHR.np - 1
                    ' Differences up to 0.0001 count as equal. For example, 2.50004 against 2.5
                    ' passes, while 2.5002 against 2.5 is a difference.
                    If Math.Abs(chkGHR.hd(i) - GALDERENData.GHR.hd(i)) > 0.0001 Then nyu = -1
                    If Math.Abs(chkGHR.ni(i) - GALDERENData.GHR.ni(i)) > 0.0001 Then nyu = -1
                    ' The npT counts are compared first. The point-by-point loop runs only when
                    ' they agree, so it never indexes past the shorter list.
                    If chkGHR.GPos_Y(i).npT <> GALDERENData.GHR.GPos_Y(i).npT Then
                        nyu = -1
                    Else
                        For j = 0 To GALDERENData.GHR.GPos_Y(i).npT - 1
                            If Math.Abs(chkGHR.GPos_Y(i).Xi(j) - GALDERENData.GHR.GPos_Y(i).Xi(j)) > 0.0001 Then nyu = -1
                            If Math.Abs(chkGHR.GPos_Y(i).Qi(j) - GALDERENData.GHR.GPos_Y(i).Qi(j)) > 0.0001 Then nyu = -1
                            If Math.Abs(chkGHR.GPos_Y(i).Xj(j) - GALDERENData.GHR.GPos_Y(i).Xj(j)) > 0.0001 Then nyu = -1
                            If Math.Abs(chkGHR.GPos_Y(i).Qj(j) - GALDERENData.GHR.GPos_Y(i).Qj(j)) > 0.0001 Then nyu = -1
                        Next j
                    End If
                    If chkGHR.GPos_T(i).npT <> GALDERENData.GHR.GPos_T(i).npT Then
                        nyu = -1
                    Else
                        For j = 0 To GALDERENData.GHR.GPos_T(i).npT - 1
                            If Math.Abs(chkGHR.GPos_T(i).Xi(j) - GALDERENData.GHR.GPos_T(i).Xi(j)) > 0.0001 Then nyu = -1
                            If Math.Abs(chkGHR.GPos_T(i).Qi(j) - GALDERENData.GHR.GPos_T(i).Qi(j)) > 0.0001 Then nyu = -1
                            If Math.Abs(chkGHR.GPos_T(i).Xj(j) - GALDERENData.GHR.GPos_T(i).Xj(j)) > 0.0001 Then nyu = -1
                            If Math.Abs(chkGHR.GPos_T(i).Qj(j) - GALDERENData.GHR.GPos_T(i).Qj(j)) > 0.0001 Then nyu = -1
                        Next j
                    End If
                    ' For k1 = 0 the loop covers KuiNum(0) entries, and for k1 = 1 it covers one
                    ' fewer. With KuiNum(0) = 5 that gives 5 and then 4.
                    For k1 = 0 To 1
                        If k1 = 0 Then
                            LPs = GALDERENData.khn.KuiNum(0)
                        Else
                            LPs = GALDERENData.khn.KuiNum(0) - 1
                        End If
                        ' Only the third dimension of KuT_Y is compared before indexing. If the
                        ' lengths differ, that alone counts as a difference.
                        If chkGHR.KuT_Y.GetLength(2) = GALDERENData.GHR.KuT_Y.GetLength(2) Then
                            For k2 = 0 To LPs - 1
                                ' Each Ks value checks Mv and Vk in both KuT_Y and KuT_T at the
                                ' same (i, k1, k2).
                                For Ks = 0 To 1
                                    If Math.Abs(chkGHR.KuT_Y(i, k1, k2).Mv(Ks) - GALDERENData.GHR.KuT_Y(i, k1, k2).Mv(Ks)) > 0.0001 Then nyu = -1
                                    If Math.Abs(chkGHR.KuT_Y(i, k1, k2).Vk(Ks) - GALDERENData.GHR.KuT_Y(i, k1, k2).Vk(Ks)) > 0.0001 Then nyu = -1
                                    If Math.Abs(chkGHR.KuT_T(i, k1, k2).Mv(Ks) - GALDERENData.GHR.KuT_T(i, k1, k2).Mv(Ks)) > 0.0001 Then nyu = -1
                                    If Math.Abs(chkGHR.KuT_T(i, k1, k2).Vk(Ks) - GALDERENData.GHR.KuT_T(i, k1, k2).Vk(Ks)) > 0.0001 Then nyu = -1
                                Next Ks
                            Next k2
                        Else
                            nyu = -1
                        End If
                    Next k1
                Next i

            End If
            ' GPos_V is compared for indices 0 and 1 whatever the np comparison above decided.
            For i = 0 To 1
                If chkGHR.GPos_V(i).npT <> GALDERENData.GHR.GPos_V(i).npT Then
                    nyu = -1
                    ' Leaves the i loop at the first count mismatch. nyu is already -1, so
                    ' skipping the rest does not change the result.
                    Exit For
                Else
                    For j = 0 To GALDERENData.GHR.GPos_V(i).npT - 1
                        If Math.Abs(chkGHR.GPos_V(i).Xi(j) - GALDERENData.GHR.GPos_V(i).Xi(j)) > 0.0001 Then nyu = -1
                        If Math.Abs(chkGHR.GPos_V(i).Qi(j) - GALDERENData.GHR.GPos_V(i).Qi(j)) > 0.0001 Then nyu = -1
                        If Math.Abs(chkGHR.GPos_V(i).Xj(j) - GALDERENData.GHR.GPos_V(i).Xj(j)) > 0.0001 Then nyu = -1
                        If Math.Abs(chkGHR.GPos_V(i).Qj(j) - GALDERENData.GHR.GPos_V(i).Qj(j)) > 0.0001 Then nyu = -1
                    Next j
                End If
                ' npS is a separate count that governs ys, Pk and Mk, independent of npT.
                If chkGHR.GPos_V(i).npS <> GALDERENData.GHR.GPos_V(i).npS Then
                    nyu = -1
                    Exit For
                Else
                    For j = 0 To GALDERENData.GHR.GPos_V(i).npS - 1
                        If Math.Abs(chkGHR.GPos_V(i).ys(j) - GALDERENData.GHR.GPos_V(i).ys(j)) > 0.0001 Then nyu = -1
                        If Math.Abs(chkGHR.GPos_V(i).Pk(j) - GALDERENData.GHR.GPos_V(i).Pk(j)) > 0.0001 Then nyu = -1
                        If Math.Abs(chkGHR.GPos_V(i).Mk(j) - GALDERENData.GHR.GPos_V(i).Mk(j)) > 0.0001 Then nyu = -1
                    Next j
                End If
            Next i
            bh = 1
        Loop

        Return nyu
    End Function

    ''' <summary>
    ''' The method counts the rows with column 0 set in each grid and takes the grid with more. A
    ''' tie picks Grid2. When sw = 0 it sets labels 0 to 15 and text boxes 0 to 63; any other sw
    ''' sets labels 16 to 29 and text boxes 64 to 119. ssw matters only in the second branch.
    ''' </summary>
    Public Sub Set_Genk_GanmaF_Enabled(sw As Integer, Grid1 As GARDENIA_GRID, Grid2 As GARDENIA_GRID, ssw As Integer)

        Dim i As Integer, j As Integer, bsw As Boolean
        Dim nsu(1) As Integer
        Dim GridAry(1) As GARDENIA_GRID

        GridAry(0) = Grid1
        GridAry(1) = Grid2
        nsu(0) = 0
        nsu(1) = 0
        For j = 0 To 1
            For i = 0 To GridAry(j).Rows.Count - 1
                If GridAry(j).Rows(i).Cells(0).Value = True Then nsu(j) = nsu(j) + 1
            Next i
        Next j
        ' Only a strictly larger count picks Grid1. For example, nsu(0) = 3 and nsu(1) = 3 gives j
        ' = 1.
        If nsu(0) > nsu(1) Then
            j = 0
        Else
            j = 1
        End If
        ' In this branch rows 0, 2, 3, 4, 6, 7, 8 and 9 drive the groups, and rows 1 and 5 drive
        ' none.
        If sw = 0 Then
            i = 0
            bsw = GridAry(j).Rows(i).Cells(0).Value
            Lbl_gm5g(0).Enabled = bsw
            Txt_gm5g(0).Enabled = bsw
            Txt_gm5g(1).Enabled = bsw
            Txt_gm5g(2).Enabled = bsw
            Txt_gm5g(3).Enabled = bsw
            Lbl_gm5g(1).Enabled = bsw
            Txt_gm5g(4).Enabled = bsw
            Txt_gm5g(5).Enabled = bsw
            Txt_gm5g(6).Enabled = bsw
            Txt_gm5g(7).Enabled = bsw
            i = 2
            bsw = GridAry(j).Rows(i).Cells(0).Value
            Lbl_gm5g(2).Enabled = bsw
            Txt_gm5g(8).Enabled = bsw
            Txt_gm5g(9).Enabled = bsw
            Txt_gm5g(10).Enabled = bsw
            Txt_gm5g(11).Enabled = bsw
            Lbl_gm5g(3).Enabled = bsw
            Txt_gm5g(12).Enabled = bsw
            Txt_gm5g(13).Enabled = bsw
            Txt_gm5g(14).Enabled = bsw
            Txt_gm5g(15).Enabled = bsw
            i = 3
            bsw = GridAry(j).Rows(i).Cells(0).Value
            Lbl_gm5g(4).Enabled = bsw
            Txt_gm5g(16).Enabled = bsw
            Txt_gm5g(17).Enabled = bsw
            Txt_gm5g(18).Enabled = bsw
            Txt_gm5g(19).Enabled = bsw
            i = 4
            bsw = GridAry(j).Rows(i).Cells(0).Value
            Lbl_gm5g(5).Enabled = bsw
            Txt_gm5g(20).Enabled = bsw
            Txt_gm5g(21).Enabled = bsw
            Txt_gm5g(22).Enabled = bsw
            Txt_gm5g(23).Enabled = bsw
            Lbl_gm5g(6).Enabled = bsw
            Txt_gm5g(24).Enabled = bsw
            Txt_gm5g(25).Enabled = bsw
            Txt_gm5g(26).Enabled = bsw
            Txt_gm5g(27).Enabled = bsw
            i = 6
            ' Label 7 and its boxes are enabled when either row 6 or row 7 is set.
            bsw = CType(GridAry(j).Rows(i).Cells(0).Value Or GridAry(j).Rows(i + 1).Cells(0).Value, Boolean)
            Lbl_gm5g(7).Enabled = bsw
            Txt_gm5g(28).Enabled = bsw
            Txt_gm5g(29).Enabled = bsw
            Txt_gm5g(30).Enabled = bsw
            Txt_gm5g(31).Enabled = bsw
            i = 8
            bsw = GridAry(j).Rows(i).Cells(0).Value
            Lbl_gm5g(8).Enabled = bsw
            Txt_gm5g(32).Enabled = bsw
            Txt_gm5g(33).Enabled = bsw
            Txt_gm5g(34).Enabled = bsw
            Txt_gm5g(35).Enabled = bsw
            Lbl_gm5g(9).Enabled = bsw
            Txt_gm5g(36).Enabled = bsw
            Txt_gm5g(37).Enabled = bsw
            Txt_gm5g(38).Enabled = bsw
            Txt_gm5g(39).Enabled = bsw
            Lbl_gm5g(10).Enabled = bsw
            Txt_gm5g(40).Enabled = bsw
            Txt_gm5g(41).Enabled = bsw
            Txt_gm5g(42).Enabled = bsw
            Txt_gm5g(43).Enabled = bsw
            Lbl_gm5g(11).Enabled = bsw
            Txt_gm5g(44).Enabled = bsw
            Txt_gm5g(45).Enabled = bsw
            Txt_gm5g(46).Enabled = bsw
            Txt_gm5g(47).Enabled = bsw
            i = 9
            bsw = GridAry(j).Rows(i).Cells(0).Value
            Lbl_gm5g(12).Enabled = bsw
            Txt_gm5g(48).Enabled = bsw
            Txt_gm5g(49).Enabled = bsw
            Txt_gm5g(50).Enabled = bsw
            Txt_gm5g(51).Enabled = bsw
            Lbl_gm5g(13).Enabled = bsw
            Txt_gm5g(52).Enabled = bsw
            Txt_gm5g(53).Enabled = bsw
            Txt_gm5g(54).Enabled = bsw
            Txt_gm5g(55).Enabled = bsw
            Lbl_gm5g(14).Enabled = bsw
            Txt_gm5g(56).Enabled = bsw
            Txt_gm5g(57).Enabled = bsw
            Txt_gm5g(58).Enabled = bsw
            Txt_gm5g(59).Enabled = bsw
            Lbl_gm5g(15).Enabled = bsw
            Txt_gm5g(60).Enabled = bsw
            Txt_gm5g(61).Enabled = bsw
            Txt_gm5g(62).Enabled = bsw
            Txt_gm5g(63).Enabled = bsw
        Else
            i = 0
            ' Label 16 and boxes 64 to 67 are enabled when either row 0 or row 1 is set.
            bsw = CType(GridAry(j).Rows(i).Cells(0).Value Or GridAry(j).Rows(i + 1).Cells(0).Value, Boolean)
            Lbl_gm5g(16).Enabled = bsw
            Txt_gm5g(64).Enabled = bsw
            Txt_gm5g(65).Enabled = bsw
            Txt_gm5g(66).Enabled = bsw
            Txt_gm5g(67).Enabled = bsw
            ' ssw = 7 makes row 3 drive labels 17 and 18, and any other value uses row 4. Row 4
            ' also drives labels 20 and 21 further down.
            If ssw = 7 Then
                i = 3
            Else
                i = 4
            End If
            bsw = GridAry(j).Rows(i).Cells(0).Value
            Lbl_gm5g(17).Enabled = bsw
            Txt_gm5g(68).Enabled = bsw
            Txt_gm5g(69).Enabled = bsw
            Txt_gm5g(70).Enabled = bsw
            Txt_gm5g(71).Enabled = bsw
            Lbl_gm5g(18).Enabled = bsw
            Txt_gm5g(72).Enabled = bsw
            Txt_gm5g(73).Enabled = bsw
            Txt_gm5g(74).Enabled = bsw
            Txt_gm5g(75).Enabled = bsw
            i = 2
            bsw = GridAry(j).Rows(i).Cells(0).Value
            Lbl_gm5g(19).Enabled = bsw
            Txt_gm5g(76).Enabled = bsw
            Txt_gm5g(77).Enabled = bsw
            Txt_gm5g(78).Enabled = bsw
            Txt_gm5g(79).Enabled = bsw
            i = 4
            bsw = GridAry(j).Rows(i).Cells(0).Value
            Lbl_gm5g(20).Enabled = bsw
            Txt_gm5g(80).Enabled = bsw
            Txt_gm5g(81).Enabled = bsw
            Txt_gm5g(82).Enabled = bsw
            Txt_gm5g(83).Enabled = bsw
            Lbl_gm5g(21).Enabled = bsw
            Txt_gm5g(84).Enabled = bsw
            Txt_gm5g(85).Enabled = bsw
            Txt_gm5g(86).Enabled = bsw
            Txt_gm5g(87).Enabled = bsw
            i = 5
            bsw = GridAry(j).Rows(i).Cells(0).Value
            Lbl_gm5g(22).Enabled = bsw
            Txt_gm5g(88).Enabled = bsw
            Txt_gm5g(89).Enabled = bsw
            Txt_gm5g(90).Enabled = bsw
            Txt_gm5g(91).Enabled = bsw
            Lbl_gm5g(23).Enabled = bsw
            Txt_gm5g(92).Enabled = bsw
            Txt_gm5g(93).Enabled = bsw
            Txt_gm5g(94).Enabled = bsw
            Txt_gm5g(95).Enabled = bsw
            Lbl_gm5g(24).Enabled = bsw
            Txt_gm5g(96).Enabled = bsw
            Txt_gm5g(97).Enabled = bsw
            Txt_gm5g(98).Enabled = bsw
            Txt_gm5g(99).Enabled = bsw
            Lbl_gm5g(25).Enabled = bsw
            Txt_gm5g(100).Enabled = bsw
            Txt_gm5g(101).Enabled = bsw
            Txt_gm5g(102).Enabled = bsw
            Txt_gm5g(103).Enabled = bsw
            i = 6
            bsw = GridAry(j).Rows(i).Cells(0).Value
            Lbl_gm5g(26).Enabled = bsw
            Txt_gm5g(104).Enabled = bsw
            Txt_gm5g(105).Enabled = bsw
            Txt_gm5g(106).Enabled = bsw
            Txt_gm5g(107).Enabled = bsw
            Lbl_gm5g(27).Enabled = bsw
            Txt_gm5g(108).Enabled = bsw
            Txt_gm5g(109).Enabled = bsw
            Txt_gm5g(110).Enabled = bsw
            Txt_gm5g(111).Enabled = bsw
            Lbl_gm5g(28).Enabled = bsw
            Txt_gm5g(112).Enabled = bsw
            Txt_gm5g(113).Enabled = bsw
            Txt_gm5g(114).Enabled = bsw
            Txt_gm5g(115).Enabled = bsw
            Lbl_gm5g(29).Enabled = bsw
            Txt_gm5g(116).Enabled = bsw
            Txt_gm5g(117).Enabled = bsw
            Txt_gm5g(118).Enabled = bsw
            Txt_gm5g(119).Enabled = bsw
        End If
    End Sub

    ''' <summary>
    ''' ハンチ形状設定データから、grid1にデータを記録する。
    ''' </summary>
    ''' <param name="Grid">ハンチ形状設定データが表示されるグリッドコントロール名</param>
    Private Sub Set_Grid_Hr_Data(Grid As GARDENIA_GRID)

        Dim i As Integer

        ' Headers are numbered from 1, so stored entry 0 appears as row "1".
        For i = 0 To GALDERENData.GHR.np - 1
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            ' hd is shown with three decimals, and ni is shown as a whole number.
            Grid.Rows(i).Cells(0).Value = Format$(GALDERENData.GHR.hd(i), "#0.000")
            Grid.Rows(i).Cells(1).Value = Format$(GALDERENData.GHR.ni(i), "###########0")
        Next i
        ' Rows past np are blanked. Get_Grid_Hr_Data stops at the first blank cell, so these rows
        ' are not read back as data.
        For i = GALDERENData.GHR.np To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""
            Grid.Rows(i).Cells(0).Value = ""
            Grid.Rows(i).Cells(1).Value = ""
        Next i
        ' HrGHko is taken from the row HrGRow selects. If that row was blanked above, Val("")
        ' makes it 0.
        HrGHko = Val(Grid.Rows(HrGRow).Cells(0).Value)

    End Sub

    ''' <summary>
    ''' ハンチ形状設定データグリッドから、GALDERENDataにデータを記録する。
    ''' </summary>
    ''' <param name="Grid">ハンチ形状設定データが表示されているグリッドコントロール名</param>
    Private Sub Get_Grid_Hr_Data(Grid As GARDENIA_GRID)

        Dim i As Integer

        ' np is rebuilt from scratch on every read. Entries of hd and ni beyond the new np keep
        ' whatever they held before.
        GALDERENData.GHR.np = 0
        For i = 0 To Grid.Rows.Count - 1
            ' Reading stops at the first row with either cell empty, and any rows after that gap
            ' are dropped. For example, if rows 0 and 1 are filled, row 2 is blank and row 3 is
            ' filled, np ends at 2.
            If Grid.Rows(i).Cells(0).Value = "" Or Grid.Rows(i).Cells(1).Value = "" Then Exit For
            GALDERENData.GHR.np = GALDERENData.GHR.np + 1
            ' Because reading stops at the first gap, i always equals np - 1 here. Rows are
            ' therefore stored contiguously from index 0.
            GALDERENData.GHR.hd(i) = Val(Grid.Rows(i).Cells(0).Value)
            GALDERENData.GHR.ni(i) = Val(Grid.Rows(i).Cells(1).Value)
        Next i

    End Sub

    ''' <summary>
    ''' ハンチ寸法データより、数量比表データを表示する。
    ''' </summary>
    ''' <param name="Grid">数量比表データが表示されるグリッド</param>
    ''' <param name="Index">強行・弾性用入力指定</param>
    Private Sub Set_Grid_HrGPow_Data(Grid As GARDENIA_GRID, Index As Integer)
        Dim i As Integer, LPs As Integer

        ' The Y or T list is chosen by Index at the entry HrGRow selects. Any other Index leaves
        ' LPs at 0, so the loop below blanks every row.
        Select Case Index
            Case 0 '強行 = 0, Y方向  = 0
                LPs = GALDERENData.GHR.GPos_Y(HrGRow).npT
                For i = 0 To LPs - 1
                    Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
                    Grid.Rows(i).Cells(0).Value = Format$(GALDERENData.GHR.GPos_Y(HrGRow).Xi(i), "##0.000")
                    Grid.Rows(i).Cells(1).Value = Format$(GALDERENData.GHR.GPos_Y(HrGRow).Qi(i), "##0.000")
                    Grid.Rows(i).Cells(2).Value = Format$(GALDERENData.GHR.GPos_Y(HrGRow).Xj(i), "##0.000")
                    Grid.Rows(i).Cells(3).Value = Format$(GALDERENData.GHR.GPos_Y(HrGRow).Qj(i), "##0.000")
                Next i
                Grid.GARDENIA_RowCount = GALDERENData.GHR.GPos_Y(HrGRow).npT
            Case 1 '弾性 = 1, T方向 = 1
                LPs = GALDERENData.GHR.GPos_T(HrGRow).npT
                For i = 0 To LPs - 1
                    Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
                    Grid.Rows(i).Cells(0).Value = Format$(GALDERENData.GHR.GPos_T(HrGRow).Xi(i), "##0.000")
                    Grid.Rows(i).Cells(1).Value = Format$(GALDERENData.GHR.GPos_T(HrGRow).Qi(i), "##0.000")
                    Grid.Rows(i).Cells(2).Value = Format$(GALDERENData.GHR.GPos_T(HrGRow).Xj(i), "##0.000")
                    Grid.Rows(i).Cells(3).Value = Format$(GALDERENData.GHR.GPos_T(HrGRow).Qj(i), "##0.000")
                Next i
                Grid.GARDENIA_RowCount = GALDERENData.GHR.GPos_T(HrGRow).npT
        End Select

        ' Rows from LPs to the end are blanked, so a list shorter than the previous one leaves no
        ' stale values in the grid.
        For i = LPs To Grid.RowCount - 1
            Grid.Rows(i).HeaderCell.Value = ""
            Grid.Rows(i).Cells(0).Value = ""
            Grid.Rows(i).Cells(1).Value = ""
            Grid.Rows(i).Cells(2).Value = ""
            Grid.Rows(i).Cells(3).Value = ""
        Next i
    End Sub

    ''' <summary>
    ''' ハンチ寸法データ表（数量比表用）のグリッドから、データを、GALDERENDataへ記録する。
    ''' </summary>
    ''' <param name="Grid">数量比表データが表示されるグリッド</param>
    ''' <param name="Index">強行・弾性用入力指定</param>
    Private Sub Get_Grid_HrGPow_Data(Grid As GARDENIA_GRID, Index As Integer)
        Dim i As Integer

        Select Case Index
            Case 0
                ' The count for the chosen direction is reset before reading. The point arrays are
                ' overwritten row by row, and entries past the new npT keep their old values.
                GALDERENData.GHR.GPos_Y(HrGRow).npT = 0
            Case 1
                GALDERENData.GHR.GPos_T(HrGRow).npT = 0
        End Select
        For i = 0 To Grid.RowCount - 1
            ' A row ends the list only when both Xi and Xj are empty. A row with only one X filled
            ' is kept, and its empty cells become 0 through Val. For example, Xi "1.5" with an
            ' empty Xj stores Xj = 0.
            If Grid.Rows(i).Cells(0).Value = "" And Grid.Rows(i).Cells(2).Value = "" Then Exit For
            Select Case Index
                Case 0 'Y方向
                    GALDERENData.GHR.GPos_Y(HrGRow).npT = GALDERENData.GHR.GPos_Y(HrGRow).npT + 1
                    GALDERENData.GHR.GPos_Y(HrGRow).Xi(i) = Val(Grid.Rows(i).Cells(0).Value)
                    GALDERENData.GHR.GPos_Y(HrGRow).Qi(i) = Val(Grid.Rows(i).Cells(1).Value)
                    GALDERENData.GHR.GPos_Y(HrGRow).Xj(i) = Val(Grid.Rows(i).Cells(2).Value)
                    GALDERENData.GHR.GPos_Y(HrGRow).Qj(i) = Val(Grid.Rows(i).Cells(3).Value)
                Case 1 'T方向
                    GALDERENData.GHR.GPos_T(HrGRow).npT = GALDERENData.GHR.GPos_T(HrGRow).npT + 1
                    GALDERENData.GHR.GPos_T(HrGRow).Xi(i) = Val(Grid.Rows(i).Cells(0).Value)
                    GALDERENData.GHR.GPos_T(HrGRow).Qi(i) = Val(Grid.Rows(i).Cells(1).Value)
                    GALDERENData.GHR.GPos_T(HrGRow).Xj(i) = Val(Grid.Rows(i).Cells(2).Value)
                    GALDERENData.GHR.GPos_T(HrGRow).Qj(i) = Val(Grid.Rows(i).Cells(3).Value)
            End Select
        Next i
    End Sub

End Class

End Namespace

Namespace GALDEREN_SI
Partial Public Class FrmM_HkoSgn
    Inherits System.Windows.Forms.Form

    '梁底主筋
    Private Sub Get_Grid_GPow_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal sw As Integer, ByVal p As Integer, ByVal n As Integer)
        ' Copies one pair of top/side grids back into the pattern slot n of jbk(p). With sw = 0 it
        ' writes GPos_H(n), and otherwise GPos_V(n). Index 0 reads a four-column top grid into
        ' Xi/Qi/Xj/Qj, and Index 1 reads a three-column side grid into ys/Pk/Mk. Each count is
        ' recomputed from scratch. Array slots past the new count keep whatever they held before,
        ' so npT and npS are the only record of how many entries are valid.
        Dim k As Integer

        ' sw chooses the horizontal set (GPos_H) or the vertical set (GPos_V). The two branches
        ' are the same apart from that target, so a change to one must be repeated in the other.
        If sw = 0 Then
            Select Case Index
                Case 0      ' Top
                    ' The count is cleared first, so a grid that now has fewer filled rows shrinks
                    ' the stored count instead of adding to the old one.
                    Include.GALDERENData.jbk(p).GPos_H(n).npT = 0
                    ' The count stops at the first incomplete row, so rows after a gap are
                    ' dropped. For example, with rows 0 and 2 filled and row 1 empty, npT = 1. A
                    ' top row needs both column 0 and column 2. Val turns a blank or non-numeric Q
                    ' cell into 0.
                    For k = 0 To Grid.Rows.Count - 1
                        If Grid.Rows(k).Cells(0).Value <> "" And Grid.Rows(k).Cells(2).Value <> "" Then
                            Include.GALDERENData.jbk(p).GPos_H(n).npT += 1
                        Else
                            Exit For
                        End If
                    Next k

                    ' Only the leading rows that were counted are copied, and each row k goes to
                    ' slot k. A filled row that comes after a gap is therefore never stored.
                    For k = 0 To Include.GALDERENData.jbk(p).GPos_H(n).npT - 1
                        Include.GALDERENData.jbk(p).GPos_H(n).Xi(k) = Val(Grid.Rows(k).Cells(0).Value)
                        Include.GALDERENData.jbk(p).GPos_H(n).Qi(k) = Val(Grid.Rows(k).Cells(1).Value)
                        Include.GALDERENData.jbk(p).GPos_H(n).Xj(k) = Val(Grid.Rows(k).Cells(2).Value)
                        Include.GALDERENData.jbk(p).GPos_H(n).Qj(k) = Val(Grid.Rows(k).Cells(3).Value)
                    Next k

                Case 1      ' Side
                    ' The side count is reset in the same way. Its stop rule is looser than the
                    ' top rule because it checks only column 0.
                    Include.GALDERENData.jbk(p).GPos_H(n).npS = 0
                    For k = 0 To Grid.Rows.Count - 1
                        ' A side row only needs column 0. Blank Pk or Mk cells are stored as 0.
                        If Grid.Rows(k).Cells(0).Value <> "" Then
                            Include.GALDERENData.jbk(p).GPos_H(n).npS += 1
                        Else
                            Exit For
                        End If
                    Next k
                    ' With npS = 2, rows 0 and 1 are stored in ys, Pk and Mk. A blank Pk or Mk
                    ' cell in those rows becomes 0 through Val.
                    For k = 0 To Include.GALDERENData.jbk(p).GPos_H(n).npS - 1
                        Include.GALDERENData.jbk(p).GPos_H(n).ys(k) = Val(Grid.Rows(k).Cells(0).Value)
                        Include.GALDERENData.jbk(p).GPos_H(n).Pk(k) = Val(Grid.Rows(k).Cells(1).Value)
                        Include.GALDERENData.jbk(p).GPos_H(n).Mk(k) = Val(Grid.Rows(k).Cells(2).Value)
                    Next k
            End Select
        Else
            ' This is the vertical counterpart. The top and side rules here match the horizontal
            ' branch above.
            Select Case Index
                Case 0      ' Top
                    Include.GALDERENData.jbk(p).GPos_V(n).npT = 0
                    For k = 0 To Grid.Rows.Count - 1
                        If Grid.Rows(k).Cells(0).Value <> "" And Grid.Rows(k).Cells(2).Value <> "" Then
                            Include.GALDERENData.jbk(p).GPos_V(n).npT += 1
                        Else
                            Exit For
                        End If
                    Next k
                    For k = 0 To Include.GALDERENData.jbk(p).GPos_V(n).npT - 1
                        Include.GALDERENData.jbk(p).GPos_V(n).Xi(k) = Val(Grid.Rows(k).Cells(0).Value)
                        Include.GALDERENData.jbk(p).GPos_V(n).Qi(k) = Val(Grid.Rows(k).Cells(1).Value)
                        Include.GALDERENData.jbk(p).GPos_V(n).Xj(k) = Val(Grid.Rows(k).Cells(2).Value)
                        Include.GALDERENData.jbk(p).GPos_V(n).Qj(k) = Val(Grid.Rows(k).Cells(3).Value)
                    Next k
                Case 1      ' Side
                    Include.GALDERENData.jbk(p).GPos_V(n).npS = 0
                    For k = 0 To Grid.Rows.Count - 1
                        If Grid.Rows(k).Cells(0).Value <> "" Then
                            Include.GALDERENData.jbk(p).GPos_V(n).npS += 1
                        Else
                            Exit For
                        End If
                    Next k
                    For k = 0 To Include.GALDERENData.jbk(p).GPos_V(n).npS - 1
                        Include.GALDERENData.jbk(p).GPos_V(n).ys(k) = Val(Grid.Rows(k).Cells(0).Value)
                        Include.GALDERENData.jbk(p).GPos_V(n).Pk(k) = Val(Grid.Rows(k).Cells(1).Value)
                        Include.GALDERENData.jbk(p).GPos_V(n).Mk(k) = Val(Grid.Rows(k).Cells(2).Value)
                    Next k
            End Select
        End If
    End Sub

    '梁貫通筋
    Private Function Set_Grid_KuiTo_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal p As Integer, ByVal q As Integer, ByVal sw As Integer) As Boolean

        ' Fills one grid with the entries of pattern q for jbk(p). Each entry k takes two rows,
        ' with row 2k for element 0 ("+") and row 2k+1 for element 1 ("-"). sw = 0 shows Mh/Hk,
        ' and otherwise Mv/Vk. The function returns whether the grid was made visible. For
        ' example, KuiNum(p) = 3 with Index 0 fills rows 0-5, and with Index 1 it fills rows 0-3.
        ' Every row after those is blanked.
        Dim Flg As Boolean
        Dim k As Integer, j As Integer, KuiNu As Integer

        ' Index 0 uses KuiNum(p) entries and Index 1 uses one fewer. The same rule in
        ' Get_Grid_KuiTo_Data keeps reading and writing on the same rows.
        If Index = 0 Then
            KuiNu = Include.GALDERENData.khn.KuiNum(p)
        Else
            KuiNu = Include.GALDERENData.khn.KuiNum(p) - 1
        End If
        ' For p = 0 with sw = 0, at most one entry is used on Index 0 and none on Index 1, so that
        ' grid is hidden.
        If p = 0 And sw = 0 And KuiNu > 0 Then
            ' For example, KuiNum(0) = 3 with sw = 0 gives 1 entry on Index 0 and 0 on Index 1.
            If Index = 0 Then KuiNu = 1 Else KuiNu = 0
        End If
        ' Flg always matches the grid's new Visible state, and it is the function's only result.
        If KuiNu > 0 Then
            Grid.Enabled = True
            Grid.Visible = True
            Flg = True
        ElseIf KuiNu <= 0 Then
            Grid.Enabled = False
            Grid.Visible = False
            Flg = False
        End If
        ' q < 0 means there is no pattern. Every row is then blanked, and the grid keeps the
        ' visibility set above.
        If q >= 0 Then
            ' The grid needs at least KuiNu * 2 rows, because nothing here adds rows.
            For k = 0 To KuiNu - 1
                For j = 0 To 1
                    If j = 0 Then
                        ' Headers number entries from 1, so entry k = 0 becomes "1 +" and "1 -",
                        ' and entry 1 becomes "2 +" and "2 -".
                        Grid.Rows(k * 2 + j).HeaderCell.Value = CStr(k + 1) + " +"
                    Else
                        Grid.Rows(k * 2 + j).HeaderCell.Value = CStr(k + 1) + " -"
                    End If
                    If sw = 0 Then
                        ' Values are shown with at least one integer digit and exactly three
                        ' decimals, so 1.5 is shown as "1.500" and 0 as "0.000".
                        Grid.Rows(k * 2 + j).Cells(0).Value = Format$(Include.GALDERENData.jbk(p).KuT(q, Index, k).Mh(j), "###0.000")
                        Grid.Rows(k * 2 + j).Cells(1).Value = Format$(Include.GALDERENData.jbk(p).KuT(q, Index, k).Hk(j), "###0.000")
                    Else
                        Grid.Rows(k * 2 + j).Cells(0).Value = Format$(Include.GALDERENData.jbk(p).KuT(q, Index, k).Mv(j), "###0.000")
                        Grid.Rows(k * 2 + j).Cells(1).Value = Format$(Include.GALDERENData.jbk(p).KuT(q, Index, k).Vk(j), "###0.000")
                    End If
                Next j
            Next k
        Else
            ' Setting -1 here, together with the clamp below, makes the clearing loop cover the
            ' whole grid when there is no pattern.
            KuiNu = -1
        End If
        ' KuiNum(p) = 0 with Index 1 gives -1. The clamp makes the clearing loop start at row 0.
        If KuiNu < 0 Then KuiNu = 0
        ' The clearing starts right after the last filled pair. For example, KuiNu = 2 blanks rows
        ' 4 up to RowCount - 1. Header text is cleared too, so old entry labels do not stay
        ' behind.
        For k = KuiNu * 2 To Grid.RowCount - 1
            Grid.Rows(k).HeaderCell.Value = ""
            Grid.Rows(k).Cells(0).Value = ""
            Grid.Rows(k).Cells(1).Value = ""
        Next k
        Set_Grid_KuiTo_Data = Flg
    End Function

    '貫通筋データ検索時
    Private Sub Get_Grid_KuiTo_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal p As Integer, ByVal q As Integer, ByVal sw As Integer)

        ' Reverses Set_Grid_KuiTo_Data by reading the same two rows per entry back into KuT(q,
        ' Index, k). It repeats the same KuiNu rules so that it reads exactly the rows the setter
        ' filled. q is used as it is given, so callers pass it only when a pattern is selected.
        ' Blank cells are stored as 0 through Val.
        Dim k As Integer, j As Integer, KuiNu As Integer

        If Index = 0 Then
            KuiNu = Include.GALDERENData.khn.KuiNum(p)
        Else
            KuiNu = Include.GALDERENData.khn.KuiNum(p) - 1
        End If
        ' Without this limit, p = 0 with sw = 0 would read rows the setter left blank and would
        ' overwrite stored values with 0.
        If p = 0 And sw = 0 And KuiNu > 0 Then
            If Index = 0 Then KuiNu = 1 Else KuiNu = 0
        End If

        ' When KuiNu is 0 or negative the loop does not run, so nothing is stored.
        For k = 0 To KuiNu - 1
            For j = 0 To 1
                If sw = 0 Then
                    Include.GALDERENData.jbk(p).KuT(q, Index, k).Mh(j) = Val(Grid.Rows(k * 2 + j).Cells(0).Value)
                    Include.GALDERENData.jbk(p).KuT(q, Index, k).Hk(j) = Val(Grid.Rows(k * 2 + j).Cells(1).Value)
                Else
                    Include.GALDERENData.jbk(p).KuT(q, Index, k).Mv(j) = Val(Grid.Rows(k * 2 + j).Cells(0).Value)
                    Include.GALDERENData.jbk(p).KuT(q, Index, k).Vk(j) = Val(Grid.Rows(k * 2 + j).Cells(1).Value)
                End If
            Next j
        Next k
    End Sub

    ''' <summary>
    ''' Column p * 2 + sw of KMWS is used, e.g. p = 1, sw = 0 gives column 2.
    ''' </summary>
    Public Sub Set_Cmb_KWS_Lst(ByVal MFrm As frmMain, p As Integer, ByVal sw As Integer, ByVal sww As Integer, sw_SeK As Integer)

        ' Both list builders get the same KMWS entry, KMWS(sww, p * 2 + sw). The first fills the
        ' main-bar combo and tab for side sw, and gets the form's list grid for (p, sw) as well.
        Set_Control_Sub.Set_Cmb_Kju_List(MFrm.GridofCmbLst(p, sw), Cmb_gmGpL(sw), Tab_gmGpL(sw), sw, p, Include.GALDERENData.KMWS(sww, p * 2 + sw), sw_SeK, MFrm.Chk_gm00(p, sw), Include.GALDERENData.khn.Sw_KntP_D(p, sw), MFrm)

        ' The second builder fills the through-bar pattern combo and tab for the same side. It
        ' gets the same Chk_gm00 and Sw_KntP_D flags, so the two lists are built under the same
        ' switches.
        Set_Control_Sub.Set_Cmb_KuiToPtn_List(Cmb_gmKuT(sw), Tab_gmKuT(sw), sw, p, Include.GALDERENData.KMWS(sww, p * 2 + sw), sw_SeK, MFrm.Chk_gm00(p, sw), Include.GALDERENData.khn.Sw_KntP_D(p, sw))

    End Sub


    ''' <summary>
    ''' Both combos share this handler. The number after "Cmb_gm" picks the side, e.g. "Cmb_gm0111"
    ''' gives 111 and i = 1. i = 0 works on grids 0/1 and the horizontal set, i = 1 on grids 2/3 and
    ''' the vertical set.
    ''' </summary>
    Private Sub Cmb_gm0110_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_gm0110.SelectedIndexChanged, Cmb_gm0111.SelectedIndexChanged
        Dim i, j As Integer

        Dim k As Integer, n As Integer
        ' "Cmb_gm" has six characters, so Mid from position 7 gives the numeric suffix.
        n = Val(Mid(sender.name, 7))
        ' The current nIndex is passed as p to the grid routines, so every save and load in this
        ' handler acts on jbk(nIndex).
        k = nIndex
        i = n - 110

        Moji = Cmb_gmGpL(i).Text
        ' Saving must happen while CmbN10b(i) still holds the old selection, so the grids are
        ' written back to the pattern being left before the index moves. An empty stored text also
        ' forces this pass, so the first selection runs it as well.
        If Moji <> Include.HCm(nIndex).G_Mj10(i) Or Include.HCm(nIndex).G_Mj10(i) = "" Then
            ' j = 0 handles the top grid and j = 1 the side grid of the chosen side. The pattern
            ' slot is looked up through Cmb10_h or Cmb10_v, using the selection index stored
            ' before this change.
            For j = 0 To 1
                If i = 0 Then
                    Get_Grid_GPow_Data(GridofGPow(j), j, i, k, Include.HCm(nIndex).Cmb10_h(Include.HCm(nIndex).CmbN10b(i)))
                Else
                    Get_Grid_GPow_Data(GridofGPow(j + 2), j, i, k, Include.HCm(nIndex).Cmb10_v(Include.HCm(nIndex).CmbN10b(i)))
                End If
            Next j
            Include.HCm(nIndex).CmbN10b(i) = Cmb_gmGpL(i).SelectedIndex
        End If
        ' This resets a stored index that is past the item count to 0, so the Cmb10_h/Cmb10_v
        ' lookups below stay in range.
        If Include.HCm(nIndex).CmbNm10(i) <= Include.HCm(nIndex).CmbN10b(i) Then Include.HCm(nIndex).CmbN10b(i) = 0
        ' The grids are reloaded on every event, even when the text did not change. The same
        ' Cmb10_h/Cmb10_v mapping turns the now-stored index into the pattern slot passed to
        ' Set_Grid_GPow_Data.
        For j = 0 To 1
            If i = 0 Then
                Set_Grid_GPow_Data(GridofGPow(j), j, i, k, Include.HCm(nIndex).Cmb10_h(Include.HCm(nIndex).CmbN10b(i)))
            Else
                Set_Grid_GPow_Data(GridofGPow(j + 2), j, i, k, Include.HCm(nIndex).Cmb10_v(Include.HCm(nIndex).CmbN10b(i)))
            End If
        Next j
        ' The text is stored only after loading, so the next change compares against the pattern
        ' now on screen.
        Include.HCm(nIndex).G_Mj10(i) = Cmb_gmGpL(i).Text

        ' When nIndex = 0, the top/side diagram height is |Jobu_Up_z - K_TopPos|. Otherwise it is
        ' B_Length.
        If nIndex = 0 Then
            ' Every redraw in this form calls MK_GALDEREN_GPow_MIN_MAX on the grid pair before
            ' Draw_Kju_Data. Its first argument is 1 for grids 0/1 and 0 for grids 2/3, and its
            ' second argument follows nIndex. For example, nIndex = 1 with i = 0 gives (1, 1, 0).
            If i = 0 Then
                Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(1, 0, 0, GridofGPow(0), GridofGPow(1))
                Draw_Dat.Draw_Kju_Data(Pic_gm10(1), Pic_bm10(1), Math.Abs(Include.GALDERENData.khn.Jobu_Up_z - Include.GALDERENData.khn.K_TopPos), Include.GALDERENData.khn.B_Widths, _
                 1, GridofGPow(0), GridofGPow(1), Cmb_gmGpL(i), 0, -1, -1, -1)
            Else
                ' The vertical diagram passes B_Widths as its single extent, with 0 in the next
                ' two arguments. The horizontal one passes both an extent and B_Widths.
                Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(0, 0, 0, GridofGPow(2), GridofGPow(3))
                Draw_Dat.Draw_Kju_Data(Pic_gm10(2), Pic_bm10(2), Include.GALDERENData.khn.B_Widths, 0, 0, GridofGPow(2), GridofGPow(3), Cmb_gmGpL(i), 0, -1, -1, -1)
            End If
        Else
            If i = 0 Then
                Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(1, 1, 0, GridofGPow(0), GridofGPow(1))
                Draw_Dat.Draw_Kju_Data(Pic_gm10(1), Pic_bm10(1), Include.GALDERENData.khn.B_Length, Include.GALDERENData.khn.B_Widths, _
                 1, GridofGPow(0), GridofGPow(1), Cmb_gmGpL(i), 1, -1, -1, -1)
            Else
                Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(0, 1, 0, GridofGPow(2), GridofGPow(3))
                Draw_Dat.Draw_Kju_Data(Pic_gm10(2), Pic_bm10(2), Include.GALDERENData.khn.B_Length, 0, 0, GridofGPow(2), GridofGPow(3), Cmb_gmGpL(i), 1, -1, -1, -1)
            End If
        End If
        ' Each selection hides and disables this group box.
        Gpb_gmGpL.Enabled = False
        Gpb_gmGpL.Visible = False
    End Sub

    ''' <summary>
    ''' The suffix of "GridofGPow00x" gives the grid number 0-3. Only the clicked grid's slot in n
    ''' gets its current column. The other slot stays -1, and grids 2/3 map to slots 0/1.
    ''' </summary>
    Private Sub GridofGPow000_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofGPow000.CellClick, GridofGPow001.CellClick, GridofGPow002.CellClick, GridofGPow003.CellClick
        ' "GridofGPow" has ten characters, so Mid from position 11 gives the grid number. For
        ' example, "GridofGPow002" gives 2.
        Dim i, j As Integer
        Dim n(1) As Integer
        i = Val(Mid(sender.name, 11))
        n(0) = -1
        n(1) = -1
        ' Only nIndex 0 and 1 lead to a redraw here. Any other value leaves the pictures
        ' unchanged.
        Select Case nIndex
            Case 0
                Select Case i
                    Case 0, 1
                        ' Clicking column 3 of grid 1 with nIndex = 0 gives n = (-1, 3). The
                        ' top/side diagram then redraws with that column passed as the last
                        ' argument.
                        n(i) = GridofGPow(i).CurrentCell.ColumnIndex
                        j = 1
                        Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(1, 0, 0, GridofGPow(0), GridofGPow(1))
                        Draw_Dat.Draw_Kju_Data(Pic_gm10(j), Pic_bm10(j), Math.Abs(Include.GALDERENData.khn.Jobu_Up_z - Include.GALDERENData.khn.K_TopPos), Include.GALDERENData.khn.B_Widths, _
                         1, GridofGPow(0), GridofGPow(1), Cmb_gmGpL(0), 0, -1, n(0), n(1))
                    Case 2, 3
                        ' Grid 2 fills n(0) and grid 3 fills n(1). For example, clicking column 1
                        ' of grid 3 gives n = (-1, 1).
                        n(i - 2) = GridofGPow(i).CurrentCell.ColumnIndex
                        j = 2
                        Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(0, 0, 0, GridofGPow(2), GridofGPow(3))
                        Draw_Dat.Draw_Kju_Data(Pic_gm10(j), Pic_bm10(j), Include.GALDERENData.khn.B_Widths, 0, _
                         0, GridofGPow(2), GridofGPow(3), Cmb_gmGpL(1), 0, -1, n(0), n(1))
                End Select
            ' With nIndex = 1, both diagrams use B_Length instead of the Jobu_Up_z/K_TopPos
            ' difference, and they pass 1 where the nIndex = 0 branch passes 0.
            Case 1
                Select Case i
                    Case 0, 1
                        n(i) = GridofGPow(i).CurrentCell.ColumnIndex
                        j = 1
                        Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(1, 1, 0, GridofGPow(0), GridofGPow(1))
                        Draw_Dat.Draw_Kju_Data(Pic_gm10(j), Pic_bm10(j), Include.GALDERENData.khn.B_Length, Include.GALDERENData.khn.B_Widths, _
                         1, GridofGPow(0), GridofGPow(1), Cmb_gmGpL(0), 1, -1, n(0), n(1))
                    Case 2, 3
                        n(i - 2) = GridofGPow(i).CurrentCell.ColumnIndex
                        j = 2
                        Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(0, 1, 0, GridofGPow(2), GridofGPow(3))
                        Draw_Dat.Draw_Kju_Data(Pic_gm10(j), Pic_bm10(j), Include.GALDERENData.khn.B_Length, 0, _
                         0, GridofGPow(2), GridofGPow(3), Cmb_gmGpL(1), 1, -1, n(0), n(1))
                End Select
        End Select
    End Sub


    ''' <summary>
    ''' Ending an edit redraws with no column passed (-1, -1). The same redraw runs on value change
    ''' and on leaving the grid.
    ''' </summary>
    Private Sub GridofGPow000_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofGPow000.CellEndEdit, GridofGPow001.CellEndEdit, GridofGPow002.CellEndEdit, GridofGPow003.CellEndEdit
        ' The redraw is the same as CellClick, except that no column is passed to be marked. The
        ' diagram therefore shows no selected column after an edit.
        Dim i, j As Integer
        i = Val(Mid(sender.name, 11))
        Select Case nIndex
            Case 0
                Select Case i
                    Case 0, 1
                        j = 1
                        Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(1, 0, 0, GridofGPow(0), GridofGPow(1))
                        Draw_Dat.Draw_Kju_Data(Pic_gm10(j), Pic_bm10(j), Math.Abs(Include.GALDERENData.khn.Jobu_Up_z - Include.GALDERENData.khn.K_TopPos), Include.GALDERENData.khn.B_Widths, _
                         1, GridofGPow(0), GridofGPow(1), Cmb_gmGpL(0), 0, -1, -1, -1)
                    Case 2, 3
                        j = 2
                        Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(0, 0, 0, GridofGPow(2), GridofGPow(3))
                        Draw_Dat.Draw_Kju_Data(Pic_gm10(j), Pic_bm10(j), Include.GALDERENData.khn.B_Widths, 0, _
                         0, GridofGPow(2), GridofGPow(3), Cmb_gmGpL(1), 0, -1, -1, -1)
                End Select
            Case 1
                Select Case i
                    Case 0, 1
                        j = 1
                        Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(1, 1, 0, GridofGPow(0), GridofGPow(1))
                        Draw_Dat.Draw_Kju_Data(Pic_gm10(j), Pic_bm10(j), Include.GALDERENData.khn.B_Length, Include.GALDERENData.khn.B_Widths, _
                         1, GridofGPow(0), GridofGPow(1), Cmb_gmGpL(0), 1, -1, -1, -1)
                    Case 2, 3
                        j = 2
                        Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(0, 1, 0, GridofGPow(2), GridofGPow(3))
                        Draw_Dat.Draw_Kju_Data(Pic_gm10(j), Pic_bm10(j), Include.GALDERENData.khn.B_Length, 0, _
                         0, GridofGPow(2), GridofGPow(3), Cmb_gmGpL(1), 1, -1, -1, -1)
                End Select
        End Select
    End Sub


    ''' <summary>
    ''' This handler follows the same nIndex/grid mapping as the edit and leave handlers, so a
    ''' change to one redraw should be made in all of them. DataGridView also raises
    ''' CellValueChanged when code sets a cell, so loading a pattern into a grid redraws once for
    ''' each assigned cell.
    ''' </summary>
    Private Sub GridofGPow000_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofGPow000.CellValueChanged, GridofGPow001.CellValueChanged, GridofGPow002.CellValueChanged, GridofGPow003.CellValueChanged
        Dim i, j As Integer
        i = Val(Mid(sender.name, 11))
        Select Case nIndex
            Case 0
                Select Case i
                    Case 0, 1
                        j = 1
                        Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(1, 0, 0, GridofGPow(0), GridofGPow(1))
                        Draw_Dat.Draw_Kju_Data(Pic_gm10(j), Pic_bm10(j), Math.Abs(Include.GALDERENData.khn.Jobu_Up_z - Include.GALDERENData.khn.K_TopPos), Include.GALDERENData.khn.B_Widths, _
                         1, GridofGPow(0), GridofGPow(1), Cmb_gmGpL(0), 0, -1, -1, -1)
                    Case 2, 3
                        j = 2
                        Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(0, 0, 0, GridofGPow(2), GridofGPow(3))
                        Draw_Dat.Draw_Kju_Data(Pic_gm10(j), Pic_bm10(j), Include.GALDERENData.khn.B_Widths, 0, _
                         0, GridofGPow(2), GridofGPow(3), Cmb_gmGpL(1), 0, -1, -1, -1)
                End Select
            Case 1
                Select Case i
                    Case 0, 1
                        j = 1
                        Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(1, 1, 0, GridofGPow(0), GridofGPow(1))
                        Draw_Dat.Draw_Kju_Data(Pic_gm10(j), Pic_bm10(j), Include.GALDERENData.khn.B_Length, Include.GALDERENData.khn.B_Widths, _
                         1, GridofGPow(0), GridofGPow(1), Cmb_gmGpL(0), 1, -1, -1, -1)
                    Case 2, 3
                        j = 2
                        Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(0, 1, 0, GridofGPow(2), GridofGPow(3))
                        Draw_Dat.Draw_Kju_Data(Pic_gm10(j), Pic_bm10(j), Include.GALDERENData.khn.B_Length, 0, _
                         0, GridofGPow(2), GridofGPow(3), Cmb_gmGpL(1), 1, -1, -1, -1)
                End Select
        End Select
    End Sub


    ''' <summary>
    ''' Entering a grid only reads its number into a local variable. Nothing is drawn until a click,
    ''' an edit, a value change or leaving the grid.
    ''' </summary>
    Private Sub GridofGPow000_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridofGPow000.Enter, GridofGPow002.Enter, GridofGPow001.Enter, GridofGPow003.Enter
        Dim i As Integer
        i = Val(Mid(sender.name, 11))
    End Sub

    ''' <summary>
    ''' Leaving any of the four grids redraws the picture that grid belongs to: grids 0/1 go to
    ''' Pic_gm10(1), and grids 2/3 go to Pic_gm10(2).
    ''' </summary>
    Private Sub GridofGPow000_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridofGPow000.Leave, GridofGPow002.Leave, GridofGPow001.Leave, GridofGPow003.Leave
        Dim i, j As Integer
        i = Val(Mid(sender.name, 11))
        Select Case nIndex
            Case 0
                Select Case i
                    Case 0, 1
                        j = 1
                        Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(1, 0, 0, GridofGPow(0), GridofGPow(1))
                        Draw_Dat.Draw_Kju_Data(Pic_gm10(j), Pic_bm10(j), Math.Abs(Include.GALDERENData.khn.Jobu_Up_z - Include.GALDERENData.khn.K_TopPos), Include.GALDERENData.khn.B_Widths, _
                         1, GridofGPow(0), GridofGPow(1), Cmb_gmGpL(0), 0, -1, -1, -1)
                    Case 2, 3
                        j = 2
                        Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(0, 0, 0, GridofGPow(2), GridofGPow(3))
                        Draw_Dat.Draw_Kju_Data(Pic_gm10(j), Pic_bm10(j), Include.GALDERENData.khn.B_Widths, 0, _
                         0, GridofGPow(2), GridofGPow(3), Cmb_gmGpL(1), 0, -1, -1, -1)
                End Select
            Case 1
                Select Case i
                    Case 0, 1
                        j = 1
                        Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(1, 1, 0, GridofGPow(0), GridofGPow(1))
                        Draw_Dat.Draw_Kju_Data(Pic_gm10(j), Pic_bm10(j), Include.GALDERENData.khn.B_Length, Include.GALDERENData.khn.B_Widths, _
                         1, GridofGPow(0), GridofGPow(1), Cmb_gmGpL(0), 1, -1, -1, -1)
                    Case 2, 3
                        j = 2
                        Draw_Dat.MK_GALDEREN_GPow_MIN_MAX(0, 1, 0, GridofGPow(2), GridofGPow(3))
                        Draw_Dat.Draw_Kju_Data(Pic_gm10(j), Pic_bm10(j), Include.GALDERENData.khn.B_Length, 0, _
                         0, GridofGPow(2), GridofGPow(3), Cmb_gmGpL(1), 1, -1, -1, -1)
                End Select
        End Select

    End Sub


    ''' <summary>
    ''' Buttons 100-103 drive combo 0 and 104-107 combo 1, since k = Int(j / 4). Within each group
    ''' of four the order is first, previous, next, last. The step starts from the stored
    ''' CmbN10b(k), not from the combo's current index.
    ''' </summary>
    Private Sub Btn_gm0100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0100.Click, Btn_gm0101.Click, Btn_gm0102.Click, Btn_gm0103.Click, Btn_gm0104.Click, Btn_gm0105.Click, Btn_gm0106.Click, Btn_gm0107.Click

        Dim k, j As Integer
        ' "Btn_gm" has six characters, so the suffix minus 100 gives j in 0-7. For example,
        ' "Btn_gm0106" gives j = 6.
        j = Val(Mid(sender.name, 7)) - 100
        ' j / 4 is a floating division and Int rounds it down. For example, j = 5 gives 1.25 and
        ' then k = 1, and j = 3 gives k = 0.
        k = Int(j / 4)
        Dim i As Integer = Include.HCm(nIndex).CmbN10b(k)
        Select Case j
            Case 0, 4 : i = 0
            Case 1, 5
                ' "Previous" never goes below index 0.
                i -= 1
                If i <= 0 Then i = 0
            Case 2, 6
                ' "Next" stops at the last item. For example, with 5 items and a stored index of
                ' 4, i becomes 5 and is clamped to 4. With an empty combo, the clamp gives -1,
                ' which clears the selection.
                i += 1
                If i >= Cmb_gmGpL(k).Items.Count - 1 Then i = Cmb_gmGpL(k).Items.Count - 1
            ' "Last" jumps straight to Items.Count - 1 without looking at the stored index.
            Case 3, 7 : i = Cmb_gmGpL(k).Items.Count - 1
        End Select
        ' Setting SelectedIndex raises SelectedIndexChanged when the index changes, and that
        ' handler saves and reloads the grids.
        Cmb_gmGpL(k).SelectedIndex = i
    End Sub

    ''' <summary>
    ''' Here the old grids are saved only when the text changed and a previous text exists. The
    ''' first selection therefore loads without writing anything back.
    ''' </summary>
    Private Sub Cmb_gm0120_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_gm0120.SelectedIndexChanged, Cmb_gm0121.SelectedIndexChanged
        Dim i, j, k, n As Integer

        ' The sender is cast once, so its Name and Text come through the typed combo and not
        ' through late binding.
        Dim Adrw As System.Windows.Forms.ComboBox
        Adrw = DirectCast(sender, System.Windows.Forms.ComboBox)
        ' Here "Cmb_gm0121" gives 121 and i = 1. i is the first index into GridofKuiTo and is also
        ' passed as sw to the KuiTo routines, so side 0 shows Mh/Hk and side 1 shows Mv/Vk.
        n = Val(Mid(Adrw.Name, 7))
        ' j is the current nIndex. It selects the KT_Moji, CmbNmKT and CmbKTNm entries and is
        ' passed as p, so the data lands in jbk(nIndex).
        j = nIndex
        i = n - 120
        Moji = Adrw.Text
        If Moji <> Include.KT_Moji(j, i) And Include.KT_Moji(j, i) <> "" Then
            For k = 0 To 1
                ' A negative CmbNmKT means no pattern was selected before, so there is nothing to
                ' save.
                If Include.CmbNmKT(j, i) >= 0 Then
                    ' k is passed as Index, so GridofKuiTo(i, 0) holds the Index 0 entries and
                    ' GridofKuiTo(i, 1) holds the one-fewer Index 1 entries. The pattern number
                    ' comes from CmbKTNm through the stored selection CmbNmKT.
                    Get_Grid_KuiTo_Data(GridofKuiTo(i, k), k, j, _
                            Include.CmbKTNm(j, i, Include.CmbNmKT(j, i)), i)
                End If
            Next k
            ' CmbNmKT must be updated after the save above, which still needs the old pattern
            ' index.
            Include.CmbNmKT(j, i) = Adrw.SelectedIndex
        End If
        ' Both grids of the side are reloaded on every event. Set_Grid_KuiTo_Data also shows or
        ' hides each grid, depending on how many entries it has.
        For k = 0 To 1
            If Include.CmbNmKT(j, i) >= 0 Then
                Set_Grid_KuiTo_Data(GridofKuiTo(i, k), k, j, _
                Include.CmbKTNm(j, i, Include.CmbNmKT(j, i)), i)
            Else
                ' With no selection, -1 is passed so both grids are blanked.
                Set_Grid_KuiTo_Data(GridofKuiTo(i, k), k, j, -1, i)
            End If
        Next k
        ' The text is stored after the grids are loaded, so the next change compares against the
        ' pattern now on screen.
        Include.KT_Moji(j, i) = Adrw.Text
    End Sub


End Class
End Namespace

' Moves numeric table data between the form's grids and the shared GALDERENData structures, and
' keeps the related drop-downs and preview drawings in step. The grid groups follow one
' save-then-load pattern. Before a selector moves (Cmb_gm0500, Cmb_gm0510 or the current row of
' GridofHrGPow000), the visible grids are parsed back into the slot of the old selection, the
' stored index is updated, and the grids are refilled from the new slot. Fields such as CmbN50b,
' CmbN60b, HrGRow, G_Mj50, G_Mj60, CmbNm50 and ChkHrnp carry the current selection and row counts
' between handlers, so each save has to run before they are overwritten. After grid changes, the
' MK_GALDEREN_GPow_MIN_MAX routines run before Draw_Kju_Data or Draw_Kju_Data_HR repaints a
' picture box, and the text box handlers only adjust selection and number formatting.
Imports System.Math
Namespace GALDEREN_SI
Partial Public Class FrmM_GnkJkn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Labels paired with the GridofHrGKT grids and indexed the same way: the first index matches
    ''' the sw value (KuT_Y or KuT_T) and the second the slot Index. Set_Grid_HrgKT_Data shows or
    ''' hides each label together with its grid.
    ''' </summary>
    Dim Lbl_gm80(,) As System.Windows.Forms.Label

    ''' <summary>
    ''' Two preview picture boxes indexed by pane number 0 and 1, each drawn by Draw_Kju_Data_HR
    ''' from the GridofHrPow grid with the same index.
    ''' </summary>
    Dim Pic_gm70() As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Graphics objects paired one-to-one with the Pic_gm70 entries; both arrays are always passed
    ''' together with the same index.
    ''' </summary>
    Dim Pic_bm70() As System.Drawing.Graphics

    ''' <summary>
    ''' Single preview for the GridofHrVPw pair, redrawn through Draw_Kju_Data after a Cmb_gm0510
    ''' change or an event in GridofGPow600/601; Pic_bm60 is its Graphics.
    ''' </summary>
    Dim Pic_gm60 As System.Windows.Forms.PictureBox
    Dim Pic_bm60 As System.Drawing.Graphics

    ''' <summary>
    ''' Enabled only while Cmb_gm0500 holds at least one entry, as decided in Set_Cmb_HrGKT_List.
    ''' </summary>
    Friend WithEvents Pnl_gm0500 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Lists the column-0 values of the filled leading rows of GridofHrGPow000; its selected index,
    ''' kept in CmbN50b, is the case index q into KuT_Y and KuT_T.
    ''' </summary>
    Friend WithEvents Cmb_gm0500 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Its selected index, kept in CmbN60b, picks the GPos_V entry shown in the GridofHrVPw grids.
    ''' </summary>
    Friend WithEvents Cmb_gm0510 As System.Windows.Forms.ComboBox

#Region "âEÇPópéü"
    ''' <summary>
    ''' Fills one GridofHrGKT grid for case q and slot Index from KuT_Y (sw = 0) or KuT_T (any other
    ''' sw). Each item takes two rows: an "n +" row from element 0 and an "n -" row from element 1
    ''' of Mv and Vk. Returns True, and shows the grid and its label, only when there is at least
    ''' one item; r = 1 forces the empty, hidden state. Rows after the filled ones are blanked so
    ''' values from a previous case do not remain.
    ''' </summary>
    Private Function Set_Grid_HrgKT_Data(ByVal Grid As AEC_GRID, ByVal Labl As System.Windows.Forms.Label, ByVal Index As Integer, ByVal q As Integer, ByVal sw As Integer, ByVal r As Integer) As Boolean
        Set_Grid_HrgKT_Data = False

        Dim ii As Integer, jj As Integer, nRow As Integer
        Dim ChkRow As Integer, n As Integer
        ' Slot 0 has KuiNum(0) items and any other slot one fewer. For example, KuiNum(0) = 3
        ' gives 3 items (6 rows) for Index 0 and 2 items (4 rows) for Index 1.
        If Index = 0 Then
            n = GALDERENData.khn.KuiNum(0)
        Else
            n = GALDERENData.khn.KuiNum(0) - 1
        End If

        ' r = 1 is the no-cases signal returned by Set_Cmb_HrGKT_List. Zero items hides the grid,
        ' and q = -1 skips filling, so every row ends up blank.
        If r = 1 Then
            n = 0
            q = -1
        End If

        If n > 0 Then
            Grid.Enabled = True
            Grid.Visible = True
            Labl.Enabled = True
            Labl.Visible = True
            Set_Grid_HrgKT_Data = True
        ElseIf n <= 0 Then
            Grid.Enabled = False
            Grid.Visible = False
            Labl.Enabled = False
            Labl.Visible = False
            Set_Grid_HrgKT_Data = False
        End If

        ' A negative q means no case is selected, so nothing is read from the data arrays. n
        ' becomes -1 and is clamped below, so the clearing loop starts at row 0.
        If q >= 0 Then
            nRow = n - 1
            For ii = 0 To nRow
                For jj = 0 To 1
                    If jj = 0 Then
                        ' Row ii * 2 + jj holds element jj of item ii, so item 2 (ii = 1) occupies
                        ' rows 2 ("2 +") and 3 ("2 -"). Header numbers are 1-based.
                        Grid.Rows(ii * 2 + jj).HeaderCell.Value = CStr(ii + 1) & " +"
                    Else
                        Grid.Rows(ii * 2 + jj).HeaderCell.Value = CStr(ii + 1) & " -"
                    End If

                    If sw = 0 Then
                        ' Cell 0 shows Mv and cell 1 shows Vk, with three decimals; for example,
                        ' 12.5 is shown as 12.500.
                        Grid.Rows(ii * 2 + jj).Cells(0).Value = Format(GALDERENData.GHR.KuT_Y(q, Index, ii).Mv(jj), "###0.000")
                        Grid.Rows(ii * 2 + jj).Cells(1).Value = Format(GALDERENData.GHR.KuT_Y(q, Index, ii).Vk(jj), "###0.000")
                    Else
                        Grid.Rows(ii * 2 + jj).Cells(0).Value = Format(GALDERENData.GHR.KuT_T(q, Index, ii).Mv(jj), "###0.000")
                        Grid.Rows(ii * 2 + jj).Cells(1).Value = Format(GALDERENData.GHR.KuT_T(q, Index, ii).Vk(jj), "###0.000")
                    End If
                Next
            Next
        Else
            n = -1
        End If

        ' n can be negative here through the q < 0 path, or when KuiNum(0) is 0 and Index is not
        ' 0. Clamping keeps ChkRow at 0 or above.
        If n < 0 Then
            n = 0
        End If
        ChkRow = n * 2

        ' Blanks every row from the first unused one to the end; with 2 items, that is row 4
        ' onward.
        For ii = ChkRow To Grid.RowCount - 1
            Grid.Rows(ii).HeaderCell.Value = ""
            Grid.Rows(ii).Cells(0).Value = ""
            Grid.Rows(ii).Cells(1).Value = ""
        Next
        Return Set_Grid_HrgKT_Data
    End Function

    ''' <summary>
    ''' Reverse of Set_Grid_HrgKT_Data: parses the grid back into KuT_Y (sw = 0) or KuT_T for case q
    ''' and slot Index, using the same two-rows-per-item layout. Val turns blank or non-numeric
    ''' cells into 0. Unlike the setter, there is no r override, so n items are read whenever
    ''' KuiNum(0) allows. Callers must pass the case the grid was filled for, before they change it.
    ''' </summary>
    Private Sub Get_Grid_HrgKT_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal q As Integer, ByVal sw As Integer)
        Dim ii As Integer, jj As Integer, n As Integer

        ' Same item-count rule as the setter, so the read covers exactly the rows the setter
        ' filled.
        If Index = 0 Then
            n = GALDERENData.khn.KuiNum(0)
        Else
            n = GALDERENData.khn.KuiNum(0) - 1
        End If

        For ii = 0 To n - 1
            For jj = 0 To 1
                If sw = 0 Then
                    GALDERENData.GHR.KuT_Y(q, Index, ii).Mv(jj) = Val(Grid.Rows(ii * 2 + jj).Cells(0).Value)
                    GALDERENData.GHR.KuT_Y(q, Index, ii).Vk(jj) = Val(Grid.Rows(ii * 2 + jj).Cells(1).Value)
                Else
                    GALDERENData.GHR.KuT_T(q, Index, ii).Mv(jj) = Val(Grid.Rows(ii * 2 + jj).Cells(0).Value)
                    GALDERENData.GHR.KuT_T(q, Index, ii).Vk(jj) = Val(Grid.Rows(ii * 2 + jj).Cells(1).Value)
                End If
            Next
        Next
    End Sub
#End Region


#Region " TabControl Click "

    ''' <summary>
    ''' Acts only when the tab at position 3 becomes current. It rebuilds the case list from
    ''' GridofHrGPow000, then refreshes all four GridofHrGKT grids for the case that list selects.
    ''' </summary>
    Private Sub Tab_C005_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_C005.SelectedIndexChanged

        If CType(sender, System.Windows.Forms.TabControl).SelectedIndex = 3 Then

            Dim ChkNp As Integer
            Dim b As Integer

            ' ChkNp is 1 when the list came out empty. It is passed as r, so Set_Grid_HrgKT_Data
            ' then hides and blanks every grid and label.
            ChkNp = Set_Cmb_HrGKT_List(GridofHrGPow000, Cmb_gm0500, Pnl_gm0500)

            ' b is the slot Index. Of each pair of calls, the first fills from KuT_Y (sw 0) and
            ' the second from KuT_T (sw 1), matching the first index of GridofHrGKT and Lbl_gm80.
            For b = 0 To 1
                Set_Grid_HrgKT_Data(GridofHrGKT(0, b), Lbl_gm80(0, b), b, CmbN50b, 0, ChkNp)
                Set_Grid_HrgKT_Data(GridofHrGKT(1, b), Lbl_gm80(1, b), b, CmbN50b, 1, ChkNp)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds Cmb's items from column 0 of Grid's leading rows. It stops at the first row with an
    ''' empty column 0 or 1, or after ChkHrnp rows, whichever comes first. Returns 1 when no item
    ''' was added and 0 otherwise. ChkHrnp is recounted in GridofHrGPow000_Validating, so rows typed
    ''' after the last validation are not listed.
    ''' </summary>
    Private Function Set_Cmb_HrGKT_List(ByVal Grid As AEC_GRID, ByVal Cmb As ComboBox, ByVal Pnl As Panel) As Integer

        Dim ii As Integer
        Dim ChkNp As Integer

        ChkNp = 0

        Cmb.Items.Clear()
        ' CmbNm50 starts at -1, gains 1 per item and 1 more after the loop, so it ends equal to
        ' the item count. Three listed rows give -1 + 3 + 1 = 3; none give 0.
        CmbNm50 = -1
        For ii = 0 To ChkHrnp - 1
            ' Under late-bound comparison, a Nothing cell value compares equal to "", so
            ' never-edited cells also end the list.
            If Grid.Rows(ii).Cells(0).Value = "" Or Grid.Rows(ii).Cells(1).Value = "" Then
                Exit For
            Else
                Cmb.Items.Add(Grid.Rows(ii).Cells(0).Value)
                CmbNm50 = CmbNm50 + 1
            End If
        Next

        CmbNm50 = CmbNm50 + 1

        If Cmb.Items.Count > 0 Then
            Pnl.Enabled = True
            Cmb.Enabled = True
            ' G_Mj50 is set before Text. If assigning Text raises Cmb_gm0500_SelectedIndexChanged,
            ' that handler then finds Moji equal to G_Mj50 and does not write the grids into the
            ' previously stored case.
            G_Mj50 = Cmb.Items(0)
            Cmb.Text = Cmb.Items(0)
            ' CmbN50b takes whatever index the combo reports after the Text assignment; the caller
            ' then uses it as q to refresh the grids.
            CmbN50b = Cmb.SelectedIndex
        Else
            Pnl.Enabled = False
            Cmb.Enabled = False
            ' Returned to the tab handler and passed on as r, which hides all GridofHrGKT grids.
            ChkNp = 1
        End If
        Return ChkNp

    End Function

    ''' <summary>
    ''' Fills Cmb with two fixed entries and shows the first. G_Mj60 gets the same text beforehand,
    ''' so a change handler comparing against G_Mj60 treats that text as already current.
    ''' </summary>
    Private Sub Set_Cmb_HrG_List(ByVal Cmb As ComboBox)
        Cmb.Items.Clear()
        Cmb.Items.Add("自重")
        Cmb.Items.Add("浮力")
        G_Mj60 = "自重"
        Cmb.Text = Cmb.Items(0)

    End Sub

#End Region


#Region " Cmb_gm0500 "

    ''' <summary>
    ''' Switches the displayed case. When the text really changed, or no text was recorded yet, all
    ''' four GridofHrGKT grids are first saved into the old case CmbN50b, and then CmbN50b moves to
    ''' the new index. The grids are then refilled for the current case, and G_Mj50 keeps the text
    ''' for the next comparison.
    ''' </summary>
    Private Sub Cmb_gm0500_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_gm0500.SelectedIndexChanged

        Dim Index As Integer
        Moji = Cmb_gm0500.Text

        ' Saving must come before the CmbN50b update. In the reverse order, the grid contents
        ' would be written into the newly chosen case and the edits of the old case would be lost.
        If Moji <> G_Mj50 Or G_Mj50 = "" Then
            For Index = 0 To 1
                Get_Grid_HrgKT_Data(GridofHrGKT(0, Index), Index, CmbN50b, 0)
                Get_Grid_HrgKT_Data(GridofHrGKT(1, Index), Index, CmbN50b, 1)
            Next
            CmbN50b = Cmb_gm0500.SelectedIndex
        End If

        ' CmbNm50 is the item count from Set_Cmb_HrGKT_List, so an index at or beyond it falls
        ' back to case 0; for example, 3 items and index 3 gives 0.
        If CmbNm50 <= CmbN50b Then
            CmbN50b = 0
        End If

        For Index = 0 To 1
            ' r = -1 is not the hide signal, so visibility here depends only on the item count.
            Set_Grid_HrgKT_Data(GridofHrGKT(0, Index), Lbl_gm80(0, Index), Index, CmbN50b, 0, -1)
            Set_Grid_HrgKT_Data(GridofHrGKT(1, Index), Lbl_gm80(1, Index), Index, CmbN50b, 1, -1)
        Next
        G_Mj50 = Cmb_gm0500.Text

    End Sub
#End Region


#Region "ShapesÇO_"

    Private Sub GridofHrGPow000_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridofHrGPow000.Validating

        Dim ii As Integer
        Dim GRD As AEC_GRID
        GRD = sender
        ChkHrnp = 0
        For ii = 0 To GRD.RowCount - 1

            If GridofHrGPow000.Rows(ii).Cells(0).Value = "" Or GRD.Rows(ii).Cells(1).Value = "" Then
                Exit For
            Else
                ChkHrnp = ChkHrnp + 1
            End If

        Next

    End Sub


#End Region

#Region "Btn_gm0500"
    ''' <summary>
    ''' Navigation buttons for Cmb_gm0500: the button's number minus 500 chooses first (0), previous
    ''' (1), next (2) or last (3). Only SelectedIndex is set here; the combo's change handler then
    ''' does the save and reload.
    ''' </summary>
    Private Sub Btn_gm0500_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            Btn_gm0500.Click, Btn_gm0501.Click, Btn_gm0503.Click, Btn_gm0502.Click

        Dim Num As Integer, Index As Integer
        ' Mid from character 7 takes the digits of the name; "Btn_gm0502" gives "0502", Val 502,
        ' so Num is 2.
        Num = Val(Mid(sender.name, 7)) - 500

        Index = CmbN50b

        Select Case Num
            Case 0
                Index = 0
            Case 1
                ' Previous and next stay inside the list. With 4 items, next from index 3 stays 3,
                ' and previous from 0 stays 0.
                Index = Index - 1
                If Index <= 0 Then
                    Index = 0
                End If

            Case 2
                Index = Index + 1
                If Index >= Cmb_gm0500.Items.Count - 1 Then
                    Index = Cmb_gm0500.Items.Count - 1
                End If
            Case 3
                ' With an empty list this is -1, which leaves nothing selected; next also gives -1
                ' in that case.
                Index = Cmb_gm0500.Items.Count - 1
        End Select

        Cmb_gm0500.SelectedIndex = Index


    End Sub
#End Region

#Region "Cmb_gm0510"
    ''' <summary>
    ''' Same save-then-load pattern as Cmb_gm0500, but for the GridofHrVPw pair and GPos_V. Both
    ''' grids are written into entry CmbN60b before it takes the new index, then refilled, and the
    ''' preview is recomputed and redrawn with -1 in the last three arguments. Unlike Cmb_gm0500, no
    ''' item-count check is applied to CmbN60b.
    ''' </summary>
    Private Sub Cmb_gm0510_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_gm0510.SelectedIndexChanged

        Dim Index As Integer

        Moji = Cmb_gm0510.Text

        ' As with Cmb_gm0500, the save must use the old CmbN60b, so it runs before CmbN60b is
        ' reassigned.
        If Moji <> G_Mj60 Or G_Mj60 = "" Then
            For Index = 0 To 1
                Get_Grid_HrVPw_Data(GridofHrVPw(Index), Index, CmbN60b)
            Next
            CmbN60b = Cmb_gm0510.SelectedIndex
        End If

        For Index = 0 To 1
            Set_Grid_HrVPw_Data(GridofHrVPw(Index), Index, CmbN60b)
        Next

        G_Mj60 = Cmb_gm0510.Text

        ' The min/max step runs over both grids before the draw, the same order used in the
        ' GridofGPow600 handlers.
        MK_GALDEREN_GPow_MIN_MAX(0, 0, 0, GridofHrVPw(0), GridofHrVPw(1))
        Draw_Kju_Data(Pic_gm60, Pic_bm60, GALDERENData.khn.B_Widths, 0.0#, 0, GridofHrVPw(0), GridofHrVPw(1), Cmb_gm0510, 0, -1, -1, -1)

    End Sub

    ''' <summary>
    ''' Parses one GridofHrVPw grid into GPos_V(n). Index 0 fills Xi, Qi, Xj, Qj and npT; Index 1
    ''' fills ys, Pk, Mk and npS; any other Index does nothing. The count is the number of leading
    ''' rows whose key cells are filled, so a blank row ends the data even if rows below it hold
    ''' values.
    ''' </summary>
    Private Sub Get_Grid_HrVPw_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal n As Integer)

        Dim ii As Integer

        Select Case Index

            Case 0


                With GALDERENData.GHR.GPos_V(n)
                    .npT = 0
                    For ii = 0 To Grid.Rows.Count - 1
                        ' An Index 0 row counts only when both column 0 and column 2 are filled.
                        ' Columns 1 and 3 may be blank and are then read as 0 through Val.
                        If Grid.Rows(ii).Cells(0).Value <> "" And Grid.Rows(ii).Cells(2).Value <> "" Then
                            .npT += 1
                        Else
                            Exit For
                        End If
                    Next

                    ' Only the counted rows are copied; array entries at npT and beyond keep
                    ' whatever they held before.
                    For ii = 0 To .npT - 1
                        .Xi(ii) = Val(Grid.Rows(ii).Cells(0).Value)
                        .Qi(ii) = Val(Grid.Rows(ii).Cells(1).Value)
                        .Xj(ii) = Val(Grid.Rows(ii).Cells(2).Value)
                        .Qj(ii) = Val(Grid.Rows(ii).Cells(3).Value)
                    Next

                End With


            Case 1

                With GALDERENData.GHR.GPos_V(n)
                    .npS = 0
                    For ii = 0 To Grid.Rows.Count - 1
                        ' An Index 1 row needs only column 0. Blank columns 1 and 2 are read as 0.
                        If Grid.Rows(ii).Cells(0).Value <> "" Then
                            .npS += 1
                        Else
                            Exit For
                        End If
                    Next

                    For ii = 0 To .npS - 1
                        .ys(ii) = Val(Grid.Rows(ii).Cells(0).Value)
                        .Pk(ii) = Val(Grid.Rows(ii).Cells(1).Value)
                        .Mk(ii) = Val(Grid.Rows(ii).Cells(2).Value)
                    Next
                End With
        End Select

    End Sub

    ''' <summary>
    ''' Inverse of Get_Grid_HrVPw_Data: writes the npT or npS rows of GPos_V(n) with 1-based
    ''' headers, blanks every row below them, and passes the count to AEC_RowCount. For example, npT
    ''' = 2 fills rows 0 and 1 and blanks from row 2 on.
    ''' </summary>
    Private Sub Set_Grid_HrVPw_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal n As Integer)

        Dim ii As Integer

        Select Case Index

            Case 0

                For ii = 0 To GALDERENData.GHR.GPos_V(n).npT - 1
                    Grid.Rows(ii).HeaderCell.Value = CStr(ii + 1)
                    ' "##0.000" always shows three decimals and at least one integer digit; 0.5
                    ' becomes "0.500".
                    Grid.Rows(ii).Cells(0).Value = Format(GALDERENData.GHR.GPos_V(n).Xi(ii), "##0.000")
                    Grid.Rows(ii).Cells(1).Value = Format(GALDERENData.GHR.GPos_V(n).Qi(ii), "##0.000")
                    Grid.Rows(ii).Cells(2).Value = Format(GALDERENData.GHR.GPos_V(n).Xj(ii), "##0.000")
                    Grid.Rows(ii).Cells(3).Value = Format(GALDERENData.GHR.GPos_V(n).Qj(ii), "##0.000")
                Next
                For ii = GALDERENData.GHR.GPos_V(n).npT To Grid.Rows.Count - 1
                    Grid.Rows(ii).HeaderCell.Value = ""
                    Grid.Rows(ii).Cells(0).Value = ""
                    Grid.Rows(ii).Cells(1).Value = ""
                    Grid.Rows(ii).Cells(2).Value = ""
                    Grid.Rows(ii).Cells(3).Value = ""
                Next

                Grid.AEC_RowCount = GALDERENData.GHR.GPos_V(n).npT

            Case 1
                ' Index 1 lays out ys, Pk and Mk in columns 0 to 2, the same columns
                ' Get_Grid_HrVPw_Data reads them from.
                For ii = 0 To GALDERENData.GHR.GPos_V(n).npS - 1
                    Grid.Rows(ii).HeaderCell.Value = CStr(ii + 1)
                    Grid.Rows(ii).Cells(0).Value = Format(GALDERENData.GHR.GPos_V(n).ys(ii), "##0.000")
                    Grid.Rows(ii).Cells(1).Value = Format(GALDERENData.GHR.GPos_V(n).Pk(ii), "##0.000")
                    Grid.Rows(ii).Cells(2).Value = Format(GALDERENData.GHR.GPos_V(n).Mk(ii), "##0.000")
                Next
                For ii = GALDERENData.GHR.GPos_V(n).npS To Grid.Rows.Count - 1
                    Grid.Rows(ii).HeaderCell.Value = ""
                    Grid.Rows(ii).Cells(0).Value = ""
                    Grid.Rows(ii).Cells(1).Value = ""
                    Grid.Rows(ii).Cells(2).Value = ""
                Next
                Grid.AEC_RowCount = GALDERENData.GHR.GPos_V(n).npS
        End Select

    End Sub

#End Region

#Region "GridofGPow600"

    ''' <summary>
    ''' A click in GridofGPow600 or GridofGPow601 redraws the preview. The clicked cell's column
    ''' index is passed for the grid that was clicked, and -1 for the other.
    ''' </summary>
    Private Sub GridofGPow600_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofGPow600.CellClick, GridofGPow601.CellClick

        Dim Num As Integer
        Dim ColmsCh(1) As Integer

        ' Characters from position 11 of the name are the suffix; "GridofGPow601" gives 601, so
        ' Num is 1. The column is read from GridofHrVPw(Num), so that array's order has to match
        ' these suffixes.
        Num = Val(Mid(sender.name, 11)) - 600

        ColmsCh(0) = -1
        ColmsCh(1) = -1

        ColmsCh(Num) = GridofHrVPw(Num).CurrentCell.ColumnIndex
        MK_GALDEREN_GPow_MIN_MAX(0, 0, 0, GridofHrVPw(0), GridofHrVPw(1))
        Draw_Kju_Data(Pic_gm60, Pic_bm60, GALDERENData.khn.B_Widths, 0.0#, 0, GridofHrVPw(0), GridofHrVPw(1), Cmb_gm0510, 0, -1, ColmsCh(0), ColmsCh(1))

    End Sub

    ''' <summary>
    ''' After an edit ends, the preview is recomputed from both grids and redrawn with -1 for both
    ''' column arguments.
    ''' </summary>
    Private Sub GridofGPow600_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofGPow600.CellEndEdit, GridofGPow601.CellEndEdit

        Dim Num As Integer

        Num = Val(Mid(sender.name, 11)) - 600
        MK_GALDEREN_GPow_MIN_MAX(0, 0, 0, GridofHrVPw(0), GridofHrVPw(1))
        Draw_Kju_Data(Pic_gm60, Pic_bm60, GALDERENData.khn.B_Widths, 0.0#, 0, GridofHrVPw(0), GridofHrVPw(1), Cmb_gm0510, 0, -1, -1, -1)

    End Sub

    ''' <summary>
    ''' CellValueChanged is raised for values set by code as well as by typing. Any code that fills
    ''' these grids therefore triggers a recompute and repaint for each changed cell.
    ''' </summary>
    Private Sub GridofGPow600_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofGPow600.CellValueChanged, GridofGPow601.CellValueChanged

        Dim Num As Integer

        Num = Val(Mid(sender.name, 11)) - 600

        MK_GALDEREN_GPow_MIN_MAX(0, 0, 0, GridofHrVPw(0), GridofHrVPw(1))
        Draw_Kju_Data(Pic_gm60, Pic_bm60, GALDERENData.khn.B_Widths, 0.0#, 0, GridofHrVPw(0), GridofHrVPw(1), Cmb_gm0510, 0, -1, -1, -1)

    End Sub

    ''' <summary>
    ''' Leaving either grid repaints the preview in the same way, with no column passed.
    ''' </summary>
    Private Sub GridofGPow600_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridofGPow600.Leave, GridofGPow601.Leave

        Dim Num As Integer

        Num = Val(Mid(sender.name, 11)) - 600
        MK_GALDEREN_GPow_MIN_MAX(0, 0, 0, GridofHrVPw(0), GridofHrVPw(1))
        Draw_Kju_Data(Pic_gm60, Pic_bm60, GALDERENData.khn.B_Widths, 0.0#, 0, GridofHrVPw(0), GridofHrVPw(1), Cmb_gm0510, 0, -1, -1, -1)


    End Sub

#End Region

#Region "GridofGPow603/Grd_GPw613/Grd_GPw622"
    ''' <summary>
    ''' Moving to another row of GridofHrGPow000 switches the GridofHrPow pair to that row's data.
    ''' While HrGRow is negative, no row is active and the handler does nothing.
    ''' </summary>
    Private Sub GridofHrGPow000_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofHrGPow000.CellClick

        Dim p_num As Integer
        If HrGRow >= 0 Then

            ' The pair is saved first only when the clicked row differs from HrGRow. If CellEnter
            ' has already moved HrGRow to this row, the save is skipped and only the reload runs.
            If GridofHrGPow000.CurrentCell.RowIndex <> HrGRow Then

                For p_num = 0 To 1
                    ' This save happens before HrGRow and HrGHko are updated, so anything that
                    ' reads them during the save still sees the row being left.
                    Get_Grid_HrGPow_Data(GridofHrPow(p_num), p_num)
                Next p_num
            End If

            HrGRow = GridofHrGPow000.CurrentCell.RowIndex
            ' HrGHko is column 0 of the new row parsed with Val, or 0 when that cell is blank.
            HrGHko = Val(GridofHrGPow000.Rows(HrGRow).Cells(0).Value)

            For p_num = 0 To 1
                Set_Grid_HrGPow_Data(GridofHrPow(p_num), p_num)
                ' For each pane, min/max are computed from both grids using the new HrGRow before
                ' that pane is drawn.
                MK_GALDEREN_GPow_MIN_MAX_HR(p_num, HrGRow, GridofHrPow(0), GridofHrPow(1))
                ' The height argument is the absolute distance between Jobu_Up_z and K_TopPos; for
                ' example, 2.5 and -1.0 give 3.5. Each pane draws into its own Pic_gm70 and
                ' Pic_bm70 entry.
                Draw_Kju_Data_HR(Pic_gm70(p_num), Pic_bm70(p_num), Abs(GALDERENData.khn.Jobu_Up_z - GALDERENData.khn.K_TopPos), GALDERENData.khn.B_Widths, 1, GridofHrPow(p_num), 0, -1)
            Next p_num

        End If


    End Sub

    ''' <summary>
    ''' Same row switch as CellClick, but the save runs every time. Entering any cell, even in the
    ''' same row, writes the pair back and then reloads and redraws it. It stays inactive while
    ''' HrGRow is negative.
    ''' </summary>
    Private Sub GridofHrGPow000_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofHrGPow000.CellEnter

        Dim I_Num, p_num As Integer

        If HrGRow >= 0 Then
            I_Num = GridofHrGPow000.CurrentCell.RowIndex

            For p_num = 0 To 1
                Get_Grid_HrGPow_Data(GridofHrPow(p_num), p_num)
            Next p_num

            HrGRow = GridofHrGPow000.CurrentCell.RowIndex
            HrGHko = Val(GridofHrGPow000.Rows(HrGRow).Cells(0).Value)

            For p_num = 0 To 1
                Set_Grid_HrGPow_Data(GridofHrPow(p_num), p_num)
                MK_GALDEREN_GPow_MIN_MAX_HR(p_num, HrGRow, GridofHrPow(0), GridofHrPow(1))
                Draw_Kju_Data_HR(Pic_gm70(p_num), Pic_bm70(p_num), Abs(GALDERENData.khn.Jobu_Up_z - GALDERENData.khn.K_TopPos), GALDERENData.khn.B_Widths, 1, GridofHrPow(p_num), 0, -1)
            Next p_num
        End If


    End Sub

#End Region


#Region " GridofGPow613 "

    ''' <summary>
    ''' A click in GridofHrGPow001 or 002 redraws only that grid's own pane and passes the clicked
    ''' column as the last argument.
    ''' </summary>
    Private Sub GridofHrGPow001_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofHrGPow002.CellClick, GridofHrGPow001.CellClick

        Dim Num As Integer

        ' Characters from position 13 are the suffix: "GridofHrGPow001" gives 1, so Num is 0, and
        ' "GridofHrGPow002" gives Num 1. GridofHrPow, Pic_gm70 and Pic_bm70 are all indexed by
        ' this Num.
        Num = Val(Mid(sender.name, 13)) - 1
        Dim nColmsCh As Integer

        nColmsCh = GridofHrPow(Num).CurrentCell.ColumnIndex
        MK_GALDEREN_GPow_MIN_MAX_HR(Num, HrGRow, GridofHrPow(0), GridofHrPow(1))
        Draw_Kju_Data_HR(Pic_gm70(Num), Pic_bm70(Num), Abs(GALDERENData.khn.Jobu_Up_z - GALDERENData.khn.K_TopPos), GALDERENData.khn.B_Widths, 1, GridofHrPow(Num), 0, nColmsCh)

    End Sub

    ''' <summary>
    ''' A value change repaints the changed grid's pane using the current HrGRow, with -1 as the
    ''' column argument.
    ''' </summary>
    Private Sub GridofHrGPow001_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofHrGPow002.CellValueChanged, GridofHrGPow001.CellValueChanged

        Dim Num As Integer

        Num = Val(Mid(sender.name, 13)) - 1

        MK_GALDEREN_GPow_MIN_MAX_HR(Num, HrGRow, GridofHrPow(0), GridofHrPow(1))
        Draw_Kju_Data_HR(Pic_gm70(Num), Pic_bm70(Num), Abs(GALDERENData.khn.Jobu_Up_z - GALDERENData.khn.K_TopPos), GALDERENData.khn.B_Widths, 1, GridofHrPow(Num), 0, -1)

    End Sub

    ''' <summary>
    ''' Ending an edit recomputes and repaints only that grid's pane.
    ''' </summary>
    Private Sub GridofHrGPow001_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofHrGPow002.CellEndEdit, GridofHrGPow001.CellEndEdit

        Dim Num As Integer

        Num = Val(Mid(sender.name, 13)) - 1
        MK_GALDEREN_GPow_MIN_MAX_HR(Num, HrGRow, GridofHrPow(0), GridofHrPow(1))
        Draw_Kju_Data_HR(Pic_gm70(Num), Pic_bm70(Num), Abs(GALDERENData.khn.Jobu_Up_z - GALDERENData.khn.K_TopPos), GALDERENData.khn.B_Widths, 1, GridofHrPow(Num), 0, -1)

    End Sub

    ''' <summary>
    ''' Leaving the grid repaints its pane the same way.
    ''' </summary>
    Private Sub GridofHrGPow001_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridofHrGPow002.Leave, GridofHrGPow001.Leave

        Dim Num As Integer

        Num = Val(Mid(sender.name, 13)) - 1
        MK_GALDEREN_GPow_MIN_MAX_HR(Num, HrGRow, GridofHrPow(0), GridofHrPow(1))
        Draw_Kju_Data_HR(Pic_gm70(Num), Pic_bm70(Num), Abs(GALDERENData.khn.Jobu_Up_z - GALDERENData.khn.K_TopPos), GALDERENData.khn.B_Widths, 1, GridofHrPow(Num), 0, -1)

    End Sub

#End Region


#Region " Txt_gm0500 "

    ''' <summary>
    ''' For the Txt_gm0500 to Txt_gm0619 boxes, removes the selection a double-click makes and
    ''' leaves only the caret.
    ''' </summary>
    Private Sub Txt_gm0500_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            Txt_gm0500.DoubleClick, _
            Txt_gm0501.DoubleClick, Txt_gm0502.DoubleClick, Txt_gm0503.DoubleClick, Txt_gm0504.DoubleClick, Txt_gm0505.DoubleClick, Txt_gm0506.DoubleClick, Txt_gm0507.DoubleClick, Txt_gm0508.DoubleClick, Txt_gm0509.DoubleClick, Txt_gm0510.DoubleClick, _
            Txt_gm0511.DoubleClick, Txt_gm0512.DoubleClick, Txt_gm0513.DoubleClick, Txt_gm0514.DoubleClick, Txt_gm0515.DoubleClick, Txt_gm0516.DoubleClick, Txt_gm0517.DoubleClick, Txt_gm0518.DoubleClick, Txt_gm0519.DoubleClick, Txt_gm0520.DoubleClick, _
            Txt_gm0521.DoubleClick, Txt_gm0522.DoubleClick, Txt_gm0523.DoubleClick, Txt_gm0524.DoubleClick, Txt_gm0525.DoubleClick, Txt_gm0526.DoubleClick, Txt_gm0527.DoubleClick, Txt_gm0528.DoubleClick, Txt_gm0529.DoubleClick, Txt_gm0530.DoubleClick, _
            Txt_gm0531.DoubleClick, Txt_gm0532.DoubleClick, Txt_gm0533.DoubleClick, Txt_gm0534.DoubleClick, Txt_gm0535.DoubleClick, Txt_gm0536.DoubleClick, Txt_gm0537.DoubleClick, Txt_gm0538.DoubleClick, Txt_gm0539.DoubleClick, Txt_gm0540.DoubleClick, _
            Txt_gm0541.DoubleClick, Txt_gm0542.DoubleClick, Txt_gm0543.DoubleClick, Txt_gm0544.DoubleClick, Txt_gm0545.DoubleClick, Txt_gm0546.DoubleClick, Txt_gm0547.DoubleClick, Txt_gm0548.DoubleClick, Txt_gm0549.DoubleClick, Txt_gm0550.DoubleClick, _
            Txt_gm0551.DoubleClick, Txt_gm0552.DoubleClick, Txt_gm0553.DoubleClick, Txt_gm0554.DoubleClick, Txt_gm0555.DoubleClick, Txt_gm0556.DoubleClick, Txt_gm0557.DoubleClick, Txt_gm0558.DoubleClick, Txt_gm0559.DoubleClick, Txt_gm0560.DoubleClick, _
            Txt_gm0561.DoubleClick, _
            Txt_gm0562.DoubleClick, Txt_gm0563.DoubleClick, Txt_gm0564.DoubleClick, Txt_gm0565.DoubleClick, Txt_gm0566.DoubleClick, Txt_gm0567.DoubleClick, Txt_gm0568.DoubleClick, Txt_gm0569.DoubleClick, _
            Txt_gm0570.DoubleClick, Txt_gm0571.DoubleClick, Txt_gm0572.DoubleClick, Txt_gm0573.DoubleClick, Txt_gm0574.DoubleClick, Txt_gm0575.DoubleClick, Txt_gm0576.DoubleClick, Txt_gm0577.DoubleClick, Txt_gm0578.DoubleClick, Txt_gm0579.DoubleClick, _
            Txt_gm0580.DoubleClick, Txt_gm0581.DoubleClick, Txt_gm0582.DoubleClick, Txt_gm0583.DoubleClick, Txt_gm0584.DoubleClick, Txt_gm0585.DoubleClick, Txt_gm0586.DoubleClick, Txt_gm0587.DoubleClick, Txt_gm0588.DoubleClick, Txt_gm0589.DoubleClick, _
            Txt_gm0590.DoubleClick, Txt_gm0591.DoubleClick, Txt_gm0592.DoubleClick, Txt_gm0593.DoubleClick, Txt_gm0594.DoubleClick, Txt_gm0595.DoubleClick, Txt_gm0596.DoubleClick, Txt_gm0597.DoubleClick, Txt_gm0598.DoubleClick, Txt_gm0599.DoubleClick, _
            Txt_gm0600.DoubleClick, Txt_gm0601.DoubleClick, Txt_gm0602.DoubleClick, Txt_gm0603.DoubleClick, Txt_gm0604.DoubleClick, Txt_gm0605.DoubleClick, Txt_gm0606.DoubleClick, Txt_gm0607.DoubleClick, _
            Txt_gm0608.DoubleClick, Txt_gm0609.DoubleClick, Txt_gm0610.DoubleClick, Txt_gm0611.DoubleClick, Txt_gm0612.DoubleClick, Txt_gm0613.DoubleClick, Txt_gm0614.DoubleClick, Txt_gm0615.DoubleClick, _
            Txt_gm0616.DoubleClick, Txt_gm0617.DoubleClick, Txt_gm0618.DoubleClick, Txt_gm0619.DoubleClick

        CType(sender, TextBox).SelectionLength = 0

    End Sub

    ''' <summary>
    ''' Same double-click behaviour for the Txt_gm0700 to Txt_gm0723 boxes.
    ''' </summary>
    Private Sub Txt_gm0700_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            Txt_gm0700.DoubleClick, _
            Txt_gm0701.DoubleClick, Txt_gm0702.DoubleClick, Txt_gm0703.DoubleClick, Txt_gm0704.DoubleClick, Txt_gm0705.DoubleClick, Txt_gm0706.DoubleClick, Txt_gm0707.DoubleClick, Txt_gm0708.DoubleClick, Txt_gm0709.DoubleClick, Txt_gm0710.DoubleClick, _
            Txt_gm0711.DoubleClick, Txt_gm0712.DoubleClick, Txt_gm0713.DoubleClick, Txt_gm0714.DoubleClick, Txt_gm0715.DoubleClick, Txt_gm0716.DoubleClick, Txt_gm0717.DoubleClick, Txt_gm0718.DoubleClick, Txt_gm0719.DoubleClick, Txt_gm0720.DoubleClick, Txt_gm0721.DoubleClick, Txt_gm0722.DoubleClick, Txt_gm0723.DoubleClick

        CType(sender, TextBox).SelectionLength = 0

    End Sub

    ''' <summary>
    ''' Selects the whole text on mouse down, so typing replaces the current value.
    ''' </summary>
    Private Sub Txt_gm0500_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
            Txt_gm0500.MouseDown, _
            Txt_gm0501.MouseDown, Txt_gm0502.MouseDown, Txt_gm0503.MouseDown, Txt_gm0504.MouseDown, Txt_gm0505.MouseDown, Txt_gm0506.MouseDown, Txt_gm0507.MouseDown, Txt_gm0508.MouseDown, Txt_gm0509.MouseDown, Txt_gm0510.MouseDown, _
            Txt_gm0511.MouseDown, Txt_gm0512.MouseDown, Txt_gm0513.MouseDown, Txt_gm0514.MouseDown, Txt_gm0515.MouseDown, Txt_gm0516.MouseDown, Txt_gm0517.MouseDown, Txt_gm0518.MouseDown, Txt_gm0519.MouseDown, Txt_gm0520.MouseDown, _
            Txt_gm0521.MouseDown, Txt_gm0522.MouseDown, Txt_gm0523.MouseDown, Txt_gm0524.MouseDown, Txt_gm0525.MouseDown, Txt_gm0526.MouseDown, Txt_gm0527.MouseDown, Txt_gm0528.MouseDown, Txt_gm0529.MouseDown, Txt_gm0530.MouseDown, _
            Txt_gm0531.MouseDown, Txt_gm0532.MouseDown, Txt_gm0533.MouseDown, Txt_gm0534.MouseDown, Txt_gm0535.MouseDown, Txt_gm0536.MouseDown, Txt_gm0537.MouseDown, Txt_gm0538.MouseDown, Txt_gm0539.MouseDown, Txt_gm0540.MouseDown, _
            Txt_gm0541.MouseDown, Txt_gm0542.MouseDown, Txt_gm0543.MouseDown, Txt_gm0544.MouseDown, Txt_gm0545.MouseDown, Txt_gm0546.MouseDown, Txt_gm0547.MouseDown, Txt_gm0548.MouseDown, Txt_gm0549.MouseDown, Txt_gm0550.MouseDown, _
            Txt_gm0551.MouseDown, Txt_gm0552.MouseDown, Txt_gm0553.MouseDown, Txt_gm0554.MouseDown, Txt_gm0555.MouseDown, Txt_gm0556.MouseDown, Txt_gm0557.MouseDown, Txt_gm0558.MouseDown, Txt_gm0559.MouseDown, Txt_gm0560.MouseDown, _
            Txt_gm0561.MouseDown, _
            Txt_gm0562.MouseDown, Txt_gm0563.MouseDown, Txt_gm0564.MouseDown, Txt_gm0565.MouseDown, Txt_gm0566.MouseDown, Txt_gm0567.MouseDown, Txt_gm0568.MouseDown, Txt_gm0569.MouseDown, _
            Txt_gm0570.MouseDown, Txt_gm0571.MouseDown, Txt_gm0572.MouseDown, Txt_gm0573.MouseDown, Txt_gm0574.MouseDown, Txt_gm0575.MouseDown, Txt_gm0576.MouseDown, Txt_gm0577.MouseDown, Txt_gm0578.MouseDown, Txt_gm0579.MouseDown, _
            Txt_gm0580.MouseDown, Txt_gm0581.MouseDown, Txt_gm0582.MouseDown, Txt_gm0583.MouseDown, Txt_gm0584.MouseDown, Txt_gm0585.MouseDown, Txt_gm0586.MouseDown, Txt_gm0587.MouseDown, Txt_gm0588.MouseDown, Txt_gm0589.MouseDown, _
            Txt_gm0590.MouseDown, Txt_gm0591.MouseDown, Txt_gm0592.MouseDown, Txt_gm0593.MouseDown, Txt_gm0594.MouseDown, Txt_gm0595.MouseDown, Txt_gm0596.MouseDown, Txt_gm0597.MouseDown, Txt_gm0598.MouseDown, Txt_gm0599.MouseDown, _
            Txt_gm0600.MouseDown, Txt_gm0601.MouseDown, Txt_gm0602.MouseDown, Txt_gm0603.MouseDown, Txt_gm0604.MouseDown, Txt_gm0605.MouseDown, Txt_gm0606.MouseDown, Txt_gm0607.MouseDown, _
            Txt_gm0608.MouseDown, Txt_gm0609.MouseDown, Txt_gm0610.MouseDown, Txt_gm0611.MouseDown, Txt_gm0612.MouseDown, Txt_gm0613.MouseDown, Txt_gm0614.MouseDown, Txt_gm0615.MouseDown, _
            Txt_gm0616.MouseDown, Txt_gm0617.MouseDown, Txt_gm0618.MouseDown, Txt_gm0619.MouseDown

        CType(sender, TextBox).SelectAll()

    End Sub

    ''' <summary>
    ''' Same select-all on mouse down for the Txt_gm0700 to Txt_gm0723 boxes.
    ''' </summary>
    Private Sub Txt_gm0700_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
            Txt_gm0700.MouseDown, _
            Txt_gm0701.MouseDown, Txt_gm0702.MouseDown, Txt_gm0703.MouseDown, Txt_gm0704.MouseDown, Txt_gm0705.MouseDown, Txt_gm0706.MouseDown, Txt_gm0707.MouseDown, Txt_gm0708.MouseDown, Txt_gm0709.MouseDown, Txt_gm0710.MouseDown, _
            Txt_gm0711.MouseDown, Txt_gm0712.MouseDown, Txt_gm0713.MouseDown, Txt_gm0714.MouseDown, Txt_gm0715.MouseDown, Txt_gm0716.MouseDown, Txt_gm0717.MouseDown, Txt_gm0718.MouseDown, Txt_gm0719.MouseDown, Txt_gm0720.MouseDown, Txt_gm0721.MouseDown, Txt_gm0722.MouseDown, Txt_gm0723.MouseDown

        CType(sender, TextBox).SelectAll()

    End Sub

    Private Sub Txt_gm0500_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            Txt_gm0500.Enter, _
            Txt_gm0501.Enter, Txt_gm0502.Enter, Txt_gm0503.Enter, Txt_gm0504.Enter, Txt_gm0505.Enter, Txt_gm0506.Enter, Txt_gm0507.Enter, Txt_gm0508.Enter, Txt_gm0509.Enter, Txt_gm0510.Enter, _
            Txt_gm0511.Enter, Txt_gm0512.Enter, Txt_gm0513.Enter, Txt_gm0514.Enter, Txt_gm0515.Enter, Txt_gm0516.Enter, Txt_gm0517.Enter, Txt_gm0518.Enter, Txt_gm0519.Enter, Txt_gm0520.Enter, _
            Txt_gm0521.Enter, Txt_gm0522.Enter, Txt_gm0523.Enter, Txt_gm0524.Enter, Txt_gm0525.Enter, Txt_gm0526.Enter, Txt_gm0527.Enter, Txt_gm0528.Enter, Txt_gm0529.Enter, Txt_gm0530.Enter, _
            Txt_gm0531.Enter, Txt_gm0532.Enter, Txt_gm0533.Enter, Txt_gm0534.Enter, Txt_gm0535.Enter, Txt_gm0536.Enter, Txt_gm0537.Enter, Txt_gm0538.Enter, Txt_gm0539.Enter, Txt_gm0540.Enter, _
            Txt_gm0541.Enter, Txt_gm0542.Enter, Txt_gm0543.Enter, Txt_gm0544.Enter, Txt_gm0545.Enter, Txt_gm0546.Enter, Txt_gm0547.Enter, Txt_gm0548.Enter, Txt_gm0549.Enter, Txt_gm0550.Enter, _
            Txt_gm0551.Enter, Txt_gm0552.Enter, Txt_gm0553.Enter, Txt_gm0554.Enter, Txt_gm0555.Enter, Txt_gm0556.Enter, Txt_gm0557.Enter, Txt_gm0558.Enter, Txt_gm0559.Enter, Txt_gm0560.Enter, _
            Txt_gm0561.Enter, _
            Txt_gm0562.Enter, Txt_gm0563.Enter, Txt_gm0564.Enter, Txt_gm0565.Enter, Txt_gm0566.Enter, Txt_gm0567.Enter, Txt_gm0568.Enter, Txt_gm0569.Enter, _
            Txt_gm0570.Enter, Txt_gm0571.Enter, Txt_gm0572.Enter, Txt_gm0573.Enter, Txt_gm0574.Enter, Txt_gm0575.Enter, Txt_gm0576.Enter, Txt_gm0577.Enter, Txt_gm0578.Enter, Txt_gm0579.Enter, _
            Txt_gm0580.Enter, Txt_gm0581.Enter, Txt_gm0582.Enter, Txt_gm0583.Enter, Txt_gm0584.Enter, Txt_gm0585.Enter, Txt_gm0586.Enter, Txt_gm0587.Enter, Txt_gm0588.Enter, Txt_gm0589.Enter, _
            Txt_gm0590.Enter, Txt_gm0591.Enter, Txt_gm0592.Enter, Txt_gm0593.Enter, Txt_gm0594.Enter, Txt_gm0595.Enter, Txt_gm0596.Enter, Txt_gm0597.Enter, Txt_gm0598.Enter, Txt_gm0599.Enter, _
            Txt_gm0600.Enter, Txt_gm0601.Enter, Txt_gm0602.Enter, Txt_gm0603.Enter, Txt_gm0604.Enter, Txt_gm0605.Enter, Txt_gm0606.Enter, Txt_gm0607.Enter, _
            Txt_gm0608.Enter, Txt_gm0609.Enter, Txt_gm0610.Enter, Txt_gm0611.Enter, Txt_gm0612.Enter, Txt_gm0613.Enter, Txt_gm0614.Enter, Txt_gm0615.Enter, _
            Txt_gm0616.Enter, Txt_gm0617.Enter, Txt_gm0618.Enter, Txt_gm0619.Enter

        Dim Num As Integer
        Num = Val(Mid(CType(sender, TextBox).Name, 7)) - 500

    End Sub

    Private Sub Txt_gm0700_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            Txt_gm0700.Enter, _
            Txt_gm0701.Enter, Txt_gm0702.Enter, Txt_gm0703.Enter, Txt_gm0704.Enter, Txt_gm0705.Enter, Txt_gm0706.Enter, Txt_gm0707.Enter, Txt_gm0708.Enter, Txt_gm0709.Enter, Txt_gm0710.Enter, _
            Txt_gm0711.Enter, Txt_gm0712.Enter, Txt_gm0713.Enter, Txt_gm0714.Enter, Txt_gm0715.Enter, Txt_gm0716.Enter, Txt_gm0717.Enter, Txt_gm0718.Enter, Txt_gm0719.Enter, Txt_gm0720.Enter, Txt_gm0721.Enter, Txt_gm0722.Enter, Txt_gm0723.Enter

        Dim Num As Integer
        Num = Val(Mid(CType(sender, TextBox).Name, 7)) - 500

    End Sub

	#Region " Txt D0500 < Leave > "

	''' <summary>
	''' On leaving a box, its text is parsed with Val and rewritten with two decimals. "3.14159"
	''' becomes "3.14", "12abc" becomes "12.00", and text with no leading number becomes "0.00".
	''' </summary>
	Private Sub Txt_gm0500_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
			Txt_gm0500.Leave, _
			Txt_gm0501.Leave, Txt_gm0502.Leave, Txt_gm0503.Leave, Txt_gm0504.Leave, Txt_gm0505.Leave, Txt_gm0506.Leave, Txt_gm0507.Leave, Txt_gm0508.Leave, Txt_gm0509.Leave, Txt_gm0510.Leave, _
			Txt_gm0511.Leave, Txt_gm0512.Leave, Txt_gm0513.Leave, Txt_gm0514.Leave, Txt_gm0515.Leave, Txt_gm0516.Leave, Txt_gm0517.Leave, Txt_gm0518.Leave, Txt_gm0519.Leave, Txt_gm0520.Leave, _
			Txt_gm0521.Leave, Txt_gm0522.Leave, Txt_gm0523.Leave, Txt_gm0524.Leave, Txt_gm0525.Leave, Txt_gm0526.Leave, Txt_gm0527.Leave, Txt_gm0528.Leave, Txt_gm0529.Leave, Txt_gm0530.Leave, _
			Txt_gm0531.Leave, Txt_gm0532.Leave, Txt_gm0533.Leave, Txt_gm0534.Leave, Txt_gm0535.Leave, Txt_gm0536.Leave, Txt_gm0537.Leave, Txt_gm0538.Leave, Txt_gm0539.Leave, Txt_gm0540.Leave, _
			Txt_gm0541.Leave, Txt_gm0542.Leave, Txt_gm0543.Leave, Txt_gm0544.Leave, Txt_gm0545.Leave, Txt_gm0546.Leave, Txt_gm0547.Leave, Txt_gm0548.Leave, Txt_gm0549.Leave, Txt_gm0550.Leave, _
			Txt_gm0551.Leave, Txt_gm0552.Leave, Txt_gm0553.Leave, Txt_gm0554.Leave, Txt_gm0555.Leave, Txt_gm0556.Leave, Txt_gm0557.Leave, Txt_gm0558.Leave, Txt_gm0559.Leave, Txt_gm0560.Leave, _
			Txt_gm0561.Leave, _
			Txt_gm0562.Leave, Txt_gm0563.Leave, Txt_gm0564.Leave, Txt_gm0565.Leave, Txt_gm0566.Leave, Txt_gm0567.Leave, Txt_gm0568.Leave, Txt_gm0569.Leave, _
			Txt_gm0570.Leave, Txt_gm0571.Leave, Txt_gm0572.Leave, Txt_gm0573.Leave, Txt_gm0574.Leave, Txt_gm0575.Leave, Txt_gm0576.Leave, Txt_gm0577.Leave, Txt_gm0578.Leave, Txt_gm0579.Leave, _
			Txt_gm0580.Leave, Txt_gm0581.Leave, Txt_gm0582.Leave, Txt_gm0583.Leave, Txt_gm0584.Leave, Txt_gm0585.Leave, Txt_gm0586.Leave, Txt_gm0587.Leave, Txt_gm0588.Leave, Txt_gm0589.Leave, _
			Txt_gm0590.Leave, Txt_gm0591.Leave, Txt_gm0592.Leave, Txt_gm0593.Leave, Txt_gm0594.Leave, Txt_gm0595.Leave, Txt_gm0596.Leave, Txt_gm0597.Leave, Txt_gm0598.Leave, Txt_gm0599.Leave, _
			Txt_gm0600.Leave, Txt_gm0601.Leave, Txt_gm0602.Leave, Txt_gm0603.Leave, Txt_gm0604.Leave, Txt_gm0605.Leave, Txt_gm0606.Leave, Txt_gm0607.Leave, _
			Txt_gm0608.Leave, Txt_gm0609.Leave, Txt_gm0610.Leave, Txt_gm0611.Leave, Txt_gm0612.Leave, Txt_gm0613.Leave, Txt_gm0614.Leave, Txt_gm0615.Leave, _
			Txt_gm0616.Leave, Txt_gm0617.Leave, Txt_gm0618.Leave, Txt_gm0619.Leave

		Dim Txt As TextBox
		Dim Num As Integer
		Txt = CType(sender, TextBox)
		Num = Val(Mid(Txt.Name, 7)) - 500
		Txt.Text = Format(Val(Txt.Text), "0.00")
	End Sub
	#End Region

#End Region

End Class
End Namespace

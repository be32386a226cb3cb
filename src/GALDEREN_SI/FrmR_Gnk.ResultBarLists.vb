' Fills seven result grids (GridofGenk) with the check values of one entry of Pkd(...).jbp and
' colours each verdict cell with OK_Color or NG_Color. Two case grids (GridofGnkTK(0) and (1))
' choose the entry: a click or a change of current cell turns the cell's column into an index j,
' where columns of grid 1 come after the first ktp_n(m_Index) entries, and then Set_Grid_Genk_Data
' runs for all seven grids. Per-grid state shared by the handlers is TGyo/TRet (selected row and
' column), SELGrid (last grid used), SLGd (which grid holds a selection) and BUSj, a 0/1 group
' taken from the row. A double-click places a combo box or text box over the cell for in-place
' editing.
Option Explicit On

Imports GALDEREN_SI.Include


Namespace GALDEREN_SI
Partial Public Class FrmR_Gnk
    Inherits System.Windows.Forms.Form

    '変数定義

    'データー項目の入力

    Private Sub Set_Grid_Genk_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, _
                                   ByVal jbp As Cal_Hari.JBP_Data, _
                                   ByVal sw As Integer, ByVal swA As Integer)

        ' Sets the grid-level read-only flag before filling; the loop after the Select also locks
        ' each cell one by one.
        With Grid
            .AEC_ReadOnly_Flg = True
        End With

        Dim J, I As Integer
        Dim pl As Integer

        ' Each result grid has two value columns, and pl is both the cell column and the element
        ' read from every per-column array of jbp, so column 0 always shows element 0 and column 1
        ' element 1.
        For pl = 0 To 1
            ' Index picks one of seven layouts. In every case sw = 0 blanks all rows of the column
            ' with dashes on Rs_Color, and any other sw writes the values and verdicts.
            Select Case Index
                Case 0
                    If sw = 0 Then
                        For I = 0 To Grid.Rows.Count - 1
                            Grid.Rows(I).Cells(pl).Value = "────"
                            Grid.Rows(I).Cells(pl).Style.ForeColor = Mj_Color
                            Grid.Rows(I).Cells(pl).Style.BackColor = Rs_Color
                        Next
                    Else
                        With Grid
                            .Rows(0).Cells(pl).Value = Format(jbp.m_dMdeg(pl), "###0.000")
                            .Rows(1).Cells(pl).Value = Format(jbp.m_dAs(pl), "###0.0")
                            .Rows(2).Cells(pl).Value = Format(jbp.m_dAsn(pl), "###0.0")
                            ' With swA = 0, row 1 is judged against row 2. With any other value
                            ' the comparison is hidden: row 1 gets the neutral Rs_Color background
                            ' and row 2 shows a dash in place of m_dAsn.
                            If swA = 0 Then
                                ' Passes when m_dAs is at least m_dAsn, e.g. 1200.0 against 1000.0
                                ' gives OK_Color, and 950.0 against 1000.0 gives NG_Color.
                                If jbp.m_dAs(pl) >= jbp.m_dAsn(pl) Then
                                    .Rows(1).Cells(pl).Style.ForeColor = Mj_Color
                                    .Rows(1).Cells(pl).Style.BackColor = OK_Color
                                Else
                                    .Rows(1).Cells(pl).Style.ForeColor = Mj_Color
                                    .Rows(1).Cells(pl).Style.BackColor = NG_Color
                                End If
                            Else
                                .Rows(1).Cells(pl).Style.BackColor = Rs_Color
                                .Rows(2).Cells(pl).Value = "── "
                            End If
                            .Rows(3).Cells(pl).Value = Format(jbp.m_dMueg(pl), "###0.000")
                            .Rows(4).Cells(pl).Value = Format(jbp.egMdMu(pl), "#0.000")
                            ' A ratio of exactly 1.0 still passes; only values above 1.0 get
                            ' NG_Color. The same rule holds for every ratio check below.
                            If jbp.egMdMu(pl) <= 1.0 Then
                                .Rows(4).Cells(pl).Style.ForeColor = Mj_Color
                                .Rows(4).Cells(pl).Style.BackColor = OK_Color
                            Else
                                .Rows(4).Cells(pl).Style.ForeColor = Mj_Color
                                .Rows(4).Cells(pl).Style.BackColor = NG_Color
                            End If
                        End With
                    End If
                Case 1
                    If sw = 0 Then
                        For I = 0 To Grid.Rows.Count - 1
                            Grid.Rows(I).Cells(pl).Value = "────"
                            Grid.Rows(I).Cells(pl).Style.ForeColor = Mj_Color
                            Grid.Rows(I).Cells(pl).Style.BackColor = Rs_Color
                        Next
                    Else
                        With Grid
                            .Rows(0).Cells(pl).Value = Format(jbp.m_dSdeg(pl), "###0.000")
                            .Rows(1).Cells(pl).Value = Format(jbp.m_dVcdeg(pl), "###0.000")
                            .Rows(2).Cells(pl).Value = Format(jbp.m_dVsdeg(pl), "###0.000")
                            .Rows(3).Cells(pl).Value = Format(jbp.m_dVydeg(pl), "###0.000")
                            .Rows(4).Cells(pl).Value = Format(jbp.egVdVyd(pl), "#0.000")
                            If jbp.egVdVyd(pl) <= 1.0 Then
                                .Rows(4).Cells(pl).Style.ForeColor = Mj_Color
                                .Rows(4).Cells(pl).Style.BackColor = OK_Color
                            Else
                                .Rows(4).Cells(pl).Style.ForeColor = Mj_Color
                                .Rows(4).Cells(pl).Style.BackColor = NG_Color

                            End If
                        End With
                    End If
                Case 2
                    If sw = 0 Then
                        For I = 0 To Grid.Rows.Count - 1
                            Grid.Rows(I).Cells(pl).Value = "────"
                            Grid.Rows(I).Cells(pl).Style.ForeColor = Mj_Color
                            Grid.Rows(I).Cells(pl).Style.BackColor = Rs_Color
                        Next
                    Else
                        With Grid
                            .Rows(0).Cells(pl).Value = Format(jbp.m_dMdsg(pl), "###0.000")
                            ' The limit in row 1 comes from TKK.m_dFck times 0.4, not from jbp. It
                            ' is the same for both columns and is the same product used in the
                            ' test on the next lines. For example, m_dFck 24 gives 9.600, so
                            ' m_dSgc 8.500 passes.
                            .Rows(1).Cells(pl).Value = Format((TKK.m_dFck * 0.4), "###0.000")
                            .Rows(2).Cells(pl).Value = Format(jbp.m_dSgc(pl), "###0.000")
                            If CDbl(jbp.m_dSgc(pl)) <= TKK.m_dFck * 0.4 Then
                                .Rows(2).Cells(pl).Style.ForeColor = Mj_Color
                                .Rows(2).Cells(pl).Style.BackColor = OK_Color
                            Else
                                .Rows(2).Cells(pl).Style.ForeColor = Mj_Color
                                .Rows(2).Cells(pl).Style.BackColor = NG_Color
                            End If
                        End With
                    End If
                Case 3
                    If sw = 0 Then
                        For I = 0 To Grid.Rows.Count - 1
                            Grid.Rows(I).Cells(pl).Value = "────"
                            Grid.Rows(I).Cells(pl).Style.ForeColor = Mj_Color
                            Grid.Rows(I).Cells(pl).Style.BackColor = Rs_Color
                        Next
                    Else
                        With Grid
                            .Rows(0).Cells(pl).Value = Format(jbp.m_dMdsg(pl), "###0.000")
                            .Rows(1).Cells(pl).Value = Format(jbp.m_dSgse(pl), "###0.000")
                            .Rows(2).Cells(pl).Value = Format(jbp.m_dwlim(pl), "###0.000")
                            .Rows(3).Cells(pl).Value = Format(jbp.m_dwdsg(pl), "###0.000")
                            ' Both values are read from the same column pl, so each column is
                            ' judged against its own limit.
                            If CDbl(jbp.m_dwdsg(pl)) <= CDbl(jbp.m_dwlim(pl)) Then
                                .Rows(3).Cells(pl).Style.ForeColor = Mj_Color
                                .Rows(3).Cells(pl).Style.BackColor = OK_Color
                            Else
                                .Rows(3).Cells(pl).Style.ForeColor = Mj_Color
                                .Rows(3).Cells(pl).Style.BackColor = NG_Color
                            End If
                        End With
                    End If
                Case 4
                    If sw = 0 Then
                        For I = 0 To Grid.Rows.Count - 1
                            Grid.Rows(I).Cells(pl).Value = "────"
                            Grid.Rows(I).Cells(pl).Style.ForeColor = Mj_Color
                            Grid.Rows(I).Cells(pl).Style.BackColor = Rs_Color
                        Next
                    Else
                        With Grid
                            .Rows(0).Cells(pl).Value = Format(jbp.m_dSdsg(pl), "###0.000")
                            ' Row 1 shows 70% of m_dVcdsg, e.g. 0.500 becomes 0.350. When TKei = 0
                            ' it is also the limit that row 0 is compared with.
                            .Rows(1).Cells(pl).Value = Format((jbp.m_dVcdsg(pl)) * 0.7, "###0.000")
                            ' TKei = 0 judges m_dSdsg against the value in row 1 and dashes rows
                            ' 2-3. Any other TKei makes row 1 neutral and judges m_dSgwds in row 2
                            ' against Tk_Oryk_a, a single value shared by both columns.
                            If jbp.HTK.TKei = 0 Then
                                If CDbl(jbp.m_dSdsg(pl)) <= jbp.m_dVcdsg(pl) * 0.7 Then
                                    .Rows(1).Cells(pl).Style.ForeColor = Mj_Color
                                    .Rows(1).Cells(pl).Style.BackColor = OK_Color
                                Else
                                    .Rows(1).Cells(pl).Style.ForeColor = Mj_Color
                                    .Rows(1).Cells(pl).Style.BackColor = NG_Color
                                End If
                                .Rows(2).Cells(pl).Value = "────"
                                .Rows(3).Cells(pl).Value = "────"
                                .Rows(3).Cells(pl).Style.ForeColor = Mj_Color
                                .Rows(3).Cells(pl).Style.BackColor = Rs_Color
                            Else
                                .Rows(1).Cells(pl).Style.ForeColor = Mj_Color
                                .Rows(1).Cells(pl).Style.BackColor = Rs_Color
                                .Rows(2).Cells(pl).Value = Format(jbp.m_dSgwds(pl), "###0.000")
                                .Rows(3).Cells(pl).Value = Format(GALDEREN_Chk.Gnk.Tk_Oryk_a, "###0.000")
                                If CDbl(jbp.m_dSgwds(pl)) <= GALDEREN_Chk.Gnk.Tk_Oryk_a Then
                                    .Rows(3).Cells(pl).Style.ForeColor = Mj_Color
                                    .Rows(3).Cells(pl).Style.BackColor = OK_Color
                                Else
                                    .Rows(3).Cells(pl).Style.ForeColor = Mj_Color
                                    .Rows(3).Cells(pl).Style.BackColor = NG_Color
                                End If
                            End If
                        End With
                    End If
                Case 5
                    If sw = 0 Then
                        For I = 0 To Grid.Rows.Count - 1
                            Grid.Rows(I).Cells(pl).Value = "────"
                            Grid.Rows(I).Cells(pl).Style.ForeColor = Mj_Color
                            Grid.Rows(I).Cells(pl).Style.BackColor = Rs_Color
                        Next
                    Else
                        With Grid
                            ' Case 5 holds two independent checks. A zero m_dZNic hides rows 2-3,
                            ' and a zero m_dZNis hides rows 0-1, so either half can be dashed
                            ' while the other is filled.
                            If jbp.HRG.m_dZNic(pl) = 0 Then
                                .Rows(2).Cells(pl).Value = "────"
                                .Rows(3).Cells(pl).Value = "────"
                                .Rows(3).Cells(pl).Style.ForeColor = Mj_Color
                                .Rows(3).Cells(pl).Style.BackColor = Rs_Color
                            Else
                                .Rows(2).Cells(pl).Value = Format(jbp.HRG.m_dFcrd(pl), "###0.000")
                                .Rows(3).Cells(pl).Value = Format(jbp.HRG.hgSgFcrd(pl), "###0.000")
                                If CDbl(jbp.HRG.hgSgFcrd(pl)) <= 1.0 Then
                                    .Rows(3).Cells(pl).Style.ForeColor = Mj_Color
                                    .Rows(3).Cells(pl).Style.BackColor = OK_Color
                                Else
                                    .Rows(3).Cells(pl).Style.ForeColor = Mj_Color
                                    .Rows(3).Cells(pl).Style.BackColor = NG_Color
                                End If
                            End If
                            If jbp.HRG.m_dZNis(pl) = 0 Then
                                .Rows(0).Cells(pl).Value = "────"
                                .Rows(1).Cells(pl).Value = "────"
                                .Rows(1).Cells(pl).Style.ForeColor = Mj_Color
                                .Rows(1).Cells(pl).Style.BackColor = Rs_Color
                            Else
                                .Rows(0).Cells(pl).Value = Format(jbp.HRG.m_dFsrd(pl), "###0.000")
                                .Rows(1).Cells(pl).Value = Format(jbp.HRG.hgSgFsrd(pl), "###0.000")
                                If CDbl(jbp.HRG.hgSgFsrd(pl)) <= 1.0 Then
                                    .Rows(1).Cells(pl).Style.ForeColor = Mj_Color
                                    .Rows(1).Cells(pl).Style.BackColor = OK_Color
                                Else
                                    .Rows(1).Cells(pl).Style.ForeColor = Mj_Color
                                    .Rows(1).Cells(pl).Style.BackColor = NG_Color
                                End If
                            End If
                        End With
                    End If
                Case 6
                    If sw = 0 Then
                        For I = 0 To Grid.Rows.Count - 1
                            Grid.Rows(I).Cells(pl).Value = "────"
                            Grid.Rows(I).Cells(pl).Style.ForeColor = Mj_Color
                            Grid.Rows(I).Cells(pl).Style.BackColor = Rs_Color
                        Next
                    Else
                        With Grid
                            ' Rows 0-2 are always filled. Rows 3-4 carry a verdict only when TKei
                            ' = 0 and m_dZNiv is non-zero, and rows 5-6 only when TKei is non-zero
                            ' and m_dZNiw is non-zero, so this layout needs at least seven rows.
                            .Rows(0).Cells(pl).Value = Format(jbp.HRG.m_dVpdhg(pl), "###0.000")
                            .Rows(1).Cells(pl).Value = Format(jbp.HRG.m_dVrdhg(pl), "###0.000")
                            .Rows(2).Cells(pl).Value = Format(jbp.HRG.m_dVcdhg(pl), "###0.000")
                            If jbp.HTK.TKei = 0 Then
                                If jbp.HRG.m_dZNiv(pl) = 0 Then
                                    .Rows(3).Cells(pl).Value = "────"
                                    .Rows(4).Cells(pl).Value = "────"
                                    .Rows(4).Cells(pl).Style.ForeColor = Mj_Color
                                    .Rows(4).Cells(pl).Style.BackColor = Rs_Color
                                Else
                                    .Rows(3).Cells(pl).Value = Format(jbp.HRG.m_dVrcd(pl), "###0.000")
                                    .Rows(4).Cells(pl).Value = Format(jbp.HRG.hgVrdVrcd(pl), "#0.000")
                                    If CDbl(jbp.HRG.hgVrdVrcd(pl)) <= 1.0 Then
                                        .Rows(4).Cells(pl).Style.ForeColor = Mj_Color
                                        .Rows(4).Cells(pl).Style.BackColor = OK_Color
                                    Else
                                        .Rows(4).Cells(pl).Style.ForeColor = Mj_Color
                                        .Rows(4).Cells(pl).Style.BackColor = NG_Color
                                    End If
                                End If
                                .Rows(5).Cells(pl).Value = "────"
                                .Rows(6).Cells(pl).Value = "────"
                                .Rows(6).Cells(pl).Style.ForeColor = Mj_Color
                                .Rows(6).Cells(pl).Style.BackColor = Rs_Color
                            Else
                                .Rows(3).Cells(pl).Value = "────"
                                .Rows(4).Cells(pl).Value = "────"
                                .Rows(4).Cells(pl).Style.ForeColor = Mj_Color
                                .Rows(4).Cells(pl).Style.BackColor = Rs_Color
                                If jbp.HRG.m_dZNiw(pl) = 0 Then
                                    .Rows(5).Cells(pl).Value = "────"
                                    .Rows(6).Cells(pl).Value = "────"
                                    .Rows(6).Cells(pl).Style.ForeColor = Mj_Color
                                    .Rows(6).Cells(pl).Style.BackColor = Rs_Color
                                Else
                                    .Rows(5).Cells(pl).Value = Format(jbp.HRG.m_dFwsrd(pl), "###0.000")
                                    .Rows(6).Cells(pl).Value = Format(jbp.HRG.hgSgFwsrd(pl), "#0.000")
                                    If jbp.HRG.hgSgFwsrd(pl) <= 1.0 Then
                                        .Rows(6).Cells(pl).Style.ForeColor = Mj_Color
                                        .Rows(6).Cells(pl).Style.BackColor = OK_Color
                                    Else
                                        .Rows(6).Cells(pl).Style.ForeColor = Mj_Color
                                        .Rows(6).Cells(pl).Style.BackColor = NG_Color
                                    End If
                                End If
                            End If
                        End With
                    End If
            End Select
        Next
        ' Locks every cell after filling, including cells that the selected case did not write.
        For J = 0 To Grid.Rows.Count - 1
            For I = 0 To Grid.Columns.Count - 1

                Grid.Rows(J).Cells(I).ReadOnly = True  'セルを編集不可
            Next

        Next

        Try
            ' Grid(0, 0) is the cell in column 0, row 0; it is made current only so that its
            ' highlight can be cleared on the next two lines.
            Grid.CurrentCell = Grid(0, 0)       'カレントセルを移動
            Grid.CurrentCell.Selected = False   'カレントセルの選択を解除
            Grid.CurrentRow.Selected = False    'カレント行の選択を解除
        Catch ex As Exception       'Selected属性を変更時のエラーは無視
        End Try

    End Sub

    ''' <summary>
    ''' Resets grid p's selection to row 0, column 0 and refreshes the seven result grids for the
    ''' first case of that grid. It uses the Index passed in rather than m_Index.
    ''' </summary>
    Public Sub GridofGenkTK10_CellClick(ByVal Index As Integer, ByVal p As Integer)

        TGyo(p) = 0
        TRet(p) = 0
        SELGrid = p

        Dim I, k, j As Integer

        If p = 0 Then
            j = TRet(p)
        Else
            ' The second grid's columns continue the jbp list after the ktp_n(Index) entries of
            ' the first grid, e.g. ktp_n = 3 and column 0 of grid 1 gives j = 3.
            j = TRet(p) + ktp_n(Index)
        End If
        ''add bu
        Select Case TGyo(p)
            Case 0 To 2
                k = 0
            Case 3 To 5
                k = 1
            Case 6
                k = BUSj(p)
        End Select
        ' Because TGyo(p) was just set to 0, the Select always takes the first case here and
        ' BUSj(p) becomes 0.
        BUSj(p) = k
        ''

        For I = 0 To 6
            ' sw_Genk(I) decides for each result grid whether it is dashed or filled, while
            ' sw_Asn_kt is passed to all seven and is read only by layout 0.
            Set_Grid_Genk_Data(GridofGenk(I), I, Pkd(Index).jbp(j), Include.GALDEREN_Chk.Clj.sw_Genk(I), _
                               Include.GALDEREN_Chk.Clj.sw_Asn_kt)
        Next
    End Sub

    ''' <summary>
    ''' Stores sw_TKhs in sw_TK_hs. Then, for each of the two case grids, it sets up the layout,
    ''' sets the panel labels and fills that grid from Pkd(m_Index).jbp.
    ''' </summary>
    Public Sub Set_Grid_TK_List(ByVal sw_Sekkei As Integer, ByVal sw_TKhs As Integer)

        sw_TK_hs = sw_TKhs

        Dim RomenCNT As Integer
        For RomenCNT = 0 To 1
            '梁ケース表示Grid初期設定
            Set_Grid_TK_Dsp(GridofGnkTK(RomenCNT), RomenCNT, m_Index)

            ' Set_Pnl_TK_hs is called on both passes of the loop with the same value, so both
            ' passes write the same label text.
            Set_Pnl_TK_hs(sw_TKhs)

            '梁ケース表示GridにDataをセット
            Set_Grid_TK_Data(GridofGnkTK(RomenCNT), RomenCNT, m_Index, Pkd(m_Index).jbp, sw_Sekkei, sw_TKhs)

        Next

    End Sub

    ''' <summary>
    ''' Both labels always get the same text: sw = 0 shows the spacing heading, and any other value
    ''' shows the count heading.
    ''' </summary>
    Public Sub Set_Pnl_TK_hs(ByVal sw As Integer)
        Select Case sw
            Case 0
                Lbl_TKhs00.Text = "配筋間隔(mm)"
                Lbl_TKhs01.Text = "配筋間隔(mm)"
            Case Else
                Lbl_TKhs00.Text = "配筋本数(本)"
                Lbl_TKhs01.Text = "配筋本数(本)"
        End Select
    End Sub
    Private Sub GridofGenkTK10_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofGenkTK11.CellClick, GridofGenkTK10.CellClick
        Dim I, k, j As Integer
        Dim pp As Integer

        ' The grid number is the 14th character of the sender's name, so "GridofGenkTK10" gives 0
        ' and "GridofGenkTK11" gives 1. Renaming either control would change the index used for
        ' GridofGnkTK, TGyo and TRet.
        pp = Val(Mid(sender.name, 14, 1))

        ' Unlike the public overload, this records the clicked row and column, so j follows the
        ' column the user clicked.
        TGyo(pp) = GridofGnkTK(pp).CurrentCell.RowIndex
        TRet(pp) = GridofGnkTK(pp).CurrentCell.ColumnIndex
        SELGrid = pp

        If pp = 0 Then
            j = TRet(pp)
        Else
            j = TRet(pp) + ktp_n(m_Index)
        End If
        ''add BU
        Select Case TGyo(pp)
            ' Rows 0-2 map to group 0 and rows 3-5 to group 1. Row 6 keeps the group stored
            ' before, e.g. clicking row 4 and then row 6 leaves BUSj at 1.
            Case 0 To 2
                k = 0
            Case 3 To 5
                k = 1
            Case 6
                k = BUSj(pp)
        End Select
        BUSj(pp) = k
        ''

        For I = 0 To 6
            Set_Grid_Genk_Data(GridofGenk(I), I, Pkd(m_Index).jbp(j), Include.GALDEREN_Chk.Clj.sw_Genk(I), _
                               Include.GALDEREN_Chk.Clj.sw_Asn_kt)
        Next

    End Sub

    Private Sub GridofGenkTK10_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridofGenkTK11.CurrentCellChanged, GridofGenkTK10.CurrentCellChanged
        Dim I, j, pp, k, sk As Integer

        pp = Val(Mid(sender.name, 14, 1))

        ' The handler does nothing while Sw_Sekkei is 0, so moving the current cell then leaves
        ' the result grids unchanged.
        If GALDEREN_Chk.khn.Sw_Sekkei = 0 Then
            Exit Sub
        End If

        ' While SGrdCR is 1, current-cell changes in grid 1 are ignored; changes in grid 0 are
        ' still handled.
        If SGrdCR = 1 And pp = 1 Then
            Exit Sub
        End If


        ' Skips a grid that holds no cases: ktp_n counts the cases of grid 0 and skp_n those of
        ' grid 1.
        Select Case pp
            Case 0
                If ktp_n(m_Index) = 0 Then
                    'grid0にTKがある時のみ
                    Exit Sub
                End If
            Case 1
                If skp_n(m_Index) = 0 Then
                    Exit Sub
                End If
        End Select

        ' Continues only when the grid has a current cell and that cell is selected. A current
        ' cell that has been deselected, or any exception while reading it, ends the handler
        ' without refreshing.
        Try
            If IsNothing(GridofGnkTK(pp).CurrentCell) Then
                Exit Sub
            End If
            If GridofGnkTK(pp).CurrentCell.Selected = False Then
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try

        TGyo(pp) = GridofGnkTK(pp).CurrentCell.RowIndex
        TRet(pp) = GridofGnkTK(pp).CurrentCell.ColumnIndex
        SELGrid = pp
        ' k is the other grid, so the selection can be cleared there below.
        If pp = 0 Then
            j = TRet(pp)
            k = 1
        Else
            j = TRet(pp) + ktp_n(m_Index)
            k = 0
        End If

        ' Marks this grid as holding the selection. If the other grid was marked, its current cell
        ' is deselected and its mark cleared, so at most one grid shows a selected case.
        SLGd(pp) = True

        If SLGd(k) Then
            If IsNothing(GridofGnkTK(k).CurrentCell) Then
            Else
                GridofGnkTK(k).CurrentCell.Selected = False
            End If

            SLGd(k) = False
        End If
        ''add BU
        Select Case TGyo(pp)
            ' Rows 0-2 give group 0 and rows 3-5 group 1; row 6 keeps the previous group of this
            ' grid.
            Case 0 To 2
                sk = 0
            Case 3 To 5
                sk = 1
            Case 6
                sk = BUSj(pp)
        End Select
        BUSj(pp) = sk
        ''
        Select Case pp
            Case 0
                ' The count is checked again before filling, so j only indexes jbp when the grid
                ' has cases.
                If ktp_n(m_Index) > 0 Then
                    For I = 0 To 6
                        Set_Grid_Genk_Data(GridofGenk(I), I, Pkd(m_Index).jbp(j), _
                                           Include.GALDEREN_Chk.Clj.sw_Genk(I), Include.GALDEREN_Chk.Clj.sw_Asn_kt)
                    Next
                End If
            Case 1
                If skp_n(m_Index) > 0 Then
                    For I = 0 To 6
                        Set_Grid_Genk_Data(GridofGenk(I), I, Pkd(m_Index).jbp(j), _
                                           Include.GALDEREN_Chk.Clj.sw_Genk(I), Include.GALDEREN_Chk.Clj.sw_Asn_kt)
                    Next
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Double-click opens an editor over the clicked case cell. It works out the cell's position
    ''' from the grid's origin and then shows a combo box or text box, depending on the row.
    ''' </summary>
    Private Sub GridofGenkTK10_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofGenkTK11.CellDoubleClick, GridofGenkTK10.CellDoubleClick
        Dim i1, i2, ky As Integer
        Dim tx As Single    '座標用
        Dim ty As Single    '座標用
        Dim s As String

        ky = Val(Mid(sender.name, 14, 1))

        ' DGyo/DRet are kept apart from TGyo/TRet, so a double-click does not change the case
        ' shown in the result grids.
        DGyo(ky) = GridofGnkTK(ky).CurrentCell.RowIndex
        DRet(ky) = GridofGnkTK(ky).CurrentCell.ColumnIndex


        s = CStr(GridofGnkTK(ky).CurrentCell.Value)

        ''add BU
        Select Case DGyo(ky)
            ' Same row grouping as for BUSj, but stored in DUSj: row 6 keeps the previous value.
            Case 0 To 2
                i2 = 0
            Case 3 To 5
                i2 = 1
            Case 6
                i2 = DUSj(ky)
        End Select
        DUSj(ky) = i2
        ''
        '''座標算出'''
        tx = GridofGnkTK(ky).Left
        ' The position starts at the grid's top-left corner below the column headers. The loops
        ' then add the widths of the columns and the heights of the rows before the cell, e.g. two
        ' columns of 60 before it give tx = Left + 120.
        ty = GridofGnkTK(ky).Top + GridofGnkTK(ky).ColumnHeadersHeight
        For i1 = 0 To DRet(ky) - 1
            tx = CSng(tx + GridofGnkTK(ky).Columns(i1).Width)
        Next
        For i1 = 0 To DGyo(ky) - 1
            ty = CSng(ty + GridofGnkTK(ky).Rows(i1).Height)
        Next

        ' Rows 0 and 3 use combo (ky, 0), rows 1, 4 and 6 use combo (ky, 1), and rows 2 and 5 use
        ' the free-text box.
        Select Case DGyo(ky)
            Case 0, 3       'nen,kaku
                ' Looks for the item whose numeric value equals the cell's. When nothing matches,
                ' the For loop ends with i1 equal to Items.Count, and the next line falls back to
                ' item 0. For example, items 100, 150, 200 and cell 150 give i1 = 1; cell 175
                ' gives 3, which is reset to 0.
                For i1 = 0 To Cmb_Edtg(ky, 0).Items.Count - 1
                    If Val(s) = Val(Cmb_Edtg(ky, 0).Items(i1)) Then Exit For
                Next
                If i1 > Cmb_Edtg(ky, 0).Items.Count - 1 Then i1 = 0
                Cmb_Edtg(ky, 0).Text = CStr(Cmb_Edtg(ky, 0).Items(i1))
                Cmb_Edtg(ky, 0).Left = CInt(tx)
                Cmb_Edtg(ky, 0).Top = CInt(ty)
                Cmb_Edtg(ky, 0).Width = GridofGnkTK(ky).Columns(TRet(ky)).Width
                Cmb_Edtg(ky, 0).Visible = True
                Cmb_Edtg(ky, 0).Focus()
            Case 1, 4
                i1 = 0
                ' The search starts at item 1, so item 0 is chosen only when the cell holds the
                ' full-width dash or when no other item matches.
                If s <> "－" Then               'マイナス扶壁対応
                    For i1 = 1 To Cmb_Edtg(ky, 1).Items.Count - 1
                        If Val(s) = Val(Cmb_Edtg(ky, 1).Items(i1)) Then Exit For
                    Next
                    If i1 > Cmb_Edtg(ky, 1).Items.Count - 1 Then i1 = 0
                End If
                Cmb_Edtg(ky, 1).Text = CStr(Cmb_Edtg(ky, 1).Items(i1))
                Cmb_Edtg(ky, 1).Left = CInt(tx)
                Cmb_Edtg(ky, 1).Top = CInt(ty)
                Cmb_Edtg(ky, 1).Width = GridofGnkTK(ky).Columns(TRet(ky)).Width
                Cmb_Edtg(ky, 1).Visible = True
                Cmb_Edtg(ky, 1).Focus()
            Case 2, 5
                ' The text box takes the raw cell text with no lookup, so any value can be edited
                ' here.
                Txt_Edtg(ky).Left = CInt(tx)
                Txt_Edtg(ky).Top = CInt(ty)
                Txt_Edtg(ky).Width = GridofGnkTK(ky).Columns(TRet(ky)).Width
                Txt_Edtg(ky).Text = s
                Txt_Edtg(ky).Visible = True
                Txt_Edtg(ky).Focus()
            Case 6
                i1 = 0
                ' Row 6 follows the same combo (ky, 1) path as rows 1 and 4, including the dash
                ' handling.
                If s <> "－" Then               'マイナス扶壁対応
                    For i1 = 1 To Cmb_Edtg(ky, 1).Items.Count - 1
                        If Val(s) = Val(Cmb_Edtg(ky, 1).Items(i1)) Then Exit For
                    Next
                    If i1 > Cmb_Edtg(ky, 1).Items.Count - 1 Then i1 = 0
                End If
                Cmb_Edtg(ky, 1).Text = CStr(Cmb_Edtg(ky, 1).Items(i1))
                Cmb_Edtg(ky, 1).Left = CInt(tx)
                Cmb_Edtg(ky, 1).Top = CInt(ty)
                Cmb_Edtg(ky, 1).Width = GridofGnkTK(ky).Columns(TRet(ky)).Width
                Cmb_Edtg(ky, 1).Visible = True
                Cmb_Edtg(ky, 1).Focus()

        End Select

    End Sub

End Class
End Namespace

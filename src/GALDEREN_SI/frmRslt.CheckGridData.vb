' Fills the result grids on this form with formatted check values and colours each judged cell
' with OK_Color or NG_Color by comparing a value against its limit. Set_Grid_Genk_Data fills one
' of seven tables and Set_Grid_Kyoy_Data one of two, each from a single JBP_Data record. The
' record is chosen by clicking a cell in a selector grid from GridofGnkTK or GridofKyyTK, or by
' the (Index, p) overloads, which select that grid's top-left cell. Each selection stores its row,
' column and chosen side in the shared arrays TGyo, TRet, SELGrid and BUSj, then redraws every
' table for that group. The OK button prints and saves before closing; Cancel only resets the
' toolbar and closes.
Option Explicit On

Imports AS_MSGBOX
Imports NsLib_YKJSI.FILE_IO
Imports NsLib_YKJSI.Port



Namespace GALDEREN_SI
Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Result tables indexed as (group, table). The second index runs 0 to 6 and matches the Index
    ''' passed to Set_Grid_Genk_Data.
    ''' </summary>
    Private GridofGenk(,) As GARDENIA_GRID
    ''' <summary>
    ''' Result tables indexed as (group, table). The second index runs 0 to 1 and matches the Index
    ''' passed to Set_Grid_Kyoy_Data.
    ''' </summary>
    Private GridofKyoy(,) As GARDENIA_GRID
    ''' <summary>
    ''' Per (group, selector side) row choice: 0 after a click in rows 0 to 2, 1 after rows 3 to 5.
    ''' A click in row 6 keeps the stored value, so it must survive between clicks.
    ''' </summary>
    Private BUSj(,) As Integer

    ''' <summary>
    ''' Neutral back colour for cells that are shown as a dash or carry no judgement, as opposed to
    ''' OK_Color and NG_Color.
    ''' </summary>
    Dim Rs_Color As Color

    Private Sub Set_Grid_Genk_Data(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer, ByVal jbp As JBP_Data, ByVal sw As Integer)
        Dim I As Integer
        Dim J As Integer
        Dim K As Integer

        For I = 0 To 1
            Select Case Index
                ' Table 0 shows m_dMdeg, m_dAs, m_dAsn, m_dMueg and the ratio egMdMu. Row 1 passes
                ' when As is at least Asn. Row 4 passes when the ratio is at most 1, e.g. 0.950 is
                ' OK and 1.020 is NG.
                Case 0
                    ' A zero switch replaces every row of this column with a dash on the neutral
                    ' colour, whatever the record holds.
                    If sw = 0 Then
                        For J = 0 To Grid.Rows.Count - 1
                            Grid.Rows(J).Cells(I).Value = "────"
                            '2023_11
                            Grid.Rows(J).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(J).Cells(I).Style.BackColor = Rs_Color
                        Next J
                    Else
                        Grid.Rows(0).Cells(I).Value = Format(jbp.m_dMdeg(I), "###0.000")
                        Grid.Rows(1).Cells(I).Value = Format(jbp.m_dAs(I), "###0.0")
                        '2023_11
                        If jbp.m_dAs(I) >= jbp.m_dAsn(I) Then
                            Grid.Rows(1).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(1).Cells(I).Style.BackColor = OK_Color
                        Else
                            Grid.Rows(1).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(1).Cells(I).Style.BackColor = NG_Color
                        End If
                        '2023_11
                        Grid.Rows(2).Cells(I).Value = Format(jbp.m_dAsn(I), "###0.0")
                        Grid.Rows(3).Cells(I).Value = Format(jbp.m_dMueg(I), "###0.000")
                        Grid.Rows(4).Cells(I).Value = Format(jbp.egMdMu(I), "#0.000")
                        '2023_11
                        If jbp.egMdMu(I) <= 1 Then
                            Grid.Rows(4).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(4).Cells(I).Style.BackColor = OK_Color
                        Else
                            Grid.Rows(4).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(4).Cells(I).Style.BackColor = NG_Color
                        End If
                    End If
                ' Table 1 lists four values in rows 0 to 3. Only row 4, the ratio egVdVyd, is
                ' judged, passing at 1 or below.
                Case 1
                    If sw = 0 Then
                        For J = 0 To Grid.Rows.Count - 1
                            Grid.Rows(J).Cells(I).Value = "────"
                            '2023_11
                            Grid.Rows(J).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(J).Cells(I).Style.BackColor = Rs_Color
                        Next J
                    Else
                        Grid.Rows(0).Cells(I).Value = Format(jbp.m_dSdeg(I), "###0.000")
                        Grid.Rows(1).Cells(I).Value = Format(jbp.m_dVcdeg(I), "###0.000")
                        Grid.Rows(2).Cells(I).Value = Format(jbp.m_dVsdeg(I), "###0.000")
                        Grid.Rows(3).Cells(I).Value = Format(jbp.m_dVydeg(I), "###0.000")
                        Grid.Rows(4).Cells(I).Value = Format(jbp.egVdVyd(I), "#0.000")
                        '2023_11
                        If jbp.egVdVyd(I) <= 1 Then
                            Grid.Rows(4).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(4).Cells(I).Style.BackColor = OK_Color
                        Else
                            Grid.Rows(4).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(4).Cells(I).Style.BackColor = NG_Color
                        End If
                    End If
                ' The row 1 limit is 0.4 times TKK.m_dFck, the same for both columns. The stress
                ' in row 2 passes when it does not exceed that limit. For example, m_dFck 24 gives
                ' a limit of 9.600, so a stress of 10.000 is coloured NG.
                Case 2
                    If sw = 0 Then
                        For J = 0 To Grid.Rows.Count - 1
                            Grid.Rows(J).Cells(I).Value = "────"
                            '2023_11
                            Grid.Rows(J).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(J).Cells(I).Style.BackColor = Rs_Color
                        Next J
                    Else
                        Grid.Rows(0).Cells(I).Value = Format(jbp.m_dMdsg(I), "###0.000")
                        Grid.Rows(1).Cells(I).Value = Format(TKK.m_dFck * 0.4, "###0.000")
                        Grid.Rows(2).Cells(I).Value = Format(jbp.m_dSgc(I), "###0.000")
                        '2023_11
                        If jbp.m_dSgc(I) <= TKK.m_dFck * 0.4 Then
                            Grid.Rows(2).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(2).Cells(I).Style.BackColor = OK_Color
                        Else
                            Grid.Rows(2).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(2).Cells(I).Style.BackColor = NG_Color
                        End If
                    End If
                ' Table 3 judges row 3: m_dwdsg passes when it is at or below the per-column
                ' m_dwlim shown in row 2.
                Case 3
                    If sw = 0 Then
                        For J = 0 To Grid.Rows.Count - 1
                            Grid.Rows(J).Cells(I).Value = "────"
                            '2023_11
                            Grid.Rows(J).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(J).Cells(I).Style.BackColor = Rs_Color
                        Next J
                    Else
                        Grid.Rows(0).Cells(I).Value = Format(jbp.m_dMdsg(I), "###0.000")
                        Grid.Rows(1).Cells(I).Value = Format(jbp.m_dSgse(I), "###0.000")
                        Grid.Rows(2).Cells(I).Value = Format(jbp.m_dwlim(I), "###0.000")
                        Grid.Rows(3).Cells(I).Value = Format(jbp.m_dwdsg(I), "###0.000")
                        '2023_11
                        If jbp.m_dwdsg(I) <= jbp.m_dwlim(I) Then
                            Grid.Rows(3).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(3).Cells(I).Style.BackColor = OK_Color
                        Else
                            Grid.Rows(3).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(3).Cells(I).Style.BackColor = NG_Color
                        End If
                    End If
                ' Row 1 always shows 0.7 times m_dVcdsg. For example, 100 shows as 70.000, and it
                ' only gets an OK/NG colour when HTK.TKei is 0.
                Case 4
                    If sw = 0 Then
                        For J = 0 To Grid.Rows.Count - 1
                            Grid.Rows(J).Cells(I).Value = "────"
                            '2023_11
                            Grid.Rows(J).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(J).Cells(I).Style.BackColor = Rs_Color
                        Next J
                    Else
                        Grid.Rows(0).Cells(I).Value = Format(jbp.m_dSdsg(I), "###0.000")
                        ' When TKei is 0 (the existing 'Level 1' branch), row 1 is judged as
                        ' m_dSdsg <= 0.7 * m_dVcdsg. For example, 65 against 70 is OK. Rows 2 and
                        ' 3 do not apply there and are dashed.
                        Grid.Rows(1).Cells(I).Value = Format(jbp.m_dVcdsg(I) * 0.7, "###0.000")
                        'Level 1
                        If jbp.HTK.TKei = 0 Then
                            '2023_11
                            If jbp.m_dSdsg(I) <= jbp.m_dVcdsg(I) * 0.7 Then
                                Grid.Rows(1).Cells(I).Style.ForeColor = Mj_Color
                                Grid.Rows(1).Cells(I).Style.BackColor = OK_Color
                            Else
                                Grid.Rows(1).Cells(I).Style.ForeColor = Mj_Color
                                Grid.Rows(1).Cells(I).Style.BackColor = NG_Color
                            End If
                            Grid.Rows(2).Cells(I).Value = "────"
                            Grid.Rows(3).Cells(I).Value = "────"
                            '2023_11
                            Grid.Rows(3).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(3).Cells(I).Style.BackColor = Rs_Color
                        Else
                            '2023_11
                            Grid.Rows(1).Cells(I).Style.ForeColor = Mj_Color
                            ' For nonzero TKei, row 1 stays as information only on the neutral
                            ' colour. The judgement moves to rows 2 and 3.
                            Grid.Rows(1).Cells(I).Style.BackColor = Rs_Color

                            Grid.Rows(2).Cells(I).Value = Format(jbp.m_dSgwds(I), "###0.000")
                            ' Row 3 displays the limit Gnk.Tk_Oryk_a, shared by both columns. Its
                            ' colour comes from comparing row 2 (m_dSgwds) against that limit, not
                            ' from row 3's own value.
                            Grid.Rows(3).Cells(I).Value = Format(GALDEREN_Chk.Gnk.Tk_Oryk_a, "###0.000")
                            '2023_11
                            If jbp.m_dSgwds(I) <= GALDEREN_Chk.Gnk.Tk_Oryk_a Then
                                Grid.Rows(3).Cells(I).Style.ForeColor = Mj_Color
                                Grid.Rows(3).Cells(I).Style.BackColor = OK_Color
                            Else
                                Grid.Rows(3).Cells(I).Style.ForeColor = Mj_Color
                                Grid.Rows(3).Cells(I).Style.BackColor = NG_Color
                            End If
                        End If
                    End If
                ' Table 5 holds two independent checks per column. Rows 2 and 3 follow m_dZNic,
                ' and rows 0 and 1 follow m_dZNis. A zero count dashes that pair of rows,
                ' otherwise its ratio is judged against 1.
                Case 5
                    If sw = 0 Then
                        For J = 0 To Grid.Rows.Count - 1
                            Grid.Rows(J).Cells(I).Value = "────"
                            '2023_11
                            Grid.Rows(J).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(J).Cells(I).Style.BackColor = Rs_Color
                        Next J
                    Else
                        If jbp.HRG.m_dZNic(I) = 0 Then
                            Grid.Rows(2).Cells(I).Value = "────"
                            Grid.Rows(3).Cells(I).Value = "────"
                            '2023_11
                            Grid.Rows(3).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(3).Cells(I).Style.BackColor = Rs_Color
                        Else
                            Grid.Rows(2).Cells(I).Value = Format(jbp.HRG.m_dFcrd(I), "###0.000")
                            Grid.Rows(3).Cells(I).Value = Format(jbp.HRG.hgSgFcrd(I), "###0.000")
                            '2023_11
                            If jbp.HRG.hgSgFcrd(I) <= 1 Then
                                Grid.Rows(3).Cells(I).Style.ForeColor = Mj_Color
                                Grid.Rows(3).Cells(I).Style.BackColor = OK_Color
                            Else
                                Grid.Rows(3).Cells(I).Style.ForeColor = Mj_Color
                                Grid.Rows(3).Cells(I).Style.BackColor = NG_Color
                            End If
                        End If
                        If jbp.HRG.m_dZNis(I) = 0 Then
                            Grid.Rows(0).Cells(I).Value = "────"
                            Grid.Rows(1).Cells(I).Value = "────"
                            '2023_11
                            Grid.Rows(1).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(1).Cells(I).Style.BackColor = Rs_Color
                        Else
                            Grid.Rows(0).Cells(I).Value = Format(jbp.HRG.m_dFsrd(I), "###0.000")
                            Grid.Rows(1).Cells(I).Value = Format(jbp.HRG.hgSgFsrd(I), "###0.000")
                            '2023_11
                            If jbp.HRG.hgSgFsrd(I) <= 1 Then
                                Grid.Rows(1).Cells(I).Style.ForeColor = Mj_Color
                                Grid.Rows(1).Cells(I).Style.BackColor = OK_Color
                            Else
                                Grid.Rows(1).Cells(I).Style.ForeColor = Mj_Color
                                Grid.Rows(1).Cells(I).Style.BackColor = NG_Color
                            End If
                        End If
                    End If
                ' Rows 0 to 2 are filled whatever TKei is. TKei then decides which pair is live:
                ' rows 3 and 4 (gated by m_dZNiv) when it is 0, rows 5 and 6 (gated by m_dZNiw)
                ' otherwise. The other pair is dashed.
                Case 6
                    If sw = 0 Then
                        For J = 0 To Grid.Rows.Count - 1
                            Grid.Rows(J).Cells(I).Value = "────"
                            '2023_11
                            Grid.Rows(J).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(J).Cells(I).Style.BackColor = Rs_Color
                        Next J
                    Else
                        Grid.Rows(0).Cells(I).Value = Format(jbp.HRG.m_dVpdhg(I), "###0.000")
                        Grid.Rows(1).Cells(I).Value = Format(jbp.HRG.m_dVrdhg(I), "###0.000")
                        Grid.Rows(2).Cells(I).Value = Format(jbp.HRG.m_dVcdhg(I), "###0.000")
                        'Level 1
                        If jbp.HTK.TKei = 0 Then
                            ' A zero m_dZNiv dashes rows 3 and 4. Otherwise row 4 shows the ratio
                            ' hgVrdVrcd and passes at 1 or below.
                            If jbp.HRG.m_dZNiv(I) = 0 Then
                                Grid.Rows(3).Cells(I).Value = "────"
                                Grid.Rows(4).Cells(I).Value = "────"
                                '2023_11
                                Grid.Rows(4).Cells(I).Style.ForeColor = Mj_Color
                                Grid.Rows(4).Cells(I).Style.BackColor = Rs_Color

                            Else
                                Grid.Rows(3).Cells(I).Value = Format(jbp.HRG.m_dVrcd(I), "###0.000")
                                Grid.Rows(4).Cells(I).Value = Format(jbp.HRG.hgVrdVrcd(I), "#0.000")
                                '2023_11
                                If jbp.HRG.hgVrdVrcd(I) <= 1 Then
                                    Grid.Rows(4).Cells(I).Style.ForeColor = Mj_Color
                                    Grid.Rows(4).Cells(I).Style.BackColor = OK_Color
                                Else
                                    Grid.Rows(4).Cells(I).Style.ForeColor = Mj_Color
                                    Grid.Rows(4).Cells(I).Style.BackColor = NG_Color
                                End If

                            End If

                            ' Rows 5 and 6 belong only to the nonzero TKei branch, so here they
                            ' are always dashed.
                            Grid.Rows(5).Cells(I).Value = "────"
                            Grid.Rows(6).Cells(I).Value = "────"
                            '2023_11
                            Grid.Rows(6).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(6).Cells(I).Style.BackColor = Rs_Color
                        Else
                            Grid.Rows(3).Cells(I).Value = "────"
                            Grid.Rows(4).Cells(I).Value = "────"
                            '2023_11
                            Grid.Rows(4).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(4).Cells(I).Style.BackColor = Rs_Color
                            ' Rows 3 and 4 were dashed just above. The m_dZNiw count now decides
                            ' whether rows 5 and 6 show the ratio hgSgFwsrd or dashes.
                            If jbp.HRG.m_dZNiw(I) = 0 Then
                                Grid.Rows(5).Cells(I).Value = "────"
                                Grid.Rows(6).Cells(I).Value = "────"
                                '2023_11
                                Grid.Rows(6).Cells(I).Style.ForeColor = Mj_Color
                                Grid.Rows(6).Cells(I).Style.BackColor = Rs_Color
                            Else
                                Grid.Rows(5).Cells(I).Value = Format(jbp.HRG.m_dFwsrd(I), "###0.000")
                                Grid.Rows(6).Cells(I).Value = Format(jbp.HRG.hgSgFwsrd(I), "#0.000")
                                '2023_11
                                If jbp.HRG.hgSgFwsrd(I) <= 1 Then
                                    Grid.Rows(6).Cells(I).Style.ForeColor = Mj_Color
                                    Grid.Rows(6).Cells(I).Style.BackColor = OK_Color
                                Else
                                    Grid.Rows(6).Cells(I).Style.ForeColor = Mj_Color
                                    Grid.Rows(6).Cells(I).Style.BackColor = NG_Color
                                End If
                            End If
                        End If
                    End If
            End Select
        Next I

        ' Every cell of every column is locked after each fill, including columns beyond 0 and 1,
        ' so the tables cannot be edited.
        For J = 0 To Grid.Rows.Count - 1
            For K = 0 To Grid.Columns.Count - 1
                Grid.Rows(J).Cells(K).ReadOnly = True
            Next
        Next J
        ' Moves the current cell to column 0, row 0 and clears its selection so no cell looks
        ' highlighted. Any exception is discarded, such as when the grid has no rows or columns
        ' and Grid(0, 0) cannot be reached.
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills one of two tables for both columns from jbp. It has no blanking switch, so its tables
    ''' always show data. Where a ratio is shown, the OK/NG test compares the two operands directly
    ''' rather than the formatted quotient.
    ''' </summary>
    Private Sub Set_Grid_Kyoy_Data(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer, ByVal jbp As JBP_Data)

        Dim I As Integer
        Dim J As Integer
        Dim K As Integer

        ' Selects which element of TKK.m_dTuca is the limit: 0 when HTK.TKei is 0, and 1
        ' otherwise.
        Dim [TYPE] As Integer

        For I = 0 To 1
            Select Case Index
                Case 0
                    Grid.Rows(0).Cells(I).Value = Format(jbp.m_dMdeg(I), "###0.000")
                    Grid.Rows(1).Cells(I).Value = Format(jbp.m_dAs(I), "###0.0")
                    Grid.Rows(2).Cells(I).Value = Format(jbp.m_dAsn(I), "###0.0")
                    ' Row 1 passes when As reaches Asn, the same test as table 0 of the other
                    ' method, written with the operands swapped.
                    If jbp.m_dAsn(I) <= jbp.m_dAs(I) Then
                        Grid.Rows(1).Cells(I).Style.ForeColor = Mj_Color
                        Grid.Rows(1).Cells(I).Style.BackColor = OK_Color
                    Else
                        Grid.Rows(1).Cells(I).Style.ForeColor = Mj_Color
                        Grid.Rows(1).Cells(I).Style.BackColor = NG_Color
                    End If

                    Grid.Rows(3).Cells(I).Value = Format(jbp.m_dSgc(I), "###0.000")
                    Grid.Rows(4).Cells(I).Value = Format(jbp.m_dSgca(I), "###0.000")
                    ' Row 5 is the quotient of rows 3 and 4, and the colour follows m_dSgc <=
                    ' m_dSgca. For example, 6 over 8 shows 0.750 and is OK.
                    Grid.Rows(5).Cells(I).Value = Format(jbp.m_dSgc(I) / jbp.m_dSgca(I), "#0.000")
                    If jbp.m_dSgc(I) <= jbp.m_dSgca(I) Then
                        Grid.Rows(5).Cells(I).Style.ForeColor = Mj_Color
                        Grid.Rows(5).Cells(I).Style.BackColor = OK_Color
                    Else
                        Grid.Rows(5).Cells(I).Style.ForeColor = Mj_Color
                        Grid.Rows(5).Cells(I).Style.BackColor = NG_Color
                    End If

                    Grid.Rows(6).Cells(I).Value = Format(jbp.m_dSgs(I), "###0.000")
                    Grid.Rows(7).Cells(I).Value = Format(jbp.m_dSgsa(I), "###0.000")
                    ' Same pattern for the second pair: row 8 is m_dSgs / m_dSgsa, and it passes
                    ' while the quotient is at most 1.
                    Grid.Rows(8).Cells(I).Value = Format(jbp.m_dSgs(I) / jbp.m_dSgsa(I), "#0.000")
                    If jbp.m_dSgs(I) <= jbp.m_dSgsa(I) Then
                        Grid.Rows(8).Cells(I).Style.ForeColor = Mj_Color
                        Grid.Rows(8).Cells(I).Style.BackColor = OK_Color
                    Else
                        Grid.Rows(8).Cells(I).Style.ForeColor = Mj_Color
                        Grid.Rows(8).Cells(I).Style.BackColor = NG_Color
                    End If

                Case 1
                    Grid.Rows(0).Cells(I).Value = Format(jbp.m_dSdeg(I), "###0.000")
                    Grid.Rows(1).Cells(I).Value = Format(jbp.m_dTul(I), "###0.000")
                    If jbp.HTK.TKei = 0 Then
                        [TYPE] = 0
                    Else
                        [TYPE] = 1
                    End If
                    ' Both columns share the limit TKK.m_dTuca([TYPE]). Row 3 is m_dTul divided by
                    ' it, e.g. 1.2 over 1.5 gives 0.800, which is OK.
                    Grid.Rows(2).Cells(I).Value = Format(TKK.m_dTuca([TYPE]), "###0.000")
                    Grid.Rows(3).Cells(I).Value = Format(jbp.m_dTul(I) / TKK.m_dTuca([TYPE]), "#0.000")
                    If jbp.m_dTul(I) <= TKK.m_dTuca([TYPE]) Then
                        Grid.Rows(3).Cells(I).Style.ForeColor = Mj_Color
                        Grid.Rows(3).Cells(I).Style.BackColor = OK_Color
                    Else
                        Grid.Rows(3).Cells(I).Style.ForeColor = Mj_Color
                        Grid.Rows(3).Cells(I).Style.BackColor = NG_Color
                    End If

                    ' HTK.Ashk is one value for both columns. Row 6 is m_dAws / Ashk, and it
                    ' passes while Ashk is at least m_dAws.
                    Grid.Rows(4).Cells(I).Value = Format(jbp.HTK.Ashk, "###0.000")
                    Grid.Rows(5).Cells(I).Value = Format(jbp.m_dAws(I), "###0.000")
                    Grid.Rows(6).Cells(I).Value = Format(jbp.m_dAws(I) / jbp.HTK.Ashk, "#0.000")

                    ' Only a nonzero HTK.Kei makes row 6 a judged cell.
                    If jbp.HTK.Kei <> 0 Then
                        If jbp.HTK.Ashk >= jbp.m_dAws(I) Then
                            Grid.Rows(6).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(6).Cells(I).Style.BackColor = OK_Color
                        Else
                            Grid.Rows(6).Cells(I).Style.ForeColor = Mj_Color
                            Grid.Rows(6).Cells(I).Style.BackColor = NG_Color
                        End If
                    Else
                        ' With Kei at 0, the ratio written just above is replaced by a dash on the
                        ' neutral colour.
                        Grid.Rows(6).Cells(I).Value = "────"
                        Grid.Rows(6).Cells(I).Style.ForeColor = Mj_Color
                        Grid.Rows(6).Cells(I).Style.BackColor = Rs_Color
                    End If
            End Select
        Next I

        ' Locks every cell, as in Set_Grid_Genk_Data.
        For J = 0 To Grid.Rows.Count - 1
            For K = 0 To Grid.Columns.Count - 1
                Grid.Rows(J).Cells(K).ReadOnly = True
            Next
        Next J

        ' Same top-left selection reset with a discarded exception as in Set_Grid_Genk_Data.
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' This prints first, then saves to Cal_Data.txt under GALDEREN_CPATH, then unchecks toolbar buttons
    ''' 0 to 7 and closes. Cancel does the same without printing or saving.
    ''' </summary>
    Private Sub Btn_OK_Click(sender As Object, e As EventArgs) Handles Btn_OK.Click
        Print_Examine(GALDEREN_Chk)
        Call SaveFileAs(GALDEREN_CPATH & "Cal_Data.txt", 1, GALDEREN_Chk)

        For i = 0 To 7
            ToolBt(i).Checked = False
        Next i
        Me.Close()


    End Sub

    Private Sub Btn_Cancel_Click(sender As Object, e As EventArgs) Handles Btn_Cancel.Click
        For i = 0 To 7
            ToolBt(i).Checked = False
        Next i
        Me.Close()
    End Sub

    '2023_08
    Private Sub GridofGenkTK10_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles _
        GridofGenkTK10.CellClick, GridofGenkTK11.CellClick,
        GridofGenkTK20.CellClick, GridofGenkTK21.CellClick,
        GridofGenkTK30.CellClick, GridofGenkTK31.CellClick,
        GridofGenkTK40.CellClick, GridofGenkTK41.CellClick

        Dim I As Integer
        Dim jbp_kk As Integer
        Dim jbp_J As Integer
        Dim Index As Integer
        Dim Pst As Integer
        ' The group and side come from characters 13 and 14 of the sender's name. For
        ' GridofGenkTK41 these are '4' and '1', giving Index 3 and Pst 1. Renaming a handled
        ' control therefore changes which arrays are read.
        Index = Val(Mid$(sender.name, 13, 1)) - 1
        Pst = Val(Mid$(sender.name, 14, 1))

        ' The row and column are read from GridofGnkTK(Index, Pst) rather than from sender or e.
        ' They are stored in TGyo and TRet, and SELGrid records which side of the group was used
        ' last.
        TGyo(Index, Pst) = GridofGnkTK(Index, Pst).CurrentCell.RowIndex
        TRet(Index, Pst) = GridofGnkTK(Index, Pst).CurrentCell.ColumnIndex
        SELGrid(Index) = Pst

        If Pst = 0 Then
            'Ｘ方向
            jbp_kk = TRet(Index, Pst)
        Else
            ' Columns on side 1 continue the record numbering after side 0. For example, column 2
            ' with ktp_n(Index) = 5 selects jbp(7).
            jbp_kk = TRet(Index, Pst) + ktp_n(Index)
        End If

        ' Rows 0 to 2 map to 0 and rows 3 to 5 map to 1. Row 6 keeps the stored BUSj value. Any
        ' other row leaves jbp_J at its initial 0.
        Select Case TGyo(Index, Pst)
            Case 0 To 2
                jbp_J = 0
            Case 3 To 5
                jbp_J = 1
            Case 6
                jbp_J = BUSj(Index, Pst)
        End Select
        BUSj(Index, Pst) = jbp_J

        ' Redraws all seven tables of the group from the one chosen record. Each table uses its
        ' own blanking switch from Clj.sw_Genk.
        For I = 0 To 6
            Set_Grid_Genk_Data(GridofGenk(Index, I), I, Pkd(Index).jbp(jbp_kk), GALDEREN_Chk.Clj.sw_Genk(I))
        Next I

    End Sub

    ''' <summary>
    ''' Programmatic form of the click: it first forces the current cell to column 0, row 0. As a
    ''' result, TGyo and TRet become 0, the record is jbp(0) on side 0 or jbp(ktp_n(Index)) on side
    ''' 1, and BUSj is reset to 0.
    ''' </summary>
    Private Sub GridofGenkTK10_CellClick(ByVal Index As Integer, ByVal p As Integer)
        Dim I As Integer
        Dim jbp_kk As Integer
        Dim jbp_J As Integer
        ' This assignment is why the stored row and column below are always 0.
        GridofGnkTK(Index, p).CurrentCell = GridofGnkTK(Index, p)(0, 0)
        TGyo(Index, p) = GridofGnkTK(Index, p).CurrentCell.RowIndex
        TRet(Index, p) = GridofGnkTK(Index, p).CurrentCell.ColumnIndex
        SELGrid(Index) = p

        If p = 0 Then
            'Ｘ方向
            jbp_kk = TRet(Index, p)
        Else
            jbp_kk = TRet(Index, p) + ktp_n(Index)
        End If

        Select Case TGyo(Index, p)
            Case 0 To 2
                jbp_J = 0
            Case 3 To 5
                jbp_J = 1
            Case 6
                jbp_J = BUSj(Index, p)
        End Select
        BUSj(Index, p) = jbp_J

        For I = 0 To 6
            Set_Grid_Genk_Data(GridofGenk(Index, I), I, Pkd(Index).jbp(jbp_kk), GALDEREN_Chk.Clj.sw_Genk(I))
        Next I

    End Sub
    ''' <summary>
    ''' Same selection logic as the Genk click handler, applied to the GridofKyyTK selectors. It
    ''' redraws the two tables that Set_Grid_Kyoy_Data fills.
    ''' </summary>
    Private Sub GridofKyoyTK10_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles _
                   GridofKyoyTK10.CellClick, GridofKyoyTK11.CellClick,
                   GridofKyoyTK20.CellClick, GridofKyoyTK21.CellClick,
                   GridofKyoyTK30.CellClick, GridofKyoyTK31.CellClick,
                   GridofKyoyTK40.CellClick, GridofKyoyTK41.CellClick
        Dim I As Integer
        Dim jbp_kk As Integer
        Dim jbp_J As Integer
        Dim Index As Integer
        Dim Pst As Integer
        ' The name offsets line up because GridofKyoyTK and GridofGenkTK both have 12 characters.
        ' Digit 13 is therefore the group and digit 14 the side.
        Index = Val(Mid$(sender.name, 13, 1)) - 1
        Pst = Val(Mid$(sender.name, 14, 1))

        TGyo(Index, Pst) = GridofKyyTK(Index, Pst).CurrentCell.RowIndex
        TRet(Index, Pst) = GridofKyyTK(Index, Pst).CurrentCell.ColumnIndex
        SELGrid(Index) = Pst

        If Pst = 0 Then
            'Ｘ方向
            jbp_kk = TRet(Index, Pst)
        Else
            jbp_kk = TRet(Index, Pst) + ktp_n(Index)
        End If

        Select Case TGyo(Index, Pst)
            Case 0 To 2
                jbp_J = 0
            Case 3 To 5
                jbp_J = 1
            Case 6
                jbp_J = BUSj(Index, Pst)
        End Select
        BUSj(Index, Pst) = jbp_J

        ' Both tables use the same record. BUSj is updated above but does not affect which record
        ' or rows are drawn here.
        For I = 0 To 1
            Set_Grid_Kyoy_Data(GridofKyoy(Index, I), I, Pkd(Index).jbp(jbp_kk))
        Next I

    End Sub
    ''' <summary>
    ''' Programmatic counterpart for the GridofKyyTK selectors. It forces the top-left cell, so the
    ''' redraw always uses the first record of side p.
    ''' </summary>
    Private Sub GridofKyoyTK10_CellClick(ByVal Index As Integer, ByVal p As Integer)
        Dim I As Integer
        Dim jbp_kk As Integer
        Dim jbp_J As Integer

        ' Selecting column 0, row 0 means TRet and TGyo are stored as 0 and BUSj is set to 0 for
        ' this group and side.
        GridofKyyTK(Index, p).CurrentCell = GridofKyyTK(Index, p)(0, 0)
        TGyo(Index, p) = GridofKyyTK(Index, p).CurrentCell.RowIndex
        TRet(Index, p) = GridofKyyTK(Index, p).CurrentCell.ColumnIndex
        SELGrid(Index) = p

        If p = 0 Then
            'Ｘ方向
            jbp_kk = TRet(Index, p)
        Else
            jbp_kk = TRet(Index, p) + ktp_n(Index)
        End If

        Select Case TGyo(Index, p)
            Case 0 To 2
                jbp_J = 0
            Case 3 To 5
                jbp_J = 1
            Case 6
                jbp_J = BUSj(Index, p)
        End Select
        BUSj(Index, p) = jbp_J

        For I = 0 To 1
            Set_Grid_Kyoy_Data(GridofKyoy(Index, I), I, Pkd(Index).jbp(jbp_kk))
        Next I

    End Sub
End Class
End Namespace

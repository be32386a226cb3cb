' Drives detail refresh and in-place editing for four sets of paired summary grids. In each set,
' the grid whose name ends in 0 is the packing grid and the one ending in 1 is the partition grid,
' and the set and grid indexes are read from digits in the control's Name. When the current cell
' changes, the handler records the row and column, clears the selection in the partner grid and
' redraws the set's detail grids from the matching AEC_Print.Pkd(i).jbp record. The Genk handlers
' run only when Sw_Sekkei is nonzero and the Kyoy handler only when it is zero. A double click
' places a preloaded ComboBox or TextBox over the cell, and the editor takes its width from the
' column stored in TRet by the current-cell handlers.
Option Strict Off
Option Explicit On

Namespace GALDEREN_SI
Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Editor combos indexed by set, grid of the pair and kind. Kind 0 serves dimension rows 0 and
    ''' 3, and kind 1 serves unit rows 1 and 4 and row 6. They are placed over the Genk grids on a
    ''' double click.
    ''' </summary>
    Private Cmb_Edtg(,,) As ComboBox
    ''' <summary>
    ''' Same layout as Cmb_Edtg, but placed over the Kyoy grids.
    ''' </summary>
    Private Cmb_Edtk(,,) As ComboBox
    ''' <summary>
    ''' Free-text editor for each set and grid of the pair, opened for rows 2 and 5 of a Genk grid.
    ''' </summary>
    Private Txt_Edtg(,) As TextBox
    ''' <summary>
    ''' Kyoy counterpart of Txt_Edtg.
    ''' </summary>
    Private Txt_Edtk(,) As TextBox
    ''' <summary>
    ''' Flags the grid of a pair that last took a selected current cell. Both current-cell handlers
    ''' set their own flag and clear the partner's, so at most one flag of a pair stays true.
    ''' </summary>
    Private SLGd(,) As Boolean
    ''' <summary>
    ''' Row of the last double-clicked cell for each set and grid, used to place the editor.
    ''' </summary>
    Private DGyo(,) As Integer
    ''' <summary>
    ''' Column of the last double-clicked cell, used to place the editor.
    ''' </summary>
    Private DRet(,) As Integer
    ''' <summary>
    ''' Half of the last double-clicked grid: 0 for rows 0-2 and 1 for rows 3-5. Row 6 keeps the
    ''' stored value.
    ''' </summary>
    Private DUSj(,) As Integer

    ''' <summary>
    ''' Runs when a Genk grid's current cell moves. For the name GridofGenkTK21, characters 13 and
    ''' 14 give i = 2 - 1 = 1 as the set and j = 1, the partition grid.
    ''' </summary>
    Private Sub GridofGenkTK10_CurrentCellChanged(sender As Object, e As EventArgs) Handles GridofGenkTK40.CurrentCellChanged, GridofGenkTK41.CurrentCellChanged, GridofGenkTK11.CurrentCellChanged, GridofGenkTK30.CurrentCellChanged, GridofGenkTK31.CurrentCellChanged, GridofGenkTK10.CurrentCellChanged, GridofGenkTK20.CurrentCellChanged, GridofGenkTK21.CurrentCellChanged
        Dim GyoU As Integer
        Dim Joti As Integer
        Dim TMoto As Integer
        Dim TNom As Integer
        Dim j As Integer
        Dim i As Integer

        i = Val(Mid(sender.Name, 13, 1)) - 1
        j = Val(Mid(sender.Name, 14, 1))

        ' A Sw_Sekkei of 0 is handled by the Kyoy handler, so this one stops.
        Select Case Include.GALDEREN_Chk.khn.Sw_Sekkei
            Case 0
                Exit Sub
        End Select

        ' While SGrdCR for the set is 1, the partition grid takes no selection updates.
        If SGrdCR(i) = 1 And j = 1 Then
            Exit Sub
        End If

        ' An empty packing or partition count means there is no jbp record to show.
        Select Case j
            Case 0          '梱包
                If Cal_Hari.ktp_n(i) = 0 Then
                    Exit Sub
                End If
            Case 1          '仕切
                If Cal_Hari.skp_n(i) = 0 Then
                    Exit Sub
                End If
        End Select

        ' CurrentCell can be Nothing, and the event also fires when the cell is not selected. Both
        ' cases, and any exception raised while reading it, end the handler before any state
        ' changes.
        Try
            If IsNothing(GridofGnkTK(i, j).CurrentCell) Then
                Exit Sub
            End If
            If GridofGnkTK(i, j).CurrentCell.Selected = False Then
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try

        TGyo(i, j) = GridofGnkTK(i, j).CurrentCell.RowIndex
        TRet(i, j) = GridofGnkTK(i, j).CurrentCell.ColumnIndex

        ' Remembers which grid of the pair holds the active selection for set i.
        SELGrid(i) = j

        ' jbp keeps the packing records before the partition records, so a partition column is
        ' shifted by ktp_n. Example: ktp_n(i) = 3 and partition column 1 give TNom = 4, while
        ' packing column 1 gives TNom = 1. TMoto is the partner grid.
        If j = 0 Then
            TNom = TRet(i, j)
            TMoto = 1
        Else
            TNom = TRet(i, j) + Cal_Hari.ktp_n(i)
            TMoto = 0
        End If
        ' Marks this grid and removes the highlight from the partner's current cell, so only one
        ' record of the pair looks selected.
        SLGd(i, j) = True
        If SLGd(i, TMoto) = True Then
            GridofGnkTK(i, TMoto).CurrentCell.Selected = False
            SLGd(i, TMoto) = False
        End If

        ' Rows 0-2 map to half 0 and rows 3-5 to half 1. Row 6 keeps the stored half, and a row
        ' above 6 leaves Joti at its initial 0.
        Select Case TGyo(i, j)
            Case 0 To 2
                Joti = 0
            Case 3 To 5
                Joti = 1
            Case 6
                Joti = BUSj(i, j)
        End Select
        BUSj(i, j) = Joti

        ' The counts are checked again with <= 0, which also stops on a negative count.
        Select Case j
            Case 0 To 1
                If j = 0 Then
                    If Cal_Hari.ktp_n(i) <= 0 Then
                        Exit Sub
                    End If
                Else
                    If Cal_Hari.skp_n(i) <= 0 Then
                        Exit Sub
                    End If
                End If
                ' Redraws the seven detail grids of set i, one for each row index 0 to 6, from
                ' record TNom, passing that row's sw_Genk switch.
                For GyoU = 0 To 6
                    Call Set_Grid_Genk_Data(GridofGenk(i, GyoU), GyoU, AEC_Print.Pkd(i).jbp(TNom), Include.GALDEREN_Chk.Clj.sw_Genk(GyoU))
                Next
        End Select

    End Sub

    ''' <summary>
    ''' Kyoy counterpart of the Genk current-cell handler, with the same name decoding and
    ''' bookkeeping. It runs only when Sw_Sekkei is 0, skips the SGrdCR check and redraws two detail
    ''' grids.
    ''' </summary>
    Private Sub GridofKyoyTK10_CurrentCellChanged(sender As Object, e As EventArgs) Handles GridofKyoyTK40.CurrentCellChanged, GridofKyoyTK41.CurrentCellChanged, GridofKyoyTK10.CurrentCellChanged, GridofKyoyTK11.CurrentCellChanged, GridofKyoyTK30.CurrentCellChanged, GridofKyoyTK31.CurrentCellChanged, GridofKyoyTK20.CurrentCellChanged, GridofKyoyTK21.CurrentCellChanged
        Dim GyoU As Integer
        Dim Joti As Integer
        Dim TMoto As Integer
        Dim TNom As Integer
        Dim j As Integer
        Dim i As Integer

        i = Val(Mid(sender.Name, 13, 1)) - 1
        j = Val(Mid(sender.Name, 14, 1))

        Select Case Include.GALDEREN_Chk.khn.Sw_Sekkei
            Case 0
            Case Else
                Exit Sub
        End Select

        Select Case j
            Case 0          '梱包
                If Cal_Hari.ktp_n(i) = 0 Then
                    ' Jumping to the label at the end is the same as leaving the method.
                    GoTo ExitSub
                End If
            Case 1          '仕切
                If Cal_Hari.skp_n(i) = 0 Then
                    GoTo ExitSub
                End If
        End Select


        Try
            If IsNothing(GridofKyyTK(i, j).CurrentCell) Then
                Exit Sub
            End If
            If GridofKyyTK(i, j).CurrentCell.Selected = False Then
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try

        TGyo(i, j) = GridofKyyTK(i, j).CurrentCell.RowIndex
        TRet(i, j) = GridofKyyTK(i, j).CurrentCell.ColumnIndex

        SELGrid(i) = j

        ' Same offset rule as the Genk handler: in jbp, partition columns follow the ktp_n packing
        ' records.
        If j = 0 Then
            TNom = TRet(i, j)
            TMoto = 1
        Else
            TNom = TRet(i, j) + Cal_Hari.ktp_n(i)
            TMoto = 0
        End If
        ' SLGd is shared with the Genk handler, so the partner's flag may have been set there.
        SLGd(i, j) = True
        If SLGd(i, TMoto) = True Then
            GridofKyyTK(i, TMoto).CurrentCell.Selected = False
            SLGd(i, TMoto) = False
        End If

        Select Case TGyo(i, j)
            Case 0 To 2
                Joti = 0
            Case 3 To 5
                Joti = 1
            Case 6
                Joti = BUSj(i, j)
        End Select

        BUSj(i, j) = Joti

        ' Redraws GridofKyoy entries 0 and 1 of set i from record TNom.
        For GyoU = 0 To 1
            Call Set_Grid_Kyoy_Data(GridofKyoy(i, GyoU), GyoU, AEC_Print.Pkd(i).jbp(TNom))
        Next
ExitSub:
    End Sub

    ''' <summary>
    ''' Opens an in-place editor over a double-clicked Genk cell. Here j is the set (first digit
    ''' minus 1) and i is the grid of the pair, the reverse of the current-cell handler.
    ''' </summary>
    Private Sub GridofGenkTK10_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofGenkTK40.CellDoubleClick, GridofGenkTK41.CellDoubleClick, GridofGenkTK11.CellDoubleClick, GridofGenkTK30.CellDoubleClick, GridofGenkTK31.CellDoubleClick, GridofGenkTK10.CellDoubleClick, GridofGenkTK20.CellDoubleClick, GridofGenkTK21.CellDoubleClick
        Dim Joti As Integer
        Dim i As Integer
        Dim j As Integer
        Dim GyoU As Integer

        j = Val(Mid(sender.Name, 13, 1)) - 1
        i = Val(Mid(sender.Name, 14, 1))

        DGyo(j, i) = GridofGnkTK(j, i).CurrentCell.RowIndex
        DRet(j, i) = GridofGnkTK(j, i).CurrentCell.ColumnIndex

        Dim Tgk As String
        ' With Option Strict Off, the cell value is converted to String implicitly.
        Tgk = GridofGnkTK(j, i).CurrentCell.Value

        ' Same half mapping as BUSj, but stored in DUSj for double clicks.
        Select Case DGyo(j, i)
            Case 0 To 2
                Joti = 0
            Case 3 To 5
                Joti = 1
            Case 6
                Joti = DUSj(j, i)
        End Select
        DUSj(j, i) = Joti

        ' Editor position in form coordinates. KX is the grid's Left plus the widths of the
        ' columns before the cell, and KY is Top plus the header height plus the heights of the
        ' rows above. Example: Left 10 with columns 50 and 40 and the cell in column 2 gives KX =
        ' 100.
        Dim KX, KY As Single
        KX = GridofGnkTK(j, i).Left
        KY = GridofGnkTK(j, i).Top + GridofGnkTK(j, i).ColumnHeadersHeight

        For GyoU = 0 To DRet(j, i) - 1
            KX = KX + GridofGnkTK(j, i).Columns(GyoU).Width
        Next

        For GyoU = 0 To DGyo(j, i) - 1
            KY = KY + GridofGnkTK(j, i).Rows(GyoU).Height
        Next

        ' Rows 0 and 3 open combo kind 0, rows 1, 4 and 6 open kind 1, and rows 2 and 5 open the
        ' text box.
        Select Case DGyo(j, i)
            Case 0, 3              '外形寸（Ｌ，Ｗ，Ｈ）
                ' Searches for the item whose numeric value equals the cell's. If none matches,
                ' the loop ends with GyoU = Count and falls back to item 0.
                For GyoU = 0 To Cmb_Edtg(j, i, 0).Items.Count - 1
                    If Val(Tgk) = Val(Cmb_Edtg(j, i, 0).Items(GyoU)) Then
                        Exit For
                    End If
                Next
                If GyoU > Cmb_Edtg(j, i, 0).Items.Count - 1 Then GyoU = 0
                Cmb_Edtg(j, i, 0).Text = Cmb_Edtg(j, i, 0).Items(GyoU)
                Cmb_Edtg(j, i, 0).Left = KX
                Cmb_Edtg(j, i, 0).Top = KY
                ' The width comes from TRet, the column recorded by the current-cell handler, not
                ' from DRet.
                Cmb_Edtg(j, i, 0).Width = GridofGnkTK(j, i).Columns(TRet(j, i)).Width
                Cmb_Edtg(j, i, 0).Visible = True
                Cmb_Edtg(j, i, 0).Focus()
            Case 1, 4               '寸単位
                GyoU = 0
                ' A full-width dash skips the search and selects item 0. Because the search starts
                ' at 1, item 0 is chosen only for the dash or when nothing matches.
                If Tgk <> "－" Then
                    For GyoU = 1 To Cmb_Edtg(j, i, 1).Items.Count - 1
                        If Val(Tgk) = Val(Cmb_Edtg(j, i, 1).Items(GyoU)) Then
                            Exit For
                        End If
                    Next
                End If
                If GyoU > Cmb_Edtg(j, i, 1).Items.Count - 1 Then GyoU = 0
                Cmb_Edtg(j, i, 1).Text = Cmb_Edtg(j, i, 1).Items(GyoU)
                Cmb_Edtg(j, i, 1).Left = KX
                Cmb_Edtg(j, i, 1).Top = KY
                Cmb_Edtg(j, i, 1).Width = GridofGnkTK(j, i).Columns(TRet(j, i)).Width
                Cmb_Edtg(j, i, 1).Visible = True
                Cmb_Edtg(j, i, 1).Focus()

            Case 2, 5              ' 特殊
                Txt_Edtg(j, i).Left = KX
                Txt_Edtg(j, i).Top = KY
                Txt_Edtg(j, i).Width = GridofGnkTK(j, i).Columns(TRet(j, i)).Width
                ' Rows 2 and 5 receive the cell text unchanged.
                Txt_Edtg(j, i).Text = Tgk
                Txt_Edtg(j, i).Visible = True
                Txt_Edtg(j, i).Focus()

            ' Row 6 reuses the kind 1 combo with the same dash rule.
            Case 6              '段（梱包・仕切別)
                GyoU = 0
                If Tgk <> "－" Then
                    For GyoU = 1 To Cmb_Edtg(j, i, 1).Items.Count - 1
                        If Val(Tgk) = Val(Cmb_Edtg(j, i, 1).Items(GyoU)) Then
                            Exit For
                        End If
                    Next
                End If
                If GyoU > Cmb_Edtg(j, i, 1).Items.Count - 1 Then GyoU = 0
                Cmb_Edtg(j, i, 1).Text = Cmb_Edtg(j, i, 1).Items(GyoU)
                Cmb_Edtg(j, i, 1).Left = KX
                Cmb_Edtg(j, i, 1).Top = KY
                Cmb_Edtg(j, i, 1).Width = GridofGnkTK(j, i).Columns(TRet(j, i)).Width
                Cmb_Edtg(j, i, 1).Visible = True
                Cmb_Edtg(j, i, 1).Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Kyoy version of the double-click editor. It uses Cmb_Edtk and Txt_Edtk with the same set and
    ''' grid decoding and the same row rules.
    ''' </summary>
    Private Sub GridofKyoyTK10_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofKyoyTK40.CellDoubleClick, GridofKyoyTK41.CellDoubleClick, GridofKyoyTK10.CellDoubleClick, GridofKyoyTK11.CellDoubleClick, GridofKyoyTK30.CellDoubleClick, GridofKyoyTK31.CellDoubleClick, GridofKyoyTK20.CellDoubleClick, GridofKyoyTK21.CellDoubleClick
        Dim Joti As Integer
        Dim i As Integer
        Dim j As Integer
        Dim GyoU As Integer

        j = Val(Mid(sender.Name, 13, 1)) - 1
        i = Val(Mid(sender.Name, 14, 1))

        DGyo(j, i) = GridofKyyTK(j, i).CurrentCell.RowIndex
        DRet(j, i) = GridofKyyTK(j, i).CurrentCell.ColumnIndex

        Dim Tgk As String
        Tgk = GridofKyyTK(j, i).CurrentCell.Value

        Select Case DGyo(j, i)
            Case 0 To 2
                Joti = 0
            Case 3 To 5
                Joti = 1
            Case 6
                Joti = DUSj(j, i)
        End Select
        DUSj(j, i) = Joti

        Dim KX, KY As Single
        KX = GridofKyyTK(j, i).Left
        KY = GridofKyyTK(j, i).Top + GridofKyyTK(j, i).ColumnHeadersHeight

        For GyoU = 0 To DRet(j, i) - 1
            KX = KX + GridofKyyTK(j, i).Columns(GyoU).Width
        Next

        For GyoU = 0 To DGyo(j, i) - 1
            KY = KY + GridofKyyTK(j, i).Rows(GyoU).Height
        Next

        Select Case DGyo(j, i)
            Case 0, 3             '外形寸（Ｌ，Ｗ，Ｈ）
                For GyoU = 0 To Cmb_Edtk(j, i, 0).Items.Count - 1
                    If Val(Tgk) = Val(Cmb_Edtk(j, i, 0).Items(GyoU)) Then
                        Exit For
                    End If
                Next
                If GyoU > Cmb_Edtk(j, i, 0).Items.Count - 1 Then GyoU = 0
                Cmb_Edtk(j, i, 0).Text = Cmb_Edtk(j, i, 0).Items(GyoU)
                Cmb_Edtk(j, i, 0).Left = KX
                Cmb_Edtk(j, i, 0).Top = KY
                Cmb_Edtk(j, i, 0).Width = GridofKyyTK(j, i).Columns(TRet(j, i)).Width
                Cmb_Edtk(j, i, 0).Visible = True
                ' Only this branch sets Enabled, so the dimension combo is enabled every time it
                ' opens.
                Cmb_Edtk(j, i, 0).Enabled = True
                Cmb_Edtk(j, i, 0).Focus()

            Case 1, 4               '寸単位
                GyoU = 0
                If Tgk <> "－" Then
                    For GyoU = 1 To Cmb_Edtk(j, i, 1).Items.Count - 1
                        If Val(Tgk) = Val(Cmb_Edtk(j, i, 1).Items(GyoU)) Then
                            Exit For
                        End If
                    Next
                End If
                If GyoU > Cmb_Edtk(j, i, 1).Items.Count - 1 Then GyoU = 0
                Cmb_Edtk(j, i, 1).Text = Cmb_Edtk(j, i, 1).Items(GyoU)
                Cmb_Edtk(j, i, 1).Left = KX
                Cmb_Edtk(j, i, 1).Top = KY
                Cmb_Edtk(j, i, 1).Width = GridofKyyTK(j, i).Columns(TRet(j, i)).Width
                Cmb_Edtk(j, i, 1).Visible = True
                Cmb_Edtk(j, i, 1).Focus()

            Case 2, 5              ' 特殊
                Txt_Edtk(j, i).Left = KX
                Txt_Edtk(j, i).Top = KY
                Txt_Edtk(j, i).Width = GridofKyyTK(j, i).Columns(TRet(j, i)).Width
                Txt_Edtk(j, i).Text = Tgk
                Txt_Edtk(j, i).Visible = True
                Txt_Edtk(j, i).Focus()

            Case 6              '段（梱包・仕切別)
                GyoU = 0
                If Tgk <> "－" Then
                    For GyoU = 1 To Cmb_Edtk(j, i, 1).Items.Count - 1
                        If Val(Tgk) = Val(Cmb_Edtk(j, i, 1).Items(GyoU)) Then
                            Exit For
                        End If
                    Next
                End If
                If GyoU > Cmb_Edtk(j, i, 1).Items.Count - 1 Then GyoU = 0
                Cmb_Edtk(j, i, 1).Text = Cmb_Edtk(j, i, 1).Items(GyoU)
                Cmb_Edtk(j, i, 1).Left = KX
                Cmb_Edtk(j, i, 1).Top = KY
                Cmb_Edtk(j, i, 1).Width = GridofKyyTK(j, i).Columns(TRet(j, i)).Width
                Cmb_Edtk(j, i, 1).Visible = True
                Cmb_Edtk(j, i, 1).Focus()

        End Select

    End Sub

    ''' <summary>
    ''' Closes a Genk editor combo on Enter. The name Cmb_Edg210 gives set 2, grid 1 and kind 0 from
    ''' characters 8 to 10, and the set digit is used as is, without the minus one applied to grid
    ''' names. The handler only hides the combo and refocuses the grid; it does not copy the chosen
    ''' value into the cell itself.
    ''' </summary>
    Private Sub Cmb_Edg000_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb_Edg000.KeyPress, Cmb_Edg001.KeyPress, Cmb_Edg201.KeyPress, Cmb_Edg200.KeyPress, Cmb_Edg301.KeyPress, Cmb_Edg300.KeyPress, Cmb_Edg101.KeyPress, Cmb_Edg100.KeyPress, Cmb_Edg011.KeyPress, Cmb_Edg010.KeyPress, Cmb_Edg211.KeyPress, Cmb_Edg210.KeyPress, Cmb_Edg311.KeyPress, Cmb_Edg310.KeyPress, Cmb_Edg111.KeyPress, Cmb_Edg110.KeyPress
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        i = Val(Mid(sender.Name, 8, 1))
        j = Val(Mid(sender.Name, 9, 1))
        k = Val(Mid(sender.Name, 10, 1))

        If e.KeyChar = ChrW(13) Then
            Cmb_Edtg(i, j, k).Visible = False
            GridofGnkTK(i, j).Focus()
        End If
    End Sub

End Class
End Namespace

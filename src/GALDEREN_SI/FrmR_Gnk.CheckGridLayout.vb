' Lays out one of seven fixed check-result tables on a GARDENIA_GRID. Set_Grid_Genk picks the row
' count and row labels by an index and names the two columns by a side switch. It then applies a
' shared font, sizes the control to fit its columns and visible rows, and finally blanks every
' cell and makes it read-only. The grid must already have at least two columns, since the first
' two are addressed directly.
Namespace GALDEREN_SI
Partial Public Class FrmR_Gnk
    Inherits System.Windows.Forms.Form

    Private Sub FrmR_Gnk_Load(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Index selects the table from 0 to 6; any other value leaves the row count and labels as they
    ''' were. sw only chooses the column captions. If the grid has fewer than two columns,
    ''' Columns(1) throws.
    ''' </summary>
    Private Sub Set_Grid_Genk(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer, ByVal sw As Integer)
        Dim i As Integer

        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter                     '行ヘッダー 中央寄せ
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing                '列ヘッダー 行の高さをへんこうできないようにする
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter                     '行ヘッダー 中央寄せ
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter                  '列ヘッダー 中央寄せ

        Grid.Set_GridofRowCount_TxtAll(2)

        ' Each case resets RowCount before labelling, so a grid reused for another index grows or
        ' shrinks to that table's size. The labels go on the row header cells and the top-left
        ' corner cell.
        Select Case Index
            Case 0      '曲げの検討
                Grid.RowCount = 5
                Grid.TopLeftHeaderCell.Value = "曲げの検討"
                Grid.Rows(0).HeaderCell.Value = "設計用値 Md (kN・m)"
                Grid.Rows(1).HeaderCell.Value = "鉄筋量    As "
                Grid.Rows(2).HeaderCell.Value = "必要鉄筋量Asn"
                Grid.Rows(3).HeaderCell.Value = "曲げ耐力 Mu (kN・m)"
                Grid.Rows(4).HeaderCell.Value = "γi・Md/Mu"
            Case 1      'せん断の検討
                Grid.RowCount = 5
                Grid.TopLeftHeaderCell.Value = "せん断の検討"
                Grid.Rows(0).HeaderCell.Value = "設計用値 Vd (kN)"
                Grid.Rows(1).HeaderCell.Value = "Vcd (kN)"
                Grid.Rows(2).HeaderCell.Value = "Vsd (kN)"
                Grid.Rows(3).HeaderCell.Value = "Vyd (kN)"
                Grid.Rows(4).HeaderCell.Value = "γi・Vd/Vyd"
            Case 2      '曲げ圧縮の検討
                Grid.RowCount = 3
                Grid.TopLeftHeaderCell.Value = "曲げ圧縮の検討"
                Grid.Rows(0).HeaderCell.Value = "設計用値 Md (kN・m)"
                Grid.Rows(1).HeaderCell.Value = "0.4f'ck"
                Grid.Rows(2).HeaderCell.Value = "σ'c"
            Case 3      '曲げひび割れの検討
                Grid.RowCount = 4
                Grid.TopLeftHeaderCell.Value = "曲げひび割れの検討"
                Grid.Rows(0).HeaderCell.Value = "設計用値 Md (kN・m)"
                Grid.Rows(1).HeaderCell.Value = "増加応力度"
                Grid.Rows(2).HeaderCell.Value = "許容ひび割れ幅"
                Grid.Rows(3).HeaderCell.Value = "ひび割れ幅 W"
            Case 4      'せん断の検討
                Grid.RowCount = 4
                Grid.TopLeftHeaderCell.Value = "せん断の検討"
                Grid.Rows(0).HeaderCell.Value = "設計用値 Vd (kN)"
                Grid.Rows(1).HeaderCell.Value = "Vcd×0.7"
                Grid.Rows(2).HeaderCell.Value = "σwd"
                Grid.Rows(3).HeaderCell.Value = "σwdの制限値"
            Case 5      '曲げの検討
                Grid.RowCount = 4
                Grid.TopLeftHeaderCell.Value = "曲げの検討"
                Grid.Rows(0).HeaderCell.Value = "設計疲労強度 fsrd"
                Grid.Rows(1).HeaderCell.Value = "γi･σrd/(fsrd/γb)"
                Grid.Rows(2).HeaderCell.Value = "設計疲労強度 fcrd"
                Grid.Rows(3).HeaderCell.Value = "γi･σrd/(fcrd/γb)"
            Case 6      'せん断の検討
                Grid.RowCount = 7
                Grid.TopLeftHeaderCell.Value = "せん断の検討"
                Grid.Rows(0).HeaderCell.Value = "設計せん断力 Vpd"
                Grid.Rows(1).HeaderCell.Value = "設計せん断力 Vrd"
                Grid.Rows(2).HeaderCell.Value = "設計せん断力 Vcd"
                Grid.Rows(3).HeaderCell.Value = "設計せん断耐力 Vrcd"
                Grid.Rows(4).HeaderCell.Value = "γi･Vrd/(Vrcd/γb)"
                Grid.Rows(5).HeaderCell.Value = "設計疲労強度 f'srd"
                Grid.Rows(6).HeaderCell.Value = "γi･σwrd/(f'srd/γb)"
        End Select

        Grid.BorderStyle = BorderStyle.None                             '枠
        Grid.RowHeadersVisible = False                                  '行ヘッダー
        Grid.RowHeadersWidth = 170                                      '左端の見出し幅
        Grid.ColumnHeadersHeight = 23                                   '列見出し高さ

        Grid.Columns(0).Width = 80                                      '幅
        Grid.Columns(1).Width = 80                                      '幅
        ' sw of 0 or 2 gives the 海側/陸側 pair; every other value, including negatives, gives 上側/下側.
        If sw = 0 Or sw = 2 Then                                        '海側・陸側
            Grid.Columns(0).HeaderText = "海側"
            Grid.Columns(1).HeaderText = "陸側"
        Else
            Grid.Columns(0).HeaderText = "上側"
            Grid.Columns(1).HeaderText = "下側"
        End If


        '幅を計算
        Dim wwid As Single = 1
        ' Width starts at 1 and adds every column's width. With just the two 80-wide columns, the
        ' total is 1 + 80 + 80 = 161.
        For i = 0 To Grid.Columns.Count - 1
            ' moFnt is declared outside this method; it becomes the default cell font of every
            ' column.
            Grid.Columns.Item(i).DefaultCellStyle.Font = moFnt
            wwid += Grid.Columns(i).Width
        Next
        '高さを計算
        Dim whig As Single = Grid.ColumnHeadersHeight
        ' Each row is forced to 20 before it is summed, so the total uses the new height, and
        ' hidden rows are skipped. For index 0, five visible rows give 23 + 5 × 20 = 123.
        For i = 0 To Grid.Rows.Count - 1
            Grid.Rows(i).Height = 20
            If Grid.Rows(i).Visible Then whig += Grid.Rows(i).Height
        Next

        ' CInt rounds the Single totals; both are whole numbers here, so the control fits its
        ' contents exactly.
        Grid.Width = CInt(wwid)                         '幅
        Grid.Height = CInt(whig)                        '高さ

        ' Runs after sizing and labelling, so every cell in whichever table was chosen ends up
        ' blank, centred and not editable by the user.
        For i = 0 To Grid.Rows.Count - 1
            For j As Integer = 0 To Grid.Columns.Count - 1          '中央寄せ
                Grid.Rows(i).Cells(j).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                Grid.Rows(i).Cells(j).Value = ""
                Grid.Rows(i).Cells(j).ReadOnly = True
            Next
        Next i

    End Sub

End Class
End Namespace

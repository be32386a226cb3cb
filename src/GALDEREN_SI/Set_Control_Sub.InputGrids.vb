Namespace GALDEREN_SI
Partial Module Set_Control_Sub
    '--------------------------------------------------
    ' 入力グリッドの初期設定
    ' The grids keep the size and place the designer gave them; the row header width, column
    ' widths, header height and row height below are the ones those boxes were drawn for (for
    ' example GridofGPow000 is 50 + 4 × 80 + 17 (scroll bar) + 2 = 389 wide and 56 + 10 × 18 + 2 =
    ' 238 high). Cell values are left empty; the *_Data routines of each form fill them.
    '--------------------------------------------------

    ''' <summary>
    ''' The frame every numeric input grid here shares: nCol text columns, nRow rows 18 high, row
    ''' and column headers centred, the column header height fixed at HeadH.
    ''' </summary>
    Private Sub Set_Grid_Frame(ByVal Grid As AEC_GRID, ByVal nCol As Integer, ByVal nRow As Integer, ByVal HeadW As Integer, ByVal HeadH As Integer)
        Dim r As Integer

        With Grid
            .Set_GridofRowCount_TxtAll(nCol)

            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .RowCount = nRow
            .RowHeadersWidth = HeadW
            .ColumnHeadersHeight = HeadH
            For r = 0 To .RowCount - 1
                .Rows(r).Height = 18
            Next r
        End With
    End Sub

    ''' <summary>
    ''' 荷重（等変分布荷重・集中荷重）入力グリッドをセットする。
    ''' Index 0 is the distributed-load table read as Xi, Qi, Xj, Qj (Set_Grid_GPow_Data /
    ''' Get_Grid_GPow_Data, Draw_Kju_Data), Index 1 the concentrated-load table ys, Pk, Mk. sw 0 is a
    ''' horizontal load along the depth, whose two ends are 下限/上限; sw 1 a vertical load across
    ''' the width, with ends 左側/右側 (the names the check list and Draw_Kju_Data use). 50 rows: one
    ''' GairyokuData holds 51 entries and the readers take every filled row.
    ''' </summary>
    ''' <param name="Grid">荷重グリッド</param>
    ''' <param name="Index">0:等変分布荷重 1:集中荷重</param>
    ''' <param name="sw">0:水平方向 1:鉛直方向</param>
    ''' <param name="Lbl">ヘルプメッセージを表示するステータスラベル</param>
    Public Sub Set_Grid_GPow(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal sw As Integer, ByVal Lbl As ToolStripStatusLabel)
        Dim c As Integer
        Dim Mj(1) As String

        If sw = 0 Then
            Mj(0) = "下限作用"
            Mj(1) = "上限作用"
        Else
            Mj(0) = "左側作用"
            Mj(1) = "右側作用"
        End If

        Set_Grid_Frame(Grid, If(Index = 0, 4, 3), 50, 50, 56)
        With Grid
            Select Case Index
                Case 0 '等変分布荷重
                    .Columns(0).HeaderText = Mj(0) & vbCr & "位置" & vbCr & "(m)"
                    .Columns(1).HeaderText = Mj(0) & vbCr & "荷重" & vbCr & "(kN/m²)"
                    .Columns(2).HeaderText = Mj(1) & vbCr & "位置" & vbCr & "(m)"
                    .Columns(3).HeaderText = Mj(1) & vbCr & "荷重" & vbCr & "(kN/m²)"
                    .AEC_GridName = "等変分布荷重"
                Case 1 '集中荷重
                    .Columns(0).HeaderText = "作用" & vbCr & "位置" & vbCr & "(m)"
                    .Columns(1).HeaderText = "作用" & vbCr & "荷重" & vbCr & "(kN)"
                    .Columns(2).HeaderText = "作用" & vbCr & "モーメント" & vbCr & "(kN・m)"
                    .AEC_GridName = "集中荷重"
            End Select

            ' Every column holds a number written as "##0.000", as the data routines do.
            For c = 0 To .Columns.Count - 1
                .Columns(c).Width = 80
                .Columns(c).DefaultCellStyle.Font = moFnt
                .Set_KetaMoji(c, "##0.000", True)
            Next c

            .AEC_HelpMsgCtl = Lbl
            .AEC_HelpMsgFlag = True
        End With

    End Sub

    ''' <summary>
    ''' 杭頭（作用力）入力グリッドをセットする。
    ''' Two rows per pile, "n +" and "n -" (Set_Grid_KuiTo_Data, Set_Grid_HrgKT_Data): column 0 the
    ''' moment M, column 1 the force, H for sw 0 (KuT Mh, Hk) and V for sw 1 (KuT Mv, Vk), with the
    ''' check list's headings. 60 rows for the 30 piles a direction may have.
    ''' </summary>
    ''' <param name="Grid">作用力グリッド</param>
    ''' <param name="sw">0:水平方向 1:鉛直方向</param>
    ''' <param name="Lbl">ヘルプメッセージを表示するステータスラベル</param>
    Public Sub Set_Grid_KuiTo(ByVal Grid As AEC_GRID, ByVal sw As Integer, ByVal Lbl As ToolStripStatusLabel)
        Dim c As Integer

        Set_Grid_Frame(Grid, 2, 60, 73, 42)
        With Grid

            .Columns(0).HeaderText = "M" & vbCr & "(kN・m)"
            If sw = 0 Then
                .Columns(1).HeaderText = "H" & vbCr & "(kN)"
            Else
                .Columns(1).HeaderText = "V" & vbCr & "(kN)"
            End If

            For c = 0 To .Columns.Count - 1
                .Columns(c).Width = 90
                .Columns(c).DefaultCellStyle.Font = moFnt
                .Set_KetaMoji(c, "###0.000", True)
            Next c

            .AEC_GridName = "作用力"
            .AEC_HelpMsgCtl = Lbl
            .AEC_HelpMsgFlag = True
        End With

    End Sub

    ''' <summary>
    ''' 疲労－波条件（波高・発生回数）グリッドをセットする。
    ''' Column 0 the wave height GHR.hd, column 1 its number of occurrences GHR.ni (Set_Grid_Hr_Data,
    ''' Get_Grid_Hr_Data). 20 rows: the selected row is the index into GHR.GPos_Y / GPos_T, which
    ''' hold 20 entries.
    ''' </summary>
    ''' <param name="Grid">波条件グリッド</param>
    Public Sub Set_Grid_Hr(ByVal Grid As AEC_GRID)
        Dim c As Integer

        Set_Grid_Frame(Grid, 2, 20, 50, 42)
        With Grid

            .Columns(0).HeaderText = "波高" & vbCr & "H (m)"
            .Columns(0).Width = 70
            .Set_KetaMoji(0, "#0.000", True)
            .Columns(1).HeaderText = "発生回数" & vbCr & "(回)"
            .Columns(1).Width = 80
            .Set_KetaMoji(1, "###########0", True)

            For c = 0 To .Columns.Count - 1
                .Columns(c).DefaultCellStyle.Font = moFnt
            Next c

            .AEC_GridName = "波条件"
        End With

    End Sub

    ''' <summary>
    ''' 疲労－波の山・波の谷の等変分布荷重グリッドをセットする。
    ''' Index 0 is the crest (GHR.GPos_Y), 1 the trough (GHR.GPos_T) of the selected wave; both are
    ''' horizontal loads along the depth read as Xi, Qi, Xj, Qj (Set_Grid_HrGPow_Data), so the
    ''' columns are those of Set_Grid_GPow for sw 0, Index 0. The corner cell names the wave side,
    ''' as the check list heads the two tables ◇ 波の山 / ◇ 波の谷.
    ''' </summary>
    ''' <param name="Grid">荷重グリッド</param>
    ''' <param name="Index">0:波の山 1:波の谷</param>
    Public Sub Set_Grid_HrGPow(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        Dim c As Integer

        Set_Grid_Frame(Grid, 4, 50, 50, 56)
        With Grid

            Select Case Index
                Case 0
                    .TopLeftHeaderCell.Value = "波の山"
                Case 1
                    .TopLeftHeaderCell.Value = "波の谷"
            End Select
            .Columns(0).HeaderText = "下限作用" & vbCr & "位置" & vbCr & "(m)"
            .Columns(1).HeaderText = "下限作用" & vbCr & "荷重" & vbCr & "(kN/m²)"
            .Columns(2).HeaderText = "上限作用" & vbCr & "位置" & vbCr & "(m)"
            .Columns(3).HeaderText = "上限作用" & vbCr & "荷重" & vbCr & "(kN/m²)"

            For c = 0 To .Columns.Count - 1
                .Columns(c).Width = 65
                .Columns(c).DefaultCellStyle.Font = moFnt
                .Set_KetaMoji(c, "##0.000", True)
            Next c

            .AEC_GridName = "等変分布荷重"
        End With

    End Sub

    ''' <summary>
    ''' 帳票印刷－荷重名称グリッドをセットする。
    ''' One text column holding Clj.KT_Name(i, 0 To 7) (FrmM_CalJkn): rows 0 to 3 name the other
    ''' external forces No.01 to 04, rows 4 to 7 the action forces No.01 to 04, as the check list
    ''' prints them. The direction is the label above the grid, so the column header is hidden.
    ''' </summary>
    ''' <param name="Grid">荷重名称グリッド</param>
    Public Sub Set_Grid_GPNm(ByVal Grid As AEC_GRID)
        Dim r As Integer

        With Grid
            .Set_GridofRowCount_TxtAll(1)

            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .ColumnHeadersVisible = False

            .RowCount = 8
            .RowHeadersWidth = 150
            .Columns(0).Width = 184
            .Columns(0).DefaultCellStyle.Font = moFnt

            For r = 0 To 3
                .Rows(r).HeaderCell.Value = "その他外力No." & Format(r + 1, "00")
                .Rows(r + 4).HeaderCell.Value = "作用力No." & Format(r + 1, "00")
            Next r
            For r = 0 To .RowCount - 1
                .Rows(r).Height = 20
            Next r
        End With

    End Sub

    ''' <summary>
    ''' 上部工諸元（詳細設定）グリッドをセットする。
    ''' Two columns, the two sides of the bar set (海側/陸側 or 上側/下側, labels above the grid), and
    ''' five rows beside the labels 主筋, 副筋, 有効かぶり(mm), 配筋間隔(mm), 配筋本数(本): TKKN, TKFN,
    ''' JBkb, Pich, TKHn of Set_Grid_Bz_Edt_Data. The labels are the headers, so neither header is
    ''' shown and a drop-down laid on a cell sits at Grid.Left/Top plus the column widths and row
    ''' heights before it (GridofBz_Edt00_CellDoubleClick). 1 + 2 × 54 = 109 wide and 1 + 5 × 21 =
    ''' 106 high, the rows level with the 21-pixel labels.
    ''' </summary>
    ''' <param name="Grid">諸元グリッド</param>
    Public Sub Set_Grid_Bz_Edt(ByVal Grid As AEC_GRID)
        Dim r As Integer
        Dim c As Integer

        With Grid
            .Set_GridofRowCount_TxtAll(2)

            .ColumnHeadersVisible = False
            .RowHeadersVisible = False
            .BorderStyle = BorderStyle.None

            .RowCount = 5
            ' Rows 0 and 1 get bar sizes from the drop-downs; the numbers of rows 2 to 4 are
            ' written as "##0".
            For c = 0 To .Columns.Count - 1
                .Columns(c).Width = 54
                .Columns(c).DefaultCellStyle.Font = moFnt
                .Set_KetaMoji(c, "##0", True)
            Next c
            For r = 0 To .RowCount - 1
                .Rows(r).Height = 21
            Next r
        End With

    End Sub

End Module
End Namespace

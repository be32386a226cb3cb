' Builds and synchronises the main form's AEC_GRID tables: a support-condition grid whose visible
' rows follow the steel-member count typed into Txt_gm0013, and a check-box list of load items
' whose ticks are preset by a structure-type index. Support data moves between the grid and the
' GALDERENData.khn.JKN arrays. Set_Grid_Stn_Data copies the model into the grid and
' Get_Grid_Stn_Data copies it back, using codes 0, 1 and 2 for the pin, fixed and spring labels.
' Set_Grid_Stn must create the 30 rows before Set_Grid_Stn_Size shows or hides them, and the count
' validator resizes the JKN(1) arrays before calling it. Set_Tab_Enabled_Combi counts ticked load
' items to decide whether a panel and tab page are usable.
Option Strict Off
Option Explicit On

Imports GALDEREN_SI.Include
Namespace GALDEREN_SI
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "変数領域 --------------------------------------------------"
#End Region
#Region "杭形状"

    ''' <summary>
    ''' Normalises the member count to a whole number from 0 to 30 before anything is resized.
    ''' Non-numeric text becomes 1, negatives show a message and become 1, and values above 30 show
    ''' a message and become 30. The pile grid, the JKN(1) arrays and the support grid are then
    ''' brought to that count.
    ''' </summary>
    Private Sub Txt_gm0013_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Txt_gm0013.Validating

        Dim r As Integer
        Dim n As Single
        Dim dArray() As String

        If Not IsNumeric(Txt_gm0013.Text) Then
            Txt_gm0013.Text = "1"
            n = 1
        Else
            ' Val reads the leading numeric part of the text. Math.Round with 0 digits rounds
            ' halves to even, so "2.5" gives 2, "3.5" gives 4 and "12.6" gives 13. Zero passes
            ' both checks and is kept.
            n = Math.Round(Val(Txt_gm0013.Text), 0)
            If n < 0 Then
                AS_MSG("適切な値を入力して下さい", , "入力エラー")
                Txt_gm0013.Text = "1" : n = 1
            End If
            ' The clamp value 30 equals the RowCount that Set_Grid_Stn gives the support grid, so
            ' Set_Grid_Stn_Size never indexes past its rows.
            If n > 30 Then
                AS_MSG("鋼材本数は30本以上は入力できません", , "入力エラー")
                Txt_gm0013.Text = "30" : n = 30
            End If
        End If

        ' ───────────────────────────────────────
        If n <> GridofPile00.RowCount Then
            ' Column 0 of every current row is saved before Set_Grid_Pile_Size runs and is written
            ' back afterwards, so entries survive the resize.
            ReDim dArray(GridofPile00.RowCount - 1)
            For r = 0 To GridofPile00.RowCount - 1
                dArray(r) = CStr(GridofPile00.Rows(r).Cells(0).Value)
            Next r
            Set_Grid_Pile_Size(GridofPile00, CInt(n))
            For r = 0 To dArray.Length - 1
                ' When the grid shrinks, only the rows that still exist are restored; for example,
                ' going from 10 rows to 6 restores the first 6 saved values and drops the rest.
                If r >= GridofPile00.RowCount Then Exit For
                GridofPile00.Rows(r).Cells(0).Value = dArray(r)
            Next r
        End If

        ' 支点条件寸法変更 ───────────────────────────────────────
        r = 1
        ' ReDim Preserve keeps existing support codes and spring values and gives each array upper
        ' bound n, which is n+1 elements. This covers the indexes 0 to n-1 that Set_Grid_Stn_Data
        ' and Get_Grid_Stn_Data use. Only entry 1 of JKN is resized here.
        ReDim Preserve GALDERENData.khn.JKN(r).sw_JKN(CInt(n))
        ReDim Preserve GALDERENData.khn.JKN(r).Kv_JKN(CInt(n))
        ' Set_Grid_Stn_Size resets every visible support row to pin, so earlier choices shown in
        ' Gridof_Stn(0) are replaced whenever this validator runs.
        Set_Grid_Stn_Size(Gridof_Stn(0), CInt(n))

    End Sub
    ''' <summary>
    ''' 支点条件のグリッドをセットする
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <remarks></remarks>
    Private Sub Set_Grid_Stn(ByVal Grid As AEC_GRID)
        Dim r As Integer
        With Grid
            ' Column 0 becomes a combo box offering the pipe-separated labels, with index 0 as the
            ' default. These exact strings are what Set_Grid_Stn_Data writes and Get_Grid_Stn_Data
            ' compares, so all three must change together.
            .Set_GridofRowCount_TxtAll(2)
            .Set_GridofCol_ComboBox(0, "ピン|固定|ばね", 0)

            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing

            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .BorderStyle = BorderStyle.None
            ' The grid always holds 30 rows, the same limit the count validator enforces.
            ' Set_Grid_Stn_Size only hides or shows these rows and never adds or removes any.
            .RowCount = 30
            .RowHeadersWidth = 60
            .ColumnHeadersHeight = 24

            .TopLeftHeaderCell.Value = "鋼材列"
            .Columns(0).Width = 75
            .Columns(0).HeaderCell.Value = "支点条件"
            .Columns(0).DefaultCellStyle.Font = moFnt

            ' The two column widths and the row header width set here feed the width that
            ' Set_Grid_Stn_Size computes. With these values the base width is 60 + 75 + 95 = 230.
            .Columns(1).Width = 95

            .Columns(1).HeaderCell.Value = "ばね値(kN/m)"
            .Columns(1).DefaultCellStyle.Font = moFnt

            For r = 0 To .RowCount - 1
                .Rows(r).Height = 21
                .Rows(r).HeaderCell.Value = CStr(r + 1)
            Next r
            ' Column 1 gets the same exponent pattern that Set_Grid_Stn_Data uses when it formats
            ' spring values.
            .Set_KetaMoji(1, "0.000E+00", True)  'ＫＶ"0.000E+00"
            .Set_CellTVal(1, 0, "ピン")
            .Set_CellTVal(1, 0, "固定")
            .Set_CellColorSelected(Color.Black, Color.White)
        End With

    End Sub
    ''' <summary>
    ''' グリッドの行数に合わせて列幅・行高さを変更する
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <param name="n"></param>
    ''' <remarks></remarks>
    Private Sub Set_Grid_Stn_Size(ByVal Grid As AEC_GRID, ByVal n As Integer)
        ' Shows the first n of the grid's rows and hides the rest, then sizes the control. n must
        ' not exceed the grid's RowCount, or Rows(iCnt) goes out of range. With the sizes from
        ' Set_Grid_Stn the width is 230, or 247 when n > 12. The height is 24 + 21 × 12 = 276 for
        ' any n, so the grid shows 12 rows and scrolls for more.
        Dim iCnt As Integer
        Dim FrmHeight As Single
        Dim FrmWidth As Single
        ' A negative n leaves the grid untouched. With n = 0 every row is hidden, and the n > 0
        ' block is skipped, but the width and height are still set.
        If n < 0 Then Exit Sub ' ０行は許容（使用しない場合）
        FrmHeight = Grid.ColumnHeadersHeight + 0
        FrmWidth = Grid.RowHeadersWidth + Grid.Columns(0).Width + Grid.Columns(1).Width
        '''---------------------------------------- 鋼材数−１
        For iCnt = 0 To n - 1
            Grid.Rows(iCnt).Visible = True
        Next iCnt
        '''---------------------------------------- 鋼材数−１
        For iCnt = n To Grid.RowCount - 1
            Grid.Rows(iCnt).Visible = False
        Next iCnt
        '''---------------------------------------- 鋼材数−１
        If n > 0 Then
            ' Every row, hidden ones included, gets height 21 and a 1-based header number. This
            ' keeps the numbering consistent when rows become visible later.
            For iCnt = 0 To Grid.RowCount - 1
                Grid.Rows(iCnt).Height = 21
                Grid.Rows(iCnt).HeaderCell.Value = CStr(iCnt + 1)
            Next iCnt
            Grid.Set_KetaMoji(1, "0.000E+00", True)  'ＫＶ"0.000E+00"
            Grid.Set_CellTVal(1, 0, "ピン")
            Grid.Set_CellTVal(1, 0, "固定")
            Grid.Set_CellColorSelected(Color.Black, Color.White)
            ' Beyond 12 visible rows the fixed 12-row height overflows, so 17 pixels are added to
            ' the width for the vertical scroll bar.
            If n > 12 Then
                FrmWidth = FrmWidth + 17           '縦スクロールバー
            End If
            ' Every visible row is reset to pin. To show stored conditions, Set_Grid_Stn_Data has
            ' to run after this method.
            For iCnt = 0 To n - 1
                'ピン固定
                Grid.Rows(iCnt).Cells(0).Value = "ピン"
            Next iCnt
        End If
        ' The height depends only on the header height and 12 rows of 21 pixels, not on n.
        FrmHeight = FrmHeight + (21 * 12)

        Grid.Width = CInt(FrmWidth)
        Grid.Height = CInt(FrmHeight)
        Grid.AEC_RowCount = n
    End Sub
    ''' <summary>
    ''' Writes the first n entries of JKN(Index) into the grid. Code 0 becomes pin, 1 becomes fixed,
    ''' and any other value becomes spring with its stiffness formatted into column 1. For example,
    ''' 12500 is shown as "1.250e+04". For pin and fixed rows, column 1 is left as it was. sw_JKN
    ''' and Kv_JKN need at least n elements.
    ''' </summary>
    Private Sub Set_Grid_Stn_Data(ByVal Grid As AEC_GRID,
                                  ByVal Index As Integer, ByVal n As Integer)
        Dim r As Integer
        For r = 0 To n - 1
            If GALDERENData.khn.JKN(Index).sw_JKN(r) = 0 Then
                Grid.Rows(r).Cells(0).Value = "ピン"
            ElseIf GALDERENData.khn.JKN(Index).sw_JKN(r) = 1 Then
                Grid.Rows(r).Cells(0).Value = "固定"
            Else
                Grid.Rows(r).Cells(0).Value = "ばね"
                Grid.Rows(r).Cells(1).Value = Format(GALDERENData.khn.JKN(Index).Kv_JKN(r), "0.000e+00")
            End If
        Next r

        ' Set_GridofCellEditData is called once, after all rows have been written.
        Grid.Set_GridofCellEditData()

    End Sub
    ''' <summary>
    ''' Reverses Set_Grid_Stn_Data for the first n rows. Any text other than the pin or fixed
    ''' labels, including an empty cell, is stored as spring code 2. Stiffness is read with Val, so
    ''' "1.250e+04" gives 12500 and non-numeric text gives 0. Pin and fixed rows leave Kv_JKN
    ''' unchanged.
    ''' </summary>
    Private Sub Get_Grid_Stn_Data(ByVal Grid As AEC_GRID,
                                   ByVal Index As Integer, ByVal n As Integer)
        Dim r As Integer
        For r = 0 To n - 1
            ' Cells(...).Value is an Object. With Option Strict Off this is a late-bound string
            ' comparison, and a Nothing cell compares as an empty string, so it falls through to
            ' the spring branch.
            If Grid.Rows(r).Cells(0).Value = "ピン" Then
                GALDERENData.khn.JKN(Index).sw_JKN(r) = 0
            ElseIf Grid.Rows(r).Cells(0).Value = "固定" Then
                GALDERENData.khn.JKN(Index).sw_JKN(r) = 1
            Else
                GALDERENData.khn.JKN(Index).sw_JKN(r) = 2
                GALDERENData.khn.JKN(Index).Kv_JKN(r) = Val(Grid.Rows(r).Cells(1).Value)
            End If
        Next r
    End Sub

#End Region

#Region "外力一覧表の設定処理 ----------------------------------------"
    ''' <summary>
    '''  外力一覧表のセット
    ''' </summary>
    ''' <param name="Grid"></param>
    ''' <remarks></remarks>
    Private Sub Set_Grid_CmbLst(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal sw As Integer)
        ' Builds the load-item check list. Index 0 gives 10 rows, and any other value gives 7 rows
        ' with a different set of labels. The columns come from Set_GridofRowCount_ChkAll(1). The
        ' width is 122 plus 30 per column and the height is 3 plus 18 per row; with one column
        ' that is 152 × 183 for Index 0 and 152 × 129 otherwise.
        Dim r As Integer
        Dim FrmHeight As Single
        Dim FrmWidth As Single
        With Grid
            .Set_GridofRowCount_ChkAll(1)

            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' Set_Grid_CmbLst_Value addresses these rows by position, and many of its branches
            ' write Rows(7) to Rows(9). Those branches need the 10-row layout built when Index is
            ' 0, so the label order here must stay aligned with that method.
            If Index = 0 Then
                .RowCount = 10
                .Rows(0).HeaderCell.Value = "波力"
                .Rows(1).HeaderCell.Value = "動水圧"
                .Rows(2).HeaderCell.Value = "タイ材反力"
                .Rows(3).HeaderCell.Value = "地震力"
                .Rows(4).HeaderCell.Value = "土圧"
                .Rows(5).HeaderCell.Value = "受働土圧"
                .Rows(6).HeaderCell.Value = "接岸力"
                .Rows(7).HeaderCell.Value = "牽引力"
                .Rows(8).HeaderCell.Value = "その他外力"
                .Rows(9).HeaderCell.Value = "作用力"
            Else
                .RowCount = 7
                .Rows(0).HeaderCell.Value = "自重"
                .Rows(1).HeaderCell.Value = "浮力"
                .Rows(2).HeaderCell.Value = "揚圧力"
                .Rows(3).HeaderCell.Value = "上載荷重"
                .Rows(4).HeaderCell.Value = "土圧"
                .Rows(5).HeaderCell.Value = "その他外力"
                .Rows(6).HeaderCell.Value = "作用力"
            End If
            .ColumnHeadersHeight = 20
            ' Column headers are hidden, so the height is built only from the 3-pixel base plus
            ' the row heights.
            .ColumnHeadersVisible = False
            .RowHeadersWidth = 120
            FrmHeight = 3
            FrmWidth = Grid.RowHeadersWidth + 2
            '---------------------------------------- 鋼材数
            For r = 0 To .Columns.Count - 1
                .Columns(r).Width = 30
                .Columns(r).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Set_GridCol_Chk_FlatStyle(r, 2)
                FrmWidth = FrmWidth + .Columns(r).Width

            Next r
            '---------------------------------------- 鋼材数
            For r = 0 To .Rows.Count - 1
                .Rows(r).Height = 18
                FrmHeight = FrmHeight + .Rows(r).Height
            Next r
            .Width = CInt(FrmWidth)
            .Height = CInt(FrmHeight)
            .CurrentCell = .Item(0, 0)
            .CurrentCell.Selected = False 'チェックボックスを反転させるための
            ' The whole current row is deselected as well as the cell, so no row starts out
            ' highlighted.
            .CurrentRow.Selected = False

        End With
    End Sub
    ''' <summary>
    ''' 作用力・外力一覧表の中身をセットする
    ''' </summary>
    ''' <param name="AEC">作用力・外力一覧表</param>
    ''' <param name="sw"></param>
    ''' <remarks></remarks>
    Private Sub Set_Grid_CmbLst_Value(ByVal AEC As AEC_GRID, ByVal sw As Integer, ByVal p As Integer, ByVal Index As Integer)
        ' Presets the tick column of the load list by structure type (Index), and enables or
        ' disables the four option check boxes for that type. An Index outside 0 to 7 changes
        ' neither the ticks nor the check boxes. Set_Chk_gm00_HT_HH still runs afterwards in every
        ' case.
        Dim r As Integer
        'sw:0.編集処理 
        'sw:1.クリア 
        'p:0.ケースコンボの選択
        'p:1.タブコントロールの選択
        Select Case Index
            Case 0 '鋼材データ
                '---------------------------- 全選択
                For r = 0 To AEC.RowCount - 1
                    ' Case 0 ticks every row regardless of sw and p, and it is the only case here
                    ' that enables the pages of Tab_gm(3). No case in this method disables those
                    ' pages.
                    AEC.Rows(r).Cells(0).Value = True
                Next r
                For r = 0 To Tab_gm(3).TabPages.Count - 1 '作用力・外力条件
                    Tab_gm(3).TabPages(r).Enabled = True
                Next r

                Chk_gm0000.Enabled = True '自動荷重算定
                Chk_gm0001.Enabled = True '変動水位計算
                Chk_gm0002.Enabled = True '地震時のみ考慮
                Chk_gm0003.Enabled = True '偏土圧考慮
            Case 1 '荷重値の作成〔鋼管杭〕
                If p = 0 Then ' ----------------------
                    If sw = 0 Then
                        '------------------------------ 編集処理
                        AEC.Rows(0).Cells(0).Value = False '   0.波力　false  
                        AEC.Rows(1).Cells(0).Value = False '   1.動水圧　false  
                        AEC.Rows(2).Cells(0).Value = False '   2.タイ材反力　false  
                        AEC.Rows(3).Cells(0).Value = True '   3.地震力　true  
                        AEC.Rows(4).Cells(0).Value = True '   4.土圧　true  
                        AEC.Rows(5).Cells(0).Value = True '   5.受働土圧　true  
                        AEC.Rows(6).Cells(0).Value = True '   6.接岸力　true  
                        AEC.Rows(7).Cells(0).Value = True '   7.牽引力　true  
                        AEC.Rows(8).Cells(0).Value = True '   8.その他外力　true  
                        AEC.Rows(9).Cells(0).Value = True '   9.作用力　true  
                    Else
                        '------------------------------ クリア処理
                        For r = 0 To AEC.RowCount - 1
                            AEC.Rows(r).Cells(0).Value = False
                        Next r
                    End If
                Else ' ----------------------
                    ' For Case 1, a call from the tab control clears every tick whatever sw is.
                    For r = 0 To AEC.RowCount - 1
                        AEC.Rows(r).Cells(0).Value = False
                    Next r
                End If
                '------------------------------
                Chk_gm0000.Enabled = True 'グリッド条件   '自動荷重算定
                Chk_gm0001.Enabled = False 'グリッド条件   '変動水位計算
                Chk_gm0002.Enabled = False 'グリッド条件   '地震時のみ考慮
                Chk_gm0003.Enabled = False 'グリッド条件   '偏土圧考慮
            Case 2 '荷重値の作成〔ダイヤフラム〕
                If p = 0 Then ' ----------------------
                    If sw = 0 Then
                        '------------------------------ 編集処理
                        AEC.Rows(0).Cells(0).Value = False  'false  
                        AEC.Rows(1).Cells(0).Value = False  'false 
                        AEC.Rows(2).Cells(0).Value = True  'true  
                        AEC.Rows(3).Cells(0).Value = True  'true  
                        AEC.Rows(4).Cells(0).Value = True  'true  
                        AEC.Rows(5).Cells(0).Value = True  'true  
                        AEC.Rows(6).Cells(0).Value = False 'false  
                        AEC.Rows(7).Cells(0).Value = False 'false  
                        AEC.Rows(8).Cells(0).Value = True  'true  
                        AEC.Rows(9).Cells(0).Value = True  'true  
                    Else
                        '------------------------------ クリア処理
                        For r = 0 To AEC.RowCount - 1
                            AEC.Rows(r).Cells(0).Value = False
                        Next r
                    End If
                Else ' ----------------------
                    For r = 0 To AEC.RowCount - 1
                        AEC.Rows(r).Cells(0).Value = False
                    Next r
                End If
                '------------------------------
                Chk_gm0000.Enabled = True 'グリッド条件   '自動荷重算定
                Chk_gm0001.Enabled = False 'グリッド条件   '変動水位計算
                Chk_gm0002.Enabled = False 'グリッド条件   '地震時のみ考慮
                Chk_gm0003.Enabled = False 'グリッド条件   '偏土圧考慮
            Case 3 '荷重値の作成〔鋼板セルラー〕
                If p = 0 Then ' ----------------------
                    If sw = 0 Then
                        '------------------------------ 編集処理
                        AEC.Rows(0).Cells(0).Value = False  'false  
                        AEC.Rows(1).Cells(0).Value = False  'false 
                        AEC.Rows(2).Cells(0).Value = True  'true  
                        AEC.Rows(3).Cells(0).Value = True  'true  
                        AEC.Rows(4).Cells(0).Value = True  'true  
                        AEC.Rows(5).Cells(0).Value = True  'true  
                        AEC.Rows(6).Cells(0).Value = False 'false  
                        AEC.Rows(7).Cells(0).Value = False 'false  
                        AEC.Rows(8).Cells(0).Value = True  'true  
                        AEC.Rows(9).Cells(0).Value = True  'true  
                    Else
                        '------------------------------ クリア処理
                        For r = 0 To AEC.RowCount - 1
                            AEC.Rows(r).Cells(0).Value = False
                        Next r
                    End If
                Else ' ----------------------
                    ' In Case 3 the tab-control path with sw = 0 repeats the combo-box preset
                    ' exactly.
                    If sw = 0 Then
                        '------------------------------ 編集処理
                        AEC.Rows(0).Cells(0).Value = False  'false  
                        AEC.Rows(1).Cells(0).Value = False  'false 
                        AEC.Rows(2).Cells(0).Value = True  'true  
                        AEC.Rows(3).Cells(0).Value = True  'true  
                        AEC.Rows(4).Cells(0).Value = True  'true  
                        AEC.Rows(5).Cells(0).Value = True  'true  
                        AEC.Rows(6).Cells(0).Value = False 'false  
                        AEC.Rows(7).Cells(0).Value = False 'false  
                        AEC.Rows(8).Cells(0).Value = True  'true  
                        AEC.Rows(9).Cells(0).Value = True  'true  
                    Else
                        '------------------------------ クリア処理
                        AEC.Rows(0).Cells(0).Value = True  'true  
                        AEC.Rows(1).Cells(0).Value = True  'true  
                        AEC.Rows(2).Cells(0).Value = False 'false  
                        AEC.Rows(3).Cells(0).Value = True  'true  
                        AEC.Rows(4).Cells(0).Value = True  'true  
                        AEC.Rows(5).Cells(0).Value = True  'true  
                        AEC.Rows(6).Cells(0).Value = True  'true  
                    End If

                End If
                '------------------------------
                Chk_gm0000.Enabled = True 'グリッド条件   '自動荷重算定
                Chk_gm0001.Enabled = False 'グリッド条件   '変動水位計算
                Chk_gm0002.Enabled = True 'グリッド条件   '地震時のみ考慮
                Chk_gm0003.Enabled = True 'グリッド条件   '偏土圧考慮
            Case 4 '荷重値の作成〔矢板井筒〕
                ' In Case 4 the combo-box and tab-control branches assign identical values for
                ' both sw settings.
                If p = 0 Then ' ----------------------
                    If sw = 0 Then
                        '------------------------------ 編集処理
                        AEC.Rows(0).Cells(0).Value = True  'true           '0.波力
                        AEC.Rows(1).Cells(0).Value = False 'false          '1.動水圧
                        AEC.Rows(2).Cells(0).Value = False 'false          '2.タイ材反力
                        AEC.Rows(3).Cells(0).Value = True  'true           '3.地震力
                        AEC.Rows(4).Cells(0).Value = True  'true           '4.土圧
                        AEC.Rows(5).Cells(0).Value = True  'true           '5.受働土圧
                        AEC.Rows(6).Cells(0).Value = True  'true           '6.接岸力
                        AEC.Rows(7).Cells(0).Value = True  'true           '7.牽引力　true  
                        AEC.Rows(8).Cells(0).Value = True  'true           '8.その他外力
                        AEC.Rows(9).Cells(0).Value = True  'true           '9.作用力

                    Else
                        '------------------------------ クリア処理
                        AEC.Rows(0).Cells(0).Value = True  'true           '0.波力
                        AEC.Rows(1).Cells(0).Value = True  'true           '1.動水圧
                        AEC.Rows(2).Cells(0).Value = False 'false          '2.タイ材反力
                        AEC.Rows(3).Cells(0).Value = True  'true           '3.地震力
                        AEC.Rows(4).Cells(0).Value = True  'true           '4.土圧
                        AEC.Rows(5).Cells(0).Value = True  'true           '5.受働土圧
                        AEC.Rows(6).Cells(0).Value = True  'true           '6.接岸力

                    End If
                Else ' ----------------------
                    If sw = 0 Then
                        AEC.Rows(0).Cells(0).Value = True  'true           '0.波力
                        AEC.Rows(1).Cells(0).Value = False 'false          '1.動水圧
                        AEC.Rows(2).Cells(0).Value = False 'false          '2.タイ材反力
                        AEC.Rows(3).Cells(0).Value = True  'true           '3.地震力
                        AEC.Rows(4).Cells(0).Value = True  'true           '4.土圧
                        AEC.Rows(5).Cells(0).Value = True  'true           '5.受働土圧
                        AEC.Rows(6).Cells(0).Value = True  'true           '6.接岸力
                        AEC.Rows(7).Cells(0).Value = True  'true           '7.牽引力　true  
                        AEC.Rows(8).Cells(0).Value = True  'true           '8.その他外力
                        AEC.Rows(9).Cells(0).Value = True  'true           '9.作用力
                    Else
                        '------------------------------ クリア処理
                        AEC.Rows(0).Cells(0).Value = True  'true           '0.波力
                        AEC.Rows(1).Cells(0).Value = True  'true           '1.動水圧
                        AEC.Rows(2).Cells(0).Value = False 'false          '2.タイ材反力
                        AEC.Rows(3).Cells(0).Value = True  'true           '3.地震力
                        AEC.Rows(4).Cells(0).Value = True  'true           '4.土圧
                        AEC.Rows(5).Cells(0).Value = True  'true           '5.受働土圧
                        AEC.Rows(6).Cells(0).Value = True  'true           '6.接岸力

                    End If
                End If
                '------------------------------
                Chk_gm0000.Enabled = True 'グリッド条件   '自動荷重算定
                Chk_gm0001.Enabled = True 'グリッド条件   '変動水位計算
                Chk_gm0002.Enabled = True 'グリッド条件   '地震時のみ考慮
                Chk_gm0003.Enabled = True 'グリッド条件   '偏土圧考慮
            Case 5
                ' Case 5 sets the same ticks whether the call comes from the case combo or the tab
                ' control.
                If p = 0 Then ' ケースコンボの場合
                    If sw = 0 Then
                        '------------------------------ 編集処理
                        '---------- 上部工
                        AEC.Rows(0).Cells(0).Value = True    '0.波力
                        AEC.Rows(1).Cells(0).Value = True    '1.動水圧
                        AEC.Rows(2).Cells(0).Value = False   '2.タイ材反力
                        AEC.Rows(3).Cells(0).Value = True    '3.地震力
                        AEC.Rows(4).Cells(0).Value = False   '4.土圧
                        AEC.Rows(5).Cells(0).Value = False   '5.受働土圧
                        '---------- 下部工
                        AEC.Rows(6).Cells(0).Value = True
                        AEC.Rows(7).Cells(0).Value = True
                        AEC.Rows(8).Cells(0).Value = True
                        AEC.Rows(9).Cells(0).Value = True
                    Else
                        '------------------------------ クリア処理
                        '---------- 上部工用
                        AEC.Rows(0).Cells(0).Value = True 'true           '0.波力
                        AEC.Rows(1).Cells(0).Value = True  'true           '1.動水圧
                        AEC.Rows(2).Cells(0).Value = True  'true           '2.タイ材反力
                        AEC.Rows(3).Cells(0).Value = True  'true           '3.地震力
                        '---------- 下部工用
                        AEC.Rows(4).Cells(0).Value = False 'false          '4.土圧
                        AEC.Rows(5).Cells(0).Value = True  'true           '5.受働土圧
                        AEC.Rows(6).Cells(0).Value = True  'true           '6.接岸力
                    End If
                Else ' タブコントロールからの場合
                    If sw = 0 Then
                        '------------------------------ 編集処理
                        '---------------------- 上部工
                        AEC.Rows(0).Cells(0).Value = True    '0.波力
                        AEC.Rows(1).Cells(0).Value = True   '1.動水圧
                        AEC.Rows(2).Cells(0).Value = False  '2.タイ材反力
                        AEC.Rows(3).Cells(0).Value = True    '3.地震力
                        AEC.Rows(4).Cells(0).Value = False  '4.土圧
                        AEC.Rows(5).Cells(0).Value = False  '5.受働土圧
                        ''----------------------  下部工
                        AEC.Rows(6).Cells(0).Value = True
                        AEC.Rows(7).Cells(0).Value = True
                        AEC.Rows(8).Cells(0).Value = True
                        AEC.Rows(9).Cells(0).Value = True
                    Else
                        '------------------------------ クリア処理
                        '---------- 上部工用
                        AEC.Rows(0).Cells(0).Value = True 'true           '0.波力
                        AEC.Rows(1).Cells(0).Value = True  'true           '1.動水圧
                        AEC.Rows(2).Cells(0).Value = True  'true           '2.タイ材反力
                        AEC.Rows(3).Cells(0).Value = True  'true           '3.地震力
                        '---------- 下部工用
                        AEC.Rows(4).Cells(0).Value = False 'false          '4.土圧
                        AEC.Rows(5).Cells(0).Value = True  'true           '5.受働土圧
                        AEC.Rows(6).Cells(0).Value = True  'true           '6.接岸力
                    End If

                End If
                Chk_gm0000.Enabled = True 'グリッド条件   '自動荷重算定
                Chk_gm0001.Enabled = True 'グリッド条件   '変動水位計算
                Chk_gm0002.Enabled = True 'グリッド条件   '地震時のみ考慮
                Chk_gm0003.Enabled = True 'グリッド条件   '偏土圧考慮
            Case 6
                If p = 0 Then
                    If sw = 0 Then
                        '------------------------------ 編集処理
                        '---------- 上部工用
                        AEC.Rows(0).Cells(0).Value = True    '0.波力
                        AEC.Rows(1).Cells(0).Value = True   '1.動水圧
                        AEC.Rows(2).Cells(0).Value = False  '2.タイ材反力
                        AEC.Rows(3).Cells(0).Value = True    '3.地震力
                        '---------- 下部工用
                        AEC.Rows(4).Cells(0).Value = False  '4.土圧
                        AEC.Rows(5).Cells(0).Value = False  '5.受働土圧
                        AEC.Rows(6).Cells(0).Value = True  '6.接岸力
                        AEC.Rows(7).Cells(0).Value = True   '7.牽引力
                        AEC.Rows(8).Cells(0).Value = True   '8.その他外力
                        AEC.Rows(9).Cells(0).Value = True   '9.作用力
                    Else
                        '------------------------------ クリア処理
                        For r = 0 To AEC.RowCount - 1
                            AEC.Rows(r).Cells(0).Value = False
                        Next r
                    End If
                Else
                    ' In Case 6 a tab-control call clears every row for both sw values. Only the
                    ' combo path with sw = 0 applies a preset.
                    If sw = 0 Then
                        '------------------------------ 編集処理
                        For r = 0 To AEC.RowCount - 1
                            AEC.Rows(r).Cells(0).Value = False
                        Next r
                    Else
                        '------------------------------ クリア処理
                        For r = 0 To AEC.RowCount - 1
                            AEC.Rows(r).Cells(0).Value = False
                        Next r
                    End If
                End If
                Chk_gm0000.Enabled = True 'グリッド条件   '自動荷重算定
                Chk_gm0001.Enabled = False 'グリッド条件   '変動水位計算
                Chk_gm0002.Enabled = False 'グリッド条件   '地震時のみ考慮
                Chk_gm0003.Enabled = False 'グリッド条件   '偏土圧考慮

            Case 7
                ' Case 7 assigns the same ticks on both p paths. The four check boxes are enabled
                ' only inside the tab-control path, so a combo-box call leaves their Enabled state
                ' as it was.
                If p = 0 Then
                    If sw = 0 Then
                        '------------------------------ 編集処理
                        '---------- 上部工用
                        AEC.Rows(0).Cells(0).Value = True    '0.波力
                        AEC.Rows(1).Cells(0).Value = True   '1.動水圧
                        AEC.Rows(2).Cells(0).Value = False  '2.タイ材反力
                        AEC.Rows(3).Cells(0).Value = True    '3.地震力
                        '---------- 下部工用
                        AEC.Rows(4).Cells(0).Value = True  '4.土圧
                        AEC.Rows(5).Cells(0).Value = False  '5.受働土圧
                        AEC.Rows(6).Cells(0).Value = False  '6.接岸力
                        AEC.Rows(7).Cells(0).Value = False  '7.牽引力
                        AEC.Rows(8).Cells(0).Value = True   '8.その他外力
                        AEC.Rows(9).Cells(0).Value = True   '9.作用力
                    Else
                        '------------------------------ クリア処理
                        '---------- 上部工用
                        AEC.Rows(0).Cells(0).Value = True           '0.波力
                        AEC.Rows(1).Cells(0).Value = True           '1.動水圧
                        AEC.Rows(2).Cells(0).Value = True           '2.タイ材反力
                        AEC.Rows(3).Cells(0).Value = False           '3.地震力
                        '---------- 下部工用
                        AEC.Rows(4).Cells(0).Value = True           '4.土圧
                        AEC.Rows(5).Cells(0).Value = True           '5.受働土圧
                        AEC.Rows(6).Cells(0).Value = True           '6.接岸力

                    End If
                Else
                    If sw = 0 Then
                        '------------------------------ 編集処理
                        '---------- 上部工用
                        AEC.Rows(0).Cells(0).Value = True    '0.波力
                        AEC.Rows(1).Cells(0).Value = True   '1.動水圧
                        AEC.Rows(2).Cells(0).Value = False  '2.タイ材反力
                        AEC.Rows(3).Cells(0).Value = True    '3.地震力
                        '---------- 下部工用
                        AEC.Rows(4).Cells(0).Value = True   '4.土圧
                        AEC.Rows(5).Cells(0).Value = False  '5.受働土圧
                        AEC.Rows(6).Cells(0).Value = False  '6.接岸力
                        AEC.Rows(7).Cells(0).Value = False  '7.牽引力
                        AEC.Rows(8).Cells(0).Value = True   '8.その他外力
                        AEC.Rows(9).Cells(0).Value = True   '9.作用力
                    Else
                        '------------------------------ クリア処理
                        '---------- 上部工用
                        AEC.Rows(0).Cells(0).Value = True   '0.波力
                        AEC.Rows(1).Cells(0).Value = True   '1.動水圧
                        AEC.Rows(2).Cells(0).Value = True   '2.タイ材反力
                        AEC.Rows(3).Cells(0).Value = False  '3.地震力
                        '---------- 下部工用
                        AEC.Rows(4).Cells(0).Value = True   '4.土圧
                        AEC.Rows(5).Cells(0).Value = True   '5.受働土圧
                        AEC.Rows(6).Cells(0).Value = True   '6.接岸力
                    End If
                    Chk_gm0000.Enabled = True 'グリッド条件   '自動荷重算定
                    Chk_gm0001.Enabled = True 'グリッド条件   '変動水位計算
                    Chk_gm0002.Enabled = True 'グリッド条件   '地震時のみ考慮
                    Chk_gm0003.Enabled = True 'グリッド条件   '偏土圧考慮

                End If

        End Select
        ' Runs Set_Chk_gm00_HT_HH for 0 and 1 after the ticks and check-box states have been set,
        ' so it is called with the updated values.
        For r = 0 To 1
            Set_Chk_gm00_HT_HH(r)
        Next r
    End Sub
    ''' <summary>
    ''' Counts the ticked rows in column 0 of Grid. The panel is shown and the tab page enabled only
    ''' when at least one row is ticked and ChkB is checked; otherwise both are hidden or disabled.
    ''' The count is returned either way, so 3 ticks with ChkB unchecked hides both and still
    ''' returns 3.
    ''' </summary>
    Private Function Set_Tab_Enabled_Combi(ByVal Grid As AEC_GRID, ByVal Pnl As Panel, ByVal TbPage As TabPage, ByVal ChkB As CheckBox) As Integer
        Dim r, dcnt As Integer
        Dim sw As Integer
        dcnt = 0
        For r = 0 To Grid.Rows.Count - 1
            ' With Option Strict Off, a Nothing cell value converts to False in this comparison,
            ' so rows never ticked are not counted.
            If Grid.Rows(r).Cells(0).Value = True Then dcnt = dcnt + 1
        Next r
        If dcnt = 0 Then
            Pnl.Visible = False
            TbPage.Enabled = False
        ElseIf ChkB.Checked = False Then
            Pnl.Visible = False
            TbPage.Enabled = False
        Else
            Pnl.Visible = True
            TbPage.Enabled = True
        End If
        sw = dcnt
        '''チェック処理
        Return sw
    End Function
#End Region

End Class
End Namespace

' Displays and edits the rebar layout of section-check records and shows their bending and shear
' results side by side. Two rebar-list grids, GridofKyyTK(0) and GridofKyyTK(1), each cover one
' block of Pkd(m_Index).jbp: grid 0 columns map to records 0 to ktp_n-1, and grid 1 columns map to
' records ktp_n to ktp_n+skp_n-1. Selecting a list cell picks a record, and Set_Grid_Kyoy_Data
' writes its results into GridofKyoy(0) for bending and GridofKyoy(1) for shear. Double-clicking a
' list cell overlays a combo box or text box on it. Leaving that editor stores the value,
' recalculates the affected records through SetCal_Jbp_TKK then Cal_Kyok_Jbp_ky, and redraws both
' result grids and both lists.
Namespace GALDEREN_SI
Public Class FrmR_Kyy
    Public m_Index As Integer
    ''' <summary>
    ''' Spacing mode captured by Set_Grid_TK_List. The pitch editor writes Pich when it is 0 and
    ''' TKHn otherwise, and every recalculation passes it on to SetCal_Jbp_TKK, so Set_Grid_TK_List
    ''' must run before any edit.
    ''' </summary>
    Public sw_TK_hs As Integer
    ''' <summary>
    ''' Two result grids, indexed as in Set_Grid_Kyoy: 0 holds the bending check and 1 the shear
    ''' check, and every refresh in this form fills both from the same record.
    ''' </summary>
    Dim GridofKyoy() As GARDENIA_GRID

    ''' <summary>
    ''' Two rebar-list grids. Handlers read the index p from the 14th character of the sender's
    ''' name, so GridofKyoyTK10 is 0 and GridofKyoyTK11 is 1.
    ''' </summary>
    Dim GridofKyyTK() As GARDENIA_GRID       '断面計算書＿鉄筋リスト

    ''' <summary>
    ''' Overlay combo editors indexed (grid, combo). Combo 0 serves rows 0 and 3, and combo 1 serves
    ''' rows 1, 4 and 6. When a main or secondary bar edit is stored, the combo index becomes the
    ''' second index of m_dke.
    ''' </summary>
    Dim Cmb_Edtk(,) As ComboBox         '断面計算書＿鉄筋リスト
    ''' <summary>
    ''' One overlay text box per grid, used for the pitch rows 2 and 5.
    ''' </summary>
    Dim Txt_Edtk() As TextBox           '断面計算書＿鉄筋リスト
    ''' <summary>
    ''' Row and column of the last selection in each grid. They locate the record shown in the
    ''' result grids and the column whose width sizes the overlay editors.
    ''' </summary>
    Dim TGyo() As Integer               '断面計算書＿鉄筋リスト
    Dim TRet() As Integer               '断面計算書＿鉄筋リスト
    ''' <summary>
    ''' Band of the selected row per grid: 0 for rows 0–2 and 1 for rows 3–5, while row 6 keeps the
    ''' band stored before.
    ''' </summary>
    Dim BUSj() As Integer               '断面計算書＿鉄筋リスト
    Dim SLGd() As Boolean               '断面計算書＿鉄筋リスト
    ''' <summary>
    ''' Index of the grid that took the last selection.
    ''' </summary>
    Dim SELGrid As Integer               '断面計算書＿鉄筋リスト
    Dim SGrdCR As Integer               '断面計算書＿鉄筋リスト

    ''' <summary>
    ''' Row and column captured at double-click. The editors' Leave handlers use these values, not
    ''' TGyo/TRet, to decide which field and record to write.
    ''' </summary>
    Dim DGyo() As Integer               '断面計算書＿鉄筋リスト
    Dim DRet() As Integer               '断面計算書＿鉄筋リスト
    ''' <summary>
    ''' Band as in BUSj, but set at double-click. The shear-bar edit passes it to SetCal_Jbp_TKK.
    ''' </summary>
    Dim DUSj() As Integer               '断面計算書＿鉄筋リスト

    Private Sub FrmR_Kyy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Lays out an empty result grid. Index 0 builds the nine bending rows and Index 1 the seven
    ''' shear rows, while sw chooses the column labels. Columns 0 and 1 later receive the two sides
    ''' written by Set_Grid_Kyoy_Data.
    ''' </summary>
    Private Sub Set_Grid_Kyoy(Grid As GARDENIA_GRID, Index As Integer, sw As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim x As Single
        Dim y As Single

        '-----------------------------
        'グリッドのプロパティ設定
        '-----------------------------
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Set_GridofRowCount_TxtAll(2)

        '-----------------------------
        'リスト作成
        '-----------------------------
        Select Case Index
            Case 0 '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
                ' Set_Grid_Kyoy_Data writes cells by these fixed row numbers, so inserting or
                ' reordering a row here shifts every value written after it.
                Grid.RowCount = 9
                Grid.TopLeftHeaderCell.Value = "曲げに対する検討"

                Grid.Rows(0).HeaderCell.Value = "モーメント M (kN・m)"
                Grid.Rows(1).HeaderCell.Value = "鉄筋量    As "
                Grid.Rows(2).HeaderCell.Value = "必要鉄筋量Asn"
                Grid.Rows(3).HeaderCell.Value = "応力度 σc"
                Grid.Rows(4).HeaderCell.Value = "許容応力度 σca"
                Grid.Rows(5).HeaderCell.Value = "σc/σca"
                Grid.Rows(6).HeaderCell.Value = "応力度 σs"
                Grid.Rows(7).HeaderCell.Value = "許容応力度 σsa"
                Grid.Rows(8).HeaderCell.Value = "σs/σsa"

            Case 1 '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
                Grid.RowCount = 7
                Grid.TopLeftHeaderCell.Value = "せん断に対する検討"

                Grid.Rows(0).HeaderCell.Value = "せん断力 S (kN)"
                Grid.Rows(1).HeaderCell.Value = "応力度 τ"
                Grid.Rows(2).HeaderCell.Value = "許容応力度 τa"
                Grid.Rows(3).HeaderCell.Value = "τ/τa"

                Grid.Rows(4).HeaderCell.Value = "補強筋鉄筋量Aws"
                Grid.Rows(5).HeaderCell.Value = "必要鉄筋量 Awsn"
                Grid.Rows(6).HeaderCell.Value = "Awsn/Aws"

        End Select

        '-----------------------------
        'グリッドのプロパティー設定
        '-----------------------------
        Grid.BorderStyle = BorderStyle.None '枠なし
        ' The row labels set above stay in the header cells but are not displayed while row
        ' headers are hidden.
        Grid.RowHeadersVisible = False '行ヘッダーなし
        Grid.RowHeadersWidth = 150
        Grid.ColumnHeadersHeight = 23

        Grid.Columns(0).Width = 80
        Grid.Columns(1).Width = 80

        ' sw 0 or 2 labels the columns sea side and land side, and any other value labels them
        ' upper side and lower side.
        If sw = 0 Or sw = 2 Then
            Grid.Columns(0).HeaderText = "海側"
            Grid.Columns(1).HeaderText = "陸側"
        Else
            Grid.Columns(0).HeaderText = "上側"
            Grid.Columns(1).HeaderText = "下側"

        End If


        ' Sizes the control to its content. Width starts at 1 and adds each column width, so two
        ' 80-pixel columns give 1 + 80 + 80 = 161. Height is the 23-pixel header plus 20 per row:
        ' 23 + 9×20 = 203 for bending and 23 + 7×20 = 163 for shear.
        x = 1
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).DefaultCellStyle.Font = Include.moFnt
            x += Grid.Columns(i).Width
        Next
        y = Grid.ColumnHeadersHeight
        For i = 0 To Grid.Rows.Count - 1
            Grid.Rows(i).Height = 20
            y = y + Grid.Rows(i).Height
        Next
        Grid.Width = x
        Grid.Height = y

        '2015/02/20追記      
        For i = 0 To Grid.Rows.Count - 1
            For j = 0 To Grid.Columns.Count - 1
                Grid.Rows(i).Cells(j).ReadOnly = True
                Grid.Rows(i).Cells(j).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                Grid.Rows(i).Cells(j).Value = ""
            Next
        Next

        ' Setting the current cell and then clearing both cell and row selection leaves the
        ' read-only display with no highlighted cell.
        Grid.CurrentCell = Grid.Item(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
        '-----------------------------

    End Sub

    ''' <summary>
    ''' Writes one record's results into a result grid, with column i showing side i of the
    ''' two-element arrays such as m_iSeg, m_dAs and m_dSgc. Each checked cell gets OK_Color when
    ''' the check passes and NG_Color otherwise. swA changes how required steel is shown, and swSdn
    ''' controls the shear allowable factor.
    ''' </summary>
    Private Sub Set_Grid_Kyoy_Data(Grid As GARDENIA_GRID, Index As Integer, jbp As JBP_Data, swA As Integer, swSdn As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim v As Double
        Dim x As Int32

        For i = 0 To 1

            ' v scales the allowable shear stress: 1.5 where m_iSeg(i) is 1, otherwise 1.0, and
            ' always 1.0 when swSdn is 0. For example, m_dTuca(0) = 0.30 with m_iSeg(i) = 1 shows
            ' an allowable of 0.450.
            If jbp.m_iSeg(i) = 1 Then
                v = 1.5
            Else
                v = 1.0#
            End If
            If swSdn = 0 Then v = 1.0#


            Select Case Index

                Case 0 '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
                    ' Moments and stresses use three decimals, while steel areas use one.
                    Grid.Rows(0).Cells(i).Value = Format(jbp.m_dMdeg(i), "###0.000")
                    Grid.Rows(1).Cells(i).Value = Format(jbp.m_dAs(i), "###0.0")
                    Grid.Rows(2).Cells(i).Value = Format(jbp.m_dAsn(i), "###0.0")

                    ' With swA 0, the As cell is coloured by whether provided As covers the
                    ' required Asn. Otherwise As gets Rs_Color and Asn shows a dash instead of its
                    ' number.
                    If swA = 0 Then
                        '有効な鉄筋量
                        If jbp.m_dAsn(i) <= jbp.m_dAs(i) Then
                            Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                            Grid.Rows(1).Cells(i).Style.BackColor = OK_Color
                        Else
                            Grid.Rows(1).Cells(i).Style.ForeColor = Mj_Color
                            Grid.Rows(1).Cells(i).Style.BackColor = NG_Color
                        End If
                    Else
                        Grid.Rows(1).Cells(i).Style.BackColor = Rs_Color

                        Grid.Rows(2).Cells(i).Value = "── "

                    End If
                    Grid.Rows(3).Cells(i).Value = Format(jbp.m_dSgc(i), "###0.000")
                    Grid.Rows(4).Cells(i).Value = Format(jbp.m_dSgca(i), "###0.000")
                    ' Each ratio is formatted from the same pair that decides its colour, so
                    ' ratios up to 1.000 pass. For example, σc 6.000 against σca 8.000 gives 0.750
                    ' with OK_Color.
                    Grid.Rows(5).Cells(i).Value = Format(jbp.m_dSgc(i) / jbp.m_dSgca(i), "#0.000")
                    If jbp.m_dSgc(i) <= jbp.m_dSgca(i) Then
                        Grid.Rows(5).Cells(i).Style.ForeColor = Mj_Color
                        Grid.Rows(5).Cells(i).Style.BackColor = OK_Color
                    Else
                        Grid.Rows(5).Cells(i).Style.ForeColor = Mj_Color
                        Grid.Rows(5).Cells(i).Style.BackColor = NG_Color
                    End If


                    Grid.Rows(6).Cells(i).Value = Format(jbp.m_dSgs(i), "###0.000")
                    Grid.Rows(7).Cells(i).Value = Format(jbp.m_dSgsa(i), "###0.000")
                    Grid.Rows(8).Cells(i).Value = Format(jbp.m_dSgs(i) / jbp.m_dSgsa(i), "#0.000")
                    If jbp.m_dSgs(i) <= jbp.m_dSgsa(i) Then
                        Grid.Rows(8).Cells(i).Style.ForeColor = Mj_Color
                        Grid.Rows(8).Cells(i).Style.BackColor = OK_Color
                    Else
                        Grid.Rows(8).Cells(i).Style.ForeColor = Mj_Color
                        Grid.Rows(8).Cells(i).Style.BackColor = NG_Color
                    End If

                Case 1 '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
                    Grid.Rows(0).Cells(i).Value = Format(jbp.m_dSdeg(i), "###0.000")
                    Grid.Rows(1).Cells(i).Value = Format(jbp.m_dTul(i), "###0.000")

                    ' With TKei 0, the allowable is m_dTuca(0)×v. Rows 4–6 end up showing dashes
                    ' in Rs_Color, because the dashes are written after the numbers.
                    If jbp.HTK.TKei = 0 Then
                        x = 0
                        Grid.Rows(2).Cells(i).Value = Format((TKK.m_dTuca(x) * v), "###0.000")
                        Grid.Rows(3).Cells(i).Value = Format(jbp.m_dTul(i) / (TKK.m_dTuca(x) * v), "#0.000")
                        If jbp.m_dTul(i) <= TKK.m_dTuca(x) * v Then
                            Grid.Rows(3).Cells(i).Style.ForeColor = Mj_Color
                            Grid.Rows(3).Cells(i).Style.BackColor = OK_Color
                        Else
                            Grid.Rows(3).Cells(i).Style.ForeColor = Mj_Color
                            Grid.Rows(3).Cells(i).Style.BackColor = NG_Color
                        End If

                        '補強筋
                        Grid.Rows(4).Cells(i).Value = Format(jbp.HTK.Ashk, "###0.000")
                        Grid.Rows(5).Cells(i).Value = Format(jbp.m_dAws(i), "###0.000")
                        Grid.Rows(6).Cells(i).Value = Format(jbp.m_dAws(i) / jbp.HTK.Ashk, "#0.000")

                        Grid.Rows(4).Cells(i).Value = "────"
                        Grid.Rows(5).Cells(i).Value = "────"
                        Grid.Rows(6).Cells(i).Value = "────"
                        Grid.Rows(6).Cells(i).Style.ForeColor = Mj_Color
                        Grid.Rows(6).Cells(i).Style.BackColor = Rs_Color


                    Else
                        ' With a nonzero TKei, τ is first compared with m_dTuca(0)×v. If it
                        ' exceeds that value, the cells switch to m_dTuca(1)×v, and the comparison
                        ' is repeated against it to choose the colour.
                        x = 0
                        If jbp.m_dTul(i) <= TKK.m_dTuca(x) * v Then
                            Grid.Rows(2).Cells(i).Value = Format((TKK.m_dTuca(x) * v), "###0.000")
                            Grid.Rows(3).Cells(i).Value = Format(jbp.m_dTul(i) / (TKK.m_dTuca(x) * v), "#0.000")
                            Grid.Rows(3).Cells(i).Style.ForeColor = Mj_Color
                            Grid.Rows(3).Cells(i).Style.BackColor = OK_Color

                        Else
                            x = 1
                            Grid.Rows(2).Cells(i).Value = Format((TKK.m_dTuca(x) * v), "###0.000")
                            Grid.Rows(3).Cells(i).Value = Format(jbp.m_dTul(i) / (TKK.m_dTuca(x) * v), "#0.000")
                            If jbp.m_dTul(i) <= TKK.m_dTuca(x) * v Then
                                Grid.Rows(3).Cells(i).Style.ForeColor = Mj_Color
                                Grid.Rows(3).Cells(i).Style.BackColor = OK_Color
                            Else
                                Grid.Rows(3).Cells(i).Style.ForeColor = Mj_Color
                                Grid.Rows(3).Cells(i).Style.BackColor = NG_Color
                            End If
                        End If
                        '補強筋
                        Grid.Rows(4).Cells(i).Value = Format(jbp.HTK.Ashk, "###0.000")
                        Grid.Rows(5).Cells(i).Value = Format(jbp.m_dAws(i), "###0.000")
                        Grid.Rows(6).Cells(i).Value = Format(jbp.m_dAws(i) / jbp.HTK.Ashk, "#0.000")

                        ' The reinforcement check passes when provided Ashk is at least the
                        ' required m_dAws. For example, 2.0 required against 2.5 provided shows
                        ' 0.800 with OK_Color.
                        If jbp.HTK.Ashk >= jbp.m_dAws(i) Then
                            Grid.Rows(6).Cells(i).Style.ForeColor = Mj_Color
                            Grid.Rows(6).Cells(i).Style.BackColor = OK_Color
                        Else
                            Grid.Rows(6).Cells(i).Style.ForeColor = Mj_Color
                            Grid.Rows(6).Cells(i).Style.BackColor = NG_Color
                        End If

                    End If


            End Select
        Next

        '2015/02/20追記
        For i = 0 To Grid.Rows.Count - 1
            For j = 0 To Grid.Columns.Count - 1
                Grid.Rows(i).Cells(j).ReadOnly = True
            Next
        Next

        ' Any exception from resetting the current cell is caught and ignored, so the values
        ' written above stay in the grid either way.
        Try
            Grid.CurrentCell = Grid.Item(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try


    End Sub
    ''' <summary>
    ''' Public form of the click handling. It resets grid p's selection to row 0, column 0 and shows
    ''' the first record of that side of Pkd(Index) in both result grids. With ktp_n(Index) = 4,
    ''' grid 1 shows record 4. The record lookup uses the Index argument rather than m_Index.
    ''' </summary>
    Public Sub GridofKyoyTK10_CellClick(Index As Integer, p As Integer)

        Dim i As Integer
        Dim j As Integer
        Dim RNo As Integer

        TGyo(p) = 0
        TRet(p) = 0
        SELGrid = p
        If p = 0 Then
            RNo = TRet(p)
        Else
            RNo = TRet(p) + ktp_n(Index)
        End If

        ' TGyo(p) was just set to 0, so this branch always yields band 0.
        Select Case TGyo(p)
            Case 0 To 2
                j = 0
            Case 3 To 5
                j = 1
            Case 6
                j = BUSj(p)
        End Select
        BUSj(p) = j

        For i = 0 To 1

            ' The loop index selects the result grid, 0 for bending and 1 for shear, and both
            ' grids receive the same record.
            Set_Grid_Kyoy_Data(GridofKyoy(i), i, Pkd(Index).jbp(RNo), GALDEREN_Chk.Clj.sw_Asn_kt, GALDEREN_Chk.Clj.sw_Ky_Sdn)
        Next

    End Sub

    ''' <summary>
    ''' Builds and fills both rebar lists for the record set m_Index. It first stores sw_TKhs in
    ''' sw_TK_hs, which the edit handlers later reuse.
    ''' </summary>
    Public Sub Set_Grid_TK_List(sw_Sekkei As Integer, sw_TKhs As Integer)

        Dim i As Integer
        '配筋間隔を示す数字を格納
        sw_TK_hs = sw_TKhs
        '鉄筋リスト作成
        For i = 0 To 1
            '鉄筋リスト確定値　表示
            Set_Grid_TK_Dsp(GridofKyyTK(i), i, m_Index)
            'データ表示
            Set_Grid_TK_Data(GridofKyyTK(i), i, m_Index, Pkd(m_Index).jbp, sw_Sekkei, sw_TKhs)
        Next

    End Sub

    ''' <summary>
    ''' Records the clicked cell of either list, maps its column to a record and refreshes both
    ''' result grids for it. Column c of grid 1 is record c + ktp_n, so column 2 with ktp_n 4 gives
    ''' record 6.
    ''' </summary>
    Private Sub GridofKyoyTK10_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofKyoyTK10.CellClick, GridofKyoyTK11.CellClick
        Dim j As Integer
        Dim i As Integer
        Dim p As Integer
        Dim RNo As Integer
        p = Val(Mid(sender.name, 14, 1))

        TGyo(p) = GridofKyyTK(p).CurrentCell.RowIndex
        TRet(p) = GridofKyyTK(p).CurrentCell.ColumnIndex
        SELGrid = p
        If p = 0 Then
            RNo = TRet(p)
        Else
            RNo = TRet(p) + ktp_n(m_Index)
        End If

        ' Rows 0–2 give band 0 and rows 3–5 give band 1. Row 6 keeps the band stored from the
        ' previous selection, and any other row leaves j at 0.
        Select Case TGyo(p)
            Case 0 To 2
                j = 0
            Case 3 To 5
                j = 1
            Case 6
                j = BUSj(p)
        End Select
        BUSj(p) = j
        For i = 0 To 1

            Set_Grid_Kyoy_Data(GridofKyoy(i), i, Pkd(m_Index).jbp(RNo), GALDEREN_Chk.Clj.sw_Asn_kt, GALDEREN_Chk.Clj.sw_Ky_Sdn)
        Next
    End Sub


    ''' <summary>
    ''' Runs only while Sw_Sekkei is 0. It returns early when the grid's side has no records, or
    ''' when there is no current cell or that cell is not selected. An exception while reading
    ''' CurrentCell also ends the handler quietly.
    ''' </summary>
    Private Sub GridofKyoyTK10_CurrentCellChanged(sender As Object, e As EventArgs) Handles GridofKyoyTK10.CurrentCellChanged, GridofKyoyTK11.CurrentCellChanged
        Dim j As Integer
        Dim i As Integer
        Dim p As Integer
        Dim pp As Integer
        Dim RNo As Integer
        p = Val(Mid(sender.name, 14, 1))

        If GALDEREN_Chk.khn.Sw_Sekkei = 0 Then
            Select Case p
                Case 0
                    If ktp_n(m_Index) = 0 Then Exit Sub
                Case 1
                    If skp_n(m_Index) = 0 Then Exit Sub
            End Select
            Try

                If IsNothing(GridofKyyTK(p).CurrentCell) Then Exit Sub
                If GridofKyyTK(p).CurrentCell.Selected = False Then Exit Sub
            Catch ex As Exception

                Exit Sub
            End Try

            TGyo(p) = GridofKyyTK(p).CurrentCell.RowIndex
            TRet(p) = GridofKyyTK(p).CurrentCell.ColumnIndex

            SELGrid = p
            ' Grid 0 reads records from index 0, and pp points at grid 1. Grid 1 offsets its
            ' column by ktp_n, and pp points at grid 0.
            If p = 0 Then
                RNo = TRet(p)
                pp = 1
            Else
                RNo = TRet(p) + ktp_n(m_Index)
                pp = 0
            End If
            ' SLGd marks which side holds the selection. The other side's flag is cleared together
            ' with the selection in GridofKyyTK(pp).
            SLGd(p) = True
            If SLGd(pp) Then
                If Not IsNothing(GridofKyyTK(pp).CurrentCell) Then
                    GridofKyyTK(pp).CurrentCell.Selected = False
                End If
                SLGd(pp) = False
            End If
            Select Case TGyo(p)
                Case 0 To 2
                    j = 0
                Case 3 To 5
                    j = 1
                Case 6
                    j = BUSj(p)
            End Select
            BUSj(p) = j


            For i = 0 To 1
                Set_Grid_Kyoy_Data(GridofKyoy(i), i, Pkd(m_Index).jbp(RNo), GALDEREN_Chk.Clj.sw_Asn_kt, GALDEREN_Chk.Clj.sw_Ky_Sdn)
            Next

        End If
    End Sub

    ''' <summary>
    ''' Opens an in-place editor over the double-clicked cell. It saves the row and column in
    ''' DGyo/DRet and the band in DUSj. The editors' Leave handlers read those saved values when the
    ''' edit ends.
    ''' </summary>
    Private Sub GridofKyoyTK10_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofKyoyTK10.CellDoubleClick, GridofKyoyTK11.CellDoubleClick
        Dim i As Integer
        Dim st0 As String
        Dim c_l As Single
        Dim c_t As Single
        Dim j As Integer
        Dim k As Integer
        k = Val(Mid(sender.name, 13, 1)) - 1
        Dim p As Integer
        p = Val(Mid(sender.name, 14, 1))
        DGyo(p) = GridofKyyTK(p).CurrentCell.RowIndex
        DRet(p) = GridofKyyTK(p).CurrentCell.ColumnIndex

        st0 = GridofKyyTK(p).CurrentCell.Value
        Select Case DGyo(p)
            Case 0 To 2
                j = 0
            Case 3 To 5
                j = 1
            Case 6
                j = DUSj(p)
        End Select
        DUSj(p) = j

        ' The editor's position is the grid origin plus the sizes of all columns and rows before
        ' the cell. Column 2 with 80-pixel columns adds 160 to Left, and row 3 adds the 23-pixel
        ' header plus 3×20, giving 83, to Top.
        c_l = GridofKyyTK(p).Left
        c_t = GridofKyyTK(p).Top + GridofKyyTK(p).ColumnHeadersHeight
        For i = 0 To DRet(p) - 1
            c_l = c_l + GridofKyyTK(p).Columns(i).Width
        Next
        For i = 0 To DGyo(p) - 1
            c_t = c_t + GridofKyyTK(p).Rows(i).Height
        Next

        Select Case DGyo(p)
            Case 0, 3  '主筋 '副筋
                ' Looks for the combo item whose numeric value equals the cell. When none matches,
                ' the For loop ends with i equal to Items.Count, and the next check falls back to
                ' item 0.
                For i = 0 To Cmb_Edtk(p, 0).Items.Count - 1
                    If Val(st0) = Val(Cmb_Edtk(p, 0).Items(i)) Then
                        Exit For
                    End If
                Next
                If i > Cmb_Edtk(p, 0).Items.Count - 1 Then i = 0
                Cmb_Edtk(p, 0).Text = Cmb_Edtk(p, 0).Items(i)
                Cmb_Edtk(p, 0).Left = c_l
                Cmb_Edtk(p, 0).Top = c_t
                ' The width comes from column TRet(p), the column of the last recorded selection.
                Cmb_Edtk(p, 0).Width = GridofKyyTK(p).Columns(TRet(p)).Width
                Cmb_Edtk(p, 0).Visible = True
                Cmb_Edtk(p, 0).Enabled = True
                Cmb_Edtk(p, 0).Focus()

            Case 1, 4
                ' A "－" cell keeps i at 0, and the numeric search starts at item 1. Item 0 is
                ' therefore only reached for a blank cell or when no item matches.
                i = 0
                If st0 <> "－" Then
                    For i = 1 To Cmb_Edtk(p, 1).Items.Count - 1
                        If Val(st0) = Val(Cmb_Edtk(p, 1).Items(i)) Then
                            Exit For
                        End If
                    Next

                End If
                If i > Cmb_Edtk(p, 1).Items.Count - 1 Then i = 0
                Cmb_Edtk(p, 1).Text = Cmb_Edtk(p, 1).Items(i)
                Cmb_Edtk(p, 1).Left = c_l
                Cmb_Edtk(p, 1).Top = c_t
                Cmb_Edtk(p, 1).Width = GridofKyyTK(p).Columns(TRet(p)).Width
                Cmb_Edtk(p, 1).Visible = True
                Cmb_Edtk(p, 1).Focus()

            ' The pitch rows open the text box with the cell's raw text. The value is validated
            ' only when the box loses focus.
            Case 2, 5 'ピッチ

                Txt_Edtk(p).Left = c_l
                Txt_Edtk(p).Top = c_t
                Txt_Edtk(p).Width = GridofKyyTK(p).Columns(TRet(p)).Width
                Txt_Edtk(p).Text = st0
                Txt_Edtk(p).Visible = True
                Txt_Edtk(p).Focus()

            ' Row 6 uses the same combo 1 search as rows 1 and 4, but its Leave handling stores it
            ' as the shear reinforcement diameter.
            Case 6

                i = 0
                If st0 <> "－" Then
                    For i = 1 To Cmb_Edtk(p, 1).Items.Count - 1
                        If Val(st0) = Val(Cmb_Edtk(p, 1).Items(i)) Then
                            Exit For
                        End If
                    Next

                End If
                If i > Cmb_Edtk(p, 1).Items.Count - 1 Then i = 0
                Cmb_Edtk(p, 1).Text = Cmb_Edtk(p, 1).Items(i)
                Cmb_Edtk(p, 1).Left = c_l
                Cmb_Edtk(p, 1).Top = c_t
                Cmb_Edtk(p, 1).Width = GridofKyyTK(p).Columns(TRet(p)).Width
                Cmb_Edtk(p, 1).Visible = True
                Cmb_Edtk(p, 1).Focus()

        End Select

    End Sub

    ''' <summary>
    ''' Enter hides the combo and focuses its grid. That focus change raises Leave, which is where
    ''' the value is committed. k1 and k2 come from the 9th and 10th characters of the name, so
    ''' Cmb_Edk011 gives grid 1, combo 1.
    ''' </summary>
    Private Sub Cmb_Edk000_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb_Edk000.KeyPress, Cmb_Edk001.KeyPress, Cmb_Edk010.KeyPress, Cmb_Edk011.KeyPress
        Dim k1 As Integer
        Dim k2 As Integer
        k1 = Val(Mid(sender.name, 9, 1))
        k2 = Val(Mid(sender.name, 10, 1))

        If e.KeyChar = Chr(13) Then
            Cmb_Edtk(k1, k2).Visible = False
            GridofKyyTK(k1).Focus()
        End If
    End Sub


    ''' <summary>
    ''' Commits a combo edit: k1 picks the grid, k2 the combo, and the double-click's saved row and
    ''' column pick the field and record. Sw_BZ_Cal sets the scope. 0 applies the value to every
    ''' record of Pkd(m_Index).jbp, 1 only to the records of the edited grid's side, and 2
    ''' recalculates just the edited record.
    ''' </summary>
    Private Sub Cmb_Edk000_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Edk000.Leave, Cmb_Edk001.Leave, Cmb_Edk010.Leave, Cmb_Edk011.Leave
        Dim i As Integer
        Dim n As Integer
        Dim k1 As Integer
        Dim k2 As Integer
        Dim RSt As Integer
        Dim RSt0 As Integer
        Dim REd As Integer
        Dim K3 As Integer
        Dim k4 As Integer
        Dim v As Double
        Dim Skey As Int32
        k1 = Val(Mid(sender.name, 9, 1))
        k2 = Val(Mid(sender.name, 10, 1))
        Cmb_Edtk(k1, k2).Visible = False

        ' "なし" (none) stores 0, and any other text is read with Val. The selected position is kept
        ' in Skey, which becomes TKei for a shear bar.
        If Cmb_Edtk(k1, k2).Text = "なし" Then
            v = 0
        Else
            v = Val(Cmb_Edtk(k1, k2).Text)
        End If
        Skey = Cmb_Edtk(k1, k2).SelectedIndex
        ' RSt is the edited record, and RSt0 to REd-1 are the records of its side. With ktp_n 4
        ' and skp_n 3, grid 1 column 1 gives RSt 5 and the range 4 to 6.
        Select Case k1
            Case 0
                RSt = DRet(k1) : k4 = k2 : RSt0 = 0 : REd = ktp_n(m_Index)


            Case 1
                RSt = DRet(k1) + ktp_n(m_Index) : k4 = k2 : RSt0 = ktp_n(m_Index) : REd = ktp_n(m_Index) + skp_n(m_Index)
        End Select
        ' Rows 0 and 1 edit main bar entries (first index 0 of m_dke), and rows 3 and 4 edit
        ' secondary bar entries (index 1). Row 6 edits the shear reinforcement, and any other row
        ' leaves K3 at 0.
        Select Case DGyo(k1)
            Case 0, 1  '主筋
                K3 = 0
            Case 3, 4  '副筋
                K3 = 1
            Case 6
                K3 = 2
        End Select

        Select Case K3
            Case 0, 1  '主鉄筋径


                ' The edited record is written before the scope branch, so scope 2 only has to
                ' recalculate it. In every record, SetCal_Jbp_TKK runs before Cal_Kyok_Jbp_ky with
                ' the same K3.
                Pkd(m_Index).jbp(RSt).m_dke(K3, k4) = v
                If GALDEREN_Chk.Clj.Sw_BZ_Cal = 0 Then
                    For n = 0 To Pkd(m_Index).jbp.Length - 1
                        Pkd(m_Index).jbp(n).m_dke(K3, k4) = v

                        SetCal_Jbp_TKK(Pkd(m_Index).jbp(n), K3, sw_TK_hs, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                        Cal_Kyok_Jbp_ky(Pkd(m_Index).jbp(n), GALDEREN_Chk, K3, GALDEREN_Chk.Clj.sw_Asn_kt)
                    Next

                ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 1 Then
                    For n = RSt0 To REd - 1
                        Pkd(m_Index).jbp(n).m_dke(K3, k4) = v

                        SetCal_Jbp_TKK(Pkd(m_Index).jbp(n), K3, sw_TK_hs, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                        Cal_Kyok_Jbp_ky(Pkd(m_Index).jbp(n), GALDEREN_Chk, K3, GALDEREN_Chk.Clj.sw_Asn_kt)

                    Next

                ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 2 Then
                    '配筋状態確認

                    SetCal_Jbp_TKK(Pkd(m_Index).jbp(RSt), K3, sw_TK_hs, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                    Cal_Kyok_Jbp_ky(Pkd(m_Index).jbp(RSt), GALDEREN_Chk, K3, GALDEREN_Chk.Clj.sw_Asn_kt)

                End If
            Case 2  'せん断補強筋径
                ' K3 is replaced by the band saved at double-click, which is what SetCal_Jbp_TKK
                ' receives for the shear bar.
                K3 = DUSj(k1)
                ' The edit is refused when the edited record has no Cple or Pich. Nothing has been
                ' written at this point, so every record stays unchanged.
                If Pkd(m_Index).jbp(RSt).HTK.Cple = 0 Or Pkd(m_Index).jbp(RSt).HTK.Pich = 0 Then
                    AS_MSG_BOX.AS_MSG("せん断補強筋に関する諸元が設定されていませんのでこの設定は出来ません", MsgBoxStyle.OkOnly, "入力エラー", Nothing)
                    Exit Sub
                End If
                Pkd(m_Index).jbp(RSt).HTK.Kei = v
                Pkd(m_Index).jbp(RSt).HTK.TKei = Skey
                If GALDEREN_Chk.Clj.Sw_BZ_Cal = 0 Then

                    For n = 0 To Pkd(m_Index).jbp.Length - 1
                        Pkd(m_Index).jbp(n).HTK.Kei = v
                        Pkd(m_Index).jbp(n).HTK.TKei = Skey
                        ' Records in scope that lack Pich or Cple get Kei 0 and TKei 0 instead of
                        ' the new diameter, and they are still recalculated.
                        If Pkd(m_Index).jbp(n).HTK.Pich = 0 Or Pkd(m_Index).jbp(n).HTK.Cple = 0 Then
                            Pkd(m_Index).jbp(n).HTK.Kei = 0
                            Pkd(m_Index).jbp(n).HTK.TKei = 0
                        End If
                        ' Cal_Kyok_Jbp_ky runs with i 0 and then 1, and each call is preceded by
                        ' the same SetCal_Jbp_TKK call.
                        For i = 0 To 1
                            SetCal_Jbp_TKK(Pkd(m_Index).jbp(n), K3, sw_TK_hs, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                            Cal_Kyok_Jbp_ky(Pkd(m_Index).jbp(n), GALDEREN_Chk, i, GALDEREN_Chk.Clj.sw_Asn_kt)
                        Next
                    Next
                ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 1 Then
                    For n = RSt0 To REd - 1
                        Pkd(m_Index).jbp(n).HTK.Kei = v
                        Pkd(m_Index).jbp(n).HTK.TKei = Skey
                        If Pkd(m_Index).jbp(n).HTK.Pich = 0 Or Pkd(m_Index).jbp(n).HTK.Cple = 0 Then
                            Pkd(m_Index).jbp(n).HTK.Kei = 0
                            Pkd(m_Index).jbp(n).HTK.TKei = 0
                        End If
                        For i = 0 To 1
                            SetCal_Jbp_TKK(Pkd(m_Index).jbp(n), K3, sw_TK_hs, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                            Cal_Kyok_Jbp_ky(Pkd(m_Index).jbp(n), GALDEREN_Chk, i, GALDEREN_Chk.Clj.sw_Asn_kt)

                        Next
                    Next
                ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 2 Then
                    '配筋状態確認
                    For i = 0 To 1
                        SetCal_Jbp_TKK(Pkd(m_Index).jbp(RSt), K3, sw_TK_hs, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                        Cal_Kyok_Jbp_ky(Pkd(m_Index).jbp(RSt), GALDEREN_Chk, i, GALDEREN_Chk.Clj.sw_Asn_kt)
                    Next
                End If

        End Select

        ' REd is reused to hold the edited record's index for the refresh that follows.
        Select Case k1
            Case 0
                REd = DRet(k1) : k4 = k2
            Case 1
                REd = DRet(k1) + ktp_n(m_Index) : k4 = k2
        End Select

        ' The result grids are redrawn for the edited record, then both lists in full, since scope
        ' 0 can change records shown in either list.
        For i = 0 To 1
            Set_Grid_Kyoy_Data(GridofKyoy(i), i, Pkd(m_Index).jbp(REd), GALDEREN_Chk.Clj.sw_Asn_kt, GALDEREN_Chk.Clj.sw_Ky_Sdn)
        Next

        For i = 0 To 1
            Set_Grid_TK_Data(GridofKyyTK(i), i, m_Index, Pkd(m_Index).jbp, GALDEREN_Chk.khn.Sw_Sekkei, sw_TK_hs)
        Next

    End Sub

    ''' <summary>
    ''' Enter hides the text box and focuses the grid, and the value is committed in the Leave
    ''' handler that follows.
    ''' </summary>
    Private Sub Txt_Edk000_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Edk000.KeyPress, Txt_Edk010.KeyPress
        Dim k1 As Integer
        Dim k2 As Integer
        k1 = Val(Mid(sender.name, 9, 1))
        k2 = Val(Mid(sender.name, 10, 1))

        If e.KeyChar = Chr(13) Then
            Txt_Edtk(k1).Visible = False
            GridofKyyTK(k1).Focus()
        End If
    End Sub

    ''' <summary>
    ''' Commits a pitch edit. The value must be numeric, greater than 0 and at most 1000, otherwise
    ''' a message is shown and nothing is written. The scope follows Sw_BZ_Cal as in the combo Leave
    ''' handler.
    ''' </summary>
    Private Sub Txt_Edk000_Leave(sender As Object, e As EventArgs) Handles Txt_Edk000.Leave, Txt_Edk010.Leave
        Dim i As Integer
        Dim n As Integer
        Dim k1 As Integer
        Dim k2 As Integer
        Dim k3 As Integer
        Dim k4 As Integer
        Dim RSt As Integer
        Dim REd As Integer
        Dim v As Double
        k1 = Val(Mid(sender.name, 9, 1))
        k2 = Val(Mid(sender.name, 10, 1))
        ' The box is hidden before validation, so rejected input is dropped and the cell keeps its
        ' previous value.
        Txt_Edtk(k1).Visible = False

        If IsNumeric(Txt_Edtk(k1).Text) Then
            v = Val(Txt_Edtk(k1).Text)

            If v <= 0 Then
                AS_MSG_BOX.AS_MSG("適切な値を入力して下さい", MsgBoxStyle.OkOnly, "入力エラー", Nothing)
                Exit Sub
            End If
            If v > 1000 Then
                AS_MSG_BOX.AS_MSG("1000㎜より大きい値は入力出来ません", MsgBoxStyle.OkOnly, "入力エラー", Nothing)
                Exit Sub
            End If
        Else
            AS_MSG_BOX.AS_MSG("適切な値を入力して下さい", MsgBoxStyle.OkOnly, "入力エラー", Nothing)
            Exit Sub
        End If
        ' Here k4 marks the first record of the side and starts the scope-1 range: 0 for grid 0
        ' and ktp_n for grid 1.
        Select Case k1


            Case 0
                RSt = DRet(k1) : k4 = 0 : REd = ktp_n(m_Index)
            Case 1
                RSt = DRet(k1) + ktp_n(m_Index) : k4 = ktp_n(m_Index) : REd = ktp_n(m_Index) + skp_n(m_Index)
        End Select

        ' Row 2 edits the main bar pitch Pich(0), and row 5 edits the secondary bar pitch Pich(1)
        ' (the bar counts TKHn when sw_TK_hs is not 0).
        Select Case DGyo(k1)
            Case 2 '主筋ピッチ

                k3 = 0
            Case 5 '副筋ピッチ

                k3 = 1
        End Select
        Select Case k3
            Case 0, 1
                ' The edited record is written first, so scope 2 only recalculates it, while
                ' scopes 0 and 1 write it again inside their loops.
                If sw_TK_hs = 0 Then Pkd(m_Index).jbp(RSt).Pich(k3) = v Else Pkd(m_Index).jbp(RSt).TKHn(k3) = v
                If GALDEREN_Chk.Clj.Sw_BZ_Cal = 0 Then

                    For n = 0 To Pkd(m_Index).jbp.Length - 1
                        If sw_TK_hs = 0 Then Pkd(m_Index).jbp(n).Pich(k3) = v Else Pkd(m_Index).jbp(n).TKHn(k3) = v

                        SetCal_Jbp_TKK(Pkd(m_Index).jbp(n), k3, sw_TK_hs, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                        Cal_Kyok_Jbp_ky(Pkd(m_Index).jbp(n), GALDEREN_Chk, k3, GALDEREN_Chk.Clj.sw_Asn_kt)
                    Next

                ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 1 Then
                    For n = k4 To REd - 1
                        If sw_TK_hs = 0 Then Pkd(m_Index).jbp(n).Pich(k3) = v Else Pkd(m_Index).jbp(n).TKHn(k3) = v
                        SetCal_Jbp_TKK(Pkd(m_Index).jbp(n), k3, sw_TK_hs, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                        Cal_Kyok_Jbp_ky(Pkd(m_Index).jbp(n), GALDEREN_Chk, k3, GALDEREN_Chk.Clj.sw_Asn_kt)

                    Next

                ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 2 Then
                    '配筋状態確認


                    SetCal_Jbp_TKK(Pkd(m_Index).jbp(RSt), k3, sw_TK_hs, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                    Cal_Kyok_Jbp_ky(Pkd(m_Index).jbp(RSt), GALDEREN_Chk, k3, GALDEREN_Chk.Clj.sw_Asn_kt)
                End If
        End Select
        ' REd again becomes the edited record's index for the result-grid refresh.
        Select Case k1
            Case 0
                REd = DRet(k1)
            Case 1
                REd = DRet(k1) + ktp_n(m_Index)
        End Select

        For i = 0 To 1
            Set_Grid_Kyoy_Data(GridofKyoy(i), i, Pkd(m_Index).jbp(REd), GALDEREN_Chk.Clj.sw_Asn_kt, GALDEREN_Chk.Clj.sw_Ky_Sdn)
        Next

        For i = 0 To 1
            Set_Grid_TK_Data(GridofKyyTK(i), i, m_Index, Pkd(m_Index).jbp, GALDEREN_Chk.khn.Sw_Sekkei, sw_TK_hs)
        Next

    End Sub

    Private Sub GridofKyoyTK10_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofKyoyTK10.CellContentClick

    End Sub
End Class

End Namespace

' Shows two grids of on/off flags that edit one slot of GALDERENData.KMWS. The first grid (index
' 0) maps to that slot's Kke array and the second (index 1) to its Kss array; the slot is
' (khn.sww, PIndex * 2 + 1). Set_Control_Kws must run first because it fills every array the other
' methods read. Set_Grid_Combi then formats the grids, Set_Grid_Combi_Data loads flags into them,
' and Set_KWS lays out the header labels and hides columns according to the main form's grid.
' Get_Grid_Combi_Data writes the flags back, while ChkTabData_KWS only compares them with the
' stored data to detect edits.
Namespace GALDEREN_SI
Public Class frmM_KMSkju_V

    ''' <summary>
    ''' Set by Set_Control_Kws. It picks the data slot (PIndex * 2 + 1) and the row of
    ''' MFrm.GridofCmbLst that Set_KWS reads.
    ''' </summary>
    Private PIndex As Integer
    ''' <summary>
    ''' Three cell images: 0 is the unchecked image, 1 the checked image, and 2 the image for a
    ''' disabled false cell, which reuses image 0.
    ''' </summary>
    Private GcImg() As Bitmap
    ''' <summary>
    ''' Index 0 is the grid backed by Kke and index 1 the grid backed by Kss; every loop in this
    ''' class relies on that pairing.
    ''' </summary>
    Private GridofCombi() As AEC_GRID
    ''' <summary>
    ''' First index is the grid (0 or 1) and second is the header label position. Only positions 0
    ''' to 20 are assigned, and every loop here stays within that range.
    ''' </summary>
    Private Lbl_gm30(,) As Label
    ''' <summary>
    ''' Frames around the two grids; Set_Dsp sets their captions and shows or hides the second one.
    ''' </summary>
    Private Gpb_gm30() As GroupBox
    Public ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel

    Private Sub frmM_KMSkju_V_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    ''' <summary>
    ''' Must be called before any other public method here, since it builds the image, grid, label
    ''' and group box arrays. Index 0 gives the tab its first caption and any other value gives the
    ''' second.
    ''' </summary>
    Public Sub Set_Control_Kws(ByVal Index As Integer)
        PIndex = Index

        ' ReDim without Preserve drops the previous contents, so a repeated call rebuilds every
        ' array from the designer controls.
        ReDim GcImg(2)
        GcImg(0) = CType(ImageList1.Images.Item(0), Bitmap)
        GcImg(1) = CType(ImageList1.Images.Item(1), Bitmap)
        GcImg(2) = CType(ImageList1.Images.Item(0), Bitmap)

        Select Case Index
            Case 0
                Tab_P031.Text = "法線直角方向－鉛直"
            Case Else
                Tab_P031.Text = "法線平行方向－鉛直"
        End Select


        ReDim GridofCombi(1)
        GridofCombi(0) = GridofCombi000
        GridofCombi(1) = GridofCombi001

        'Grid組合せ
        ReDim Lbl_gm30(1, 30)
        ' Labels named Lbl_DmyHT02xx head grid 0 and Lbl_DmyHT04xx head grid 1, in the same 0 to
        ' 20 order.
        Lbl_gm30(0, 0) = Lbl_DmyHT0200
        Lbl_gm30(0, 1) = Lbl_DmyHT0201
        Lbl_gm30(0, 2) = Lbl_DmyHT0202
        Lbl_gm30(0, 3) = Lbl_DmyHT0203
        Lbl_gm30(0, 4) = Lbl_DmyHT0204
        Lbl_gm30(0, 5) = Lbl_DmyHT0205
        Lbl_gm30(0, 6) = Lbl_DmyHT0206
        Lbl_gm30(0, 7) = Lbl_DmyHT0207
        Lbl_gm30(0, 8) = Lbl_DmyHT0208
        Lbl_gm30(0, 9) = Lbl_DmyHT0209
        Lbl_gm30(0, 10) = Lbl_DmyHT0210
        Lbl_gm30(0, 11) = Lbl_DmyHT0211
        Lbl_gm30(0, 12) = Lbl_DmyHT0212
        Lbl_gm30(0, 13) = Lbl_DmyHT0213
        Lbl_gm30(0, 14) = Lbl_DmyHT0214
        Lbl_gm30(0, 15) = Lbl_DmyHT0215
        Lbl_gm30(0, 16) = Lbl_DmyHT0216
        Lbl_gm30(0, 17) = Lbl_DmyHT0217
        Lbl_gm30(0, 18) = Lbl_DmyHT0218
        Lbl_gm30(0, 19) = Lbl_DmyHT0219
        Lbl_gm30(0, 20) = Lbl_DmyHT0220

        Lbl_gm30(1, 0) = Lbl_DmyHT0400
        Lbl_gm30(1, 1) = Lbl_DmyHT0401
        Lbl_gm30(1, 2) = Lbl_DmyHT0402
        Lbl_gm30(1, 3) = Lbl_DmyHT0403
        Lbl_gm30(1, 4) = Lbl_DmyHT0404
        Lbl_gm30(1, 5) = Lbl_DmyHT0405
        Lbl_gm30(1, 6) = Lbl_DmyHT0406
        Lbl_gm30(1, 7) = Lbl_DmyHT0407
        Lbl_gm30(1, 8) = Lbl_DmyHT0408
        Lbl_gm30(1, 9) = Lbl_DmyHT0409
        Lbl_gm30(1, 10) = Lbl_DmyHT0410
        Lbl_gm30(1, 11) = Lbl_DmyHT0411
        Lbl_gm30(1, 12) = Lbl_DmyHT0412
        Lbl_gm30(1, 13) = Lbl_DmyHT0413
        Lbl_gm30(1, 14) = Lbl_DmyHT0414
        Lbl_gm30(1, 15) = Lbl_DmyHT0415
        Lbl_gm30(1, 16) = Lbl_DmyHT0416
        Lbl_gm30(1, 17) = Lbl_DmyHT0417
        Lbl_gm30(1, 18) = Lbl_DmyHT0418
        Lbl_gm30(1, 19) = Lbl_DmyHT0419
        Lbl_gm30(1, 20) = Lbl_DmyHT0420
        '----------------
        ReDim Gpb_gm30(1)
        Gpb_gm30(0) = Gpb_gm0300
        Gpb_gm30(1) = Gpb_gm0301

    End Sub

    ''' <summary>
    ''' A nonzero sw first overwrites each grid's check-on background color with Grid_On_BkColor,
    ''' while sw = 0 keeps the current color. In both cases each grid is then formatted by the
    ''' private overload with its own index.
    ''' </summary>
    Public Sub Set_Grid_Combi(ByVal sw As Integer, ByVal Grid_On_BkColor As Color)
        For idx As Integer = 0 To GridofCombi.Length - 1
            If sw <> 0 Then
                GridofCombi(idx).AEC_CellColorCheckOn = Grid_On_BkColor
            End If
            Set_Grid_Combi(GridofCombi(idx), idx)
        Next

    End Sub


    ''' <summary>
    ''' Sizes the grid to fit its cells exactly, with no scroll area. Grid 0 gets 7 rows and grid 1
    ''' gets 4; each column is 45 wide and each row 21 high. Width and height are each 1 plus the
    ''' summed sizes, so with 16 columns and 7 rows the grid is 721 by 148.
    ''' </summary>
    Private Sub Set_Grid_Combi(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        Dim i As Integer
        Dim SmH As Single
        Dim SmW As Single

        ' The per-column images below are assigned after this call, because they index columns
        ' that this call creates.
        Grid.Set_GridofRowCount_ImgAll(16, GcImg(0))
        For i = 0 To Grid.ColumnCount - 1
            Grid.Img_Val_False(i) = GcImg(0)
            Grid.Img_Val_True(i) = GcImg(1)
            Grid.Img_Enb_False(i) = GcImg(2)
        Next

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter

        '最初はﾗｲﾝ表示なし

        Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Grid.RowHeadersWidth = 20
        Grid.RowHeadersVisible = False     '行ﾍｯﾀﾞｰは表示しない
        Grid.ColumnHeadersHeight = 20
        Grid.ColumnHeadersVisible = False

        ' An Index other than 0 or 1 leaves RowCount at whatever the earlier calls produced.
        Select Case Index
            Case 0
                Grid.RowCount = 7
            Case 1
                Grid.RowCount = 4
        End Select


        ' Starting both sums at 1 adds one pixel beyond the summed column widths and row heights.
        SmH = 1
        SmW = 1
        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Width = 45
            '中央ぞろえ
            Grid.Columns(i).DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            SmW = SmW + Grid.Columns(i).Width
        Next i

        For i = 0 To Grid.Rows.Count - 1
            Grid.Rows(i).Height = 21
            SmH = SmH + Grid.Rows(i).Height
        Next i

        '中央ぞろえ
        Grid.RowHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter

        ' Marks three mirrored cell pairs: (2,1) with (1,2), (5,4) with (4,5), and (7,6) with
        ' (6,7). Each cell receives "True" and then "1".
        Grid.Set_CellTVal(2, 1, "True")
        Grid.Set_CellTVal(2, 1, "1")
        Grid.Set_CellTVal(1, 2, "True")
        Grid.Set_CellTVal(1, 2, "1")
        Grid.Set_CellTVal(5, 4, "True")
        Grid.Set_CellTVal(5, 4, "1")
        Grid.Set_CellTVal(4, 5, "True")
        Grid.Set_CellTVal(4, 5, "1")
        Grid.Set_CellTVal(7, 6, "True")
        Grid.Set_CellTVal(7, 6, "1")
        Grid.Set_CellTVal(6, 7, "True")
        Grid.Set_CellTVal(6, 7, "1")

        Grid.Width = CInt(SmW)
        Grid.Height = CInt(SmH)
        Grid.AEC_Gyo_CFlg = True
        Grid.AEC_Gyo_Nmax = 6
        Grid.AEC_SelectCellColor_Flg = True
        ' Makes (0,0) the current cell and then clears its selection, so the grid opens with a
        ' defined current cell but nothing highlighted.
        Grid.CurrentCell = Grid.Item(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

    End Sub

    ''' <summary>
    ''' Loads both grids from the stored flags. sw is fixed at 1, so with PIndex = 2 the slot read
    ''' is 2 * 2 + 1 = 5.
    ''' </summary>
    Public Sub Set_Grid_Combi_Data()
        Dim i As Integer
        For i = 0 To 1
            Set_Grid_Combi_Data(GridofCombi(i), i, 1, PIndex)
        Next
    End Sub

    ''' <summary>
    ''' Writes both grids back into the same slot that Set_Grid_Combi_Data reads, using PIndex * 2 +
    ''' 1.
    ''' </summary>
    Public Sub Get_Grid_Combi_Data()
        Dim i As Integer
        For i = 0 To 1
            Get_Grid_Combi_Data(GridofCombi(i), i, 1, PIndex)
        Next
    End Sub


    ''' <summary>
    ''' ix walks rows and iy walks columns, so the Kke or Kss array must be at least as large as the
    ''' grid. Any nonzero stored value shows the checked image and zero shows the unchecked one.
    ''' </summary>
    Private Sub Set_Grid_Combi_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal sw As Integer, ByVal p As Integer)
        Dim ix As Integer
        Dim iy As Integer


        For ix = 0 To Grid.Rows.Count - 1

            For iy = 0 To Grid.Columns.Count - 1
                If Index = 0 Then
                    If GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + sw).Kke(ix, iy) = 0 Then
                        Grid.ImgValue(ix, iy) = False
                        Grid.AEC_Set_Image(ix, iy)
                    Else
                        Grid.ImgValue(ix, iy) = True
                        Grid.AEC_Set_Image(ix, iy)
                    End If
                Else
                    If GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + sw).Kss(ix, iy) = 0 Then
                        Grid.ImgValue(ix, iy) = False
                        Grid.AEC_Set_Image(ix, iy)
                    Else
                        Grid.ImgValue(ix, iy) = True
                        Grid.AEC_Set_Image(ix, iy)
                    End If
                End If

            Next
        Next
        ' Runs once, after every cell's image has been set.
        Grid.Set_GridofCellEditData()

    End Sub


    ''' <summary>
    ''' A checked cell stores exactly 1 and an unchecked cell stores 0. A column hidden by
    ''' Set_Dsp_GridGpowCmbLst stores 0 whatever its image shows, so hiding a column clears those
    ''' flags in the data.
    ''' </summary>
    Private Sub Get_Grid_Combi_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal sw As Integer, ByVal p As Integer)
        Dim ix As Integer
        Dim iy As Integer

        For ix = 0 To Grid.Rows.Count - 1
            For iy = 0 To Grid.Columns.Count - 1
                If Grid.Columns(iy).Visible = True Then
                    If Index = 0 Then
                        If Grid.ImgValue(ix, iy) = False Then
                            GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + sw).Kke(ix, iy) = 0
                        Else
                            GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + sw).Kke(ix, iy) = 1
                        End If
                    Else
                        If Grid.ImgValue(ix, iy) = False Then
                            GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + sw).Kss(ix, iy) = 0
                        Else
                            GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + sw).Kss(ix, iy) = 1
                        End If
                    End If
                Else
                    If Index = 0 Then
                        GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + sw).Kke(ix, iy) = 0
                    Else
                        GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + sw).Kss(ix, iy) = 0
                    End If
                End If
            Next
        Next

    End Sub


    ''' <summary>
    ''' Places all 21 labels of both grids at their full-layout positions. Left is a multiple of the
    ''' 45-pixel column width, and Top is 3 for the upper label row and 27 for the lower one. This
    ''' must run before Set_Dsp_GridGpowCmbLst, which shifts labels by relative amounts; without
    ''' this reset, repeated calls would push the labels further left each time.
    ''' </summary>
    Public Sub Set_Zhy_Pnl_GpowCmbLst()
        Dim j As Integer
        Dim iy As Integer

        For j = 0 To 1
            iy = 0
            Lbl_gm30(j, iy).Left = 0
            Lbl_gm30(j, iy).Top = 3
            iy += 1
            Lbl_gm30(j, iy).Left = 45 * 1
            Lbl_gm30(j, iy).Top = 3
            iy += 1
            Lbl_gm30(j, iy).Left = 45 * 1
            Lbl_gm30(j, iy).Top = 27
            iy += 1
            Lbl_gm30(j, iy).Left = 45 * 2
            Lbl_gm30(j, iy).Top = 27

            iy += 1
            Lbl_gm30(j, iy).Left = 45 * 3
            Lbl_gm30(j, iy).Top = 3
            iy += 1
            Lbl_gm30(j, iy).Left = 45 * 4
            Lbl_gm30(j, iy).Top = 3
            iy += 1
            Lbl_gm30(j, iy).Left = 45 * 4
            Lbl_gm30(j, iy).Top = 27
            iy += 1
            Lbl_gm30(j, iy).Left = 45 * 5
            Lbl_gm30(j, iy).Top = 27
            iy += 1
            Lbl_gm30(j, iy).Left = 45 * 6
            Lbl_gm30(j, iy).Top = 3
            iy += 1
            Lbl_gm30(j, iy).Left = 45 * 6
            Lbl_gm30(j, iy).Top = 27
            iy += 1
            Lbl_gm30(j, iy).Left = 45 * 7
            Lbl_gm30(j, iy).Top = 27
            iy += 1
            Lbl_gm30(j, iy).Left = 45 * 8
            Lbl_gm30(j, iy).Top = 3
            iy += 1
            Lbl_gm30(j, iy).Left = 45 * 8
            Lbl_gm30(j, iy).Top = 27
            iy += 1
            Lbl_gm30(j, iy).Left = 45 * 9
            Lbl_gm30(j, iy).Top = 27
            iy += 1
            Lbl_gm30(j, iy).Left = 45 * 10
            Lbl_gm30(j, iy).Top = 27
            iy += 1
            Lbl_gm30(j, iy).Left = 45 * 11
            Lbl_gm30(j, iy).Top = 27

            iy += 1
            Lbl_gm30(j, iy).Left = 45 * 12
            Lbl_gm30(j, iy).Top = 3

            iy += 1
            Lbl_gm30(j, iy).Left = 45 * 12
            Lbl_gm30(j, iy).Top = 27
            iy += 1
            Lbl_gm30(j, iy).Left = 45 * 13
            Lbl_gm30(j, iy).Top = 27
            iy += 1
            Lbl_gm30(j, iy).Left = 45 * 14
            Lbl_gm30(j, iy).Top = 27
            iy += 1
            Lbl_gm30(j, iy).Left = 45 * 15
            Lbl_gm30(j, iy).Top = 27

            ' Undoes any hiding left over from a previous Set_Dsp_GridGpowCmbLst call.
            For iy = 0 To 20
                Lbl_gm30(j, iy).Visible = True
                Lbl_gm30(j, iy).Enabled = True
            Next
        Next


    End Sub


    ''' <summary>
    ''' Reads the first cell of several rows of AEC, the main form's grid. Each False row hides a
    ''' group of this grid's columns and their labels, then moves every later label left by 45 per
    ''' hidden column. For example, a False row 1 hides columns 1 and 2 and labels 1 to 3, and moves
    ''' labels 4 to 20 left by 90.
    ''' </summary>
    Private Sub Set_Dsp_GridGpowCmbLst(ByVal AEC As AEC_GRID, ByVal Grid As AEC_GRID, ByVal i As Integer, ByVal MFrm As frmMain)
        Dim Idx As Integer
        Dim f As Single
        f = 1

        Dim ix As Integer
        If AEC.Rows(0).Cells(0).Value = False Then
            Grid.Columns(0).Visible = False
            Lbl_gm30(i, 0).Visible = False
            Lbl_gm30(i, 0).Enabled = False
            For ix = 1 To 20
                Lbl_gm30(i, ix).Left = Lbl_gm30(i, ix).Left - 45 * 1
            Next
        End If
        If AEC.Rows(1).Cells(0).Value = False Then
            Grid.Columns(1).Visible = False
            Grid.Columns(2).Visible = False
            Lbl_gm30(i, 1).Visible = False
            Lbl_gm30(i, 1).Enabled = False
            Lbl_gm30(i, 2).Visible = False
            Lbl_gm30(i, 2).Enabled = False
            Lbl_gm30(i, 3).Visible = False
            Lbl_gm30(i, 3).Enabled = False
            For ix = 4 To 20
                Lbl_gm30(i, ix).Left = Lbl_gm30(i, ix).Left - 45 * 2
            Next
        End If

        ' Grid 1 always hides column 3 and label 4; grid 0 hides them only when row 3 of AEC is
        ' False.
        If i = 0 Then
            If AEC.Rows(3).Cells(0).Value = False Then
                Grid.Columns(3).Visible = False
                Lbl_gm30(i, 4).Visible = False
                Lbl_gm30(i, 4).Enabled = False
                For ix = 5 To 20
                    Lbl_gm30(i, ix).Left = Lbl_gm30(i, ix).Left - 45 * 1
                Next
            End If
        Else
            Grid.Columns(3).Visible = False
            Lbl_gm30(i, 4).Visible = False
            Lbl_gm30(i, 4).Enabled = False
            For ix = 5 To 20
                Lbl_gm30(i, ix).Left = Lbl_gm30(i, ix).Left - 45 * 1
            Next
        End If
        ' The checked state of Opt_gm00(7) chooses which AEC row controls columns 4 and 5 (row 4
        ' if checked, otherwise row 3). It also chooses the texts of labels 5 and 8.
        If MFrm.Opt_gm00(7).Checked Then
            Idx = 4
        Else
            Idx = 3
        End If
        If AEC.Rows(Idx).Cells(0).Value = False Then
            Grid.Columns(4).Visible = False
            Grid.Columns(5).Visible = False
            Lbl_gm30(i, 5).Visible = False
            Lbl_gm30(i, 5).Enabled = False
            Lbl_gm30(i, 6).Visible = False
            Lbl_gm30(i, 6).Enabled = False
            Lbl_gm30(i, 7).Visible = False
            Lbl_gm30(i, 7).Enabled = False
            For ix = 8 To 20
                Lbl_gm30(i, ix).Left = Lbl_gm30(i, ix).Left - 45 * 2
            Next
        Else
            If MFrm.Opt_gm00(7).Checked Then
                Lbl_gm30(i, 5).Text = "主働土圧"
            Else
                Lbl_gm30(i, 5).Text = "上載荷重"
            End If
        End If
        If AEC.Rows(4).Cells(0).Value = False Then
            Grid.Columns(6).Visible = False
            Grid.Columns(7).Visible = False
            Lbl_gm30(i, 8).Visible = False
            Lbl_gm30(i, 8).Enabled = False
            Lbl_gm30(i, 9).Visible = False
            Lbl_gm30(i, 9).Enabled = False
            Lbl_gm30(i, 10).Visible = False
            Lbl_gm30(i, 10).Enabled = False
            For ix = 11 To 20
                Lbl_gm30(i, ix).Left = Lbl_gm30(i, ix).Left - 45 * 2
            Next
        Else
            If MFrm.Opt_gm00(7).Checked Then
                Lbl_gm30(i, 8).Text = "受働土圧"
            Else
                Lbl_gm30(i, 8).Text = "土圧"
            End If
        End If
        If AEC.Rows(5).Cells(0).Value = False Then
            Grid.Columns(8).Visible = False
            Grid.Columns(9).Visible = False
            Grid.Columns(10).Visible = False
            Grid.Columns(11).Visible = False
            Lbl_gm30(i, 11).Visible = False
            Lbl_gm30(i, 11).Enabled = False
            Lbl_gm30(i, 12).Visible = False
            Lbl_gm30(i, 12).Enabled = False
            Lbl_gm30(i, 13).Visible = False
            Lbl_gm30(i, 13).Enabled = False
            Lbl_gm30(i, 14).Visible = False
            Lbl_gm30(i, 14).Enabled = False
            Lbl_gm30(i, 15).Visible = False
            Lbl_gm30(i, 15).Enabled = False
            For ix = 16 To 20
                Lbl_gm30(i, ix).Left = Lbl_gm30(i, ix).Left - 45 * 4
            Next
        End If
        ' Labels 16 to 20 are the last ones, so hiding this group shifts nothing.
        If AEC.Rows(6).Cells(0).Value = False Then
            Grid.Columns(12).Visible = False
            Grid.Columns(13).Visible = False
            Grid.Columns(14).Visible = False
            Grid.Columns(15).Visible = False

            Lbl_gm30(i, 16).Visible = False
            Lbl_gm30(i, 16).Enabled = False
            Lbl_gm30(i, 17).Visible = False
            Lbl_gm30(i, 17).Enabled = False
            Lbl_gm30(i, 18).Visible = False
            Lbl_gm30(i, 18).Enabled = False
            Lbl_gm30(i, 19).Visible = False
            Lbl_gm30(i, 19).Enabled = False
            Lbl_gm30(i, 20).Visible = False
            Lbl_gm30(i, 20).Enabled = False

        End If

        ' Recomputes the width from the visible columns only, plus 1. With 16 columns of which 2
        ' are hidden, the width is 1 + 14 * 45 = 631. The loop reuses i, which is no longer needed
        ' as the grid index at this point.
        For i = 0 To Grid.Columns.Count - 1
            If Grid.Columns(i).Visible = True Then
                f = f + Grid.Columns(i).Width
            End If
        Next i

        Grid.Width = CInt(f)

    End Sub


    ''' <summary>
    ''' When Opt_gm0000 is checked, only group 0's caption changes and group 1 keeps its previous
    ''' caption. Group 1 is visible and enabled only when Opt_gm0001 or Opt_gm0002 is checked, and
    ''' Opt_gm0002 replaces both captions last.
    ''' </summary>
    Public Sub Set_Dsp(ByVal MFrm As frmMain)
        Dim idx As Integer

        If MFrm.Opt_gm0000.Checked = True Then
            idx = 0
            Gpb_gm30(idx).Text = "許容応力度法"
        Else
            Gpb_gm30(0).Text = "終局限界"
            Gpb_gm30(1).Text = "使用限界"
        End If

        idx = 1
        Gpb_gm30(idx).Visible = CType(MFrm.Opt_gm0001.Checked Or MFrm.Opt_gm0002.Checked, Boolean)
        Gpb_gm30(idx).Enabled = CType(MFrm.Opt_gm0001.Checked Or MFrm.Opt_gm0002.Checked, Boolean)

        If MFrm.Opt_gm0002.Checked Then
            Gpb_gm30(0).Text = "安全性(断面破壊)"
            Gpb_gm30(1).Text = "使用性"
        End If

    End Sub

    ''' <summary>
    ''' Order matters: labels are reset first, and each grid shows all its columns before the main
    ''' form's row (PIndex, 1) hides some again.
    ''' </summary>
    Public Sub Set_KWS(ByVal MFrm As frmMain)
        '組合せグリッドの設定
        Set_Zhy_Pnl_GpowCmbLst()

        For i As Integer = 0 To 1
            ' The hiding step only ever sets Visible to False, so columns are shown again here
            ' first; otherwise columns hidden by an earlier call would stay hidden.
            Set_Grid_Cmb_Visible(GridofCombi(i))
            Set_Dsp_GridGpowCmbLst(MFrm.GridofCmbLst(PIndex, 1), GridofCombi(i), i, MFrm)
        Next

    End Sub

    Private Sub Set_Grid_Cmb_Visible(ByVal Grid As AEC_GRID)
        Dim i As Integer
        '特定の列が非表示になっている物がある 
        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Visible = True
        Next
    End Sub

    ''' <summary>
    ''' Returns -1 if any cell differs from the stored Kke or Kss value, and sets chKMWS(PIndex, 1)
    ''' to True in that case. Otherwise it returns 0, including when Sw_KntP_Hk or Sw_KntP_D for
    ''' (PIndex, 1) is 0. The loop body runs once because i becomes 1. Unlike Get_Grid_Combi_Data,
    ''' hidden columns are compared by their image rather than treated as 0.
    ''' </summary>
    Public Function ChkTabData_KWS() As Integer
        Dim i As Integer
        Dim j As Integer
        Dim p As Integer
        Dim idx As Integer

        i = 0
        idx = 0
        Do While idx = 0 And i = 0
            '3-3 使用限界状態
            p = PIndex
            j = 1
            If GALDERENData.khn.Sw_KntP_Hk(p, j) = 0 Then
            ElseIf GALDERENData.khn.Sw_KntP_D(p, j) = 0 Then
            Else

                For ix As Integer = 0 To 1
                    '編集データ移行
                    GridofCombi(ix).EndEdit()
                    For iz As Integer = 0 To GridofCombi(ix).RowCount - 1
                        For iv As Integer = 0 To GridofCombi(ix).ColumnCount - 1
                            If ix = 0 Then
                                If GridofCombi(ix).ImgValue(iz, iv) = False Then
                                    If GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + j).Kke(iz, iv) <> 0 Then
                                        idx = -1
                                        chKMWS(p, j) = True
                                    End If
                                Else
                                    If GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + j).Kke(iz, iv) <> 1 Then
                                        idx = -1
                                        chKMWS(p, j) = True
                                    End If
                                End If
                            Else
                                If GridofCombi(ix).ImgValue(iz, iv) = False Then
                                    If GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + j).Kss(iz, iv) <> 0 Then
                                        idx = -1
                                        chKMWS(p, j) = True
                                    End If
                                Else
                                    If GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + j).Kss(iz, iv) <> 1 Then
                                        idx = -1
                                        chKMWS(p, j) = True
                                    End If
                                End If
                            End If
                        Next
                    Next
                Next

            End If
            i = 1
        Loop

        Return idx
    End Function

    ''' <summary>
    ''' The panel and tab are shown and enabled only when pvl is nonzero and Bvl is True; every
    ''' other combination hides and disables both.
    ''' </summary>
    Public Sub Set_Tab_Enabled_Combi(ByVal pvl As Integer, ByVal Bvl As Boolean)
        'KWS  Bvl : frmMainへの返し
        If pvl = 0 Then
            Pnl_gm0301.Visible = False
            Tab_P031.Enabled = False
        Else
            If Bvl = False Then
                Pnl_gm0301.Visible = False
                Tab_P031.Enabled = False
            Else
                Pnl_gm0301.Visible = True
                Tab_P031.Enabled = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' Reads combination data into GALDERENData with File_Open_KMWS, then calls SetTabData_KWS on
    ''' frmM_KMSkju.
    ''' </summary>
    Private Sub Btn_gm0300_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0300.Click
        '組合せデータ読込
        File_Open_KMWS(GALDERENData)

        frmM_KMSkju.SetTabData_KWS()

    End Sub

    ''' <summary>
    ''' Saves the current GALDERENData with File_Save_KMWS, without first copying this form's grids
    ''' back through Get_Grid_Combi_Data.
    ''' </summary>
    Private Sub Btn_gm0310_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0310.Click
        'ファイルの保存  
        frmMain.ChkGALDERENData()
        ' Writes GALDERENData after frmMain.ChkGALDERENData has run on it.
        File_Save_KMWS(GALDERENData)
    End Sub

End Class
End Namespace

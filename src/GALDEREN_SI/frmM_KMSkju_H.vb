' Lets the user tick which load components combine, in two check-image grids for one direction
' index, and keeps those ticks in step with the KMWS records in GALDERENData. Set_Control_Kws must
' run first. It stores the direction index and gathers the designer grids, header labels and group
' boxes into arrays that every other method indexes. Set_Grid_Combi then shapes the grids. Set_KWS
' lays out the header labels and hides the columns whose loads are off in the main form's load
' list, and Set_Dsp captions and shows the group boxes. Set_Grid_Combi_Data and
' Get_Grid_Combi_Data copy ticks between the grids and the stored data, with grid 0 matched to Kke
' and grid 1 to Kss. ChkTabData_KWS reports whether the grids differ from what is stored.
Namespace GALDEREN_SI
Public Class frmM_KMSkju_H
    ''' <summary>
    ''' Direction index saved by Set_Control_Kws. The data methods use it as p in the KMWS column p
    ''' * 2 + sw, so index 1 with sw 0 reads column 2.
    ''' </summary>
    Private PIndex As Integer
    ''' <summary>
    ''' Cell images for the grids: slot 0 is the unticked image, slot 1 the ticked one, and slot 2
    ''' the image for disabled unticked cells, which is image 0 again.
    ''' </summary>
    Private GcImg() As Bitmap
    Private GridofCombi() As GARDENIA_GRID                       '常時、地震時
    ''' <summary>
    ''' Header labels per grid: the first index picks the grid and the second picks the label. Only
    ''' slots 0 to 24 are filled and used by the layout methods.
    ''' </summary>
    Private Lbl_gm30(,) As Windows.Forms.Label
    ''' <summary>
    ''' Group boxes around the two grids; Set_Dsp sets their captions and may hide box 1.
    ''' </summary>
    Private Gpb_gm30() As Windows.Forms.GroupBox            '終局、使用限界
    Public ToolStripStatusLabel1 As ToolStripStatusLabel
    Private Sub frmM_KMSkju_H_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Must run before any other method here, since they all index the arrays it fills. Calling it
    ''' again rebuilds the arrays from the same designer controls.
    ''' </summary>
    Public Sub Set_Control_Kws(ByVal Index As Integer)
        '
        Dim pZup As Object
        Dim pNz As Integer
        Dim mx As Integer
        '
        PIndex = Index
        '
        ReDim GcImg(2)
        GcImg(0) = ImageList1.Images.Item(0)
        GcImg(1) = ImageList1.Images.Item(1)
        GcImg(2) = ImageList1.Images.Item(0)
        '
        Select Case Index
            Case 0
                Tab_P030.Text = "法線直角方向－水平"
            Case Else
                Tab_P030.Text = "法線平行方向－水平"
        End Select
        '
        ReDim GridofCombi(1)
        ' The position in this array decides which stored data a grid gets: position 0 is paired
        ' with Kke and position 1 with Kss throughout the file.
        GridofCombi(0) = GridofCombi000
        GridofCombi(1) = GridofCombi001
        '
        ReDim Lbl_gm30(1, 30)

        ' Row 0 of the label array heads grid 0. Label slot numbers do not match grid column
        ' numbers; Set_Zhy_Pnl_GpowCmbLst places them so that one upper label can span several
        ' columns.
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
        Lbl_gm30(0, 21) = Lbl_DmyHT0221
        Lbl_gm30(0, 22) = Lbl_DmyHT0222
        Lbl_gm30(0, 23) = Lbl_DmyHT0223
        Lbl_gm30(0, 24) = Lbl_DmyHT0224


        ' Row 1 heads grid 1 with the same layout, so both rows are placed and hidden by the same
        ' rules.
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
        Lbl_gm30(1, 21) = Lbl_DmyHT0421
        Lbl_gm30(1, 22) = Lbl_DmyHT0422
        Lbl_gm30(1, 23) = Lbl_DmyHT0423
        Lbl_gm30(1, 24) = Lbl_DmyHT0424

        ' Box 0 and box 1 match label rows 0 and 1 and grids 0 and 1.
        ReDim Gpb_gm30(1)
        Gpb_gm30(0) = Gpb_gm0300
        Gpb_gm30(1) = Gpb_gm0301


    End Sub
    ''' <summary>
    ''' With sw nonzero, the ticked-cell colour is also set before styling; with sw 0 each grid
    ''' keeps its current colour. Needs GcImg and GridofCombi from Set_Control_Kws.
    ''' </summary>
    Public Sub Set_Grid_Combi(ByVal sw As Integer, ByVal Grid_On_BkColor As Color)
        Dim i As Integer
        '
        For i = 0 To GridofCombi.Length - 1
            If sw <> 0 Then
                GridofCombi(i).GARDENIA_CellColorCheckOn = Grid_On_BkColor
            End If
            Call Set_Grid_Combi(GridofCombi(i), i)
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds one grid's images, style, size and preset cells. Index 0 gets 7 rows and index 1
    ''' gets 4; any other index keeps the row count left by Set_GridofRowCount_ImgAll.
    ''' </summary>
    Private Sub Set_Grid_Combi(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer)
        Dim Zhg As Single
        Dim Zwd As Single
        Dim w As Single
        Dim j As Integer
        Dim i As Integer
        '
        Call Grid.Set_GridofRowCount_ImgAll(18, GcImg(0))
        ' Every column gets the same three images, so a cell's picture depends only on its tick
        ' and enabled state, not on its column.
        For j = 0 To Grid.ColumnCount - 1
            Grid.Img_Val_False(j) = GcImg(0)
            Grid.Img_Val_True(j) = GcImg(1)
            Grid.Img_Enb_False(j) = GcImg(2)
        Next
        '
        With Grid
            ' Headers are hidden because the labels in Lbl_gm30 sit above the grid and act as its
            ' column headings.
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .BorderStyle = BorderStyle.None
            .RowHeadersWidth = 20
            .RowHeadersVisible = False
            .ColumnHeadersHeight = 20
            .ColumnHeadersVisible = False
            '
            Select Case Index
                Case 0
                    .RowCount = 7
                Case 1
                    .RowCount = 4
            End Select
            '
            Zhg = 1
            Zwd = 1
            For j = 0 To .Columns.Count - 1
                .Columns(j).Width = 45
                .Columns(j).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                Zwd = Zwd + .Columns(j).Width
            Next
            For j = 0 To .Rows.Count - 1
                .Rows(j).Height = 21
                Zhg = Zhg + .Rows(j).Height
            Next
            '
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' Seven cells are preset in mirror pairs such as (3, 2) and (2, 3), each written first
            ' as "True" and then as "1". Both grids get the same cells.
            .Set_CellTVal(3, 2, "True")
            .Set_CellTVal(3, 2, "1")

            .Set_CellTVal(2, 3, "True")
            .Set_CellTVal(2, 3, "1")

            .Set_CellTVal(6, 5, "True")
            .Set_CellTVal(6, 5, "1")

            .Set_CellTVal(5, 6, "True")
            .Set_CellTVal(5, 6, "1")

            .Set_CellTVal(7, 6, "True")
            .Set_CellTVal(7, 6, "1")


            .Set_CellTVal(9, 8, "True")
            .Set_CellTVal(9, 8, "1")

            .Set_CellTVal(8, 9, "True")
            .Set_CellTVal(8, 9, "1")

            .Width = Zwd
            .Height = Zhg

            .GARDENIA_Gyo_CFlg = True
            .GARDENIA_Gyo_Nmax = 6
            .GARDENIA_SelectCellColor_Flg = True
            ' Setting CurrentCell to the first cell and then deselecting it and its row leaves the
            ' grid with no highlighted selection at the start.
            .CurrentCell = .Item(0, 0)
            .CurrentCell.Selected = False
            .CurrentRow.Selected = False
        End With
    End Sub

    ''' <summary>
    ''' Fills both grids from the stored data for the current PIndex with sw 0. Call it after
    ''' Set_Grid_Combi so the row and column counts it loops over are set.
    ''' </summary>
    Public Sub Set_Grid_Combi_Data()
        Dim i As Integer

        For i = 0 To 1
            Call Set_Grid_Combi_Data(GridofCombi(i), i, 0, PIndex)
        Next
    End Sub
    ''' <summary>
    ''' Writes both grids back into the same KMWS record that Set_Grid_Combi_Data reads, for the
    ''' current PIndex with sw 0.
    ''' </summary>
    Public Sub Get_Grid_Combi_Data()
        Dim i As Integer

        For i = 0 To 1
            Call Get_Grid_Combi_Data(GridofCombi(i), i, 0, PIndex)
        Next
    End Sub
    ''' <summary>
    ''' Grid 0 reads Kke and grid 1 reads Kss from record KMWS(khn.sww, p * 2 + sw). Any nonzero
    ''' value counts as ticked, so a stored 2 shows as ticked and Get_Grid_Combi_Data later writes
    ''' it back as 1.
    ''' </summary>
    Private Sub Set_Grid_Combi_Data(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer, ByVal sw As Integer, ByVal p As Integer)
        Dim i As Integer
        Dim j As Integer

        With Grid
            For i = 0 To .Rows.Count - 1
                For j = 0 To .Columns.Count - 1
                    If Index = 0 Then
                        If GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + sw).Kke(i, j) = 0 Then
                            .ImgValue(i, j) = False
                            .GARDENIA_Set_Image(i, j)
                        Else
                            .ImgValue(i, j) = True
                            .GARDENIA_Set_Image(i, j)
                        End If
                    Else
                        If GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + sw).Kss(i, j) = 0 Then
                            .ImgValue(i, j) = False
                            .GARDENIA_Set_Image(i, j)
                        Else
                            .ImgValue(i, j) = True
                            .GARDENIA_Set_Image(i, j)
                        End If
                    End If
                Next
            Next
        End With
        Grid.Set_GridofCellEditData()
    End Sub
    ''' <summary>
    ''' Only 0 and 1 are written. Columns hidden by Set_Dsp_GridGpowCmbLst store 0 whatever their
    ''' tick, so a load that is off in the load list drops out of every stored combination.
    ''' </summary>
    Private Sub Get_Grid_Combi_Data(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer, ByVal sw As Integer, ByVal p As Integer)
        Dim i As Integer
        Dim j As Integer

        With Grid
            For i = 0 To .Rows.Count - 1
                For j = 0 To .Columns.Count - 1
                    If .Columns(j).Visible = True Then
                        If Index = 0 Then
                            If .ImgValue(i, j) = False Then
                                GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + sw).Kke(i, j) = 0
                            Else
                                GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + sw).Kke(i, j) = 1
                            End If
                        Else
                            If .ImgValue(i, j) = False Then
                                GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + sw).Kss(i, j) = 0
                            Else
                                GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + sw).Kss(i, j) = 1
                            End If
                        End If
                    Else
                        If Index = 0 Then
                            GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + sw).Kke(i, j) = 0
                        Else
                            GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + sw).Kss(i, j) = 0
                        End If
                    End If
                Next
            Next
        End With
    End Sub
    ''' <summary>
    ''' Puts each grid's labels back at their base positions, 45 per grid column, with Top 3 for
    ''' upper labels and 27 for lower ones. An upper label with lower labels under it heads those
    ''' columns: label 2 at 90 spans labels 3 and 4 at 90 and 135. Set_Dsp_GridGpowCmbLst shifts
    ''' labels relative to these positions, so this must run before it each time.
    ''' </summary>
    Public Sub Set_Zhy_Pnl_GpowCmbLst()
        Dim i As Integer
        Dim j As Integer

        With Me
            For i = 0 To 1              '(0:終局,1:使用限界)
                j = 0
                Lbl_gm30(i, j).Left = 0
                Lbl_gm30(i, j).Top = 3

                j = j + 1
                Lbl_gm30(i, j).Left = 45
                Lbl_gm30(i, j).Top = 3

                j = j + 1
                Lbl_gm30(i, j).Left = 90
                Lbl_gm30(i, j).Top = 3

                j = j + 1
                Lbl_gm30(i, j).Left = 90
                Lbl_gm30(i, j).Top = 27

                j = j + 1
                Lbl_gm30(i, j).Left = 135
                Lbl_gm30(i, j).Top = 27

                j = j + 1
                Lbl_gm30(i, j).Left = 180
                Lbl_gm30(i, j).Top = 3

                j = j + 1
                Lbl_gm30(i, j).Left = 225
                Lbl_gm30(i, j).Top = 3

                j = j + 1
                Lbl_gm30(i, j).Left = 225
                Lbl_gm30(i, j).Top = 27

                j = j + 1
                Lbl_gm30(i, j).Left = 270
                Lbl_gm30(i, j).Top = 27

                j = j + 1
                Lbl_gm30(i, j).Left = 315
                Lbl_gm30(i, j).Top = 3

                j = j + 1
                Lbl_gm30(i, j).Left = 360
                Lbl_gm30(i, j).Top = 3

                j = j + 1
                Lbl_gm30(i, j).Left = 405
                Lbl_gm30(i, j).Top = 3

                j = j + 1
                Lbl_gm30(i, j).Left = 450
                Lbl_gm30(i, j).Top = 3

                j = j + 1
                Lbl_gm30(i, j).Left = 450
                Lbl_gm30(i, j).Top = 27

                j = j + 1
                Lbl_gm30(i, j).Left = 495
                Lbl_gm30(i, j).Top = 27

                j = j + 1
                Lbl_gm30(i, j).Left = 540
                Lbl_gm30(i, j).Top = 27


                j = j + 1
                Lbl_gm30(i, j).Left = 585
                Lbl_gm30(i, j).Top = 27


                j = j + 1
                Lbl_gm30(i, j).Left = 630
                Lbl_gm30(i, j).Top = 3

                j = j + 1
                Lbl_gm30(i, j).Left = 630
                Lbl_gm30(i, j).Top = 27

                j = j + 1
                Lbl_gm30(i, j).Left = 675
                Lbl_gm30(i, j).Top = 27

                j = j + 1
                Lbl_gm30(i, j).Left = 720
                Lbl_gm30(i, j).Top = 27

                j = j + 1
                Lbl_gm30(i, j).Left = 765
                Lbl_gm30(i, j).Top = 27


                ' Labels 22 to 24 sit over the same columns 8 and 9 as labels 10 and 11.
                ' Set_Dsp_GridGpowCmbLst keeps one set and hides the other, depending on option 7
                ' of the main form.
                Lbl_gm30(i, 22).Left = 360
                Lbl_gm30(i, 22).Top = 3

                Lbl_gm30(i, 23).Left = 360
                Lbl_gm30(i, 23).Top = 27

                Lbl_gm30(i, 24).Left = 405
                Lbl_gm30(i, 24).Top = 27


                ' Every label starts visible and enabled, so Set_Dsp_GridGpowCmbLst only has to
                ' turn labels off.
                For j = 0 To 24
                    Lbl_gm30(i, j).Visible = True
                    Lbl_gm30(i, j).Enabled = True
                Next

            Next
        End With
    End Sub
    ''' <summary>
    ''' Hides the grid columns and header labels of loads that are off in the load list (GARDENIA,
    ''' column 0 of each row). It then slides the later labels left by 45 for each hidden grid
    ''' column, so the headers stay over the visible columns.
    ''' </summary>
    Private Sub Set_Dsp_GridGpowCmbLst(ByVal GARDENIA As GARDENIA_GRID, ByVal Grid As GARDENIA_GRID, ByVal i As Integer, ByVal MFrm As frmMain)
        '
        Dim pZup As Object, j As Integer, z As Integer
        Dim pNz As Integer
        Dim Zwd As Single
        '
        Zwd = 1
        ' Row 0 drives grid columns 0 and 1. When it is on, the text of label 0 follows option 4
        ' of the main form.
        If GARDENIA.Rows(0).Cells(0).Value = False Then
            Grid.Columns(0).Visible = False
            Grid.Columns(1).Visible = False
            Lbl_gm30(i, 0).Visible = False
            Lbl_gm30(i, 0).Enabled = False

            Lbl_gm30(i, 1).Visible = False
            Lbl_gm30(i, 1).Enabled = False

            For j = 2 To 24
                Lbl_gm30(i, j).Left = Lbl_gm30(i, j).Left - 90
            Next
            '
        Else
            If MFrm.Opt_gm00(4).Checked = True Then
                Lbl_gm30(i, 0).Text = "残留水圧"
            Else
                Lbl_gm30(i, 0).Text = "波圧"
            End If
        End If
        ' With option 7 checked, pNz is 0, so columns 2 and 3 follow row 0, the same row as
        ' columns 0 and 1. Otherwise they follow row 2.
        If MFrm.Opt_gm00(7).Checked = True Then
            pNz = 0
        Else
            pNz = 2
        End If

        ' Three labels are hidden here but only two columns, so the shift is 90: label 2 heads
        ' labels 3 and 4.
        If GARDENIA.Rows(pNz).Cells(0).Value = False Then
            Grid.Columns(2).Visible = False
            Grid.Columns(3).Visible = False
            Lbl_gm30(i, 2).Visible = False
            Lbl_gm30(i, 2).Enabled = False

            Lbl_gm30(i, 3).Visible = False
            Lbl_gm30(i, 3).Enabled = False

            Lbl_gm30(i, 4).Visible = False
            Lbl_gm30(i, 4).Enabled = False

            For j = 5 To 24
                Lbl_gm30(i, j).Left = Lbl_gm30(i, j).Left - 90
            Next
            '
        Else
            If MFrm.Opt_gm00(7).Checked = True Then
                Lbl_gm30(i, 2).Text = "静水圧"
            Else
                Lbl_gm30(i, 2).Text = "タイ材反力"
            End If
        End If

        ' Row 3 controls the single column 4, so the later labels move by one width of 45.
        If GARDENIA.Rows(3).Cells(0).Value = False Then
            Grid.Columns(4).Visible = False
            Lbl_gm30(i, 5).Visible = False
            Lbl_gm30(i, 5).Enabled = False

            For j = 6 To 24
                Lbl_gm30(i, j).Left = Lbl_gm30(i, j).Left - 45
            Next
        End If

        ' Row 4 controls columns 5 and 6, which sit under label 6 and its two lower labels 7 and
        ' 8, so the shift is 90.
        If GARDENIA.Rows(4).Cells(0).Value = False Then
            Grid.Columns(5).Visible = False
            Grid.Columns(6).Visible = False

            Lbl_gm30(i, 6).Visible = False
            Lbl_gm30(i, 6).Enabled = False

            Lbl_gm30(i, 7).Visible = False
            Lbl_gm30(i, 7).Enabled = False

            Lbl_gm30(i, 8).Visible = False
            Lbl_gm30(i, 8).Enabled = False

            For j = 9 To 24
                Lbl_gm30(i, j).Left = Lbl_gm30(i, j).Left - 90
            Next

        Else
            If MFrm.Opt_gm00(7).Checked = True Then
                Lbl_gm30(i, 6).Text = "主働土圧"
            Else
                Lbl_gm30(i, 6).Text = "土圧"
            End If
        End If

        If GARDENIA.Rows(5).Cells(0).Value = False Then
            Grid.Columns(7).Visible = False
            Lbl_gm30(i, 9).Visible = False
            Lbl_gm30(i, 9).Enabled = False

            For j = 10 To 24
                Lbl_gm30(i, j).Left = Lbl_gm30(i, j).Left - 45
            Next
        End If

        ' With option 7 checked, columns 8 and 9 stay visible under labels 22 to 24, and labels 10
        ' and 11 are hidden. Otherwise rows 6 and 7 decide columns 8 and 9, and labels 22 to 24
        ' are hidden.
        If MFrm.Opt_gm00(7).Checked = True Then
            Lbl_gm30(i, 10).Visible = False
            Lbl_gm30(i, 10).Enabled = False

            Lbl_gm30(i, 11).Visible = False
            Lbl_gm30(i, 11).Enabled = False
        Else
            Lbl_gm30(i, 22).Visible = False
            Lbl_gm30(i, 22).Enabled = False
            Lbl_gm30(i, 23).Visible = False
            Lbl_gm30(i, 23).Enabled = False
            Lbl_gm30(i, 24).Visible = False
            Lbl_gm30(i, 24).Enabled = False

            pNz = 6
            If GARDENIA.Rows(pNz).Cells(0).Value = False Then
                Grid.Columns(8).Visible = False
                Lbl_gm30(i, 10).Visible = False
                Lbl_gm30(i, 10).Enabled = False

                ' The shift stops at 21 because labels 22 to 24 are hidden in this branch.
                For z = 11 To 21
                    Lbl_gm30(i, z).Left = Lbl_gm30(i, z).Left - 45
                Next
            End If

            pNz = 7
            If GARDENIA.Rows(pNz).Cells(0).Value = False Then
                Grid.Columns(9).Visible = False
                Lbl_gm30(i, 11).Visible = False
                Lbl_gm30(i, 11).Enabled = False

                For z = 12 To 21
                    Lbl_gm30(i, z).Left = Lbl_gm30(i, z).Left - 45
                Next
            End If
        End If

        ' Row 8 controls four columns, so labels 17 to 21 move 180, four widths of 45.
        If GARDENIA.Rows(8).Cells(0).Value = False Then
            Grid.Columns(10).Visible = False
            Grid.Columns(11).Visible = False
            Grid.Columns(12).Visible = False
            Grid.Columns(13).Visible = False
            Lbl_gm30(i, 12).Visible = False
            Lbl_gm30(i, 12).Enabled = False

            Lbl_gm30(i, 13).Visible = False
            Lbl_gm30(i, 13).Enabled = False

            Lbl_gm30(i, 14).Visible = False
            Lbl_gm30(i, 14).Enabled = False

            Lbl_gm30(i, 15).Visible = False
            Lbl_gm30(i, 15).Enabled = False

            Lbl_gm30(i, 16).Visible = False
            Lbl_gm30(i, 16).Enabled = False

            For z = 17 To 21
                Lbl_gm30(i, z).Left = Lbl_gm30(i, z).Left - 180
            Next
        End If

        ' Nothing follows columns 14 to 17, so no labels need to move.
        If GARDENIA.Rows(9).Cells(0).Value = False Then
            Grid.Columns(14).Visible = False
            Grid.Columns(15).Visible = False
            Grid.Columns(16).Visible = False
            Grid.Columns(17).Visible = False
            Lbl_gm30(i, 17).Visible = False
            Lbl_gm30(i, 17).Enabled = False

            Lbl_gm30(i, 18).Visible = False
            Lbl_gm30(i, 18).Enabled = False

            Lbl_gm30(i, 19).Visible = False
            Lbl_gm30(i, 19).Enabled = False

            Lbl_gm30(i, 20).Visible = False
            Lbl_gm30(i, 20).Enabled = False

            Lbl_gm30(i, 21).Visible = False
            Lbl_gm30(i, 21).Enabled = False
        End If

        ' The parameter i is reused here as a column counter, since the label row is no longer
        ' needed. The width is 1 plus 45 per visible column: with two of 18 columns hidden it
        ' becomes 1 + 720 = 721.
        For i = 0 To Grid.Columns.Count - 1
            If Grid.Columns(i).Visible = True Then
                Zwd = Zwd + Grid.Columns(i).Width
            End If
        Next
        Grid.Width = Zwd
    End Sub
    ''' <summary>
    ''' Opt_gm0000 captions only box 0 and leaves box 1's caption as it was. Box 1 is shown and
    ''' enabled only when Opt_gm0001 or Opt_gm0002 is checked. Opt_gm0002 then replaces both
    ''' captions, whatever the first branch set.
    ''' </summary>
    Public Sub Set_Dsp(ByVal MFrm As frmMain)
        Dim i As Integer

        If MFrm.Opt_gm0000.Checked = True Then
            i = 0
            Gpb_gm30(i).Text = "許容応力度法"
        Else
            Gpb_gm30(0).Text = "終局限界"
            Gpb_gm30(1).Text = "使用限界"
        End If
        i = 1
        Gpb_gm30(i).Visible = MFrm.Opt_gm0001.Checked Or MFrm.Opt_gm0002.Checked
        Gpb_gm30(i).Enabled = MFrm.Opt_gm0001.Checked Or MFrm.Opt_gm0002.Checked
        If MFrm.Opt_gm0002.Checked = True Then
            Gpb_gm30(0).Text = "安全性(断面破壊)"
            Gpb_gm30(1).Text = "使用性"
        End If
    End Sub
    ''' <summary>
    ''' Order matters: labels are reset first, then each grid has all columns shown before
    ''' Set_Dsp_GridGpowCmbLst hides some, since that method only hides and shifts. Both grids are
    ''' driven by the same load list, MFrm.GridofCmbLst(PIndex, 0).
    ''' </summary>
    Public Sub Set_KWS(ByVal MFrm As frmMain)
        Dim i As Integer
        Dim pZup As Object
        Dim pNz As Integer
        Dim mx As Integer
        '
        Call Set_Zhy_Pnl_GpowCmbLst()
        '
        For i = 0 To 1
            '
            Call Set_Grid_Cmb_Visible(GridofCombi(i))                       '各時刻(常時・地震時)
            Call Set_Dsp_GridGpowCmbLst(MFrm.GridofCmbLst(PIndex, 0), GridofCombi(i), i, MFrm)     '常時／地震時全てを表示
        Next
    End Sub
    Private Sub Set_Grid_Cmb_Visible(ByVal Grid As GARDENIA_GRID)
        Dim j As Integer, i As Integer
        '
        With Grid
            For j = 0 To .Columns.Count - 1
                .Columns(j).Visible = True
            Next
        End With
    End Sub
    ''' <summary>
    ''' Returns -1 if any cell of either grid differs from the stored Kke or Kss value, else 0, and
    ''' marks chKMWS(PIndex, 0) as True on a difference. The check only runs when Sw_KntP_Hk and
    ''' Sw_KntP_D are both nonzero for that index; otherwise the result is 0. A stored 2 under a
    ''' ticked cell counts as a difference, since a ticked cell is compared with exactly 1.
    ''' </summary>
    Public Function ChkTabData_KWS() As Integer
        Dim j As Integer
        Dim i As Integer
        Dim c As Integer
        Dim Zcnt As Integer, mx As Integer
        Dim Zend As Integer
        Dim p As Integer
        '
        Zend = 0
        Zcnt = 0
        ChkTabData_KWS = 0
        ' The loop body runs once, because Zend is set to 1 at its end. The scan does not stop at
        ' the first difference.
        Do While Zcnt = 0 And Zend = 0
            p = PIndex
            mx = 0
            If GALDERENData.khn.Sw_KntP_Hk(p, mx) <> 0 Then
                If GALDERENData.khn.Sw_KntP_D(p, mx) <> 0 Then

                    For j = 0 To 1
                        ' EndEdit commits a cell that is still being edited, so its latest tick is
                        ' the one compared.
                        Call GridofCombi(j).EndEdit()
                        For i = 0 To GridofCombi(j).RowCount - 1
                            ' Every column is compared, hidden or not.
                            For c = 0 To GridofCombi(j).ColumnCount - 1
                                If j = 0 Then
                                    If GridofCombi(j).ImgValue(i, c) = False Then
                                        If GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + mx).Kke(i, c) <> 0 Then
                                            Zcnt = -1
                                            chKMWS(p, mx) = True
                                        End If
                                        '-----------------------------------------------
                                    Else
                                        If GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + mx).Kke(i, c) <> 1 Then
                                            Zcnt = -1
                                            chKMWS(p, mx) = True
                                        End If
                                    End If
                                Else
                                    '----------------------------------------------
                                    If GridofCombi(j).ImgValue(i, c) = False Then
                                        If GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + mx).Kss(i, c) <> 0 Then
                                            Zcnt = -1
                                            chKMWS(p, mx) = True
                                        End If
                                    Else
                                        If GALDERENData.KMWS(GALDERENData.khn.sww, p * 2 + mx).Kss(i, c) <> 1 Then
                                            Zcnt = -1
                                            chKMWS(p, mx) = True
                                        End If
                                    End If
                                End If
                            Next
                        Next
                    Next
                End If
            End If
            Zend = 1
        Loop
        ChkTabData_KWS = Zcnt

    End Function

    ''' <summary>
    ''' The panel and tab are shown only when pvl is nonzero and Bvl is True. Every other
    ''' combination hides the panel and disables the tab.
    ''' </summary>
    Public Sub Set_Tab_Enabled_Combi(ByVal pvl As Integer, ByVal Bvl As Boolean)
        If pvl = 0 Then
            Pnl_gm0300.Visible = False
            Tab_P030.Enabled = False
        Else
            If Bvl = False Then
                Pnl_gm0300.Visible = False
                Tab_P030.Enabled = False
            Else
                Pnl_gm0300.Visible = True
                Tab_P030.Enabled = True
            End If
        End If

    End Sub

    Private Sub Btn_gm0300_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0300.Click
        ' The loaded file replaces the data in GALDERENData, so the grids are refilled straight after
        ' it.
        Call File_Open_KMWS(GALDERENData)
        frmM_KMSkju.SetTabData_KWS()

    End Sub
    Private Sub Btn_gm0310_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0310.Click
        ' ChkGALDERENData runs before the save, so the save only starts once it has returned.
        Call frmMain.ChkGALDERENData()
        Call File_Save_KMWS(GALDERENData)
    End Sub
End Class
End Namespace

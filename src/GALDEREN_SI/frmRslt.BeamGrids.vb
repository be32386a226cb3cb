' Builds and fills the result grids of the frmRslt form. Set_Grid_TK lays out a seven-row grid of
' support or span sections sized from Cal_Hari.ktp_n and skp_n. Set_Grid_TK_Data then writes each
' section's bar values from a JBP_Data array into that grid and colors each block as passed or
' failed. Set_Grid_Genk prepares a blank two-sided check grid whose row labels depend on the check
' it shows. The data pass writes rows 0 to 6, which exist after the layout pass, and it restores
' the current cell and selection from the fields TGyo, TRet, SELGrid and SGrdCR, which are indexed
' by sw and grid Index.
Option Strict Off
Option Explicit On

Imports GALDEREN_SI.Cal_Hari
Imports GALDEREN_SI.Cal_Hari.GALDEREN_CLS_LIB
Imports GALDEREN_SI.Include
Imports AS_MSGBOX
Imports System.Windows.Forms

Namespace GALDEREN_SI
Partial Public Class frmRslt
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Saved current-cell row for each (sw, Index) pair, passed as the row argument when
	''' Set_Grid_TK_Data restores the current cell.
	''' </summary>
	Dim TGyo(,) As Integer
	''' <summary>
	''' Saved current-cell column for each (sw, Index) pair; the grid indexer takes the column
	''' first, so this value is passed before TGyo.
	''' </summary>
	Dim TRet(,) As Integer

	''' <summary>
	''' For each sw, the Index of the grid whose restored current cell is shown selected; the other
	''' grid of that sw gets its current cell deselected.
	''' </summary>
	Dim SELGrid() As Integer	'初期値に設定
	''' <summary>
	''' Set_Grid_TK_Data sets this to 1 only around its own CurrentCell assignment and sets it back
	''' to 0 right after.
	''' </summary>
	Dim SGrdCR() As Integer     'グリッドでカレントセル変更

	''' <summary>
	''' NG_Color is the background of a block that failed at least one counted check and OK_Color
	''' the background of one that failed none; Mj_Color is the foreground in both cases.
	''' </summary>
	Dim NG_Color As System.Drawing.Color
	Dim OK_Color As System.Drawing.Color
	Dim Mj_Color As System.Drawing.Color

	''' <summary>
	''' Index 0 lays out the support-section grid and Index 1 the span-section grid, with sw
	''' choosing which section counts are read. Rows 0-2 hold the upper bars, rows 3-5 the lower
	''' bars and row 6 the further bar value written by Set_Grid_TK_Data.
	''' </summary>
	Private Sub Set_Grid_TK(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer, ByVal sw As Integer)

		Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

		Dim i As Integer
		Dim clm As Integer
		Dim clm1 As Integer

		' clm is how many sections exist, and so how many columns are shown; clm1 is how many
		' 60-pixel columns the grid width is sized for: 7 for supports, 6 for spans.
		If Index = 0 Then
			Grid.Set_GridofRowCount_TxtAll(60)
			clm1 = 7
			clm = Cal_Hari.ktp_n(sw)
		Else
			Grid.Set_GridofRowCount_TxtAll(60)
			clm1 = 6
			clm = Cal_Hari.skp_n(sw)
		End If

		Grid.RowCount = 7
		Grid.RowHeadersWidth = 100
		Grid.ColumnHeadersHeight = 40

		Grid.RowHeadersVisible = False

		Dim Width_G0 As Single = 1
		Dim Height_G As Single

		For i = 0 To Grid.ColumnCount - 1
			If (Index = 0) Then
				' vbCr splits the header into two lines, the label and then the 1-based section
				' number, which the 40-pixel header height leaves room for.
				Grid.Columns(i).HeaderCell.Value = "支点部" & vbCr & (i + 1)
			Else
				Grid.Columns(i).HeaderCell.Value = "支間部" & vbCr & (i + 1)
			End If

			Grid.Columns(i).Width = 60
			Grid.Columns(i).DefaultCellStyle.Font = Include.moFnt
			Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		Next i

		' Only the first clm1 columns count toward the width, so a support grid is 1 + 7*60 = 421
		' pixels wide and a span grid 361, however many sections there are.
		For i = 0 To clm1 - 1
			Width_G0 += Grid.Columns(i).Width
		Next i

		Height_G = Grid.ColumnHeadersHeight
		' When more sections exist than the width shows, 17 extra pixels leave room for the
		' horizontal scroll bar the grid then needs.
		If clm > clm1 Then Height_G = Height_G + 17

		' These heights sum to 159, so the grid is 40 + 159 = 199 pixels tall, or 216 with the
		' extra strip.
		Grid.Rows(0).Height = 23
		Grid.Rows(1).Height = 23
		Grid.Rows(2).Height = 22
		Grid.Rows(3).Height = 23
		Grid.Rows(4).Height = 23
		Grid.Rows(5).Height = 22
		Grid.Rows(6).Height = 23

		For i = 0 To Grid.Rows.Count - 1
			Height_G = Height_G + Grid.Rows(i).Height
		Next i

		' Columns past clm are hidden so spare columns stay out of view; with clm = 0 the whole
		' grid is hidden.
		For i = 0 To clm - 1
			Grid.Columns(i).Visible = True
		Next i
		For i = clm To Grid.Columns.Count - 1
			Grid.Columns(i).Visible = False
		Next i

		If clm = 0 Then
			Grid.Visible = False
		Else
			Grid.Visible = True
		End If

		Grid.Width = Width_G0
		Grid.Height = Height_G

	End Sub

    ''' <summary>
    ''' Sections start to last-1 of jbp go into columns 0 upward, with supports first in jbp and
    ''' spans after them. With ktp_n(sw) = 3 and skp_n(sw) = 2, Index 1 reads jbp(3) and jbp(4) into
    ''' columns 0 and 1. sw_Sekkei = 0 colors by the stress and area checks; any other value colors
    ''' by the checks switched on in sw_Genk.
    ''' </summary>
    Private Sub Set_Grid_TK_Data(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer, ByVal sw As Integer,
							 ByVal jbp As Cal_Hari.JBP_Data(), ByVal sw_Sekkei As Integer)
        Dim i As Integer
        Dim mj As Integer
        Dim j As Integer
        Dim start, last As Integer
        Dim NG_Kessu(1) As Integer
        Dim TKei_kessu(1) As Integer

        Select Case Index
            Case 0
                start = 0
                last = ktp_n(sw)
            Case 1
                start = ktp_n(sw)
                last = ktp_n(sw) + skp_n(sw)
        End Select

        '支点データ設定
        For i = start To last - 1

            ' The "##0" format shows whole numbers, so 12.6 is shown as 13; row 1 shows a dash
            ' instead of a zero second value.
            Grid.Rows(0).Cells(i - start).Value = Format(jbp(i).m_dke(0, 0), "##0")

            '----------2014/3/16　上端筋なしを-とデータに追加--------------
            If jbp(i).m_dke(0, 1) = 0 Then
                Grid.Rows(1).Cells(i - start).Value = "－"
            Else
                Grid.Rows(1).Cells(i - start).Value = Format(jbp(i).m_dke(0, 1), "##0")
            End If

            '--------------上段の引張鉄筋間隔-----------------
            Grid.Rows(2).Cells(i - start).Value = Format(jbp(i).Pich(0), "##0")

            Grid.Rows(3).Cells(i - start).Value = Format(jbp(i).m_dke(1, 0), "##0")

            '----------2014/3/16　下端筋なしを-とデータに追加--------------
            If jbp(i).m_dke(1, 1) = 0 Then
                Grid.Rows(4).Cells(i - start).Value = "－"
            Else
                Grid.Rows(4).Cells(i - start).Value = Format(jbp(i).m_dke(1, 1), "##0")
            End If

            '--------------下段の引張鉄筋間隔-----------------
            Grid.Rows(5).Cells(i - start).Value = Format(jbp(i).Pich(1), "##0")

            ' Row 6 shows a dash when HTK.Kei is zero and the rounded value otherwise.
            If jbp(i).HTK.Kei = 0 Then
                Grid.Rows(6).Cells(i - start).Value = "－"
            Else
                Grid.Rows(6).Cells(i - start).Value = Format(jbp(i).HTK.Kei, "##0")
            End If
        Next i

        '設計ケース
        If sw_Sekkei = 0 Then
            '--------------------------------------------
            ' 鉄筋の検討
            '--------------------------------------------
            For i = start To last - 1
                ' mj 0 is the upper block (rows 0-2) and mj 1 the lower block (rows 3-5); mj*3+j
                ' walks the three rows of a block.
                For mj = 0 To 1
                    NG_Kessu(mj) = 0
                    ' Each exceeded limit adds one to the count; only zero versus nonzero decides
                    ' the color.
                    If jbp(i).m_dSgc(mj) > jbp(i).m_dSgca(mj) Then NG_Kessu(mj) += 1
                    If jbp(i).m_dSgs(mj) > jbp(i).m_dSgsa(mj) Then NG_Kessu(mj) += 1
                    If jbp(i).m_dAsn(mj) > jbp(i).m_dAs(mj) Then NG_Kessu(mj) += 1
                    ' m_dTul is checked against TKK.m_dTuca(0) for the bar block only when
                    ' HTK.TKei is zero; otherwise the row-6 pass checks it against m_dTuca(1).
                    If jbp(i).HTK.TKei = 0 Then

                        If jbp(i).m_dTul(mj) > TKK.m_dTuca(0) Then NG_Kessu(mj) += 1
                    End If

                    If NG_Kessu(mj) = 0 Then
                        For j = 0 To 2
                            Grid.Rows(mj * 3 + j).Cells(i - start).Style.ForeColor = Mj_Color
                            Grid.Rows(mj * 3 + j).Cells(i - start).Style.BackColor = OK_Color
                        Next j
                    Else
                        For j = 0 To 2
                            Grid.Rows(mj * 3 + j).Cells(i - start).Style.ForeColor = Mj_Color
                            Grid.Rows(mj * 3 + j).Cells(i - start).Style.BackColor = NG_Color
                        Next j
                    End If

                Next mj
                '----------------------------------------------------
                '	帯鉄筋の検討
                '----------------------------------------------------
                For mj = 0 To 1

                    ' The counts are reset and reused for row 6, and both sides are summed, so a
                    ' failure on either side marks row 6.
                    NG_Kessu(mj) = 0
                    If jbp(i).HTK.TKei <> 0 Then
                        '1段目

                        If jbp(i).m_dTul(mj) > TKK.m_dTuca(1) Then NG_Kessu(mj) += 1

                        '修正 2014/04/04
                        If jbp(i).HTK.Ashk < jbp(i).m_dAws(mj) = True Then NG_Kessu(mj) += 1
                    End If

                Next mj

                If NG_Kessu(0) + NG_Kessu(1) = 0 Then
                    Grid.Rows(6).Cells(i - start).Style.ForeColor = Mj_Color
                    Grid.Rows(6).Cells(i - start).Style.BackColor = OK_Color
                Else
                    Grid.Rows(6).Cells(i - start).Style.ForeColor = Mj_Color
                    Grid.Rows(6).Cells(i - start).Style.BackColor = NG_Color
                End If
            Next i

        Else
            '-----------------------------------------------
            ' 検討
            '-----------------------------------------------
            For i = start To last - 1
                ' Each check k counts only when GALDEREN_Chk.Clj.sw_Genk(k) is nonzero, so a check
                ' that is switched off never marks a block as failed.
                For mj = 0 To 1
                    NG_Kessu(mj) = 0
                    ' TKei_kessu holds only the failures tied to row 6, which arise only when
                    ' HTK.TKei is nonzero: the shear ratio, the σwd limit and the fatigue ratio
                    ' hgSgFwsrd.
                    TKei_kessu(mj) = 0

                    If GALDEREN_Chk.Clj.sw_Genk(0) <> 0 Then
                        If jbp(i).m_dAsn(mj) > jbp(i).m_dAs(mj) Then NG_Kessu(mj) += 1								'-----曲げの検討-----
                        ' Ratios fail only above 1.0; a ratio of exactly 1.0 passes.
                        If jbp(i).egMdMu(mj) > 1.0# Then NG_Kessu(mj) += 1
                    End If

                    If GALDEREN_Chk.Clj.sw_Genk(1) <> 0 Then
                        If jbp(i).egVdVyd(mj) > 1.0# Then NG_Kessu(mj) += 1											'-----せん断の検討----
                        If jbp(i).HTK.TKei <> 0 Then
                            If jbp(i).egVdVyd(mj) > 1.0# Then TKei_kessu(mj) += 1
                        End If
                    End If

                    If GALDEREN_Chk.Clj.sw_Genk(2) <> 0 Then
                        ' The limit is 0.4 times TKK.m_dFck, matching the 0.4f'ck row that
                        ' Set_Grid_Genk labels for Index 2.
                        If jbp(i).m_dSgc(mj) > 0.4 * TKK.m_dFck Then NG_Kessu(mj) += 1					'-----曲げ圧縮の検討----
                    End If

                    If GALDEREN_Chk.Clj.sw_Genk(3) <> 0 Then
                        If jbp(i).m_dwdsg(mj) > jbp(i).m_dwlim(mj) Then NG_Kessu(mj) += 1				'-----曲げひび割れの検討----
                    End If
                    '-----------片振り考慮-2014/05/08-----------------------
                    If GALDEREN_Chk.Clj.sw_Genk(4) <> 0 Then
                        ' Without TKei, the shear force m_dSdsg is compared with 0.7*m_dVcdsg, so
                        ' m_dVcdsg = 100 allows up to 70. With TKei, m_dSgwds is compared with
                        ' GALDEREN_Chk.Gnk.Tk_Oryk_a and also counts toward row 6.
                        If jbp(i).HTK.TKei = 0 Then
                            If jbp(i).m_dSdsg(mj) > jbp(i).m_dVcdsg(mj) * 0.7 Then NG_Kessu(mj) += 1	'-----せん断の検討（せん断力に対して）----
                        Else
                            If jbp(i).m_dSgwds(mj) > GALDEREN_Chk.Gnk.Tk_Oryk_a Then NG_Kessu(mj) += 1
                            If jbp(i).m_dSgwds(mj) > GALDEREN_Chk.Gnk.Tk_Oryk_a Then TKei_kessu(mj) += 1
                        End If
                    End If

                    ' The fatigue checks run only for sw 0, 1 or 2, and each one applies only
                    ' where its HRG.m_dZNi value is positive; a zero value skips that check.
                    If sw = 0 Or sw = 1 Or sw = 2 Then
                        If GALDEREN_Chk.Clj.sw_Genk(5) <> 0 Then
                            If jbp(i).HRG.m_dZNic(mj) > 0.0# Then
                                If jbp(i).HRG.hgSgFcrd(mj) > 1.0# Then NG_Kessu(mj) += 1		'-----------------床版の疲労------
                            End If
                            If jbp(i).HRG.m_dZNis(mj) > 0.0# Then
                                If jbp(i).HRG.hgSgFsrd(mj) > 1.0# Then NG_Kessu(mj) += 1		'-----------------床版の疲労------
                            End If
                        End If

                        If GALDEREN_Chk.Clj.sw_Genk(6) <> 0 Then
                            If jbp(i).HTK.TKei = 0 Then
                                If jbp(i).HRG.m_dZNiv(mj) > 0.0# Then
                                    If jbp(i).HRG.hgVrdVrcd(mj) > 1.0# Then NG_Kessu(mj) += 1			'============床版のせん断==============

                                End If
                            Else
                                If jbp(i).HRG.m_dZNiw(mj) > 0.0# Then
                                    If jbp(i).HRG.hgSgFwsrd(mj) > 1.0# Then NG_Kessu(mj) += 1			'====edit V2.2================
                                    If jbp(i).HRG.hgSgFwsrd(mj) > 1.0# Then TKei_kessu(mj) += 1
                                End If

                            End If
                        End If
                    End If

                    '----------------------------
                    If NG_Kessu(mj) = 0 Then
                        For j = 0 To 2
                            Grid.Rows(mj * 3 + j).Cells(i - start).Style.ForeColor = Mj_Color
                            Grid.Rows(mj * 3 + j).Cells(i - start).Style.BackColor = OK_Color
                        Next j
                    Else
                        For j = 0 To 2
                            Grid.Rows(mj * 3 + j).Cells(i - start).Style.ForeColor = Mj_Color
                            Grid.Rows(mj * 3 + j).Cells(i - start).Style.BackColor = NG_Color
                        Next j

                    End If
                Next mj

                ' In this case row 6 depends only on TKei_kessu, so bending, compression or crack
                ' failures never color it.
                If TKei_kessu(0) + TKei_kessu(1) = 0 Then
                    Grid.Rows(6).Cells(i - start).Style.ForeColor = Mj_Color
                    Grid.Rows(6).Cells(i - start).Style.BackColor = OK_Color
                Else
                    Grid.Rows(6).Cells(i - start).Style.ForeColor = Mj_Color
                    Grid.Rows(6).Cells(i - start).Style.BackColor = NG_Color
                End If
            Next i
        End If

        ' Every cell is made read-only, including cells in hidden columns.
        For i = 0 To Grid.Rows.Count - 1
            For j = 0 To Grid.Columns.Count - 1
                Grid.Rows(i).Cells(j).ReadOnly = True
            Next j
        Next i

        ' The saved cell is restored only when the first column is visible. Any exception is
        ' swallowed so that refilling still finishes; for example, a saved column that is now
        ' hidden makes the CurrentCell assignment throw.
        Try
            If Grid.Columns(0).Visible = True Then
                SGrdCR(sw) = 1
                Grid.CurrentCell = Grid(TRet(sw, Index), TGyo(sw, Index))
                SGrdCR(sw) = 0
                ' Whole-row selection is cleared, and the current cell is highlighted only on the
                ' grid that SELGrid(sw) names.
                Grid.CurrentRow.Selected = False
                If SELGrid(sw) = Index Then
                    Grid.CurrentCell.Selected = True
                Else
                    Grid.CurrentCell.Selected = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    '----------------------------------
    Private Sub Set_Grid_Genk(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer, ByVal sw As Integer)

        ' Prepares an empty two-column check grid; Index 0 through 6 chooses the check's title and
        ' row labels, and any other Index sets no labels.
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Set_GridofRowCount_TxtAll(2)

        Dim i As Integer

        Dim Width_G As Single
        Dim Height_G As Single

        Select Case Index
            Case 0
                Grid.RowCount = 5
                Grid.TopLeftHeaderCell.Value = "曲げの検討"
                Grid.Rows(0).HeaderCell.Value = "設計用値 Md (kN・m)"
                Grid.Rows(1).HeaderCell.Value = "鉄筋量    As "
                Grid.Rows(2).HeaderCell.Value = "必要鉄筋量Asn"
                Grid.Rows(3).HeaderCell.Value = "曲げ耐力 Mu (kN・m)"
                Grid.Rows(4).HeaderCell.Value = "γi・Md/Mu"

            Case 1
                Grid.RowCount = 5
                Grid.TopLeftHeaderCell.Value = "せん断の検討"
                Grid.Rows(0).HeaderCell.Value = "設計用値 Vd (kN)"
                Grid.Rows(1).HeaderCell.Value = "Vcd (kN)"
                Grid.Rows(2).HeaderCell.Value = "Vsd (kN)"
                Grid.Rows(3).HeaderCell.Value = "Vyd (kN)"
                Grid.Rows(4).HeaderCell.Value = "γi・Vd/Vyd"

            Case 2
                Grid.RowCount = 3
                Grid.TopLeftHeaderCell.Value = "曲げ圧縮の検討"
                Grid.Rows(0).HeaderCell.Value = "設計用値 Md (kN・m)"
                Grid.Rows(1).HeaderCell.Value = "0.4f'ck"
                Grid.Rows(2).HeaderCell.Value = "σ'c"
            Case 3
                Grid.RowCount = 4
                Grid.TopLeftHeaderCell.Value = "曲げひび割れの検討"
                Grid.Rows(0).HeaderCell.Value = "設計用値 Md (kN・m)"
                Grid.Rows(1).HeaderCell.Value = "増加応力度"
                Grid.Rows(2).HeaderCell.Value = "許容ひび割れ幅"
                Grid.Rows(3).HeaderCell.Value = "ひび割れ幅 W"
            Case 4
                Grid.RowCount = 4
                Grid.TopLeftHeaderCell.Value = "せん断の検討"
                Grid.Rows(0).HeaderCell.Value = "設計用値 Vd (kN)"
                Grid.Rows(1).HeaderCell.Value = "Vcd×0.7"
                Grid.Rows(2).HeaderCell.Value = "σwd"
                Grid.Rows(3).HeaderCell.Value = "σwdの制限値"
            Case 5
                Grid.RowCount = 4
                Grid.TopLeftHeaderCell.Value = "曲げの検討"
                Grid.Rows(0).HeaderCell.Value = "設計疲労強度 fsrd"
                Grid.Rows(1).HeaderCell.Value = "γi･σrd/(fsrd/γb)"
                Grid.Rows(2).HeaderCell.Value = "設計疲労強度 fcrd"
                Grid.Rows(3).HeaderCell.Value = "γi･σrd/(fcrd/γb)"
            Case 6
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

        Grid.BorderStyle = BorderStyle.None
        Grid.RowHeadersVisible = False
        Grid.RowHeadersWidth = 170
        Grid.ColumnHeadersHeight = 23

        Grid.Columns(0).Width = 80
        Grid.Columns(1).Width = 80
        ' For sw 0 and 2 the two columns are labeled sea side and land side; for other sw values
        ' they are labeled upper side and lower side.
        If (sw = 0) Or (sw = 2) Then
            Grid.Columns(0).HeaderText = "海側"
            Grid.Columns(1).HeaderText = "陸側"
        Else
            Grid.Columns(0).HeaderText = "上側"
            Grid.Columns(1).HeaderText = "下側"
        End If

        ' The width is 1 plus every column's width, so two 80-pixel columns give 161.
        Width_G = 1
        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).DefaultCellStyle.Font = Include.moFnt
            Width_G += Grid.Columns(i).Width
        Next i

        ' The height is the 23-pixel header plus 20 for each visible row, so Index 6 with seven
        ' rows gives 23 + 140 = 163.
        Height_G = Grid.ColumnHeadersHeight
        For i = 0 To Grid.Rows.Count - 1
            Grid.Rows(i).Height = 20
            If Grid.Rows(i).Visible = True Then Height_G += Grid.Rows(i).Height
        Next i

        Grid.Width = Width_G
        Grid.Height = Height_G
        ' The cells are left blank, centered and read-only for values written later.
        For i = 0 To Grid.Rows.Count - 1
            For j As Integer = 0 To Grid.Columns.Count - 1
                Grid.Rows(i).Cells(j).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                Grid.Rows(i).Cells(j).Value = ""
                Grid.Rows(i).Cells(j).ReadOnly = True
            Next j
        Next i
    End Sub

End Class
End Namespace

' Lays out, sizes and fills a fixed 7-row result grid with one column per support (支点部) or span
' (支間部) entry. It also fills the bar-size combo boxes used to edit those cells. Set_Grid_TK
' formats the columns, row heights and size once. Set_Grid_TK_Dsp later only recomputes size and
' column visibility, so it relies on the widths and heights Set_Grid_TK left. Set_Grid_TK_Data
' copies one slice of the jbp array into the cells and colors each cell pass or fail with the
' shared Color fields, so those fields must be assigned before it runs. Column counts for both
' layouts come from Cal_Hari.ktp_n and skp_n for the given sw.
Namespace GALDEREN_SI
Module Inc_FrmR
#Region "ﾊﾟﾃｨｷｭﾗｰの設定"
    ''' <summary>
    ''' Colors shared by the grid routines: NG_Color marks a failed check, OK_Color a passed one,
    ''' and Mj_Color is the text color in both cases. Being structures, they hold the default empty
    ''' Color until assigned.
    ''' </summary>
    Public NG_Color As System.Drawing.Color
    Public OK_Color As System.Drawing.Color
    Public Mj_Color As System.Drawing.Color
    Public Rs_Color As System.Drawing.Color
#End Region

#Region "テーブル関連"
    '*** テーブルの設定 ***
    Public Sub Set_Grid_TK(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal sw As Integer)

        ' c is how many columns the grid width is sized for (7 support, 6 span). n is how many
        ' columns are actually shown.
        Dim i, c, n As Integer
        Dim sz_W, sz_H As Single

        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' Index 0 selects the support layout; any other value selects the span layout.
        If Index = 0 Then
            '空行設定
            Grid.Set_GridofRowCount_TxtAll(60)
            c = 7
            n = Cal_Hari.ktp_n(sw)
        Else
            Grid.Set_GridofRowCount_TxtAll(60)
            c = 6
            n = Cal_Hari.skp_n(sw)
        End If

        ' Seven rows: rows 0-2 belong to side 0, rows 3-5 to side 1, and row 6 to the HTK.Kei
        ' value, as filled by Set_Grid_TK_Data.
        Grid.RowCount = 7               '行の数
        Grid.RowHeadersWidth = 100      '行ヘッダーの幅
        Grid.ColumnHeadersHeight = 40   '見出し列の高さ
        Grid.RowHeadersVisible = False  '行のヘッダーセル
        ' The width starts at 1 pixel, and the first c column widths are added to it.
        sz_W = 1
        For i = 0 To Grid.ColumnCount - 1
            If Index = 0 Then
                Grid.Columns(i).HeaderCell.Value = "支点部" & vbCr & CStr(i + 1)
            Else
                Grid.Columns(i).HeaderCell.Value = "支間部" & vbCr & CStr(i + 1)
            End If
            Grid.Columns(i).Width = 60 '幅
            Grid.Columns(i).DefaultCellStyle.Font = Include.moFnt '標準フォント定義
            Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        ' Width is always the sum of the first c columns, whatever n is, so the grid must have at
        ' least c columns. With every column at 60, support gives 1 + 7 × 60 = 421 and span gives
        ' 1 + 6 × 60 = 361.
        For i = 0 To c - 1
            sz_W = sz_W + Grid.Columns(i).Width
        Next

        sz_H = Grid.ColumnHeadersHeight
        ' When more columns are shown than the c-column width holds, 17 extra pixels are added to
        ' the height.
        If n > c Then sz_H = sz_H + 17

        Grid.Rows(0).Height = 23
        Grid.Rows(1).Height = 23
        Grid.Rows(2).Height = 22
        Grid.Rows(3).Height = 23
        Grid.Rows(4).Height = 23
        Grid.Rows(5).Height = 22
        Grid.Rows(6).Height = 23

        ' Header 40 plus rows 23+23+22+23+23+22+23 = 159 gives a height of 199, or 216 when n
        ' exceeds c.
        For i = 0 To Grid.Rows.Count - 1
            sz_H = sz_H + Grid.Rows(i).Height
        Next

        '列の表示
        For i = 0 To n - 1
            Grid.Columns(i).Visible = True
        Next
        ' Columns from n onward are hidden, and n = 0 hides the whole grid below.
        For i = n To Grid.Columns.Count - 1
            Grid.Columns(i).Visible = False
        Next
        If n = 0 Then
            Grid.Visible = False
        Else
            Grid.Visible = True
        End If
        Grid.Width = sz_W
        Grid.Height = sz_H

    End Sub

    '*** テーブルの大きさを設定 ***
    Public Sub Set_Grid_TK_Dsp(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal sw As Integer)

        Dim i, c, n As Integer
        Dim sz_W, sz_H As Single

        ' Repeats only the size and visibility part of Set_Grid_TK for a possibly new sw, reading
        ' the column widths, header height and row heights already on the grid.
        If Index = 0 Then
            c = 7
            n = Cal_Hari.ktp_n(sw)
        Else
            c = 6
            n = Cal_Hari.skp_n(sw)
        End If
        sz_W = 1
        For i = 0 To c - 1
            sz_W = sz_W + Grid.Columns(i).Width
        Next
        sz_H = Grid.ColumnHeadersHeight
        If n > c Then sz_H = sz_H + 17
        For i = 0 To Grid.Rows.Count - 1
            sz_H = sz_H + Grid.Rows(i).Height
        Next
        '列の表示
        For i = 0 To n - 1
            Grid.Columns(i).Visible = True
        Next
        For i = n To Grid.Columns.Count - 1
            Grid.Columns(i).Visible = False
        Next
        If n = 0 Then
            Grid.Visible = False
        Else
            Grid.Visible = True
        End If
        Grid.Width = sz_W
        Grid.Height = sz_H

    End Sub

    '*** テーブルにデータの設定 ***
    Public Sub Set_Grid_TK_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal sw As Integer, _
        ByVal jbp() As Cal_Hari.JBP_Data, ByVal sw_Sekkei As Integer, _
        ByVal hs_sw As Integer)

        Dim s, e, i, j, n, b, cnt As Integer
        Dim b_Flag() As Integer = New Integer(1) {}
        Dim w_Flag() As Integer = New Integer(1) {}

        ' Support entries occupy jbp(0) to jbp(ktp_n - 1) and span entries follow them, so grid
        ' column = i - s. For example, with ktp_n 3 and skp_n 2, Index 1 gives s = 3 and e = 5,
        ' placing jbp(3) and jbp(4) in columns 0 and 1. Any Index other than 0 or 1 leaves s = e =
        ' 0, so nothing is written.
        Select Case Index
            Case 0
                s = 0
                e = Cal_Hari.ktp_n(sw)
            Case 1
                s = Cal_Hari.ktp_n(sw)
                e = Cal_Hari.ktp_n(sw) + Cal_Hari.skp_n(sw)
        End Select

        For i = s To e - 1
            ' Rows 0-1 take m_dke for side 0 and rows 3-4 for side 1, rounded to integers by
            ' "##0". A zero second value shows as "－".
            Grid.Rows(0).Cells(i - s).Value = Format(jbp(i).m_dke(0, 0), "##0")
            If jbp(i).m_dke(0, 1) = 0.0 Then
                Grid.Rows(1).Cells(i - s).Value = "－"
            Else
                Grid.Rows(1).Cells(i - s).Value = Format(jbp(i).m_dke(0, 1), "##0")
            End If
            Grid.Rows(3).Cells(i - s).Value = Format(jbp(i).m_dke(1, 0), "##0")
            If jbp(i).m_dke(1, 1) = 0.0 Then
                Grid.Rows(4).Cells(i - s).Value = "－"
            Else
                Grid.Rows(4).Cells(i - s).Value = Format(jbp(i).m_dke(1, 1), "##0")
            End If

            ' hs_sw 0 shows Pich in rows 2 and 5; any other value shows TKHn instead.
            Select Case hs_sw
                Case 0
                    Grid.Rows(2).Cells(i - s).Value = Format(jbp(i).Pich(0), "##0")
                    Grid.Rows(5).Cells(i - s).Value = Format(jbp(i).Pich(1), "##0")
                Case Else
                    Grid.Rows(2).Cells(i - s).Value = Format(jbp(i).TKHn(0), "##0")
                    Grid.Rows(5).Cells(i - s).Value = Format(jbp(i).TKHn(1), "##0")
            End Select

            If jbp(i).HTK.Kei = 0.0 Then
                Grid.Rows(6).Cells(i - s).Value = "－"
            Else
                Grid.Rows(6).Cells(i - s).Value = Format(jbp(i).HTK.Kei, "##0")
            End If

        Next

        '-------------------------
        '   断面算定の時
        '-------------------------
        If sw_Sekkei = 0 Then
            '----------------
            '   上下端筋
            '----------------
            '     縦方向
            '----------------
            For i = s To e - 1
                ' For each side b, failed checks are counted, and any failure colors rows b*3 to
                ' b*3+2 with NG_Color. For example, b = 1 colors rows 3, 4 and 5.
                For b = 0 To 1
                    b_Flag(b) = 0
                    'コンクリート圧縮
                    If jbp(i).m_dSgc(b) > jbp(i).m_dSgca(b) Then
                        b_Flag(b) = b_Flag(b) + 1
                    End If
                    '鉄筋の応力度
                    If jbp(i).m_dSgs(b) > jbp(i).m_dSgsa(b) Then
                        b_Flag(b) = b_Flag(b) + 1
                    End If
                    '引張鉄筋（必要がの時のみ）
                    If Include.GALDEREN_Chk.Clj.sw_Asn_kt = 0 Then            '配筋引張を計算しないのボタン無効
                        If jbp(i).m_dAsn(b) > jbp(i).m_dAs(b) Then
                            b_Flag(b) = b_Flag(b) + 1
                        End If
                    End If

                    '引張が発生された時
                    If jbp(i).HTK.TKei = 0 Then
                        '引張鉄筋
                        If jbp(i).m_dTul(b) > Cal_Hari.TKK.m_dTuca(0) Then
                            ' With HTK.TKei zero (the "なし" choice in the edit combo), m_dTul is
                            ' tested against m_dTuca(0). The nonzero case is tested against
                            ' m_dTuca(1) in the next loop.
                            b_Flag(b) = b_Flag(b) + 1
                        End If
                    End If

                    If b_Flag(b) = 0 Then  'NO 
                        For j = 0 To 2
                            Grid.Rows(b * 3 + j).Cells(i - s).Style.ForeColor = Mj_Color
                            Grid.Rows(b * 3 + j).Cells(i - s).Style.BackColor = OK_Color
                        Next

                    Else  'Yes


                        For j = 0 To 2
                            Grid.Rows(b * 3 + j).Cells(i - s).Style.ForeColor = Mj_Color
                            Grid.Rows(b * 3 + j).Cells(i - s).Style.BackColor = NG_Color
                        Next

                    End If
                Next

                ' b_Flag is reused here for row 6. Both checks apply only when HTK.TKei is
                ' nonzero, and a failure on either side colors row 6 NG.
                For b = 0 To 1
                    b_Flag(b) = 0
                    If jbp(i).HTK.TKei <> 0 Then
                        'スターラップ引張鉄筋
                        If jbp(i).m_dTul(b) > Cal_Hari.TKK.m_dTuca(1) Then
                            b_Flag(b) = b_Flag(b) + 1
                        End If
                        If jbp(i).HTK.Ashk < jbp(i).m_dAws(b) Then
                            b_Flag(b) = b_Flag(b) + 1
                        End If
                    End If
                Next


                If b_Flag(0) + b_Flag(1) = 0 Then  'NO 
                    Grid.Rows(6).Cells(i - s).Style.ForeColor = Mj_Color
                    Grid.Rows(6).Cells(i - s).Style.BackColor = OK_Color

                Else  'Yes
                    Grid.Rows(6).Cells(i - s).Style.ForeColor = Mj_Color
                    Grid.Rows(6).Cells(i - s).Style.BackColor = NG_Color
                End If
            Next
        Else    '耐力算定の時
            For i = s To e - 1
                '----------------
                '   上下端筋
                '----------------
                '     縦方向
                '----------------
                For b = 0 To 1
                    b_Flag(b) = 0
                    w_Flag(b) = 0

                    ' Each sw_Genk(k) switch enables one group of checks. With every switch zero,
                    ' no failures are counted and every cell comes out OK_Color.
                    If Include.GALDEREN_Chk.Clj.sw_Genk(0) <> 0 Then
                        '引張鉄筋
                        If Include.GALDEREN_Chk.Clj.sw_Asn_kt = 0 Then            '配筋引張を計算しないのボタン無効
                            If jbp(i).m_dAsn(b) > jbp(i).m_dAs(b) Then
                                b_Flag(b) = b_Flag(b) + 1
                            End If
                        End If
                        '変形
                        If jbp(i).egMdMu(b) > 1 Then
                            b_Flag(b) = b_Flag(b) + 1
                        End If
                    End If

                    '崩壊機構時
                    If Include.GALDEREN_Chk.Clj.sw_Genk(1) <> 0 Then
                        '変形
                        If jbp(i).egVdVyd(b) > 1 Then
                            b_Flag(b) = b_Flag(b) + 1
                        End If

                        ' w_Flag collects the failures that also color row 6. A side failing this
                        ' test, with TKei nonzero, marks both its own rows and row 6.
                        If jbp(i).HTK.TKei <> 0 Then
                            '変形
                            If jbp(i).egVdVyd(b) > 1 Then
                                w_Flag(b) = w_Flag(b) + 1
                            End If
                        End If
                    End If

                    'コンクリート圧縮
                    If Include.GALDEREN_Chk.Clj.sw_Genk(2) <> 0 Then
                        ' The limit is 0.4 × m_dFck; for example, m_dFck 30 gives 12.
                        If jbp(i).m_dSgc(b) > (0.4 * Cal_Hari.TKK.m_dFck) Then
                            b_Flag(b) = b_Flag(b) + 1
                        End If
                    End If

                    'コンクリートのひびわれ
                    If Include.GALDEREN_Chk.Clj.sw_Genk(3) <> 0 Then
                        If jbp(i).m_dwdsg(b) > jbp(i).m_dwlim(b) Then
                            b_Flag(b) = b_Flag(b) + 1
                        End If
                    End If

                    '高力ボルト摩擦接合継手におけるすべりに対する耐力の確認
                    If Include.GALDEREN_Chk.Clj.sw_Genk(4) <> 0 Then

                        ' With TKei zero, m_dSdsg is compared with 0.7 × m_dVcdsg (m_dVcdsg 100
                        ' gives a limit of 70). Otherwise m_dSgwds is compared with Tk_Oryk_a and
                        ' counted in both flags.
                        If jbp(i).HTK.TKei = 0 Then
                            '凡例の(1)
                            If jbp(i).m_dSdsg(b) > jbp(i).m_dVcdsg(b) * 0.7 Then
                                b_Flag(b) = b_Flag(b) + 1
                            End If
                        Else
                            '凡例の(2)
                            '応力度()
                            If jbp(i).m_dSgwds(b) > Include.GALDEREN_Chk.Gnk.Tk_Oryk_a Then
                                b_Flag(b) = b_Flag(b) + 1
                            End If
                            '応力()
                            If jbp(i).m_dSgwds(b) > Include.GALDEREN_Chk.Gnk.Tk_Oryk_a Then
                                w_Flag(b) = w_Flag(b) + 1
                            End If
                        End If
                    End If

                    '断面算定の時
                    If sw = 0 Or sw = 1 Or sw = 2 Then
                        ' These shear connector checks run only for sw 0, 1 or 2. Each ratio
                        ' counts only when its matching m_dZN* value is positive.
                        If Include.GALDEREN_Chk.Clj.sw_Genk(5) <> 0 Then
                            'シアーコネクターの終局耐力
                            If jbp(i).HRG.m_dZNic(b) > 0 Then
                                If jbp(i).HRG.hgSgFcrd(b) > 1.0 Then
                                    b_Flag(b) = b_Flag(b) + 1
                                End If
                            End If

                            If jbp(i).HRG.m_dZNis(b) > 0 Then
                                If jbp(i).HRG.hgSgFsrd(b) > 1.0 Then
                                    b_Flag(b) = b_Flag(b) + 1
                                End If
                            End If
                        End If


                        If Include.GALDEREN_Chk.Clj.sw_Genk(6) <> 0 Then
                            ' TKei zero tests hgVrdVrcd on the side rows only; otherwise hgSgFwsrd
                            ' is counted for both the side rows and row 6.
                            If jbp(i).HTK.TKei = 0 Then
                                'シアーコネクター降伏耐力
                                If jbp(i).HRG.m_dZNiv(b) > 0 Then
                                    If jbp(i).HRG.hgVrdVrcd(b) > 1.0 Then
                                        b_Flag(b) = b_Flag(b) + 1
                                    End If
                                End If

                            Else
                                'シアーコネクター終局耐力
                                If jbp(i).HRG.m_dZNiw(b) > 0 Then
                                    If jbp(i).HRG.hgSgFwsrd(b) > 1.0 Then
                                        b_Flag(b) = b_Flag(b) + 1
                                    End If
                                    If jbp(i).HRG.hgSgFwsrd(b) > 1.0 Then
                                        w_Flag(b) = w_Flag(b) + 1
                                    End If
                                End If
                            End If
                        End If

                    End If

                    If b_Flag(b) = 0 Then  'NO 
                        For j = 0 To 2
                            Grid.Rows(b * 3 + j).Cells(i - s).Style.ForeColor = Mj_Color
                            Grid.Rows(b * 3 + j).Cells(i - s).Style.BackColor = OK_Color
                        Next

                    Else  'Yes

                        For j = 0 To 2
                            Grid.Rows(b * 3 + j).Cells(i - s).Style.ForeColor = Mj_Color
                            Grid.Rows(b * 3 + j).Cells(i - s).Style.BackColor = NG_Color
                        Next

                    End If
                Next

                ' In this branch row 6 depends only on w_Flag, not on the side flags.
                If w_Flag(0) + w_Flag(1) = 0 Then  'NO 
                    Grid.Rows(6).Cells(i - s).Style.ForeColor = Mj_Color
                    Grid.Rows(6).Cells(i - s).Style.BackColor = OK_Color

                Else  'Yes
                    Grid.Rows(6).Cells(i - s).Style.ForeColor = Mj_Color
                    Grid.Rows(6).Cells(i - s).Style.BackColor = NG_Color
                End If

            Next

        End If

        '編集不可にする
        For i = 0 To Grid.Rows.Count - 1
            ' Every cell is made read-only, including those in hidden columns, on each call after
            ' the values are written.
            For j = 0 To Grid.Columns.Count - 1
                Grid.Rows(i).Cells(j).ReadOnly = True
            Next
        Next


    End Sub

#End Region

    '*** 鉄筋配置コンボボックスの追加 ***
    Public Sub Set_Cmb_TKK_Rst_List(ByRef Cmb As ComboBox, ByVal sw As Integer)
        Dim i As Integer

        '追加の動作
        Cmb.Items.Clear()

        ' A nonzero sw puts "なし" first, so item k then corresponds to tkK(k - 1). With sw 0, item
        ' k is tkK(k).
        If sw <> 0 Then
            Cmb.Items.Add("なし")
        End If


        For i = 0 To Cal_Hari.TKK.tkK.Length - 1
            ' Each tkK value is added in Cal_Hari.TKK.tkK order, formatted by StrTool.ValToStr
            ' with "#0" and 4.
            Cmb.Items.Add(StrTool.ValToStr(Cal_Hari.TKK.tkK(i), "#0", 4))
        Next

    End Sub

    ''' <summary>
    ''' Readies one bar list's editors: combo 0 lists the bar sizes, combo 1 the same with "なし"
    ''' first, so its SelectedIndex is the HTK.TKei the Leave handler stores (0 none, k for
    ''' tkK(k - 1)). All stay hidden until a double-click places one over a cell.
    ''' </summary>
    Public Sub Set_Edit_Ctl(ByVal Cmb0 As ComboBox, ByVal Cmb1 As ComboBox, ByVal Txt As TextBox)
        Set_Cmb_TKK_Rst_List(Cmb0, 0)
        Set_Cmb_TKK_Rst_List(Cmb1, 1)
        Cmb0.Visible = False
        Cmb1.Visible = False
        Txt.Visible = False
    End Sub

End Module
End Namespace

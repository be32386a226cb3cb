' Fills WinForms combo boxes with load-case labels and shows or hides the tab page that holds each
' box. The two list builders first total columns of KMWS.Kke, and of KMWS.Kss when Sekkei is
' nonzero. An entry is added only when its grid row is checked and its column total is nonzero. As
' each label is added, they write a case code into shared arrays (HCm(p), CmbKTNm, CmbNmKT,
' CmbNKT2, KT_Moji), so combo position k can later be mapped back to a fixed case number. These
' arrays must already be sized for the p and sw passed in. The third routine loads a fixed
' bar-size list.
Namespace GALDEREN_SI
Module Set_Control_Sub
    '--------------------------------------------------
    ' モジュール情報
    ' Windows.Formsが必要です。
    ' 手動で追加してください。
    '--------------------------------------------------
    Public Sub Set_Cmb_Kju_List(Grid As GARDENIA_GRID, Cmb As ComboBox, TbPage As TabPage, sw As Integer, p As Integer, KMWS As KMAWS_Data, Sekkei As Integer, ChkB As CheckBox, KntP As Integer, MFrm As frmMain)
        ' Builds the load-case list for one combo. sw = 0 uses the design-case layout, which
        ' writes codes 0 to 16 into HCm(p).Cmb10_h. Any other sw uses the external-force layout,
        ' which writes codes 0 to 12 into HCm(p).Cmb10_v. HCm(p).CmbNm10(sw) ends as the number of
        ' entries added.
        Dim i, j, k As Integer
        Dim Chk(17) As Integer

        ''設計ケースデータチェック
        For j = 0 To Chk.Length - 1
            Chk(j) = 0
        Next

        For i = 0 To 6
            For j = 0 To 17
                Chk(j) = Chk(j) + KMWS.Kke(i, j)
            Next
        Next
        ' The Kss rows 0 to 3 add to the totals only when Sekkei is nonzero. With Sekkei = 0, data
        ' found only in Kss does not make a case appear.
        If Sekkei <> 0 Then
            For i = 0 To 3
                For j = 0 To 17
                    Chk(j) = Chk(j) + KMWS.Kss(i, j)
                Next
            Next
        End If

        ' The list is rebuilt from scratch on each call, so combo positions always start at 0 and
        ' line up with the freshly written code array.
        Cmb.Items.Clear()

        If sw = 0 Then
            ''設計ケース

            ''初期化
            HCm(p).CmbNm10(sw) = -1

            ''自重（残留水圧）
            If Grid.Rows(0).Cells(0).Value = True AndAlso Chk(0) <> 0 Then
                ' Opt_gm00(4) only changes the wording of the two labels. The codes stored for
                ' them are 0 and 1 either way.
                If MFrm.Opt_gm00(4).Checked = True Then
                    Cmb.Items.Add("残留水圧　港外側")
                    Cmb.Items.Add("残留水圧　港内側")
                Else
                    ''KMSJと同じ
                    Cmb.Items.Add("波力・波の山")
                    Cmb.Items.Add("波力・波の谷")
                End If
                ' Paired entries advance the counter by 2 and fill the last two slots. Starting
                ' from -1, the counter becomes 1, and slots 0 and 1 receive codes 0 and 1.
                ' Starting from 1 after an earlier pair, slots 2 and 3 would receive the codes
                ' instead.
                HCm(p).CmbNm10(sw) += 2
                ReDim Preserve HCm(p).Cmb10_h(HCm(p).CmbNm10(sw))
                HCm(p).Cmb10_h(HCm(p).CmbNm10(sw) - 1) = 0
                HCm(p).Cmb10_h(HCm(p).CmbNm10(sw) - 0) = 1
            End If
            ''自重（動水圧）
            If Grid.Rows(0).Cells(0).Value = True AndAlso Chk(1) <> 0 Then
                If MFrm.Opt_gm00(4).Checked = True Then
                    Cmb.Items.Add("動水圧・港外側")
                    Cmb.Items.Add("動水圧・港内側")
                Else
                    ''KMSJと同じ
                    Cmb.Items.Add("動水圧・港外側")
                    Cmb.Items.Add("動水圧・港内側")
                End If
                HCm(p).CmbNm10(sw) += 2
                ReDim Preserve HCm(p).Cmb10_h(HCm(p).CmbNm10(sw))
                HCm(p).Cmb10_h(HCm(p).CmbNm10(sw) - 1) = 2
                HCm(p).Cmb10_h(HCm(p).CmbNm10(sw) - 0) = 3
            End If
            ''静水圧（一般外力時）
            If MFrm.Opt_gm00(7).Checked = True Then
                j = 0
            Else
                j = 2
            End If
            If Grid.Rows(j).Cells(0).Value = True AndAlso Chk(2) <> 0 Then
                If MFrm.Opt_gm00(7).Checked = True Then
                    ''地盤工学会式
                    Cmb.Items.Add("静水圧・永続")
                Else
                    ''KMSJ式　タイ材反力　2023.10.19
                    Cmb.Items.Add("タイ材反力・永続")
                End If

                ' Single entries advance the counter by 1 and store their code in the new last
                ' slot. Codes keep their fixed values even when earlier cases were skipped, so
                ' position and code can differ. For example, if only case 4 qualifies, position 0
                ' holds code 4.
                HCm(p).CmbNm10(sw) += 1
                ReDim Preserve HCm(p).Cmb10_h(HCm(p).CmbNm10(sw))
                HCm(p).Cmb10_h(HCm(p).CmbNm10(sw) - 0) = 4
            End If

            ''静水圧（地震時）
            If Grid.Rows(j).Cells(0).Value = True AndAlso Chk(3) <> 0 Then
                If MFrm.Opt_gm00(7).Checked = True Then
                    ''地盤工学会式
                    Cmb.Items.Add("静水圧・地震")
                Else
                    ''KMSJ式　タイ材反力　2023.10.19
                    Cmb.Items.Add("タイ材反力・地震")
                End If
                HCm(p).CmbNm10(sw) += 1
                ReDim Preserve HCm(p).Cmb10_h(HCm(p).CmbNm10(sw))
                HCm(p).Cmb10_h(HCm(p).CmbNm10(sw) - 0) = 5
            End If
            ''地震力　港外側,港内側
            ''2021.06.03 地震力　港外側,港内側　チェック
            If Grid.Rows(3).Cells(0).Value = True AndAlso Chk(4) <> 0 Then
                Cmb.Items.Add("地震力・港外側")
                Cmb.Items.Add("地震力・港内側")
                HCm(p).CmbNm10(sw) += 2
                ReDim Preserve HCm(p).Cmb10_h(HCm(p).CmbNm10(sw))
                HCm(p).Cmb10_h(HCm(p).CmbNm10(sw) - 1) = 6
                HCm(p).Cmb10_h(HCm(p).CmbNm10(sw) - 0) = 7
            End If

            ''設計ケースのチェック
            If Grid.Rows(4).Cells(0).Value = True Then
                ''主働土圧(4m～6m)永続
                If Chk(5) <> 0 Then
                    ' Row 4 gates both the permanent and seismic earth-pressure cases. Opt_gm00(7)
                    ' picks only the label text, while codes 8 and 9 stay the same.
                    If MFrm.Opt_gm00(7).Checked = True Then
                        ''地盤工学会式
                        Cmb.Items.Add("主働土圧・永続")
                    Else
                        ''KMSJ式　2023.10.19
                        Cmb.Items.Add("土圧・永続")
                    End If
                    HCm(p).CmbNm10(sw) += 1
                    ReDim Preserve HCm(p).Cmb10_h(HCm(p).CmbNm10(sw))
                    HCm(p).Cmb10_h(HCm(p).CmbNm10(sw) - 0) = 8
                End If
                ''主働土圧(4m～6m)地震
                If Chk(6) <> 0 Then
                    If MFrm.Opt_gm00(7).Checked = True Then
                        ''地盤工学会式
                        Cmb.Items.Add("主働土圧・地震")
                    Else
                        ''KMSJ式　2023.10.19
                        Cmb.Items.Add("土圧・地震")
                    End If
                    HCm(p).CmbNm10(sw) += 1
                    ReDim Preserve HCm(p).Cmb10_h(HCm(p).CmbNm10(sw))
                    HCm(p).Cmb10_h(HCm(p).CmbNm10(sw) - 0) = 9
                End If
            End If
            ''設計ケースのチェック
            ''受働土圧
            If Grid.Rows(5).Cells(0).Value = True AndAlso Chk(7) <> 0 Then
                Cmb.Items.Add("受働土圧")
                HCm(p).CmbNm10(sw) += 1
                ReDim Preserve HCm(p).Cmb10_h(HCm(p).CmbNm10(sw))
                HCm(p).Cmb10_h(HCm(p).CmbNm10(sw) - 0) = 10
            End If
            '接岸力
            If MFrm.Opt_gm00(7).Checked = True Then
                j = 0
            Else
                j = 6
            End If
            If Grid.Rows(j).Cells(0).Value = True AndAlso Chk(8) <> 0 Then
                If MFrm.Opt_gm00(7).Checked = True Then
                    ''地盤工学会式
                    Cmb.Items.Add("受働土圧・永続")
                Else
                    ''KMSJ式　2023.10.19
                    Cmb.Items.Add("接岸力")
                End If
                HCm(p).CmbNm10(sw) += 1
                ReDim Preserve HCm(p).Cmb10_h(HCm(p).CmbNm10(sw))
                HCm(p).Cmb10_h(HCm(p).CmbNm10(sw) - 0) = 11
            End If

            '牽引力
            If MFrm.Opt_gm00(7).Checked = True Then
                j = 0
            Else
                j = 7
            End If
            If Grid.Rows(j).Cells(0).Value = True AndAlso Chk(9) <> 0 Then
                If MFrm.Opt_gm00(7).Checked = True Then
                    ''地盤工学会式
                    Cmb.Items.Add("受働土圧・地震")
                Else
                    ''KMSJ式　2023.10.19
                    Cmb.Items.Add("牽引力")
                End If
                HCm(p).CmbNm10(sw) += 1
                ReDim Preserve HCm(p).Cmb10_h(HCm(p).CmbNm10(sw))
                HCm(p).Cmb10_h(HCm(p).CmbNm10(sw) - 0) = 12
            End If

            ''その他の外力
            If Grid.Rows(8).Cells(0).Value = True Then
                ''その他外力　No.01
                If Chk(10) <> 0 Then
                    Cmb.Items.Add("その他外力No.01")
                    HCm(p).CmbNm10(sw) += 1
                    ReDim Preserve HCm(p).Cmb10_h(HCm(p).CmbNm10(sw))
                    HCm(p).Cmb10_h(HCm(p).CmbNm10(sw) - 0) = 13
                End If
                ''その他外力　No.02
                If Chk(11) <> 0 Then
                    Cmb.Items.Add("その他外力No.02")
                    HCm(p).CmbNm10(sw) += 1
                    ReDim Preserve HCm(p).Cmb10_h(HCm(p).CmbNm10(sw))
                    HCm(p).Cmb10_h(HCm(p).CmbNm10(sw) - 0) = 14
                End If
                ''その他外力　No.03
                If Chk(12) <> 0 Then
                    Cmb.Items.Add("その他外力No.03")
                    HCm(p).CmbNm10(sw) += 1
                    ReDim Preserve HCm(p).Cmb10_h(HCm(p).CmbNm10(sw))
                    HCm(p).Cmb10_h(HCm(p).CmbNm10(sw) - 0) = 15
                End If
                ''その他外力　No.04
                If Chk(13) <> 0 Then
                    Cmb.Items.Add("その他外力No.04")
                    HCm(p).CmbNm10(sw) += 1
                    ReDim Preserve HCm(p).Cmb10_h(HCm(p).CmbNm10(sw))
                    HCm(p).Cmb10_h(HCm(p).CmbNm10(sw) - 0) = 16
                End If

            End If
            ' The upper bound becomes a count here. It stays 0 when nothing was added, and in that
            ' case Cmb10_h is not resized by this call.
            HCm(p).CmbNm10(sw) += 1
        Else
            ''外力条件
            ''初期化
            HCm(p).CmbNm10(sw) = -1
            ''自重
            If Grid.Rows(0).Cells(0).Value = True AndAlso Chk(0) <> 0 Then

                Cmb.Items.Add("自重")
                HCm(p).CmbNm10(sw) += 1
                ReDim Preserve HCm(p).Cmb10_v(HCm(p).CmbNm10(sw))
                HCm(p).Cmb10_v(HCm(p).CmbNm10(sw) - 0) = 0
            End If

            ''浮力
            If Grid.Rows(1).Cells(0).Value = True Then
                ''浮力
                If Chk(1) <> 0 Then
                    ' When any of Opt_gm00(0), (5) or (6) is checked, buoyancy splits into
                    ' wave-crest and wave-trough entries with codes 1 and 2. Otherwise a single
                    ' permanent entry takes code 1, so code 2 never appears in that case.
                    If MFrm.Opt_gm00(0).Checked = True Or MFrm.Opt_gm00(5).Checked = True Or MFrm.Opt_gm00(6).Checked = True Then
                        Cmb.Items.Add("浮力・波の山")
                        Cmb.Items.Add("浮力・波の谷")
                        HCm(p).CmbNm10(sw) += 2
                        ReDim Preserve HCm(p).Cmb10_v(HCm(p).CmbNm10(sw))
                        HCm(p).Cmb10_v(HCm(p).CmbNm10(sw) - 1) = 1
                        HCm(p).Cmb10_v(HCm(p).CmbNm10(sw) - 0) = 2
                    Else
                        Cmb.Items.Add("浮力・永続時")
                        HCm(p).CmbNm10(sw) += 1
                        ReDim Preserve HCm(p).Cmb10_v(HCm(p).CmbNm10(sw))
                        HCm(p).Cmb10_v(HCm(p).CmbNm10(sw) - 0) = 1
                    End If
                End If

                ''浮力
                If Chk(2) <> 0 Then
                    Cmb.Items.Add("浮力・地震時")
                    HCm(p).CmbNm10(sw) += 1
                    ReDim Preserve HCm(p).Cmb10_v(HCm(p).CmbNm10(sw))
                    HCm(p).Cmb10_v(HCm(p).CmbNm10(sw) - 0) = 3
                End If
            End If

            ''揚圧力
            If Grid.Rows(2).Cells(0).Value = True AndAlso Chk(3) <> 0 Then
                Cmb.Items.Add("揚圧力")
                HCm(p).CmbNm10(sw) += 1
                ReDim Preserve HCm(p).Cmb10_v(HCm(p).CmbNm10(sw))
                HCm(p).Cmb10_v(HCm(p).CmbNm10(sw) - 0) = 4
            End If

            ''設計ケースのチェック
            If MFrm.Opt_gm00(7).Checked = True Then
                j = 4
            Else
                j = 3
            End If
            If Grid.Rows(j).Cells(0).Value = True Then
                ''主働土圧
                ''設計ケースのチェック
                If Chk(4) <> 0 Then
                    ''主働土圧(4m～6m)永続
                    If MFrm.Opt_gm00(7).Checked = True Then
                        Cmb.Items.Add("主働土圧・永続")
                    Else
                        ''KMSJのLC式
                        Cmb.Items.Add("上載荷重・永続")
                    End If
                    HCm(p).CmbNm10(sw) += 1
                    ReDim Preserve HCm(p).Cmb10_v(HCm(p).CmbNm10(sw))
                    HCm(p).Cmb10_v(HCm(p).CmbNm10(sw) - 0) = 5
                End If
                ''設計ケースのチェック
                If Chk(5) <> 0 Then
                    ''主働土圧(4m～6m)地震
                    If MFrm.Opt_gm00(7).Checked = True Then
                        Cmb.Items.Add("主働土圧・地震")
                    Else
                        ''KMSJのLC式
                        Cmb.Items.Add("上載荷重・地震")
                    End If
                    HCm(p).CmbNm10(sw) += 1
                    ReDim Preserve HCm(p).Cmb10_v(HCm(p).CmbNm10(sw))
                    HCm(p).Cmb10_v(HCm(p).CmbNm10(sw) - 0) = 6
                End If
            End If
            ''設計ケースのチェック
            If Grid.Rows(4).Cells(0).Value = True Then
                ''受働土圧
                ''設計ケースのチェック
                If Chk(6) <> 0 Then
                    ''受働土圧・永続
                    If MFrm.Opt_gm00(7).Checked = True Then
                        Cmb.Items.Add("受働土圧・永続")
                    Else
                        ''KMSJのLC式
                        Cmb.Items.Add("土圧・永続")
                    End If
                    HCm(p).CmbNm10(sw) += 1
                    ReDim Preserve HCm(p).Cmb10_v(HCm(p).CmbNm10(sw))
                    HCm(p).Cmb10_v(HCm(p).CmbNm10(sw) - 0) = 7
                End If
                ''設計ケースのチェック
                If Chk(7) <> 0 Then
                    ''受働土圧・地震
                    If MFrm.Opt_gm00(7).Checked = True Then
                        Cmb.Items.Add("受働土圧・地震")
                    Else
                        ''KMSJのLC式
                        Cmb.Items.Add("土圧・地震")
                    End If
                    HCm(p).CmbNm10(sw) += 1
                    ReDim Preserve HCm(p).Cmb10_v(HCm(p).CmbNm10(sw))
                    HCm(p).Cmb10_v(HCm(p).CmbNm10(sw) - 0) = 8
                End If
            End If
            ''その他の外力
            If Grid.Rows(5).Cells(0).Value = True Then
                ''その他外力　No.01
                If Chk(8) <> 0 Then
                    Cmb.Items.Add("その他外力No.01")
                    HCm(p).CmbNm10(sw) += 1
                    ReDim Preserve HCm(p).Cmb10_v(HCm(p).CmbNm10(sw))
                    HCm(p).Cmb10_v(HCm(p).CmbNm10(sw) - 0) = 9
                End If
                ''その他外力　No.02
                If Chk(9) <> 0 Then
                    Cmb.Items.Add("その他外力No.02")
                    HCm(p).CmbNm10(sw) += 1
                    ReDim Preserve HCm(p).Cmb10_v(HCm(p).CmbNm10(sw))
                    HCm(p).Cmb10_v(HCm(p).CmbNm10(sw) - 0) = 10
                End If
                ''その他外力　No.03
                If Chk(10) <> 0 Then
                    Cmb.Items.Add("その他外力No.03")
                    HCm(p).CmbNm10(sw) += 1
                    ReDim Preserve HCm(p).Cmb10_v(HCm(p).CmbNm10(sw))
                    HCm(p).Cmb10_v(HCm(p).CmbNm10(sw) - 0) = 11
                End If
                ''その他外力　No.04
                If Chk(11) <> 0 Then
                    Cmb.Items.Add("その他外力No.04")
                    HCm(p).CmbNm10(sw) += 1
                    ReDim Preserve HCm(p).Cmb10_v(HCm(p).CmbNm10(sw))
                    HCm(p).Cmb10_v(HCm(p).CmbNm10(sw) - 0) = 12
                End If
            End If
            HCm(p).CmbNm10(sw) += 1

        End If
        ' With at least one entry, the first label is stored in G_Mj10(sw) and shown as the combo
        ' text. Then the index the combo reports is saved in CmbN10b(sw).
        If Cmb.Items.Count > 0 Then
            TbPage.Enabled = True
            TbPage.Visible = True
            HCm(p).G_Mj10(sw) = Cmb.Items(0)
            Cmb.Text = Cmb.Items(0)
            HCm(p).CmbN10b(sw) = Cmb.SelectedIndex
            ' The page is shown only when entries exist, KntP is nonzero and ChkB is checked. It
            ' is briefly enabled above and then hidden again in the other cases.
            If KntP = 0 Then
                TbPage.Enabled = False
                TbPage.Visible = False
            Else
                If ChkB.Checked = False Then
                    TbPage.Enabled = False
                    TbPage.Visible = False
                End If
            End If
        Else
            TbPage.Enabled = False
            TbPage.Visible = False
        End If
    End Sub

    Public Sub Set_Cmb_KuiToPtn_List(Cmb As ComboBox, TbPage As TabPage, sw As Integer, p As Integer, KMWS As KMAWS_Data, Sekkei As Integer, ChkB As CheckBox, KntP As Integer)

        ' Builds the pattern list No.01 to No.04 for one combo. It uses the same column totals as
        ' the load-case list, but reads columns 14 to 17 when sw = 0 and columns 12 to 15
        ' otherwise.
        Dim i, j, k As Integer
        Dim Chk(17) As Integer

        ''設計ケースデータチェック
        For j = 0 To Chk.Length - 1
            Chk(j) = 0
        Next

        For i = 0 To 6
            For j = 0 To 17
                Chk(j) = Chk(j) + KMWS.Kke(i, j)
            Next
        Next
        If Sekkei <> 0 Then
            For i = 0 To 3
                For j = 0 To 17
                    Chk(j) = Chk(j) + KMWS.Kss(i, j)
                Next
            Next
        End If

        Cmb.Items.Clear()
        ' j served as the column loop variable above. It is reset here to act as the next free
        ' position in CmbKTNm(p, sw, ·).
        j = 0

        ' CmbNmKT starts at -1 and CmbNKT2 at 0, and both advance once per entry. With no entries
        ' they stay at -1 and 0, so a caller can tell that the list is empty.
        CmbNmKT(p, sw) = -1
        CmbNKT2(p, sw) = 0

        If sw = 0 Then
            ''設計ケース

            If Chk(14) <> 0 Then
                ' Each qualifying pattern stores its fixed number (0 to 3) at the next position.
                ' For example, if only Chk(15) and Chk(17) are nonzero, positions 0 and 1 hold 1
                ' and 3, and CmbNKT2 ends at 2.
                Cmb.Items.Add("No.01")
                CmbKTNm(p, sw, j) = 0
                j = j + 1
                CmbNmKT(p, sw) = CmbNmKT(p, sw) + 1
                CmbNKT2(p, sw) += 1
            End If
            If Chk(15) <> 0 Then
                Cmb.Items.Add("No.02")
                CmbKTNm(p, sw, j) = 1
                j = j + 1
                CmbNmKT(p, sw) = CmbNmKT(p, sw) + 1
                CmbNKT2(p, sw) += 1
            End If
            If Chk(16) <> 0 Then
                Cmb.Items.Add("No.03")
                CmbKTNm(p, sw, j) = 2
                j = j + 1
                CmbNmKT(p, sw) = CmbNmKT(p, sw) + 1
                CmbNKT2(p, sw) += 1
            End If
            If Chk(17) <> 0 Then
                Cmb.Items.Add("No.04")
                CmbKTNm(p, sw, j) = 3
                j = j + 1
                CmbNmKT(p, sw) = CmbNmKT(p, sw) + 1
                CmbNKT2(p, sw) += 1
            End If

        Else
            ''外力条件
            If Chk(12) <> 0 Then
                Cmb.Items.Add("No.01")
                CmbKTNm(p, sw, j) = 0
                j = j + 1
                CmbNmKT(p, sw) = CmbNmKT(p, sw) + 1
                CmbNKT2(p, sw) += 1
            End If
            If Chk(13) <> 0 Then
                Cmb.Items.Add("No.02")
                CmbKTNm(p, sw, j) = 1
                j = j + 1
                CmbNmKT(p, sw) = CmbNmKT(p, sw) + 1
                CmbNKT2(p, sw) += 1
            End If
            If Chk(14) <> 0 Then
                Cmb.Items.Add("No.03")
                CmbKTNm(p, sw, j) = 2
                j = j + 1
                CmbNmKT(p, sw) = CmbNmKT(p, sw) + 1
                CmbNKT2(p, sw) += 1
            End If
            If Chk(15) <> 0 Then
                Cmb.Items.Add("No.04")
                CmbKTNm(p, sw, j) = 3
                j = j + 1
                CmbNmKT(p, sw) = CmbNmKT(p, sw) + 1
                CmbNKT2(p, sw) += 1
            End If
        End If
        ' When entries exist, KT_Moji keeps the first label. CmbNmKT is overwritten with the
        ' combo's reported index after the Text assignment, so it no longer holds the last
        ' position counted above.
        If Cmb.Items.Count > 0 Then
            TbPage.Enabled = True
            TbPage.Visible = True
            KT_Moji(p, sw) = Cmb.Items(0)
            Cmb.Text = Cmb.Items(0)
            CmbNmKT(p, sw) = Cmb.SelectedIndex
            ' Visibility follows the same rule as the load-case list: the page needs entries, a
            ' nonzero KntP and a checked ChkB.
            If KntP = 0 Then
                TbPage.Enabled = False
                TbPage.Visible = False
            Else
                If ChkB.Checked = False Then
                    TbPage.Enabled = False
                    TbPage.Visible = False
                End If
            End If
        Else
            TbPage.Enabled = False
            TbPage.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Loads the fixed bar-size list shown in the combo. When sw is nonzero, the first item is "なし"
    ''' (none), which shifts every bar size down one position. For example, D10 sits at index 1 when
    ''' sw = 0 and at index 2 otherwise. The first item is then shown as the combo text.
    ''' </summary>
    Public Sub Set_Cmb_TKK_List(ByRef Cmb As ComboBox, sw As Integer)
        '縦筋Combo

        Cmb.Items.Clear()
        If sw <> 0 Then
            Cmb.Items.Add("なし")
        End If
        Cmb.Items.Add("D 6")
        Cmb.Items.Add("D10")
        Cmb.Items.Add("D13")
        Cmb.Items.Add("D16")
        Cmb.Items.Add("D19")
        Cmb.Items.Add("D22")
        Cmb.Items.Add("D25")
        Cmb.Items.Add("D29")
        Cmb.Items.Add("D32")
        Cmb.Items.Add("D35")
        Cmb.Items.Add("D38")
        Cmb.Items.Add("D41")

        Cmb.Text = Cmb.Items(0)

    End Sub


End Module
End Namespace

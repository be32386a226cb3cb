' Status-bar hints and small control handlers for the main form. When a control gains focus, its
' Enter handler turns the control's name into a number and passes it, with a tab index and a
' control-group index, to Msg_gm, which writes a matching hint into ToolStripStatusLabel1. Other
' handlers resize the pile and station grids and the JKN arrays when the steel count changes, open
' help or an FAQ page, import a recent file, and show, hide or enable group boxes as radio buttons
' change. The constructor must build the designer controls before Set_Control runs.
Imports System.ComponentModel

Namespace GALDEREN_SI
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Dim AUTO_SW As Boolean = False

    'Windows フォーム デザイナーで必要です。

    '一部コントロールの整理------------------------------------------------

    Sub Msg_gm(TabIndex As Integer, ObjIndex As Integer, Index As Integer)

        ' Clearing first means a stale hint from the previously focused control never stays when
        ' the new key has no matching case.
        ToolStripStatusLabel1.Text = ""


        Select Case TabIndex

            Case 0       '基本条件タブ

                Select Case ObjIndex
                    Case 0       '枠
                        ToolStripStatusLabel1.Text = "基本条件の設定を行います"
                    Case 1       '方向 1
                        ' Index follows the order of the basic-condition inputs, for example 13 is
                        ' the count of steel members perpendicular to the normal line.
                        Select Case Index
                            Case 0
                                ToolStripStatusLabel1.Text = "業務名称を入力します"
                            Case 1
                                ToolStripStatusLabel1.Text = "延長を入力します"
                            Case 2
                                ToolStripStatusLabel1.Text = "幅を入力します"
                            Case 3
                                ToolStripStatusLabel1.Text = "上部工天端高　前面を入力します"
                            Case 4
                                ToolStripStatusLabel1.Text = "上部工下端高を入力します"
                            Case 5
                                ToolStripStatusLabel1.Text = "法線平行方向鋼材間隔を入力します"
                            Case 6
                                ToolStripStatusLabel1.Text = "鋼材天端高を入力します"
                            Case 7
                                ToolStripStatusLabel1.Text = "コンクリート－設計基準強度を入力します"
                            Case 8
                                ToolStripStatusLabel1.Text = "コンクリート－ヤング係数を入力します"
                            Case 9
                                ToolStripStatusLabel1.Text = "鉄筋－ヤング係数を入力します"
                            Case 10
                                ToolStripStatusLabel1.Text = "鉄筋－引張降伏強度を入力します"
                            Case 11
                                ToolStripStatusLabel1.Text = "鉄筋－引張強度を入力します"
                            Case 12
                                ToolStripStatusLabel1.Text = "許容応力度を入力します"
                            Case 13
                                ToolStripStatusLabel1.Text = "法線直角方向の鋼材本数を入力します"
                            Case 14
                                ToolStripStatusLabel1.Text = "上部工天端高　背面を入力します"
                            Case 15
                                ToolStripStatusLabel1.Text = "上部工寸法１を入力します"
                            Case 16
                                ToolStripStatusLabel1.Text = "上部工寸法２を入力します"
                        End Select
                    Case 2       '設計方法、設計タイプ
                        Select Case Index
                            ' Indexes 2 to 9 have no branch here, so focusing such a control
                            ' leaves the label empty.
                            Case 0 To 1
                                ToolStripStatusLabel1.Text = "設計方法を選択します"
                            Case 10 To 17
                                ToolStripStatusLabel1.Text = "検討を行う対象構造物を選択します"
                        End Select
                    Case 3       '照査方法
                        ToolStripStatusLabel1.Text = "検討方法を設定します"
                    Case 4
                        ToolStripStatusLabel1.Text = "各鋼材の設置間隔を入力します"
                End Select

            ' Tabs 1 and 2 share one layout and one set of hints. Only the group-frame text
            ' (ObjIndex 0) tells the perpendicular tab from the parallel tab.
            Case 1, 2    '上部工条件

                Select Case ObjIndex
                    Case 0       '上部工条件 法線直角方向
                        If TabIndex = 1 Then
                            ToolStripStatusLabel1.Text = "上部工－法線直角方向の設定を行います"
                        Else
                            ToolStripStatusLabel1.Text = "上部工－法線平行方向の設定を行います"
                        End If

                    Case 1       '使用鋼材
                        Select Case Index
                            ' Example: Cmb or text index 6 gives the stirrup-set-count hint, and
                            ' index 7 gives the stirrup-spacing hint.
                            Case 0 To 3
                                ToolStripStatusLabel1.Text = "有効かぶりを入力します"
                            Case 4, 6
                                ToolStripStatusLabel1.Text = "せん断補強筋の組数を入力します"
                            Case 5, 7
                                ToolStripStatusLabel1.Text = "せん断補強筋の間隔を入力します"
                            Case 8 To 15
                                ToolStripStatusLabel1.Text = "配筋間隔を入力します"
                            Case 20
                                ToolStripStatusLabel1.Text = "設計震度を入力します"
                        End Select
                    Case 2       '設計震度
                        ToolStripStatusLabel1.Text = "設計震度の算定方法を選択します"
                    Case 3
                        ToolStripStatusLabel1.Text = "副筋の使用を設定します"
                    Case 4
                        Select Case Index
                            Case 0
                                ToolStripStatusLabel1.Text = "水平方向に作用する等変分布荷重を入力します"
                            Case 1
                                ToolStripStatusLabel1.Text = "水平方向に作用する集中荷重を入力します"
                            Case 2
                                ToolStripStatusLabel1.Text = "鉛直方向に作用する等変分布荷重を入力します"
                            Case 3
                                ToolStripStatusLabel1.Text = "鉛直方向に作用する集中荷重を入力します"

                            ' Indexes 10 to 13 pair up: the even ones are the support-point forces
                            ' and the odd ones the span forces.
                            Case 10, 12       'Uw()
                                ToolStripStatusLabel1.Text = "支点部の作用力を入力します"
                            Case 11, 13       'Uw()
                                ToolStripStatusLabel1.Text = "支間部の作用力を入力します"

                        End Select
                    Case 5
                        Select Case Index
                            Case 0, 1
                                ToolStripStatusLabel1.Text = "せん断補強筋の鉄筋径を設定します"
                            Case 10
                                ToolStripStatusLabel1.Text = "水平方向に作用する荷重項目を選択します"
                            Case 11
                                ToolStripStatusLabel1.Text = "鉛直方向に作用する荷重項目を選択します"
                            Case 20
                                ToolStripStatusLabel1.Text = "作用力の項目を選択します"
                        End Select
                End Select

            Case 3       '荷重の組み合わせ(TabIndex = 3)

                Select Case ObjIndex
                    Case 0       '荷重の組合せ全体
                        ToolStripStatusLabel1.Text = "上部工に作用する荷重の組合せの設定を行います"
                    Case 4       '荷重の組合せタイプ
                        Select Case Index
                            ' Even indexes are the first row of each pair. When Sw_Sekkei is 0 the
                            ' wording is a plain combination hint, otherwise it names the ultimate
                            ' limit state. Odd indexes always name the serviceability limit state.
                            Case 0, 2, 4, 6 'LSD
                                If GALDERENData.khn.Sw_Sekkei = 0 Then
                                    ToolStripStatusLabel1.Text = "荷重の組み合わせを設定します"
                                Else
                                    ToolStripStatusLabel1.Text = "終局限界状態での荷重の組み合わせを設定します"
                                End If
                            Case 1, 3, 5, 7
                                ToolStripStatusLabel1.Text = "使用限界状態での荷重の組み合わせを設定します"

                        End Select
                    Case 6       '荷重の組み合わせＦＩＬＥ
                        Select Case Index
                            ' Indexes 0 to 3 come from the load buttons and 10 to 13 from the save
                            ' buttons, matching Btn_gm0300 to Btn_gm0313 after 300 is subtracted.
                            Case 0 To 3
                                ToolStripStatusLabel1.Text = "ファイルから荷重の組合せデータを読み込みます"
                            Case 10 To 13
                                ToolStripStatusLabel1.Text = "現在表示している荷重の組合せをファイルに保存します"
                        End Select
                End Select

            Case 4       '計算条件の設定(TabIndex = 4)


                Select Case ObjIndex
                    Case 0       '計算条件全体
                        ToolStripStatusLabel1.Text = "計算条件の設定を行います"
                    Case 1       '断面力の低減
                        ToolStripStatusLabel1.Text = "断面力の低減係数を入力します"
                    Case 2       '部材－鉄筋関連設定
                        Select Case Index
                            Case 0 To 2
                                ToolStripStatusLabel1.Text = "部材－鉄筋の設定方法を選択します"
                            Case 10, 11
                                ToolStripStatusLabel1.Text = "丸め方法を選択します"
                            ' Indexes 3 to 9 and 12 to 19 fall through with an empty label.
                            Case 20 To 21

                                ToolStripStatusLabel1.Text = "帳票での上部工の断面力図を出力するかどうかを選択します"


                        End Select
                    Case 3       'ＬＳＤの照査方法等
                        Select Case Index
                            Case 0 To 6
                                ToolStripStatusLabel1.Text = "限界状態の検討方法を選択します"
                            Case 11
                                ToolStripStatusLabel1.Text = "断面力の低減をさせるかどうかを選択します"
                        End Select

                    Case 4 '「その他」一般に発生している値

                        ToolStripStatusLabel1.Text = "その他外力・作用力の名称を入力します"

                End Select
            Case 5       '限界状態の設定(TabIndex = 5)

                Select Case ObjIndex
                    Case 0       '枠 

                        ToolStripStatusLabel1.Text = "限界状態の設定を行います"

                    Case 1       '係数を設定する
                        Select Case Index
                            ' Index bands select the factor type: 0–119 load, 200–211 member,
                            ' 212–217 material, 218–223 structure, and 250–254 crack-width and
                            ' stress limits. For example, 215 shows the material-factor hint,
                            ' while 150 falls in a gap and leaves the label empty.
                            Case 0 To 119    '限界状態－変動作用・耐荷性能の軸　荷重係数
                                ToolStripStatusLabel1.Text = "荷重係数を入力します"
                            Case 200 To 211
                                ToolStripStatusLabel1.Text = "部材係数を入力します"
                            Case 212 To 217
                                ToolStripStatusLabel1.Text = "材料係数を入力します"
                            Case 218 To 223
                                ToolStripStatusLabel1.Text = "構造物係数を入力します"
                            Case 250 To 251  '許容ひび割れ幅の係数
                                ToolStripStatusLabel1.Text = "許容ひび割れ幅の係数を入力します"
                            Case 252
                                ToolStripStatusLabel1.Text = "鉄筋増加応力度の制限値を入力します"
                            Case 253
                                ToolStripStatusLabel1.Text = "変動係数の頻度の影響を考慮する係数を入力します"
                            Case 254
                                ToolStripStatusLabel1.Text = "コンクリートの乾燥収縮及びクリープによるひび割れの考慮をするための数値を入力します"

                        End Select
                    Case 2       'かぶりの設定区分
                        ToolStripStatusLabel1.Text = "かぶりの設定方法を選択します"

                End Select
            ' Tabs beyond 5 show no hint; the label stays cleared.
            Case Else

        End Select

    End Sub
    Private Sub Cmb_gm0100_Enter(sender As Object, e As EventArgs)

        Dim Cmb_No As Integer

        ' Mid starts at the seventh character, so "Cmb_gm0101" yields "0101", Val gives 101, and
        ' subtracting 100 gives 1. Msg_gm(1, 5, 1) then shows the stirrup bar-diameter hint.
        Cmb_No = Val(Mid(sender.name(), 7)) - 100

        Msg_gm(1, 5, Cmb_No)

    End Sub
    Private Sub Cmb_gm0200_Enter(sender As Object, e As EventArgs)

        Dim Combi_No As Integer

        ' Uses the same name arithmetic as above, but with tab 2 so the parallel-direction tab
        ' gets the same hints.
        Combi_No = Val(Mid(sender.name(), 7)) - 100

        Msg_gm(2, 5, Combi_No)

    End Sub

    Private Sub GridofCombi000_Enter(sender As Object, e As EventArgs)
        Dim Grid_No As Integer

        ' The digits start at character 12, so "GridofCombi003" gives 3, an odd row, which shows
        ' the serviceability-limit-state hint.
        Grid_No = Val(Mid(sender.name(), 12))

        Msg_gm(3, 4, Grid_No)

    End Sub


    Private Sub Btn_gm0300_Enter(sender As Object, e As EventArgs)
        Dim Btn_No As Integer

        ' "Btn_gm0310" gives 310, minus 300 is 10, which shows the save-to-file hint. "Btn_gm0302"
        ' gives 2, the load-from-file hint.
        Btn_No = Val(Mid(sender.name(), 7)) - 300

        Msg_gm(3, 6, Btn_No)

    End Sub
    Private Sub Btn_gm0310_Enter(sender As Object, e As EventArgs)

        Dim Btn_No As Integer

        ' Uses the same offset of 300 as Btn_gm0300_Enter, so both button series land in the same
        ' Msg_gm branch for ObjIndex 6.
        Btn_No = Val(Mid(sender.name(), 7)) - 300

        Msg_gm(3, 6, Btn_No)

    End Sub


    Private Sub Opt_gm0400_Enter(sender As Object, e As EventArgs)
        Dim Opt_No As Integer

        ' "Opt_gm0410" gives 10, which selects the rounding-method hint. "Opt_gm0401" gives 1, the
        ' member-rebar setting-method hint.
        Opt_No = Val(Mid(sender.name(), 7)) - 400

        Msg_gm(4, 2, Opt_No)

    End Sub
    Private Sub Chk_gm0400_Enter(sender As Object, e As EventArgs)
        Dim Chk_No As Integer

        ' Index 11 shows the section-force reduction hint, and 0 to 6 show the limit-state method
        ' hint.
        Chk_No = Val(Mid(sender.name(), 7)) - 400

        Msg_gm(4, 3, Chk_No)
    End Sub
    Private Sub GridofGPNm00_Enter(sender As Object, e As EventArgs)

        Dim Grid_No As Integer

        ' The number read from character 11 onward does not change the text, because Msg_gm has a
        ' single hint for tab 4, group 4.
        Grid_No = Val(Mid(sender.name(), 11))

        Msg_gm(4, 4, Grid_No)

    End Sub
    ''' <summary>
    ''' Always passes Index 0. Tab 5, group 2 has one hint regardless of Index: the cover setting
    ''' method.
    ''' </summary>
    Private Sub Opt_gm0500_Enter(sender As Object, e As EventArgs)

        'frmkizon にはフレームしか無いので０を送ります
        Msg_gm(5, 2, 0)


    End Sub

    Private Sub GridofHrGPow000_Enter(sender As Object, e As EventArgs)

        Dim Grid_No As Integer

        ' The digits start at character 13. Msg_gm has no branch for tab 5, group 4, so the status
        ' label ends up empty.
        Grid_No = Val(Mid(sender.name(), 13))

        Msg_gm(5, 4, Grid_No)

    End Sub


    Private Sub Btn_Hlp000_Click(sender As Object, e As EventArgs) Handles Btn_Hlp000.Click, Btn_Hlp001.Click
        Dim Btn As Button
        Dim xxx As Integer
        Dim yyy As Integer

        Btn = sender

        ' Reads single characters: for "Btn_Hlp001", character 8 is "0" and character 10 is "1",
        ' so the help topic comes from HlpNm(0, 1). Each digit therefore covers 0 to 9 only.
        xxx = Val(Mid(Btn.Name, 8, 1))
        yyy = Val(Mid(Btn.Name, 10, 1))

        ' Starts the help program with the selected topic as its command-line argument.
        Process.Start(Msg_Lst.HlpEXE, Msg_Lst.HlpNm(xxx, yyy))

    End Sub

    ''' <summary>
    ''' Normalises the steel-member count and resizes every structure that depends on it. The
    ''' handler never sets e.Cancel, so focus always moves on once the text has been corrected.
    ''' </summary>
    Private Sub Txt_gm0017_Validating(sender As Object, e As CancelEventArgs) Handles Txt_gm0017.Validating

        Dim Pile_Count As Single
        Dim I As Integer
        Dim BukkenName() As String

        ' Empty or non-numeric text resets to 1.
        If IsNumeric(Txt_gm0017.Text) = False Then
            Txt_gm0017.Text = "1"
            Pile_Count = 1
        Else
            ' Math.Round uses banker's rounding here, so "2.5" becomes 2 and "3.5" becomes 4. Zero
            ' passes both range checks.
            Pile_Count = Math.Round(Val(Txt_gm0017.Text), 0)

            If Pile_Count < 0 Then
                AS_MSG_BOX.AS_MSG("適切な値を入力して下さい", vbOKOnly, "入力エラー", Nothing)
                Txt_gm0017.Text = "1"
                Pile_Count = 1
            End If

            If Pile_Count > 30 Then
                AS_MSG_BOX.AS_MSG("鋼材本数は30本以上は入力できません", vbOKOnly, "入力エラー", Nothing)
                Txt_gm0017.Text = "30"
                Pile_Count = 30
            End If

        End If

        ' The grid is rebuilt only when the count really changes, so leaving the box with an
        ' unchanged value keeps the grid as it is.
        If Pile_Count <> GridofPile01.RowCount Then

            ' Saves the column-0 names before resizing, because Set_Grid_Pile_Size may rebuild the
            ' rows.
            ReDim BukkenName(GridofPile01.RowCount - 1)

            For I = 0 To GridofPile01.RowCount - 1
                BukkenName(I) = GridofPile01.Rows(I).Cells(0).Value
            Next

            Set_Grid_Pile_Size(GridofPile01, Pile_Count)

            ' Puts the saved names back, up to the new row count. For example, shrinking from 5
            ' rows to 3 restores names 0 to 2 and drops the last two.
            For I = 0 To BukkenName.Length - 1
                If I >= GridofPile01.RowCount Then
                    Exit For
                End If
                GridofPile01.Rows(I).Cells(0).Value = BukkenName(I)
            Next

        End If

        ' Only JKN(2) and JKN(3) are resized. Preserve keeps the existing values, and the upper
        ' bound Pile_Count gives Pile_Count + 1 elements.
        For I = 2 To 3
            ReDim Preserve GALDERENData.khn.JKN(I).sw_JKN(Pile_Count)
            ReDim Preserve GALDERENData.khn.JKN(I).Kv_JKN(Pile_Count)
        Next


        ' The station grids for both directions follow the same count, so they stay in step with
        ' the pile grid.
        Set_Grid_Stn_Size(Gridof_Stn(1), Pile_Count)
        Set_Grid_Stn_Size(Gridof_Stn(2), Pile_Count)


    End Sub

    Private Sub Txt_gm0013_TextChanged(sender As Object, e As EventArgs) Handles Txt_gm0013.TextChanged

    End Sub

    Private Sub GridofPile_CellEnter(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub MenuItem_FAQ_Click(sender As Object, e As EventArgs) Handles MenuItem_FAQ.Click

        Dim IntFile As Integer
        Dim s As String
        Dim url As String
        Dim qwe As String


        ' Changes the current drive and directory, because AutoVerUp.inf is opened by a relative
        ' name.
        ChDrive(GALDEREN_PATH)
        ChDir(GALDEREN_PATH)

        IntFile = 1

        FileOpen(IntFile, "AutoVerUp.inf", OpenMode.Input)

        ' Skips the first six lines; the seventh line of the file is taken as the update-history
        ' URL.
        For I As Integer = 0 To 5

            s = LineInput(IntFile)

        Next

        url = LineInput(IntFile)

        FileClose(IntFile)

        ' Turns the history URL into the FAQ page on the same site by swapping the page name.
        url = url.Replace("rireki.php", "faq.htm")

        qwe = "open"
        ' Opens the URL with the shell's default handler. The value 5 is the Win32 SW_SHOW show
        ' command.
        ShellExecute(GetDesktopWindow, qwe, url, vbNullString, vbNullString, 5)

    End Sub

    Private Sub RecentImpFileToolStripMenuItem00_Click(sender As Object, e As EventArgs) Handles MenuItem_RecentImpFileToolStrip00.Click, MenuItem_RecentImpFileToolStrip01.Click, MenuItem_RecentImpFileToolStrip02.Click, MenuItem_RecentImpFileToolStrip03.Click, MenuItem_RecentImpFileToolStrip04.Click

        Dim Ind As Integer
        Dim I As Integer

        ' Character 33 is the final digit of names such as "MenuItem_RecentImpFileToolStrip03", so
        ' this gives 3 and indexes RecentImpFile.
        Ind = Val(Mid(sender.name, 33))

        ' Resets all six ToolBL flags before the import.
        For I = 0 To 5
            ToolBL(I) = False
        Next

        ' ChkGALDERENData runs before the import, File_Open_Import then loads the chosen path, and
        ' Set_FileOpen_Form refreshes the form afterwards.
        Call ChkGALDERENData()

        Call File_Open_Import(1, RecentImpFile(Ind).Text)

        Call Set_FileOpen_Form()

    End Sub

    ''' <summary>
    ''' Set_Control must follow InitializeComponent, because the designer controls it works on exist
    ''' only after that call.
    ''' </summary>
    Sub New()

        ' この呼び出しは、デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Set_Control()

    End Sub

    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' The splash screen is released only once the main form is on screen.
        frmSplash.Dispose()
        ' ヘルプ > 起動時に最新バージョンをチェック: the update check of ヘルプ > 最新バージョンの確認.
        If g_VerCheckFlag Then MenuItem_Update_Click(Me, EventArgs.Empty)

    End Sub

    ''' <summary>
    ''' Switching radio buttons raises CheckedChanged on both of them, so each call re-reads both
    ''' states. Exactly one of the two group boxes ends up shown and enabled.
    ''' </summary>
    Private Sub Opt_gm0030_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0120.CheckedChanged, Opt_gm0121.CheckedChanged

        Gpb_gm0020.Enabled = Opt_gm0120.Checked
        Gpb_gm0020.Visible = Opt_gm0120.Checked

        Gpb_gm0021.Enabled = Opt_gm0121.Checked
        Gpb_gm0021.Visible = Opt_gm0121.Checked

    End Sub

    ''' <summary>
    ''' Same pattern as above, for the second set of option buttons and group boxes.
    ''' </summary>
    Private Sub Opt_gm0034_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0220.CheckedChanged, Opt_gm0221.CheckedChanged

        Gpb_gm0022.Enabled = Opt_gm0220.Checked
        Gpb_gm0022.Visible = Opt_gm0220.Checked

        Gpb_gm0023.Enabled = Opt_gm0221.Checked
        Gpb_gm0023.Visible = Opt_gm0221.Checked

    End Sub

    ''' <summary>
    ''' Same pattern as above, for the third set of option buttons and group boxes.
    ''' </summary>
    Private Sub Opt_gm0038_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0320.CheckedChanged, Opt_gm0321.CheckedChanged

        Gpb_gm0024.Enabled = Opt_gm0320.Checked
        Gpb_gm0024.Visible = Opt_gm0320.Checked

        Gpb_gm0025.Enabled = Opt_gm0321.Checked
        Gpb_gm0025.Visible = Opt_gm0321.Checked

    End Sub


    Private Sub GridofStn00_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofStn00.CellContentClick

    End Sub

    Private Sub Opt_gm0130_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0130.CheckedChanged, Opt_gm0131.CheckedChanged, Opt_gm0132.CheckedChanged, _
                                                                                    Opt_gm0230.CheckedChanged, Opt_gm0231.CheckedChanged, Opt_gm0232.CheckedChanged, _
                                                                                    Opt_gm0330.CheckedChanged, Opt_gm0331.CheckedChanged, Opt_gm0332.CheckedChanged

        Dim index As Integer

        ' The eighth character of the name selects the row: "Opt_gm0130" gives 1, minus 1 is 0,
        ' and "Opt_gm0332" gives 2. So all nine buttons map onto three Gpb_gm30 entries.
        index = CInt(Val(Mid(CType(sender, RadioButton).Name, 8, 1)) - 1)

        Set_Gpb_gm30_Enabled(index)


    End Sub

    ''' <summary>
    ''' The group box is enabled only while the radio button stored at Opt_gm30(Index, 2) is
    ''' checked.
    ''' </summary>
    Private Sub Set_Gpb_gm30_Enabled(Index As Integer)

        Gpb_gm30(Index).Enabled = Opt_gm30(Index, 2).Checked


    End Sub

    Private Sub Txt_gm0017_TextChanged(sender As Object, e As EventArgs) Handles Txt_gm0017.TextChanged

    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace

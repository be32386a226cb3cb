' Reacts to input on the main form's basic-data tab and keeps the dependent controls in step.
' Shared handlers take an index from each control's name, after its sixth character, and use it to
' pick messages, number formats, option groups or a cell of the 2×2 pile-combination table.
' Picking a calculation form redraws the figures, rebuilds every combination list and its enabled
' switch, and enables only the inputs that form uses. Check boxes and design options turn tool
' buttons and menu items on and off. ChkGALDERENData compares the tab selected by SelPtnB with
' GALDERENData, raises FState's dirty and calculation flags on a difference, and then copies the
' tab into GALDERENData, with ChkTabData_Khn holding the field-by-field comparison for the basic
' tab.
Imports System.IO.Path
Imports System.IO.File
Imports GALDEREN_SI.frmM_HkoSgn
Imports GALDEREN_SI.FILE_IO


Namespace GALDEREN_SI
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies a newly chosen calculation form. It clears the options outside that form's group,
    ''' redraws the shape and pile/GL figures, rebuilds every pile-combination list and its enabled
    ''' switch, parks two detail tabs on page 0, and enables only the inputs that form uses.
    ''' </summary>
    Private Sub Opt_gm0010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                        Opt_gm0010.CheckedChanged, Opt_gm0011.CheckedChanged, Opt_gm0012.CheckedChanged, Opt_gm0013.CheckedChanged, _
                                                        Opt_gm0014.CheckedChanged, Opt_gm0015.CheckedChanged, Opt_gm0016.CheckedChanged, Opt_gm0017.CheckedChanged

        Dim KNo, i, j, ptn, ckj As Integer

        ' CheckedChanged fires for the option being cleared as well as the one being set. Only the
        ' newly checked sender does the work, so the clears made below re-enter this handler and
        ' fall straight through.
        If (CType(sender, RadioButton).Checked) Then
            '基礎構造形式選択(Index=0:非埋込み,Index=1:埋込み)
            If Opt_gm0000.Checked Then
                ' ptn is 0 only when Opt_gm0000 is checked. Opt_gm0001 and Opt_gm0002 both give 1,
                ' and ptn is passed on to Set_Cmb_KWS_Lst.
                ptn = 0
            Else
                ptn = 1
            End If
            '計算上の形式選択
            KNo = Val(Mid(sender.name, 7)) - 10
            ' KNo is the name's number minus 10, e.g. Opt_gm0013 → "0013" → 13 → 3, so it runs 0
            ' to 7 like the Opt_gm00 index. The cases split the options into groups {0}, {1–4},
            ' {5,6} and {7}: every other group is cleared, and the other members of the chosen
            ' group are left as they are.
            Select Case KNo
                Case 0
                    For j = 1 To 7
                        Opt_gm00(j).Checked = False
                    Next j
                Case 1 To 4
                    Opt_gm00(0).Checked = False
                    For j = 5 To 7
                        Opt_gm00(j).Checked = False
                    Next j
                Case 5 To 6
                    Opt_gm00(0).Checked = False
                    For j = 1 To 4
                        Opt_gm00(j).Checked = False
                    Next j
                    Opt_gm00(7).Checked = False
                Case 7
                    For j = 0 To 6
                        Opt_gm00(j).Checked = False
                    Next j
            End Select
            ckj = KNo
            Call Draw_Gmn.Draw_Keijo(Pic_bm00(0), Pic_gm00(0), ckj)     '構造形式描画
            '杭位置/GL位置の描画
            Call Draw_Gmn.Draw_Kui_Pos(Pic_bm00(1), Pic_gm00(1), 0)
            Call Draw_Gmn.Draw_Kui_Pos(Pic_bm00(2), Pic_gm00(2), 1)
            ' Visits all four pile combinations, (i, j) each 0 or 1. Each combo list is rebuilt
            ' for KNo before its grid is handed to Set_Tab_Enabled_Combi, and that result is
            ' stored as Sw_KntP_D(i, j).
            For i = 0 To 1
                For j = 0 To 1
                    Call Set_Grid_CmbLst_Value(GridofCmbLst(i, j), j, i, KNo)
                    Call frmM_KMSkju.Set_KWS(Me, i, j)
                    GALDERENData.khn.Sw_KntP_D(i, j) = frmM_KMSkju.Set_Tab_Enabled_Combi(i, j, GridofCmbLst(i, j), Chk_gm00(i, j))        'Chk_gm00(i,j).Checkedの値をセット
                    Call FrmM_Hko(i).Set_Cmb_KWS_Lst(Me, i, j, ckj, ptn)
                Next j
            Next i

            '許容支持力詳細計算用タブを0で初期化
            For i = 1 To 2
                ' The current pages of Tab_gm(1) and Tab_gm(2) are saved in sw_Tab_HV(0) and
                ' sw_Tab_HV(1) before both are reset to page 0.
                sw_Tab_HV(i - 1) = Tab_gm(i).SelectedIndex
                Tab_gm(i).SelectedIndex = 0
            Next i

            '地中梁有効幅/形状決定応力度
            Label1.Enabled = Opt_gm00(0).Checked Or Opt_gm00(3).Checked Or Opt_gm00(4).Checked Or Opt_gm00(5).Checked Or Opt_gm00(7).Checked
            Label2.Enabled = Opt_gm00(0).Checked Or Opt_gm00(3).Checked Or Opt_gm00(4).Checked Or Opt_gm00(5).Checked Or Opt_gm00(7).Checked
            Label9.Enabled = Opt_gm00(0).Checked Or Opt_gm00(3).Checked Or Opt_gm00(4).Checked Or Opt_gm00(5).Checked Or Opt_gm00(7).Checked
            Label10.Enabled = Opt_gm00(0).Checked Or Opt_gm00(3).Checked Or Opt_gm00(4).Checked Or Opt_gm00(5).Checked Or Opt_gm00(7).Checked

            ' These inputs and the labels above are enabled for forms 0, 3, 4, 5 and 7, and
            ' disabled for forms 1, 2 and 6.
            Txt_gm0001.Enabled = Opt_gm00(0).Checked Or Opt_gm00(3).Checked Or Opt_gm00(4).Checked Or Opt_gm00(5).Checked Or Opt_gm00(7).Checked
            Txt_gm0005.Enabled = Opt_gm00(0).Checked Or Opt_gm00(3).Checked Or Opt_gm00(4).Checked Or Opt_gm00(5).Checked Or Opt_gm00(7).Checked
            Gpb_gm0012.Enabled = Opt_gm00(0).Checked Or Opt_gm00(3).Checked Or Opt_gm00(4).Checked Or Opt_gm00(5).Checked Or Opt_gm00(7).Checked
            ' Form 3 is left out here only. With KNo = 3, Txt_gm0001, Txt_gm0005 and Gpb_gm0012
            ' are enabled while Gpb_gm0013 is disabled.
            Gpb_gm0013.Enabled = Opt_gm00(0).Checked Or Opt_gm00(4).Checked Or Opt_gm00(5).Checked Or Opt_gm00(7).Checked
            For i = 0 To 1
                ' For each column i, the column's two grids, GridofCmbLst(0,i) and
                ' GridofCmbLst(1,i), go to Set_Genk_GanmaF_Enabled together with the form index.
                Call FrmM_GnkJkn.Set_Genk_GanmaF_Enabled(i, GridofCmbLst(0, i), GridofCmbLst(1, i), ckj)
            Next i
        End If

    End Sub
    ''' <summary>
    ''' Shows an option's message on entry. The index is the name's number, so Opt_gm0000 and
    ''' Opt_gm0001 give 0 and 1 while Opt_gm0010–0017 give 10–17, and these never collide in
    ''' Msg_gm(0, 2, Index).
    ''' </summary>
    Private Sub Opt_gm0010_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                                Opt_gm0010.Enter, Opt_gm0011.Enter, Opt_gm0012.Enter, Opt_gm0013.Enter, _
                                                                Opt_gm0014.Enter, Opt_gm0015.Enter, Opt_gm0016.Enter, Opt_gm0017.Enter, _
                                                                Opt_gm0000.Enter, Opt_gm0001.Enter

        Dim Index As Integer
        Index = Val(Mid(sender.name, 7))
        Call Msg_gm(0, 2, Index)

    End Sub
    ''' <summary>
    ''' Txt_gm0000 gets its own message handler because the shared Enter handler below does not list
    ''' it.
    ''' </summary>
    Private Sub Txt_gm0000_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_gm0000.Enter
        With CType(sender, TextBox)
            Call Msg_gm(0, 1, 0)
        End With
    End Sub
    ''' <summary>
    ''' The MouseDown handler selects all text on every press, so a double-click would otherwise
    ''' leave the text selected. Setting SelectionLength to 0 drops that selection, so typing edits
    ''' the text instead of replacing it.
    ''' </summary>
    Private Sub Txt_gm0001_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                            Txt_gm0001.DoubleClick, Txt_gm0002.DoubleClick, Txt_gm0003.DoubleClick, Txt_gm0004.DoubleClick, _
                                                            Txt_gm0005.DoubleClick, Txt_gm0006.DoubleClick, Txt_gm0007.DoubleClick, Txt_gm0008.DoubleClick, _
                                                            Txt_gm0009.DoubleClick, Txt_gm0010.DoubleClick, Txt_gm0011.DoubleClick, Txt_gm0012.DoubleClick, _
                                                            Txt_gm0014.DoubleClick, Txt_gm0015.DoubleClick, Txt_gm0016.DoubleClick, Txt_gm0017.DoubleClick, _
                                                            Txt_gm0013.DoubleClick, Txt_gm0221.DoubleClick, Txt_gm0320.DoubleClick, Txt_gm0321.DoubleClick, _
                                                            Txt_gm0120.DoubleClick, Txt_gm0121.DoubleClick, Txt_gm0220.DoubleClick
        CType(sender, TextBox).SelectionLength = 0
    End Sub

    ''' <summary>
    ''' The name's number picks the message, e.g. Txt_gm0014 → 14 → Msg_gm(0, 1, 14).
    ''' </summary>
    Private Sub Txt_gm0001_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                        Txt_gm0001.Enter, Txt_gm0002.Enter, Txt_gm0003.Enter, Txt_gm0004.Enter, _
                                                        Txt_gm0005.Enter, Txt_gm0006.Enter, Txt_gm0013.Enter, _
                                                        Txt_gm0014.Enter, Txt_gm0015.Enter, Txt_gm0016.Enter, Txt_gm0017.Enter

        Dim Index As Integer

        Index = Val(Mid(CType(sender, TextBox).Name, 7))
        Call Msg_gm(0, 1, Index)
    End Sub
    Private Sub Txt_gm0000_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
                                                            Txt_gm0001.MouseDown, Txt_gm0002.MouseDown, Txt_gm0003.MouseDown, Txt_gm0004.MouseDown, _
                                                            Txt_gm0005.MouseDown, Txt_gm0006.MouseDown, Txt_gm0007.MouseDown, Txt_gm0008.MouseDown, _
                                                            Txt_gm0009.MouseDown, Txt_gm0010.MouseDown, Txt_gm0011.MouseDown, Txt_gm0012.MouseDown, _
                                                            Txt_gm0014.MouseDown, Txt_gm0015.MouseDown, Txt_gm0016.MouseDown, Txt_gm0017.MouseDown, _
                                                            Txt_gm0013.MouseDown, Txt_gm0221.MouseDown, Txt_gm0320.MouseDown, Txt_gm0321.MouseDown, _
                                                            Txt_gm0120.MouseDown, Txt_gm0121.MouseDown, Txt_gm0220.MouseDown, Txt_gm0000.MouseDown
        CType(sender, TextBox).SelectAll()
    End Sub
    ''' <summary>
    ''' Rewrites the text on leave in a format chosen by the name's number. Val reads the leading
    ''' number, so non-numeric text becomes 0, and Format rounds to the pattern: "12.3456" in box 1
    ''' gives "12.346", "3.6" in box 13 gives "4", and 1500 in box 120 gives "1.500e+03".
    ''' </summary>
    Private Sub Txt_gm0001_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                           Txt_gm0001.Leave, Txt_gm0002.Leave, Txt_gm0003.Leave, Txt_gm0004.Leave, _
                                                           Txt_gm0005.Leave, Txt_gm0006.Leave, Txt_gm0007.Leave, Txt_gm0008.Leave, _
                                                           Txt_gm0009.Leave, Txt_gm0010.Leave, Txt_gm0011.Leave, Txt_gm0012.Leave, _
                                                           Txt_gm0014.Leave, Txt_gm0015.Leave, Txt_gm0016.Leave, Txt_gm0017.Leave, _
                                                           Txt_gm0013.Leave, Txt_gm0221.Leave, Txt_gm0320.Leave, Txt_gm0321.Leave, _
                                                           Txt_gm0120.Leave, Txt_gm0121.Leave, Txt_gm0220.Leave
        Dim Index As Integer

        With CType(sender, TextBox)

            Index = Val(Mid(.Name, 7))
            Select Case Index
                Case 1 To 6, 8, 9, 14 To 16
                    .Text = Format(Val(.Text), "##0.000")
                Case 7, 10 To 12
                    .Text = Format(Val(.Text), "##0.0")
                Case 13, 17
                    .Text = Format(Val(.Text), "#0")
                Case 120, 121, 220, 221, 320, 321
                    .Text = Format(Val(.Text), "0.000e+00")
            End Select

        End With

        ' Index keeps its value after the With block. Only boxes 1, 2, 5, 15 and 16 run the tab
        ' check, and they run it after their text has been rewritten.
        Select Case Index
            Case 1, 2, 5, 15, 16
                Call Chk_GALDEREN_Tab_Data()
        End Select


    End Sub

    ''' <summary>
    ''' Maps the four check boxes onto the 2×2 combination table: 0 → (0,0), 1 → (0,1), 2 → (1,0), 3
    ''' → (1,1). It then stores that cell's enabled switch and refreshes the tool buttons for that
    ''' row.
    ''' </summary>
    Private Sub Chk_gm0000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                        Chk_gm0000.CheckedChanged, Chk_gm0001.CheckedChanged, Chk_gm0002.CheckedChanged, Chk_gm0003.CheckedChanged
        Dim Index, jKNo, IndexJ As Integer

        Index = Val(Mid(sender.name, 7))
        Select Case Index
            Case 0, 1
                jKNo = 0
                IndexJ = Index
            Case 2, 3
                jKNo = 1
                IndexJ = Index - 2
        End Select
        GALDERENData.khn.Sw_KntP_D(jKNo, IndexJ) = frmM_KMSkju.Set_Tab_Enabled_Combi(jKNo, IndexJ, GridofCmbLst(jKNo, IndexJ), Chk_gm00(jKNo, IndexJ))    'Chk_gm00(i,j).Checkedの値をセット
        Call Set_Chk_gm00_HT_HH(jKNo)

    End Sub

    Private Sub Chk_gm0000_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gm0000.Enter
        Call Msg_gm(0, 3, 0)
    End Sub

    ''' <summary>
    ''' The row's tool button and menu item, both at Index + 1, stay enabled only while at least one
    ''' of the row's two boxes is both checked and enabled. For example, in row 1 with box (1,0)
    ''' checked but disabled and box (1,1) unchecked, ToolBt(2) and ToolSt(2) are turned off.
    ''' </summary>
    Private Sub Set_Chk_gm00_HT_HH(ByVal Index As Integer)

        If ((Chk_gm00(Index, 0).Checked = False) Or (Chk_gm00(Index, 0).Enabled = False)) And _
            ((Chk_gm00(Index, 1).Checked = False) Or (Chk_gm00(Index, 1).Enabled = False)) Then
            ToolBt(Index + 1).Enabled = False
            ToolSt(Index + 1).Enabled = False
        Else
            ToolBt(Index + 1).Enabled = True
            ToolSt(Index + 1).Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Posts the message for check-box group 1, using the same (group, 3, 0) pattern as
    ''' Chk_gm0000_Enter; the next handler does the same for group 2.
    ''' </summary>
    Private Sub Chk_gm0100_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Msg_gm(1, 3, 0)
    End Sub
    Private Sub Chk_gm0200_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Msg_gm(2, 3, 0)
    End Sub
    ''' <summary>
    ''' Recomputes from the current state of all three design options on every change, so the result
    ''' does not depend on which of the paired events fires last. Opt_gm0001 and Opt_gm0002 enable
    ''' ToolBt(5)/ToolSt(5) and boxes 10 and 11, while Opt_gm0000 enables box 12.
    ''' </summary>
    Private Sub Opt_gm0000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                            Opt_gm0000.CheckedChanged, Opt_gm0001.CheckedChanged, _
                                                            Opt_gm0002.CheckedChanged

        '地中梁ボタン
        ToolBt(5).Enabled = (Opt_gm0001.Checked Or Opt_gm0002.Checked)
        ToolSt(5).Enabled = (Opt_gm0001.Checked Or Opt_gm0002.Checked)

        Lbl_gm0001.Enabled = (Opt_gm0001.Checked Or Opt_gm0002.Checked)
        Lbl_gm0005.Enabled = (Opt_gm0001.Checked Or Opt_gm0002.Checked)
        Lbl_gm0009.Enabled = (Opt_gm0001.Checked Or Opt_gm0002.Checked)
        Txt_gm0010.Enabled = (Opt_gm0001.Checked Or Opt_gm0002.Checked)
        Lbl_gm0002.Enabled = (Opt_gm0001.Checked Or Opt_gm0002.Checked)
        Lbl_gm0006.Enabled = (Opt_gm0001.Checked Or Opt_gm0002.Checked)
        Lbl_gm0010.Enabled = (Opt_gm0001.Checked Or Opt_gm0002.Checked)
        Txt_gm0011.Enabled = (Opt_gm0001.Checked Or Opt_gm0002.Checked)

        Lbl_gm0003.Enabled = (Opt_gm0000.Checked)
        Lbl_gm0007.Enabled = (Opt_gm0000.Checked)
        Lbl_gm0011.Enabled = (Opt_gm0000.Checked)
        Txt_gm0012.Enabled = (Opt_gm0000.Checked)

    End Sub

    ''' <summary>
    ''' The order is needed: ChkTabData compares the tab with GALDERENData to raise the flags, and
    ''' only then does GetTabData overwrite GALDERENData. Reversed, the tab would be compared
    ''' against data just copied from it.
    ''' </summary>
    Public Sub ChkGALDERENData()

        Call ChkTabData(SelPtnB)
        Call GetTabData(SelPtnB)   'GALDERENDataにタブ内容を設定

    End Sub
    ''' <summary>
    ''' Dispatches by tab index: 0 is checked here, 1 and 2 go to FrmM_Hko(0) and FrmM_Hko(1), and
    ''' 3–5 go to the other forms. Only -1 is written to FState.Dirty and FState.CAL, so a 0 result
    ''' never clears a flag raised earlier, and an index outside 0–5 leaves sw_Chk at 0.
    ''' </summary>
    Private Sub ChkTabData(ByVal Index As Integer)
        Dim sw_Chk As Integer

        sw_Chk = 0
        Select Case Index
            Case 0
                sw_Chk = ChkTabData_Khn()
            Case 1, 2
                sw_Chk = FrmM_Hko(Index - 1).ChkTabData_Hkp(Index - 1, Me)
            Case 3
                sw_Chk = frmM_KMSkju.ChkTabData_KWS()
            Case 4
                sw_Chk = FrmM_CalJkn.ChkTabData_Cal()
            Case 5
                sw_Chk = FrmM_GnkJkn.ChkTabData_Gnk()
        End Select
        If sw_Chk = -1 Then
            FState.Dirty = sw_Chk
            FState.CAL = sw_Chk
        End If
    End Sub

    ''' <summary>
    ''' Compares the basic-data tab against GALDERENData.khn and returns -1 on any difference, 0
    ''' otherwise. It also changes the form: pile-count boxes may be rewritten to 1 or 30, pile
    ''' grids are resized, and chKMWS entries are set for changed combinations, so calling it is not
    ''' read-only.
    ''' </summary>
    Private Function ChkTabData_Khn() As Integer
        Dim i, j, k, ckj, sw_chK, sw_End As Integer
        Dim hNum As Single
        Dim strGrid() As String

        sw_chK = 0
        sw_End = 0

        ' The body runs exactly once, since both switches start at 0 and sw_End is set to 1 at its
        ' end. A difference found midway does not stop it, so every field is still compared and
        ' every changed chKMWS cell is marked.
        Do While (sw_chK = 0 And sw_End = 0)

            If Txt_gm00(0).Text <> GALDERENData.khn.Name Then sw_chK = -1
            If Val(Txt_gm00(1).Text) <> GALDERENData.khn.B_Length Then sw_chK = -1
            If Val(Txt_gm00(2).Text) <> GALDERENData.khn.B_Widths Then sw_chK = -1
            If Val(Txt_gm00(3).Text) <> GALDERENData.khn.Jobu_Up_z Then sw_chK = -1
            If Val(Txt_gm00(14).Text) <> GALDERENData.khn.Jobu_Up_h Then sw_chK = -1
            If Val(Txt_gm00(4).Text) <> GALDERENData.khn.Jobu_Dw Then sw_chK = -1
            If Val(Txt_gm00(15).Text) <> GALDERENData.khn.Jobu_sp1 Then sw_chK = -1
            If Val(Txt_gm00(16).Text) <> GALDERENData.khn.Jobu_sp2 Then sw_chK = -1
            If Val(Txt_gm00(6).Text) <> GALDERENData.khn.K_TopPos Then sw_chK = -1
            If Val(Txt_gm00(7).Text) <> GALDERENData.khn.Fck Then sw_chK = -1
            If Val(Txt_gm00(8).Text) <> GALDERENData.khn.Eck Then sw_chK = -1
            If Val(Txt_gm00(9).Text) <> GALDERENData.khn.Ess Then sw_chK = -1
            If Val(Txt_gm00(10).Text) <> GALDERENData.khn.Fyk Then sw_chK = -1
            If Val(Txt_gm00(11).Text) <> GALDERENData.khn.Fuk Then sw_chK = -1
            If Val(Txt_gm00(12).Text) <> GALDERENData.khn.SGm Then sw_chK = -1

            ' Only the first checked option is compared with sww. If no option is checked, sww is
            ' not compared at all.
            For i = 0 To Opt_gm00.Length - 1
                If Opt_gm00(i).Checked = True Then
                    If GALDERENData.khn.sww <> i Then sw_chK = -1
                    Exit For
                End If
            Next i

            ' A checked box must match Sw_KntP_Hk = 1 and an unchecked box must match 0. A
            ' mismatch marks only that cell of chKMWS.
            For i = 0 To 1
                For j = 0 To 1
                    If Chk_gm00(i, j).Checked = True Then
                        If GALDERENData.khn.Sw_KntP_Hk(i, j) <> 1 Then
                            sw_chK = -1
                            chKMWS(i, j) = True
                        End If
                    Else
                        If GALDERENData.khn.Sw_KntP_Hk(i, j) <> 0 Then
                            sw_chK = -1
                            chKMWS(i, j) = True
                        End If
                    End If
                Next j
            Next i

            ' Sw_Sekkei is expected to be 0, 1 or 2 for Opt_gm0000, Opt_gm0001 or neither. A
            ' mismatch here marks all four chKMWS cells.
            If Opt_gm0000.Checked = True Then
                If GALDERENData.khn.Sw_Sekkei <> 0 Then
                    sw_chK = -1
                    For i = 0 To 1
                        For j = 0 To 1
                            chKMWS(i, j) = True
                        Next j
                    Next i
                End If
            ElseIf Opt_gm0001.Checked = True Then
                If GALDERENData.khn.Sw_Sekkei <> 1 Then
                    sw_chK = -1
                    For i = 0 To 1
                        For j = 0 To 1
                            chKMWS(i, j) = True
                        Next j
                    Next i
                End If
            Else
                If GALDERENData.khn.Sw_Sekkei <> 2 Then
                    sw_chK = -1
                    For i = 0 To 1
                        For j = 0 To 1
                            chKMWS(i, j) = True
                        Next j
                    Next i
                End If
            End If

            '杭本数
            For i = 0 To 1
                ' The pile count comes from box 13 for i = 0 and from box 17 for i = 1.
                If i = 0 Then
                    j = 13
                Else
                    j = 17
                End If


                ' Non-numeric text becomes 1. Otherwise Math.Round rounds halves to even (2.5 → 2,
                ' 3.5 → 4), a negative result becomes 1 and anything above 30 becomes 30, while 0
                ' passes through. Only these replacements rewrite the box, so "2.5" stays in the
                ' text while hNum is 2.
                If IsNumeric(Txt_gm00(j).Text) = False Then
                    Txt_gm00(j).Text = "1" : hNum = 1
                Else
                    hNum = Math.Round(Val(Txt_gm00(j).Text), 0)
                    If hNum < 0 Then
                        Call AS_MSG("適切な値を入力して下さい", MsgBoxStyle.OkOnly, "入力エラー", Nothing)
                        Txt_gm00(j).Text = "1" : hNum = 1
                    End If
                    If hNum > 30 Then
                        Call AS_MSG("鋼材本数は30本以上は入力できません", MsgBoxStyle.OkOnly, "入力エラー", Nothing)
                        Txt_gm00(j).Text = "30" : hNum = 30
                    End If
                End If

                GridofPile(i).EndEdit()
                '杭仕様のグリッドに配列のサイズを変更する場合は、値をセーブしておく
                If hNum <> GridofPile(i).RowCount Then
                    ' The box still holds the cursor (tool buttons and menus take no focus), so its
                    ' own check, which also sizes the support arrays and grids read below, runs here.
                    If i = 0 Then Txt_gm0013_Validating(Txt_gm0013, Nothing) Else Txt_gm0017_Validating(Txt_gm0017, Nothing)
                    ' Column 0 is saved before the resize and written back for rows that still
                    ' exist. Cutting 5 rows to 3 keeps the first three positions, and growing 3
                    ' rows to 5 keeps three and leaves the new rows as Set_Grid_Pile_Size made
                    ' them.
                    ReDim strGrid(GridofPile(i).RowCount - 1)
                    For k = 0 To GridofPile(i).RowCount - 1
                        strGrid(k) = GridofPile(i).Rows(k).Cells(0).Value
                    Next
                    Call Set_Grid_Pile_Size(GridofPile(i), hNum)
                    For k = 0 To strGrid.Length - 1
                        If k >= GridofPile(i).RowCount Then Exit For
                        GridofPile(i).Rows(k).Cells(0).Value = strGrid(k)
                    Next
                End If


                '杭本数
                If Val(Txt_gm00(j).Text) <> GALDERENData.khn.KuiNum(i) Then
                    sw_chK = -1
                Else
                    '杭ｾﾞｯﾄ位置
                    For k = 0 To GALDERENData.khn.KuiNum(i) - 1
                        ' Positions are compared only when the count is unchanged, over the stored
                        ' KuiNum rows, within 0.001. A changed count has already flagged the tab.
                        If Math.Abs(Val(GridofPile(i).Rows(k).Cells(0).Value) - GALDERENData.khn.HK(i).KuiPos(k)) >= 0.001 Then
                            sw_chK = -1
                        End If
                    Next k
                End If
                '支承条件(杭仕様条件)
                If i = 0 Then
                    ' For i = 0 only support set JKN(1) is checked. For i = 1 both JKN(2) and
                    ' JKN(3) are checked through ckj 1 and 2, each over the box-17 count hNum.
                    ckj = i
                    '杭種別
                    If Opt_gm20(ckj, 0).Checked = True Then
                        If GALDERENData.khn.JKN(ckj + 1).sw_KuiSet <> 0 Then sw_chK = -1 'ｱｽﾌｧﾙﾄ系
                    Else
                        If GALDERENData.khn.JKN(ckj + 1).sw_KuiSet <> 1 Then sw_chK = -1 'ｺﾝｸﾘｰﾄ系
                    End If
                    If Opt_gm30(ckj, 0).Checked = True Then
                        If GALDERENData.khn.JKN(ckj + 1).sw_KuiJKN <> 0 Then sw_chK = -1 'ｱｽﾌｧﾙﾄ
                    ElseIf Opt_gm30(ckj, 1).Checked = True Then
                        If GALDERENData.khn.JKN(ckj + 1).sw_KuiJKN <> 1 Then sw_chK = -1 'コンクリート
                    Else
                        If GALDERENData.khn.JKN(ckj + 1).sw_KuiJKN <> 2 Then sw_chK = -1 '杭仕様
                    End If
                    If GALDERENData.khn.JKN(ckj + 1).Ip <> Val(Txt_gm20(ckj, 0).Text) Then sw_chK = -1 'Ip
                    If GALDERENData.khn.JKN(ckj + 1).Kv <> Val(Txt_gm20(ckj, 1).Text) Then sw_chK = -1 'Kv
                    '杭先端支承条件
                    Gridof_Stn(ckj).EndEdit()
                    ' Each of the first hNum rows maps "ピン" to 0, "固定" to 1 and anything else to
                    ' 2. For 2, the spring value in column 1 must also match Kv_JKN within 0.001.
                    For k = 0 To hNum - 1
                        If Gridof_Stn(ckj).Rows(k).Cells(0).Value = "ピン" Then
                            If GALDERENData.khn.JKN(ckj + 1).sw_JKN(k) <> 0 Then sw_chK = -1 'ピン
                        ElseIf Gridof_Stn(ckj).Rows(k).Cells(0).Value = "固定" Then
                            If GALDERENData.khn.JKN(ckj + 1).sw_JKN(k) <> 1 Then sw_chK = -1 '固定
                        Else
                            If GALDERENData.khn.JKN(ckj + 1).sw_JKN(k) <> 2 Then sw_chK = -1 '弾性
                            If Math.Abs(GALDERENData.khn.JKN(ckj + 1).Kv_JKN(k) - Val(Gridof_Stn(ckj).Rows(k).Cells(1).Value)) >= 0.001 Then
                                sw_chK = -1
                            End If
                        End If
                    Next
                Else
                    For ckj = i To i + 1

                        '杭種別
                        If Opt_gm20(ckj, 0).Checked = True Then
                            If GALDERENData.khn.JKN(ckj + 1).sw_KuiSet <> 0 Then sw_chK = -1 'ｱｽﾌｧﾙﾄ系
                        Else
                            If GALDERENData.khn.JKN(ckj + 1).sw_KuiSet <> 1 Then sw_chK = -1 'ｺﾝｸﾘｰﾄ系
                        End If
                        If Opt_gm30(ckj, 0).Checked = True Then
                            If GALDERENData.khn.JKN(ckj + 1).sw_KuiJKN <> 0 Then sw_chK = -1 'ｱｽﾌｧﾙﾄ
                        ElseIf Opt_gm30(ckj, 1).Checked = True Then
                            If GALDERENData.khn.JKN(ckj + 1).sw_KuiJKN <> 1 Then sw_chK = -1 'コンクリート
                        Else
                            If GALDERENData.khn.JKN(ckj + 1).sw_KuiJKN <> 2 Then sw_chK = -1 '杭仕様
                        End If
                        If GALDERENData.khn.JKN(ckj + 1).Ip <> Val(Txt_gm20(ckj, 0).Text) Then sw_chK = -1 'Ip
                        If GALDERENData.khn.JKN(ckj + 1).Kv <> Val(Txt_gm20(ckj, 1).Text) Then sw_chK = -1 'Kv

                        '杭先端支承条件
                        Gridof_Stn(ckj).EndEdit()
                        ' Same row mapping as for JKN(1), repeated for each of ckj 1 and 2 with
                        ' the same hNum.
                        For k = 0 To hNum - 1
                            If Gridof_Stn(ckj).Rows(k).Cells(0).Value = "ピン" Then
                                If GALDERENData.khn.JKN(ckj + 1).sw_JKN(k) <> 0 Then sw_chK = -1 'ピン
                            ElseIf Gridof_Stn(ckj).Rows(k).Cells(0).Value = "固定" Then
                                If GALDERENData.khn.JKN(ckj + 1).sw_JKN(k) <> 1 Then sw_chK = -1 '固定
                            Else
                                If GALDERENData.khn.JKN(ckj + 1).sw_JKN(k) <> 2 Then sw_chK = -1 '弾性
                                If Math.Abs(GALDERENData.khn.JKN(ckj + 1).Kv_JKN(k) - Val(Gridof_Stn(ckj).Rows(k).Cells(1).Value)) >= 0.001 Then
                                    sw_chK = -1
                                End If
                            End If
                        Next
                    Next
                End If
            Next i
            sw_End = 1
        Loop


        Return sw_chK

    End Function

    ''' <summary>
    ''' Copies the selected tab into GALDERENData. For tab 2, Cpy_Chkjbk_Data(1, …) runs after
    ''' GetTabData_HHk has filled in its part, and tab 3 hands over both this form and the FrmM_Hko
    ''' pair.
    ''' </summary>
    Private Sub GetTabData(ByVal Index As Integer)

        Select Case Index
            Case 0
                Call GetTabData_Khn()
            Case 1
                Call GetTabData_HTk()
            Case 2
                Call GetTabData_HHk()
                Call Cpy_Chkjbk_Data(Index - 1, GALDERENData)
            Case 3
                Call frmM_KMSkju.GetTabData_KWS(Me, FrmM_Hko)
            Case 4
                Call FrmM_CalJkn.GetTabData_Cal()
            Case 5
                Call FrmM_GnkJkn.GetTabData_Gnk()
        End Select
    End Sub
End Class
End Namespace

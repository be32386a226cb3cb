' Commits in-grid edits of reinforcement settings for the current data set m_Index back into
' AEC_Print.Pkd(m_Index).jbp and recalculates the affected entries. Combo-box and text-box editors
' sit over two grids. Enter hides an editor and returns focus to its grid. Leave reads the value,
' writes it into the entry under the cursor, copies it to every entry, to that grid's block or to
' no other entry according to GALDEREN_Chk.Clj.Sw_BZ_Cal, and reruns the Cal_Hari routines on each
' touched entry. It then redraws the seven GridofGenk grids and both GridofGnkTK grids. The jbp
' array holds grid 0's ktp_n(m_Index) entries first and grid 1's skp_n(m_Index) entries after
' them.
Option Strict Off
Option Explicit On
Namespace GALDEREN_SI
Partial Public Class FrmR_Gnk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter hides the combo editor and gives focus back to the grid it belongs to, which triggers
    ''' Leave. Any other key returns at once and is handled normally by the combo.
    ''' </summary>
    Private Sub Cmb_Edg000_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb_Edg011.KeyPress, Cmb_Edg010.KeyPress, Cmb_Edg001.KeyPress, Cmb_Edg000.KeyPress
        ' The grid and column come from the control name, which needs late binding (Option Strict
        ' Off). For "Cmb_Edg011", character 9 is "1" (Index1, the grid) and character 10 is "1"
        ' (Index2). "Cmb_Edg010" gives grid 1, column 0.
        Dim Index1 As Integer = Val(Mid(sender.name, 9, 1))
        Dim Index2 As Integer = Val(Mid(sender.name, 10, 1))
        If e.KeyChar = Chr(13) Then
            Cmb_Edtg(Index1, Index2).Visible = False
            GridofGnkTK(Index1).Focus()
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Commits a combo-box choice, either a coefficient or "なし" for none. Rows 0–1 and 3–4 go to
    ''' m_dke of the entry. Row 6 goes to its HTK block. Afterwards the display grids are refreshed.
    ''' </summary>
    Private Sub Cmb_Edg000_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Edg011.Leave, Cmb_Edg010.Leave, Cmb_Edg001.Leave, Cmb_Edg000.Leave
        Dim I, DOfJBP, J, KOfJBP As Integer, HaichiGyo As Integer, IndexJBP As Integer

        Dim Index1 As Integer = Val(Mid(sender.name, 9, 1))
        Dim Index2 As Integer = Val(Mid(sender.name, 10, 1))

        ' The editor is hidden before anything else, so it also stays hidden when the
        ' shear-reinforcement check below exits early.
        Cmb_Edtg(Index1, Index2).Visible = False

        Dim Mkeisu As Double
        ' "なし" maps to 0. Any other text goes through Val, which reads only the leading number, so
        ' "1.5" gives 1.5 and text with no leading digits gives 0.
        If Cmb_Edtg(Index1, Index2).Text = "なし" Then
            Mkeisu = 0
        Else
            Mkeisu = Val(Cmb_Edtg(Index1, Index2).Text)
        End If

        ' This is the list position stored as TKei on row 6. It is -1 when no list item is
        ' selected.
        Dim KTj As Integer = Cmb_Edtg(Index1, Index2).SelectedIndex
        ' DOfJBP is the edited entry, and [KOfJBP, J) is the grid's block in jbp. For example,
        ' with ktp_n=4, skp_n=3 and DRet(1)=2, grid 1 edits entry 6 and its block is entries 4 to
        ' 6.
        Select Case Index1
            Case 0
                DOfJBP = DRet(Index1)
                IndexJBP = Index2
                KOfJBP = 0
                J = ktp_n(m_Index)
            Case 1
                DOfJBP = DRet(Index1) + ktp_n(m_Index)
                IndexJBP = Index2
                KOfJBP = ktp_n(m_Index)
                J = ktp_n(m_Index) + skp_n(m_Index)
        End Select
        ' Maps the grid row under the cursor to the setting it edits. Rows 0 and 1 give m_dke row
        ' 0, rows 3 and 4 give m_dke row 1, and row 6 gives the HTK settings. Text-box edits use
        ' rows 2 and 5 instead.
        Select Case DGyo(Index1)
            Case 0, 1
                HaichiGyo = 0
            Case 3, 4
                HaichiGyo = 1
            Case 6
                HaichiGyo = 2
        End Select
        Select Case HaichiGyo
            Case 0, 1
                ' The edited entry is written before the mode branch because mode 2 only
                ' recalculates and does not write the value again.
                AEC_Print.Pkd(m_Index).jbp(DOfJBP).m_dke(HaichiGyo, IndexJBP) = Mkeisu
                ' Mode 0 copies the coefficient to every entry of both blocks and recalculates
                ' each one. The recalculation runs SetCal_Jbp_TKK, then the eg routine, then the
                ' sg routine, and runs the hg routine only for data sets 0 to 2.
                If GALDEREN_Chk.Clj.Sw_BZ_Cal = 0 Then
                    For I = 0 To AEC_Print.Pkd(m_Index).jbp.Length - 1
                        AEC_Print.Pkd(m_Index).jbp(I).m_dke(HaichiGyo, IndexJBP) = Mkeisu
                        Cal_Hari.SetCal_Jbp_TKK(AEC_Print.Pkd(m_Index).jbp(I), HaichiGyo, sw_TK_hs, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                        Cal_Hari.Cal_Genk_Jbp_eg(AEC_Print.Pkd(m_Index).jbp(I), GALDEREN_Chk, HaichiGyo, GALDEREN_Chk.Clj.sw_Genk(0), GALDEREN_Chk.Clj.sw_Genk(1), GALDEREN_Chk.Clj.sw_Asn_kt)
                        Cal_Hari.Cal_Genk_Jbp_sg(AEC_Print.Pkd(m_Index).jbp(I), GALDEREN_Chk, HaichiGyo, GALDEREN_Chk.Clj.sw_Genk(2), GALDEREN_Chk.Clj.sw_Genk(3), GALDEREN_Chk.Clj.sw_Genk(4), GALDEREN_Chk.Gnk.sw_KBR_mx, m_Index)
                        If m_Index = 0 Or m_Index = 1 Or m_Index = 2 Then Cal_Hari.Cal_Genk_Jbp_hg(AEC_Print.Pkd(m_Index).jbp(I), GALDEREN_Chk, GALDEREN_Chk.Clj.sw_Genk(5), GALDEREN_Chk.Clj.sw_Genk(6), m_Index)
                    Next I
                ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 1 Then
                    ' Mode 1 limits the copy and recalculation to the edited grid's own block.
                    For I = KOfJBP To J - 1
                        AEC_Print.Pkd(m_Index).jbp(I).m_dke(HaichiGyo, IndexJBP) = Mkeisu
                        Cal_Hari.SetCal_Jbp_TKK(AEC_Print.Pkd(m_Index).jbp(I), HaichiGyo, sw_TK_hs, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                        Cal_Hari.Cal_Genk_Jbp_eg(AEC_Print.Pkd(m_Index).jbp(I), GALDEREN_Chk, HaichiGyo, GALDEREN_Chk.Clj.sw_Genk(0), GALDEREN_Chk.Clj.sw_Genk(1), GALDEREN_Chk.Clj.sw_Asn_kt)
                        Cal_Hari.Cal_Genk_Jbp_sg(AEC_Print.Pkd(m_Index).jbp(I), GALDEREN_Chk, HaichiGyo, GALDEREN_Chk.Clj.sw_Genk(2), GALDEREN_Chk.Clj.sw_Genk(3), GALDEREN_Chk.Clj.sw_Genk(4), GALDEREN_Chk.Gnk.sw_KBR_mx, m_Index)
                        If m_Index = 0 Or m_Index = 1 Or m_Index = 2 Then Cal_Hari.Cal_Genk_Jbp_hg(AEC_Print.Pkd(m_Index).jbp(I), GALDEREN_Chk, GALDEREN_Chk.Clj.sw_Genk(5), GALDEREN_Chk.Clj.sw_Genk(6), m_Index)
                    Next I
                ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 2 Then
                    ' Mode 2 leaves other entries untouched and recalculates only the edited
                    ' entry.
                    Cal_Hari.SetCal_Jbp_TKK(AEC_Print.Pkd(m_Index).jbp(DOfJBP), HaichiGyo, sw_TK_hs, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                    Cal_Hari.Cal_Genk_Jbp_eg(AEC_Print.Pkd(m_Index).jbp(DOfJBP), GALDEREN_Chk, HaichiGyo, GALDEREN_Chk.Clj.sw_Genk(0), GALDEREN_Chk.Clj.sw_Genk(1), GALDEREN_Chk.Clj.sw_Asn_kt)
                    Cal_Hari.Cal_Genk_Jbp_sg(AEC_Print.Pkd(m_Index).jbp(DOfJBP), GALDEREN_Chk, HaichiGyo, GALDEREN_Chk.Clj.sw_Genk(2), GALDEREN_Chk.Clj.sw_Genk(3), GALDEREN_Chk.Clj.sw_Genk(4), GALDEREN_Chk.Gnk.sw_KBR_mx, m_Index)
                    If m_Index = 0 Or m_Index = 1 Or m_Index = 2 Then Cal_Hari.Cal_Genk_Jbp_hg(AEC_Print.Pkd(m_Index).jbp(DOfJBP), GALDEREN_Chk, GALDEREN_Chk.Clj.sw_Genk(5), GALDEREN_Chk.Clj.sw_Genk(6), m_Index)
                End If
            Case 2
                ' For row 6, the row passed to SetCal_Jbp_TKK comes from DUSj for this grid rather
                ' than from the row mapping above.
                HaichiGyo = DUSj(Index1)
                ' Refuses the edit when the edited entry has no Cple or Pich. The message says the
                ' shear-reinforcement details are not set. In that case nothing is written and the
                ' grids are not redrawn.
                If AEC_Print.Pkd(m_Index).jbp(DOfJBP).HTK.Cple = 0 Or AEC_Print.Pkd(m_Index).jbp(DOfJBP).HTK.Pich = 0 Then
                    AS_MSG("せん断補強筋に関する諸元が設定されていませんのでこの設定は出来ません", vbOKOnly, "入力エラー", Nothing)
                    Exit Sub
                End If
                AEC_Print.Pkd(m_Index).jbp(DOfJBP).HTK.Kei = Mkeisu
                AEC_Print.Pkd(m_Index).jbp(DOfJBP).HTK.TKei = KTj
                If GALDEREN_Chk.Clj.Sw_BZ_Cal = 0 Then
                    For I = 0 To AEC_Print.Pkd(m_Index).jbp.Length - 1
                        AEC_Print.Pkd(m_Index).jbp(I).HTK.Kei = Mkeisu
                        AEC_Print.Pkd(m_Index).jbp(I).HTK.TKei = KTj
                        ' Entries without Pich or Cple of their own are reset to 0 rather than
                        ' given the new coefficient, so a broadcast never attaches a coefficient
                        ' to an entry lacking those details.
                        If AEC_Print.Pkd(m_Index).jbp(I).HTK.Pich = 0 Or AEC_Print.Pkd(m_Index).jbp(I).HTK.Cple = 0 Then
                            AEC_Print.Pkd(m_Index).jbp(I).HTK.Kei = 0
                            AEC_Print.Pkd(m_Index).jbp(I).HTK.TKei = 0
                        End If
                        ' J is reused here to run the eg and sg routines for both rows 0 and 1,
                        ' because the HTK values affect both.
                        For J = 0 To 1
                            Cal_Hari.SetCal_Jbp_TKK(AEC_Print.Pkd(m_Index).jbp(I), HaichiGyo, sw_TK_hs, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                            Cal_Hari.Cal_Genk_Jbp_eg(AEC_Print.Pkd(m_Index).jbp(I), GALDEREN_Chk, J, GALDEREN_Chk.Clj.sw_Genk(0), GALDEREN_Chk.Clj.sw_Genk(1), GALDEREN_Chk.Clj.sw_Asn_kt)
                            Cal_Hari.Cal_Genk_Jbp_sg(AEC_Print.Pkd(m_Index).jbp(I), GALDEREN_Chk, J, GALDEREN_Chk.Clj.sw_Genk(2), GALDEREN_Chk.Clj.sw_Genk(3), GALDEREN_Chk.Clj.sw_Genk(4), GALDEREN_Chk.Gnk.sw_KBR_mx, m_Index)
                        Next J
                        If m_Index = 0 Or m_Index = 1 Or m_Index = 2 Then Cal_Hari.Cal_Genk_Jbp_hg(AEC_Print.Pkd(m_Index).jbp(I), GALDEREN_Chk, GALDEREN_Chk.Clj.sw_Genk(5), GALDEREN_Chk.Clj.sw_Genk(6), m_Index)
                    Next I
                ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 1 Then
                    ' VB evaluates the For end value once, so reusing J in the inner loop does not
                    ' change this block's upper bound.
                    For I = KOfJBP To J - 1
                        AEC_Print.Pkd(m_Index).jbp(I).HTK.Kei = Mkeisu
                        AEC_Print.Pkd(m_Index).jbp(I).HTK.TKei = KTj
                        If AEC_Print.Pkd(m_Index).jbp(I).HTK.Pich = 0 Or AEC_Print.Pkd(m_Index).jbp(I).HTK.Cple = 0 Then
                            AEC_Print.Pkd(m_Index).jbp(I).HTK.Kei = 0
                            AEC_Print.Pkd(m_Index).jbp(I).HTK.TKei = 0
                        End If
                        For J = 0 To 1
                            Cal_Hari.SetCal_Jbp_TKK(AEC_Print.Pkd(m_Index).jbp(I), HaichiGyo, sw_TK_hs, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                            Cal_Hari.Cal_Genk_Jbp_eg(AEC_Print.Pkd(m_Index).jbp(I), GALDEREN_Chk, J, GALDEREN_Chk.Clj.sw_Genk(0), GALDEREN_Chk.Clj.sw_Genk(1), GALDEREN_Chk.Clj.sw_Asn_kt)
                            Cal_Hari.Cal_Genk_Jbp_sg(AEC_Print.Pkd(m_Index).jbp(I), GALDEREN_Chk, J, GALDEREN_Chk.Clj.sw_Genk(2), GALDEREN_Chk.Clj.sw_Genk(3), GALDEREN_Chk.Clj.sw_Genk(4), GALDEREN_Chk.Gnk.sw_KBR_mx, m_Index)
                        Next J
                        If m_Index = 0 Or m_Index = 1 Or m_Index = 2 Then Cal_Hari.Cal_Genk_Jbp_hg(AEC_Print.Pkd(m_Index).jbp(I), GALDEREN_Chk, GALDEREN_Chk.Clj.sw_Genk(5), GALDEREN_Chk.Clj.sw_Genk(6), m_Index)
                    Next I
                ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 2 Then
                    For J = 0 To 1
                        Cal_Hari.SetCal_Jbp_TKK(AEC_Print.Pkd(m_Index).jbp(DOfJBP), HaichiGyo, sw_TK_hs, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                        Cal_Hari.Cal_Genk_Jbp_eg(AEC_Print.Pkd(m_Index).jbp(DOfJBP), GALDEREN_Chk, J, GALDEREN_Chk.Clj.sw_Genk(0), GALDEREN_Chk.Clj.sw_Genk(1), GALDEREN_Chk.Clj.sw_Asn_kt)
                        Cal_Hari.Cal_Genk_Jbp_sg(AEC_Print.Pkd(m_Index).jbp(DOfJBP), GALDEREN_Chk, J, GALDEREN_Chk.Clj.sw_Genk(2), GALDEREN_Chk.Clj.sw_Genk(3), GALDEREN_Chk.Clj.sw_Genk(4), GALDEREN_Chk.Gnk.sw_KBR_mx, m_Index)
                    Next J
                    If m_Index = 0 Or m_Index = 1 Or m_Index = 2 Then Cal_Hari.Cal_Genk_Jbp_hg(AEC_Print.Pkd(m_Index).jbp(DOfJBP), GALDEREN_Chk, GALDEREN_Chk.Clj.sw_Genk(5), GALDEREN_Chk.Clj.sw_Genk(6), m_Index)

                End If
        End Select

        ' J was overwritten as a range end and loop counter, so it is rebuilt here as the index of
        ' the edited entry for the display refresh.
        Select Case Index1
            Case 0
                J = DRet(Index1)
                IndexJBP = Index2
            Case 1
                J = DRet(Index1) + ktp_n(m_Index)
                IndexJBP = Index2
        End Select

        ' The seven GridofGenk grids show only the edited entry, each with its own sw_Genk switch.
        For I = 0 To 6
            Set_Grid_Genk_Data(GridofGenk(I), I, AEC_Print.Pkd(m_Index).jbp(J), GALDEREN_Chk.Clj.sw_Genk(I), GALDEREN_Chk.Clj.sw_Asn_kt)
        Next I
        For I = 0 To 1
            ' Both GridofGnkTK grids are redrawn from the whole jbp array, since a broadcast may
            ' have changed entries in either block.
            Set_Grid_TK_Data(GridofGnkTK(I), I, m_Index, AEC_Print.Pkd(m_Index).jbp, GALDEREN_Chk.khn.Sw_Sekkei, sw_TK_hs)
        Next I
    End Sub

    ''' <summary>
    ''' Works like the combo Enter handler, but there is one text editor per grid, indexed by Index1
    ''' only.
    ''' </summary>
    Private Sub Txt_Edg000_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Edg010.KeyPress, Txt_Edg000.KeyPress
        Dim Index1 As Integer = Val(Mid(sender.name, 9, 1))
        Dim Index2 As Integer = Val(Mid(sender.name, 10, 1))
        If e.KeyChar = Chr(13) Then
            Txt_Edtg(Index1).Visible = False
            GridofGnkTK(Index1).Focus()
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Commits a numeric value typed in rows 2 or 5 into Pich or TKHn of the matching row, then
    ''' recalculates and refreshes like the combo handler.
    ''' </summary>
    Private Sub Txt_Edg000_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Edg010.Leave, Txt_Edg000.Leave
        Dim J, I, IndexJBP, DOfJBP, KOfJBP As Integer

        Dim Index1 As Integer = Val(Mid(sender.name, 9, 1))
        Dim Index2 As Integer = Val(Mid(sender.name, 10, 1))

        ' The editor is hidden before validation, so a rejected entry is discarded and the stored
        ' value and grids stay as they were.
        Txt_Edtg(Index1).Visible = False
        If IsNumeric(Txt_Edtg(Index1).Text) = False Then
            AS_MSG("適切な値を入力して下さい", vbOKOnly, "入力エラー", Nothing)
            Exit Sub
        End If
        ' The value must satisfy 0 < d_sg ≤ 1000 (mm, per the message). So 0 and -5 are rejected,
        ' 1000 is accepted, and 1000.5 is rejected.
        Dim d_sg As Double = Val(Txt_Edtg(Index1).Text)
        If d_sg <= 0 Then
            AS_MSG("適切な値を入力して下さい", vbOKOnly, "入力エラー", Nothing)
            Exit Sub
        End If

        If d_sg > 1000 Then
            AS_MSG("1000㎜より大きい値は入力出来ません", vbOKOnly, "入力エラー", Nothing)
            Exit Sub
        End If

        Select Case Index1
            Case 0
                DOfJBP = DRet(Index1)
                KOfJBP = 0
                J = ktp_n(m_Index)
            Case 1
                DOfJBP = DRet(Index1) + ktp_n(m_Index)
                KOfJBP = ktp_n(m_Index)
                J = ktp_n(m_Index) + skp_n(m_Index)
        End Select

        ' Grid row 2 edits row 0 of Pich or TKHn, and grid row 5 edits row 1.
        Select Case DGyo(Index1)
            Case 2
                IndexJBP = 0
            Case 5
                IndexJBP = 1
        End Select

        Select Case IndexJBP
            Case 0, 1
                ' sw_TK_hs chooses which array the value lands in. 0 selects Pich, and any other
                ' value selects TKHn. The same switch is passed to SetCal_Jbp_TKK and to the grid
                ' refresh so they read the matching array.
                Select Case sw_TK_hs
                    Case 0
                        AEC_Print.Pkd(m_Index).jbp(DOfJBP).Pich(IndexJBP) = d_sg
                    Case Else
                        AEC_Print.Pkd(m_Index).jbp(DOfJBP).TKHn(IndexJBP) = d_sg
                End Select

                ' These are the same three propagation modes as for the combo edits. Here the row
                ' passed to the calculations is IndexJBP, so only the edited row is recalculated.
                If GALDEREN_Chk.Clj.Sw_BZ_Cal = 0 Then
                    For I = 0 To AEC_Print.Pkd(m_Index).jbp.Length - 1
                        Select Case sw_TK_hs
                            Case 0
                                AEC_Print.Pkd(m_Index).jbp(I).Pich(IndexJBP) = d_sg
                            Case Else
                                AEC_Print.Pkd(m_Index).jbp(I).TKHn(IndexJBP) = d_sg
                        End Select
                        Cal_Hari.SetCal_Jbp_TKK(AEC_Print.Pkd(m_Index).jbp(I), IndexJBP, sw_TK_hs, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                        Cal_Hari.Cal_Genk_Jbp_eg(AEC_Print.Pkd(m_Index).jbp(I), GALDEREN_Chk, IndexJBP, GALDEREN_Chk.Clj.sw_Genk(0), GALDEREN_Chk.Clj.sw_Genk(1), GALDEREN_Chk.Clj.sw_Asn_kt)
                        Cal_Hari.Cal_Genk_Jbp_sg(AEC_Print.Pkd(m_Index).jbp(I), GALDEREN_Chk, IndexJBP, GALDEREN_Chk.Clj.sw_Genk(2), GALDEREN_Chk.Clj.sw_Genk(3), GALDEREN_Chk.Clj.sw_Genk(4), GALDEREN_Chk.Gnk.sw_KBR_mx, m_Index)

                        If m_Index = 0 Or m_Index = 1 Or m_Index = 2 Then Cal_Hari.Cal_Genk_Jbp_hg(AEC_Print.Pkd(m_Index).jbp(I), GALDEREN_Chk, GALDEREN_Chk.Clj.sw_Genk(5), GALDEREN_Chk.Clj.sw_Genk(6), m_Index)
                    Next I
                ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 1 Then
                    ' Mode 1 covers only the edited grid's block, from KOfJBP up to but not
                    ' including J.
                    For I = KOfJBP To J - 1
                        Select Case sw_TK_hs
                            Case 0
                                AEC_Print.Pkd(m_Index).jbp(I).Pich(IndexJBP) = d_sg
                            Case Else
                                AEC_Print.Pkd(m_Index).jbp(I).TKHn(IndexJBP) = d_sg
                        End Select
                        Cal_Hari.SetCal_Jbp_TKK(AEC_Print.Pkd(m_Index).jbp(I), IndexJBP, sw_TK_hs, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                        Cal_Hari.Cal_Genk_Jbp_eg(AEC_Print.Pkd(m_Index).jbp(I), GALDEREN_Chk, IndexJBP, GALDEREN_Chk.Clj.sw_Genk(0), GALDEREN_Chk.Clj.sw_Genk(1), GALDEREN_Chk.Clj.sw_Asn_kt)
                        Cal_Hari.Cal_Genk_Jbp_sg(AEC_Print.Pkd(m_Index).jbp(I), GALDEREN_Chk, IndexJBP, GALDEREN_Chk.Clj.sw_Genk(2), GALDEREN_Chk.Clj.sw_Genk(3), GALDEREN_Chk.Clj.sw_Genk(4), GALDEREN_Chk.Gnk.sw_KBR_mx, m_Index)
                        If m_Index = 0 Or m_Index = 1 Or m_Index = 2 Then Cal_Hari.Cal_Genk_Jbp_hg(AEC_Print.Pkd(m_Index).jbp(I), GALDEREN_Chk, GALDEREN_Chk.Clj.sw_Genk(5), GALDEREN_Chk.Clj.sw_Genk(6), m_Index)
                    Next I
                ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 2 Then
                    ' In mode 2 only the edited entry, already written above, is recalculated.
                    Cal_Hari.SetCal_Jbp_TKK(AEC_Print.Pkd(m_Index).jbp(DOfJBP), IndexJBP, sw_TK_hs, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                    Cal_Hari.Cal_Genk_Jbp_eg(AEC_Print.Pkd(m_Index).jbp(DOfJBP), GALDEREN_Chk, IndexJBP, GALDEREN_Chk.Clj.sw_Genk(0), GALDEREN_Chk.Clj.sw_Genk(1), GALDEREN_Chk.Clj.sw_Asn_kt)
                    Cal_Hari.Cal_Genk_Jbp_sg(AEC_Print.Pkd(m_Index).jbp(DOfJBP), GALDEREN_Chk, IndexJBP, GALDEREN_Chk.Clj.sw_Genk(2), GALDEREN_Chk.Clj.sw_Genk(3), GALDEREN_Chk.Clj.sw_Genk(4), GALDEREN_Chk.Gnk.sw_KBR_mx, m_Index)
                    If m_Index = 0 Or m_Index = 1 Or m_Index = 2 Then Cal_Hari.Cal_Genk_Jbp_hg(AEC_Print.Pkd(m_Index).jbp(DOfJBP), GALDEREN_Chk, GALDEREN_Chk.Clj.sw_Genk(5), GALDEREN_Chk.Clj.sw_Genk(6), m_Index)
                End If
        End Select
        ' J still holds the block end, so it is reset to the edited entry before the display
        ' refresh.
        Select Case Index1
            Case 0
                J = DRet(Index1)
            Case 1
                J = DRet(Index1) + ktp_n(m_Index)
        End Select

        For I = 0 To 6
            Set_Grid_Genk_Data(GridofGenk(I), I, AEC_Print.Pkd(m_Index).jbp(J), GALDEREN_Chk.Clj.sw_Genk(I), GALDEREN_Chk.Clj.sw_Asn_kt)
        Next I
        ' Both TK grids are redrawn from the full array with the same sw_TK_hs, so they show Pich
        ' or TKHn to match what was edited.
        For I = 0 To 1
            Set_Grid_TK_Data(GridofGnkTK(I), I, m_Index, AEC_Print.Pkd(m_Index).jbp, GALDEREN_Chk.khn.Sw_Sekkei, sw_TK_hs)
        Next I
    End Sub

    Private Sub Cmb_Edg000_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles Cmb_Edg000.SelectedIndexChanged
    End Sub

End Class
End Namespace

' Commits values typed or picked in small editor controls that float over the result grids on
' frmRslt. Each handler reads three digits from the sender's name to pick the editor and the
' `AEC_Print.Pkd(Kei_n).jbp` group it edits. The Leave handlers hide the editor and parse its
' value into one jbp element. They then copy it according to `GALDEREN_Chk.Clj.Sw_BZ_Cal`: 0
' copies to every element, 1 to the elements of the same group, and 2 to the edited element only.
' Each updated element is recalculated with `SetCal_Jbp_TKK`, then the `Cal_Genk_Jbp_*` routines,
' before the grids are redrawn. The KeyPress handlers treat Enter as "done" by hiding the editor
' and handing focus back to its grid.
Option Explicit On
Namespace GALDEREN_SI
Partial Public Class frmRslt
    Inherits Form

    Private Sub Cmb_Edg000_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Edg000.Leave, Cmb_Edg001.Leave, Cmb_Edg010.Leave, Cmb_Edg011.Leave, Cmb_Edg100.Leave, Cmb_Edg101.Leave, Cmb_Edg110.Leave, Cmb_Edg111.Leave, Cmb_Edg200.Leave, Cmb_Edg201.Leave, Cmb_Edg210.Leave, Cmb_Edg211.Leave, Cmb_Edg300.Leave, Cmb_Edg301.Leave, Cmb_Edg310.Leave, Cmb_Edg311.Leave
        Dim Kaisi_Kai, i As Integer
        Dim Kei_n, Sj_n, Sy_n As Integer
        Dim j As Integer
        Dim Owari_Kai As Integer
        Dim Fugo_n As Integer
        Dim idx As Integer
        Dim k As Integer
        Dim TXT As Double

        ' Characters 8 to 10 of the control name are the indices; for "Cmb_Edg101" they give
        ' Kei_n=1, Sj_n=0, Sy_n=1, so renaming a control changes what it edits. `sender.name` is
        ' late-bound.
        Kei_n = Val(Mid(sender.name, 8, 1))  '径の場合のみ
        Sj_n = Val(Mid(sender.name, 9, 1))
        Sy_n = Val(Mid(sender.name, 10, 1))

        Cmb_Edtg(Kei_n, Sj_n, Sy_n).Visible = False
        ' The "なし" entry stores 0; any other text goes through Val, which reads only the leading
        ' number and yields 0 when there is none.
        If Cmb_Edtg(Kei_n, Sj_n, Sy_n).Text = "なし" Then
            TXT = 0
        Else
            TXT = Val(Cmb_Edtg(Kei_n, Sj_n, Sy_n).Text)
        End If
        ' The selected index is kept in i because the shear branch stores it in TKei; i is reused
        ' as a loop counter in the grid refresh at the end.
        i = Cmb_Edtg(Kei_n, Sj_n, Sy_n).SelectedIndex

        ' Group 0 occupies jbp indices 0 to ktp_n-1 and group 1 follows it. For example, with
        ' ktp_n=4, skp_n=3 and DRet(Kei_n,1)=2, the edited element is 6 and mode 1 updates indices
        ' 4 to 6. Any other Sj_n leaves all three values at 0.
        Select Case Sj_n
            Case 0
                Kaisi_Kai = DRet(Kei_n, Sj_n)
                idx = Sy_n
                j = 0
                Owari_Kai = Cal_Hari.ktp_n(Kei_n)
            Case 1
                Kaisi_Kai = DRet(Kei_n, Sj_n) + Cal_Hari.ktp_n(Kei_n)
                idx = Sy_n
                j = Cal_Hari.ktp_n(Kei_n)
                Owari_Kai = Cal_Hari.ktp_n(Kei_n) + Cal_Hari.skp_n(Kei_n)
        End Select

        '梁符号設定
        Select Case DGyo(Kei_n, Sj_n)
            ' Grid rows 0 and 1 write m_dke column 0, rows 3 and 4 write column 1, and row 6 goes
            ' to the shear branch; any other row leaves Fugo_n at 0.
            Case 0, 1
                Fugo_n = 0
            Case 3, 4
                Fugo_n = 1
            Case 6
                Fugo_n = 2
        End Select

        Select Case Fugo_n
            Case 0, 1
                ' The edited element is written before the mode check, so mode 2, which copies
                ' nothing, still recalculates with the new value.
                AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai).m_dke(Fugo_n, idx) = TXT
                If GALDEREN_Chk.Clj.Sw_BZ_Cal = 0 Then
                    ' The For loop reuses Kaisi_Kai as its counter, so after the loop it no longer
                    ' points at the edited element; the refresh below recomputes that index into
                    ' j.
                    For Kaisi_Kai = 0 To AEC_Print.Pkd(Kei_n).jbp.Length - 1
                        AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai).m_dke(Fugo_n, idx) = TXT
                        ' In every branch, `SetCal_Jbp_TKK` runs first and the `Cal_Genk_Jbp_*`
                        ' routines follow on the same element, each receiving its switch from
                        ' `GALDEREN_Chk.Clj.sw_Genk`.
                        Call SetCal_Jbp_TKK(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), Fugo_n, 0, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                        Call Cal_Genk_Jbp_eg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, Fugo_n, GALDEREN_Chk.Clj.sw_Genk(0), GALDEREN_Chk.Clj.sw_Genk(1), GALDEREN_Chk.Clj.sw_Asn_kt)
                        Call Cal_Genk_Jbp_sg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, Fugo_n, GALDEREN_Chk.Clj.sw_Genk(2), GALDEREN_Chk.Clj.sw_Genk(3), GALDEREN_Chk.Clj.sw_Genk(4), GALDEREN_Chk.Gnk.sw_KBR_mx, Kei_n)
                        ' Only Kei_n 0 to 2 run `Cal_Genk_Jbp_hg`; controls with a 3 in the eighth
                        ' character skip it.
                        If Kei_n = 0 Or Kei_n = 1 Or Kei_n = 2 Then
                            Call Cal_Genk_Jbp_hg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, GALDEREN_Chk.Clj.sw_Genk(5), GALDEREN_Chk.Clj.sw_Genk(6), Kei_n)
                        End If
                    Next
                ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 1 Then
                    ' j and Owari_Kai bound the edited element's group, so mode 1 leaves the other
                    ' group untouched.
                    For Kaisi_Kai = j To Owari_Kai - 1
                        AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai).m_dke(Fugo_n, idx) = TXT
                        Call SetCal_Jbp_TKK(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), Fugo_n, 0, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                        Call Cal_Genk_Jbp_eg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, Fugo_n, GALDEREN_Chk.Clj.sw_Genk(0), GALDEREN_Chk.Clj.sw_Genk(1), GALDEREN_Chk.Clj.sw_Asn_kt)
                        Call Cal_Genk_Jbp_sg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, Fugo_n, GALDEREN_Chk.Clj.sw_Genk(2), GALDEREN_Chk.Clj.sw_Genk(3), GALDEREN_Chk.Clj.sw_Genk(4), GALDEREN_Chk.Gnk.sw_KBR_mx, Kei_n)
                        If Kei_n = 0 Or Kei_n = 1 Or Kei_n = 2 Then
                            Call Cal_Genk_Jbp_hg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, GALDEREN_Chk.Clj.sw_Genk(5), GALDEREN_Chk.Clj.sw_Genk(6), Kei_n)
                        End If
                    Next
                ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 2 Then
                    ' Kaisi_Kai still holds the edited element here because no loop has run in
                    ' this branch.
                    Call SetCal_Jbp_TKK(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), Fugo_n, 0, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                    Call Cal_Genk_Jbp_eg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, Fugo_n, GALDEREN_Chk.Clj.sw_Genk(0), GALDEREN_Chk.Clj.sw_Genk(1), GALDEREN_Chk.Clj.sw_Asn_kt)
                    Call Cal_Genk_Jbp_sg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, Fugo_n, GALDEREN_Chk.Clj.sw_Genk(2), GALDEREN_Chk.Clj.sw_Genk(3), GALDEREN_Chk.Clj.sw_Genk(4), GALDEREN_Chk.Gnk.sw_KBR_mx, Kei_n)
                    If Kei_n = 0 Or Kei_n = 1 Or Kei_n = 2 Then
                        Call Cal_Genk_Jbp_hg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, GALDEREN_Chk.Clj.sw_Genk(5), GALDEREN_Chk.Clj.sw_Genk(6), Kei_n)
                    End If
                End If
            Case 2  'U
                ' For the shear row, Fugo_n is replaced by `DUSj(Kei_n, Sj_n)` before it is passed
                ' to `SetCal_Jbp_TKK`; the eg and sg calls below use k instead.
                Fugo_n = DUSj(Kei_n, Sj_n)
                '必須項目のチェック（フックなど）
                If AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai).HTK.Cple = 0 Or AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai).HTK.Pich = 0 Then
                    Call AS_MSG("せん断補強筋に関する諸元が設定されていませんのでこの設定は出来ません", vbOKOnly, "入力エラー", Nothing)
                    Return
                End If
                ' Kei holds the parsed value and TKei holds the combo index, so both must be set
                ' together.
                AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai).HTK.Kei = TXT
                AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai).HTK.TKei = i
                If GALDEREN_Chk.Clj.Sw_BZ_Cal = 0 Then
                    For Kaisi_Kai = 0 To AEC_Print.Pkd(Kei_n).jbp.Length - 1
                        AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai).HTK.Kei = TXT
                        AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai).HTK.TKei = i
                        ' While copying, elements whose own Cple or Pich is 0 are reset to Kei=0
                        ' and TKei=0 instead of receiving the new value.
                        If AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai).HTK.Pich = 0 Or AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai).HTK.Cple = 0 Then
                            AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai).HTK.Kei = 0
                            AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai).HTK.TKei = 0
                        End If
                        ' The eg and sg calculations run once for k=0 and once for k=1.
                        ' `SetCal_Jbp_TKK` is called on each pass with the same Fugo_n.
                        For k = 0 To 1
                            Call SetCal_Jbp_TKK(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), Fugo_n, 0, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                            Call Cal_Genk_Jbp_eg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, k, GALDEREN_Chk.Clj.sw_Genk(0), GALDEREN_Chk.Clj.sw_Genk(1), GALDEREN_Chk.Clj.sw_Asn_kt)
                            Call Cal_Genk_Jbp_sg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, k, GALDEREN_Chk.Clj.sw_Genk(2), GALDEREN_Chk.Clj.sw_Genk(3), GALDEREN_Chk.Clj.sw_Genk(4), GALDEREN_Chk.Gnk.sw_KBR_mx, Kei_n)
                        Next
                        If Kei_n = 0 Or Kei_n = 1 Or Kei_n = 2 Then
                            Call Cal_Genk_Jbp_hg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, GALDEREN_Chk.Clj.sw_Genk(5), GALDEREN_Chk.Clj.sw_Genk(6), Kei_n)
                        End If
                    Next
                ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 1 Then
                    For Kaisi_Kai = j To Owari_Kai - 1
                        AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai).HTK.Kei = TXT
                        AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai).HTK.TKei = i
                        If AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai).HTK.Pich = 0 Or AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai).HTK.Cple = 0 Then
                            AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai).HTK.Kei = 0
                            AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai).HTK.TKei = 0
                        End If
                        For k = 0 To 1
                            Call SetCal_Jbp_TKK(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), Fugo_n, 0, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                            Call Cal_Genk_Jbp_eg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, k, GALDEREN_Chk.Clj.sw_Genk(0), GALDEREN_Chk.Clj.sw_Genk(1), GALDEREN_Chk.Clj.sw_Asn_kt)
                            Call Cal_Genk_Jbp_sg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, k, GALDEREN_Chk.Clj.sw_Genk(2), GALDEREN_Chk.Clj.sw_Genk(3), GALDEREN_Chk.Clj.sw_Genk(4), GALDEREN_Chk.Gnk.sw_KBR_mx, Kei_n)
                        Next
                        If Kei_n = 0 Or Kei_n = 1 Or Kei_n = 2 Then
                            Call Cal_Genk_Jbp_hg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, GALDEREN_Chk.Clj.sw_Genk(5), GALDEREN_Chk.Clj.sw_Genk(6), Kei_n)
                        End If
                    Next
                ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 2 Then
                    ' Mode 2 repeats the k=0 and k=1 recalculation for the edited element only.
                    For k = 0 To 1
                        Call SetCal_Jbp_TKK(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), Fugo_n, 0, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                        Call Cal_Genk_Jbp_eg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, k, GALDEREN_Chk.Clj.sw_Genk(0), GALDEREN_Chk.Clj.sw_Genk(1), GALDEREN_Chk.Clj.sw_Asn_kt)
                        Call Cal_Genk_Jbp_sg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, k, GALDEREN_Chk.Clj.sw_Genk(2), GALDEREN_Chk.Clj.sw_Genk(3), GALDEREN_Chk.Clj.sw_Genk(4), GALDEREN_Chk.Gnk.sw_KBR_mx, Kei_n)
                    Next
                    If Kei_n = 0 Or Kei_n = 1 Or Kei_n = 2 Then
                        Call Cal_Genk_Jbp_hg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, GALDEREN_Chk.Clj.sw_Genk(5), GALDEREN_Chk.Clj.sw_Genk(6), Kei_n)
                    End If
                End If
        End Select

        ' j is rebuilt as the edited element's index, using the same offsets as above, because the
        ' loops overwrote Kaisi_Kai.
        Select Case Sj_n
            Case 0
                j = DRet(Kei_n, Sj_n)
                idx = Sy_n
            Case 1
                j = DRet(Kei_n, Sj_n) + Cal_Hari.ktp_n(Kei_n)
                idx = Sy_n
        End Select
        ' Seven grids, 0 to 6, are redrawn from the edited element, each grid using the `sw_Genk`
        ' switch of the same index.
        For i = 0 To 6
            Call Set_Grid_Genk_Data(GridofGenk(Kei_n, i), i, AEC_Print.Pkd(Kei_n).jbp(j), GALDEREN_Chk.Clj.sw_Genk(i))
        Next
        Call Set_Grid_TK_Data(Kei_n, GALDEREN_Chk.khn.Sw_Sekkei) 'm_dkeの断面表示 削除して押し上げ処理

    End Sub
    'テキスト用KeyPress

    Private Sub Txt_Edg000_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Edg000.KeyPress, Txt_Edg100.KeyPress, Txt_Edg200.KeyPress, Txt_Edg300.KeyPress, Txt_Edg010.KeyPress, Txt_Edg110.KeyPress, Txt_Edg210.KeyPress, Txt_Edg310.KeyPress
        ' Sy_n is parsed but unused here, since Txt_Edtg is indexed by two values only.
        Dim Kei_n, Sj_n, Sy_n As Integer

        Kei_n = Val(Mid(sender.name, 8, 1))
        Sj_n = Val(Mid(sender.name, 9, 1))
        Sy_n = Val(Mid(sender.name, 10, 1))

        ' Chr(13) is Enter. When focus moves to the grid, the text box raises Leave, so the value
        ' is committed by the Leave handler below.
        If e.KeyChar = Chr(13) Then
            Txt_Edtg(Kei_n, Sj_n).Visible = False
            GridofGnkTK(Kei_n, Sj_n).Focus()
        End If

    End Sub

    ''' <summary>
    ''' Commits a text-box value to a Pich entry, following the same copy modes, recalculation order
    ''' and refresh as the combo handler above.
    ''' </summary>
    Private Sub Txt_Edg000_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Edg000.Leave, Txt_Edg100.Leave, Txt_Edg200.Leave, Txt_Edg300.Leave, Txt_Edg010.Leave, Txt_Edg110.Leave, Txt_Edg210.Leave, Txt_Edg310.Leave
        Dim Kaisi_Kai, i As Integer
        Dim Kei_n, Sj_n, Sy_n As Integer
        Dim j As Integer
        Dim Owari_Kai As Integer
        Dim Fugo_n As Integer
        Dim TXT As Double

        Kei_n = Val(Mid(sender.name, 8, 1))  '径の場合のみ
        Sj_n = Val(Mid(sender.name, 9, 1))
        Sy_n = Val(Mid(sender.name, 10, 1))

        Txt_Edtg(Kei_n, Sj_n).Visible = False
        ' On bad input the editor stays hidden and the stored data is unchanged. The user must
        ' reopen the editor to retry.
        If IsNumeric(Txt_Edtg(Kei_n, Sj_n).Text) = False Then
            Call AS_MSG("適切な値を入力して下さい", vbOKOnly, "入力エラー", Nothing)
            Return
        Else
            TXT = Val(Txt_Edtg(Kei_n, Sj_n).Text)
            ' Only values with 0 < TXT <= 1000 are accepted; 1000 passes, while 0, negative values
            ' and 1000.5 are rejected with a message.
            If TXT <= 0 Then
                Call AS_MSG("適切な値を入力して下さい", vbOKOnly, "入力エラー", Nothing)
                Return
            ElseIf TXT > 1000 Then
                Call AS_MSG("1000㎜より大きい値は入力出来ません", vbOKOnly, "入力エラー", Nothing)
                Return
            End If
        End If

        ' Unlike the combo handler, no idx is set here, because Pich is indexed by Fugo_n alone.
        Select Case Sj_n
            Case 0
                Kaisi_Kai = DRet(Kei_n, Sj_n)
                j = 0
                Owari_Kai = Cal_Hari.ktp_n(Kei_n)
            Case 1
                Kaisi_Kai = DRet(Kei_n, Sj_n) + Cal_Hari.ktp_n(Kei_n)
                j = Cal_Hari.ktp_n(Kei_n)
                Owari_Kai = Cal_Hari.ktp_n(Kei_n) + Cal_Hari.skp_n(Kei_n)
        End Select

        '梁符号設定
        Select Case DGyo(Kei_n, Sj_n)
            Case 2  'ピッチ
                Fugo_n = 0
            Case 5  'φ
                Fugo_n = 1
        End Select

        Select Case Fugo_n
            Case 0, 1
                ' As in the combo handler, the edited element is written first so that mode 2
                ' recalculates it with the new value.
                AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai).Pich(Fugo_n) = TXT
                If GALDEREN_Chk.Clj.Sw_BZ_Cal = 0 Then
                    ' Mode 0 copies the value to every jbp element of this Kei_n, and Kaisi_Kai
                    ' becomes the loop counter.
                    For Kaisi_Kai = 0 To AEC_Print.Pkd(Kei_n).jbp.Length - 1
                        AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai).Pich(Fugo_n) = TXT
                        Call SetCal_Jbp_TKK(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), Fugo_n, 0, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                        Call Cal_Genk_Jbp_eg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, Fugo_n, GALDEREN_Chk.Clj.sw_Genk(0), GALDEREN_Chk.Clj.sw_Genk(1), GALDEREN_Chk.Clj.sw_Asn_kt)
                        Call Cal_Genk_Jbp_sg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, Fugo_n, GALDEREN_Chk.Clj.sw_Genk(2), GALDEREN_Chk.Clj.sw_Genk(3), GALDEREN_Chk.Clj.sw_Genk(4), GALDEREN_Chk.Gnk.sw_KBR_mx, Kei_n)
                        If Kei_n = 0 Or Kei_n = 1 Or Kei_n = 2 Then
                            Call Cal_Genk_Jbp_hg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, GALDEREN_Chk.Clj.sw_Genk(5), GALDEREN_Chk.Clj.sw_Genk(6), Kei_n)
                        End If
                    Next
                ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 1 Then
                    ' Mode 1 touches only indices j to Owari_Kai-1, which is the edited element's
                    ' group.
                    For Kaisi_Kai = j To Owari_Kai - 1
                        AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai).Pich(Fugo_n) = TXT
                        Call SetCal_Jbp_TKK(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), Fugo_n, 0, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                        Call Cal_Genk_Jbp_eg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, Fugo_n, GALDEREN_Chk.Clj.sw_Genk(0), GALDEREN_Chk.Clj.sw_Genk(1), GALDEREN_Chk.Clj.sw_Asn_kt)
                        Call Cal_Genk_Jbp_sg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, Fugo_n, GALDEREN_Chk.Clj.sw_Genk(2), GALDEREN_Chk.Clj.sw_Genk(3), GALDEREN_Chk.Clj.sw_Genk(4), GALDEREN_Chk.Gnk.sw_KBR_mx, Kei_n)
                        If Kei_n = 0 Or Kei_n = 1 Or Kei_n = 2 Then
                            Call Cal_Genk_Jbp_hg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, GALDEREN_Chk.Clj.sw_Genk(5), GALDEREN_Chk.Clj.sw_Genk(6), Kei_n)
                        End If
                    Next
                ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 2 Then
                    ' Mode 2 recalculates only the element written above.
                    Call SetCal_Jbp_TKK(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), Fugo_n, 0, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                    Call Cal_Genk_Jbp_eg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, Fugo_n, GALDEREN_Chk.Clj.sw_Genk(0), GALDEREN_Chk.Clj.sw_Genk(1), GALDEREN_Chk.Clj.sw_Asn_kt)
                    Call Cal_Genk_Jbp_sg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, Fugo_n, GALDEREN_Chk.Clj.sw_Genk(2), GALDEREN_Chk.Clj.sw_Genk(3), GALDEREN_Chk.Clj.sw_Genk(4), GALDEREN_Chk.Gnk.sw_KBR_mx, Kei_n)
                    If Kei_n = 0 Or Kei_n = 1 Or Kei_n = 2 Then
                        Call Cal_Genk_Jbp_hg(AEC_Print.Pkd(Kei_n).jbp(Kaisi_Kai), GALDEREN_Chk, GALDEREN_Chk.Clj.sw_Genk(5), GALDEREN_Chk.Clj.sw_Genk(6), Kei_n)
                    End If
                End If
        End Select

        ' The edited element's index is recomputed because the loops overwrote Kaisi_Kai.
        Select Case Sj_n
            Case 0
                j = DRet(Kei_n, Sj_n)
            Case 1
                j = DRet(Kei_n, Sj_n) + Cal_Hari.ktp_n(Kei_n)
        End Select
        ' The Genk grids are refreshed from the edited element in the same way as after a combo
        ' edit.
        For i = 0 To 6
            Call Set_Grid_Genk_Data(GridofGenk(Kei_n, i), i, AEC_Print.Pkd(Kei_n).jbp(j), GALDEREN_Chk.Clj.sw_Genk(i))
        Next
        Call Set_Grid_TK_Data(Kei_n, GALDEREN_Chk.khn.Sw_Sekkei) 'm_dkeの断面表示 削除して押し上げ処理

    End Sub

    ''' <summary>
    ''' For the Cmb_Edk combos, Enter hides the editor and returns focus to the matching GridofKyyTK
    ''' grid.
    ''' </summary>
    Private Sub Cmb_Edk000_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb_Edk000.KeyPress, Cmb_Edk001.KeyPress, Cmb_Edk010.KeyPress, Cmb_Edk011.KeyPress, Cmb_Edk100.KeyPress, Cmb_Edk101.KeyPress, Cmb_Edk110.KeyPress, Cmb_Edk111.KeyPress, Cmb_Edk200.KeyPress, Cmb_Edk201.KeyPress, Cmb_Edk210.KeyPress, Cmb_Edk211.KeyPress, Cmb_Edk300.KeyPress, Cmb_Edk301.KeyPress, Cmb_Edk310.KeyPress, Cmb_Edk311.KeyPress
        Dim Kei_n, Sj_n, Sy_n As Integer

        Kei_n = Val(Mid(sender.name, 8, 1))
        Sj_n = Val(Mid(sender.name, 9, 1))
        Sy_n = Val(Mid(sender.name, 10, 1))

        ' Only Enter (Chr(13)) acts; every other key goes to the combo as usual.
        If e.KeyChar = Chr(13) Then
            Cmb_Edtk(Kei_n, Sj_n, Sy_n).Visible = False
            GridofKyyTK(Kei_n, Sj_n).Focus()
        End If

    End Sub

End Class
End Namespace

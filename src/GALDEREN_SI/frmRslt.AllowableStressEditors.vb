' Edits the values typed or picked in the small editors on this form's beam grids and recalculates
' the affected beams. Each handler reads the beam index k, the group G and a position digit from
' fixed character positions in the sending control's name, then validates the value. It writes the
' value into the section records Pkd(k).jbp, recalculates them and redraws the grids for the
' edited section. GALDEREN_Chk.Clj.Sw_BZ_Cal sets the scope: 0 means every section of the beam, 1
' the sections of group G only, and 2 just the edited section. DRet, DGyo, ktp_n and skp_n must
' already describe the edited cell when the editor loses focus.
Imports System.IO.Compression
Imports EC_Report

Namespace GALDEREN_SI
Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Name digits sit at characters 8 to 10. For Cmb_Edk210 this gives k=2, G=1 and M=0. The
    ''' choice "なし" is stored as 0, and any other text is stored as its numeric value. The list
    ''' position sn is kept separately as TKei.
    ''' </summary>
    Private Sub Cmb_Edk000_Leave(sender As Object, e As EventArgs) Handles Cmb_Edk000.Leave, Cmb_Edk100.Leave, Cmb_Edk200.Leave, Cmb_Edk010.Leave, Cmb_Edk110.Leave, Cmb_Edk210.Leave, Cmb_Edk001.Leave, Cmb_Edk101.Leave, Cmb_Edk201.Leave, Cmb_Edk011.Leave, Cmb_Edk111.Leave, Cmb_Edk211.Leave, Cmb_Edk300.Leave, Cmb_Edk310.Leave, Cmb_Edk301.Leave, Cmb_Edk311.Leave

        Dim k As Integer = Val(Mid(sender.name, 8, 1))            '梁符号
        Dim G As Integer = Val(Mid(sender.name, 9, 1))            '梁上下着色
        Dim M As Integer = Val(Mid(sender.name, 10, 1))           '梁上下筋指定
        Dim R As Integer          '中央部
        Dim s As Integer          '開始断面
        Dim en As Integer         '終了断面
        Dim C As Integer          '着色位置
        Dim J As Integer          '主筋情報
        Dim sn As Integer

        Cmb_Edtk(k, G, M).Visible = False
        Dim d As Double

        If Cmb_Edtk(k, G, M).Text = "なし" Then
            d = 0
        Else
            d = Val(Cmb_Edtk(k, G, M).Text)
        End If

        sn = Cmb_Edtk(k, G, M).SelectedIndex  '増数番号


        ' The sections of group 1 follow those of group 0. With ktp_n(k)=3, skp_n(k)=2 and
        ' DRet(k,1)=1, this gives R=4, s=3 and en=5, so the range loop visits sections 3 and 4.
        Select Case G
            Case 0
                R = DRet(k, G)                       '中央断面位置
                C = M                                '着色断面位置
                s = 0
                en = ktp_n(k)
            Case 1
                R = DRet(k, G) + ktp_n(k)
                C = M
                s = ktp_n(k)
                en = ktp_n(k) + skp_n(k)
        End Select

        ' Grid rows 0 and 1 select index 0, rows 3 and 4 select index 1, and row 6 selects the
        ' reinforcement branch. Any other row leaves J at its default of 0.
        Select Case DGyo(k, G)
            Case 0, 1       'TOP
                J = 0
            Case 3, 4       'CTOP
                J = 1
            Case 6          'BOTM
                J = 2
        End Select


        ' The edited section is written before the scope switch is read, so mode 2 only needs to
        ' recalculate section R.
        If J <= 1 Then
            Pkd(k).jbp(R).m_dke(J, C) = d
            If GALDEREN_Chk.Clj.Sw_BZ_Cal = 0 Then
                ' R is reused as the loop counter and no longer holds the edited section
                ' afterwards. The display step below recomputes that section for this reason.
                For R = 0 To Pkd(k).jbp.Length - 1
                    Pkd(k).jbp(R).m_dke(J, C) = d
                    SetCal_Jbp_TKK(Pkd(k).jbp(R), J, 0, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                    Cal_Kyok_Jbp_ky(Pkd(k).jbp(R), GALDEREN_Chk, J, GALDEREN_Chk.Clj.sw_Asn_kt)
                Next

            ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 1 Then
                For R = s To en - 1
                    Pkd(k).jbp(R).m_dke(J, C) = d
                    SetCal_Jbp_TKK(Pkd(k).jbp(R), J, 0, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                    Cal_Kyok_Jbp_ky(Pkd(k).jbp(R), GALDEREN_Chk, J, GALDEREN_Chk.Clj.sw_Asn_kt)
                Next

            ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 2 Then
                SetCal_Jbp_TKK(Pkd(k).jbp(R), J, 0, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                Cal_Kyok_Jbp_ky(Pkd(k).jbp(R), GALDEREN_Chk, J, GALDEREN_Chk.Clj.sw_Asn_kt)

            End If

        ElseIf J = 2 Then
            '補強筋の設定
            J = DUSj(k, G)
            ' Reinforcement values need both Cple and Pich of the edited section. If either is
            ' zero, the handler leaves before storing anything or redrawing.
            If Pkd(k).jbp(R).HTK.Cple = 0 Or Pkd(k).jbp(R).HTK.Pich = 0 Then
                AS_MSG("せん断補強筋に関する諸元が設定されていませんのでこの設定は出来ません", , "入力エラー")
                Exit Sub
            End If

            Pkd(k).jbp(R).HTK.Kei = d
            Pkd(k).jbp(R).HTK.TKei = sn


            If GALDEREN_Chk.Clj.Sw_BZ_Cal = 0 Then
                For R = 0 To Pkd(k).jbp.Length - 1
                    Pkd(k).jbp(R).HTK.Kei = d
                    Pkd(k).jbp(R).HTK.TKei = sn
                    ' After J is replaced by DUSj, the per-section recalculation runs for both
                    ' indices 0 and 1.
                    For si = 0 To 1
                        SetCal_Jbp_TKK(Pkd(k).jbp(R), J, 0, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                        Cal_Kyok_Jbp_ky(Pkd(k).jbp(R), GALDEREN_Chk, si, GALDEREN_Chk.Clj.sw_Asn_kt)
                    Next
                Next

            ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 1 Then
                For R = s To en - 1
                    Pkd(k).jbp(R).HTK.Kei = d
                    Pkd(k).jbp(R).HTK.TKei = sn

                    For si = 0 To 1
                        SetCal_Jbp_TKK(Pkd(k).jbp(R), J, 0, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                        Cal_Kyok_Jbp_ky(Pkd(k).jbp(R), GALDEREN_Chk, si, GALDEREN_Chk.Clj.sw_Asn_kt)
                    Next
                Next

            ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 2 Then
                For si = 0 To 1
                    SetCal_Jbp_TKK(Pkd(k).jbp(R), J, 0, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                    Cal_Kyok_Jbp_ky(Pkd(k).jbp(R), GALDEREN_Chk, si, GALDEREN_Chk.Clj.sw_Asn_kt)
                Next
            End If
        End If

        ' This recomputes the edited section's index into en, because the loops above may have
        ' overwritten R. The grids are then refilled from that section.
        Select Case G
            Case 0
                '中央断面位置
                en = DRet(k, G)                       '着色断面位置
                C = M
            Case 1
                '中央断面位置
                en = DRet(k, G) + ktp_n(k)
                C = M
        End Select

        ' Both GridofKyoy grids of the beam show the edited section, and Set_Grid_TK_Data then
        ' refreshes the beam's summary grid.
        For si = 0 To 1
            Set_Grid_Kyoy_Data(GridofKyoy(k, si), si, Pkd(k).jbp(en))
        Next

        Set_Grid_TK_Data(k, GALDEREN_Chk.khn.Sw_Sekkei)

    End Sub

    ''' <summary>
    ''' Pressing Enter hides the text editor and moves focus back to GridofKyyTK(k, G), the grid for
    ''' the same beam and group.
    ''' </summary>
    Private Sub Txt_Edk000_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Edk000.KeyPress, Txt_Edk100.KeyPress, Txt_Edk200.KeyPress, Txt_Edk300.KeyPress, Txt_Edk010.KeyPress, Txt_Edk110.KeyPress, Txt_Edk210.KeyPress, Txt_Edk310.KeyPress
        Dim k As Integer = Val(Mid(sender.name, 8, 1))            '梁符号
        Dim G As Integer = Val(Mid(sender.name, 9, 1))            '梁上下着色
        Dim M As Integer = Val(Mid(sender.name, 10, 1))           '増数

        If e.KeyChar = vbCr Then
            Txt_Edtk(k, G).Visible = False
            GridofKyyTK(k, G).Focus()
        End If

    End Sub

    ''' <summary>
    ''' Pitch entry follows the same pattern as the combo handler. The digit at position 10 is
    ''' parsed but not used afterwards.
    ''' </summary>
    Private Sub Txt_Edk000_Leave(sender As Object, e As EventArgs) Handles Txt_Edk000.Leave, Txt_Edk100.Leave, Txt_Edk200.Leave, Txt_Edk300.Leave, Txt_Edk010.Leave, Txt_Edk110.Leave, Txt_Edk210.Leave, Txt_Edk310.Leave
        Dim k As Integer = Val(Mid(sender.name, 8, 1))            '梁符号
        Dim G As Integer = Val(Mid(sender.name, 9, 1))            '上下着色
        Dim M As Integer = Val(Mid(sender.name, 10, 1))           'ピッチ筋指定

        Dim J As Integer        '主筋位置
        Dim R As Integer        '中央部
        Dim s As Integer        '開始断面
        Dim en As Integer       '終了断面


        ' The editor is hidden before validation. If the value is rejected, the typed text is
        ' simply dropped and no section changes.
        Txt_Edtk(k, G).Visible = False

        '　入力文字列チェック
        If Not IsNumeric(Txt_Edtk(k, G).Text) Then
            AS_MSG("適切な値を入力して下さい", , "入力エラー")
            Exit Sub
        End If


        Dim d As Double = Val(Txt_Edtk(k, G).Text)
        ' Only values in the range 0 < d ≤ 1000 pass. For example, 150 is stored, while 0, -5 and
        ' 1200 each show a message and stop.
        If d <= 0 Then
            AS_MSG("適切な値を入力して下さい", , "入力エラー")
            Exit Sub
        End If
        If d > 1000 Then
            AS_MSG("1000㎜より大きい値は入力出来ません", , "入力エラー")
            Exit Sub
        End If

        Select Case G
            Case 0
                R = DRet(k, G)
                s = 0
                en = ktp_n(k)
            Case 1
                R = DRet(k, G) + ktp_n(k)
                s = ktp_n(k)
                en = ktp_n(k) + skp_n(k)
        End Select

        ' Grid row 2 selects pitch index 0 and row 5 selects index 1. Other rows keep J at 0.
        Select Case DGyo(k, G)
            Case 2          '上主筋
                J = 0
            Case 5          '下主筋
                J = 1
        End Select

        If J <= 1 Then
            Pkd(k).jbp(R).Pich(J) = d

            ' The scope rules match the combo handler. Mode 0 covers every section, mode 1 covers
            ' s to en-1, and mode 2 only recalculates section R, whose pitch was set just above.
            If GALDEREN_Chk.Clj.Sw_BZ_Cal = 0 Then
                For R = 0 To Pkd(k).jbp.Length - 1
                    Pkd(k).jbp(R).Pich(J) = d
                    SetCal_Jbp_TKK(Pkd(k).jbp(R), J, 0, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                    Cal_Kyok_Jbp_ky(Pkd(k).jbp(R), GALDEREN_Chk, J, GALDEREN_Chk.Clj.sw_Asn_kt)
                Next
            ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 1 Then
                For R = s To en - 1
                    Pkd(k).jbp(R).Pich(J) = d
                    SetCal_Jbp_TKK(Pkd(k).jbp(R), J, 0, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                    Cal_Kyok_Jbp_ky(Pkd(k).jbp(R), GALDEREN_Chk, J, GALDEREN_Chk.Clj.sw_Asn_kt)
                Next
            ElseIf GALDEREN_Chk.Clj.Sw_BZ_Cal = 2 Then
                SetCal_Jbp_TKK(Pkd(k).jbp(R), J, 0, GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.Clj.sw_KyAHkS)
                Cal_Kyok_Jbp_ky(Pkd(k).jbp(R), GALDEREN_Chk, J, GALDEREN_Chk.Clj.sw_Asn_kt)
            End If
        End If

        ' R is recomputed here because the loops above reuse it as a counter.
        Select Case G
            Case 0
                R = DRet(k, G)
            Case 1
                R = DRet(k, G) + ktp_n(k)
        End Select

        ' s is reused as the grid index, 0 and 1, for the two GridofKyoy grids.
        For s = 0 To 1
            Set_Grid_Kyoy_Data(GridofKyoy(k, s), s, Pkd(k).jbp(R))
        Next

        Set_Grid_TK_Data(k, GALDEREN_Chk.khn.Sw_Sekkei)

    End Sub

    ''' <summary>
    ''' frmBmEdit opens modally, so this handler returns only after that dialog closes.
    ''' </summary>
    Private Sub Btn_BmEdit_Click(sender As Object, e As EventArgs) Handles Btn_BmEdit.Click
        frmBmEdit.ShowDialog()
    End Sub


    Private Sub GridofKyoyTK10_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofKyoyTK10.CellContentClick

    End Sub


    Private Sub Tool_Bt1_Click(sender As Object, e As EventArgs) Handles Tool_Bt1.Click

    End Sub

    Private Sub Btn_List_Click(sender As Object, e As EventArgs) Handles Btn_List.Click
    End Sub


End Class
End Namespace

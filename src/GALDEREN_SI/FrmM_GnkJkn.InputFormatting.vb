' Normalises numeric text boxes when focus leaves them by running the text through Val and Format.
' The fixed decimal count is chosen from the digits at the end of each control's name. The shared
' handlers also adjust text selection on click, pick the first or last consumption-tax combo item,
' and launch the help program with a topic taken from the clicked button's name.
Namespace GALDEREN_SI
Partial Public Class FrmM_GnkJkn : Inherits System.Windows.Forms.Form

#Region "基本設定"

#Region "電話番号、郵便番号、日付関連の入力"

#Region "金額の入力"

    Private Sub Txt_gm0700_Leave(sender As Object, e As EventArgs) Handles _
        Txt_gm0700.Leave,
        Txt_gm0701.Leave, Txt_gm0702.Leave, Txt_gm0703.Leave, _
        Txt_gm0704.Leave, Txt_gm0705.Leave, Txt_gm0706.Leave, _
        Txt_gm0707.Leave, Txt_gm0708.Leave, Txt_gm0709.Leave, _
        Txt_gm0710.Leave, Txt_gm0711.Leave, _
        Txt_gm0712.Leave, Txt_gm0713.Leave, Txt_gm0714.Leave, _
        Txt_gm0715.Leave, Txt_gm0716.Leave, Txt_gm0717.Leave, _
        Txt_gm0718.Leave, Txt_gm0719.Leave, Txt_gm0720.Leave, _
        Txt_gm0721.Leave, Txt_gm0722.Leave, Txt_gm0723.Leave

        Dim Txt As TextBox = CType(sender, TextBox)
#Disable Warning BC42016
        ' Mid from position 7 of a name such as Txt_gm0705 yields "0705", so the index here is 5.
        Dim iIdx As Integer = Val(Mid(Txt.Name, 7)) - 700
#Enable Warning BC42016
        ' Val reads only the leading numeric part, so "1,000" becomes 1 and blank or non-numeric
        ' text becomes "0.00"; 1234.5 shows as "1234.50".
        Txt.Text = Format(Val(Txt.Text), "0.00")

    End Sub

#End Region

#Region "TextBox共通処理（数値演算項目）"
    Private Sub Txt_gm0750_DoubleClick(sender As System.Object, e As System.EventArgs) Handles _
        Txt_gm0754.DoubleClick, Txt_gm0753.DoubleClick, Txt_gm0752.DoubleClick, Txt_gm0751.DoubleClick, Txt_gm0750.DoubleClick
        Dim txt As TextBox = CType(sender, TextBox)
        ' A double-click raises MouseDown first, which selects everything; clearing the selection
        ' here leaves only a caret.
        txt.SelectionLength = 0
    End Sub

    Private Sub Txt_gm0750_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles _
        Txt_gm0754.MouseDown, Txt_gm0753.MouseDown, Txt_gm0752.MouseDown, Txt_gm0751.MouseDown, Txt_gm0750.MouseDown
        Dim txt As TextBox = CType(sender, TextBox)
        txt.SelectAll()
    End Sub

    Private Sub Txt_gm0750_Enter(sender As System.Object, e As System.EventArgs) Handles _
        Txt_gm0754.Enter, Txt_gm0753.Enter, Txt_gm0752.Enter, Txt_gm0751.Enter, Txt_gm0750.Enter
        Dim Txt As TextBox = CType(sender, TextBox)

#Disable Warning BC42016
        Dim iIdx As Integer = Val(Mid(Txt.Name, 7)) - 500
#Enable Warning BC42016

    End Sub

    Private Sub Txt_gm0750_Leave(sender As System.Object, e As System.EventArgs) Handles _
        Txt_gm0754.Leave, Txt_gm0753.Leave, Txt_gm0752.Leave, Txt_gm0751.Leave, Txt_gm0750.Leave, _
        Txt_gm0755.Leave, Txt_gm0756.Leave
        Dim Txt As TextBox = CType(sender, TextBox)

        ' Txt_gm0752 gives 752 - 750 = 2, which picks the one-decimal format, so 12.36 shows as
        ' "12.4".
        Dim iIdx% = Val(Mid(Txt.Name, 7)) - 750

        Select Case iIdx
            Case 0, 1, 5, 6 : Txt.Text = Format(Val(Txt.Text), "0.0000")       '数量系
            Case 2 : Txt.Text = Format(Val(Txt.Text), "0.0")                    'パーセント
            Case 3 : Txt.Text = Format(Val(Txt.Text), "0.00")                   '単価系
            Case 4 : Txt.Text = Format(Val(Txt.Text), "0.0000000")              '4及び4.5加重比率
        End Select

    End Sub

    Private Sub Txt_gm0800_Enter(sender As System.Object, e As System.EventArgs) Handles Txt_gm0800.Enter
        Dim Txt As TextBox = CType(sender, TextBox)
    End Sub

    Private Sub Txt_gm0800_Leave(sender As System.Object, e As System.EventArgs) Handles Txt_gm0800.Leave

        Dim Txt As TextBox = CType(sender, TextBox)
        Txt.SelectAll()
        ' 3.14159 becomes "3.142" and 0.5 becomes "0.500", so at least one integer digit and three
        ' decimals always appear.
        Txt.Text = Format(Val(Txt.Text), "##0.000")

    End Sub

#End Region

#End Region

#End Region

#Region "消費税関連"

    Private Sub Btn_gm0510_Click(sender As System.Object, e As System.EventArgs) Handles Btn_gm0510.Click, Btn_gm0511.Click
        ' Btn_gm0510 gives 0 (first item) and Btn_gm0511 gives 1 (last item); with an empty list
        ' Count - 1 is -1, which clears the selection.
        Dim ri% = Val(Mid(sender.name, 7)) - 510
        Dim idx%
        Select Case ri
            Case 0 : idx% = 0
            Case 1 : idx% = Cmb_gm0510.Items.Count - 1
        End Select
        Cmb_gm0510.SelectedIndex = idx%
    End Sub

#End Region

#Region " Ｈｅｌｐへの処理の分岐 "
    Private Sub Btn_Hlp000_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Hlp500.Click, Btn_Hlp501.Click, Btn_Hlp502.Click, Btn_Hlp503.Click, Btn_Hlp504.Click
        Dim Btn As Button = CType(sender, Button)
#Disable Warning BC42016
        ' For Btn_Hlp503 this reads "5" at position 8 and "3" at position 10; the digit at
        ' position 9 is skipped, so the topic is HlpNm(5, 3).
        Dim i As Integer = Val(Mid(Btn.Name, 8, 1))
#Enable Warning BC42016
#Disable Warning BC42016
        Dim ii As Integer = Val(Mid(Btn.Name, 10, 1))
#Enable Warning BC42016
        Process.Start(Msg_Lst.HlpEXE, Msg_Lst.HlpNm(i, ii))
    End Sub

#End Region

End Class
End Namespace

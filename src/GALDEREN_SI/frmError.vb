' Shows the shared error message with one of two icons chosen by ErrIndex, then sizes the label
' and the form from the message's longest line and its line count.
Namespace GALDEREN_SI
Public Class frmError

    Dim ErMoji As String
    Public Pic_gm() As PictureBox
	Private Sub frmError_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim ii As Short
		Dim ln1 As Single
		Dim MyIntArray() As Short
		Dim ln3 As Double
		Dim ln4 As Double
		Dim Mkz As Short
		ln3 = 1.3333333333333333
		ln4 = 1.4545454545454546
		Me.Text = ErMsgTitl
		Me.Lbl_gm.Text = Include.ErMsgMoji

		ReDim MyIntArray(0)

		ReDim Pic_gm(1)
		Pic_gm(0) = Pic_gm00
		Pic_gm(1) = Pic_gm01

		ReDim MyIntArray(0)

		For ii = 0 To 1
			Pic_gm(ii).Visible = False
			Pic_gm(ii).Enabled = False
		Next ii

		' ErrIndex must be 0 or 1, the bounds of Pic_gm.
		Pic_gm(ErrIndex).Visible = True
		Pic_gm(ErrIndex).Enabled = True

		' MyIntArray collects line starts: 1, each vbCr position, then Len+1 (the counter's value
		' after the loop), so "AB"+vbCr+"CDE" gives {1,3,7} with Mkz 2.
		MyIntArray(0) = 1
		Mkz = 0

		For ii = 1 To Len(ErMsgMoji)
			If Mid(ErMsgMoji, ii, 1) = vbCr Then
				Mkz += 1
				ReDim Preserve MyIntArray(Mkz)
				MyIntArray(Mkz) = ii
			End If
		Next ii
		Mkz += 1
		ReDim Preserve MyIntArray(Mkz)
		MyIntArray(Mkz) = ii

		If Mkz = 1 Then
			ErMoji = ErMsgMoji
		Else
			ErMoji = Mid(ErMsgMoji, 1, MyIntArray(1) - 1)
		End If


		' The largest gap is the widest line, counting its vbCr; the example gives 4.
		For ii = 0 To Mkz - 1
			If ln1 < MyIntArray(ii + 1) - MyIntArray(ii) Then
				ln1 = MyIntArray(ii + 1) - MyIntArray(ii)
			End If
		Next ii

		Me.Lbl_gm.Width = Me.Lbl_gm.Font.SizeInPoints * ln1 * ln4

		' A single line is padded to three line heights, while several lines get one extra; the
		' example gets three.
		If Mkz = 1 Then
			Me.Lbl_gm.Height = Me.Lbl_gm.Font.SizeInPoints * (Mkz + 2) * ln3
		Else
			Me.Lbl_gm.Height = Me.Lbl_gm.Font.SizeInPoints * (Mkz + 1) * ln3
		End If

		Me.Width = Me.Lbl_gm.Width + 40 * 2 + 10
		Me.Height = Me.Lbl_gm.Height + 40 * 2 + 15

		' Help stays hidden, and Exit and Help share one position below the label.
		CB_Help.Visible = False
		CB_Exit.Left = Me.Width / 2 + 2
		CB_Exit.Top = Me.Lbl_gm.Height + 10 * 2
		CB_Help.Left = Me.Width / 2 + 2
		CB_Help.Top = Me.Lbl_gm.Height + 10 * 2
	End Sub

    Private Sub CB_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Exit.Click
        Me.Close()

    End Sub


    Private Sub CB_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Help.Click
        System.Diagnostics.Process.Start(BrowserExePath.browserPath, Include.ErMsgPath)

    End Sub

End Class
End Namespace

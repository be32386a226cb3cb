' Stand-in for the maker's message-box library AS_MSGBOX (not available here).
' A small working replacement: shows the prompt with its buttons and title and returns the
' button pressed. Responder, when a test sets it, answers in place of the user.
Namespace AS_MSGBOX
    Public Class AS_MsgBox
        Public Shared Responder As Func(Of Object, MsgBoxStyle, String, MsgBoxResult)

        Public Function AS_MsgBox(ByVal prompt As Object, ByVal buttons As MsgBoxStyle, ByVal title As String, ByVal fnt As Font) As MsgBoxResult
            If Responder IsNot Nothing Then Return Responder(prompt, buttons, title)
            Dim btn As MessageBoxButtons = CType(buttons And &HF, MessageBoxButtons)
            Dim icon As MessageBoxIcon = CType(buttons And &HF0, MessageBoxIcon)
            Dim def As MessageBoxDefaultButton = CType(buttons And &HF00, MessageBoxDefaultButton)
            Return CType(MessageBox.Show(CStr(prompt), title, btn, icon, def), MsgBoxResult)
        End Function
    End Class
End Namespace

' Gives the program one shared message function: AS_MSG passes the prompt, buttons, title and
' optional font to a single AS_MsgBox instance and returns its result.
Option Explicit On
Imports GALDEREN_SI
Namespace GALDEREN_SI
Public Module AS_MSG_BOX
    Private ReadOnly _box As New AS_MSGBOX.AS_MsgBox
    Public Function AS_MSG(ByVal prompt As Object, _
                        Optional ByVal buttons As MsgBoxStyle = MsgBoxStyle.OkOnly, _
                        Optional ByVal title As String = "メッセージ", _
                        Optional fnt As Font = Nothing) As MsgBoxResult
        Return _box.AS_MsgBox(prompt, buttons, title, fnt)
    End Function
End Module
End Namespace

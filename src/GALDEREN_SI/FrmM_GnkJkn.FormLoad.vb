Imports AS_MSGBOX

Namespace GALDEREN_SI
Partial Public Class FrmM_GnkJkn
    Inherits System.Windows.Forms.Form

#Region "メニュー機能"

    ''' <summary>
    ''' Load時の処理
    ''' </summary>
    Private Sub FrmM_GnkJkn_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

#End Region


End Class
End Namespace

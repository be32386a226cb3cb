' Lets the user choose one of three options stored as 0, 1 or 2 in
' Include.GALDEREN_Chk.Clj.Sw_BZ_Cal: Load checks the matching radio button, OK writes the checked
' one back, and Cancel closes with the value unchanged.
Namespace GALDEREN_SI
Public Class frmBmEdit
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Custom_Opt.AddHandlerToRadioButtons(Me)

    End Sub

    Private Sub Bt_OK000_Click(sender As Object, e As EventArgs) Handles Bt_OK000.Click
        ' If no button is checked, the stored value keeps its previous setting.
        If Me.Op_gm000.Checked = True Then
            Include.GALDEREN_Chk.Clj.Sw_BZ_Cal = 0
        ElseIf Me.Op_gm001.Checked = True Then
            Include.GALDEREN_Chk.Clj.Sw_BZ_Cal = 1
        ElseIf Me.Op_gm002.Checked = True Then
            Include.GALDEREN_Chk.Clj.Sw_BZ_Cal = 2
        End If
        Me.Close()

    End Sub

    Private Sub Bt_Cancel000_Click(sender As Object, e As EventArgs) Handles Bt_Cancel000.Click
        Me.Close()
    End Sub

    Private Sub frmBmEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Any value other than 0, 1 or 2 leaves the buttons in their designer state.
        If Include.GALDEREN_Chk.Clj.Sw_BZ_Cal = 0 Then
            Me.Op_gm000.Checked = True
        ElseIf Include.GALDEREN_Chk.Clj.Sw_BZ_Cal = 1 Then
            Me.Op_gm001.Checked = True
        ElseIf Include.GALDEREN_Chk.Clj.Sw_BZ_Cal = 2 Then
            Me.Op_gm002.Checked = True
        End If

    End Sub
End Class
End Namespace

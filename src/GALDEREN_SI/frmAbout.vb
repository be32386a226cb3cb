Namespace GALDEREN_SI
''' <summary>
''' Help > Version: the product name and version, and the user registration. Registration only
''' stores the details in the registry where frmMain_Load reads them back (NAME and PCNO under
''' GARDENIALicense2, UID, PKEY and PDC under its GALDEREN_SI key); they take effect at the next
''' start, when the licence check runs with them.
''' </summary>
Public Class frmAbout

    Private Const REG_LICENSE As String = "Software\GARDENIA Applications\GARDENIALicense2"
    Private Const REG_LICENSE_SI As String = "Software\GARDENIA Applications\GARDENIALicense2\GALDEREN_SI"

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Lbl_Ver.Text = "Ver " & SYSTEM_VER

        '   登録済みのユーザー情報を表示する
        Txt_Name.Text = GetRegValue(REG_LICENSE, "NAME")
        Txt_Pcno.Text = GetRegValue(REG_LICENSE, "PCNO")
        Txt_UID.Text = GetRegValue(REG_LICENSE_SI, "UID")
        Txt_Pass.Text = GetRegValue(REG_LICENSE_SI, "PKEY")
        Cmb_PDC.SelectedIndex = GetRegWORD(REG_LICENSE_SI, "PDC")
    End Sub

    '   --- ユーザー登録 -------------------------------------------
    Private Sub Btn_Regist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Regist.Click
        Dim bRet As Boolean

        bRet = SetRegValue(REG_LICENSE, "NAME", Txt_Name.Text)
        bRet = bRet And SetRegValue(REG_LICENSE, "PCNO", Txt_Pcno.Text)
        bRet = bRet And SetRegValue(REG_LICENSE_SI, "UID", Txt_UID.Text)
        bRet = bRet And SetRegValue(REG_LICENSE_SI, "PKEY", Txt_Pass.Text)
        bRet = bRet And SetRegWORD(REG_LICENSE_SI, "PDC", Cmb_PDC.SelectedIndex)

        If bRet Then
            MsgBox("ユーザー登録を行いました。" & vbCrLf & "次回の起動時から有効になります。", MsgBoxStyle.Information, "ユーザー登録")
        Else
            MsgBox("ユーザー登録に失敗しました。", MsgBoxStyle.Critical, "ユーザー登録")
        End If
    End Sub

    Private Sub Btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_OK.Click
        Me.Close()
    End Sub
End Class
End Namespace

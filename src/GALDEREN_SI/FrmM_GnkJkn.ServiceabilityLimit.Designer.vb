Namespace GALDEREN_SI
Partial Class FrmM_GnkJkn
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_gm0504 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0512 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0505 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0506 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0507 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0504 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0503 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0508 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0509 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0510 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0511 As System.Windows.Forms.TextBox
    Friend WithEvents Tab_P051 As System.Windows.Forms.TabPage
    Friend WithEvents Btn_Hlp501 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0507 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox46 As GroupBox
    Friend WithEvents Opt_gm0501 As RadioButton
    Friend WithEvents Label319 As Label
    Friend WithEvents Label318 As Label
    Friend WithEvents GroupBox47 As GroupBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label311 As Label
    Friend WithEvents Label312 As Label
    Friend WithEvents Label314 As Label
    Friend WithEvents Label315 As Label
    Friend WithEvents Label317 As Label
    Friend WithEvents Label316 As Label
    Friend WithEvents Label313 As Label
    Friend WithEvents Gpb_gm0504 As GroupBox
    Friend WithEvents Txt_gm0723 As TextBox
    Friend WithEvents Lbl_gm0561 As Label
    Friend WithEvents Txt_gm0722 As TextBox
    Friend WithEvents Lbl_gm0560 As Label
End Class
End Namespace

Namespace GALDEREN_SI
Partial Class FrmM_GnkJkn
    Inherits System.Windows.Forms.Form

    Friend WithEvents Gpb_gm0505 As System.Windows.Forms.GroupBox
    Friend WithEvents Label302 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0719 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0721 As System.Windows.Forms.TextBox
    Friend WithEvents Label308 As System.Windows.Forms.Label
    Friend WithEvents Label300 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0718 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0720 As System.Windows.Forms.TextBox
    Friend WithEvents Label301 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0503 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_gm0557 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0559 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0558 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0556 As System.Windows.Forms.Label
    Friend WithEvents Label292 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0700 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0701 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0702 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0703 As System.Windows.Forms.TextBox
    Friend WithEvents Label293 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0704 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0705 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0706 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0707 As System.Windows.Forms.TextBox
    Friend WithEvents Label294 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0708 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0709 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0710 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0711 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0506 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0717 As System.Windows.Forms.TextBox
    Friend WithEvents Label303 As System.Windows.Forms.Label
    Friend WithEvents Label304 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0716 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0562 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0564 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0715 As System.Windows.Forms.TextBox
End Class
End Namespace

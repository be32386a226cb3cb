Namespace GALDEREN_SI
Partial Class FrmM_GnkJkn
    Inherits System.Windows.Forms.Form

    Friend WithEvents Tab_C005 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P050 As System.Windows.Forms.TabPage
    Friend WithEvents Btn_Hlp500 As System.Windows.Forms.Button

    Friend WithEvents Gpb_gm0500 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm0555 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0553 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0554 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0502 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0619 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0618 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0617 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0616 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0516 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0575 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0615 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0614 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0613 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0574 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0612 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0517 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0520 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0564 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0529 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0565 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0576 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0611 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0573 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0577 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0566 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0610 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0567 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0578 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0518 As System.Windows.Forms.Label
End Class
End Namespace

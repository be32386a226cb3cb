Namespace GALDEREN_SI
Partial Class FrmM_GnkJkn
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_gm0609 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0568 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0579 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0572 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0608 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0569 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0521 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0570 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0528 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0571 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0580 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0519 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0607 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0525 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0581 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0592 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0606 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0524 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0582 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0595 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0605 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0596 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0583 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0593 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0604 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0591 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0522 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0594 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0527 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0597 As System.Windows.Forms.TextBox
End Class
End Namespace

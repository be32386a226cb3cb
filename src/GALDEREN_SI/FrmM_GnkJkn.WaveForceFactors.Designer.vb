Namespace GALDEREN_SI
Partial Class FrmM_GnkJkn
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_gm0535 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0508 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0538 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0513 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0541 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0528 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0534 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0547 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0542 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0529 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0533 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0546 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0543 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0530 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0532 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0545 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0512 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0531 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0509 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0544 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0500 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0515 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0500 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0501 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0514 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0502 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0503 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0513 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0501 As System.Windows.Forms.Label
End Class
End Namespace

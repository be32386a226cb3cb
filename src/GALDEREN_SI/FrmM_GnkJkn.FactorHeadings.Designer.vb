Namespace GALDEREN_SI
Partial Class FrmM_GnkJkn
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_gm0584 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0590 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0603 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0598 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0585 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0589 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0602 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0599 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0586 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0588 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0601 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0526 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0587 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0523 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0600 As System.Windows.Forms.TextBox
    Friend WithEvents Panel16 As System.Windows.Forms.Panel

    Friend WithEvents Lbl_gm0550 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0551 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0552 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0501 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_gm0502 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0507 As System.Windows.Forms.Label

    Friend WithEvents Txt_gm0560 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0524 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0561 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0525 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0526 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0562 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0527 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0559 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0563 As System.Windows.Forms.TextBox
End Class
End Namespace

Namespace GALDEREN_SI
Partial Class FrmM_GnkJkn
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_gm0558 As TextBox
    Friend WithEvents Txt_gm0557 As TextBox
    Friend WithEvents Txt_gm0556 As TextBox
    Friend WithEvents Lbl_gm0505 As Label
    Friend WithEvents Lbl_gm0515 As Label
    Friend WithEvents Txt_gm0516 As TextBox
    Friend WithEvents Txt_gm0555 As TextBox
    Friend WithEvents Txt_gm0517 As TextBox
    Friend WithEvents Txt_gm0554 As TextBox
    Friend WithEvents Txt_gm0518 As TextBox
    Friend WithEvents Txt_gm0553 As TextBox
    Friend WithEvents Txt_gm0519 As TextBox
    Friend WithEvents Txt_gm0552 As TextBox
    Friend WithEvents Lbl_gm0506 As Label
    Friend WithEvents Lbl_gm0514 As Label
    Friend WithEvents Txt_gm0520 As TextBox
    Friend WithEvents Txt_gm0551 As TextBox
    Friend WithEvents Lbl_gm0511 As Label
    Friend WithEvents Txt_gm0521 As TextBox
    Friend WithEvents Txt_gm0536 As TextBox
    Friend WithEvents Txt_gm0550 As TextBox
    Friend WithEvents Lbl_gm0510 As Label
    Friend WithEvents Txt_gm0522 As TextBox
    Friend WithEvents Txt_gm0539 As TextBox
    Friend WithEvents Txt_gm0549 As TextBox
    Friend WithEvents Txt_gm0540 As TextBox
    Friend WithEvents Txt_gm0523 As TextBox
    Friend WithEvents Txt_gm0537 As TextBox
    Friend WithEvents Txt_gm0548 As TextBox

End Class
End Namespace

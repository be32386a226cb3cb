Namespace GALDEREN_SI
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Gpb_gm0022 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0231 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0230 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0023 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0220 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents GridofStn01 As AEC_GRID
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Opt_gm0120 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0121 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0131 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0130 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0120 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0121 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Opt_gm0332 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0321 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Opt_gm0232 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0221 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Opt_gm0132 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel9 As System.Windows.Forms.Panel

End Class
End Namespace

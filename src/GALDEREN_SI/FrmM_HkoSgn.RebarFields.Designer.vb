Namespace GALDEREN_SI
Partial Class FrmM_HkoSgn
    Inherits System.Windows.Forms.Form

    Friend WithEvents Tab_C001 As TabControl
    Friend WithEvents Tab_P010 As TabPage
    Friend WithEvents Pnl_gm0100 As Panel
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Txt_gm0103 As TextBox
    Friend WithEvents Txt_gm0102 As TextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Txt_gm0101 As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Txt_gm0100 As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents Btn_Hlp100 As Button
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents Chk_gm0110 As CheckBox
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents Txt_gm0107 As TextBox
    Friend WithEvents Txt_gm0106 As TextBox
    Friend WithEvents Label43 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Cmb_gm0101 As ComboBox
    Friend WithEvents Label45 As Label
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents Txt_gm0105 As TextBox
    Friend WithEvents Txt_gm0104 As TextBox
    Friend WithEvents Label42 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Cmb_gm0100 As ComboBox
    Friend WithEvents Label40 As Label
    Friend WithEvents GroupBox27 As GroupBox
    Friend WithEvents Chk_gm0100 As CheckBox
    Friend WithEvents GroupBox13 As GroupBox
    Friend WithEvents GroupBox15 As GroupBox
    Friend WithEvents Txt_gm0111 As TextBox
    Friend WithEvents Txt_gm0115 As TextBox
    Friend WithEvents Txt_gm0110 As TextBox
    Friend WithEvents Txt_gm0114 As TextBox
    Friend WithEvents Label46 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents GroupBox14 As GroupBox
    Friend WithEvents Txt_gm0109 As TextBox
    Friend WithEvents Label47 As Label
End Class
End Namespace

Namespace GALDEREN_SI
Partial Class FrmM_HkoSgn
    Inherits System.Windows.Forms.Form

    Friend WithEvents Lbl_gm0100 As Label
    Friend WithEvents Btn_gm0109 As Button
    Friend WithEvents Lbl_gm0101 As Label
    Friend WithEvents Btn_gm0108 As Button
    Friend WithEvents Tab_P014 As TabPage
    Friend WithEvents Pnl_gm0104 As Panel
    Friend WithEvents Cmb_gm0121 As ComboBox
    Friend WithEvents Btn_Hlp104 As Button
    Friend WithEvents GridofKuiTo002 As AEC_GRID
    Friend WithEvents Btn_gm0115 As Button
    Friend WithEvents GridofKuiTo003 As AEC_GRID
    Friend WithEvents Btn_gm0114 As Button
    Friend WithEvents Lbl_gm0102 As Label
    Friend WithEvents Btn_gm0113 As Button
    Friend WithEvents Lbl_gm0103 As Label
    Friend WithEvents Btn_gm0112 As Button
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents Pic_gm0200 As PictureBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents GridofBz_Edt00 As AEC_GRID
    Friend WithEvents Pnl_gm0220 As Panel
    Friend WithEvents Cmb_gm0200 As ComboBox
    Friend WithEvents Btn_gm0200 As Button
    Friend WithEvents Btn_gm0201 As Button
    Friend WithEvents Btn_gm0203 As Button
    Friend WithEvents Btn_gm0202 As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Gpb_gm0200 As GroupBox
    Friend WithEvents Chk_gm0200 As CheckBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Txt_gm0202 As TextBox
    Friend WithEvents Txt_gm0201 As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Btn_gm0212 As Button
    Friend WithEvents Btn_gm0211 As Button
    Friend WithEvents Btn_gm0210 As Button
    Friend WithEvents Chk_gm0201 As CheckBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Opt_gm0201 As RadioButton
    Friend WithEvents Txt_gm0200 As TextBox
    Friend WithEvents Opt_gm0200 As RadioButton
    Friend WithEvents Pnl_gm0110 As Panel
    Friend WithEvents Pnl_gm0111 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Opt_gm0111 As RadioButton
    Friend WithEvents Opt_gm0110 As RadioButton
End Class
End Namespace

Namespace GALDEREN_SI
Partial Class FrmM_HkoSgn
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0113 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0108 As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0112 As System.Windows.Forms.TextBox
    Friend WithEvents Pic_gm0100 As System.Windows.Forms.PictureBox
    Friend WithEvents Tab_P011 As System.Windows.Forms.TabPage
    Friend WithEvents Pnl_gm0101 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm0110 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0110 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_Hlp101 As System.Windows.Forms.Button
    Friend WithEvents GridofGPow000 As AEC_GRID
    Friend WithEvents GridofGPow001 As AEC_GRID
    Friend WithEvents Btn_gm0103 As System.Windows.Forms.Button
    Friend WithEvents Pic_gm0101 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_gm0102 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0100 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0101 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0100 As System.Windows.Forms.GroupBox
    Friend WithEvents Label325 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0120 As System.Windows.Forms.TextBox
    Friend WithEvents Opt_gm0101 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0100 As System.Windows.Forms.RadioButton
    Friend WithEvents Tab_P012 As System.Windows.Forms.TabPage
    Friend WithEvents Pnl_gm0102 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm0111 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0111 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_Hlp102 As System.Windows.Forms.Button
    Friend WithEvents GridofGPow002 As AEC_GRID
    Friend WithEvents Btn_gm0107 As System.Windows.Forms.Button
    Friend WithEvents GridofGPow003 As AEC_GRID
    Friend WithEvents Btn_gm0106 As System.Windows.Forms.Button
    Friend WithEvents Pic_gm0102 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_gm0105 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0104 As System.Windows.Forms.Button
    Friend WithEvents Tab_P013 As System.Windows.Forms.TabPage
    Friend WithEvents Pnl_gm0103 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_gm0120 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_Hlp103 As System.Windows.Forms.Button
    Friend WithEvents GridofKuiTo000 As AEC_GRID
    Friend WithEvents Btn_gm0111 As System.Windows.Forms.Button
    Friend WithEvents GridofKuiTo001 As AEC_GRID
    Friend WithEvents Btn_gm0110 As System.Windows.Forms.Button
End Class
End Namespace

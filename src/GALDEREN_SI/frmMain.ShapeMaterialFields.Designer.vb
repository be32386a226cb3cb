Namespace GALDEREN_SI
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuItem_NewVer As ToolStripMenuItem
    Friend WithEvents Gpb_gm0009 As GroupBox
    Friend WithEvents Gpb_gm0004 As GroupBox
    Friend WithEvents Gpb_gm0005 As GroupBox
    Friend WithEvents Gpb_gm0006 As GroupBox
    Friend WithEvents Gpb_gm0000 As GroupBox
    Friend WithEvents Txt_gm0000 As TextBox
    Friend WithEvents Chk_gm0001 As CheckBox
    Friend WithEvents Chk_gm0000 As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Txt_gm0001 As TextBox
    Friend WithEvents Opt_gm0001 As RadioButton
    Friend WithEvents Opt_gm0000 As RadioButton
    Friend WithEvents Pic_gm0000 As PictureBox
    Friend WithEvents Gpb_gm0010 As GroupBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Txt_gm0007 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Txt_gm0006 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Txt_gm0005 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Txt_gm0004 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Txt_gm0003 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Txt_gm0002 As TextBox
    Friend WithEvents Lbl_gm0007 As Label
    Friend WithEvents Lbl_gm0003 As Label
    Friend WithEvents Txt_gm0012 As TextBox
    Friend WithEvents Lbl_gm0006 As Label
    Friend WithEvents Lbl_gm0002 As Label
    Friend WithEvents Txt_gm0011 As TextBox
    Friend WithEvents Lbl_gm0005 As Label
    Friend WithEvents Lbl_gm0001 As Label
    Friend WithEvents Txt_gm0010 As TextBox
    Friend WithEvents Lbl_gm0004 As Label
    Friend WithEvents Lbl_gm0000 As Label
    Friend WithEvents Txt_gm0009 As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
End Class
End Namespace

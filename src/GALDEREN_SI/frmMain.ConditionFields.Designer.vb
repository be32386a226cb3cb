Namespace GALDEREN_SI
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_gm0008 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0011 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_gm0011 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0010 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0009 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0008 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0012 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofPile00 As GALDEREN_SI.GARDENIA_GRID
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0013 As System.Windows.Forms.TextBox
    Friend WithEvents Tab_P001 As System.Windows.Forms.TabPage
    Friend WithEvents Label322 As System.Windows.Forms.Label
    Friend WithEvents GridofCmbiList003 As GALDEREN_SI.GARDENIA_GRID
    Friend WithEvents GridofCmbiList002 As GALDEREN_SI.GARDENIA_GRID
    Friend WithEvents GridofCmbiList001 As GALDEREN_SI.GARDENIA_GRID
    Friend WithEvents GridofCmbiList000 As GALDEREN_SI.GARDENIA_GRID
    Friend WithEvents Label323 As System.Windows.Forms.Label
    Friend WithEvents Opt_gm0011 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0015 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0014 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0013 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0012 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0010 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0017 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0016 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0001 As System.Windows.Forms.GroupBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Gpb_gm0002 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0003 As System.Windows.Forms.GroupBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Txt_gm0016 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0015 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0014 As System.Windows.Forms.TextBox
    Friend WithEvents Pic_gm0001 As System.Windows.Forms.PictureBox
    Friend WithEvents Label346 As System.Windows.Forms.Label
    Friend WithEvents Label345 As System.Windows.Forms.Label
    Friend WithEvents Label343 As System.Windows.Forms.Label
    Friend WithEvents Label344 As System.Windows.Forms.Label
    Friend WithEvents Label348 As Label
End Class
End Namespace

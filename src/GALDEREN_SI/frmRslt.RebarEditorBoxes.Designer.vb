Namespace GALDEREN_SI
Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    Friend WithEvents Tab_P100 As TabPage
    Friend WithEvents Txt_Edg100 As TextBox
    Friend WithEvents Cmb_Edg101 As ComboBox
    Friend WithEvents Cmb_Edg100 As ComboBox
    Friend WithEvents Gpb_gm102 As GroupBox
    Friend WithEvents GridofGenk2005 As AEC_GRID
    Friend WithEvents GridofGenk2006 As AEC_GRID
    Friend WithEvents Gpb_gm101 As GroupBox
    Friend WithEvents GridofGenk2002 As AEC_GRID
    Friend WithEvents GridofGenk2003 As AEC_GRID
    Friend WithEvents GridofGenk2004 As AEC_GRID
    Friend WithEvents Gpb_gm100 As GroupBox
    Friend WithEvents GridofGenk2000 As AEC_GRID
    Friend WithEvents GridofGenk2001 As AEC_GRID
    Friend WithEvents GridofGenkTK20 As AEC_GRID
    Friend WithEvents GridofGenkTK21 As AEC_GRID
    Friend WithEvents Tab_C001 As TabControl
    Friend WithEvents Txt_Edg010 As TextBox
    Friend WithEvents Cmb_Edg011 As ComboBox
    Friend WithEvents Cmb_Edg010 As ComboBox
    Friend WithEvents Txt_Edg210 As TextBox
    Friend WithEvents Cmb_Edg211 As ComboBox
    Friend WithEvents Cmb_Edg210 As ComboBox
    Friend WithEvents Txt_Edg310 As TextBox
    Friend WithEvents Cmb_Edg311 As ComboBox
    Friend WithEvents Cmb_Edg310 As ComboBox
    Friend WithEvents Txt_Edg110 As TextBox
    Friend WithEvents Cmb_Edg111 As ComboBox
    Friend WithEvents Cmb_Edg110 As ComboBox
    Friend WithEvents Txt_Edk010 As TextBox
    Friend WithEvents Cmb_Edk011 As ComboBox
    Friend WithEvents Cmb_Edk010 As ComboBox
    Friend WithEvents Txt_Edk110 As TextBox
    Friend WithEvents Cmb_Edk111 As ComboBox
    Friend WithEvents Cmb_Edk110 As ComboBox
    Friend WithEvents Txt_Edk210 As TextBox
    Friend WithEvents Cmb_Edk211 As ComboBox
    Friend WithEvents Cmb_Edk210 As ComboBox
    Friend WithEvents Txt_Edk310 As TextBox
End Class
End Namespace

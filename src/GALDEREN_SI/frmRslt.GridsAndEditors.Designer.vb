Namespace GALDEREN_SI
Partial Class frmRslt
    Inherits System.Windows.Forms.Form


#Region "基本データ Designer"

    Friend WithEvents GridofKyoyTK10 As GALDEREN_SI.GARDENIA_GRID
    Friend WithEvents GridofKyoyTK11 As GALDEREN_SI.GARDENIA_GRID
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents GridofKyoy3001 As GALDEREN_SI.GARDENIA_GRID
    Friend WithEvents GridofKyoy3000 As GALDEREN_SI.GARDENIA_GRID
    Friend WithEvents GridofKyoyTK30 As GALDEREN_SI.GARDENIA_GRID
    Friend WithEvents GridofKyoyTK31 As GALDEREN_SI.GARDENIA_GRID
    Friend WithEvents GridofGenkTK10 As GALDEREN_SI.GARDENIA_GRID
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GridofKyoy2001 As GALDEREN_SI.GARDENIA_GRID
    Friend WithEvents GridofKyoy2000 As GALDEREN_SI.GARDENIA_GRID
    Friend WithEvents GridofKyoyTK20 As GALDEREN_SI.GARDENIA_GRID
    Friend WithEvents GridofKyoyTK21 As GALDEREN_SI.GARDENIA_GRID

#End Region


#Region "重量情報 Designer"

    Friend WithEvents Cmb_Edg000 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_Edg000 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_Edg001 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_Edg200 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_Edg201 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Edg200 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_Edg300 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_Edg301 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Edg300 As System.Windows.Forms.ComboBox
#End Region

#Region "構造計算書 Designer"

    Friend WithEvents Txt_Edk000 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_Edk001 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Edk000 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_Edk100 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_Edk101 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Edk100 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_Edk200 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_Edk201 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Edk200 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_Edk300 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_Edk301 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Edk300 As System.Windows.Forms.ComboBox

#End Region

End Class
End Namespace

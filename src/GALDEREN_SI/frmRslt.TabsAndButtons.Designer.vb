Namespace GALDEREN_SI
Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    Friend WithEvents Tab_C000 As System.Windows.Forms.TabControl
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Tool_Bt1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Tab_C002 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_C003 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P300 As System.Windows.Forms.TabPage
    Friend WithEvents Tool_Bt5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tab_C004 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_C005 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_C006 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_C007 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P700 As System.Windows.Forms.TabPage
    Friend WithEvents Tool_Bt6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt8 As ToolStripButton
    Friend WithEvents Btn_List As Button
    Friend WithEvents Btn_BmEdit As Button
    Friend WithEvents Btn_Cancel As Button
    Friend WithEvents Btn_OK As Button
    Friend WithEvents Btn_TKK_Save As Button
    Friend WithEvents Btn_TKK_Read As Button
    Friend WithEvents GridofGenkTK40 As GARDENIA_GRID
    Friend WithEvents Gpb_gm302 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofGenk4005 As GARDENIA_GRID
    Friend WithEvents GridofGenk4006 As GARDENIA_GRID
    Friend WithEvents Gpb_gm301 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofGenk4002 As GARDENIA_GRID
    Friend WithEvents GridofGenk4003 As GARDENIA_GRID
    Friend WithEvents GridofGenk4004 As GARDENIA_GRID
    Friend WithEvents Gpb_gm300 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofGenk4000 As GARDENIA_GRID
    Friend WithEvents GridofGenk4001 As GARDENIA_GRID
    Friend WithEvents GridofGenkTK41 As GARDENIA_GRID
    Friend WithEvents GridofKyoyTK40 As GARDENIA_GRID
    Friend WithEvents GridofKyoyTK41 As GARDENIA_GRID
    Friend WithEvents GridofKyoy4001 As GARDENIA_GRID
    Friend WithEvents GridofKyoy4000 As GARDENIA_GRID
    Friend WithEvents Panel129 As Panel
    Friend WithEvents Label142 As Label
    Friend WithEvents Panel130 As Panel
    Friend WithEvents Label143 As Label
    Friend WithEvents Panel131 As Panel
    Friend WithEvents Label144 As Label
    Friend WithEvents Panel132 As Panel
    Friend WithEvents Label145 As Label
    Friend WithEvents Panel133 As Panel
    Friend WithEvents Label146 As Label
    Friend WithEvents Panel134 As Panel
    Friend WithEvents Label147 As Label
    Friend WithEvents Panel135 As Panel
    Friend WithEvents Label148 As Label
    Friend WithEvents Panel136 As Panel
    Friend WithEvents Label149 As Label
    Friend WithEvents Panel137 As Panel
End Class
End Namespace

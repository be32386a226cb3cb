Namespace GALDEREN_SI
Partial Class frmRslt
    Inherits System.Windows.Forms.Form


    Friend WithEvents Panel198 As System.Windows.Forms.Panel
    Friend WithEvents Label225 As System.Windows.Forms.Label
    Friend WithEvents Panel199 As System.Windows.Forms.Panel
    Friend WithEvents Label226 As System.Windows.Forms.Label
    Friend WithEvents Panel200 As System.Windows.Forms.Panel
    Friend WithEvents Label227 As System.Windows.Forms.Label
    Friend WithEvents Panel201 As System.Windows.Forms.Panel
    Friend WithEvents Label228 As System.Windows.Forms.Label
    Friend WithEvents Panel202 As System.Windows.Forms.Panel
    Friend WithEvents Label229 As System.Windows.Forms.Label
    Friend WithEvents Panel203 As System.Windows.Forms.Panel
    Friend WithEvents Label230 As System.Windows.Forms.Label
    Friend WithEvents Panel204 As System.Windows.Forms.Panel
    Friend WithEvents Label231 As System.Windows.Forms.Label
    Friend WithEvents Panel205 As System.Windows.Forms.Panel
    Friend WithEvents Label232 As System.Windows.Forms.Label
    Friend WithEvents Panel206 As System.Windows.Forms.Panel
    Friend WithEvents Label233 As System.Windows.Forms.Label
    Friend WithEvents Panel207 As System.Windows.Forms.Panel
    Friend WithEvents Label234 As System.Windows.Forms.Label
    Friend WithEvents Panel208 As System.Windows.Forms.Panel
    Friend WithEvents Label235 As System.Windows.Forms.Label
    Friend WithEvents Panel209 As System.Windows.Forms.Panel
    Friend WithEvents Label236 As System.Windows.Forms.Label
    Friend WithEvents Panel210 As System.Windows.Forms.Panel
    Friend WithEvents Label237 As System.Windows.Forms.Label
    Friend WithEvents Panel211 As System.Windows.Forms.Panel
    Friend WithEvents Label238 As System.Windows.Forms.Label
    Friend WithEvents Panel212 As System.Windows.Forms.Panel
    Friend WithEvents Label239 As System.Windows.Forms.Label
    Friend WithEvents Panel213 As System.Windows.Forms.Panel
    Friend WithEvents Label240 As System.Windows.Forms.Label
    Friend WithEvents Panel214 As System.Windows.Forms.Panel
    Friend WithEvents Label241 As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID16 As AEC_GRID
    Friend WithEvents Tab_P000 As System.Windows.Forms.TabPage
    Friend WithEvents Gpb_gm002 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofGenk1005 As AEC_GRID
    Friend WithEvents GridofGenk1006 As AEC_GRID
    Friend WithEvents Gpb_gm001 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofGenk1002 As AEC_GRID
    Friend WithEvents GridofGenk1003 As AEC_GRID
    Friend WithEvents GridofGenk1004 As AEC_GRID
    Friend WithEvents Gpb_gm000 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofGenk1000 As AEC_GRID
    Friend WithEvents GridofGenk1001 As AEC_GRID
    Friend WithEvents Label264 As System.Windows.Forms.Label
    Friend WithEvents Label265 As System.Windows.Forms.Label
    Friend WithEvents Label267 As System.Windows.Forms.Label
    Friend WithEvents Panel234 As System.Windows.Forms.Panel
    Friend WithEvents Label268 As System.Windows.Forms.Label
    Friend WithEvents Label270 As System.Windows.Forms.Label
    Friend WithEvents GridofGenkTK11 As AEC_GRID
    Friend WithEvents Tab_P200 As System.Windows.Forms.TabPage
    Friend WithEvents Gpb_gm202 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofGenk3005 As AEC_GRID
    Friend WithEvents GridofGenk3006 As AEC_GRID
    Friend WithEvents Gpb_gm201 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofGenk3002 As AEC_GRID
    Friend WithEvents GridofGenk3003 As AEC_GRID
    Friend WithEvents GridofGenk3004 As AEC_GRID
    Friend WithEvents Gpb_gm200 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofGenk3000 As AEC_GRID
    Friend WithEvents GridofGenk3001 As AEC_GRID
    Friend WithEvents GridofGenkTK30 As AEC_GRID
    Friend WithEvents GridofGenkTK31 As AEC_GRID
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GridofKyoy1001 As AEC_GRID
    Friend WithEvents GridofKyoy1000 As AEC_GRID
End Class
End Namespace

Namespace GALDEREN_SI
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields sit outside the designer region. They are still WithEvents, so any Handles
    ''' clause in another part of this partial class binds to the instance assigned here.
    ''' </summary>
    Friend WithEvents Label347 As Label
    Friend WithEvents Label283 As Label
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
#Region " Windows フォーム デザイナー生成コード "

    ''' <summary>
    ''' Every field here is WithEvents. Assigning a new control to one of them moves its
    ''' Handles-based handlers to the new control. Renaming a field breaks every Handles clause that
    ''' names it.
    ''' </summary>
    Friend WithEvents Btn_Hlp000 As System.Windows.Forms.Button
    Friend WithEvents Chk_gm0003 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0002 As System.Windows.Forms.CheckBox
    Friend WithEvents Gpb_gm0008 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0007 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0017 As System.Windows.Forms.TextBox
    Friend WithEvents GridofPile01 As GALDEREN_SI.AEC_GRID
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0013 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0014 As System.Windows.Forms.GroupBox
    Friend WithEvents Pic_gm0002 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' There are five fixed recent-import entries, numbered 00 to 04. Showing more than five needs
    ''' more fields.
    ''' </summary>
    Friend WithEvents MenuItem_RecentImpFileToolStrip00 As ToolStripMenuItem
    Friend WithEvents MenuItem_RecentImpFileToolStrip01 As ToolStripMenuItem
    Friend WithEvents MenuItem_RecentImpFileToolStrip02 As ToolStripMenuItem
    Friend WithEvents MenuItem_RecentImpFileToolStrip03 As ToolStripMenuItem
    Friend WithEvents MenuItem_RecentImpFileToolStrip04 As ToolStripMenuItem
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Opt_gm0019 As RadioButton
    Friend WithEvents Opt_gm0018 As RadioButton
    Friend WithEvents Opt_gm0002 As RadioButton
    Friend WithEvents MenuItem_User_Page As ToolStripMenuItem
    Friend WithEvents MenuItem_FAQ As ToolStripMenuItem
    Friend WithEvents Btn_Hlp001 As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Opt_gm0020 As RadioButton
    Friend WithEvents Tab_P002 As TabPage
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GridofStn00 As AEC_GRID
    Friend WithEvents Gpb_gm0020 As GroupBox
    Friend WithEvents Gpb_gm0021 As GroupBox
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Opt_gm0320 As RadioButton
    Friend WithEvents Opt_gm0321 As RadioButton
    Friend WithEvents Gpb_gm0024 As GroupBox
    Friend WithEvents Opt_gm0331 As RadioButton
    Friend WithEvents Opt_gm0330 As RadioButton
    Friend WithEvents Gpb_gm0025 As GroupBox
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Txt_gm0320 As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents GridofStn02 As AEC_GRID
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Opt_gm0220 As RadioButton
    Friend WithEvents Opt_gm0221 As RadioButton
#End Region

End Class
End Namespace

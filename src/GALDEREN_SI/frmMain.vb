' Declares the fields of the main window form: a menu strip and its items, two tool strips with
' six buttons, a tab control, and the group boxes, panels, labels, text boxes, check boxes, radio
' buttons, picture boxes and AEC_GRID grids placed on the form. Two kinds of field sit side by
' side. WithEvents fields each name one control. Private or public arrays of the same control
' types are left unsized, so each array is Nothing until code assigns it or sizes it with ReDim.
' The class is Partial, so every other part of frmMain shares these fields, and the Imports line
' lets this file use the members of AS_MSGBOX.MSG_BOX without qualifying them.
Imports AS_MSGBOX.MSG_BOX

Namespace GALDEREN_SI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Boolean array with no bounds yet; once ReDim sizes it, its elements start as False, and
	''' indexing it before then throws a NullReferenceException.
	''' </summary>
	Private ToolBL() As Boolean
	''' <summary>
	''' Public, so code outside the form, even in other assemblies, can read this array and replace
	''' its elements; an element that is never set stays Nothing.
	''' </summary>
	Public Tab_gm() As TabControl
	''' <summary>
	''' The array stores references, so an element and a WithEvents field such as Tool_Bt1 can point
	''' at the same button, and a property change made through either one is seen through both.
	''' </summary>
	Private ToolBt() As ToolStripButton
	Private ToolSt() As ToolStripMenuItem
	Private Txt_gm00() As TextBox
	Public Opt_gm00() As RadioButton
	''' <summary>
	''' Two-dimensional, so every access needs two subscripts; ReDim may change both bounds, but
	''' ReDim Preserve may change only the last one and raises an error otherwise.
	''' </summary>
	Private Txt_gm20(,) As TextBox
	Private Opt_gm20(,) As RadioButton
	''' <summary>
	''' The same rank-two rule as Txt_gm20 holds for this RadioButton array and for Opt_gm20 above.
	''' </summary>
	Private Opt_gm30(,) As RadioButton
	Private Gpb_gm30() As GroupBox
	''' <summary>
	''' Public rank-two CheckBox array; outside callers index it with two subscripts, and any
	''' element never assigned is Nothing.
	''' </summary>
	Public Chk_gm00(,) As CheckBox

    ''' <summary>
    ''' Public two-dimensional AEC_GRID array, while the two grid arrays below are one-dimensional
    ''' and private, so only this one is reachable from outside the form.
    ''' </summary>
    Public GridofCmbLst(,) As AEC_GRID
    Private GridofPile() As AEC_GRID
    Private Gridof_Stn() As AEC_GRID

    Private Pic_gm00() As PictureBox
	''' <summary>
	''' A Graphics object holds native GDI+ resources that Dispose frees, so whoever creates a
	''' Graphics stored here owns releasing it; an element that is overwritten without Dispose keeps
	''' its resources until finalization.
	''' </summary>
	Private Pic_bm00() As Graphics
	Private FrmM_Hko() As FrmM_HkoSgn
	Private Bt_Help() As Button
	''' <summary>
	''' Size and Point are structures, so these start as a 0 by 0 size and the point (0,0), and
	''' assignment copies the value: after Pnt is copied to another variable, changing Pnt.X leaves
	''' the copy unchanged.
	''' </summary>
	Private Szt As Size, Pnt As Point

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets a method declare a Handles clause on these fields, and the handler attaches
    ''' automatically; assigning a different control to the field detaches handlers from the old
    ''' control and attaches them to the new one, and until a control is assigned the field is
    ''' Nothing.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents F_ToolStripMenuItem00 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F_ToolStripMenuItem01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F_ToolStripMenuItem02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F_ToolStripMenuItem03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' Six tool buttons, Tool_Bt1 to Tool_Bt6, declared one by one; these declarations do not link
    ''' them to the ToolBt array, which has to be filled separately if code uses it.
    ''' </summary>
    Friend WithEvents Tool_Bt1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt6 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Six menu items numbered 001 to 006, each a separate field, so each needs its own Handles
    ''' clause or a handler that lists several of them.
    ''' </summary>
    Friend WithEvents MenuItem_Input001 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input002 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input003 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input004 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input005 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input006 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The tab control is declared with two page fields, this Tab_P000 and Tab_P002 further down.
    ''' </summary>
    Friend WithEvents Tab_C000 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P000 As System.Windows.Forms.TabPage
    Friend WithEvents MenuItem_New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Open As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Save As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_SaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Import As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Five items numbered 01 to 05, while the MenuItem_RecentImpFileToolStrip set further down is
    ''' numbered 00 to 04, so a loop that builds either set's names must use that set's own starting
    ''' number.
    ''' </summary>
    Friend WithEvents MenuItem_RecentFile01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentFile02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentFile03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentFile04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentFile05 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_End As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RunCal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RunDsp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_HelpM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_HelpN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_HelpV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_RevRec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Update As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_NewVer As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The Gpb_gm group box numbers do not follow declaration order: 0009 and 0004 to 0006 come
    ''' before 0000, and 0007, 0008, 0013, 0014 and 0020 to 0025 appear further down.
    ''' </summary>
    Friend WithEvents Gpb_gm0009 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0004 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0005 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0006 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0000 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0000 As System.Windows.Forms.TextBox
    Friend WithEvents Chk_gm0001 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0000 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0001 As System.Windows.Forms.TextBox
    Friend WithEvents Opt_gm0001 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0000 As System.Windows.Forms.RadioButton
    Friend WithEvents Pic_gm0000 As System.Windows.Forms.PictureBox
    Friend WithEvents Gpb_gm0010 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0007 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0006 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0005 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0004 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0003 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0002 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The labels Lbl_gm0000 to Lbl_gm0007 are interleaved with the text boxes Txt_gm0009 to
    ''' Txt_gm0012, two labels per box, while Label1 to Label16 above follow the same two-per-box
    ''' pattern with Txt_gm0000 to Txt_gm0007.
    ''' </summary>
    Friend WithEvents Lbl_gm0007 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0003 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0012 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0006 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0002 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0011 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0005 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0001 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0010 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0004 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0000 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0009 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label347 As System.Windows.Forms.Label
    Friend WithEvents Label283 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Btn_Hlp000 As System.Windows.Forms.Button
    Friend WithEvents Chk_gm0003 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0002 As System.Windows.Forms.CheckBox
    Friend WithEvents Gpb_gm0008 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0007 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0017 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Because this field is WithEvents and typed AEC_GRID, its Handles clauses can name only
    ''' events that AEC_GRID declares.
    ''' </summary>
    Friend WithEvents GridofPile01 As AEC_GRID
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0013 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0014 As System.Windows.Forms.GroupBox
    Friend WithEvents Pic_gm0002 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem_RecentImpFileToolStrip00 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentImpFileToolStrip01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentImpFileToolStrip02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentImpFileToolStrip03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentImpFileToolStrip04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A radio button with AutoCheck on unchecks its siblings in the same parent container, so
    ''' whether Opt_gm0002, Opt_gm0018, Opt_gm0019 and Opt_gm0020 exclude one another depends on the
    ''' GroupBox or Panel each is added to, not on its number.
    ''' </summary>
    Friend WithEvents Opt_gm0019 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0018 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0002 As System.Windows.Forms.RadioButton
    Friend WithEvents MenuItem_User_Page As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_FAQ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Hlp001 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0020 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The second of the two TabPage fields declared in this file.
    ''' </summary>
    Friend WithEvents Tab_P002 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' GridofStn00, GridofStn01 and GridofStn02 start three sets of fields with the same make-up.
    ''' Each set has one grid, two text boxes named Txt_gm0n20 and Txt_gm0n21, and five radio
    ''' buttons named Opt_gm0n20, 0n21, 0n30, 0n31 and 0n32, where n is 1, 2 or 3.
    ''' </summary>
    Friend WithEvents GridofStn00 As AEC_GRID
    Friend WithEvents Gpb_gm0020 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0021 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Opt_gm0320 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0321 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0024 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0331 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0330 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0025 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0320 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    ''' <summary>
    ''' The grid of the set numbered 3; its radio buttons and text boxes are declared just above and
    ''' further down, not next to it.
    ''' </summary>
    Friend WithEvents GridofStn02 As AEC_GRID
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Opt_gm0220 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0221 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0022 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0231 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0230 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0023 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0220 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' The grid of the set numbered 2. For the set numbered 1, GridofStn00, the radio buttons and
    ''' text boxes follow below.
    ''' </summary>
    Friend WithEvents GridofStn01 As AEC_GRID
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Opt_gm0120 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0121 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0131 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0130 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0120 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0121 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Opt_gm0332, Opt_gm0232 and Opt_gm0132 are each the fifth radio button of their set, declared
    ''' apart from the other four among the extra panels, so a search for a set's members has to
    ''' cover both places.
    ''' </summary>
    Friend WithEvents Opt_gm0332 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0321 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Opt_gm0232 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0221 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The last radio button of the set numbered 1; with it, each of the three sets has the same
    ''' five radio buttons.
    ''' </summary>
    Friend WithEvents Opt_gm0132 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
End Class
End Namespace

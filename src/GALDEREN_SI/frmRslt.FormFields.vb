Imports AEC2
Imports System.Math

Namespace GALDEREN_SI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GridofKyoyTK10 As AEC_GRID
    Friend WithEvents GridofKyoyTK11 As AEC_GRID
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents GridofKyoy3001 As AEC_GRID
    Friend WithEvents GridofKyoy3000 As AEC_GRID
    Friend WithEvents GridofKyoyTK30 As AEC_GRID
    Friend WithEvents GridofKyoyTK31 As AEC_GRID
    Friend WithEvents GridofGenkTK10 As AEC_GRID
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GridofKyoy2001 As AEC_GRID
    Friend WithEvents GridofKyoy2000 As AEC_GRID
    Friend WithEvents GridofKyoyTK20 As AEC_GRID
    Friend WithEvents GridofKyoyTK21 As AEC_GRID
    Friend WithEvents Cmb_Edg000 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_Edg000 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_Edg001 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_Edg200 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_Edg201 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Edg200 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_Edg300 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_Edg301 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Edg300 As System.Windows.Forms.ComboBox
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
    Friend WithEvents Label254 As System.Windows.Forms.Label
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents Label255 As System.Windows.Forms.Label
    Friend WithEvents Label256 As System.Windows.Forms.Label
    Friend WithEvents Label257 As System.Windows.Forms.Label
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents Label258 As System.Windows.Forms.Label
    Friend WithEvents Label259 As System.Windows.Forms.Label
    Friend WithEvents Label260 As System.Windows.Forms.Label
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    Friend WithEvents Label261 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Panel44 As System.Windows.Forms.Panel
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Panel43 As System.Windows.Forms.Panel
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label242 As System.Windows.Forms.Label
    Friend WithEvents Label243 As System.Windows.Forms.Label
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Friend WithEvents Label244 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Panel93 As System.Windows.Forms.Panel
    Friend WithEvents Label382 As System.Windows.Forms.Label
    Friend WithEvents Label383 As System.Windows.Forms.Label
    ''' <summary>
    ''' Panel1 and Panel2 are declared after all the numbered panels. Declaration order here has no
    ''' effect on layout or stacking; that is set where the controls are added to their parents.
    ''' </summary>

#Region "変数定義 群"

    '------------------------------------------------------------------------------------------------------------------------
    '   タブ制御
    '------------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' A Dim at class level is Private, so unlike the Friend control fields above, these arrays can
    ''' be reached only from inside frmRslt. Eight TabControl fields are declared, Tab_C000 through
    ''' Tab_C007.
    ''' </summary>
    ''' <summary>
    ''' Eight ToolStripButton fields are declared, Tool_Bt1 through Tool_Bt8, which matches the
    ''' number of TabControl fields.
    ''' </summary>
    ''' <summary>
    ''' A two-rank array declared without bounds is Nothing until ReDim or an assignment gives it
    ''' storage, so indexing it earlier throws. ReDim Preserve can change only the last bound;
    ''' changing the first bound needs a plain ReDim, which discards every stored grid reference.
    ''' The GridofGenk fields declared above are numbered 1000-1006, 2000-2006, 3000-3006 and
    ''' 4000-4006, which is four sets of seven.
    ''' </summary>
    ''' <summary>
    ''' This array has the same rank (two) as GridofGenk. The GridofGenkTK fields declared above
    ''' come in four pairs: TK10 and TK11, TK20 and TK21, TK30 and TK31, and TK40 and TK41.
    ''' </summary>
    ''' <summary>
    ''' This array has two ranks. The GridofKyoy fields declared above come in four pairs: 1000 and
    ''' 1001, 2000 and 2001, 3000 and 3001, and 4000 and 4001.
    ''' </summary>
    ''' <summary>
    ''' This array has two ranks. The GridofKyoyTK fields declared above come in four pairs: TK10
    ''' and TK11 through TK40 and TK41.
    ''' </summary>

    ''' <summary>
    ''' This array has three ranks, one more than Txt_Edtg. ReDim Preserve can still only change its
    ''' last bound. Sixteen Cmb_Edg combo boxes are declared: each Txt_Edg text box (000, 010, 100,
    ''' 110, 200, 210, 300, 310) has two combos sharing its first two digits, one ending in 0 and
    ''' one ending in 1.
    ''' </summary>
    ''' <summary>
    ''' Like Cmb_Edtg, this array has three ranks. The declared Cmb_Edk combos follow the same
    ''' layout: sixteen in all, two for each of the eight Txt_Edk text boxes.
    ''' </summary>
    ''' <summary>
    ''' This array has two ranks. The eight declared Txt_Edg text boxes carry the digits 00, 01, 10,
    ''' 11, 20, 21, 30 and 31 before the final 0.
    ''' </summary>
    ''' <summary>
    ''' This array has two ranks. The eight declared Txt_Edk text boxes use the same digit layout as
    ''' the Txt_Edg ones.
    ''' </summary>
    ''' <summary>
    ''' This array has two ranks. Twelve Gpb_gm group boxes are declared, in four sets of three:
    ''' gm000 to gm002, gm100 to gm102, gm200 to gm202, and gm300 to gm302.
    ''' </summary>
    Dim Gpb_Gnk(,) As GroupBox                          '原紙グループボックス

    ''' <summary>
    ''' After a ReDim without Preserve every element is 0. That cannot be told apart from a stored
    ''' zero, so 0 cannot be read as "nothing recorded" unless the code never stores it. The same
    ''' holds for TRet and BUSj and for the drag copies DGyo, DRet and DUSj.
    ''' </summary>
    ''' <summary>
    ''' This is a Boolean array, so after a ReDim without Preserve every element is False, meaning
    ''' nothing is ticked. It has two ranks, while SELGrid and SGrdCR have only one.
    ''' </summary>
    ''' <summary>
    ''' This is a one-rank Integer array whose elements start at 0 after ReDim. That is also the
    ''' lowest valid index, so a 0 here does not by itself mean no grid is selected.
    ''' </summary>
    ''' <summary>
    ''' This array is one-rank like SELGrid. Its elements also start at 0 after ReDim.
    ''' </summary>
    ''' <summary>
    ''' This array has the same rank (two) as TGyo. Any copy from one array into the other depends
    ''' on both being sized alike.
    ''' </summary>
    ''' <summary>
    ''' This array has the same rank (two) as TRet. A copy between the two depends on matching
    ''' bounds.
    ''' </summary>
    ''' <summary>
    ''' This array has the same rank (two) as BUSj. A copy between the two depends on matching
    ''' bounds.
    ''' </summary>

    ''' <summary>
    ''' Color is a structure, so this field is never Nothing; until it is assigned it holds
    ''' Color.Empty. Giving a control's ForeColor the value Color.Empty makes it take its parent's
    ''' colour. So if this is left unset, failed entries show in the ordinary text colour and
    ''' nothing throws. The same holds for OK_Color, Mj_Color and Rs_Color.
    ''' </summary>
    ''' <summary>
    ''' Because this is a Color structure, an unassigned value is Color.Empty. Controls given that
    ''' colour fall back to the parent colour, so entries with missing input would look like any
    ''' other entry.
    ''' </summary>
    ''' <summary>
    ''' This field is also Color.Empty until assigned. Restoring a cell with it before it is set
    ''' gives the parent's text colour.
    ''' </summary>

    ''' <summary>
    ''' Size is a structure, so until it is assigned this field holds zero width and zero height
    ''' rather than Nothing.
    ''' </summary>
    Dim Szt As Size
#End Region

End Class
End Namespace

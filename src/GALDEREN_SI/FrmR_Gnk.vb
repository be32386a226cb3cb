' Declares the fields of a designer-maintained Windows Forms form: one tab control with one page,
' group boxes, combo boxes, text boxes, many panel and label controls, several AEC_GRID grids, and
' some form-level state. Every control field is declared WithEvents, so handlers elsewhere in the
' partial class can attach to it with Handles clauses. The array fields are only declared here.
' They stay Nothing until something sizes them with ReDim or assigns them, so any code that
' indexes them must run after that.
Imports System.Math

Namespace GALDEREN_SI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmR_Gnk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for non-control components owned by the form. It is only declared here, so it is
    ''' Nothing until a container is created and assigned to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend scope lets any code in the same assembly reach these controls directly. Because they
    ''' are WithEvents, assigning a new instance to a field detaches Handles-bound handlers from the
    ''' old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Tab_C000 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P000 As System.Windows.Forms.TabPage
    Friend WithEvents Lbl_gm01 As System.Windows.Forms.Label
    Friend WithEvents Lbl_TKhs01 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label264 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm00 As System.Windows.Forms.Label
    Friend WithEvents Lbl_TKhs00 As System.Windows.Forms.Label
    Friend WithEvents Label267 As System.Windows.Forms.Label
    Friend WithEvents Label268 As System.Windows.Forms.Label
    Friend WithEvents Txt_Edg010 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_Edg011 As System.Windows.Forms.ComboBox
    Friend WithEvents Gpb_gm001 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The grid fields are declared in the order 1002, 1004, 1003, 1006, 1005, 1001, 1000, so
    ''' declaration order does not follow their numbering. Refer to each grid by its name.
    ''' </summary>
    Friend WithEvents GridofGenk1002 As GALDEREN_SI.AEC_GRID
    Friend WithEvents Panel68 As System.Windows.Forms.Panel
    Friend WithEvents Label322 As System.Windows.Forms.Label
    Friend WithEvents Label323 As System.Windows.Forms.Label
    Friend WithEvents Panel69 As System.Windows.Forms.Panel
    Friend WithEvents Label324 As System.Windows.Forms.Label
    Friend WithEvents Label325 As System.Windows.Forms.Label
    Friend WithEvents Panel66 As System.Windows.Forms.Panel
    Friend WithEvents Label318 As System.Windows.Forms.Label
    Friend WithEvents Label319 As System.Windows.Forms.Label
    Friend WithEvents Label320 As System.Windows.Forms.Label
    Friend WithEvents Panel67 As System.Windows.Forms.Panel
    Friend WithEvents Label321 As System.Windows.Forms.Label
    Friend WithEvents GridofGenk1004 As GALDEREN_SI.AEC_GRID
    Friend WithEvents Panel61 As System.Windows.Forms.Panel
    Friend WithEvents Label308 As System.Windows.Forms.Label
    Friend WithEvents Label309 As System.Windows.Forms.Label
    Friend WithEvents Panel62 As System.Windows.Forms.Panel
    Friend WithEvents Label310 As System.Windows.Forms.Label
    Friend WithEvents Label311 As System.Windows.Forms.Label
    Friend WithEvents Panel63 As System.Windows.Forms.Panel
    Friend WithEvents Label312 As System.Windows.Forms.Label
    Friend WithEvents Label313 As System.Windows.Forms.Label
    Friend WithEvents Panel64 As System.Windows.Forms.Panel
    Friend WithEvents Label314 As System.Windows.Forms.Label
    Friend WithEvents Label315 As System.Windows.Forms.Label
    Friend WithEvents Label316 As System.Windows.Forms.Label
    Friend WithEvents Panel65 As System.Windows.Forms.Panel
    Friend WithEvents Label317 As System.Windows.Forms.Label
    Friend WithEvents GridofGenk1003 As GALDEREN_SI.AEC_GRID
    Friend WithEvents Panel56 As System.Windows.Forms.Panel
    Friend WithEvents Label301 As System.Windows.Forms.Label
    Friend WithEvents Panel57 As System.Windows.Forms.Panel
    Friend WithEvents Label302 As System.Windows.Forms.Label
    Friend WithEvents Panel58 As System.Windows.Forms.Panel
    Friend WithEvents Label303 As System.Windows.Forms.Label
    Friend WithEvents Panel59 As System.Windows.Forms.Panel
    Friend WithEvents Label304 As System.Windows.Forms.Label
    Friend WithEvents Label305 As System.Windows.Forms.Label
    Friend WithEvents Label306 As System.Windows.Forms.Label
    Friend WithEvents Panel60 As System.Windows.Forms.Panel
    Friend WithEvents Label307 As System.Windows.Forms.Label
    ''' <summary>
    ''' The combo and text box fields also do not follow a numeric order: Edg011 and Edg010 come
    ''' before Edg000 and Edg001.
    ''' </summary>
    Friend WithEvents Cmb_Edg010 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_Edg000 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_Edg001 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Edg000 As System.Windows.Forms.ComboBox
    Friend WithEvents Gpb_gm002 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofGenk1006 As GALDEREN_SI.AEC_GRID
    Friend WithEvents Panel83 As System.Windows.Forms.Panel
    Friend WithEvents Label351 As System.Windows.Forms.Label
    Friend WithEvents Label352 As System.Windows.Forms.Label
    Friend WithEvents Label353 As System.Windows.Forms.Label
    Friend WithEvents Label354 As System.Windows.Forms.Label
    Friend WithEvents Label355 As System.Windows.Forms.Label
    Friend WithEvents Panel82 As System.Windows.Forms.Panel
    Friend WithEvents Label356 As System.Windows.Forms.Label
    Friend WithEvents Label357 As System.Windows.Forms.Label
    Friend WithEvents Panel81 As System.Windows.Forms.Panel
    Friend WithEvents Label358 As System.Windows.Forms.Label
    Friend WithEvents Label359 As System.Windows.Forms.Label
    Friend WithEvents Label360 As System.Windows.Forms.Label
    Friend WithEvents Label361 As System.Windows.Forms.Label
    Friend WithEvents Label362 As System.Windows.Forms.Label
    Friend WithEvents Panel80 As System.Windows.Forms.Panel
    Friend WithEvents Label363 As System.Windows.Forms.Label
    Friend WithEvents Label364 As System.Windows.Forms.Label
    Friend WithEvents Panel72 As System.Windows.Forms.Panel
    Friend WithEvents Label342 As System.Windows.Forms.Label
    Friend WithEvents Label343 As System.Windows.Forms.Label
    Friend WithEvents Label344 As System.Windows.Forms.Label
    Friend WithEvents Panel77 As System.Windows.Forms.Panel
    Friend WithEvents Label345 As System.Windows.Forms.Label
    Friend WithEvents Label346 As System.Windows.Forms.Label
    Friend WithEvents Label347 As System.Windows.Forms.Label
    Friend WithEvents Panel78 As System.Windows.Forms.Panel
    Friend WithEvents Label348 As System.Windows.Forms.Label
    Friend WithEvents Label349 As System.Windows.Forms.Label
    Friend WithEvents Label350 As System.Windows.Forms.Label
    Friend WithEvents Panel71 As System.Windows.Forms.Panel
    Friend WithEvents Label341 As System.Windows.Forms.Label
    Friend WithEvents GridofGenk1005 As GALDEREN_SI.AEC_GRID
    Friend WithEvents Panel75 As System.Windows.Forms.Panel
    Friend WithEvents Label326 As System.Windows.Forms.Label
    Friend WithEvents Label327 As System.Windows.Forms.Label
    Friend WithEvents Label328 As System.Windows.Forms.Label
    Friend WithEvents Label329 As System.Windows.Forms.Label
    Friend WithEvents Label330 As System.Windows.Forms.Label
    Friend WithEvents Panel76 As System.Windows.Forms.Panel
    Friend WithEvents Label331 As System.Windows.Forms.Label
    Friend WithEvents Label332 As System.Windows.Forms.Label
    Friend WithEvents Panel74 As System.Windows.Forms.Panel
    Friend WithEvents Label333 As System.Windows.Forms.Label
    Friend WithEvents Label334 As System.Windows.Forms.Label
    Friend WithEvents Label335 As System.Windows.Forms.Label
    Friend WithEvents Label336 As System.Windows.Forms.Label
    Friend WithEvents Label337 As System.Windows.Forms.Label
    Friend WithEvents Panel73 As System.Windows.Forms.Panel
    Friend WithEvents Label338 As System.Windows.Forms.Label
    Friend WithEvents Label339 As System.Windows.Forms.Label
    Friend WithEvents Panel70 As System.Windows.Forms.Panel
    Friend WithEvents Label340 As System.Windows.Forms.Label
    ''' <summary>
    ''' The group boxes are likewise declared out of order (001, 002, then 000), each near grids
    ''' with nearby numbers. Only the property settings that build the layout decide which grid a
    ''' box actually contains.
    ''' </summary>
    Friend WithEvents Gpb_gm000 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofGenk1001 As GALDEREN_SI.AEC_GRID
    Friend WithEvents Panel50 As System.Windows.Forms.Panel
    Friend WithEvents Label284 As System.Windows.Forms.Label
    Friend WithEvents Label285 As System.Windows.Forms.Label
    Friend WithEvents Label286 As System.Windows.Forms.Label
    Friend WithEvents Label287 As System.Windows.Forms.Label
    Friend WithEvents Panel51 As System.Windows.Forms.Panel
    Friend WithEvents Label288 As System.Windows.Forms.Label
    Friend WithEvents Label289 As System.Windows.Forms.Label
    Friend WithEvents Label290 As System.Windows.Forms.Label
    Friend WithEvents Panel52 As System.Windows.Forms.Panel
    Friend WithEvents Label291 As System.Windows.Forms.Label
    Friend WithEvents Label292 As System.Windows.Forms.Label
    Friend WithEvents Label293 As System.Windows.Forms.Label
    Friend WithEvents Panel53 As System.Windows.Forms.Panel
    Friend WithEvents Label294 As System.Windows.Forms.Label
    Friend WithEvents Label295 As System.Windows.Forms.Label
    Friend WithEvents Label296 As System.Windows.Forms.Label
    Friend WithEvents Panel54 As System.Windows.Forms.Panel
    Friend WithEvents Label297 As System.Windows.Forms.Label
    Friend WithEvents Label298 As System.Windows.Forms.Label
    Friend WithEvents Label299 As System.Windows.Forms.Label
    Friend WithEvents Panel55 As System.Windows.Forms.Panel
    Friend WithEvents Label300 As System.Windows.Forms.Label
    Friend WithEvents GridofGenk1000 As GALDEREN_SI.AEC_GRID
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Panel234 As System.Windows.Forms.Panel
    ''' <summary>
    ''' These two grids carry a TK suffix instead of a four-digit number and are declared last.
    ''' Their names alone do not tie them to the GridofGnkTK array below.
    ''' </summary>
    Friend WithEvents GridofGenkTK11 As GALDEREN_SI.AEC_GRID
    Friend WithEvents GridofGenkTK10 As GALDEREN_SI.AEC_GRID

    ''' <summary>
    ''' Public Integer that any class can read or set. It is 0 until assigned.
    ''' </summary>
    Public m_Index As Integer
    ''' <summary>
    ''' Public Integer that is 0 until assigned. Code that branches on it sees 0 on a freshly
    ''' created form.
    ''' </summary>
    Public sw_TK_hs As Integer
    ''' <summary>
    ''' A class-level Dim is Private. This array of grids is separate from the individual
    ''' GridofGenk1000 to GridofGenk1006 fields, and nothing in these declarations links the two, so
    ''' it holds no grids until code fills it.
    ''' </summary>
    Dim GridofGenk() As AEC_GRID
    ''' <summary>
    ''' Second grid array, also Nothing until sized or assigned. Like the one above, it is not bound
    ''' to the TK grid fields by anything declared here.
    ''' </summary>
    Dim GridofGnkTK() As AEC_GRID
    ''' <summary>
    ''' Two-dimensional array of combo boxes. ReDim must give both bounds, and ReDim Preserve may
    ''' change only the last dimension, so growing the first dimension discards existing entries.
    ''' </summary>
    Dim Cmb_Edtg(,) As ComboBox
    ''' <summary>
    ''' One-dimensional arrays of text boxes and group boxes. Both are Nothing until sized, and
    ''' after a plain ReDim every element is Nothing until a control is stored in it.
    ''' </summary>
    Dim Txt_Edtg() As TextBox
    Dim Gpb_Gnk() As GroupBox
    ''' <summary>
    ''' The Integer arrays TGyo, TRet and BUSj are declared together, as are DGyo, DRet and DUSj
    ''' below. After ReDim without Preserve, every element is 0.
    ''' </summary>
    Dim TGyo() As Integer
    Dim TRet() As Integer
    Dim BUSj() As Integer
    ''' <summary>
    ''' After ReDim without Preserve, every element of this Boolean array is False.
    ''' </summary>
    Dim SLGd() As Boolean
    ''' <summary>
    ''' SELGrid and SGrdCR start at 0. That is also the first index of a zero-based VB array, so a
    ''' new form looks the same as one where the first element was explicitly chosen.
    ''' </summary>
    Dim SELGrid As Integer
    Dim SGrdCR As Integer
    ''' <summary>
    ''' Second group of three Integer arrays. They are Nothing until sized and hold 0 in each
    ''' element after a plain ReDim.
    ''' </summary>
    Dim DGyo() As Integer
    Dim DRet() As Integer
    Dim DUSj() As Integer
End Class
End Namespace

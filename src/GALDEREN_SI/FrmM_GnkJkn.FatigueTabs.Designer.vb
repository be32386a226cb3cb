Option Explicit On
Imports AS_MSGBOX.MessageBox
Namespace GALDEREN_SI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmM_GnkJkn
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Txt_gm0714 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0563 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0712 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0713 As System.Windows.Forms.TextBox
    Friend WithEvents Tab_P052 As System.Windows.Forms.TabPage
    Friend WithEvents Lbl_gm0600 As System.Windows.Forms.Label
    Friend WithEvents Btn_Hlp502 As System.Windows.Forms.Button
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0800 As System.Windows.Forms.TextBox
    Friend WithEvents Label272 As System.Windows.Forms.Label
    Friend WithEvents Label321 As System.Windows.Forms.Label
    Friend WithEvents Label320 As System.Windows.Forms.Label
    ''' <summary>
    ''' These single picture boxes are separate from the Pic_gm70 array. A change to one does not
    ''' update the other unless code copies the reference.
    ''' </summary>
    Friend WithEvents Pic_gm0501 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_gm0500 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Because these are WithEvents fields, handlers follow the field. An array slot holding the
    ''' same grid keeps pointing at the old object if the field is reassigned.
    ''' </summary>
    Friend WithEvents GridofHrGPow002 As AEC_GRID
    Friend WithEvents GridofHrGPow001 As AEC_GRID
    Friend WithEvents Tab_P053 As System.Windows.Forms.TabPage
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Btn_Hlp503 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0500 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0501 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0503 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0502 As System.Windows.Forms.Button
    Friend WithEvents GroupBox51 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Lbl_gm0812 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0813 As System.Windows.Forms.Label
    ''' <summary>
    ''' This grid and the other GKT grids are separate from the GridofHrGKT array, and only these
    ''' fields carry Handles bindings.
    ''' </summary>
    Friend WithEvents GridofHrGKT002 As AEC_GRID
    Friend WithEvents GridofHrGKT003 As AEC_GRID
    Friend WithEvents GroupBox50 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Lbl_gm0810 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0811 As System.Windows.Forms.Label
    Friend WithEvents GridofHrGKT000 As AEC_GRID
    Friend WithEvents GridofHrGKT001 As AEC_GRID
    Friend WithEvents Tab_P054 As System.Windows.Forms.TabPage
    Friend WithEvents Pnl_gm0801 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm0610 As System.Windows.Forms.Label
    Friend WithEvents Btn_Hlp504 As System.Windows.Forms.Button
    ''' <summary>
    ''' These grids are separate from GridofHrVPw. Replacing a field does not change what an array
    ''' element refers to.
    ''' </summary>
    Friend WithEvents GridofGPow600 As AEC_GRID
    Friend WithEvents GridofGPow601 As AEC_GRID
    Friend WithEvents Pic_gm0600 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_gm0511 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0510 As System.Windows.Forms.Button

    ''' <summary>
    ''' This is not WithEvents, so no Handles clause can bind to its elements, and any event wiring
    ''' for them must go through AddHandler. It has no bounds here, so it is Nothing until
    ''' allocated. Because it is Public, outside code can replace the whole array, not just read its
    ''' elements.
    ''' </summary>
    ''' <summary>
    ''' The same rules as Lbl_gm5g apply, except that being Private, only this class can replace the
    ''' array reference.
    ''' </summary>
    ''' <summary>
    ''' This array is sized apart from Txt_gm5g, so an index that is valid in one is not proven
    ''' valid in the other.
    ''' </summary>

    ''' <summary>
    ''' The elements are references, so an element set to one of the designer grid fields points at
    ''' that same control. If the field is later assigned a new grid, the array element still points
    ''' at the old instance, and events wired through Handles follow only the field.
    ''' </summary>

    ''' <summary>
    ''' Two-dimensional, so loops must take GetUpperBound(0) and GetUpperBound(1) separately. The
    ''' bounds come from whatever ReDim or assignment creates it, and it is Nothing until then.
    ''' Lbl_gm80 has the same two-dimensional form.
    ''' </summary>
    ''' <summary>
    ''' Indexing this array before it is allocated throws NullReferenceException, just as with
    ''' GridofHrGKT.
    ''' </summary>

    ''' <summary>
    ''' Without WithEvents, no Handles clause can reach these boxes. Like the other arrays, it is
    ''' Nothing until allocated.
    ''' </summary>
    ''' <summary>
    ''' Graphics implements IDisposable and wraps a GDI+ handle. Keeping instances in a field holds
    ''' them past the method that made them, so whatever fills this array must Dispose each element
    ''' before replacing it or when the form goes away. The array is declared without bounds and
    ''' stays Nothing until it is allocated.
    ''' </summary>


    ''' <summary>
    ''' This is a plain field, so it is Nothing until assigned, and a Handles clause cannot name it.
    ''' </summary>
    ''' <summary>
    ''' Same ownership rule as Pic_bm70: this one Graphics stays alive as long as the field refers
    ''' to it, so dispose the old one before assigning a new one.
    ''' </summary>

    ''' <summary>
    ''' This is a plain Public field, not WithEvents, so it is Nothing until assigned, no Handles
    ''' clause can bind to it, and any caller may replace it.
    ''' </summary>
    Public ToolStripStatusLabel1 As ToolStripStatusLabel
End Class
End Namespace

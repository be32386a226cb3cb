' Declares the controls of one part of a partial Windows Forms form class, along with a set of
' unsized control arrays and a few scalar fields. The WithEvents fields can be bound to handlers
' through Handles clauses. The private and public arrays and plain control references cannot be
' bound that way, so any event on them needs AddHandler. The arrays hold only references: each is
' Nothing until ReDim or assignment, and its elements start as Nothing, so the controls must be
' created or assigned before they are read. Option Strict Off lets code in this file use implicit
' narrowing conversions and late binding.
Option Strict Off

Namespace GALDEREN_SI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmM_HkoSgn
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a different TabControl to this WithEvents field detaches every Handles-bound
    ''' handler from the old instance and attaches it to the new one. The same holds for each
    ''' WithEvents field below.
    ''' </summary>
    Friend WithEvents Tab_C001 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P010 As System.Windows.Forms.TabPage
    Friend WithEvents Pnl_gm0100 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0103 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0102 As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0101 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0100 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Btn_Hlp100 As System.Windows.Forms.Button
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm0110 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0107 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0106 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0101 As System.Windows.Forms.ComboBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0105 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0104 As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0100 As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm0100 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0111 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0115 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0110 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0114 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0109 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0113 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0108 As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0112 As System.Windows.Forms.TextBox
    Friend WithEvents Pic_gm0100 As System.Windows.Forms.PictureBox
    Friend WithEvents Tab_P011 As System.Windows.Forms.TabPage
    Friend WithEvents Pnl_gm0101 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm0110 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0110 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_Hlp101 As System.Windows.Forms.Button
    ''' <summary>
    ''' AEC_GRID is declared as a WithEvents field just like the standard controls, so its events
    ''' can also be bound with Handles clauses.
    ''' </summary>
    Friend WithEvents GridofGPow000 As AEC_GRID
    Friend WithEvents GridofGPow001 As AEC_GRID
    Friend WithEvents Btn_gm0103 As System.Windows.Forms.Button
    Friend WithEvents Pic_gm0101 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_gm0102 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0100 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0101 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0100 As System.Windows.Forms.GroupBox
    Friend WithEvents Label325 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0120 As System.Windows.Forms.TextBox
    Friend WithEvents Opt_gm0101 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0100 As System.Windows.Forms.RadioButton
    Friend WithEvents Tab_P012 As System.Windows.Forms.TabPage
    Friend WithEvents Pnl_gm0102 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm0111 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0111 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_Hlp102 As System.Windows.Forms.Button
    Friend WithEvents GridofGPow002 As AEC_GRID
    Friend WithEvents Btn_gm0107 As System.Windows.Forms.Button
    Friend WithEvents GridofGPow003 As AEC_GRID
    Friend WithEvents Btn_gm0106 As System.Windows.Forms.Button
    Friend WithEvents Pic_gm0102 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_gm0105 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0104 As System.Windows.Forms.Button
    Friend WithEvents Tab_P013 As System.Windows.Forms.TabPage
    Friend WithEvents Pnl_gm0103 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_gm0120 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_Hlp103 As System.Windows.Forms.Button
    Friend WithEvents GridofKuiTo000 As AEC_GRID
    Friend WithEvents Btn_gm0111 As System.Windows.Forms.Button
    Friend WithEvents GridofKuiTo001 As AEC_GRID
    Friend WithEvents Btn_gm0110 As System.Windows.Forms.Button
    Friend WithEvents Lbl_gm0100 As System.Windows.Forms.Label
    Friend WithEvents Btn_gm0109 As System.Windows.Forms.Button
    Friend WithEvents Lbl_gm0101 As System.Windows.Forms.Label
    Friend WithEvents Btn_gm0108 As System.Windows.Forms.Button
    Friend WithEvents Tab_P014 As System.Windows.Forms.TabPage
    Friend WithEvents Pnl_gm0104 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_gm0121 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_Hlp104 As System.Windows.Forms.Button
    Friend WithEvents GridofKuiTo002 As AEC_GRID
    Friend WithEvents Btn_gm0115 As System.Windows.Forms.Button
    Friend WithEvents GridofKuiTo003 As AEC_GRID
    Friend WithEvents Btn_gm0114 As System.Windows.Forms.Button
    Friend WithEvents Lbl_gm0102 As System.Windows.Forms.Label
    Friend WithEvents Btn_gm0113 As System.Windows.Forms.Button
    Friend WithEvents Lbl_gm0103 As System.Windows.Forms.Label
    Friend WithEvents Btn_gm0112 As System.Windows.Forms.Button
    ''' <summary>
    ''' An ImageList is a component rather than a control, so it has no place in the form's control
    ''' tree and is never drawn itself.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Pic_gm0200 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GridofBz_Edt00 As AEC_GRID
    Friend WithEvents Pnl_gm0220 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_gm0200 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0200 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0201 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0203 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0202 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0200 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm0200 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0202 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0201 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm0212 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0211 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0210 As System.Windows.Forms.Button
    Friend WithEvents Chk_gm0201 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0201 As System.Windows.Forms.RadioButton
    Friend WithEvents Txt_gm0200 As System.Windows.Forms.TextBox
    Friend WithEvents Opt_gm0200 As System.Windows.Forms.RadioButton
    Friend WithEvents Pnl_gm0110 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm0111 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Opt_gm0111 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0110 As System.Windows.Forms.RadioButton
    Friend WithEvents Pnl_gm0121 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm0122 As System.Windows.Forms.Panel
    Friend WithEvents GridofBz_Edt01 As AEC_GRID
    Friend WithEvents Pnl_gm0120 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The four AEC_ComboBox fields are declared in the order 0202, 0203, 0201, 0200. Field
    ''' declaration order has no effect on tab order, z-order or layout.
    ''' </summary>
    Friend WithEvents Cmb_TK0202 As AEC_ComboBox
    Friend WithEvents Cmb_TK0203 As AEC_ComboBox
    Friend WithEvents Cmb_TK0201 As AEC_ComboBox
    Friend WithEvents Cmb_TK0200 As AEC_ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0203 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0202 As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_gm0220 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Because this field is public, any code holding the form can read or change it. As an Integer
    ''' it starts at 0 until assigned.
    ''' </summary>
    Public nIndex As Integer                ' グリッド列定義体インデックス
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until it is sized by ReDim or assigned.
    ''' Indexing it earlier throws NullReferenceException, and the elements of a freshly ReDimmed
    ''' array are Nothing as well.
    ''' </summary>
    Public Cmb_gmGpL() As ComboBox          ' 基礎群数
    ''' <summary>
    ''' Being public, this array can be replaced as a whole by outside code, not just element by
    ''' element.
    ''' </summary>
    Public Tab_gmGpL() As TabPage           ' 基礎群からタブに戻る用

    ''' <summary>
    ''' The declaration fixes the rank at two. ReDim may change either bound, but ReDim Preserve may
    ''' change only the last one. For example, going from (2, 3) to (2, 5) keeps the existing
    ''' elements, while going to (4, 3) fails at run time.
    ''' </summary>
    Private Tab_gmGp2(,) As TabPage         ' 基礎群のタブｺﾝﾄﾛｰﾙへの参照

    Private Gpb_gmGpL As GroupBox           ' 経過深さのグループボックス
    ''' <summary>
    ''' None of the private arrays is WithEvents, so events of the grids stored here can be handled
    ''' only through AddHandler.
    ''' </summary>
    Private GridofGPow() As AEC_GRID        ' 経過深さのグリッド

    Private GridofBzTK() As AEC_GRID 'DLOG_BUZAIのAEC_GRID保持用'

    Private Pic_gm10() As PictureBox
    ''' <summary>
    ''' Graphics implements IDisposable, so each element that is set holds unmanaged drawing
    ''' resources until it is disposed.
    ''' </summary>
    Private Pic_bm10() As Graphics

    ''' <summary>
    ''' Both dimensions count from 0, so ReDim to (n, m) gives (n+1)*(m+1) elements. For example,
    ''' (2, 3) gives 12 labels, indexed (0..2, 0..3).
    ''' </summary>
    Private Lbl_gmGpL(,) As Label            ' グラフィック表示用ラベル

    ''' <summary>
    ''' This is a single reference, not an array. It is Nothing until a CheckBox is assigned, and
    ''' checking it before then throws NullReferenceException.
    ''' </summary>
    Private Chk_gmHTK As CheckBox           ' 共通部 Mod.09.02.12 Add
    Private Pnl_gmHT() As Panel             '           Mod.2007/02/16
    ''' <summary>
    ''' Public like Cmb_gmGpL, so it is reachable and replaceable from outside the form under the
    ''' same Nothing-until-sized rule.
    ''' </summary>
    Public Cmb_gmKuT() As ComboBox          ' 杭頭処理方法
    Public Tab_gmKuT() As TabPage           ' 杭頭処理方法からタブに復帰するために使用
    Private Opt_gmjs() As RadioButton
    Private Txt_gmjs As TextBox
    ''' <summary>
    ''' ReDim without Preserve discards every reference held here and refills the array with
    ''' Nothing. The grids themselves stay alive wherever else they are referenced.
    ''' </summary>
    Private GridofKuiTo(,) As AEC_GRID

    Private Lbl_gmHT() As Label             ' 山留め ﾗﾍﾞﾙ Mod.2007/02/14
    Private Chk_gmHK As CheckBox            ' 共通部 Mod.09.02.12 Add
    Private Cmb_HTK() As ComboBox           ' 丁場名 
    Private Txt_TgK() As TextBox            ' M/C名                   Add.2013/02/12

    ''' <summary>
    ''' Under Option Strict Off, a value whose static type is wider than AEC_ComboBox still compiles
    ''' when stored here. It is cast at run time and throws InvalidCastException if it is not
    ''' actually an AEC_ComboBox.
    ''' </summary>
    Private Cmb_TK20(,) As AEC_ComboBox

    ''' <summary>
    ''' Starts at 0. Under Option Strict Off, a String assigned here converts at run time: "3"
    ''' stores 3, while "abc" throws InvalidCastException. A Double such as 2.5 is rounded to even
    ''' and stores 2.
    ''' </summary>
    Private TGyo As Integer                 ' 丁場の行数
    Private TRet As Integer
    ''' <summary>
    ''' Like TRet, this Integer starts at 0 until assigned.
    ''' </summary>
    Private sw_Dsp As Integer

    ''' <summary>
    ''' This array and Txt_gmJKBv are sized independently, so nothing in their declarations keeps
    ''' their lengths equal.
    ''' </summary>
    Private Txt_gmJKBh() As TextBox
    Private Txt_gmJKBv() As TextBox
    ''' <summary>
    ''' As with the other two-dimensional arrays, only the last bound can grow under ReDim Preserve.
    ''' This applies here and to Txt_gmPicv and Txt_gmHTK.
    ''' </summary>
    Private Txt_gmPich(,) As TextBox
    Private Txt_gmPicv(,) As TextBox
    Private Txt_gmHTK(,) As TextBox         '//021218

    Private Cmb_gmHTK() As ComboBox         ' 建込接尾記号（丁場毎）  '02/10/15

    ''' <summary>
    ''' A public field without WithEvents. As a ToolStripItem rather than a Control, it appears only
    ''' once added to a ToolStrip's Items collection, such as a StatusStrip's, and it is Nothing
    ''' until assigned.
    ''' </summary>
    Public ToolStripStatusLabel1 As ToolStripStatusLabel

End Class
End Namespace
